#Region " Imports "

Imports Vallevan.UIWin
Imports Infragistics.Win.UltraWinGrid
Imports NorveLio.PROIZVODDataSet
Imports System.Threading
Imports System.ComponentModel
Imports System.Globalization

#End Region

''' <summary>
''' Represents a Customized DataGrid to GetALL, FillBy, GetBy PROIZVODDataAdapter methods based on Definit definition
''' </summary>
Public Class PROIZVODDataGrid
    Inherits VallevanDataGrid


#Region " Member Variables "

    '''<summary>
    '''	A DataSet to fill with this Grid
    '''</summary>
    Private dsPROIZVODDataSet1 As NorveLio.PROIZVODDataSet

    '''<summary>
    '''  A new DataView to hold PROIZVOD table 
    '''</summary>
    Private dv1 As DataView

    '''<summary>
    '''  A string variable to hold the selected Fill Method
    '''</summary>
    Private m_FillMethod As String = "Fill"

    '''<summary>
    '''  A int variable to hold the paramater for the fill method FillByIDPOREZ
    '''</summary>
    Private m_FillByIDPOREZIDPOREZ As Integer

    '''<summary>
    '''  A int variable to hold the paramater for the fill method FillByIDTIPPROIZVODA
    '''</summary>
    Private m_FillByIDTIPPROIZVODAIDTIPPROIZVODA As Integer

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
        dsPROIZVODDataSet1 = New NorveLio.PROIZVODDataSet
        ' The grid binds to a DataView over the PROIZVOD table rather than to the table
        ' itself, and PreFill and ResumeBindingPostThread suspend and resume binding through
        ' this same view.
        dv1 = New DataView
        dv1.Table = dsPROIZVODDataSet1.PROIZVOD
        DataSource = dv1

        ' Set the FillMethod static member so the FillMethod property will not to crash into the designer
        myFillMethods = New TypeConverter.StandardValuesCollection(New String() {"Fill", "FillByIDPOREZ", "FillByIDTIPPROIZVODA"})

        ' Add event handlers

        AddHandler AfterRowRegionScroll, AddressOf Grid_AfterRowRegionScroll
    End Sub
#End Region

#Region " Public Properties "

<System.ComponentModel.Browsable(False)> _
     <System.ComponentModel.Category("Vallevan Work With ")> _
 Public Overridable Property DataSet() As NorveLio.PROIZVODDataSet
        Get
            Return dsPROIZVODDataSet1
        End Get
        Set(ByVal Value As NorveLio.PROIZVODDataSet)
            dsPROIZVODDataSet1 = Value
            If Not Value Is Nothing Then dv1.Table = Value.PROIZVOD
        End Set
    End Property

<System.ComponentModel.Browsable(False)> _
     <System.ComponentModel.Category("Vallevan Work With ")> _
     Public Overridable ReadOnly Property DataAdapter() As NorveLio.IPROIZVODDataAdapter
        Get
            ' The shared factory provider is created on first use when nothing has set one, so
            ' the grid needs no setup code before reading data.
            If NorveLio.DataAdapterFactory.Provider Is Nothing Then
                NorveLio.DataAdapterFactory.Provider = New NorveLio.SimpleDataAdapterFactory
            End If
            If Not NorveLio.DataAdapterFactory.Provider Is Nothing Then
                Return NorveLio.DataAdapterFactory.GetPROIZVODDataAdapter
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
'''  A int variable to hold the paramater for the fill method FillByIDPOREZ
'''</summary>
<System.ComponentModel.Category("Vallevan Work With ")> _
Public Overridable Property FillByIDPOREZIDPOREZ() As Integer
    Get
        Return m_FillByIDPOREZIDPOREZ
    End Get
    Set(ByVal Value As Integer)
        m_FillByIDPOREZIDPOREZ = Value
    End Set
End Property

