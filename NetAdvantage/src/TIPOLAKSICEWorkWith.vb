' Shows TIPOLAKSICE records in a read-only, filterable grid, and opens TIPOLAKSICEForm dialogs to
' insert, copy, update or delete the record under the grid's current row. Setup copies the mode
' flags from WorkWithController. It then builds the explorer-bar task pane, either docked through
' ultraDockManager1 or on a standalone bar, wires the grid handlers, fills the grid and restores a
' saved layout file. Task items, grid keys and form keys all funnel into the same *_Click
' handlers. Those handlers resolve the current row into m_KeysRow through GetSelectedRow and
' refill the grid once the dialog closes. In select mode, choosing a row stores it in RowSelected
' and in the controller's FormState and closes the form; closing clears column filters and then
' writes the layout back to the same file.
Option Strict Off
Option Explicit On 

Imports NetAdvantage.Components
Imports VallevanGridOperations
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Both browse and select behaviour live in this form. Which one applies is decided from the
''' controller's SelectRow when setup runs, because that is when the double-click handler is chosen.
''' </summary>
Public Class TIPOLAKSICEWorkWith

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Caption for every ShowMessage box; it is assigned during setup.
    ''' </summary>
    Dim m_FrameworkDescription As String

    ''' <summary>
    ''' Cached copies of the controller flags, taken once during setup. Most handlers read these
    ''' fields instead of the controller, so later changes to the controller do not reach them.
    ''' </summary>
    Dim m_SelectRow As Boolean
    Dim m_AddTasks As Boolean

    ''' <summary>
    ''' Row handed back to the caller in select mode. Only SelectRowEvent sets it internally, and
    ''' only when the grid has a current row.
    ''' </summary>
    Private m_RowSelected As DataRow

    ''' <summary>
    ''' Row last resolved by GetSelectedRow. It is passed as KeysRow to the edit dialog and as
    ''' FillByRow to the related list. A failed lookup leaves the previous value in place.
    ''' </summary>
    Dim m_KeysRow As DataRow

    ''' <summary>
    ''' Filter settings copied from the controller during setup; m_FillByRow is passed as
    ''' ForeignKeys to every insert dialog.
    ''' </summary>
    Dim m_FillByMethod As String = ""
    Dim m_FillByRow As DataRow

    ''' <summary>
    ''' Created eagerly so a caller can set FillByMethod, FillByRow, AddTasks or SelectRow between
    ''' construction and setup. A replacement controller assigned through the property must also be
    ''' in place before setup reads it.
    ''' </summary>
    Dim m_WorkWithController As WorkWithController = New WorkWithController

    'naziv procitan iz resource managera, koristi se prilikom prikazivanja poruka i za naslov forme
    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance
    ''' <summary>
    ''' Holds the explorer bar most recently passed to AddExplorerBarTasks, so the Activated handler
    ''' can rebuild its groups.
    ''' </summary>
    Private WithEvents ultraExplorerWorkWith As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Browse-mode constructor. SelectRow keeps the controller's own value.
    ''' </summary>
    Public Sub New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' With AddTasks True, LoadDockManager builds the docked task pane, and setup skips the
        ' standalone bar.
        m_WorkWithController.AddTasks = True

        'Add any initialization after the InitializeComponent() call

    End Sub
    ''' <summary>
    ''' Constructor that sets select mode from bSelectMode; the task pane is still docked.
    ''' </summary>
    Public Sub New(ByVal bSelectMode As Boolean)

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        m_WorkWithController.AddTasks = True
        m_WorkWithController.SelectRow = bSelectMode
    End Sub

    ' The work with controller.
    Public Property WorkWithController() As WorkWithController
        Get
            Return m_WorkWithController
        End Get

        Set(ByVal Value As WorkWithController)
            m_WorkWithController = Value
        End Set
    End Property

    ' A object to be selected.
    Public Overridable Property RowSelected() As DataRow
        Get
            Return m_RowSelected
        End Get
        Set(ByVal Value As DataRow)
            m_RowSelected = Value
        End Set
    End Property

#End Region

