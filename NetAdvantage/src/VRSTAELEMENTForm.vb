''' <summary>
''' A dialog that inserts, updates or deletes one VRSTAELEMENT record, with the controller's Mode
''' deciding its behaviour. On Load it builds toolbar tools to suit the mode. For Update or Delete
''' it first fills the controller from the stored key, and in Update it adds relation menus. It then
''' hands the controller to the user control and calls LoadComponent. Keyboard shortcuts and toolbar
''' clicks both lead to Confirm or ConfirmAndNew. These check required fields unless told not to,
''' then ConfirmForm has the user control confirm before the controller's Update writes the data.
''' Callers must set Mode, ForeignKeys and KeysRow on the controller before Load runs.
''' </summary>
Public Class VRSTAELEMENTForm

    ''' <summary>
    ''' Caption for every message box ShowMessage shows; it is set only in Load, so messages shown
    ''' before Load get no caption.
    ''' </summary>
    Private m_FrameworkDescription As String

    ''' <summary>
    ''' Supplies the localized captions for all toolbar tools built in Load and AddRelations.
    ''' </summary>
    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance

#Region " Windows Form Designer generated code "
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Me.m_VRSTAELEMENTController = New VRSTAELEMENTController
        Me.m_VRSTAELEMENTController.Mode = VallevanMode.Insert
    End Sub

    Dim m_VRSTAELEMENTController As VRSTAELEMENTController
    ''' <summary>
    ''' ConfirmAndNew also replaces the controller, so the user control's own reference must be
    ''' reassigned whenever this one changes.
    ''' </summary>
    Public Property VRSTAELEMENTController() As VRSTAELEMENTController
        Get
            Return Me.m_VRSTAELEMENTController
        End Get
        Set(ByVal Value As VRSTAELEMENTController)
            Me.m_VRSTAELEMENTController = Value
        End Set
    End Property

#End Region

    Private Sub VRSTAELEMENTForm_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Text = " Vrste elemenata " & FormHelperClass.GetDescription(Me.VRSTAELEMENTController.ForeignKeys)

        m_FrameworkDescription = "Vrste elemenata"

        Dim SaveAndClose, CustomizedButtonTool As Infragistics.Win.UltraWinToolbars.ButtonTool

        ' Takes the first tool on the "Main" toolbar as the Save and Close button; CType throws if
        ' that tool is not a ButtonTool.
        SaveAndClose = CType(Me.ultraToolbarsManager1.Toolbars("Main").Tools(0), Infragistics.Win.UltraWinToolbars.ButtonTool)

        ' In Delete mode the same button performs the delete, so its caption names the Delete key
        ' that KeyDown handles.
        If Me.VRSTAELEMENTController.Mode = VallevanMode.Delete Then
            SaveAndClose.SharedProps.AppearancesSmall.Appearance.Image = 1
            SaveAndClose.SharedProps.Caption = "Delete - " & m_Resources.GetString("captiondelete")
            SaveAndClose.SharedProps.CustomizerCaption = m_Resources.GetString("captiondelete")
        Else
            SaveAndClose.SharedProps.Caption = "F3 - " & m_Resources.GetString("captionSaveAndClose")
            SaveAndClose.SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndClose")

            ' Save-and-new is offered only when inserting, matching KeyDown, which honours
            ' Shift+F3 only in Insert mode.
            If Me.VRSTAELEMENTController.Mode = VallevanMode.Insert Then
                ' A tool is registered in the manager's Tools collection first and then placed on
                ' the toolbar by its key string.
                CustomizedButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveAndNew")
                Me.ultraToolbarsManager1.Tools.Add(CustomizedButtonTool)
                CustomizedButtonTool.SharedProps.Caption = "Shift+F3 - " & m_Resources.GetString("captionSaveAndNew")
                CustomizedButtonTool.SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndNew")
                CustomizedButtonTool.SharedProps.AppearancesSmall.Appearance.Image = 5

                Me.ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("SaveAndNew")

            End If
        End If

        ' A Close tool is added in every mode.
        CustomizedButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
        Me.ultraToolbarsManager1.Tools.Add(CustomizedButtonTool)
        CustomizedButtonTool.SharedProps.Caption = "Esc - " & m_Resources.GetString("captionCloseweb")
        CustomizedButtonTool.SharedProps.CustomizerCaption = m_Resources.GetString("captionCloseweb")
        CustomizedButtonTool.SharedProps.AppearancesSmall.Appearance.Image = 1

        Me.ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("Close")


        If Me.VRSTAELEMENTController.Mode = VallevanMode.Update OrElse Me.VRSTAELEMENTController.Mode = VallevanMode.Delete Then
            Try
                ' Update and Delete need the stored row loaded by its key before the user control
                ' binds to it. Only Vallevan.Exception is reported here; other exceptions leave
                ' Load.
                Me.VRSTAELEMENTController.Fill(CInt(Me.VRSTAELEMENTController.KeysRow("IDVRSTAELEMENTA")))
            Catch ex As Vallevan.Exception
                ShowMessage(ex.Message)
                ' Cancelling and returning here skips AddRelations and LoadComponent, so the user
                ' control is never bound to a row that failed to load.
                Me.DialogResult = DialogResult.Cancel
                Return

            End Try
        End If
        ' Relation menus are added only in Update mode, because their handlers read row 0 of the
        ' dataset that Fill has just loaded.
        If Me.VRSTAELEMENTController.Mode = VallevanMode.Update Then AddRelations()

        ' The controller must be assigned before LoadComponent so that the user control binds to
        ' this form's data.
        Me.VRSTAELEMENTFormUserControl1.VRSTAELEMENTController = Me.VRSTAELEMENTController
        Me.VRSTAELEMENTFormUserControl1.LoadComponent()

    End Sub

