' Lists municipality rows in a read-only grid and opens OPCINAForm dialogs to insert, copy, update
' or delete them, with print preview, Excel export and two drill-downs into RADNIKWorkWith.
' Callers configure WorkWithController before the form loads. The Load handler copies its flags
' into fields, builds the task pane, sets up and fills the grid, and restores the saved column
' layout. Task-bar items, keys and double-clicks all lead to the same click methods. Those methods
' read the current row through GetSelectedRow and reload the grid through FillData. In select mode
' the chosen row is stored and the form closes instead.
Imports System.IO
Imports Infragistics.Win.UltraWinGrid
Imports Vallevan.Business
Imports Vallevan.Exception
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinDock
Imports Vallevan.Resources
Imports ValleVan
Imports ValleVan.Win
Imports ValleVan.Win.Controls
Imports VGBusinessFramework

Public Class OPCINAWorkWith
	''' <summary>
	''' Button of the last mouse press on the task bar. ItemClick acts only when this is Left, so
	''' right-clicking an item runs nothing. It starts as None, so an item activated before any
	''' press on the bar is ignored.
	''' </summary>
	Private m_LastMouseDown As Windows.Forms.MouseButtons
	' UPUTSTVO, KAKO UPOTREBLJAVATI WorkWith ekrane
	' **********************************************   
	' 1) OPCINAWorkWith unutar tvoje klase deklariraj objekt typea OPCINAWorkWith
	' eg:
	' Dim OPCINAWorkWith as New OPCINAWorkWith
	' 2) prije prikazivanja WorkWith ekrana definiraj koji filter
	' zelis
	' eg.
	' OPCINAWorkWith.WorkWithController.FillByMethod = "FillByFILTER1" 'Oznacava da ce se prilikom zapocinjanja WorkWith ekrana
	' izvrsiti funkcija OPCINAWorkWith.DataAccess.FillByFILTER1.
	' OPCINAWorkWith.WorkWithController.FillByRow = "ROWWITHVALUES"
	' Moras prije poziva definirati vrijednost za ROWWITHVALUES. OVDJE VODITI RACUNA, KOD DEFINIRANJA VRIJEDNOSTI ZA ROWWITHVALUES POSTUPAS NA SLIJEDECI NACIN:
	' ROWWITHVALUES = [WorkWithControllerInstance].GetRow([FillByMethod]).
	' Kao sto si primjetio prije smo rekli da ce se prije poziva definirati varijabla [FillByMethod]
	' eg.
	' OPCINAWorkWith.WorkWithController.FillByRow = {Row}, a {Row} mora izgledati:
	' PeldaRo.VSPZWorkWith.WorkWithController.GetRow("FillByVSSPROGRAMIZVJESCA")
	Private m_FrameworkDescription As String

	' FLAGOVI
	Private m_SelectRow As Boolean
	''' <summary>
	''' Copied from WorkWithController.AddTasks in Load. When True, LoadDockManager builds the
	''' docked task pane. Both constructors set it True on the controller, so a caller must turn it
	''' off after construction and before Load to get the other path.
	''' </summary>
	Private m_AddTasks As Boolean

	' ODABRANI DATAROW, INICIJALNO NEMA NISTA, PUNI SE U TOKU IZVRSAVANJA
	Private m_RowSelected As DataRow

	' DATAROW U KOJEM SU VRIJEDNOSTI PRIMARNIH KLJUCEVA SELEKTIRANOG REDA U GRIDU
	Private m_KeysRow As DataRow

	' STRING U KOJEM PISE IME FUNKCIJE PO KOJOJ SE NAPUNJUJE FORMA
	' POTREBNO ZBOG UCITAVANJA U NAPREDAK
	Private m_FillByMethod As String = ""

	' DATAROW NA OSNOVU KOJEG SE FILTRIRA NAPUNJEN WORKWITH
	Private m_FillByRow As DataRow

	' WORKWITHCONTROLLER je instanca objekta koja upravlja WWForma
	Private m_WorkWithController As New WorkWithController

	' RESURSE
	Private m_Resources As System.Resources.ResourceManager = ResourcesManager.Instance


    ''' <summary>
    ''' Default constructor: browse mode with the docked task pane. SelectRow is left as the
    ''' controller holds it.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        m_WorkWithController.AddTasks = True
    End Sub

    ''' <summary>
    ''' Constructor for choosing a row. With bSelectMode True, Load shows the Select task and
    ''' double-click or Enter returns a row, instead of opening the update dialog.
    ''' </summary>
    Public Sub New(ByVal bSelectMode As Boolean)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        m_WorkWithController.AddTasks = True
        ' Load reads the flag back from the controller, not from a field, so a later change on the
        ' controller before Load still wins.
        m_WorkWithController.SelectRow = bSelectMode
    End Sub


    ''' <summary>
    ''' Replacing the controller after construction discards the AddTasks and SelectRow values set
    ''' by the constructors, unless the new controller carries its own.
    ''' </summary>
    Public Property [WorkWithController]() As WorkWithController
        Get
            Return Me.m_WorkWithController
        End Get
        Set(ByVal value As WorkWithController)
            Me.m_WorkWithController = value
        End Set
    End Property

    ''' <summary>
    ''' Set by SelectRowEvent to the grid row the user picked, so a caller can read it after
    ''' ShowDialog returns. It stays Nothing if the form closes without a selection.
    ''' </summary>
    Public Overridable Property RowSelected() As System.Data.DataRow
        Get
            Return m_RowSelected
        End Get
        Set(ByVal Value As DataRow)
            m_RowSelected = Value
        End Set
    End Property

    ''' <summary>
    ''' Order matters here. The flags must be copied before the task bars are built, because
    ''' AddExplorerBarTasks reads m_SelectRow. The grid must be configured before FillData, and the
    ''' saved layout is applied after the fill so it acts on the loaded columns.
    ''' </summary>
    Private Sub OPCINAWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The form stays minimized while the grid is configured and filled. The final window state
        ' is set at the end of this handler.
        Me.WindowState = Windows.Forms.FormWindowState.Minimized

        ' UCITAJ FLAGOVE
        m_SelectRow = Me.WorkWithController.SelectRow
        m_AddTasks = Me.WorkWithController.AddTasks
        m_FillByMethod = Me.WorkWithController.FillByMethod
        m_FillByRow = Me.WorkWithController.FillByRow

        ' Without the docked pane a bar is still created and given the tasks and handlers. This
        ' one also gets KeyDown, so the shortcuts in KeyDownEvents work from it.
        If Not m_AddTasks Then
            Dim ultraExplorerBar1 As UltraExplorerBar = New UltraExplorerBar
            AddHandler ultraExplorerBar1.ItemClick, New ItemClickEventHandler(AddressOf ultraExplorerBar1_ItemClick)
            AddHandler ultraExplorerBar1.MouseDown, New MouseEventHandler(AddressOf ultraExplorerBar1_MouseDown)
            AddHandler ultraExplorerBar1.KeyDown, New KeyEventHandler(AddressOf ultraExplorerBar1_KeyDown)
            Me.AddExplorerBarTasks(ultraExplorerBar1)
        End If

        ' Returns at once unless m_AddTasks is True.
        LoadDockManager()

        ' Used as the caption of every message box shown by ShowMessage.
        m_FrameworkDescription = "Općine"

        ' Only one double-click handler is attached. In select mode a double-click returns the
        ' row; otherwise it opens the update dialog.
        If m_SelectRow Then
            Me.Text = "  Općine: " + m_Resources.GetString("Select")
            AddHandler Me.userControlDataGridOPCINA.DataGrid.DoubleClickRow, New DoubleClickRowEventHandler(AddressOf Select_Double_Click)
        Else
            Me.Text = "  Općine"
            AddHandler Me.userControlDataGridOPCINA.DataGrid.DoubleClickRow, New DoubleClickRowEventHandler(AddressOf DataGrid_DoubleClickRow)
        End If


        AddHandler userControlDataGridOPCINA.DataGrid.KeyDown, New KeyEventHandler(AddressOf DataGrid_KeyDown)

        ' DATAGRID
        Me.userControlDataGridOPCINA.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        ' The grid is read-only. All changes go through the OPCINAForm dialogs, and the grid is
        ' refilled after each one.
        Me.userControlDataGridOPCINA.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridOPCINA.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.userControlDataGridOPCINA.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        ' The filter row set up here is the target of EnterEditModeOnFilter in select mode.
        Me.userControlDataGridOPCINA.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.userControlDataGridOPCINA.DataGrid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow

        Me.userControlDataGridOPCINA.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Horizontal

        Dim i As Integer
        ' Every band past the first is hidden, so only top-level rows show. With a single band the
        ' loop does not run.
        For i = 1 To Me.userControlDataGridOPCINA.DataGrid.DisplayLayout.Bands.Count - 1
            Me.userControlDataGridOPCINA.DataGrid.DisplayLayout.Bands(i).Hidden = True
        Next


        FillData()


        ' BeginInvoke queues the focus work until after Load returns, once the grid is shown and
        ' filled. An exception from queuing, for example when the grid has no window handle yet,
        ' is swallowed, and the form opens without focus set.
        Try
            If m_SelectRow Then
                Me.userControlDataGridOPCINA.DataGrid.BeginInvoke(New MethodInvoker(AddressOf EnterEditModeOnFilter))
            Else
                Me.userControlDataGridOPCINA.DataGrid.BeginInvoke(New MethodInvoker(AddressOf SelectFirstRowInGrid))
            End If
        Catch ex As System.Exception

        End Try

        ' A saved layout file replaces the column sizes and order of the current layout. With no
        ' file, columns are auto-sized to the rows just loaded.
        UcitajGridLayout()

        ' A picker opens as a normal fixed tool window. The browse screen opens maximized.
        If m_WorkWithController.SelectRow Then
            Me.WindowState = Windows.Forms.FormWindowState.Normal
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedToolWindow
        Else
            Me.WindowState = Windows.Forms.FormWindowState.Maximized
        End If

    End Sub

    ''' <summary>
    ''' Puts the caret in the first cell of the filter row, so the user can type filter text as soon
    ''' as the picker opens. After entering edit mode, the BelowCell action is performed.
    ''' </summary>
    Private Sub EnterEditModeOnFilter()
        ' UZETO IZ MOD-A, RADI
        Me.userControlDataGridOPCINA.DataGrid.Focus()
        Me.userControlDataGridOPCINA.DataGrid.ActiveCell = Me.userControlDataGridOPCINA.DataGrid.Rows.FilterRow.Cells(0)
        Me.userControlDataGridOPCINA.DataGrid.PerformAction(UltraGridAction.EnterEditMode, False, False)
        Me.userControlDataGridOPCINA.DataGrid.PerformAction(UltraGridAction.BelowCell, False, False)
    End Sub


    ''' <summary>
    ''' Activates and selects the first data row. GetRow returns Nothing on an empty grid, and the
    ''' check skips selection in that case.
    ''' </summary>
    Private Sub SelectFirstRowInGrid()
        Me.userControlDataGridOPCINA.DataGrid.Focus()
        Me.userControlDataGridOPCINA.DataGrid.PerformAction(UltraGridAction.FirstRowInGrid, False, False)
        Me.userControlDataGridOPCINA.DataGrid.ActiveRow = Me.userControlDataGridOPCINA.DataGrid.GetRow(ChildRow.First)
        If Not Me.userControlDataGridOPCINA.DataGrid.ActiveRow Is Nothing Then
            Me.userControlDataGridOPCINA.DataGrid.ActiveRow.Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Filters are cleared before the layout is saved, so the typed filter is not written into
    ''' OPCINA.lyt and reapplied on the next open.
    ''' </summary>
    Private Sub OPCINAWorkWith_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        MakniFilter()
        SnimiGridLayout()
        ' A modeless instance is an MDI child of frmMain. Closing clears that form's
        ' m_bPrikazanoOPCINA flag for this screen. Modal instances opened with ShowDialog have no
        ' MDI parent and skip this.
        If Not Me.Modal Then
            CType(Me.MdiParent, frmMain).m_bPrikazanoOPCINA = False
        End If
        

    End Sub

    ''' <summary>
    ''' Reads OPCINA.lyt from the application folder and returns, so a saved layout always takes
    ''' precedence over auto-sizing. Any failure, including a file that can't be read, is swallowed
    ''' and leaves the grid as it stands.
    ''' </summary>
    Private Sub UcitajGridLayout()
        Try
            If File.Exists(Application.StartupPath + "\OPCINA.lyt") Then
                Using oReader As New System.IO.FileStream(Application.StartupPath + "\OPCINA.lyt", FileMode.Open, FileAccess.Read)
                    oReader.Seek(0, SeekOrigin.Begin)
                    Me.userControlDataGridOPCINA.DataGrid.DisplayLayout.Load(oReader)
                End Using
                Exit Sub
            End If

            ' Fallback when no file exists: each first-band column is sized to fit its header and
            ' the visible rows.
            Dim oenumColumn As ColumnEnumerator = Me.userControlDataGridOPCINA.DataGrid.DisplayLayout.Bands(0).Columns.GetEnumerator
            Dim oColumn As UltraGridColumn

            While oenumColumn.MoveNext()
                oColumn = oenumColumn.Current
                oColumn.PerformAutoResize(PerformAutoSizeType.VisibleRows, True)
            End While


        Catch ex As System.Exception

        End Try

    End Sub

    ''' <summary>
    ''' FileMode.Create overwrites any earlier layout. PropertyCategories.All stores every layout
    ''' category. Failures, for example a read-only application folder, are ignored so closing is
    ''' never blocked.
    ''' </summary>
    Private Sub SnimiGridLayout()
        Try
            Using oWriter As New System.IO.FileStream(Application.StartupPath + "\OPCINA.lyt", FileMode.Create)
                oWriter.Seek(0, SeekOrigin.Begin)
                Me.userControlDataGridOPCINA.DataGrid.DisplayLayout.Save(oWriter, PropertyCategories.All)
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears the column filters of every band, not only the visible first band.
    ''' </summary>
    Private Sub MakniFilter()
        Dim oBand As UltraGridBand
        Dim oenumBands As BandEnumerator = Me.userControlDataGridOPCINA.DataGrid.DisplayLayout.Bands.GetEnumerator

        While oenumBands.MoveNext
            oBand = oenumBands.Current
            oBand.ColumnFilters.ClearAllFilters()
        End While

    End Sub

	''' <summary>
	''' Builds the right-docked task pane as a chain: explorer bar, then control pane, then tab
	''' group pane, then dock area. The area is added to ultraDockManager1 as its only dock area.
	''' </summary>
	Private Sub LoadDockManager()
		If m_AddTasks Then


			' I add the tasks just in the WWForm   e.g Task Insert, Update ...
			' First I add new DockControlPane with container 
			' UltraExplorerBar and custom events ( actions Insert, Update, Delete, PrintPreview ...)
			' I add the Pane section only for the Tasks
			Me.SuspendLayout()

			' Make the Pane just for Tasks
			' 1.) UltraExplorerBar for Tasks
			' 2.) DockableControlPane to add UltraExplorerBar
			' 3.) DockableGroupPane to add DockableControlPane
			' 4.) DockAreaPane to add DockableGroupPane
			' 5.) Add to DockManager UltraExplorerBar

			' 1.) UltraExplorerBar for Tasks
			Dim ultraExplorerBar1 As UltraExplorerBar = New UltraExplorerBar
            ' The Image indexes assigned in AddExplorerBarTasks refer to this image list.
            ultraExplorerBar1.ImageListLarge = Me.imageListExplorerbar
            ultraExplorerBar1.ImageListSmall = Me.imageListExplorerbar
            ultraExplorerBar1.Name = "ultraExplorerBar1"

			' 2.) DockableControlPane to add UltraExplorerBar
			Dim dockableControlPane2 As DockableControlPane = New DockableControlPane("explorerbar2", "Akcije", ultraExplorerBar1)

			' 3.) DockableGroupPane to add DockableControlPane
			Dim dockableGroupPane1 As DockableGroupPane = New DockableGroupPane
			dockableGroupPane1.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.TabGroup
			dockableGroupPane1.Panes.Add(dockableControlPane2)
			dockableGroupPane1.Size = New System.Drawing.Size(189, 521)

			' 4.) DockAreaPane to add DockableGroupPane
            Dim dockAreaPane1 As DockAreaPane = New DockAreaPane(DockedLocation.DockedRight)
			dockAreaPane1.Panes.Add(dockableGroupPane1)
			dockAreaPane1.Size = New System.Drawing.Size(194, 521)

			' 5.) Add to DockManager UltraExplorerBar
			' We add at DockAreaPane collection, just one DockAreaPane.
            Me.ultraDockManager1.DockAreas.Add(dockAreaPane1)
            ultraExplorerBar1.Dock = System.Windows.Forms.DockStyle.Fill
            ultraExplorerBar1.Visible = True

            ' Dragging is turned off on the new area, and again below through DockAreas(0), so the
            ' task pane cannot be undocked or moved.
            dockAreaPane1.DefaultPaneSettings.AllowDragging = Infragistics.Win.DefaultableBoolean.False

			' I add TASKS
			Me.AddExplorerBarTasks(ultraExplorerBar1)
            AddHandler ultraExplorerBar1.ItemClick, New ItemClickEventHandler(AddressOf ultraExplorerBar1_ItemClick)
            AddHandler ultraExplorerBar1.MouseDown, New MouseEventHandler(AddressOf ultraExplorerBar1_MouseDown)
            Me.ultraDockManager1.DockAreas.Item(0).DefaultPaneSettings.AllowDragging = Infragistics.Win.DefaultableBoolean.False
			Me.ResumeLayout()
		End If
	End Sub

	''' <summary>
	''' Opens a modal insert dialog, then refills the grid so the new row shows. ForeignKeys
	''' receives the caller's FillByRow, which is Nothing unless a caller supplied one.
	''' </summary>
	Private Sub Insert_Click(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim OPCINAForm As New OPCINAForm()
		OPCINAForm.OPCINAController = New OPCINAController
		OPCINAForm.OPCINAController.Mode = VallevanMode.Insert

		' BITNO, DEFINISI FOREIGNKEYS KOJI SE KORISTI U PROCESIRANJU 
		OPCINAForm.OPCINAController.ForeignKeys = m_FillByRow

		OPCINAForm.ShowDialog()
		OPCINAForm.Dispose()
		Me.Refresh()
		FillData()
	End Sub

	''' <summary>
	''' Insert that starts from a copy of the selected row. CopyRows with KeysRow tells the
	''' controller which row to copy. Nothing opens if no row is selected.
	''' </summary>
	Private Sub InsertCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs)
		If (GetSelectedRow()) Then
			Dim OPCINAForm As New OPCINAForm()
			OPCINAForm.OPCINAController = New OPCINAController
			OPCINAForm.OPCINAController.Mode = VallevanMode.Insert

			' BITNO, DEFINISI FOREIGNKEYS KOJI SE KORISTI U PROCESIRANJU 
			OPCINAForm.OPCINAController.ForeignKeys = m_FillByRow

			OPCINAForm.OPCINAController.CopyRows = True
			OPCINAForm.OPCINAController.KeysRow = m_KeysRow
			OPCINAForm.ShowDialog()
			OPCINAForm.Dispose()
			Me.Refresh()
			FillData()
		End If
	End Sub

	''' <summary>
	''' The grid is refilled even when no row was selected and no dialog opened.
	''' </summary>
	Private Sub Update_Click(ByVal sender As Object, ByVal e As System.EventArgs)
		If (GetSelectedRow()) Then
			Dim OPCINAForm As New OPCINAForm()
			OPCINAForm.OPCINAController = New OPCINAController
			OPCINAForm.OPCINAController.Mode = VallevanMode.Update
			OPCINAForm.OPCINAController.KeysRow = m_KeysRow
			OPCINAForm.ShowDialog()
			OPCINAForm.Dispose()
		End If
		Me.Refresh()
		FillData()
	End Sub

	''' <summary>
	''' The delete dialog works from the keys of the selected row, the same way the update dialog
	''' does. The refill afterwards drops the deleted row from the grid.
	''' </summary>
	Private Sub Delete_Click(ByVal sender As Object, ByVal e As System.EventArgs)
		If (GetSelectedRow()) Then
			Dim OPCINAForm As New OPCINAForm
			OPCINAForm.OPCINAController = New OPCINAController
			OPCINAForm.OPCINAController.Mode = VallevanMode.Delete
			OPCINAForm.OPCINAController.KeysRow = m_KeysRow
			OPCINAForm.ShowDialog()
			OPCINAForm.Dispose()
		End If
		Me.Refresh()
		FillData()
	End Sub

	''' <summary>
	''' The REF task fills with FillByPage True. FIL, below, fills with FillByPage False. Each sets
	''' the flag on the grid before calling FillData.
	''' </summary>
	Private Sub Refresh_Click(ByVal sender As Object, ByVal e As System.EventArgs)
		Me.userControlDataGridOPCINA.DataGrid.FillByPage = True
		FillData()
	End Sub

    Private Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.userControlDataGridOPCINA.DataGrid.FillByPage = False
        FillData()
    End Sub

    ''' <summary>
    ''' The Select task, the select-mode double-click and Enter in select mode all end in
    ''' SelectRowEvent.
    ''' </summary>
    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectRowEvent()
    End Sub

    Private Sub Select_Double_Click(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        SelectRowEvent()
    End Sub

    ''' <summary>
    ''' Closing runs OPCINAWorkWith_Closing, which saves the layout.
    ''' </summary>
    Private Sub Close_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' On success m_KeysRow holds the current row, and the calling click method uses it.
    ''' CurrentRowIndex indexes the grid's DataView, so the row matches what the user sees after
    ''' sorting or filtering. On failure m_KeysRow keeps its previous value.
    ''' </summary>
    Private Function GetSelectedRow() As Boolean
        Dim nIndex As Integer
        nIndex = Me.userControlDataGridOPCINA.DataGrid.CurrentRowIndex
        If nIndex <> -1 Then ' Neki row je selektiran
            ' Postupak OPCINAZA IS:
            ' Postoje u biti dva objekta, jedan je OPCINAZADataAccess.OPCINAZARow
            ' a drugi je PeldaRo.OPCINAZARow. OPCINAZADataAccess.OPCINAZARow specificira
            ' samo strukturu.
            ' OPCINAZARow koristi se u proceduri procesiranja(  Update ili Delete)
            ' Nju cemo vratiti globalnoj proceduri (Update_Click i Delete_Click)
            m_KeysRow = Me.userControlDataGridOPCINA.DataView(nIndex).Row
            ' The whole grid row is kept, not a copy of its key columns.
            Return True

        Else
            'mora se selektirati barem jedn row
            SelectFirstRowInGrid()
            ' The first row is activated before the message, so repeating the action goes through
            ' unless the grid is empty.
            ShowMessage(m_Resources.GetString("NoRowSelected"))
            Return False
        End If
    End Function


    ''' <summary>
    ''' Overridable, so a derived screen can fill in another way. The grid is always filled with its
    ''' "Fill" method. Only Vallevan.Exception is shown to the user; other exceptions propagate to
    ''' the caller.
    ''' </summary>
    Public Overridable Sub FillData()
        Try

            ' PA ISPUNIMO
            Me.userControlDataGridOPCINA.FillMethod = "Fill"
            Me.userControlDataGridOPCINA.Fill()

        Catch oEx As Vallevan.Exception
            ShowMessage(oEx.Message)
        End Try
    End Sub
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
        If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return m_FillByRow.Item(fieldSuperTypeName)
        Else
            Return m_FillByRow.Item(fieldName)
        End If
    End Function

    ''' <summary>
    ''' Select-mode counterpart of GetSelectedRow. It hands the current row to the caller through
    ''' both the controller's FormState and RowSelected, then closes. With no current row it only
    ''' shows a message and the form stays open.
    ''' </summary>
    Private Sub SelectRowEvent()
        Dim nIndex As Integer
        nIndex = Me.userControlDataGridOPCINA.DataGrid.CurrentRowIndex

        If nIndex <> -1 Then ' Neki row je selektiran

            ' Postupak OPCINAZA IS:
            ' Postoje u biti dva objekta, jedan je OPCINAZADataAccess.OPCINAZARow
            ' a drugi je PeldaRo.OPCINAZARow. OPCINAZADataAccess.OPCINAZARow specificira
            ' samo strukturu.
            ' OPCINAZARow koristi se u proceduri procesiranja(  Update ili Delete)
            ' Nju cemo vratiti globalnoj proceduri (Update_Click i Delete_Click)

            Dim oKeysRow As DataRow = Me.userControlDataGridOPCINA.DataView(nIndex).Row
            ' Get the formState and put the keys row into the. 
            ' THE FOLLOWING ROW MUST CONTAIN THE KEYS OF THE FILLED ROW
            Dim fState As FormState = Me.WorkWithController.FormState
            fState.KeysRow = oKeysRow

            m_RowSelected = oKeysRow
            Me.Close()

        Else
            'mora se selektirati barem jedn row
            ShowMessage(m_Resources.GetString("NoRowSelected"))
        End If
    End Sub

    ''' <summary>
    ''' Print preview of the grid as currently sorted and filtered.
    ''' </summary>
    Private Sub Print(ByVal sender As Object, ByVal e As EventArgs)
        Me.userControlDataGridOPCINA.DataGrid.PrintPreview()
    End Sub

    ''' <summary>
    ''' Writes the grid to an .xls file the user chooses, then opens that file in the program
    ''' registered for it. Cancel skips both steps. The dialog is disposed on both paths.
    ''' </summary>
    Private Sub SaveToExcel(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim SaveFileDialog1 As New SaveFileDialog
        SaveFileDialog1.DefaultExt = "xls"
        SaveFileDialog1.Filter = "Excel file (*.xls)|*.xls"

        If (SaveFileDialog1.ShowDialog() = DialogResult.OK) Then
            'EXPORT DATA TO EXCEL
            Dim objExporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
            objExporter.Export(Me.userControlDataGridOPCINA.DataGrid, SaveFileDialog1.FileName)

            'OPEN EXCEL APPLICATION
            Diagnostics.Process.Start(SaveFileDialog1.FileName)
        End If
        SaveFileDialog1.Dispose()
    End Sub

    ''' <summary>
    ''' All user messages share one caption and the information icon.
    ''' </summary>
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


    Private Sub ultraExplorerBar1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Me.m_LastMouseDown = e.Button
    End Sub

    ''' <summary>
    ''' In an MDI window, keys are handled only when this form is the active child, so a background
    ''' work-with screen does not react. Keys are also ignored while the grid is loading.
    ''' </summary>
    Private Sub ultraExplorerBar1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If Not Me.MdiParent Is Nothing AndAlso Not System.Object.ReferenceEquals(Me.MdiParent.ActiveMdiChild, Me) Then Exit Sub
        If Me.userControlDataGridOPCINA.DataGrid.GridLoading Then Exit Sub
        KeyDownEvents(sender, e)
    End Sub

	''' <summary>
	''' The same guards as KeyDown apply. The tag strings set in AddExplorerBarTasks select the
	''' action, so a tag must match a Case here exactly. Unknown tags and non-string tags do
	''' nothing.
	''' </summary>
	Private Sub ultraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs)
		If Not Me.MdiParent Is Nothing AndAlso Not System.Object.ReferenceEquals(Me.MdiParent.ActiveMdiChild, Me) Then Exit Sub
		If Me.userControlDataGridOPCINA.DataGrid.GridLoading Then Exit Sub

		' The tag is defined when we create the tasks
		If m_LastMouseDown = MouseButtons.Left AndAlso TypeOf e.Item.Tag Is String Then
			Dim tag As String = CType(e.Item.Tag, String)

			Select Case tag

                Case "DLT" : Delete_Click(sender, e)
                Case "UPD" : Update_Click(sender, e)
                Case "INS" : Insert_Click(sender, e)
                Case "ICO" : InsertCopy_Click(sender, e)
                Case "REF" : Refresh_Click(sender, e)
                Case "FIL" : FillAll(sender, e)
                Case "SEL" : Select_Click(sender, e)
                Case "CLS" : Close_Click(sender, e)
                Case "PRN" : Print(sender, e)
                Case "SAX"
                    SaveToExcel(sender, e)


                ' Opens RADNIKWorkWith filtered by the selected row through
                ' FillByOPCINASTANOVANJAIDOPCINE.
                Case "RADNIK"
                    ' DA LI JE ITEM SELECTIRAN O SELECIRAJ, AKO NIJE PRIJAVI
                    If GetSelectedRow() Then
                        ' The selected row itself becomes the other screen's FillByRow.
                        Dim oRADNIKWorkWith1 As New RADNIKWorkWith
                        oRADNIKWorkWith1.WorkWithController.FillByMethod = "FillByOPCINASTANOVANJAIDOPCINE"
                        oRADNIKWorkWith1.WorkWithController.FillByRow = m_KeysRow

                        ' TU SE SET DESCRIPTION TOLLTIP OVOG WW-a
                        If m_KeysRow.Table.Columns.Contains("IDOPCINE") Then m_KeysRow.Table.Columns("IDOPCINE").ExtendedProperties.Item("AddColumnName") = "OPCINASTANOVANJAIDOPCINE"
                        ' The AddColumnName extended property gives each column here a name with
                        ' the OPCINASTANOVANJA prefix. The properties live on the grid's shared
                        ' DataTable, so they persist for later drill-downs until overwritten.
                        If m_KeysRow.Table.Columns.Contains("NAZIVOPCINE") Then m_KeysRow.Table.Columns("NAZIVOPCINE").ExtendedProperties.Item("AddColumnName") = "OPCINASTANOVANJANAZIVOPCINE"
                        If m_KeysRow.Table.Columns.Contains("PRIREZ") Then m_KeysRow.Table.Columns("PRIREZ").ExtendedProperties.Item("AddColumnName") = "OPCINASTANOVANJAPRIREZ"
                        If m_KeysRow.Table.Columns.Contains("VBDIOPCINA") Then m_KeysRow.Table.Columns("VBDIOPCINA").ExtendedProperties.Item("AddColumnName") = "OPCINASTANOVANJAVBDIOPCINA"
                        If m_KeysRow.Table.Columns.Contains("ZRNOPCINA") Then m_KeysRow.Table.Columns("ZRNOPCINA").ExtendedProperties.Item("AddColumnName") = "OPCINASTANOVANJAZRNOPCINA"


                        If Not MdiParent Is Nothing Then
                            oRADNIKWorkWith1.MdiParent = Me.MdiParent
                            ' A modeless employee screen is added to the MDI parent's Site
                            ' container if the parent is sited. Without a parent,
                            ' the screen opens modal with its own task pane.
                            If Me.MdiParent.Site IsNot Nothing Then Me.MdiParent.Site.Container.Add(oRADNIKWorkWith1)
                            ' Shown modeless in the same MDI parent, so control returns here at
                            ' once and both screens stay open.
                            oRADNIKWorkWith1.Show()
                        Else
                            ' Without an MDI parent the child screen is modal and is disposed as
                            ' soon as it closes.
                            oRADNIKWorkWith1.WorkWithController.AddTasks = True
                            oRADNIKWorkWith1.ShowDialog()
                            oRADNIKWorkWith1.Dispose()
                        End If

                    End If

                ' Second drill-down: same pattern with FillByOPCINARADAIDOPCINE and the OPCINARADA
                ' prefix.
                Case "RADNIK1"
                    If GetSelectedRow() Then
                        Dim oRADNIKWorkWith1 As New RADNIKWorkWith
                        oRADNIKWorkWith1.WorkWithController.FillByMethod = "FillByOPCINARADAIDOPCINE"
                        oRADNIKWorkWith1.WorkWithController.FillByRow = m_KeysRow

                        ' TU SE SET DESCRIPTION TOLLTIP OVOG WW-a
                        If m_KeysRow.Table.Columns.Contains("IDOPCINE") Then m_KeysRow.Table.Columns("IDOPCINE").ExtendedProperties.Item("AddColumnName") = "OPCINARADAIDOPCINE"
                        If m_KeysRow.Table.Columns.Contains("NAZIVOPCINE") Then m_KeysRow.Table.Columns("NAZIVOPCINE").ExtendedProperties.Item("AddColumnName") = "OPCINARADANAZIVOPCINE"
                        ' PRIREZ, VBDIOPCINA and ZRNOPCINA have no OPCINARADA name. Their
                        ' AddColumnName, left behind by an earlier RADNIK click on the same table,
                        ' is removed, so the child screen receives only the two mapped columns.
                        If m_KeysRow.Table.Columns.Contains("PRIREZ") Then m_KeysRow.Table.Columns("PRIREZ").ExtendedProperties.Remove("AddColumnName")
                        If m_KeysRow.Table.Columns.Contains("VBDIOPCINA") Then m_KeysRow.Table.Columns("VBDIOPCINA").ExtendedProperties.Remove("AddColumnName")
                        If m_KeysRow.Table.Columns.Contains("ZRNOPCINA") Then m_KeysRow.Table.Columns("ZRNOPCINA").ExtendedProperties.Remove("AddColumnName")

                        If Not MdiParent Is Nothing Then
                            oRADNIKWorkWith1.MdiParent = Me.MdiParent
                            If Me.MdiParent.Site IsNot Nothing Then Me.MdiParent.Site.Container.Add(oRADNIKWorkWith1)
                            oRADNIKWorkWith1.Show()
                        Else
                            oRADNIKWorkWith1.WorkWithController.AddTasks = True
                            oRADNIKWorkWith1.ShowDialog()
                            oRADNIKWorkWith1.Dispose()
                        End If
                    End If

            End Select

        End If
	End Sub

	''' <summary>
	''' Browse-mode double-click opens the update dialog. It needs both an active row and an active
	''' cell, so a double-click that leaves either unset does nothing.
	''' </summary>
	Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)

		' Ako dodje do dvostrukog klika na grid, i ako nije loading, treba na neku kolonu kliknuti

		If userControlDataGridOPCINA.DataGrid.GridLoading Then Exit Sub
        If Not Me.userControlDataGridOPCINA.DataGrid.ActiveRow Is Nothing AndAlso Not Me.userControlDataGridOPCINA.DataGrid.ActiveCell Is Nothing Then
            Update_Click(sender, e)
        End If

	End Sub

	''' <summary>
	''' Grid keys: Delete opens the delete dialog, then activates the first row, since the earlier
	''' row may be gone. Enter picks the row in select mode and otherwise opens the update dialog.
	''' </summary>
	Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)


		If userControlDataGridOPCINA.DataGrid.GridLoading Then Exit Sub

		If e.KeyCode = Keys.Delete Then

			Delete_Click(sender, e)
			DataGrid_SetFocus()

		ElseIf e.KeyCode = Keys.Enter Then

			If m_SelectRow Then
				Select_Click(sender, e)
			Else
				Update_Click(sender, e)
				Me.userControlDataGridOPCINA.Focus()
			End If
		End If
	End Sub

	Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
		KeyDownEvents(sender, e)
	End Sub


    ''' <summary>
    ''' Shared shortcut handler. Insert opens a new row, Ctrl+Insert a copy of the selected row, F2
    ''' update, F4 print preview and F12 Excel export. Insert with any other modifier does nothing
    ''' but still moves focus to the grid control.
    ''' </summary>
    Private Sub KeyDownEvents(ByVal sender As Object, ByVal e As KeyEventArgs)
        If userControlDataGridOPCINA.DataGrid.GridLoading Then Exit Sub


        If e.KeyCode = Keys.Insert Then
            If e.Modifiers = Keys.None Then
                ' Insert
                Insert_Click(sender, e)
            ElseIf e.Modifiers = Keys.Control Then
                ' ctrl+Insert
                InsertCopy_Click(sender, e)
            End If
            Me.userControlDataGridOPCINA.Focus()
        ElseIf e.KeyCode = Keys.F2 Then
            ' F2      
            Update_Click(sender, e)
            Me.userControlDataGridOPCINA.Focus()

        ElseIf e.KeyCode = Keys.F4 Then
            ' F4
            Print(sender, e)
            Me.DataGrid_SetFocus()

        ElseIf e.KeyCode = Keys.F12 Then
            'F12
            SaveToExcel(Nothing, Nothing)
            Me.userControlDataGridOPCINA.Focus()

        End If

    End Sub

	''' <summary>
	''' Escape is caught here, before the focused control sees it, and closes the form. True marks
	''' the key as handled. Other keys go to the base implementation.
	''' </summary>
	Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
		If ((msg.Msg = Win32.WM_KEYDOWN) Or (msg.Msg = Win32.WM_SYSKEYDOWN)) Then

			Select Case keyData

				Case Keys.Escape
					Me.Close()
					Return True

			End Select

			Return MyBase.ProcessCmdKey(msg, keyData)
		End If
	End Function

	''' <summary>
	''' Activates the first row when the grid has any rows. An empty grid is left unchanged.
	''' </summary>
	Private Sub DataGrid_SetFocus()
		If Me.userControlDataGridOPCINA.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridOPCINA.DataGrid.Rows(0) Is Nothing Then
			Me.userControlDataGridOPCINA.DataGrid.Rows(0).Activate()
		End If
	End Sub


	''' <summary>
	''' Builds two groups, the CRUD and print tasks and the Excel export, and replaces any groups
	''' already on the given bar. Each item's Tag is the code ultraExplorerBar1_ItemClick switches
	''' on. The Image numbers index the bar's image list.
	''' </summary>
	Public Sub AddExplorerBarTasks(ByVal ultraExplorerBarExtern As UltraExplorerBar)
		' I add explorerBar

		' Definiraj grupu
		Dim ultraExplorerBarGroupTasks As UltraExplorerBarGroup = New UltraExplorerBarGroup
		ultraExplorerBarGroupTasks.Text = m_Resources.GetString("Tasks")

		' Definiraj custom task Select
		Dim ultraExplorerBarTaskSELECT As UltraExplorerBarItem = New UltraExplorerBarItem
		ultraExplorerBarTaskSELECT.Tag = "SEL"
		ultraExplorerBarTaskSELECT.Text = m_Resources.GetString("toolSelect")
		' The Select item is always added but stays hidden unless the screen is in select mode.
		ultraExplorerBarTaskSELECT.Visible = False	' OVO JE UVIJEK NEVIDLJIVO A MODIFICIRA SE KOD SELECT WW-a NIZE U CODU

		ultraExplorerBarGroupTasks.Items.Add(ultraExplorerBarTaskSELECT)
		If (m_SelectRow) Then
			ultraExplorerBarTaskSELECT.Visible = True
			ultraExplorerBarTaskSELECT.Settings.AppearancesSmall.Appearance.Image = 4
			ultraExplorerBarTaskSELECT.Settings.AppearancesLarge.Appearance.Image = 4
		End If

		Dim ultraExplorerBarTaskINSERT As UltraExplorerBarItem = New UltraExplorerBarItem
		ultraExplorerBarTaskINSERT.Tag = "INS"
		ultraExplorerBarTaskINSERT.Text = "Insert - " + m_Resources.GetString("toolInsert")
		ultraExplorerBarGroupTasks.Items.Add(ultraExplorerBarTaskINSERT)
		ultraExplorerBarTaskINSERT.Settings.AppearancesSmall.Appearance.Image = 0
		ultraExplorerBarTaskINSERT.Settings.AppearancesLarge.Appearance.Image = 0

		' Definiraj custom task CopyInsert
		Dim ultraExplorerBarTaskCopyINSERT As UltraExplorerBarItem = New UltraExplorerBarItem
		ultraExplorerBarTaskCopyINSERT.Tag = "ICO"
		ultraExplorerBarTaskCopyINSERT.Text = m_Resources.GetString("toolCopy")
		ultraExplorerBarGroupTasks.Items.Add(ultraExplorerBarTaskCopyINSERT)
		ultraExplorerBarTaskCopyINSERT.Settings.AppearancesSmall.Appearance.Image = 12
		ultraExplorerBarTaskCopyINSERT.Settings.AppearancesLarge.Appearance.Image = 12

		' Definiraj custom task Update
		Dim ultraExplorerBarTaskUPDATE As UltraExplorerBarItem = New UltraExplorerBarItem
		ultraExplorerBarTaskUPDATE.Tag = "UPD"
        ' The label follows DataGrid_KeyDown. In select mode Enter picks the row, so F2 is the
        ' update key; in browse mode Enter itself opens the update dialog.
        If Me.WorkWithController.SelectRow Then
            ultraExplorerBarTaskUPDATE.Text = "F2 - " + m_Resources.GetString("toolUpdate")
        Else
            ultraExplorerBarTaskUPDATE.Text = "Enter - " + m_Resources.GetString("toolUpdate")
        End If
		ultraExplorerBarGroupTasks.Items.Add(ultraExplorerBarTaskUPDATE)
		ultraExplorerBarTaskUPDATE.Settings.AppearancesSmall.Appearance.Image = 1
		ultraExplorerBarTaskUPDATE.Settings.AppearancesLarge.Appearance.Image = 1

		' Definiraj custom task DELETE
		Dim ultraExplorerBarTaskDELETE As UltraExplorerBarItem = New UltraExplorerBarItem
		ultraExplorerBarTaskDELETE.Tag = "DLT"
		ultraExplorerBarTaskDELETE.Text = "Delete - " + m_Resources.GetString("toolDelete")
		ultraExplorerBarGroupTasks.Items.Add(ultraExplorerBarTaskDELETE)
		ultraExplorerBarTaskDELETE.Settings.AppearancesSmall.Appearance.Image = 2
		ultraExplorerBarTaskDELETE.Settings.AppearancesLarge.Appearance.Image = 2

		' PRINTPREVIEW
		Dim ultraExplorerBarTaskPRINTPREVIEW As UltraExplorerBarItem = New UltraExplorerBarItem
		ultraExplorerBarTaskPRINTPREVIEW.Tag = "PRN"
        ultraExplorerBarTaskPRINTPREVIEW.Text = "F4 - " + m_Resources.GetString("toolPrint")
		ultraExplorerBarGroupTasks.Items.Add(ultraExplorerBarTaskPRINTPREVIEW)
		ultraExplorerBarTaskPRINTPREVIEW.Settings.AppearancesSmall.Appearance.Image = 5
		ultraExplorerBarTaskPRINTPREVIEW.Settings.AppearancesLarge.Appearance.Image = 5

		' I add explorerBar

		' Definiraj grupu
		Dim ultraExplorerBarGroupTasks2 As UltraExplorerBarGroup = New UltraExplorerBarGroup
		ultraExplorerBarGroupTasks2.Text = m_Resources.GetString("toolImportExport")	' Export to Excel
		' Definiraj custom task SaveToExcel
		Dim ultraExplorerBarTaskSAVETOEXCEL As UltraExplorerBarItem = New UltraExplorerBarItem
		ultraExplorerBarTaskSAVETOEXCEL.Tag = "SAX"
		ultraExplorerBarTaskSAVETOEXCEL.Text = "F12 - " + m_Resources.GetString("toolSaveExcel")
		ultraExplorerBarGroupTasks2.Items.Add(ultraExplorerBarTaskSAVETOEXCEL)
		ultraExplorerBarTaskSAVETOEXCEL.Settings.AppearancesSmall.Appearance.Image = 8
		ultraExplorerBarTaskSAVETOEXCEL.Settings.AppearancesLarge.Appearance.Image = 8

		' Groups.Clear makes repeated calls, as from OPCINAWorkWith_Activated, replace the tasks
		' instead of adding a second copy.
		ultraExplorerBarExtern.Groups.Clear()
		ultraExplorerBarExtern.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {ultraExplorerBarGroupTasks, ultraExplorerBarGroupTasks2})


		Me.ultraExplorerWorkWith = ultraExplorerBarExtern
	End Sub

    ''' <summary>
    ''' Holds the bar most recently passed to AddExplorerBarTasks, so the tasks can be rebuilt on it
    ''' later.
    ''' </summary>
    Private WithEvents ultraExplorerWorkWith As UltraExplorerBar


    ''' <summary>
    ''' Rebuilds the task groups on each activation from the current value of m_SelectRow and the
    ''' resource strings.
    ''' </summary>
    Private Sub OPCINAWorkWith_Activated(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not Me.ultraExplorerWorkWith Is Nothing Then
            Me.AddExplorerBarTasks(Me.ultraExplorerWorkWith)
        End If
    End Sub

End Class
