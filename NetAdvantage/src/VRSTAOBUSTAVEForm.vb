''' <summary>
''' Edits one VRSTAOBUSTAVE record through a controller whose Mode (Insert, Update or Delete)
''' decides which toolbar buttons Load builds, whether existing data is filled, and whether relation
''' menus are added. The constructor starts a controller in Insert mode, and a caller can replace it
''' through the property before the form loads. Load fills the controller by key when needed, then
''' gives it to the embedded user control and calls LoadComponent. Toolbar clicks and keyboard
''' shortcuts both go to Confirm or ConfirmAndNew, which check mandatory fields and then save
''' through ConfirmForm and the controller's Update.
''' </summary>
Public Class VRSTAOBUSTAVEForm

	Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
		InitializeComponent()
        ' Insert is the default. A caller who wants Update or Delete must set Mode, or supply
        ' another controller, before Load runs, because Load reads Mode to build the toolbar and
        ' decide whether to fill data.
        m_VRSTAOBUSTAVEController = New VRSTAOBUSTAVEController
        m_VRSTAOBUSTAVEController.Mode = VallevanMode.Insert

    End Sub

#Region "Controller Property"

    Private m_VRSTAOBUSTAVEController As VRSTAOBUSTAVEController
    ''' <summary>
    ''' Supplies the localized captions used for every toolbar button built in code.
    ''' </summary>
    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance

    ''' <summary>
    ''' Setting this after Load does not rebind the user control, so ConfirmAndNew sets both this
    ''' property and the user control's controller.
    ''' </summary>
    Public Property VRSTAOBUSTAVEController() As VRSTAOBUSTAVEController
        Get
            Return m_VRSTAOBUSTAVEController
        End Get
        Set(ByVal Value As VRSTAOBUSTAVEController)
            m_VRSTAOBUSTAVEController = Value
        End Set
    End Property

#End Region

