''' <summary>
''' Typed data set of R-Sm vrste obveznika (RSVRSTEOBVEZNIKA): the one table RSVRSTEOBVEZNIKA, keyed by IDRSVRSTEOBVEZNIKA.
''' </summary>
<System.ComponentModel.Designer("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class RSVRSTEOBVEZNIKADataSet
	Inherits DataSet

	''' <summary>
	''' Set by InitClass and set again by InitVars after a clone, so it names the table that Tables
	''' holds. The property below only returns it.
	''' </summary>
	Public tableRSVRSTEOBVEZNIKA As RSVRSTEOBVEZNIKADataTable

	''' <summary>
	''' Content visibility makes a designer serialize the table's contents rather than assign the
	''' property, which has no setter.
	''' </summary>
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property RSVRSTEOBVEZNIKA() As RSVRSTEOBVEZNIKADataTable
		Get
			Return Me.tableRSVRSTEOBVEZNIKA
		End Get
	End Property

	Public Sub New()
		MyBase.New()
		' InitClass must run exactly once per instance. A second run would add the table again,
		' and each ExtendedProperties.Add would fail on a key that already exists.
		InitClass()
	End Sub

	Private Sub InitClass()
		DataSetName = "RSVRSTEOBVEZNIKADataSet"
		Me.Namespace = "http://www.tempuri.org/RSVRSTEOBVEZNIKA"
		tableRSVRSTEOBVEZNIKA = New RSVRSTEOBVEZNIKADataTable()
		Tables.Add(tableRSVRSTEOBVEZNIKA)
		' The extended properties are plain name and value strings kept with the data set. Nothing
		' in this class reads them back.
		ExtendedProperties.Add("DataAdapterName", "RSVRSTEOBVEZNIKADataAdapter")
		ExtendedProperties.Add("DataSetName", "RSVRSTEOBVEZNIKADataSet")
		ExtendedProperties.Add("DataAdapterInterfaceName", "IRSVRSTEOBVEZNIKADataAdapter")
		ExtendedProperties.Add("ObjectName", "RSVRSTEOBVEZNIKA")
		ExtendedProperties.Add("ObjectDescription", "R-Sm vrste obveznika")
		ExtendedProperties.Add("NameSpace", "ZalbeNex")
	End Sub

	''' <summary>
	''' The base clone builds the tables anew, so the table fields are bound again to the clone's own
	''' tables.
	''' </summary>
	Public Overrides Function Clone() As DataSet
		Dim cln As RSVRSTEOBVEZNIKADataSet = CType(MyBase.Clone, RSVRSTEOBVEZNIKADataSet)
		cln.InitVars()
		Return cln
	End Function

	Friend Sub InitVars()
		' The lookup is by table name and gives Nothing when the data set has no such table, which
		' the next line guards against.
		Me.tableRSVRSTEOBVEZNIKA = CType(Me.Tables("RSVRSTEOBVEZNIKA"), RSVRSTEOBVEZNIKADataTable)
		If Not (Me.tableRSVRSTEOBVEZNIKA Is Nothing) Then Me.tableRSVRSTEOBVEZNIKA.InitVars()
	End Sub

	Public Class RSVRSTEOBVEZNIKADataTable
		Inherits DataTable
		Implements IEnumerable

		Public columnIDRSVRSTEOBVEZNIKA As DataColumn
		Public columnNAZIVRSVRSTEOBVEZNIKA As DataColumn

		Friend Sub New()
			MyBase.New("RSVRSTEOBVEZNIKA")
			InitClass()
		End Sub

		Public Default ReadOnly Property Item(ByVal index As Integer) As RSVRSTEOBVEZNIKARow
			Get
				' The cast holds because NewRowFromBuilder makes every row of this table a
				' RSVRSTEOBVEZNIKARow. An index outside 0 to Rows.Count - 1 throws.
				Return CType(Me.Rows(index), RSVRSTEOBVEZNIKARow)
			End Get
		End Property

		Public Sub AddRSVRSTEOBVEZNIKARow(ByVal row As RSVRSTEOBVEZNIKARow)
			' Adding checks the primary key. A second row with the same ID throws a
			' ConstraintException, and a null ID is refused because the key column allows no
			' nulls.
			Me.Rows.Add(row)
		End Sub

		Public Function NewRSVRSTEOBVEZNIKARow() As RSVRSTEOBVEZNIKARow
			' The new row is detached and belongs to the table only after AddRSVRSTEOBVEZNIKARow.
			Return CType(Me.NewRow, RSVRSTEOBVEZNIKARow)
		End Function

		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			' Rows marked deleted are still enumerated until changes are accepted.
			Return Me.Rows.GetEnumerator()
		End Function

		Public Overrides Function Clone() As DataTable
			Dim cln As RSVRSTEOBVEZNIKADataTable = CType(MyBase.Clone, RSVRSTEOBVEZNIKADataTable)
			cln.InitVars()
			Return cln
		End Function

		Friend Sub InitVars()
			' A cloned table holds new column objects, so the fields are found again by name
			' instead of keeping the old ones.
			columnIDRSVRSTEOBVEZNIKA = Columns("IDRSVRSTEOBVEZNIKA")
			columnNAZIVRSVRSTEOBVEZNIKA = Columns("NAZIVRSVRSTEOBVEZNIKA")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to are
		''' filled by the adapter when it reads or saves a row.
		''' </summary>
		Private Sub InitClass()
			columnIDRSVRSTEOBVEZNIKA = New DataColumn("IDRSVRSTEOBVEZNIKA", GetType(System.String), "", MappingType.Element)
			columnIDRSVRSTEOBVEZNIKA.AllowDBNull = False
			' An ID longer than two characters, such as a three-character string, is refused when
			' it is assigned to a row.
			columnIDRSVRSTEOBVEZNIKA.MaxLength = 2
			Columns.Add(columnIDRSVRSTEOBVEZNIKA)
			columnNAZIVRSVRSTEOBVEZNIKA = New DataColumn("NAZIVRSVRSTEOBVEZNIKA", GetType(System.String), "", MappingType.Element)
			columnNAZIVRSVRSTEOBVEZNIKA.MaxLength = 100
			Columns.Add(columnNAZIVRSVRSTEOBVEZNIKA)
			' Setting the key also puts a unique constraint on the ID column.
			Me.PrimaryKey = New DataColumn() {columnIDRSVRSTEOBVEZNIKA}
			ExtendedProperties.Add("LevelName", "RSVRSTEOBVEZNIKA")
		End Sub

		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			' NewRow calls this, which is how every row of this table becomes the typed row.
			Return New RSVRSTEOBVEZNIKARow(builder)
		End Function

		Protected Overrides Function GetRowType() As System.Type
			Return GetType(RSVRSTEOBVEZNIKARow)
		End Function
	End Class

	Public Class RSVRSTEOBVEZNIKARow
		Inherits DataRow

		Public tableRSVRSTEOBVEZNIKA As RSVRSTEOBVEZNIKADataTable

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			' The base constructor takes the table from the builder, so this back-reference points
			' at the table that created the row.
			tableRSVRSTEOBVEZNIKA = CType(Me.Table, RSVRSTEOBVEZNIKADataTable)
		End Sub
	End Class
End Class
