' Shows a dialog that inserts, updates or deletes one record through an RSMAController, whose Mode
' decides both the toolbar layout and whether an existing record is loaded. On load it sets the
' title, relabels the first Main toolbar tool, adds the SaveAndNew and Close tools and fills the
' controller in Update or Delete mode. It then hands the controller to RSMAFormUserControl1 and
' calls LoadComponent. Shortcut keys and toolbar clicks both lead into Confirm or ConfirmAndNew,
' which check fields and then call ConfirmForm. ConfirmForm lets the user control confirm and then
' calls the controller's Update.
Imports System.ComponentModel
Imports Vallevan.ErrorHandling
Imports VGHelper
Imports VallevanHlp.ExceptionHandler
Imports VG.Windows.Forms
Imports Vallevan.Resources
Imports ZalbeNexBusinessFramework
Imports ZalbeNexBusinessFramework.Logic

Public Class RSMAForm

    ''' <summary>
    ''' Caption for every message box from ShowMessage; it stays unset until the Load handler
    ''' assigns it.
    ''' </summary>
    Private m_FrameworkDescription As String
#Region "Konstruktori"
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
        m_RSMAController = New RSMAController
        ' Mode must be settled before the form loads, because the Load handler reads it to build
        ' the toolbar and to decide whether to fill.
        m_RSMAController.Mode = VallevanMode.Insert
    End Sub
#End Region

#Region "Objekti"
    'Instanca controllera
    Private m_RSMAController As RSMAController
    Private m_Resources As System.Resources.ResourceManager = ResourcesManager.Instance
#End Region

#Region "Objekti vizualne komponente"

    ''' <summary>
    ''' The setter only swaps the form's reference; RSMAFormUserControl1 keeps its old controller
    ''' until it is assigned the new one, as the Load handler and ConfirmAndNew do.
    ''' </summary>
    Public Property RSMAController() As RSMAController
        Get
            Return m_RSMAController
        End Get
        Set(ByVal value As RSMAController)
            m_RSMAController = value
        End Set
    End Property

#End Region

