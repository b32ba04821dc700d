' Lists element-type rows in a grid and offers the create, change, delete, copy, print,
' Excel-export and pick actions on them from an explorer bar, function keys and double-clicks. The
' Load handler copies the WorkWithController settings into fields, builds the task bar, sets up
' the grid, fills it and restores a saved grid layout. Each edit action opens VRSTAELEMENTForm
' modally with a fresh controller in the matching mode, then refills the grid. In select mode,
' picking a row stores it in RowSelected and in the controller's FormState before the form closes.
' On close, the filters are cleared and the grid layout is written back to disk.
Imports System
Imports System.Text
Imports System.Diagnostics
Imports System.Runtime.InteropServices

Imports System.Data
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Security.Principal

Imports ValleVan.Win.Helper
Imports VGHelper
Imports Vallevan.Resources
Imports System.IO
Imports NetAdvantage.Components


''' <summary>
''' Two paths lead to the same handlers. Explorer-bar items are routed by their string Tag in
''' ultraExplorerBar1_ItemClick, and keys are routed through DataGrid_KeyDown, KeyDownEvents and
''' ProcessCmdKey.
''' </summary>
Public Class VRSTAELEMENTWorkWith
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Holds the button of the last press on the explorer bar. ItemClick acts only when this is
    ''' Left, so an item click that comes before any mouse press (value None) is ignored.
    ''' </summary>
    Private m_LastMouseDown As MouseButtons

    ''' <summary>
    ''' Both constructors turn AddTasks on, so by default the task bar is built inside a left dock
    ''' pane by LoadDockManager.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        m_WorkWithController.AddTasks = True

    End Sub

    Public Sub New(ByVal bSelectMode As Boolean)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        m_WorkWithController.AddTasks = True
        ' Select mode is stored only on the controller. Load copies it into m_SelectRow, so it
        ' must be set before the form is shown.
        m_WorkWithController.SelectRow = bSelectMode

    End Sub

    ''' <summary>
    ''' Used as the MessageBox caption by ShowMessage. It stays Nothing until Load has run.
    ''' </summary>
    Private m_FrameworkDescription As String

    ''' <summary>
    ''' These fields are copies of the controller values taken in Load. Changing the controller
    ''' after Load does not affect them.
    ''' </summary>
    Private m_SelectRow As Boolean
    Private m_AddTasks As Boolean
    ''' <summary>
    ''' Set only by SelectRowEvent. It stays Nothing if the form closes without a pick.
    ''' </summary>
    Private m_RowSelected As DataRow
    ''' <summary>
    ''' The DataRow behind the grid's current row, filled by GetSelectedRow. It is passed as KeysRow
    ''' to the edit form and to the ELEMENT child.
    ''' </summary>
    Private m_KeysRow As DataRow
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' The parent row that filters this list. It is passed as ForeignKeys on insert and is read by
    ''' GetValueFromRow, which assumes it is not Nothing.
    ''' </summary>
    Private m_FillByRow As DataRow
    Private m_WorkWithController As New WorkWithController
    ' Resources
    Private m_Resources As System.Resources.ResourceManager = ResourcesManager.Instance()



