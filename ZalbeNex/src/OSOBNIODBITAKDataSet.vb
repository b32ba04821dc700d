''' <summary>
''' Typed data set of Osobni odbici (OSOBNIODBITAK): the one table OSOBNIODBITAK, keyed by IDOSOBNIODBITAK.
''' </summary>
<System.ComponentModel.Designer("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class OSOBNIODBITAKDataSet
	Inherits DataSet

	Public tableOSOBNIODBITAK As OSOBNIODBITAKDataTable

	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property OSOBNIODBITAK() As OSOBNIODBITAKDataTable
		Get
			Return Me.tableOSOBNIODBITAK
		End Get
	End Property

	Public Sub New()
		MyBase.New()
		InitClass()
	End Sub

	''' <summary>
	''' Runs once per instance from the constructor. ExtendedProperties.Add refuses a key that is
	''' already present, so a second call on the same instance would throw.
	''' </summary>
	Private Sub InitClass()
		DataSetName = "OSOBNIODBITAKDataSet"
		Me.Namespace = "http://www.tempuri.org/OSOBNIODBITAK"
		' Makes the table and its columns and stores it in the field before adding it to Tables.
		' The OSOBNIODBITAK property and InitVars both depend on this field.
		tableOSOBNIODBITAK = New OSOBNIODBITAKDataTable()
		Tables.Add(tableOSOBNIODBITAK)
		ExtendedProperties.Add("DataAdapterName", "OSOBNIODBITAKDataAdapter")
		ExtendedProperties.Add("DataSetName", "OSOBNIODBITAKDataSet")
		ExtendedProperties.Add("DataAdapterInterfaceName", "IOSOBNIODBITAKDataAdapter")
		ExtendedProperties.Add("ObjectName", "OSOBNIODBITAK")
		ExtendedProperties.Add("ObjectDescription", "Osobni odbici")
		ExtendedProperties.Add("NameSpace", "ZalbeNex")
	End Sub

	''' <summary>
	''' The base clone builds the tables anew, so the table fields are bound again to the clone's own
	''' tables.
	''' </summary>
	Public Overrides Function Clone() As DataSet
		' The cast holds because the base Clone creates an instance of the same runtime type. That
		' copy has new table objects but its field is not yet bound to them.
		Dim cln As OSOBNIODBITAKDataSet = CType(MyBase.Clone, OSOBNIODBITAKDataSet)
		cln.InitVars()
		Return cln
	End Function

	Friend Sub InitVars()
		' Looks the table up by name. If no table of that name exists, the field stays Nothing and
		' the table's own InitVars is skipped.
		Me.tableOSOBNIODBITAK = CType(Me.Tables("OSOBNIODBITAK"), OSOBNIODBITAKDataTable)
		If Not (Me.tableOSOBNIODBITAK Is Nothing) Then Me.tableOSOBNIODBITAK.InitVars()
	End Sub

	Public Class OSOBNIODBITAKDataTable
		Inherits DataTable
		Implements IEnumerable

		Public columnIDOSOBNIODBITAK As DataColumn
		Public columnNAZIVOSOBNIODBITAK As DataColumn
		Public columnFAKTOROSOBNOGODBITKA As DataColumn

		Friend Sub New()
			MyBase.New("OSOBNIODBITAK")
			InitClass()
		End Sub

		''' <summary>
		''' Returns the row at that position in Rows, which for a loaded table is load order. An
		''' index outside 0 to Rows.Count - 1 throws from Rows.
		''' </summary>
		Public Default ReadOnly Property Item(ByVal index As Integer) As OSOBNIODBITAKRow
			Get
				Return CType(Me.Rows(index), OSOBNIODBITAKRow)
			End Get
		End Property

		Public Sub AddOSOBNIODBITAKRow(ByVal row As OSOBNIODBITAKRow)
			' The primary key on IDOSOBNIODBITAK makes Rows.Add throw when a row with the same ID
			' is already in the table.
			Me.Rows.Add(row)
		End Sub

		Public Function NewOSOBNIODBITAKRow() As OSOBNIODBITAKRow
			' NewRow creates the row through NewRowFromBuilder, so the cast always holds. The row
			' is not in the table until it is added.
			Return CType(Me.NewRow, OSOBNIODBITAKRow)
		End Function

		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			' Enumerates Rows directly, so rows marked Deleted but not yet accepted are included.
			Return Me.Rows.GetEnumerator()
		End Function

		Public Overrides Function Clone() As DataTable
			Dim cln As OSOBNIODBITAKDataTable = CType(MyBase.Clone, OSOBNIODBITAKDataTable)
			cln.InitVars()
			Return cln
		End Function

		Friend Sub InitVars()
			' Rebinds the column fields by name after a clone. Any name that is not found leaves
			' its field Nothing.
			columnIDOSOBNIODBITAK = Columns("IDOSOBNIODBITAK")
			columnNAZIVOSOBNIODBITAK = Columns("NAZIVOSOBNIODBITAK")
			columnFAKTOROSOBNOGODBITKA = Columns("FAKTOROSOBNOGODBITKA")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to are
		''' filled by the adapter when it reads or saves a row.
		''' </summary>
		Private Sub InitClass()
			columnIDOSOBNIODBITAK = New DataColumn("IDOSOBNIODBITAK", GetType(System.Int32), "", MappingType.Element)
			columnIDOSOBNIODBITAK.AllowDBNull = False
			Columns.Add(columnIDOSOBNIODBITAK)
			columnNAZIVOSOBNIODBITAK = New DataColumn("NAZIVOSOBNIODBITAK", GetType(System.String), "", MappingType.Element)
			' A value longer than 100 characters is refused when it is assigned to this column.
			columnNAZIVOSOBNIODBITAK.MaxLength = 100
			Columns.Add(columnNAZIVOSOBNIODBITAK)
			columnFAKTOROSOBNOGODBITKA = New DataColumn("FAKTOROSOBNOGODBITKA", GetType(System.Decimal), "", MappingType.Element)
			Columns.Add(columnFAKTOROSOBNOGODBITKA)
			' Setting the primary key also adds a unique constraint on the ID column.
			Me.PrimaryKey = New DataColumn() {columnIDOSOBNIODBITAK}
			ExtendedProperties.Add("LevelName", "OSOBNIODBITAK")
		End Sub

		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			' Every row made for this table is an OSOBNIODBITAKRow, which is what the casts in
			' Item and NewOSOBNIODBITAKRow rely on.
			Return New OSOBNIODBITAKRow(builder)
		End Function

		Protected Overrides Function GetRowType() As System.Type
			Return GetType(OSOBNIODBITAKRow)
		End Function
	End Class

	Public Class OSOBNIODBITAKRow
		Inherits DataRow

		Public tableOSOBNIODBITAK As OSOBNIODBITAKDataTable

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			' Keeps a typed link to the owning table. It is set once, when the row is built.
			tableOSOBNIODBITAK = CType(Me.Table, OSOBNIODBITAKDataTable)
		End Sub
	End Class
End Class
