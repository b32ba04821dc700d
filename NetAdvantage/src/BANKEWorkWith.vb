' Lists the bank records in a filterable, read-only grid and drives inserts, copies, updates and
' deletes through a modal BANKEForm, refilling the grid after each one. A WorkWithController
' supplies the mode flags, and Load copies them into fields, so a caller must configure the
' controller before the form loads. In select mode a chosen row is put in the controller's
' FormState and in RowSelected, and then the form closes. Explorer-bar task items, grid keys and
' form keys all send their commands to the same *_Click handlers. The grid layout is read from
' BANKE.lyt on load and written back on closing.
Imports AppBusinessClasses
Imports System.IO
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports AppProductionLibrary
Imports ValleVan.Win.Helper
Imports Infragistics.Win.UltraWinDock
Imports NetAdvantage.Components
Imports ValleVan.Resources
Imports Infragistics.Win.UltraWinExplorerBar
Public Class BANKEWorkWith
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the button of the last mouse press on the explorer bar; ItemClick acts only when this
    ''' is Left, and it starts as None until the first press.
    ''' </summary>
    Dim m_LastMouseDown As MouseButtons
#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' The field initializer has already created a fresh WorkWithController before this body runs,
    ''' so AddTasks is set on that instance and the docked task pane is built at load.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call
        m_WorkWithController.AddTasks = True

    End Sub

    ''' <summary>
    ''' Same as the default constructor, but also turns on select mode, where a double-click, Enter
    ''' or the Select task returns a row instead of editing it.
    ''' </summary>
    Public Sub New(ByVal bSelectMode As Boolean)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        m_WorkWithController.AddTasks = True
        m_WorkWithController.SelectRow = bSelectMode

    End Sub

#Region " FormState "
    ''' <summary>
    ''' A caller may swap in its own controller through the property below, as the RADNIK link does
    ''' with its settings; whatever instance is present when Load runs decides the form's behaviour.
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

#End Region

