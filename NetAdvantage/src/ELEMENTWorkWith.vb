' A list window for ELEMENT records, built on an Infragistics grid, with a task bar of actions.
' Load copies its settings from the WorkWithController, builds the task bar, configures the grid,
' fills it and applies any saved column layout. It runs in one of two modes: browsing, where Enter
' or a double-click edits a row, or selecting, where they close the form and hand the chosen row
' back. Every insert, copy, update or delete opens ELEMENTForm as a modal dialog and refills the
' grid afterwards. Closing clears the column filters and saves the layout to a file beside the
' executable.
Imports Infragistics.Win.UltraWinGrid
Imports Vallevan
Imports Vallevan.Framework
Imports System.ComponentModel
Imports System.Threading
Imports System.Resources
Partial Public Class ELEMENTWorkWith

    ''' <summary>
    ''' The button from the last MouseDown on the explorer bar; ItemClick acts only when this is the
    ''' left button.
    ''' </summary>
    Private m_LastMouseDown As MouseButtons
    Private m_FrameworkDescription As String
    Private m_SelectRow As Boolean
    Private m_AddTasks As Boolean
    ''' <summary>
    ''' Set by SelectRowEvent just before the form closes, so a caller reads it only after the form
    ''' is gone.
    ''' </summary>
    Private m_RowSelected As System.Data.DataRow
    ''' <summary>
    ''' The data row picked by GetSelectedRow. Insert copy, update and delete pass it to ELEMENTForm
    ''' as KeysRow.
    ''' </summary>
    Private m_KeysRow As System.Data.DataRow
    ''' <summary>
    ''' Names the fill method FillData dispatches on. It is copied from the controller in Load, so
    ''' it must be set there before the form loads.
    ''' </summary>
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' The parent row that supplies filter values and insert foreign keys. It is read only when
    ''' m_FillByMethod names a known method.
    ''' </summary>
    Private m_FillByRow As System.Data.DataRow
    ''' <summary>
    ''' Holds the mode flags, fill settings and FormState. Load reads it once, so a caller that
    ''' replaces or changes it must do so before Load runs.
    ''' </summary>
    Private m_WorkWithController As WorkWithController = New WorkWithController()

    ''' <summary>
    ''' Resource strings for captions, task texts and messages all come from this shared manager
    ''' instance.
    ''' </summary>
    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance
    ''' <summary>
    ''' The bar last passed to AddExplorerBarTasks, kept so that Activated can rebuild its groups.
    ''' </summary>
    Private WithEvents ultraExplorerWorkWith As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar

    ''' <summary>
    ''' Browse mode, with the docked task bar enabled.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Me.WorkWithController.AddTasks = True
    End Sub
    ''' <summary>
    ''' bSelectMode True opens the form for picking a row; AddTasks is still forced True.
    ''' </summary>
    Public Sub New(ByVal bSelectMode As Boolean)
        MyBase.New()
        InitializeComponent()
        Me.WorkWithController.AddTasks = True
        Me.WorkWithController.SelectRow = bSelectMode
    End Sub

    ''' <summary>
    ''' Replacing the controller after Load has no effect on the flags Load has already copied.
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
    ''' Holds Nothing until a row is chosen in select mode.
    ''' </summary>
    Public Overridable Property RowSelected() As System.Data.DataRow
        Get
            Return m_RowSelected
        End Get
        Set(ByVal Value As System.Data.DataRow)
            m_RowSelected = Value
        End Set
    End Property

    ''' <summary>
    ''' The form stays minimized while the grid is configured, filled and laid out; its final window
    ''' state is chosen only at the end.
    ''' </summary>
    Private Sub ELEMENTWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' 2005.06.06
        Me.WindowState = FormWindowState.Minimized
        ' 2005.06.06

        m_SelectRow = WorkWithController.SelectRow
        m_AddTasks = WorkWithController.AddTasks
        m_FillByMethod = WorkWithController.FillByMethod
        m_FillByRow = WorkWithController.FillByRow

        ' AddTasks is set True by both constructors, so this branch runs only if a caller turns it
        ' off before Load. The bar built here is not added to the form's controls in this method.
        If Not m_AddTasks Then
            Dim ultraExplorerBarLeft As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
            ultraExplorerBarLeft = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar

            AddHandler ultraExplorerBarLeft.ItemClick, AddressOf Me.ultraExplorerBar1_ItemClick
            AddHandler ultraExplorerBarLeft.MouseDown, AddressOf Me.ultraExplorerBar1_MouseDown
            AddHandler ultraExplorerBarLeft.KeyDown, AddressOf Me.ultraExplorerBar1_KeyDown

            AddExplorerBarTasks(ultraExplorerBarLeft)
        End If

        LoadDockManager()

        m_FrameworkDescription = "Elementi"

        ' Select mode wires a double-click to return the row, browse mode wires it to open the row
        ' for update; the caption set here may be replaced by FillData for filtered fills.
        If m_SelectRow Then
            Text = "  Elementi: " + m_Resources.GetString("Select")
            AddHandler userControlDataGridELEMENT.DataGrid.DoubleClickRow, AddressOf Select_Double_Click
        Else
            Text = "  Elementi"
            AddHandler userControlDataGridELEMENT.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If

        AddHandler userControlDataGridELEMENT.DataGrid.KeyDown, AddressOf DataGrid_KeyDown
        With userControlDataGridELEMENT.DataGrid.DisplayLayout
            .Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
            .Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            .Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
            .Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
            .Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            .Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
            .ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Horizontal

            ' Every band after band 0 is hidden. With one band or none, the loop body never runs.
            Dim iBandNum As Integer
            For iBandNum = 1 To .Bands.Count - 1
                .Bands(iBandNum).Hidden = True
            Next
        End With

        FillData()

        ' ulaziSearcha za ELEMENT ' 2005.09.05
        Try
            If m_SelectRow Then
                ' BeginInvoke queues the call on the grid's message loop, so it runs after Load
                ' returns and after the saved layout below is applied. Any exception is swallowed.
                userControlDataGridELEMENT.DataGrid.BeginInvoke(New MethodInvoker(AddressOf EnterEditModeOnFilter))
            Else
                userControlDataGridELEMENT.DataGrid.BeginInvoke(New MethodInvoker(AddressOf SelectFirstRowInGrid))
            End If
        Catch ex As Exception
        End Try
        ' ulaziSearcha za ELEMENT

        UcitajGridLayout() ' 2005.09.12

        ' Select mode shows a normal fixed tool window; browse mode fills the screen.
        If m_WorkWithController.SelectRow Then
            Me.WindowState = FormWindowState.Normal
            Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
        Else
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub
    ''' <summary>
    ''' Puts the cursor into the first cell of the filter row and opens its dropdown, so the user
    ''' can start filtering at once.
    ''' </summary>
    Private Sub EnterEditModeOnFilter()
        userControlDataGridELEMENT.DataGrid.Focus()
        userControlDataGridELEMENT.DataGrid.ActiveCell = userControlDataGridELEMENT.DataGrid.Rows.FilterRow.Cells(0)
        userControlDataGridELEMENT.DataGrid.PerformAction(UltraGridAction.EnterEditMode, False, False)
        userControlDataGridELEMENT.DataGrid.PerformAction(UltraGridAction.ToggleDropdown, False, False)
    End Sub

    Private Sub SelectFirstRowInGrid()
        userControlDataGridELEMENT.DataGrid.Focus()
        userControlDataGridELEMENT.DataGrid.PerformAction(UltraGridAction.FirstRowInGrid, False, False)
        ' Activating the first child row is done apart from the FirstRowInGrid action; the row is
        ' marked selected only when one exists, so an empty grid is left without a selection.
        userControlDataGridELEMENT.DataGrid.ActiveRow = userControlDataGridELEMENT.DataGrid.GetRow(ChildRow.First)
        If Not (userControlDataGridELEMENT.DataGrid.ActiveRow Is Nothing) Then
            userControlDataGridELEMENT.DataGrid.ActiveRow.Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Filters are cleared before the layout is saved, so this session's filter is not written into
    ''' the layout file.
    ''' </summary>
    Private Sub ELEMENTWorkWith_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles MyBase.Closing
        MakniFilter() ' 2005.09.05
        SnimiGridLayout() ' 2005.09.12

        ' javljaj da se forma zatvorila
        If Not Me.Modal Then
            CType(Me.MdiParent, frmMain).m_bPrikazanoELEMENT = False
        End If
    End Sub

    ''' <summary>
    ''' Loads StartupPath\ELEMENT.lyt when the file exists. Otherwise it auto-sizes band 0's columns
    ''' to fit the visible rows. Any error is ignored and the default layout stays.
    ''' </summary>
    Private Sub UcitajGridLayout() ' 2005.09.12
        Try
            If System.IO.File.Exists(System.Windows.Forms.Application.StartupPath + "\" + "ELEMENT" + ".lyt") Then
                Using fstream As New System.IO.FileStream(System.Windows.Forms.Application.StartupPath + "\" + "ELEMENT" + ".lyt", System.IO.FileMode.Open, System.IO.FileAccess.Read)
                    fstream.Seek(0, System.IO.SeekOrigin.Begin)
                    userControlDataGridELEMENT.DataGrid.DisplayLayout.Load(fstream)
                End Using
            Else
                Dim column As UltraGridColumn
                For Each column In userControlDataGridELEMENT.DataGrid.DisplayLayout.Bands(0).Columns
                    column.PerformAutoResize(PerformAutoSizeType.VisibleRows, True)
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' FileMode.Create overwrites any earlier file, and all property categories are saved. Failures
    ''' such as a read-only folder are ignored silently.
    ''' </summary>
    Private Sub SnimiGridLayout() ' 2005.09.12
        Try
            Using fstream As New System.IO.FileStream(System.Windows.Forms.Application.StartupPath + "\" + "ELEMENT" + ".lyt", System.IO.FileMode.Create)
                fstream.Seek(0, System.IO.SeekOrigin.Begin)
                userControlDataGridELEMENT.DataGrid.DisplayLayout.Save(fstream, PropertyCategories.All)
            End Using
        Catch ex As Exception
        End Try
    End Sub
    Private Sub MakniFilter() ' 2005.09.05
        Dim ultraGridBnd As Infragistics.Win.UltraWinGrid.UltraGridBand
        For Each ultraGridBnd In userControlDataGridELEMENT.DataGrid.DisplayLayout.Bands
            ultraGridBnd.ColumnFilters.ClearAllFilters()
        Next
    End Sub

    ''' <summary>
    ''' Only in task mode: puts a new explorer bar in a control pane, inside a vertical-split group
    ''' pane, inside a dock area docked on the right of ultraDockManager1.
    ''' </summary>
    Private Sub LoadDockManager()
        If m_AddTasks Then
            'Suspend Layout
            Me.SuspendLayout()

            'Create and add Explorer Bar Container
            Dim ultraExplorerBar As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
            ' The item image indices set in AddExplorerBarTasks refer to this image list.
            ultraExplorerBar.ImageListLarge = imageListExplorerbar
            ultraExplorerBar.ImageListSmall = imageListExplorerbar
            ultraExplorerBar.Name = "ultraExplorerBar1"

            Dim explorerbarContainerItemWorkWith As New Infragistics.Win.UltraWinDock.DockableControlPane("explorerbar2", "Akcije", ultraExplorerBar)
            Dim groupExplorerbarContainerItemWorkWith As Infragistics.Win.UltraWinDock.DockableGroupPane = New Infragistics.Win.UltraWinDock.DockableGroupPane()
            groupExplorerbarContainerItemWorkWith.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.VerticalSplit
            groupExplorerbarContainerItemWorkWith.Panes.Add(explorerbarContainerItemWorkWith)
            groupExplorerbarContainerItemWorkWith.Size = New System.Drawing.Size(189, 521)

            Dim dockAreaItemWorkWith As New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedRight)
            dockAreaItemWorkWith.Panes.Add(groupExplorerbarContainerItemWorkWith)

            dockAreaItemWorkWith.Size = New System.Drawing.Size(194, 521)
            ultraDockManager1.DockAreas.Add(dockAreaItemWorkWith)

            ultraExplorerBar.Dock = DockStyle.Fill
            ultraExplorerBar.Visible = True
            dockAreaItemWorkWith.DefaultPaneSettings.AllowDragging = Infragistics.Win.DefaultableBoolean.False

            'Add tasks (buttons) in Explorer Bar
            AddExplorerBarTasks(ultraExplorerBar)

            'Add handlers
            AddHandler ultraExplorerBar.ItemClick, AddressOf Me.ultraExplorerBar1_ItemClick
            AddHandler ultraExplorerBar.MouseDown, AddressOf Me.ultraExplorerBar1_MouseDown

            ' DockAreas(0) is the first dock area of the manager. That is the one just added only
            ' if none existed before.
            ultraDockManager1.DockAreas(0).DefaultPaneSettings.AllowDragging = Infragistics.Win.DefaultableBoolean.False

            'Resume Layout
            Me.ResumeLayout()
        End If
    End Sub

    ''' <summary>
    ''' ForeignKeys receives m_FillByRow, which is Nothing for an unfiltered list. The grid is
    ''' refilled after the dialog whatever its result.
    ''' </summary>
    Private Sub Insert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ELEMENTForm As New ELEMENTForm
        ELEMENTForm.ELEMENTController = New ELEMENTController
        ELEMENTForm.ELEMENTController.Mode = Vallevan.VallevanMode.Insert
        ELEMENTForm.ELEMENTController.ForeignKeys = m_FillByRow
        ELEMENTForm.ShowDialog()
        ELEMENTForm.Dispose()
        Me.Refresh()
        FillData()
    End Sub

    ''' <summary>
    ''' Needs a current row: its DataRow becomes KeysRow, and CopyRows tells the form to start from
    ''' that row's values.
    ''' </summary>
    Private Sub InsertCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetSelectedRow() Then
            Dim ELEMENTForm As New ELEMENTForm
            ELEMENTForm.ELEMENTController = New ELEMENTController
            ELEMENTForm.ELEMENTController.Mode = Vallevan.VallevanMode.Insert
            ELEMENTForm.ELEMENTController.ForeignKeys = m_FillByRow
            ELEMENTForm.ELEMENTController.CopyRows = True
            ELEMENTForm.ELEMENTController.KeysRow = m_KeysRow
            ELEMENTForm.ShowDialog()
            ELEMENTForm.Dispose()
            Me.Refresh()
            FillData()
        End If
    End Sub

    ''' <summary>
    ''' The grid is refilled even when no row was current and no dialog opened.
    ''' </summary>
    Private Sub Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetSelectedRow() Then
            Dim ELEMENTForm As New ELEMENTForm
            ELEMENTForm.ELEMENTController = New ELEMENTController
            ELEMENTForm.ELEMENTController.Mode = Vallevan.VallevanMode.Update
            ELEMENTForm.ELEMENTController.KeysRow = m_KeysRow
            ELEMENTForm.ShowDialog()
            ELEMENTForm.Dispose()
        End If
        Me.Refresh()
        FillData()
    End Sub

    Private Sub Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetSelectedRow() Then
            Dim ELEMENTForm As New ELEMENTForm
            ELEMENTForm.ELEMENTController = New ELEMENTController
            ELEMENTForm.ELEMENTController.Mode = Vallevan.VallevanMode.Delete
            ELEMENTForm.ELEMENTController.KeysRow = m_KeysRow
            ELEMENTForm.ShowDialog()
            ELEMENTForm.Dispose()
        End If
        Me.Refresh()
        FillData()
    End Sub

    ''' <summary>
    ''' FillByPage stays set on the grid, so every later FillData call, such as after an insert,
    ''' also fills page by page.
    ''' </summary>
    Private Sub Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        userControlDataGridELEMENT.DataGrid.FillByPage = True
        FillData()
    End Sub

    ''' <summary>
    ''' Clears FillByPage, so this fill and later ones load every row the fill method returns.
    ''' </summary>
    Private Sub FillAll(ByVal sender As System.Object, ByVal e As System.EventArgs)
        userControlDataGridELEMENT.DataGrid.FillByPage = False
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
    ''' CurrentRowIndex -1 means no row is current. In that case the first row is activated and a
    ''' message shown, so a second attempt finds a row. Otherwise the DataView row at that index is
    ''' stored in m_KeysRow.
    ''' </summary>
    Private Function GetSelectedRow() As Boolean
        Dim currentRowIndex As Integer = userControlDataGridELEMENT.DataGrid.CurrentRowIndex
        If currentRowIndex <> -1 Then
            m_KeysRow = userControlDataGridELEMENT.DataView.Item(currentRowIndex).Row
            Return True
        Else
            SelectFirstRowInGrid()
            ShowMessage(m_Resources.GetString("NoRowSelected"))
            Return False
        End If
    End Function

    ''' <summary>
    ''' Publishes the chosen row through both FormState.KeysRow and RowSelected, then closes. With
    ''' no current row it only shows a message and the form stays open.
    ''' </summary>
    Private Sub SelectRowEvent()
        Dim currentRowIndex As Integer = userControlDataGridELEMENT.DataGrid.CurrentRowIndex
        If currentRowIndex <> -1 Then
            Dim foundRowELEMENT As System.Data.DataRow
            foundRowELEMENT = userControlDataGridELEMENT.DataView.Item(currentRowIndex).Row
            ' Set KeysRow in WorkWithController.FormState
            With Me.WorkWithController.FormState
                .KeysRow = foundRowELEMENT
            End With
            m_RowSelected = foundRowELEMENT
            Me.Close()
        Else
            ShowMessage(m_Resources.GetString("NoRowSelected"))
        End If
    End Sub

    Private Sub Print(ByVal sender As System.Object, ByVal e As System.EventArgs)
        userControlDataGridELEMENT.DataGrid.PrintPreview()
    End Sub

    Private Sub SaveToExcel(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim saveExcelDialog As New System.Windows.Forms.SaveFileDialog
        With saveExcelDialog
            .DefaultExt = "xls"
            .Filter = "Excel file (*.xls)|*.xls"
        End With
        ' A cancelled dialog exports nothing.
        If saveExcelDialog.ShowDialog() <> DialogResult.OK Then
            saveExcelDialog.Dispose()
            Exit Sub
        End If
        Dim excelExporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
        excelExporter.Export(userControlDataGridELEMENT.DataGrid, saveExcelDialog.FileName)
        ' Opens the exported file with whatever program the shell has registered for .xls.
        System.Diagnostics.Process.Start(saveExcelDialog.FileName)
        saveExcelDialog.Dispose()
    End Sub

    ''' <summary>
    ''' The caption is m_FrameworkDescription, which Load sets, so messages shown before Load carry
    ''' no caption.
    ''' </summary>
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub ultraExplorerBar1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        m_LastMouseDown = e.Button
    End Sub

    ''' <summary>
    ''' Inside an MDI parent, keys are ignored unless this form is the active child, and also while
    ''' the grid is loading. Other keys reach the shared KeyDownEvents handler.
    ''' </summary>
    Private Sub ultraExplorerBar1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If Me.MdiParent IsNot Nothing Then
            If Not Me.MdiParent.ActiveMdiChild Is Me Then Return
        End If
        If userControlDataGridELEMENT.DataGrid.GridLoading Then Exit Sub
        KeyDownEvents(sender, e)
    End Sub

    Private Sub ultraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs)
        If Me.MdiParent IsNot Nothing Then
            If Not Me.MdiParent.ActiveMdiChild Is Me Then Return
        End If
        If userControlDataGridELEMENT.DataGrid.GridLoading Then Exit Sub

        ' Clicks that follow a right or middle mouse-down are ignored. The item Tag string picks
        ' the action, and an unknown tag does nothing.
        If m_LastMouseDown = MouseButtons.Left Then
            If TypeOf e.Item.Tag Is String Then
                Dim actionID As String = CStr(e.Item.Tag)
                Select Case actionID
                    Case "DLT" ' "Delete"
                        Delete_Click(sender, e)
                    Case "UPD" ' "Update"
                        Update_Click(sender, e)
                    Case "INS" ' "Insert"
                        Insert_Click(sender, e)
                    Case "ICO" ' "InsertCopy"
                        InsertCopy_Click(sender, e)
                    Case "REF" ' "Refresh"
                        Refresh_Click(sender, e)
                    Case "FIL" ' "Fill"
                        FillAll(sender, e)
                    Case "SEL" ' "Select"
                        Select_Click(sender, e)
                    Case "CLS" ' "Close"
                        Close_Click(sender, e)
                    Case "PRN" ' "Print"
                        Print(sender, e)
                    Case "SAX" ' "SaveToExcel"
                        SaveToExcel(sender, e)
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' A double-click that leaves no active cell, or no active row, does nothing.
    ''' </summary>
    Private Sub DataGrid_DoubleClickRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        If userControlDataGridELEMENT.DataGrid.GridLoading Then Exit Sub
        If Not userControlDataGridELEMENT.DataGrid.ActiveRow Is Nothing AndAlso Not userControlDataGridELEMENT.DataGrid.ActiveCell Is Nothing Then
            Update_Click(sender, e)
        End If
    End Sub

    Private Sub DataGrid_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If userControlDataGridELEMENT.DataGrid.GridLoading Then Exit Sub
        ' After a delete, the first row is activated so the grid keeps a current row for the next
        ' action.
        If e.KeyCode = Keys.Delete Then
            Delete_Click(sender, e)
            DataGrid_SetFocus()
        ElseIf e.KeyCode = Keys.Return Then
            ' Enter returns the row in select mode and edits it in browse mode; the Update task's
            ' label shows F2 or Enter to match this.
            If m_SelectRow Then
                Select_Click(sender, e)
            Else
                Update_Click(sender, e)
                userControlDataGridELEMENT.Focus()
            End If
        End If
    End Sub

    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        KeyDownEvents(sender, e)
    End Sub

    ''' <summary>
    ''' Insert alone inserts and Ctrl+Insert copies; Insert with any other modifier does nothing but
    ''' still moves focus to the grid. F2 updates, F4 previews printing and F12 exports to Excel.
    ''' </summary>
    Private Sub KeyDownEvents(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If userControlDataGridELEMENT.DataGrid.GridLoading Then Exit Sub
        If e.KeyCode = Keys.Insert Then
            If e.Modifiers = Keys.None Then
                Insert_Click(sender, e)
            ElseIf e.Modifiers = Keys.Control Then
                InsertCopy_Click(sender, e)
            End If
            userControlDataGridELEMENT.Focus()
        ElseIf e.KeyCode = Keys.F2 Then
            Update_Click(sender, e)
            userControlDataGridELEMENT.Focus()
        ElseIf e.KeyCode = Keys.F4 Then
            Print(sender, e)
            DataGrid_SetFocus()
        ElseIf e.KeyCode = Keys.F12 Then
            SaveToExcel(Nothing, Nothing)
            userControlDataGridELEMENT.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Escape closes the form before any child control sees the key, on both WM_KEYDOWN and
    ''' WM_SYSKEYDOWN. Every other key goes to the base handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If (msg.Msg = Win32.WM_KEYDOWN) Or (msg.Msg = Win32.WM_SYSKEYDOWN) Then
            Select Case keyData
                Case Keys.Escape
                    Close()
                    Return True
                Case Else
                    Return MyBase.ProcessCmdKey(msg, keyData)
            End Select
        End If
    End Function

    Private Sub DataGrid_SetFocus()
        ' Activates row 0 only when the grid has rows, so an empty grid is left as it is.
        If userControlDataGridELEMENT.DataGrid.Rows.Count > 0 Then
            If Not userControlDataGridELEMENT.DataGrid.Rows(0) Is Nothing Then
                userControlDataGridELEMENT.DataGrid.Rows(0).Activate()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds two groups, Tasks and import/export. Clearing the bar's groups first lets Activated
    ''' call this again without the items doubling. The Tag strings are the action codes that
    ''' ultraExplorerBar1_ItemClick dispatches on.
    ''' </summary>
    Public Sub AddExplorerBarTasks(ByVal ultraExplorerBarExtern As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar)
        Dim explorerBarGroupTasks As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        explorerBarGroupTasks.Text = m_Resources.GetString("Tasks")

        ' Selektiraj
        Dim explorerBarItemSelect As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        explorerBarItemSelect.Tag = "SEL"
        explorerBarItemSelect.Text = m_Resources.GetString("toolSelect")
        ' The Select item is always added but stays hidden unless m_SelectRow is set, which Load
        ' copies before it builds the bar.
        explorerBarItemSelect.Visible = False
        explorerBarGroupTasks.Items.Add(explorerBarItemSelect)
        If m_SelectRow Then
            explorerBarItemSelect.Visible = True
            explorerBarItemSelect.Settings.AppearancesSmall.Appearance.Image = 4
            explorerBarItemSelect.Settings.AppearancesLarge.Appearance.Image = 4
        End If

        ' Insert
        Dim explorerBarItemInsert As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        explorerBarItemInsert.Tag = "INS"
        explorerBarItemInsert.Text = "Insert - " + m_Resources.GetString("toolInsert")
        explorerBarGroupTasks.Items.Add(explorerBarItemInsert)
        explorerBarItemInsert.Settings.AppearancesSmall.Appearance.Image = 0
        explorerBarItemInsert.Settings.AppearancesLarge.Appearance.Image = 0

        ' InsertCopy
        Dim explorerBarItemInsertCopy As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        explorerBarItemInsertCopy.Tag = "ICO"
        explorerBarItemInsertCopy.Text = m_Resources.GetString("toolCopy")
        explorerBarGroupTasks.Items.Add(explorerBarItemInsertCopy)
        explorerBarItemInsertCopy.Settings.AppearancesSmall.Appearance.Image = 12
        explorerBarItemInsertCopy.Settings.AppearancesLarge.Appearance.Image = 12

        ' Update
        Dim explorerBarItemUpdate As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        explorerBarItemUpdate.Tag = "UPD"
        ' The label shows the key that triggers update in each mode: Enter selects in select mode,
        ' so F2 is shown there.
        If WorkWithController.SelectRow Then
            explorerBarItemUpdate.Text = "F2 - " + m_Resources.GetString("toolUpdate")
        Else
            explorerBarItemUpdate.Text = "Enter - " + m_Resources.GetString("toolUpdate")
        End If
        explorerBarGroupTasks.Items.Add(explorerBarItemUpdate)
        explorerBarItemUpdate.Settings.AppearancesSmall.Appearance.Image = 1
        explorerBarItemUpdate.Settings.AppearancesLarge.Appearance.Image = 1

        ' Delete
        Dim explorerBarItemDelete As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        explorerBarItemDelete.Tag = "DLT"
        explorerBarItemDelete.Text = "Delete - " + m_Resources.GetString("toolDelete")
        explorerBarGroupTasks.Items.Add(explorerBarItemDelete)
        explorerBarItemDelete.Settings.AppearancesSmall.Appearance.Image = 2
        explorerBarItemDelete.Settings.AppearancesLarge.Appearance.Image = 2

        ' Print
        Dim explorerBarItemPrint As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        explorerBarItemPrint.Tag = "PRN"
        explorerBarItemPrint.Text = "F4 - " + m_Resources.GetString("toolPrint")
        explorerBarGroupTasks.Items.Add(explorerBarItemPrint)
        explorerBarItemPrint.Settings.AppearancesSmall.Appearance.Image = 5
        explorerBarItemPrint.Settings.AppearancesLarge.Appearance.Image = 5

        'Snimi u Excel
        Dim explorerBarGroupImportExport As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        explorerBarGroupImportExport.Text = m_Resources.GetString("toolImportExport")
        Dim explorerbarItemSaveExcel As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        explorerbarItemSaveExcel.Tag = "SAX"
        explorerbarItemSaveExcel.Text = "F12 - " + m_Resources.GetString("toolSaveExcel")
        explorerBarGroupImportExport.Items.Add(explorerbarItemSaveExcel)
        explorerbarItemSaveExcel.Settings.AppearancesSmall.Appearance.Image = 8
        explorerbarItemSaveExcel.Settings.AppearancesLarge.Appearance.Image = 8

        ' Add Groups to Explorer Bar
        ultraExplorerBarExtern.Groups.Clear()
        ultraExplorerBarExtern.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {explorerBarGroupTasks, explorerBarGroupImportExport})
        ' Remembering the bar lets each later activation rebuild it.
        ultraExplorerWorkWith = ultraExplorerBarExtern
    End Sub

    Private Sub ELEMENTWorkWith_Activated(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The bar's groups are rebuilt each time the form is activated, so its texts are read
        ' again from the resource manager.
        If Not ultraExplorerWorkWith Is Nothing Then
            AddExplorerBarTasks(ultraExplorerWorkWith)
        End If
    End Sub
    ' 2005.06.09
    Public Overridable Sub FillData()
        Try
            ' An empty or unknown m_FillByMethod loads every entry. Only Vallevan exceptions are
            ' caught and shown; anything else reaches the caller.
            Select Case m_FillByMethod
                ' FillByMetodom
                Case "FillByIDVRSTAELEMENTA"
                    FillFillByIDVRSTAELEMENTA()
                    ' FillByMetodom
                Case "FillByIDOSNOVAOSIGURANJA"
                    FillFillByIDOSNOVAOSIGURANJA()
                Case Else
                    userControlDataGridELEMENT.FillMethod = "Fill"
            End Select
            userControlDataGridELEMENT.Fill()
        Catch ex As Vallevan.Exception
            ShowMessage(ex.Message)
        End Try
    End Sub
    ' FillByMetode
    Private Sub FillFillByIDVRSTAELEMENTA()
        ' Each key value is added as ",value ", and Substring(1) removes the leading comma. For a
        ' key of 7 the caption ends in "7 ".
        Dim sCaption As String = ""

        userControlDataGridELEMENT.FillMethod = "FillByIDVRSTAELEMENTA"
        ' CInt fails if the key value is DBNull or not numeric; m_FillByRow must not be Nothing
        ' here.
        userControlDataGridELEMENT.FillByIDVRSTAELEMENTAIDVRSTAELEMENTA = CInt(GetValueFromRow("IDVRSTAELEMENTA", "IDVRSTAELEMENTA"))
        sCaption += "," + userControlDataGridELEMENT.FillByIDVRSTAELEMENTAIDVRSTAELEMENTA.ToString + " "

        ' ako je tekst prazan, napravi default tekst
        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_SelectRow Then
                Text = m_Resources.GetString("Select") + "Elementi " + m_Resources.GetString("For") + " " + sCaption.Substring(1)
            Else
                Text = m_Resources.GetString("Workwith") + "Elementi " + m_Resources.GetString("For") + " " + sCaption.Substring(1)
            End If
        End If
    End Sub
    ' FillByMetode
    Private Sub FillFillByIDOSNOVAOSIGURANJA()
        ' Same caption scheme as the other fill method. For a key of "A1" the caption part becomes
        ' "A1 ".
        Dim sCaption As String = ""

        userControlDataGridELEMENT.FillMethod = "FillByIDOSNOVAOSIGURANJA"
        ' The key is taken as a string, so no numeric conversion happens here.
        userControlDataGridELEMENT.FillByIDOSNOVAOSIGURANJAIDOSNOVAOSIGURANJA = CStr(GetValueFromRow("IDOSNOVAOSIGURANJA", "IDOSNOVAOSIGURANJA"))
        sCaption += "," + userControlDataGridELEMENT.FillByIDOSNOVAOSIGURANJAIDOSNOVAOSIGURANJA.ToString + " "

        ' ako je tekst prazan, napravi default tekst
        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_SelectRow Then
                Text = m_Resources.GetString("Select") + "Elementi " + m_Resources.GetString("For") + " " + sCaption.Substring(1)
            Else
                Text = m_Resources.GetString("Workwith") + "Elementi " + m_Resources.GetString("For") + " " + sCaption.Substring(1)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reads the super-type column when the parent row's table has one, and falls back to fieldName
    ''' otherwise. Both callers pass the same name twice, so either branch reads that one column.
    ''' </summary>
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
        ' ako postoji "super type" field ima ga vrati
        If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return m_FillByRow(fieldSuperTypeName)
        Else
            Return m_FillByRow(fieldName)
        End If
    End Function

End Class
