' Shows the URA table of a typed dataset in a grid and loads it through an adapter from a shared
' factory, either all at once or page by page. Fill clears the dataset and suspends layout,
' binding and painting in PreFill, then runs the chosen adapter method. ResumeBindingPostThread
' then undoes the suspension on the UI thread, updates the caption and reselects the row that was
' active before. With FillByPage on, scrolling to the bottom triggers Refill for the next page,
' which appends to the dataset without clearing it. The m_GridLoading flag marks the span between
' suspending and resuming, during which CurrentRowIndex and the scroll handler stand aside.
Option Strict On
Option Explicit On 

Imports System.Threading
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports NorveLio.DataAdapterFactory
Imports Infragistics.Win.UltraWinGrid

Imports Vallevan.Resources

Imports System.Globalization
Imports System.Resources
Imports System.Threading.Thread

Public Class URADataGrid
  Inherits VallevanDataGrid

  Private dsURADataSet1 As NorveLio.URADataSet
	Private dv1 As System.Data.DataView

  Sub New()
    MyBase.New()
    ' The grid is bound to a view over the URA table. The DataSet setter repoints this same view,
    ' so the grid's DataSource itself is not changed.
    dsURADataSet1 = New NorveLio.URADataSet
    dv1 = New System.Data.DataView
    dv1.Table = dsURADataSet1.URA
    Me.DataSource = dv1
		' These names are offered by the FillMethod type converter. Every entry other than "Fill"
		' starts with "FillBy", which the fill code relies on when it builds the paged method
		' name.
		myFillMethods = New System.ComponentModel.TypeConverter.StandardValuesCollection(New String(){"Fill","FillByIDDOKUMENT","FillByIDTIPURA","FillByIDPARTNER","FillByIDURA","FillByIDURAURAGODINA"})
    AddHandler AfterRowRegionScroll, AddressOf Grid_AfterRowRegionScroll
  End Sub

#Region "Public Properties"
  <Browsable(false), Category("Vallevan Work With ")> _
  Public Overridable Property DataSet() As NorveLio.URADataSet
    Get
      Return Me.dsURADataSet1
    End Get
    Set(ByVal Value As NorveLio.URADataSet)
      Me.dsURADataSet1 = Value
      ' A Nothing dataset is stored but leaves the view on the old table.
      If Not Value Is Nothing Then Me.dv1.Table = Value.URA
    End Set
  End Property

  <Category("Vallevan Work With "), Browsable(false)> _
  Public Overridable ReadOnly Property DataAdapter() As NorveLio.IURADataAdapter
    Get
      ' Installs a default factory the first time if none was set. Every read of this property
      ' then asks the factory for a URA adapter again.
      If NorveLio.DataAdapterFactory.Provider Is Nothing Then
        NorveLio.DataAdapterFactory.Provider=New NorveLio.SimpleDataAdapterFactory()
      End If

      If Not (NorveLio.DataAdapterFactory.Provider Is Nothing) Then
        DataAdapter=NorveLio.DataAdapterFactory.GetURADataAdapter()
      Else
        DataAdapter=Nothing
			End If
    End Get
  End Property

	<Browsable(false), Category("Vallevan Work With ")> _
  Public Overridable ReadOnly Property DataView() As System.Data.DataView
    Get
      DataView = Me.dv1
	  End Get
  End Property

	<Category("Vallevan Work With "), DefaultValue(False)> _
	Public Overridable Property FillByPage() As Boolean
		Get
			Return m_FillByPage
		End Get
		Set(ByVal Value As Boolean)
			m_FillByPage=Value
		End Set
	End Property

  <DefaultValue(60), Category("Vallevan Work With ")> _
  Public Overridable Property PageSize() As Integer
    Get
      Return m_PageSize
    End Get
    Set(ByVal Value As Integer)
      m_PageSize=Value
    End Set
  End Property

  <DefaultValue(false), Browsable(false)> _
  Overridable ReadOnly Property GridLoading() As Boolean
    Get
      Return m_GridLoading
    End Get
  End Property

	<DefaultValue("Fill"), TypeConverterAttribute(GetType(VallevanDataGrid.FillMethodsConverter)), Category("Vallevan Work With ")> _
  Public Overridable Property FillMethod() As String
    Get
      Return m_FillMethod
    End Get
    Set(ByVal Value As String)
      m_FillMethod=Value
    End Set
  End Property

	<Category("Vallevan Work With ")> _
  Public Overridable Property FillByIDDOKUMENTIDDOKUMENT() As Integer
    Get
      Return m_FillByIDDOKUMENTIDDOKUMENT
    End Get
    Set(ByVal Value As Integer)
      m_FillByIDDOKUMENTIDDOKUMENT =Value
    End Set
  End Property

	<Category("Vallevan Work With ")> _
  Public Overridable Property FillByIDTIPURAIDTIPURA() As Integer
    Get
      Return m_FillByIDTIPURAIDTIPURA
    End Get
    Set(ByVal Value As Integer)
      m_FillByIDTIPURAIDTIPURA =Value
    End Set
  End Property

	<Category("Vallevan Work With ")> _
  Public Overridable Property FillByIDPARTNERIDPARTNER() As Integer
    Get
      Return m_FillByIDPARTNERIDPARTNER
    End Get
    Set(ByVal Value As Integer)
      m_FillByIDPARTNERIDPARTNER =Value
    End Set
  End Property

	<Category("Vallevan Work With ")> _
  Public Overridable Property FillByIDURAIDURA() As Integer
    Get
      Return m_FillByIDURAIDURA
    End Get
    Set(ByVal Value As Integer)
      m_FillByIDURAIDURA =Value
    End Set
  End Property

	<Category("Vallevan Work With ")> _
  Public Overridable Property FillByIDURAURAGODINAIDURA() As Integer
    Get
      Return m_FillByIDURAURAGODINAIDURA
    End Get
    Set(ByVal Value As Integer)
      m_FillByIDURAURAGODINAIDURA =Value
    End Set
  End Property

	<Category("Vallevan Work With ")> _
  Public Overridable Property FillByIDURAURAGODINAURAGODINA() As String
    Get
      Return m_FillByIDURAURAGODINAURAGODINA
    End Get
    Set(ByVal Value As String)
      m_FillByIDURAURAGODINAURAGODINA =Value
    End Set
  End Property

