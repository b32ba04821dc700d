' Defines a strongly typed ADO.NET DataSet that carries a single table named IRA, with a typed
' table class, a typed row class and typed row-change event arguments nested inside it. A new set
' builds its table and 21 columns in code through the two InitClass methods. Deserialization, XML
' reading and cloning instead rebuild or copy the schema and then call the InitVars methods, which
' look the table and columns up by name and rebind the cached fields. Typed rows read and write
' cells through those cached column fields, so every path that replaces the schema must end with
' InitVars before typed accessors are used. Table row events are passed on as IRARowChangeEvent
' arguments, raised after the standard DataTable events.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports System.Xml

''' <summary>
''' Serializable is what lets the protected constructor that takes SerializationInfo rebuild the
''' set; the set owns exactly one table in every path that creates it from code.
''' </summary>
<Serializable(), _
  System.ComponentModel.Designer("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class IRADataSet
    Inherits DataSet

    ''' <summary>
    ''' Cached reference to the IRA table. InitClass sets it on construction and InitVars reassigns
    ''' it by looking the table up by name; it is Nothing when the set holds no table called IRA.
    ''' </summary>
    Public tableIRA As IRADataTable

#Region "Class Constructor"

    ''' <summary>
    ''' Parameterless construction builds the full schema in code, giving an empty IRA table with
    ''' all columns and the composite primary key already in place.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitClass()
    End Sub

#End Region

    ''' <summary>
    ''' Produces the schema as an XmlSchema object by writing this set's own schema into a memory
    ''' stream and reading it back; rewinding to position 0 is needed because writing leaves the
    ''' stream at its end, where a read would find no content.
    ''' </summary>
    Protected Overrides Function GetSchemaSerializable() As Xml.Schema.XmlSchema
        Dim stream As New IO.MemoryStream()
        WriteXmlSchema(New XmlTextWriter(stream, Nothing))
        stream.Position = 0
        ' Passing Nothing as the validation handler means schema errors surface as exceptions from
        ' Read rather than through a callback.
        Return Xml.Schema.XmlSchema.Read(New XmlTextReader(stream), Nothing)
    End Function

    ''' <summary>
    ''' Replaces the whole schema and content of this set with what the reader supplies. Reset drops
    ''' the existing tables first, so tableIRA is stale until InitVars runs at the end.
    ''' </summary>
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Xml.XmlReader)
        Reset()
        ' The XML is loaded into a plain DataSet first so its schema and data can be inspected
        ' before anything is copied into this typed set.
        Dim ds As New DataSet()

        ds.ReadXml(reader)

        ' An empty typed shell is added under the same name before merging, so Merge fills this
        ' IRADataTable instead of creating a plain DataTable. When the XML has no IRA table
        ' nothing typed is added, and InitVars later leaves tableIRA as Nothing.
        If Not (ds.Tables("IRA") Is Nothing) Then
            Tables.Add(New IRADataTable(ds.Tables("IRA")))
        End If

        ' Set-level settings are taken from the loaded set so this typed set matches the XML
        ' rather than keeping the values InitClass would give.
        DataSetName = ds.DataSetName
        Prefix = ds.Prefix
        Me.Namespace = ds.Namespace
        Locale = ds.Locale
        CaseSensitive = ds.CaseSensitive
        EnforceConstraints = ds.EnforceConstraints
        ' MissingSchemaAction.Add lets Merge create the columns, keys and any other tables here;
        ' the shell table has no columns of its own, so without this step it would stay empty.
        ' False means incoming values are not held back in favour of existing changes, and after
        ' Reset there are none.
        Merge(ds, False, System.Data.MissingSchemaAction.Add)
        ' Must follow Merge, because only then do the named columns exist for InitVars to bind.
        InitVars()
    End Sub

    ''' <summary>
    ''' Deserialization constructor. When the stream carries a schema string it takes the same
    ''' shell-then-merge route as ReadXmlSerializable, with schema only; otherwise it falls back to
    ''' the code-built schema. In both cases the row data is loaded afterwards by
    ''' GetSerializationData.
    ''' </summary>
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        ' Reads the entry stored under the key XmlSchema as a string; SerializationInfo.GetValue
        ' throws if no entry of that name exists.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(System.String)), String)

        If (Not (strSchema) Is Nothing) Then
            Dim ds As New DataSet()
            Dim schemaReader As New XmlTextReader(New System.IO.StringReader(strSchema))
            ' Clearing XmlResolver stops the reader from fetching external resources that the
            ' schema text refers to, so only the string itself is parsed.
            schemaReader.XmlResolver = Nothing
            ds.ReadXmlSchema(schemaReader)

            ' As in ReadXmlSerializable, the typed shell must already be in Tables before Merge so
            ' the merged columns land in an IRADataTable.
            If Not (ds.Tables("IRA") Is Nothing) Then
                Tables.Add(New IRADataTable(ds.Tables("IRA")))
            End If

            DataSetName = ds.DataSetName
            Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Locale = ds.Locale
            CaseSensitive = ds.CaseSensitive
            EnforceConstraints = ds.EnforceConstraints
            ' Only schema is merged here, no rows; InitVars then binds the column fields to the
            ' columns that Merge created.
            Merge(ds, False, System.Data.MissingSchemaAction.Add)
            InitVars()
        Else
            ' Without a schema string the set builds its table and columns itself, exactly as the
            ' parameterless constructor does.
            InitClass()
        End If

        ' Called last so that rows are loaded into a schema that is already complete and bound.
        GetSerializationData(info, context)
    End Sub

    ''' <summary>
    ''' Builds the set-level schema: names the set, creates the IRA table through its own InitClass,
    ''' and records descriptive extended properties. Only constructors call it, and it expects a
    ''' fresh set, since ExtendedProperties.Add throws ArgumentException for a key that is already
    ''' present.
    ''' </summary>
    Private Sub InitClass()
        DataSetName = "IRADataSet"
        Me.Namespace = "http://www.tempuri.org/IRA"

        ' The parameterless IRADataTable constructor names the table IRA and creates all 21
        ' columns, so the later lookup by that name in InitVars finds this same table.
        tableIRA = New IRADataTable()
        Tables.Add(tableIRA)

        ' These entries are plain strings carried with the set and written out with its schema;
        ' nothing in this set or its nested classes reads them back.
        ExtendedProperties.Add("DataAdapterName", "IRADataAdapter")
        ExtendedProperties.Add("Vallevan.PermissionBaseId", "1007")
        ExtendedProperties.Add("DataSetName", "IRADataSet")
        ExtendedProperties.Add("DataAdapterInterfaceName", "IIRADataAdapter")
        ExtendedProperties.Add("ObjectName", "IRA")
        ExtendedProperties.Add("ObjectDescription", "IRA")
        ExtendedProperties.Add("ObjectType", "BusinessComponent")
        ExtendedProperties.Add("ObjectPath", "\BusinessComponents")
        ExtendedProperties.Add("NameSpace", "NorveLio")
        ExtendedProperties.Add("DataChangeFrequency", "PrettyOften")
        ExtendedProperties.Add("CachePriority", "Medium")
    End Sub

    ''' <summary>
    ''' Cloning copies schema but not rows. InitVars then looks the clone's IRA table up by name, so
    ''' the IRA property of the copy returns the table the clone's own Tables collection holds.
    ''' </summary>
    Public Overrides Function Clone() As System.Data.DataSet
        Dim cln As IRADataSet = CType(MyBase.Clone, IRADataSet)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Rebinds tableIRA by name and, when the table exists, has it rebind its column fields; each
    ''' path that builds the schema without InitClass calls this. A missing IRA table leaves
    ''' tableIRA as Nothing, and the IRA property then returns Nothing.
    ''' </summary>
    Friend Sub InitVars()
        tableIRA = CType(Tables("IRA"), IRADataTable)
        If Not (tableIRA Is Nothing) Then
            tableIRA.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' Returning False tells design-time serialization not to emit the Tables collection, because
    ''' InitClass recreates the table in code.
    ''' </summary>
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Likewise for Relations; InitClass defines none.
    ''' </summary>
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Follows the ShouldSerialize plus property name convention that component-model serialization
    ''' finds by reflection, so the IRA property is not persisted either.
    ''' </summary>
    Private Function ShouldSerializeIRA() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Returns the cached field without a lookup, so it reflects the last InitClass or InitVars
    ''' call rather than the current contents of Tables.
    ''' </summary>
    <ComponentModel.DesignerSerializationVisibility(ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property IRA() As IRADataTable
        Get
            Return Me.tableIRA
        End Get
    End Property

#Region "Derived DataSet TypedDataTable"

    ''' <summary>
    ''' Typed table for IRA rows: it caches one field per column, enforces a three-part primary key,
    ''' creates IRARow instances for new rows and re-raises row events in typed form. Enumerating it
    ''' yields the rows of its Rows collection.
    ''' </summary>
    <Serializable()> _
    Public Class IRADataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Column fields are public and writable; every typed accessor in IRARow reaches them
        ''' through the Column properties, so reassigning one outside InitClass or InitVars
        ''' redirects those accessors.
        ''' </summary>
        Public columnIDIRA As DataColumn

        Public columnIRAGODINA As DataColumn

        Public columnIDDOKUMENT As DataColumn

        Public columnIDTIPDOKUMENTA As DataColumn

        Public columnIDTIPIRA As DataColumn

        Public columnNAZIVTIPIRA As DataColumn

        Public columnIDPARTNER As DataColumn

        Public columnNAZIVPARTNER As DataColumn

        Public columnNEPODLEZE As DataColumn

        Public columnIZVOZ As DataColumn

        Public columnOSTALO As DataColumn

        Public columnOSNOVICAZA0 As DataColumn

        Public columnPOREZNIOSNOVICA As DataColumn

        Public columnPOREZNIPOREZ As DataColumn

        Public columnKRAJNJAOSNOVICA As DataColumn

        Public columnKRAJNJAPOREZ As DataColumn

        Public columnUKUPNOIRA As DataColumn

        Public columnDVOIRA As DataColumn

        Public columnVALUTAIRA As DataColumn

        Public columnnapomenaira As DataColumn

        Public columndatumira As DataColumn

#Region " Class Constructors "

        ''' <summary>
        ''' Used by the set's InitClass; the columns and key are built directly by InitClass here.
        ''' </summary>
        Friend Sub New()
            MyBase.New("IRA")
            InitClass()
        End Sub

        ''' <summary>
        ''' Runtime deserialization of a table on its own: the base constructor restores columns and
        ''' rows from the info, then InitVars binds the fields to them.
        ''' </summary>
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
            InitVars()
        End Sub

        ''' <summary>
        ''' Creates an empty shell named after the given table and copies a few table-level
        ''' settings. It adds no columns, because callers fill it afterwards through DataSet.Merge.
        ''' The source table must belong to a DataSet, since its settings are compared against
        ''' table.DataSet.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)

            ' Case sensitivity, locale and namespace are copied only where the source table
            ' differs from its set, so otherwise this table follows the set it is added to. For
            ' example, a source table with CaseSensitive True inside a set with False gives this
            ' table True.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                CaseSensitive = table.CaseSensitive
            End If

            ' Locales are compared by their culture names, so two CultureInfo objects for the same
            ' culture count as equal and no explicit locale is set.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Locale = table.Locale
            End If

            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If

            ' These three are copied unconditionally, whether or not they differ from any
            ' set-level value.
            Prefix = table.Prefix
            MinimumCapacity = table.MinimumCapacity
            DisplayExpression = table.DisplayExpression
        End Sub

