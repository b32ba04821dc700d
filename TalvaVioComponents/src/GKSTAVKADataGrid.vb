' Two WinForms grids built on VallevanDataGrid each own a typed data set and show one of its
' tables through a DataView bound as DataSource, loading it with an adapter obtained from
' NorveLio.DataAdapterFactory. Every load runs in the same order. PreFill records the selected row
' and suspends layout, binding and drawing. Then the adapter is called either for the whole table
' or for one page. Then ResumeBindingPostThread undoes the suspension, updates the caption and
' reselects the row. Fill clears the data set and starts at row 0, and when FillByPage is set,
' scrolling to the end of the loaded rows calls Refill for the next page. The m_GridLoading flag,
' set for the length of each load, stops both row capture and scroll paging until the load ends.
Imports System.ComponentModel

''' <summary>
''' Grid over the GKSTAVKA table: FillMethod chooses between a full load and the FillBy variants
''' named in the constructor, and FillByPage with PageSize turns on page-at-a-time loading.
''' </summary>
Public Class GKSTAVKADataGrid
    Inherits VallevanDataGrid

    ''' <summary>
    ''' Can be replaced through the DataSet property; Fill, Refill and the scroll check always use
    ''' whichever instance the field holds at that moment.
    ''' </summary>
    Private dsGKSTAVKADataSet1 As NorveLio.GKSTAVKADataSet
    ''' <summary>
    ''' Created once in the constructor and kept for the grid's life; the DataSet setter only
    ''' repoints its Table, so DataSource stays bound to this same view.
    ''' </summary>
    Private dv1 As DataView

    Sub New()

        dsGKSTAVKADataSet1 = New NorveLio.GKSTAVKADataSet
        dv1 = New DataView()
        dv1.Table = dsGKSTAVKADataSet1.GKSTAVKA
        ' Binding the view rather than the table means the caption count and the BindingContext
        ' entry suspended in PreFill both refer to this DataView.
        DataSource = dv1

        ' Each name other than Fill starts with FillBy, which the load code relies on: for a paged
        ' load it drops the first six characters and prefixes FillPageBy, so FillByGODINA becomes
        ' FillPageByGODINA, and for a whole load it looks the name up unchanged.
        VallevanDataGrid.myFillMethods = New System.ComponentModel.TypeConverter.StandardValuesCollection(New String() {"Fill", "FillByGODINA", "FillByGODINAIDDOKUMENT", "FillByGODINAIDDOKUMENTBROJDOKUMENTA", "FillByBROJSTAVKE", "FillByIDDOKUMENT", "FillByIDDOKUMENTBROJDOKUMENTA", "FillByIDORGJED", "FillByIDKONTO", "FillByIDMJESTOTROSKA", "FillByIDPARTNER"})
        ' Paging is driven only from this scroll event; without this handler a load with
        ' FillByPage set would bring in just the first page.
        AddHandler AfterRowRegionScroll, AddressOf Grid_AfterRowRegionScroll
    End Sub
