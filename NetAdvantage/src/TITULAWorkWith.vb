' Lists rows in the grid of a data user control and sends the list's actions either to a
' TITULAForm detail dialog or, in select mode, hands the chosen row back to the caller. The
' WorkWithController, which a caller can configure or replace before the form loads, carries
' select mode, whether to build a docked task pane, and a fill method and row. Load copies these
' into fields, makes the grid read-only with a filter row, fills it and restores a saved layout.
' Explorer-bar items, grid keys and form keys all lead to the same Insert, InsertCopy, Update and
' Delete handlers. Those handlers read the current row into m_KeysRow through GetSelectedRow, open
' the dialog modally and then refill the grid. Closing clears filters, saves the layout file
' beside the executable and, for an MDI child, resets a flag on the main form.
Option Explicit On

Imports ValleVan.Data
Imports ValleVan.Framework
Imports ValleVan.Win.Helper
Imports System.Resources
Imports ValleVan.Resources
Imports NetAdvantage.Components
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinExplorerBar

''' <summary>
''' The form holds no data beyond what the grid shows; after each edit dialog closes, the grid is
''' refilled, so the list reflects the dialog's changes.
''' </summary>
Public Class TITULAWorkWith

    ''' <summary>
    ''' Last button pressed on the explorer bar. ItemClick acts only when it is Left, and because it
    ''' starts as MouseButtons.None, an item fired before any mouse press is ignored.
    ''' </summary>
    Dim m_LastMouseDown As MouseButtons

    ''' <summary>
    ''' Both constructors set AddTasks, so an instance builds its own docked task pane unless the
    ''' caller resets AddTasks before Load. Field initializers run before the constructor body, so
    ''' m_WorkWithController already exists here.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        m_WorkWithController.AddTasks = True

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' bSelectMode goes into the controller's SelectRow. Load reads it back into m_SelectRow, which
    ''' switches the title, double-click and Enter handling, and the visible Select task.
    ''' </summary>
    Public Sub New( _
         ByVal bSelectMode As Boolean)
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        m_WorkWithController.AddTasks = True
        m_WorkWithController.SelectRow = bSelectMode
        'Add any initialization after the InitializeComponent() call

    End Sub

    Private m_FrameworkDescription As String
    Private m_SelectRow As Boolean
    Private m_AddTasks As Boolean
    ''' <summary>
    ''' Row picked in select mode; SelectRowEvent sets it just before Close, and it is exposed
    ''' through RowSelected.
    ''' </summary>
    Private m_RowSelected As DataRow
    ''' <summary>
    ''' Row under the grid's cursor, captured by GetSelectedRow. It is passed as KeysRow to the
    ''' detail dialog and as FillByRow to the RADNIK list.
    ''' </summary>
    Private m_KeysRow As DataRow
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Copied from the controller in Load and handed to new-row dialogs as ForeignKeys; it stays
    ''' Nothing when the caller sets no fill row.
    ''' </summary>
    Private m_FillByRow As DataRow
    Private m_WorkWithController As New WorkWithController
    Private m_Resources As ResourceManager = ResourcesManager.Instance

    ''' <summary>
    ''' Bar most recently filled by AddExplorerBarTasks, kept so the Activated handler can rebuild
    ''' its groups.
    ''' </summary>
    Private WithEvents ultraExplorerWorkWith As UltraExplorerBar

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
    ''' Starts minimized and picks its final window state at the end. Controller settings are copied
    ''' into fields first because LoadDockManager and AddExplorerBarTasks read m_AddTasks and
    ''' m_SelectRow.
    ''' </summary>
    Private Sub TITULAWorkWith_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        WindowState = FormWindowState.Minimized

        m_SelectRow = WorkWithController.SelectRow
        m_AddTasks = WorkWithController.AddTasks
        m_FillByMethod = WorkWithController.FillByMethod
        m_FillByRow = WorkWithController.FillByRow

        ' Without AddTasks no dock pane is built; the task items go onto a bar that is not added
        ' to this form's controls and is reached only through ultraExplorerWorkWith. Unlike the
        ' docked bar, this one also forwards KeyDown.
        If Not m_AddTasks Then
            Dim ultraExplorerBarExtern As New UltraExplorerBar()
            AddHandler ultraExplorerBarExtern.ItemClick, AddressOf ultraExplorerBar1_ItemClick
            AddHandler ultraExplorerBarExtern.MouseDown, AddressOf ultraExplorerBar1_MouseDown
            AddHandler ultraExplorerBarExtern.KeyDown, AddressOf ultraExplorerBar1_KeyDown
            AddExplorerBarTasks(ultraExplorerBarExtern)
        End If
        LoadDockManager()

        m_FrameworkDescription = "Titule"
        ' In select mode a row double-click returns that row; otherwise a double-click opens the
        ' row for update.
        If m_SelectRow Then
            Text = "  " & "Titule" & ": " & m_Resources.GetString("Select")
            AddHandler userControlDataGridTITULA.DataGrid.DoubleClickRow, AddressOf Me.Select_Double_Click
        Else
            Text = "  Titule"
            AddHandler userControlDataGridTITULA.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
        End If
        AddHandler userControlDataGridTITULA.DataGrid.KeyDown, AddressOf DataGrid_KeyDown

        'Ultragrid Information
        userControlDataGridTITULA.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridTITULA.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridTITULA.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        userControlDataGridTITULA.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        userControlDataGridTITULA.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        userControlDataGridTITULA.DataGrid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow

        userControlDataGridTITULA.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Horizontal
        ' Hides every band after the first, so only top-level rows show. With a single band the
        ' loop runs from 1 to 0 and does nothing.
        For j As Integer = 1 To userControlDataGridTITULA.DataGrid.DisplayLayout.Bands.Count - 1
            userControlDataGridTITULA.DataGrid.DisplayLayout.Bands(j).Hidden = True
        Next

        ' Filling comes before the deferred focus call and the layout load, so both see the filled
        ' rows; autosizing to VisibleRows in UcitajGridLayout needs rows to measure.
        FillData()

        Try 'the grid may not be visible at this time, it should work without refresh in AddIn mode
            ' BeginInvoke queues the call on the grid's message loop, so it runs after Load has
            ' returned.
            If m_SelectRow Then
                userControlDataGridTITULA.DataGrid.BeginInvoke(New MethodInvoker(AddressOf EnterEditModeOnFilter))
            Else
                userControlDataGridTITULA.DataGrid.BeginInvoke(New MethodInvoker(AddressOf SelectFirstRowInGrid))
            End If
        Catch ex As Exception
        End Try

        UcitajGridLayout()

        ' Reads the controller again rather than m_SelectRow; both hold the same value unless the
        ' controller changed during Load.
        If m_WorkWithController.SelectRow Then
            Me.WindowState = System.Windows.Forms.FormWindowState.Normal
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Else
            Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        End If
    End Sub

    ''' <summary>
    ''' Puts the caret in the first filter-row cell, so typing in select mode filters at once.
    ''' </summary>
    Private Sub EnterEditModeOnFilter()
        userControlDataGridTITULA.DataGrid.Focus()
        ' The filter row exists because Load set FilterUIType to FilterRow.
        userControlDataGridTITULA.DataGrid.ActiveCell = userControlDataGridTITULA.DataGrid.Rows.FilterRow.Cells(0)
        userControlDataGridTITULA.DataGrid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, False, False)
        userControlDataGridTITULA.DataGrid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstCellInRow, False, False)
    End Sub

    Private Sub SelectFirstRowInGrid()
        userControlDataGridTITULA.DataGrid.Focus()
        userControlDataGridTITULA.DataGrid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid, False, False)
        ' Activates the first child row explicitly and selects it. With an empty grid ActiveRow
        ' stays Nothing and nothing is selected.
        userControlDataGridTITULA.DataGrid.ActiveRow = userControlDataGridTITULA.DataGrid.GetRow(Infragistics.Win.UltraWinGrid.ChildRow.First)
        If Not (userControlDataGridTITULA.DataGrid.ActiveRow Is Nothing) Then
            userControlDataGridTITULA.DataGrid.ActiveRow.Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Filters are cleared before the layout is written, so the saved grid state carries no filter
    ''' conditions. A non-modal instance is expected to be an MDI child of frmMain, whose
    ''' m_bPrikazanoTITULA flag is reset here.
    ''' </summary>
    Private Sub TITULAWorkWith_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        MakniFilter()
        SnimiGridLayout()
        If Not Me.Modal Then DirectCast(MdiParent, frmMain).m_bPrikazanoTITULA = False
    End Sub

    ''' <summary>
    ''' The layout file beside the executable takes precedence over autosizing; if the file is
    ''' missing, band 0 columns are sized to fit the visible rows. Any read or load error is
    ''' swallowed, leaving the grid as Load configured it.
    ''' </summary>
    Private Sub UcitajGridLayout()
        Try
            If System.IO.File.Exists(Application.StartupPath & "\TITULA.lyt") Then
                Using stream As New System.IO.FileStream(Application.StartupPath & "\TITULA.lyt", System.IO.FileMode.Open, System.IO.FileAccess.Read)
                    stream.Seek(0, System.IO.SeekOrigin.Begin)
                    userControlDataGridTITULA.DataGrid.DisplayLayout.Load(stream)
                End Using
            Else
                Dim column As Infragistics.Win.UltraWinGrid.UltraGridColumn
                For Each column In userControlDataGridTITULA.DataGrid.DisplayLayout.Bands(0).Columns
                    column.PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows, True)
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' FileMode.Create truncates an existing file, so each close replaces the whole layout. Write
    ''' errors are ignored and the close continues.
    ''' </summary>
    Private Sub SnimiGridLayout()
        ' Written on every close.
        Try
            Using stream As New System.IO.FileStream(Application.StartupPath & "\TITULA.lyt", System.IO.FileMode.Create)
                stream.Seek(0, System.IO.SeekOrigin.Begin)
                userControlDataGridTITULA.DataGrid.DisplayLayout.Save(stream, Infragistics.Win.UltraWinGrid.PropertyCategories.All)
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears the filters on every band, child bands included.
    ''' </summary>
    Private Sub MakniFilter()
        Dim ugb As Infragistics.Win.UltraWinGrid.UltraGridBand
        For Each ugb In userControlDataGridTITULA.DataGrid.DisplayLayout.Bands
            ugb.ColumnFilters.ClearAllFilters()
        Next
    End Sub


