' Lists RSVRSTEOBRACUNA records in a read-only, filterable grid and sends insert, copy, update and
' delete requests to a modal RSVRSTEOBRACUNAForm, reloading the grid after each one. The
' WorkWithController drives the behaviour. Its SelectRow flag turns the form into a picker that
' stores the chosen row in RowSelected and in the controller's FormState, then closes. Its
' AddTasks flag decides whether the task explorer bar is docked inside the form. Explorer-bar
' items, grid double-clicks and keys all lead to the same *_Click handlers, chosen by short item
' tags. The grid layout is read from a .lyt file beside the executable on load and written back on
' closing, after the filters are cleared.
Option Strict Off
Option Explicit On 
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinDock


Public Class RSVRSTEOBRACUNAWorkWith
    ''' <summary>
    ''' Set by the explorer bar's MouseDown handler and read in ItemClick, so that only a click
    ''' started with the left button runs a task.
    ''' </summary>
    Private m_LastMouseDown As System.Windows.Forms.MouseButtons

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The default constructor asks for the docked task bar; LoadDockManager acts on this flag
        ' only after Load copies it into m_AddTasks.
        m_WorkWithController.AddTasks = True
        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Passing True opens the form as a row picker: Enter and double-click then select a row
    ''' instead of opening it for update.
    ''' </summary>
    Public Sub New(ByVal bSelectMode As Boolean)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        m_WorkWithController.AddTasks = True
        m_WorkWithController.SelectRow = bSelectMode
        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Caption used by ShowMessage; Load assigns it, so any message shown before Load gets an empty
    ''' caption.
    ''' </summary>
    Private m_FrameworkDescription As String

    ''' <summary>
    ''' Copies of the controller flags taken in Load; the key handlers and the Select item's
    ''' visibility read these copies rather than the controller.
    ''' </summary>
    Private m_SelectRow As Boolean
    Private m_AddTasks As Boolean
    Private m_RowSelected As DataRow
    ''' <summary>
    ''' Filled by GetSelectedRow with the DataRow under the current grid row and handed to the edit
    ''' form as its KeysRow.
    ''' </summary>
    Private m_KeysRow As DataRow

    'za FillByQuery
    Private m_FillByMethod As String = ""
    Private m_FillByRow As DataRow
    ''' <summary>
    ''' The constructors set flags on this initial instance; if the property replaces it before
    ''' Load, Load reads the flags of the new instance instead.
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
    ''' Set by SelectRowEvent just before the form closes, so a caller can read it after ShowDialog;
    ''' it stays Nothing if the user closes without choosing.
    ''' </summary>
    Public Overridable Property RowSelected() As DataRow
        Get
            Return m_RowSelected
        End Get
        Set(ByVal Value As DataRow)
            m_RowSelected = Value
        End Set
    End Property

