' Windows Forms grid that shows the RADNOMJESTO table of a typed dataset through a DataView and
' loads it with an adapter taken from DataAdapterFactory. Fill clears the dataset and loads either
' all rows or the first page. Scrolling to the bottom calls Refill, which appends the next
' PageSize rows. Every load starts with PreFill, which saves the active row and suspends layout,
' binding and painting. It ends with ResumeBindingPostThread, which undoes those steps, updates
' the caption and reselects the saved row. m_GridLoading stays True between the two, and while it
' is set the scroll handler does nothing and CurrentRowIndex returns -1.
Option Explicit On 
Option Infer On

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.Util
Imports ZalbeNex

Public Class RADNOMJESTODataGrid : Inherits VallevanDataGrid

    ''' <summary>
    ''' Typed dataset that every load fills; when the DataSet property replaces it, dv1 is pointed
    ''' at the new table.
    ''' </summary>
    Private dsRADNOMJESTODataSet1 As RADNOMJESTODataSet
    ''' <summary>
    ''' View the grid binds to; it always wraps the RADNOMJESTO table of the current dataset, so its
    ''' Count in the caption is the number of rows loaded so far.
    ''' </summary>
    Private dv1 As DataView
    Private m_FillMethod As String = "Fill"

    Private m_FillByPage As Boolean = False
    Private m_PageSize As Integer = 60
    ''' <summary>
    ''' Offset of the last requested page; Fill sets it to 0 and each scroll to the bottom adds
    ''' m_PageSize before calling Refill.
    ''' </summary>
    Private m_StartRow As Integer
    ''' <summary>
    ''' True from the start of a load until ResumeBindingPostThread runs.
    ''' </summary>
    Private m_GridLoading As Boolean
    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance


    Public Sub New()
        MyBase.New()
        dsRADNOMJESTODataSet1 = New RADNOMJESTODataSet()
        dv1 = New DataView
        dv1.Table = dsRADNOMJESTODataSet1.RADNOMJESTO
        Me.DataSource = dv1
        ' The scroll handler is what drives page-by-page loading after the first Fill.
        AddHandler AfterRowRegionScroll, AddressOf Grid_AfterRowRegionScroll
    End Sub

    <System.ComponentModel.Category("Vallevan Work With "), System.ComponentModel.Browsable(False)> Public Overridable Property DataSet() As ZalbeNex.RADNOMJESTODataSet
        Get
            Return dsRADNOMJESTODataSet1
        End Get
        Set(ByVal Value As ZalbeNex.RADNOMJESTODataSet)
            dsRADNOMJESTODataSet1 = Value
            ' Without repointing the view, the grid would keep showing the old dataset's table.
            dv1.Table = dsRADNOMJESTODataSet1.RADNOMJESTO
        End Set
    End Property


    <System.ComponentModel.Browsable(False), System.ComponentModel.Category("Vallevan Work With ")> Public Overridable ReadOnly Property DataAdapter() As ZalbeNex.IRADNOMJESTODataAdapter
        Get
            ' Installs SimpleDataAdapterFactory on first use when no provider was set, so the
            ' adapter can be obtained without prior setup.
            If DataAdapterFactory.Provider Is Nothing Then
                DataAdapterFactory.Provider = New SimpleDataAdapterFactory
            End If
            If Not DataAdapterFactory.Provider Is Nothing Then
                ' The adapter is requested from the factory on every access of this property.
                Return DataAdapterFactory.GetRADNOMJESTODataAdapter()
            Else
                Return Nothing
            End If
        End Get
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.Category("Vallevan Work With ")> Public Overridable ReadOnly Property DataView() As DataView
        Get
            Return dv1
        End Get
    End Property


    <System.ComponentModel.DefaultValue(False), System.ComponentModel.Category("Vallevan Work With ")> Public Overridable Property FillByPage() As Boolean
        Get
            Return m_FillByPage
        End Get
        Set(ByVal Value As Boolean)
            m_FillByPage = Value
        End Set
    End Property

    <System.ComponentModel.Category("Vallevan Work With "), System.ComponentModel.DefaultValue(60)> Public Overridable Property PageSize() As Integer
        Get
            Return m_PageSize
        End Get
        Set(ByVal Value As Integer)
            m_PageSize = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.DefaultValue(False)> Public Overridable ReadOnly Property GridLoading() As Boolean
        Get
            Return m_GridLoading
        End Get
    End Property

    <System.ComponentModel.DefaultValue("Fill"), System.ComponentModel.TypeConverter(GetType(VallevanDataGrid.FillMethodsConverter)), System.ComponentModel.Category("Vallevan Work With ")> Public Overridable Property FillMethod() As String
        Get
            Return m_FillMethod
        End Get
        Set(ByVal Value As String)
            m_FillMethod = Value
        End Set
    End Property

    Protected Overrides Sub InitLayout()
        MyBase.InitLayout()
        ' Skipped in the designer so that no data access runs at design time.
        If Not Me.DesignMode Then
            Me.MyLoadData()
        End If
    End Sub


    Public Overridable Sub MyLoadData()
        If Me.FillAtStartup Then Me.Fill()
    End Sub

#Region "Fill"
    ''' <summary>
    ''' Loads on the calling thread, as FillByPage and FillMethod say. It resets the paging offset to 0.
    ''' </summary>
    Public Overridable Sub Fill()
        ' PreFill must run before m_GridLoading is set, because CurrentRowIndex returns -1 during
        ' a load and the saved row would be lost.
        Me.PreFill()
        dsRADNOMJESTODataSet1.Clear()
        ' Restarts scroll paging, so the first scroll to the bottom asks for rows starting at
        ' PageSize.
        Me.m_StartRow = 0
        Me.Cursor = Cursors.WaitCursor
        Me.m_GridLoading = True
        FillDataThread(System.Threading.Thread.CurrentPrincipal)
    End Sub

    Private Sub FillDataThread(ByVal state As Object)
        ' The principal arrives as an Object state and is set on the current thread, so the
        ' adapter runs under the caller's identity.
        System.Threading.Thread.CurrentPrincipal = CType(state, System.Security.Principal.IPrincipal)
        Try
            If FillByPage Then
                If FillMethod = "Fill" Then
                    DataAdapter.FillPage(dsRADNOMJESTODataSet1, 0, PageSize)
                Else
                    ' Substring(6) drops the first six characters of the method name, so a name
                    ' FillByX gives X, and the paged variant FillPageByX is looked up on the
                    ' adapter's runtime type.
                    Dim mi As Reflection.MethodInfo = DataAdapter.GetType.GetMethod("FillPageBy" + FillMethod.Substring(6))
                    InvokeFillByMethod(FillMethod, DataAdapter, dsRADNOMJESTODataSet1, mi, 0, PageSize)
                End If
            Else
                If FillMethod = "Fill" Then
                    DataAdapter.Fill(dsRADNOMJESTODataSet1)
                Else
                    Dim mi As Reflection.MethodInfo = DataAdapter.GetType.GetMethod(FillMethod)
                    InvokeFillByMethod(FillMethod, DataAdapter, dsRADNOMJESTODataSet1, mi)
                End If
            End If


            ' Binding and layout are resumed on the UI thread, so the call goes through Invoke
            ' when running on another thread.
            Dim mi1 As MethodInvoker = AddressOf Me.ResumeBindingPostThread
            If Me.InvokeRequired Then
                Me.Invoke(mi1)
            Else
                Me.ResumeBindingPostThread()
            End If

        Catch exp As Vallevan.Exception
            ' Binding is resumed before the message is shown, so a failed load does not leave the
            ' grid suspended with the wait cursor.
            If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()
            ShowMessage(exp.Message)
        End Try
    End Sub

    ''' <summary>
    ''' List index of the row that was active before a load, restored by ResumeBindingPostThread.
    ''' </summary>
    Private currentRow As Integer

    Private Sub PreFill()
        Me.currentRow = Me.CurrentRowIndex
        ' Each suspend here is paired with a resume in ResumeBindingPostThread, which undoes them
        ' in reverse order.
        Me.SuspendLayout()
        Me.BindingContext(Me.DataView).SuspendBinding()
        Me.BeginUpdate()
    End Sub


    Private Sub ResumeBindingPostThread()
        Me.Cursor = Cursors.Default
        ' The caption shows the view's row count in invariant digits, followed by the localized
        ' word for rows.
        Me.Text = "Radna mjesta : " & Me.DataView.Count.ToString(System.Globalization.CultureInfo.InvariantCulture) & " " & Me.m_Resources.GetString("Rows")
        Me.m_GridLoading = False
        Me.EndUpdate()
        Me.BindingContext(Me.DataView).ResumeBinding()
        Me.ResumeLayout()

        ' Reactivates the row at the saved list index; the selection is applied only when a row
        ' was found.
        Me.ActiveRow = Me.Rows.GetRowWithListIndex(Me.currentRow)
        If Not Me.ActiveRow Is Nothing Then
            Me.ActiveRow.Selected = True
        End If
    End Sub

    Public ReadOnly Property CurrentRowIndex() As Integer
        Get
            If Me.GridLoading Then
                Return -1
            ElseIf Not Me.ActiveRow Is Nothing Then
                Dim row As UltraGridRow = Me.ActiveRow
                ' Climbs to the top data row, stopping below a group-by row, so the index refers
                ' to a row of the bound view and not of a child band.
                Do While (Not row.ParentRow Is Nothing AndAlso Not TypeOf row.ParentRow Is UltraGridGroupByRow)
                    row = row.ParentRow
                Loop
                Return row.ListIndex
            Else
                Return -1
            End If
        End Get
    End Property

    ''' <summary>
    ''' Loads the page that starts at startRow on the calling thread, without clearing the
    ''' dataset first. startRowThread passes the offset to the worker. The scroll handler makes
    ''' no new call while GridLoading is True.
    ''' </summary>
    Public Overridable Sub Refill(ByVal startRow As Integer)
        Me.PreFill()
        Me.Cursor = Cursors.WaitCursor
        Me.m_GridLoading = True
        Me.startRowThread = startRow
        ReFillDataThread(System.Threading.Thread.CurrentPrincipal)
    End Sub

    Private startRowThread As Integer

    Private Sub ReFillDataThread(ByVal state As Object)
        System.Threading.Thread.CurrentPrincipal = CType(state, System.Security.Principal.IPrincipal)
        Try
            ' With FillByPage False nothing is loaded here, but binding is still resumed below.
            If FillByPage Then
                If FillMethod = "Fill" Then
                    DataAdapter.FillPage(dsRADNOMJESTODataSet1, Me.startRowThread, PageSize)
                Else
                    Dim mi As Reflection.MethodInfo = DataAdapter.GetType.GetMethod("FillPageBy" + FillMethod.Substring(6))
                    InvokeFillByMethod(FillMethod, DataAdapter, dsRADNOMJESTODataSet1, mi, Me.startRowThread, PageSize)
                End If
            End If


            Dim mi1 As MethodInvoker = AddressOf Me.ResumeBindingPostThread
            If Me.InvokeRequired Then
                Me.Invoke(mi1)
            Else
                Me.ResumeBindingPostThread()
            End If

        Catch exp As Vallevan.Exception
            If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()
            ShowMessage(exp.Message)
        End Try

    End Sub

    Private Sub Grid_AfterRowRegionScroll(ByVal sender As Object, ByVal e As RowScrollRegionEventArgs)
        Dim ur As UltraGridRow = Me.ActiveRowScrollRegion.FirstRow
        ' Group-by rows are skipped, since their Index is not a position among the loaded rows.
        If Not TypeOf ur Is UltraGridGroupByRow Then
            If Me.GridLoading Then Exit Sub
            ' The bottom is reached when the first visible index plus the visible count meets the
            ' row count: with 60 rows loaded, first visible row 45 and 15 visible, 45 + 15 >= 60,
            ' so m_StartRow becomes 60 and the page starting there is requested.
            If ur.Index + Me.ActiveRowScrollRegion.VisibleRows.Count >= Me.Rows.Count Then
                m_StartRow += m_PageSize
                Me.Refill(m_StartRow)
            End If
        End If
    End Sub
#End Region
End Class
