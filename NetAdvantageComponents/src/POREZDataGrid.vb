' Binds an Infragistics grid to the POREZ table of a private data set through a data view, and
' loads that table from an adapter obtained from DataAdapterFactory, either whole or page by page.
' Fill and Refill both start with PreFill, which remembers the current row and suspends layout,
' binding and painting. They then load on the calling thread and finish with
' ResumeBindingPostThread, which undoes the suspension, updates the caption with the row count and
' reselects the remembered row. The m_GridLoading flag is set between these two steps and blocks
' the scroll handler, which asks for the next page once the last loaded row comes into view. The
' adapter is given the DatumObracuna date before every load.
Imports System.Globalization
Imports System.ComponentModel
Imports System.Threading

Imports ZalbeNex

Imports Infragistics.Win.UltraWinGrid
Imports System.Resources

Imports Vallevan.Resources

Public Class POREZDataGrid
	Inherits VallevanDataGrid
	''' <exclude/>
	''' <summary>
	''' 	Data Set
	''' </summary>
	Private dsPOREZDataSet1 As POREZDataSet

	''' <exclude/>
	''' <summary>
	''' 	Data View
	''' </summary>
	Private dv1 As DataView

	''' <exclude/>
	''' <summary>
	''' 	Method used to Fill the Data Adapter
	''' </summary>
	Private m_FillMethod As String = "Fill"

	''' <exclude/>
	''' <summary>
	''' 	Paging
	''' </summary>
	Private m_FillByPage As Boolean = False
	''' <summary>
	''' Rows requested per page; the first page and each further page use this count, and the scroll
	''' handler advances m_StartRow by it.
	''' </summary>
	Private m_PageSize As Integer = 60
	''' <summary>
	''' Offset of the last page requested: Fill resets it to 0, and the scroll handler raises it by
	''' PageSize each time the end of the loaded rows is reached.
	''' </summary>
	Private m_StartRow As Integer
	''' <summary>
	''' True from the start of a load until ResumeBindingPostThread runs; while it is set,
	''' CurrentRowIndex reports -1 and scrolling does not request another page.
	''' </summary>
	Private m_GridLoading As Boolean

	''' <exclude/>
	''' <summary>
	''' 	Resource Manager
	''' </summary>
	Private m_Resources As ResourceManager = ResourcesManager.Instance

	''' <exclude/>
	''' <summary>
	''' 	Constructor
	''' </summary>
	Public Sub New()
		MyBase.New()

		' The view is bound to the table before it becomes the grid's data source, so replacing
		' the data set later only needs the view's table to change.
		dsPOREZDataSet1 = New POREZDataSet
		dv1 = New DataView
		dv1.Table = dsPOREZDataSet1.POREZ
		MyBase.DataSource = dv1

		' Scrolling drives paged loading through Grid_AfterRowRegionScroll.
		AddHandler AfterRowRegionScroll, AddressOf Me.Grid_AfterRowRegionScroll
	End Sub

	''' <exclude/>
	''' <summary>
	''' 	returns the data set
	''' </summary>
	<Browsable(False), Category("Vallevan Work With ")> _
	Public Overridable Property DataSet() As POREZDataSet
		Get
			Return dsPOREZDataSet1
		End Get
		Set(ByVal Value As POREZDataSet)
			dsPOREZDataSet1 = Value
			' Repoints the existing view instead of the grid's data source, so the grid shows the
			' new data set's rows without rebinding.
			dv1.Table = dsPOREZDataSet1.POREZ
		End Set
	End Property

	<Browsable(False), Category("Vallevan Work With ")> _
	Public Overridable ReadOnly Property DataAdapter() As IPOREZDataAdapter
		Get
			' Installs SimpleDataAdapterFactory as the provider on first use when none has been
			' registered, so the check below passes.
			If DataAdapterFactory.Provider Is Nothing Then
				DataAdapterFactory.Provider = New SimpleDataAdapterFactory
			End If

			If DataAdapterFactory.Provider IsNot Nothing Then
				' The factory's adapter is cast to the concrete POREZDataAdapter so its date can
				' be set; CType throws if the factory returns another type.
				Dim da As POREZDataAdapter = CType(DataAdapterFactory.GetPOREZDataAdapter(), POREZDataAdapter)
                   da.DatumObracuna = m_datum
				Return da
			Else
				Return Nothing
			End If
		End Get
	End Property


	<Browsable(False), Category("Vallevan Work With ")> _
	Public Overridable ReadOnly Property DataView() As DataView
		Get
			Return dv1
		End Get
	End Property


	''' <exclude/>
	''' <summary>
	''' 	Set Fill By Page Option
	''' </summary>
	<DefaultValue(False), Category("Vallevan Work With ")> _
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
			Return Me.m_GridLoading
		End Get
	End Property

	''' <exclude/>
	''' <summary>
	''' 	Set the method Name to be used when filling the adapter
	''' </summary>
	<TypeConverter(GetType(FillMethodsConverter)), Category("Vallevan Work With "), DefaultValue("Fill")> _
	Public Overridable Property FillMethod() As String
		Get
			Return m_FillMethod
		End Get
		Set(ByVal Value As String)
			m_FillMethod = Value
		End Set
	End Property

	''' <exclude/>
	''' <summary>
	''' 	Initialize Layout
	''' </summary>
	Protected Overrides Sub InitLayout()
		MyBase.InitLayout()

		' Loading is skipped in the designer, so the data source is only read at run time.
		If DesignMode = False Then
			MyLoadData()
		End If
	End Sub

	''' <exclude/>
	''' <summary>
	''' 	Implements the FillAtStartup Functionality
	''' </summary>
	Public Overridable Sub MyLoadData()
		' FillAtStartup decides whether the grid loads when its layout is first initialised;
		' otherwise it stays empty until Fill is called.
		If FillAtStartup Then
			Fill()
		End If
	End Sub

	''' <exclude/>
	''' <summary>
	''' 	Clear
	''' </summary>
	Public Overridable Sub Clear()
		dsPOREZDataSet1.Clear()
	End Sub

	''' <summary>
	''' Defaults to the moment the grid is created and is passed to the adapter before each load.
	''' </summary>
	Dim m_datum As Date = Date.Now()
	Public Overridable Property DatumObracuna() As Date
		Get
			Return m_datum
		End Get
		Set(ByVal Value As Date)
			m_datum = Value
		End Set
	End Property

	''' <exclude/>
	''' <summary>
	''' 	Fill
	''' </summary>
	Public Overridable Sub Fill()
		' PreFill must run before m_GridLoading is set, because CurrentRowIndex returns -1 while
		' loading and the remembered row would then be lost.
		PreFill()

		' Fill starts over from the first page, unlike Refill, which keeps the rows already
		' loaded.
		dsPOREZDataSet1.Clear()
		m_StartRow = 0

		Cursor = Cursors.WaitCursor
           m_GridLoading = True
           DataAdapter.DatumObracuna = m_datum
		FillDataThread(System.Threading.Thread.CurrentPrincipal)
       End Sub

       
	''' <exclude/>
	''' <summary>
	''' 	Fills the data in the grid on the thread that calls Fill
	''' </summary>
	''' <param name="state"></param>
	Private Sub FillDataThread(ByVal state As Object)
		Thread.CurrentPrincipal = CType(state, System.Security.Principal.IPrincipal)

		Try
               If FillByPage Then
                   If FillMethod = "Fill" Then
                       DataAdapter.FillPage(dsPOREZDataSet1, 0, PageSize)
                   Else
                       Dim adapterType As Type = Me.DataAdapter.GetType()
                       ' A FillMethod such as "FillByName" loses its first six characters
                       ' ("FillBy"), which gives "FillPageByName", the paged method looked up on
                       ' the adapter.
                       Dim fillMethodInfo As System.Reflection.MethodInfo = adapterType.GetMethod("FillPageBy" + FillMethod.Substring(6))
                       InvokeFillByMethod(FillMethod, Me.DataAdapter, Me.dsPOREZDataSet1, fillMethodInfo, 0, PageSize)
                   End If
               Else
                   If FillMethod = "Fill" Then
                       DataAdapter.Fill(dsPOREZDataSet1)
                   Else
                       Dim adapterType As Type = Me.DataAdapter.GetType()
                       ' Non-paged loads look up the adapter method named exactly by FillMethod.
                       Dim fillMethodInfo As System.Reflection.MethodInfo = adapterType.GetMethod(FillMethod)
                       InvokeFillByMethod(FillMethod, Me.DataAdapter, Me.dsPOREZDataSet1, fillMethodInfo)
                   End If
               End If

               Dim updateGridMethod As New MethodInvoker(AddressOf ResumeBindingPostThread)
               If Me.InvokeRequired Then
                   Me.Invoke(updateGridMethod)
               Else
                   ResumeBindingPostThread()
               End If
           Catch ex As Vallevan.Exception
               ' On a Vallevan.Exception the grid is still unsuspended and its cursor restored
               ' before the message is shown.
               If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()
               ShowMessage(ex.Message)
           End Try
       End Sub

       ''' <exclude/>
       Dim currentRow As Integer
       Private Sub PreFill()
           ' Saves the top-level list index of the active row so ResumeBindingPostThread can
           ' reselect it after the reload.
           currentRow = CurrentRowIndex

           SuspendLayout()
           ' Layout, binding and painting are suspended so the grid does not react to each row
           ' added during the load; ResumeBindingPostThread reverses these three calls in the
           ' opposite order.
           BindingContext(DataView).SuspendBinding()
           BeginUpdate()
       End Sub

       Private Sub ResumeBindingPostThread()
           Cursor = Cursors.Default
           ' For example, 60 rows in the view give "Porezi : 60 " followed by the localized "Rows"
           ' string, with the count formatted in the invariant culture.
           Me.Text = "Porezi" & " : " & DataView.Count.ToString(CultureInfo.InvariantCulture) & " " & m_Resources.GetString("Rows")
           m_GridLoading = False
           EndUpdate()
           BindingContext(DataView).ResumeBinding()

           ResumeLayout()

           ' Uses the list index saved by PreFill; when no row is found, nothing is selected.
           ActiveRow = Rows.GetRowWithListIndex(currentRow)

           If ActiveRow IsNot Nothing Then
               ActiveRow.Selected = True
           End If
       End Sub

       Public ReadOnly Property CurrentRowIndex() As Integer
           Get
               If GridLoading Then
                   Return -1
               End If
               If Not ActiveRow Is Nothing Then
                   Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
                   row = ActiveRow
                   ' Climbs from a child band row to its top-level row, stopping at a group-by
                   ' parent, so the index refers to the data view the grid is bound to.
                   While Not row.ParentRow Is Nothing AndAlso Not TypeOf (row.ParentRow) Is UltraGridGroupByRow
                       row = row.ParentRow
                   End While

                   Return row.ListIndex
               Else
                   Return -1
               End If
           End Get
       End Property


	''' <exclude/>
	''' <summary>
	''' 	Refill 
	''' </summary>
	''' <param name="startRow"></param>
       Public Overridable Sub Refill(ByVal startRow As Integer)
           PreFill()

           Cursor = Cursors.WaitCursor
           m_GridLoading = True
           ' The start row reaches the worker through this field because ReFillDataThread
           ' takes only the principal.
           startRowThread = startRow
           ' The page loads on the calling thread, so the bound table changes on the UI thread.
           ReFillDataThread(Thread.CurrentPrincipal)
       End Sub

       ''' <exclude/>
       Dim startRowThread As Integer
       Private Sub ReFillDataThread(ByVal state As Object)
           Thread.CurrentPrincipal = CType(state, System.Security.Principal.IPrincipal)
           Try
               ' Only paged mode loads anything here; with FillByPage off, Refill just resumes the
               ' grid without new rows.
               If FillByPage Then
                   If FillMethod = "Fill" Then
                       ' The page starting at startRowThread is loaded without clearing the data
                       ' set first, so earlier pages stay in the grid.
                       DataAdapter.FillPage(dsPOREZDataSet1, startRowThread, PageSize)
                   Else
                       Dim adapterType As Type = Me.DataAdapter.GetType()
                       Dim fillMethodInfo As System.Reflection.MethodInfo = adapterType.GetMethod("FillPageBy" + FillMethod.Substring(6))
                       InvokeFillByMethod(FillMethod, Me.DataAdapter, Me.dsPOREZDataSet1, fillMethodInfo, startRowThread, PageSize)
                   End If
               End If

               Dim updateGridMethod As New MethodInvoker(AddressOf ResumeBindingPostThread)
               ' Off the UI thread the control cannot be touched, so the rebinding is marshalled
               ' to the UI thread.
               If Me.InvokeRequired Then
                   Me.Invoke(updateGridMethod)
               Else
                   ResumeBindingPostThread()
               End If
           Catch ex As Vallevan.Exception
               If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()
               ShowMessage(ex.Message)
           End Try
       End Sub

       Private Sub Grid_AfterRowRegionScroll(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowScrollRegionEventArgs)
           Dim row As UltraGridRow
           row = ActiveRowScrollRegion.FirstRow
           ' Paging is only checked when the first visible row is a data row, not a group-by
           ' header.
           If Not TypeOf row Is UltraGridGroupByRow Then
               ' A page request is ignored while a load is still running, so one scroll does not
               ' start overlapping loads.
               If GridLoading Then
                   Exit Sub
               End If
               ' With 60 rows loaded, a first visible index of 45 and 15 visible rows, 45 + 15 =
               ' 60 reaches the row count, so m_StartRow moves from 0 to 60 and the next page is
               ' requested.
               If row.Index + ActiveRowScrollRegion.VisibleRows.Count >= Rows.Count Then
                   m_StartRow += m_PageSize
                   Refill(m_StartRow)
               End If
           End If
       End Sub

   End Class
