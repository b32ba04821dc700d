' Shows a grid of rows filled through userControlDataGridRADNOMJESTO and lets the user browse,
' pick, insert, copy, update, delete, print or export them. Load copies mode settings from
' WorkWithController, builds an explorer bar of task items, makes the grid read-only with a filter
' row, fills it, restores the saved column layout and then sizes the window for the mode. Explorer
' bar items, grid keys and form keys all lead to the same *_Click handlers. Each handler opens a
' modal RADNOMJESTOForm with a new controller and refills the grid afterwards. GetSelectedRow sets
' m_KeysRow, which carries the current row into those dialogs. In select mode SelectRowEvent
' stores the chosen row in RowSelected and in the controller's FormState, then closes the form.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinDock
Imports NetAdvantage.Classes
Imports System.IO
Imports Vallevan
Imports Infragistics.Win.UltraWinGrid

Public Class RADNOMJESTOWorkWith
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Button of the latest mouse-down on the explorer bar. ItemClick acts only when this is Left.
    ''' It starts as MouseButtons.None, so an item activated before any click does nothing.
    ''' </summary>
    Private m_LastMouseDown As MouseButtons
    ''' <summary>
    ''' Caption for every box shown by ShowMessage. Load sets it, so messages shown before Load have
    ''' no caption.
    ''' </summary>
    Private m_FrameworkDescription As String
    ''' <summary>
    ''' This and the next five fields are copies of controller settings taken once in Load. Changing
    ''' the controller after Load does not affect them.
    ''' </summary>
    Private m_SelectRow As Boolean
    Private m_AddTasks As Boolean
    Private m_RowSelected As DataRow
    ''' <summary>
    ''' Set only by GetSelectedRow. It is handed to the edit dialogs as KeysRow and to the RADNIK
    ''' window as FillByRow. When no row is current it keeps its previous value.
    ''' </summary>
    Private m_KeysRow As DataRow
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Passed as ForeignKeys on insert. GetValueFromRow reads it, so it must not be Nothing there.
    ''' </summary>
    Private m_FillByRow As DataRow
    Private m_WorkWithController As New WorkWithController
    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance
    ''' <summary>
    ''' The explorer bar that AddExplorerBarTasks last populated. The Activated handler rebuilds its
    ''' items through this field.
    ''' </summary>
    Private WithEvents ultraExplorerWorkWith As UltraExplorerBar

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' AddTasks True makes LoadDockManager build and dock its own explorer bar.
        m_WorkWithController.AddTasks = True
    End Sub
    Public Sub New(ByVal bSelectMode As Boolean)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        m_WorkWithController.AddTasks = True
        ' Select mode changes the caption, makes double-click and Enter pick a row and close, and
        ' shows the Select item.
        m_WorkWithController.SelectRow = bSelectMode
    End Sub

    ''' <summary>
    ''' Replace or configure this before the form loads, because Load reads its settings only once.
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
    ''' Stays Nothing until SelectRowEvent succeeds. A caller reads it after a modal select window
    ''' closes to get the picked row.
    ''' </summary>
    Public Overridable Property RowSelected() As DataRow
        Get
            Return m_RowSelected
        End Get
        Set(ByVal Value As DataRow)
            m_RowSelected = Value
        End Set
    End Property

    Private Sub RADNOMJESTOWorkWith_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The window stays minimized while the grid is built and filled. It is set to Normal or
        ' Maximized at the end of this method.
        WindowState = FormWindowState.Minimized
        m_SelectRow = Me.WorkWithController.SelectRow
        m_AddTasks = Me.WorkWithController.AddTasks
        m_FillByMethod = Me.WorkWithController.FillByMethod
        m_FillByRow = Me.WorkWithController.FillByRow

        ' When AddTasks is off, a separate explorer bar gets the item handlers, including a
        ' KeyDown handler that the docked bar does not get, and is populated with tasks.
        If Not m_AddTasks Then
            Dim ultraExplorerBar1 As New UltraExplorerBar

            AddHandler ultraExplorerBar1.ItemClick, AddressOf Me.ultraExplorerBar1_ItemClick
            AddHandler ultraExplorerBar1.MouseDown, AddressOf Me.ultraExplorerBar1_MouseDown
            AddHandler ultraExplorerBar1.KeyDown, AddressOf Me.ultraExplorerBar1_KeyDown

            AddExplorerBarTasks(ultraExplorerBar1)
        End If
        LoadDockManager()

        m_FrameworkDescription = "Radna mjesta"

        ' In select mode, double-click picks the row. Otherwise it opens the update dialog.
        If m_SelectRow Then
            Text = "  Radna mjesta: " + m_Resources.GetString("Select")
            AddHandler userControlDataGridRADNOMJESTO.DataGrid.DoubleClickRow, AddressOf Select_Double_Click
        Else
            Text = "  Radna mjesta"
            AddHandler userControlDataGridRADNOMJESTO.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
        End If
        AddHandler userControlDataGridRADNOMJESTO.DataGrid.KeyDown, AddressOf Me.DataGrid_KeyDown
        ' The grid itself never edits, deletes or adds rows. All changes go through the
        ' RADNOMJESTOForm dialogs. The filter row gives the user typed filtering.
        userControlDataGridRADNOMJESTO.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
        userControlDataGridRADNOMJESTO.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
        userControlDataGridRADNOMJESTO.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
        userControlDataGridRADNOMJESTO.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle
        userControlDataGridRADNOMJESTO.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
        userControlDataGridRADNOMJESTO.DataGrid.DisplayLayout.Override.FilterUIType = FilterUIType.FilterRow
        userControlDataGridRADNOMJESTO.DataGrid.DisplayLayout.ViewStyleBand = ViewStyleBand.Horizontal
        Dim i As Integer
        ' Hides every band after band 0. For example, with three bands, bands 1 and 2 are hidden.
        ' With one band the loop body never runs.
        For i = 1 To userControlDataGridRADNOMJESTO.DataGrid.DisplayLayout.Bands.Count - 1
            userControlDataGridRADNOMJESTO.DataGrid.DisplayLayout.Bands(i).Hidden = True
        Next

        ' Data is filled before the BeginInvoke calls. The posted focus action runs after Load
        ' returns, so it sees the filled grid. Any exception from posting it is ignored.
        FillData()
        Try
            If m_SelectRow Then
                userControlDataGridRADNOMJESTO.DataGrid.BeginInvoke(New MethodInvoker(AddressOf EnterEditModeOnFilter))
            Else
                userControlDataGridRADNOMJESTO.DataGrid.BeginInvoke(New MethodInvoker(AddressOf SelectFirstRowInGrid))
            End If
        Catch ex As Exception
        End Try

        ' Runs after FillData, so that when no layout file exists the auto-resize sizes columns to
        ' the rows just loaded.
        UcitajGridLayout()
        If m_WorkWithController.SelectRow Then
            WindowState = FormWindowState.Normal
            FormBorderStyle = FormBorderStyle.FixedToolWindow
        Else
            WindowState = FormWindowState.Maximized
        End If
    End Sub

    ''' <summary>
    ''' Makes the filter row active so the user can type straight away. Cell 0 is activated and put
    ''' into edit mode, then NextCell moves on to the following cell.
    ''' </summary>
    Private Sub EnterEditModeOnFilter()
        Me.userControlDataGridRADNOMJESTO.DataGrid.Focus()
        Me.userControlDataGridRADNOMJESTO.DataGrid.ActiveCell = Me.userControlDataGridRADNOMJESTO.DataGrid.Rows.FilterRow.Cells(0)
        Me.userControlDataGridRADNOMJESTO.DataGrid.PerformAction(UltraGridAction.EnterEditMode, False, False)
        Me.userControlDataGridRADNOMJESTO.DataGrid.PerformAction(UltraGridAction.NextCell, False, False)
    End Sub

    ''' <summary>
    ''' Activates and selects the first row. On an empty grid ActiveRow stays Nothing, and the guard
    ''' skips the selection.
    ''' </summary>
    Private Sub SelectFirstRowInGrid()
        userControlDataGridRADNOMJESTO.DataGrid.Focus()
        userControlDataGridRADNOMJESTO.DataGrid.PerformAction(UltraGridAction.FirstRowInGrid, False, False)
        userControlDataGridRADNOMJESTO.DataGrid.ActiveRow = userControlDataGridRADNOMJESTO.DataGrid.GetRow(ChildRow.First)
        If Not userControlDataGridRADNOMJESTO.DataGrid.ActiveRow Is Nothing Then
            userControlDataGridRADNOMJESTO.DataGrid.ActiveRow.Selected = True
        End If
    End Sub

    Private Sub RADNOMJESTOWorkWith_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Filters are cleared before SnimiGridLayout runs, so the layout is saved with no active
        ' column filters.
        MakniFilter()
        SnimiGridLayout()

        ' A non-modal instance is treated as an MDI child of frmMain, and its flag is reset so
        ' that frmMain knows the window is gone. The cast needs MdiParent to be a frmMain.
        If Not Modal Then
            CType(Me.MdiParent, frmMain).m_bPrikazanoRADNOMJESTO = False
        End If
    End Sub
    ''' <summary>
    ''' Loads the layout from RADNOMJESTO.lyt in the startup folder if it exists. Otherwise each
    ''' column of band 0 is auto-sized to its visible rows. Any error, such as an unreadable file,
    ''' is ignored and the grid keeps its current layout.
    ''' </summary>
    Private Sub UcitajGridLayout()
        Try
            If File.Exists(Application.StartupPath & "\RADNOMJESTO.lyt") Then
                Using myFileStream As New FileStream(Application.StartupPath & "\RADNOMJESTO.lyt", FileMode.Open, FileAccess.Read)
                    myFileStream.Seek(0, SeekOrigin.Begin)
                    userControlDataGridRADNOMJESTO.DataGrid.DisplayLayout.Load(myFileStream)
                End Using
            Else
                Dim oColumn As UltraGridColumn
                For Each oColumn In userControlDataGridRADNOMJESTO.DataGrid.DisplayLayout.Bands(0).Columns
                    oColumn.PerformAutoResize(PerformAutoSizeType.VisibleRows, True)
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' FileMode.Create overwrites the same file that UcitajGridLayout reads. If the write fails,
    ''' for example in a read-only folder, the error is ignored and the layout is simply not kept.
    ''' </summary>
    Private Sub SnimiGridLayout()
        Try
            Using myFileStream As New FileStream(Application.StartupPath & "\RADNOMJESTO.lyt", FileMode.Create)
                myFileStream.Seek(0, SeekOrigin.Begin)
                userControlDataGridRADNOMJESTO.DataGrid.DisplayLayout.Save(myFileStream)
            End Using
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Clears filters on every band, including the hidden ones.
    ''' </summary>
    Private Sub MakniFilter()
        Dim oBand As UltraGridBand
        For Each oBand In Me.userControlDataGridRADNOMJESTO.DataGrid.DisplayLayout.Bands
            oBand.ColumnFilters.ClearAllFilters()
        Next
    End Sub
    ''' <summary>
    ''' Only when AddTasks is set, builds a left dock area holding one pane titled Akcije with a new
    ''' explorer bar. Layout is suspended while the panes are assembled, and dragging is turned off.
    ''' This bar gets ItemClick and MouseDown handlers but no KeyDown handler.
    ''' </summary>
    Private Sub LoadDockManager()
        If m_AddTasks Then
            Me.SuspendLayout()
            Dim paneDockArea As DockAreaPane
            Dim controlPane As DockableControlPane
            Dim groupPaneTop As DockableGroupPane

            Dim explorerbar1 As New UltraExplorerBar

            explorerbar1.ImageListLarge = imageListExplorerbar
            explorerbar1.ImageListSmall = imageListExplorerbar
            explorerbar1.Name = "ultraExplorerBar1"

            controlPane = New DockableControlPane("explorerbar2", "Akcije", explorerbar1)
            groupPaneTop = New DockableGroupPane
            groupPaneTop.ChildPaneStyle = ChildPaneStyle.VerticalSplit
            groupPaneTop.Panes.Add(controlPane)
            groupPaneTop.Size = New System.Drawing.Size(189, 521)

            paneDockArea = New DockAreaPane(DockedLocation.DockedLeft)
            paneDockArea.Panes.Add(groupPaneTop)
            paneDockArea.Size = New System.Drawing.Size(194, 521)

            Me.ultraDockManager1.DockAreas.Add(paneDockArea)

            explorerbar1.Dock = System.Windows.Forms.DockStyle.Fill
            explorerbar1.Visible = True

            paneDockArea.DefaultPaneSettings.AllowDragging = DefaultableBoolean.False
            ' Besides adding the items, this makes explorerbar1 the bar that the Activated handler
            ' rebuilds.
            AddExplorerBarTasks(explorerbar1)

            AddHandler explorerbar1.ItemClick, AddressOf Me.ultraExplorerBar1_ItemClick
            AddHandler explorerbar1.MouseDown, AddressOf Me.ultraExplorerBar1_MouseDown

            ' Applies to the first dock area in the manager. That is paneDockArea only when the
            ' manager had no areas before.
            Me.ultraDockManager1.DockAreas(0).DefaultPaneSettings.AllowDragging = DefaultableBoolean.False
            Me.ResumeLayout()
        End If

    End Sub

#Region "Metode za rad sa Toolbarom"

    ''' <summary>
    ''' Opens a modal insert dialog with m_FillByRow as its foreign keys, which is Nothing when the
    ''' window was not opened filtered. The grid is refilled whether or not anything was saved.
    ''' </summary>
    Private Sub Insert_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim RADNOMJESTOInsertUpdateForm As New RADNOMJESTOForm
        RADNOMJESTOInsertUpdateForm.RADNOMJESTOController = New RADNOMJESTOController
        RADNOMJESTOInsertUpdateForm.RADNOMJESTOController.Mode = VallevanMode.Insert
        RADNOMJESTOInsertUpdateForm.RADNOMJESTOController.ForeignKeys = m_FillByRow
        RADNOMJESTOInsertUpdateForm.ShowDialog()
        RADNOMJESTOInsertUpdateForm.Dispose()
        Me.Refresh()
        FillData()
    End Sub
    ''' <summary>
    ''' Needs a current row. CopyRows together with KeysRow gives the dialog that row to copy from.
    ''' Without a current row GetSelectedRow has already shown a message, and no refill happens.
    ''' </summary>
    Private Sub InsertCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If GetSelectedRow() Then
            Dim RADNOMJESTOInsertUpdateForm As New RADNOMJESTOForm
            RADNOMJESTOInsertUpdateForm.RADNOMJESTOController = New RADNOMJESTOController
            RADNOMJESTOInsertUpdateForm.RADNOMJESTOController.Mode = VallevanMode.Insert
            RADNOMJESTOInsertUpdateForm.RADNOMJESTOController.ForeignKeys = m_FillByRow
            RADNOMJESTOInsertUpdateForm.RADNOMJESTOController.CopyRows = True
            RADNOMJESTOInsertUpdateForm.RADNOMJESTOController.KeysRow = m_KeysRow
            RADNOMJESTOInsertUpdateForm.ShowDialog()
            RADNOMJESTOInsertUpdateForm.Dispose()
            Me.Refresh()
            FillData()
        End If
    End Sub
    ''' <summary>
    ''' Unlike InsertCopy_Click, this refreshes and refills even when no row was current.
    ''' </summary>
    Private Sub Update_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If GetSelectedRow() Then
            Dim RADNOMJESTOInsertUpdateForm As New RADNOMJESTOForm
            RADNOMJESTOInsertUpdateForm.RADNOMJESTOController = New RADNOMJESTOController
            RADNOMJESTOInsertUpdateForm.RADNOMJESTOController.Mode = VallevanMode.Update
            RADNOMJESTOInsertUpdateForm.RADNOMJESTOController.KeysRow = m_KeysRow
            RADNOMJESTOInsertUpdateForm.ShowDialog()
            RADNOMJESTOInsertUpdateForm.Dispose()
        End If
        Me.Refresh()
        FillData()
    End Sub
    ''' <summary>
    ''' The deletion itself is left to RADNOMJESTOForm in Delete mode. This form only passes the row
    ''' and refills afterwards.
    ''' </summary>
    Private Sub Delete_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If GetSelectedRow() Then
            Dim RADNOMJESTODeleteForm As New RADNOMJESTOForm
            RADNOMJESTODeleteForm.RADNOMJESTOController = New RADNOMJESTOController
            RADNOMJESTODeleteForm.RADNOMJESTOController.Mode = VallevanMode.Delete
            RADNOMJESTODeleteForm.RADNOMJESTOController.KeysRow = m_KeysRow
            RADNOMJESTODeleteForm.ShowDialog()
            RADNOMJESTODeleteForm.Dispose()
        End If
        Me.Refresh()
        FillData()
    End Sub
    ''' <summary>
    ''' FillByPage stays True for later refills until FillAll sets it to False.
    ''' </summary>
    Private Sub Refresh_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.userControlDataGridRADNOMJESTO.DataGrid.FillByPage = True
        FillData()
    End Sub
    Private Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.userControlDataGridRADNOMJESTO.DataGrid.FillByPage = False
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
#End Region 'metode za rad sa Toolbarom

#Region "Metode"

    ''' <summary>
    ''' CurrentRowIndex is an index into the control's DataView. For example, 3 gives
    ''' DataView(3).Row as m_KeysRow. On -1 the first row is selected so that a retry works, a
    ''' message is shown, and False is returned.
    ''' </summary>
    Private Function GetSelectedRow() As Boolean
        Dim selectedIndex As Int32 = userControlDataGridRADNOMJESTO.DataGrid.CurrentRowIndex
        If selectedIndex <> -1 Then
            m_KeysRow = userControlDataGridRADNOMJESTO.DataView(selectedIndex).Row
            Return True
        Else
            SelectFirstRowInGrid()
            ShowMessage(m_Resources.GetString("NoRowSelected"))
            Return False
        End If
    End Function
    ''' <summary>
    ''' Any Vallevan.Exception raised while filling is shown to the user rather than propagated.
    ''' </summary>
    Public Overridable Sub FillData()
        Dim myex As Vallevan.Exception
        Try
            ' FillMethod is reset to "Fill" on every call before filling.
            userControlDataGridRADNOMJESTO.FillMethod = "Fill"
            userControlDataGridRADNOMJESTO.Fill()

            Exit Sub
        Catch myex
            ShowMessage(myex.Message)
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Prefers the column named fieldSuperTypeName when m_FillByRow's table has it, and falls back
    ''' to fieldName otherwise. If neither column exists, DataRow.Item throws.
    ''' </summary>
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, _
                                 ByVal fieldName As String) As Object

        If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return m_FillByRow.Item(fieldSuperTypeName)
        Else
            Return m_FillByRow.Item(fieldName)
        End If
    End Function
    ''' <summary>
    ''' Uses the same DataView index rule as GetSelectedRow. The row goes to the controller's
    ''' FormState.KeysRow and to RowSelected before the form closes, so the caller can read it after
    ''' ShowDialog returns.
    ''' </summary>
    Private Sub SelectRowEvent()
        Dim selectedIndex As Int32 = userControlDataGridRADNOMJESTO.DataGrid.CurrentRowIndex
        If selectedIndex <> -1 Then
            Dim selectedRow As DataRow = userControlDataGridRADNOMJESTO.DataView(selectedIndex).Row
            Dim fs As FormState = Me.WorkWithController.FormState
            fs.KeysRow = selectedRow
            m_RowSelected = selectedRow
            Me.Close()
        Else
            ShowMessage(m_Resources.GetString("NoRowSelected"))
        End If
    End Sub
    Private Sub Print(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Opens the grid's print preview. Printing happens from the preview.
        userControlDataGridRADNOMJESTO.DataGrid.PrintPreview()
    End Sub
    ''' <summary>
    ''' Exports the whole grid to the chosen file. Process.Start then opens the file with the
    ''' program the system associates with it. Cancelling the dialog does nothing. Errors from the
    ''' export are not caught here.
    ''' </summary>
    Private Sub SaveToExcel(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim SaveFileDialog As New SaveFileDialog
        SaveFileDialog.DefaultExt = "xls"
        SaveFileDialog.Filter = "Excel file (*.xls)|*.xls"

        If SaveFileDialog.ShowDialog = DialogResult.OK Then
            Dim excelExporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
            excelExporter.Export(userControlDataGridRADNOMJESTO.DataGrid, SaveFileDialog.FileName)
            Process.Start(SaveFileDialog.FileName)
        End If
        SaveFileDialog.Dispose()
    End Sub

#End Region 'Metode

#Region "ExplorerBar"

#Region "Poruke, validacija"

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub

#End Region 'Poruke, validacija

    ''' <summary>
    ''' Recorded so that ItemClick can ignore activations that did not follow a left click.
    ''' </summary>
    Private Sub ultraExplorerBar1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Me.m_LastMouseDown = e.Button
    End Sub
    Private Sub ultraExplorerBar1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Keys are ignored when this form is an MDI child that is not the active child, and while
        ' the grid is loading.
        If ((Not Me.MdiParent Is Nothing) AndAlso (Not MdiParent.ActiveMdiChild Is Me)) Then Exit Sub
        If Me.userControlDataGridRADNOMJESTO.DataGrid.GridLoading Then Exit Sub

        KeyDownEvents(sender, e)
    End Sub
    ''' <summary>
    ''' Applies the same active-child and loading guards as the key handler. The item's Tag must be
    ''' a string code; unknown codes fall through the Select Case and do nothing.
    ''' </summary>
    Private Sub ultraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs)
        If ((Not Me.MdiParent Is Nothing) AndAlso (Not MdiParent.ActiveMdiChild Is Me)) Then Exit Sub
        If Me.userControlDataGridRADNOMJESTO.DataGrid.GridLoading Then Exit Sub

        If Me.m_LastMouseDown = MouseButtons.Left Then
            If Not TypeOf (e.Item.Tag) Is System.String Then
                Exit Sub
            End If
            Dim action As String = CType(e.Item.Tag, System.String)
            Select Case action
                Case "DLT" 'delete
                    Me.Delete_Click(sender, e)
                Case "UPD" 'update
                    Me.Update_Click(sender, e)
                Case "INS" 'insert
                    Me.Insert_Click(sender, e)
                Case "ICO" 'insert copy
                    Me.InsertCopy_Click(sender, e)
                Case "REF" 'refresh
                    Me.Refresh_Click(sender, e)
                Case "FIL" 'fill all
                    Me.FillAll(sender, e)
                Case "SEL" 'select
                    Me.Select_Click(sender, e)
                Case "CLS" 'close
                    Me.Close_Click(sender, e)
                Case "PRN" 'print
                    Me.Print(sender, e)
                Case "SAX" 'excel
                    Me.SaveToExcel(sender, e)
                ' Opens RADNIKWorkWith filtered by the current row through FillByIDRADNOMJESTO.
                ' Under an MDI parent it is a non-modal child, added to the parent's site
                ' container when the parent is sited. Otherwise it is modal with its own task bar
                ' and is disposed once closed.
                Case "RADNIK" 'Show WorkWith
                    If Me.GetSelectedRow Then
                        Dim RADNIKWorkWith As New RADNIKWorkWith
                        RADNIKWorkWith.WorkWithController.FillByMethod = "FillByIDRADNOMJESTO"
                        RADNIKWorkWith.WorkWithController.FillByRow = m_KeysRow
                        If Not Me.MdiParent Is Nothing Then
                            RADNIKWorkWith.MdiParent = Me.MdiParent
                            If Me.MdiParent.Site IsNot Nothing Then Me.MdiParent.Site.Container.Add(RADNIKWorkWith)
                            RADNIKWorkWith.Show()
                        Else
                            RADNIKWorkWith.WorkWithController.AddTasks = True
                            RADNIKWorkWith.ShowDialog()
                            RADNIKWorkWith.Dispose()
                        End If
                    End If
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Opens the update dialog only when the grid is not loading and has both an active row and an
    ''' active cell.
    ''' </summary>
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        If Me.userControlDataGridRADNOMJESTO.DataGrid.GridLoading Then Exit Sub
        If Not Me.userControlDataGridRADNOMJESTO.DataGrid.ActiveRow Is Nothing AndAlso _
           Not Me.userControlDataGridRADNOMJESTO.DataGrid.ActiveCell Is Nothing Then
            Me.Update_Click(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' Delete runs the delete flow and then reactivates the first row. In select mode Enter picks
    ''' the current row; otherwise it updates the row and returns focus to the grid control.
    ''' </summary>
    Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If Me.userControlDataGridRADNOMJESTO.DataGrid.GridLoading Then Exit Sub

        If e.KeyCode = Keys.Delete Then
            Me.Delete_Click(sender, e)
            DataGrid_SetFocus()
        ElseIf e.KeyCode = Keys.Enter Then
            If Me.m_SelectRow Then
                Me.Select_Click(sender, e)
            Else
                Me.Update_Click(sender, e)
                Me.userControlDataGridRADNOMJESTO.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Forwards to the same shortcuts that the explorer bar's KeyDown uses.
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        KeyDownEvents(sender, e)
    End Sub
    ''' <summary>
    ''' Insert alone inserts and Ctrl+Insert inserts a copy. Other modifiers with Insert, such as
    ''' Shift, run no action, but focus still moves to the grid control. F2 updates, F4 prints and
    ''' F12 exports.
    ''' </summary>
    Private Sub KeyDownEvents(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If Me.userControlDataGridRADNOMJESTO.DataGrid.GridLoading Then Exit Sub

        If e.KeyCode = Keys.Insert Then
            If e.Modifiers = Keys.None Then
                Me.Insert_Click(sender, e)
            ElseIf e.Modifiers = Keys.Control Then
                Me.InsertCopy_Click(sender, e)
            End If
            Me.userControlDataGridRADNOMJESTO.Focus()
        ElseIf e.KeyCode = Keys.F2 Then
            Me.Update_Click(sender, e)
            Me.userControlDataGridRADNOMJESTO.Focus()
        ElseIf e.KeyCode = Keys.F4 Then
            Me.Print(sender, e)
            DataGrid_SetFocus()
        ElseIf (e.KeyCode = Keys.F12) Then
            Me.SaveToExcel(Nothing, Nothing)
            Me.userControlDataGridRADNOMJESTO.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Escape on a key-down closes the form and returns True, so no other control handles it. Other
    ''' key-down keys go to the base class.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If ((msg.Msg = Win32.WM_KEYDOWN) Or (msg.Msg = Win32.WM_SYSKEYDOWN)) Then
            Select Case keyData
                Case Keys.Escape
                    Me.Close()
                    Return True
            End Select
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
    End Function
    ''' <summary>
    ''' Activates the first row when there is one and does nothing on an empty grid.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
        If Me.userControlDataGridRADNOMJESTO.DataGrid.Rows.Count > 0 AndAlso _
            Not Me.userControlDataGridRADNOMJESTO.DataGrid.Rows(0) Is Nothing Then
            Me.userControlDataGridRADNOMJESTO.DataGrid.Rows(0).Activate()
        End If
    End Sub

    ''' <summary>
    ''' Builds two groups, Tasks and import/export, and replaces all existing groups on the given
    ''' bar, so repeated calls do not duplicate items. The Select item is always added but is
    ''' visible only in select mode. The update label says F2 in select mode, because Enter picks a
    ''' row there, and Enter otherwise, matching DataGrid_KeyDown.
    ''' </summary>
    Public Sub AddExplorerBarTasks(ByVal ultraExplorerBarExtern As UltraExplorerBar)
        Dim groupTasks As UltraExplorerBarGroup = New UltraExplorerBarGroup
        groupTasks.Text = m_Resources.GetString("Tasks")
        Dim itemSelect As UltraExplorerBarItem = New UltraExplorerBarItem
        itemSelect.Tag = "SEL"
        itemSelect.Text = m_Resources.GetString("toolSelect")
        itemSelect.Visible = False
        groupTasks.Items.Add(itemSelect)
        If m_SelectRow Then
            itemSelect.Visible = True
            itemSelect.Settings.AppearancesSmall.Appearance.Image = 4
            itemSelect.Settings.AppearancesLarge.Appearance.Image = 4

        End If
        Dim itemInsert As UltraExplorerBarItem = New UltraExplorerBarItem

        itemInsert.Tag = "INS"
        itemInsert.Text = "Insert - " + m_Resources.GetString("toolInsert")
        groupTasks.Items.Add(itemInsert)
        itemInsert.Settings.AppearancesSmall.Appearance.Image = 0
        itemInsert.Settings.AppearancesLarge.Appearance.Image = 0
        Dim itemCopy As UltraExplorerBarItem = New UltraExplorerBarItem
        itemCopy.Tag = "ICO"
        itemCopy.Text = m_Resources.GetString("toolCopy")
        groupTasks.Items.Add(itemCopy)
        itemCopy.Settings.AppearancesSmall.Appearance.Image = 12
        itemCopy.Settings.AppearancesLarge.Appearance.Image = 12

        Dim itemUpdate As UltraExplorerBarItem = New UltraExplorerBarItem
        itemUpdate.Tag = "UPD"
        If Me.WorkWithController.SelectRow Then
            itemUpdate.Text = "F2 - " + m_Resources.GetString("toolUpdate")
        Else
            itemUpdate.Text = "Enter - " + m_Resources.GetString("toolUpdate")
        End If
        groupTasks.Items.Add(itemUpdate)
        itemUpdate.Settings.AppearancesSmall.Appearance.Image = 1
        itemUpdate.Settings.AppearancesLarge.Appearance.Image = 1

        Dim itemDelete As UltraExplorerBarItem = New UltraExplorerBarItem
        itemDelete.Tag = "DLT"
        itemDelete.Text = "Delete - " + m_Resources.GetString("toolDelete")
        groupTasks.Items.Add(itemDelete)
        itemDelete.Settings.AppearancesSmall.Appearance.Image = 2
        itemDelete.Settings.AppearancesLarge.Appearance.Image = 2
        Dim itemPrint As UltraExplorerBarItem = New UltraExplorerBarItem
        itemPrint.Tag = "PRN"
        itemPrint.Text = "F4 - " + m_Resources.GetString("toolPrint")
        groupTasks.Items.Add(itemPrint)
        itemPrint.Settings.AppearancesSmall.Appearance.Image = 5
        itemPrint.Settings.AppearancesLarge.Appearance.Image = 5

        Dim groupImportExport As UltraExplorerBarGroup = New UltraExplorerBarGroup
        groupImportExport.Text = m_Resources.GetString("toolImportExport")
        Dim itemSaveExcel As UltraExplorerBarItem = New UltraExplorerBarItem
        itemSaveExcel.Tag = "SAX"
        itemSaveExcel.Text = "F12 - " + m_Resources.GetString("toolSaveExcel")
        groupImportExport.Items.Add(itemSaveExcel)
        itemSaveExcel.Settings.AppearancesSmall.Appearance.Image = 8
        itemSaveExcel.Settings.AppearancesLarge.Appearance.Image = 8

        ultraExplorerBarExtern.Groups.Clear()
        ultraExplorerBarExtern.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {groupTasks, groupImportExport})
        ' The bar is remembered so that the Activated handler can rebuild it.
        ultraExplorerWorkWith = ultraExplorerBarExtern
    End Sub
#End Region 'ExplorerBar

    ''' <summary>
    ''' Rebuilds the remembered bar's items each time the form is activated. Before any bar has been
    ''' populated it does nothing.
    ''' </summary>
    Private Sub RADNOMJESTOWorkWith_Activated(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not ultraExplorerWorkWith Is Nothing Then
            AddExplorerBarTasks(ultraExplorerWorkWith)
        End If
    End Sub
End Class
