''' <summary>
''' Typed data set of Aktivnosti (AKTIVNOST): the table AKTIVNOST.
''' </summary>
<Serializable(), System.ComponentModel.DesignerAttribute("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class AKTIVNOSTDataSet
	Inherits DataSet

	Public tableAKTIVNOST As AKTIVNOSTDataTable

	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property AKTIVNOST() As AKTIVNOSTDataTable
		Get
			Return Me.tableAKTIVNOST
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
		Me.DataSetName = "AKTIVNOSTDataSet"
		Me.Namespace = "http://www.tempuri.org/AKTIVNOST"
		tableAKTIVNOST = New AKTIVNOSTDataTable()
		Me.Tables.Add(tableAKTIVNOST)
		Me.ExtendedProperties.Add("DataAdapterName", "AKTIVNOSTDataAdapter")
		Me.ExtendedProperties.Add("DataSetName", "AKTIVNOSTDataSet")
		Me.ExtendedProperties.Add("DataAdapterInterfaceName", "IAKTIVNOSTDataAdapter")
		Me.ExtendedProperties.Add("ObjectName", "AKTIVNOST")
		Me.ExtendedProperties.Add("ObjectDescription", "Aktivnosti")
		Me.ExtendedProperties.Add("NameSpace", "NorveLio")
		Me.ExtendedProperties.Add("DataChangeFrequency", "AlmostNever")
		Me.ExtendedProperties.Add("CachePriority", "Medium")
	End Sub

	''' <summary>
	''' The base clone builds the tables anew, so the table fields are bound again to the clone's own
	''' tables.
	''' </summary>
	Public Overrides Function Clone() As DataSet
		Dim cln As AKTIVNOSTDataSet = CType(MyBase.Clone, AKTIVNOSTDataSet)
		cln.InitVars()
		Return cln
	End Function

	Friend Sub InitVars()
		Me.tableAKTIVNOST = CType(Me.Tables("AKTIVNOST"), AKTIVNOSTDataTable)
		If Not (Me.tableAKTIVNOST Is Nothing) Then Me.tableAKTIVNOST.InitVars()
	End Sub

	<Serializable()> Public Class AKTIVNOSTDataTable
		Inherits DataTable
		Implements IEnumerable

		Public columnIDAKTIVNOST As DataColumn
		Public columnNAZIVAKTIVNOST As DataColumn

		Friend Sub New()
			MyBase.New("AKTIVNOST")
			InitClass()
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
			InitVars()
		End Sub

		Public Default ReadOnly Property Item(ByVal index As Integer) As AKTIVNOSTRow
			Get
				Return CType(Me.Rows(index), AKTIVNOSTRow)
			End Get
		End Property

		Public Sub AddAKTIVNOSTRow(ByVal row As AKTIVNOSTRow)
			Me.Rows.Add(row)
		End Sub

		Public Function NewAKTIVNOSTRow() As AKTIVNOSTRow
			Return CType(Me.NewRow, AKTIVNOSTRow)
		End Function

		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			Return Me.Rows.GetEnumerator()
		End Function

		Public Overrides Function Clone() As DataTable
			Dim cln As AKTIVNOSTDataTable = CType(MyBase.Clone, AKTIVNOSTDataTable)
			cln.InitVars()
			Return cln
		End Function

		Protected Overrides Function CreateInstance() As DataTable
			Return New AKTIVNOSTDataTable()
		End Function

		Friend Sub InitVars()
			columnIDAKTIVNOST = Columns("IDAKTIVNOST")
			columnNAZIVAKTIVNOST = Columns("NAZIVAKTIVNOST")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to, and
		''' the amounts worked out from a row's values, are filled by the adapter when it reads a row.
		''' </summary>
		Private Sub InitClass()
			columnIDAKTIVNOST = New DataColumn("IDAKTIVNOST", GetType(System.Int32), "", MappingType.Element)
			columnIDAKTIVNOST.AllowDBNull = False
			columnIDAKTIVNOST.ExtendedProperties.Add("Vallevan.InternalName", "IDAKTIVNOST")
			Me.Columns.Add(columnIDAKTIVNOST)
			columnNAZIVAKTIVNOST = New DataColumn("NAZIVAKTIVNOST", GetType(System.String), "", MappingType.Element)
			columnNAZIVAKTIVNOST.MaxLength = 100
			columnNAZIVAKTIVNOST.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVAKTIVNOST")
			Me.Columns.Add(columnNAZIVAKTIVNOST)
			Me.PrimaryKey = New DataColumn() {columnIDAKTIVNOST}
			Me.ExtendedProperties.Add("LevelName", "AKTIVNOST")
		End Sub

		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			Return New AKTIVNOSTRow(builder)
		End Function

		Protected Overrides Function GetRowType() As System.Type
			Return GetType(AKTIVNOSTRow)
		End Function
	End Class

	Public Class AKTIVNOSTRow
		Inherits DataRow

		Public tableAKTIVNOST As AKTIVNOSTDataTable

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			tableAKTIVNOST = CType(Me.Table, AKTIVNOSTDataTable)
		End Sub

		Public Property IDAKTIVNOST() As Integer
			Get
				Return CType(Me(Me.tableAKTIVNOST.columnIDAKTIVNOST), Integer)
			End Get
			Set(ByVal Value As Integer)
				Me(Me.tableAKTIVNOST.columnIDAKTIVNOST) = Value
			End Set
		End Property
	End Class
End Class
