' Lists TIPIZNOSA rows in a read-only, filterable Infragistics grid and lets the user insert,
' copy, update or delete them through a modal TIPIZNOSAForm, or, in select mode, pick one row and
' close. The Load handler copies settings from the WorkWithController into fields, builds an
' explorer bar of task items, configures and fills the grid, then restores a saved layout. Each
' task item carries a string tag that ultraExplorerBar1_ItemClick maps to a handler, and the
' keyboard paths in DataGrid_KeyDown, KeyDownEvents and ProcessCmdKey reach the same handlers.
' Every edit dialog is followed by FillData so the grid shows the result, and closing clears
' column filters before writing the layout file.
Imports System.ComponentModel
Imports VallevanLibrary
Imports VallevanLibrary.Help
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinExplorerBar
Imports NetAdvantage.Components

Public Class TIPIZNOSAWorkWith

    ''' <summary>
    ''' Windows message codes for a key press and a system key press (for example with Alt held);
    ''' ProcessCmdKey reacts to either.
    ''' </summary>
    Private Const WM_KEYDOWN As Integer = &H100
    Private Const WM_SYSKEYDOWN As Integer = &H104

    ''' <summary>
    ''' Button of the last mouse press on the explorer bar; ItemClick runs a task only when this is
    ''' Left, so right-clicking an item does nothing.
    ''' </summary>
    Private m_LastMouseDown As MouseButtons

    ''' <summary>
    ''' Bar most recently filled by AddExplorerBarTasks; the Activated handler rebuilds its groups
    ''' from this reference.
    ''' </summary>
    Private WithEvents ultraExplorerWorkWith As UltraExplorerBar
    ''' <summary>
    ''' A caller may replace this through the WorkWithController property before Load, which is when
    ''' its settings are read.
    ''' </summary>
    Private m_WorkWithController As New WorkWithController
    Private m_FrameworkDescription As String
    ''' <summary>
    ''' Copied from the controller during Load; the grid and key handlers branch on this copy, not
    ''' on the controller.
    ''' </summary>
    Private m_SelectRow As Boolean
    Private m_AddTasks As Boolean
    ''' <summary>
    ''' Stays Nothing until SelectRowEvent stores the chosen row just before closing, so a caller
    ''' reads it through RowSelected after the form has closed.
    ''' </summary>
    Private m_RowSelected As DataRow
    ''' <summary>
    ''' Row captured by GetSelectedRow and handed to the edit form as KeysRow for copy, update and
    ''' delete.
    ''' </summary>
    Private m_KeysRow As DataRow

    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Parent row supplied by the controller; Insert_Click and InsertCopy_Click pass it to the edit
    ''' form as ForeignKeys.
    ''' </summary>
    Private m_FillByRow As DataRow

    ''' <summary>
    ''' Source of the localized captions and messages such as "Select", "NoRowSelected" and the tool
    ''' names.
    ''' </summary>
    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance


    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' AddTasks is forced to True, so LoadDockManager builds the docked task bar; this
        ' constructor leaves SelectRow at the controller's default.
        m_WorkWithController.AddTasks = True
    End Sub

    Public Sub New(ByVal bSelectMode As Boolean)
        MyBase.New()
        InitializeComponent()
        m_WorkWithController.AddTasks = True
        ' With bSelectMode True the form acts as a picker: double-click and Enter choose a row
        ' instead of opening it for update.
        m_WorkWithController.SelectRow = bSelectMode
    End Sub

    Public Property WorkWithController() As WorkWithController
        Get
            Return Me.m_WorkWithController
        End Get
        Set(ByVal Value As WorkWithController)
            Me.m_WorkWithController = Value
        End Set
    End Property

    Public Overridable Property RowSelected() As System.Data.DataRow
        Get
            Return CType(m_RowSelected, System.Data.DataRow)
        End Get
        Set(ByVal Value As System.Data.DataRow)
            m_RowSelected = Value
        End Set
    End Property

    ''' <summary>
    ''' Keeps the window minimized while it is being built and sets its final state only at the end
    ''' of this handler.
    ''' </summary>
    Private Sub TIPIZNOSAWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.WindowState = FormWindowState.Minimized

        Me.m_SelectRow = Me.WorkWithController.SelectRow
        Me.m_AddTasks = Me.WorkWithController.AddTasks

        Me.m_FillByMethod = Me.WorkWithController.FillByMethod
        Me.m_FillByRow = Me.WorkWithController.FillByRow

        ' When tasks are not docked, a standalone bar is created with its handlers and filled;
        ' AddExplorerBarTasks records it in ultraExplorerWorkWith.
        If Not m_AddTasks Then
            Dim ultraExplorerBar1 As New UltraExplorerBar()
            AddHandler ultraExplorerBar1.ItemClick, New ItemClickEventHandler(AddressOf Me.ultraExplorerBar1_ItemClick)
            AddHandler ultraExplorerBar1.MouseDown, New MouseEventHandler(AddressOf Me.ultraExplorerBar1_MouseDown)
            AddHandler ultraExplorerBar1.KeyDown, New System.Windows.Forms.KeyEventHandler(AddressOf Me.ultraExplorerBar1_KeyDown)
            AddExplorerBarTasks(ultraExplorerBar1)
        End If

        ' Acts only when m_AddTasks is True, so exactly one of this call and the branch above
        ' builds a bar.
        LoadDockManager()
        ' Used as the caption of every message box shown by ShowMessage.
        m_FrameworkDescription = "Pregled uplatnih računa doprinosa"


        ' Only one double-click handler is attached per load: selection in select mode, update
        ' otherwise.
        If m_SelectRow Then
            Me.Text = "  Pregled uplatnih računa doprinosa: " + m_Resources.GetString("Select")
            AddHandler userControlDataGridTIPIZNOSA.DataGrid.DoubleClickRow, New DoubleClickRowEventHandler(AddressOf Me.Select_Double_Click)
        Else
            Me.Text = "  Pregled uplatnih računa doprinosa"
            AddHandler userControlDataGridTIPIZNOSA.DataGrid.DoubleClickRow, New DoubleClickRowEventHandler(AddressOf Me.DataGrid_DoubleClickRow)
        End If
        AddHandler userControlDataGridTIPIZNOSA.DataGrid.KeyDown, New System.Windows.Forms.KeyEventHandler(AddressOf Me.DataGrid_KeyDown)

        ' The grid is read-only; all changes go through the modal edit form, while the filter row
        ' and single-column header sorting remain available.
        userControlDataGridTIPIZNOSA.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
        userControlDataGridTIPIZNOSA.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
        userControlDataGridTIPIZNOSA.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        userControlDataGridTIPIZNOSA.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        userControlDataGridTIPIZNOSA.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
        userControlDataGridTIPIZNOSA.DataGrid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        userControlDataGridTIPIZNOSA.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Horizontal
        ' Every band from index 1 upward is hidden, so only top-level rows show; with a single
        ' band the loop does not run.
        For iBand As Integer = 1 To userControlDataGridTIPIZNOSA.DataGrid.DisplayLayout.Bands.Count - 1
            userControlDataGridTIPIZNOSA.DataGrid.DisplayLayout.Bands(iBand).Hidden = True
        Next

        FillData()
        ' BeginInvoke queues the focus work to run after Load has finished; an exception from
        ' queuing (for example before the grid has a handle) is ignored.
        Try
            If m_SelectRow Then
                userControlDataGridTIPIZNOSA.DataGrid.BeginInvoke(New MethodInvoker(AddressOf Me.EnterEditModeOnFilter))
            Else
                userControlDataGridTIPIZNOSA.DataGrid.BeginInvoke(New MethodInvoker(AddressOf Me.SelectFirstRowInGrid))
            End If
        Catch ex As Exception
        End Try

        ' Runs after FillData, so the saved layout, or the auto-resize that measures visible rows,
        ' applies to a grid that already has data.
        UcitajGridLayout()

        ' Select mode shows a fixed tool window at normal size; otherwise the form opens
        ' maximized.
        If m_WorkWithController.SelectRow Then
            Me.WindowState = FormWindowState.Normal
            Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
        Else
            Me.WindowState = FormWindowState.Maximized
        End If

    End Sub

    ''' <summary>
    ''' Focuses the grid, makes the filter row's first cell active, then enters and leaves edit mode
    ''' on it, leaving the user on the filter row.
    ''' </summary>
    Private Sub EnterEditModeOnFilter()
        userControlDataGridTIPIZNOSA.DataGrid.Focus()
        userControlDataGridTIPIZNOSA.DataGrid.ActiveCell = userControlDataGridTIPIZNOSA.DataGrid.Rows.FilterRow.Cells(0)
        userControlDataGridTIPIZNOSA.DataGrid.PerformAction(UltraGridAction.EnterEditMode, False, False)
        userControlDataGridTIPIZNOSA.DataGrid.PerformAction(UltraGridAction.ExitEditMode, False, False)
    End Sub

    ''' <summary>
    ''' On an empty grid GetRow returns Nothing, so ActiveRow is cleared and the guard below skips
    ''' selection.
    ''' </summary>
    Private Sub SelectFirstRowInGrid()
        userControlDataGridTIPIZNOSA.DataGrid.Focus()
        userControlDataGridTIPIZNOSA.DataGrid.PerformAction(UltraGridAction.FirstRowInGrid, False, False)
        userControlDataGridTIPIZNOSA.DataGrid.ActiveRow = userControlDataGridTIPIZNOSA.DataGrid.GetRow(ChildRow.First)
        If Not userControlDataGridTIPIZNOSA.DataGrid.ActiveRow Is Nothing Then
            userControlDataGridTIPIZNOSA.DataGrid.ActiveRow.Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Filters are cleared before the layout is saved, so the written layout carries no column
    ''' filters.
    ''' </summary>
    Private Sub TIPIZNOSAWorkWith_Closing(ByVal sender As System.Object, ByVal e As CancelEventArgs) Handles MyBase.Closing
        Me.MakniFilter()
        Me.SnimiGridLayout()

        ' For a non-modal window the MDI parent's m_bPrikazanoTIPIZNOSA flag is reset when this
        ' form closes.
        If Me.Modal = False Then
            CType(Me.MdiParent, frmMain).m_bPrikazanoTIPIZNOSA = False
        End If
    End Sub

    ''' <summary>
    ''' Restores the grid layout from TIPIZNOSA.lyt in the startup folder. If the file is absent,
    ''' each top-band column is sized to its visible rows instead. Any error is ignored and the grid
    ''' keeps its current layout.
    ''' </summary>
    Private Sub UcitajGridLayout()
        Try
            If IO.File.Exists(Application.StartupPath & "\TIPIZNOSA.lyt") Then
                Using fs As New IO.FileStream(Application.StartupPath & "\TIPIZNOSA.lyt", IO.FileMode.Open, IO.FileAccess.Read)
                    fs.Seek(0, IO.SeekOrigin.Begin)
                    userControlDataGridTIPIZNOSA.DataGrid.DisplayLayout.Load(CType(fs, IO.Stream))
                End Using
            Else
                For Each ugc As UltraGridColumn In userControlDataGridTIPIZNOSA.DataGrid.DisplayLayout.Bands(0).Columns
                    ugc.PerformAutoResize(PerformAutoSizeType.VisibleRows, True)
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Writes every layout property category to TIPIZNOSA.lyt; FileMode.Create replaces an existing
    ''' file, and failures such as a read-only folder are ignored.
    ''' </summary>
    Private Sub SnimiGridLayout()
        Try
            Using fs As New IO.FileStream(Application.StartupPath & "\TIPIZNOSA.lyt", IO.FileMode.Create)
                fs.Seek(0, IO.SeekOrigin.Begin)
                userControlDataGridTIPIZNOSA.DataGrid.DisplayLayout.Save(CType(fs, IO.Stream), Infragistics.Win.UltraWinGrid.PropertyCategories.All)
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears the column filters of every band, not only the visible top band.
    ''' </summary>
    Private Sub MakniFilter()
        For Each band As Infragistics.Win.UltraWinGrid.UltraGridBand In userControlDataGridTIPIZNOSA.DataGrid.DisplayLayout.Bands
            band.ColumnFilters.ClearAllFilters()
        Next
    End Sub

    ''' <summary>
    ''' Builds a 194-pixel left dock area holding a group pane whose only pane is a new explorer
    ''' bar, then fills the bar with tasks and wires its click and mouse handlers. Both the image
    ''' lists and the Image numbers that AddExplorerBarTasks assigns come from imageListExplorerbar.
    ''' </summary>
    Private Sub LoadDockManager()
        If m_AddTasks Then
            Me.SuspendLayout()

            Dim ultraExplorerBar1 As New UltraExplorerBar()
            ultraExplorerBar1.ImageListLarge = imageListExplorerbar
            ultraExplorerBar1.ImageListSmall = imageListExplorerbar
            ultraExplorerBar1.Name = "ultraExplorerBar1"

            Dim dockableControlPane1 As New DockableControlPane("explorerbar2", "Akcije", ultraExplorerBar1)

            Dim dockableGroupPane1 As New DockableGroupPane()
            dockableGroupPane1.ChildPaneStyle = ChildPaneStyle.VerticalSplit
            dockableGroupPane1.Panes.Add(dockableControlPane1)
            dockableGroupPane1.Size = New System.Drawing.Size(189, 521)

            Dim dockAreaPane1 As New DockAreaPane(DockedLocation.DockedLeft)
            dockAreaPane1.Panes.Add(dockableGroupPane1)
            dockAreaPane1.Size = New System.Drawing.Size(194, 521)
            ' From here on, DockAreas(0) is the first dock area of the manager, which is this pane
            ' only when the manager had no dock area before.
            ultraDockManager1.DockAreas.Add(dockAreaPane1)

            ultraExplorerBar1.Dock = DockStyle.Fill
            ultraExplorerBar1.Visible = True
            dockAreaPane1.DefaultPaneSettings.AllowDragging = DefaultableBoolean.False
            AddExplorerBarTasks(ultraExplorerBar1)
            AddHandler ultraExplorerBar1.ItemClick, New ItemClickEventHandler(AddressOf Me.ultraExplorerBar1_ItemClick)
            AddHandler ultraExplorerBar1.MouseDown, New MouseEventHandler(AddressOf Me.ultraExplorerBar1_MouseDown)

            ultraDockManager1.DockAreas(0).DefaultPaneSettings.AllowDragging = DefaultableBoolean.False

            Me.ResumeLayout()
        End If
    End Sub

    ''' <summary>
    ''' Opens the edit form in Insert mode with FillByRow as foreign keys, then reloads the grid
    ''' however the dialog ended.
    ''' </summary>
    Private Sub Insert_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim TIPIZNOSAForm As TIPIZNOSAForm = New TIPIZNOSAForm
        TIPIZNOSAForm.TIPIZNOSAController = New TIPIZNOSAController
        TIPIZNOSAForm.TIPIZNOSAController.Mode = Vallevan.VallevanMode.Insert
        TIPIZNOSAForm.TIPIZNOSAController.ForeignKeys = m_FillByRow
        TIPIZNOSAForm.ShowDialog()
        TIPIZNOSAForm.Dispose()
        Me.Refresh()
        FillData()
    End Sub

    ''' <summary>
    ''' Does nothing beyond GetSelectedRow's message when no row is current; otherwise the selected
    ''' row goes in as KeysRow with CopyRows True.
    ''' </summary>
    Private Sub InsertCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If GetSelectedRow() Then
            Dim TIPIZNOSAForm As TIPIZNOSAForm = New TIPIZNOSAForm
            TIPIZNOSAForm.TIPIZNOSAController = New TIPIZNOSAController
            TIPIZNOSAForm.TIPIZNOSAController.Mode = Vallevan.VallevanMode.Insert
            TIPIZNOSAForm.TIPIZNOSAController.ForeignKeys = m_FillByRow
            TIPIZNOSAForm.TIPIZNOSAController.CopyRows = True
            TIPIZNOSAForm.TIPIZNOSAController.KeysRow = m_KeysRow
            TIPIZNOSAForm.ShowDialog()
            TIPIZNOSAForm.Dispose()
            Me.Refresh()
            FillData()
        End If
    End Sub

    ''' <summary>
    ''' The reload below runs even when no row was selected and no dialog was shown.
    ''' </summary>
    Private Sub Update_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If GetSelectedRow() Then
            Dim TIPIZNOSAForm As TIPIZNOSAForm = New TIPIZNOSAForm
            TIPIZNOSAForm.TIPIZNOSAController = New TIPIZNOSAController
            TIPIZNOSAForm.TIPIZNOSAController.Mode = Vallevan.VallevanMode.Update
            TIPIZNOSAForm.TIPIZNOSAController.KeysRow = m_KeysRow
            TIPIZNOSAForm.ShowDialog()
            TIPIZNOSAForm.Dispose()
        End If
        Me.Refresh()
        FillData()
    End Sub

    ''' <summary>
    ''' Same flow as Update_Click, with the form in Delete mode; the grid is reloaded either way.
    ''' </summary>
    Private Sub Delete_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If GetSelectedRow() Then
            Dim TIPIZNOSAForm As TIPIZNOSAForm = New TIPIZNOSAForm
            TIPIZNOSAForm.TIPIZNOSAController = New TIPIZNOSAController
            TIPIZNOSAForm.TIPIZNOSAController.Mode = Vallevan.VallevanMode.Delete
            TIPIZNOSAForm.TIPIZNOSAController.KeysRow = m_KeysRow
            TIPIZNOSAForm.ShowDialog()
            TIPIZNOSAForm.Dispose()
        End If

        Me.Refresh()
        FillData()
    End Sub

    ''' <summary>
    ''' Refresh sets FillByPage to True before reloading; FillAll below sets it to False.
    ''' </summary>
    Private Sub Refresh_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        userControlDataGridTIPIZNOSA.DataGrid.FillByPage = True
        FillData()
    End Sub

    Private Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
        userControlDataGridTIPIZNOSA.DataGrid.FillByPage = False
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
    ''' CurrentRowIndex -1 means no current row. Otherwise the index is read against
    ''' userControlDataGridTIPIZNOSA.DataView, so both must share row order. With no row, the first
    ''' grid row is selected before the message is shown, so a retry has a row to act on.
    ''' </summary>
    Private Function GetSelectedRow() As Boolean
        Dim iIndex As Integer = userControlDataGridTIPIZNOSA.DataGrid.CurrentRowIndex
        If Not iIndex = -1 Then
            m_KeysRow = userControlDataGridTIPIZNOSA.DataView(iIndex).Row
            Return True
        Else
            SelectFirstRowInGrid()
            ShowMessage(m_Resources.GetString("NoRowSelected"))
            Return False
        End If
    End Function

    ''' <summary>
    ''' Only Vallevan.Exception is caught and shown; any other exception propagates to the
    ''' caller.
    ''' </summary>
    Public Overridable Sub FillData()
        Try
            ' FillMethod is set to "Fill" before every load.
            userControlDataGridTIPIZNOSA.FillMethod = "Fill"
            userControlDataGridTIPIZNOSA.Fill()
        Catch e As Vallevan.Exception
            ShowMessage(e.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Prefers the column named fieldSuperTypeName in FillByRow and falls back to fieldName; for
    ''' example, with a table holding column "A" but not "B", GetValueFromRow("B", "A") returns the
    ''' value of "A".
    ''' </summary>
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
        If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return m_FillByRow.Item(fieldSuperTypeName)
        Else
            Return m_FillByRow.Item(fieldName)
        End If
    End Function

    ''' <summary>
    ''' Stores the current row as KeysRow on the FormState taken from the controller and in
    ''' m_RowSelected, then closes. Without a current row it only shows the message and the form
    ''' stays open.
    ''' </summary>
    Private Sub SelectRowEvent()
        Dim iIndex As Integer = userControlDataGridTIPIZNOSA.DataGrid.CurrentRowIndex
        If Not iIndex = -1 Then
            Dim row As DataRow = userControlDataGridTIPIZNOSA.DataView(iIndex).Row
            Dim WorkWithFormKey As FormState = Me.WorkWithController.FormState
            WorkWithFormKey.KeysRow = row
            m_RowSelected = row
            Me.Close()
        Else
            ShowMessage(m_Resources.GetString("NoRowSelected"))
        End If
    End Sub

    Private Sub Print(ByVal sender As Object, ByVal e As System.EventArgs)
        userControlDataGridTIPIZNOSA.DataGrid.PrintPreview()
    End Sub

    ''' <summary>
    ''' Exports the grid to the chosen .xls file and then opens it through Process.Start. On Cancel
    ''' nothing is exported, and the dialog is disposed in both cases. Neither argument is read,
    ''' which lets F12 pass Nothing.
    ''' </summary>
    Private Sub SaveToExcel(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim saveFileDialog1 As New SaveFileDialog()
        saveFileDialog1.DefaultExt = "xls"
        saveFileDialog1.Filter = "Excel file (*.xls)|*.xls"

        If saveFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim excelExport1 As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
            excelExport1.Export(userControlDataGridTIPIZNOSA.DataGrid, saveFileDialog1.FileName)
            System.Diagnostics.Process.Start(saveFileDialog1.FileName)
        End If
        saveFileDialog1.Dispose()
    End Sub

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#Region "Explorer Bar, bindings, user control items and toolbars"

#Region "Explorer bar"
    ''' <summary>
    ''' Records the button so ultraExplorerBar1_ItemClick can tell a left click from other buttons.
    ''' </summary>
    Private Sub ultraExplorerBar1_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        Me.m_LastMouseDown = e.Button
    End Sub

    ''' <summary>
    ''' Ignores keys while another MDI child is active or the grid is loading, then shares
    ''' KeyDownEvents with the form.
    ''' </summary>
    Private Sub ultraExplorerBar1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If Not Me.MdiParent Is Nothing AndAlso Not Me.MdiParent.ActiveMdiChild Is Me Then Exit Sub
        If userControlDataGridTIPIZNOSA.DataGrid.GridLoading Then Exit Sub
        KeyDownEvents(sender, e)
    End Sub

    ''' <summary>
    ''' Skipped while another MDI child is active or the grid is loading. A tag outside the listed
    ''' cases, or a non-string tag, does nothing. An item activated without a mouse press runs only
    ''' if the previous press on the bar was Left.
    ''' </summary>
    Private Sub ultraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As ItemEventArgs)
        If Not MdiParent Is Nothing AndAlso Not MdiParent.ActiveMdiChild Is Me Then Exit Sub
        If userControlDataGridTIPIZNOSA.DataGrid.GridLoading Then Exit Sub

        If Me.m_LastMouseDown = MouseButtons.Left AndAlso TypeOf (e.Item.Tag) Is String Then
            Dim toolKey As String = CStr(e.Item.Tag)
            Select Case toolKey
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

#Region "Events"
    ''' <summary>
    ''' Opens the row for update only when both an active row and an active cell exist.
    ''' </summary>
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        If userControlDataGridTIPIZNOSA.DataGrid.GridLoading Then Exit Sub
        If Not userControlDataGridTIPIZNOSA.DataGrid.ActiveRow Is Nothing Then
            If Not userControlDataGridTIPIZNOSA.DataGrid.ActiveCell Is Nothing Then
                Update_Click(sender, e)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Delete opens the delete dialog and then activates the first row. Enter selects in select
    ''' mode and otherwise opens the update dialog.
    ''' </summary>
    Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If userControlDataGridTIPIZNOSA.DataGrid.GridLoading Then
            Exit Sub
        Else
            If e.KeyCode = Keys.Delete Then
                Delete_Click(sender, e)
                DataGrid_SetFocus()
            ElseIf e.KeyCode = Keys.Enter Then
                If m_SelectRow Then
                    Select_Click(sender, e)
                Else
                    Update_Click(sender, e)
                    userControlDataGridTIPIZNOSA.Focus()
                End If
            End If
        End If
    End Sub

    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        KeyDownEvents(sender, e)
    End Sub

    ''' <summary>
    ''' Insert alone inserts and Ctrl+Insert copies; any other modifier with Insert does nothing but
    ''' still moves focus to the grid control. F2 updates, F4 previews printing and F12 exports,
    ''' each ignored while the grid is loading.
    ''' </summary>
    Private Sub KeyDownEvents(ByVal sender As Object, ByVal e As KeyEventArgs)
        If userControlDataGridTIPIZNOSA.DataGrid.GridLoading Then
            Exit Sub
        Else
            If e.KeyCode = Keys.Insert Then
                If e.Modifiers = Keys.None Then
                    Insert_Click(sender, e)
                ElseIf e.Modifiers = Keys.Control Then
                    InsertCopy_Click(sender, e)
                End If
                userControlDataGridTIPIZNOSA.Focus()
            ElseIf e.KeyCode = Keys.F2 Then
                Update_Click(sender, e)
                userControlDataGridTIPIZNOSA.Focus()
            ElseIf e.KeyCode = Keys.F4 Then
                Print(sender, e)
                DataGrid_SetFocus()
            ElseIf e.KeyCode = Keys.F12 Then
                SaveToExcel(Nothing, Nothing)
                userControlDataGridTIPIZNOSA.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Escape on a key press closes the form in either mode, and returning True consumes the key.
    ''' All other keys on a key press go to the base implementation.
    ''' </summary>
    Protected Overloads Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If msg.Msg = WM_KEYDOWN Or msg.Msg = WM_SYSKEYDOWN Then
            Select Case keyData
                Case Keys.Escape
                    Me.Close()
                    Return True
            End Select
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
    End Function
#End Region

#Region "Just a few moretools"

    ''' <summary>
    ''' Activates the first row when the grid has any rows; an empty grid is left unchanged.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
        If userControlDataGridTIPIZNOSA.DataGrid.Rows.Count > 0 Then
            If Not userControlDataGridTIPIZNOSA.DataGrid.Rows(0) Is Nothing Then
                userControlDataGridTIPIZNOSA.DataGrid.Rows(0).Activate()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds a task group and an import/export group and puts them on the given bar. Each Tag
    ''' string is the key that ultraExplorerBar1_ItemClick dispatches on, and each Image number
    ''' indexes the bar's image list.
    ''' </summary>
    Public Sub AddExplorerBarTasks(ByVal ultraExplorerBarExtern As UltraExplorerBar)
        Dim ultraExplorerBarGroup1 As New UltraExplorerBarGroup()
        ultraExplorerBarGroup1.Text = m_Resources.GetString("Tasks")
        Dim ultraExplorerBarGroup2 As UltraExplorerBarGroup

        Dim ultraExplorerBarItemSelect As New UltraExplorerBarItem()
        ultraExplorerBarItemSelect.Tag = "SEL"
        ultraExplorerBarItemSelect.Text = m_Resources.GetString("toolSelect")
        ' The Select item is always added but shown only in select mode.
        ultraExplorerBarItemSelect.Visible = False
        ultraExplorerBarGroup1.Items.Add(ultraExplorerBarItemSelect)
        If m_SelectRow Then
            ultraExplorerBarItemSelect.Visible = True
            ultraExplorerBarItemSelect.Settings.AppearancesSmall.Appearance.Image = 4
            ultraExplorerBarItemSelect.Settings.AppearancesLarge.Appearance.Image = 4
        End If

        Dim ultraExplorerBarItemInsert As New UltraExplorerBarItem()
        ultraExplorerBarItemInsert.Tag = "INS"
        ultraExplorerBarItemInsert.Text = "Insert - " & m_Resources.GetString("toolInsert")
        ultraExplorerBarGroup1.Items.Add(ultraExplorerBarItemInsert)
        ultraExplorerBarItemInsert.Settings.AppearancesSmall.Appearance.Image = 0
        ultraExplorerBarItemInsert.Settings.AppearancesLarge.Appearance.Image = 0

        Dim ultraExplorerBarItemCopy As New UltraExplorerBarItem()
        ultraExplorerBarItemCopy.Tag = "ICO"
        ultraExplorerBarItemCopy.Text = m_Resources.GetString("toolCopy")
        ultraExplorerBarGroup1.Items.Add(ultraExplorerBarItemCopy)
        ultraExplorerBarItemCopy.Settings.AppearancesSmall.Appearance.Image = 12
        ultraExplorerBarItemCopy.Settings.AppearancesLarge.Appearance.Image = 12


        Dim ultraExplorerBarItemUpdate As New UltraExplorerBarItem()
        ultraExplorerBarItemUpdate.Tag = "UPD"
        ' The Update caption names F2 in select mode, where Enter selects the row, and Enter
        ' otherwise; F2 opens update in both modes through KeyDownEvents.
        If Me.WorkWithController.SelectRow Then
            ultraExplorerBarItemUpdate.Text = "F2 - " & m_Resources.GetString("toolUpdate")
        Else
            ultraExplorerBarItemUpdate.Text = "Enter - " & m_Resources.GetString("toolUpdate")
        End If
        ultraExplorerBarGroup1.Items.Add(ultraExplorerBarItemUpdate)
        ultraExplorerBarItemUpdate.Settings.AppearancesSmall.Appearance.Image = 1
        ultraExplorerBarItemUpdate.Settings.AppearancesLarge.Appearance.Image = 1

        Dim ultraExplorerBarItemDelete As New UltraExplorerBarItem()
        ultraExplorerBarItemDelete.Tag = "DLT"
        ultraExplorerBarItemDelete.Text = "Delete - " & m_Resources.GetString("toolDelete")
        ultraExplorerBarGroup1.Items.Add(ultraExplorerBarItemDelete)
        ultraExplorerBarItemDelete.Settings.AppearancesSmall.Appearance.Image = 2
        ultraExplorerBarItemDelete.Settings.AppearancesLarge.Appearance.Image = 2

        Dim ultraExplorerBarItemPrint As New UltraExplorerBarItem()
        ultraExplorerBarItemPrint.Tag = "PRN"
        ultraExplorerBarItemPrint.Text = "F4 - " & m_Resources.GetString("toolPrint")
        ultraExplorerBarGroup1.Items.Add(ultraExplorerBarItemPrint)
        ultraExplorerBarItemPrint.Settings.AppearancesSmall.Appearance.Image = 5
        ultraExplorerBarItemPrint.Settings.AppearancesLarge.Appearance.Image = 5

        ultraExplorerBarGroup2 = New UltraExplorerBarGroup()
        ultraExplorerBarGroup2.Text = m_Resources.GetString("toolImportExport")
        Dim ultraExplorerBarItemSaveExcel As New UltraExplorerBarItem()
        ultraExplorerBarItemSaveExcel.Tag = "SAX"
        ultraExplorerBarItemSaveExcel.Text = "F12 - " & m_Resources.GetString("toolSaveExcel")
        ultraExplorerBarGroup2.Items.Add(ultraExplorerBarItemSaveExcel)
        ultraExplorerBarItemSaveExcel.Settings.AppearancesSmall.Appearance.Image = 8
        ultraExplorerBarItemSaveExcel.Settings.AppearancesLarge.Appearance.Image = 8

        ' Existing groups are cleared first, so repeated calls from the Activated handler replace
        ' the tasks rather than adding copies.
        ultraExplorerBarExtern.Groups.Clear()
        ultraExplorerBarExtern.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {ultraExplorerBarGroup1, ultraExplorerBarGroup2})

        ' Remembers the bar so later activations rebuild the same one.
        ultraExplorerWorkWith = ultraExplorerBarExtern
    End Sub

    ''' <summary>
    ''' Rebuilds the task groups on each activation, so items such as Select reflect the current
    ''' m_SelectRow; does nothing until a bar has been filled.
    ''' </summary>
    Private Sub TIPIZNOSAWorkWith_Activated(ByVal sender As Object, ByVal e As System.EventArgs)
        If ultraExplorerWorkWith IsNot Nothing Then
            Me.AddExplorerBarTasks(ultraExplorerWorkWith)
        End If
    End Sub

#End Region

#End Region 'Explorer Bar, bindings, user control items and toolbars

End Class
