''' <summary>
''' Typed data set of Konta (KONTO): the table KONTO.
''' </summary>
<Serializable(), System.ComponentModel.DesignerAttribute("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class KONTODataSet
	Inherits DataSet

	''' <summary>
	''' Bound to the KONTO table by InitClass on construction, and rebound by InitVars after a clone
	''' so that it points at the clone's own table.
	''' </summary>
	Public tableKONTO As KONTODataTable

	''' <summary>
	''' Content visibility makes the designer serialize the table's contents instead of the property
	''' reference.
	''' </summary>
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property KONTO() As KONTODataTable
		Get
			Return Me.tableKONTO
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
		Me.DataSetName = "KONTODataSet"
		Me.Namespace = "http://www.tempuri.org/KONTO"
		' The table names itself "KONTO", which is the name InitVars looks up. The two names must
		' stay equal.
		tableKONTO = New KONTODataTable()
		Me.Tables.Add(tableKONTO)
		Me.ExtendedProperties.Add("DataAdapterName", "KONTODataAdapter")
		Me.ExtendedProperties.Add("DataSetName", "KONTODataSet")
		Me.ExtendedProperties.Add("DataAdapterInterfaceName", "IKONTODataAdapter")
		Me.ExtendedProperties.Add("ObjectName", "KONTO")
		Me.ExtendedProperties.Add("ObjectDescription", "Konta")
		Me.ExtendedProperties.Add("NameSpace", "NorveLio")
		Me.ExtendedProperties.Add("DataChangeFrequency", "HardlyEver")
		Me.ExtendedProperties.Add("CachePriority", "Medium")
	End Sub

	''' <summary>
	''' The base clone builds the tables anew, so the table fields are bound again to the clone's own
	''' tables.
	''' </summary>
	Public Overrides Function Clone() As DataSet
		' The base clone creates an instance of the runtime type, so the cast to KONTODataSet
		' holds.
		Dim cln As KONTODataSet = CType(MyBase.Clone, KONTODataSet)
		cln.InitVars()
		Return cln
	End Function

	Friend Sub InitVars()
		' If no table is named "KONTO", the field becomes Nothing and the table's own rebinding is
		' skipped.
		Me.tableKONTO = CType(Me.Tables("KONTO"), KONTODataTable)
		If Not (Me.tableKONTO Is Nothing) Then Me.tableKONTO.InitVars()
	End Sub

	<Serializable()> Public Class KONTODataTable
		Inherits DataTable
		Implements IEnumerable

		''' <summary>
		''' Public column fields are used by KONTORow for indexed access. They are set by InitClass
		''' for new tables and by InitVars for deserialized or cloned ones.
		''' </summary>
		Public columnIDKONTO As DataColumn
		Public columnGODISNJIPLAN As DataColumn
		Public columnIDAKTIVNOST As DataColumn
		Public columnNAZIVKONTO As DataColumn
		Public columnNAZIVAKTIVNOST As DataColumn

		Friend Sub New()
			MyBase.New("KONTO")
			InitClass()
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
			' The base constructor restores the columns from the serialized data, so only the
			' fields are rebound. Running InitClass here would add duplicate column names.
			InitVars()
		End Sub

		Public Default ReadOnly Property Item(ByVal index As Integer) As KONTORow
			Get
				' An index outside 0 to Count - 1 throws from Rows before the cast.
				Return CType(Me.Rows(index), KONTORow)
			End Get
		End Property

		Public Sub AddKONTORow(ByVal row As KONTORow)
			' Adding enforces the primary key. A second row with the same IDKONTO, or a row
			' without one, throws here.
			Me.Rows.Add(row)
		End Sub

		Public Function NewKONTORow() As KONTORow
			' NewRow goes through NewRowFromBuilder, so the cast holds. The row stays detached
			' until AddKONTORow.
			Return CType(Me.NewRow, KONTORow)
		End Function

		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			Return Me.Rows.GetEnumerator()
		End Function

		Public Overrides Function Clone() As DataTable
			' The base clone copies the schema into a table made by CreateInstance, and InitVars
			' then binds the column fields to that table's columns.
			Dim cln As KONTODataTable = CType(MyBase.Clone, KONTODataTable)
			cln.InitVars()
			Return cln
		End Function

		Protected Overrides Function CreateInstance() As DataTable
			Return New KONTODataTable()
		End Function

		Friend Sub InitVars()
			' A column missing from the collection leaves its field Nothing.
			columnIDKONTO = Columns("IDKONTO")
			columnGODISNJIPLAN = Columns("GODISNJIPLAN")
			columnIDAKTIVNOST = Columns("IDAKTIVNOST")
			columnNAZIVKONTO = Columns("NAZIVKONTO")
			columnNAZIVAKTIVNOST = Columns("NAZIVAKTIVNOST")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to, and
		''' the amounts worked out from a row's values, are filled by the adapter when it reads a row.
		''' </summary>
		Private Sub InitClass()
			columnIDKONTO = New DataColumn("IDKONTO", GetType(System.String), "", MappingType.Element)
			columnIDKONTO.AllowDBNull = False
			' A longer string assigned to IDKONTO throws instead of being cut. NAZIVKONTO works
			' the same way with a limit of 150.
			columnIDKONTO.MaxLength = 14
			columnIDKONTO.ExtendedProperties.Add("Vallevan.InternalName", "IDKONTO")
			Me.Columns.Add(columnIDKONTO)
			columnGODISNJIPLAN = New DataColumn("GODISNJIPLAN", GetType(System.Decimal), "", MappingType.Element)
			columnGODISNJIPLAN.ExtendedProperties.Add("Vallevan.InternalName", "GODISNJIPLAN")
			Me.Columns.Add(columnGODISNJIPLAN)
			columnIDAKTIVNOST = New DataColumn("IDAKTIVNOST", GetType(System.Int32), "", MappingType.Element)
			columnIDAKTIVNOST.ExtendedProperties.Add("Vallevan.InternalName", "IDAKTIVNOST")
			Me.Columns.Add(columnIDAKTIVNOST)
			columnNAZIVKONTO = New DataColumn("NAZIVKONTO", GetType(System.String), "", MappingType.Element)
			columnNAZIVKONTO.MaxLength = 150
			columnNAZIVKONTO.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVKONTO")
			Me.Columns.Add(columnNAZIVKONTO)
			columnNAZIVAKTIVNOST = New DataColumn("NAZIVAKTIVNOST", GetType(System.String), "", MappingType.Element)
			columnNAZIVAKTIVNOST.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVAKTIVNOST")
			Me.Columns.Add(columnNAZIVAKTIVNOST)
			' The key makes IDKONTO unique and lets Rows.Find locate a row by it.
			Me.PrimaryKey = New DataColumn() {columnIDKONTO}
			Me.ExtendedProperties.Add("LevelName", "KONTO")
		End Sub

		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			' Every row this table builds is a KONTORow, which the typed casts in Item and
			' NewKONTORow rely on.
			Return New KONTORow(builder)
		End Function

		Protected Overrides Function GetRowType() As System.Type
			Return GetType(KONTORow)
		End Function
	End Class

	Public Class KONTORow
		Inherits DataRow

		Public tableKONTO As KONTODataTable

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			' The cast holds because rows are only built through this table's NewRowFromBuilder.
			tableKONTO = CType(Me.Table, KONTODataTable)
		End Sub

		Public Property IDKONTO() As String
			Get
				' Unlike IDAKTIVNOST, this getter has no DBNull handling. Check IsIDKONTONull
				' first on a detached new row.
				Return CType(Me(Me.tableKONTO.columnIDKONTO), String)
			End Get
			Set(ByVal Value As String)
				Me(Me.tableKONTO.columnIDKONTO) = Value
			End Set
		End Property

		Public Function IsIDKONTONull() As Boolean
			Return Me.IsNull(Me.tableKONTO.columnIDKONTO)
		End Function

		Public Property IDAKTIVNOST() As Integer
			Get
				Try
					' A DBNull value fails the Integer cast with InvalidCastException. That
					' exception is rethrown as a StrongTypingException that keeps the cast error
					' as its inner exception.
					Return CType(Me(Me.tableKONTO.columnIDAKTIVNOST), Integer)
				Catch e As InvalidCastException
					Throw New StrongTypingException("Cannot get value IDAKTIVNOST because it is DBNull.", e)
				End Try
			End Get
			Set(ByVal Value As Integer)
				Me(Me.tableKONTO.columnIDAKTIVNOST) = Value
			End Set
		End Property
	End Class
End Class
