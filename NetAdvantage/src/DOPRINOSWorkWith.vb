' Lists records in a grid hosted by userControlDataGridDOPRINOS and drives insert, copy, update,
' delete, select, print and Excel export through DOPRINOSForm dialogs and explorer-bar tasks. Load
' copies its mode settings from the WorkWithController, builds the task bar, fills the grid and
' restores a saved column layout. Every edit dialog that is shown is followed by a refill of the
' grid. Explorer-bar clicks and key presses funnel into the same *_Click handlers, chosen by item
' Tag strings or key codes. In select mode the chosen row is handed back through RowSelected and
' the controller's FormState before the form closes; closing clears filters, saves the layout to
' DOPRINOS.lyt and resets the MDI parent's flag.
Partial Public Class DOPRINOSWorkWith

    ''' <summary>
    ''' Button of the most recent mouse-down on the explorer bar. ultraExplorerBar1_ItemClick acts
    ''' only when it is Left, so item clicks do nothing until a left mouse-down has been recorded,
    ''' since it starts as None.
    ''' </summary>
    Private m_LastMouseDown As MouseButtons

#Region "Private Members"
    ''' <summary>
    ''' Caption used by ShowMessage; set to a fixed text in Load.
    ''' </summary>
    Private m_FrameworkDescription As String
    ''' <summary>
    ''' This field and the AddTasks, FillByMethod and FillByRow copies below are taken from the
    ''' controller once in Load, so changing the controller later does not affect them.
    ''' </summary>
    Private m_SelectRow As Boolean
    Private m_AddTasks As Boolean
    ''' <summary>
    ''' Row returned to the caller in select mode; set by SelectRowEvent just before the form
    ''' closes.
    ''' </summary>
    Private m_RowSelected As DataRow
    ''' <summary>
    ''' Filled by GetSelectedRow from the grid's current row and passed as KeysRow to the
    ''' DOPRINOSForm dialog.
    ''' </summary>
    Private m_KeysRow As DataRow 'za sve ostale akcije osim Insert
    ''' <summary>
    ''' An empty or unrecognised value makes FillData use the plain "Fill" method; only
    ''' "FillByIDVRSTADOPRINOS" selects the filtered load.
    ''' </summary>
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Source of the filter key for FillFillByIDVRSTADOPRINOS, and passed as ForeignKeys to the
    ''' insert dialogs.
    ''' </summary>
    Private m_FillByRow As DataRow
    ''' <summary>
    ''' Holds the mode settings (select mode, tasks, fill method and row) that Load reads; configure
    ''' or replace it before the form is shown.
    ''' </summary>
    Private m_WorkWithController As New WorkWithController
    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance
#End Region

#Region "ExplorerBar"
    ''' <summary>
    ''' Last explorer bar that received tasks; Activated rebuilds its groups from here.
    ''' </summary>
    Private WithEvents ultraExplorerWorkWith As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
#End Region

#Region "Constructors"

    ''' <summary>
    ''' Browse mode: AddTasks is set, so Load builds the docked task pane; SelectRow keeps the
    ''' controller's own value.
    ''' </summary>
    Public Sub New()
        MyBase.New()


        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        m_WorkWithController.AddTasks = True
    End Sub

    ''' <summary>
    ''' bSelectMode True makes grid double-click and the Enter key return a row instead of opening
    ''' the update dialog.
    ''' </summary>
    Public Sub New(ByVal bSelectMode As Boolean)
        MyBase.New()


        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        m_WorkWithController.AddTasks = True
        m_WorkWithController.SelectRow = bSelectMode
    End Sub

#End Region

#Region "Public Properties"
    ''' <summary>
    ''' Replacing the controller after Load leaves the copied mode fields unchanged, although
    ''' SelectRowEvent and AddExplorerBarTasks still read the controller directly.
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
    ''' Read by the caller after the form closes in select mode; it stays Nothing if the form closed
    ''' without a selection.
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

