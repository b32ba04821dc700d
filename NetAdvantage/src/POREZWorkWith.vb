' Shows the "Porezi" records in a read-only grid, either for browsing and maintaining them or, in
' select mode, for picking one row to hand back to the caller. Load copies its settings from the
' WorkWithController, builds the docked task panel, configures and fills the grid, and then
' restores the saved layout. Task links, keys and double-clicks all lead to the Insert, Update and
' Delete handlers. Each of these opens a modal POREZForm whose POREZController is set to the
' matching mode, then refills the grid. Closing clears the column filters and saves the grid
' layout to POREZ.lyt in the startup folder.
Option Strict On
Option Explicit On

Imports System.IO
Imports System.Data.SqlClient
Imports System.Resources
Imports System.Reflection
Imports ValleVan.Win.WinHelper
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars

Imports GarraBexComponents

Public Class POREZWorkWith
    Inherits System.Windows.Forms.Form

#Region " Vars "

    ''' <summary>
    ''' Set to "Porezi" on Load and used by ShowMessage as the caption of every message box.
    ''' </summary>
    Private m_FrameworkDescription As String
    ''' <summary>
    ''' Copied from the controller on Load. It switches the title, the double-click handler, the
    ''' Enter key action, the initial focus target and whether the Select link is visible.
    ''' </summary>
    Private m_SelectRow As Boolean
    ''' <summary>
    ''' Copied from the controller on Load. When True, LoadDockManager builds the docked task panel;
    ''' when False, Load creates its own bar and also wires KeyDown on it.
    ''' </summary>
    Private m_AddTasks As Boolean
    Private m_RowSelected As DataRow
    ''' <summary>
    ''' Filled by GetSelectedRow with the DataRow behind the grid's current row, then passed as
    ''' KeysRow to the copy, update and delete dialogs.
    ''' </summary>
    Private m_KeysRow As DataRow
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Copied from the controller on Load. It is passed as ForeignKeys to the insert dialogs and
    ''' read by GetValueFromRow, so it may be Nothing when the caller sets no parent row.
    ''' </summary>
    Private m_FillByRow As DataRow
    ''' <summary>
    ''' The constructors write AddTasks and SelectRow to this default instance. Load reads whichever
    ''' controller is set when it runs, so replacing it after construction drops those values.
    ''' </summary>
    Private m_WorkWithController As WorkWithController = New WorkWithController

    Private m_Resources As ResourceManager = Vallevan.Resources.ResourcesManager.Instance

    ''' <summary>
    ''' The bar last filled by AddExplorerBarTasks. Activated rebuilds its groups each time the form
    ''' becomes active.
    ''' </summary>
    Private WithEvents ultraExplorerWorkWith As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar

#End Region

#Region " Constructors "

    ''' <summary>
    ''' Browse-mode constructor: turns on the docked task panel and leaves SelectRow at whatever the
    ''' controller already holds.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        WorkWithController.AddTasks = True
    End Sub

    ''' <summary>
    ''' Pass True to open the form as a picker: Enter, double-click and the Select link then return
    ''' a row instead of editing it.
    ''' </summary>
    Public Sub New(ByVal bSelectMode As Boolean)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

        WorkWithController.AddTasks = True
        WorkWithController.SelectRow = bSelectMode
    End Sub

#End Region

