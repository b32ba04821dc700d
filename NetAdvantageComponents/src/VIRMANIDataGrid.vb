Imports System.Windows.Forms

''' <summary>
''' Grid of payment orders. It shows the Virmani table through dv1 and loads further pages
''' when the user scrolls to the end of the loaded rows.
''' </summary>
Public Class VIRMANIDataGrid
  Inherits VallevanDataGrid

  Private dsVirmaniDataSet1 As New ZalbeNex.VirmaniDataSet

#Region "Grid private variables"
  Private dv1 As New DataView
  Private m_FillMethod As String = "Fill"
  Private m_FillByPage As Boolean = False
  Private m_PageSize As Integer = 60
  Private m_StartRow As Integer
  Private m_GridLoading As Boolean
  Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance()
#End Region

  Public Sub New()
    MyBase.New()
    dv1.Table = dsVirmaniDataSet1.Virmani

    DataSource = dv1

    AddHandler AfterRowRegionScroll, AddressOf Grid_AfterRowRegionScroll
  End Sub

  <System.ComponentModel.Category("Vallevan Work With "), _
       System.ComponentModel.Browsable(False)> _
  Public Overridable Property DataSet() As ZalbeNex.VirmaniDataSet
    Get
      Return dsVirmaniDataSet1
    End Get
    Set(ByVal Value As ZalbeNex.VirmaniDataSet)
      dsVirmaniDataSet1 = Value
      dv1.Table = dsVirmaniDataSet1.Virmani
    End Set
  End Property


  <System.ComponentModel.Category("Vallevan Work With "), _
       System.ComponentModel.Browsable(False)> _
  Public Overridable ReadOnly Property DataAdapter() As ZalbeNex.IVirmaniDataAdapter
    Get
      ' A simple factory is installed on first use if none is set. The adapter is requested from
      ' the factory on every access.
      If ZalbeNex.DataAdapterFactory.Provider Is Nothing Then
        ZalbeNex.DataAdapterFactory.Provider = New ZalbeNex.SimpleDataAdapterFactory
      End If
      If Not ZalbeNex.DataAdapterFactory.Provider Is Nothing Then
        Return ZalbeNex.DataAdapterFactory.GetVirmaniDataAdapter
      End If
      Return Nothing
    End Get
  End Property


  <System.ComponentModel.Category("Vallevan Work With "), _
       System.ComponentModel.Browsable(False)> _
  Public Overridable ReadOnly Property DataView() As DataView
    Get
      Return dv1
    End Get
  End Property

  <System.ComponentModel.Category("Vallevan Work With "), _
      System.ComponentModel.DefaultValue(False)> _
  Public Overridable Property FillByPage() As Boolean
    Get
      Return m_FillByPage
    End Get
    Set(ByVal Value As Boolean)
      m_FillByPage = Value
    End Set
  End Property


  <System.ComponentModel.Category("Vallevan Work With "), _
      System.ComponentModel.DefaultValue(60)> _
  Public Overridable Property PageSize() As Integer
    Get
      Return m_PageSize
    End Get
    Set(ByVal Value As Integer)
      m_PageSize = Value
    End Set
  End Property

  <System.ComponentModel.Browsable(False), _
      System.ComponentModel.DefaultValue(False)> _
  Public Overridable ReadOnly Property GridLoading() As Boolean
    Get
      Return m_GridLoading
    End Get
  End Property

  <System.ComponentModel.Category("Vallevan Work With "), _
      System.ComponentModel.DefaultValue("Fill"), _
      System.ComponentModel.TypeConverter(GetType(VallevanDataGrid.FillMethodsConverter))> _
    Public Overridable Property FillMethod() As String
    Get
      Return m_FillMethod
    End Get
    Set(ByVal Value As String)
      m_FillMethod = Value
    End Set
  End Property


  Protected Overrides Sub InitLayout()
    MyBase.InitLayout()
    ' The designer does not load data.
    If Not Me.DesignMode Then
      MyLoadData()
    End If
  End Sub

  Public Overridable Sub MyLoadData()
    'fill does its thing only if FillAtStartup property is set
    If FillAtStartup Then
      Fill()
    End If
  End Sub

  ''' <summary>
  ''' Loads on the calling thread, as FillByPage and FillMethod say. Clearing the dataset and
  ''' resetting m_StartRow to 0 makes scroll paging start again from the first page.
  ''' </summary>
  Public Overridable Sub Fill()
    ' PreFill must run before m_GridLoading is set, because CurrentRowIndex returns -1 while
    ' loading and the selected row would be lost.
    PreFill()
    dsVirmaniDataSet1.Clear()
    m_StartRow = 0
    Cursor = Cursors.WaitCursor
    'supress the redraw while binding is suspewnded and the grid is loading

    m_GridLoading = True

    FillDataThread(System.Threading.Thread.CurrentPrincipal)
  End Sub

  Private Sub FillDataThread(ByVal state As Object)
    System.Threading.Thread.CurrentPrincipal = CType(state, System.Security.Principal.IPrincipal)
    Try
      If FillByPage Then
        If FillMethod = "Fill" Then
          DataAdapter.FillPage(dsVirmaniDataSet1, 0, PageSize)
        Else
          ' Same name mapping as in ReFillDataThread.
          Dim fillByMethodInfo As System.Reflection.MethodInfo = DataAdapter.GetType.GetMethod("FillPageBy" & FillMethod.Substring(6))
          InvokeFillByMethod(FillMethod, DataAdapter, dsVirmaniDataSet1, fillByMethodInfo, 0, PageSize)
        End If
      Else
        If FillMethod = "Fill" Then
          DataAdapter.Fill(dsVirmaniDataSet1)
        Else
          Dim fillByMethodInfo As System.Reflection.MethodInfo = DataAdapter.GetType.GetMethod(FillMethod)
          InvokeFillByMethod(FillMethod, DataAdapter, dsVirmaniDataSet1, fillByMethodInfo)
        End If
      End If
      'this always goes to the main thread
      Dim m As New MethodInvoker(AddressOf ResumeBindingPostThread)
      If Me.InvokeRequired Then
        Me.Invoke(m)
      Else
        ResumeBindingPostThread()
      End If
    Catch de As Vallevan.Exception
      If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()
      ShowMessage(de.Message)
    End Try

  End Sub

  Private currentRow As Integer

  Private Sub PreFill()
    currentRow = CurrentRowIndex
    'suspend binding
    SuspendLayout()
    BindingContext(DataView).SuspendBinding()
    BeginUpdate()
  End Sub

  ''' <summary>
  ''' Must run on the UI thread. It undoes PreFill in reverse order and clears m_GridLoading before
  ''' the active row is restored.
  ''' </summary>
  Private Sub ResumeBindingPostThread()
    Cursor = Cursors.Default
    Me.Text = "VIRMANI : " & DataView.Count.ToString(System.Globalization.CultureInfo.InvariantCulture) & " " & m_Resources.GetString("Rows")

    m_GridLoading = False
    EndUpdate()
    BindingContext(DataView).ResumeBinding()
    ResumeLayout()

    'does not seem to matter, but does it's thing better than ensureVisible
    ActiveRow = Rows.GetRowWithListIndex(currentRow)
    If Not ActiveRow Is Nothing Then
      ActiveRow.Selected = True
    End If
  End Sub

  ''' <summary>
  ''' List index of the active row's top-level row, or -1 while loading or with no active row. Child
  ''' rows are walked up to their parent, stopping under a group-by row, so the index refers to the
  ''' bound list.
  ''' </summary>
  Public ReadOnly Property CurrentRowIndex() As Integer
    Get
      If Me.GridLoading Then
        Return -1
      End If
      Dim currentListRow As Infragistics.Win.UltraWinGrid.UltraGridRow
      If Not Me.ActiveRow Is Nothing Then
        currentListRow = Me.ActiveRow
        While Not currentListRow.ParentRow Is Nothing AndAlso Not TypeOf currentListRow.ParentRow Is Infragistics.Win.UltraWinGrid.UltraGridGroupByRow
          currentListRow = currentListRow.ParentRow
        End While
        Return currentListRow.ListIndex
      End If
      Return -1

    End Get
  End Property

 ''' <summary>
 ''' The dataset is not cleared, so rows already loaded stay. The page from startRow is fetched on the
 ''' calling thread.
 ''' </summary>
 Public Overridable Overloads Sub Refill(ByVal startRow As Integer)
    PreFill()

    'set cursor and supress the updates
    Cursor = Cursors.WaitCursor
    m_GridLoading = True

    ' ReFillDataThread reads the start row from this field, so it is set before the call.
    startRowThread = startRow

    ' The caller's principal is passed as state so ReFillDataThread sets it before the fill.
    ReFillDataThread(System.Threading.Thread.CurrentPrincipal)
  End Sub

  Private startRowThread As Integer
  Private Sub ReFillDataThread(ByVal state As Object)
    System.Threading.Thread.CurrentPrincipal = CType(state, System.Security.Principal.IPrincipal)
    Try
      ' When not paging, nothing is fetched, but binding is still resumed because PreFill left it
      ' suspended.
      If FillByPage Then
        If FillMethod = "Fill" Then
          DataAdapter.FillPage(dsVirmaniDataSet1, startRowThread, PageSize)
        Else
          ' The first six characters of FillMethod are replaced by "FillPageBy", so "FillByX" maps
          ' to "FillPageByX". A name shorter than six characters throws here.
          Dim fillByMethodInfo As System.Reflection.MethodInfo = DataAdapter.GetType.GetMethod("FillPageBy" & FillMethod.Substring(6))
          InvokeFillByMethod(FillMethod, DataAdapter, dsVirmaniDataSet1, fillByMethodInfo, startRowThread, PageSize)
        End If
      Else
        'do nothing if not fill by page
      End If
      'this always goes to the main thread
      Dim m As New MethodInvoker(AddressOf ResumeBindingPostThread)
      ' Off the UI thread, Invoke blocks until the UI thread has resumed binding.
      If Me.InvokeRequired Then
        Me.Invoke(m)
      Else
        ResumeBindingPostThread()
      End If

    Catch de As Vallevan.Exception
      If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()
      ShowMessage(de.Message)
    End Try

  End Sub

  Private Sub Grid_AfterRowRegionScroll(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowScrollRegionEventArgs)

    Dim topRow As Infragistics.Win.UltraWinGrid.UltraGridRow
    topRow = Me.ActiveRowScrollRegion.FirstRow
    If TypeOf topRow Is Infragistics.Win.UltraWinGrid.UltraGridGroupByRow Then
      'ignore
    Else
      ' Stops a second page from being queued while one is still loading.
      If GridLoading Then
        Exit Sub
      End If
      ' Example: 60 rows loaded, top index 45, 15 rows visible: 45 + 15 >= 60, so the page
      ' starting at row 60 is requested.
      If (topRow.Index + Me.ActiveRowScrollRegion.VisibleRows.Count) >= Rows.Count Then
        m_StartRow = m_StartRow + m_PageSize
        Refill(m_StartRow)
      End If
    End If
  End Sub

End Class
