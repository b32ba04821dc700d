' A list window for VRSTAOBUSTAVE records, showing a grid with in-place editing switched off and a
' task pane whose items and shortcut keys act on the current row. Insert, copy, update and delete
' each open VRSTAOBUSTAVEForm modally and then reload the grid. Settings arrive through
' WorkWithController (select mode, whether to build a docked task pane, fill method, parent row)
' and are copied into fields during Load. Those copies must exist before the task pane is built,
' because item visibility and labels depend on them. In select mode a chosen row is stored in
' RowSelected and the controller's FormState.KeysRow, and the form closes. The grid layout is read
' from a .lyt file next to the executable on load and written back, without filters, when the form
' closes.
Option Strict On
Option Explicit On 

Imports System
Imports System.IO
Imports System.Data
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Resources
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinExplorerBar

Imports GarraBexComponents
Imports Vallevan.Framework
Imports Vallevan.Resources
Imports Vallevan.Framework.Exception

Public Class VRSTAOBUSTAVEWorkWith

#Region " Windows Form Designer generated code "

       ''' <summary>
       ''' Button of the most recent mouse press on the task pane. ItemClick checks it so that only
       ''' left-button clicks run a task.
       ''' </summary>
       Private m_LastMouseDown As MouseButtons

       ''' <summary>
       ''' Field initializers have already created m_WorkWithController when this body runs, so
       ''' AddTasks can be set on it directly. AddTasks True makes Load build the docked task pane.
       ''' </summary>
       Public Sub New()
           MyBase.New()

           'This call is required by the Windows Form Designer.
           InitializeComponent()

           m_WorkWithController.AddTasks = True

       End Sub
       ''' <summary>
       ''' Same as the default constructor, but a True bSelectMode also puts the controller in
       ''' select mode. Load turns that into the visible Select task, the Select title, and row
       ''' selection on double-click and Enter.
       ''' </summary>
       Public Sub New(ByVal bSelectMode As Boolean)
           MyBase.New()

           InitializeComponent()

           m_WorkWithController.AddTasks = True
           m_WorkWithController.SelectRow = bSelectMode

       End Sub

       ''' <summary>
       ''' Load reads its settings from whichever controller is current when Load runs. Assigning a
       ''' new controller after construction therefore drops the AddTasks and SelectRow values the
       ''' constructors set.
       ''' </summary>
       Public Property WorkWithController() As WorkWithController
           Get
               Return m_WorkWithController
           End Get
           Set(ByVal Value As WorkWithController)
               m_WorkWithController = Value
           End Set
       End Property

       ''' <summary>
       ''' Set by SelectRowEvent just before the form closes, and left Nothing if the form is closed
       ''' any other way. A caller that used ShowDialog in select mode can test it to see whether a
       ''' row was chosen.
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

	''' <summary>
	''' Caption for every ShowMessage box, assigned during Load.
	''' </summary>
	Dim m_FrameworkDescription As String
	''' <summary>
	''' Copies of the controller settings taken in Load. Later handlers read these copies, not the
	''' controller.
	''' </summary>
	Dim m_SelectRow As Boolean
	Dim m_AddTasks As Boolean

	Dim m_RowSelected As DataRow
	''' <summary>
	''' Row behind the grid's current row, as found by the last successful GetSelectedRow. The copy,
	''' update, delete and OBUSTAVA actions pass it on, which is why each of them calls
	''' GetSelectedRow first.
	''' </summary>
	Dim m_KeysRow As DataRow

	Dim m_FillByMethod As String = ""
	''' <summary>
	''' Parent row supplied by the controller, or Nothing when none was given. New records receive
	''' it as ForeignKeys, and GetValueFromRow reads from it.
	''' </summary>
	Dim m_FillByRow As DataRow

	Dim m_WorkWithController As New WorkWithController

