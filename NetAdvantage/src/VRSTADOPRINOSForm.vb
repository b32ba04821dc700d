' Drives an edit form for VRSTADOPRINOS records on top of a VRSTADOPRINOSController whose Mode
' selects insert, update or delete behavior. On load the form builds its toolbar for that mode,
' fills the controller from KeysRow for update and delete, and hands the controller to
' VRSTADOPRINOSFormUserControl1, which binds and checks the fields. Keyboard shortcuts and toolbar
' clicks both lead into Confirm or ConfirmAndNew, which share ConfirmForm: the user control
' confirms its input, then the controller writes it. In update mode, extra popup menus let the
' user add or browse DOPRINOS rows linked to the loaded record.
Imports VallevanLibrary
Imports VallevanUI.Form.Enums
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win


Partial Public Class VRSTADOPRINOSForm
    Private m_FrameworkDescription As String
    ''' <summary>
    ''' The form's current controller, holding the mode, keys and dataset. ConfirmAndNew replaces
    ''' it, so the user control has to be given the controller again whenever it changes.
    ''' </summary>
    Private m_VRSTADOPRINOSController As VRSTADOPRINOSController
    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance

    ''' <summary>
    ''' Setting this before the form loads replaces the default Insert controller from the
    ''' constructor, so Load sees the caller's Mode, ForeignKeys and KeysRow.
    ''' </summary>
    Public Property VRSTADOPRINOSController() As VRSTADOPRINOSController
        Get
            Return m_VRSTADOPRINOSController
        End Get
        Set(ByVal Value As VRSTADOPRINOSController)
            m_VRSTADOPRINOSController = Value
        End Set
    End Property
    Public Sub New()
        MyBase.New()

        InitializeComponent()

        ' Without any further setup the form acts as an insert form.
        m_VRSTADOPRINOSController = New VRSTADOPRINOSController
        m_VRSTADOPRINOSController.Mode = VallevanMode.Insert

    End Sub

    Private Sub VRSTADOPRINOSForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.Text = " Vrste doprinosa " & FormHelperClass.GetDescription(Me.VRSTADOPRINOSController.ForeignKeys)
        ' ShowMessage uses this as the message box caption, and the fill error shown later in Load
        ' relies on it already being set.
        m_FrameworkDescription = "Vrste doprinosa"

        ' The first tool on the Main toolbar is used as the save-and-close button. In Delete mode
        ' it gets delete captions; otherwise it gets the F3 save-and-close captions.
        Dim saveAndCloseTool As ButtonTool = ultraToolbarsManager1.Toolbars("Main").Tools(0)
        If Me.VRSTADOPRINOSController.Mode = VallevanMode.Delete Then
            saveAndCloseTool.SharedProps.AppearancesSmall.Appearance.Image = 1
            saveAndCloseTool.SharedProps.Caption = "Delete - " & m_Resources.GetString("captiondelete")
            saveAndCloseTool.SharedProps.CustomizerCaption = m_Resources.GetString("captiondelete")
        Else
            saveAndCloseTool.SharedProps.Caption = "F3 - " & m_Resources.GetString("captionSaveAndClose")
            saveAndCloseTool.SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndClose")
            ' Save-and-new is offered only in Insert mode, which matches KeyDown accepting
            ' Shift+F3 only in Insert mode.
            If Me.VRSTADOPRINOSController.Mode = VallevanMode.Insert Then
                'add save and new
                Dim saveAndNeButton As New ButtonTool("SaveAndNew")
                ' Each tool is registered in the manager's Tools collection first and only then
                ' placed on the Main toolbar by its key.
                ultraToolbarsManager1.Tools.Add(saveAndNeButton)
                saveAndNeButton.SharedProps.Caption = "Shift+F3 - " & m_Resources.GetString("captionSaveAndNew")
                saveAndNeButton.SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndNew")
                'set image
                saveAndNeButton.SharedProps.AppearancesSmall.Appearance.Image = 5
                ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("SaveAndNew")
            End If
        End If
        ' The close button is added in every mode.
        Dim closeButton As New ButtonTool("Close")
        ultraToolbarsManager1.Tools.Add(closeButton)
        closeButton.SharedProps.Caption = "Esc - " & m_Resources.GetString("captionCloseweb")
        closeButton.SharedProps.CustomizerCaption = m_Resources.GetString("captionCloseweb")
        'set image
        closeButton.SharedProps.AppearancesSmall.Appearance.Image = 1
        ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("Close")

        ' Insert mode skips the fill, so the controller keeps its empty dataset for the new
        ' record.
        If Me.VRSTADOPRINOSController.Mode = VallevanMode.Update OrElse Me.VRSTADOPRINOSController.Mode = VallevanMode.Delete Then
            Try
                ' Update and Delete need KeysRow to hold IDVRSTADOPRINOS. A Vallevan.Exception
                ' while loading shows its message and closes the form.
                Me.VRSTADOPRINOSController.Fill(CInt(Me.VRSTADOPRINOSController.KeysRow("IDVRSTADOPRINOS")))

            Catch dex As Vallevan.Exception
                ShowMessage(dex.Message)
                ' Setting DialogResult on a modally shown form closes it, and Return skips binding
                ' the user control to data that never loaded.
                DialogResult = DialogResult.Cancel
                Return

            End Try
        End If
        ' The relation menus need the loaded row at VRSTADOPRINOS(0), so they are built only in
        ' Update mode.
        If Me.VRSTADOPRINOSController.Mode = VallevanMode.Update Then AddRelations()
        ' The control is bound after the fill so that LoadComponent sees the loaded data.
        VRSTADOPRINOSFormUserControl1.VRSTADOPRINOSController = Me.VRSTADOPRINOSController
        VRSTADOPRINOSFormUserControl1.LoadComponent()


    End Sub

    ''' <summary>
    ''' Checks required fields unless the optional flag is True, then saves through ConfirmForm. On
    ''' success it closes the form, or, when closeForm is False, calls ResumeBindingPostUpdate so
    ''' editing can continue. A failed check or save leaves the form open as it was.
    ''' </summary>
    Public Sub Confirm(ByVal closeForm As Boolean, Optional ByVal bezProvjereObveznihPolja As Boolean = False)

        If Not bezProvjereObveznihPolja AndAlso Not VRSTADOPRINOSFormUserControl1.ProvjeraObveznihPolja() Then
            Exit Sub
        End If

        If (ConfirmForm()) Then
            If closeForm Then
                Me.Close()
            Else
                VRSTADOPRINOSFormUserControl1.ResumeBindingPostUpdate()

            End If
        End If

    End Sub
    ''' <summary>
    ''' After a successful save, creates a fresh Insert controller with the same ForeignKeys and
    ''' rebinds the user control, so the next record is entered under the same parent keys.
    ''' </summary>
    Public Sub ConfirmAndNew(Optional ByVal bezProvjereObveznihPolja As Boolean = False)

        If Not bezProvjereObveznihPolja AndAlso Not VRSTADOPRINOSFormUserControl1.ProvjeraObveznihPolja() Then
            Exit Sub
        End If

        If (ConfirmForm()) Then
            Dim oVRSTADOPRINOSController As New VRSTADOPRINOSController
            oVRSTADOPRINOSController.Mode = VallevanMode.Insert
            oVRSTADOPRINOSController.ForeignKeys = Me.VRSTADOPRINOSController.ForeignKeys

            ' The copy runs before the form's controller is replaced, because the old dataset is
            ' the source of the extended properties.
            FormHelperClass.CopyAddColumnExtendedProperty(Me.VRSTADOPRINOSController.DataSet, oVRSTADOPRINOSController.DataSet)
            Me.VRSTADOPRINOSController = oVRSTADOPRINOSController
            VRSTADOPRINOSFormUserControl1.VRSTADOPRINOSController = Me.VRSTADOPRINOSController
            VRSTADOPRINOSFormUserControl1.LoadComponent()

        End If

    End Sub
    ''' <summary>
    ''' Returns True only when the user control's Confirm and the controller's Update both succeed.
    ''' Focus goes to Form_Fill_Panel before the control confirms.
    ''' </summary>
    Private Function ConfirmForm() As Boolean
        Form_Fill_Panel.Focus()
        If VRSTADOPRINOSFormUserControl1.Confirm Then


            Try
                ' Only a Vallevan.Exception is caught here. Returning False keeps the form open
                ' with the user's input, and any other exception propagates to the caller.
                Me.VRSTADOPRINOSController.Update()
            Catch dex As Vallevan.Exception
                ShowMessage(dex.Message)
                Return False
            End Try

            Return True
        Else
            Return False
        End If

    End Function
    Private Sub VRSTADOPRINOSForm_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Keys not listed here fall to Case Else and do nothing.
        Select Case e.KeyCode

            Case Keys.F3 'save and close
                ' F3 saves and closes; Shift+F3 in Insert mode saves and starts a new record.
                If e.Modifiers = Keys.None Then

                    Confirm(True)

                ElseIf e.Modifiers = Keys.Shift AndAlso Me.VRSTADOPRINOSController.Mode = VallevanMode.Insert Then
                    ConfirmAndNew()
                End If

            ' The Delete key acts only in Delete mode with no modifiers, and passes True so the
            ' required-field check is skipped.
            Case Keys.Delete
                If Me.VRSTADOPRINOSController.Mode = VallevanMode.Delete Then
                    If e.Modifiers = Keys.None Then

                        Confirm(True, True)
                    End If

                End If

            Case Keys.Escape  'close
                ' Escape closes the form without calling Confirm, so unsaved input is dropped.
                Me.Visible = False
                Me.Close()

            Case Else
                Exit Sub
        End Select

    End Sub
#Region "toolbar implementation"


    Private Sub ultraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)


        ' Dispatches on the tool's Key. The SaveAndNew, Close, New, View, DOPRINOS and
        ' ViewDOPRINOS keys match tools created in Load and AddRelations.
        Select Case e.Tool.Key

            Case "Close"
                Me.Close()

            Case "Save and Close"
                ' In Delete mode the required-field check is skipped, the same as with the Delete
                ' key.
                Confirm(True, Me.VRSTADOPRINOSController.Mode = VallevanMode.Delete)

            Case "Save"
                Confirm(False)

            Case "SaveAndNew"
                ConfirmAndNew()

            Case "New"
                ' When the New popup itself is clicked rather than one of its items, its menu is
                ' opened.
                If TypeOf e.Tool Is PopupMenuTool Then
                    Dim ptNew As PopupMenuTool
                    ptNew = e.Tool
                    ptNew.ShowPopup()
                End If


            Case "View"
                If TypeOf e.Tool Is PopupMenuTool Then
                    Dim ptGo As PopupMenuTool
                    ptGo = e.Tool
                    ptGo.ShowPopup()
                End If

            Case "DOPRINOS"

                ' Uses the first VRSTADOPRINOS row as the parent. This tool exists only in Update
                ' mode, where the fill has loaded that row.
                Me.VRSTADOPRINOSController.AddDOPRINOS(Me.VRSTADOPRINOSController.VRSTADOPRINOSDataSet.VRSTADOPRINOS(0))

            Case "ViewDOPRINOS"
                ' Opens a modal DOPRINOS list filled by FillByIDVRSTADOPRINOS with the current row
                ' as its source. It is disposed afterwards because a form shown with ShowDialog is
                ' not disposed when it closes.
                Dim wi As New NetAdvantage.DOPRINOSWorkWith
                wi.WorkWithController.FillByMethod = "FillByIDVRSTADOPRINOS"
                wi.WorkWithController.FillByRow = Me.VRSTADOPRINOSController.VRSTADOPRINOSDataSet.VRSTADOPRINOS(0)
                wi.WorkWithController.AddTasks = True
                wi.ShowDialog()
                wi.Dispose()


        End Select


    End Sub
#End Region
    Private Sub ShowMessage(ByVal msg As String)
        ' Uses m_FrameworkDescription as the caption, so a message shown before Load sets it has
        ' an empty caption.
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    ''' <summary>
    ''' Builds two segmented popups, New and View, each holding one DOPRINOS button. Both buttons
    ''' have the caption "DOPRINOS" but different keys, which is how ToolClick tells adding apart
    ''' from viewing.
    ''' </summary>
    Private Sub AddRelations()


        Dim newMain As UltraToolbar = ultraToolbarsManager1.Toolbars("Main")

        Dim newRelationName As New PopupMenuTool("New")
        newRelationName.DropDownArrowStyle = DropDownArrowStyle.Segmented
        newRelationName.SharedProps.Caption = m_Resources.GetString("captionNew")
        newRelationName.SharedProps.CustomizerCaption = m_Resources.GetString("captionNew")
        newRelationName.SharedProps.AppearancesSmall.Appearance.Image = 2
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {newRelationName})

        newMain.Tools.AddTool("New")


        Dim addDOPRINOS As ButtonTool
        addDOPRINOS = New Infragistics.Win.UltraWinToolbars.ButtonTool("DOPRINOS")
        addDOPRINOS.SharedProps.Caption = "DOPRINOS"
        addDOPRINOS.SharedProps.CustomizerCaption = "DOPRINOS"
        addDOPRINOS.SharedProps.AppearancesSmall.Appearance.Image = 3
        ultraToolbarsManager1.Tools.AddRange(New ToolBase() {addDOPRINOS})


        ' The button is already registered with the manager, so here it is only placed inside the
        ' New popup.
        newRelationName.Tools.AddRange(New ToolBase() {addDOPRINOS})

        Dim workWithRelationName As New PopupMenuTool("View")
        workWithRelationName.DropDownArrowStyle = DropDownArrowStyle.Segmented
        workWithRelationName.SharedProps.Caption = m_Resources.GetString("captionView")
        workWithRelationName.SharedProps.CustomizerCaption = m_Resources.GetString("captionView")
        workWithRelationName.SharedProps.AppearancesSmall.Appearance.Image = 4
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {workWithRelationName})

        newMain.Tools.AddTool("View")

        Dim viewDOPRINOS As ButtonTool
        viewDOPRINOS = New Infragistics.Win.UltraWinToolbars.ButtonTool("ViewDOPRINOS")
        viewDOPRINOS.SharedProps.Caption = "DOPRINOS"
        viewDOPRINOS.SharedProps.CustomizerCaption = "DOPRINOS"
        viewDOPRINOS.SharedProps.AppearancesSmall.Appearance.Image = 3
        ultraToolbarsManager1.Tools.AddRange(New ToolBase() {viewDOPRINOS})

        workWithRelationName.Tools.AddRange(New ToolBase() {viewDOPRINOS})


    End Sub


End Class
