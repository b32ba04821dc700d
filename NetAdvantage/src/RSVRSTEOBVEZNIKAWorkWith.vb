' A Windows Forms browse window for RSVRSTEOBVEZNIKA rows, built on an Infragistics grid hosted in
' a user control, with an explorer bar of task items and keyboard shortcuts. The Load handler
' copies its options from the WorkWithController, builds the docked task bar, locks the grid to
' read-only with a filter row, fills it, and restores a saved layout file. Each task runs either
' from an explorer-bar item whose string Tag is dispatched in ItemClick, or from a key handler.
' Insert, copy, update and delete open RSVRSTEOBVEZNIKAForm modally with a controller in the
' matching mode, then refill the grid. In select mode, choosing a row stores it and closes the
' form instead.
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win
Imports System.ComponentModel
Imports NetAdvantage.Components

Public Class RSVRSTEOBVEZNIKAWorkWith
    ''' <summary>
    ''' Updated by the explorer bar's MouseDown handler. ItemClick acts only when this is Left; it
    ''' starts as None, so an item activated before any mouse press is ignored.
    ''' </summary>
    Private m_LastMouseDown As Windows.Forms.MouseButtons

    ''' <summary>
    ''' The controller field is already created here, because field initializers run after
    ''' MyBase.New and before the rest of the constructor body.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        Me.m_WorkWithController.AddTasks = True

    End Sub
    ''' <summary>
    ''' bSelectMode goes into the controller's SelectRow, which Load later copies into m_SelectRow
    ''' to switch between select mode and edit mode.
    ''' </summary>
    Public Sub New(ByVal bSelectMode As Boolean)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        Me.m_WorkWithController.AddTasks = True
        Me.m_WorkWithController.SelectRow = bSelectMode

    End Sub

    Private m_FrameworkDescription As String
    Private m_SelectRow As Boolean
    Private m_AddTasks As Boolean
    ''' <summary>
    ''' Set by SelectRowEvent and exposed through RowSelected, so the chosen row can still be read
    ''' after the form has closed.
    ''' </summary>
    Private m_RowSelected As DataRow
    ''' <summary>
    ''' The DataRow behind the current grid row, set by GetSelectedRow. Copy, update, delete and the
    ''' RSMA task all read it afterwards.
    ''' </summary>
    Private m_KeysRow As DataRow
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' A row taken from the controller in Load. It is passed as ForeignKeys to new records and read
    ''' by GetValueFromRow.
    ''' </summary>
    Private m_FillByRow As DataRow
    Private m_WorkWithController As New WorkWithController
    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance()
    Private WithEvents ultraExplorerWorkWith As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar

#Region " Properties "
    ''' <summary>
    ''' Load reads all options from this controller, so a replacement must be assigned before the
    ''' form loads to have any effect.
    ''' </summary>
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
#End Region

#Region " Form Loading and Closing "
    ''' <summary>
    ''' The form stays minimized while the grid is configured and filled. At the end it becomes a
    ''' Normal fixed tool window in select mode, or Maximized otherwise.
    ''' </summary>
    Private Sub RSVRSTEOBVEZNIKAWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs)

        Me.WindowState = FormWindowState.Minimized

        m_SelectRow = Me.WorkWithController.SelectRow
        m_AddTasks = Me.WorkWithController.AddTasks

        m_FillByMethod = Me.WorkWithController.FillByMethod
        m_FillByRow = Me.WorkWithController.FillByRow

        ' With AddTasks False, a separate explorer bar gets the task groups and handlers.
        ' AddExplorerBarTasks then keeps it in ultraExplorerWorkWith, which the Activated handler
        ' rebuilds.
        If m_AddTasks = False Then
            Dim ultraExplorerBar1 As New UltraExplorerBar

            AddHandler ultraExplorerBar1.ItemClick, AddressOf ultraExplorerBar1_ItemClick
            AddHandler ultraExplorerBar1.MouseDown, AddressOf ultraExplorerBar1_MouseDown
            AddHandler ultraExplorerBar1.KeyDown, AddressOf ultraExplorerBar1_KeyDown

            AddExplorerBarTasks(ultraExplorerBar1)
        End If
        Me.LoadDockManager()

        m_FrameworkDescription = "R-Sm - Vrste obveznika"

        ' The DoubleClickRow handler depends on the mode: select mode returns the row, edit mode
        ' opens it for update.
        If (m_SelectRow) Then
            Me.Text = "  " & m_FrameworkDescription & ": " + Me.m_Resources.GetString("Select")
            AddHandler Me.userControlDataGridRSVRSTEOBVEZNIKA.DataGrid.DoubleClickRow, AddressOf Select_Double_Click
        Else
            Me.Text = "  " & m_FrameworkDescription
            AddHandler Me.userControlDataGridRSVRSTEOBVEZNIKA.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If

        AddHandler Me.userControlDataGridRSVRSTEOBVEZNIKA.DataGrid.KeyDown, AddressOf DataGrid_KeyDown

        ' The grid itself is read-only; every change goes through RSVRSTEOBVEZNIKAForm.
        userControlDataGridRSVRSTEOBVEZNIKA.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
        userControlDataGridRSVRSTEOBVEZNIKA.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
        userControlDataGridRSVRSTEOBVEZNIKA.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
        userControlDataGridRSVRSTEOBVEZNIKA.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle

        userControlDataGridRSVRSTEOBVEZNIKA.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
        userControlDataGridRSVRSTEOBVEZNIKA.DataGrid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow

        userControlDataGridRSVRSTEOBVEZNIKA.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Horizontal

        Dim i As Integer

        ' Only band 0 stays visible. With three bands, bands 1 and 2 are hidden; with a single
        ' band the loop does not run.
        For i = 1 To userControlDataGridRSVRSTEOBVEZNIKA.DataGrid.DisplayLayout.Bands.Count - 1
            userControlDataGridRSVRSTEOBVEZNIKA.DataGrid.DisplayLayout.Bands(i).Hidden = True
        Next i

        FillData()

        ' BeginInvoke queues the focus step to run after Load's current message is handled. The
        ' empty Catch absorbs the exception BeginInvoke raises when the grid has no window handle
        ' yet.
        Try
            If m_SelectRow = True Then
                userControlDataGridRSVRSTEOBVEZNIKA.DataGrid.BeginInvoke(New MethodInvoker(AddressOf Me.EnterEditModeOnFilter))
            Else
                userControlDataGridRSVRSTEOBVEZNIKA.DataGrid.BeginInvoke(New MethodInvoker(AddressOf Me.SelectFirstRowInGrid))
            End If
        Catch ex As Exception

        End Try

        ' Runs after FillData, so the autosize branch in UcitajGridLayout measures rows that are
        ' already loaded.
        UcitajGridLayout()

        If m_WorkWithController.SelectRow = True Then
            Me.WindowState = FormWindowState.Normal
            Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
        Else
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub

    ''' <summary>
    ''' Activates the first cell of the filter row and enters then leaves edit mode. This leaves
    ''' that filter cell active with the grid focused, so typing starts filtering.
    ''' </summary>
    Private Sub EnterEditModeOnFilter()
        userControlDataGridRSVRSTEOBVEZNIKA.DataGrid.Focus()
        userControlDataGridRSVRSTEOBVEZNIKA.DataGrid.ActiveCell = userControlDataGridRSVRSTEOBVEZNIKA.DataGrid.Rows.FilterRow.Cells(0)
        userControlDataGridRSVRSTEOBVEZNIKA.DataGrid.PerformAction(UltraGridAction.EnterEditModeWithChar, False, False)
        userControlDataGridRSVRSTEOBVEZNIKA.DataGrid.PerformAction(UltraGridAction.ExitEditMode, False, False)
    End Sub

    ''' <summary>
    ''' Moves to the first row and makes it both active and selected. The selection is skipped when
    ''' the grid has no rows and GetRow returns Nothing.
    ''' </summary>
    Private Sub SelectFirstRowInGrid()
        userControlDataGridRSVRSTEOBVEZNIKA.DataGrid.Focus()
        userControlDataGridRSVRSTEOBVEZNIKA.DataGrid.PerformAction(UltraGridAction.FirstRowInGrid, False, False)

        userControlDataGridRSVRSTEOBVEZNIKA.DataGrid.ActiveRow() = userControlDataGridRSVRSTEOBVEZNIKA.DataGrid.GetRow(ChildRow.First)

        If (userControlDataGridRSVRSTEOBVEZNIKA.DataGrid.ActiveRow() Is Nothing) = False Then
            userControlDataGridRSVRSTEOBVEZNIKA.DataGrid.ActiveRow.Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Filters are cleared before the layout is saved, so the saved layout never carries old filter
    ''' conditions.
    ''' </summary>
    Private Sub RSVRSTEOBVEZNIKAWorkWith_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        MakniFilter()
        SnimiGridLayout()

        ' A modeless instance needs an frmMain as its MdiParent. Otherwise the cast or the field
        ' access throws while the form is closing.
        If Modal = False Then
            CType(MdiParent, frmMain).m_bPrikazanoRSVRSTEOBVEZNIKA = False
        End If
    End Sub
    ''' <summary>
    ''' Loads the layout saved by SnimiGridLayout if its file sits next to the executable. Otherwise
    ''' band 0 columns are autosized to the visible rows. Any failure is swallowed and the grid
    ''' keeps its current layout.
    ''' </summary>
    Private Sub UcitajGridLayout()
        Try
            If System.IO.File.Exists(Application.StartupPath & "\RSVRSTEOBVEZNIKA.lyt") Then
                Using stream As New System.IO.FileStream(Application.StartupPath & "\RSVRSTEOBVEZNIKA.lyt", IO.FileMode.Open, IO.FileAccess.Read)
                    stream.Seek(0, System.IO.SeekOrigin.Begin)
                    Me.userControlDataGridRSVRSTEOBVEZNIKA.DataGrid.DisplayLayout.Load(stream)
                End Using
            Else
                Dim oCol As UltraGridColumn
                For Each oCol In Me.userControlDataGridRSVRSTEOBVEZNIKA.DataGrid.DisplayLayout.Bands(0).Columns
                    oCol.PerformAutoResize(PerformAutoSizeType.VisibleRows, True)
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' FileMode.Create overwrites an existing layout file, so only the most recent layout is kept.
    ''' A failed save is ignored.
    ''' </summary>
    Private Sub SnimiGridLayout()
        Try
            Using stream As New System.IO.FileStream(Application.StartupPath & "\RSVRSTEOBVEZNIKA.lyt", IO.FileMode.Create)
                stream.Seek(0, System.IO.SeekOrigin.Begin)
                Me.userControlDataGridRSVRSTEOBVEZNIKA.DataGrid.DisplayLayout.Save(stream, PropertyCategories.All)
            End Using
        Catch ex As Exception
        End Try
    End Sub

    Private Sub MakniFilter()
        Dim band As UltraGridBand
        For Each band In Me.userControlDataGridRSVRSTEOBVEZNIKA.DataGrid.DisplayLayout.Bands
            band.ColumnFilters.ClearAllFilters()
        Next
    End Sub

