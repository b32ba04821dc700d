' Shows one "Doprinosi" record for insert, update or delete, depending on the controller's Mode,
' and hosts a user control that edits it. The constructor defaults to an Insert controller, so
' callers set Mode, ForeignKeys and KeysRow through the property before Load reads them. Load sets
' up the toolbar for the mode, fills the existing row when needed, and binds the user control.
' Keystrokes and toolbar clicks lead to Confirm or ConfirmAndNew. Both go through ConfirmForm,
' which validates through the user control and then saves through the controller.
Public Partial Class DOPRINOSForm
    Inherits System.Windows.Forms.Form

    Private m_DOPRINOSController As DOPRINOSController
    Private m_Resources As System.Resources.ResourceManager
    Private m_FrameworkDescription As String

    Public Sub New()
        MyBase.New()

        m_Resources = Vallevan.Resources.ResourcesManager.Instance()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        m_DOPRINOSController = New DOPRINOSController()
        ' Insert is only the default; Load reads Mode, so a replacement controller must be
        ' assigned before the form is shown.
        m_DOPRINOSController.Mode = VallevanMode.Insert
    End Sub

    Public Property DOPRINOSController() As DOPRINOSController
        Get
            Return Me.m_DOPRINOSController
        End Get
        Set(ByVal Value As DOPRINOSController)
            Me.m_DOPRINOSController = Value
        End Set
    End Property

    Private Sub DOPRINOSForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' ForeignKeys must already be set, because the title is built from them here.
        Me.Text = " Doprinosi " & FormHelperClass.GetDescription(Me.DOPRINOSController.ForeignKeys)
        ' ShowMessage uses this as its caption, so messages raised from here on carry it.
        m_FrameworkDescription = "Doprinosi"

        ' The first tool on the "Main" toolbar must be a ButtonTool; its caption is rewritten to
        ' Delete or Save and Close according to the mode.
        Dim tl As Infragistics.Win.UltraWinToolbars.ButtonTool = CType(Me.ultraToolbarsManager1.Toolbars("Main").Tools(0), Infragistics.Win.UltraWinToolbars.ButtonTool)
        If Me.DOPRINOSController.Mode = VallevanMode.Delete Then
            tl.SharedProps.AppearancesSmall.Appearance.Image = 1
            tl.SharedProps.Caption = "Delete - " & m_Resources.GetString("captiondelete")
            tl.SharedProps.CustomizerCaption = m_Resources.GetString("captiondelete")
        Else
            tl.SharedProps.Caption = "F3 - " & m_Resources.GetString("captionSaveAndClose")
            tl.SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndClose")
            ' Save and New is added only in Insert mode, matching the Shift+F3 check in KeyDown.
            If Me.DOPRINOSController.Mode = VallevanMode.Insert Then
                Dim tl1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveAndNew")
                Me.ultraToolbarsManager1.Tools.Add(tl1)
                tl1.SharedProps.Caption = "Shift+F3 - " & m_Resources.GetString("captionSaveAndNew")
                tl1.SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndNew")
                tl1.SharedProps.AppearancesSmall.Appearance.Image = 5
                Me.ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("SaveAndNew")
            End If
        End If

        Dim CloseTool As New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
        Me.ultraToolbarsManager1.Tools.Add(CloseTool)
        CloseTool.SharedProps.Caption = "Esc - " & m_Resources.GetString("captionCloseweb")
        CloseTool.SharedProps.CustomizerCaption = m_Resources.GetString("captionCloseweb")
        CloseTool.SharedProps.AppearancesSmall.Appearance.Image = 1
        Me.ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("Close")
        ' Only Update and Delete need the stored row, found by casting KeysRow("IDDOPRINOS") to
        ' Integer. On a Vallevan.Exception the form shows the message, sets Cancel, and returns
        ' before the user control is bound.
        If DOPRINOSController.Mode = VallevanMode.Update OrElse DOPRINOSController.Mode = VallevanMode.Delete Then
            Try
                DOPRINOSController.Fill(CType(DOPRINOSController.KeysRow("IDDOPRINOS"), Integer))
            Catch ex As Vallevan.Exception
                ShowMessage(ex.Message)
                Me.DialogResult = DialogResult.Cancel
                Return
            End Try
        End If
        ' The user control shares this controller, so LoadComponent sees the filled row.
        DOPRINOSFormUserControl1.DOPRINOSController = DOPRINOSController
        DOPRINOSFormUserControl1.LoadComponent()
    End Sub


    ''' <summary>
    ''' The Delete paths pass True to skip the mandatory-field check. When closeForm is False, the
    ''' form stays open and binding resumes after the update.
    ''' </summary>
    Public Sub Confirm(ByVal closeForm As Boolean, Optional ByVal bezProvjereObveznihPolja As Boolean = False)
        If Not bezProvjereObveznihPolja AndAlso Not DOPRINOSFormUserControl1.ProvjeraObveznihPolja() Then Return
        If ConfirmForm() Then
            If closeForm Then
                Me.Close()
            Else
                DOPRINOSFormUserControl1.ResumeBindingPostUpdate()
            End If
        End If
    End Sub
    ''' <summary>
    ''' After a successful save, a fresh Insert controller replaces the current one. It keeps the
    ''' same foreign keys and copied column extended properties, so the next record belongs to the
    ''' same parent.
    ''' </summary>
    Public Sub ConfirmAndNew(Optional ByVal bezProvjereObveznihPolja As Boolean = False)
        If Not bezProvjereObveznihPolja AndAlso Not DOPRINOSFormUserControl1.ProvjeraObveznihPolja() Then Return
        If ConfirmForm() Then
            Dim cont As New DOPRINOSController()

            cont.Mode = VallevanMode.Insert
            cont.ForeignKeys = Me.DOPRINOSController.ForeignKeys
            FormHelperClass.CopyAddColumnExtendedProperty(DOPRINOSController.DataSet, cont.DataSet)

            DOPRINOSController = cont

            DOPRINOSFormUserControl1.DOPRINOSController = DOPRINOSController
            DOPRINOSFormUserControl1.LoadComponent()
        End If
    End Sub

    ''' <summary>
    ''' Moving focus off the editing control first lets its pending edit be committed before
    ''' validation. Only Vallevan.Exception is caught and reported as False; other exceptions
    ''' propagate to the caller.
    ''' </summary>
    Private Function ConfirmForm() As Boolean
        Me.Form_Fill_Panel.Focus()
        If DOPRINOSFormUserControl1.Confirm() Then
            Try
                DOPRINOSController.Update()
            Catch ex As Vallevan.Exception
                ShowMessage(ex.Message)
                Return False
            End Try
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' F3 alone saves and closes. Shift+F3 works only in Insert mode, so in Update mode it does
    ''' nothing. The Delete key acts only in Delete mode and skips the field check. Escape hides the
    ''' form, then closes it.
    ''' </summary>
    Private Sub DOPRINOSForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        Select Case e.KeyCode
            Case Keys.F3
                If e.Modifiers = Keys.None Then
                    Confirm(True)
                ElseIf e.Modifiers = Keys.Shift AndAlso Me.DOPRINOSController.Mode = VallevanMode.Insert Then
                    ConfirmAndNew()
                End If
            Case Keys.Delete
                If Me.DOPRINOSController.Mode = VallevanMode.Delete Then
                    If e.Modifiers = Keys.None Then
                        Confirm(True, True)
                    End If
                End If
            Case Keys.Escape
                Me.Visible = False
                Me.Close()
        End Select

    End Sub

    Private Sub ultraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)
        Select Case e.Tool.Key
            Case "Close"
                Me.Close()
            Case "Save and Close"
                ' The comparison passes True in Delete mode, so deletion skips the mandatory-field
                ' check, just as the Delete key does.
                Confirm(True, Me.DOPRINOSController.Mode = VallevanMode.Delete)
            Case "Save"
                ' Saves without closing; Confirm then resumes binding so editing can continue.
                Confirm(False)
            Case "SaveAndNew"
                ConfirmAndNew()
            Case "New"
                ' The tool is shown as a popup only when it is a PopupMenuTool; otherwise the
                ' click is ignored.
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

#Region "Messages"
    Private Sub ShowMessage(ByVal msg As String)
        ' Every error is shown with an OK button and the Information icon, under the caption set
        ' in Load.
        MessageBox.Show(msg, Me.m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
#End Region


End Class
