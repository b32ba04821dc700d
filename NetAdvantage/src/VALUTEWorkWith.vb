' Lists VALUTE rows in a grid and lets the user insert, copy, update, delete, print and export
' them, or pick one row and hand it back to the caller when opened in select mode. Load copies the
' mode flags from the WorkWithController, builds the task explorer bar (docked on the right when
' AddTasks is set), wires the grid handlers, fills the grid and restores a saved layout. Explorer
' bar clicks, grid keys and form keys all lead to the same *_Click handlers. Each edit opens a
' modal VALUTEForm with its own VALUTEController and then refills the grid. Closing clears the
' column filters and saves the layout to VALUTE.lyt beside the executable.
Imports Vallevan
Imports Vallevan.Resources
Imports ValleVan.Win.Helper
Imports NetAdvantage.Components
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinDock
Imports System.ComponentModel

Partial Public Class VALUTEWorkWith
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Used as the caption of every message box that ShowMessage shows.
    ''' </summary>
    Private m_FrameworkDescription As String
    ''' <summary>
    ''' This field and the next three are copies of the controller settings taken at Load, so later
    ''' changes to the controller do not affect them.
    ''' </summary>
    Private m_SelectRow As Boolean
    Private m_AddTasks As Boolean
    Private m_RowSelected As DataRow
    ''' <summary>
    ''' Source row for copy, update and delete, set only by GetSelectedRow just before the edit form
    ''' opens.
    ''' </summary>
    Private m_KeysRow As DataRow
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Passed to the edit form as ForeignKeys on insert, and can be Nothing when the controller
    ''' supplies no FillByRow.
    ''' </summary>
    Private m_FillByRow As DataRow
    Private m_WorkWithController As WorkWithController = New WorkWithController
    Private m_Resources As System.Resources.ResourceManager = ResourcesManager.Instance
    ''' <summary>
    ''' Button of the last mouse press on the explorer bar; ItemClick acts only when this is the
    ''' left button.
    ''' </summary>
    Private m_LastMouseDown As MouseButtons

    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Load reads AddTasks from the controller, so a form built this way gets the docked task
        ' pane by default.
        m_WorkWithController.AddTasks = True
    End Sub


    Public Sub New(ByVal bSelectMode As Boolean)
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        m_WorkWithController.AddTasks = True
        ' True opens the form as a picker, where a double click or Enter returns a row instead of
        ' editing it.
        m_WorkWithController.SelectRow = bSelectMode

    End Sub

    Public Property WorkWithController() As WorkWithController
        Get
            Return m_WorkWithController
        End Get
        Set(ByVal Value As WorkWithController)
            ' Load copies its settings from whatever controller is set here, so it must be
            ' assigned before the form loads to take effect.
            m_WorkWithController = Value
        End Set
    End Property

    Public Overridable Property RowSelected() As DataRow
        Get
            ' Holds the row chosen by SelectRowEvent and stays Nothing if the user closes without
            ' choosing, so the caller can read it after ShowDialog returns.
            Return m_RowSelected
        End Get
        Set(ByVal Value As DataRow)
            m_RowSelected = Value
        End Set
    End Property

    ''' <summary>
    ''' Remembers the bar that last got tasks, so Activated can rebuild its groups.
    ''' </summary>
    Private WithEvents ultraExplorerWorkWith As UltraWinExplorerBar.UltraExplorerBar

    Private Sub VALUTEWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The form stays minimized while the grid and panes are set up, and gets its final state
        ' at the end of this handler.
        Me.WindowState = FormWindowState.Minimized

        m_SelectRow = Me.WorkWithController.SelectRow
        m_AddTasks = Me.WorkWithController.AddTasks
        m_FillByMethod = Me.WorkWithController.FillByMethod
        m_FillByRow = Me.WorkWithController.FillByRow

        If Not m_AddTasks Then
            ' When AddTasks is off, the tasks go onto a new bar that this handler creates itself,
            ' and this bar also gets a KeyDown handler.
            Dim ultraExplorerBar1 As New UltraWinExplorerBar.UltraExplorerBar
            AddHandler ultraExplorerBar1.ItemClick, AddressOf Me.ultraExplorerBar1_ItemClick
            AddHandler ultraExplorerBar1.MouseDown, AddressOf Me.ultraExplorerBar1_MouseDown
            AddHandler ultraExplorerBar1.KeyDown, AddressOf Me.ultraExplorerBar1_KeyDown
            AddExplorerBarTasks(ultraExplorerBar1)
        End If

        LoadDockManager()

        m_FrameworkDescription = "Valute i tečajna lista"

        If m_SelectRow Then
            ' In select mode the title gets the localized "Select" text added, and a double click
            ' picks the row instead of opening it for update.
            Me.Text = "  Valute i tečajna lista: " & m_Resources.GetString("Select")
            AddHandler userControlDataGridVALUTE.DataGrid.DoubleClickRow, AddressOf Me.Select_Double_Click
        Else
            Me.Text = "  Valute i tečajna lista"
            AddHandler userControlDataGridVALUTE.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
        End If

        AddHandler userControlDataGridVALUTE.DataGrid.KeyDown, AddressOf Me.DataGrid_KeyDown

        'If AllowUpdate/Add/Delete = True, button Add/Update/Delete/Select is enabled
        userControlDataGridVALUTE.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        ' Editing in the grid is turned off, so every change goes through VALUTEForm.
        userControlDataGridVALUTE.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridVALUTE.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        userControlDataGridVALUTE.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

        userControlDataGridVALUTE.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        userControlDataGridVALUTE.DataGrid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        userControlDataGridVALUTE.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Horizontal
        ' Only band 0 stays visible, and with a single band the loop does not run.
        For i As Integer = 1 To userControlDataGridVALUTE.DataGrid.DisplayLayout.Bands.Count - 1
            userControlDataGridVALUTE.DataGrid.DisplayLayout.Bands(i).Hidden = True
        Next

        'Punim grid podacima
        FillData()

        'Selektiranje prvog loada kada je grid prazan ili filter row (SELECT)
        Try
            If m_SelectRow Then
                ' BeginInvoke runs the focus step later from the message queue, after Load has
                ' also loaded the layout; any failure to post it is ignored.
                userControlDataGridVALUTE.DataGrid.BeginInvoke(New MethodInvoker(AddressOf EnterEditModeOnFilter))
            Else
                userControlDataGridVALUTE.DataGrid.BeginInvoke(New MethodInvoker(AddressOf SelectFirstRowInGrid))
            End If
        Catch ex As System.Exception

        End Try


        'Učitaj layout grida
        UcitajGridLayout()

        ' Select mode shows a fixed tool window in normal size, while the list mode opens
        ' maximized.
        If m_WorkWithController.SelectRow Then
            Me.WindowState = FormWindowState.Normal
            Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
        Else
            Me.WindowState = FormWindowState.Maximized
        End If

    End Sub

    ''' <summary>
    ''' Puts the cursor into the first cell of the filter row in edit mode, so the user can start
    ''' typing a filter right away when picking.
    ''' </summary>
    Private Sub EnterEditModeOnFilter()
        'Fokusira se na filter row
        userControlDataGridVALUTE.DataGrid.Focus()
        userControlDataGridVALUTE.DataGrid.ActiveCell = userControlDataGridVALUTE.DataGrid.Rows.FilterRow.Cells(0)
        userControlDataGridVALUTE.DataGrid.PerformAction(UltraGridAction.EnterEditMode, False, False)
        userControlDataGridVALUTE.DataGrid.PerformAction(UltraGridAction.ToggleCellSel, False, False)
    End Sub

    Private Sub SelectFirstRowInGrid()
        userControlDataGridVALUTE.DataGrid.Focus()
        userControlDataGridVALUTE.DataGrid.PerformAction(UltraGridAction.FirstRowInGrid, False, False)
        ' On an empty grid GetRow gives no row, ActiveRow stays Nothing and the selection step
        ' below is skipped.
        userControlDataGridVALUTE.DataGrid.ActiveRow = userControlDataGridVALUTE.DataGrid.GetRow(ChildRow.First)

        If Not Me.userControlDataGridVALUTE.DataGrid.ActiveRow Is Nothing Then
            userControlDataGridVALUTE.DataGrid.ActiveRow.Selected = True
        End If
    End Sub

    Private Sub VALUTEWorkWith_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Filters are cleared before the save so the stored layout never restores an old filter.
        MakniFilter()
        SnimiGridLayout()

        If Not Me.Modal Then
            ' Assumes the MDI parent is frmMain and clears its flag for this window, which lets it
            ' open the list again.
            CType(MdiParent, frmMain).m_bPrikazanoVALUTE = False
        End If
    End Sub

    ''' <summary>
    ''' Loads the saved grid layout if VALUTE.lyt exists, otherwise autosizes the band 0 columns to
    ''' the visible rows; any error leaves the grid as it is.
    ''' </summary>
    Private Sub UcitajGridLayout()
        Try
            If System.IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\VALUTE.lyt") Then

                ' Declare the FileStream for Read operations.
                Using fsRead As New System.IO.FileStream(System.Windows.Forms.Application.StartupPath & "\VALUTE.lyt", System.IO.FileMode.Open, System.IO.FileAccess.Read)

                    ' Position the file stream at the first byte of data
                    fsRead.Seek(0, System.IO.SeekOrigin.Begin)

                    ' Load the layout from the stream. Note that
                    ' you need to use the same file stream that
                    ' the layout was written to.
                    userControlDataGridVALUTE.DataGrid.DisplayLayout.Load(fsRead)

                    ' Close the FileStream when we're done.
                    fsRead.Close()
                End Using
            Else

                ' Autosize is used only when no saved layout exists, since a saved layout carries
                ' its own column widths.
                For Each ugridColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn In userControlDataGridVALUTE.DataGrid.DisplayLayout.Bands(0).Columns
                    'PerformAutoSize
                    ugridColumn.PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows, True)
                Next

            End If
        Catch err As System.Exception
        End Try
    End Sub

    Private Sub SnimiGridLayout()
        ' Declare the FileStream for writing operations
        Try
            ' FileMode.Create overwrites the previous layout file, and write errors are ignored,
            ' so closing never fails because of it.
            Using fsWrite As New System.IO.FileStream(System.Windows.Forms.Application.StartupPath & "\VALUTE.lyt", System.IO.FileMode.Create)
                ' Position the file stream at the first byte of data
                fsWrite.Seek(0, System.IO.SeekOrigin.Begin)
                ' PropertyCategories.All saves every layout category, not just column widths and
                ' order.
                userControlDataGridVALUTE.DataGrid.DisplayLayout.Save(fsWrite, Infragistics.Win.UltraWinGrid.PropertyCategories.All)
            End Using
        Catch ex As Exception
        End Try
    End Sub

    Private Sub MakniFilter()
        ' Clears the column filters in every band, including hidden ones.
        For Each band As UltraGridBand In userControlDataGridVALUTE.DataGrid.DisplayLayout.Bands
            band.ColumnFilters.ClearAllFilters()
        Next
    End Sub

    Private Sub LoadDockManager()
        ' Builds a right-docked pane holding a new explorer bar with the task groups; without
        ' AddTasks, Load builds its own undocked bar instead.
        If m_AddTasks Then
            ' Suspending layout applies the new dock area and pane sizes in one pass when
            ' ResumeLayout runs.
            Me.SuspendLayout()

            Dim explbar1 As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
            explbar1.ImageListLarge = Me.imageListExplorerbar
            explbar1.ImageListSmall = Me.imageListExplorerbar
            explbar1.Name = "ultraExplorerBar1"

            Dim ucp1 As New Infragistics.Win.UltraWinDock.DockableControlPane("explorerbar2", "Akcije", explbar1)
            Dim dgp1 As New Infragistics.Win.UltraWinDock.DockableGroupPane
            dgp1.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.VerticalSplit
            dgp1.Panes.Add(ucp1)
            dgp1.Size = New Size(189, 521)

            Dim dap1 As New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedRight)
            dap1.Panes.Add(dgp1)
            dap1.Size = New Size(194, 521)
            Me.ultraDockManager1.DockAreas.Add(dap1)

            explbar1.Dock = System.Windows.Forms.DockStyle.Fill
            explbar1.Visible = True

            dap1.DefaultPaneSettings.AllowDragging = Infragistics.Win.DefaultableBoolean.False

            AddExplorerBarTasks(explbar1)

            AddHandler explbar1.ItemClick, AddressOf ultraExplorerBar1_ItemClick
            AddHandler explbar1.MouseDown, AddressOf ultraExplorerBar1_MouseDown

            ' Reads DockAreas(0), which is the area added above only when the dock manager had no
            ' area before.
            Me.ultraDockManager1.DockAreas(0).DefaultPaneSettings.AllowDragging = Infragistics.Win.DefaultableBoolean.False

            Me.ResumeLayout()

        End If
    End Sub

    Private Sub Insert_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim valuteForm As VALUTEForm = New VALUTEForm
        valuteForm.VALUTEController = New VALUTEController
        valuteForm.VALUTEController.Mode = VallevanMode.Insert
        ' A new row gets its parent key values from m_FillByRow.
        valuteForm.VALUTEController.ForeignKeys = m_FillByRow
        ' ShowDialog blocks until the edit form closes, then the form is disposed and the grid is
        ' refilled so the new row appears.
        valuteForm.ShowDialog()
        valuteForm.Dispose()
        Me.Refresh()

        FillData()

    End Sub

    Private Sub InsertCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Does nothing if no row is current, because GetSelectedRow has already shown a message.
        If GetSelectedRow() Then
            Dim valuteForm As VALUTEForm = New VALUTEForm
            valuteForm.VALUTEController = New VALUTEController
            valuteForm.VALUTEController.Mode = VallevanMode.Insert
            valuteForm.VALUTEController.ForeignKeys = m_FillByRow
            ' CopyRows with KeysRow makes the insert form start from the selected row's values.
            valuteForm.VALUTEController.CopyRows = True
            valuteForm.VALUTEController.KeysRow = m_KeysRow
            valuteForm.ShowDialog()
            valuteForm.Dispose()
            Me.Refresh()

            FillData()
        End If

    End Sub


    Private Sub Update_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        If GetSelectedRow() Then
            Dim valuteForm As VALUTEForm = New VALUTEForm
            valuteForm.VALUTEController = New VALUTEController
            valuteForm.VALUTEController.Mode = VallevanMode.Update
            valuteForm.VALUTEController.KeysRow = m_KeysRow
            valuteForm.ShowDialog()
            valuteForm.Dispose()
        End If
        ' The grid refills even when no row was selected and no form opened.
        Me.Refresh()

        FillData()

    End Sub

    Private Sub Delete_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        If GetSelectedRow() Then
            Dim valuteForm As VALUTEForm = New VALUTEForm
            valuteForm.VALUTEController = New VALUTEController
            valuteForm.VALUTEController.Mode = VallevanMode.Delete
            valuteForm.VALUTEController.KeysRow = m_KeysRow
            valuteForm.ShowDialog()
            valuteForm.Dispose()
        End If
        Me.Refresh()

        FillData()

    End Sub

    Private Sub Refresh_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        ' FillByPage set to True loads the grid page by page, while FillAll sets it to False to
        ' load all rows; both then refill.
        userControlDataGridVALUTE.DataGrid.FillByPage = True
        FillData()

    End Sub

    Private Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)

        userControlDataGridVALUTE.DataGrid.FillByPage = False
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
    ''' Sets m_KeysRow from the current grid row and returns True; with no current row it activates
    ''' the first row, shows the NoRowSelected message and returns False.
    ''' </summary>
    Private Function GetSelectedRow() As Boolean

        Dim intCurrentRowInGrid As Integer

        intCurrentRowInGrid = userControlDataGridVALUTE.DataGrid.CurrentRowIndex
        If intCurrentRowInGrid <> -1 Then
            ' The grid row index is used as an index into the DataView, so grid rows and DataView
            ' rows must be in the same order for the right row to be picked.
            m_KeysRow = userControlDataGridVALUTE.DataView.Item(intCurrentRowInGrid).Row
            Return True
        Else
            SelectFirstRowInGrid()
            ShowMessage(m_Resources.GetString("NoRowSelected"))
            Return False
        End If

    End Function

    ''' <summary>
    ''' Only Vallevan.Exception is caught and shown; any other exception reaches the caller.
    ''' </summary>
    Public Overridable Sub FillData()

        Try
            ' The user control is told which fill method to run before Fill is called.
            userControlDataGridVALUTE.FillMethod = "Fill"
            userControlDataGridVALUTE.Fill()
        Catch vallevanException As Vallevan.Exception
            ShowMessage(vallevanException.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the value in the fieldSuperTypeName column when m_FillByRow has it, otherwise the
    ''' value in fieldName; m_FillByRow must not be Nothing here.
    ''' </summary>
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
        If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return m_FillByRow.Item(fieldSuperTypeName)
        End If
        Return m_FillByRow.Item(fieldName)
    End Function


    Private Sub SelectRowEvent()
        Dim intCurrentRowInGrid As Integer

        intCurrentRowInGrid = userControlDataGridVALUTE.DataGrid.CurrentRowIndex
        If intCurrentRowInGrid <> -1 Then
            Dim KeysRow As DataRow = userControlDataGridVALUTE.DataView.Item(intCurrentRowInGrid).Row
            'The Keys values of the DataRow should be available after closing the form.
            Me.WorkWithController.FormState.KeysRow = KeysRow
            ' The row goes both into the controller state and into RowSelected before Close, so
            ' either can be read after the form has closed.
            m_RowSelected = KeysRow
            Me.Close()
        Else
            ' With no current row the form stays open so the user can pick again.
            ShowMessage(m_Resources.GetString("NoRowSelected"))
        End If
    End Sub

    Private Sub Print(ByVal sender As Object, ByVal e As System.EventArgs)

        Me.userControlDataGridVALUTE.DataGrid.PrintPreview()

    End Sub

    Private Sub SaveToExcel(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim saveFileDialog As SaveFileDialog = New SaveFileDialog()
        saveFileDialog.DefaultExt = "xls"
        saveFileDialog.Filter = "Excel file (*.xls)|*.xls"

        ' If the user cancels, nothing is written; the dialog is disposed either way.
        If saveFileDialog.ShowDialog() = DialogResult.OK Then
            Dim gridExcelExporter As New UltraGridExcelExporter
            gridExcelExporter.Export(Me.userControlDataGridVALUTE.DataGrid, saveFileDialog.FileName)
            ' After the export the file is opened with the program that the shell links to its
            ' extension.
            System.Diagnostics.Process.Start(saveFileDialog.FileName)
        End If
        saveFileDialog.Dispose()

    End Sub

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub

    Private Sub ultraExplorerBar1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        m_LastMouseDown = e.Button
    End Sub

    Private Sub ultraExplorerBar1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' When this form is an MDI child but not the active one, the bar ignores the input, so
        ' only the active list reacts.
        If Not MdiParent Is Nothing Then
            If Not Object.ReferenceEquals(MdiParent.ActiveMdiChild, Me) Then
                Exit Sub
            End If
        End If

        ' Keys are ignored while the grid is still loading data.
        If userControlDataGridVALUTE.DataGrid.GridLoading Then Exit Sub

        KeyDownEvents(sender, e)

    End Sub
    Private Sub ultraExplorerBar1_ItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs)

        If Not MdiParent Is Nothing Then
            If Not Object.ReferenceEquals(MdiParent.ActiveMdiChild, Me) Then
                Exit Sub
            End If
        End If

        If userControlDataGridVALUTE.DataGrid.GridLoading Then Exit Sub

        ' Uses the button stored by MouseDown, so right clicks on an item run no task.
        If Me.m_LastMouseDown = MouseButtons.Left Then
            If TypeOf e.Item.Tag Is String Then
                Dim strTag As String = CType(e.Item.Tag, String)
                ' Each item Tag set in AddExplorerBarTasks maps to one handler, and any other tag
                ' does nothing.
                Select Case strTag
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

    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)

        ' A double click while the grid is loading does nothing.
        If userControlDataGridVALUTE.DataGrid.GridLoading Then Exit Sub

        'DoubleClicked on data row.
        If Not userControlDataGridVALUTE.DataGrid.ActiveRow Is Nothing AndAlso Not userControlDataGridVALUTE.DataGrid.ActiveCell Is Nothing Then
            Update_Click(sender, e)
        End If
    End Sub


    Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        If userControlDataGridVALUTE.DataGrid.GridLoading Then Exit Sub

        If e.KeyCode = Keys.Delete Then
            Delete_Click(sender, e)
            ' After a delete, row 0 is activated again so keyboard navigation has a row to work
            ' on.
            DataGrid_SetFocus()
        ElseIf e.KeyCode = Keys.Enter Then
            ' Enter means "pick" in select mode and "update" otherwise, which is why the update
            ' item is labelled F2 in select mode and Enter in list mode.
            If m_SelectRow = True Then
                Select_Click(sender, e)
            Else
                Update_Click(sender, e)
                ' if I don't do it, a weird behaviour on the grid occurs because of the DataGridPage user control...
                Me.userControlDataGridVALUTE.Focus()
            End If
        End If
    End Sub

    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        KeyDownEvents(sender, e)
    End Sub

    Private Sub KeyDownEvents(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        If userControlDataGridVALUTE.DataGrid.GridLoading Then Exit Sub

        ' Plain Insert runs an insert and Ctrl+Insert runs an insert by copy; other modifiers run
        ' neither but still focus the grid control.
        If e.KeyCode = Keys.Insert Then
            If e.Modifiers = Keys.None Then
                Insert_Click(sender, e)
            ElseIf e.Modifiers = Keys.Control Then
                InsertCopy_Click(sender, e)
            End If
            ' if I don't do it, a weird behaviour on the grid occurs because of the DataGridPage user control...
            Me.userControlDataGridVALUTE.Focus()
        ElseIf e.KeyCode = Keys.F2 Then
            Update_Click(sender, e)
            ' if I don't do it, a weird behaviour on the grid occurs because of the DataGridPage user control...
            Me.userControlDataGridVALUTE.Focus()
        ElseIf e.KeyCode = Keys.F4 Then
            Print(sender, e)
            DataGrid_SetFocus()
        ElseIf e.KeyCode = Keys.F12 Then
            ' The export handler does not use its arguments, so Nothing is passed for both.
            SaveToExcel(Nothing, Nothing)
            Me.userControlDataGridVALUTE.Focus()
        End If

    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        Select Case msg.Msg
            ' These are the Windows key-down and system-key-down messages; Escape closes the form
            ' from any child control before that control sees the key.
            Case &H100, &H104
                Select Case (keyData)
                    Case Keys.Escape
                        Me.Close()
                        Return True
                    Case Else
                End Select
                ' Every other key on these messages goes on to the normal processing.
                Return MyBase.ProcessCmdKey(msg, keyData)
        End Select
    End Function

    Private Sub DataGrid_SetFocus()
        ' Activates row 0 only when the grid has rows, so an empty grid is left as it is.
        If userControlDataGridVALUTE.DataGrid.Rows.Count > 0 Then
            If Not userControlDataGridVALUTE.DataGrid.Rows(0) Is Nothing Then
                userControlDataGridVALUTE.DataGrid.Rows(0).Activate()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Replaces all groups of the given bar with a Tasks group and an import/export group, and
    ''' remembers the bar for later rebuilds on activation.
    ''' </summary>
    Public Sub AddExplorerBarTasks(ByVal ultraExplorerBarExtern As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar)

        Dim groupTasks As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        groupTasks.Text = m_Resources.GetString("Tasks")

        Dim itemSelect As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        'Add the Items to the Group.
        itemSelect = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        itemSelect.Tag = "SEL"
        itemSelect.Text = m_Resources.GetString("toolSelect")
        ' The Select item is always added but shown only in select mode, so its Tag never reaches
        ' Select_Click from a hidden item.
        itemSelect.Visible = False
        groupTasks.Items.Add(itemSelect)
        If m_SelectRow Then
            itemSelect.Visible = True
            ' Image numbers are indices into the bar's image list, which is set only on the docked
            ' bar built in LoadDockManager.
            itemSelect.Settings.AppearancesSmall.Appearance.Image = 4
            itemSelect.Settings.AppearancesLarge.Appearance.Image = 4
        End If
        Dim itemInsert As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        itemInsert.Tag = "INS"
        itemInsert.Text = "Insert - " & m_Resources.GetString("toolInsert")
        groupTasks.Items.Add(itemInsert)
        itemInsert.Settings.AppearancesSmall.Appearance.Image = 0
        itemInsert.Settings.AppearancesLarge.Appearance.Image = 0

        Dim itemCopy As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        itemCopy.Tag = "ICO"
        itemCopy.Text = m_Resources.GetString("toolCopy")
        groupTasks.Items.Add(itemCopy)
        itemCopy.Settings.AppearancesSmall.Appearance.Image = 12
        itemCopy.Settings.AppearancesLarge.Appearance.Image = 12

        Dim itemUpdate As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        itemUpdate.Tag = "UPD"
        ' The label shows the key that runs update in the current mode: F2 in select mode, where
        ' Enter picks the row.
        If Me.WorkWithController.SelectRow Then
            itemUpdate.Text = "F2 - " & m_Resources.GetString("toolUpdate")
        Else
            itemUpdate.Text = "Enter - " & m_Resources.GetString("toolUpdate")
        End If
        groupTasks.Items.Add(itemUpdate)
        itemUpdate.Settings.AppearancesSmall.Appearance.Image = 1
        itemUpdate.Settings.AppearancesLarge.Appearance.Image = 1

        Dim itemDelete As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        itemDelete.Tag = "DLT"
        itemDelete.Text = "Delete - " & m_Resources.GetString("toolDelete")
        groupTasks.Items.Add(itemDelete)
        itemDelete.Settings.AppearancesSmall.Appearance.Image = 2
        itemDelete.Settings.AppearancesLarge.Appearance.Image = 2

        Dim itemPrint As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        itemPrint.Tag = "PRN"
        itemPrint.Text = "F4 - " & m_Resources.GetString("toolPrint")
        groupTasks.Items.Add(itemPrint)
        itemPrint.Settings.AppearancesSmall.Appearance.Image = 5
        itemPrint.Settings.AppearancesLarge.Appearance.Image = 5

        Dim groupImportExport As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        groupImportExport.Text = m_Resources.GetString("toolImportExport")

        Dim itemSaveExcel As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        itemSaveExcel.Tag = "SAX"
        itemSaveExcel.Text = "F12 - " & m_Resources.GetString("toolSaveExcel")
        groupImportExport.Items.Add(itemSaveExcel)
        itemSaveExcel.Settings.AppearancesSmall.Appearance.Image = 8
        itemSaveExcel.Settings.AppearancesLarge.Appearance.Image = 8


        ' Clearing first means repeated calls from Activated replace the groups instead of adding
        ' a second set.
        ultraExplorerBarExtern.Groups.Clear()
        'Finally, add the Groups to the UltraExplorerBar's Groups collection.
        ultraExplorerBarExtern.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {groupTasks, groupImportExport})

        ' Stored so VALUTEWorkWith_Activated can rebuild this same bar.
        Me.ultraExplorerWorkWith = ultraExplorerBarExtern
    End Sub

    Private Sub VALUTEWorkWith_Activated(ByVal sender As Object, ByVal e As System.EventArgs)
        'Popravak problema sa prepokrivenim formama VALUTE... (za WinXP, i desni klik da radi!)
        If Not Me.ultraExplorerWorkWith Is Nothing Then
            ' The groups and items are rebuilt each time the form is activated.
            AddExplorerBarTasks(Me.ultraExplorerWorkWith)
        End If
    End Sub
End Class
