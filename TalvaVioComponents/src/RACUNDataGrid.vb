#Region " Imports "

Imports Vallevan.UIWin
Imports Infragistics.Win.UltraWinGrid
Imports NorveLio.RACUNDataSet
Imports System.Threading
Imports System.ComponentModel
Imports System.Globalization

#End Region

''' <summary>
''' Represents a Customized DataGrid to GetALL, FillBy, GetBy RACUNDataAdapter methods based on Definit definition
''' </summary>
Public Class RACUNDataGrid
    Inherits VallevanDataGrid


#Region " Member Variables "

    '''<summary>
    '''	A DataSet to fill with this Grid
    '''</summary>
    Private dsRACUNDataSet1 As NorveLio.RACUNDataSet

    '''<summary>
    '''  A new DataView to hold RACUN table 
    '''</summary>
    Private dv1 As DataView

    '''<summary>
    '''  A string variable to hold the selected Fill Method
    '''</summary>
    Private m_FillMethod As String = "Fill"

    '''<summary>
    '''  A int variable to hold the paramater for the fill method FillByIDIRASPRANCA
    '''</summary>
    Private m_FillByIDIRASPRANCAIDIRASPRANCA As Integer

    '''<summary>
    '''  A int variable to hold the paramater for the fill method FillByPARTNERRACUNIDPARTNER
    '''</summary>
    Private m_FillByPARTNERRACUNIDPARTNERPARTNERRACUNIDPARTNER As Integer

    '''<summary>
    '''  A int variable to hold the paramater for the fill method FillByIDRACUN
    '''</summary>
    Private m_FillByIDRACUNIDRACUN As Integer

    '''<summary>
    '''  A boolean variable to indicate if the filling is done page by page.
    '''</summary>
    Private m_FillByPage As Boolean = False

    '''<summary>
    '''  A int variable to hold the page size when the Fill by page is enabled.
    '''</summary>
    Private m_PageSize As Integer = 60

    '''<summary>
    '''  A int variable to hold the start row when the Fill by page is enabled.
    '''</summary>
    Private m_StartRow As Integer

    '''<summary>
    '''  A boolean variable to indicate if the grid is currently loading
    '''</summary>
    Private m_GridLoading As Boolean

    '''<summary>
    ''' A ResourceManager to manage string resources in the current culture.
    '''</summary>
    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance

#End Region

#Region " .Ctor "

    '''<summary>
    '''  The default constructor
    '''</summary>
    Public Sub New()
        MyBase.New()

        ' Set the DataSource of the grid
        dsRACUNDataSet1 = New NorveLio.RACUNDataSet
        ' The grid binds to a DataView over the RACUN table, and PreFill and
        ' ResumeBindingPostThread suspend and resume binding through this view.
        dv1 = New DataView
        dv1.Table = dsRACUNDataSet1.RACUN
        DataSource = dv1

        ' Set the FillMethod static member so the FillMethod property will not to crash into the designer
        myFillMethods = New TypeConverter.StandardValuesCollection(New String() {"Fill", "FillByIDIRASPRANCA", "FillByPARTNERRACUNIDPARTNER", "FillByIDRACUN"})

        ' Add event handlers

        AddHandler AfterRowRegionScroll, AddressOf Grid_AfterRowRegionScroll
    End Sub
#End Region

#Region " Public Properties "

<System.ComponentModel.Browsable(False)> _
     <System.ComponentModel.Category("Vallevan Work With ")> _
 Public Overridable Property DataSet() As NorveLio.RACUNDataSet
        Get
            Return dsRACUNDataSet1
        End Get
        Set(ByVal Value As NorveLio.RACUNDataSet)
            dsRACUNDataSet1 = Value
            If Not Value Is Nothing Then dv1.Table = Value.RACUN
        End Set
    End Property

<System.ComponentModel.Browsable(False)> _
     <System.ComponentModel.Category("Vallevan Work With ")> _
     Public Overridable ReadOnly Property DataAdapter() As NorveLio.IRACUNDataAdapter
        Get
            ' When no provider has been set, a SimpleDataAdapterFactory is installed on first
            ' access and shared through DataAdapterFactory.
            If NorveLio.DataAdapterFactory.Provider Is Nothing Then
                NorveLio.DataAdapterFactory.Provider = New NorveLio.SimpleDataAdapterFactory
            End If
            If Not NorveLio.DataAdapterFactory.Provider Is Nothing Then
                Return NorveLio.DataAdapterFactory.GetRACUNDataAdapter
            Else
                Return Nothing
            End If
        End Get
    End Property

    '''<summary>
    '''  Returns the DataView used for this Grid
    '''</summary>