#Region " Private methods "

    ''' <summary>
    ''' Setup sequence, whose order matters. The flags must be copied before LoadDockManager and
    ''' AddExplorerBarTasks read them. FillData must run before the posted focus calls and before
    ''' the layout is loaded, because auto-resize measures visible rows.
    ''' </summary>
    Private Sub TIPOLAKSICEWorkWith_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Keeps the window minimized while the panes and grid are built; the last step switches it
        ' to Normal or Maximized.
        Me.WindowState = FormWindowState.Minimized

        m_SelectRow = Me.WorkWithController.SelectRow
        m_AddTasks = Me.WorkWithController.AddTasks

        ' Set the fill by method and controls.
        m_FillByMethod = Me.WorkWithController.FillByMethod
        m_FillByRow = Me.WorkWithController.FillByRow
        ' Without AddTasks, a separate explorer bar gets the task groups and the ItemClick,
        ' MouseDown and KeyDown handlers. Only this branch wires KeyDown on an explorer bar.
        If Not m_AddTasks Then
            Dim newExplorerBarTips As New UltraExplorerBar
            AddHandler newExplorerBarTips.ItemClick, AddressOf ultraExplorerBar1_ItemClick
            AddHandler newExplorerBarTips.MouseDown, AddressOf ultraExplorerBar1_MouseDown
            AddHandler newExplorerBarTips.KeyDown, AddressOf ultraExplorerBar1_KeyDown
            AddExplorerBarTasks(newExplorerBarTips)
        End If

        ' Does nothing unless m_AddTasks is True.
        LoadDockManager()

        ' Set the framework description.
        m_FrameworkDescription = "TIPOLAKSICE"
        ' The double-click action depends on the mode: in select mode it returns the row, in
        ' browse mode it opens the update dialog.
        If m_SelectRow Then
            Me.Text = "  TIPOLAKSICE: " & m_Resources.GetString("Select")
            AddHandler userControlDataGridTIPOLAKSICE.DataGrid.DoubleClickRow, AddressOf Select_Double_Click
        Else
            Me.Text = "  TIPOLAKSICE"
            AddHandler userControlDataGridTIPOLAKSICE.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If

        ' Delete and Enter on the grid are handled by DataGrid_KeyDown; other keys reach the task
        ' dispatch only through KeyDownEvents.
        AddHandler Me.userControlDataGridTIPOLAKSICE.DataGrid.KeyDown, AddressOf DataGrid_KeyDown

        ' Set grid properties.
        Me.userControlDataGridTIPOLAKSICE.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
        Me.userControlDataGridTIPOLAKSICE.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
        Me.userControlDataGridTIPOLAKSICE.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.userControlDataGridTIPOLAKSICE.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle

        ' Set row filtering options.
        Me.userControlDataGridTIPOLAKSICE.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
        Me.userControlDataGridTIPOLAKSICE.DataGrid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow

        Me.userControlDataGridTIPOLAKSICE.DataGrid.DisplayLayout.ViewStyleBand = ViewStyleBand.Horizontal

        Dim i As Integer
        ' Hides every band after the first; the loop starts at 1 so band 0 stays visible. With 3
        ' bands, bands 1 and 2 are hidden; with one band the loop body never runs.
        For i = 1 To Me.userControlDataGridTIPOLAKSICE.DataGrid.DisplayLayout.Bands.Count - 1
            Me.userControlDataGridTIPOLAKSICE.DataGrid.DisplayLayout.Bands(i).Hidden = True
        Next

        'Fill data in grid.
        Me.FillData()

        ' In selectMode set focus to the filter row in the first column.
        ' Begin to enter data by executing the EnterEditMode on the filter cell.
        Try
            If m_SelectRow Then
                ' BeginInvoke queues the focus call on the grid's message loop, so it runs after
                ' setup returns and the form is shown. Any exception from posting is swallowed.
                userControlDataGridTIPOLAKSICE.DataGrid.BeginInvoke(New MethodInvoker(AddressOf EnterEditModeOnFilter))
            Else
                userControlDataGridTIPOLAKSICE.DataGrid.BeginInvoke(New MethodInvoker(AddressOf SelectFirstRowInGrid))
            End If
        Catch ex As System.Exception
        End Try

        ' Load grid layout.
        UcitajGridLayout()

        ' Open form normal or maximized depending on select mode.
        If Me.m_WorkWithController.SelectRow Then
            Me.WindowState = FormWindowState.Normal
            Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
        Else
            Me.WindowState = FormWindowState.Maximized
        End If

    End Sub
    ''' <summary>
    ''' Puts the caret in the first filter cell (column 0), so typing filters the rows at once in
    ''' select mode.
    ''' </summary>
    Private Sub EnterEditModeOnFilter()

        ' Set focus to filter row.
        userControlDataGridTIPOLAKSICE.DataGrid.Focus()
        userControlDataGridTIPOLAKSICE.DataGrid.ActiveCell = userControlDataGridTIPOLAKSICE.DataGrid.Rows.FilterRow.Cells(0)
        ' Begin to enter data.
        userControlDataGridTIPOLAKSICE.DataGrid.PerformAction(UltraWinGrid.UltraGridAction.EnterEditMode, False, False)
        userControlDataGridTIPOLAKSICE.DataGrid.PerformAction(UltraWinGrid.UltraGridAction.ActivateCell, False, False)

    End Sub
    ''' <summary>
    ''' Activates and selects the top row. The ActiveRow check covers an empty grid, where GetRow
    ''' yields no row.
    ''' </summary>
    Private Sub SelectFirstRowInGrid()

        ' Set focus to the grid.
        userControlDataGridTIPOLAKSICE.DataGrid.Focus()

        ' Set focus to the first row of the grid.
        userControlDataGridTIPOLAKSICE.DataGrid.PerformAction(UltraWinGrid.UltraGridAction.FirstRowInGrid, False, False)

        ' Set the active row as the one on top of the displayed rows.
        userControlDataGridTIPOLAKSICE.DataGrid.ActiveRow = userControlDataGridTIPOLAKSICE.DataGrid.GetRow(UltraWinGrid.ChildRow.First)
        ' Set the active row as selected.
        If Not userControlDataGridTIPOLAKSICE.DataGrid.ActiveRow Is Nothing Then
            userControlDataGridTIPOLAKSICE.DataGrid.ActiveRow.Selected = True
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Filters are cleared before the layout is saved so they are not written into the layout file.
    ''' A non-modal instance then resets the parent's shown flag, which assumes its MdiParent is a
    ''' frmMain.
    ''' </summary>
    Private Sub TIPOLAKSICEWorkWith_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        MakniFilter()
        SnimiGridLayout()
        ' Sets the form visible to false
        If Me.Modal = False Then
            CType(Me.MdiParent, NetAdvantage.frmMain).m_bPrikazanoTIPOLAKSICE = False
        End If

    End Sub

    ''' <summary>
    ''' Restores column layout from TIPOLAKSICE.lyt next to the executable when that file exists.
    ''' Otherwise it auto-sizes band 0 columns to the visible rows. Any exception, such as an
    ''' unreadable file, is ignored and the grid keeps its current layout.
    ''' </summary>
    Private Sub UcitajGridLayout()

        Try
            ' Opens layout stream.
            If IO.File.Exists(Application.StartupPath & "\TIPOLAKSICE.lyt") Then
                Using str As New IO.FileStream(Application.StartupPath & "\TIPOLAKSICE.lyt", IO.FileMode.Open, IO.FileAccess.Read)
                    str.Seek(0, IO.SeekOrigin.Begin)
                    userControlDataGridTIPOLAKSICE.DataGrid.DisplayLayout.Load(str)
                End Using
            Else
                Dim myColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn
                For Each myColumn In userControlDataGridTIPOLAKSICE.DataGrid.DisplayLayout.Bands(0).Columns
                    myColumn.PerformAutoResize(PerformAutoSizeType.VisibleRows, True)
                Next
            End If

        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' FileMode.Create truncates any existing file, so each save replaces the whole layout. All
    ''' property categories are written, and errors are ignored.
    ''' </summary>
    Private Sub SnimiGridLayout()
        Try
            Using str As New IO.FileStream(Application.StartupPath & "\TIPOLAKSICE.lyt", IO.FileMode.Create)
                str.Seek(0, IO.SeekOrigin.Begin)
                userControlDataGridTIPOLAKSICE.DataGrid.DisplayLayout.Save(str, PropertyCategories.All)
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears column filters on every band, including hidden ones.
    ''' </summary>
    Private Sub MakniFilter()
        Dim oBand As UltraWinGrid.UltraGridBand
        For Each oBand In userControlDataGridTIPOLAKSICE.DataGrid.DisplayLayout.Bands
            oBand.ColumnFilters.ClearAllFilters()
        Next

    End Sub
    ''' <summary>
    ''' Builds the docking hierarchy in this order: explorer bar inside a DockableControlPane,
    ''' inside a vertically split DockableGroupPane, inside a DockAreaPane docked right, registered
    ''' with ultraDockManager1. Layout is suspended around the build.
    ''' </summary>
    Private Sub LoadDockManager()

        If Me.m_AddTasks Then

            Me.SuspendLayout()

            Dim oExplorerBarTasks As UltraExplorerBar
            Dim oGroupPane As Infragistics.Win.UltraWinDock.DockableControlPane
            Dim oDockableGroupPane As Infragistics.Win.UltraWinDock.DockableGroupPane
            Dim oAreaPaneExplorerBar As Infragistics.Win.UltraWinDock.DockAreaPane

            'Explorer bar
            ' Create explorer bar and set its basic properties. 
            oExplorerBarTasks = New UltraExplorerBar
            oExplorerBarTasks.ImageListLarge = Me.imageListExplorerbar
            oExplorerBarTasks.ImageListSmall = Me.imageListExplorerbar
            oExplorerBarTasks.Name = "ultraExplorerBar1"

            ' Add explorerbar to the pane's list of controls. 
            oGroupPane = New Infragistics.Win.UltraWinDock.DockableControlPane("explorerbar2", "Akcije", oExplorerBarTasks)

            'Add contro to explorerbar group
            oDockableGroupPane = New Infragistics.Win.UltraWinDock.DockableGroupPane
            oDockableGroupPane.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.VerticalSplit
            oDockableGroupPane.Panes.Add(oGroupPane)
            ' The group pane is 189x521 inside a 194x521 dock area.
            oDockableGroupPane.Size = New System.Drawing.Size(189, 521)
            ' Create the dock area pane object, add the explorerbar to the pane's list of groups,
            '  and add the pane to the ultraDockManager's DockArea list.
            oAreaPaneExplorerBar = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedRight)
            oAreaPaneExplorerBar.Panes.Add(oDockableGroupPane)
            oAreaPaneExplorerBar.Size = New System.Drawing.Size(194, 521)

            Me.ultraDockManager1.DockAreas.Add(oAreaPaneExplorerBar)

            oExplorerBarTasks.Dock = System.Windows.Forms.DockStyle.Fill
            oExplorerBarTasks.Visible = True
            oAreaPaneExplorerBar.DefaultPaneSettings.AllowDragging = Infragistics.Win.DefaultableBoolean.False

            ' Tasks are added before handlers are attached. This docked bar gets ItemClick and
            ' MouseDown but no KeyDown handler.
            AddExplorerBarTasks(oExplorerBarTasks)
            AddHandler oExplorerBarTasks.ItemClick, AddressOf ultraExplorerBar1_ItemClick
            AddHandler oExplorerBarTasks.MouseDown, AddressOf ultraExplorerBar1_MouseDown

            ' DockAreas(0) is the first registered area, which is the one just added only if the
            ' manager had none before.
            Me.ultraDockManager1.DockAreas(0).DefaultPaneSettings.AllowDragging = Infragistics.Win.DefaultableBoolean.False

            Me.ResumeLayout()
        End If


    End Sub

    ''' <summary>
    ''' Needs no selected row. ShowDialog blocks until the dialog closes; the dialog is then
    ''' disposed and the grid refilled so a new record appears.
    ''' </summary>
    Private Sub Insert_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim TIPOLAKSICEForm As New TIPOLAKSICEForm
        TIPOLAKSICEForm.TIPOLAKSICEController = New TIPOLAKSICEController
        TIPOLAKSICEForm.TIPOLAKSICEController.Mode = VallevanMode.Insert
        TIPOLAKSICEForm.TIPOLAKSICEController.ForeignKeys = m_FillByRow
        TIPOLAKSICEForm.ShowDialog()
        TIPOLAKSICEForm.Dispose()

        Me.Refresh()
        FillData()

    End Sub

    ''' <summary>
    ''' Same as Insert_Click, but CopyRows and the selected KeysRow let the dialog start from the
    ''' current record. Nothing opens and nothing refills when no row is current.
    ''' </summary>
    Private Sub InsertCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        If GetSelectedRow() Then
            Dim TIPOLAKSICEForm As New TIPOLAKSICEForm
            TIPOLAKSICEForm.TIPOLAKSICEController = New TIPOLAKSICEController
            TIPOLAKSICEForm.TIPOLAKSICEController.Mode = VallevanMode.Insert
            TIPOLAKSICEForm.TIPOLAKSICEController.ForeignKeys = m_FillByRow
            TIPOLAKSICEForm.TIPOLAKSICEController.CopyRows = True
            TIPOLAKSICEForm.TIPOLAKSICEController.KeysRow = m_KeysRow
            TIPOLAKSICEForm.ShowDialog()
            TIPOLAKSICEForm.Dispose()
            Me.Refresh()
            FillData()
        End If

    End Sub

    ''' <summary>
    ''' Opens the dialog only when a row is current, but refreshes and refills in either case.
    ''' </summary>
    Private Sub Update_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        If GetSelectedRow() Then
            Dim TIPOLAKSICEForm As New TIPOLAKSICEForm
            TIPOLAKSICEForm.TIPOLAKSICEController = New TIPOLAKSICEController
            TIPOLAKSICEForm.TIPOLAKSICEController.Mode = VallevanMode.Update
            TIPOLAKSICEForm.TIPOLAKSICEController.KeysRow = m_KeysRow
            TIPOLAKSICEForm.ShowDialog()
            TIPOLAKSICEForm.Dispose()
        End If

        Me.Refresh()
        FillData()

    End Sub

    ''' <summary>
    ''' Same flow as Update_Click in Delete mode; the dialog receives the key row to remove.
    ''' </summary>
    Private Sub Delete_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        If GetSelectedRow() Then
            Dim TIPOLAKSICEForm As New TIPOLAKSICEForm
            TIPOLAKSICEForm.TIPOLAKSICEController = New TIPOLAKSICEController
            TIPOLAKSICEForm.TIPOLAKSICEController.Mode = VallevanMode.Delete
            TIPOLAKSICEForm.TIPOLAKSICEController.KeysRow = m_KeysRow
            TIPOLAKSICEForm.ShowDialog()
            TIPOLAKSICEForm.Dispose()
        End If

        Me.Refresh()
        FillData()
    End Sub

    ''' <summary>
    ''' FillByPage True makes the next fill paged; FillAll sets it False for an unpaged fill. The
    ''' setting persists for later FillData calls.
    ''' </summary>
    Private Sub Refresh_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        userControlDataGridTIPOLAKSICE.DataGrid.FillByPage = True
        FillData()

    End Sub
    Private Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
        userControlDataGridTIPOLAKSICE.DataGrid.FillByPage = False
        FillData()

    End Sub

    ''' <summary>
    ''' Both the task item and a double-click in select mode end in SelectRowEvent.
    ''' </summary>
    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectRowEvent()
    End Sub

    Private Sub Select_Double_Click(ByVal sender As Object, ByVal e As UltraWinGrid.DoubleClickRowEventArgs)
        SelectRowEvent()
    End Sub

    Private Sub Close_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' CurrentRowIndex -1 means no current row. Any other value indexes the user control's
    ''' DataView, so the grid index must match the view's row order: index 3 yields DataView(3).Row
    ''' as m_KeysRow. On failure it first selects the top row, so a repeated action finds a row.
    ''' </summary>
    Private Function GetSelectedRow() As Boolean

        ' Get the current row index of the DataGrid.
        Dim index As Integer = userControlDataGridTIPOLAKSICE.DataGrid.CurrentRowIndex

        ' Test if selected row exists.
        If index <> -1 Then
            ' Get the keys row from the gross data.
            m_KeysRow = userControlDataGridTIPOLAKSICE.DataView(index).Row
            Return True
        Else
            ' If no row is selected, display  an information message.
            SelectFirstRowInGrid()
            ShowMessage(m_Resources.GetString("NoRowSelected"))
            Return False
        End If

    End Function

    ''' <summary>
    ''' Only Vallevan.Exception is caught and shown as a message. Other exceptions reach the
    ''' caller.
    ''' </summary>
    Public Overridable Sub FillData()
        ' FillMethod is reset to "Fill" before every fill.
        Try
            ' Creates a filter expression and calls the fill method of the datagrid.
            userControlDataGridTIPOLAKSICE.FillMethod = "Fill"
            userControlDataGridTIPOLAKSICE.Fill()

        Catch ex As Vallevan.Exception
            Call ShowMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Prefers the column named fieldSuperTypeName when m_FillByRow's table has it, else reads
    ''' fieldName. For example, if the table has column "A", ("A","B") returns the value of "A"; if
    ''' not, it returns the value of "B". m_FillByRow must be set.
    ''' </summary>
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object

        If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return m_FillByRow.Item(fieldSuperTypeName)
        Else
            Return m_FillByRow.Item(fieldName)
        End If

    End Function
    ''' <summary>
    ''' Stores the row in the controller's FormState and in m_RowSelected before closing, so a
    ''' caller that used ShowDialog can read either once it returns.
    ''' </summary>
    Private Sub SelectRowEvent()

        ' Get the current row index of the DataGrid.
        Dim index As Integer = userControlDataGridTIPOLAKSICE.DataGrid.CurrentRowIndex
        Dim oRowSelect As DataRow
        ' Test if selected row exists.
        If index <> -1 Then
            ' Get the keys row from the gross data.
            oRowSelect = userControlDataGridTIPOLAKSICE.DataView(index).Row
            With Me.WorkWithController.FormState
                .KeysRow = oRowSelect
                m_RowSelected = oRowSelect
                Me.Close()

            End With
        Else
            ' If no row is selected, display  an information message.
            Call ShowMessage(m_Resources.GetString("NoRowSelected"))
        End If


    End Sub
