' Two grid controls, each showing one table of its own typed dataset through a DataView and
' loading that dataset with an adapter from a shared factory. Loading runs InitLayout, then
' MyLoadData, then Fill, which calls PreFill, then FillDataThread, then ResumeBindingPostThread;
' scrolling to the last loaded row calls Refill, which takes the same path without clearing the
' dataset. m_GridLoading is set for the whole load, and while it is set CurrentRowIndex returns -1
' and scroll paging is ignored. currentRow carries the active row across a reload, and m_StartRow
' and startRowThread carry the page offset. The two classes share the same code apart from the
' dataset, table, adapter interface and caption.
Option Strict Off
Option Explicit On

Imports System.Data
Imports System.Drawing
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Vallevan.Data.Logic


''' <summary>
''' Grid over the KORISNIK table; it owns its dataset and view, and callers reach the data through
''' the DataSet, DataView and DataAdapter properties.
''' </summary>
Public Class KORISNIKDataGrid
    Inherits VallevanDataGrid

#Region " Designtime"

#Region "--------= VALLEVAN DESIGN TIME =----------------------------------------------------"

#Region "--------=Instance Member Variables=-------------------------------------------------"
    ''' <summary>
    ''' Replaced through the DataSet setter, which also repoints dv1 so that the grid and this field
    ''' stay on the same dataset.
    ''' </summary>
    Private dsKORISNIKDataSet1 As ZalbeNex.KORISNIKDataSet
    Private dv1 As DataView
    ''' <summary>
    ''' "Fill" selects the adapter's own Fill or FillPage; any other value is taken as an adapter
    ''' method name. For paged loading its first six characters are replaced by FillPageBy, so
    ''' "FillByName" becomes "FillPageByName".
    ''' </summary>
    Private m_FillMethod As String = "Fill"
    Private m_FillByPage As Boolean = False
    Private m_PageSize As Integer = 60
    ''' <summary>
    ''' Row offset of the last page requested: Fill resets it to 0, and each scroll to the end adds
    ''' m_PageSize.
    ''' </summary>
    Private m_StartRow As Integer
    ''' <summary>
    ''' Set by Fill and Refill and cleared in ResumeBindingPostThread.
    ''' </summary>
    Private m_GridLoading As Boolean
#End Region

    Public Sub New()
        MyBase.New()
        dsKORISNIKDataSet1 = New ZalbeNex.KORISNIKDataSet
        dv1 = New DataView
        dv1.Table = dsKORISNIKDataSet1.KORISNIK
        ' The grid binds to the view, not to the table, so the rows it shows and the count in the
        ' caption both come from dv1.
        Me.DataSource = dv1
    End Sub

#Region "--------=DataSet Property=----------------------------------------------------------"
    <System.ComponentModel.Category("Vallevan Work With "), _
     System.ComponentModel.Browsable(False)> _
     Public Overridable Property DataSet() As ZalbeNex.KORISNIKDataSet
        Get
            Return dsKORISNIKDataSet1
        End Get
        Set(ByVal Value As ZalbeNex.KORISNIKDataSet)
            ' Value must not be Nothing, since its KORISNIK table is read at once to repoint the
            ' view.
            dsKORISNIKDataSet1 = Value
            dv1.Table = dsKORISNIKDataSet1.KORISNIK
        End Set
    End Property
#End Region

#Region "--------=DataAdapter Property=-------------------------------------------------------"
    <System.ComponentModel.Category("Vallevan Work With "), _
     System.ComponentModel.Browsable(False)> _
     Public Overridable ReadOnly Property DataAdapter() As ZalbeNex.IKORISNIKDataAdapter
        Get
            ' Installs SimpleDataAdapterFactory as the shared provider when none is set; this is
            ' static factory state, so it applies to every grid. Each read of this property asks
            ' the factory again for an adapter.
            If ZalbeNex.DataAdapterFactory.Provider Is Nothing Then
                ZalbeNex.DataAdapterFactory.Provider = New ZalbeNex.SimpleDataAdapterFactory()
            End If

            If ZalbeNex.DataAdapterFactory.Provider IsNot Nothing Then
                Return ZalbeNex.DataAdapterFactory.GetKORISNIKDataAdapter()
            End If

            Return Nothing
        End Get
    End Property
