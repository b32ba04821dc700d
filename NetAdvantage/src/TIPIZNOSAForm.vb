' A dialog form inserts, updates or deletes one TIPIZNOSA record through a TIPIZNOSAController,
' and the controller's Mode decides which toolbar buttons and shortcut keys act. Load builds the
' toolbar and, for Update or Delete, fills the controller from its KeysRow. It then passes the
' controller to the user control and calls LoadComponent. Keys and toolbar clicks both lead to
' Confirm or ConfirmAndNew. These check required fields, let the user control confirm, then call
' the controller's Update. The form and the user control must always hold the same controller, so
' whoever replaces it must pass it on.
Option Explicit On 

Imports Infragistics.Win.UltraWinToolbars

Imports Vallevan
Imports Vallevan.Resources

Partial Public Class TIPIZNOSAForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Caption for ShowMessage boxes; it is assigned only in Load, so it is Nothing before Load
    ''' runs.
    ''' </summary>
    Private m_FrameworkDescription As String

    Private m_TIPIZNOSAController As TIPIZNOSAController

    Private m_Resources As System.Resources.ResourceManager = ResourcesManager.Instance

    Public Sub New()
        MyBase.New()

        'This call is required by the windows form designer.
        InitializeComponent()
        ' New forms start in Insert mode; a caller can change Mode or swap the controller before
        ' showing the form, because Load reads Mode only then.
        m_TIPIZNOSAController = New TIPIZNOSAController
        m_TIPIZNOSAController.Mode = VallevanMode.Insert
    End Sub

    Public Property TIPIZNOSAController() As TIPIZNOSAController
        Get
            Return m_TIPIZNOSAController
        End Get
        Set(ByVal Value As TIPIZNOSAController)
            ' Only the form's reference changes here; Load and ConfirmAndNew are what hand the
            ' controller to the user control.
            m_TIPIZNOSAController = Value
        End Set
    End Property

    Private Sub TIPIZNOSAForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' The title appends FormHelperClass's description of the controller's ForeignKeys.
        Me.Text = " Pregled uplatnih računa doprinosa " + FormHelperClass.GetDescription(Me.TIPIZNOSAController.ForeignKeys)
        m_FrameworkDescription = "Pregled uplatnih računa doprinosa"

        ' Tools(0) is the designer's tool keyed "Save and Close". Only its caption and image
        ' change here, so in Delete mode a click still goes to Confirm(True), without the
        ' required-field check, as with the Delete key.
        Dim btCommand As ButtonTool = CType(ultraToolbarsManager1.Toolbars("Main").Tools(0), ButtonTool)
        If Me.TIPIZNOSAController.Mode = VallevanMode.Delete Then
            btCommand.SharedProps.AppearancesSmall.Appearance.Image = 1
            btCommand.SharedProps.Caption = "Delete - " & m_Resources.GetString("captiondelete")
            btCommand.SharedProps.CustomizerCaption = m_Resources.GetString("captiondelete")
        Else
            btCommand.SharedProps.Caption = "F3 - " & m_Resources.GetString("captionSaveAndClose")
            btCommand.SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndClose")

            ' Save-and-new exists only in Insert mode, matching the Shift+F3 check in KeyDown.
            If Me.TIPIZNOSAController.Mode = VallevanMode.Insert Then
                Dim btSaveandNew As ButtonTool = New ButtonTool("SaveAndNew")
                ' The tool is registered in the manager's Tools collection first, because AddTool
                ' on the Main toolbar adds it by key.
                ultraToolbarsManager1.Tools.Add(btSaveandNew)
                btSaveandNew.SharedProps.Caption = "Shift+F3 - " & m_Resources.GetString("captionSaveAndNew")
                btSaveandNew.SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndNew")
                btSaveandNew.SharedProps.AppearancesSmall.Appearance.Image = 5

                ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("SaveAndNew")
            End If
        End If

        ' Close is added in every mode.
        Dim btClose As ButtonTool = New ButtonTool("Close")
        ultraToolbarsManager1.Tools.Add(btClose)
        btClose.SharedProps.Caption = "Esc - " & m_Resources.GetString("captionCloseweb")
        btClose.SharedProps.CustomizerCaption = m_Resources.GetString("captionCloseweb")
        btClose.SharedProps.AppearancesSmall.Appearance.Image = 1
        ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("Close")

        ' Only Update and Delete load an existing row, keyed by the IDTIPAIZNOSA column converted
        ' with CInt. On a Vallevan.Exception the message is shown and DialogResult becomes Cancel,
        ' which closes a form shown with ShowDialog. The method returns before the user control
        ' gets the controller.
        If Me.TIPIZNOSAController.Mode = VallevanMode.Update OrElse Me.TIPIZNOSAController.Mode = VallevanMode.Delete Then
            Try
                Me.TIPIZNOSAController.Fill(CInt(Me.TIPIZNOSAController.KeysRow("IDTIPAIZNOSA")))
            Catch ex As Vallevan.Exception
                ShowMessage(ex.Message)
                Me.DialogResult = DialogResult.Cancel
                Return
            End Try
        End If

        ' The controller must be assigned before LoadComponent, which works on it.
        Me.TIPIZNOSAFormUserControl1.TIPIZNOSAController = Me.TIPIZNOSAController
        Me.TIPIZNOSAFormUserControl1.LoadComponent()
    End Sub


