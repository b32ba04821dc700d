''' <summary>
''' Typed data set of Struke (STRUKA): the one table STRUKA, keyed by IDSTRUKA.
''' </summary>
<System.ComponentModel.Designer("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class STRUKADataSet
	Inherits DataSet

	''' <summary>
	''' InitVars binds this again after Clone, so it points at this set's own STRUKA table.
	''' </summary>
	Public tableSTRUKA As STRUKADataTable

	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property STRUKA() As STRUKADataTable
		Get
			Return Me.tableSTRUKA
		End Get
	End Property

	Public Sub New()
		MyBase.New()
		' Builds the table and the extended properties that name the adapter and its interface.
		InitClass()
	End Sub

	Private Sub InitClass()
		DataSetName = "STRUKADataSet"
		Me.Namespace = "http://www.tempuri.org/STRUKA"
		tableSTRUKA = New STRUKADataTable()
		Tables.Add(tableSTRUKA)
		' These extended properties only describe the set by name; nothing in this file reads
		' them.
		ExtendedProperties.Add("DataAdapterName", "STRUKADataAdapter")
		ExtendedProperties.Add("DataSetName", "STRUKADataSet")
		ExtendedProperties.Add("DataAdapterInterfaceName", "ISTRUKADataAdapter")
		ExtendedProperties.Add("ObjectName", "STRUKA")
		ExtendedProperties.Add("ObjectDescription", "Struke")
		ExtendedProperties.Add("NameSpace", "ZalbeNex")
	End Sub

	''' <summary>
	''' The base clone builds the tables anew, so the table fields are bound again to the clone's own
	''' tables.
	''' </summary>
	Public Overrides Function Clone() As DataSet
		Dim cln As STRUKADataSet = CType(MyBase.Clone, STRUKADataSet)
		cln.InitVars()
		Return cln
	End Function

	Friend Sub InitVars()
		' The table is looked up by name. If it is missing, the field is Nothing and the column
		' fields are left alone.
		Me.tableSTRUKA = CType(Me.Tables("STRUKA"), STRUKADataTable)
		If Not (Me.tableSTRUKA Is Nothing) Then Me.tableSTRUKA.InitVars()
	End Sub

	Public Class STRUKADataTable
		Inherits DataTable
		Implements IEnumerable

		Public columnIDSTRUKA As DataColumn
		Public columnNAZIVSTRUKA As DataColumn

		Friend Sub New()
			MyBase.New("STRUKA")
			InitClass()
		End Sub

		''' <summary>
		''' The cast works because NewRowFromBuilder creates every row as a STRUKARow.
		''' </summary>
		Public Default ReadOnly Property Item(ByVal index As Integer) As STRUKARow
			Get
				Return CType(Me.Rows(index), STRUKARow)
			End Get
		End Property

		Public Sub AddSTRUKARow(ByVal row As STRUKARow)
			Me.Rows.Add(row)
		End Sub

		Public Function NewSTRUKARow() As STRUKARow
			Return CType(Me.NewRow, STRUKARow)
		End Function

		''' <summary>
		''' Enumerates the same rows as Rows, which lets Update loop over the table with For Each.
		''' </summary>
		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			Return Me.Rows.GetEnumerator()
		End Function

		Public Overrides Function Clone() As DataTable
			Dim cln As STRUKADataTable = CType(MyBase.Clone, STRUKADataTable)
			cln.InitVars()
			Return cln
		End Function

		Friend Sub InitVars()
			' The columns are looked up by name, so a cloned table's fields point at its own
			' columns.
			columnIDSTRUKA = Columns("IDSTRUKA")
			columnNAZIVSTRUKA = Columns("NAZIVSTRUKA")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to are
		''' filled by the adapter when it reads or saves a row.
		''' </summary>
		Private Sub InitClass()
			columnIDSTRUKA = New DataColumn("IDSTRUKA", GetType(System.Int32), "", MappingType.Element)
			columnIDSTRUKA.AllowDBNull = False
			Columns.Add(columnIDSTRUKA)
			columnNAZIVSTRUKA = New DataColumn("NAZIVSTRUKA", GetType(System.String), "", MappingType.Element)
			' Matches the NVarChar(50) parameters the adapter uses for this column.
			columnNAZIVSTRUKA.MaxLength = 50
			Columns.Add(columnNAZIVSTRUKA)
			' The key rejects two rows with the same IDSTRUKA and lets rows be found by it.
			Me.PrimaryKey = New DataColumn() {columnIDSTRUKA}
			ExtendedProperties.Add("LevelName", "STRUKA")
		End Sub

		''' <summary>
		''' This override makes NewRow, and so NewSTRUKARow, return STRUKARow instances.
		''' </summary>
		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			Return New STRUKARow(builder)
		End Function

		Protected Overrides Function GetRowType() As System.Type
			Return GetType(STRUKARow)
		End Function
	End Class

	Public Class STRUKARow
		Inherits DataRow

		Public tableSTRUKA As STRUKADataTable

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			' Keeps the owning table in its typed form for the row.
			tableSTRUKA = CType(Me.Table, STRUKADataTable)
		End Sub
	End Class
End Class
