''' <summary>
''' Typed data set of Stavke glavne knjige (GKSTAVKA): the table GKSTAVKA.
''' </summary>
<Serializable(), System.ComponentModel.DesignerAttribute("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class GKSTAVKADataSet
	Inherits DataSet

	''' <summary>
	''' The data set's single table, created in InitClass and bound again by InitVars after a clone.
	''' Row accessors do not use this field; they reach columns through the table's own column
	''' fields.
	''' </summary>
	Public tableGKSTAVKA As GKSTAVKADataTable

	''' <summary>
	''' Content visibility makes the designer serialize the table's contents instead of assigning
	''' the property, which has no setter.
	''' </summary>
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
	Public ReadOnly Property GKSTAVKA() As GKSTAVKADataTable
		Get
			' This is Nothing only when InitVars ran and found no table named GKSTAVKA in Tables.
			Return Me.tableGKSTAVKA
		End Get
	End Property

	''' <summary>
	''' The data set is complete once InitClass returns: the table, its columns and primary key, and
	''' the metadata entries all exist.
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
		' DataSetName and Namespace become the root element name and the XML namespace when the
		' data set is written with WriteXml or GetXml.
		Me.DataSetName = "GKSTAVKADataSet"
		Me.Namespace = "http://www.tempuri.org/GKSTAVKA"
		' The table's own constructor has already built its columns and key, so it is fully formed
		' when it joins Tables.
		tableGKSTAVKA = New GKSTAVKADataTable()
		Me.Tables.Add(tableGKSTAVKA)
		' All metadata values are plain strings keyed by name. Renaming a key here breaks any code
		' that looks it up by that key. ObjectName holds the same text as the table name and the
		' table's LevelName.
		Me.ExtendedProperties.Add("DataAdapterName", "GKSTAVKADataAdapter")
		Me.ExtendedProperties.Add("DataSetName", "GKSTAVKADataSet")
		Me.ExtendedProperties.Add("DataAdapterInterfaceName", "IGKSTAVKADataAdapter")
		Me.ExtendedProperties.Add("ObjectName", "GKSTAVKA")
		Me.ExtendedProperties.Add("ObjectDescription", "Stavke glavne knjige")
		Me.ExtendedProperties.Add("NameSpace", "NorveLio")
		Me.ExtendedProperties.Add("DataChangeFrequency", "PrettyOften")
		Me.ExtendedProperties.Add("CachePriority", "Medium")
	End Sub

	''' <summary>
	''' The base clone builds the tables anew, so the table fields are bound again to the clone's own
	''' tables.
	''' </summary>
	Public Overrides Function Clone() As DataSet
		' The cast holds because the base clone creates an instance of the runtime type, which is
		' GKSTAVKADataSet here.
		Dim cln As GKSTAVKADataSet = CType(MyBase.Clone, GKSTAVKADataSet)
		' InitVars finds the table by the name GKSTAVKA and also rebinds the table's column
		' fields, so typed rows in the clone read the clone's columns.
		cln.InitVars()
		Return cln
	End Function

	''' <summary>
	''' InitVars binds the field by name. If no table has that name, the field becomes Nothing and
	''' the column rebinding is skipped.
	''' </summary>
	Friend Sub InitVars()
		Me.tableGKSTAVKA = CType(Me.Tables("GKSTAVKA"), GKSTAVKADataTable)
		' The column fields must be rebound as well, because every typed row property indexes the
		' row through them.
		If Not (Me.tableGKSTAVKA Is Nothing) Then Me.tableGKSTAVKA.InitVars()
	End Sub

	''' <summary>
	''' A table named GKSTAVKA whose rows are all GKSTAVKARow instances. For Each over the table
	''' walks Rows, and each item is typed as Object.
	''' </summary>
	<Serializable()> Public Class GKSTAVKADataTable
		Inherits DataTable
		Implements IEnumerable

		''' <summary>
		''' Each of these 27 public fields must reference a column of this same table. InitClass
		''' sets them on construction; InitVars sets them by name after a clone or deserialization.
		''' </summary>
		Public columnIDGKSTAVKA As DataColumn
		Public columnBROJDOKUMENTA As DataColumn
		Public columnBROJSTAVKE As DataColumn
		Public columnDATUMDOKUMENTA As DataColumn
		Public columnDATUMDVO As DataColumn
		Public columnDATUMPRIJAVE As DataColumn
		Public columnDATUMVALUTE As DataColumn
		Public columnDUGUJE As DataColumn
		Public columnGODINA As DataColumn
		Public columnIDDOKUMENT As DataColumn
		Public columnIDKONTO As DataColumn
		Public columnIDMJESTOTROSKA As DataColumn
		Public columnIDORGJED As DataColumn
		Public columnIDPARTNER As DataColumn
		Public columnOPIS As DataColumn
		Public columnORIGINALNIDOKUMENT As DataColumn
		Public columnPOTRAZUJE As DataColumn
		Public columnSTATUSGK As DataColumn
		Public columnZATVORENIIZNOS As DataColumn
		Public columnSKRACENIDOKUMENT As DataColumn
		Public columnNAZIVDOKUMENT As DataColumn
		Public columnNAZIVMJESTOTROSKA As DataColumn
		Public columnNAZIVORGJED As DataColumn
		Public columnNAZIVKONTO As DataColumn
		Public columnIDAKTIVNOST As DataColumn
		Public columnNAZIVAKTIVNOST As DataColumn
		Public columnNAZIVPARTNER As DataColumn

		''' <summary>
		''' The Friend constructor names the table and builds its full schema through InitClass.
		''' Outside this assembly, tables come from the data set or from CreateInstance.
		''' </summary>
		Friend Sub New()
			MyBase.New("GKSTAVKA")
			InitClass()
		End Sub

		''' <summary>
		''' The base constructor restores the columns from the stream, so InitVars only needs to
		''' look the fields up by name. A column absent from the stream leaves its field Nothing.
		''' </summary>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
			InitVars()
		End Sub

		''' <summary>
		''' Only some columns have a property. The others are reached through their public fields.
		''' </summary>
		Public ReadOnly Property IDGKSTAVKAColumn() As DataColumn
			Get
				Return columnIDGKSTAVKA
			End Get
		End Property

		Public ReadOnly Property IDDOKUMENTColumn() As DataColumn
			Get
				Return columnIDDOKUMENT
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

		Public ReadOnly Property IDPARTNERColumn() As DataColumn
			Get
				Return columnIDPARTNER
			End Get
		End Property

		Public ReadOnly Property SKRACENIDOKUMENTColumn() As DataColumn
			Get
				Return columnSKRACENIDOKUMENT
			End Get
		End Property

		Public ReadOnly Property NAZIVDOKUMENTColumn() As DataColumn
			Get
				Return columnNAZIVDOKUMENT
			End Get
		End Property

		Public ReadOnly Property NAZIVMJESTOTROSKAColumn() As DataColumn
			Get
				Return columnNAZIVMJESTOTROSKA
			End Get
		End Property

		Public ReadOnly Property NAZIVORGJEDColumn() As DataColumn
			Get
				Return columnNAZIVORGJED
			End Get
		End Property

		Public ReadOnly Property NAZIVPARTNERColumn() As DataColumn
			Get
				Return columnNAZIVPARTNER
			End Get
		End Property

		''' <summary>
		''' An out-of-range index throws from Rows. The cast always succeeds because
		''' NewRowFromBuilder creates every row as a GKSTAVKARow.
		''' </summary>
		Public Default ReadOnly Property Item(ByVal index As Integer) As GKSTAVKARow
			Get
				Return CType(Me.Rows(index), GKSTAVKARow)
			End Get
		End Property

		''' <summary>
		''' Rows.Add enforces the primary key. A row whose IDGKSTAVKA is still DBNull is refused, a
		''' duplicate ID raises ConstraintException, and a row that belongs to another table is
		''' rejected.
		''' </summary>
		Public Sub AddGKSTAVKARow(ByVal row As GKSTAVKARow)
			Me.Rows.Add(row)
		End Sub

		''' <summary>
		''' The row comes back detached, with every column DBNull. It joins the table only through
		''' AddGKSTAVKARow.
		''' </summary>
		Public Function NewGKSTAVKARow() As GKSTAVKARow
			Return CType(Me.NewRow, GKSTAVKARow)
		End Function

		''' <summary>
		''' The enumerator yields the rows in Rows order, typed as Object, so callers cast each item
		''' to GKSTAVKARow.
		''' </summary>
		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			Return Me.Rows.GetEnumerator()
		End Function

		''' <summary>
		''' The base clone copies the schema into a table from CreateInstance. InitVars then points
		''' the fields at the clone's columns instead of the original's.
		''' </summary>
		Public Overrides Function Clone() As DataTable
			Dim cln As GKSTAVKADataTable = CType(MyBase.Clone, GKSTAVKADataTable)
			cln.InitVars()
			Return cln
		End Function

		''' <summary>
		''' Base copy operations call this so the copy keeps the typed row factory. It goes through
		''' the Friend constructor, which builds the full schema.
		''' </summary>
		Protected Overrides Function CreateInstance() As DataTable
			Return New GKSTAVKADataTable()
		End Function

		''' <summary>
		''' The lookups are by exact column name, in the same order InitClass adds the columns. A
		''' name that matches no column sets its field to Nothing, and any accessor that uses that
		''' field then fails.
		''' </summary>
		Friend Sub InitVars()
			columnIDGKSTAVKA = Columns("IDGKSTAVKA")
			columnBROJDOKUMENTA = Columns("BROJDOKUMENTA")
			columnBROJSTAVKE = Columns("BROJSTAVKE")
			columnDATUMDOKUMENTA = Columns("DATUMDOKUMENTA")
			columnDATUMDVO = Columns("DATUMDVO")
			columnDATUMPRIJAVE = Columns("DATUMPRIJAVE")
			columnDATUMVALUTE = Columns("DATUMVALUTE")
			columnDUGUJE = Columns("DUGUJE")
			columnGODINA = Columns("GODINA")
			columnIDDOKUMENT = Columns("IDDOKUMENT")
			columnIDKONTO = Columns("IDKONTO")
			columnIDMJESTOTROSKA = Columns("IDMJESTOTROSKA")
			columnIDORGJED = Columns("IDORGJED")
			columnIDPARTNER = Columns("IDPARTNER")
			columnOPIS = Columns("OPIS")
			columnORIGINALNIDOKUMENT = Columns("ORIGINALNIDOKUMENT")
			columnPOTRAZUJE = Columns("POTRAZUJE")
			columnSTATUSGK = Columns("STATUSGK")
			columnZATVORENIIZNOS = Columns("ZATVORENIIZNOS")
			columnSKRACENIDOKUMENT = Columns("SKRACENIDOKUMENT")
			columnNAZIVDOKUMENT = Columns("NAZIVDOKUMENT")
			columnNAZIVMJESTOTROSKA = Columns("NAZIVMJESTOTROSKA")
			columnNAZIVORGJED = Columns("NAZIVORGJED")
			columnNAZIVKONTO = Columns("NAZIVKONTO")
			columnIDAKTIVNOST = Columns("IDAKTIVNOST")
			columnNAZIVAKTIVNOST = Columns("NAZIVAKTIVNOST")
			columnNAZIVPARTNER = Columns("NAZIVPARTNER")
		End Sub

		''' <summary>
		''' Only the key columns refuse nulls. Columns taken over from the tables this one refers to, and
		''' the amounts worked out from a row's values, are filled by the adapter when it reads a row.
		''' </summary>
		Private Sub InitClass()
			' An empty expression means the value is stored, not computed. MappingType.Element
			' writes the value as a child element in XML.
			columnIDGKSTAVKA = New DataColumn("IDGKSTAVKA", GetType(System.Int32), "", MappingType.Element)
			columnIDGKSTAVKA.AllowDBNull = False
			' Every column gets a Vallevan.InternalName property equal to its own column name.
			columnIDGKSTAVKA.ExtendedProperties.Add("Vallevan.InternalName", "IDGKSTAVKA")
			Me.Columns.Add(columnIDGKSTAVKA)
			columnBROJDOKUMENTA = New DataColumn("BROJDOKUMENTA", GetType(System.Int32), "", MappingType.Element)
			columnBROJDOKUMENTA.ExtendedProperties.Add("Vallevan.InternalName", "BROJDOKUMENTA")
			Me.Columns.Add(columnBROJDOKUMENTA)
			columnBROJSTAVKE = New DataColumn("BROJSTAVKE", GetType(System.Int32), "", MappingType.Element)
			columnBROJSTAVKE.ExtendedProperties.Add("Vallevan.InternalName", "BROJSTAVKE")
			Me.Columns.Add(columnBROJSTAVKE)
			columnDATUMDOKUMENTA = New DataColumn("DATUMDOKUMENTA", GetType(System.DateTime), "", MappingType.Element)
			columnDATUMDOKUMENTA.ExtendedProperties.Add("Vallevan.InternalName", "DATUMDOKUMENTA")
			Me.Columns.Add(columnDATUMDOKUMENTA)
			columnDATUMDVO = New DataColumn("DATUMDVO", GetType(System.DateTime), "", MappingType.Element)
			columnDATUMDVO.ExtendedProperties.Add("Vallevan.InternalName", "DATUMDVO")
			Me.Columns.Add(columnDATUMDVO)
			columnDATUMPRIJAVE = New DataColumn("DATUMPRIJAVE", GetType(System.DateTime), "", MappingType.Element)
			columnDATUMPRIJAVE.ExtendedProperties.Add("Vallevan.InternalName", "DATUMPRIJAVE")
			Me.Columns.Add(columnDATUMPRIJAVE)
			columnDATUMVALUTE = New DataColumn("DATUMVALUTE", GetType(System.DateTime), "", MappingType.Element)
			columnDATUMVALUTE.ExtendedProperties.Add("Vallevan.InternalName", "DATUMVALUTE")
			Me.Columns.Add(columnDATUMVALUTE)
			' DUGUJE, POTRAZUJE and ZATVORENIIZNOS are Decimal and accept DBNull.
			columnDUGUJE = New DataColumn("DUGUJE", GetType(System.Decimal), "", MappingType.Element)
			columnDUGUJE.ExtendedProperties.Add("Vallevan.InternalName", "DUGUJE")
			Me.Columns.Add(columnDUGUJE)
			' MaxLength is checked when a value is assigned. A string of up to 4 characters is
			' stored; a 5-character value is refused with an exception.
			columnGODINA = New DataColumn("GODINA", GetType(System.String), "", MappingType.Element)
			columnGODINA.MaxLength = 4
			columnGODINA.ExtendedProperties.Add("Vallevan.InternalName", "GODINA")
			Me.Columns.Add(columnGODINA)
			columnIDDOKUMENT = New DataColumn("IDDOKUMENT", GetType(System.Int32), "", MappingType.Element)
			columnIDDOKUMENT.ExtendedProperties.Add("Vallevan.InternalName", "IDDOKUMENT")
			Me.Columns.Add(columnIDDOKUMENT)
			columnIDKONTO = New DataColumn("IDKONTO", GetType(System.String), "", MappingType.Element)
			' The same limit applies here: IDKONTO takes at most 14 characters.
			columnIDKONTO.MaxLength = 14
			columnIDKONTO.ExtendedProperties.Add("Vallevan.InternalName", "IDKONTO")
			Me.Columns.Add(columnIDKONTO)
			columnIDMJESTOTROSKA = New DataColumn("IDMJESTOTROSKA", GetType(System.Int32), "", MappingType.Element)
			columnIDMJESTOTROSKA.ExtendedProperties.Add("Vallevan.InternalName", "IDMJESTOTROSKA")
			Me.Columns.Add(columnIDMJESTOTROSKA)
			columnIDORGJED = New DataColumn("IDORGJED", GetType(System.Int32), "", MappingType.Element)
			columnIDORGJED.ExtendedProperties.Add("Vallevan.InternalName", "IDORGJED")
			Me.Columns.Add(columnIDORGJED)
			columnIDPARTNER = New DataColumn("IDPARTNER", GetType(System.Int32), "", MappingType.Element)
			columnIDPARTNER.ExtendedProperties.Add("Vallevan.InternalName", "IDPARTNER")
			Me.Columns.Add(columnIDPARTNER)
			columnOPIS = New DataColumn("OPIS", GetType(System.String), "", MappingType.Element)
			' OPIS takes at most 100 characters, and ORIGINALNIDOKUMENT, below, at most 50.
			columnOPIS.MaxLength = 100
			columnOPIS.ExtendedProperties.Add("Vallevan.InternalName", "OPIS")
			Me.Columns.Add(columnOPIS)
			columnORIGINALNIDOKUMENT = New DataColumn("ORIGINALNIDOKUMENT", GetType(System.String), "", MappingType.Element)
			columnORIGINALNIDOKUMENT.MaxLength = 50
			columnORIGINALNIDOKUMENT.ExtendedProperties.Add("Vallevan.InternalName", "ORIGINALNIDOKUMENT")
			Me.Columns.Add(columnORIGINALNIDOKUMENT)
			columnPOTRAZUJE = New DataColumn("POTRAZUJE", GetType(System.Decimal), "", MappingType.Element)
			columnPOTRAZUJE.ExtendedProperties.Add("Vallevan.InternalName", "POTRAZUJE")
			Me.Columns.Add(columnPOTRAZUJE)
			' STATUSGK is a Boolean that also accepts DBNull, so it can hold three states.
			columnSTATUSGK = New DataColumn("STATUSGK", GetType(System.Boolean), "", MappingType.Element)
			columnSTATUSGK.ExtendedProperties.Add("Vallevan.InternalName", "STATUSGK")
			Me.Columns.Add(columnSTATUSGK)
			columnZATVORENIIZNOS = New DataColumn("ZATVORENIIZNOS", GetType(System.Decimal), "", MappingType.Element)
			columnZATVORENIIZNOS.ExtendedProperties.Add("Vallevan.InternalName", "ZATVORENIIZNOS")
			Me.Columns.Add(columnZATVORENIIZNOS)
			' This column and the string columns after it get no MaxLength, so their length is not
			' limited.
			columnSKRACENIDOKUMENT = New DataColumn("SKRACENIDOKUMENT", GetType(System.String), "", MappingType.Element)
			columnSKRACENIDOKUMENT.ExtendedProperties.Add("Vallevan.InternalName", "SKRACENIDOKUMENT")
			Me.Columns.Add(columnSKRACENIDOKUMENT)
			columnNAZIVDOKUMENT = New DataColumn("NAZIVDOKUMENT", GetType(System.String), "", MappingType.Element)
			columnNAZIVDOKUMENT.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVDOKUMENT")
			Me.Columns.Add(columnNAZIVDOKUMENT)
			columnNAZIVMJESTOTROSKA = New DataColumn("NAZIVMJESTOTROSKA", GetType(System.String), "", MappingType.Element)
			columnNAZIVMJESTOTROSKA.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVMJESTOTROSKA")
			Me.Columns.Add(columnNAZIVMJESTOTROSKA)
			columnNAZIVORGJED = New DataColumn("NAZIVORGJED", GetType(System.String), "", MappingType.Element)
			columnNAZIVORGJED.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVORGJED")
			Me.Columns.Add(columnNAZIVORGJED)
			columnNAZIVKONTO = New DataColumn("NAZIVKONTO", GetType(System.String), "", MappingType.Element)
			columnNAZIVKONTO.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVKONTO")
			Me.Columns.Add(columnNAZIVKONTO)
			columnIDAKTIVNOST = New DataColumn("IDAKTIVNOST", GetType(System.Int32), "", MappingType.Element)
			columnIDAKTIVNOST.ExtendedProperties.Add("Vallevan.InternalName", "IDAKTIVNOST")
			Me.Columns.Add(columnIDAKTIVNOST)
			columnNAZIVAKTIVNOST = New DataColumn("NAZIVAKTIVNOST", GetType(System.String), "", MappingType.Element)
			columnNAZIVAKTIVNOST.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVAKTIVNOST")
			Me.Columns.Add(columnNAZIVAKTIVNOST)
			columnNAZIVPARTNER = New DataColumn("NAZIVPARTNER", GetType(System.String), "", MappingType.Element)
			columnNAZIVPARTNER.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVPARTNER")
			Me.Columns.Add(columnNAZIVPARTNER)
			' The key is set only after its column has been added. Setting PrimaryKey adds a
			' unique constraint on IDGKSTAVKA.
			Me.PrimaryKey = New DataColumn() {columnIDGKSTAVKA}
			' LevelName repeats the table name, matching ObjectName on the data set.
			Me.ExtendedProperties.Add("LevelName", "GKSTAVKA")
		End Sub

		''' <summary>
		''' NewRow, and every base path that builds rows, comes through here. This is what makes the
		''' casts in Item and NewGKSTAVKARow hold.
		''' </summary>
		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			Return New GKSTAVKARow(builder)
		End Function

		''' <summary>
		''' The base class uses this type when it builds typed row arrays, for example the result of
		''' Select.
		''' </summary>
		Protected Overrides Function GetRowType() As System.Type
			Return GetType(GKSTAVKARow)
		End Function
	End Class

	''' <summary>
	''' A row whose typed properties index the row through the owning table's column fields.
	''' </summary>
	Public Class GKSTAVKARow
		Inherits DataRow

		''' <summary>
		''' The owning table is cached once in the constructor and used by every accessor.
		''' </summary>
		Public tableGKSTAVKA As GKSTAVKADataTable

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			' DataRowBuilder has already attached the row to its table. The cast succeeds because
			' only GKSTAVKADataTable's NewRowFromBuilder calls this constructor.
			tableGKSTAVKA = CType(Me.Table, GKSTAVKADataTable)
		End Sub

		Public Property IDGKSTAVKA() As Integer
			Get
				' There is no Try here. On a new row whose key has not been set, the value is
				' DBNull, and the raw InvalidCastException reaches the caller.
				Return CType(Me(Me.tableGKSTAVKA.columnIDGKSTAVKA), Integer)
			End Get
			Set(ByVal Value As Integer)
				Me(Me.tableGKSTAVKA.columnIDGKSTAVKA) = Value
			End Set
		End Property

		''' <summary>
		''' Returns True only before the key is assigned, since the table does not accept a row
		''' whose key is null.
		''' </summary>
		Public Function IsIDGKSTAVKANull() As Boolean
			Return Me.IsNull(Me.tableGKSTAVKA.columnIDGKSTAVKA)
		End Function

		Public Property IDDOKUMENT() As Integer
			Get
				Try
					' CType on a DBNull value throws InvalidCastException. The Catch rethrows it
					' as StrongTypingException, keeping the original as the inner exception.
					' Callers check IsIDDOKUMENTNull first to avoid it.
					Return CType(Me(Me.tableGKSTAVKA.columnIDDOKUMENT), Integer)
				Catch e As InvalidCastException
					Throw New StrongTypingException("Cannot get value IDDOKUMENT because it is DBNull.", e)
				End Try
			End Get
			Set(ByVal Value As Integer)
				Me(Me.tableGKSTAVKA.columnIDDOKUMENT) = Value
			End Set
		End Property

		Public Function IsIDDOKUMENTNull() As Boolean
			Return Me.IsNull(Me.tableGKSTAVKA.columnIDDOKUMENT)
		End Function

		Public Property IDKONTO() As String
			Get
				Try
					Return CType(Me(Me.tableGKSTAVKA.columnIDKONTO), String)
				Catch e As InvalidCastException
					Throw New StrongTypingException("Cannot get value IDKONTO because it is DBNull.", e)
				End Try
			End Get
			Set(ByVal Value As String)
				' The 14-character limit of the column is enforced on this assignment.
				Me(Me.tableGKSTAVKA.columnIDKONTO) = Value
			End Set
		End Property

		Public Function IsIDKONTONull() As Boolean
			Return Me.IsNull(Me.tableGKSTAVKA.columnIDKONTO)
		End Function

		Public Property IDMJESTOTROSKA() As Integer
			Get
				Try
					Return CType(Me(Me.tableGKSTAVKA.columnIDMJESTOTROSKA), Integer)
				Catch e As InvalidCastException
					Throw New StrongTypingException("Cannot get value IDMJESTOTROSKA because it is DBNull.", e)
				End Try
			End Get
			Set(ByVal Value As Integer)
				Me(Me.tableGKSTAVKA.columnIDMJESTOTROSKA) = Value
			End Set
		End Property

		Public Function IsIDMJESTOTROSKANull() As Boolean
			Return Me.IsNull(Me.tableGKSTAVKA.columnIDMJESTOTROSKA)
		End Function

		''' <summary>
		''' Convert.DBNull is DBNull.Value. After this call IsIDMJESTOTROSKANull returns True and
		''' the getter throws StrongTypingException.
		''' </summary>
		Public Sub SetIDMJESTOTROSKANull()
			Me(Me.tableGKSTAVKA.columnIDMJESTOTROSKA) = Convert.DBNull
		End Sub

		Public Property IDORGJED() As Integer
			Get
				Try
					Return CType(Me(Me.tableGKSTAVKA.columnIDORGJED), Integer)
				Catch e As InvalidCastException
					Throw New StrongTypingException("Cannot get value IDORGJED because it is DBNull.", e)
				End Try
			End Get
			Set(ByVal Value As Integer)
				Me(Me.tableGKSTAVKA.columnIDORGJED) = Value
			End Set
		End Property

		Public Function IsIDORGJEDNull() As Boolean
			Return Me.IsNull(Me.tableGKSTAVKA.columnIDORGJED)
		End Function

		Public Sub SetIDORGJEDNull()
			Me(Me.tableGKSTAVKA.columnIDORGJED) = Convert.DBNull
		End Sub

		Public Property IDPARTNER() As Integer
			Get
				Try
					Return CType(Me(Me.tableGKSTAVKA.columnIDPARTNER), Integer)
				Catch e As InvalidCastException
					Throw New StrongTypingException("Cannot get value IDPARTNER because it is DBNull.", e)
				End Try
			End Get
			Set(ByVal Value As Integer)
				Me(Me.tableGKSTAVKA.columnIDPARTNER) = Value
			End Set
		End Property

		Public Function IsIDPARTNERNull() As Boolean
			Return Me.IsNull(Me.tableGKSTAVKA.columnIDPARTNER)
		End Function

		Public Sub SetIDPARTNERNull()
			Me(Me.tableGKSTAVKA.columnIDPARTNER) = Convert.DBNull
		End Sub

		''' <summary>
		''' For this column and the name columns that follow, the row offers only null checks and
		''' null setters. Their values are read through the row indexer, using the table's column
		''' properties.
		''' </summary>
		Public Function IsSKRACENIDOKUMENTNull() As Boolean
			Return Me.IsNull(Me.tableGKSTAVKA.columnSKRACENIDOKUMENT)
		End Function

		Public Sub SetSKRACENIDOKUMENTNull()
			Me(Me.tableGKSTAVKA.columnSKRACENIDOKUMENT) = Convert.DBNull
		End Sub

		Public Function IsNAZIVDOKUMENTNull() As Boolean
			Return Me.IsNull(Me.tableGKSTAVKA.columnNAZIVDOKUMENT)
		End Function

		Public Sub SetNAZIVDOKUMENTNull()
			Me(Me.tableGKSTAVKA.columnNAZIVDOKUMENT) = Convert.DBNull
		End Sub

		Public Function IsNAZIVMJESTOTROSKANull() As Boolean
			Return Me.IsNull(Me.tableGKSTAVKA.columnNAZIVMJESTOTROSKA)
		End Function

		Public Sub SetNAZIVMJESTOTROSKANull()
			Me(Me.tableGKSTAVKA.columnNAZIVMJESTOTROSKA) = Convert.DBNull
		End Sub

		Public Function IsNAZIVORGJEDNull() As Boolean
			Return Me.IsNull(Me.tableGKSTAVKA.columnNAZIVORGJED)
		End Function

		Public Sub SetNAZIVORGJEDNull()
			Me(Me.tableGKSTAVKA.columnNAZIVORGJED) = Convert.DBNull
		End Sub

		Public Property IDAKTIVNOST() As Integer
			Get
				Try
					' IDAKTIVNOST follows the same pattern: a DBNull value surfaces as
					' StrongTypingException rather than as InvalidCastException.
					Return CType(Me(Me.tableGKSTAVKA.columnIDAKTIVNOST), Integer)
				Catch e As InvalidCastException
					Throw New StrongTypingException("Cannot get value IDAKTIVNOST because it is DBNull.", e)
				End Try
			End Get
			Set(ByVal Value As Integer)
				Me(Me.tableGKSTAVKA.columnIDAKTIVNOST) = Value
			End Set
		End Property

		Public Function IsNAZIVPARTNERNull() As Boolean
			Return Me.IsNull(Me.tableGKSTAVKA.columnNAZIVPARTNER)
		End Function

		''' <summary>
		''' Clearing NAZIVPARTNER leaves IDPARTNER unchanged; each column is set independently.
		''' </summary>
		Public Sub SetNAZIVPARTNERNull()
			Me(Me.tableGKSTAVKA.columnNAZIVPARTNER) = Convert.DBNull
		End Sub
	End Class
End Class
