' Hosts a user control that edits one OBUSTAVA record through an OBUSTAVAController and adds
' keyboard and toolbar commands for save, save-and-new, delete and close. Load builds the toolbar
' for the controller's Mode and fills the controller in Update or Delete mode. It then hands the
' controller to the user control. Every save path runs Confirm or ConfirmAndNew, then ConfirmForm,
' which lets the user control accept its input before calling the controller's Update.
' Vallevan.Exception errors are shown in a message box rather than thrown.
Imports System.Resources
Imports Vallevan.Resources
Imports GarraBex.ElementsHelper

Partial Public Class OBUSTAVAForm

    ''' <summary>
    ''' Set in Load and used as the caption of each message box that ShowMessage opens.
    ''' </summary>
    Private m_FrameworkDescription As String

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
        m_OBUSTAVAController = New OBUSTAVAController
        ' Insert is the default. A caller can assign another controller or Mode before the form
        ' loads, because Load reads Mode to build the toolbar and decide whether to fill.
        m_OBUSTAVAController.Mode = VallevanMode.Insert
    End Sub

#Region "Properties"
    Private m_OBUSTAVAController As OBUSTAVAController
    Public Property OBUSTAVAController() As OBUSTAVAController
        Get
            Return m_OBUSTAVAController
        End Get
        Set(ByVal Value As OBUSTAVAController)
            m_OBUSTAVAController = Value
        End Set
    End Property
#End Region

#Region "Componente forme"

    ''' <summary>
    ''' Supplies the localized text appended to each toolbar caption.
    ''' </summary>
    Private m_Resources As ResourceManager = ResourcesManager.Instance

#End Region

