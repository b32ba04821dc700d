''' <summary>
''' Typed data set of Tipovi iznosa (TIPIZNOSA): the one table TIPIZNOSA, keyed by IDTIPAIZNOSA.
''' </summary>
<System.ComponentModel.Designer("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class TIPIZNOSADataSet
	Inherits DataSet

	''' <summary>
	''' Set in InitClass and bound again by InitVars after a clone, so the TIPIZNOSA property always
	''' returns the table held in this data set's own Tables collection.
	''' </summary>
	Public tableTIPIZNOSA As TIPIZNOSADataTable

	''' <summary>
	''' With Content visibility a designer serializes the table's contents rather than the property
	''' reference.
	''' </summary>
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property TIPIZNOSA() As TIPIZNOSADataTable
		Get
			Return Me.tableTIPIZNOSA
		End Get
	End Property

	Public Sub New()
		MyBase.New()
		InitClass()
	End Sub

	''' <summary>
	''' The extended properties name the adapter, its interface and the object as plain metadata for
	''' code that reads them by key; the data set itself only adds the single table.
	''' </summary>
	Private Sub InitClass()
		DataSetName = "TIPIZNOSADataSet"
		Me.Namespace = "http://www.tempuri.org/TIPIZNOSA"
		tableTIPIZNOSA = New TIPIZNOSADataTable()
		Tables.Add(tableTIPIZNOSA)
		ExtendedProperties.Add("DataAdapterName", "TIPIZNOSADataAdapter")
		ExtendedProperties.Add("DataSetName", "TIPIZNOSADataSet")
		ExtendedProperties.Add("DataAdapterInterfaceName", "ITIPIZNOSADataAdapter")
		ExtendedProperties.Add("ObjectName", "TIPIZNOSA")
		ExtendedProperties.Add("ObjectDescription", "Tipovi iznosa")
		ExtendedProperties.Add("NameSpace", "ZalbeNex")
	End Sub

	''' <summary>
	''' The base clone builds the tables anew, so the table fields are bound again to the clone's own
	''' tables.
	''' </summary>
	Public Overrides Function Clone() As DataSet
		Dim cln As TIPIZNOSADataSet = CType(MyBase.Clone, TIPIZNOSADataSet)
		cln.InitVars()
		Return cln
	End Function

	Friend Sub InitVars()
		' The table is found by name in the cloned collection; if it is absent the field becomes
		' Nothing and the column fields are left unbound.
		Me.tableTIPIZNOSA = CType(Me.Tables("TIPIZNOSA"), TIPIZNOSADataTable)
		If Not (Me.tableTIPIZNOSA Is Nothing) Then Me.tableTIPIZNOSA.InitVars()
	End Sub

	Public Class TIPIZNOSADataTable
		Inherits DataTable
		Implements IEnumerable

		Public columnIDTIPAIZNOSA As DataColumn
		Public columnNAZIVTIPAIZNOSA As DataColumn

		Friend Sub New()
			MyBase.New("TIPIZNOSA")
			InitClass()
		End Sub

		''' <summary>
		''' index is a position in Rows, not a key value: Item(0) is the first row in the
		''' collection, whatever its IDTIPAIZNOSA.
		''' </summary>
		Public Default ReadOnly Property Item(ByVal index As Integer) As TIPIZNOSARow
			Get
				Return CType(Me.Rows(index), TIPIZNOSARow)
			End Get
		End Property

		Public Sub AddTIPIZNOSARow(ByVal row As TIPIZNOSARow)
			Me.Rows.Add(row)
		End Sub

		Public Function NewTIPIZNOSARow() As TIPIZNOSARow
			Return CType(Me.NewRow, TIPIZNOSARow)
		End Function

		''' <summary>
		''' For Each over the table walks Rows, so each element is a TIPIZNOSARow typed as Object.
		''' </summary>
		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			Return Me.Rows.GetEnumerator()
		End Function

		Public Overrides Function Clone() As DataTable
			Dim cln As TIPIZNOSADataTable = CType(MyBase.Clone, TIPIZNOSADataTable)
			cln.InitVars()
			Return cln
		End Function

		''' <summary>
		''' The base Clone copies the columns, so the column fields are found again by name on the
		''' copy.
		''' </summary>
		Friend Sub InitVars()
			columnIDTIPAIZNOSA = Columns("IDTIPAIZNOSA")
			columnNAZIVTIPAIZNOSA = Columns("NAZIVTIPAIZNOSA")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to are
		''' filled by the adapter when it reads or saves a row.
		''' </summary>
		Private Sub InitClass()
			columnIDTIPAIZNOSA = New DataColumn("IDTIPAIZNOSA", GetType(System.Int32), "", MappingType.Element)
			columnIDTIPAIZNOSA.AllowDBNull = False
			Columns.Add(columnIDTIPAIZNOSA)
			columnNAZIVTIPAIZNOSA = New DataColumn("NAZIVTIPAIZNOSA", GetType(System.String), "", MappingType.Element)
			' With MaxLength 50, setting a longer string in this column raises an
			' ArgumentException.
			columnNAZIVTIPAIZNOSA.MaxLength = 50
			Columns.Add(columnNAZIVTIPAIZNOSA)
			' With IDTIPAIZNOSA as the primary key, Rows.Find works by id, and adding a second row
			' with the same id fails while constraints are enforced.
			Me.PrimaryKey = New DataColumn() {columnIDTIPAIZNOSA}
			ExtendedProperties.Add("LevelName", "TIPIZNOSA")
		End Sub

		''' <summary>
		''' NewRow builds rows through this override, so the cast in NewTIPIZNOSARow always holds.
		''' </summary>
		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			Return New TIPIZNOSARow(builder)
		End Function

		Protected Overrides Function GetRowType() As System.Type
			Return GetType(TIPIZNOSARow)
		End Function
	End Class

	Public Class TIPIZNOSARow
		Inherits DataRow

		Public tableTIPIZNOSA As TIPIZNOSADataTable

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			' Each row keeps a typed reference to the table that built it.
			tableTIPIZNOSA = CType(Me.Table, TIPIZNOSADataTable)
		End Sub
	End Class
End Class
