' Lists rows in a data grid, either for browsing and editing them or, in select mode, for picking
' one row and returning it through RowSelected and the controller's FormState.KeysRow. The
' WorkWithController must be configured before the form loads, because Load copies its SelectRow,
' AddTasks, FillByMethod and FillByRow into fields that the rest of the code reads. Load builds
' the task bar, sets up the grid, fills it through FillData and restores a saved column layout.
' Closing clears the filters and saves that layout. Task-bar clicks and keys share the same
' handlers: insert, copy, update and delete open an OSNOVAOSIGURANJAForm modally with a mode and a
' key row, then refill the grid.
Imports Vallevan.Resources
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinExplorerBar

Public Class OSNOVAOSIGURANJAWorkWith
    ''' <summary>
    ''' Set by the explorer bar's MouseDown and checked in ItemClick, so only items clicked with the
    ''' left button run a task.
    ''' </summary>
    Private m_LastMouseDown As MouseButtons

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Ove dvije linije dodaje VBMaker 
        m_WorkWithController.AddTasks = True
    End Sub
    ''' <summary>
    ''' Opens the form in select mode when bSelectMode is True: Enter and double-click then pick a
    ''' row instead of editing it, and the Select task is shown.
    ''' </summary>
    Public Sub New(ByVal bSelectMode As Boolean)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Ove tri linije dodaje VBMaker
        m_WorkWithController.AddTasks = True
        m_WorkWithController.SelectRow = bSelectMode
    End Sub
    ''' <summary>
    ''' Used as the caption of every ShowMessage box; it is set during Load.
    ''' </summary>
    Private m_FrameworkDescription As String
    Private m_SelectRow As Boolean
    Private m_AddTasks As Boolean

    ''' <summary>
    ''' Filled only by SelectRowEvent; it stays Nothing if the form closes without a pick.
    ''' </summary>
    Private m_RowSelected As DataRow
    ''' <summary>
    ''' The key row of the current grid row, set by GetSelectedRow and passed to the edit form as
    ''' KeysRow or to the child list as FillByRow.
    ''' </summary>
    Private m_KeysRow As DataRow
    ''' <summary>
    ''' The empty default makes FillData use the unfiltered "Fill".
    ''' </summary>
    Private m_FillByMethod As String = ""


    ' champ pour indiquer que la form a été appelé avec FillBy (pour réselectionner le fill dans un refresh)
    Private m_FillByRow As DataRow
    ''' <summary>
    ''' Created here so that callers can set its properties between construction and Load.
    ''' </summary>
    Private m_WorkWithController As New WorkWithController
    Private m_Resources As System.Resources.ResourceManager = ResourcesManager.Instance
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
    ''' Builds the form in a fixed order: read the settings, build the task bar and dock, set the
    ''' title and handlers, configure the grid, fill it, queue the initial focus, load the layout,
    ''' then set the final window state.
    ''' </summary>
    Private Sub OSNOVAOSIGURANJAWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs)

        ' designe uniquement iconifier un form, ne permet pas d'aller chercher le resultat
        ' de Me.Hide, alors que dans la plupart des cas, il faut iconifier si ca vient du Work With, et cacher si 
        ' ca vient de la fenetre principale (à cause du Mdi)                                                           
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized

        ' From here on the form reads these fields and not the controller, so later changes to the
        ' controller have no effect on this instance.
        m_SelectRow = Me.WorkWithController.SelectRow
        m_AddTasks = Me.WorkWithController.AddTasks
        m_FillByMethod = Me.WorkWithController.FillByMethod
        m_FillByRow = Me.WorkWithController.FillByRow

        ' Without AddTasks the bar is created but never docked; AddExplorerBarTasks still keeps it
        ' in ultraExplorerWorkWith. This path is the only one that attaches the bar's KeyDown
        ' handler.
        If Not m_AddTasks Then
            Dim ultraExplorerBar1 As New UltraExplorerBar
            AddHandler ultraExplorerBar1.ItemClick, AddressOf ultraExplorerBar1_ItemClick
            AddHandler ultraExplorerBar1.MouseDown, AddressOf ultraExplorerBar1_MouseDown
            AddHandler ultraExplorerBar1.KeyDown, AddressOf ultraExplorerBar1_KeyDown
            AddExplorerBarTasks(ultraExplorerBar1)
        End If

        Call LoadDockManager()

        m_FrameworkDescription = "R-Sm - Osnove osiguranja"

        ' Only one of the two double-click handlers is attached, so a double-click either selects
        ' a row or opens it for update, never both.
        If m_SelectRow Then
            Me.Text = "  R-Sm - Osnove osiguranja" + ": " + m_Resources.GetString("Select")
            AddHandler Me.userControlDataGridOSNOVAOSIGURANJA.DataGrid.DoubleClickRow, AddressOf Select_Double_Click
        Else
            Me.Text = "  R-Sm - Osnove osiguranja"
            AddHandler Me.userControlDataGridOSNOVAOSIGURANJA.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If
        ' Deleting, updating and adding rows directly in the grid is turned off below, so every
        ' change goes through the modal edit form.
        AddHandler Me.userControlDataGridOSNOVAOSIGURANJA.DataGrid.KeyDown, AddressOf DataGrid_KeyDown
        ' pour ne pas permettre la modif, delete, insert direct dans le grid
        userControlDataGridOSNOVAOSIGURANJA.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridOSNOVAOSIGURANJA.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridOSNOVAOSIGURANJA.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        ' pour trier learray
        userControlDataGridOSNOVAOSIGURANJA.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        ' pour filtrer les lignes
        userControlDataGridOSNOVAOSIGURANJA.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        userControlDataGridOSNOVAOSIGURANJA.DataGrid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow


        userControlDataGridOSNOVAOSIGURANJA.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Horizontal
        Dim i As Integer
        ' Hides every band except band 0. With 3 bands, bands 1 and 2 are hidden; with a single
        ' band the loop runs from 1 to 0 and does nothing.
        For i = 1 To userControlDataGridOSNOVAOSIGURANJA.DataGrid.DisplayLayout.Bands.Count - 1
            userControlDataGridOSNOVAOSIGURANJA.DataGrid.DisplayLayout.Bands(i).Hidden = True
        Next

        ' Fills the grid before the focus calls are queued and before UcitajGridLayout, so that
        ' rows exist for row selection and column autosizing.
        Call FillData()

        ' ajout du try car ca plante à Level 3
        Try
            If m_SelectRow Then
                ' BeginInvoke queues the call on the grid's UI thread, so it runs after Load
                ' returns and the grid is shown, instead of during loading.
                userControlDataGridOSNOVAOSIGURANJA.DataGrid.BeginInvoke(New System.Windows.Forms.MethodInvoker(AddressOf EnterEditModeOnFilter))
            Else
                userControlDataGridOSNOVAOSIGURANJA.DataGrid.BeginInvoke(New System.Windows.Forms.MethodInvoker(AddressOf SelectFirstRowInGrid))
            End If
        Catch ex As Exception
        End Try

        ' Loading the saved layout after the fill means it overrides the column setup made above.
        UcitajGridLayout()

        ' Select mode ends as a normal fixed tool window, browse mode ends maximized; either
        ' replaces the minimized state set at the start of Load.
        If m_WorkWithController.SelectRow Then
            Me.WindowState = System.Windows.Forms.FormWindowState.Normal
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedToolWindow
        Else
            Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        End If
    End Sub

    ''' <summary>
    ''' Activates the first cell of the filter row and enters and leaves edit mode on it, so typing
    ''' in select mode starts at the filter.
    ''' </summary>
    Private Sub EnterEditModeOnFilter()
        userControlDataGridOSNOVAOSIGURANJA.DataGrid.Focus()
        userControlDataGridOSNOVAOSIGURANJA.DataGrid.ActiveCell = userControlDataGridOSNOVAOSIGURANJA.DataGrid.Rows.FilterRow.Cells(0)
        userControlDataGridOSNOVAOSIGURANJA.DataGrid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, False, False)
        userControlDataGridOSNOVAOSIGURANJA.DataGrid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode, False, False)
    End Sub

    ''' <summary>
    ''' Leaves any open edit, then activates and selects the first row. If the grid has no rows,
    ''' ActiveRow stays Nothing and nothing is selected.
    ''' </summary>
    Private Sub SelectFirstRowInGrid()
        userControlDataGridOSNOVAOSIGURANJA.DataGrid.Focus()
        ' pour enlever correctement la cellule selectionnée si on est en édition d'une cellule
        userControlDataGridOSNOVAOSIGURANJA.DataGrid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode, False, False)
        userControlDataGridOSNOVAOSIGURANJA.DataGrid.ActiveRow = userControlDataGridOSNOVAOSIGURANJA.DataGrid.GetRow(Infragistics.Win.UltraWinGrid.ChildRow.First)
        If Not userControlDataGridOSNOVAOSIGURANJA.DataGrid.ActiveRow Is Nothing Then
            userControlDataGridOSNOVAOSIGURANJA.DataGrid.ActiveRow.Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Filters are cleared before the layout is saved, so the saved layout never restores a filter
    ''' on the next load.
    ''' </summary>
    Private Sub OSNOVAOSIGURANJAWorkWith_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        MakniFilter()
        SnimiGridLayout()
        ' The flag is reset on the parent frmMain only when the form is shown non-modally.
        If (Me.Modal = False) Then
            CType(Me.MdiParent, frmMain).m_bPrikazanoOSNOVAOSIGURANJA = False
        End If
    End Sub

    ''' <summary>
    ''' Reads the layout from the .lyt file in the application's startup folder. Without that file,
    ''' the band 0 columns are sized to fit the rows now visible. Any error is swallowed, leaving
    ''' the grid as Load set it.
    ''' </summary>
    Private Sub UcitajGridLayout()
        Try
            If System.IO.File.Exists(Application.StartupPath + "\" + "OSNOVAOSIGURANJA.lyt") Then
                Using pStream As New System.IO.FileStream(Application.StartupPath + "\" + "OSNOVAOSIGURANJA.lyt", System.IO.FileMode.Open, System.IO.FileAccess.Read)
                    pStream.Seek(0, System.IO.SeekOrigin.Begin)
                    userControlDataGridOSNOVAOSIGURANJA.DataGrid.DisplayLayout.Load(pStream)
                End Using
            Else
                For Each clm As Infragistics.Win.UltraWinGrid.UltraGridColumn In userControlDataGridOSNOVAOSIGURANJA.DataGrid.DisplayLayout.Bands(0).Columns
                    clm.PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows, True)
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' FileMode.Create replaces any earlier layout file, and all property categories are written.
    ''' </summary>
    Private Sub SnimiGridLayout()
        Try
            Using pStream As New System.IO.FileStream(Application.StartupPath + "\" + "OSNOVAOSIGURANJA.lyt", System.IO.FileMode.Create)
                pStream.Seek(0, System.IO.SeekOrigin.Begin)
                userControlDataGridOSNOVAOSIGURANJA.DataGrid.DisplayLayout.Save(pStream, Infragistics.Win.UltraWinGrid.PropertyCategories.All)
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears the column filters of every band, not only the visible one.
    ''' </summary>
    Private Sub MakniFilter()
        Dim band As Infragistics.Win.UltraWinGrid.UltraGridBand
        For Each band In userControlDataGridOSNOVAOSIGURANJA.DataGrid.DisplayLayout.Bands
            band.ColumnFilters.ClearAllFilters()
        Next
    End Sub

    ''' <summary>
    ''' Runs only with AddTasks. It docks an explorer bar on the left inside a group pane, fills it
    ''' with the tasks and turns off dragging of the dock.
    ''' </summary>
    Private Sub LoadDockManager()
        If m_AddTasks Then
            SuspendLayout()
            Dim ultraExplorerBar1 As New UltraExplorerBar
            ultraExplorerBar1.ImageListLarge = imageListExplorerbar
            ultraExplorerBar1.ImageListSmall = imageListExplorerbar
            ultraExplorerBar1.Name = "ultraExplorerBar1"
            Dim e2 As New DockableControlPane("explorerbar2", "Akcije", ultraExplorerBar1)
            Dim groupPane As New DockableGroupPane
            groupPane.ChildPaneStyle = ChildPaneStyle.VerticalSplit
            groupPane.Panes.Add(e2)
            groupPane.Size = New System.Drawing.Size(189, 521)
            Dim dockArea As DockAreaPane = New DockAreaPane(DockedLocation.DockedLeft)
            dockArea.Panes.Add(groupPane)
            dockArea.Size = New System.Drawing.Size(194, 521)
            ultraDockManager1.DockAreas.Add(dockArea)
            ultraExplorerBar1.Dock = DockStyle.Fill
            ultraExplorerBar1.Visible = True
            ' Dragging is also turned off below on DockAreas(0), the first area in the manager.
            dockArea.DefaultPaneSettings.AllowDragging = Infragistics.Win.DefaultableBoolean.False
            AddExplorerBarTasks(ultraExplorerBar1)
            AddHandler ultraExplorerBar1.ItemClick, AddressOf ultraExplorerBar1_ItemClick
            AddHandler ultraExplorerBar1.MouseDown, AddressOf ultraExplorerBar1_MouseDown

            ' pour ne plus pouvoir drag le dock
            ultraDockManager1.DockAreas(0).DefaultPaneSettings.AllowDragging = Infragistics.Win.DefaultableBoolean.False
            ResumeLayout()
        End If
    End Sub

    ''' <summary>
    ''' Opens an empty insert form. The grid is refilled after the dialog closes whether or not a
    ''' row was saved.
    ''' </summary>
    Private Sub Insert_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim oForm As New OSNOVAOSIGURANJAForm
        oForm.OSNOVAOSIGURANJAController = New OSNOVAOSIGURANJAController
        oForm.OSNOVAOSIGURANJAController.Mode = VallevanMode.Insert
        ' m_FillByRow is Nothing unless the form was opened with a FillBy row, so a new record
        ' gets foreign keys only in the filtered case.
        oForm.OSNOVAOSIGURANJAController.ForeignKeys = m_FillByRow
        oForm.ShowDialog()
        oForm.Dispose()
        Me.Refresh()
        Call Me.FillData()
    End Sub

    ''' <summary>
    ''' Same as Insert_Click, but CopyRows and KeysRow let the edit form start from the current row.
    ''' Nothing opens if no row is current.
    ''' </summary>
    Private Sub InsertCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If GetSelectedRow() Then
            Dim oForm As New OSNOVAOSIGURANJAForm
            oForm.OSNOVAOSIGURANJAController = New OSNOVAOSIGURANJAController
            oForm.OSNOVAOSIGURANJAController.Mode = VallevanMode.Insert
            oForm.OSNOVAOSIGURANJAController.ForeignKeys = m_FillByRow
            oForm.OSNOVAOSIGURANJAController.CopyRows = True
            oForm.OSNOVAOSIGURANJAController.KeysRow = m_KeysRow
            oForm.ShowDialog()
            oForm.Dispose()
            Me.Refresh()
            Call Me.FillData()
        End If
    End Sub

    ''' <summary>
    ''' The edit form gets only the key row; it loads the record itself. The refill below runs even
    ''' when no row was current.
    ''' </summary>
    Private Sub Update_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If GetSelectedRow() Then
            Dim oForm As New OSNOVAOSIGURANJAForm
            oForm.OSNOVAOSIGURANJAController = New OSNOVAOSIGURANJAController
            oForm.OSNOVAOSIGURANJAController.Mode = VallevanMode.Update
            oForm.OSNOVAOSIGURANJAController.KeysRow = m_KeysRow
            oForm.ShowDialog()
            oForm.Dispose()
        End If
        Me.Refresh()
        Call Me.FillData()
    End Sub

    ''' <summary>
    ''' Deleting is left to the edit form in Delete mode, so any confirmation happens there.
    ''' </summary>
    Private Sub Delete_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If GetSelectedRow() Then
            Dim oForm As New OSNOVAOSIGURANJAForm
            oForm.OSNOVAOSIGURANJAController = New OSNOVAOSIGURANJAController
            oForm.OSNOVAOSIGURANJAController.Mode = VallevanMode.Delete
            oForm.OSNOVAOSIGURANJAController.KeysRow = m_KeysRow
            oForm.ShowDialog()
            oForm.Dispose()
        End If
        Me.Refresh()
        Call Me.FillData()
    End Sub

    ''' <summary>
    ''' Returns to paged filling; FillAll is the only other place that changes FillByPage.
    ''' </summary>
    Private Sub Refresh_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        userControlDataGridOSNOVAOSIGURANJA.DataGrid.FillByPage = True
        Call Me.FillData()
    End Sub

    ''' <summary>
    ''' Loads all rows instead of one page at a time.
    ''' </summary>
    Private Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
        userControlDataGridOSNOVAOSIGURANJA.DataGrid.FillByPage = False
        Call Me.FillData()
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
    ''' <summary>
    ''' Maps the grid's CurrentRowIndex into the DataView to get the underlying DataRow. For index
    ''' -1 it selects the first row so the next try has a current row, shows a message and returns
    ''' False.
    ''' </summary>
    Private Function GetSelectedRow() As Boolean
        Dim intSelectedRow As Integer = userControlDataGridOSNOVAOSIGURANJA.DataGrid.CurrentRowIndex

        If intSelectedRow <> -1 Then
            m_KeysRow = userControlDataGridOSNOVAOSIGURANJA.DataView(intSelectedRow).Row
            Return True
        Else
            SelectFirstRowInGrid()
            ShowMessage(m_Resources.GetString("NoRowSelected"))
            Return False
        End If
    End Function

    ''' <summary>
    ''' Only one FillBy method is known. Any other value, including the default empty string, falls
    ''' back to the unfiltered "Fill". Only Vallevan exceptions are caught and shown; others
    ''' propagate.
    ''' </summary>
    Public Overridable Sub FillData()
        Try
            Select Case m_FillByMethod
                Case "FillByZAMOOIDOSNOVAOSIGURANJA"
                    FillFillByZAMOOIDOSNOVAOSIGURANJA()
                Case Else
                    userControlDataGridOSNOVAOSIGURANJA.FillMethod = "Fill"
            End Select
            ' Fill runs with whatever FillMethod and parameter were set just above.
            userControlDataGridOSNOVAOSIGURANJA.Fill()
        Catch ex As Vallevan.Exception
            ShowMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Passes the FillBy row's key value to the grid control and, when the row has no description,
    ''' builds the title from that value.
    ''' </summary>
    Private Sub FillFillByZAMOOIDOSNOVAOSIGURANJA()
        Dim sFillByDescription As String = ""
        userControlDataGridOSNOVAOSIGURANJA.FillMethod = "FillByZAMOOIDOSNOVAOSIGURANJA"
        userControlDataGridOSNOVAOSIGURANJA.FillByZAMOOIDOSNOVAOSIGURANJAZAMOOIDOSNOVAOSIGURANJA = CStr(GetValueFromRow("IDOSNOVAOSIGURANJA", "ZAMOOIDOSNOVAOSIGURANJA"))
        ' With a key value of 7 this gives ",7 ", and Substring(1) below removes the leading comma
        ' to give "7 ".
        sFillByDescription += "," + userControlDataGridOSNOVAOSIGURANJA.FillByZAMOOIDOSNOVAOSIGURANJAZAMOOIDOSNOVAOSIGURANJA.ToString() + " "
        ' A non-empty description leaves the title set during Load.
        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then

            If m_SelectRow Then
                Me.Text = m_Resources.GetString("Select") + "R-Sm - Osnove osiguranja " + m_Resources.GetString("For") + " " + sFillByDescription.Substring(1)
            Else
                Me.Text = m_Resources.GetString("Workwith") + "R-Sm - Osnove osiguranja " + m_Resources.GetString("For") + " " + sFillByDescription.Substring(1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Prefers the column named by fieldSuperTypeName. A row holding IDOSNOVAOSIGURANJA gives that
    ''' value; otherwise ZAMOOIDOSNOVAOSIGURANJA is read, which fails if the row has neither.
    ''' </summary>
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
        If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return m_FillByRow(fieldSuperTypeName)
        Else
            Return m_FillByRow(fieldName)
        End If
    End Function
    ''' <summary>
    ''' Hands the current row to the caller through both FormState.KeysRow and RowSelected, then
    ''' closes the form. Without a current row it only shows a message and leaves the form open.
    ''' </summary>
    Private Sub SelectRowEvent()
        Dim intSelectedRow As Integer = userControlDataGridOSNOVAOSIGURANJA.DataGrid.CurrentRowIndex

        If intSelectedRow <> -1 Then
            Dim row As DataRow = userControlDataGridOSNOVAOSIGURANJA.DataView(intSelectedRow).Row
            Me.WorkWithController.FormState.KeysRow = row
            m_RowSelected = row
            Me.Close()
        Else
            ShowMessage(m_Resources.GetString("NoRowSelected"))
            Return
        End If
    End Sub

    Private Sub Print(ByVal sender As Object, ByVal e As System.EventArgs)
        userControlDataGridOSNOVAOSIGURANJA.DataGrid.PrintPreview()
    End Sub

    ''' <summary>
    ''' Exports the grid as shown, including its sorting and column layout, to the chosen .xls file.
    ''' </summary>
    Private Sub SaveToExcel(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim fd As New System.Windows.Forms.SaveFileDialog
        fd.DefaultExt = "xls"
        fd.Filter = "Excel file (*.xls)|*.xls"
        If fd.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim exporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
            exporter.Export(userControlDataGridOSNOVAOSIGURANJA.DataGrid, fd.FileName)
            ' Opens the exported file with the application registered for its extension.
            Process.Start(fd.FileName)
        End If
        fd.Dispose()
    End Sub

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub ultraExplorerBar1_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        m_LastMouseDown = e.Button
    End Sub

    Private Sub ultraExplorerBar1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Key presses are ignored when this form is an MDI child but not the active one, and while
        ' the grid is loading.
        If Not ((Me.MdiParent Is Nothing) OrElse (Not Me.MdiParent Is Nothing AndAlso Me.MdiParent.ActiveMdiChild Is Me)) Then Exit Sub
        If userControlDataGridOSNOVAOSIGURANJA.DataGrid.GridLoading Then
            Exit Sub
        End If

        KeyDownEvents(sender, e)
    End Sub


    ''' <summary>
    ''' Runs the task named by the clicked item's Tag string. Items without a string Tag and clicks
    ''' not made with the left button are ignored.
    ''' </summary>
    Private Sub ultraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs)
        If Not ((Me.MdiParent Is Nothing) OrElse (Not Me.MdiParent Is Nothing AndAlso Me.MdiParent.ActiveMdiChild Is Me)) Then Exit Sub
        If userControlDataGridOSNOVAOSIGURANJA.DataGrid.GridLoading Then
            Exit Sub
        End If

        ' m_LastMouseDown only changes on mouse-down over the bar, so this check uses the button
        ' of the last click.
        If m_LastMouseDown = MouseButtons.Left Then
            If TypeOf (e.Item.Tag) Is String Then
                Dim toolKey As String = CStr(e.Item.Tag)

                Select Case toolKey
                    Case "DLT"
                        Call Delete_Click(sender, e)
                    Case "UPD"
                        Call Update_Click(sender, e)
                    Case "INS"
                        Call Insert_Click(sender, e)
                    Case "ICO"
                        InsertCopy_Click(sender, e)
                    Case "REF"
                        Call Refresh_Click(sender, e)
                    Case "FIL"
                        Call FillAll(sender, e)
                    Case "SEL"
                        Call Select_Click(sender, e)
                    Case "CLS"
                        Call Close_Click(sender, e)
                    Case "PRN"
                        Call Print(sender, e)
                    Case "SAX"
                        Call SaveToExcel(sender, e)
                    ' Opens the element list filtered by this record. As an MDI child it is added
                    ' to the parent's Site.Container if the parent is sited. Without a parent
                    ' it opens modal with its own task pane.
                    Case "ELEMENT"
                        If GetSelectedRow() Then
                            Dim oWorkWithForm As New ELEMENTWorkWith
                            ' The child list reads the selected row's key through this FillBy name
                            ' and row when it loads.
                            oWorkWithForm.WorkWithController.FillByMethod = "FillByIDOSNOVAOSIGURANJA"
                            oWorkWithForm.WorkWithController.FillByRow = m_KeysRow
                            If Not Me.MdiParent Is Nothing Then
                                oWorkWithForm.MdiParent = Me.MdiParent
                                If Me.MdiParent.Site IsNot Nothing Then Me.MdiParent.Site.Container.Add(oWorkWithForm)
                                oWorkWithForm.Show()
                            Else
                                oWorkWithForm.WorkWithController.AddTasks = True
                                oWorkWithForm.ShowDialog()
                                oWorkWithForm.Dispose()
                            End If
                        End If

                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the update form only when both a row and a cell are active, so double-clicks on
    ''' headers or empty space do nothing.
    ''' </summary>
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        If userControlDataGridOSNOVAOSIGURANJA.DataGrid.GridLoading Then
            Exit Sub
        End If
        If Not userControlDataGridOSNOVAOSIGURANJA.DataGrid.ActiveRow Is Nothing _
        AndAlso Not userControlDataGridOSNOVAOSIGURANJA.DataGrid.ActiveCell Is Nothing Then
            Call Update_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Delete deletes the current row. Enter selects the row in select mode and updates it
    ''' otherwise, which is why the Update task reads "Enter" outside select mode.
    ''' </summary>
    Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If userControlDataGridOSNOVAOSIGURANJA.DataGrid.GridLoading Then
            Exit Sub
        End If

        If e.KeyCode = Keys.Delete Then
            Call Delete_Click(sender, e)
            ' After the delete dialog and refill, the first row is activated.
            Call DataGrid_SetFocus()
        ElseIf e.KeyCode = Keys.Enter Then
            If m_SelectRow Then
                Call Select_Click(sender, e)
            Else
                Call Update_Click(sender, e)
                userControlDataGridOSNOVAOSIGURANJA.Focus()
            End If
        End If
    End Sub

    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        KeyDownEvents(sender, e)
    End Sub

    ''' <summary>
    ''' Shared by the form and the explorer bar. Insert inserts and Ctrl+Insert copies; other
    ''' modifiers with Insert do nothing except move the focus. F2 updates, F4 previews a print, and
    ''' F12 exports to Excel.
    ''' </summary>
    Private Sub KeyDownEvents(ByVal sender As Object, ByVal e As KeyEventArgs)

        If userControlDataGridOSNOVAOSIGURANJA.DataGrid.GridLoading Then
            Exit Sub
        End If

        If (e.KeyCode = Keys.Insert) Then
            If e.Modifiers = Keys.None Then
                Call Insert_Click(sender, e)
            ElseIf e.Modifiers = Keys.Control Then
                InsertCopy_Click(sender, e)
            End If
            userControlDataGridOSNOVAOSIGURANJA.Focus()
        ElseIf (e.KeyCode = Keys.F2) Then
            Call Update_Click(sender, e)
            userControlDataGridOSNOVAOSIGURANJA.Focus()
        ElseIf (e.KeyCode = Keys.F4) Then
            Call Print(sender, e)
            Call DataGrid_SetFocus()
        ElseIf (e.KeyCode = Keys.F12) Then
            ' SaveToExcel never reads its arguments, so Nothing is passed.
            Call SaveToExcel(Nothing, Nothing)
            userControlDataGridOSNOVAOSIGURANJA.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Catches Escape on key-down and system-key-down messages before any control sees it and
    ''' closes the form; every other key goes to the base handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If (msg.Msg = Win32.WM_KEYDOWN Or msg.Msg = Win32.WM_SYSKEYDOWN) Then
            Select Case (keyData)

                Case (Keys.Escape)
                    Me.Close()
                    Return (True)
            End Select

            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
    End Function

    ''' <summary>
    ''' Activates the first grid row when the grid has any rows.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
        If userControlDataGridOSNOVAOSIGURANJA.DataGrid.Rows.Count > 0 Then
            If Not userControlDataGridOSNOVAOSIGURANJA.DataGrid.Rows(0) Is Nothing Then
                userControlDataGridOSNOVAOSIGURANJA.DataGrid.Rows(0).Activate()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Rebuilds the task groups on the given bar, replacing any that exist. The bar is stored in
    ''' ultraExplorerWorkWith so Activated can rebuild it later.
    ''' </summary>
    Public Sub AddExplorerBarTasks(ByVal ultraExplorerBarExtern As UltraExplorerBar)
        Dim ExplorerBarGroupWorkWith As New UltraExplorerBarGroup
        ExplorerBarGroupWorkWith.Text = m_Resources.GetString("Tasks")
        ' ajouter les items possibles.
        Dim ItemSelectWorkWith As New UltraExplorerBarItem
        ItemSelectWorkWith.Tag = "SEL"
        ItemSelectWorkWith.Text = m_Resources.GetString("toolSelect")
        ' The Select item is always added but is shown only in select mode, so the item list is
        ' the same in both modes.
        ItemSelectWorkWith.Visible = False
        ExplorerBarGroupWorkWith.Items.Add(ItemSelectWorkWith)
        If m_SelectRow Then
            ItemSelectWorkWith.Visible = True
            ItemSelectWorkWith.Settings.AppearancesSmall.Appearance.Image = 4
            ItemSelectWorkWith.Settings.AppearancesLarge.Appearance.Image = 4
        End If

        Dim ItemInsertWorkWith As New UltraExplorerBarItem
        ItemInsertWorkWith.Tag = "INS"
        ItemInsertWorkWith.Text = "Insert - " + m_Resources.GetString("toolInsert")
        ExplorerBarGroupWorkWith.Items.Add(ItemInsertWorkWith)
        ItemInsertWorkWith.Settings.AppearancesSmall.Appearance.Image = 0
        ItemInsertWorkWith.Settings.AppearancesLarge.Appearance.Image = 0

        Dim ItemInsCopyWorkWith As New UltraExplorerBarItem
        ItemInsCopyWorkWith.Tag = "ICO"
        ItemInsCopyWorkWith.Text = m_Resources.GetString("toolCopy")
        ExplorerBarGroupWorkWith.Items.Add(ItemInsCopyWorkWith)
        ItemInsCopyWorkWith.Settings.AppearancesSmall.Appearance.Image = 12
        ItemInsCopyWorkWith.Settings.AppearancesLarge.Appearance.Image = 12

        Dim ItemUpdateWorkWith As New UltraExplorerBarItem
        ItemUpdateWorkWith.Tag = "UPD"
        ' Reads the controller directly, not m_SelectRow, so the label follows the controller even
        ' when called before Load copies the setting.
        If Me.WorkWithController.SelectRow Then
            ItemUpdateWorkWith.Text = "F2 - " + m_Resources.GetString("toolUpdate")
        Else
            ItemUpdateWorkWith.Text = "Enter - " + m_Resources.GetString("toolUpdate")
        End If
        ExplorerBarGroupWorkWith.Items.Add(ItemUpdateWorkWith)
        ItemUpdateWorkWith.Settings.AppearancesSmall.Appearance.Image = 1
        ItemUpdateWorkWith.Settings.AppearancesLarge.Appearance.Image = 1

        Dim ItemDeleteWorkWith As New UltraExplorerBarItem
        ItemDeleteWorkWith.Tag = "DLT"
        ItemDeleteWorkWith.Text = "Delete - " + m_Resources.GetString("toolDelete")
        ExplorerBarGroupWorkWith.Items.Add(ItemDeleteWorkWith)
        ItemDeleteWorkWith.Settings.AppearancesSmall.Appearance.Image = 2
        ItemDeleteWorkWith.Settings.AppearancesLarge.Appearance.Image = 2

        Dim ItemPrintWorkWith As New UltraExplorerBarItem
        ItemPrintWorkWith.Tag = "PRN"
        ItemPrintWorkWith.Text = "F4 - " + m_Resources.GetString("toolPrint")
        ExplorerBarGroupWorkWith.Items.Add(ItemPrintWorkWith)
        ItemPrintWorkWith.Settings.AppearancesSmall.Appearance.Image = 5
        ItemPrintWorkWith.Settings.AppearancesLarge.Appearance.Image = 5

        Dim ExplorerBarGroupSaveExcel As New UltraExplorerBarGroup
        ExplorerBarGroupSaveExcel.Text = m_Resources.GetString("toolImportExport")
        Dim ItemExcelSaveExcel As New UltraExplorerBarItem
        ItemExcelSaveExcel.Tag = "SAX"
        ItemExcelSaveExcel.Text = "F12 - " + m_Resources.GetString("toolSaveExcel")
        ExplorerBarGroupSaveExcel.Items.Add(ItemExcelSaveExcel)
        ItemExcelSaveExcel.Settings.AppearancesSmall.Appearance.Image = 8
        ItemExcelSaveExcel.Settings.AppearancesLarge.Appearance.Image = 8

        ' Clearing first keeps repeated calls from Activated from adding duplicate groups.
        ultraExplorerBarExtern.Groups.Clear()
        ultraExplorerBarExtern.Groups.AddRange(New UltraExplorerBarGroup() {ExplorerBarGroupWorkWith, ExplorerBarGroupSaveExcel})
        ultraExplorerWorkWith = ultraExplorerBarExtern
    End Sub

    ''' <summary>
    ''' Rebuilds the tasks each time the form is activated, so item texts and the Select item's
    ''' visibility follow the current settings.
    ''' </summary>
    Private Sub OSNOVAOSIGURANJAWorkWith_Activated(ByVal sender As Object, ByVal e As System.EventArgs)

        If Not ultraExplorerWorkWith Is Nothing Then
            AddExplorerBarTasks(ultraExplorerWorkWith)
        End If


    End Sub
End Class