#Region "Public Properties"

    <Browsable(False), Category("Vallevan Work With ")> _
    Public Overridable Property DataSet() As NorveLio.GKSTAVKADataSet
        Get
            Return Me.dsGKSTAVKADataSet1
        End Get
        Set(ByVal Value As NorveLio.GKSTAVKADataSet)
            Me.dsGKSTAVKADataSet1 = Value
            ' When Value is Nothing the field is set to Nothing but the view keeps the table it
            ' already had.
            If Not Value Is Nothing Then Me.dv1.Table = Value.GKSTAVKA
        End Set
    End Property

    <Browsable(False), Category("Vallevan Work With ")> _
    Public Overridable ReadOnly Property DataAdapter() As NorveLio.IGKSTAVKADataAdapter
        Get
            ' A provider already assigned elsewhere is kept; SimpleDataAdapterFactory is installed
            ' only when none exists, and the adapter is then requested from the factory on every
            ' get.
            If (NorveLio.DataAdapterFactory.Provider Is Nothing) Then
                NorveLio.DataAdapterFactory.Provider = New NorveLio.SimpleDataAdapterFactory
            End If
            If Not (NorveLio.DataAdapterFactory.Provider Is Nothing) Then
                Return NorveLio.DataAdapterFactory.GetGKSTAVKADataAdapter()
            End If
            Return Nothing
        End Get
    End Property

    <Browsable(False), Category("Vallevan Work With ")> _
    Public Overridable ReadOnly Property DataView() As DataView
        Get
            Return Me.dv1
        End Get
    End Property

    ''' <summary>
    ''' Read at the start of each load, so changing it between a Fill and a later scroll-triggered
    ''' Refill changes which adapter calls that Refill makes.
    ''' </summary>
    <Category("Vallevan Work With "), DefaultValue(False)> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return Me.m_FillByPage
        End Get
        Set(ByVal Value As Boolean)
            Me.m_FillByPage = Value
        End Set
    End Property

    ''' <summary>
    ''' Rows requested per page, and also the step the scroll handler adds to m_StartRow and the
    ''' threshold it uses to decide whether another page is worth requesting.
    ''' </summary>
    <Category("Vallevan Work With "), DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        Get
            Return Me.m_PageSize
        End Get
        Set(ByVal Value As Integer)
            Me.m_PageSize = Value
        End Set
    End Property

    ''' <summary>
    ''' True from the moment Fill or Refill begins until ResumeBindingPostThread finishes;
    ''' CurrentRowIndex and the scroll handler both return early while it is set.
    ''' </summary>
    <Browsable(False), DefaultValue(False)> _
   Public Overridable ReadOnly Property GridLoading() As Boolean
        Get
            Return m_GridLoading
        End Get
    End Property


    ''' <summary>
    ''' Compared with the exact string Fill; any other value is resolved by reflection on the
    ''' adapter's runtime type, and a name that matches no public method leaves the MethodInfo
    ''' passed on to InvokeFillByMethod as Nothing.
    ''' </summary>
    <Category("Vallevan Work With "), TypeConverter(GetType(VallevanDataGrid.FillMethodsConverter)), DefaultValue("Fill")> _
    Overridable Property FillMethod() As String
        Get
            Return Me.m_FillMethod
        End Get
        Set(ByVal Value As String)
            Me.m_FillMethod = Value
        End Set
    End Property

    ''' <summary>
    ''' Each of these properties is named as a FillMethod value followed by one of that method's
    ''' parameter names, for example FillByGODINAIDDOKUMENT plus IDDOKUMENT below; the getters and
    ''' setters only store the value.
    ''' </summary>
    <Category("Vallevan Work With ")> _
    Public Overridable Property FillByGODINAGODINA() As String
        Get
            Return m_FillByGODINAGODINA
        End Get
        Set(ByVal Value As String)
            m_FillByGODINAGODINA = Value
        End Set
    End Property

    <Category("Vallevan Work With ")> _
    Public Overridable Property FillByGODINAIDDOKUMENTGODINA() As String
        Get
            Return m_FillByGODINAIDDOKUMENTGODINA
        End Get
        Set(ByVal Value As String)
            m_FillByGODINAIDDOKUMENTGODINA = Value
        End Set
    End Property

    <Category("Vallevan Work With ")> _
    Public Overridable Property FillByGODINAIDDOKUMENTIDDOKUMENT() As Integer
        Get
            Return m_FillByGODINAIDDOKUMENTIDDOKUMENT
        End Get
        Set(ByVal Value As Integer)
            m_FillByGODINAIDDOKUMENTIDDOKUMENT = Value
        End Set
    End Property

    <Category("Vallevan Work With ")> _
    Public Overridable Property FillByGODINAIDDOKUMENTBROJDOKUMENTAGODINA() As String
        Get
            Return m_FillByGODINAIDDOKUMENTBROJDOKUMENTAGODINA
        End Get
        Set(ByVal Value As String)
            m_FillByGODINAIDDOKUMENTBROJDOKUMENTAGODINA = Value
        End Set
    End Property

    <Category("Vallevan Work With ")> _
    Public Overridable Property FillByGODINAIDDOKUMENTBROJDOKUMENTAIDDOKUMENT() As Integer
        Get
            Return m_FillByGODINAIDDOKUMENTBROJDOKUMENTAIDDOKUMENT
        End Get
        Set(ByVal Value As Integer)
            m_FillByGODINAIDDOKUMENTBROJDOKUMENTAIDDOKUMENT = Value
        End Set
    End Property

    <Category("Vallevan Work With ")> _
    Public Overridable Property FillByGODINAIDDOKUMENTBROJDOKUMENTABROJDOKUMENTA() As Integer
        Get
            Return m_FillByGODINAIDDOKUMENTBROJDOKUMENTABROJDOKUMENTA
        End Get
        Set(ByVal Value As Integer)
            m_FillByGODINAIDDOKUMENTBROJDOKUMENTABROJDOKUMENTA = Value
        End Set
    End Property

    <Category("Vallevan Work With ")> _
    Public Overridable Property FillByBROJSTAVKEBROJSTAVKE() As Integer
        Get
            Return m_FillByBROJSTAVKEBROJSTAVKE
        End Get
        Set(ByVal Value As Integer)
            m_FillByBROJSTAVKEBROJSTAVKE = Value
        End Set
    End Property

    <Category("Vallevan Work With ")> _
    Public Overridable Property FillByIDDOKUMENTIDDOKUMENT() As Integer
        Get
            Return m_FillByIDDOKUMENTIDDOKUMENT
        End Get
        Set(ByVal Value As Integer)
            m_FillByIDDOKUMENTIDDOKUMENT = Value
        End Set
    End Property

    <Category("Vallevan Work With ")> _
    Public Overridable Property FillByIDDOKUMENTBROJDOKUMENTAIDDOKUMENT() As Integer
        Get
            Return m_FillByIDDOKUMENTBROJDOKUMENTAIDDOKUMENT
        End Get
        Set(ByVal Value As Integer)
            m_FillByIDDOKUMENTBROJDOKUMENTAIDDOKUMENT = Value
        End Set
    End Property

    <Category("Vallevan Work With ")> _
    Public Overridable Property FillByIDDOKUMENTBROJDOKUMENTABROJDOKUMENTA() As Integer
        Get
            Return m_FillByIDDOKUMENTBROJDOKUMENTABROJDOKUMENTA
        End Get
        Set(ByVal Value As Integer)
            m_FillByIDDOKUMENTBROJDOKUMENTABROJDOKUMENTA = Value
        End Set
    End Property

    <Category("Vallevan Work With ")> _
    Public Overridable Property FillByIDORGJEDIDORGJED() As Integer
        Get
            Return m_FillByIDORGJEDIDORGJED
        End Get
        Set(ByVal Value As Integer)
            m_FillByIDORGJEDIDORGJED = Value
        End Set
    End Property

    <Category("Vallevan Work With ")> _
    Public Overridable Property FillByIDKONTOIDKONTO() As String
        Get
            Return m_FillByIDKONTOIDKONTO
        End Get
        Set(ByVal Value As String)
            m_FillByIDKONTOIDKONTO = Value
        End Set
    End Property

    <Category("Vallevan Work With ")> _
    Public Overridable Property FillByIDMJESTOTROSKAIDMJESTOTROSKA() As Integer
        Get
            Return m_FillByIDMJESTOTROSKAIDMJESTOTROSKA
        End Get
        Set(ByVal Value As Integer)
            m_FillByIDMJESTOTROSKAIDMJESTOTROSKA = Value
        End Set
    End Property

    <Category("Vallevan Work With ")> _
    Public Overridable Property FillByIDPARTNERIDPARTNER() As Integer
        Get
            Return m_FillByIDPARTNERIDPARTNER
        End Get
        Set(ByVal Value As Integer)
            m_FillByIDPARTNERIDPARTNER = Value
        End Set
    End Property

