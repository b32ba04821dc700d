''' <summary>
''' Typed data set of Strane knjiženja (STRANAKNJIZENJA): the table STRANAKNJIZENJA.
''' </summary>
<Serializable(), System.ComponentModel.DesignerAttribute("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class STRANAKNJIZENJADataSet
	Inherits DataSet

	Public tableSTRANAKNJIZENJA As STRANAKNJIZENJADataTable

	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property STRANAKNJIZENJA() As STRANAKNJIZENJADataTable
		Get
			Return Me.tableSTRANAKNJIZENJA
		End Get
	End Property

	Public Sub New()
		MyBase.New()
		InitClass()
	End Sub

	''' <summary>
	''' ExtendedProperties.Add throws on a duplicate key, so this runs once per instance. The cache
	''' keys its entries by ObjectName and skips data sets whose DataChangeFrequency is PrettyOften.
	''' </summary>
	Private Sub InitClass()
		Me.DataSetName = "STRANAKNJIZENJADataSet"
		Me.Namespace = "http://www.tempuri.org/STRANAKNJIZENJA"
		tableSTRANAKNJIZENJA = New STRANAKNJIZENJADataTable()
		Me.Tables.Add(tableSTRANAKNJIZENJA)
		Me.ExtendedProperties.Add("DataAdapterName", "STRANAKNJIZENJADataAdapter")
		Me.ExtendedProperties.Add("DataSetName", "STRANAKNJIZENJADataSet")
		Me.ExtendedProperties.Add("DataAdapterInterfaceName", "ISTRANAKNJIZENJADataAdapter")
		Me.ExtendedProperties.Add("ObjectName", "STRANAKNJIZENJA")
		Me.ExtendedProperties.Add("ObjectDescription", "Strane knjiženja")
		Me.ExtendedProperties.Add("NameSpace", "NorveLio")
		Me.ExtendedProperties.Add("DataChangeFrequency", "AlmostNever")
		Me.ExtendedProperties.Add("CachePriority", "Medium")
	End Sub

	''' <summary>
	''' The base clone builds the tables anew, so the table fields are bound again to the clone's own
	''' tables.
	''' </summary>
	Public Overrides Function Clone() As DataSet
		Dim cln As STRANAKNJIZENJADataSet = CType(MyBase.Clone, STRANAKNJIZENJADataSet)
		cln.InitVars()
		Return cln
	End Function

	Friend Sub InitVars()
		Me.tableSTRANAKNJIZENJA = CType(Me.Tables("STRANAKNJIZENJA"), STRANAKNJIZENJADataTable)
		If Not (Me.tableSTRANAKNJIZENJA Is Nothing) Then Me.tableSTRANAKNJIZENJA.InitVars()
	End Sub

	<Serializable()> Public Class STRANAKNJIZENJADataTable
		Inherits DataTable
		Implements IEnumerable

		Public columnIDSTRANA As DataColumn
		Public columnNAZIVSTRANE As DataColumn

		Friend Sub New()
			MyBase.New("STRANAKNJIZENJA")
			InitClass()
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
			InitVars()
		End Sub

		Public Default ReadOnly Property Item(ByVal index As Integer) As STRANAKNJIZENJARow
			Get
				Return CType(Me.Rows(index), STRANAKNJIZENJARow)
			End Get
		End Property

		Public Sub AddSTRANAKNJIZENJARow(ByVal row As STRANAKNJIZENJARow)
			Me.Rows.Add(row)
		End Sub

		Public Function NewSTRANAKNJIZENJARow() As STRANAKNJIZENJARow
			Return CType(Me.NewRow, STRANAKNJIZENJARow)
		End Function

		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			Return Me.Rows.GetEnumerator()
		End Function

		Public Overrides Function Clone() As DataTable
			Dim cln As STRANAKNJIZENJADataTable = CType(MyBase.Clone, STRANAKNJIZENJADataTable)
			cln.InitVars()
			Return cln
		End Function

		Protected Overrides Function CreateInstance() As DataTable
			Return New STRANAKNJIZENJADataTable()
		End Function

		Friend Sub InitVars()
			columnIDSTRANA = Columns("IDSTRANA")
			columnNAZIVSTRANE = Columns("NAZIVSTRANE")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to, and
		''' the amounts worked out from a row's values, are filled by the adapter when it reads a row.
		''' </summary>
		Private Sub InitClass()
			columnIDSTRANA = New DataColumn("IDSTRANA", GetType(System.Int32), "", MappingType.Element)
			columnIDSTRANA.AllowDBNull = False
			columnIDSTRANA.ExtendedProperties.Add("Vallevan.InternalName", "IDSTRANA")
			Me.Columns.Add(columnIDSTRANA)
			columnNAZIVSTRANE = New DataColumn("NAZIVSTRANE", GetType(System.String), "", MappingType.Element)
			columnNAZIVSTRANE.MaxLength = 50
			columnNAZIVSTRANE.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVSTRANE")
			Me.Columns.Add(columnNAZIVSTRANE)
			Me.PrimaryKey = New DataColumn() {columnIDSTRANA}
			Me.ExtendedProperties.Add("LevelName", "STRANAKNJIZENJA")
		End Sub

		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			Return New STRANAKNJIZENJARow(builder)
		End Function

		Protected Overrides Function GetRowType() As System.Type
			Return GetType(STRANAKNJIZENJARow)
		End Function
	End Class

	Public Class STRANAKNJIZENJARow
		Inherits DataRow

		Public tableSTRANAKNJIZENJA As STRANAKNJIZENJADataTable

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			tableSTRANAKNJIZENJA = CType(Me.Table, STRANAKNJIZENJADataTable)
		End Sub
	End Class
End Class
