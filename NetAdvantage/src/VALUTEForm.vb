' A window for one currency record that runs in Insert, Update or Delete mode through a
' VALUTEController and a VALUTEFormUserControl that share that controller. When it loads, it sets
' up the toolbar for the current mode, fetches the existing row for Update or Delete, and then
' binds the user control. Confirm and ConfirmAndNew both check fields, then call ConfirmForm,
' which saves through the controller. The keyboard shortcuts and toolbar clicks route into these
' two methods.
Imports GarraBexComponents.NetAdvantage
Imports Infragistics.Win.UltraWinGrid
Public Class VALUTEForm
    Private m_FrameworkDescription As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Every new form starts in Insert mode. For Update or Delete, the caller must change Mode
        ' and supply KeysRow through the property before the load code runs, because that code
        ' reads both.
        m_VALUTEController = New VALUTEController
        m_VALUTEController.Mode = VallevanMode.Insert
    End Sub

    Public Property VALUTEController() As VALUTEController
        Get
            Return m_VALUTEController
        End Get
        Set(ByVal Value As VALUTEController)
            m_VALUTEController = Value
        End Set
    End Property

    Private m_VALUTEController As VALUTEController
    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance

    Private Sub VALUTEForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Text = " Valute i tečajna lista " & FormHelperClass.GetDescription(Me.VALUTEController.ForeignKeys)
        ' Load stores this text, and ShowMessage uses it as the message box caption.
        m_FrameworkDescription = "Valute i tečajna lista"
        If Me.VALUTEController.Mode = VallevanMode.Delete Then
            ' In Delete mode the first tool on the "Main" toolbar is relabelled and given a new
            ' image, not replaced, so the same tool key still reaches ToolClick.
            CType(Me.ultraToolbarsManager1.Toolbars.Item("Main").Tools(0), Infragistics.Win.UltraWinToolbars.ButtonTool).SharedProps.AppearancesSmall.Appearance.Image = 1
            CType(Me.ultraToolbarsManager1.Toolbars.Item("Main").Tools(0), Infragistics.Win.UltraWinToolbars.ButtonTool).SharedProps.Caption = "Delete - " & m_Resources.GetString("captiondelete")
            CType(Me.ultraToolbarsManager1.Toolbars.Item("Main").Tools(0), Infragistics.Win.UltraWinToolbars.ButtonTool).SharedProps.CustomizerCaption = m_Resources.GetString("captiondelete")
        Else
            CType(Me.ultraToolbarsManager1.Toolbars.Item("Main").Tools(0), Infragistics.Win.UltraWinToolbars.ButtonTool).SharedProps.Caption = "F3 - " & m_Resources.GetString("captionSaveAndClose")
            CType(Me.ultraToolbarsManager1.Toolbars.Item("Main").Tools(0), Infragistics.Win.UltraWinToolbars.ButtonTool).SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndClose")
            ' The SaveAndNew tool exists only in Insert mode. This matches KeyDown, where Shift+F3
            ' does nothing in other modes.
            If Me.VALUTEController.Mode = VallevanMode.Insert Then
                Dim button As New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveAndNew")
                Me.ultraToolbarsManager1.Tools.Add(button)
                button.SharedProps.Caption = "Shift+F3 - " & m_Resources.GetString("captionSaveAndNew")
                button.SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndNew")
                button.SharedProps.AppearancesSmall.Appearance.Image = 5
                Me.ultraToolbarsManager1.Toolbars.Item("Main").Tools.AddTool("SaveAndNew")
            End If
        End If

        ' The Close tool is added in every mode.
        Dim button2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
        Me.ultraToolbarsManager1.Tools.Add(button2)
        button2.SharedProps.Caption = "Esc - " & m_Resources.GetString("captionCloseweb")
        button2.SharedProps.CustomizerCaption = m_Resources.GetString("captionCloseweb")
        button2.SharedProps.AppearancesSmall.Appearance.Image = 1
        Me.ultraToolbarsManager1.Toolbars.Item("Main").Tools.AddTool("Close")

        If Me.VALUTEController.Mode = VallevanMode.Update OrElse Me.VALUTEController.Mode = VallevanMode.Delete Then
            Try
                ' The record is fetched by its IDVALUTA key. If this fails, the form gets
                ' DialogResult Cancel and returns before the user control is bound. A form shown
                ' with ShowDialog closes when its DialogResult is set.
                Me.VALUTEController.Fill(CInt(Me.VALUTEController.KeysRow.Item("IDVALUTA")))
            Catch ex As Vallevan.Exception
                ShowMessage(ex.Message)
                Me.DialogResult = DialogResult.Cancel
                Return
            End Try
        End If

        ' The user control must get the controller before LoadComponent runs, so both work on the
        ' same data.
        Me.VALUTEFormUserControl1.VALUTEController = Me.VALUTEController
        Me.VALUTEFormUserControl1.LoadComponent()
    End Sub

    ''' <summary>
    ''' Passing True for bezProvjereObveznihPolja skips ProvjeraObveznihPolja, as the Delete paths
    ''' do. When closeForm is False, a successful save leaves the form open and calls
    ''' ResumeBindingPostUpdate instead.
    ''' </summary>
    Sub Confirm(ByVal closeForm As Boolean, Optional ByVal bezProvjereObveznihPolja As Boolean = False)
        If bezProvjereObveznihPolja = False Then
            If VALUTEFormUserControl1.ProvjeraObveznihPolja() = False Then
                Exit Sub
            End If
        End If
        If ConfirmForm() = True Then
            If closeForm Then
                Me.Close()
            Else
                Me.VALUTEFormUserControl1.ResumeBindingPostUpdate()
            End If
        End If
    End Sub

    Sub ConfirmAndNew(Optional ByVal bezProvjereObveznihPolja As Boolean = False)
        If bezProvjereObveznihPolja = False Then
            If VALUTEFormUserControl1.ProvjeraObveznihPolja() = False Then
                Exit Sub
            End If
        End If
        If ConfirmForm() = True Then
            ' Only after a successful save is the current controller replaced by a fresh Insert
            ' controller. The new one keeps the same ForeignKeys and the column extended
            ' properties, and the user control is rebound to it.
            Dim newVALUTEController As New VALUTEController
            newVALUTEController.Mode = VallevanMode.Insert
            newVALUTEController.ForeignKeys = Me.VALUTEController.ForeignKeys
            FormHelperClass.CopyAddColumnExtendedProperty(Me.VALUTEController.DataSet, newVALUTEController.DataSet)
            Me.VALUTEController = newVALUTEController
            Me.VALUTEFormUserControl1.VALUTEController = Me.VALUTEController
            Me.VALUTEFormUserControl1.LoadComponent()
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when the user control confirms and Update raises no Vallevan.Exception.
    ''' Other exception types are not caught here.
    ''' </summary>
    Private Function ConfirmForm() As Boolean
        ' Focus moves off the user control's editors before Confirm is called, so the confirm step
        ' does not run while one of them is still focused.
        Me.Form_Fill_Panel.Focus()
        If Me.VALUTEFormUserControl1.Confirm = True Then

            Try
                Me.VALUTEController.Update()
            Catch ex As Vallevan.Exception
                ShowMessage(ex.Message)
                Return False
            End Try
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub VALUTEForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyCode
            ' Plain F3 saves and closes. Shift+F3 saves and starts a new record, but only in
            ' Insert mode. Other modifiers are ignored.
            Case Keys.F3
                If e.Modifiers = Keys.None Then
                    Me.Confirm(True)
                ElseIf e.Modifiers = Keys.Shift AndAlso Me.VALUTEController.Mode = VallevanMode.Insert Then
                    Me.ConfirmAndNew()
                End If
            Case Keys.Delete
                ' The Delete key confirms only in Delete mode with no modifiers, and it skips the
                ' field check. For example, in Update mode pressing Delete does nothing here.
                If Me.VALUTEController.Mode = VallevanMode.Delete Then
                    If e.Modifiers = Keys.None Then
                        Me.Confirm(True, True)
                    End If
                End If
            Case Keys.Escape
                ' Escape hides the form before closing it.
                Me.Visible = False
                Me.Close()
        End Select
    End Sub

    Private Sub ultraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)
        Select Case e.Tool.Key
            Case "Close"
                Me.Close()
            Case "Save and Close"
                ' The field check is skipped exactly when Mode is Delete. For example, Delete
                ' gives Confirm(True, True), while Update gives Confirm(True, False).
                Me.Confirm(True, Me.VALUTEController.Mode = VallevanMode.Delete)
            Case "Save"
                Me.Confirm(False)
            Case "SaveAndNew"
                Me.ConfirmAndNew()
            Case "New"
                ' "New" and "View" open their popup only when the clicked tool really is a
                ' PopupMenuTool. Any other tool type with these keys is ignored.
                If TypeOf e.Tool Is Infragistics.Win.UltraWinToolbars.PopupMenuTool Then
                    Dim popupMenuTool As Infragistics.Win.UltraWinToolbars.PopupMenuTool = CType(e.Tool, Infragistics.Win.UltraWinToolbars.PopupMenuTool)
                    popupMenuTool.ShowPopup()
                End If
            Case "View"
                If TypeOf e.Tool Is Infragistics.Win.UltraWinToolbars.PopupMenuTool Then
                    Dim popupMenuTool As Infragistics.Win.UltraWinToolbars.PopupMenuTool = CType(e.Tool, Infragistics.Win.UltraWinToolbars.PopupMenuTool)
                    popupMenuTool.ShowPopup()
                End If
        End Select
    End Sub

    Private Sub ShowMessage(ByVal msg As String)
        ' Errors from Fill and Update are shown here with the Information icon and a single OK
        ' button.
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

End Class
