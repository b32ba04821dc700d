' Lists records in an Infragistics grid hosted by userControlDataGridRSMA, either for maintenance
' or, when the controller's SelectRow is set, as a pick list that hands one row back to the
' caller. On load the form copies its mode and filter settings from WorkWithController, builds an
' explorer bar of task items, makes the grid read-only with a filter row, fills it and restores a
' saved layout file. Explorer bar clicks, grid keys and command keys all end in the same handlers.
' Insert, copy, update and delete each open an RSMAForm dialog with a fresh RSMAController and
' then refill the grid. Closing clears the column filters and writes the layout back to disk.
Imports Vallevan
Imports NetAdvantage.Components
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinGrid, Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win

Public Class RSMAWorkWith
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Button of the latest mouse press on the explorer bar; ItemClick acts only when this is Left,
    ''' so a right click on an item runs nothing.
    ''' </summary>
    Private m_LastMouseDown As MouseButtons

	''' <summary>
	''' Caption for ShowMessage boxes; it is empty until Load sets it.
	''' </summary>
	Private m_FrameworkDescription As String
	''' <summary>
	''' Copied from the controller once in Load; decides pick mode for the title, double click,
	''' Enter key and the visibility of the select item.
	''' </summary>
	Private m_SelectRow As Boolean

    ''' <summary>
    ''' Copied from the controller in Load; when True, LoadDockManager docks a new explorer bar,
    ''' otherwise Load builds an undocked one itself.
    ''' </summary>
    Private m_AddTasks As Boolean

    ''' <summary>
    ''' Set by SelectRowEvent just before the form closes; stays Nothing if the form is closed any
    ''' other way.
    ''' </summary>
    Private m_RowSelected As DataRow
    ''' <summary>
    ''' Row found by GetSelectedRow and passed as KeysRow to the update, delete and copy dialogs; it
    ''' keeps its old value when no row is current.
    ''' </summary>
    Private m_KeysRow As DataRow
    ''' <summary>
    ''' Query selector read by FillData; the empty default means the unfiltered "Fill".
    ''' </summary>
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Parent row used for filtered fills and passed as ForeignKeys on insert; GetValueFromRow
    ''' dereferences it, so either filtered fill needs it set.
    ''' </summary>
    Private m_FillByRow As DataRow

    ''' <summary>
    ''' Created here so both constructors can set flags on it; a caller may swap it through the
    ''' property, but only before Load, which reads it once.
    ''' </summary>
    Private m_WorkWithController As New WorkWithController

    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance
    ''' <summary>
    ''' The bar last passed to AddExplorerBarTasks; Activated rebuilds this bar's groups.
    ''' </summary>
    Private WithEvents ultraExplorerWorkWith As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar

    ''' <summary>
    ''' Enables the task bar and leaves SelectRow at the controller's default.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        m_WorkWithController.AddTasks = True
    End Sub

    ''' <summary>
    ''' Passing True opens the form as a pick list.
    ''' </summary>
    Public Sub New(ByVal bSelectMode As Boolean)
        MyBase.New()
        InitializeComponent()
        m_WorkWithController.AddTasks = True
        m_WorkWithController.SelectRow = bSelectMode
    End Sub

    ''' <summary>
    ''' Mode, AddTasks and fill settings must be on the controller before Load runs, because Load
    ''' copies them into fields only once.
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
    ''' Read by the caller after a pick-mode form closes to get the chosen row.
    ''' </summary>
    Public Overridable Property RowSelected() As DataRow
        Get
            Return m_RowSelected
        End Get
        Set(ByVal Value As DataRow)
            m_RowSelected = Value
        End Set
    End Property

    ''' <summary>
    ''' Starts minimized so the window is not drawn while it is being built, then the last step sets
    ''' its final state.
    ''' </summary>
    Private Sub RSMAWorkWith_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Window location
        Me.WindowState = FormWindowState.Minimized

        ' Get status
        m_SelectRow = Me.WorkWithController.SelectRow
        m_AddTasks = Me.WorkWithController.AddTasks
        m_FillByMethod = Me.WorkWithController.FillByMethod
        m_FillByRow = Me.WorkWithController.FillByRow

        ' Add explorerbar tasks
        If Not m_AddTasks Then
            ' The bar built here gets the same task items and handlers, plus KeyDown, but is not
            ' added to the dock manager.
            Dim explorerBar As UltraExplorerBar = New UltraExplorerBar()
            AddHandler explorerBar.ItemClick, AddressOf ultraExplorerBar1_ItemClick
            AddHandler explorerBar.MouseDown, AddressOf ultraExplorerBar1_MouseDown
            AddHandler explorerBar.KeyDown, AddressOf ultraExplorerBar1_KeyDown
            AddExplorerBarTasks(explorerBar)
        End If

        LoadDockManager()

        m_FrameworkDescription = "RSMA"
        ' In pick mode a double click selects and closes; otherwise it opens the update dialog.
        If m_SelectRow Then
            Me.Text = "  RSMA" & ": " & m_Resources.GetString("Select")
            AddHandler userControlDataGridRSMA.DataGrid.DoubleClickRow, AddressOf Select_Double_Click
        Else
            Me.Text = "  RSMA"
            AddHandler userControlDataGridRSMA.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If
        AddHandler userControlDataGridRSMA.DataGrid.KeyDown, AddressOf DataGrid_KeyDown

        ' The grid itself cannot edit, add or delete; every change goes through an RSMAForm dialog
        ' followed by a refill.
        userControlDataGridRSMA.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
        userControlDataGridRSMA.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
        userControlDataGridRSMA.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
        userControlDataGridRSMA.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle
        userControlDataGridRSMA.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
        userControlDataGridRSMA.DataGrid.DisplayLayout.Override.FilterUIType = FilterUIType.FilterRow
        userControlDataGridRSMA.DataGrid.DisplayLayout.ViewStyleBand = ViewStyleBand.Horizontal

        ' Hides every band after the first, so only top-level rows show; with three bands j runs 1
        ' to 2, and with one band the loop does not run.
        Dim j As Int32
        For j = 1 To userControlDataGridRSMA.DataGrid.DisplayLayout.Bands.Count - 1
            userControlDataGridRSMA.DataGrid.DisplayLayout.Bands(j).Hidden = True
        Next

        ' Fill data grid with query
        FillData()
        ' BeginInvoke queues the focus work to run after the current message is handled; any
        ' exception raised while queuing is ignored.
        Try
            If m_SelectRow Then
                userControlDataGridRSMA.DataGrid.BeginInvoke(New System.Windows.Forms.MethodInvoker(AddressOf EnterEditModeOnFilter))
            Else
                userControlDataGridRSMA.DataGrid.BeginInvoke(New System.Windows.Forms.MethodInvoker(AddressOf SelectFirstRowInGrid))
            End If
        Catch exc As System.Exception
        End Try

        ' Runs after FillData so the columns the layout refers to already exist.
        UcitajGridLayout()

        ' A pick list opens as a normal fixed tool window; the maintenance view opens maximized.
        If m_WorkWithController.SelectRow Then
            Me.WindowState = FormWindowState.Normal
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedToolWindow
        Else
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub

    ''' <summary>
    ''' Makes the first cell of the filter row active; entering and leaving edit mode leaves that
    ''' cell active with the grid focused.
    ''' </summary>
    Private Sub EnterEditModeOnFilter()
        userControlDataGridRSMA.DataGrid.Focus()
        userControlDataGridRSMA.DataGrid.ActiveCell = CType(userControlDataGridRSMA.DataGrid.Rows.FilterRow, UltraGridRow).Cells(0)
        userControlDataGridRSMA.DataGrid.PerformAction(UltraGridAction.EnterEditMode, False, False)
        userControlDataGridRSMA.DataGrid.PerformAction(UltraGridAction.ExitEditMode, False, False)
    End Sub

    ''' <summary>
    ''' Activates the first row after moving to the last one; the row is marked selected only if one
    ''' exists, so an empty grid leaves nothing selected.
    ''' </summary>
    Private Sub SelectFirstRowInGrid()
        userControlDataGridRSMA.DataGrid.Focus()
        ' Move to last row and select first row in grid
        userControlDataGridRSMA.DataGrid.PerformAction(UltraGridAction.LastRowInGrid, False, False)
        userControlDataGridRSMA.DataGrid.ActiveRow = userControlDataGridRSMA.DataGrid.GetRow(ChildRow.First)
        If Not userControlDataGridRSMA.DataGrid.ActiveRow Is Nothing Then
            userControlDataGridRSMA.DataGrid.ActiveRow.Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Filters are cleared before saving, so the saved layout carries no filter conditions. When
    ''' the form is not modal, its MDI parent is cast to frmMain to reset the flag there.
    ''' </summary>
    Private Sub RSMAWorkWith_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        MakniFilter()
        SnimiGridLayout()
        If Not Me.Modal Then
            CType(Me.MdiParent, frmMain).m_bPrikazanoRSMA = False
        End If
    End Sub

    ''' <summary>
    ''' Loads RSMA.lyt from the application folder; when the file is absent, band 0 columns are
    ''' autosized to the visible rows. Any error is ignored and the default layout stays.
    ''' </summary>
    Private Sub UcitajGridLayout()
        Try
            If System.IO.File.Exists(Application.StartupPath & "\" & "RSMA.lyt") Then
                Using MyStream As New System.IO.FileStream(Application.StartupPath & "\" & "RSMA.lyt", IO.FileMode.Open, IO.FileAccess.Read)
                    MyStream.Seek(0, System.IO.SeekOrigin.Begin)
                    userControlDataGridRSMA.DataGrid.DisplayLayout.Load(MyStream)
                End Using
            Else
                Dim column As Infragistics.Win.UltraWinGrid.UltraGridColumn
                For Each column In userControlDataGridRSMA.DataGrid.DisplayLayout.Bands(0).Columns()
                    column.PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows, True)
                Next
            End If
        Catch exc As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' FileMode.Create replaces any earlier RSMA.lyt; an error while writing is ignored, so closing
    ''' goes ahead anyway.
    ''' </summary>
    Private Sub SnimiGridLayout()
        Try
            Using MyStream As New System.IO.FileStream(Application.StartupPath & "\" & "RSMA.lyt", IO.FileMode.Create)
                MyStream.Seek(0, System.IO.SeekOrigin.Begin)
                Me.userControlDataGridRSMA.DataGrid.DisplayLayout.Save(MyStream, PropertyCategories.All)
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears the column filters of every band, hidden ones included.
    ''' </summary>
    Private Sub MakniFilter()
        Dim band As UltraGridBand
        For Each band In userControlDataGridRSMA.DataGrid.DisplayLayout.Bands
            band.ColumnFilters.ClearAllFilters()
        Next
    End Sub

    ''' <summary>
    ''' Wraps the bar in a control pane titled "Akcije", inside a vertical-split group pane, inside
    ''' an area docked on the left, and turns off dragging so the bar cannot float.
    ''' </summary>
    Private Sub LoadDockManager()
        If m_AddTasks Then
            ' Add controls to form
            Me.SuspendLayout()

            ' Create explorerbar
            Dim explorerBar As UltraExplorerBar = New UltraExplorerBar()
            explorerBar.ImageListLarge = imageListExplorerbar
            explorerBar.ImageListSmall = imageListExplorerbar
            explorerBar.Name = "ultraExplorerBar1"

            ' First dockable control pane
            Dim explorerBar2ControlPane As DockableControlPane = New DockableControlPane("explorerbar2", "Akcije", explorerBar)
            Dim explorerBar2GroupPane As DockableGroupPane = New DockableGroupPane()
            explorerBar2GroupPane.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.VerticalSplit
            explorerBar2GroupPane.Panes.Add(explorerBar2ControlPane)
            explorerBar2GroupPane.Size = New System.Drawing.Size(189, 521)

            ' The dock area is 5 pixels wider than its group pane (194 versus 189).
            Dim dap2 As DockAreaPane = New DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft)
            dap2.Panes.Add(explorerBar2GroupPane)
            dap2.Size = New System.Drawing.Size(194, 521)

            ' ExplorerBar is parent ...
            Me.ultraDockManager1.DockAreas.Add(dap2)

            explorerBar.Dock = System.Windows.Forms.DockStyle.Fill
            explorerBar.Visible = True

            ' Now doesn't allow undocking (floating)
            dap2.DefaultPaneSettings.AllowDragging = DefaultableBoolean.False
            AddExplorerBarTasks(explorerBar)

            AddHandler explorerBar.ItemClick, AddressOf ultraExplorerBar1_ItemClick
            AddHandler explorerBar.MouseDown, AddressOf ultraExplorerBar1_MouseDown

            ' Explorerbar doesn't allow undocking (floating)
            Me.ultraDockManager1.DockAreas(0).DefaultPaneSettings.AllowDragging = DefaultableBoolean.False

            Me.ResumeLayout()
        End If
    End Sub

    ''' <summary>
    ''' The parent row goes in as ForeignKeys so the new record can be tied to the current filter;
    ''' the grid is refilled whatever the dialog's outcome.
    ''' </summary>
    Private Sub Insert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim formObj As New RSMAForm
        formObj.RSMAController = New RSMAController
        formObj.RSMAController.Mode = VallevanMode.Insert
        formObj.RSMAController.ForeignKeys = m_FillByRow
        formObj.ShowDialog()
        formObj.Dispose()

        Me.Refresh()
        FillData()
    End Sub

    ''' <summary>
    ''' Needs a current row as the copy source; with none, GetSelectedRow shows a message and no
    ''' dialog opens.
    ''' </summary>
    Private Sub InsertCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetSelectedRow() Then
            Dim formObj As New RSMAForm
            formObj.RSMAController = New RSMAController
            formObj.RSMAController.Mode = VallevanMode.Insert
            formObj.RSMAController.ForeignKeys = m_FillByRow
            formObj.RSMAController.CopyRows = True
            formObj.RSMAController.KeysRow = m_KeysRow
            formObj.ShowDialog()
            formObj.Dispose()

            Me.Refresh()
            FillData()
        End If
    End Sub

    ''' <summary>
    ''' The refill runs even when no row was current and no dialog opened.
    ''' </summary>
    Private Sub Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetSelectedRow() Then
            Dim formObj As New RSMAForm
            formObj.RSMAController = New RSMAController
            formObj.RSMAController.Mode = VallevanMode.Update
            formObj.RSMAController.KeysRow = m_KeysRow
            formObj.ShowDialog()
            formObj.Dispose()
        End If

        Me.Refresh()
        FillData()
    End Sub

    ''' <summary>
    ''' Same flow as Update_Click, with the controller in Delete mode.
    ''' </summary>
    Private Sub Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetSelectedRow() Then
            Dim formObj As New RSMAForm
            formObj.RSMAController = New RSMAController
            formObj.RSMAController.Mode = VallevanMode.Delete
            formObj.RSMAController.KeysRow = m_KeysRow
            formObj.ShowDialog()
            formObj.Dispose()
        End If

        Me.Refresh()
        FillData()
    End Sub

    ''' <summary>
    ''' FillByPage True makes the wrapper refill in pages; FillAll sets it False.
    ''' </summary>
    Private Sub Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        userControlDataGridRSMA.DataGrid.FillByPage = True
        FillData()
    End Sub

    Private Sub FillAll(ByVal sender As System.Object, ByVal e As System.EventArgs)
        userControlDataGridRSMA.DataGrid.FillByPage = False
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
    ''' CurrentRowIndex indexes the wrapper's DataView; for example 3 gives DataView(3).Row. When it
    ''' is -1 the first row is activated, so the next attempt can find a row, and False tells the
    ''' caller to skip its dialog.
    ''' </summary>
    Private Function GetSelectedRow() As Boolean
        ' Get current row index
        Dim rowIndex As Int32
        rowIndex = userControlDataGridRSMA.DataGrid.CurrentRowIndex
        If rowIndex <> -1 Then
            m_KeysRow = userControlDataGridRSMA.DataView(rowIndex).Row
            Return True
        Else
            SelectFirstRowInGrid()

            ShowMessage(m_Resources.GetString("NoRowSelected"))
            Return False
        End If
    End Function

    Public Overridable Sub FillData()
        Try
            ' Only these two names choose a filtered query. Any other value, including "", loads
            ' everything with "Fill". Only Vallevan.Exception is caught; other exceptions
            ' propagate.
            Select Case m_FillByMethod
                Case "FillByIDRSVRSTEOBVEZNIKA"
                    FillFillByIDRSVRSTEOBVEZNIKA()
                Case "FillByIDRSVRSTEOBRACUNA"
                    FillFillByIDRSVRSTEOBRACUNA()
                Case Else
                    userControlDataGridRSMA.FillMethod = "Fill"
            End Select
            ' Runs only after the matching FillMethod and parameter have been set above.
            userControlDataGridRSMA.Fill()
        Catch exc As Vallevan.Exception
            ShowMessage(exc.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the query name and its parameter from the parent row. filterText gets a leading comma
    ''' that Substring(1) drops: a value 15 gives ",15 " and then "15 ". The title changes only when
    ''' the parent row's description is empty.
    ''' </summary>
    Private Sub FillFillByIDRSVRSTEOBVEZNIKA()
        Dim filterText As String = ""
        userControlDataGridRSMA.FillMethod = "FillByIDRSVRSTEOBVEZNIKA"

        userControlDataGridRSMA.FillByIDRSVRSTEOBVEZNIKAIDRSVRSTEOBVEZNIKA = CStr(GetValueFromRow("IDRSVRSTEOBVEZNIKA", "IDRSVRSTEOBVEZNIKA"))
        filterText += "," & userControlDataGridRSMA.FillByIDRSVRSTEOBVEZNIKAIDRSVRSTEOBVEZNIKA.ToString & " "
        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_SelectRow Then
                Me.Text = m_Resources.GetString("Select") & "RSMA " & m_Resources.GetString("For") & " " & filterText.Substring(1)
            Else
                Me.Text = m_Resources.GetString("Workwith") & "RSMA " & m_Resources.GetString("For") & " " & filterText.Substring(1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as FillFillByIDRSVRSTEOBVEZNIKA, but for the IDRSVRSTEOBRACUNA column and query.
    ''' </summary>
    Private Sub FillFillByIDRSVRSTEOBRACUNA()
        Dim filterText As String = ""
        userControlDataGridRSMA.FillMethod = "FillByIDRSVRSTEOBRACUNA"

        userControlDataGridRSMA.FillByIDRSVRSTEOBRACUNAIDRSVRSTEOBRACUNA = CStr(GetValueFromRow("IDRSVRSTEOBRACUNA", "IDRSVRSTEOBRACUNA"))
        filterText += "," & userControlDataGridRSMA.FillByIDRSVRSTEOBRACUNAIDRSVRSTEOBRACUNA.ToString & " "
        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_SelectRow Then
                Me.Text = m_Resources.GetString("Select") & "RSMA " & m_Resources.GetString("For") & " " & filterText.Substring(1)
            Else
                Me.Text = m_Resources.GetString("Workwith") & "RSMA " & m_Resources.GetString("For") & " " & filterText.Substring(1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both callers pass the same name twice, so both branches read the same column; if m_FillByRow
    ''' lacks it, the DataRow indexer throws ArgumentException, which FillData does not catch.
    ''' </summary>
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
        'Vraca vrijednost kolone ako je ona i u row po kojem se filtrira za slucaj da se filtriranje
        'razlikuje od necega sto smo dobili u row-u
        If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return m_FillByRow(fieldSuperTypeName)
        Else
            Return m_FillByRow(fieldName)
        End If
    End Function

    ''' <summary>
    ''' Puts the current DataView row into the controller's FormState KeysRow and into
    ''' m_RowSelected, then closes; with no current row it only shows the message.
    ''' </summary>
    Private Sub SelectRowEvent()
        Dim rowIndex As Int32
        Dim state As FormState
        rowIndex = userControlDataGridRSMA.DataGrid.CurrentRowIndex
        If rowIndex <> -1 Then
            Dim row As DataRow = userControlDataGridRSMA.DataView(rowIndex).Row
            state = Me.WorkWithController.FormState
            state.KeysRow = row
            m_RowSelected = row
            Me.Close()
        Else
            ShowMessage(m_Resources.GetString("NoRowSelected"))
        End If
    End Sub

    ''' <summary>
    ''' Opens the grid's print preview.
    ''' </summary>
    Private Sub Print(ByVal sender As System.Object, ByVal e As System.EventArgs)
        userControlDataGridRSMA.DataGrid.PrintPreview()
    End Sub

    ''' <summary>
    ''' Exports the grid to the chosen file and opens it with its associated program; a cancelled
    ''' dialog does nothing, and the dialog is disposed on both paths.
    ''' </summary>
    Private Sub SaveToExcel(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim fileDialog As New SaveFileDialog()
        fileDialog.DefaultExt = "xls"
        fileDialog.Filter = "Excel file (*.xls)|*.xls"

        If fileDialog.ShowDialog() = DialogResult.OK Then
            Dim excelExporter As New UltraGridExcelExporter()
            excelExporter.Export(userControlDataGridRSMA.DataGrid, fileDialog.FileName)
            System.Diagnostics.Process.Start(fileDialog.FileName)
        End If
        fileDialog.Dispose()
    End Sub

    ''' <summary>
    ''' Shows an information box captioned with m_FrameworkDescription.
    ''' </summary>
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub ultraExplorerBar1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        m_LastMouseDown = e.Button
    End Sub

    ''' <summary>
    ''' Ignored unless this is the active MDI child, or has no MDI parent, and the grid is not
    ''' loading.
    ''' </summary>
    Private Sub ultraExplorerBar1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If Not MdiParent Is Nothing AndAlso Not MdiParent.ActiveMdiChild Is Me Then Return
        If userControlDataGridRSMA.DataGrid.GridLoading Then Return
        KeyDownEvents(sender, e)
    End Sub

    ''' <summary>
    ''' Maps each item's string Tag to its handler; other Tags and items without a string Tag do
    ''' nothing. This form's bar has no items tagged REF, FIL or CLS.
    ''' </summary>
    Private Sub ultraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs)
        If Not MdiParent Is Nothing AndAlso Not MdiParent.ActiveMdiChild Is Me Then Return
        If userControlDataGridRSMA.DataGrid.GridLoading Then Return
        If m_LastMouseDown = MouseButtons.Left Then
            If TypeOf e.Item.Tag Is String Then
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
        End If
    End Sub

    ''' <summary>
    ''' Opens the update dialog only when both an active row and an active cell exist.
    ''' </summary>
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        If userControlDataGridRSMA.DataGrid.GridLoading Then Return
        If Not userControlDataGridRSMA.DataGrid.ActiveRow Is Nothing AndAlso Not userControlDataGridRSMA.DataGrid.ActiveCell Is Nothing Then
            Update_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Delete runs the delete flow and then activates the first row. Enter selects in pick mode and
    ''' updates otherwise, which is why the update item reads "F2" in pick mode.
    ''' </summary>
    Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If userControlDataGridRSMA.DataGrid.GridLoading Then Return
        If e.KeyCode = Keys.Delete Then
            Delete_Click(sender, e)
            DataGrid_SetFocus()
        ElseIf e.KeyCode = Keys.Enter Then
            If m_SelectRow Then
                Select_Click(sender, e)
            Else
                Update_Click(sender, e)
                userControlDataGridRSMA.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends form key presses to the same handling as the explorer bar keys.
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        KeyDownEvents(sender, e)
    End Sub

    ''' <summary>
    ''' Insert alone opens the insert dialog and Ctrl+Insert the copy dialog; any other modifier,
    ''' such as Shift+Insert, opens nothing but still refocuses the grid.
    ''' </summary>
    Private Sub KeyDownEvents(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If userControlDataGridRSMA.DataGrid.GridLoading Then Return
        If e.KeyCode = Keys.Insert Then
            If e.Modifiers = Keys.None Then
                Insert_Click(sender, e)
            ElseIf e.Modifiers = Keys.Control Then
                InsertCopy_Click(sender, e)
            End If
            userControlDataGridRSMA.Focus()
        ElseIf e.KeyCode = Keys.F2 Then
            Update_Click(sender, e)
            userControlDataGridRSMA.Focus()
        ElseIf e.KeyCode = Keys.F4 Then
            Print(sender, e)
            DataGrid_SetFocus()
        ElseIf e.KeyCode = Keys.F12 Then
            SaveToExcel(Nothing, Nothing)
            userControlDataGridRSMA.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Escape closes the form before any control sees it. keyData includes modifiers, so
    ''' Shift+Escape does not match Keys.Escape and goes to the base method.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If msg.Msg = Win32.WM_KEYDOWN Or msg.Msg = Win32.WM_SYSKEYDOWN Then
            Dim key As Keys = keyData
            Select Case (key)
                Case Keys.Escape
                    Me.Close()
                    Return True
                Case Else
                    Return MyBase.ProcessCmdKey(msg, keyData)
            End Select
        End If
    End Function

    ''' <summary>
    ''' Activates the first row when the grid has one.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
        If userControlDataGridRSMA.DataGrid.Rows.Count > 0 AndAlso Not userControlDataGridRSMA.DataGrid.Rows(0) Is Nothing Then
            userControlDataGridRSMA.DataGrid.Rows(0).Activate()
        End If
    End Sub

    ''' <summary>
    ''' Builds a Tasks group and an export group and replaces the bar's groups with them. The select
    ''' item is always added but is shown only in pick mode. The update label depends on the
    ''' controller's SelectRow, matching how Enter behaves in DataGrid_KeyDown.
    ''' </summary>
    Public Sub AddExplorerBarTasks(ByVal ultraExplorerBarExtern As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar)
        Dim groupTasks As UltraExplorerBarGroup = New UltraExplorerBarGroup()
        groupTasks.Text = m_Resources.GetString("Tasks")

        Dim item As UltraExplorerBarItem = New UltraExplorerBarItem()
        item.Tag = "SEL"
        item.Text = m_Resources.GetString("toolSelect")
        item.Visible = False
        groupTasks.Items.Add(item)

        If m_SelectRow Then
            item.Visible = True
            item.Settings.AppearancesSmall.Appearance.Image = 4
            item.Settings.AppearancesLarge.Appearance.Image = 4
        End If

        Dim groupTasksItemInsert As UltraExplorerBarItem = New UltraExplorerBarItem()
        groupTasksItemInsert.Tag = "INS"
        groupTasksItemInsert.Text = "Insert - " & m_Resources.GetString("toolInsert")
        groupTasks.Items.Add(groupTasksItemInsert)
        groupTasksItemInsert.Settings.AppearancesSmall.Appearance.Image = 0
        groupTasksItemInsert.Settings.AppearancesLarge.Appearance.Image = 0

        Dim groupTasksItemInsertCopy As UltraExplorerBarItem = New UltraExplorerBarItem()
        groupTasksItemInsertCopy.Tag = "ICO"
        groupTasksItemInsertCopy.Text = m_Resources.GetString("toolCopy")
        groupTasks.Items.Add(groupTasksItemInsertCopy)
        groupTasksItemInsertCopy.Settings.AppearancesSmall.Appearance.Image = 12
        groupTasksItemInsertCopy.Settings.AppearancesLarge.Appearance.Image = 12

        Dim groupTasksItemUpdate As UltraExplorerBarItem = New UltraExplorerBarItem()
        groupTasksItemUpdate.Tag = "UPD"
        If Me.WorkWithController.SelectRow Then
            groupTasksItemUpdate.Text = "F2 - " & m_Resources.GetString("toolUpdate")
        Else
            groupTasksItemUpdate.Text = "Enter - " & m_Resources.GetString("toolUpdate")
        End If
        groupTasks.Items.Add(groupTasksItemUpdate)
        groupTasksItemUpdate.Settings.AppearancesSmall.Appearance.Image = 1
        groupTasksItemUpdate.Settings.AppearancesLarge.Appearance.Image = 1

        Dim groupTasksItemDelete As UltraExplorerBarItem = New UltraExplorerBarItem()
        groupTasksItemDelete.Tag = "DLT"
        groupTasksItemDelete.Text = "Delete - " & m_Resources.GetString("toolDelete")
        groupTasks.Items.Add(groupTasksItemDelete)
        groupTasksItemDelete.Settings.AppearancesSmall.Appearance.Image = 2
        groupTasksItemDelete.Settings.AppearancesLarge.Appearance.Image = 2

        Dim groupTasksItemPrint As UltraExplorerBarItem = New UltraExplorerBarItem()
        groupTasksItemPrint.Tag = "PRN"
        groupTasksItemPrint.Text = "F4 - " & m_Resources.GetString("toolPrint")
        groupTasks.Items.Add(groupTasksItemPrint)
        groupTasksItemPrint.Settings.AppearancesSmall.Appearance.Image = 5
        groupTasksItemPrint.Settings.AppearancesLarge.Appearance.Image = 5

        ' Create another explorerbar group
        Dim groupImportExport As UltraExplorerBarGroup = New UltraExplorerBarGroup()
        groupImportExport.Text = m_Resources.GetString("toolImportExport")

        ' Create new group items
        Dim groupImportExportItemSaveToExcel As UltraExplorerBarItem = New UltraExplorerBarItem()
        groupImportExportItemSaveToExcel.Tag = "SAX"
        groupImportExportItemSaveToExcel.Text = "F12 - " & m_Resources.GetString("toolSaveExcel")
        groupImportExport.Items.Add(groupImportExportItemSaveToExcel)
        groupImportExportItemSaveToExcel.Settings.AppearancesSmall.Appearance.Image = 8
        groupImportExportItemSaveToExcel.Settings.AppearancesLarge.Appearance.Image = 8

        ' Clear exisiting groups
        ultraExplorerBarExtern.Groups.Clear()

        ' Add both groups
        ultraExplorerBarExtern.Groups.AddRange(New UltraExplorerBarGroup() {groupTasks, groupImportExport})

        ' Stores the bar so Activated can rebuild it later.
        Me.ultraExplorerWorkWith = ultraExplorerBarExtern
    End Sub

    ''' <summary>
    ''' Rebuilds the task items on every activation, rereading the resource strings and the current
    ''' pick mode.
    ''' </summary>
    Private Sub RSMAWorkWith_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not Me.ultraExplorerWorkWith Is Nothing Then
            AddExplorerBarTasks(Me.ultraExplorerWorkWith)
        End If
    End Sub
End Class
