' A dialog for one STRUCNASPREMA record that hosts STRUCNASPREMAFormUserControl1 and drives a
' STRUCNASPREMAController in Insert, Update or Delete mode. On load it builds the Main toolbar
' according to the mode, fills the controller from KeysRow for Update and Delete, adds the New and
' View popups in Update mode, then gives the controller to the user control and calls
' LoadComponent. Toolbar clicks and the F3, Delete and Escape keys go through Confirm or
' ConfirmAndNew to ConfirmForm, which validates through the user control and then calls the
' controller's Update. The form and the user control share one controller, so whenever it is
' replaced it must be reassigned to the user control and reloaded.
Partial Class STRUCNASPREMAForm

    ''' <summary>
    ''' Set in the Load handler and used as the title of every message box raised by ShowMessage.
    ''' </summary>
    Private m_FrameworkDescription As String
    Private m_STRUCNASPREMAController As STRUCNASPREMAController
    ''' <summary>
    ''' The shared resource manager that supplies the localized toolbar captions read in Load and
    ''' AddRelations.
    ''' </summary>
    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call
        m_STRUCNASPREMAController = New STRUCNASPREMAController
        ' Insert is the default, so a caller that wants Update or Delete must change Mode or
        ' supply another controller before the form loads, because Load reads Mode.
        m_STRUCNASPREMAController.Mode = VallevanMode.Insert
    End Sub

    ''' <summary>
    ''' Setting this only replaces the form's reference; the user control gets the new controller
    ''' only in Load and ConfirmAndNew.
    ''' </summary>
    Public Property STRUCNASPREMAController() As STRUCNASPREMAController
        Get
            Return m_STRUCNASPREMAController
        End Get
        Set(ByVal value As STRUCNASPREMAController)
            m_STRUCNASPREMAController = value
        End Set
    End Property

#Region " Form Events "

    ''' <summary>
    ''' The order matters: the Fill must run before LoadComponent so the user control binds to
    ''' loaded data, and AddRelations must follow the Fill because its menu items use the first
    ''' STRUCNASPREMA row.
    ''' </summary>
    Private Sub STRUCNASPREMAForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Text = " Stručne spreme " & FormHelperClass.GetDescription(Me.STRUCNASPREMAController.ForeignKeys)
        m_FrameworkDescription = "Stručne spreme"
        ' The first tool of the Main toolbar is treated as the save-and-close button; its key
        ' "Save and Close" is handled in ultraToolbarsManager1_ToolClick.
        Dim saveClose As Infragistics.Win.UltraWinToolbars.ButtonTool = CType(ultraToolbarsManager1.Toolbars("Main").Tools.Item(0), Infragistics.Win.UltraWinToolbars.ButtonTool)
            If Me.STRUCNASPREMAController.Mode = VallevanMode.Delete Then

                ' In Delete mode that same button becomes the delete action, and a click on it
                ' calls Confirm with the mandatory-field check skipped.
                saveClose.SharedProps.AppearancesSmall.Appearance.Image = 1
                saveClose.SharedProps.Caption = "Delete - " + CStr(m_Resources.GetString("captiondelete"))
                saveClose.SharedProps.CustomizerCaption = CStr(m_Resources.GetString("captiondelete"))

            Else
                saveClose.SharedProps.Caption = "F3 - " + CStr(m_Resources.GetString("captionSaveAndClose"))
                saveClose.SharedProps.CustomizerCaption = CStr(m_Resources.GetString("captionSaveAndClose"))
                ' Save-and-new is offered only in Insert mode, which matches the Insert check on
                ' Shift+F3 in the KeyDown handler.
                If Me.STRUCNASPREMAController.Mode = VallevanMode.Insert Then

                    Dim saveandnew As New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveAndNew")
                    ultraToolbarsManager1.Tools.Add(saveandnew)
                    saveandnew.SharedProps.Caption = "Shift+F3 - " + CStr(m_Resources.GetString("captionSaveAndNew"))
                    saveandnew.SharedProps.CustomizerCaption = CStr(m_Resources.GetString("captionSaveAndNew"))
                    saveandnew.SharedProps.AppearancesSmall.Appearance.Image = 5
                    ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("SaveAndNew")

                End If
            End If

            ' The Close tool is added in every mode.
            Dim closetool As New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
            ultraToolbarsManager1.Tools.Add(closetool)
            closetool.SharedProps.Caption = "Esc - " + CStr(m_Resources.GetString("captionCloseweb"))
            closetool.SharedProps.CustomizerCaption = CStr(m_Resources.GetString("captionCloseweb"))
            closetool.SharedProps.AppearancesSmall.Appearance.Image = 1
            ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("Close")

        If Me.STRUCNASPREMAController.Mode = VallevanMode.Update _
        OrElse Me.STRUCNASPREMAController.Mode = VallevanMode.Delete Then
            Try
                ' Update and Delete modes need KeysRow to hold an IDSTRUCNASPREMA value that
                ' converts to Integer. Only Vallevan.Exception is caught here.
                Me.STRUCNASPREMAController.Fill(CInt(Me.STRUCNASPREMAController.KeysRow.Item("IDSTRUCNASPREMA")))
            Catch ex As Vallevan.Exception
                Me.ShowMessage(ex.Message)
                ' When the form was opened with ShowDialog, setting DialogResult closes it; the
                ' Return skips binding the user control to a controller that failed to fill.
                Me.DialogResult = DialogResult.Cancel
                Return
            End Try
        End If
        ' Only Update mode gets the related-record menus.
        If Me.STRUCNASPREMAController.Mode = VallevanMode.Update Then AddRelations()


        ' The user control receives the controller only after the Fill, and LoadComponent then
        ' binds its fields.
        STRUCNASPREMAFormUserControl1.STRUCNASPREMAController = Me.STRUCNASPREMAController
        STRUCNASPREMAFormUserControl1.LoadComponent()

    End Sub
