''' <summary>
''' Typed data set of Broj zaduženih partnera (brojzaduzenih): the table INSTALACIJA.
''' </summary>
<Serializable(), System.ComponentModel.DesignerAttribute("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class brojzaduzenihDataSet
	Inherits DataSet

	Public tableINSTALACIJA As INSTALACIJADataTable

	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property INSTALACIJA() As INSTALACIJADataTable
		Get
			Return Me.tableINSTALACIJA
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
		Me.DataSetName = "brojzaduzenihDataSet"
		Me.Namespace = "http://www.tempuri.org/brojzaduzenih"
		tableINSTALACIJA = New INSTALACIJADataTable()
		Me.Tables.Add(tableINSTALACIJA)
		Me.ExtendedProperties.Add("DataAdapterName", "brojzaduzenihDataAdapter")
		Me.ExtendedProperties.Add("DataSetName", "brojzaduzenihDataSet")
		Me.ExtendedProperties.Add("DataAdapterInterfaceName", "IbrojzaduzenihDataAdapter")
		Me.ExtendedProperties.Add("ObjectName", "brojzaduzenih")
		Me.ExtendedProperties.Add("ObjectDescription", "Broj zaduženih partnera")
		Me.ExtendedProperties.Add("NameSpace", "NorveLio")
		Me.ExtendedProperties.Add("DataChangeFrequency", "PrettyOften")
		Me.ExtendedProperties.Add("CachePriority", "Medium")
	End Sub

	''' <summary>
	''' The base clone builds the tables anew, so the table fields are bound again to the clone's own
	''' tables.
	''' </summary>
	Public Overrides Function Clone() As DataSet
		Dim cln As brojzaduzenihDataSet = CType(MyBase.Clone, brojzaduzenihDataSet)
		cln.InitVars()
		Return cln
	End Function

	Friend Sub InitVars()
		Me.tableINSTALACIJA = CType(Me.Tables("INSTALACIJA"), INSTALACIJADataTable)
		If Not (Me.tableINSTALACIJA Is Nothing) Then Me.tableINSTALACIJA.InitVars()
	End Sub

	<Serializable()> Public Class INSTALACIJADataTable
		Inherits DataTable
		Implements IEnumerable

		Public columnPARTNERZADUZENJEIDPARTNER As DataColumn

		Friend Sub New()
			MyBase.New("INSTALACIJA")
			InitClass()
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
			InitVars()
		End Sub

		Public ReadOnly Property PARTNERZADUZENJEIDPARTNERColumn() As DataColumn
			Get
				Return columnPARTNERZADUZENJEIDPARTNER
			End Get
		End Property

		Public Default ReadOnly Property Item(ByVal index As Integer) As INSTALACIJARow
			Get
				Return CType(Me.Rows(index), INSTALACIJARow)
			End Get
		End Property

		Public Sub AddINSTALACIJARow(ByVal row As INSTALACIJARow)
			Me.Rows.Add(row)
		End Sub

		Public Function NewINSTALACIJARow() As INSTALACIJARow
			Return CType(Me.NewRow, INSTALACIJARow)
		End Function

		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			Return Me.Rows.GetEnumerator()
		End Function

		Public Overrides Function Clone() As DataTable
			Dim cln As INSTALACIJADataTable = CType(MyBase.Clone, INSTALACIJADataTable)
			cln.InitVars()
			Return cln
		End Function

		Protected Overrides Function CreateInstance() As DataTable
			Return New INSTALACIJADataTable()
		End Function

		Friend Sub InitVars()
			columnPARTNERZADUZENJEIDPARTNER = Columns("PARTNERZADUZENJEIDPARTNER")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to, and
		''' the amounts worked out from a row's values, are filled by the adapter when it reads a row.
		''' </summary>
		Private Sub InitClass()
			columnPARTNERZADUZENJEIDPARTNER = New DataColumn("PARTNERZADUZENJEIDPARTNER", GetType(System.Int32), "", MappingType.Element)
			columnPARTNERZADUZENJEIDPARTNER.AllowDBNull = False
			columnPARTNERZADUZENJEIDPARTNER.ExtendedProperties.Add("Vallevan.InternalName", "PARTNERZADUZENJEIDPARTNER")
			Me.Columns.Add(columnPARTNERZADUZENJEIDPARTNER)
			Me.PrimaryKey = New DataColumn() {columnPARTNERZADUZENJEIDPARTNER}
			Me.ExtendedProperties.Add("LevelName", "INSTALACIJA")
		End Sub

		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			Return New INSTALACIJARow(builder)
		End Function

		Protected Overrides Function GetRowType() As System.Type
			Return GetType(INSTALACIJARow)
		End Function
	End Class

	Public Class INSTALACIJARow
		Inherits DataRow

		Public tableINSTALACIJA As INSTALACIJADataTable

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			tableINSTALACIJA = CType(Me.Table, INSTALACIJADataTable)
		End Sub

		Public Property PARTNERZADUZENJEIDPARTNER() As Integer
			Get
				Return CType(Me(Me.tableINSTALACIJA.columnPARTNERZADUZENJEIDPARTNER), Integer)
			End Get
			Set(ByVal Value As Integer)
				Me(Me.tableINSTALACIJA.columnPARTNERZADUZENJEIDPARTNER) = Value
			End Set
		End Property

		Public Function IsPARTNERZADUZENJEIDPARTNERNull() As Boolean
			Return Me.IsNull(Me.tableINSTALACIJA.columnPARTNERZADUZENJEIDPARTNER)
		End Function
	End Class
End Class
