''' <summary>
''' Typed data set of Skupine poreza i doprinosa: the table SKUPPOREZAIDOPRINOSA and, related to it by IDSKUPPOREZAIDOPRINOSA, SKUPPOREZAIDOPRINOSA1 and SKUPPOREZAIDOPRINOSA2.
''' </summary>
<System.ComponentModel.Designer("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class SKUPPOREZAIDOPRINOSADataSet
	Inherits DataSet

	''' <summary>
	''' Public fields behind the read-only properties below. InitClass sets them when the set is
	''' built, and InitVars sets them again after cloning. Anything that assigns them directly
	''' bypasses that binding, and a property could then return a table that is not in Tables.
	''' </summary>
	Public tableSKUPPOREZAIDOPRINOSA As SKUPPOREZAIDOPRINOSADataTable
	Public tableSKUPPOREZAIDOPRINOSA1 As SKUPPOREZAIDOPRINOSA1DataTable
	Public tableSKUPPOREZAIDOPRINOSA2 As SKUPPOREZAIDOPRINOSA2DataTable

	''' <summary>
	''' With Content visibility, a designer serializes the table's contents rather than replacing
	''' the table reference, so the property can stay read-only.
	''' </summary>
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property SKUPPOREZAIDOPRINOSA() As SKUPPOREZAIDOPRINOSADataTable
		Get
			Return Me.tableSKUPPOREZAIDOPRINOSA
		End Get
	End Property

	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property SKUPPOREZAIDOPRINOSA1() As SKUPPOREZAIDOPRINOSA1DataTable
		Get
			Return Me.tableSKUPPOREZAIDOPRINOSA1
		End Get
	End Property

	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property SKUPPOREZAIDOPRINOSA2() As SKUPPOREZAIDOPRINOSA2DataTable
		Get
			Return Me.tableSKUPPOREZAIDOPRINOSA2
		End Get
	End Property

	''' <summary>
	''' A new data set gets its three tables, two relations and metadata through InitClass. No other
	''' code path builds them, so they exist from construction onward.
	''' </summary>
	Public Sub New()
		MyBase.New()
		InitClass()
	End Sub

	''' <summary>
	''' Runs once per new instance. A second call would fail, because Tables.Add rejects a second
	''' table with the same name and ExtendedProperties.Add rejects keys that are already present.
	''' </summary>
	Private Sub InitClass()
		DataSetName = "SKUPPOREZAIDOPRINOSADataSet"
		Me.Namespace = "http://www.tempuri.org/SKUPPOREZAIDOPRINOSA"
		' Each table is added to Tables before any relation is created. Relations.Add needs parent
		' and child columns that already belong to tables of this same data set.
		tableSKUPPOREZAIDOPRINOSA = New SKUPPOREZAIDOPRINOSADataTable()
		Tables.Add(tableSKUPPOREZAIDOPRINOSA)
		tableSKUPPOREZAIDOPRINOSA1 = New SKUPPOREZAIDOPRINOSA1DataTable()
		Tables.Add(tableSKUPPOREZAIDOPRINOSA1)
		tableSKUPPOREZAIDOPRINOSA2 = New SKUPPOREZAIDOPRINOSA2DataTable()
		Tables.Add(tableSKUPPOREZAIDOPRINOSA2)
		' Both relations use the parent's IDSKUPPOREZAIDOPRINOSA as key, and this overload also
		' creates constraints. While EnforceConstraints is on, a child row whose group id has no
		' parent row is refused. For example, with only parent 3 present, a child row with id 7
		' raises an exception. By the default cascade rule, deleting or renumbering parent 3
		' carries over to its child rows.
		Me.Relations.Add("SKUPPOREZAIDOPRINOSA_SKUPPOREZAIDOPRINOSA1", New DataColumn() {tableSKUPPOREZAIDOPRINOSA.Columns("IDSKUPPOREZAIDOPRINOSA")}, New DataColumn() {tableSKUPPOREZAIDOPRINOSA1.Columns("IDSKUPPOREZAIDOPRINOSA")})
		' The relation is looked up by the exact name given just above. Nested makes WriteXml
		' write child rows inside their parent element instead of as separate top-level elements.
		Me.Relations("SKUPPOREZAIDOPRINOSA_SKUPPOREZAIDOPRINOSA1").Nested = True
		Me.Relations.Add("SKUPPOREZAIDOPRINOSA_SKUPPOREZAIDOPRINOSA2", New DataColumn() {tableSKUPPOREZAIDOPRINOSA.Columns("IDSKUPPOREZAIDOPRINOSA")}, New DataColumn() {tableSKUPPOREZAIDOPRINOSA2.Columns("IDSKUPPOREZAIDOPRINOSA")})
		Me.Relations("SKUPPOREZAIDOPRINOSA_SKUPPOREZAIDOPRINOSA2").Nested = True
		' These keys only store metadata on the data set and are written with its schema. Nothing
		' here reads them back, so renaming a key only matters to code that looks it up by that
		' name.
		ExtendedProperties.Add("DataAdapterName", "SKUPPOREZAIDOPRINOSADataAdapter")
		ExtendedProperties.Add("DataSetName", "SKUPPOREZAIDOPRINOSADataSet")
		ExtendedProperties.Add("DataAdapterInterfaceName", "ISKUPPOREZAIDOPRINOSADataAdapter")
		ExtendedProperties.Add("ObjectName", "SKUPPOREZAIDOPRINOSA")
		ExtendedProperties.Add("ObjectDescription", "Skupine poreza i doprinosa")
		ExtendedProperties.Add("NameSpace", "ZalbeNex")
	End Sub

	''' <summary>
	''' The base clone builds the tables anew, so the table fields are bound again to the clone's own
	''' tables.
	''' </summary>
	Public Overrides Function Clone() As DataSet
		Dim cln As SKUPPOREZAIDOPRINOSADataSet = CType(MyBase.Clone, SKUPPOREZAIDOPRINOSADataSet)
		cln.InitVars()
		Return cln
	End Function

	''' <summary>
	''' Rebinds the fields by table name, so the names passed to the table constructors must stay
	''' identical. If a table with that name is missing, the field becomes Nothing and its column
	''' binding is skipped. If the table exists but is a plain DataTable, CType throws.
	''' </summary>
	Friend Sub InitVars()
		Me.tableSKUPPOREZAIDOPRINOSA = CType(Me.Tables("SKUPPOREZAIDOPRINOSA"), SKUPPOREZAIDOPRINOSADataTable)
		If Not (Me.tableSKUPPOREZAIDOPRINOSA Is Nothing) Then Me.tableSKUPPOREZAIDOPRINOSA.InitVars()
		Me.tableSKUPPOREZAIDOPRINOSA1 = CType(Me.Tables("SKUPPOREZAIDOPRINOSA1"), SKUPPOREZAIDOPRINOSA1DataTable)
		If Not (Me.tableSKUPPOREZAIDOPRINOSA1 Is Nothing) Then Me.tableSKUPPOREZAIDOPRINOSA1.InitVars()
		Me.tableSKUPPOREZAIDOPRINOSA2 = CType(Me.Tables("SKUPPOREZAIDOPRINOSA2"), SKUPPOREZAIDOPRINOSA2DataTable)
		If Not (Me.tableSKUPPOREZAIDOPRINOSA2 Is Nothing) Then Me.tableSKUPPOREZAIDOPRINOSA2.InitVars()
	End Sub

	''' <summary>
	''' Typed parent table holding one row per group. Its IDSKUPPOREZAIDOPRINOSA is the parent key
	''' of both relations.
	''' </summary>
	Public Class SKUPPOREZAIDOPRINOSADataTable
		Inherits DataTable
		Implements IEnumerable

		''' <summary>
		''' Cached column references. InitClass sets them when the table is built, and InitVars
		''' looks them up again by name after cloning.
		''' </summary>
		Public columnIDSKUPPOREZAIDOPRINOSA As DataColumn
		Public columnNAZIVSKUPPOREZAIDOPRINOSA As DataColumn

		''' <summary>
		''' Friend, so only the enclosing data set builds the table. The name passed to the base
		''' constructor is the one InitVars looks up.
		''' </summary>
		Friend Sub New()
			MyBase.New("SKUPPOREZAIDOPRINOSA")
			InitClass()
		End Sub

		''' <summary>
		''' Casts the row at that position. An index outside 0 to Rows.Count - 1 throws, and rows
		''' marked deleted but not yet accepted still take up positions.
		''' </summary>
		Public Default ReadOnly Property Item(ByVal index As Integer) As SKUPPOREZAIDOPRINOSARow
			Get
				Return CType(Me.Rows(index), SKUPPOREZAIDOPRINOSARow)
			End Get
		End Property

		''' <summary>
		''' Rows.Add enforces the primary key and any relation constraints. A duplicate or null id
		''' raises an exception, and the row is not added.
		''' </summary>
		Public Sub AddSKUPPOREZAIDOPRINOSARow(ByVal row As SKUPPOREZAIDOPRINOSARow)
			Me.Rows.Add(row)
		End Sub

		''' <summary>
		''' Returns a detached typed row built through NewRowFromBuilder. It belongs to no
		''' collection until AddSKUPPOREZAIDOPRINOSARow is called.
		''' </summary>
		Public Function NewSKUPPOREZAIDOPRINOSARow() As SKUPPOREZAIDOPRINOSARow
			Return CType(Me.NewRow, SKUPPOREZAIDOPRINOSARow)
		End Function

		''' <summary>
		''' Enumerates Rows directly, so For Each sees rows in insertion order, including deleted
		''' ones whose values can no longer be read.
		''' </summary>
		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			Return Me.Rows.GetEnumerator()
		End Function

		Public Overrides Function Clone() As DataTable
			Dim cln As SKUPPOREZAIDOPRINOSADataTable = CType(MyBase.Clone, SKUPPOREZAIDOPRINOSADataTable)
			cln.InitVars()
			Return cln
		End Function

		''' <summary>
		''' Column names must match those used in InitClass. A missing name leaves the field as
		''' Nothing instead of raising an error.
		''' </summary>
		Friend Sub InitVars()
			columnIDSKUPPOREZAIDOPRINOSA = Columns("IDSKUPPOREZAIDOPRINOSA")
			columnNAZIVSKUPPOREZAIDOPRINOSA = Columns("NAZIVSKUPPOREZAIDOPRINOSA")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to are
		''' filled by the adapter when it reads or saves a row.
		''' </summary>
		Private Sub InitClass()
			' Built with an empty expression and mapped as XML elements, so values are stored, not
			' computed, and each column serializes as a child element.
			columnIDSKUPPOREZAIDOPRINOSA = New DataColumn("IDSKUPPOREZAIDOPRINOSA", GetType(System.Int32), "", MappingType.Element)
			columnIDSKUPPOREZAIDOPRINOSA.AllowDBNull = False
			Columns.Add(columnIDSKUPPOREZAIDOPRINOSA)
			columnNAZIVSKUPPOREZAIDOPRINOSA = New DataColumn("NAZIVSKUPPOREZAIDOPRINOSA", GetType(System.String), "", MappingType.Element)
			' Assigning a string longer than 100 characters is refused with an exception, not
			' truncated.
			columnNAZIVSKUPPOREZAIDOPRINOSA.MaxLength = 100
			Columns.Add(columnNAZIVSKUPPOREZAIDOPRINOSA)
			' Setting the key also makes the id unique. A second row with the same id is rejected
			' when it is added.
			Me.PrimaryKey = New DataColumn() {columnIDSKUPPOREZAIDOPRINOSA}
			ExtendedProperties.Add("LevelName", "SKUPPOREZAIDOPRINOSA")
		End Sub

		''' <summary>
		''' DataTable.NewRow calls this override, so every row this table creates is a
		''' SKUPPOREZAIDOPRINOSARow and the cast in NewSKUPPOREZAIDOPRINOSARow succeeds.
		''' </summary>
		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			Return New SKUPPOREZAIDOPRINOSARow(builder)
		End Function

		''' <summary>
		''' Tells the base table which row type to use when it builds arrays of rows.
		''' </summary>
		Protected Overrides Function GetRowType() As System.Type
			Return GetType(SKUPPOREZAIDOPRINOSARow)
		End Function
	End Class

	''' <summary>
	''' Typed row with no typed accessors. Values are read through the base indexer by column name
	''' or by the column fields of its table.
	''' </summary>
	Public Class SKUPPOREZAIDOPRINOSARow
		Inherits DataRow

		Public tableSKUPPOREZAIDOPRINOSA As SKUPPOREZAIDOPRINOSADataTable

		''' <summary>
		''' The builder attaches the row to its table before this line runs, so the cast captures
		''' the owning typed table even for a detached row.
		''' </summary>
		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			tableSKUPPOREZAIDOPRINOSA = CType(Me.Table, SKUPPOREZAIDOPRINOSADataTable)
		End Sub
	End Class

	''' <summary>
	''' Child table of taxes per group, linked to the parent by IDSKUPPOREZAIDOPRINOSA through the
	''' first nested relation.
	''' </summary>
	Public Class SKUPPOREZAIDOPRINOSA1DataTable
		Inherits DataTable
		Implements IEnumerable

		Public columnIDSKUPPOREZAIDOPRINOSA As DataColumn
		Public columnIDPOREZ As DataColumn
		Public columnNAZIVPOREZ As DataColumn
		Public columnSTOPAPOREZA As DataColumn
		Public columnPOREZMJESECNO As DataColumn
		Public columnMOPOREZ As DataColumn
		Public columnPOPOREZ As DataColumn
		Public columnMZPOREZ As DataColumn
		Public columnPZPOREZ As DataColumn
		Public columnPRIMATELJPOREZ1 As DataColumn
		Public columnPRIMATELJPOREZ2 As DataColumn
		Public columnSIFRAOPISAPLACANJAPOREZ As DataColumn
		Public columnOPISPLACANJAPOREZ As DataColumn

		Friend Sub New()
			MyBase.New("SKUPPOREZAIDOPRINOSA1")
			InitClass()
		End Sub

		''' <summary>
		''' Same positional cast as the parent table's indexer. The row order reflects insertion,
		''' not key order.
		''' </summary>
		Public Default ReadOnly Property Item(ByVal index As Integer) As SKUPPOREZAIDOPRINOSA1Row
			Get
				Return CType(Me.Rows(index), SKUPPOREZAIDOPRINOSA1Row)
			End Get
		End Property

		''' <summary>
		''' Besides the composite key, the row must satisfy the foreign key. Its group id has to
		''' exist in SKUPPOREZAIDOPRINOSA first, or Add throws.
		''' </summary>
		Public Sub AddSKUPPOREZAIDOPRINOSA1Row(ByVal row As SKUPPOREZAIDOPRINOSA1Row)
			Me.Rows.Add(row)
		End Sub

		Public Function NewSKUPPOREZAIDOPRINOSA1Row() As SKUPPOREZAIDOPRINOSA1Row
			Return CType(Me.NewRow, SKUPPOREZAIDOPRINOSA1Row)
		End Function

		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			Return Me.Rows.GetEnumerator()
		End Function

		Public Overrides Function Clone() As DataTable
			Dim cln As SKUPPOREZAIDOPRINOSA1DataTable = CType(MyBase.Clone, SKUPPOREZAIDOPRINOSA1DataTable)
			cln.InitVars()
			Return cln
		End Function

		Friend Sub InitVars()
			columnIDSKUPPOREZAIDOPRINOSA = Columns("IDSKUPPOREZAIDOPRINOSA")
			columnIDPOREZ = Columns("IDPOREZ")
			columnNAZIVPOREZ = Columns("NAZIVPOREZ")
			columnSTOPAPOREZA = Columns("STOPAPOREZA")
			columnPOREZMJESECNO = Columns("POREZMJESECNO")
			columnMOPOREZ = Columns("MOPOREZ")
			columnPOPOREZ = Columns("POPOREZ")
			columnMZPOREZ = Columns("MZPOREZ")
			columnPZPOREZ = Columns("PZPOREZ")
			columnPRIMATELJPOREZ1 = Columns("PRIMATELJPOREZ1")
			columnPRIMATELJPOREZ2 = Columns("PRIMATELJPOREZ2")
			columnSIFRAOPISAPLACANJAPOREZ = Columns("SIFRAOPISAPLACANJAPOREZ")
			columnOPISPLACANJAPOREZ = Columns("OPISPLACANJAPOREZ")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to are
		''' filled by the adapter when it reads or saves a row.
		''' </summary>
		Private Sub InitClass()
			columnIDSKUPPOREZAIDOPRINOSA = New DataColumn("IDSKUPPOREZAIDOPRINOSA", GetType(System.Int32), "", MappingType.Element)
			columnIDSKUPPOREZAIDOPRINOSA.AllowDBNull = False
			Columns.Add(columnIDSKUPPOREZAIDOPRINOSA)
			' IDPOREZ is the second half of the key. Both key columns refuse nulls, while every
			' other column of this table accepts them.
			columnIDPOREZ = New DataColumn("IDPOREZ", GetType(System.Int32), "", MappingType.Element)
			columnIDPOREZ.AllowDBNull = False
			Columns.Add(columnIDPOREZ)
			columnNAZIVPOREZ = New DataColumn("NAZIVPOREZ", GetType(System.String), "", MappingType.Element)
			columnNAZIVPOREZ.MaxLength = 50
			Columns.Add(columnNAZIVPOREZ)
			' The decimal columns have no range check, so zero and negative values are accepted as
			' they stand.
			columnSTOPAPOREZA = New DataColumn("STOPAPOREZA", GetType(System.Decimal), "", MappingType.Element)
			Columns.Add(columnSTOPAPOREZA)
			columnPOREZMJESECNO = New DataColumn("POREZMJESECNO", GetType(System.Decimal), "", MappingType.Element)
			Columns.Add(columnPOREZMJESECNO)
			columnMOPOREZ = New DataColumn("MOPOREZ", GetType(System.String), "", MappingType.Element)
			' String limits are enforced on assignment. For example, a three-character value here
			' is rejected, because the limit is 2.
			columnMOPOREZ.MaxLength = 2
			Columns.Add(columnMOPOREZ)
			columnPOPOREZ = New DataColumn("POPOREZ", GetType(System.String), "", MappingType.Element)
			columnPOPOREZ.MaxLength = 22
			Columns.Add(columnPOPOREZ)
			columnMZPOREZ = New DataColumn("MZPOREZ", GetType(System.String), "", MappingType.Element)
			columnMZPOREZ.MaxLength = 2
			Columns.Add(columnMZPOREZ)
			columnPZPOREZ = New DataColumn("PZPOREZ", GetType(System.String), "", MappingType.Element)
			columnPZPOREZ.MaxLength = 22
			Columns.Add(columnPZPOREZ)
			columnPRIMATELJPOREZ1 = New DataColumn("PRIMATELJPOREZ1", GetType(System.String), "", MappingType.Element)
			columnPRIMATELJPOREZ1.MaxLength = 20
			Columns.Add(columnPRIMATELJPOREZ1)
			columnPRIMATELJPOREZ2 = New DataColumn("PRIMATELJPOREZ2", GetType(System.String), "", MappingType.Element)
			columnPRIMATELJPOREZ2.MaxLength = 20
			Columns.Add(columnPRIMATELJPOREZ2)
			columnSIFRAOPISAPLACANJAPOREZ = New DataColumn("SIFRAOPISAPLACANJAPOREZ", GetType(System.String), "", MappingType.Element)
			columnSIFRAOPISAPLACANJAPOREZ.MaxLength = 2
			Columns.Add(columnSIFRAOPISAPLACANJAPOREZ)
			columnOPISPLACANJAPOREZ = New DataColumn("OPISPLACANJAPOREZ", GetType(System.String), "", MappingType.Element)
			columnOPISPLACANJAPOREZ.MaxLength = 36
			Columns.Add(columnOPISPLACANJAPOREZ)
			' Composite key: one tax appears at most once per group but may recur across groups.
			' The pairs (1,5) and (2,5) can coexist, while a second (1,5) is refused.
			Me.PrimaryKey = New DataColumn() {columnIDSKUPPOREZAIDOPRINOSA, columnIDPOREZ}
			ExtendedProperties.Add("LevelName", "SKUPPOREZAIDOPRINOSA1")
		End Sub

		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			Return New SKUPPOREZAIDOPRINOSA1Row(builder)
		End Function

		Protected Overrides Function GetRowType() As System.Type
			Return GetType(SKUPPOREZAIDOPRINOSA1Row)
		End Function
	End Class

	''' <summary>
	''' Typed row for the tax table. Its constructor records the owning table in the same way the
	''' parent row does.
	''' </summary>
	Public Class SKUPPOREZAIDOPRINOSA1Row
		Inherits DataRow

		Public tableSKUPPOREZAIDOPRINOSA1 As SKUPPOREZAIDOPRINOSA1DataTable

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			tableSKUPPOREZAIDOPRINOSA1 = CType(Me.Table, SKUPPOREZAIDOPRINOSA1DataTable)
		End Sub
	End Class

	''' <summary>
	''' Child table of contributions per group, linked through the second nested relation. A
	''' contribution row, like a tax row, needs an existing parent group id.
	''' </summary>
	Public Class SKUPPOREZAIDOPRINOSA2DataTable
		Inherits DataTable
		Implements IEnumerable

		Public columnIDSKUPPOREZAIDOPRINOSA As DataColumn
		Public columnIDDOPRINOS As DataColumn
		Public columnNAZIVDOPRINOS As DataColumn
		Public columnIDVRSTADOPRINOS As DataColumn
		Public columnSTOPA As DataColumn
		Public columnMODOPRINOS As DataColumn
		Public columnPODOPRINOS As DataColumn
		Public columnMZDOPRINOS As DataColumn
		Public columnPZDOPRINOS As DataColumn
		Public columnPRIMATELJDOPRINOS1 As DataColumn
		Public columnPRIMATELJDOPRINOS2 As DataColumn
		Public columnSIFRAOPISAPLACANJADOPRINOS As DataColumn
		Public columnOPISPLACANJADOPRINOS As DataColumn
		''' <summary>
		''' VBDIDOPRINOS and ZRNDOPRINOS exist only in this table and have no tax-table counterpart.
		''' That breaks the column-for-column parallel between the two child tables.
		''' </summary>
		Public columnVBDIDOPRINOS As DataColumn
		Public columnZRNDOPRINOS As DataColumn
		Public columnMINDOPRINOS As DataColumn
		Public columnMAXDOPRINOS As DataColumn
		Public columnNAZIVVRSTADOPRINOS As DataColumn

		Friend Sub New()
			MyBase.New("SKUPPOREZAIDOPRINOSA2")
			InitClass()
		End Sub

		''' <summary>
		''' Returns the row at that position as the typed row. An out-of-range index throws instead
		''' of returning Nothing.
		''' </summary>
		Public Default ReadOnly Property Item(ByVal index As Integer) As SKUPPOREZAIDOPRINOSA2Row
			Get
				Return CType(Me.Rows(index), SKUPPOREZAIDOPRINOSA2Row)
			End Get
		End Property

		''' <summary>
		''' Checks the composite key and the foreign key to the parent before the row joins the
		''' table.
		''' </summary>
		Public Sub AddSKUPPOREZAIDOPRINOSA2Row(ByVal row As SKUPPOREZAIDOPRINOSA2Row)
			Me.Rows.Add(row)
		End Sub

		Public Function NewSKUPPOREZAIDOPRINOSA2Row() As SKUPPOREZAIDOPRINOSA2Row
			Return CType(Me.NewRow, SKUPPOREZAIDOPRINOSA2Row)
		End Function

		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			Return Me.Rows.GetEnumerator()
		End Function

		Public Overrides Function Clone() As DataTable
			Dim cln As SKUPPOREZAIDOPRINOSA2DataTable = CType(MyBase.Clone, SKUPPOREZAIDOPRINOSA2DataTable)
			cln.InitVars()
			Return cln
		End Function

		Friend Sub InitVars()
			columnIDSKUPPOREZAIDOPRINOSA = Columns("IDSKUPPOREZAIDOPRINOSA")
			columnIDDOPRINOS = Columns("IDDOPRINOS")
			columnNAZIVDOPRINOS = Columns("NAZIVDOPRINOS")
			columnIDVRSTADOPRINOS = Columns("IDVRSTADOPRINOS")
			columnSTOPA = Columns("STOPA")
			columnMODOPRINOS = Columns("MODOPRINOS")
			columnPODOPRINOS = Columns("PODOPRINOS")
			columnMZDOPRINOS = Columns("MZDOPRINOS")
			columnPZDOPRINOS = Columns("PZDOPRINOS")
			columnPRIMATELJDOPRINOS1 = Columns("PRIMATELJDOPRINOS1")
			columnPRIMATELJDOPRINOS2 = Columns("PRIMATELJDOPRINOS2")
			columnSIFRAOPISAPLACANJADOPRINOS = Columns("SIFRAOPISAPLACANJADOPRINOS")
			columnOPISPLACANJADOPRINOS = Columns("OPISPLACANJADOPRINOS")
			columnVBDIDOPRINOS = Columns("VBDIDOPRINOS")
			columnZRNDOPRINOS = Columns("ZRNDOPRINOS")
			columnMINDOPRINOS = Columns("MINDOPRINOS")
			columnMAXDOPRINOS = Columns("MAXDOPRINOS")
			columnNAZIVVRSTADOPRINOS = Columns("NAZIVVRSTADOPRINOS")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to are
		''' filled by the adapter when it reads or saves a row.
		''' </summary>
		Private Sub InitClass()
			columnIDSKUPPOREZAIDOPRINOSA = New DataColumn("IDSKUPPOREZAIDOPRINOSA", GetType(System.Int32), "", MappingType.Element)
			columnIDSKUPPOREZAIDOPRINOSA.AllowDBNull = False
			Columns.Add(columnIDSKUPPOREZAIDOPRINOSA)
			columnIDDOPRINOS = New DataColumn("IDDOPRINOS", GetType(System.Int32), "", MappingType.Element)
			columnIDDOPRINOS.AllowDBNull = False
			Columns.Add(columnIDDOPRINOS)
			columnNAZIVDOPRINOS = New DataColumn("NAZIVDOPRINOS", GetType(System.String), "", MappingType.Element)
			columnNAZIVDOPRINOS.MaxLength = 50
			Columns.Add(columnNAZIVDOPRINOS)
			' IDVRSTADOPRINOS is a plain nullable integer. Unlike IDSKUPPOREZAIDOPRINOSA, no
			' relation in this data set constrains it.
			columnIDVRSTADOPRINOS = New DataColumn("IDVRSTADOPRINOS", GetType(System.Int32), "", MappingType.Element)
			Columns.Add(columnIDVRSTADOPRINOS)
			columnSTOPA = New DataColumn("STOPA", GetType(System.Decimal), "", MappingType.Element)
			Columns.Add(columnSTOPA)
			columnMODOPRINOS = New DataColumn("MODOPRINOS", GetType(System.String), "", MappingType.Element)
			columnMODOPRINOS.MaxLength = 2
			Columns.Add(columnMODOPRINOS)
			columnPODOPRINOS = New DataColumn("PODOPRINOS", GetType(System.String), "", MappingType.Element)
			columnPODOPRINOS.MaxLength = 22
			Columns.Add(columnPODOPRINOS)
			columnMZDOPRINOS = New DataColumn("MZDOPRINOS", GetType(System.String), "", MappingType.Element)
			columnMZDOPRINOS.MaxLength = 2
			Columns.Add(columnMZDOPRINOS)
			columnPZDOPRINOS = New DataColumn("PZDOPRINOS", GetType(System.String), "", MappingType.Element)
			columnPZDOPRINOS.MaxLength = 22
			Columns.Add(columnPZDOPRINOS)
			columnPRIMATELJDOPRINOS1 = New DataColumn("PRIMATELJDOPRINOS1", GetType(System.String), "", MappingType.Element)
			columnPRIMATELJDOPRINOS1.MaxLength = 20
			Columns.Add(columnPRIMATELJDOPRINOS1)
			columnPRIMATELJDOPRINOS2 = New DataColumn("PRIMATELJDOPRINOS2", GetType(System.String), "", MappingType.Element)
			columnPRIMATELJDOPRINOS2.MaxLength = 20
			Columns.Add(columnPRIMATELJDOPRINOS2)
			columnSIFRAOPISAPLACANJADOPRINOS = New DataColumn("SIFRAOPISAPLACANJADOPRINOS", GetType(System.String), "", MappingType.Element)
			columnSIFRAOPISAPLACANJADOPRINOS.MaxLength = 2
			Columns.Add(columnSIFRAOPISAPLACANJADOPRINOS)
			columnOPISPLACANJADOPRINOS = New DataColumn("OPISPLACANJADOPRINOS", GetType(System.String), "", MappingType.Element)
			columnOPISPLACANJADOPRINOS.MaxLength = 36
			Columns.Add(columnOPISPLACANJADOPRINOS)
			' A seven-character limit. Longer input is refused at assignment rather than at save
			' time.
			columnVBDIDOPRINOS = New DataColumn("VBDIDOPRINOS", GetType(System.String), "", MappingType.Element)
			columnVBDIDOPRINOS.MaxLength = 7
			Columns.Add(columnVBDIDOPRINOS)
			columnZRNDOPRINOS = New DataColumn("ZRNDOPRINOS", GetType(System.String), "", MappingType.Element)
			columnZRNDOPRINOS.MaxLength = 10
			Columns.Add(columnZRNDOPRINOS)
			' MINDOPRINOS and MAXDOPRINOS are independent nullable decimals. Nothing here checks
			' that the minimum stays below the maximum.
			columnMINDOPRINOS = New DataColumn("MINDOPRINOS", GetType(System.Decimal), "", MappingType.Element)
			Columns.Add(columnMINDOPRINOS)
			columnMAXDOPRINOS = New DataColumn("MAXDOPRINOS", GetType(System.Decimal), "", MappingType.Element)
			Columns.Add(columnMAXDOPRINOS)
			columnNAZIVVRSTADOPRINOS = New DataColumn("NAZIVVRSTADOPRINOS", GetType(System.String), "", MappingType.Element)
			columnNAZIVVRSTADOPRINOS.MaxLength = 50
			Columns.Add(columnNAZIVVRSTADOPRINOS)
			' The key pairs the group with the contribution, so the same contribution can belong
			' to several groups but only once to each.
			Me.PrimaryKey = New DataColumn() {columnIDSKUPPOREZAIDOPRINOSA, columnIDDOPRINOS}
			ExtendedProperties.Add("LevelName", "SKUPPOREZAIDOPRINOSA2")
		End Sub

		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			Return New SKUPPOREZAIDOPRINOSA2Row(builder)
		End Function

		Protected Overrides Function GetRowType() As System.Type
			Return GetType(SKUPPOREZAIDOPRINOSA2Row)
		End Function
	End Class

	''' <summary>
	''' Typed row for the contribution table. It has no accessors of its own and caches only its
	''' owning table.
	''' </summary>
	Public Class SKUPPOREZAIDOPRINOSA2Row
		Inherits DataRow

		Public tableSKUPPOREZAIDOPRINOSA2 As SKUPPOREZAIDOPRINOSA2DataTable

		''' <summary>
		''' The cast relies on NewRowFromBuilder of SKUPPOREZAIDOPRINOSA2DataTable being the only
		''' caller, so the table is always of that type.
		''' </summary>
		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			tableSKUPPOREZAIDOPRINOSA2 = CType(Me.Table, SKUPPOREZAIDOPRINOSA2DataTable)
		End Sub
	End Class
End Class