#Region "Properties"
    ''' <summary>
    ''' Replacing the controller through this setter drops the AddTasks and SelectRow values set by
    ''' the constructor. Assign it, if at all, before the form loads.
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
    ''' A caller that shows the form in select mode reads this after the form closes to get the
    ''' chosen row.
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

    ''' <summary>
    ''' Order matters here. The controller values are copied first, so that AddExplorerBarTasks and
    ''' LoadDockManager see the right m_SelectRow and m_AddTasks.
    ''' </summary>
    Private Sub VRSTAELEMENTWorkWith_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The form starts minimized while it is built. The final window state is chosen at the end
        ' of this handler.
        Me.WindowState = FormWindowState.Minimized

        'Get WorkWithController properties
        m_SelectRow = Me.WorkWithController.SelectRow
        m_AddTasks = Me.WorkWithController.AddTasks
        m_FillByMethod = Me.WorkWithController.FillByMethod
        m_FillByRow = Me.WorkWithController.FillByRow

        ' Without AddTasks, a bar is still created, wired to the same click, mouse and key
        ' handlers, and filled. AddExplorerBarTasks keeps it in ultraExplorerWorkWith, so
        ' Activated can rebuild it later.
        If Not m_AddTasks Then
            Dim ultraExplorerBar1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
            ultraExplorerBar1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
            AddHandler ultraExplorerBar1.ItemClick, AddressOf Me.ultraExplorerBar1_ItemClick
            AddHandler ultraExplorerBar1.MouseDown, AddressOf Me.ultraExplorerBar1_MouseDown
            AddHandler ultraExplorerBar1.KeyDown, AddressOf Me.ultraExplorerBar1_KeyDown
            AddExplorerBarTasks(ultraExplorerBar1)
        End If
        LoadDockManager()

        m_FrameworkDescription = "Vrste elemenata"

        ' In select mode a double-click picks the row and closes the form. Otherwise a
        ' double-click opens the row for update.
        If m_SelectRow Then
            Me.Text = "  Vrste elemenata" + ": " + m_Resources.GetString("Select")
            AddHandler Me.userControlDataGridVRSTAELEMENT.DataGrid.DoubleClickRow, AddressOf Me.Select_Double_Click
        Else
            Me.Text = "  Vrste elemenata"
            AddHandler Me.userControlDataGridVRSTAELEMENT.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
        End If
        AddHandler Me.userControlDataGridVRSTAELEMENT.DataGrid.KeyDown, AddressOf Me.DataGrid_KeyDown

        ' The grid itself is read-only. All changes go through VRSTAELEMENTForm, and single-column
        ' sorting plus a filter row are turned on.
        Me.userControlDataGridVRSTAELEMENT.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridVRSTAELEMENT.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridVRSTAELEMENT.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.userControlDataGridVRSTAELEMENT.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.userControlDataGridVRSTAELEMENT.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.userControlDataGridVRSTAELEMENT.DataGrid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Me.userControlDataGridVRSTAELEMENT.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Horizontal
        Dim i As Integer
        ' The loop starts at 1, so only the root band 0 stays visible and every child band is
        ' hidden.
        For i = 1 To Me.userControlDataGridVRSTAELEMENT.DataGrid.DisplayLayout.Bands.Count - 1
            Me.userControlDataGridVRSTAELEMENT.DataGrid.DisplayLayout.Bands(i).Hidden = True
        Next

        FillData()

        ' BeginInvoke queues the focus call until after Load has returned. If the grid has no
        ' handle yet, BeginInvoke throws, and the empty Catch discards that.
        Try
            If m_SelectRow Then
                ' postavi kursor odmah u filter-row prvog stupca
                Me.userControlDataGridVRSTAELEMENT.DataGrid.BeginInvoke(New MethodInvoker(AddressOf Me.EnterEditModeOnFilter))
            Else
                Me.userControlDataGridVRSTAELEMENT.DataGrid.BeginInvoke(New MethodInvoker(AddressOf Me.SelectFirstRowInGrid))
            End If
        Catch ex As Exception
        End Try

        ' This runs after FillData, so when no layout file exists, the auto-sizing fitting columns
        ' to their content measures the rows that were just loaded.
        UcitajGridLayout()
        If m_WorkWithController.SelectRow Then
            Me.WindowState = FormWindowState.Normal
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedToolWindow
        Else
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub

    ''' <summary>
    ''' Makes the first cell of the filter row active. Entering and then leaving edit mode leaves
    ''' that cell active in a focused grid, ready for typing a filter.
    ''' </summary>
    Private Sub EnterEditModeOnFilter()
        Me.userControlDataGridVRSTAELEMENT.DataGrid.Focus()
        Me.userControlDataGridVRSTAELEMENT.DataGrid.ActiveCell = Me.userControlDataGridVRSTAELEMENT.DataGrid.Rows.FilterRow.Cells(0)
        Me.userControlDataGridVRSTAELEMENT.DataGrid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, False, False)
        Me.userControlDataGridVRSTAELEMENT.DataGrid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode, False, False)
    End Sub

    Private Sub SelectFirstRowInGrid()
        Me.userControlDataGridVRSTAELEMENT.DataGrid.Focus()
        Me.userControlDataGridVRSTAELEMENT.DataGrid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid, False, False)
        ' GetRow returns Nothing on an empty grid, so the selection step is guarded.
        Me.userControlDataGridVRSTAELEMENT.DataGrid.ActiveRow = Me.userControlDataGridVRSTAELEMENT.DataGrid.GetRow(Infragistics.Win.UltraWinGrid.ChildRow.First)

        If Me.userControlDataGridVRSTAELEMENT.DataGrid.ActiveRow IsNot Nothing Then
            Me.userControlDataGridVRSTAELEMENT.DataGrid.ActiveRow.Selected = True
        End If

    End Sub

    Private Sub VRSTAELEMENTWorkWith_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles MyBase.Closing
        ' Filters are cleared before the layout is saved with every property category. Without
        ' this order, the next load would restore the current filter criteria.
        MakniFilter()
        SnimiGridLayout()
        ' A modeless instance assumes its MDI parent is a frmMain and resets that parent's flag
        ' for this list.
        If Me.Modal = False Then
            CType(Me.MdiParent, frmMain).m_bPrikazanoVRSTAELEMENT = False
        End If
    End Sub

    Private Sub UcitajGridLayout()
        Try
            ' The layout file sits next to the executable. Any read or load error is swallowed,
            ' leaving the default layout in place.
            If File.Exists(Application.StartupPath & "\VRSTAELEMENT.lyt") Then
                Using reader As New FileStream(Application.StartupPath & "\VRSTAELEMENT.lyt", FileMode.Open, FileAccess.Read)
                    reader.Seek(0, SeekOrigin.Begin)
                    Me.userControlDataGridVRSTAELEMENT.DataGrid.DisplayLayout.Load(reader)
                End Using
            Else
                Dim column As Infragistics.Win.UltraWinGrid.UltraGridColumn
                ' With no saved layout, each root-band column is sized to the rows currently
                ' visible.
                For Each column In Me.userControlDataGridVRSTAELEMENT.DataGrid.DisplayLayout.Bands(0).Columns
                    column.PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows, True)
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub SnimiGridLayout()
        Try
            ' FileMode.Create overwrites any earlier layout. Write errors are swallowed, so a
            ' failed save is silent.
            Using writer As New FileStream(Application.StartupPath & "\VRSTAELEMENT.lyt", FileMode.Create)
                writer.Seek(0, SeekOrigin.Begin)
                Me.userControlDataGridVRSTAELEMENT.DataGrid.DisplayLayout.Save(writer, Infragistics.Win.UltraWinGrid.PropertyCategories.All)
            End Using
        Catch ex As Exception
        End Try
    End Sub

    Private Sub MakniFilter()
        Dim band As Infragistics.Win.UltraWinGrid.UltraGridBand
        ' Clears the column filters of every band, including the hidden child bands.
        For Each band In Me.userControlDataGridVRSTAELEMENT.DataGrid.DisplayLayout.Bands
            band.ColumnFilters.ClearAllFilters()
        Next
    End Sub

    Private WithEvents ultraExplorerWorkWith As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar

#Region "Toolbars and statusbars management"
    'Code for creating toolbars and status bars

    Private Sub LoadDockManager()

        ' Builds the docked "Akcije" pane only when AddTasks is on. The bar fills a vertical-split
        ' group 189 px wide inside a 194 px left dock area.
        If m_AddTasks Then
            Me.SuspendLayout()
            Dim ultraExplorerBar1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
            ultraExplorerBar1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
            ultraExplorerBar1.ImageListLarge = imageListExplorerbar
            ultraExplorerBar1.ImageListSmall = imageListExplorerbar
            ultraExplorerBar1.Name = "ultraExplorerBar1"
            Dim dockExplorerBarPane As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane("explorerbar2", "Akcije", ultraExplorerBar1)

            Dim dockAreaGroupPane As Infragistics.Win.UltraWinDock.DockableGroupPane = New Infragistics.Win.UltraWinDock.DockableGroupPane
            dockAreaGroupPane.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.VerticalSplit
            dockAreaGroupPane.Panes.Add(dockExplorerBarPane)
            dockAreaGroupPane.Size = New System.Drawing.Size(189, 521)

            Dim ultraLeftDockArea As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft)
            ultraLeftDockArea.Panes.Add(dockAreaGroupPane)
            ultraLeftDockArea.Size = New System.Drawing.Size(194, 521)

            ultraDockManager1.DockAreas.Add(ultraLeftDockArea)

            ultraExplorerBar1.Dock = System.Windows.Forms.DockStyle.Fill
            ultraExplorerBar1.Visible = True

            ultraLeftDockArea.DefaultPaneSettings.AllowDragging = Infragistics.Win.DefaultableBoolean.False

            AddExplorerBarTasks(ultraExplorerBar1)

            ' Only ItemClick and MouseDown are hooked on this bar. The KeyDown hook exists only on
            ' the bar made in Load.
            AddHandler ultraExplorerBar1.ItemClick, AddressOf Me.ultraExplorerBar1_ItemClick
            AddHandler ultraExplorerBar1.MouseDown, AddressOf Me.ultraExplorerBar1_MouseDown
            ' tela Dock non sposto
            ultraDockManager1.DockAreas(0).DefaultPaneSettings.AllowDragging = Infragistics.Win.DefaultableBoolean.False
            Me.ResumeLayout()
        End If
    End Sub
#End Region

#Region "Toolbars UI handlers"

    ''' <summary>
    ''' A new record is created under the filtering parent row. m_FillByRow is passed as ForeignKeys
    ''' and is Nothing when the list is unfiltered.
    ''' </summary>
    Private Sub Insert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim vrstaelementForm As New VRSTAELEMENTForm

        vrstaelementForm.VRSTAELEMENTController = New VRSTAELEMENTController
        vrstaelementForm.VRSTAELEMENTController.Mode = VallevanMode.Insert
        vrstaelementForm.VRSTAELEMENTController.ForeignKeys = Me.m_FillByRow

        vrstaelementForm.ShowDialog()
        vrstaelementForm.Dispose()

        ' The grid is refilled after the dialog closes, whether the user saved or cancelled.
        Me.Refresh()

        FillData()
    End Sub

    Private Sub InsertCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'look for the selected row
        If GetSelectedRow() Then
            Dim vrstaelementForm As New VRSTAELEMENTForm
            vrstaelementForm.VRSTAELEMENTController = New VRSTAELEMENTController
            vrstaelementForm.VRSTAELEMENTController.Mode = VallevanMode.Insert
            vrstaelementForm.VRSTAELEMENTController.ForeignKeys = Me.m_FillByRow
            vrstaelementForm.VRSTAELEMENTController.CopyRows = True
            vrstaelementForm.VRSTAELEMENTController.KeysRow = Me.m_KeysRow

            vrstaelementForm.ShowDialog()
            vrstaelementForm.Dispose()

            Me.Refresh()

            FillData()
        End If
    End Sub

    Private Sub Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'look for the selected row
        If GetSelectedRow() Then
            Dim vrstaelementForm As New VRSTAELEMENTForm
            vrstaelementForm.VRSTAELEMENTController = New VRSTAELEMENTController
            vrstaelementForm.VRSTAELEMENTController.Mode = VallevanMode.Update
            vrstaelementForm.VRSTAELEMENTController.KeysRow = Me.m_KeysRow

            vrstaelementForm.ShowDialog()
            vrstaelementForm.Dispose()
        End If

        Me.Refresh()
        FillData()
    End Sub

    ''' <summary>
    ''' Delete is confirmed and performed by VRSTAELEMENTForm in Delete mode. This method only hands
    ''' over the key row and refills the grid afterwards.
    ''' </summary>
    Private Sub Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'look for the selected row
        If GetSelectedRow() Then
            Dim vrstaelementForm As New VRSTAELEMENTForm
            vrstaelementForm.VRSTAELEMENTController = New VRSTAELEMENTController
            vrstaelementForm.VRSTAELEMENTController.Mode = VallevanMode.Delete
            vrstaelementForm.VRSTAELEMENTController.KeysRow = Me.m_KeysRow

            vrstaelementForm.ShowDialog()
            vrstaelementForm.Dispose()
        End If

        Me.Refresh()
        FillData()
    End Sub

    Private Sub Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' FillByPage stays set on the grid. Every later FillData, for example after an insert,
        ' keeps paging until FillAll turns it off.
        Me.userControlDataGridVRSTAELEMENT.DataGrid.FillByPage = True
        FillData()
    End Sub

    Private Sub FillAll(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Switches the grid to loading all rows. It stays that way until Refresh sets paging back
        ' on.
        Me.userControlDataGridVRSTAELEMENT.DataGrid.FillByPage = False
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

    Private Function GetSelectedRow() As Boolean
        ' CurrentRowIndex is used as a position in the user control's DataView, and -1 means no
        ' current row.
        Dim dataViewSourceIndex As Integer = Me.userControlDataGridVRSTAELEMENT.DataGrid.CurrentRowIndex
        If dataViewSourceIndex <> -1 Then
            m_KeysRow = Me.userControlDataGridVRSTAELEMENT.DataView(dataViewSourceIndex).Row
            Return True
        Else
            ' On failure the first row is activated before the message appears, so the user can
            ' retry at once.
            SelectFirstRowInGrid()
            ShowMessage(m_Resources.GetString("NoRowSelected"))
            Return False
        End If
    End Function

    ''' <summary>
    ''' Always fills through the method named "Fill". The filter method copied from the controller
    ''' in Load is not passed here.
    ''' </summary>
    Public Overridable Sub FillData()
        ' Only Vallevan.Exception is caught and shown. Any other exception from Fill propagates to
        ' the caller.
        Try
            Me.userControlDataGridVRSTAELEMENT.FillMethod = "Fill"

            Me.userControlDataGridVRSTAELEMENT.Fill()

        Catch ex As Vallevan.Exception
            ShowMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Prefers the column named by the first argument when the parent row's table has it. For
    ''' example, with "ID_TIP" present it returns that value, otherwise it returns the fieldName
    ''' column. A missing fieldName column raises the DataRow indexer's error.
    ''' </summary>
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object

        If Me.m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return Me.m_FillByRow.Item(fieldSuperTypeName)
        Else
            Return Me.m_FillByRow.Item(fieldName)
        End If

    End Function

    ''' <summary>
    ''' The picked row is written both to FormState.KeysRow and to RowSelected before Close. The
    ''' caller can read either once the form is gone.
    ''' </summary>
    Private Sub SelectRowEvent()
        Dim selectedRow As DataRow
        Dim dataViewSourceIndex As Integer = Me.userControlDataGridVRSTAELEMENT.DataGrid.CurrentRowIndex
        If dataViewSourceIndex <> -1 Then
            selectedRow = Me.userControlDataGridVRSTAELEMENT.DataView(dataViewSourceIndex).Row

            With Me.WorkWithController.FormState
                .KeysRow = selectedRow
            End With
            m_RowSelected = selectedRow
            Me.Close()
        Else
            ShowMessage(m_Resources.GetString("NoRowSelected"))
        End If
    End Sub

    Private Sub Print(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.userControlDataGridVRSTAELEMENT.DataGrid.PrintPreview()
    End Sub

    ''' <summary>
    ''' Exports only after the user confirms a file name, then opens the file with the shell's
    ''' program for that extension.
    ''' </summary>
    Private Sub SaveToExcel(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim SaveFileDialog1 As New SaveFileDialog()

        SaveFileDialog1.DefaultExt = "xls"
        SaveFileDialog1.Filter = "Excel file (*.xls)|*.xls"

        If SaveFileDialog1.ShowDialog = DialogResult.OK Then
            Dim MyExcelExporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
            MyExcelExporter.Export(Me.userControlDataGridVRSTAELEMENT.DataGrid, SaveFileDialog1.FileName)
            System.Diagnostics.Process.Start(SaveFileDialog1.FileName)
        End If
        SaveFileDialog1.Dispose()

    End Sub

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


    Private Sub ultraExplorerBar1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        m_LastMouseDown = e.Button
    End Sub

    ''' <summary>
    ''' Key presses on the bar are ignored while another MDI child is active or while the grid is
    ''' loading. Otherwise they get the same handling as form keys.
    ''' </summary>
    Private Sub ultraExplorerBar1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        'Si es mdiChild, fuerza al evento KeyDown para que el comportamento se idénccico al resto de forms MDI
        If Not Me.MdiParent Is Nothing AndAlso (Not Me.MdiParent.ActiveMdiChild Is Me) Then
            Exit Sub
        End If

        If Me.userControlDataGridVRSTAELEMENT.DataGrid.GridLoading Then
            Exit Sub
        End If
        KeyDownEvents(sender, e)
    End Sub

    Private Sub ultraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs)
        'Si es mdiChild, fuerza al evento ItemClick para que el comportamento se idénccico al resto de forms MDI
        If Not Me.MdiParent Is Nothing AndAlso (Not Me.MdiParent.ActiveMdiChild Is Me) Then
            Exit Sub
        End If

        If Me.userControlDataGridVRSTAELEMENT.DataGrid.GridLoading Then
            Exit Sub
        End If
        'Evita que se ejecute el evento si se esta desplegando o recogiendo un 'TaskPane'
        If (m_LastMouseDown <> Windows.Forms.MouseButtons.Left) Then
            Exit Sub
        End If

        'Si el item seleccionado es un item que permite ejecutar una funcionalidad, miramos cual y ejecutamos la acción
        If TypeOf (e.Item.Tag) Is String Then
            Dim ItemKey As String = CType(e.Item.Tag, String)
            ' The Tag values here must match the Tags set in AddExplorerBarTasks. An unknown Tag
            ' does nothing.
            Select Case ItemKey
            'Acciones generales sobre el formulario
                Case "DLT" 'Delete
                    Delete_Click(sender, e)
                Case "UPD" 'Update
                    Update_Click(sender, e)
                Case "INS" 'Insert
                    Insert_Click(sender, e)
                Case "ICO" 'Insert using copy
                    InsertCopy_Click(sender, e)
                Case "REF" ' Refresh
                    Refresh_Click(sender, e)
                Case "FIL" ' FillAll
                    FillAll(sender, e)
                Case "SEL" ' Select
                    Select_Click(sender, e)
                Case "CLS" 'Close
                    Close_Click(sender, e)
                Case "PRN" 'Imprimir
                    Print(sender, e)
                Case "SAX"
                    SaveToExcel(sender, e)
                Case "ELEMENT"
                    ' This opens the elements of the selected type, filtered by its row. Inside an
                    ' MDI parent it opens as a modeless child and is added to the parent's
                    ' Site.Container if the parent is sited. Otherwise it opens
                    ' modally with AddTasks set.
                    If Me.GetSelectedRow Then
                        Dim frmForm As New ELEMENTWorkWith()
                        ' FillByMethod and FillByRow are set before Show or ShowDialog, because
                        ' the child's Load copies them then.
                        frmForm.WorkWithController.FillByMethod = "FillByIDVRSTAELEMENTA"
                        frmForm.WorkWithController.FillByRow = Me.m_KeysRow

                        If Not Me.MdiParent Is Nothing Then
                            frmForm.MdiParent = Me.MdiParent
                            If Me.MdiParent.Site IsNot Nothing Then Me.MdiParent.Site.Container.Add(frmForm)
                            frmForm.Show()
                        Else
                            ' Shown modally, the child builds its own docked task pane because
                            ' AddTasks is on.
                            frmForm.WorkWithController.AddTasks = True
                            frmForm.ShowDialog()
                            frmForm.Dispose()
                        End If


                    End If

            End Select

        End If

    End Sub

#End Region

#Region "DataGrid UI handlers"

    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        If Me.userControlDataGridVRSTAELEMENT.DataGrid.GridLoading Then
            Exit Sub
        End If

        ' Both an active row and an active cell are required before the update dialog opens.
        If Me.userControlDataGridVRSTAELEMENT.DataGrid.ActiveRow IsNot Nothing AndAlso Me.userControlDataGridVRSTAELEMENT.DataGrid.ActiveCell IsNot Nothing Then
            Me.Update_Click(sender, e)
        End If
    End Sub

    Private Sub DataGrid_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If Me.userControlDataGridVRSTAELEMENT.DataGrid.GridLoading Then
            Exit Sub
        End If

        ' Delete goes through the same path as the bar's Delete item. Afterwards row 0 is
        ' activated, because the refill may have removed the current row.
        If e.KeyCode = Keys.Delete Then
            Me.Delete_Click(sender, e)
            'Set the focus
            DataGrid_SetFocus()
        ElseIf e.KeyCode = Keys.Return Then
            'This can only happen if the grid has the focus
            If m_SelectRow Then
                Me.Select_Click(sender, e)
            Else
                Me.Update_Click(sender, e)
                'colocarle el foco al formulario
                Me.userControlDataGridVRSTAELEMENT.Focus()
            End If
        End If
    End Sub

    Private Sub Form_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        KeyDownEvents(sender, e)
    End Sub

    Private Sub KeyDownEvents(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If Me.userControlDataGridVRSTAELEMENT.DataGrid.GridLoading Then
            Exit Sub
        End If

        ' Only plain Insert and Ctrl+Insert act. Any other modifier, such as Shift, does nothing
        ' except move focus to the grid control.
        If e.KeyCode = Keys.Insert Then
            If e.Modifiers = Keys.None Then
                Insert_Click(sender, e)
            ElseIf e.Modifiers = Keys.Control Then
                Me.InsertCopy_Click(sender, e)
            End If
            Me.userControlDataGridVRSTAELEMENT.Focus()

        ElseIf e.KeyCode = Keys.F2 Then
            Me.Update_Click(sender, e)
            Me.userControlDataGridVRSTAELEMENT.Focus()

        ElseIf e.KeyCode = Keys.F4 Then
            Me.Print(sender, e)
            DataGrid_SetFocus()
        ElseIf e.KeyCode = Keys.F12 Then
            SaveToExcel(Nothing, Nothing)
            'colocarle el foco al formulario
            Me.userControlDataGridVRSTAELEMENT.Focus()
        End If
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Escape is caught here, at command-key level, so it closes the form even while the grid
        ' or a filter cell has focus. keyData includes modifiers, so Shift+Escape is not
        ' Keys.Escape and goes to the base class.
        If (msg.Msg = Win32.WM_KEYDOWN Or msg.Msg = Win32.WM_SYSKEYDOWN) Then

            Dim key As Keys = keyData
            Select Case key
                Case Keys.Escape
                    Me.Close()
                    Return True
                Case Else
                    Return MyBase.ProcessCmdKey(msg, keyData)
            End Select

        End If
    End Function


    Private Sub DataGrid_SetFocus()
        ' Activates row 0 only when the grid has rows. On an empty grid nothing changes.
        If Me.userControlDataGridVRSTAELEMENT.DataGrid.Rows.Count > 0 AndAlso Me.userControlDataGridVRSTAELEMENT.DataGrid.Rows(0) IsNot Nothing Then
            Me.userControlDataGridVRSTAELEMENT.DataGrid.Rows(0).Activate()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Rebuilds the task groups on the stored bar each time the form is activated. Because
    ''' AddExplorerBarTasks clears the groups first, repeated activation does not duplicate items.
    ''' </summary>
    Private Sub VRSTAELEMENTWorkWith_Activated(ByVal sender As Object, ByVal e As System.EventArgs)
        'Load All Tasks each time the form is activated so that the Explorer bar
        'that is active allows the user interact with the form.
        If Not Me.ultraExplorerWorkWith Is Nothing Then
            AddExplorerBarTasks(Me.ultraExplorerWorkWith)
        End If

    End Sub

    ''' <summary>
    ''' Builds a Tasks group and an import/export group and replaces whatever groups the given bar
    ''' had. Image numbers are indexes into imageListExplorerbar. The bar is then remembered as
    ''' ultraExplorerWorkWith.
    ''' </summary>
    Sub AddExplorerBarTasks(ByVal ultraExplorerBarExtern As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar)
        ' Tasks explorerBarGroup
        Dim exploBarGroupTasks As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        exploBarGroupTasks = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        exploBarGroupTasks.Text = m_Resources.GetString("Tasks")

        ' Select
        Dim ultraExplorerBarItemSel As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        ultraExplorerBarItemSel = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        ultraExplorerBarItemSel.Tag = "SEL" 'Clave para identificar el item
        ultraExplorerBarItemSel.Text = m_Resources.GetString("toolSelect")
        ' The Select item is always added but stays hidden unless m_SelectRow is set. Because of
        ' that, this method must run after Load has copied the controller values.
        ultraExplorerBarItemSel.Visible = False
        exploBarGroupTasks.Items.Add(ultraExplorerBarItemSel)

        If m_SelectRow Then
            ultraExplorerBarItemSel.Visible = True
            ultraExplorerBarItemSel.Settings.AppearancesSmall.Appearance.Image = 4
            ultraExplorerBarItemSel.Settings.AppearancesLarge.Appearance.Image = 4
        End If

        'Insert
        Dim ultraExplorerBarItemIns As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        ultraExplorerBarItemIns = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        ultraExplorerBarItemIns.Tag = "INS" 'Clave para identificar el item
        ultraExplorerBarItemIns.Text = "Insert - " + m_Resources.GetString("toolInsert")
        exploBarGroupTasks.Items.Add(ultraExplorerBarItemIns)

        ultraExplorerBarItemIns.Settings.AppearancesSmall.Appearance.Image = 0
        ultraExplorerBarItemIns.Settings.AppearancesLarge.Appearance.Image = 0

        'Insert copy
        Dim ultraExplorerBarItemIco As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        ultraExplorerBarItemIco = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        ultraExplorerBarItemIco.Tag = "ICO" 'Clave para identificar el item
        ultraExplorerBarItemIco.Text = m_Resources.GetString("toolCopy")
        exploBarGroupTasks.Items.Add(ultraExplorerBarItemIco)

        ultraExplorerBarItemIco.Settings.AppearancesSmall.Appearance.Image = 12
        ultraExplorerBarItemIco.Settings.AppearancesLarge.Appearance.Image = 12

        'Update
        Dim ultraExplorerBarItemUpd As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        ultraExplorerBarItemUpd = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        ultraExplorerBarItemUpd.Tag = "UPD" 'Clave para identificar el item
        ' In select mode Enter picks the row, so the update label names F2. Otherwise it names
        ' Enter, and F2 also works through KeyDownEvents.
        If Me.WorkWithController.SelectRow Then
            ultraExplorerBarItemUpd.Text = "F2 - " + m_Resources.GetString("toolUpdate")
        Else
            ultraExplorerBarItemUpd.Text = "Enter - " + m_Resources.GetString("toolUpdate")
        End If
        exploBarGroupTasks.Items.Add(ultraExplorerBarItemUpd)

        ultraExplorerBarItemUpd.Settings.AppearancesSmall.Appearance.Image = 1
        ultraExplorerBarItemUpd.Settings.AppearancesLarge.Appearance.Image = 1

        'Delete
        Dim ultraExplorerBarItemDel As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        ultraExplorerBarItemDel = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        ultraExplorerBarItemDel.Tag = "DLT" 'Clave para identificar el item
        ultraExplorerBarItemDel.Text = "Delete - " + m_Resources.GetString("toolDelete")
        exploBarGroupTasks.Items.Add(ultraExplorerBarItemDel)

        ultraExplorerBarItemDel.Settings.AppearancesSmall.Appearance.Image = 2
        ultraExplorerBarItemDel.Settings.AppearancesLarge.Appearance.Image = 2

        'Print
        Dim ultraExplorerBarItemPrint As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        ultraExplorerBarItemPrint = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem

        ultraExplorerBarItemPrint.Tag = "PRN" 'Clave para identificar el item
        ultraExplorerBarItemPrint.Text = "F4 - " + m_Resources.GetString("toolPrint")
        exploBarGroupTasks.Items.Add(ultraExplorerBarItemPrint)

        ultraExplorerBarItemPrint.Settings.AppearancesSmall.Appearance.Image = 5
        ultraExplorerBarItemPrint.Settings.AppearancesLarge.Appearance.Image = 5

        Dim exploBarGroupImportExport As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        exploBarGroupImportExport = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        exploBarGroupImportExport.Text = m_Resources.GetString("toolImportExport")

        'Open Excel
        Dim ultraExplorerBarItemExcel As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        ultraExplorerBarItemExcel = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem

        ultraExplorerBarItemExcel.Tag = "SAX" 'Clave para identificar el item
        ultraExplorerBarItemExcel.Text = "F12 - " + m_Resources.GetString("toolSaveExcel")
        exploBarGroupImportExport.Items.Add(ultraExplorerBarItemExcel)

        ultraExplorerBarItemExcel.Settings.AppearancesSmall.Appearance.Image = 8
        ultraExplorerBarItemExcel.Settings.AppearancesLarge.Appearance.Image = 8

        ' Clearing before AddRange keeps exactly these two groups on the bar.
        ultraExplorerBarExtern.Groups.Clear()
        ultraExplorerBarExtern.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {exploBarGroupTasks, exploBarGroupImportExport})

        ' izbor taskova
        ultraExplorerWorkWith = ultraExplorerBarExtern
    End Sub

End Class
