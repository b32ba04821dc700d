' Binds the RACUN table of a RACUNDataSet to an Infragistics grid through a DataView and loads it
' from the PREGLEDRACUNA adapter. Every adapter call receives the ODBROJA, DOBROJA and
' zakojugodinu parameter properties. Fill clears the set and loads everything or only the first
' page. Reaching the bottom while scrolling calls Refill for the next page at m_StartRow. Each
' load sits between PreFill, which records the active top-level row and suspends layout, binding
' and painting, and ResumeBindingPostThread, which lifts them, updates the caption and reactivates
' the recorded row; GridLoading is True in between and stops further paging.
Imports System.ComponentModel
Imports System.Resources
Imports System.Reflection
Imports System.Security.Principal
Imports System.Threading
Imports Infragistics.Win.UltraWinGrid
Imports NorveLio

Public Class PREGLEDRACUNADataGrid
Inherits VallevanDataGrid

    ''' <summary>
    ''' Created by the constructor and replaceable through the DataSet setter. Loads and the scroll
    ''' check always use the set held here at that moment.
    ''' </summary>
    Private dsRACUNDataSet1 As NorveLio.RACUNDataSet
    ''' <summary>
    ''' The grid stays bound to this one view for its whole life. Swapping data sets only changes
    ''' the view's Table.
    ''' </summary>
    Private dv1 As DataView
#Region "Data Adapter Export Namespace"
    <Browsable(False), Category("Vallevan Work With ")> _
    Public Overridable Property DataSet() As NorveLio.RACUNDataSet
        Get
            Return dsRACUNDataSet1
        End Get
        Set(ByVal Value As NorveLio.RACUNDataSet)
            dsRACUNDataSet1 = Value
            ' The grid binds to dv1, so retargeting the view at the new set's RACUN table is
            ' enough for the grid to show it.
            If Not Value Is Nothing Then dv1.Table = Value.RACUN
        End Set
    End Property

    <Category("Vallevan Work With "), Browsable(False)> _
    Public Overridable ReadOnly Property DataAdapter() As NorveLio.IPREGLEDRACUNADataAdapter
        Get
            ' If no provider was assigned earlier, a SimpleDataAdapterFactory is installed on
            ' first use. Each read of this property requests a fresh adapter from the factory.
            If DataAdapterFactory.Provider Is Nothing Then
                DataAdapterFactory.Provider = New SimpleDataAdapterFactory()
            End If
            If Not DataAdapterFactory.Provider Is Nothing Then
                Return NorveLio.DataAdapterFactory.GetPREGLEDRACUNADataAdapter()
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
    ''' When False, Fill loads all matching rows in one call, and Refill loads nothing.
    ''' </summary>
    Private m_FillByPage As Boolean = False
    <Category("Vallevan Work With "), DefaultValue(False)> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return m_FillByPage
        End Get
        Set(ByVal Value As Boolean)
            m_FillByPage = Value
        End Set
    End Property

    ''' <summary>
    ''' Number of rows per page. It is also the step by which the scroll handler moves m_StartRow.
    ''' </summary>
    <Category("Vallevan Work With "), DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        Get
            Return m_PageSize
        End Get
        Set(ByVal Value As Integer)
            m_PageSize = Value
        End Set
    End Property

    ''' <summary>
    ''' Set by Fill and Refill and cleared by ResumeBindingPostThread. While True, the scroll
    ''' handler does not request more pages.
    ''' </summary>
    <DefaultValue(False), Browsable(False)> _
    Public Overridable ReadOnly Property GridLoading() As Boolean
        Get
            Return m_GridLoading
        End Get
    End Property


    ''' <summary>
    ''' The three parameters default to 0, 0 and an empty string. Set them before calling Fill,
    ''' because FillDataThread reads the fields only when it runs.
    ''' </summary>
    Private m_ParameterODBROJA As Integer = 0
    <Category("ValleVan Data Provider Parameters")> _
    Public Overridable Property ParameterODBROJA() As Integer
        Get
            Return m_ParameterODBROJA
        End Get
        Set(ByVal Value As Integer)
            m_ParameterODBROJA = Value
        End Set
    End Property


    ''' <summary>
    ''' Each Fill and Refill reads the parameters again. If a value changes between pages, the next
    ''' page uses the new value, while rows from earlier pages stay in the set.
    ''' </summary>
    Private m_ParameterDOBROJA As Integer = 0
    <Category("ValleVan Data Provider Parameters")> _
    Public Overridable Property ParameterDOBROJA() As Integer
        Get
            Return m_ParameterDOBROJA
        End Get
        Set(ByVal Value As Integer)
            m_ParameterDOBROJA = Value
        End Set
    End Property


    ''' <summary>
    ''' Passed to the adapter exactly as stored. An unset value reaches it as the initial string.
    ''' </summary>
    Private m_Parameterzakojugodinu As String = ""
    <Category("ValleVan Data Provider Parameters")> _
    Public Overridable Property Parameterzakojugodinu() As String
        Get
            Return m_Parameterzakojugodinu
        End Get
        Set(ByVal Value As String)
            m_Parameterzakojugodinu = Value
        End Set
    End Property

    ''' <summary>
    ''' Source of the localized "Rows" text shown in the caption.
    ''' </summary>
    Private m_Resources As ResourceManager = Vallevan.Resources.ResourcesManager.Instance

    ''' <summary>
    ''' Begins with an empty set bound through dv1, so the grid has a data source before the first
    ''' load.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.dsRACUNDataSet1 = New NorveLio.RACUNDataSet
        dv1 = New DataView
        dv1.Table = Me.dsRACUNDataSet1.RACUN
        Me.DataSource = dv1
    End Sub

