' Loads rows of the TITULA table into an Infragistics-based grid through a DataView over a
' TITULADataSet, optionally one page at a time. Fill and Refill share one sequence: PreFill saves
' the selected row and suspends layout, binding and painting; FillDataThread or ReFillDataThread
' runs the adapter under the caller's principal; ResumeBindingPostThread then undoes the
' suspension on the UI thread and reselects the saved row. Scrolling to the bottom of the loaded
' rows advances m_StartRow by one page and calls Refill. m_GridLoading is set for the whole
' sequence, so CurrentRowIndex and the scroll handler ignore the grid until it ends.
Option Strict On
Option Explicit On 

Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Xml.XPath
Imports System.Xml.Serialization
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Security.Principal
Imports System.Threading
Imports System.ComponentModel
Imports ZalbeNex.TITULADataSet
Imports ZalbeNex.Titulas
Imports ZalbeNex.DataAdapterFactory
Imports ZalbeNex.BusinessObjectFactory
Imports System.Globalization

Public Class TITULADataGrid
    Inherits VallevanDataGrid

    Private dsTITULADataSet1 As ZalbeNex.TITULADataSet
    Private dv1 As DataView

    ''' <summary>
    ''' "Fill" selects the adapter's own Fill or FillPage; any other value is the name of an adapter
    ''' method found by reflection.
    ''' </summary>
    Private m_FillMethod As String = "Fill"

