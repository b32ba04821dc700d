' Edits one OPCINA record through an OPCINAController, which fills and saves the data, and
' OPCINAFormUserControl1, which shows the fields and checks them. The constructor creates a
' controller in Insert mode. A caller may replace the controller or its Mode before the form
' loads, because the Load handler reads Mode once to build the toolbar, fill the record and hand
' the controller to the user control. Key presses and toolbar clicks both lead to Confirm or
' ConfirmAndNew, which share ConfirmForm for validation and saving. In Update mode, extra New and
' View menus work on RADNIK records linked to the loaded OPCINA row.
Imports Infragistics.Win.UltraWinToolbars
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Resources
Imports ZalbeNexBusinessFramework.Metadata.Vallevan.MetadataWorkWith
Imports ZalbeNexBusinessFramework.Metadata.Vallevan.MetadataMembersWorkWith
Imports VallevanHelper

Partial Public Class OPCINAForm
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Caption for every message box shown by ShowMessage; it is set only in Load, so it stays
	''' Nothing until then.
	''' </summary>
	Dim m_FrameworkDescription As String

	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call
		m_OPCINAController = New OPCINAController
        ' Insert is only the default. For Update or Delete, Mode must be changed before Load runs,
        ' since the toolbar and the Fill call are decided there and never rebuilt.
        m_OPCINAController.Mode = VallevanMode.Insert
	End Sub

	Private m_OPCINAController As OPCINAController

	''' <summary>
	''' ConfirmAndNew replaces this controller after each save-and-new, so code still holding the
	''' earlier instance no longer sees the form's current data.
	''' </summary>
	Public Property OPCINAController() As OPCINAController
		Get
			Return m_OPCINAController
		End Get
		Set(ByVal Value As OPCINAController)
			m_OPCINAController = Value
		End Set
	End Property

    ''' <summary>
    ''' Shared resource manager that supplies the localized toolbar captions under keys such as
    ''' "captionSaveAndClose".
    ''' </summary>
    Private m_Resources As ResourceManager = Vallevan.Resources.ResourcesManager.Instance

	''' <summary>
	''' The order of steps matters: toolbar per mode, then Fill for Update or Delete, then the
	''' relation menus, and last the user control gets the controller and loads, so its controls
	''' bind to filled data. Example in Delete mode: Save and Close is relabelled, Close is added,
	''' the record is filled, and no New or View menu appears.
	''' </summary>
	Private Sub OPCINAForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim btnSaveAndClose As ButtonTool
		Dim btnClose As ButtonTool

		Me.Text = " Općine " + FormHelperClass.GetDescription(OPCINAController.ForeignKeys)
		m_FrameworkDescription = "Općine"

		' Tools(0) is the designer's "Save and Close" button. In Delete mode only its caption and
		' image change; its key stays "Save and Close", so a click still runs Confirm(True, True)
		' without the field check, as with the Delete key.
		btnSaveAndClose = ultraToolbarsManager1.Toolbars("Main").Tools(0)
		If OPCINAController.Mode = VallevanMode.Delete Then
			btnSaveAndClose.SharedProps.AppearancesSmall.Appearance.Image = 1
            btnSaveAndClose.SharedProps.Caption = "Delete" + " - " + m_Resources.GetString("captiondelete")
            btnSaveAndClose.SharedProps.CustomizerCaption = m_Resources.GetString("captiondelete")
		Else
			btnSaveAndClose.SharedProps.Caption = "F3" + " - " + m_Resources.GetString("captionSaveAndClose")
			btnSaveAndClose.SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndClose")
			' Only Insert mode gets SaveAndNew, matching KeyDown, which accepts Shift+F3 only in
			' Insert mode.
			If OPCINAController.Mode = VallevanMode.Insert Then
				'Add SaveAndNew Button
				Dim btnSaveAndNew As New ButtonTool("SaveAndNew")
				' A tool must be in the manager's Tools collection before a toolbar can add it by
				' key with AddTool.
				ultraToolbarsManager1.Tools.Add(btnSaveAndNew)
                btnSaveAndNew.SharedProps.Caption = "Shift+F3" + " - " + m_Resources.GetString("captionSaveAndNew")
                btnSaveAndNew.SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndNew")
				btnSaveAndNew.SharedProps.AppearancesSmall.Appearance.Image = 5
				ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("SaveAndNew")
			End If
		End If

		'Add Close Button
		btnClose = New ButtonTool("Close")
		ultraToolbarsManager1.Tools.Add(btnClose)
        btnClose.SharedProps.Caption = "Esc" + " - " + m_Resources.GetString("captionCloseweb")
        btnClose.SharedProps.CustomizerCaption = m_Resources.GetString("captionCloseweb")
		btnClose.SharedProps.AppearancesSmall.Appearance.Image = 1
		ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("Close")

		If OPCINAController.Mode = VallevanMode.Update OrElse OPCINAController.Mode = VallevanMode.Delete Then
			Try
				' The record to load is identified by the IDOPCINE value of KeysRow, converted to
				' String.
				OPCINAController.Fill(CType(OPCINAController.KeysRow("IDOPCINE"), String))
			Catch ex As Vallevan.Exception
				ShowMessage(ex.Message)
				' With ShowDialog, setting DialogResult closes the form; returning here also keeps
				' the user control from loading with an unfilled controller.
				DialogResult = DialogResult.Cancel
				Return
			End Try
		End If
		' The relation actions read OPCINA(0), the row Fill has just loaded.
		If OPCINAController.Mode = VallevanMode.Update Then AddRelations()

		'Set Controller and Load Controls on Fill_Panel
		OPCINAFormUserControl1.OPCINAController = Me.OPCINAController
		OPCINAFormUserControl1.LoadComponent()
	End Sub

    ''' <summary>
    ''' Saves through ConfirmForm. Passing True for bezProvjereObveznihPolja skips the
    ''' required-field check, as the Delete paths do. If the check or the save fails, the form stays
    ''' open. With closeForm False, the form stays open and the user control resumes its bindings
    ''' after the update.
    ''' </summary>
    Public Sub Confirm(ByVal closeForm As Boolean, Optional ByVal bezProvjereObveznihPolja As Boolean = False)
        If (Not bezProvjereObveznihPolja AndAlso Not OPCINAFormUserControl1.ProvjeraObveznihPolja()) Then
            Return
        End If

        If ConfirmForm() Then
            If closeForm Then
                Close()
            Else
                OPCINAFormUserControl1.ResumeBindingPostUpdate()
            End If
        End If
    End Sub

    ''' <summary>
    ''' After a successful save, swaps in a fresh Insert controller with the same ForeignKeys and
    ''' the same column extended properties, then rebinds the user control so the next record starts
    ''' empty. The toolbar built in Load is kept as is.
    ''' </summary>
    Public Sub ConfirmAndNew(Optional ByVal bezProvjereObveznihPolja As Boolean = False)
        If (Not bezProvjereObveznihPolja AndAlso Not OPCINAFormUserControl1.ProvjeraObveznihPolja()) Then
            Return
        End If

        If ConfirmForm() Then
            Dim NewOPCINAController As OPCINAController = New OPCINAController
            NewOPCINAController.Mode = VallevanMode.Insert
            NewOPCINAController.ForeignKeys = Me.OPCINAController.ForeignKeys
            FormHelperClass.CopyAddColumnExtendedProperty(Me.OPCINAController.DataSet, NewOPCINAController.DataSet)
            Me.OPCINAController = NewOPCINAController

            'Set Controller and Load Controls on Fill_Panel
            OPCINAFormUserControl1.OPCINAController = Me.OPCINAController
            OPCINAFormUserControl1.LoadComponent()
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when the user control accepts its data and Update raises no
    ''' Vallevan.Exception. That exception is shown and turns into False; other exception types are
    ''' not caught here.
    ''' </summary>
    Private Function ConfirmForm() As Boolean
        'Fire CheckState event in CheckBox control
        'If data exist in control but CheckedChanged has not be fired
        Form_Fill_Panel.Focus()
        If OPCINAFormUserControl1.Confirm Then
            Try
                OPCINAController.Update()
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
	''' Plain F3 always runs Confirm with the field check, even in Delete mode, where the Delete key
	''' and the toolbar button skip it.
	''' </summary>
	Private Sub OPCINAForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
		Select Case e.KeyCode
			Case Keys.F3
                If e.Modifiers = Keys.None Then Confirm(True, False)
                If e.Modifiers = Keys.Shift AndAlso OPCINAController.Mode = VallevanMode.Insert Then ConfirmAndNew()
            Case Keys.Delete
                If OPCINAController.Mode = VallevanMode.Delete Then
                    If e.Modifiers = Keys.None Then Confirm(True, True)
                End If
            Case Keys.Escape
                Visible = False
                Close()
        End Select
    End Sub

	''' <summary>
	''' Dispatches on the tool's key: keys added in Load and AddRelations, plus "Save and Close" and
	''' any others defined on the designer's toolbar.
	''' </summary>
	Private Sub ultraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)
		Dim key As String = e.Tool.Key
		Dim popupTool As PopupMenuTool
		Select Case key
			Case "Close"
				Me.Close()
            Case "Save and Close"
                ' The field check is skipped only in Delete mode.
                Confirm(True, Me.OPCINAController.Mode = VallevanMode.Delete)
            Case "Save"
                Confirm(False, False)
            Case "SaveAndNew"
                ConfirmAndNew(False)
            Case "New"
                ' Clicking the main segment of a segmented popup raises ToolClick with the popup's
                ' own key, so the menu is opened here by hand.
                If TypeOf (e.Tool) Is PopupMenuTool Then
                    popupTool = CType(e.Tool, PopupMenuTool)
                    popupTool.ShowPopup()
                End If

            Case "View"
                If TypeOf (e.Tool) Is PopupMenuTool Then
                    popupTool = CType(e.Tool, PopupMenuTool)
                    popupTool.ShowPopup()
                End If

            Case "RADNIK"
                ' The new RADNIK is linked to the single loaded OPCINA row at index 0.
                OPCINAController.AddRADNIK(OPCINAController.OPCINADataSet.OPCINA(0))
            Case "RADNIK1"
                OPCINAController.AddRADNIK1(OPCINAController.OPCINADataSet.OPCINA(0))
            Case "ViewRADNIK"
                Dim frmWorkWith As New RADNIKWorkWith
                frmWorkWith.WorkWithController.FillByMethod = "FillByOPCINASTANOVANJAIDOPCINE"
                ' An employee added in the list lives here: each column names the employee's column it feeds, as the list's task does.
                With OPCINAController.OPCINADataSet.OPCINA
                    ' All five mappings are set, so this overwrites whatever a ViewRADNIK1 click
                    ' left on these columns.
                    .Columns("IDOPCINE").ExtendedProperties("AddColumnName") = "OPCINASTANOVANJAIDOPCINE"
                    .Columns("NAZIVOPCINE").ExtendedProperties("AddColumnName") = "OPCINASTANOVANJANAZIVOPCINE"
                    .Columns("PRIREZ").ExtendedProperties("AddColumnName") = "OPCINASTANOVANJAPRIREZ"
                    .Columns("VBDIOPCINA").ExtendedProperties("AddColumnName") = "OPCINASTANOVANJAVBDIOPCINA"
                    .Columns("ZRNOPCINA").ExtendedProperties("AddColumnName") = "OPCINASTANOVANJAZRNOPCINA"
                End With
                frmWorkWith.WorkWithController.FillByRow = OPCINAController.OPCINADataSet.OPCINA(0)
                frmWorkWith.WorkWithController.AddTasks = True
                frmWorkWith.ShowDialog()
                ' A form shown with ShowDialog is not disposed when it closes, so it is disposed
                ' here once the dialog returns.
                frmWorkWith.Dispose()
            Case "ViewRADNIK1"
                Dim frmWorkWith As New RADNIKWorkWith
                frmWorkWith.WorkWithController.FillByMethod = "FillByOPCINARADAIDOPCINE"
                ' An employee added in the list works here.
                With OPCINAController.OPCINADataSet.OPCINA
                    .Columns("IDOPCINE").ExtendedProperties("AddColumnName") = "OPCINARADAIDOPCINE"
                    .Columns("NAZIVOPCINE").ExtendedProperties("AddColumnName") = "OPCINARADANAZIVOPCINE"
                    ' The extended properties stay on the dataset columns between clicks. These
                    ' three are removed so mappings left by an earlier ViewRADNIK click are not
                    ' carried into this list.
                    .Columns("PRIREZ").ExtendedProperties.Remove("AddColumnName")
                    .Columns("VBDIOPCINA").ExtendedProperties.Remove("AddColumnName")
                    .Columns("ZRNOPCINA").ExtendedProperties.Remove("AddColumnName")
                End With
                frmWorkWith.WorkWithController.FillByRow = OPCINAController.OPCINADataSet.OPCINA(0)
                frmWorkWith.WorkWithController.AddTasks = True
                frmWorkWith.ShowDialog()
                frmWorkWith.Dispose()
        End Select
    End Sub

	''' <summary>
	''' All errors from Fill and Update are shown this way, with an OK button and the Information
	''' icon.
	''' </summary>
	Private Sub ShowMessage(ByVal msg As String)
		MessageBox.Show(msg, m_FrameworkDescription, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
	End Sub

	''' <summary>
	''' Builds the New and View segmented popups, each holding two buttons with the same "RADNIK"
	''' caption that differ only by key, with the RADNIK1 variant listed first. Each tool is
	''' registered in the manager before it is placed on the toolbar or in a popup, and ToolClick
	''' routes by these keys.
	''' </summary>
	Private Sub AddRelations()
        Dim tb As UltraToolbar = ultraToolbarsManager1.Toolbars("Main")
        Dim toolNew As PopupMenuTool
        toolNew = New PopupMenuTool("New")
        toolNew.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.Segmented
        toolNew.SharedProps.Caption = m_Resources.GetString("captionNew")
        toolNew.SharedProps.CustomizerCaption = m_Resources.GetString("captionNew")
        toolNew.SharedProps.AppearancesSmall.Appearance.Image = 2

        ultraToolbarsManager1.Tools.AddRange(New ToolBase() {toolNew})
        tb.Tools.AddTool("New")

        Dim toolRADNIK1 As New ButtonTool("RADNIK1")
        toolRADNIK1.SharedProps.Caption = "RADNIK"
        toolRADNIK1.SharedProps.CustomizerCaption = "RADNIK"
        toolRADNIK1.SharedProps.AppearancesSmall.Appearance.Image = 3
        ultraToolbarsManager1.Tools.AddRange(New ToolBase() {toolRADNIK1})
        toolNew.Tools.AddRange(New ToolBase() {toolRADNIK1})

        Dim toolRADNIK As New ButtonTool("RADNIK")
        toolRADNIK.SharedProps.Caption = "RADNIK"
        toolRADNIK.SharedProps.CustomizerCaption = "RADNIK"
        toolRADNIK.SharedProps.AppearancesSmall.Appearance.Image = 3
        ultraToolbarsManager1.Tools.AddRange(New ToolBase() {toolRADNIK})
        toolNew.Tools.AddRange(New ToolBase() {toolRADNIK})

        Dim toolView As PopupMenuTool
        toolView = New PopupMenuTool("View")
        toolView.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.Segmented
        toolView.SharedProps.Caption = m_Resources.GetString("captionView")
        toolView.SharedProps.CustomizerCaption = m_Resources.GetString("captionView")
        toolView.SharedProps.AppearancesSmall.Appearance.Image = 4

        ultraToolbarsManager1.Tools.AddRange(New ToolBase() {toolView})
        tb.Tools.AddTool("View")

        Dim toolViewRADNIK1 As New ButtonTool("ViewRADNIK1")
        toolViewRADNIK1.SharedProps.Caption = "RADNIK"
        toolViewRADNIK1.SharedProps.CustomizerCaption = "RADNIK"
        toolViewRADNIK1.SharedProps.AppearancesSmall.Appearance.Image = 3
        ultraToolbarsManager1.Tools.AddRange(New ToolBase() {toolViewRADNIK1})
        toolView.Tools.AddRange(New ToolBase() {toolViewRADNIK1})

        Dim toolViewRADNIK As New ButtonTool("ViewRADNIK")
        toolViewRADNIK.SharedProps.Caption = "RADNIK"
        toolViewRADNIK.SharedProps.CustomizerCaption = "RADNIK"
        toolViewRADNIK.SharedProps.AppearancesSmall.Appearance.Image = 3
        ultraToolbarsManager1.Tools.AddRange(New ToolBase() {toolViewRADNIK})
        toolView.Tools.AddRange(New ToolBase() {toolViewRADNIK})
    End Sub
End Class