#Region "Confirm"

    ''' <summary>
    ''' Nothing happens if the required-field check or ConfirmForm fails. Passing True for
    ''' bezProvjereObveznihPolja skips ProvjeraObveznihPolja. After a save, closeForm True closes
    ''' the form; False keeps it open and resumes the user control's binding.
    ''' </summary>
    Public Sub Confirm(ByVal closeForm As Boolean, Optional ByVal bezProvjereObveznihPolja As Boolean = False)
        If (Not bezProvjereObveznihPolja) AndAlso (Not TIPIZNOSAFormUserControl1.ProvjeraObveznihPolja()) Then
            Return
        End If
        If ConfirmForm() Then
            If closeForm Then
                Me.Close()
            Else
                Me.TIPIZNOSAFormUserControl1.ResumeBindingPostUpdate()
            End If
        End If
    End Sub

    ''' <summary>
    ''' A successful save is followed by a fresh Insert controller with the same ForeignKeys, so the
    ''' next record keeps the parent keys. The old controller is dropped, and both the form and the
    ''' user control are pointed at the new one.
    ''' </summary>
    Public Sub ConfirmAndNew(Optional ByVal bezProvjereObveznihPolja As Boolean = False)
        If (Not bezProvjereObveznihPolja) AndAlso (Not TIPIZNOSAFormUserControl1.ProvjeraObveznihPolja()) Then
            Return
        End If
        If ConfirmForm() Then
            Dim cont As New TIPIZNOSAController
            cont.Mode = VallevanMode.Insert
            cont.ForeignKeys = Me.TIPIZNOSAController.ForeignKeys

            'Added for copying extended properties
            FormHelperClass.CopyAddColumnExtendedProperty(Me.TIPIZNOSAController.DataSet, cont.DataSet)
            Me.TIPIZNOSAController = cont

            TIPIZNOSAFormUserControl1.TIPIZNOSAController = Me.TIPIZNOSAController
            TIPIZNOSAFormUserControl1.LoadComponent()
        End If
    End Sub

    ''' <summary>
    ''' The result is True only when the user control's Confirm and then the controller's Update
    ''' both succeed.
    ''' </summary>
    Private Function ConfirmForm() As Boolean
        Me.Form_Fill_Panel.Focus()
        If TIPIZNOSAFormUserControl1.Confirm() Then
            Try
                ' A Vallevan.Exception from Update is shown to the user and the form stays
                ' open. Other exception types are not caught here.
                Me.TIPIZNOSAController.Update()
            Catch ex As Vallevan.Exception
                ShowMessage(ex.Message)
                Return False
            End Try
            Return True
        End If
        Return False
    End Function

#End Region

#Region "KeyDown"

    ''' <summary>
    ''' The Delete key acts only in Delete mode with no modifier, and skips the required-field
    ''' check. Escape hides and closes without saving.
    ''' </summary>
    Private Sub TIPIZNOSAForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.F3
                ' F3 with no modifier key saves and closes; Shift+F3 saves and starts a new record.
                If e.Modifiers = Keys.None Then
                    Confirm(True)
                ElseIf e.Modifiers = Keys.Shift AndAlso Me.TIPIZNOSAController.Mode = VallevanMode.Insert Then
                    ConfirmAndNew()
                End If
            Case Keys.Delete
                If Me.TIPIZNOSAController.Mode = VallevanMode.Delete Then
                    If e.Modifiers = Keys.None Then
                        Confirm(True, True)
                    End If
                End If
            Case Keys.Escape
                Me.Visible = False
                Me.Close()
        End Select
    End Sub

#End Region

#Region "Toolbar"

    Private Sub ultraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)
        ' Cases match tool keys, not captions. "Save and Close" skips the required-field check
        ' only in Delete mode. "New" and "View" show their popup only when the clicked tool is a
        ' PopupMenuTool.
        Select Case e.Tool.Key
            Case "Close"
                Me.Close()
            Case "Save and Close"
                Confirm(True, Me.TIPIZNOSAController.Mode = VallevanMode.Delete)
            Case "Save"
                Confirm(False)
            Case "SaveAndNew"
                ConfirmAndNew()
            Case "New"
                Dim pmt As PopupMenuTool
                If TypeOf (e.Tool) Is PopupMenuTool Then
                    pmt = CType(e.Tool, PopupMenuTool)
                    pmt.ShowPopup()
                End If
            Case "View"
                Dim pmt As PopupMenuTool
                If TypeOf (e.Tool) Is PopupMenuTool Then
                    pmt = CType(e.Tool, PopupMenuTool)
                    pmt.ShowPopup()
                End If
        End Select
    End Sub

#End Region

#Region "Utils"

    ''' <summary>
    ''' Messages always use the Information icon and an OK button.
    ''' </summary>
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region

End Class
