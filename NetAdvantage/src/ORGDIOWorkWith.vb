' Lists organizational unit records in a read-only grid and gives the user actions to insert,
' copy, update, delete, print, export to Excel and, in select mode, pick a row. The load routine
' copies settings from the WorkWithController, builds an explorer bar of tasks, configures and
' fills the grid, and restores a saved column layout. Task items, grid keys and form keys all
' route to the same handlers, which open a modal ORGDIOForm with a fresh ORGDIOController carrying
' the mode and key row, then refill the grid. In select mode the chosen row is stored in
' RowSelected and the controller's FormState before the form closes. On closing, filters are
' cleared, the layout is saved to a file beside the executable, and the MDI parent's display flag
' is reset.
Imports System.Windows.Forms
Imports System.IO
Imports NetAdvantage.Classes
Imports VallevanLibrary.Enumerations
Imports ZalbeNexBusinessFramework.Classes
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.Excel
Imports Vallevan.Resources
Imports LabelWithDivider
Imports Microsoft.ApplicationBlocks.Data
Imports System.Data.SqlClient
Imports ZalbeNexBusinessFramework
Imports VGHelper
Imports System.Data
Imports Infragistics.Win.UltraWinGrid.ExcelExport


Public Class ORGDIOWorkWith

    ''' <summary>
    ''' Button of the latest mouse-down on the explorer bar; ItemClick acts only when this is Left,
    ''' so a right-click on an item runs no task.
    ''' </summary>
    Private m_LastMouseDown As MouseButtons

    ''' <summary>
    ''' Turns AddTasks on, so the load routine docks a task pane on the left of the form.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        m_WorkWithController.AddTasks = True

    End Sub

    ''' <summary>
    ''' With bSelectMode True the form acts as a picker: double-click and Enter return the current
    ''' row instead of opening it for update.
    ''' </summary>
    Public Sub New(ByVal bSelectMode As Boolean)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        m_WorkWithController.AddTasks = True
        m_WorkWithController.SelectRow = bSelectMode

    End Sub


#Region " Declarations "



    ''' <summary>
    ''' Caption for every message box; it is empty until the load routine sets it.
    ''' </summary>
    Private m_FrameworkDescription As String
    ''' <summary>
    ''' These four are copied from the controller at load; later handlers read the copies, so
    ''' changing the controller afterwards has no effect on them.
    ''' </summary>
    Private m_SelectRow As Boolean
    Private m_AddTasks As Boolean
    Private m_RowSelected As DataRow
    ''' <summary>
    ''' Row captured by GetSelectedRow; it is passed to ORGDIOForm as KeysRow and to RADNIKWorkWith
    ''' as its FillByRow.
    ''' </summary>
    Private m_KeysRow As DataRow
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Passed to ORGDIOForm as ForeignKeys on insert and read by GetValueFromRow.
    ''' </summary>
    Private m_FillByRow As System.Data.DataRow
    ''' <summary>
    ''' Created with the form so both constructors can set AddTasks and SelectRow on it before
    ''' loading.
    ''' </summary>
    Private m_WorkWithController As WorkWithController = New WorkWithController

    Private m_Resources As System.Resources.ResourceManager = ResourcesManager.Instance

    ''' <summary>
    ''' Last bar filled by AddExplorerBarTasks; the activation handler fills it again.
    ''' </summary>
    Private WithEvents ultraExplorerWorkWith As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar

#End Region

#Region " Properties "

    ''' <summary>
    ''' Callers set this before the form loads, because the load routine copies its settings into
    ''' private fields.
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
    ''' Stays Nothing until SelectRowEvent stores the chosen row; callers read it after the form
    ''' closes.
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

