' Shows one table's rows in a read-only, filterable grid and runs insert, copy, update, delete,
' print and Excel export through a task bar, keys and double clicks. Load copies the settings of
' the shared WorkWithController into fields, builds the tasks, fills the grid and restores a saved
' layout. Editing always opens a modal editor form built for the chosen mode, then refills the
' grid. GetSelectedRow stores the current row in m_KeysRow, and copy, update, delete and the
' RADNIK item read it, so it must run first. In select mode, choosing a row hands it to the
' controller's FormState and RowSelected and closes the form.
Imports System.Resources
Imports NetAdvantage.Controllers
Imports NetAdvantage.Factories
Imports NetAdvantage.Helpers
Imports NetAdvantage.Components
Imports NetAdvantage.Forms
Public Class SKUPPOREZAIDOPRINOSAWorkWith
   ''' <summary>
   ''' Button of the last mouse press on the explorer bar; ItemClick acts only when it is Left, and
   ''' its default is None, so items do nothing until a left press has been seen.
   ''' </summary>
   Private m_LastMouseDown As System.Windows.Forms.MouseButtons

#Region " Declarations "
   ''' <summary>
   ''' Message box caption used by ShowMessage; it is set during Load, so messages shown earlier
   ''' have no caption.
   ''' </summary>
   Private m_FrameworkDescription As String
   ''' <summary>
   ''' Select-mode flag copied from the controller in Load; AddExplorerBarTasks and DataGrid_KeyDown
   ''' read it, so it must be copied before the tasks are built.
   ''' </summary>
   Private m_SelectRow As Boolean
   Private m_AddTasks As Boolean
   Private m_RowSelected As DataRow
   ''' <summary>
   ''' Row captured by GetSelectedRow and read by copy, update, delete and the RADNIK item; it keeps
   ''' the last captured row until the next successful capture.
   ''' </summary>
   Private m_KeysRow As DataRow
   Private m_FillByMethod As String = ""
   ''' <summary>
   ''' Row given as ForeignKeys to the insert forms and read by GetValueFromRow; it stays Nothing
   ''' unless the caller set FillByRow on the controller before Load.
   ''' </summary>
   Private m_FillByRow As DataRow

   ''' <summary>
   ''' Settings object that callers fill before the form loads; Load reads it once, so later changes
   ''' only reach the fields when the form is loaded again.
   ''' </summary>
   Private m_WorkWithController As WorkWithController = New WorkWithController()
#End Region

#Region " Resources "
   Private m_Resources As ResourceManager = Vallevan.Resources.ResourcesManager.Instance
#End Region 'Resources

#Region " Constructors "
   ''' <summary>
   ''' Both constructors turn AddTasks on, so Load builds the docked task pane unless a caller turns
   ''' it off before Load runs.
   ''' </summary>
   Public Sub New()
        InitializeComponent()
        m_WorkWithController.AddTasks = True
   End Sub

   ''' <summary>
   ''' bSelectMode goes into the controller, not into m_SelectRow; Load copies it across.
   ''' </summary>
   Public Sub New(ByVal bSelectMode As Boolean)
        InitializeComponent()
        m_WorkWithController.AddTasks = True
      m_WorkWithController.SelectRow = bSelectMode
   End Sub
#End Region

#Region " Properties "
   ''' <summary>
   ''' Replacing the controller before Load changes every setting Load reads; after a selection,
   ''' FormState.KeysRow on this object holds the chosen row.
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
   ''' Set by SelectRowEvent just before the form closes, so a caller reads it after the form has
   ''' closed; it stays Nothing if the form closes any other way.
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

