''' <summary>
''' Typed data set of Obustave (OBUSTAVA): the one table OBUSTAVA, keyed by IDOBUSTAVA.
''' </summary>
<System.ComponentModel.Designer("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class OBUSTAVADataSet
	Inherits DataSet

	''' <summary>
	''' Holds the one table of this data set. The constructor sets it, and InitVars sets it again
	''' after a clone. Being public, it can also be replaced from outside.
	''' </summary>
	Public tableOBUSTAVA As OBUSTAVADataTable

	''' <summary>
	''' With Content visibility, the designer serializes the table's contents rather than a
	''' reference to it.
	''' </summary>
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property OBUSTAVA() As OBUSTAVADataTable
		Get
			Return Me.tableOBUSTAVA
		End Get
	End Property

	Public Sub New()
		MyBase.New()
		' InitClass must run here: until it does, tableOBUSTAVA and the OBUSTAVA property are
		' Nothing.
		InitClass()
	End Sub

	Private Sub InitClass()
		DataSetName = "OBUSTAVADataSet"
		Me.Namespace = "http://www.tempuri.org/OBUSTAVA"
		' The table names itself "OBUSTAVA" in its constructor. InitVars finds it again by that
		' same name, so the two strings must stay equal.
		tableOBUSTAVA = New OBUSTAVADataTable()
		Tables.Add(tableOBUSTAVA)
		' These entries are only name/value metadata on the data set. Nothing in this class reads
		' them back.
		ExtendedProperties.Add("DataAdapterName", "OBUSTAVADataAdapter")
		ExtendedProperties.Add("DataSetName", "OBUSTAVADataSet")
		ExtendedProperties.Add("DataAdapterInterfaceName", "IOBUSTAVADataAdapter")
		ExtendedProperties.Add("ObjectName", "OBUSTAVA")
		ExtendedProperties.Add("ObjectDescription", "Obustave")
		ExtendedProperties.Add("NameSpace", "ZalbeNex")
	End Sub

	''' <summary>
	''' The base clone builds the tables anew, so the table fields are bound again to the clone's own
	''' tables.
	''' </summary>
	Public Overrides Function Clone() As DataSet
		Dim cln As OBUSTAVADataSet = CType(MyBase.Clone, OBUSTAVADataSet)
		cln.InitVars()
		Return cln
	End Function

	Friend Sub InitVars()
		' Tables(name) gives Nothing when no table has that name, which is why the next line
		' checks before use.
		Me.tableOBUSTAVA = CType(Me.Tables("OBUSTAVA"), OBUSTAVADataTable)
		' The table's own InitVars rebinds its column fields, so both levels point at the clone's
		' objects.
		If Not (Me.tableOBUSTAVA Is Nothing) Then Me.tableOBUSTAVA.InitVars()
	End Sub

	Public Class OBUSTAVADataTable
		Inherits DataTable
		Implements IEnumerable

		''' <summary>
		''' Each column field is first set to a new column in InitClass, then rebound by name in
		''' InitVars for clones. Code reading these fields sees whichever table they were last bound
		''' to.
		''' </summary>
		Public columnIDOBUSTAVA As DataColumn
		Public columnNAZIVOBUSTAVA As DataColumn
		Public columnVRSTAOBUSTAVE As DataColumn
		Public columnMOOBUSTAVA As DataColumn
		Public columnPOOBUSTAVA As DataColumn
		Public columnMZOBUSTAVA As DataColumn
		Public columnPZOBUSTAVA As DataColumn
		Public columnVBDIOBUSTAVA As DataColumn
		Public columnZRNOBUSTAVA As DataColumn
		Public columnPRIMATELJOBUSTAVA1 As DataColumn
		Public columnPRIMATELJOBUSTAVA2 As DataColumn
		Public columnPRIMATELJOBUSTAVA3 As DataColumn
		Public columnSIFRAOPISAPLACANJAOBUSTAVA As DataColumn
		Public columnOPISPLACANJAOBUSTAVA As DataColumn
		Public columnNAZIVVRSTAOBUSTAVE As DataColumn

		Friend Sub New()
			MyBase.New("OBUSTAVA")
			InitClass()
		End Sub

		''' <summary>
		''' Only these two columns have accessor properties. The other columns are reached through
		''' their public fields.
		''' </summary>
		Public ReadOnly Property VRSTAOBUSTAVEColumn() As DataColumn
			Get
				Return Me.columnVRSTAOBUSTAVE
			End Get
		End Property

		Public ReadOnly Property NAZIVVRSTAOBUSTAVEColumn() As DataColumn
			Get
				Return Me.columnNAZIVVRSTAOBUSTAVE
			End Get
		End Property

		''' <summary>
		''' The cast holds because NewRowFromBuilder makes every row of this table an OBUSTAVARow.
		''' An index outside 0 to Rows.Count - 1 throws from Rows.
		''' </summary>
		Public Default ReadOnly Property Item(ByVal index As Integer) As OBUSTAVARow
			Get
				Return CType(Me.Rows(index), OBUSTAVARow)
			End Get
		End Property

		Public Sub AddOBUSTAVARow(ByVal row As OBUSTAVARow)
			' The row should come from NewOBUSTAVARow on this table. A row already in a table, or
			' one whose IDOBUSTAVA duplicates an existing key or is null, makes Rows.Add throw.
			Me.Rows.Add(row)
		End Sub

		Public Function NewOBUSTAVARow() As OBUSTAVARow
			' The new row goes through NewRowFromBuilder, so the cast succeeds. The row stays
			' detached until it is added.
			Return CType(Me.NewRow, OBUSTAVARow)
		End Function

		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			' Items come back typed as Object. For Each over the table yields the OBUSTAVARow
			' instances in Rows order.
			Return Me.Rows.GetEnumerator()
		End Function

		Public Overrides Function Clone() As DataTable
			' The base clone copies the schema but no rows, and it builds new column objects, so
			' the fields must be rebound.
			Dim cln As OBUSTAVADataTable = CType(MyBase.Clone, OBUSTAVADataTable)
			cln.InitVars()
			Return cln
		End Function

		Friend Sub InitVars()
			' A name missing from Columns gives Nothing, so each string here must match the name
			' given in InitClass.
			columnIDOBUSTAVA = Columns("IDOBUSTAVA")
			columnNAZIVOBUSTAVA = Columns("NAZIVOBUSTAVA")
			columnVRSTAOBUSTAVE = Columns("VRSTAOBUSTAVE")
			columnMOOBUSTAVA = Columns("MOOBUSTAVA")
			columnPOOBUSTAVA = Columns("POOBUSTAVA")
			columnMZOBUSTAVA = Columns("MZOBUSTAVA")
			columnPZOBUSTAVA = Columns("PZOBUSTAVA")
			columnVBDIOBUSTAVA = Columns("VBDIOBUSTAVA")
			columnZRNOBUSTAVA = Columns("ZRNOBUSTAVA")
			columnPRIMATELJOBUSTAVA1 = Columns("PRIMATELJOBUSTAVA1")
			columnPRIMATELJOBUSTAVA2 = Columns("PRIMATELJOBUSTAVA2")
			columnPRIMATELJOBUSTAVA3 = Columns("PRIMATELJOBUSTAVA3")
			columnSIFRAOPISAPLACANJAOBUSTAVA = Columns("SIFRAOPISAPLACANJAOBUSTAVA")
			columnOPISPLACANJAOBUSTAVA = Columns("OPISPLACANJAOBUSTAVA")
			columnNAZIVVRSTAOBUSTAVE = Columns("NAZIVVRSTAOBUSTAVE")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to are
		''' filled by the adapter when it reads or saves a row.
		''' </summary>
		Private Sub InitClass()
			' The key is an Int32. Together with the primary key set below, it must be present and
			' unique in every row.
			columnIDOBUSTAVA = New DataColumn("IDOBUSTAVA", GetType(System.Int32), "", MappingType.Element)
			columnIDOBUSTAVA.AllowDBNull = False
			Columns.Add(columnIDOBUSTAVA)
			columnNAZIVOBUSTAVA = New DataColumn("NAZIVOBUSTAVA", GetType(System.String), "", MappingType.Element)
			' With MaxLength set, assigning a longer string to this column throws. For example, a
			' 101-character name fails here.
			columnNAZIVOBUSTAVA.MaxLength = 100
			Columns.Add(columnNAZIVOBUSTAVA)
			' VRSTAOBUSTAVE is an Int16, so values outside -32768 to 32767 cannot be stored.
			columnVRSTAOBUSTAVE = New DataColumn("VRSTAOBUSTAVE", GetType(System.Int16), "", MappingType.Element)
			Columns.Add(columnVRSTAOBUSTAVE)
			columnMOOBUSTAVA = New DataColumn("MOOBUSTAVA", GetType(System.String), "", MappingType.Element)
			columnMOOBUSTAVA.MaxLength = 2
			Columns.Add(columnMOOBUSTAVA)
			columnPOOBUSTAVA = New DataColumn("POOBUSTAVA", GetType(System.String), "", MappingType.Element)
			columnPOOBUSTAVA.MaxLength = 22
			Columns.Add(columnPOOBUSTAVA)
			columnMZOBUSTAVA = New DataColumn("MZOBUSTAVA", GetType(System.String), "", MappingType.Element)
			columnMZOBUSTAVA.MaxLength = 2
			Columns.Add(columnMZOBUSTAVA)
			columnPZOBUSTAVA = New DataColumn("PZOBUSTAVA", GetType(System.String), "", MappingType.Element)
			columnPZOBUSTAVA.MaxLength = 22
			Columns.Add(columnPZOBUSTAVA)
			columnVBDIOBUSTAVA = New DataColumn("VBDIOBUSTAVA", GetType(System.String), "", MappingType.Element)
			columnVBDIOBUSTAVA.MaxLength = 7
			Columns.Add(columnVBDIOBUSTAVA)
			columnZRNOBUSTAVA = New DataColumn("ZRNOBUSTAVA", GetType(System.String), "", MappingType.Element)
			columnZRNOBUSTAVA.MaxLength = 10
			Columns.Add(columnZRNOBUSTAVA)
			columnPRIMATELJOBUSTAVA1 = New DataColumn("PRIMATELJOBUSTAVA1", GetType(System.String), "", MappingType.Element)
			columnPRIMATELJOBUSTAVA1.MaxLength = 20
			Columns.Add(columnPRIMATELJOBUSTAVA1)
			columnPRIMATELJOBUSTAVA2 = New DataColumn("PRIMATELJOBUSTAVA2", GetType(System.String), "", MappingType.Element)
			columnPRIMATELJOBUSTAVA2.MaxLength = 20
			Columns.Add(columnPRIMATELJOBUSTAVA2)
			columnPRIMATELJOBUSTAVA3 = New DataColumn("PRIMATELJOBUSTAVA3", GetType(System.String), "", MappingType.Element)
			columnPRIMATELJOBUSTAVA3.MaxLength = 20
			Columns.Add(columnPRIMATELJOBUSTAVA3)
			columnSIFRAOPISAPLACANJAOBUSTAVA = New DataColumn("SIFRAOPISAPLACANJAOBUSTAVA", GetType(System.String), "", MappingType.Element)
			columnSIFRAOPISAPLACANJAOBUSTAVA.MaxLength = 2
			Columns.Add(columnSIFRAOPISAPLACANJAOBUSTAVA)
			columnOPISPLACANJAOBUSTAVA = New DataColumn("OPISPLACANJAOBUSTAVA", GetType(System.String), "", MappingType.Element)
			columnOPISPLACANJAOBUSTAVA.MaxLength = 36
			Columns.Add(columnOPISPLACANJAOBUSTAVA)
			columnNAZIVVRSTAOBUSTAVE = New DataColumn("NAZIVVRSTAOBUSTAVE", GetType(System.String), "", MappingType.Element)
			columnNAZIVVRSTAOBUSTAVE.MaxLength = 50
			Columns.Add(columnNAZIVVRSTAOBUSTAVE)
			' Setting the primary key enforces uniqueness on IDOBUSTAVA and lets Rows.Find look up
			' a row by that value.
			Me.PrimaryKey = New DataColumn() {columnIDOBUSTAVA}
			ExtendedProperties.Add("LevelName", "OBUSTAVA")
		End Sub

		''' <summary>
		''' DataTable calls this for every new row, including rows made by NewRow and by loading, so
		''' all rows are OBUSTAVARow.
		''' </summary>
		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			Return New OBUSTAVARow(builder)
		End Function

		''' <summary>
		''' DataTable uses this type when it creates arrays of its rows, so those arrays match the
		''' typed rows.
		''' </summary>
		Protected Overrides Function GetRowType() As System.Type
			Return GetType(OBUSTAVARow)
		End Function
	End Class

	Public Class OBUSTAVARow
		Inherits DataRow

		Public tableOBUSTAVA As OBUSTAVADataTable

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			' The builder has already attached the row to its table, so Me.Table is set here. The
			' cast caches it as the typed table.
			tableOBUSTAVA = CType(Me.Table, OBUSTAVADataTable)
		End Sub
	End Class
End Class