#Region "BEGIN PAGED DATAGRID"
    Dim m_FillByPage As Boolean = False
    Dim m_PageSize As Integer = 60
    ''' <summary>
    ''' Offset of the last page requested; Fill resets it to 0 and each scroll to the bottom adds
    ''' m_PageSize.
    ''' </summary>
    Dim m_StartRow As Integer
    Dim m_GridLoading As Boolean
    'To locate the current record after grid is repopulated
    Dim currentRow As Integer
    'Used to store the param in the Refill thread
    Dim startRowThread As Integer
    ''' <summary>
    ''' Supplies the localized "Rows" word used in the caption.
    ''' </summary>
    Dim m_Resources As Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance
#End Region

    ''' <summary>
    ''' The grid is always bound to dv1, never to the dataset directly, so swapping the dataset only
    ''' needs dv1 retargeted.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        dsTITULADataSet1 = New TITULADataSet()
        dv1 = New DataView
        dv1.Table = dsTITULADataSet1.TITULA
        Me.DataSource = dv1
        AddHandler Me.AfterRowRegionScroll, New Infragistics.Win.UltraWinGrid.RowScrollRegionEventHandler(AddressOf Grid_AfterRowRegionScroll)
    End Sub

    <Category("Vallevan Work With "), Browsable(False)> _
    Overridable Public Shadows Property DataSet() As ZalbeNex.TITULADataSet
        Get
            Return (dsTITULADataSet1)
        End Get
        Set(ByVal Value As ZalbeNex.TITULADataSet)
            ' DataSource stays dv1; pointing dv1 at the new TITULA table is what makes the grid
            ' show the new data.
            dsTITULADataSet1 = Value
            dv1.Table = dsTITULADataSet1.TITULA
        End Set
    End Property

    <Browsable(False), Category("Vallevan Work With ")> _
  Overridable Public ReadOnly Property DataAdapter() _
  As ZalbeNex.ITITULADataAdapter
        Get
            ' With no provider set, a SimpleDataAdapterFactory is installed on first use. Each
            ' read of this property asks the factory again for an adapter.
            If DataAdapterFactory.Provider Is Nothing Then
                DataAdapterFactory.Provider = New ZalbeNex.SimpleDataAdapterFactory()
            End If
            If Not (DataAdapterFactory.Provider Is Nothing) Then
                Return CType(DataAdapterFactory.GetTITULADataAdapter(), ZalbeNex.ITITULADataAdapter)
            Else
                Return Nothing
            End If

        End Get
    End Property


    <Browsable(False), Category("Vallevan Work With ")> _
  Overridable Public ReadOnly Property DataView() As DataView
        Get
            Return dv1
        End Get

    End Property
    ' Begin paged datagrid
    <Category("Vallevan Work With "), DefaultValue(False)> _
  Overridable Public Property FillByPage() As Boolean

        Get
            Return Me.m_FillByPage
        End Get
        Set(ByVal Value As Boolean)
            Me.m_FillByPage = Value
        End Set

    End Property

    <Category("Vallevan Work With "), DefaultValue(60)> _
    Overridable Public Property PageSize() As Integer

        Get
            Return Me.m_PageSize
        End Get
        Set(ByVal Value As Integer)
            Me.m_PageSize = Value
        End Set

    End Property

    <Browsable(False), DefaultValue(False)> _
  Overridable Public ReadOnly Property GridLoading() As Boolean

        Get
            Return Me.m_GridLoading
        End Get


    End Property
    ' End paged datagrid

    <Category("Vallevan Work With "), DefaultValueAttribute("Fill"), TypeConverter(GetType(VallevanDataGrid.FillMethodsConverter))> _
    Overridable Public Property FillMethod() As String
        Get
            Return (Me.m_FillMethod)
        End Get
        Set(ByVal Value As String)
            Me.m_FillMethod = Value
        End Set
    End Property

    Protected Overrides Sub InitLayout()
        MyBase.InitLayout()
        ' Data is loaded only at run time, so the designer never touches the database.
        If Not Me.DesignMode Then
            Me.MyLoadData()
        End If
    End Sub

    Overridable Sub MyLoadData()
        If FillAtStartup Then
            Fill()
        End If

    End Sub

    Overridable Sub Fill()
        ' PreFill must run before m_GridLoading is set, because CurrentRowIndex returns -1 while
        ' loading and the saved row would be lost.
        PreFill()
        dsTITULADataSet1.Clear()
        m_StartRow = 0

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        'Set m_GridLoading to true so no other row operation we attemp will affect 
        'the sync run thread.
        Me.m_GridLoading = True

        ' Called directly, so the fetch runs on the calling thread and the principal is simply
        ' reapplied.
        FillDataThread(System.Threading.Thread.CurrentPrincipal)
    End Sub

    Private Sub FillDataThread(ByVal state As Object)
        Thread.CurrentPrincipal = CType(state, IPrincipal)
        Try
            If Me.FillByPage Then


                ' Paged named methods are derived by replacing the leading six characters, for
                ' example "FillByName" becomes "FillPageByName". FillMethod must be at least six
                ' characters long or Substring throws.
                If FillMethod = "Fill" Then
                    DataAdapter.FillPage(dsTITULADataSet1, 0, PageSize)
                Else
                    Dim fillMethodInfo As System.Reflection.MethodInfo
                    fillMethodInfo = DataAdapter.GetType().GetMethod("FillPageBy" & Me.FillMethod.Substring(6))
                    Me.InvokeFillByMethod(Me.FillMethod, DataAdapter, dsTITULADataSet1, fillMethodInfo, 0, PageSize)
                End If

            ElseIf Me.FillMethod = "Fill" Then
                DataAdapter.Fill(dsTITULADataSet1)
            Else
                Dim fillMethodInfo As System.Reflection.MethodInfo
                fillMethodInfo = DataAdapter.GetType().GetMethod(Me.FillMethod)
                Me.InvokeFillByMethod(Me.FillMethod, DataAdapter, dsTITULADataSet1, fillMethodInfo)
            End If
            ' The resume step touches the control, so it is marshalled to the UI thread when this
            ' runs elsewhere.
            Dim mi As MethodInvoker = AddressOf Me.ResumeBindingPostThread
            If Me.InvokeRequired = True Then
                Me.Invoke(mi)
            Else
                Me.ResumeBindingPostThread()
            End If
        Catch de As Vallevan.Exception
            If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()
            ShowMessage(de.Message)
        End Try

    End Sub

    Private Sub PreFill()
        ' Recorded as a list index so the same record can be found again after the rows are
        ' rebuilt.
        currentRow = Me.CurrentRowIndex

        Me.SuspendLayout()
        Me.BindingContext(DataView).SuspendBinding()
        Me.BeginUpdate()
    End Sub

    Private Sub ResumeBindingPostThread()
        Me.Cursor = System.Windows.Forms.Cursors.Default
        'Update the caption with the number of rows.
        Me.Text = "Titule : " & DataView.Count.ToString(CultureInfo.InvariantCulture) & " " & m_Resources.GetString("Rows")

        'When a PostThread is start set m_GridLoading to true so no other row operation we attemp will affect 
        'and after the Thread ends, set m_GridLoading to false so user can interact with the grid rows.
        Me.m_GridLoading = False
        ' Undoes PreFill in reverse order: painting, then binding, then layout.
        Me.EndUpdate()
        Me.BindingContext(DataView).ResumeBinding()
        Me.ResumeLayout()

        ' By setting the ActiveRow and Selected properties the selection is synchronized.
        Me.ActiveRow = Me.Rows.GetRowWithListIndex(currentRow)
        If Me.ActiveRow IsNot Nothing Then
            Me.ActiveRow.Selected = True
        End If
    End Sub

    Public ReadOnly Property CurrentRowIndex() As Integer
        Get
            If Me.GridLoading Then
                Return -1
            End If
            ' Climbs to the outermost data row, stopping below a group-by row. For example, a
            ' child row whose parent is at list index 4 yields 4.
            If Me.ActiveRow IsNot Nothing Then
                Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.ActiveRow
                While row.ParentRow IsNot Nothing AndAlso Not (TypeOf row.ParentRow Is Infragistics.Win.UltraWinGrid.UltraGridGroupByRow)
                    row = row.ParentRow
                End While
                Return row.ListIndex
            Else
                Return -1
            End If
        End Get
    End Property

    ''' <summary>
    ''' Unlike Fill, the dataset is not cleared, so rows already loaded stay and the new page is
    ''' added to them.
    ''' </summary>
    Overridable Overloads Sub Refill(ByVal startRow As Integer)

        PreFill()

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Me.m_GridLoading = True

        startRowThread = startRow

        ' The one state slot carries the caller's principal, so ReFillDataThread runs data access under
        ' the same identity; the start row travels in startRowThread instead.
        ReFillDataThread(Thread.CurrentPrincipal)
    End Sub

    Private Sub ReFillDataThread(ByVal state As Object)
        Thread.CurrentPrincipal = CType(state, IPrincipal)
        Try


            ' When FillByPage is off, nothing is fetched and the call only suspends and resumes
            ' the grid.
            If Me.FillByPage = True Then
                If FillMethod = "Fill" Then
                    DataAdapter.FillPage(dsTITULADataSet1, startRowThread, PageSize)
                Else
                    Dim fillMethodInfo As System.Reflection.MethodInfo
                    fillMethodInfo = DataAdapter.GetType().GetMethod("FillPageBy" & Me.FillMethod.Substring(6))
                    Me.InvokeFillByMethod(Me.FillMethod, DataAdapter, dsTITULADataSet1, fillMethodInfo, startRowThread, PageSize)
                End If
            End If
            Dim mi As MethodInvoker = AddressOf Me.ResumeBindingPostThread
            If Me.InvokeRequired = True Then
                Me.Invoke(mi)
            Else
                Me.ResumeBindingPostThread()
            End If
        Catch de As Vallevan.Exception
            If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()
            ShowMessage(de.Message)
        End Try
    End Sub

    Private Sub Grid_AfterRowRegionScroll(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowScrollRegionEventArgs)
        ' Group-by rows have no list position, so only data rows can trigger the next page.
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = ActiveRowScrollRegion.FirstRow
        If Not TypeOf (row) Is Infragistics.Win.UltraWinGrid.UltraGridGroupByRow Then
            ' Scroll events raised while a fill is running are ignored, so the same page is not
            ' requested twice.
            If GridLoading Then
                Exit Sub
            End If
            ' True once the last loaded row is visible. For example, with 60 rows, first visible
            ' index 45 and 15 visible rows, 45 + 15 >= 60, so m_StartRow goes from 0 to 60 and
            ' Refill(60) runs.
            If row.Index + ActiveRowScrollRegion.VisibleRows.Count >= Rows.Count Then
                m_StartRow = m_StartRow + m_PageSize
                ' Call the function to refill the datagrid
                Refill(m_StartRow)
            End If
        End If
    End Sub
End Class
