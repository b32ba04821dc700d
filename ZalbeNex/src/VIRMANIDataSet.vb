''' <summary>
''' Typed data set of Virmani (VIRMANI): the one table VIRMANI, keyed by IDVIRMAN.
''' </summary>
<System.ComponentModel.Designer("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class VIRMANIDataSet
	Inherits DataSet

	''' <summary>
	''' Set by InitClass when the set is built and bound again by InitVars after a clone, so it
	''' always points at the table held in this set's own Tables collection.
	''' </summary>
	Public tableVIRMANI As VIRMANIDataTable

	''' <summary>
	''' Content visibility makes the designer serialize the table's contents rather than assign the
	''' property, which is read-only.
	''' </summary>
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property VIRMANI() As VIRMANIDataTable
		Get
			Return Me.tableVIRMANI
		End Get
	End Property

	Public Sub New()
		MyBase.New()
		' Builds and adds the table on construction, so a new set is never without its VIRMANI
		' table.
		InitClass()
	End Sub

	Private Sub InitClass()
		DataSetName = "VIRMANIDataSet"
		Me.Namespace = "http://www.tempuri.org/VIRMANI"
		tableVIRMANI = New VIRMANIDataTable()
		' The table registers under the name "VIRMANI", which InitVars later uses to find it
		' again; renaming it in one place only would leave the field Nothing after a clone.
		Tables.Add(tableVIRMANI)
		' ExtendedProperties is a key/value collection whose Add throws on a key that already
		' exists, so InitClass must run only once per instance.
		ExtendedProperties.Add("DataAdapterName", "VIRMANIDataAdapter")
		ExtendedProperties.Add("DataSetName", "VIRMANIDataSet")
		ExtendedProperties.Add("DataAdapterInterfaceName", "IVIRMANIDataAdapter")
		ExtendedProperties.Add("ObjectName", "VIRMANI")
		ExtendedProperties.Add("ObjectDescription", "Virmani")
		ExtendedProperties.Add("NameSpace", "ZalbeNex")
	End Sub

	''' <summary>
	''' The base clone builds the tables anew, so the table fields are bound again to the clone's own
	''' tables.
	''' </summary>
	Public Overrides Function Clone() As DataSet
		' The cast relies on the base clone returning an object of this same class.
		Dim cln As VIRMANIDataSet = CType(MyBase.Clone, VIRMANIDataSet)
		cln.InitVars()
		Return cln
	End Function

	Friend Sub InitVars()
		' Looking up a name that is absent gives Nothing, and then the table's own rebinding is
		' skipped instead of failing.
		Me.tableVIRMANI = CType(Me.Tables("VIRMANI"), VIRMANIDataTable)
		If Not (Me.tableVIRMANI Is Nothing) Then Me.tableVIRMANI.InitVars()
	End Sub

	''' <summary>
	''' Typed table with 25 columns, each reachable through a public field; NewRowFromBuilder and
	''' GetRowType make every row it creates a VIRMANIRow.
	''' </summary>
	Public Class VIRMANIDataTable
		Inherits DataTable
		Implements IEnumerable

		''' <summary>
		''' Each column field is set when the column is built in InitClass and set again by name in
		''' InitVars after a clone, since the cloned table holds new column objects.
		''' </summary>
		Public columnIDVIRMAN As DataColumn
		Public columnSIFRAOBRACUNAVIRMAN As DataColumn
		Public columnPLA1 As DataColumn
		Public columnPLA2 As DataColumn
		Public columnPLA3 As DataColumn
		Public columnBROJRACUNAPLA As DataColumn
		Public columnMODELZADUZENJA As DataColumn
		Public columnPOZIVZADUZENJA As DataColumn
		Public columnPRI1 As DataColumn
		Public columnPRI2 As DataColumn
		Public columnPRI3 As DataColumn
		Public columnBROJRACUNAPRI As DataColumn
		Public columnMODELODOBRENJA As DataColumn
		Public columnPOZIVODOBRENJA As DataColumn
		Public columnSIFRAOPISAPLACANJAVIRMAN As DataColumn
		Public columnOPISPLACANJAVIRMAN As DataColumn
		Public columnDATUMVALUTE As DataColumn
		Public columnDATUMPODNOSENJA As DataColumn
		Public columnIZVORDOKUMENTA As DataColumn
		Public columnOZNACEN As DataColumn
		Public columnIZNOS As DataColumn
		Public columnNAMJENA As DataColumn
		Public columnHUB3_SIFRANAMJENE As DataColumn
		Public columnHUB3_HITNO As DataColumn
		Public columnSIFRAVRSTEOSOBNOGPRIMANJA As DataColumn

		Friend Sub New()
			' The table name given here is the one the outer set's InitVars looks up.
			MyBase.New("VIRMANI")
			InitClass()
		End Sub

		Public Default ReadOnly Property Item(ByVal index As Integer) As VIRMANIRow
			Get
				' Throws if the index is out of range; the cast holds because this table only
				' creates VIRMANIRow rows.
				Return CType(Me.Rows(index), VIRMANIRow)
			End Get
		End Property

		Public Sub AddVIRMANIRow(ByVal row As VIRMANIRow)
			' The row must come from NewVIRMANIRow on this table; a second row with the same
			' IDVIRMAN breaks the primary key and throws a ConstraintException.
			Me.Rows.Add(row)
		End Sub

		Public Function NewVIRMANIRow() As VIRMANIRow
			' The new row is detached until AddVIRMANIRow; its IDVIRMAN is already filled from the
			' auto-increment sequence, so with seed and step of -1 the first row gets -1, the next
			' -2, then -3.
			Return CType(Me.NewRow, VIRMANIRow)
		End Function

		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			' For Each over the table yields the rows in collection order, as plain objects typed
			' DataRow.
			Return Me.Rows.GetEnumerator()
		End Function

		Public Overrides Function Clone() As DataTable
			' The base clone copies the schema into new column objects, so without InitVars the
			' column fields of the clone would still point at this table's columns.
			Dim cln As VIRMANIDataTable = CType(MyBase.Clone, VIRMANIDataTable)
			cln.InitVars()
			Return cln
		End Function

		Friend Sub InitVars()
			' Every name here must match the one used in InitClass exactly; a mismatch leaves that
			' field Nothing.
			columnIDVIRMAN = Columns("IDVIRMAN")
			columnSIFRAOBRACUNAVIRMAN = Columns("SIFRAOBRACUNAVIRMAN")
			columnPLA1 = Columns("PLA1")
			columnPLA2 = Columns("PLA2")
			columnPLA3 = Columns("PLA3")
			columnBROJRACUNAPLA = Columns("BROJRACUNAPLA")
			columnMODELZADUZENJA = Columns("MODELZADUZENJA")
			columnPOZIVZADUZENJA = Columns("POZIVZADUZENJA")
			columnPRI1 = Columns("PRI1")
			columnPRI2 = Columns("PRI2")
			columnPRI3 = Columns("PRI3")
			columnBROJRACUNAPRI = Columns("BROJRACUNAPRI")
			columnMODELODOBRENJA = Columns("MODELODOBRENJA")
			columnPOZIVODOBRENJA = Columns("POZIVODOBRENJA")
			columnSIFRAOPISAPLACANJAVIRMAN = Columns("SIFRAOPISAPLACANJAVIRMAN")
			columnOPISPLACANJAVIRMAN = Columns("OPISPLACANJAVIRMAN")
			columnDATUMVALUTE = Columns("DATUMVALUTE")
			columnDATUMPODNOSENJA = Columns("DATUMPODNOSENJA")
			columnIZVORDOKUMENTA = Columns("IZVORDOKUMENTA")
			columnOZNACEN = Columns("OZNACEN")
			columnIZNOS = Columns("IZNOS")
			columnNAMJENA = Columns("NAMJENA")
			columnHUB3_SIFRANAMJENE = Columns("HUB3_SIFRANAMJENE")
			columnHUB3_HITNO = Columns("HUB3_HITNO")
			columnSIFRAVRSTEOSOBNOGPRIMANJA = Columns("SIFRAVRSTEOSOBNOGPRIMANJA")
		End Sub

		''' <summary>
		''' The key is given by the database on insert; new rows count down from -1 until then.
		''' </summary>
		Private Sub InitClass()
			' The empty expression makes this a stored, not computed, column, and Element mapping
			' writes its value as an XML element.
			columnIDVIRMAN = New DataColumn("IDVIRMAN", GetType(System.Int32), "", MappingType.Element)
			' The key may never be DBNull; together with the primary key set below it must also be
			' unique within the table.
			columnIDVIRMAN.AllowDBNull = False
			columnIDVIRMAN.AutoIncrement = True
			columnIDVIRMAN.AutoIncrementSeed = -1
			columnIDVIRMAN.AutoIncrementStep = -1
			Columns.Add(columnIDVIRMAN)
			columnSIFRAOBRACUNAVIRMAN = New DataColumn("SIFRAOBRACUNAVIRMAN", GetType(System.String), "", MappingType.Element)
			' Setting a longer string throws an ArgumentException at once, so a 12-character value
			' here is rejected while the row is still in memory.
			columnSIFRAOBRACUNAVIRMAN.MaxLength = 11
			Columns.Add(columnSIFRAOBRACUNAVIRMAN)
			columnPLA1 = New DataColumn("PLA1", GetType(System.String), "", MappingType.Element)
			columnPLA1.MaxLength = 20
			Columns.Add(columnPLA1)
			columnPLA2 = New DataColumn("PLA2", GetType(System.String), "", MappingType.Element)
			columnPLA2.MaxLength = 20
			Columns.Add(columnPLA2)
			columnPLA3 = New DataColumn("PLA3", GetType(System.String), "", MappingType.Element)
			columnPLA3.MaxLength = 20
			Columns.Add(columnPLA3)
			columnBROJRACUNAPLA = New DataColumn("BROJRACUNAPLA", GetType(System.String), "", MappingType.Element)
			columnBROJRACUNAPLA.MaxLength = 18
			Columns.Add(columnBROJRACUNAPLA)
			columnMODELZADUZENJA = New DataColumn("MODELZADUZENJA", GetType(System.String), "", MappingType.Element)
			columnMODELZADUZENJA.MaxLength = 2
			Columns.Add(columnMODELZADUZENJA)
			columnPOZIVZADUZENJA = New DataColumn("POZIVZADUZENJA", GetType(System.String), "", MappingType.Element)
			columnPOZIVZADUZENJA.MaxLength = 22
			Columns.Add(columnPOZIVZADUZENJA)
			columnPRI1 = New DataColumn("PRI1", GetType(System.String), "", MappingType.Element)
			columnPRI1.MaxLength = 20
			Columns.Add(columnPRI1)
			columnPRI2 = New DataColumn("PRI2", GetType(System.String), "", MappingType.Element)
			columnPRI2.MaxLength = 20
			Columns.Add(columnPRI2)
			columnPRI3 = New DataColumn("PRI3", GetType(System.String), "", MappingType.Element)
			columnPRI3.MaxLength = 20
			Columns.Add(columnPRI3)
			columnBROJRACUNAPRI = New DataColumn("BROJRACUNAPRI", GetType(System.String), "", MappingType.Element)
			columnBROJRACUNAPRI.MaxLength = 18
			Columns.Add(columnBROJRACUNAPRI)
			columnMODELODOBRENJA = New DataColumn("MODELODOBRENJA", GetType(System.String), "", MappingType.Element)
			columnMODELODOBRENJA.MaxLength = 2
			Columns.Add(columnMODELODOBRENJA)
			columnPOZIVODOBRENJA = New DataColumn("POZIVODOBRENJA", GetType(System.String), "", MappingType.Element)
			columnPOZIVODOBRENJA.MaxLength = 22
			Columns.Add(columnPOZIVODOBRENJA)
			columnSIFRAOPISAPLACANJAVIRMAN = New DataColumn("SIFRAOPISAPLACANJAVIRMAN", GetType(System.String), "", MappingType.Element)
			columnSIFRAOPISAPLACANJAVIRMAN.MaxLength = 2
			Columns.Add(columnSIFRAOPISAPLACANJAVIRMAN)
			columnOPISPLACANJAVIRMAN = New DataColumn("OPISPLACANJAVIRMAN", GetType(System.String), "", MappingType.Element)
			columnOPISPLACANJAVIRMAN.MaxLength = 36
			Columns.Add(columnOPISPLACANJAVIRMAN)
			' The date columns set no length limit and allow DBNull, as every column but IDVIRMAN
			' does.
			columnDATUMVALUTE = New DataColumn("DATUMVALUTE", GetType(System.DateTime), "", MappingType.Element)
			Columns.Add(columnDATUMVALUTE)
			columnDATUMPODNOSENJA = New DataColumn("DATUMPODNOSENJA", GetType(System.DateTime), "", MappingType.Element)
			Columns.Add(columnDATUMPODNOSENJA)
			columnIZVORDOKUMENTA = New DataColumn("IZVORDOKUMENTA", GetType(System.String), "", MappingType.Element)
			columnIZVORDOKUMENTA.MaxLength = 3
			Columns.Add(columnIZVORDOKUMENTA)
			columnOZNACEN = New DataColumn("OZNACEN", GetType(System.Boolean), "", MappingType.Element)
			Columns.Add(columnOZNACEN)
			' Decimal keeps the amount exact, with no binary rounding.
			columnIZNOS = New DataColumn("IZNOS", GetType(System.Decimal), "", MappingType.Element)
			Columns.Add(columnIZNOS)
			columnNAMJENA = New DataColumn("NAMJENA", GetType(System.String), "", MappingType.Element)
			columnNAMJENA.MaxLength = 20
			Columns.Add(columnNAMJENA)
			columnHUB3_SIFRANAMJENE = New DataColumn("HUB3_SIFRANAMJENE", GetType(System.String), "", MappingType.Element)
			columnHUB3_SIFRANAMJENE.MaxLength = 4
			Columns.Add(columnHUB3_SIFRANAMJENE)
			columnHUB3_HITNO = New DataColumn("HUB3_HITNO", GetType(System.Boolean), "", MappingType.Element)
			Columns.Add(columnHUB3_HITNO)
			columnSIFRAVRSTEOSOBNOGPRIMANJA = New DataColumn("SIFRAVRSTEOSOBNOGPRIMANJA", GetType(System.String), "", MappingType.Element)
			columnSIFRAVRSTEOSOBNOGPRIMANJA.MaxLength = 4
			Columns.Add(columnSIFRAVRSTEOSOBNOGPRIMANJA)
			' Making IDVIRMAN the primary key also adds a unique constraint and lets rows be found
			' with Rows.Find by that value.
			Me.PrimaryKey = New DataColumn() {columnIDVIRMAN}
			ExtendedProperties.Add("LevelName", "VIRMANI")
		End Sub

		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			' This override is what makes NewRow, and so NewVIRMANIRow, produce a VIRMANIRow.
			Return New VIRMANIRow(builder)
		End Function

		Protected Overrides Function GetRowType() As System.Type
			Return GetType(VIRMANIRow)
		End Function
	End Class

	''' <summary>
	''' Typed row with no column accessors of its own; values are read by column name or through the
	''' table's column fields.
	''' </summary>
	Public Class VIRMANIRow
		Inherits DataRow

		Public tableVIRMANI As VIRMANIDataTable

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			' Keeps the owning table already cast to its typed class.
			tableVIRMANI = CType(Me.Table, VIRMANIDataTable)
		End Sub
	End Class
End Class
