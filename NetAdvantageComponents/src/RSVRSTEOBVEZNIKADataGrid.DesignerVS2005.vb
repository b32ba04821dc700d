' Displays the RSVRSTEOBVEZNIKA table of a typed dataset in a grid, loading rows through the
' adapter that ZalbeNex.DataAdapterFactory supplies. The constructor puts a DataView over the
' table as the grid's source and subscribes to row-region scrolling. Fill and Refill share one
' sequence: PreFill remembers the active row and suspends layout, binding and painting. An adapter
' call follows, and ResumeBindingPostThread restores everything and reselects the remembered row.
' When FillByPage is on, reaching the bottom of the visible rows makes the scroll handler fetch
' the following page through Refill, keeping rows already present.
Option Explicit On 
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.UltraDropDown
Imports Infragistics.Win.UltraWinGrid.UltraCombo
Imports System.ComponentModel
Imports System.Reflection
Imports System.Threading

Public Class RSVRSTEOBVEZNIKADataGrid
    Inherits VallevanDataGrid


#Region "Members"

    ''' <summary>
    ''' Sole store of the loaded rows. Fill empties it, Refill keeps it, and the DataSet setter
    ''' swaps it out.
    ''' </summary>
    Private dsRSVRSTEOBVEZNIKADataSet1 As ZalbeNex.RSVRSTEOBVEZNIKADataSet
    Private dv1 As DataView
    Private m_FillMethod As String = "Fill"
    Private m_FillByPage As Boolean = False
    Private m_PageSize As Integer = 60
    ''' <summary>
    ''' Offset of the last page asked for. It is zeroed by Fill and increased by m_PageSize in the
    ''' scroll handler.
    ''' </summary>
    Private m_StartRow As Integer
    ''' <summary>
    ''' Set while a load is under way and cleared in ResumeBindingPostThread. It makes
    ''' CurrentRowIndex report -1 and stops the scroll handler from starting another Refill.
    ''' </summary>
    Private m_GridLoading As Boolean
    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance
#End Region


#Region "Constructor"

    Public Sub New()

        dsRSVRSTEOBVEZNIKADataSet1 = New ZalbeNex.RSVRSTEOBVEZNIKADataSet()
        dv1 = New DataView
        dv1.Table = dsRSVRSTEOBVEZNIKADataSet1.RSVRSTEOBVEZNIKA
        ' Binding to the view lets the DataSet setter change the underlying table without touching
        ' DataSource.
        Me.DataSource = dv1
        AddHandler AfterRowRegionScroll, AddressOf Grid_AfterRowRegionScroll

    End Sub

#End Region


