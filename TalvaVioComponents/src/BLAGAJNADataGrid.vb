' Binds a grid to the BLAGAJNA table of a BLAGAJNADataSet through a DataView and loads it through
' an adapter from DataAdapterFactory. Fill clears the set and loads either every row or a first
' page. The scroll handler requests the next page through Refill when the last row is visible and
' the previous page came back full. Each load runs between PreFill, which remembers the active row
' and suspends layout, binding and painting, and ResumeBindingPostThread, which resumes them and
' reselects that row. FillMethod chooses between the adapter's own Fill or FillPage and a filtered
' variant reached by reflection.
Imports System.ComponentModel
Imports System.Threading
Imports ValleVan.Resources
Imports Vallevan.Components
Imports NorveLio

Public Class BLAGAJNADataGrid
    Inherits VallevanDataGrid
    ''' <summary>
    ''' Owned data set that every load writes into. Fill clears it, and the DataSet setter can
    ''' replace it.
    ''' </summary>
    Private dsBLAGAJNADataSet1 As BLAGAJNADataSet
    ''' <summary>
    ''' Bound as the grid's DataSource. Its Count is shown in the title, and it is the key for the
    ''' BindingContext that is suspended and resumed around each load.
    ''' </summary>
    Private dv1 As DataView
    Private m_FillByPage As Boolean = False
    ''' <summary>
    ''' Rows per page when FillByPage is on. It is also the step by which the scroll handler
    ''' advances m_StartRow.
    ''' </summary>
    Private m_PageSize As Integer = 60
    ''' <summary>
    ''' Offset of the last requested page. Fill resets it to 0, and the scroll handler adds PageSize
    ''' to it before each Refill.
    ''' </summary>
    Private m_StartRow As Integer
    Private m_GridLoading As Boolean
    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance
    Public Sub New()
        MyBase.New()
        Me.dsBLAGAJNADataSet1 = New BLAGAJNADataSet
        Me.dv1 = New DataView
        Me.dv1.Table = Me.dsBLAGAJNADataSet1.BLAGAJNA
        Me.DataSource = Me.dv1
        ' Standard values for the fill method names this grid offers: the adapter's plain "Fill"
        ' and one filtered variant found by reflection.
        myFillMethods = New System.ComponentModel.TypeConverter.StandardValuesCollection(New String() {"Fill", "FillByBLGKONTOIDKONTO"})
    End Sub

    <Browsable(False), CategoryAttribute("Vallevan Work With ")> _
    Public Overridable Property DataSet() As BLAGAJNADataSet
        Get
            Return Me.dsBLAGAJNADataSet1
        End Get
        Set(ByVal Value As BLAGAJNADataSet)
            Me.dsBLAGAJNADataSet1 = Value
            ' Assigning Nothing only clears the field, and the view stays on the previous table.
            If Not Value Is Nothing Then Me.dv1.Table = Value.BLAGAJNA
        End Set
    End Property

    <CategoryAttribute("Vallevan Work With "), Browsable(False)> _
    Public Overridable ReadOnly Property DataAdapter() As IBLAGAJNADataAdapter
        Get
            ' Installs a default factory on first use when none is set. Each read asks the factory
            ' for an adapter again, and the reflective fill branches read this property twice.
            If DataAdapterFactory.Provider Is Nothing Then
                DataAdapterFactory.Provider = New SimpleDataAdapterFactory
            End If
            If Not DataAdapterFactory.Provider Is Nothing Then
                Return DataAdapterFactory.GetBLAGAJNADataAdapter
            End If
            Return Nothing
        End Get
    End Property

    <Browsable(False), CategoryAttribute("Vallevan Work With ")> _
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
        Set(ByVal value As Boolean)
            Me.m_FillByPage = value
        End Set
    End Property

    <CategoryAttribute("Vallevan Work With "), DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        Get
            Return Me.m_PageSize
        End Get
        Set(ByVal value As Integer)
            Me.m_PageSize = value
        End Set
    End Property

    <DefaultValue(False), Browsable(False)> _
    Public Overridable ReadOnly Property GridLoading() As Boolean
        Get
            Return Me.m_GridLoading
        End Get
    End Property

    Private m_FillMethod As String = "Fill"
    <CategoryAttribute("Vallevan Work With "), TypeConverter(GetType(FillMethodsConverter)), _
    DefaultValue("Fill")> _
    Public Overridable Property FillMethod() As String
        Get
            Return Me.m_FillMethod
        End Get
        Set(ByVal Value As String)
            Me.m_FillMethod = Value
        End Set
    End Property
    Private m_FillByBLGKONTOIDKONTOBLGKONTOIDKONTO As String
    <CategoryAttribute("Vallevan Work With ")> _
    Public Overridable Property FillByBLGKONTOIDKONTOBLGKONTOIDKONTO() As String
        Get
            Return Me.m_FillByBLGKONTOIDKONTOBLGKONTOIDKONTO
        End Get
        Set(ByVal Value As String)
            Me.m_FillByBLGKONTOIDKONTOBLGKONTOIDKONTO = Value
        End Set
    End Property

    Protected Overrides Sub InitLayout()
        MyBase.InitLayout()
        ' Data is loaded only at run time, so the designer never reaches the data layer.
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
        ' PreFill must run before m_GridLoading is set, because CurrentRowIndex returns -1 while
        ' loading and the remembered row would be lost.
        PreFill()
        ' Clearing drops the rows of earlier pages, so paging starts again from row 0.
        Me.dsBLAGAJNADataSet1.Clear()
        m_StartRow = 0
        Cursor = Cursors.WaitCursor
        m_GridLoading = True

        ' Loads on the calling thread before the grid is resumed.
        FillDataThread(System.Threading.Thread.CurrentPrincipal)
    End Sub

    Private Sub FillDataThread(ByVal state As Object)
        ' The passed principal becomes the current one, so the data layer sees the caller's
        ' identity.
        Thread.CurrentPrincipal = CType(state, Security.Principal.IPrincipal)
        Try
            If (Me.FillByPage) Then
                If (FillMethod = "Fill") Then
                    DataAdapter.FillPage(dsBLAGAJNADataSet1, 0, PageSize)
                Else
                    ' Substring(6) removes the six-character "FillBy" prefix, so
                    ' "FillByBLGKONTOIDKONTO" becomes "FillPageByBLGKONTOIDKONTO". Any FillMethod
                    ' other than "Fill" must therefore begin with that prefix.
                    Dim m As System.Reflection.MethodInfo = Me.DataAdapter.GetType().GetMethod("FillPageBy" & FillMethod.Substring(6))
                    InvokeFillByMethod(FillMethod, DataAdapter, dsBLAGAJNADataSet1, m, 0, PageSize)
                End If
            Else
                If (FillMethod = "Fill") Then
                    DataAdapter.Fill(dsBLAGAJNADataSet1)
                Else
                    ' Without paging, the method is looked up under the FillMethod name unchanged.
                    Dim m As System.Reflection.MethodInfo = Me.DataAdapter.GetType().GetMethod(FillMethod)
                    InvokeFillByMethod(FillMethod, DataAdapter, dsBLAGAJNADataSet1, m)
                End If
            End If
            ' Resuming is the only place where GridLoading is cleared. Without this step the grid
            ' stays suspended and no later page is requested.
            Dim method As MethodInvoker = New MethodInvoker(AddressOf Me.ResumeBindingPostThread)
            If Me.InvokeRequired Then
                Invoke(method)
            Else
                ResumeBindingPostThread()
            End If
        Catch ex As Vallevan.Exception
            ' On a data-layer exception the grid is resumed with whatever rows arrived, and only
            ' then is the message shown.
            If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()
            ShowMessage(ex.Message)
        End Try
    End Sub

    Private currentRow As Integer
    Private Sub PreFill()
        ' Captured while the active row is still valid, before binding is suspended and the table
        ' is cleared.
        currentRow = CurrentRowIndex
        Me.SuspendLayout()
        Me.BindingContext(Me.DataView).SuspendBinding()
        Me.BeginUpdate()
    End Sub

    Private Sub ResumeBindingPostThread()
        'It's running on the GUI thread so we can safely access GUI
        'controls here
        Cursor = Cursors.Default

        ' The title shows the view's row count in invariant culture, followed by the "Rows"
        ' resource string.
        Text = "BLAGAJNA : " & DataView.Count.ToString(System.Globalization.CultureInfo.InvariantCulture) & " " & m_Resources.GetString("Rows")
        ' GridLoading is cleared before the grid is resumed, so scroll events from this point on
        ' may request the next page.
        m_GridLoading = False
        ' Resumes in the reverse order of PreFill.
        Me.EndUpdate()
        Me.BindingContext(Me.DataView).ResumeBinding()
        Me.ResumeLayout()

        ' Reselects the row by the list index remembered in PreFill. When no row is returned,
        ' nothing is selected.
        ActiveRow = Rows.GetRowWithListIndex(currentRow)
        If Not ActiveRow Is Nothing Then
            ActiveRow.Selected = True
        End If
    End Sub

    Public ReadOnly Property CurrentRowIndex() As Integer
        Get
            ' Returns -1 during a load, while rows are missing or about to change.
            If GridLoading = True Then
                Return -1
            End If

            If Not Me.ActiveRow Is Nothing Then
                Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.ActiveRow

                ' Climbs to the top-level data row but stops below a group-by row, so a group-by
                ' row is never returned. For example, an active child row whose parent is list row
                ' 7 yields 7.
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
    ''' Loads the page starting at startRow into the same data set without clearing it. Unlike Fill,
    ''' earlier pages stay in the table.
    ''' </summary>
    Public Overridable Sub Refill(ByVal startRow As Integer)
        PreFill()
        Cursor = Cursors.WaitCursor
        m_GridLoading = True
        ' Kept in a field for ReFillDataThread. A second Refill before the first completes would
        ' overwrite it, and the scroll handler prevents that through GridLoading.
        startRowThread = startRow
        ' The page loads on the calling thread, so the bound table changes on the UI thread.
        ReFillDataThread(Thread.CurrentPrincipal)
    End Sub

    Private startRowThread As Integer
    Private Sub ReFillDataThread(ByVal state As Object)
        Thread.CurrentPrincipal = CType(state, Security.Principal.IPrincipal)
        Try
            ' When FillByPage is off, nothing is loaded and the grid is only resumed.
            If (Me.FillByPage) Then
                If (FillMethod = "Fill") Then
                    DataAdapter.FillPage(dsBLAGAJNADataSet1, startRowThread, PageSize)
                Else
                    Dim m As System.Reflection.MethodInfo = Me.DataAdapter.GetType().GetMethod("FillPageBy" & FillMethod.Substring(6))
                    InvokeFillByMethod(FillMethod, DataAdapter, dsBLAGAJNADataSet1, m, startRowThread, PageSize)
                End If
            End If
            Dim method As MethodInvoker = New MethodInvoker(AddressOf Me.ResumeBindingPostThread)
            ' Off the UI thread InvokeRequired is True, and Invoke blocks until the UI thread has
            ' resumed the grid.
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

        ' Scrolling over a group-by row never triggers paging.
        If TypeOf arow Is Infragistics.Win.UltraWinGrid.UltraGridGroupByRow Then
            Exit Sub
        End If


        If Me.GridLoading Then Exit Sub
        ' The first test means the last grid row is visible, and the second means the last page
        ' came back full. With PageSize 60, a table of 60 rows with m_StartRow 0 gives 60 >= 60,
        ' so the page from 60 is requested. If the table then holds 100 rows with m_StartRow 60,
        ' 100 < 120, so paging stops.
        If (arow.Index + Me.ActiveRowScrollRegion.VisibleRows.Count >= Me.Rows.Count) AndAlso Me.dsBLAGAJNADataSet1.BLAGAJNA.Rows.Count >= m_StartRow + m_PageSize Then
            m_StartRow += m_PageSize
            Refill(m_StartRow)
        End If

    End Sub

End Class