#Region "Form Events"

    Private Sub VRSTAOBUSTAVEForm_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Text = " VRSTAOBUSTAVE " + FormHelperClass.GetDescription(Me.VRSTAOBUSTAVEController.ForeignKeys)
        ' Used as the MessageBox caption in ShowMessage, so messages shown during and after Load
        ' carry this title.
        m_FrameworkDescription = "VRSTAOBUSTAVE"
        If Me.VRSTAOBUSTAVEController.Mode = VallevanMode.Delete Then
            ' Tools(0) is the designer's "Save and Close" button. Only its caption and image
            ' change, so its key stays "Save and Close" and a click still goes to Confirm(True),
            ' without the mandatory-field check, as with the Delete key.
            Dim btnDelete As Infragistics.Win.UltraWinToolbars.ButtonTool = _
                Me.ultraToolbarsManager1.Toolbars("Main").Tools(0)
            btnDelete.SharedProps.AppearancesSmall.Appearance.Image = 1
            btnDelete.SharedProps.Caption = "Delete - " + m_Resources.GetString("captiondelete")
            btnDelete.SharedProps.CustomizerCaption = m_Resources.GetString("captiondelete")
        Else
            Dim btnSaveClose As Infragistics.Win.UltraWinToolbars.ButtonTool = _
                Me.ultraToolbarsManager1.Toolbars("Main").Tools(0)
            btnSaveClose.SharedProps.Caption = "F3 - " + m_Resources.GetString("captionSaveAndClose")
            btnSaveClose.SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndClose")
            ' Save and New is only offered in Insert mode, matching KeyDown, which accepts
            ' Shift+F3 only in Insert mode.
            If Me.VRSTAOBUSTAVEController.Mode = VallevanMode.Insert Then
                Dim m_saveAndNew As Infragistics.Win.UltraWinToolbars.ButtonTool
                m_saveAndNew = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveAndNew")
                ' The tool must be registered in the manager's Tools collection before the
                ' toolbar's AddTool can place it by its key "SaveAndNew".
                Me.ultraToolbarsManager1.Tools.Add(m_saveAndNew)
                With m_saveAndNew
                    .SharedProps.Caption = "Shift+F3 - " + m_Resources.GetString("captionSaveAndNew")
                    .SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndNew")
                    .SharedProps.AppearancesSmall.Appearance.Image = 5
                End With
                Me.ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("SaveAndNew")
            End If
        End If
        ' Close is added in every mode after the save buttons. In Update mode, AddRelations later
        ' appends New and View after it.
        Dim btnClose As Infragistics.Win.UltraWinToolbars.ButtonTool
        btnClose = New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
        Me.ultraToolbarsManager1.Tools.Add(btnClose)
        With btnClose
            .SharedProps.Caption = "Esc - " + m_Resources.GetString("captionCloseweb")
            .SharedProps.CustomizerCaption = m_Resources.GetString("captionCloseweb")
            .SharedProps.AppearancesSmall.Appearance.Image = 1
        End With
        Me.ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("Close")
        ' In Insert mode nothing is filled, so the controller starts with an empty record. If Fill
        ' fails, setting DialogResult to Cancel closes a modal form, and the Return skips binding
        ' the user control.
        If Me.VRSTAOBUSTAVEController.Mode = VallevanMode.Update OrElse Me.VRSTAOBUSTAVEController.Mode = VallevanMode.Delete Then
            Try
                ' Only Vallevan.Exception is caught. A key that does not convert to Int16 raises
                ' an exception out of Load.
                Me.VRSTAOBUSTAVEController.Fill(CType(Me.VRSTAOBUSTAVEController.KeysRow.Item("VRSTAOBUSTAVE"), Int16))
            Catch ex As Vallevan.Exception
                ShowMessage(ex.Message)
                DialogResult = DialogResult.Cancel
                Return
            End Try
        End If
        ' The relation menus act on row 0 of VRSTEOBUSTAVA, the record that Fill has just loaded
        ' in Update mode.
        If Me.VRSTAOBUSTAVEController.Mode = VallevanMode.Update Then AddRelations()
        ' The controller must be assigned before LoadComponent, which loads the user control from
        ' it.
        VRSTAOBUSTAVEFormUserControl1.VRSTAOBUSTAVEController = Me.VRSTAOBUSTAVEController
        VRSTAOBUSTAVEFormUserControl1.LoadComponent()
    End Sub

    ''' <summary>
    ''' Passing True as the second argument skips the mandatory-field check, as the Delete paths do.
    ''' After a successful save, closeForm True closes the form. False keeps it open and resumes
    ''' binding. If the save fails, the form stays as it was.
    ''' </summary>
    Public Sub Confirm(ByVal closeForm As Boolean, Optional ByVal bezProvjereObveznihPolja As Boolean = False)
        If Not bezProvjereObveznihPolja AndAlso Not Me.VRSTAOBUSTAVEFormUserControl1.ProvjeraObveznihPolja() Then
            Exit Sub
        End If

        If ConfirmForm() Then
            If closeForm Then
                Close()
            Else
                Me.VRSTAOBUSTAVEFormUserControl1.ResumeBindingPostUpdate()
            End If
        End If
    End Sub

    ''' <summary>
    ''' After a successful save, builds a fresh Insert controller that keeps the same foreign keys
    ''' and copied column extended properties. It swaps this controller into both the form and the
    ''' user control and reloads, so the next record starts blank under the same parent.
    ''' </summary>
    Public Sub ConfirmAndNew(Optional ByVal bezProvjereObveznihPolja As Boolean = False)
        If Not bezProvjereObveznihPolja AndAlso Not Me.VRSTAOBUSTAVEFormUserControl1.ProvjeraObveznihPolja() Then
            Exit Sub
        End If

        If ConfirmForm() Then
            Dim tmpVRSTAOBUSTAVEController As New VRSTAOBUSTAVEController
            tmpVRSTAOBUSTAVEController.Mode = VallevanMode.Insert
            tmpVRSTAOBUSTAVEController.ForeignKeys = Me.VRSTAOBUSTAVEController.ForeignKeys
            FormHelperClass.CopyAddColumnExtendedProperty(Me.VRSTAOBUSTAVEController.DataSet, tmpVRSTAOBUSTAVEController.DataSet)
            Me.VRSTAOBUSTAVEController = tmpVRSTAOBUSTAVEController
            VRSTAOBUSTAVEFormUserControl1.VRSTAOBUSTAVEController = Me.VRSTAOBUSTAVEController
            VRSTAOBUSTAVEFormUserControl1.LoadComponent()
        End If
    End Sub

    Private Function ConfirmForm() As Boolean
        ' Moving focus away from the control being edited raises its leave and validation events,
        ' so its pending value is committed before Confirm reads it.
        Me.Form_Fill_Panel.Focus()
        ' Update is only called when the user control accepts the data. A Vallevan.Exception from
        ' Update is shown and yields False. Other exceptions pass to the caller.
        If Me.VRSTAOBUSTAVEFormUserControl1.Confirm Then
            Try
                Me.VRSTAOBUSTAVEController.Update()
            Catch ex As Vallevan.Exception
                ShowMessage(ex.Message)
                Return False
            End Try
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' For example, F3 alone saves and closes, and Shift+F3 in Update mode does nothing. Ctrl+F3 or
    ''' Alt+F3 falls through both branches and is ignored.
    ''' </summary>
    Private Sub VRSTAOBUSTAVEForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Dim keyCode As Keys = e.KeyCode
        Select Case keyCode
            Case Keys.F3
                ' Shift+F3 saves and starts a new record. KeyPreview is set in the designer, so these
                ' keys reach the form even while a child control has focus.
                If e.Modifiers = Keys.None Then
                    Me.Confirm(True)
                ElseIf e.Modifiers = Keys.Shift AndAlso Me.VRSTAOBUSTAVEController.Mode = VallevanMode.Insert Then
                    Me.ConfirmAndNew()
                End If
            Case Keys.Delete
                ' The Delete key acts only in Delete mode and without modifiers, and it skips the
                ' mandatory-field check.
                If Me.VRSTAOBUSTAVEController.Mode = VallevanMode.Delete Then
                    If e.Modifiers = Keys.None Then
                        Me.Confirm(True, True)
                    End If
                End If
            Case Keys.Escape
                ' Escape closes without saving and without asking about pending edits.
                Me.Visible = False
                Me.Close()
        End Select
    End Sub

