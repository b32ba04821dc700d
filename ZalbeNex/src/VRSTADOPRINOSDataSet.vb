''' <summary>
''' Typed data set of Vrste doprinosa (VRSTADOPRINOS): the one table VRSTADOPRINOS, keyed by IDVRSTADOPRINOS.
''' </summary>
<System.ComponentModel.Designer("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class VRSTADOPRINOSDataSet
	Inherits DataSet

	''' <summary>
	''' Bound to the table in this data set's Tables collection. InitVars rebinds it by name, so
	''' after a clone it points at the clone's own table and not at the source's.
	''' </summary>
	Public tableVRSTADOPRINOS As VRSTADOPRINOSDataTable

	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property VRSTADOPRINOS() As VRSTADOPRINOSDataTable
		Get
			Return Me.tableVRSTADOPRINOS
		End Get
	End Property

	''' <summary>
	''' Builds the schema at once, so a new data set already holds its one empty table.
	''' </summary>
	Public Sub New()
		MyBase.New()
		InitClass()
	End Sub

	Private Sub InitClass()
		DataSetName = "VRSTADOPRINOSDataSet"
		Me.Namespace = "http://www.tempuri.org/VRSTADOPRINOS"
		tableVRSTADOPRINOS = New VRSTADOPRINOSDataTable()
		' Adding the table under the name given in its constructor is what lets InitVars find it
		' again with Tables("VRSTADOPRINOS").
		Tables.Add(tableVRSTADOPRINOS)
		' These extended properties only carry names as metadata with the data set; nothing in
		' this class reads them back.
		ExtendedProperties.Add("DataAdapterName", "VRSTADOPRINOSDataAdapter")
		ExtendedProperties.Add("DataSetName", "VRSTADOPRINOSDataSet")
		ExtendedProperties.Add("DataAdapterInterfaceName", "IVRSTADOPRINOSDataAdapter")
		ExtendedProperties.Add("ObjectName", "VRSTADOPRINOS")
		ExtendedProperties.Add("ObjectDescription", "Vrste doprinosa")
		ExtendedProperties.Add("NameSpace", "ZalbeNex")
	End Sub

	''' <summary>
	''' The base clone builds the tables anew, so the table fields are bound again to the clone's own
	''' tables.
	''' </summary>
	Public Overrides Function Clone() As DataSet
		Dim cln As VRSTADOPRINOSDataSet = CType(MyBase.Clone, VRSTADOPRINOSDataSet)
		cln.InitVars()
		Return cln
	End Function

	Friend Sub InitVars()
		' If no table has this name, the lookup yields Nothing and the guard below skips the
		' column rebinding.
		Me.tableVRSTADOPRINOS = CType(Me.Tables("VRSTADOPRINOS"), VRSTADOPRINOSDataTable)
		If Not (Me.tableVRSTADOPRINOS Is Nothing) Then Me.tableVRSTADOPRINOS.InitVars()
	End Sub

	Public Class VRSTADOPRINOSDataTable
		Inherits DataTable
		Implements IEnumerable

		''' <summary>
		''' The column fields are filled in InitClass and rebound in InitVars. A reference cached
		''' before a Clone would still point at the source table's columns.
		''' </summary>
		Public columnIDVRSTADOPRINOS As DataColumn
		Public columnNAZIVVRSTADOPRINOS As DataColumn

		''' <summary>
		''' Friend keeps table creation inside this assembly. The name passed to the base
		''' constructor is the one InitVars looks up.
		''' </summary>
		Friend Sub New()
			MyBase.New("VRSTADOPRINOS")
			InitClass()
		End Sub

		Public Default ReadOnly Property Item(ByVal index As Integer) As VRSTADOPRINOSRow
			Get
				' The cast holds because NewRowFromBuilder makes every row typed. An index outside
				' 0 to Rows.Count - 1 throws from the Rows indexer.
				Return CType(Me.Rows(index), VRSTADOPRINOSRow)
			End Get
		End Property

		Public Sub AddVRSTADOPRINOSRow(ByVal row As VRSTADOPRINOSRow)
			' IDVRSTADOPRINOS is the primary key and refuses nulls, so adding a row with a
			' duplicate or missing key throws a constraint exception here.
			Me.Rows.Add(row)
		End Sub

		Public Function NewVRSTADOPRINOSRow() As VRSTADOPRINOSRow
			' The new row is detached: it has default column values and joins the table only
			' through AddVRSTADOPRINOSRow.
			Return CType(Me.NewRow, VRSTADOPRINOSRow)
		End Function

		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			' Enumerates Rows directly, so rows marked as deleted but not yet accepted are
			' included.
			Return Me.Rows.GetEnumerator()
		End Function

		Public Overrides Function Clone() As DataTable
			' The base clone copies the schema but no rows and builds new column objects, which is
			' why InitVars must rebind the column fields.
			Dim cln As VRSTADOPRINOSDataTable = CType(MyBase.Clone, VRSTADOPRINOSDataTable)
			cln.InitVars()
			Return cln
		End Function

		Friend Sub InitVars()
			columnIDVRSTADOPRINOS = Columns("IDVRSTADOPRINOS")
			columnNAZIVVRSTADOPRINOS = Columns("NAZIVVRSTADOPRINOS")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to are
		''' filled by the adapter when it reads or saves a row.
		''' </summary>
		Private Sub InitClass()
			columnIDVRSTADOPRINOS = New DataColumn("IDVRSTADOPRINOS", GetType(System.Int32), "", MappingType.Element)
			columnIDVRSTADOPRINOS.AllowDBNull = False
			Columns.Add(columnIDVRSTADOPRINOS)
			columnNAZIVVRSTADOPRINOS = New DataColumn("NAZIVVRSTADOPRINOS", GetType(System.String), "", MappingType.Element)
			' A string longer than 50 characters is refused with an exception when it is assigned
			' to this column.
			columnNAZIVVRSTADOPRINOS.MaxLength = 50
			Columns.Add(columnNAZIVVRSTADOPRINOS)
			' The primary key also lets Rows.Find look a row up by IDVRSTADOPRINOS.
			Me.PrimaryKey = New DataColumn() {columnIDVRSTADOPRINOS}
			ExtendedProperties.Add("LevelName", "VRSTADOPRINOS")
		End Sub

		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			' Together with GetRowType, this makes NewRow and loading create VRSTADOPRINOSRow
			' instances instead of plain DataRow objects.
			Return New VRSTADOPRINOSRow(builder)
		End Function

		Protected Overrides Function GetRowType() As System.Type
			Return GetType(VRSTADOPRINOSRow)
		End Function
	End Class

	Public Class VRSTADOPRINOSRow
		Inherits DataRow

		Public tableVRSTADOPRINOS As VRSTADOPRINOSDataTable

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			' A typed back reference to the owning table, set once when the row is built.
			tableVRSTADOPRINOS = CType(Me.Table, VRSTADOPRINOSDataTable)
		End Sub
	End Class
End Class
