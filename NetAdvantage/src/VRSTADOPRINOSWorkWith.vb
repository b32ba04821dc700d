' Lists VRSTADOPRINOS records in a read-only, sortable, filterable grid and opens
' VRSTADOPRINOSForm dialogs to insert, copy, update or delete them, or, in select mode, hands the
' chosen row back and closes. The Load handler copies the settings from WorkWithController, builds
' the explorer-bar task list, configures and fills the grid, then restores the saved column
' layout. Explorer-bar clicks and hot keys all pass through a loading and active-form check before
' reaching the same action methods. Each action that changes data refills the grid afterwards.
' Closing clears the filters and saves the layout to a file beside the executable.
Imports System.ComponentModel
Imports System.Text
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinTabbedMdi
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.Misc
Imports ValleVan.Win.Helper
Imports NetAdvantage.Components

Public Class VRSTADOPRINOSWorkWith
  Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Last button pressed on the explorer bar; ItemClick acts only when this is Left, so items do
    ''' nothing until a left mouse press has been seen, since the default is MouseButtons.None.
    ''' </summary>
    Private m_LastMouseDown As MouseButtons
#Region " Windows Form Designer generated code "

  ''' <summary>
  ''' Default constructor: normal browse mode with the docked task pane enabled.
  ''' </summary>
  Public Sub New()
    MyBase.New()

    'This call is required by the Windows Form Designer.
    InitializeComponent()

    'Add any initialization after the InitializeComponent() call
    m_WorkWithController.AddTasks = True
  End Sub

  ''' <summary>
  ''' Same as the default constructor, but bSelectMode = True opens the form as a row picker. Enter
  ''' and double-click then select and close instead of opening the update dialog.
  ''' </summary>
  Public Sub New(ByVal bSelectMode As Boolean)
    MyBase.New()

    'This call is required by the Windows Form Designer.
    InitializeComponent()

    'Add any initialization after the InitializeComponent() call
    m_WorkWithController.AddTasks = True
    m_WorkWithController.SelectRow = bSelectMode

  End Sub

  ''' <summary>
  ''' Caption used by ShowMessage; it is assigned in Load, so messages shown before Load have no
  ''' title.
  ''' </summary>
  Private m_FrameworkDescription As String

  ''' <summary>
  ''' The four fields below are copies of the controller settings, taken once in Load; later changes
  ''' to the controller do not reach them.
  ''' </summary>
  Private m_SelectRow As Boolean
  Private m_AddTasks As Boolean
  Private m_RowSelected As DataRow
  Private m_KeysRow As DataRow

  ''' <summary>
  ''' FillBy values come from the controller in Load; m_FillByRow becomes the ForeignKeys of new
  ''' records and is the row that GetValueFromRow reads.
  ''' </summary>
  Private m_FillByMethod As String = ""
  Private m_FillByRow As DataRow

  Public Property WorkWithController() As WorkWithController
    Get
      Return m_WorkWithController
    End Get
    Set(ByVal Value As WorkWithController)
      m_WorkWithController = Value
    End Set
  End Property
  ''' <summary>
  ''' Field initializers run right after MyBase.New, so this controller already exists when the
  ''' constructors set AddTasks and SelectRow on it. A controller assigned through the property
  ''' replaces those settings, provided it is assigned before Load.
  ''' </summary>
  Private m_WorkWithController As WorkWithController = New WorkWithController()

  ''' <summary>
  ''' In select mode this holds the row chosen by SelectRowEvent. It stays Nothing if the form
  ''' closes without a selection.
  ''' </summary>
  Public Overridable Property RowSelected() As DataRow
    Get
      Return m_RowSelected
    End Get
    Set(ByVal Value As DataRow)
      m_RowSelected = Value
    End Set
  End Property

  'Resource manager for globalization
  Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance

  ''' <summary>
  ''' The explorer bar that AddExplorerBarTasks filled most recently; the Activated handler rebuilds
  ''' its groups.
  ''' </summary>
  Private WithEvents ultraExplorerWorkWith As UltraExplorerBar

#End Region

