Imports Infragistics.Win.UltraWinGrid
Imports Vallevan.Resources
'''<summary>
'Declared OPCINADataGrid class - Based on OPCINADataSet DataSet
'''</summary>
Public Class OPCINADataGrid
    Inherits VallevanDataGrid

    ''' <summary>
    ''' Each grid owns its own dataset. dv1 views its table and is the grid's DataSource.
    ''' </summary>
    Private dsOPCINADataSet1 As ZalbeNex.OPCINADataSet

    Private dv1 As System.Data.DataView

    '''<summary>Constructor</summary>
    Public Sub New()
        MyBase.New()

        Me.dsOPCINADataSet1 = New ZalbeNex.OPCINADataSet

        dv1 = New System.Data.DataView

        dv1.Table = dsOPCINADataSet1.OPCINA

        Me.DataSource = dv1

        AddHandler AfterRowRegionScroll, AddressOf Grid_AfterRowRegionScroll

    End Sub

    <System.ComponentModel.Category("Vallevan Work With "), System.ComponentModel.Browsable(False)> Public Overridable Property DataSet() As ZalbeNex.OPCINADataSet
        Get
            Return dsOPCINADataSet1
        End Get
        Set(ByVal Value As ZalbeNex.OPCINADataSet)
            dsOPCINADataSet1 = Value
            dv1.Table = dsOPCINADataSet1.OPCINA
        End Set
    End Property

    <System.ComponentModel.Category("Vallevan Work With "), System.ComponentModel.Browsable(False)> Public Overridable ReadOnly Property DataAdapter() As ZalbeNex.IOPCINADataAdapter
        Get
            ' Check if the DataAdapterFactory Provider is set
            ' In this case, if it's not the DataAdapterFactory will set the Provider field to a Shared SimpleDataAdapterFactory instance
            If ZalbeNex.DataAdapterFactory.Provider Is Nothing Then
                ZalbeNex.DataAdapterFactory.Provider = New ZalbeNex.SimpleDataAdapterFactory
            End If
            If ZalbeNex.DataAdapterFactory.Provider IsNot Nothing Then
                Return ZalbeNex.DataAdapterFactory.GetOPCINADataAdapter()
            Else
                Return Nothing
            End If
        End Get
    End Property

    '''<summary>
    'Returns the DataView that underlies the UltraDatagrid 
    'It can be used for managing the Datasource in RunTime
    '''</summary>
    <System.ComponentModel.Category("Vallevan Work With "), System.ComponentModel.Browsable(False)> Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            Return dv1
        End Get
    End Property

    '''<summary>
    'Gets/Sets the boolean property that determines if the VallevanDataGrid will be filled by page or all rows
    '''</summary>
    <System.ComponentModel.Category("Vallevan Work With "), System.ComponentModel.DefaultValue(False)> Public Overridable Property FillByPage() As Boolean
        Get
            Return m_FillByPage
        End Get
        Set(ByVal Value As Boolean)
            m_FillByPage = Value
        End Set
    End Property

    '''<summary>
    'Gets/Sets the int property that determines the maximum rows number that will be processed
    '''</summary>
    <System.ComponentModel.Category("Vallevan Work With "), System.ComponentModel.DefaultValue(60)> Public Overridable Property PageSize() As Integer
        Get
            Return m_PageSize
        End Get
        Set(ByVal Value As Integer)
            m_PageSize = Value
        End Set
    End Property

    '''<summary>
    'Boolean value that returns True if the grid is filling data from the database
    '''</summary>
    <System.ComponentModel.Browsable(False), System.ComponentModel.DefaultValue(False)> Public Overridable ReadOnly Property GridLoading() As Boolean
        Get
            Return m_GridLoading
        End Get
    End Property

    <System.ComponentModel.Category("Vallevan Work With "), System.ComponentModel.DefaultValue("Fill"), System.ComponentModel.TypeConverter(GetType(VallevanDataGrid.FillMethodsConverter))> Public Overridable Property FillMethod() As String
        Get
            Return m_FillMethod
        End Get
        Set(ByVal value As String)
            m_FillMethod = value
        End Set
    End Property

    '''<summary />
    Protected Overrides Sub InitLayout()

        MyBase.InitLayout()

        ' Loading is skipped in the designer so no database call is made while the form is
        ' edited.
        If Not (Me.DesignMode) Then
            Me.MyLoadData()
        End If

    End Sub
    '''<summary>
    'Load the grid unbound
    '''</summary>
    Public Overridable Sub MyLoadData()

        If FillAtStartup Then
            Fill()
        End If

    End Sub

    '''<summary>
    'Fill data for the VallevanDataGrid
    '''</summary>
    Public Overridable Sub Fill()

        ' PreFill must run before Clear so the active row's index is taken while the rows
        ' still exist.
        PreFill()

        Me.dsOPCINADataSet1.Clear()

        m_StartRow = 0

        Me.Cursor = Cursors.WaitCursor

        m_GridLoading = True

        ' Runs on the calling thread and loads as FillByPage and FillMethod say.
        FillDataThread(System.Threading.Thread.CurrentPrincipal)

    End Sub

    Private Sub FillDataThread(ByVal state As Object)

        ' This thread takes the principal passed as state so data access runs under
        ' the caller's identity.
        System.Threading.Thread.CurrentPrincipal = CType(state, System.Security.Principal.IPrincipal)

        Try

            If Me.FillByPage Then

                If Me.FillMethod = "Fill" Then

                    Me.DataAdapter.FillPage(Me.dsOPCINADataSet1, 0, Me.PageSize)

                Else

                    Dim m As System.Reflection.MethodInfo

                    ' Substring(6) drops the first six characters, so FillByXxx becomes
                    ' FillPageByXxx.
                    m = Me.DataAdapter.GetType().GetMethod("FillPageBy" + Me.FillMethod.Substring(6))

                    Me.InvokeFillByMethod(Me.FillMethod, Me.DataAdapter, Me.dsOPCINADataSet1, m, 0, Me.PageSize)

                End If


            Else

                If Me.FillMethod = "Fill" Then

                    Me.DataAdapter.Fill(Me.dsOPCINADataSet1)

                Else

                    Dim m As System.Reflection.MethodInfo

                    m = Me.DataAdapter.GetType().GetMethod(Me.FillMethod)

                    Me.InvokeFillByMethod(Me.FillMethod, Me.DataAdapter, Me.dsOPCINADataSet1, m)

                End If

            End If

            Dim mi As New MethodInvoker(AddressOf ResumeBindingPostThread)

            If Me.InvokeRequired Then
                Me.Invoke(mi)
            Else
                ResumeBindingPostThread()
            End If

        Catch oEx As Vallevan.Exception
            If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()

            ShowMessage(oEx.Message)

        End Try

    End Sub

    Private Sub PreFill()

        ' Read before GridLoading is set to True, because CurrentRowIndex returns -1 while
        ' loading and the selection would be lost.
        currentRow = Me.CurrentRowIndex

        Me.SuspendLayout()

        Me.BindingContext(DataView).SuspendBinding()

        Me.BeginUpdate()

    End Sub

    ''' <summary>
    ''' Reverses PreFill in the opposite order: EndUpdate, ResumeBinding, ResumeLayout. Every
    ''' PreFill must be followed by exactly one call here.
    ''' </summary>
    Private Sub ResumeBindingPostThread()

        Me.Cursor = Cursors.Default

        With Me

            ' The count comes from the DataView, so with paging it shows rows loaded so far,
            ' not the total in the database. InvariantCulture keeps the digits free of locale
            ' formatting.
            .Text = "Općine" & " " & ": " & Me.DataView.Count.ToString(System.Globalization.CultureInfo.InvariantCulture) & " " & Me.m_Resources.GetString("Rows")

        End With

        ' Cleared before the active row is restored, so CurrentRowIndex and the scroll handler
        ' see a finished load.
        m_GridLoading = False

        Me.EndUpdate()

        Me.BindingContext(DataView).ResumeBinding()

        Me.ResumeLayout()

        ' currentRow is a list index into the DataView captured in PreFill, so the same
        ' underlying row is reselected after reloading even if sorting or grouping moved it on
        ' screen.
        Me.ActiveRow = Me.Rows.GetRowWithListIndex(currentRow)

        If Not Me.ActiveRow Is Nothing Then

            Me.ActiveRow.Selected = True

        End If

    End Sub

    '''<summary>
    'Return the listindex for the current active row
    '''</summary>
    Public ReadOnly Property CurrentRowIndex() As Integer
        Get

            If GridLoading Then

                ' -1 means no row. ResumeBindingPostThread passes it to GetRowWithListIndex
                ' when nothing was selected.
                Return -1

            Else

                If Not Me.ActiveRow Is Nothing Then

                    Dim row As UltraGridRow = Me.ActiveRow

                    ' Climbs out of child bands but stops below a group-by row, so the index
                    ' returned belongs to a top-level data row of the DataView.
                    Do While Not row.ParentRow Is Nothing AndAlso Not TypeOf row.ParentRow Is UltraGridGroupByRow

                        row = row.ParentRow

                    Loop

                    Return row.ListIndex

                Else

                    Return -1

                End If

            End If

        End Get

    End Property

    '''<summary>
    'Fill the grid with data from the database
    'starting with a 'startRow'
    '''</summary>
    Public Overridable Sub Refill(ByVal startRow As Integer)

        PreFill()

        Me.Cursor = Cursors.WaitCursor

        m_GridLoading = True

        startRowThread = startRow

        ' The page loads on the calling thread, so the bound table changes on the UI thread.
        ' startRowThread is passed in a field because the single state argument
        ' carries the principal.
        ReFillDataThread(System.Threading.Thread.CurrentPrincipal)

    End Sub

    Private Sub ReFillDataThread(ByVal state As Object)

        ' Off the UI thread, Invoke below returns the binding and caption work to the UI thread.
        System.Threading.Thread.CurrentPrincipal = CType(state, System.Security.Principal.IPrincipal)

        Try

            ' Unlike Fill, the dataset is not cleared here, so each page is loaded next to the
            ' rows already held. When FillByPage is False, no data is fetched and only the
            ' grid state is restored.
            If Me.FillByPage Then

                If Me.FillMethod = "Fill" Then

                    Me.DataAdapter.FillPage(Me.dsOPCINADataSet1, startRowThread, Me.PageSize)

                Else

                    Dim m As System.Reflection.MethodInfo

                    ' Substring(6) drops the first six characters, so a FillMethod of the form
                    ' FillByXxx becomes FillPageByXxx.
                    m = Me.DataAdapter.GetType().GetMethod("FillPageBy" + Me.FillMethod.Substring(6))

                    Me.InvokeFillByMethod(Me.FillMethod, Me.DataAdapter, Me.dsOPCINADataSet1, m, startRowThread, Me.PageSize)

                End If

            End If

            Dim mi As New MethodInvoker(AddressOf ResumeBindingPostThread)

            If Me.InvokeRequired Then
                Me.Invoke(mi)
            Else
                ResumeBindingPostThread()
            End If

        Catch oEx As Vallevan.Exception
            If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()

            ShowMessage(oEx.Message)

        End Try

    End Sub

    Private Sub Grid_AfterRowRegionScroll(ByVal sender As Object, ByVal e As RowScrollRegionEventArgs)
        ' Fill grid with new rows as user scrolls down 
        ' if we have not already retrieved all rows
        Dim firstScrollRow As UltraGridRow
        firstScrollRow = Me.ActiveRowScrollRegion.FirstRow

        ' A group-by row's Index is not a position among data rows, so paging is not triggered
        ' while grouped rows head the region.
        If TypeOf firstScrollRow Is UltraGridGroupByRow Then
            Return
        End If

        ' Without this guard, every scroll event during a load would queue another Refill and
        ' advance m_StartRow again, skipping pages.
        If Me.GridLoading Then
            Return
        End If

        Dim lastRowIndex As Integer
        ' Example: first visible row at index 40 with 20 visible rows gives 60; with 60 rows
        ' loaded, 60 < 60 is false and the next page is requested.
        lastRowIndex = firstScrollRow.Index + Me.ActiveRowScrollRegion.VisibleRows.Count

        If lastRowIndex < Me.Rows.Count Then
            Return
        End If

        ' m_StartRow moves one PageSize per page, e.g. 0, 60, 120; Fill resets it to 0.
        Me.m_StartRow = Me.m_StartRow + Me.m_PageSize

        Me.Refill(Me.m_StartRow)

    End Sub

    Private m_FillMethod As String = "Fill"
    Private m_FillByPage As Boolean = False
    Private m_PageSize As Integer = 60
    Private m_StartRow As Integer
    Private m_GridLoading As Boolean
    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance
    Private currentRow As Integer
    Private startRowThread As Integer

End Class


'''<summary>
'Declared ORGDIODataGrid class - Based on ORGDIODataSet DataSet
'''</summary>
Public Class ORGDIODataGrid
    Inherits VallevanDataGrid

    Private dsORGDIODataSet1 As ZalbeNex.ORGDIODataSet

    Private dv1 As System.Data.DataView

    '''<summary>Constructor</summary>
    Public Sub New()
        MyBase.New()

        Me.dsORGDIODataSet1 = New ZalbeNex.ORGDIODataSet

        dv1 = New System.Data.DataView

        dv1.Table = dsORGDIODataSet1.ORGDIO

        Me.DataSource = dv1

        AddHandler AfterRowRegionScroll, AddressOf Grid_AfterRowRegionScroll

    End Sub

    <System.ComponentModel.Category("Vallevan Work With "), System.ComponentModel.Browsable(False)> Public Overridable Property DataSet() As ZalbeNex.ORGDIODataSet
        Get
            Return dsORGDIODataSet1
        End Get
        Set(ByVal Value As ZalbeNex.ORGDIODataSet)
            dsORGDIODataSet1 = Value
            dv1.Table = dsORGDIODataSet1.ORGDIO
        End Set
    End Property

    <System.ComponentModel.Category("Vallevan Work With "), System.ComponentModel.Browsable(False)> Public Overridable ReadOnly Property DataAdapter() As ZalbeNex.IORGDIODataAdapter
        Get
            ' Check if the DataAdapterFactory Provider is set
            ' In this case, if it's not the DataAdapterFactory will set the Provider field to a Shared SimpleDataAdapterFactory instance
            If ZalbeNex.DataAdapterFactory.Provider Is Nothing Then
                ZalbeNex.DataAdapterFactory.Provider = New ZalbeNex.SimpleDataAdapterFactory
            End If
            If ZalbeNex.DataAdapterFactory.Provider IsNot Nothing Then
                Return ZalbeNex.DataAdapterFactory.GetORGDIODataAdapter()
            Else
                Return Nothing
            End If
        End Get
    End Property

    '''<summary>
    'Returns the DataView that underlies the UltraDatagrid 
    'It can be used for managing the Datasource in RunTime
    '''</summary>
    <System.ComponentModel.Category("Vallevan Work With "), System.ComponentModel.Browsable(False)> Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            Return dv1
        End Get
    End Property

    '''<summary>
    'Gets/Sets the boolean property that determines if the VallevanDataGrid will be filled by page or all rows
    '''</summary>
    <System.ComponentModel.Category("Vallevan Work With "), System.ComponentModel.DefaultValue(False)> Public Overridable Property FillByPage() As Boolean
        Get
            Return m_FillByPage
        End Get
        Set(ByVal Value As Boolean)
            m_FillByPage = Value
        End Set
    End Property

    '''<summary>
    'Gets/Sets the int property that determines the maximum rows number that will be processed
    '''</summary>
    <System.ComponentModel.Category("Vallevan Work With "), System.ComponentModel.DefaultValue(60)> Public Overridable Property PageSize() As Integer
        Get
            Return m_PageSize
        End Get
        Set(ByVal Value As Integer)
            m_PageSize = Value
        End Set
    End Property

    '''<summary>
    'Boolean value that returns True if the grid is filling data from the database
    '''</summary>
    <System.ComponentModel.Browsable(False), System.ComponentModel.DefaultValue(False)> Public Overridable ReadOnly Property GridLoading() As Boolean
        Get
            Return m_GridLoading
        End Get
    End Property

    <System.ComponentModel.Category("Vallevan Work With "), System.ComponentModel.DefaultValue("Fill"), System.ComponentModel.TypeConverter(GetType(VallevanDataGrid.FillMethodsConverter))> Public Overridable Property FillMethod() As String
        Get
            Return m_FillMethod
        End Get
        Set(ByVal value As String)
            m_FillMethod = value
        End Set
    End Property

    '''<summary />
    Protected Overrides Sub InitLayout()

        MyBase.InitLayout()

        If Not (Me.DesignMode) Then
            Me.MyLoadData()
        End If

    End Sub
    '''<summary>
    'Load the grid unbound
    '''</summary>
    Public Overridable Sub MyLoadData()

        If FillAtStartup Then
            Fill()
        End If

    End Sub

    '''<summary>
    'Fill data for the VallevanDataGrid
    '''</summary>
    Public Overridable Sub Fill()

        ' PreFill runs before Clear so the selected row's index is captured first.
        PreFill()

        Me.dsORGDIODataSet1.Clear()

        m_StartRow = 0

        Me.Cursor = Cursors.WaitCursor

        m_GridLoading = True

        ' Loads synchronously, as FillByPage and FillMethod say.
        FillDataThread(System.Threading.Thread.CurrentPrincipal)

    End Sub

    Private Sub FillDataThread(ByVal state As Object)

        System.Threading.Thread.CurrentPrincipal = CType(state, System.Security.Principal.IPrincipal)

        Try

            If Me.FillByPage Then

                If Me.FillMethod = "Fill" Then

                    Me.DataAdapter.FillPage(Me.dsORGDIODataSet1, 0, Me.PageSize)

                Else

                    Dim m As System.Reflection.MethodInfo

                    m = Me.DataAdapter.GetType().GetMethod("FillPageBy" + Me.FillMethod.Substring(6))

                    Me.InvokeFillByMethod(Me.FillMethod, Me.DataAdapter, Me.dsORGDIODataSet1, m, 0, Me.PageSize)

                End If


            Else

                If Me.FillMethod = "Fill" Then

                    Me.DataAdapter.Fill(Me.dsORGDIODataSet1)

                Else

                    Dim m As System.Reflection.MethodInfo

                    m = Me.DataAdapter.GetType().GetMethod(Me.FillMethod)

                    Me.InvokeFillByMethod(Me.FillMethod, Me.DataAdapter, Me.dsORGDIODataSet1, m)

                End If

            End If

            Dim mi As New MethodInvoker(AddressOf ResumeBindingPostThread)

            If Me.InvokeRequired Then
                Me.Invoke(mi)
            Else
                ResumeBindingPostThread()
            End If

        Catch oEx As Vallevan.Exception
            If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()

            ShowMessage(oEx.Message)

        End Try

    End Sub

    Private Sub PreFill()

        ' Taken before GridLoading is set to True, because CurrentRowIndex returns -1 during a
        ' load.
        currentRow = Me.CurrentRowIndex

        Me.SuspendLayout()

        Me.BindingContext(DataView).SuspendBinding()

        Me.BeginUpdate()

    End Sub

    ''' <summary>
    ''' Undoes PreFill in reverse order. Each PreFill needs exactly one call here.
    ''' </summary>
    Private Sub ResumeBindingPostThread()

        Me.Cursor = Cursors.Default

        With Me

            ' The count reflects rows loaded so far when paging.
            .Text = "Organizacijske jedinice" & " : " & Me.DataView.Count.ToString(System.Globalization.CultureInfo.InvariantCulture) & " " & Me.m_Resources.GetString("Rows")

        End With

        m_GridLoading = False

        Me.EndUpdate()

        Me.BindingContext(DataView).ResumeBinding()

        Me.ResumeLayout()

        ' Reselects the same DataView row captured in PreFill, even if it moved on screen.
        Me.ActiveRow = Me.Rows.GetRowWithListIndex(currentRow)

        If Not Me.ActiveRow Is Nothing Then

            Me.ActiveRow.Selected = True

        End If

    End Sub

    '''<summary>
    'Return the listindex for the current active row
    '''</summary>
    Public ReadOnly Property CurrentRowIndex() As Integer
        Get

            If GridLoading Then

                Return -1

            Else

                If Not Me.ActiveRow Is Nothing Then

                    Dim row As UltraGridRow = Me.ActiveRow

                    ' Stops below a group-by row so the index refers to a top-level data row.
                    Do While Not row.ParentRow Is Nothing AndAlso Not TypeOf row.ParentRow Is UltraGridGroupByRow

                        row = row.ParentRow

                    Loop

                    Return row.ListIndex

                Else

                    Return -1

                End If

            End If

        End Get

    End Property

    '''<summary>
    'Fill the grid with data from the database
    'starting with a 'startRow'
    '''</summary>
    Public Overridable Sub Refill(ByVal startRow As Integer)

        PreFill()

        Me.Cursor = Cursors.WaitCursor

        m_GridLoading = True

        startRowThread = startRow

        ' Same as OPCINADataGrid.Refill: the page loads on the calling thread.
        ReFillDataThread(System.Threading.Thread.CurrentPrincipal)

    End Sub

    Private Sub ReFillDataThread(ByVal state As Object)

        System.Threading.Thread.CurrentPrincipal = CType(state, System.Security.Principal.IPrincipal)

        Try

            ' The dataset is not cleared, so the page is added to the loaded rows. When
            ' FillByPage is False, only the grid state is restored.
            If Me.FillByPage Then

                If Me.FillMethod = "Fill" Then

                    Me.DataAdapter.FillPage(Me.dsORGDIODataSet1, startRowThread, Me.PageSize)

                Else

                    Dim m As System.Reflection.MethodInfo

                    ' FillByXxx becomes FillPageByXxx by dropping the first six characters.
                    m = Me.DataAdapter.GetType().GetMethod("FillPageBy" + Me.FillMethod.Substring(6))

                    Me.InvokeFillByMethod(Me.FillMethod, Me.DataAdapter, Me.dsORGDIODataSet1, m, startRowThread, Me.PageSize)

                End If

            End If

            Dim mi As New MethodInvoker(AddressOf ResumeBindingPostThread)

            If Me.InvokeRequired Then
                Me.Invoke(mi)
            Else
                ResumeBindingPostThread()
            End If

        Catch oEx As Vallevan.Exception
            If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()

            ShowMessage(oEx.Message)

        End Try

    End Sub

    Private Sub Grid_AfterRowRegionScroll(ByVal sender As Object, ByVal e As RowScrollRegionEventArgs)
        ' Fill grid with new rows as user scrolls down 
        ' if we have not already retrieved all rows
        Dim firstScrollRow As UltraGridRow
        firstScrollRow = Me.ActiveRowScrollRegion.FirstRow

        If TypeOf firstScrollRow Is UltraGridGroupByRow Then
            Return
        End If

        ' Prevents queueing a second Refill and skipping a page while one load is running.
        If Me.GridLoading Then
            Return
        End If

        Dim lastRowIndex As Integer
        ' Example: 40 + 20 visible = 60; with 60 rows loaded the next page starts at
        ' m_StartRow + PageSize.
        lastRowIndex = firstScrollRow.Index + Me.ActiveRowScrollRegion.VisibleRows.Count

        If lastRowIndex < Me.Rows.Count Then
            Return
        End If

        Me.m_StartRow = Me.m_StartRow + Me.m_PageSize

        Me.Refill(Me.m_StartRow)

    End Sub

    Private m_FillMethod As String = "Fill"
    Private m_FillByPage As Boolean = False
    Private m_PageSize As Integer = 60
    Private m_StartRow As Integer
    Private m_GridLoading As Boolean
    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance
    Private currentRow As Integer
    Private startRowThread As Integer

End Class
