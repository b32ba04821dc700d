' Shows records in the grid of userControlDataGridOBUSTAVA and lets the user insert, copy, update
' or delete them through a modal OBUSTAVAForm. In select mode the user instead picks one row and
' the form closes. The Load handler copies its settings from WorkWithController into private
' fields, builds the explorer bar of tasks, makes the grid read-only with a filter row, fills it,
' restores the saved layout and sets the window state. Explorer bar items carry string tags that
' ultraExplorerBar1_ItemClick routes to the action handlers, and keyboard shortcuts reach the same
' handlers. Each edit action reloads the grid afterwards, and closing saves the layout to
' OBUSTAVA.lyt in the startup folder.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Windows.Forms
Imports Vallevan.Resources
Imports Vallevan.Utilities
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Shared
Imports ZalbeNexBusinessFramework
Imports GarraBexComponents


Partial Public Class OBUSTAVAWorkWith
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Last mouse button pressed on an explorer bar. ItemClick only acts when this is Left, and
    ''' nothing resets it, so it always holds whichever button was pressed most recently.
    ''' </summary>
    Dim m_LastMouseDown As MouseButtons
#Region " Private Members "
    Private components As System.ComponentModel.IContainer = Nothing
    Private m_FrameworkDescription As String
    Private m_SelectRow As Boolean ' indicates if this work with is in an solution mode
    Private m_AddTasks As Boolean ' indicates if this work with shows its own ultraExplorerBar
    Private m_RowSelected As DataRow ' keeps selected row in selection
    ''' <summary>
    ''' Row captured by GetSelectedRow and passed as KeysRow to the edit form for copy, update and
    ''' delete.
    ''' </summary>
    Private m_KeysRow As DataRow
    ''' <summary>
    ''' Copied from the controller at Load. "FillByVRSTAOBUSTAVE" makes FillData use the filtered
    ''' fill, and any other value, including the empty default, uses "Fill".
    ''' </summary>
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Parent row that supplies the filter value and the insert foreign keys. It must not be
    ''' Nothing when m_FillByMethod selects the filtered fill, because GetValueFromRow reads its
    ''' Table directly.
    ''' </summary>
    Private m_FillByRow As DataRow
    Private m_WorkWithController As WorkWithController = New WorkWithController
    Private m_Resources As System.Resources.ResourceManager = ResourcesManager.Instance
    ''' <summary>
    ''' Bar most recently populated by AddExplorerBarTasks. The Activated handler repopulates it.
    ''' </summary>
    Private WithEvents ultraExplorerWorkWith As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar

#End Region

#Region " Constructors "

    ''' <summary>
    ''' Sets AddTasks to True so LoadDockManager docks the form's own explorer bar. SelectRow keeps
    ''' the controller's default.
    ''' </summary>
    Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        m_WorkWithController.AddTasks = True

    End Sub

    ''' <summary>
    ''' Same as the default constructor, but bSelectMode also decides whether the form opens in
    ''' select mode.
    ''' </summary>
    Sub New(ByVal bSelectMode As Boolean)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        m_WorkWithController.AddTasks = True
        m_WorkWithController.SelectRow = bSelectMode

    End Sub

#End Region

#Region " Public Properties "

    ''' <summary>
    ''' The controller must be set before Load, because Load copies its values only once. A
    ''' controller assigned after construction replaces the one whose AddTasks was set to True
    ''' above.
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
    ''' Set by SelectRowEvent just before the form closes. It stays Nothing if the form closes
    ''' without a selection.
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