#End Region

#Region "Public Methods"

    ''' <summary>
    ''' Loading is skipped in the designer, so placing the grid on a form at design time never
    ''' reaches the data adapter.
    ''' </summary>
    Protected Overrides Sub InitLayout()
        MyBase.InitLayout()
        If Not Me.DesignMode Then
            MyLoadData()
        End If
    End Sub

    Public Overridable Sub MyLoadData()
        ' FillAtStartup is inherited; when it is False nothing is loaded until a caller invokes
        ' Fill.
        If FillAtStartup Then
            Fill()
        End If
    End Sub

    ''' <summary>
    ''' This loads synchronously on the calling thread, as FillMethod and FillByPage say. It clears
    ''' the data set and resets paging to row 0, so the next scroll-triggered page starts again
    ''' after the first PageSize rows.
    ''' </summary>
    Public Overridable Sub Fill()
        ' PreFill has to run before m_GridLoading is set, because CurrentRowIndex returns -1 while
        ' the flag is True and the selected row would not be recorded.
        PreFill()

        ' Clearing empties every table of the data set, so no rows from earlier pages survive a
        ' new Fill.
        Me.dsGKSTAVKADataSet1.Clear()
        m_StartRow = 0
        ' The wait cursor set here is reset in ResumeBindingPostThread, which runs on both the
        ' success path and the handled-error path.
        Cursor = Cursors.WaitCursor
        m_GridLoading = True
        FillDataThread(System.Threading.Thread.CurrentPrincipal)
    End Sub

    Private Sub FillDataThread(ByVal state As Object)

        ' This runs on the thread that calls Fill; the principal passed by the caller is set
        ' before any data access.
        System.Threading.Thread.CurrentPrincipal = CType(state, System.Security.Principal.IPrincipal)

        Try
            If FillByPage Then
                If Me.FillMethod = "Fill" Then
                    ' First page: start row 0 and PageSize rows; later pages come from
                    ' ReFillDataThread, using the start row the scroll handler computed.
                    DataAdapter.FillPage(Me.dsGKSTAVKADataSet1, 0, PageSize)
                Else
                    ' For FillByIDKONTO, Substring(6) yields IDKONTO and the method looked up is
                    ' FillPageByIDKONTO; the start row and page size are passed on with it.
                    Dim m As System.Reflection.MethodInfo = Me.DataAdapter.GetType().GetMethod("FillPageBy" + Me.FillMethod.Substring(6))
                    InvokeFillByMethod(Me.FillMethod, Me.DataAdapter, Me.dsGKSTAVKADataSet1, m, 0, PageSize)
                End If
            Else
                If FillMethod = "Fill" Then
                    Me.DataAdapter.Fill(Me.dsGKSTAVKADataSet1)
                Else
                    ' Without paging the adapter method is looked up under the FillMethod name
                    ' itself, such as FillByIDPARTNER.
                    Dim m As System.Reflection.MethodInfo = Me.DataAdapter.GetType().GetMethod(Me.FillMethod)
                    InvokeFillByMethod(Me.FillMethod, Me.DataAdapter, Me.dsGKSTAVKADataSet1, m)
                End If
            End If

            Dim post As New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)

            ' Fill calls this on the UI thread, so InvokeRequired is False there and the restore
            ' runs directly.
            If Me.InvokeRequired = True Then
                Me.Invoke(post)
            Else
                ResumeBindingPostThread()
            End If
        Catch ex As Vallevan.Exception
            ' Only Vallevan.Exception is handled. The grid state, meaning cursor, binding, layout
            ' and the loading flag, is restored before the message is shown.
            If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()
            Me.ShowMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' List index of the row that was selected before the load. PreFill records it and
    ''' ResumeBindingPostThread reselects it. It is -1 when no row was active.
    ''' </summary>
    Dim currentRow As Integer

    ''' <summary>
    ''' Suspends layout, then the view's binding manager, then grid drawing; ResumeBindingPostThread
    ''' undoes them in the reverse order.
    ''' </summary>
    Private Sub PreFill()
        currentRow = CurrentRowIndex
        Me.SuspendLayout()
        Me.BindingContext.Item(DataView).SuspendBinding()
        Me.BeginUpdate()
    End Sub

    ''' <summary>
    ''' This undoes PreFill and must run on the UI thread, which is why loads off that
    ''' thread marshal to it with Invoke. Clearing m_GridLoading here is what lets scrolling request
    ''' the next page again.
    ''' </summary>
    Private Sub ResumeBindingPostThread()
        Cursor = Cursors.Default
        ' The count comes from the view, so any filter on the DataView is reflected rather than
        ' the raw table size; the number is formatted with the invariant culture.
        Me.Text = "GKSTAVKA : " + Me.DataView.Count.ToString(System.Globalization.CultureInfo.InvariantCulture) + " " + m_Resources.GetString("Rows")
        m_GridLoading = False
        Me.EndUpdate()
        Me.BindingContext.Item(Me.DataView).ResumeBinding()
        Me.ResumeLayout()
        ' Reselects by the list index recorded in PreFill; after a Fill that clears and reloads,
        ' that index may now hold a different record.
        Me.ActiveRow = Me.Rows.GetRowWithListIndex(currentRow)
        If Not Me.ActiveRow Is Nothing Then
            Me.ActiveRow.Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Returns the ListIndex of the active row's topmost ancestor that is not under a group-by row,
    ''' so for a child-band row the owning parent's position in the bound list is returned; -1 while
    ''' loading or with no active row.
    ''' </summary>
    Public ReadOnly Property CurrentRowIndex() As Integer
        Get
            If GridLoading Then Return -1
            If Not ActiveRow Is Nothing Then
                Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = ActiveRow
                ' For a child row C whose parent P sits under a group-by row G, the loop moves
                ' from C to P, stops because P's parent is G, and returns P's ListIndex.
                While Not row.ParentRow Is Nothing AndAlso Not TypeOf row.ParentRow Is Infragistics.Win.UltraWinGrid.UltraGridGroupByRow
                    row = row.ParentRow
                End While
                Return row.ListIndex
            End If
            Return -1
        End Get
    End Property

    ''' <summary>
    ''' Unlike Fill, this does not clear the data set or reset m_StartRow, so the rows already
    ''' loaded stay in the table.
    ''' </summary>
    Public Overridable Sub Refill(ByVal startRow As Integer)
        PreFill()
        Cursor = Cursors.WaitCursor
        m_GridLoading = True

        ' The start row is passed to ReFillDataThread through this field, not through the
        ' state, because the state carries the principal. Only one refill runs at a time,
        ' because the scroll handler exits while GridLoading is True.
        startRowThread = startRow
        ' The page loads on the calling thread, so the bound table changes on the UI thread.
        ReFillDataThread(System.Threading.Thread.CurrentPrincipal)
    End Sub

    Dim startRowThread As Integer

    ''' <summary>
    ''' Only the paged branch loads anything here; with FillByPage False the method just restores
    ''' the grid and the data is left unchanged.
    ''' </summary>
    Private Sub ReFillDataThread(ByVal state As Object)

        System.Threading.Thread.CurrentPrincipal = CType(state, System.Security.Principal.IPrincipal)

        Try
            If FillByPage Then
                If Me.FillMethod = "Fill" Then
                    ' startRowThread was set by Refill just before this call: with PageSize 60 the
                    ' second page starts at row 60 and the third at 120.
                    DataAdapter.FillPage(Me.dsGKSTAVKADataSet1, startRowThread, Me.PageSize)
                Else
                    Dim m As System.Reflection.MethodInfo = Me.DataAdapter.GetType.GetMethod("FillPageBy" + Me.FillMethod.Substring(6))
                    InvokeFillByMethod(Me.FillMethod, Me.DataAdapter, Me.dsGKSTAVKADataSet1, m, startRowThread, Me.PageSize)
                End If
            End If

            Dim post As New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)

            If Me.InvokeRequired = True Then
                Me.Invoke(post)
            Else
                ResumeBindingPostThread()
            End If
        Catch ex As Vallevan.Exception
            If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()
            Me.ShowMessage(ex.Message)
        End Try
    End Sub

#End Region

#Region "Private Methods"

    ''' <summary>
    ''' Requests the next page when scrolling brings the last loaded grid row into view.
    ''' </summary>
    Private Sub Grid_AfterRowRegionScroll(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.RowScrollRegionEventArgs)
        Dim FirstVisibleRow As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.ActiveRowScrollRegion.FirstRow
        ' When the first visible row is a group-by row, the index arithmetic below is not applied
        ' and no page is requested.
        If TypeOf FirstVisibleRow Is Infragistics.Win.UltraWinGrid.UltraGridGroupByRow Then Exit Sub
        ' Refill sets m_GridLoading before it loads, so scrolling during a load never
        ' requests a second page.
        If GridLoading Then Exit Sub

        ' With PageSize 60 and m_StartRow 0 the table holds 60 rows; if the first visible row has
        ' index 45 and 15 rows are visible, then 45 + 15 >= 60 and 60 >= 0 + 60, so Refill(60)
        ' runs. Had the first page returned only 42 rows, 42 >= 60 fails and paging stops there.
        If FirstVisibleRow.Index + Me.ActiveRowScrollRegion.VisibleRows.Count >= Rows.Count AndAlso Me.dsGKSTAVKADataSet1.GKSTAVKA.Rows.Count >= m_StartRow + m_PageSize Then
            ' m_StartRow advances before Refill runs, and Fill is the only place it goes back to
            ' 0.
            m_StartRow += m_PageSize
            Me.Refill(m_StartRow)
        End If
    End Sub