#Region " Add Components to Form "

	Private m_Resources As System.Resources.ResourceManager = ValleVan.Resources.ResourcesManager.Instance

	''' <summary>
	''' Explorer bar last filled by AddExplorerBarTasks; the Activated handler rebuilds its groups.
	''' </summary>
	Private WithEvents ultraExplorerWorkWith As UltraExplorerBar

#End Region

       Private Sub VRSTAOBUSTAVEWorkWith_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
           ' Starts minimized so the window is not shown at full size while the grid is set up and
           ' filled. The final window state is set at the end of this method.
           Me.WindowState = FormWindowState.Minimized
           ' These copies must be taken before LoadDockManager runs, because AddExplorerBarTasks
           ' reads m_SelectRow to decide whether the Select item is visible.
           m_SelectRow = Me.WorkWithController.SelectRow
           m_AddTasks = Me.WorkWithController.AddTasks
           m_FillByMethod = Me.WorkWithController.FillByMethod
           m_FillByRow = Me.WorkWithController.FillByRow

           ' Without a docked pane the task groups are still built, on a bar the dock manager does
           ' not host. That bar becomes ultraExplorerWorkWith and gets all three handlers,
           ' including KeyDown.
           If Not m_AddTasks Then
               Dim ubarExtern As New UltraExplorerBar
               AddHandler ubarExtern.ItemClick, AddressOf ultraExplorerBar1_ItemClick
               AddHandler ubarExtern.MouseDown, AddressOf ultraExplorerBar1_MouseDown
               AddHandler ubarExtern.KeyDown, AddressOf ultraExplorerBar1_KeyDown
               AddExplorerBarTasks(ubarExtern)
           End If
           LoadDockManager()

           m_FrameworkDescription = "VRSTAOBUSTAVE"

           ' Select mode makes a double-click choose the row and close the form instead of opening
           ' the update form. DataGrid_KeyDown splits the Enter key the same way.
           If m_SelectRow Then
               Me.Text = "  VRSTAOBUSTAVE: " & m_Resources.GetString("Select")
               AddHandler Me.userControlDataGridVRSTAOBUSTAVE.DataGrid.DoubleClickRow, AddressOf Me.Select_Double_Click
           Else
               Me.Text = "  VRSTAOBUSTAVE"
               AddHandler Me.userControlDataGridVRSTAOBUSTAVE.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
           End If
           AddHandler Me.userControlDataGridVRSTAOBUSTAVE.DataGrid.KeyDown, AddressOf Me.DataGrid_KeyDown

           ' Rows cannot be deleted, edited or added in the grid itself; every change goes through
           ' VRSTAOBUSTAVEForm. Clicking a header sorts by that one column, and a filter row
           ' appears above the data.
           userControlDataGridVRSTAOBUSTAVE.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
           userControlDataGridVRSTAOBUSTAVE.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
           userControlDataGridVRSTAOBUSTAVE.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
           userControlDataGridVRSTAOBUSTAVE.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle

           userControlDataGridVRSTAOBUSTAVE.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
           userControlDataGridVRSTAOBUSTAVE.DataGrid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow

           userControlDataGridVRSTAOBUSTAVE.DataGrid.DisplayLayout.ViewStyleBand = ViewStyleBand.Horizontal

           ' Band 0 holds the listed rows, and every child band from index 1 up is hidden. With a
           ' single band the loop runs zero times (1 To 0).
           Dim f As Integer
           For f = 1 To userControlDataGridVRSTAOBUSTAVE.DataGrid.DisplayLayout.Bands.Count - 1
               userControlDataGridVRSTAOBUSTAVE.DataGrid.DisplayLayout.Bands(f).Hidden = True
           Next

           ' Data is loaded before the deferred calls below are queued, so those calls act on
           ' filled rows.
           FillData()

           ' BeginInvoke queues the call on the grid's message loop, so it runs only after Load
           ' has returned. The empty Catch lets Load carry on if the call cannot be queued.
           Try
               If m_SelectRow Then
                   userControlDataGridVRSTAOBUSTAVE.DataGrid.BeginInvoke(New MethodInvoker(AddressOf EnterEditModeOnFilter)) 'Set filter on first colummn and enter On Edit Mode
               Else
                   userControlDataGridVRSTAOBUSTAVE.DataGrid.BeginInvoke(New MethodInvoker(AddressOf SelectFirstRowInGrid))
               End If
           Catch ex As Exception
           End Try

           'Ucitaj Grid layout , jasi od sirine kolumni, kod nekih kolumni skroz su sirine bile potrgane.
           UcitajGridLayout()

           'if form will be open In Select Mode then form state must be set to Normal
           If m_WorkWithController.SelectRow Then
               ' Select mode shows a normal-size, fixed tool window; otherwise the window is
               ' maximized.
               Me.WindowState = FormWindowState.Normal
               Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
           Else
               Me.WindowState = FormWindowState.Maximized
           End If
       End Sub
       ''' <summary>
       ''' Used in select mode. It puts the cursor in edit mode in the first filter-row cell, then
       ''' runs the grid's Paste action, so any text on the clipboard is pasted into that filter
       ''' cell.
       ''' </summary>
       Private Sub EnterEditModeOnFilter()
           userControlDataGridVRSTAOBUSTAVE.DataGrid.Focus()
           userControlDataGridVRSTAOBUSTAVE.DataGrid.ActiveCell = userControlDataGridVRSTAOBUSTAVE.DataGrid.DisplayLayout.Rows.FilterRow.Cells(0)
           userControlDataGridVRSTAOBUSTAVE.DataGrid.PerformAction(UltraGridAction.EnterEditMode, False, False)
           userControlDataGridVRSTAOBUSTAVE.DataGrid.PerformAction(UltraGridAction.Paste, False, False)
       End Sub
       ''' <summary>
       ''' Makes the first top-level row active and selected. The Nothing check skips selection when
       ''' no row could be activated, as on an empty grid.
       ''' </summary>
       Private Sub SelectFirstRowInGrid()
           userControlDataGridVRSTAOBUSTAVE.DataGrid.Focus()
           userControlDataGridVRSTAOBUSTAVE.DataGrid.PerformAction(UltraGridAction.ActivateCell, False, False)
           userControlDataGridVRSTAOBUSTAVE.DataGrid.ActiveRow = userControlDataGridVRSTAOBUSTAVE.DataGrid.GetRow(ChildRow.First)
           If Not userControlDataGridVRSTAOBUSTAVE.DataGrid.ActiveRow Is Nothing Then
               userControlDataGridVRSTAOBUSTAVE.DataGrid.ActiveRow.Selected = True
           End If
       End Sub

       ''' <summary>
       ''' Filters are cleared before the layout is saved with all property categories, so the
       ''' stored layout does not bring them back on the next open.
       ''' </summary>
       Private Sub VRSTAOBUSTAVEWorkWith_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
           MakniFilter()
		SnimiGridLayout()
		'make sure that only one tool window of the same type is opened in mdi child
		If Not Me.Modal Then
			' Only a non-modal window, one shown as an MDI child, resets the frmMain flag. A
			' window shown with ShowDialog has Modal True and skips this step.
			CType(Me.MdiParent, frmMain).m_bPrikazanoVRSTAOBUSTAVE = False
		End If
       End Sub
       ''' <summary>
       ''' Runs at the end of Load, after the grid has been configured and filled, so a saved layout
       ''' is applied over those settings. Without a saved file, each column of band 0 is sized to
       ''' fit its visible rows instead. Any failure is swallowed and the grid keeps its current
       ''' layout.
       ''' </summary>
       Private Sub UcitajGridLayout()
           Try
               If File.Exists(Application.StartupPath & "\VRSTAOBUSTAVE.lyt") Then
                   Using fs As New FileStream((Application.StartupPath & "\VRSTAOBUSTAVE.lyt"), FileMode.Open, FileAccess.Read)
                       fs.Seek(0, SeekOrigin.Begin)
                       userControlDataGridVRSTAOBUSTAVE.DataGrid.DisplayLayout.Load(fs)
                   End Using
			Else
				Dim c As Infragistics.Win.UltraWinGrid.UltraGridColumn
				For Each c In userControlDataGridVRSTAOBUSTAVE.DataGrid.DisplayLayout.Bands(0).Columns
					c.PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows, True)
				Next
			End If
		Catch ex As Exception
			'Pribjeno je napravio novi fajl dok je jos bio Open.
			'Ignore Exception - Vratit ce ponovo Default-ni Gird Layout
		End Try
	End Sub
	''' <summary>
	''' FileMode.Create makes a new file or truncates the existing one before the layout is written.
	''' Any error is swallowed, so a failed save does not stop the form from closing.
	''' </summary>
	Private Sub SnimiGridLayout()
		Try
			Using fs As New FileStream(Application.StartupPath & "\VRSTAOBUSTAVE.lyt", FileMode.Create)
				fs.Seek(0, SeekOrigin.Begin)
				userControlDataGridVRSTAOBUSTAVE.DataGrid.DisplayLayout.Save(fs, Infragistics.Win.UltraWinGrid.PropertyCategories.All)
			End Using
		Catch ex As Exception
		End Try
	End Sub
	''' <summary>
	''' Clears the column filters of every band, including the hidden child bands.
	''' </summary>
	Private Sub MakniFilter()
		Dim band As Infragistics.Win.UltraWinGrid.UltraGridBand
		For Each band In userControlDataGridVRSTAOBUSTAVE.DataGrid.DisplayLayout.Bands
			band.ColumnFilters.ClearAllFilters()
		Next
	End Sub

	''' <summary>
	''' Runs only when m_AddTasks is set. It builds a new explorer bar, hosts it in a tab-style
	''' group pane inside a new left dock area, and fills it with the task groups.
	''' </summary>
	Private Sub LoadDockManager()
		If Me.m_AddTasks Then
			' Layout is suspended while the panes are built and resumed at the end of the If
			' block.
			Me.SuspendLayout()

			Dim ubarExtern As New UltraExplorerBar
			Dim dockAreaPaneAlready As DockAreaPane
			ubarExtern.ImageListLarge = imageListExplorerbar
			ubarExtern.ImageListSmall = imageListExplorerbar
			ubarExtern.Name = "ultraExplorerBar1"
			' Pane key "explorerbar2", caption "Akcije", with the new bar as its content.
			Dim dockableControlPaneExplorerBar As New DockableControlPane("explorerbar2", "Akcije", ubarExtern)
			Dim dockableGroupPaneExplorerBar As New DockableGroupPane
			dockableGroupPaneExplorerBar.ChildPaneStyle = ChildPaneStyle.TabGroup
			dockableGroupPaneExplorerBar.Panes.Add(dockableControlPaneExplorerBar)
			' The group pane is 189 wide and the dock area 194 wide, both 521 high.
			dockableGroupPaneExplorerBar.Size = New System.Drawing.Size(189, 521)
			dockAreaPaneAlready = New DockAreaPane(DockedLocation.DockedLeft)
			dockAreaPaneAlready.Panes.Add(dockableGroupPaneExplorerBar)
			dockAreaPaneAlready.Size = New System.Drawing.Size(194, 521)

			ultraDockManager1.DockAreas.Add(dockAreaPaneAlready)

			ubarExtern.Dock = DockStyle.Fill
			ubarExtern.Visible = True
               
               ' Dragging is switched off for the new area and for DockAreas(0). These are the
               ' same area unless the dock manager already held another one.
               dockAreaPaneAlready.DefaultPaneSettings.AllowDragging = DefaultableBoolean.False

               AddExplorerBarTasks(ubarExtern)

               ' Only ItemClick and MouseDown are attached here; this bar gets no KeyDown handler.
               AddHandler ubarExtern.ItemClick, AddressOf ultraExplorerBar1_ItemClick
               AddHandler ubarExtern.MouseDown, AddressOf ultraExplorerBar1_MouseDown

               ultraDockManager1.DockAreas(0).DefaultPaneSettings.AllowDragging = DefaultableBoolean.False

               Me.ResumeLayout()
           End If
       End Sub
       ''' <summary>
       ''' Insert needs no selected row. The edit form runs modally and is disposed, then the grid
       ''' reloads so the new record appears. ForeignKeys receives m_FillByRow, which is Nothing
       ''' unless a parent row was supplied.
       ''' </summary>
       Private Sub Insert_Click(ByVal sender As Object, ByVal e As EventArgs)
           Dim frmInsert As New VRSTAOBUSTAVEForm
           frmInsert.VRSTAOBUSTAVEController = New VRSTAOBUSTAVEController
           frmInsert.VRSTAOBUSTAVEController.Mode = VallevanMode.Insert

           frmInsert.VRSTAOBUSTAVEController.ForeignKeys = m_FillByRow

           frmInsert.ShowDialog()
           frmInsert.Dispose()
           Me.Refresh()
           FillData()
       End Sub
       ''' <summary>
       ''' Like Insert, but only when a current row exists: it passes that row as KeysRow with
       ''' CopyRows set. The grid reloads only when a row was found.
       ''' </summary>
       Private Sub InsertCopy_Click(ByVal sender As Object, ByVal e As EventArgs)
           If GetSelectedRow() Then
               Dim frmInsert As New VRSTAOBUSTAVEForm
               frmInsert.VRSTAOBUSTAVEController = New VRSTAOBUSTAVEController
               frmInsert.VRSTAOBUSTAVEController.Mode = VallevanMode.Insert

               frmInsert.VRSTAOBUSTAVEController.ForeignKeys = m_FillByRow

               frmInsert.VRSTAOBUSTAVEController.CopyRows = True
               frmInsert.VRSTAOBUSTAVEController.KeysRow = m_KeysRow

               frmInsert.ShowDialog()
               frmInsert.Dispose()
               Me.Refresh()
               FillData()
           End If
       End Sub
       ''' <summary>
       ''' Opens the edit form in Update mode for the current row. Unlike InsertCopy, the grid
       ''' reloads even when no row was selected and only the message was shown.
       ''' </summary>
       Private Sub Update_Click(ByVal sender As Object, ByVal e As EventArgs)
           If GetSelectedRow() Then
               Dim frmUpdate As New VRSTAOBUSTAVEForm
               frmUpdate.VRSTAOBUSTAVEController = New VRSTAOBUSTAVEController
               frmUpdate.VRSTAOBUSTAVEController.Mode = VallevanMode.Update

               frmUpdate.VRSTAOBUSTAVEController.KeysRow = m_KeysRow

               frmUpdate.ShowDialog()
               frmUpdate.Dispose()
           End If

           Me.Refresh()
           Me.FillData()
       End Sub
       ''' <summary>
       ''' Same flow as Update but in Delete mode. Whether a record is removed depends on the edit
       ''' form; this method only reloads afterwards.
       ''' </summary>
       Private Sub Delete_Click(ByVal sender As Object, ByVal e As EventArgs)
           If GetSelectedRow() Then
               Dim frmDelete As New VRSTAOBUSTAVEForm
               frmDelete.VRSTAOBUSTAVEController = New VRSTAOBUSTAVEController
               frmDelete.VRSTAOBUSTAVEController.Mode = VallevanMode.Delete

               frmDelete.VRSTAOBUSTAVEController.KeysRow = m_KeysRow

               frmDelete.ShowDialog()
               frmDelete.Dispose()
           End If

           Me.Refresh()
           Me.FillData()
       End Sub
       ''' <summary>
       ''' Sets the grid's FillByPage to True before reloading; FillAll below sets it to False
       ''' before its reload.
       ''' </summary>
       Private Sub Refresh_Click(ByVal sender As Object, ByVal e As EventArgs)
           userControlDataGridVRSTAOBUSTAVE.DataGrid.FillByPage = True
           Me.FillData()
       End Sub
       Private Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
           userControlDataGridVRSTAOBUSTAVE.DataGrid.FillByPage = False
           Me.FillData()
       End Sub

       ''' <summary>
       ''' Menu and double-click both end in SelectRowEvent.
       ''' </summary>
       Private Sub Select_Click(ByVal sender As Object, ByVal e As EventArgs)
           SelectRowEvent()
       End Sub
       Private Sub Select_Double_Click(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs)
           SelectRowEvent()
       End Sub
       Private Sub Close_Click(ByVal sender As Object, ByVal e As EventArgs)
           Me.Close()
       End Sub

       ''' <summary>
       ''' On success, stores the current row in m_KeysRow and returns True. The index is applied to
       ''' the control's DataView, so it must be a position in that view. With no current row (-1),
       ''' the first row is activated, a message is shown and False is returned, and callers skip
       ''' their dialog.
       ''' </summary>
       Private Function GetSelectedRow() As Boolean
           Dim iCurrentRowIndex As Integer = userControlDataGridVRSTAOBUSTAVE.DataGrid.CurrentRowIndex
           If iCurrentRowIndex = -1 Then
               SelectFirstRowInGrid()
               'No row Is selected in datagrid
               ShowMessage(m_Resources.GetString("NoRowSelected"))
               Return False
           End If

           m_KeysRow = CType(userControlDataGridVRSTAOBUSTAVE.DataView(iCurrentRowIndex), DataRowView).Row
           Return True
       End Function
	''' <summary>
	''' Only Vallevan exceptions are caught and shown. Any other exception reaches the caller.
	''' </summary>
	Public Overridable Sub FillData()
		' FillMethod is set to "Fill" before every load.
		Try
			userControlDataGridVRSTAOBUSTAVE.FillMethod = "Fill"
			userControlDataGridVRSTAOBUSTAVE.Fill()
		Catch ex As Vallevan.Exception
			ShowMessage(ex.Message)
			Return
		End Try
	End Sub
       ''' <summary>
       ''' Prefers the column named fieldSuperTypeName when m_FillByRow's table has it. For example,
       ''' ("A", "B") returns row("A") if column A exists, otherwise row("B"). If B is missing too,
       ''' the DataRow indexer throws. m_FillByRow must not be Nothing.
       ''' </summary>
       Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
           If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
               Return m_FillByRow(fieldSuperTypeName)
           End If
           Return m_FillByRow(fieldName)
       End Function
       ''' <summary>
       ''' The row at the current index goes into FormState.KeysRow and m_RowSelected before Close,
       ''' so both are set by the time ShowDialog returns to the caller. With no current row, only
       ''' the message is shown and the form stays open.
       ''' </summary>
       Private Sub SelectRowEvent()
           Dim iCurrentRowIndex As Integer = userControlDataGridVRSTAOBUSTAVE.DataGrid.CurrentRowIndex
           If iCurrentRowIndex <> -1 Then
               Dim rowSelected As DataRow
               rowSelected = CType(userControlDataGridVRSTAOBUSTAVE.DataView(iCurrentRowIndex), DataRowView).Row
               WorkWithController.FormState.KeysRow = rowSelected
               m_RowSelected = rowSelected
               Me.Close()
           Else
               'No row Is selected in datagrid
               ShowMessage(m_Resources.GetString("NoRowSelected"))
           End If
       End Sub

       ''' <summary>
       ''' Opens the grid's print preview; printing goes through that preview.
       ''' </summary>
       Private Sub Print(ByVal sender As Object, ByVal e As EventArgs)
           userControlDataGridVRSTAOBUSTAVE.DataGrid.PrintPreview()
       End Sub
       ''' <summary>
       ''' Cancelling the dialog exports nothing. After a save, Process.Start opens the new file
       ''' with the program the system associates with .xls. The dialog is disposed in both cases.
       ''' </summary>
       Private Sub SaveToExcel(ByVal sender As Object, ByVal e As EventArgs)
           Dim saveFile As New SaveFileDialog()
           saveFile.DefaultExt = "xls"
           saveFile.Filter = "Excel file (*.xls)|*.xls"
           If saveFile.ShowDialog = DialogResult.OK Then
               Dim excelExporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
               excelExporter.Export(userControlDataGridVRSTAOBUSTAVE.DataGrid, saveFile.FileName)
               System.Diagnostics.Process.Start(saveFile.FileName)
           End If
           saveFile.Dispose()
       End Sub
       ''' <summary>
       ''' Informational OK box titled with m_FrameworkDescription.
       ''' </summary>
       Private Sub ShowMessage(ByVal msg As String)
           MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
       End Sub

