''' <summary>
''' Typed data set of Blagajna (BLAGAJNA): the table BLAGAJNA, the table BLAGAJNA1; each BLAGAJNA1 row holds the lines of one BLAGAJNA row.
''' </summary>
<Serializable(), System.ComponentModel.DesignerAttribute("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class BLAGAJNADataSet
	Inherits DataSet

	''' <summary>
	''' Set in InitClass and bound again by InitVars after cloning. The BLAGAJNA property returns it
	''' as it stands.
	''' </summary>
	Public tableBLAGAJNA As BLAGAJNADataTable
	''' <summary>
	''' Set and bound again just like tableBLAGAJNA, for the lines table.
	''' </summary>
	Public tableBLAGAJNA1 As BLAGAJNA1DataTable

	''' <summary>
	''' Content visibility makes the designer serialize the table's contents, since the property has
	''' no setter to assign.
	''' </summary>
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property BLAGAJNA() As BLAGAJNADataTable
		Get
			Return Me.tableBLAGAJNA
		End Get
	End Property

	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property BLAGAJNA1() As BLAGAJNA1DataTable
		Get
			Return Me.tableBLAGAJNA1
		End Get
	End Property

	''' <summary>
	''' InitClass builds both tables and their relation, so a new set can be filled with no further
	''' setup.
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
		' DataSetName and Namespace name the root element and its XML namespace when the set is
		' written as XML.
		Me.DataSetName = "BLAGAJNADataSet"
		Me.Namespace = "http://www.tempuri.org/BLAGAJNA"
		' The parent table is added before BLAGAJNA1, and both come before the relation, which
		' looks up its columns by name in these two tables.
		tableBLAGAJNA = New BLAGAJNADataTable()
		Me.Tables.Add(tableBLAGAJNA)
		tableBLAGAJNA1 = New BLAGAJNA1DataTable()
		Me.Tables.Add(tableBLAGAJNA1)
		' No constraint is made, so lines may be loaded before or without their BLAGAJNA row.
		Me.Relations.Add(New DataRelation("BLAGAJNA_BLAGAJNA1", New DataColumn() {tableBLAGAJNA.Columns("BLGDOKIDDOKUMENT")}, New DataColumn() {tableBLAGAJNA1.Columns("BLGDOKIDDOKUMENT")}, False))
		' Each value is a plain string stored under a fixed key. Calling InitClass a second time
		' on the same instance would throw on the first of these keys.
		Me.ExtendedProperties.Add("DataAdapterName", "BLAGAJNADataAdapter")
		Me.ExtendedProperties.Add("DataSetName", "BLAGAJNADataSet")
		Me.ExtendedProperties.Add("DataAdapterInterfaceName", "IBLAGAJNADataAdapter")
		Me.ExtendedProperties.Add("ObjectName", "BLAGAJNA")
		Me.ExtendedProperties.Add("ObjectDescription", "Blagajna")
		Me.ExtendedProperties.Add("NameSpace", "NorveLio")
		' This is PrettyOften here, against AlmostNever in AKTIVNOSTDataSet. The InitClass summary
		' gives what this means for caching.
		Me.ExtendedProperties.Add("DataChangeFrequency", "PrettyOften")
		Me.ExtendedProperties.Add("CachePriority", "Medium")
	End Sub

	''' <summary>
	''' The base clone builds the tables anew, so the table fields are bound again to the clone's own
	''' tables.
	''' </summary>
	Public Overrides Function Clone() As DataSet
		Dim cln As BLAGAJNADataSet = CType(MyBase.Clone, BLAGAJNADataSet)
		' Without this call, the clone's fields would still point at the tables its constructor
		' built rather than the tables in its own Tables collection.
		cln.InitVars()
		Return cln
	End Function

	''' <summary>
	''' Tables are found by name. A missing table leaves its field Nothing and its columns unbound
	''' instead of throwing.
	''' </summary>
	Friend Sub InitVars()
		Me.tableBLAGAJNA = CType(Me.Tables("BLAGAJNA"), BLAGAJNADataTable)
		If Not (Me.tableBLAGAJNA Is Nothing) Then Me.tableBLAGAJNA.InitVars()
		Me.tableBLAGAJNA1 = CType(Me.Tables("BLAGAJNA1"), BLAGAJNA1DataTable)
		If Not (Me.tableBLAGAJNA1 Is Nothing) Then Me.tableBLAGAJNA1.InitVars()
	End Sub

	''' <summary>
	''' Typed table of parent rows, which are unique by BLGDOKIDDOKUMENT.
	''' </summary>
	<Serializable()> Public Class BLAGAJNADataTable
		Inherits DataTable
		Implements IEnumerable

		''' <summary>
		''' The column fields are set by InitClass for a new table and by InitVars after
		''' deserialization or cloning. The BLAGAJNARow properties read through them.
		''' </summary>
		Public columnBLGDOKIDDOKUMENT As DataColumn
		Public columnBLGKONTOIDKONTO As DataColumn
		Public columnNAZIVBLAGAJNA As DataColumn

		''' <summary>
		''' The name "BLAGAJNA" must match the lookup in the set's InitVars. Being Friend, this
		''' constructor cannot be called from outside the assembly, where the table is reached
		''' through a BLAGAJNADataSet.
		''' </summary>
		Friend Sub New()
			MyBase.New("BLAGAJNA")
			InitClass()
		End Sub

		''' <summary>
		''' The base constructor restores the columns from the serialized data, so only the fields
		''' are bound here. Calling InitClass would add columns whose names already exist and throw
		''' DuplicateNameException.
		''' </summary>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
			InitVars()
		End Sub

		''' <summary>
		''' Indexes Rows, deleted rows included. An index out of range throws
		''' IndexOutOfRangeException.
		''' </summary>
		Public Default ReadOnly Property Item(ByVal index As Integer) As BLAGAJNARow
			Get
				Return CType(Me.Rows(index), BLAGAJNARow)
			End Get
		End Property

		''' <summary>
		''' Adding checks the table's rules: a null BLGDOKIDDOKUMENT throws NoNullAllowedException,
		''' and a key already in the table throws ConstraintException.
		''' </summary>
		Public Sub AddBLAGAJNARow(ByVal row As BLAGAJNARow)
			Me.Rows.Add(row)
		End Sub

		''' <summary>
		''' The row is detached until it is added. The cast holds because NewRowFromBuilder makes
		''' every row a BLAGAJNARow.
		''' </summary>
		Public Function NewBLAGAJNARow() As BLAGAJNARow
			Return CType(Me.NewRow, BLAGAJNARow)
		End Function

		''' <summary>
		''' Yields rows in Rows order, deleted ones included. Each item is typed as Object but is a
		''' BLAGAJNARow.
		''' </summary>
		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			Return Me.Rows.GetEnumerator()
		End Function

		Public Overrides Function Clone() As DataTable
			' The table fields must be bound again to the clone's own columns, just as for the
			' whole set.
			Dim cln As BLAGAJNADataTable = CType(MyBase.Clone, BLAGAJNADataTable)
			cln.InitVars()
			Return cln
		End Function

		''' <summary>
		''' Base cloning and copying get their new table from here, so a copy is still a
		''' BLAGAJNADataTable with typed rows.
		''' </summary>
		Protected Overrides Function CreateInstance() As DataTable
			Return New BLAGAJNADataTable()
		End Function

		''' <summary>
		''' Columns are found by name. A missing column leaves its field Nothing, and a row property
		''' using that field then fails.
		''' </summary>
		Friend Sub InitVars()
			columnBLGDOKIDDOKUMENT = Columns("BLGDOKIDDOKUMENT")
			columnBLGKONTOIDKONTO = Columns("BLGKONTOIDKONTO")
			columnNAZIVBLAGAJNA = Columns("NAZIVBLAGAJNA")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to, and
		''' the amounts worked out from a row's values, are filled by the adapter when it reads a row.
		''' </summary>
		Private Sub InitClass()
			columnBLGDOKIDDOKUMENT = New DataColumn("BLGDOKIDDOKUMENT", GetType(System.Int32), "", MappingType.Element)
			' This is the key column, so it is the only one here that refuses nulls.
			columnBLGDOKIDDOKUMENT.AllowDBNull = False
			columnBLGDOKIDDOKUMENT.ExtendedProperties.Add("Vallevan.InternalName", "BLGDOKIDDOKUMENT")
			Me.Columns.Add(columnBLGDOKIDDOKUMENT)
			columnBLGKONTOIDKONTO = New DataColumn("BLGKONTOIDKONTO", GetType(System.String), "", MappingType.Element)
			' With MaxLength 14, assigning a 15-character string throws ArgumentException. The
			' same holds for NAZIVBLAGAJNA at 50.
			columnBLGKONTOIDKONTO.MaxLength = 14
			columnBLGKONTOIDKONTO.ExtendedProperties.Add("Vallevan.InternalName", "BLGKONTOIDKONTO")
			Me.Columns.Add(columnBLGKONTOIDKONTO)
			columnNAZIVBLAGAJNA = New DataColumn("NAZIVBLAGAJNA", GetType(System.String), "", MappingType.Element)
			columnNAZIVBLAGAJNA.MaxLength = 50
			columnNAZIVBLAGAJNA.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVBLAGAJNA")
			Me.Columns.Add(columnNAZIVBLAGAJNA)
			' Makes BLGDOKIDDOKUMENT unique. Rows.Find(5) returns the row whose key is 5, and
			' LoadDataRow matches existing rows on this key.
			Me.PrimaryKey = New DataColumn() {columnBLGDOKIDDOKUMENT}
			Me.ExtendedProperties.Add("LevelName", "BLAGAJNA")
		End Sub

		''' <summary>
		''' Every row the table makes is a BLAGAJNARow, which the casts in Item and NewBLAGAJNARow
		''' rely on.
		''' </summary>
		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			Return New BLAGAJNARow(builder)
		End Function

		''' <summary>
		''' The base table uses this to build typed arrays, so the result of Select can be cast to
		''' BLAGAJNARow().
		''' </summary>
		Protected Overrides Function GetRowType() As System.Type
			Return GetType(BLAGAJNARow)
		End Function
	End Class

	Public Class BLAGAJNARow
		Inherits DataRow

		''' <summary>
		''' Cached when the row is built, so each getter reaches its column without casting Me.Table
		''' again.
		''' </summary>
		Public tableBLAGAJNA As BLAGAJNADataTable

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			tableBLAGAJNA = CType(Me.Table, BLAGAJNADataTable)
		End Sub

		''' <summary>
		''' There is no DBNull guard because the column refuses nulls. A detached new row holds
		''' DBNull here until it is set, and reading it then throws a plain InvalidCastException.
		''' </summary>
		Public Property BLGDOKIDDOKUMENT() As Integer
			Get
				Return CType(Me(Me.tableBLAGAJNA.columnBLGDOKIDDOKUMENT), Integer)
			End Get
			Set(ByVal Value As Integer)
				Me(Me.tableBLAGAJNA.columnBLGDOKIDDOKUMENT) = Value
			End Set
		End Property

		Public Property BLGKONTOIDKONTO() As String
			Get
				Try
					' A DBNull value cannot be cast to String. The InvalidCastException is
					' rethrown as StrongTypingException with the original kept as its inner
					' exception.
					Return CType(Me(Me.tableBLAGAJNA.columnBLGKONTOIDKONTO), String)
				Catch e As InvalidCastException
					Throw New StrongTypingException("Cannot get value BLGKONTOIDKONTO because it is DBNull.", e)
				End Try
			End Get
			Set(ByVal Value As String)
				Me(Me.tableBLAGAJNA.columnBLGKONTOIDKONTO) = Value
			End Set
		End Property
	End Class

	''' <summary>
	''' Typed table of lines. A BLAGAJNA row with key 5 gets from GetChildRows("BLAGAJNA_BLAGAJNA1")
	''' every line whose BLGDOKIDDOKUMENT is 5.
	''' </summary>
	<Serializable()> Public Class BLAGAJNA1DataTable
		Inherits DataTable
		Implements IEnumerable

		''' <summary>
		''' The fields are bound by InitClass or InitVars. Only IDMJESTOTROSKA and IDORGJED are also
		''' exposed as column properties.
		''' </summary>
		Public columnBLGDOKIDDOKUMENT As DataColumn
		Public columnBLGGODINA As DataColumn
		Public columnIDBLGVRSTEDOK As DataColumn
		Public columnBLGBROJDOKUMENTA As DataColumn
		Public columnBLGDATUMDOKUMENTA As DataColumn
		Public columnBLGIZNOS As DataColumn
		Public columnBLGPARTNERIDPARTNER As DataColumn
		Public columnBLGSVRHA As DataColumn
		Public columnIDKONTO As DataColumn
		Public columnIDMJESTOTROSKA As DataColumn
		Public columnIDORGJED As DataColumn
		Public columnBLGPARTNERNAZIVPARTNER As DataColumn
		Public columnNAZIVKONTO As DataColumn
		Public columnNAZIVVRSTEDOK As DataColumn

		Friend Sub New()
			MyBase.New("BLAGAJNA1")
			InitClass()
		End Sub

		''' <summary>
		''' As for the parent table, the base constructor restores the columns and only the fields
		''' are bound here.
		''' </summary>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
			InitVars()
		End Sub

		''' <summary>
		''' Returns the field bound by InitClass or InitVars, so after a clone it names the clone's
		''' own column.
		''' </summary>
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

		''' <summary>
		''' Indexes Rows, deleted rows included. An index out of range throws
		''' IndexOutOfRangeException.
		''' </summary>
		Public Default ReadOnly Property Item(ByVal index As Integer) As BLAGAJNA1Row
			Get
				Return CType(Me.Rows(index), BLAGAJNA1Row)
			End Get
		End Property

		''' <summary>
		''' Adding checks all four key columns for null and checks the key as a whole for
		''' duplicates.
		''' </summary>
		Public Sub AddBLAGAJNA1Row(ByVal row As BLAGAJNA1Row)
			Me.Rows.Add(row)
		End Sub

		Public Function NewBLAGAJNA1Row() As BLAGAJNA1Row
			Return CType(Me.NewRow, BLAGAJNA1Row)
		End Function

		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			Return Me.Rows.GetEnumerator()
		End Function

		Public Overrides Function Clone() As DataTable
			Dim cln As BLAGAJNA1DataTable = CType(MyBase.Clone, BLAGAJNA1DataTable)
			cln.InitVars()
			Return cln
		End Function

		Protected Overrides Function CreateInstance() As DataTable
			Return New BLAGAJNA1DataTable()
		End Function

		Friend Sub InitVars()
			columnBLGDOKIDDOKUMENT = Columns("BLGDOKIDDOKUMENT")
			columnBLGGODINA = Columns("BLGGODINA")
			columnIDBLGVRSTEDOK = Columns("IDBLGVRSTEDOK")
			columnBLGBROJDOKUMENTA = Columns("BLGBROJDOKUMENTA")
			columnBLGDATUMDOKUMENTA = Columns("BLGDATUMDOKUMENTA")
			columnBLGIZNOS = Columns("BLGIZNOS")
			columnBLGPARTNERIDPARTNER = Columns("BLGPARTNERIDPARTNER")
			columnBLGSVRHA = Columns("BLGSVRHA")
			columnIDKONTO = Columns("IDKONTO")
			columnIDMJESTOTROSKA = Columns("IDMJESTOTROSKA")
			columnIDORGJED = Columns("IDORGJED")
			columnBLGPARTNERNAZIVPARTNER = Columns("BLGPARTNERNAZIVPARTNER")
			columnNAZIVKONTO = Columns("NAZIVKONTO")
			columnNAZIVVRSTEDOK = Columns("NAZIVVRSTEDOK")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to, and
		''' the amounts worked out from a row's values, are filled by the adapter when it reads a row.
		''' </summary>
		Private Sub InitClass()
			' This is the first of the four key columns, each of which refuses nulls.
			columnBLGDOKIDDOKUMENT = New DataColumn("BLGDOKIDDOKUMENT", GetType(System.Int32), "", MappingType.Element)
			columnBLGDOKIDDOKUMENT.AllowDBNull = False
			columnBLGDOKIDDOKUMENT.ExtendedProperties.Add("Vallevan.InternalName", "BLGDOKIDDOKUMENT")
			Me.Columns.Add(columnBLGDOKIDDOKUMENT)
			columnBLGGODINA = New DataColumn("BLGGODINA", GetType(System.String), "", MappingType.Element)
			columnBLGGODINA.AllowDBNull = False
			' The year-like key part is a string of at most 4 characters, so a longer value throws
			' ArgumentException.
			columnBLGGODINA.MaxLength = 4
			columnBLGGODINA.ExtendedProperties.Add("Vallevan.InternalName", "BLGGODINA")
			Me.Columns.Add(columnBLGGODINA)
			columnIDBLGVRSTEDOK = New DataColumn("IDBLGVRSTEDOK", GetType(System.Int32), "", MappingType.Element)
			columnIDBLGVRSTEDOK.AllowDBNull = False
			columnIDBLGVRSTEDOK.ExtendedProperties.Add("Vallevan.InternalName", "IDBLGVRSTEDOK")
			Me.Columns.Add(columnIDBLGVRSTEDOK)
			columnBLGBROJDOKUMENTA = New DataColumn("BLGBROJDOKUMENTA", GetType(System.Int32), "", MappingType.Element)
			columnBLGBROJDOKUMENTA.AllowDBNull = False
			columnBLGBROJDOKUMENTA.ExtendedProperties.Add("Vallevan.InternalName", "BLGBROJDOKUMENTA")
			Me.Columns.Add(columnBLGBROJDOKUMENTA)
			' Date, amount and the columns after them allow nulls. Their row getters guard against
			' DBNull.
			columnBLGDATUMDOKUMENTA = New DataColumn("BLGDATUMDOKUMENTA", GetType(System.DateTime), "", MappingType.Element)
			columnBLGDATUMDOKUMENTA.ExtendedProperties.Add("Vallevan.InternalName", "BLGDATUMDOKUMENTA")
			Me.Columns.Add(columnBLGDATUMDOKUMENTA)
			columnBLGIZNOS = New DataColumn("BLGIZNOS", GetType(System.Decimal), "", MappingType.Element)
			columnBLGIZNOS.ExtendedProperties.Add("Vallevan.InternalName", "BLGIZNOS")
			Me.Columns.Add(columnBLGIZNOS)
			columnBLGPARTNERIDPARTNER = New DataColumn("BLGPARTNERIDPARTNER", GetType(System.Int32), "", MappingType.Element)
			columnBLGPARTNERIDPARTNER.ExtendedProperties.Add("Vallevan.InternalName", "BLGPARTNERIDPARTNER")
			Me.Columns.Add(columnBLGPARTNERIDPARTNER)
			columnBLGSVRHA = New DataColumn("BLGSVRHA", GetType(System.String), "", MappingType.Element)
			columnBLGSVRHA.MaxLength = 50
			columnBLGSVRHA.ExtendedProperties.Add("Vallevan.InternalName", "BLGSVRHA")
			Me.Columns.Add(columnBLGSVRHA)
			columnIDKONTO = New DataColumn("IDKONTO", GetType(System.String), "", MappingType.Element)
			columnIDKONTO.MaxLength = 14
			columnIDKONTO.ExtendedProperties.Add("Vallevan.InternalName", "IDKONTO")
			Me.Columns.Add(columnIDKONTO)
			columnIDMJESTOTROSKA = New DataColumn("IDMJESTOTROSKA", GetType(System.Int32), "", MappingType.Element)
			columnIDMJESTOTROSKA.ExtendedProperties.Add("Vallevan.InternalName", "IDMJESTOTROSKA")
			Me.Columns.Add(columnIDMJESTOTROSKA)
			columnIDORGJED = New DataColumn("IDORGJED", GetType(System.Int32), "", MappingType.Element)
			columnIDORGJED.ExtendedProperties.Add("Vallevan.InternalName", "IDORGJED")
			Me.Columns.Add(columnIDORGJED)
			columnBLGPARTNERNAZIVPARTNER = New DataColumn("BLGPARTNERNAZIVPARTNER", GetType(System.String), "", MappingType.Element)
			columnBLGPARTNERNAZIVPARTNER.ExtendedProperties.Add("Vallevan.InternalName", "BLGPARTNERNAZIVPARTNER")
			Me.Columns.Add(columnBLGPARTNERNAZIVPARTNER)
			columnNAZIVKONTO = New DataColumn("NAZIVKONTO", GetType(System.String), "", MappingType.Element)
			columnNAZIVKONTO.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVKONTO")
			Me.Columns.Add(columnNAZIVKONTO)
			columnNAZIVVRSTEDOK = New DataColumn("NAZIVVRSTEDOK", GetType(System.String), "", MappingType.Element)
			columnNAZIVVRSTEDOK.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVVRSTEDOK")
			Me.Columns.Add(columnNAZIVVRSTEDOK)
			' The key covers four columns. Lines (5, "2020", 1, 1) and (5, "2020", 1, 2) can both
			' be present, while adding a second (5, "2020", 1, 1) throws ConstraintException.
			Me.PrimaryKey = New DataColumn() {columnBLGDOKIDDOKUMENT, columnBLGGODINA, columnIDBLGVRSTEDOK, columnBLGBROJDOKUMENTA}
			Me.ExtendedProperties.Add("LevelName", "BLAGAJNA1")
		End Sub

		''' <summary>
		''' Every line row is a BLAGAJNA1Row, which the casts in Item and NewBLAGAJNA1Row rely on.
		''' </summary>
		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			Return New BLAGAJNA1Row(builder)
		End Function

		Protected Overrides Function GetRowType() As System.Type
			Return GetType(BLAGAJNA1Row)
		End Function
	End Class

	Public Class BLAGAJNA1Row
		Inherits DataRow

		''' <summary>
		''' Cached when the row is built, so each property reaches its column without casting
		''' Me.Table again.
		''' </summary>
		Public tableBLAGAJNA1 As BLAGAJNA1DataTable

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			tableBLAGAJNA1 = CType(Me.Table, BLAGAJNA1DataTable)
		End Sub

		''' <summary>
		''' Key columns refuse nulls, so this getter and IDBLGVRSTEDOK have no DBNull guard.
		''' </summary>
		Public Property BLGDOKIDDOKUMENT() As Integer
			Get
				Return CType(Me(Me.tableBLAGAJNA1.columnBLGDOKIDDOKUMENT), Integer)
			End Get
			Set(ByVal Value As Integer)
				Me(Me.tableBLAGAJNA1.columnBLGDOKIDDOKUMENT) = Value
			End Set
		End Property

		Public Property IDBLGVRSTEDOK() As Integer
			Get
				Return CType(Me(Me.tableBLAGAJNA1.columnIDBLGVRSTEDOK), Integer)
			End Get
			Set(ByVal Value As Integer)
				Me(Me.tableBLAGAJNA1.columnIDBLGVRSTEDOK) = Value
			End Set
		End Property

		''' <summary>
		''' A DBNull date fails the cast and is reported as StrongTypingException.
		''' </summary>
		Public Property BLGDATUMDOKUMENTA() As Date
			Get
				Try
					Return CType(Me(Me.tableBLAGAJNA1.columnBLGDATUMDOKUMENTA), Date)
				Catch e As InvalidCastException
					Throw New StrongTypingException("Cannot get value BLGDATUMDOKUMENTA because it is DBNull.", e)
				End Try
			End Get
			Set(ByVal Value As Date)
				Me(Me.tableBLAGAJNA1.columnBLGDATUMDOKUMENTA) = Value
			End Set
		End Property

		Public Property BLGPARTNERIDPARTNER() As Integer
			Get
				Try
					Return CType(Me(Me.tableBLAGAJNA1.columnBLGPARTNERIDPARTNER), Integer)
				Catch e As InvalidCastException
					Throw New StrongTypingException("Cannot get value BLGPARTNERIDPARTNER because it is DBNull.", e)
				End Try
			End Get
			Set(ByVal Value As Integer)
				Me(Me.tableBLAGAJNA1.columnBLGPARTNERIDPARTNER) = Value
			End Set
		End Property

		''' <summary>
		''' Call this before the getter to test for a missing partner id, since the getter throws on
		''' DBNull.
		''' </summary>
		Public Function IsBLGPARTNERIDPARTNERNull() As Boolean
			Return Me.IsNull(Me.tableBLAGAJNA1.columnBLGPARTNERIDPARTNER)
		End Function

		Public Property IDKONTO() As String
			Get
				Try
					Return CType(Me(Me.tableBLAGAJNA1.columnIDKONTO), String)
				Catch e As InvalidCastException
					Throw New StrongTypingException("Cannot get value IDKONTO because it is DBNull.", e)
				End Try
			End Get
			Set(ByVal Value As String)
				Me(Me.tableBLAGAJNA1.columnIDKONTO) = Value
			End Set
		End Property

		''' <summary>
		''' Call this before IDKONTO to avoid the StrongTypingException its getter throws on DBNull.
		''' </summary>
		Public Function IsIDKONTONull() As Boolean
			Return Me.IsNull(Me.tableBLAGAJNA1.columnIDKONTO)
		End Function

		Public Property IDMJESTOTROSKA() As Integer
			Get
				Try
					Return CType(Me(Me.tableBLAGAJNA1.columnIDMJESTOTROSKA), Integer)
				Catch e As InvalidCastException
					Throw New StrongTypingException("Cannot get value IDMJESTOTROSKA because it is DBNull.", e)
				End Try
			End Get
			Set(ByVal Value As Integer)
				Me(Me.tableBLAGAJNA1.columnIDMJESTOTROSKA) = Value
			End Set
		End Property

		Public Function IsIDMJESTOTROSKANull() As Boolean
			Return Me.IsNull(Me.tableBLAGAJNA1.columnIDMJESTOTROSKA)
		End Function

		''' <summary>
		''' The column allows nulls, so writing DBNull succeeds. IsIDMJESTOTROSKANull then returns
		''' True and the getter throws.
		''' </summary>
		Public Sub SetIDMJESTOTROSKANull()
			Me(Me.tableBLAGAJNA1.columnIDMJESTOTROSKA) = Convert.DBNull
		End Sub

		Public Property IDORGJED() As Integer
			Get
				Try
					Return CType(Me(Me.tableBLAGAJNA1.columnIDORGJED), Integer)
				Catch e As InvalidCastException
					Throw New StrongTypingException("Cannot get value IDORGJED because it is DBNull.", e)
				End Try
			End Get
			Set(ByVal Value As Integer)
				Me(Me.tableBLAGAJNA1.columnIDORGJED) = Value
			End Set
		End Property

		Public Function IsIDORGJEDNull() As Boolean
			Return Me.IsNull(Me.tableBLAGAJNA1.columnIDORGJED)
		End Function

		''' <summary>
		''' Writing DBNull succeeds because the column allows nulls. Test with IsIDORGJEDNull before
		''' reading IDORGJED.
		''' </summary>
		Public Sub SetIDORGJEDNull()
			Me(Me.tableBLAGAJNA1.columnIDORGJED) = Convert.DBNull
		End Sub
	End Class
End Class