#Region " ButtonTool click "
    ''' <summary>
    ''' bezProvjereObveznihPolja skips the required-field check, which the delete paths use. After a
    ''' successful save the form closes, or binding resumes so editing can go on. Any failure leaves
    ''' the form open as it was.
    ''' </summary>
    Public Sub Confirm(ByVal closeForm As Boolean, _
                        Optional ByVal bezProvjereObveznihPolja As Boolean = False)
        If Not bezProvjereObveznihPolja AndAlso Not Me.VRSTAELEMENTFormUserControl1.ProvjeraObveznihPolja Then
            Return
        End If

        If Me.ConfirmForm Then
            If closeForm Then
                Me.Close()
            Else
                Me.VRSTAELEMENTFormUserControl1.ResumeBindingPostUpdate()
            End If
        End If
    End Sub

    'ovaj stil je u foreign form-a
    Public Sub ConfirmAndNew(Optional ByVal bezProvjereObveznihPolja As Boolean = False)
        If Not bezProvjereObveznihPolja AndAlso Not Me.VRSTAELEMENTFormUserControl1.ProvjeraObveznihPolja Then
            Return
        End If

        ' After a successful save, a fresh Insert controller takes over with the same ForeignKeys
        ' and copied column extended properties. A record saved under parent key 7, for example,
        ' is followed by an empty one still tied to 7.
        If Me.ConfirmForm Then
            Dim Controller As VRSTAELEMENTController = New VRSTAELEMENTController
            Controller.Mode = VallevanMode.Insert
            Controller.ForeignKeys = Me.VRSTAELEMENTController.ForeignKeys

            FormHelperClass.CopyAddColumnExtendedProperty(Me.VRSTAELEMENTController.DataSet, Controller.DataSet)
            ' The old controller is dropped here; the user control is given the new one and
            ' reloaded so that it shows a blank record.
            Me.VRSTAELEMENTController = Controller
            Me.VRSTAELEMENTFormUserControl1.VRSTAELEMENTController = Me.VRSTAELEMENTController
            Me.VRSTAELEMENTFormUserControl1.LoadComponent()
        End If
    End Sub

    Private Function ConfirmForm() As Boolean
        ' Moving focus away from the editing control in WinForms raises its leave and validation
        ' events before the user control's Confirm runs.
        Me.Form_Fill_Panel.Focus()

        ' Only Vallevan.Exception is caught and reported as False; other exceptions from Update
        ' leave this method and reach the caller.
        If Me.VRSTAELEMENTFormUserControl1.Confirm Then
            Try
                Me.VRSTAELEMENTController.Update()
            Catch ex As Vallevan.Exception
                ShowMessage(ex.Message)
                Return False
            End Try
            Return True
        Else
            Return False
        End If
    End Function
#End Region

    ''' <summary>
    ''' KeyPreview is set in the designer, so these keys reach the form before the focused child
    ''' control. F3 and Delete act with no modifier held, Shift+F3 saves and starts a new record.
    ''' </summary>
    Private Sub VRSTAELEMENTForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.F3
                If e.Modifiers = Keys.None Then
                    Me.Confirm(True)
                ElseIf e.Modifiers = Keys.Shift AndAlso Me.VRSTAELEMENTController.Mode = VallevanMode.Insert Then
                    Me.ConfirmAndNew()
                End If
            Case Keys.Delete
                If Me.VRSTAELEMENTController.Mode = VallevanMode.Delete Then

                    ' The Delete key deletes only with no modifier held, and it skips the
                    ' required-field check because those fields are not edited when deleting.
                    If e.Modifiers = Keys.None Then
                        Me.Confirm(True, True)
                    End If
                End If
            Case Keys.Escape
                ' The form is hidden before Close, so it disappears at once even if closing
                ' handlers then run.
                Me.Visible = False
                Me.Close()
        End Select
    End Sub

#Region " ToolClick event procedures "
    Private Sub ultraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)

        Dim Tool As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim Form As ELEMENTWorkWith
        Select Case e.Tool.Key

            Case "Close"
                Me.Close()

            Case "Save and Close"
                ' Passing the Mode comparison makes a delete skip the field check, while insert
                ' and update still run it.
                Me.Confirm(True, Me.VRSTAELEMENTController.Mode = VallevanMode.Delete)

            Case "Save"
                Me.Confirm(False)

            Case "SaveAndNew"
                Me.ConfirmAndNew()

            Case "New"
                ' New and View are segmented popups; a click on their main part opens the dropdown
                ' here.
                If TypeOf e.Tool Is Infragistics.Win.UltraWinToolbars.PopupMenuTool Then
                    Tool = CType(e.Tool, Infragistics.Win.UltraWinToolbars.PopupMenuTool)
                    Tool.ShowPopup()
                End If

            Case "View"
                If TypeOf e.Tool Is Infragistics.Win.UltraWinToolbars.PopupMenuTool Then
                    Tool = CType(e.Tool, Infragistics.Win.UltraWinToolbars.PopupMenuTool)
                    Tool.ShowPopup()
                End If
            Case "ELEMENT"
                ' Row 0 exists only after Fill, which is why these tools are created only by
                ' AddRelations in Update mode.
                Me.VRSTAELEMENTController.AddELEMENT(Me.VRSTAELEMENTController.VRSTAELEMENTDataSet.VRSTAELEMENT(0))
            Case "ViewELEMENT"
                ' Opens a modal list filtered through FillByIDVRSTAELEMENTA on the current row; a
                ' form shown with ShowDialog is not disposed when it closes, so it is disposed
                ' here.
                Form = New ELEMENTWorkWith
                Form.WorkWithController.FillByMethod = "FillByIDVRSTAELEMENTA"
                Form.WorkWithController.FillByRow = Me.VRSTAELEMENTController.VRSTAELEMENTDataSet.VRSTAELEMENT(0)
                Form.WorkWithController.AddTasks = True
                Form.ShowDialog()
                Form.Dispose()
        End Select

    End Sub
#End Region

#Region "ShowMessage and Confirm functions"
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, Me.m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


#End Region

#Region " RelationsToolBar "
    ''' <summary>
    ''' Builds the New and View popup menus, each holding one ELEMENT button whose key the ToolClick
    ''' handler dispatches on. Each tool is added to the manager before it is attached to the
    ''' toolbar or to a menu. Load calls this once, and only in Update mode.
    ''' </summary>
    Private Sub AddRelations()
        Dim ToolbarCategory As Infragistics.Win.UltraWinToolbars.UltraToolbar = Me.ultraToolbarsManager1.Toolbars("Main")
        Dim ViewMenue, NewMenue As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim ViewRelationTool, NewRelationTool As Infragistics.Win.UltraWinToolbars.ButtonTool

        NewMenue = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("New")
        NewMenue.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.Segmented
        NewMenue.SharedProps.Caption = m_Resources.GetString("captionNew")
        NewMenue.SharedProps.CustomizerCaption = m_Resources.GetString("captionNew")
        NewMenue.SharedProps.AppearancesSmall.Appearance.Image = 2
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {NewMenue})
        ToolbarCategory.Tools.AddTool("New")

        NewRelationTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ELEMENT")
        NewRelationTool.SharedProps.Caption = "ELEMENT"
        NewRelationTool.SharedProps.CustomizerCaption = "ELEMENT"
        NewRelationTool.SharedProps.AppearancesSmall.Appearance.Image = 3
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {NewRelationTool})
        NewMenue.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {NewRelationTool})

        ViewMenue = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("View")
        ViewMenue.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.Segmented
        ViewMenue.SharedProps.Caption = m_Resources.GetString("captionView")
        ViewMenue.SharedProps.CustomizerCaption = m_Resources.GetString("captionView")
        ViewMenue.SharedProps.AppearancesSmall.Appearance.Image = 4
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ViewMenue})
        ToolbarCategory.Tools.AddTool("View")

        ViewRelationTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ViewELEMENT")
        ViewRelationTool.SharedProps.Caption = "ELEMENT"
        ViewRelationTool.SharedProps.CustomizerCaption = "ELEMENT"
        ViewRelationTool.SharedProps.AppearancesSmall.Appearance.Image = 3
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ViewRelationTool})
        ViewMenue.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ViewRelationTool})

    End Sub

#End Region

End Class
