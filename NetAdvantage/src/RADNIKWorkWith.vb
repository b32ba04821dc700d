' Shows RADNIK rows in a grid titled "Radnici" and lets the user insert, copy, update, delete,
' print, export to Excel or, in select mode, pick one row. Load copies the WorkWithController
' settings into fields, builds the task explorer bar, configures the grid, calls FillData and then
' restores the saved layout. FillData picks the grid's fill method from FillByMethod and reads the
' filter key from FillByRow. Copy, update and delete first turn the grid's current row into
' m_KeysRow through GetSelectedRow; insert skips that step. Each of them then opens a modal
' RADNIKForm whose RADNIKController has the matching mode, and refills the grid afterwards. Task
' items, hotkeys and double-clicks all lead to the same handlers, and on close the filters are
' cleared before the grid layout is written back to RADNIK.lyt.
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinExplorerBar
Imports Vallevan.Resources
Imports Vallevan

Public Class RADNIKWorkWith
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Holds the button of the most recent mouse press on an explorer bar, and ItemClick acts only
    ''' when it is Left. Its default is MouseButtons.None, so an item that is activated before any
    ''' mouse press does nothing.
    ''' </summary>
    Private m_LastMouseDown As MouseButtons
    
#Region "Fields"
    
    '--------------------------------------------------------------------------------
    Private m_FrameworkDescription As String
    ''' <summary>
    ''' Copied from the controller in Load and False until then. True makes double-click and Enter
    ''' select a row, and it also shows the Select task.
    ''' </summary>
    Private m_SelectRow As Boolean
    ''' <summary>
    ''' Also copied in Load. True makes LoadDockManager dock a new task bar. False makes Load build
    ''' a bar that is filled with tasks and stored, but not docked here.
    ''' </summary>
    Private m_AddTasks As Boolean
    ''' <summary>
    ''' Holds the row chosen in select mode. SelectRowEvent sets it just before the form closes, so
    ''' it only has a value after a selection.
    ''' </summary>
    Private m_RowSelected As System.Data.DataRow
    
    'New version
    Private m_KeysRow As DataRow
    ''' <summary>
    ''' Names the filtered fill to use. The empty default falls to Case Else in FillData, which
    ''' loads with "Fill".
    ''' </summary>
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Holds the parent row that supplies the filter key to the FillFillBy methods and the
    ''' ForeignKeys for new rows. It must be set whenever m_FillByMethod names one of the FillData
    ''' cases.
    ''' </summary>
    Private m_FillByRow As DataRow

    ''' <summary>
    ''' Created for each form, and both constructors set AddTasks to True on it. Replacing it
    ''' through WorkWithController only takes effect if done before Load reads its settings.
    ''' </summary>
    Private m_WorkWithController As New WorkWithController

    '*Resource Manager Components*
    Private m_Resources As System.Resources.ResourceManager

    ''' <summary>
    ''' Holds the same row that SelectRowEvent also writes into the controller's FormState.KeysRow.
    ''' </summary>
    Public Overridable Property RowSelected() As System.Data.DataRow
        Get
            Return m_RowSelected
        End Get
        Set(ByVal Value As System.Data.DataRow)
            m_RowSelected = Value
        End Set
    End Property

#End Region
    
#Region "Constructor"
    '--------------------------------------------------------------------------------
    Public Sub New()
        MyBase.New()
        
        m_Resources = ResourcesManager.Instance

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        m_WorkWithController.AddTasks = True
    End Sub

    ''' <summary>
    ''' Works like the default constructor, but also stores bSelectMode on the controller, which
    ''' Load later copies into m_SelectRow.
    ''' </summary>
    Public Sub New(ByVal bSelectMode As Boolean)

        MyBase.New()

        m_Resources = ResourcesManager.Instance

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        m_WorkWithController.AddTasks = True
        '********* - 14623 - **********
        'Prikaz u Select modu
        m_WorkWithController.SelectRow = bSelectMode
    End Sub
#End Region

#Region "Provided Properties"
    '******************************************************************
    Public Property WorkWithController() As WorkWithController
        Get
            Return Me.m_WorkWithController
        End Get
        Set(ByVal Value As WorkWithController)
            Me.m_WorkWithController = Value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' The controller settings are copied first because the task bar, the title, the double-click
    ''' handler and the start actions all branch on them. The grid is configured before FillData,
    ''' and the saved layout is applied last, after the data and band setup.
    ''' </summary>
    Private Sub RADNIKWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Put user code to initialize the page here
        Me.WindowState = Windows.Forms.FormWindowState.Minimized


        m_SelectRow = Me.WorkWithController.SelectRow
        m_AddTasks = Me.WorkWithController.AddTasks
        m_FillByMethod = Me.WorkWithController.FillByMethod
        m_FillByRow = Me.WorkWithController.FillByRow

        '--------------------------------------------------------------------------------
        '*AddExplorerBarTasks*
        If (Not m_AddTasks) Then
            ' This bar is not placed in a dock pane here. AddExplorerBarTasks fills it and keeps
            ' it in ultraExplorerWorkWith, which Activated then rebuilds. Unlike the docked bar,
            ' it also gets the KeyDown hotkey handler.
            Dim ultraExplorerBarWorkWith As UltraExplorerBar = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar()
            AddHandler ultraExplorerBarWorkWith.ItemClick, AddressOf ultraExplorerBar1_ItemClick
            AddHandler ultraExplorerBarWorkWith.MouseDown, AddressOf ultraExplorerBar1_MouseDown
            AddHandler ultraExplorerBarWorkWith.KeyDown, AddressOf ultraExplorerBar1_KeyDown

            AddExplorerBarTasks(ultraExplorerBarWorkWith)
        End If
        '--------------------------------------------------------------------------------

        LoadDockManager()

        ' This is the caption for every ShowMessage box, so a message shown before this line gets
        ' an empty caption.
        m_FrameworkDescription = "Radnici"

        ' When a filtered fill runs and the parent row has no description, a FillFillBy method
        ' replaces the title set here, because FillData is called after this point.
        If (m_SelectRow) Then
            '==================================
            'Select helper
            Me.Text = "  Radnici" & ": " & m_Resources.GetString("Select")
            '==================================

            AddHandler userControlDataGridRADNIK.DataGrid.DoubleClickRow, AddressOf Select_Double_Click
        Else

            Me.Text = "  Radnici"
            ' In work-with mode a double-click opens the update dialog instead of selecting a row.
            AddHandler userControlDataGridRADNIK.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If
        '*AddKeyPreviewEvents*
        '--------------------------------------------------------------------------------
        AddHandler userControlDataGridRADNIK.DataGrid.KeyDown, AddressOf DataGrid_KeyDown
        '--------------------------------------------------------------------------------

        userControlDataGridRADNIK.DataGrid.DisplayLayout.CaptionAppearance.BackColor = Color.MidnightBlue
        ' The grid itself is read-only, so every change goes through RADNIKForm.
        userControlDataGridRADNIK.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridRADNIK.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridRADNIK.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No

        'Sortiranje
        userControlDataGridRADNIK.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle
        'EXCEL FILTERI
        userControlDataGridRADNIK.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        ' EnterEditModeOnFilter later takes its cell from this filter row in select mode.
        userControlDataGridRADNIK.DataGrid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        userControlDataGridRADNIK.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Horizontal

        'Sakrij kolone koje nisu vidljive
        For i As Integer = 1 To userControlDataGridRADNIK.DataGrid.DisplayLayout.Bands.Count - 1
            ' The loop starts at 1, so band 0 stays visible and every child band is hidden. With a
            ' single band the loop does not run.
            userControlDataGridRADNIK.DataGrid.DisplayLayout.Bands(i).Hidden = True
        Next

        '****************************************************
        '* 20.11.2005. *
        FillData()

        ' BeginInvoke queues the call on the grid's message loop, so it runs only after Load has
        ' returned. Any exception raised while queuing is swallowed, and Load goes on to restore
        ' the layout.
        Try
            ' Select mode starts in the filter row so the user can type a filter straight away.
            ' Work-with mode selects the first data row instead.
            If (m_SelectRow) Then
                userControlDataGridRADNIK.DataGrid.BeginInvoke(New MethodInvoker(AddressOf EnterEditModeOnFilter))
            Else
                userControlDataGridRADNIK.DataGrid.BeginInvoke(New MethodInvoker(AddressOf SelectFirstRowInGrid))
            End If
        Catch ex As Exception
            'Zbog pada kod otvaranja forme za Update iz mrežice slučaj developera 11226
            'Kada se otvori forma za ažuriranje iz meni-a , dolazi do pada 
            'mali propust u samom sustavu, ne uvijek, ali su koraci nesigurni, a opet moguće
            'jer kursor po mrežici ostaje na prvom mogućem podatku, na A,B,C i tako dalje
            'stepicama ide kursor i sustav mora negdje stati
            'ova zadnja ideja koju smo imali provjere, bi li kursor mogao na nekakvom slovu ostati
            'zapeti, to je to.....
        End Try

        '-------------------------------------
        '*LoadGridLayout*
        UcitajGridLayout()
        '-------------------------------------
        If (Me.m_WorkWithController.SelectRow) Then
            ' Select mode shows a fixed tool window at normal size, while work-with mode opens
            ' maximized.
            Me.WindowState = FormWindowState.Normal
            Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
        Else
            Me.WindowState = FormWindowState.Maximized
        End If

    End Sub

    ''' <summary>
    ''' Focuses the grid, makes the first cell of the filter row the active cell, and then enters
    ''' and leaves edit mode on that cell. It relies on FilterUIType.FilterRow, which Load sets.
    ''' </summary>
    Private Sub EnterEditModeOnFilter()

        Me.userControlDataGridRADNIK.DataGrid.Focus()
        Me.userControlDataGridRADNIK.DataGrid.ActiveCell = Me.userControlDataGridRADNIK.DataGrid.Rows.FilterRow.Cells(0)
        Me.userControlDataGridRADNIK.DataGrid.PerformAction(UltraGridAction.EnterEditMode, False, False)
        Me.userControlDataGridRADNIK.DataGrid.PerformAction(UltraGridAction.ExitEditMode, False, False)

    End Sub
    ''' <summary>
    ''' Moves to the first row and also marks it selected. When the grid has no rows, ActiveRow
    ''' stays Nothing and nothing is selected.
    ''' </summary>
    Private Sub SelectFirstRowInGrid()
        Me.userControlDataGridRADNIK.DataGrid.Focus()
        Me.userControlDataGridRADNIK.DataGrid.PerformAction(UltraGridAction.FirstRowInGrid, False, False)

        userControlDataGridRADNIK.DataGrid.ActiveRow = userControlDataGridRADNIK.DataGrid.GetRow(ChildRow.First)
        If Not userControlDataGridRADNIK.DataGrid.ActiveRow Is Nothing Then
            userControlDataGridRADNIK.DataGrid.ActiveRow.Selected = True
        End If
    End Sub

    ''' <summary>
    ''' The filters are cleared before saving so the .lyt file does not store the user's current
    ''' filter. The order matters, because SnimiGridLayout saves every property category.
    ''' </summary>
    Private Sub RADNIKWorkWith_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        'Makni filter da ne spremas i njega u .lyt fajl
        MakniFilter()
        'User Grid Settings
        '-------------------------------------
        '*Zapamti kolone koje je promijenio korisnik
        SnimiGridLayout()
        '-------------------------------------

        If (Not Me.Modal) Then
            ' A non-modal instance is cast to an MDI child of frmMain, and the parent's
            ' m_bPrikazanoRADNIK flag is cleared only on this path, never for a modal instance.
            Dim mainForm As frmMain
            mainForm = DirectCast(Me.MdiParent, frmMain)
            mainForm.m_bPrikazanoRADNIK = False
        End If

    End Sub

    ''' <summary>
    ''' Restores RADNIK.lyt from the application's startup folder. Without that file, the band 0
    ''' columns are sized to fit the visible rows instead. Any failure, such as an unreadable layout
    ''' file, is swallowed and the grid keeps the settings made in Load.
    ''' </summary>
    Private Sub UcitajGridLayout()
        Try
            If (System.IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\" & "RADNIK.lyt")) Then
                Using fileStream As New System.IO.FileStream(System.Windows.Forms.Application.StartupPath & "\" & "RADNIK.lyt", System.IO.FileMode.Open, System.IO.FileAccess.Read)
                    fileStream.Seek(0, System.IO.SeekOrigin.Begin)
                    userControlDataGridRADNIK.DataGrid.DisplayLayout.Load(fileStream)
                End Using
            Else
                Dim column As Infragistics.Win.UltraWinGrid.UltraGridColumn
                For Each column In userControlDataGridRADNIK.DataGrid.DisplayLayout.Bands(0).Columns
                    column.PerformAutoResize(PerformAutoSizeType.VisibleRows, True)
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' FileMode.Create overwrites any existing RADNIK.lyt, so the file holds the layout of the last
    ''' closed form. Errors, such as a startup folder that cannot be written, are ignored.
    ''' </summary>
    Private Sub SnimiGridLayout()
        Try
            Using fileStream As New System.IO.FileStream(System.Windows.Forms.Application.StartupPath & "\" & "RADNIK.lyt", System.IO.FileMode.Create)
                fileStream.Seek(0, System.IO.SeekOrigin.Begin)
                userControlDataGridRADNIK.DataGrid.DisplayLayout.Save(fileStream, PropertyCategories.All)
            End Using
        Catch ex As Exception
        End Try
    End Sub
    '-------------------------------------

    '-------------------------------------
    '*MakniFilter*
    Private Sub MakniFilter()
        ' Clears the filters in every band, not only in band 0.
        For Each band As UltraGridBand In userControlDataGridRADNIK.DataGrid.DisplayLayout.Bands
            band.ColumnFilters.ClearAllFilters()
        Next
    End Sub
    '-------------------------------------

#Region "Dock"
    '*LoadDockManager*
    '--------------------------------------------------------------------------------
    Private Sub LoadDockManager()

        '******************************************************
        If (m_AddTasks) Then
            '******************************************************
            Me.SuspendLayout()

            ' This runs only when AddTasks is True. The bar goes into a control pane, inside a
            ' vertical-split group pane, inside a right-docked area of ultraDockManager1, and
            ' SuspendLayout holds off layout until all of it is built.
            Dim ultraExplorerBarWorkWith As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar

            ultraExplorerBarWorkWith.ImageListLarge = Me.imageListExplorerbar
            ultraExplorerBarWorkWith.ImageListSmall = Me.imageListExplorerbar
            ultraExplorerBarWorkWith.Name = "ultraExplorerBar1"

            Dim dockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane("explorerbar2", "Akcije", ultraExplorerBarWorkWith)
            Dim dockableGroupPane1 As Infragistics.Win.UltraWinDock.DockableGroupPane = New Infragistics.Win.UltraWinDock.DockableGroupPane
            dockableGroupPane1.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.VerticalSplit
            dockableGroupPane1.Panes.Add(dockableControlPane1)
            dockableGroupPane1.Size = New System.Drawing.Size(189, 521)

            Dim dockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedRight)
            dockAreaPane1.Panes.Add(dockableGroupPane1)
            dockAreaPane1.Size = New System.Drawing.Size(194, 521)
            ultraDockManager1.DockAreas.Add(dockAreaPane1)

            ultraExplorerBarWorkWith.Dock = System.Windows.Forms.DockStyle.Fill
            ultraExplorerBarWorkWith.Visible = True


            ' Dragging is turned off so the task pane stays in its right dock area.
            dockAreaPane1.DefaultPaneSettings.AllowDragging = Infragistics.Win.DefaultableBoolean.False

            ' The handlers are attached after the tasks are added. No KeyDown handler is attached
            ' to this bar, unlike the bar built in Load.
            AddExplorerBarTasks(ultraExplorerBarWorkWith)
            AddHandler ultraExplorerBarWorkWith.ItemClick, AddressOf ultraExplorerBar1_ItemClick
            AddHandler ultraExplorerBarWorkWith.MouseDown, AddressOf ultraExplorerBar1_MouseDown

            ' DockAreas(0) is the first area in the manager, which is dockAreaPane1 when it is the
            ' only area there.
            Me.ultraDockManager1.DockAreas(0).DefaultPaneSettings.AllowDragging = Infragistics.Win.DefaultableBoolean.False

            Me.ResumeLayout()
        End If

    End Sub
#End Region

#Region "User event handlers"
    ''' <summary>
    ''' Insert needs no selected row. ForeignKeys receives the parent filter row, which is Nothing
    ''' when the list is unfiltered. ShowDialog blocks until the dialog closes, and the grid is
    ''' refilled whatever the dialog did.
    ''' </summary>
    Private Sub Insert_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim RADNIKForm As RADNIKForm

        RADNIKForm = New RADNIKForm

        RADNIKForm.RADNIKController = New RADNIKController
        RADNIKForm.RADNIKController.Mode = VallevanMode.Insert
        '***!!!
        RADNIKForm.RADNIKController.ForeignKeys = Me.m_FillByRow

        RADNIKForm.ShowDialog()
        RADNIKForm.Dispose()

        Me.Refresh()
        FillData()
    End Sub

    ''' <summary>
    ''' Works like Insert, but also sets CopyRows and hands over the selected row as KeysRow. When
    ''' no row is selected, no dialog opens and no refill happens.
    ''' </summary>
    Private Sub InsertCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        If (GetSelectedRow()) Then
            Dim RADNIKForm As RADNIKForm

            RADNIKForm = New RADNIKForm
            RADNIKForm.RADNIKController = New RADNIKController
            RADNIKForm.RADNIKController.Mode = VallevanMode.Insert
            '***!!!
            RADNIKForm.RADNIKController.ForeignKeys = Me.m_FillByRow
            RADNIKForm.RADNIKController.CopyRows = True
            RADNIKForm.RADNIKController.KeysRow = Me.m_KeysRow

            RADNIKForm.ShowDialog()
            RADNIKForm.Dispose()

            Me.Refresh()
            FillData()
        End If
    End Sub


    ''' <summary>
    ''' Unlike copy, this runs the refresh and refill below even when no row was selected and no
    ''' dialog opened.
    ''' </summary>
    Private Sub Update_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If (GetSelectedRow()) Then
            Dim RADNIKForm As RADNIKForm

            RADNIKForm = New RADNIKForm


            RADNIKForm.RADNIKController = New RADNIKController
            RADNIKForm.RADNIKController.Mode = VallevanMode.Update
            RADNIKForm.RADNIKController.KeysRow = Me.m_KeysRow

            RADNIKForm.ShowDialog()
            RADNIKForm.Dispose()
        End If

        Me.Refresh()
        FillData()
    End Sub

    ''' <summary>
    ''' Follows the same flow as Update, using VallevanMode.Delete. The grid is refilled afterwards
    ''' in every case, so the list reflects whatever the dialog did.
    ''' </summary>
    Private Sub Delete_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        If (GetSelectedRow()) Then
            Dim RADNIKForm As RADNIKForm

            RADNIKForm = New RADNIKForm
            RADNIKForm.RADNIKController = New RADNIKController
            RADNIKForm.RADNIKController.Mode = VallevanMode.Delete
            RADNIKForm.RADNIKController.KeysRow = Me.m_KeysRow

            RADNIKForm.ShowDialog()
            RADNIKForm.Dispose()
        End If
        Me.Refresh()
        FillData()
    End Sub


    ''' <summary>
    ''' Sets FillByPage to True before reloading. The value is not reset here, so the refills after
    ''' insert, update or delete keep it until FillAll sets it to False.
    ''' </summary>
    Private Sub Refresh_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        userControlDataGridRADNIK.DataGrid.FillByPage = True
        FillData()
    End Sub

    ''' <summary>
    ''' Clears FillByPage and reloads. Later refills keep this setting until Refresh_Click sets it
    ''' back to True.
    ''' </summary>
    Private Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
        userControlDataGridRADNIK.DataGrid.FillByPage = False
        FillData()
    End Sub

    ''' <summary>
    ''' The task item, the Enter key in select mode and a double-click in select mode all reach
    ''' SelectRowEvent.
    ''' </summary>
    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        '******************************
        ' Event za select

        SelectRowEvent()

        '******************************

    End Sub

    '******************************
    Private Sub Select_Double_Click(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        '******************************
        ' Event za select

        SelectRowEvent()

        '******************************
    End Sub
    '******************************

    Private Sub Close_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Closing raises the Closing event, so the filters are cleared and the layout is saved
        ' here as well.
        Me.Close()
    End Sub
#End Region

#Region "General Functions"

    ''' <summary>
    ''' The index from CurrentRowIndex is read as a position in DataView, and that row's DataRow
    ''' goes into m_KeysRow. When the index is -1, the first row is selected, a message is shown and
    ''' the function returns False. The caller then opens nothing, so the user has to start the
    ''' action again.
    ''' </summary>
    Private Function GetSelectedRow() As Boolean
        Dim row As Integer

        row = userControlDataGridRADNIK.DataGrid.CurrentRowIndex
        If (row <> -1) Then
            m_KeysRow = userControlDataGridRADNIK.DataView(row).Row
            GetSelectedRow = True
            Exit Function
        End If

        SelectFirstRowInGrid()

        ShowMessage(m_Resources.GetString("NoRowSelected"))

        GetSelectedRow = False

    End Function

    '---------------------------------------
    Public Overridable Sub FillData()
        ' Only Vallevan.Exception is turned into a message. Cast errors from the FillFill methods
        ' propagate; for example, CInt on a DBNull key throws InvalidCastException.
        Try
            ' For example, "FillByIDBANKE" runs FillFillByIDBANKE, which sets FillMethod to
            ' "FillByIDBANKE" together with the bank key. Any other value, including the empty
            ' default, loads with "Fill".
            Select Case m_FillByMethod
                Case "FillByIDORGDIO"
                    FillFillByIDORGDIO()
                Case "FillByIDBANKE"
                    FillFillByIDBANKE()
                Case "FillByIDBENEFICIRANI"
                    FillFillByIDBENEFICIRANI()
                Case "FillByIDTITULA"
                    FillFillByIDTITULA()
                Case "FillByIDRADNOMJESTO"
                    FillFillByIDRADNOMJESTO()
                Case "FillByPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA"
                    FillFillByPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA()
                Case "FillByIDSTRUCNASPREMA"
                    FillFillByIDSTRUCNASPREMA()
                Case "FillByIDSTRUKA"
                    FillFillByIDSTRUKA()
                Case "FillByIDBRACNOSTANJE"
                    FillFillByIDBRACNOSTANJE()
                Case "FillByOPCINASTANOVANJAIDOPCINE"
                    FillFillByOPCINASTANOVANJAIDOPCINE()
                Case "FillByOPCINARADAIDOPCINE"
                    FillFillByOPCINARADAIDOPCINE()
                Case "FillByRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA"
                    FillFillByRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA()
                Case Else
                    userControlDataGridRADNIK.FillMethod = "Fill"
            End Select

            ' Fill runs after the Select Case, so it uses the FillMethod and key that were just
            ' set.
            userControlDataGridRADNIK.Fill()

        Catch ex As Vallevan.Exception

            ShowMessage(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Every FillFillBy method follows this pattern. It sets FillMethod, reads the key from
    ''' m_FillByRow, passes it to the grid, and retitles the form from the key when the parent row
    ''' has no description. For example, key 7 gives ",7 ", Substring(1) drops the comma, and the
    ''' work-with title becomes the Workwith text, "Radnici ", the For text, a space and "7 ".
    ''' </summary>
    Private Sub FillFillByIDORGDIO()
        Dim strDescription As String = ""

        userControlDataGridRADNIK.FillMethod = "FillByIDORGDIO"


        userControlDataGridRADNIK.FillByIDORGDIOIDORGDIO = CInt(GetValueFromRow("IDORGDIO", "IDORGDIO"))

        strDescription = strDescription & "," & userControlDataGridRADNIK.FillByIDORGDIOIDORGDIO.ToString() & " "


        ' When FormHelperClass returns a non-empty description, the title set in Load is kept.
        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_SelectRow Then
                Me.Text = m_Resources.GetString("Select") & "Radnici " & m_Resources.GetString("For") & " " & strDescription.Substring(1)
            Else
                Me.Text = m_Resources.GetString("Workwith") & "Radnici " & m_Resources.GetString("For") & " " & strDescription.Substring(1)
                
            End If
        End If


    End Sub

    Private Sub FillFillByIDBANKE()
        Dim strDescription As String = ""

        userControlDataGridRADNIK.FillMethod = "FillByIDBANKE"


        userControlDataGridRADNIK.FillByIDBANKEIDBANKE = CInt(GetValueFromRow("IDBANKE", "IDBANKE"))

        strDescription = strDescription & "," & userControlDataGridRADNIK.FillByIDBANKEIDBANKE.ToString() & " "


        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_SelectRow Then
                Me.Text = m_Resources.GetString("Select") & "Radnici " & m_Resources.GetString("For") & " " & strDescription.Substring(1)
            Else
                Me.Text = m_Resources.GetString("Workwith") & "Radnici " & m_Resources.GetString("For") & " " & strDescription.Substring(1)
                
            End If
        End If


    End Sub

    Private Sub FillFillByIDBENEFICIRANI()
        Dim strDescription As String = ""

        userControlDataGridRADNIK.FillMethod = "FillByIDBENEFICIRANI"


        ' CStr makes this key a string, as do the two OPCINA filters below. The other filters
        ' convert with CInt.
        userControlDataGridRADNIK.FillByIDBENEFICIRANIIDBENEFICIRANI = CStr(GetValueFromRow("IDBENEFICIRANI", "IDBENEFICIRANI"))

        strDescription = strDescription & "," & userControlDataGridRADNIK.FillByIDBENEFICIRANIIDBENEFICIRANI.ToString() & " "


        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_SelectRow Then
                Me.Text = m_Resources.GetString("Select") & "Radnici " & m_Resources.GetString("For") & " " & strDescription.Substring(1)
            Else
                Me.Text = m_Resources.GetString("Workwith") & "Radnici " & m_Resources.GetString("For") & " " & strDescription.Substring(1)
                
            End If
        End If


    End Sub

    Private Sub FillFillByIDTITULA()
        Dim strDescription As String = ""

        userControlDataGridRADNIK.FillMethod = "FillByIDTITULA"


        userControlDataGridRADNIK.FillByIDTITULAIDTITULA = CInt(GetValueFromRow("IDTITULA", "IDTITULA"))

        strDescription = strDescription & "," & userControlDataGridRADNIK.FillByIDTITULAIDTITULA.ToString() & " "


        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_SelectRow Then
                Me.Text = m_Resources.GetString("Select") & "Radnici " & m_Resources.GetString("For") & " " & strDescription.Substring(1)
            Else
                Me.Text = m_Resources.GetString("Workwith") & "Radnici " & m_Resources.GetString("For") & " " & strDescription.Substring(1)
                
            End If
        End If


    End Sub

    Private Sub FillFillByIDRADNOMJESTO()
        Dim strDescription As String = ""

        userControlDataGridRADNIK.FillMethod = "FillByIDRADNOMJESTO"


        userControlDataGridRADNIK.FillByIDRADNOMJESTOIDRADNOMJESTO = CInt(GetValueFromRow("IDRADNOMJESTO", "IDRADNOMJESTO"))

        strDescription = strDescription & "," & userControlDataGridRADNIK.FillByIDRADNOMJESTOIDRADNOMJESTO.ToString() & " "


        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_SelectRow Then
                Me.Text = m_Resources.GetString("Select") & "Radnici " & m_Resources.GetString("For") & " " & strDescription.Substring(1)
            Else
                Me.Text = m_Resources.GetString("Workwith") & "Radnici " & m_Resources.GetString("For") & " " & strDescription.Substring(1)
                
            End If
        End If


    End Sub

    Private Sub FillFillByPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA()
        Dim strDescription As String = ""

        userControlDataGridRADNIK.FillMethod = "FillByPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA"


        ' The parent row is first searched for IDSTRUCNASPREMA and only then for the long prefixed
        ' name, so one method can read either column layout.
        userControlDataGridRADNIK.FillByPOTREBNASTRUCNASPREMAIDSTRUCNASPREMAPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA = CInt(GetValueFromRow("IDSTRUCNASPREMA", "POTREBNASTRUCNASPREMAIDSTRUCNASPREMA"))

        strDescription = strDescription & "," & userControlDataGridRADNIK.FillByPOTREBNASTRUCNASPREMAIDSTRUCNASPREMAPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.ToString() & " "


        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_SelectRow Then
                Me.Text = m_Resources.GetString("Select") & "Radnici " & m_Resources.GetString("For") & " " & strDescription.Substring(1)
            Else
                Me.Text = m_Resources.GetString("Workwith") & "Radnici " & m_Resources.GetString("For") & " " & strDescription.Substring(1)
                
            End If
        End If


    End Sub

    Private Sub FillFillByIDSTRUCNASPREMA()
        Dim strDescription As String = ""

        userControlDataGridRADNIK.FillMethod = "FillByIDSTRUCNASPREMA"


        userControlDataGridRADNIK.FillByIDSTRUCNASPREMAIDSTRUCNASPREMA = CInt(GetValueFromRow("IDSTRUCNASPREMA", "IDSTRUCNASPREMA"))

        strDescription = strDescription & "," & userControlDataGridRADNIK.FillByIDSTRUCNASPREMAIDSTRUCNASPREMA.ToString() & " "


        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_SelectRow Then
                Me.Text = m_Resources.GetString("Select") & "Radnici " & m_Resources.GetString("For") & " " & strDescription.Substring(1)
            Else
                Me.Text = m_Resources.GetString("Workwith") & "Radnici " & m_Resources.GetString("For") & " " & strDescription.Substring(1)
                
            End If
        End If


    End Sub

    Private Sub FillFillByIDSTRUKA()
        Dim strDescription As String = ""

        userControlDataGridRADNIK.FillMethod = "FillByIDSTRUKA"


        userControlDataGridRADNIK.FillByIDSTRUKAIDSTRUKA = CInt(GetValueFromRow("IDSTRUKA", "IDSTRUKA"))

        strDescription = strDescription & "," & userControlDataGridRADNIK.FillByIDSTRUKAIDSTRUKA.ToString() & " "


        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_SelectRow Then
                Me.Text = m_Resources.GetString("Select") & "Radnici " & m_Resources.GetString("For") & " " & strDescription.Substring(1)
            Else
                Me.Text = m_Resources.GetString("Workwith") & "Radnici " & m_Resources.GetString("For") & " " & strDescription.Substring(1)
                
            End If
        End If


    End Sub

    Private Sub FillFillByIDBRACNOSTANJE()
        Dim strDescription As String = ""

        userControlDataGridRADNIK.FillMethod = "FillByIDBRACNOSTANJE"


        userControlDataGridRADNIK.FillByIDBRACNOSTANJEIDBRACNOSTANJE = CInt(GetValueFromRow("IDBRACNOSTANJE", "IDBRACNOSTANJE"))

        strDescription = strDescription & "," & userControlDataGridRADNIK.FillByIDBRACNOSTANJEIDBRACNOSTANJE.ToString() & " "


        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_SelectRow Then
                Me.Text = m_Resources.GetString("Select") & "Radnici " & m_Resources.GetString("For") & " " & strDescription.Substring(1)
            Else
                Me.Text = m_Resources.GetString("Workwith") & "Radnici " & m_Resources.GetString("For") & " " & strDescription.Substring(1)
                
            End If
        End If


    End Sub

    Private Sub FillFillByOPCINASTANOVANJAIDOPCINE()
        Dim strDescription As String = ""

        userControlDataGridRADNIK.FillMethod = "FillByOPCINASTANOVANJAIDOPCINE"


        ' Both OPCINA filters look for IDOPCINE first, so a parent row with that column gives the
        ' same value to either filter.
        userControlDataGridRADNIK.FillByOPCINASTANOVANJAIDOPCINEOPCINASTANOVANJAIDOPCINE = CStr(GetValueFromRow("IDOPCINE", "OPCINASTANOVANJAIDOPCINE"))

        strDescription = strDescription & "," & userControlDataGridRADNIK.FillByOPCINASTANOVANJAIDOPCINEOPCINASTANOVANJAIDOPCINE.ToString() & " "


        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_SelectRow Then
                Me.Text = m_Resources.GetString("Select") & "Radnici " & m_Resources.GetString("For") & " " & strDescription.Substring(1)
            Else
                Me.Text = m_Resources.GetString("Workwith") & "Radnici " & m_Resources.GetString("For") & " " & strDescription.Substring(1)
                
            End If
        End If


    End Sub

    Private Sub FillFillByOPCINARADAIDOPCINE()
        Dim strDescription As String = ""

        userControlDataGridRADNIK.FillMethod = "FillByOPCINARADAIDOPCINE"


        userControlDataGridRADNIK.FillByOPCINARADAIDOPCINEOPCINARADAIDOPCINE = CStr(GetValueFromRow("IDOPCINE", "OPCINARADAIDOPCINE"))

        strDescription = strDescription & "," & userControlDataGridRADNIK.FillByOPCINARADAIDOPCINEOPCINARADAIDOPCINE.ToString() & " "


        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_SelectRow Then
                Me.Text = m_Resources.GetString("Select") & "Radnici " & m_Resources.GetString("For") & " " & strDescription.Substring(1)
            Else
                Me.Text = m_Resources.GetString("Workwith") & "Radnici " & m_Resources.GetString("For") & " " & strDescription.Substring(1)
                
            End If
        End If


    End Sub

    Private Sub FillFillByRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA()
        Dim strDescription As String = ""

        userControlDataGridRADNIK.FillMethod = "FillByRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA"


        ' IDSKUPPOREZAIDOPRINOSA is tried before the prefixed column name, as in the other
        ' filters.
        userControlDataGridRADNIK.FillByRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSARADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA = CInt(GetValueFromRow("IDSKUPPOREZAIDOPRINOSA", "RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA"))

        strDescription = strDescription & "," & userControlDataGridRADNIK.FillByRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSARADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.ToString() & " "


        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_SelectRow Then
                Me.Text = m_Resources.GetString("Select") & "Radnici " & m_Resources.GetString("For") & " " & strDescription.Substring(1)
            Else
                Me.Text = m_Resources.GetString("Workwith") & "Radnici " & m_Resources.GetString("For") & " " & strDescription.Substring(1)
                
            End If
        End If


    End Sub
    '---------------------------------------

    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
        ' The supertype column name is preferred. When the parent row's table lacks it, the
        ' field-specific name is read, and DataRow.Item raises an ArgumentException if that column
        ' is missing as well.
        If Me.m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return Me.m_FillByRow.Item(fieldSuperTypeName)
        Else
            Return Me.m_FillByRow.Item(fieldName) '!! za stare sheme
        End If
    End Function

    ''' <summary>
    ''' Stores the current row in both the controller's FormState.KeysRow and RowSelected, then
    ''' closes the form. Without a current row it only shows a message and stays open, and unlike
    ''' GetSelectedRow it does not select the first row.
    ''' </summary>
    Private Sub SelectRowEvent()

        Dim row As Integer
        Dim dr As System.Data.DataRow
        row = userControlDataGridRADNIK.DataGrid.CurrentRowIndex

        If (row <> -1) Then
            '****
            dr = userControlDataGridRADNIK.DataView(row).Row

            'SetFormState
            Dim currentFormState As FormState = Me.WorkWithController.FormState

            '********
            currentFormState.KeysRow = dr
            '********

            m_RowSelected = dr


            ' Closing raises the Closing event, so the layout is also saved after a selection.
            Me.Close()
        Else

            '****************************************************************
            '
            ShowMessage(m_Resources.GetString("NoRowSelected"))
        End If
    End Sub

    ''' <summary>
    ''' Reached from the PRN task and from the F4 key.
    ''' </summary>
    Private Sub Print(ByVal sender As Object, ByVal e As System.EventArgs)
        userControlDataGridRADNIK.DataGrid.PrintPreview()
    End Sub


    ''' <summary>
    ''' Asks for a path, exports the grid to .xls and then opens the file with its associated
    ''' program through Process.Start. Cancelling the dialog exports nothing, and the dialog is
    ''' disposed in both cases.
    ''' </summary>
    Private Sub SaveToExcel(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim myExporter As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
        Dim sfd As SaveFileDialog = New SaveFileDialog

        sfd.DefaultExt = "xls"
        sfd.Filter = "Excel file (*.xls)|*.xls"
        If (sfd.ShowDialog() = DialogResult.OK) Then
            myExporter = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
            myExporter.Export(userControlDataGridRADNIK.DataGrid, sfd.FileName)
            Process.Start(sfd.FileName)
        End If
        sfd.Dispose()

    End Sub

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region


#Region "HotKeys"


    '****************************************************************
    '
    Private Sub ultraExplorerBar1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        m_LastMouseDown = e.Button
    End Sub

    ''' <summary>
    ''' Only the bar built in Load has this handler. It ignores keys while this form is an inactive
    ''' MDI child or while the grid is loading, and otherwise uses the same hotkey table as
    ''' Form_KeyDown.
    ''' </summary>
    Private Sub ultraExplorerBar1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        '*******************************************
        '  Novi hotkey sustav
        '*******************************************
        'Ako je forma MDI Child, i neaktivna onda ne reagiraj na event ovog gumba
        If Not Me.MdiParent Is Nothing AndAlso Not Me.MdiParent.ActiveMdiChild Is Me Then
            Exit Sub
        End If
        If (Me.userControlDataGridRADNIK.DataGrid.GridLoading) Then
            Exit Sub
        End If
        KeyDownEvents(sender, e)
    End Sub

    ''' <summary>
    ''' The tags set in AddExplorerBarTasks map to the handlers below, and an unknown or non-string
    ''' tag does nothing. The right mouse button never triggers an action, because of the
    ''' m_LastMouseDown check.
    ''' </summary>
    Private Sub ultraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs)
        
        'Ako je forma MDI Child, i neaktivna onda ne reagiraj na event ovog gumba
        If Not Me.MdiParent Is Nothing AndAlso Not Me.MdiParent.ActiveMdiChild Is Me Then
            Exit Sub
        End If
        If (Me.userControlDataGridRADNIK.DataGrid.GridLoading) Then
            Exit Sub
        End If

        If (m_LastMouseDown = Windows.Forms.MouseButtons.Left) Then
            Dim object_tag As Object = e.Item.Tag
            If TypeOf object_tag Is String Then
                Dim str_tag As String
                str_tag = CStr(object_tag)
                Select Case str_tag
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
        End If
    End Sub


    ''' <summary>
    ''' Opens the update dialog only when the grid has both an active row and an active cell;
    ''' otherwise the double-click does nothing.
    ''' </summary>
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        If (Me.userControlDataGridRADNIK.DataGrid.GridLoading) Then
            Exit Sub
        End If

        If (Not Me.userControlDataGridRADNIK.DataGrid.ActiveRow Is Nothing) AndAlso (Not Me.userControlDataGridRADNIK.DataGrid.ActiveCell Is Nothing) Then
            Update_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Attached twice, through Handles on the user control and through AddHandler on its inner grid
    ''' in Load. Delete runs the delete flow and then activates the first row. Enter selects in
    ''' select mode and otherwise updates, which matches the Update task text.
    ''' </summary>
    Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles userControlDataGridRADNIK.KeyDown

        If (Me.userControlDataGridRADNIK.DataGrid.GridLoading) Then
            Exit Sub
        End If

        If (e.KeyCode = Keys.Delete) Then
            Delete_Click(sender, e)
            DataGrid_SetFocus()
            'Potreban setfocus zbog bookmarka
        ElseIf (e.KeyCode = Keys.Enter) Then
            If (m_SelectRow) Then
                Select_Click(sender, e)
            Else
                Update_Click(sender, e)
                'Focus na listu
                Me.userControlDataGridRADNIK.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Form-level keys use the same table as the task bar built in Load.
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        KeyDownEvents(sender, e)
    End Sub
    '*******************************************************
    Private Sub KeyDownEvents(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        If (Me.userControlDataGridRADNIK.DataGrid.GridLoading) Then
            Exit Sub
        End If

        ' Insert alone inserts, and Ctrl+Insert copies the selected row. Any other modifier runs
        ' neither action, but focus still moves to the grid control.
        If (e.KeyCode = Keys.Insert) Then
            If (e.Modifiers = Keys.None) Then
                Insert_Click(sender, e)
            ElseIf (e.Modifiers = Keys.Control) Then
                InsertCopy_Click(sender, e)
            End If
                'Focus na listu
            Me.userControlDataGridRADNIK.Focus()
        ElseIf (e.KeyCode = Keys.F2) Then
            Update_Click(sender, e)
            'Focus na listu
            Me.userControlDataGridRADNIK.Focus()
        ElseIf (e.KeyCode = Keys.F4) Then
            Print(sender, e)
            DataGrid_SetFocus()
            'Potreban setfocus zbog bookmarka
        ElseIf (e.KeyCode = Keys.F12) Then
            ' SaveToExcel reads neither argument, so Nothing is passed for both.
            SaveToExcel(Nothing, Nothing)
            'Focus na listu
            Me.userControlDataGridRADNIK.Focus()
        End If

    End Sub


    ''' <summary>
    ''' Escape on a key-down message closes the form in both modes and is consumed. Other keys on
    ''' key-down messages go to the base implementation.
    ''' </summary>
    Protected Overloads Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If (msg.Msg = Win32.WM_KEYDOWN Or msg.Msg = Win32.WM_SYSKEYDOWN) Then

            Select Case keyData
                Case Keys.Escape
                    Close()
                    Return True
            End Select

            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
    End Function

    ''' <summary>
    ''' Activates the first row when the grid has rows. It is used after Delete and after Print.
    ''' </summary>
    Private Sub DataGrid_SetFocus()

        If (Me.userControlDataGridRADNIK.DataGrid.Rows.Count > 0) AndAlso (Not Me.userControlDataGridRADNIK.DataGrid.Rows(0) Is Nothing) Then
            Me.userControlDataGridRADNIK.DataGrid.Rows(0).Activate()
        End If

    End Sub

#End Region

#Region "Explorer Bar and Toolbar"


    '****************************************************************
    'svi tasks gumbovi za explorerBar
    Public Sub AddExplorerBarTasks(ByVal ultraExplorerBarExtern As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar)

        ' Each call builds two groups from scratch: Tasks, with Select, Insert, Copy, Update,
        ' Delete and Print, and an import/export group with the Excel export. Groups.Clear before
        ' AddRange makes repeated calls from Activated replace the items rather than duplicate
        ' them. The tags set here must match the Select Case in ultraExplorerBar1_ItemClick.
        Dim groupTasks As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        groupTasks = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        groupTasks.Text = m_Resources.GetString("Tasks")

        Dim itemSelect As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        itemSelect = New UltraExplorerBarItem
        itemSelect.Tag = "SEL"
        itemSelect.Text = m_Resources.GetString("toolSelect")
        ' The Select item is always created but is visible only in select mode, so the item order
        ' is the same in both modes.
        itemSelect.Visible = False
        groupTasks.Items.Add(itemSelect)
        If (m_SelectRow) Then
            itemSelect.Visible = True
            ' The image values index into imageListExplorerbar, which LoadDockManager assigns to
            ' the docked bar.
            itemSelect.Settings.AppearancesSmall.Appearance.Image = 4
            itemSelect.Settings.AppearancesLarge.Appearance.Image = 4
        End If

        Dim itemInsert As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        itemInsert = New UltraExplorerBarItem
        itemInsert.Tag = "INS"
        itemInsert.Text = "Insert" & " - " & m_Resources.GetString("toolInsert")
        groupTasks.Items.Add(itemInsert)
        itemInsert.Settings.AppearancesSmall.Appearance.Image = 0
        itemInsert.Settings.AppearancesLarge.Appearance.Image = 0

        Dim itemCopy As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        itemCopy = New UltraExplorerBarItem
        itemCopy.Tag = "ICO"
        itemCopy.Text = m_Resources.GetString("toolCopy")
        groupTasks.Items.Add(itemCopy)
        itemCopy.Settings.AppearancesSmall.Appearance.Image = 12
        itemCopy.Settings.AppearancesLarge.Appearance.Image = 12

        Dim itemUpdate As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        itemUpdate = New UltraExplorerBarItem
        itemUpdate.Tag = "UPD"
        ' The label follows DataGrid_KeyDown. In select mode Enter selects a row, so update is
        ' offered as F2; otherwise Enter updates.
        If (Me.WorkWithController.SelectRow) Then
            itemUpdate.Text = "F2" & " - " & m_Resources.GetString("toolUpdate")
        Else
            itemUpdate.Text = "Enter" & " - " & m_Resources.GetString("toolUpdate")
        End If
        
        groupTasks.Items.Add(itemUpdate)
        itemUpdate.Settings.AppearancesSmall.Appearance.Image = 1
        itemUpdate.Settings.AppearancesLarge.Appearance.Image = 1

        Dim itemDelete As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        itemDelete = New UltraExplorerBarItem
        itemDelete.Tag = "DLT"
        itemDelete.Text = "Delete" & " - " & m_Resources.GetString("toolDelete")
        groupTasks.Items.Add(itemDelete)
        itemDelete.Settings.AppearancesSmall.Appearance.Image = 2
        itemDelete.Settings.AppearancesLarge.Appearance.Image = 2

        Dim itemPrint As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        itemPrint = New UltraExplorerBarItem
        itemPrint.Tag = "PRN"
        itemPrint.Text = "F4" & " - " & m_Resources.GetString("toolPrint")
        groupTasks.Items.Add(itemPrint)
        itemPrint.Settings.AppearancesSmall.Appearance.Image = 5
        itemPrint.Settings.AppearancesLarge.Appearance.Image = 5


        '*******************
        '*******************
        Dim groupImportExport As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        groupImportExport = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        groupImportExport.Text = m_Resources.GetString("toolImportExport")

        Dim itemSaveExcel As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        itemSaveExcel = New UltraExplorerBarItem
        itemSaveExcel.Tag = "SAX"
        itemSaveExcel.Text = "F12" & " - " & m_Resources.GetString("toolSaveExcel")
        groupImportExport.Items.Add(itemSaveExcel)
        itemSaveExcel.Settings.AppearancesSmall.Appearance.Image = 8
        itemSaveExcel.Settings.AppearancesLarge.Appearance.Image = 8
        '*******************
        '*******************

        '*******************
        '*******************
        ultraExplorerBarExtern.Groups.Clear()
        ultraExplorerBarExtern.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {groupTasks, groupImportExport})
        ' Kept so that Activated can rebuild the same bar, and the last bar passed in replaces any
        ' earlier one.
        Me.ultraExplorerWorkWith = ultraExplorerBarExtern
    End Sub

    ''' <summary>
    ''' Rebuilds the tasks on every activation, picking up the current m_SelectRow and resource
    ''' texts. Before any bar has been built, it does nothing.
    ''' </summary>
    Private Sub RADNIKWorkWith_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        If Not Me.ultraExplorerWorkWith Is Nothing Then
            AddExplorerBarTasks(Me.ultraExplorerWorkWith)
        End If

    End Sub

#End Region

    Private Sub userControlDataGridRADNIK_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles userControlDataGridRADNIK.Load

    End Sub
End Class
