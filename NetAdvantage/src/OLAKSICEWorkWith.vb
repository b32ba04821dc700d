' Shows a filterable, read-only grid of OLAKSICE records and drives insert, copy, update, delete,
' print and Excel export through explorer-bar tasks and keys, either as a normal list or in select
' mode. On load the form copies its settings from WorkWithController, builds the task bar,
' configures and fills the grid, then restores the saved grid layout. Edit actions open
' OLAKSICEForm modally with a mode and key row and always refill the grid afterwards. In select
' mode, choosing a row stores it in RowSelected and the controller's FormState and closes the
' form. On closing, filters are cleared before the layout is saved to a file next to the
' executable.
Imports VallevanBusinessFramework.BusinessLogic

Public Class OLAKSICEWorkWith
    Inherits System.Windows.Forms.Form

    ' Private variables
    Private m_LastMouseDown As System.Windows.Forms.MouseButtons                     'used for explorer bar

    ' Member variables
    Private m_FrameworkDescription As String
    ''' <summary>
    ''' Copies of the controller's settings, taken once in Load, so changes to the controller after
    ''' Load do not affect this form.
    ''' </summary>
    Private m_SelectRow As Boolean
    Private m_AddTasks As Boolean
    ''' <summary>
    ''' Row picked in select mode, set just before the form closes and exposed through RowSelected.
    ''' </summary>
    Private m_RowSelected As DataRow
    ''' <summary>
    ''' Underlying DataRow of the current grid row, refreshed by GetSelectedRow and passed as
    ''' KeysRow to the edit form.
    ''' </summary>
    Private m_KeysRow As DataRow

    '******************************************************************************
    'Wrl 3862
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Row that supplies the filter value for the FillBy methods and the ForeignKeys for inserts;
    ''' both come from the controller in Load.
    ''' </summary>
    Private m_FillByRow As DataRow
    '******************************************************************************

    ' Work with properties
    Private m_WorkWithController As New WorkWithController
    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance

    Public Sub New()
        Call MyBase.New()

        Call InitializeComponent()
        ' Task-bar mode is on by default, so Load takes the dock manager branch unless a replaced
        ' controller says otherwise.
        m_WorkWithController.AddTasks = True
    End Sub

    Public Sub New(ByVal bSelectMode As Boolean)
        MyBase.New()

        Call InitializeComponent()
        m_WorkWithController.AddTasks = True
        ' The select-mode flag is stored on the controller, not in a field; Load copies it into
        ' m_SelectRow later.
        m_WorkWithController.SelectRow = bSelectMode
    End Sub

    ' Work with properties
    Property WorkWithController() As WorkWithController
        Get
            Return m_WorkWithController
        End Get
        Set(ByVal Value As WorkWithController)
            m_WorkWithController = Value
        End Set
    End Property


    ''' <summary>
    ''' Stays Nothing unless a row was chosen in select mode; closing by Escape or Close leaves it
    ''' unchanged.
    ''' </summary>
    Overridable Property RowSelected() As DataRow
        Get
            Return m_RowSelected
        End Get
        Set(ByVal Value As DataRow)
            m_RowSelected = Value
        End Set
    End Property

    Private Sub OLAKSICEWorkWith_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' The form stays minimized while the grid is set up and filled, and is restored or
        ' maximized at the end of Load.
        Me.WindowState = FormWindowState.Minimized

        ' These are read before the task bar is built, because AddExplorerBarTasks and the dock
        ' branch depend on m_SelectRow and m_AddTasks.
        m_SelectRow = Me.WorkWithController.SelectRow
        m_AddTasks = Me.WorkWithController.AddTasks
        '******************************************************************************
        'Wrl 3862
        m_FillByMethod = Me.WorkWithController.FillByMethod
        m_FillByRow = Me.WorkWithController.FillByRow
        '******************************************************************************

        If m_AddTasks = False Then   'Create a new toolbar with explorer tasks
            ' This bar is wired and filled with tasks here, but it is not added to any container.
            Dim ultraExplorerBar1 As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar()
            AddHandler ultraExplorerBar1.ItemClick, AddressOf Me.ultraExplorerBar1_ItemClick
            AddHandler ultraExplorerBar1.MouseDown, AddressOf Me.ultraExplorerBar1_MouseDown
            AddHandler ultraExplorerBar1.KeyDown, AddressOf Me.ultraExplorerBar1_KeyDown

            AddExplorerBarTasks(ultraExplorerBar1)
        Else        'load controls and tasks in vallevan dock manager
            ' LoadDockManager checks m_AddTasks again, so it only builds the docked bar when the
            ' flag is True.
            LoadDockManager()
        End If

        ' Also serves as the caption of every message box shown by ShowMessage.
        m_FrameworkDescription = "Osiguranja-Olakšice"
        ' Double-clicking a row means "pick this row" in select mode and "edit this row"
        ' otherwise, so only one of the two handlers is attached.
        If m_SelectRow Then
            Me.Text = "  Osiguranja-Olakšice: " & m_Resources.GetString("Select")
            AddHandler Me.userControlDataGridOLAKSICE.DataGrid.DoubleClickRow, AddressOf Me.Select_Double_Click
        Else
            Me.Text = "  Osiguranja-Olakšice"
            AddHandler Me.userControlDataGridOLAKSICE.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
        End If

        'Add event handler for keyboard if you changed the focus to toolbar
        AddHandler Me.userControlDataGridOLAKSICE.DataGrid.KeyDown, AddressOf Me.DataGrid_KeyDown

        'Hide bands you want in the Grid
        Me.userControlDataGridOLAKSICE.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        ' The grid is made read-only, and edits happen only through OLAKSICEForm; clicking a
        ' header sorts by that single column, and a filter row sits above the data.
        Me.userControlDataGridOLAKSICE.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridOLAKSICE.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.userControlDataGridOLAKSICE.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.userControlDataGridOLAKSICE.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.userControlDataGridOLAKSICE.DataGrid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow

        ' Horizontal band view plus hiding every band from index 1 up leaves only the top band
        ' visible; with one band the loop runs zero times.
        Me.userControlDataGridOLAKSICE.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Horizontal
        Dim i As Integer
        For i = 1 To Me.userControlDataGridOLAKSICE.DataGrid.DisplayLayout.Bands.Count - 1
            Me.userControlDataGridOLAKSICE.DataGrid.DisplayLayout.Bands(i).Hidden = True
        Next

        'Fill Data
        FillData()

        'select first row in grid
        Try
            ' BeginInvoke posts the focus step to the message queue, so it runs after Load returns
            ' and the grid holds its data; any exception from posting is swallowed.
            If m_SelectRow Then
                'Set the focus on filter row asyncron (EnterEditModeOnFilter = Shift + F, Space)
                Me.userControlDataGridOLAKSICE.DataGrid.BeginInvoke(New MethodInvoker(AddressOf EnterEditModeOnFilter))
            Else
                'Select the Forst row asyncron
                Me.userControlDataGridOLAKSICE.DataGrid.BeginInvoke(New MethodInvoker(AddressOf Me.SelectFirstRowInGrid))
            End If
        Catch ex As Exception
        End Try

        ' The saved layout is applied after the fill, so it sets the column layout of the bound
        ' data; with no saved file the columns are auto-sized instead.
        UcitajGridLayout()

        ' Select mode opens as a fixed tool window at normal size; the list mode opens maximized.
        If m_WorkWithController.SelectRow Then
            Me.WindowState = FormWindowState.Normal
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedToolWindow
        Else
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub

    'Set the focus on filter row asyncron (EnterEditModeOnFilter = Shift + F, Space)
    Private Sub EnterEditModeOnFilter()
        ' Puts the caret in the first filter cell so the user can type a filter at once in select
        ' mode.
        Me.userControlDataGridOLAKSICE.DataGrid.Focus()
        Me.userControlDataGridOLAKSICE.DataGrid.ActiveCell = Me.userControlDataGridOLAKSICE.DataGrid.Rows.FilterRow.Cells(0)
        Me.userControlDataGridOLAKSICE.DataGrid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, False, False)
        Me.userControlDataGridOLAKSICE.DataGrid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ActivateCell, False, False)
    End Sub

    'Select the Forst row asyncron
    Private Sub SelectFirstRowInGrid()
        ' Activates and selects the first data row, if one exists; an empty grid leaves ActiveRow
        ' as Nothing and nothing is selected.
        Me.userControlDataGridOLAKSICE.DataGrid.Focus()
        Me.userControlDataGridOLAKSICE.DataGrid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid, False, False)
        Me.userControlDataGridOLAKSICE.DataGrid.ActiveRow = Me.userControlDataGridOLAKSICE.DataGrid.GetRow(Infragistics.Win.UltraWinGrid.ChildRow.First)
        If Not Me.userControlDataGridOLAKSICE.DataGrid.ActiveRow Is Nothing Then Me.userControlDataGridOLAKSICE.DataGrid.ActiveRow.Selected = True
    End Sub

    ''' <summary>
    ''' Order matters: filters are cleared first, so the layout saved next holds no filter
    ''' conditions.
    ''' </summary>
    Private Sub OLAKSICEWorkWith_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        'Reset the Filte in the grid
        MakniFilter()

        'Snimamo Layout Grida
        SnimiGridLayout()

        ' Only a non-modal (MDI child) instance resets the parent's flag for this list.
        If Not Me.Modal Then _
            CType(Me.MdiParent, frmMain).m_bPrikazanoOLAKSICE = False
    End Sub

    ''' <summary>
    ''' Reads StartupPath\OLAKSICE.lyt, a single file shared by every instance of this form; a
    ''' missing or unreadable file leaves the default layout, and load errors are swallowed.
    ''' </summary>
    Private Sub UcitajGridLayout()
        Try
            If System.IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\" & "OLAKSICE" & ".lyt") Then
                Using stream As New System.IO.FileStream(System.Windows.Forms.Application.StartupPath & "\" & "OLAKSICE" & ".lyt", System.IO.FileMode.Open, System.IO.FileAccess.Read)
                    stream.Seek(0, System.IO.SeekOrigin.Begin)
                    Me.userControlDataGridOLAKSICE.DataGrid.DisplayLayout.Load(stream)
                End Using
            Else
                Dim column As Infragistics.Win.UltraWinGrid.UltraGridColumn
                For Each column In Me.userControlDataGridOLAKSICE.DataGrid.DisplayLayout.Bands(0).Columns
                    ' With no saved layout, each top-band column is sized to fit the rows
                    ' currently visible.
                    column.PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows, True)
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' FileMode.Create overwrites any earlier layout with all property categories of the current
    ''' grid; write errors are ignored, so closing never fails here.
    ''' </summary>
    Private Sub SnimiGridLayout()

        Try
            Using stream As New System.IO.FileStream(System.Windows.Forms.Application.StartupPath & "\" & "OLAKSICE" & ".lyt", System.IO.FileMode.Create)

                stream.Seek(0, System.IO.SeekOrigin.Begin)

                Me.userControlDataGridOLAKSICE.DataGrid.DisplayLayout.Save(stream, Infragistics.Win.UltraWinGrid.PropertyCategories.All)
            End Using
        Catch ex As Exception
        End Try
    End Sub

    'Reset the Filte in the grid
    Private Sub MakniFilter()
        ' Clears column filters on every band, hidden ones included.
        Dim band As Infragistics.Win.UltraWinGrid.UltraGridBand
        For Each band In Me.userControlDataGridOLAKSICE.DataGrid.DisplayLayout.Bands
            band.ColumnFilters.ClearAllFilters()
        Next

    End Sub


    ''' <summary>
    ''' Builds a right-docked area holding a vertically split group pane, with the explorer bar
    ''' filling a pane titled "Akcije", and locks the pane against dragging.
    ''' </summary>
    Private Sub LoadDockManager()
        'Add explorerbar to ultraDockManager
        If m_AddTasks Then
            ' SuspendLayout/ResumeLayout batch the pane and dock changes into one layout pass.
            Me.SuspendLayout()
            Dim DockArea As New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedRight)
            Dim ultraExplorerBar1 As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar()
            ' The task items pick their pictures by index from this image list.
            ultraExplorerBar1.ImageListLarge = imageListExplorerbar
            ultraExplorerBar1.ImageListSmall = imageListExplorerbar
            ultraExplorerBar1.Name = "ultraExplorerBar1"

            Dim ctlPane As New Infragistics.Win.UltraWinDock.DockableControlPane("explorerbar2", "Akcije", ultraExplorerBar1)

            Dim BlueGroupedPane As New Infragistics.Win.UltraWinDock.DockableGroupPane()
            BlueGroupedPane.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.VerticalSplit

            BlueGroupedPane.Panes.Add(ctlPane)

            BlueGroupedPane.Size = New System.Drawing.Size(189, 521)

            DockArea.Panes.Add(BlueGroupedPane)

            DockArea.Size = New System.Drawing.Size(194, 521)

            ultraDockManager1.DockAreas.Add(DockArea)

            ultraExplorerBar1.Dock = System.Windows.Forms.DockStyle.Fill
            ultraExplorerBar1.Visible = True

            DockArea.DefaultPaneSettings.AllowDragging = Infragistics.Win.DefaultableBoolean.False

            Me.AddExplorerBarTasks(ultraExplorerBar1)
            'Add event handler for Explorerbar
            AddHandler ultraExplorerBar1.ItemClick, AddressOf Me.ultraExplorerBar1_ItemClick
            AddHandler ultraExplorerBar1.MouseDown, AddressOf Me.ultraExplorerBar1_MouseDown

            ' DockAreas(0) is the first dock area of the manager; it is the one just added when no
            ' other area exists.
            ultraDockManager1.DockAreas(0).DefaultPaneSettings.AllowDragging = Infragistics.Win.DefaultableBoolean.False

            Me.ResumeLayout()
        End If

    End Sub

#Region " Standart tasks "

    ''' <summary>
    ''' Opens an empty insert form, with the list's filter row as ForeignKeys, then refills whatever
    ''' the user did in the dialog.
    ''' </summary>
    Private Sub Insert_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim OLAKSICEForm As New OLAKSICEForm
        OLAKSICEForm.OLAKSICEController = New OLAKSICEController
        OLAKSICEForm.OLAKSICEController.Mode = VallevanMode.Insert
        '******************************************************************************
        'Wrl 3862
        OLAKSICEForm.OLAKSICEController.ForeignKeys = m_FillByRow
        '******************************************************************************
        OLAKSICEForm.ShowDialog()
        OLAKSICEForm.Dispose()
        Me.Refresh()
        FillData()
    End Sub

    Private Sub InsertCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Copy needs a source row; with none, GetSelectedRow shows a message and nothing opens.
        If Not GetSelectedRow() Then Exit Sub

        Dim OLAKSICEForm As New OLAKSICEForm
        OLAKSICEForm.OLAKSICEController = New OLAKSICEController
        OLAKSICEForm.OLAKSICEController.Mode = VallevanMode.Insert
        '******************************************************************************
        'Wrl 3862
        OLAKSICEForm.OLAKSICEController.ForeignKeys = m_FillByRow
        '******************************************************************************
        OLAKSICEForm.OLAKSICEController.CopyRows = True
        ' CopyRows with the current row's keys asks the insert form to start from that record.
        OLAKSICEForm.OLAKSICEController.KeysRow = m_KeysRow
        OLAKSICEForm.ShowDialog()
        OLAKSICEForm.Dispose()
        Me.Refresh()
        FillData()
    End Sub

    ''' <summary>
    ''' With no current row, no form opens, but the grid is still repainted and refilled.
    ''' </summary>
    Private Sub Update_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If GetSelectedRow() Then
            Dim OLAKSICEForm As New OLAKSICEForm
            OLAKSICEForm.OLAKSICEController = New OLAKSICEController
            OLAKSICEForm.OLAKSICEController.Mode = VallevanMode.Update
            OLAKSICEForm.OLAKSICEController.KeysRow = m_KeysRow
            OLAKSICEForm.ShowDialog()
            OLAKSICEForm.Dispose()
        End If
        Me.Refresh()
        FillData()
    End Sub

    Private Sub Delete_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If GetSelectedRow() Then
            Dim OLAKSICEForm As New OLAKSICEForm
            OLAKSICEForm.OLAKSICEController = New OLAKSICEController
            OLAKSICEForm.OLAKSICEController.Mode = VallevanMode.Delete
            OLAKSICEForm.OLAKSICEController.KeysRow = m_KeysRow
            OLAKSICEForm.ShowDialog()
            OLAKSICEForm.Dispose()
        End If
        Me.Refresh()
        FillData()
    End Sub

    Private Sub Refresh_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Turns paged filling back on before refilling; FillAll turns it off so the next fill is
        ' not paged.
        userControlDataGridOLAKSICE.DataGrid.FillByPage = True
        FillData()
    End Sub

    Private Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
        userControlDataGridOLAKSICE.DataGrid.FillByPage = False
        FillData()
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
    ''' Maps the grid's current index through the DataView to its DataRow, so sorting and filtering
    ''' do not change which record is used; -1 means no current row, which selects the first row and
    ''' shows a message.
    ''' </summary>
    Private Function GetSelectedRow() As Boolean
        Dim i As Integer = Me.userControlDataGridOLAKSICE.DataGrid.CurrentRowIndex

        If i <> -1 Then
            m_KeysRow = Me.userControlDataGridOLAKSICE.DataView.Item(i).Row
            Return True
        End If

        SelectFirstRowInGrid()

        ShowMessage(m_Resources.GetString("NoRowSelected"))

        Return False
    End Function

