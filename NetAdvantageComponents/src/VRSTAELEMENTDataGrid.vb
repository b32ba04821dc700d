Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Globalization
Imports System.Text
Imports System.Windows.Forms
Imports ZalbeNex

Imports NetAdvantage.Base.BaseVallevanForm
Imports NetAdvantage.Base.BaseVallevanControls
Imports Vallevan.Exception
Imports Vallevan.Resources

Imports System.Security.Principal
Imports System.Threading
Imports System.Resources


Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Grid bound to a view over the VRSTAELEMENT table. Fill reloads the grid. Scrolling to the
''' bottom calls Refill for the next block of PageSize rows.
''' </summary>
Public Class VRSTAELEMENTDataGrid
    Inherits VallevanDataGrid

#Region "Class-level variables"
    'Added by Vallevan .NET code generator at May 26 17:37:41 43006.0000000
    Private dsVRSTAELEMENTDataSet1 As VRSTAELEMENTDataSet
    Private dv1 As DataView
    ''' <summary>
    ''' "Fill" selects the adapter's own Fill or FillPage. Any other value is treated as a FillBy
    ''' method name and looked up by reflection.
    ''' </summary>
    Private m_FillMethod As String = "Fill"
    Private m_FillByPage As Boolean = False
    Private m_PageSize As Integer = 60
    ''' <summary>
    ''' Start of the last requested page. Fill resets it to 0, and each scroll to the end adds
    ''' PageSize.
    ''' </summary>
    Private m_StartRow As Integer
    Private m_GridLoading As Boolean
    Private m_Resources As ResourceManager = ResourcesManager.Instance


    Private currentRow As Integer
    Private startRowThread As Integer
#End Region

    Public Sub New()
        dsVRSTAELEMENTDataSet1 = New VRSTAELEMENTDataSet()
        dv1 = New DataView
        dv1.Table = dsVRSTAELEMENTDataSet1.VRSTAELEMENT
        ' The grid is bound to the view rather than the table, so BindingContext(DataView) in
        ' PreFill addresses this same binding.
        Me.DataSource = dv1

        AddHandler AfterRowRegionScroll, AddressOf Grid_AfterRowRegionScroll
    End Sub


#Region "Properties"
    'Added by Vallevan .NET code generator at May 26 17:37:41 43006.0000000
    <Browsable(False), Category("Vallevan Work With ")> _
    Public Overridable Property DataSet() As VRSTAELEMENTDataSet
        Get
            Return dsVRSTAELEMENTDataSet1
        End Get
        Set(ByVal Value As VRSTAELEMENTDataSet)
            dsVRSTAELEMENTDataSet1 = Value
            dv1.Table = dsVRSTAELEMENTDataSet1.VRSTAELEMENT
        End Set
    End Property


    <Browsable(False), Category("Vallevan Work With ")> _
    Public Overridable ReadOnly Property DataAdapter() As IVRSTAELEMENTDataAdapter
        Get
            'Added by Vallevan .NET code generator at May 26 17:37:41 43006.0000000
            If DataAdapterFactory.Provider Is Nothing Then
                ' If no provider is configured, a SimpleDataAdapterFactory is installed on first
                ' use.
                DataAdapterFactory.Provider = New SimpleDataAdapterFactory
            End If
            If Not (DataAdapterFactory.Provider Is Nothing) Then
                Return DataAdapterFactory.GetVRSTAELEMENTDataAdapter
            End If
            Return Nothing
        End Get
    End Property


    <Browsable(False), Category("Vallevan Work With ")> _
    Public Overridable ReadOnly Property DataView() As DataView
        Get
            Return dv1
        End Get
    End Property


    <Category("Vallevan Work With "), DefaultValue(False)> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return m_FillByPage
        End Get
        Set(ByVal value As Boolean)
            m_FillByPage = value
        End Set
    End Property

    <Category("Vallevan Work With "), DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        Get
            Return m_PageSize
        End Get
        Set(ByVal value As Integer)
            m_PageSize = value
        End Set
    End Property

    <Browsable(False), DefaultValue(False)> _
    Public Overridable ReadOnly Property GridLoading() As Boolean
        Get
            Return m_GridLoading
        End Get
    End Property

    <DefaultValue("Fill"), Category("Vallevan Work With "), TypeConverter(GetType(FillMethodsConverter))> _
  Public Overridable Property FillMethod() As String
        Get
            Return m_FillMethod
        End Get
        Set(ByVal value As String)
            m_FillMethod = value
        End Set
    End Property

