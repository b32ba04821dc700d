' Shows the BENEFICIRANI table of a ZalbeNex typed data set in an UltraWinGrid-based grid that is
' bound to a DataView over the table. A load passes through PreFill, which saves the current row
' and suspends layout, binding and painting. The adapter call then runs in FillDataThread or
' ReFillDataThread, either directly or through reflection chosen by FillMethod.
' ResumeBindingPostThread closes the load by undoing the suspension, writing the caption and
' reselecting the saved row. m_GridLoading covers that span and stops CurrentRowIndex and the
' scroll handler from acting. When FillByPage is on, reaching the last rows by scrolling asks
' Refill for the next page, counted in m_StartRow.
Imports System.ComponentModel
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Public Class BENEFICIRANIDataGrid
    Inherits NetAdvantage.Components.VallevanDataGrid

#Region " Windows Form Designer generated code "
    Private dsBENEFICIRANIDataSet1 As ZalbeNex.BENEFICIRANIDataSet
    Private dv1 As DataView

    Public Sub New()
        MyBase.New()

        ' The grid's DataSource is the view, not the table. That lets the DataSet setter swap
        ' tables by resetting dv1.Table alone, and it is the view's Count that the caption shows.
        dsBENEFICIRANIDataSet1 = New ZalbeNex.BENEFICIRANIDataSet
        dv1 = New DataView
        dv1.Table = dsBENEFICIRANIDataSet1.BENEFICIRANI
        MyBase.DataSource = dv1

    End Sub
#End Region