#Region " Private "

    Private Sub ORGDIOWorkWith_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' The form stays minimized while it is built, then ends up Normal in select mode or
        ' Maximized otherwise.
        Me.WindowState = FormWindowState.Minimized
        m_SelectRow = Me.WorkWithController.SelectRow
        m_AddTasks = Me.WorkWithController.AddTasks
        m_FillByMethod = Me.WorkWithController.FillByMethod
        m_FillByRow = Me.WorkWithController.FillByRow

        ' Without AddTasks a separate bar is built and filled here, and only this bar gets a
        ' KeyDown handler; LoadDockManager does nothing in this case.
        If Not m_AddTasks Then
            Dim ultraExplorerBar1 As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar

            AddHandler ultraExplorerBar1.ItemClick, AddressOf ultraExplorerBar1_ItemClick
            AddHandler ultraExplorerBar1.MouseDown, AddressOf ultraExplorerBar1_MouseDown
            AddHandler ultraExplorerBar1.KeyDown, AddressOf ultraExplorerBar1_KeyDown

            AddExplorerBarTasks(ultraExplorerBar1)
        End If

        LoadDockManager()

        m_FrameworkDescription = "Organizacijske jedinice"

        ' In select mode the title gets the localized "Select" suffix and a double-click picks the
        ' row; otherwise a double-click opens it for update.
        If m_SelectRow Then
            Text = "  Organizacijske jedinice: " & m_Resources.GetString("Select")
            AddHandler userControlDataGridORGDIO.DataGrid.DoubleClickRow, AddressOf Select_Double_Click
        Else
            Text = "  Organizacijske jedinice"
            AddHandler userControlDataGridORGDIO.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If

        AddHandler userControlDataGridORGDIO.DataGrid.KeyDown, AddressOf DataGrid_KeyDown

        ' The grid is read-only; records change only through ORGDIOForm.
        userControlDataGridORGDIO.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
        userControlDataGridORGDIO.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
        userControlDataGridORGDIO.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No

        userControlDataGridORGDIO.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle
        userControlDataGridORGDIO.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
        userControlDataGridORGDIO.DataGrid.DisplayLayout.Override.FilterUIType = FilterUIType.FilterRow
        userControlDataGridORGDIO.DataGrid.DisplayLayout.ViewStyleBand = ViewStyleBand.Horizontal

        ' Hides every band after the first, so only top-level rows show; with a single band the
        ' loop does not run.
        For bandi As Integer = 1 To userControlDataGridORGDIO.DataGrid.DisplayLayout.Bands.Count - 1
            userControlDataGridORGDIO.DataGrid.DisplayLayout.Bands(bandi).Hidden = True
        Next

        FillData()

        ' BeginInvoke runs the focus step after the queued messages, once the grid has been filled
        ' and shown; any exception from queuing is ignored so loading continues.
        Try
            If m_SelectRow Then
                userControlDataGridORGDIO.DataGrid.BeginInvoke(New MethodInvoker(AddressOf EnterEditModeOnFilter))
            Else
                userControlDataGridORGDIO.DataGrid.BeginInvoke(New MethodInvoker(AddressOf SelectFirstRowInGrid))
            End If
        Catch ex As Exception

        End Try

        ' The layout is loaded after filling, so the fallback column auto-size can measure the
        ' loaded rows.
        UcitajGridLayout()

        ' Reads the controller directly rather than m_SelectRow; the two agree unless the
        ' controller was replaced after load.
        If m_WorkWithController.SelectRow Then
            Me.WindowState = FormWindowState.Normal
            Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
        Else
            Me.WindowState = FormWindowState.Maximized
        End If

    End Sub

    ''' <summary>
    ''' Activates the first filter-row cell and enters and leaves edit mode, so a picker opens with
    ''' focus on the filter row.
    ''' </summary>
    Private Sub EnterEditModeOnFilter()
        Me.userControlDataGridORGDIO.DataGrid.Focus()
        Me.userControlDataGridORGDIO.DataGrid.ActiveCell = Me.userControlDataGridORGDIO.DataGrid.Rows.FilterRow.Cells(0)
        Me.userControlDataGridORGDIO.DataGrid.PerformAction(UltraGridAction.EnterEditMode, False, False)
        Me.userControlDataGridORGDIO.DataGrid.PerformAction(UltraGridAction.ExitEditMode, False, False)
    End Sub

    ''' <summary>
    ''' Used after load and when no row is current; on an empty grid ActiveRow stays Nothing and the
    ''' selection step is skipped.
    ''' </summary>
    Private Sub SelectFirstRowInGrid()
        Me.userControlDataGridORGDIO.DataGrid.Focus()

        Me.userControlDataGridORGDIO.DataGrid.PerformAction(UltraGridAction.FirstRowInGrid, False, False)

        Me.userControlDataGridORGDIO.DataGrid.ActiveRow = Me.userControlDataGridORGDIO.DataGrid.GetRow(ChildRow.First)

        If Not Me.userControlDataGridORGDIO.DataGrid.ActiveRow Is Nothing Then Me.userControlDataGridORGDIO.DataGrid.ActiveRow.Selected = True
    End Sub

    Private Sub ORGDIOWorkWith_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Filters are cleared before the layout is saved, so a reopened form does not start
        ' filtered.
        MakniFilter()
        SnimiGridLayout()
        ' A non-modal instance is treated as an MDI child of frmMain and resets its flag, so the
        ' main form can show the list again.
        If Not Modal Then
            CType(Me.MdiParent, frmMain).m_bPrikazanoORGDIO = False
        End If
    End Sub

    ''' <summary>
    ''' Loads ORGDIO.lyt from the startup folder; if it is absent, top-band columns are sized to
    ''' their visible rows. Any read or load error is ignored and the current layout stays.
    ''' </summary>
    Private Sub UcitajGridLayout()
        Try
            If File.Exists(Application.StartupPath & "\ORGDIO.lyt") Then
                Using filestrea As New FileStream(Application.StartupPath & "\ORGDIO.lyt", FileMode.Open, FileAccess.Read)
                    filestrea.Seek(0, System.IO.SeekOrigin.Begin)
                    userControlDataGridORGDIO.DataGrid.DisplayLayout.Load(filestrea)
                End Using
            Else
                Dim colum As Infragistics.Win.UltraWinGrid.UltraGridColumn
                For Each colum In Me.userControlDataGridORGDIO.DataGrid.DisplayLayout.Bands(0).Columns
                    colum.PerformAutoResize(PerformAutoSizeType.VisibleRows, True)
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' FileMode.Create overwrites any earlier layout; all property categories are saved, and errors
    ''' are ignored so closing never fails here.
    ''' </summary>
    Private Sub SnimiGridLayout()
        Try
            Using filestrea As New System.IO.FileStream(Application.StartupPath & "\ORGDIO.lyt", FileMode.Create)
                filestrea.Seek(0, System.IO.SeekOrigin.Begin)
                userControlDataGridORGDIO.DataGrid.DisplayLayout.Save(filestrea, PropertyCategories.All)
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears column filters on every band, not only the visible first one.
    ''' </summary>
    Private Sub MakniFilter()
        Dim ultTempBand As Infragistics.Win.UltraWinGrid.UltraGridBand
        Dim ultTempBands As Infragistics.Win.UltraWinGrid.BandEnumerator
        ultTempBands = Me.userControlDataGridORGDIO.DataGrid.DisplayLayout.Bands.GetEnumerator
        While ultTempBands.MoveNext
            ultTempBand = ultTempBands.Current
            ultTempBand.ColumnFilters.ClearAllFilters()
        End While
    End Sub

    ''' <summary>
    ''' Only with AddTasks: wraps a new explorer bar in a pane titled "Akcije" inside a
    ''' vertical-split group, docks it left at width 194, blocks dragging, fills its tasks and hooks
    ''' ItemClick and MouseDown.
    ''' </summary>
    Private Sub LoadDockManager()
        If m_AddTasks Then
            Me.SuspendLayout()

            Dim ultraExplorerBar1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
            ultraExplorerBar1.ImageListLarge = imageListExplorerbar
            ultraExplorerBar1.ImageListSmall = imageListExplorerbar
            ultraExplorerBar1.Name = "ultraExplorerBar1"

            Dim explorerBarPane As DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane("explorerbar2", "Akcije", ultraExplorerBar1)
            Dim groupPane As New DockableGroupPane
            groupPane.ChildPaneStyle = ChildPaneStyle.VerticalSplit
            groupPane.Panes.Add(explorerBarPane)
            groupPane.Size = New Size(189, 521)

            Dim dockAreaPane As New DockAreaPane(DockedLocation.DockedLeft)
            dockAreaPane.Panes.Add(groupPane)
            dockAreaPane.Size = New Size(194, 521)
            ultraDockManager1.DockAreas.Add(dockAreaPane)

            ultraExplorerBar1.Dock = System.Windows.Forms.DockStyle.Fill
            ultraExplorerBar1.Visible = True

            dockAreaPane.DefaultPaneSettings.AllowDragging = DefaultableBoolean.False

            AddExplorerBarTasks(ultraExplorerBar1)

            AddHandler ultraExplorerBar1.ItemClick, AddressOf ultraExplorerBar1_ItemClick
            AddHandler ultraExplorerBar1.MouseDown, AddressOf ultraExplorerBar1_MouseDown

            ' Also blocks dragging on the first dock area in the manager.
            Me.ultraDockManager1.DockAreas(0).DefaultPaneSettings.AllowDragging = DefaultableBoolean.False

            Me.ResumeLayout()

        End If
    End Sub

    ''' <summary>
    ''' Opens ORGDIOForm modally in Insert mode with m_FillByRow as ForeignKeys, then refills
    ''' whatever the dialog result.
    ''' </summary>
    Private Sub Insert_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim frmForm As ORGDIOForm
        frmForm = New ORGDIOForm
        frmForm.ORGDIOController = New ORGDIOController
        frmForm.ORGDIOController.Mode = VallevanMode.Insert
        frmForm.ORGDIOController.ForeignKeys = m_FillByRow
        frmForm.ShowDialog()
        frmForm.Dispose()
        Me.Refresh()
        FillData()
    End Sub

    ''' <summary>
    ''' Needs a current row; CopyRows with KeysRow gives the insert form the selected record to copy
    ''' from.
    ''' </summary>
    Private Sub InsertCopy_Click(ByVal sender As Object, ByVal e As EventArgs)
        If GetSelectedRow() Then
            Dim frmForm As ORGDIOForm
            frmForm = New ORGDIOForm
            frmForm.ORGDIOController = New ORGDIOController
            frmForm.ORGDIOController.Mode = VallevanMode.Insert
            frmForm.ORGDIOController.ForeignKeys = m_FillByRow
            frmForm.ORGDIOController.CopyRows = True
            frmForm.ORGDIOController.KeysRow = m_KeysRow
            frmForm.ShowDialog()
            frmForm.Dispose()
            Me.Refresh()
            FillData()
        End If
    End Sub

    ''' <summary>
    ''' The grid is refilled even when no row was current, in which case GetSelectedRow has already
    ''' shown a message.
    ''' </summary>
    Private Sub Update_Click(ByVal sender As Object, ByVal e As EventArgs)
        If GetSelectedRow() Then
            Dim frmForm As ORGDIOForm
            frmForm = New ORGDIOForm
            frmForm.ORGDIOController = New ORGDIOController
            frmForm.ORGDIOController.Mode = VallevanMode.Update
            frmForm.ORGDIOController.KeysRow = m_KeysRow
            frmForm.ShowDialog()
            frmForm.Dispose()
        End If
        Me.Refresh()
        FillData()
    End Sub

    ''' <summary>
    ''' Same flow as Update_Click, with the form opened in Delete mode.
    ''' </summary>
    Private Sub Delete_Click(ByVal sender As Object, ByVal e As EventArgs)
        If GetSelectedRow() Then
            Dim frmForm As ORGDIOForm
            frmForm = New ORGDIOForm
            frmForm.ORGDIOController = New ORGDIOController
            frmForm.ORGDIOController.Mode = VallevanMode.Delete
            frmForm.ORGDIOController.KeysRow = m_KeysRow
            frmForm.ShowDialog()
            frmForm.Dispose()
        End If
        Me.Refresh()
        FillData()
    End Sub

    ''' <summary>
    ''' Turns paged filling back on before reloading; FillAll below turns it off, so the next fill
    ''' loads every row.
    ''' </summary>
    Private Sub Refresh_Click(ByVal sender As Object, ByVal e As EventArgs)
        userControlDataGridORGDIO.DataGrid.FillByPage = True
        FillData()
    End Sub

    Private Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
        userControlDataGridORGDIO.DataGrid.FillByPage = False
        FillData()
    End Sub

    Private Sub Select_Click(ByVal sender As Object, ByVal e As EventArgs)
        SelectRowEvent()
    End Sub

    Private Sub Select_Double_Click(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs)
        SelectRowEvent()
    End Sub

    Private Sub Close_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Maps the grid's CurrentRowIndex into the DataView; for example, index 3 stores
    ''' DataView(3).Row in m_KeysRow. Index -1 means no row: the first row is selected, a message is
    ''' shown and False is returned.
    ''' </summary>
    Private Function GetSelectedRow() As Boolean
        Dim choosedIndex As Int32
        choosedIndex = userControlDataGridORGDIO.DataGrid.CurrentRowIndex
        If Not (choosedIndex = -1) Then
            m_KeysRow = userControlDataGridORGDIO.DataView(choosedIndex).Row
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
        ' The fill method name is set to "Fill" on every call, so each reload uses it.
        Try
            userControlDataGridORGDIO.FillMethod = "Fill"
            userControlDataGridORGDIO.Fill()
        Catch ex As Vallevan.Exception
            ShowMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Prefers the column named fieldSuperTypeName in m_FillByRow and falls back to fieldName; if
    ''' m_FillByRow lacks column "A", asking for ("A", "B") returns its "B" value. m_FillByRow must
    ''' be set.
    ''' </summary>
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
        If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return m_FillByRow.Item(fieldSuperTypeName)
        Else
            Return m_FillByRow.Item(fieldName)
        End If
    End Function

    ''' <summary>
    ''' Stores the current row in the controller's FormState.KeysRow and in RowSelected, then
    ''' closes; with no current row it shows a message and the form stays open.
    ''' </summary>
    Private Sub SelectRowEvent()
        Dim choosedIndex As Int32
        choosedIndex = userControlDataGridORGDIO.DataGrid.CurrentRowIndex
        If Not (choosedIndex = -1) Then
            Dim row As DataRow
            row = userControlDataGridORGDIO.DataView(choosedIndex).Row
            With Me.WorkWithController.FormState
                .KeysRow = row
                m_RowSelected = row
            End With
            Me.Close()
        Else
            ShowMessage(m_Resources.GetString("NoRowSelected"))
        End If
    End Sub

    Private Sub Print(ByVal sender As Object, ByVal e As EventArgs)
        userControlDataGridORGDIO.DataGrid.PrintPreview()
    End Sub

    ''' <summary>
    ''' Exports the grid as displayed to the chosen .xls file, then opens it through the shell's
    ''' file association; on Cancel nothing is written, and the dialog is disposed either way.
    ''' </summary>
    Private Sub SaveToExcel(ByVal sender As Object, ByVal e As EventArgs)
        Dim saveFileDialog As New SaveFileDialog()
        saveFileDialog.DefaultExt = "xls"
        saveFileDialog.Filter = "Excel file (*.xls)|*.xls"

        If saveFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim excelExportator As New UltraGridExcelExporter
            excelExportator.Export(userControlDataGridORGDIO.DataGrid, saveFileDialog.FileName)
            Process.Start(saveFileDialog.FileName)
        End If
        saveFileDialog.Dispose()
    End Sub

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub ultraExplorerBar1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        m_LastMouseDown = e.Button
    End Sub

    ''' <summary>
    ''' Keys on the bar are ignored while another MDI child is active or the grid is loading.
    ''' </summary>
    Private Sub ultraExplorerBar1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If Me.MdiParent IsNot Nothing AndAlso Me.MdiParent.ActiveMdiChild IsNot Me Then Exit Sub
        If userControlDataGridORGDIO.DataGrid.GridLoading Then Exit Sub
        KeyDownEvents(sender, e)
    End Sub

    ''' <summary>
    ''' Runs a task by the string tag set on the item; unknown tags and non-string tags do nothing.
    ''' </summary>
    Private Sub ultraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs)
        If Me.MdiParent IsNot Nothing AndAlso Me.MdiParent.ActiveMdiChild IsNot Me Then Exit Sub
        If userControlDataGridORGDIO.DataGrid.GridLoading Then Exit Sub

        ' Depends on MouseDown having recorded the button; if the click comes another way, the
        ' last recorded button decides.
        If m_LastMouseDown = MouseButtons.Left Then
            If TypeOf e.Item.Tag Is String Then
                Dim strTag As String = CStr(e.Item.Tag)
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
                    Case "RADNIK"

                        ' Opens RADNIKWorkWith filled by FillByIDORGDIO for the selected row: as a
                        ' non-modal MDI sibling when this form has a parent (and joins the
                        ' parent's container when sited), otherwise as a modal form with its own
                        ' task pane, disposed on return.
                        If GetSelectedRow() Then
                            Dim frmWorkWith As RADNIKWorkWith
                            frmWorkWith = New RADNIKWorkWith
                            frmWorkWith.WorkWithController.FillByMethod = "FillByIDORGDIO"
                            frmWorkWith.WorkWithController.FillByRow = m_KeysRow
                            If Me.MdiParent IsNot Nothing Then
                                frmWorkWith.MdiParent = Me.MdiParent
                                If Me.MdiParent.Site IsNot Nothing Then Me.MdiParent.Site.Container.Add(frmWorkWith)
                                frmWorkWith.Show()
                            Else
                                frmWorkWith.WorkWithController.AddTasks = True
                                frmWorkWith.ShowDialog()
                                frmWorkWith.Dispose()
                            End If
                        End If
                End Select
            End If
        End If
    End Sub

    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs)
        If userControlDataGridORGDIO.DataGrid.GridLoading Then Exit Sub
        ' Update opens only when both an active row and an active cell exist.
        If userControlDataGridORGDIO.DataGrid.ActiveRow IsNot Nothing AndAlso userControlDataGridORGDIO.DataGrid.ActiveCell IsNot Nothing Then Update_Click(sender, e)
    End Sub

    Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles userControlDataGridORGDIO.KeyDown
        If userControlDataGridORGDIO.DataGrid.GridLoading Then Exit Sub
        ' Delete runs the delete flow, then activates the first row. Enter selects in select mode
        ' and updates otherwise.
        If e.KeyCode = Keys.Delete Then
            Delete_Click(sender, e)
            DataGrid_SetFocus()
        ElseIf e.KeyCode = Keys.Enter Then
            If m_SelectRow Then
                Select_Click(sender, e)
            Else
                Update_Click(sender, e)
                userControlDataGridORGDIO.Focus()
            End If
        End If
    End Sub

    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        KeyDownEvents(sender, e)
    End Sub

    ''' <summary>
    ''' Insert alone inserts and Ctrl+Insert copies; with other modifiers nothing opens but focus
    ''' still returns to the grid. F2 updates, F4 prints and F12 exports; SaveToExcel ignores its
    ''' arguments, so Nothing is passed.
    ''' </summary>
    Private Sub KeyDownEvents(ByVal sender As Object, ByVal e As KeyEventArgs)
        If userControlDataGridORGDIO.DataGrid.GridLoading Then Exit Sub
        If e.KeyCode = Keys.Insert Then
            If e.Modifiers = Keys.None Then
                Insert_Click(sender, e)
            ElseIf e.Modifiers = Keys.Control Then
                InsertCopy_Click(sender, e)
            End If
            userControlDataGridORGDIO.Focus()
        ElseIf e.KeyCode = Keys.F2 Then
            Update_Click(sender, e)
            userControlDataGridORGDIO.Focus()
        ElseIf e.KeyCode = Keys.F4 Then
            Print(sender, e)
            DataGrid_SetFocus()
        ElseIf e.KeyCode = Keys.F12 Then
            SaveToExcel(Nothing, Nothing)
            userControlDataGridORGDIO.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Escape closes the form on key-down before any control handles it; other keys go to the base
    ''' handling.
    ''' </summary>
    Protected Overloads Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If (msg.Msg = Win32.WM_KEYDOWN) Or (msg.Msg = Win32.WM_SYSKEYDOWN) Then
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
    ''' Activates the first row only when the grid has rows.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
        If userControlDataGridORGDIO.DataGrid.Rows.Count > 0 AndAlso Not userControlDataGridORGDIO.DataGrid.Rows(0) Is Nothing Then userControlDataGridORGDIO.DataGrid.Rows(0).Activate()
    End Sub

#End Region

#Region "Methods For AddExplorerBar Tasks"

    ''' <summary>
    ''' Rebuilds a Tasks group and an import/export group from scratch; Groups.Clear means repeated
    ''' calls do not add duplicates. Image numbers index into the bar's image list. The bar is
    ''' remembered for refilling on activation.
    ''' </summary>
    Public Sub AddExplorerBarTasks(ByVal ultraExplorerBarExtern As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar)
        Dim ultTasksGroup As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        ultTasksGroup.Text = m_Resources.GetString("Tasks")

        Dim ultImportExportGroup As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup

        ' Select
        Dim ultSelectMenuItem As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        ultSelectMenuItem.Tag = "SEL"
        ultSelectMenuItem.Text = m_Resources.GetString("toolSelect")
        ' The Select item is always added but shown only in select mode.
        ultSelectMenuItem.Visible = False
        ultTasksGroup.Items.Add(ultSelectMenuItem)
        If m_SelectRow Then
            ultSelectMenuItem.Visible = True
            ultSelectMenuItem.Settings.AppearancesSmall.Appearance.Image = 4
            ultSelectMenuItem.Settings.AppearancesLarge.Appearance.Image = 4
        End If


        ' Insert
        Dim ultInsertMenuItem As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        ultInsertMenuItem.Tag = "INS"
        ultInsertMenuItem.Text = "Insert - " & m_Resources.GetString("toolInsert")
        ultTasksGroup.Items.Add(ultInsertMenuItem)
        ultInsertMenuItem.Settings.AppearancesSmall.Appearance.Image = 0
        ultInsertMenuItem.Settings.AppearancesLarge.Appearance.Image = 0

        ' Insert with copy
        Dim ultInsertCopyMenuItem As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        ultInsertCopyMenuItem.Tag = "ICO"
        ultInsertCopyMenuItem.Text = m_Resources.GetString("toolCopy")
        ultTasksGroup.Items.Add(ultInsertCopyMenuItem)
        ultInsertCopyMenuItem.Settings.AppearancesSmall.Appearance.Image = 12
        ultInsertCopyMenuItem.Settings.AppearancesLarge.Appearance.Image = 12

        ' Update
        Dim ultUpdateMenuItem As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        ultUpdateMenuItem.Tag = "UPD"
        ' In select mode Enter picks the row, so update is labelled with F2; otherwise Enter, and
        ' F2 still works too.
        If Me.WorkWithController.SelectRow Then
            ultUpdateMenuItem.Text = "F2 - " & m_Resources.GetString("toolUpdate")
        Else
            ultUpdateMenuItem.Text = "Enter - " & m_Resources.GetString("toolUpdate")
        End If
        ultTasksGroup.Items.Add(ultUpdateMenuItem)
        ultUpdateMenuItem.Settings.AppearancesSmall.Appearance.Image = 1
        ultUpdateMenuItem.Settings.AppearancesLarge.Appearance.Image = 1

        ' Delete
        Dim ultDeleteMenuItem As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        ultDeleteMenuItem.Tag = "DLT"
        ultDeleteMenuItem.Text = "Delete - " & m_Resources.GetString("toolDelete")
        ultTasksGroup.Items.Add(ultDeleteMenuItem)
        ultDeleteMenuItem.Settings.AppearancesSmall.Appearance.Image = 2
        ultDeleteMenuItem.Settings.AppearancesLarge.Appearance.Image = 2

        'Print
        Dim ultPrintMenuItem As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        ultPrintMenuItem.Tag = "PRN"
        ultPrintMenuItem.Text = "F4 - " & m_Resources.GetString("toolPrint")
        ultTasksGroup.Items.Add(ultPrintMenuItem)
        ultPrintMenuItem.Settings.AppearancesSmall.Appearance.Image = 5
        ultPrintMenuItem.Settings.AppearancesLarge.Appearance.Image = 5

        ultImportExportGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        ultImportExportGroup.Text = m_Resources.GetString("toolImportExport")

        ' Save to excel
        Dim ultSaveExcelMenuItem As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        ultSaveExcelMenuItem.Tag = "SAX"
        ultSaveExcelMenuItem.Text = "F12 - " & m_Resources.GetString("toolSaveExcel")
        ultImportExportGroup.Items.Add(ultSaveExcelMenuItem)
        ultSaveExcelMenuItem.Settings.AppearancesSmall.Appearance.Image = 8
        ultSaveExcelMenuItem.Settings.AppearancesLarge.Appearance.Image = 8


        ultraExplorerBarExtern.Groups.Clear()
        ultraExplorerBarExtern.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {ultTasksGroup, ultImportExportGroup})
        ultraExplorerWorkWith = ultraExplorerBarExtern
    End Sub

    ''' <summary>
    ''' Refills the remembered bar on activation, so its groups and labels are rebuilt from the
    ''' current resources and settings.
    ''' </summary>
    Private Sub ORGDIOWorkWith_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If ultraExplorerWorkWith IsNot Nothing Then AddExplorerBarTasks(ultraExplorerWorkWith)
    End Sub

#End Region

End Class