#Region " Methods a eventi za WorkWith "

    Private Sub OBUSTAVAWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Podeseno na minimized - zbog bug-a s toolbarom
        Me.WindowState = FormWindowState.Minimized

        ' Snapshot of the controller settings. The Update item label and the final window-state
        ' check still read the controller directly.
        m_SelectRow = Me.WorkWithController.SelectRow
        m_AddTasks = Me.WorkWithController.AddTasks
        m_FillByMethod = Me.WorkWithController.FillByMethod
        m_FillByRow = Me.WorkWithController.FillByRow

        Dim ultraExplorerBarOBUSTAVA As UltraExplorerBar

        ' When AddTasks is False, a bar that is not placed on this form is created and filled
        ' here. Unlike the docked bar, it also gets the KeyDown handler. AddExplorerBarTasks
        ' stores it in ultraExplorerWorkWith.
        If Not m_AddTasks Then
            ultraExplorerBarOBUSTAVA = New UltraExplorerBar

            AddHandler ultraExplorerBarOBUSTAVA.ItemClick, AddressOf ultraExplorerBar1_ItemClick
            AddHandler ultraExplorerBarOBUSTAVA.MouseDown, AddressOf ultraExplorerBar1_MouseDown
            AddHandler ultraExplorerBarOBUSTAVA.KeyDown, AddressOf ultraExplorerBar1_KeyDown

            AddExplorerBarTasks(ultraExplorerBarOBUSTAVA)

        End If

        LoadDockManager()

        m_FrameworkDescription = "Obustave"

        ' The mode decides which handler runs on a row double-click: selecting and closing, or
        ' opening the update form.
        If m_SelectRow Then
            Me.Text = "  Obustave: " & m_Resources.GetString("Select")
            AddHandler userControlDataGridOBUSTAVA.DataGrid.DoubleClickRow, AddressOf Select_Double_Click
        Else
            Me.Text = "  Obustave"
            AddHandler userControlDataGridOBUSTAVA.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If

        AddHandler userControlDataGridOBUSTAVA.DataGrid.KeyDown, AddressOf DataGrid_KeyDown

        ' The grid is read-only here: all changes go through OBUSTAVAForm and come back through
        ' FillData.
        userControlDataGridOBUSTAVA.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridOBUSTAVA.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridOBUSTAVA.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        userControlDataGridOBUSTAVA.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        userControlDataGridOBUSTAVA.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        userControlDataGridOBUSTAVA.DataGrid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow

        userControlDataGridOBUSTAVA.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Horizontal

        Dim i As Integer
        ' The loop starts at 1, so every band except band 0 is hidden. With a single band the loop
        ' body never runs.
        For i = 1 To userControlDataGridOBUSTAVA.DataGrid.DisplayLayout.Bands.Count - 1
            userControlDataGridOBUSTAVA.DataGrid.DisplayLayout.Bands(i).Hidden = True
        Next

        ' The data is filled before the layout is loaded, so the auto-resize fallback in
        ' UcitajGridLayout has columns and visible rows to size against.
        FillData()


        ' BeginInvoke queues the focus work until the message loop runs after Load. Any exception
        ' raised while queuing is ignored, and the grid is left unfocused.
        Try
            If m_SelectRow Then
                userControlDataGridOBUSTAVA.DataGrid.BeginInvoke(New MethodInvoker(AddressOf EnterEditModeOnFilter))
            Else
                userControlDataGridOBUSTAVA.DataGrid.BeginInvoke(New MethodInvoker(AddressOf SelectFirstRowInGrid))

            End If
        Catch ex As Exception
        End Try


        UcitajGridLayout()

        ' This undoes the minimized state set at the start of Load. Select mode uses a
        ' normal-sized fixed tool window, and any other mode is maximized.
        If Me.m_WorkWithController.SelectRow Then
            Me.WindowState = FormWindowState.Normal
            Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
        Else
            Me.WindowState = FormWindowState.Maximized
        End If

    End Sub

    ''' <summary>
    ''' Makes the first cell of the filter row active and focused, then enters and immediately
    ''' leaves edit mode on it.
    ''' </summary>
    Private Sub EnterEditModeOnFilter()
        userControlDataGridOBUSTAVA.DataGrid.Focus()
        userControlDataGridOBUSTAVA.DataGrid.ActiveCell = userControlDataGridOBUSTAVA.DataGrid.Rows.FilterRow.Cells(0)
        userControlDataGridOBUSTAVA.DataGrid.PerformAction(UltraGridAction.EnterEditMode, False, False)
        userControlDataGridOBUSTAVA.DataGrid.PerformAction(UltraGridAction.ExitEditMode, False, False)
    End Sub

    ''' <summary>
    ''' Moves to the first row and selects it. ActiveRow can be Nothing when the grid has no rows,
    ''' which is why it is checked before use.
    ''' </summary>
    Private Sub SelectFirstRowInGrid()
        userControlDataGridOBUSTAVA.DataGrid.Focus()
        userControlDataGridOBUSTAVA.DataGrid.PerformAction(UltraGridAction.FirstRowInGrid, False, False)
        userControlDataGridOBUSTAVA.DataGrid.ActiveRow = userControlDataGridOBUSTAVA.DataGrid.GetRow(ChildRow.First)
        If userControlDataGridOBUSTAVA.DataGrid.ActiveRow IsNot Nothing Then
            userControlDataGridOBUSTAVA.DataGrid.ActiveRow.Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Filters are cleared before saving, so the layout saved with PropertyCategories.All is stored
    ''' without any active filter conditions.
    ''' </summary>
    Private Sub OBUSTAVAWorkWith_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        MakniFilter()
        SnimiGridLayout()

        If Me.Modal = False Then
            ' A non-modal instance is treated as an MDI child of frmMain, and the parent's
            ' m_bPrikazanoOBUSTAVA flag is set back to False.
            CType(Me.MdiParent, frmMain).m_bPrikazanoOBUSTAVA = False
        End If

    End Sub

    ''' <summary>
    ''' Loads the saved layout if OBUSTAVA.lyt exists. Otherwise each band 0 column is auto-sized to
    ''' its visible rows. On any error the grid keeps its current layout.
    ''' </summary>
    Private Sub UcitajGridLayout()

        Try
            If File.Exists(Application.StartupPath & "\OBUSTAVA.lyt") Then
                Using stream As New FileStream(Application.StartupPath & "\OBUSTAVA.lyt", FileMode.Open, FileAccess.Read)
                    stream.Seek(0, SeekOrigin.Begin)
                    userControlDataGridOBUSTAVA.DataGrid.DisplayLayout.Load(stream)
                End Using
            Else
                Dim column As UltraGridColumn
                For Each column In userControlDataGridOBUSTAVA.DataGrid.DisplayLayout.Bands(0).Columns
                    column.PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows, True)
                Next
            End If
        Catch ex As Exception

            'Ignoriram gresku, zato sto se layout gubi pri upgradu
            'Ako se bude zezalo dozvoliti cu unsafe code i dohvaciti InMemoryLayout string iz buffer-a

        End Try

    End Sub

    ''' <summary>
    ''' FileMode.Create overwrites any earlier layout file. Write failures are ignored, so the next
    ''' load falls back to the previous file or to auto-sizing.
    ''' </summary>
    Private Sub SnimiGridLayout()
        Try
            Using stream As New FileStream(Application.StartupPath & "\OBUSTAVA.lyt", FileMode.Create)
                stream.Seek(0, SeekOrigin.Begin)
                userControlDataGridOBUSTAVA.DataGrid.DisplayLayout.Save(stream, PropertyCategories.All)
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears the column filters of every band, hidden bands included.
    ''' </summary>
    Private Sub MakniFilter()
        Dim band As UltraGridBand
        For Each band In userControlDataGridOBUSTAVA.DataGrid.DisplayLayout.Bands
            band.ColumnFilters.ClearAllFilters()
        Next
    End Sub

    ''' <summary>
    ''' Runs only when AddTasks is True. It builds a bar filled by the image list, wraps it in a
    ''' pane keyed "explorerbar2" with the caption "Akcije", places that pane in a vertical-split
    ''' group, and docks the group on the left at 194x521. Layout is suspended while the panes are
    ''' added.
    ''' </summary>
    Private Sub LoadDockManager()

        If m_AddTasks Then

            Me.SuspendLayout()

            'Dodano punjenje explorerbar-a
            Dim ultraExplorerBarOBUSTAVA As New UltraExplorerBar

            ultraExplorerBarOBUSTAVA.ImageListLarge = imageListExplorerbar
            ultraExplorerBarOBUSTAVA.ImageListSmall = imageListExplorerbar
            ultraExplorerBarOBUSTAVA.Name = "ultraExplorerBar1"

            Dim manualDockableWindow2 As New Infragistics.Win.UltraWinDock.DockableControlPane("explorerbar2", "Akcije", ultraExplorerBarOBUSTAVA)
            Dim dockableGroupPane As New Infragistics.Win.UltraWinDock.DockableGroupPane
            dockableGroupPane.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.VerticalSplit
            dockableGroupPane.Panes.Add(manualDockableWindow2)
            dockableGroupPane.Size = New System.Drawing.Size(189, 521)
            Dim dockAreaPane As New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft)
            dockAreaPane.Panes.Add(dockableGroupPane)
            dockAreaPane.Size = New System.Drawing.Size(194, 521)
            Me.ultraDockManager1.DockAreas.Add(dockAreaPane)

            ultraExplorerBarOBUSTAVA.Dock = DockStyle.Fill
            ultraExplorerBarOBUSTAVA.Visible = True

            dockAreaPane.DefaultPaneSettings.AllowDragging = DefaultableBoolean.False


            AddExplorerBarTasks(ultraExplorerBarOBUSTAVA)


            AddHandler ultraExplorerBarOBUSTAVA.ItemClick, AddressOf ultraExplorerBar1_ItemClick
            AddHandler ultraExplorerBarOBUSTAVA.MouseDown, AddressOf ultraExplorerBar1_MouseDown

            ' This targets the manager's first dock area, which is the one added above when the
            ' manager started with none.
            Me.ultraDockManager1.DockAreas(0).DefaultPaneSettings.AllowDragging = DefaultableBoolean.False
            Me.ResumeLayout()
        End If

    End Sub

    ''' <summary>
    ''' Opens the edit form in Insert mode with m_FillByRow as foreign keys, which is Nothing when
    ''' there is no parent row. The grid reloads after the dialog closes, whatever its result.
    ''' </summary>
    Private Sub Insert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim oForm As OBUSTAVAForm = New OBUSTAVAForm
        oForm.OBUSTAVAController = New OBUSTAVAController
        oForm.OBUSTAVAController.Mode = VallevanMode.Insert
        oForm.OBUSTAVAController.ForeignKeys = m_FillByRow

        oForm.ShowDialog()
        oForm.Dispose()

        Me.Refresh()
        FillData()

    End Sub

    ''' <summary>
    ''' Needs a current row. That row is passed as KeysRow with CopyRows set, while the mode stays
    ''' Insert and the parent foreign keys are still passed.
    ''' </summary>
    Private Sub InsertCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Copy ......
        If GetSelectedRow() Then

            Dim oForm As OBUSTAVAForm = New OBUSTAVAForm
            oForm.OBUSTAVAController = New OBUSTAVAController
            oForm.OBUSTAVAController.Mode = VallevanMode.Insert
            oForm.OBUSTAVAController.ForeignKeys = m_FillByRow

            oForm.OBUSTAVAController.CopyRows = True
            oForm.OBUSTAVAController.KeysRow = m_KeysRow

            oForm.ShowDialog()
            oForm.Dispose()

            Me.Refresh()
            FillData()

        End If

    End Sub

    ''' <summary>
    ''' The dialog opens only when GetSelectedRow finds a row, but the grid is refreshed and
    ''' refilled in either case.
    ''' </summary>
    Private Sub Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Update ......

        If GetSelectedRow() Then

            Dim oForm As OBUSTAVAForm = New OBUSTAVAForm
            oForm.OBUSTAVAController = New OBUSTAVAController
            oForm.OBUSTAVAController.Mode = VallevanMode.Update
            oForm.OBUSTAVAController.KeysRow = m_KeysRow

            oForm.ShowDialog()
            oForm.Dispose()

        End If

        Me.Refresh()
        FillData()

    End Sub

    ''' <summary>
    ''' Same flow as Update_Click, but in Delete mode. The reload runs even when no row was
    ''' selected.
    ''' </summary>
    Private Sub Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Delete ....
        If GetSelectedRow() Then

            Dim oForm As OBUSTAVAForm = New OBUSTAVAForm
            oForm.OBUSTAVAController = New OBUSTAVAController
            oForm.OBUSTAVAController.Mode = VallevanMode.Delete
            oForm.OBUSTAVAController.KeysRow = m_KeysRow

            oForm.ShowDialog()
            oForm.Dispose()

        End If

        Me.Refresh()
        FillData()

    End Sub

    ''' <summary>
    ''' FillByPage stays set after this, so later reloads from edit actions use the same setting.
    ''' FillAll sets it to False instead.
    ''' </summary>
    Private Sub Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        userControlDataGridOBUSTAVA.DataGrid.FillByPage = True

        FillData()

    End Sub

    Private Sub FillAll(ByVal sender As System.Object, ByVal e As System.EventArgs)

        userControlDataGridOBUSTAVA.DataGrid.FillByPage = False

        FillData()

    End Sub

    Private Sub Select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        SelectRowEvent()

    End Sub

    Private Sub Select_Double_Click(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs)

        SelectRowEvent()

    End Sub

    Private Sub Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Maps the grid's CurrentRowIndex to a row of the control's DataView; for example, index 3
    ''' gives DataView.Item(3).Row in m_KeysRow. The value -1 means there is no current row: the
    ''' first row gets selected, NoRowSelected is shown, and False tells the caller to skip its
    ''' dialog.
    ''' </summary>
    Private Function GetSelectedRow() As Boolean

        Dim nRowIndex As Integer = userControlDataGridOBUSTAVA.DataGrid.CurrentRowIndex
        If nRowIndex <> -1 Then

            m_KeysRow = userControlDataGridOBUSTAVA.DataView.Item(nRowIndex).Row
            Return True
        Else

            SelectFirstRowInGrid()

            ShowMessage(m_Resources.GetString("NoRowSelected"))
            Return False
        End If

    End Function

    ''' <summary>
    ''' Only Vallevan exceptions are caught and shown; any other exception propagates to the caller.
    ''' </summary>
    Public Overridable Sub FillData()
        ' Nema JOIN!! Za sada uzimamo stara polja fill metoda

        Try

            ' Only FillMethod is chosen here. The Fill call below then uses whichever method was
            ' set, together with any filter value stored on the control.
            Select Case m_FillByMethod
                Case "FillByVRSTAOBUSTAVE"
                    FillFillByVRSTAOBUSTAVE()
                Case Else
                    userControlDataGridOBUSTAVA.FillMethod = "Fill"
            End Select

            userControlDataGridOBUSTAVA.Fill()

        Catch ex As Vallevan.Exception

            ShowMessage(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Stores the parent's filter value on the control and may retitle the form. strFilter gets a
    ''' leading comma that Substring(1) then drops; for example, a value of 5 builds ",5 " and the
    ''' title ends with "5 ". The title changes only when GetDescription of m_FillByRow returns an
    ''' empty string.
    ''' </summary>
    Private Sub FillFillByVRSTAOBUSTAVE()
        Dim strFilter As String = ""

        userControlDataGridOBUSTAVA.FillMethod = "FillByVRSTAOBUSTAVE"
        userControlDataGridOBUSTAVA.FillByVRSTAOBUSTAVEVRSTAOBUSTAVE = GetValueFromRow("VRSTAOBUSTAVE", "VRSTAOBUSTAVE")
        strFilter &= "," & userControlDataGridOBUSTAVA.FillByVRSTAOBUSTAVEVRSTAOBUSTAVE.ToString() & " "

        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            ' Promjena naslova
            If m_SelectRow Then
                Me.Text = m_Resources.GetString("Select") & _
                        "Obustave " & _
                        m_Resources.GetString("For") & " " & _
                        strFilter.Substring(1)
            Else
                Me.Text = m_Resources.GetString("Workwith") & _
                        "Obustave " & _
                        m_Resources.GetString("For") & " " & _
                        strFilter.Substring(1)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Prefers the fieldSuperTypeName column and falls back to fieldName. Here both names are
    ''' "VRSTAOBUSTAVE", so the same column is read. If neither column exists, the DataRow indexer
    ''' throws.
    ''' </summary>
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
        If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return m_FillByRow(fieldSuperTypeName)
        Else
            Return m_FillByRow(fieldName)
        End If
    End Function

    ''' <summary>
    ''' Takes the current row, stores it both in the controller's FormState.KeysRow and in
    ''' RowSelected, and only then closes the form, so both are set once it has closed. With no
    ''' current row it only shows the message and the form stays open.
    ''' </summary>
    Private Sub SelectRowEvent()

        Dim nRowIndex As Integer = userControlDataGridOBUSTAVA.DataGrid.CurrentRowIndex
        If nRowIndex <> -1 Then

            Dim datarrowSelected As DataRow

            datarrowSelected = userControlDataGridOBUSTAVA.DataView.Item(nRowIndex).Row

            Dim fs As FormState = Me.WorkWithController.FormState
            fs.KeysRow = datarrowSelected
            m_RowSelected = datarrowSelected
            Me.Close()

        Else

            ShowMessage(m_Resources.GetString("NoRowSelected"))

        End If

    End Sub

    ''' <summary>
    ''' Opens the grid's print preview, not a direct print.
    ''' </summary>
    Private Sub Print(ByVal sender As System.Object, ByVal e As System.EventArgs)

        userControlDataGridOBUSTAVA.DataGrid.PrintPreview()

    End Sub

    ''' <summary>
    ''' Exports the grid to the chosen .xls file, then opens that file through its shell
    ''' association. Cancelling the dialog skips both steps.
    ''' </summary>
    Private Sub SaveToExcel(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim sfdExportToExcel As SaveFileDialog = New SaveFileDialog

        sfdExportToExcel.DefaultExt = "xls"
        sfdExportToExcel.Filter = "Excel file (*.xls)|*.xls"

        If sfdExportToExcel.ShowDialog() = DialogResult.OK Then

            Dim excelExporter As UltraGridExcelExporter = New UltraGridExcelExporter

            excelExporter.Export(userControlDataGridOBUSTAVA.DataGrid, sfdExportToExcel.FileName)

            System.Diagnostics.Process.Start(sfdExportToExcel.FileName)
        End If
        sfdExportToExcel.Dispose()

    End Sub

    ''' <summary>
    ''' The caption is m_FrameworkDescription, which stays empty until Load sets it.
    ''' </summary>
    Private Sub ShowMessage(ByVal msg As String)

        System.Windows.Forms.MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Private Sub ultraExplorerBar1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Me.m_LastMouseDown = e.Button
    End Sub

    ''' <summary>
    ''' Key presses are ignored while another MDI child is active or while the grid is loading.
    ''' </summary>
    Private Sub ultraExplorerBar1_KeyDown(ByVal sender As System.Object, ByVal e As KeyEventArgs)

        If (Not Me.MdiParent Is Nothing AndAlso Me.MdiParent.ActiveMdiChild IsNot Me) Then Exit Sub
        If (userControlDataGridOBUSTAVA.DataGrid.GridLoading) Then Exit Sub

        KeyDownEvents(sender, e)

    End Sub

    ''' <summary>
    ''' Four checks run before dispatch: this form must be the active MDI child, the grid must not
    ''' be loading, the last mouse button must be Left, and the item's Tag must be a string. The tag
    ''' values match those set in AddExplorerBarTasks.
    ''' </summary>
    Private Sub ultraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As ItemEventArgs)

        If (Not Me.MdiParent Is Nothing AndAlso Me.MdiParent.ActiveMdiChild IsNot Me) Then Exit Sub
        If (userControlDataGridOBUSTAVA.DataGrid.GridLoading) Then Exit Sub

        If Me.m_LastMouseDown <> MouseButtons.Left Then
            Exit Sub
        End If

        If Not (TypeOf e.Item.Tag Is String) Then Exit Sub

        Dim ToolKey As String = e.Item.Tag
        Select Case ToolKey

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
    End Sub

    ''' <summary>
    ''' Opens the update form only when there is both an active row and an active cell.
    ''' </summary>
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs)

        If (userControlDataGridOBUSTAVA.DataGrid.GridLoading) Then Exit Sub

        If (userControlDataGridOBUSTAVA.DataGrid.ActiveRow IsNot Nothing AndAlso userControlDataGridOBUSTAVA.DataGrid.ActiveCell IsNot Nothing) Then
            Update_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Delete runs the delete flow and then activates the first row. Enter selects in select mode
    ''' and updates otherwise. Other keys are left to KeyDownEvents through the form.
    ''' </summary>
    Private Sub DataGrid_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        If (userControlDataGridOBUSTAVA.DataGrid.GridLoading) Then Exit Sub
        If (e.KeyCode = Keys.Delete) Then

            Delete_Click(sender, e)
            DataGrid_SetFocus()

        ElseIf e.KeyCode = Keys.Enter Then

            If (m_SelectRow) Then
                Select_Click(sender, e)
            Else
                Update_Click(sender, e)
                userControlDataGridOBUSTAVA.Focus()
            End If

        End If

    End Sub

    Private Sub Form_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        KeyDownEvents(sender, e)
    End Sub

    ''' <summary>
    ''' Insert alone inserts, Ctrl+Insert copies, and Insert with any other modifier does nothing
    ''' but still moves focus. F2 updates, F4 prints and F12 exports.
    ''' </summary>
    Private Sub KeyDownEvents(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        If (userControlDataGridOBUSTAVA.DataGrid.GridLoading) Then Exit Sub

        If e.KeyCode = Keys.Insert Then

            If e.Modifiers = Keys.None Then
                Insert_Click(sender, e)
            ElseIf e.Modifiers = Keys.Control Then
                InsertCopy_Click(sender, e)
            End If

            userControlDataGridOBUSTAVA.Focus()

        ElseIf e.KeyCode = Keys.F2 Then

            Update_Click(sender, e)
            userControlDataGridOBUSTAVA.Focus()

        ElseIf e.KeyCode = Keys.F4 Then

            Print(sender, e)
            DataGrid_SetFocus()

        ElseIf (e.KeyCode = Keys.F12) Then

            SaveToExcel(Nothing, Nothing)
            userControlDataGridOBUSTAVA.Focus()

        End If

    End Sub

    ''' <summary>
    ''' On a key-down or system key-down message, Escape closes the form and reports the key as
    ''' handled. Every other key on those messages goes to the base class.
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
    ''' Activates the first row when the grid has at least one row.
    ''' </summary>
    Private Sub DataGrid_SetFocus()

        If userControlDataGridOBUSTAVA.DataGrid.Rows.Count > 0 AndAlso userControlDataGridOBUSTAVA.DataGrid.Rows(0) IsNot Nothing Then
            userControlDataGridOBUSTAVA.DataGrid.Rows(0).Activate()
        End If

    End Sub