#End Region

#Region "Toolbar events"

    Private Sub ultraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)
        ' Dispatch is by tool key, not caption, so the localized captions set in Load never affect
        ' which branch runs.
        Select Case e.Tool.Key
            Case "Close"
                Close()
            Case "Save and Close"
                ' In Delete mode the mandatory-field check is skipped, the same as with the Delete
                ' key.
                Me.Confirm(True, Me.VRSTAOBUSTAVEController.Mode = VallevanMode.Delete)
            Case "Save"
                Me.Confirm(False)
            Case "SaveAndNew"
                Me.ConfirmAndNew()
            Case "New"
                ' New and View are the popup menus built by AddRelations. Clicking the button part
                ' of the segmented popup opens its menu.
                If TypeOf e.Tool Is Infragistics.Win.UltraWinToolbars.PopupMenuTool Then
                    Dim popupTool As Infragistics.Win.UltraWinToolbars.PopupMenuTool
                    popupTool = e.Tool
                    popupTool.ShowPopup()
                End If
            Case "View"
                If TypeOf e.Tool Is Infragistics.Win.UltraWinToolbars.PopupMenuTool Then
                    Dim popupTool As Infragistics.Win.UltraWinToolbars.PopupMenuTool
                    popupTool = e.Tool
                    popupTool.ShowPopup()
                End If
            Case "OBUSTAVA"
                ' Adds an OBUSTAVA child for row 0 of VRSTEOBUSTAVA, the record loaded in Update
                ' mode, which is the only mode where this tool exists.
                Me.VRSTAOBUSTAVEController.AddOBUSTAVA(Me.VRSTAOBUSTAVEController.VRSTAOBUSTAVEDataSet.VRSTEOBUSTAVA(0))
            Case "ViewOBUSTAVA"
                ' Opens a modal OBUSTAVA list filled by FillByVRSTAOBUSTAVE for the current
                ' record. A form shown with ShowDialog is not disposed when it closes, hence the
                ' explicit Dispose.
                Dim tmpOBUSTAVAWorkWith As New OBUSTAVAWorkWith
                With tmpOBUSTAVAWorkWith
                    .WorkWithController.FillByMethod = "FillByVRSTAOBUSTAVE"
                    .WorkWithController.FillByRow = Me.VRSTAOBUSTAVEController.VRSTAOBUSTAVEDataSet.VRSTEOBUSTAVA(0)
                    .WorkWithController.AddTasks = True
                End With
                tmpOBUSTAVAWorkWith.ShowDialog()
                tmpOBUSTAVAWorkWith.Dispose()
        End Select
    End Sub