#Region " Load Form "
   ''' <summary>
   ''' The form starts minimized while the grid and panes are built, and only gets its final state
   ''' at the end: a fixed tool window in select mode, maximized otherwise.
   ''' </summary>
   Private Sub SKUPPOREZAIDOPRINOSAWorkWith_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
      Me.WindowState = FormWindowState.Minimized
      m_SelectRow = WorkWithController.SelectRow
      m_AddTasks = WorkWithController.AddTasks
      m_FillByMethod = WorkWithController.FillByMethod
      m_FillByRow = WorkWithController.FillByRow

      ' Without the dock pane the tasks are still built on a new explorer bar; AddExplorerBarTasks
      ' keeps it in ultraExplorerWorkWith, so Activated rebuilds its groups.
      If Not m_AddTasks Then
         Dim UltraExplorerBar1 As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar

         AddHandler UltraExplorerBar1.ItemClick, AddressOf ultraExplorerBar1_ItemClick
         AddHandler UltraExplorerBar1.MouseDown, AddressOf ultraExplorerBar1_MouseDown
         AddHandler UltraExplorerBar1.KeyDown, AddressOf ultraExplorerBar1_KeyDown

         AddExplorerBarTasks(UltraExplorerBar1)
      End If

      LoadDockManager()

      m_FrameworkDescription = "Skupine poreza i doprinosa"

      ' Double clicking a row selects it in select mode and opens the update form otherwise.
      If m_SelectRow Then
         Me.Text = "  " & "Skupine poreza i doprinosa: " & m_Resources.GetString("Select")
         AddHandler Me.userControlDataGridSKUPPOREZAIDOPRINOSA.DataGrid.DoubleClickRow, AddressOf Select_Double_Click
      Else
         Me.Text = "  " & "Skupine poreza i doprinosa"
         AddHandler Me.userControlDataGridSKUPPOREZAIDOPRINOSA.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
      End If

      AddHandler Me.userControlDataGridSKUPPOREZAIDOPRINOSA.DataGrid.KeyDown, AddressOf DataGrid_KeyDown

      ' The grid allows no delete, update or add; all changes go through the editor form. The
      ' filter row set up here is the row EnterEditModeOnFilter activates.
      Me.userControlDataGridSKUPPOREZAIDOPRINOSA.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
      Me.userControlDataGridSKUPPOREZAIDOPRINOSA.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
      Me.userControlDataGridSKUPPOREZAIDOPRINOSA.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
      Me.userControlDataGridSKUPPOREZAIDOPRINOSA.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
      Me.userControlDataGridSKUPPOREZAIDOPRINOSA.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
      Me.userControlDataGridSKUPPOREZAIDOPRINOSA.DataGrid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
      Me.userControlDataGridSKUPPOREZAIDOPRINOSA.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Horizontal

      ' Hides every band except band 0; with three bands, bands 1 and 2 are hidden, and with one
      ' band the loop does not run.
      Dim iColIdx As Integer
      For iColIdx = 1 To Me.userControlDataGridSKUPPOREZAIDOPRINOSA.DataGrid.DisplayLayout.Bands.Count - 1
         Me.userControlDataGridSKUPPOREZAIDOPRINOSA.DataGrid.DisplayLayout.Bands(iColIdx).Hidden = True
      Next

      ' Data is filled before the layout is loaded, since the autosize fallback in
      ' UcitajGridLayout sizes columns by the visible rows.
      FillData()

      ' BeginInvoke queues the focus step so it runs after Load returns and the grid is shown; any
      ' exception from queuing is ignored.
      Try
         If m_SelectRow Then
            Me.userControlDataGridSKUPPOREZAIDOPRINOSA.DataGrid.BeginInvoke(New MethodInvoker(AddressOf EnterEditModeOnFilter))
         Else
            Me.userControlDataGridSKUPPOREZAIDOPRINOSA.DataGrid.BeginInvoke(New MethodInvoker(AddressOf SelectFirstRowInGrid))
         End If
      Catch ex As Exception

      End Try

      UcitajGridLayout()

      ' Reads the controller again rather than m_SelectRow; both hold the same value here because
      ' Load copied it earlier.
      If m_WorkWithController.SelectRow Then
         Me.WindowState = FormWindowState.Normal
         Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
      Else
         Me.WindowState = FormWindowState.Maximized
      End If

   End Sub

   ''' <summary>
   ''' Activates the first filter cell, enters edit mode and opens its dropdown, so a user can type
   ''' a filter as soon as the form appears.
   ''' </summary>
   Private Sub EnterEditModeOnFilter()
      Me.userControlDataGridSKUPPOREZAIDOPRINOSA.DataGrid.Focus()
      Me.userControlDataGridSKUPPOREZAIDOPRINOSA.DataGrid.ActiveCell = Me.userControlDataGridSKUPPOREZAIDOPRINOSA.DataGrid.Rows.FilterRow.Cells(0)
      Me.userControlDataGridSKUPPOREZAIDOPRINOSA.DataGrid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, False, False)
      Me.userControlDataGridSKUPPOREZAIDOPRINOSA.DataGrid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ToggleDropdown, False, False)
   End Sub

   ''' <summary>
   ''' For an empty grid GetRow returns no row, so the selection step is guarded by the Nothing
   ''' check.
   ''' </summary>
   Private Sub SelectFirstRowInGrid()
      Me.userControlDataGridSKUPPOREZAIDOPRINOSA.DataGrid.Focus()
      Me.userControlDataGridSKUPPOREZAIDOPRINOSA.DataGrid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid, False, False)
      Me.userControlDataGridSKUPPOREZAIDOPRINOSA.DataGrid.ActiveRow = Me.userControlDataGridSKUPPOREZAIDOPRINOSA.DataGrid.GetRow(Infragistics.Win.UltraWinGrid.ChildRow.First)
      If Not Me.userControlDataGridSKUPPOREZAIDOPRINOSA.DataGrid.ActiveRow Is Nothing Then
         Me.userControlDataGridSKUPPOREZAIDOPRINOSA.DataGrid.ActiveRow.Selected = True
      End If
   End Sub
