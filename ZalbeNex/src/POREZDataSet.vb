''' <summary>
''' Typed data set of Porezi (POREZ): the one table POREZ, keyed by IDPOREZ.
''' </summary>
<System.ComponentModel.Designer("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class POREZDataSet
	Inherits DataSet

	''' <summary>
	''' Assigned in InitClass and reassigned by InitVars after a clone. It is public and writable,
	''' and the POREZ property returns whatever it currently holds.
	''' </summary>
	Public tablePOREZ As POREZDataTable

	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property POREZ() As POREZDataTable
		Get
			Return Me.tablePOREZ
		End Get
	End Property

	Public Sub New()
		MyBase.New()
		' InitClass must run after the base constructor, so the table exists before any caller
		' reads POREZ.
		InitClass()
	End Sub

	Private Sub InitClass()
		DataSetName = "POREZDataSet"
		Me.Namespace = "http://www.tempuri.org/POREZ"
		tablePOREZ = New POREZDataTable()
		' Adding the table under the name "POREZ" is what lets InitVars find it again by that
		' name.
		Tables.Add(tablePOREZ)
		' ExtendedProperties.Add throws ArgumentException on a key that is already present, so
		' these additions can run only once per instance.
		ExtendedProperties.Add("DataAdapterName", "POREZDataAdapter")
		ExtendedProperties.Add("DataSetName", "POREZDataSet")
		ExtendedProperties.Add("DataAdapterInterfaceName", "IPOREZDataAdapter")
		ExtendedProperties.Add("ObjectName", "POREZ")
		ExtendedProperties.Add("ObjectDescription", "Porezi")
		ExtendedProperties.Add("NameSpace", "ZalbeNex")
	End Sub

	''' <summary>
	''' The base clone builds the tables anew, so the table fields are bound again to the clone's own
	''' tables.
	''' </summary>
	Public Overrides Function Clone() As DataSet
		Dim cln As POREZDataSet = CType(MyBase.Clone, POREZDataSet)
		cln.InitVars()
		Return cln
	End Function

	Friend Sub InitVars()
		' Tables("POREZ") gives Nothing when no such table exists. The field then becomes Nothing
		' and the column rebinding is skipped. A table of another type under that name fails the
		' CType with InvalidCastException.
		Me.tablePOREZ = CType(Me.Tables("POREZ"), POREZDataTable)
		If Not (Me.tablePOREZ Is Nothing) Then Me.tablePOREZ.InitVars()
	End Sub

	''' <summary>
	''' Typed table with fourteen columns. Each column is also kept in a field: InitClass creates
	''' the columns, and InitVars re-reads them by name.
	''' </summary>
	Public Class POREZDataTable
		Inherits DataTable
		Implements IEnumerable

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
		Public columnVRIJEDIOD As DataColumn
		Public columnVRIJEDIDO As DataColumn

		Friend Sub New()
			' "POREZ" is the name that the data set's InitVars looks up.
			MyBase.New("POREZ")
			InitClass()
		End Sub

		Public Default ReadOnly Property Item(ByVal index As Integer) As POREZRow
			Get
				' An index outside Rows throws. The cast holds because NewRowFromBuilder creates
				' every row as a POREZRow.
				Return CType(Me.Rows(index), POREZRow)
			End Get
		End Property

		Public Sub AddPOREZRow(ByVal row As POREZRow)
			' Rows.Add rejects a row whose IDPOREZ is null, since that column refuses nulls. It
			' also rejects an IDPOREZ equal to one already in the table, because of the primary
			' key.
			Me.Rows.Add(row)
		End Sub

		Public Function NewPOREZRow() As POREZRow
			' The row is detached. It joins the table only through AddPOREZRow.
			Return CType(Me.NewRow, POREZRow)
		End Function

		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			' Rows come back as plain objects in Rows order. Changing Rows during the enumeration
			' throws.
			Return Me.Rows.GetEnumerator()
		End Function

		Public Overrides Function Clone() As DataTable
			Dim cln As POREZDataTable = CType(MyBase.Clone, POREZDataTable)
			' Rebinds the column fields to the clone's own Columns by name.
			cln.InitVars()
			Return cln
		End Function

		Friend Sub InitVars()
			' Columns(name) gives Nothing for a missing name, so a missing column leaves its field
			' Nothing instead of throwing.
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
			columnVRIJEDIOD = Columns("VRIJEDIOD")
			columnVRIJEDIDO = Columns("VRIJEDIDO")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to are
		''' filled by the adapter when it reads or saves a row.
		''' </summary>
		Private Sub InitClass()
			' An empty expression makes this a stored column, not a computed one.
			' MappingType.Element writes it as an XML element.
			columnIDPOREZ = New DataColumn("IDPOREZ", GetType(System.Int32), "", MappingType.Element)
			columnIDPOREZ.AllowDBNull = False
			Columns.Add(columnIDPOREZ)
			columnNAZIVPOREZ = New DataColumn("NAZIVPOREZ", GetType(System.String), "", MappingType.Element)
			' Setting a longer string throws ArgumentException. For example, 51 characters is
			' rejected.
			columnNAZIVPOREZ.MaxLength = 50
			Columns.Add(columnNAZIVPOREZ)
			columnSTOPAPOREZA = New DataColumn("STOPAPOREZA", GetType(System.Decimal), "", MappingType.Element)
			Columns.Add(columnSTOPAPOREZA)
			columnPOREZMJESECNO = New DataColumn("POREZMJESECNO", GetType(System.Decimal), "", MappingType.Element)
			Columns.Add(columnPOREZMJESECNO)
			columnMOPOREZ = New DataColumn("MOPOREZ", GetType(System.String), "", MappingType.Element)
			' A two-character limit: "ABC" is rejected when assigned.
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
			columnVRIJEDIOD = New DataColumn("VRIJEDIOD", GetType(System.DateTime), "", MappingType.Element)
			Columns.Add(columnVRIJEDIOD)
			columnVRIJEDIDO = New DataColumn("VRIJEDIDO", GetType(System.DateTime), "", MappingType.Element)
			Columns.Add(columnVRIJEDIDO)
			' The key adds a unique constraint, so two rows with IDPOREZ 7 cannot coexist. It also
			' enables Rows.Find by IDPOREZ.
			Me.PrimaryKey = New DataColumn() {columnIDPOREZ}
			ExtendedProperties.Add("LevelName", "POREZ")
		End Sub

		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			' Every row built by NewRow is therefore a POREZRow, which the casts in Item and
			' NewPOREZRow rely on.
			Return New POREZRow(builder)
		End Function

		Protected Overrides Function GetRowType() As System.Type
			Return GetType(POREZRow)
		End Function
	End Class

	''' <summary>
	''' Typed row with no typed column accessors. Values are read by column name or through the
	''' table's column fields.
	''' </summary>
	Public Class POREZRow
		Inherits DataRow

		Public tablePOREZ As POREZDataTable

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			' Me.Table comes from the builder, so this cast succeeds only for rows built by a
			' POREZDataTable.
			tablePOREZ = CType(Me.Table, POREZDataTable)
		End Sub
	End Class
End Class