#End Region

#Region " User Events "

    '   This Methos is used for Confirm the Form information.
    '   The params closeform and bezProvjereObveznihPolja can be usefull for MDI applications, because
    '   when you are working with other windows, you only want close the current form.
    '   In Single Windowsforms applications you want call close too.
    Public Sub Confirm(ByVal closeForm As Boolean, Optional ByVal bezProvjereObveznihPolja As Boolean = False)

        ' Option to do not check all the validations of information
        If bezProvjereObveznihPolja = False Then

            '   Here you call for all the user validations (bussiness rules), UserConfirm
            If STRUCNASPREMAFormUserControl1.ProvjeraObveznihPolja = False Then
                Exit Sub
            End If
        End If

        ' ConfirmForm returns False on failed validation or a failed save, so the form stays open
        ' with the user's edits.
        If Me.ConfirmForm Then
            If closeForm Then
                Me.Close()
            Else
                ' When the form stays open after a save, the user control resumes its binding so
                ' editing can continue on the same record.
                STRUCNASPREMAFormUserControl1.ResumeBindingPostUpdate()
            End If
        End If

    End Sub


    '   Saves the current record and starts a new one with the same ForeignKey information.
    Public Sub ConfirmAndNew(Optional ByVal bezProvjereObveznihPolja As Boolean = False)

        ' Option to do not check all the validations of information
        If bezProvjereObveznihPolja = False Then
            If STRUCNASPREMAFormUserControl1.ProvjeraObveznihPolja = False Then
                Exit Sub
            End If
        End If

        If Me.ConfirmForm Then

            ' The replacement controller starts in Insert mode with the same ForeignKeys, and the
            ' helper receives the old dataset as source and the new one as target.
            Dim STRUCNASPREMAControllerNew As New STRUCNASPREMAController
            STRUCNASPREMAControllerNew.Mode = VallevanMode.Insert
            STRUCNASPREMAControllerNew.ForeignKeys = Me.STRUCNASPREMAController.ForeignKeys
            FormHelperClass.CopyAddColumnExtendedProperty(Me.STRUCNASPREMAController.DataSet, STRUCNASPREMAControllerNew.DataSet)
            ' Without the next two lines the user control would keep editing the controller that
            ' was just saved.
            Me.STRUCNASPREMAController = STRUCNASPREMAControllerNew

            STRUCNASPREMAFormUserControl1.STRUCNASPREMAController = Me.STRUCNASPREMAController
            STRUCNASPREMAFormUserControl1.LoadComponent()

        End If
    End Sub

    '   Confirms the information in database and handles errors.
    Private Function ConfirmForm() As Boolean

        ' Moving focus to the fill panel makes the control that had focus lose it, so its Leave
        ' and Validating events run before the user control's Confirm.
        Form_Fill_Panel.Focus()
        If STRUCNASPREMAFormUserControl1.Confirm() Then

            Try
                ' A Vallevan.Exception is shown and turned into False, so callers neither close
                ' nor reset the form. Any other exception type is not caught here.
                Me.STRUCNASPREMAController.Update()
            Catch ex As Vallevan.Exception
                Me.ShowMessage(ex.Message)
                Return False
            End Try

            ' True only when the user control's Confirm passed and Update raised no
            ' Vallevan.Exception.
            Return True
        End If

        Return False

    End Function


    ''' <summary>
    ''' Delete confirms only in Delete mode with no modifier and skips the mandatory-field check,
    ''' like the toolbar's delete button; Escape hides the form before closing it.
    ''' </summary>
    Private Sub STRUCNASPREMAForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        Select Case e.KeyCode
            Case Keys.F3
                ' A plain F3 saves and closes; Shift+F3 saves and starts a new record in Insert mode.
                If e.Modifiers = Keys.None Then
                    Me.Confirm(True)
                ElseIf e.Modifiers = Keys.Shift AndAlso Me.STRUCNASPREMAController.Mode = VallevanMode.Insert Then
                    Me.ConfirmAndNew()
                End If
            Case Keys.Delete
                If Me.STRUCNASPREMAController.Mode = VallevanMode.Delete Then
                    If e.Modifiers = Keys.None Then
                        Me.Confirm(True, True)
                    End If
                End If

            Case Keys.Escape
                Me.Visible = False
                Me.Close()

        End Select

    End Sub
