' A user control hosts a PREGLEDSVIHRACUNADataGrid child and forwards its paging settings and
' DataView to that grid. When loaded outside design mode, it prepares combo-box columns with
' widths and, if FillAtStartup is true, fills the grid. Fill repeats the preparation without
' widths and then refills. A shared helper builds an Infragistics value list from the rows of a
' DataView.
Option Strict Off

Partial Public Class PREGLEDSVIHRACUNAUserDataGrid

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

	End Sub

	''' <summary>
	''' Backs FillAtStartup; its initial True matches the DefaultValue attribute, so the designer
	''' writes no value unless it is changed.
	''' </summary>
	Private m_FillAtStartup As Boolean = True
	<System.ComponentModel.Browsable(False)> _
	Public Overridable Property DataGrid() As PREGLEDSVIHRACUNADataGrid
		Get
			Return Me.PREGLEDSVIHRACUNADataGrid1
		End Get
		Set(ByVal Value As PREGLEDSVIHRACUNADataGrid)
			' The old grid leaves Controls before the field is swapped, so the control hosts only
			' the new grid.
			Me.Controls.Remove(Me.PREGLEDSVIHRACUNADataGrid1)
			Me.PREGLEDSVIHRACUNADataGrid1 = Value
			Me.Controls.Add(Value)
		End Set
	End Property
	<System.ComponentModel.DefaultValue(True)> _
	<System.ComponentModel.Category("Vallevan Work With ")> _
	<System.ComponentModel.Description("True= Fill at Startup. False= Not Fill")> _
	Public Overridable Property FillAtStartup() As Boolean
		Get
			Return Me.m_FillAtStartup
		End Get
		Set(ByVal Value As Boolean)
			Me.m_FillAtStartup = Value
		End Set
	End Property

	<System.ComponentModel.Category("Vallevan Work With ")> _
	<System.ComponentModel.Browsable(False)> _
	Public Overridable ReadOnly Property DataView() As System.Data.DataView
		Get
			Return Me.DataGrid.DataView
		End Get
	End Property

	<System.ComponentModel.DefaultValue(False)> _
	<System.ComponentModel.Category("Vallevan Work With ")> _
	Public Overridable Property FillByPage() As Boolean
		Get
			Return Me.DataGrid.FillByPage
		End Get
		Set(ByVal Value As Boolean)
			Me.DataGrid.FillByPage = Value
		End Set
	End Property

	<System.ComponentModel.DefaultValue(60)> _
	<System.ComponentModel.Category("Vallevan Work With ")> _
	Public Overridable Property PageSize() As Integer
		Get
			Return Me.DataGrid.PageSize
		End Get
		Set(ByVal Value As Integer)
			Me.DataGrid.PageSize = Value
		End Set
	End Property

	Private Sub PREGLEDSVIHRACUNAUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
		' Skipped in the designer, so neither column setup nor data filling runs there.
		If Not Me.DesignMode Then
			Me.SetComboBoxColumnProperties(True)
			If Me.FillAtStartup Then
				Me.DataGrid.Fill()
			End If
		End If
	End Sub

	Public Sub Fill()
		Me.SetComboBoxColumnProperties(False)
		Me.DataGrid.Fill()
	End Sub

	Private Sub SetComboBoxColumnProperties(ByVal setColumnsWidth As Boolean)
	End Sub

	Private Shared Sub CreateValueList(ByVal dataGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal valueListName As String, ByVal enumList As System.Data.DataView, ByVal Id As String, ByVal Name As String)
		Dim valueList As Infragistics.Win.ValueList = Nothing
		' If the list exists but its item count differs from the view's row count (for example 3
		' items against 5 rows), it is rebuilt empty. If the counts match, valueList stays Nothing
		' and the existing items are kept unchanged.
		If dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) AndAlso dataGrid1.DisplayLayout.ValueLists(valueListName).ValueListItems.Count <> enumList.Count Then
			dataGrid1.DisplayLayout.ValueLists.Remove(valueListName)
			valueList = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
		End If
		' This handles first creation. After a rebuild, Exists is already true, so the list is not
		' added twice.
		If Not dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) Then
			valueList = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
		End If
		If Not valueList Is Nothing Then
			Dim dv As System.Data.DataRowView
			For Each dv In enumList
				Dim dr As System.Data.DataRow = dv.Row
				Dim vli As Infragistics.Win.ValueListItem
				vli = New Infragistics.Win.ValueListItem()
				' Id and Name are column names. DataValue keeps the raw cell value, while
				' DisplayText uses its string form.
				vli.DataValue = dr(Id)
				vli.DisplayText = dr(Name).ToString
				valueList.ValueListItems.Add(vli)
			Next
		End If
	End Sub

End Class
