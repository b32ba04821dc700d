' Edit form for a single RADNOMJESTO record whose behaviour follows the controller's Mode (Insert,
' Update or Delete). On load it builds the toolbar for that mode, fills the controller from
' KeysRow when an existing record is edited or deleted, then hands the controller to the embedded
' user control. Saving always goes through ConfirmForm, which asks the user control to confirm and
' then calls the controller's Update. The same save paths are reached from toolbar clicks and from
' F3, Shift+F3, Delete and Escape.
Imports Vallevan.Resources
Imports Infragistics.Win.UltraWinToolbars
Imports Vallevan

Public Class RADNOMJESTOForm
	Inherits System.Windows.Forms.Form

	Private m_FrameworkDescription As String
	Private m_RADNOMJESTOController As RADNOMJESTOController
	Private m_Resources As System.Resources.ResourceManager = _
		Vallevan.Resources.ResourcesManager.Instance

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call
		Me.RADNOMJESTOController = New RADNOMJESTOController()
		' Insert is only the default; a caller sets Mode, KeysRow and ForeignKeys on this
		' controller before the form loads.
		Me.RADNOMJESTOController.Mode = VallevanMode.Insert
	End Sub

	Public Property RADNOMJESTOController() As RADNOMJESTOController
		Get
			Return m_RADNOMJESTOController
		End Get
		Set(ByVal value As RADNOMJESTOController)
			m_RADNOMJESTOController = value
		End Set
	End Property

	Private Sub RADNOMJESTOForm_Load(ByVal sender As Object, ByVal e As System.EventArgs)
		Me.Text = " Radna mjesta " & FormHelperClass.GetDescription(Me.RADNOMJESTOController.ForeignKeys)
		Me.m_FrameworkDescription = "Radna mjesta"

		Dim BTsaveandclose As ButtonTool

		' Tools(0) is taken to be the designer's save-and-close button; only its caption,
		' customizer caption and, in Delete mode, its image are changed here.
		BTsaveandclose = ultraToolbarsManager1.Toolbars("Main").Tools(0)
		If Me.RADNOMJESTOController.Mode = VallevanMode.Delete Then
			BTsaveandclose.SharedProps.AppearancesSmall.Appearance.Image = 1
			BTsaveandclose.SharedProps.Caption = "Delete" & " - " & Me.m_Resources.GetString("captiondelete")
			BTsaveandclose.SharedProps.CustomizerCaption = Me.m_Resources.GetString("captiondelete")
		Else
			BTsaveandclose.SharedProps.Caption = "F3" & " - " & Me.m_Resources.GetString("captionSaveAndClose")
			BTsaveandclose.SharedProps.CustomizerCaption = Me.m_Resources.GetString("captionSaveAndClose")
			' SaveAndNew exists only in Insert mode, matching the KeyDown check that lets Shift+F3
			' run only in Insert.
			If Me.RADNOMJESTOController.Mode = VallevanMode.Insert Then
				Dim BTsaveandnew As New ButtonTool("SaveAndNew")
				ultraToolbarsManager1.Tools.Add(BTsaveandnew)
				BTsaveandnew.SharedProps.Caption = "Shift+F3" & " - " & Me.m_Resources.GetString("captionSaveAndNew")
				BTsaveandnew.SharedProps.CustomizerCaption = Me.m_Resources.GetString("captionSaveAndNew")
				BTsaveandnew.SharedProps.AppearancesSmall.Appearance.Image = 5
				ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("SaveAndNew")
			End If
		End If

		Dim BTClose As New ButtonTool("Close")
		Me.ultraToolbarsManager1.Tools.Add(BTClose)
		BTClose.SharedProps.Caption = "Esc" & " - " & Me.m_Resources.GetString("captionCloseweb")
		BTClose.SharedProps.CustomizerCaption = Me.m_Resources.GetString("captionCloseweb")
		BTClose.SharedProps.AppearancesSmall.Appearance.Image = 1
		ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("Close")

		' Editing or deleting needs the stored row. If Fill fails, the form returns before the
		' user control gets the controller, and the Cancel result closes a modal form.
		If Me.RADNOMJESTOController.Mode = VallevanMode.Update OrElse Me.RADNOMJESTOController.Mode = VallevanMode.Delete Then
			Try
				Me.RADNOMJESTOController.Fill(CType(Me.RADNOMJESTOController.KeysRow("IDRADNOMJESTO"), Integer))
			Catch ex As Vallevan.Exception
				Me.ShowMessage(ex.Message)
				Me.DialogResult = DialogResult.Cancel
				Return
			End Try
		End If
		' Relation tools are added only in Update mode because they act on RADNOMJESTO(0), which
		' exists only after Fill.
		If Me.RADNOMJESTOController.Mode = VallevanMode.Update Then AddRelations()

		Me.RADNOMJESTOFormUserControl1.RADNOMJESTOController = Me.RADNOMJESTOController
		Me.RADNOMJESTOFormUserControl1.LoadComponent()

	End Sub

	''' <summary>
	''' Passing bezProvjereObveznihPolja as True skips the mandatory-field check; delete paths do
	''' this. When closeForm is False, the form stays open and binding resumes on the saved record.
	''' </summary>
	Public Sub Confirm(ByVal closeForm As Boolean, Optional ByVal bezProvjereObveznihPolja As Boolean = False)
		If Not bezProvjereObveznihPolja AndAlso Not Me.RADNOMJESTOFormUserControl1.ProvjeraObveznihPolja() Then Exit Sub

		If Me.ConfirmForm() Then
			If closeForm Then
				Me.Close()
			Else
				Me.RADNOMJESTOFormUserControl1.ResumeBindingPostUpdate()
			End If
		End If
	End Sub

	Public Sub ConfirmAndNew(Optional ByVal bezProvjereObveznihPolja As Boolean = False)
		If Not bezProvjereObveznihPolja AndAlso Not Me.RADNOMJESTOFormUserControl1.ProvjeraObveznihPolja() Then Exit Sub

		If Me.ConfirmForm() Then
			' After a successful save, a fresh Insert controller replaces the old one. It keeps
			' the same foreign keys and the column extended properties, so the next record starts
			' under the same parent.
			Dim controller As New RADNOMJESTOController()
			controller.Mode = VallevanMode.Insert
			controller.ForeignKeys = Me.RADNOMJESTOController.ForeignKeys
			FormHelperClass.CopyAddColumnExtendedProperty(Me.RADNOMJESTOController.DataSet, controller.DataSet)
			Me.RADNOMJESTOController = controller
			Me.RADNOMJESTOFormUserControl1.RADNOMJESTOController = Me.RADNOMJESTOController
			Me.RADNOMJESTOFormUserControl1.LoadComponent()
		End If
	End Sub

	Private Function ConfirmForm() As Boolean
		' Moving focus to the panel takes it off the editing control, so pending input is pushed
		' through before the user control confirms.
		Me.Form_Fill_Panel.Focus()
		If Me.RADNOMJESTOFormUserControl1.Confirm Then
			Try
				' Only Vallevan.Exception is caught and shown as False; any other exception
				' reaches the caller.
				Me.RADNOMJESTOController.Update()
			Catch ex As Vallevan.Exception
				Me.ShowMessage(ex.Message)
				Return False
			End Try

			Return True
		End If

		Return False
	End Function

	Private Sub RADNOMJESTOForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
		Select Case e.KeyCode
			Case System.Windows.Forms.Keys.F3
				If e.Modifiers = Keys.None Then
					Me.Confirm(True)
				ElseIf e.Modifiers = Keys.Shift AndAlso Me.RADNOMJESTOController.Mode = VallevanMode.Insert Then
					Me.ConfirmAndNew()
				End If

			Case System.Windows.Forms.Keys.Delete
				' The Delete key confirms only in Delete mode and skips the mandatory-field check,
				' like the toolbar delete button.
				If Me.RADNOMJESTOController.Mode = VallevanMode.Delete AndAlso e.Modifiers = Keys.None Then
					Me.Confirm(True, True)
				End If

			Case System.Windows.Forms.Keys.Escape
				Me.Visible = False
				Me.Close()
		End Select
	End Sub

	Private Sub ultraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)
		Select Case e.Tool.Key
			Case "Close"
				Me.Close()

			Case "Save and Close"
				' The second argument is True only in Delete mode, so deletion is not blocked by
				' empty mandatory fields.
				Me.Confirm(True, Me.RADNOMJESTOController.Mode = VallevanMode.Delete)

			Case "Save"
				Me.Confirm(False)

			Case "SaveAndNew"
				Me.ConfirmAndNew()

			Case "New"
				' A click on the segmented part of a popup tool arrives here, so the menu is
				' opened by code.
				If TypeOf e.Tool Is Infragistics.Win.UltraWinToolbars.PopupMenuTool Then
					Dim pm As Infragistics.Win.UltraWinToolbars.PopupMenuTool
					pm = CType(e.Tool, Infragistics.Win.UltraWinToolbars.PopupMenuTool)
					pm.ShowPopup()
				End If

			Case "View"
				If TypeOf e.Tool Is Infragistics.Win.UltraWinToolbars.PopupMenuTool Then
					Dim pm As Infragistics.Win.UltraWinToolbars.PopupMenuTool
					pm = CType(e.Tool, Infragistics.Win.UltraWinToolbars.PopupMenuTool)
					pm.ShowPopup()
				End If

			Case "RADNIK"
				Me.RADNOMJESTOController.AddRADNIK(Me.RADNOMJESTOController.RADNOMJESTODataSet.RADNOMJESTO(0))

			Case "ViewRADNIK"
				Dim childFormToLoad As New RADNIKWorkWith
				' The child list is filtered by this record through FillByIDRADNOMJESTO and shown
				' modally, and it is disposed once it closes.
				childFormToLoad.WorkWithController.FillByMethod = "FillByIDRADNOMJESTO"
				childFormToLoad.WorkWithController.FillByRow = Me.RADNOMJESTOController.RADNOMJESTODataSet.RADNOMJESTO(0)
				childFormToLoad.WorkWithController.AddTasks = True
				childFormToLoad.ShowDialog()
				childFormToLoad.Dispose()

		End Select

	End Sub

	Private Sub ShowMessage(ByVal msg As String)
		' The caption comes from m_FrameworkDescription, which Load sets before any Fill error can
		' be shown.
		MessageBox.Show(msg, Me.m_FrameworkDescription, _
			MessageBoxButtons.OK, _
			MessageBoxIcon.Information)
	End Sub

	Private Sub AddRelations()

		Dim BT As ButtonTool
		Dim PM As PopupMenuTool
		Dim T As UltraToolbar

		'--- Main (toolbar) -------------------------------------------------
		T = UltraToolbarsManager1.Toolbars("Main")

		'--- New
		PM = New PopupMenuTool("New")
		PM.DropDownArrowStyle = DropDownArrowStyle.Segmented
		PM.SharedProps.Caption = Me.m_Resources.GetString("captionNew")
		PM.SharedProps.CustomizerCaption = Me.m_Resources.GetString("captionNew")
		PM.SharedProps.AppearancesSmall.Appearance.Image = 2
		' Each tool is first registered in the manager's Tools collection. AddTool and a popup's
		' Tools then refer to that registered tool, so the order matters. Keys must be unique in
		' the manager, so this runs once per load.
		Me.ultraToolbarsManager1.Tools.AddRange(New ToolBase() {PM})
		T.Tools.AddTool("New")

		'--- RADNIK
		BT = New ButtonTool("RADNIK")
		BT.SharedProps.Caption = "RADNIK"
		BT.SharedProps.CustomizerCaption = "RADNIK"
		BT.SharedProps.AppearancesSmall.Appearance.Image = 3
		Me.ultraToolbarsManager1.Tools.AddRange(New ToolBase() {BT})
		PM.Tools.AddRange(New ToolBase() {BT})

		'--- View
		PM = New PopupMenuTool("View")
		PM.DropDownArrowStyle = DropDownArrowStyle.Segmented
		PM.SharedProps.Caption = Me.m_Resources.GetString("captionView")
		PM.SharedProps.CustomizerCaption = Me.m_Resources.GetString("captionView")
		PM.SharedProps.AppearancesSmall.Appearance.Image = 4
		Me.ultraToolbarsManager1.Tools.AddRange(New ToolBase() {PM})
		T.Tools.AddTool("View")

		'--- ViewRADNIK
		BT = New ButtonTool("ViewRADNIK")
		BT.SharedProps.Caption = "RADNIK"
		BT.SharedProps.CustomizerCaption = "RADNIK"
		BT.SharedProps.AppearancesSmall.Appearance.Image = 3
		Me.ultraToolbarsManager1.Tools.AddRange(New ToolBase() {BT})
		PM.Tools.AddRange(New ToolBase() {BT})

	End Sub

End Class
