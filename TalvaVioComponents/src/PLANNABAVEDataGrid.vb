Imports System.ComponentModel
Imports System.Resources
Imports System.Reflection
Imports System.Security.Principal
Imports System.Threading
Imports Infragistics.Win.UltraWinGrid
Imports NorveLio

''' <summary>
''' Grid over the PLANNABAVE table of its own PLANNABAVEDataSet (plan nabave), loaded through the PLANNABAVE data adapter;
''' with FillByPage it fetches the next page as the user scrolls to the end of the loaded rows.
''' </summary>
Public Class PLANNABAVEDataGrid
Inherits VallevanDataGrid

    Private dsPLANNABAVEDataSet1 As NorveLio.PLANNABAVEDataSet
    Private dv1 As DataView
#Region "Data Adapter Export Namespace"
    <Browsable(False), Category("Vallevan Work With ")> _
    Public Overridable Property DataSet() As NorveLio.PLANNABAVEDataSet
        Get
            Return dsPLANNABAVEDataSet1
        End Get
        Set(ByVal Value As NorveLio.PLANNABAVEDataSet)
            ' Keeps the given data set even when it is Nothing, but the view is moved to its
            ' PLANNABAVE table only for a non-null value, so a Nothing leaves the view on the
            ' previous table.
            dsPLANNABAVEDataSet1 = Value
            If Not Value Is Nothing Then dv1.Table = Value.PLANNABAVE
        End Set
    End Property

    <Category("Vallevan Work With "), Browsable(False)> _
    Public Overridable ReadOnly Property DataAdapter() As NorveLio.IPLANNABAVEDataAdapter
        Get
            ' If no provider has been set, a SimpleDataAdapterFactory is installed before the
            ' adapter is requested. A provider set earlier is kept.
            If DataAdapterFactory.Provider Is Nothing Then
                DataAdapterFactory.Provider = New SimpleDataAdapterFactory()
            End If
            If Not DataAdapterFactory.Provider Is Nothing Then
                Return NorveLio.DataAdapterFactory.GetPLANNABAVEDataAdapter()
            Else
                Return Nothing
            End If
        End Get
    End Property

    <Browsable(False), Category("Vallevan Work With ")> _
    Public Overridable ReadOnly Property DataView() As DataView
        Get
            Return dv1
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Chooses between loading everything at once and loading PageSize rows per request, with more
    ''' pages added on scroll.
    ''' </summary>
    Private m_FillByPage As Boolean = False
    <DefaultValue(False), Category("Vallevan Work With ")> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return m_FillByPage
        End Get
        Set(ByVal Value As Boolean)
            m_FillByPage = Value
        End Set
    End Property

    <Category("Vallevan Work With "), DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        Get
            Return m_PageSize
        End Get
        Set(ByVal Value As Integer)
            m_PageSize = Value
        End Set
    End Property

    <DefaultValue(False), Browsable(False)> _
    Public Overridable ReadOnly Property GridLoading() As Boolean
        Get
            Return m_GridLoading
        End Get
    End Property

    ''' <summary>
    ''' "Fill" means the adapter's own Fill or FillPage; any other value is taken as the name of an
    ''' adapter method and looked up by reflection.
    ''' </summary>
    Private m_FillMethod As String = "Fill"
    <Category("Vallevan Work With "), DefaultValue("Fill"), TypeConverter(GetType(VallevanDataGrid.FillMethodsConverter))> _
    Public Overridable Property FillMethod() As String
        Get
            Return m_FillMethod
        End Get
        Set(ByVal Value As String)
            m_FillMethod = Value
        End Set
    End Property

    Private m_Resources As ResourceManager = Vallevan.Resources.ResourcesManager.Instance

    Public Sub New()
        MyBase.New()
        Me.dsPLANNABAVEDataSet1 = New NorveLio.PLANNABAVEDataSet
        dv1 = New DataView
        dv1.Table = Me.dsPLANNABAVEDataSet1.PLANNABAVE
        ' The grid binds to the view rather than the table, so replacing DataSet rebinds through
        ' dv1 without touching DataSource.
        Me.DataSource = dv1
    End Sub