#Region " Window Events (Insert,Refresh,Filter,Select,Close etc.) "

    ''' <summary>
    ''' Builds a right-docked, non-draggable pane titled "Akcije" that holds a new explorer bar. The
    ''' bar shares imageListExplorerbar, so the image indices set in AddExplorerBarTasks resolve
    ''' against that list.
    ''' </summary>
    Private Sub LoadDockManager()
        If m_AddTasks Then

            ' SuspendLayout and ResumeLayout group the dock changes into one layout pass.
            Me.SuspendLayout()

            Dim ultraExplorerBarExternal As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
            ultraExplorerBarExternal.ImageListLarge = Me.imageListExplorerbar
            ultraExplorerBarExternal.ImageListSmall = Me.imageListExplorerbar
            ultraExplorerBarExternal.Name = "ultraExplorerBar1"

            Dim dockableControlPane As New Infragistics.Win.UltraWinDock.DockableControlPane("explorerbar2", _
                                                            "Akcije", _
                                                             ultraExplorerBarExternal)

            ' Create a DockableGroupPane and add the DockableControlPane to it.
            ' In a DockableGroupPane, multiple DockablePanes appear as separate tabs.
            '
            Dim dockableGroupPane As New Infragistics.Win.UltraWinDock.DockableGroupPane
            dockableGroupPane.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.TabGroup
            dockableGroupPane.Panes.Add(dockableControlPane)
            dockableGroupPane.Size = New System.Drawing.Size(189, 521)

            ' Create a DockAreaPane and then add the DockableGroupPane to it.
            '
            Dim dockAreaPane1 As New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedRight)
            dockAreaPane1.Panes.Add(dockableGroupPane)
            dockAreaPane1.Size = New System.Drawing.Size(194, 521)

            ' Add the DockAreaPane to the DockAreas collection.
            '
            ultraDockManager1.DockAreas.Add(dockAreaPane1)


            ultraExplorerBarExternal.Dock = System.Windows.Forms.DockStyle.Fill
            ultraExplorerBarExternal.Visible = True

            dockAreaPane1.DefaultPaneSettings.AllowDragging = Infragistics.Win.DefaultableBoolean.False

            ' Tasks are added before the handlers are attached, and ItemClick then routes by item
            ' Tag. KeyDown is not hooked on this bar.
            AddExplorerBarTasks(ultraExplorerBarExternal)
            AddHandler ultraExplorerBarExternal.ItemClick, AddressOf ultraExplorerBar1_ItemClick
            AddHandler ultraExplorerBarExternal.MouseDown, AddressOf ultraExplorerBar1_MouseDown

            ' DockAreas(0) is the area just added only when the dock manager started with no
            ' areas.
            ultraDockManager1.DockAreas(0).DefaultPaneSettings.AllowDragging = Infragistics.Win.DefaultableBoolean.False
            Me.ResumeLayout()
        End If
    End Sub

    ''' <summary>
    ''' Opens a blank detail dialog with m_FillByRow as ForeignKeys; that value is Nothing for an
    ''' unfiltered list. The grid is repainted and refilled after the modal dialog closes, whatever
    ''' the dialog's result.
    ''' </summary>
    Private Sub Insert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim ActiveForm As New TITULAForm
        ActiveForm.TITULAController = New TITULAController
        ActiveForm.TITULAController.Mode = VallevanMode.Insert
        ActiveForm.TITULAController.ForeignKeys = m_FillByRow

        ActiveForm.ShowDialog()
        ActiveForm.Dispose()

        Refresh()
        FillData()
    End Sub

    ''' <summary>
    ''' Needs a current row: KeysRow names the source row and CopyRows is set with it. Without a
    ''' current row nothing opens and nothing is refilled.
    ''' </summary>
    Private Sub InsertCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If GetSelectedRow() Then
            Dim ActiveForm As New TITULAForm
            ActiveForm.TITULAController = New TITULAController
            ActiveForm.TITULAController.Mode = VallevanMode.Insert
            ActiveForm.TITULAController.ForeignKeys = m_FillByRow
            ActiveForm.TITULAController.CopyRows = True
            ActiveForm.TITULAController.KeysRow = m_KeysRow
            ActiveForm.ShowDialog()
            ActiveForm.Dispose()

            Refresh()
            FillData()
        End If
    End Sub

    ''' <summary>
    ''' If GetSelectedRow fails it has already shown a message, and the grid is still refilled.
    ''' </summary>
    Private Sub Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If GetSelectedRow() Then
            Dim ActiveForm As New TITULAForm
            ActiveForm.TITULAController = New TITULAController
            ActiveForm.TITULAController.Mode = VallevanMode.Update
            ActiveForm.TITULAController.KeysRow = m_KeysRow
            ActiveForm.ShowDialog()
            ActiveForm.Dispose()
        End If

        Refresh()
        FillData()
    End Sub

    ''' <summary>
    ''' Follows the same pattern as Update_Click in Delete mode: the dialog receives the key row,
    ''' and the grid is refilled either way.
    ''' </summary>
    Private Sub Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If GetSelectedRow() Then
            Dim ActiveForm As New TITULAForm
            ActiveForm.TITULAController = New TITULAController
            ActiveForm.TITULAController.Mode = VallevanMode.Delete
            ActiveForm.TITULAController.KeysRow = m_KeysRow
            ActiveForm.ShowDialog()
            ActiveForm.Dispose()
        End If

        Refresh()
        FillData()
    End Sub

    ''' <summary>
    ''' Refresh and FillAll differ only in the FillByPage flag they set before calling FillData.
    ''' </summary>
    Private Sub Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        userControlDataGridTITULA.DataGrid.FillByPage = True
        FillData()
    End Sub

    Private Sub FillAll(ByVal sender As System.Object, ByVal e As System.EventArgs)
        userControlDataGridTITULA.DataGrid.FillByPage = False
        FillData()
    End Sub

    Private Sub Select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SelectRowEvent()
    End Sub

    Private Sub Select_Double_Click(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        SelectRowEvent()
    End Sub


    Private Sub Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Close()
    End Sub

    ''' <summary>
    ''' Copies the grid's current row into m_KeysRow for the caller. CurrentRowIndex is used
    ''' directly as a DataView index, so it addresses a row in the view's order. With no current row
    ''' (-1) it activates the first row, warns, and returns False, so callers skip their dialog.
    ''' </summary>
    Private Function GetSelectedRow() As Boolean

        Dim gridrowIndex As Integer = userControlDataGridTITULA.DataGrid.CurrentRowIndex
        If Not gridrowIndex = -1 Then
            m_KeysRow = userControlDataGridTITULA.DataView(gridrowIndex).Row
            Return True
        Else
            SelectFirstRowInGrid()
            ShowMessage(m_Resources.GetString("NoRowSelected"))
            Return False
        End If
    End Function

    ''' <summary>
    ''' FillMethod is reset to "Fill" on every call; the method is Overridable so a subclass can
    ''' fill differently.
    ''' </summary>
    Public Overridable Sub FillData()
        Try

            ' Only Vallevan exceptions are reported; any other exception propagates to the caller.
            userControlDataGridTITULA.FillMethod = "Fill"
            userControlDataGridTITULA.Fill()
        Catch ex As Vallevan.Exception
            ShowMessage(ex.Message)
        End Try
    End Sub

    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
        If Me.m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return m_FillByRow(fieldSuperTypeName)
        Else
            Return m_FillByRow(fieldName)
        End If
    End Function

    ''' <summary>
    ''' Stores the chosen row in the controller's FormState.KeysRow and in RowSelected, then closes.
    ''' With no current row it warns and keeps the form open. FormState must already be set on the
    ''' controller.
    ''' </summary>
    Private Sub SelectRowEvent()
        Dim gridrowIndex As Integer = userControlDataGridTITULA.DataGrid.CurrentRowIndex
        If Not gridrowIndex = -1 Then
            Dim SelectedRow As DataRow
            SelectedRow = userControlDataGridTITULA.DataView(gridrowIndex).Row

            Dim formState As FormState = WorkWithController.FormState
            formState.KeysRow = SelectedRow
            m_RowSelected = SelectedRow
            Close()
        Else
            ShowMessage(m_Resources.GetString("NoRowSelected"))
        End If
    End Sub

    Private Sub Print(ByVal sender As System.Object, ByVal e As System.EventArgs)
        userControlDataGridTITULA.DataGrid.PrintPreview()
    End Sub

    ''' <summary>
    ''' Exports the whole grid, then opens the file with its associated application through the
    ''' shell. The dialog is disposed whether or not OK was pressed.
    ''' </summary>
    Private Sub SaveToExcel(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim saveDialog As New SaveFileDialog
        saveDialog.DefaultExt = "xls"
        saveDialog.Filter = "Excel file (*.xls)|*.xls"

        If saveDialog.ShowDialog() = DialogResult.OK Then
            Dim exporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()

            exporter.Export(userControlDataGridTITULA.DataGrid, saveDialog.FileName)
            System.Diagnostics.Process.Start(saveDialog.FileName)

        End If
        saveDialog.Dispose()
    End Sub

    ''' <summary>
    ''' The caption is m_FrameworkDescription, which is Nothing until Load sets it.
    ''' </summary>
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub ultraExplorerBar1_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        m_LastMouseDown = e.Button
    End Sub

    ''' <summary>
    ''' Keys are handled only when this form is the active MDI child, or has no MDI parent, and the
    ''' grid is not loading.
    ''' </summary>
    Private Sub ultraExplorerBar1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If MdiParent IsNot Nothing AndAlso MdiParent.ActiveMdiChild IsNot Me Then Return
        If userControlDataGridTITULA.DataGrid.GridLoading Then Return
        KeyDownEvents(sender, e)
    End Sub


    ''' <summary>
    ''' Uses the same guards as the key handler, plus the left-button check; the item's Tag must be
    ''' a String code.
    ''' </summary>
    Private Sub ultraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As ItemEventArgs)
        If MdiParent IsNot Nothing AndAlso MdiParent.ActiveMdiChild IsNot Me Then Return
        If userControlDataGridTITULA.DataGrid.GridLoading Then Return
        If m_LastMouseDown <> MouseButtons.Left Then Exit Sub
        If e.Item.Tag Is Nothing Then Exit Sub
        If Not TypeOf e.Item.Tag Is String Then Exit Sub
        Dim sTag As String = CType(e.Item.Tag, String)
        ' SEL, INS, ICO, UPD, DLT, PRN and SAX come from AddExplorerBarTasks. REF, FIL, CLS and
        ' RADNIK are matched too, but no item with those tags is built in this class.
        Select Case sTag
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
                ' m_KeysRow becomes the RADNIK list's FillByRow, so a row must be current first.
                If Not GetSelectedRow() Then
                    Exit Sub
                End If
                ' Opens the employees filtered by the selected title's key row. Inside MDI it is
                ' shown non-modal and added to the parent's site container, if it has one;
                ' otherwise it is modal with its own task bar.
                Dim RADNIKForm As New RADNIKWorkWith()
                RADNIKForm.WorkWithController.FillByMethod = "FillByIDTITULA"
                RADNIKForm.WorkWithController.FillByRow = m_KeysRow
                If Not MdiParent Is Nothing Then
                    RADNIKForm.MdiParent = MdiParent
                    If MdiParent.Site IsNot Nothing Then MdiParent.Site.Container.Add(RADNIKForm)
                    RADNIKForm.Show()
                Else
                    RADNIKForm.WorkWithController.AddTasks = True
                    RADNIKForm.ShowDialog()
                    RADNIKForm.Dispose()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Needs both an active row and an active cell, so a double-click that leaves no cell active
    ''' does nothing.
    ''' </summary>
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        'If you double-click on a row,
        'open the detail window for editing the current row.
        If userControlDataGridTITULA.DataGrid.GridLoading Then Return
        If Not userControlDataGridTITULA.DataGrid.ActiveRow Is Nothing _
            AndAlso Not userControlDataGridTITULA.DataGrid.ActiveCell Is Nothing Then
            Update_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' After Delete the first row is reactivated, since the deleted row may be gone after the
    ''' refill. Enter selects in select mode and opens the update otherwise.
    ''' </summary>
    Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If userControlDataGridTITULA.DataGrid.GridLoading Then Return
        If e.KeyCode = Keys.Delete Then

            Delete_Click(sender, e)
            DataGrid_SetFocus()
        ElseIf e.KeyCode = Keys.Enter Then

            If m_SelectRow Then
                Select_Click(sender, e)
            Else

                Update_Click(sender, e)
                userControlDataGridTITULA.Focus()
            End If
        End If

    End Sub

    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        KeyDownEvents(sender, e)
    End Sub

    ''' <summary>
    ''' Insert alone opens a new row and Ctrl+Insert opens a copy; Insert with other modifiers only
    ''' refocuses the grid. F12 passes Nothing because SaveToExcel ignores its arguments.
    ''' </summary>
    Private Sub KeyDownEvents(ByVal sender As Object, ByVal e As KeyEventArgs)
        If userControlDataGridTITULA.DataGrid.GridLoading Then Return
        If e.KeyCode = Keys.Insert Then
            If e.Modifiers = Keys.None Then

                Insert_Click(sender, e)
            ElseIf e.Modifiers = Keys.Control Then

                InsertCopy_Click(sender, e)
            End If
            userControlDataGridTITULA.Focus()

        ElseIf e.KeyCode = Keys.F2 Then

            Update_Click(sender, e)
            userControlDataGridTITULA.Focus()

        ElseIf e.KeyCode = Keys.F4 Then

            Print(sender, e)
            DataGrid_SetFocus()
        ElseIf e.KeyCode = Keys.F12 Then

            SaveToExcel(Nothing, Nothing)
            userControlDataGridTITULA.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Escape closes the form from any focused control before that control sees the key. Other
    ''' key-down messages go to the base class.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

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

    ''' <summary>
    ''' Activates the first row if the grid has any rows; on an empty grid it does nothing.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
        If userControlDataGridTITULA.DataGrid.Rows.Count > 0 _
            AndAlso Not userControlDataGridTITULA.DataGrid.Rows(0) Is Nothing Then
            userControlDataGridTITULA.DataGrid.Rows(0).Activate()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Rebuilds the bar's groups from scratch: a Tasks group and an import/export group. Calling
    ''' Groups.Clear first means repeated calls, such as those from Activated, replace the items
    ''' rather than duplicate them. The image numbers are indices into the bar's image list.
    ''' </summary>
    Public Sub AddExplorerBarTasks(ByVal ultraExplorerBarExtern As UltraExplorerBar)
        '=== Display Group ===
        Dim groupTasks As New UltraExplorerBarGroup
        groupTasks.Text = m_Resources.GetString("Tasks")
        '--------------------

        ' === Select ====
        Dim itemSelect As New UltraExplorerBarItem
        itemSelect.Tag = "SEL"
        itemSelect.Text = m_Resources.GetString("toolSelect")
        ' The Select item is always built but is made visible only in select mode.
        itemSelect.Visible = False
        groupTasks.Items.Add(itemSelect)
        ' ==============

        If m_SelectRow Then
            itemSelect.Visible = True
            itemSelect.Settings.AppearancesSmall.Appearance.Image = 4
            itemSelect.Settings.AppearancesLarge.Appearance.Image = 4

        End If

        '=== Insert ===
        Dim itemInsert As New UltraExplorerBarItem()
        itemInsert.Tag = "INS"
        itemInsert.Text = "Insert - " & m_Resources.GetString("toolInsert")
        groupTasks.Items.Add(itemInsert)
        itemInsert.Settings.AppearancesSmall.Appearance.Image = 0
        itemInsert.Settings.AppearancesLarge.Appearance.Image = 0
        ' ==============

        ' === InsertCopy ===
        Dim itemCopy As New UltraExplorerBarItem
        itemCopy.Tag = "ICO"
        itemCopy.Text = m_Resources.GetString("toolCopy")
        groupTasks.Items.Add(itemCopy)
        itemCopy.Settings.AppearancesSmall.Appearance.Image = 12
        itemCopy.Settings.AppearancesLarge.Appearance.Image = 12
        ' ==================

        '=== Update===
        Dim itemUpdate As New UltraExplorerBarItem()
        itemUpdate.Tag = "UPD"
        ' In select mode Enter selects, so the Update label shows "F2 - " followed by the resource
        ' text. Otherwise it shows "Enter - ", matching DataGrid_KeyDown.
        If WorkWithController.SelectRow Then
            itemUpdate.Text = "F2 - " & m_Resources.GetString("toolUpdate")
        Else
            itemUpdate.Text = "Enter - " & m_Resources.GetString("toolUpdate")

        End If
        groupTasks.Items.Add(itemUpdate)
        itemUpdate.Settings.AppearancesSmall.Appearance.Image = 1
        itemUpdate.Settings.AppearancesLarge.Appearance.Image = 1
        '============

        '=== Delete===
        Dim itemDelete As New UltraExplorerBarItem()
        itemDelete.Tag = "DLT"
        itemDelete.Text = "Delete - " & m_Resources.GetString("toolDelete")
        groupTasks.Items.Add(itemDelete)
        itemDelete.Settings.AppearancesSmall.Appearance.Image = 2
        itemDelete.Settings.AppearancesLarge.Appearance.Image = 2
        '=============

        '=== Print ===
        Dim itemPrint As New UltraExplorerBarItem()
        itemPrint.Tag = "PRN"
        itemPrint.Text = "F4 - " & m_Resources.GetString("toolPrint")
        groupTasks.Items.Add(itemPrint)
        itemPrint.Settings.AppearancesSmall.Appearance.Image = 5
        itemPrint.Settings.AppearancesLarge.Appearance.Image = 5
        ' =============

        '=== Import Export ===
        Dim groupImportExport As New UltraExplorerBarGroup
        groupImportExport.Text = m_Resources.GetString("toolImportExport")
        Dim itemSaveExcel As New UltraExplorerBarItem()
        itemSaveExcel.Tag = "SAX"
        itemSaveExcel.Text = "F12 - " & m_Resources.GetString("toolSaveExcel")
        groupImportExport.Items.Add(itemSaveExcel)
        itemSaveExcel.Settings.AppearancesSmall.Appearance.Image = 8
        itemSaveExcel.Settings.AppearancesLarge.Appearance.Image = 8
        ' ====================

        '=== Finally Add Items and Groups ===
        ultraExplorerBarExtern.Groups.Clear()
        ultraExplorerBarExtern.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {groupTasks, groupImportExport})
        ultraExplorerWorkWith = ultraExplorerBarExtern
        ' ==================================

    End Sub

    ''' <summary>
    ''' Rebuilds the tasks on each activation, so the Select item's visibility follows the current
    ''' m_SelectRow.
    ''' </summary>
    Private Sub TITULAWorkWith_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not ultraExplorerWorkWith Is Nothing Then AddExplorerBarTasks(ultraExplorerWorkWith)
    End Sub


End Class