#End Region

#Region "--------=DataView Property=----------------------------------------------------------"
    <System.ComponentModel.Category("Vallevan Work With "), _
    System.ComponentModel.Browsable(False)>
    Public Overridable ReadOnly Property DataView() As DataView
        Get
            Return dv1
        End Get
    End Property
#End Region

#Region "--------=FillByPage ----------------------------------------------------------"
    <System.ComponentModel.Category("Vallevan Work With "), _
     System.ComponentModel.DefaultValue(False)> _
     Public Overridable Property FillByPage() As Boolean
        Get
            Return m_FillByPage
        End Get
        Set(ByVal Value As Boolean)
            m_FillByPage = Value
        End Set
    End Property
#End Region

#Region "--------=PageSize ----------------------------------------------------------"
    <System.ComponentModel.Category("Vallevan Work With "), _
     System.ComponentModel.DefaultValue(60)> _
     Public Overridable Property PageSize() As Integer
        Get
            Return m_PageSize
        End Get
        Set(ByVal Value As Integer)
            m_PageSize = Value
        End Set
    End Property
#End Region

#Region "--------=GridLoading  ----------------------------------------------------------="
    <System.ComponentModel.DefaultValue(False), _
    System.ComponentModel.Browsable(False)>
    Public Overridable ReadOnly Property GridLoading() As Boolean
        Get
            Return m_GridLoading
        End Get
    End Property
#End Region

#Region "--------=FillMethod ----------------------------------------------------------"
    <System.ComponentModel.Category("Vallevan Work With "), _
     System.ComponentModel.DefaultValue("Fill"), _
     System.ComponentModel.TypeConverter(GetType(VallevanDataGrid.FillMethodsConverter))> _
     Public Overridable Property FillMethod() As String
        Get
            Return m_FillMethod
        End Get
        Set(ByVal value As String)
            m_FillMethod = value
        End Set
    End Property
#End Region

#End Region
#End Region

#Region "--------= RUNTIME  =---------------------------------------------------"

#Region "--------= Layout and Data Binding =-------------------------------------------------"
    ''' <summary>
    ''' Data is loaded only outside the designer, after the base layout has run.
    ''' </summary>
    Protected Overrides Sub InitLayout()

        MyBase.InitLayout()

        If Not Me.DesignMode Then '--- if DesignMode = False
            MyLoadData()
        End If

    End Sub

    ''' <summary>
    ''' Overridable hook for the startup load; by default it fills only when FillAtStartup is set.
    ''' </summary>
    Public Overridable Sub MyLoadData()
        '--- load the data
        If Me.FillAtStartup Then
            Fill()

        End If
    End Sub

#End Region