#End Region

#Region "Code Button code Grid Fill-Here under this region you add event handlers"

#Region "ToolBar button clicks"

    ''' <summary>
    ''' The keys match those created in Load and AddRelations; "Save and Close" skips validation
    ''' only in Delete mode.
    ''' </summary>
    Private Sub ultraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles ultraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Close"
                Me.Close()
            Case "Save and Close"
                'save the user information
                Me.Confirm(True, Me.STRUCNASPREMAController.Mode = VallevanMode.Delete)
            Case "Save"
                'save the user information
                Me.Confirm(False)
            Case "SaveAndNew"
                Me.ConfirmAndNew()
            Case "New"
                ' Clicking the New or View popup opens its menu.
                If TypeOf e.Tool Is Infragistics.Win.UltraWinToolbars.PopupMenuTool Then
                    Dim popuptool As Infragistics.Win.UltraWinToolbars.PopupMenuTool = DirectCast(e.Tool, Infragistics.Win.UltraWinToolbars.PopupMenuTool)
                    popuptool.ShowPopup()
                End If
            Case "View"
                If TypeOf e.Tool Is Infragistics.Win.UltraWinToolbars.PopupMenuTool Then
                    Dim popuptool As Infragistics.Win.UltraWinToolbars.PopupMenuTool = DirectCast(e.Tool, Infragistics.Win.UltraWinToolbars.PopupMenuTool)
                    popuptool.ShowPopup()
                End If

            Case "RADNIK"
                ' Both Add calls take the first STRUCNASPREMA row, which the Fill in Load
                ' provided, since these items exist only in Update mode.
                Me.STRUCNASPREMAController.AddRADNIK(Me.STRUCNASPREMAController.STRUCNASPREMADataSet.STRUCNASPREMA.Item(0))

            Case "RADNIK1"
                Me.STRUCNASPREMAController.AddRADNIK1(Me.STRUCNASPREMAController.STRUCNASPREMADataSet.STRUCNASPREMA.Item(0))

            Case "ViewRADNIK"
                Dim frm As New RADNIKWorkWith
                ' The employee list is filled by the qualification as the required-qualification
                ' foreign key.
                frm.WorkWithController.FillByMethod = "FillByPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA"
                ' An employee added in the list requires this qualification: the columns name the ones they feed.
                Me.STRUCNASPREMAController.STRUCNASPREMADataSet.STRUCNASPREMA.Columns("IDSTRUCNASPREMA").ExtendedProperties("AddColumnName") = "POTREBNASTRUCNASPREMAIDSTRUCNASPREMA"
                Me.STRUCNASPREMAController.STRUCNASPREMADataSet.STRUCNASPREMA.Columns("NAZIVSTRUCNASPREMA").ExtendedProperties("AddColumnName") = "POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA"
                frm.WorkWithController.FillByRow = Me.STRUCNASPREMAController.STRUCNASPREMADataSet.STRUCNASPREMA.Item(0)
                frm.WorkWithController.AddTasks = True
                ' The list is modal and is disposed as soon as it closes.
                frm.ShowDialog()
                frm.Dispose()
            Case "ViewRADNIK1"
                Dim frm As New RADNIKWorkWith
                ' The list is filled by the qualification's own ID, and the AddColumnName
                ' properties set by ViewRADNIK are removed. They stay on the dataset between
                ' clicks, so each View branch sets or clears them before opening the list.
                frm.WorkWithController.FillByMethod = "FillByIDSTRUCNASPREMA"
                Me.STRUCNASPREMAController.STRUCNASPREMADataSet.STRUCNASPREMA.Columns("IDSTRUCNASPREMA").ExtendedProperties.Remove("AddColumnName")
                Me.STRUCNASPREMAController.STRUCNASPREMADataSet.STRUCNASPREMA.Columns("NAZIVSTRUCNASPREMA").ExtendedProperties.Remove("AddColumnName")
                frm.WorkWithController.FillByRow = Me.STRUCNASPREMAController.STRUCNASPREMADataSet.STRUCNASPREMA.Item(0)
                frm.WorkWithController.AddTasks = True
                frm.ShowDialog()
                frm.Dispose()

        End Select
    End Sub

