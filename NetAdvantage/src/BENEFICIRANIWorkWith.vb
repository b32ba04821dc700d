' Shows the Beneficirani records in a read-only grid, either as a general browse window or, in
' select mode, as a picker that returns the chosen row through RowSelected and the controller's
' FormState. Settings are copied from the WorkWithController when the form loads, so callers
' configure it between construction and Show. Records are never edited in the grid: insert, copy,
' update and delete each open a modal BENEFICIRANIForm with a new controller, then refill the
' grid. Commands come from explorer-bar items dispatched by their Tag string, from grid and form
' key handlers, and from ProcessCmdKey for Escape. The grid layout is saved to a file beside the
' executable on close and reloaded on the next load.
Option Explicit On

Imports Infragistics.Win.UltraWinGrid

Public Class BENEFICIRANIWorkWith
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Button of the most recent mouse press on the explorer bar; ItemClick acts only when this is
    ''' the left button, so right-button clicks on items are ignored.
    ''' </summary>
    Private m_LastMouseDown As MouseButtons

    'Form Level String variable to store "Framework Description" value at run time.
    Private m_FrameworkDescription As String

    'Frame booleanproperty values to "Private" variables.
    Private m_SelectRow As Boolean
    Private m_AddTasks As Boolean

    ' Store the row that is selected and then the form is closed
    Private m_RowSelected As System.Data.DataRow

    ''' <summary>
    ''' Row captured by GetSelectedRow and passed as KeysRow to the edit form, or as FillByRow to
    ''' the child RADNIK browser.
    ''' </summary>
    Private m_KeysRow As System.Data.DataRow

    ' To store information about table and previous and actual master row
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Master row set by a parent browser for filtered use; Insert and InsertCopy pass it as
    ''' ForeignKeys, and it stays Nothing when no parent supplied one.
    ''' </summary>
    Private m_FillByRow As System.Data.DataRow

    ' WorkWithController object
    Private m_WorkWithController As New WorkWithController

    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance

    Private WithEvents ultraExplorerWorkWith As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar

    ''' <summary>
    ''' Tasks are always docked for a form built with this constructor; select mode stays off unless
    ''' set later on the controller.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        InitializeComponent()
        m_WorkWithController.AddTasks = True


    End Sub

    ''' <summary>
    ''' Same as the default constructor, but bSelectMode makes the form a picker: double-click and
    ''' Enter select a row and close the form instead of opening it for update.
    ''' </summary>
    Public Sub New(ByVal bSelectMode As Boolean)
        MyBase.New()

        InitializeComponent()
        m_WorkWithController.AddTasks = True
        m_WorkWithController.SelectRow = bSelectMode


    End Sub

#Region "WorkWithController"

    Public Property WorkWithController() As WorkWithController
        Get
            Return m_WorkWithController
        End Get
        Set(ByVal Value As WorkWithController)
            m_WorkWithController = Value
        End Set
    End Property

#End Region

    ' Return the row that the user selected, this is the first parameter of the WorkWith
    Public Overridable Property RowSelected() As System.Data.DataRow
        Get
            Return m_RowSelected
        End Get
        Set(ByVal Value As System.Data.DataRow)
            m_RowSelected = Value
        End Set
    End Property

    ''' <summary>
    ''' Copies controller settings into fields first, because LoadDockManager, AddExplorerBarTasks
    ''' and the key handlers read the fields rather than the controller. The window stays minimized
    ''' while it is being built and gets its final state only at the end.
    ''' </summary>
    Private Sub BENEFICIRANIWorkWith_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.WindowState = FormWindowState.Minimized

        m_SelectRow = Me.WorkWithController.SelectRow
        m_AddTasks = Me.WorkWithController.AddTasks

        ' If you use filtered workwith you reach this codes
        m_FillByMethod = Me.WorkWithController.FillByMethod
        m_FillByRow = Me.WorkWithController.FillByRow

        Dim ultraExplorerBar1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        ' Without docked tasks, a bar is still built off-screen so AddExplorerBarTasks stores it
        ' in ultraExplorerWorkWith and its events are wired.
        If Not m_AddTasks Then
            ultraExplorerBar1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar

            AddHandler ultraExplorerBar1.ItemClick, AddressOf ultraExplorerBar1_ItemClick
            AddHandler ultraExplorerBar1.MouseDown, AddressOf ultraExplorerBar1_MouseDown
            AddHandler ultraExplorerBar1.KeyDown, AddressOf ultraExplorerBar1_KeyDown
            AddExplorerBarTasks(ultraExplorerBar1)
        End If

        LoadDockManager()

        ' Also used as the caption of every MessageBox shown by ShowMessage.
        m_FrameworkDescription = "Beneficirani radni staž"
        ' Doubleclick row event management differs for selection or general workwith
        If m_SelectRow Then
            Me.Text = "  Beneficirani radni staž" & ": " & m_Resources.GetString("Select")
            AddHandler Me.userControlDataGridBENEFICIRANI.DataGrid.DoubleClickRow, AddressOf Select_Double_Click
        Else
            Me.Text = "  Beneficirani radni staž"

            AddHandler Me.userControlDataGridBENEFICIRANI.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If

        'Workwith grid is read-only: no new record, no deletion, no update in place.
        AddHandler Me.userControlDataGridBENEFICIRANI.DataGrid.KeyDown, AddressOf DataGrid_KeyDown
        Me.userControlDataGridBENEFICIRANI.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridBENEFICIRANI.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridBENEFICIRANI.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.userControlDataGridBENEFICIRANI.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.userControlDataGridBENEFICIRANI.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.userControlDataGridBENEFICIRANI.DataGrid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Me.userControlDataGridBENEFICIRANI.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Horizontal

        Dim i As Integer

        ' Starts at 1 so only band 0 stays visible; with a single band the loop body does not run.
        For i = 1 To Me.userControlDataGridBENEFICIRANI.DataGrid.DisplayLayout.Bands.Count - 1
            Me.userControlDataGridBENEFICIRANI.DataGrid.DisplayLayout.Bands(i).Hidden = True
        Next

        FillData()
        ' BeginInvoke defers the focus work until the grid has been filled and the load messages
        ' have been handled.
        Try
            If m_SelectRow Then
                Me.userControlDataGridBENEFICIRANI.DataGrid.BeginInvoke(New MethodInvoker(AddressOf EnterEditModeOnFilter))
            Else
                Me.userControlDataGridBENEFICIRANI.DataGrid.BeginInvoke(New MethodInvoker(AddressOf SelectFirstRowInGrid))
            End If
        Catch ex As Exception
            'Ignore errors otherwise trying to activate row in an empty grid throws unhandled exception
        End Try

        'ovo je dodano zbog pamcenja layouta grida
        UcitajGridLayout()

        ' Select mode shows a fixed tool window at normal size; a browse window fills its parent.
        If Me.WorkWithController.SelectRow = True Then
            Me.WindowState = FormWindowState.Normal
            Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
        Else
            Me.WindowState = FormWindowState.Maximized
        End If

    End Sub

    ''' <summary>
    ''' Relies on the filter row enabled in Load; entering and leaving edit mode on its first cell
    ''' leaves focus on the filter row so the user can start filtering.
    ''' </summary>
    Private Sub EnterEditModeOnFilter()
        Me.userControlDataGridBENEFICIRANI.DataGrid.Focus()
        Me.userControlDataGridBENEFICIRANI.DataGrid.ActiveCell = Me.userControlDataGridBENEFICIRANI.DataGrid.Rows.FilterRow.Cells(0)
        Me.userControlDataGridBENEFICIRANI.DataGrid.PerformAction(UltraGridAction.EnterEditMode, False, False)
        Me.userControlDataGridBENEFICIRANI.DataGrid.PerformAction(UltraGridAction.ExitEditMode, False, False)
    End Sub

    Private Sub SelectFirstRowInGrid()
        Me.userControlDataGridBENEFICIRANI.DataGrid.Focus()
        Me.userControlDataGridBENEFICIRANI.DataGrid.PerformAction(UltraGridAction.FirstRowInGrid, False, False)
        ' GetRow returns Nothing on an empty grid, so the row is selected only after the null
        ' check.
        Me.userControlDataGridBENEFICIRANI.DataGrid.ActiveRow = Me.userControlDataGridBENEFICIRANI.DataGrid.GetRow(ChildRow.First)
        If Me.userControlDataGridBENEFICIRANI.DataGrid.ActiveRow Is Nothing = False Then
            Me.userControlDataGridBENEFICIRANI.DataGrid.ActiveRow.Selected = True
        End If
    End Sub


    ''' <summary>
    ''' Filters are cleared before the layout is saved, so the saved layout is taken from an
    ''' unfiltered grid.
    ''' </summary>
    Private Sub BENEFICIRANIWorkWith_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        MakniFilter()
        SnimiGridLayout()

        If Not Me.Modal Then
            ' Only a non-modal form is an MDI child, so only then is the parent's
            ' m_bPrikazanoBENEFICIRANI flag cleared.
            CType(Me.MdiParent, frmMain).m_bPrikazanoBENEFICIRANI = False
        End If
    End Sub

    ''' <summary>
    ''' Reads the layout written by SnimiGridLayout; when no file exists, band 0 columns are
    ''' auto-sized to the visible rows instead. Any error leaves the grid as it is.
    ''' </summary>
    Private Sub UcitajGridLayout()
        Try
            If System.IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\BENEFICIRANI.lyt") Then
                Using fsInput As New System.IO.FileStream(System.Windows.Forms.Application.StartupPath & "\BENEFICIRANI.lyt", System.IO.FileMode.Open, System.IO.FileAccess.Read)
                    fsInput.Seek(0, System.IO.SeekOrigin.Begin)
                    Me.userControlDataGridBENEFICIRANI.DataGrid.DisplayLayout.Load(fsInput)
                End Using
            Else
                Dim c As Infragistics.Win.UltraWinGrid.UltraGridColumn
                For Each c In Me.userControlDataGridBENEFICIRANI.DataGrid.DisplayLayout.Bands(0).Columns
                    c.PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows, True)
                Next
            End If
        Catch ex As Exception
            'Nista
        End Try
    End Sub

    Private Sub SnimiGridLayout()

        ' Read back by UcitajGridLayout on the next Load.
        Try
            ' FileMode.Create overwrites an existing layout file; errors are swallowed so closing
            ' never fails here.
            Using fsInput As New System.IO.FileStream(System.Windows.Forms.Application.StartupPath & "\BENEFICIRANI.lyt", System.IO.FileMode.Create)
                fsInput.Seek(0, System.IO.SeekOrigin.Begin)
                Me.userControlDataGridBENEFICIRANI.DataGrid.DisplayLayout.Save(fsInput, Infragistics.Win.UltraWinGrid.PropertyCategories.All)
            End Using
        Catch ex As Exception
        End Try

    End Sub

    Private Sub MakniFilter()
        Dim oBand As Infragistics.Win.UltraWinGrid.UltraGridBand

        For Each oBand In Me.userControlDataGridBENEFICIRANI.DataGrid.DisplayLayout.Bands

            oBand.ColumnFilters.ClearAllFilters()

        Next

    End Sub


    ''' <summary>
    ''' Builds a left-docked, non-draggable pane titled "Akcije" holding a new explorer bar filled
    ''' by AddExplorerBarTasks; it does nothing when tasks are disabled.
    ''' </summary>
    Private Sub LoadDockManager()

        If m_AddTasks Then
            Me.SuspendLayout()
            Dim dockAreaPane As Infragistics.Win.UltraWinDock.DockAreaPane

            ' Tasks
            Dim ultraExplorerBar1 As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
            ultraExplorerBar1.ImageListLarge = imageListExplorerbar
            ultraExplorerBar1.ImageListSmall = imageListExplorerbar
            ultraExplorerBar1.Name = "ultraExplorerBar1"

            Dim explorerbar2 As New Infragistics.Win.UltraWinDock.DockableControlPane("explorerbar2", "Akcije", ultraExplorerBar1)
            Dim dockableGroupExplorerbar As New Infragistics.Win.UltraWinDock.DockableGroupPane()

            dockableGroupExplorerbar.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.TabGroup
            dockableGroupExplorerbar.Panes.Add(explorerbar2)
            dockableGroupExplorerbar.Size = New System.Drawing.Size(189, 521)

            dockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft)
            dockAreaPane.Panes.Add(dockableGroupExplorerbar)
            dockAreaPane.Size = New System.Drawing.Size(194, 521)
            ultraDockManager1.DockAreas.Add(dockAreaPane)

            ultraExplorerBar1.Dock = System.Windows.Forms.DockStyle.Fill
            ultraExplorerBar1.Visible = True

            dockAreaPane.DefaultPaneSettings.AllowDragging = Infragistics.Win.DefaultableBoolean.False
            AddExplorerBarTasks(ultraExplorerBar1)
            AddHandler ultraExplorerBar1.ItemClick, AddressOf ultraExplorerBar1_ItemClick
            AddHandler ultraExplorerBar1.MouseDown, AddressOf ultraExplorerBar1_MouseDown
            ' Applies to the first dock area in the manager's collection.
            ultraDockManager1.DockAreas.Item(0).DefaultPaneSettings.AllowDragging = Infragistics.Win.DefaultableBoolean.False
            Me.ResumeLayout()
        End If
    End Sub

    ''' <summary>
    ''' Opens the edit form modally in insert mode; once the dialog returns it is disposed and the
    ''' grid is refilled so the new record appears.
    ''' </summary>
    Private Sub Insert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frmBENEFICIRANI As New BENEFICIRANIForm
        frmBENEFICIRANI.BENEFICIRANIController = New BENEFICIRANIController
        frmBENEFICIRANI.BENEFICIRANIController.Mode = VallevanMode.Insert

        'to fill foreignkeys we have to pass row information
        frmBENEFICIRANI.BENEFICIRANIController.ForeignKeys = m_FillByRow

        frmBENEFICIRANI.ShowDialog()

        frmBENEFICIRANI.Dispose()
        Me.Refresh()

        ' ReFill data so new record is on DataSource
        FillData()
    End Sub

    ''' <summary>
    ''' Requires a selected row: GetSelectedRow fills m_KeysRow, which the edit form receives
    ''' together with CopyRows so the new record starts from the selected one.
    ''' </summary>
    Private Sub InsertCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetSelectedRow() Then
            Dim frmBENEFICIRANI As New BENEFICIRANIForm
            frmBENEFICIRANI.BENEFICIRANIController = New BENEFICIRANIController
            frmBENEFICIRANI.BENEFICIRANIController.Mode = VallevanMode.Insert

            'to fill foreignkeys we have to pass row information
            frmBENEFICIRANI.BENEFICIRANIController.ForeignKeys = m_FillByRow
            frmBENEFICIRANI.BENEFICIRANIController.CopyRows = True   'omoguceno je kopiranje zapisa
            frmBENEFICIRANI.BENEFICIRANIController.KeysRow = m_KeysRow
            frmBENEFICIRANI.ShowDialog()

            frmBENEFICIRANI.Dispose()
            Me.Refresh()
            ' ReFill data so new record is on DataSource
            FillData()
        End If
    End Sub

    ''' <summary>
    ''' The dialog opens only when a row is selected, but the grid is refilled in every case.
    ''' </summary>
    Private Sub Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetSelectedRow() Then
            Dim frmBENEFICIRANI As BENEFICIRANIForm
            frmBENEFICIRANI = New BENEFICIRANIForm
            frmBENEFICIRANI.BENEFICIRANIController = New BENEFICIRANIController
            frmBENEFICIRANI.BENEFICIRANIController.Mode = VallevanMode.Update
            frmBENEFICIRANI.BENEFICIRANIController.KeysRow = m_KeysRow
            frmBENEFICIRANI.ShowDialog()
            frmBENEFICIRANI.Dispose()
        End If
        Me.Refresh()
        ' ReFill data so new record is on DataSource
        FillData()
    End Sub

    ''' <summary>
    ''' Delete is confirmed and carried out by the edit form in delete mode; this method only
    ''' supplies the key row and refills afterwards.
    ''' </summary>
    Private Sub Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If GetSelectedRow() Then
            Dim frmBENEFICIRANI As BENEFICIRANIForm

            frmBENEFICIRANI = New BENEFICIRANIForm
            frmBENEFICIRANI.BENEFICIRANIController = New BENEFICIRANIController
            frmBENEFICIRANI.BENEFICIRANIController.Mode = VallevanMode.Delete
            frmBENEFICIRANI.BENEFICIRANIController.KeysRow = m_KeysRow
            frmBENEFICIRANI.ShowDialog()
            frmBENEFICIRANI.Dispose()
        End If

        Me.Refresh()
        ' ReFill data so new record is on DataSource
        FillData()
    End Sub

    ''' <summary>
    ''' Refresh reloads in pages, while FillAll turns paging off before reloading everything.
    ''' </summary>
    Private Sub Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.userControlDataGridBENEFICIRANI.DataGrid.FillByPage = True
        FillData()
    End Sub
    Private Sub FillAll(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.userControlDataGridBENEFICIRANI.DataGrid.FillByPage = False
        FillData()
    End Sub

    Private Sub Select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SelectRowEvent()
    End Sub

    Private Sub Select_Double_Click(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        SelectRowEvent()
    End Sub

    Private Sub Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub


    ''' <summary>
    ''' CurrentRowIndex indexes the user control's DataView; -1 means no current row. On failure the
    ''' first row is activated and a message shown, so the next attempt has a row.
    ''' </summary>
    Private Function GetSelectedRow() As Boolean
        ' If there is any selected row returns its values,
        ' otherwise displays a message and values returned are nothing
        Dim rowIndex As Integer
        Dim row As System.Data.DataRow

        rowIndex = Me.userControlDataGridBENEFICIRANI.DataGrid.CurrentRowIndex
        If rowIndex <> -1 Then
            row = Me.userControlDataGridBENEFICIRANI.DataView(rowIndex).Row
            m_KeysRow = row
            Return True
        Else
            SelectFirstRowInGrid()
            ShowMessage(m_Resources.GetString("NoRowSelected"))
            Return False
        End If
    End Function

    ''' <summary>
    ''' Every CRUD handler, Refresh and FillAll ends here, so the grid always reloads through the
    ''' same "Fill" method.
    ''' </summary>
    Public Overridable Sub FillData()

        Try
            ' Loads through the grid's "Fill" method. Only Vallevan.Exception is caught and shown,
            ' and anything else reaches the caller.
            Me.userControlDataGridBENEFICIRANI.FillMethod = "Fill"
            Me.userControlDataGridBENEFICIRANI.Fill()
        Catch ex As Vallevan.Exception
            ShowMessage(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Example: if m_FillByRow's table has a column named fieldSuperTypeName, that column's value
    ''' is returned; otherwise the fieldName column is read, which throws if it is also absent.
    ''' </summary>
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object

        ' Parent name row passed to form could be "SuperTypeName" or real table name "fieldName"
        If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return m_FillByRow.Item(fieldSuperTypeName)
        Else
            Return m_FillByRow.Item(fieldName)
        End If

    End Function

#Region "Grid events"

    ''' <summary>
    ''' The chosen row reaches the caller both through the controller's FormState.KeysRow and
    ''' through RowSelected, which stay readable after Close.
    ''' </summary>
    Private Sub SelectRowEvent()
        Dim intRowIndex As Integer
        Dim row As System.Data.DataRow

        intRowIndex = Me.userControlDataGridBENEFICIRANI.DataGrid.CurrentRowIndex

        If intRowIndex <> -1 Then
            row = Me.userControlDataGridBENEFICIRANI.DataView(intRowIndex).Row


            'Retrieve the state of the form through the controller.
            Dim frmState As FormState
            frmState = Me.WorkWithController.FormState

            'Store the row of the form
            frmState.KeysRow = row

            ' Set the value of the selected row
            m_RowSelected = row

            ' In choose mode, user does not have to press close button
            Me.Close()
        Else

            ' Display message
            ShowMessage(m_Resources.GetString("NoRowSelected"))
        End If
    End Sub
    Private Sub Print(ByVal sender As Object, ByVal e As System.EventArgs)

        Me.userControlDataGridBENEFICIRANI.DataGrid.PrintPreview()

    End Sub
    ''' <summary>
    ''' The exported file is opened with its associated program through the shell right after
    ''' export; the dialog is disposed whether or not the user confirmed.
    ''' </summary>
    Private Sub SaveToExcel(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim dlg As New SaveFileDialog

        dlg.DefaultExt = "xls"
        dlg.Filter = "Excel file (*.xls)|*.xls"

        If dlg.ShowDialog = DialogResult.OK Then
            Dim excelExport As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter

            excelExport.Export(Me.userControlDataGridBENEFICIRANI.DataGrid, dlg.FileName)
            System.Diagnostics.Process.Start(dlg.FileName)
        End If
        dlg.Dispose()

    End Sub
    Private Sub ShowMessage(ByVal msg As String)

        System.Windows.Forms.MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Private Sub ultraExplorerBar1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        m_LastMouseDown = e.Button
    End Sub
    ''' <summary>
    ''' Key presses are ignored unless this form is the active MDI child and the grid is not
    ''' loading, the same guards ItemClick uses.
    ''' </summary>
    Private Sub ultraExplorerBar1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        If Not (Me.MdiParent Is Nothing) Then
            If Not Me.MdiParent.ActiveMdiChild Is Me Then
                Exit Sub
            End If
        End If

        ' Datagrid is being filled
        If Me.userControlDataGridBENEFICIRANI.DataGrid.GridLoading = True Then
            Exit Sub
        End If

        KeyDownEvents(sender, e)
    End Sub
    Private Sub ultraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs)
        Dim tag As String
        If Not (Me.MdiParent Is Nothing) Then
            If Not Me.MdiParent.ActiveMdiChild Is Me Then
                Exit Sub
            End If
        End If

        ' Datagrid is being filled
        If Me.userControlDataGridBENEFICIRANI.DataGrid.GridLoading = True Then
            Exit Sub
        End If

        ' Combined with the MouseDown handler, a click counts only when the left button was
        ' pressed last.
        If m_LastMouseDown <> MouseButtons.Left Then Exit Sub
        ' If is click but undeolined a right menu
        If Not TypeOf (e.Item.Tag) Is String Then
            Exit Sub
        End If

        tag = CType(e.Item.Tag, String)
        Select Case tag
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
            ' Opens the RADNIK browser filtered by the selected record: FillByMethod and FillByRow
            ' are set before Show so its Load picks them up.
            Case "RADNIK"
                Dim objWorkWithChild As RADNIKWorkWith ' the object to hold it

                'In order to fill the details, get the selected row of the form

                If GetSelectedRow() = False Then
                    'No row selected or it is lost...
                    Exit Sub
                End If

                objWorkWithChild = New RADNIKWorkWith
                objWorkWithChild.WorkWithController.FillByMethod = "FillByIDBENEFICIRANI"
                objWorkWithChild.WorkWithController.FillByRow = m_KeysRow

                ' Inside an MDI parent the child opens non-modally beside this form; otherwise it
                ' runs as a modal dialog with its own docked tasks and is disposed when closed.
                If Not Me.MdiParent Is Nothing Then
                    objWorkWithChild.MdiParent = Me.MdiParent
                    If Me.MdiParent.Site IsNot Nothing Then Me.MdiParent.Site.Container.Add(objWorkWithChild)
                    objWorkWithChild.Show()
                Else
                    objWorkWithChild.WorkWithController.AddTasks = True
                    objWorkWithChild.ShowDialog()
                    objWorkWithChild.Dispose()
                End If
            Case Else
                'do nothing
        End Select

    End Sub

    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        'Start to edit the current selected row.
        If Me.userControlDataGridBENEFICIRANI.DataGrid.GridLoading = True Then
            Exit Sub
        End If
        ' Update opens only when both an active row and an active cell exist.
        If Not Me.userControlDataGridBENEFICIRANI.DataGrid.ActiveRow Is Nothing AndAlso _
            Not Me.userControlDataGridBENEFICIRANI.DataGrid.ActiveCell Is Nothing Then
            Update_Click(sender, e)
        End If

    End Sub

    Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Datagrid is being filled
        If Me.userControlDataGridBENEFICIRANI.DataGrid.GridLoading = True Then
            Exit Sub
        End If

        ' After a delete the first row is activated so the grid keeps a current row for the next
        ' command.
        If e.KeyCode = Keys.Delete Then
            Delete_Click(sender, e)

            DataGrid_SetFocus()
        ElseIf e.KeyCode = Keys.Enter Then
            ' If it is select mode, row is selected else starts to  edit the row.
            If m_SelectRow Then
                Select_Click(sender, e)
            Else
                Update_Click(sender, e)
                Me.userControlDataGridBENEFICIRANI.Focus()
            End If
        End If

    End Sub
#End Region


    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        KeyDownEvents(sender, e)
    End Sub
    ''' <summary>
    ''' Shared by the form and the explorer bar. Insert with any modifier other than none or Ctrl
    ''' does nothing, but focus is still moved to the grid control.
    ''' </summary>
    Private Sub KeyDownEvents(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Datagrid is being filled
        If Me.userControlDataGridBENEFICIRANI.DataGrid.GridLoading = True Then
            Exit Sub
        End If

        ' Workwith shortcuts:
        ' Insert:new row
        ' Ctrl Insert:copy the current row
        ' F2:Edit the current selected row
        ' F4:printing
        ' F12:Export to excel
        If e.KeyCode = Keys.Insert Then

            If e.Modifiers = Keys.None Then
                Insert_Click(sender, e)
            ElseIf e.Modifiers = Keys.Control Then
                InsertCopy_Click(sender, e)
            End If

            Me.userControlDataGridBENEFICIRANI.Focus()
        ElseIf e.KeyCode = Keys.F2 Then
            Update_Click(sender, e)
            Me.userControlDataGridBENEFICIRANI.Focus()
        ElseIf e.KeyCode = Keys.F4 Then
            Print(sender, e)

            DataGrid_SetFocus()
        ElseIf e.KeyCode = Keys.F12 Then
            ' SaveToExcel ignores its arguments, so Nothing is passed.
            SaveToExcel(Nothing, Nothing)

            'Focus back to the form
            Me.userControlDataGridBENEFICIRANI.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Escape on a key-down or system-key-down message closes the form and returns True so no
    ''' control handles it further; other keys follow the default processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If msg.Msg = Win32.WM_KEYDOWN Or msg.Msg = Win32.WM_SYSKEYDOWN Then
            Select Case (keyData)
                Case Keys.Escape
                    ' The form is closed.
                    Me.Close()
                    Return True
                Case Else
                    Return MyBase.ProcessCmdKey(msg, keyData)
            End Select
        End If
    End Function

#Region " Timer Focus workaround "

    ''' <summary>
    ''' Activates the first row when the grid has rows; an empty grid is left untouched.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
        If Me.userControlDataGridBENEFICIRANI.DataGrid.Rows.Count > 0 Then
            If Me.userControlDataGridBENEFICIRANI.DataGrid.Rows(0) Is Nothing = False Then
                Me.userControlDataGridBENEFICIRANI.DataGrid.Rows(0).Activate()
            End If
        End If
    End Sub

#End Region


    ''' <summary>
    ''' Builds a Tasks group and an import/export group from scratch; Groups.Clear first means
    ''' repeated calls, such as from Activated, replace the items instead of adding duplicates.
    ''' Image numbers index the image list assigned in LoadDockManager.
    ''' </summary>
    Public Sub AddExplorerBarTasks(ByVal ultraExplorerBarExtern As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar)
        ' --- Add explorer bar item groups --- 
        Dim tasksGroup As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        tasksGroup.Text = m_Resources.GetString("Tasks")

        ' --- Add tasks ---
        ' Select row
        Dim tasksGroupItemSelect As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        ' Tag property is used to identify explorer item
        tasksGroupItemSelect.Tag = "SEL"
        tasksGroupItemSelect.Text = m_Resources.GetString("toolSelect")
        ' The Select item is created hidden and shown only in select mode, so its position in the
        ' group is the same in both modes.
        tasksGroupItemSelect.Visible = False
        tasksGroup.Items.Add(tasksGroupItemSelect)

        ' Is select mode or workwith
        If m_SelectRow = True Then
            tasksGroupItemSelect.Visible = True
            tasksGroupItemSelect.Settings.AppearancesSmall.Appearance.Image = 4
            tasksGroupItemSelect.Settings.AppearancesLarge.Appearance.Image = 4
        End If

        ' Insert
        Dim tasksGroupItemInsert As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        tasksGroupItemInsert.Tag = "INS"
        tasksGroupItemInsert.Text = "Insert" & " - " & m_Resources.GetString("toolInsert")
        tasksGroup.Items.Add(tasksGroupItemInsert)
        tasksGroupItemInsert.Settings.AppearancesSmall.Appearance.Image = 0
        tasksGroupItemInsert.Settings.AppearancesLarge.Appearance.Image = 0

        ' Copy
        Dim tasksGroupItemInsertCopy As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        tasksGroupItemInsertCopy.Tag = "ICO"
        tasksGroupItemInsertCopy.Text = m_Resources.GetString("toolCopy")
        tasksGroup.Items.Add(tasksGroupItemInsertCopy)
        tasksGroupItemInsertCopy.Settings.AppearancesSmall.Appearance.Image = 12
        tasksGroupItemInsertCopy.Settings.AppearancesLarge.Appearance.Image = 12

        ' Update
        Dim tasksGroupItemUpdate As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        tasksGroupItemUpdate.Tag = "UPD"
        If Me.WorkWithController.SelectRow Then
            tasksGroupItemUpdate.Text = "F2" & " - " & m_Resources.GetString("toolUpdate")
        Else
            tasksGroupItemUpdate.Text = "Enter" & " - " & m_Resources.GetString("toolUpdate")
        End If

        tasksGroup.Items.Add(tasksGroupItemUpdate)
        tasksGroupItemUpdate.Settings.AppearancesSmall.Appearance.Image = 1
        tasksGroupItemUpdate.Settings.AppearancesLarge.Appearance.Image = 1

        ' Delete
        Dim tasksGroupItemDelete As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        tasksGroupItemDelete.Tag = "DLT"
        tasksGroupItemDelete.Text = "Delete" & " - " & m_Resources.GetString("toolDelete")
        tasksGroup.Items.Add(tasksGroupItemDelete)
        tasksGroupItemDelete.Settings.AppearancesSmall.Appearance.Image = 2
        tasksGroupItemDelete.Settings.AppearancesLarge.Appearance.Image = 2

        ' Print
        Dim tasksGroupItemPrint As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        tasksGroupItemPrint.Tag = "PRN"
        tasksGroupItemPrint.Text = "F4" & " - " & m_Resources.GetString("toolPrint")
        tasksGroup.Items.Add(tasksGroupItemPrint)
        tasksGroupItemPrint.Settings.AppearancesSmall.Appearance.Image = 5
        tasksGroupItemPrint.Settings.AppearancesLarge.Appearance.Image = 5

        Dim tasksGroup2 As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        tasksGroup2.Text = m_Resources.GetString("toolImportExport")

        ' To be consistent with Tasks group, user can press any key (combo. of keys)
        ' to start the process

        ' Export to Excel
        Dim tasksGroup2Item3 As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        tasksGroup2Item3.Tag = "SAX"
        tasksGroup2Item3.Text = "F12" & " - " & m_Resources.GetString("toolSaveExcel")
        tasksGroup2.Items.Add(tasksGroup2Item3)
        tasksGroup2Item3.Settings.AppearancesSmall.Appearance.Image = 8
        tasksGroup2Item3.Settings.AppearancesLarge.Appearance.Image = 8

        ' Adds to control
        ultraExplorerBarExtern.Groups.Clear()
        ultraExplorerBarExtern.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {tasksGroup, tasksGroup2})
        ' Kept in a WithEvents field so Activated can rebuild the same bar later.
        Me.ultraExplorerWorkWith = ultraExplorerBarExtern
    End Sub

    ''' <summary>
    ''' Rebuilds the task items each time the form is activated, once a bar has been stored by
    ''' AddExplorerBarTasks.
    ''' </summary>
    Private Sub BENEFICIRANIWorkWith_Activated(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not Me.ultraExplorerWorkWith Is Nothing Then
            AddExplorerBarTasks(ultraExplorerWorkWith)
        End If
    End Sub
End Class