#End Region

#Region "Public Methods"
  Protected Overrides Sub InitLayout()
    MyBase.InitLayout()
    If Not DesignMode Then
      MyLoadData()
    End If
  End Sub

  Public Overridable Sub MyLoadData()
    If FillAtStartup Then
      Fill()
    End If
  End Sub

	''' <summary>
	''' Loads as FillMethod and FillByPage say. PreFill
	''' must run before m_GridLoading is set, because CurrentRowIndex returns -1 while loading and
	''' the active row would be lost.
	''' </summary>
	Public Overridable Sub Fill()
    PreFill()
    Me.dsURADataSet1.Clear()
    ' Paging restarts from the first row after a full fill.
    m_StartRow = 0

    ' Set the cursor on WaitCursor
    Me.Cursor = Cursors.WaitCursor
    m_GridLoading = True

    ' Called directly on the current thread with the current principal, so the fill below runs
    ' synchronously.
    FillDataThread(System.Threading.Thread.CurrentPrincipal)
  End Sub

  ''' <summary>
  ''' The calling thread's principal comes in as state and is set here so the data adapter runs
  ''' under the same identity.
  ''' </summary>
  Private Sub FillDataThread(ByVal state As Object)
    CurrentPrincipal = CType(state, System.Security.Principal.IPrincipal)

    Try
      If FillByPage Then
        If FillMethod = "Fill" Then
          DataAdapter.FillPage(Me.dsURADataSet1,0,PageSize)
        Else
          ' "FillBy" is six characters, so Substring(6) keeps the key part. For example,
          ' FillMethod "FillByIDURA" gives "IDURA", and the method looked up is "FillPageByIDURA".
          Dim fillBySomethingMethod As System.Reflection.MethodInfo = DataAdapter.GetType.GetMethod("FillPageBy" & FillMethod.Substring(6))
          InvokeFillByMethod(FillMethod, DataAdapter, Me.dsURADataSet1, fillBySomethingMethod, 0, PageSize)
        End If
      Else
        If FillMethod = "Fill" Then
          DataAdapter.Fill(Me.dsURADataSet1)
        Else
          Dim fillBySomethingMethod As System.Reflection.MethodInfo = DataAdapter.GetType.GetMethod(FillMethod)
          InvokeFillByMethod(FillMethod, DataAdapter, Me.dsURADataSet1, fillBySomethingMethod)
        End If
      End If

      Dim td As System.Windows.Forms.MethodInvoker = AddressOf Me.ResumeBindingPostThread
      ' Resuming touches the control, so it is marshalled onto the UI thread when this runs on
      ' another one.
      If Me.InvokeRequired Then
        Me.Invoke(td)
      Else
        ResumeBindingPostThread()
      End If
    Catch ex As Vallevan.Exception
      ' Only Vallevan.Exception is caught here. The grid is resumed first so it is usable while
      ' the message shows.
      If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()
      ShowMessage(ex.Message)
    End Try
  End Sub

  Private Sub PreFill()
    ' The list index saved here is what ResumeBindingPostThread reselects after the reload.
    currentRow = CurrentRowIndex
    SuspendLayout()
    BindingContext(DataView).SuspendBinding()
    BeginUpdate()
  End Sub

  Private Sub ResumeBindingPostThread()
    Cursor = Cursors.Default
    Text = "URA : " & DataView.Count.ToString(CultureInfo.InvariantCulture) & " " & m_Resources.GetString("Rows")

    m_GridLoading = False

    EndUpdate()
    BindingContext(DataView).ResumeBinding()
    ResumeLayout()

    ' Reselects by the list index captured in PreFill. If the lookup yields no row, nothing is
    ' selected.
    ActiveRow = Me.Rows.GetRowWithListIndex(currentRow)

    If Not ActiveRow Is Nothing Then
      ActiveRow.Selected = True
		End If
  End Sub
#End Region

#Region "Private Methods"
  Public ReadOnly Property CurrentRowIndex() As Integer
    Get
      If GridLoading Then Return -1
      If Not ActiveRow Is Nothing Then
        DIm g As UltraGridRow = Me.ActiveRow
        ' Walks up through child bands to the top-level row, stopping under a group-by row. This
        ' way the index returned refers to a row of the bound view rather than to a row of a child
        ' band.
        While Not g.ParentRow Is Nothing AndAlso Not TypeOf g.ParentRow Is UltraGridGroupByRow
          g = g.ParentRow
        End While
        Return g.ListIndex
      Else
        Return -1
      End If
    End Get
  End Property

  ''' <summary>
  ''' Unlike Fill, this does not clear the dataset, so the requested page is added to the rows
  ''' already loaded.
  ''' </summary>
  Overridable Sub Refill(ByVal startRow As Integer)
    PreFill()

    Me.Cursor = Cursors.WaitCursor
    m_GridLoading = True
    ' Handed to ReFillDataThread through a field, because it gets only the principal as
    ' state.
    startRowThread = startRow
    ReFillDataThread(CurrentPrincipal)
  End Sub

  Private Sub ReFillDataThread(ByVal state As Object)
    CurrentPrincipal = CType(state, System.Security.Principal.IPrincipal)

    Try
      ' Without FillByPage nothing is loaded here; the grid is only resumed.
      If FillByPage Then
        If FillMethod = "Fill" Then
          DataAdapter.FillPage(Me.dsURADataSet1, startRowThread, PageSize)
        Else
          Dim fillBySomethingMethod As System.Reflection.MethodInfo = DataAdapter.GetType.GetMethod("FillPageBy" & FillMethod.Substring(6))
          InvokeFillByMethod(FillMethod, DataAdapter, Me.dsURADataSet1, fillBySomethingMethod, startRowThread, PageSize)
				End If
      End If

      Dim td As System.Windows.Forms.MethodInvoker = AddressOf Me.ResumeBindingPostThread
      If Me.InvokeRequired Then
        Me.Invoke(td)
      Else
				ResumeBindingPostThread()
			End If
    Catch ex As Vallevan.Exception
      If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()
      ShowMessage(ex.Message)
    End Try
	End Sub

  Private Sub Grid_AfterRowRegionScroll(ByVal sender As Object, ByVal e As RowScrollRegionEventArgs)
		Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.ActiveRowScrollRegion.FirstRow

		If TypeOf row Is Infragistics.Win.UltraWinGrid.UltraGridGroupByRow Then
			Return
		End If

    If GridLoading Then Return
    ' Loads the next page when the last visible row reaches the end and the last page came back
    ' full. With PageSize 60 and 60 rows after the first fill, reaching the bottom gives 60 >= 0 +
    ' 60, so m_StartRow becomes 60 and rows from 60 onward are requested. If that page returns 25
    ' rows, the total is 85 < 120 and no further page is asked for.
    If row.Index + ActiveRowScrollRegion.VisibleRows.Count >= Me.Rows.Count AndAlso Me.dsURADataSet1.URA.Rows.Count >= m_StartRow + m_PageSize Then
      m_StartRow = m_StartRow + m_PageSize
      Refill(m_StartRow)
    End If
  End Sub


#End Region

#Region "Private Fields"
	Private m_FillMethod As String = "Fill"
  Private m_FillByIDDOKUMENTIDDOKUMENT As Integer
  Private m_FillByIDTIPURAIDTIPURA As Integer
  Private m_FillByIDPARTNERIDPARTNER As Integer
  Private m_FillByIDURAIDURA As Integer
  Private m_FillByIDURAURAGODINAIDURA As Integer
  Private m_FillByIDURAURAGODINAURAGODINA As String
  Private m_FillByPage As Boolean = False
  Private m_PageSize As Integer =60
  ''' <summary>
  ''' First row of the most recently requested page; reset by Fill and advanced by the scroll
  ''' handler.
  ''' </summary>
  Private m_StartRow As Integer
  Private m_GridLoading As Boolean
  Private m_Resources As ResourceManager = ResourcesManager.Instance
  Private currentRow As Integer
  Private startRowThread As Integer
#End Region
End Class
