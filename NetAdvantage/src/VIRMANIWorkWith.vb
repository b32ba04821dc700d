' A list form that shows records in a data grid and lets the user insert, copy, update, delete,
' refresh, print, export to Excel or, in select mode, pick a row and close. On load it copies its
' settings from the WorkWithController, builds an explorer bar of tagged task items, makes the
' grid read-only with a filter row, fills it and restores a saved column layout from VIRMANI.lyt.
' Clicks on task items are dispatched by tag in ultraExplorerBar1_ItemClick, and key presses go
' through DataGrid_KeyDown, KeyDownEvents and ProcessCmdKey. Insert, copy, update and delete each
' open a modal VIRMANIForm with a new VIRMANIController in the matching mode, then refill the
' grid. On closing, filters are cleared before the layout is saved, and a row picked in select
' mode is left in RowSelected.
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinDock
Imports Vallevan.Exception
Imports ZalbeNexBusinessFramework
Imports GarraBexComponents
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports System.IO
Imports System.Resources
Imports Infragistics.Win.UltraWinExplorerBar
Imports System.ComponentModel

Partial Public Class VIRMANIWorkWith
    Inherits System.Windows.Forms.Form

    'Last mouse down button in the application. We need to store it, because clicked button is 
    'returned only during mouse up, and mouse down is usually used for command execution
    Private m_LastMouseDown As MouseButtons
    ''' <summary>
    ''' Caption for every message box shown by ShowMessage; Load sets it to "VIRMANI".
    ''' </summary>
    Private m_FrameworkDescription As String
    ''' <summary>
    ''' Copied from the controller in Load. It chooses the title, the double-click handler, what
    ''' Enter does in the grid and whether the Select task item is visible.
    ''' </summary>
    Private m_SelectRow As Boolean
    ''' <summary>
    ''' Copied from the controller in Load. When True, LoadDockManager builds the bar in a docked
    ''' pane; when False, Load builds a standalone bar itself. Both constructors set it to True.
    ''' </summary>
    Private m_AddTasks As Boolean
    ''' <summary>
    ''' Set by SelectRowEvent just before the form closes, and read by callers through RowSelected.
    ''' </summary>
    Private m_RowSelected As DataRow
    ''' <summary>
    ''' Filled by GetSelectedRow with the DataRow behind the grid's current row, then passed as
    ''' KeysRow to the edit form. A failed GetSelectedRow call does not clear the previous value.
    ''' </summary>
    Private m_KeysRow As DataRow
    ''' <summary>
    ''' Copied from the controller in Load; FillData does not read it.
    ''' </summary>
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Parent row from the controller. It is passed as ForeignKeys on insert and is read by
    ''' GetValueFromRow, which needs it to be non-Nothing.
    ''' </summary>
    Private m_FillByRow As DataRow

    ''' <summary>
    ''' Load reads SelectRow, AddTasks, FillByMethod and FillByRow from this object, so a
    ''' replacement controller must be assigned before the form loads.
    ''' </summary>
    Private m_WorkWithController As New WorkWithController
    ''' <summary>
    ''' Shared resource manager that supplies the localized texts for titles, task items and
    ''' messages.
    ''' </summary>
    Private m_Resources As ResourceManager = Vallevan.Resources.ResourcesManager.Instance

#Region "Constructors"


    ''' <summary>
    ''' Default constructor: docked task pane; SelectRow keeps the controller's own default.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        '   Setting Graphical component properties
        '-------------------------------------------------------------
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Me.WorkWithController.AddTasks = True
    End Sub
    ''' <summary>
    ''' Pass True to open the form as a picker. Double-click and Enter then select a row instead of
    ''' editing it.
    ''' </summary>
    Public Sub New(ByVal bSelectMode As Boolean)
        MyBase.New()

        '   Setting Graphical component properties
        '-------------------------------------------------------------
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Me.WorkWithController.AddTasks = True
        ' Stored on the controller, not in m_SelectRow, because Load copies the field from the
        ' controller.
        Me.WorkWithController.SelectRow = bSelectMode
    End Sub
#End Region

    ''' <summary>
    ''' Replacing the controller after Load only partly takes effect, because most settings have
    ''' already been copied into fields.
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
    ''' Overridable so a derived form can change how the picked row is stored or exposed; read it
    ''' after the dialog closes.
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
    ''' The order matters: settings are copied first, then the task bar is built, the grid is
    ''' configured and filled, and only after that is the saved layout applied and the window state
    ''' set.
    ''' </summary>
    Private Sub VIRMANIWorkWith_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' The window stays minimized while the grid is built; its final state is chosen at the end
        ' of this method.
        Me.WindowState = FormWindowState.Minimized

        m_SelectRow = Me.WorkWithController.SelectRow
        m_AddTasks = Me.WorkWithController.AddTasks
        m_FillByMethod = Me.WorkWithController.FillByMethod
        m_FillByRow = Me.WorkWithController.FillByRow


        ' With no docked pane, a standalone bar is created and wired here. It also gets a KeyDown
        ' handler, so the keyboard shortcuts work from it.
        If Not m_AddTasks Then
            Dim ultraExplorerWorkWith As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar

            AddHandler ultraExplorerWorkWith.ItemClick, AddressOf Me.ultraExplorerBar1_ItemClick
            AddHandler ultraExplorerWorkWith.MouseDown, AddressOf Me.ultraExplorerBar1_MouseDown
            AddHandler ultraExplorerWorkWith.KeyDown, AddressOf Me.ultraExplorerBar1_KeyDown

            AddExplorerBarTasks(ultraExplorerWorkWith)

        End If


        ' Returns at once when m_AddTasks is False, so only one of the two bars is ever built.
        LoadDockManager()


        m_FrameworkDescription = "VIRMANI"
        ' In select mode a double-click picks the row. Otherwise it opens the update form.
        If m_SelectRow = True Then
            Me.Text = "  VIRMANI: " & m_Resources.GetString("Select")
            AddHandler userControlDataGridVIRMANI.DataGrid.DoubleClickRow, AddressOf Me.Select_Double_Click

        Else
            Me.Text = "  VIRMANI"
            AddHandler userControlDataGridVIRMANI.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
        End If


        ' Handles Delete and Enter. The other shortcuts go through KeyDownEvents.
        AddHandler userControlDataGridVIRMANI.DataGrid.KeyDown, AddressOf Me.DataGrid_KeyDown

        'disable visual representation of deleting editing and inserting records
        userControlDataGridVIRMANI.DataGrid.DisplayLayout.Override.AllowDelete = _
        DefaultableBoolean.False
        userControlDataGridVIRMANI.DataGrid.DisplayLayout.Override.AllowUpdate = _
        DefaultableBoolean.False
        userControlDataGridVIRMANI.DataGrid.DisplayLayout.Override.AllowAddNew = _
        AllowAddNew.No

        ' Clicking a header sorts by that one column only and replaces any earlier sort.
        userControlDataGridVIRMANI.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle

        ' The filter row must be on: EnterEditModeOnFilter places the cursor in cell 0 of this
        ' row.
        userControlDataGridVIRMANI.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
        userControlDataGridVIRMANI.DataGrid.DisplayLayout.Override.FilterUIType = FilterUIType.FilterRow
        userControlDataGridVIRMANI.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Horizontal

        ' Hide all but the first band
        Dim i As Integer
        ' Starts at 1, so band 0 stays visible; with a single band the loop does nothing. It runs
        ' before FillData, so only the bands that exist at this point are hidden.
        For i = 1 To userControlDataGridVIRMANI.DataGrid.DisplayLayout.Bands.Count - 1
            userControlDataGridVIRMANI.DataGrid.DisplayLayout.Bands(i).Hidden = True
        Next

        FillData()



        Try
            If m_SelectRow = True Then
                ' BeginInvoke queues the call until Load has returned, so focus and the active
                ' cell are set once the grid can take them. Any exception from the queuing call
                ' itself is swallowed.
                userControlDataGridVIRMANI.DataGrid.BeginInvoke(New MethodInvoker(AddressOf EnterEditModeOnFilter))
            Else
                userControlDataGridVIRMANI.DataGrid.BeginInvoke(New MethodInvoker(AddressOf SelectFirstRowInGrid))
            End If
        Catch ex As Exception

        End Try

        ' Runs after FillData, so when there is no layout file the columns are auto-sized to real
        ' rows.
        UcitajGridLayout()
        ' A picker opens as a normal fixed tool window. A plain list opens maximized.
        If Me.WorkWithController.SelectRow Then
            Me.WindowState = FormWindowState.Normal
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedToolWindow
        Else
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub
    ''' <summary>
    ''' Puts the cursor in the first filter cell, so in select mode the user can start typing a
    ''' filter at once.
    ''' </summary>
    Private Sub EnterEditModeOnFilter()
        userControlDataGridVIRMANI.DataGrid.Focus()
        userControlDataGridVIRMANI.DataGrid.ActiveCell = userControlDataGridVIRMANI.DataGrid.Rows.FilterRow.Cells(0)
        userControlDataGridVIRMANI.DataGrid.PerformAction(UltraGridAction.EnterEditMode, False, False)
        userControlDataGridVIRMANI.DataGrid.PerformAction(UltraGridAction.ToggleEditMode, False, False)
    End Sub
    ''' <summary>
    ''' Makes the first row active and selected so keyboard actions have a current row. On an empty
    ''' grid ActiveRow stays Nothing and nothing is selected.
    ''' </summary>
    Private Sub SelectFirstRowInGrid()
        userControlDataGridVIRMANI.DataGrid.Focus()

        userControlDataGridVIRMANI.DataGrid.PerformAction(UltraGridAction.FirstRowInGrid, False, False)
        userControlDataGridVIRMANI.DataGrid.ActiveRow = userControlDataGridVIRMANI.DataGrid.GetRow(0)
        If Not userControlDataGridVIRMANI.DataGrid.ActiveRow Is Nothing Then
            userControlDataGridVIRMANI.DataGrid.ActiveRow.Selected = True
        End If


    End Sub
    ''' <summary>
    ''' MakniFilter runs before SnimiGridLayout so the column filters currently set are not saved
    ''' into the layout file. When the form is not modal it is treated as an MDI child of frmMain
    ''' and clears m_bPrikazanoVirmani there.
    ''' </summary>
    Private Sub VIRMANIWorkWith_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles MyBase.Closing

        MakniFilter()
        SnimiGridLayout()
        If Not Me.Modal Then
            CType(Me.MdiParent, frmMain).m_bPrikazanoVirmani = False
        End If
    End Sub
    ''' <summary>
    ''' Reads VIRMANI.lyt from the application's startup folder. If the file is absent, the band 0
    ''' columns are auto-sized to their visible rows instead. Any error is swallowed, so an
    ''' unreadable file leaves the grid's current layout in place.
    ''' </summary>
    Private Sub UcitajGridLayout()
        Try
            If System.IO.File.Exists(Application.StartupPath & "\VIRMANI.lyt") Then
                Using fs2 As New FileStream(Application.StartupPath & "\VIRMANI.lyt", FileMode.Open, FileAccess.Read)
                    fs2.Seek(0, SeekOrigin.Begin)
                    userControlDataGridVIRMANI.DataGrid.DisplayLayout.Load(fs2)
                End Using
            Else
                For Each col As UltraGridColumn In userControlDataGridVIRMANI.DataGrid.DisplayLayout.Bands(0).Columns
                    col.PerformAutoResize(PerformAutoSizeType.VisibleRows, True)
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' FileMode.Create overwrites any earlier VIRMANI.lyt, and PropertyCategories.All saves every
    ''' layout category. Write errors, such as a read-only startup folder, are swallowed.
    ''' </summary>
    Private Sub SnimiGridLayout()
        Try
            Using fs2 As New FileStream(Application.StartupPath & "\VIRMANI.lyt", FileMode.Create)
                fs2.Seek(0, SeekOrigin.Begin)
                userControlDataGridVIRMANI.DataGrid.DisplayLayout.Save(fs2, PropertyCategories.All)
            End Using
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Clears the column filters on every band, not only on the visible one.
    ''' </summary>
    Private Sub MakniFilter()
        Dim band As UltraGridBand
        For Each band In Me.userControlDataGridVIRMANI.DataGrid.DisplayLayout.Bands
            band.ColumnFilters.ClearAllFilters()
        Next band


    End Sub
    'add dock manager only for 'add task' forms
    Private Sub LoadDockManager()
        ' Only AddTasks forms get the docked pane. Other forms were given a standalone bar in
        ' Load.
        If Not m_AddTasks Then
            Return
        End If

        ' Paired with ResumeLayout at the end so all pane changes are laid out in one pass.
        Me.SuspendLayout()

        ' Set parameters for the dock manager
        '

        Dim ultraExplorerWorkWith As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        ultraExplorerWorkWith.ImageListLarge = imageListExplorerbar
        ultraExplorerWorkWith.ImageListSmall = imageListExplorerbar
        ultraExplorerWorkWith.Name = "ultraExplorerBar1"


        ' The explorer bar becomes the content of a dockable pane keyed "explorerbar2", with
        ' "Akcije" as its caption.
        Dim dockablePaneExplorerBar As New DockableControlPane("explorerbar2", "Akcije", ultraExplorerWorkWith)

        Dim cpGroup As New Infragistics.Win.UltraWinDock.DockableGroupPane()
        ' The group shows its child panes as tabs; here there is just the one explorer-bar pane.
        cpGroup.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.TabGroup

        cpGroup.Panes.Add(dockablePaneExplorerBar)
        cpGroup.Size = New System.Drawing.Size(189, 521)

        Dim cpar As New Infragistics.Win.UltraWinDock.DockAreaPane(DockedLocation.DockedRight)
        cpar.Panes.Add(cpGroup)
        cpar.Size = New System.Drawing.Size(194, 521)
        ' Adding the area to the dock manager docks the group on the right edge of the form.
        ultraDockManager1.DockAreas.Add(cpar)

        ultraExplorerWorkWith.Dock = DockStyle.Fill
        ultraExplorerWorkWith.Visible = True


        '' Disable dragging of the dock area panes through the
        '' DefaultPaneSettings object.
        ''
        cpar.DefaultPaneSettings.AllowDragging = DefaultableBoolean.False

        'Populate explorer bar with task items and groups
        AddExplorerBarTasks(ultraExplorerWorkWith)

        ' Unlike the bar built in Load, this bar is given no KeyDown handler.
        AddHandler ultraExplorerWorkWith.ItemClick, AddressOf Me.ultraExplorerBar1_ItemClick
        AddHandler ultraExplorerWorkWith.MouseDown, AddressOf Me.ultraExplorerBar1_MouseDown

        Me.ultraDockManager1.DockAreas(0).DefaultPaneSettings.AllowDragging = DefaultableBoolean.False
        Me.ResumeLayout()

    End Sub

#Region "Button events"

    ' When Insert button is clicked create VIRMANIForm and set it to Insert
    '   mode.
    Private Sub Insert_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' A new controller per dialog, so nothing carries over from an earlier insert.
        Dim selectVIRMANIForm As New VIRMANIForm

        selectVIRMANIForm.VIRMANIController = New VIRMANIController


        selectVIRMANIForm.VIRMANIController.Mode = VallevanMode.Insert
        ' The insert form gets the parent row as foreign keys; this is Nothing when no FillByRow
        ' was given.
        selectVIRMANIForm.VIRMANIController.ForeignKeys = m_FillByRow

        selectVIRMANIForm.ShowDialog()

        'realase all reasources used by selectVIRMANIForm form
        selectVIRMANIForm.Dispose()

        ' The grid is refilled whatever the dialog's outcome, since the form does not report
        ' whether anything changed.
        Me.Refresh()
        FillData()

    End Sub

    Private Sub InsertCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' A copy needs a source row. On failure GetSelectedRow has already shown the message, and
        ' the grid is not refilled.
        If Not GetSelectedRow() Then
            Return
        End If


       Dim selectVIRMANIForm As New VIRMANIForm

        selectVIRMANIForm.VIRMANIController = New VIRMANIController


        selectVIRMANIForm.VIRMANIController.Mode = VallevanMode.Insert
        selectVIRMANIForm.VIRMANIController.ForeignKeys = m_FillByRow
        ' CopyRows together with KeysRow hands the selected row to the insert form as the source
        ' of the copy.
        selectVIRMANIForm.VIRMANIController.CopyRows = True
        selectVIRMANIForm.VIRMANIController.KeysRow = m_KeysRow

        selectVIRMANIForm.ShowDialog()

        'realase all reasources used by selectVIRMANIForm form
        selectVIRMANIForm.Dispose()

        Me.Refresh()
        FillData()

    End Sub
    ' When Update button in WorkWith form is clicked set VIRMANIForm to Update
    '   mode.
    Private Sub Update_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The form opens only when a row is current, but the grid is refilled in either case.
        If GetSelectedRow() Then
            Dim selectVIRMANIForm As New VIRMANIForm

            selectVIRMANIForm.VIRMANIController = New VIRMANIController

            selectVIRMANIForm.VIRMANIController.Mode = VallevanMode.Update
            selectVIRMANIForm.VIRMANIController.KeysRow = m_KeysRow

            selectVIRMANIForm.ShowDialog()

            'realase all reasources used by selectVIRMANIForm form
            selectVIRMANIForm.Dispose()
        End If

        Me.Refresh()
        FillData()
    End Sub

    ' When Delete button in WorkWith form is clicked arise the confirmation
    '   question the user. If the delete is confirmed the current row will be
    '   deleted from database table VIRMANI.
    Private Sub Delete_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' VIRMANIForm is opened in Delete mode rather than deleting here, and the grid is refilled
        ' whether or not a row was current.
        If GetSelectedRow() Then
            Dim selectVIRMANIForm As New VIRMANIForm

            selectVIRMANIForm.VIRMANIController = New VIRMANIController

            selectVIRMANIForm.VIRMANIController.Mode = VallevanMode.Delete
            selectVIRMANIForm.VIRMANIController.KeysRow = m_KeysRow

            selectVIRMANIForm.ShowDialog()

            'realase all reasources used by selectVIRMANIForm form
            selectVIRMANIForm.Dispose()
        End If
        Me.Refresh()
        FillData()
    End Sub

    ' When Refresh button in WorkWith form is clicked the datagrid it 
    '   refreshed.
    Private Sub Refresh_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Refresh turns FillByPage on and FillAll turns it off. The setting stays for later fills,
        ' including those after edits.
        userControlDataGridVIRMANI.DataGrid.FillByPage = True

        ' Filling the DataGrid.
        FillData()

    End Sub

    Private Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
        userControlDataGridVIRMANI.DataGrid.FillByPage = False

        ' Filling the DataGrid.
        FillData()
    End Sub

    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectRowEvent()

    End Sub
    ''' <summary>
    ''' Attached to DoubleClickRow only in select mode.
    ''' </summary>
    Private Sub Select_Double_Click(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)

        SelectRowEvent()

    End Sub
    Private Sub Close_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Maps the grid's CurrentRowIndex onto the user control's DataView to get the underlying
    ''' DataRow and stores it in m_KeysRow. With no current row (-1) it makes the first row current
    ''' and shows NoRowSelected, then returns False, so the user has to invoke the action again.
    ''' </summary>
    Private Function GetSelectedRow() As Boolean


        ' Obtaining the number of the activ row in the DataGrid 
        Dim rowIndex As Integer = userControlDataGridVIRMANI.DataGrid.CurrentRowIndex

        ' When the row participating in the UpdateDelete is selected into 
        '   Workwith grid, the row index will be not equal to (-1).
        If Not rowIndex = -1 Then

            ' The following line is executed only if a row is made 
            '   active in the grid.
            ' Getting the pointer to the current row
            m_KeysRow = Me.userControlDataGridVIRMANI.DataView(rowIndex).Row

        Else
            SelectFirstRowInGrid()
            ShowMessage(m_Resources.GetString("NoRowSelected"))
            Return False
        End If

        Return True
    End Function

#End Region

    ' Filling the DataGrid with data from VIRMANI or from a view.

    ' When the data in the grid must be filled by using 'FillByEntityOrView' method then this method must 
    '   be overriden and changed.
    ' Otherwise the VIRMANI table will be completely covered.

    Public Overridable Sub FillData()
        Try
            'Filling the DataGrid.
            userControlDataGridVIRMANI.FillMethod = "Fill"
            ' Always loads through "Fill", so m_FillByMethod and m_FillByRow do not narrow the
            ' rows. Only Vallevan.Exception is reported; other exceptions propagate.
            userControlDataGridVIRMANI.Fill()

        Catch ex As Vallevan.Exception
            ShowMessage(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Prefers the fieldSuperTypeName column when FillByRow's table has it, and otherwise reads
    ''' fieldName. For example, with columns A and B, ("A","B") returns A's value and ("X","B")
    ''' returns B's. If neither column exists, DataRow.Item throws ArgumentException.
    ''' </summary>
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
        If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return m_FillByRow.Item(fieldSuperTypeName)
        End If
        Return m_FillByRow.Item(fieldName)

    End Function

    ''' <summary>
    ''' Same current-row lookup as GetSelectedRow, but on success it stores the row and closes the
    ''' form instead of opening an editor.
    ''' </summary>
    Private Sub SelectRowEvent()

        ' Obtaining the number of the activ row in the DataGrid
        Dim rowIndex As Integer = userControlDataGridVIRMANI.DataGrid.CurrentRowIndex

        ' When the row participating in the relation is selected into 
        '   Workwith grid, the row index will be not equal to (-1).
        If Not rowIndex = -1 Then

            ' The following line is executed only if a row is made 
            '   active in the grid.

            ' Getting the DataRow object from the DataView
            Dim rowToSelect As DataRow = Me.userControlDataGridVIRMANI.DataView(rowIndex).Row

            ' The picked row is set as KeysRow on the FormState taken from the controller and also
            ' kept in m_RowSelected.
            Dim formStateLocal As FormState = Me.WorkWithController.FormState
            formStateLocal.KeysRow = rowToSelect

            m_RowSelected = rowToSelect

            ' Closing triggers VIRMANIWorkWith_Closing, which clears the filters and saves the
            ' layout.
            Me.Close()


        Else
            ShowMessage(m_Resources.GetString("NoRowSelected"))
        End If


    End Sub

    ''' <summary>
    ''' Opens the grid component's own print preview of the current grid.
    ''' </summary>
    Private Sub Print(ByVal sender As Object, ByVal e As System.EventArgs)
        userControlDataGridVIRMANI.DataGrid.PrintPreview()
    End Sub

    ''' <summary>
    ''' Cancelling the dialog exports nothing, and the dialog is disposed either way. The sender and
    ''' e arguments are not used, so KeyDownEvents can pass Nothing.
    ''' </summary>
    Private Sub SaveToExcel(ByVal sender As Object, ByVal e As System.EventArgs)
        'Create instance 
        Dim saveFileDialog As New SaveFileDialog()
        saveFileDialog.DefaultExt = "xls"

        saveFileDialog.Filter = "Excel file (*.xls)|*.xls"

        If saveFileDialog.ShowDialog = DialogResult.OK Then
            Dim excelExporter As New UltraGridExcelExporter()
            excelExporter.Export(userControlDataGridVIRMANI.DataGrid, saveFileDialog.FileName)
            ' Opens the exported file with whatever program the shell associates with .xls.
            System.Diagnostics.Process.Start(saveFileDialog.FileName)
        End If
        saveFileDialog.Dispose()

    End Sub

    ''' <summary>
    ''' Every user message goes through here with an OK button and an information icon.
    ''' </summary>
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    Private Sub ultraExplorerBar1_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        m_LastMouseDown = e.Button

    End Sub
    ''' <summary>
    ''' Ignored when the form is an MDI child that is not the active one, or while the grid is still
    ''' loading.
    ''' </summary>
    Private Sub ultraExplorerBar1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If Not Me.MdiParent Is Nothing AndAlso Not Me.MdiParent.ActiveMdiChild Is Me Then
            Return
        End If
        If userControlDataGridVIRMANI.DataGrid.GridLoading Then
            Return
        End If

        KeyDownEvents(sender, e)
    End Sub

    ''' <summary>
    ''' Dispatches by the item's string tag. For example, a left click on the item tagged "UPD"
    ''' calls Update_Click, while the same item after a right-button mouse-down does nothing. Tags
    ''' with no matching case are ignored.
    ''' </summary>
    Private Sub ultraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs)
        If Not Me.MdiParent Is Nothing AndAlso Not Me.MdiParent.ActiveMdiChild Is Me Then
            Return
        End If
        If userControlDataGridVIRMANI.DataGrid.GridLoading Then
            Return
        End If

        ' m_LastMouseDown starts as MouseButtons.None, so an item activated before any mouse press
        ' is ignored; after that it keeps the last button pressed on the bar.
        If m_LastMouseDown = System.Windows.Forms.MouseButtons.Left AndAlso _
            TypeOf e.Item.Tag Is String Then
            Dim StrTag As String = CStr(e.Item.Tag)
            Select Case StrTag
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
    End Sub

    ''' <summary>
    ''' Opens the update form only when there is both an active row and an active cell.
    ''' </summary>
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs)
        If userControlDataGridVIRMANI.DataGrid.GridLoading Then
            Return
        End If
        If Not userControlDataGridVIRMANI.DataGrid.ActiveRow Is Nothing AndAlso _
            Not userControlDataGridVIRMANI.DataGrid.ActiveCell Is Nothing Then
            Update_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Grid keys: Delete opens the delete form and then makes the first row active. Enter picks the
    ''' row in select mode and opens the update form otherwise.
    ''' </summary>
    Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If userControlDataGridVIRMANI.DataGrid.GridLoading Then
            Return
        End If

        If e.KeyCode = Keys.Delete Then
            Delete_Click(sender, e)
            DataGrid_SetFocus()
        ElseIf e.KeyCode = Keys.Return Then
            ' Uses the copy taken in Load, while the task labels read the controller directly.
            If m_SelectRow Then
                Select_Click(sender, e)
            Else
                Update_Click(sender, e)
                userControlDataGridVIRMANI.Focus()
            End If
        End If
    End Sub

    'Called when a key is pressed in the form itself
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        KeyDownEvents(sender, e)
    End Sub

    'Used for any key down event (Grid or Form)
    Private Sub KeyDownEvents(ByVal sender As Object, ByVal e As KeyEventArgs)
        If userControlDataGridVIRMANI.DataGrid.GridLoading Then
            Return
        End If

        ' Insert alone inserts and Ctrl+Insert inserts a copy. Any other modifier does nothing,
        ' but focus still returns to the grid control.
        If e.KeyCode = Keys.Insert Then
            If e.Modifiers = Keys.None Then
                Insert_Click(sender, e)
            ElseIf e.Modifiers = Keys.Control Then
                InsertCopy_Click(sender, e)
            End If
            userControlDataGridVIRMANI.Focus()
        ElseIf e.KeyCode = Keys.F2 Then
            Update_Click(sender, e)
            userControlDataGridVIRMANI.Focus()
        ElseIf e.KeyCode = Keys.F4 Then
            Print(sender, e)
            DataGrid_SetFocus()
        ElseIf e.KeyCode = Keys.F12 Then
            SaveToExcel(Nothing, Nothing)
            userControlDataGridVIRMANI.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Escape closes the form on key-down before any control sees it, and all other keys go to the
    ''' base handling.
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
    ''' Makes row 0 active when the grid has at least one row, so the grid keeps a current row after
    ''' a delete.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
        If userControlDataGridVIRMANI.DataGrid.Rows.Count > 0 AndAlso Not userControlDataGridVIRMANI.DataGrid.Rows(0) Is Nothing Then
            userControlDataGridVIRMANI.DataGrid.Rows(0).Activate()
        End If
    End Sub


    ''' <summary>
    ''' Builds two groups: the tasks group (Select, Insert, Copy, Update, Delete, Print) and an
    ''' import/export group (Save to Excel). Each item's tag matches a case in
    ''' ultraExplorerBar1_ItemClick. Existing groups are cleared first, so rebuilding on Activated
    ''' does not duplicate items.
    ''' </summary>
    Public Sub AddExplorerBarTasks(ByVal ultraExplorerBarExtern As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar)
        Dim groupQuery As New UltraExplorerBarGroup()
        groupQuery.Text = m_Resources.GetString("Tasks")

        Dim itemSelect As New UltraExplorerBarItem()
        ' The Select item is always added but stays hidden unless the form is in select mode.
        itemSelect.Tag = "SEL"
        itemSelect.Text = m_Resources.GetString("toolSelect")
        itemSelect.Visible = False
        groupQuery.Items.Add(itemSelect)
        If m_SelectRow Then
            itemSelect.Visible = True
            ' Image numbers are indexes into the bar's image list; only the docked bar is given
            ' imageListExplorerbar.
            itemSelect.Settings.AppearancesSmall.Appearance.Image = 4
            itemSelect.Settings.AppearancesLarge.Appearance.Image = 4
        End If

        Dim itemNew As New UltraExplorerBarItem()
        itemNew.Tag = "INS"
        itemNew.Text = "Insert - " & m_Resources.GetString("toolInsert")
        groupQuery.Items.Add(itemNew)
        itemNew.Settings.AppearancesSmall.Appearance.Image = 0
        itemNew.Settings.AppearancesLarge.Appearance.Image = 0

        Dim itemCopy As New UltraExplorerBarItem()
        itemCopy.Tag = "ICO"
        itemCopy.Text = m_Resources.GetString("toolCopy")
        groupQuery.Items.Add(itemCopy)
        itemCopy.Settings.AppearancesSmall.Appearance.Image = 12
        itemCopy.Settings.AppearancesLarge.Appearance.Image = 12

        Dim itemEdit As New UltraExplorerBarItem()
        itemEdit.Tag = "UPD"
        ' The label names the key that opens the update form: in select mode Enter picks the row,
        ' so the F2 shortcut is shown instead.
        If Me.WorkWithController.SelectRow Then
            itemEdit.Text = "F2 - " & m_Resources.GetString("toolUpdate")
        Else
            itemEdit.Text = "Enter - " & m_Resources.GetString("toolUpdate")
        End If
        groupQuery.Items.Add(itemEdit)
        itemEdit.Settings.AppearancesSmall.Appearance.Image = 1
        itemEdit.Settings.AppearancesLarge.Appearance.Image = 1

        Dim itemDelete As New UltraExplorerBarItem()
        itemDelete.Tag = "DLT"
        itemDelete.Text = "Delete - " & m_Resources.GetString("toolDelete")
        groupQuery.Items.Add(itemDelete)
        itemDelete.Settings.AppearancesSmall.Appearance.Image = 2
        itemDelete.Settings.AppearancesLarge.Appearance.Image = 2

        Dim itemPrint As New UltraExplorerBarItem()
        itemPrint.Tag = "PRN"
        itemPrint.Text = "F4 - " & m_Resources.GetString("toolPrint")
        groupQuery.Items.Add(itemPrint)
        itemPrint.Settings.AppearancesSmall.Appearance.Image = 5
        itemPrint.Settings.AppearancesLarge.Appearance.Image = 5

        Dim FileGroup As UltraExplorerBarGroup = New UltraExplorerBarGroup
        FileGroup.Text = m_Resources.GetString("toolImportExport")

        Dim itemSaveToExcel As New UltraExplorerBarItem()
        itemSaveToExcel.Tag = "SAX"
        itemSaveToExcel.Text = "F12 - " & m_Resources.GetString("toolSaveExcel")
        FileGroup.Items.Add(itemSaveToExcel)
        itemSaveToExcel.Settings.AppearancesSmall.Appearance.Image = 8
        itemSaveToExcel.Settings.AppearancesLarge.Appearance.Image = 8

        ' Add groups to explorer bar
        '
        ultraExplorerBarExtern.Groups.Clear()
        ultraExplorerBarExtern.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {groupQuery, FileGroup})
        ' Remembers the last bar built so the Activated handler can rebuild its groups.
        ultraExplorerWorkWith = ultraExplorerBarExtern
    End Sub

    Private WithEvents ultraExplorerWorkWith As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar

    ''' <summary>
    ''' Rebuilds the task groups each time the form becomes active, picking up the current select
    ''' mode and resource texts.
    ''' </summary>
    Private Sub VIRMANIWorkWith_Activated(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not ultraExplorerWorkWith Is Nothing Then
            AddExplorerBarTasks(ultraExplorerWorkWith)
        End If
    End Sub

End Class