#End Region


#Region "Data load"
    Protected Overrides Sub InitLayout()
        MyBase.InitLayout()

        ' Skipped in the designer so that opening the form there does not query the data layer.
        If Not DesignMode Then
            MyLoadData()
        End If
    End Sub

    Public Overridable Sub MyLoadData()
        'Added by Vallevan .NET code generator at May 26 17:37:41 43006.0000000
        If FillAtStartup Then
            Fill()
        End If
    End Sub

    ''' <summary>
    ''' Runs on the calling thread and loads as FillByPage and FillMethod say.
    ''' </summary>
    Public Overridable Sub Fill()
        'Added by Vallevan .NET code generator at May 26 17:37:41 43006.0000000
        ' search VallevanDataGrid.Fill method in VallevanDataGrid control for details (press F8)
        PreFill()

        ' always clear dataset before loading data
        dsVRSTAELEMENTDataSet1.Clear()
        ' After a full reload, paging starts again from the first row.
        m_StartRow = 0
        Me.Cursor = Cursors.WaitCursor
        ' we wait that grid be loaded
        m_GridLoading = True


        FillDataThread(System.Threading.Thread.CurrentPrincipal)
    End Sub

    Private Sub FillDataThread(ByVal state As Object)
        ' Installs the principal passed by Fill on the calling thread, so data-layer calls
        ' run under the same identity.
        Thread.CurrentPrincipal = CType(state, IPrincipal)

        Try
            If FillByPage Then ' load page by page
                ' The paged name is built by replacing the leading six characters "FillBy" with
                ' "FillPageBy", so "FillByCode" becomes "FillPageByCode". A FillMethod shorter
                ' than six characters throws ArgumentOutOfRangeException.
                If FillMethod = "Fill" Then
                    'Added by Vallevan .NET code generator at May 26 17:37:41 43006.0000000
                    DataAdapter.FillPage(dsVRSTAELEMENTDataSet1, 0, PageSize)
                Else
                    ' changed method name to use the same FillBy method name, with the suffix PageBy instead ofBy
                    Dim method As System.Reflection.MethodInfo = DataAdapter.GetType().GetMethod("FillPageBy" & FillMethod.Substring(6))
                    InvokeFillByMethod(FillMethod, CType(DataAdapter, IDataAdapter), dsVRSTAELEMENTDataSet1, method, 0, PageSize)
                End If
            Else ' load all in one transaction
                If FillMethod = "Fill" Then
                    'Added by Vallevan .NET code generator at May 26 17:37:41 43006.0000000
                    DataAdapter.Fill(dsVRSTAELEMENTDataSet1)
                Else
                    ' Without paging, the method named exactly by FillMethod is called.
                    Dim method As System.Reflection.MethodInfo = DataAdapter.GetType().GetMethod(FillMethod)
                    InvokeFillByMethod(FillMethod, CType(DataAdapter, IDataAdapter), dsVRSTAELEMENTDataSet1, method)
                End If
            End If
            Dim d As New MethodInvoker(AddressOf ResumeBindingPostThread)
            If Me.InvokeRequired Then
                Me.Invoke(d)
            Else
                ResumeBindingPostThread()
            End If
        Catch vallevanException As Vallevan.Exception
            If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()
            ShowMessage(vallevanException.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Must run before m_GridLoading is set to True, because CurrentRowIndex returns -1 during a
    ''' load and the selection would be lost. Each call has to be matched by one
    ''' ResumeBindingPostThread.
    ''' </summary>
    Private Sub PreFill()
        ' the reason of this function is to place in a common place the code
        ' of both Fill methods 

        currentRow = Me.CurrentRowIndex

        Me.SuspendLayout()
        Me.BindingContext(DataView).SuspendBinding()
        Me.BeginUpdate()
    End Sub

    Private Sub ResumeBindingPostThread()
        ' This function correspond to both Fill methods

        ' set cursor and load flag back to original values
        Me.Cursor = Cursors.Default
        ' The count is formatted with the invariant culture. With 60 rows in the view, the caption
        ' is the prefix, 60, and the resource text for "Rows".
        Me.Text = "Vrste elemenata : " & DataView.Count.ToString(CultureInfo.InvariantCulture) & " " & m_Resources.GetString("Rows")
        m_GridLoading = False

        ' Undoes PreFill in reverse order: update, then binding, then layout.
        Me.EndUpdate()
        Me.BindingContext(DataView).ResumeBinding()
        Me.ResumeLayout()

        ' The row is found again by list position, not by key. After a reload, whichever row now
        ' sits at that position is selected.
        Me.ActiveRow = Me.Rows.GetRowWithListIndex(currentRow)
        If (Me.ActiveRow IsNot Nothing) Then
            Me.ActiveRow.Selected = True
        End If
    End Sub


