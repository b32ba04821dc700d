' Lists BRACNOSTANJE records in a read-only, filterable grid and offers insert, copy, update,
' delete, print and Excel export from a right-docked explorer bar and from keys; in select mode it
' hands a chosen row back to the caller. Load copies the WorkWithController settings into fields
' once, so callers must set SelectRow, AddTasks and FillByRow before the form loads. Load then
' builds the dock pane, configures and fills the grid, and applies a saved layout. Each edit
' action resolves m_KeysRow through GetSelectedRow, opens a modal BRACNOSTANJEForm with a new
' BRACNOSTANJEController, and refills the grid afterwards. Closing clears the column filters and
' writes the layout to BRACNOSTANJE.lyt under the startup path, which the next Load reads back.
Imports ValleVan.Resources
Imports ValleVan.Win
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Excel
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinDock
Imports ZalbeNexBusinessFramework

Public Class BRACNOSTANJEWorkWith

    ''' <summary>
    ''' Browse-mode constructor; AddTasks is set to True here, so Load builds the docked task pane
    ''' unless a caller changes the controller before the form loads.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        m_WorkWithController.AddTasks = True
    End Sub

    ''' <summary>
    ''' Same as the default constructor, but bSelectMode puts the form into select mode, where
    ''' Enter, double-click and the SEL task return a row instead of opening the edit form.
    ''' </summary>
    Public Sub New(ByVal bSelectMode As Boolean)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        m_WorkWithController.AddTasks = True
        m_WorkWithController.SelectRow = bSelectMode
    End Sub


    ''' <summary>
    ''' The controller can be replaced before Load; after Load the form has already copied its
    ''' settings into its own fields, so later changes to SelectRow, AddTasks or FillByRow have no
    ''' effect.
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
    ''' SelectRowEvent sets this just before closing, so a caller reads it after a select-mode
    ''' dialog returns; it stays unchanged when the form is closed with Escape.
    ''' </summary>
    Public Overridable Property RowSelected() As DataRow
        Get
            Return m_RowSelected
        End Get
        Set(ByVal Value As DataRow)
            m_RowSelected = Value
        End Set
    End Property

#Region "Fields"
    ''' <summary>
    ''' Supplies the localized captions, task texts and the "NoRowSelected" message used throughout
    ''' the form.
    ''' </summary>
    Private m_Resources As System.Resources.ResourceManager = ValleVan.Resources.ResourcesManager.Instance
    ''' <summary>
    ''' Records the button of the latest mouse-down on the explorer bar; ItemClick acts only when it
    ''' is Left.
    ''' </summary>
    Private m_LastMouseDown As System.Windows.Forms.MouseButtons

    Private m_FrameworkDescription As String
    Private m_SelectRow As Boolean
    Private m_AddTasks As Boolean

    Private m_RowSelected As DataRow

    ''' <summary>
    ''' Row of the current grid selection, filled by GetSelectedRow and passed as KeysRow to the
    ''' edit form and as FillByRow to RADNIKWorkWith.
    ''' </summary>
    Private m_KeysRow As DataRow
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Parent row given by the opener; it becomes ForeignKeys for inserts and is Nothing when the
    ''' form was opened without one.
    ''' </summary>
    Private m_FillByRow As DataRow
    Private m_WorkWithController As New WorkWithController()

    ''' <summary>
    ''' Holds the last bar passed to AddExplorerBarTasks so the Activated handler can rebuild its
    ''' groups.
    ''' </summary>
    Private WithEvents ultraExplorerWorkWith As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
