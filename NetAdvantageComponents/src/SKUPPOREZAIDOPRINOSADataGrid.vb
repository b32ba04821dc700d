' Shows a table of tax and contribution groups in a grid, filled from a data adapter into a typed
' dataset and bound through a DataView. Fill reloads from row 0, and Refill loads later pages.
' Each load follows the same order: PreFill saves the active row and suspends layout, binding and
' drawing. The data is then read. Last, ResumeBindingPostThread undoes the suspension, shows a row
' count in the caption and reselects the saved row. The m_GridLoading flag is set for the whole
' load, so that scrolling and CurrentRowIndex leave the grid alone while it is being filled.
Option Strict Off
Option Explicit On

Imports System.Data
Imports System.Threading
Imports System.Globalization
Imports System.Resources
Imports System.Reflection
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid

Partial Public Class SKUPPOREZAIDOPRINOSADataGrid
	Inherits VallevanDataGrid

	Private m_Resources As ResourceManager = Vallevan.Resources.ResourcesManager.Instance

	''' <summary>
	''' The grid is bound to a DataView over the dataset table instead of the table itself, and the
	''' scroll handler registered here drives page-by-page loading.
	''' </summary>
	Public Sub New()
		MyBase.New()

           dv1 = New DataView
           dv1.Table = dsSKUPPOREZAIDOPRINOSADataSet1.SKUPPOREZAIDOPRINOSA
		DataSource = dv1

		AddHandler AfterRowRegionScroll, AddressOf Grid_AfterRowRegionScroll

	End Sub

	''' <summary>
	''' Startup loading runs during layout initialisation, and only at run time, so the designer
	''' never touches the data adapter.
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
	''' Clearing the dataset and resetting m_StartRow to 0 makes this a full reload, unlike Refill.
	''' Despite its name, FillDataThread runs synchronously on the calling thread.
	''' </summary>
	Public Overridable Sub Fill()
		PreFill()
		dsSKUPPOREZAIDOPRINOSADataSet1.Clear()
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
					DataAdapter.FillPage(dsSKUPPOREZAIDOPRINOSADataSet1, 0, PageSize)
				Else

					' "FillBy" has six characters, so Substring(6) keeps only the suffix: a
					' FillMethod of "FillByCode" looks up "FillPageByCode" by reflection.
					Dim fillMethodInfo As MethodInfo = DataAdapter.GetType.GetMethod("FillPageBy" & FillMethod.Substring(6))
					InvokeFillByMethod(FillMethod, DataAdapter, dsSKUPPOREZAIDOPRINOSADataSet1, fillMethodInfo, 0, PageSize)

				End If
			Else
				If FillMethod = "Fill" Then
					DataAdapter.Fill(dsSKUPPOREZAIDOPRINOSADataSet1)
				Else
					Dim fillMethodInfo As MethodInfo = DataAdapter.GetType.GetMethod(FillMethod)
					InvokeFillByMethod(FillMethod, DataAdapter, dsSKUPPOREZAIDOPRINOSADataSet1, fillMethodInfo)
				End If
			End If

			Dim dataThreadDelegate As New MethodInvoker(AddressOf ResumeBindingPostThread)
			If InvokeRequired Then
				Me.Invoke(dataThreadDelegate)
			Else
				ResumeBindingPostThread()
			End If
		Catch e As Vallevan.Exception
			' The grid is restored before the message is shown, so a failed load does not leave
			' binding suspended and the wait cursor showing.
			If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()
			ShowMessage(e.Message)
		End Try
	End Sub

	Private currentRow As Integer
	''' <summary>
	''' Saves the active row's list index before binding is suspended. Every call must be followed
	''' by ResumeBindingPostThread, which resumes what is suspended here.
	''' </summary>
	Private Sub PreFill()
		currentRow = CurrentRowIndex
		Me.SuspendLayout()
		BindingContext(DataView).SuspendBinding()
		Me.BeginUpdate()
	End Sub

       Private Sub ResumeBindingPostThread()

		Me.Cursor = Cursors.Default
		Me.Text = "Skupine poreza i doprinosa : " & DataView.Count.ToString(CultureInfo.InvariantCulture) & " " & m_Resources.GetString("Rows")

		m_GridLoading = False

		Me.EndUpdate()

		BindingContext(DataView).ResumeBinding()
		Me.ResumeLayout()

		' Reselects the row saved in PreFill. If no row has that list index, ActiveRow is checked
		' for Nothing before it is selected.
		Me.ActiveRow = Me.Rows.GetRowWithListIndex(currentRow)
		If Not Me.ActiveRow Is Nothing Then Me.ActiveRow.Selected = True

	End Sub

	''' <summary>
	''' Returns -1 while loading or when no row is active. Otherwise it climbs from a child row to
	''' its top-level row, stopping below a group-by row, so the index refers to a row of the
	''' DataView.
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
	''' No Clear is done here, so rows already loaded stay in the dataset. When FillByPage is False,
	''' ReFillDataThread reads no data but still restores the grid.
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
           ' The caller's principal is set again before any data access.
           System.Threading.Thread.CurrentPrincipal = CType(state, System.Security.Principal.IPrincipal)

		Try
			If FillByPage Then
				If FillMethod = "Fill" Then
					DataAdapter.FillPage(dsSKUPPOREZAIDOPRINOSADataSet1, startRowThread, PageSize)
				Else
					Dim fillMethodInfo As MethodInfo = DataAdapter.GetType.GetMethod("FillPageBy" & FillMethod.Substring(6))
					InvokeFillByMethod(FillMethod, DataAdapter, dsSKUPPOREZAIDOPRINOSADataSet1, fillMethodInfo, startRowThread, PageSize)
				End If
			End If
			Dim dataThreadDelegate As New MethodInvoker(AddressOf ResumeBindingPostThread)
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

		' This is true when the last row is in view. For example, a first visible index of 40 with
		' 10 visible rows out of 50 gives 50 >= 50, so the next page starts at m_StartRow +
		' m_PageSize.
		If temp.Index + Me.ActiveRowScrollRegion.VisibleRows.Count >= Me.Rows.Count Then
			m_StartRow = m_StartRow + m_PageSize
			Refill(m_StartRow)
		End If
	End Sub

End Class