#End Region

#Region " Begin Menu Item Click Events "

    ''' <summary>
    ''' Runs only when AddTasks is True. It puts an explorer bar in a tabbed group pane inside a new
    ''' left dock area. Layout is suspended while the panes are assembled.
    ''' </summary>
    Private Sub LoadDockManager()

        If (m_AddTasks) Then
            Me.SuspendLayout()

            Dim explorerbar2 As New UltraExplorerBar
            explorerbar2.ImageListLarge = Me.imageListExplorerbar
            explorerbar2.ImageListSmall = Me.imageListExplorerbar
            explorerbar2.Name = "ultraExplorerBar1"

            Dim controlPane2 As New DockableControlPane("explorerbar2", "Akcije", explorerbar2)

            Dim groupPane2 As New DockableGroupPane
            groupPane2.ChildPaneStyle = ChildPaneStyle.TabGroup
            groupPane2.Panes.Add(controlPane2)
            groupPane2.Size = New System.Drawing.Size(189, 521)

            Dim dockArea2 As New DockAreaPane(DockedLocation.DockedLeft)
            dockArea2.Panes.Add(groupPane2)
            dockArea2.Size = New System.Drawing.Size(194, 521)

            ultraDockManager1.DockAreas.Add(dockArea2)

            explorerbar2.Dock = System.Windows.Forms.DockStyle.Fill
            explorerbar2.Visible = True
            ' Dragging is turned off both on the new area and on DockAreas(0), keeping the task
            ' pane fixed to the left edge.
            dockArea2.DefaultPaneSettings.AllowDragging = DefaultableBoolean.False

            AddExplorerBarTasks(explorerbar2)

            AddHandler explorerbar2.ItemClick, AddressOf ultraExplorerBar1_ItemClick
            AddHandler explorerbar2.MouseDown, AddressOf ultraExplorerBar1_MouseDown

            Me.ultraDockManager1.DockAreas(0).DefaultPaneSettings.AllowDragging = DefaultableBoolean.False

            Me.ResumeLayout()
        End If

    End Sub

    ''' <summary>
    ''' Needs no selected row. The new record gets m_FillByRow as ForeignKeys, which is Nothing
    ''' unless a parent row was supplied.
    ''' </summary>
    Private Sub Insert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim f As New RSVRSTEOBVEZNIKAForm
        f.RSVRSTEOBVEZNIKAController = New RSVRSTEOBVEZNIKAController
        f.RSVRSTEOBVEZNIKAController.Mode = VallevanMode.Insert
        f.RSVRSTEOBVEZNIKAController.ForeignKeys = m_FillByRow
        f.ShowDialog()
        f.Dispose()
        Me.Refresh()
        FillData()
    End Sub

    ''' <summary>
    ''' Uses the selected row as the source of the copy via KeysRow with CopyRows True. Nothing
    ''' opens when GetSelectedRow fails.
    ''' </summary>
    Private Sub InsertCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetSelectedRow() Then
            Dim f As New RSVRSTEOBVEZNIKAForm
            f.RSVRSTEOBVEZNIKAController = New RSVRSTEOBVEZNIKAController
            f.RSVRSTEOBVEZNIKAController.Mode = VallevanMode.Insert
            f.RSVRSTEOBVEZNIKAController.ForeignKeys = m_FillByRow
            f.RSVRSTEOBVEZNIKAController.CopyRows = True
            f.RSVRSTEOBVEZNIKAController.KeysRow = m_KeysRow
            f.ShowDialog()
            f.Dispose()
            Me.Refresh()
            FillData()
        End If
    End Sub

    ''' <summary>
    ''' The grid is refilled even when no row was selected, after GetSelectedRow has shown its
    ''' message.
    ''' </summary>
    Private Sub Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetSelectedRow() Then
            Dim f As New RSVRSTEOBVEZNIKAForm
            f.RSVRSTEOBVEZNIKAController = New RSVRSTEOBVEZNIKAController
            f.RSVRSTEOBVEZNIKAController.Mode = VallevanMode.Update
            f.RSVRSTEOBVEZNIKAController.KeysRow = m_KeysRow
            f.ShowDialog()
            f.Dispose()
        End If
        Me.Refresh()
        FillData()
    End Sub

    Private Sub Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetSelectedRow() Then
            Dim f As New RSVRSTEOBVEZNIKAForm
            f.RSVRSTEOBVEZNIKAController = New RSVRSTEOBVEZNIKAController
            f.RSVRSTEOBVEZNIKAController.Mode = VallevanMode.Delete
            f.RSVRSTEOBVEZNIKAController.KeysRow = m_KeysRow
            f.ShowDialog()
            f.Dispose()
        End If
        Me.Refresh()
        FillData()
    End Sub

    ''' <summary>
    ''' Sets the grid's FillByPage flag before refilling. FillData does not touch the flag, so the
    ''' choice holds for later refills until FillAll clears it.
    ''' </summary>
    Private Sub Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        userControlDataGridRSVRSTEOBVEZNIKA.DataGrid.FillByPage = True
        FillData()
    End Sub

    Private Sub FillAll(ByVal sender As System.Object, ByVal e As System.EventArgs)
        userControlDataGridRSVRSTEOBVEZNIKA.DataGrid.FillByPage = False
        FillData()
    End Sub

    Private Sub Select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SelectRowEvent()
    End Sub

    Private Sub Select_Double_Click(ByVal sender As System.Object, ByVal e As DoubleClickRowEventArgs)
        SelectRowEvent()
    End Sub

    Private Sub Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
