' Shows KORISNIK records in a read-only Infragistics grid, either as a browse screen or as a
' picker that returns one row. Load copies its settings from WorkWithController, builds the
' explorer-bar task list, configures and fills the grid, and restores the saved column layout.
' Closing clears the filters and saves that layout. Insert, copy, update and delete each open a
' KORISNIKForm dialog with a fresh KORISNIKController in the matching mode, then refill the grid.
' Explorer-bar item tags, grid keys and form keys all lead to the same handlers, and
' GetSelectedRow must run first so that m_KeysRow holds the row those handlers pass on.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinExplorerBar
Imports Vallevan.Resources


Public Class KORISNIKWorkWith

#Region "Members"

    ''' <summary>
    ''' Button of the last mouse press on the explorer bar; ItemClick acts only when it was Left, so
    ''' a right-click on an item does nothing.
    ''' </summary>
    Private m_LastMouseDown As MouseButtons
    ''' <summary>
    ''' Caption for every message box shown by ShowMessage; set during Load.
    ''' </summary>
    Private m_FrameworkDescription As String
    ''' <summary>
    ''' m_SelectRow and m_AddTasks are copied from the controller once in Load, so changes made to
    ''' the controller after Load do not reach code that reads these fields.
    ''' </summary>
    Private m_SelectRow As Boolean
    Private m_AddTasks As Boolean
    ''' <summary>
    ''' Row picked in select mode, set by SelectRowEvent just before the form closes; callers read
    ''' it through RowSelected after the dialog returns.
    ''' </summary>
    Private m_RowSelected As DataRow
    ''' <summary>
    ''' DataRow under the grid's current row, captured by GetSelectedRow and handed to the edit form
    ''' as KeysRow for copy, update and delete.
    ''' </summary>
    Private m_KeysRow As DataRow
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Parent row for filtered screens; passed as ForeignKeys on insert and read by
    ''' GetValueFromRow. It stays Nothing when the controller supplies none.
    ''' </summary>
    Private m_FillByRow As DataRow
    ''' <summary>
    ''' Default controller; a caller may replace it through WorkWithController, but only before Load
    ''' copies its settings.
    ''' </summary>
    Private m_WorkWithController As New WorkWithController()

#End Region

#Region " Form events "

    ''' <summary>
    ''' Shared resource manager for localized captions, task texts and messages.
    ''' </summary>
    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance

    ''' <summary>
    ''' Browse-mode constructor: the task pane is enabled and SelectRow keeps the controller's
    ''' default.
    ''' </summary>
    Public Sub New()

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.WorkWithController.AddTasks = True

    End Sub

    ''' <summary>
    ''' bSelectMode True opens the screen as a picker: double-click and Enter select a row instead
    ''' of editing it.
    ''' </summary>
    Public Sub New(ByVal bSelectMode As Boolean)

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.WorkWithController.AddTasks = True
        Me.WorkWithController.SelectRow = bSelectMode

    End Sub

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

    ''' <summary>
    ''' Order matters here: settings are copied first because LoadDockManager and
    ''' AddExplorerBarTasks read m_AddTasks and m_SelectRow. The grid is configured before FillData,
    ''' and the layout is loaded after it so auto-sizing sees real rows. The form starts minimized
    ''' and is only restored or maximized at the end.
    ''' </summary>
    Private Sub KORISNIKWorkWith_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

        WindowState = FormWindowState.Minimized

        'Gets parameters established from Work With controller
        m_SelectRow = Me.WorkWithController.SelectRow
        m_AddTasks = Me.WorkWithController.AddTasks
        m_FillByMethod = Me.WorkWithController.FillByMethod
        m_FillByRow = Me.WorkWithController.FillByRow

        ' Without the docked task pane, an explorer bar is still created with its handlers and
        ' tasks. AddExplorerBarTasks keeps it in ultraExplorerWorkWith so that Activated can
        ' rebuild it.
        If Not m_AddTasks Then
            Dim ultraExplorerBar1 As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
            AddHandler ultraExplorerBar1.ItemClick, AddressOf Me.ultraExplorerBar1_ItemClick
            AddHandler ultraExplorerBar1.MouseDown, AddressOf Me.ultraExplorerBar1_MouseDown
            AddHandler ultraExplorerBar1.KeyDown, AddressOf Me.ultraExplorerBar1_KeyDown
            AddExplorerBarTasks(ultraExplorerBar1)
        End If

        'Call Dock manager methods
        LoadDockManager()

        m_FrameworkDescription = "Korisnik aplikacije"

        ' The double-click handler depends on the mode: in picker mode it returns the row,
        ' otherwise it opens the update dialog.
        If m_SelectRow = True Then
            Me.Text = "  Korisnik aplikacije: " & m_Resources.GetString("Select")
            AddHandler userControlDataGridKORISNIK.DataGrid.DoubleClickRow, AddressOf Me.Select_Double_Click
        Else
            Me.Text = "  Korisnik aplikacije"
            AddHandler userControlDataGridKORISNIK.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
        End If

        AddHandler userControlDataGridKORISNIK.DataGrid.KeyDown, AddressOf Me.DataGrid_KeyDown

        ' The grid itself never edits data; every change goes through the KORISNIKForm dialogs.
        ' Header clicks sort by one column, and a filter row sits above the data.
        userControlDataGridKORISNIK.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridKORISNIK.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridKORISNIK.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        userControlDataGridKORISNIK.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        userControlDataGridKORISNIK.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        userControlDataGridKORISNIK.DataGrid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        userControlDataGridKORISNIK.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Horizontal

        ' Hides every band except band 0, so only top-level rows are shown. With a single band the
        ' loop runs zero times (1 To 0).
        Dim i As Integer
        For i = 1 To userControlDataGridKORISNIK.DataGrid.DisplayLayout.Bands.Count - 1
            userControlDataGridKORISNIK.DataGrid.DisplayLayout.Bands(i).Hidden = True
        Next

        ' BeginInvoke queues the focus work on the UI message queue, so it runs after this Load
        ' handler has finished rather than during it.
        FillData()
        Try
            If m_SelectRow Then
                userControlDataGridKORISNIK.DataGrid.BeginInvoke(New MethodInvoker(AddressOf EnterEditModeOnFilter))
            Else
                userControlDataGridKORISNIK.DataGrid.BeginInvoke(New MethodInvoker(AddressOf SelectFirstRowInGrid))
            End If
        Catch ex As Exception
        End Try
        ' Runs after FillData so that, when no layout file exists, columns are auto-sized against
        ' the loaded rows.
        UcitajGridLayout()

        ' Postavljanje velicine forme zbog prikaza
        If m_WorkWithController.SelectRow Then
            WindowState = FormWindowState.Normal
            FormBorderStyle = Windows.Forms.FormBorderStyle.FixedToolWindow
        Else
            WindowState = FormWindowState.Maximized
        End If
    End Sub

    ''' <summary>
    ''' Makes the first filter-row cell active so keyboard input starts there. Entering and then
    ''' leaving edit mode leaves that cell active without an open editor.
    ''' </summary>
    Private Sub EnterEditModeOnFilter()
        userControlDataGridKORISNIK.DataGrid.Focus()
        userControlDataGridKORISNIK.DataGrid.ActiveCell = userControlDataGridKORISNIK.DataGrid.Rows.FilterRow.Cells(0)
        userControlDataGridKORISNIK.DataGrid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, False, False)
        userControlDataGridKORISNIK.DataGrid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode, False, False)
    End Sub

    ''' <summary>
    ''' Activates and selects the first row. If no row becomes active, for example when the grid is
    ''' empty, nothing is selected.
    ''' </summary>
    Private Sub SelectFirstRowInGrid()
        userControlDataGridKORISNIK.DataGrid.Focus()
        userControlDataGridKORISNIK.DataGrid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid, False, False)
        userControlDataGridKORISNIK.DataGrid.ActiveRow = userControlDataGridKORISNIK.DataGrid.GetRow(Infragistics.Win.UltraWinGrid.ChildRow.First)
        If userControlDataGridKORISNIK.DataGrid.ActiveRow IsNot Nothing Then
            userControlDataGridKORISNIK.DataGrid.ActiveRow.Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Filters are cleared before the layout is saved, so the saved file carries no row filter.
    ''' When the form is shown modally there is no MdiParent, so the flag on the frmMain parent is
    ''' reset only for the non-modal case.
    ''' </summary>
    Private Sub KORISNIKWorkWith_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        MakniFilter()
        SnimiGridLayout()
        If Not Modal Then
            CType(MdiParent, frmMain).m_bPrikazanoKORISNIK = False
        End If
    End Sub

    ''' <summary>
    ''' Restores the layout from KORISNIK.lyt in the startup folder; without that file, the band-0
    ''' columns are sized to their visible rows. Any exception, such as a damaged file, is swallowed
    ''' and the grid keeps its current layout.
    ''' </summary>
    Private Sub UcitajGridLayout()
        Try
            If IO.File.Exists(Application.StartupPath & "\KORISNIK.lyt") Then
                Using fs As New IO.FileStream(Application.StartupPath & "\KORISNIK.lyt", IO.FileMode.Open, IO.FileAccess.Read)
                    fs.Seek(0, IO.SeekOrigin.Begin)
                    userControlDataGridKORISNIK.DataGrid.DisplayLayout.Load(fs)
                End Using
            Else
                For Each oColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn In userControlDataGridKORISNIK.DataGrid.DisplayLayout.Bands(0).Columns
                    oColumn.PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows, True)
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' FileMode.Create overwrites an earlier file, and every property category is written. Errors
    ''' such as a read-only folder are ignored so that closing continues.
    ''' </summary>
    Private Sub SnimiGridLayout()
        Try
            Using fs As New IO.FileStream(Application.StartupPath & "\KORISNIK.lyt", IO.FileMode.Create)
                fs.Seek(0, IO.SeekOrigin.Begin)
                userControlDataGridKORISNIK.DataGrid.DisplayLayout.Save(fs, Infragistics.Win.UltraWinGrid.PropertyCategories.All)
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Walks every band and clears all of its column filters, including filters on hidden child
    ''' bands.
    ''' </summary>
    Private Sub MakniFilter()
        Dim bandi As Infragistics.Win.UltraWinGrid.BandEnumerator
        Dim band As Infragistics.Win.UltraWinGrid.UltraGridBand

        bandi = userControlDataGridKORISNIK.DataGrid.DisplayLayout.Bands.GetEnumerator()
        While bandi.MoveNext
            band = bandi.Current
            band.ColumnFilters.ClearAllFilters()
        End While
    End Sub

    ''' <summary>
    ''' Builds the task pane only when m_AddTasks is set: an explorer bar using
    ''' imageListExplorerbar, wrapped in a tabbed group pane and docked on the left in a 194 by 521
    ''' area.
    ''' </summary>
    Private Sub LoadDockManager()

        If Me.m_AddTasks Then

            Me.SuspendLayout()
            'Here we populate the Dock Manager
            Dim ultraExplorerBar1 As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
            ultraExplorerBar1.ImageListLarge = Me.imageListExplorerbar
            ultraExplorerBar1.ImageListSmall = Me.imageListExplorerbar
            ultraExplorerBar1.Name = "ultraExplorerBar1"

            Dim dockablePane1 As New Infragistics.Win.UltraWinDock.DockableControlPane("explorerbar2", "Akcije", ultraExplorerBar1)

            Dim dockableGroupPane1 As New Infragistics.Win.UltraWinDock.DockableGroupPane
            dockableGroupPane1.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.TabGroup
            dockableGroupPane1.Panes.Add(dockablePane1)
            dockableGroupPane1.Size = New System.Drawing.Size(189, 521)

            Dim dockAreaPane1 As New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft)
            dockAreaPane1.Panes.Add(dockableGroupPane1)
            dockAreaPane1.Size = New System.Drawing.Size(194, 521)
            Me.ultraDockManager1.DockAreas.Add(dockAreaPane1)
            ultraExplorerBar1.Dock = DockStyle.Fill
            ultraExplorerBar1.Visible = True

            dockAreaPane1.DefaultPaneSettings.AllowDragging = Infragistics.Win.DefaultableBoolean.[False]
            ' Tasks are added before the click and mouse handlers are attached. Unlike the branch
            ' in Load, no KeyDown handler is attached to this bar.
            Me.AddExplorerBarTasks(ultraExplorerBar1)
            AddHandler ultraExplorerBar1.ItemClick, AddressOf Me.ultraExplorerBar1_ItemClick
            AddHandler ultraExplorerBar1.MouseDown, AddressOf Me.ultraExplorerBar1_MouseDown
            ' This addresses DockAreas(0), the first dock area, which is the one added above only
            ' when the manager had no earlier areas.
            Me.ultraDockManager1.DockAreas(0).DefaultPaneSettings.AllowDragging = Infragistics.Win.DefaultableBoolean.[False]
            Me.ResumeLayout()

        End If

    End Sub

    ''' <summary>
    ''' Insert needs no selected row. The parent row goes in as ForeignKeys, and the grid is
    ''' refilled after the dialog closes, whatever the user did in it.
    ''' </summary>
    Private Sub Insert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New KORISNIKForm
        frm.KORISNIKController = New KORISNIKController
        frm.KORISNIKController.Mode = VallevanMode.Insert
        frm.KORISNIKController.ForeignKeys = m_FillByRow

        frm.ShowDialog()

        frm.Dispose()

        Me.Refresh()

        FillData()

    End Sub

    ''' <summary>
    ''' Runs only when a row is current: the form opens in Insert mode with CopyRows set and that
    ''' row as KeysRow. When nothing is selected, no refill happens.
    ''' </summary>
    Private Sub InsertCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        If GetSelectedRow() Then
            Dim frm As New KORISNIKForm
            frm.KORISNIKController = New KORISNIKController
            frm.KORISNIKController.Mode = VallevanMode.Insert
            frm.KORISNIKController.ForeignKeys = m_FillByRow
            frm.KORISNIKController.CopyRows = True
            frm.KORISNIKController.KeysRow = m_KeysRow

            frm.ShowDialog()

            frm.Dispose()
            Me.Refresh()

            FillData()

        End If
    End Sub

    ''' <summary>
    ''' The refill below sits outside the If, so it runs even when no row was selected and no dialog
    ''' opened.
    ''' </summary>
    Private Sub Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If GetSelectedRow() Then
            Dim frm As New KORISNIKForm
            frm.KORISNIKController = New KORISNIKController
            frm.KORISNIKController.Mode = VallevanMode.Update
            frm.KORISNIKController.KeysRow = m_KeysRow

            frm.ShowDialog()

            frm.Dispose()

        End If
        Me.Refresh()

        FillData()

    End Sub

    ''' <summary>
    ''' Delete goes through the same dialog in Delete mode; the grid itself never removes rows
    ''' because AllowDelete is False.
    ''' </summary>
    Private Sub Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If GetSelectedRow() Then

            Dim frm As New KORISNIKForm
            frm.KORISNIKController = New KORISNIKController

            frm.KORISNIKController.Mode = VallevanMode.Delete
            frm.KORISNIKController.KeysRow = m_KeysRow

            frm.ShowDialog()
            frm.Dispose()
        End If
        Me.Refresh()

        FillData()

    End Sub

    ''' <summary>
    ''' FillByPage True reloads in paged mode; FillAll below sets it False to load without paging.
    ''' </summary>
    Private Sub Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.userControlDataGridKORISNIK.DataGrid.FillByPage = True
        FillData()

    End Sub

    Private Sub FillAll(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.userControlDataGridKORISNIK.DataGrid.FillByPage = False
        FillData()

    End Sub

    Private Sub Select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        SelectRowEvent()

    End Sub

    Private Sub Select_Double_Click(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)

        SelectRowEvent()

    End Sub

    Private Sub Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.Close()

    End Sub

    ''' <summary>
    ''' CurrentRowIndex is used as an index into the control's DataView, which turns the grid
    ''' position into its underlying DataRow. On -1 the first row is activated and a message is
    ''' shown, and False tells the caller to skip its dialog.
    ''' </summary>
    Private Function GetSelectedRow() As Boolean

        Dim rowIndex As Integer = userControlDataGridKORISNIK.DataGrid.CurrentRowIndex

        If rowIndex <> -1 Then
            Me.m_KeysRow = Me.userControlDataGridKORISNIK.DataView.Item(rowIndex).Row
            Return True
        Else
            SelectFirstRowInGrid()

            ShowMessage(m_Resources.GetString("NoRowSelected"))
            Return False
        End If
    End Function

    ''' <summary>
    ''' Only Vallevan.Exception is caught and shown; any other exception propagates to the caller.
    ''' </summary>
    Public Overridable Sub FillData()

        ' FillMethod is set to "Fill" before every load, so the data is always loaded through that
        ' method name.
        Try

            userControlDataGridKORISNIK.FillMethod = "Fill"

            userControlDataGridKORISNIK.Fill()

        Catch ex As Vallevan.Exception

            ShowMessage(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Takes the value from the column named fieldSuperTypeName when the parent row's table has it,
    ''' otherwise from fieldName. A Nothing m_FillByRow raises NullReferenceException.
    ''' </summary>
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object

        If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return m_FillByRow.Item(fieldSuperTypeName)
        Else
            Return m_FillByRow.Item(fieldName)
        End If

    End Function

    ''' <summary>
    ''' Stores the chosen DataRow both in the controller's FormState.KeysRow and in RowSelected,
    ''' then closes. Closing runs the Closing handler, so filters are cleared and the layout is
    ''' saved. With no current row, a message is shown and the form stays open.
    ''' </summary>
    Private Sub SelectRowEvent()
        Dim rowIndex As Integer = userControlDataGridKORISNIK.DataGrid.CurrentRowIndex
        If rowIndex <> -1 Then

            Dim row As DataRow = Me.userControlDataGridKORISNIK.DataView.Item(rowIndex).Row

            Me.WorkWithController.FormState.KeysRow = row

            m_RowSelected = row

            Me.Close()

        Else
            ShowMessage(m_Resources.GetString("NoRowSelected"))
        End If
    End Sub

    ''' <summary>
    ''' Opens the grid's print preview with its current sort, filter and column layout.
    ''' </summary>
    Private Sub Print(ByVal sender As System.Object, ByVal e As System.EventArgs)
        userControlDataGridKORISNIK.DataGrid.PrintPreview()
    End Sub

    ''' <summary>
    ''' Cancel skips both the export and the open step. After a successful export, Process.Start
    ''' opens the .xls file with its associated program, and the dialog is disposed either way.
    ''' </summary>
    Private Sub SaveToExcel(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim dlgSaveToExcel As New SaveFileDialog

        dlgSaveToExcel.DefaultExt = "xls"
        dlgSaveToExcel.Filter = "Excel file (*.xls)|*.xls"

        If dlgSaveToExcel.ShowDialog = DialogResult.OK Then

            Dim UltraGridExcelExp As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
            UltraGridExcelExp.Export(userControlDataGridKORISNIK.DataGrid, dlgSaveToExcel.FileName)

            Process.Start(dlgSaveToExcel.FileName)

        End If
        dlgSaveToExcel.Dispose()
    End Sub

    ''' <summary>
    ''' Information box with a single OK button, captioned with m_FrameworkDescription.
    ''' </summary>
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region

#Region " ExplorerBar "

    ''' <summary>
    ''' Records only the button; ItemClick reads it to ignore non-left clicks.
    ''' </summary>
    Private Sub ultraExplorerBar1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        m_LastMouseDown = e.Button
    End Sub

    ''' <summary>
    ''' Keys are ignored while another MDI child is active or the grid is still loading; otherwise
    ''' they reach the shared key dispatcher.
    ''' </summary>
    Private Sub ultraExplorerBar1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If (Me.MdiParent IsNot Nothing AndAlso Me.MdiParent.ActiveMdiChild IsNot Me) Then
            Return
        End If
        If (userControlDataGridKORISNIK.DataGrid.GridLoading) Then
            Return
        End If

        KeyDownEvents(sender, e)
    End Sub

    ''' <summary>
    ''' Dispatches on the Tag code set in AddExplorerBarTasks, for example "INS" to Insert_Click.
    ''' Tags that match no case, and items with no string Tag, do nothing. The same guards as
    ''' KeyDown apply.
    ''' </summary>
    Private Sub ultraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs)
        If (Me.MdiParent IsNot Nothing AndAlso Me.MdiParent.ActiveMdiChild IsNot Me) Then
            Return
        End If
        If (userControlDataGridKORISNIK.DataGrid.GridLoading) Then
            Return
        End If

        If m_LastMouseDown = Windows.Forms.MouseButtons.Left AndAlso TypeOf e.Item.Tag Is String Then
            Dim s As String = CType(e.Item.Tag, String)
            Select Case s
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
            End Select
        End If
    End Sub

#End Region

#Region " DataGrid "

    ''' <summary>
    ''' Opens the update dialog only when both an active row and an active cell exist, and never
    ''' while the grid is loading.
    ''' </summary>
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)

        If userControlDataGridKORISNIK.DataGrid.GridLoading Then
            Exit Sub
        End If

        If Not Me.userControlDataGridKORISNIK.DataGrid.ActiveRow Is Nothing Then
            If Not Me.userControlDataGridKORISNIK.DataGrid.ActiveCell Is Nothing Then
                Update_Click(sender, e)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Delete removes through the dialog and then activates row 0, not the row next to the deleted
    ''' one. Enter selects in picker mode and edits otherwise, which matches the update task text
    ''' built in AddExplorerBarTasks.
    ''' </summary>
    Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If (userControlDataGridKORISNIK.DataGrid.GridLoading) Then
            Return
        End If

        If e.KeyCode = Keys.Delete Then

            Delete_Click(sender, e)

            'Focus is lost, so set it to datagrid manualy
            DataGrid_SetFocus()

        ElseIf e.KeyCode = Keys.Enter Then

            If m_SelectRow Then
                Select_Click(sender, e)
            Else
                Update_Click(sender, e)
                Me.userControlDataGridKORISNIK.Focus()
            End If

        End If
    End Sub

#End Region

#Region " Form Key events "

    ''' <summary>
    ''' Form-level keys go to the same dispatcher as the explorer bar keys.
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        KeyDownEvents(sender, e)

    End Sub

    ''' <summary>
    ''' Insert alone starts a new record and Ctrl+Insert a copy; other modifiers such as Shift only
    ''' move focus. F2 edits, F4 previews printing and F12 exports to Excel.
    ''' </summary>
    Private Sub KeyDownEvents(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If (userControlDataGridKORISNIK.DataGrid.GridLoading) Then
            Return
        End If

        If e.KeyCode = Windows.Forms.Keys.Insert Then
            If e.Modifiers = Keys.None Then
                Insert_Click(sender, e)
            ElseIf e.Modifiers = Keys.Control Then
                InsertCopy_Click(sender, e)
            End If
            Me.userControlDataGridKORISNIK.Focus()
        ElseIf e.KeyCode = Windows.Forms.Keys.F2 Then
            Update_Click(sender, e)
            Me.userControlDataGridKORISNIK.Focus()
        ElseIf e.KeyCode = Windows.Forms.Keys.F4 Then
            Print(sender, e)
            DataGrid_SetFocus()
        ElseIf e.KeyCode = Windows.Forms.Keys.F12 Then
            SaveToExcel(Nothing, Nothing)
            Me.userControlDataGridKORISNIK.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Escape closes the form on key-down before any child control sees it; every other key goes on
    ''' to the base handler.
    ''' </summary>
    Protected Overloads Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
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
    ''' Activates the first row when the grid has one; on an empty grid it does nothing.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
        If Me.userControlDataGridKORISNIK.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridKORISNIK.DataGrid.Rows(0) Is Nothing Then
            Me.userControlDataGridKORISNIK.DataGrid.Rows(0).Activate()
        End If
    End Sub

#Region " Explorer Bar "

    ''' <summary>
    ''' The bar most recently given to AddExplorerBarTasks, kept so that Activated can rebuild its
    ''' tasks.
    ''' </summary>
    Private WithEvents ultraExplorerWorkWith As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar

    ''' <summary>
    ''' Rebuilds both groups from scratch. Groups.Clear comes first so that repeated calls from
    ''' Activated replace the items instead of adding duplicates. Texts are read again from the
    ''' resources on each call.
    ''' </summary>
    Public Sub AddExplorerBarTasks(ByVal ultraExplorerBarExtern As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar)

        '' Tasks
        Dim toolsGroup As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        toolsGroup.Text = m_Resources.GetString("Tasks")

        '' Select
        Dim toolSelect As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        toolSelect.Tag = "SEL"
        toolSelect.Text = m_Resources.GetString("toolSelect")
        ' The Select item is always created but stays hidden unless the form is in picker mode.
        toolSelect.Visible = False
        toolsGroup.Items.Add(toolSelect)

        If m_SelectRow Then
            toolSelect.Visible = True
            ' Image values are indexes into the bar's image list; the docked bar gets
            ' imageListExplorerbar in LoadDockManager.
            toolSelect.Settings.AppearancesSmall.Appearance.Image = 4
            toolSelect.Settings.AppearancesLarge.Appearance.Image = 4
        End If

        '' Insert
        Dim toolInsert As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        toolInsert.Tag = "INS"
        toolInsert.Text = "Insert - " & m_Resources.GetString("toolInsert")
        toolsGroup.Items.Add(toolInsert)
        toolInsert.Settings.AppearancesSmall.Appearance.Image = 0
        toolInsert.Settings.AppearancesLarge.Appearance.Image = 0

        '' Insert Copy
        Dim toolInsertCopy As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        toolInsertCopy.Tag = "ICO"
        toolInsertCopy.Text = m_Resources.GetString("toolCopy")
        toolsGroup.Items.Add(toolInsertCopy)
        toolInsertCopy.Settings.AppearancesSmall.Appearance.Image = 12
        toolInsertCopy.Settings.AppearancesLarge.Appearance.Image = 12

        '' Update
        Dim toolUpdate As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        toolUpdate.Tag = "UPD"
        ' The update label shows F2 in picker mode, where Enter already selects, and Enter in
        ' browse mode, where Enter opens the update dialog.
        If Me.WorkWithController.SelectRow Then
            toolUpdate.Text = "F2 - " & m_Resources.GetString("toolUpdate")
        Else
            toolUpdate.Text = "Enter - " & m_Resources.GetString("toolUpdate")
        End If
        toolsGroup.Items.Add(toolUpdate)
        toolUpdate.Settings.AppearancesSmall.Appearance.Image = 1
        toolUpdate.Settings.AppearancesLarge.Appearance.Image = 1

        '' Delete
        Dim toolDelete As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        toolDelete.Tag = "DLT"
        toolDelete.Text = "Delete - " & m_Resources.GetString("toolDelete")
        toolsGroup.Items.Add(toolDelete)
        toolDelete.Settings.AppearancesSmall.Appearance.Image = 2
        toolDelete.Settings.AppearancesLarge.Appearance.Image = 2

        '' Print
        Dim toolPrint As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        toolPrint.Tag = "PRN"
        toolPrint.Text = "F4 - " & m_Resources.GetString("toolPrint")
        toolsGroup.Items.Add(toolPrint)
        toolPrint.Settings.AppearancesSmall.Appearance.Image = 5
        toolPrint.Settings.AppearancesLarge.Appearance.Image = 5

        ' Import/Export 
        Dim toolImportExport As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        toolImportExport.Text = m_Resources.GetString("toolImportExport")

        ' Save Excel
        Dim toolSaveExcel As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        toolSaveExcel.Tag = "SAX"
        toolSaveExcel.Text = "F12 - " & m_Resources.GetString("toolSaveExcel")
        toolImportExport.Items.Add(toolSaveExcel)
        toolSaveExcel.Settings.AppearancesSmall.Appearance.Image = 8
        toolSaveExcel.Settings.AppearancesLarge.Appearance.Image = 8

        ultraExplorerBarExtern.Groups.Clear()
        ultraExplorerBarExtern.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {toolsGroup, toolImportExport})

        ultraExplorerWorkWith = ultraExplorerBarExtern
    End Sub

#End Region

    ''' <summary>
    ''' Each activation rebuilds the task groups of the stored bar; before any bar has been stored,
    ''' nothing happens.
    ''' </summary>
    Private Sub KORISNIKWorkWith_Activated(ByVal sender As Object, ByVal e As System.EventArgs)

        If ultraExplorerWorkWith IsNot Nothing Then
            AddExplorerBarTasks(ultraExplorerWorkWith)
        End If

    End Sub

#End Region

End Class