#End Region

#Region " Closing Form "
   ''' <summary>
   ''' Filters are cleared before the layout is written, so SnimiGridLayout does not store them in
   ''' the file.
   ''' </summary>
   Private Sub SKUPPOREZAIDOPRINOSAWorkWith_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
      MakniFilter()
      SnimiGridLayout()

      ' Only a non-modal MDI child resets the parent's flag, which lets the parent open this form
      ' again.
      If Not Me.Modal Then
         ' U isto vrijeme moze biti prikazana samo
         ' jedna forma za tablicu SKUPPOREZAIDOPRINOSA
         DirectCast(Me.MdiParent, frmMain).m_bPrikazanoSKUPPOREZAIDOPRINOSA = False
      End If
   End Sub

   ''' <summary>
   ''' Reads the .lyt file from the program's startup folder when it exists; otherwise it autosizes
   ''' each band 0 column to its visible rows. Any error is ignored and the grid keeps its current
   ''' layout.
   ''' </summary>
   Private Sub UcitajGridLayout()
      Try
         If System.IO.File.Exists(Application.StartupPath & "\" & "SKUPPOREZAIDOPRINOSA.lyt") Then
            Using storage As New System.IO.FileStream(Application.StartupPath & "\" & "SKUPPOREZAIDOPRINOSA.lyt", System.IO.FileMode.Open, System.IO.FileAccess.Read)
               storage.Seek(0, System.IO.SeekOrigin.Begin)
               Me.userControlDataGridSKUPPOREZAIDOPRINOSA.DataGrid.DisplayLayout.Load(storage)
            End Using
         Else    ' AutoSize columns
            Dim column As Infragistics.Win.UltraWinGrid.UltraGridColumn
            For Each column In Me.userControlDataGridSKUPPOREZAIDOPRINOSA.DataGrid.DisplayLayout.Bands(0).Columns
               column.PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows, True)
            Next
         End If
      Catch ex As Exception

      End Try
   End Sub

   ''' <summary>
   ''' FileMode.Create replaces any earlier layout file; errors are ignored so closing the form is
   ''' never blocked.
   ''' </summary>
   Private Sub SnimiGridLayout()
      Try
         Using storage As New System.IO.FileStream(Application.StartupPath & "\" & "SKUPPOREZAIDOPRINOSA.lyt", System.IO.FileMode.Create)
            storage.Seek(0, System.IO.SeekOrigin.Begin)
            Me.userControlDataGridSKUPPOREZAIDOPRINOSA.DataGrid.DisplayLayout.Save(storage, Infragistics.Win.UltraWinGrid.PropertyCategories.All)
         End Using
      Catch ex As Exception
      End Try
   End Sub

   Private Sub MakniFilter()
      Dim band As Infragistics.Win.UltraWinGrid.UltraGridBand
      For Each band In Me.userControlDataGridSKUPPOREZAIDOPRINOSA.DataGrid.DisplayLayout.Bands
         band.ColumnFilters.ClearAllFilters()
      Next
   End Sub
#End Region

#Region " Load Dock Manager and ExplorerBar "
   ''' <summary>
   ''' Builds a left dock area holding one pane with a new explorer bar filled with the tasks;
   ''' dragging is turned off for the area. Nothing happens when m_AddTasks is False.
   ''' </summary>
   Private Sub LoadDockManager()
      If m_AddTasks Then
         Me.SuspendLayout()
         Dim dockAreaPaneLeft As Infragistics.Win.UltraWinDock.DockAreaPane
         Dim dockaTaskGroupPane As Infragistics.Win.UltraWinDock.DockableGroupPane
         Dim dockaPaneTasks As Infragistics.Win.UltraWinDock.DockableControlPane

         Dim UltraExplorerBar1 As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar

         UltraExplorerBar1.ImageListLarge = Me.imageListExplorerbar
         UltraExplorerBar1.ImageListSmall = Me.imageListExplorerbar
         UltraExplorerBar1.Name = "ultraExplorerBar1"

         dockaPaneTasks = New Infragistics.Win.UltraWinDock.DockableControlPane("explorerbar2", "Akcije", UltraExplorerBar1)

         dockaTaskGroupPane = New Infragistics.Win.UltraWinDock.DockableGroupPane()
         dockaTaskGroupPane.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.VerticalSplit
         dockaTaskGroupPane.Panes.Add(dockaPaneTasks)
         ' Fixed starting sizes in pixels: the area (194 wide) is a little wider than its group
         ' pane (189 wide), and both are 521 high.
         dockaTaskGroupPane.Size = New System.Drawing.Size(189, 521)

         dockAreaPaneLeft = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft)
         dockAreaPaneLeft.Panes.Add(dockaTaskGroupPane)
         dockAreaPaneLeft.Size = New System.Drawing.Size(194, 521)

         Me.ultraDockManager1.DockAreas.Add(dockAreaPaneLeft)

         UltraExplorerBar1.Dock = System.Windows.Forms.DockStyle.Fill
         UltraExplorerBar1.Visible = True

         dockAreaPaneLeft.DefaultPaneSettings.AllowDragging = Infragistics.Win.DefaultableBoolean.False
         AddExplorerBarTasks(UltraExplorerBar1)

         ' Only ItemClick and MouseDown are wired here; task keys reach KeyDownEvents through the
         ' grid and form handlers.
         AddHandler UltraExplorerBar1.ItemClick, AddressOf ultraExplorerBar1_ItemClick
         AddHandler UltraExplorerBar1.MouseDown, AddressOf ultraExplorerBar1_MouseDown

         ' DockAreas(0) is the first area of the dock manager, which is the one just added when it
         ' had no areas before.
         Me.ultraDockManager1.DockAreas(0).DefaultPaneSettings.AllowDragging = Infragistics.Win.DefaultableBoolean.False
         Me.ResumeLayout()
      End If
   End Sub
#End Region

#Region " Insert Form "
   ''' <summary>
   ''' Opens the editor in Insert mode with m_FillByRow as foreign keys; it needs no selected row.
   ''' The grid is refilled whether or not a row was saved.
   ''' </summary>
   Private Sub Insert_Click(ByVal sender As Object, ByVal e As System.EventArgs)
      Dim frmSKUPPOREZAIDOPRINOSAForm As New SKUPPOREZAIDOPRINOSAForm

      frmSKUPPOREZAIDOPRINOSAForm.SKUPPOREZAIDOPRINOSAController = New SKUPPOREZAIDOPRINOSAController
      frmSKUPPOREZAIDOPRINOSAForm.SKUPPOREZAIDOPRINOSAController.Mode = VallevanMode.Insert
      frmSKUPPOREZAIDOPRINOSAForm.SKUPPOREZAIDOPRINOSAController.ForeignKeys = m_FillByRow
      frmSKUPPOREZAIDOPRINOSAForm.ShowDialog()

      frmSKUPPOREZAIDOPRINOSAForm.Dispose()

      Me.Refresh()
      FillData()
   End Sub
#End Region

#Region " Insert Copy"
   ''' <summary>
   ''' Needs a selected row; the editor gets that row as KeysRow with CopyRows on, still in Insert
   ''' mode, so the copy is saved as a new row.
   ''' </summary>
   Private Sub InsertCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs)
      If Not GetSelectedRow() Then Exit Sub

      Dim frmSKUPPOREZAIDOPRINOSAForm As New SKUPPOREZAIDOPRINOSAForm

      frmSKUPPOREZAIDOPRINOSAForm.SKUPPOREZAIDOPRINOSAController = New SKUPPOREZAIDOPRINOSAController
      frmSKUPPOREZAIDOPRINOSAForm.SKUPPOREZAIDOPRINOSAController.Mode = VallevanMode.Insert
      frmSKUPPOREZAIDOPRINOSAForm.SKUPPOREZAIDOPRINOSAController.ForeignKeys = m_FillByRow
      frmSKUPPOREZAIDOPRINOSAForm.SKUPPOREZAIDOPRINOSAController.CopyRows = True
      frmSKUPPOREZAIDOPRINOSAForm.SKUPPOREZAIDOPRINOSAController.KeysRow = m_KeysRow
      frmSKUPPOREZAIDOPRINOSAForm.ShowDialog()

      frmSKUPPOREZAIDOPRINOSAForm.Dispose()

      Me.Refresh()
      FillData()
   End Sub
#End Region

#Region " Update Form "
   ''' <summary>
   ''' The editor opens only when a row is selected, but the grid is refreshed and refilled in both
   ''' cases.
   ''' </summary>
   Private Sub Update_Click(ByVal sender As Object, ByVal e As System.EventArgs)
      If GetSelectedRow() Then
         Dim frmSKUPPOREZAIDOPRINOSAForm As New SKUPPOREZAIDOPRINOSAForm

         frmSKUPPOREZAIDOPRINOSAForm.SKUPPOREZAIDOPRINOSAController = New SKUPPOREZAIDOPRINOSAController
         frmSKUPPOREZAIDOPRINOSAForm.SKUPPOREZAIDOPRINOSAController.Mode = VallevanMode.Update
         frmSKUPPOREZAIDOPRINOSAForm.SKUPPOREZAIDOPRINOSAController.KeysRow = m_KeysRow
         frmSKUPPOREZAIDOPRINOSAForm.ShowDialog()

         frmSKUPPOREZAIDOPRINOSAForm.Dispose()
      End If

      Me.Refresh()
      FillData()
   End Sub
#End Region

#Region " Delete Form "
   ''' <summary>
   ''' Same flow as update but in Delete mode; the editor form is where the delete is carried out.
   ''' </summary>
   Private Sub Delete_Click(ByVal sender As Object, ByVal e As System.EventArgs)
      If GetSelectedRow() Then
         Dim frmSKUPPOREZAIDOPRINOSAForm As New SKUPPOREZAIDOPRINOSAForm
         frmSKUPPOREZAIDOPRINOSAForm.SKUPPOREZAIDOPRINOSAController = New SKUPPOREZAIDOPRINOSAController
         frmSKUPPOREZAIDOPRINOSAForm.SKUPPOREZAIDOPRINOSAController.Mode = VallevanMode.Delete
         frmSKUPPOREZAIDOPRINOSAForm.SKUPPOREZAIDOPRINOSAController.KeysRow = m_KeysRow
         frmSKUPPOREZAIDOPRINOSAForm.ShowDialog()

         frmSKUPPOREZAIDOPRINOSAForm.Dispose()
      End If

      Me.Refresh()

      FillData()

   End Sub