#Region " Menu Items Click Event Handlers "

    Private Sub Print(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Opens the grid's print preview.
        Me.userControlDataGridTIPOLAKSICE.DataGrid.PrintPreview()

    End Sub

    ''' <summary>
    ''' Cancelling the dialog exports nothing. After export, Process.Start opens the file with the
    ''' shell's associated program. The dialog is disposed in both cases.
    ''' </summary>
    Private Sub SaveToExcel(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim fd As SaveFileDialog = New SaveFileDialog()

        fd.DefaultExt = "xls"
        fd.Filter = "Excel file (*.xls)|*.xls"

        If fd.ShowDialog() = DialogResult.OK Then

            Dim exporter As New UltraWinGrid.ExcelExport.UltraGridExcelExporter()
            exporter.Export(Me.userControlDataGridTIPOLAKSICE.DataGrid, fd.FileName)

            System.Diagnostics.Process.Start(fd.FileName)

        End If
        fd.Dispose()

    End Sub

#End Region

    Private Sub ShowMessage(ByVal msg As String)

        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

#Region " Event Handlers "

    ''' <summary>
    ''' Button of the last explorer-bar MouseDown. ItemClick acts only when it was the left button,
    ''' so a right-click on an item does nothing.
    ''' </summary>
    Private m_LastMouseDown As System.Windows.Forms.MouseButtons

    Private Sub ultraExplorerBar1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        m_LastMouseDown = e.Button

    End Sub

    ''' <summary>
    ''' Ignored while another MDI child is active or the grid is loading, so a bar on an inactive
    ''' child cannot trigger actions.
    ''' </summary>
    Private Sub ultraExplorerBar1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If Me.MdiParent IsNot Nothing Then
            If Me.MdiParent.ActiveMdiChild IsNot Me Then
                Exit Sub
            End If
        End If

        If userControlDataGridTIPOLAKSICE.DataGrid.GridLoading Then Exit Sub

        Call KeyDownEvents(sender, e)

    End Sub

    ''' <summary>
    ''' Dispatches by the item's Tag, using the tags assigned in AddExplorerBarTasks. The same
    ''' active-child and loading guards apply as for keys.
    ''' </summary>
    Private Sub ultraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As UltraWinExplorerBar.ItemEventArgs)

        ' Only if it is not already moving another control.
        If Me.MdiParent IsNot Nothing Then
            If Me.MdiParent.ActiveMdiChild IsNot Me Then
                Exit Sub
            End If
        End If
        If userControlDataGridTIPOLAKSICE.DataGrid.GridLoading Then Exit Sub
        If m_LastMouseDown = System.Windows.Forms.MouseButtons.Left Then
            Dim Tag1 As String
            ' Items whose Tag is not a String are ignored.
            If TypeOf (e.Item.Tag) Is String Then
                Tag1 = e.Item.Tag
                Select Case Tag1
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
                    ' Opens the related reliefs filtered by this record's key. Under an MDI
                    ' parent the child is added to the parent's site container when that parent
                    ' is sited. Without a parent it opens modally with its own
                    ' task pane.
                    Case "OLAKSICE"
                        If GetSelectedRow() Then
                            Dim workWithOLAKSICE As New OLAKSICEWorkWith

                            ' The related list is filtered through FillByIDTIPOLAKSICE, using the
                            ' selected row as its FillByRow.
                            workWithOLAKSICE.WorkWithController.FillByMethod = "FillByIDTIPOLAKSICE"
                            workWithOLAKSICE.WorkWithController.FillByRow = m_KeysRow
                            If Not Me.MdiParent Is Nothing Then
                                workWithOLAKSICE.MdiParent = Me.MdiParent
                                ' Registering with the parent's site container only happens when
                                ' the parent is sited.
                                If Me.MdiParent.Site IsNot Nothing Then Me.MdiParent.Site.Container.Add(workWithOLAKSICE)
                                workWithOLAKSICE.Show()
                            Else
                                ' A modal child without a parent forces AddTasks True, so it gets
                                ' a docked task pane.
                                workWithOLAKSICE.WorkWithController.AddTasks = True
                                workWithOLAKSICE.ShowDialog()
                                workWithOLAKSICE.Dispose()
                            End If
                        End If
                End Select
            End If
        End If


    End Sub

    ''' <summary>
    ''' Runs update only when both an active row and an active cell exist; a double-click that
    ''' leaves either unset does nothing.
    ''' </summary>
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As UltraWinGrid.DoubleClickRowEventArgs)

        If userControlDataGridTIPOLAKSICE.DataGrid.GridLoading Then Exit Sub

        ' Does not run the update code if no row is active.
        If Me.userControlDataGridTIPOLAKSICE.DataGrid.ActiveRow Is Nothing Then
            Return
        End If

        ' Does not run the update code if there is no active cell
        If Me.userControlDataGridTIPOLAKSICE.DataGrid.ActiveCell Is Nothing Then
            Return
        End If

        Call Update_Click(sender, e)

    End Sub
    ''' <summary>
    ''' Delete removes the current record and then activates row 0. Enter either returns the row in
    ''' select mode or opens the update dialog.
    ''' </summary>
    Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        If userControlDataGridTIPOLAKSICE.DataGrid.GridLoading Then Exit Sub

        If e.KeyCode = Keys.Delete Then
            Call Delete_Click(sender, e)
            DataGrid_SetFocus()
        ElseIf e.KeyCode = Keys.Enter Then
            If m_SelectRow Then
                Select_Click(sender, e)
            Else
                Call Update_Click(sender, e)
                userControlDataGridTIPOLAKSICE.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Forwards form-level keys into the shared key dispatch.
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        Call KeyDownEvents(sender, e)

    End Sub

    ''' <summary>
    ''' Insert alone inserts; Ctrl+Insert copies. Any other modifier, such as Shift+Insert, runs
    ''' neither but still refocuses the grid.
    ''' </summary>
    Private Sub KeyDownEvents(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        If userControlDataGridTIPOLAKSICE.DataGrid.GridLoading Then Exit Sub

        If e.KeyCode = Keys.Insert Then ' Insert key
            If e.Modifiers = Keys.None Then
                Call Insert_Click(sender, e)
            ElseIf e.Modifiers = Keys.Control Then
                Call InsertCopy_Click(sender, e)
            End If
            userControlDataGridTIPOLAKSICE.Focus()
        ElseIf e.KeyCode = Keys.F2 Then ' F2 Key
            Call Update_Click(sender, e)
            userControlDataGridTIPOLAKSICE.Focus()
        ElseIf e.KeyCode = Keys.F4 Then ' F4 key
            Call Print(sender, e)
            DataGrid_SetFocus()
        ElseIf e.KeyCode = Keys.F12 Then ' F12 key
            ' SaveToExcel uses neither argument, so Nothing is passed.
            Call SaveToExcel(Nothing, Nothing)
            userControlDataGridTIPOLAKSICE.Focus()
        End If

    End Sub

    ''' <summary>
    ''' On key-down messages Escape closes the form and consumes the key. keyData includes
    ''' modifiers, so Shift+Escape does not match Keys.Escape and is passed on to the base class.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        If (msg.Msg = Win32.WM_KEYDOWN) Or (msg.Msg = Win32.WM_SYSKEYDOWN) Then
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
    ''' Activates the first row when the grid has any rows; an empty grid is left as it is.
    ''' </summary>
    Private Sub DataGrid_SetFocus()

        If Me.userControlDataGridTIPOLAKSICE.DataGrid.Rows.Count > 0 Then
            If Me.userControlDataGridTIPOLAKSICE.DataGrid.Rows(0) IsNot Nothing Then
                Me.userControlDataGridTIPOLAKSICE.DataGrid.Rows(0).Activate()
            End If
        End If

    End Sub

#End Region
    ''' <summary>
    ''' Builds two groups (tasks, and export) and clears the bar's existing groups before adding
    ''' them, so repeated calls replace rather than duplicate items. Image values are indexes into
    ''' the bar's image list. It finally records the bar for the Activated rebuild.
    ''' </summary>
    Sub AddExplorerBarTasks(ByVal ultraExplorerBarExtern As UltraExplorerBar)

        ' Create tasks groups.

        Dim ultraExplorerBarGroupWorkWithTasks As UltraExplorerBarGroup = New UltraExplorerBarGroup
        ultraExplorerBarGroupWorkWithTasks.Text = m_Resources.GetString("Tasks")

        Dim ultraExplorerBarGroupExportImport As UltraExplorerBarGroup


        ' Create and add new tasks to the group appropriate to the mode.

        ' add create tasks
        Dim toolSelect As UltraExplorerBarItem = New UltraExplorerBarItem
        toolSelect.Tag = "SEL"
        toolSelect.Text = m_Resources.GetString("toolSelect")
        ' The select item is always added but stays hidden unless select mode is on.
        toolSelect.Visible = False '(05) check if we are in select mode
        ultraExplorerBarGroupWorkWithTasks.Items.Add(toolSelect)
        If m_SelectRow Then
            toolSelect.Visible = True
            toolSelect.Settings.AppearancesSmall.Appearance.Image = 4
            toolSelect.Settings.AppearancesLarge.Appearance.Image = 4
        End If

        ' add create tasks
        Dim ultraExplorerBarWelcomeTasksCreate As UltraExplorerBarItem = New UltraExplorerBarItem
        ultraExplorerBarWelcomeTasksCreate.Tag = "INS"
        ultraExplorerBarWelcomeTasksCreate.Text = "Insert - " & m_Resources.GetString("toolInsert")
        ultraExplorerBarGroupWorkWithTasks.Items.Add(ultraExplorerBarWelcomeTasksCreate)
        ultraExplorerBarWelcomeTasksCreate.Settings.AppearancesSmall.Appearance.Image = 0
        ultraExplorerBarWelcomeTasksCreate.Settings.AppearancesLarge.Appearance.Image = 0

        Dim ultraExplorerBarWelcomeTasksCopy As UltraExplorerBarItem = New UltraExplorerBarItem
        ultraExplorerBarWelcomeTasksCopy.Tag = "ICO"
        ultraExplorerBarWelcomeTasksCopy.Text = m_Resources.GetString("toolCopy")
        ultraExplorerBarGroupWorkWithTasks.Items.Add(ultraExplorerBarWelcomeTasksCopy)
        ultraExplorerBarWelcomeTasksCopy.Settings.AppearancesSmall.Appearance.Image = 12
        ultraExplorerBarWelcomeTasksCopy.Settings.AppearancesLarge.Appearance.Image = 12

        ' add update tasks
        Dim ultraExplorerBarWelcomeTasksUpdate As UltraExplorerBarItem = New UltraExplorerBarItem
        ultraExplorerBarWelcomeTasksUpdate.Tag = "UPD"
        ' In select mode Enter returns the row, so the update label advertises F2 instead of
        ' Enter.
        If Me.WorkWithController.SelectRow Then
            ultraExplorerBarWelcomeTasksUpdate.Text = "F2 - " & m_Resources.GetString("toolUpdate")
        Else
            ultraExplorerBarWelcomeTasksUpdate.Text = "Enter - " & m_Resources.GetString("toolUpdate")
        End If
        ultraExplorerBarGroupWorkWithTasks.Items.Add(ultraExplorerBarWelcomeTasksUpdate)
        ultraExplorerBarWelcomeTasksUpdate.Settings.AppearancesSmall.Appearance.Image = 1
        ultraExplorerBarWelcomeTasksUpdate.Settings.AppearancesLarge.Appearance.Image = 1

        ' add delete tasks
        Dim ultraExplorerBarWelcomeTasksDelete As UltraExplorerBarItem = New UltraExplorerBarItem
        ultraExplorerBarWelcomeTasksDelete.Tag = "DLT"
        ultraExplorerBarWelcomeTasksDelete.Text = "Delete - " & m_Resources.GetString("toolDelete")
        ultraExplorerBarGroupWorkWithTasks.Items.Add(ultraExplorerBarWelcomeTasksDelete)
        ultraExplorerBarWelcomeTasksDelete.Settings.AppearancesSmall.Appearance.Image = 2
        ultraExplorerBarWelcomeTasksDelete.Settings.AppearancesLarge.Appearance.Image = 2


        ' add print tasks
        Dim ultraExplorerBarWelcomeTasksPrint As UltraExplorerBarItem = New UltraExplorerBarItem
        ultraExplorerBarWelcomeTasksPrint.Tag = "PRN"
        ultraExplorerBarWelcomeTasksPrint.Text = "F4 - " & m_Resources.GetString("toolPrint")
        ultraExplorerBarGroupWorkWithTasks.Items.Add(ultraExplorerBarWelcomeTasksPrint)
        ultraExplorerBarWelcomeTasksPrint.Settings.AppearancesSmall.Appearance.Image = 5
        ultraExplorerBarWelcomeTasksPrint.Settings.AppearancesLarge.Appearance.Image = 5


        ' Create tasks groups.
        ultraExplorerBarGroupExportImport = New UltraExplorerBarGroup
        ultraExplorerBarGroupExportImport.Text = m_Resources.GetString("toolImportExport")

        ' add save to excel task
        Dim ultraExplorerBarWelcomeTasksExcel As UltraExplorerBarItem = New UltraExplorerBarItem
        ultraExplorerBarWelcomeTasksExcel.Tag = "SAX"
        ultraExplorerBarWelcomeTasksExcel.Text = "F12 - " & m_Resources.GetString("toolSaveExcel")
        ultraExplorerBarGroupExportImport.Items.Add(ultraExplorerBarWelcomeTasksExcel)
        ultraExplorerBarWelcomeTasksExcel.Settings.AppearancesSmall.Appearance.Image = 8
        ultraExplorerBarWelcomeTasksExcel.Settings.AppearancesLarge.Appearance.Image = 8

        ' Clearing first keeps each rebuild from stacking duplicate groups.
        ultraExplorerBarExtern.Groups.Clear()

        ' add groups to explorerbar
        ultraExplorerBarExtern.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {ultraExplorerBarGroupWorkWithTasks, ultraExplorerBarGroupExportImport})

        ultraExplorerWorkWith = ultraExplorerBarExtern
    End Sub
    ''' <summary>
    ''' Rebuilds the task groups on the recorded bar, reapplying resource texts and select-mode
    ''' visibility.
    ''' </summary>
    Private Sub TIPOLAKSICEWorkWith_Activated(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.ultraExplorerWorkWith IsNot Nothing Then
            AddExplorerBarTasks(Me.ultraExplorerWorkWith)
        End If
    End Sub
End Class