<System.ComponentModel.Browsable(False)> _
     <System.ComponentModel.Category("Vallevan Work With ")> _
     Public Overridable ReadOnly Property DataView() As DataView
        Get
            Return dv1
        End Get
    End Property

'''<summary>
'''  Gets or sets the FillByPage property. If true, the data will be filled page by page.
'''</summary>
<System.ComponentModel.DefaultValue(False)> _
<System.ComponentModel.Category("Vallevan Work With ")> _
Public Overridable Property FillByPage() As Boolean
    Get
        Return m_FillByPage
    End Get
    Set(ByVal Value As Boolean)
        m_FillByPage = Value
    End Set
End Property

'''<summary>
'''  Gets or sets the PageSize Property. This decides the size of the 'page'.
'''</summary>
<System.ComponentModel.DefaultValue(60)> _
<System.ComponentModel.Category("Vallevan Work With ")> _
Public Overridable Property PageSize() As Integer
    Get
        Return m_PageSize
    End Get
    Set(ByVal Value As Integer)
        m_PageSize = Value
    End Set
End Property

'''<summary>
'''  Gets or sets the GridLoading property
'''</summary>
<System.ComponentModel.DefaultValue(False)> _
<System.ComponentModel.Browsable(False)> _
Public Overridable ReadOnly Property GridLoading() As Boolean
    Get
        Return m_GridLoading
    End Get
End Property

'''<summary>
'''  Gets or sets the FillMethod to use when filling the DataGrid
'''</summary>
<System.ComponentModel.Category("Vallevan Work With ") _
, System.ComponentModel.DefaultValue("Fill") _
, System.ComponentModel.TypeConverter(GetType(VallevanDataGrid.FillMethodsConverter))> _
Public Overridable Property FillMethod() As String
    Get
        Return m_FillMethod
    End Get
    Set(ByVal Value As String)
        m_FillMethod = Value
    End Set
End Property

'''<summary>
'''  A int variable to hold the paramater for the fill method FillByIDIRASPRANCA
'''</summary>
<System.ComponentModel.Category("Vallevan Work With ")> _
Public Overridable Property FillByIDIRASPRANCAIDIRASPRANCA() As Integer
    Get
        Return m_FillByIDIRASPRANCAIDIRASPRANCA
    End Get
    Set(ByVal Value As Integer)
        m_FillByIDIRASPRANCAIDIRASPRANCA = Value
    End Set
End Property

'''<summary>
'''  A int variable to hold the paramater for the fill method FillByPARTNERRACUNIDPARTNER
'''</summary>
<System.ComponentModel.Category("Vallevan Work With ")> _
Public Overridable Property FillByPARTNERRACUNIDPARTNERPARTNERRACUNIDPARTNER() As Integer
    Get
        Return m_FillByPARTNERRACUNIDPARTNERPARTNERRACUNIDPARTNER
    End Get
    Set(ByVal Value As Integer)
        m_FillByPARTNERRACUNIDPARTNERPARTNERRACUNIDPARTNER = Value
    End Set
End Property

'''<summary>
'''  A int variable to hold the paramater for the fill method FillByIDRACUN
'''</summary>
<System.ComponentModel.Category("Vallevan Work With ")> _
Public Overridable Property FillByIDRACUNIDRACUN() As Integer
    Get
        Return m_FillByIDRACUNIDRACUN
    End Get
    Set(ByVal Value As Integer)
        m_FillByIDRACUNIDRACUN = Value
    End Set
End Property

'''<summary>
'''	Iinitialize this control and load data to this grid
'''</summary>
Protected Overrides Sub InitLayout()
    MyBase.InitLayout()
    ' The designer also creates the control, so data is only loaded at run time.
    If Not Me.DesignMode Then
        Me.MyLoadData()
    End If
End Sub

#End Region

#Region " Public Methods "