'''<summary>
'''  A int variable to hold the paramater for the fill method FillByIDTIPPROIZVODA
'''</summary>
<System.ComponentModel.Category("Vallevan Work With ")> _
Public Overridable Property FillByIDTIPPROIZVODAIDTIPPROIZVODA() As Integer
    Get
        Return m_FillByIDTIPPROIZVODAIDTIPPROIZVODA
    End Get
    Set(ByVal Value As Integer)
        m_FillByIDTIPPROIZVODAIDTIPPROIZVODA = Value
    End Set
End Property

'''<summary>
'''	Iinitialize this control and load data to this grid
'''</summary>
Protected Overrides Sub InitLayout()
    MyBase.InitLayout()
    ' Data is loaded only at run time, because the designer also creates this control.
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
    ' FillAtStartup comes from the base grid. When it is false, nothing loads until Fill or
    ' Refill is called.
    If Me.FillAtStartup Then
        Me.Fill()
    End If
End Sub

'''<summary>
'''  Clears and Fills this DataGrid
'''  If you must implement a different fill logic you can override this method 
'''</summary>
Public Overridable Sub Fill()

    ' PreFill must run before m_GridLoading is set, because CurrentRowIndex returns -1 while
    ' loading and the selected row could not be restored. The DataSet is then cleared and
    ' m_StartRow reset, so paging by scroll starts again from row 0.
    PreFill()

    'Clear the existing Data
    dsPROIZVODDataSet1.Clear()

    'Initialize the m_StartRow
    m_StartRow = 0

    Me.Cursor = Cursors.WaitCursor

    'Set the GridLoading property to true to avoid predecesor active row updates
    m_GridLoading = True

    'Fill the DataSet
    FillDataThread(System.Threading.Thread.CurrentPrincipal)

End Sub

''' <summary>
''' Loads on the thread that calls Fill, with the current FillMethod and FillByPage, always
''' starting from row 0.
''' </summary>
Private Sub FillDataThread(ByVal state As Object)
    ' The principal passed by the calling thread is installed, so data access runs
    ' under the same identity.
    Thread.CurrentPrincipal = CType(state, System.Security.Principal.IPrincipal)
    Try
        If FillByPage Then
            If FillMethod = "Fill" Then
                DataAdapter.FillPage(dsPROIZVODDataSet1, 0, PageSize)
            Else
                ' Paged variants are found by name. "FillByIDPOREZ".Substring(6) is "IDPOREZ",
                ' which gives "FillPageByIDPOREZ". Every entry other than "Fill" must
                ' therefore start with "FillBy", and a name shorter than six characters throws
                ' here.
                Dim fillByMethod As System.Reflection.MethodInfo = DataAdapter.GetType().GetMethod("FillPageBy" & FillMethod.Substring(6))
                Me.InvokeFillByMethod(FillMethod, DataAdapter, dsPROIZVODDataSet1, fillByMethod, 0, PageSize)
            End If
        Else
            If FillMethod = "Fill" Then
                'Fill the DataSet
                DataAdapter.Fill(dsPROIZVODDataSet1)
            Else
                ' Non-paged variants are looked up by the FillMethod name itself, so each
                ' entry in myFillMethods must match an adapter method name exactly.
                Dim fillByMethod As System.Reflection.MethodInfo = DataAdapter.GetType().GetMethod(FillMethod)
                Me.InvokeFillByMethod(FillMethod, DataAdapter, dsPROIZVODDataSet1, fillByMethod)
            End If
        End If

        'Resume the databinding
        Dim mi As New MethodInvoker(AddressOf ResumeBindingPostThread)
        ' ResumeBindingPostThread changes the cursor, text and binding, so it is marshalled to
        ' the UI thread when this runs on another thread.
        If Me.InvokeRequired Then
            Me.Invoke(mi)
        Else
            ResumeBindingPostThread()
        End If
    Catch ex As Vallevan.Exception
        ' Only Vallevan.Exception is caught. On that path the grid is resumed before the message
        ' shows. Other exceptions leave the method.
        If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()
        Me.ShowMessage(ex.Message)
    End Try
