''' <summary>
''' Typed data set of Korisnik (KORISNIK): the table KORISNIK.
''' </summary>
<Serializable(), System.ComponentModel.DesignerAttribute("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class KORISNIKDataSet
	Inherits DataSet

	''' <summary>
	''' The table instance the KORISNIK property hands out. InitClass sets it, and InitVars binds it
	''' again after cloning, so it always points at this data set's own table.
	''' </summary>
	Public tableKORISNIK As KORISNIKDataTable

	''' <summary>
	''' With Content visibility, the designer serializer writes out the table's members instead of
	''' assigning this read-only property.
	''' </summary>
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property KORISNIK() As KORISNIKDataTable
		Get
			' This returns the field, not a lookup in Tables. A clone that skipped InitVars would
			' therefore hand back the source data set's table.
			Return Me.tableKORISNIK
		End Get
	End Property

	Public Sub New()
		MyBase.New()
		' Each new instance gets its one table and its extended properties here. Calling InitClass
		' a second time on the same instance would fail on the duplicate Tables and
		' ExtendedProperties entries.
		InitClass()
	End Sub

	''' <summary>
	''' ExtendedProperties.Add throws on a duplicate key, so this runs once per instance. The cache
	''' keys its entries by ObjectName and skips data sets whose DataChangeFrequency is PrettyOften.
	''' </summary>
	Private Sub InitClass()
		' DataSetName and Namespace become the root element name and the XML namespace when the
		' data set is written or read as XML.
		Me.DataSetName = "KORISNIKDataSet"
		Me.Namespace = "http://www.tempuri.org/KORISNIK"
		tableKORISNIK = New KORISNIKDataTable()
		' The table is registered under the name "KORISNIK", which is the name InitVars later
		' looks up.
		Me.Tables.Add(tableKORISNIK)
		Me.ExtendedProperties.Add("DataAdapterName", "KORISNIKDataAdapter")
		Me.ExtendedProperties.Add("DataSetName", "KORISNIKDataSet")
		Me.ExtendedProperties.Add("DataAdapterInterfaceName", "IKORISNIKDataAdapter")
		Me.ExtendedProperties.Add("ObjectName", "KORISNIK")
		Me.ExtendedProperties.Add("ObjectDescription", "Korisnik")
		Me.ExtendedProperties.Add("NameSpace", "NorveLio")
		Me.ExtendedProperties.Add("DataChangeFrequency", "PrettyOften")
		Me.ExtendedProperties.Add("CachePriority", "Medium")
	End Sub

	''' <summary>
	''' The base clone builds the tables anew, so the table fields are bound again to the clone's own
	''' tables.
	''' </summary>
	Public Overrides Function Clone() As DataSet
		' The base Clone creates an instance of the runtime type, so the cast holds. InitVars then
		' binds tableKORISNIK to the clone's own table.
		Dim cln As KORISNIKDataSet = CType(MyBase.Clone, KORISNIKDataSet)
		cln.InitVars()
		Return cln
	End Function

	Friend Sub InitVars()
		' If no table named "KORISNIK" exists, the cast of Nothing leaves the field Nothing, and
		' the table-level binding is skipped.
		Me.tableKORISNIK = CType(Me.Tables("KORISNIK"), KORISNIKDataTable)
		If Not (Me.tableKORISNIK Is Nothing) Then Me.tableKORISNIK.InitVars()
	End Sub

	''' <summary>
	''' Typed table of sixteen columns keyed on IDKORISNIK. Its rows are KORISNIKRow instances, and
	''' enumerating it walks Rows.
	''' </summary>
	<Serializable()> Public Class KORISNIKDataTable
		Inherits DataTable
		Implements IEnumerable

		''' <summary>
		''' The column fields are read by KORISNIKRow's typed accessors. InitClass creates them, and
		''' InitVars binds them again by name after cloning or deserialization.
		''' </summary>
		Public columnIDKORISNIK As DataColumn
		Public columnFAX As DataColumn
		Public columnkontaktosoba As DataColumn
		Public columnKORISNIKNAZIV As DataColumn
		Public columnMATICNIBROJ As DataColumn
		Public columnMJESTO As DataColumn
		Public columnobveznikpdva As DataColumn
		Public columnOIB As DataColumn
		Public columnPOSTA As DataColumn
		Public columnSIFRADJELATNOSTI As DataColumn
		Public columnTEL As DataColumn
		Public columnULICA As DataColumn
		Public columnWWW As DataColumn
		Public columnzakonskipredstavnik As DataColumn
		Public columnZIRO1 As DataColumn
		Public columnZIRO2 As DataColumn

		Friend Sub New()
			' The table name "KORISNIK" must match the name that KORISNIKDataSet.InitVars looks
			' up.
			MyBase.New("KORISNIK")
			InitClass()
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
			' The base constructor restores the columns from the serialized data. Only the fields
			' are bound here, because running InitClass again would throw DuplicateNameException
			' on the existing column names.
			InitVars()
		End Sub

		Public Default ReadOnly Property Item(ByVal index As Integer) As KORISNIKRow
			Get
				' The cast holds because NewRowFromBuilder makes every row a KORISNIKRow. An index
				' outside 0 to Rows.Count - 1 throws from Rows.
				Return CType(Me.Rows(index), KORISNIKRow)
			End Get
		End Property

		Public Sub AddKORISNIKRow(ByVal row As KORISNIKRow)
			' The row must come from NewKORISNIKRow on this table. A duplicate or null IDKORISNIK
			' makes Rows.Add throw.
			Me.Rows.Add(row)
		End Sub

		Public Function NewKORISNIKRow() As KORISNIKRow
			' NewRow returns a detached row built through NewRowFromBuilder. Every column starts
			' as DBNull until it is set.
			Return CType(Me.NewRow, KORISNIKRow)
		End Function

		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			' Enumeration yields the rows as Object, although each one is a KORISNIKRow.
			Return Me.Rows.GetEnumerator()
		End Function

		Public Overrides Function Clone() As DataTable
			Dim cln As KORISNIKDataTable = CType(MyBase.Clone, KORISNIKDataTable)
			' Same rebinding as the data set's Clone: the column fields must point at the clone's
			' columns, not the source's.
			cln.InitVars()
			Return cln
		End Function

		Protected Overrides Function CreateInstance() As DataTable
			Return New KORISNIKDataTable()
		End Function

		Friend Sub InitVars()
			' A name not found in Columns leaves its field Nothing, so column names must stay
			' identical to those given in InitClass.
			columnIDKORISNIK = Columns("IDKORISNIK")
			columnFAX = Columns("FAX")
			columnkontaktosoba = Columns("kontaktosoba")
			columnKORISNIKNAZIV = Columns("KORISNIKNAZIV")
			columnMATICNIBROJ = Columns("MATICNIBROJ")
			columnMJESTO = Columns("MJESTO")
			columnobveznikpdva = Columns("obveznikpdva")
			columnOIB = Columns("OIB")
			columnPOSTA = Columns("POSTA")
			columnSIFRADJELATNOSTI = Columns("SIFRADJELATNOSTI")
			columnTEL = Columns("TEL")
			columnULICA = Columns("ULICA")
			columnWWW = Columns("WWW")
			columnzakonskipredstavnik = Columns("zakonskipredstavnik")
			columnZIRO1 = Columns("ZIRO1")
			columnZIRO2 = Columns("ZIRO2")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to, and
		''' the amounts worked out from a row's values, are filled by the adapter when it reads a row.
		''' </summary>
		Private Sub InitClass()
			' An empty expression makes this a stored column rather than a computed one. Element
			' mapping writes it as a child element in XML.
			columnIDKORISNIK = New DataColumn("IDKORISNIK", GetType(System.String), "", MappingType.Element)
			columnIDKORISNIK.AllowDBNull = False
			' Assigning a string longer than MaxLength throws ArgumentException. For example,
			' "ABCDEF" is six characters and is rejected here.
			columnIDKORISNIK.MaxLength = 5
			' Every column carries its own name under "Vallevan.InternalName", for code that reads
			' column metadata.
			columnIDKORISNIK.ExtendedProperties.Add("Vallevan.InternalName", "IDKORISNIK")
			Me.Columns.Add(columnIDKORISNIK)
			columnFAX = New DataColumn("FAX", GetType(System.String), "", MappingType.Element)
			columnFAX.MaxLength = 50
			columnFAX.ExtendedProperties.Add("Vallevan.InternalName", "FAX")
			Me.Columns.Add(columnFAX)
			columnkontaktosoba = New DataColumn("kontaktosoba", GetType(System.String), "", MappingType.Element)
			columnkontaktosoba.MaxLength = 50
			columnkontaktosoba.ExtendedProperties.Add("Vallevan.InternalName", "kontaktosoba")
			Me.Columns.Add(columnkontaktosoba)
			columnKORISNIKNAZIV = New DataColumn("KORISNIKNAZIV", GetType(System.String), "", MappingType.Element)
			columnKORISNIKNAZIV.MaxLength = 100
			columnKORISNIKNAZIV.ExtendedProperties.Add("Vallevan.InternalName", "KORISNIKNAZIV")
			Me.Columns.Add(columnKORISNIKNAZIV)
			columnMATICNIBROJ = New DataColumn("MATICNIBROJ", GetType(System.String), "", MappingType.Element)
			columnMATICNIBROJ.MaxLength = 13
			columnMATICNIBROJ.ExtendedProperties.Add("Vallevan.InternalName", "MATICNIBROJ")
			Me.Columns.Add(columnMATICNIBROJ)
			columnMJESTO = New DataColumn("MJESTO", GetType(System.String), "", MappingType.Element)
			columnMJESTO.MaxLength = 255
			columnMJESTO.ExtendedProperties.Add("Vallevan.InternalName", "MJESTO")
			Me.Columns.Add(columnMJESTO)
			' Boolean column, so no MaxLength is set; that limit applies only to string columns.
			columnobveznikpdva = New DataColumn("obveznikpdva", GetType(System.Boolean), "", MappingType.Element)
			columnobveznikpdva.ExtendedProperties.Add("Vallevan.InternalName", "obveznikpdva")
			Me.Columns.Add(columnobveznikpdva)
			columnOIB = New DataColumn("OIB", GetType(System.String), "", MappingType.Element)
			columnOIB.MaxLength = 11
			columnOIB.ExtendedProperties.Add("Vallevan.InternalName", "OIB")
			Me.Columns.Add(columnOIB)
			columnPOSTA = New DataColumn("POSTA", GetType(System.String), "", MappingType.Element)
			columnPOSTA.MaxLength = 5
			columnPOSTA.ExtendedProperties.Add("Vallevan.InternalName", "POSTA")
			Me.Columns.Add(columnPOSTA)
			columnSIFRADJELATNOSTI = New DataColumn("SIFRADJELATNOSTI", GetType(System.String), "", MappingType.Element)
			columnSIFRADJELATNOSTI.MaxLength = 10
			columnSIFRADJELATNOSTI.ExtendedProperties.Add("Vallevan.InternalName", "SIFRADJELATNOSTI")
			Me.Columns.Add(columnSIFRADJELATNOSTI)
			columnTEL = New DataColumn("TEL", GetType(System.String), "", MappingType.Element)
			columnTEL.MaxLength = 40
			columnTEL.ExtendedProperties.Add("Vallevan.InternalName", "TEL")
			Me.Columns.Add(columnTEL)
			columnULICA = New DataColumn("ULICA", GetType(System.String), "", MappingType.Element)
			columnULICA.MaxLength = 100
			columnULICA.ExtendedProperties.Add("Vallevan.InternalName", "ULICA")
			Me.Columns.Add(columnULICA)
			columnWWW = New DataColumn("WWW", GetType(System.String), "", MappingType.Element)
			columnWWW.MaxLength = 100
			columnWWW.ExtendedProperties.Add("Vallevan.InternalName", "WWW")
			Me.Columns.Add(columnWWW)
			columnzakonskipredstavnik = New DataColumn("zakonskipredstavnik", GetType(System.String), "", MappingType.Element)
			columnzakonskipredstavnik.MaxLength = 50
			columnzakonskipredstavnik.ExtendedProperties.Add("Vallevan.InternalName", "zakonskipredstavnik")
			Me.Columns.Add(columnzakonskipredstavnik)
			columnZIRO1 = New DataColumn("ZIRO1", GetType(System.String), "", MappingType.Element)
			columnZIRO1.MaxLength = 18
			columnZIRO1.ExtendedProperties.Add("Vallevan.InternalName", "ZIRO1")
			Me.Columns.Add(columnZIRO1)
			columnZIRO2 = New DataColumn("ZIRO2", GetType(System.String), "", MappingType.Element)
			columnZIRO2.MaxLength = 18
			columnZIRO2.ExtendedProperties.Add("Vallevan.InternalName", "ZIRO2")
			Me.Columns.Add(columnZIRO2)
			' Making IDKORISNIK the primary key also makes it unique. That allows Rows.Find by key
			' and turns a second row with the same ID into a ConstraintException.
			Me.PrimaryKey = New DataColumn() {columnIDKORISNIK}
			' Table-level metadata, kept apart from the data set's own ExtendedProperties.
			Me.ExtendedProperties.Add("LevelName", "KORISNIK")
		End Sub

		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			' Hooked into NewRow, this is what makes the casts in Item and NewKORISNIKRow hold.
			Return New KORISNIKRow(builder)
		End Function

		Protected Overrides Function GetRowType() As System.Type
			' Tells the base table which row class to use when it creates arrays of rows.
			Return GetType(KORISNIKRow)
		End Function
	End Class

	''' <summary>
	''' Typed row that exposes only IDKORISNIK as a property; the other columns are read through the
	''' row indexer.
	''' </summary>
	Public Class KORISNIKRow
		Inherits DataRow

		Public tableKORISNIK As KORISNIKDataTable

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			' A row is built by the table that owns it, so Me.Table is a KORISNIKDataTable and the
			' cast holds.
			tableKORISNIK = CType(Me.Table, KORISNIKDataTable)
		End Sub

		Public Property IDKORISNIK() As String
			Get
				' On a new row whose ID has not been set yet, the value is DBNull, and converting
				' it to String throws InvalidCastException.
				Return CType(Me(Me.tableKORISNIK.columnIDKORISNIK), String)
			End Get
			Set(ByVal Value As String)
				' The MaxLength of 5 applies here too, so a longer value throws ArgumentException.
				Me(Me.tableKORISNIK.columnIDKORISNIK) = Value
			End Set
		End Property
	End Class
End Class
