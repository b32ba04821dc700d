''' <summary>
''' Typed data set of Računi (RACUN): the table RACUN, the table RACUN1; each RACUN1 row holds the lines of one RACUN row.
''' </summary>
<Serializable(), System.ComponentModel.DesignerAttribute("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class RACUNDataSet
	Inherits DataSet

	''' <summary>
	''' Holds the RACUN table that InitClass built or that InitVars found by name. The field is
	''' public, so overwriting it changes what the RACUN property returns but does not change the
	''' table held in Tables.
	''' </summary>
	Public tableRACUN As RACUNDataTable
	''' <summary>
	''' Holds the RACUN1 table, set and refreshed in the same way as tableRACUN. Relations and
	''' InitVars work through Tables, not through this field.
	''' </summary>
	Public tableRACUN1 As RACUN1DataTable

	''' <summary>
	''' Content visibility makes a designer serialize the columns and settings inside the table, not
	''' a reference to it.
	''' </summary>
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property RACUN() As RACUNDataTable
		Get
			' Returns the cached field without a name lookup, so after a clone the result is only
			' right once InitVars has run.
			Return Me.tableRACUN
		End Get
	End Property

	''' <summary>
	''' Like RACUN, the designer persists the table's contents rather than treating the property as
	''' a plain value.
	''' </summary>
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property RACUN1() As RACUN1DataTable
		Get
			' Returns the field that InitClass set or that InitVars refreshed; it is Nothing if
			' InitVars found no table named RACUN1.
			Return Me.tableRACUN1
		End Get
	End Property

	''' <summary>
	''' The base constructor gives an empty data set. InitClass then adds both tables, the relation
	''' and the extended properties, so a new instance has its full schema but no rows.
	''' </summary>
	Public Sub New()
		MyBase.New()
		InitClass()
	End Sub

	''' <summary>
	''' ExtendedProperties.Add throws on a duplicate key, so this runs once per instance. The cache
	''' keys its entries by ObjectName and skips data sets whose DataChangeFrequency is PrettyOften.
	''' </summary>
	Private Sub InitClass()
		' This name and the Namespace below become the root element name and XML namespace when
		' the data set is written with WriteXml or WriteXmlSchema.
		Me.DataSetName = "RACUNDataSet"
		Me.Namespace = "http://www.tempuri.org/RACUN"
		' RACUN is created and added first. The relation below looks up columns in both tables, so
		' both must already be built.
		tableRACUN = New RACUNDataTable()
		Me.Tables.Add(tableRACUN)
		' The RACUN1 constructor runs its own InitClass, so its key columns exist before the
		' relation reads them.
		tableRACUN1 = New RACUN1DataTable()
		' Both tables must be in this data set's Tables before the relation is added. The relation
		' pairs columns by position: parent IDRACUN (Int32) with child IDRACUN, and parent
		' RACUNGODINA (String) with child RACUNGODINA. For a RACUN row with key ("0001", 7),
		' GetChildRows("RACUN_RACUN1") returns each RACUN1 row whose IDRACUN is 7 and RACUNGODINA
		' is "0001". A misspelled column name would give Nothing and make the DataRelation
		' constructor throw.
		Me.Tables.Add(tableRACUN1)
		' No constraint is made, so lines may be loaded before or without their RACUN row.
		Me.Relations.Add(New DataRelation("RACUN_RACUN1", New DataColumn() {tableRACUN.Columns("IDRACUN"), tableRACUN.Columns("RACUNGODINA")}, New DataColumn() {tableRACUN1.Columns("IDRACUN"), tableRACUN1.Columns("RACUNGODINA")}, False))
		' These entries are plain string pairs stored on the data set. Nothing in this class reads
		' them back; they are metadata for whatever code inspects ExtendedProperties.
		Me.ExtendedProperties.Add("DataAdapterName", "RACUNDataAdapter")
		Me.ExtendedProperties.Add("DataSetName", "RACUNDataSet")
		Me.ExtendedProperties.Add("DataAdapterInterfaceName", "IRACUNDataAdapter")
		Me.ExtendedProperties.Add("ObjectName", "RACUN")
		Me.ExtendedProperties.Add("ObjectDescription", "Računi")
		Me.ExtendedProperties.Add("NameSpace", "NorveLio")
		' These two entries describe how often the data changes and how it is ranked. The shown
		' code only stores them.
		Me.ExtendedProperties.Add("DataChangeFrequency", "PrettyOften")
		Me.ExtendedProperties.Add("CachePriority", "Medium")
	End Sub

	''' <summary>
	''' The base clone builds the tables anew, so the table fields are bound again to the clone's own
	''' tables.
	''' </summary>
	Public Overrides Function Clone() As DataSet
		' The base Clone creates a new RACUNDataSet and copies the schema without rows, so the
		' cast cannot fail. Until InitVars runs, the clone's table fields point at tables that are
		' no longer in its Tables collection.
		Dim cln As RACUNDataSet = CType(MyBase.Clone, RACUNDataSet)
		' Rebinding must happen before the clone is returned; otherwise RACUN and RACUN1 on the
		' clone would return stale tables.
		cln.InitVars()
		Return cln
	End Function

	''' <summary>
	''' Rebinds each table field by name and then asks that table to rebind its own column fields.
	''' Friend, so only code in this assembly can trigger it; Clone does.
	''' </summary>
	Friend Sub InitVars()
		' Tables("RACUN") returns Nothing when no table has that name, for example after loading a
		' schema with other table names. The Nothing checks below keep that case from throwing.
		Me.tableRACUN = CType(Me.Tables("RACUN"), RACUNDataTable)
		' Nested tables need their own InitVars, since their column fields can also be stale after
		' a copy.
		If Not (Me.tableRACUN Is Nothing) Then Me.tableRACUN.InitVars()
		Me.tableRACUN1 = CType(Me.Tables("RACUN1"), RACUN1DataTable)
		If Not (Me.tableRACUN1 Is Nothing) Then Me.tableRACUN1.InitVars()
	End Sub

	''' <summary>
	''' Typed table for invoice headers, keyed by RACUNGODINA plus IDRACUN. It builds its columns in
	''' InitClass on normal construction, or rebinds them in InitVars after deserialization or
	''' cloning. Rows it creates are RACUNRow instances.
	''' </summary>
	<Serializable()> Public Class RACUNDataTable
		Inherits DataTable
		Implements IEnumerable

		''' <summary>
		''' The column fields are public and are used by RACUNRow to read and write values. Any
		''' column can be reached through them, for example tableRACUN.columnPDV, even where no
		''' Column property exists for it.
		''' </summary>
		Public columnRACUNGODINA As DataColumn
		Public columnIDRACUN As DataColumn
		Public columnDATUMRACUN As DataColumn
		Public columnDODATUMA As DataColumn
		Public columnIDIRASPRANCA As DataColumn
		Public columnMODEL As DataColumn
		Public columnNAPOMENARACUN As DataColumn
		Public columnODDATUMA As DataColumn
		Public columnosobamjestobroj As DataColumn
		Public columnPARTNERRACUNIDPARTNER As DataColumn
		Public columnpoziv As DataColumn
		Public columnslovima As DataColumn
		Public columnVALUTARACUN As DataColumn
		Public columnIDKONTAPDVIDKONTO As DataColumn
		Public columnIDKONTAPOTRAZIVANJAIDKONTO As DataColumn
		Public columnIDKONTAPRIHODAIDKONTO As DataColumn
		Public columnIDMJESTOTROSKA As DataColumn
		Public columnIDORGJED As DataColumn
		Public columnIDTIPIRA As DataColumn
		Public columnOPISIRASPRANCA As DataColumn
		Public columnPARTNERRACUNMB As DataColumn
		Public columnPARTNERRACUNmjesto As DataColumn
		Public columnPARTNERRACUNNAZIVPARTNER As DataColumn
		Public columnPARTNERRACUNOIB As DataColumn
		Public columnPARTNERRACUNRacunPostom As DataColumn
		Public columnPARTNERRACUNulica As DataColumn
		Public columnPARTNERRACUNwww As DataColumn
		Public columnPDV As DataColumn
		Public columnSTRANAPDVIDSTRANA As DataColumn
		Public columnSTRANAPOTRAZIVANJEIDSTRANA As DataColumn
		Public columnSTRANAPRIHODIDSTRANA As DataColumn
		Public columnukupaniznos As DataColumn

		''' <summary>
		''' Friend, so outside this assembly the table is obtained through RACUNDataSet. The name
		''' "RACUN" passed here is the name that RACUNDataSet.InitVars looks up.
		''' </summary>
		Friend Sub New()
			MyBase.New("RACUN")
			InitClass()
		End Sub

		''' <summary>
		''' The base restores the columns from the serialized data. Only InitVars runs here, because
		''' InitClass would add a second set of columns with the same names and fail.
		''' </summary>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
			InitVars()
		End Sub

		''' <summary>
		''' These properties return the cached column fields. They are Nothing only if InitVars ran
		''' on a table lacking that column name.
		''' </summary>
		Public ReadOnly Property IDIRASPRANCAColumn() As DataColumn
			Get
				Return columnIDIRASPRANCA
			End Get
		End Property

		Public ReadOnly Property IDKONTAPDVIDKONTOColumn() As DataColumn
			Get
				Return columnIDKONTAPDVIDKONTO
			End Get
		End Property

		Public ReadOnly Property IDKONTAPOTRAZIVANJAIDKONTOColumn() As DataColumn
			Get
				Return columnIDKONTAPOTRAZIVANJAIDKONTO
			End Get
		End Property

		Public ReadOnly Property IDKONTAPRIHODAIDKONTOColumn() As DataColumn
			Get
				Return columnIDKONTAPRIHODAIDKONTO
			End Get
		End Property

		Public ReadOnly Property IDMJESTOTROSKAColumn() As DataColumn
			Get
				Return columnIDMJESTOTROSKA
			End Get
		End Property

		Public ReadOnly Property IDORGJEDColumn() As DataColumn
			Get
				Return columnIDORGJED
			End Get
		End Property

		Public ReadOnly Property IDTIPIRAColumn() As DataColumn
			Get
				Return columnIDTIPIRA
			End Get
		End Property

		Public ReadOnly Property OPISIRASPRANCAColumn() As DataColumn
			Get
				Return columnOPISIRASPRANCA
			End Get
		End Property

		Public ReadOnly Property STRANAPDVIDSTRANAColumn() As DataColumn
			Get
				Return columnSTRANAPDVIDSTRANA
			End Get
		End Property

		Public ReadOnly Property STRANAPOTRAZIVANJEIDSTRANAColumn() As DataColumn
			Get
				Return columnSTRANAPOTRAZIVANJEIDSTRANA
			End Get
		End Property

		Public ReadOnly Property STRANAPRIHODIDSTRANAColumn() As DataColumn
			Get
				Return columnSTRANAPRIHODIDSTRANA
			End Get
		End Property

		''' <summary>
		''' Casts the untyped row to RACUNRow; this works because NewRowFromBuilder makes each row
		''' of this table a RACUNRow. An index outside 0 to Rows.Count - 1 throws
		''' IndexOutOfRangeException.
		''' </summary>
		Public Default ReadOnly Property Item(ByVal index As Integer) As RACUNRow
			Get
				Return CType(Me.Rows(index), RACUNRow)
			End Get
		End Property

		''' <summary>
		''' The row must come from NewRACUNRow on this table. Adding it checks the primary key: a
		''' second row with key ("0001", 7) throws ConstraintException, while ("0002", 7) is
		''' accepted. A row with RACUNGODINA or IDRACUN still DBNull throws NoNullAllowedException.
		''' </summary>
		Public Sub AddRACUNRow(ByVal row As RACUNRow)
			Me.Rows.Add(row)
		End Sub

		''' <summary>
		''' NewRow builds the row through NewRowFromBuilder, so the cast holds. The row is detached
		''' until AddRACUNRow. Its PDV and ukupaniznos already read 0, and all other non-key columns
		''' are DBNull.
		''' </summary>
		Public Function NewRACUNRow() As RACUNRow
			Return CType(Me.NewRow, RACUNRow)
		End Function

		''' <summary>
		''' Enumerates Rows directly, so a For Each over the table yields RACUNRow objects typed as
		''' Object.
		''' </summary>
		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			Return Me.Rows.GetEnumerator()
		End Function

		''' <summary>
		''' The base Clone copies the schema into a new instance from CreateInstance. InitVars then
		''' points the column fields at the clone's own columns; without it they would refer to
		''' columns that are not in the clone's collection.
		''' </summary>
		Public Overrides Function Clone() As DataTable
			Dim cln As RACUNDataTable = CType(MyBase.Clone, RACUNDataTable)
			cln.InitVars()
			Return cln
		End Function

		''' <summary>
		''' The base clone and copy logic use this to make an instance of the typed class rather
		''' than a plain DataTable. Any new constructor logic runs here too.
		''' </summary>
		Protected Overrides Function CreateInstance() As DataTable
			Return New RACUNDataTable()
		End Function

		''' <summary>
		''' Looks up each column by its exact name, so renaming a column in InitClass must be
		''' matched here. A name that is not found leaves the field Nothing without an error until
		''' it is used.
		''' </summary>
		Friend Sub InitVars()
			columnRACUNGODINA = Columns("RACUNGODINA")
			columnIDRACUN = Columns("IDRACUN")
			columnDATUMRACUN = Columns("DATUMRACUN")
			columnDODATUMA = Columns("DODATUMA")
			columnIDIRASPRANCA = Columns("IDIRASPRANCA")
			columnMODEL = Columns("MODEL")
			columnNAPOMENARACUN = Columns("NAPOMENARACUN")
			columnODDATUMA = Columns("ODDATUMA")
			columnosobamjestobroj = Columns("osobamjestobroj")
			columnPARTNERRACUNIDPARTNER = Columns("PARTNERRACUNIDPARTNER")
			columnpoziv = Columns("poziv")
			columnslovima = Columns("slovima")
			columnVALUTARACUN = Columns("VALUTARACUN")
			columnIDKONTAPDVIDKONTO = Columns("IDKONTAPDVIDKONTO")
			columnIDKONTAPOTRAZIVANJAIDKONTO = Columns("IDKONTAPOTRAZIVANJAIDKONTO")
			columnIDKONTAPRIHODAIDKONTO = Columns("IDKONTAPRIHODAIDKONTO")
			columnIDMJESTOTROSKA = Columns("IDMJESTOTROSKA")
			columnIDORGJED = Columns("IDORGJED")
			columnIDTIPIRA = Columns("IDTIPIRA")
			columnOPISIRASPRANCA = Columns("OPISIRASPRANCA")
			columnPARTNERRACUNMB = Columns("PARTNERRACUNMB")
			columnPARTNERRACUNmjesto = Columns("PARTNERRACUNmjesto")
			columnPARTNERRACUNNAZIVPARTNER = Columns("PARTNERRACUNNAZIVPARTNER")
			columnPARTNERRACUNOIB = Columns("PARTNERRACUNOIB")
			columnPARTNERRACUNRacunPostom = Columns("PARTNERRACUNRacunPostom")
			columnPARTNERRACUNulica = Columns("PARTNERRACUNulica")
			columnPARTNERRACUNwww = Columns("PARTNERRACUNwww")
			columnPDV = Columns("PDV")
			columnSTRANAPDVIDSTRANA = Columns("STRANAPDVIDSTRANA")
			columnSTRANAPOTRAZIVANJEIDSTRANA = Columns("STRANAPOTRAZIVANJEIDSTRANA")
			columnSTRANAPRIHODIDSTRANA = Columns("STRANAPRIHODIDSTRANA")
			columnukupaniznos = Columns("ukupaniznos")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to, and
		''' the amounts worked out from a row's values, are filled by the adapter when it reads a row.
		''' </summary>
		Private Sub InitClass()
			' The year part of the key is stored as text, not as a number. The key is set below,
			' so its AllowDBNull setting is repeated by PrimaryKey.
			columnRACUNGODINA = New DataColumn("RACUNGODINA", GetType(System.String), "", MappingType.Element)
			columnRACUNGODINA.AllowDBNull = False
			' Setting a value longer than 4 characters throws ArgumentException, both on direct
			' assignment and when an adapter fills the row.
			columnRACUNGODINA.MaxLength = 4
			' Each column in both tables carries an InternalName extended property equal to its
			' ColumnName. Renaming a column without updating this entry makes the two differ.
			columnRACUNGODINA.ExtendedProperties.Add("Vallevan.InternalName", "RACUNGODINA")
			Me.Columns.Add(columnRACUNGODINA)
			' The numeric part of the key. Because the key pairs it with RACUNGODINA, the same
			' IDRACUN may appear once for each different RACUNGODINA value.
			columnIDRACUN = New DataColumn("IDRACUN", GetType(System.Int32), "", MappingType.Element)
			columnIDRACUN.AllowDBNull = False
			columnIDRACUN.ExtendedProperties.Add("Vallevan.InternalName", "IDRACUN")
			Me.Columns.Add(columnIDRACUN)
			' Date columns here accept DBNull and have no default, so a new row leaves them empty
			' until set.
			columnDATUMRACUN = New DataColumn("DATUMRACUN", GetType(System.DateTime), "", MappingType.Element)
			columnDATUMRACUN.ExtendedProperties.Add("Vallevan.InternalName", "DATUMRACUN")
			Me.Columns.Add(columnDATUMRACUN)
			columnDODATUMA = New DataColumn("DODATUMA", GetType(System.DateTime), "", MappingType.Element)
			columnDODATUMA.ExtendedProperties.Add("Vallevan.InternalName", "DODATUMA")
			Me.Columns.Add(columnDODATUMA)
			columnIDIRASPRANCA = New DataColumn("IDIRASPRANCA", GetType(System.Int32), "", MappingType.Element)
			columnIDIRASPRANCA.ExtendedProperties.Add("Vallevan.InternalName", "IDIRASPRANCA")
			Me.Columns.Add(columnIDIRASPRANCA)
			columnMODEL = New DataColumn("MODEL", GetType(System.String), "", MappingType.Element)
			' Values longer than two characters are rejected with ArgumentException.
			columnMODEL.MaxLength = 2
			columnMODEL.ExtendedProperties.Add("Vallevan.InternalName", "MODEL")
			Me.Columns.Add(columnMODEL)
			columnNAPOMENARACUN = New DataColumn("NAPOMENARACUN", GetType(System.String), "", MappingType.Element)
			' The longest text limit in this table; the two text columns below use 200, and
			' several other text columns have no limit.
			columnNAPOMENARACUN.MaxLength = 999
			columnNAPOMENARACUN.ExtendedProperties.Add("Vallevan.InternalName", "NAPOMENARACUN")
			Me.Columns.Add(columnNAPOMENARACUN)
			columnODDATUMA = New DataColumn("ODDATUMA", GetType(System.DateTime), "", MappingType.Element)
			columnODDATUMA.ExtendedProperties.Add("Vallevan.InternalName", "ODDATUMA")
			Me.Columns.Add(columnODDATUMA)
			columnosobamjestobroj = New DataColumn("osobamjestobroj", GetType(System.String), "", MappingType.Element)
			columnosobamjestobroj.MaxLength = 200
			columnosobamjestobroj.ExtendedProperties.Add("Vallevan.InternalName", "osobamjestobroj")
			Me.Columns.Add(columnosobamjestobroj)
			columnPARTNERRACUNIDPARTNER = New DataColumn("PARTNERRACUNIDPARTNER", GetType(System.Int32), "", MappingType.Element)
			columnPARTNERRACUNIDPARTNER.ExtendedProperties.Add("Vallevan.InternalName", "PARTNERRACUNIDPARTNER")
			Me.Columns.Add(columnPARTNERRACUNIDPARTNER)
			columnpoziv = New DataColumn("poziv", GetType(System.String), "", MappingType.Element)
			columnpoziv.MaxLength = 100
			columnpoziv.ExtendedProperties.Add("Vallevan.InternalName", "poziv")
			Me.Columns.Add(columnpoziv)
			columnslovima = New DataColumn("slovima", GetType(System.String), "", MappingType.Element)
			columnslovima.MaxLength = 200
			columnslovima.ExtendedProperties.Add("Vallevan.InternalName", "slovima")
			Me.Columns.Add(columnslovima)
			columnVALUTARACUN = New DataColumn("VALUTARACUN", GetType(System.DateTime), "", MappingType.Element)
			columnVALUTARACUN.ExtendedProperties.Add("Vallevan.InternalName", "VALUTARACUN")
			Me.Columns.Add(columnVALUTARACUN)
			' Account ids are strings with no MaxLength set, so any length is accepted at this
			' level.
			columnIDKONTAPDVIDKONTO = New DataColumn("IDKONTAPDVIDKONTO", GetType(System.String), "", MappingType.Element)
			columnIDKONTAPDVIDKONTO.ExtendedProperties.Add("Vallevan.InternalName", "IDKONTAPDVIDKONTO")
			Me.Columns.Add(columnIDKONTAPDVIDKONTO)
			columnIDKONTAPOTRAZIVANJAIDKONTO = New DataColumn("IDKONTAPOTRAZIVANJAIDKONTO", GetType(System.String), "", MappingType.Element)
			columnIDKONTAPOTRAZIVANJAIDKONTO.ExtendedProperties.Add("Vallevan.InternalName", "IDKONTAPOTRAZIVANJAIDKONTO")
			Me.Columns.Add(columnIDKONTAPOTRAZIVANJAIDKONTO)
			columnIDKONTAPRIHODAIDKONTO = New DataColumn("IDKONTAPRIHODAIDKONTO", GetType(System.String), "", MappingType.Element)
			columnIDKONTAPRIHODAIDKONTO.ExtendedProperties.Add("Vallevan.InternalName", "IDKONTAPRIHODAIDKONTO")
			Me.Columns.Add(columnIDKONTAPRIHODAIDKONTO)
			columnIDMJESTOTROSKA = New DataColumn("IDMJESTOTROSKA", GetType(System.Int32), "", MappingType.Element)
			columnIDMJESTOTROSKA.ExtendedProperties.Add("Vallevan.InternalName", "IDMJESTOTROSKA")
			Me.Columns.Add(columnIDMJESTOTROSKA)
			columnIDORGJED = New DataColumn("IDORGJED", GetType(System.Int32), "", MappingType.Element)
			columnIDORGJED.ExtendedProperties.Add("Vallevan.InternalName", "IDORGJED")
			Me.Columns.Add(columnIDORGJED)
			columnIDTIPIRA = New DataColumn("IDTIPIRA", GetType(System.Int32), "", MappingType.Element)
			columnIDTIPIRA.ExtendedProperties.Add("Vallevan.InternalName", "IDTIPIRA")
			Me.Columns.Add(columnIDTIPIRA)
			columnOPISIRASPRANCA = New DataColumn("OPISIRASPRANCA", GetType(System.String), "", MappingType.Element)
			columnOPISIRASPRANCA.ExtendedProperties.Add("Vallevan.InternalName", "OPISIRASPRANCA")
			Me.Columns.Add(columnOPISIRASPRANCA)
			columnPARTNERRACUNMB = New DataColumn("PARTNERRACUNMB", GetType(System.String), "", MappingType.Element)
			columnPARTNERRACUNMB.ExtendedProperties.Add("Vallevan.InternalName", "PARTNERRACUNMB")
			Me.Columns.Add(columnPARTNERRACUNMB)
			columnPARTNERRACUNmjesto = New DataColumn("PARTNERRACUNmjesto", GetType(System.String), "", MappingType.Element)
			columnPARTNERRACUNmjesto.ExtendedProperties.Add("Vallevan.InternalName", "PARTNERRACUNmjesto")
			Me.Columns.Add(columnPARTNERRACUNmjesto)
			columnPARTNERRACUNNAZIVPARTNER = New DataColumn("PARTNERRACUNNAZIVPARTNER", GetType(System.String), "", MappingType.Element)
			columnPARTNERRACUNNAZIVPARTNER.ExtendedProperties.Add("Vallevan.InternalName", "PARTNERRACUNNAZIVPARTNER")
			Me.Columns.Add(columnPARTNERRACUNNAZIVPARTNER)
			columnPARTNERRACUNOIB = New DataColumn("PARTNERRACUNOIB", GetType(System.String), "", MappingType.Element)
			columnPARTNERRACUNOIB.ExtendedProperties.Add("Vallevan.InternalName", "PARTNERRACUNOIB")
			Me.Columns.Add(columnPARTNERRACUNOIB)
			' Boolean column; a new row leaves it DBNull, not False.
			columnPARTNERRACUNRacunPostom = New DataColumn("PARTNERRACUNRacunPostom", GetType(System.Boolean), "", MappingType.Element)
			columnPARTNERRACUNRacunPostom.ExtendedProperties.Add("Vallevan.InternalName", "PARTNERRACUNRacunPostom")
			Me.Columns.Add(columnPARTNERRACUNRacunPostom)
			columnPARTNERRACUNulica = New DataColumn("PARTNERRACUNulica", GetType(System.String), "", MappingType.Element)
			columnPARTNERRACUNulica.ExtendedProperties.Add("Vallevan.InternalName", "PARTNERRACUNulica")
			Me.Columns.Add(columnPARTNERRACUNulica)
			columnPARTNERRACUNwww = New DataColumn("PARTNERRACUNwww", GetType(System.String), "", MappingType.Element)
			columnPARTNERRACUNwww.ExtendedProperties.Add("Vallevan.InternalName", "PARTNERRACUNwww")
			Me.Columns.Add(columnPARTNERRACUNwww)
			columnPDV = New DataColumn("PDV", GetType(System.Decimal), "", MappingType.Element)
			' With a default of 0D, a new row reads PDV as 0 instead of throwing from the typed
			' getter. It still throws if set explicitly to DBNull.
			columnPDV.DefaultValue = 0D
			columnPDV.ExtendedProperties.Add("Vallevan.InternalName", "PDV")
			Me.Columns.Add(columnPDV)
			columnSTRANAPDVIDSTRANA = New DataColumn("STRANAPDVIDSTRANA", GetType(System.Int32), "", MappingType.Element)
			columnSTRANAPDVIDSTRANA.ExtendedProperties.Add("Vallevan.InternalName", "STRANAPDVIDSTRANA")
			Me.Columns.Add(columnSTRANAPDVIDSTRANA)
			columnSTRANAPOTRAZIVANJEIDSTRANA = New DataColumn("STRANAPOTRAZIVANJEIDSTRANA", GetType(System.Int32), "", MappingType.Element)
			columnSTRANAPOTRAZIVANJEIDSTRANA.ExtendedProperties.Add("Vallevan.InternalName", "STRANAPOTRAZIVANJEIDSTRANA")
			Me.Columns.Add(columnSTRANAPOTRAZIVANJEIDSTRANA)
			columnSTRANAPRIHODIDSTRANA = New DataColumn("STRANAPRIHODIDSTRANA", GetType(System.Int32), "", MappingType.Element)
			columnSTRANAPRIHODIDSTRANA.ExtendedProperties.Add("Vallevan.InternalName", "STRANAPRIHODIDSTRANA")
			Me.Columns.Add(columnSTRANAPRIHODIDSTRANA)
			columnukupaniznos = New DataColumn("ukupaniznos", GetType(System.Decimal), "", MappingType.Element)
			' Same default as PDV, so a row with no value assigned reports a total of 0.
			columnukupaniznos.DefaultValue = 0D
			columnukupaniznos.ExtendedProperties.Add("Vallevan.InternalName", "ukupaniznos")
			Me.Columns.Add(columnukupaniznos)
			' Setting the key adds a unique constraint over the two columns and requires both to
			' be non-null. Lookups such as Rows.Find must pass the values in this order: year text
			' first, then the integer id.
			Me.PrimaryKey = New DataColumn() {columnRACUNGODINA, columnIDRACUN}
			' Stores this table's name under LevelName. The RACUN1 table stores "RACUN1" under the
			' same key.
			Me.ExtendedProperties.Add("LevelName", "RACUN")
		End Sub

		''' <summary>
		''' Called by NewRow and by loading code, so every row stored in this table is a RACUNRow.
		''' The casts in Item and NewRACUNRow depend on this.
		''' </summary>
		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			Return New RACUNRow(builder)
		End Function

		''' <summary>
		''' Tells the base class which row type to use when it builds typed row arrays.
		''' </summary>
		Protected Overrides Function GetRowType() As System.Type
			Return GetType(RACUNRow)
		End Function
	End Class

	''' <summary>
	''' Typed row for RACUN. Each property reads or writes through the table's public column fields.
	''' Getters for nullable columns turn the cast failure caused by DBNull into
	''' StrongTypingException.
	''' </summary>
	Public Class RACUNRow
		Inherits DataRow

		''' <summary>
		''' Cached once in the constructor. Accessors read column fields from this table object, so
		''' they see any rebinding done later by InitVars.
		''' </summary>
		Public tableRACUN As RACUNDataTable

		''' <summary>
		''' DataRowBuilder is supplied only by the table's NewRow machinery, which sets Me.Table
		''' before this cast runs.
		''' </summary>
		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			tableRACUN = CType(Me.Table, RACUNDataTable)
		End Sub

		Public Property RACUNGODINA() As String
			Get
				' No Try here: the column refuses DBNull, so a row that is in the table has a
				' value. On a detached new row not yet given a key, the cast raises a plain
				' InvalidCastException.
				Return CType(Me(Me.tableRACUN.columnRACUNGODINA), String)
			End Get
			Set(ByVal Value As String)
				' On a row in the table, a new value that repeats another row's (RACUNGODINA,
				' IDRACUN) pair throws ConstraintException at once.
				Me(Me.tableRACUN.columnRACUNGODINA) = Value
			End Set
		End Property

		Public Property IDRACUN() As Integer
			Get
				' Same as RACUNGODINA: it is a key column, so an added row never holds DBNull
				' here.
				Return CType(Me(Me.tableRACUN.columnIDRACUN), Integer)
			End Get
			Set(ByVal Value As Integer)
				Me(Me.tableRACUN.columnIDRACUN) = Value
			End Set
		End Property

		Public Property IDIRASPRANCA() As Integer
			Get
				' The Integer cast of DBNull throws InvalidCastException. The Catch turns it into
				' StrongTypingException and keeps the original as the inner exception. Callers
				' should check IsIDIRASPRANCANull first.
				Try
					Return CType(Me(Me.tableRACUN.columnIDIRASPRANCA), Integer)
				Catch e As InvalidCastException
					Throw New StrongTypingException("Cannot get value IDIRASPRANCA because it is DBNull.", e)
				End Try
			End Get
			Set(ByVal Value As Integer)
				Me(Me.tableRACUN.columnIDIRASPRANCA) = Value
			End Set
		End Property

		''' <summary>
		''' Use this before reading IDIRASPRANCA to avoid the exception. It returns True for a new
		''' row until a value is assigned.
		''' </summary>
		Public Function IsIDIRASPRANCANull() As Boolean
			Return Me.IsNull(Me.tableRACUN.columnIDIRASPRANCA)
		End Function

		Public Property PARTNERRACUNIDPARTNER() As Integer
			Get
				Try
					' PARTNERRACUNIDPARTNER has no default, so reading it on a new row before
					' assignment throws StrongTypingException.
					Return CType(Me(Me.tableRACUN.columnPARTNERRACUNIDPARTNER), Integer)
				Catch e As InvalidCastException
					Throw New StrongTypingException("Cannot get value PARTNERRACUNIDPARTNER because it is DBNull.", e)
				End Try
			End Get
			Set(ByVal Value As Integer)
				Me(Me.tableRACUN.columnPARTNERRACUNIDPARTNER) = Value
			End Set
		End Property

		Public Property IDKONTAPDVIDKONTO() As String
			Get
				Try
					' A string column can hold DBNull too; CType of DBNull to String fails, and
					' the Catch reports it as StrongTypingException.
					Return CType(Me(Me.tableRACUN.columnIDKONTAPDVIDKONTO), String)
				Catch e As InvalidCastException
					Throw New StrongTypingException("Cannot get value IDKONTAPDVIDKONTO because it is DBNull.", e)
				End Try
			End Get
			Set(ByVal Value As String)
				Me(Me.tableRACUN.columnIDKONTAPDVIDKONTO) = Value
			End Set
		End Property

		Public Function IsIDKONTAPDVIDKONTONull() As Boolean
			Return Me.IsNull(Me.tableRACUN.columnIDKONTAPDVIDKONTO)
		End Function

		''' <summary>
		''' Writes DBNull, which makes the getter throw and IsIDKONTAPDVIDKONTONull return True.
		''' This is the only way to clear a value through the typed row.
		''' </summary>
		Public Sub SetIDKONTAPDVIDKONTONull()
			Me(Me.tableRACUN.columnIDKONTAPDVIDKONTO) = Convert.DBNull
		End Sub

		Public Property IDKONTAPOTRAZIVANJAIDKONTO() As String
			Get
				Try
					' The same guard pattern as IDKONTAPDVIDKONTO, for the second account id
					' column.
					Return CType(Me(Me.tableRACUN.columnIDKONTAPOTRAZIVANJAIDKONTO), String)
				Catch e As InvalidCastException
					Throw New StrongTypingException("Cannot get value IDKONTAPOTRAZIVANJAIDKONTO because it is DBNull.", e)
				End Try
			End Get
			Set(ByVal Value As String)
				Me(Me.tableRACUN.columnIDKONTAPOTRAZIVANJAIDKONTO) = Value
			End Set
		End Property

		Public Function IsIDKONTAPOTRAZIVANJAIDKONTONull() As Boolean
			Return Me.IsNull(Me.tableRACUN.columnIDKONTAPOTRAZIVANJAIDKONTO)
		End Function

		Public Sub SetIDKONTAPOTRAZIVANJAIDKONTONull()
			Me(Me.tableRACUN.columnIDKONTAPOTRAZIVANJAIDKONTO) = Convert.DBNull
		End Sub

		Public Property IDKONTAPRIHODAIDKONTO() As String
			Get
				Try
					' The same guard pattern, for the third account id column.
					Return CType(Me(Me.tableRACUN.columnIDKONTAPRIHODAIDKONTO), String)
				Catch e As InvalidCastException
					Throw New StrongTypingException("Cannot get value IDKONTAPRIHODAIDKONTO because it is DBNull.", e)
				End Try
			End Get
			Set(ByVal Value As String)
				Me(Me.tableRACUN.columnIDKONTAPRIHODAIDKONTO) = Value
			End Set
		End Property

		Public Function IsIDKONTAPRIHODAIDKONTONull() As Boolean
			Return Me.IsNull(Me.tableRACUN.columnIDKONTAPRIHODAIDKONTO)
		End Function

		Public Sub SetIDKONTAPRIHODAIDKONTONull()
			Me(Me.tableRACUN.columnIDKONTAPRIHODAIDKONTO) = Convert.DBNull
		End Sub

		Public Property IDMJESTOTROSKA() As Integer
			Get
				Try
					' Integer columns like this one throw StrongTypingException on DBNull.
					' IsIDMJESTOTROSKANull and SetIDMJESTOTROSKANull read and clear the null
					' state.
					Return CType(Me(Me.tableRACUN.columnIDMJESTOTROSKA), Integer)
				Catch e As InvalidCastException
					Throw New StrongTypingException("Cannot get value IDMJESTOTROSKA because it is DBNull.", e)
				End Try
			End Get
			Set(ByVal Value As Integer)
				Me(Me.tableRACUN.columnIDMJESTOTROSKA) = Value
			End Set
		End Property

		Public Function IsIDMJESTOTROSKANull() As Boolean
			Return Me.IsNull(Me.tableRACUN.columnIDMJESTOTROSKA)
		End Function

		Public Sub SetIDMJESTOTROSKANull()
			Me(Me.tableRACUN.columnIDMJESTOTROSKA) = Convert.DBNull
		End Sub

		Public Property IDORGJED() As Integer
			Get
				Try
					' The same DBNull guard as IDMJESTOTROSKA.
					Return CType(Me(Me.tableRACUN.columnIDORGJED), Integer)
				Catch e As InvalidCastException
					Throw New StrongTypingException("Cannot get value IDORGJED because it is DBNull.", e)
				End Try
			End Get
			Set(ByVal Value As Integer)
				Me(Me.tableRACUN.columnIDORGJED) = Value
			End Set
		End Property

		Public Function IsIDORGJEDNull() As Boolean
			Return Me.IsNull(Me.tableRACUN.columnIDORGJED)
		End Function

		Public Sub SetIDORGJEDNull()
			Me(Me.tableRACUN.columnIDORGJED) = Convert.DBNull
		End Sub

		Public Property IDTIPIRA() As Integer
			Get
				Try
					' The same DBNull guard as IDMJESTOTROSKA.
					Return CType(Me(Me.tableRACUN.columnIDTIPIRA), Integer)
				Catch e As InvalidCastException
					Throw New StrongTypingException("Cannot get value IDTIPIRA because it is DBNull.", e)
				End Try
			End Get
			Set(ByVal Value As Integer)
				Me(Me.tableRACUN.columnIDTIPIRA) = Value
			End Set
		End Property

		Public Function IsIDTIPIRANull() As Boolean
			Return Me.IsNull(Me.tableRACUN.columnIDTIPIRA)
		End Function

		Public Sub SetIDTIPIRANull()
			Me(Me.tableRACUN.columnIDTIPIRA) = Convert.DBNull
		End Sub

		''' <summary>
		''' OPISIRASPRANCA is a String column. After this returns False, read its value with
		''' row(tableRACUN.OPISIRASPRANCAColumn) and cast it.
		''' </summary>
		Public Function IsOPISIRASPRANCANull() As Boolean
			Return Me.IsNull(Me.tableRACUN.columnOPISIRASPRANCA)
		End Function

		Public Sub SetOPISIRASPRANCANull()
			Me(Me.tableRACUN.columnOPISIRASPRANCA) = Convert.DBNull
		End Sub

		Public Property PDV() As Decimal
			Get
				Try
					' Because the column defaults to 0D, this throws only if PDV was set to DBNull
					' through the row indexer or by loaded data.
					Return CType(Me(Me.tableRACUN.columnPDV), Decimal)
				Catch e As InvalidCastException
					Throw New StrongTypingException("Cannot get value PDV because it is DBNull.", e)
				End Try
			End Get
			Set(ByVal Value As Decimal)
				Me(Me.tableRACUN.columnPDV) = Value
			End Set
		End Property

		Public Property STRANAPDVIDSTRANA() As Integer
			Get
				Try
					' STRANAPDVIDSTRANA, STRANAPOTRAZIVANJEIDSTRANA and STRANAPRIHODIDSTRANA are
					' nullable Int32 columns. Each has a throwing getter plus Is...Null and
					' Set...Null helpers.
					Return CType(Me(Me.tableRACUN.columnSTRANAPDVIDSTRANA), Integer)
				Catch e As InvalidCastException
					Throw New StrongTypingException("Cannot get value STRANAPDVIDSTRANA because it is DBNull.", e)
				End Try
			End Get
			Set(ByVal Value As Integer)
				Me(Me.tableRACUN.columnSTRANAPDVIDSTRANA) = Value
			End Set
		End Property

		Public Function IsSTRANAPDVIDSTRANANull() As Boolean
			Return Me.IsNull(Me.tableRACUN.columnSTRANAPDVIDSTRANA)
		End Function

		Public Sub SetSTRANAPDVIDSTRANANull()
			Me(Me.tableRACUN.columnSTRANAPDVIDSTRANA) = Convert.DBNull
		End Sub

		Public Property STRANAPOTRAZIVANJEIDSTRANA() As Integer
			Get
				Try
					Return CType(Me(Me.tableRACUN.columnSTRANAPOTRAZIVANJEIDSTRANA), Integer)
				Catch e As InvalidCastException
					Throw New StrongTypingException("Cannot get value STRANAPOTRAZIVANJEIDSTRANA because it is DBNull.", e)
				End Try
			End Get
			Set(ByVal Value As Integer)
				Me(Me.tableRACUN.columnSTRANAPOTRAZIVANJEIDSTRANA) = Value
			End Set
		End Property

		Public Function IsSTRANAPOTRAZIVANJEIDSTRANANull() As Boolean
			Return Me.IsNull(Me.tableRACUN.columnSTRANAPOTRAZIVANJEIDSTRANA)
		End Function

		Public Sub SetSTRANAPOTRAZIVANJEIDSTRANANull()
			Me(Me.tableRACUN.columnSTRANAPOTRAZIVANJEIDSTRANA) = Convert.DBNull
		End Sub

		Public Property STRANAPRIHODIDSTRANA() As Integer
			Get
				Try
					Return CType(Me(Me.tableRACUN.columnSTRANAPRIHODIDSTRANA), Integer)
				Catch e As InvalidCastException
					Throw New StrongTypingException("Cannot get value STRANAPRIHODIDSTRANA because it is DBNull.", e)
				End Try
			End Get
			Set(ByVal Value As Integer)
				Me(Me.tableRACUN.columnSTRANAPRIHODIDSTRANA) = Value
			End Set
		End Property

		Public Function IsSTRANAPRIHODIDSTRANANull() As Boolean
			Return Me.IsNull(Me.tableRACUN.columnSTRANAPRIHODIDSTRANA)
		End Function

		Public Sub SetSTRANAPRIHODIDSTRANANull()
			Me(Me.tableRACUN.columnSTRANAPRIHODIDSTRANA) = Convert.DBNull
		End Sub

		Public Property ukupaniznos() As Decimal
			Get
				Try
					' ukupaniznos defaults to 0D, so a new row reads 0. A row loaded with DBNull
					' in this column makes the getter throw.
					Return CType(Me(Me.tableRACUN.columnukupaniznos), Decimal)
				Catch e As InvalidCastException
					Throw New StrongTypingException("Cannot get value ukupaniznos because it is DBNull.", e)
				End Try
			End Get
			Set(ByVal Value As Decimal)
				Me(Me.tableRACUN.columnukupaniznos) = Value
			End Set
		End Property
	End Class

	''' <summary>
	''' Typed table for invoice lines. Each row is keyed by the parent's RACUNGODINA and IDRACUN
	''' plus idstavkaracuna, and is linked to its RACUN row by the data set's relation. It follows
	''' the same InitClass and InitVars split as RACUNDataTable.
	''' </summary>
	<Serializable()> Public Class RACUN1DataTable
		Inherits DataTable
		Implements IEnumerable

		''' <summary>
		''' Public column fields that RACUN1Row reads and writes. InitVars must rebind them after a
		''' clone or deserialization.
		''' </summary>
		Public columnRACUNGODINA As DataColumn
		Public columnIDRACUN As DataColumn
		Public columnidstavkaracuna As DataColumn
		Public columncijenaproizvoda As DataColumn
		Public columnIDPROIZVOD As DataColumn
		Public columnKOLICINAPROIZVODA As DataColumn
		Public columnnabavnaproizvoda As DataColumn
		Public columnrabat As DataColumn
		Public columnTKOJEODRADIOIDDJELATNIK As DataColumn
		Public columnCIJENA As DataColumn
		Public columniznos As DataColumn
		Public columnNABAVNA As DataColumn
		Public columnNAZIVPROIZVOD As DataColumn
		Public columnnetto As DataColumn
		Public columnpdvstavke As DataColumn
		Public columnrabatiznos As DataColumn
		Public columnSTOPA As DataColumn
		Public columnTKOJEODRADIOADRESA As DataColumn
		Public columnTKOJEODRADIOIME As DataColumn
		Public columnTKOJEODRADIOMOBITEL As DataColumn

		''' <summary>
		''' The table name "RACUN1" must match the name that RACUNDataSet.InitVars looks up.
		''' </summary>
		Friend Sub New()
			MyBase.New("RACUN1")
			InitClass()
		End Sub

		''' <summary>
		''' Restores the serialized columns and rebinds the fields. InitClass is skipped so that no
		''' column is added twice.
		''' </summary>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
			InitVars()
		End Sub

		''' <summary>
		''' Returns the cached STOPA column. Other columns are reachable through the public fields.
		''' </summary>
		Public ReadOnly Property STOPAColumn() As DataColumn
			Get
				Return columnSTOPA
			End Get
		End Property

		''' <summary>
		''' Valid indexes run from 0 to Rows.Count - 1; anything else throws
		''' IndexOutOfRangeException.
		''' </summary>
		Public Default ReadOnly Property Item(ByVal index As Integer) As RACUN1Row
			Get
				Return CType(Me.Rows(index), RACUN1Row)
			End Get
		End Property

		''' <summary>
		''' Adding checks the three-part key. With the lines ("0001", 7, 1) and ("0001", 7, 2)
		''' present, another ("0001", 7, 1) throws ConstraintException, while ("0002", 7, 1) is
		''' accepted as a line of a different invoice. No check is made that the parent RACUN row
		''' exists.
		''' </summary>
		Public Sub AddRACUN1Row(ByVal row As RACUN1Row)
			Me.Rows.Add(row)
		End Sub

		''' <summary>
		''' The new row is detached. Its iznos, netto, pdvstavke and rabatiznos read 0, and its
		''' other non-key columns are DBNull.
		''' </summary>
		Public Function NewRACUN1Row() As RACUN1Row
			Return CType(Me.NewRow, RACUN1Row)
		End Function

		''' <summary>
		''' Yields the rows of Rows in order, typed as Object; each is a RACUN1Row.
		''' </summary>
		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			Return Me.Rows.GetEnumerator()
		End Function

		''' <summary>
		''' As in RACUNDataTable, the column fields must be rebound to the clone's own columns
		''' before it is used.
		''' </summary>
		Public Overrides Function Clone() As DataTable
			Dim cln As RACUN1DataTable = CType(MyBase.Clone, RACUN1DataTable)
			cln.InitVars()
			Return cln
		End Function

		''' <summary>
		''' Lets the base clone and copy logic produce a RACUN1DataTable rather than a plain
		''' DataTable.
		''' </summary>
		Protected Overrides Function CreateInstance() As DataTable
			Return New RACUN1DataTable()
		End Function

		''' <summary>
		''' Looks up each column by name. Every column name used in InitClass must appear here
		''' unchanged, or its field stays Nothing.
		''' </summary>
		Friend Sub InitVars()
			columnRACUNGODINA = Columns("RACUNGODINA")
			columnIDRACUN = Columns("IDRACUN")
			columnidstavkaracuna = Columns("idstavkaracuna")
			columncijenaproizvoda = Columns("cijenaproizvoda")
			columnIDPROIZVOD = Columns("IDPROIZVOD")
			columnKOLICINAPROIZVODA = Columns("KOLICINAPROIZVODA")
			columnnabavnaproizvoda = Columns("nabavnaproizvoda")
			columnrabat = Columns("rabat")
			columnTKOJEODRADIOIDDJELATNIK = Columns("TKOJEODRADIOIDDJELATNIK")
			columnCIJENA = Columns("CIJENA")
			columniznos = Columns("iznos")
			columnNABAVNA = Columns("NABAVNA")
			columnNAZIVPROIZVOD = Columns("NAZIVPROIZVOD")
			columnnetto = Columns("netto")
			columnpdvstavke = Columns("pdvstavke")
			columnrabatiznos = Columns("rabatiznos")
			columnSTOPA = Columns("STOPA")
			columnTKOJEODRADIOADRESA = Columns("TKOJEODRADIOADRESA")
			columnTKOJEODRADIOIME = Columns("TKOJEODRADIOIME")
			columnTKOJEODRADIOMOBITEL = Columns("TKOJEODRADIOMOBITEL")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to, and
		''' the amounts worked out from a row's values, are filled by the adapter when it reads a row.
		''' </summary>
		Private Sub InitClass()
			' RACUNGODINA and IDRACUN repeat the parent's key with the same types and limits; the
			' relation requires them to match pairwise.
			columnRACUNGODINA = New DataColumn("RACUNGODINA", GetType(System.String), "", MappingType.Element)
			columnRACUNGODINA.AllowDBNull = False
			columnRACUNGODINA.MaxLength = 4
			columnRACUNGODINA.ExtendedProperties.Add("Vallevan.InternalName", "RACUNGODINA")
			Me.Columns.Add(columnRACUNGODINA)
			columnIDRACUN = New DataColumn("IDRACUN", GetType(System.Int32), "", MappingType.Element)
			columnIDRACUN.AllowDBNull = False
			columnIDRACUN.ExtendedProperties.Add("Vallevan.InternalName", "IDRACUN")
			Me.Columns.Add(columnIDRACUN)
			columnidstavkaracuna = New DataColumn("idstavkaracuna", GetType(System.Int32), "", MappingType.Element)
			' The line number is the third key column, so it must be set before the row is added.
			' It only has to be unique within one invoice key.
			columnidstavkaracuna.AllowDBNull = False
			columnidstavkaracuna.ExtendedProperties.Add("Vallevan.InternalName", "idstavkaracuna")
			Me.Columns.Add(columnidstavkaracuna)
			' Unit price and related amounts have no default, so their typed getters throw until a
			' value is set.
			columncijenaproizvoda = New DataColumn("cijenaproizvoda", GetType(System.Decimal), "", MappingType.Element)
			columncijenaproizvoda.ExtendedProperties.Add("Vallevan.InternalName", "cijenaproizvoda")
			Me.Columns.Add(columncijenaproizvoda)
			columnIDPROIZVOD = New DataColumn("IDPROIZVOD", GetType(System.Int32), "", MappingType.Element)
			columnIDPROIZVOD.ExtendedProperties.Add("Vallevan.InternalName", "IDPROIZVOD")
			Me.Columns.Add(columnIDPROIZVOD)
			' Quantity is Decimal, so fractional quantities are accepted.
			columnKOLICINAPROIZVODA = New DataColumn("KOLICINAPROIZVODA", GetType(System.Decimal), "", MappingType.Element)
			columnKOLICINAPROIZVODA.ExtendedProperties.Add("Vallevan.InternalName", "KOLICINAPROIZVODA")
			Me.Columns.Add(columnKOLICINAPROIZVODA)
			columnnabavnaproizvoda = New DataColumn("nabavnaproizvoda", GetType(System.Decimal), "", MappingType.Element)
			columnnabavnaproizvoda.ExtendedProperties.Add("Vallevan.InternalName", "nabavnaproizvoda")
			Me.Columns.Add(columnnabavnaproizvoda)
			columnrabat = New DataColumn("rabat", GetType(System.Decimal), "", MappingType.Element)
			columnrabat.ExtendedProperties.Add("Vallevan.InternalName", "rabat")
			Me.Columns.Add(columnrabat)
			columnTKOJEODRADIOIDDJELATNIK = New DataColumn("TKOJEODRADIOIDDJELATNIK", GetType(System.Int32), "", MappingType.Element)
			columnTKOJEODRADIOIDDJELATNIK.ExtendedProperties.Add("Vallevan.InternalName", "TKOJEODRADIOIDDJELATNIK")
			Me.Columns.Add(columnTKOJEODRADIOIDDJELATNIK)
			columnCIJENA = New DataColumn("CIJENA", GetType(System.Decimal), "", MappingType.Element)
			columnCIJENA.ExtendedProperties.Add("Vallevan.InternalName", "CIJENA")
			Me.Columns.Add(columnCIJENA)
			columniznos = New DataColumn("iznos", GetType(System.Decimal), "", MappingType.Element)
			' iznos, netto, pdvstavke and rabatiznos default to 0D, so a new line reads 0 for
			' these amounts rather than throwing.
			columniznos.DefaultValue = 0D
			columniznos.ExtendedProperties.Add("Vallevan.InternalName", "iznos")
			Me.Columns.Add(columniznos)
			columnNABAVNA = New DataColumn("NABAVNA", GetType(System.Decimal), "", MappingType.Element)
			columnNABAVNA.ExtendedProperties.Add("Vallevan.InternalName", "NABAVNA")
			Me.Columns.Add(columnNABAVNA)
			columnNAZIVPROIZVOD = New DataColumn("NAZIVPROIZVOD", GetType(System.String), "", MappingType.Element)
			columnNAZIVPROIZVOD.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVPROIZVOD")
			Me.Columns.Add(columnNAZIVPROIZVOD)
			columnnetto = New DataColumn("netto", GetType(System.Decimal), "", MappingType.Element)
			columnnetto.DefaultValue = 0D
			columnnetto.ExtendedProperties.Add("Vallevan.InternalName", "netto")
			Me.Columns.Add(columnnetto)
			columnpdvstavke = New DataColumn("pdvstavke", GetType(System.Decimal), "", MappingType.Element)
			columnpdvstavke.DefaultValue = 0D
			columnpdvstavke.ExtendedProperties.Add("Vallevan.InternalName", "pdvstavke")
			Me.Columns.Add(columnpdvstavke)
			columnrabatiznos = New DataColumn("rabatiznos", GetType(System.Decimal), "", MappingType.Element)
			columnrabatiznos.DefaultValue = 0D
			columnrabatiznos.ExtendedProperties.Add("Vallevan.InternalName", "rabatiznos")
			Me.Columns.Add(columnrabatiznos)
			' STOPA has no default and can be cleared with SetSTOPANull; read IsSTOPANull before
			' using it.
			columnSTOPA = New DataColumn("STOPA", GetType(System.Decimal), "", MappingType.Element)
			columnSTOPA.ExtendedProperties.Add("Vallevan.InternalName", "STOPA")
			Me.Columns.Add(columnSTOPA)
			columnTKOJEODRADIOADRESA = New DataColumn("TKOJEODRADIOADRESA", GetType(System.String), "", MappingType.Element)
			columnTKOJEODRADIOADRESA.ExtendedProperties.Add("Vallevan.InternalName", "TKOJEODRADIOADRESA")
			Me.Columns.Add(columnTKOJEODRADIOADRESA)
			columnTKOJEODRADIOIME = New DataColumn("TKOJEODRADIOIME", GetType(System.String), "", MappingType.Element)
			columnTKOJEODRADIOIME.ExtendedProperties.Add("Vallevan.InternalName", "TKOJEODRADIOIME")
			Me.Columns.Add(columnTKOJEODRADIOIME)
			columnTKOJEODRADIOMOBITEL = New DataColumn("TKOJEODRADIOMOBITEL", GetType(System.String), "", MappingType.Element)
			columnTKOJEODRADIOMOBITEL.ExtendedProperties.Add("Vallevan.InternalName", "TKOJEODRADIOMOBITEL")
			Me.Columns.Add(columnTKOJEODRADIOMOBITEL)
			' The three-part key adds a unique constraint and makes all three columns non-null.
			' Rows.Find takes year text, invoice id and line id, in that order.
			Me.PrimaryKey = New DataColumn() {columnRACUNGODINA, columnIDRACUN, columnidstavkaracuna}
			' Stores this table's name under the same LevelName key that RACUN uses.
			Me.ExtendedProperties.Add("LevelName", "RACUN1")
		End Sub

		''' <summary>
		''' Ensures that rows created for this table are RACUN1Row, which the casts in Item and
		''' NewRACUN1Row depend on.
		''' </summary>
		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			Return New RACUN1Row(builder)
		End Function

		''' <summary>
		''' Tells the base class which row type to use for typed row arrays.
		''' </summary>
		Protected Overrides Function GetRowType() As System.Type
			Return GetType(RACUN1Row)
		End Function
	End Class

	''' <summary>
	''' Typed row for invoice lines. Accessors go through the table's column fields, and getters for
	''' nullable columns throw StrongTypingException on DBNull.
	''' </summary>
	Public Class RACUN1Row
		Inherits DataRow

		''' <summary>
		''' Set once from Me.Table in the constructor, so accessors always use the table this row
		''' was created for.
		''' </summary>
		Public tableRACUN1 As RACUN1DataTable

		''' <summary>
		''' Only the table's row machinery supplies the builder, so Me.Table is already a
		''' RACUN1DataTable here.
		''' </summary>
		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			tableRACUN1 = CType(Me.Table, RACUN1DataTable)
		End Sub

		Public Property RACUNGODINA() As String
			Get
				' A key column, so a row in the table holds a value here. A detached row not yet
				' given a key makes this cast fail.
				Return CType(Me(Me.tableRACUN1.columnRACUNGODINA), String)
			End Get
			Set(ByVal Value As String)
				Me(Me.tableRACUN1.columnRACUNGODINA) = Value
			End Set
		End Property

		Public Property IDRACUN() As Integer
			Get
				' Like RACUNGODINA, the relation uses this value to find the parent invoice row.
				Return CType(Me(Me.tableRACUN1.columnIDRACUN), Integer)
			End Get
			Set(ByVal Value As Integer)
				Me(Me.tableRACUN1.columnIDRACUN) = Value
			End Set
		End Property

		Public Property cijenaproizvoda() As Decimal
			Get
				Try
					' cijenaproizvoda has no default, so reading it on a new line throws
					' StrongTypingException until a price is set.
					Return CType(Me(Me.tableRACUN1.columncijenaproizvoda), Decimal)
				Catch e As InvalidCastException
					Throw New StrongTypingException("Cannot get value cijenaproizvoda because it is DBNull.", e)
				End Try
			End Get
			Set(ByVal Value As Decimal)
				Me(Me.tableRACUN1.columncijenaproizvoda) = Value
			End Set
		End Property

		Public Property IDPROIZVOD() As Integer
			Get
				Try
					Return CType(Me(Me.tableRACUN1.columnIDPROIZVOD), Integer)
				Catch e As InvalidCastException
					Throw New StrongTypingException("Cannot get value IDPROIZVOD because it is DBNull.", e)
				End Try
			End Get
			Set(ByVal Value As Integer)
				Me(Me.tableRACUN1.columnIDPROIZVOD) = Value
			End Set
		End Property

		Public Property KOLICINAPROIZVODA() As Decimal
			Get
				Try
					' KOLICINAPROIZVODA is DBNull on a new line, and this cast fails until a
					' quantity is assigned.
					Return CType(Me(Me.tableRACUN1.columnKOLICINAPROIZVODA), Decimal)
				Catch e As InvalidCastException
					Throw New StrongTypingException("Cannot get value KOLICINAPROIZVODA because it is DBNull.", e)
				End Try
			End Get
			Set(ByVal Value As Decimal)
				Me(Me.tableRACUN1.columnKOLICINAPROIZVODA) = Value
			End Set
		End Property

		Public Property rabat() As Decimal
			Get
				Try
					' rabat has no default; the getter throws on DBNull just like the price and
					' quantity getters.
					Return CType(Me(Me.tableRACUN1.columnrabat), Decimal)
				Catch e As InvalidCastException
					Throw New StrongTypingException("Cannot get value rabat because it is DBNull.", e)
				End Try
			End Get
			Set(ByVal Value As Decimal)
				Me(Me.tableRACUN1.columnrabat) = Value
			End Set
		End Property

		Public Property TKOJEODRADIOIDDJELATNIK() As Integer
			Get
				Try
					Return CType(Me(Me.tableRACUN1.columnTKOJEODRADIOIDDJELATNIK), Integer)
				Catch e As InvalidCastException
					Throw New StrongTypingException("Cannot get value TKOJEODRADIOIDDJELATNIK because it is DBNull.", e)
				End Try
			End Get
			Set(ByVal Value As Integer)
				Me(Me.tableRACUN1.columnTKOJEODRADIOIDDJELATNIK) = Value
			End Set
		End Property

		''' <summary>
		''' Check this before reading TKOJEODRADIOIDDJELATNIK; a new line returns True until a value
		''' is set.
		''' </summary>
		Public Function IsTKOJEODRADIOIDDJELATNIKNull() As Boolean
			Return Me.IsNull(Me.tableRACUN1.columnTKOJEODRADIOIDDJELATNIK)
		End Function

		Public Property iznos() As Decimal
			Get
				Try
					' Defaults to 0D, so this throws only when the column was explicitly set to
					' DBNull or was loaded that way.
					Return CType(Me(Me.tableRACUN1.columniznos), Decimal)
				Catch e As InvalidCastException
					Throw New StrongTypingException("Cannot get value iznos because it is DBNull.", e)
				End Try
			End Get
			Set(ByVal Value As Decimal)
				Me(Me.tableRACUN1.columniznos) = Value
			End Set
		End Property

		Public Property netto() As Decimal
			Get
				Try
					Return CType(Me(Me.tableRACUN1.columnnetto), Decimal)
				Catch e As InvalidCastException
					Throw New StrongTypingException("Cannot get value netto because it is DBNull.", e)
				End Try
			End Get
			Set(ByVal Value As Decimal)
				Me(Me.tableRACUN1.columnnetto) = Value
			End Set
		End Property

		Public Property pdvstavke() As Decimal
			Get
				Try
					Return CType(Me(Me.tableRACUN1.columnpdvstavke), Decimal)
				Catch e As InvalidCastException
					Throw New StrongTypingException("Cannot get value pdvstavke because it is DBNull.", e)
				End Try
			End Get
			Set(ByVal Value As Decimal)
				Me(Me.tableRACUN1.columnpdvstavke) = Value
			End Set
		End Property

		Public Property rabatiznos() As Decimal
			Get
				Try
					Return CType(Me(Me.tableRACUN1.columnrabatiznos), Decimal)
				Catch e As InvalidCastException
					Throw New StrongTypingException("Cannot get value rabatiznos because it is DBNull.", e)
				End Try
			End Get
			Set(ByVal Value As Decimal)
				Me(Me.tableRACUN1.columnrabatiznos) = Value
			End Set
		End Property

		Public Property STOPA() As Decimal
			Get
				Try
					' STOPA starts as DBNull. Reading it before assignment, or after SetSTOPANull,
					' throws StrongTypingException.
					Return CType(Me(Me.tableRACUN1.columnSTOPA), Decimal)
				Catch e As InvalidCastException
					Throw New StrongTypingException("Cannot get value STOPA because it is DBNull.", e)
				End Try
			End Get
			Set(ByVal Value As Decimal)
				Me(Me.tableRACUN1.columnSTOPA) = Value
			End Set
		End Property

		Public Function IsSTOPANull() As Boolean
			Return Me.IsNull(Me.tableRACUN1.columnSTOPA)
		End Function

		''' <summary>
		''' Writes DBNull so that IsSTOPANull returns True and the STOPA getter throws until a new
		''' value is set.
		''' </summary>
		Public Sub SetSTOPANull()
			Me(Me.tableRACUN1.columnSTOPA) = Convert.DBNull
		End Sub
	End Class
End Class
