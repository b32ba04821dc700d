' Binds an Infragistics grid to a DataView over the BRACNOSTANJE table of a typed data set, loaded
' through an adapter from DataAdapterFactory. Fill clears the set and loads all rows, or only the
' first page when FillByPage is on. Refill adds the next page when scrolling reaches the last
' loaded row. Both call PreFill, which saves the active row and suspends layout, binding and
' painting, then run the load and ResumeBindingPostThread, which restores them, shows the row
' count and reselects the row. m_GridLoading is set during a load, so CurrentRowIndex returns -1
' and the scroll handler does nothing.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports ZalbeNex

''' <summary>
''' Grid over the BRACNOSTANJE table. Fill reloads on the calling thread; Refill loads one
''' page on the calling thread too and is triggered by scrolling to the end of the loaded rows.
''' </summary>
Public Class BRACNOSTANJEDataGrid
    Inherits NetAdvantage.Components.VallevanDataGrid

#Region " Data "
    ''' <summary>
    ''' Typed data set owned by the grid and replaced through the DataSet property; Fill clears it,
    ''' while Refill keeps its rows and adds the next page.
    ''' </summary>
    Private dsBRACNOSTANJEDataSet1 As BRACNOSTANJEDataSet
    ''' <summary>
    ''' Stays the grid's DataSource for its whole life; only its Table is swapped, so the binding
    ''' follows a new data set.
    ''' </summary>
    Private dv1 As DataView

#End Region