'''<summary>
'''  Clears and Fills this DataGrid
'''  If you must implement a different fill logic you can override this method 
'''</summary>
Public Overridable Sub MyLoadData()
    ' FillAtStartup is defined by the base grid. When it is false, the grid stays empty until
    ' Fill or Refill is called.
    If Me.FillAtStartup Then
        Me.Fill()
    End If
End Sub

'''<summary>
'''  Clears and Fills this DataGrid
'''  If you must implement a different fill logic you can override this method 
'''</summary>
Public Overridable Sub Fill()

    ' The active row must be saved by PreFill before m_GridLoading becomes true, because
    ' CurrentRowIndex returns -1 while loading. Clearing the DataSet and resetting m_StartRow
    ' make scroll paging restart at row 0.
    PreFill()

    'Clear the existing Data
    dsRACUNDataSet1.Clear()

    'Initialize the m_StartRow
    m_StartRow = 0

    Me.Cursor = Cursors.WaitCursor

    'Set the GridLoading property to true to avoid predecesor active row updates
    m_GridLoading = True

    'Fill the DataSet
    FillDataThread(System.Threading.Thread.CurrentPrincipal)

End Sub

''' <summary>
''' Loads on the thread that calls Fill, using FillMethod and FillByPage, always starting at row 0.
''' </summary>
Private Sub FillDataThread(ByVal state As Object)
    ' The principal passed by Fill is installed on this thread, so the adapter
    ' runs under the caller's identity.
    Thread.CurrentPrincipal = CType(state, System.Security.Principal.IPrincipal)
    Try
        If FillByPage Then
            If FillMethod = "Fill" Then
                DataAdapter.FillPage(dsRACUNDataSet1, 0, PageSize)
            Else
                ' Paged names are built from the part after "FillBy".
                ' "FillByPARTNERRACUNIDPARTNER".Substring(6) is "PARTNERRACUNIDPARTNER", which
                ' gives "FillPageByPARTNERRACUNIDPARTNER". A FillMethod shorter than six
                ' characters throws.
                Dim fillByMethod As System.Reflection.MethodInfo = DataAdapter.GetType().GetMethod("FillPageBy" & FillMethod.Substring(6))
                Me.InvokeFillByMethod(FillMethod, DataAdapter, dsRACUNDataSet1, fillByMethod, 0, PageSize)
            End If
        Else
            If FillMethod = "Fill" Then
                'Fill the DataSet
                DataAdapter.Fill(dsRACUNDataSet1)
            Else
                ' Without paging, the FillMethod string is the method name itself, so the
                ' names in myFillMethods have to match the adapter's methods.
                Dim fillByMethod As System.Reflection.MethodInfo = DataAdapter.GetType().GetMethod(FillMethod)
                Me.InvokeFillByMethod(FillMethod, DataAdapter, dsRACUNDataSet1, fillByMethod)
            End If
        End If

        'Resume the databinding
        Dim mi As New MethodInvoker(AddressOf ResumeBindingPostThread)
        ' Cursor, caption and binding belong to the UI thread, so the call is marshalled there
        ' from another thread.
        If Me.InvokeRequired Then
            Me.Invoke(mi)
        Else
            ResumeBindingPostThread()
        End If
    Catch ex As Vallevan.Exception
        ' Only Vallevan.Exception is handled. The grid is resumed before it is shown. Any other
        ' exception propagates.
        If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()
        Me.ShowMessage(ex.Message)
    End Try
End Sub

''' <summary>
''' Holds the list index taken by PreFill, reapplied after the load. It is -1 if no row was
''' active or a load was in progress.
''' </summary>
Dim currentRow As Integer

Private Sub PreFill()
    currentRow = CurrentRowIndex
    ' Layout, binding and painting are suspended here and resumed in the opposite order by
    ' ResumeBindingPostThread.
    Me.SuspendLayout()
    Me.BindingContext(DataView).SuspendBinding()
    Me.BeginUpdate()
End Sub

Private Sub ResumeBindingPostThread()
    Me.Cursor = Cursors.Default
    ' Formatted with the invariant culture. 35 rows give "RACUN : 35 " plus the localized
    ' "Rows" string.
    Me.Text = "RACUN : " + DataView.Count.ToString(CultureInfo.InvariantCulture) + " " + m_Resources.GetString("Rows")
    ' GridLoading must be false before ActiveRow is set, so that CurrentRowIndex and the
    ' scroll handler respond again.
    m_GridLoading = False
    Me.EndUpdate()
    Me.BindingContext(DataView).ResumeBinding()
    Me.ResumeLayout()
    ' The selection is restored by list index, so a row with the same index is selected after
    ' the load.
    Me.ActiveRow = Me.Rows.GetRowWithListIndex(currentRow)
    If Not Me.ActiveRow Is Nothing Then
        Me.ActiveRow.Selected = True
    End If
End Sub

Public ReadOnly Property CurrentRowIndex() As Integer
    Get
        ' While loading, and when there is no active row, the index is -1.
        If Me.GridLoading Then
            Return -1
        End If
        If Not Me.ActiveRow Is Nothing Then
            Dim result As UltraGridRow = Me.ActiveRow
            ' A child band row reports the list index of its top-level record. Climbing stops
            ' under a group-by row, since that row stands for a group, not a record.
            While Not result.ParentRow Is Nothing
                If TypeOf result.ParentRow Is Infragistics.Win.UltraWinGrid.UltraGridGroupByRow Then
                    Exit While
                Else
                    result = result.ParentRow
                End If
            End While
            Return result.ListIndex
        Else
            Return -1
        End If
    End Get
End Property

Private startRowThread As Integer

Public Overridable Sub Refill(ByVal startRow As Integer)
    PreFill()
    Me.Cursor = Cursors.WaitCursor
    'Set the GridLoading property to true to avoid predecesor active row updates
    m_GridLoading = True
    ' ReFillDataThread reads the start row from this field, because the one state argument is used
    ' for the principal.
    startRowThread = startRow
    ' The page is fetched on the calling thread, so the bound table changes on the UI thread.
    ' GridLoading stays true until ResumeBindingPostThread runs.
    ReFillDataThread(Thread.CurrentPrincipal)
End Sub

Private Sub ReFillDataThread(ByVal state As Object)
    Thread.CurrentPrincipal = CType(state, System.Security.Principal.IPrincipal)
    Try
        ' Nothing is cleared, so every page is appended to the rows loaded before. With
        ' FillByPage false no query runs here and the grid is only rebound.
        If FillByPage Then
            If FillMethod = "Fill" Then
                DataAdapter.FillPage(dsRACUNDataSet1, startRowThread, PageSize)
            Else
                Dim fillByMethod As System.Reflection.MethodInfo = DataAdapter.GetType().GetMethod("FillPageBy" & FillMethod.Substring(6))
                Me.InvokeFillByMethod(FillMethod, DataAdapter, dsRACUNDataSet1, fillByMethod, startRowThread, PageSize)
            End If
        End If

        'Resume the databinding
        Dim mi As New MethodInvoker(AddressOf ResumeBindingPostThread)
        If Me.InvokeRequired Then
            Me.Invoke(mi)
        Else
            ResumeBindingPostThread()
        End If
    Catch ex As Vallevan.Exception
        If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()
        Me.ShowMessage(ex.Message)
    End Try
End Sub

#End Region

#Region " Event Handlers "

Private Sub Grid_AfterRowRegionScroll(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowScrollRegionEventArgs)
    Dim firstActiveRow As UltraGridRow = Me.ActiveRowScrollRegion.FirstRow
    ' A group-by row's Index counts groups, not records, so it cannot drive the page check.
    If TypeOf firstActiveRow Is Infragistics.Win.UltraWinGrid.UltraGridGroupByRow Then
        Return
    End If
    ' Ignored during a load, so repeated scroll events do not request overlapping pages.
    If Me.GridLoading Then
        Exit Sub
    End If
    ' Fires when the visible rows reach the last loaded row. With 120 rows loaded, first
    ' visible index 100 and 20 visible rows, 100 + 20 >= 120, so m_StartRow moves from 60 to
    ' 120 and Refill(120) asks for the next 60 rows.
    If firstActiveRow.Index + Me.ActiveRowScrollRegion.VisibleRows.Count >= Me.Rows.Count AndAlso Me.dsRACUNDataSet1.RACUN.Rows.Count >= m_StartRow + m_PageSize Then
        m_StartRow += m_PageSize
        Me.Refill(m_StartRow)
    End If

End Sub

#End Region

End Class
