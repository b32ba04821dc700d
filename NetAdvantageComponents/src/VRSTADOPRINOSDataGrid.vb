Imports System.ComponentModel
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Grid bound to the contribution kinds of its own VRSTADOPRINOSDataSet through a DataView,
''' filled like the other code-list grids: all rows at once, or one page at a time as the user scrolls.
''' </summary>
Public Class VRSTADOPRINOSDataGrid
    Inherits NetAdvantage.Components.VallevanDataGrid

#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' Both are created in the constructor. dv1 stays the grid's DataSource, and the DataSet setter
    ''' only repoints dv1.Table, so swapping the dataset rebinds the grid.
    ''' </summary>
    Private dsVRSTADOPRINOSDataSet1 As ZalbeNex.VRSTADOPRINOSDataSet
    Private dv1 As DataView

    ''' <summary>
    ''' Only builds and binds the empty view; rows are loaded later, from InitLayout, and only
    ''' outside the designer.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        dsVRSTADOPRINOSDataSet1 = New ZalbeNex.VRSTADOPRINOSDataSet
        dv1 = New DataView
        dv1.Table = dsVRSTADOPRINOSDataSet1.VRSTADOPRINOS
        MyBase.DataSource = dv1

    End Sub
#End Region

#Region "Custom Code"

    <Category("Vallevan Work With "), Browsable(False)> Public Overridable Property [DataSet]() As ZalbeNex.VRSTADOPRINOSDataSet
        Get
            Return dsVRSTADOPRINOSDataSet1
        End Get
        Set(ByVal Value As ZalbeNex.VRSTADOPRINOSDataSet)
            ' The field is replaced before dv1.Table reads from it, so assigning Nothing empties
            ' the field and then throws.
            dsVRSTADOPRINOSDataSet1 = Value
            dv1.Table = dsVRSTADOPRINOSDataSet1.VRSTADOPRINOS
        End Set
    End Property

    <Category("Vallevan Work With "), Browsable(False)> Public Overridable ReadOnly Property DataAdapter() As ZalbeNex.IVRSTADOPRINOSDataAdapter
        Get
            ' Installs a SimpleDataAdapterFactory in the shared Provider on first use if none is
            ' set. The adapter is requested from the factory on every read of this property.
            If ZalbeNex.DataAdapterFactory.Provider Is Nothing Then
                ZalbeNex.DataAdapterFactory.Provider = New ZalbeNex.SimpleDataAdapterFactory
            End If
            If Not ZalbeNex.DataAdapterFactory.Provider Is Nothing Then
                Return ZalbeNex.DataAdapterFactory.GetVRSTADOPRINOSDataAdapter
            Else
                Return Nothing
            End If
        End Get
    End Property

    <Category("Vallevan Work With "), Browsable(False)> Public Overridable ReadOnly Property DataView() As DataView
        Get
            Return dv1
        End Get
    End Property

    Private m_FillByPage As Boolean = False
    <DefaultValue(False)> _
    <Category("Vallevan Work With ")> Public Overridable Property FillByPage() As Boolean
        Get
            Return m_FillByPage
        End Get
        Set(ByVal Value As Boolean)
            m_FillByPage = Value
        End Set
    End Property

    ''' <summary>
    ''' Rows fetched per page and also the step by which the scroll handler advances m_StartRow;
    ''' with 0, every scroll to the end asks for the same start row.
    ''' </summary>
    Private m_PageSize As Integer = 60
    <DefaultValue(60)> _
    <Category("Vallevan Work With ")> Public Overridable Property PageSize() As Integer
        Get
            Return m_PageSize
        End Get
        Set(ByVal Value As Integer)
            m_PageSize = Value
        End Set
    End Property

    Private m_GridLoading As Boolean
    <Browsable(False), DefaultValue(False)> Public Overridable ReadOnly Property GridLoading() As Boolean
        Get
            Return Me.m_GridLoading
        End Get
    End Property

    Private m_FillMethod As String = "Fill"
    <TypeConverter(GetType(FillMethodsConverter))> _
    <DefaultValue("Fill")> _
    <Category("Vallevan Work With ")> Public Overridable Property FillMethod() As String
        Get
            Return m_FillMethod
        End Get
        Set(ByVal Value As String)
            m_FillMethod = Value
        End Set
    End Property

    Protected Overrides Sub InitLayout()

        MyBase.InitLayout()

        If Not Me.DesignMode Then
            MyLoadData()
        End If

    End Sub

    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance

    Public Overridable Sub MyLoadData()
        If Me.FillAtStartup Then
            Me.Fill()
        End If
    End Sub

    Public Overridable Sub Fill()

        ' PreFill must run while m_GridLoading is still False, because CurrentRowIndex answers -1
        ' during loading and the row to reselect would be lost.
        PreFill()

        Me.dsVRSTADOPRINOSDataSet1.Clear()
        m_StartRow = 0
        Me.Cursor = Cursors.WaitCursor
        m_GridLoading = True
        FillDataThread(System.Threading.Thread.CurrentPrincipal)

    End Sub

    ''' <summary>
    ''' Fill calls this directly, so it runs on the caller's thread, with the principal passed in
    ''' set on that thread before the adapter runs.
    ''' </summary>
    Private Sub FillDataThread(ByVal state As Object)

        System.Threading.Thread.CurrentPrincipal = CType(state, System.Security.Principal.IPrincipal)

        Try

            If Me.FillByPage Then
                If Me.FillMethod = "Fill" Then
                    Me.DataAdapter.FillPage(dsVRSTADOPRINOSDataSet1, 0, Me.PageSize)
                Else
                    Dim m As System.Reflection.MethodInfo
                    ' Dropping the first six characters maps a named fill method to its paged
                    ' form, so "FillByX" becomes "FillPageByX"; a name shorter than six characters
                    ' throws ArgumentOutOfRangeException, which the handler below does not catch.
                    m = Me.DataAdapter.GetType.GetMethod("FillPageBy" & Me.FillMethod.Substring(6))
                    InvokeFillByMethod(Me.FillMethod, Me.DataAdapter, Me.dsVRSTADOPRINOSDataSet1, m, 0, Me.PageSize)
                End If
            Else
                If Me.FillMethod = "Fill" Then
                    Me.DataAdapter.Fill(Me.dsVRSTADOPRINOSDataSet1)
                Else
                    Dim m As System.Reflection.MethodInfo
                    m = Me.DataAdapter.GetType.GetMethod(Me.FillMethod)
                    InvokeFillByMethod(Me.FillMethod, Me.DataAdapter, Me.dsVRSTADOPRINOSDataSet1, m)
                End If
            End If

            Dim PostDelegate As New MethodInvoker(AddressOf ResumeBindingPostThread)
            ' Whichever path the fill took, ResumeBindingPostThread runs on the control's UI
            ' thread, through Invoke only when the current thread is another one.
            If Me.InvokeRequired Then
                Me.Invoke(PostDelegate)
            Else
                ResumeBindingPostThread()
            End If

        Catch ex As Vallevan.Exception
            ' On a Vallevan.Exception the state left by PreFill is undone before the message is
            ' shown; an exception of any other type leaves binding suspended and m_GridLoading
            ' set.
            If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()

            ShowMessage(ex.Message)

        End Try

    End Sub

    Private Sub PreFill()

        ' ResumeBindingPostThread undoes the three suspend calls below in reverse order, so it has
        ' to run once after each PreFill.
        currentRow = Me.CurrentRowIndex

        Me.SuspendLayout()
        Me.BindingContext(Me.DataView).SuspendBinding()
        Me.BeginUpdate()

    End Sub

    Private Sub ResumeBindingPostThread()

        Cursor = Cursors.Default
        ' The caption gives dv1's row count in invariant digits, followed by the localized "Rows"
        ' resource string.
        Me.Text = "Vrste doprinosa : " + Me.DataView.Count.ToString(Globalization.CultureInfo.InvariantCulture) + " " + m_Resources.GetString("Rows")
        m_GridLoading = False
        Me.EndUpdate()
        Me.BindingContext(Me.DataView).ResumeBinding()
        Me.ResumeLayout()
        ' The row is found by the list index saved in PreFill, so after a full fill it is
        ' whichever row now sits at that position, not necessarily the same record.
        ActiveRow = Rows.GetRowWithListIndex(currentRow)
        If Not ActiveRow Is Nothing Then
            ActiveRow.Selected = True
        End If

    End Sub

    Public ReadOnly Property CurrentRowIndex() As Integer
        Get
            If GridLoading Then
                Return -1
            End If
            If Not ActiveRow Is Nothing Then
                Dim pRow As UltraGridRow
                pRow = ActiveRow
                ' Example: a child-band row under list row 4 walks up to that row and returns 4;
                ' under a group-by row the walk stops at the data row just below it.
                Do While Not pRow.ParentRow Is Nothing AndAlso Not TypeOf pRow.ParentRow Is UltraWinGrid.UltraGridGroupByRow
                    pRow = pRow.ParentRow
                Loop
                Return pRow.ListIndex
            Else
                Return -1
            End If
        End Get
    End Property

    Private currentRow As Integer
    Private startRowThread As Integer

    Public Overridable Sub Refill(ByVal startRow As Integer)

        ' Unlike Fill, the dataset is kept and m_StartRow is left alone; the caller chooses
        ' startRow, and startRowThread carries it to ReFillDataThread.
        PreFill()
        Me.Cursor = Cursors.WaitCursor
        m_GridLoading = True

        startRowThread = startRow

        ReFillDataThread(System.Threading.Thread.CurrentPrincipal)

    End Sub

    Private Sub ReFillDataThread(ByVal state As Object)

        System.Threading.Thread.CurrentPrincipal = CType(state, System.Security.Principal.IPrincipal)

        Try

            ' Rows are fetched only when FillByPage is set; otherwise nothing is loaded, yet
            ' binding is still resumed to balance PreFill.
            If Me.FillByPage Then
                If Me.FillMethod = "Fill" Then
                    Me.DataAdapter.FillPage(dsVRSTADOPRINOSDataSet1, startRowThread, Me.PageSize)
                Else
                    Dim m As System.Reflection.MethodInfo
                    m = Me.DataAdapter.GetType.GetMethod("FillPageBy" & Me.FillMethod.Substring(6))
                    InvokeFillByMethod(Me.FillMethod, Me.DataAdapter, Me.dsVRSTADOPRINOSDataSet1, m, startRowThread, Me.PageSize)
                End If
            End If

            Dim PostDelegate As New MethodInvoker(AddressOf ResumeBindingPostThread)
            If Me.InvokeRequired Then
                Me.Invoke(PostDelegate)
            Else
                ResumeBindingPostThread()
            End If

        Catch ex As Vallevan.Exception
            If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()

            ShowMessage(ex.Message)

        End Try

    End Sub

    Private m_StartRow As Integer

    Private Sub Grid_AfterRowRegionScroll(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowScrollRegionEventArgs) Handles Me.AfterRowRegionScroll

        Dim pLastRow As UltraWinGrid.UltraGridRow
        pLastRow = ActiveRowScrollRegion.FirstRow
        If Not TypeOf pLastRow Is UltraWinGrid.UltraGridGroupByRow Then
            ' Scroll events raised while m_GridLoading is set are ignored, so a page fetch does
            ' not start inside another.
            If GridLoading Then
                Return
            End If
            ' pLastRow holds the top visible row. Example with PageSize 60: 60 rows loaded, top
            ' index 48 and 12 visible rows give 60 >= 60, so m_StartRow goes from 0 to 60 and
            ' Refill(60) appends the next page; with FillByPage off, the same test still calls
            ' Refill, which then fetches nothing.
            If pLastRow.Index + ActiveRowScrollRegion.VisibleRows.Count >= Me.Rows.Count Then
                m_StartRow = m_StartRow + m_PageSize
                Refill(m_StartRow)
            End If
        End If

    End Sub

#End Region

End Class
