''' <summary>
''' Typed data set of Organizacijske jedinice (ORGJED): the table ORGJED.
''' </summary>
<Serializable(), System.ComponentModel.DesignerAttribute("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class ORGJEDDataSet
	Inherits DataSet

	''' <summary>
	''' Public, and rebound by InitVars after Clone. The ORGJED property returns it.
	''' </summary>
	Public tableORGJED As ORGJEDDataTable

	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property ORGJED() As ORGJEDDataTable
		Get
			Return Me.tableORGJED
		End Get
	End Property

	Public Sub New()
		MyBase.New()
		' InitClass builds the table, so every new data set starts with an empty ORGJED table.
		InitClass()
	End Sub

	''' <summary>
	''' ExtendedProperties.Add throws on a duplicate key, so this runs once per instance. The cache
	''' keys its entries by ObjectName and skips data sets whose DataChangeFrequency is PrettyOften.
	''' </summary>
	Private Sub InitClass()
		Me.DataSetName = "ORGJEDDataSet"
		Me.Namespace = "http://www.tempuri.org/ORGJED"
		tableORGJED = New ORGJEDDataTable()
		' InitVars later finds this table by the name "ORGJED" that its constructor gives it.
		Me.Tables.Add(tableORGJED)
		Me.ExtendedProperties.Add("DataAdapterName", "ORGJEDDataAdapter")
		Me.ExtendedProperties.Add("DataSetName", "ORGJEDDataSet")
		Me.ExtendedProperties.Add("DataAdapterInterfaceName", "IORGJEDDataAdapter")
		Me.ExtendedProperties.Add("ObjectName", "ORGJED")
		Me.ExtendedProperties.Add("ObjectDescription", "Organizacijske jedinice")
		Me.ExtendedProperties.Add("NameSpace", "NorveLio")
		Me.ExtendedProperties.Add("DataChangeFrequency", "AlmostNever")
		Me.ExtendedProperties.Add("CachePriority", "Medium")
	End Sub

	''' <summary>
	''' The base clone builds the tables anew, so the table fields are bound again to the clone's own
	''' tables.
	''' </summary>
	Public Overrides Function Clone() As DataSet
		Dim cln As ORGJEDDataSet = CType(MyBase.Clone, ORGJEDDataSet)
		cln.InitVars()
		Return cln
	End Function

	Friend Sub InitVars()
		' If no table named ORGJED exists, the field becomes Nothing and column binding is
		' skipped. A table of another type makes CType throw.
		Me.tableORGJED = CType(Me.Tables("ORGJED"), ORGJEDDataTable)
		If Not (Me.tableORGJED Is Nothing) Then Me.tableORGJED.InitVars()
	End Sub

	<Serializable()> Public Class ORGJEDDataTable
		Inherits DataTable
		Implements IEnumerable

		Public columnIDORGJED As DataColumn
		Public columnNAZIVORGJED As DataColumn

		Friend Sub New()
			MyBase.New("ORGJED")
			InitClass()
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
			' The base constructor restores the columns from the serialized data, and InitVars
			' then binds the column fields to them by name.
			InitVars()
		End Sub

		Public ReadOnly Property IDORGJEDColumn() As DataColumn
			Get
				Return columnIDORGJED
			End Get
		End Property

		Public ReadOnly Property NAZIVORGJEDColumn() As DataColumn
			Get
				Return columnNAZIVORGJED
			End Get
		End Property

		Public Default ReadOnly Property Item(ByVal index As Integer) As ORGJEDRow
			Get
				' The cast holds because NewRowFromBuilder makes every row an ORGJEDRow.
				Return CType(Me.Rows(index), ORGJEDRow)
			End Get
		End Property

		Public Sub AddORGJEDRow(ByVal row As ORGJEDRow)
			Me.Rows.Add(row)
		End Sub

		Public Function NewORGJEDRow() As ORGJEDRow
			Return CType(Me.NewRow, ORGJEDRow)
		End Function

		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			' Enumerates Rows, so rows marked Deleted are included.
			Return Me.Rows.GetEnumerator()
		End Function

		Public Overrides Function Clone() As DataTable
			Dim cln As ORGJEDDataTable = CType(MyBase.Clone, ORGJEDDataTable)
			' The base Clone builds the copy through CreateInstance and copies the columns, so the
			' copy's column fields must be bound again.
			cln.InitVars()
			Return cln
		End Function

		Protected Overrides Function CreateInstance() As DataTable
			Return New ORGJEDDataTable()
		End Function

		Friend Sub InitVars()
			columnIDORGJED = Columns("IDORGJED")
			columnNAZIVORGJED = Columns("NAZIVORGJED")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to, and
		''' the amounts worked out from a row's values, are filled by the adapter when it reads a row.
		''' </summary>
		Private Sub InitClass()
			columnIDORGJED = New DataColumn("IDORGJED", GetType(System.Int32), "", MappingType.Element)
			' The key is the only column with AllowDBNull False. NAZIVORGJED accepts nulls.
			columnIDORGJED.AllowDBNull = False
			columnIDORGJED.ExtendedProperties.Add("Vallevan.InternalName", "IDORGJED")
			Me.Columns.Add(columnIDORGJED)
			columnNAZIVORGJED = New DataColumn("NAZIVORGJED", GetType(System.String), "", MappingType.Element)
			' Setting a longer string on this column throws, so names are limited to 100
			' characters.
			columnNAZIVORGJED.MaxLength = 100
			columnNAZIVORGJED.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVORGJED")
			Me.Columns.Add(columnNAZIVORGJED)
			' The primary key lets the adapter's LoadDataRow find an existing row by IDORGJED. It
			' also makes adding a second row with the same id throw ConstraintException.
			Me.PrimaryKey = New DataColumn() {columnIDORGJED}
			Me.ExtendedProperties.Add("LevelName", "ORGJED")
		End Sub

		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			' Makes NewRow and NewORGJEDRow return ORGJEDRow objects.
			Return New ORGJEDRow(builder)
		End Function

		Protected Overrides Function GetRowType() As System.Type
			Return GetType(ORGJEDRow)
		End Function
	End Class

	Public Class ORGJEDRow
		Inherits DataRow

		Public tableORGJED As ORGJEDDataTable

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			' Captured once, so the typed accessors can reach the column objects.
			tableORGJED = CType(Me.Table, ORGJEDDataTable)
		End Sub

		Public Property IDORGJED() As Integer
			Get
				' A null IDORGJED makes CType throw InvalidCastException, so call IsIDORGJEDNull
				' first when the value may be missing.
				Return CType(Me(Me.tableORGJED.columnIDORGJED), Integer)
			End Get
			Set(ByVal Value As Integer)
				Me(Me.tableORGJED.columnIDORGJED) = Value
			End Set
		End Property

		Public Function IsIDORGJEDNull() As Boolean
			Return Me.IsNull(Me.tableORGJED.columnIDORGJED)
		End Function

		Public Sub SetIDORGJEDNull()
			Me(Me.tableORGJED.columnIDORGJED) = Convert.DBNull
		End Sub

		Public Function IsNAZIVORGJEDNull() As Boolean
			' NAZIVORGJED has no typed property, so after this check read it through the row
			' indexer.
			Return Me.IsNull(Me.tableORGJED.columnNAZIVORGJED)
		End Function

		Public Sub SetNAZIVORGJEDNull()
			Me(Me.tableORGJED.columnNAZIVORGJED) = Convert.DBNull
		End Sub
	End Class
End Class