#End Region

#Region "Private fields"

    ''' <summary>
    ''' With the default Fill, a load reads the whole table, or only its plain first page when
    ''' FillByPage is set, until another name is chosen.
    ''' </summary>
    Private m_FillMethod As String = "Fill"
    Private m_FillByGODINAGODINA As String
    Private m_FillByGODINAIDDOKUMENTGODINA As String
    Private m_FillByGODINAIDDOKUMENTIDDOKUMENT As Integer
    Private m_FillByGODINAIDDOKUMENTBROJDOKUMENTAGODINA As String
    Private m_FillByGODINAIDDOKUMENTBROJDOKUMENTAIDDOKUMENT As Integer
    Private m_FillByGODINAIDDOKUMENTBROJDOKUMENTABROJDOKUMENTA As Integer
    Private m_FillByBROJSTAVKEBROJSTAVKE As Integer
    Private m_FillByIDDOKUMENTIDDOKUMENT As Integer
    Private m_FillByIDDOKUMENTBROJDOKUMENTAIDDOKUMENT As Integer
    Private m_FillByIDDOKUMENTBROJDOKUMENTABROJDOKUMENTA As Integer
    Private m_FillByIDORGJEDIDORGJED As Integer
    Private m_FillByIDKONTOIDKONTO As String
    Private m_FillByIDMJESTOTROSKAIDMJESTOTROSKA As Integer
    Private m_FillByIDPARTNERIDPARTNER As Integer
    ''' <summary>
    ''' These defaults match the DefaultValue attributes on FillByPage and PageSize, so the designer
    ''' does not serialize them while they are unchanged.
    ''' </summary>
    Private m_FillByPage As Boolean = False
    Private m_PageSize As Integer = 60

    ''' <summary>
    ''' Start row of the most recently requested page; the scroll check compares the table's row
    ''' count with this value plus m_PageSize.
    ''' </summary>
    Private m_StartRow As Integer
    Private m_GridLoading As Boolean
    ''' <summary>
    ''' Supplies the localized word appended after the row count in the caption.
    ''' </summary>
    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance

#End Region

End Class

''' <summary>
''' Grid over the INSTALACIJA table, running the same load, paging and reselection sequence as
''' GKSTAVKADataGrid with its own data set, caption and fill method names.
''' </summary>
Public Class INSTALACIJADataGrid
    Inherits VallevanDataGrid

    Private dsINSTALACIJADataSet1 As NorveLio.INSTALACIJADataSet
    Private dv1 As DataView

    Sub New()

        dsINSTALACIJADataSet1 = New NorveLio.INSTALACIJADataSet
        dv1 = New DataView()
        dv1.Table = dsINSTALACIJADataSet1.INSTALACIJA
        DataSource = dv1

        ' These names follow the same FillBy rule, so a paged load with
        ' FillByTKODOBIVAPAUSALIDDJELATNIK looks up FillPageByTKODOBIVAPAUSALIDDJELATNIK on the
        ' adapter.
        VallevanDataGrid.myFillMethods = New System.ComponentModel.TypeConverter.StandardValuesCollection(New String() {"Fill", "FillByPARTNERZADUZENJEIDPARTNER", "FillByPROIZVODZADUZENJEIDPROIZVOD", "FillByTKODOBIVAPAUSALIDDJELATNIK", "FillByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNER"})
        AddHandler AfterRowRegionScroll, AddressOf Grid_AfterRowRegionScroll
    End Sub
#Region "Public Properties"

    <Category("Vallevan Work With "), Browsable(False)> _
    Public Overridable Property DataSet() As NorveLio.INSTALACIJADataSet
        Get
            Return Me.dsINSTALACIJADataSet1
        End Get
        Set(ByVal Value As NorveLio.INSTALACIJADataSet)
            Me.dsINSTALACIJADataSet1 = Value
            ' When Value is Nothing the view keeps its current table.
            If Not Value Is Nothing Then Me.dv1.Table = Value.INSTALACIJA
        End Set
    End Property

    <Category("Vallevan Work With "), Browsable(False)> _
    Public Overridable ReadOnly Property DataAdapter() As NorveLio.IINSTALACIJADataAdapter
        Get
            ' If no provider has been set, SimpleDataAdapterFactory is installed; a provider
            ' assigned elsewhere is left in place.
            If (NorveLio.DataAdapterFactory.Provider Is Nothing) Then
                NorveLio.DataAdapterFactory.Provider = New NorveLio.SimpleDataAdapterFactory
            End If
            If Not (NorveLio.DataAdapterFactory.Provider Is Nothing) Then
                Return NorveLio.DataAdapterFactory.GetINSTALACIJADataAdapter()
            End If
            Return Nothing
        End Get
    End Property

    <Category("Vallevan Work With "), Browsable(False)> _
    Public Overridable ReadOnly Property DataView() As DataView
        Get
            Return Me.dv1
        End Get
    End Property

    <Category("Vallevan Work With "), DefaultValue(False)> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return Me.m_FillByPage
        End Get
        Set(ByVal Value As Boolean)
            Me.m_FillByPage = Value
        End Set
    End Property

    <Category("Vallevan Work With "), DefaultValue(60)> _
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
            Return m_GridLoading
        End Get
    End Property


    <Category("Vallevan Work With "), TypeConverter(GetType(VallevanDataGrid.FillMethodsConverter)), DefaultValue("Fill")> _
    Overridable Property FillMethod() As String
        Get
            Return Me.m_FillMethod
        End Get
        Set(ByVal Value As String)
            Me.m_FillMethod = Value
        End Set
    End Property

    ''' <summary>
    ''' Named as a FillMethod value followed by its parameter name; the two-parameter method
    ''' FillByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNER has one property per parameter
    ''' further down.
    ''' </summary>
    <Category("Vallevan Work With ")> _
    Public Overridable Property FillByPARTNERZADUZENJEIDPARTNERPARTNERZADUZENJEIDPARTNER() As Integer
        Get
            Return m_FillByPARTNERZADUZENJEIDPARTNERPARTNERZADUZENJEIDPARTNER
        End Get
        Set(ByVal Value As Integer)
            m_FillByPARTNERZADUZENJEIDPARTNERPARTNERZADUZENJEIDPARTNER = Value
        End Set
    End Property

    <Category("Vallevan Work With ")> _
    Public Overridable Property FillByPROIZVODZADUZENJEIDPROIZVODPROIZVODZADUZENJEIDPROIZVOD() As Integer
        Get
            Return m_FillByPROIZVODZADUZENJEIDPROIZVODPROIZVODZADUZENJEIDPROIZVOD
        End Get
        Set(ByVal Value As Integer)
            m_FillByPROIZVODZADUZENJEIDPROIZVODPROIZVODZADUZENJEIDPROIZVOD = Value
        End Set
    End Property

    <Category("Vallevan Work With ")> _
    Public Overridable Property FillByTKODOBIVAPAUSALIDDJELATNIKTKODOBIVAPAUSALIDDJELATNIK() As Integer
        Get
            Return m_FillByTKODOBIVAPAUSALIDDJELATNIKTKODOBIVAPAUSALIDDJELATNIK
        End Get
        Set(ByVal Value As Integer)
            m_FillByTKODOBIVAPAUSALIDDJELATNIKTKODOBIVAPAUSALIDDJELATNIK = Value
        End Set
    End Property

    <Category("Vallevan Work With ")> _
    Public Overridable Property FillByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNERTKODOBIVAPAUSALIDDJELATNIK() As Integer
        Get
            Return m_FillByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNERTKODOBIVAPAUSALIDDJELATNIK
        End Get
        Set(ByVal Value As Integer)
            m_FillByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNERTKODOBIVAPAUSALIDDJELATNIK = Value
        End Set
    End Property

    <Category("Vallevan Work With ")> _
    Public Overridable Property FillByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNERPARTNERZADUZENJEIDPARTNER() As Integer
        Get
            Return m_FillByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNERPARTNERZADUZENJEIDPARTNER
        End Get
        Set(ByVal Value As Integer)
            m_FillByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNERPARTNERZADUZENJEIDPARTNER = Value
        End Set
    End Property