#End Region

#Region " Refresh "
   ''' <summary>
   ''' Refresh and FillAll make the same FillData call and differ only in the FillByPage value set
   ''' on the grid before it.
   ''' </summary>
   Private Sub Refresh_Click(ByVal sender As Object, ByVal e As System.EventArgs)
      Me.userControlDataGridSKUPPOREZAIDOPRINOSA.DataGrid.FillByPage = True
      FillData()
   End Sub
#End Region

#Region " Fill All "
   Private Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
      Me.userControlDataGridSKUPPOREZAIDOPRINOSA.DataGrid.FillByPage = False
      FillData()
   End Sub
#End Region

#Region " Select "
   Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
      SelectRowEvent()
   End Sub

   Private Sub Select_Double_Click(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
      SelectRowEvent()
   End Sub
#End Region

#Region " Close "
   Private Sub Close_Click(ByVal sender As Object, ByVal e As System.EventArgs)
      Me.Close()
   End Sub
#End Region

#Region " Get Selected Row "
   ''' <summary>
   ''' CurrentRowIndex of -1 means no row; otherwise the index is looked up in the control's
   ''' DataView. When no row is current, the first row is activated before the message, so a second
   ''' try can succeed.
   ''' </summary>
   Private Function GetSelectedRow() As Boolean
      Dim selectedRowIndex As Integer = userControlDataGridSKUPPOREZAIDOPRINOSA.DataGrid.CurrentRowIndex

      If selectedRowIndex <> -1 Then
         m_KeysRow = userControlDataGridSKUPPOREZAIDOPRINOSA.DataView(selectedRowIndex).Row
         Return True
      Else
         SelectFirstRowInGrid()
         ShowMessage(m_Resources.GetString("NoRowSelected"))
         Return False
      End If
      End Function
#End Region

#Region " Fill "
   ' Fill each UserControlDataGrid
    Public Overridable Sub FillData()
        Try
            ' The fill method is always "Fill". Only Vallevan.Exception is caught and shown, and
            ' any other exception propagates to the caller.
            userControlDataGridSKUPPOREZAIDOPRINOSA.FillMethod = "Fill"
            userControlDataGridSKUPPOREZAIDOPRINOSA.Fill()

        Catch ex As Vallevan.Exception
            ShowMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Prefers the supertype column when m_FillByRow's table has it and falls back to fieldName
    ''' otherwise; m_FillByRow must be set, or the member access throws.
    ''' </summary>
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
        If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return m_FillByRow(fieldSuperTypeName)
        Else
            Return m_FillByRow(fieldName)
        End If
    End Function
#End Region

#Region " Select Row "
   ''' <summary>
   ''' Hands the current row to the controller's FormState and to RowSelected before closing, so
   ''' Closing still clears filters and saves the layout; with no current row it only shows a
   ''' message.
   ''' </summary>
   Private Sub SelectRowEvent()
      Dim selectedRowIndex As Integer = userControlDataGridSKUPPOREZAIDOPRINOSA.DataGrid.CurrentRowIndex

      If selectedRowIndex <> -1 Then
         Dim keysRow As DataRow = userControlDataGridSKUPPOREZAIDOPRINOSA.DataView(selectedRowIndex).Row

         With Me.WorkWithController.FormState
            .KeysRow = keysRow
         End With
         m_RowSelected = keysRow
         Me.Close()
      Else
         ShowMessage(m_Resources.GetString("NoRowSelected"))
      End If
   End Sub
#End Region

#Region " Print "
   Private Sub Print(ByVal sender As Object, ByVal e As System.EventArgs)
      userControlDataGridSKUPPOREZAIDOPRINOSA.DataGrid.PrintPreview()
   End Sub
#End Region

#Region " Save to Excel "
   ''' <summary>
   ''' When the dialog is confirmed, the grid is exported to the chosen file and Process.Start opens
   ''' it with the program the system associates with that file type.
   ''' </summary>
   Private Sub SaveToExcel(ByVal sender As Object, ByVal e As System.EventArgs)
      Dim SFD As New System.Windows.Forms.SaveFileDialog
      SFD.DefaultExt = "xls"
      SFD.Filter = "Excel file (*.xls)|*.xls"

      Dim result As DialogResult = SFD.ShowDialog()
      If result = DialogResult.OK Then
         ' Create the Excel exporter
         Dim excelExporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()

         ' Export the grid to the file and load in excel
         excelExporter.Export(userControlDataGridSKUPPOREZAIDOPRINOSA.DataGrid, SFD.FileName)
         System.Diagnostics.Process.Start(SFD.FileName)
      End If
      SFD.Dispose()

   End Sub
#End Region

#Region " Show Message "
   Private Sub ShowMessage(ByVal msg As String)
      MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
   End Sub
#End Region

#Region " Explorer Bar Events "
    Private Sub ultraExplorerBar1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        m_LastMouseDown = e.Button
    End Sub

    ''' <summary>
    ''' Ignores keys when another MDI child is active or the grid is still loading, then uses the
    ''' shared key mapping.
    ''' </summary>
    Private Sub ultraExplorerBar1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Ako forma nije aktivna, ne radim nista
        If Not Me.MdiParent Is Nothing Then
            If Me.MdiParent.ActiveMdiChild IsNot Me Then
                Exit Sub
            End If
        End If

        If userControlDataGridSKUPPOREZAIDOPRINOSA.DataGrid.GridLoading Then Exit Sub
        KeyDownEvents(sender, e)
    End Sub

    ''' <summary>
    ''' Items react only when this form is the active MDI child, the grid is not loading and the
    ''' last press was a left click, so a right click never runs a task.
    ''' </summary>
    Private Sub ultraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs)
        ' Ako forma nije aktivna, ne radim nista
        If Not Me.MdiParent Is Nothing Then
            If Me.MdiParent.ActiveMdiChild IsNot Me Then
                Exit Sub
            End If
        End If

        If userControlDataGridSKUPPOREZAIDOPRINOSA.DataGrid.GridLoading Then Exit Sub

        If m_LastMouseDown <> MouseButtons.Left Then Exit Sub

        ' Items whose Tag is not a string are ignored, and a string that matches no case falls
        ' through with no action.
        If TypeOf e.Item.Tag Is String Then ' Control Buttons
            Dim tag As String = CType(e.Item.Tag, String)

            Select Case tag
                Case "DLT" : Delete_Click(sender, e)
                Case "UPD" : Update_Click(sender, e)
                Case "INS" : Insert_Click(sender, e)
                Case "ICO" : InsertCopy_Click(sender, e)
                Case "REF" : Refresh_Click(sender, e)
                Case "FIL" : FillAll(sender, e)
                Case "SEL" : Select_Click(sender, e)
                Case "CLS" : Close_Click(sender, e)
                Case "PRN" : Print(sender, e)
                Case "SAX" : SaveToExcel(sender, e)
                ' Opens the RADNIK list filtered by the selected row, passing a fill method name
                ' and the row as FillByRow.
                Case "RADNIK"
                    If GetSelectedRow() Then
                        Dim RADNIKWorkWith As New RADNIKWorkWith

                        RADNIKWorkWith.WorkWithController.FillByMethod = "FillByRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA"
                        RADNIKWorkWith.WorkWithController.FillByRow = m_KeysRow

                        ' The AddColumnName extended property is set on the DataColumn, so it
                        ' stays on the shared table for every row, not just this one.
                        If m_KeysRow.Table.Columns.Contains("IDSKUPPOREZAIDOPRINOSA") Then
                            m_KeysRow.Table.Columns("IDSKUPPOREZAIDOPRINOSA").ExtendedProperties("AddColumnName") = "RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA"
                        End If
                        If m_KeysRow.Table.Columns.Contains("NAZIVSKUPPOREZAIDOPRINOSA") Then
                            m_KeysRow.Table.Columns("NAZIVSKUPPOREZAIDOPRINOSA").ExtendedProperties("AddColumnName") = "RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA"
                        End If

                        ' Inside an MDI parent the new list opens as a non-modal child and joins
                        ' the parent's site container when there is one; without a parent it opens
                        ' as a modal dialog with tasks and is disposed when closed.
                        If Not Me.MdiParent Is Nothing Then
                            RADNIKWorkWith.MdiParent = Me.MdiParent
                            If Me.MdiParent.Site IsNot Nothing Then Me.MdiParent.Site.Container.Add(RADNIKWorkWith)
                            RADNIKWorkWith.Show()
                        Else
                            RADNIKWorkWith.WorkWithController.AddTasks = True
                            RADNIKWorkWith.ShowDialog()
                            RADNIKWorkWith.Dispose()
                        End If
                    End If

            End Select
        End If
    End Sub