#Region "User Implemented Code"

#End Region

#Region "Generated Fill Methods That Do Not Preserve Context And External Data Provider"

    Protected Overrides Sub InitLayout()
        MyBase.InitLayout()
        ' Nothing is loaded at design time, so the designer never calls the data adapter.
        If Not Me.DesignMode Then
            MyLoadData()
        End If
    End Sub
    Public Overridable Sub MyLoadData()
        If Me.FillAtStartup Then
            Fill()
        End If
    End Sub

    ''' <summary>
    ''' Empties the data set and restarts paging at row 0. PreFill must come first, because
    ''' ResumeBindingPostThread undoes its suspends and restores the row it records.
    ''' </summary>
    Public Overridable Sub Fill()
        PreFill()
        Me.dsPLANNABAVEDataSet1.Clear()
        m_StartRow = 0
        Me.Cursor = Cursors.WaitCursor
        m_GridLoading = True
        ' Called directly, so the load runs on the calling thread; InvokeRequired is then normally
        ' False and the binding resumes inline.
        FillDataThread(System.Threading.Thread.CurrentPrincipal)
    End Sub

    Private Sub FillDataThread(ByVal state As Object)
        Thread.CurrentPrincipal = state
        Try
            If FillByPage Then
                If FillMethod = "Fill" Then
                    DataAdapter.FillPage(Me.dsPLANNABAVEDataSet1, 0, Me.PageSize)
                Else
                    ' Drops the first six characters, so "FillByCode" becomes "FillPageByCode",
                    ' which receives the start row and page size; a FillMethod shorter than six
                    ' characters makes Substring throw.
                    Dim pageFillMethod As MethodInfo = DataAdapter.GetType().GetMethod("FillPageBy" + FillMethod.Substring(6))
                    InvokeFillByMethod(FillMethod, DataAdapter, dsPLANNABAVEDataSet1, pageFillMethod, 0, Me.PageSize)
                End If
            Else
                If FillMethod = "Fill" Then
                    DataAdapter.Fill(Me.dsPLANNABAVEDataSet1)
                Else
                    ' Without paging, the method named by FillMethod itself is looked up and
                    ' called with no paging arguments.
                    Dim fillMeth As MethodInfo = DataAdapter.GetType().GetMethod(FillMethod)
                    InvokeFillByMethod(FillMethod, DataAdapter, dsPLANNABAVEDataSet1, fillMeth)
                End If
            End If
            ' The binding is resumed on the control's thread, which owns the grid.
            Dim updateAfterFillAsync As New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)
            If Me.InvokeRequired Then
                Me.Invoke(updateAfterFillAsync)
            Else
                ResumeBindingPostThread()
            End If
        Catch de As Vallevan.Exception
            ' The binding is resumed before the message is shown, so the grid leaves the loading
            ' state even when the adapter reports an error.
            If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()
            ShowMessage(de.Message)
        End Try
    End Sub

    Private currentRow As Integer
    Private startRowThread As Integer

    Private Sub PreFill()
        ' Read before GridLoading is set, so it still holds the active row and not -1.
        currentRow = Me.CurrentRowIndex
        Me.SuspendLayout()
        Me.BindingContext(Me.DataView).SuspendBinding()
        Me.BeginUpdate()
    End Sub

    Private Sub ResumeBindingPostThread()
        Me.Cursor = Cursors.Default
        ' The count is formatted with InvariantCulture, so the caption does not depend on the
        ' user's culture.
        Me.Text = "Plan nabave : " + Me.DataView.Count.ToString(System.Globalization.CultureInfo.InvariantCulture) + " " + m_Resources.GetString("Rows")
        m_GridLoading = False
        Me.EndUpdate()
        Me.BindingContext(Me.DataView).ResumeBinding()
        Me.ResumeLayout()

        ' Reselects the row at the recorded list index; when the index is -1 or no row has it, no
        ' row is selected.
        Me.ActiveRow = Me.Rows.GetRowWithListIndex(Me.currentRow)
        If Not Me.ActiveRow Is Nothing Then
            Me.ActiveRow.Selected = True
        End If
    End Sub

    Public ReadOnly Property CurrentRowIndex() As Integer
        Get
            ' Returns -1 while a load is running, so a PreFill called during a load records no
            ' row.
            If GridLoading Then
                Return -1
            End If
            If Not Me.ActiveRow Is Nothing Then
                Dim currRow As UltraGridRow = Me.ActiveRow
                ' Climbs to the top-level row, stopping below a group-by row, so the index refers
                ' to the bound list rather than a child band.
                While (Not currRow.ParentRow Is Nothing) AndAlso (Not (TypeOf currRow.ParentRow Is UltraGridGroupByRow))
                    currRow = currRow.ParentRow
                End While
                Return currRow.ListIndex
            End If
            Return -1
        End Get
    End Property

