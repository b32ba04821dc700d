' Two WinForms grid controls derived from VallevanDataGrid, each showing one table of its own
' typed dataset through a DataView and loading it through an adapter obtained from
' DataAdapterFactory. A load runs in three steps: PreFill freezes layout and binding and remembers
' the active row, the fill step calls the adapter, and ResumeBindingPostThread unfreezes the grid,
' restores the row and writes the row count into the caption. The fill step calls the adapter
' directly when FillMethod is "Fill" and otherwise finds the adapter method by name through
' reflection. With FillByPage set, scrolling to the last loaded row makes the scroll handler call
' Refill with a start row advanced by PageSize. The m_GridLoading flag is shared by these steps
' and blocks row tracking and scroll paging while a load is in progress.
Option Strict Off
Option Explicit On

Imports System.Threading
Imports System.ComponentModel
Imports ZalbeNex
Imports System.ComponentModel.Design
Imports System.Globalization

''' <summary>
''' Grid bound to the OSNOVAOSIGURANJA table, with optional paged loading that is driven by
''' scrolling.
''' </summary>
Public Class OSNOVAOSIGURANJADataGrid
    Inherits VallevanDataGrid

    Private dsOSNOVAOSIGURANJADataSet1 As OSNOVAOSIGURANJADataSet
    Private dv1 As DataView
    ''' <summary>
    ''' "Fill" selects the adapter's own Fill or FillPage methods. Any other value is treated as the
    ''' name of an adapter method and is looked up by reflection.
    ''' </summary>
    Private m_FillMethod As String = "Fill"
    Private m_FillByZAMOOIDOSNOVAOSIGURANJAZAMOOIDOSNOVAOSIGURANJA As String
    Private m_FillByPage As Boolean = False
    Private m_PageSize As Integer = 60
    ''' <summary>
    ''' Row offset of the most recently requested page. Fill resets it to 0, and each paging scroll
    ''' adds m_PageSize to it.
    ''' </summary>
    Private m_StartRow As Integer
    ''' <summary>
    ''' Set before the adapter is called and cleared in ResumeBindingPostThread. While it is set,
    ''' CurrentRowIndex returns -1 and the scroll handler does nothing, so scroll events raised
    ''' while rows are being added cannot start another Refill.
    ''' </summary>
    Private m_GridLoading As Boolean
    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance()


    Public Sub New()
        MyBase.New()
        dsOSNOVAOSIGURANJADataSet1 = New OSNOVAOSIGURANJADataSet
        dv1 = New DataView
        dv1.Table = dsOSNOVAOSIGURANJADataSet1.OSNOVAOSIGURANJA
        ' The grid binds to dv1 once. After that, swapping the dataset only changes dv1.Table, and
        ' the grid's DataSource stays the same object.
        Me.DataSource = dv1

        ' These two names match the two branches of FillDataThread: "Fill" calls the adapter
        ' directly, and the other name goes through InvokeFillByMethod.
        myFillMethods = New TypeConverter.StandardValuesCollection(New String() {"Fill", _
                                                                  "FillByZAMOOIDOSNOVAOSIGURANJA"})

        ' The handler behind this event is the only caller of Refill in this class.
        AddHandler AfterRowRegionScroll, New Infragistics.Win.UltraWinGrid.RowScrollRegionEventHandler(AddressOf Grid_AfterRowRegionScroll)
    End Sub

    <System.ComponentModel.Browsable(False)> _
    <Category("Vallevan Work With ")> _
    Public Overridable Property DataSet() As OSNOVAOSIGURANJADataSet
        Get
            Return dsOSNOVAOSIGURANJADataSet1
        End Get
        Set(ByVal Value As OSNOVAOSIGURANJADataSet)
            dsOSNOVAOSIGURANJADataSet1 = Value
            ' Repoints the existing view at the new set's table, so the grid shows the new data
            ' without being rebound. If Value is Nothing, this line throws NullReferenceException
            ' after the field has already been replaced.
            dv1.Table = dsOSNOVAOSIGURANJADataSet1.OSNOVAOSIGURANJA
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    <Category("Vallevan Work With ")> _
    Public Overridable ReadOnly Property DataAdapter() As IOSNOVAOSIGURANJADataAdapter
        Get
            ' Installs a SimpleDataAdapterFactory as the shared provider the first time any grid
            ' asks for an adapter with none configured. A provider that is already set is left as
            ' it is.
            If DataAdapterFactory.Provider Is Nothing Then
                DataAdapterFactory.Provider = New SimpleDataAdapterFactory
            End If
            If Not DataAdapterFactory.Provider Is Nothing Then
                Return DataAdapterFactory.GetOSNOVAOSIGURANJADataAdapter
            End If
            Return Nothing
        End Get
    End Property
    <System.ComponentModel.Browsable(False)> _
     <Category("Vallevan Work With ")> _
    Public Overridable ReadOnly Property DataView() As DataView
        Get
            Return dv1
        End Get
    End Property
    <DefaultValue(False), _
        Category("Vallevan Work With ")> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return m_FillByPage
        End Get
        Set(ByVal Value As Boolean)
            m_FillByPage = Value
        End Set
    End Property
    <DefaultValue(60), _
         Category("Vallevan Work With ")> _
     Public Overridable Property PageSize() As Integer
        Get
            Return m_PageSize
        End Get
        Set(ByVal Value As Integer)
            m_PageSize = Value
        End Set
    End Property
    <DefaultValue(False)> _
     <System.ComponentModel.Browsable(False)> _
    Public Overridable ReadOnly Property GridLoading() As Boolean
        Get
            Return m_GridLoading
        End Get
    End Property
    <Category("Vallevan Work With "), _
    DefaultValue("Fill"), _
     TypeConverter(GetType(VallevanDataGrid.FillMethodsConverter))> _
    Public Overridable Property FillMethod() As String
        Get
            Return m_FillMethod
        End Get
        Set(ByVal Value As String)
            m_FillMethod = Value
        End Set
    End Property
            <Category("Vallevan Work With ")> _
    Public Overridable Property FillByZAMOOIDOSNOVAOSIGURANJAZAMOOIDOSNOVAOSIGURANJA() As String
        Get
            Return m_FillByZAMOOIDOSNOVAOSIGURANJAZAMOOIDOSNOVAOSIGURANJA
        End Get
        Set(ByVal Value As String)
            m_FillByZAMOOIDOSNOVAOSIGURANJAZAMOOIDOSNOVAOSIGURANJA = Value
        End Set
    End Property


    Protected Overrides Sub InitLayout()
        MyBase.InitLayout()
        ' The data loads only at run time, so a grid placed in the designer does not query the
        ' data source.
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
        ' PreFill has to run before Clear and before m_GridLoading is set. Otherwise
        ' CurrentRowIndex would return -1, or would point into rows that are about to be removed,
        ' and the selection could not be restored.
        PreFill()
        dsOSNOVAOSIGURANJADataSet1.Clear()
        m_StartRow = 0
        Me.Cursor = Cursors.WaitCursor
        m_GridLoading = True
        ' Loads synchronously on the calling thread, as FillMethod and FillByPage say.
        FillDataThread(System.Threading.Thread.CurrentPrincipal)
    End Sub

    Private Sub FillDataThread(ByVal state As Object)
        ' The state argument is the caller's principal, which is installed before any adapter
        ' call. The Object parameter matches the thread-start callback shape.
        Thread.CurrentPrincipal = CType(state, Security.Principal.IPrincipal)
        Try
            Dim MI As MethodInvoker
            If FillByPage Then
                If FillMethod = "Fill" Then
                    DataAdapter.FillPage(dsOSNOVAOSIGURANJADataSet1, 0, PageSize)
                Else
                    ' The "FillBy" prefix (6 characters) is replaced with "FillPageBy". For
                    ' example, "FillByZAMOOIDOSNOVAOSIGURANJA" becomes
                    ' "FillPageByZAMOOIDOSNOVAOSIGURANJA", and that method receives the start row
                    ' 0 and PageSize. A non-"Fill" name shorter than six characters makes
                    ' Substring throw ArgumentOutOfRangeException.
                    Dim FillMethodInfoPageBy As Reflection.MethodInfo = DataAdapter.GetType().GetMethod("FillPageBy" & FillMethod.Substring(6))
                    InvokeFillByMethod(FillMethod, DataAdapter, dsOSNOVAOSIGURANJADataSet1, FillMethodInfoPageBy, 0, PageSize)
                End If

            Else
                If FillMethod = "Fill" Then
                    DataAdapter.Fill(dsOSNOVAOSIGURANJADataSet1)
                Else
                    Dim FillMethodInfo As Reflection.MethodInfo = DataAdapter.GetType().GetMethod(FillMethod)

                    InvokeFillByMethod(FillMethod, DataAdapter, dsOSNOVAOSIGURANJADataSet1, FillMethodInfo)

                End If
            End If
            MI = New MethodInvoker(AddressOf ResumeBindingPostThread)
            ' ResumeBindingPostThread changes the control, so it runs directly on the UI thread
            ' and through Invoke from any other thread.
            If Me.InvokeRequired Then
                Invoke(MI)
            Else
                ResumeBindingPostThread()
            End If
        Catch ex As Vallevan.Exception
            ' A Vallevan.Exception still runs ResumeBindingPostThread, so the suspend calls made
            ' by PreFill are matched and the wait cursor is cleared before the message is shown.
            If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()
            ShowMessage(ex.Message)
        End Try
    End Sub
    Private Sub PreFill()
        ' Saves the top-level list index of the active row, which ResumeBindingPostThread uses to
        ' reselect it. The value is -1 if no row is active.
        currentRow = CurrentRowIndex
        Me.SuspendLayout()
        Me.BindingContext(DataView).SuspendBinding()
        ' The three suspend calls here are matched in reverse order by EndUpdate, ResumeBinding
        ' and ResumeLayout in ResumeBindingPostThread.
        Me.BeginUpdate()
    End Sub

    Private Sub ResumeBindingPostThread()
        Me.Cursor = Cursors.Default
        ' The count comes from the view, not the table, so it reflects any filter on dv1. For
        ' example, 12 visible rows gives "R-Sm - Osnove osiguranja : 12 " followed by the
        ' localized "Rows" string.
        Me.Text = "R-Sm - Osnove osiguranja : " + DataView.Count.ToString(CultureInfo.InvariantCulture) + " " + m_Resources.GetString("Rows")
        m_GridLoading = False
        Me.EndUpdate()
        Me.BindingContext(DataView).ResumeBinding()
        Me.ResumeLayout()
        ' When currentRow is -1 or no row has that list index any more, ActiveRow becomes Nothing
        ' and nothing is selected.
        Me.ActiveRow = Me.Rows.GetRowWithListIndex(currentRow)
        If Not Me.ActiveRow Is Nothing Then
            Me.ActiveRow.Selected = True
        End If
    End Sub

    Public ReadOnly Property CurrentRowIndex() As Integer
        Get
            ' While a load is running the rows are changing, so no index is reported.
            If GridLoading Then
                Return -1
            End If
            If Not Me.ActiveRow Is Nothing Then
                Dim tmpRow As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.ActiveRow
                ' Climbs from a child-band row up to its top-level row, stopping below a group-by
                ' row because that row has no list index in the view. The result is a ListIndex
                ' into dv1, which GetRowWithListIndex can map back to a row.
                While Not tmpRow.ParentRow Is Nothing AndAlso Not TypeOf (tmpRow.ParentRow) Is Infragistics.Win.UltraWinGrid.UltraGridGroupByRow
                    tmpRow = tmpRow.ParentRow
                End While
                Return tmpRow.ListIndex
            Else
                Return -1
            End If
        End Get
    End Property

    ''' <summary>
    ''' Set in PreFill and read in ResumeBindingPostThread, so it links the two halves of each load.
    ''' </summary>
    Dim currentRow As Integer
    Public Overridable Sub Refill(ByVal startRow As Integer)
        PreFill()
        Me.Cursor = Cursors.WaitCursor
        m_GridLoading = True
        startRowThread = startRow
        ' The page is loaded on the calling thread, so the bound table changes on the UI
        ' thread. ReFillDataThread receives only the principal, which is why the start row
        ' is handed over in startRowThread.
        ReFillDataThread(Thread.CurrentPrincipal)
    End Sub

    ''' <summary>
    ''' Written by Refill just before ReFillDataThread reads it.
    ''' </summary>
    Dim startRowThread As Integer
    Private Sub ReFillDataThread(ByVal state As Object)
        ' The principal passed in by Refill is installed before any data access.
        Thread.CurrentPrincipal = CType(state, Security.Principal.IPrincipal)
        Try
            Dim MI As MethodInvoker
            If FillByPage Then
                If FillMethod = "Fill" Then
                    ' Unlike Fill, the Refill path does not clear the dataset first, so rows
                    ' loaded earlier stay in the table.
                    DataAdapter.FillPage(dsOSNOVAOSIGURANJADataSet1, startRowThread, PageSize)
                Else
                    Dim FillMethodInfoPageBy As Reflection.MethodInfo = DataAdapter.GetType().GetMethod("FillPageBy" & FillMethod.Substring(6))
                    InvokeFillByMethod(FillMethod, DataAdapter, dsOSNOVAOSIGURANJADataSet1, FillMethodInfoPageBy, startRowThread, PageSize)
                End If

            End If
            MI = New MethodInvoker(AddressOf ResumeBindingPostThread)
            ' ResumeBindingPostThread touches the control, so off the UI thread it is
            ' marshalled to the UI thread. Invoke waits until it has finished.
            If Me.InvokeRequired Then
                Invoke(MI)
            Else
                ResumeBindingPostThread()
            End If
        Catch ex As Vallevan.Exception
            If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()
            ShowMessage(ex.Message)
        End Try
    End Sub

    Private Sub Grid_AfterRowRegionScroll(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowScrollRegionEventArgs)
        ' A group-by row at the top means the rows are grouped, and list positions no longer track
        ' the page boundary, so no paging happens.
        Dim FirstRow As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.ActiveRowScrollRegion.FirstRow
        If TypeOf (FirstRow) Is Infragistics.Win.UltraWinGrid.UltraGridGroupByRow Then Exit Sub
        If GridLoading Then Exit Sub
        ' Triggers once the visible window reaches the last loaded row. For example, with 60 rows
        ' loaded, first visible index 45 and 15 rows visible, 45 + 15 = 60 >= 60, so m_StartRow
        ' goes from 0 to 60 and Refill(60) asks for the next page.
        If FirstRow.Index + Me.ActiveRowScrollRegion.VisibleRows.Count >= Me.Rows.Count Then
            m_StartRow = m_StartRow + m_PageSize
            Refill(m_StartRow)
        End If
    End Sub
End Class

''' <summary>
''' Same loading, paging and selection handling as the previous grid, bound to the OSOBNIODBITAK
''' table and without a fill-method list or filter-value property.
''' </summary>
Public Class OSOBNIODBITAKDataGrid
    Inherits VallevanDataGrid

    Private dsOSOBNIODBITAKDataSet1 As OSOBNIODBITAKDataSet
    Private dv1 As DataView
    Private m_FillMethod As String = "Fill"
    Private m_FillByPage As Boolean = False
    Private m_PageSize As Integer = 60
    Private m_StartRow As Integer
    Private m_GridLoading As Boolean
    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance()


    Public Sub New()
        MyBase.New()
        dsOSOBNIODBITAKDataSet1 = New OSOBNIODBITAKDataSet
        dv1 = New DataView
        dv1.Table = dsOSOBNIODBITAKDataSet1.OSOBNIODBITAK
        Me.DataSource = dv1
        ' This scroll handler is what triggers paged Refill calls for this grid.
        AddHandler AfterRowRegionScroll, New Infragistics.Win.UltraWinGrid.RowScrollRegionEventHandler(AddressOf Grid_AfterRowRegionScroll)
    End Sub

    <System.ComponentModel.Browsable(False)> _
    <Category("Vallevan Work With ")> _
    Public Overridable Property DataSet() As OSOBNIODBITAKDataSet
        Get
            Return dsOSOBNIODBITAKDataSet1
        End Get
        Set(ByVal Value As OSOBNIODBITAKDataSet)
            dsOSOBNIODBITAKDataSet1 = Value
            ' Keeps the grid on the same view object when the dataset is replaced. A Nothing value
            ' throws here after the field has already been overwritten.
            dv1.Table = dsOSOBNIODBITAKDataSet1.OSOBNIODBITAK
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    <Category("Vallevan Work With ")> _
    Public Overridable ReadOnly Property DataAdapter() As IOSOBNIODBITAKDataAdapter
        Get
            ' Creates the shared default factory lazily if none has been assigned yet, then takes
            ' this grid's adapter from it.
            If DataAdapterFactory.Provider Is Nothing Then
                DataAdapterFactory.Provider = New SimpleDataAdapterFactory
            End If
            If Not DataAdapterFactory.Provider Is Nothing Then
                Return DataAdapterFactory.GetOSOBNIODBITAKDataAdapter
            End If
            Return Nothing
        End Get
    End Property
    <System.ComponentModel.Browsable(False)> _
     <Category("Vallevan Work With ")> _
    Public Overridable ReadOnly Property DataView() As DataView
        Get
            Return dv1
        End Get
    End Property
    <DefaultValue(False), _
        Category("Vallevan Work With ")> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return m_FillByPage
        End Get
        Set(ByVal Value As Boolean)
            m_FillByPage = Value
        End Set
    End Property
    <DefaultValue(60), _
         Category("Vallevan Work With ")> _
     Public Overridable Property PageSize() As Integer
        Get
            Return m_PageSize
        End Get
        Set(ByVal Value As Integer)
            m_PageSize = Value
        End Set
    End Property
    <DefaultValue(False)> _
     <System.ComponentModel.Browsable(False)> _
    Public Overridable ReadOnly Property GridLoading() As Boolean
        Get
            Return m_GridLoading
        End Get
    End Property
    <Category("Vallevan Work With "), _
    DefaultValue("Fill"), _
     TypeConverter(GetType(VallevanDataGrid.FillMethodsConverter))> _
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
        ' At design time the designer never runs a query.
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
        PreFill()
        ' PreFill runs before the clear so the active row's index is read while the old rows still
        ' exist and before m_GridLoading blocks CurrentRowIndex.
        dsOSOBNIODBITAKDataSet1.Clear()
        m_StartRow = 0
        Me.Cursor = Cursors.WaitCursor
        m_GridLoading = True
        FillDataThread(System.Threading.Thread.CurrentPrincipal)
    End Sub

    Private Sub FillDataThread(ByVal state As Object)
        ' Makes the caller's principal current before the adapter runs.
        Thread.CurrentPrincipal = CType(state, Security.Principal.IPrincipal)
        Try
            Dim MI As MethodInvoker
            If FillByPage Then
                If FillMethod = "Fill" Then
                    DataAdapter.FillPage(dsOSOBNIODBITAKDataSet1, 0, PageSize)
                Else
                    ' Drops the six-character "FillBy" prefix and prepends "FillPageBy" to get the
                    ' paged counterpart of the chosen fill method, which is called with start row
                    ' 0 and PageSize.
                    Dim FillMethodInfoPageBy As Reflection.MethodInfo = DataAdapter.GetType().GetMethod("FillPageBy" & FillMethod.Substring(6))
                    InvokeFillByMethod(FillMethod, DataAdapter, dsOSOBNIODBITAKDataSet1, FillMethodInfoPageBy, 0, PageSize)
                End If

            Else
                If FillMethod = "Fill" Then
                    DataAdapter.Fill(dsOSOBNIODBITAKDataSet1)
                Else
                    Dim FillMethodInfo As Reflection.MethodInfo = DataAdapter.GetType().GetMethod(FillMethod)

                    InvokeFillByMethod(FillMethod, DataAdapter, dsOSOBNIODBITAKDataSet1, FillMethodInfo)

                End If
            End If
            MI = New MethodInvoker(AddressOf ResumeBindingPostThread)
            ' The UI update goes through Invoke only when this runs off the thread that owns the
            ' grid.
            If Me.InvokeRequired Then
                Invoke(MI)
            Else
                ResumeBindingPostThread()
            End If
        Catch ex As Vallevan.Exception
            ' Only Vallevan.Exception is caught. The grid is still unfrozen before the error text
            ' is shown.
            If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()
            ShowMessage(ex.Message)
        End Try
    End Sub
    Private Sub PreFill()
        ' Records the top-level list index of the active row, or -1, so it can be reselected once
        ' loading ends.
        currentRow = CurrentRowIndex
        Me.SuspendLayout()
        Me.BindingContext(DataView).SuspendBinding()
        Me.BeginUpdate()
    End Sub

    Private Sub ResumeBindingPostThread()
        Me.Cursor = Cursors.Default
        ' The count shown is dv1's visible row count, formatted with the invariant culture and
        ' followed by the localized "Rows" text.
        Me.Text = "Faktori osobnog odbitka : " + DataView.Count.ToString(CultureInfo.InvariantCulture) + " " + m_Resources.GetString("Rows")
        m_GridLoading = False
        Me.EndUpdate()
        Me.BindingContext(DataView).ResumeBinding()
        Me.ResumeLayout()
        ' Reselects the row remembered by PreFill. If that index is -1 or past the loaded rows,
        ' ActiveRow is Nothing and the selection step is skipped.
        Me.ActiveRow = Me.Rows.GetRowWithListIndex(currentRow)
        If Not Me.ActiveRow Is Nothing Then
            Me.ActiveRow.Selected = True
        End If
    End Sub

    Public ReadOnly Property CurrentRowIndex() As Integer
        Get
            If GridLoading Then
                Return -1
            End If
            If Not Me.ActiveRow Is Nothing Then
                Dim tmpRow As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.ActiveRow
                ' Walks up through child bands to the band-0 row, or stops at a row whose parent
                ' is a group-by row, because only those rows carry a list index into the view.
                While Not tmpRow.ParentRow Is Nothing AndAlso Not TypeOf (tmpRow.ParentRow) Is Infragistics.Win.UltraWinGrid.UltraGridGroupByRow
                    tmpRow = tmpRow.ParentRow
                End While
                Return tmpRow.ListIndex
            Else
                Return -1
            End If
        End Get
    End Property

    Dim currentRow As Integer
    Public Overridable Sub Refill(ByVal startRow As Integer)
        PreFill()
        Me.Cursor = Cursors.WaitCursor
        m_GridLoading = True
        startRowThread = startRow
        ' ReFillDataThread receives only the principal, so the start row is handed over in
        ' startRowThread.
        ReFillDataThread(Thread.CurrentPrincipal)
    End Sub

    Dim startRowThread As Integer
    Private Sub ReFillDataThread(ByVal state As Object)
        ' Installs the caller's principal before any data access.
        Thread.CurrentPrincipal = CType(state, Security.Principal.IPrincipal)
        Try
            Dim MI As MethodInvoker
            If FillByPage Then
                If FillMethod = "Fill" Then
                    ' Adds the page that starts at startRowThread without clearing earlier rows,
                    ' so pages accumulate as the user scrolls.
                    DataAdapter.FillPage(dsOSOBNIODBITAKDataSet1, startRowThread, PageSize)
                Else
                    Dim FillMethodInfoPageBy As Reflection.MethodInfo = DataAdapter.GetType().GetMethod("FillPageBy" & FillMethod.Substring(6))
                    InvokeFillByMethod(FillMethod, DataAdapter, dsOSOBNIODBITAKDataSet1, FillMethodInfoPageBy, startRowThread, PageSize)
                End If

            End If
            MI = New MethodInvoker(AddressOf ResumeBindingPostThread)
            If Me.InvokeRequired Then
                Invoke(MI)
            Else
                ResumeBindingPostThread()
            End If
        Catch ex As Vallevan.Exception
            If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()
            ShowMessage(ex.Message)
        End Try
    End Sub

    Private Sub Grid_AfterRowRegionScroll(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowScrollRegionEventArgs)
        Dim FirstRow As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.ActiveRowScrollRegion.FirstRow
        If TypeOf (FirstRow) Is Infragistics.Win.UltraWinGrid.UltraGridGroupByRow Then Exit Sub
        If GridLoading Then Exit Sub
        ' Fires when the first visible index plus the visible row count reaches the loaded row
        ' count, for example 100 + 20 >= 120. The next request then starts PageSize rows after the
        ' previous one.
        If FirstRow.Index + Me.ActiveRowScrollRegion.VisibleRows.Count >= Me.Rows.Count Then
            m_StartRow = m_StartRow + m_PageSize
            Refill(m_StartRow)
        End If
    End Sub
End Class