#End Region

#End Region

#Region " Other Functions and Procedures "

    ' This function is used for create a dialog window.
    Private Sub ShowMessage(ByVal msg As String)
        ' The title comes from m_FrameworkDescription, and the dialog has an OK button and an
        ' information icon.
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


#Region "Methods to RelateControl"

    ''' <summary>
    ''' Builds the New and View popups, each holding two buttons, for Update mode. Every tool is
    ''' first registered in ultraToolbarsManager1.Tools and only then placed on the Main toolbar or
    ''' in a popup by the same key. Those keys are the ones that ultraToolbarsManager1_ToolClick
    ''' dispatches on.
    ''' </summary>
    Private Sub AddRelations()
        'Main Toolbar 
        Dim mainToolbar As Infragistics.Win.UltraWinToolbars.UltraToolbar = ultraToolbarsManager1.Toolbars("Main")

        ' New 
        Dim New_Popup As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("New")
        New_Popup.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.GlobalSetting
        New_Popup.SharedProps.Caption = CStr(Me.m_Resources.GetString("captionNew"))
        New_Popup.SharedProps.CustomizerCaption = CStr(Me.m_Resources.GetString("captionNew"))
        New_Popup.SharedProps.AppearancesSmall.Appearance.Image = 2
        ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {New_Popup})
        ' The popup is placed on the Main toolbar by its key, after the one registered in the
        ' manager.
        mainToolbar.Tools.AddTool(New_Popup.Key)

        ' New.RADNIK

        Dim New_RADNIK1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("RADNIK1")
        ' Both New items show the caption "RADNIK", so they can be told apart only by their keys,
        ' RADNIK1 and RADNIK, and RADNIK1 is added to the popup first.
        New_RADNIK1.SharedProps.Caption = "RADNIK"
        New_RADNIK1.SharedProps.CustomizerCaption = "RADNIK"
        New_RADNIK1.SharedProps.AppearancesSmall.Appearance.Image = 3
        ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {New_RADNIK1})
        New_Popup.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {New_RADNIK1})


        ' New.RADNIK

        Dim New_RADNIK As New Infragistics.Win.UltraWinToolbars.ButtonTool("RADNIK")
        New_RADNIK.SharedProps.Caption = "RADNIK"
        New_RADNIK.SharedProps.CustomizerCaption = "RADNIK"
        New_RADNIK.SharedProps.AppearancesSmall.Appearance.Image = 3
        ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {New_RADNIK})
        New_Popup.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {New_RADNIK})


        '
        ' View
        '
        Dim View_Popup As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("View")
        View_Popup.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.GlobalSetting
        View_Popup.SharedProps.Caption = CStr(Me.m_Resources.GetString("captionView"))
        View_Popup.SharedProps.CustomizerCaption = CStr(Me.m_Resources.GetString("captionView"))
        View_Popup.SharedProps.AppearancesSmall.Appearance.Image = 4
        ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {View_Popup})
        mainToolbar.Tools.AddTool(View_Popup.Key)

        ' The View items follow the same pattern, and their keys send ViewRADNIK1 and ViewRADNIK
        ' to different fill methods in the click handler.
        Dim ViewRADNIK1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("ViewRADNIK1")
        ViewRADNIK1.SharedProps.Caption = "RADNIK"
        ViewRADNIK1.SharedProps.CustomizerCaption = "RADNIK"
        ViewRADNIK1.SharedProps.AppearancesSmall.Appearance.Image = 3
        ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ViewRADNIK1})
        View_Popup.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ViewRADNIK1})

        Dim ViewRADNIK As New Infragistics.Win.UltraWinToolbars.ButtonTool("ViewRADNIK")
        ViewRADNIK.SharedProps.Caption = "RADNIK"
        ViewRADNIK.SharedProps.CustomizerCaption = "RADNIK"
        ViewRADNIK.SharedProps.AppearancesSmall.Appearance.Image = 3
        ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ViewRADNIK})
        View_Popup.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ViewRADNIK})


    End Sub
#End Region


#End Region


End Class
