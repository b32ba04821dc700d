' Shows one table of a typed data set in an Infragistics grid through a DataView, loading either
' all rows at once or pages of PageSize rows. Fill clears the data set and loads from row 0. When
' the user scrolls to the last row, Grid_AfterRowRegionScroll calls Refill for the next page at
' m_StartRow. Every load runs in the same order: PreFill saves the active row and suspends layout,
' binding and painting, the adapter or a reflected method named by FillMethod fills the data set,
' and ResumeBindingPostThread undoes the suspension, writes the row count into the caption and
' reselects the saved row. m_GridLoading is True between PreFill and ResumeBindingPostThread,
' which blocks paging from scrolling and makes CurrentRowIndex return -1.
Imports System.ComponentModel
Imports System.Threading
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Vallevan.Resources
Imports System.Resources

''' <summary>
''' FillAtStartup, ShowMessage and InvokeFillByMethod are called here but not defined in this class.
''' </summary>
Public Class TIPIZNOSADataGrid
    Inherits VallevanDataGrid


    ' Data Set
    Private dsTIPIZNOSADataSet1 As ZalbeNex.TIPIZNOSADataSet

    ' Data View
    Private dv1 As Data.DataView

    ' Grid Load
    Private m_FillMethod As String = "Fill"
    Private m_FillByPage As Boolean = False
    Private m_PageSize As Integer = 60
    ''' <summary>
    ''' Row offset of the last page requested. Fill sets it to 0 and each scroll to the end adds
    ''' PageSize, so with the default of 60 the pages start at 0, 60 and 120.
    ''' </summary>
    Private m_StartRow As Integer
    ''' <summary>
    ''' Set at the start of Fill or Refill and cleared in ResumeBindingPostThread.
    ''' </summary>
    Private m_GridLoading As Boolean

    Private m_Resources As ResourceManager = ResourcesManager.Instance

    Public Sub New()
        MyBase.New()

        dsTIPIZNOSADataSet1 = New ZalbeNex.TIPIZNOSADataSet()

        ' The grid binds to this view rather than to the table, so the DataSet setter can swap
        ' tables without changing DataSource.
        dv1 = New DataView()
        dv1.Table = dsTIPIZNOSADataSet1.TIPIZNOSA

        DataSource = dv1

        ' Add a RowScrollRegion event handler to the grid's AfterRowRegionScroll event.
        AddHandler Me.AfterRowRegionScroll, AddressOf Me.Grid_AfterRowRegionScroll
    End Sub

    <Category("Vallevan Work With "), Browsable(False)> _
    Public Overridable Property DataSet() As ZalbeNex.TIPIZNOSADataSet
        Get
            Return dsTIPIZNOSADataSet1
        End Get
        Set(ByVal Value As ZalbeNex.TIPIZNOSADataSet)
            dsTIPIZNOSADataSet1 = Value
            ' Value must not be Nothing, because its table is read at once. Repointing the
            ' existing view keeps the grid bound to the same DataSource.
            dv1.Table = dsTIPIZNOSADataSet1.TIPIZNOSA
        End Set
    End Property

    <Category("Vallevan Work With "), Browsable(False)> _
    Public Overridable ReadOnly Property DataAdapter() As ZalbeNex.ITIPIZNOSADataAdapter
        Get
            ' If no provider has been set, SimpleDataAdapterFactory is installed as the shared
            ' provider on first use. Every read of this property asks the factory again.
            If ZalbeNex.DataAdapterFactory.Provider Is Nothing Then
                ZalbeNex.DataAdapterFactory.Provider = New ZalbeNex.SimpleDataAdapterFactory()
            End If
            Dim daf As ZalbeNex.IDataAdapterFactory = ZalbeNex.DataAdapterFactory.Provider
            If Not daf Is Nothing Then
                Return ZalbeNex.DataAdapterFactory.GetTIPIZNOSADataAdapter()
            End If
            Return Nothing
        End Get
    End Property
    <Category("Vallevan Work With "), Browsable(False)> _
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

    <Browsable(False), DefaultValue(False)> _
    Public Overridable ReadOnly Property GridLoading() As Boolean
        Get
            Return m_GridLoading
        End Get
    End Property

    <TypeConverter(GetType(FillMethodsConverter)), Category("Vallevan Work With "), DefaultValue("Fill")> _
    Public Overridable Property FillMethod() As String
        Get
            Return m_FillMethod
        End Get
        Set(ByVal Value As String)
            m_FillMethod = Value
        End Set
    End Property


    Protected Overrides Sub InitLayout()
        MyBase.InitLayout()
        ' Data loads only at run time, so the designer never calls the adapter.
        If Not DesignMode Then MyLoadData()
    End Sub

    Public Overridable Sub MyLoadData()
        If FillAtStartup Then
            Fill()
        End If
    End Sub

    ''' <summary>
    ''' Runs on the calling thread and loads as FillByPage and FillMethod say.
    ''' Resetting m_StartRow restarts paging at 0.
    ''' </summary>
    Public Overridable Sub Fill()
        PreFill()
        ' Clearing first makes Fill replace the rows from earlier pages rather than add to them.
        dsTIPIZNOSADataSet1.Clear()
        m_StartRow = 0

        Me.Cursor = Cursors.WaitCursor

        m_GridLoading = True
        FillDataThread(System.Threading.Thread.CurrentPrincipal)

    End Sub

    Private Sub FillDataThread(ByVal state As Object)
        ' Runs under the principal that Fill captured on its own thread and passed as state.
        Thread.CurrentPrincipal = CType(state, System.Security.Principal.IPrincipal)

        Try
            ' Chooses among four loads: paged or whole, each done by the adapter's own method or
            ' by a reflected method named by FillMethod. Paged loads here always start at row 0.
            If FillByPage Then
                If FillMethod = "Fill" Then
                    DataAdapter.FillPage(dsTIPIZNOSADataSet1, 0, PageSize)
                Else
                    ' FillMethod is expected in the form FillByX, and the paged variant is found
                    ' by replacing the six-character FillBy prefix, so FillByName becomes
                    ' FillPageByName. A name shorter than six characters makes Substring throw.
                    Dim mi As System.Reflection.MethodInfo = DataAdapter.GetType().GetMethod("FillPageBy" + FillMethod.Substring(6))
                    InvokeFillByMethod(FillMethod, DataAdapter, dsTIPIZNOSADataSet1, mi, 0, PageSize)
                End If
            Else
                If FillMethod = "Fill" Then
                    DataAdapter.Fill(dsTIPIZNOSADataSet1)
                Else
                    ' Without paging, the method named by FillMethod is looked up as it stands and
                    ' receives only the data set.
                    Dim mi As System.Reflection.MethodInfo = DataAdapter.GetType().GetMethod(FillMethod)
                    InvokeFillByMethod(FillMethod, DataAdapter, dsTIPIZNOSADataSet1, mi)

                End If
            End If
            ' ResumeBindingPostThread touches the control, so from another thread it is marshalled
            ' to the UI thread, and Invoke waits for it.
            If Me.InvokeRequired Then
                Me.Invoke(New MethodInvoker(AddressOf ResumeBindingPostThread))
            Else
                ResumeBindingPostThread()
            End If
        Catch VEx As Vallevan.Exception
            ' The grid is resumed before the message is shown, so the layout, binding and painting
            ' suspended by PreFill are restored even when the load fails.
            If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()
            ShowMessage(VEx.Message)
        End Try
    End Sub

    Private Sub PreFill()

        ' The row is saved before m_GridLoading is set. While loading, CurrentRowIndex returns -1,
        ' and the selection could not be restored afterwards.
        currentRow = CurrentRowIndex


        ' ResumeBindingPostThread undoes these three suspensions in reverse order, and it must run
        ' once for every PreFill.
        Me.SuspendLayout()
        Me.BindingContext(Me.DataView).SuspendBinding()

        Me.BeginUpdate()
    End Sub

    Private Sub ResumeBindingPostThread()

        Me.Cursor = Cursors.Default

        ' The caption is the fixed title followed by the view's row count, formatted with the
        ' invariant culture, and the localized Rows string.
        Me.Text = "Pregled uplatnih računa doprinosa" & " : " + Me.DataView.Count.ToString(System.Globalization.CultureInfo.InvariantCulture) & " " + m_Resources.GetString("Rows")

        ' The flag is cleared before painting resumes, so CurrentRowIndex and the scroll handler
        ' work again once the grid redraws.
        m_GridLoading = False

        Me.EndUpdate()


        Me.BindingContext(Me.DataView).ResumeBinding()

        Me.ResumeLayout()

        ' Reselects the row saved by PreFill by its list index in the view. The If skips selection
        ' when no row is found for that index.
        Me.ActiveRow = Me.Rows.GetRowWithListIndex(currentRow)
        If Not Me.ActiveRow Is Nothing Then
            Me.ActiveRow.Selected = True
        End If

    End Sub

    Dim currentRow As Integer
    Dim startRowThread As Integer

    ''' <summary>
    ''' Returns the view list index of the active row's top-level ancestor. It climbs parent rows
    ''' but stops below a group-by row, so a child row under a parent at list index 7 yields 7. It
    ''' returns -1 while loading or when no row is active.
    ''' </summary>
    Public ReadOnly Property CurrentRowIndex() As Integer
        Get
            If GridLoading Then
                Return -1
            Else
                If Not Me.ActiveRow Is Nothing Then
                    Dim r As UltraGridRow = Me.ActiveRow
                    While (Not r.ParentRow Is Nothing) AndAlso (Not TypeOf r.ParentRow Is UltraGridGroupByRow)
                        r = r.ParentRow
                    End While
                    Return r.ListIndex
                Else
                    Return -1
                End If
            End If
        End Get
    End Property

    ''' <summary>
    ''' Loads the page at startRow on the calling thread without clearing the data set, unlike
    ''' Fill. ReFillDataThread reads the start row from startRowThread.
    ''' </summary>
    Public Overridable Sub Refill(ByVal startRow As Integer)

        PreFill()

        Me.Cursor = Cursors.WaitCursor


        m_GridLoading = True

        ' The start row is kept in a field because the worker receives only the principal as its
        ' argument.
        startRowThread = startRow
        ReFillDataThread(Thread.CurrentPrincipal)
    End Sub

    Private Sub ReFillDataThread(ByVal state As Object)
        Thread.CurrentPrincipal = CType(state, System.Security.Principal.IPrincipal)

        Try
            ' When FillByPage is False nothing is loaded, but the grid is still resumed below. The
            ' data set is not cleared, so rows from earlier pages stay in it.
            If FillByPage Then
                If FillMethod = "Fill" Then
                    DataAdapter.FillPage(dsTIPIZNOSADataSet1, startRowThread, PageSize)
                Else
                    Dim mi As System.Reflection.MethodInfo = DataAdapter.GetType().GetMethod("FillPageBy" + FillMethod.Substring(6))
                    InvokeFillByMethod(FillMethod, DataAdapter, dsTIPIZNOSADataSet1, mi, startRowThread, PageSize)
                End If
            End If

            If Me.InvokeRequired Then
                Me.Invoke(New MethodInvoker(AddressOf ResumeBindingPostThread))
            Else
                ResumeBindingPostThread()
            End If
        Catch VEx As Vallevan.Exception
            ' On a Vallevan.Exception the grid is resumed first and the message is shown
            ' afterwards, the same as in FillDataThread.
            If Me.InvokeRequired Then
                Me.Invoke(New MethodInvoker(AddressOf ResumeBindingPostThread))
            Else
                ResumeBindingPostThread()
            End If
            ShowMessage(VEx.Message)
        End Try
    End Sub


    Private Sub Grid_AfterRowRegionScroll(ByVal sender As Object, ByVal e As RowScrollRegionEventArgs)
        ' When the user scrolls the row we get the first row of the rowscroll region.
        ' If this row is a band detail row(not a groupby row) we continue.
        ' If the user scrolls to the end of the rowcollection the next page is loaded.

        Dim firstRow As UltraGridRow = Me.ActiveRowScrollRegion.FirstRow
        If Not TypeOf firstRow Is UltraGridGroupByRow Then
            ' Skips while a load is in progress, so no second page is requested on top of it.
            If GridLoading Then Exit Sub
            ' A page is loaded once the visible rows reach the end. With firstRow.Index 50, 10
            ' visible rows and 60 rows, 50 + 10 >= 60, so m_StartRow goes from 0 to 60 and
            ' Refill(60) runs.
            If firstRow.Index + Me.ActiveRowScrollRegion.VisibleRows.Count >= Me.Rows.Count Then
                m_StartRow += m_PageSize
                Refill(m_StartRow)
            End If
        End If
    End Sub

End Class