#End Region

#Region "Public Methods"

    Protected Overrides Sub InitLayout()
        MyBase.InitLayout()
        If Not Me.DesignMode Then
            MyLoadData()
        End If
    End Sub

    Public Overridable Sub MyLoadData()
        If FillAtStartup Then
            Fill()
        End If
    End Sub

    Public Overridable Sub Fill()
        ' The selected row is recorded before m_GridLoading is set, since CurrentRowIndex yields
        ' -1 once the flag is True.
        PreFill()

        ' Clearing drops all loaded pages, and m_StartRow returns to 0 so paging restarts from the
        ' first page.
        Me.dsINSTALACIJADataSet1.Clear()
        m_StartRow = 0
        Cursor = Cursors.WaitCursor
        m_GridLoading = True
        FillDataThread(System.Threading.Thread.CurrentPrincipal)
    End Sub

    ''' <summary>
    ''' Picks one of four adapter calls from FillByPage and FillMethod, then restores the grid
    ''' directly or through Invoke.
    ''' </summary>
    Private Sub FillDataThread(ByVal state As Object)

        System.Threading.Thread.CurrentPrincipal = CType(state, System.Security.Principal.IPrincipal)

        Try
            If FillByPage Then
                If Me.FillMethod = "Fill" Then
                    DataAdapter.FillPage(Me.dsINSTALACIJADataSet1, 0, PageSize)
                Else
                    ' Substring(6) removes the FillBy prefix, so FillByPARTNERZADUZENJEIDPARTNER
                    ' pages through FillPageByPARTNERZADUZENJEIDPARTNER.
                    Dim m As System.Reflection.MethodInfo = Me.DataAdapter.GetType().GetMethod("FillPageBy" + Me.FillMethod.Substring(6))
                    InvokeFillByMethod(Me.FillMethod, Me.DataAdapter, Me.dsINSTALACIJADataSet1, m, 0, PageSize)
                End If
            Else
                If FillMethod = "Fill" Then
                    Me.DataAdapter.Fill(Me.dsINSTALACIJADataSet1)
                Else
                    Dim m As System.Reflection.MethodInfo = Me.DataAdapter.GetType().GetMethod(Me.FillMethod)
                    InvokeFillByMethod(Me.FillMethod, Me.DataAdapter, Me.dsINSTALACIJADataSet1, m)
                End If
            End If

            Dim post As New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)

            If Me.InvokeRequired = True Then
                Me.Invoke(post)
            Else
                ResumeBindingPostThread()
            End If
        Catch ex As Vallevan.Exception
            ' The grid is restored before the message appears, whichever thread this runs on.
            If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()
            Me.ShowMessage(ex.Message)
        End Try
    End Sub

    Dim currentRow As Integer

    ''' <summary>
    ''' Suspends layout, binding and drawing in this order; ResumeBindingPostThread undoes them in
    ''' reverse.
    ''' </summary>
    Private Sub PreFill()
        currentRow = CurrentRowIndex
        Me.SuspendLayout()
        Me.BindingContext.Item(DataView).SuspendBinding()
        Me.BeginUpdate()
    End Sub

    Private Sub ResumeBindingPostThread()
        Cursor = Cursors.Default
        ' The caption prefix is literal text; only the trailing word comes from m_Resources, and
        ' the count reflects the DataView rather than the table.
        Me.Text = "Zaduženja automatskog fakturiranja : " + Me.DataView.Count.ToString(System.Globalization.CultureInfo.InvariantCulture) + " " + m_Resources.GetString("Rows")
        m_GridLoading = False
        Me.EndUpdate()
        Me.BindingContext.Item(Me.DataView).ResumeBinding()
        Me.ResumeLayout()
        Me.ActiveRow = Me.Rows.GetRowWithListIndex(currentRow)
        If Not Me.ActiveRow Is Nothing Then
            Me.ActiveRow.Selected = True
        End If
    End Sub

    ''' <summary>
    ''' -1 while a load is in progress or when no row is active; otherwise the list index of the
    ''' highest ancestor not under a group-by row.
    ''' </summary>
    Public ReadOnly Property CurrentRowIndex() As Integer
        Get
            If GridLoading Then Return -1
            If Not ActiveRow Is Nothing Then
                Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = ActiveRow
                While Not row.ParentRow Is Nothing AndAlso Not TypeOf row.ParentRow Is Infragistics.Win.UltraWinGrid.UltraGridGroupByRow
                    row = row.ParentRow
                End While
                Return row.ListIndex
            End If
            Return -1
        End Get
    End Property

    ''' <summary>
    ''' Keeps the rows already in the data set. With FillByPage False, ReFillDataThread loads
    ''' nothing and only restores the grid.
    ''' </summary>
    Public Overridable Sub Refill(ByVal startRow As Integer)
        PreFill()
        Cursor = Cursors.WaitCursor
        m_GridLoading = True

        ' The start row goes to ReFillDataThread through this field. Scrolling is ignored while
        ' GridLoading is True, so only one refill runs at a time.
        startRowThread = startRow
        ReFillDataThread(System.Threading.Thread.CurrentPrincipal)
    End Sub

    Dim startRowThread As Integer

    Private Sub ReFillDataThread(ByVal state As Object)

        ' The principal of the thread that called Refill is applied before the adapter is
        ' called.
        System.Threading.Thread.CurrentPrincipal = CType(state, System.Security.Principal.IPrincipal)

        Try
            If FillByPage Then
                If Me.FillMethod = "Fill" Then
                    ' The start row comes from startRowThread, which Refill assigns immediately
                    ' before this call.
                    DataAdapter.FillPage(Me.dsINSTALACIJADataSet1, startRowThread, Me.PageSize)
                Else
                    Dim m As System.Reflection.MethodInfo = Me.DataAdapter.GetType.GetMethod("FillPageBy" + Me.FillMethod.Substring(6))

                    InvokeFillByMethod(Me.FillMethod, Me.DataAdapter, Me.dsINSTALACIJADataSet1, m, startRowThread, Me.PageSize)
                End If
            End If

            Dim post As New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)

            If Me.InvokeRequired = True Then
                Me.Invoke(post)
            Else
                ResumeBindingPostThread()
            End If
        Catch ex As Vallevan.Exception
            If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()
            Me.ShowMessage(ex.Message)
        End Try
    End Sub