#End Region


#Region "Current Row"
    Public ReadOnly Property CurrentRowIndex() As Integer
        Get
            ' Returns -1 while a load is running or when no row is active.
            If GridLoading Then Return -1
            If Me.ActiveRow IsNot Nothing Then
                Dim aRow As UltraGridRow = Me.ActiveRow
                ' Climbs from a child band row to its top-level data row, stopping below group-by
                ' rows, so the result is an index into the bound list.
                While (aRow.ParentRow IsNot Nothing) AndAlso (Not TypeOf (aRow.ParentRow) Is UltraGridGroupByRow)
                    aRow = aRow.ParentRow
                End While
                Return aRow.ListIndex
            Else
                Return -1
            End If
        End Get
    End Property
#End Region

#Region "Grid Scroll Events"
    Public Overridable Sub Refill(ByVal startRow As Integer)
        PreFill()
        Me.Cursor = Cursors.WaitCursor
        m_GridLoading = True
        ' The page start reaches ReFillDataThread through a field, so it is set before the
        ' call.
        startRowThread = startRow
        ReFillDataThread(Thread.CurrentPrincipal)
    End Sub

    ''' <summary>
    ''' The dataset is not cleared here, so rows already loaded stay. When FillByPage is False
    ''' nothing is loaded, but binding is still resumed.
    ''' </summary>
    Private Sub ReFillDataThread(ByVal state As Object)
        Thread.CurrentPrincipal = CType(state, IPrincipal)
        Try
            If FillByPage Then ' load page by page
                If FillMethod = "Fill" Then
                    'Added by Vallevan .NET code generator at May 26 17:37:41 43006.0000000
                    DataAdapter.FillPage(dsVRSTAELEMENTDataSet1, startRowThread, PageSize)
                Else
                    ' changed method name to use the same FillBy method name, with the suffix PageBy instead ofBy
                    Dim method As System.Reflection.MethodInfo = DataAdapter.GetType().GetMethod("FillPageBy" & FillMethod.Substring(6))
                    InvokeFillByMethod(FillMethod, CType(DataAdapter, IDataAdapter), dsVRSTAELEMENTDataSet1, method, startRowThread, PageSize)
                End If
            End If
            Dim d As New MethodInvoker(AddressOf ResumeBindingPostThread)
            If Me.InvokeRequired Then
                Me.Invoke(d)
            Else
                ResumeBindingPostThread()
            End If
        Catch vallevanException As Vallevan.Exception
            ShowMessage(vallevanException.Message)
            Me.Invoke(New MethodInvoker(AddressOf ResumeBindingPostThread))
        End Try
    End Sub

    Private Sub Grid_AfterRowRegionScroll(ByVal sender As Object, ByVal e As RowScrollRegionEventArgs)
        Dim FirstRow As UltraGridRow
        FirstRow = Me.ActiveRowScrollRegion.FirstRow
        ' Paging by position does not apply when the first visible row is a group-by header.
        If TypeOf (FirstRow) Is UltraGridGroupByRow Then
            Exit Sub
        End If

        ' Blocks a second page request while one is still loading.
        If GridLoading Then Exit Sub
        ' Fires when the last visible row reaches the end. For example, first index 40 plus 20
        ' visible rows against 60 rows gives 60 >= 60, and the next page starts PageSize rows
        ' further on.
        If FirstRow.Index + Me.ActiveRowScrollRegion.VisibleRows.Count >= Me.Rows.Count Then
            m_StartRow += m_PageSize
            Refill(m_StartRow)
        End If
    End Sub
#End Region

End Class
