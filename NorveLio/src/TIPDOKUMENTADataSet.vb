''' <summary>
''' Typed data set of Tipovi dokumenata (TIPDOKUMENTA): the table TIPDOKUMENTA.
''' </summary>
<Serializable(), System.ComponentModel.DesignerAttribute("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class TIPDOKUMENTADataSet
	Inherits DataSet

	''' <summary>
	''' Bound in InitClass on construction and again in InitVars after Clone; the TIPDOKUMENTA
	''' property returns it.
	''' </summary>
	Public tableTIPDOKUMENTA As TIPDOKUMENTADataTable

	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property TIPDOKUMENTA() As TIPDOKUMENTADataTable
		Get
			Return Me.tableTIPDOKUMENTA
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
		Me.DataSetName = "TIPDOKUMENTADataSet"
		Me.Namespace = "http://www.tempuri.org/TIPDOKUMENTA"
		tableTIPDOKUMENTA = New TIPDOKUMENTADataTable()
		Me.Tables.Add(tableTIPDOKUMENTA)
		Me.ExtendedProperties.Add("DataAdapterName", "TIPDOKUMENTADataAdapter")
		Me.ExtendedProperties.Add("DataSetName", "TIPDOKUMENTADataSet")
		Me.ExtendedProperties.Add("DataAdapterInterfaceName", "ITIPDOKUMENTADataAdapter")
		Me.ExtendedProperties.Add("ObjectName", "TIPDOKUMENTA")
		Me.ExtendedProperties.Add("ObjectDescription", "Tipovi dokumenata")
		Me.ExtendedProperties.Add("NameSpace", "NorveLio")
		Me.ExtendedProperties.Add("DataChangeFrequency", "AlmostNever")
		Me.ExtendedProperties.Add("CachePriority", "Medium")
	End Sub

	''' <summary>
	''' The base clone builds the tables anew, so the table fields are bound again to the clone's own
	''' tables.
	''' </summary>
	Public Overrides Function Clone() As DataSet
		' MyBase.Clone copies the structure without rows; InitVars then points the field at the
		' clone's own table.
		Dim cln As TIPDOKUMENTADataSet = CType(MyBase.Clone, TIPDOKUMENTADataSet)
		cln.InitVars()
		Return cln
	End Function

	Friend Sub InitVars()
		' Looks the table up by name. If it is absent, the field is Nothing and the column fields
		' are left unbound.
		Me.tableTIPDOKUMENTA = CType(Me.Tables("TIPDOKUMENTA"), TIPDOKUMENTADataTable)
		If Not (Me.tableTIPDOKUMENTA Is Nothing) Then Me.tableTIPDOKUMENTA.InitVars()
	End Sub

	''' <summary>
	''' NewRowFromBuilder and GetRowType make NewRow and the Rows collection hold TIPDOKUMENTARow
	''' objects, which the Item cast depends on.
	''' </summary>
	<Serializable()> Public Class TIPDOKUMENTADataTable
		Inherits DataTable
		Implements IEnumerable

		Public columnIDTIPDOKUMENTA As DataColumn
		Public columnNAZIVTIPDOKUMENTA As DataColumn

		''' <summary>
		''' Only this assembly can create the table directly: the data set in InitClass, and
		''' CreateInstance.
		''' </summary>
		Friend Sub New()
			MyBase.New("TIPDOKUMENTA")
			InitClass()
		End Sub

		''' <summary>
		''' Deserialization rebuilds the columns from the stream, so only the column fields need
		''' binding here.
		''' </summary>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
			InitVars()
		End Sub

		Public ReadOnly Property IDTIPDOKUMENTAColumn() As DataColumn
			Get
				Return columnIDTIPDOKUMENTA
			End Get
		End Property

		Public ReadOnly Property NAZIVTIPDOKUMENTAColumn() As DataColumn
			Get
				Return columnNAZIVTIPDOKUMENTA
			End Get
		End Property

		Public Default ReadOnly Property Item(ByVal index As Integer) As TIPDOKUMENTARow
			Get
				Return CType(Me.Rows(index), TIPDOKUMENTARow)
			End Get
		End Property

		Public Sub AddTIPDOKUMENTARow(ByVal row As TIPDOKUMENTARow)
			' Rows.Add throws ConstraintException when another row already has the same
			' IDTIPDOKUMENTA.
			Me.Rows.Add(row)
		End Sub

		Public Function NewTIPDOKUMENTARow() As TIPDOKUMENTARow
			' The row stays detached until passed to AddTIPDOKUMENTARow.
			Return CType(Me.NewRow, TIPDOKUMENTARow)
		End Function

		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			Return Me.Rows.GetEnumerator()
		End Function

		Public Overrides Function Clone() As DataTable
			Dim cln As TIPDOKUMENTADataTable = CType(MyBase.Clone, TIPDOKUMENTADataTable)
			cln.InitVars()
			Return cln
		End Function

		''' <summary>
		''' Lets DataTable.Clone and Copy create this typed table instead of a plain DataTable.
		''' </summary>
		Protected Overrides Function CreateInstance() As DataTable
			Return New TIPDOKUMENTADataTable()
		End Function

		Friend Sub InitVars()
			' Names must match those given in InitClass; an unknown name binds Nothing.
			columnIDTIPDOKUMENTA = Columns("IDTIPDOKUMENTA")
			columnNAZIVTIPDOKUMENTA = Columns("NAZIVTIPDOKUMENTA")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to, and
		''' the amounts worked out from a row's values, are filled by the adapter when it reads a row.
		''' </summary>
		Private Sub InitClass()
			columnIDTIPDOKUMENTA = New DataColumn("IDTIPDOKUMENTA", GetType(System.Int32), "", MappingType.Element)
			columnIDTIPDOKUMENTA.AllowDBNull = False
			columnIDTIPDOKUMENTA.ExtendedProperties.Add("Vallevan.InternalName", "IDTIPDOKUMENTA")
			Me.Columns.Add(columnIDTIPDOKUMENTA)
			columnNAZIVTIPDOKUMENTA = New DataColumn("NAZIVTIPDOKUMENTA", GetType(System.String), "", MappingType.Element)
			' Assigning a longer string to this column throws ArgumentException.
			columnNAZIVTIPDOKUMENTA.MaxLength = 50
			columnNAZIVTIPDOKUMENTA.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVTIPDOKUMENTA")
			Me.Columns.Add(columnNAZIVTIPDOKUMENTA)
			' Making it the primary key also adds a unique constraint; the adapter's LoadDataRow
			' matches rows on this key.
			Me.PrimaryKey = New DataColumn() {columnIDTIPDOKUMENTA}
			Me.ExtendedProperties.Add("LevelName", "TIPDOKUMENTA")
		End Sub

		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			Return New TIPDOKUMENTARow(builder)
		End Function

		Protected Overrides Function GetRowType() As System.Type
			Return GetType(TIPDOKUMENTARow)
		End Function
	End Class

	Public Class TIPDOKUMENTARow
		Inherits DataRow

		Public tableTIPDOKUMENTA As TIPDOKUMENTADataTable

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			' Kept so the typed null helpers below reach the column fields without a cast.
			tableTIPDOKUMENTA = CType(Me.Table, TIPDOKUMENTADataTable)
		End Sub

		Public Function IsIDTIPDOKUMENTANull() As Boolean
			' Tests the row's current value of the key column.
			Return Me.IsNull(Me.tableTIPDOKUMENTA.columnIDTIPDOKUMENTA)
		End Function

		Public Sub SetIDTIPDOKUMENTANull()
			Me(Me.tableTIPDOKUMENTA.columnIDTIPDOKUMENTA) = Convert.DBNull
		End Sub

		Public Function IsNAZIVTIPDOKUMENTANull() As Boolean
			Return Me.IsNull(Me.tableTIPDOKUMENTA.columnNAZIVTIPDOKUMENTA)
		End Function

		Public Sub SetNAZIVTIPDOKUMENTANull()
			Me(Me.tableTIPDOKUMENTA.columnNAZIVTIPDOKUMENTA) = Convert.DBNull
		End Sub
	End Class
End Class