#End Region

#Region " DataGrid Events "
   ''' <summary>
   ''' Opens update only when both an active row and an active cell exist, so a double click on a
   ''' header or empty space does nothing.
   ''' </summary>
   Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
      If userControlDataGridSKUPPOREZAIDOPRINOSA.DataGrid.GridLoading Then Exit Sub
      If Not Me.userControlDataGridSKUPPOREZAIDOPRINOSA.DataGrid.ActiveRow Is Nothing AndAlso _
         Not Me.userControlDataGridSKUPPOREZAIDOPRINOSA.DataGrid.ActiveCell Is Nothing Then
         Update_Click(sender, e)
      End If
   End Sub

   ''' <summary>
   ''' Delete starts the delete flow and then activates the first row; Enter selects in select mode
   ''' and opens update otherwise.
   ''' </summary>
   Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
      If userControlDataGridSKUPPOREZAIDOPRINOSA.DataGrid.GridLoading Then Exit Sub

      If e.KeyCode = Keys.Delete Then
         Delete_Click(sender, e)
         DataGrid_SetFocus()
      ElseIf e.KeyCode = Keys.Enter Then
         If m_SelectRow Then
            Select_Click(sender, e)
         Else
            Update_Click(sender, e)
            Me.userControlDataGridSKUPPOREZAIDOPRINOSA.Focus()
         End If
      End If
   End Sub
