' Shows a browse window over a grid of GRUPEOLAKSICA records. The user can insert, copy, update,
' delete, print and export rows, or, in select mode, pick one row and close. Load copies settings
' from WorkWithController, builds the explorer-bar task pane, makes the grid read-only with a
' filter row, fills it and restores a saved layout. Task items carry string tags that
' ultraExplorerBar1_ItemClick dispatches, and key presses reach the same handlers through
' DataGrid_KeyDown, KeyDownEvents and ProcessCmdKey. Each edit action opens GRUPEOLAKSICAForm
' modally with a fresh controller holding the mode and the key row from GetSelectedRow, then
' refills the grid.
Option Strict On
Option Explicit On 
Imports System.Windows.Forms
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinDock
Imports System.Collections.Generic

Partial Public Class GRUPEOLAKSICAWorkWith
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Holds the button of the last MouseDown on the explorer bar. ItemClick acts only when it was
	''' the left button, and the enum's default is None, so no item acts before a mouse press has
	''' been recorded.
	''' </summary>
	Dim m_LastMouseDown As MouseButtons
#Region " Variables and properties "

#Region "   Variables and properties associated with the form fields "

	''' <summary>
	''' Used as the caption of every message box shown by ShowMessage.
	''' </summary>
	Private m_FrameworkDescription As String
	''' <summary>
	''' The four fields below copy the controller's settings in Load, before LoadDockManager and
	''' AddExplorerBarTasks read them.
	''' </summary>
	Private m_SelectRow As Boolean
	Private m_AddTasks As Boolean
	Private m_RowSelected As DataRow
	''' <summary>
	''' Key row of the current grid row, filled by GetSelectedRow and handed to the edit form and to
	''' the child browse window.
	''' </summary>
	Private m_KeysRow As DataRow
	Private m_FillByMethod As String = ""
	''' <summary>
	''' Parent row passed as ForeignKeys on insert; it stays Nothing when no caller set FillByRow.
	''' </summary>
	Private m_FillByRow As DataRow
	''' <summary>
	''' A caller may set this controller's SelectRow, AddTasks, FillByMethod and FillByRow after
	''' construction, but only before Load, which copies them once.
	''' </summary>
	Private m_WorkWithController As New WorkWithController

	Public Property WorkWithController() As WorkWithController
		Get
			Return m_WorkWithController
		End Get
		Set(ByVal Value As WorkWithController)
			m_WorkWithController = Value
		End Set
	End Property

	''' <summary>
	''' Set by SelectRowEvent just before the form closes, so a caller can read the chosen row
	''' afterwards. It stays Nothing if the form closes without a selection.
	''' </summary>
	Public Overridable Property RowSelected() As DataRow
		Get
			Return m_RowSelected
		End Get
		Set(ByVal Value As DataRow)
			m_RowSelected = Value
		End Set
	End Property

#End Region

#Region "   Variables and properties associated with the Filter selector for each grid column "

#End Region

#End Region

	Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance
	Private WithEvents ultraExplorerWorkWith As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar

	''' <summary>
	''' Browse mode: task pane on, SelectRow left at the controller's default.
	''' </summary>
	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		Me.WorkWithController.AddTasks = True
	End Sub

	''' <summary>
	''' Passing True puts the form in select mode, where Enter and double-click return a row instead
	''' of opening the edit form.
	''' </summary>
	Public Sub New(ByVal bSelectMode As Boolean)
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		Me.WorkWithController.AddTasks = True
		Me.WorkWithController.SelectRow = bSelectMode
	End Sub

	''' <summary>
	''' Function loads form inicializations
	''' </summary>
	Private Sub GRUPEOLAKSICAWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs)
		' The window stays minimized while the grid is built and gets its final state at the end
		' of Load.
		Me.WindowState = FormWindowState.Minimized


		Dim eBar As UltraExplorerBar


		m_SelectRow = Me.WorkWithController.SelectRow
		m_AddTasks = Me.WorkWithController.AddTasks
		m_FillByMethod = Me.WorkWithController.FillByMethod
		m_FillByRow = Me.WorkWithController.FillByRow

		' With tasks off, a standalone explorer bar gets the handlers and the task groups, and
		' AddExplorerBarTasks records it in ultraExplorerWorkWith.
		If Not m_AddTasks Then
			eBar = New UltraExplorerBar()

			AddHandler eBar.ItemClick, AddressOf Me.ultraExplorerBar1_ItemClick
			AddHandler eBar.MouseDown, AddressOf Me.ultraExplorerBar1_MouseDown
			AddHandler eBar.KeyDown, AddressOf Me.ultraExplorerBar1_KeyDown

			AddExplorerBarTasks(eBar)
		End If

		LoadDockManager()


		m_FrameworkDescription = "Grupe olakšica"


		' WorkWithController properties settings
		If m_SelectRow = True Then
			Me.Text = "  Grupe olakšica: " & m_Resources.GetString("Select")


			' In select mode a double-click selects the row and closes; otherwise it opens the
			' update form.
			AddHandler Me.userControlDataGridGRUPEOLAKSICA.DataGrid.DoubleClickRow, AddressOf Me.Select_Double_Click


		Else
			Me.Text = "  Grupe olakšica"


			AddHandler Me.userControlDataGridGRUPEOLAKSICA.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow


		End If


		AddHandler Me.userControlDataGridGRUPEOLAKSICA.DataGrid.KeyDown, AddressOf Me.DataGrid_KeyDown
		' The grid itself allows no editing, adding or deleting; every change goes through
		' GRUPEOLAKSICAForm.
		Me.userControlDataGridGRUPEOLAKSICA.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
		' Change settings for allowing deletes
		Me.userControlDataGridGRUPEOLAKSICA.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
		' Must set an updatable one to False
		Me.userControlDataGridGRUPEOLAKSICA.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
		' Change settings for allowing adding new rows
		Me.userControlDataGridGRUPEOLAKSICA.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle
		' The filter row gives per-column filtering; EnterEditModeOnFilter puts focus on it in
		' select mode.
		Me.userControlDataGridGRUPEOLAKSICA.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
		Me.userControlDataGridGRUPEOLAKSICA.DataGrid.DisplayLayout.Override.FilterUIType = FilterUIType.FilterRow
		Me.userControlDataGridGRUPEOLAKSICA.DataGrid.DisplayLayout.ViewStyleBand = ViewStyleBand.Horizontal


		' If MultiBand property = FALSE hide bands
		For i As Integer = 1 To Me.userControlDataGridGRUPEOLAKSICA.DataGrid.DisplayLayout.Bands.Count - 1
			' Hides every band from index 1 upward so only the root band shows; with a single band
			' the loop does not run.
			Me.userControlDataGridGRUPEOLAKSICA.DataGrid.DisplayLayout.Bands(i).Hidden = True
		Next i


		FillData()
		Try

			If Me.m_SelectRow Then
				' BeginInvoke queues the focus step to run after Load returns and the grid is on
				' screen; any exception from posting it is discarded.
				Me.userControlDataGridGRUPEOLAKSICA.DataGrid.BeginInvoke(New System.Windows.Forms.MethodInvoker(AddressOf Me.EnterEditModeOnFilter))
			Else
				Me.userControlDataGridGRUPEOLAKSICA.DataGrid.BeginInvoke(New System.Windows.Forms.MethodInvoker(AddressOf Me.SelectFirstRowInGrid))
			End If

		Catch ex As Exception
		End Try

		' Runs after FillData, so when no layout file exists the columns already hold rows to
		' auto-size against.
		Me.UcitajGridLayout()

		' Select mode gives a normal fixed tool window; browse mode fills the MDI area maximized.
		If Me.m_WorkWithController.SelectRow Then
			Me.WindowState = FormWindowState.Normal
			Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
		Else
			Me.WindowState = FormWindowState.Maximized
		End If

	End Sub


	Private Sub EnterEditModeOnFilter()

		Me.userControlDataGridGRUPEOLAKSICA.DataGrid.Focus()
		' Activates the first cell of the filter row, so the user can type a filter at once.
		Me.userControlDataGridGRUPEOLAKSICA.DataGrid.ActiveCell = Me.userControlDataGridGRUPEOLAKSICA.DataGrid.Rows.FilterRow.Cells(0)
		' Entering then leaving edit mode leaves the filter cell active but not in edit mode.
		Me.userControlDataGridGRUPEOLAKSICA.DataGrid.PerformAction(UltraGridAction.EnterEditMode, False, False)
		Me.userControlDataGridGRUPEOLAKSICA.DataGrid.PerformAction(UltraGridAction.ExitEditMode, False, False)

	End Sub


	Private Sub SelectFirstRowInGrid()

		Me.userControlDataGridGRUPEOLAKSICA.DataGrid.Focus()
		' Moves to the first row and selects it; on an empty grid GetRow returns Nothing and
		' nothing is selected.
		Me.userControlDataGridGRUPEOLAKSICA.DataGrid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInBand, False, False)
		Me.userControlDataGridGRUPEOLAKSICA.DataGrid.ActiveRow = Me.userControlDataGridGRUPEOLAKSICA.DataGrid.GetRow(ChildRow.First)
		If Not Me.userControlDataGridGRUPEOLAKSICA.DataGrid.ActiveRow Is Nothing Then
			Me.userControlDataGridGRUPEOLAKSICA.DataGrid.ActiveRow.Selected = True
		End If

	End Sub

	Private Sub GRUPEOLAKSICAWorkWith_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing
		' Filters are cleared before the layout is saved, so the file written holds no active
		' filter.
		Me.MakniFilter()
		Me.SnimiGridLayout()

		If Modal = False Then
			' A modeless form is taken to be an MDI child of frmMain, whose flag is reset here.
			CType(Me.MdiParent, frmMain).m_bPrikazanoGRUPEOLAKSICA = False
		End If
	End Sub

	Private Sub UcitajGridLayout()
		Try
			' The layout file sits beside the executable. If it exists the grid loads it;
			' otherwise each root-band column is auto-sized to its visible rows. Any exception,
			' such as a damaged file, is discarded and the current layout is kept.
			If System.IO.File.Exists(Application.StartupPath & "\GRUPEOLAKSICA.lyt") Then
				Using f As New System.IO.FileStream(Application.StartupPath & "\GRUPEOLAKSICA.lyt", System.IO.FileMode.Open, System.IO.FileAccess.Read)
					f.Seek(0, System.IO.SeekOrigin.Begin)
					Me.userControlDataGridGRUPEOLAKSICA.DataGrid.DisplayLayout.Load(f)
				End Using
			Else
				Dim columnEnumerator As Infragistics.Win.UltraWinGrid.ColumnEnumerator
				Dim column As Infragistics.Win.UltraWinGrid.UltraGridColumn
				columnEnumerator = Me.userControlDataGridGRUPEOLAKSICA.DataGrid.DisplayLayout.Bands(0).Columns.GetEnumerator
				Do While columnEnumerator.MoveNext
					column = columnEnumerator.Current
					column.PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows, True)
				Loop
			End If
		Catch exc As Exception
			'zaustavi exception
		End Try
	End Sub

	Private Sub SnimiGridLayout()
		Try
			' FileMode.Create truncates or creates the file, and all property categories are
			' written. Write failures are ignored, so closing is never blocked.
			Using f As New System.IO.FileStream(Application.StartupPath & "\GRUPEOLAKSICA.lyt", System.IO.FileMode.Create)
				f.Seek(0, System.IO.SeekOrigin.Begin)
				Me.userControlDataGridGRUPEOLAKSICA.DataGrid.DisplayLayout.Save(f, Infragistics.Win.UltraWinGrid.PropertyCategories.All)
			End Using
		Catch ex As Exception
		End Try
	End Sub

	Private Sub MakniFilter()
		Dim band As Infragistics.Win.UltraWinGrid.UltraGridBand
		Dim bandEnumerator As Infragistics.Win.UltraWinGrid.BandEnumerator
		bandEnumerator = Me.userControlDataGridGRUPEOLAKSICA.DataGrid.DisplayLayout.Bands.GetEnumerator
		' Clears the column filters of every band, hidden ones included.
		Do While (bandEnumerator.MoveNext)
			band = bandEnumerator.Current
			band.ColumnFilters.ClearAllFilters()
		Loop
	End Sub

	Private Sub LoadDockManager()
		' Runs only when tasks are on. It builds an explorer bar inside a dockable pane docked to
		' the left, and SuspendLayout and ResumeLayout bracket the changes.
		If Me.m_AddTasks Then

			Me.SuspendLayout()

			Dim eBarAkcije As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar()


			eBarAkcije.ImageListLarge = Me.imageListExplorerbar
			eBarAkcije.ImageListSmall = Me.imageListExplorerbar
			eBarAkcije.Name = "ultraExplorerBar1"

			Dim dockableControlPanelEB1 As New DockableControlPane("explorerbar2", "Akcije", eBarAkcije)
			Dim dockAreaPaneBottomEB As New DockableGroupPane()
			dockAreaPaneBottomEB.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.VerticalSplit
			dockAreaPaneBottomEB.Panes.Add(dockableControlPanelEB1)
			dockAreaPaneBottomEB.Size = New System.Drawing.Size(189, 521)

			Dim dockAreaPaneTop As New DockAreaPane(DockedLocation.DockedLeft)
			dockAreaPaneTop.Panes.Add(dockAreaPaneBottomEB)
			dockAreaPaneTop.Size = New System.Drawing.Size(194, 521)
			Me.ultraDockManager1.DockAreas.Add(dockAreaPaneTop)

			eBarAkcije.Dock = System.Windows.Forms.DockStyle.Fill
			eBarAkcije.Visible = True

			' Dragging is turned off so the task pane stays docked on the left.
			dockAreaPaneTop.DefaultPaneSettings.AllowDragging = Infragistics.Win.DefaultableBoolean.False
			' Also stores this bar in ultraExplorerWorkWith, so Activated rebuilds its groups. No
			' KeyDown handler is attached to this bar.
			Me.AddExplorerBarTasks(eBarAkcije)

			AddHandler eBarAkcije.ItemClick, AddressOf Me.ultraExplorerBar1_ItemClick
			AddHandler eBarAkcije.MouseDown, AddressOf Me.ultraExplorerBar1_MouseDown

			' This assumes the area just added is the first dock area.
			Me.ultraDockManager1.DockAreas(0).DefaultPaneSettings.AllowDragging = Infragistics.Win.DefaultableBoolean.False
			Me.ResumeLayout()

		End If

	End Sub

	Private Sub Insert_Click(ByVal sender As Object, ByVal e As System.EventArgs)
		' Insert mode with the parent row as ForeignKeys. The grid is refilled after the dialog
		' closes, whatever its result.
		Dim GRUPEOLAKSICAForm As New GRUPEOLAKSICAForm
		GRUPEOLAKSICAForm.GRUPEOLAKSICAController = New GRUPEOLAKSICAController
		Dim GRUPEOLAKSICAControllerInsert As GRUPEOLAKSICAController = GRUPEOLAKSICAForm.GRUPEOLAKSICAController
		GRUPEOLAKSICAControllerInsert.Mode = VallevanMode.Insert
		GRUPEOLAKSICAControllerInsert.ForeignKeys = m_FillByRow
		GRUPEOLAKSICAForm.ShowDialog()
		GRUPEOLAKSICAForm.Dispose()
		Me.Refresh()
		FillData()
	End Sub

	Private Sub InsertCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs)
		' Needs a current row; its key row goes in as KeysRow with CopyRows set, in Insert mode.
		If GetSelectedRow() Then
			Dim GRUPEOLAKSICAForm As New GRUPEOLAKSICAForm
			GRUPEOLAKSICAForm.GRUPEOLAKSICAController = New GRUPEOLAKSICAController
			Dim GRUPEOLAKSICAControllerInsertCopy As GRUPEOLAKSICAController = GRUPEOLAKSICAForm.GRUPEOLAKSICAController
			GRUPEOLAKSICAControllerInsertCopy.Mode = VallevanMode.Insert
			GRUPEOLAKSICAControllerInsertCopy.ForeignKeys = m_FillByRow
			GRUPEOLAKSICAControllerInsertCopy.CopyRows = True
			GRUPEOLAKSICAControllerInsertCopy.KeysRow = m_KeysRow

			GRUPEOLAKSICAForm.ShowDialog()
			GRUPEOLAKSICAForm.Dispose()
			Me.Refresh()
			FillData()
		End If
	End Sub

	Private Sub Update_Click(ByVal sender As Object, ByVal e As System.EventArgs)
		' Opens the edit form in Update mode for the current row; the refill below runs even when
		' no row was current.
		If GetSelectedRow() Then
			Dim GRUPEOLAKSICAForm As New GRUPEOLAKSICAForm
			GRUPEOLAKSICAForm.GRUPEOLAKSICAController = New GRUPEOLAKSICAController
			Dim GRUPEOLAKSICAControllerUpdate As GRUPEOLAKSICAController = GRUPEOLAKSICAForm.GRUPEOLAKSICAController
			GRUPEOLAKSICAControllerUpdate.Mode = VallevanMode.Update
			GRUPEOLAKSICAControllerUpdate.KeysRow = m_KeysRow

			GRUPEOLAKSICAForm.ShowDialog()
			GRUPEOLAKSICAForm.Dispose()
		End If

		Me.Refresh()
		FillData()
	End Sub

	Private Sub Delete_Click(ByVal sender As Object, ByVal e As System.EventArgs)
		' Same pattern as update, but in Delete mode; the grid is refilled either way.
		If GetSelectedRow() Then
			Dim GRUPEOLAKSICAForm As New GRUPEOLAKSICAForm
			GRUPEOLAKSICAForm.GRUPEOLAKSICAController = New GRUPEOLAKSICAController
			Dim GRUPEOLAKSICAControllerDelete As GRUPEOLAKSICAController = GRUPEOLAKSICAForm.GRUPEOLAKSICAController
			GRUPEOLAKSICAControllerDelete.Mode = VallevanMode.Delete
			GRUPEOLAKSICAControllerDelete.KeysRow = m_KeysRow

			GRUPEOLAKSICAForm.ShowDialog()
			GRUPEOLAKSICAForm.Dispose()
		End If

		Me.Refresh()
		FillData()
	End Sub

	Private Sub Refresh_Click(ByVal sender As Object, ByVal e As System.EventArgs)
		' FillByPage stays set after this, so later refills after edits use the same paging
		' choice.
		Me.userControlDataGridGRUPEOLAKSICA.DataGrid.FillByPage = True
		FillData()
	End Sub

	Private Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
		' Turns paging off so FillData loads every row; Refresh_Click turns it back on.
		Me.userControlDataGridGRUPEOLAKSICA.DataGrid.FillByPage = False
		FillData()
	End Sub

	Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
		SelectRowEvent()
	End Sub

	Private Sub Select_Double_Click(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
		SelectRowEvent()
	End Sub


	Private Sub Close_Click(ByVal sender As Object, ByVal e As System.EventArgs)
		Me.Close()
	End Sub

	Private Function GetSelectedRow() As Boolean
		' CurrentRowIndex indexes the control's DataView, whose Row gives the underlying DataRow.
		' On -1 the first row is selected and a message shown, so the user can retry; False tells
		' the caller to stop.
		Dim RowIndex As Integer = Me.userControlDataGridGRUPEOLAKSICA.DataGrid.CurrentRowIndex
		If RowIndex <> -1 Then
			Me.m_KeysRow = Me.userControlDataGridGRUPEOLAKSICA.DataView(RowIndex).Row
			Return True
		Else
			Me.SelectFirstRowInGrid()
			ShowMessage(m_Resources.GetString("NoRowSelected"))
			Return False
		End If
	End Function

	Public Overridable Sub FillData()
		Try
			' Always fills through the "Fill" method. Only the framework's own exception type is
			' caught and shown; any other exception propagates to the caller.
			Me.userControlDataGridGRUPEOLAKSICA.FillMethod = "Fill"
			Me.userControlDataGridGRUPEOLAKSICA.Fill()
		Catch vallevanEx As Vallevan.Exception
			ShowMessage(vallevanEx.Message)
		End Try
	End Sub

	Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
		' Prefers the column named fieldSuperTypeName when the parent row's table has it, and
		' falls back to fieldName. m_FillByRow must be set before calling.
		If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
			Return m_FillByRow.Item(fieldSuperTypeName)
		Else
			Return m_FillByRow.Item(fieldName)
		End If
	End Function

	Private Sub SelectRowEvent()
		Dim RowIndex As Integer = Me.userControlDataGridGRUPEOLAKSICA.DataGrid.CurrentRowIndex
		If RowIndex <> -1 Then
			' The chosen row goes into both FormState.KeysRow and RowSelected before closing, so a
			' caller can read it from either.
			Dim selectedRow As DataRow = Me.userControlDataGridGRUPEOLAKSICA.DataView(RowIndex).Row
			Dim sessionState As FormState = Me.WorkWithController.FormState
			sessionState.KeysRow = selectedRow
			m_RowSelected = selectedRow
			Me.Close()
		Else
			' With no current row the form stays open and only a message appears.
			ShowMessage(m_Resources.GetString("NoRowSelected"))
		End If
	End Sub

	Private Sub Print(ByVal sender As Object, ByVal e As System.EventArgs)
		Me.userControlDataGridGRUPEOLAKSICA.DataGrid.PrintPreview()
	End Sub

	Private Sub SaveToExcel(ByVal sender As Object, ByVal e As System.EventArgs)
		' Exports the whole grid to the chosen .xls file, then opens it through the shell's file
		' association. The dialog is disposed whether or not the user confirmed.
		Dim sfd As New System.Windows.Forms.SaveFileDialog()
		sfd.DefaultExt = "xls"
		sfd.Filter = "Excel file (*.xls)|*.xls"
		If sfd.ShowDialog() = DialogResult.OK Then
			Dim uge As New UltraGridExcelExporter()
			uge.Export(Me.userControlDataGridGRUPEOLAKSICA.DataGrid, sfd.FileName)
			System.Diagnostics.Process.Start(sfd.FileName)
		End If
		sfd.Dispose()
	End Sub

	Private Sub ShowMessage(ByVal msg As String)
		MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
	End Sub

	Private Sub ultraExplorerBar1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
		m_LastMouseDown = e.Button
	End Sub

	Private Sub ultraExplorerBar1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
		' Ignores keys when another MDI child is active, or while the grid is still loading.
		If (Not MdiParent Is Nothing) AndAlso (Not MdiParent.ActiveMdiChild Is Me) Then
			Exit Sub
		End If

		If Me.userControlDataGridGRUPEOLAKSICA.DataGrid.GridLoading Then
			Exit Sub
		End If

		KeyDownEvents(sender, e)
	End Sub

	Private Sub ultraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs)
		Dim itemTag As String
		' Same guards as KeyDown, so the bars of inactive MDI children and a loading grid do
		' nothing.
		If (Not MdiParent Is Nothing) AndAlso (Not MdiParent.ActiveMdiChild Is Me) Then
			Exit Sub
		End If

		If Me.userControlDataGridGRUPEOLAKSICA.DataGrid.GridLoading Then
			Exit Sub
		End If


		' Tags match those set in AddExplorerBarTasks; for example the item tagged "DLT" calls
		' Delete_Click. A tag that is not a string, or is not listed, is ignored.
		If m_LastMouseDown = MouseButtons.Left AndAlso TypeOf e.Item.Tag Is String Then
			itemTag = CStr(e.Item.Tag)
			Select Case itemTag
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

				Case "OLAKSICE"
					' Opens OLAKSICEWorkWith filtered by the current row: FillByMethod names the
					' fill and FillByRow carries the key row. Under an MDI parent it opens as a
					' modeless child; otherwise it opens as a modal dialog with tasks on and is
					' disposed afterwards.
					If GetSelectedRow() Then


						Dim OLAKSICEWorkWith As New OLAKSICEWorkWith()


						OLAKSICEWorkWith.WorkWithController.FillByMethod = "FillByIDGRUPEOLAKSICA"

						OLAKSICEWorkWith.WorkWithController.FillByRow = Me.m_KeysRow


						If Not Me.MdiParent Is Nothing Then
							OLAKSICEWorkWith.MdiParent = Me.MdiParent
							' Without an MDI parent it opens as a dialog.
							If Me.MdiParent.Site IsNot Nothing Then Me.MdiParent.Site.Container.Add(OLAKSICEWorkWith)
							OLAKSICEWorkWith.Show()

						Else
							OLAKSICEWorkWith.WorkWithController.AddTasks = True
							OLAKSICEWorkWith.ShowDialog()
							OLAKSICEWorkWith.Dispose()
						End If
					End If
			End Select
		End If
	End Sub

	Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)

		If Me.userControlDataGridGRUPEOLAKSICA.DataGrid.GridLoading Then
			Exit Sub
		End If


		' Acts only when both an active row and an active cell exist, and then opens the update
		' form.
		If Not Me.userControlDataGridGRUPEOLAKSICA.DataGrid.ActiveRow Is Nothing AndAlso
		   Not Me.userControlDataGridGRUPEOLAKSICA.DataGrid.ActiveCell Is Nothing Then
			'this will keep the same compoportment as when the user selects the row and press Enter
			Update_Click(sender, e)
		End If
	End Sub

	Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
		If Me.userControlDataGridGRUPEOLAKSICA.DataGrid.GridLoading Then
			Exit Sub
		End If


		' Delete opens the delete form, then makes the first row active again. Enter selects in
		' select mode; otherwise it opens the update form.
		If e.KeyCode = Keys.Delete Then
			Delete_Click(sender, e)
			DataGrid_SetFocus()
		ElseIf e.KeyCode = Keys.Enter Then
			If m_SelectRow Then
				Select_Click(sender, e)
			Else
				Update_Click(sender, e)
				Me.userControlDataGridGRUPEOLAKSICA.Focus()
			End If
		End If
	End Sub

	Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
		KeyDownEvents(sender, e)
	End Sub

	Private Sub KeyDownEvents(ByVal sender As Object, ByVal e As KeyEventArgs)
		If Me.userControlDataGridGRUPEOLAKSICA.DataGrid.GridLoading Then
			Exit Sub
		End If


		' Insert alone inserts and Ctrl+Insert copies; other modifiers do nothing but still focus
		' the grid. F2 updates, F4 prints and F12 exports.
		If e.KeyCode = Keys.Insert Then
			If e.Modifiers = Keys.None Then
				Insert_Click(sender, e)
			ElseIf e.Modifiers = Keys.Control Then
				InsertCopy_Click(sender, e)
			End If
			Me.userControlDataGridGRUPEOLAKSICA.Focus()
		ElseIf e.KeyCode = Keys.F2 Then
			Update_Click(sender, e)
			Me.userControlDataGridGRUPEOLAKSICA.Focus()

		ElseIf e.KeyCode = Keys.F4 Then
			Print(sender, e)
			DataGrid_SetFocus()

		ElseIf e.KeyCode = Keys.F12 Then
			SaveToExcel(Nothing, Nothing)
			Me.userControlDataGridGRUPEOLAKSICA.Focus()
		End If
	End Sub

	Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
		' Escape closes the form from any focused control and returns True, so the key goes no
		' further; other key-downs go to the base handler.
		If (msg.Msg = Win32.WM_KEYDOWN) Or (msg.Msg = Win32.WM_SYSKEYDOWN) Then
			Select Case keyData
				Case Keys.Escape
					Me.Close()
					Return True
			End Select

			'Overrides base
			Return MyBase.ProcessCmdKey(msg, keyData)
		End If
	End Function

	Private Sub DataGrid_SetFocus()
		' Makes the first row active when the grid has any rows.
		If Me.userControlDataGridGRUPEOLAKSICA.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridGRUPEOLAKSICA.DataGrid.Rows(0) Is Nothing Then
			Me.userControlDataGridGRUPEOLAKSICA.DataGrid.Rows(0).Activate()
		End If
	End Sub



	''' <summary>
	''' Each call rebuilds two groups, Tasks and Import/Export. The select item is visible only in
	''' select mode, and image values index imageListExplorerbar. The target bar is recorded in
	''' ultraExplorerWorkWith.
	''' </summary>
	Public Sub AddExplorerBarTasks(ByVal ultraExplorerBarExtern As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar)

		' Tasks
		Dim eBarGroupTasks As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()

		eBarGroupTasks.Text = m_Resources.GetString("Tasks")
		'   Item SELECT
		Dim eBarItemSEL As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
		eBarItemSEL.Tag = "SEL"
		eBarItemSEL.Text = m_Resources.GetString("toolSelect")
		eBarItemSEL.Visible = False
		eBarGroupTasks.Items.Add(eBarItemSEL)

		If m_SelectRow Then
			eBarItemSEL.Visible = True
			eBarItemSEL.Settings.AppearancesSmall.Appearance.Image = 4
			eBarItemSEL.Settings.AppearancesLarge.Appearance.Image = 4
		End If
		'   Item INSERT
		Dim eBarItemINS As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
		eBarItemINS.Tag = "INS"
		eBarItemINS.Text = "Insert - " & m_Resources.GetString("toolInsert")
		eBarGroupTasks.Items.Add(eBarItemINS)
		eBarItemINS.Settings.AppearancesSmall.Appearance.Image = 0
		eBarItemINS.Settings.AppearancesLarge.Appearance.Image = 0

		' Item InsertCopy
		Dim eBarItemInsertCopy As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
		eBarItemInsertCopy.Tag = "ICO"
		eBarItemInsertCopy.Text = m_Resources.GetString("toolCopy")
		eBarGroupTasks.Items.Add(eBarItemInsertCopy)
		eBarItemInsertCopy.Settings.AppearancesSmall.Appearance.Image = 12
		eBarItemInsertCopy.Settings.AppearancesLarge.Appearance.Image = 12

		'   Item UPDATE
		Dim eBarItemUPD As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
		eBarItemUPD.Tag = "UPD"
		' In select mode Enter selects a row, so the update item advertises F2 there and Enter
		' otherwise.
		If Me.WorkWithController.SelectRow Then
			eBarItemUPD.Text = "F2 - " & m_Resources.GetString("toolUpdate")
		Else
			eBarItemUPD.Text = "Enter - " & m_Resources.GetString("toolUpdate")
		End If

		eBarGroupTasks.Items.Add(eBarItemUPD)
		eBarItemUPD.Settings.AppearancesSmall.Appearance.Image = 1
		eBarItemUPD.Settings.AppearancesLarge.Appearance.Image = 1

		'   Item DELETE
		Dim eBarItemDLT As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
		eBarItemDLT.Tag = "DLT"
		eBarItemDLT.Text = "Delete - " & m_Resources.GetString("toolDelete")
		eBarGroupTasks.Items.Add(eBarItemDLT)
		eBarItemDLT.Settings.AppearancesSmall.Appearance.Image = 2
		eBarItemDLT.Settings.AppearancesLarge.Appearance.Image = 2
		'   Item PRINT
		Dim eBarItemPRN As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
		eBarItemPRN.Tag = "PRN"
		eBarItemPRN.Text = "F4 - " & m_Resources.GetString("toolPrint")
		eBarGroupTasks.Items.Add(eBarItemPRN)
		eBarItemPRN.Settings.AppearancesSmall.Appearance.Image = 5
		eBarItemPRN.Settings.AppearancesLarge.Appearance.Image = 5


		' IMPORT/EXPORT
		Dim eBarGroupImportExport As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
		eBarGroupImportExport.Text = m_Resources.GetString("toolImportExport")
		'   Item SAVE TO EXCEL
		Dim eBarItemSAX As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
		eBarItemSAX.Tag = "SAX"
		eBarItemSAX.Text = "F12 - " & m_Resources.GetString("toolSaveExcel")
		eBarGroupImportExport.Items.Add(eBarItemSAX)
		eBarItemSAX.Settings.AppearancesSmall.Appearance.Image = 8
		eBarItemSAX.Settings.AppearancesLarge.Appearance.Image = 8

		' Clearing first keeps repeated calls from Activated from duplicating the groups.
		ultraExplorerBarExtern.Groups.Clear()
		ultraExplorerBarExtern.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {eBarGroupTasks, eBarGroupImportExport})
		Me.ultraExplorerWorkWith = ultraExplorerBarExtern

	End Sub

	Private Sub GRUPEOLAKSICAWorkWith_Activated(ByVal sender As Object, ByVal e As System.EventArgs)
		' Rebuilds the task groups on each activation, so select-item visibility and captions
		' follow the current m_SelectRow.
		If Not ultraExplorerWorkWith Is Nothing Then
			AddExplorerBarTasks(ultraExplorerWorkWith)
		End If
	End Sub

End Class