#Region "Funkcije"

    Private Sub RSMAForm_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Text = " RSMA " + FormHelperClass.GetDescription(Me.RSMAController.ForeignKeys)
        m_FrameworkDescription = "RSMA"
        'dodavanje i podešavanje tool-ova
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = CType(ultraToolbarsManager1.Toolbars.Item("Main").Tools(0), _
        Infragistics.Win.UltraWinToolbars.ButtonTool)
        ' In Delete mode the first Main tool becomes a delete button; in Insert or Update mode it
        ' reads "F3 - " plus the save-and-close caption.
        If (Me.RSMAController.Mode = VallevanMode.Delete) Then
            ButtonTool25.SharedProps.AppearancesSmall.Appearance.Image = 1
            ButtonTool25.SharedProps.Caption = "Delete - " & m_Resources.GetString("captiondelete")
            ButtonTool25.SharedProps.CustomizerCaption = m_Resources.GetString("captiondelete")
        Else
            ButtonTool25.SharedProps.Caption = "F3 - " & m_Resources.GetString("captionSaveAndClose")
            ButtonTool25.SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndClose")
            ' SaveAndNew exists only in Insert mode, matching the Shift+F3 check in the KeyDown
            ' handler.
            If (Me.RSMAController.Mode = VallevanMode.Insert) Then
                'Add SaveAndNew button
                Dim SaveAndNewButtonTool As New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveAndNew")
                ultraToolbarsManager1.Tools.Add(SaveAndNewButtonTool)

                SaveAndNewButtonTool.SharedProps.Caption = "Shift+F3 - " & m_Resources.GetString("captionSaveAndNew")
                SaveAndNewButtonTool.SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndNew")
                SaveAndNewButtonTool.SharedProps.AppearancesSmall.Appearance.Image = 5

                ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("SaveAndNew")
            End If

        End If
        ' Close is added in every mode, after any SaveAndNew tool, so it sits last on the Main
        ' toolbar.
        Dim ButtonToolClose As New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
        ultraToolbarsManager1.Tools.Add(ButtonToolClose)
        ButtonToolClose.SharedProps.Caption = "Esc - " & m_Resources.GetString("captionCloseweb")
        ButtonToolClose.SharedProps.CustomizerCaption = m_Resources.GetString("captionCloseweb")
        ButtonToolClose.SharedProps.AppearancesSmall.Appearance.Image = 1
        ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("Close")


        ' Insert mode skips this step. Otherwise the record is loaded by the IDENTIFIKATOROBRASCA
        ' value of KeysRow. On a Vallevan.Exception the form shows the message, sets Cancel and
        ' returns before the user control receives the controller.
        If Me.RSMAController.Mode = VallevanMode.Update OrElse Me.RSMAController.Mode = VallevanMode.Delete Then
            Try
                Me.RSMAController.Fill(CStr(Me.RSMAController.KeysRow.Item("IDENTIFIKATOROBRASCA")))
            Catch ex As Vallevan.Exception
                ShowMessage(ex.Message)
                Me.DialogResult = DialogResult.Cancel
                Return
            End Try
        End If

        ' The controller must be assigned before LoadComponent so the control loads from the
        ' current record.
        Me.RSMAFormUserControl1.RSMAController = Me.RSMAController
        Me.RSMAFormUserControl1.LoadComponent()
    End Sub

    ''' <summary>
    ''' Passing True as the second argument skips ProvjeraObveznihPolja, as the delete paths do.
    ''' After a successful save, closeForm True closes the form; False keeps it open and resumes
    ''' binding.
    ''' </summary>
    Sub Confirm(ByVal closeForm As Boolean, Optional ByVal bezProvjereObveznihPolja As Boolean = False)
        If Not bezProvjereObveznihPolja AndAlso Me.RSMAFormUserControl1.ProvjeraObveznihPolja() = False Then Exit Sub
        If Me.ConfirmForm() = True Then
            If closeForm Then
                Me.Close()
            Else
                Me.RSMAFormUserControl1.ResumeBindingPostUpdate()
            End If
        End If
    End Sub

    Sub ConfirmAndNew(Optional ByVal bezProvjereObveznihPolja As Boolean = False)
        If Not bezProvjereObveznihPolja AndAlso Me.RSMAFormUserControl1.ProvjeraObveznihPolja() = False Then Exit Sub

        If Me.ConfirmForm() Then

            ' The local variable shadows the property name, so Me. selects the old controller. Its
            ' foreign keys and column extended properties are copied before the swap, so the next
            ' insert keeps the same parent.
            Dim RSMAController As New RSMAController()
            RSMAController.Mode = VallevanMode.Insert
            RSMAController.ForeignKeys = Me.RSMAController.ForeignKeys
            FormHelperClass.CopyAddColumnExtendedProperty(Me.RSMAController.DataSet, RSMAController.DataSet)
            Me.RSMAController = RSMAController
            Me.RSMAFormUserControl1.RSMAController = Me.RSMAController
            Me.RSMAFormUserControl1.LoadComponent()
        End If
    End Sub

    Private Function ConfirmForm() As Boolean
        Me.Form_Fill_Panel.Focus()
        ' When the user control's Confirm returns False, nothing is saved. Exceptions other than
        ' Vallevan.Exception pass through to the caller.
        If Me.RSMAFormUserControl1.Confirm() Then
            Try
                Me.RSMAController.Update()
            Catch ex As Vallevan.Exception
                ShowMessage(ex.Message)
                ' A Vallevan error keeps the form open with the entered values and reports failure
                ' to the caller.
                Return False
            End Try
            Return True
        End If
        Return False
    End Function

#End Region

#Region "Eventi"

    Private Sub RSMAForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.F3
                ' F3 alone saves and closes. Shift+F3 saves and starts a new record, but only in
                ' Insert mode. Other modifiers do nothing.
                If e.Modifiers = Keys.None Then Me.Confirm(True)
                If e.Modifiers = Keys.Shift AndAlso Me.RSMAController.Mode = VallevanMode.Insert Then Me.ConfirmAndNew()
            Case Keys.Delete
                If (Me.RSMAController.Mode = VallevanMode.Delete) Then
                    ' The Delete key acts only in Delete mode and skips the field check.
                    If e.Modifiers = Keys.None Then Me.Confirm(True, True)
                End If
            Case Keys.Escape
                ' Escape closes without saving anything.
                Visible = False
                Close()

        End Select
    End Sub


    Private Sub ultraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)
        Dim key As String = e.Tool.Key

        Select Case key
            Case "Close"
                Me.Close()
            Case "Save and Close"
                ' In Delete mode the field check is skipped. For example, Mode = Delete passes
                ' True as the second argument.
                Me.Confirm(True, Me.RSMAController.Mode = VallevanMode.Delete)
            Case "Save"
                Me.Confirm(False)
            Case "SaveAndNew"
                Me.ConfirmAndNew()
            Case "New"
                ' New and View open their popup only when the clicked tool is a PopupMenuTool.
                If (TypeOf (e.Tool) Is Infragistics.Win.UltraWinToolbars.PopupMenuTool) Then

                    Dim popUp As Infragistics.Win.UltraWinToolbars.PopupMenuTool = CType(e.Tool, Infragistics.Win.UltraWinToolbars.PopupMenuTool)
                    popUp.ShowPopup()
                End If
            Case "View"
                If (TypeOf (e.Tool) Is Infragistics.Win.UltraWinToolbars.PopupMenuTool) Then

                    Dim popUp As Infragistics.Win.UltraWinToolbars.PopupMenuTool = CType(e.Tool, Infragistics.Win.UltraWinToolbars.PopupMenuTool)
                    popUp.ShowPopup()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Shows an OK-only information box titled with m_FrameworkDescription.
    ''' </summary>
    Private Overloads Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region

End Class