End Sub

''' <summary>
''' This is the list index saved by PreFill and reapplied by ResumeBindingPostThread. It is -1
''' when no row was active or a load was already running.
''' </summary>
Dim currentRow As Integer

Private Sub PreFill()
    currentRow = CurrentRowIndex
    ' Suspends layout, binding and painting. ResumeBindingPostThread undoes these in reverse
    ' order.
    Me.SuspendLayout()
    Me.BindingContext(DataView).SuspendBinding()
    Me.BeginUpdate()
End Sub

Private Sub ResumeBindingPostThread()
    Me.Cursor = Cursors.Default
    ' The count uses the invariant culture. With 120 rows the caption is "Proizvodi : 120 "
    ' followed by the localized "Rows" resource.
    Me.Text = "Proizvodi : " + DataView.Count.ToString(CultureInfo.InvariantCulture) + " " + m_Resources.GetString("Rows")
    ' Loading is cleared before the active row is set, so CurrentRowIndex and scroll paging
    ' work again.
    m_GridLoading = False
    Me.EndUpdate()
    Me.BindingContext(DataView).ResumeBinding()
    Me.ResumeLayout()
    Me.ActiveRow = Me.Rows.GetRowWithListIndex(currentRow)
    If Not Me.ActiveRow Is Nothing Then
        Me.ActiveRow.Selected = True
    End If
End Sub

Public ReadOnly Property CurrentRowIndex() As Integer
    Get
        ' Returns -1 during a load and when no row is active.
        If Me.GridLoading Then
            Return -1
        End If
        If Not Me.ActiveRow Is Nothing Then
            Dim result As UltraGridRow = Me.ActiveRow
            ' Walks up to the top band so that a child row reports its parent record's list
            ' index. The walk stops below a group-by row, which stands for a group rather than
            ' a record.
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
    ' The start row is handed over in a field because the single state object carries the
    ' principal.
    startRowThread = startRow
    ' The page loads on the calling thread and binding resumes through
    ' ResumeBindingPostThread.
    ReFillDataThread(Thread.CurrentPrincipal)
End Sub

Private Sub ReFillDataThread(ByVal state As Object)
    Thread.CurrentPrincipal = CType(state, System.Security.Principal.IPrincipal)
    Try
        ' The DataSet is not cleared here, so each page is added to the rows already loaded.
        ' When FillByPage is false no query runs and only binding is resumed.
        If FillByPage Then
            If FillMethod = "Fill" Then
                DataAdapter.FillPage(dsPROIZVODDataSet1, startRowThread, PageSize)
            Else
                Dim fillByMethod As System.Reflection.MethodInfo = DataAdapter.GetType().GetMethod("FillPageBy" & FillMethod.Substring(6))
                Me.InvokeFillByMethod(FillMethod, DataAdapter, dsPROIZVODDataSet1, fillByMethod, startRowThread, PageSize)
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
    ' The Index of a group-by row counts groups, not records, so the page check is skipped for
    ' it.
    If TypeOf firstActiveRow Is Infragistics.Win.UltraWinGrid.UltraGridGroupByRow Then
        Return
    End If
    ' Skipped while loading, so one scroll cannot request a second page before the first is
    ' bound.
    If Me.GridLoading Then
        Exit Sub
    End If
    ' The next page loads when the last visible row reaches the end. With 60 rows loaded,
    ' first visible index 45 and 15 visible rows, 45 + 15 >= 60, so m_StartRow goes from 0 to
    ' 60 and Refill(60) requests 60 rows starting at row 60.
    If firstActiveRow.Index + Me.ActiveRowScrollRegion.VisibleRows.Count >= Me.Rows.Count AndAlso Me.dsPROIZVODDataSet1.PROIZVOD.Rows.Count >= m_StartRow + m_PageSize Then
        m_StartRow += m_PageSize
        Me.Refill(m_StartRow)
    End If

End Sub

#End Region

End Class