#End Region

    '******************************************************************************
    'Wrl 3862
    Overridable Sub FillData()
        ' Only the framework's own exception is caught and shown; any other error, such as a
        ' failed CInt on the filter value, reaches the caller.
        Try

            ' m_FillByMethod picks a filtered fill by one key; an empty or unknown name falls back
            ' to the plain "Fill" method.
            Select Case m_FillByMethod
                Case "FillByIDGRUPEOLAKSICA"
                    FillFillByIDGRUPEOLAKSICA()
                Case "FillByIDTIPOLAKSICE"
                    FillFillByIDTIPOLAKSICE()
                Case Else
                    Me.userControlDataGridOLAKSICE.FillMethod = "Fill"
            End Select

            ' Runs whichever fill method was just set, with its parameter already stored on the
            ' user control.
            Me.userControlDataGridOLAKSICE.Fill()


        Catch ex As Vallevan.Exception

            ShowMessage(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Sets the grid to fill by IDGRUPEOLAKSICA from the fill row and, when the description of that
    ''' row is empty, builds the title from the key value.
    ''' </summary>
    Private Sub FillFillByIDGRUPEOLAKSICA()
        Dim FillByFiltersDescription As String = ""
        Me.userControlDataGridOLAKSICE.FillMethod = "FillByIDGRUPEOLAKSICA"

        ' CInt throws on DBNull or a non-numeric value, and that exception is not a
        ' Vallevan.Exception, so FillData does not catch it.
        Me.userControlDataGridOLAKSICE.FillByIDGRUPEOLAKSICAIDGRUPEOLAKSICA = CInt(GetValueFromRow("IDGRUPEOLAKSICA", "IDGRUPEOLAKSICA"))

        ' Builds "," followed by the value and a space; Substring(1) drops the comma, so a key of
        ' 5 gives "5 " after the "For" text.
        FillByFiltersDescription &= ","
        FillByFiltersDescription &= Me.userControlDataGridOLAKSICE.FillByIDGRUPEOLAKSICAIDGRUPEOLAKSICA.ToString() & " "

        ' The title is replaced only when FormHelperClass.GetDescription returns an empty string
        ' for the fill row; otherwise the title set in Load stays.
        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_SelectRow Then
                Me.Text = m_Resources.GetString("Select") & "Osiguranja-Olakšice " & m_Resources.GetString("For") & " " & FillByFiltersDescription.Substring(1)
            Else
                Me.Text = m_Resources.GetString("Workwith") & "Osiguranja-Olakšice " & m_Resources.GetString("For") & " " & FillByFiltersDescription.Substring(1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as FillFillByIDGRUPEOLAKSICA, but filters by IDTIPOLAKSICE; for a value of 12 the title
    ''' ends in the "For" text followed by "12 ".
    ''' </summary>
    Private Sub FillFillByIDTIPOLAKSICE()
        Dim FillByFiltersDescription As String = ""
        Me.userControlDataGridOLAKSICE.FillMethod = "FillByIDTIPOLAKSICE"

        Me.userControlDataGridOLAKSICE.FillByIDTIPOLAKSICEIDTIPOLAKSICE = CInt(GetValueFromRow("IDTIPOLAKSICE", "IDTIPOLAKSICE"))

        FillByFiltersDescription &= ","
        FillByFiltersDescription &= Me.userControlDataGridOLAKSICE.FillByIDTIPOLAKSICEIDTIPOLAKSICE.ToString() & " "

        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_SelectRow Then
                Me.Text = m_Resources.GetString("Select") & "Osiguranja-Olakšice " & m_Resources.GetString("For") & " " & FillByFiltersDescription.Substring(1)
            Else
                Me.Text = m_Resources.GetString("Workwith") & "Osiguranja-Olakšice " & m_Resources.GetString("For") & " " & FillByFiltersDescription.Substring(1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads the first name when the fill row's table has that column, otherwise the second; both
    ''' callers pass the same name twice, so a missing column makes the DataRow indexer throw.
    ''' </summary>
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
        If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return m_FillByRow(fieldSuperTypeName)
        Else
            Return m_FillByRow(fieldName)
        End If
    End Function
    '******************************************************************************

    Private Sub SelectRowEvent()
        ' The same index mapping as GetSelectedRow, but with no current row it only shows the
        ' message and keeps the form open.
        Dim i As Integer = Me.userControlDataGridOLAKSICE.DataGrid.CurrentRowIndex

        If i <> -1 Then
            Dim valueRow As DataRow = Me.userControlDataGridOLAKSICE.DataView.Item(i).Row
            Dim formState As FormState = Me.WorkWithController.FormState
            ' Records the pick on the controller's FormState as well as in RowSelected, then
            ' closes the form so the caller can read the row.
            formState.KeysRow = valueRow

            m_RowSelected = valueRow
            Me.Close()
        Else
            ShowMessage(m_Resources.GetString("NoRowSelected"))
        End If
    End Sub

#Region " DataGrid Tasks "

    Private Sub Print(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Opens the grid's print preview rather than printing straight away.
        Me.userControlDataGridOLAKSICE.DataGrid.PrintPreview()
    End Sub

    Private Sub SaveToExcel(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The dialog is disposed whether or not the user confirms; cancelling exports nothing.
        Dim saveFileDialog1 As New SaveFileDialog()
        saveFileDialog1.DefaultExt = "xls"
        saveFileDialog1.Filter = "Excel file (*.xls)|*.xls"
        If saveFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim objUGEE As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
            objUGEE.Export(Me.userControlDataGridOLAKSICE.DataGrid, saveFileDialog1.FileName)
            ' Opens the exported file with the program the shell associates with .xls files.
            System.Diagnostics.Process.Start(saveFileDialog1.FileName)
        End If
        saveFileDialog1.Dispose()

    End Sub

#End Region

    Private Sub ShowMessage(ByVal msg As String)
        ' Caption comes from m_FrameworkDescription, which is set in Load, so messages shown
        ' before Load have no caption text.
        MessageBox.Show(msg, m_FrameworkDescription, _
            MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    'Handels Explorer bar's mouse messages
    Private Sub ultraExplorerBar1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Remembers the button of the last press, so ItemClick can ignore items that were not
        ' clicked with the left button.
        m_LastMouseDown = e.Button()
    End Sub

    Private Sub ultraExplorerBar1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' In an MDI parent, keys reach the handlers only while this form is the active child, and
        ' nothing runs while the grid is loading.
        If Me.MdiParent IsNot Nothing Then
            If Me.MdiParent.ActiveMdiChild IsNot Me Then Exit Sub
        End If

        If Me.userControlDataGridOLAKSICE.DataGrid.GridLoading Then
            Exit Sub
        End If

        KeyDownEvents(sender, e)

    End Sub

    ''' <summary>
    ''' Runs a task by the string Tag of the clicked item, only after a left-button press, only for
    ''' the active MDI child and never while the grid loads.
    ''' </summary>
    Private Sub ultraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs)
        If Me.MdiParent IsNot Nothing Then
            If Me.MdiParent.ActiveMdiChild IsNot Me Then Exit Sub
        End If

        If Me.userControlDataGridOLAKSICE.DataGrid.GridLoading Then
            Exit Sub
        End If

        ' See who is the sender
        If m_LastMouseDown = System.Windows.Forms.MouseButtons.Left AndAlso TypeOf e.Item.Tag Is String Then
            Dim toolKey As String = CType(e.Item.Tag, String)

            ' Now decide what to do based on what the tool key is
            Select Case toolKey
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
    ''' A double-click opens the update form only when the grid has both an active row and an active
    ''' cell.
    ''' </summary>
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        If Me.userControlDataGridOLAKSICE.DataGrid.GridLoading Then
            Exit Sub
        End If

        If Not Me.userControlDataGridOLAKSICE.DataGrid.ActiveRow Is Nothing AndAlso _
            Not Me.userControlDataGridOLAKSICE.DataGrid.ActiveCell Is Nothing Then
            Update_Click(sender, e)
        End If
    End Sub

    Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If Me.userControlDataGridOLAKSICE.DataGrid.GridLoading Then
            Exit Sub
        End If

        ' Delete opens the delete form for the current row, then activates the first row of the
        ' refilled grid.
        If e.KeyCode = Keys.Delete Then
            Delete_Click(sender, e)
            DataGrid_SetFocus()
        ElseIf e.KeyCode = Keys.Enter Then
            ' Enter picks the row in select mode and opens the update form otherwise, which the
            ' Update task's label shows.
            If m_SelectRow Then
                Select_Click(sender, e)
            Else
                Update_Click(sender, e)
                Me.userControlDataGridOLAKSICE.Focus()
            End If
        End If
    End Sub

    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        KeyDownEvents(sender, e)
    End Sub

    ''' <summary>
    ''' Shared shortcut map: Insert inserts, Ctrl+Insert copies, F2 updates, F4 previews, F12
    ''' exports; Insert with any other modifier opens nothing but still moves focus to the grid
    ''' control.
    ''' </summary>
    Private Sub KeyDownEvents(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If Me.userControlDataGridOLAKSICE.DataGrid.GridLoading Then
            Exit Sub
        End If

        If e.KeyCode = Keys.Insert Then
            If e.Modifiers = Keys.None Then
                Insert_Click(sender, e)
            ElseIf e.Modifiers = Keys.Control Then
                InsertCopy_Click(sender, e)
            End If

            Me.userControlDataGridOLAKSICE.Focus()

        ElseIf e.KeyCode = Keys.F2 Then
            Update_Click(sender, e)
            Me.userControlDataGridOLAKSICE.Focus()
        ElseIf e.KeyCode = Keys.F4 Then
            Print(sender, e)
            DataGrid_SetFocus()
        ElseIf e.KeyCode = Keys.F12 Then
            SaveToExcel(Nothing, Nothing)
            Me.userControlDataGridOLAKSICE.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Escape on a key-down or system key-down closes the form before any control sees it; every
    ''' other key goes to the base handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If msg.Msg = Win32.WM_KEYDOWN Or msg.Msg = Win32.WM_SYSKEYDOWN Then
            Select Case keyData
                Case System.Windows.Forms.Keys.Escape
                    Me.Close()
                    Return True
                Case Else
                    Return MyBase.ProcessCmdKey(msg, keyData)
            End Select
        End If
    End Function

    Private Sub DataGrid_SetFocus()
        ' Activates row 0 when the grid has rows; an empty grid is left as it is.
        If Me.userControlDataGridOLAKSICE.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridOLAKSICE.DataGrid.Rows(0) Is Nothing Then
            Me.userControlDataGridOLAKSICE.DataGrid.Rows(0).Activate()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds two groups, tasks and import/export, on the given bar, replacing its existing
    ''' groups so repeated calls do not duplicate items; the item Tags are the keys that
    ''' ultraExplorerBar1_ItemClick dispatches on.
    ''' </summary>
    Public Sub AddExplorerBarTasks(ByVal ultraExplorerBarExtern As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar)

        Dim group As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        group.Text = m_Resources.GetString("Tasks")

        ' Add the Select tool if we are in Select mode.
        Dim selectTool As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        ' The Select item is always added but stays hidden outside select mode.
        selectTool.Tag = "SEL"
        selectTool.Text = m_Resources.GetString("toolSelect")
        selectTool.Visible = False
        group.Items.Add(selectTool)
        If m_SelectRow Then
            selectTool.Visible = True
            ' Image values are indexes into the bar's image list.
            selectTool.Settings.AppearancesSmall.Appearance.Image = 4
            selectTool.Settings.AppearancesLarge.Appearance.Image = 4
        End If

        'Add the tasks' tools to a group
        Dim addTool As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        addTool.Tag = "INS"
        addTool.Text = "Insert - " & m_Resources.GetString("toolInsert")
        group.Items.Add(addTool)
        addTool.Settings.AppearancesSmall.Appearance.Image = 0
        addTool.Settings.AppearancesLarge.Appearance.Image = 0

        Dim copyTool As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        copyTool.Tag = "ICO"
        copyTool.Text = m_Resources.GetString("toolCopy")
        group.Items.Add(copyTool)
        copyTool.Settings.AppearancesSmall.Appearance.Image = 12
        copyTool.Settings.AppearancesLarge.Appearance.Image = 12

        Dim updateTool As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        updateTool.Tag = "UPD"
        ' The update label names the key that updates in each mode, because Enter picks the row in
        ' select mode.
        If Me.WorkWithController.SelectRow Then
            updateTool.Text = "F2 - " & m_Resources.GetString("toolUpdate")
        Else
            updateTool.Text = "Enter - " & m_Resources.GetString("toolUpdate")
        End If

        group.Items.Add(updateTool)
        updateTool.Settings.AppearancesSmall.Appearance.Image = 1
        updateTool.Settings.AppearancesLarge.Appearance.Image = 1

        Dim deleteTool As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        deleteTool.Tag = "DLT"
        deleteTool.Text = "Delete - " & m_Resources.GetString("toolDelete")
        group.Items.Add(deleteTool)
        deleteTool.Settings.AppearancesSmall.Appearance.Image = 2
        deleteTool.Settings.AppearancesLarge.Appearance.Image = 2


        Dim printTool As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        printTool.Tag = "PRN"
        printTool.Text = "F4 - " & m_Resources.GetString("toolPrint")
        group.Items.Add(printTool)
        printTool.Settings.AppearancesSmall.Appearance.Image = 5
        printTool.Settings.AppearancesLarge.Appearance.Image = 5

        Dim groupSave As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        groupSave.Text = m_Resources.GetString("toolImportExport")

        Dim saveToExcelTool As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        saveToExcelTool.Tag = "SAX"
        saveToExcelTool.Text = "F12 - " & m_Resources.GetString("toolSaveExcel")
        groupSave.Items.Add(saveToExcelTool)
        saveToExcelTool.Settings.AppearancesSmall.Appearance.Image = 8
        saveToExcelTool.Settings.AppearancesLarge.Appearance.Image = 8

        ' Clearing first makes the call idempotent, which lets Activated run it on every
        ' activation.
        ultraExplorerBarExtern.Groups.Clear()
        ultraExplorerBarExtern.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {group, groupSave})

        ' Keeps the bar, so Activated can put the tasks back when the form is activated again.
        Me.ultraExplorerWorkWith = ultraExplorerBarExtern   'privatna instanca explorerbara

    End Sub

    ''' <summary>
    ''' Refills the stored bar's groups on every activation, which restores this form's tasks and
    ''' their mode-dependent labels.
    ''' </summary>
    Private Sub OLAKSICEWorkWith_Activated(ByVal sender As Object, ByVal e As System.EventArgs)
        'Return Explorerbar tasks to the toolbar
        If Not Me.ultraExplorerWorkWith Is Nothing Then
            Me.AddExplorerBarTasks(Me.ultraExplorerWorkWith)
        End If
    End Sub

    ''' <summary>
    ''' Set only by AddExplorerBarTasks; Nothing until that has run, which Activated checks for.
    ''' </summary>
    Private WithEvents ultraExplorerWorkWith As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar


End Class 'OLAKSICEWorkWith