#Region " Properties "
    'Link with DataSet
    <Category("Vallevan Work With "), Browsable(False)> Public Overridable Property DataSet() As BRACNOSTANJEDataSet
        Get
            Return dsBRACNOSTANJEDataSet1
        End Get
        Set(ByVal Value As BRACNOSTANJEDataSet)
            dsBRACNOSTANJEDataSet1 = Value
            ' Value must not be Nothing, because its table is read at once to rebind the view.
            dv1.Table = dsBRACNOSTANJEDataSet1.BRACNOSTANJE
        End Set
    End Property

    <Category("Vallevan Work With "), Browsable(False)> Public Overridable ReadOnly Property DataAdapter() As IBRACNOSTANJEDataAdapter
        Get
            ' Installs a SimpleDataAdapterFactory the first time no provider is set; each read
            ' then asks the factory again, so one load may request the adapter more than once.
            If DataAdapterFactory.Provider Is Nothing Then
                DataAdapterFactory.Provider = New SimpleDataAdapterFactory
            End If

            If Not DataAdapterFactory.Provider Is Nothing Then
                Return DataAdapterFactory.GetBRACNOSTANJEDataAdapter()
            End If

            Return Nothing
        End Get
    End Property

    <Category("Vallevan Work With "), Browsable(False)> Public Overridable ReadOnly Property DataView() As DataView
        Get
            Return dv1
        End Get
    End Property

    ''' <summary>
    ''' "Fill" calls Fill or FillPage directly; any other name is found by reflection, and paged
    ''' mode turns it into "FillPageBy" plus the text after its sixth character, e.g. "FillByCode"
    ''' becomes "FillPageByCode".
    ''' </summary>
    Private m_FillMethod As String = "Fill"
    'Database Fill Method
    <Category("Vallevan Work With "), TypeConverter(GetType(VallevanDataGrid.FillMethodsConverter)), DefaultValue("Fill")> Public Overridable Property FillMethod() As String
        Get
            Return m_FillMethod
        End Get
        Set(ByVal Value As String)
            m_FillMethod = Value
        End Set
    End Property

    Private m_FillByPage As Boolean = False
    'Paging
    <Category("Vallevan Work With "), DefaultValue(False)> Public Overridable Property FillByPage() As Boolean
        Get
            Return m_FillByPage
        End Get
        Set(ByVal Value As Boolean)
            m_FillByPage = Value
        End Set
    End Property

    ''' <summary>
    ''' Rows per page, and also the step by which m_StartRow moves forward on each Refill.
    ''' </summary>
    Private m_PageSize As Integer = 60
    <Category("Vallevan Work With "), DefaultValue(60)> Public Overridable Property PageSize() As Integer
        Get
            Return m_PageSize
        End Get
        Set(ByVal Value As Integer)
            m_PageSize = Value
        End Set
    End Property

    ''' <summary>
    ''' Offset of the last requested page: Fill resets it to 0, and each scroll to the end adds
    ''' PageSize, giving 60, 120 and so on with the default size.
    ''' </summary>
    Private m_StartRow As Integer

    ''' <summary>
    ''' True from the start of Fill or Refill until ResumeBindingPostThread runs.
    ''' </summary>
    Private m_GridLoading As Boolean
    <Browsable(False), DefaultValue(False)> _
    Public Overridable ReadOnly Property GridLoading() As Boolean
        Get
            Return m_GridLoading
        End Get
    End Property

    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance
#End Region

#Region " Constructors "
    Public Sub New()
        MyBase.New()

        'Databindings
        dsBRACNOSTANJEDataSet1 = New BRACNOSTANJEDataSet
        dv1 = New DataView
        dv1.Table = dsBRACNOSTANJEDataSet1.BRACNOSTANJE
        Me.DataSource = dv1
    End Sub

#End Region

    ''' <summary>
    ''' Loading waits for InitLayout and is skipped in the designer, so a design surface does not
    ''' run the adapter.
    ''' </summary>
    Protected Overrides Sub InitLayout()
        MyBase.InitLayout()
        If Not Me.DesignMode Then
            MyLoadData()
        End If
    End Sub

#Region " LoadData "
    Public Overridable Sub MyLoadData()
        If MyBase.FillAtStartup Then
            Fill()
        End If
    End Sub

    Public Overridable Sub Fill()
        PreFill()
        ' Fill replaces the contents, so the old rows are removed here; Refill skips this step.
        dsBRACNOSTANJEDataSet1.Clear()
        m_StartRow = 0

        Me.Cursor = Cursors.WaitCursor

        m_GridLoading = True
        ' Called directly, so the load runs on the calling thread and the principal passed in is
        ' the one already set.
        FillDataThread(System.Threading.Thread.CurrentPrincipal)
    End Sub
    '
    ' Method FillDataThread
    ' Fill calls this procedure on its own thread to fill the data set
    '
    Private Sub FillDataThread(ByVal state As Object)
        'Current principal credential
        System.Threading.Thread.CurrentPrincipal = CType(state, System.Security.Principal.IPrincipal)

        ' Only Vallevan.Exception is caught; for it ResumeBindingPostThread still runs, so the
        ' cursor, painting and binding are restored before the message is shown.
        Try
            If Me.FillByPage Then
                If FillMethod = "Fill" Then
                    DataAdapter.FillPage(dsBRACNOSTANJEDataSet1, 0, PageSize)
                Else
                    Dim info As System.Reflection.MethodInfo = DataAdapter.GetType.GetMethod("FillPageBy" & FillMethod.Substring(6))
                    InvokeFillByMethod(FillMethod, DataAdapter, dsBRACNOSTANJEDataSet1, info, 0, PageSize)
                End If
            Else
                If FillMethod = "Fill" Then
                    DataAdapter.Fill(dsBRACNOSTANJEDataSet1)
                Else
                    Dim info As System.Reflection.MethodInfo = DataAdapter.GetType.GetMethod(FillMethod)
                    InvokeFillByMethod(FillMethod, DataAdapter, dsBRACNOSTANJEDataSet1, info)
                End If
            End If

            'Delegate cross thread call
            Dim args As MethodInvoker = AddressOf ResumeBindingPostThread
            If Me.InvokeRequired Then
                Invoke(args)
            Else
                ResumeBindingPostThread()
            End If
        Catch ex As Vallevan.Exception
            If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()
            Me.ShowMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' List index of the active top-level row, saved by PreFill and reselected after the load; -1
    ''' means no row is known.
    ''' </summary>
    Private currentRow As Integer
    Private Sub PreFill()
        'Get Current Row
        currentRow = Me.CurrentRowIndex
        Me.SuspendLayout()
        ' Binding on the view is suspended so rows added during the load do not update the grid
        ' one at a time.
        BindingContext.Item(Me.DataView).SuspendBinding()
        BeginUpdate()
    End Sub
    Private Sub ResumeBindingPostThread()
        Me.Cursor = Cursors.Default
        ' Caption from the view count, e.g. 120 rows gives "Bračno stanje : 120 " followed by the
        ' localized "Rows" text.
        Me.Text = "Bračno stanje : " + Me.DataView.Count.ToString(System.Globalization.CultureInfo.InvariantCulture) + " " + m_Resources.GetString("Rows")

        m_GridLoading = False
        ' Undoes PreFill's suspensions in reverse order.
        EndUpdate()
        BindingContext.Item(Me.DataView).ResumeBinding()
        Me.ResumeLayout()

        'Set Active Row to currentRow
        ActiveRow = Rows.GetRowWithListIndex(currentRow)
        ' Selection is skipped when no row matches the saved list index.
        If Not ActiveRow Is Nothing Then ActiveRow.Selected = True
    End Sub

    Public ReadOnly Property CurrentRowIndex() As Integer
        Get
            ' If the grid is loading, we can't ask for the currentrow, so pass a -1 back
            ' that means that we don't known the current position.
            If GridLoading Then Return -1
            If Not Me.ActiveRow Is Nothing Then
                Dim _row As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.ActiveRow
                ' Walks up from a child-band row to its top-level row, stopping below a group-by
                ' row, so the index returned is a position in dv1, e.g. a child of list row 5
                ' reports 5.
                While (Not _row.ParentRow Is Nothing) AndAlso (Not TypeOf _row.ParentRow Is Infragistics.Win.UltraWinGrid.UltraGridGroupByRow)
                    _row = _row.ParentRow
                End While

                Return _row.ListIndex
            Else
                Return -1
            End If
        End Get
    End Property


    ''' <summary>
    ''' Same steps as Fill but without clearing the data set or resetting m_StartRow, so the page
    ''' starting at startRow is added to the loaded rows.
    ''' </summary>
    Public Overridable Sub Refill(ByVal startRow As Integer)
        PreFill()
        Me.Cursor = Cursors.WaitCursor
        m_GridLoading = True
        ' Stored in a field because ReFillDataThread receives only the principal.
        Me.startRowThread = startRow
        ' The page loads on the calling thread, so the bound table changes on the UI thread.
        ReFillDataThread(System.Threading.Thread.CurrentPrincipal)
    End Sub
    '
    ' Async Method ReFillDataThread
    ' This procedure is called on the calling thread of Refill to fill the data set
    '
    Private startRowThread As Integer
    Private Sub ReFillDataThread(ByVal state As Object)
        'Current principal credential
        System.Threading.Thread.CurrentPrincipal = CType(state, System.Security.Principal.IPrincipal)

        Try
            ' When FillByPage is off nothing is loaded, but layout and binding are still resumed
            ' below.
            If Me.FillByPage Then
                If FillMethod = "Fill" Then
                    DataAdapter.FillPage(dsBRACNOSTANJEDataSet1, startRowThread, PageSize)
                Else
                    Dim info As System.Reflection.MethodInfo = DataAdapter.GetType.GetMethod("FillPageBy" & FillMethod.Substring(6))
                    InvokeFillByMethod(FillMethod, DataAdapter, dsBRACNOSTANJEDataSet1, info, startRowThread, PageSize)
                End If
            End If

            'Delegate cross thread call
            Dim args As MethodInvoker = AddressOf ResumeBindingPostThread
            If Me.InvokeRequired Then
                Invoke(args)
            Else
                ResumeBindingPostThread()
            End If

        Catch ex As Vallevan.Exception
            If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()
            Me.ShowMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on every scroll of the row region.
    ''' </summary>
    Private Sub Grid_AfterRowRegionScroll(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowScrollRegionEventArgs) Handles Me.AfterRowRegionScroll
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.ActiveRowScrollRegion.FirstRow
        ' No page is requested while the top visible row is a group-by row.
        If TypeOf row Is Infragistics.Win.UltraWinGrid.UltraGridGroupByRow Then Exit Sub
        ' Blocks new requests while a load is running, including scroll events raised by that
        ' load.
        If GridLoading Then Exit Sub
        ' Fires when the visible rows reach the end of the loaded rows, e.g. 60 loaded, first
        ' visible index 45 and 15 visible gives 60 >= 60, so the page starting at row 60 is
        ' requested.
        If row.Index + Me.ActiveRowScrollRegion.VisibleRows.Count >= Me.Rows.Count Then
            m_StartRow = m_StartRow + m_PageSize
            Refill(m_StartRow)
        End If
    End Sub
#End Region

  End Class