#Region "Explorerbar Events"

       Private Sub ultraExplorerBar1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
           m_LastMouseDown = e.Button
       End Sub

       ''' <summary>
       ''' Ignored while another MDI child is active or the grid is loading. Otherwise the key is
       ''' routed through the same shortcut handling as Form_KeyDown.
       ''' </summary>
       Private Sub ultraExplorerBar1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
           If Not Me.MdiParent Is Nothing AndAlso Not Me.MdiParent.ActiveMdiChild Is Me Then
               Return
           ElseIf userControlDataGridVRSTAOBUSTAVE.DataGrid.GridLoading Then
               Return
           Else
               'ULTRA WIN toolbar eats the KeyDown.Event so that I cannot find a way how to 
               'send it to parent form of UltraWinToolbarManager.        
               KeyDownEvents(sender, e)
           End If
       End Sub

       ''' <summary>
       ''' Applies the same two guards, then dispatches on the item's Tag.
       ''' </summary>
       Private Sub ultraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs)
           If Not Me.MdiParent Is Nothing AndAlso Not Me.MdiParent.ActiveMdiChild Is Me Then
               Return
           ElseIf userControlDataGridVRSTAOBUSTAVE.DataGrid.GridLoading Then
               Return
           Else
               ' A task runs only when the last press on the bar was the left button and the Tag
               ' is a String. Right-clicking an item therefore does nothing.
               If m_LastMouseDown = Windows.Forms.MouseButtons.Left AndAlso TypeOf e.Item.Tag Is String Then
                   Dim itemKey As String = CStr(e.Item.Tag)
                   Select Case itemKey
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
                       ' Opens OBUSTAVAWorkWith for the current row, telling its controller to
                       ' fill with "FillByVRSTAOBUSTAVE" and m_KeysRow as the parent row. Inside
                       ' an MDI parent it opens as a non-modal sibling child, added to the
                       ' parent's container when the parent is sited. Otherwise it runs modally
                       ' with its own task pane and is disposed when it returns.
                       Case "OBUSTAVA"
                           If GetSelectedRow() = True Then
                               Dim frmTool As New OBUSTAVAWorkWith
                               frmTool.WorkWithController.FillByMethod = "FillByVRSTAOBUSTAVE"
                               frmTool.WorkWithController.FillByRow = m_KeysRow
                               If Not Me.MdiParent Is Nothing Then
                                   frmTool.MdiParent = Me.MdiParent
                                   If Me.MdiParent.Site IsNot Nothing Then Me.MdiParent.Site.Container.Add(frmTool)
                                   frmTool.Show()
                               Else
                                   frmTool.WorkWithController.AddTasks = True
                                   frmTool.ShowDialog()
                                   frmTool.Dispose()
                               End If
                           End If
                   End Select
               End If
           End If
       End Sub

#End Region

       ''' <summary>
       ''' Attached only outside select mode. Opens the update form only when the grid has both an
       ''' active row and an active cell.
       ''' </summary>
       Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
           If userControlDataGridVRSTAOBUSTAVE.DataGrid.GridLoading Then
               Return
           ElseIf Not userControlDataGridVRSTAOBUSTAVE.DataGrid.ActiveRow Is Nothing AndAlso Not userControlDataGridVRSTAOBUSTAVE.DataGrid.ActiveCell Is Nothing Then
			Update_Click(sender, e)
		End If
	End Sub
	''' <summary>
	''' Delete runs Delete_Click, then activates the first row again. Enter chooses the row in
	''' select mode; otherwise it opens the update form and returns focus to the grid control.
	''' </summary>
	Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
		If userControlDataGridVRSTAOBUSTAVE.DataGrid.GridLoading Then
               Return
		ElseIf e.KeyCode = Keys.Delete Then
			Delete_Click(sender, e)
			DataGrid_SetFocus()
		ElseIf e.KeyCode = Keys.Enter Then
               If m_SelectRow Then
                   Select_Click(sender, e)
               Else
                   Update_Click(sender, e)
                   userControlDataGridVRSTAOBUSTAVE.Focus()
               End If
           End If
       End Sub
       ''' <summary>
       ''' Forwards form key presses to the shared shortcut handling.
       ''' </summary>
       Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
           KeyDownEvents(sender, e)
       End Sub

       ''' <summary>
       ''' Insert alone adds a record and Ctrl+Insert copies one. Insert with any other modifier,
       ''' such as Shift+Insert, runs nothing but still moves focus. F2 updates, F4 prints and F12
       ''' exports, and each shortcut then returns focus to the grid.
       ''' </summary>
       Private Sub KeyDownEvents(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
           If userControlDataGridVRSTAOBUSTAVE.DataGrid.GridLoading Then
               Return
           ElseIf e.KeyCode = Keys.Insert Then
               If e.Modifiers = Keys.None Then 'Insert key Is pressed
                   Insert_Click(sender, e)
               ElseIf e.Modifiers = Keys.Control Then 'CTRL+Insert key Is pressed
                   InsertCopy_Click(sender, e)
               End If
			userControlDataGridVRSTAOBUSTAVE.Focus()
		ElseIf e.KeyCode = Keys.F2 Then
			Update_Click(sender, e)
			userControlDataGridVRSTAOBUSTAVE.Focus()
		ElseIf e.KeyCode = Keys.F4 Then
			Print(sender, e)
			DataGrid_SetFocus()
		ElseIf e.KeyCode = Keys.F12 Then
			SaveToExcel(Nothing, Nothing)
			userControlDataGridVRSTAOBUSTAVE.Focus()
		End If
	End Sub
	''' <summary>
	''' Escape on a key-down message closes the form and returns True, so the key goes no further.
	''' Other keys go to the base class. For any other message kind the function returns False, the
	''' Boolean default.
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
       ''' Activates the first row when the grid has rows; does nothing on an empty grid.
       ''' </summary>
       Private Sub DataGrid_SetFocus()
           If userControlDataGridVRSTAOBUSTAVE.DataGrid.Rows.Count > 0 AndAlso Not userControlDataGridVRSTAOBUSTAVE.DataGrid.Rows(0) Is Nothing Then
               userControlDataGridVRSTAOBUSTAVE.DataGrid.Rows(0).Activate()
           End If
       End Sub

       ''' <summary>
       ''' Builds a Tasks group and an import/export group on the bar passed in. Each item's Tag is
       ''' the key that ultraExplorerBar1_ItemClick dispatches on, and each Image value is an index
       ''' into the bar's image lists.
       ''' </summary>
       Public Sub AddExplorerBarTasks(ByVal ultraExplorerBarExtern As UltraExplorerBar)

           Dim ultraExplorerBarGroupTasks As New UltraExplorerBarGroup
           ultraExplorerBarGroupTasks.Text = m_Resources.GetString("Tasks")
           Dim ultraExplorerBarGroupImportExport As UltraExplorerBarGroup

           Dim ultraExplorerBarItemSelect As New UltraExplorerBarItem
           ultraExplorerBarItemSelect.Tag = "SEL"
           ultraExplorerBarItemSelect.Text = m_Resources.GetString("toolSelect")
           ultraExplorerBarItemSelect.Visible = False
           ultraExplorerBarGroupTasks.Items.Add(ultraExplorerBarItemSelect)
           ' The Select item is always added but is visible only in select mode.
           If m_SelectRow Then
               ultraExplorerBarItemSelect.Visible = True
               ultraExplorerBarItemSelect.Settings.AppearancesSmall.Appearance.Image = 4
               ultraExplorerBarItemSelect.Settings.AppearancesLarge.Appearance.Image = 4
           End If

           Dim ultraExplorerBarItemInsert As New UltraExplorerBarItem
           ultraExplorerBarItemInsert.Tag = "INS"
           ultraExplorerBarItemInsert.Text = "Insert - " & m_Resources.GetString("toolInsert")
           ultraExplorerBarGroupTasks.Items.Add(ultraExplorerBarItemInsert)
           ultraExplorerBarItemInsert.Settings.AppearancesSmall.Appearance.Image = 0
           ultraExplorerBarItemInsert.Settings.AppearancesLarge.Appearance.Image = 0

           Dim ultraExplorerBarItemInsertCopy As New UltraExplorerBarItem
           ultraExplorerBarItemInsertCopy.Tag = "ICO"
           ultraExplorerBarItemInsertCopy.Text = m_Resources.GetString("toolCopy")
           ultraExplorerBarGroupTasks.Items.Add(ultraExplorerBarItemInsertCopy)
           ultraExplorerBarItemInsertCopy.Settings.AppearancesSmall.Appearance.Image = 12
           ultraExplorerBarItemInsertCopy.Settings.AppearancesLarge.Appearance.Image = 12

           Dim ultraExplorerBarItemUpdate As New UltraExplorerBarItem
           ultraExplorerBarItemUpdate.Tag = "UPD"
           ' The Update label shows F2 in select mode, where Enter chooses a row, and Enter
           ' otherwise. This matches DataGrid_KeyDown and KeyDownEvents.
           If WorkWithController.SelectRow Then
               ultraExplorerBarItemUpdate.Text = "F2 - " & m_Resources.GetString("toolUpdate")
           Else
               ultraExplorerBarItemUpdate.Text = "Enter - " & m_Resources.GetString("toolUpdate")
           End If
           ultraExplorerBarGroupTasks.Items.Add(ultraExplorerBarItemUpdate)
           ultraExplorerBarItemUpdate.Settings.AppearancesSmall.Appearance.Image = 1
           ultraExplorerBarItemUpdate.Settings.AppearancesLarge.Appearance.Image = 1

           Dim ultraExplorerBarItemDelete As New UltraExplorerBarItem
           ultraExplorerBarItemDelete.Tag = "DLT"
           ultraExplorerBarItemDelete.Text = "Delete - " & m_Resources.GetString("toolDelete")
           ultraExplorerBarGroupTasks.Items.Add(ultraExplorerBarItemDelete)
           ultraExplorerBarItemDelete.Settings.AppearancesSmall.Appearance.Image = 2
           ultraExplorerBarItemDelete.Settings.AppearancesLarge.Appearance.Image = 2

           Dim ultraExplorerBarItemPrint As New UltraExplorerBarItem
           ultraExplorerBarItemPrint.Tag = "PRN"
           ultraExplorerBarItemPrint.Text = "F4 - " & m_Resources.GetString("toolPrint")
           ultraExplorerBarGroupTasks.Items.Add(ultraExplorerBarItemPrint)
           ultraExplorerBarItemPrint.Settings.AppearancesSmall.Appearance.Image = 5
           ultraExplorerBarItemPrint.Settings.AppearancesLarge.Appearance.Image = 5

           ultraExplorerBarGroupImportExport = New UltraExplorerBarGroup
           ultraExplorerBarGroupImportExport.Text = m_Resources.GetString("toolImportExport")
           Dim ultraExplorerBarItemSaveToExcel As New UltraExplorerBarItem
           ultraExplorerBarItemSaveToExcel.Tag = "SAX"
           ultraExplorerBarItemSaveToExcel.Text = "F12 - " & m_Resources.GetString("toolSaveExcel")
           ultraExplorerBarGroupImportExport.Items.Add(ultraExplorerBarItemSaveToExcel)
           ultraExplorerBarItemSaveToExcel.Settings.AppearancesSmall.Appearance.Image = 8
           ultraExplorerBarItemSaveToExcel.Settings.AppearancesLarge.Appearance.Image = 8

           ' Existing groups are cleared first, so repeated calls from the Activated handler
           ' replace the groups instead of stacking copies.
           ultraExplorerBarExtern.Groups.Clear()
           ultraExplorerBarExtern.Groups.AddRange(New UltraExplorerBarGroup() {ultraExplorerBarGroupTasks, ultraExplorerBarGroupImportExport})
           ' The bar passed in becomes ultraExplorerWorkWith, the one rebuilt on activation.
           Me.ultraExplorerWorkWith = ultraExplorerBarExtern
       End Sub

	''' <summary>
	''' Rebuilds the task groups each time the form is activated, once a bar has been stored.
	''' </summary>
	Private Sub VRSTAOBUSTAVEWorkWith_Activated(ByVal sender As Object, ByVal e As System.EventArgs)
		If Not Me.ultraExplorerWorkWith Is Nothing Then
			Me.AddExplorerBarTasks(Me.ultraExplorerWorkWith)
		End If
	End Sub
End Class
