' Lets the user browse a list of records in a grid and work with it, either as a full maintenance
' window or, in select mode, as a picker that returns one chosen row through its controller. On
' load it copies the mode flags from its WorkWithController, builds task items into an explorer
' bar (docked on the right when AddTasks is set), makes the grid read-only with a filter row,
' fills it, and restores a layout saved in a file beside the executable. Task items, grid keys and
' double-clicks all lead to a few handlers that open a modal edit form in insert, copy, update or
' delete mode and then refill the grid. Closing clears the filters, saves the layout and, for a
' non-modal window, resets a flag on the MDI parent. For the selected row, related worker windows
' can be opened with a named fill method and that row as their filter source.
Partial Public Class STRUCNASPREMAWorkWith
    ''' <summary>
    ''' Last mouse button pressed on the explorer bar; ItemClick runs a task only when this is the
    ''' left button, so a right-click on an item does nothing.
    ''' </summary>
    Dim m_LastMouseDown As System.Windows.Forms.MouseButtons

    Public Sub New()

        InitializeComponent()
        ' Set before Load runs, so by default the window docks its own task bar; a caller can turn
        ' it off through WorkWithController before showing the form.
        m_WorkWithController.AddTasks = True
    End Sub

    ''' <summary>
    ''' With bSelectMode True the form opens as a picker: the Select task is shown, and double-click
    ''' or Enter chooses a row and closes the form instead of editing it.
    ''' </summary>
    Public Sub New(ByVal bSelectMode As Boolean)


        InitializeComponent()
        m_WorkWithController.AddTasks = True
        m_WorkWithController.SelectRow = bSelectMode
    End Sub

    ''' <summary>
    ''' Caption for every message box raised by ShowMessage; it is assigned in Load.
    ''' </summary>
    Private m_FrameworkDescription As String
    'Used to verify if the called form is used for selecting or showing the rows.
    Dim m_SelectRow, m_AddTasks As Boolean

    ''' <summary>
    ''' Set only by SelectRowEvent; a caller reads it through RowSelected after the picker has
    ''' closed.
    ''' </summary>
    Private m_RowSelected As DataRow
    ''' <summary>
    ''' Row captured by the last successful GetSelectedRow call; it is passed to the edit form as
    ''' its keys and to related windows as their filter row.
    ''' </summary>
    Private m_KeysRow As DataRow

    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Copied from the controller in Load; Insert and InsertCopy pass it as ForeignKeys, so a
    ''' window opened for a parent row creates records that carry that parent's keys.
    ''' </summary>
    Private m_FillByRow As DataRow


    ''' <summary>
    ''' Replacing the controller through the property must happen before Load, because Load reads
    ''' the mode flags from it only once.
    ''' </summary>
    Private m_WorkWithController As WorkWithController = New WorkWithController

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
    ''' Shared resource manager that supplies the localized captions, task texts and messages.
    ''' </summary>
    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance

    ''' <summary>
    ''' The last bar passed to AddExplorerBarTasks; the Activated handler rebuilds its task groups
    ''' from it.
    ''' </summary>
    Private WithEvents ultraExplorerWorkWith As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar

    Private Sub STRUCNASPREMAWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Starts minimized while the grid and panes are set up; the final window state is chosen
        ' at the end of Load, depending on select mode.
        WindowState = FormWindowState.Minimized

        ' Copied once here, so later changes to the controller do not affect these fields; the
        ' final window state and the update label still read SelectRow from the controller
        ' directly.
        m_SelectRow = Me.WorkWithController.SelectRow
        m_AddTasks = Me.WorkWithController.AddTasks
        m_FillByMethod = Me.WorkWithController.FillByMethod
        m_FillByRow = Me.WorkWithController.FillByRow

        'Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        Dim ultraExplorerBar1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar

        ' Without AddTasks, a standalone bar is built with item, mouse and key handlers and gets
        ' the task groups; LoadDockManager then skips building a docked bar.
        If Not m_AddTasks Then
            ultraExplorerBar1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
            AddHandler ultraExplorerBar1.ItemClick, AddressOf ultraExplorerBar1_ItemClick
            AddHandler ultraExplorerBar1.MouseDown, AddressOf ultraExplorerBar1_MouseDown
            AddHandler ultraExplorerBar1.KeyDown, AddressOf ultraExplorerBar1_KeyDown

            AddExplorerBarTasks(ultraExplorerBar1)
        End If

        ' Must run after the flags are copied, because it decides from m_AddTasks whether to build
        ' the docked bar.
        LoadDockManager()

        m_FrameworkDescription = "Stručne spreme"
        ' In select mode the caption gets the localized Select suffix and a double-click picks the
        ' row; otherwise a double-click opens the update form.
        If m_SelectRow Then
            Me.Text = "  Stručne spreme: " + m_Resources.GetString("Select")
            AddHandler userControlDataGridSTRUCNASPREMA.DataGrid.DoubleClickRow, AddressOf Select_Double_Click
        Else
            Me.Text = "  Stručne spreme"
            AddHandler userControlDataGridSTRUCNASPREMA.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If

        ' Grid keys: Delete deletes the row; Enter either selects it or opens it for update,
        ' depending on the mode.
        AddHandler userControlDataGridSTRUCNASPREMA.DataGrid.KeyDown, AddressOf DataGrid_KeyDown

        ' All changes go through the modal edit form, so the grid itself allows no in-place edits,
        ' deletes or new rows.
        userControlDataGridSTRUCNASPREMA.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridSTRUCNASPREMA.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridSTRUCNASPREMA.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        userControlDataGridSTRUCNASPREMA.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

        ' A filter row appears above the data; in select mode EnterEditModeOnFilter puts the
        ' cursor into it.
        userControlDataGridSTRUCNASPREMA.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        userControlDataGridSTRUCNASPREMA.DataGrid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        userControlDataGridSTRUCNASPREMA.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Horizontal

        Dim i As Integer
        ' Only band 0 stays visible and every band from index 1 up is hidden; with a single band
        ' the loop does not run.
        For i = 1 To userControlDataGridSTRUCNASPREMA.DataGrid.DisplayLayout.Bands.Count - 1
            userControlDataGridSTRUCNASPREMA.DataGrid.DisplayLayout.Bands(i).Hidden = True
        Next i

        ' The grid is filled before the layout is loaded, so the saved layout and the auto-sizing
        ' apply to columns that already exist.
        FillData()

        ' BeginInvoke defers focusing until the message loop handles the call after Load returns;
        ' any exception from posting it is ignored.
        Try
            If m_SelectRow Then
                userControlDataGridSTRUCNASPREMA.DataGrid.BeginInvoke(New MethodInvoker(AddressOf EnterEditModeOnFilter))
            Else
                userControlDataGridSTRUCNASPREMA.DataGrid.BeginInvoke(New MethodInvoker(AddressOf SelectFirstRowInGrid))
            End If
        Catch ex As Exception
            Exit Try
        End Try

        ' Restored after filling; if no layout file exists, the columns are auto-sized instead.
        UcitajGridLayout()

        ' A picker shows as a fixed tool window at normal size; a maintenance window is maximized.
        If WorkWithController.SelectRow Then
            WindowState = FormWindowState.Normal
            FormBorderStyle = Windows.Forms.FormBorderStyle.FixedToolWindow
        Else
            WindowState = FormWindowState.Maximized
        End If

    End Sub

    ''' <summary>
    ''' Focuses the grid, activates the first filter-row cell, enters edit mode and then moves to
    ''' the next cell, so typing starts in the filter cell after column 0.
    ''' </summary>
    Private Sub EnterEditModeOnFilter()
        userControlDataGridSTRUCNASPREMA.DataGrid.Focus()
        userControlDataGridSTRUCNASPREMA.DataGrid.ActiveCell = userControlDataGridSTRUCNASPREMA.DataGrid.Rows.FilterRow.Cells(0)
        userControlDataGridSTRUCNASPREMA.DataGrid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, False, False)
        userControlDataGridSTRUCNASPREMA.DataGrid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.NextCell, False, False)
    End Sub
    ''' <summary>
    ''' Activates and selects the first data row so that Enter, F2 or Delete act on it; on an empty
    ''' grid ActiveRow stays Nothing and nothing is selected.
    ''' </summary>
    Private Sub SelectFirstRowInGrid()
        userControlDataGridSTRUCNASPREMA.DataGrid.Focus()
        userControlDataGridSTRUCNASPREMA.DataGrid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInBand, False, False)
        userControlDataGridSTRUCNASPREMA.DataGrid.ActiveRow = userControlDataGridSTRUCNASPREMA.DataGrid.GetRow(Infragistics.Win.UltraWinGrid.ChildRow.First)
        If Not userControlDataGridSTRUCNASPREMA.DataGrid.ActiveRow Is Nothing Then
            userControlDataGridSTRUCNASPREMA.DataGrid.ActiveRow.Selected = True
        End If

    End Sub
    ''' <summary>
    ''' Filters are cleared before saving, so the saved layout does not bring a filter into the next
    ''' opening. For a non-modal window, the parent's shown flag for this list is reset.
    ''' </summary>
    Private Sub STRUCNASPREMAWorkWith_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        MakniFilter()
        SnimiGridLayout()
        If Not Modal Then
            CType(Me.MdiParent, frmMain).m_bPrikazanoSTRUCNASPREMA = False
        End If
    End Sub
    ''' <summary>
    ''' Loads STRUCNASPREMA.lyt from the startup folder when it exists; any error while reading it
    ''' is swallowed and the grid keeps its current layout.
    ''' </summary>
    Private Sub UcitajGridLayout()
        Try
            If System.IO.File.Exists(Application.StartupPath + "\STRUCNASPREMA.lyt") = True Then
                Using writer As New System.IO.FileStream(Application.StartupPath + "\STRUCNASPREMA.lyt", System.IO.FileMode.Open, System.IO.FileAccess.Read)
                    writer.Seek(0, System.IO.SeekOrigin.Begin)
                    userControlDataGridSTRUCNASPREMA.DataGrid.DisplayLayout.Load(writer)
                End Using
            Else
                ' With no saved file, each band-0 column is resized to fit the content of its
                ' visible rows.
                Dim enumCol As Infragistics.Win.UltraWinGrid.ColumnEnumerator = userControlDataGridSTRUCNASPREMA.DataGrid.DisplayLayout.Bands(0).Columns.GetEnumerator
                While enumCol.MoveNext

                    Dim col As Infragistics.Win.UltraWinGrid.UltraGridColumn = enumCol.Current
                    col.PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows, True)

                End While
            End If
        Catch ex As Exception
            Exit Try
        End Try
    End Sub
    ''' <summary>
    ''' FileMode.Create truncates an existing file, so the new layout replaces the old one
    ''' completely; any error is ignored, so closing still goes on.
    ''' </summary>
    Private Sub SnimiGridLayout()
        Try
            Using writer As New System.IO.FileStream(Application.StartupPath + "\STRUCNASPREMA.lyt", System.IO.FileMode.Create)
                writer.Seek(0, System.IO.SeekOrigin.Begin)
                userControlDataGridSTRUCNASPREMA.DataGrid.DisplayLayout.Save(writer, Infragistics.Win.UltraWinGrid.PropertyCategories.All)
            End Using
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Clears the column filters in every band, not only band 0.
    ''' </summary>
    Private Sub MakniFilter()
        Dim band As Infragistics.Win.UltraWinGrid.UltraGridBand
        Dim enumBand As Infragistics.Win.UltraWinGrid.BandEnumerator = userControlDataGridSTRUCNASPREMA.DataGrid.DisplayLayout.Bands.GetEnumerator
        While enumBand.MoveNext
            band = enumBand.Current
            band.ColumnFilters.ClearAllFilters()
        End While
    End Sub
    ''' <summary>
    ''' Only with AddTasks: builds a bar, wraps it in a control pane titled Akcije inside a tab
    ''' group, and adds that group to a new dock area on the right. Suspend and ResumeLayout batch
    ''' the layout work.
    ''' </summary>
    Private Sub LoadDockManager()

        If m_AddTasks Then

            Me.SuspendLayout()

            Dim dap1 As Infragistics.Win.UltraWinDock.DockAreaPane

            Dim uee As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
            uee.ImageListLarge = imageListExplorerbar
            uee.ImageListSmall = imageListExplorerbar
            uee.Name = "ultraExplorerBar1"

            'Create a control pane that will eventually be put into the DockableGroupPane, which will
            'eventuall be placed into a DockAreaPane of its own.

            'Infragistics.Win.UltraWinDock.DockableControlPane
            Dim dc1 As New Infragistics.Win.UltraWinDock.DockableControlPane("explorerbar2", "Akcije", uee)

            'Infragistics.Win.UltraWinDock.DockableGroupPane
            Dim dg1 As New Infragistics.Win.UltraWinDock.DockableGroupPane
            dg1.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.TabGroup

            dg1.Panes.Add(dc1)
            ' The group is 189 wide and its dock area 194, with both 521 high.
            dg1.Size = New System.Drawing.Size(189, 521)

            dap1 = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedRight)
            dap1.Panes.Add(dg1)
            dap1.Size = New System.Drawing.Size(194, 521)
            Me.ultraDockManager1.DockAreas.Add(dap1)

            uee.Dock = DockStyle.Fill
            uee.Visible = True

            ' Dragging is turned off so the task pane stays docked on the right.
            dap1.DefaultPaneSettings.AllowDragging = Infragistics.Win.DefaultableBoolean.False

            ' Tasks are added before the handlers are attached; this bar gets item and mouse
            ' handlers but no key handler.
            AddExplorerBarTasks(uee)

            AddHandler uee.ItemClick, AddressOf ultraExplorerBar1_ItemClick
            AddHandler uee.MouseDown, AddressOf ultraExplorerBar1_MouseDown

            Me.ultraDockManager1.DockAreas(0).DefaultPaneSettings.AllowDragging = Infragistics.Win.DefaultableBoolean.False
            Me.ResumeLayout()
        End If

    End Sub
    ''' <summary>
    ''' Opens a modal edit form in Insert mode with the parent row as foreign keys, disposes it, and
    ''' then refills the grid so a saved record appears.
    ''' </summary>
    Private Sub Insert_Click(ByVal sender As Object, ByVal e As System.EventArgs)


        Dim formSTRUCNASPREMA As STRUCNASPREMAForm = New STRUCNASPREMAForm
        formSTRUCNASPREMA.STRUCNASPREMAController = New STRUCNASPREMAController
        formSTRUCNASPREMA.STRUCNASPREMAController.Mode = VallevanMode.Insert
        formSTRUCNASPREMA.STRUCNASPREMAController.ForeignKeys = m_FillByRow

        formSTRUCNASPREMA.ShowDialog()

        formSTRUCNASPREMA.Dispose()

        Me.Refresh()
        FillData()

    End Sub

    ''' <summary>
    ''' Needs a selected row: its keys go to the form with CopyRows set. With no row selected, no
    ''' form opens and the grid is not refilled.
    ''' </summary>
    Private Sub InsertCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If GetSelectedRow() = True Then

            Dim formSTRUCNASPREMA As STRUCNASPREMAForm = New STRUCNASPREMAForm
            formSTRUCNASPREMA.STRUCNASPREMAController = New STRUCNASPREMAController
            formSTRUCNASPREMA.STRUCNASPREMAController.Mode = VallevanMode.Insert
            formSTRUCNASPREMA.STRUCNASPREMAController.ForeignKeys = m_FillByRow
            formSTRUCNASPREMA.STRUCNASPREMAController.CopyRows = True
            formSTRUCNASPREMA.STRUCNASPREMAController.KeysRow = m_KeysRow

            formSTRUCNASPREMA.ShowDialog()

            formSTRUCNASPREMA.Dispose()

            Me.Refresh()
            FillData()
        End If
    End Sub

    ''' <summary>
    ''' The form is opened only for a selected row, but the grid is refilled in every case, unlike
    ''' InsertCopy.
    ''' </summary>
    Private Sub Update_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        If GetSelectedRow() = True Then
            Dim formSTRUCNASPREMA As STRUCNASPREMAForm = New STRUCNASPREMAForm
            formSTRUCNASPREMA.STRUCNASPREMAController = New STRUCNASPREMAController
            formSTRUCNASPREMA.STRUCNASPREMAController.Mode = VallevanMode.Update
            formSTRUCNASPREMA.STRUCNASPREMAController.KeysRow = m_KeysRow
            formSTRUCNASPREMA.ShowDialog()
            formSTRUCNASPREMA.Dispose()
        End If
        Me.Refresh()
        FillData()

    End Sub

    ''' <summary>
    ''' Same pattern as Update, with the form in Delete mode; the grid is refilled even when no row
    ''' was selected.
    ''' </summary>
    Private Sub Delete_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        If GetSelectedRow() = True Then
            Dim formSTRUCNASPREMA As STRUCNASPREMAForm = New STRUCNASPREMAForm
            formSTRUCNASPREMA.STRUCNASPREMAController = New STRUCNASPREMAController
            formSTRUCNASPREMA.STRUCNASPREMAController.Mode = VallevanMode.Delete
            formSTRUCNASPREMA.STRUCNASPREMAController.KeysRow = m_KeysRow
            formSTRUCNASPREMA.ShowDialog()
            formSTRUCNASPREMA.Dispose()
        End If
        Me.Refresh()
        FillData()

    End Sub

    ''' <summary>
    ''' FillByPage stays set on the grid, so later FillData calls also fill by page until FillAll
    ''' clears it.
    ''' </summary>
    Private Sub Refresh_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        userControlDataGridSTRUCNASPREMA.DataGrid.FillByPage = True
        FillData()
    End Sub
    ''' <summary>
    ''' Clears FillByPage before refilling; the flag keeps this value for later fills until Refresh
    ''' sets it again.
    ''' </summary>
    Private Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)

        userControlDataGridSTRUCNASPREMA.DataGrid.FillByPage = False
        FillData()
    End Sub

    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectRowEvent()
    End Sub

    Private Sub Select_Double_Click(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        SelectRowEvent()
    End Sub
    Private Sub Close_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Close()
    End Sub

    ''' <summary>
    ''' Uses CurrentRowIndex as an index into the control's DataView to get the row. When it is -1,
    ''' the first row is activated and a message is shown, so the next attempt acts on that row.
    ''' </summary>
    Private Function GetSelectedRow() As Boolean
        Dim index As Integer

        index = userControlDataGridSTRUCNASPREMA.DataGrid.CurrentRowIndex
        If index <> -1 Then
            m_KeysRow = userControlDataGridSTRUCNASPREMA.DataView(index).Row
            Return True
        Else
            SelectFirstRowInGrid()
            ShowMessage(m_Resources.GetString("NoRowSelected"))
            Return False
        End If
    End Function


    ''' <summary>
    ''' FillMethod is set to "Fill" on every call before filling. Overridable so a derived form can
    ''' fill in another way.
    ''' </summary>
    Public Overridable Sub FillData()

        Try

            Me.userControlDataGridSTRUCNASPREMA.FillMethod = "Fill"
            ' Only the framework's own exception type is caught here.
            userControlDataGridSTRUCNASPREMA.Fill()

        Catch ex As Vallevan.Exception
            ' Only Vallevan exceptions are shown here; others reach the caller.
            ShowMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the value from m_FillByRow, preferring the column fieldSuperTypeName. For example,
    ''' with columns A and B, asking for ("A","B") returns A, and asking for ("C","B") returns B.
    ''' </summary>
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object

        If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return m_FillByRow(fieldSuperTypeName)
        Else
            Return m_FillByRow(fieldName)
        End If

    End Function

    ''' <summary>
    ''' Stores the current row in the controller's FormState.KeysRow and in RowSelected, then
    ''' closes, so the caller can read the choice after the dialog returns. With no current row, a
    ''' message is shown and the form stays open.
    ''' </summary>
    Private Sub SelectRowEvent()


        Dim row As DataRow
        Dim index As Integer

        index = userControlDataGridSTRUCNASPREMA.DataGrid.CurrentRowIndex
        If index <> -1 Then
            row = userControlDataGridSTRUCNASPREMA.DataView(index).Row
            Me.WorkWithController.FormState.KeysRow = row
            m_RowSelected = row
            Close()
        Else
            ShowMessage(m_Resources.GetString("NoRowSelected"))
        End If
    End Sub

    Private Sub Print(ByVal sender As Object, ByVal e As System.EventArgs)

        Me.userControlDataGridSTRUCNASPREMA.DataGrid.PrintPreview()

    End Sub

    ''' <summary>
    ''' Exports the grid to the chosen .xls file and opens it with the program the shell has for
    ''' that file type; if the dialog is cancelled, nothing is exported. The dialog is disposed
    ''' either way.
    ''' </summary>
    Private Sub SaveToExcel(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim saveFileDialog1 As New System.Windows.Forms.SaveFileDialog
        saveFileDialog1.DefaultExt = "xls"
        saveFileDialog1.Filter = "Excel file (*.xls)|*.xls"
        If saveFileDialog1.ShowDialog() = DialogResult.OK Then

            Dim excelExporter As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
            excelExporter = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
            excelExporter.Export(userControlDataGridSTRUCNASPREMA.DataGrid, saveFileDialog1.FileName)
            System.Diagnostics.Process.Start(saveFileDialog1.FileName)
        End If
        saveFileDialog1.Dispose()
    End Sub

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub ultraExplorerBar1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        m_LastMouseDown = e.Button
    End Sub

    ''' <summary>
    ''' Keys on the bar are ignored unless this form is the active MDI child and the grid is not
    ''' loading; a form without an MDI parent skips the first check.
    ''' </summary>
    Private Sub ultraExplorerBar1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        If Not Me.MdiParent Is Nothing Then
            If Not Me.MdiParent.ActiveMdiChild Is Me Then Exit Sub
        End If
        If userControlDataGridSTRUCNASPREMA.DataGrid.GridLoading Then Exit Sub
        KeyDownEvents(sender, e)
    End Sub

    ''' <summary>
    ''' Dispatches on the string Tag each item received when it was built; items without a string
    ''' tag, clicks while another MDI child is active, and clicks made with a button other than the
    ''' left one do nothing.
    ''' </summary>
    Private Sub ultraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs)

        If Not Me.MdiParent Is Nothing Then
            If Not Me.MdiParent.ActiveMdiChild Is Me Then Exit Sub
        End If

        If userControlDataGridSTRUCNASPREMA.DataGrid.GridLoading Then Exit Sub

        If m_LastMouseDown = MouseButtons.Left Then
            If TypeOf (e.Item.Tag) Is String Then
                Dim theTag As String = CType(e.Item.Tag, String)
                Select Case theTag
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

                    Case "RADNIK" 'pocinja vanjski kljuc vanjsku foreign key 
                        ' Opens the worker list filtered by the selected row through the named
                        ' fill method. Before that, the key columns get an AddColumnName extended
                        ' property; it is set on the shared table's columns, so it stays there
                        ' after this call.
                        If GetSelectedRow() = True Then
                            Dim formWithWithforeignKey As RADNIKWorkWith

                            formWithWithforeignKey = New RADNIKWorkWith
                            formWithWithforeignKey.WorkWithController.FillByMethod = "FillByPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA"
                            formWithWithforeignKey.WorkWithController.FillByRow = m_KeysRow

                            'Ovaj parametar stavlja prefix imenu kolone Atributi i duple vrijednosti se podržavaju jer je samo referentna vrijednost kod drugog tablea (pretka!)
                            If Me.m_KeysRow.Table.Columns.Contains("IDSTRUCNASPREMA") Then Me.m_KeysRow.Table.Columns("IDSTRUCNASPREMA").ExtendedProperties("AddColumnName") = "POTREBNASTRUCNASPREMAIDSTRUCNASPREMA"
                            If Me.m_KeysRow.Table.Columns.Contains("NAZIVSTRUCNASPREMA") Then Me.m_KeysRow.Table.Columns("NAZIVSTRUCNASPREMA").ExtendedProperties("AddColumnName") = "POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA"

                            ' Inside an MDI parent, the child is shown non-modally and added to
                            ' the parent's site container when the parent is sited; without a
                            ' parent, it is shown modally with its own tasks and disposed
                            ' afterwards.
                            If Not Me.MdiParent Is Nothing Then
                                formWithWithforeignKey.MdiParent = Me.MdiParent
                                If Me.MdiParent.Site IsNot Nothing Then Me.MdiParent.Site.Container.Add(formWithWithforeignKey)
                                formWithWithforeignKey.Show()
                            Else
                                formWithWithforeignKey.WorkWithController.AddTasks = True
                                formWithWithforeignKey.ShowDialog()
                                formWithWithforeignKey.Dispose()
                            End If

                        End If
                    ' Same as above but with the fill method FillByIDSTRUCNASPREMA and without
                    ' setting AddColumnName on the columns.
                    Case "RADNIK1"
                        If GetSelectedRow() = True Then
                            Dim formWithWithforeignKey As RADNIKWorkWith
                            formWithWithforeignKey = New RADNIKWorkWith
                            formWithWithforeignKey.WorkWithController.FillByMethod = "FillByIDSTRUCNASPREMA"

                            formWithWithforeignKey.WorkWithController.FillByRow = m_KeysRow
                            If Not Me.MdiParent Is Nothing Then
                                formWithWithforeignKey.MdiParent = Me.MdiParent
                                If Me.MdiParent.Site IsNot Nothing Then Me.MdiParent.Site.Container.Add(formWithWithforeignKey)
                                formWithWithforeignKey.Show()
                            Else
                                formWithWithforeignKey.WorkWithController.AddTasks = True
                                formWithWithforeignKey.ShowDialog()
                                formWithWithforeignKey.Dispose()
                            End If
                        End If
                End Select
            End If
        End If
    End Sub


    ''' <summary>
    ''' Ignored while the grid loads; opens the update form only when both an active row and an
    ''' active cell exist.
    ''' </summary>
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)


        If userControlDataGridSTRUCNASPREMA.DataGrid.GridLoading Then Exit Sub

        'Ne moze se napraviti update ako nema u grid-u niti jednoga reda (BT na polje u gridu)
        If Not userControlDataGridSTRUCNASPREMA.DataGrid.ActiveRow Is Nothing AndAlso Not userControlDataGridSTRUCNASPREMA.DataGrid.ActiveCell Is Nothing Then
            Update_Click(sender, e)

        End If

    End Sub

    ''' <summary>
    ''' Delete deletes the row and then activates the first row; Enter selects the row in select
    ''' mode and otherwise opens it for update, then returns focus to the grid.
    ''' </summary>
    Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        If userControlDataGridSTRUCNASPREMA.DataGrid.GridLoading Then Exit Sub

        If e.KeyCode = Keys.Delete Then
            Delete_Click(sender, e)
            DataGrid_SetFocus()
        ElseIf e.KeyCode = Keys.[Return] Then
            If m_SelectRow Then
                Select_Click(sender, e)
            Else
                Update_Click(sender, e)
                userControlDataGridSTRUCNASPREMA.Focus()
            End If
        End If
    End Sub

    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        KeyDownEvents(sender, e)
    End Sub

    ''' <summary>
    ''' Insert alone inserts and Ctrl+Insert copies, while other modifiers only return focus; F2
    ''' updates, F4 shows the print preview and F12 exports. Nothing runs while the grid is loading.
    ''' </summary>
    Private Sub KeyDownEvents(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        If userControlDataGridSTRUCNASPREMA.DataGrid.GridLoading Then Exit Sub

        If e.KeyCode = Keys.Insert Then
            If e.Modifiers = Keys.None Then
                Insert_Click(sender, e)
            ElseIf e.Modifiers = System.Windows.Forms.Keys.Control Then
                InsertCopy_Click(sender, e)
            End If
            userControlDataGridSTRUCNASPREMA.Focus()
        ElseIf e.KeyCode = Keys.[F2] Then
            Update_Click(sender, e)
            userControlDataGridSTRUCNASPREMA.Focus()
        ElseIf e.KeyCode = Keys.[F4] Then
            Print(sender, e)

            DataGrid_SetFocus()

        ElseIf e.KeyCode = Keys.[F12] Then
            SaveToExcel(Nothing, Nothing)
            userControlDataGridSTRUCNASPREMA.Focus()
        End If

    End Sub



    ''' <summary>
    ''' On key-down or system-key-down, Escape closes the window at the form's command-key stage;
    ''' other keys go to the base handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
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
    ''' Activates row 0 when the grid has at least one row; on an empty grid it does nothing.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
        If userControlDataGridSTRUCNASPREMA.DataGrid.Rows.Count > 0 Then
            If Not userControlDataGridSTRUCNASPREMA.DataGrid.Rows(0) Is Nothing Then
                userControlDataGridSTRUCNASPREMA.DataGrid.Rows(0).Activate()
            End If

        End If
    End Sub

    'Common method for adding taks
    Public Sub AddExplorerBarTasks(ByVal ultraExplorerBarExtern As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar)
        ' Builds a Tasks group and an import/export group. Groups.Clear runs first, so repeated
        ' calls, such as from Activated, replace the groups instead of adding duplicates. The
        ' image numbers are indexes into the bar's image list.
        Dim items As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        items.Text = m_Resources.GetString("Tasks")

        Dim itemSEL As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        itemSEL.Tag = "SEL"
        itemSEL.Text = m_Resources.GetString("toolSelect")
        ' Select is always added but made visible only in select mode, where it also gets its
        ' image.
        itemSEL.Visible = False
        items.Items.Add(itemSEL)
        If m_SelectRow Then
            itemSEL.Visible = True
            itemSEL.Settings.AppearancesSmall.Appearance.Image = 4
            itemSEL.Settings.AppearancesLarge.Appearance.Image = 4
        End If

        Dim itemINS As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        itemINS.Tag = "INS"
        itemINS.Text = "Insert" + " " + "-" + " " + m_Resources.GetString("toolInsert")
        items.Items.Add(itemINS)
        itemINS.Settings.AppearancesSmall.Appearance.Image = 0
        itemINS.Settings.AppearancesLarge.Appearance.Image = 0

        Dim itemICO As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        itemICO.Tag = "ICO"
        itemICO.Text = m_Resources.GetString("toolCopy")
        items.Items.Add(itemICO)
        itemICO.Settings.AppearancesSmall.Appearance.Image = 12
        itemICO.Settings.AppearancesLarge.Appearance.Image = 12


        Dim itemUPD As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        itemUPD.Tag = "UPD"
        ' In select mode Enter chooses the row, so the update label shows F2 there and Enter
        ' otherwise.
        If Me.WorkWithController.SelectRow Then
            itemUPD.Text = "F2 - " + m_Resources.GetString("toolUpdate")
        Else
            itemUPD.Text = "Enter" + " " + "-" + " " + m_Resources.GetString("toolUpdate")
        End If
        items.Items.Add(itemUPD)
        itemUPD.Settings.AppearancesSmall.Appearance.Image = 1
        itemUPD.Settings.AppearancesLarge.Appearance.Image = 1

        Dim itemDLT As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        itemDLT.Tag = "DLT"
        itemDLT.Text = "Delete" + " " + "-" + " " + m_Resources.GetString("toolDelete")
        items.Items.Add(itemDLT)
        itemDLT.Settings.AppearancesSmall.Appearance.Image = 2
        itemDLT.Settings.AppearancesLarge.Appearance.Image = 2

        Dim itemPRN As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        itemPRN.Tag = "PRN"
        itemPRN.Text = "F4 - " + m_Resources.GetString("toolPrint")
        items.Items.Add(itemPRN)
        itemPRN.Settings.AppearancesSmall.Appearance.Image = 5
        itemPRN.Settings.AppearancesLarge.Appearance.Image = 5


        Dim itemsIMEX As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        itemsIMEX.Text = m_Resources.GetString("toolImportExport")

        Dim itemSAX As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        itemSAX.Tag = "SAX"
        itemSAX.Text = "F12 - " + m_Resources.GetString("toolSaveExcel")
        itemsIMEX.Items.Add(itemSAX)
        itemSAX.Settings.AppearancesSmall.Appearance.Image = 8
        itemSAX.Settings.AppearancesLarge.Appearance.Image = 8

        ultraExplorerBarExtern.Groups.Clear()
        Dim explorerBarGroups() As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {items, itemsIMEX}
        ultraExplorerBarExtern.Groups.AddRange(explorerBarGroups)

        ' The bar is remembered so the Activated handler can rebuild its tasks.
        Me.ultraExplorerWorkWith = ultraExplorerBarExtern
    End Sub

    ''' <summary>
    ''' Rebuilds the task groups each time the form is activated, so labels that depend on SelectRow
    ''' follow the controller's current value.
    ''' </summary>
    Private Sub STRUCNASPREMAWorkWith_Activated(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not ultraExplorerWorkWith Is Nothing Then
            AddExplorerBarTasks(ultraExplorerWorkWith)

        End If
    End Sub


End Class
