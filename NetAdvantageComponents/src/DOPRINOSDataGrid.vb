' Shows rows of the DOPRINOS table in an Infragistics grid and loads them through an adapter from
' ZalbeNex.DataAdapterFactory. Fill and Refill follow the same sequence. PreFill records the
' active row and suspends layout, binding and painting. A load method then picks the adapter call
' from FillMethod and FillByPage. ResumeBindingPostThread undoes the suspension, writes the row
' count into the caption and reselects the recorded row. m_GridLoading is True between the two
' halves and blocks the scroll handler, which asks for the next page by advancing m_StartRow.
Imports ZalbeNex
Imports System.ComponentModel
Imports System.Reflection
Imports System.Resources
Imports System.Threading
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Vallevan.Resources

''' <summary>
''' Grid bound through dv1 to the DOPRINOS table of its own dataset. Fill loads by FillMethod on the
''' calling thread. Scrolling near the end calls Refill, which loads the next page on the
''' calling thread too.
''' </summary>
Public Class DOPRINOSDataGrid

    Inherits VallevanDataGrid


    Private dsDOPRINOSDataSet1 As ZalbeNex.DOPRINOSDataSet

    Private dv1 As DataView
    ''' <summary>
    ''' Either "Fill" or a "FillBy..." name; paged loads turn "FillByX" into "FillPageByX" by
    ''' dropping the first six characters.
    ''' </summary>
    Private m_FillMethod As String = "Fill"

    Private m_FillByIDVRSTADOPRINOSIDVRSTADOPRINOS As Integer

    Private m_FillByPage As Boolean = False
    Private m_PageSize As Integer = 60

    ''' <summary>
    ''' Row offset of the last requested page. Fill resets it to 0 and each scroll trigger adds
    ''' m_PageSize, giving 0, 60, 120 with the default size.
    ''' </summary>
    Private m_StartRow As Integer


    ''' <summary>
    ''' True from just after PreFill until ResumeBindingPostThread; while set, CurrentRowIndex
    ''' reports -1 and scroll events are ignored.
    ''' </summary>
    Private m_GridLoading As Boolean
    Private m_Resources As ResourceManager = ResourcesManager.Instance

    Public Sub New()
        MyBase.New()
        dsDOPRINOSDataSet1 = New ZalbeNex.DOPRINOSDataSet()
        dv1 = New DataView()
        dv1.Table = dsDOPRINOSDataSet1.DOPRINOS
        Me.DataSource = dv1
        ' Names offered as standard values for FillMethod; each must be a value the load methods
        ' can dispatch on.
        myFillMethods = New TypeConverter.StandardValuesCollection(New String() {"Fill", "FillByIDVRSTADOPRINOS"})
        AddHandler Me.AfterRowRegionScroll, AddressOf Grid_AfterRowRegionScroll
    End Sub

    <Category("Vallevan Work With "), Browsable(False)> _
       Public Overridable Property DataSet() As ZalbeNex.DOPRINOSDataSet
        Get
            Return dsDOPRINOSDataSet1
        End Get
        Set(ByVal value As ZalbeNex.DOPRINOSDataSet)
            ' Only the field is replaced: dv1 and the grid stay bound to the table of the dataset
            ' created in New, while loads and Clear use the new one.
            dsDOPRINOSDataSet1 = value
        End Set
    End Property

    <Category("Vallevan Work With "), Browsable(False)> _
    Public Overridable ReadOnly Property DataAdapter() As ZalbeNex.IDOPRINOSDataAdapter
        Get
            If ZalbeNex.DataAdapterFactory.Provider Is Nothing Then
                ' Installs a SimpleDataAdapterFactory the first time no provider is set.
                ZalbeNex.DataAdapterFactory.Provider = New ZalbeNex.SimpleDataAdapterFactory()
            End If
            If Not ZalbeNex.DataAdapterFactory.Provider Is Nothing Then
                ' Each read asks the factory for an adapter, casts it to the concrete
                ' DOPRINOSDataAdapter and copies datum into DatumObracuna, so every load uses the
                ' current date value.
                Dim DA As ZalbeNex.DOPRINOSDataAdapter=CType(ZalbeNex.DataAdapterFactory.GetDOPRINOSDataAdapter(),ZalbeNex.DOPRINOSDataAdapter)
				DA.DatumObracuna=datum
				Return DA
            End If
            Return Nothing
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

    <DefaultValue(60), Category("Vallevan Work With ")> _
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


    <Category("Vallevan Work With ")> _
    Public Overridable Property FillByIDVRSTADOPRINOSIDVRSTADOPRINOS() As Integer
        Get
            Return m_FillByIDVRSTADOPRINOSIDVRSTADOPRINOS
        End Get
        Set(ByVal Value As Integer)
            m_FillByIDVRSTADOPRINOSIDVRSTADOPRINOS = Value
        End Set
    End Property
    Protected Overrides Sub InitLayout()
        MyBase.InitLayout()
        ' The startup load runs only at run time, so opening the form in the designer does not
        ' load data.
        If Not Me.DesignMode Then
            MyLoadData()
        End If
    End Sub
    Public Overridable Sub MyLoadData()
        If FillAtStartup Then
            Fill()
        End If
    End Sub

	''' <summary>
	''' Reads and writes datum, which starts as the construction time; the value reaches the adapter
	''' on the next load through DataAdapter.
	''' </summary>
	Public Overridable Property DatumObracuna() As DateTime
	Get
		DatumObracuna = datum
	End Get
	Set(ByVal Value As DateTime)
		datum = Value
	End Set
	End Property
	
	Public Overridable Sub Clear()
        dsDOPRINOSDataSet1.Clear()
    End Sub

    Public Overridable Sub Fill()
        ' PreFill must run before m_GridLoading is set, because CurrentRowIndex returns -1 while
        ' loading and the remembered row would be lost.
        PreFill()
        ' Fill starts over by emptying the dataset and resetting the page offset; Refill does
        ' neither.
        dsDOPRINOSDataSet1.Clear()
        m_StartRow = 0
        Me.Cursor = Cursors.WaitCursor
        m_GridLoading = True

        DataAdapter.DatumObracuna = datum
        FillDataThread(System.Threading.Thread.CurrentPrincipal)
    End Sub
    


    Private Sub FillDataThread(ByVal state As Object)
        ' This thread takes the caller's principal, passed as state, so data access runs under
        ' the same identity.
        Thread.CurrentPrincipal = state
        Try
            If Me.FillByPage Then
                If Me.FillMethod = "Fill" Then
                    DataAdapter.FillPage(dsDOPRINOSDataSet1, 0, PageSize)
                Else
                    ' For FillMethod "FillByIDVRSTADOPRINOS", Substring(6) drops "FillBy", so the
                    ' paged method looked up is "FillPageByIDVRSTADOPRINOS".
                    Dim information As MethodInfo =DataAdapter.GetType.GetMethod("FillPageBy" & Me.FillMethod.Substring(6))
                    Me.InvokeFillByMethod(Me.FillMethod, DataAdapter, dsDOPRINOSDataSet1, information, 0, PageSize)

                End If
            Else
                If Me.FillMethod = "Fill" Then
                    DataAdapter.Fill(dsDOPRINOSDataSet1)
                Else
                    Dim information As MethodInfo =DataAdapter.GetType.GetMethod(Me.FillMethod)
                    Me.InvokeFillByMethod(Me.FillMethod, DataAdapter, dsDOPRINOSDataSet1, information)
                End If
            End If
            ' ResumeBindingPostThread touches the control, so it runs through Invoke when called
            ' off the control's thread and directly otherwise.
            Dim invoker As New MethodInvoker(AddressOf ResumeBindingPostThread)
            If Me.InvokeRequired Then
                Me.Invoke(invoker)
            Else
                ResumeBindingPostThread()
            End If
        Catch dexp As Vallevan.Exception
            ' Only Vallevan.Exception reaches this handler, and the grid is resumed before the
            ' message is shown. Any other exception leaves the method before
            ' ResumeBindingPostThread, so binding stays suspended and GridLoading stays True.
            If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()
            Me.ShowMessage(dexp.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Remembers the active row's list index, then suspends layout, the binding of dv1 and grid
    ''' painting; ResumeBindingPostThread reverses each step.
    ''' </summary>
    Private Sub PreFill()
        currentRow = CurrentRowIndex
        Me.SuspendLayout()

        Me.BindingContext(DataView).SuspendBinding()
        Me.BeginUpdate()
    End Sub

    Private Sub ResumeBindingPostThread()
        Cursor = Cursors.Default
        ' The caption shows the view's row count with invariant digits. For example, 60 rows give
        ' "Doprinosi : 60 " followed by the localized "Rows" resource string.
        Me.Text = "Doprinosi : " & DataView.Count.ToString(System.Globalization.CultureInfo.InvariantCulture) & " " & m_Resources.GetString("Rows")

        m_GridLoading = False
        Me.EndUpdate()

        Me.BindingContext(DataView).ResumeBinding()
        Me.ResumeLayout()

        ' Reselects the row remembered by PreFill by its list index; if the lookup finds no row,
        ' nothing gets selected.
        ActiveRow = Rows.GetRowWithListIndex(currentRow)
        If Not ActiveRow Is Nothing Then
            ActiveRow.Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Climbs from the active row through its parents until it reaches a top-level row or one
    ''' directly under a group-by row, and returns that row's ListIndex. A child-band row under the
    ''' data row at index 4 yields 4. Returns -1 while loading or when no row is active.
    ''' </summary>
    Public ReadOnly Property CurrentRowIndex() As Integer
        Get
            If GridLoading Then
                Return -1
            End If
            If Not Me.ActiveRow Is Nothing Then
                Dim row1 As UltraGridRow = Me.ActiveRow
                While Not (row1.ParentRow Is Nothing) AndAlso Not TypeOf (row1.ParentRow) Is UltraGridGroupByRow
                    row1 = row1.ParentRow
                End While
                Return row1.ListIndex
            End If
            Return -1
        End Get
    End Property
    Dim currentRow As Integer
    Dim startRowThread As Integer
    Private datum As DateTime = DateTime.Now
    ''' <summary>
    ''' Loads rows from startRow on without clearing the dataset. startRowThread carries the offset
    ''' to ReFillDataThread.
    ''' </summary>
    Public Overridable Sub Refill(ByVal startRow As Integer)
        PreFill()
        Me.Cursor = Cursors.WaitCursor
        m_GridLoading = True

        startRowThread = startRow
        ReFillDataThread(Thread.CurrentPrincipal)

    End Sub

    Private Sub ReFillDataThread(ByVal state As Object)
        Thread.CurrentPrincipal = state
        Try
            ' Only paged loading happens here. With FillByPage off nothing is loaded, but the grid
            ' is still resumed below.
            If Me.FillByPage Then
                If Me.FillMethod = "Fill" Then
                    DataAdapter.FillPage(dsDOPRINOSDataSet1, startRowThread, PageSize)
                Else
                    Dim information As MethodInfo = DataAdapter.GetType.GetMethod("FillPageBy" & Me.FillMethod.Substring(6))
                    Me.InvokeFillByMethod(Me.FillMethod, DataAdapter, dsDOPRINOSDataSet1, information, startRowThread, PageSize)

                End If
            End If
            Dim invoker As New MethodInvoker(AddressOf ResumeBindingPostThread)
            If Me.InvokeRequired Then
                Me.Invoke(invoker)
            Else
                ResumeBindingPostThread()
            End If
        Catch dexp As Vallevan.Exception
            If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()
            Me.ShowMessage(dexp.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for the next page when the scroll region reaches the last row. With 60 rows loaded, the
    ''' first visible row at index 45 and 15 rows visible, 45 + 15 &gt;= 60, so m_StartRow goes from
    ''' 0 to 60 and Refill(60) runs.
    ''' </summary>
    Private Sub Grid_AfterRowRegionScroll(ByVal sender As Object, ByVal e As RowScrollRegionEventArgs)
        Dim FirstRow As UltraGridRow = Me.ActiveRowScrollRegion.FirstRow
        If Not (TypeOf (FirstRow) Is UltraGridGroupByRow) Then
            ' Ignores scroll events raised while a load is in progress, so a load cannot start
            ' another one.
            If GridLoading Then
                Return
            End If

            If ((FirstRow.Index + (Me.ActiveRowScrollRegion.VisibleRows).Count) >= Me.Rows.Count) Then
                m_StartRow = m_StartRow + m_PageSize
                Refill(m_StartRow)
            End If
        End If

    End Sub

End Class