#End Region

    ''' <summary>
    ''' The window stays minimized while the grid and dock are built; the last step of this handler
    ''' sets the final state.
    ''' </summary>
    Private Sub BRACNOSTANJEWorkWith_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.WindowState = FormWindowState.Minimized

        ' These fields are read from the controller only here, so every later decision uses the
        ' values present at load time.
        m_SelectRow = Me.WorkWithController.SelectRow
        m_AddTasks = Me.WorkWithController.AddTasks
        m_FillByMethod = Me.WorkWithController.FillByMethod
        m_FillByRow = Me.WorkWithController.FillByRow

        ' With AddTasks off, a bar is still built and wired, but it is not docked on this form;
        ' AddExplorerBarTasks stores it in ultraExplorerWorkWith, so Activated keeps refreshing
        ' it.
        If (m_AddTasks = False) Then
            Dim vgExp As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
            AddHandler vgExp.ItemClick, AddressOf Me.ultraExplorerBar1_ItemClick
            AddHandler vgExp.MouseDown, AddressOf Me.ultraExplorerBar1_MouseDown
            AddHandler vgExp.KeyDown, AddressOf Me.ultraExplorerBar1_KeyDown
            Me.AddExplorerBarTasks(vgExp)
        End If

        ' LoadDockManager checks m_AddTasks itself, so calling it unconditionally here is harmless
        ' when tasks are off.
        Me.LoadDockManager()

        m_FrameworkDescription = "Bračno stanje"
        ' The double-click handler depends on the mode: select mode returns the row, browse mode
        ' opens the update form.
        If (m_SelectRow) Then
            Me.Text = "  Bračno stanje" & ": " & m_Resources.GetString("Select")
            AddHandler Me.userControlDataGridBRACNOSTANJE.DataGrid.DoubleClickRow, AddressOf Me.Select_Double_Click
        Else
            Me.Text = "  Bračno stanje"
            AddHandler Me.userControlDataGridBRACNOSTANJE.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
        End If
        AddHandler Me.userControlDataGridBRACNOSTANJE.DataGrid.KeyDown, AddressOf DataGrid_KeyDown

        ' The grid is view-only; all changes go through the modal edit form, and the filter row
        ' gives per-column filtering.
        Me.userControlDataGridBRACNOSTANJE.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
        Me.userControlDataGridBRACNOSTANJE.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
        Me.userControlDataGridBRACNOSTANJE.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.userControlDataGridBRACNOSTANJE.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.userControlDataGridBRACNOSTANJE.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
        Me.userControlDataGridBRACNOSTANJE.DataGrid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Me.userControlDataGridBRACNOSTANJE.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Horizontal

        Dim band As Integer
        ' Hides every child band so only band 0 shows; with a single band, Count - 1 is 0 and the
        ' loop body never runs.
        For band = 1 To Me.userControlDataGridBRACNOSTANJE.DataGrid.DisplayLayout.Bands.Count - 1
            Me.userControlDataGridBRACNOSTANJE.DataGrid.DisplayLayout.Bands(band).Hidden = True
        Next

        ' Filling before UcitajGridLayout lets the fallback column autosize measure real rows.
        Me.FillData()

        ' BeginInvoke queues the focus step to run after Load returns and the grid is shown. If
        ' posting throws, the empty Catch lets Load continue without the initial focus.
        Try
            If (m_SelectRow) Then
                Me.userControlDataGridBRACNOSTANJE.DataGrid.BeginInvoke(New MethodInvoker(AddressOf EnterEditModeOnFilter))
            Else
                Me.userControlDataGridBRACNOSTANJE.DataGrid.BeginInvoke(New MethodInvoker(AddressOf SelectFirstRowInGrid))
            End If
        Catch ex As Exception
        End Try

        UcitajGridLayout()
        ' Select mode shows a fixed tool-window-sized picker; browse mode fills the MDI area.
        If m_WorkWithController.SelectRow Then
            Me.WindowState = FormWindowState.Normal
            Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
        Else
            Me.WindowState = FormWindowState.Maximized
        End If


    End Sub


    ''' <summary>
    ''' In select mode the user can type straight into the first filter cell: the grid is focused,
    ''' the first filter-row cell is made active, edit mode is entered on it, and then the BelowCell
    ''' action is performed.
    ''' </summary>
    Private Sub EnterEditModeOnFilter()

        Me.userControlDataGridBRACNOSTANJE.DataGrid.Focus()
        Me.userControlDataGridBRACNOSTANJE.DataGrid.ActiveCell = Me.userControlDataGridBRACNOSTANJE.DataGrid.Rows.FilterRow.Cells(0)
        Me.userControlDataGridBRACNOSTANJE.DataGrid.PerformAction(UltraGridAction.EnterEditMode, False, False)
        Me.userControlDataGridBRACNOSTANJE.DataGrid.PerformAction(UltraGridAction.BelowCell, False, False)

    End Sub


    ''' <summary>
    ''' On an empty grid GetRow(ChildRow.First) gives Nothing, so ActiveRow stays Nothing and
    ''' nothing is selected.
    ''' </summary>
    Private Sub SelectFirstRowInGrid()

        Me.userControlDataGridBRACNOSTANJE.DataGrid.Focus()
        Me.userControlDataGridBRACNOSTANJE.DataGrid.PerformAction(UltraGridAction.FirstRowInBand, False, False)
        Me.userControlDataGridBRACNOSTANJE.DataGrid.ActiveRow = Me.userControlDataGridBRACNOSTANJE.DataGrid.GetRow(ChildRow.First)
        If Not Me.userControlDataGridBRACNOSTANJE.DataGrid.ActiveRow Is Nothing Then
            Me.userControlDataGridBRACNOSTANJE.DataGrid.ActiveRow.Selected = True
        End If

    End Sub

    Private Sub BRACNOSTANJEWorkWith_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        ' Filters are cleared before the layout is saved, so the stored layout does not reopen
        ' with the current filters applied.
        Me.MakniFilter()
        Me.SnimiGridLayout()

        ' A non-modal instance is expected to be an MDI child of frmMain; resetting the parent's
        ' flag lets the main form open this list again.
        If Not Me.Modal Then
            CType(Me.MdiParent, frmMain).m_bPrikazanoBRACNOSTANJE = False
        End If

    End Sub

    ''' <summary>
    ''' Restores the saved grid layout if the file exists; otherwise each band-0 column is autosized
    ''' to its visible rows. A missing, unreadable or corrupt file, or any other exception, leaves
    ''' the current layout unchanged.
    ''' </summary>
    Private Sub UcitajGridLayout()

        Try
            If IO.File.Exists(Application.StartupPath & "\BRACNOSTANJE.lyt") Then
                Using fs As New IO.FileStream(Application.StartupPath & "\BRACNOSTANJE.lyt", IO.FileMode.Open, IO.FileAccess.Read)
                    fs.Seek(0, IO.SeekOrigin.Begin)
                    Me.userControlDataGridBRACNOSTANJE.DataGrid.DisplayLayout.Load(fs)
                End Using
            Else
                Dim col As UltraGridColumn
                For Each col In Me.userControlDataGridBRACNOSTANJE.DataGrid.DisplayLayout.Bands(0).Columns
                    col.PerformAutoResize(PerformAutoSizeType.VisibleRows, True)
                Next
            End If

        Catch Exc As Exception

        End Try

    End Sub

    ''' <summary>
    ''' FileMode.Create overwrites any earlier layout file. A write failure, such as a read-only
    ''' startup folder, is swallowed so closing still goes ahead.
    ''' </summary>
    Private Sub SnimiGridLayout()

        Try
            Using fs As New IO.FileStream(Application.StartupPath & "\BRACNOSTANJE.lyt", IO.FileMode.Create)
                fs.Seek(0, IO.SeekOrigin.Begin)
                Me.userControlDataGridBRACNOSTANJE.DataGrid.DisplayLayout.Save(fs, PropertyCategories.All)
            End Using
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Clears the column filters of every band, including hidden child bands.
    ''' </summary>
    Private Sub MakniFilter()

        Dim ubFilter As Infragistics.Win.UltraWinGrid.UltraGridBand
        For Each ubFilter In Me.userControlDataGridBRACNOSTANJE.DataGrid.DisplayLayout.Bands
            ubFilter.ColumnFilters.ClearAllFilters()
        Next

    End Sub

    ''' <summary>
    ''' Does anything only when m_AddTasks is set. It wraps a new explorer bar in a dockable pane
    ''' captioned "Akcije", puts that pane in a vertical-split group, and docks the group on the
    ''' right at 194 pixels wide. Despite its name, dockAreaTop is the right-hand area.
    ''' </summary>
    Private Sub LoadDockManager()

        If Me.m_AddTasks Then
            Me.SuspendLayout()
            Dim uExplorerBar As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
            uExplorerBar.ImageListLarge = Me.imageListExplorerbar
            uExplorerBar.ImageListSmall = Me.imageListExplorerbar
            uExplorerBar.Name = "ultraExplorerBar1"

            Dim dockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane
            dockableControlPane1 = New Infragistics.Win.UltraWinDock.DockableControlPane("explorerbar2", "Akcije", uExplorerBar)
            Dim dockpaneAccessoryGroup As New Infragistics.Win.UltraWinDock.DockableGroupPane
            dockpaneAccessoryGroup.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.VerticalSplit
            dockpaneAccessoryGroup.Panes.Add(dockableControlPane1)
            dockpaneAccessoryGroup.Size = New System.Drawing.Size(189, 521)


            Dim dockAreaTop As New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedRight)

            dockAreaTop.Panes.Add(dockpaneAccessoryGroup)
            dockAreaTop.Size = New System.Drawing.Size(194, 521)

            Me.ultraDockManager1.DockAreas.Add(dockAreaTop)

            uExplorerBar.Dock = DockStyle.Fill
            uExplorerBar.Visible = True

            dockAreaTop.DefaultPaneSettings.AllowDragging = Infragistics.Win.DefaultableBoolean.False

            ' The bar built here gets ItemClick and MouseDown handlers but no KeyDown handler,
            ' unlike the bar built in Load.
            Me.AddExplorerBarTasks(uExplorerBar)
            AddHandler uExplorerBar.ItemClick, AddressOf Me.ultraExplorerBar1_ItemClick
            AddHandler uExplorerBar.MouseDown, AddressOf Me.ultraExplorerBar1_MouseDown

            ' This assumes the area just added is the first entry in DockAreas.
            Me.ultraDockManager1.DockAreas(0).DefaultPaneSettings.AllowDragging = Infragistics.Win.DefaultableBoolean.False
            Me.ResumeLayout()
        End If

    End Sub