#Region "User Implemented Code"

#End Region

#Region "Generated Fill Methods That Do Not Preserve Context And External Data Provider"

    'Fills the dsRACUNDataSet1 with data by calling the DataAdapter's Fill method 
    ' on the calling thread
    Protected Overrides Sub InitLayout()
        ' Base layout is initialized first. The startup load then runs only at run time, never in
        ' the designer.
        MyBase.InitLayout()
        If Not Me.DesignMode Then
            MyLoadData()
        End If
    End Sub
    ''' <summary>
    ''' Overridable entry point. By default it loads only when FillAtStartup is set.
    ''' </summary>
    Public Overridable Sub MyLoadData()
        If Me.FillAtStartup Then
            Fill()
        End If
    End Sub

    ''' <summary>
    ''' Clears the data set, restarts paging at row 0 and loads on the calling thread.
    ''' GridLoading stays True until ResumeBindingPostThread runs on the UI thread.
    ''' </summary>
    Public Overridable Sub Fill()
        PreFill()
        Me.dsRACUNDataSet1.Clear()
        ' Paging restarts from the first page, which the scroll handler relies on when it computes
        ' the next offset.
        m_StartRow = 0
        Me.Cursor = Cursors.WaitCursor
        ' Set only after PreFill has read the active row, so that read is taken while the grid is
        ' idle.
        m_GridLoading = True
        ' The rows load on the calling thread, so the bound table changes on the UI thread.
        FillDataThread(Thread.CurrentPrincipal)
    End Sub

    Private Sub FillDataThread(ByVal state As Object)
        ' Reassigning the principal that was passed in keeps the adapter running under the
        ' caller's identity.
        Thread.CurrentPrincipal = state
        Try
            If FillByPage Then
                ' For example, with PageSize 60 this asks for rows 0 to 60 that match the three
                ' parameters.
                DataAdapter.FillPage(Me.dsRACUNDataSet1, m_ParameterODBROJA, m_ParameterDOBROJA, m_Parameterzakojugodinu, 0, Me.PageSize)
            Else
                DataAdapter.Fill(Me.dsRACUNDataSet1, m_ParameterODBROJA, m_ParameterDOBROJA, m_Parameterzakojugodinu)
            End If
            Dim updateAfterFillAsync As New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)
            ' Control members must run on the UI thread. Invoke blocks the caller until the
            ' grid has been updated.
            If Me.InvokeRequired Then
                Me.Invoke(updateAfterFillAsync)
            Else
                ResumeBindingPostThread()
            End If
        Catch de As Vallevan.Exception
            ' The cleanup runs before the message, so the grid is resumed and GridLoading is False
            ' while the message is shown.
            If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()
            ShowMessage(de.Message)
        End Try
    End Sub

    ''' <summary>
    ''' List index of the top-level row that was active before the load, or -1 if none was active.
    ''' ResumeBindingPostThread uses it to put the grid back at that position.
    ''' </summary>
    Private currentRow As Integer
    Private startRowThread As Integer

    'Utility function that is called before the Grid is filled with data
    Private Sub PreFill()
        ' CurrentRowIndex here has no loading check. Both callers run PreFill before they set
        ' m_GridLoading.
        currentRow = Me.CurrentRowIndex
        Me.SuspendLayout()
        Me.BindingContext(Me.DataView).SuspendBinding()
        Me.BeginUpdate()
    End Sub

    'Utility function that is called after the Grid is filled with data
    Private Sub ResumeBindingPostThread()
        Me.Cursor = Cursors.Default
        ' With 250 rows in the view, for example, the caption becomes "PREGLEDRACUNA : 250 "
        ' followed by the localized Rows text.
        Me.Text = "PREGLEDRACUNA : " + Me.DataView.Count.ToString(System.Globalization.CultureInfo.InvariantCulture) + " " + m_Resources.GetString("Rows")
        m_GridLoading = False
        ' The suspends are released in reverse order: painting, then binding, then layout.
        Me.EndUpdate()
        Me.BindingContext(Me.DataView).ResumeBinding()
        Me.ResumeLayout()

        ' The remembered row is made active again by its list index but is not selected. After a
        ' reload, that index may point at a different record.
        Me.ActiveRow = Me.Rows.GetRowWithListIndex(Me.currentRow)
    End Sub

    ''' <summary>
    ''' Walks up ParentRow until it reaches a top-level row or a row whose parent is a group-by row,
    ''' then returns that row's list index. For example, a child of the band row at index 7 gives 7.
    ''' Returns -1 when no row is active.
    ''' </summary>
    Public ReadOnly Property CurrentRowIndex() As Integer
        Get
            If Not Me.ActiveRow Is Nothing Then
                Dim currRow As UltraGridRow = Me.ActiveRow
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
    ''' <summary>
    ''' Offset of the most recently requested page. Fill resets it to 0, and each paging step adds
    ''' m_PageSize.
    ''' </summary>
    Private m_StartRow As Integer
    ''' <summary>
    ''' Kept equal to the PageSize DefaultValue attribute, so the designer does not serialize the
    ''' default.
    ''' </summary>
    Private m_PageSize As Integer = 60
    Private m_GridLoading As Boolean

    ''' <summary>
    ''' Unlike Fill, the data set is not cleared. The load runs on the calling thread under
    ''' the caller's principal.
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
            ' With FillByPage off the adapter is not called, but the grid is still resumed and the
            ' caption updated.
            If FillByPage Then
                ' The same three parameters are passed again with the new offset. For example,
                ' startRowThread 60 and PageSize 60 request the next 60 matching rows.
                DataAdapter.FillPage(Me.dsRACUNDataSet1, m_ParameterODBROJA, m_ParameterDOBROJA, m_Parameterzakojugodinu, startRowThread, Me.PageSize)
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

    ''' <summary>
    ''' Runs after the row region scrolls and decides whether to load another page. It does not test
    ''' FillByPage, so without paging m_StartRow still advances while Refill loads nothing.
    ''' </summary>
    Private Sub Grid_AfterRowRegionScroll(ByVal sender As Object, ByVal e As RowScrollRegionEventArgs) Handles MyBase.AfterRowRegionScroll
        Dim fRow As UltraGridRow = Me.ActiveRowScrollRegion.FirstRow
        If Not (TypeOf fRow Is UltraGridGroupByRow) Then
            If GridLoading Then
                Return
            End If
            ' Both tests must hold: the last visible row has reached the end of the grid's rows,
            ' and the table holds at least m_StartRow + m_PageSize rows, meaning the last page
            ' came back full. For example, 100 rows at offset 60 with PageSize 60 fails 100 >=
            ' 120, so paging stops.
            If fRow.Index + Me.ActiveRowScrollRegion.VisibleRows.Count >= Rows.Count AndAlso Me.dsRACUNDataSet1.RACUN.Rows.Count >= m_StartRow + m_PageSize Then
                m_StartRow += m_PageSize
                Refill(m_StartRow)
            End If
        End If
    End Sub


#End Region
End Class