#Region "Properites"

    <Browsable(False), Category("Vallevan Work With ")> _
    Public Overridable Property DataSet() As ZalbeNex.RSVRSTEOBVEZNIKADataSet
        Get
            Return dsRSVRSTEOBVEZNIKADataSet1
        End Get
        Set(ByVal Value As ZalbeNex.RSVRSTEOBVEZNIKADataSet)
            dsRSVRSTEOBVEZNIKADataSet1 = Value
            ' The same view is pointed at the new dataset's table, so the grid follows the
            ' replacement.
            dv1.Table = dsRSVRSTEOBVEZNIKADataSet1.RSVRSTEOBVEZNIKA
        End Set
    End Property

    <Browsable(False), Category("Vallevan Work With ")> _
    Public Overridable ReadOnly Property DataAdapter() As ZalbeNex.IRSVRSTEOBVEZNIKADataAdapter
        Get
            ' check for the provider factory
            If ZalbeNex.DataAdapterFactory.Provider Is Nothing Then
                ' Installs a SimpleDataAdapterFactory on the shared factory only when no provider
                ' exists, so a provider set elsewhere is kept.
                ZalbeNex.DataAdapterFactory.Provider = New ZalbeNex.SimpleDataAdapterFactory()
            End If
            ' return da
            If ZalbeNex.DataAdapterFactory.Provider IsNot Nothing Then
                ' Evaluated on every read, so the load routines ask the factory each time they
                ' touch DataAdapter.
                Return ZalbeNex.DataAdapterFactory.GetRSVRSTEOBVEZNIKADataAdapter()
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

    <DefaultValue(False), Category("Vallevan Work With ")> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return m_FillByPage
        End Get
        Set(ByVal Value As Boolean)
            m_FillByPage = Value
        End Set
    End Property

    ''' <summary>
    ''' Rows per page for paged loads, and the amount m_StartRow grows by on each scroll-triggered
    ''' Refill.
    ''' </summary>
    <DefaultValue(60), Category("Vallevan Work With ")> _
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
    ''' Top-level list index captured by PreFill; ResumeBindingPostThread uses it to select the same
    ''' row again.
    ''' </summary>
    Private currentRow As Integer
    <DefaultValue("Fill")> _
    <TypeConverter(GetType(VallevanDataGrid.FillMethodsConverter))> _
    <Category("Vallevan Work With ")> _
    Public Overridable Property FillMethod() As String
        Get
            Return m_FillMethod
        End Get
        Set(ByVal Value As String)
            ' The value "Fill" uses the adapter's built-in Fill or FillPage. Other names are found
            ' on the adapter's type by reflection.
            m_FillMethod = Value
        End Set
    End Property

#End Region


#Region "Methods All"
    Protected Overrides Sub InitLayout()
        MyBase.InitLayout()

        ' The load runs only at runtime, so opening the form in the designer does not reach the
        ' adapter.
        If Not Me.DesignMode Then
            MyLoadData()
        End If

    End Sub
    Public Overridable Sub MyLoadData()
        If FillAtStartup Then
            Me.Fill()
        End If
    End Sub

#End Region


#Region "Methods Fill"

    Public Overridable Sub Fill()

        PreFill()
        ' The dataset is emptied and paging restarts at 0. The load then runs
        ' synchronously, as FillByPage and FillMethod say.
        dsRSVRSTEOBVEZNIKADataSet1.Clear()
        m_StartRow = 0
        Cursor = Cursors.WaitCursor
        m_GridLoading = True
        ' The principal goes in as an Object state so the routine matches a thread start
        ' signature, though here it runs directly.
        FillDataThread(System.Threading.Thread.CurrentPrincipal)


    End Sub
    Private Sub FillDataThread(ByVal state As Object)
        ' This thread adopts the caller's principal, passed as state, so the adapter sees
        ' the same identity.
        Thread.CurrentPrincipal = CType(state, System.Security.Principal.IPrincipal)
        Try
            If FillByPage Then
                If FillMethod = "Fill" Then
                    DataAdapter.FillPage(dsRSVRSTEOBVEZNIKADataSet1, 0, PageSize)
                Else
                    ' A FillMethod such as "FillByKind" loses its first six characters "FillBy"
                    ' and becomes "FillPageByKind", called from offset 0 with PageSize rows.
                    Dim m As MethodInfo = DataAdapter.GetType().GetMethod("FillPageBy" & FillMethod.Substring(6))
                    InvokeFillByMethod(FillMethod, DataAdapter, dsRSVRSTEOBVEZNIKADataSet1, m, 0, PageSize)
                End If
            Else
                If FillMethod = "Fill" Then
                    DataAdapter.Fill(dsRSVRSTEOBVEZNIKADataSet1)
                Else
                    ' Without paging, the adapter method named exactly by FillMethod is invoked.
                    Dim m As MethodInfo = DataAdapter.GetType().GetMethod(FillMethod)
                    InvokeFillByMethod(FillMethod, DataAdapter, dsRSVRSTEOBVEZNIKADataSet1, m)
                End If
            End If
            ' resume binding
            Dim [resume] As New MethodInvoker(AddressOf ResumeBindingPostThread)
            ' The control may only be updated on its owning thread; Invoke marshals the call when
            ' needed.
            If Me.InvokeRequired Then
                Me.Invoke([resume])
            Else
                ResumeBindingPostThread()
            End If
        Catch de As Vallevan.Exception
            ' Resuming first means an error still restores the cursor, caption and binding.
            If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()
            ' Only Vallevan exceptions are reported to the user; other exceptions leave this
            ' method.
            ShowMessage(de.Message)
        End Try
    End Sub

    Private Sub PreFill()
        ' Must be read before m_GridLoading becomes True, because CurrentRowIndex returns -1
        ' during a load.
        currentRow = CurrentRowIndex
        ' pause binding
        Me.SuspendLayout()
        Me.BindingContext(DataView).SuspendBinding()
        Me.BeginUpdate()

    End Sub

    Private Sub ResumeBindingPostThread()
        Cursor = Cursors.Default
        ' For 35 rows the caption reads "R-Sm - Vrste obveznika : 35 " plus the "Rows" resource
        ' string, with the number formatted in the invariant culture.
        Me.Text = "R-Sm - Vrste obveznika" & " : " & DataView.Count.ToString(System.Globalization.CultureInfo.InvariantCulture) & " " & m_Resources.GetString("Rows")
        m_GridLoading = False
        ' Undoes PreFill in reverse order: painting, then binding, then layout.
        Me.EndUpdate()
        Me.BindingContext(DataView).ResumeBinding()
        Me.ResumeLayout()

        ' If no row carries the saved index, for example -1, the check below leaves nothing
        ' selected.
        Me.ActiveRow = Me.Rows.GetRowWithListIndex(currentRow)
        If Not Me.ActiveRow Is Nothing Then
            Me.ActiveRow.Selected = True
        End If

    End Sub

    Public ReadOnly Property CurrentRowIndex() As Integer
        Get
            If GridLoading Then
                Return -1
            End If
            If Not ActiveRow Is Nothing Then
                Dim row As UltraGridRow = ActiveRow
                ' Moves up from a child-band row to its top-level row, but not into a group-by
                ' row. An active grandchild of the row at list index 7 yields 7.
                While Not row.ParentRow Is Nothing AndAlso Not TypeOf row.ParentRow Is UltraGridGroupByRow
                    row = row.ParentRow
                End While
                Return row.ListIndex
            End If
            Return -1
        End Get
    End Property
    ''' <summary>
    ''' Used by the scroll handler for the next page. The dataset is not cleared and m_StartRow is
    ''' left as the caller set it.
    ''' </summary>
    Public Overridable Sub Refill(ByVal startRow As Integer)

        PreFill()
        Cursor = Cursors.WaitCursor
        m_GridLoading = True
        ' Held in a field, since the state argument is used for the principal.
        startRowThread = startRow
        ' Loads on the calling thread and keeps existing rows. Without FillByPage the worker fetches
        ' nothing and only resumes binding.
        ReFillDataThread(Thread.CurrentPrincipal)

    End Sub
    Private Sub ReFillDataThread(ByVal state As Object)
        Thread.CurrentPrincipal = CType(state, System.Security.Principal.IPrincipal)
        Try
            If FillByPage Then
                If FillMethod = "Fill" Then
                    ' Asks for PageSize rows beginning at startRowThread, for example 120 on the
                    ' third page with the default size of 60.
                    DataAdapter.FillPage(dsRSVRSTEOBVEZNIKADataSet1, startRowThread, PageSize)
                Else
                    Dim m As MethodInfo = DataAdapter.GetType().GetMethod("FillPageBy" & FillMethod.Substring(6))
                    InvokeFillByMethod(FillMethod, DataAdapter, dsRSVRSTEOBVEZNIKADataSet1, m, startRowThread, PageSize)
                End If
            End If
            ' resume binding
            Dim [resume] As New MethodInvoker(AddressOf ResumeBindingPostThread)
            If Me.InvokeRequired Then
                Me.Invoke([resume])
            Else
                ResumeBindingPostThread()
            End If
        Catch de As Vallevan.Exception
            If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()
            ShowMessage(de.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Filled in by Refill just before ReFillDataThread runs.
    ''' </summary>
    Dim startRowThread As Integer

    ' event handlers
    Private Sub Grid_AfterRowRegionScroll(ByVal sender As Object, ByVal e As RowScrollRegionEventArgs)

        Dim firstRow As UltraGridRow = ActiveRowScrollRegion.FirstRow
        ' Group-by header rows do not take part in the paging check.
        If TypeOf firstRow Is UltraGridGroupByRow Then Exit Sub

        If GridLoading Then Exit Sub

        ' For 120 rows, first visible index 100 and 20 visible rows, 100 + 20 = 120 ≥ 120.
        ' m_StartRow advances from 60 to 120 and Refill(120) follows.
        If firstRow.Index + ActiveRowScrollRegion.VisibleRows.Count >= Rows.Count Then
            m_StartRow += m_PageSize
            Refill(m_StartRow)
        End If

    End Sub

#End Region

End Class
