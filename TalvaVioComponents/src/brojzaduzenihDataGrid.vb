' Presents the INSTALACIJA table of a brojzaduzenihDataSet through a DataView and fills it from
' the adapter that DataAdapterFactory provides. Fill clears the set and loads all rows, or the
' first page when FillByPage is on. A scroll to the last row asks Refill for another page when the
' previous one was full. PreFill saves the active row index and suspends the grid.
' ResumeBindingPostThread resumes it, refreshes the title and makes the saved row active again,
' and ResumeAfterLoadError does the same before showing an error.
Imports System.ComponentModel
Imports System.Threading
Imports ValleVan.Resources
Imports Vallevan.Components
Imports NorveLio

''' <summary>
''' Grid bound to the INSTALACIJA table of brojzaduzenihDataSet. The first load and each further
''' page run on the calling thread.
''' </summary>
Public Class brojzaduzenihDataGrid
    Inherits VallevanDataGrid
    ''' <summary>
    ''' Set that Fill clears and each load fills. The DataSet setter may replace it.
    ''' </summary>
    Private dsbrojzaduzenihDataSet1 As brojzaduzenihDataSet
    ''' <summary>
    ''' DataSource of the grid and BindingContext key around loads. Its Count appears in the title.
    ''' </summary>
    Private dv1 As DataView
    Private m_FillByPage As Boolean = False
    ''' <summary>
    ''' Page length, and the step added to m_StartRow on each scroll-triggered Refill.
    ''' </summary>
    Private m_PageSize As Integer = 60
    ''' <summary>
    ''' Offset of the latest page, reset to 0 by Fill.
    ''' </summary>
    Private m_StartRow As Integer
    Private m_GridLoading As Boolean
    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance
    Public Sub New()
        MyBase.New()
        Me.dsbrojzaduzenihDataSet1 = New brojzaduzenihDataSet
        Me.dv1 = New DataView
        Me.dv1.Table = Me.dsbrojzaduzenihDataSet1.INSTALACIJA
        Me.DataSource = Me.dv1

    End Sub

    <CategoryAttribute("Vallevan Work With "), Browsable(False)> _
    Public Overridable Property DataSet() As brojzaduzenihDataSet
        Get
            Return Me.dsbrojzaduzenihDataSet1
        End Get
        Set(ByVal Value As brojzaduzenihDataSet)
            Me.dsbrojzaduzenihDataSet1 = Value
            ' On Nothing only the field changes, and the view keeps its old table.
            If Not Value Is Nothing Then
                Me.dv1.Table = Value.INSTALACIJA
            End If
        End Set
    End Property

    <CategoryAttribute("Vallevan Work With "), Browsable(False)> _
    Public Overridable ReadOnly Property DataAdapter() As IbrojzaduzenihDataAdapter
        Get
            ' Sets a default factory when none exists, then asks it for an adapter on every read.
            If DataAdapterFactory.Provider Is Nothing Then
                DataAdapterFactory.Provider = New SimpleDataAdapterFactory
            End If
            If Not DataAdapterFactory.Provider Is Nothing Then
                Return DataAdapterFactory.GetbrojzaduzenihDataAdapter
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

    <Browsable(False), DefaultValue(False)> _
    Public Overridable ReadOnly Property GridLoading() As Boolean
        Get
            Return Me.m_GridLoading
        End Get
    End Property

    Protected Overrides Sub InitLayout()
        MyBase.InitLayout()
        ' The designer never loads data.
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
        PreFill()
        ' Removes rows of earlier pages, so paging restarts at offset 0.
        Me.dsbrojzaduzenihDataSet1.Clear()
        m_StartRow = 0
        Cursor = Cursors.WaitCursor
        m_GridLoading = True


        ' Loads on the calling thread. The grid stays suspended and GridLoading stays True until
        ' FillDataThread has resumed it on the UI thread.
        FillDataThread(Thread.CurrentPrincipal)
    End Sub

    Private Sub FillDataThread(ByVal state As Object)
        ' The caller's principal is passed in so the data layer sees the same identity.
        Thread.CurrentPrincipal = CType(state, Security.Principal.IPrincipal)
        Try
            If (Me.FillByPage) Then
                ' Fill has no reflective branch here: the adapter's FillPage or Fill is always
                ' used.
                DataAdapter.FillPage(dsbrojzaduzenihDataSet1, 0, PageSize)
            Else
                DataAdapter.Fill(dsbrojzaduzenihDataSet1)
            End If
            Dim method As MethodInvoker = New MethodInvoker(AddressOf Me.ResumeBindingPostThread)
            ' Off the UI thread Invoke marshals to the UI thread and waits for it to finish.
            If Me.InvokeRequired Then
                Invoke(method)
            Else
                ResumeBindingPostThread()
            End If
        Catch ex As Vallevan.Exception
            If Me.InvokeRequired Then
                ' The message is passed along so ResumeAfterLoadError shows it on the UI thread
                ' after the grid has been resumed.
                Invoke(New Action(Of String)(AddressOf Me.ResumeAfterLoadError), ex.Message)
            Else
                ResumeAfterLoadError(ex.Message)
            End If
        End Try
    End Sub

    Private currentRow As Integer
    Private Sub PreFill()
        ' Without a GridLoading check in CurrentRowIndex, this returns the real index even when
        ' PreFill runs during a load.
        currentRow = CurrentRowIndex
        Me.SuspendLayout()
        Me.BindingContext(Me.DataView).SuspendBinding()
        Me.BeginUpdate()
    End Sub

    Private Sub ResumeBindingPostThread()
        'It's running on the GUI thread so we can safely access GUI
        'controls here
        Cursor = Cursors.Default

        Text = "brojzaduzenih : " & DataView.Count.ToString(System.Globalization.CultureInfo.InvariantCulture) & " " & m_Resources.GetString("Rows")
        ' Cleared before resuming, which lets the scroll handler request the next page again.
        m_GridLoading = False
        Me.EndUpdate()
        Me.BindingContext(Me.DataView).ResumeBinding()
        Me.ResumeLayout()

        ' The saved list index becomes the active row, but the row is not marked as selected.
        ActiveRow = Rows.GetRowWithListIndex(currentRow)
    End Sub

    Public ReadOnly Property CurrentRowIndex() As Integer
        Get
            If Not Me.ActiveRow Is Nothing Then
                Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.ActiveRow

                ' Climbs to the outermost data row, stopping below any group-by row. An active
                ' child of list row 5 yields 5.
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
    ''' Adds the page at startRow without clearing the set, so earlier pages remain.
    ''' </summary>
    Public Overridable Sub Refill(ByVal startRow As Integer)
        PreFill()
        Cursor = Cursors.WaitCursor
        m_GridLoading = True
        ' Kept in a field for ReFillDataThread. The GridLoading check in the scroll handler keeps a
        ' second refill from overwriting it.
        startRowThread = startRow
        ReFillDataThread(Thread.CurrentPrincipal)
    End Sub

    Private startRowThread As Integer
    Private Sub ReFillDataThread(ByVal state As Object)
        Thread.CurrentPrincipal = CType(state, Security.Principal.IPrincipal)
        Try
            ' With FillByPage off, the grid is only resumed.
            If (Me.FillByPage) Then
                DataAdapter.FillPage(dsbrojzaduzenihDataSet1, startRowThread, PageSize)
            End If
            Dim method As MethodInvoker = New MethodInvoker(AddressOf Me.ResumeBindingPostThread)
            If Me.InvokeRequired Then
                Invoke(method)
            Else
                ResumeBindingPostThread()
            End If
        Catch ex As Vallevan.Exception
            If Me.InvokeRequired Then
                Invoke(New Action(Of String)(AddressOf Me.ResumeAfterLoadError), ex.Message)
            Else
                ResumeAfterLoadError(ex.Message)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Resuming comes first, so the grid is usable and GridLoading is False before the message
    ''' appears.
    ''' </summary>
    Private Sub ResumeAfterLoadError(ByVal message As String)
        ResumeBindingPostThread()
        ShowMessage(message)
    End Sub

    Private Sub Grid_AfterRowRegionScroll(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowScrollRegionEventArgs) Handles Me.AfterRowRegionScroll
        Dim arow As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.ActiveRowScrollRegion.FirstRow

        If TypeOf arow Is Infragistics.Win.UltraWinGrid.UltraGridGroupByRow Then
            Exit Sub
        End If


        ' Skips while a load is still running.
        If Me.GridLoading Then Exit Sub
        ' Requests more only if the last row is visible and the last page was full. With PageSize
        ' 60, 60 rows at m_StartRow 0 gives 60 >= 60, so a Refill from 60 follows. A table of 90
        ' rows at m_StartRow 60 stops paging because 90 < 120.
        If (arow.Index + Me.ActiveRowScrollRegion.VisibleRows.Count >= Me.Rows.Count) AndAlso Me.dsbrojzaduzenihDataSet1.INSTALACIJA.Rows.Count >= m_StartRow + m_PageSize Then
            m_StartRow += m_PageSize
            Refill(m_StartRow)
        End If

    End Sub

End Class