#End Region

#Region "Private Methods"

    Private Sub Grid_AfterRowRegionScroll(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.RowScrollRegionEventArgs)
        Dim FirstVisibleRow As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.ActiveRowScrollRegion.FirstRow
        If TypeOf FirstVisibleRow Is Infragistics.Win.UltraWinGrid.UltraGridGroupByRow Then Exit Sub
        If GridLoading Then Exit Sub
        ' Same end-of-rows test as the GKSTAVKA grid: with m_StartRow 120 and PageSize 60, another
        ' page is requested only once the table holds at least 180 rows.
        If FirstVisibleRow.Index + Me.ActiveRowScrollRegion.VisibleRows.Count >= Rows.Count AndAlso Me.dsINSTALACIJADataSet1.INSTALACIJA.Rows.Count >= m_StartRow + m_PageSize Then
            m_StartRow += m_PageSize
            Me.Refill(m_StartRow)
        End If
    End Sub

#End Region

#Region "Private fields"

    Private m_FillMethod As String = "Fill"
    Private m_FillByPARTNERZADUZENJEIDPARTNERPARTNERZADUZENJEIDPARTNER As Integer
    Private m_FillByPROIZVODZADUZENJEIDPROIZVODPROIZVODZADUZENJEIDPROIZVOD As Integer
    Private m_FillByTKODOBIVAPAUSALIDDJELATNIKTKODOBIVAPAUSALIDDJELATNIK As Integer
    Private m_FillByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNERTKODOBIVAPAUSALIDDJELATNIK As Integer
    Private m_FillByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNERPARTNERZADUZENJEIDPARTNER As Integer
    Private m_FillByPage As Boolean = False
    Private m_PageSize As Integer = 60

    ''' <summary>
    ''' Reset to 0 by Fill and advanced by PageSize in the scroll handler before each Refill.
    ''' </summary>
    Private m_StartRow As Integer
    Private m_GridLoading As Boolean
    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance

#End Region

End Class
