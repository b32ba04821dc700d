' Binds a grid to the BLGVRSTEDOK table of a BLGVRSTEDOKDataSet through a DataView, with rows
' supplied by the adapter that DataAdapterFactory returns. Fill empties the set and loads every
' row or only the first page. Reaching the bottom after a full page leads the scroll handler to
' call Refill for the next one. PreFill and ResumeBindingPostThread bracket each load: the first
' remembers the active row and suspends the grid, and the second resumes it, sets the title and
' reselects the row. The GridLoading flag stays True in between and blocks further page requests.
Imports System.ComponentModel
Imports System.Threading
Imports ValleVan.Resources
Imports Vallevan.Components
Imports NorveLio

Public Class BLGVRSTEDOKDataGrid
    Inherits VallevanDataGrid
    ''' <summary>
    ''' Data set that loads fill, and that the DataSet setter can swap out. Fill clears it.
    ''' </summary>
    Private dsBLGVRSTEDOKDataSet1 As BLGVRSTEDOKDataSet
    ''' <summary>
    ''' Grid DataSource and BindingContext key. The title counts its rows.
    ''' </summary>
    Private dv1 As DataView
    Private m_FillByPage As Boolean = False
    ''' <summary>
    ''' Page length for FillByPage, and the amount m_StartRow grows on each scroll-triggered Refill.
    ''' </summary>
    Private m_PageSize As Integer = 60
    ''' <summary>
    ''' First row of the most recent page. It is 0 after Fill.
    ''' </summary>
    Private m_StartRow As Integer
    Private m_GridLoading As Boolean
    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance
    Public Sub New()
        MyBase.New()
        Me.dsBLGVRSTEDOKDataSet1 = New BLGVRSTEDOKDataSet
        Me.dv1 = New DataView
        Me.dv1.Table = Me.dsBLGVRSTEDOKDataSet1.BLGVRSTEDOK
        Me.DataSource = Me.dv1

    End Sub

    <CategoryAttribute("Vallevan Work With "), Browsable(False)> _
    Public Overridable Property DataSet() As BLGVRSTEDOKDataSet
        Get
            Return Me.dsBLGVRSTEDOKDataSet1
        End Get
        Set(ByVal Value As BLGVRSTEDOKDataSet)
            Me.dsBLGVRSTEDOKDataSet1 = Value
            ' A Nothing value leaves the view on the table it had before.
            If Not Value Is Nothing Then Me.dv1.Table = Value.BLGVRSTEDOK
        End Set
    End Property

    <CategoryAttribute("Vallevan Work With "), Browsable(False)> _
    Public Overridable ReadOnly Property DataAdapter() As IBLGVRSTEDOKDataAdapter
        Get
            ' A SimpleDataAdapterFactory becomes the provider when none was configured. The
            ' adapter is requested from the factory on every read.
            If DataAdapterFactory.Provider Is Nothing Then
                DataAdapterFactory.Provider = New SimpleDataAdapterFactory
            End If
            If Not DataAdapterFactory.Provider Is Nothing Then
                Return DataAdapterFactory.GetBLGVRSTEDOKDataAdapter
            End If
            Return Nothing
        End Get
    End Property

    <CategoryAttribute("Vallevan Work With "), Browsable(False)> _
    Public Overridable ReadOnly Property DataView() As DataView
        Get
            Return Me.dv1
        End Get
    End Property

    <CategoryAttribute("Vallevan Work With "), DefaultValue(False)> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return Me.m_FillByPage
        End Get
        Set(ByVal Value As Boolean)
            Me.m_FillByPage = Value
        End Set
    End Property

    <CategoryAttribute("Vallevan Work With "), DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        Get
            Return Me.m_PageSize
        End Get
        Set(ByVal Value As Integer)
            Me.m_PageSize = Value
        End Set
    End Property

    <DefaultValue(False), Browsable(False)> _
    Public Overridable ReadOnly Property GridLoading() As Boolean
        Get
            Return Me.m_GridLoading
        End Get
    End Property

    Private m_FillMethod As String = "Fill"
    <TypeConverter(GetType(FillMethodsConverter)), CategoryAttribute("Vallevan Work With "), _
    DefaultValue("Fill")> _
    Public Overridable Property FillMethod() As String
        Get
            Return Me.m_FillMethod
        End Get
        Set(ByVal Value As String)
            Me.m_FillMethod = Value
        End Set
    End Property
    Protected Overrides Sub InitLayout()
        MyBase.InitLayout()
        ' In the designer no data is loaded.
        If Not DesignMode Then
            MyLoadData()
        End If
    End Sub


    Public Overridable Sub MyLoadData()
        If FillAtStartup Then
            Me.Fill()
        End If
    End Sub

    Public Overridable Sub Fill()
        ' Runs before m_GridLoading is set, since CurrentRowIndex yields -1 once loading has
        ' started.
        PreFill()
        ' Rows from earlier pages are removed, so the next scroll starts paging from 0 again.
        Me.dsBLGVRSTEDOKDataSet1.Clear()
        m_StartRow = 0
        Cursor = Cursors.WaitCursor
        m_GridLoading = True

        ' The rows are read on the calling thread.
        FillDataThread(System.Threading.Thread.CurrentPrincipal)
    End Sub

    Private Sub FillDataThread(ByVal state As Object)
        ' Gives the data layer the caller's principal.
        Thread.CurrentPrincipal = CType(state, Security.Principal.IPrincipal)
        Try
            If (Me.FillByPage) Then
                If (FillMethod = "Fill") Then
                    DataAdapter.FillPage(dsBLGVRSTEDOKDataSet1, 0, PageSize)
                Else
                    ' Stripping the first six characters turns "FillBy" plus a suffix into
                    ' "FillPageBy" plus the same suffix, so a filtered FillMethod needs that
                    ' prefix.
                    Dim m As System.Reflection.MethodInfo = Me.DataAdapter.GetType().GetMethod("FillPageBy" & FillMethod.Substring(6))
                    InvokeFillByMethod(FillMethod, DataAdapter, dsBLGVRSTEDOKDataSet1, m, 0, PageSize)
                End If
            Else
                If (FillMethod = "Fill") Then
                    DataAdapter.Fill(dsBLGVRSTEDOKDataSet1)
                Else
                    ' The unpaged reflective branch uses the FillMethod name as it stands.
                    Dim m As System.Reflection.MethodInfo = Me.DataAdapter.GetType().GetMethod(FillMethod)
                    InvokeFillByMethod(FillMethod, DataAdapter, dsBLGVRSTEDOKDataSet1, m)
                End If
            End If
            ' GridLoading is cleared only inside ResumeBindingPostThread, so this call is what
            ' allows the next page.
            Dim method As MethodInvoker = New MethodInvoker(AddressOf Me.ResumeBindingPostThread)
            If Me.InvokeRequired Then
                Invoke(method)
            Else
                ResumeBindingPostThread()
            End If
        Catch ex As Vallevan.Exception
            ' A data-layer exception still resumes the grid before the message is shown, keeping
            ' rows that were already loaded.
            If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()
            ShowMessage(ex.Message)
        End Try
    End Sub

    Private currentRow As Integer
    Private Sub PreFill()
        ' Read before suspension and before GridLoading is set, while the active row still
        ' reflects the user's position.
        currentRow = CurrentRowIndex
        Me.SuspendLayout()
        Me.BindingContext(Me.DataView).SuspendBinding()
        Me.BeginUpdate()
    End Sub

    Private Sub ResumeBindingPostThread()
        'It's running on the GUI thread so we can safely access GUI
        'controls here
        Cursor = Cursors.Default

        ' Row count of the view in invariant culture, then the localized "Rows" text.
        Text = "BLGVRSTEDOK : " & DataView.Count.ToString(System.Globalization.CultureInfo.InvariantCulture) & " " & m_Resources.GetString("Rows")
        ' From here on the scroll handler may request another page, even while the grid is still
        ' being resumed.
        m_GridLoading = False
        Me.EndUpdate()
        Me.BindingContext(Me.DataView).ResumeBinding()
        Me.ResumeLayout()

        ' The row with the remembered list index becomes active again. If there is none, nothing
        ' is selected.
        ActiveRow = Rows.GetRowWithListIndex(currentRow)
        If Not ActiveRow Is Nothing Then
            ActiveRow.Selected = True
        End If
    End Sub

    Public ReadOnly Property CurrentRowIndex() As Integer
        Get
            ' During a load the index is reported as -1.
            If GridLoading = True Then
                Return -1
            End If

            If Not Me.ActiveRow Is Nothing Then
                Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.ActiveRow

                ' Moves up through parent rows to the outermost data row, halting under a group-by
                ' row. A grandchild of list row 3 therefore yields 3.
                While Not row.ParentRow Is Nothing
                    If TypeOf row.ParentRow Is Infragistics.Win.UltraWinGrid.UltraGridGroupByRow Then
                        Exit While
                    End If
                    row = row.ParentRow
                End While
                Return row.ListIndex
            Else
                Return -1
            End If
        End Get
    End Property

    ''' <summary>
    ''' Adds a page at startRow without clearing the set, so the table grows with each call.
    ''' </summary>
    Public Overridable Sub Refill(ByVal startRow As Integer)
        PreFill()
        Cursor = Cursors.WaitCursor
        m_GridLoading = True
        ' Shared with ReFillDataThread through a field. Only one refill should be in flight, which the
        ' scroll handler ensures through GridLoading.
        startRowThread = startRow
        ' The page loads on the calling thread, so the bound table changes on the UI thread.
        ReFillDataThread(Thread.CurrentPrincipal)
    End Sub

    Private startRowThread As Integer
    Private Sub ReFillDataThread(ByVal state As Object)
        Thread.CurrentPrincipal = CType(state, Security.Principal.IPrincipal)
        Try
            ' With FillByPage off, the grid is only resumed and nothing is loaded.
            If (Me.FillByPage) Then
                If (FillMethod = "Fill") Then
                    DataAdapter.FillPage(dsBLGVRSTEDOKDataSet1, startRowThread, PageSize)
                Else
                    Dim m As System.Reflection.MethodInfo = Me.DataAdapter.GetType().GetMethod("FillPageBy" & FillMethod.Substring(6))
                    InvokeFillByMethod(FillMethod, DataAdapter, dsBLGVRSTEDOKDataSet1, m, startRowThread, PageSize)
                End If
            End If
            Dim method As MethodInvoker = New MethodInvoker(AddressOf Me.ResumeBindingPostThread)
            ' Off the UI thread, Invoke blocks the caller until the UI thread has resumed the grid.
            If Me.InvokeRequired Then
                Invoke(method)
            Else
                ResumeBindingPostThread()
            End If
        Catch ex As Vallevan.Exception
            If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()
            ShowMessage(ex.Message)
        End Try
    End Sub

    Private Sub Grid_AfterRowRegionScroll(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowScrollRegionEventArgs) Handles Me.AfterRowRegionScroll
        Dim arow As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.ActiveRowScrollRegion.FirstRow

        ' A group-by row at the top of the region ends the handler.
        If TypeOf arow Is Infragistics.Win.UltraWinGrid.UltraGridGroupByRow Then
            Exit Sub
        End If


        ' No page is requested during a load.
        If Me.GridLoading Then Exit Sub
        ' Paging continues when the last grid row is visible and the table holds at least
        ' m_StartRow + m_PageSize rows. For example, 120 rows at m_StartRow 60 with PageSize 60
        ' gives 120 >= 120, so the page from 120 is requested.
        If (arow.Index + Me.ActiveRowScrollRegion.VisibleRows.Count >= Me.Rows.Count) AndAlso Me.dsBLGVRSTEDOKDataSet1.BLGVRSTEDOK.Rows.Count >= m_StartRow + m_PageSize Then
            m_StartRow += m_PageSize
            Refill(m_StartRow)
        End If

    End Sub

End Class
