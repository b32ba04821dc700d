''' <summary>
''' Typed data set of Tipovi partnera (TIPPARTNERA): the table TIPPARTNERA.
''' </summary>
<Serializable(), System.ComponentModel.DesignerAttribute("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class TIPPARTNERADataSet
	Inherits DataSet

	Public tableTIPPARTNERA As TIPPARTNERADataTable

	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property TIPPARTNERA() As TIPPARTNERADataTable
		Get
			Return Me.tableTIPPARTNERA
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
		Me.DataSetName = "TIPPARTNERADataSet"
		Me.Namespace = "http://www.tempuri.org/TIPPARTNERA"
		tableTIPPARTNERA = New TIPPARTNERADataTable()
		Me.Tables.Add(tableTIPPARTNERA)
		Me.ExtendedProperties.Add("DataAdapterName", "TIPPARTNERADataAdapter")
		Me.ExtendedProperties.Add("DataSetName", "TIPPARTNERADataSet")
		Me.ExtendedProperties.Add("DataAdapterInterfaceName", "ITIPPARTNERADataAdapter")
		Me.ExtendedProperties.Add("ObjectName", "TIPPARTNERA")
		Me.ExtendedProperties.Add("ObjectDescription", "Tipovi partnera")
		Me.ExtendedProperties.Add("NameSpace", "NorveLio")
		Me.ExtendedProperties.Add("DataChangeFrequency", "AlmostNever")
		Me.ExtendedProperties.Add("CachePriority", "Medium")
	End Sub

	''' <summary>
	''' The base clone builds the tables anew, so the table fields are bound again to the clone's own
	''' tables.
	''' </summary>
	Public Overrides Function Clone() As DataSet
		Dim cln As TIPPARTNERADataSet = CType(MyBase.Clone, TIPPARTNERADataSet)
		cln.InitVars()
		Return cln
	End Function

	Friend Sub InitVars()
		Me.tableTIPPARTNERA = CType(Me.Tables("TIPPARTNERA"), TIPPARTNERADataTable)
		If Not (Me.tableTIPPARTNERA Is Nothing) Then Me.tableTIPPARTNERA.InitVars()
	End Sub

	<Serializable()> Public Class TIPPARTNERADataTable
		Inherits DataTable
		Implements IEnumerable

		Public columnIDTIPPARTNERA As DataColumn
		Public columnNAZIVTIPPARTNERA As DataColumn

		Friend Sub New()
			MyBase.New("TIPPARTNERA")
			InitClass()
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
			InitVars()
		End Sub

		Public Default ReadOnly Property Item(ByVal index As Integer) As TIPPARTNERARow
			Get
				Return CType(Me.Rows(index), TIPPARTNERARow)
			End Get
		End Property

		Public Sub AddTIPPARTNERARow(ByVal row As TIPPARTNERARow)
			Me.Rows.Add(row)
		End Sub

		Public Function NewTIPPARTNERARow() As TIPPARTNERARow
			Return CType(Me.NewRow, TIPPARTNERARow)
		End Function

		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			Return Me.Rows.GetEnumerator()
		End Function

		Public Overrides Function Clone() As DataTable
			Dim cln As TIPPARTNERADataTable = CType(MyBase.Clone, TIPPARTNERADataTable)
			cln.InitVars()
			Return cln
		End Function

		Protected Overrides Function CreateInstance() As DataTable
			Return New TIPPARTNERADataTable()
		End Function

		Friend Sub InitVars()
			columnIDTIPPARTNERA = Columns("IDTIPPARTNERA")
			columnNAZIVTIPPARTNERA = Columns("NAZIVTIPPARTNERA")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to, and
		''' the amounts worked out from a row's values, are filled by the adapter when it reads a row.
		''' </summary>
		Private Sub InitClass()
			columnIDTIPPARTNERA = New DataColumn("IDTIPPARTNERA", GetType(System.Int32), "", MappingType.Element)
			columnIDTIPPARTNERA.AllowDBNull = False
			columnIDTIPPARTNERA.ExtendedProperties.Add("Vallevan.InternalName", "IDTIPPARTNERA")
			Me.Columns.Add(columnIDTIPPARTNERA)
			columnNAZIVTIPPARTNERA = New DataColumn("NAZIVTIPPARTNERA", GetType(System.String), "", MappingType.Element)
			columnNAZIVTIPPARTNERA.MaxLength = 50
			columnNAZIVTIPPARTNERA.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVTIPPARTNERA")
			Me.Columns.Add(columnNAZIVTIPPARTNERA)
			Me.PrimaryKey = New DataColumn() {columnIDTIPPARTNERA}
			Me.ExtendedProperties.Add("LevelName", "TIPPARTNERA")
		End Sub

		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			Return New TIPPARTNERARow(builder)
		End Function

		Protected Overrides Function GetRowType() As System.Type
			Return GetType(TIPPARTNERARow)
		End Function
	End Class

	Public Class TIPPARTNERARow
		Inherits DataRow

		Public tableTIPPARTNERA As TIPPARTNERADataTable

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			tableTIPPARTNERA = CType(Me.Table, TIPPARTNERADataTable)
		End Sub

		Public Property IDTIPPARTNERA() As Integer
			Get
				Return CType(Me(Me.tableTIPPARTNERA.columnIDTIPPARTNERA), Integer)
			End Get
			Set(ByVal Value As Integer)
				Me(Me.tableTIPPARTNERA.columnIDTIPPARTNERA) = Value
			End Set
		End Property

		Public Function IsIDTIPPARTNERANull() As Boolean
			Return Me.IsNull(Me.tableTIPPARTNERA.columnIDTIPPARTNERA)
		End Function
	End Class
End Class