#Region "--------= Data Fill Methods =-------------------------------------------------------"

    ''' <summary>
    ''' Supplies the localized word that follows the row count in the caption.
    ''' </summary>
    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance

    ''' <summary>
    ''' Full reload. PreFill must run before m_GridLoading is set, because CurrentRowIndex returns
    ''' -1 while loading and the saved row would then be lost. Clearing the dataset and zeroing
    ''' m_StartRow makes paging start again from the first page.
    ''' </summary>
    Public Overridable Sub Fill()
        PreFill()
        Me.dsKORISNIKDataSet1.Clear()
        m_StartRow = 0
        Me.Cursor = Cursors.WaitCursor
        m_GridLoading = True
        ' This loads on the calling thread, as FillByPage and FillMethod say.
        FillDataThread(System.Threading.Thread.CurrentPrincipal)

    End Sub

    Private Sub FillDataThread(ByVal state As Object)
        ' Assigns the principal received as state; called from Fill, this is the caller's own
        ' principal, so the adapter runs under the same identity.
        Threading.Thread.CurrentPrincipal = CType(state, System.Security.Principal.IPrincipal)
        Try
            ' Four routes: paged or not, and the adapter's own method or one found by name and
            ' passed to InvokeFillByMethod. For example, paged with PageSize 60 and FillMethod
            ' "Fill" calls FillPage(dataset, 0, 60).
            If Me.FillByPage Then
                If Me.FillMethod = "Fill" Then
                    Me.DataAdapter.FillPage(Me.dsKORISNIKDataSet1, 0, Me.PageSize)
                Else
                    Dim method As Reflection.MethodInfo = Me.DataAdapter.GetType.GetMethod("FillPageBy" & Me.FillMethod.Substring(6))
                    InvokeFillByMethod(Me.FillMethod, Me.DataAdapter, Me.dsKORISNIKDataSet1, method, 0, Me.PageSize)
                End If
            Else
                If Me.FillMethod = "Fill" Then
                    Me.DataAdapter.Fill(Me.dsKORISNIKDataSet1)
                Else
                    Dim method As Reflection.MethodInfo = Me.DataAdapter.GetType.GetMethod(Me.FillMethod)
                    InvokeFillByMethod(Me.FillMethod, Me.DataAdapter, Me.dsKORISNIKDataSet1, method)
                End If
            End If

            ' Rebinding has to happen on the grid's thread: Invoke marshals it when the caller is
            ' on another thread, otherwise it runs directly.
            Dim pi As New MethodInvoker(AddressOf ResumeBindingPostThread)
            If Me.InvokeRequired Then
                Me.Invoke(pi)
            Else
                '---end of thread
                ResumeBindingPostThread()
            End If

        Catch e As Vallevan.Exception
            ' Only Vallevan.Exception is caught. The grid is rebound before the message is shown,
            ' so the cursor, caption and binding come back even on failure; other exceptions pass
            ' to the caller without this step.
            If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()
            ShowMessage(e.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the active row's list index, then suspends layout, the binding of DataView and grid
    ''' painting; ResumeBindingPostThread undoes the three in reverse order.
    ''' </summary>
    Private Sub PreFill()
        currentRow = Me.CurrentRowIndex
        Me.SuspendLayout()
        Me.BindingContext(DataView).SuspendBinding()
        Me.BeginUpdate()

    End Sub

    ''' <summary>
    ''' Runs once per Fill or Refill, after success or after a Vallevan.Exception, and ends the
    ''' loading state.
    ''' </summary>
    Private Sub ResumeBindingPostThread()
        Me.Cursor = Cursors.Default
        ' The count is formatted with the invariant culture, so 1500 rows show as "1500" with no
        ' group separator, followed by the resource word.
        Me.Text = "Korisnik aplikacije : " & Me.DataView.Count.ToString(Globalization.CultureInfo.InvariantCulture) & " " & m_Resources.GetString("Rows")
        m_GridLoading = False
        Me.EndUpdate()
        Me.BindingContext(DataView).ResumeBinding()
        '--- Bind data to Data grid
        Me.ResumeLayout()

        ' Runs after binding resumes so that the rows exist, and reselects the list index saved in
        ' PreFill; the Nothing check covers a lookup that finds no row.
        Me.ActiveRow = Me.Rows.GetRowWithListIndex(currentRow)
        If Not Me.ActiveRow Is Nothing Then
            Me.ActiveRow.Selected = True
        End If

    End Sub

    ''' <summary>
    ''' Climbs from the active row through its parents until it reaches a top-level row or a row
    ''' directly under a group-by row, and returns that row's ListIndex, so a selected child row
    ''' reports its parent's index. Returns -1 when nothing is active or a load is running.
    ''' </summary>
    Public ReadOnly Property CurrentRowIndex() As Integer
        Get
            If Me.GridLoading Then Return -1 '--- grid is loading see m_GridLoading
            If Not Me.ActiveRow Is Nothing Then
                Dim grow As UltraGridRow = Me.ActiveRow
                While Not (grow.ParentRow Is Nothing) AndAlso Not TypeOf (grow.ParentRow) Is Infragistics.Win.UltraWinGrid.UltraGridGroupByRow
                    grow = grow.ParentRow
                End While
                Return grow.ListIndex
            End If
            Return -1
        End Get
    End Property

    ''' <summary>
    ''' List index saved by PreFill and restored by ResumeBindingPostThread; Fill and Refill share
    ''' it.
    ''' </summary>
    Dim currentRow As Integer
#End Region

#Region "----------------- Paging-----------"

    Dim startRowThread As Integer

    ''' <summary>
    ''' Unlike Fill, this neither clears the dataset nor resets m_StartRow, so rows already loaded
    ''' stay in the table.
    ''' </summary>
    Public Overridable Sub Refill(ByVal startRow As Integer)
        PreFill()
        Me.Cursor = Cursors.WaitCursor
        m_GridLoading = True
        ' The start row goes through a field because ReFillDataThread's state argument carries
        ' the principal.
        startRowThread = startRow
        ' The page loads on the calling thread, so the bound table changes on the UI thread.
        ReFillDataThread(Threading.Thread.CurrentPrincipal)
    End Sub

    Private Sub ReFillDataThread(ByVal state As Object)
        Threading.Thread.CurrentPrincipal = CType(state, System.Security.Principal.IPrincipal)
        Try
            ' Only paged loading fetches anything here. With FillByPage False, nothing is loaded,
            ' but the grid is still rebound and the caption refreshed.
            If Me.FillByPage Then
                If Me.FillMethod = "Fill" Then
                    Me.DataAdapter.FillPage(Me.dsKORISNIKDataSet1, startRowThread, Me.PageSize)
                Else
                    Dim method As Reflection.MethodInfo = Me.DataAdapter.GetType.GetMethod("FillPageBy" & Me.FillMethod.Substring(6))
                    InvokeFillByMethod(Me.FillMethod, Me.DataAdapter, Me.dsKORISNIKDataSet1, method, startRowThread, Me.PageSize)
                End If
            End If

            Dim pi As New MethodInvoker(AddressOf ResumeBindingPostThread)
            If Me.InvokeRequired Then
                Me.Invoke(pi)
            Else
                'end of thread
                ResumeBindingPostThread()
            End If

        Catch e As Vallevan.Exception
            If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()
            ShowMessage(e.Message)
        End Try

    End Sub
#End Region

    ''' <summary>
    ''' Requests the next page when the visible rows reach the end of the loaded rows. Example with
    ''' PageSize 60 and 60 rows loaded: first visible index 45 plus 15 visible rows gives 60, which
    ''' is at least Rows.Count, so m_StartRow becomes 60 and Refill(60) asks for rows from offset
    ''' 60.
    ''' </summary>
    Private Sub Grid_AfterRowRegionScroll(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.RowScrollRegionEventArgs) Handles Me.AfterRowRegionScroll
        Dim row As UltraGridRow = Me.ActiveRowScrollRegion.FirstRow
        'ovo nece proci ako je grid grupisan, zato...  
        If TypeOf row Is Infragistics.Win.UltraWinGrid.UltraGridGroupByRow Then
            ' When the first visible row is a group-by row, scrolling does not trigger paging.
            Return
        End If
        ' Blocks a nested Refill while a load is still marked as running.
        If Me.GridLoading Then Return
        Dim iLastVisibleRow As Integer = row.Index + Me.ActiveRowScrollRegion.VisibleRows.Count
        If iLastVisibleRow >= Me.Rows.Count Then
            'm_StartRow coud be used here to roll up pages in case of desc filling
            m_StartRow = m_StartRow + m_PageSize
            ' m_StartRow advances even when FillByPage is False, in which case Refill fetches
            ' nothing.
            Refill(m_StartRow)
        End If
    End Sub

#End Region

End Class

''' <summary>
''' Same design as KORISNIKDataGrid, over the OBRACUN table and adapter.
''' </summary>
Public Class OBRACUNDataGrid
    Inherits VallevanDataGrid

#Region " Designtime"

#Region "--------= VALLEVAN DESIGN TIME =----------------------------------------------------"

#Region "--------=Instance Member Variables=-------------------------------------------------"
    ''' <summary>
    ''' Swapped only through the DataSet setter, which keeps dv1 on this dataset's OBRACUN table.
    ''' </summary>
    Private dsOBRACUNDataSet1 As ZalbeNex.OBRACUNDataSet
    Private dv1 As DataView
    Private m_FillMethod As String = "Fill"
    Private m_FillByPage As Boolean = False
    Private m_PageSize As Integer = 60
    ''' <summary>
    ''' Zeroed by Fill and raised by m_PageSize on each scroll to the end.
    ''' </summary>
    Private m_StartRow As Integer
    Private m_GridLoading As Boolean
#End Region

    Public Sub New()
        MyBase.New()
        dsOBRACUNDataSet1 = New ZalbeNex.OBRACUNDataSet
        dv1 = New DataView
        dv1.Table = dsOBRACUNDataSet1.OBRACUN
        Me.DataSource = dv1
    End Sub

#Region "--------=DataSet Property=----------------------------------------------------------"
    <System.ComponentModel.Category("Vallevan Work With "), _
     System.ComponentModel.Browsable(False)> _
     Public Overridable Property DataSet() As ZalbeNex.OBRACUNDataSet
        Get
            Return dsOBRACUNDataSet1
        End Get
        Set(ByVal Value As ZalbeNex.OBRACUNDataSet)
            ' A Nothing value fails here, because the OBRACUN table is read at once.
            dsOBRACUNDataSet1 = Value
            dv1.Table = dsOBRACUNDataSet1.OBRACUN
        End Set
    End Property
#End Region

#Region "--------=DataAdapter Property=-------------------------------------------------------"
    <System.ComponentModel.Category("Vallevan Work With "), _
     System.ComponentModel.Browsable(False)> _
     Public Overridable ReadOnly Property DataAdapter() As ZalbeNex.IOBRACUNDataAdapter
        Get
            ' Shares the static provider with every other grid; the first grid to find it empty
            ' installs SimpleDataAdapterFactory.
            If ZalbeNex.DataAdapterFactory.Provider Is Nothing Then
                ZalbeNex.DataAdapterFactory.Provider = New ZalbeNex.SimpleDataAdapterFactory()
            End If

            If ZalbeNex.DataAdapterFactory.Provider IsNot Nothing Then
                Return ZalbeNex.DataAdapterFactory.GetOBRACUNDataAdapter()
            End If

            Return Nothing
        End Get
    End Property
#End Region

#Region "--------=DataView Property=----------------------------------------------------------"
    <System.ComponentModel.Category("Vallevan Work With "), _
    System.ComponentModel.Browsable(False)>
    Public Overridable ReadOnly Property DataView() As DataView
        Get
            Return dv1
        End Get
    End Property
#End Region

#Region "--------=FillByPage ----------------------------------------------------------"
    <System.ComponentModel.Category("Vallevan Work With "), _
     System.ComponentModel.DefaultValue(False)> _
     Public Overridable Property FillByPage() As Boolean
        Get
            Return m_FillByPage
        End Get
        Set(ByVal Value As Boolean)
            m_FillByPage = Value
        End Set
    End Property
#End Region

#Region "--------=PageSize ----------------------------------------------------------"
    <System.ComponentModel.Category("Vallevan Work With "), _
     System.ComponentModel.DefaultValue(60)> _
     Public Overridable Property PageSize() As Integer
        Get
            Return m_PageSize
        End Get
        Set(ByVal Value As Integer)
            m_PageSize = Value
        End Set
    End Property
#End Region

#Region "--------=GridLoading  ----------------------------------------------------------="
    <System.ComponentModel.DefaultValue(False), _
    System.ComponentModel.Browsable(False)>
    Public Overridable ReadOnly Property GridLoading() As Boolean
        Get
            Return m_GridLoading
        End Get
    End Property
#End Region

#Region "--------=FillMethod ----------------------------------------------------------"
    <System.ComponentModel.Category("Vallevan Work With "), _
     System.ComponentModel.DefaultValue("Fill"), _
     System.ComponentModel.TypeConverter(GetType(VallevanDataGrid.FillMethodsConverter))> _
     Public Overridable Property FillMethod() As String
        Get
            Return m_FillMethod
        End Get
        Set(ByVal value As String)
            m_FillMethod = value
        End Set
    End Property
#End Region

#End Region
#End Region

#Region "--------= RUNTIME  =---------------------------------------------------"

#Region "--------= Layout and Data Binding =-------------------------------------------------"
    ''' <summary>
    ''' Skips loading in the designer; at run time MyLoadData decides, based on FillAtStartup.
    ''' </summary>
    Protected Overrides Sub InitLayout()

        MyBase.InitLayout()

        If Not Me.DesignMode Then '--- if DesignMode = False
            MyLoadData()
        End If

    End Sub

    Public Overridable Sub MyLoadData()
        '--- load the data
        If Me.FillAtStartup Then
            Fill()

        End If
    End Sub

#End Region

#Region "--------= Data Fill Methods =-------------------------------------------------------"

    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance

    ''' <summary>
    ''' PreFill has to run before m_GridLoading is set so that the active row is captured; the
    ''' dataset is cleared and paging restarts at offset 0.
    ''' </summary>
    Public Overridable Sub Fill()
        PreFill()
        Me.dsOBRACUNDataSet1.Clear()
        m_StartRow = 0
        Me.Cursor = Cursors.WaitCursor
        m_GridLoading = True
        ' This loads on the calling thread, as FillByPage and FillMethod say.
        FillDataThread(System.Threading.Thread.CurrentPrincipal)

    End Sub

    Private Sub FillDataThread(ByVal state As Object)
        ' The principal arrives through the Object state argument and is set on the current thread
        ' before the adapter is called.
        Threading.Thread.CurrentPrincipal = CType(state, System.Security.Principal.IPrincipal)
        Try
            If Me.FillByPage Then
                If Me.FillMethod = "Fill" Then
                    Me.DataAdapter.FillPage(Me.dsOBRACUNDataSet1, 0, Me.PageSize)
                Else
                    ' Paged named loading: "FillByX" maps to "FillPageByX", and the start row 0
                    ' and PageSize are passed after the dataset.
                    Dim method As Reflection.MethodInfo = Me.DataAdapter.GetType.GetMethod("FillPageBy" & Me.FillMethod.Substring(6))
                    InvokeFillByMethod(Me.FillMethod, Me.DataAdapter, Me.dsOBRACUNDataSet1, method, 0, Me.PageSize)
                End If
            Else
                If Me.FillMethod = "Fill" Then
                    Me.DataAdapter.Fill(Me.dsOBRACUNDataSet1)
                Else
                    ' Unpaged named loading looks up FillMethod unchanged.
                    Dim method As Reflection.MethodInfo = Me.DataAdapter.GetType.GetMethod(Me.FillMethod)
                    InvokeFillByMethod(Me.FillMethod, Me.DataAdapter, Me.dsOBRACUNDataSet1, method)
                End If
            End If

            ' Rebinding runs on the grid's thread, through Invoke if the caller is on a different
            ' thread.
            Dim pi As New MethodInvoker(AddressOf ResumeBindingPostThread)
            If Me.InvokeRequired Then
                Me.Invoke(pi)
            Else
                '---end of thread
                ResumeBindingPostThread()
            End If

        Catch e As Vallevan.Exception
            ' The grid is restored before the message appears; only Vallevan.Exception takes this
            ' path.
            If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()
            ShowMessage(e.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The three suspensions here are released in reverse order in ResumeBindingPostThread.
    ''' </summary>
    Private Sub PreFill()
        currentRow = Me.CurrentRowIndex
        Me.SuspendLayout()
        Me.BindingContext(DataView).SuspendBinding()
        Me.BeginUpdate()

    End Sub

    Private Sub ResumeBindingPostThread()
        Me.Cursor = Cursors.Default
        ' Caption is the label, the view's row count in invariant format, and the localized rows
        ' word.
        Me.Text = "Obraeun : " & Me.DataView.Count.ToString(Globalization.CultureInfo.InvariantCulture) & " " & m_Resources.GetString("Rows")
        m_GridLoading = False
        Me.EndUpdate()
        Me.BindingContext(DataView).ResumeBinding()
        '--- Bind data to Data grid
        Me.ResumeLayout()

        ' Reselects the row saved in currentRow once the rows are bound again.
        Me.ActiveRow = Me.Rows.GetRowWithListIndex(currentRow)
        If Not Me.ActiveRow Is Nothing Then
            Me.ActiveRow.Selected = True
        End If

    End Sub

    ''' <summary>
    ''' Returns the ListIndex of the top data row above the active row, stopping under a group-by
    ''' row; -1 if no row is active or a load is running.
    ''' </summary>
    Public ReadOnly Property CurrentRowIndex() As Integer
        Get
            If Me.GridLoading Then Return -1 '--- grid is loading see m_GridLoading
            If Not Me.ActiveRow Is Nothing Then
                Dim grow As UltraGridRow = Me.ActiveRow
                While Not (grow.ParentRow Is Nothing) AndAlso Not TypeOf (grow.ParentRow) Is Infragistics.Win.UltraWinGrid.UltraGridGroupByRow
                    grow = grow.ParentRow
                End While
                Return grow.ListIndex
            End If
            Return -1
        End Get
    End Property

    Dim currentRow As Integer
#End Region

#Region "----------------- Paging-----------"

    Dim startRowThread As Integer

    ''' <summary>
    ''' Adds a page to the rows already loaded; the dataset is not cleared.
    ''' </summary>
    Public Overridable Sub Refill(ByVal startRow As Integer)
        PreFill()
        Me.Cursor = Cursors.WaitCursor
        m_GridLoading = True
        startRowThread = startRow
        ' The page loads on the calling thread, so the bound table changes on the UI thread.
        ' The start row travels through startRowThread.
        ReFillDataThread(Threading.Thread.CurrentPrincipal)
    End Sub

    Private Sub ReFillDataThread(ByVal state As Object)
        Threading.Thread.CurrentPrincipal = CType(state, System.Security.Principal.IPrincipal)
        Try
            ' With FillByPage False this loads nothing but still rebinds.
            If Me.FillByPage Then
                If Me.FillMethod = "Fill" Then
                    Me.DataAdapter.FillPage(Me.dsOBRACUNDataSet1, startRowThread, Me.PageSize)
                Else
                    Dim method As Reflection.MethodInfo = Me.DataAdapter.GetType.GetMethod("FillPageBy" & Me.FillMethod.Substring(6))
                    InvokeFillByMethod(Me.FillMethod, Me.DataAdapter, Me.dsOBRACUNDataSet1, method, startRowThread, Me.PageSize)
                End If
            End If

            Dim pi As New MethodInvoker(AddressOf ResumeBindingPostThread)
            If Me.InvokeRequired Then
                Me.Invoke(pi)
            Else
                'end of thread
                ResumeBindingPostThread()
            End If

        Catch e As Vallevan.Exception
            If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()
            ShowMessage(e.Message)
        End Try

    End Sub
#End Region

    ''' <summary>
    ''' Same end-of-rows test as in KORISNIKDataGrid: first visible index plus visible count at or
    ''' beyond Rows.Count requests the page at m_StartRow + m_PageSize.
    ''' </summary>
    Private Sub Grid_AfterRowRegionScroll(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.RowScrollRegionEventArgs) Handles Me.AfterRowRegionScroll
        Dim row As UltraGridRow = Me.ActiveRowScrollRegion.FirstRow
        'ovo nece proci ako je grid grupisan, zato...  
        If TypeOf row Is Infragistics.Win.UltraWinGrid.UltraGridGroupByRow Then
            Return
        End If
        ' No paging while a load is running, or when the first visible row is a group-by row.
        If Me.GridLoading Then Return
        Dim iLastVisibleRow As Integer = row.Index + Me.ActiveRowScrollRegion.VisibleRows.Count
        If iLastVisibleRow >= Me.Rows.Count Then
            'm_StartRow coud be used here to roll up pages in case of desc filling
            m_StartRow = m_StartRow + m_PageSize
            Refill(m_StartRow)
        End If
    End Sub

#End Region

End Class
