' Shows records in a read-only Infragistics grid and lets the user insert, copy, update, delete,
' print or export them, or, in select mode, pick one row and close. Commands come from
' explorer-bar items, whose Tag codes are dispatched in ultraExplorerBar1_ItemClick, and from keys
' handled in DataGrid_KeyDown, KeyDownEvents and ProcessCmdKey. Each edit command opens an
' OBRACUNForm modally through a new OBRACUNController that carries the mode and the key row found
' by GetSelectedRow, then reloads the grid through FillData. The Load handler copies its settings
' from the WorkWithController, so they must be set on it before the form loads. The grid layout is
' read from a file in the application folder at load and written back on closing.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Runtime.InteropServices.Marshal
Imports Microsoft.Win32.Registry
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinExplorerBar

Public Class OBRACUNWorkWith
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Button of the last mouse press on an explorer bar; ultraExplorerBar1_ItemClick runs a
    ''' command only when this holds the left button.
    ''' </summary>
    Private m_LastMouseDown As MouseButtons

    ''' <summary>
    ''' Builds the form in edit mode, with AddTasks set so that LoadDockManager docks its own
    ''' explorer bar.
    ''' </summary>
    Public Sub New()

        MyBase.New()
        InitializeComponent()
        m_WorkWithController.AddTasks = True

    End Sub

    ''' <summary>
    ''' Same as the parameterless constructor, but also passes bSelectMode to the controller, whose
    ''' SelectRow the Load handler later copies into m_SelectRow.
    ''' </summary>
    Public Sub New(ByVal bSelectMode As Boolean)
        MyBase.New()
        InitializeComponent()
        m_WorkWithController.AddTasks = True
        m_WorkWithController.SelectRow = bSelectMode
    End Sub

    ''' <summary>
    ''' Caption for every MessageBox shown by ShowMessage; it stays Nothing until the Load handler
    ''' sets it.
    ''' </summary>
    Private m_FrameworkDescription As String

    ''' <summary>
    ''' Working copies of controller settings, filled only in the Load handler; before that they
    ''' hold False.
    ''' </summary>
    Private m_SelectRow As Boolean
    Private m_AddTasks As Boolean
    ''' <summary>
    ''' Row chosen in select mode, readable through RowSelected after the form has closed.
    ''' </summary>
    Private m_RowSelected As DataRow

    ''' <summary>
    ''' Key row of the current grid row, set by GetSelectedRow and handed to the edit form's
    ''' controller for copy, update and delete.
    ''' </summary>
    Dim m_KeysRow As DataRow
    Dim m_FillByMethod As String = ""
    ''' <summary>
    ''' Taken from the controller at load; passed as foreign keys on insert and copy, and read by
    ''' GetValueFromRow, so it may be Nothing when the controller holds no fill row.
    ''' </summary>
    Dim m_FillByRow As DataRow
    ''' <summary>
    ''' Created with the field so the constructors can set AddTasks and SelectRow on it; replacing
    ''' it through WorkWithController only takes effect if done before the form loads.
    ''' </summary>
    Private m_WorkWithController As New WorkWithController
    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance

    ''' <summary>
    ''' The window stays minimized during set-up and only gets its final state, Normal and a fixed
    ''' tool-window border in select mode or Maximized otherwise, after the grid has been filled and
    ''' its layout loaded.
    ''' </summary>
    Private Sub OBRACUNWorkWith_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.WindowState = FormWindowState.Minimized
        m_SelectRow = Me.WorkWithController.SelectRow
        m_AddTasks = Me.WorkWithController.AddTasks
        m_FillByMethod = Me.WorkWithController.FillByMethod
        m_FillByRow = Me.WorkWithController.FillByRow
        Dim explorerBar As UltraExplorerBar
        ' Without AddTasks, a standalone explorer bar receives the same handlers and task items;
        ' with AddTasks, LoadDockManager builds and docks a bar instead.
        If Not m_AddTasks Then
            explorerBar = New UltraExplorerBar
            AddHandler explorerBar.ItemClick, AddressOf ultraExplorerBar1_ItemClick
            AddHandler explorerBar.MouseDown, AddressOf ultraExplorerBar1_MouseDown
            AddHandler explorerBar.KeyDown, AddressOf ultraExplorerBar1_KeyDown
            AddExplorerBarTasks(explorerBar)
        End If
        LoadDockManager()
        m_FrameworkDescription = "Obraeun"

        ' In select mode a double-click picks the row; otherwise a double-click opens the row for
        ' update.
        If (m_SelectRow) Then
            Me.Text = "  Obraeun: " & m_Resources.GetString("Select")
            AddHandler CType(userControlDataGridOBRACUN.DataGrid, UltraGrid).DoubleClickRow, AddressOf Select_Double_Click
        Else
            Me.Text = "  Obraeun"
            AddHandler CType(userControlDataGridOBRACUN.DataGrid, UltraGrid).DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If
        AddHandler userControlDataGridOBRACUN.DataGrid.KeyDown, AddressOf DataGrid_KeyDown
        ' The grid cannot be edited directly, so every change goes through OBRACUNForm. A header
        ' click sorts by one column, and a filter row is shown.
        userControlDataGridOBRACUN.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridOBRACUN.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridOBRACUN.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        userControlDataGridOBRACUN.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        userControlDataGridOBRACUN.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        userControlDataGridOBRACUN.DataGrid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        userControlDataGridOBRACUN.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Horizontal
        Dim i As Integer
        ' Starts at 1, so only band 0 stays visible and every child band is hidden.
        For i = 1 To userControlDataGridOBRACUN.DataGrid.DisplayLayout.Bands.Count - 1
            userControlDataGridOBRACUN.DataGrid.DisplayLayout.Bands(i).Hidden = True
        Next
        FillData()
        ' BeginInvoke posts the focus step to run later from the message queue, after this handler
        ' returns. Select mode puts the cursor into the first filter cell so typing filters at
        ' once; edit mode selects the first row. Errors from posting are ignored.
        Try
            If (m_SelectRow) Then
                userControlDataGridOBRACUN.DataGrid.BeginInvoke(New MethodInvoker(AddressOf EnterEditModeOnFilter))
            Else
                userControlDataGridOBRACUN.DataGrid.BeginInvoke(New MethodInvoker(AddressOf SelectFirstRowInGrid))
            End If
        Catch ex As Exception
        End Try
        ' Runs after FillData, so the fallback auto-size in UcitajGridLayout measures the rows
        ' just loaded.
        UcitajGridLayout()
        If m_WorkWithController.SelectRow Then
            Me.WindowState = FormWindowState.Normal
            Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
        Else
            Me.WindowState = FormWindowState.Maximized

        End If
    End Sub

    ''' <summary>
    ''' Focuses the grid, activates the first cell of the filter row, moves to the first column and
    ''' enters edit mode, so keystrokes go straight into the filter.
    ''' </summary>
    Private Sub EnterEditModeOnFilter()
        userControlDataGridOBRACUN.DataGrid.Focus()
        userControlDataGridOBRACUN.DataGrid.ActiveCell = userControlDataGridOBRACUN.DataGrid.Rows.FilterRow.Cells(0)
        userControlDataGridOBRACUN.DataGrid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstColInGrid, False, False)
        userControlDataGridOBRACUN.DataGrid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, False, False)
    End Sub

    ''' <summary>
    ''' Activates and selects the first row; the ActiveRow check covers an empty grid, where no row
    ''' can be selected.
    ''' </summary>
    Private Sub SelectFirstRowInGrid()
        userControlDataGridOBRACUN.DataGrid.Focus()
        userControlDataGridOBRACUN.DataGrid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid, False, False)
        userControlDataGridOBRACUN.DataGrid.ActiveRow = userControlDataGridOBRACUN.DataGrid.GetRow(0)
        If Not userControlDataGridOBRACUN.DataGrid.ActiveRow Is Nothing Then
            userControlDataGridOBRACUN.DataGrid.ActiveRow.Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Filters are cleared before the layout is saved, so the saved layout does not bring back the
    ''' user's last filter. For a non-modal form, the MDI parent is cast to frmMain and its
    ''' m_bPrikazanoOBRACUN flag is cleared.
    ''' </summary>
    Private Sub OBRACUNWorkWith_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        MakniFilter()
        SnimiGridLayout()
        If Not Me.Modal Then
            CType(Me.MdiParent, frmMain).m_bPrikazanoOBRACUN = False
        End If
    End Sub

    ''' <summary>
    ''' Loads OBRACUN.lyt from the application folder if it exists; otherwise auto-sizes the band 0
    ''' columns to fit the visible rows. Any error, such as an unreadable file, is swallowed and
    ''' leaves the current layout in place.
    ''' </summary>
    Private Sub UcitajGridLayout()
        Try
            If File.Exists(Application.StartupPath & "\OBRACUN.lyt") Then
                Using xmlInput As New FileStream(Application.StartupPath & "\OBRACUN.lyt", FileMode.Open, FileAccess.Read)
                    xmlInput.Seek(0, SeekOrigin.Begin)
                    Me.userControlDataGridOBRACUN.DataGrid.DisplayLayout.Load(xmlInput)
                End Using
            Else
                For Each column As UltraGridColumn In Me.userControlDataGridOBRACUN.DataGrid.DisplayLayout.Bands(0).Columns
                    column.PerformAutoResize(PerformAutoSizeType.VisibleRows, True)
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Writes every layout property category to OBRACUN.lyt; FileMode.Create replaces an existing
    ''' file. Write errors, such as a folder without write access, are ignored.
    ''' </summary>
    Private Sub SnimiGridLayout()
        Try
            Using xmlOutput As New FileStream(Application.StartupPath & "\OBRACUN.lyt", FileMode.Create)
                xmlOutput.Seek(0, SeekOrigin.Begin)
                Me.userControlDataGridOBRACUN.DataGrid.DisplayLayout.Save(xmlOutput, PropertyCategories.All)
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears the column filters of every band, not only band 0.
    ''' </summary>
    Private Sub MakniFilter()
        For Each band As UltraGridBand In Me.userControlDataGridOBRACUN.DataGrid.DisplayLayout.Bands
            band.ColumnFilters.ClearAllFilters()
        Next
    End Sub

    ''' <summary>
    ''' Only with AddTasks: builds an explorer bar, wraps it in a dockable pane titled Akcije inside
    ''' a vertical-split group, docks that group on the left at 194 pixels wide, and fills the bar
    ''' with task items. Layout is suspended while the panes are built.
    ''' </summary>
    Private Sub LoadDockManager()

        If (m_AddTasks) Then
            Me.SuspendLayout()
            '
            ' Dock Area Left
            '
            Dim _DockAreaPane2 As Infragistics.Win.UltraWinDock.DockAreaPane
            Dim explorerWorkWith As New UltraExplorerBar
            With explorerWorkWith
                .ImageListLarge = imageListExplorerbar
                .ImageListSmall = imageListExplorerbar
                .Name = "ultraExplorerBar1"

                Dim _DockableControlPane As New Infragistics.Win.UltraWinDock.DockableControlPane("explorerbar2", "Akcije", explorerWorkWith)
                Dim _DockableGroupPane1 As New Infragistics.Win.UltraWinDock.DockableGroupPane
                _DockableGroupPane1.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.VerticalSplit
                _DockableGroupPane1.Panes.Add(_DockableControlPane)
                _DockableGroupPane1.Size = New System.Drawing.Size(189, 521)
                '
                ' _DockAreaPane2
                '
                _DockAreaPane2 = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft)
                _DockAreaPane2.Panes.Add(_DockableGroupPane1)
                _DockAreaPane2.Size = New System.Drawing.Size(194, 521)
                ultraDockManager1.DockAreas.Add(_DockAreaPane2)


                .Dock = DockStyle.Fill
                .Visible = True

                ' Dragging is turned off here and again on DockAreas(0) below, which is this pane
                ' when it is the manager's first dock area.
                _DockAreaPane2.DefaultPaneSettings.AllowDragging = Infragistics.Win.DefaultableBoolean.False

            End With
            ' AddExplorerBarTasks also stores this bar in ultraExplorerWorkWith, which the
            ' Activated handler rebuilds.
            AddExplorerBarTasks(explorerWorkWith)
            AddHandler explorerWorkWith.ItemClick, AddressOf ultraExplorerBar1_ItemClick
            AddHandler explorerWorkWith.MouseDown, AddressOf ultraExplorerBar1_MouseDown

            ultraDockManager1.DockAreas(0).DefaultPaneSettings.AllowDragging = Infragistics.Win.DefaultableBoolean.False

            Me.ResumeLayout()
        End If

    End Sub

    ''' <summary>
    ''' Opens the edit form modally in insert mode, with m_FillByRow supplying the foreign keys. The
    ''' grid is reloaded after the dialog closes, whatever its result.
    ''' </summary>
    Private Sub Insert_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim formObject As New OBRACUNForm
        Dim pOBRACUNController As New OBRACUNController
        formObject.OBRACUNController = pOBRACUNController
        pOBRACUNController.Mode = VallevanMode.Insert
        pOBRACUNController.ForeignKeys = m_FillByRow
        formObject.ShowDialog()
        formObject.Dispose()
        Me.Refresh()
        FillData()
    End Sub

    ''' <summary>
    ''' Works like Insert_Click, but sets CopyRows and passes the current row's keys as KeysRow.
    ''' Does nothing if GetSelectedRow finds no row.
    ''' </summary>
    Private Sub InsertCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If GetSelectedRow() Then
            Dim formObject As New OBRACUNForm
            Dim pOBRACUNController As New OBRACUNController
            formObject.OBRACUNController = pOBRACUNController
            pOBRACUNController.Mode = VallevanMode.Insert
            pOBRACUNController.ForeignKeys = m_FillByRow
            pOBRACUNController.CopyRows = True
            pOBRACUNController.KeysRow = m_KeysRow
            formObject.ShowDialog()
            formObject.Dispose()
            Me.Refresh()
            FillData()
        End If
    End Sub

    ''' <summary>
    ''' Update mode needs only KeysRow; no foreign keys are passed. The grid is reloaded even when
    ''' no row was selected.
    ''' </summary>
    Private Sub Update_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If GetSelectedRow() Then
            Dim formObject As New OBRACUNForm
            Dim pOBRACUNController As New OBRACUNController
            formObject.OBRACUNController = pOBRACUNController
            pOBRACUNController.Mode = VallevanMode.Update
            pOBRACUNController.KeysRow = m_KeysRow
            formObject.ShowDialog()
            formObject.Dispose()
        End If
        Me.Refresh()
        FillData()
    End Sub

    ''' <summary>
    ''' The delete is carried out by OBRACUNForm in Delete mode; this form only supplies the key row
    ''' and reloads afterwards.
    ''' </summary>
    Private Sub Delete_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If GetSelectedRow() Then
            Dim formObject As New OBRACUNForm
            Dim pOBRACUNController As New OBRACUNController
            formObject.OBRACUNController = pOBRACUNController
            pOBRACUNController.Mode = VallevanMode.Delete
            pOBRACUNController.KeysRow = m_KeysRow
            formObject.ShowDialog()
            formObject.Dispose()
        End If
        Me.Refresh()
        FillData()
    End Sub

    ''' <summary>
    ''' Refresh reloads with FillByPage set to True; FillAll below reloads with it set to False.
    ''' </summary>
    Private Sub Refresh_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.userControlDataGridOBRACUN.DataGrid.FillByPage = True
        FillData()
    End Sub

    Private Sub FillAll(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.userControlDataGridOBRACUN.DataGrid.FillByPage = False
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
    ''' Maps the grid's CurrentRowIndex to the same position in the DataView and stores that row in
    ''' m_KeysRow. With no current row (-1) it selects the first row, tells the user, and returns
    ''' False so callers skip the command. This relies on the grid index matching the DataView
    ''' position.
    ''' </summary>
    Private Function GetSelectedRow() As Boolean
        Dim currentRowIndex As Integer = Me.userControlDataGridOBRACUN.DataGrid.CurrentRowIndex
        If Not currentRowIndex = -1 Then
            m_KeysRow = CType(userControlDataGridOBRACUN.DataView.Item(currentRowIndex), DataRowView).Row
            Return True
        Else
            SelectFirstRowInGrid()
            ShowMessage(m_Resources.GetString("NoRowSelected"))
            Return False
        End If
    End Function

    ''' <summary>
    ''' Only Vallevan.Exception is turned into a message; other exceptions reach the caller.
    ''' </summary>
    Public Overridable Sub FillData()
        ' The fill method name is fixed to Fill here; m_FillByMethod is not consulted.
        Try
            userControlDataGridOBRACUN.FillMethod = "Fill"
            userControlDataGridOBRACUN.Fill()
        Catch ex As Vallevan.Exception
            ShowMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the fieldSuperTypeName column of m_FillByRow when that column exists, otherwise the
    ''' fieldName column; m_FillByRow must be set before this is called.
    ''' </summary>
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
        If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return m_FillByRow.Item(fieldSuperTypeName)
        Else
            Return m_FillByRow.Item(fieldName)
        End If
    End Function

    ''' <summary>
    ''' Stores the current row in both the controller's FormState.KeysRow and m_RowSelected, then
    ''' closes the form, so the caller reads the choice afterwards. With no current row it only
    ''' shows a message and the form stays open.
    ''' </summary>
    Private Sub SelectRowEvent()
        Dim currentRowIndex As Integer = Me.userControlDataGridOBRACUN.DataGrid.CurrentRowIndex
        If Not currentRowIndex = -1 Then
            Dim oneRow As DataRow = CType(userControlDataGridOBRACUN.DataView.Item(currentRowIndex), DataRowView).Row
            Dim myFormState As FormState = Me.WorkWithController.FormState
            myFormState.KeysRow = oneRow
            m_RowSelected = oneRow
            Me.Close()
        Else
            ShowMessage(m_Resources.GetString("NoRowSelected"))
        End If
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

    Private Sub Print(ByVal sender As Object, ByVal e As System.EventArgs)
        userControlDataGridOBRACUN.DataGrid.PrintPreview()
    End Sub

    ''' <summary>
    ''' Asks for an .xls path, exports the grid to it, and opens the file with its associated
    ''' program through Process.Start. Cancelling exports nothing, and the dialog is disposed in
    ''' either case.
    ''' </summary>
    Private Sub SaveToExcel(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim fd As SaveFileDialog
        fd = New SaveFileDialog
        fd.DefaultExt = "xls"
        fd.Filter = "Excel file (*.xls)|*.xls"
        If fd.ShowDialog() = DialogResult.OK Then
            Dim excelExporter As New UltraGridExcelExporter
            excelExporter.Export(userControlDataGridOBRACUN.DataGrid, fd.FileName)
            Process.Start(fd.FileName)
        End If
        fd.Dispose()
    End Sub

    ''' <summary>
    ''' Information box captioned with m_FrameworkDescription.
    ''' </summary>
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub ultraExplorerBar1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        m_LastMouseDown = e.Button
    End Sub

    ''' <summary>
    ''' Ignores keys when the form is an MDI child that is not the active child, or while the grid
    ''' is loading.
    ''' </summary>
    Private Sub ultraExplorerBar1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If Not MdiParent Is Nothing AndAlso Not CType(MdiParent, frmMain).ActiveMdiChild Is Me Then Exit Sub
        If Me.userControlDataGridOBRACUN.DataGrid.GridLoading Then Exit Sub
        KeyDownEvents(sender, e)
    End Sub

    ''' <summary>
    ''' Acts only for the active MDI child, or a form without an MDI parent, and not while the grid
    ''' is loading. The last mouse press must be the left button and the item Tag a string. The Tag
    ''' code picks the command: an item tagged UPD calls Update_Click, and an unknown code does
    ''' nothing.
    ''' </summary>
    Private Sub ultraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs)

        If Not MdiParent Is Nothing AndAlso Not CType(MdiParent, frmMain).ActiveMdiChild Is Me Then Exit Sub

        If Me.userControlDataGridOBRACUN.DataGrid.GridLoading Then Exit Sub

        If m_LastMouseDown = MouseButtons.Left AndAlso TypeOf e.Item.Tag Is String Then
            Dim sKey As String = e.Item.Tag

            Select Case sKey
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
            End Select

        End If

    End Sub

    ''' <summary>
    ''' Opens the row for update only when the grid has both an active row and an active cell.
    ''' </summary>
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        If Me.userControlDataGridOBRACUN.DataGrid.GridLoading Then Exit Sub
        If Not (Me.userControlDataGridOBRACUN.DataGrid.ActiveRow Is Nothing) AndAlso Not Me.userControlDataGridOBRACUN.DataGrid.ActiveCell Is Nothing Then
            Update_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Delete goes through Delete_Click and then reactivates row 0. Enter picks the row in select
    ''' mode and opens it for update otherwise.
    ''' </summary>
    Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If Me.userControlDataGridOBRACUN.DataGrid.GridLoading Then Exit Sub
        If e.KeyCode = Keys.Delete Then
            Delete_Click(sender, e)
            DataGrid_SetFocus()
        ElseIf e.KeyCode = Keys.Enter Then
            If m_SelectRow Then
                Select_Click(sender, e)
            Else
                Update_Click(sender, e)
                userControlDataGridOBRACUN.Focus()
            End If
        End If
    End Sub

    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        KeyDownEvents(sender, e)
    End Sub

    ''' <summary>
    ''' Shortcut map: Insert alone inserts, Ctrl+Insert inserts a copy, F2 updates, F4 shows the
    ''' print preview, and F12 exports to Excel. Insert with any other modifier runs no command and
    ''' only refocuses the control.
    ''' </summary>
    Private Sub KeyDownEvents(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If Me.userControlDataGridOBRACUN.DataGrid.GridLoading Then Exit Sub
        If e.KeyCode = Keys.Insert Then
            If e.Modifiers = Keys.None Then
                Insert_Click(sender, e)
            ElseIf e.Modifiers = Keys.Control Then
                InsertCopy_Click(sender, e)
            End If
            userControlDataGridOBRACUN.Focus()
        ElseIf e.KeyCode = Keys.F2 Then
            Update_Click(sender, e)
            userControlDataGridOBRACUN.Focus()
        ElseIf e.KeyCode = Keys.F4 Then
            Print(sender, e)
            DataGrid_SetFocus()
        ElseIf e.KeyCode = Keys.F12 Then
            SaveToExcel(Nothing, Nothing)
            userControlDataGridOBRACUN.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Escape on a key-down message closes the form before any control sees it; other keys go to
    ''' the base handling.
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
    ''' Activates the first row if the grid has any; an empty grid is left unchanged.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
        If userControlDataGridOBRACUN.DataGrid.Rows.Count > 0 AndAlso Not userControlDataGridOBRACUN.DataGrid.Rows(0) Is Nothing Then
            userControlDataGridOBRACUN.DataGrid.Rows(0).Activate()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the bar's groups from scratch: a task group with Select (visible only when
    ''' m_SelectRow is set), Insert, Copy, Update, Delete and Print, and an import/export group with
    ''' the Excel export. Clearing first means repeated calls, as from the Activated handler, do not
    ''' duplicate items. The Tags must match the codes in ultraExplorerBar1_ItemClick, and the image
    ''' numbers index the bar's image lists.
    ''' </summary>
    Public Sub AddExplorerBarTasks(ByVal ultraExplorerBarExtern As UltraExplorerBar)
        Dim tasksUltraExplorerBarGroup As New UltraExplorerBarGroup()
        tasksUltraExplorerBarGroup.Text = m_Resources.GetString("Tasks")

        Dim selectItem As New UltraExplorerBarItem
        selectItem.Tag = "SEL"
        selectItem.Text = m_Resources.GetString("toolSelect")
        selectItem.Visible = False
        tasksUltraExplorerBarGroup.Items.Add(selectItem)
        If m_SelectRow Then
            selectItem.Visible = True
            selectItem.Settings.AppearancesSmall.Appearance.Image = 4
            selectItem.Settings.AppearancesLarge.Appearance.Image = 4
        End If

        Dim insertItem As New UltraExplorerBarItem
        insertItem.Tag = "INS"
        insertItem.Text = "Insert - " & m_Resources.GetString("toolInsert")
        tasksUltraExplorerBarGroup.Items.Add(insertItem)
        insertItem.Settings.AppearancesSmall.Appearance.Image = 0
        insertItem.Settings.AppearancesLarge.Appearance.Image = 0

        Dim copyItem As New UltraExplorerBarItem
        copyItem.Tag = "ICO"
        copyItem.Text = m_Resources.GetString("toolCopy")
        tasksUltraExplorerBarGroup.Items.Add(copyItem)
        copyItem.Settings.AppearancesSmall.Appearance.Image = 12
        copyItem.Settings.AppearancesLarge.Appearance.Image = 12

        Dim updateItem As New UltraExplorerBarItem
        updateItem.Tag = "UPD"
        ' In select mode the label names F2, because Enter selects there; otherwise it names
        ' Enter, as in DataGrid_KeyDown.
        If Me.WorkWithController.SelectRow Then
            updateItem.Text = "F2 - " & m_Resources.GetString("toolUpdate")
        Else
            updateItem.Text = "Enter - " & m_Resources.GetString("toolUpdate")
        End If
        tasksUltraExplorerBarGroup.Items.Add(updateItem)
        updateItem.Settings.AppearancesSmall.Appearance.Image = 1
        updateItem.Settings.AppearancesLarge.Appearance.Image = 1

        Dim deleteItem As New UltraExplorerBarItem
        deleteItem.Tag = "DLT"
        deleteItem.Text = "Delete - " & m_Resources.GetString("toolDelete")
        tasksUltraExplorerBarGroup.Items.Add(deleteItem)
        deleteItem.Settings.AppearancesSmall.Appearance.Image = 2
        deleteItem.Settings.AppearancesLarge.Appearance.Image = 2

        Dim printItem As New UltraExplorerBarItem
        printItem.Tag = "PRN"
        printItem.Text = "F4 - " & m_Resources.GetString("toolPrint")
        tasksUltraExplorerBarGroup.Items.Add(printItem)
        printItem.Settings.AppearancesSmall.Appearance.Image = 5
        printItem.Settings.AppearancesLarge.Appearance.Image = 5

        Dim iePluginUltraExplorerBarGroup As New UltraExplorerBarGroup()

        iePluginUltraExplorerBarGroup.Text = m_Resources.GetString("toolImportExport")

        Dim saveExcelItem As New UltraExplorerBarItem
        saveExcelItem.Tag = "SAX"
        saveExcelItem.Text = "F12 - " & m_Resources.GetString("toolSaveExcel")
        iePluginUltraExplorerBarGroup.Items.Add(saveExcelItem)
        saveExcelItem.Settings.AppearancesSmall.Appearance.Image = 8
        saveExcelItem.Settings.AppearancesLarge.Appearance.Image = 8

        ultraExplorerBarExtern.Groups.Clear()
        ultraExplorerBarExtern.Groups.AddRange(New UltraExplorerBarGroup() _
            {tasksUltraExplorerBarGroup, iePluginUltraExplorerBarGroup})

        ' The bar is remembered so that OBRACUNWorkWith_Activated can rebuild its items.
        ultraExplorerWorkWith = ultraExplorerBarExtern
    End Sub

    Private WithEvents ultraExplorerWorkWith As UltraExplorerBar
    ''' <summary>
    ''' Rebuilds the remembered bar's items each time the form is activated, using the current
    ''' m_SelectRow.
    ''' </summary>
    Private Sub OBRACUNWorkWith_Activated(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not ultraExplorerWorkWith Is Nothing Then
            AddExplorerBarTasks(ultraExplorerWorkWith)
        End If
    End Sub
End Class
