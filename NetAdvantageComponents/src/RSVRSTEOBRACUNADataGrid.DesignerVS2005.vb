' Displays the RSVRSTEOBRACUNA table of a typed dataset in a grid and loads its rows through an
' adapter obtained from ZalbeNex.DataAdapterFactory. The constructor binds a DataView over that
' table and hooks the scroll event. At runtime InitLayout leads to Fill when FillAtStartup is set.
' Fill and Refill both start with PreFill, which saves the active row and suspends layout, binding
' and painting. They then call the adapter and finish in ResumeBindingPostThread, which undoes the
' suspension and reselects the saved row. With FillByPage set, scrolling to the last visible rows
' requests the next page through Refill, which does not clear the rows already loaded.
Option Explicit On 
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.UltraDropDown
Imports Infragistics.Win.UltraWinGrid.UltraCombo
Imports System.ComponentModel
Imports System.Reflection
Imports System.Threading

Public Class RSVRSTEOBRACUNADataGrid
    Inherits VallevanDataGrid


#Region "Members"

    ''' <summary>
    ''' Holds every loaded row. Fill clears it, Refill adds to it, and the DataSet setter replaces
    ''' it as a whole.
    ''' </summary>
    Private dsRSVRSTEOBRACUNADataSet1 As ZalbeNex.RSVRSTEOBRACUNADataSet
    Private dv1 As DataView
    Private m_FillMethod As String = "Fill"
    Private m_FillByPage As Boolean = False
    Private m_PageSize As Integer = 60
    ''' <summary>
    ''' Offset of the most recently requested page. Fill resets it to 0, and the scroll handler
    ''' advances it by m_PageSize before calling Refill.
    ''' </summary>
    Private m_StartRow As Integer
    ''' <summary>
    ''' True from the start of Fill or Refill until ResumeBindingPostThread. While it is set,
    ''' CurrentRowIndex returns -1 and the scroll handler returns early, so a scroll during a load
    ''' cannot request another page.
    ''' </summary>
    Private m_GridLoading As Boolean
    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance
#End Region


#Region "Constructor"

    Public Sub New()

        dsRSVRSTEOBRACUNADataSet1 = New ZalbeNex.RSVRSTEOBRACUNADataSet()
        dv1 = New DataView
        dv1.Table = dsRSVRSTEOBRACUNADataSet1.RSVRSTEOBRACUNA
        ' The grid is bound to the view, not the table, so the DataSet setter only has to retarget
        ' dv1 and the grid's DataSource stays the same object.
        Me.DataSource = dv1
        AddHandler AfterRowRegionScroll, AddressOf Grid_AfterRowRegionScroll

    End Sub

#End Region


#Region "Properites"

    <Browsable(False), Category("Vallevan Work With ")> _
    Public Overridable Property DataSet() As ZalbeNex.RSVRSTEOBRACUNADataSet
        Get
            Return dsRSVRSTEOBRACUNADataSet1
        End Get
        Set(ByVal Value As ZalbeNex.RSVRSTEOBRACUNADataSet)
            dsRSVRSTEOBRACUNADataSet1 = Value
            ' Retargets the existing view, so the grid shows the new dataset's table without being
            ' rebound.
            dv1.Table = dsRSVRSTEOBRACUNADataSet1.RSVRSTEOBRACUNA
        End Set
    End Property

    <Browsable(False), Category("Vallevan Work With ")> _
    Public Overridable ReadOnly Property DataAdapter() As ZalbeNex.IRSVRSTEOBRACUNADataAdapter
        Get
            ' check for the provider factory
            If ZalbeNex.DataAdapterFactory.Provider Is Nothing Then
                ' When no provider is installed yet, a SimpleDataAdapterFactory is placed on the
                ' shared factory, so later callers find it already set.
                ZalbeNex.DataAdapterFactory.Provider = New ZalbeNex.SimpleDataAdapterFactory()
            End If
            ' return da
            If ZalbeNex.DataAdapterFactory.Provider IsNot Nothing Then
                ' The property asks the factory again on each read, so each adapter call in the
                ' load routines goes through this getter.
                Return ZalbeNex.DataAdapterFactory.GetRSVRSTEOBRACUNADataAdapter()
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
    ''' Number of rows requested per page, and also the step by which the scroll handler advances
    ''' m_StartRow.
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
    ''' List index saved by PreFill and used by ResumeBindingPostThread to reselect the same row; -1
    ''' when nothing was active.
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
            ' "Fill" selects the adapter's own Fill or FillPage. Any other value is resolved by
            ' name through reflection in FillDataThread and ReFillDataThread.
            m_FillMethod = Value
        End Set
    End Property

#End Region


#Region "Methods All"
    Protected Overrides Sub InitLayout()
        MyBase.InitLayout()

        ' Skipping the load in design mode keeps the designer from calling the data adapter.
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
        ' Fill always starts from an empty dataset and page offset 0. It loads synchronously,
        ' as FillByPage and FillMethod say.
        dsRSVRSTEOBRACUNADataSet1.Clear()
        m_StartRow = 0
        Cursor = Cursors.WaitCursor
        m_GridLoading = True
        ' Passing the principal as an Object state keeps the signature usable as a thread start
        ' routine; here it runs on the same thread.
        FillDataThread(System.Threading.Thread.CurrentPrincipal)


    End Sub
    Private Sub FillDataThread(ByVal state As Object)
        ' This thread adopts the caller's principal, passed as state, so the adapter
        ' runs under the same identity.
        Thread.CurrentPrincipal = CType(state, System.Security.Principal.IPrincipal)
        Try
            If FillByPage Then
                If FillMethod = "Fill" Then
                    DataAdapter.FillPage(dsRSVRSTEOBRACUNADataSet1, 0, PageSize)
                Else
                    ' For FillMethod "FillByCode", Substring(6) drops the six characters "FillBy"
                    ' and leaves "Code", so the paged method looked up is "FillPageByCode". It is
                    ' called for rows from offset 0.
                    Dim m As MethodInfo = DataAdapter.GetType().GetMethod("FillPageBy" & FillMethod.Substring(6))
                    InvokeFillByMethod(FillMethod, DataAdapter, dsRSVRSTEOBRACUNADataSet1, m, 0, PageSize)
                End If
            Else
                If FillMethod = "Fill" Then
                    DataAdapter.Fill(dsRSVRSTEOBRACUNADataSet1)
                Else
                    ' Unpaged loads look up the method whose name is exactly FillMethod.
                    Dim m As MethodInfo = DataAdapter.GetType().GetMethod(FillMethod)
                    InvokeFillByMethod(FillMethod, DataAdapter, dsRSVRSTEOBRACUNADataSet1, m)
                End If
            End If
            ' resume binding
            Dim [resume] As New MethodInvoker(AddressOf ResumeBindingPostThread)
            ' Grid and cursor updates must run on the thread that owns the control; Invoke
            ' marshals the call when this code runs elsewhere.
            If Me.InvokeRequired Then
                Me.Invoke([resume])
            Else
                ResumeBindingPostThread()
            End If
        Catch de As Vallevan.Exception
            ' Binding is resumed before the message is shown, so a failed load does not leave the
            ' grid suspended with the wait cursor.
            If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()
            ShowMessage(de.Message)
        End Try
    End Sub

    Private Sub PreFill()
        ' Read before the callers set m_GridLoading. Otherwise CurrentRowIndex would return -1 and
        ' the selection could not be restored.
        currentRow = CurrentRowIndex
        ' pause binding
        Me.SuspendLayout()
        Me.BindingContext(DataView).SuspendBinding()
        Me.BeginUpdate()

    End Sub

    Private Sub ResumeBindingPostThread()
        Cursor = Cursors.Default
        ' With 120 rows in the view, the caption becomes "R-Sm - Vrste obračuna : 120 " followed
        ' by the resource string "Rows". The count is formatted with the invariant culture.
        Me.Text = "R-Sm - Vrste obračuna" & " : " & DataView.Count.ToString(System.Globalization.CultureInfo.InvariantCulture) & " " & m_Resources.GetString("Rows")
        m_GridLoading = False
        ' Reverses PreFill in opposite order: painting, then binding, then layout.
        Me.EndUpdate()
        Me.BindingContext(DataView).ResumeBinding()
        Me.ResumeLayout()

        ' The saved list index may no longer match a row, for example -1. The Nothing check below
        ' then skips selection.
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
                ' Climbs from a row in a child band to its top-level row, stopping beneath a
                ' group-by row. For a child row whose top-level parent has list index 4, the
                ' result is 4.
                While Not row.ParentRow Is Nothing AndAlso Not TypeOf row.ParentRow Is UltraGridGroupByRow
                    row = row.ParentRow
                End While
                Return row.ListIndex
            End If
            Return -1
        End Get
    End Property
    ''' <summary>
    ''' Called by the scroll handler with the next page offset. Unlike Fill, it neither clears the
    ''' dataset nor resets m_StartRow.
    ''' </summary>
    Public Overridable Sub Refill(ByVal startRow As Integer)

        PreFill()
        Cursor = Cursors.WaitCursor
        m_GridLoading = True
        ' The start row travels in a field because the state argument already carries the
        ' principal.
        startRowThread = startRow
        ' Loads on the calling thread without clearing the dataset. Rows are fetched only when FillByPage
        ' is set; otherwise the worker just resumes binding.
        ReFillDataThread(Thread.CurrentPrincipal)

    End Sub
    Private Sub ReFillDataThread(ByVal state As Object)
        Thread.CurrentPrincipal = CType(state, System.Security.Principal.IPrincipal)
        Try
            If FillByPage Then
                If FillMethod = "Fill" Then
                    ' Requests PageSize rows starting at offset startRowThread, for example 60
                    ' when the second page is wanted.
                    DataAdapter.FillPage(dsRSVRSTEOBRACUNADataSet1, startRowThread, PageSize)
                Else
                    Dim m As MethodInfo = DataAdapter.GetType().GetMethod("FillPageBy" & FillMethod.Substring(6))
                    InvokeFillByMethod(FillMethod, DataAdapter, dsRSVRSTEOBRACUNADataSet1, m, startRowThread, PageSize)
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
    ''' Written by Refill immediately before ReFillDataThread reads it.
    ''' </summary>
    Dim startRowThread As Integer

    ' event handlers
    Private Sub Grid_AfterRowRegionScroll(ByVal sender As Object, ByVal e As RowScrollRegionEventArgs)

        Dim firstRow As UltraGridRow = ActiveRowScrollRegion.FirstRow
        ' Group-by rows are headers, not data rows, so their position does not trigger paging.
        If TypeOf firstRow Is UltraGridGroupByRow Then Exit Sub

        If GridLoading Then Exit Sub

        ' With 60 loaded rows, first visible index 45 and 15 visible rows, 45 + 15 = 60 ≥ 60.
        ' m_StartRow then moves from 0 to 60 and Refill(60) runs.
        If firstRow.Index + ActiveRowScrollRegion.VisibleRows.Count >= Rows.Count Then
            m_StartRow += m_PageSize
            Refill(m_StartRow)
        End If

    End Sub

#End Region

End Class