#Region " Event handling "
  ''' <summary>
  ''' The form stays minimized while the grid is configured, filled and given its layout; only at
  ''' the end does it take its final window state.
  ''' </summary>
  Private Sub VRSTADOPRINOSWorkWith_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
    Me.WindowState = FormWindowState.Minimized


    ' These copies must be taken before LoadDockManager and AddExplorerBarTasks run, because both
    ' of them read m_AddTasks and m_SelectRow.
    m_SelectRow = WorkWithController.SelectRow
    m_AddTasks = WorkWithController.AddTasks
    m_FillByMethod = WorkWithController.FillByMethod
    m_FillByRow = WorkWithController.FillByRow

    ' Without the docked pane, the tasks go on an explorer bar that is never added to the form. It
    ' still receives the handlers and becomes ultraExplorerWorkWith, so Activated keeps rebuilding
    ' it.
    If Not m_AddTasks Then
      Dim tempExplorer As New UltraExplorerBar()
      AddHandler tempExplorer.ItemClick, AddressOf Me.ultraExplorerBar1_ItemClick
      AddHandler tempExplorer.MouseDown, AddressOf Me.ultraExplorerBar1_MouseDown
      AddHandler tempExplorer.KeyDown, AddressOf Me.ultraExplorerBar1_KeyDown
      AddExplorerBarTasks(tempExplorer)
    End If

    ' Exits at once when m_AddTasks is False, so exactly one of the two paths builds the task bar.
    LoadDockManager()

    m_FrameworkDescription = "Vrste doprinosa"

    ' Double-click picks the row in select mode and opens the update dialog otherwise; only one of
    ' the two handlers is attached.
    If m_SelectRow Then
      Me.Text = "  Vrste doprinosa: " & m_Resources.GetString("Select") ' "Izaberi"
      AddHandler Me.userControlDataGridVRSTADOPRINOS.DataGrid.DoubleClickRow, AddressOf Me.Select_Double_Click
    Else
      Me.Text = "  Vrste doprinosa"
      AddHandler Me.userControlDataGridVRSTADOPRINOS.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
    End If

    AddHandler Me.userControlDataGridVRSTADOPRINOS.DataGrid.KeyDown, AddressOf Me.DataGrid_KeyDown

    ' The grid itself never edits, deletes or adds rows; all changes go through the
    ' VRSTADOPRINOSForm dialogs.
    Me.userControlDataGridVRSTADOPRINOS.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
    Me.userControlDataGridVRSTADOPRINOS.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
    Me.userControlDataGridVRSTADOPRINOS.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
    Me.userControlDataGridVRSTADOPRINOS.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle

    'multi-row filters
    Me.userControlDataGridVRSTADOPRINOS.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
    Me.userControlDataGridVRSTADOPRINOS.DataGrid.DisplayLayout.Override.FilterUIType = FilterUIType.FilterRow

    ' Starts at index 1, so every band except the root band 0 is hidden; with zero or one band the
    ' loop body does not run.
    Me.userControlDataGridVRSTADOPRINOS.DataGrid.DisplayLayout.ViewStyleBand = ViewStyleBand.Horizontal
    Dim intCount As Integer
    For intCount = 1 To Me.userControlDataGridVRSTADOPRINOS.DataGrid.DisplayLayout.Bands.Count - 1
      Me.userControlDataGridVRSTADOPRINOS.DataGrid.DisplayLayout.Bands(intCount).Hidden = True
    Next

    ' fill the data 
    FillData()
    ' BeginInvoke queues the focus work to run after Load returns. Any exception from queuing it
    ' is ignored, and loading continues.
    Try
      'extra add cause on forms with tabcontrol component grid process keydown event
      'and focus sometimes stays on tabcontrol, so we need BeginInvoke instead Invoke
      If m_SelectRow Then
        Me.userControlDataGridVRSTADOPRINOS.DataGrid.BeginInvoke(New MethodInvoker(AddressOf EnterEditModeOnFilter))
      Else
        Me.userControlDataGridVRSTADOPRINOS.DataGrid.BeginInvoke(New MethodInvoker(AddressOf SelectFirstRowInGrid))
      End If
    Catch ex As System.Exception
    End Try

    ' Runs after FillData, because the fallback column auto-size measures the visible rows, and
    ' there are none before the fill.
    UcitajGridLayout()

    ' Select mode opens as a normal-sized tool window without minimize or maximize buttons; browse
    ' mode fills the screen.
    If WorkWithController.SelectRow Then
      WindowState = FormWindowState.Normal
      FormBorderStyle = Windows.Forms.FormBorderStyle.FixedToolWindow
    Else
      WindowState = FormWindowState.Maximized
    End If

  End Sub

  ''' <summary>
  ''' Puts the caret in the first cell of the filter row, so the user can type a filter as soon as
  ''' the picker opens.
  ''' </summary>
  Private Sub EnterEditModeOnFilter()
    Me.userControlDataGridVRSTADOPRINOS.DataGrid.Focus()
    Me.userControlDataGridVRSTADOPRINOS.DataGrid.ActiveCell = Me.userControlDataGridVRSTADOPRINOS.DataGrid.Rows.FilterRow.Cells(0)
    Me.userControlDataGridVRSTADOPRINOS.DataGrid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, False, False)
    Me.userControlDataGridVRSTADOPRINOS.DataGrid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.QueryEnterDataMode, False, False)
  End Sub

  ''' <summary>
  ''' Moves to and selects the first row. With an empty grid ActiveRow stays Nothing and nothing is
  ''' selected.
  ''' </summary>
  Private Sub SelectFirstRowInGrid()
    Me.userControlDataGridVRSTADOPRINOS.DataGrid.Focus()
    Me.userControlDataGridVRSTADOPRINOS.DataGrid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid, False, False)
    Me.userControlDataGridVRSTADOPRINOS.DataGrid.ActiveRow = Me.userControlDataGridVRSTADOPRINOS.DataGrid.GetRow(ChildRow.First)
    If Not Me.userControlDataGridVRSTADOPRINOS.DataGrid.ActiveRow Is Nothing Then
      Me.userControlDataGridVRSTADOPRINOS.DataGrid.ActiveRow.Selected = True
    End If
  End Sub

  ''' <summary>
  ''' Filters are cleared before the layout is saved, so the saved file holds no filter conditions.
  ''' For a non-modal instance, the MDI parent is cast to frmMain and its m_bPrikazanoVRSTADOPRINOS
  ''' flag is set back to False.
  ''' </summary>
  Private Sub VRSTADOPRINOSWorkWith_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
    MakniFilter()
    SnimiGridLayout()
    If Not Modal Then
      CType(MdiParent, frmMain).m_bPrikazanoVRSTADOPRINOS = False
    End If
  End Sub

  ''' <summary>
  ''' Loads VRSTADOPRINOS.lyt from the startup folder when it exists; otherwise it sizes each root
  ''' column to its visible rows. Any error, such as an unreadable file, is ignored and the grid
  ''' keeps its current layout.
  ''' </summary>
  Private Sub UcitajGridLayout()
    Try
      If IO.File.Exists(Application.StartupPath & "\" & "VRSTADOPRINOS.lyt") Then
        Using strreamGridLayout As New IO.FileStream(Application.StartupPath & "\" & "VRSTADOPRINOS.lyt", IO.FileMode.Open, IO.FileAccess.Read)
          strreamGridLayout.Seek(0, IO.SeekOrigin.Begin)
          Me.userControlDataGridVRSTADOPRINOS.DataGrid.DisplayLayout.Load(strreamGridLayout)
        End Using
      Else
        Dim uColumn As UltraGridColumn
        For Each uColumn In Me.userControlDataGridVRSTADOPRINOS.DataGrid.DisplayLayout.Bands(0).Columns
          uColumn.PerformAutoResize(PerformAutoSizeType.VisibleRows, True)
        Next
      End If
    Catch ex As System.Exception
    End Try
  End Sub

  ''' <summary>
  ''' FileMode.Create overwrites any previous layout file. Save errors are swallowed, so a folder
  ''' that cannot be written never stops the form from closing.
  ''' </summary>
  Private Sub SnimiGridLayout()
    Try
      Using strreamGridLayout As New IO.FileStream(Application.StartupPath & "\" & "VRSTADOPRINOS.lyt", IO.FileMode.Create)
        strreamGridLayout.Seek(0, IO.SeekOrigin.Begin)
        Me.userControlDataGridVRSTADOPRINOS.DataGrid.DisplayLayout.Save(strreamGridLayout, PropertyCategories.All)
      End Using
    Catch ex As Exception
    End Try
  End Sub

  ''' <summary>
  ''' Clears the column filters on every band, hidden child bands included.
  ''' </summary>
  Private Sub MakniFilter()
    Dim uBand As UltraGridBand
    For Each uBand In Me.userControlDataGridVRSTADOPRINOS.DataGrid.DisplayLayout.Bands
      uBand.ColumnFilters.ClearAllFilters()
    Next
  End Sub

  ''' <summary>
  ''' Builds a second explorer bar and docks it on the left in a group pane inside a new dock area,
  ''' 194 by 521 pixels. Dragging is turned off so the pane stays in place. Layout is suspended
  ''' while the panes are assembled.
  ''' </summary>
  Private Sub LoadDockManager()

    If Not m_AddTasks Then Exit Sub

    Me.SuspendLayout()

    Dim ultraExplorerbar2 As New UltraExplorerBar()
    ultraExplorerbar2.ImageListLarge = Me.imageListExplorerbar
    ultraExplorerbar2.ImageListSmall = Me.imageListExplorerbar
    ultraExplorerbar2.Name = "ultraExplorerBar1"

    Dim dockableControlPane1 As New Infragistics.Win.UltraWinDock.DockableControlPane("explorerbar2", "Akcije", ultraExplorerbar2)
    Dim dockableGroupPane As New Infragistics.Win.UltraWinDock.DockableGroupPane
    dockableGroupPane.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.VerticalSplit
    dockableGroupPane.Panes.Add(dockableControlPane1)

    dockableGroupPane.Size = New System.Drawing.Size(189, 521)
    Dim dockAreaPane As New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft)
    dockAreaPane.Panes.Add(dockableGroupPane)
    dockAreaPane.Size = New System.Drawing.Size(194, 521)

    Me.ultraDockManager1.DockAreas.Add(dockAreaPane)
    ultraExplorerbar2.Dock = System.Windows.Forms.DockStyle.Fill
    ultraExplorerbar2.Visible = True
    dockAreaPane.DefaultPaneSettings.AllowDragging = Infragistics.Win.DefaultableBoolean.False

    ' The tasks are added before the handlers are attached; clicks have no effect until the bar is
    ' shown anyway.
    AddExplorerBarTasks(ultraExplorerbar2)

    AddHandler ultraExplorerbar2.ItemClick, AddressOf Me.ultraExplorerBar1_ItemClick
    AddHandler ultraExplorerbar2.MouseDown, AddressOf Me.ultraExplorerBar1_MouseDown

    Me.ultraDockManager1.DockAreas(0).DefaultPaneSettings.AllowDragging = Infragistics.Win.DefaultableBoolean.False
    Me.ResumeLayout()

  End Sub

  'Insert record
  Private Sub Insert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    ' Opens a modal insert dialog whose foreign keys come from m_FillByRow, which may be Nothing.
    ' The dialog is disposed afterwards and the grid refilled, so the new record shows.
    Dim frmVRSTADOPRINOS As New VRSTADOPRINOSForm()
    frmVRSTADOPRINOS.VRSTADOPRINOSController = New VRSTADOPRINOSController()
    frmVRSTADOPRINOS.VRSTADOPRINOSController.Mode = VallevanMode.Insert
    frmVRSTADOPRINOS.VRSTADOPRINOSController.ForeignKeys = m_FillByRow
    frmVRSTADOPRINOS.ShowDialog()
    frmVRSTADOPRINOS.Dispose()
    Me.Refresh()
    FillData()

  End Sub

  'Insert copy record
  Private Sub InsertCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    ' Copy-insert needs a current row; GetSelectedRow stores it in m_KeysRow, which the dialog
    ' uses as the source of the copy.
    If GetSelectedRow() Then
      Dim frmVRSTADOPRINOS As New VRSTADOPRINOSForm()
      frmVRSTADOPRINOS.VRSTADOPRINOSController = New VRSTADOPRINOSController()
      frmVRSTADOPRINOS.VRSTADOPRINOSController.Mode = VallevanMode.Insert
      frmVRSTADOPRINOS.VRSTADOPRINOSController.ForeignKeys = m_FillByRow
      frmVRSTADOPRINOS.VRSTADOPRINOSController.CopyRows = True
      frmVRSTADOPRINOS.VRSTADOPRINOSController.KeysRow = m_KeysRow
      frmVRSTADOPRINOS.ShowDialog()
      frmVRSTADOPRINOS.Dispose()
      Me.Refresh()
      FillData()
    End If
  End Sub

  'Update record
  Private Sub Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    ' When no row is current, GetSelectedRow shows a message and no dialog opens. The refill below
    ' still runs, because it sits outside the If.
    If GetSelectedRow() Then
      Dim frmVRSTADOPRINOS As New VRSTADOPRINOSForm()
      frmVRSTADOPRINOS.VRSTADOPRINOSController = New VRSTADOPRINOSController()
      frmVRSTADOPRINOS.VRSTADOPRINOSController.Mode = VallevanMode.Update
      frmVRSTADOPRINOS.VRSTADOPRINOSController.KeysRow = m_KeysRow
      frmVRSTADOPRINOS.ShowDialog()
      frmVRSTADOPRINOS.Dispose()
    End If

    Me.Refresh()
    FillData()

  End Sub

  'Delete record
  Private Sub Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    ' Same flow as Update_Click, but the dialog opens in Delete mode for the current row.
    If GetSelectedRow() Then
      Dim frmVRSTADOPRINOS As New VRSTADOPRINOSForm()
      frmVRSTADOPRINOS.VRSTADOPRINOSController = New VRSTADOPRINOSController()
      frmVRSTADOPRINOS.VRSTADOPRINOSController.Mode = VallevanMode.Delete
      frmVRSTADOPRINOS.VRSTADOPRINOSController.KeysRow = m_KeysRow
      frmVRSTADOPRINOS.ShowDialog()
      frmVRSTADOPRINOS.Dispose()
    End If

    Me.Refresh()
    FillData()

  End Sub

  'Refresh - fill grid page by page
  Private Sub Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    ' FillByPage stays set on the grid, so every later FillData call, including those after
    ' insert, update or delete, loads page by page until FillAll switches it off.
    Me.userControlDataGridVRSTADOPRINOS.DataGrid.FillByPage = True
    FillData()

  End Sub

  'Fill - fill whole result in grid
  Private Sub FillAll(ByVal sender As System.Object, ByVal e As System.EventArgs)

    ' Turns paging off for this and every later fill until Refresh_Click turns it back on.
    Me.userControlDataGridVRSTADOPRINOS.DataGrid.FillByPage = False
    FillData()

  End Sub

  'Select row
  Private Sub Select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    ' Menu route for the same selection that Enter and double-click trigger in select mode.
    SelectRowEvent()


  End Sub

  'Select doublclick row
  Private Sub Select_Double_Click(ByVal sender As System.Object, ByVal e As DoubleClickRowEventArgs)

    ' Attached in Load only when the form is in select mode.
    SelectRowEvent()

  End Sub

  ''' <summary>
  ''' Closing raises the Closing handler, which clears the filters and saves the layout.
  ''' </summary>
  Private Sub Close_Click(ByVal sender As Object, ByVal e As EventArgs)
    Close()
  End Sub

  ''' <summary>
  ''' Turns the grid's CurrentRowIndex into a DataRow by indexing the user control's DataView. For
  ''' example, index 3 gives DataView(3).Row in m_KeysRow. At -1 (no current row), it moves to the
  ''' first row, shows the NoRowSelected message and returns False, so callers skip their dialog.
  ''' </summary>
  Private Function GetSelectedRow() As Boolean
    Dim currentRowIndex As Integer = Me.userControlDataGridVRSTADOPRINOS.DataGrid.CurrentRowIndex
    If currentRowIndex <> -1 Then
      m_KeysRow = Me.userControlDataGridVRSTADOPRINOS.DataView(currentRowIndex).Row
      Return True
    Else
      SelectFirstRowInGrid()
      ShowMessage(m_Resources.GetString("NoRowSelected"))
      Return False
    End If
  End Function

#End Region

#Region " Fill Data "
  'Fill data in grid
  Public Overridable Sub FillData()
    ' Only Vallevan.Exception is caught and shown; any other exception reaches the caller.
    Try
      ' The fill method is reset to Fill before every fill.
      Me.userControlDataGridVRSTADOPRINOS.FillMethod = "Fill"
      Me.userControlDataGridVRSTADOPRINOS.Fill()
    Catch exception As Vallevan.Exception

      ShowMessage(exception.Message)

    End Try
  End Sub

  ''' <summary>
  ''' Reads a value from m_FillByRow, preferring the column named fieldSuperTypeName when the row's
  ''' table has one and falling back to fieldName. m_FillByRow must not be Nothing.
  ''' </summary>
  Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
    If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
      Return m_FillByRow(fieldSuperTypeName)
    Else
      Return m_FillByRow(fieldName)
    End If
  End Function
#End Region

#Region " Select Row Event "
  'Prepoznati row, Zatvoriti form
  Private Sub SelectRowEvent()
    ' Uses the same DataView lookup as GetSelectedRow. The chosen row goes to both the
    ' controller's FormState.KeysRow and RowSelected before the form closes, so callers can read
    ' it from either place.
    Dim currentRowIndex As Integer = Me.userControlDataGridVRSTADOPRINOS.DataGrid.CurrentRowIndex
    If currentRowIndex <> -1 Then
      Dim currentRow As DataRow = Me.userControlDataGridVRSTADOPRINOS.DataView(currentRowIndex).Row
      With WorkWithController.FormState
        .KeysRow = currentRow
      End With
      m_RowSelected = currentRow
      Me.Close()
    Else
      ShowMessage(m_Resources.GetString("NoRowSelected"))
    End If

  End Sub
#End Region

  Private Sub Print(ByVal sender As System.Object, ByVal e As System.EventArgs)
    ' Opens the grid's print preview.
    userControlDataGridVRSTADOPRINOS.DataGrid.PrintPreview()
  End Sub

#Region " SaveToExcel "
  Private Sub SaveToExcel(ByVal sender As System.Object, ByVal e As System.EventArgs)
    ' Shows the save file dialog box and if the user selects the OK button, exports the 
    ' Microsoft Excel out and then launches the generated workbook
    Dim dlg As New SaveFileDialog

    ' Cancelling the dialog skips the export; in both cases the dialog is disposed. Errors from
    ' Export or Process.Start are not caught here.
    dlg.DefaultExt = "xls"
    dlg.Filter = "Excel file (*.xls)|*.xls"

    If dlg.ShowDialog() = DialogResult.OK Then
      Dim excelExporter As New UltraGridExcelExporter()

      ' Export the grid to excel 
      excelExporter.Export(Me.userControlDataGridVRSTADOPRINOS.DataGrid, dlg.FileName)

      ' Launch the generated workbook
      System.Diagnostics.Process.Start(dlg.FileName)
    End If
    dlg.Dispose()

  End Sub
#End Region

  ''' <summary>
  ''' Every user message uses the same OK button, information icon and the form's caption.
  ''' </summary>
  Private Sub ShowMessage(ByVal msg As String)
    MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
  End Sub

#Region " ULTRA GRID EXPLORER EVENT HANDLERS "

  Private Sub ultraExplorerBar1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    m_LastMouseDown = e.Button
  End Sub

  Private Sub ultraExplorerBar1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    'If current from not active return
    If Me.MdiParent IsNot Nothing AndAlso Me.MdiParent.ActiveMdiChild IsNot Me Then Return

    ' If the Work With record grid is in Loading state, do not perform any user interaction.
    If userControlDataGridVRSTADOPRINOS.DataGrid.GridLoading Then Return

    KeyDownEvents(sender, e)
  End Sub


  ''' <summary>
  ''' Dispatches on the clicked item's string Tag. Items whose Tag is not a string, and clicks made
  ''' with any button other than the last-pressed Left button, are ignored, as are clicks while the
  ''' grid is loading or the form is an inactive MDI child.
  ''' </summary>
  Private Sub ultraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs)
    'If current from not active return
    If Me.MdiParent IsNot Nothing AndAlso Me.MdiParent.ActiveMdiChild IsNot Me Then Return

    ' If the Work With record grid is in Loading state, do not perform any user interaction.
    If userControlDataGridVRSTADOPRINOS.DataGrid.GridLoading Then Return

    If m_LastMouseDown = MouseButtons.Left AndAlso TypeOf e.Item.Tag Is String Then
      Dim clickedItemTag As String = CType(e.Item.Tag, String)
      Select Case clickedItemTag

        Case "DLT"
          'Delete
          Delete_Click(sender, e)
        Case "UPD"
          'Update
          Update_Click(sender, e)
        Case "INS"
          'Insert new
          Insert_Click(sender, e)
        Case "ICO"
          'Insert copy
          InsertCopy_Click(sender, e)
        Case "REF"
          'Refresh-fill page by page
          Refresh_Click(sender, e)
        Case "FIL"
          'Fill All-fill all result in grid
          FillAll(sender, e)
        Case "SEL"
          'Select
          Select_Click(sender, e)
        Case "CLS"
          'Close
          Close_Click(sender, e)
        Case "PRN"
          'Print
          Print(sender, e)
        Case "SAX"
          SaveToExcel(sender, e)
        ' Opens DOPRINOSWorkWith filtered by the current row through FillByIDVRSTADOPRINOS. Inside
        ' MDI it becomes a sibling child, added to the parent's site container when there is one.
        ' Without MDI it opens as a modal dialog with the task pane enabled and is disposed
        ' afterwards.
        Case "DOPRINOS"
          If GetSelectedRow() Then
            Dim newForm As New DOPRINOSWorkWith()
            newForm.WorkWithController.FillByMethod = "FillByIDVRSTADOPRINOS"
            newForm.WorkWithController.FillByRow = m_KeysRow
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

#End Region

#Region " GRID EVENT HANDLERS "
  ''' <summary>
  ''' Opens the update dialog only when the grid has both an active row and an active cell, so
  ''' double-clicks that leave no active cell do nothing.
  ''' </summary>
  Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs)

    ' If the Work With record grid is in Loading state, do not perform any user interaction.
    If userControlDataGridVRSTADOPRINOS.DataGrid.GridLoading Then Return
    If Not Me.userControlDataGridVRSTADOPRINOS.DataGrid.ActiveRow Is Nothing AndAlso Not Me.userControlDataGridVRSTADOPRINOS.DataGrid.ActiveCell Is Nothing Then
      Update_Click(sender, e)
    End If

  End Sub

  ''' <summary>
  ''' Delete asks to delete the current row, then reactivates the first row. Enter selects and
  ''' closes in select mode; otherwise it opens the update dialog and returns focus to the grid
  ''' control.
  ''' </summary>
  Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
    ' If the Work With record grid is in Loading state, do not perform any user interaction.
    If userControlDataGridVRSTADOPRINOS.DataGrid.GridLoading Then Return
    If e.KeyCode = Keys.Delete Then
      Delete_Click(sender, e)
      DataGrid_SetFocus()
    ElseIf e.KeyCode = Keys.Enter Then
      If m_SelectRow Then
        Select_Click(sender, e)
      Else
        Update_Click(sender, e)
        Me.userControlDataGridVRSTADOPRINOS.Focus()
      End If
    End If
  End Sub
#End Region

#Region " GENERAL FORM KEY PRESS EVENT HANDLER"

  ''' <summary>
  ''' Passes form-level keys to the shared handler.
  ''' </summary>
  Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    KeyDownEvents(sender, e)
  End Sub

  ''' <summary>
  ''' Insert alone inserts a new record and Ctrl+Insert copies the current one. Other modifier
  ''' combinations with Insert do nothing, but focus still moves to the grid. F2 updates, F4 prints
  ''' and F12 exports to Excel.
  ''' </summary>
  Private Sub KeyDownEvents(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    ' If the Work With record grid is in Loading state, do not perform any user interaction.
    If userControlDataGridVRSTADOPRINOS.DataGrid.GridLoading Then Return
    If e.KeyCode = Keys.Insert Then
      If e.Modifiers = Keys.None Then
        Insert_Click(sender, e)
      ElseIf e.Modifiers = Keys.Control Then
        InsertCopy_Click(sender, e)
      End If
      Me.userControlDataGridVRSTADOPRINOS.Focus()
    ElseIf e.KeyCode = Keys.F2 Then
      Update_Click(sender, e)
      Me.userControlDataGridVRSTADOPRINOS.Focus()
    ElseIf e.KeyCode = Keys.F4 Then
      Print(sender, e)
      DataGrid_SetFocus()
    ElseIf e.KeyCode = Keys.F12 Then
      SaveToExcel(Nothing, Nothing)
      Me.userControlDataGridVRSTADOPRINOS.Focus()
    End If
  End Sub


  ''' <summary>
  ''' Escape closes the form on key-down messages and returns True, so the key goes no further.
  ''' Other keys are passed to the base class. For other message types the function returns the
  ''' Boolean default, False.
  ''' </summary>
  Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
    If msg.Msg = Win32.WM_KEYDOWN Or msg.Msg = Win32.WM_SYSKEYDOWN Then
      Select Case (keyData)
        Case Keys.Escape
          Me.Close()
          Return True
      End Select
      Return MyBase.ProcessCmdKey(msg, keyData)
    End If
  End Function

  ''' <summary>
  ''' Activates the first row when the grid has rows; with an empty grid nothing changes.
  ''' </summary>
  Private Sub DataGrid_SetFocus()
    If Me.userControlDataGridVRSTADOPRINOS.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridVRSTADOPRINOS.DataGrid.Rows(0) Is Nothing Then
      Me.userControlDataGridVRSTADOPRINOS.DataGrid.Rows(0).Activate()
    End If
  End Sub
#End Region

#Region "Explorer bar tasks"
  ''' <summary>
  ''' Rebuilds both task groups from scratch and clears the bar's existing groups first, so the
  ''' repeated calls from Activated do not duplicate items. The Select item is always created but
  ''' shown only in select mode. The update label reads "F2 -" there, because Enter selects, and
  ''' "Enter -" otherwise. The Image numbers are indexes into the bar's image lists.
  ''' </summary>
  Public Sub AddExplorerBarTasks(ByVal ultraExplorerBarExtern As UltraExplorerBar)
    ' Deklaracija taskova u explorerBaru

    Dim uegForm As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
    uegForm.Text = m_Resources.GetString("Tasks") ' "Postupci"

    Dim uegImportExport As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup

    'Ultra explorer bar items for form's Select action
    Dim uebiSelect As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
    uebiSelect.Tag = "SEL" 'Select
    uebiSelect.Text = m_Resources.GetString("toolSelect") 'Izaberi
    uebiSelect.Visible = False
    uegForm.Items.Add(uebiSelect)
    If m_SelectRow Then
      uebiSelect.Visible = True
      uebiSelect.Settings.AppearancesSmall.Appearance.Image = 4
      uebiSelect.Settings.AppearancesLarge.Appearance.Image = 4
    End If

    'Ultra explorer bar items for form's Insert action
    Dim uebiInsert As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
    uebiInsert.Tag = "INS" 'Insert
    uebiInsert.Text = "Insert - " & m_Resources.GetString("toolInsert") 'Umetni
    uegForm.Items.Add(uebiInsert)
    uebiInsert.Settings.AppearancesSmall.Appearance.Image = 0
    uebiInsert.Settings.AppearancesLarge.Appearance.Image = 0

    'Ultra explorer bar items for form's InsertCopy action
    Dim uebiInsertCopy As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
    uebiInsertCopy.Tag = "ICO" 'Insert copy
    uebiInsertCopy.Text = m_Resources.GetString("toolCopy")
    uegForm.Items.Add(uebiInsertCopy)
    uebiInsertCopy.Settings.AppearancesSmall.Appearance.Image = 12
    uebiInsertCopy.Settings.AppearancesLarge.Appearance.Image = 12

    'Ultra explorer bar items for form's Update action
    Dim uebiUpdate As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
    uebiUpdate.Tag = "UPD" 'Update
    If Me.WorkWithController.SelectRow Then
      uebiUpdate.Text = "F2 - " & m_Resources.GetString("toolUpdate")
    Else
      uebiUpdate.Text = "Enter - " & m_Resources.GetString("toolUpdate")
    End If
    uegForm.Items.Add(uebiUpdate)
    uebiUpdate.Settings.AppearancesSmall.Appearance.Image = 1
    uebiUpdate.Settings.AppearancesLarge.Appearance.Image = 1

    'Ultra explorer bar items for form's Delete action
    Dim uebiDelete As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
    uebiDelete.Tag = "DLT" 'Delete
    uebiDelete.Text = "Delete - " & m_Resources.GetString("toolDelete")
    uegForm.Items.Add(uebiDelete)
    uebiDelete.Settings.AppearancesSmall.Appearance.Image = 2
    uebiDelete.Settings.AppearancesLarge.Appearance.Image = 2

    Dim uebiPrint As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
    uebiPrint.Tag = "PRN" 'Print
    uebiPrint.Text = "F4 - " & m_Resources.GetString("toolPrint") 'Ispis
    uegForm.Items.Add(uebiPrint)
    uebiPrint.Settings.AppearancesSmall.Appearance.Image = 5
    uebiPrint.Settings.AppearancesLarge.Appearance.Image = 5

    'Ultra explorer bar groups for work with's Import/export data actions
    uegImportExport = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
    uegImportExport.Text = m_Resources.GetString("toolImportExport")  'Snimi
    Dim uebiSaveExcel As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
    uebiSaveExcel.Tag = "SAX" 'SaveToExcel
    uebiSaveExcel.Text = "F12 - " & m_Resources.GetString("toolSaveExcel")  'Snimi u EXcel
    uegImportExport.Items.Add(uebiSaveExcel)
    uebiSaveExcel.Settings.AppearancesSmall.Appearance.Image = 8
    uebiSaveExcel.Settings.AppearancesLarge.Appearance.Image = 8


    ' Clearing before AddRange replaces any groups from an earlier call.
    ultraExplorerBarExtern.Groups.Clear()
    ultraExplorerBarExtern.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {uegForm, uegImportExport})

    ' Remembers this bar so that Activated can refresh it later.
    ultraExplorerWorkWith = ultraExplorerBarExtern
  End Sub

#End Region

#Region "Activated"
  ''' <summary>
  ''' Refreshes the task list on whichever bar was built last, re-reading the resource strings and
  ''' select mode each time the form is activated.
  ''' </summary>
  Private Sub VRSTADOPRINOSWorkWith_Activated(ByVal sender As Object, ByVal e As EventArgs)
    If ultraExplorerWorkWith IsNot Nothing Then
      AddExplorerBarTasks(ultraExplorerWorkWith)
    End If
  End Sub

#End Region

End Class
