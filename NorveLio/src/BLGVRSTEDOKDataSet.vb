''' <summary>
''' Typed data set of Vrste blagajničkih dokumenata (BLGVRSTEDOK): the table BLGVRSTEDOK.
''' </summary>
<Serializable(), System.ComponentModel.DesignerAttribute("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class BLGVRSTEDOKDataSet
	Inherits DataSet

	Public tableBLGVRSTEDOK As BLGVRSTEDOKDataTable

	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property BLGVRSTEDOK() As BLGVRSTEDOKDataTable
		Get
			Return Me.tableBLGVRSTEDOK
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
		Me.DataSetName = "BLGVRSTEDOKDataSet"
		Me.Namespace = "http://www.tempuri.org/BLGVRSTEDOK"
		tableBLGVRSTEDOK = New BLGVRSTEDOKDataTable()
		Me.Tables.Add(tableBLGVRSTEDOK)
		Me.ExtendedProperties.Add("DataAdapterName", "BLGVRSTEDOKDataAdapter")
		Me.ExtendedProperties.Add("DataSetName", "BLGVRSTEDOKDataSet")
		Me.ExtendedProperties.Add("DataAdapterInterfaceName", "IBLGVRSTEDOKDataAdapter")
		Me.ExtendedProperties.Add("ObjectName", "BLGVRSTEDOK")
		Me.ExtendedProperties.Add("ObjectDescription", "Vrste blagajničkih dokumenata")
		Me.ExtendedProperties.Add("NameSpace", "NorveLio")
		Me.ExtendedProperties.Add("DataChangeFrequency", "PrettyOften")
		Me.ExtendedProperties.Add("CachePriority", "Medium")
	End Sub

	''' <summary>
	''' The base clone builds the tables anew, so the table fields are bound again to the clone's own
	''' tables.
	''' </summary>
	Public Overrides Function Clone() As DataSet
		Dim cln As BLGVRSTEDOKDataSet = CType(MyBase.Clone, BLGVRSTEDOKDataSet)
		cln.InitVars()
		Return cln
	End Function

	Friend Sub InitVars()
		Me.tableBLGVRSTEDOK = CType(Me.Tables("BLGVRSTEDOK"), BLGVRSTEDOKDataTable)
		If Not (Me.tableBLGVRSTEDOK Is Nothing) Then Me.tableBLGVRSTEDOK.InitVars()
	End Sub

	<Serializable()> Public Class BLGVRSTEDOKDataTable
		Inherits DataTable
		Implements IEnumerable

		Public columnIDBLGVRSTEDOK As DataColumn
		Public columnNAZIVVRSTEDOK As DataColumn

		Friend Sub New()
			MyBase.New("BLGVRSTEDOK")
			InitClass()
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
			InitVars()
		End Sub

		Public Default ReadOnly Property Item(ByVal index As Integer) As BLGVRSTEDOKRow
			Get
				Return CType(Me.Rows(index), BLGVRSTEDOKRow)
			End Get
		End Property

		Public Sub AddBLGVRSTEDOKRow(ByVal row As BLGVRSTEDOKRow)
			Me.Rows.Add(row)
		End Sub

		Public Function NewBLGVRSTEDOKRow() As BLGVRSTEDOKRow
			Return CType(Me.NewRow, BLGVRSTEDOKRow)
		End Function

		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			Return Me.Rows.GetEnumerator()
		End Function

		Public Overrides Function Clone() As DataTable
			Dim cln As BLGVRSTEDOKDataTable = CType(MyBase.Clone, BLGVRSTEDOKDataTable)
			cln.InitVars()
			Return cln
		End Function

		Protected Overrides Function CreateInstance() As DataTable
			Return New BLGVRSTEDOKDataTable()
		End Function

		Friend Sub InitVars()
			columnIDBLGVRSTEDOK = Columns("IDBLGVRSTEDOK")
			columnNAZIVVRSTEDOK = Columns("NAZIVVRSTEDOK")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to, and
		''' the amounts worked out from a row's values, are filled by the adapter when it reads a row.
		''' </summary>
		Private Sub InitClass()
			columnIDBLGVRSTEDOK = New DataColumn("IDBLGVRSTEDOK", GetType(System.Int32), "", MappingType.Element)
			columnIDBLGVRSTEDOK.AllowDBNull = False
			columnIDBLGVRSTEDOK.AutoIncrement = True
			columnIDBLGVRSTEDOK.AutoIncrementSeed = -1
			columnIDBLGVRSTEDOK.AutoIncrementStep = -1
			columnIDBLGVRSTEDOK.ExtendedProperties.Add("Vallevan.InternalName", "IDBLGVRSTEDOK")
			Me.Columns.Add(columnIDBLGVRSTEDOK)
			columnNAZIVVRSTEDOK = New DataColumn("NAZIVVRSTEDOK", GetType(System.String), "", MappingType.Element)
			columnNAZIVVRSTEDOK.MaxLength = 50
			columnNAZIVVRSTEDOK.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVVRSTEDOK")
			Me.Columns.Add(columnNAZIVVRSTEDOK)
			Me.PrimaryKey = New DataColumn() {columnIDBLGVRSTEDOK}
			Me.ExtendedProperties.Add("LevelName", "BLGVRSTEDOK")
		End Sub

		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			Return New BLGVRSTEDOKRow(builder)
		End Function

		Protected Overrides Function GetRowType() As System.Type
			Return GetType(BLGVRSTEDOKRow)
		End Function
	End Class

	Public Class BLGVRSTEDOKRow
		Inherits DataRow

		Public tableBLGVRSTEDOK As BLGVRSTEDOKDataTable

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			tableBLGVRSTEDOK = CType(Me.Table, BLGVRSTEDOKDataTable)
		End Sub

		Public Property IDBLGVRSTEDOK() As Integer
			Get
				Return CType(Me(Me.tableBLGVRSTEDOK.columnIDBLGVRSTEDOK), Integer)
			End Get
			Set(ByVal Value As Integer)
				Me(Me.tableBLGVRSTEDOK.columnIDBLGVRSTEDOK) = Value
			End Set
		End Property
	End Class
End Class