#End Region

#Region "Form Methods"

    Private m_FrameworkDescription As String
    ''' <summary>
    ''' Uses the caption stored in m_FrameworkDescription during Load.
    ''' </summary>
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, Me.m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region

#Region "Relations"

    ''' <summary>
    ''' Builds the New and View popup menus, each holding one OBUSTAVA button. Every tool is
    ''' registered in the manager before it is placed on the toolbar or in a popup, because
    ''' placement works by key.
    ''' </summary>
    Private Sub AddRelations()
        ' Toolbar VRSTAOBUSTAVE
        Dim mainToolbar As Infragistics.Win.UltraWinToolbars.UltraToolbar = Me.ultraToolbarsManager1.Toolbars("Main")
        ' New Menu
        Dim popupNew As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("New")
        popupNew.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.Segmented
        With popupNew
            .SharedProps.Caption = m_Resources.GetString("captionNew")
            .SharedProps.CustomizerCaption = m_Resources.GetString("captionNew")
            .SharedProps.AppearancesSmall.Appearance.Image = 2
        End With
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {popupNew})
        mainToolbar.Tools.AddTool("New")

        ' CREATES TOOL
        Dim btnOBUSTAVA As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OBUSTAVA")
        With btnOBUSTAVA
            .SharedProps.Caption = "OBUSTAVA"
            .SharedProps.CustomizerCaption = "OBUSTAVA"
            .SharedProps.AppearancesSmall.Appearance.Image = 3
        End With
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {btnOBUSTAVA})
        ' The same button instance is registered and placed in the popup. A click on it reaches
        ' ToolClick under the key "OBUSTAVA".
        popupNew.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {btnOBUSTAVA})

        ' View Menu
        Dim popupView As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("View")
        popupView.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.Segmented
        With popupView
            .SharedProps.Caption = m_Resources.GetString("captionView")
            .SharedProps.CustomizerCaption = m_Resources.GetString("captionView")
            .SharedProps.AppearancesSmall.Appearance.Image = 4
        End With
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {popupView})
        mainToolbar.Tools.AddTool("View")

        ' CREATES TOOL
        Dim btnViewOBUSTAVA As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ViewOBUSTAVA")
        With btnViewOBUSTAVA
            .SharedProps.Caption = "OBUSTAVA"
            .SharedProps.CustomizerCaption = "OBUSTAVA"
            .SharedProps.AppearancesSmall.Appearance.Image = 3
        End With
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {btnViewOBUSTAVA})
        popupView.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {btnViewOBUSTAVA})

    End Sub
#End Region

End Class