#Region " Private Methods "

    ''' <summary>
    ''' Insert mode with the parent row as foreign keys; the grid is refilled after the dialog
    ''' closes, whether or not a record was saved.
    ''' </summary>
    Private Sub Insert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim newForm As New BRACNOSTANJEForm
        newForm.BRACNOSTANJEController = New BRACNOSTANJEController()
        newForm.BRACNOSTANJEController.Mode = VallevanMode.Insert
        newForm.BRACNOSTANJEController.ForeignKeys = m_FillByRow
        newForm.ShowDialog()
        newForm.Dispose()

        Me.Refresh()
        Me.FillData()

    End Sub

    ''' <summary>
    ''' Copy-insert needs a selected row; CopyRows with KeysRow lets the new record start from the
    ''' selected record's values.
    ''' </summary>
    Private Sub InsertCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If Not GetSelectedRow() Then
            Exit Sub
        End If

        Dim newForm As New BRACNOSTANJEForm
        newForm.BRACNOSTANJEController = New BRACNOSTANJEController()
        newForm.BRACNOSTANJEController.Mode = VallevanMode.Insert
        newForm.BRACNOSTANJEController.ForeignKeys = m_FillByRow
        newForm.BRACNOSTANJEController.CopyRows = True
        newForm.BRACNOSTANJEController.KeysRow = Me.m_KeysRow
        newForm.ShowDialog()
        newForm.Dispose()

        Me.Refresh()
        Me.FillData()

    End Sub

    ''' <summary>
    ''' No foreign keys are passed for update. The refresh and refill below run even when
    ''' GetSelectedRow fails and no dialog is shown.
    ''' </summary>
    Private Sub Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If GetSelectedRow() Then
            Dim newForm As New BRACNOSTANJEForm
            newForm.BRACNOSTANJEController = New BRACNOSTANJEController()
            newForm.BRACNOSTANJEController.Mode = VallevanMode.Update

            newForm.BRACNOSTANJEController.KeysRow = Me.m_KeysRow
            newForm.ShowDialog()
            newForm.Dispose()
        End If

        Me.Refresh()
        Me.FillData()


    End Sub

    Private Sub Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If GetSelectedRow() Then
            Dim newForm As New BRACNOSTANJEForm
            newForm.BRACNOSTANJEController = New BRACNOSTANJEController()
            newForm.BRACNOSTANJEController.Mode = VallevanMode.Delete
            newForm.BRACNOSTANJEController.KeysRow = Me.m_KeysRow
            newForm.ShowDialog()
            newForm.Dispose()
        End If

        Me.Refresh()
        Me.FillData()

    End Sub

    ''' <summary>
    ''' REF reloads with FillByPage on; FIL below reloads with it off. The grid control decides how
    ''' much each fill fetches.
    ''' </summary>
    Private Sub Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.userControlDataGridBRACNOSTANJE.DataGrid.FillByPage = True
        Me.FillData()

    End Sub

    Private Sub FillAll(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.userControlDataGridBRACNOSTANJE.DataGrid.FillByPage = False
        Me.FillData()

    End Sub
    Private Sub Select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.SelectRowEvent()

    End Sub

    Private Sub Select_Double_Click(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)

        Me.SelectRowEvent()

    End Sub

    Private Sub Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.Close()

    End Sub


    ''' <summary>
    ''' Returns True and sets m_KeysRow when the grid has a current row. CurrentRowIndex is used as
    ''' an index into the DataView, so the view's order must match the grid's row order. With no
    ''' current row (-1), the first row is selected, so the next attempt has a target, and a message
    ''' is shown.
    ''' </summary>
    Private Function GetSelectedRow() As Boolean

        Dim indexOfSelectedRow As Integer = Me.userControlDataGridBRACNOSTANJE.DataGrid.CurrentRowIndex
        If indexOfSelectedRow <> -1 Then
            m_KeysRow = Me.userControlDataGridBRACNOSTANJE.DataView(indexOfSelectedRow).Row
            Return True
        Else
            Me.SelectFirstRowInGrid()
            Me.ShowMessage(m_Resources.GetString("NoRowSelected"))
            Return False
        End If

    End Function

    ''' <summary>
    ''' Overridable so a derived form can fill in another way; this version always sets FillMethod
    ''' to "Fill" and does not use m_FillByMethod.
    ''' </summary>
    Public Overridable Sub FillData()

        Try

            ' Only ValleVan.Exception is caught; any other exception leaves this method.
            Me.userControlDataGridBRACNOSTANJE.FillMethod = "Fill"
            Me.userControlDataGridBRACNOSTANJE.Fill()

        Catch ex As ValleVan.Exception
            Me.ShowMessage(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Reads a value from the parent row, preferring the column fieldSuperTypeName and using
    ''' fieldName when that column does not exist; m_FillByRow must be set.
    ''' </summary>
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object

        If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return m_FillByRow.Item(fieldSuperTypeName)
        Else
            Return m_FillByRow.Item(fieldName)
        End If

    End Function

    ''' <summary>
    ''' Stores the chosen row both on the controller's FormState as KeysRow and in m_RowSelected,
    ''' then closes so the opener can read it; with no current row it only shows the message and
    ''' stays open.
    ''' </summary>
    Private Sub SelectRowEvent()

        Dim indexOfSelectedRow As Integer = Me.userControlDataGridBRACNOSTANJE.DataGrid.CurrentRowIndex
        If indexOfSelectedRow <> -1 Then
            Dim selectedRow As DataRow = Me.userControlDataGridBRACNOSTANJE.DataView(indexOfSelectedRow).Row
            Dim selectedFormState As FormState = Me.WorkWithController.FormState
            selectedFormState.KeysRow = selectedRow
            m_RowSelected = selectedRow

            Me.Close()
        Else
            Me.ShowMessage(m_Resources.GetString("NoRowSelected"))
        End If
    End Sub

    Private Sub Print(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.userControlDataGridBRACNOSTANJE.DataGrid.PrintPreview()
    End Sub

    ''' <summary>
    ''' Exports the whole grid to the chosen .xls path and opens the file with its associated
    ''' program through the shell; a cancelled dialog exports nothing.
    ''' </summary>
    Private Sub SaveToExcel(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim saveFileDialog1 As New SaveFileDialog

        saveFileDialog1.DefaultExt = "xls"
        saveFileDialog1.Filter = "Excel file (*.xls)|*.xls"

        If saveFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim exporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
            exporter.Export(Me.userControlDataGridBRACNOSTANJE.DataGrid, saveFileDialog1.FileName)
            System.Diagnostics.Process.Start(saveFileDialog1.FileName)
        End If
        saveFileDialog1.Dispose()

    End Sub

#End Region

    ''' <summary>
    ''' The caption comes from m_FrameworkDescription, which Load sets, so messages shown before
    ''' Load have an empty caption.
    ''' </summary>
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, Me.m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Before any mouse-down this field is None, so item clicks do nothing until the bar has been
    ''' clicked with the left button.
    ''' </summary>
    Private Sub ultraExplorerBar1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        m_LastMouseDown = e.Button
    End Sub

    Private Sub ultraExplorerBar1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Keys are ignored when another MDI child is active or while the grid is still loading.
        If Me.MdiParent IsNot Nothing AndAlso Me.MdiParent.ActiveMdiChild IsNot Me Then Exit Sub
        If Me.userControlDataGridBRACNOSTANJE.DataGrid.GridLoading Then Exit Sub
        KeyDownEvents(sender, e)
    End Sub


    ''' <summary>
    ''' Acts only for the active MDI child, when the grid is not loading, and after a left
    ''' mouse-down. Item Tag strings choose the action; AddExplorerBarTasks creates items tagged
    ''' SEL, INS, ICO, UPD, DLT, PRN and SAX.
    ''' </summary>
    Private Sub ultraExplorerBar1_ItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs)

        If Me.MdiParent IsNot Nothing AndAlso Me.MdiParent.ActiveMdiChild IsNot Me Then Exit Sub

        If Me.userControlDataGridBRACNOSTANJE.DataGrid.GridLoading Then Exit Sub

        If m_LastMouseDown <> System.Windows.Forms.MouseButtons.Left Then Exit Sub

        If TypeOf e.Item.Tag Is String Then
            Dim Kljuc As String = CType(e.Item.Tag, String)

            Select Case Kljuc

                Case "DLT"
                    Me.Delete_Click(sender, e)
                Case "UPD"
                    Me.Update_Click(sender, e)
                Case "INS"
                    Me.Insert_Click(sender, e)
                Case "ICO"
                    Me.InsertCopy_Click(sender, e)
                Case "REF"
                    Me.Refresh_Click(sender, e)
                Case "FIL"
                    Me.FillAll(sender, e)
                Case "SEL"
                    Me.Select_Click(sender, e)
                Case "CLS"
                    Me.Close_Click(sender, e)
                Case "PRN"
                    Me.Print(sender, e)
                Case "SAX"
                    Me.SaveToExcel(sender, e)

                ' Opens the RADNIK list filtered by the selected row. Under an MDI parent it
                ' becomes a non-modal child, registered in the parent's site container when one
                ' exists; otherwise it runs as a modal dialog with its own task pane.
                Case "RADNIK"
                    If Me.GetSelectedRow() Then
                        Dim newForm As New RADNIKWorkWith
                        newForm.WorkWithController.FillByMethod = "FillByIDBRACNOSTANJE"
                        newForm.WorkWithController.FillByRow = Me.m_KeysRow
                        If Me.MdiParent IsNot Nothing Then
                            newForm.MdiParent = Me.MdiParent
                            If Me.MdiParent.Site IsNot Nothing Then Me.MdiParent.Site.Container.Add(newForm)
                            newForm.Show()
                        Else
                            newForm.WorkWithController.AddTasks = True
                            newForm.ShowDialog()
                            newForm.Dispose()
                        End If
                    End If
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Wired only in browse mode. A double-click opens the update form only when the grid has both
    ''' an active row and an active cell.
    ''' </summary>
    Private Sub DataGrid_DoubleClickRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        If Me.userControlDataGridBRACNOSTANJE.DataGrid.GridLoading Then Exit Sub

        If Me.userControlDataGridBRACNOSTANJE.DataGrid.ActiveRow IsNot Nothing AndAlso Me.userControlDataGridBRACNOSTANJE.DataGrid.ActiveCell IsNot Nothing Then
            Me.Update_Click(sender, e)
        End If

    End Sub

    ''' <summary>
    ''' Enter means select in select mode and update otherwise, matching the UPD task caption, which
    ''' shows F2 in select mode. After a delete, the first row is activated.
    ''' </summary>
    Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If Me.userControlDataGridBRACNOSTANJE.DataGrid.GridLoading Then Exit Sub
        If e.KeyCode = System.Windows.Forms.Keys.Delete Then
            Me.Delete_Click(sender, e)
            Me.DataGrid_SetFocus()
        ElseIf e.KeyCode = System.Windows.Forms.Keys.Enter Then
            If m_SelectRow Then
                Me.Select_Click(sender, e)
            Else
                Me.Update_Click(sender, e)
                Me.userControlDataGridBRACNOSTANJE.Focus()
            End If
        End If
    End Sub


    Private Sub Form_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        KeyDownEvents(sender, e)

    End Sub

    ''' <summary>
    ''' Plain Insert adds, Ctrl+Insert copies, and Insert with other modifiers does nothing but
    ''' still refocuses the grid. F2 updates, F4 previews printing, and F12 exports with Nothing as
    ''' sender and arguments, which SaveToExcel does not read.
    ''' </summary>
    Private Sub KeyDownEvents(ByVal sender As Object, ByVal e As KeyEventArgs)

        If Me.userControlDataGridBRACNOSTANJE.DataGrid.GridLoading Then Exit Sub

        If e.KeyCode = System.Windows.Forms.Keys.Insert Then

            If e.Modifiers = System.Windows.Forms.Keys.None Then
                Me.Insert_Click(sender, e)
            ElseIf e.Modifiers = System.Windows.Forms.Keys.Control Then
                Me.InsertCopy_Click(sender, e)
            End If
            Me.userControlDataGridBRACNOSTANJE.Focus()
        ElseIf e.KeyCode = System.Windows.Forms.Keys.F2 Then
            Me.Update_Click(sender, e)
            Me.userControlDataGridBRACNOSTANJE.Focus()
        ElseIf e.KeyCode = System.Windows.Forms.Keys.F4 Then
            Me.Print(sender, e)
            Me.DataGrid_SetFocus()
        ElseIf e.KeyCode = System.Windows.Forms.Keys.F12 Then
            Me.SaveToExcel(Nothing, Nothing)
            Me.userControlDataGridBRACNOSTANJE.Focus()

        End If

    End Sub

    ''' <summary>
    ''' Escape is caught ahead of the controls on key-down and system-key-down and closes the form;
    ''' in select mode this leaves RowSelected unset. Other keys go to the base implementation.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean

        If msg.Msg = Win32.WM_KEYDOWN Or msg.Msg = Win32.WM_SYSKEYDOWN Then
            Select Case keyData
                Case Keys.Escape
                    Me.Close()
                    Return True
            End Select
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If

    End Function

    ''' <summary>
    ''' Activates the first grid row when the grid has any rows.
    ''' </summary>
    Private Sub DataGrid_SetFocus()

        If Me.userControlDataGridBRACNOSTANJE.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridBRACNOSTANJE.DataGrid.Rows(0) Is Nothing Then
            Me.userControlDataGridBRACNOSTANJE.DataGrid.Rows(0).Activate()
        End If

    End Sub

    ' Explorerbar Tasks
    Public Sub AddExplorerBarTasks(ByVal ultraExplorerBarExtern As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar)

        ' Builds two groups: Tasks with SEL, INS, ICO, UPD, DLT and PRN, and the import/export
        ' group with SAX. SEL is always added but is visible only when m_SelectRow is set, so that
        ' field must be loaded before this runs.
        Dim ueGroupTasks As New UltraExplorerBarGroup
        ueGroupTasks.Text = m_Resources.GetString("Tasks")
        Dim ueGroupView As UltraExplorerBarGroup

        Dim rowEditUserControl As New UltraExplorerBarItem
        rowEditUserControl.Tag = "SEL"
        rowEditUserControl.Text = m_Resources.GetString("toolSelect")
        rowEditUserControl.Visible = False
        ueGroupTasks.Items.Add(rowEditUserControl)
        If (m_SelectRow) Then
            rowEditUserControl.Visible = True
            rowEditUserControl.Settings.AppearancesSmall.Appearance.Image = 4
            rowEditUserControl.Settings.AppearancesLarge.Appearance.Image = 4
        End If

        Dim rowEditUserControl0 As New UltraExplorerBarItem
        rowEditUserControl0.Tag = "INS"
        rowEditUserControl0.Text = "Insert" & " - " & m_Resources.GetString("toolInsert")
        ueGroupTasks.Items.Add(rowEditUserControl0)
        rowEditUserControl0.Settings.AppearancesSmall.Appearance.Image = 0
        rowEditUserControl0.Settings.AppearancesLarge.Appearance.Image = 0

        Dim rowEditUserControl1 As New UltraExplorerBarItem
        rowEditUserControl1.Tag = "ICO"
        rowEditUserControl1.Text = m_Resources.GetString("toolCopy")
        ueGroupTasks.Items.Add(rowEditUserControl1)
        rowEditUserControl1.Settings.AppearancesSmall.Appearance.Image = 12
        rowEditUserControl1.Settings.AppearancesLarge.Appearance.Image = 12

        Dim rowEditUserControl2 As New UltraExplorerBarItem
        rowEditUserControl2.Tag = "UPD"
        If (Me.WorkWithController.SelectRow) Then
            rowEditUserControl2.Text = "F2 - " & m_Resources.GetString("toolUpdate")
        Else
            rowEditUserControl2.Text = "Enter" & " - " & m_Resources.GetString("toolUpdate")
        End If
        ueGroupTasks.Items.Add(rowEditUserControl2)
        rowEditUserControl2.Settings.AppearancesSmall.Appearance.Image = 1
        rowEditUserControl2.Settings.AppearancesLarge.Appearance.Image = 1

        Dim rowEditUserControl3 As New UltraExplorerBarItem
        rowEditUserControl3.Tag = "DLT"
        rowEditUserControl3.Text = "Delete" & " - " & m_Resources.GetString("toolDelete")
        ueGroupTasks.Items.Add(rowEditUserControl3)
        rowEditUserControl3.Settings.AppearancesSmall.Appearance.Image = 2
        rowEditUserControl3.Settings.AppearancesLarge.Appearance.Image = 2

        Dim rowEditUserControl6 As New UltraExplorerBarItem
        rowEditUserControl6.Tag = "PRN"
        rowEditUserControl6.Text = "F4 - " & m_Resources.GetString("toolPrint")
        ueGroupTasks.Items.Add(rowEditUserControl6)
        rowEditUserControl6.Settings.AppearancesSmall.Appearance.Image = 5
        rowEditUserControl6.Settings.AppearancesLarge.Appearance.Image = 5

        ueGroupView = New UltraExplorerBarGroup
        ueGroupView.Text = m_Resources.GetString("toolImportExport")

        Dim rowEditUserControl19 As New UltraExplorerBarItem
        rowEditUserControl19.Tag = "SAX"
        rowEditUserControl19.Text = "F12 - " & m_Resources.GetString("toolSaveExcel")
        ueGroupView.Items.Add(rowEditUserControl19)
        rowEditUserControl19.Settings.AppearancesSmall.Appearance.Image = 8
        rowEditUserControl19.Settings.AppearancesLarge.Appearance.Image = 8

        ' Clearing first makes repeated calls from Activated replace the groups instead of adding
        ' copies.
        ultraExplorerBarExtern.Groups.Clear()
        ultraExplorerBarExtern.Groups.AddRange(New UltraExplorerBarGroup() {ueGroupTasks, ueGroupView})

        Me.ultraExplorerWorkWith = ultraExplorerBarExtern
    End Sub

    ''' <summary>
    ''' Rebuilds the task groups on each activation, so captions and SEL visibility follow the
    ''' current resources and mode.
    ''' </summary>
    Private Sub BRACNOSTANJEWorkWith_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not (ultraExplorerWorkWith Is Nothing) Then
            Me.AddExplorerBarTasks(ultraExplorerWorkWith)
        End If

    End Sub
End Class