#End Region

#Region " Form KeyDown "
   Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
      KeyDownEvents(sender, e)
   End Sub

   ''' <summary>
   ''' Plain Insert inserts and Ctrl+Insert copies; with any other modifier, such as Shift+Insert,
   ''' neither runs, but focus still moves to the grid. F2 updates, F4 prints and F12 exports.
   ''' </summary>
   Private Sub KeyDownEvents(ByVal sender As Object, ByVal e As KeyEventArgs)
      If userControlDataGridSKUPPOREZAIDOPRINOSA.DataGrid.GridLoading Then Exit Sub

      If e.KeyCode = Keys.Insert Then
         If e.Modifiers = Keys.None Then Insert_Click(sender, e)
         If e.Modifiers = Keys.Control Then InsertCopy_Click(sender, e)
         Me.userControlDataGridSKUPPOREZAIDOPRINOSA.Focus()
      ElseIf e.KeyCode = Keys.F2 Then
         Update_Click(sender, e)
         Me.userControlDataGridSKUPPOREZAIDOPRINOSA.Focus()
      ElseIf e.KeyCode = Keys.F4 Then
         Print(sender, e)
         DataGrid_SetFocus()
      ElseIf e.KeyCode = Keys.F12 Then
         SaveToExcel(Nothing, Nothing)
         Me.userControlDataGridSKUPPOREZAIDOPRINOSA.Focus()
      End If
   End Sub