#End Region
    ''' <summary>
    ''' Used as the message-box caption and set only in Load, so ShowMessage calls made before Load
    ''' run get a Nothing caption.
    ''' </summary>
    Private m_FrameworkDescription As String
    Private m_SelectRow As Boolean
    Private m_AddTasks As Boolean
    ''' <summary>
    ''' Set by SelectRowEvent just before the form closes, so a caller reads it after ShowDialog
    ''' returns; it stays Nothing if the user closes without choosing.
    ''' </summary>
    Private m_RowSelected As DataRow
    Public Overridable Property RowSelected() As DataRow
        Get
            Return m_RowSelected
        End Get
        Set(ByVal Value As DataRow)
            m_RowSelected = Value
        End Set
    End Property

    ''' <summary>
    ''' The data row behind the current grid row, filled by GetSelectedRow and passed as KeysRow to
    ''' the edit form or as FillByRow to the linked list.
    ''' </summary>
    Private m_KeysRow As DataRow
    ''' <summary>
    ''' Copied from the controller at load, though FillData always fills with the "Fill" method.
    ''' </summary>
    Private m_FillByMethod As String = ""
    Private m_FillByRow As DataRow

    Dim m_Resources As System.Resources.ResourceManager = ValleVan.Resources.ResourcesManager.Instance
    Private WithEvents ultraExplorerWorkWith As UltraExplorerBar
    ''' <summary>
    ''' The steps run in this order: read the controller flags, build the task bars, wire the grid
    ''' events, lock editing, fill the data, queue the focus step, load the saved layout, and only
    ''' then show the window.
    ''' </summary>
    Private Sub BANKEWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs)

        ' hide form while loading
        Me.WindowState = FormWindowState.Minimized

        ' if not call from WorkWith this part of execute
        m_SelectRow = Me.WorkWithController.SelectRow
        ' m_AddTasks decides below whether the task pane is docked on this form (True) or only a
        ' standalone explorer bar is built (False).
        m_AddTasks = Me.WorkWithController.AddTasks
        m_FillByMethod = Me.WorkWithController.FillByMethod
        m_FillByRow = Me.WorkWithController.FillByRow

        ' This bar is not docked by LoadDockManager, but AddExplorerBarTasks still stores it in
        ' ultraExplorerWorkWith, so Activated keeps rebuilding its items.
        Dim ultraExplorerBar1 As UltraExplorerBar
        If m_AddTasks = False Then
            ultraExplorerBar1 = New UltraExplorerBar()
            AddHandler ultraExplorerBar1.ItemClick, AddressOf ultraExplorerBar1_ItemClick
            AddHandler ultraExplorerBar1.MouseDown, AddressOf ultraExplorerBar1_MouseDown
            AddHandler ultraExplorerBar1.KeyDown, AddressOf ultraExplorerBar1_KeyDown
            AddExplorerBarTasks(ultraExplorerBar1)
        End If
        ' Runs only when m_AddTasks is True, so at most one of the two explorer bars gets created.
        LoadDockManager()

        ' set form description
        m_FrameworkDescription = "Banke"
        ' The double-click handler is chosen once here, so select mode returns the clicked row
        ' while normal mode opens it for update.
        If m_SelectRow = True Then
            Me.Text = "  Banke: " & m_Resources.GetString("Select")
            AddHandler userControlDataGridBANKE.DataGrid.DoubleClickRow, AddressOf Select_Double_Click
        Else
            Me.Text = "  Banke"
            AddHandler userControlDataGridBANKE.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If

        ' Delete and Enter are handled on the grid itself, while Insert, F2, F4 and F12 go through
        ' KeyDownEvents.
        AddHandler userControlDataGridBANKE.DataGrid.KeyDown, AddressOf DataGrid_KeyDown

        'CROATIA MOD - Removing Add, Delete and UPdate from Excel like grid
        userControlDataGridBANKE.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        ' With no editing, deleting or adding allowed in the grid, every change has to go through
        ' BANKEForm.
        userControlDataGridBANKE.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridBANKE.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No

        ' Single-column header sorting and a filter row are the only ways to change what the grid
        ' shows; filters are cleared again on closing.
        userControlDataGridBANKE.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        userControlDataGridBANKE.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        userControlDataGridBANKE.DataGrid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        userControlDataGridBANKE.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Horizontal

        ' Starts at 1, so only the top band stays visible; with a single band the loop does not
        ' run.
        For i As Integer = 1 To userControlDataGridBANKE.DataGrid.DisplayLayout.Bands.Count - 1
            userControlDataGridBANKE.DataGrid.DisplayLayout.Bands(i).Hidden = True
        Next

        ' Fills before the layout is loaded, so the column autosizing in UcitajGridLayout has
        ' visible rows to measure.
        FillData()

        'Grid get focus on filter row and enter edit mode or first row selected
        Try
            ' Queued with BeginInvoke so the focus step runs from the message loop after Load
            ' returns, not while the form is still minimized and being built.
            If m_SelectRow Then
                userControlDataGridBANKE.DataGrid.BeginInvoke(New MethodInvoker(AddressOf EnterEditModeOnFilter))
            Else
                userControlDataGridBANKE.DataGrid.BeginInvoke(New MethodInvoker(AddressOf SelectFirstRowInGrid))
            End If

        Catch ex As Exception
        End Try

        ' A saved layout overrides the sorting and filter settings made above, because
        ' DisplayLayout.Load replaces them.
        UcitajGridLayout()

        ' The window was minimized at the start of Load to hide the build-up; here it becomes a
        ' fixed tool window in select mode and maximized otherwise.
        If Me.m_WorkWithController.SelectRow Then
            Me.WindowState = FormWindowState.Normal
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Else
            Me.WindowState = FormWindowState.Maximized
        End If


    End Sub

    ''' <summary>
    ''' Puts the cursor in the first filter-row cell so the user can start typing a filter in select
    ''' mode; entering and then leaving edit mode leaves that cell active but not in edit mode.
    ''' </summary>
    Private Sub EnterEditModeOnFilter()
        userControlDataGridBANKE.DataGrid.Focus()
        ' Assumes the filter row exists, which depends on the FilterRow UI set in Load; an
        ' exception here is not caught by Load's Try, because the call runs later through
        ' BeginInvoke.
        userControlDataGridBANKE.DataGrid.ActiveCell = userControlDataGridBANKE.DataGrid.Rows.FilterRow.Cells(0)
        userControlDataGridBANKE.DataGrid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, False, False)
        userControlDataGridBANKE.DataGrid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode, False, False)
    End Sub

    ''' <summary>
    ''' Also used by GetSelectedRow when nothing is current, so the user sees a highlighted row
    ''' before the "no row selected" message.
    ''' </summary>
    Private Sub SelectFirstRowInGrid()
        userControlDataGridBANKE.DataGrid.Focus()
        userControlDataGridBANKE.DataGrid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid, False, False)
        ' On an empty grid GetRow returns Nothing, and the check below then skips the selection.
        userControlDataGridBANKE.DataGrid.ActiveRow = userControlDataGridBANKE.DataGrid.GetRow(Infragistics.Win.UltraWinGrid.ChildRow.First)
        If userControlDataGridBANKE.DataGrid.ActiveRow IsNot Nothing Then
            userControlDataGridBANKE.DataGrid.ActiveRow.Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Filters are cleared before the save, so the next opening shows all rows while keeping sort
    ''' order and column sizes.
    ''' </summary>
    Private Sub BANKEWorkWith_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing


        MakniFilter()
        SnimiGridLayout()


        ' A non-modal instance is expected to be an MDI child of frmMain; the cast fails if it has
        ' no parent or a different one.
        If Me.Modal = False Then

            CType(Me.MdiParent, frmMain).m_bPrikazanoBANKE = False

        End If

    End Sub

    ''' <summary>
    ''' Ucitava grid layout iz .lyt fajla
    ''' </summary>
    Private Sub UcitajGridLayout()
        ' Any error while reading the file is ignored and leaves the grid with its defaults.
        Try
            If File.Exists(Application.StartupPath & "\BANKE.lyt") Then
                Using fs As New FileStream(Application.StartupPath & "\BANKE.lyt", FileMode.Open, FileAccess.Read)
                    fs.Seek(0, SeekOrigin.Begin)
                    userControlDataGridBANKE.DataGrid.DisplayLayout.Load(fs)
                End Using
            Else
                ' Without a saved file, only the top band's columns are autosized to the rows
                ' currently visible.
                Dim ce As Infragistics.Win.UltraWinGrid.ColumnEnumerator = userControlDataGridBANKE.DataGrid.DisplayLayout.Bands(0).Columns.GetEnumerator
                While ce.MoveNext()
                    Dim cs As Infragistics.Win.UltraWinGrid.UltraGridColumn = ce.Current
                    cs.PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows, True)
                End While
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Snima layout grida
    ''' </summary>
    Private Sub SnimiGridLayout()
        ' Errors are ignored, so a failed write (for example, no write access to the startup
        ' folder) just leaves the previous file or none.
        Try
            ' FileMode.Create truncates an existing file, so each close fully replaces the stored
            ' layout; PropertyCategories.All saves more than column widths and order.
            Using fs As New FileStream(Application.StartupPath & "\BANKE.lyt", FileMode.Create)
                fs.Seek(0, SeekOrigin.Begin)
                userControlDataGridBANKE.DataGrid.DisplayLayout.Save(fs, Infragistics.Win.UltraWinGrid.PropertyCategories.All)
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Makni filter sa grida
    ''' </summary>
    Private Sub MakniFilter()

        Dim b As Infragistics.Win.UltraWinGrid.UltraGridBand

        ' Clears filters on every band, hidden ones included, not only the visible top band.
        Dim be As Infragistics.Win.UltraWinGrid.BandEnumerator = userControlDataGridBANKE.DataGrid.DisplayLayout.Bands.GetEnumerator
        While be.MoveNext()
            b = be.Current
            b.ColumnFilters.ClearAllFilters()
        End While
    End Sub

    ''' <summary>
    ''' Builds the nesting explorer bar, then control pane, then group pane, then a left-docked
    ''' area, and hands the area to ultraDockManager1; the image list is set so the image indices in
    ''' AddExplorerBarTasks resolve.
    ''' </summary>
    Private Sub LoadDockManager()
        If m_AddTasks Then
            Me.SuspendLayout()

            Dim ultraExplorerBar1 As New UltraExplorerBar()
            ultraExplorerBar1.ImageListLarge = imageListExplorerbar
            ultraExplorerBar1.ImageListSmall = imageListExplorerbar
            ultraExplorerBar1.Name = "ultraExplorerBar1"

            Dim explorerbarContainer1 As DockableControlPane
            Dim groupPane1 As DockableGroupPane
            Dim dockMainArea As DockAreaPane
            ' "Akcije" is the caption shown on the docked pane.
            explorerbarContainer1 = New DockableControlPane("explorerbar2", "Akcije", ultraExplorerBar1)

            groupPane1 = New DockableGroupPane


            groupPane1.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.VerticalSplit
            groupPane1.Panes.Add(explorerbarContainer1)
            groupPane1.Size = New System.Drawing.Size(189, 521)

            dockMainArea = New DockAreaPane(DockedLocation.DockedLeft)
            dockMainArea.Panes.Add(groupPane1)
            dockMainArea.Size = New System.Drawing.Size(194, 521)

            ' After this add, ultraDockManager1 owns the area; DockAreas(0) below refers to it
            ' only if no other area was added earlier.
            Me.ultraDockManager1.DockAreas.Add(dockMainArea)

            ultraExplorerBar1.Dock = System.Windows.Forms.DockStyle.Fill
            ultraExplorerBar1.Visible = True

            ' Dragging is turned off so the task pane stays docked left.
            dockMainArea.DefaultPaneSettings.AllowDragging = Infragistics.Win.DefaultableBoolean.False

            AddExplorerBarTasks(ultraExplorerBar1)
            AddHandler ultraExplorerBar1.ItemClick, AddressOf ultraExplorerBar1_ItemClick
            AddHandler ultraExplorerBar1.MouseDown, AddressOf ultraExplorerBar1_MouseDown

            ' This repeats the no-drag setting through the manager's first dock area.
            Me.ultraDockManager1.DockAreas(0).DefaultPaneSettings.AllowDragging = Infragistics.Win.DefaultableBoolean.False

            Me.ResumeLayout()

        End If
    End Sub


    ''' <summary>
    ''' Opens an empty BANKEForm in insert mode; ForeignKeys receives the parent row from a linked
    ''' list, or Nothing when the list was opened on its own.
    ''' </summary>
    Private Sub Insert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim insertForm As New BANKEForm
        insertForm.BANKEController = New BANKEController
        insertForm.BANKEController.Mode = VallevanMode.Insert
        ' The grid is refilled only after the modal dialog closes and is disposed, so a new record
        ' shows up at once.
        insertForm.BANKEController.ForeignKeys = m_FillByRow


        insertForm.ShowDialog()
        insertForm.Dispose()

        Me.Refresh()
        FillData()
    End Sub

    ''' <summary>
    ''' Works like Insert, but CopyRows with KeysRow asks the edit form to start from the current
    ''' row's values; nothing opens if no row is current.
    ''' </summary>
    Private Sub InsertCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetSelectedRow() Then

            Dim insertForm As New BANKEForm


            insertForm.BANKEController = New BANKEController
            insertForm.BANKEController.Mode = VallevanMode.Insert
            insertForm.BANKEController.ForeignKeys = m_FillByRow
            insertForm.BANKEController.CopyRows = True
            insertForm.BANKEController.KeysRow = m_KeysRow
            insertForm.ShowDialog()
            insertForm.Dispose()

            Me.Refresh()
            FillData()
        End If
    End Sub

    ''' <summary>
    ''' Needs a current row for KeysRow; the grid is refilled even when no dialog opened.
    ''' </summary>
    Private Sub Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetSelectedRow() Then

            Dim updateForm As New BANKEForm

            updateForm.BANKEController = New BANKEController
            updateForm.BANKEController.Mode = VallevanMode.Update
            updateForm.BANKEController.KeysRow = m_KeysRow
            updateForm.ShowDialog()
            updateForm.Dispose()

        End If
        ' Refresh plus FillData run on both paths, so cancelling the dialog still reloads the data
        ' from the source.
        Me.Refresh()
        FillData()
    End Sub

    Private Sub Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetSelectedRow() Then

            Dim deleteForm As New BANKEForm

            deleteForm.BANKEController = New BANKEController
            deleteForm.BANKEController.Mode = VallevanMode.Delete
            deleteForm.BANKEController.KeysRow = m_KeysRow
            deleteForm.ShowDialog()
            deleteForm.Dispose()


        End If
        Me.Refresh()
        FillData()
    End Sub
    ''' <summary>
    ''' FillByPage True asks the grid control to load page by page, while FillAll below sets False
    ''' to load everything; each then refills.
    ''' </summary>
    Private Sub Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        userControlDataGridBANKE.DataGrid.FillByPage = True

        FillData()
    End Sub

    Private Sub FillAll(ByVal sender As System.Object, ByVal e As System.EventArgs)

        userControlDataGridBANKE.DataGrid.FillByPage = False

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
    ''' Returns False and shows a message when CurrentRowIndex is -1; on True, m_KeysRow holds the
    ''' DataView row at that index for the caller to pass on.
    ''' </summary>
    Private Function GetSelectedRow() As Boolean
        Dim rowIndex As Integer = userControlDataGridBANKE.DataGrid.CurrentRowIndex

        ' Example: with the third visible row current, rowIndex is 2 and m_KeysRow becomes
        ' DataView.Item(2).Row.
        If rowIndex <> -1 Then
            m_KeysRow = userControlDataGridBANKE.DataView.Item(rowIndex).Row
            Return True
        Else
            SelectFirstRowInGrid()
            ShowMessage(m_Resources.GetString("NoRowSelected"))
            Return False
        End If

    End Function

    ''' <summary>
    ''' Always uses the "Fill" method of the grid control; only the library's own exception type
    ''' becomes a message, and any other exception goes up to the caller.
    ''' </summary>
    Overridable Sub FillData()


        Try

            userControlDataGridBANKE.FillMethod = "Fill"
            userControlDataGridBANKE.Fill()

        Catch exc As ValleVan.Exception

            ShowMessage(exc.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Prefers the super-type column name when the parent row's table has it, and otherwise reads
    ''' fieldName; m_FillByRow must be set, or the call throws.
    ''' </summary>
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object

        If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return m_FillByRow(fieldSuperTypeName)
        Else
            Return m_FillByRow(fieldName)
        End If

    End Function


    ''' <summary>
    ''' Closing after a choice lets a ShowDialog caller read the row from RowSelected or from the
    ''' controller's FormState.KeysRow; with no current row the form stays open.
    ''' </summary>
    Private Sub SelectRowEvent()
        Dim rowIndex As Integer = userControlDataGridBANKE.DataGrid.CurrentRowIndex

        If rowIndex <> -1 Then
            Dim keysRow As DataRow

            keysRow = userControlDataGridBANKE.DataView.Item(rowIndex).Row

            ' FormState is taken from the controller, so the caller that supplied the controller
            ' sees KeysRow there as well.
            Dim langState As FormState = Me.WorkWithController.FormState
            langState.KeysRow = keysRow
            m_RowSelected = keysRow

            Close()
        Else

            ShowMessage(m_Resources.GetString("NoRowSelected"))

        End If

    End Sub

    ''' <summary>
    ''' Opens the grid's own print preview of the current rows, with filters and sorting applied.
    ''' </summary>
    Private Sub Print(ByVal sender As System.Object, ByVal e As System.EventArgs)
        userControlDataGridBANKE.DataGrid.PrintPreview()
    End Sub

    ''' <summary>
    ''' Save grid data to excel document
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub SaveToExcel(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The file is written only after OK; cancelling the dialog does nothing but dispose it.
        Dim fileDialog As New SaveFileDialog
        fileDialog.DefaultExt = "xls"
        fileDialog.Filter = "Excel file (*.xls)|*.xls"
        Dim dialogResult As DialogResult = fileDialog.ShowDialog()

        If dialogResult = DialogResult.OK Then
            Dim UltraGridExcelExporter As New UltraGridExcelExporter
            UltraGridExcelExporter.Export(userControlDataGridBANKE.DataGrid, fileDialog.FileName)
            ' Opens the exported file with whatever program the shell links to .xls files.
            System.Diagnostics.Process.Start(fileDialog.FileName)
        End If
        fileDialog.Dispose()
    End Sub


    ''' <summary>
    ''' An information-style box, titled with m_FrameworkDescription, used for the no-row notice and
    ''' data-load errors.
    ''' </summary>
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub

#Region "KeyCode Control "
    ''' <summary>
    ''' Recorded so ItemClick can tell left clicks from other buttons.
    ''' </summary>
    Private Sub ultraExplorerBar1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        m_LastMouseDown = e.Button
    End Sub
    ''' <summary>
    ''' Handlers wired only on the standalone bar from Load; key presses there go to the same
    ''' shortcuts as the form.
    ''' </summary>
    Private Sub ultraExplorerBar1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' If form is an MDI child and form is not active in MDI container, dont execute this code
        If Not Me.MdiParent Is Nothing AndAlso Me.MdiParent.ActiveMdiChild IsNot Me Then Exit Sub
        If userControlDataGridBANKE.DataGrid.GridLoading Then Exit Sub

        KeyDownEvents(sender, e)
    End Sub
    ''' <summary>
    ''' Item Tag strings select the command; unknown tags and non-string tags are ignored.
    ''' </summary>
    Private Sub ultraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs)

        ' If form is an MDI child and form is not active in MDI container, dont execute this code
        If Not Me.MdiParent Is Nothing AndAlso Me.MdiParent.ActiveMdiChild IsNot Me Then Exit Sub
        If userControlDataGridBANKE.DataGrid.GridLoading Then Exit Sub

        ' Activations that do not follow a left mouse press, including any before the first press
        ' when the field is still None, do nothing.
        If m_LastMouseDown = Windows.Forms.MouseButtons.Left Then

            If TypeOf e.Item.Tag Is String Then
                Dim tagString As String = CStr(e.Item.Tag)

                Select Case tagString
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


                    ' Opens the RADNIK list filtered by the current bank: FillByIDBANKE plus the
                    ' selected row as FillByRow, which that list passes as ForeignKeys on insert.
                    Case "RADNIK"

                        If GetSelectedRow() Then
                            Dim linkedForm As New RADNIKWorkWith
                            linkedForm.WorkWithController.FillByMethod = "FillByIDBANKE"
                            linkedForm.WorkWithController.FillByRow = m_KeysRow

                            ' Inside an MDI parent the linked list opens as a non-modal sibling
                            ' child, added to the parent's container when it has a Site.
                            If Not Me.MdiParent Is Nothing Then
                                linkedForm.MdiParent = Me.MdiParent
                                If Me.MdiParent.Site IsNot Nothing Then Me.MdiParent.Site.Container.Add(linkedForm)
                                linkedForm.Show()
                            Else
                                ' Without an MDI parent it opens modally with its own docked task
                                ' pane and is disposed when closed.
                                linkedForm.WorkWithController.AddTasks = True
                                linkedForm.ShowDialog()
                                linkedForm.Dispose()
                            End If
                        End If



                End Select
            End If
        End If
    End Sub
    ''' <summary>
    ''' Needs both an active row and an active cell, so a double-click on a header or the filter
    ''' area does not open an update.
    ''' </summary>
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)

        If userControlDataGridBANKE.DataGrid.GridLoading Then Exit Sub
        If userControlDataGridBANKE.DataGrid.ActiveRow IsNot Nothing AndAlso userControlDataGridBANKE.DataGrid.ActiveCell IsNot Nothing Then
            Update_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Delete runs through Delete_Click's confirmation form, then row 0 is activated again; Enter
    ''' selects in select mode and updates otherwise, matching the update task labels.
    ''' </summary>
    Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If userControlDataGridBANKE.DataGrid.GridLoading Then Exit Sub

        If e.KeyCode = Keys.Delete Then
            Delete_Click(sender, e)
            DataGrid_SetFocus()
        ElseIf e.KeyCode = Keys.Enter Then
            ' Select_Click closes the form when a row is current, so no refocus follows on this
            ' path.
            If m_SelectRow Then
                Select_Click(sender, e)
            Else
                Update_Click(sender, e)
                userControlDataGridBANKE.Focus()
            End If
        End If
    End Sub

    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        KeyDownEvents(sender, e)
    End Sub

    ''' <summary>
    ''' Insert alone inserts and Ctrl+Insert copies; Insert with any other modifier runs neither but
    ''' still refocuses the grid control.
    ''' </summary>
    Private Sub KeyDownEvents(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If userControlDataGridBANKE.DataGrid.GridLoading Then Exit Sub

        ' Every branch but F4 focuses the user control afterwards; F4 activates row 0 instead.
        If e.KeyCode = Keys.Insert Then
            If e.Modifiers = Keys.None Then
                Insert_Click(sender, e)
            ElseIf e.Modifiers = Keys.Control Then
                InsertCopy_Click(sender, e)
            End If
            userControlDataGridBANKE.Focus()

        ElseIf e.KeyCode = Keys.F2 Then
            Update_Click(sender, e)
            userControlDataGridBANKE.Focus()

        ElseIf e.KeyCode = Keys.F4 Then
            Print(sender, e)
            DataGrid_SetFocus()
        ElseIf e.KeyCode = Keys.F12 Then
            SaveToExcel(Nothing, Nothing)
            userControlDataGridBANKE.Focus()
        End If
    End Sub

    'relacija obrnuta za exit sa Escape
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Escape closes the form on both normal and system key-down messages and returns True so
        ' the key is consumed; other keys go to the base handling.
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

#End Region


#Region "Grid Focus "

    ''' <summary>
    ''' Activates the first row only when there is at least one, leaving an empty grid alone.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
        ' set first element of grid to active element
        If userControlDataGridBANKE.DataGrid.Rows.Count > 0 AndAlso userControlDataGridBANKE.DataGrid.Rows(0) IsNot Nothing Then
            userControlDataGridBANKE.DataGrid.Rows(0).Activate()
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Any explorer bar can be passed in; its groups are replaced, not added to, so repeated calls
    ''' from Activated do not duplicate items.
    ''' </summary>
    Public Sub AddExplorerBarTasks(ByVal ultraExplorerBarExtern As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar)

        Dim Tasks As New UltraExplorerBarGroup
        Tasks.Text = m_Resources.GetString("Tasks")

        Dim itemSelect As New UltraExplorerBarItem
        itemSelect.Tag = "SEL"
        itemSelect.Text = m_Resources.GetString("toolSelect")
        ' The Select item is always added but shown only in select mode, so the Tasks group has
        ' the same item order in both modes.
        itemSelect.Visible = False
        Tasks.Items.Add(itemSelect)
        If m_SelectRow = True Then
            itemSelect.Visible = True
            itemSelect.Settings.AppearancesSmall.Appearance.Image = 4
            itemSelect.Settings.AppearancesLarge.Appearance.Image = 4
        End If
        Dim itemInsert As New UltraExplorerBarItem
        itemInsert.Tag = "INS"
        itemInsert.Text = "Insert - " & m_Resources.GetString("toolInsert")
        Tasks.Items.Add(itemInsert)
        itemInsert.Settings.AppearancesSmall.Appearance.Image = 0
        itemInsert.Settings.AppearancesLarge.Appearance.Image = 0

        Dim itemCopy As New UltraExplorerBarItem
        itemCopy.Tag = "ICO"
        itemCopy.Text = m_Resources.GetString("toolCopy")
        Tasks.Items.Add(itemCopy)
        itemCopy.Settings.AppearancesSmall.Appearance.Image = 12
        itemCopy.Settings.AppearancesLarge.Appearance.Image = 12

        Dim itemUpdate As New UltraExplorerBarItem
        itemUpdate.Tag = "UPD"
        ' In select mode Enter selects, so the update item shows F2 as its key there and Enter
        ' otherwise.
        If Me.WorkWithController.SelectRow Then
            itemUpdate.Text = "F2 - " & m_Resources.GetString("toolUpdate")
        Else
            itemUpdate.Text = "Enter - " & m_Resources.GetString("toolUpdate")
        End If
        Tasks.Items.Add(itemUpdate)
        itemUpdate.Settings.AppearancesSmall.Appearance.Image = 1
        itemUpdate.Settings.AppearancesLarge.Appearance.Image = 1

        Dim itemDelete As New UltraExplorerBarItem
        itemDelete.Tag = "DLT"
        itemDelete.Text = "Delete - " & m_Resources.GetString("toolDelete")

        Tasks.Items.Add(itemDelete)
        itemDelete.Settings.AppearancesSmall.Appearance.Image = 2
        itemDelete.Settings.AppearancesLarge.Appearance.Image = 2


        Dim itemPrint As New UltraExplorerBarItem
        itemPrint.Tag = "PRN"
        itemPrint.Text = "F4 - " & m_Resources.GetString("toolPrint")
        Tasks.Items.Add(itemPrint)
        itemPrint.Settings.AppearancesSmall.Appearance.Image = 5
        itemPrint.Settings.AppearancesLarge.Appearance.Image = 5


        Dim ImportExport As New UltraExplorerBarGroup
        ImportExport.Text = m_Resources.GetString("toolImportExport")

        Dim itemSaveExcel As New UltraExplorerBarItem
        itemSaveExcel.Tag = "SAX"
        itemSaveExcel.Text = "F12 - " & m_Resources.GetString("toolSaveExcel")
        ImportExport.Items.Add(itemSaveExcel)
        itemSaveExcel.Settings.AppearancesSmall.Appearance.Image = 8
        itemSaveExcel.Settings.AppearancesLarge.Appearance.Image = 8


        ' Clear then AddRange keeps exactly the two groups, Tasks and the import/export group, on
        ' the bar.
        ultraExplorerBarExtern.Groups.Clear()
        ultraExplorerBarExtern.Groups.AddRange(New UltraExplorerBarGroup() {Tasks, ImportExport})

        ' Remembering the bar lets Activated rebuild the same items later, whichever of the two
        ' load paths created it.
        ultraExplorerWorkWith = ultraExplorerBarExtern
    End Sub

    ''' <summary>
    ''' Rebuilds the task groups on the stored bar each time the form is activated, which does
    ''' nothing if no bar was built.
    ''' </summary>
    Private Sub BANKEWorkWith_Activated(ByVal sender As Object, ByVal e As System.EventArgs)

        ' add tasks-- as window change focus then navigation explorer bar should be focused.
        If ultraExplorerWorkWith IsNot Nothing Then
            AddExplorerBarTasks(ultraExplorerWorkWith)
        End If

    End Sub
End Class