#End Region

#Region " Code for Explorerbar "

    ''' <summary>
    ''' Replaces the bar's groups with a Tasks group and an ImportExport group. Every item's Tag is
    ''' the key that ItemClick routes on, and the Image numbers are indices into the bar's image
    ''' lists. Groups.Clear runs first, so calling this again, as Activated does, replaces the items
    ''' instead of adding copies.
    ''' </summary>
    Public Sub AddExplorerBarTasks(ByVal ultraExplorerBarExtern As UltraExplorerBar)

        ' Add Tasks
        Dim ultraExplorerBarGroupTasks As New UltraExplorerBarGroup
        ultraExplorerBarGroupTasks.Text = m_Resources.GetString("Tasks")

        Dim ultraExplorerBarItemSelect As New UltraExplorerBarItem
        ultraExplorerBarItemSelect.Tag = "SEL"
        ultraExplorerBarItemSelect.Text = m_Resources.GetString("toolSelect")
        ' Select is always added but is only visible and given an image in select mode.
        ultraExplorerBarItemSelect.Visible = False

        ultraExplorerBarGroupTasks.Items.Add(ultraExplorerBarItemSelect)

        If m_SelectRow Then
            ultraExplorerBarItemSelect.Visible = True
            ultraExplorerBarItemSelect.Settings.AppearancesSmall.Appearance.Image = 4
            ultraExplorerBarItemSelect.Settings.AppearancesLarge.Appearance.Image = 4
        End If

        Dim ultraExplorerBarItemInsert As New UltraExplorerBarItem
        ultraExplorerBarItemInsert.Tag = "INS"
        ultraExplorerBarItemInsert.Text = "Insert - " & m_Resources.GetString("toolInsert")
        ultraExplorerBarGroupTasks.Items.Add(ultraExplorerBarItemInsert)
        ultraExplorerBarItemInsert.Settings.AppearancesSmall.Appearance.Image = 0
        ultraExplorerBarItemInsert.Settings.AppearancesLarge.Appearance.Image = 0

        Dim ultraExplorerBarItemInsertCopy As New UltraExplorerBarItem
        ultraExplorerBarItemInsertCopy.Tag = "ICO"
        ultraExplorerBarItemInsertCopy.Text = m_Resources.GetString("toolCopy")
        ultraExplorerBarGroupTasks.Items.Add(ultraExplorerBarItemInsertCopy)
        ultraExplorerBarItemInsertCopy.Settings.AppearancesSmall.Appearance.Image = 12
        ultraExplorerBarItemInsertCopy.Settings.AppearancesLarge.Appearance.Image = 12

        Dim ultraExplorerBarItemUpdate As New UltraExplorerBarItem
        ultraExplorerBarItemUpdate.Tag = "UPD"
        ' In select mode Enter selects, so the label shows F2 for update. Otherwise Enter updates
        ' through the grid key handler. F2 updates in both modes.
        If Me.WorkWithController.SelectRow Then
            ultraExplorerBarItemUpdate.Text = "F2 - " & m_Resources.GetString("toolUpdate")
        Else
            ultraExplorerBarItemUpdate.Text = "Enter - " & m_Resources.GetString("toolUpdate")
        End If

        ultraExplorerBarGroupTasks.Items.Add(ultraExplorerBarItemUpdate)
        ultraExplorerBarItemUpdate.Settings.AppearancesSmall.Appearance.Image = 1
        ultraExplorerBarItemUpdate.Settings.AppearancesLarge.Appearance.Image = 1

        Dim ultraExplorerBarItemDelete As New UltraExplorerBarItem
        ultraExplorerBarItemDelete.Tag = "DLT"
        ultraExplorerBarItemDelete.Text = "Delete - " & m_Resources.GetString("toolDelete")
        ultraExplorerBarGroupTasks.Items.Add(ultraExplorerBarItemDelete)
        ultraExplorerBarItemDelete.Settings.AppearancesSmall.Appearance.Image = 2
        ultraExplorerBarItemDelete.Settings.AppearancesLarge.Appearance.Image = 2

        Dim ultraExplorerBarItemPrint As New UltraExplorerBarItem
        ultraExplorerBarItemPrint.Tag = "PRN"
        ultraExplorerBarItemPrint.Text = "F4 - " & m_Resources.GetString("toolPrint")
        ultraExplorerBarGroupTasks.Items.Add(ultraExplorerBarItemPrint)
        ultraExplorerBarItemPrint.Settings.AppearancesSmall.Appearance.Image = 5
        ultraExplorerBarItemPrint.Settings.AppearancesLarge.Appearance.Image = 5


        ' Add ImportExport
        Dim ultraExplorerBarGroupImportExport As New UltraExplorerBarGroup
        ultraExplorerBarGroupImportExport.Text = m_Resources.GetString("toolImportExport")

        Dim ultraExplorerBarItemSaveExcel As New UltraExplorerBarItem

        ultraExplorerBarItemSaveExcel.Tag = "SAX"
        ultraExplorerBarItemSaveExcel.Text = "F12 - " & m_Resources.GetString("toolSaveExcel")

        ultraExplorerBarGroupImportExport.Items.Add(ultraExplorerBarItemSaveExcel)
        ultraExplorerBarItemSaveExcel.Settings.AppearancesSmall.Appearance.Image = 8
        ultraExplorerBarItemSaveExcel.Settings.AppearancesLarge.Appearance.Image = 8

        ultraExplorerBarExtern.Groups.Clear()
        ultraExplorerBarExtern.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {ultraExplorerBarGroupTasks, ultraExplorerBarGroupImportExport})

        Me.ultraExplorerWorkWith = ultraExplorerBarExtern
    End Sub

    ''' <summary>
    ''' Each time the form is activated, the stored bar is rebuilt with the current mode and
    ''' resource strings.
    ''' </summary>
    Private Sub OBUSTAVAWorkWith_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not Me.ultraExplorerWorkWith Is Nothing Then
            AddExplorerBarTasks(ultraExplorerWorkWith)
        End If
    End Sub

#End Region

End Class