#Region "Custom Code"

    <Category("Vallevan Work With "), Browsable(False)> Public Overridable Property [DataSet]() As ZalbeNex.BENEFICIRANIDataSet
        Get
            Return dsBENEFICIRANIDataSet1
        End Get
        Set(ByVal Value As ZalbeNex.BENEFICIRANIDataSet)
            ' Value must not be Nothing, since its BENEFICIRANI table is read immediately.
            ' Repointing dv1 keeps the grid bound to the same view object.
            dsBENEFICIRANIDataSet1 = Value
            dv1.Table = dsBENEFICIRANIDataSet1.BENEFICIRANI
        End Set
    End Property

    <Category("Vallevan Work With "), Browsable(False)> Public Overridable ReadOnly Property DataAdapter() As ZalbeNex.IBENEFICIRANIDataAdapter
        Get
            ' The factory's Provider is reached through its type, so whichever caller first finds
            ' it empty installs SimpleDataAdapterFactory for all later reads.
            If ZalbeNex.DataAdapterFactory.Provider Is Nothing Then
                ZalbeNex.DataAdapterFactory.Provider = New ZalbeNex.SimpleDataAdapterFactory
            End If
            If Not ZalbeNex.DataAdapterFactory.Provider Is Nothing Then
                Return ZalbeNex.DataAdapterFactory.GetBENEFICIRANIDataAdapter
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
    ''' The value 60 appears both here and in DefaultValue, and both must change together, because
    ''' the designer skips serializing a property that equals its DefaultValue.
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

    ''' <summary>
    ''' With "Fill", the adapter's Fill or FillPage is called directly. Any other string names a
    ''' method found by reflection on the adapter's runtime type.
    ''' </summary>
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

        ' The designer never triggers a load. At run time the load happens only when the inherited
        ' FillAtStartup is set.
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

    ''' <summary>
    ''' Full reload on the calling thread, as FillByPage and FillMethod say.
    ''' </summary>
    Public Overridable Sub Fill()

        PreFill()

        ' Emptying the data set and resetting m_StartRow to 0 makes paging start over from row 0.
        ' Refill keeps earlier pages instead.
        Me.dsBENEFICIRANIDataSet1.Clear()
        m_StartRow = 0
        Me.Cursor = Cursors.WaitCursor
        m_GridLoading = True
        FillDataThread(System.Threading.Thread.CurrentPrincipal)

    End Sub

    Private Sub FillDataThread(ByVal state As Object)

        ' The caller's principal is passed in as Object and set on the running thread before the
        ' adapter is used. On the calling thread this stores the value it already had.
        System.Threading.Thread.CurrentPrincipal = CType(state, System.Security.Principal.IPrincipal)

        Try

            If Me.FillByPage Then
                If Me.FillMethod = "Fill" Then
                    Me.DataAdapter.FillPage(dsBENEFICIRANIDataSet1, 0, Me.PageSize)
                Else
                    Dim m As System.Reflection.MethodInfo
                    ' Substring(6) removes the first six characters of FillMethod before
                    ' "FillPageBy" is prefixed, so "FillByCity" would look up "FillPageByCity".
                    ' The unpaged branch looks up FillMethod exactly as given.
                    m = Me.DataAdapter.GetType.GetMethod("FillPageBy" & Me.FillMethod.Substring(6))
                    InvokeFillByMethod(Me.FillMethod, Me.DataAdapter, Me.dsBENEFICIRANIDataSet1, m, 0, Me.PageSize)
                End If
            Else
                If Me.FillMethod = "Fill" Then
                    Me.DataAdapter.Fill(Me.dsBENEFICIRANIDataSet1)
                Else
                    Dim m As System.Reflection.MethodInfo
                    m = Me.DataAdapter.GetType.GetMethod(Me.FillMethod)
                    InvokeFillByMethod(Me.FillMethod, Me.DataAdapter, Me.dsBENEFICIRANIDataSet1, m)
                End If
            End If

            ' Finishing the load touches the control, so the work is sent to the UI thread with
            ' Invoke whenever InvokeRequired is true.
            Dim PostDelegate As New MethodInvoker(AddressOf ResumeBindingPostThread)
            If Me.InvokeRequired Then
                Me.Invoke(PostDelegate)
            Else
                ResumeBindingPostThread()
            End If

        Catch ex As Vallevan.Exception
            ' ResumeBindingPostThread runs before ShowMessage, so a Vallevan.Exception still ends
            ' with binding and layout resumed. Exceptions of any other type are not caught here.
            If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()

            ShowMessage(ex.Message)

        End Try

    End Sub

    Private Sub PreFill()

        ' The row is captured before m_GridLoading is set, because CurrentRowIndex yields -1
        ' during a load and would discard the position.
        currentRow = Me.CurrentRowIndex

        Me.SuspendLayout()
        Me.BindingContext(Me.DataView).SuspendBinding()
        Me.BeginUpdate()

    End Sub

    ''' <summary>
    ''' Undoes PreFill and must run on the UI thread, which is why the load methods marshal
    ''' here through Invoke when called off it.
    ''' </summary>
    Private Sub ResumeBindingPostThread()

        Cursor = Cursors.Default
        Me.Text = "Beneficirani radni staž : " + Me.DataView.Count.ToString(Globalization.CultureInfo.InvariantCulture) + " " + m_Resources.GetString("Rows")
        m_GridLoading = False
        Me.EndUpdate()
        Me.BindingContext(Me.DataView).ResumeBinding()
        Me.ResumeLayout()
        ' The saved list index, not the record, is restored, so changed data can leave a different
        ' record selected. The check that follows handles the case where no row is found.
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
                ' The loop walks up parent rows until it reaches a top-level row or one whose
                ' parent is a group-by row, and returns that row's list index. For example, a
                ' grandchild under band-0 list row 7 yields 7.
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

    ''' <summary>
    ''' No Clear happens here, so each page adds to the rows already held. With FillByPage off,
    ''' ReFillDataThread makes no adapter call and only reverses PreFill.
    ''' </summary>
    Public Overridable Sub Refill(ByVal startRow As Integer)

        PreFill()
        Me.Cursor = Cursors.WaitCursor
        m_GridLoading = True

        ' ReFillDataThread takes only one state object, which is the principal, so the start
        ' row goes through this field.
        startRowThread = startRow

        ' The page loads on the calling thread, so the bound table changes on the UI thread.
        ReFillDataThread(System.Threading.Thread.CurrentPrincipal)

    End Sub

    Private Sub ReFillDataThread(ByVal state As Object)

        System.Threading.Thread.CurrentPrincipal = CType(state, System.Security.Principal.IPrincipal)

        Try

            If Me.FillByPage Then
                If Me.FillMethod = "Fill" Then
                    Me.DataAdapter.FillPage(dsBENEFICIRANIDataSet1, startRowThread, Me.PageSize)
                Else
                    Dim m As System.Reflection.MethodInfo
                    m = Me.DataAdapter.GetType.GetMethod("FillPageBy" & Me.FillMethod.Substring(6))
                    InvokeFillByMethod(Me.FillMethod, Me.DataAdapter, Me.dsBENEFICIRANIDataSet1, m, startRowThread, Me.PageSize)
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
            If GridLoading Then
                Return
            End If
            ' For example, with 120 rows loaded and PageSize 60, a first visible index of 100 plus
            ' 20 visible rows gives 120 >= 120. m_StartRow then grows by 60 and Refill asks for
            ' the page that starts there. The GridLoading return above stops a second load from
            ' starting while one is still running.
            If pLastRow.Index + ActiveRowScrollRegion.VisibleRows.Count >= Me.Rows.Count Then
                m_StartRow = m_StartRow + m_PageSize
                Refill(m_StartRow)
            End If
        End If

    End Sub

#End Region

End Class
