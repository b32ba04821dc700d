''' <summary>
''' Typed data set of Vrste obustava (VRSTAOBUSTAVE): the one table VRSTEOBUSTAVA, keyed by VRSTAOBUSTAVE.
''' </summary>
<System.ComponentModel.Designer("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class VRSTAOBUSTAVEDataSet
	Inherits DataSet

	''' <summary>
	''' Holds the table built in InitClass; after Clone, InitVars points it at the clone's own
	''' table, otherwise it would still point at the source table.
	''' </summary>
	Public tableVRSTEOBUSTAVA As VRSTEOBUSTAVADataTable

	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property VRSTEOBUSTAVA() As VRSTEOBUSTAVADataTable
		Get
			' Returns the field, so after a clone it is right only once InitVars has run.
			Return Me.tableVRSTEOBUSTAVA
		End Get
	End Property

	Public Sub New()
		MyBase.New()
		InitClass()
	End Sub

	Private Sub InitClass()
		DataSetName = "VRSTAOBUSTAVEDataSet"
		Me.Namespace = "http://www.tempuri.org/VRSTAOBUSTAVE"
		tableVRSTEOBUSTAVA = New VRSTEOBUSTAVADataTable()
		' Registering the table makes it reachable as Tables("VRSTEOBUSTAVA"), the name set in its
		' constructor, which is the lookup InitVars relies on.
		Tables.Add(tableVRSTEOBUSTAVA)
		' These extended properties are metadata carried with the data set; no code in this class
		' reads them back.
		ExtendedProperties.Add("DataAdapterName", "VRSTAOBUSTAVEDataAdapter")
		ExtendedProperties.Add("DataSetName", "VRSTAOBUSTAVEDataSet")
		ExtendedProperties.Add("DataAdapterInterfaceName", "IVRSTAOBUSTAVEDataAdapter")
		ExtendedProperties.Add("ObjectName", "VRSTAOBUSTAVE")
		ExtendedProperties.Add("ObjectDescription", "Vrste obustava")
		ExtendedProperties.Add("NameSpace", "ZalbeNex")
	End Sub

	''' <summary>
	''' The base clone builds the tables anew, so the table fields are bound again to the clone's own
	''' tables.
	''' </summary>
	Public Overrides Function Clone() As DataSet
		Dim cln As VRSTAOBUSTAVEDataSet = CType(MyBase.Clone, VRSTAOBUSTAVEDataSet)
		cln.InitVars()
		Return cln
	End Function

	Friend Sub InitVars()
		' The table is found by name; if none is found, the cast gives Nothing and the table's
		' column fields are not rebound.
		Me.tableVRSTEOBUSTAVA = CType(Me.Tables("VRSTEOBUSTAVA"), VRSTEOBUSTAVADataTable)
		If Not (Me.tableVRSTEOBUSTAVA Is Nothing) Then Me.tableVRSTEOBUSTAVA.InitVars()
	End Sub

	Public Class VRSTEOBUSTAVADataTable
		Inherits DataTable
		Implements IEnumerable

		Public columnVRSTAOBUSTAVE As DataColumn
		Public columnNAZIVVRSTAOBUSTAVE As DataColumn

		Friend Sub New()
			MyBase.New("VRSTEOBUSTAVA")
			InitClass()
		End Sub

		Public Default ReadOnly Property Item(ByVal index As Integer) As VRSTEOBUSTAVARow
			Get
				' Rows are always VRSTEOBUSTAVARow because NewRowFromBuilder creates them, so the
				' cast holds; an index outside the rows throws.
				Return CType(Me.Rows(index), VRSTEOBUSTAVARow)
			End Get
		End Property

		Public Sub AddVRSTEOBUSTAVARow(ByVal row As VRSTEOBUSTAVARow)
			' Rows.Add enforces the primary key, so a second row with the same VRSTAOBUSTAVE
			' raises a constraint error.
			Me.Rows.Add(row)
		End Sub

		Public Function NewVRSTEOBUSTAVARow() As VRSTEOBUSTAVARow
			' NewRow goes through NewRowFromBuilder, so the row is already typed; it stays
			' detached until AddVRSTEOBUSTAVARow adds it.
			Return CType(Me.NewRow, VRSTEOBUSTAVARow)
		End Function

		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			Return Me.Rows.GetEnumerator()
		End Function

		Public Overrides Function Clone() As DataTable
			Dim cln As VRSTEOBUSTAVADataTable = CType(MyBase.Clone, VRSTEOBUSTAVADataTable)
			cln.InitVars()
			Return cln
		End Function

		Friend Sub InitVars()
			' The columns are bound by name, because the base clone creates new column objects.
			columnVRSTAOBUSTAVE = Columns("VRSTAOBUSTAVE")
			columnNAZIVVRSTAOBUSTAVE = Columns("NAZIVVRSTAOBUSTAVE")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to are
		''' filled by the adapter when it reads or saves a row.
		''' </summary>
		Private Sub InitClass()
			' The key is Int16, so codes range from -32768 to 32767.
			columnVRSTAOBUSTAVE = New DataColumn("VRSTAOBUSTAVE", GetType(System.Int16), "", MappingType.Element)
			columnVRSTAOBUSTAVE.AllowDBNull = False
			Columns.Add(columnVRSTAOBUSTAVE)
			columnNAZIVVRSTAOBUSTAVE = New DataColumn("NAZIVVRSTAOBUSTAVE", GetType(System.String), "", MappingType.Element)
			' The name may be null, but a string longer than 50 characters is refused when it is
			' assigned.
			columnNAZIVVRSTAOBUSTAVE.MaxLength = 50
			Columns.Add(columnNAZIVVRSTAOBUSTAVE)
			' As the primary key, VRSTAOBUSTAVE must be unique within the table.
			Me.PrimaryKey = New DataColumn() {columnVRSTAOBUSTAVE}
			ExtendedProperties.Add("LevelName", "VRSTEOBUSTAVA")
		End Sub

		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			Return New VRSTEOBUSTAVARow(builder)
		End Function

		Protected Overrides Function GetRowType() As System.Type
			Return GetType(VRSTEOBUSTAVARow)
		End Function
	End Class

	Public Class VRSTEOBUSTAVARow
		Inherits DataRow

		Public tableVRSTEOBUSTAVA As VRSTEOBUSTAVADataTable

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			' The row keeps a typed reference to the table that created it.
			tableVRSTEOBUSTAVA = CType(Me.Table, VRSTEOBUSTAVADataTable)
		End Sub
	End Class
End Class
