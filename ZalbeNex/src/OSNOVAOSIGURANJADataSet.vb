''' <summary>
''' Typed data set of Osnove osiguranja (OSNOVAOSIGURANJA): the one table OSNOVAOSIGURANJA, keyed by IDOSNOVAOSIGURANJA.
''' </summary>
<System.ComponentModel.Designer("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class OSNOVAOSIGURANJADataSet
	Inherits DataSet

	''' <summary>
	''' Set by InitClass and set again by InitVars after a clone; the OSNOVAOSIGURANJA property
	''' returns it.
	''' </summary>
	Public tableOSNOVAOSIGURANJA As OSNOVAOSIGURANJADataTable

	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property OSNOVAOSIGURANJA() As OSNOVAOSIGURANJADataTable
		Get
			Return Me.tableOSNOVAOSIGURANJA
		End Get
	End Property

	Public Sub New()
		MyBase.New()
		InitClass()
	End Sub

	Private Sub InitClass()
		' These names are set before the table is added; the table itself is named
		' "OSNOVAOSIGURANJA" by its own constructor, and that is the name InitVars later looks it
		' up by.
		DataSetName = "OSNOVAOSIGURANJADataSet"
		Me.Namespace = "http://www.tempuri.org/OSNOVAOSIGURANJA"
		tableOSNOVAOSIGURANJA = New OSNOVAOSIGURANJADataTable()
		Tables.Add(tableOSNOVAOSIGURANJA)
		' The extended properties are descriptive metadata only; no code in this class reads them
		' back.
		ExtendedProperties.Add("DataAdapterName", "OSNOVAOSIGURANJADataAdapter")
		ExtendedProperties.Add("DataSetName", "OSNOVAOSIGURANJADataSet")
		ExtendedProperties.Add("DataAdapterInterfaceName", "IOSNOVAOSIGURANJADataAdapter")
		ExtendedProperties.Add("ObjectName", "OSNOVAOSIGURANJA")
		ExtendedProperties.Add("ObjectDescription", "Osnove osiguranja")
		ExtendedProperties.Add("NameSpace", "ZalbeNex")
	End Sub

	''' <summary>
	''' The base clone builds the tables anew, so the table fields are bound again to the clone's own
	''' tables.
	''' </summary>
	Public Overrides Function Clone() As DataSet
		Dim cln As OSNOVAOSIGURANJADataSet = CType(MyBase.Clone, OSNOVAOSIGURANJADataSet)
		cln.InitVars()
		Return cln
	End Function

	Friend Sub InitVars()
		' Tables looks the table up by name and gives Nothing when no such table exists, in which
		' case the column fields are left unbound.
		Me.tableOSNOVAOSIGURANJA = CType(Me.Tables("OSNOVAOSIGURANJA"), OSNOVAOSIGURANJADataTable)
		If Not (Me.tableOSNOVAOSIGURANJA Is Nothing) Then Me.tableOSNOVAOSIGURANJA.InitVars()
	End Sub

	''' <summary>
	''' NewRowFromBuilder and GetRowType below make every row this table creates an
	''' OSNOVAOSIGURANJARow, which the casts in Item and NewOSNOVAOSIGURANJARow depend on.
	''' </summary>
	Public Class OSNOVAOSIGURANJADataTable
		Inherits DataTable
		Implements IEnumerable

		Public columnIDOSNOVAOSIGURANJA As DataColumn
		Public columnNAZIVOSNOVAOSIGURANJA As DataColumn
		Public columnRAZDOBLJESESMIJEPREKLAPATI As DataColumn
		Public columnZAMOOIDOSNOVAOSIGURANJA As DataColumn

		Friend Sub New()
			MyBase.New("OSNOVAOSIGURANJA")
			InitClass()
		End Sub

		Public Default ReadOnly Property Item(ByVal index As Integer) As OSNOVAOSIGURANJARow
			Get
				' An index outside 0 to Rows.Count - 1 throws from the Rows collection.
				Return CType(Me.Rows(index), OSNOVAOSIGURANJARow)
			End Get
		End Property

		Public Sub AddOSNOVAOSIGURANJARow(ByVal row As OSNOVAOSIGURANJARow)
			' The row must come from NewOSNOVAOSIGURANJARow of this table; adding it enforces the
			' primary key, so a repeated or missing IDOSNOVAOSIGURANJA throws.
			Me.Rows.Add(row)
		End Sub

		Public Function NewOSNOVAOSIGURANJARow() As OSNOVAOSIGURANJARow
			' The new row is detached: it is not in Rows until AddOSNOVAOSIGURANJARow adds it.
			Return CType(Me.NewRow, OSNOVAOSIGURANJARow)
		End Function

		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			Return Me.Rows.GetEnumerator()
		End Function

		Public Overrides Function Clone() As DataTable
			Dim cln As OSNOVAOSIGURANJADataTable = CType(MyBase.Clone, OSNOVAOSIGURANJADataTable)
			' As with the data set, the clone has its own columns, so the column fields are
			' rebound to them.
			cln.InitVars()
			Return cln
		End Function

		Friend Sub InitVars()
			columnIDOSNOVAOSIGURANJA = Columns("IDOSNOVAOSIGURANJA")
			columnNAZIVOSNOVAOSIGURANJA = Columns("NAZIVOSNOVAOSIGURANJA")
			columnRAZDOBLJESESMIJEPREKLAPATI = Columns("RAZDOBLJESESMIJEPREKLAPATI")
			columnZAMOOIDOSNOVAOSIGURANJA = Columns("ZAMOOIDOSNOVAOSIGURANJA")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to are
		''' filled by the adapter when it reads or saves a row.
		''' </summary>
		Private Sub InitClass()
			columnIDOSNOVAOSIGURANJA = New DataColumn("IDOSNOVAOSIGURANJA", GetType(System.String), "", MappingType.Element)
			columnIDOSNOVAOSIGURANJA.AllowDBNull = False
			' Setting a value longer than two characters is refused with an exception.
			columnIDOSNOVAOSIGURANJA.MaxLength = 2
			Columns.Add(columnIDOSNOVAOSIGURANJA)
			columnNAZIVOSNOVAOSIGURANJA = New DataColumn("NAZIVOSNOVAOSIGURANJA", GetType(System.String), "", MappingType.Element)
			columnNAZIVOSNOVAOSIGURANJA.MaxLength = 100
			Columns.Add(columnNAZIVOSNOVAOSIGURANJA)
			' The Boolean column allows DBNull, so readers must check for it before casting.
			columnRAZDOBLJESESMIJEPREKLAPATI = New DataColumn("RAZDOBLJESESMIJEPREKLAPATI", GetType(System.Boolean), "", MappingType.Element)
			Columns.Add(columnRAZDOBLJESESMIJEPREKLAPATI)
			columnZAMOOIDOSNOVAOSIGURANJA = New DataColumn("ZAMOOIDOSNOVAOSIGURANJA", GetType(System.String), "", MappingType.Element)
			columnZAMOOIDOSNOVAOSIGURANJA.MaxLength = 2
			Columns.Add(columnZAMOOIDOSNOVAOSIGURANJA)
			' Keying on the ID lets Rows.Find look rows up by IDOSNOVAOSIGURANJA and rejects two
			' rows with the same ID.
			Me.PrimaryKey = New DataColumn() {columnIDOSNOVAOSIGURANJA}
			ExtendedProperties.Add("LevelName", "OSNOVAOSIGURANJA")
		End Sub

		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			Return New OSNOVAOSIGURANJARow(builder)
		End Function

		Protected Overrides Function GetRowType() As System.Type
			Return GetType(OSNOVAOSIGURANJARow)
		End Function
	End Class

	Public Class OSNOVAOSIGURANJARow
		Inherits DataRow

		Public tableOSNOVAOSIGURANJA As OSNOVAOSIGURANJADataTable

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			' Each row keeps a typed reference to the table it was built for.
			tableOSNOVAOSIGURANJA = CType(Me.Table, OSNOVAOSIGURANJADataTable)
		End Sub
	End Class
End Class
