''' <summary>
''' Typed data set of Stručne spreme (STRUCNASPREMA): the one table STRUCNASPREMA, keyed by IDSTRUCNASPREMA.
''' </summary>
<System.ComponentModel.Designer("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class STRUCNASPREMADataSet
	Inherits DataSet

	''' <summary>
	''' Public and rebound by InitVars after a clone, so it points at the table the set actually
	''' holds in Tables.
	''' </summary>
	Public tableSTRUCNASPREMA As STRUCNASPREMADataTable

	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property STRUCNASPREMA() As STRUCNASPREMADataTable
		Get
			Return Me.tableSTRUCNASPREMA
		End Get
	End Property

	Public Sub New()
		MyBase.New()
		InitClass()
	End Sub

	Private Sub InitClass()
		DataSetName = "STRUCNASPREMADataSet"
		Me.Namespace = "http://www.tempuri.org/STRUCNASPREMA"
		tableSTRUCNASPREMA = New STRUCNASPREMADataTable()
		Tables.Add(tableSTRUCNASPREMA)
		' Metadata stored under fixed keys; neither this set nor its adapter reads these entries.
		ExtendedProperties.Add("DataAdapterName", "STRUCNASPREMADataAdapter")
		ExtendedProperties.Add("DataSetName", "STRUCNASPREMADataSet")
		ExtendedProperties.Add("DataAdapterInterfaceName", "ISTRUCNASPREMADataAdapter")
		ExtendedProperties.Add("ObjectName", "STRUCNASPREMA")
		ExtendedProperties.Add("ObjectDescription", "Stručne spreme")
		ExtendedProperties.Add("NameSpace", "ZalbeNex")
	End Sub

	''' <summary>
	''' The base clone builds the tables anew, so the table fields are bound again to the clone's own
	''' tables.
	''' </summary>
	Public Overrides Function Clone() As DataSet
		Dim cln As STRUCNASPREMADataSet = CType(MyBase.Clone, STRUCNASPREMADataSet)
		cln.InitVars()
		Return cln
	End Function

	''' <summary>
	''' The table is looked up by name; when the set has no STRUCNASPREMA table the field becomes
	''' Nothing and no column fields are rebound.
	''' </summary>
	Friend Sub InitVars()
		Me.tableSTRUCNASPREMA = CType(Me.Tables("STRUCNASPREMA"), STRUCNASPREMADataTable)
		If Not (Me.tableSTRUCNASPREMA Is Nothing) Then Me.tableSTRUCNASPREMA.InitVars()
	End Sub

	Public Class STRUCNASPREMADataTable
		Inherits DataTable
		Implements IEnumerable

		Public columnIDSTRUCNASPREMA As DataColumn
		Public columnNAZIVSTRUCNASPREMA As DataColumn

		Friend Sub New()
			MyBase.New("STRUCNASPREMA")
			InitClass()
		End Sub

		''' <summary>
		''' Rows(index) throws for an index outside 0 to Count − 1; the cast holds because rows are
		''' built by NewRowFromBuilder.
		''' </summary>
		Public Default ReadOnly Property Item(ByVal index As Integer) As STRUCNASPREMARow
			Get
				Return CType(Me.Rows(index), STRUCNASPREMARow)
			End Get
		End Property

		Public Sub AddSTRUCNASPREMARow(ByVal row As STRUCNASPREMARow)
			Me.Rows.Add(row)
		End Sub

		''' <summary>
		''' The new row is detached until AddSTRUCNASPREMARow, and its key must be set before it is
		''' added.
		''' </summary>
		Public Function NewSTRUCNASPREMARow() As STRUCNASPREMARow
			Return CType(Me.NewRow, STRUCNASPREMARow)
		End Function

		''' <summary>
		''' Enumerates rows as Object, which lets For Each in the adapter assign each item to a
		''' typed row variable.
		''' </summary>
		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			Return Me.Rows.GetEnumerator()
		End Function

		''' <summary>
		''' The base clone copies the schema without rows, so the column fields are bound again to
		''' the clone's own columns.
		''' </summary>
		Public Overrides Function Clone() As DataTable
			Dim cln As STRUCNASPREMADataTable = CType(MyBase.Clone, STRUCNASPREMADataTable)
			cln.InitVars()
			Return cln
		End Function

		Friend Sub InitVars()
			columnIDSTRUCNASPREMA = Columns("IDSTRUCNASPREMA")
			columnNAZIVSTRUCNASPREMA = Columns("NAZIVSTRUCNASPREMA")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to are
		''' filled by the adapter when it reads or saves a row.
		''' </summary>
		Private Sub InitClass()
			columnIDSTRUCNASPREMA = New DataColumn("IDSTRUCNASPREMA", GetType(System.Int32), "", MappingType.Element)
			columnIDSTRUCNASPREMA.AllowDBNull = False
			Columns.Add(columnIDSTRUCNASPREMA)
			columnNAZIVSTRUCNASPREMA = New DataColumn("NAZIVSTRUCNASPREMA", GetType(System.String), "", MappingType.Element)
			columnNAZIVSTRUCNASPREMA.MaxLength = 50
			Columns.Add(columnNAZIVSTRUCNASPREMA)
			' The primary key makes the table reject two rows with the same IDSTRUCNASPREMA and
			' allows Rows.Find by key.
			Me.PrimaryKey = New DataColumn() {columnIDSTRUCNASPREMA}
			ExtendedProperties.Add("LevelName", "STRUCNASPREMA")
		End Sub

		''' <summary>
		''' Every row the table creates, loaded or new, is a STRUCNASPREMARow; the casts in Item and
		''' NewSTRUCNASPREMARow depend on this.
		''' </summary>
		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			Return New STRUCNASPREMARow(builder)
		End Function

		Protected Overrides Function GetRowType() As System.Type
			Return GetType(STRUCNASPREMARow)
		End Function
	End Class

	Public Class STRUCNASPREMARow
		Inherits DataRow

		''' <summary>
		''' Set once when the row is built, from the table that created it.
		''' </summary>
		Public tableSTRUCNASPREMA As STRUCNASPREMADataTable

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			tableSTRUCNASPREMA = CType(Me.Table, STRUCNASPREMADataTable)
		End Sub
	End Class
End Class
