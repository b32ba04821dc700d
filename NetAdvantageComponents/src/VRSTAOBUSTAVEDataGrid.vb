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
''' Grid bound to a view over the VRSTEOBUSTAVA table. Fill reloads the grid. Reaching the bottom
''' while scrolling calls Refill with the next start position.
''' </summary>
Public Class VRSTAOBUSTAVEDataGrid
    Inherits VallevanDataGrid

#Region "Class-level variables"
    'Added by Vallevan .NET code generator at May 26 17:37:41 43006.0000000
    Private dsVRSTAOBUSTAVEDataSet1 As VRSTAOBUSTAVEDataSet
    Private dv1 As DataView
    ''' <summary>
    ''' "Fill" picks the adapter's own Fill or FillPage. Any other value is taken as a FillBy method
    ''' name and resolved by reflection.
    ''' </summary>
    Private m_FillMethod As String = "Fill"
    Private m_FillByPage As Boolean = False
    Private m_PageSize As Integer = 60
    ''' <summary>
    ''' Start of the last requested page. It is reset to 0 by Fill and advanced by PageSize on each
    ''' scroll to the end.
    ''' </summary>
    Private m_StartRow As Integer
    Private m_GridLoading As Boolean
    Private m_Resources As ResourceManager = ResourcesManager.Instance


    Private currentRow As Integer
    Private startRowThread As Integer
#End Region

    Public Sub New()
        dsVRSTAOBUSTAVEDataSet1 = New VRSTAOBUSTAVEDataSet()
        dv1 = New DataView
        dv1.Table = dsVRSTAOBUSTAVEDataSet1.VRSTEOBUSTAVA
        ' Binding to the view instead of the table keeps BindingContext(DataView) in PreFill on
        ' this same binding.
        Me.DataSource = dv1

        AddHandler AfterRowRegionScroll, AddressOf Grid_AfterRowRegionScroll
    End Sub


#Region "Properties"
    'Added by Vallevan .NET code generator at May 26 17:37:41 43006.0000000
    <Browsable(False), Category("Vallevan Work With ")> _
    Public Overridable Property DataSet() As VRSTAOBUSTAVEDataSet
        Get
            Return dsVRSTAOBUSTAVEDataSet1
        End Get
        Set(ByVal Value As VRSTAOBUSTAVEDataSet)
            dsVRSTAOBUSTAVEDataSet1 = Value
            dv1.Table = dsVRSTAOBUSTAVEDataSet1.VRSTEOBUSTAVA
        End Set
    End Property


    <Browsable(False), Category("Vallevan Work With ")> _
    Public Overridable ReadOnly Property DataAdapter() As IVRSTAOBUSTAVEDataAdapter
        Get
            'Added by Vallevan .NET code generator at May 26 17:37:41 43006.0000000
            If DataAdapterFactory.Provider Is Nothing Then
                ' When no provider is set, a SimpleDataAdapterFactory is installed the first time
                ' the adapter is requested.
                DataAdapterFactory.Provider = New SimpleDataAdapterFactory
            End If
            If Not (DataAdapterFactory.Provider Is Nothing) Then
                Return DataAdapterFactory.GetVRSTAOBUSTAVEDataAdapter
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

        ' Not run in the designer, so the form can be opened there without touching the data
        ' layer.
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
    ''' Loads synchronously on the calling thread, as FillByPage and FillMethod say.
    ''' </summary>
    Public Overridable Sub Fill()
        'Added by Vallevan .NET code generator at May 26 17:37:41 43006.0000000
        ' search VallevanDataGrid.Fill method in VallevanDataGrid control for details (press F8)
        PreFill()

        ' always clear dataset before loading data
        dsVRSTAOBUSTAVEDataSet1.Clear()
        ' A full reload makes paging start from the first row again.
        m_StartRow = 0
        Me.Cursor = Cursors.WaitCursor
        ' we wait that grid be loaded
        m_GridLoading = True


        FillDataThread(System.Threading.Thread.CurrentPrincipal)
    End Sub

    Private Sub FillDataThread(ByVal state As Object)
        ' Runs on the thread that calls Fill. The principal passed in by Fill is installed so
        ' data-layer calls use the same identity.
        Thread.CurrentPrincipal = CType(state, IPrincipal)

        Try
            If FillByPage Then ' load page by page
                ' For a custom method, the paged name swaps the six-character prefix "FillBy" for
                ' "FillPageBy", so "FillByCode" becomes "FillPageByCode". Names shorter than six
                ' characters throw ArgumentOutOfRangeException.
                If FillMethod = "Fill" Then
                    'Added by Vallevan .NET code generator at May 26 17:37:41 43006.0000000
                    DataAdapter.FillPage(dsVRSTAOBUSTAVEDataSet1, 0, PageSize)
                Else
                    ' changed method name to use the same FillBy method name, with the suffix PageBy instead ofBy
                    Dim method As System.Reflection.MethodInfo = DataAdapter.GetType().GetMethod("FillPageBy" & FillMethod.Substring(6))
                    InvokeFillByMethod(FillMethod, CType(DataAdapter, IDataAdapter), dsVRSTAOBUSTAVEDataSet1, method, 0, PageSize)
                End If
            Else ' load all in one transaction
                If FillMethod = "Fill" Then
                    'Added by Vallevan .NET code generator at May 26 17:37:41 43006.0000000
                    DataAdapter.Fill(dsVRSTAOBUSTAVEDataSet1)
                Else
                    ' Without paging, FillMethod is used unchanged as the method name.
                    Dim method As System.Reflection.MethodInfo = DataAdapter.GetType().GetMethod(FillMethod)
                    InvokeFillByMethod(FillMethod, CType(DataAdapter, IDataAdapter), dsVRSTAOBUSTAVEDataSet1, method)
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
    ''' Has to run before m_GridLoading becomes True, since CurrentRowIndex returns -1 during a
    ''' load. Every call needs exactly one matching ResumeBindingPostThread.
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
        ' Uses the invariant culture for the count. With 60 rows the caption is the prefix, 60,
        ' and the localized "Rows" text.
        Me.Text = "VRSTAOBUSTAVE : " & DataView.Count.ToString(CultureInfo.InvariantCulture) & " " & m_Resources.GetString("Rows")
        m_GridLoading = False

        ' Reverses PreFill: update first, then binding, then layout.
        Me.EndUpdate()
        Me.BindingContext(DataView).ResumeBinding()
        Me.ResumeLayout()

        ' Reselects by list position, not by key. After reloading, the row now at that position is
        ' the one selected.
        Me.ActiveRow = Me.Rows.GetRowWithListIndex(currentRow)
        If (Me.ActiveRow IsNot Nothing) Then
            Me.ActiveRow.Selected = True
        End If
    End Sub


#End Region


#Region "Current Row"
    Public ReadOnly Property CurrentRowIndex() As Integer
        Get
            ' -1 while a load is in progress or when no row is active.
            If GridLoading Then Return -1
            If Me.ActiveRow IsNot Nothing Then
                Dim aRow As UltraGridRow = Me.ActiveRow
                ' Walks up from a child band row to its top-level data row, stopping under
                ' group-by rows, so the value indexes the bound list.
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
        ' ReFillDataThread reads the page start from this field, so it is assigned before the call.
        startRowThread = startRow
        ReFillDataThread(Thread.CurrentPrincipal)
    End Sub

    ''' <summary>
    ''' Nothing is cleared here, so earlier pages remain. If FillByPage is False no rows are
    ''' fetched, yet binding is still resumed.
    ''' </summary>
    Private Sub ReFillDataThread(ByVal state As Object)
        Thread.CurrentPrincipal = CType(state, IPrincipal)
        Try
            If FillByPage Then ' load page by page
                If FillMethod = "Fill" Then
                    'Added by Vallevan .NET code generator at May 26 17:37:41 43006.0000000
                    DataAdapter.FillPage(dsVRSTAOBUSTAVEDataSet1, startRowThread, PageSize)
                Else
                    ' changed method name to use the same FillBy method name, with the suffix PageBy instead ofBy
                    Dim method As System.Reflection.MethodInfo = DataAdapter.GetType().GetMethod("FillPageBy" & FillMethod.Substring(6))
                    InvokeFillByMethod(FillMethod, CType(DataAdapter, IDataAdapter), dsVRSTAOBUSTAVEDataSet1, method, startRowThread, PageSize)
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

    Private Sub Grid_AfterRowRegionScroll(ByVal sender As Object, ByVal e As RowScrollRegionEventArgs)
        Dim FirstRow As UltraGridRow
        FirstRow = Me.ActiveRowScrollRegion.FirstRow
        ' A group-by header as first visible row has no list position to page from.
        If TypeOf (FirstRow) Is UltraGridGroupByRow Then
            Exit Sub
        End If

        ' Prevents a new page request while the previous one is still running.
        If GridLoading Then Exit Sub
        ' True once the last visible row reaches the end. For example, index 40 plus 20 visible
        ' rows against 60 rows gives 60 >= 60, so the next page begins PageSize rows later.
        If FirstRow.Index + Me.ActiveRowScrollRegion.VisibleRows.Count >= Me.Rows.Count Then
            m_StartRow += m_PageSize
            Refill(m_StartRow)
        End If
    End Sub
#End Region

End Class