#End Region

#Region "Escape "
   ''' <summary>
   ''' Escape on a key-down or system key-down message closes the form and returns True so no
   ''' control handles it. Other keys go to the base class, and other messages return Nothing, which
   ''' becomes False.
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
      Else
         Return Nothing
      End If
   End Function
#End Region

#Region " Set Focus on First Row "
   ''' <summary>
   ''' Activates the first row only when the grid has rows, leaving an empty grid as it is.
   ''' </summary>
   Private Sub DataGrid_SetFocus()
      If Me.userControlDataGridSKUPPOREZAIDOPRINOSA.DataGrid.Rows.Count > 0 Then
         If Not Me.userControlDataGridSKUPPOREZAIDOPRINOSA.DataGrid.Rows(0) Is Nothing Then
            Me.userControlDataGridSKUPPOREZAIDOPRINOSA.DataGrid.Rows(0).Activate()
         End If
      End If
   End Sub
#End Region

#Region "Add XplorerBar Groups"
   ''' <summary>
   ''' Builds two groups, tasks and export, and replaces every group on the given bar, so calling it
   ''' again, as Activated does, does not duplicate items. The bar is kept in ultraExplorerWorkWith.
   ''' </summary>
   Public Sub AddExplorerBarTasks(ByVal ultraExplorerBarExtern As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar)
      Dim ultraExplorerBarGroupTasks As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
      ultraExplorerBarGroupTasks.Text = m_Resources.GetString("Tasks")

      Dim ultraExplorerBarItem As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem

      ultraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
      ultraExplorerBarItem.Tag = "SEL"
      ultraExplorerBarItem.Text = m_Resources.GetString("toolSelect")
      ultraExplorerBarItem.Visible = False
      ultraExplorerBarGroupTasks.Items.Add(ultraExplorerBarItem)
      ' The select item is always added but shown only in select mode, so its position in the
      ' group stays the same.
      If m_SelectRow Then
         ultraExplorerBarItem.Visible = True
         ultraExplorerBarItem.Settings.AppearancesSmall.Appearance.Image = 4
         ultraExplorerBarItem.Settings.AppearancesLarge.Appearance.Image = 4
      End If

      ultraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
      ultraExplorerBarItem.Tag = "INS"
      ultraExplorerBarItem.Text = "Insert" & " - " & m_Resources.GetString("toolInsert")
      ultraExplorerBarGroupTasks.Items.Add(ultraExplorerBarItem)
      ultraExplorerBarItem.Settings.AppearancesSmall.Appearance.Image = 0
      ultraExplorerBarItem.Settings.AppearancesLarge.Appearance.Image = 0

      ultraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
      ultraExplorerBarItem.Tag = "ICO"
      ultraExplorerBarItem.Text = m_Resources.GetString("toolCopy")
      ultraExplorerBarGroupTasks.Items.Add(ultraExplorerBarItem)
      ultraExplorerBarItem.Settings.AppearancesSmall.Appearance.Image = 12
      ultraExplorerBarItem.Settings.AppearancesLarge.Appearance.Image = 12

      ultraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
      ultraExplorerBarItem.Tag = "UPD"
      ' The update label names the key that opens update: F2 in select mode, because there Enter
      ' selects, and Enter otherwise, as in DataGrid_KeyDown.
      If Me.WorkWithController.SelectRow Then
         ultraExplorerBarItem.Text = "F2" & " - " & m_Resources.GetString("toolUpdate")
      Else
         ultraExplorerBarItem.Text = "Enter" & " - " & m_Resources.GetString("toolUpdate")
      End If
      ultraExplorerBarGroupTasks.Items.Add(ultraExplorerBarItem)
      ultraExplorerBarItem.Settings.AppearancesSmall.Appearance.Image = 1
      ultraExplorerBarItem.Settings.AppearancesLarge.Appearance.Image = 1


      ultraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
      ultraExplorerBarItem.Tag = "DLT"
      ultraExplorerBarItem.Text = "Delete" & " - " & m_Resources.GetString("toolDelete")
      ultraExplorerBarGroupTasks.Items.Add(ultraExplorerBarItem)
      ultraExplorerBarItem.Settings.AppearancesSmall.Appearance.Image = 2
      ultraExplorerBarItem.Settings.AppearancesLarge.Appearance.Image = 2

      ultraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
      ultraExplorerBarItem.Tag = "PRN"
      ultraExplorerBarItem.Text = "F4" & " - " & m_Resources.GetString("toolPrint")
      ultraExplorerBarGroupTasks.Items.Add(ultraExplorerBarItem)
      ultraExplorerBarItem.Settings.AppearancesSmall.Appearance.Image = 5
      ultraExplorerBarItem.Settings.AppearancesLarge.Appearance.Image = 5

      Dim ultraExplorerBarGroupExcel As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
      ultraExplorerBarGroupExcel.Text = m_Resources.GetString("toolImportExport")

      ultraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
      ultraExplorerBarItem.Tag = "SAX"
      ultraExplorerBarItem.Text = "F12" & " - " & m_Resources.GetString("toolSaveExcel")
      ultraExplorerBarGroupExcel.Items.Add(ultraExplorerBarItem)
      ultraExplorerBarItem.Settings.AppearancesSmall.Appearance.Image = 8
      ultraExplorerBarItem.Settings.AppearancesLarge.Appearance.Image = 8

      ' Clearing first drops the groups of any earlier build before the new ones are added.
      ultraExplorerBarExtern.Groups.Clear()
      ultraExplorerBarExtern.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {ultraExplorerBarGroupTasks, ultraExplorerBarGroupExcel})

      ultraExplorerWorkWith = ultraExplorerBarExtern
   End Sub

   ''' <summary>
   ''' Last bar filled by AddExplorerBarTasks; it stays Nothing until Load builds one.
   ''' </summary>
   Private WithEvents ultraExplorerWorkWith As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar

   ''' <summary>
   ''' Rebuilds the task groups each time the form is activated, so item texts and the select item's
   ''' visibility are read again from the resources and m_SelectRow.
   ''' </summary>
   Private Sub SKUPPOREZAIDOPRINOSAWorkWith_Activated(ByVal sender As Object, ByVal e As System.EventArgs)
      If Not ultraExplorerWorkWith Is Nothing Then AddExplorerBarTasks(ultraExplorerWorkWith)
   End Sub
#End Region

End Class