#End Region

#Region " Other Function to Interact with Another Form "

    ''' <summary>
    ''' Maps the grid's CurrentRowIndex into the user control's DataView to get the underlying
    ''' DataRow. When no row is current (-1), it moves to the first row, warns the user and returns
    ''' False.
    ''' </summary>
    Private Function GetSelectedRow() As Boolean
        Dim selectedIndex As Integer = userControlDataGridRSVRSTEOBVEZNIKA.DataGrid.CurrentRowIndex

        If selectedIndex <> -1 Then
            m_KeysRow = userControlDataGridRSVRSTEOBVEZNIKA.DataView.Item(selectedIndex).Row
            Return True
        Else
            Me.SelectFirstRowInGrid()
            ShowMessage(m_Resources.GetString("NoRowSelected"))
            Return False
        End If
    End Function

    ''' <summary>
    ''' Always fills with the "Fill" method; only a Vallevan.Exception is shown to the user, other
    ''' exceptions propagate.
    ''' </summary>
    Public Overridable Sub FillData()
        Try
            Me.userControlDataGridRSVRSTEOBVEZNIKA.FillMethod = "Fill"
            Me.userControlDataGridRSVRSTEOBVEZNIKA.Fill()
        Catch ex As Vallevan.Exception
            ShowMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Prefers the fieldSuperTypeName column when m_FillByRow's table has it, and falls back to
    ''' fieldName otherwise. m_FillByRow must not be Nothing.
    ''' </summary>
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
        If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return m_FillByRow(fieldSuperTypeName)
        Else
            Return m_FillByRow(fieldName)
        End If
    End Function

    ''' <summary>
    ''' Writes the chosen row both to the controller's FormState.KeysRow and to m_RowSelected before
    ''' closing. With no current row it only warns, and the form stays open.
    ''' </summary>
    Private Sub SelectRowEvent()
        Dim selectedIndex As Integer = userControlDataGridRSVRSTEOBVEZNIKA.DataGrid.CurrentRowIndex
        If selectedIndex <> -1 Then
            Dim keysRow As DataRow = userControlDataGridRSVRSTEOBVEZNIKA.DataView.Item(selectedIndex).Row
            Me.WorkWithController.FormState.KeysRow = keysRow
            m_RowSelected = keysRow
            Me.Close()
        Else
            ShowMessage(m_Resources.GetString("NoRowSelected"))
        End If
    End Sub

#End Region

#Region " Print and Export to excel "
    Private Sub Print(ByVal sender As System.Object, ByVal e As System.EventArgs)
        userControlDataGridRSVRSTEOBVEZNIKA.DataGrid.PrintPreview()
    End Sub

    ''' <summary>
    ''' The sheet is written by the Infragistics exporter and then opened with Process.Start, that
    ''' is, with the program associated with .xls. The dialog is disposed whether or not the user
    ''' confirmed.
    ''' </summary>
    Private Sub SaveToExcel(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim sf As New SaveFileDialog()
        sf.DefaultExt = "xls"
        sf.Filter = "Excel file (*.xls)|*.xls"

        If sf.ShowDialog() = DialogResult.OK Then
            Dim excelEx As New UltraGridExcelExporter
            excelEx.Export(Me.userControlDataGridRSVRSTEOBVEZNIKA.DataGrid, sf.FileName)
            System.Diagnostics.Process.Start(sf.FileName)
        End If
        sf.Dispose()
    End Sub

#End Region

#Region " Other Subs "

    ''' <summary>
    ''' The caption is m_FrameworkDescription, which is set in Load, so messages shown before Load
    ''' have an empty caption.
    ''' </summary>
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub ultraExplorerBar1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        m_LastMouseDown = e.Button
    End Sub

    ''' <summary>
    ''' When the form is an MDI child, keys are handled only while it is the active child. Keys are
    ''' also ignored while the grid is loading.
    ''' </summary>
    Private Sub ultraExplorerBar1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If (Not (Me.MdiParent Is Nothing)) Then
            If (Me.MdiParent.ActiveMdiChild Is Me) = False Then
                Exit Sub
            End If
        End If
        If userControlDataGridRSVRSTEOBVEZNIKA.DataGrid.GridLoading Then Exit Sub

        KeyDownEvents(sender, e)
    End Sub

    ''' <summary>
    ''' Uses the same active-child and loading guards as KeyDown, then accepts only clicks that
    ''' follow a left mouse press. The item's string Tag picks the action; an item with Tag "ICO",
    ''' for example, runs InsertCopy_Click.
    ''' </summary>
    Private Sub ultraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs)
        If (Not (Me.MdiParent Is Nothing)) Then
            If (Me.MdiParent.ActiveMdiChild Is Me) = False Then
                Exit Sub
            End If
        End If
        If userControlDataGridRSVRSTEOBVEZNIKA.DataGrid.GridLoading Then Exit Sub

        If (m_LastMouseDown <> Windows.Forms.MouseButtons.Left) Then Exit Sub

        If TypeOf e.Item.Tag Is String Then
            Dim tag As String = CStr(e.Item.Tag)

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
                ' Opens RSMAWorkWith filtered by the selected row. It becomes an MDI child, added
                ' to the parent's container when the parent is sited. Without an MDI parent it is
                ' shown modally with tasks enabled.
                Case "RSMA"
                    If GetSelectedRow() Then
                        Dim f As New RSMAWorkWith
                        f.WorkWithController.FillByMethod = "FillByIDRSVRSTEOBVEZNIKA"
                        f.WorkWithController.FillByRow = Me.m_KeysRow
                        If (Not (Me.MdiParent Is Nothing)) Then
                            f.MdiParent = Me.MdiParent
                            If Me.MdiParent.Site IsNot Nothing Then Me.MdiParent.Site.Container.Add(f)
                            f.Show()
                        Else
                            f.WorkWithController.AddTasks = True
                            f.ShowDialog()
                            f.Dispose()
                        End If
                    End If

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Opens the update form only when both an active row and an active cell exist at the moment of
    ''' the double click.
    ''' </summary>
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs)
        If userControlDataGridRSVRSTEOBVEZNIKA.DataGrid.GridLoading Then Exit Sub

        If ((Me.userControlDataGridRSVRSTEOBVEZNIKA.DataGrid.ActiveRow Is Nothing) = False) AndAlso ((Me.userControlDataGridRSVRSTEOBVEZNIKA.DataGrid.ActiveCell Is Nothing) = False) Then
            Update_Click(sender, e)
        End If
    End Sub

    Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If userControlDataGridRSVRSTEOBVEZNIKA.DataGrid.GridLoading Then Exit Sub

        ' Delete runs the delete flow and then activates row 0. Enter selects the row in select
        ' mode and opens the update form otherwise, which matches the Enter/F2 labels set in
        ' AddExplorerBarTasks.
        If e.KeyCode = Keys.Delete Then
            Delete_Click(sender, e)
            DataGrid_SetFocus()
        ElseIf e.KeyCode = Keys.Enter Then
            If m_SelectRow = True Then
                Select_Click(sender, e)
            Else
                Update_Click(sender, e)
                userControlDataGridRSVRSTEOBVEZNIKA.Focus()
            End If
        End If

    End Sub

    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        KeyDownEvents(sender, e)
    End Sub

    ''' <summary>
    ''' Insert alone inserts and Ctrl+Insert copies. Any other modifier with Insert does nothing
    ''' except refocus the grid control. F2 updates, F4 previews printing and F12 exports; F12
    ''' passes Nothing because SaveToExcel ignores its arguments.
    ''' </summary>
    Private Sub KeyDownEvents(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If userControlDataGridRSVRSTEOBVEZNIKA.DataGrid.GridLoading Then Exit Sub

        If e.KeyCode = Keys.Insert Then
            If e.Modifiers = Keys.None Then
                Insert_Click(sender, e)
            ElseIf e.Modifiers = Keys.Control Then
                InsertCopy_Click(sender, e)
            End If
            Me.userControlDataGridRSVRSTEOBVEZNIKA.Focus()
        ElseIf e.KeyCode = Keys.F2 Then
            Update_Click(sender, e)
            Me.userControlDataGridRSVRSTEOBVEZNIKA.Focus()
        ElseIf e.KeyCode = Keys.F4 Then
            Print(sender, e)
            DataGrid_SetFocus()
        ElseIf e.KeyCode = Keys.F12 Then
            SaveToExcel(Nothing, Nothing)
            Me.userControlDataGridRSVRSTEOBVEZNIKA.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Escape on a key-down or system-key-down message closes the form and reports the key as
    ''' handled. Other keys go to the base implementation.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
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
    ''' Activates the first row only when the grid has at least one row, so an empty grid after a
    ''' delete is left alone.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
        If (userControlDataGridRSVRSTEOBVEZNIKA.DataGrid.Rows.Count > 0) AndAlso ((userControlDataGridRSVRSTEOBVEZNIKA.DataGrid.Rows(0) Is Nothing) = False) Then
            userControlDataGridRSVRSTEOBVEZNIKA.DataGrid.Rows(0).Activate()
        End If
    End Sub
#End Region

#Region " Explorer Bar Task "

    ''' <summary>
    ''' Builds the Tasks group and an Import/Export group and replaces all existing groups on the
    ''' given bar. Calling it again, as Activated does, rebuilds the groups without duplicating
    ''' them. The Appearance.Image values are indexes into the bar's image lists.
    ''' </summary>
    Public Sub AddExplorerBarTasks(ByVal ultraExplorerBarExtern As UltraExplorerBar)
        Dim explorerBarGroupBasicTasks As New UltraExplorerBarGroup
        explorerBarGroupBasicTasks.Text = m_Resources.GetString("Tasks")

        'SELECT ITEM
        Dim explorerBarItemSelect As New UltraExplorerBarItem
        explorerBarItemSelect.Tag = "SEL"
        explorerBarItemSelect.Text = m_Resources.GetString("toolSelect")
        ' Hidden by default and shown only in select mode, which m_SelectRow reflects only after
        ' Load has copied it from the controller.
        explorerBarItemSelect.Visible = False
        explorerBarGroupBasicTasks.Items.Add(explorerBarItemSelect)

        If m_SelectRow Then
            explorerBarItemSelect.Visible = True
            explorerBarItemSelect.Settings.AppearancesSmall.Appearance.Image = 4
            explorerBarItemSelect.Settings.AppearancesLarge.Appearance.Image = 4
        End If

        'INSERT ITEM
        Dim explorerBarItemInsert As New UltraExplorerBarItem
        explorerBarItemInsert.Tag = "INS"
        explorerBarItemInsert.Text = "Insert - " & m_Resources.GetString("toolInsert")
        explorerBarGroupBasicTasks.Items.Add(explorerBarItemInsert)
        explorerBarItemInsert.Settings.AppearancesSmall.Appearance.Image = 0
        explorerBarItemInsert.Settings.AppearancesLarge.Appearance.Image = 0

        'COPY ITEM
        Dim explorerBarItemCopy As New UltraExplorerBarItem
        explorerBarItemCopy.Tag = "ICO"
        explorerBarItemCopy.Text = m_Resources.GetString("toolCopy")
        explorerBarGroupBasicTasks.Items.Add(explorerBarItemCopy)
        explorerBarItemCopy.Settings.AppearancesSmall.Appearance.Image = 12
        explorerBarItemCopy.Settings.AppearancesLarge.Appearance.Image = 12

        ' UPDATE ITEM
        Dim explorerBarItemUpdate As New UltraExplorerBarItem
        explorerBarItemUpdate.Tag = "UPD"
        ' The label names the key that opens the update form. Enter selects in select mode, so F2
        ' is shown there instead.
        If Me.WorkWithController.SelectRow = True Then
            explorerBarItemUpdate.Text = "F2 - " & m_Resources.GetString("toolUpdate")
        Else
            explorerBarItemUpdate.Text = "Enter - " & m_Resources.GetString("toolUpdate")
        End If
        explorerBarGroupBasicTasks.Items.Add(explorerBarItemUpdate)
        explorerBarItemUpdate.Settings.AppearancesSmall.Appearance.Image = 1
        explorerBarItemUpdate.Settings.AppearancesLarge.Appearance.Image = 1

        ' DELETE ITEM
        Dim explorerBarItemDelete As New UltraExplorerBarItem
        explorerBarItemDelete.Tag = "DLT"
        explorerBarItemDelete.Text = "Delete - " & m_Resources.GetString("toolDelete")
        explorerBarGroupBasicTasks.Items.Add(explorerBarItemDelete)
        explorerBarItemDelete.Settings.AppearancesSmall.Appearance.Image = 2
        explorerBarItemDelete.Settings.AppearancesLarge.Appearance.Image = 2

        ' PRINT ITEM
        Dim explorerBarItemPrint As New UltraExplorerBarItem
        explorerBarItemPrint.Tag = "PRN"
        explorerBarItemPrint.Text = "F4 - " & m_Resources.GetString("toolPrint")
        explorerBarGroupBasicTasks.Items.Add(explorerBarItemPrint)
        explorerBarItemPrint.Settings.AppearancesSmall.Appearance.Image = 5
        explorerBarItemPrint.Settings.AppearancesLarge.Appearance.Image = 5


        'ImportExport GROUP
        Dim explorerBarGroupImportExport As New UltraExplorerBarGroup
        explorerBarGroupImportExport.Text = m_Resources.GetString("toolImportExport")

        ' ToExcel ITEM
        Dim explorerBarItemExcel As New UltraExplorerBarItem
        explorerBarItemExcel.Tag = "SAX"
        explorerBarItemExcel.Text = "F12 - " & m_Resources.GetString("toolSaveExcel")
        explorerBarGroupImportExport.Items.Add(explorerBarItemExcel)
        explorerBarItemExcel.Settings.AppearancesSmall.Appearance.Image = 8
        explorerBarItemExcel.Settings.AppearancesLarge.Appearance.Image = 8

        ultraExplorerBarExtern.Groups.Clear()

        ultraExplorerBarExtern.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {explorerBarGroupBasicTasks, explorerBarGroupImportExport})

        ' Keeps the bar so that the Activated handler can rebuild its groups later.
        Me.ultraExplorerWorkWith = ultraExplorerBarExtern
    End Sub

    ''' <summary>
    ''' Rebuilds the task groups on each activation, once a bar has been stored by
    ''' AddExplorerBarTasks.
    ''' </summary>
    Private Sub RSVRSTEOBVEZNIKAWorkWith_Activated(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not Me.ultraExplorerWorkWith Is Nothing Then
            Me.AddExplorerBarTasks(ultraExplorerWorkWith)
        End If
    End Sub


#End Region

End Class
