' Shows the STRUKA records in a read-only, filterable grid, with a side pane of task items and
' keyboard shortcuts that open a STRUKAForm to insert, copy, update or delete a record, then
' refill the grid. Callers set the WorkWithController before the form loads, because Load copies
' its flags into private fields and builds the pane, handlers and caption from them. In select
' mode, a double-click, Enter or the Select item stores the chosen DataRow in RowSelected and in
' the controller's FormState, then closes the form. The grid layout is restored from a STRUKA.lyt
' file next to the executable after each fill, and saved there on closing.
Imports System.IO

Public Class STRUKAWorkWith

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Button of the last mouse press on the explorer bar; ItemClick runs an action only when this
    ''' is Left, so right-button clicks on items do nothing.
    ''' </summary>
    Private m_LastMouseDown As MouseButtons


    ''' <summary>
    ''' Browse mode: AddTasks is True, so Load builds the docked task pane through LoadDockManager.
    ''' </summary>
    Public Sub New()
		MyBase.New()

        InitializeComponent()
		Me.WorkWithController.AddTasks = True

    End Sub

    ''' <summary>
    ''' With bSelectMode True the form acts as a picker: Load wires double-click to row selection,
    ''' focuses the filter row and shows a fixed tool window instead of maximizing.
    ''' </summary>
    Public Sub New(ByVal bSelectMode As Boolean)
        MyBase.New()

        InitializeComponent()
        Me.WorkWithController.AddTasks = True
        Me.WorkWithController.SelectRow = bSelectMode

    End Sub


#End Region 'Region " Windows Form Designer generated code "

    ' Private member variables.
    Private m_FrameworkDescription As String
    ''' <summary>
    ''' These copies are taken from the controller once, in Load; changing the controller's flags
    ''' after Load does not reach them.
    ''' </summary>
    Private m_SelectRow As Boolean
    Private m_AddTasks As Boolean
    ''' <summary>
    ''' Set by SelectRowEvent just before Close; stays Nothing when the form closes without a
    ''' choice.
    ''' </summary>
    Private m_RowSelected As DataRow
    ''' <summary>
    ''' Row behind the grid's current row, filled by GetSelectedRow and passed to the edit form as
    ''' KeysRow or to the RADNIK list as its filter row.
    ''' </summary>
    Private m_KeysRow As DataRow
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Parent row handed to new records as ForeignKeys; Nothing unless the caller set FillByRow on
    ''' the controller.
    ''' </summary>
    Private m_FillByRow As DataRow
    Private m_WorkWithController As New WorkWithController()
    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance
	''' <summary>
	''' Holds the bar last passed to AddExplorerBarTasks, so Activated can rebuild its groups.
	''' </summary>
	Private WithEvents ultraExplorerWorkWith As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar

#Region "Form/Tool Properties"

	''' <summary>
	''' Replacing the controller after Load does not change the flags Load already copied.
	''' </summary>
	Public Property WorkWithController() As WorkWithController
		Get
			Return m_WorkWithController
		End Get
		Set(ByVal Value As WorkWithController)
			m_WorkWithController = Value
		End Set
	End Property

    Public Overridable Property RowSelected() As DataRow
        Get
            Return m_RowSelected
        End Get
        Set(ByVal Value As DataRow)
            m_RowSelected = Value
        End Set
    End Property

#End Region

#Region "Overrides/Events"

    ''' <summary>
    ''' Order matters: flags are copied first, the pane and handlers depend on them, and the grid is
    ''' locked before FillData; the saved layout is applied only after the fill, so its fallback can
    ''' size columns to the loaded rows.
    ''' </summary>
    Private Sub STRUKAWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' First set the window state to minimized so that the data is filled before the form is displayed.
        ' The final window state is set at the end of loading.
        Me.WindowState = FormWindowState.Minimized
        m_SelectRow = Me.WorkWithController.SelectRow
        m_AddTasks = Me.WorkWithController.AddTasks
        m_FillByMethod = Me.WorkWithController.FillByMethod
        m_FillByRow = Me.WorkWithController.FillByRow

        ' Without AddTasks a bar is still built and filled here with its click, mouse and key
        ' handlers; this bar alone has the KeyDown handler.
        If Not m_AddTasks Then ' Add ExplorerBar
            Dim uebWorkWith As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
            AddHandler uebWorkWith.ItemClick, AddressOf Me.ultraExplorerBar1_ItemClick
            AddHandler uebWorkWith.MouseDown, AddressOf Me.ultraExplorerBar1_MouseDown
            AddHandler uebWorkWith.KeyDown, AddressOf Me.ultraExplorerBar1_KeyDown
            AddExplorerBarTasks(uebWorkWith)
        End If
        LoadDockManager()

        m_FrameworkDescription = "Struke"

		' In select mode a double-click picks the row; otherwise it opens the update form.
		If m_SelectRow Then
			Me.Text = "  Struke: " & m_Resources.GetString("Select")
			AddHandler Me.userControlDataGridSTRUKA.DataGrid.DoubleClickRow, New Infragistics.Win.UltraWinGrid.DoubleClickRowEventHandler(AddressOf Select_Double_Click)
		Else
			Me.Text = "  Struke"
			AddHandler Me.userControlDataGridSTRUKA.DataGrid.DoubleClickRow, New Infragistics.Win.UltraWinGrid.DoubleClickRowEventHandler(AddressOf DataGrid_DoubleClickRow)
		End If

        AddHandler userControlDataGridSTRUKA.DataGrid.KeyDown, AddressOf DataGrid_KeyDown

		' Note: The Fill Data option should be set to False on the Data Grid User Control in order
		'       for the following settings to work.
		'Default state is to disallow Update, Delete and Insert.
		Me.userControlDataGridSTRUKA.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
		Me.userControlDataGridSTRUKA.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
		Me.userControlDataGridSTRUKA.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No

        ' Clicking a header sorts by that one column, replacing any earlier sort.
        Me.userControlDataGridSTRUKA.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

		'***Set all DataGrid settings.
		Me.userControlDataGridSTRUKA.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.userControlDataGridSTRUKA.DataGrid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
		Me.userControlDataGridSTRUKA.DataGrid.DisplayLayout.ViewStyleBand() = Infragistics.Win.UltraWinGrid.ViewStyleBand.Horizontal

		'Hide all child bands
		Dim i As Integer
		' Starts at 1 so band 0, the top-level rows, stays visible; with a single band the loop
		' does not run.
		For i = 1 To (Me.userControlDataGridSTRUKA.DataGrid.DisplayLayout.Bands.Count - 1)
			Me.userControlDataGridSTRUKA.DataGrid.DisplayLayout.Bands(i).Hidden = True
		Next

		'Fill the Data Grid
		FillData()

        ' Activate the filter row or the first row, so that action buttons will be activated or enabled.
        Try
            If m_SelectRow Then
                ' BeginInvoke queues the focus change to run after Load returns, once rows exist;
                ' the empty Catch covers BeginInvoke failing, for instance when the grid has no
                ' window handle yet.
                Me.userControlDataGridSTRUKA.DataGrid.BeginInvoke(New MethodInvoker(AddressOf EnterEditModeOnFilter))
            Else
                Me.userControlDataGridSTRUKA.DataGrid.BeginInvoke(New MethodInvoker(AddressOf SelectFirstRowInGrid))
            End If
        Catch ex As Exception

        End Try

        ' Runs after FillData because the fallback auto-sizes columns from the visible rows.
        UcitajGridLayout()

		If m_WorkWithController.SelectRow Then
			Me.WindowState = FormWindowState.Normal
			Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Else
			Me.WindowState = FormWindowState.Maximized
		End If

	End Sub

	''' <summary>
	''' Puts the first filter-row cell in edit mode so typing filters at once, then performs the
	''' grid's LastColumn action.
	''' </summary>
	Private Sub EnterEditModeOnFilter()
		userControlDataGridSTRUKA.DataGrid.Focus()
		userControlDataGridSTRUKA.DataGrid.ActiveCell = userControlDataGridSTRUKA.DataGrid.Rows.FilterRow.Cells(0)
		userControlDataGridSTRUKA.DataGrid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, False, False)
		userControlDataGridSTRUKA.DataGrid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.LastColumn, False, False)
	End Sub
	''' <summary>
	''' Activates and selects the first top-level row so row actions have a target; on an empty grid
	''' ActiveRow stays Nothing and nothing is selected.
	''' </summary>
	Private Sub SelectFirstRowInGrid()
		userControlDataGridSTRUKA.DataGrid.Focus()
		userControlDataGridSTRUKA.DataGrid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid, False, False)
		userControlDataGridSTRUKA.DataGrid.ActiveRow = userControlDataGridSTRUKA.DataGrid.GetRow(Infragistics.Win.UltraWinGrid.ChildRow.First)
		If Not userControlDataGridSTRUKA.DataGrid.ActiveRow Is Nothing Then
			userControlDataGridSTRUKA.DataGrid.ActiveRow.Selected = True
		End If
	End Sub

	''' <summary>
	''' Filters are cleared before the layout is saved with all property categories, so the file
	''' keeps no filter conditions; a non-modal instance then resets the main window's
	''' m_bPrikazanoSTRUKA flag.
	''' </summary>
	Private Sub STRUKAWorkWith_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
		MakniFilter()
		SnimiGridLayout()
		If Not Modal Then
			CType(MdiParent, frmMain).m_bPrikazanoSTRUKA = False
		End If
    End Sub

    ''' <summary>
    ''' One STRUKA.lyt in the startup folder serves every instance run from there; if it is absent,
    ''' columns are auto-sized to their visible content, and a file that fails to load leaves the
    ''' layout built in Load.
    ''' </summary>
    Private Sub UcitajGridLayout()
        Try
            If File.Exists(Application.StartupPath & "\" & "STRUKA" & ".lyt") Then
                Using fsInFile As New FileStream(Application.StartupPath & "\" & "STRUKA" & ".lyt", FileMode.Open, FileAccess.Read)
                    fsInFile.Seek(0, SeekOrigin.Begin)
                    userControlDataGridSTRUKA.DataGrid.DisplayLayout.Load(fsInFile)
                End Using
            Else
                For Each column As Infragistics.Win.UltraWinGrid.UltraGridColumn In userControlDataGridSTRUKA.DataGrid.DisplayLayout.Bands(0).Columns
                    column.PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows, True)
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' FileMode.Create replaces any earlier file; a failed save is swallowed, so closing goes on.
    ''' </summary>
    Private Sub SnimiGridLayout()
        Try
            Using fsOutFile As New FileStream(Application.StartupPath & "\" & "STRUKA" & ".lyt", FileMode.Create)
                fsOutFile.Seek(0, SeekOrigin.Begin)
                userControlDataGridSTRUKA.DataGrid.DisplayLayout.Save(fsOutFile, Infragistics.Win.UltraWinGrid.PropertyCategories.All)
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Covers every band, including the hidden child bands.
    ''' </summary>
    Private Sub MakniFilter()
        Dim band As Infragistics.Win.UltraWinGrid.UltraGridBand
        For Each band In userControlDataGridSTRUKA.DataGrid.DisplayLayout.Bands
            band.ColumnFilters.ClearAllFilters()
        Next
    End Sub

    ''' <summary>
    ''' Builds the left pane in code: explorer bar inside a control pane captioned "Akcije", inside
    ''' a tab group, inside a left dock area; SuspendLayout and ResumeLayout batch the changes.
    ''' </summary>
    Private Sub LoadDockManager()
        If m_AddTasks Then
            Me.SuspendLayout()
            'EXPLORERBAR
            Dim ultraExplorerBar1 As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
            ultraExplorerBar1.ImageListLarge = imageListExplorerbar
            ultraExplorerBar1.ImageListSmall = imageListExplorerbar
            ultraExplorerBar1.Name = "ultraExplorerBar1"
            Dim dockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane("explorerbar2", "Akcije", ultraExplorerBar1)

            Dim dockableGroupPane1 As Infragistics.Win.UltraWinDock.DockableGroupPane = New Infragistics.Win.UltraWinDock.DockableGroupPane
            dockableGroupPane1.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.TabGroup
            dockableGroupPane1.Panes.Add(dockableControlPane1)
            ' Initial sizes in pixels; the dock area is slightly wider than its group.
            dockableGroupPane1.Size = New System.Drawing.Size(189, 521)

            Dim dockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft)
            dockAreaPane1.Panes.Add(dockableGroupPane1)
            dockAreaPane1.Size = New System.Drawing.Size(194, 521)
            Me.ultraDockManager1.DockAreas.Add(dockAreaPane1)

            ultraExplorerBar1.Dock = System.Windows.Forms.DockStyle.Fill
            ultraExplorerBar1.Visible = True
            dockAreaPane1.DefaultPaneSettings.AllowDragging = Infragistics.Win.DefaultableBoolean.False

            ' Unlike the bar built in Load, this bar gets no KeyDown handler.
            AddExplorerBarTasks(ultraExplorerBar1)
            AddHandler ultraExplorerBar1.ItemClick, AddressOf Me.ultraExplorerBar1_ItemClick
            AddHandler ultraExplorerBar1.MouseDown, AddressOf Me.ultraExplorerBar1_MouseDown

            ' DockAreas(0) is the area just added only when the dock manager held no areas before.
            Me.ultraDockManager1.DockAreas(0).DefaultPaneSettings.AllowDragging = Infragistics.Win.DefaultableBoolean.False
            Me.ResumeLayout()
        End If
    End Sub

    ''' <summary>
    ''' Opens a modal STRUKAForm in Insert mode, disposes it, then refills the grid whatever the
    ''' dialog did, so a saved record appears.
    ''' </summary>
    Private Sub Insert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim frmSTRUKA As New STRUKAForm()
        frmSTRUKA.STRUKAController = New STRUKAController()
        frmSTRUKA.STRUKAController.Mode = VallevanMode.Insert

        'Set ForeignKey parameters.
        frmSTRUKA.STRUKAController.ForeignKeys = m_FillByRow

        frmSTRUKA.ShowDialog()
        frmSTRUKA.Dispose()

        ' Update the Data Grid.
        Me.Refresh()
        FillData()

    End Sub

    ''' <summary>
    ''' Like Insert_Click, but CopyRows and KeysRow let the form start from the selected record;
    ''' with no current row it stops after GetSelectedRow's message.
    ''' </summary>
    Private Sub InsertCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If Not (Me.GetSelectedRow()) Then Exit Sub
		Dim frmSTRUKA As New STRUKAForm()
		frmSTRUKA.STRUKAController = New STRUKAController()
		frmSTRUKA.STRUKAController.Mode = VallevanMode.Insert

		'Set ForeignKey parameters.
		frmSTRUKA.STRUKAController.ForeignKeys = m_FillByRow

		frmSTRUKA.STRUKAController.CopyRows = True
		frmSTRUKA.STRUKAController.KeysRow = m_KeysRow

		frmSTRUKA.ShowDialog()
		frmSTRUKA.Dispose()

		' Update the Data Grid.
		Me.Refresh()
		FillData()

	End Sub

    ''' <summary>
    ''' The form opens only when a row is current; the refill runs either way.
    ''' </summary>
    Private Sub Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		If Me.GetSelectedRow Then
			Dim frmSTRUKA As New STRUKAForm()
			frmSTRUKA.STRUKAController = New STRUKAController()
			frmSTRUKA.STRUKAController.Mode = VallevanMode.Update
			frmSTRUKA.STRUKAController.KeysRow = m_KeysRow
            frmSTRUKA.ShowDialog()
		    frmSTRUKA.Dispose()
        End If

		' Update the Data Grid.
		Me.Refresh()
		FillData()
	End Sub

	''' <summary>
	''' Same flow as Update_Click, with the form in Delete mode.
	''' </summary>
	Private Sub Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		If Me.GetSelectedRow Then
			Dim frmSTRUKA As New STRUKAForm()
			frmSTRUKA.STRUKAController = New STRUKAController()
			frmSTRUKA.STRUKAController.Mode = VallevanMode.Delete
			frmSTRUKA.STRUKAController.KeysRow = m_KeysRow
			frmSTRUKA.ShowDialog()
			frmSTRUKA.Dispose()
		End If

		'Update the Data Grid
		Me.Refresh()
		FillData()
	End Sub

    ''' <summary>
    ''' FillByPage True loads one page; FillAll sets it False to load all rows; both then refill.
    ''' </summary>
    Private Sub Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Fills in data by one page
		Me.userControlDataGridSTRUKA.DataGrid.FillByPage = True
		FillData()
	End Sub
	Private Sub FillAll(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Me.userControlDataGridSTRUKA.DataGrid.FillByPage = False
		FillData()
	End Sub
	Private Sub Select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SelectRowEvent()
    End Sub

    Private Sub Select_Double_Click(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        SelectRowEvent()
    End Sub

    Private Sub Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' CurrentRowIndex indexes the user control's DataView, so the row taken is the one at that
    ''' position in the view; for index 3, DataView.Item(3).Row. At -1 the first row is activated
    ''' before the message, so the next try has a row.
    ''' </summary>
    Private Function GetSelectedRow() As Boolean
		Dim rowIndexSelected As Integer = Me.userControlDataGridSTRUKA.DataGrid.CurrentRowIndex
		If Not rowIndexSelected = -1 Then
			m_KeysRow = Me.userControlDataGridSTRUKA.DataView.Item(rowIndexSelected).Row
			Return True
		End If
		SelectFirstRowInGrid()
		ShowMessage(m_Resources.GetString("NoRowSelected"))
		Return False
	End Function


    ''' <summary>
    ''' Only Vallevan.Exception is caught and shown. Any other exception reaches the caller.
    ''' </summary>
    Public Overridable Sub FillData()
		Try
			' The user control is told to use its "Fill" method, replacing any method name set
			' before.
			Me.userControlDataGridSTRUKA.FillMethod = "Fill"

            Me.userControlDataGridSTRUKA.Fill()

		Catch ex As Vallevan.Exception
			ShowMessage(ex.Message)
		End Try
	End Sub

    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
        ' Check if field is composite type.
		If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return m_FillByRow(fieldSuperTypeName)
        Else
            Return m_FillByRow(fieldName)
        End If
    End Function

	''' <summary>
	''' RowSelected and the FormState's KeysRow are set before Close, so a caller reading them after
	''' ShowDialog returns gets the row; with no current row the form stays open.
	''' </summary>
	Private Sub SelectRowEvent()
		Dim rowIndexSelected As Integer = Me.userControlDataGridSTRUKA.DataGrid.CurrentRowIndex
		If Not rowIndexSelected = -1 Then
			Dim selectedRow As DataRow = Me.userControlDataGridSTRUKA.DataView.Item(rowIndexSelected).Row

			Dim state As FormState = Me.WorkWithController.FormState
			state.KeysRow = selectedRow
			m_RowSelected = selectedRow
			Me.Close()

		Else
			ShowMessage(m_Resources.GetString("NoRowSelected"))
		End If
	End Sub
	''' <summary>
	''' Opens the grid's print preview.
	''' </summary>
	Private Sub Print(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Me.userControlDataGridSTRUKA.DataGrid.PrintPreview()
	End Sub
	''' <summary>
	''' Cancelling the dialog exports nothing; on OK the grid is written to the chosen .xls file and
	''' opened with the program the shell associates with it. The dialog is disposed either way.
	''' </summary>
	Private Sub SaveToExcel(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim saveFileDialog1 As New SaveFileDialog()
		saveFileDialog1.DefaultExt = "xls"
		saveFileDialog1.Filter = "Excel file (*.xls)|*.xls"
		If saveFileDialog1.ShowDialog() = DialogResult.OK Then
			Dim ultraGridExcelExporter1 As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
			ultraGridExcelExporter1.Export(Me.userControlDataGridSTRUKA.DataGrid, saveFileDialog1.FileName)
			Process.Start(saveFileDialog1.FileName)
		End If
		saveFileDialog1.Dispose()
	End Sub
    ''' <summary>
    ''' Captioned with m_FrameworkDescription, which Load sets to "Struke".
    ''' </summary>
    Private Sub ShowMessage(ByVal msg As String)
        System.Windows.Forms.MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub ultraExplorerBar1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        m_LastMouseDown = e.Button
    End Sub

    ''' <summary>
    ''' Keys are ignored while another MDI child is active or the grid is loading; otherwise they
    ''' follow the form's shortcut rules.
    ''' </summary>
    Private Sub ultraExplorerBar1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If Not Me.MdiParent Is Nothing AndAlso Not Me.MdiParent.ActiveMdiChild Is Me Then
            Exit Sub
        End If
		If Me.userControlDataGridSTRUKA.DataGrid.GridLoading Then Exit Sub
		KeyDownEvents(sender, e)
	End Sub
	''' <summary>
	''' Dispatches on the item's Tag code set in AddExplorerBarTasks, with the same active-child and
	''' loading guards as the key handler.
	''' </summary>
	Private Sub ultraExplorerBar1_ItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs)
		If Not Me.MdiParent Is Nothing AndAlso Not Me.MdiParent.ActiveMdiChild Is Me Then
            Exit Sub
        End If
		If Me.userControlDataGridSTRUKA.DataGrid.GridLoading Then Exit Sub
		' m_LastMouseDown starts as MouseButtons.None, so an item click before any mouse press on
		' the bar runs nothing.
		If m_LastMouseDown = MouseButtons.Left AndAlso TypeOf e.Item.Tag Is String Then
				Dim action As String = CStr(e.Item.Tag)
				Select Case action
					Case "DLT"
						Delete_Click(sender, e)
					Case "UPD"
						Update_Click(sender, e)
					Case "INS"
						Insert_Click(sender, e)
					Case "ICO"
						InsertCopy_Click(sender, e)
					Case "REF"
						Refresh_Click(sender, e)
					Case "FIL"
						FillAll(sender, e)
					Case "SEL"
						Select_Click(sender, e)
					Case "CLS"
                        Close_Click(sender, e)
                    Case "PRN"
						Print(sender, e)
					Case "SAX"
						SaveToExcel(sender, e)
					' Opens the RADNIK list filtered by the selected row through FillByIDSTRUKA.
					' Under an MDI parent it becomes a non-modal child, added to the parent's site
					' container when there is one; otherwise it is shown modally with its own task
					' pane and disposed afterwards.
					Case "RADNIK"
						If Not Me.GetSelectedRow() Then Exit Sub
						Dim frmRADNIKWorkWith As New RADNIKWorkWith()
						frmRADNIKWorkWith.WorkWithController.FillByMethod = "FillByIDSTRUKA"
						frmRADNIKWorkWith.WorkWithController.FillByRow = m_KeysRow
						If Not Me.MdiParent Is Nothing Then
						    frmRADNIKWorkWith.MdiParent = Me.MdiParent
						    If Me.MdiParent.Site IsNot Nothing Then Me.MdiParent.Site.Container.Add(frmRADNIKWorkWith)
						    frmRADNIKWorkWith.Show()
						Else
							frmRADNIKWorkWith.WorkWithController.AddTasks = True
							frmRADNIKWorkWith.ShowDialog()
							frmRADNIKWorkWith.Dispose()
						End If
				End Select
		End If

	End Sub

    ''' <summary>
    ''' Opens the update form only when both an active row and an active cell exist.
    ''' </summary>
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        If Me.userControlDataGridSTRUKA.DataGrid.GridLoading Then Exit Sub
        If Not Me.userControlDataGridSTRUKA.DataGrid.ActiveRow Is Nothing _
                    AndAlso Not userControlDataGridSTRUKA.DataGrid.ActiveCell Is Nothing Then
            Update_Click(sender, e)
        End If
    End Sub

	''' <summary>
	''' Delete removes the current record, then activates the first row; Enter selects in select
	''' mode, otherwise updates and returns focus to the grid.
	''' </summary>
	Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles userControlDataGridSTRUKA.KeyDown
		If Me.userControlDataGridSTRUKA.DataGrid.GridLoading Then Exit Sub

		If e.KeyCode = Keys.Delete Then
			Delete_Click(sender, e)
			'activate the first row of the grid
			DataGrid_SetFocus()
		ElseIf e.KeyCode = Keys.Enter Then
			If m_SelectRow Then
				Select_Click(sender, e)
			Else
				Update_Click(sender, e)
				userControlDataGridSTRUKA.Focus()
			End If
		End If

	End Sub
	Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
		KeyDownEvents(sender, e)
	End Sub
	''' <summary>
	''' Insert alone inserts and Ctrl+Insert copies; other modifiers, such as Shift+Insert, only
	''' refocus the grid. F2 updates, F4 prints and F12 exports.
	''' </summary>
	Private Sub KeyDownEvents(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
		If Me.userControlDataGridSTRUKA.DataGrid.GridLoading Then Exit Sub
		If e.KeyCode = Keys.Insert Then
			If e.Modifiers = Keys.None Then
				Insert_Click(sender, e)
			ElseIf e.Modifiers = Keys.Control Then
				InsertCopy_Click(sender, e)
			End If
			userControlDataGridSTRUKA.Focus()
		ElseIf (e.KeyCode = Keys.F2) Then
			Update_Click(sender, e)
			userControlDataGridSTRUKA.Focus()
		ElseIf e.KeyCode = Keys.F4 Then
			Print(sender, e)
			DataGrid_SetFocus()
		ElseIf e.KeyCode = Keys.F12 Then
			SaveToExcel(Nothing, Nothing)
			userControlDataGridSTRUKA.Focus()
		End If
	End Sub
	''' <summary>
	''' Escape on a key-down or system-key-down message closes the form and returns True so controls
	''' never see it; other keys take the default handling.
	''' </summary>
	Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

		If msg.Msg = Win32.WM_KEYDOWN Or msg.Msg = Win32.WM_SYSKEYDOWN Then
			Select Case keyData
				Case Keys.Escape
					Me.Close()
					Return True
				Case Else
					Return MyBase.ProcessCmdKey(msg, keyData)
			End Select
		End If
    End Function

    ''' <summary>
    ''' Activates row 0 only when the grid has rows.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
        If userControlDataGridSTRUKA.DataGrid.Rows.Count > 0 AndAlso Not userControlDataGridSTRUKA.DataGrid.Rows(0) Is Nothing Then
            userControlDataGridSTRUKA.DataGrid.Rows(0).Activate()
        End If
    End Sub

    ''' <summary>
    ''' Builds a tasks group and an import/export group, then replaces the bar's groups, so repeated
    ''' calls from Activated do not duplicate items. The image numbers are indexes into the bar's
    ''' image lists.
    ''' </summary>
    Public Sub AddExplorerBarTasks(ByVal ultraExplorerBarExtern As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar)


		Dim explorerBarGroup1 As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
		explorerBarGroup1.Text = m_Resources.GetString("Tasks")

		Dim SelectItem As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
		SelectItem.Tag = "SEL"
		SelectItem.Text = m_Resources.GetString("toolSelect")
		' The Select item always exists but shows only in select mode.
		SelectItem.Visible = False
		explorerBarGroup1.Items.Add(SelectItem)
		If m_SelectRow Then
			SelectItem.Visible = True
			SelectItem.Settings.AppearancesSmall.Appearance.Image = 4
			SelectItem.Settings.AppearancesLarge.Appearance.Image = 4
		End If

		Dim InsertItem As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
		InsertItem.Tag = "INS"
        InsertItem.Text = "Insert - " & m_Resources.GetString("toolInsert")
		explorerBarGroup1.Items.Add(InsertItem)
		InsertItem.Settings.AppearancesSmall.Appearance.Image = 0
		InsertItem.Settings.AppearancesLarge.Appearance.Image = 0

		Dim CopyItem As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
		CopyItem.Tag = "ICO"
		CopyItem.Text = m_Resources.GetString("toolCopy")
		explorerBarGroup1.Items.Add(CopyItem)
		CopyItem.Settings.AppearancesSmall.Appearance.Image = 12
		CopyItem.Settings.AppearancesLarge.Appearance.Image = 12

		Dim UpdateItem As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
		UpdateItem.Tag = "UPD"
		' In select mode Enter picks the row, so the update label names F2; otherwise Enter
		' triggers update, as DataGrid_KeyDown shows.
		If WorkWithController.SelectRow Then
			UpdateItem.Text = "F2 - " & m_Resources.GetString("toolUpdate")
		Else
			UpdateItem.Text = "Enter - " & m_Resources.GetString("toolUpdate")
		End If
		explorerBarGroup1.Items.Add(UpdateItem)
		UpdateItem.Settings.AppearancesSmall.Appearance.Image = 1
		UpdateItem.Settings.AppearancesLarge.Appearance.Image = 1

		Dim DeleteItem As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
		DeleteItem.Tag = "DLT"
		DeleteItem.Text = "Delete - " & m_Resources.GetString("toolDelete")
		explorerBarGroup1.Items.Add(DeleteItem)
		DeleteItem.Settings.AppearancesSmall.Appearance.Image = 2
		DeleteItem.Settings.AppearancesLarge.Appearance.Image = 2

        Dim PrintItem As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        PrintItem.Tag = "PRN"
        PrintItem.Text = "F4 - " & m_Resources.GetString("toolPrint")
        explorerBarGroup1.Items.Add(PrintItem)
        PrintItem.Settings.AppearancesSmall.Appearance.Image = 5
        PrintItem.Settings.AppearancesLarge.Appearance.Image = 5


		Dim explorerBarGroup2 As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
		explorerBarGroup2.Text = m_Resources.GetString("toolImportExport")

		Dim SaveItem As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
		SaveItem.Tag = "SAX"
		SaveItem.Text = "F12 - " & m_Resources.GetString("toolSaveExcel")
		explorerBarGroup2.Items.Add(SaveItem)
		SaveItem.Settings.AppearancesSmall.Appearance.Image = 8
		SaveItem.Settings.AppearancesLarge.Appearance.Image = 8

		ultraExplorerBarExtern.Groups.Clear()

		ultraExplorerBarExtern.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {explorerBarGroup1, explorerBarGroup2})
		' Remembered so Activated can rebuild this same bar.
		ultraExplorerWorkWith = ultraExplorerBarExtern

    End Sub


    ''' <summary>
    ''' Rebuilds the task groups on every activation, taking current resource texts and the
    ''' select-mode flag.
    ''' </summary>
    Private Sub STRUKAWorkWith_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        If Not ultraExplorerWorkWith Is Nothing Then
            AddExplorerBarTasks(ultraExplorerWorkWith)
        End If

    End Sub

#End Region '"Overrides/Events"

End Class