#Region "Form methods"
    ''' <summary>
    ''' Source of every localized caption and message string on this form.
    ''' </summary>
    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance

    ''' <summary>
    ''' Load starts minimized so the layout work is not seen. Flags must be copied before the task
    ''' bar is built, because AddExplorerBarTasks and LoadDockManager read them. The grid is filled
    ''' before the saved layout is applied, and the window state is set last.
    ''' </summary>
    Private Sub RSVRSTEOBRACUNAWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs)

        Me.WindowState = FormWindowState.Minimized

        m_SelectRow = Me.WorkWithController.SelectRow
        m_AddTasks = Me.WorkWithController.AddTasks
        m_FillByMethod = Me.WorkWithController.FillByMethod
        m_FillByRow = Me.WorkWithController.FillByRow

        ' Without docked tasks, the task items are built on a separate explorer bar created here
        ' with its own item, mouse and key handlers; AddExplorerBarTasks keeps it in
        ' ultraExplorerWorkWith so Activated can rebuild it.
        If m_AddTasks = False Then
            Dim ultraExplorerBarExtern As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
            AddHandler ultraExplorerBarExtern.ItemClick, AddressOf ultraExplorerBar1_ItemClick
            AddHandler ultraExplorerBarExtern.MouseDown, AddressOf ultraExplorerBar1_MouseDown
            AddHandler ultraExplorerBarExtern.KeyDown, AddressOf ultraExplorerBar1_KeyDown
            AddExplorerBarTasks(ultraExplorerBarExtern)
        End If

        LoadDockManager()

        m_FrameworkDescription = "R-Sm - Vrste obračuna"
        ' The double-click handler depends on the mode: in picker mode a double-click returns the
        ' row, otherwise it opens the row for update.
        If m_SelectRow Then

            Me.Text = "  R-Sm - Vrste obračuna: " + m_Resources.GetString("Select")

            AddHandler userControlDataGridRSVRSTEOBRACUNA.DataGrid.DoubleClickRow, AddressOf Select_Double_Click

        Else
            Me.Text = "  R-Sm - Vrste obračuna"
            AddHandler userControlDataGridRSVRSTEOBRACUNA.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If

        AddHandler userControlDataGridRSVRSTEOBRACUNA.DataGrid.KeyDown, AddressOf DataGrid_KeyDown

        ' Direct edits, deletes and new rows are blocked in the grid, so all changes go through
        ' RSVRSTEOBRACUNAForm. Header clicks sort by one column, and a filter row is shown.
        userControlDataGridRSVRSTEOBRACUNA.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridRSVRSTEOBRACUNA.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridRSVRSTEOBRACUNA.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        userControlDataGridRSVRSTEOBRACUNA.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        userControlDataGridRSVRSTEOBRACUNA.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        userControlDataGridRSVRSTEOBRACUNA.DataGrid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        userControlDataGridRSVRSTEOBRACUNA.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Horizontal
        Dim layoutEnumRSVRSTEOBRACUNA As Integer
        ' Bands from index 1 onward are hidden, leaving only the top band (index 0) visible; with
        ' a single band the loop does not run.
        For layoutEnumRSVRSTEOBRACUNA = 1 To userControlDataGridRSVRSTEOBRACUNA.DataGrid.DisplayLayout.Bands.Count - 1
            userControlDataGridRSVRSTEOBRACUNA.DataGrid.DisplayLayout.Bands(layoutEnumRSVRSTEOBRACUNA).Hidden = True
        Next

        Me.FillData()
        Try

            ' BeginInvoke queues the focus work to run after Load returns, when the grid is shown
            ' and filled. A picker starts in the filter row for typing, while the list starts with
            ' its first row selected. Any exception raised while queuing is ignored.
            If m_SelectRow Then
                userControlDataGridRSVRSTEOBRACUNA.DataGrid.BeginInvoke(New MethodInvoker(AddressOf EnterEditModeOnFilter))
            Else
                userControlDataGridRSVRSTEOBRACUNA.DataGrid.BeginInvoke(New MethodInvoker(AddressOf SelectFirstRowInGrid))
            End If

        Catch ex As Exception

        End Try

        ' Runs after FillData so that, when no .lyt file exists, auto-sizing measures real rows.
        UcitajGridLayout()

        ' A picker is shown at normal size as a fixed tool window, while the list view fills the
        ' MDI area maximized.
        If m_WorkWithController.SelectRow Then
            Me.WindowState = FormWindowState.Normal
            Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
        Else
            Me.WindowState = FormWindowState.Maximized
        End If


    End Sub

    ''' <summary>
    ''' Makes the first filter cell active and briefly enters and leaves edit mode on it, leaving
    ''' focus in the filter row.
    ''' </summary>
    Private Sub EnterEditModeOnFilter()
        userControlDataGridRSVRSTEOBRACUNA.DataGrid.Focus()
        userControlDataGridRSVRSTEOBRACUNA.DataGrid.ActiveCell = userControlDataGridRSVRSTEOBRACUNA.DataGrid.Rows.FilterRow.Cells(0)

        userControlDataGridRSVRSTEOBRACUNA.DataGrid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, False, False)
        userControlDataGridRSVRSTEOBRACUNA.DataGrid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode, False, False)
    End Sub

    ''' <summary>
    ''' Moves to the first row. The row that GetRow(0) returns becomes active and is selected; on an
    ''' empty grid ActiveRow stays Nothing and nothing is selected.
    ''' </summary>
    Private Sub SelectFirstRowInGrid()
        userControlDataGridRSVRSTEOBRACUNA.DataGrid.Focus()

        userControlDataGridRSVRSTEOBRACUNA.DataGrid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid, False, False)

        userControlDataGridRSVRSTEOBRACUNA.DataGrid.ActiveRow = userControlDataGridRSVRSTEOBRACUNA.DataGrid.GetRow(0)
        If Not userControlDataGridRSVRSTEOBRACUNA.DataGrid.ActiveRow Is Nothing Then
            userControlDataGridRSVRSTEOBRACUNA.DataGrid.ActiveRow.Selected = True
        End If

    End Sub

    ''' <summary>
    ''' Filters are cleared before the layout is saved, so the next session does not open with stale
    ''' filters. A non-modal instance resets the frmMain flag m_bPrikazanoRSVRSTEOBRACUNA, which
    ''' requires its MdiParent to be a frmMain.
    ''' </summary>
    Private Sub RSVRSTEOBRACUNAWorkWith_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        MakniFilter()
        SnimiGridLayout()
        If Me.Modal = False Then
            CType(Me.MdiParent, frmMain).m_bPrikazanoRSVRSTEOBRACUNA = False
        End If
    End Sub

    ''' <summary>
    ''' Reads StartupPath\RSVRSTEOBRACUNA.lyt when it exists; otherwise each column of band 0 is
    ''' auto-sized to its visible rows. Any error, such as an unreadable or corrupt file, is ignored
    ''' and the current layout stays.
    ''' </summary>
    Private Sub UcitajGridLayout()
        Try
            If System.IO.File.Exists(Application.StartupPath & "\" & "RSVRSTEOBRACUNA" & ".lyt") Then
                Using file As New System.IO.FileStream(Application.StartupPath & "\" & "RSVRSTEOBRACUNA" & ".lyt", System.IO.FileMode.Open, System.IO.FileAccess.Read)
                    file.Seek(0, IO.SeekOrigin.Begin)
                    userControlDataGridRSVRSTEOBRACUNA.DataGrid.DisplayLayout.Load(file)
                End Using

            Else
                Dim ColumnEnum As Infragistics.Win.UltraWinGrid.ColumnEnumerator
                Dim column As Infragistics.Win.UltraWinGrid.UltraGridColumn
                ColumnEnum = userControlDataGridRSVRSTEOBRACUNA.DataGrid.DisplayLayout.Bands(0).Columns.GetEnumerator
                Do While ColumnEnum.MoveNext()
                    column = CType(ColumnEnum.Current, Infragistics.Win.UltraWinGrid.UltraGridColumn)
                    column.PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows, True)
                Loop
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' FileMode.Create overwrites any earlier file, and every property category is saved. Failures,
    ''' for example a folder the user cannot write to, are ignored, so closing never fails on them.
    ''' </summary>
    Private Sub SnimiGridLayout()
        Try
            Using file As New System.IO.FileStream(Application.StartupPath & "\" & "RSVRSTEOBRACUNA" & ".lyt", System.IO.FileMode.Create)
                file.Seek(0, IO.SeekOrigin.Begin)
                userControlDataGridRSVRSTEOBRACUNA.DataGrid.DisplayLayout.Save(file, Infragistics.Win.UltraWinGrid.PropertyCategories.All)
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears the column filters of every band, not only the visible one.
    ''' </summary>
    Private Sub MakniFilter()
        Dim enumBands As Infragistics.Win.UltraWinGrid.BandEnumerator = userControlDataGridRSVRSTEOBRACUNA.DataGrid.DisplayLayout.Bands.GetEnumerator()
        Dim oBand As Infragistics.Win.UltraWinGrid.UltraGridBand
        Do While enumBands.MoveNext()
            oBand = enumBands.Current
            oBand.ColumnFilters.ClearAllFilters()
        Loop
    End Sub

    ''' <summary>
    ''' Only when AddTasks is set, builds an explorer bar that fills a dockable pane in a left dock
    ''' area. Dragging is disabled both on the new area and on the first dock area. Layout is
    ''' suspended around the changes so the form redraws once.
    ''' </summary>
    Private Sub LoadDockManager()
        If m_AddTasks Then
            Me.SuspendLayout()

            Dim ultraExplorerBar1 As New UltraExplorerBar
            ultraExplorerBar1.ImageListLarge = imageListExplorerbar
            ultraExplorerBar1.ImageListSmall = imageListExplorerbar
            ultraExplorerBar1.Name = "ultraExplorerBar1"


            Dim OwnerDesktopAlert As New DockableControlPane("explorerbar2", "Akcije", ultraExplorerBar1)
            Dim groupPane As DockableGroupPane = New DockableGroupPane
            groupPane.ChildPaneStyle = ChildPaneStyle.VerticalSplit
            groupPane.Panes.Add(OwnerDesktopAlert)

            groupPane.Size = New Size(189, 521)
            Dim areaPane As Infragistics.Win.UltraWinDock.DockAreaPane
            areaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft)

            areaPane.Panes.Add(groupPane)
            areaPane.Size = New Size(194, 521)

            ultraDockManager1.DockAreas.Add(areaPane)
            ultraExplorerBar1.Dock = System.Windows.Forms.DockStyle.Fill
            ultraExplorerBar1.Visible = True

            areaPane.DefaultPaneSettings.AllowDragging = Infragistics.Win.DefaultableBoolean.False
            AddExplorerBarTasks(ultraExplorerBar1)

            AddHandler ultraExplorerBar1.ItemClick, AddressOf ultraExplorerBar1_ItemClick
            AddHandler ultraExplorerBar1.MouseDown, AddressOf ultraExplorerBar1_MouseDown
            ultraDockManager1.DockAreas(0).DefaultPaneSettings.AllowDragging = Infragistics.Win.DefaultableBoolean.False

            Me.ResumeLayout()
        End If
    End Sub

    ''' <summary>
    ''' Opens a blank insert form. m_FillByRow goes along as ForeignKeys, so a list opened from
    ''' another record can tie the new row to it. The grid is reloaded after the dialog whatever the
    ''' user did.
    ''' </summary>
    Private Sub Insert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As RSVRSTEOBRACUNAForm
        frm = New RSVRSTEOBRACUNAForm
        frm.RSVRSTEOBRACUNAController = New RSVRSTEOBRACUNAController
        frm.RSVRSTEOBRACUNAController.Mode = VallevanMode.Insert
        frm.RSVRSTEOBRACUNAController.ForeignKeys = m_FillByRow
        frm.ShowDialog()
        frm.Dispose()
        Me.Refresh()
        Me.FillData()
    End Sub


    ''' <summary>
    ''' Needs a current row: the form opens in Insert mode with CopyRows set and the selected row as
    ''' KeysRow, so it can start from that row's values.
    ''' </summary>
    Private Sub InsertCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetSelectedRow() Then
            Dim frm As RSVRSTEOBRACUNAForm
            frm = New RSVRSTEOBRACUNAForm
            frm.RSVRSTEOBRACUNAController = New RSVRSTEOBRACUNAController
            frm.RSVRSTEOBRACUNAController.Mode = VallevanMode.Insert
            frm.RSVRSTEOBRACUNAController.ForeignKeys = m_FillByRow
            frm.RSVRSTEOBRACUNAController.CopyRows = True
            frm.RSVRSTEOBRACUNAController.KeysRow = m_KeysRow
            frm.ShowDialog()
            frm.Dispose()
            Me.Refresh()
            Me.FillData()
        End If
    End Sub

    ''' <summary>
    ''' Opens the current row in Update mode. The grid is refreshed and reloaded even when no row
    ''' was selected and no dialog was shown.
    ''' </summary>
    Private Sub Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetSelectedRow() Then
            Dim frm As RSVRSTEOBRACUNAForm
            frm = New RSVRSTEOBRACUNAForm
            frm.RSVRSTEOBRACUNAController = New RSVRSTEOBRACUNAController
            frm.RSVRSTEOBRACUNAController.Mode = VallevanMode.Update
            frm.RSVRSTEOBRACUNAController.KeysRow = m_KeysRow
            frm.ShowDialog()
            frm.Dispose()
        End If
        Me.Refresh()
        Me.FillData()
    End Sub

    ''' <summary>
    ''' Same flow as Update_Click, with the form in Delete mode.
    ''' </summary>
    Private Sub Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetSelectedRow() Then
            Dim frm As RSVRSTEOBRACUNAForm
            frm = New RSVRSTEOBRACUNAForm
            frm.RSVRSTEOBRACUNAController = New RSVRSTEOBRACUNAController
            frm.RSVRSTEOBRACUNAController.Mode = VallevanMode.Delete
            frm.RSVRSTEOBRACUNAController.KeysRow = m_KeysRow
            frm.ShowDialog()
            frm.Dispose()
        End If
        Me.Refresh()
        Me.FillData()
    End Sub

    ''' <summary>
    ''' Sets FillByPage before reloading; FillAll clears it, and this restores it.
    ''' </summary>
    Private Sub Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        userControlDataGridRSVRSTEOBRACUNA.DataGrid.FillByPage = True
        Me.FillData()
    End Sub

    Private Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
        userControlDataGridRSVRSTEOBRACUNA.DataGrid.FillByPage = False
        Me.FillData()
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
    ''' CurrentRowIndex of -1 means no current row. Otherwise the index picks the DataView row; for
    ''' example index 3 stores DataView(3).Row in m_KeysRow. With no row, the first row is activated
    ''' before the message, so a second attempt can succeed.
    ''' </summary>
    Private Function GetSelectedRow() As Boolean
        Dim SelectedRow As Integer

        SelectedRow = userControlDataGridRSVRSTEOBRACUNA.DataGrid.CurrentRowIndex

        If SelectedRow <> -1 Then
            m_KeysRow = userControlDataGridRSVRSTEOBRACUNA.DataView(SelectedRow).Row
            Return True
        Else
            SelectFirstRowInGrid()
            ShowMessage(m_Resources.GetString("NoRowSelected"))
            Return False
        End If
    End Function

    ''' <summary>
    ''' Only Vallevan.Exception is caught and shown. Any other exception propagates to the caller.
    ''' </summary>
    Public Overridable Sub FillData()
        ' Sets FillMethod to "Fill" on every call before reloading the grid.
        Dim ex As Vallevan.Exception
        Try
            userControlDataGridRSVRSTEOBRACUNA.FillMethod = "Fill"
            userControlDataGridRSVRSTEOBRACUNA.Fill()

        Catch ex
            ShowMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Takes the value from column fieldSuperTypeName when m_FillByRow has that column, otherwise
    ''' from fieldName. It needs m_FillByRow to be set; when neither column exists, the DataRow
    ''' indexer throws.
    ''' </summary>
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
        If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return m_FillByRow(fieldSuperTypeName)
        Else
            Return m_FillByRow(fieldName)
        End If
    End Function

    ''' <summary>
    ''' Records the current row in both FormState.KeysRow and RowSelected before closing, so the
    ''' caller can read either. With no current row the form stays open and shows a message.
    ''' </summary>
    Private Sub SelectRowEvent()
        Dim SelectedRow As Integer

        SelectedRow = userControlDataGridRSVRSTEOBRACUNA.DataGrid.CurrentRowIndex
        If SelectedRow <> -1 Then
            Dim keysRow As DataRow

            keysRow = userControlDataGridRSVRSTEOBRACUNA.DataView(SelectedRow).Row

            With Me.WorkWithController.FormState
                .KeysRow = keysRow
            End With

            m_RowSelected = keysRow
            Me.Close()
        Else
            ShowMessage(m_Resources.GetString("NoRowSelected"))
        End If
    End Sub

    ''' <summary>
    ''' Opens the grid's print preview.
    ''' </summary>
    Private Sub Print(ByVal sender As Object, ByVal e As System.EventArgs)
        userControlDataGridRSVRSTEOBRACUNA.DataGrid.PrintPreview()
    End Sub

    ''' <summary>
    ''' Exports the grid to the chosen .xls file and then opens that file through the shell's file
    ''' association; cancelling the dialog does nothing.
    ''' </summary>
    Private Sub SaveToExcel(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim SaveDialog As New SaveFileDialog()
        SaveDialog.DefaultExt = "xls"
        SaveDialog.Filter = "Excel file (*.xls)|*.xls"
        If SaveDialog.ShowDialog() = DialogResult.OK Then
            Dim UltraGridExcelExporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
            UltraGridExcelExporter.Export(userControlDataGridRSVRSTEOBRACUNA.DataGrid, SaveDialog.FileName)

            System.Diagnostics.Process.Start(SaveDialog.FileName)
        End If
        SaveDialog.Dispose()
    End Sub

    ''' <summary>
    ''' Shows an information box with the form's caption as its title.
    ''' </summary>
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub ultraExplorerBar1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        m_LastMouseDown = e.Button
    End Sub

    ''' <summary>
    ''' Ignored unless this form is the active MDI child, or has no MDI parent, and while the grid
    ''' is still loading.
    ''' </summary>
    Private Sub ultraExplorerBar1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If Not Me.MdiParent Is Nothing AndAlso Not Me.MdiParent.ActiveMdiChild Is Me Then Exit Sub
        If userControlDataGridRSVRSTEOBRACUNA.DataGrid.GridLoading = True Then Exit Sub

        KeyDownEvents(sender, e)
    End Sub

    ''' <summary>
    ''' Same guards as the key handler. Only items whose Tag is a String are dispatched, and unknown
    ''' tags do nothing.
    ''' </summary>
    Private Sub ultraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs)
        If Not Me.MdiParent Is Nothing AndAlso Not Me.MdiParent.ActiveMdiChild Is Me Then Exit Sub
        If userControlDataGridRSVRSTEOBRACUNA.DataGrid.GridLoading = True Then Exit Sub

        If m_LastMouseDown = MouseButtons.Left Then
            If TypeOf e.Item.Tag Is String Then
                Select Case e.Item.Tag
                    Case "DLT" '"Delete"
                        Delete_Click(sender, e)
                    Case "UPD" '"Update/Open"
                        Update_Click(sender, e)
                    Case "INS" '"Insert"
                        Insert_Click(sender, e)
                    Case "ICO" '"Copy Row"
                        InsertCopy_Click(sender, e)
                    Case "REF" '"Refresh"
                        Refresh_Click(sender, e)
                    Case "FIL" '"FillAll"
                        FillAll(sender, e)
                    Case "SEL" '"Select"
                        Select_Click(sender, e)
                    Case "CLS" '"Close"
                        Close_Click(sender, e)
                    Case "PRN" '"Print"
                        Print(sender, e)
                    Case "SAX" '"SaveExcel"
                        SaveToExcel(sender, e)
                    ' Opens RSMAWorkWith filtered by the current row through
                    ' FillByIDRSVRSTEOBRACUNA. Under an MDI parent it becomes a non-modal child;
                    ' without one it is shown modally with its own task bar and disposed
                    ' afterwards.
                    Case "RSMA" 'RSVRSTEOBRACUNA
                        If GetSelectedRow() Then
                            Dim rsma As New RSMAWorkWith()
                            rsma.WorkWithController.FillByMethod = "FillByIDRSVRSTEOBRACUNA"
                            rsma.WorkWithController.FillByRow = m_KeysRow
                            If Not Me.MdiParent Is Nothing Then
                                rsma.MdiParent = Me.MdiParent
                                ' Also adds the new child to the parent's site container when the
                                ' parent is sited.
                                If Me.MdiParent.Site IsNot Nothing Then Me.MdiParent.Site.Container.Add(rsma)
                                rsma.Show()
                            Else
                                rsma.WorkWithController.AddTasks = True
                                rsma.ShowDialog()
                                rsma.Dispose()
                            End If
                        End If
                    Case Else

                End Select

            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the row for update only when both an active row and an active cell exist, and never
    ''' while the grid is loading.
    ''' </summary>
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        If userControlDataGridRSVRSTEOBRACUNA.DataGrid.GridLoading = True Then Exit Sub
        If Not userControlDataGridRSVRSTEOBRACUNA.DataGrid.ActiveRow Is Nothing AndAlso Not userControlDataGridRSVRSTEOBRACUNA.DataGrid.ActiveCell Is Nothing Then
            Update_Click(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' Delete asks to delete the current row and then activates the first row. Enter returns the
    ''' row in picker mode and opens it for update otherwise.
    ''' </summary>
    Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If userControlDataGridRSVRSTEOBRACUNA.DataGrid.GridLoading = True Then Exit Sub

        If e.KeyCode = Keys.Delete Then
            Delete_Click(sender, e)
            DataGrid_SetFocus()
        ElseIf e.KeyCode = Keys.Enter Then
            If m_SelectRow Then
                Select_Click(sender, e)
            Else
                Update_Click(sender, e)
                userControlDataGridRSVRSTEOBRACUNA.Focus()
            End If
        End If
    End Sub

    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        KeyDownEvents(sender, e)
    End Sub


    ''' <summary>
    ''' Insert alone inserts and Ctrl+Insert copies; Insert with other modifiers inserts nothing but
    ''' still moves focus to the grid. F2 updates, F4 prints and F12 exports.
    ''' </summary>
    Private Sub KeyDownEvents(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If userControlDataGridRSVRSTEOBRACUNA.DataGrid.GridLoading = True Then Exit Sub
        If e.KeyCode = Keys.Insert Then
            If e.Modifiers() = Keys.None Then
                Insert_Click(sender, e)
            ElseIf e.Modifiers = Keys.Control Then
                InsertCopy_Click(sender, e)
            End If

            userControlDataGridRSVRSTEOBRACUNA.Focus()
        ElseIf e.KeyCode = Keys.F2 Then
            Update_Click(sender, e)
            userControlDataGridRSVRSTEOBRACUNA.Focus()
        ElseIf e.KeyCode = Keys.F4 Then
            Print(sender, e)
            DataGrid_SetFocus()
        ElseIf e.KeyCode = Keys.F12 Then
            SaveToExcel(Nothing, Nothing)
            userControlDataGridRSVRSTEOBRACUNA.Focus()
        End If
    End Sub

    ''' <summary>
    ''' On key-down or system-key-down messages, Escape closes the form and reports the key as
    ''' handled; every other key goes to the base class.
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
    ''' Activates the first row when the grid has any rows, so focus does not land on an empty spot.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
        If userControlDataGridRSVRSTEOBRACUNA.DataGrid.Rows.Count > 0 Then
            If Not userControlDataGridRSVRSTEOBRACUNA.DataGrid.Rows(0) Is Nothing Then
                userControlDataGridRSVRSTEOBRACUNA.DataGrid.Rows(0).Activate()
            End If
        End If
    End Sub

#End Region

#Region " Samo FORM - isto imam u osnovnom WinForm RasporedGrad"

    ''' <summary>
    ''' The explorer bar that AddExplorerBarTasks last filled, docked or separate; Activated
    ''' rebuilds its tasks from here.
    ''' </summary>
    Private WithEvents ultraExplorerWorkWith As UltraExplorerBar

    ''' <summary>
    ''' Builds a task group and an export group. Select stays hidden unless m_SelectRow is set. The
    ''' Update caption shows F2 in picker mode, where Enter selects, and Enter otherwise. Image
    ''' numbers index into the bar's image list.
    ''' </summary>
    Public Sub AddExplorerBarTasks(ByVal ultraExplorerBarExtern As UltraExplorerBar)
        Dim ultraExplorerBarGroup1 As New UltraExplorerBarGroup

        ultraExplorerBarGroup1.Text = m_Resources.GetString("Tasks")

        Dim ultraExplorerBarItemSelect As New UltraExplorerBarItem
        ultraExplorerBarItemSelect.Tag = "SEL"
        ultraExplorerBarItemSelect.Text = m_Resources.GetString("toolSelect")
        ultraExplorerBarItemSelect.Visible = False
        ultraExplorerBarGroup1.Items.Add(ultraExplorerBarItemSelect)

        If m_SelectRow Then
            ultraExplorerBarItemSelect.Visible = True
            ultraExplorerBarItemSelect.Settings.AppearancesSmall.Appearance.Image = 4
            ultraExplorerBarItemSelect.Settings.AppearancesLarge.Appearance.Image = 4
        End If


        Dim ultraExplorerBarItemInsert As New UltraExplorerBarItem
        ultraExplorerBarItemInsert.Tag = "INS"
        ultraExplorerBarItemInsert.Text = "Insert - " + m_Resources.GetString("toolInsert")
        ultraExplorerBarGroup1.Items.Add(ultraExplorerBarItemInsert)
        ultraExplorerBarItemInsert.Settings.AppearancesSmall.Appearance.Image = 0
        ultraExplorerBarItemInsert.Settings.AppearancesLarge.Appearance.Image = 0

        Dim ultraExplorerBarItemInsertCopy As New UltraExplorerBarItem
        ultraExplorerBarItemInsertCopy.Tag = "ICO"
        ultraExplorerBarItemInsertCopy.Text = m_Resources.GetString("toolCopy")
        ultraExplorerBarGroup1.Items.Add(ultraExplorerBarItemInsertCopy)
        ultraExplorerBarItemInsertCopy.Settings.AppearancesSmall.Appearance.Image = 12
        ultraExplorerBarItemInsertCopy.Settings.AppearancesLarge.Appearance.Image = 12

        Dim ultraExplorerBarItemUpdate As New UltraExplorerBarItem
        ultraExplorerBarItemUpdate.Tag = "UPD"
        If Me.WorkWithController.SelectRow Then
            ultraExplorerBarItemUpdate.Text = "F2 - " + m_Resources.GetString("toolUpdate")
        Else
            ultraExplorerBarItemUpdate.Text = "Enter - " + m_Resources.GetString("toolUpdate")
        End If

        ultraExplorerBarGroup1.Items.Add(ultraExplorerBarItemUpdate)
        ultraExplorerBarItemUpdate.Settings.AppearancesSmall.Appearance.Image = 1
        ultraExplorerBarItemUpdate.Settings.AppearancesLarge.Appearance.Image = 1

        Dim ultraExplorerBarItemDelete As New UltraExplorerBarItem
        ultraExplorerBarItemDelete.Tag = "DLT"
        ultraExplorerBarItemDelete.Text = "Delete - " + m_Resources.GetString("toolDelete")
        ultraExplorerBarGroup1.Items.Add(ultraExplorerBarItemDelete)
        ultraExplorerBarItemDelete.Settings.AppearancesSmall.Appearance.Image = 2
        ultraExplorerBarItemDelete.Settings.AppearancesLarge.Appearance.Image = 2

        Dim ultraExplorerBarItemPrint As New UltraExplorerBarItem
        ultraExplorerBarItemPrint.Tag = "PRN"
        ultraExplorerBarItemPrint.Text = "F4 - " + m_Resources.GetString("toolPrint")
        ultraExplorerBarGroup1.Items.Add(ultraExplorerBarItemPrint)
        ultraExplorerBarItemPrint.Settings.AppearancesSmall.Appearance.Image = 5
        ultraExplorerBarItemPrint.Settings.AppearancesLarge.Appearance.Image = 5

        'Izvoz podataka
        Dim ultraExplorerBarGroup2 As New UltraExplorerBarGroup
        ultraExplorerBarGroup2.Text = m_Resources.GetString("toolImportExport")

        Dim ultraExplorerBarItemSaveToExcel As New UltraExplorerBarItem
        ultraExplorerBarItemSaveToExcel.Tag = "SAX"
        ultraExplorerBarItemSaveToExcel.Text = "F12 - " + m_Resources.GetString("toolSaveExcel")
        ultraExplorerBarGroup2.Items.Add(ultraExplorerBarItemSaveToExcel)
        ultraExplorerBarItemSaveToExcel.Settings.AppearancesSmall.Appearance.Image = 8
        ultraExplorerBarItemSaveToExcel.Settings.AppearancesLarge.Appearance.Image = 8


        'Add tasks
        ultraExplorerBarExtern.Groups.Clear()
        ' Groups are cleared first, so repeated calls from Activated replace the tasks instead of
        ' adding a second copy.
        ultraExplorerBarExtern.Groups.AddRange(New UltraExplorerBarGroup() {ultraExplorerBarGroup1, ultraExplorerBarGroup2})

        ultraExplorerWorkWith = ultraExplorerBarExtern
    End Sub

    ''' <summary>
    ''' Rebuilds the tasks each time the form is activated, so captions and the Select item's
    ''' visibility follow the current flags.
    ''' </summary>
    Private Sub RSVRSTEOBRACUNAWorkWith_Activated(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not ultraExplorerWorkWith Is Nothing Then
            AddExplorerBarTasks(ultraExplorerWorkWith)
        End If
    End Sub

#End Region

End Class
