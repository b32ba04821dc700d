' Defines a typed DataSet that holds one table named URA, with a typed table, a typed row, an
' event-argument class and a delegate, all nested in the data set. A normal construction builds
' the table and its columns in code (InitClass). Restoring from XML or from serialization instead
' reads a schema into a plain DataSet, adds an empty URADataTable, merges the schema or data into
' it, and then calls InitVars so the cached table and column fields point at the objects actually
' present. Each URARow reads and writes its values through those cached column fields. Each row
' event of the base DataTable is raised again as a typed URA event.
Option Strict Off
Option Explicit On

Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports System.Xml

''' <summary>
''' Container for the single URA table. It is marked Serializable so the serialization constructor
''' and GetSerializationData can restore it. The designer attribute names a design-time designer
''' type by string.
''' </summary>
<Serializable(), DesignerAttribute("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class URADataSet
    Inherits DataSet

    ''' <summary>
    ''' Cached reference to the table named URA in Tables. InitClass sets it, and InitVars reads it
    ''' again after every step that replaces that table (XML read, deserialization, Clone). It
    ''' becomes Nothing if no such table exists at that point.
    ''' </summary>
    Public tableURA As URADataTable

    ''' <summary>
    ''' Content visibility tells design-time serializers to look at the table's contents rather than
    ''' the reference itself. ShouldSerializeURA further down still reports False for this property.
    ''' </summary>
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> _
Public ReadOnly Property URA() As URADataTable
        Get
            ' Returns the cached field without any lookup, so the value is current only after
            ' InitClass or InitVars has run on this instance.
            Return Me.tableURA
        End Get
    End Property

    ''' <summary>
    ''' Normal construction path: the schema is built in code rather than read from XML or from
    ''' serialized data.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' InitClass adds a table and extended-property keys that must not already exist, so it
        ' runs exactly once per instance: here, or in the fallback branch of the serialization
        ' constructor.
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Produces the schema used for XML serialization. It writes this data set's schema into an
    ''' in-memory stream and parses that stream back as an XmlSchema object, so the result always
    ''' mirrors the current tables and columns.
    ''' </summary>
    Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema
        Dim stream As IO.MemoryStream = New IO.MemoryStream()
        ' Passing Nothing as the encoding makes XmlTextWriter write UTF-8.
        Me.WriteXmlSchema(New XmlTextWriter(stream, Nothing))
        ' Rewinds the stream to its start; without this the reader would begin at the end of the
        ' written schema and find nothing to parse.
        stream.Position = 0
        Return Xml.Schema.XmlSchema.Read(New XmlTextReader(stream), Nothing)
    End Function

    ''' <summary>
    ''' Restores the data set from XML written by XML serialization. Everything is first read into a
    ''' plain DataSet, and this instance is then rebuilt from it. That way the table is a
    ''' URADataTable and its rows are URARow objects rather than plain DataRows.
    ''' </summary>
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As System.Xml.XmlReader)
        ' Reset removes the tables and relations built by the constructor. Without it, adding
        ' another table named URA below would fail on the duplicate name.
        Me.Reset()

        Dim sDs As New DataSet()
        ' The plain DataSet reads both schema and rows from the reader, so at this point its URA
        ' table holds ordinary DataRows with the XML's columns.
        sDs.ReadXml(reader)

        ' If the XML has no URA table, no typed table is added. Merge then copies whatever tables
        ' the XML does hold as plain DataTables, and InitVars leaves tableURA as Nothing.
        If Not sDs.Tables("URA") Is Nothing Then
            ' The shell constructor copies only table-level settings, not columns or rows. The
            ' Merge below matches this table by name and supplies both.
            Me.Tables.Add(New URADataTable(sDs.Tables("URA")))
        End If

        ' Data-set-level settings are copied before the merge. Tables that take case sensitivity,
        ' locale and namespace from their data set therefore already see the values read from the
        ' XML when rows arrive.
        Me.DataSetName = sDs.DataSetName
        Me.Prefix = sDs.Prefix
        Me.Namespace = sDs.Namespace
        Me.Locale = sDs.Locale
        Me.CaseSensitive = sDs.CaseSensitive
        Me.EnforceConstraints = sDs.EnforceConstraints

        ' With preserveChanges False, incoming values overwrite current ones.
        ' MissingSchemaAction.Add adds any table or column not yet present, which is how the empty
        ' URADataTable receives its columns. Rows created in that table go through
        ' NewRowFromBuilder, so they become URARow objects.
        Me.Merge(sDs, False, System.Data.MissingSchemaAction.Add)
        ' Binds tableURA and the table's column fields. In the newly added URADataTable those
        ' fields are still Nothing until this call.
        Me.InitVars()
    End Sub

    ''' <summary>
    ''' Serialization constructor. Only the parameterless base constructor runs, so no tables exist
    ''' yet. The schema comes from the XmlSchema entry, and the rows are loaded at the end by
    ''' GetSerializationData.
    ''' </summary>
    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        ' With Option Strict Off, the Object returned by GetValue converts implicitly to String. A
        ' Nothing value selects the InitClass branch below.
        Dim S As String = info.GetValue("XmlSchema", GetType(System.String))

        If Not S Is Nothing Then
            Dim sDs As DataSet = New DataSet()
            ' Only the schema is read here, so sDs has tables and columns but no rows.
            sDs.ReadXmlSchema(New XmlTextReader(New IO.StringReader(S)))

            ' Same rebuilding steps as ReadXmlSerializable, but the source is a schema string
            ' rather than a full XML document with data.
            If Not sDs.Tables("URA") Is Nothing Then
                Me.Tables.Add(New URADataTable(sDs.Tables("URA")))
            End If

            ' Copied before the merge for the same reason as in ReadXmlSerializable: tables that
            ' inherit these settings must see them before any data is loaded.
            Me.DataSetName = sDs.DataSetName
            Me.Prefix = sDs.Prefix
            Me.Namespace = sDs.Namespace
            Me.Locale = sDs.Locale
            Me.CaseSensitive = sDs.CaseSensitive
            Me.EnforceConstraints = sDs.EnforceConstraints

            ' Merging a schema without rows adds the columns to the typed table and adds no data.
            Me.Merge(sDs, False, System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            ' Without a schema string, the schema is built in code exactly as in the public
            ' constructor.
            Me.InitClass()
        End If

        ' Loads the serialized row data into the tables prepared above. It has to come after
        ' either branch, because the rows are applied to tables and columns that must already
        ' exist.
        Me.GetSerializationData(info, context)
    End Sub

    ''' <summary>
    ''' Builds the schema in code: it names the data set, creates and adds the URA table, and stores
    ''' string metadata. Tables.Add rejects a second table named URA and ExtendedProperties rejects
    ''' a duplicate key, so a second call on the same instance throws.
    ''' </summary>
    Private Sub InitClass()
        Me.DataSetName = "URADataSet"
        Me.Namespace = "http://www.tempuri.org/URA"

        ' The field is set before the table is added, so the URA property is valid as soon as
        ' InitClass returns.
        Me.tableURA = New URADataTable()
        Me.Tables.Add(tableURA)

        ' Each entry is a string pair stored on the data set as metadata. Nothing in this class
        ' reads them back, and none of them changes how the DataSet behaves.
        Me.ExtendedProperties.Add("DataAdapterName", "URADataAdapter")
        Me.ExtendedProperties.Add("Vallevan.PermissionBaseId", "1023")
        Me.ExtendedProperties.Add("DataSetName", "URADataSet")
        Me.ExtendedProperties.Add("DataAdapterInterfaceName", "IURADataAdapter")
        Me.ExtendedProperties.Add("ObjectName", "URA")
        Me.ExtendedProperties.Add("ObjectDescription", "URA")
        Me.ExtendedProperties.Add("ObjectType", "BusinessComponent")
        Me.ExtendedProperties.Add("ObjectPath", "\BusinessComponents")
        Me.ExtendedProperties.Add("NameSpace", "NorveLio")
        Me.ExtendedProperties.Add("DataChangeFrequency", "PrettyOften")
        Me.ExtendedProperties.Add("CachePriority", "Medium")
    End Sub

    ''' <summary>
    ''' The base Clone creates a new instance of the runtime type and copies the schema without
    ''' rows, so the cast to URADataSet holds. The copy's tableURA field must then be rebound to the
    ''' table that the clone actually contains, or it would not match the clone's Tables.
    ''' </summary>
    Public Overrides Function Clone() As DataSet
        Dim cln As URADataSet = CType(MyBase.Clone, URADataSet)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Called after every step that may replace the URA table. The cast throws InvalidCastException
    ''' if a table named URA exists but is a plain DataTable rather than a URADataTable.
    ''' </summary>
    Friend Sub InitVars()
        Me.tableURA = CType(Me.Tables("URA"), URADataTable)

        ' Column fields are refreshed only when the table exists, because a missing table leaves
        ' nothing to bind them to.
        If Not Me.tableURA Is Nothing Then
            Me.tableURA.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' Returning False tells design-time code serialization not to write out the Tables collection,
    ''' since InitClass rebuilds it in code.
    ''' </summary>
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Same reasoning for Relations; this data set defines none in InitClass.
    ''' </summary>
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Found by name through the ShouldSerialize-plus-property-name convention for the URA
    ''' property; False keeps design-time serializers from persisting it.
    ''' </summary>
    Private Function ShouldSerializeURA() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Typed table for URA rows. InitClass defines the columns, and the public column fields must
    ''' always point at the entries in Columns; InitVars restores them after deserialization or
    ''' cloning. It enumerates Rows directly, so a For Each over the table yields URARow objects.
    ''' </summary>
    <Serializable()> Public Class URADataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' The column fields are public and writable. Each URARow accessor reads its column through
        ''' the property that returns the matching field, so replacing a field changes which column
        ''' that accessor uses.
        ''' </summary>
        Public columnIDURA As DataColumn

        Public columnURAGODINA As DataColumn

        Public columnIDDOKUMENT As DataColumn

        Public columnIDTIPDOKUMENTA As DataColumn

        Public columnIDTIPURA As DataColumn

        Public columnNAZIVTIPURA As DataColumn

        Public columnBROJRACUNADOBAVLJACA As DataColumn

        Public columnIDPARTNER As DataColumn

        Public columnNAPOMENA As DataColumn

        Public columnDVO As DataColumn

        Public columnVALUTA As DataColumn

        Public columnUKUPNO As DataColumn

        Public columnOSNOVICa As DataColumn

        Public columnosnovicaneodbija As DataColumn

        Public columnPDVMOZE As DataColumn

        Public columnPDVNEMOZE As DataColumn

        Public columnNAZIVPARTNER As DataColumn

        Public columndatumura As DataColumn

        Public columnOSNOVICA10 As DataColumn

        Public columnOSNOVICA0 As DataColumn

        Public columnodbija10 As DataColumn

        Public columnneodbija10 As DataColumn

        Public columnneoporezivo As DataColumn

        ''' <summary>
        ''' Builds a complete table named URA with all columns, the primary key and the metadata
        ''' defined in code.
        ''' </summary>
        Friend Sub New()
            MyBase.New("URA")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Deserialization constructor: the base restores columns and rows from info, then InitVars
        ''' binds the column fields by name to what was restored.
        ''' </summary>
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        ''' <summary>
        ''' Shell constructor used when rebuilding from a DataSet that has been read. It takes the
        ''' source table's name and table-level settings, but no columns and no rows. The source
        ''' table must belong to a DataSet, because its settings are compared with that DataSet's.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' Case sensitivity, locale and namespace are set only where the source table overrides
            ' its data set. Otherwise this table keeps inheriting them from whichever data set it
            ' is added to.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by culture name. For example, a table with en-US inside a data
            ' set with de-DE makes this table keep en-US explicitly.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix, minimum capacity and display expression are copied whether or not they
            ' differ from anything.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Counts every entry in Rows, including rows marked Deleted that AcceptChanges has not yet
        ''' removed. Detached rows made by NewURARow and not yet added are not counted.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Each column property returns its cached field, so it is Nothing until InitClass or
        ''' InitVars has set it. URARow uses these properties for every read and write.
        ''' </summary>
        Public ReadOnly Property IDURAColumn() As DataColumn
            Get
                Return Me.columnIDURA
            End Get
        End Property

        Public ReadOnly Property URAGODINAColumn() As DataColumn
            Get
                Return Me.columnURAGODINA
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

        Public ReadOnly Property IDTIPURAColumn() As DataColumn
            Get
                Return Me.columnIDTIPURA
            End Get
        End Property

        Public ReadOnly Property NAZIVTIPURAColumn() As DataColumn
            Get
                Return Me.columnNAZIVTIPURA
            End Get
        End Property

        Public ReadOnly Property BROJRACUNADOBAVLJACAColumn() As DataColumn
            Get
                Return Me.columnBROJRACUNADOBAVLJACA
            End Get
        End Property

        Public ReadOnly Property IDPARTNERColumn() As DataColumn
            Get
                Return Me.columnIDPARTNER
            End Get
        End Property

        Public ReadOnly Property NAPOMENAColumn() As DataColumn
            Get
                Return Me.columnNAPOMENA
            End Get
        End Property

        Public ReadOnly Property DVOColumn() As DataColumn
            Get
                Return Me.columnDVO
            End Get
        End Property

        Public ReadOnly Property VALUTAColumn() As DataColumn
            Get
                Return Me.columnVALUTA
            End Get
        End Property

        Public ReadOnly Property UKUPNOColumn() As DataColumn
            Get
                Return Me.columnUKUPNO
            End Get
        End Property

        Public ReadOnly Property OSNOVICaColumn() As DataColumn
            Get
                Return Me.columnOSNOVICa
            End Get
        End Property

        Public ReadOnly Property osnovicaneodbijaColumn() As DataColumn
            Get
                Return Me.columnosnovicaneodbija
            End Get
        End Property

        Public ReadOnly Property PDVMOZEColumn() As DataColumn
            Get
                Return Me.columnPDVMOZE
            End Get
        End Property

        Public ReadOnly Property PDVNEMOZEColumn() As DataColumn
            Get
                Return Me.columnPDVNEMOZE
            End Get
        End Property

        Public ReadOnly Property NAZIVPARTNERColumn() As DataColumn
            Get
                Return Me.columnNAZIVPARTNER
            End Get
        End Property

        Public ReadOnly Property datumuraColumn() As DataColumn
            Get
                Return Me.columndatumura
            End Get
        End Property

        Public ReadOnly Property OSNOVICA10Column() As DataColumn
            Get
                Return Me.columnOSNOVICA10
            End Get
        End Property

        Public ReadOnly Property OSNOVICA0Column() As DataColumn
            Get
                Return Me.columnOSNOVICA0
            End Get
        End Property

        Public ReadOnly Property odbija10Column() As DataColumn
            Get
                Return Me.columnodbija10
            End Get
        End Property

        Public ReadOnly Property neodbija10Column() As DataColumn
            Get
                Return Me.columnneodbija10
            End Get
        End Property

        Public ReadOnly Property neoporezivoColumn() As DataColumn
            Get
                Return Me.columnneoporezivo
            End Get
        End Property

        ''' <summary>
        ''' Positional access into Rows; an index outside 0 to Count - 1 throws. The cast holds
        ''' because NewRowFromBuilder makes every row in this table a URARow.
        ''' </summary>
        Public Default ReadOnly Property Item(ByVal index As Integer) As URARow
            Get
                Return CType(Me.Rows(index), URARow)
            End Get
        End Property

        ''' <summary>
        ''' Typed counterparts of RowChanged, RowChanging, RowDeleted and RowDeleting. The On...
        ''' overrides below raise them after the base events.
        ''' </summary>
        Public Event URARowChanged As URARowChangeEventHandler

        Public Event URARowChanging As URARowChangeEventHandler

        Public Event URARowDeleted As URARowChangeEventHandler

        Public Event URARowDeleting As URARowChangeEventHandler

        ''' <summary>
        ''' Adds a row built by NewURARow. Rows.Add checks that every column with AllowDBNull False
        ''' has a value and that the primary key is unique. A row that already belongs to a table is
        ''' rejected.
        ''' </summary>
        Public Overloads Sub AddURARow(ByVal row As URARow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Creates, fills and adds a row in one call. It sets 20 of the 23 columns; IDTIPDOKUMENTA,
        ''' NAZIVTIPURA and NAZIVPARTNER keep their DBNull default. All three allow DBNull, so the
        ''' row passes the null checks of Rows.Add. A second row with the same key, for example (7,
        ''' "0001", 3) twice, throws ConstraintException while constraints are enforced, and the
        ''' second row is not added.
        ''' </summary>
        Public Overloads Function AddURARow(ByVal iDURA As Integer, ByVal uRAGODINA As String, ByVal iDDOKUMENT As Integer, ByVal iDTIPURA As Integer, ByVal bROJRACUNADOBAVLJACA As String, ByVal iDPARTNER As Integer, ByVal nAPOMENA As String, ByVal dVO As Date, ByVal vALUTA As Date, ByVal uKUPNO As Decimal, ByVal oSNOVICa As Decimal, ByVal osnovicaneodbija As Decimal, ByVal pDVMOZE As Decimal, ByVal pDVNEMOZE As Decimal, ByVal datumura As Date, ByVal oSNOVICA10 As Decimal, ByVal oSNOVICA0 As Decimal, ByVal odbija10 As Decimal, ByVal neodbija10 As Decimal, ByVal neoporezivo As Decimal) As URARow
            ' NewRow goes through NewRowFromBuilder, so the cast to URARow holds. The row starts
            ' detached, with DBNull in every column.
            Dim rowURARow As URARow = CType(Me.NewRow, URARow)
            rowURARow("IDURA") = iDURA
            ' URAGODINA has MaxLength 4, so a longer string is rejected no later than Rows.Add. A
            ' Nothing string for this or any other column that disallows DBNull is rejected as
            ' well.
            rowURARow("URAGODINA") = uRAGODINA
            rowURARow("IDDOKUMENT") = iDDOKUMENT
            rowURARow("IDTIPURA") = iDTIPURA
            rowURARow("BROJRACUNADOBAVLJACA") = bROJRACUNADOBAVLJACA
            rowURARow("IDPARTNER") = iDPARTNER
            rowURARow("NAPOMENA") = nAPOMENA
            rowURARow("DVO") = dVO
            rowURARow("VALUTA") = vALUTA
            rowURARow("UKUPNO") = uKUPNO
            rowURARow("OSNOVICa") = oSNOVICa
            rowURARow("osnovicaneodbija") = osnovicaneodbija
            rowURARow("PDVMOZE") = pDVMOZE
            rowURARow("PDVNEMOZE") = pDVNEMOZE
            rowURARow("datumura") = datumura
            rowURARow("OSNOVICA10") = oSNOVICA10
            rowURARow("OSNOVICA0") = oSNOVICA0
            rowURARow("odbija10") = odbija10
            rowURARow("neodbija10") = neodbija10
            rowURARow("neoporezivo") = neoporezivo
            ' Adding raises RowChanging and RowChanged with the action Add, which the overrides
            ' below pass on as the typed events.
            Me.Rows.Add(rowURARow)
            Return rowURARow
        End Function

        ''' <summary>
        ''' Looks up a row by the composite primary key. The array must follow the PrimaryKey order
        ''' (IDURA, URAGODINA, IDDOKUMENT). It returns Nothing when no row matches and throws
        ''' MissingPrimaryKeyException if the table has no primary key. Matching on URAGODINA
        ''' follows the table's CaseSensitive setting.
        ''' </summary>
        Public Function FindByIDURAURAGODINAIDDOKUMENT(ByVal iDURA As Integer, ByVal uRAGODINA As String, ByVal iDDOKUMENT As Integer) As URARow
            Return CType(Me.Rows.Find(New Object() {iDURA, uRAGODINA, iDDOKUMENT}), URARow)
        End Function

        ''' <summary>
        ''' Hands out the Rows enumerator unchanged, so deleted rows are included and each item is a
        ''' URARow typed as Object.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' The base Clone copies the schema into a new instance of this type. The clone's column
        ''' fields are then rebound so they refer to the clone's own Columns rather than those of
        ''' the original.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As URADataTable = CType(MyBase.Clone, URADataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Binds each column field by name. A name absent from Columns leaves its field Nothing,
        ''' and the row accessor for that column then fails. These names must stay identical to the
        ''' ones used in InitClass and AddURARow.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnIDURA = Me.Columns("IDURA")
            Me.columnURAGODINA = Me.Columns("URAGODINA")
            Me.columnIDDOKUMENT = Me.Columns("IDDOKUMENT")
            Me.columnIDTIPDOKUMENTA = Me.Columns("IDTIPDOKUMENTA")
            Me.columnIDTIPURA = Me.Columns("IDTIPURA")
            Me.columnNAZIVTIPURA = Me.Columns("NAZIVTIPURA")
            Me.columnBROJRACUNADOBAVLJACA = Me.Columns("BROJRACUNADOBAVLJACA")
            Me.columnIDPARTNER = Me.Columns("IDPARTNER")
            Me.columnNAPOMENA = Me.Columns("NAPOMENA")
            Me.columnDVO = Me.Columns("DVO")
            Me.columnVALUTA = Me.Columns("VALUTA")
            Me.columnUKUPNO = Me.Columns("UKUPNO")
            Me.columnOSNOVICa = Me.Columns("OSNOVICa")
            Me.columnosnovicaneodbija = Me.Columns("osnovicaneodbija")
            Me.columnPDVMOZE = Me.Columns("PDVMOZE")
            Me.columnPDVNEMOZE = Me.Columns("PDVNEMOZE")
            Me.columnNAZIVPARTNER = Me.Columns("NAZIVPARTNER")
            Me.columndatumura = Me.Columns("datumura")
            Me.columnOSNOVICA10 = Me.Columns("OSNOVICA10")
            Me.columnOSNOVICA0 = Me.Columns("OSNOVICA0")
            Me.columnodbija10 = Me.Columns("odbija10")
            Me.columnneodbija10 = Me.Columns("neodbija10")
            Me.columnneoporezivo = Me.Columns("neoporezivo")
        End Sub

        ''' <summary>
        ''' Defines the 23 columns in order, then the primary key and table metadata. Every column
        ''' gets DBNull as its default, so a fresh row holds DBNull everywhere, and the 19 columns
        ''' with AllowDBNull False must be set before the row is added. Calling this on a table that
        ''' already has these columns throws on the duplicate names.
        ''' </summary>
        Public Sub InitClass()
            Me.columnIDURA = New DataColumn("IDURA", GetType(Integer), "", System.Data.MappingType.Element)
            Me.columnIDURA.AllowDBNull = False
            Me.columnIDURA.Caption = "IDURA"
            Me.columnIDURA.DefaultValue = System.Convert.DBNull
            ' The extended entries are string metadata only. IsKey mirrors the PrimaryKey set at
            ' the end, and Length mirrors MaxLength wherever a MaxLength is set. None of them
            ' changes how the DataColumn behaves.
            Me.columnIDURA.ExtendedProperties.Add("IsKey", "true")
            Me.columnIDURA.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnIDURA.ExtendedProperties.Add("VallevanType", "int")
            Me.columnIDURA.ExtendedProperties.Add("Description", "IDURA")
            Me.columnIDURA.ExtendedProperties.Add("Length", "6")
            Me.columnIDURA.ExtendedProperties.Add("Decimals", "0")
            Me.columnIDURA.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnIDURA.ExtendedProperties.Add("IsInReader", "true")
            Me.columnIDURA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnIDURA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnIDURA.ExtendedProperties.Add("Vallevan.InternalName", "IDURA")
            Me.Columns.Add(Me.columnIDURA)

            Me.columnURAGODINA = New DataColumn("URAGODINA", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnURAGODINA.AllowDBNull = False
            Me.columnURAGODINA.Caption = "URAGODINA"
            ' MaxLength is enforced by the DataColumn, so assigning a five-character string to
            ' URAGODINA fails; the Length entry only records the same limit.
            Me.columnURAGODINA.MaxLength = 4
            Me.columnURAGODINA.DefaultValue = System.Convert.DBNull
            Me.columnURAGODINA.ExtendedProperties.Add("IsKey", "true")
            Me.columnURAGODINA.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnURAGODINA.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnURAGODINA.ExtendedProperties.Add("Description", "URAGODINA")
            Me.columnURAGODINA.ExtendedProperties.Add("Length", "4")
            Me.columnURAGODINA.ExtendedProperties.Add("Decimals", "0")
            Me.columnURAGODINA.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnURAGODINA.ExtendedProperties.Add("IsInReader", "true")
            Me.columnURAGODINA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnURAGODINA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnURAGODINA.ExtendedProperties.Add("Vallevan.InternalName", "URAGODINA")
            Me.Columns.Add(Me.columnURAGODINA)

            Me.columnIDDOKUMENT = New DataColumn("IDDOKUMENT", GetType(Integer), "", System.Data.MappingType.Element)
            Me.columnIDDOKUMENT.AllowDBNull = False
            ' The caption differs from the column name. Bound controls can show the caption, while
            ' code and InitVars use the name IDDOKUMENT.
            Me.columnIDDOKUMENT.Caption = "Šifra dokumenta"
            Me.columnIDDOKUMENT.DefaultValue = System.Convert.DBNull
            Me.columnIDDOKUMENT.ExtendedProperties.Add("IsKey", "true")
            Me.columnIDDOKUMENT.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnIDDOKUMENT.ExtendedProperties.Add("VallevanType", "int")
            Me.columnIDDOKUMENT.ExtendedProperties.Add("Description", "Šifra dokumenta")
            Me.columnIDDOKUMENT.ExtendedProperties.Add("Length", "6")
            Me.columnIDDOKUMENT.ExtendedProperties.Add("Decimals", "0")
            Me.columnIDDOKUMENT.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnIDDOKUMENT.ExtendedProperties.Add("IsInReader", "true")
            Me.columnIDDOKUMENT.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnIDDOKUMENT.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnIDDOKUMENT.ExtendedProperties.Add("Vallevan.InternalName", "IDDOKUMENT")
            Me.Columns.Add(Me.columnIDDOKUMENT)

            Me.columnIDTIPDOKUMENTA = New DataColumn("IDTIPDOKUMENTA", GetType(Integer), "", System.Data.MappingType.Element)
            ' One of the four columns that accept DBNull, together with NAZIVTIPURA, NAPOMENA and
            ' NAZIVPARTNER.
            Me.columnIDTIPDOKUMENTA.AllowDBNull = True
            Me.columnIDTIPDOKUMENTA.Caption = "IDTIPDOKUMENTA"
            Me.columnIDTIPDOKUMENTA.DefaultValue = System.Convert.DBNull
            Me.columnIDTIPDOKUMENTA.ExtendedProperties.Add("IsKey", "false")
            ' The ReadOnly entry is metadata only. DataColumn.ReadOnly stays False, so
            ' IDTIPDOKUMENTA can still be written through the row and AddURARow.
            Me.columnIDTIPDOKUMENTA.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnIDTIPDOKUMENTA.ExtendedProperties.Add("VallevanType", "int")
            Me.columnIDTIPDOKUMENTA.ExtendedProperties.Add("Description", "IDTIPDOKUMENTA")
            Me.columnIDTIPDOKUMENTA.ExtendedProperties.Add("Length", "5")
            Me.columnIDTIPDOKUMENTA.ExtendedProperties.Add("Decimals", "0")
            Me.columnIDTIPDOKUMENTA.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnIDTIPDOKUMENTA.ExtendedProperties.Add("IsInReader", "true")
            Me.columnIDTIPDOKUMENTA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnIDTIPDOKUMENTA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnIDTIPDOKUMENTA.ExtendedProperties.Add("Vallevan.InternalName", "IDTIPDOKUMENTA")
            Me.Columns.Add(Me.columnIDTIPDOKUMENTA)

            Me.columnIDTIPURA = New DataColumn("IDTIPURA", GetType(Integer), "", System.Data.MappingType.Element)
            Me.columnIDTIPURA.AllowDBNull = False
            Me.columnIDTIPURA.Caption = "Šifra tip ura"
            Me.columnIDTIPURA.DefaultValue = System.Convert.DBNull
            Me.columnIDTIPURA.ExtendedProperties.Add("IsKey", "false")
            Me.columnIDTIPURA.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnIDTIPURA.ExtendedProperties.Add("VallevanType", "int")
            Me.columnIDTIPURA.ExtendedProperties.Add("Description", "Šifra tip ura")
            Me.columnIDTIPURA.ExtendedProperties.Add("Length", "6")
            Me.columnIDTIPURA.ExtendedProperties.Add("Decimals", "0")
            Me.columnIDTIPURA.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnIDTIPURA.ExtendedProperties.Add("IsInReader", "true")
            Me.columnIDTIPURA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnIDTIPURA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnIDTIPURA.ExtendedProperties.Add("Vallevan.InternalName", "IDTIPURA")
            Me.Columns.Add(Me.columnIDTIPURA)

            Me.columnNAZIVTIPURA = New DataColumn("NAZIVTIPURA", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnNAZIVTIPURA.AllowDBNull = True
            Me.columnNAZIVTIPURA.Caption = "Naziv tip ura"
            Me.columnNAZIVTIPURA.MaxLength = 100
            Me.columnNAZIVTIPURA.DefaultValue = System.Convert.DBNull
            Me.columnNAZIVTIPURA.ExtendedProperties.Add("IsKey", "false")
            Me.columnNAZIVTIPURA.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnNAZIVTIPURA.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnNAZIVTIPURA.ExtendedProperties.Add("Description", "Naziv tip ura")
            Me.columnNAZIVTIPURA.ExtendedProperties.Add("Length", "100")
            Me.columnNAZIVTIPURA.ExtendedProperties.Add("Decimals", "0")
            Me.columnNAZIVTIPURA.ExtendedProperties.Add("AllowDBNulls", "true")
            ' RightTrim is recorded only as metadata; nothing in this class trims trailing spaces
            ' from stored values.
            Me.columnNAZIVTIPURA.ExtendedProperties.Add("RightTrim", "true")
            Me.columnNAZIVTIPURA.ExtendedProperties.Add("IsInReader", "true")
            Me.columnNAZIVTIPURA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnNAZIVTIPURA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnNAZIVTIPURA.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVTIPURA")
            Me.Columns.Add(Me.columnNAZIVTIPURA)

            Me.columnBROJRACUNADOBAVLJACA = New DataColumn("BROJRACUNADOBAVLJACA", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnBROJRACUNADOBAVLJACA.AllowDBNull = False
            Me.columnBROJRACUNADOBAVLJACA.Caption = "BROJRACUNADOBAVLJACA"
            Me.columnBROJRACUNADOBAVLJACA.MaxLength = 50
            Me.columnBROJRACUNADOBAVLJACA.DefaultValue = System.Convert.DBNull
            Me.columnBROJRACUNADOBAVLJACA.ExtendedProperties.Add("IsKey", "false")
            Me.columnBROJRACUNADOBAVLJACA.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnBROJRACUNADOBAVLJACA.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnBROJRACUNADOBAVLJACA.ExtendedProperties.Add("Description", "BROJRACUNADOBAVLJACA")
            Me.columnBROJRACUNADOBAVLJACA.ExtendedProperties.Add("Length", "50")
            Me.columnBROJRACUNADOBAVLJACA.ExtendedProperties.Add("Decimals", "0")
            Me.columnBROJRACUNADOBAVLJACA.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnBROJRACUNADOBAVLJACA.ExtendedProperties.Add("RightTrim", "true")
            Me.columnBROJRACUNADOBAVLJACA.ExtendedProperties.Add("IsInReader", "true")
            Me.columnBROJRACUNADOBAVLJACA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnBROJRACUNADOBAVLJACA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnBROJRACUNADOBAVLJACA.ExtendedProperties.Add("Vallevan.InternalName", "BROJRACUNADOBAVLJACA")
            Me.Columns.Add(Me.columnBROJRACUNADOBAVLJACA)

            Me.columnIDPARTNER = New DataColumn("IDPARTNER", GetType(Integer), "", System.Data.MappingType.Element)
            Me.columnIDPARTNER.AllowDBNull = False
            Me.columnIDPARTNER.Caption = "Šifra partnera"
            Me.columnIDPARTNER.DefaultValue = System.Convert.DBNull
            Me.columnIDPARTNER.ExtendedProperties.Add("IsKey", "false")
            Me.columnIDPARTNER.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnIDPARTNER.ExtendedProperties.Add("VallevanType", "int")
            Me.columnIDPARTNER.ExtendedProperties.Add("Description", "Šifra partnera")
            Me.columnIDPARTNER.ExtendedProperties.Add("Length", "9")
            Me.columnIDPARTNER.ExtendedProperties.Add("Decimals", "0")
            Me.columnIDPARTNER.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnIDPARTNER.ExtendedProperties.Add("IsInReader", "true")
            Me.columnIDPARTNER.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnIDPARTNER.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnIDPARTNER.ExtendedProperties.Add("Vallevan.InternalName", "IDPARTNER")
            Me.Columns.Add(Me.columnIDPARTNER)

            Me.columnNAPOMENA = New DataColumn("NAPOMENA", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnNAPOMENA.AllowDBNull = True
            Me.columnNAPOMENA.Caption = "NAPOMENA"
            Me.columnNAPOMENA.MaxLength = 50
            Me.columnNAPOMENA.DefaultValue = System.Convert.DBNull
            Me.columnNAPOMENA.ExtendedProperties.Add("IsKey", "false")
            Me.columnNAPOMENA.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnNAPOMENA.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnNAPOMENA.ExtendedProperties.Add("Description", "NAPOMENA")
            Me.columnNAPOMENA.ExtendedProperties.Add("Length", "50")
            Me.columnNAPOMENA.ExtendedProperties.Add("Decimals", "0")
            Me.columnNAPOMENA.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnNAPOMENA.ExtendedProperties.Add("RightTrim", "true")
            Me.columnNAPOMENA.ExtendedProperties.Add("IsInReader", "true")
            Me.columnNAPOMENA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnNAPOMENA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnNAPOMENA.ExtendedProperties.Add("Vallevan.InternalName", "NAPOMENA")
            Me.Columns.Add(Me.columnNAPOMENA)

            ' Date columns keep the full DateTime value, including the time part. The Length entry
            ' of 8 does not shorten what is stored.
            Me.columnDVO = New DataColumn("DVO", GetType(Date), "", System.Data.MappingType.Element)
            Me.columnDVO.AllowDBNull = False
            Me.columnDVO.Caption = "DVO"
            Me.columnDVO.DefaultValue = System.Convert.DBNull
            Me.columnDVO.ExtendedProperties.Add("IsKey", "false")
            Me.columnDVO.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnDVO.ExtendedProperties.Add("VallevanType", "date")
            Me.columnDVO.ExtendedProperties.Add("Description", "DVO")
            Me.columnDVO.ExtendedProperties.Add("Length", "8")
            Me.columnDVO.ExtendedProperties.Add("Decimals", "0")
            Me.columnDVO.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnDVO.ExtendedProperties.Add("IsInReader", "true")
            Me.columnDVO.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnDVO.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnDVO.ExtendedProperties.Add("Vallevan.InternalName", "DVO")
            Me.Columns.Add(Me.columnDVO)

            Me.columnVALUTA = New DataColumn("VALUTA", GetType(Date), "", System.Data.MappingType.Element)
            Me.columnVALUTA.AllowDBNull = False
            Me.columnVALUTA.Caption = "VALUTA"
            Me.columnVALUTA.DefaultValue = System.Convert.DBNull
            Me.columnVALUTA.ExtendedProperties.Add("IsKey", "false")
            Me.columnVALUTA.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnVALUTA.ExtendedProperties.Add("VallevanType", "date")
            Me.columnVALUTA.ExtendedProperties.Add("Description", "VALUTA")
            Me.columnVALUTA.ExtendedProperties.Add("Length", "8")
            Me.columnVALUTA.ExtendedProperties.Add("Decimals", "0")
            Me.columnVALUTA.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnVALUTA.ExtendedProperties.Add("IsInReader", "true")
            Me.columnVALUTA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnVALUTA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnVALUTA.ExtendedProperties.Add("Vallevan.InternalName", "VALUTA")
            Me.Columns.Add(Me.columnVALUTA)

            ' Decimal columns store the assigned value exactly as given. The Decimals entry of 2
            ' does not round anything, so assigning 10.005 keeps 10.005.
            Me.columnUKUPNO = New DataColumn("UKUPNO", GetType(Decimal), "", System.Data.MappingType.Element)
            Me.columnUKUPNO.AllowDBNull = False
            Me.columnUKUPNO.Caption = "UKUPNO"
            Me.columnUKUPNO.DefaultValue = System.Convert.DBNull
            Me.columnUKUPNO.ExtendedProperties.Add("IsKey", "false")
            Me.columnUKUPNO.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnUKUPNO.ExtendedProperties.Add("VallevanType", "int")
            Me.columnUKUPNO.ExtendedProperties.Add("Description", "UKUPNO")
            Me.columnUKUPNO.ExtendedProperties.Add("Length", "8")
            Me.columnUKUPNO.ExtendedProperties.Add("Decimals", "2")
            Me.columnUKUPNO.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnUKUPNO.ExtendedProperties.Add("IsInReader", "true")
            Me.columnUKUPNO.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnUKUPNO.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnUKUPNO.ExtendedProperties.Add("Vallevan.InternalName", "UKUPNO")
            Me.Columns.Add(Me.columnUKUPNO)

            Me.columnOSNOVICa = New DataColumn("OSNOVICa", GetType(Decimal), "", System.Data.MappingType.Element)
            Me.columnOSNOVICa.AllowDBNull = False
            ' The caption OSNOVICAMOZE differs from the column name OSNOVICa, and the name is what
            ' InitVars, AddURARow and the row property use. Name lookups in Columns ignore case
            ' unless two columns differ only in case.
            Me.columnOSNOVICa.Caption = "OSNOVICAMOZE"
            Me.columnOSNOVICa.DefaultValue = System.Convert.DBNull
            Me.columnOSNOVICa.ExtendedProperties.Add("IsKey", "false")
            Me.columnOSNOVICa.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnOSNOVICa.ExtendedProperties.Add("VallevanType", "int")
            Me.columnOSNOVICa.ExtendedProperties.Add("Description", "OSNOVICAMOZE")
            Me.columnOSNOVICa.ExtendedProperties.Add("Length", "8")
            Me.columnOSNOVICa.ExtendedProperties.Add("Decimals", "2")
            Me.columnOSNOVICa.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnOSNOVICa.ExtendedProperties.Add("IsInReader", "true")
            Me.columnOSNOVICa.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnOSNOVICa.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnOSNOVICa.ExtendedProperties.Add("Vallevan.InternalName", "OSNOVICa")
            Me.Columns.Add(Me.columnOSNOVICa)

            Me.columnosnovicaneodbija = New DataColumn("osnovicaneodbija", GetType(Decimal), "", System.Data.MappingType.Element)
            Me.columnosnovicaneodbija.AllowDBNull = False
            Me.columnosnovicaneodbija.Caption = "osnovicaneodbija"
            Me.columnosnovicaneodbija.DefaultValue = System.Convert.DBNull
            Me.columnosnovicaneodbija.ExtendedProperties.Add("IsKey", "false")
            Me.columnosnovicaneodbija.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnosnovicaneodbija.ExtendedProperties.Add("VallevanType", "int")
            Me.columnosnovicaneodbija.ExtendedProperties.Add("Description", "osnovicaneodbija")
            Me.columnosnovicaneodbija.ExtendedProperties.Add("Length", "8")
            Me.columnosnovicaneodbija.ExtendedProperties.Add("Decimals", "2")
            Me.columnosnovicaneodbija.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnosnovicaneodbija.ExtendedProperties.Add("IsInReader", "true")
            Me.columnosnovicaneodbija.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnosnovicaneodbija.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnosnovicaneodbija.ExtendedProperties.Add("Vallevan.InternalName", "osnovicaneodbija")
            Me.Columns.Add(Me.columnosnovicaneodbija)

            Me.columnPDVMOZE = New DataColumn("PDVMOZE", GetType(Decimal), "", System.Data.MappingType.Element)
            Me.columnPDVMOZE.AllowDBNull = False
            Me.columnPDVMOZE.Caption = "PDVMOZE"
            Me.columnPDVMOZE.DefaultValue = System.Convert.DBNull
            Me.columnPDVMOZE.ExtendedProperties.Add("IsKey", "false")
            Me.columnPDVMOZE.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnPDVMOZE.ExtendedProperties.Add("VallevanType", "int")
            Me.columnPDVMOZE.ExtendedProperties.Add("Description", "PDVMOZE")
            Me.columnPDVMOZE.ExtendedProperties.Add("Length", "8")
            Me.columnPDVMOZE.ExtendedProperties.Add("Decimals", "2")
            Me.columnPDVMOZE.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnPDVMOZE.ExtendedProperties.Add("IsInReader", "true")
            Me.columnPDVMOZE.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnPDVMOZE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnPDVMOZE.ExtendedProperties.Add("Vallevan.InternalName", "PDVMOZE")
            Me.Columns.Add(Me.columnPDVMOZE)

            Me.columnPDVNEMOZE = New DataColumn("PDVNEMOZE", GetType(Decimal), "", System.Data.MappingType.Element)
            Me.columnPDVNEMOZE.AllowDBNull = False
            Me.columnPDVNEMOZE.Caption = "PDVNEMOZE"
            Me.columnPDVNEMOZE.DefaultValue = System.Convert.DBNull
            Me.columnPDVNEMOZE.ExtendedProperties.Add("IsKey", "false")
            Me.columnPDVNEMOZE.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnPDVNEMOZE.ExtendedProperties.Add("VallevanType", "int")
            Me.columnPDVNEMOZE.ExtendedProperties.Add("Description", "PDVNEMOZE")
            Me.columnPDVNEMOZE.ExtendedProperties.Add("Length", "8")
            Me.columnPDVNEMOZE.ExtendedProperties.Add("Decimals", "2")
            Me.columnPDVNEMOZE.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnPDVNEMOZE.ExtendedProperties.Add("IsInReader", "true")
            Me.columnPDVNEMOZE.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnPDVNEMOZE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnPDVNEMOZE.ExtendedProperties.Add("Vallevan.InternalName", "PDVNEMOZE")
            Me.Columns.Add(Me.columnPDVNEMOZE)

            Me.columnNAZIVPARTNER = New DataColumn("NAZIVPARTNER", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnNAZIVPARTNER.AllowDBNull = True
            Me.columnNAZIVPARTNER.Caption = "Naziv partnera"
            Me.columnNAZIVPARTNER.MaxLength = 100
            Me.columnNAZIVPARTNER.DefaultValue = System.Convert.DBNull
            Me.columnNAZIVPARTNER.ExtendedProperties.Add("IsKey", "false")
            Me.columnNAZIVPARTNER.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnNAZIVPARTNER.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnNAZIVPARTNER.ExtendedProperties.Add("Description", "Naziv partnera")
            Me.columnNAZIVPARTNER.ExtendedProperties.Add("Length", "100")
            Me.columnNAZIVPARTNER.ExtendedProperties.Add("Decimals", "0")
            Me.columnNAZIVPARTNER.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnNAZIVPARTNER.ExtendedProperties.Add("RightTrim", "true")
            Me.columnNAZIVPARTNER.ExtendedProperties.Add("IsInReader", "true")
            Me.columnNAZIVPARTNER.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnNAZIVPARTNER.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnNAZIVPARTNER.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVPARTNER")
            Me.Columns.Add(Me.columnNAZIVPARTNER)

            Me.columndatumura = New DataColumn("datumura", GetType(Date), "", System.Data.MappingType.Element)
            Me.columndatumura.AllowDBNull = False
            Me.columndatumura.Caption = "datumura"
            Me.columndatumura.DefaultValue = System.Convert.DBNull
            Me.columndatumura.ExtendedProperties.Add("IsKey", "false")
            Me.columndatumura.ExtendedProperties.Add("ReadOnly", "false")
            Me.columndatumura.ExtendedProperties.Add("VallevanType", "date")
            Me.columndatumura.ExtendedProperties.Add("Description", "datumura")
            Me.columndatumura.ExtendedProperties.Add("Length", "8")
            Me.columndatumura.ExtendedProperties.Add("Decimals", "0")
            Me.columndatumura.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columndatumura.ExtendedProperties.Add("IsInReader", "true")
            Me.columndatumura.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columndatumura.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columndatumura.ExtendedProperties.Add("Vallevan.InternalName", "datumura")
            Me.Columns.Add(Me.columndatumura)

            ' The caption and description carry a percent figure that is part of the label text;
            ' the column itself applies no rate to its value.
            Me.columnOSNOVICA10 = New DataColumn("OSNOVICA10", GetType(Decimal), "", System.Data.MappingType.Element)
            Me.columnOSNOVICA10.AllowDBNull = False
            Me.columnOSNOVICA10.Caption = "Osnovica 10%"
            Me.columnOSNOVICA10.DefaultValue = System.Convert.DBNull
            Me.columnOSNOVICA10.ExtendedProperties.Add("IsKey", "false")
            Me.columnOSNOVICA10.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnOSNOVICA10.ExtendedProperties.Add("VallevanType", "int")
            Me.columnOSNOVICA10.ExtendedProperties.Add("Description", "Osnovica 10%")
            Me.columnOSNOVICA10.ExtendedProperties.Add("Length", "8")
            Me.columnOSNOVICA10.ExtendedProperties.Add("Decimals", "2")
            Me.columnOSNOVICA10.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnOSNOVICA10.ExtendedProperties.Add("IsInReader", "true")
            Me.columnOSNOVICA10.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnOSNOVICA10.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnOSNOVICA10.ExtendedProperties.Add("Vallevan.InternalName", "OSNOVICA10")
            Me.Columns.Add(Me.columnOSNOVICA10)

            Me.columnOSNOVICA0 = New DataColumn("OSNOVICA0", GetType(Decimal), "", System.Data.MappingType.Element)
            Me.columnOSNOVICA0.AllowDBNull = False
            Me.columnOSNOVICA0.Caption = "Osnovica 0%"
            Me.columnOSNOVICA0.DefaultValue = System.Convert.DBNull
            Me.columnOSNOVICA0.ExtendedProperties.Add("IsKey", "false")
            Me.columnOSNOVICA0.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnOSNOVICA0.ExtendedProperties.Add("VallevanType", "int")
            Me.columnOSNOVICA0.ExtendedProperties.Add("Description", "Osnovica 0%")
            Me.columnOSNOVICA0.ExtendedProperties.Add("Length", "8")
            Me.columnOSNOVICA0.ExtendedProperties.Add("Decimals", "2")
            Me.columnOSNOVICA0.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnOSNOVICA0.ExtendedProperties.Add("IsInReader", "true")
            Me.columnOSNOVICA0.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnOSNOVICA0.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnOSNOVICA0.ExtendedProperties.Add("Vallevan.InternalName", "OSNOVICA0")
            Me.Columns.Add(Me.columnOSNOVICA0)

            Me.columnodbija10 = New DataColumn("odbija10", GetType(Decimal), "", System.Data.MappingType.Element)
            Me.columnodbija10.AllowDBNull = False
            Me.columnodbija10.Caption = "Odbija se 10%"
            Me.columnodbija10.DefaultValue = System.Convert.DBNull
            Me.columnodbija10.ExtendedProperties.Add("IsKey", "false")
            Me.columnodbija10.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnodbija10.ExtendedProperties.Add("VallevanType", "int")
            Me.columnodbija10.ExtendedProperties.Add("Description", "Odbija se 10%")
            Me.columnodbija10.ExtendedProperties.Add("Length", "8")
            Me.columnodbija10.ExtendedProperties.Add("Decimals", "2")
            Me.columnodbija10.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnodbija10.ExtendedProperties.Add("IsInReader", "true")
            Me.columnodbija10.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnodbija10.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnodbija10.ExtendedProperties.Add("Vallevan.InternalName", "odbija10")
            Me.Columns.Add(Me.columnodbija10)

            Me.columnneodbija10 = New DataColumn("neodbija10", GetType(Decimal), "", System.Data.MappingType.Element)
            Me.columnneodbija10.AllowDBNull = False
            Me.columnneodbija10.Caption = "Ne odbija se 10%"
            Me.columnneodbija10.DefaultValue = System.Convert.DBNull
            Me.columnneodbija10.ExtendedProperties.Add("IsKey", "false")
            Me.columnneodbija10.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnneodbija10.ExtendedProperties.Add("VallevanType", "int")
            Me.columnneodbija10.ExtendedProperties.Add("Description", "Ne odbija se 10%")
            Me.columnneodbija10.ExtendedProperties.Add("Length", "8")
            Me.columnneodbija10.ExtendedProperties.Add("Decimals", "2")
            Me.columnneodbija10.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnneodbija10.ExtendedProperties.Add("IsInReader", "true")
            Me.columnneodbija10.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnneodbija10.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnneodbija10.ExtendedProperties.Add("Vallevan.InternalName", "neodbija10")
            Me.Columns.Add(Me.columnneodbija10)

            Me.columnneoporezivo = New DataColumn("neoporezivo", GetType(Decimal), "", System.Data.MappingType.Element)
            Me.columnneoporezivo.AllowDBNull = False
            Me.columnneoporezivo.Caption = "neoporezivo"
            Me.columnneoporezivo.DefaultValue = System.Convert.DBNull
            Me.columnneoporezivo.ExtendedProperties.Add("IsKey", "false")
            Me.columnneoporezivo.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnneoporezivo.ExtendedProperties.Add("VallevanType", "int")
            Me.columnneoporezivo.ExtendedProperties.Add("Description", "neoporezivo")
            Me.columnneoporezivo.ExtendedProperties.Add("Length", "8")
            Me.columnneoporezivo.ExtendedProperties.Add("Decimals", "2")
            Me.columnneoporezivo.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnneoporezivo.ExtendedProperties.Add("IsInReader", "true")
            Me.columnneoporezivo.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnneoporezivo.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnneoporezivo.ExtendedProperties.Add("Vallevan.InternalName", "neoporezivo")
            Me.Columns.Add(Me.columnneoporezivo)

            ' Set only after all three columns are in Columns, since PrimaryKey accepts only
            ' columns of this table. It also creates the unique constraint that Find and Rows.Add
            ' rely on.
            Me.PrimaryKey = New DataColumn() {Me.columnIDURA, Me.columnURAGODINA, Me.columnIDDOKUMENT}
            ' Table-level string metadata, stored like the column entries and not read anywhere in
            ' this class.
            Me.ExtendedProperties.Add("ParentLvl", "")
            Me.ExtendedProperties.Add("LevelName", "URA")
            Me.ExtendedProperties.Add("Description", "URA")
            Me.ExtendedProperties.Add("Vallevan.EditInDataGrid", "True")
        End Sub

        ''' <summary>
        ''' Returns a detached row with DBNull in every column. It joins the table only through
        ''' AddURARow(row) or Rows.Add, and until then Count does not include it.
        ''' </summary>
        Public Function NewURARow() As URARow
            Return CType(Me.NewRow, URARow)
        End Function

        ''' <summary>
        ''' DataTable calls this for every row it creates, including rows created by Merge and by
        ''' deserialization. This is why the casts to URARow elsewhere in this file hold.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New URARow(builder)
        End Function

        ''' <summary>
        ''' Tells the base class which row type to use when it builds typed row arrays, matching the
        ''' rows made by NewRowFromBuilder.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(URARow)
        End Function

        ''' <summary>
        ''' Base handlers run first, then the typed event. Checking the hidden backing field skips
        ''' building event arguments when no typed handler is attached.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If Not (Me.URARowChangedEvent Is Nothing) Then
                RaiseEvent URARowChanged(Me, New URARowChangeEvent(CType(e.Row, URARow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Raised before the change is committed, so handlers of either the base or the typed event
        ''' still see the row before the change takes effect.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If Not (Me.URARowChangingEvent Is Nothing) Then
                RaiseEvent URARowChanging(Me, New URARowChangeEvent(CType(e.Row, URARow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Raised after a row is marked Deleted. The row's current values can no longer be read, so
        ''' handlers should use only the Row reference and the Action.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If Not (Me.URARowDeletedEvent Is Nothing) Then
                RaiseEvent URARowDeleted(Me, New URARowChangeEvent(CType(e.Row, URARow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Raised before the deletion, while the row's values are still readable.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If Not (Me.URARowDeletingEvent Is Nothing) Then
                RaiseEvent URARowDeleting(Me, New URARowChangeEvent(CType(e.Row, URARow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Rows.Remove deletes the row and accepts that change at once, so the row leaves the table
        ''' and no pending deletion remains in it. Calling Delete on the row instead keeps the
        ''' deletion pending until AcceptChanges.
        ''' </summary>
        Public Sub RemoveURARow(ByVal row As URARow)
            Me.Rows.Remove(row)
        End Sub

        Private Sub URADataTable_URARowChanging(ByVal sender As Object, ByVal e As URARowChangeEvent) Handles Me.URARowChanging

        End Sub
    End Class

    ''' <summary>
    ''' Typed row. Each column has a property and an IsXNull test, and every column except the three
    ''' key columns also has a SetXNull method. Values are read and written through the table's
    ''' column properties, so a row works only while those fields are bound.
    ''' </summary>
    Public Class URARow
        Inherits DataRow

        ''' <summary>
        ''' Owning table captured when the row is created. A DataRow cannot move to another table,
        ''' so this cached reference stays valid.
        ''' </summary>
        Public tableURA As URADataTable

        ''' <summary>
        ''' DataTable creates rows this way through NewRowFromBuilder; the builder ties the row to
        ''' the table, which is why Me.Table can be cast here.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableURA = CType(Me.Table, URADataTable)
        End Sub

        ''' <summary>
        ''' The three key getters have no Try block. A DBNull value fails with a plain
        ''' InvalidCastException rather than the StrongTypingException used by the other columns.
        ''' </summary>
        Public Property IDURA() As Integer
            Get
                Return CType(Me(Me.tableURA.IDURAColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                ' Changing a key part on a row that is already in the table is checked against the
                ' unique key, so a value duplicating another row's key is rejected.
                Me(Me.tableURA.IDURAColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' True for a row fresh from NewURARow, since the default is DBNull. Once the row is in the
        ''' table this returns False, because IDURA cannot be DBNull there.
        ''' </summary>
        Public Function IsIDURANull() As Boolean
            Return Me.IsNull(Me.tableURA.IDURAColumn)
        End Function

        Public Property URAGODINA() As String
            Get
                Return CType(Me(Me.tableURA.URAGODINAColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.tableURA.URAGODINAColumn) = Value
            End Set
        End Property

        Public Function IsURAGODINANull() As Boolean
            Return Me.IsNull(Me.tableURA.URAGODINAColumn)
        End Function

        Public Property IDDOKUMENT() As Integer
            Get
                Return CType(Me(Me.tableURA.IDDOKUMENTColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tableURA.IDDOKUMENTColumn) = Value
            End Set
        End Property

        Public Function IsIDDOKUMENTNull() As Boolean
            Return Me.IsNull(Me.tableURA.IDDOKUMENTColumn)
        End Function

        ''' <summary>
        ''' The non-key getters turn the InvalidCastException raised by casting DBNull into a
        ''' StrongTypingException that names the column. Call IsIDTIPDOKUMENTANull first to avoid
        ''' it. Reading a row marked Deleted throws a different exception, which passes through
        ''' unwrapped.
        ''' </summary>
        Public Property IDTIPDOKUMENTA() As Integer
            Get
                Try
                    Return CType(Me(Me.tableURA.IDTIPDOKUMENTAColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value IDTIPDOKUMENTA because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tableURA.IDTIPDOKUMENTAColumn) = Value
            End Set
        End Property

        Public Function IsIDTIPDOKUMENTANull() As Boolean
            Return Me.IsNull(Me.tableURA.IDTIPDOKUMENTAColumn)
        End Function

        ''' <summary>
        ''' Accepted on any row, since IDTIPDOKUMENTA allows DBNull; AddURARow also leaves this
        ''' column DBNull.
        ''' </summary>
        Public Sub SetIDTIPDOKUMENTANull()
            Me(Me.tableURA.IDTIPDOKUMENTAColumn) = System.Convert.DBNull
        End Sub

        Public Property IDTIPURA() As Integer
            Get
                Try
                    Return CType(Me(Me.tableURA.IDTIPURAColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value IDTIPURA because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tableURA.IDTIPURAColumn) = Value
            End Set
        End Property

        Public Function IsIDTIPURANull() As Boolean
            Return Me.IsNull(Me.tableURA.IDTIPURAColumn)
        End Function

        ''' <summary>
        ''' IDTIPURA disallows DBNull. On a row already in the table this assignment is rejected; on
        ''' a detached row, the later Rows.Add fails.
        ''' </summary>
        Public Sub SetIDTIPURANull()
            Me(Me.tableURA.IDTIPURAColumn) = System.Convert.DBNull
        End Sub

        Public Property NAZIVTIPURA() As String
            Get
                Try
                    ' A String column holding DBNull also fails this cast, so a missing name
                    ' throws instead of returning Nothing. Rows added through AddURARow hold
                    ' DBNull here until the value is set.
                    Return CType(Me(Me.tableURA.NAZIVTIPURAColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value NAZIVTIPURA because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableURA.NAZIVTIPURAColumn) = Value
            End Set
        End Property

        Public Function IsNAZIVTIPURANull() As Boolean
            Return Me.IsNull(Me.tableURA.NAZIVTIPURAColumn)
        End Function

        Public Sub SetNAZIVTIPURANull()
            Me(Me.tableURA.NAZIVTIPURAColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' BROJRACUNADOBAVLJACA has MaxLength 50 and disallows DBNull, so the setter's value must
        ''' be non-Nothing and at most 50 characters for the row to be added or stay valid.
        ''' </summary>
        Public Property BROJRACUNADOBAVLJACA() As String
            Get
                Try
                    Return CType(Me(Me.tableURA.BROJRACUNADOBAVLJACAColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value BROJRACUNADOBAVLJACA because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableURA.BROJRACUNADOBAVLJACAColumn) = Value
            End Set
        End Property

        Public Function IsBROJRACUNADOBAVLJACANull() As Boolean
            Return Me.IsNull(Me.tableURA.BROJRACUNADOBAVLJACAColumn)
        End Function

        Public Sub SetBROJRACUNADOBAVLJACANull()
            Me(Me.tableURA.BROJRACUNADOBAVLJACAColumn) = System.Convert.DBNull
        End Sub

        Public Property IDPARTNER() As Integer
            Get
                Try
                    Return CType(Me(Me.tableURA.IDPARTNERColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value IDPARTNER because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tableURA.IDPARTNERColumn) = Value
            End Set
        End Property

        Public Function IsIDPARTNERNull() As Boolean
            Return Me.IsNull(Me.tableURA.IDPARTNERColumn)
        End Function

        Public Sub SetIDPARTNERNull()
            Me(Me.tableURA.IDPARTNERColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' NAPOMENA allows DBNull and has MaxLength 50. Check IsNAPOMENANull before reading, or the
        ''' getter throws StrongTypingException.
        ''' </summary>
        Public Property NAPOMENA() As String
            Get
                Try
                    Return CType(Me(Me.tableURA.NAPOMENAColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value NAPOMENA because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableURA.NAPOMENAColumn) = Value
            End Set
        End Property

        Public Function IsNAPOMENANull() As Boolean
            Return Me.IsNull(Me.tableURA.NAPOMENAColumn)
        End Function

        Public Sub SetNAPOMENANull()
            Me(Me.tableURA.NAPOMENAColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Returns the stored DateTime unchanged, including any time part. The getter throws
        ''' StrongTypingException only when the column holds DBNull, which is possible for a
        ''' detached row that was not filled.
        ''' </summary>
        Public Property DVO() As Date
            Get
                Try
                    Return CType(Me(Me.tableURA.DVOColumn), Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value DVO because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Date)
                Me(Me.tableURA.DVOColumn) = Value
            End Set
        End Property

        Public Function IsDVONull() As Boolean
            Return Me.IsNull(Me.tableURA.DVOColumn)
        End Function

        Public Sub SetDVONull()
            Me(Me.tableURA.DVOColumn) = System.Convert.DBNull
        End Sub

        Public Property VALUTA() As Date
            Get
                Try
                    Return CType(Me(Me.tableURA.VALUTAColumn), Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value VALUTA because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Date)
                Me(Me.tableURA.VALUTAColumn) = Value
            End Set
        End Property

        Public Function IsVALUTANull() As Boolean
            Return Me.IsNull(Me.tableURA.VALUTAColumn)
        End Function

        Public Sub SetVALUTANull()
            Me(Me.tableURA.VALUTAColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Decimal getters follow the same pattern: a stored Decimal comes back unchanged, and
        ''' DBNull becomes a StrongTypingException naming the column.
        ''' </summary>
        Public Property UKUPNO() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableURA.UKUPNOColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value UKUPNO because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Decimal)
                Me(Me.tableURA.UKUPNOColumn) = Value
            End Set
        End Property

        Public Function IsUKUPNONull() As Boolean
            Return Me.IsNull(Me.tableURA.UKUPNOColumn)
        End Function

        Public Sub SetUKUPNONull()
            Me(Me.tableURA.UKUPNOColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' The property name matches the column name OSNOVICa, not its caption OSNOVICAMOZE.
        ''' </summary>
        Public Property OSNOVICa() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableURA.OSNOVICaColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value OSNOVICa because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Decimal)
                Me(Me.tableURA.OSNOVICaColumn) = Value
            End Set
        End Property

        Public Function IsOSNOVICaNull() As Boolean
            Return Me.IsNull(Me.tableURA.OSNOVICaColumn)
        End Function

        Public Sub SetOSNOVICaNull()
            Me(Me.tableURA.OSNOVICaColumn) = System.Convert.DBNull
        End Sub

        Public Property osnovicaneodbija() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableURA.osnovicaneodbijaColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value osnovicaneodbija because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Decimal)
                Me(Me.tableURA.osnovicaneodbijaColumn) = Value
            End Set
        End Property

        Public Function IsosnovicaneodbijaNull() As Boolean
            Return Me.IsNull(Me.tableURA.osnovicaneodbijaColumn)
        End Function

        Public Sub SetosnovicaneodbijaNull()
            Me(Me.tableURA.osnovicaneodbijaColumn) = System.Convert.DBNull
        End Sub

        Public Property PDVMOZE() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableURA.PDVMOZEColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value PDVMOZE because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Decimal)
                Me(Me.tableURA.PDVMOZEColumn) = Value
            End Set
        End Property

        Public Function IsPDVMOZENull() As Boolean
            Return Me.IsNull(Me.tableURA.PDVMOZEColumn)
        End Function

        Public Sub SetPDVMOZENull()
            Me(Me.tableURA.PDVMOZEColumn) = System.Convert.DBNull
        End Sub

        Public Property PDVNEMOZE() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableURA.PDVNEMOZEColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value PDVNEMOZE because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Decimal)
                Me(Me.tableURA.PDVNEMOZEColumn) = Value
            End Set
        End Property

        Public Function IsPDVNEMOZENull() As Boolean
            Return Me.IsNull(Me.tableURA.PDVNEMOZEColumn)
        End Function

        Public Sub SetPDVNEMOZENull()
            Me(Me.tableURA.PDVNEMOZEColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' NAZIVPARTNER allows DBNull, and AddURARow does not fill it. On rows added that way, this
        ''' getter throws until a name is set, so test IsNAZIVPARTNERNull first.
        ''' </summary>
        Public Property NAZIVPARTNER() As String
            Get
                Try
                    Return CType(Me(Me.tableURA.NAZIVPARTNERColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value NAZIVPARTNER because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableURA.NAZIVPARTNERColumn) = Value
            End Set
        End Property

        Public Function IsNAZIVPARTNERNull() As Boolean
            Return Me.IsNull(Me.tableURA.NAZIVPARTNERColumn)
        End Function

        Public Sub SetNAZIVPARTNERNull()
            Me(Me.tableURA.NAZIVPARTNERColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' datumura disallows DBNull, so SetdatumuraNull below only works on a detached row, and
        ''' that row is then rejected when it is added.
        ''' </summary>
        Public Property datumura() As Date
            Get
                Try
                    Return CType(Me(Me.tableURA.datumuraColumn), Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value datumura because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Date)
                Me(Me.tableURA.datumuraColumn) = Value
            End Set
        End Property

        Public Function IsdatumuraNull() As Boolean
            Return Me.IsNull(Me.tableURA.datumuraColumn)
        End Function

        Public Sub SetdatumuraNull()
            Me(Me.tableURA.datumuraColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' OSNOVICA10 disallows DBNull. Zero is a valid stored value and is distinct from DBNull,
        ''' which IsOSNOVICA10Null reports separately.
        ''' </summary>
        Public Property OSNOVICA10() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableURA.OSNOVICA10Column), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value OSNOVICA10 because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Decimal)
                Me(Me.tableURA.OSNOVICA10Column) = Value
            End Set
        End Property

        Public Function IsOSNOVICA10Null() As Boolean
            Return Me.IsNull(Me.tableURA.OSNOVICA10Column)
        End Function

        Public Sub SetOSNOVICA10Null()
            Me(Me.tableURA.OSNOVICA10Column) = System.Convert.DBNull
        End Sub

        Public Property OSNOVICA0() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableURA.OSNOVICA0Column), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value OSNOVICA0 because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Decimal)
                Me(Me.tableURA.OSNOVICA0Column) = Value
            End Set
        End Property

        Public Function IsOSNOVICA0Null() As Boolean
            Return Me.IsNull(Me.tableURA.OSNOVICA0Column)
        End Function

        Public Sub SetOSNOVICA0Null()
            Me(Me.tableURA.OSNOVICA0Column) = System.Convert.DBNull
        End Sub

        Public Property odbija10() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableURA.odbija10Column), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value odbija10 because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Decimal)
                Me(Me.tableURA.odbija10Column) = Value
            End Set
        End Property

        Public Function Isodbija10Null() As Boolean
            Return Me.IsNull(Me.tableURA.odbija10Column)
        End Function

        Public Sub Setodbija10Null()
            Me(Me.tableURA.odbija10Column) = System.Convert.DBNull
        End Sub

        Public Property neodbija10() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableURA.neodbija10Column), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value neodbija10 because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Decimal)
                Me(Me.tableURA.neodbija10Column) = Value
            End Set
        End Property

        Public Function Isneodbija10Null() As Boolean
            Return Me.IsNull(Me.tableURA.neodbija10Column)
        End Function

        Public Sub Setneodbija10Null()
            Me(Me.tableURA.neodbija10Column) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Last column accessor; like the other Decimal columns it disallows DBNull once the row is
        ''' in the table.
        ''' </summary>
        Public Property neoporezivo() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableURA.neoporezivoColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value neoporezivo because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Decimal)
                Me(Me.tableURA.neoporezivoColumn) = Value
            End Set
        End Property

        Public Function IsneoporezivoNull() As Boolean
            Return Me.IsNull(Me.tableURA.neoporezivoColumn)
        End Function

        Public Sub SetneoporezivoNull()
            Me(Me.tableURA.neoporezivoColumn) = System.Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' Event arguments for the four typed row events: the affected row, and the DataRowAction
    ''' reported by the base event. For example, AddURARow produces Add, and a deletion produces
    ''' Delete.
    ''' </summary>
    Public Class URARowChangeEvent
        Inherits EventArgs

        ''' <summary>
        ''' Public fields behind the read-only properties below. Assigning them after construction
        ''' changes what later handlers of the same event see.
        ''' </summary>
        Public eventRow As URARow
        Public eventAction As DataRowAction

        Public Sub New(ByVal row As URARow, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As URARow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature shared by all four typed row events; sender is the URADataTable that
    ''' raised the event.
    ''' </summary>
    Public Delegate Sub URARowChangeEventHandler(ByVal sender As Object, ByVal e As URARowChangeEvent)
End Class