#End Region

#Region "Generated Fill Methods That Do Not Preserve Context But Use External Data Provider"
#End Region

#Region "Generated Fill Methods That Preserve Context And Use External Data Provider"

#End Region

#Region "Generated Paged Grid Methods"
    Private m_StartRow As Integer
    Private m_PageSize As Integer = 60
    Private m_GridLoading As Boolean

    ''' <summary>
    ''' Unlike Fill, the data set is not cleared, so the page at startRow is added to the rows
    ''' already loaded.
    ''' </summary>
    Public Overridable Sub Refill(ByVal startRow As Integer)
        PreFill()
        Me.Cursor = Cursors.WaitCursor
        m_GridLoading = True
        ' Kept in a field because ReFillDataThread only receives the principal.
        startRowThread = startRow
        ReFillDataThread(Thread.CurrentPrincipal)
    End Sub
    Private Sub ReFillDataThread(ByVal state As Object)
        Thread.CurrentPrincipal = state
        Try
            ' With FillByPage off nothing is loaded, but the binding is still resumed, so the grid
            ' leaves the loading state.
            If FillByPage Then
                If FillMethod = "Fill" Then
                    DataAdapter.FillPage(Me.dsPLANNABAVEDataSet1, startRowThread, Me.PageSize)
                Else
                    Dim pageNavMethod As MethodInfo = DataAdapter.GetType().GetMethod("FillPageBy" + FillMethod.Substring(6))
                    InvokeFillByMethod(FillMethod, DataAdapter, dsPLANNABAVEDataSet1, pageNavMethod, startRowThread, Me.PageSize)
                End If
            End If
            Dim updateAfterFillAsync As New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)
            If Me.InvokeRequired Then
                Me.Invoke(updateAfterFillAsync)
            Else
                ResumeBindingPostThread()
            End If
        Catch de As Vallevan.Exception
            If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()
            ShowMessage(de.Message)
        End Try
    End Sub

    Private Sub Grid_AfterRowRegionScroll(ByVal sender As Object, ByVal e As RowScrollRegionEventArgs) Handles MyBase.AfterRowRegionScroll
        Dim fRow As UltraGridRow = Me.ActiveRowScrollRegion.FirstRow
        If Not (TypeOf fRow Is UltraGridGroupByRow) Then
            ' A page is already loading. Without this check, every scroll event during the load
            ' would start another Refill and skip a further page.
            If GridLoading Then
                Return
            End If
            ' Needs the visible rows to reach the end and the table to hold a full page past
            ' m_StartRow. With PageSize 60 and m_StartRow 0, first row 45 and 15 visible gives 60
            ' >= 60; if the table holds 60 rows, loading resumes from row 60, but a short page of
            ' 45 stops further requests.
            If fRow.Index + Me.ActiveRowScrollRegion.VisibleRows.Count >= Rows.Count AndAlso Me.dsPLANNABAVEDataSet1.PLANNABAVE.Rows.Count >= m_StartRow + m_PageSize Then
                m_StartRow += m_PageSize
                Refill(m_StartRow)
            End If
        End If
    End Sub

#End Region
End Class