#Region "Form Events"

    Private Sub OBUSTAVAForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Text = " Obustave " & FormHelperClass.GetDescription(Me.OBUSTAVAController.ForeignKeys)
        m_FrameworkDescription = "Obustave"

        ' Takes the first tool on the "Main" toolbar as the save button. In Delete mode it becomes
        ' the delete button, with a new image and caption.
        Dim saveButtonTool As Infragistics.Win.UltraWinToolbars.ButtonTool = CType(Me.ultraToolbarsManager1.Toolbars.Item("Main").Tools.Item(0), Infragistics.Win.UltraWinToolbars.ButtonTool)
        If Me.OBUSTAVAController.Mode = VallevanMode.Delete Then
            saveButtonTool.SharedProps.AppearancesSmall.Appearance.Image = 1
            saveButtonTool.SharedProps.Caption = "Delete - " & m_Resources.GetString("captiondelete")
            saveButtonTool.SharedProps.CustomizerCaption = m_Resources.GetString("captiondelete")
        Else
            saveButtonTool.SharedProps.Caption = "F3 - " & m_Resources.GetString("captionSaveAndClose")
            saveButtonTool.SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndClose")
            ' The save-and-new button exists only in Insert mode, which matches KeyDown allowing
            ' Shift+F3 only in Insert mode.
            If Me.OBUSTAVAController.Mode = VallevanMode.Insert Then
                Dim btSaveAndNew As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveAndNew")
                ultraToolbarsManager1.Tools.Add(btSaveAndNew)
                btSaveAndNew.SharedProps.Caption = "Shift+F3 - " & m_Resources.GetString("captionSaveAndNew")
                btSaveAndNew.SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndNew")
                btSaveAndNew.SharedProps.AppearancesSmall.Appearance.Image = 5
                ' The tool must already be in the manager's Tools collection, because AddTool
                ' places it on the toolbar by its key.
                ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("SaveAndNew")
            End If
        End If


        ' Add the button to the Toolbar Definition
        Dim buttonTool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
        ' Add button tool to the tool collection
        ultraToolbarsManager1.Tools.Add(buttonTool)
        ' Set the captions and the appearance data for 16x16 instance of the tool 
        buttonTool.SharedProps.Caption = "Esc - " & m_Resources.GetString("captionCloseweb")
        buttonTool.SharedProps.CustomizerCaption = m_Resources.GetString("captionCloseweb")
        buttonTool.SharedProps.AppearancesSmall.Appearance.Image = 1

        ' Add the tool to the toolbar
        ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("Close")

        ' Insert starts from an empty controller, while Update and Delete first load the existing
        ' record. On failure the form is cancelled and the user control is never bound.
        If Me.OBUSTAVAController.Mode = VallevanMode.Update OrElse Me.OBUSTAVAController.Mode = VallevanMode.Delete Then
            Try
                ' Update and Delete need KeysRow to hold an "IDOBUSTAVA" value convertible to
                ' Integer. Only a Vallevan.Exception is caught here; any other error leaves Load.
                Me.OBUSTAVAController.Fill(CInt(Me.OBUSTAVAController.KeysRow("IDOBUSTAVA")))
            Catch ex As Vallevan.Exception
                ShowMessage(ex.Message)
                Me.DialogResult = DialogResult.Cancel
                Return
            End Try
        End If
        ' The controller is assigned after Fill, so LoadComponent binds to the loaded data.
        Me.OBUSTAVAFormUserControl1.OBUSTAVAController = Me.OBUSTAVAController
        Me.OBUSTAVAFormUserControl1.LoadComponent()
    End Sub

    ''' <summary>
    ''' Saves the record and either closes the form or keeps editing. When bezProvjereObveznihPolja
    ''' is True, the ProvjeraObveznihPolja check is skipped; the Delete key and Save and Close in
    ''' Delete mode pass True. If saving fails, the form stays open.
    ''' </summary>
    Public Sub Confirm(ByVal closeForm As Boolean, Optional ByVal bezProvjereObveznihPolja As Boolean = False)

        If Not bezProvjereObveznihPolja AndAlso Not Me.OBUSTAVAFormUserControl1.ProvjeraObveznihPolja Then Return

        If ConfirmForm() Then
            If closeForm Then
                Me.Close()
            Else
                Me.OBUSTAVAFormUserControl1.ResumeBindingPostUpdate()
            End If

        End If
    End Sub

    ''' <summary>
    ''' After a successful save, starts a fresh Insert controller that keeps the same foreign keys
    ''' and the column extended properties. It then rebinds the user control, so the next record is
    ''' entered on the same form.
    ''' </summary>
    Public Sub ConfirmAndNew(Optional ByVal bezProvjereObveznihPolja As Boolean = False)
        If Not bezProvjereObveznihPolja AndAlso Not Me.OBUSTAVAFormUserControl1.ProvjeraObveznihPolja Then Return

        If ConfirmForm() Then
            Dim newController As New OBUSTAVAController
            newController.Mode = VallevanMode.Insert
            newController.ForeignKeys = Me.OBUSTAVAController.ForeignKeys
            FormHelperClass.CopyAddColumnExtendedProperty(Me.OBUSTAVAController.DataSet, newController.DataSet)
            Me.OBUSTAVAController = newController
            Me.OBUSTAVAFormUserControl1.OBUSTAVAController = Me.OBUSTAVAController
            Me.OBUSTAVAFormUserControl1.LoadComponent()
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when the user control accepts its input and the controller's Update throws
    ''' no Vallevan.Exception. Update is not called when the user control rejects the input.
    ''' </summary>
    Private Function ConfirmForm() As Boolean
        ' Moving focus off the control being edited lets its pending edit be committed before the
        ' user control's Confirm reads the values.
        Me.Form_Fill_Panel.Focus()
        If Me.OBUSTAVAFormUserControl1.Confirm Then
            Try
                Me.OBUSTAVAController.Update()
            Catch ex As Vallevan.Exception
                ShowMessage(ex.Message)
                Return False
            End Try
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Designer sets KeyPreview, so these keys reach the form even while a child control has focus.
    ''' F3 saves and closes, Shift+F3 in Insert mode saves and starts a new record, and Delete acts
    ''' only without modifiers and only in Delete mode.
    ''' </summary>
    Private Sub OBUSTAVAForm_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.F3
                If e.Modifiers = Keys.None Then
                    Confirm(True)
                ElseIf e.Modifiers = Keys.Shift AndAlso Me.OBUSTAVAController.Mode = VallevanMode.Insert Then
                    ConfirmAndNew()
                End If
            Case Keys.Delete
                If Me.OBUSTAVAController.Mode = VallevanMode.Delete Then
                    If e.Modifiers = Keys.None Then
                        Confirm(True, True)
                    End If
                End If
            ' The form is hidden before Close so it disappears immediately.
            Case Keys.Escape
                Me.Visible = False
                Me.Close()
        End Select
    End Sub

#End Region

#Region "Toolbar control"

    ''' <summary>
    ''' Tool keys are matched exactly. "Close" and "SaveAndNew" are added in Load, and the remaining
    ''' keys must match the keys of the toolbar's own tools.
    ''' </summary>
    Private Sub ultraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles ultraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Close"
                Me.Close()
            Case "Save and Close"
                ' In Delete mode this skips the ProvjeraObveznihPolja check, the same as the
                ' Delete key does.
                Confirm(True, Me.OBUSTAVAController.Mode = VallevanMode.Delete)
            Case "Save"
                Confirm(False)
            Case "SaveAndNew"
                ConfirmAndNew()
            Case "New"
                ' Shows the popup only when the clicked tool is a PopupMenuTool; any other tool
                ' with this key does nothing.
                If TypeOf e.Tool Is Infragistics.Win.UltraWinToolbars.PopupMenuTool Then
                    Dim popupMenu As Infragistics.Win.UltraWinToolbars.PopupMenuTool = CType(e.Tool, Infragistics.Win.UltraWinToolbars.PopupMenuTool)
                    popupMenu.ShowPopup()
                End If
            Case "View"
                If TypeOf e.Tool Is Infragistics.Win.UltraWinToolbars.PopupMenuTool Then
                    Dim popupMenu As Infragistics.Win.UltraWinToolbars.PopupMenuTool = CType(e.Tool, Infragistics.Win.UltraWinToolbars.PopupMenuTool)
                    popupMenu.ShowPopup()
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Shows an information box with a single OK button and m_FrameworkDescription as the title.
    ''' </summary>
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
#End Region

End Class
