''' <summary>
''' Typed data set of Općine (OPCINA): the one table OPCINA, keyed by IDOPCINE.
''' </summary>
<System.ComponentModel.Designer("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class OPCINADataSet
	Inherits DataSet

	''' <summary>
	''' Cached reference to the OPCINA table held in Tables. InitClass sets it when the set is
	''' built, and InitVars sets it again after a clone. Assigning a table from outside this set
	''' would leave OPCINA and Tables disagreeing.
	''' </summary>
	Public tableOPCINA As OPCINADataTable

	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property OPCINA() As OPCINADataTable
		Get
			' Returns the cached field instead of looking the table up by name, so it is only as
			' current as the last InitClass or InitVars.
			Return Me.tableOPCINA
		End Get
	End Property

	Public Sub New()
		MyBase.New()
		' InitClass runs in the constructor, so the OPCINA table and its five columns exist as
		' soon as the set is created.
		InitClass()
	End Sub

	Private Sub InitClass()
		DataSetName = "OPCINADataSet"
		Me.Namespace = "http://www.tempuri.org/OPCINA"
		tableOPCINA = New OPCINADataTable()
		' A table takes part in the set's Clone and AcceptChanges only once it is in Tables. The
		' lookup by name in InitVars also needs it there.
		Tables.Add(tableOPCINA)
		' These extended properties only describe the set by naming its adapter, interface and
		' object. No code in this class reads them.
		ExtendedProperties.Add("DataAdapterName", "OPCINADataAdapter")
		ExtendedProperties.Add("DataSetName", "OPCINADataSet")
		ExtendedProperties.Add("DataAdapterInterfaceName", "IOPCINADataAdapter")
		ExtendedProperties.Add("ObjectName", "OPCINA")
		ExtendedProperties.Add("ObjectDescription", "Općine")
		ExtendedProperties.Add("NameSpace", "ZalbeNex")
	End Sub

	''' <summary>
	''' The base clone builds the tables anew, so the table fields are bound again to the clone's own
	''' tables.
	''' </summary>
	Public Overrides Function Clone() As DataSet
		Dim cln As OPCINADataSet = CType(MyBase.Clone, OPCINADataSet)
		cln.InitVars()
		Return cln
	End Function

	Friend Sub InitVars()
		' Tables("OPCINA") gives Nothing when no table has that name, and the column fields are
		' then left unbound.
		Me.tableOPCINA = CType(Me.Tables("OPCINA"), OPCINADataTable)
		If Not (Me.tableOPCINA Is Nothing) Then Me.tableOPCINA.InitVars()
	End Sub

	Public Class OPCINADataTable
		Inherits DataTable
		Implements IEnumerable

		Public columnIDOPCINE As DataColumn
		Public columnNAZIVOPCINE As DataColumn
		Public columnPRIREZ As DataColumn
		Public columnVBDIOPCINA As DataColumn
		Public columnZRNOPCINA As DataColumn

		Friend Sub New()
			MyBase.New("OPCINA")
			InitClass()
		End Sub

		Public Default ReadOnly Property Item(ByVal index As Integer) As OPCINARow
			Get
				' The cast holds because NewRowFromBuilder makes every row this table creates an
				' OPCINARow.
				Return CType(Me.Rows(index), OPCINARow)
			End Get
		End Property

		Public Sub AddOPCINARow(ByVal row As OPCINARow)
			Me.Rows.Add(row)
		End Sub

		Public Function NewOPCINARow() As OPCINARow
			Return CType(Me.NewRow, OPCINARow)
		End Function

		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			Return Me.Rows.GetEnumerator()
		End Function

		Public Overrides Function Clone() As DataTable
			Dim cln As OPCINADataTable = CType(MyBase.Clone, OPCINADataTable)
			' InitVars binds the clone's column fields to the clone's own columns, which it finds
			' by name.
			cln.InitVars()
			Return cln
		End Function

		Friend Sub InitVars()
			' Columns are found by name, so a column renamed in InitClass must be renamed here
			' too, or its field becomes Nothing.
			columnIDOPCINE = Columns("IDOPCINE")
			columnNAZIVOPCINE = Columns("NAZIVOPCINE")
			columnPRIREZ = Columns("PRIREZ")
			columnVBDIOPCINA = Columns("VBDIOPCINA")
			columnZRNOPCINA = Columns("ZRNOPCINA")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to are
		''' filled by the adapter when it reads or saves a row.
		''' </summary>
		Private Sub InitClass()
			columnIDOPCINE = New DataColumn("IDOPCINE", GetType(System.String), "", MappingType.Element)
			columnIDOPCINE.AllowDBNull = False
			' IDOPCINE is a string of at most 4 characters. With nulls refused and the primary key
			' set below, the table rejects a row that lacks the key or repeats another row's key.
			columnIDOPCINE.MaxLength = 4
			Columns.Add(columnIDOPCINE)
			columnNAZIVOPCINE = New DataColumn("NAZIVOPCINE", GetType(System.String), "", MappingType.Element)
			columnNAZIVOPCINE.MaxLength = 50
			Columns.Add(columnNAZIVOPCINE)
			' PRIREZ is the one Decimal column and has no length limit. Each string column sets a
			' MaxLength that the table enforces when a value is assigned.
			columnPRIREZ = New DataColumn("PRIREZ", GetType(System.Decimal), "", MappingType.Element)
			Columns.Add(columnPRIREZ)
			columnVBDIOPCINA = New DataColumn("VBDIOPCINA", GetType(System.String), "", MappingType.Element)
			columnVBDIOPCINA.MaxLength = 7
			Columns.Add(columnVBDIOPCINA)
			columnZRNOPCINA = New DataColumn("ZRNOPCINA", GetType(System.String), "", MappingType.Element)
			columnZRNOPCINA.MaxLength = 10
			Columns.Add(columnZRNOPCINA)
			' The primary key keeps IDOPCINE unique and lets Rows.Find look rows up by key.
			Me.PrimaryKey = New DataColumn() {columnIDOPCINE}
			ExtendedProperties.Add("LevelName", "OPCINA")
		End Sub

		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			' Rows created through NewRow or while loading come from here, which is why the casts
			' in Item and NewOPCINARow hold.
			Return New OPCINARow(builder)
		End Function

		Protected Overrides Function GetRowType() As System.Type
			Return GetType(OPCINARow)
		End Function
	End Class

	Public Class OPCINARow
		Inherits DataRow

		Public tableOPCINA As OPCINADataTable

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			' The row keeps its typed table so members on the row can reach the column fields
			' without a cast.
			tableOPCINA = CType(Me.Table, OPCINADataTable)
		End Sub
	End Class
End Class