#Region "Properties"

    ''' <summary>
    ''' Load reads SelectRow, AddTasks, FillByMethod and FillByRow from this controller, and
    ''' SelectRowEvent writes the chosen row to its FormState.KeysRow.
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
    ''' Set by SelectRowEvent just before the form closes, so a caller can read it after ShowDialog
    ''' returns. It stays Nothing if the form closes without a selection.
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

#Region " Form "

    ''' <summary>
    ''' Settings must be copied from the controller before anything else, because
    ''' AddExplorerBarTasks and LoadDockManager read m_SelectRow and m_AddTasks. The window stays
    ''' minimized during setup and gets its final state at the end.
    ''' </summary>
    Private Sub POREZWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Hide form.
        Me.WindowState = FormWindowState.Minimized

        ' Get parameters from controller class
        m_SelectRow = Me.WorkWithController.SelectRow
        m_AddTasks = Me.WorkWithController.AddTasks
        m_FillByMethod = Me.WorkWithController.FillByMethod
        m_FillByRow = Me.WorkWithController.FillByRow

        ' Load Toolbar

        Dim ultraExplorerBar1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        ' Without the docked panel, a separate bar gets the tasks plus click, mouse-down and key
        ' handlers.
        If Not m_AddTasks Then
            ultraExplorerBar1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
            AddHandler ultraExplorerBar1.ItemClick, AddressOf ultraExplorerBar1_ItemClick
            AddHandler ultraExplorerBar1.MouseDown, AddressOf ultraExplorerBar1_MouseDown
            AddHandler ultraExplorerBar1.KeyDown, AddressOf ultraExplorerBar1_KeyDown
            AddExplorerBarTasks(ultraExplorerBar1)
        End If

        LoadDockManager()

        ' Assigning the date can raise ValueChanged, whose handler passes it to the grid as
        ' DatumObracuna and fills the grid once before FillData runs below.
        dateCB.Value = System.DateTime.Now

        ' Title
        ' ---------------------------
        m_FrameworkDescription = "Porezi"
        ' In select mode a double-click picks the row; otherwise it opens the row for update.
        If m_SelectRow Then

            ' Add captions
            Me.Text = "  Porezi" + ": " + m_Resources.GetString("Select")

            ' Add double click event here
            AddHandler Me.userControlDataGridPOREZ.DataGrid.DoubleClickRow, AddressOf Me.Select_Double_Click
        Else
            Me.Text = "  Porezi"
            AddHandler Me.userControlDataGridPOREZ.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
        End If
        AddHandler Me.userControlDataGridPOREZ.DataGrid.KeyDown, AddressOf Me.DataGrid_KeyDown

        ' The grid itself accepts no edits; every change goes through the POREZForm dialogs.
        ' Sorting and the filter row stay available.
        Me.userControlDataGridPOREZ.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
        Me.userControlDataGridPOREZ.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
        Me.userControlDataGridPOREZ.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.userControlDataGridPOREZ.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

        Me.userControlDataGridPOREZ.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True

        Me.userControlDataGridPOREZ.DataGrid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Me.userControlDataGridPOREZ.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Horizontal


        ' Hide all not visible bands
        Dim i As Integer
        ' Only band 0 stays visible. With a single band the loop runs zero times.
        For i = 1 To CInt(Me.userControlDataGridPOREZ.DataGrid.DisplayLayout.Bands.Count - 1)
            Me.userControlDataGridPOREZ.DataGrid.DisplayLayout.Bands(i).Hidden = True
        Next

        ' Fill grid
        FillData()

        Try
            ' ovo je dodano zato da se postavi filter i da se u grid unosi preko unosa u polje, a ne preko dugmeta
            If m_SelectRow Then

                ' BeginInvoke queues the focus change until Load has finished and the grid is on
                ' screen, so it is not overridden by the rest of setup. Any exception from queuing
                ' it is ignored so that Load continues.
                Me.userControlDataGridPOREZ.DataGrid.BeginInvoke(New MethodInvoker(AddressOf Me.EnterEditModeOnFilter))
            Else
                Me.userControlDataGridPOREZ.DataGrid.BeginInvoke(New MethodInvoker(AddressOf Me.SelectFirstRowInGrid))
            End If
        Catch ex As Exception
        End Try

        ' Runs after the fill, so that the auto-resize fallback can measure the rows that are now
        ' visible.
        UcitajGridLayout()

        ' ovo je dodano zato da se select oknu da normalan izgled, a ne maximiziran
        If Me.WorkWithController.SelectRow Then
            Me.WindowState = FormWindowState.Normal
            Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
        Else
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub

    ''' <summary>
    ''' Focuses the grid and activates the first filter-row cell in edit mode, then tabs once, so
    ''' that typing goes into the filter cell that follows it.
    ''' </summary>
    Private Sub EnterEditModeOnFilter()
        Me.userControlDataGridPOREZ.DataGrid.Focus()
        Me.userControlDataGridPOREZ.DataGrid.ActiveCell = Me.userControlDataGridPOREZ.DataGrid.Rows.FilterRow.Cells(0)
        Me.userControlDataGridPOREZ.DataGrid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, False, False)
        Me.userControlDataGridPOREZ.DataGrid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.NextCellByTab, False, False)
    End Sub


    ''' <summary>
    ''' Activates the first row and marks it selected; on an empty grid ActiveRow stays Nothing and
    ''' nothing is selected.
    ''' </summary>
    Private Sub SelectFirstRowInGrid()
        Me.userControlDataGridPOREZ.DataGrid.Focus()

        Me.userControlDataGridPOREZ.DataGrid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid, False, False)
        Me.userControlDataGridPOREZ.DataGrid.ActiveRow = Me.userControlDataGridPOREZ.DataGrid.GetRow(Infragistics.Win.UltraWinGrid.ChildRow.First)
        If Not Me.userControlDataGridPOREZ.DataGrid.ActiveRow Is Nothing Then
            Me.userControlDataGridPOREZ.DataGrid.ActiveRow.Selected = True
        End If
    End Sub

    Private Sub POREZWorkWith_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Filters are cleared before the layout is saved, so the saved layout does not carry them
        ' into the next opening.
        MakniFilter()
        SnimiGridLayout()
        ' A non-modal instance must have a frmMain as its MdiParent; its m_bPrikazanoPOREZ flag is
        ' reset here.
        If Not Me.Modal Then
            CType(Me.MdiParent, frmMain).m_bPrikazanoPOREZ = False
        End If
    End Sub
    ''' <summary>
    ''' Loads POREZ.lyt from the startup folder when it exists; otherwise it auto-sizes the band 0
    ''' columns to the visible rows. Any error is swallowed, so the grid keeps the layout set up in
    ''' Load.
    ''' </summary>
    Private Sub UcitajGridLayout()
        Try
            If File.Exists(System.Windows.Forms.Application.StartupPath + "\POREZ.lyt") Then
                Using m_FileStream As FileStream = New FileStream(System.Windows.Forms.Application.StartupPath + "\POREZ.lyt", FileMode.Open, FileAccess.Read)
                    m_FileStream.Seek(0, SeekOrigin.Begin)
                    Me.userControlDataGridPOREZ.DataGrid.DisplayLayout.Load(m_FileStream)
                End Using
            Else
                Dim col As Infragistics.Win.UltraWinGrid.UltraGridColumn
                For Each col In Me.userControlDataGridPOREZ.DataGrid.DisplayLayout.Bands(0).Columns
                    col.PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows, True)
                Next
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' A write failure is swallowed, so the Closing handler still completes.
    ''' </summary>
    Private Sub SnimiGridLayout()
        Try
            ' FileMode.Create truncates an existing file, so each close replaces the previously
            ' saved layout entirely.
            Using m_FileStream2 As FileStream = New FileStream(System.Windows.Forms.Application.StartupPath + "\POREZ.lyt", FileMode.Create)
                m_FileStream2.Seek(0, SeekOrigin.Begin)
                Me.userControlDataGridPOREZ.DataGrid.DisplayLayout.Save(m_FileStream2, Infragistics.Win.UltraWinGrid.PropertyCategories.All)
            End Using
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Clears the column filters on every band, including the hidden child bands.
    ''' </summary>
    Private Sub MakniFilter()

        Dim band As Infragistics.Win.UltraWinGrid.UltraGridBand
        For Each band In Me.userControlDataGridPOREZ.DataGrid.DisplayLayout.Bands
            band.ColumnFilters.ClearAllFilters()
        Next
    End Sub
    ''' <summary>
    ''' Builds the right-docked "Akcije" pane around a new explorer bar, using the same image list
    ''' for large and small icons. It does nothing when m_AddTasks is False.
    ''' </summary>
    Private Sub LoadDockManager()

        If m_AddTasks Then

            Me.SuspendLayout()

            Dim ultraExplorerBar1 As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
            ultraExplorerBar1.ImageListLarge = Me.imageListExplorerbar
            ultraExplorerBar1.ImageListSmall = Me.imageListExplorerbar
            ultraExplorerBar1.Name = "ultraExplorerBar1"


            ' Pane key "explorerbar2"; the caption "Akcije" is shown as the pane title.
            Dim dockableWindow2 As New Infragistics.Win.UltraWinDock.DockableControlPane("explorerbar2", "Akcije", ultraExplorerBar1)
            Dim dockableGroupPane As New Infragistics.Win.UltraWinDock.DockableGroupPane
            dockableGroupPane.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.VerticalSplit
            dockableGroupPane.Panes.Add(dockableWindow2)

            dockableGroupPane.Size = New System.Drawing.Size(189, 521)
            Dim targetDockArea As New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedRight)
            targetDockArea.Panes.Add(dockableGroupPane)

            ' The dock area is made 5 pixels wider than the group pane inside it (194 against
            ' 189), with both 521 high.
            targetDockArea.Size = New System.Drawing.Size(194, 521)
            Me.ultraDockManager1.DockAreas.Add(targetDockArea)

            ultraExplorerBar1.Dock = System.Windows.Forms.DockStyle.Fill
            ultraExplorerBar1.Visible = True

            targetDockArea.DefaultPaneSettings.AllowDragging = DefaultableBoolean.False

            ' Besides filling in the tasks, this records the bar in ultraExplorerWorkWith so that
            ' Activated can rebuild it.
            AddExplorerBarTasks(ultraExplorerBar1)

            ' Only click and mouse-down handlers are attached here; unlike the bar built in Load,
            ' this one gets no KeyDown handler.
            AddHandler ultraExplorerBar1.ItemClick, AddressOf Me.ultraExplorerBar1_ItemClick
            AddHandler ultraExplorerBar1.MouseDown, AddressOf Me.ultraExplorerBar1_MouseDown

            Me.ultraDockManager1.DockAreas(0).DefaultPaneSettings.AllowDragging = DefaultableBoolean.False
            Me.ResumeLayout()
        End If

    End Sub

#End Region

#Region " ToolBar "

    ''' <summary>
    ''' Opens the dialog in Insert mode with m_FillByRow as its foreign keys, then refills the grid
    ''' so the new record appears. No grid selection is needed.
    ''' </summary>
    Private Sub Insert_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim newPOREZForm As New POREZForm
        newPOREZForm.POREZController = New POREZController
        newPOREZForm.POREZController.Mode = VallevanMode.Insert
        newPOREZForm.POREZController.ForeignKeys = m_FillByRow
        newPOREZForm.ShowDialog()
        newPOREZForm.Dispose()

        ' ovo je dodano zato sto se nakon insert-a positions filter gubio (u buildu)
        Me.Refresh()
        FillData()
    End Sub

    ''' <summary>
    ''' Needs a current row, whose keys the dialog copies from (CopyRows). Without one,
    ''' GetSelectedRow shows a message, and nothing opens or refreshes.
    ''' </summary>
    Private Sub InsertCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        If GetSelectedRow() Then
            Dim newPOREZForm As New POREZForm
            newPOREZForm.POREZController = New POREZController
            newPOREZForm.POREZController.Mode = VallevanMode.Insert
            newPOREZForm.POREZController.ForeignKeys = m_FillByRow
            newPOREZForm.POREZController.CopyRows = True
            newPOREZForm.POREZController.KeysRow = Me.m_KeysRow
            newPOREZForm.ShowDialog()
            newPOREZForm.Dispose()
            Me.Refresh()
            FillData()
        End If

    End Sub

    ''' <summary>
    ''' No foreign keys are passed, only the keys of the current row. The grid is refreshed and
    ''' refilled even when no row was selected.
    ''' </summary>
    Private Sub Update_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        If GetSelectedRow() Then
            Dim newPOREZForm As New POREZForm
            newPOREZForm.POREZController = New POREZController
            newPOREZForm.POREZController.Mode = VallevanMode.Update
            newPOREZForm.POREZController.KeysRow = Me.m_KeysRow
            newPOREZForm.ShowDialog()
            newPOREZForm.Dispose()
        End If
        Me.Refresh()

        FillData()
    End Sub


    ' ovo je dodano radi problema pri brisanju
    Private Sub Delete_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The deletion itself is left to the POREZForm opened in Delete mode. As with Update, the
        ' grid is refilled whether or not a row was selected.
        If GetSelectedRow() Then
            Dim DeleteForm As New POREZForm
            DeleteForm.POREZController = New POREZController
            DeleteForm.POREZController.Mode = VallevanMode.Delete
            DeleteForm.POREZController.KeysRow = Me.m_KeysRow
            DeleteForm.ShowDialog()
            DeleteForm.Dispose()

        End If
        Me.Refresh()
        FillData()
    End Sub

    ''' <summary>
    ''' FillByPage stays set on the grid, so after FillAll every later FillData, including those
    ''' after inserts and updates, also loads all rows until Refresh switches paging back on.
    ''' </summary>
    Private Sub Refresh_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.userControlDataGridPOREZ.DataGrid.FillByPage = True
        FillData()
    End Sub
    Private Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.userControlDataGridPOREZ.DataGrid.FillByPage = False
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

    ''' <summary>
    ''' Maps the grid's CurrentRowIndex to the DataView row and stores it in m_KeysRow. When the
    ''' index is -1, it activates the first row so a retry can work, shows "NoRowSelected" and
    ''' returns False, so the caller skips its dialog.
    ''' </summary>
    Private Function GetSelectedRow() As Boolean

        Dim rowIndex As Integer = Me.userControlDataGridPOREZ.DataGrid.CurrentRowIndex

        If rowIndex <> -1 Then
            Me.m_KeysRow = Me.userControlDataGridPOREZ.DataView(rowIndex).Row
            Return True
        Else
            SelectFirstRowInGrid()
            ShowMessage(m_Resources.GetString("NoRowSelected"))
            Return False
        End If
    End Function

    ''' <summary>
    ''' Resets FillMethod to "Fill" on each call. Only Vallevan.Exception is caught and shown; any
    ''' other exception goes back to the caller.
    ''' </summary>
    Public Overridable Sub FillData()

        Try
            userControlDataGridPOREZ.FillMethod = "Fill"
            userControlDataGridPOREZ.Fill()

        Catch exc As Vallevan.Exception
            ShowMessage(exc.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Prefers the column named fieldSuperTypeName when m_FillByRow's table has it, and otherwise
    ''' uses fieldName. For example, ("A", "B") returns row("A") if column A exists and row("B") if
    ''' it does not. m_FillByRow must not be Nothing.
    ''' </summary>
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
        If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            GetValueFromRow = m_FillByRow(fieldSuperTypeName)
        Else
            GetValueFromRow = m_FillByRow(fieldName)
        End If
    End Function

    ''' <summary>
    ''' Stores the current row both in the controller's FormState.KeysRow and in RowSelected, then
    ''' closes. When no row is current it only shows a message and the form stays open.
    ''' </summary>
    Private Sub SelectRowEvent()
        Dim rowIndex As Integer = Me.userControlDataGridPOREZ.DataGrid.CurrentRowIndex

        If rowIndex <> -1 Then
            Dim selectedKeys As DataRow = Me.userControlDataGridPOREZ.DataView(rowIndex).Row
            Me.WorkWithController.FormState.KeysRow = selectedKeys
            Me.m_RowSelected = selectedKeys
            Me.Close()
        Else
            ShowMessage(m_Resources.GetString("NoRowSelected"))
        End If
    End Sub

    Private Sub Print(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.userControlDataGridPOREZ.DataGrid.PrintPreview()
    End Sub

    ''' <summary>
    ''' After the export, Process.Start opens the file with whatever application the system
    ''' associates with .xls. If the dialog is cancelled, nothing is exported.
    ''' </summary>
    Private Sub SaveToExcel(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim _saveFileDialog As SaveFileDialog = New SaveFileDialog
        _saveFileDialog.DefaultExt = "xls"
        _saveFileDialog.Filter = "Excel file (*.xls)|*.xls"
        If _saveFileDialog.ShowDialog = DialogResult.OK Then
            Dim ultraGridExcelExporter As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
            ultraGridExcelExporter.Export(Me.userControlDataGridPOREZ.DataGrid, _saveFileDialog.FileName)
            Process.Start(_saveFileDialog.FileName)
        End If
        _saveFileDialog.Dispose()
    End Sub

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    ''' <summary>
    ''' Holds the button of the last mouse-down on the bar, so ItemClick can ignore items clicked
    ''' with any button other than the left.
    ''' </summary>
    Private m_LastMouseDown As MouseButtons


#End Region

#Region " Bottom ToolBar "
    Private Sub ultraExplorerBar1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        m_LastMouseDown = e.Button
    End Sub

    Private Sub ultraExplorerBar1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        ' Ignores the key when the form is an MDI child that is not the active one, or while the
        ' grid is still loading.
        If (Not Me.MdiParent Is Nothing) AndAlso Not (Me.MdiParent.ActiveMdiChild Is Me) Then Exit Sub

        If Me.userControlDataGridPOREZ.DataGrid.GridLoading Then Exit Sub

        KeyDownEvents(sender, e)
    End Sub

    Private Sub ultraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs)
        If (Not Me.MdiParent Is Nothing) AndAlso Not (Me.MdiParent.ActiveMdiChild Is Me) Then Exit Sub

        If Me.userControlDataGridPOREZ.DataGrid.GridLoading Then Exit Sub

        ' The tag codes are set in AddExplorerBarTasks. A tag with no matching case does nothing.
        If m_LastMouseDown = MouseButtons.Left And TypeOf e.Item.Tag Is String Then
            Dim keyString As String = CStr(e.Item.Tag)

            Select Case keyString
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
                Case Else

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Used only in browse mode. It needs both an active row and an active cell before it opens the
    ''' update dialog.
    ''' </summary>
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)

        If userControlDataGridPOREZ.DataGrid.GridLoading Then Exit Sub

        If Me.userControlDataGridPOREZ.DataGrid.ActiveRow IsNot Nothing AndAlso Me.userControlDataGridPOREZ.DataGrid.ActiveCell IsNot Nothing Then
            Me.Update_Click(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' Delete removes the current row and then activates the first row. Return picks the row in
    ''' select mode and opens it for update otherwise.
    ''' </summary>
    Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles userControlDataGridPOREZ.KeyDown

        If userControlDataGridPOREZ.DataGrid.GridLoading Then Exit Sub

        If e.KeyCode = System.Windows.Forms.Keys.Delete Then
            Me.Delete_Click(sender, e)
            Me.DataGrid_SetFocus()
        ElseIf e.KeyCode = System.Windows.Forms.Keys.Return Then
            If Me.m_SelectRow Then
                Me.Select_Click(sender, e)
            Else
                Me.Update_Click(sender, e)
                Me.userControlDataGridPOREZ.Focus()
            End If
        End If
    End Sub

    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        KeyDownEvents(sender, e)
    End Sub

    ''' <summary>
    ''' Insert alone adds a record, Ctrl+Insert copies one, and any other modifier adds nothing but
    ''' still refocuses the grid. F2 always opens the update dialog, even in select mode; F4 prints
    ''' and F12 exports.
    ''' </summary>
    Private Sub KeyDownEvents(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        If userControlDataGridPOREZ.DataGrid.GridLoading Then Exit Sub

        If e.KeyCode = System.Windows.Forms.Keys.Insert Then
            If e.Modifiers = Keys.None Then
                Me.Insert_Click(sender, e)
            ElseIf e.Modifiers = Keys.Control Then
                Me.InsertCopy_Click(sender, e)
            End If
            Me.userControlDataGridPOREZ.Focus()
        ElseIf e.KeyCode = System.Windows.Forms.Keys.F2 Then
            Me.Update_Click(sender, e)
            Me.userControlDataGridPOREZ.Focus()
        ElseIf e.KeyCode = System.Windows.Forms.Keys.F4 Then
            Me.Print(sender, e)
            Me.DataGrid_SetFocus()
        ElseIf e.KeyCode = System.Windows.Forms.Keys.F12 Then
            ' SaveToExcel ignores its arguments, so Nothing is passed.
            Me.SaveToExcel(Nothing, Nothing)
            Me.userControlDataGridPOREZ.Focus()
        End If
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        ' Escape closes the form in both modes, and True marks the key as handled; other key-down
        ' messages go on to the base handling.
        If msg.Msg = Win32.WM_KEYDOWN Or msg.Msg = Win32.WM_SYSKEYDOWN Then
            Select Case keyData
                Case Keys.Escape
                    Me.Close()
                    Return True
            End Select

            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
    End Function

    ''' <summary>
    ''' Activates the first row when the grid has any rows; on an empty grid it does nothing.
    ''' </summary>
    Private Sub DataGrid_SetFocus()

        ' Set grid focus
        If Me.userControlDataGridPOREZ.DataGrid.Rows.Count > 0 Then
            If Not Me.userControlDataGridPOREZ.DataGrid.Rows(0) Is Nothing Then
                Me.userControlDataGridPOREZ.DataGrid.Rows(0).Activate()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds a Tasks group (SEL, INS, ICO, UPD, DLT, PRN) and an import/export group (SAX). The
    ''' tags are the codes dispatched by ItemClick, and the image numbers are indexes into the bar's
    ''' image list. SEL is always added but only visible in select mode.
    ''' </summary>
    Public Sub AddExplorerBarTasks(ByVal ultraExplorerBarExtern As UltraExplorerBar)
        ' ----------------------------------------
        ' First Explorer Bar
        ' ----------------------------------------
        ' --Add the first group to add items to
        Dim ultraExplorerBarGroupTasks As New UltraExplorerBarGroup
        ultraExplorerBarGroupTasks.Text = m_Resources.GetString("Tasks")

        ' --Add the first item...the Select link
        Dim ultraExplorerBarItemSelect As New UltraExplorerBarItem
        ultraExplorerBarItemSelect.Tag = "SEL"
        ultraExplorerBarItemSelect.Text = m_Resources.GetString("toolSelect")
        ultraExplorerBarItemSelect.Visible = False
        ultraExplorerBarGroupTasks.Items.Add(ultraExplorerBarItemSelect)

        If m_SelectRow Then
            ultraExplorerBarItemSelect.Visible = True
            ' Settings for the image
            ultraExplorerBarItemSelect.Settings.AppearancesSmall.Appearance.Image = 4
            ultraExplorerBarItemSelect.Settings.AppearancesLarge.Appearance.Image = 4
        End If

        ' --Add the Insert link
        Dim ultraExplorerBarItemInsert As New UltraExplorerBarItem
        ultraExplorerBarItemInsert.Tag = "INS"
        ultraExplorerBarItemInsert.Text = "Insert" & " - " + m_Resources.GetString("toolInsert")
        ultraExplorerBarGroupTasks.Items.Add(ultraExplorerBarItemInsert)

        ' Settings for the image
        ultraExplorerBarItemInsert.Settings.AppearancesSmall.Appearance.Image = 0
        ultraExplorerBarItemInsert.Settings.AppearancesLarge.Appearance.Image = 0

        ' --Add the Insert copy link
        Dim ultraExplorerBarItemInsertCopy As New UltraExplorerBarItem
        ultraExplorerBarItemInsertCopy.Tag = "ICO"
        ultraExplorerBarItemInsertCopy.Text = m_Resources.GetString("toolCopy")
        ultraExplorerBarGroupTasks.Items.Add(ultraExplorerBarItemInsertCopy)

        ' Settings for the image
        ultraExplorerBarItemInsertCopy.Settings.AppearancesSmall.Appearance.Image = 12
        ultraExplorerBarItemInsertCopy.Settings.AppearancesLarge.Appearance.Image = 12


        ' --Add the Update link
        Dim ultraExplorerBarItemUpdate As New UltraExplorerBarItem
        ultraExplorerBarItemUpdate.Tag = "UPD"
        ' The label shows F2 in select mode because Enter picks the row there; in browse mode
        ' Enter is the update key.
        If Me.WorkWithController.SelectRow Then
            ultraExplorerBarItemUpdate.Text = "F2" & " - " + m_Resources.GetString("toolUpdate")
        Else
            ultraExplorerBarItemUpdate.Text = "Enter" & " - " + m_Resources.GetString("toolUpdate")
        End If
        ultraExplorerBarGroupTasks.Items.Add(ultraExplorerBarItemUpdate)

        ' Settings for the image
        ultraExplorerBarItemUpdate.Settings.AppearancesSmall.Appearance.Image = 1
        ultraExplorerBarItemUpdate.Settings.AppearancesLarge.Appearance.Image = 1

        ' --Add the Delete link
        Dim ultraExplorerBarItemDelete As New UltraExplorerBarItem
        ultraExplorerBarItemDelete.Tag = "DLT"
        ultraExplorerBarItemDelete.Text = "Delete" & " - " + m_Resources.GetString("toolDelete")
        ultraExplorerBarGroupTasks.Items.Add(ultraExplorerBarItemDelete)

        ' Settings for the image
        ultraExplorerBarItemDelete.Settings.AppearancesSmall.Appearance.Image = 2
        ultraExplorerBarItemDelete.Settings.AppearancesLarge.Appearance.Image = 2

        Dim ultraExplorerBarItemPrint As New UltraExplorerBarItem
        ultraExplorerBarItemPrint.Tag = "PRN"
        ultraExplorerBarItemPrint.Text = "F4" & " - " + m_Resources.GetString("toolPrint")
        ultraExplorerBarGroupTasks.Items.Add(ultraExplorerBarItemPrint)

        ultraExplorerBarItemPrint.Settings.AppearancesSmall.Appearance.Image = 5
        ultraExplorerBarItemPrint.Settings.AppearancesLarge.Appearance.Image = 5

        ' -- Add imporexport item
        Dim ultraExplorerBarGroupImport As New UltraExplorerBarGroup
        ultraExplorerBarGroupImport.Text = m_Resources.GetString("toolImportExport")

        Dim ultraExplorerBarItemSaveToExcel As New UltraExplorerBarItem
        ultraExplorerBarItemSaveToExcel.Tag = "SAX"
        ultraExplorerBarItemSaveToExcel.Text = "F12" & " - " + m_Resources.GetString("toolSaveExcel")
        ultraExplorerBarGroupImport.Items.Add(ultraExplorerBarItemSaveToExcel)
        ultraExplorerBarItemSaveToExcel.Settings.AppearancesSmall.Appearance.Image = 8
        ultraExplorerBarItemSaveToExcel.Settings.AppearancesLarge.Appearance.Image = 8

        ' Clearing first lets the repeated calls from Activated replace the groups rather than
        ' stack duplicates.
        ultraExplorerBarExtern.Groups.Clear()
        ultraExplorerBarExtern.Groups.AddRange(New UltraExplorerBarGroup() {ultraExplorerBarGroupTasks, ultraExplorerBarGroupImport})

        ' Use this for callback
        Me.ultraExplorerWorkWith = ultraExplorerBarExtern
    End Sub
#End Region

    ''' <summary>
    ''' Rebuilds the task groups on every activation, reading m_SelectRow again each time.
    ''' </summary>
    Private Sub POREZWorkWith_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        If Me.ultraExplorerWorkWith IsNot Nothing Then
            AddExplorerBarTasks(Me.ultraExplorerWorkWith)
        End If
    End Sub

    ''' <summary>
    ''' Clears the grid and fills it directly for the new date, without going through FillData, so
    ''' FillMethod is not reset and no Vallevan.Exception is caught here.
    ''' </summary>
    Private Sub dateCB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dateCB.ValueChanged
        Me.userControlDataGridPOREZ.DataGrid.DatumObracuna = Me.dateCB.Value
        Me.userControlDataGridPOREZ.DataGrid.Clear()
        Me.userControlDataGridPOREZ.DataGrid.Fill()
    End Sub
End Class