#End Region

        ''' <summary>
        ''' Counts every row in Rows, which includes rows marked Deleted until AcceptChanges removes
        ''' them.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Column properties return the cached fields without any lookup, so each is Nothing if
        ''' InitVars found no column of that name.
        ''' </summary>
        Public ReadOnly Property IDIRAColumn() As DataColumn
            Get
                Return Me.columnIDIRA
            End Get
        End Property

        Public ReadOnly Property IRAGODINAColumn() As DataColumn
            Get
                Return Me.columnIRAGODINA
            End Get
        End Property

        Public ReadOnly Property IDDOKUMENTColumn() As DataColumn
            Get
                Return Me.columnIDDOKUMENT
            End Get
        End Property

        Public ReadOnly Property IDTIPDOKUMENTAColumn() As DataColumn
            Get
                Return Me.columnIDTIPDOKUMENTA
            End Get
        End Property

        Public ReadOnly Property IDTIPIRAColumn() As DataColumn
            Get
                Return Me.columnIDTIPIRA
            End Get
        End Property

        Public ReadOnly Property NAZIVTIPIRAColumn() As DataColumn
            Get
                Return Me.columnNAZIVTIPIRA
            End Get
        End Property

        Public ReadOnly Property IDPARTNERColumn() As DataColumn
            Get
                Return Me.columnIDPARTNER
            End Get
        End Property

        Public ReadOnly Property NAZIVPARTNERColumn() As DataColumn
            Get
                Return Me.columnNAZIVPARTNER
            End Get
        End Property

        Public ReadOnly Property NEPODLEZEColumn() As DataColumn
            Get
                Return Me.columnNEPODLEZE
            End Get
        End Property

        Public ReadOnly Property IZVOZColumn() As DataColumn
            Get
                Return Me.columnIZVOZ
            End Get
        End Property

        Public ReadOnly Property OSTALOColumn() As DataColumn
            Get
                Return Me.columnOSTALO
            End Get
        End Property

        Public ReadOnly Property OSNOVICAZA0Column() As DataColumn
            Get
                Return Me.columnOSNOVICAZA0
            End Get
        End Property

        Public ReadOnly Property POREZNIOSNOVICAColumn() As DataColumn
            Get
                Return Me.columnPOREZNIOSNOVICA
            End Get
        End Property

        Public ReadOnly Property POREZNIPOREZColumn() As DataColumn
            Get
                Return Me.columnPOREZNIPOREZ
            End Get
        End Property

        Public ReadOnly Property KRAJNJAOSNOVICAColumn() As DataColumn
            Get
                Return Me.columnKRAJNJAOSNOVICA
            End Get
        End Property

        Public ReadOnly Property KRAJNJAPOREZColumn() As DataColumn
            Get
                Return Me.columnKRAJNJAPOREZ
            End Get
        End Property

        Public ReadOnly Property UKUPNOIRAColumn() As DataColumn
            Get
                Return Me.columnUKUPNOIRA
            End Get
        End Property

        Public ReadOnly Property DVOIRAColumn() As DataColumn
            Get
                Return Me.columnDVOIRA
            End Get
        End Property

        Public ReadOnly Property VALUTAIRAColumn() As DataColumn
            Get
                Return Me.columnVALUTAIRA
            End Get
        End Property

        Public ReadOnly Property napomenairaColumn() As DataColumn
            Get
                Return Me.columnnapomenaira
            End Get
        End Property

        Public ReadOnly Property datumiraColumn() As DataColumn
            Get
                Return Me.columndatumira
            End Get
        End Property

        ''' <summary>
        ''' Casts the row at the given position in Rows; an index outside 0 to Count minus 1 makes
        ''' the underlying collection throw.
        ''' </summary>
        Public Default ReadOnly Property Item(ByVal index As Integer) As IRARow
            Get
                Return CType(Rows(index), IRARow)
            End Get
        End Property

        ''' <summary>
        ''' Typed counterparts of the standard row events; each is raised from the matching On
        ''' override after the base event, carrying the row as an IRARow.
        ''' </summary>
        Public Event IRARowChanged As IRARowChangeEventHandler

        Public Event IRARowChanging As IRARowChangeEventHandler

        Public Event IRARowDeleted As IRARowChangeEventHandler

        Public Event IRARowDeleting As IRARowChangeEventHandler

        ''' <summary>
        ''' Adds a row that must come from this table's NewIRARow or NewRow; the primary key and the
        ''' non-null columns are checked as it is added.
        ''' </summary>
        Public Overloads Sub AddIRARow(ByVal row As IRARow)
            MyBase.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Creates a row, fills 18 of the 21 columns by name and adds it. The three it leaves out,
        ''' IDTIPDOKUMENTA, NAZIVTIPIRA and NAZIVPARTNER, are the columns whose ReadOnly metadata is
        ''' true and which allow DBNull, so they keep their DBNull default.
        ''' </summary>
        Public Overloads Function AddIRARow(ByVal iDIRA As Integer, ByVal iRAGODINA As String, ByVal iDDOKUMENT As Integer, ByVal iDTIPIRA As Integer, ByVal iDPARTNER As Integer, ByVal nEPODLEZE As Decimal, ByVal iZVOZ As Decimal, ByVal oSTALO As Decimal, ByVal oSNOVICAZA0 As Decimal, ByVal pOREZNIOSNOVICA As Decimal, ByVal pOREZNIPOREZ As Decimal, ByVal kRAJNJAOSNOVICA As Decimal, ByVal kRAJNJAPOREZ As Decimal, ByVal uKUPNOIRA As Decimal, ByVal dVOIRA As Date, ByVal vALUTAIRA As Date, ByVal napomenaira As String, ByVal datumira As Date) As IRARow
            Dim rowIRARow As IRARow = CType(NewRow, IRARow)

            ' Assignments go through column names, so each string here must match a name created
            ' in InitClass. An IRAGODINA value longer than 4 characters, such as ABCDE, is
            ' rejected by that column's MaxLength.
            rowIRARow("IDIRA") = iDIRA
            rowIRARow("IRAGODINA") = iRAGODINA
            rowIRARow("IDDOKUMENT") = iDDOKUMENT
            rowIRARow("IDTIPIRA") = iDTIPIRA
            rowIRARow("IDPARTNER") = iDPARTNER
            rowIRARow("NEPODLEZE") = nEPODLEZE
            rowIRARow("IZVOZ") = iZVOZ
            rowIRARow("OSTALO") = oSTALO
            rowIRARow("OSNOVICAZA0") = oSNOVICAZA0
            rowIRARow("POREZNIOSNOVICA") = pOREZNIOSNOVICA
            rowIRARow("POREZNIPOREZ") = pOREZNIPOREZ
            rowIRARow("KRAJNJAOSNOVICA") = kRAJNJAOSNOVICA
            rowIRARow("KRAJNJAPOREZ") = kRAJNJAPOREZ
            rowIRARow("UKUPNOIRA") = uKUPNOIRA
            rowIRARow("DVOIRA") = dVOIRA
            rowIRARow("VALUTAIRA") = vALUTAIRA
            rowIRARow("napomenaira") = napomenaira
            rowIRARow("datumira") = datumira

            ' Adding checks the composite key: a second row with the same IDIRA, IRAGODINA and
            ' IDDOKUMENT raises ConstraintException and the new row is not added.
            MyBase.Rows.Add(rowIRARow)

            Return rowIRARow
        End Function

        ''' <summary>
        ''' Looks a row up by the full primary key. Values must follow the key's column order from
        ''' InitClass, IDIRA then IRAGODINA then IDDOKUMENT; keys 5, A1, 7 match only a row holding
        ''' exactly those three values. No match returns Nothing, and a table without a primary key
        ''' makes Find throw MissingPrimaryKeyException.
        ''' </summary>
        Public Function FindByIDIRAIRAGODINAIDDOKUMENT(ByVal iDIRA As Integer, ByVal iRAGODINA As String, ByVal iDDOKUMENT As Integer) As IRARow
            Return CType(Rows.Find(New Object() {iDIRA, iRAGODINA, iDDOKUMENT}), IRARow)
        End Function

        ''' <summary>
        ''' Enumerates Rows directly, so items come back as Object and need a cast to IRARow;
        ''' deleted rows still in the collection are included.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' The clone gets the schema without rows; InitVars binds its column fields to the clone's
        ''' own columns by name.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As IRADataTable = CType(MyBase.Clone, IRADataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Binds every column field by name. DataColumnCollection returns Nothing for an unknown
        ''' name, so a schema lacking a column leaves that field Nothing rather than failing here.
        ''' </summary>
        Friend Sub InitVars()
            columnIDIRA = MyBase.Columns("IDIRA")
            columnIRAGODINA = MyBase.Columns("IRAGODINA")
            columnIDDOKUMENT = MyBase.Columns("IDDOKUMENT")
            columnIDTIPDOKUMENTA = MyBase.Columns("IDTIPDOKUMENTA")
            columnIDTIPIRA = MyBase.Columns("IDTIPIRA")
            columnNAZIVTIPIRA = MyBase.Columns("NAZIVTIPIRA")
            columnIDPARTNER = MyBase.Columns("IDPARTNER")
            columnNAZIVPARTNER = MyBase.Columns("NAZIVPARTNER")
            columnNEPODLEZE = MyBase.Columns("NEPODLEZE")
            columnIZVOZ = MyBase.Columns("IZVOZ")
            columnOSTALO = MyBase.Columns("OSTALO")
            columnOSNOVICAZA0 = MyBase.Columns("OSNOVICAZA0")
            columnPOREZNIOSNOVICA = MyBase.Columns("POREZNIOSNOVICA")
            columnPOREZNIPOREZ = MyBase.Columns("POREZNIPOREZ")
            columnKRAJNJAOSNOVICA = MyBase.Columns("KRAJNJAOSNOVICA")
            columnKRAJNJAPOREZ = MyBase.Columns("KRAJNJAPOREZ")
            columnUKUPNOIRA = MyBase.Columns("UKUPNOIRA")
            columnDVOIRA = MyBase.Columns("DVOIRA")
            columnVALUTAIRA = MyBase.Columns("VALUTAIRA")
            columnnapomenaira = MyBase.Columns("napomenaira")
            columndatumira = MyBase.Columns("datumira")
        End Sub

        ''' <summary>
        ''' Creates the 21 columns in a fixed order, then the composite primary key. Only
        ''' AllowDBNull, MaxLength, Caption and DefaultValue change how the table behaves; the
        ''' extended properties are string metadata that nothing in these classes reads. Running it
        ''' on a table that already has these columns fails, since Columns.Add rejects a duplicate
        ''' column name.
        ''' </summary>
        Public Sub InitClass()
            ' An empty expression makes this a stored column, not a computed one, and
            ' MappingType.Element writes it as an XML element.
            columnIDIRA = New DataColumn("IDIRA", GetType(System.Int32), "", MappingType.Element)
            columnIDIRA.AllowDBNull = False
            columnIDIRA.Caption = "IDIRA"
            ' With a DBNull default and AllowDBNull False, a new row starts with no IDIRA and
            ' cannot be added until one is set.
            columnIDIRA.DefaultValue = Convert.DBNull
            columnIDIRA.ExtendedProperties.Add("IsKey", "true")
            columnIDIRA.ExtendedProperties.Add("ReadOnly", "false")
            columnIDIRA.ExtendedProperties.Add("VallevanType", "int")
            columnIDIRA.ExtendedProperties.Add("Description", "IDIRA")
            columnIDIRA.ExtendedProperties.Add("Length", "6")
            columnIDIRA.ExtendedProperties.Add("Decimals", "0")
            columnIDIRA.ExtendedProperties.Add("AllowDBNulls", "false")
            columnIDIRA.ExtendedProperties.Add("IsInReader", "true")
            columnIDIRA.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnIDIRA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnIDIRA.ExtendedProperties.Add("Vallevan.InternalName", "IDIRA")
            MyBase.Columns.Add(columnIDIRA)

            ' IRAGODINA is the only string part of the key; MaxLength 4 caps its length, in step
            ' with the Length metadata entry.
            columnIRAGODINA = New DataColumn("IRAGODINA", GetType(System.String), "", MappingType.Element)
            columnIRAGODINA.AllowDBNull = False
            columnIRAGODINA.Caption = "IRAGODINA"
            columnIRAGODINA.MaxLength = 4
            columnIRAGODINA.DefaultValue = Convert.DBNull
            columnIRAGODINA.ExtendedProperties.Add("IsKey", "true")
            columnIRAGODINA.ExtendedProperties.Add("ReadOnly", "false")
            columnIRAGODINA.ExtendedProperties.Add("VallevanType", "svchar")
            columnIRAGODINA.ExtendedProperties.Add("Description", "IRAGODINA")
            columnIRAGODINA.ExtendedProperties.Add("Length", "4")
            columnIRAGODINA.ExtendedProperties.Add("Decimals", "0")
            columnIRAGODINA.ExtendedProperties.Add("AllowDBNulls", "false")
            columnIRAGODINA.ExtendedProperties.Add("IsInReader", "true")
            columnIRAGODINA.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnIRAGODINA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnIRAGODINA.ExtendedProperties.Add("Vallevan.InternalName", "IRAGODINA")
            MyBase.Columns.Add(columnIRAGODINA)

            ' The caption differs from the column name; all lookups in this file still use the
            ' name IDDOKUMENT.
            columnIDDOKUMENT = New DataColumn("IDDOKUMENT", GetType(System.Int32), "", MappingType.Element)
            columnIDDOKUMENT.AllowDBNull = False
            columnIDDOKUMENT.Caption = "Šifra dokumenta"
            columnIDDOKUMENT.DefaultValue = Convert.DBNull
            columnIDDOKUMENT.ExtendedProperties.Add("IsKey", "true")
            columnIDDOKUMENT.ExtendedProperties.Add("ReadOnly", "false")
            columnIDDOKUMENT.ExtendedProperties.Add("VallevanType", "int")
            columnIDDOKUMENT.ExtendedProperties.Add("Description", "Šifra dokumenta")
            columnIDDOKUMENT.ExtendedProperties.Add("Length", "6")
            columnIDDOKUMENT.ExtendedProperties.Add("Decimals", "0")
            columnIDDOKUMENT.ExtendedProperties.Add("AllowDBNulls", "false")
            columnIDDOKUMENT.ExtendedProperties.Add("IsInReader", "true")
            columnIDDOKUMENT.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnIDDOKUMENT.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnIDDOKUMENT.ExtendedProperties.Add("Vallevan.InternalName", "IDDOKUMENT")
            MyBase.Columns.Add(columnIDDOKUMENT)

            ' The first nullable column. Its ReadOnly metadata is true, but the column's own
            ' ReadOnly property stays False, so the table still accepts writes to it.
            columnIDTIPDOKUMENTA = New DataColumn("IDTIPDOKUMENTA", GetType(System.Int32), "", MappingType.Element)
            columnIDTIPDOKUMENTA.AllowDBNull = True
            columnIDTIPDOKUMENTA.Caption = "IDTIPDOKUMENTA"
            columnIDTIPDOKUMENTA.DefaultValue = Convert.DBNull
            columnIDTIPDOKUMENTA.ExtendedProperties.Add("IsKey", "false")
            columnIDTIPDOKUMENTA.ExtendedProperties.Add("ReadOnly", "true")
            columnIDTIPDOKUMENTA.ExtendedProperties.Add("VallevanType", "int")
            columnIDTIPDOKUMENTA.ExtendedProperties.Add("Description", "IDTIPDOKUMENTA")
            columnIDTIPDOKUMENTA.ExtendedProperties.Add("Length", "5")
            columnIDTIPDOKUMENTA.ExtendedProperties.Add("Decimals", "0")
            columnIDTIPDOKUMENTA.ExtendedProperties.Add("AllowDBNulls", "true")
            columnIDTIPDOKUMENTA.ExtendedProperties.Add("IsInReader", "true")
            columnIDTIPDOKUMENTA.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnIDTIPDOKUMENTA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnIDTIPDOKUMENTA.ExtendedProperties.Add("Vallevan.InternalName", "IDTIPDOKUMENTA")
            MyBase.Columns.Add(columnIDTIPDOKUMENTA)

            ' IDTIPIRA rejects DBNull at table level, unlike the nullable name column that follows
            ' it.
            columnIDTIPIRA = New DataColumn("IDTIPIRA", GetType(System.Int32), "", MappingType.Element)
            columnIDTIPIRA.AllowDBNull = False
            columnIDTIPIRA.Caption = "Šifra tip IRA"
            columnIDTIPIRA.DefaultValue = Convert.DBNull
            columnIDTIPIRA.ExtendedProperties.Add("IsKey", "false")
            columnIDTIPIRA.ExtendedProperties.Add("ReadOnly", "false")
            columnIDTIPIRA.ExtendedProperties.Add("VallevanType", "int")
            columnIDTIPIRA.ExtendedProperties.Add("Description", "Šifra tip IRA")
            columnIDTIPIRA.ExtendedProperties.Add("Length", "6")
            columnIDTIPIRA.ExtendedProperties.Add("Decimals", "0")
            columnIDTIPIRA.ExtendedProperties.Add("AllowDBNulls", "false")
            columnIDTIPIRA.ExtendedProperties.Add("IsInReader", "true")
            columnIDTIPIRA.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnIDTIPIRA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnIDTIPIRA.ExtendedProperties.Add("Vallevan.InternalName", "IDTIPIRA")
            MyBase.Columns.Add(columnIDTIPIRA)

            ' A name longer than 100 characters is rejected by MaxLength.
            columnNAZIVTIPIRA = New DataColumn("NAZIVTIPIRA", GetType(System.String), "", MappingType.Element)
            columnNAZIVTIPIRA.AllowDBNull = True
            columnNAZIVTIPIRA.Caption = "Naziv tip IRA"
            columnNAZIVTIPIRA.MaxLength = 100
            columnNAZIVTIPIRA.DefaultValue = Convert.DBNull
            columnNAZIVTIPIRA.ExtendedProperties.Add("IsKey", "false")
            columnNAZIVTIPIRA.ExtendedProperties.Add("ReadOnly", "true")
            columnNAZIVTIPIRA.ExtendedProperties.Add("VallevanType", "svchar")
            columnNAZIVTIPIRA.ExtendedProperties.Add("Description", "Naziv tip IRA")
            columnNAZIVTIPIRA.ExtendedProperties.Add("Length", "100")
            columnNAZIVTIPIRA.ExtendedProperties.Add("Decimals", "0")
            columnNAZIVTIPIRA.ExtendedProperties.Add("AllowDBNulls", "true")
            columnNAZIVTIPIRA.ExtendedProperties.Add("IsInReader", "true")
            columnNAZIVTIPIRA.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnNAZIVTIPIRA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnNAZIVTIPIRA.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVTIPIRA")
            MyBase.Columns.Add(columnNAZIVTIPIRA)

            columnIDPARTNER = New DataColumn("IDPARTNER", GetType(System.Int32), "", MappingType.Element)
            columnIDPARTNER.AllowDBNull = False
            columnIDPARTNER.Caption = "Šifra partnera"
            columnIDPARTNER.DefaultValue = Convert.DBNull
            columnIDPARTNER.ExtendedProperties.Add("IsKey", "false")
            columnIDPARTNER.ExtendedProperties.Add("ReadOnly", "false")
            columnIDPARTNER.ExtendedProperties.Add("VallevanType", "int")
            columnIDPARTNER.ExtendedProperties.Add("Description", "Šifra partnera")
            columnIDPARTNER.ExtendedProperties.Add("Length", "9")
            columnIDPARTNER.ExtendedProperties.Add("Decimals", "0")
            columnIDPARTNER.ExtendedProperties.Add("AllowDBNulls", "false")
            columnIDPARTNER.ExtendedProperties.Add("IsInReader", "true")
            columnIDPARTNER.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnIDPARTNER.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnIDPARTNER.ExtendedProperties.Add("Vallevan.InternalName", "IDPARTNER")
            MyBase.Columns.Add(columnIDPARTNER)

            ' RightTrim exists only as metadata; the table stores strings as given, so trailing
            ' spaces in a partner name are kept.
            columnNAZIVPARTNER = New DataColumn("NAZIVPARTNER", GetType(System.String), "", MappingType.Element)
            columnNAZIVPARTNER.AllowDBNull = True
            columnNAZIVPARTNER.Caption = "Naziv partnera"
            columnNAZIVPARTNER.MaxLength = 100
            columnNAZIVPARTNER.DefaultValue = Convert.DBNull
            columnNAZIVPARTNER.ExtendedProperties.Add("IsKey", "false")
            columnNAZIVPARTNER.ExtendedProperties.Add("ReadOnly", "true")
            columnNAZIVPARTNER.ExtendedProperties.Add("VallevanType", "svchar")
            columnNAZIVPARTNER.ExtendedProperties.Add("Description", "Naziv partnera")
            columnNAZIVPARTNER.ExtendedProperties.Add("Length", "100")
            columnNAZIVPARTNER.ExtendedProperties.Add("Decimals", "0")
            columnNAZIVPARTNER.ExtendedProperties.Add("AllowDBNulls", "true")
            columnNAZIVPARTNER.ExtendedProperties.Add("RightTrim", "true")
            columnNAZIVPARTNER.ExtendedProperties.Add("IsInReader", "true")
            columnNAZIVPARTNER.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnNAZIVPARTNER.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnNAZIVPARTNER.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVPARTNER")
            MyBase.Columns.Add(columnNAZIVPARTNER)

            ' Values are stored as Decimal whatever VallevanType says. Length 8 and Decimals 2 are
            ' not applied by the table, so 12.345 keeps its third decimal place.
            columnNEPODLEZE = New DataColumn("NEPODLEZE", GetType(System.Decimal), "", MappingType.Element)
            columnNEPODLEZE.AllowDBNull = False
            columnNEPODLEZE.Caption = "NEPODLEZE"
            columnNEPODLEZE.DefaultValue = Convert.DBNull
            columnNEPODLEZE.ExtendedProperties.Add("IsKey", "false")
            columnNEPODLEZE.ExtendedProperties.Add("ReadOnly", "false")
            columnNEPODLEZE.ExtendedProperties.Add("VallevanType", "int")
            columnNEPODLEZE.ExtendedProperties.Add("Description", "NEPODLEZE")
            columnNEPODLEZE.ExtendedProperties.Add("Length", "8")
            columnNEPODLEZE.ExtendedProperties.Add("Decimals", "2")
            columnNEPODLEZE.ExtendedProperties.Add("AllowDBNulls", "false")
            columnNEPODLEZE.ExtendedProperties.Add("IsInReader", "true")
            columnNEPODLEZE.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnNEPODLEZE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnNEPODLEZE.ExtendedProperties.Add("Vallevan.InternalName", "NEPODLEZE")
            MyBase.Columns.Add(columnNEPODLEZE)

            ' Together with NEPODLEZE, IZVOZ through UKUPNOIRA form nine Decimal columns that
            ' reject DBNull, so AddIRARow needs a value for each.
            columnIZVOZ = New DataColumn("IZVOZ", GetType(System.Decimal), "", MappingType.Element)
            columnIZVOZ.AllowDBNull = False
            columnIZVOZ.Caption = "IZVOZ"
            columnIZVOZ.DefaultValue = Convert.DBNull
            columnIZVOZ.ExtendedProperties.Add("IsKey", "false")
            columnIZVOZ.ExtendedProperties.Add("ReadOnly", "false")
            columnIZVOZ.ExtendedProperties.Add("VallevanType", "int")
            columnIZVOZ.ExtendedProperties.Add("Description", "IZVOZ")
            columnIZVOZ.ExtendedProperties.Add("Length", "8")
            columnIZVOZ.ExtendedProperties.Add("Decimals", "2")
            columnIZVOZ.ExtendedProperties.Add("AllowDBNulls", "false")
            columnIZVOZ.ExtendedProperties.Add("IsInReader", "true")
            columnIZVOZ.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnIZVOZ.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnIZVOZ.ExtendedProperties.Add("Vallevan.InternalName", "IZVOZ")
            MyBase.Columns.Add(columnIZVOZ)

            columnOSTALO = New DataColumn("OSTALO", GetType(System.Decimal), "", MappingType.Element)
            columnOSTALO.AllowDBNull = False
            columnOSTALO.Caption = "OSTALO"
            columnOSTALO.DefaultValue = Convert.DBNull
            columnOSTALO.ExtendedProperties.Add("IsKey", "false")
            columnOSTALO.ExtendedProperties.Add("ReadOnly", "false")
            columnOSTALO.ExtendedProperties.Add("VallevanType", "int")
            columnOSTALO.ExtendedProperties.Add("Description", "OSTALO")
            columnOSTALO.ExtendedProperties.Add("Length", "8")
            columnOSTALO.ExtendedProperties.Add("Decimals", "2")
            columnOSTALO.ExtendedProperties.Add("AllowDBNulls", "false")
            columnOSTALO.ExtendedProperties.Add("IsInReader", "true")
            columnOSTALO.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnOSTALO.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnOSTALO.ExtendedProperties.Add("Vallevan.InternalName", "OSTALO")
            MyBase.Columns.Add(columnOSTALO)

            ' Caption and Description contain a space that the column name lacks; code must use
            ' the name OSNOVICAZA0.
            columnOSNOVICAZA0 = New DataColumn("OSNOVICAZA0", GetType(System.Decimal), "", MappingType.Element)
            columnOSNOVICAZA0.AllowDBNull = False
            columnOSNOVICAZA0.Caption = "OSNOVICAZ A0"
            columnOSNOVICAZA0.DefaultValue = Convert.DBNull
            columnOSNOVICAZA0.ExtendedProperties.Add("IsKey", "false")
            columnOSNOVICAZA0.ExtendedProperties.Add("ReadOnly", "false")
            columnOSNOVICAZA0.ExtendedProperties.Add("VallevanType", "int")
            columnOSNOVICAZA0.ExtendedProperties.Add("Description", "OSNOVICAZ A0")
            columnOSNOVICAZA0.ExtendedProperties.Add("Length", "8")
            columnOSNOVICAZA0.ExtendedProperties.Add("Decimals", "2")
            columnOSNOVICAZA0.ExtendedProperties.Add("AllowDBNulls", "false")
            columnOSNOVICAZA0.ExtendedProperties.Add("IsInReader", "true")
            columnOSNOVICAZA0.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnOSNOVICAZA0.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnOSNOVICAZA0.ExtendedProperties.Add("Vallevan.InternalName", "OSNOVICAZA0")
            MyBase.Columns.Add(columnOSNOVICAZA0)

            columnPOREZNIOSNOVICA = New DataColumn("POREZNIOSNOVICA", GetType(System.Decimal), "", MappingType.Element)
            columnPOREZNIOSNOVICA.AllowDBNull = False
            columnPOREZNIOSNOVICA.Caption = "POREZNIOSNOVICA"
            columnPOREZNIOSNOVICA.DefaultValue = Convert.DBNull
            columnPOREZNIOSNOVICA.ExtendedProperties.Add("IsKey", "false")
            columnPOREZNIOSNOVICA.ExtendedProperties.Add("ReadOnly", "false")
            columnPOREZNIOSNOVICA.ExtendedProperties.Add("VallevanType", "int")
            columnPOREZNIOSNOVICA.ExtendedProperties.Add("Description", "POREZNIOSNOVICA")
            columnPOREZNIOSNOVICA.ExtendedProperties.Add("Length", "8")
            columnPOREZNIOSNOVICA.ExtendedProperties.Add("Decimals", "2")
            columnPOREZNIOSNOVICA.ExtendedProperties.Add("AllowDBNulls", "false")
            columnPOREZNIOSNOVICA.ExtendedProperties.Add("IsInReader", "true")
            columnPOREZNIOSNOVICA.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnPOREZNIOSNOVICA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnPOREZNIOSNOVICA.ExtendedProperties.Add("Vallevan.InternalName", "POREZNIOSNOVICA")
            MyBase.Columns.Add(columnPOREZNIOSNOVICA)

            columnPOREZNIPOREZ = New DataColumn("POREZNIPOREZ", GetType(System.Decimal), "", MappingType.Element)
            columnPOREZNIPOREZ.AllowDBNull = False
            columnPOREZNIPOREZ.Caption = "POREZNIPOREZ"
            columnPOREZNIPOREZ.DefaultValue = Convert.DBNull
            columnPOREZNIPOREZ.ExtendedProperties.Add("IsKey", "false")
            columnPOREZNIPOREZ.ExtendedProperties.Add("ReadOnly", "false")
            columnPOREZNIPOREZ.ExtendedProperties.Add("VallevanType", "int")
            columnPOREZNIPOREZ.ExtendedProperties.Add("Description", "POREZNIPOREZ")
            columnPOREZNIPOREZ.ExtendedProperties.Add("Length", "8")
            columnPOREZNIPOREZ.ExtendedProperties.Add("Decimals", "2")
            columnPOREZNIPOREZ.ExtendedProperties.Add("AllowDBNulls", "false")
            columnPOREZNIPOREZ.ExtendedProperties.Add("IsInReader", "true")
            columnPOREZNIPOREZ.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnPOREZNIPOREZ.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnPOREZNIPOREZ.ExtendedProperties.Add("Vallevan.InternalName", "POREZNIPOREZ")
            MyBase.Columns.Add(columnPOREZNIPOREZ)

            columnKRAJNJAOSNOVICA = New DataColumn("KRAJNJAOSNOVICA", GetType(System.Decimal), "", MappingType.Element)
            columnKRAJNJAOSNOVICA.AllowDBNull = False
            columnKRAJNJAOSNOVICA.Caption = "KRAJNJAOSNOVICA"
            columnKRAJNJAOSNOVICA.DefaultValue = Convert.DBNull
            columnKRAJNJAOSNOVICA.ExtendedProperties.Add("IsKey", "false")
            columnKRAJNJAOSNOVICA.ExtendedProperties.Add("ReadOnly", "false")
            columnKRAJNJAOSNOVICA.ExtendedProperties.Add("VallevanType", "int")
            columnKRAJNJAOSNOVICA.ExtendedProperties.Add("Description", "KRAJNJAOSNOVICA")
            columnKRAJNJAOSNOVICA.ExtendedProperties.Add("Length", "8")
            columnKRAJNJAOSNOVICA.ExtendedProperties.Add("Decimals", "2")
            columnKRAJNJAOSNOVICA.ExtendedProperties.Add("AllowDBNulls", "false")
            columnKRAJNJAOSNOVICA.ExtendedProperties.Add("IsInReader", "true")
            columnKRAJNJAOSNOVICA.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnKRAJNJAOSNOVICA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnKRAJNJAOSNOVICA.ExtendedProperties.Add("Vallevan.InternalName", "KRAJNJAOSNOVICA")
            MyBase.Columns.Add(columnKRAJNJAOSNOVICA)

            columnKRAJNJAPOREZ = New DataColumn("KRAJNJAPOREZ", GetType(System.Decimal), "", MappingType.Element)
            columnKRAJNJAPOREZ.AllowDBNull = False
            columnKRAJNJAPOREZ.Caption = "KRAJNJAPOREZ"
            columnKRAJNJAPOREZ.DefaultValue = Convert.DBNull
            columnKRAJNJAPOREZ.ExtendedProperties.Add("IsKey", "false")
            columnKRAJNJAPOREZ.ExtendedProperties.Add("ReadOnly", "false")
            columnKRAJNJAPOREZ.ExtendedProperties.Add("VallevanType", "int")
            columnKRAJNJAPOREZ.ExtendedProperties.Add("Description", "KRAJNJAPOREZ")
            columnKRAJNJAPOREZ.ExtendedProperties.Add("Length", "8")
            columnKRAJNJAPOREZ.ExtendedProperties.Add("Decimals", "2")
            columnKRAJNJAPOREZ.ExtendedProperties.Add("AllowDBNulls", "false")
            columnKRAJNJAPOREZ.ExtendedProperties.Add("IsInReader", "true")
            columnKRAJNJAPOREZ.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnKRAJNJAPOREZ.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnKRAJNJAPOREZ.ExtendedProperties.Add("Vallevan.InternalName", "KRAJNJAPOREZ")
            MyBase.Columns.Add(columnKRAJNJAPOREZ)

            ' The expression is empty, so UKUPNOIRA is stored as given and not computed from the
            ' other amount columns; nothing in the table keeps it in step with them.
            columnUKUPNOIRA = New DataColumn("UKUPNOIRA", GetType(System.Decimal), "", MappingType.Element)
            columnUKUPNOIRA.AllowDBNull = False
            columnUKUPNOIRA.Caption = "UKUPNOIRA"
            columnUKUPNOIRA.DefaultValue = Convert.DBNull
            columnUKUPNOIRA.ExtendedProperties.Add("IsKey", "false")
            columnUKUPNOIRA.ExtendedProperties.Add("ReadOnly", "false")
            columnUKUPNOIRA.ExtendedProperties.Add("VallevanType", "int")
            columnUKUPNOIRA.ExtendedProperties.Add("Description", "UKUPNOIRA")
            columnUKUPNOIRA.ExtendedProperties.Add("Length", "8")
            columnUKUPNOIRA.ExtendedProperties.Add("Decimals", "2")
            columnUKUPNOIRA.ExtendedProperties.Add("AllowDBNulls", "false")
            columnUKUPNOIRA.ExtendedProperties.Add("IsInReader", "true")
            columnUKUPNOIRA.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnUKUPNOIRA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnUKUPNOIRA.ExtendedProperties.Add("Vallevan.InternalName", "UKUPNOIRA")
            MyBase.Columns.Add(columnUKUPNOIRA)

            ' DateTime column; the Length 8 metadata has no effect, and both the date and the time
            ' of day of a value are stored.
            columnDVOIRA = New DataColumn("DVOIRA", GetType(System.DateTime), "", MappingType.Element)
            columnDVOIRA.AllowDBNull = False
            columnDVOIRA.Caption = "DVOIRA"
            columnDVOIRA.DefaultValue = Convert.DBNull
            columnDVOIRA.ExtendedProperties.Add("IsKey", "false")
            columnDVOIRA.ExtendedProperties.Add("ReadOnly", "false")
            columnDVOIRA.ExtendedProperties.Add("VallevanType", "date")
            columnDVOIRA.ExtendedProperties.Add("Description", "DVOIRA")
            columnDVOIRA.ExtendedProperties.Add("Length", "8")
            columnDVOIRA.ExtendedProperties.Add("Decimals", "0")
            columnDVOIRA.ExtendedProperties.Add("AllowDBNulls", "false")
            columnDVOIRA.ExtendedProperties.Add("IsInReader", "true")
            columnDVOIRA.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnDVOIRA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnDVOIRA.ExtendedProperties.Add("Vallevan.InternalName", "DVOIRA")
            MyBase.Columns.Add(columnDVOIRA)

            columnVALUTAIRA = New DataColumn("VALUTAIRA", GetType(System.DateTime), "", MappingType.Element)
            columnVALUTAIRA.AllowDBNull = False
            columnVALUTAIRA.Caption = "VALUTAIRA"
            columnVALUTAIRA.DefaultValue = Convert.DBNull
            columnVALUTAIRA.ExtendedProperties.Add("IsKey", "false")
            columnVALUTAIRA.ExtendedProperties.Add("ReadOnly", "false")
            columnVALUTAIRA.ExtendedProperties.Add("VallevanType", "date")
            columnVALUTAIRA.ExtendedProperties.Add("Description", "VALUTAIRA")
            columnVALUTAIRA.ExtendedProperties.Add("Length", "8")
            columnVALUTAIRA.ExtendedProperties.Add("Decimals", "0")
            columnVALUTAIRA.ExtendedProperties.Add("AllowDBNulls", "false")
            columnVALUTAIRA.ExtendedProperties.Add("IsInReader", "true")
            columnVALUTAIRA.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnVALUTAIRA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnVALUTAIRA.ExtendedProperties.Add("Vallevan.InternalName", "VALUTAIRA")
            MyBase.Columns.Add(columnVALUTAIRA)

            ' Optional note text: nullable, capped at 100 characters, with the same metadata-only
            ' RightTrim flag as NAZIVPARTNER.
            columnnapomenaira = New DataColumn("napomenaira", GetType(System.String), "", MappingType.Element)
            columnnapomenaira.AllowDBNull = True
            columnnapomenaira.Caption = "napomenaira"
            columnnapomenaira.MaxLength = 100
            columnnapomenaira.DefaultValue = Convert.DBNull
            columnnapomenaira.ExtendedProperties.Add("IsKey", "false")
            columnnapomenaira.ExtendedProperties.Add("ReadOnly", "false")
            columnnapomenaira.ExtendedProperties.Add("VallevanType", "svchar")
            columnnapomenaira.ExtendedProperties.Add("Description", "napomenaira")
            columnnapomenaira.ExtendedProperties.Add("Length", "100")
            columnnapomenaira.ExtendedProperties.Add("Decimals", "0")
            columnnapomenaira.ExtendedProperties.Add("AllowDBNulls", "true")
            columnnapomenaira.ExtendedProperties.Add("RightTrim", "true")
            columnnapomenaira.ExtendedProperties.Add("IsInReader", "true")
            columnnapomenaira.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnnapomenaira.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnnapomenaira.ExtendedProperties.Add("Vallevan.InternalName", "napomenaira")
            MyBase.Columns.Add(columnnapomenaira)

            ' Unlike the note column before it, this date column rejects DBNull.
            columndatumira = New DataColumn("datumira", GetType(System.DateTime), "", MappingType.Element)
            columndatumira.AllowDBNull = False
            columndatumira.Caption = "datumira"
            columndatumira.DefaultValue = Convert.DBNull
            columndatumira.ExtendedProperties.Add("IsKey", "false")
            columndatumira.ExtendedProperties.Add("ReadOnly", "false")
            columndatumira.ExtendedProperties.Add("VallevanType", "date")
            columndatumira.ExtendedProperties.Add("Description", "datumira")
            columndatumira.ExtendedProperties.Add("Length", "8")
            columndatumira.ExtendedProperties.Add("Decimals", "0")
            columndatumira.ExtendedProperties.Add("AllowDBNulls", "false")
            columndatumira.ExtendedProperties.Add("IsInReader", "true")
            columndatumira.ExtendedProperties.Add("Vallevan.Casing", "default")
            columndatumira.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columndatumira.ExtendedProperties.Add("Vallevan.InternalName", "datumira")
            MyBase.Columns.Add(columndatumira)

            ' Setting PrimaryKey adds a unique constraint over the three columns together, so rows
            ' may share one or two of the values but not all three; for example 1, A, 1 and 1, A,
            ' 2 can coexist.
            Me.PrimaryKey = New DataColumn() {columnIDIRA, columnIRAGODINA, columnIDDOKUMENT}

            ' Table-level metadata strings; ParentLvl is an empty string and, like the rest, is
            ' not read by these classes.
            ExtendedProperties.Add("ParentLvl", "")
            ExtendedProperties.Add("LevelName", "IRA")
            ExtendedProperties.Add("Description", "IRA")
            ExtendedProperties.Add("Vallevan.EditInDataGrid", "True")
        End Sub

        ''' <summary>
        ''' Returns a detached row built by NewRowFromBuilder, with every column at its DBNull
        ''' default; it joins the table only through AddIRARow or Rows.Add.
        ''' </summary>
        Public Function NewIRARow() As IRARow
            Return CType(NewRow, IRARow)
        End Function

        ''' <summary>
        ''' Makes NewRow, and every row the base table creates, an IRARow, which is what lets the
        ''' CType casts to IRARow in this class succeed.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New IRARow(builder)
        End Function

        ''' <summary>
        ''' Reports IRARow as the row type so base methods that allocate row arrays, such as Select,
        ''' create arrays of IRARow.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(IRARow)
        End Function

        ''' <summary>
        ''' The base call comes first, so handlers of the standard RowChanged event run before typed
        ''' handlers; the cast relies on NewRowFromBuilder making every row of this table an IRARow.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent IRARowChanged(Me, New IRARowChangeEvent(CType(e.Row, IRARow), e.Action))
        End Sub

        ''' <summary>
        ''' Raised before a change is committed; an exception thrown by a handler propagates to the
        ''' code that changed the row.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent IRARowChanging(Me, New IRARowChangeEvent(CType(e.Row, IRARow), e.Action))
        End Sub

        ''' <summary>
        ''' Fires after the row is marked Deleted; reading its current values then throws
        ''' DeletedRowInaccessibleException, so handlers must read the Original version.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent IRARowDeleted(Me, New IRARowChangeEvent(CType(e.Row, IRARow), e.Action))
        End Sub

        ''' <summary>
        ''' Fires before deletion, while the row's current values are still readable.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent IRARowDeleting(Me, New IRARowChangeEvent(CType(e.Row, IRARow), e.Action))
        End Sub

        ''' <summary>
        ''' Rows.Remove detaches the row at once and leaves no Deleted row behind, so a data adapter
        ''' update would not see it as a deletion, unlike DataRow.Delete.
        ''' </summary>
        Public Sub RemoveIRARow(ByVal row As IRARow)
            Rows.Remove(row)
        End Sub

    End Class

#End Region

#Region "Derived DataSet TypedDataRow"

    ''' <summary>
    ''' Typed row: each property reads or writes one cell through the table's cached column field,
    ''' with IsNull checks for every column and SetNull helpers for the non-key ones.
    ''' </summary>
    Public Class IRARow
        Inherits DataRow

        ''' <summary>
        ''' Owning table cached at construction; a row never moves to another table, so the cache
        ''' stays valid for the row's whole life.
        ''' </summary>
        Public tableIRA As IRADataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' The base constructor has already set Me.Table from the builder, so this cast
            ' succeeds for rows that IRADataTable creates.
            tableIRA = CType(Me.Table, IRADataTable)
        End Sub

        ''' <summary>
        ''' The three key properties read without the Try block used elsewhere: on a row whose IDIRA
        ''' is still DBNull, such as a fresh NewIRARow, the getter throws InvalidCastException
        ''' rather than StrongTypingException.
        ''' </summary>
        Public Property IDIRA() As Integer
            Get
                Return CType(Me(tableIRA.IDIRAColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(tableIRA.IDIRAColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Key columns get IsNull checks but no SetNull helpers, and their columns reject DBNull
        ''' for rows in the table.
        ''' </summary>
        Public Function IsIDIRANull() As Boolean
            Return Me.IsNull(Me.tableIRA.IDIRAColumn)
        End Function

        Public Property IRAGODINA() As String
            Get
                Return CType(Me(tableIRA.IRAGODINAColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(tableIRA.IRAGODINAColumn) = Value
            End Set
        End Property

        Public Function IsIRAGODINANull() As Boolean
            Return Me.IsNull(Me.tableIRA.IRAGODINAColumn)
        End Function

        Public Property IDDOKUMENT() As Integer
            Get
                Return CType(Me(tableIRA.IDDOKUMENTColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(tableIRA.IDDOKUMENTColumn) = Value
            End Set
        End Property

        Public Function IsIDDOKUMENTNull() As Boolean
            Return Me.IsNull(Me.tableIRA.IDDOKUMENTColumn)
        End Function

        ''' <summary>
        ''' A DBNull cell makes the cast fail, and the InvalidCastException is rewrapped as
        ''' StrongTypingException with the original as inner exception, so callers should test
        ''' IsIDTIPDOKUMENTANull first.
        ''' </summary>
        Public Property IDTIPDOKUMENTA() As Integer
            Get
                Try
                    Return CType(Me(tableIRA.IDTIPDOKUMENTAColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value IDTIPDOKUMENTA because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Integer)
                ' A typed Integer can never carry DBNull, so SetIDTIPDOKUMENTANull is the only way
                ' back to null.
                Me(tableIRA.IDTIPDOKUMENTAColumn) = Value
            End Set
        End Property

        Public Function IsIDTIPDOKUMENTANull() As Boolean
            Return Me.IsNull(Me.tableIRA.IDTIPDOKUMENTAColumn)
        End Function

        ''' <summary>
        ''' Accepted whether or not the row is in the table, because this column's AllowDBNull is
        ''' True.
        ''' </summary>
        Public Sub SetIDTIPDOKUMENTANull()
            Me(Me.tableIRA.IDTIPDOKUMENTAColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' Same wrapping as above, but this column rejects DBNull in the table, so the exception
        ''' comes mainly from a detached row whose value was never set.
        ''' </summary>
        Public Property IDTIPIRA() As Integer
            Get
                Try
                    Return CType(Me(tableIRA.IDTIPIRAColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value IDTIPIRA because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Integer)
                Me(tableIRA.IDTIPIRAColumn) = Value
            End Set
        End Property

        Public Function IsIDTIPIRANull() As Boolean
            Return Me.IsNull(Me.tableIRA.IDTIPIRAColumn)
        End Function

        ''' <summary>
        ''' IDTIPIRA rejects DBNull: for a row already in the table the assignment is refused with
        ''' NoNullAllowedException unless an explicit edit defers the check, and a detached row
        ''' accepts it but then fails when added.
        ''' </summary>
        Public Sub SetIDTIPIRANull()
            Me(Me.tableIRA.IDTIPIRAColumn) = Convert.DBNull
        End Sub

        Public Property NAZIVTIPIRA() As String
            Get
                Try
                    Return CType(Me(tableIRA.NAZIVTIPIRAColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value NAZIVTIPIRA because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(tableIRA.NAZIVTIPIRAColumn) = Value
            End Set
        End Property

        Public Function IsNAZIVTIPIRANull() As Boolean
            Return Me.IsNull(Me.tableIRA.NAZIVTIPIRAColumn)
        End Function

        ''' <summary>
        ''' Accepted, since NAZIVTIPIRA allows DBNull.
        ''' </summary>
        Public Sub SetNAZIVTIPIRANull()
            Me(Me.tableIRA.NAZIVTIPIRAColumn) = Convert.DBNull
        End Sub

        Public Property IDPARTNER() As Integer
            Get
                Try
                    Return CType(Me(tableIRA.IDPARTNERColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value IDPARTNER because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Integer)
                Me(tableIRA.IDPARTNERColumn) = Value
            End Set
        End Property

        Public Function IsIDPARTNERNull() As Boolean
            Return Me.IsNull(Me.tableIRA.IDPARTNERColumn)
        End Function

        ''' <summary>
        ''' Same rule as SetIDTIPIRANull, because IDPARTNER also rejects DBNull.
        ''' </summary>
        Public Sub SetIDPARTNERNull()
            Me(Me.tableIRA.IDPARTNERColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' Returns the string as stored, trailing spaces included, since nothing here applies the
        ''' RightTrim metadata.
        ''' </summary>
        Public Property NAZIVPARTNER() As String
            Get
                Try
                    Return CType(Me(tableIRA.NAZIVPARTNERColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value NAZIVPARTNER because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                ' A value over 100 characters is rejected by the column's MaxLength.
                Me(tableIRA.NAZIVPARTNERColumn) = Value
            End Set
        End Property

        Public Function IsNAZIVPARTNERNull() As Boolean
            Return Me.IsNull(Me.tableIRA.NAZIVPARTNERColumn)
        End Function

        Public Sub SetNAZIVPARTNERNull()
            Me(Me.tableIRA.NAZIVPARTNERColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' Amount getters convert the stored Decimal back with CType; a DBNull cell, possible on a
        ''' detached row, ends up as StrongTypingException.
        ''' </summary>
        Public Property NEPODLEZE() As Decimal
            Get
                Try
                    Return CType(Me(tableIRA.NEPODLEZEColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value NEPODLEZE because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Decimal)
                Me(tableIRA.NEPODLEZEColumn) = Value
            End Set
        End Property

        Public Function IsNEPODLEZENull() As Boolean
            Return Me.IsNull(Me.tableIRA.NEPODLEZEColumn)
        End Function

        ''' <summary>
        ''' NEPODLEZE rejects DBNull, so this behaves like SetIDTIPIRANull: refused for a row in the
        ''' table, deferred to the add for a detached one.
        ''' </summary>
        Public Sub SetNEPODLEZENull()
            Me(Me.tableIRA.NEPODLEZEColumn) = Convert.DBNull
        End Sub

        Public Property IZVOZ() As Decimal
            Get
                Try
                    Return CType(Me(tableIRA.IZVOZColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value IZVOZ because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Decimal)
                Me(tableIRA.IZVOZColumn) = Value
            End Set
        End Property

        Public Function IsIZVOZNull() As Boolean
            Return Me.IsNull(Me.tableIRA.IZVOZColumn)
        End Function

        Public Sub SetIZVOZNull()
            Me(Me.tableIRA.IZVOZColumn) = Convert.DBNull
        End Sub

        Public Property OSTALO() As Decimal
            Get
                Try
                    Return CType(Me(tableIRA.OSTALOColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value OSTALO because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Decimal)
                Me(tableIRA.OSTALOColumn) = Value
            End Set
        End Property

        Public Function IsOSTALONull() As Boolean
            Return Me.IsNull(Me.tableIRA.OSTALOColumn)
        End Function

        Public Sub SetOSTALONull()
            Me(Me.tableIRA.OSTALOColumn) = Convert.DBNull
        End Sub

        Public Property OSNOVICAZA0() As Decimal
            Get
                Try
                    Return CType(Me(tableIRA.OSNOVICAZA0Column), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value OSNOVICAZA0 because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Decimal)
                Me(tableIRA.OSNOVICAZA0Column) = Value
            End Set
        End Property

        Public Function IsOSNOVICAZA0Null() As Boolean
            Return Me.IsNull(Me.tableIRA.OSNOVICAZA0Column)
        End Function

        Public Sub SetOSNOVICAZA0Null()
            Me(Me.tableIRA.OSNOVICAZA0Column) = Convert.DBNull
        End Sub

        Public Property POREZNIOSNOVICA() As Decimal
            Get
                Try
                    Return CType(Me(tableIRA.POREZNIOSNOVICAColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value POREZNIOSNOVICA because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Decimal)
                Me(tableIRA.POREZNIOSNOVICAColumn) = Value
            End Set
        End Property

        Public Function IsPOREZNIOSNOVICANull() As Boolean
            Return Me.IsNull(Me.tableIRA.POREZNIOSNOVICAColumn)
        End Function

        Public Sub SetPOREZNIOSNOVICANull()
            Me(Me.tableIRA.POREZNIOSNOVICAColumn) = Convert.DBNull
        End Sub

        Public Property POREZNIPOREZ() As Decimal
            Get
                Try
                    Return CType(Me(tableIRA.POREZNIPOREZColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value POREZNIPOREZ because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Decimal)
                Me(tableIRA.POREZNIPOREZColumn) = Value
            End Set
        End Property

        Public Function IsPOREZNIPOREZNull() As Boolean
            Return Me.IsNull(Me.tableIRA.POREZNIPOREZColumn)
        End Function

        Public Sub SetPOREZNIPOREZNull()
            ' Same non-null rule as the other amount columns; a row in the table refuses this.
            Me(Me.tableIRA.POREZNIPOREZColumn) = Convert.DBNull
        End Sub

        Public Property KRAJNJAOSNOVICA() As Decimal
            Get
                Try
                    Return CType(Me(tableIRA.KRAJNJAOSNOVICAColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value KRAJNJAOSNOVICA because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Decimal)
                Me(tableIRA.KRAJNJAOSNOVICAColumn) = Value
            End Set
        End Property

        Public Function IsKRAJNJAOSNOVICANull() As Boolean
            Return Me.IsNull(Me.tableIRA.KRAJNJAOSNOVICAColumn)
        End Function

        Public Sub SetKRAJNJAOSNOVICANull()
            Me(Me.tableIRA.KRAJNJAOSNOVICAColumn) = Convert.DBNull
        End Sub

        Public Property KRAJNJAPOREZ() As Decimal
            Get
                Try
                    Return CType(Me(tableIRA.KRAJNJAPOREZColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value KRAJNJAPOREZ because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Decimal)
                Me(tableIRA.KRAJNJAPOREZColumn) = Value
            End Set
        End Property

        Public Function IsKRAJNJAPOREZNull() As Boolean
            Return Me.IsNull(Me.tableIRA.KRAJNJAPOREZColumn)
        End Function

        Public Sub SetKRAJNJAPOREZNull()
            Me(Me.tableIRA.KRAJNJAPOREZColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' The setter stores whatever total it is given; no check against the other amount columns
        ''' happens here.
        ''' </summary>
        Public Property UKUPNOIRA() As Decimal
            Get
                Try
                    Return CType(Me(tableIRA.UKUPNOIRAColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value UKUPNOIRA because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Decimal)
                Me(tableIRA.UKUPNOIRAColumn) = Value
            End Set
        End Property

        Public Function IsUKUPNOIRANull() As Boolean
            Return Me.IsNull(Me.tableIRA.UKUPNOIRAColumn)
        End Function

        Public Sub SetUKUPNOIRANull()
            Me(Me.tableIRA.UKUPNOIRAColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' Date properties carry the time of day too, so two DVOIRA values on the same day with
        ''' different times compare unequal.
        ''' </summary>
        Public Property DVOIRA() As Date
            Get
                Try
                    Return CType(Me(tableIRA.DVOIRAColumn), Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value DVOIRA because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Date)
                Me(tableIRA.DVOIRAColumn) = Value
            End Set
        End Property

        Public Function IsDVOIRANull() As Boolean
            Return Me.IsNull(Me.tableIRA.DVOIRAColumn)
        End Function

        ''' <summary>
        ''' DVOIRA rejects DBNull, so the same rule as the other non-null SetNull helpers applies.
        ''' </summary>
        Public Sub SetDVOIRANull()
            Me(Me.tableIRA.DVOIRAColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' Same wrapping pattern as DVOIRA; the column rejects DBNull once the row is in the table.
        ''' </summary>
        Public Property VALUTAIRA() As Date
            Get
                Try
                    Return CType(Me(tableIRA.VALUTAIRAColumn), Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value VALUTAIRA because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Date)
                Me(tableIRA.VALUTAIRAColumn) = Value
            End Set
        End Property

        Public Function IsVALUTAIRANull() As Boolean
            Return Me.IsNull(Me.tableIRA.VALUTAIRAColumn)
        End Function

        Public Sub SetVALUTAIRANull()
            Me(Me.tableIRA.VALUTAIRAColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' Nullable note: test IsnapomenairaNull before reading, because a DBNull cell surfaces as
        ''' StrongTypingException.
        ''' </summary>
        Public Property napomenaira() As String
            Get
                Try
                    Return CType(Me(tableIRA.napomenairaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value napomenaira because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(tableIRA.napomenairaColumn) = Value
            End Set
        End Property

        Public Function IsnapomenairaNull() As Boolean
            Return Me.IsNull(Me.tableIRA.napomenairaColumn)
        End Function

        ''' <summary>
        ''' Accepted in every row state covered here, since napomenaira allows DBNull.
        ''' </summary>
        Public Sub SetnapomenairaNull()
            Me(Me.tableIRA.napomenairaColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' datumira rejects DBNull in the table, so the wrapped exception arises mainly on a
        ''' detached row that was never filled.
        ''' </summary>
        Public Property datumira() As Date
            Get
                Try
                    Return CType(Me(tableIRA.datumiraColumn), Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value datumira because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Date)
                Me(tableIRA.datumiraColumn) = Value
            End Set
        End Property

        Public Function IsdatumiraNull() As Boolean
            Return Me.IsNull(Me.tableIRA.datumiraColumn)
        End Function

        ''' <summary>
        ''' Refused for a row already in the table, since datumira rejects DBNull.
        ''' </summary>
        Public Sub SetdatumiraNull()
            Me(Me.tableIRA.datumiraColumn) = Convert.DBNull
        End Sub

    End Class

#End Region

#Region "Derived DataSet RowChangeEvent"

    ''' <summary>
    ''' Event arguments pairing the typed row with the DataRowAction the base table reported, such
    ''' as Add, Change or Delete.
    ''' </summary>
    Public Class IRARowChangeEvent
        Inherits EventArgs

        ''' <summary>
        ''' Public fields set once by the constructor; the Row and Action properties only read them
        ''' back.
        ''' </summary>
        Public eventRow As IRARow

        Public eventAction As DataRowAction

        Public Sub New(ByVal row As IRARow, ByVal action As DataRowAction)
            MyBase.New()
            eventRow = row
            eventAction = action
        End Sub

        Public ReadOnly Property Row() As IRARow
            Get
                Return eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As DataRowAction
            Get
                Return eventAction
            End Get
        End Property

    End Class

#End Region

    ''' <summary>
    ''' Handler signature for the four typed row events; sender is the IRADataTable that raised the
    ''' event.
    ''' </summary>
    Public Delegate Sub IRARowChangeEventHandler(ByVal sender As Object, ByVal e As IRARowChangeEvent)

End Class
