' Lists rows in the grid of userControlDataGridOSOBNIODBITAK and lets the user add, copy, edit or
' delete them through a modal OSOBNIODBITAKForm, or, in select mode, pick one row and close. The
' settings in WorkWithController are copied into fields during Load, so a controller must be
' assigned before the form loads. Explorer bar items, keys and double-clicks all lead to the same
' handlers. Each of those handlers opens the dialog with a new OSOBNIODBITAKController in Insert,
' Update or Delete mode and then refills the grid through FillData. The grid layout is read from
' OSOBNIODBITAK.lyt in the startup folder during Load, and is written back there when the form
' closes.
Option Strict Off
Option Explicit On 
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport

Public Class OSOBNIODBITAKWorkWith

    ''' <summary>
    ''' Holds the mouse button from the last MouseDown on the explorer bar. ItemClick acts only when
    ''' this is Left. The value starts as None, so an item click that arrives before any MouseDown
    ''' does nothing.
    ''' </summary>
    Private m_LastMouseDown As System.Windows.Forms.MouseButtons

    ''' <summary>
    ''' Caption used by ShowMessage for every message box. It is assigned during Load.
    ''' </summary>
    Private m_FrameworkDescription As String
    ''' <summary>
    ''' Copied from WorkWithController.SelectRow during Load. It chooses the double-click and Enter
    ''' behaviour, and decides whether the Select task is shown.
    ''' </summary>
    Private m_SelectRow As Boolean
    ''' <summary>
    ''' Copied from WorkWithController.AddTasks. When True, the bar is docked inside this form; when
    ''' False, a separate bar is built and filled instead.
    ''' </summary>
    Private m_AddTasks As Boolean
    ''' <summary>
    ''' Set by SelectRowEvent just before the form closes, and read by callers through RowSelected.
    ''' </summary>
    Private m_RowSelected As DataRow

    ' Keep track of the current row in the grid
    Private m_KeysRow As DataRow

    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Parent row passed as ForeignKeys to the Insert and InsertCopy dialogs, and read by
    ''' GetValueFromRow. It stays Nothing unless the controller supplies one.
    ''' </summary>
    Private m_FillByRow As DataRow
    ''' <summary>
    ''' Created inline so that both constructors can set defaults on it before InitializeComponent's
    ''' form is loaded.
    ''' </summary>
    Private m_WorkWithController As New WorkWithController

    ''' <summary>
    ''' Shared resource manager that supplies the localized texts: Select, NoRowSelected, Tasks and
    ''' the tool captions.
    ''' </summary>
    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance
    ''' <summary>
    ''' The last bar filled by AddExplorerBarTasks. The Activated handler rebuilds its groups from
    ''' here.
    ''' </summary>
    Private WithEvents ultraExplorerWorkWith As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar

    '
    ' netadvantage - WorkWithController
    '
    Public Sub New()
        ' Browse-mode constructor: tasks are docked in this form, and SelectRow keeps its default
        ' value.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Default to Add new tasks to explorer bar
        m_WorkWithController.AddTasks = True

    End Sub

    ''' <summary>
    ''' Same as the default constructor, except that bSelectMode = True makes the form return a
    ''' chosen row instead of opening the edit dialog.
    ''' </summary>
    Public Sub New(ByVal bSelectMode As Boolean)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Default to Add new tasks to explorer bar
        m_WorkWithController.AddTasks = True

        ' Is SelectMode
        m_WorkWithController.SelectRow = bSelectMode

    End Sub

    '
    ' netadvantage - WorkWithController
    '
    Public Property [WorkWithController]() As WorkWithController
        Get
            ' Load reads SelectRow, AddTasks, FillByMethod and FillByRow from this object once.
            ' Replacing it or changing those values after Load has no effect on the copied fields.
            Return m_WorkWithController
        End Get

        Set(ByVal Value As WorkWithController)
            m_WorkWithController = Value
        End Set
    End Property

    '
    ' netadvantage - RowSelected
    '
    Public Overridable Property [RowSelected]() As DataRow
        Get
            ' Stays Nothing until a row is chosen in select mode. The caller reads it after the
            ' form has closed.
            Return m_RowSelected
        End Get

        Set(ByVal Value As DataRow)
            m_RowSelected = Value
        End Set
    End Property

    ''' <summary>
    ''' The order of steps matters. The form is minimized first, controller values are copied before
    ''' the bars and handlers depend on them, data is filled before focus is scheduled and before
    ''' the layout is autosized, and only then is the window shown as normal or maximized.
    ''' </summary>
    Private Sub OSOBNIODBITAKWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Make form invisible until first row was selected 
        ' to avoid ugly row appearance
        Me.WindowState = FormWindowState.Minimized

        ' netadvantage - WorkWithController
        m_SelectRow = Me.WorkWithController.SelectRow
        m_AddTasks = Me.WorkWithController.AddTasks
        m_FillByMethod = Me.WorkWithController.FillByMethod
        m_FillByRow = Me.WorkWithController.FillByRow

        Dim lObjExplorerBar As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        ' Without docked tasks, a standalone bar is built here. It is the only path that also
        ' wires KeyDown. AddExplorerBarTasks stores the bar so it can be rebuilt when the form is
        ' activated.
        If Not m_AddTasks Then
            lObjExplorerBar = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
            AddHandler lObjExplorerBar.ItemClick, AddressOf Me.ultraExplorerBar1_ItemClick
            AddHandler lObjExplorerBar.MouseDown, AddressOf Me.ultraExplorerBar1_MouseDown
            AddHandler lObjExplorerBar.KeyDown, AddressOf Me.ultraExplorerBar1_KeyDown
            AddExplorerBarTasks(lObjExplorerBar)
        End If

        ' Does nothing unless m_AddTasks is True, so exactly one of the two paths creates a bar.
        LoadDockManager()

        ' Change title of form if in select mode
        m_FrameworkDescription = "Faktori osobnog odbitka"
        ' In select mode, a double-click picks the row and closes the form; otherwise a
        ' double-click opens the Update dialog.
        If m_SelectRow Then
            Me.Text = "  Faktori osobnog odbitka" + ": " + m_Resources.GetString("Select")
            AddHandler Me.userControlDataGridOSOBNIODBITAK.DataGrid.DoubleClickRow, AddressOf Me.Select_Double_Click
        Else
            Me.Text = "  Faktori osobnog odbitka"
            AddHandler Me.userControlDataGridOSOBNIODBITAK.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
        End If

        AddHandler Me.userControlDataGridOSOBNIODBITAK.DataGrid.KeyDown, AddressOf Me.DataGrid_KeyDown

        ' No updatable grid
        Me.userControlDataGridOSOBNIODBITAK.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
        Me.userControlDataGridOSOBNIODBITAK.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
        Me.userControlDataGridOSOBNIODBITAK.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.Yes
        Me.userControlDataGridOSOBNIODBITAK.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle
        Me.userControlDataGridOSOBNIODBITAK.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
        Me.userControlDataGridOSOBNIODBITAK.DataGrid.DisplayLayout.Override.FilterUIType = FilterUIType.FilterRow
        Me.userControlDataGridOSOBNIODBITAK.DataGrid.DisplayLayout.ViewStyleBand = ViewStyleBand.Horizontal
        ' The following loop is meant to avoid showing the first row of any possible child tables
        Dim i As Integer
        ' Band 0 holds the main rows, so the loop starts at 1 and hides only child bands. With a
        ' single band, the loop body never runs.
        For i = 1 To Me.userControlDataGridOSOBNIODBITAK.DataGrid.DisplayLayout.Bands.Count - 1
            Me.userControlDataGridOSOBNIODBITAK.DataGrid.DisplayLayout.Bands(i).Hidden = True
        Next

        ' The grid must be filled before focus and first-row selection are queued, otherwise there
        ' would be no row to activate.
        FillData()

        ' BeginInvoke runs the method after Load returns and messages are pumped. Only errors
        ' raised by the BeginInvoke call itself are caught here; the queued method runs later,
        ' outside this Try.
        Try
            If m_SelectRow Then
                ' Work arround: When filtering is enabled, it will not let the 
                ' first row get the focus unless we simulate some other event. 
                ' By doing this, we force grid position to the first row.
                Me.userControlDataGridOSOBNIODBITAK.DataGrid.BeginInvoke( _
                New MethodInvoker(AddressOf EnterEditModeOnFilter))
            Else
                userControlDataGridOSOBNIODBITAK.DataGrid.BeginInvoke(New MethodInvoker(AddressOf SelectFirstRowInGrid))
            End If
        Catch expSelectFirst As Exception
            ' No action necessary
        End Try

        ' Ucitavanje GridLayouta.
        UcitajGridLayout()

        ' Uvijek SelectMode, u slucaju da je select ID u tekstualnom polju na formi poziva se MID forma.
        If m_WorkWithController.SelectRow Then
            ' Select mode uses a normal window with a fixed tool-window border; otherwise the form
            ' is maximized.
            Me.WindowState = System.Windows.Forms.FormWindowState.Normal
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Else
            Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        End If


    End Sub

    ''' <summary>
    ''' Puts the caret in the first filter cell, so that typing in select mode filters at once. It
    ''' depends on FilterUIType.FilterRow having been set during Load.
    ''' </summary>
    Private Sub EnterEditModeOnFilter()
        Me.userControlDataGridOSOBNIODBITAK.DataGrid.Focus()
        Me.userControlDataGridOSOBNIODBITAK.DataGrid.ActiveCell = Me.userControlDataGridOSOBNIODBITAK.DataGrid.Rows.FilterRow.Cells(0)
        Me.userControlDataGridOSOBNIODBITAK.DataGrid.PerformAction(UltraGridAction.ActivateCellFilter, False, False)
        Me.userControlDataGridOSOBNIODBITAK.DataGrid.PerformAction(UltraGridAction.EnterEditMode, False, False)
    End Sub

    ''' <summary>
    ''' GetRow(ChildRow.First) returns Nothing when the grid is empty. In that case, the selection
    ''' step is skipped.
    ''' </summary>
    Private Sub SelectFirstRowInGrid()
        Me.userControlDataGridOSOBNIODBITAK.DataGrid.Focus()
        Me.userControlDataGridOSOBNIODBITAK.DataGrid.PerformAction(UltraGridAction.FirstRowInGrid, False, False)
        Me.userControlDataGridOSOBNIODBITAK.DataGrid.ActiveRow = Me.userControlDataGridOSOBNIODBITAK.DataGrid.GetRow(ChildRow.First)
        If Me.userControlDataGridOSOBNIODBITAK.DataGrid.ActiveRow IsNot Nothing Then
            Me.userControlDataGridOSOBNIODBITAK.DataGrid.ActiveRow.Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Clears the filters before saving, so that filter conditions are not stored in the layout
    ''' file and reapplied on the next load.
    ''' </summary>
    Private Sub OSOBNIODBITAKWorkWith_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        MakniFilter()

        SnimiGridLayout()

        ' A non-modal form is expected to have a frmMain as its MdiParent. The CType fails for any
        ' other parent or for no parent at all.
        If Not Me.Modal Then
            CType(Me.MdiParent, frmMain).m_bPrikazanoOSOBNIODBITAK = False
        End If

    End Sub

    ''' <summary>
    ''' Loads the saved layout when OSOBNIODBITAK.lyt exists. Otherwise, it autosizes the columns of
    ''' band 0 to the visible rows. Any error is ignored and the current layout is kept.
    ''' </summary>
    Private Sub UcitajGridLayout()
        Dim Column As Infragistics.Win.UltraWinGrid.UltraGridColumn

        Try
            If System.IO.File.Exists(Application.StartupPath & "\OSOBNIODBITAK.lyt") = True Then
                Using LayoutStream As New System.IO.FileStream(Application.StartupPath & "\OSOBNIODBITAK.lyt", IO.FileMode.Open, IO.FileAccess.Read)
                    LayoutStream.Seek(0, IO.SeekOrigin.Begin)

                    Me.userControlDataGridOSOBNIODBITAK.DataGrid.DisplayLayout.Load(LayoutStream)
                End Using
            Else
                For Each Column In Me.userControlDataGridOSOBNIODBITAK.DataGrid.DisplayLayout.Bands(0).Columns
                    Column.PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows, True)
                Next
            End If
        Catch expLayout As Exception
            'No action neccessary
        End Try
    End Sub

    Private Sub SnimiGridLayout()
        Try
            ' FileMode.Create overwrites an existing layout file. Failures such as a read-only
            ' folder are ignored, so closing the form never fails here.
            Using LayoutStream As New System.IO.FileStream(Application.StartupPath & "\OSOBNIODBITAK.lyt", IO.FileMode.Create)
                LayoutStream.Seek(0, IO.SeekOrigin.Begin)
                Me.userControlDataGridOSOBNIODBITAK.DataGrid.DisplayLayout.Save(LayoutStream, Infragistics.Win.UltraWinGrid.PropertyCategories.All)
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears the column filters on every band, including the hidden child bands.
    ''' </summary>
    Private Sub MakniFilter()
        Dim Band As Infragistics.Win.UltraWinGrid.UltraGridBand
        For Each Band In Me.userControlDataGridOSOBNIODBITAK.DataGrid.DisplayLayout.Bands
            Band.ColumnFilters.ClearAllFilters()
        Next
    End Sub

    ''' <summary>
    ''' Nests the bar in a DockableControlPane, then in a tab-style DockableGroupPane, then in a
    ''' DockAreaPane docked on the left. Dragging is turned off so the user cannot move the panel.
    ''' </summary>
    Private Sub LoadDockManager()
        If m_AddTasks Then
            ' Setup tasks to the left 

            Me.SuspendLayout()

            ' Repetitive code to setup explorer bar.
            Dim lObjExplorerBar As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
            With lObjExplorerBar
                .ImageListLarge = imageListExplorerbar
                .ImageListSmall = imageListExplorerbar
                .Name = "ultraExplorerBar1"
            End With

            ' The pane caption is a fixed string and is not read from resources.
            Dim lObjExplorerBarPane As New Infragistics.Win.UltraWinDock.DockableControlPane("explorerbar2", "Akcije", lObjExplorerBar)

            Dim lObjUwDockDockableGroupPane As New Infragistics.Win.UltraWinDock.DockableGroupPane
            lObjUwDockDockableGroupPane.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.TabGroup
            lObjUwDockDockableGroupPane.Panes.Add(lObjExplorerBarPane)
            lObjUwDockDockableGroupPane.Size = New System.Drawing.Size(189, 521)

            Dim lObjDockAreaLeft As New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft)
            lObjDockAreaLeft.Panes.Add(lObjUwDockDockableGroupPane)

            lObjDockAreaLeft.Size = New System.Drawing.Size(194, 521)

            ' Add DockArea pane on the left
            Me.ultraDockManager1.DockAreas.Add(lObjDockAreaLeft)

            lObjExplorerBar.Dock = DockStyle.Fill
            lObjExplorerBar.Visible = True

            lObjDockAreaLeft.DefaultPaneSettings.AllowDragging = Infragistics.Win.DefaultableBoolean.False

            AddExplorerBarTasks(lObjExplorerBar)

            AddHandler lObjExplorerBar.ItemClick, AddressOf Me.ultraExplorerBar1_ItemClick
            AddHandler lObjExplorerBar.MouseDown, AddressOf Me.ultraExplorerBar1_MouseDown

            ' DockAreas(0) is the area added above whenever the manager held no areas before.
            Me.ultraDockManager1.DockAreas(0).DefaultPaneSettings.AllowDragging = Infragistics.Win.DefaultableBoolean.False

            Me.ResumeLayout()

        End If

    End Sub

    ''' <summary>
    ''' The dialog runs modally. After it closes, the form is disposed and the grid is refilled
    ''' whether the user saved or cancelled.
    ''' </summary>
    Private Sub Insert_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim OSOBNIODBITAKForm As OSOBNIODBITAKForm
        ' Create instance of the Form
        OSOBNIODBITAKForm = New OSOBNIODBITAKForm

        ' Set the Insert controller for the new form
        OSOBNIODBITAKForm.OSOBNIODBITAKController = New OSOBNIODBITAKController
        OSOBNIODBITAKForm.OSOBNIODBITAKController.Mode = VallevanMode.Insert
        ' Assign the Foreign keys row to the child controller
        OSOBNIODBITAKForm.OSOBNIODBITAKController.ForeignKeys = m_FillByRow
        OSOBNIODBITAKForm.ShowDialog()

        ' Dispose the form
        OSOBNIODBITAKForm.Dispose()

        Me.Refresh()

        FillData()
    End Sub

    ''' <summary>
    ''' Needs a current row. GetSelectedRow fills m_KeysRow, which the dialog uses as the source for
    ''' the copied values because CopyRows is set.
    ''' </summary>
    Private Sub InsertCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If GetSelectedRow() = False Then
            Exit Sub
        End If
        Dim OSOBNIODBITAKForm As OSOBNIODBITAKForm
        OSOBNIODBITAKForm = New OSOBNIODBITAKForm
        OSOBNIODBITAKForm.OSOBNIODBITAKController = New OSOBNIODBITAKController
        OSOBNIODBITAKForm.OSOBNIODBITAKController.Mode = VallevanMode.Insert
        ' Assign the Foreign keys row to the child controller
        OSOBNIODBITAKForm.OSOBNIODBITAKController.ForeignKeys = m_FillByRow
        OSOBNIODBITAKForm.OSOBNIODBITAKController.CopyRows = True
        OSOBNIODBITAKForm.OSOBNIODBITAKController.KeysRow = m_KeysRow
        OSOBNIODBITAKForm.ShowDialog()

        ' Dispose the form
        OSOBNIODBITAKForm.Dispose()

        Me.Refresh()

        FillData()
    End Sub


    ''' <summary>
    ''' The refresh and refill still run when no row is selected, and GetSelectedRow has already
    ''' shown the message in that case.
    ''' </summary>
    Private Sub Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetSelectedRow() Then
            Dim OSOBNIODBITAKForm As OSOBNIODBITAKForm
            OSOBNIODBITAKForm = New OSOBNIODBITAKForm
            OSOBNIODBITAKForm.OSOBNIODBITAKController = New OSOBNIODBITAKController
            OSOBNIODBITAKForm.OSOBNIODBITAKController.Mode = VallevanMode.Update
            OSOBNIODBITAKForm.OSOBNIODBITAKController.KeysRow = m_KeysRow
            OSOBNIODBITAKForm.ShowDialog()
            OSOBNIODBITAKForm.Dispose()
        End If

        Me.Refresh()

        FillData()
    End Sub

    ''' <summary>
    ''' Works like Update_Click, but in Delete mode. The deletion itself and any confirmation are
    ''' left to OSOBNIODBITAKForm.
    ''' </summary>
    Private Sub Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetSelectedRow() Then
            Dim OSOBNIODBITAKForm As OSOBNIODBITAKForm
            OSOBNIODBITAKForm = New OSOBNIODBITAKForm
            OSOBNIODBITAKForm.OSOBNIODBITAKController = New OSOBNIODBITAKController
            OSOBNIODBITAKForm.OSOBNIODBITAKController.Mode = VallevanMode.Delete
            OSOBNIODBITAKForm.OSOBNIODBITAKController.KeysRow = m_KeysRow
            OSOBNIODBITAKForm.ShowDialog()
            OSOBNIODBITAKForm.Dispose()
        End If

        Me.Refresh()

        FillData()
    End Sub


    ''' <summary>
    ''' Both this handler and FillAll change only the grid's FillByPage flag before calling
    ''' FillData; this one sets it to True, FillAll sets it to False.
    ''' </summary>
    Private Sub Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        userControlDataGridOSOBNIODBITAK.DataGrid.FillByPage = True
        FillData()
    End Sub

    Private Sub FillAll(ByVal sender As System.Object, ByVal e As System.EventArgs)
        userControlDataGridOSOBNIODBITAK.DataGrid.FillByPage = False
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
    ''' Uses the grid's CurrentRowIndex as a position in the DataView. For example, index 3 stores
    ''' DataView.Item(3).Row in m_KeysRow. An index of -1 activates the first row, so a retry can
    ''' succeed, and returns False after showing a message.
    ''' </summary>
    Private Function GetSelectedRow() As Boolean

        Dim iCurrentRowIndex As Integer

        iCurrentRowIndex = Me.userControlDataGridOSOBNIODBITAK.DataGrid.CurrentRowIndex

        If iCurrentRowIndex <> -1 Then
            m_KeysRow = Me.userControlDataGridOSOBNIODBITAK.DataView.Item(iCurrentRowIndex).Row
            Return True
        Else
            SelectFirstRowInGrid()
            ShowMessage(m_Resources.GetString("NoRowSelected"))
            Return False
        End If

    End Function

    ''' <summary>
    ''' Always fills with the "Fill" method. Only Vallevan.Exception is caught and shown; other
    ''' exceptions reach the caller.
    ''' </summary>
    Public Overridable Sub FillData()
        Try
            Me.userControlDataGridOSOBNIODBITAK.FillMethod = "Fill"
            Me.userControlDataGridOSOBNIODBITAK.Fill()
        Catch myEx As Vallevan.Exception
            ShowMessage(myEx.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Prefers the column named fieldSuperTypeName when m_FillByRow's table has it, and otherwise
    ''' falls back to fieldName. For example, ("A", "B") returns the value of column A if it exists,
    ''' else the value of column B. It needs m_FillByRow to be set.
    ''' </summary>
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
        If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return m_FillByRow.Item(fieldSuperTypeName)
        Else
            Return m_FillByRow.Item(fieldName)
        End If
    End Function

    ''' <summary>
    ''' Stores the chosen row in both the controller's FormState.KeysRow and RowSelected, so callers
    ''' can read either one after Close. Closing also runs the filter-clearing and layout-saving
    ''' code.
    ''' </summary>
    Private Sub SelectRowEvent()
        Dim iCurrentRowIndex As Integer
        Dim dr As DataRow

        iCurrentRowIndex = Me.userControlDataGridOSOBNIODBITAK.DataGrid.CurrentRowIndex
        If iCurrentRowIndex <> -1 Then
            dr = Me.userControlDataGridOSOBNIODBITAK.DataView.Item(iCurrentRowIndex).Row

            ' netadvantage - WorkWithController
            Me.WorkWithController.FormState.KeysRow = dr

            m_RowSelected = dr

            Me.Close()
        Else
            ShowMessage(m_Resources.GetString("NoRowSelected"))
        End If
    End Sub

    Private Sub Print(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.userControlDataGridOSOBNIODBITAK.DataGrid.PrintPreview()
    End Sub

    ''' <summary>
    ''' The dialog is disposed on both OK and Cancel. On OK, the exported file is opened with
    ''' whatever program the system associates with .xls.
    ''' </summary>
    Private Sub SaveToExcel(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim m_SaveFileDialog As System.Windows.Forms.SaveFileDialog

        ' Allow user to select file and destination
        m_SaveFileDialog = New System.Windows.Forms.SaveFileDialog()

        ' Setup a dialog box
        m_SaveFileDialog.DefaultExt = "xls"

        ' Minimum filter
        m_SaveFileDialog.Filter = "Excel file (*.xls)|*.xls"

        ' If user selects OK from the dialog, export the grid
        If m_SaveFileDialog.ShowDialog() = DialogResult.OK Then

            ' Create an Excel Exporter
            Dim m_Exporter As New UltraGridExcelExporter

            ' Export the grid
            m_Exporter.Export(Me.userControlDataGridOSOBNIODBITAK.DataGrid, m_SaveFileDialog.FileName)
            ' Start Excel with the newly created file
            Process.Start(m_SaveFileDialog.FileName)

        End If
        m_SaveFileDialog.Dispose()
    End Sub

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Only records the button. The action itself runs in ItemClick, which checks this value.
    ''' </summary>
    Private Sub ultraExplorerBar1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        m_LastMouseDown = e.Button
    End Sub

    ''' <summary>
    ''' Ignores keys while another MDI child is active or while the grid is loading, then passes
    ''' them to the shared key mapping in KeyDownEvents.
    ''' </summary>
    Private Sub ultraExplorerBar1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Prevent events from firing when form is not focused
        If Me.MdiParent IsNot Nothing _
        AndAlso Me.MdiParent.ActiveMdiChild IsNot Me Then
            Return
        End If

        If Me.userControlDataGridOSOBNIODBITAK.DataGrid.GridLoading Then
            Exit Sub
        End If
        KeyDownEvents(sender, e)
    End Sub

    ''' <summary>
    ''' Uses the same guards as KeyDown, then acts only on left clicks. Each item's string Tag
    ''' selects a handler. Items with a non-string Tag, or with a tag not listed below, do nothing.
    ''' </summary>
    Private Sub ultraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs)
        ' Prevent events from firing when form is not focused
        If Me.MdiParent IsNot Nothing _
        AndAlso Me.MdiParent.ActiveMdiChild IsNot Me Then
            Return
        End If

        If Me.userControlDataGridOSOBNIODBITAK.DataGrid.GridLoading Then
            Exit Sub
        End If

        If m_LastMouseDown = Windows.Forms.MouseButtons.Left Then
            If TypeOf e.Item.Tag Is String Then
                Dim sActionToPerform As String
                ' The tag is where I put the indicator for the selected action.
                ' You could also use shared constant values eg TAGDEL, TAGINS. etc
                ' since enumerations cannot be used to set the item.tag member.
                sActionToPerform = CStr(e.Item.Tag) ' This syntax ensures for any errors CStr conversion

                ' Depending on the action selected, call the corresponding toolbar button
                Select Case sActionToPerform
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
                    Case Else
                        ' Any unexpected situations are ignored
                End Select
            End If
        End If

    End Sub

    ''' <summary>
    ''' Both ActiveRow and ActiveCell must exist. For example, double-clicking an empty grid leaves
    ''' both as Nothing and no dialog opens.
    ''' </summary>
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        If Me.userControlDataGridOSOBNIODBITAK.DataGrid.GridLoading Then
            Exit Sub
        End If

        ' netadvantage - These tests keep the form from crashing when
        ' grid is empty and user double-clicks on grid.
        If Me.userControlDataGridOSOBNIODBITAK.DataGrid.ActiveRow IsNot Nothing AndAlso _
           Me.userControlDataGridOSOBNIODBITAK.DataGrid.ActiveCell IsNot Nothing Then
            Update_Click(sender, e)
        End If

    End Sub

    ''' <summary>
    ''' Only Delete and Enter are handled here. Insert, F2, F4 and F12 go through KeyDownEvents.
    ''' After a delete, DataGrid_SetFocus activates row 0 so the grid keeps a current row.
    ''' </summary>
    Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If Me.userControlDataGridOSOBNIODBITAK.DataGrid.GridLoading Then
            Exit Sub
        End If

        If e.KeyCode = Keys.Delete Then
            Delete_Click(sender, e)
            DataGrid_SetFocus()
        ElseIf e.KeyCode = Keys.Enter Then
            If Me.m_SelectRow Then
                ' netadvantage - WorkWithController
                Select_Click(sender, e)
            Else
                Update_Click(sender, e)
                ' Restore focus to the grid after dilaog closes
                Me.userControlDataGridOSOBNIODBITAK.Focus()
            End If

        End If
    End Sub

    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        KeyDownEvents(sender, e)
    End Sub

    ''' <summary>
    ''' Shared key mapping. Insert with no modifier opens a new record, and Ctrl+Insert copies the
    ''' current record. Any other modifier, such as Shift+Insert, opens nothing, but focus is still
    ''' returned to the grid.
    ''' </summary>
    Private Sub KeyDownEvents(ByVal sender As Object, ByVal e As KeyEventArgs)
        If Me.userControlDataGridOSOBNIODBITAK.DataGrid.GridLoading Then
            Exit Sub
        End If

        If e.KeyCode = Keys.Insert Then
            If e.Modifiers = Keys.None Then
                Insert_Click(sender, e)
            ElseIf e.Modifiers = Keys.Control Then
                InsertCopy_Click(sender, e)
            End If
            ' Restore focus to the grid after dialog closes
            Me.userControlDataGridOSOBNIODBITAK.Focus()

        ElseIf e.KeyCode = Keys.F2 Then
            Update_Click(sender, e)
            ' Restore focus to the grid after dilaog closes
            Me.userControlDataGridOSOBNIODBITAK.Focus()

        ElseIf e.KeyCode = Keys.F4 Then
            Print(sender, e)
            DataGrid_SetFocus()

        ElseIf e.KeyCode = Keys.F12 Then
            ' Passes Nothing for sender and e, because SaveToExcel uses neither.
            SaveToExcel(Nothing, Nothing)
            ' Restore focus to the grid after dilaog closes
            Me.userControlDataGridOSOBNIODBITAK.Focus()
        End If
    End Sub

    ' Enable Esc key to close form
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' ProcessCmdKey runs before the focused control handles the key, so Escape closes the form
        ' even while a filter cell is being edited. keyData includes modifiers: Shift+Escape does
        ' not match Keys.Escape and is passed to the base class.
        If msg.Msg = Win32.WM_KEYDOWN Or msg.Msg = Win32.WM_SYSKEYDOWN Then

            Select Case keyData '(make sure its a key message)

                Case Keys.Escape
                    Me.Close()
                    Return True

                Case Else
                    Return MyBase.ProcessCmdKey(msg, keyData)
            End Select
        End If
    End Function

    ''' <summary>
    ''' Activates the first row only when the grid has rows. It does not give the grid control input
    ''' focus.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
        If Me.userControlDataGridOSOBNIODBITAK.DataGrid.Rows.Count > 0 Then
            If Me.userControlDataGridOSOBNIODBITAK.DataGrid.Rows(0) IsNot Nothing Then
                Me.userControlDataGridOSOBNIODBITAK.DataGrid.Rows(0).Activate()
            End If
        End If
    End Sub

    ' Used by the ToolBox to replace the default toolbar
    Public Sub AddExplorerBarTasks(ByVal ultraExplorerBarExtern As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar)
        Dim groupExplorerTasks As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        groupExplorerTasks.Text = m_Resources.GetString("Tasks")

        ' Taskbar actions
        Dim itemSelect As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        itemSelect.Tag = "SEL" ' Select item
        itemSelect.Text = m_Resources.GetString("toolSelect") ' "Select"
        ' The Select item is always added but stays hidden outside select mode. This keeps the
        ' positions of the other items the same in both modes.
        itemSelect.Visible = False
        groupExplorerTasks.Items.Add(itemSelect)
        ' netadvantage - WorkWithController
        ' Select mode
        If m_SelectRow = True Then
            itemSelect.Visible = True
            itemSelect.Settings.AppearancesSmall.Appearance.Image = 4
            itemSelect.Settings.AppearancesLarge.Appearance.Image = 4
        End If

        Dim itemInsert As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        itemInsert.Tag = "INS" ' Insert item
        ' The key names in the captions match the keys mapped in KeyDownEvents and
        ' DataGrid_KeyDown.
        itemInsert.Text = "Insert - " + m_Resources.GetString("toolInsert")
        groupExplorerTasks.Items.Add(itemInsert)
        itemInsert.Settings.AppearancesSmall.Appearance.Image = 0
        itemInsert.Settings.AppearancesLarge.Appearance.Image = 0

        Dim itemCopy As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        itemCopy.Tag = "ICO" ' Insert Copy item
        itemCopy.Text = m_Resources.GetString("toolCopy")
        groupExplorerTasks.Items.Add(itemCopy)
        itemCopy.Settings.AppearancesSmall.Appearance.Image = 12
        itemCopy.Settings.AppearancesLarge.Appearance.Image = 12

        Dim itemUpdate As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        itemUpdate.Tag = "UPD" ' Update item
        ' netadvantage - WorkWithController
        If Me.WorkWithController.SelectRow Then
            itemUpdate.Text = "F2 - " + m_Resources.GetString("toolUpdate")
        Else
            itemUpdate.Text = "Enter - " + m_Resources.GetString("toolUpdate")
        End If
        groupExplorerTasks.Items.Add(itemUpdate)
        itemUpdate.Settings.AppearancesSmall.Appearance.Image = 1
        itemUpdate.Settings.AppearancesLarge.Appearance.Image = 1

        Dim itemDelete As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        itemDelete.Tag = "DLT" ' Delete item
        itemDelete.Text = "Delete - " + m_Resources.GetString("toolDelete")
        groupExplorerTasks.Items.Add(itemDelete)
        itemDelete.Settings.AppearancesSmall.Appearance.Image = 2
        itemDelete.Settings.AppearancesLarge.Appearance.Image = 2

        Dim itemPrint As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        itemPrint.Tag = "PRN" ' Print item
        itemPrint.Text = "F4 - " + m_Resources.GetString("toolPrint")
        groupExplorerTasks.Items.Add(itemPrint)
        itemPrint.Settings.AppearancesSmall.Appearance.Image = 5
        itemPrint.Settings.AppearancesLarge.Appearance.Image = 5

        Dim groupExplorerToolbar As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        groupExplorerToolbar.Text = m_Resources.GetString("toolImportExport")

        Dim itemSaveExcel As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        itemSaveExcel.Tag = "SAX" ' Save to Excel
        itemSaveExcel.Text = "F12 - " + m_Resources.GetString("toolSaveExcel")
        groupExplorerToolbar.Items.Add(itemSaveExcel)
        itemSaveExcel.Settings.AppearancesSmall.Appearance.Image = 8
        itemSaveExcel.Settings.AppearancesLarge.Appearance.Image = 8

        ultraExplorerBarExtern.Groups.Clear()
        ultraExplorerBarExtern.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {groupExplorerTasks, groupExplorerToolbar})

        ' Remembered so that the Activated handler can rebuild this bar's groups later.
        ultraExplorerWorkWith = ultraExplorerBarExtern
    End Sub

    ''' <summary>
    ''' Rebuilds the task groups on the bar remembered from the last AddExplorerBarTasks call.
    ''' Nothing happens when no bar has been built yet.
    ''' </summary>
    Private Sub OSOBNIODBITAKWorkWith_Activated(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not ultraExplorerWorkWith Is Nothing Then
            AddExplorerBarTasks(ultraExplorerWorkWith)
        End If
    End Sub

End Class
