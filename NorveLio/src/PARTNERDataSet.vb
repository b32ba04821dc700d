''' <summary>
''' Typed data set of Partneri (PARTNER): the table PARTNER, the table PARTNER1; each PARTNER1 row holds the lines of one PARTNER row.
''' </summary>
<Serializable(), System.ComponentModel.DesignerAttribute("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class PARTNERDataSet
	Inherits DataSet

	''' <summary>
	''' Set by InitClass and rebound by InitVars after Clone. It is a public field, so assigning it
	''' elsewhere would leave PARTNER pointing at a table other than the one in Tables.
	''' </summary>
	Public tablePARTNER As PARTNERDataTable
	Public tablePARTNER1 As PARTNER1DataTable

	''' <summary>
	''' Content makes the designer serialize the table's contents rather than the reference to it.
	''' </summary>
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property PARTNER() As PARTNERDataTable
		Get
			' Returns the cached field rather than looking in Tables, so it only stays in step
			' with the set while InitVars keeps it current.
			Return Me.tablePARTNER
		End Get
	End Property

	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property PARTNER1() As PARTNER1DataTable
		Get
			Return Me.tablePARTNER1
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
		' DataSetName and Namespace name the root element and namespace when the set is written to
		' or read from XML.
		Me.DataSetName = "PARTNERDataSet"
		Me.Namespace = "http://www.tempuri.org/PARTNER"
		' Both tables must be in Tables before the PARTNER_PARTNER1 relation is added, because
		' Relations.Add rejects columns from tables outside this set.
		tablePARTNER = New PARTNERDataTable()
		Me.Tables.Add(tablePARTNER)
		tablePARTNER1 = New PARTNER1DataTable()
		Me.Tables.Add(tablePARTNER1)
		' No constraint is made, so lines may be loaded before or without their PARTNER row.
		Me.Relations.Add(New DataRelation("PARTNER_PARTNER1", New DataColumn() {tablePARTNER.Columns("IDPARTNER")}, New DataColumn() {tablePARTNER1.Columns("IDPARTNER")}, False))
		' These string entries are metadata for other code to read. This set itself never reads
		' them back.
		Me.ExtendedProperties.Add("DataAdapterName", "PARTNERDataAdapter")
		Me.ExtendedProperties.Add("DataSetName", "PARTNERDataSet")
		Me.ExtendedProperties.Add("DataAdapterInterfaceName", "IPARTNERDataAdapter")
		Me.ExtendedProperties.Add("ObjectName", "PARTNER")
		Me.ExtendedProperties.Add("ObjectDescription", "Partneri")
		Me.ExtendedProperties.Add("NameSpace", "NorveLio")
		Me.ExtendedProperties.Add("DataChangeFrequency", "HardlyEver")
		Me.ExtendedProperties.Add("CachePriority", "Medium")
	End Sub

	''' <summary>
	''' The base clone builds the tables anew, so the table fields are bound again to the clone's own
	''' tables.
	''' </summary>
	Public Overrides Function Clone() As DataSet
		Dim cln As PARTNERDataSet = CType(MyBase.Clone, PARTNERDataSet)
		' Without this, the clone's PARTNER and PARTNER1 properties would still return this
		' instance's tables.
		cln.InitVars()
		Return cln
	End Function

	''' <summary>
	''' Tables are found by their names "PARTNER" and "PARTNER1", so renaming a table's TableName
	''' leaves the matching field Nothing. A table of another type under that name makes the CType
	''' throw InvalidCastException.
	''' </summary>
	Friend Sub InitVars()
		Me.tablePARTNER = CType(Me.Tables("PARTNER"), PARTNERDataTable)
		' When no table has the name, the field stays Nothing and the table-level rebinding is
		' skipped rather than failing.
		If Not (Me.tablePARTNER Is Nothing) Then Me.tablePARTNER.InitVars()
		Me.tablePARTNER1 = CType(Me.Tables("PARTNER1"), PARTNER1DataTable)
		If Not (Me.tablePARTNER1 Is Nothing) Then Me.tablePARTNER1.InitVars()
	End Sub

	''' <summary>
	''' Typed table of partners, one row per IDPARTNER. Rows are created through NewRowFromBuilder
	''' as PARTNERRow, which is what makes the casts in Item and NewPARTNERRow succeed.
	''' </summary>
	<Serializable()> Public Class PARTNERDataTable
		Inherits DataTable
		Implements IEnumerable

		''' <summary>
		''' Column fields are read by PARTNERRow's properties, so they must point at this table's
		''' own columns. InitClass sets them on construction and InitVars resets them by name after
		''' cloning or deserializing.
		''' </summary>
		Public columnIDPARTNER As DataColumn
		Public columnIDTIPPARTNERA As DataColumn
		Public columnkontaktosobapartnera As DataColumn
		Public columnMB As DataColumn
		Public columnNAZIVPARTNER As DataColumn
		Public columnOIB As DataColumn
		Public columnpartnerfax As DataColumn
		Public columnpartnermjesto As DataColumn
		Public columnpartnernapomena As DataColumn
		Public columnpartnertel As DataColumn
		Public columnpartnerulica As DataColumn
		Public columnpartnerwww As DataColumn
		Public columnpartnerziro1 As DataColumn
		Public columnpartnerziro2 As DataColumn
		Public columnRacunPostom As DataColumn
		Public columnzakonskipredstavnikpartnera As DataColumn
		Public columnNAZIVTIPPARTNERA As DataColumn

		Friend Sub New()
			MyBase.New("PARTNER")
			InitClass()
		End Sub

		''' <summary>
		''' The base restores the columns from the stream, so only InitVars runs here. Running
		''' InitClass as well would add every column a second time and fail on the duplicate names.
		''' </summary>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
			InitVars()
		End Sub

		Public ReadOnly Property IDPARTNERColumn() As DataColumn
			Get
				Return columnIDPARTNER
			End Get
		End Property

		Public ReadOnly Property NAZIVPARTNERColumn() As DataColumn
			Get
				Return columnNAZIVPARTNER
			End Get
		End Property

		''' <summary>
		''' Indexes Rows directly, so an out-of-range index throws from the row collection.
		''' </summary>
		Public Default ReadOnly Property Item(ByVal index As Integer) As PARTNERRow
			Get
				Return CType(Me.Rows(index), PARTNERRow)
			End Get
		End Property

		''' <summary>
		''' Rows.Add enforces the primary key. A second row with the same IDPARTNER throws
		''' ConstraintException, and a row whose IDPARTNER is still DBNull is refused.
		''' </summary>
		Public Sub AddPARTNERRow(ByVal row As PARTNERRow)
			Me.Rows.Add(row)
		End Sub

		''' <summary>
		''' The row is detached until passed to AddPARTNERRow. Its columns hold DBNull until set, so
		''' its IDPARTNER getter throws before a value is assigned.
		''' </summary>
		Public Function NewPARTNERRow() As PARTNERRow
			Return CType(Me.NewRow, PARTNERRow)
		End Function

		''' <summary>
		''' Enumerates Rows, including rows marked Deleted that stay until AcceptChanges. Reading a
		''' field of such a row throws DeletedRowInaccessibleException.
		''' </summary>
		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			Return Me.Rows.GetEnumerator()
		End Function

		Public Overrides Function Clone() As DataTable
			Dim cln As PARTNERDataTable = CType(MyBase.Clone, PARTNERDataTable)
			' Rebinds the column fields by name so rows of the clone read the clone's columns and
			' not this table's.
			cln.InitVars()
			Return cln
		End Function

		''' <summary>
		''' The base Clone and Copy call this, so their results are PARTNERDataTable instances whose
		''' rows are PARTNERRow.
		''' </summary>
		Protected Overrides Function CreateInstance() As DataTable
			Return New PARTNERDataTable()
		End Function

		''' <summary>
		''' Columns(name) gives Nothing for a missing name. A missing column leaves its field
		''' Nothing, and the row accessor for it then throws.
		''' </summary>
		Friend Sub InitVars()
			columnIDPARTNER = Columns("IDPARTNER")
			columnIDTIPPARTNERA = Columns("IDTIPPARTNERA")
			columnkontaktosobapartnera = Columns("kontaktosobapartnera")
			columnMB = Columns("MB")
			columnNAZIVPARTNER = Columns("NAZIVPARTNER")
			columnOIB = Columns("OIB")
			columnpartnerfax = Columns("partnerfax")
			columnpartnermjesto = Columns("partnermjesto")
			columnpartnernapomena = Columns("partnernapomena")
			columnpartnertel = Columns("partnertel")
			columnpartnerulica = Columns("partnerulica")
			columnpartnerwww = Columns("partnerwww")
			columnpartnerziro1 = Columns("partnerziro1")
			columnpartnerziro2 = Columns("partnerziro2")
			columnRacunPostom = Columns("RacunPostom")
			columnzakonskipredstavnikpartnera = Columns("zakonskipredstavnikpartnera")
			columnNAZIVTIPPARTNERA = Columns("NAZIVTIPPARTNERA")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to, and
		''' the amounts worked out from a row's values, are filled by the adapter when it reads a row.
		''' </summary>
		Private Sub InitClass()
			' MappingType.Element writes the column as a child element in XML. The
			' "Vallevan.InternalName" entry repeats the column name for code that reads extended
			' properties.
			columnIDPARTNER = New DataColumn("IDPARTNER", GetType(System.Int32), "", MappingType.Element)
			columnIDPARTNER.AllowDBNull = False
			columnIDPARTNER.ExtendedProperties.Add("Vallevan.InternalName", "IDPARTNER")
			Me.Columns.Add(columnIDPARTNER)
			columnIDTIPPARTNERA = New DataColumn("IDTIPPARTNERA", GetType(System.Int32), "", MappingType.Element)
			columnIDTIPPARTNERA.ExtendedProperties.Add("Vallevan.InternalName", "IDTIPPARTNERA")
			Me.Columns.Add(columnIDTIPPARTNERA)
			columnkontaktosobapartnera = New DataColumn("kontaktosobapartnera", GetType(System.String), "", MappingType.Element)
			' A string longer than MaxLength is refused with an ArgumentException. For example, a
			' 151-character contact name throws here, and so would a 12-character OIB against its
			' limit of 11 below.
			columnkontaktosobapartnera.MaxLength = 150
			columnkontaktosobapartnera.ExtendedProperties.Add("Vallevan.InternalName", "kontaktosobapartnera")
			Me.Columns.Add(columnkontaktosobapartnera)
			columnMB = New DataColumn("MB", GetType(System.String), "", MappingType.Element)
			columnMB.MaxLength = 13
			columnMB.ExtendedProperties.Add("Vallevan.InternalName", "MB")
			Me.Columns.Add(columnMB)
			columnNAZIVPARTNER = New DataColumn("NAZIVPARTNER", GetType(System.String), "", MappingType.Element)
			columnNAZIVPARTNER.MaxLength = 100
			columnNAZIVPARTNER.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVPARTNER")
			Me.Columns.Add(columnNAZIVPARTNER)
			columnOIB = New DataColumn("OIB", GetType(System.String), "", MappingType.Element)
			columnOIB.MaxLength = 11
			columnOIB.ExtendedProperties.Add("Vallevan.InternalName", "OIB")
			Me.Columns.Add(columnOIB)
			columnpartnerfax = New DataColumn("partnerfax", GetType(System.String), "", MappingType.Element)
			columnpartnerfax.MaxLength = 20
			columnpartnerfax.ExtendedProperties.Add("Vallevan.InternalName", "partnerfax")
			Me.Columns.Add(columnpartnerfax)
			columnpartnermjesto = New DataColumn("partnermjesto", GetType(System.String), "", MappingType.Element)
			columnpartnermjesto.MaxLength = 50
			columnpartnermjesto.ExtendedProperties.Add("Vallevan.InternalName", "partnermjesto")
			Me.Columns.Add(columnpartnermjesto)
			columnpartnernapomena = New DataColumn("partnernapomena", GetType(System.String), "", MappingType.Element)
			columnpartnernapomena.MaxLength = 150
			columnpartnernapomena.ExtendedProperties.Add("Vallevan.InternalName", "partnernapomena")
			Me.Columns.Add(columnpartnernapomena)
			columnpartnertel = New DataColumn("partnertel", GetType(System.String), "", MappingType.Element)
			columnpartnertel.MaxLength = 20
			columnpartnertel.ExtendedProperties.Add("Vallevan.InternalName", "partnertel")
			Me.Columns.Add(columnpartnertel)
			columnpartnerulica = New DataColumn("partnerulica", GetType(System.String), "", MappingType.Element)
			columnpartnerulica.MaxLength = 150
			columnpartnerulica.ExtendedProperties.Add("Vallevan.InternalName", "partnerulica")
			Me.Columns.Add(columnpartnerulica)
			columnpartnerwww = New DataColumn("partnerwww", GetType(System.String), "", MappingType.Element)
			columnpartnerwww.MaxLength = 100
			columnpartnerwww.ExtendedProperties.Add("Vallevan.InternalName", "partnerwww")
			Me.Columns.Add(columnpartnerwww)
			columnpartnerziro1 = New DataColumn("partnerziro1", GetType(System.String), "", MappingType.Element)
			columnpartnerziro1.MaxLength = 18
			columnpartnerziro1.ExtendedProperties.Add("Vallevan.InternalName", "partnerziro1")
			Me.Columns.Add(columnpartnerziro1)
			columnpartnerziro2 = New DataColumn("partnerziro2", GetType(System.String), "", MappingType.Element)
			columnpartnerziro2.MaxLength = 18
			columnpartnerziro2.ExtendedProperties.Add("Vallevan.InternalName", "partnerziro2")
			Me.Columns.Add(columnpartnerziro2)
			' RacunPostom accepts DBNull as well as True and False, so readers must check for null
			' before treating it as a flag.
			columnRacunPostom = New DataColumn("RacunPostom", GetType(System.Boolean), "", MappingType.Element)
			columnRacunPostom.ExtendedProperties.Add("Vallevan.InternalName", "RacunPostom")
			Me.Columns.Add(columnRacunPostom)
			columnzakonskipredstavnikpartnera = New DataColumn("zakonskipredstavnikpartnera", GetType(System.String), "", MappingType.Element)
			columnzakonskipredstavnikpartnera.MaxLength = 150
			columnzakonskipredstavnikpartnera.ExtendedProperties.Add("Vallevan.InternalName", "zakonskipredstavnikpartnera")
			Me.Columns.Add(columnzakonskipredstavnikpartnera)
			' No MaxLength is set, so NAZIVTIPPARTNERA takes strings of any length.
			columnNAZIVTIPPARTNERA = New DataColumn("NAZIVTIPPARTNERA", GetType(System.String), "", MappingType.Element)
			columnNAZIVTIPPARTNERA.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVTIPPARTNERA")
			Me.Columns.Add(columnNAZIVTIPPARTNERA)
			' The key can only be set after its column is in Columns. Setting it adds a unique
			' constraint and enables Rows.Find(idPartner).
			Me.PrimaryKey = New DataColumn() {columnIDPARTNER}
			Me.ExtendedProperties.Add("LevelName", "PARTNER")
		End Sub

		''' <summary>
		''' This makes NewRow produce PARTNERRow, so the CType in NewPARTNERRow and Item does not
		''' fail for rows of this table.
		''' </summary>
		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			Return New PARTNERRow(builder)
		End Function

		''' <summary>
		''' Lets the base create arrays of PARTNERRow when it returns sets of rows.
		''' </summary>
		Protected Overrides Function GetRowType() As System.Type
			Return GetType(PARTNERRow)
		End Function
	End Class

	Public Class PARTNERRow
		Inherits DataRow

		''' <summary>
		''' Cached once in the constructor, because a row's Table never changes after creation.
		''' </summary>
		Public tablePARTNER As PARTNERDataTable

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			tablePARTNER = CType(Me.Table, PARTNERDataTable)
		End Sub

		Public Property IDPARTNER() As Integer
			Get
				' No StrongTypingException wrapping here: the column refuses nulls once the row is
				' in the table. A detached row whose IDPARTNER was never set still throws
				' InvalidCastException.
				Return CType(Me(Me.tablePARTNER.columnIDPARTNER), Integer)
			End Get
			Set(ByVal Value As Integer)
				Me(Me.tablePARTNER.columnIDPARTNER) = Value
			End Set
		End Property

		Public Function IsIDPARTNERNull() As Boolean
			Return Me.IsNull(Me.tablePARTNER.columnIDPARTNER)
		End Function

		''' <summary>
		''' IDPARTNER refuses nulls, so the DBNull is rejected with an exception, either at once for
		''' a row in the table or when the row is added.
		''' </summary>
		Public Sub SetIDPARTNERNull()
			Me(Me.tablePARTNER.columnIDPARTNER) = Convert.DBNull
		End Sub

		Public Property IDTIPPARTNERA() As Integer
			Get
				Try
					' IDTIPPARTNERA accepts nulls, so a DBNull value fails the cast. It is
					' rethrown as StrongTypingException; call IsIDTIPPARTNERANull first to avoid
					' it.
					Return CType(Me(Me.tablePARTNER.columnIDTIPPARTNERA), Integer)
				Catch e As InvalidCastException
					Throw New StrongTypingException("Cannot get value IDTIPPARTNERA because it is DBNull.", e)
				End Try
			End Get
			Set(ByVal Value As Integer)
				Me(Me.tablePARTNER.columnIDTIPPARTNERA) = Value
			End Set
		End Property

		Public Function IsIDTIPPARTNERANull() As Boolean
			Return Me.IsNull(Me.tablePARTNER.columnIDTIPPARTNERA)
		End Function

		Public Function IsNAZIVPARTNERNull() As Boolean
			Return Me.IsNull(Me.tablePARTNER.columnNAZIVPARTNER)
		End Function

		Public Sub SetNAZIVPARTNERNull()
			' Allowed because NAZIVPARTNER has no AllowDBNull restriction.
			Me(Me.tablePARTNER.columnNAZIVPARTNER) = Convert.DBNull
		End Sub
	End Class

	''' <summary>
	''' Typed table of partner addresses, keyed by the pair IDPARTNER and IDADRESA. Its IDPARTNER
	''' column is the child side of the PARTNER_PARTNER1 relation.
	''' </summary>
	<Serializable()> Public Class PARTNER1DataTable
		Inherits DataTable
		Implements IEnumerable

		Public columnIDPARTNER As DataColumn
		Public columnIDADRESA As DataColumn
		Public columnADRESAMJESTO As DataColumn
		Public columnADRESAULICA As DataColumn
		Public columnSALJI As DataColumn

		Friend Sub New()
			MyBase.New("PARTNER1")
			InitClass()
		End Sub

		''' <summary>
		''' As in PARTNERDataTable, the base restores the columns, so InitVars rebinds the fields
		''' instead of InitClass adding the columns again.
		''' </summary>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
			InitVars()
		End Sub

		Public ReadOnly Property IDPARTNERColumn() As DataColumn
			Get
				Return columnIDPARTNER
			End Get
		End Property

		Public Default ReadOnly Property Item(ByVal index As Integer) As PARTNER1Row
			Get
				Return CType(Me.Rows(index), PARTNER1Row)
			End Get
		End Property

		''' <summary>
		''' The key is the pair, so (5, 1) and (6, 1) are both accepted, while a second (5, 1)
		''' throws ConstraintException.
		''' </summary>
		Public Sub AddPARTNER1Row(ByVal row As PARTNER1Row)
			Me.Rows.Add(row)
		End Sub

		Public Function NewPARTNER1Row() As PARTNER1Row
			Return CType(Me.NewRow, PARTNER1Row)
		End Function

		''' <summary>
		''' Includes rows marked Deleted until AcceptChanges, as in PARTNERDataTable.
		''' </summary>
		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			Return Me.Rows.GetEnumerator()
		End Function

		Public Overrides Function Clone() As DataTable
			Dim cln As PARTNER1DataTable = CType(MyBase.Clone, PARTNER1DataTable)
			' Rebinds the five column fields to the clone's own columns.
			cln.InitVars()
			Return cln
		End Function

		Protected Overrides Function CreateInstance() As DataTable
			Return New PARTNER1DataTable()
		End Function

		''' <summary>
		''' Name lookups that find nothing leave the field Nothing, and row accessors for that
		''' column then throw.
		''' </summary>
		Friend Sub InitVars()
			columnIDPARTNER = Columns("IDPARTNER")
			columnIDADRESA = Columns("IDADRESA")
			columnADRESAMJESTO = Columns("ADRESAMJESTO")
			columnADRESAULICA = Columns("ADRESAULICA")
			columnSALJI = Columns("SALJI")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to, and
		''' the amounts worked out from a row's values, are filled by the adapter when it reads a row.
		''' </summary>
		Private Sub InitClass()
			columnIDPARTNER = New DataColumn("IDPARTNER", GetType(System.Int32), "", MappingType.Element)
			columnIDPARTNER.AllowDBNull = False
			columnIDPARTNER.ExtendedProperties.Add("Vallevan.InternalName", "IDPARTNER")
			Me.Columns.Add(columnIDPARTNER)
			columnIDADRESA = New DataColumn("IDADRESA", GetType(System.Int32), "", MappingType.Element)
			' IDADRESA is half of the primary key, so it refuses nulls like IDPARTNER.
			columnIDADRESA.AllowDBNull = False
			columnIDADRESA.ExtendedProperties.Add("Vallevan.InternalName", "IDADRESA")
			Me.Columns.Add(columnIDADRESA)
			columnADRESAMJESTO = New DataColumn("ADRESAMJESTO", GetType(System.String), "", MappingType.Element)
			columnADRESAMJESTO.MaxLength = 50
			columnADRESAMJESTO.ExtendedProperties.Add("Vallevan.InternalName", "ADRESAMJESTO")
			Me.Columns.Add(columnADRESAMJESTO)
			columnADRESAULICA = New DataColumn("ADRESAULICA", GetType(System.String), "", MappingType.Element)
			columnADRESAULICA.MaxLength = 150
			columnADRESAULICA.ExtendedProperties.Add("Vallevan.InternalName", "ADRESAULICA")
			Me.Columns.Add(columnADRESAULICA)
			' SALJI is a nullable Boolean, so DBNull is a third state besides True and False.
			columnSALJI = New DataColumn("SALJI", GetType(System.Boolean), "", MappingType.Element)
			columnSALJI.ExtendedProperties.Add("Vallevan.InternalName", "SALJI")
			Me.Columns.Add(columnSALJI)
			' The key can only be set once both columns are in Columns. Rows.Find then takes both
			' values, for example Find(New Object() {5, 1}).
			Me.PrimaryKey = New DataColumn() {columnIDPARTNER, columnIDADRESA}
			Me.ExtendedProperties.Add("LevelName", "PARTNER1")
		End Sub

		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			Return New PARTNER1Row(builder)
		End Function

		Protected Overrides Function GetRowType() As System.Type
			Return GetType(PARTNER1Row)
		End Function
	End Class

	''' <summary>
	''' Typed address row. Its partner is reached with GetParentRow("PARTNER_PARTNER1"), which
	''' returns Nothing when no PARTNER row has the same IDPARTNER.
	''' </summary>
	Public Class PARTNER1Row
		Inherits DataRow

		Public tablePARTNER1 As PARTNER1DataTable

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			' The cast holds because only PARTNER1DataTable's NewRowFromBuilder constructs this
			' row type.
			tablePARTNER1 = CType(Me.Table, PARTNER1DataTable)
		End Sub

		Public Property IDPARTNER() As Integer
			Get
				' The column refuses nulls in the table, but a detached row whose IDPARTNER was
				' never set throws InvalidCastException here.
				Return CType(Me(Me.tablePARTNER1.columnIDPARTNER), Integer)
			End Get
			Set(ByVal Value As Integer)
				Me(Me.tablePARTNER1.columnIDPARTNER) = Value
			End Set
		End Property

		Public Function IsIDPARTNERNull() As Boolean
			Return Me.IsNull(Me.tablePARTNER1.columnIDPARTNER)
		End Function

		Public Sub SetIDPARTNERNull()
			' IDPARTNER is part of the key and refuses nulls, so this DBNull is rejected with an
			' exception once the row is or becomes part of the table.
			Me(Me.tablePARTNER1.columnIDPARTNER) = Convert.DBNull
		End Sub
	End Class
End Class