#Region "Private Methods"

    Private Sub DOPRINOSWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form stays minimized while tasks, data and layout are built, and is set to Normal or
        ' Maximized only at the end of Load.
        Me.WindowState = FormWindowState.Minimized
        m_SelectRow = Me.WorkWithController.SelectRow
        m_AddTasks = Me.WorkWithController.AddTasks
        m_FillByMethod = Me.WorkWithController.FillByMethod
        m_FillByRow = Me.WorkWithController.FillByRow

        ' Without the docked task pane, an explorer bar is still created, given the handlers and
        ' tasks, and remembered in ultraExplorerWorkWith by AddExplorerBarTasks.
        If m_AddTasks = False Then
            Dim explorerBar As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
            AddHandler explorerBar.ItemClick, AddressOf Me.ultraExplorerBar1_ItemClick
            AddHandler explorerBar.MouseDown, AddressOf Me.ultraExplorerBar1_MouseDown
            AddHandler explorerBar.KeyDown, AddressOf Me.ultraExplorerBar1_KeyDown
            AddExplorerBarTasks(explorerBar)
        End If

        LoadDockManager()

        ' Assigning a value different from the current one raises ValueChanged, so
        ' dateCB_SelectedIndexChanged can reload the grid here, before FillData has chosen the
        ' fill method.
        dateCB.Value = Date.Now

        m_FrameworkDescription = "Doprinosi"

        ' The double-click handler depends on the mode: select mode returns the row, while browse
        ' mode opens the update dialog.
        If m_SelectRow Then
            Text = "  Doprinosi: " & m_Resources.GetString("Select")
            AddHandler userControlDataGridDOPRINOS.DataGrid.DoubleClickRow, AddressOf Select_Double_Click
        Else
            Text = "  Doprinosi"
            AddHandler userControlDataGridDOPRINOS.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If
        AddHandler userControlDataGridDOPRINOS.DataGrid.KeyDown, AddressOf DataGrid_KeyDown

        ' The grid itself allows no edits, additions or deletions; every change goes through a
        ' DOPRINOSForm dialog followed by FillData.
        userControlDataGridDOPRINOS.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridDOPRINOS.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridDOPRINOS.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        userControlDataGridDOPRINOS.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        userControlDataGridDOPRINOS.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        userControlDataGridDOPRINOS.DataGrid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.HeaderIcons

        userControlDataGridDOPRINOS.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Horizontal
        Dim i As Integer
        ' Starts at 1, so only band 0 (the top-level rows) stays visible; with a single band the
        ' loop does not run.
        For i = 1 To userControlDataGridDOPRINOS.DataGrid.DisplayLayout.Bands.Count - 1
            userControlDataGridDOPRINOS.DataGrid.DisplayLayout.Bands(i).Hidden = True
        Next

        ' Data is bound before UcitajGridLayout so that the saved layout applies to bands and
        ' columns that already exist.
        FillData()

        ' BeginInvoke queues the focus step to run after Load returns. Any exception from queuing
        ' is ignored, and the form then opens without the focus change.
        Try
            If m_SelectRow Then
                userControlDataGridDOPRINOS.DataGrid.BeginInvoke(New MethodInvoker(AddressOf EnterEditModeOnFilter))

            Else
                userControlDataGridDOPRINOS.DataGrid.BeginInvoke(New MethodInvoker(AddressOf SelectFirstRowInGrid))
            End If
        Catch err As Exception

        End Try

        UcitajGridLayout()

        ' Select mode shows a fixed tool-window dialog at its designed size; browse mode opens
        ' maximized.
        If m_WorkWithController.SelectRow = True Then
            Me.WindowState = FormWindowState.Normal
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Else
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub


    ''' <summary>
    ''' Puts the cursor into the grid's filter row: it activates the first filter cell, enters edit
    ''' mode, then tabs on to the following cell.
    ''' </summary>
    Private Sub EnterEditModeOnFilter()
        userControlDataGridDOPRINOS.DataGrid.Focus()
        userControlDataGridDOPRINOS.DataGrid.ActiveCell = userControlDataGridDOPRINOS.DataGrid.Rows.FilterRow.Cells(0)

        userControlDataGridDOPRINOS.DataGrid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, False, False)
        userControlDataGridDOPRINOS.DataGrid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.NextCellByTab, False, False)

    End Sub

    ''' <summary>
    ''' Activates and selects the grid's first row; on an empty grid ActiveRow stays Nothing and
    ''' nothing is selected.
    ''' </summary>
    Private Sub SelectFirstRowInGrid()
        userControlDataGridDOPRINOS.DataGrid.Focus()
        userControlDataGridDOPRINOS.DataGrid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid, False, False)
        userControlDataGridDOPRINOS.DataGrid.ActiveRow = userControlDataGridDOPRINOS.DataGrid.GetRow(0)
        If userControlDataGridDOPRINOS.DataGrid.ActiveRow IsNot Nothing Then
            userControlDataGridDOPRINOS.DataGrid.ActiveRow.Selected = True
        End If
    End Sub


    ''' <summary>
    ''' Filters are cleared before saving, so the stored layout does not carry a row filter into the
    ''' next session.
    ''' </summary>
    Private Sub DOPRINOSWorkWith_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        MakniFilter()
        SnimiGridLayout()
        ' A modal instance is not an MDI child, so the parent's m_bPrikazanoDOPRINOS flag is reset
        ' only for MDI children.
        If Not Me.Modal Then
            CType(Me.MdiParent, frmMain).m_bPrikazanoDOPRINOS = False
        End If
    End Sub


    ''' <summary>
    ''' Restores the column layout written by SnimiGridLayout. Without a layout file, every column
    ''' of band 0 is sized to fit its visible rows. Any read or format error is swallowed, leaving
    ''' the grid as bound.
    ''' </summary>
    Private Sub UcitajGridLayout()

        Try

            If System.IO.File.Exists(Application.StartupPath & "\DOPRINOS.lyt") Then
                Using Fs As New System.IO.FileStream(Application.StartupPath & "\DOPRINOS.lyt", System.IO.FileMode.Open, System.IO.FileAccess.Read)
                    Fs.Seek(0, System.IO.SeekOrigin.Begin)
                    userControlDataGridDOPRINOS.DataGrid.DisplayLayout.Load(Fs)
                End Using
            Else
                Dim i As Infragistics.Win.UltraWinGrid.UltraGridColumn
                For Each i In userControlDataGridDOPRINOS.DataGrid.DisplayLayout.Bands(0).Columns
                    i.PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows, True)
                Next
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' FileMode.Create truncates an existing DOPRINOS.lyt, so each close replaces the layout with
    ''' all property categories; write errors are ignored.
    ''' </summary>
    Private Sub SnimiGridLayout()

        Try
            Using Fs As New System.IO.FileStream(Application.StartupPath & "\DOPRINOS.lyt", System.IO.FileMode.Create)
                Fs.Seek(0, System.IO.SeekOrigin.Begin)
                userControlDataGridDOPRINOS.DataGrid.DisplayLayout.Save(Fs, Infragistics.Win.UltraWinGrid.PropertyCategories.All)
            End Using
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Clears column filters in every band, hidden child bands included.
    ''' </summary>
    Private Sub MakniFilter()

        Dim i As Infragistics.Win.UltraWinGrid.UltraGridBand
        For Each i In userControlDataGridDOPRINOS.DataGrid.DisplayLayout.Bands
            i.ColumnFilters.ClearAllFilters()
        Next

    End Sub

    ''' <summary>
    ''' Runs only when AddTasks is set. It builds a right-docked pane holding a new explorer bar
    ''' that fills it, disables dragging, and loads the tasks into the bar.
    ''' </summary>
    Private Sub LoadDockManager()


        If m_AddTasks Then

            Me.SuspendLayout()

            Dim dockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane
            Dim dockableControlPane2 As Infragistics.Win.UltraWinDock.DockableControlPane
            Dim dockableGroupPane2 As Infragistics.Win.UltraWinDock.DockableGroupPane
            Dim explorerBar As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar()


            explorerBar.ImageListLarge = Me.imageListExplorerbar
            explorerBar.ImageListSmall = Me.imageListExplorerbar
            explorerBar.Name = "ultraExplorerBar1"

            dockableControlPane2 = New Infragistics.Win.UltraWinDock.DockableControlPane("explorerbar2", "Akcije", explorerBar)
            dockableGroupPane2 = New Infragistics.Win.UltraWinDock.DockableGroupPane()
            dockableGroupPane2.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.VerticalSplit
            dockableGroupPane2.Panes.Add(dockableControlPane2)
            ' The group pane is 189 wide inside a 194-wide dock area, and both are 521 high.
            dockableGroupPane2.Size = New System.Drawing.Size(189, 521)
            dockAreaPane1 = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedRight)

            dockAreaPane1.Panes.Add(dockableGroupPane2)
            dockAreaPane1.Size = New System.Drawing.Size(194, 521)
            Me.ultraDockManager1.DockAreas.Add(dockAreaPane1)
            explorerBar.Dock = System.Windows.Forms.DockStyle.Fill
            explorerBar.Visible = True

            dockAreaPane1.DefaultPaneSettings.AllowDragging = Infragistics.Win.DefaultableBoolean.False

            AddExplorerBarTasks(explorerBar)

            AddHandler explorerBar.ItemClick, AddressOf Me.ultraExplorerBar1_ItemClick
            AddHandler explorerBar.MouseDown, AddressOf Me.ultraExplorerBar1_MouseDown

            ' DockAreas(0) is the area just added only when the dock manager had no dock areas
            ' before.
            Me.ultraDockManager1.DockAreas(0).DefaultPaneSettings.AllowDragging = Infragistics.Win.DefaultableBoolean.False


            Me.ResumeLayout()
        End If


    End Sub


    ''' <summary>
    ''' Insert needs no selected row. m_FillByRow is passed as ForeignKeys, and the grid is refilled
    ''' after the modal dialog is disposed.
    ''' </summary>
    Private Sub Insert_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim w As New DOPRINOSForm
        w.DOPRINOSController = New DOPRINOSController
        w.DOPRINOSController.Mode = VallevanMode.Insert
        w.DOPRINOSController.ForeignKeys = m_FillByRow
        w.ShowDialog()
        w.Dispose()
        Me.Refresh()
        FillData()
    End Sub

    ''' <summary>
    ''' Does nothing when no row is current. Otherwise it opens the dialog in Insert mode with
    ''' CopyRows set and the current row passed as KeysRow.
    ''' </summary>
    Private Sub InsertCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If GetSelectedRow() Then
            Dim w As New DOPRINOSForm
            w.DOPRINOSController = New DOPRINOSController
            w.DOPRINOSController.Mode = VallevanMode.Insert
            w.DOPRINOSController.ForeignKeys = m_FillByRow
            w.DOPRINOSController.CopyRows = True
            w.DOPRINOSController.KeysRow = m_KeysRow
            w.ShowDialog()
            w.Dispose()
            Me.Refresh()
            FillData()
        End If
    End Sub

    ''' <summary>
    ''' Unlike insert-copy, the refill runs even when no row was selected and no dialog was shown.
    ''' </summary>
    Private Sub Update_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If GetSelectedRow() Then
            Dim w As New DOPRINOSForm
            w.DOPRINOSController = New DOPRINOSController
            w.DOPRINOSController.Mode = VallevanMode.Update
            w.DOPRINOSController.KeysRow = m_KeysRow
            w.ShowDialog()
            w.Dispose()
        End If
        Me.Refresh()
        FillData()
    End Sub

    ''' <summary>
    ''' Same flow as Update_Click, with the dialog given Delete mode and the current row.
    ''' </summary>
    Private Sub Delete_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If GetSelectedRow() Then
            Dim w As New DOPRINOSForm
            w.DOPRINOSController = New DOPRINOSController
            w.DOPRINOSController.Mode = VallevanMode.Delete
            w.DOPRINOSController.KeysRow = m_KeysRow
            w.ShowDialog()
            w.Dispose()
        End If
        Me.Refresh()
        FillData()
    End Sub

    ''' <summary>
    ''' Toggles the grid's FillByPage setting before refilling: this handler sets it True, and
    ''' FillAll sets it False.
    ''' </summary>
    Private Sub Refresh_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        userControlDataGridDOPRINOS.DataGrid.FillByPage = True
        FillData()
    End Sub
    Private Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
        userControlDataGridDOPRINOS.DataGrid.FillByPage = False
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
    ''' When the grid has a current row (CurrentRowIndex not -1), it stores that row in m_KeysRow
    ''' and returns True. Otherwise it moves to the first row, warns and returns False. The index is
    ''' applied to userControlDataGridDOPRINOS.DataView, so it must follow that view's order.
    ''' </summary>
    Private Function GetSelectedRow() As Boolean
        Dim selectedRowIndex As Int32
        selectedRowIndex = userControlDataGridDOPRINOS.DataGrid.CurrentRowIndex

        If selectedRowIndex <> -1 Then
            m_KeysRow = userControlDataGridDOPRINOS.DataView(selectedRowIndex).Row
            Return True
        Else
            SelectFirstRowInGrid()
            ShowMessage(m_Resources.GetString("NoRowSelected"))
            Return False
        End If
    End Function

    ''' <summary>
    ''' Picks the fill method from m_FillByMethod and then loads the grid. A Vallevan.Exception is
    ''' shown as a message; any other exception propagates to the caller.
    ''' </summary>
    Public Overridable Sub FillData()
        Dim dek As Vallevan.Exception
        Try
            Select Case m_FillByMethod
                Case "FillByIDVRSTADOPRINOS"
                    FillFillByIDVRSTADOPRINOS()
                Case Else
                    userControlDataGridDOPRINOS.FillMethod = "Fill"
            End Select
            userControlDataGridDOPRINOS.Fill()
        Catch dek
            ShowMessage(dek.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the filter key from m_FillByRow. For a key of 7, strParams becomes ",7 ", and
    ''' Substring(1) drops the leading comma so the title ends with "7 ". The title is changed only
    ''' when FormHelperClass.GetDescription returns an empty description for the row.
    ''' </summary>
    Private Sub FillFillByIDVRSTADOPRINOS()
        Dim strParams As String
        strParams = ""
        userControlDataGridDOPRINOS.FillMethod = "FillByIDVRSTADOPRINOS"
        userControlDataGridDOPRINOS.FillByIDVRSTADOPRINOSIDVRSTADOPRINOS = CType(GetValueFromRow("IDVRSTADOPRINOS", "IDVRSTADOPRINOS"), [Int32])
        strParams = strParams & "," & userControlDataGridDOPRINOS.FillByIDVRSTADOPRINOSIDVRSTADOPRINOS.ToString() + " "

        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_SelectRow Then
                Me.Text = m_Resources.GetString("Select") & "Doprinosi " & m_Resources.GetString("For") & " " & strParams.Substring(1)
            Else
                Me.Text = m_Resources.GetString("Workwith") & "Doprinosi " & m_Resources.GetString("For") & " " & strParams.Substring(1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Prefers the column named fieldSuperTypeName and otherwise reads fieldName; at its only call
    ''' site both names are the same.
    ''' </summary>
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
        If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return m_FillByRow(fieldSuperTypeName)
        Else
            Return m_FillByRow(fieldName)
        End If
    End Function

    ''' <summary>
    ''' Hands the current row back by setting KeysRow on the controller's FormState and storing it
    ''' in m_RowSelected, then closes. With no current row it only warns, and the form stays open.
    ''' </summary>
    Private Sub SelectRowEvent()
        Dim selectedRowIndex As Int32
        selectedRowIndex = userControlDataGridDOPRINOS.DataGrid.CurrentRowIndex

        If selectedRowIndex <> -1 Then
            Dim selectedRow As DataRow = userControlDataGridDOPRINOS.DataView(selectedRowIndex).Row
            Dim fs As FormState
            fs = Me.WorkWithController.FormState
            fs.KeysRow = selectedRow
            m_RowSelected = selectedRow
            Me.Close()
        Else
            ShowMessage(m_Resources.GetString("NoRowSelected"))
        End If
    End Sub

    Private Sub Print(ByVal sender As Object, ByVal e As System.EventArgs)
        userControlDataGridDOPRINOS.DataGrid.PrintPreview()
    End Sub

    ''' <summary>
    ''' Cancelling the save dialog exports nothing. Otherwise the grid is written to the chosen .xls
    ''' file, which is then opened with the program Windows associates with it.
    ''' </summary>
    Private Sub SaveToExcel(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim saveFileDialog2 As New System.Windows.Forms.SaveFileDialog

        saveFileDialog2.DefaultExt = "xls"
        saveFileDialog2.Filter = "Excel file (*.xls)|*.xls"
        If saveFileDialog2.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            Dim excelExport1 As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
            excelExport1.Export(userControlDataGridDOPRINOS.DataGrid, saveFileDialog2.FileName)
            System.Diagnostics.Process.Start(saveFileDialog2.FileName)
        End If
        saveFileDialog2.Dispose()

    End Sub

    ''' <summary>
    ''' Information message box captioned with m_FrameworkDescription.
    ''' </summary>
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub ultraExplorerBar1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        m_LastMouseDown = e.Button
    End Sub

    ''' <summary>
    ''' Ignores keys while another MDI child is active or the grid is loading; otherwise it shares
    ''' KeyDownEvents with the form.
    ''' </summary>
    Private Sub ultraExplorerBar1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)


        If MyBase.MdiParent IsNot Nothing Then
            If Not MyBase.MdiParent.ActiveMdiChild Is Me Then
                Return
            End If
        End If


        If userControlDataGridDOPRINOS.DataGrid.GridLoading = True Then
            Exit Sub
        End If

        KeyDownEvents(sender, e)
    End Sub

    ''' <summary>
    ''' Applies the same guards as the key handler, plus a left-button check. The Tag strings must
    ''' match those set in AddExplorerBarTasks, or the click is ignored silently.
    ''' </summary>
    Private Sub ultraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs)

        If MyBase.MdiParent IsNot Nothing Then
            If Not MyBase.MdiParent.ActiveMdiChild Is Me Then
                Return
            End If
        End If

        If userControlDataGridDOPRINOS.DataGrid.GridLoading = True Then
            Exit Sub
        End If
        If m_LastMouseDown = MouseButtons.Left Then
            If TypeOf e.Item.Tag Is String Then
                Dim str_tag As String
                str_tag = CType(e.Item.Tag, String)
                Select Case str_tag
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
    ''' Requires both an active row and an active cell, so double-clicks that leave no cell active
    ''' do not open the update dialog.
    ''' </summary>
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)

        If userControlDataGridDOPRINOS.DataGrid.GridLoading = True Then
            Exit Sub
        End If

        If userControlDataGridDOPRINOS.DataGrid.ActiveRow IsNot Nothing AndAlso userControlDataGridDOPRINOS.DataGrid.ActiveCell IsNot Nothing Then
            Update_Click(sender, e)
        End If

    End Sub

    ''' <summary>
    ''' Delete opens the delete dialog and then reactivates the first row. Enter selects in select
    ''' mode and updates otherwise, which matches the key label on the update task.
    ''' </summary>
    Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles userControlDataGridDOPRINOS.KeyDown

        If userControlDataGridDOPRINOS.DataGrid.GridLoading = True Then
            Exit Sub
        End If


        If e.KeyCode = Keys.Delete Then
            Delete_Click(sender, e)
            DataGrid_SetFocus()
        ElseIf e.KeyCode = Keys.Enter Then
            If m_SelectRow Then
                Select_Click(sender, e)
            Else
                Update_Click(sender, e)
                userControlDataGridDOPRINOS.Focus()
            End If
        End If
    End Sub

    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        KeyDownEvents(sender, e)
    End Sub

    ''' <summary>
    ''' Insert inserts and Ctrl+Insert copies; Insert with any other modifier only refocuses. F2
    ''' updates, F4 prints and F12 exports. F12 passes Nothing for sender and args, which
    ''' SaveToExcel does not read.
    ''' </summary>
    Private Sub KeyDownEvents(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If userControlDataGridDOPRINOS.DataGrid.GridLoading = True Then
            Exit Sub
        End If

        If e.KeyCode = Keys.Insert Then
            If e.Modifiers = Keys.None Then
                Insert_Click(sender, e)
            ElseIf e.Modifiers = Keys.Control Then
                InsertCopy_Click(sender, e)
            End If
            userControlDataGridDOPRINOS.Focus()
        ElseIf e.KeyCode = Keys.F2 Then
            Update_Click(sender, e)
            userControlDataGridDOPRINOS.Focus()
        ElseIf e.KeyCode = Keys.F4 Then
            Print(sender, e)
            DataGrid_SetFocus()
        ElseIf e.KeyCode = Keys.F12 Then
            SaveToExcel(Nothing, Nothing)
            userControlDataGridDOPRINOS.Focus()

        End If
    End Sub

    ''' <summary>
    ''' On a key-down message, Escape closes the form from any focused control and is consumed by
    ''' returning True; other keys get the base handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean

        If msg.Msg = Win32.WM_KEYDOWN Or msg.Msg = Win32.WM_SYSKEYDOWN Then
            Select Case keyData
                Case Keys.Escape
                    Close()
                    Return True

                Case Else
                    Return MyBase.ProcessCmdKey(msg, keyData)
            End Select
        End If

    End Function

    ''' <summary>
    ''' Activates the first row if there is one; an empty grid is left unchanged.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
        If userControlDataGridDOPRINOS.DataGrid.Rows.Count > 0 Then
            If userControlDataGridDOPRINOS.DataGrid.Rows(0) IsNot Nothing Then
                userControlDataGridDOPRINOS.DataGrid.Rows(0).Activate()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the task list on the given bar. Groups.Clear before AddRange means repeated calls
    ''' replace the groups rather than duplicate them. Image numbers index the bar's image list, and
    ''' the bar is kept in ultraExplorerWorkWith for later rebuilds.
    ''' </summary>
    Sub AddExplorerBarTasks(ByVal ultraExplorerBarExtern As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar)


        'Create a group to add to the control
        Dim group1 As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        group1.Text = m_Resources.GetString("Tasks")

        Dim group2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup

        Dim Item1 As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Item1.Tag = "SEL"
        Item1.Text = m_Resources.GetString("toolSelect")
        ' The Select task is created in every mode but becomes visible only in select mode.
        Item1.Visible = False
        group1.Items.Add(Item1)

        If m_SelectRow Then
            Item1.Visible = True
            Item1.Settings.AppearancesSmall.Appearance.Image = 4
            Item1.Settings.AppearancesLarge.Appearance.Image = 4
        End If


        Dim item2 As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        item2.Tag = "INS"
        item2.Text = "Insert - " & m_Resources.GetString("toolInsert")
        group1.Items.Add(item2)
        item2.Settings.AppearancesSmall.Appearance.Image = 0
        item2.Settings.AppearancesLarge.Appearance.Image = 0


        Dim item3 As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        item3.Tag = "ICO"
        item3.Text = m_Resources.GetString("toolCopy")
        group1.Items.Add(item3)
        item3.Settings.AppearancesSmall.Appearance.Image = 12
        item3.Settings.AppearancesLarge.Appearance.Image = 12

        Dim item4 As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        item4.Tag = "UPD"
        ' The label names the key that triggers update: Enter in browse mode, and F2 in select
        ' mode, where Enter selects instead.
        If Me.WorkWithController.SelectRow Then
            item4.Text = "F2 - " & m_Resources.GetString("toolUpdate")
        Else
            item4.Text = "Enter - " & m_Resources.GetString("toolUpdate")
        End If

        group1.Items.Add(item4)
        item4.Settings.AppearancesSmall.Appearance.Image = 1
        item4.Settings.AppearancesLarge.Appearance.Image = 1


        Dim item5 As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        item5.Tag = "DLT"
        item5.Text = "Delete - " & m_Resources.GetString("toolDelete")
        group1.Items.Add(item5)
        item5.Settings.AppearancesSmall.Appearance.Image = 2
        item5.Settings.AppearancesLarge.Appearance.Image = 2

        Dim item6 As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        item6.Tag = "PRN"
        item6.Text = "F4 - " & m_Resources.GetString("toolPrint")
        group1.Items.Add(item6)
        item6.Settings.AppearancesSmall.Appearance.Image = 5
        item6.Settings.AppearancesLarge.Appearance.Image = 5


        'Create a group to add to the control

        group2 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        group2.Text = m_Resources.GetString("toolImportExport")
        Dim item12 As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()

        item12.Tag = "SAX"
        item12.Text = "F12 - " & m_Resources.GetString("toolSaveExcel")
        group2.Items.Add(item12)
        item12.Settings.AppearancesSmall.Appearance.Image = 8
        item12.Settings.AppearancesLarge.Appearance.Image = 8

        'Add the groups to the control
        ultraExplorerBarExtern.Groups.Clear()
        ultraExplorerBarExtern.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {group1, group2})

        ultraExplorerWorkWith = ultraExplorerBarExtern

    End Sub

    ''' <summary>
    ''' Rebuilds the tasks on each activation, re-reading resource strings and
    ''' WorkWithController.SelectRow.
    ''' </summary>
    Private Sub DOPRINOSWorkWith_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        If Not ultraExplorerWorkWith Is Nothing Then
            AddExplorerBarTasks(ultraExplorerWorkWith)
        End If

    End Sub


    ''' <summary>
    ''' Sets DatumObracuna on the grid and reloads it through the grid's own Clear and Fill rather
    ''' than FillData, so FillData's message handling does not apply here.
    ''' </summary>
    Private Sub dateCB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dateCB.ValueChanged
        userControlDataGridDOPRINOS.DataGrid.DatumObracuna = dateCB.Value
        userControlDataGridDOPRINOS.DataGrid.Clear()
        userControlDataGridDOPRINOS.DataGrid.Fill()
    End Sub

#End Region

End Class
