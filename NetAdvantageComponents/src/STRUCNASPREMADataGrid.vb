' Shows a table of professional qualifications in a grid, filled from a data adapter into a typed
' dataset through a bound DataView. The grid loads from row 0 on Fill and appends pages through
' Refill when scrolled to the bottom. PreFill saves the active row and suspends layout, binding
' and drawing. The data is then read, and ResumeBindingPostThread resumes everything, puts a row
' count in the caption and reselects the saved row. While m_GridLoading is set, the scroll handler
' ignores events and CurrentRowIndex returns -1.
Option Strict Off
Option Explicit On

Imports System.Data
Imports System.Threading
Imports System.Globalization
Imports System.Resources
Imports System.Reflection
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid

Partial Public Class STRUCNASPREMADataGrid
	Inherits VallevanDataGrid

	Private m_Resources As ResourceManager = Vallevan.Resources.ResourcesManager.Instance

	''' <summary>
	''' Binding through dv1 rather than the table gives the DataView that PreFill and
	''' ResumeBindingPostThread suspend and resume, and the scroll handler starts further page
	''' loads.
	''' </summary>
	Public Sub New()
		MyBase.New()

           dv1 = New DataView
           dv1.Table = dsSTRUCNASPREMADataSet1.STRUCNASPREMA
		DataSource = dv1

		AddHandler AfterRowRegionScroll, AddressOf Grid_AfterRowRegionScroll

	End Sub

	''' <summary>
	''' Data is loaded at startup only outside design mode, and only if FillAtStartup allows it.
	''' </summary>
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

	''' <summary>
	''' The dataset is emptied and paging restarted at row 0. The loading flag is set before the
	''' call so that scroll events raised during the load cannot start a Refill. FillDataThread is
	''' called directly on the current thread.
	''' </summary>
	Public Overridable Sub Fill()
		PreFill()
		dsSTRUCNASPREMADataSet1.Clear()
		m_StartRow = 0
		Me.Cursor = Cursors.WaitCursor

		m_GridLoading = True

		FillDataThread(System.Threading.Thread.CurrentPrincipal)
	End Sub

	Private Sub FillDataThread(ByVal state As Object)
           System.Threading.Thread.CurrentPrincipal = CType(state, System.Security.Principal.IPrincipal)

		Try

			If FillByPage Then

				If FillMethod = "Fill" Then
					DataAdapter.FillPage(dsSTRUCNASPREMADataSet1, 0, PageSize)
				Else

					' Turns a FillMethod such as "FillByCode" into the paged method name
					' "FillPageByCode" by dropping the six-character "FillBy" prefix.
					Dim fillMethodInfo As MethodInfo = DataAdapter.GetType.GetMethod("FillPageBy" & FillMethod.Substring(6))
					InvokeFillByMethod(FillMethod, DataAdapter, dsSTRUCNASPREMADataSet1, fillMethodInfo, 0, PageSize)

				End If
			Else
				' Without paging, the whole result is read in one call, either with the plain Fill
				' or with the adapter method named exactly by FillMethod.
				If FillMethod = "Fill" Then
					DataAdapter.Fill(dsSTRUCNASPREMADataSet1)
				Else
					Dim fillMethodInfo As MethodInfo = DataAdapter.GetType.GetMethod(FillMethod)
					InvokeFillByMethod(FillMethod, DataAdapter, dsSTRUCNASPREMADataSet1, fillMethodInfo)
				End If
			End If

			Dim dataThreadDelegate As New MethodInvoker(AddressOf ResumeBindingPostThread)
			If InvokeRequired Then
				Me.Invoke(dataThreadDelegate)
			Else
				ResumeBindingPostThread()
			End If
		Catch e As Vallevan.Exception
			' On a Vallevan.Exception the grid is still resumed and the cursor reset before the
			' message appears.
			If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()
			ShowMessage(e.Message)
		End Try
	End Sub

	Private currentRow As Integer
	''' <summary>
	''' PreFill must run before ResumeBindingPostThread, because it stores currentRow and starts the
	''' suspensions that method ends.
	''' </summary>
	Private Sub PreFill()
		currentRow = CurrentRowIndex
		Me.SuspendLayout()
		BindingContext(DataView).SuspendBinding()
		Me.BeginUpdate()
	End Sub

       Private Sub ResumeBindingPostThread()

		Me.Cursor = Cursors.Default
		Me.Text = "Stručne spreme : " & DataView.Count.ToString(CultureInfo.InvariantCulture) & " " & m_Resources.GetString("Rows")

		m_GridLoading = False

		Me.EndUpdate()

		BindingContext(DataView).ResumeBinding()
		Me.ResumeLayout()

		' The row with the list index saved before the load becomes active again. When none
		' matches, nothing is selected.
		Me.ActiveRow = Me.Rows.GetRowWithListIndex(currentRow)
		If Not Me.ActiveRow Is Nothing Then Me.ActiveRow.Selected = True

	End Sub

	''' <summary>
	''' From a child row this walks up to the top-level row, or to the row just under a group-by
	''' row, and returns its list index. It returns -1 during loading or with no active row.
	''' </summary>
	Public ReadOnly Property CurrentRowIndex() As Integer
		Get
			If GridLoading Then
				Return -1
			End If

			If Not Me.ActiveRow Is Nothing Then
				Dim r As UltraGridRow = Me.ActiveRow
				While (Not r.ParentRow Is Nothing) AndAlso Not TypeOf (r.ParentRow) Is UltraGridGroupByRow
					r = r.ParentRow
				End While
				Return r.ListIndex
			End If

			Return -1
		End Get
	End Property

	Private m_StartRow As Integer = 0

	''' <summary>
	''' Unlike Fill, this keeps the loaded rows and fetches from startRow on. The start row is
	''' handed over through startRowThread.
	''' </summary>
	Public Overridable Sub Refill(ByVal startRow As Integer)
		PreFill()
		Me.Cursor = Cursors.WaitCursor
		m_GridLoading = True
		startRowThread = startRow
		ReFillDataThread(System.Threading.Thread.CurrentPrincipal)
       End Sub

	Private startRowThread As Integer
	Private Sub ReFillDataThread(ByVal state As Object)
           ' This takes over the caller's principal, passed as state, before any data
           ' access.
           System.Threading.Thread.CurrentPrincipal = CType(state, System.Security.Principal.IPrincipal)

		Try
			If FillByPage Then
				If FillMethod = "Fill" Then
					DataAdapter.FillPage(dsSTRUCNASPREMADataSet1, startRowThread, PageSize)
				Else
					Dim fillMethodInfo As MethodInfo = DataAdapter.GetType.GetMethod("FillPageBy" & FillMethod.Substring(6))
					InvokeFillByMethod(FillMethod, DataAdapter, dsSTRUCNASPREMADataSet1, fillMethodInfo, startRowThread, PageSize)
				End If
			End If
			Dim dataThreadDelegate As New MethodInvoker(AddressOf ResumeBindingPostThread)
			' Off the control's thread, the UI update is run on the control's thread.
			If InvokeRequired Then
				Me.Invoke(dataThreadDelegate)
			Else
				ResumeBindingPostThread()
			End If

		Catch e As Vallevan.Exception
			If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()
			ShowMessage(e.Message)
		End Try
	End Sub

	Private Sub Grid_AfterRowRegionScroll(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowScrollRegionEventArgs)
		Dim temp As UltraGridRow = Me.ActiveRowScrollRegion.FirstRow
		If TypeOf temp Is UltraGridGroupByRow Then Exit Sub

		If GridLoading Then Exit Sub

		' Loads the next page once the last row is visible. For example, first row 90 plus 10
		' visible rows against 100 rows gives 100 >= 100, so m_StartRow grows by m_PageSize.
		' Group-by rows and loads still running are skipped above.
		If temp.Index + Me.ActiveRowScrollRegion.VisibleRows.Count >= Me.Rows.Count Then
			m_StartRow = m_StartRow + m_PageSize
			Refill(m_StartRow)
		End If
	End Sub

End Class
