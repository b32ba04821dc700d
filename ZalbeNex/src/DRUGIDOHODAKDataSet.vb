' Builds a strongly typed ADO.NET DataSet with one root table, DRUGIDOHODAK, keyed by
' IDDRUGIDOHODAK, and three child tables, DRUGIDOHODAK1, DRUGIDOHODAK2 and DRUGIDOHODAK3, each
' keyed by IDDRUGIDOHODAK plus a second id column. On plain construction, InitClass builds each
' typed table with its columns and key, then links every child table to the root through three
' nested relations on IDDRUGIDOHODAK. XML and binary deserialization take another path: they
' rebuild the tables from a plain DataSet, merge its schema and rows in, and then call InitVars to
' re-point the cached table and column fields by name. Typed rows wrap column access, raise typed
' change events and reach their parent and child rows through the named relations.
Imports System.Runtime.Serialization
Imports System.Xml

''' <summary>
''' Serializable lets the set travel through binary serialization, which arrives at the protected
''' constructor that takes SerializationInfo. The Designer attribute names a design-time designer
''' type by string. Each instance owns its four typed tables through the Tables collection. The
''' typed fields below are only shortcuts into that collection, and InitClass and InitVars keep them
''' in step with it.
''' </summary>
<Serializable(), _
 System.ComponentModel.Designer("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class DRUGIDOHODAKDataSet
    Inherits System.Data.DataSet

    ''' <summary>
    ''' These are shortcuts to the four typed tables held in Tables. InitClass fills them with newly
    ''' built tables. InitVars re-reads them from Tables by name after deserialization or cloning,
    ''' so a table missing from the input leaves its field Nothing. The fields are public and
    ''' writable, and assigning one does not change Tables, so the typed properties would then
    ''' disagree with the collection.
    ''' </summary>
    Public tableDRUGIDOHODAK3 As DRUGIDOHODAK3DataTable
    Public tableDRUGIDOHODAK2 As DRUGIDOHODAK2DataTable
    Public tableDRUGIDOHODAK1 As DRUGIDOHODAK1DataTable
    Public tableDRUGIDOHODAK As DRUGIDOHODAKDataTable

    ''' <summary>
    ''' Content visibility tells the designer code serializer to look inside the table rather than
    ''' treat it as a single object. However, the private ShouldSerializeDRUGIDOHODAK3 returns
    ''' False, so the designer writes nothing for this property. The getter returns the cached
    ''' field, which is Nothing when XML or schema input had no DRUGIDOHODAK3 table.
    ''' </summary>
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property DRUGIDOHODAK3() As DRUGIDOHODAK3DataTable
        Get
            Return Me.tableDRUGIDOHODAK3
        End Get
    End Property

    ''' <summary>
    ''' Returns the cached DRUGIDOHODAK2 table, whose rows are keyed by IDDRUGIDOHODAK and IDPOREZ.
    ''' Like the other table properties, it can be Nothing after reading input that had no table of
    ''' that name, so code working on a deserialized set should test it first.
    ''' </summary>
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property DRUGIDOHODAK2() As DRUGIDOHODAK2DataTable
        Get
            Return Me.tableDRUGIDOHODAK2
        End Get
    End Property

    ''' <summary>
    ''' Returns the cached DRUGIDOHODAK1 table, whose rows are keyed by IDDRUGIDOHODAK and
    ''' IDDRUGIDOHODAKODBITAK. InitClass sets it on plain construction, and InitVars sets it after
    ''' reading XML or a schema or after cloning.
    ''' </summary>
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property DRUGIDOHODAK1() As DRUGIDOHODAK1DataTable
        Get
            Return Me.tableDRUGIDOHODAK1
        End Get
    End Property

    ''' <summary>
    ''' Returns the root table. In a set built by InitClass, each relation comes with a foreign key
    ''' constraint, so while constraints are enforced every row in the three child tables must point
    ''' at one of the root's rows through IDDRUGIDOHODAK.
    ''' </summary>
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property DRUGIDOHODAK() As DRUGIDOHODAKDataTable
        Get
            Return Me.tableDRUGIDOHODAK
        End Get
    End Property

    ''' <summary>
    ''' Builds an empty set with the full schema: InitClass creates the four tables, the three
    ''' relations and the set-level extended properties. Rows are added afterwards through the typed
    ''' tables.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Supplies the schema used when the set is serialized as XML. The set writes its own schema
    ''' into a memory stream, which is then parsed back into an XmlSchema object. The Nothing passed
    ''' to XmlTextWriter selects its default UTF-8 encoding. The Nothing passed to XmlSchema.Read
    ''' means schema errors are thrown as exceptions rather than reported to a handler.
    ''' </summary>
    Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema
        Dim stream As New System.IO.MemoryStream()
        Me.WriteXmlSchema(New XmlTextWriter(stream, Nothing))
        ' The stream must be rewound because writing left its position at the end. Without this
        ' the reader would see no content and XmlSchema.Read would fail.
        stream.Position = 0
        Return System.Xml.Schema.XmlSchema.Read(New XmlTextReader(stream), Nothing)
    End Function

    ''' <summary>
    ''' Rebuilds the set from XML written by the typed serializer. The XML is first read into a
    ''' plain DataSet so its schema and rows can be inspected. Each of the four known table names
    ''' found there gets an empty typed table of the same name. Set-level settings are then copied,
    ''' and Merge pulls in columns, constraints, relations and rows. InitVars runs last, because the
    ''' typed tables own their columns only after the merge.
    ''' </summary>
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As XmlReader)
        ' Reset empties Tables and Relations, which discards the tables built by the constructor.
        ' The typed fields keep pointing at those discarded tables until InitVars runs at the end.
        Me.Reset()
        Dim ds As New DataSet()
        ' ReadXml reads whatever inline schema and data the reader supplies. A table that appears
        ' in the XML under a name other than the four below is still brought in later by Merge, as
        ' an untyped DataTable.
        ds.ReadXml(reader)
        ' A typed table is added only if the input contains that name, so a document without
        ' DRUGIDOHODAK3 leaves the rebuilt set without that table. The new typed table starts with
        ' no columns, because the copying constructor takes only table-level settings.
        If (Not ds.Tables("DRUGIDOHODAK3") Is Nothing) Then
            Me.Tables.Add(New DRUGIDOHODAK3DataTable(ds.Tables("DRUGIDOHODAK3")))
        End If
        ' DRUGIDOHODAK2 is handled the same way. The four checks are independent, so any subset of
        ' the tables can be present after reading.
        If (Not ds.Tables("DRUGIDOHODAK2") Is Nothing) Then
            Me.Tables.Add(New DRUGIDOHODAK2DataTable(ds.Tables("DRUGIDOHODAK2")))
        End If
        If (Not ds.Tables("DRUGIDOHODAK1") Is Nothing) Then
            Me.Tables.Add(New DRUGIDOHODAK1DataTable(ds.Tables("DRUGIDOHODAK1")))
        End If
        If (Not ds.Tables("DRUGIDOHODAK") Is Nothing) Then
            Me.Tables.Add(New DRUGIDOHODAKDataTable(ds.Tables("DRUGIDOHODAK")))
        End If
        ' Set-level settings are taken from the input before Merge. This way the rebuilt set keeps
        ' the input's name, prefix, namespace, locale, case sensitivity and constraint checking,
        ' rather than the values InitClass would have given it.
        Me.DataSetName = ds.DataSetName
        Me.Prefix = ds.Prefix
        Me.Namespace = ds.Namespace
        Me.Locale = ds.Locale
        Me.CaseSensitive = ds.CaseSensitive
        Me.EnforceConstraints = ds.EnforceConstraints
        ' Merge with preserveChanges False and MissingSchemaAction.Add copies the input's columns,
        ' keys and relations into the typed tables, adds any schema the typed set lacks, and then
        ' copies the rows.
        Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
        ' Re-points the four table fields, and each table's column fields, at the merged objects.
        ' Without this step the typed row properties would use Nothing or columns of discarded
        ' tables.
        Me.InitVars()
    End Sub

    ''' <summary>
    ''' Constructor used by binary deserialization. If the stream carried an XmlSchema string, the
    ''' schema is rebuilt from it the same way ReadXmlSerializable rebuilds from XML, except that
    ''' only the schema is read here; the rows come from GetSerializationData at the end. Without a
    ''' schema string, InitClass builds the standard schema instead.
    ''' </summary>
    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New()
        ' GetValue asks for a String stored under the key XmlSchema. A null entry selects the
        ' InitClass branch below.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(System.String)), String)
        If Not (strSchema Is Nothing) Then
            Dim ds As New DataSet()
            ' ReadXmlSchema loads tables, columns, keys and relations but no rows, so the Merge
            ' below brings only structure into the typed tables.
            ds.ReadXmlSchema(New XmlTextReader(New _
               System.IO.StringReader(strSchema)))
            If (Not ds.Tables("DRUGIDOHODAK3") Is Nothing) Then
                Me.Tables.Add(New DRUGIDOHODAK3DataTable(ds.Tables("DRUGIDOHODAK3")))
            End If
            If (Not ds.Tables("DRUGIDOHODAK2") Is Nothing) Then
                Me.Tables.Add(New DRUGIDOHODAK2DataTable(ds.Tables("DRUGIDOHODAK2")))
            End If
            If (Not ds.Tables("DRUGIDOHODAK1") Is Nothing) Then
                Me.Tables.Add(New DRUGIDOHODAK1DataTable(ds.Tables("DRUGIDOHODAK1")))
            End If
            If (Not ds.Tables("DRUGIDOHODAK") Is Nothing) Then
                Me.Tables.Add(New DRUGIDOHODAKDataTable(ds.Tables("DRUGIDOHODAK")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            ' With no stored schema, the set falls back to the schema InitClass builds, including
            ' the three relations and the extended properties. The schema branch above keeps only
            ' what the stored schema described.
            Me.InitClass()
        End If
        ' GetSerializationData reads the serialized rows into whichever tables now exist, so it
        ' must run after either branch has built them.
        Me.GetSerializationData(info, context)
    End Sub

    ''' <summary>
    ''' Builds the standard schema. It names the set, sets its XML namespace, creates and adds the
    ''' four typed tables, links each child table to the root, and attaches descriptive extended
    ''' properties. The tables must already be in Tables when the relations are added, because each
    ''' relation looks up its columns through Me.Tables by name.
    ''' </summary>
    Private Sub InitClass()
        Me.DataSetName = "DRUGIDOHODAKDataSet"
        Me.Namespace = "http://www.tempuri.org/DRUGIDOHODAK"
        ' Each typed table's parameterless constructor runs that table's own InitClass, so the
        ' table arrives with all its columns and its primary key already defined.
        Me.tableDRUGIDOHODAK3 = New DRUGIDOHODAK3DataTable()
        Me.Tables.Add(Me.tableDRUGIDOHODAK3)
        Me.tableDRUGIDOHODAK2 = New DRUGIDOHODAK2DataTable()
        Me.Tables.Add(Me.tableDRUGIDOHODAK2)
        Me.tableDRUGIDOHODAK1 = New DRUGIDOHODAK1DataTable()
        Me.Tables.Add(Me.tableDRUGIDOHODAK1)
        Me.tableDRUGIDOHODAK = New DRUGIDOHODAKDataTable()
        Me.Tables.Add(Me.tableDRUGIDOHODAK)

        ' Relates the root's IDDRUGIDOHODAK to the same column in DRUGIDOHODAK3. Adding a relation
        ' this way also creates a unique constraint on the parent column and a foreign key on the
        ' child column, whose default rules cascade updates and deletes. For example, with
        ' constraints enforced, a DRUGIDOHODAK3 row with IDDRUGIDOHODAK 5 can be added only when a
        ' root row with IDDRUGIDOHODAK 5 exists, and deleting that root row deletes the child as
        ' well.
        Me.Relations.Add("DRUGIDOHODAK_DRUGIDOHODAK3", New System.Data.DataColumn() {Me.Tables("DRUGIDOHODAK").Columns("IDDRUGIDOHODAK")}, New System.Data.DataColumn() {Me.Tables("DRUGIDOHODAK3").Columns("IDDRUGIDOHODAK")})
        ' Nested makes WriteXml write each DRUGIDOHODAK3 row inside the element of its
        ' DRUGIDOHODAK parent, rather than as a separate top-level element.
        Me.Relations("DRUGIDOHODAK_DRUGIDOHODAK3").Nested = True
        ' The same link for DRUGIDOHODAK2. The row classes look these relation names up in
        ' GetParentRow and GetChildRows, and the child tables look them up in OnRowDeleted, so
        ' renaming one here breaks those lookups.
        Me.Relations.Add("DRUGIDOHODAK_DRUGIDOHODAK2", New System.Data.DataColumn() {Me.Tables("DRUGIDOHODAK").Columns("IDDRUGIDOHODAK")}, New System.Data.DataColumn() {Me.Tables("DRUGIDOHODAK2").Columns("IDDRUGIDOHODAK")})
        Me.Relations("DRUGIDOHODAK_DRUGIDOHODAK2").Nested = True
        ' The third link, for DRUGIDOHODAK1, is also nested. After these three calls, a root row
        ' owns children in all three tables through the same IDDRUGIDOHODAK value.
        Me.Relations.Add("DRUGIDOHODAK_DRUGIDOHODAK1", New System.Data.DataColumn() {Me.Tables("DRUGIDOHODAK").Columns("IDDRUGIDOHODAK")}, New System.Data.DataColumn() {Me.Tables("DRUGIDOHODAK1").Columns("IDDRUGIDOHODAK")})
        Me.Relations("DRUGIDOHODAK_DRUGIDOHODAK1").Nested = True

        ' Extended properties are plain name-value strings stored on the set and written into its
        ' XML schema. Nothing in this class reads them back or acts on them.
        Me.ExtendedProperties.Add("DataAdapterName", "DRUGIDOHODAKDataAdapter")
        Me.ExtendedProperties.Add("Vallevan.PermissionBaseId", "2007")
        Me.ExtendedProperties.Add("DataSetName", "DRUGIDOHODAKDataSet")
        Me.ExtendedProperties.Add("DataAdapterInterfaceName", "IDRUGIDOHODAKDataAdapter")
        Me.ExtendedProperties.Add("ObjectName", "DRUGIDOHODAK")
        Me.ExtendedProperties.Add("ObjectDescription", "DRUGIDOHODAK")
        Me.ExtendedProperties.Add("ObjectType", "BusinessComponent")
        Me.ExtendedProperties.Add("ObjectPath", "\BusinessComponents")
        Me.ExtendedProperties.Add("NameSpace", "ZalbeNex")
        Me.ExtendedProperties.Add("DataChangeFrequency", "PrettyOften")
        Me.ExtendedProperties.Add("CachePriority", "Medium")
    End Sub

    ''' <summary>
    ''' Clone copies the schema but no rows. The base clone is cast back to the typed set. InitVars
    ''' then re-binds the typed table and column fields by name to the tables the clone actually
    ''' holds, so the clone's typed properties refer to its own tables and not to this set's.
    ''' </summary>
    Public Overrides Function Clone() As System.Data.DataSet
        Dim cln As DRUGIDOHODAKDataSet = CType(MyBase.Clone, DRUGIDOHODAKDataSet)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Looks up each table in Tables by name, casts it to its typed class, and then lets that table
    ''' rebind its column fields. The CType fails if a table of that name is present but untyped. A
    ''' missing table gives Nothing and skips that table's InitVars.
    ''' </summary>
    Friend Sub InitVars()
        Me.tableDRUGIDOHODAK3 = CType(Me.Tables("DRUGIDOHODAK3"), DRUGIDOHODAK3DataTable)
        If (Not Me.tableDRUGIDOHODAK3 Is Nothing) Then
            Me.tableDRUGIDOHODAK3.InitVars()
        End If
        Me.tableDRUGIDOHODAK2 = CType(Me.Tables("DRUGIDOHODAK2"), DRUGIDOHODAK2DataTable)
        If (Not Me.tableDRUGIDOHODAK2 Is Nothing) Then
            Me.tableDRUGIDOHODAK2.InitVars()
        End If
        Me.tableDRUGIDOHODAK1 = CType(Me.Tables("DRUGIDOHODAK1"), DRUGIDOHODAK1DataTable)
        If (Not Me.tableDRUGIDOHODAK1 Is Nothing) Then
            Me.tableDRUGIDOHODAK1.InitVars()
        End If
        Me.tableDRUGIDOHODAK = CType(Me.Tables("DRUGIDOHODAK"), DRUGIDOHODAKDataTable)
        If (Not Me.tableDRUGIDOHODAK Is Nothing) Then
            Me.tableDRUGIDOHODAK.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' Returning False stops the designer code serializer from writing out the Tables collection,
    ''' since InitClass recreates every table whenever the set is constructed.
    ''' </summary>
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Relations are not written out either, because InitClass adds all three on every
    ''' construction.
    ''' </summary>
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' The System.ComponentModel ShouldSerialize naming pattern finds this method for the
    ''' DRUGIDOHODAK3 property. Returning False means the designer never writes that property's
    ''' value.
    ''' </summary>
    Private Function ShouldSerializeDRUGIDOHODAK3() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' The same rule applies to DRUGIDOHODAK2 here and to DRUGIDOHODAK1 and DRUGIDOHODAK below.
    ''' Each method name must stay exactly ShouldSerialize followed by the property name, or the
    ''' pattern will not find it.
    ''' </summary>
    Private Function ShouldSerializeDRUGIDOHODAK2() As Boolean
        Return False
    End Function

    Private Function ShouldSerializeDRUGIDOHODAK1() As Boolean
        Return False
    End Function

    Private Function ShouldSerializeDRUGIDOHODAK() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Typed table for DRUGIDOHODAK3 rows. It has eighteen columns, a composite key of
    ''' IDDRUGIDOHODAK and IDDOPRINOS, typed add, find and remove helpers, and typed events raised
    ''' from the base row-change overrides. Because it implements IEnumerable, For Each can run
    ''' directly over the table and yield its rows.
    ''' </summary>
    <Serializable()> _
    Public Class DRUGIDOHODAK3DataTable
        Inherits System.Data.DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Column shortcuts. InitClass fills them when the table is built from scratch; InitVars
        ''' fills them when the columns come from a schema, a clone or a merge. The typed row
        ''' properties read and write through these fields, so the fields must refer to columns of
        ''' this table.
        ''' </summary>
        Public columnIDDRUGIDOHODAK As System.Data.DataColumn
        Public columnIDDOPRINOS As System.Data.DataColumn
        Public columnNAZIVDOPRINOS As System.Data.DataColumn
        Public columnIDVRSTADOPRINOS As System.Data.DataColumn
        Public columnNAZIVVRSTADOPRINOS As System.Data.DataColumn
        Public columnMODOPRINOS As System.Data.DataColumn
        Public columnPODOPRINOS As System.Data.DataColumn
        Public columnMZDOPRINOS As System.Data.DataColumn
        Public columnPZDOPRINOS As System.Data.DataColumn
        Public columnPRIMATELJDOPRINOS1 As System.Data.DataColumn
        Public columnPRIMATELJDOPRINOS2 As System.Data.DataColumn
        Public columnSIFRAOPISAPLACANJADOPRINOS As System.Data.DataColumn
        Public columnOPISPLACANJADOPRINOS As System.Data.DataColumn
        Public columnVBDIDOPRINOS As System.Data.DataColumn
        Public columnZRNDOPRINOS As System.Data.DataColumn
        Public columnMINDOPRINOS As System.Data.DataColumn
        Public columnMAXDOPRINOS As System.Data.DataColumn
        Public columnSTOPA As System.Data.DataColumn

        ''' <summary>
        ''' Used by the set's InitClass. The table is named DRUGIDOHODAK3 before InitClass adds its
        ''' columns and key, and the set's relations and Tables lookups depend on that name.
        ''' </summary>
        Friend Sub New()
            MyBase.New("DRUGIDOHODAK3")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Binary deserialization of the table on its own. The base constructor restores columns
        ''' and rows from info, and InitVars then finds the columns by name.
        ''' </summary>
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        ''' <summary>
        ''' Builds an empty typed table that takes only table-level settings from another table; the
        ''' set uses it while deserializing. Columns and rows arrive later through Merge. The source
        ''' table must belong to a DataSet, because its settings are compared with that set's.
        ''' </summary>
        Friend Sub New(ByVal table As System.Data.DataTable)
            MyBase.New(table.TableName)
            ' Case sensitivity, locale and namespace are copied only when the source table
            ' overrides its set's value. Otherwise they stay unset, so the table keeps inheriting
            ' them from whatever set it joins. For instance, a source table with CaseSensitive
            ' True inside a set with False gets True pinned here, while a table that matches its
            ' set stays inherited.
            If Not (table.CaseSensitive = table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by culture name through ToString, so two CultureInfo objects
            ' for the same culture count as equal and nothing is copied.
            If Not (table.Locale.ToString() = table.DataSet.Locale.ToString()) Then
                Me.Locale = table.Locale
            End If
            If Not (table.Namespace = table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix, MinimumCapacity and DisplayExpression have no set-level counterpart, so they
            ' are copied unconditionally.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Returns Rows.Count, which includes rows marked Deleted until AcceptChanges removes them.
        ''' Code that counts live rows has to check RowState.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' The column accessors return the cached fields rather than searching Columns, so they
        ''' reflect whatever InitClass or InitVars last stored.
        ''' </summary>
        Public ReadOnly Property IDDRUGIDOHODAKColumn() As System.Data.DataColumn
            Get
                Return Me.columnIDDRUGIDOHODAK
            End Get
        End Property

        Public ReadOnly Property IDDOPRINOSColumn() As System.Data.DataColumn
            Get
                Return Me.columnIDDOPRINOS
            End Get
        End Property

        Public ReadOnly Property NAZIVDOPRINOSColumn() As System.Data.DataColumn
            Get
                Return Me.columnNAZIVDOPRINOS
            End Get
        End Property

        Public ReadOnly Property IDVRSTADOPRINOSColumn() As System.Data.DataColumn
            Get
                Return Me.columnIDVRSTADOPRINOS
            End Get
        End Property

        Public ReadOnly Property NAZIVVRSTADOPRINOSColumn() As System.Data.DataColumn
            Get
                Return Me.columnNAZIVVRSTADOPRINOS
            End Get
        End Property

        Public ReadOnly Property MODOPRINOSColumn() As System.Data.DataColumn
            Get
                Return Me.columnMODOPRINOS
            End Get
        End Property

        Public ReadOnly Property PODOPRINOSColumn() As System.Data.DataColumn
            Get
                Return Me.columnPODOPRINOS
            End Get
        End Property

        Public ReadOnly Property MZDOPRINOSColumn() As System.Data.DataColumn
            Get
                Return Me.columnMZDOPRINOS
            End Get
        End Property

        Public ReadOnly Property PZDOPRINOSColumn() As System.Data.DataColumn
            Get
                Return Me.columnPZDOPRINOS
            End Get
        End Property

        Public ReadOnly Property PRIMATELJDOPRINOS1Column() As System.Data.DataColumn
            Get
                Return Me.columnPRIMATELJDOPRINOS1
            End Get
        End Property

        Public ReadOnly Property PRIMATELJDOPRINOS2Column() As System.Data.DataColumn
            Get
                Return Me.columnPRIMATELJDOPRINOS2
            End Get
        End Property

        Public ReadOnly Property SIFRAOPISAPLACANJADOPRINOSColumn() As System.Data.DataColumn
            Get
                Return Me.columnSIFRAOPISAPLACANJADOPRINOS
            End Get
        End Property

        Public ReadOnly Property OPISPLACANJADOPRINOSColumn() As System.Data.DataColumn
            Get
                Return Me.columnOPISPLACANJADOPRINOS
            End Get
        End Property

        Public ReadOnly Property VBDIDOPRINOSColumn() As System.Data.DataColumn
            Get
                Return Me.columnVBDIDOPRINOS
            End Get
        End Property

        Public ReadOnly Property ZRNDOPRINOSColumn() As System.Data.DataColumn
            Get
                Return Me.columnZRNDOPRINOS
            End Get
        End Property

        Public ReadOnly Property MINDOPRINOSColumn() As System.Data.DataColumn
            Get
                Return Me.columnMINDOPRINOS
            End Get
        End Property

        Public ReadOnly Property MAXDOPRINOSColumn() As System.Data.DataColumn
            Get
                Return Me.columnMAXDOPRINOS
            End Get
        End Property

        Public ReadOnly Property STOPAColumn() As System.Data.DataColumn
            Get
                Return Me.columnSTOPA
            End Get
        End Property

        ''' <summary>
        ''' Default indexer that casts the row at the given position to DRUGIDOHODAK3Row. An index
        ''' outside 0 to Count minus 1 throws, and Deleted rows still occupy positions.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As DRUGIDOHODAK3Row
            Get
                Return CType(Me.Rows(index), DRUGIDOHODAK3Row)
            End Get
        End Property

        ''' <summary>
        ''' Typed counterparts of the base RowChanged, RowChanging, RowDeleted and RowDeleting
        ''' events. The overrides below raise them with a DRUGIDOHODAK3RowChangeEvent after the base
        ''' events have fired.
        ''' </summary>
        Public Event DRUGIDOHODAK3RowChanged As DRUGIDOHODAK3RowChangeEventHandler

        Public Event DRUGIDOHODAK3RowChanging As DRUGIDOHODAK3RowChangeEventHandler

        Public Event DRUGIDOHODAK3RowDeleted As DRUGIDOHODAK3RowChangeEventHandler

        Public Event DRUGIDOHODAK3RowDeleting As DRUGIDOHODAK3RowChangeEventHandler

        ''' <summary>
        ''' Adds a row already created by NewDRUGIDOHODAK3Row. The row must belong to this table and
        ''' still be detached. Constraint checks, such as the key and the foreign key to the root,
        ''' run at this point.
        ''' </summary>
        Public Overloads Sub AddDRUGIDOHODAK3Row(ByVal row As DRUGIDOHODAK3Row)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Creates, fills and adds a row in one call, setting only the two key columns; every other
        ''' column keeps its DBNull default. For example, AddDRUGIDOHODAK3Row(5, 12) adds the row
        ''' keyed (5, 12). It fails if (5, 12) already exists or, with constraints enforced in the
        ''' set, if the root has no row with IDDRUGIDOHODAK 5.
        ''' </summary>
        Public Overloads Function AddDRUGIDOHODAK3Row(ByVal iDDRUGIDOHODAK As Integer, ByVal iDDOPRINOS As Integer) As DRUGIDOHODAK3Row
            Dim rowDRUGIDOHODAK3Row As DRUGIDOHODAK3Row = CType(Me.NewRow, DRUGIDOHODAK3Row)
            rowDRUGIDOHODAK3Row("IDDRUGIDOHODAK") = iDDRUGIDOHODAK
            rowDRUGIDOHODAK3Row("IDDOPRINOS") = iDDOPRINOS
            Me.Rows.Add(rowDRUGIDOHODAK3Row)
            Return rowDRUGIDOHODAK3Row
        End Function

        ''' <summary>
        ''' Looks up a row through the primary key index. The values must be given in key order:
        ''' IDDRUGIDOHODAK first, then IDDOPRINOS. FindByIDDRUGIDOHODAKIDDOPRINOS(5, 12) returns the
        ''' row keyed (5, 12), or Nothing when no such row exists.
        ''' </summary>
        Public Function FindByIDDRUGIDOHODAKIDDOPRINOS(ByVal iDDRUGIDOHODAK As Integer, ByVal iDDOPRINOS As Integer) As DRUGIDOHODAK3Row
            Return CType(Me.Rows.Find(New Object() {iDDRUGIDOHODAK, iDDOPRINOS}), DRUGIDOHODAK3Row)
        End Function

        ''' <summary>
        ''' Enumerates Rows, so a For Each over the table visits every row. This includes rows
        ''' marked Deleted, whose values can no longer be read through the Current version.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' The base Clone copies columns and constraints but no rows. InitVars then points the
        ''' clone's column fields at its own columns instead of this table's.
        ''' </summary>
        Public Overrides Function Clone() As System.Data.DataTable
            Dim cln As DRUGIDOHODAK3DataTable = CType(MyBase.Clone, DRUGIDOHODAK3DataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Finds each column by name. A column missing from a schema leaves its field Nothing, and
        ''' any row property that uses that field then fails when called.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnIDDRUGIDOHODAK = Me.Columns("IDDRUGIDOHODAK")
            Me.columnIDDOPRINOS = Me.Columns("IDDOPRINOS")
            Me.columnNAZIVDOPRINOS = Me.Columns("NAZIVDOPRINOS")
            Me.columnIDVRSTADOPRINOS = Me.Columns("IDVRSTADOPRINOS")
            Me.columnNAZIVVRSTADOPRINOS = Me.Columns("NAZIVVRSTADOPRINOS")
            Me.columnMODOPRINOS = Me.Columns("MODOPRINOS")
            Me.columnPODOPRINOS = Me.Columns("PODOPRINOS")
            Me.columnMZDOPRINOS = Me.Columns("MZDOPRINOS")
            Me.columnPZDOPRINOS = Me.Columns("PZDOPRINOS")
            Me.columnPRIMATELJDOPRINOS1 = Me.Columns("PRIMATELJDOPRINOS1")
            Me.columnPRIMATELJDOPRINOS2 = Me.Columns("PRIMATELJDOPRINOS2")
            Me.columnSIFRAOPISAPLACANJADOPRINOS = Me.Columns("SIFRAOPISAPLACANJADOPRINOS")
            Me.columnOPISPLACANJADOPRINOS = Me.Columns("OPISPLACANJADOPRINOS")
            Me.columnVBDIDOPRINOS = Me.Columns("VBDIDOPRINOS")
            Me.columnZRNDOPRINOS = Me.Columns("ZRNDOPRINOS")
            Me.columnMINDOPRINOS = Me.Columns("MINDOPRINOS")
            Me.columnMAXDOPRINOS = Me.Columns("MAXDOPRINOS")
            Me.columnSTOPA = Me.Columns("STOPA")
        End Sub

        ''' <summary>
        ''' Builds the eighteen columns, then the composite key and the table's extended properties.
        ''' ADO.NET enforces only AllowDBNull, MaxLength, DefaultValue, Unique and the primary key.
        ''' The extended properties alongside them are descriptive strings; for example, the
        ''' ReadOnly entry set to true does not make a column read-only.
        ''' </summary>
        Public Sub InitClass()
            ' IDDRUGIDOHODAK links the row to its root row and forms the first half of the key. It
            ' is a required Int32 with DBNull as its default, so a row added without setting it is
            ' rejected with a null-value error.
            Me.columnIDDRUGIDOHODAK = New System.Data.DataColumn("IDDRUGIDOHODAK", GetType(System.Int32), "", System.Data.MappingType.Element)
            Me.columnIDDRUGIDOHODAK.AllowDBNull = False
            Me.columnIDDRUGIDOHODAK.Caption = "IDDRUGIDOHODAK"
            Me.columnIDDRUGIDOHODAK.DefaultValue = System.Convert.DBNull
            Me.columnIDDRUGIDOHODAK.ExtendedProperties.Add("IsKey", "true")
            Me.columnIDDRUGIDOHODAK.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnIDDRUGIDOHODAK.ExtendedProperties.Add("VallevanType", "int")
            Me.columnIDDRUGIDOHODAK.ExtendedProperties.Add("Description", "IDDRUGIDOHODAK")
            Me.columnIDDRUGIDOHODAK.ExtendedProperties.Add("Length", "5")
            Me.columnIDDRUGIDOHODAK.ExtendedProperties.Add("Decimals", "0")
            Me.columnIDDRUGIDOHODAK.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnIDDRUGIDOHODAK.ExtendedProperties.Add("IsInReader", "true")
            Me.columnIDDRUGIDOHODAK.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnIDDRUGIDOHODAK.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnIDDRUGIDOHODAK.ExtendedProperties.Add("Vallevan.InternalName", "IDDRUGIDOHODAK")
            Me.Columns.Add(Me.columnIDDRUGIDOHODAK)
            ' IDDOPRINOS is the second key column. Together with IDDRUGIDOHODAK it must be unique,
            ' so one root row can hold each IDDOPRINOS value at most once.
            Me.columnIDDOPRINOS = New System.Data.DataColumn("IDDOPRINOS", GetType(System.Int32), "", System.Data.MappingType.Element)
            Me.columnIDDOPRINOS.AllowDBNull = False
            Me.columnIDDOPRINOS.Caption = "Šifra doprinosa"
            Me.columnIDDOPRINOS.DefaultValue = System.Convert.DBNull
            Me.columnIDDOPRINOS.ExtendedProperties.Add("IsKey", "true")
            Me.columnIDDOPRINOS.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnIDDOPRINOS.ExtendedProperties.Add("VallevanType", "int")
            Me.columnIDDOPRINOS.ExtendedProperties.Add("Description", "Šifra doprinosa")
            Me.columnIDDOPRINOS.ExtendedProperties.Add("Length", "5")
            Me.columnIDDOPRINOS.ExtendedProperties.Add("Decimals", "0")
            Me.columnIDDOPRINOS.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnIDDOPRINOS.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnIDDOPRINOS.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnIDDOPRINOS.ExtendedProperties.Add("Vallevan.InternalName", "IDDOPRINOS")
            Me.Columns.Add(Me.columnIDDOPRINOS)
            ' String columns get a MaxLength that ADO.NET enforces on assignment: NAZIVDOPRINOS
            ' accepts up to 50 characters, and a longer value is rejected with an exception.
            ' Unlike the two key columns, it allows DBNull, which is why its row property catches
            ' the cast failure.
            Me.columnNAZIVDOPRINOS = New System.Data.DataColumn("NAZIVDOPRINOS", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnNAZIVDOPRINOS.AllowDBNull = True
            Me.columnNAZIVDOPRINOS.Caption = "Naziv doprinosa"
            Me.columnNAZIVDOPRINOS.MaxLength = 50
            Me.columnNAZIVDOPRINOS.DefaultValue = System.Convert.DBNull
            Me.columnNAZIVDOPRINOS.ExtendedProperties.Add("IsKey", "false")
            Me.columnNAZIVDOPRINOS.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnNAZIVDOPRINOS.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnNAZIVDOPRINOS.ExtendedProperties.Add("Description", "Naziv doprinosa")
            Me.columnNAZIVDOPRINOS.ExtendedProperties.Add("Length", "50")
            Me.columnNAZIVDOPRINOS.ExtendedProperties.Add("Decimals", "0")
            Me.columnNAZIVDOPRINOS.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnNAZIVDOPRINOS.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnNAZIVDOPRINOS.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnNAZIVDOPRINOS.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVDOPRINOS")
            Me.Columns.Add(Me.columnNAZIVDOPRINOS)
            Me.columnIDVRSTADOPRINOS = New System.Data.DataColumn("IDVRSTADOPRINOS", GetType(System.Int32), "", System.Data.MappingType.Element)
            Me.columnIDVRSTADOPRINOS.AllowDBNull = True
            Me.columnIDVRSTADOPRINOS.Caption = "Šifra vrste doprinosa"
            Me.columnIDVRSTADOPRINOS.DefaultValue = System.Convert.DBNull
            Me.columnIDVRSTADOPRINOS.ExtendedProperties.Add("IsKey", "false")
            Me.columnIDVRSTADOPRINOS.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnIDVRSTADOPRINOS.ExtendedProperties.Add("VallevanType", "int")
            Me.columnIDVRSTADOPRINOS.ExtendedProperties.Add("Description", "Šifra vrste doprinosa")
            Me.columnIDVRSTADOPRINOS.ExtendedProperties.Add("Length", "5")
            Me.columnIDVRSTADOPRINOS.ExtendedProperties.Add("Decimals", "0")
            Me.columnIDVRSTADOPRINOS.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnIDVRSTADOPRINOS.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnIDVRSTADOPRINOS.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnIDVRSTADOPRINOS.ExtendedProperties.Add("Vallevan.InternalName", "IDVRSTADOPRINOS")
            Me.Columns.Add(Me.columnIDVRSTADOPRINOS)
            Me.columnNAZIVVRSTADOPRINOS = New System.Data.DataColumn("NAZIVVRSTADOPRINOS", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnNAZIVVRSTADOPRINOS.AllowDBNull = True
            Me.columnNAZIVVRSTADOPRINOS.Caption = "Naziv vrste doprinosa"
            Me.columnNAZIVVRSTADOPRINOS.MaxLength = 50
            Me.columnNAZIVVRSTADOPRINOS.DefaultValue = System.Convert.DBNull
            Me.columnNAZIVVRSTADOPRINOS.ExtendedProperties.Add("IsKey", "false")
            Me.columnNAZIVVRSTADOPRINOS.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnNAZIVVRSTADOPRINOS.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnNAZIVVRSTADOPRINOS.ExtendedProperties.Add("Description", "Naziv vrste doprinosa")
            Me.columnNAZIVVRSTADOPRINOS.ExtendedProperties.Add("Length", "50")
            Me.columnNAZIVVRSTADOPRINOS.ExtendedProperties.Add("Decimals", "0")
            Me.columnNAZIVVRSTADOPRINOS.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnNAZIVVRSTADOPRINOS.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnNAZIVVRSTADOPRINOS.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnNAZIVVRSTADOPRINOS.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVVRSTADOPRINOS")
            Me.Columns.Add(Me.columnNAZIVVRSTADOPRINOS)
            ' MODOPRINOS and MZDOPRINOS accept at most 2 characters, so a three-character value is
            ' rejected while a two-character one is stored. PODOPRINOS and PZDOPRINOS accept up to
            ' 22.
            Me.columnMODOPRINOS = New System.Data.DataColumn("MODOPRINOS", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnMODOPRINOS.AllowDBNull = True
            Me.columnMODOPRINOS.Caption = "Model odobrenja doprinosa"
            Me.columnMODOPRINOS.MaxLength = 2
            Me.columnMODOPRINOS.DefaultValue = System.Convert.DBNull
            Me.columnMODOPRINOS.ExtendedProperties.Add("IsKey", "false")
            Me.columnMODOPRINOS.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnMODOPRINOS.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnMODOPRINOS.ExtendedProperties.Add("Description", "Model odobrenja doprinosa")
            Me.columnMODOPRINOS.ExtendedProperties.Add("Length", "2")
            Me.columnMODOPRINOS.ExtendedProperties.Add("Decimals", "0")
            Me.columnMODOPRINOS.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnMODOPRINOS.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnMODOPRINOS.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnMODOPRINOS.ExtendedProperties.Add("Vallevan.InternalName", "MODOPRINOS")
            Me.Columns.Add(Me.columnMODOPRINOS)
            Me.columnPODOPRINOS = New System.Data.DataColumn("PODOPRINOS", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnPODOPRINOS.AllowDBNull = True
            Me.columnPODOPRINOS.Caption = "Poziv odobrenja doprinosa"
            Me.columnPODOPRINOS.MaxLength = 22
            Me.columnPODOPRINOS.DefaultValue = System.Convert.DBNull
            Me.columnPODOPRINOS.ExtendedProperties.Add("IsKey", "false")
            Me.columnPODOPRINOS.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnPODOPRINOS.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnPODOPRINOS.ExtendedProperties.Add("Description", "Poziv odobrenja doprinosa")
            Me.columnPODOPRINOS.ExtendedProperties.Add("Length", "22")
            Me.columnPODOPRINOS.ExtendedProperties.Add("Decimals", "0")
            Me.columnPODOPRINOS.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnPODOPRINOS.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnPODOPRINOS.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnPODOPRINOS.ExtendedProperties.Add("Vallevan.InternalName", "PODOPRINOS")
            Me.Columns.Add(Me.columnPODOPRINOS)
            Me.columnMZDOPRINOS = New System.Data.DataColumn("MZDOPRINOS", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnMZDOPRINOS.AllowDBNull = True
            Me.columnMZDOPRINOS.Caption = "Model zaduženja doprinosa"
            Me.columnMZDOPRINOS.MaxLength = 2
            Me.columnMZDOPRINOS.DefaultValue = System.Convert.DBNull
            Me.columnMZDOPRINOS.ExtendedProperties.Add("IsKey", "false")
            Me.columnMZDOPRINOS.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnMZDOPRINOS.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnMZDOPRINOS.ExtendedProperties.Add("Description", "Model zaduženja doprinosa")
            Me.columnMZDOPRINOS.ExtendedProperties.Add("Length", "2")
            Me.columnMZDOPRINOS.ExtendedProperties.Add("Decimals", "0")
            Me.columnMZDOPRINOS.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnMZDOPRINOS.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnMZDOPRINOS.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnMZDOPRINOS.ExtendedProperties.Add("Vallevan.InternalName", "MZDOPRINOS")
            Me.Columns.Add(Me.columnMZDOPRINOS)
            Me.columnPZDOPRINOS = New System.Data.DataColumn("PZDOPRINOS", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnPZDOPRINOS.AllowDBNull = True
            Me.columnPZDOPRINOS.Caption = "Poziv zaduženja doprinosa"
            Me.columnPZDOPRINOS.MaxLength = 22
            Me.columnPZDOPRINOS.DefaultValue = System.Convert.DBNull
            Me.columnPZDOPRINOS.ExtendedProperties.Add("IsKey", "false")
            Me.columnPZDOPRINOS.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnPZDOPRINOS.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnPZDOPRINOS.ExtendedProperties.Add("Description", "Poziv zaduženja doprinosa")
            Me.columnPZDOPRINOS.ExtendedProperties.Add("Length", "22")
            Me.columnPZDOPRINOS.ExtendedProperties.Add("Decimals", "0")
            Me.columnPZDOPRINOS.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnPZDOPRINOS.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnPZDOPRINOS.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnPZDOPRINOS.ExtendedProperties.Add("Vallevan.InternalName", "PZDOPRINOS")
            Me.Columns.Add(Me.columnPZDOPRINOS)
            Me.columnPRIMATELJDOPRINOS1 = New System.Data.DataColumn("PRIMATELJDOPRINOS1", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnPRIMATELJDOPRINOS1.AllowDBNull = True
            Me.columnPRIMATELJDOPRINOS1.Caption = "Primatelj doprinosa"
            Me.columnPRIMATELJDOPRINOS1.MaxLength = 20
            Me.columnPRIMATELJDOPRINOS1.DefaultValue = System.Convert.DBNull
            Me.columnPRIMATELJDOPRINOS1.ExtendedProperties.Add("IsKey", "false")
            Me.columnPRIMATELJDOPRINOS1.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnPRIMATELJDOPRINOS1.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnPRIMATELJDOPRINOS1.ExtendedProperties.Add("Description", "Primatelj doprinosa")
            Me.columnPRIMATELJDOPRINOS1.ExtendedProperties.Add("Length", "20")
            Me.columnPRIMATELJDOPRINOS1.ExtendedProperties.Add("Decimals", "0")
            Me.columnPRIMATELJDOPRINOS1.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnPRIMATELJDOPRINOS1.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnPRIMATELJDOPRINOS1.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnPRIMATELJDOPRINOS1.ExtendedProperties.Add("Vallevan.InternalName", "PRIMATELJDOPRINOS1")
            Me.Columns.Add(Me.columnPRIMATELJDOPRINOS1)
            Me.columnPRIMATELJDOPRINOS2 = New System.Data.DataColumn("PRIMATELJDOPRINOS2", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnPRIMATELJDOPRINOS2.AllowDBNull = True
            Me.columnPRIMATELJDOPRINOS2.Caption = "Primatelj doprinosa (2)"
            Me.columnPRIMATELJDOPRINOS2.MaxLength = 20
            Me.columnPRIMATELJDOPRINOS2.DefaultValue = System.Convert.DBNull
            Me.columnPRIMATELJDOPRINOS2.ExtendedProperties.Add("IsKey", "false")
            Me.columnPRIMATELJDOPRINOS2.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnPRIMATELJDOPRINOS2.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnPRIMATELJDOPRINOS2.ExtendedProperties.Add("Description", "Primatelj doprinosa (2)")
            Me.columnPRIMATELJDOPRINOS2.ExtendedProperties.Add("Length", "20")
            Me.columnPRIMATELJDOPRINOS2.ExtendedProperties.Add("Decimals", "0")
            Me.columnPRIMATELJDOPRINOS2.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnPRIMATELJDOPRINOS2.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnPRIMATELJDOPRINOS2.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnPRIMATELJDOPRINOS2.ExtendedProperties.Add("Vallevan.InternalName", "PRIMATELJDOPRINOS2")
            Me.Columns.Add(Me.columnPRIMATELJDOPRINOS2)
            Me.columnSIFRAOPISAPLACANJADOPRINOS = New System.Data.DataColumn("SIFRAOPISAPLACANJADOPRINOS", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnSIFRAOPISAPLACANJADOPRINOS.AllowDBNull = True
            Me.columnSIFRAOPISAPLACANJADOPRINOS.Caption = "Šifra opisa plaćanja doprinosa"
            Me.columnSIFRAOPISAPLACANJADOPRINOS.MaxLength = 2
            Me.columnSIFRAOPISAPLACANJADOPRINOS.DefaultValue = System.Convert.DBNull
            Me.columnSIFRAOPISAPLACANJADOPRINOS.ExtendedProperties.Add("IsKey", "false")
            Me.columnSIFRAOPISAPLACANJADOPRINOS.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnSIFRAOPISAPLACANJADOPRINOS.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnSIFRAOPISAPLACANJADOPRINOS.ExtendedProperties.Add("Description", "Šifra opisa plaćanja doprinosa")
            Me.columnSIFRAOPISAPLACANJADOPRINOS.ExtendedProperties.Add("Length", "2")
            Me.columnSIFRAOPISAPLACANJADOPRINOS.ExtendedProperties.Add("Decimals", "0")
            Me.columnSIFRAOPISAPLACANJADOPRINOS.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnSIFRAOPISAPLACANJADOPRINOS.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnSIFRAOPISAPLACANJADOPRINOS.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnSIFRAOPISAPLACANJADOPRINOS.ExtendedProperties.Add("Vallevan.InternalName", "SIFRAOPISAPLACANJADOPRINOS")
            Me.Columns.Add(Me.columnSIFRAOPISAPLACANJADOPRINOS)
            Me.columnOPISPLACANJADOPRINOS = New System.Data.DataColumn("OPISPLACANJADOPRINOS", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnOPISPLACANJADOPRINOS.AllowDBNull = True
            Me.columnOPISPLACANJADOPRINOS.Caption = "Opis plaćanja doprinosa"
            Me.columnOPISPLACANJADOPRINOS.MaxLength = 36
            Me.columnOPISPLACANJADOPRINOS.DefaultValue = System.Convert.DBNull
            Me.columnOPISPLACANJADOPRINOS.ExtendedProperties.Add("IsKey", "false")
            Me.columnOPISPLACANJADOPRINOS.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnOPISPLACANJADOPRINOS.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnOPISPLACANJADOPRINOS.ExtendedProperties.Add("Description", "Opis plaćanja doprinosa")
            Me.columnOPISPLACANJADOPRINOS.ExtendedProperties.Add("Length", "36")
            Me.columnOPISPLACANJADOPRINOS.ExtendedProperties.Add("Decimals", "0")
            Me.columnOPISPLACANJADOPRINOS.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnOPISPLACANJADOPRINOS.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnOPISPLACANJADOPRINOS.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnOPISPLACANJADOPRINOS.ExtendedProperties.Add("Vallevan.InternalName", "OPISPLACANJADOPRINOS")
            Me.Columns.Add(Me.columnOPISPLACANJADOPRINOS)
            Me.columnVBDIDOPRINOS = New System.Data.DataColumn("VBDIDOPRINOS", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnVBDIDOPRINOS.AllowDBNull = True
            Me.columnVBDIDOPRINOS.Caption = "VBDI za doprinos"
            Me.columnVBDIDOPRINOS.MaxLength = 7
            Me.columnVBDIDOPRINOS.DefaultValue = System.Convert.DBNull
            Me.columnVBDIDOPRINOS.ExtendedProperties.Add("IsKey", "false")
            Me.columnVBDIDOPRINOS.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnVBDIDOPRINOS.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnVBDIDOPRINOS.ExtendedProperties.Add("Description", "VBDI za doprinos")
            Me.columnVBDIDOPRINOS.ExtendedProperties.Add("Length", "7")
            Me.columnVBDIDOPRINOS.ExtendedProperties.Add("Decimals", "0")
            Me.columnVBDIDOPRINOS.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnVBDIDOPRINOS.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnVBDIDOPRINOS.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnVBDIDOPRINOS.ExtendedProperties.Add("Vallevan.InternalName", "VBDIDOPRINOS")
            Me.Columns.Add(Me.columnVBDIDOPRINOS)
            Me.columnZRNDOPRINOS = New System.Data.DataColumn("ZRNDOPRINOS", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnZRNDOPRINOS.AllowDBNull = True
            Me.columnZRNDOPRINOS.Caption = "Žiro račun za doprinos"
            Me.columnZRNDOPRINOS.MaxLength = 10
            Me.columnZRNDOPRINOS.DefaultValue = System.Convert.DBNull
            Me.columnZRNDOPRINOS.ExtendedProperties.Add("IsKey", "false")
            Me.columnZRNDOPRINOS.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnZRNDOPRINOS.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnZRNDOPRINOS.ExtendedProperties.Add("Description", "Žiro račun za doprinos")
            Me.columnZRNDOPRINOS.ExtendedProperties.Add("Length", "10")
            Me.columnZRNDOPRINOS.ExtendedProperties.Add("Decimals", "0")
            Me.columnZRNDOPRINOS.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnZRNDOPRINOS.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnZRNDOPRINOS.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnZRNDOPRINOS.ExtendedProperties.Add("Vallevan.InternalName", "ZRNDOPRINOS")
            Me.Columns.Add(Me.columnZRNDOPRINOS)
            ' MINDOPRINOS is a Decimal with no enforced limit. Its Length 12 and Decimals 2
            ' entries are descriptive only, so a value such as 1234.567 keeps all three decimals.
            Me.columnMINDOPRINOS = New System.Data.DataColumn("MINDOPRINOS", GetType(System.Decimal), "", System.Data.MappingType.Element)
            Me.columnMINDOPRINOS.AllowDBNull = True
            Me.columnMINDOPRINOS.Caption = "Minimalna osnovica za obračun doprinosa"
            Me.columnMINDOPRINOS.DefaultValue = System.Convert.DBNull
            Me.columnMINDOPRINOS.ExtendedProperties.Add("IsKey", "false")
            Me.columnMINDOPRINOS.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnMINDOPRINOS.ExtendedProperties.Add("VallevanType", "int")
            Me.columnMINDOPRINOS.ExtendedProperties.Add("Description", "Minimalna osnovica za obračun doprinosa")
            Me.columnMINDOPRINOS.ExtendedProperties.Add("Length", "12")
            Me.columnMINDOPRINOS.ExtendedProperties.Add("Decimals", "2")
            Me.columnMINDOPRINOS.ExtendedProperties.Add("IsDomainAttribute", "true")
            Me.columnMINDOPRINOS.ExtendedProperties.Add("DomainType", "VELIKIIZNOSI")
            Me.columnMINDOPRINOS.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnMINDOPRINOS.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnMINDOPRINOS.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnMINDOPRINOS.ExtendedProperties.Add("Vallevan.InternalName", "MINDOPRINOS")
            Me.Columns.Add(Me.columnMINDOPRINOS)
            Me.columnMAXDOPRINOS = New System.Data.DataColumn("MAXDOPRINOS", GetType(System.Decimal), "", System.Data.MappingType.Element)
            Me.columnMAXDOPRINOS.AllowDBNull = True
            Me.columnMAXDOPRINOS.Caption = "Maksimalna osnovica za obračun doprinosa"
            Me.columnMAXDOPRINOS.DefaultValue = System.Convert.DBNull
            Me.columnMAXDOPRINOS.ExtendedProperties.Add("IsKey", "false")
            Me.columnMAXDOPRINOS.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnMAXDOPRINOS.ExtendedProperties.Add("VallevanType", "int")
            Me.columnMAXDOPRINOS.ExtendedProperties.Add("Description", "Maksimalna osnovica za obračun doprinosa")
            Me.columnMAXDOPRINOS.ExtendedProperties.Add("Length", "12")
            Me.columnMAXDOPRINOS.ExtendedProperties.Add("Decimals", "2")
            Me.columnMAXDOPRINOS.ExtendedProperties.Add("IsDomainAttribute", "true")
            Me.columnMAXDOPRINOS.ExtendedProperties.Add("DomainType", "VELIKIIZNOSI")
            Me.columnMAXDOPRINOS.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnMAXDOPRINOS.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnMAXDOPRINOS.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnMAXDOPRINOS.ExtendedProperties.Add("Vallevan.InternalName", "MAXDOPRINOS")
            Me.Columns.Add(Me.columnMAXDOPRINOS)
            ' STOPA is a nullable Decimal like the other non-key value columns, and nothing in the
            ' table bounds its range.
            Me.columnSTOPA = New System.Data.DataColumn("STOPA", GetType(System.Decimal), "", System.Data.MappingType.Element)
            Me.columnSTOPA.AllowDBNull = True
            Me.columnSTOPA.Caption = "Stopa doprinosa"
            Me.columnSTOPA.DefaultValue = System.Convert.DBNull
            Me.columnSTOPA.ExtendedProperties.Add("IsKey", "false")
            Me.columnSTOPA.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnSTOPA.ExtendedProperties.Add("VallevanType", "int")
            Me.columnSTOPA.ExtendedProperties.Add("Description", "Stopa doprinosa")
            Me.columnSTOPA.ExtendedProperties.Add("Length", "4")
            Me.columnSTOPA.ExtendedProperties.Add("Decimals", "2")
            Me.columnSTOPA.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnSTOPA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnSTOPA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnSTOPA.ExtendedProperties.Add("Vallevan.InternalName", "STOPA")
            Me.Columns.Add(Me.columnSTOPA)
            ' The composite key (IDDRUGIDOHODAK, IDDOPRINOS) backs FindByIDDRUGIDOHODAKIDDOPRINOS
            ' and makes duplicate adds fail. Its column order sets the order of values Find
            ' expects.
            Me.PrimaryKey = New System.Data.DataColumn() {Me.columnIDDRUGIDOHODAK, Me.columnIDDOPRINOS}
            ' Table-level extended properties. Like the column ones, they are written into the XML
            ' schema, but nothing in this class reads them.
            Me.ExtendedProperties.Add("ParentLvl", "DRUGIDOHODAK")
            Me.ExtendedProperties.Add("LevelName", "DRUGIDOHODAKLevel4")
            Me.ExtendedProperties.Add("Description", "DRUGIDOHODAK3")
            Me.ExtendedProperties.Add("Vallevan.EditInDataGrid", "True")
        End Sub

        ''' <summary>
        ''' Creates a detached row with every column at its DBNull default. Set at least the two key
        ''' columns before passing the row to AddDRUGIDOHODAK3Row, or the add is rejected.
        ''' </summary>
        Public Function NewDRUGIDOHODAK3Row() As DRUGIDOHODAK3Row
            Dim rowDRUGIDOHODAK3Row As DRUGIDOHODAK3Row = CType(Me.NewRow, DRUGIDOHODAK3Row)
            Return rowDRUGIDOHODAK3Row
        End Function

        ''' <summary>
        ''' The base NewRow calls this, so every row the table creates is a DRUGIDOHODAK3Row. That
        ''' is what lets the CType calls in NewDRUGIDOHODAK3Row, Item and the event overrides
        ''' succeed.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New DRUGIDOHODAK3Row(builder)
        End Function

        ''' <summary>
        ''' Tells the base table which row class to use when it builds row arrays. As a result,
        ''' GetChildRows on a root row returns an array that can be cast to DRUGIDOHODAK3Row().
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(DRUGIDOHODAK3Row)
        End Function

        ''' <summary>
        ''' Raises the base RowChanged event first, so untyped handlers run before typed ones.
        ''' e.Action, passed on unchanged, tells subscribers what kind of change occurred.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            ' DRUGIDOHODAK3RowChangedEvent is the hidden delegate field VB creates for the event.
            ' Testing it skips building event arguments when nobody has subscribed.
            If Not (Me.DRUGIDOHODAK3RowChangedEvent Is Nothing) Then
                RaiseEvent DRUGIDOHODAK3RowChanged(Me, New DRUGIDOHODAK3RowChangeEvent(CType(e.Row, DRUGIDOHODAK3Row), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If Not (Me.DRUGIDOHODAK3RowChangingEvent Is Nothing) Then
                RaiseEvent DRUGIDOHODAK3RowChanging(Me, New DRUGIDOHODAK3RowChangeEvent(CType(e.Row, DRUGIDOHODAK3Row), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' After a delete, an Unchanged root row is moved to Modified, so change tracking on that
        ''' root reports it as changed along with its deleted child. The typed event is raised
        ''' afterwards.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            Dim rowParent As DataRow
            ' A deleted row has only an Original version, so the parent is found through the
            ' original IDDRUGIDOHODAK. The result is Nothing when no root row matches.
            rowParent = e.Row.GetParentRow("DRUGIDOHODAK_DRUGIDOHODAK3", DataRowVersion.Original)
            ' Only an Unchanged parent is touched. Added and Modified parents already count as
            ' changed, and parents in other states are left alone.
            If Not (rowParent Is Nothing) AndAlso rowParent.RowState = DataRowState.Unchanged Then
                ' Assigning column 0 its own value changes no data but moves the row's state to
                ' Modified. In the root table as InitClass builds it, column 0 is IDDRUGIDOHODAK,
                ' so this step depends on that column staying first.
                rowParent(0) = rowParent(0)
            End If
            If Not (Me.DRUGIDOHODAK3RowDeletedEvent Is Nothing) Then
                RaiseEvent DRUGIDOHODAK3RowDeleted(Me, New DRUGIDOHODAK3RowChangeEvent(CType(e.Row, DRUGIDOHODAK3Row), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Raises the base RowDeleting event before the typed one, while the row can still be read
        ''' through its Current version.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If Not (Me.DRUGIDOHODAK3RowDeletingEvent Is Nothing) Then
                RaiseEvent DRUGIDOHODAK3RowDeleting(Me, New DRUGIDOHODAK3RowChangeEvent(CType(e.Row, DRUGIDOHODAK3Row), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Rows.Remove takes the row out of the table entirely instead of marking it Deleted.
        ''' Unlike row.Delete, it leaves no deletion for later change tracking to report.
        ''' </summary>
        Public Sub RemoveDRUGIDOHODAK3Row(ByVal row As DRUGIDOHODAK3Row)
            Me.Rows.Remove(row)
        End Sub
    End Class

    ''' <summary>
    ''' Typed table for DRUGIDOHODAK2. It has thirteen columns keyed by IDDRUGIDOHODAK and IDPOREZ,
    ''' with the same construction, lookup and event pattern as DRUGIDOHODAK3DataTable.
    ''' </summary>
    <Serializable()> _
    Public Class DRUGIDOHODAK2DataTable
        Inherits System.Data.DataTable
        Implements System.Collections.IEnumerable

        Public columnIDDRUGIDOHODAK As System.Data.DataColumn
        Public columnIDPOREZ As System.Data.DataColumn
        Public columnNAZIVPOREZ As System.Data.DataColumn
        Public columnPOREZMJESECNO As System.Data.DataColumn
        Public columnSTOPAPOREZA As System.Data.DataColumn
        Public columnMOPOREZ As System.Data.DataColumn
        Public columnPOPOREZ As System.Data.DataColumn
        Public columnMZPOREZ As System.Data.DataColumn
        Public columnPZPOREZ As System.Data.DataColumn
        Public columnPRIMATELJPOREZ1 As System.Data.DataColumn
        Public columnPRIMATELJPOREZ2 As System.Data.DataColumn
        Public columnSIFRAOPISAPLACANJAPOREZ As System.Data.DataColumn
        Public columnOPISPLACANJAPOREZ As System.Data.DataColumn

        Friend Sub New()
            MyBase.New("DRUGIDOHODAK2")
            Me.InitClass()
        End Sub

        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        ''' <summary>
        ''' Takes table-level settings only. The columns come from the Merge in ReadXmlSerializable
        ''' or in the schema branch of the set's deserialization constructor.
        ''' </summary>
        Friend Sub New(ByVal table As System.Data.DataTable)
            MyBase.New(table.TableName)
            If Not (table.CaseSensitive = table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If Not (table.Locale.ToString() = table.DataSet.Locale.ToString()) Then
                Me.Locale = table.Locale
            End If
            If Not (table.Namespace = table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public ReadOnly Property IDDRUGIDOHODAKColumn() As System.Data.DataColumn
            Get
                Return Me.columnIDDRUGIDOHODAK
            End Get
        End Property

        Public ReadOnly Property IDPOREZColumn() As System.Data.DataColumn
            Get
                Return Me.columnIDPOREZ
            End Get
        End Property

        Public ReadOnly Property NAZIVPOREZColumn() As System.Data.DataColumn
            Get
                Return Me.columnNAZIVPOREZ
            End Get
        End Property

        Public ReadOnly Property POREZMJESECNOColumn() As System.Data.DataColumn
            Get
                Return Me.columnPOREZMJESECNO
            End Get
        End Property

        Public ReadOnly Property STOPAPOREZAColumn() As System.Data.DataColumn
            Get
                Return Me.columnSTOPAPOREZA
            End Get
        End Property

        Public ReadOnly Property MOPOREZColumn() As System.Data.DataColumn
            Get
                Return Me.columnMOPOREZ
            End Get
        End Property

        Public ReadOnly Property POPOREZColumn() As System.Data.DataColumn
            Get
                Return Me.columnPOPOREZ
            End Get
        End Property

        Public ReadOnly Property MZPOREZColumn() As System.Data.DataColumn
            Get
                Return Me.columnMZPOREZ
            End Get
        End Property

        Public ReadOnly Property PZPOREZColumn() As System.Data.DataColumn
            Get
                Return Me.columnPZPOREZ
            End Get
        End Property

        Public ReadOnly Property PRIMATELJPOREZ1Column() As System.Data.DataColumn
            Get
                Return Me.columnPRIMATELJPOREZ1
            End Get
        End Property

        Public ReadOnly Property PRIMATELJPOREZ2Column() As System.Data.DataColumn
            Get
                Return Me.columnPRIMATELJPOREZ2
            End Get
        End Property

        Public ReadOnly Property SIFRAOPISAPLACANJAPOREZColumn() As System.Data.DataColumn
            Get
                Return Me.columnSIFRAOPISAPLACANJAPOREZ
            End Get
        End Property

        Public ReadOnly Property OPISPLACANJAPOREZColumn() As System.Data.DataColumn
            Get
                Return Me.columnOPISPLACANJAPOREZ
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As DRUGIDOHODAK2Row
            Get
                Return CType(Me.Rows(index), DRUGIDOHODAK2Row)
            End Get
        End Property

        Public Event DRUGIDOHODAK2RowChanged As DRUGIDOHODAK2RowChangeEventHandler

        Public Event DRUGIDOHODAK2RowChanging As DRUGIDOHODAK2RowChangeEventHandler

        Public Event DRUGIDOHODAK2RowDeleted As DRUGIDOHODAK2RowChangeEventHandler

        Public Event DRUGIDOHODAK2RowDeleting As DRUGIDOHODAK2RowChangeEventHandler

        Public Overloads Sub AddDRUGIDOHODAK2Row(ByVal row As DRUGIDOHODAK2Row)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Sets IDDRUGIDOHODAK and IDPOREZ and leaves the other eleven columns DBNull. Calling
        ''' AddDRUGIDOHODAK2Row(5, 3) twice throws on the second call, because (5, 3) is already a
        ''' key value.
        ''' </summary>
        Public Overloads Function AddDRUGIDOHODAK2Row(ByVal iDDRUGIDOHODAK As Integer, ByVal iDPOREZ As Integer) As DRUGIDOHODAK2Row
            Dim rowDRUGIDOHODAK2Row As DRUGIDOHODAK2Row = CType(Me.NewRow, DRUGIDOHODAK2Row)
            rowDRUGIDOHODAK2Row("IDDRUGIDOHODAK") = iDDRUGIDOHODAK
            rowDRUGIDOHODAK2Row("IDPOREZ") = iDPOREZ
            Me.Rows.Add(rowDRUGIDOHODAK2Row)
            Return rowDRUGIDOHODAK2Row
        End Function

        ''' <summary>
        ''' Key values go in key order, so FindByIDDRUGIDOHODAKIDPOREZ(5, 3) and
        ''' FindByIDDRUGIDOHODAKIDPOREZ(3, 5) look for different rows.
        ''' </summary>
        Public Function FindByIDDRUGIDOHODAKIDPOREZ(ByVal iDDRUGIDOHODAK As Integer, ByVal iDPOREZ As Integer) As DRUGIDOHODAK2Row
            Return CType(Me.Rows.Find(New Object() {iDDRUGIDOHODAK, iDPOREZ}), DRUGIDOHODAK2Row)
        End Function

        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As System.Data.DataTable
            Dim cln As DRUGIDOHODAK2DataTable = CType(MyBase.Clone, DRUGIDOHODAK2DataTable)
            cln.InitVars()
            Return cln
        End Function

        Friend Sub InitVars()
            Me.columnIDDRUGIDOHODAK = Me.Columns("IDDRUGIDOHODAK")
            Me.columnIDPOREZ = Me.Columns("IDPOREZ")
            Me.columnNAZIVPOREZ = Me.Columns("NAZIVPOREZ")
            Me.columnPOREZMJESECNO = Me.Columns("POREZMJESECNO")
            Me.columnSTOPAPOREZA = Me.Columns("STOPAPOREZA")
            Me.columnMOPOREZ = Me.Columns("MOPOREZ")
            Me.columnPOPOREZ = Me.Columns("POPOREZ")
            Me.columnMZPOREZ = Me.Columns("MZPOREZ")
            Me.columnPZPOREZ = Me.Columns("PZPOREZ")
            Me.columnPRIMATELJPOREZ1 = Me.Columns("PRIMATELJPOREZ1")
            Me.columnPRIMATELJPOREZ2 = Me.Columns("PRIMATELJPOREZ2")
            Me.columnSIFRAOPISAPLACANJAPOREZ = Me.Columns("SIFRAOPISAPLACANJAPOREZ")
            Me.columnOPISPLACANJAPOREZ = Me.Columns("OPISPLACANJAPOREZ")
        End Sub

        ''' <summary>
        ''' Builds the thirteen columns, then the key (IDDRUGIDOHODAK, IDPOREZ). MaxLength limits on
        ''' the string columns are enforced when values are assigned. The Length and Decimals
        ''' entries are descriptive only.
        ''' </summary>
        Public Sub InitClass()
            Me.columnIDDRUGIDOHODAK = New System.Data.DataColumn("IDDRUGIDOHODAK", GetType(System.Int32), "", System.Data.MappingType.Element)
            Me.columnIDDRUGIDOHODAK.AllowDBNull = False
            Me.columnIDDRUGIDOHODAK.Caption = "IDDRUGIDOHODAK"
            Me.columnIDDRUGIDOHODAK.DefaultValue = System.Convert.DBNull
            Me.columnIDDRUGIDOHODAK.ExtendedProperties.Add("IsKey", "true")
            Me.columnIDDRUGIDOHODAK.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnIDDRUGIDOHODAK.ExtendedProperties.Add("VallevanType", "int")
            Me.columnIDDRUGIDOHODAK.ExtendedProperties.Add("Description", "IDDRUGIDOHODAK")
            Me.columnIDDRUGIDOHODAK.ExtendedProperties.Add("Length", "5")
            Me.columnIDDRUGIDOHODAK.ExtendedProperties.Add("Decimals", "0")
            Me.columnIDDRUGIDOHODAK.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnIDDRUGIDOHODAK.ExtendedProperties.Add("IsInReader", "true")
            Me.columnIDDRUGIDOHODAK.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnIDDRUGIDOHODAK.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnIDDRUGIDOHODAK.ExtendedProperties.Add("Vallevan.InternalName", "IDDRUGIDOHODAK")
            Me.Columns.Add(Me.columnIDDRUGIDOHODAK)
            Me.columnIDPOREZ = New System.Data.DataColumn("IDPOREZ", GetType(System.Int32), "", System.Data.MappingType.Element)
            Me.columnIDPOREZ.AllowDBNull = False
            Me.columnIDPOREZ.Caption = "Šifra poreza"
            Me.columnIDPOREZ.DefaultValue = System.Convert.DBNull
            Me.columnIDPOREZ.ExtendedProperties.Add("IsKey", "true")
            Me.columnIDPOREZ.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnIDPOREZ.ExtendedProperties.Add("VallevanType", "int")
            Me.columnIDPOREZ.ExtendedProperties.Add("Description", "Šifra poreza")
            Me.columnIDPOREZ.ExtendedProperties.Add("Length", "5")
            Me.columnIDPOREZ.ExtendedProperties.Add("Decimals", "0")
            Me.columnIDPOREZ.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnIDPOREZ.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnIDPOREZ.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnIDPOREZ.ExtendedProperties.Add("Vallevan.InternalName", "IDPOREZ")
            Me.Columns.Add(Me.columnIDPOREZ)
            Me.columnNAZIVPOREZ = New System.Data.DataColumn("NAZIVPOREZ", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnNAZIVPOREZ.AllowDBNull = True
            Me.columnNAZIVPOREZ.Caption = "Naziv poreza"
            Me.columnNAZIVPOREZ.MaxLength = 50
            Me.columnNAZIVPOREZ.DefaultValue = System.Convert.DBNull
            Me.columnNAZIVPOREZ.ExtendedProperties.Add("IsKey", "false")
            Me.columnNAZIVPOREZ.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnNAZIVPOREZ.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnNAZIVPOREZ.ExtendedProperties.Add("Description", "Naziv poreza")
            Me.columnNAZIVPOREZ.ExtendedProperties.Add("Length", "50")
            Me.columnNAZIVPOREZ.ExtendedProperties.Add("Decimals", "0")
            Me.columnNAZIVPOREZ.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnNAZIVPOREZ.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnNAZIVPOREZ.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnNAZIVPOREZ.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVPOREZ")
            Me.Columns.Add(Me.columnNAZIVPOREZ)
            ' POREZMJESECNO and STOPAPOREZA are nullable Decimal columns. Their Length and
            ' Decimals entries do not limit the values stored.
            Me.columnPOREZMJESECNO = New System.Data.DataColumn("POREZMJESECNO", GetType(System.Decimal), "", System.Data.MappingType.Element)
            Me.columnPOREZMJESECNO.AllowDBNull = True
            Me.columnPOREZMJESECNO.Caption = "Maks. mjesečni iznos osnovice"
            Me.columnPOREZMJESECNO.DefaultValue = System.Convert.DBNull
            Me.columnPOREZMJESECNO.ExtendedProperties.Add("IsKey", "false")
            Me.columnPOREZMJESECNO.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnPOREZMJESECNO.ExtendedProperties.Add("VallevanType", "int")
            Me.columnPOREZMJESECNO.ExtendedProperties.Add("Description", "Maks. mjesečni iznos osnovice")
            Me.columnPOREZMJESECNO.ExtendedProperties.Add("Length", "12")
            Me.columnPOREZMJESECNO.ExtendedProperties.Add("Decimals", "2")
            Me.columnPOREZMJESECNO.ExtendedProperties.Add("IsDomainAttribute", "true")
            Me.columnPOREZMJESECNO.ExtendedProperties.Add("DomainType", "VELIKIIZNOSI")
            Me.columnPOREZMJESECNO.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnPOREZMJESECNO.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnPOREZMJESECNO.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnPOREZMJESECNO.ExtendedProperties.Add("Vallevan.InternalName", "POREZMJESECNO")
            Me.Columns.Add(Me.columnPOREZMJESECNO)
            Me.columnSTOPAPOREZA = New System.Data.DataColumn("STOPAPOREZA", GetType(System.Decimal), "", System.Data.MappingType.Element)
            Me.columnSTOPAPOREZA.AllowDBNull = True
            Me.columnSTOPAPOREZA.Caption = "Stopa poreza"
            Me.columnSTOPAPOREZA.DefaultValue = System.Convert.DBNull
            Me.columnSTOPAPOREZA.ExtendedProperties.Add("IsKey", "false")
            Me.columnSTOPAPOREZA.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnSTOPAPOREZA.ExtendedProperties.Add("VallevanType", "int")
            Me.columnSTOPAPOREZA.ExtendedProperties.Add("Description", "Stopa poreza")
            Me.columnSTOPAPOREZA.ExtendedProperties.Add("Length", "4")
            Me.columnSTOPAPOREZA.ExtendedProperties.Add("Decimals", "2")
            Me.columnSTOPAPOREZA.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnSTOPAPOREZA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnSTOPAPOREZA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnSTOPAPOREZA.ExtendedProperties.Add("Vallevan.InternalName", "STOPAPOREZA")
            Me.Columns.Add(Me.columnSTOPAPOREZA)
            Me.columnMOPOREZ = New System.Data.DataColumn("MOPOREZ", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnMOPOREZ.AllowDBNull = True
            Me.columnMOPOREZ.Caption = "Model odobrenja poreza"
            Me.columnMOPOREZ.MaxLength = 2
            Me.columnMOPOREZ.DefaultValue = System.Convert.DBNull
            Me.columnMOPOREZ.ExtendedProperties.Add("IsKey", "false")
            Me.columnMOPOREZ.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnMOPOREZ.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnMOPOREZ.ExtendedProperties.Add("Description", "Model odobrenja poreza")
            Me.columnMOPOREZ.ExtendedProperties.Add("Length", "2")
            Me.columnMOPOREZ.ExtendedProperties.Add("Decimals", "0")
            Me.columnMOPOREZ.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnMOPOREZ.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnMOPOREZ.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnMOPOREZ.ExtendedProperties.Add("Vallevan.InternalName", "MOPOREZ")
            Me.Columns.Add(Me.columnMOPOREZ)
            Me.columnPOPOREZ = New System.Data.DataColumn("POPOREZ", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnPOPOREZ.AllowDBNull = True
            Me.columnPOPOREZ.Caption = "Poziv na broj odobrenja poreza"
            Me.columnPOPOREZ.MaxLength = 22
            Me.columnPOPOREZ.DefaultValue = System.Convert.DBNull
            Me.columnPOPOREZ.ExtendedProperties.Add("IsKey", "false")
            Me.columnPOPOREZ.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnPOPOREZ.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnPOPOREZ.ExtendedProperties.Add("Description", "Poziv na broj odobrenja poreza")
            Me.columnPOPOREZ.ExtendedProperties.Add("Length", "22")
            Me.columnPOPOREZ.ExtendedProperties.Add("Decimals", "0")
            Me.columnPOPOREZ.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnPOPOREZ.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnPOPOREZ.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnPOPOREZ.ExtendedProperties.Add("Vallevan.InternalName", "POPOREZ")
            Me.Columns.Add(Me.columnPOPOREZ)
            Me.columnMZPOREZ = New System.Data.DataColumn("MZPOREZ", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnMZPOREZ.AllowDBNull = True
            Me.columnMZPOREZ.Caption = "Model zaduženja poreza"
            Me.columnMZPOREZ.MaxLength = 2
            Me.columnMZPOREZ.DefaultValue = System.Convert.DBNull
            Me.columnMZPOREZ.ExtendedProperties.Add("IsKey", "false")
            Me.columnMZPOREZ.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnMZPOREZ.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnMZPOREZ.ExtendedProperties.Add("Description", "Model zaduženja poreza")
            Me.columnMZPOREZ.ExtendedProperties.Add("Length", "2")
            Me.columnMZPOREZ.ExtendedProperties.Add("Decimals", "0")
            Me.columnMZPOREZ.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnMZPOREZ.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnMZPOREZ.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnMZPOREZ.ExtendedProperties.Add("Vallevan.InternalName", "MZPOREZ")
            Me.Columns.Add(Me.columnMZPOREZ)
            Me.columnPZPOREZ = New System.Data.DataColumn("PZPOREZ", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnPZPOREZ.AllowDBNull = True
            Me.columnPZPOREZ.Caption = "Poziv na broj zaduženja poreza"
            Me.columnPZPOREZ.MaxLength = 22
            Me.columnPZPOREZ.DefaultValue = System.Convert.DBNull
            Me.columnPZPOREZ.ExtendedProperties.Add("IsKey", "false")
            Me.columnPZPOREZ.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnPZPOREZ.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnPZPOREZ.ExtendedProperties.Add("Description", "Poziv na broj zaduženja poreza")
            Me.columnPZPOREZ.ExtendedProperties.Add("Length", "22")
            Me.columnPZPOREZ.ExtendedProperties.Add("Decimals", "0")
            Me.columnPZPOREZ.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnPZPOREZ.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnPZPOREZ.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnPZPOREZ.ExtendedProperties.Add("Vallevan.InternalName", "PZPOREZ")
            Me.Columns.Add(Me.columnPZPOREZ)
            Me.columnPRIMATELJPOREZ1 = New System.Data.DataColumn("PRIMATELJPOREZ1", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnPRIMATELJPOREZ1.AllowDBNull = True
            Me.columnPRIMATELJPOREZ1.Caption = "Primatelj poreza (1)"
            Me.columnPRIMATELJPOREZ1.MaxLength = 20
            Me.columnPRIMATELJPOREZ1.DefaultValue = System.Convert.DBNull
            Me.columnPRIMATELJPOREZ1.ExtendedProperties.Add("IsKey", "false")
            Me.columnPRIMATELJPOREZ1.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnPRIMATELJPOREZ1.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnPRIMATELJPOREZ1.ExtendedProperties.Add("Description", "Primatelj poreza (1)")
            Me.columnPRIMATELJPOREZ1.ExtendedProperties.Add("Length", "20")
            Me.columnPRIMATELJPOREZ1.ExtendedProperties.Add("Decimals", "0")
            Me.columnPRIMATELJPOREZ1.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnPRIMATELJPOREZ1.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnPRIMATELJPOREZ1.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnPRIMATELJPOREZ1.ExtendedProperties.Add("Vallevan.InternalName", "PRIMATELJPOREZ1")
            Me.Columns.Add(Me.columnPRIMATELJPOREZ1)
            Me.columnPRIMATELJPOREZ2 = New System.Data.DataColumn("PRIMATELJPOREZ2", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnPRIMATELJPOREZ2.AllowDBNull = True
            Me.columnPRIMATELJPOREZ2.Caption = "Primatelj poreza (2)"
            Me.columnPRIMATELJPOREZ2.MaxLength = 20
            Me.columnPRIMATELJPOREZ2.DefaultValue = System.Convert.DBNull
            Me.columnPRIMATELJPOREZ2.ExtendedProperties.Add("IsKey", "false")
            Me.columnPRIMATELJPOREZ2.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnPRIMATELJPOREZ2.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnPRIMATELJPOREZ2.ExtendedProperties.Add("Description", "Primatelj poreza (2)")
            Me.columnPRIMATELJPOREZ2.ExtendedProperties.Add("Length", "20")
            Me.columnPRIMATELJPOREZ2.ExtendedProperties.Add("Decimals", "0")
            Me.columnPRIMATELJPOREZ2.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnPRIMATELJPOREZ2.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnPRIMATELJPOREZ2.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnPRIMATELJPOREZ2.ExtendedProperties.Add("Vallevan.InternalName", "PRIMATELJPOREZ2")
            Me.Columns.Add(Me.columnPRIMATELJPOREZ2)
            Me.columnSIFRAOPISAPLACANJAPOREZ = New System.Data.DataColumn("SIFRAOPISAPLACANJAPOREZ", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnSIFRAOPISAPLACANJAPOREZ.AllowDBNull = True
            Me.columnSIFRAOPISAPLACANJAPOREZ.Caption = "Šifra opisa plaćanja poreza"
            Me.columnSIFRAOPISAPLACANJAPOREZ.MaxLength = 2
            Me.columnSIFRAOPISAPLACANJAPOREZ.DefaultValue = System.Convert.DBNull
            Me.columnSIFRAOPISAPLACANJAPOREZ.ExtendedProperties.Add("IsKey", "false")
            Me.columnSIFRAOPISAPLACANJAPOREZ.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnSIFRAOPISAPLACANJAPOREZ.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnSIFRAOPISAPLACANJAPOREZ.ExtendedProperties.Add("Description", "Šifra opisa plaćanja poreza")
            Me.columnSIFRAOPISAPLACANJAPOREZ.ExtendedProperties.Add("Length", "2")
            Me.columnSIFRAOPISAPLACANJAPOREZ.ExtendedProperties.Add("Decimals", "0")
            Me.columnSIFRAOPISAPLACANJAPOREZ.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnSIFRAOPISAPLACANJAPOREZ.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnSIFRAOPISAPLACANJAPOREZ.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnSIFRAOPISAPLACANJAPOREZ.ExtendedProperties.Add("Vallevan.InternalName", "SIFRAOPISAPLACANJAPOREZ")
            Me.Columns.Add(Me.columnSIFRAOPISAPLACANJAPOREZ)
            Me.columnOPISPLACANJAPOREZ = New System.Data.DataColumn("OPISPLACANJAPOREZ", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnOPISPLACANJAPOREZ.AllowDBNull = True
            Me.columnOPISPLACANJAPOREZ.Caption = "Opis plaćanja poreza"
            Me.columnOPISPLACANJAPOREZ.MaxLength = 36
            Me.columnOPISPLACANJAPOREZ.DefaultValue = System.Convert.DBNull
            Me.columnOPISPLACANJAPOREZ.ExtendedProperties.Add("IsKey", "false")
            Me.columnOPISPLACANJAPOREZ.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnOPISPLACANJAPOREZ.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnOPISPLACANJAPOREZ.ExtendedProperties.Add("Description", "Opis plaćanja poreza")
            Me.columnOPISPLACANJAPOREZ.ExtendedProperties.Add("Length", "36")
            Me.columnOPISPLACANJAPOREZ.ExtendedProperties.Add("Decimals", "0")
            Me.columnOPISPLACANJAPOREZ.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnOPISPLACANJAPOREZ.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnOPISPLACANJAPOREZ.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnOPISPLACANJAPOREZ.ExtendedProperties.Add("Vallevan.InternalName", "OPISPLACANJAPOREZ")
            Me.Columns.Add(Me.columnOPISPLACANJAPOREZ)
            ' Composite key for this table, used both by Find and by the duplicate check on add.
            Me.PrimaryKey = New System.Data.DataColumn() {Me.columnIDDRUGIDOHODAK, Me.columnIDPOREZ}
            Me.ExtendedProperties.Add("ParentLvl", "DRUGIDOHODAK")
            Me.ExtendedProperties.Add("LevelName", "DRUGIDOHODAKLevel3")
            Me.ExtendedProperties.Add("Description", "DRUGIDOHODAK2")
            Me.ExtendedProperties.Add("Vallevan.EditInDataGrid", "True")
        End Sub

        Public Function NewDRUGIDOHODAK2Row() As DRUGIDOHODAK2Row
            Dim rowDRUGIDOHODAK2Row As DRUGIDOHODAK2Row = CType(Me.NewRow, DRUGIDOHODAK2Row)
            Return rowDRUGIDOHODAK2Row
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New DRUGIDOHODAK2Row(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(DRUGIDOHODAK2Row)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If Not (Me.DRUGIDOHODAK2RowChangedEvent Is Nothing) Then
                RaiseEvent DRUGIDOHODAK2RowChanged(Me, New DRUGIDOHODAK2RowChangeEvent(CType(e.Row, DRUGIDOHODAK2Row), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If Not (Me.DRUGIDOHODAK2RowChangingEvent Is Nothing) Then
                RaiseEvent DRUGIDOHODAK2RowChanging(Me, New DRUGIDOHODAK2RowChangeEvent(CType(e.Row, DRUGIDOHODAK2Row), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' The same parent touch as in DRUGIDOHODAK3DataTable, here through the relation
        ''' DRUGIDOHODAK_DRUGIDOHODAK2. If that relation name changed in the set's InitClass,
        ''' GetParentRow would throw here.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            Dim rowParent As DataRow
            rowParent = e.Row.GetParentRow("DRUGIDOHODAK_DRUGIDOHODAK2", DataRowVersion.Original)
            If Not (rowParent Is Nothing) AndAlso rowParent.RowState = DataRowState.Unchanged Then
                rowParent(0) = rowParent(0)
            End If
            If Not (Me.DRUGIDOHODAK2RowDeletedEvent Is Nothing) Then
                RaiseEvent DRUGIDOHODAK2RowDeleted(Me, New DRUGIDOHODAK2RowChangeEvent(CType(e.Row, DRUGIDOHODAK2Row), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If Not (Me.DRUGIDOHODAK2RowDeletingEvent Is Nothing) Then
                RaiseEvent DRUGIDOHODAK2RowDeleting(Me, New DRUGIDOHODAK2RowChangeEvent(CType(e.Row, DRUGIDOHODAK2Row), e.Action))
            End If
        End Sub

        Public Sub RemoveDRUGIDOHODAK2Row(ByVal row As DRUGIDOHODAK2Row)
            Me.Rows.Remove(row)
        End Sub
    End Class

    ''' <summary>
    ''' Typed table for DRUGIDOHODAK1. It has four columns keyed by IDDRUGIDOHODAK and
    ''' IDDRUGIDOHODAKODBITAK, and follows the same pattern as the other two child tables.
    ''' </summary>
    <Serializable()> _
    Public Class DRUGIDOHODAK1DataTable
        Inherits System.Data.DataTable
        Implements System.Collections.IEnumerable

        Public columnIDDRUGIDOHODAK As System.Data.DataColumn
        Public columnIDDRUGIDOHODAKODBITAK As System.Data.DataColumn
        Public columnNAZIVDRUGIDOHODAKODBITAK As System.Data.DataColumn
        Public columnSTOPADRUGIDOHODAKODBITAK As System.Data.DataColumn

        Friend Sub New()
            MyBase.New("DRUGIDOHODAK1")
            Me.InitClass()
        End Sub

        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        Friend Sub New(ByVal table As System.Data.DataTable)
            MyBase.New(table.TableName)
            If Not (table.CaseSensitive = table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If Not (table.Locale.ToString() = table.DataSet.Locale.ToString()) Then
                Me.Locale = table.Locale
            End If
            If Not (table.Namespace = table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public ReadOnly Property IDDRUGIDOHODAKColumn() As System.Data.DataColumn
            Get
                Return Me.columnIDDRUGIDOHODAK
            End Get
        End Property

        Public ReadOnly Property IDDRUGIDOHODAKODBITAKColumn() As System.Data.DataColumn
            Get
                Return Me.columnIDDRUGIDOHODAKODBITAK
            End Get
        End Property

        Public ReadOnly Property NAZIVDRUGIDOHODAKODBITAKColumn() As System.Data.DataColumn
            Get
                Return Me.columnNAZIVDRUGIDOHODAKODBITAK
            End Get
        End Property

        Public ReadOnly Property STOPADRUGIDOHODAKODBITAKColumn() As System.Data.DataColumn
            Get
                Return Me.columnSTOPADRUGIDOHODAKODBITAK
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As DRUGIDOHODAK1Row
            Get
                Return CType(Me.Rows(index), DRUGIDOHODAK1Row)
            End Get
        End Property

        Public Event DRUGIDOHODAK1RowChanged As DRUGIDOHODAK1RowChangeEventHandler

        Public Event DRUGIDOHODAK1RowChanging As DRUGIDOHODAK1RowChangeEventHandler

        Public Event DRUGIDOHODAK1RowDeleted As DRUGIDOHODAK1RowChangeEventHandler

        Public Event DRUGIDOHODAK1RowDeleting As DRUGIDOHODAK1RowChangeEventHandler

        Public Overloads Sub AddDRUGIDOHODAK1Row(ByVal row As DRUGIDOHODAK1Row)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Sets both key columns. NAZIVDRUGIDOHODAKODBITAK and STOPADRUGIDOHODAKODBITAK stay DBNull
        ''' until they are set through the row.
        ''' </summary>
        Public Overloads Function AddDRUGIDOHODAK1Row(ByVal iDDRUGIDOHODAK As Integer, ByVal iDDRUGIDOHODAKODBITAK As Integer) As DRUGIDOHODAK1Row
            Dim rowDRUGIDOHODAK1Row As DRUGIDOHODAK1Row = CType(Me.NewRow, DRUGIDOHODAK1Row)
            rowDRUGIDOHODAK1Row("IDDRUGIDOHODAK") = iDDRUGIDOHODAK
            rowDRUGIDOHODAK1Row("IDDRUGIDOHODAKODBITAK") = iDDRUGIDOHODAKODBITAK
            Me.Rows.Add(rowDRUGIDOHODAK1Row)
            Return rowDRUGIDOHODAK1Row
        End Function

        Public Function FindByIDDRUGIDOHODAKIDDRUGIDOHODAKODBITAK(ByVal iDDRUGIDOHODAK As Integer, ByVal iDDRUGIDOHODAKODBITAK As Integer) As DRUGIDOHODAK1Row
            Return CType(Me.Rows.Find(New Object() {iDDRUGIDOHODAK, iDDRUGIDOHODAKODBITAK}), DRUGIDOHODAK1Row)
        End Function

        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As System.Data.DataTable
            Dim cln As DRUGIDOHODAK1DataTable = CType(MyBase.Clone, DRUGIDOHODAK1DataTable)
            cln.InitVars()
            Return cln
        End Function

        Friend Sub InitVars()
            Me.columnIDDRUGIDOHODAK = Me.Columns("IDDRUGIDOHODAK")
            Me.columnIDDRUGIDOHODAKODBITAK = Me.Columns("IDDRUGIDOHODAKODBITAK")
            Me.columnNAZIVDRUGIDOHODAKODBITAK = Me.Columns("NAZIVDRUGIDOHODAKODBITAK")
            Me.columnSTOPADRUGIDOHODAKODBITAK = Me.Columns("STOPADRUGIDOHODAKODBITAK")
        End Sub

        Public Sub InitClass()
            Me.columnIDDRUGIDOHODAK = New System.Data.DataColumn("IDDRUGIDOHODAK", GetType(System.Int32), "", System.Data.MappingType.Element)
            Me.columnIDDRUGIDOHODAK.AllowDBNull = False
            Me.columnIDDRUGIDOHODAK.Caption = "IDDRUGIDOHODAK"
            Me.columnIDDRUGIDOHODAK.DefaultValue = System.Convert.DBNull
            Me.columnIDDRUGIDOHODAK.ExtendedProperties.Add("IsKey", "true")
            Me.columnIDDRUGIDOHODAK.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnIDDRUGIDOHODAK.ExtendedProperties.Add("VallevanType", "int")
            Me.columnIDDRUGIDOHODAK.ExtendedProperties.Add("Description", "IDDRUGIDOHODAK")
            Me.columnIDDRUGIDOHODAK.ExtendedProperties.Add("Length", "5")
            Me.columnIDDRUGIDOHODAK.ExtendedProperties.Add("Decimals", "0")
            Me.columnIDDRUGIDOHODAK.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnIDDRUGIDOHODAK.ExtendedProperties.Add("IsInReader", "true")
            Me.columnIDDRUGIDOHODAK.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnIDDRUGIDOHODAK.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnIDDRUGIDOHODAK.ExtendedProperties.Add("Vallevan.InternalName", "IDDRUGIDOHODAK")
            Me.Columns.Add(Me.columnIDDRUGIDOHODAK)
            Me.columnIDDRUGIDOHODAKODBITAK = New System.Data.DataColumn("IDDRUGIDOHODAKODBITAK", GetType(System.Int32), "", System.Data.MappingType.Element)
            Me.columnIDDRUGIDOHODAKODBITAK.AllowDBNull = False
            Me.columnIDDRUGIDOHODAKODBITAK.Caption = "IDDRUGIDOHODAKODBITAK"
            Me.columnIDDRUGIDOHODAKODBITAK.DefaultValue = System.Convert.DBNull
            Me.columnIDDRUGIDOHODAKODBITAK.ExtendedProperties.Add("IsKey", "true")
            Me.columnIDDRUGIDOHODAKODBITAK.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnIDDRUGIDOHODAKODBITAK.ExtendedProperties.Add("VallevanType", "int")
            Me.columnIDDRUGIDOHODAKODBITAK.ExtendedProperties.Add("Description", "IDDRUGIDOHODAKODBITAK")
            Me.columnIDDRUGIDOHODAKODBITAK.ExtendedProperties.Add("Length", "5")
            Me.columnIDDRUGIDOHODAKODBITAK.ExtendedProperties.Add("Decimals", "0")
            Me.columnIDDRUGIDOHODAKODBITAK.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnIDDRUGIDOHODAKODBITAK.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnIDDRUGIDOHODAKODBITAK.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnIDDRUGIDOHODAKODBITAK.ExtendedProperties.Add("Vallevan.InternalName", "IDDRUGIDOHODAKODBITAK")
            Me.Columns.Add(Me.columnIDDRUGIDOHODAKODBITAK)
            Me.columnNAZIVDRUGIDOHODAKODBITAK = New System.Data.DataColumn("NAZIVDRUGIDOHODAKODBITAK", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnNAZIVDRUGIDOHODAKODBITAK.AllowDBNull = True
            Me.columnNAZIVDRUGIDOHODAKODBITAK.Caption = "NAZIVDRUGIDOHODAKODBITAK"
            Me.columnNAZIVDRUGIDOHODAKODBITAK.MaxLength = 50
            Me.columnNAZIVDRUGIDOHODAKODBITAK.DefaultValue = System.Convert.DBNull
            Me.columnNAZIVDRUGIDOHODAKODBITAK.ExtendedProperties.Add("IsKey", "false")
            Me.columnNAZIVDRUGIDOHODAKODBITAK.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnNAZIVDRUGIDOHODAKODBITAK.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnNAZIVDRUGIDOHODAKODBITAK.ExtendedProperties.Add("Description", "NAZIVDRUGIDOHODAKODBITAK")
            Me.columnNAZIVDRUGIDOHODAKODBITAK.ExtendedProperties.Add("Length", "50")
            Me.columnNAZIVDRUGIDOHODAKODBITAK.ExtendedProperties.Add("Decimals", "0")
            Me.columnNAZIVDRUGIDOHODAKODBITAK.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnNAZIVDRUGIDOHODAKODBITAK.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnNAZIVDRUGIDOHODAKODBITAK.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnNAZIVDRUGIDOHODAKODBITAK.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVDRUGIDOHODAKODBITAK")
            Me.Columns.Add(Me.columnNAZIVDRUGIDOHODAKODBITAK)
            ' STOPADRUGIDOHODAKODBITAK is a nullable Decimal. Its Length 5, Decimals 2 and domain
            ' entries are descriptive strings and are not enforced.
            Me.columnSTOPADRUGIDOHODAKODBITAK = New System.Data.DataColumn("STOPADRUGIDOHODAKODBITAK", GetType(System.Decimal), "", System.Data.MappingType.Element)
            Me.columnSTOPADRUGIDOHODAKODBITAK.AllowDBNull = True
            Me.columnSTOPADRUGIDOHODAKODBITAK.Caption = "STOPADRUGIDOHODAKODBITAK"
            Me.columnSTOPADRUGIDOHODAKODBITAK.DefaultValue = System.Convert.DBNull
            Me.columnSTOPADRUGIDOHODAKODBITAK.ExtendedProperties.Add("IsKey", "false")
            Me.columnSTOPADRUGIDOHODAKODBITAK.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnSTOPADRUGIDOHODAKODBITAK.ExtendedProperties.Add("VallevanType", "int")
            Me.columnSTOPADRUGIDOHODAKODBITAK.ExtendedProperties.Add("Description", "STOPADRUGIDOHODAKODBITAK")
            Me.columnSTOPADRUGIDOHODAKODBITAK.ExtendedProperties.Add("Length", "5")
            Me.columnSTOPADRUGIDOHODAKODBITAK.ExtendedProperties.Add("Decimals", "2")
            Me.columnSTOPADRUGIDOHODAKODBITAK.ExtendedProperties.Add("IsDomainAttribute", "true")
            Me.columnSTOPADRUGIDOHODAKODBITAK.ExtendedProperties.Add("DomainType", "MALIIZNOSI")
            Me.columnSTOPADRUGIDOHODAKODBITAK.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnSTOPADRUGIDOHODAKODBITAK.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnSTOPADRUGIDOHODAKODBITAK.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnSTOPADRUGIDOHODAKODBITAK.ExtendedProperties.Add("Vallevan.InternalName", "STOPADRUGIDOHODAKODBITAK")
            Me.Columns.Add(Me.columnSTOPADRUGIDOHODAKODBITAK)
            ' Key order is IDDRUGIDOHODAK, then IDDRUGIDOHODAKODBITAK, which matches the parameter
            ' order of FindByIDDRUGIDOHODAKIDDRUGIDOHODAKODBITAK.
            Me.PrimaryKey = New System.Data.DataColumn() {Me.columnIDDRUGIDOHODAK, Me.columnIDDRUGIDOHODAKODBITAK}
            Me.ExtendedProperties.Add("ParentLvl", "DRUGIDOHODAK")
            Me.ExtendedProperties.Add("LevelName", "DRUGIDOHODAKLevel1")
            Me.ExtendedProperties.Add("Description", "DRUGIDOHODAK1")
            Me.ExtendedProperties.Add("Vallevan.EditInDataGrid", "True")
        End Sub

        Public Function NewDRUGIDOHODAK1Row() As DRUGIDOHODAK1Row
            Dim rowDRUGIDOHODAK1Row As DRUGIDOHODAK1Row = CType(Me.NewRow, DRUGIDOHODAK1Row)
            Return rowDRUGIDOHODAK1Row
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New DRUGIDOHODAK1Row(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(DRUGIDOHODAK1Row)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If Not (Me.DRUGIDOHODAK1RowChangedEvent Is Nothing) Then
                RaiseEvent DRUGIDOHODAK1RowChanged(Me, New DRUGIDOHODAK1RowChangeEvent(CType(e.Row, DRUGIDOHODAK1Row), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If Not (Me.DRUGIDOHODAK1RowChangingEvent Is Nothing) Then
                RaiseEvent DRUGIDOHODAK1RowChanging(Me, New DRUGIDOHODAK1RowChangeEvent(CType(e.Row, DRUGIDOHODAK1Row), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' After a delete, touches the Unchanged root row through DRUGIDOHODAK_DRUGIDOHODAK1, then
        ''' raises the typed event.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            Dim rowParent As DataRow
            rowParent = e.Row.GetParentRow("DRUGIDOHODAK_DRUGIDOHODAK1", DataRowVersion.Original)
            If Not (rowParent Is Nothing) AndAlso rowParent.RowState = DataRowState.Unchanged Then
                rowParent(0) = rowParent(0)
            End If
            If Not (Me.DRUGIDOHODAK1RowDeletedEvent Is Nothing) Then
                RaiseEvent DRUGIDOHODAK1RowDeleted(Me, New DRUGIDOHODAK1RowChangeEvent(CType(e.Row, DRUGIDOHODAK1Row), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If Not (Me.DRUGIDOHODAK1RowDeletingEvent Is Nothing) Then
                RaiseEvent DRUGIDOHODAK1RowDeleting(Me, New DRUGIDOHODAK1RowChangeEvent(CType(e.Row, DRUGIDOHODAK1Row), e.Action))
            End If
        End Sub

        Public Sub RemoveDRUGIDOHODAK1Row(ByVal row As DRUGIDOHODAK1Row)
            Me.Rows.Remove(row)
        End Sub
    End Class

    ''' <summary>
    ''' Typed root table with four required columns, keyed by IDDRUGIDOHODAK alone. It has no
    ''' parent, so its OnRowDeleted only raises the typed event.
    ''' </summary>
    <Serializable()> _
    Public Class DRUGIDOHODAKDataTable
        Inherits System.Data.DataTable
        Implements System.Collections.IEnumerable

        Public columnIDDRUGIDOHODAK As System.Data.DataColumn
        Public columnNAZIVDRUGIDOHODAK As System.Data.DataColumn
        Public columnKOLONAIDDOBRASCA As System.Data.DataColumn
        Public columnSTOPAPDVA As System.Data.DataColumn

        Friend Sub New()
            MyBase.New("DRUGIDOHODAK")
            Me.InitClass()
        End Sub

        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        ''' <summary>
        ''' A root table rebuilt from input gets its Unique setting and key only through the later
        ''' Merge, not from this constructor.
        ''' </summary>
        Friend Sub New(ByVal table As System.Data.DataTable)
            MyBase.New(table.TableName)
            If Not (table.CaseSensitive = table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If Not (table.Locale.ToString() = table.DataSet.Locale.ToString()) Then
                Me.Locale = table.Locale
            End If
            If Not (table.Namespace = table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public ReadOnly Property IDDRUGIDOHODAKColumn() As System.Data.DataColumn
            Get
                Return Me.columnIDDRUGIDOHODAK
            End Get
        End Property

        Public ReadOnly Property NAZIVDRUGIDOHODAKColumn() As System.Data.DataColumn
            Get
                Return Me.columnNAZIVDRUGIDOHODAK
            End Get
        End Property

        Public ReadOnly Property KOLONAIDDOBRASCAColumn() As System.Data.DataColumn
            Get
                Return Me.columnKOLONAIDDOBRASCA
            End Get
        End Property

        Public ReadOnly Property STOPAPDVAColumn() As System.Data.DataColumn
            Get
                Return Me.columnSTOPAPDVA
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As DRUGIDOHODAKRow
            Get
                Return CType(Me.Rows(index), DRUGIDOHODAKRow)
            End Get
        End Property

        Public Event DRUGIDOHODAKRowChanged As DRUGIDOHODAKRowChangeEventHandler

        Public Event DRUGIDOHODAKRowChanging As DRUGIDOHODAKRowChangeEventHandler

        Public Event DRUGIDOHODAKRowDeleted As DRUGIDOHODAKRowChangeEventHandler

        Public Event DRUGIDOHODAKRowDeleting As DRUGIDOHODAKRowChangeEventHandler

        Public Overloads Sub AddDRUGIDOHODAKRow(ByVal row As DRUGIDOHODAKRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Unlike the child-table overloads, this one sets every column, since all four are
        ''' required. The Short parameter matches the Int16 KOLONAIDDOBRASCA column. For example,
        ''' AddDRUGIDOHODAKRow(5, ...) adds the root row that child rows keyed with IDDRUGIDOHODAK 5
        ''' refer to.
        ''' </summary>
        Public Overloads Function AddDRUGIDOHODAKRow(ByVal iDDRUGIDOHODAK As Integer, ByVal nAZIVDRUGIDOHODAK As String, ByVal kOLONAIDDOBRASCA As Short, ByVal sTOPAPDVA As Integer) As DRUGIDOHODAKRow
            Dim rowDRUGIDOHODAKRow As DRUGIDOHODAKRow = CType(Me.NewRow, DRUGIDOHODAKRow)
            rowDRUGIDOHODAKRow("IDDRUGIDOHODAK") = iDDRUGIDOHODAK
            rowDRUGIDOHODAKRow("NAZIVDRUGIDOHODAK") = nAZIVDRUGIDOHODAK
            rowDRUGIDOHODAKRow("KOLONAIDDOBRASCA") = kOLONAIDDOBRASCA
            rowDRUGIDOHODAKRow("STOPAPDVA") = sTOPAPDVA
            Me.Rows.Add(rowDRUGIDOHODAKRow)
            Return rowDRUGIDOHODAKRow
        End Function

        ''' <summary>
        ''' Single-value key lookup. It returns Nothing when no row has that IDDRUGIDOHODAK.
        ''' </summary>
        Public Function FindByIDDRUGIDOHODAK(ByVal iDDRUGIDOHODAK As Integer) As DRUGIDOHODAKRow
            Return CType(Me.Rows.Find(New Object() {iDDRUGIDOHODAK}), DRUGIDOHODAKRow)
        End Function

        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As System.Data.DataTable
            Dim cln As DRUGIDOHODAKDataTable = CType(MyBase.Clone, DRUGIDOHODAKDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Four lookups by name. After ReadXmlSerializable, they find the columns that Merge added.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnIDDRUGIDOHODAK = Me.Columns("IDDRUGIDOHODAK")
            Me.columnNAZIVDRUGIDOHODAK = Me.Columns("NAZIVDRUGIDOHODAK")
            Me.columnKOLONAIDDOBRASCA = Me.Columns("KOLONAIDDOBRASCA")
            Me.columnSTOPAPDVA = Me.Columns("STOPAPDVA")
        End Sub

        Public Sub InitClass()
            Me.columnIDDRUGIDOHODAK = New System.Data.DataColumn("IDDRUGIDOHODAK", GetType(System.Int32), "", System.Data.MappingType.Element)
            Me.columnIDDRUGIDOHODAK.AllowDBNull = False
            Me.columnIDDRUGIDOHODAK.Caption = "IDDRUGIDOHODAK"
            ' Unique is set before the primary key on the same column, so duplicate IDDRUGIDOHODAK
            ' values are rejected on add. The set's relations also rely on this column being
            ' unique on the parent side.
            Me.columnIDDRUGIDOHODAK.Unique = True
            Me.columnIDDRUGIDOHODAK.DefaultValue = System.Convert.DBNull
            Me.columnIDDRUGIDOHODAK.ExtendedProperties.Add("IsKey", "true")
            Me.columnIDDRUGIDOHODAK.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnIDDRUGIDOHODAK.ExtendedProperties.Add("VallevanType", "int")
            Me.columnIDDRUGIDOHODAK.ExtendedProperties.Add("Description", "IDDRUGIDOHODAK")
            Me.columnIDDRUGIDOHODAK.ExtendedProperties.Add("Length", "5")
            Me.columnIDDRUGIDOHODAK.ExtendedProperties.Add("Decimals", "0")
            Me.columnIDDRUGIDOHODAK.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnIDDRUGIDOHODAK.ExtendedProperties.Add("IsInReader", "true")
            Me.columnIDDRUGIDOHODAK.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnIDDRUGIDOHODAK.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnIDDRUGIDOHODAK.ExtendedProperties.Add("Vallevan.InternalName", "IDDRUGIDOHODAK")
            Me.Columns.Add(Me.columnIDDRUGIDOHODAK)
            ' NAZIVDRUGIDOHODAK is required here, unlike the name columns in the child tables, and
            ' is limited to 50 characters.
            Me.columnNAZIVDRUGIDOHODAK = New System.Data.DataColumn("NAZIVDRUGIDOHODAK", GetType(System.String), "", System.Data.MappingType.Element)
            Me.columnNAZIVDRUGIDOHODAK.AllowDBNull = False
            Me.columnNAZIVDRUGIDOHODAK.Caption = "NAZIVDRUGIDOHODAK"
            Me.columnNAZIVDRUGIDOHODAK.MaxLength = 50
            Me.columnNAZIVDRUGIDOHODAK.DefaultValue = System.Convert.DBNull
            Me.columnNAZIVDRUGIDOHODAK.ExtendedProperties.Add("IsKey", "false")
            Me.columnNAZIVDRUGIDOHODAK.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnNAZIVDRUGIDOHODAK.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnNAZIVDRUGIDOHODAK.ExtendedProperties.Add("Description", "NAZIVDRUGIDOHODAK")
            Me.columnNAZIVDRUGIDOHODAK.ExtendedProperties.Add("Length", "50")
            Me.columnNAZIVDRUGIDOHODAK.ExtendedProperties.Add("Decimals", "0")
            Me.columnNAZIVDRUGIDOHODAK.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnNAZIVDRUGIDOHODAK.ExtendedProperties.Add("IsInReader", "true")
            Me.columnNAZIVDRUGIDOHODAK.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnNAZIVDRUGIDOHODAK.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnNAZIVDRUGIDOHODAK.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVDRUGIDOHODAK")
            Me.Columns.Add(Me.columnNAZIVDRUGIDOHODAK)
            ' Int16 column, so values outside -32768 to 32767 cannot be stored. That is why the
            ' row property and AddDRUGIDOHODAKRow use Short.
            Me.columnKOLONAIDDOBRASCA = New System.Data.DataColumn("KOLONAIDDOBRASCA", GetType(System.Int16), "", System.Data.MappingType.Element)
            Me.columnKOLONAIDDOBRASCA.AllowDBNull = False
            Me.columnKOLONAIDDOBRASCA.Caption = "KOLONAIDDOBRASCA"
            Me.columnKOLONAIDDOBRASCA.DefaultValue = System.Convert.DBNull
            Me.columnKOLONAIDDOBRASCA.ExtendedProperties.Add("IsKey", "false")
            Me.columnKOLONAIDDOBRASCA.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnKOLONAIDDOBRASCA.ExtendedProperties.Add("VallevanType", "int")
            Me.columnKOLONAIDDOBRASCA.ExtendedProperties.Add("Description", "KOLONAIDDOBRASCA")
            Me.columnKOLONAIDDOBRASCA.ExtendedProperties.Add("Length", "1")
            Me.columnKOLONAIDDOBRASCA.ExtendedProperties.Add("Decimals", "0")
            Me.columnKOLONAIDDOBRASCA.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnKOLONAIDDOBRASCA.ExtendedProperties.Add("IsInReader", "true")
            Me.columnKOLONAIDDOBRASCA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnKOLONAIDDOBRASCA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnKOLONAIDDOBRASCA.ExtendedProperties.Add("Vallevan.InternalName", "KOLONAIDDOBRASCA")
            Me.Columns.Add(Me.columnKOLONAIDDOBRASCA)
            Me.columnSTOPAPDVA = New System.Data.DataColumn("STOPAPDVA", GetType(System.Int32), "", System.Data.MappingType.Element)
            Me.columnSTOPAPDVA.AllowDBNull = False
            Me.columnSTOPAPDVA.Caption = "STOPAPDVA"
            Me.columnSTOPAPDVA.DefaultValue = System.Convert.DBNull
            Me.columnSTOPAPDVA.ExtendedProperties.Add("IsKey", "false")
            Me.columnSTOPAPDVA.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnSTOPAPDVA.ExtendedProperties.Add("VallevanType", "int")
            Me.columnSTOPAPDVA.ExtendedProperties.Add("Description", "STOPAPDVA")
            Me.columnSTOPAPDVA.ExtendedProperties.Add("Length", "5")
            Me.columnSTOPAPDVA.ExtendedProperties.Add("Decimals", "0")
            Me.columnSTOPAPDVA.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnSTOPAPDVA.ExtendedProperties.Add("IsInReader", "true")
            Me.columnSTOPAPDVA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnSTOPAPDVA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnSTOPAPDVA.ExtendedProperties.Add("Vallevan.InternalName", "STOPAPDVA")
            Me.Columns.Add(Me.columnSTOPAPDVA)
            ' Single-column key used by FindByIDDRUGIDOHODAK and as the parent side of all three
            ' relations.
            Me.PrimaryKey = New System.Data.DataColumn() {Me.columnIDDRUGIDOHODAK}
            Me.ExtendedProperties.Add("ParentLvl", "")
            Me.ExtendedProperties.Add("LevelName", "DRUGIDOHODAK")
            Me.ExtendedProperties.Add("Description", "DRUGIDOHODAK")
            Me.ExtendedProperties.Add("Vallevan.EditInDataGrid", "True")
        End Sub

        Public Function NewDRUGIDOHODAKRow() As DRUGIDOHODAKRow
            Dim rowDRUGIDOHODAKRow As DRUGIDOHODAKRow = CType(Me.NewRow, DRUGIDOHODAKRow)
            Return rowDRUGIDOHODAKRow
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New DRUGIDOHODAKRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(DRUGIDOHODAKRow)
        End Function

        ''' <summary>
        ''' The root table's change events follow the same order: the base event first, then the
        ''' typed event only if someone has subscribed.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If Not (Me.DRUGIDOHODAKRowChangedEvent Is Nothing) Then
                RaiseEvent DRUGIDOHODAKRowChanged(Me, New DRUGIDOHODAKRowChangeEvent(CType(e.Row, DRUGIDOHODAKRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If Not (Me.DRUGIDOHODAKRowChangingEvent Is Nothing) Then
                RaiseEvent DRUGIDOHODAKRowChanging(Me, New DRUGIDOHODAKRowChangeEvent(CType(e.Row, DRUGIDOHODAKRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' No parent lookup here, because the root table is not the child side of any relation.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If Not (Me.DRUGIDOHODAKRowDeletedEvent Is Nothing) Then
                RaiseEvent DRUGIDOHODAKRowDeleted(Me, New DRUGIDOHODAKRowChangeEvent(CType(e.Row, DRUGIDOHODAKRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If Not (Me.DRUGIDOHODAKRowDeletingEvent Is Nothing) Then
                RaiseEvent DRUGIDOHODAKRowDeleting(Me, New DRUGIDOHODAKRowChangeEvent(CType(e.Row, DRUGIDOHODAKRow), e.Action))
            End If
        End Sub

        Public Sub RemoveDRUGIDOHODAKRow(ByVal row As DRUGIDOHODAKRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    ''' <summary>
    ''' Typed row for DRUGIDOHODAK3. The key columns get plain properties. Each nullable column gets
    ''' a property that turns a DBNull cast failure into StrongTypingException, plus Is...Null and
    ''' Set...Null helpers.
    ''' </summary>
    Public Class DRUGIDOHODAK3Row
        Inherits System.Data.DataRow

        ''' <summary>
        ''' The owning table, cached once in the constructor so each property reaches its column
        ''' field without casting Table again.
        ''' </summary>
        Public tableDRUGIDOHODAK3 As DRUGIDOHODAK3DataTable

        ''' <summary>
        ''' Rows are created only by the table's NewRowFromBuilder, which is why this constructor is
        ''' Friend and takes the builder the base table supplies.
        ''' </summary>
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDRUGIDOHODAK3 = CType(Me.Table, DRUGIDOHODAK3DataTable)
        End Sub

        ''' <summary>
        ''' Returns the root row whose IDDRUGIDOHODAK matches this row's, through the relation built
        ''' in the set's InitClass, or Nothing when no root row matches.
        ''' </summary>
        Public Function GetDRUGIDOHODAKRow() As DRUGIDOHODAKRow
            Return CType(Me.GetParentRow("DRUGIDOHODAK_DRUGIDOHODAK3"), DRUGIDOHODAKRow)
        End Function

        ''' <summary>
        ''' Key columns disallow DBNull in a stored row, so the getter casts without a guard. On a
        ''' new detached row whose key was never set, the DBNull default makes the cast throw
        ''' InvalidCastException.
        ''' </summary>
        Public Property IDDRUGIDOHODAK() As Integer
            Get
                Return CType(Me(Me.tableDRUGIDOHODAK3.IDDRUGIDOHODAKColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tableDRUGIDOHODAK3.IDDRUGIDOHODAKColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Useful for detached rows: a fresh row from NewDRUGIDOHODAK3Row reports True until the
        ''' key is set. There is no Set...Null counterpart, because the column does not allow
        ''' DBNull.
        ''' </summary>
        Public Function IsIDDRUGIDOHODAKNull() As Boolean
            Return Me.IsNull(Me.tableDRUGIDOHODAK3.IDDRUGIDOHODAKColumn)
        End Function

        Public Property IDDOPRINOS() As Integer
            Get
                Return CType(Me(Me.tableDRUGIDOHODAK3.IDDOPRINOSColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tableDRUGIDOHODAK3.IDDOPRINOSColumn) = Value
            End Set
        End Property

        Public Function IsIDDOPRINOSNull() As Boolean
            Return Me.IsNull(Me.tableDRUGIDOHODAK3.IDDOPRINOSColumn)
        End Function

        ''' <summary>
        ''' For this nullable column, reading a DBNull value makes the cast fail, and the catch
        ''' rethrows it as StrongTypingException naming the column. Check IsNAZIVDOPRINOSNull first.
        ''' For example, on a row added with AddDRUGIDOHODAK3Row(5, 12) and nothing else,
        ''' IsNAZIVDOPRINOSNull is True and reading NAZIVDOPRINOS throws.
        ''' </summary>
        Public Property NAZIVDOPRINOS() As String
            Get
                Try
                    Return CType(Me(Me.tableDRUGIDOHODAK3.NAZIVDOPRINOSColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value NAZIVDOPRINOS because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                ' The assignment goes through the column, so a string longer than the 50-character
                ' MaxLength is rejected.
                Me(Me.tableDRUGIDOHODAK3.NAZIVDOPRINOSColumn) = Value
            End Set
        End Property

        Public Function IsNAZIVDOPRINOSNull() As Boolean
            Return Me.IsNull(Me.tableDRUGIDOHODAK3.NAZIVDOPRINOSColumn)
        End Function

        Public Sub SetNAZIVDOPRINOSNull()
            Me(Me.tableDRUGIDOHODAK3.NAZIVDOPRINOSColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' IDVRSTADOPRINOS is an Integer that allows DBNull. The catch turns a failed cast of
        ''' DBNull to Integer into StrongTypingException instead of returning 0.
        ''' </summary>
        Public Property IDVRSTADOPRINOS() As Integer
            Get
                Try
                    Return CType(Me(Me.tableDRUGIDOHODAK3.IDVRSTADOPRINOSColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value IDVRSTADOPRINOS because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tableDRUGIDOHODAK3.IDVRSTADOPRINOSColumn) = Value
            End Set
        End Property

        Public Function IsIDVRSTADOPRINOSNull() As Boolean
            Return Me.IsNull(Me.tableDRUGIDOHODAK3.IDVRSTADOPRINOSColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull. For the Integer and Decimal properties this is the only way to clear a
        ''' value, since their setters take value types.
        ''' </summary>
        Public Sub SetIDVRSTADOPRINOSNull()
            Me(Me.tableDRUGIDOHODAK3.IDVRSTADOPRINOSColumn) = System.Convert.DBNull
        End Sub

        Public Property NAZIVVRSTADOPRINOS() As String
            Get
                Try
                    Return CType(Me(Me.tableDRUGIDOHODAK3.NAZIVVRSTADOPRINOSColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value NAZIVVRSTADOPRINOS because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableDRUGIDOHODAK3.NAZIVVRSTADOPRINOSColumn) = Value
            End Set
        End Property

        Public Function IsNAZIVVRSTADOPRINOSNull() As Boolean
            Return Me.IsNull(Me.tableDRUGIDOHODAK3.NAZIVVRSTADOPRINOSColumn)
        End Function

        Public Sub SetNAZIVVRSTADOPRINOSNull()
            Me(Me.tableDRUGIDOHODAK3.NAZIVVRSTADOPRINOSColumn) = System.Convert.DBNull
        End Sub

        Public Property MODOPRINOS() As String
            Get
                Try
                    Return CType(Me(Me.tableDRUGIDOHODAK3.MODOPRINOSColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value MODOPRINOS because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableDRUGIDOHODAK3.MODOPRINOSColumn) = Value
            End Set
        End Property

        Public Function IsMODOPRINOSNull() As Boolean
            Return Me.IsNull(Me.tableDRUGIDOHODAK3.MODOPRINOSColumn)
        End Function

        Public Sub SetMODOPRINOSNull()
            Me(Me.tableDRUGIDOHODAK3.MODOPRINOSColumn) = System.Convert.DBNull
        End Sub

        Public Property PODOPRINOS() As String
            Get
                Try
                    Return CType(Me(Me.tableDRUGIDOHODAK3.PODOPRINOSColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value PODOPRINOS because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableDRUGIDOHODAK3.PODOPRINOSColumn) = Value
            End Set
        End Property

        Public Function IsPODOPRINOSNull() As Boolean
            Return Me.IsNull(Me.tableDRUGIDOHODAK3.PODOPRINOSColumn)
        End Function

        Public Sub SetPODOPRINOSNull()
            Me(Me.tableDRUGIDOHODAK3.PODOPRINOSColumn) = System.Convert.DBNull
        End Sub

        Public Property MZDOPRINOS() As String
            Get
                Try
                    Return CType(Me(Me.tableDRUGIDOHODAK3.MZDOPRINOSColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value MZDOPRINOS because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableDRUGIDOHODAK3.MZDOPRINOSColumn) = Value
            End Set
        End Property

        Public Function IsMZDOPRINOSNull() As Boolean
            Return Me.IsNull(Me.tableDRUGIDOHODAK3.MZDOPRINOSColumn)
        End Function

        Public Sub SetMZDOPRINOSNull()
            Me(Me.tableDRUGIDOHODAK3.MZDOPRINOSColumn) = System.Convert.DBNull
        End Sub

        Public Property PZDOPRINOS() As String
            Get
                Try
                    Return CType(Me(Me.tableDRUGIDOHODAK3.PZDOPRINOSColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value PZDOPRINOS because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableDRUGIDOHODAK3.PZDOPRINOSColumn) = Value
            End Set
        End Property

        Public Function IsPZDOPRINOSNull() As Boolean
            Return Me.IsNull(Me.tableDRUGIDOHODAK3.PZDOPRINOSColumn)
        End Function

        Public Sub SetPZDOPRINOSNull()
            Me(Me.tableDRUGIDOHODAK3.PZDOPRINOSColumn) = System.Convert.DBNull
        End Sub

        Public Property PRIMATELJDOPRINOS1() As String
            Get
                Try
                    Return CType(Me(Me.tableDRUGIDOHODAK3.PRIMATELJDOPRINOS1Column), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value PRIMATELJDOPRINOS1 because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableDRUGIDOHODAK3.PRIMATELJDOPRINOS1Column) = Value
            End Set
        End Property

        Public Function IsPRIMATELJDOPRINOS1Null() As Boolean
            Return Me.IsNull(Me.tableDRUGIDOHODAK3.PRIMATELJDOPRINOS1Column)
        End Function

        Public Sub SetPRIMATELJDOPRINOS1Null()
            Me(Me.tableDRUGIDOHODAK3.PRIMATELJDOPRINOS1Column) = System.Convert.DBNull
        End Sub

        Public Property PRIMATELJDOPRINOS2() As String
            Get
                Try
                    Return CType(Me(Me.tableDRUGIDOHODAK3.PRIMATELJDOPRINOS2Column), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value PRIMATELJDOPRINOS2 because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableDRUGIDOHODAK3.PRIMATELJDOPRINOS2Column) = Value
            End Set
        End Property

        Public Function IsPRIMATELJDOPRINOS2Null() As Boolean
            Return Me.IsNull(Me.tableDRUGIDOHODAK3.PRIMATELJDOPRINOS2Column)
        End Function

        Public Sub SetPRIMATELJDOPRINOS2Null()
            Me(Me.tableDRUGIDOHODAK3.PRIMATELJDOPRINOS2Column) = System.Convert.DBNull
        End Sub

        Public Property SIFRAOPISAPLACANJADOPRINOS() As String
            Get
                Try
                    Return CType(Me(Me.tableDRUGIDOHODAK3.SIFRAOPISAPLACANJADOPRINOSColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value SIFRAOPISAPLACANJADOPRINOS because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableDRUGIDOHODAK3.SIFRAOPISAPLACANJADOPRINOSColumn) = Value
            End Set
        End Property

        Public Function IsSIFRAOPISAPLACANJADOPRINOSNull() As Boolean
            Return Me.IsNull(Me.tableDRUGIDOHODAK3.SIFRAOPISAPLACANJADOPRINOSColumn)
        End Function

        Public Sub SetSIFRAOPISAPLACANJADOPRINOSNull()
            Me(Me.tableDRUGIDOHODAK3.SIFRAOPISAPLACANJADOPRINOSColumn) = System.Convert.DBNull
        End Sub

        Public Property OPISPLACANJADOPRINOS() As String
            Get
                Try
                    Return CType(Me(Me.tableDRUGIDOHODAK3.OPISPLACANJADOPRINOSColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value OPISPLACANJADOPRINOS because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableDRUGIDOHODAK3.OPISPLACANJADOPRINOSColumn) = Value
            End Set
        End Property

        Public Function IsOPISPLACANJADOPRINOSNull() As Boolean
            Return Me.IsNull(Me.tableDRUGIDOHODAK3.OPISPLACANJADOPRINOSColumn)
        End Function

        Public Sub SetOPISPLACANJADOPRINOSNull()
            Me(Me.tableDRUGIDOHODAK3.OPISPLACANJADOPRINOSColumn) = System.Convert.DBNull
        End Sub

        Public Property VBDIDOPRINOS() As String
            Get
                Try
                    Return CType(Me(Me.tableDRUGIDOHODAK3.VBDIDOPRINOSColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value VBDIDOPRINOS because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableDRUGIDOHODAK3.VBDIDOPRINOSColumn) = Value
            End Set
        End Property

        Public Function IsVBDIDOPRINOSNull() As Boolean
            Return Me.IsNull(Me.tableDRUGIDOHODAK3.VBDIDOPRINOSColumn)
        End Function

        Public Sub SetVBDIDOPRINOSNull()
            Me(Me.tableDRUGIDOHODAK3.VBDIDOPRINOSColumn) = System.Convert.DBNull
        End Sub

        Public Property ZRNDOPRINOS() As String
            Get
                Try
                    Return CType(Me(Me.tableDRUGIDOHODAK3.ZRNDOPRINOSColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value ZRNDOPRINOS because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableDRUGIDOHODAK3.ZRNDOPRINOSColumn) = Value
            End Set
        End Property

        Public Function IsZRNDOPRINOSNull() As Boolean
            Return Me.IsNull(Me.tableDRUGIDOHODAK3.ZRNDOPRINOSColumn)
        End Function

        Public Sub SetZRNDOPRINOSNull()
            Me(Me.tableDRUGIDOHODAK3.ZRNDOPRINOSColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Nullable Decimal column. The value comes back as stored, with no rounding to the two
        ''' decimals mentioned in the column's extended properties.
        ''' </summary>
        Public Property MINDOPRINOS() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableDRUGIDOHODAK3.MINDOPRINOSColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value MINDOPRINOS because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Decimal)
                Me(Me.tableDRUGIDOHODAK3.MINDOPRINOSColumn) = Value
            End Set
        End Property

        Public Function IsMINDOPRINOSNull() As Boolean
            Return Me.IsNull(Me.tableDRUGIDOHODAK3.MINDOPRINOSColumn)
        End Function

        Public Sub SetMINDOPRINOSNull()
            Me(Me.tableDRUGIDOHODAK3.MINDOPRINOSColumn) = System.Convert.DBNull
        End Sub

        Public Property MAXDOPRINOS() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableDRUGIDOHODAK3.MAXDOPRINOSColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value MAXDOPRINOS because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Decimal)
                Me(Me.tableDRUGIDOHODAK3.MAXDOPRINOSColumn) = Value
            End Set
        End Property

        Public Function IsMAXDOPRINOSNull() As Boolean
            Return Me.IsNull(Me.tableDRUGIDOHODAK3.MAXDOPRINOSColumn)
        End Function

        Public Sub SetMAXDOPRINOSNull()
            Me(Me.tableDRUGIDOHODAK3.MAXDOPRINOSColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guarded read like the other nullable columns. IsSTOPANull tells a missing value apart
        ''' from zero.
        ''' </summary>
        Public Property STOPA() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableDRUGIDOHODAK3.STOPAColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value STOPA because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Decimal)
                Me(Me.tableDRUGIDOHODAK3.STOPAColumn) = Value
            End Set
        End Property

        Public Function IsSTOPANull() As Boolean
            Return Me.IsNull(Me.tableDRUGIDOHODAK3.STOPAColumn)
        End Function

        Public Sub SetSTOPANull()
            Me(Me.tableDRUGIDOHODAK3.STOPAColumn) = System.Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' Event data for the DRUGIDOHODAK3 typed events. It carries the affected row, already cast to
    ''' DRUGIDOHODAK3Row, and the DataRowAction copied from the base event arguments.
    ''' </summary>
    Public Class DRUGIDOHODAK3RowChangeEvent
        Inherits System.EventArgs

        ''' <summary>
        ''' Set by the constructor. The fields are also public, so the read-only properties below do
        ''' not prevent reassignment.
        ''' </summary>
        Public eventRow As DRUGIDOHODAK3Row
        Public eventAction As DataRowAction

        Public Sub New(ByVal row As DRUGIDOHODAK3Row, ByVal action As System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DRUGIDOHODAK3Row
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
    ''' Typed row for DRUGIDOHODAK2, built like DRUGIDOHODAK3Row: plain properties for the two key
    ''' columns, and guarded properties with null helpers for the other eleven.
    ''' </summary>
    Public Class DRUGIDOHODAK2Row
        Inherits System.Data.DataRow

        Public tableDRUGIDOHODAK2 As DRUGIDOHODAK2DataTable

        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDRUGIDOHODAK2 = CType(Me.Table, DRUGIDOHODAK2DataTable)
        End Sub

        ''' <summary>
        ''' Parent lookup through DRUGIDOHODAK_DRUGIDOHODAK2. It returns Nothing if no root row has
        ''' this IDDRUGIDOHODAK.
        ''' </summary>
        Public Function GetDRUGIDOHODAKRow() As DRUGIDOHODAKRow
            Return CType(Me.GetParentRow("DRUGIDOHODAK_DRUGIDOHODAK2"), DRUGIDOHODAKRow)
        End Function

        Public Property IDDRUGIDOHODAK() As Integer
            Get
                Return CType(Me(Me.tableDRUGIDOHODAK2.IDDRUGIDOHODAKColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tableDRUGIDOHODAK2.IDDRUGIDOHODAKColumn) = Value
            End Set
        End Property

        Public Function IsIDDRUGIDOHODAKNull() As Boolean
            Return Me.IsNull(Me.tableDRUGIDOHODAK2.IDDRUGIDOHODAKColumn)
        End Function

        ''' <summary>
        ''' Second key column. Changing it on a stored row is checked against the (IDDRUGIDOHODAK,
        ''' IDPOREZ) key, so a value already used with the same IDDRUGIDOHODAK is rejected.
        ''' </summary>
        Public Property IDPOREZ() As Integer
            Get
                Return CType(Me(Me.tableDRUGIDOHODAK2.IDPOREZColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tableDRUGIDOHODAK2.IDPOREZColumn) = Value
            End Set
        End Property

        Public Function IsIDPOREZNull() As Boolean
            Return Me.IsNull(Me.tableDRUGIDOHODAK2.IDPOREZColumn)
        End Function

        Public Property NAZIVPOREZ() As String
            Get
                Try
                    Return CType(Me(Me.tableDRUGIDOHODAK2.NAZIVPOREZColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value NAZIVPOREZ because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableDRUGIDOHODAK2.NAZIVPOREZColumn) = Value
            End Set
        End Property

        Public Function IsNAZIVPOREZNull() As Boolean
            Return Me.IsNull(Me.tableDRUGIDOHODAK2.NAZIVPOREZColumn)
        End Function

        Public Sub SetNAZIVPOREZNull()
            Me(Me.tableDRUGIDOHODAK2.NAZIVPOREZColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' POREZMJESECNO is read as a Decimal. When it is DBNull the getter throws
        ''' StrongTypingException, so IsPOREZMJESECNONull tells a missing value apart from zero.
        ''' </summary>
        Public Property POREZMJESECNO() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableDRUGIDOHODAK2.POREZMJESECNOColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value POREZMJESECNO because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Decimal)
                Me(Me.tableDRUGIDOHODAK2.POREZMJESECNOColumn) = Value
            End Set
        End Property

        Public Function IsPOREZMJESECNONull() As Boolean
            Return Me.IsNull(Me.tableDRUGIDOHODAK2.POREZMJESECNOColumn)
        End Function

        Public Sub SetPOREZMJESECNONull()
            Me(Me.tableDRUGIDOHODAK2.POREZMJESECNOColumn) = System.Convert.DBNull
        End Sub

        Public Property STOPAPOREZA() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableDRUGIDOHODAK2.STOPAPOREZAColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value STOPAPOREZA because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Decimal)
                Me(Me.tableDRUGIDOHODAK2.STOPAPOREZAColumn) = Value
            End Set
        End Property

        Public Function IsSTOPAPOREZANull() As Boolean
            Return Me.IsNull(Me.tableDRUGIDOHODAK2.STOPAPOREZAColumn)
        End Function

        Public Sub SetSTOPAPOREZANull()
            Me(Me.tableDRUGIDOHODAK2.STOPAPOREZAColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' The setter is subject to the 2-character MaxLength set in the table's InitClass.
        ''' </summary>
        Public Property MOPOREZ() As String
            Get
                Try
                    Return CType(Me(Me.tableDRUGIDOHODAK2.MOPOREZColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value MOPOREZ because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableDRUGIDOHODAK2.MOPOREZColumn) = Value
            End Set
        End Property

        Public Function IsMOPOREZNull() As Boolean
            Return Me.IsNull(Me.tableDRUGIDOHODAK2.MOPOREZColumn)
        End Function

        Public Sub SetMOPOREZNull()
            Me(Me.tableDRUGIDOHODAK2.MOPOREZColumn) = System.Convert.DBNull
        End Sub

        Public Property POPOREZ() As String
            Get
                Try
                    Return CType(Me(Me.tableDRUGIDOHODAK2.POPOREZColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value POPOREZ because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableDRUGIDOHODAK2.POPOREZColumn) = Value
            End Set
        End Property

        Public Function IsPOPOREZNull() As Boolean
            Return Me.IsNull(Me.tableDRUGIDOHODAK2.POPOREZColumn)
        End Function

        Public Sub SetPOPOREZNull()
            Me(Me.tableDRUGIDOHODAK2.POPOREZColumn) = System.Convert.DBNull
        End Sub

        Public Property MZPOREZ() As String
            Get
                Try
                    Return CType(Me(Me.tableDRUGIDOHODAK2.MZPOREZColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value MZPOREZ because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableDRUGIDOHODAK2.MZPOREZColumn) = Value
            End Set
        End Property

        Public Function IsMZPOREZNull() As Boolean
            Return Me.IsNull(Me.tableDRUGIDOHODAK2.MZPOREZColumn)
        End Function

        Public Sub SetMZPOREZNull()
            Me(Me.tableDRUGIDOHODAK2.MZPOREZColumn) = System.Convert.DBNull
        End Sub

        Public Property PZPOREZ() As String
            Get
                Try
                    Return CType(Me(Me.tableDRUGIDOHODAK2.PZPOREZColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value PZPOREZ because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableDRUGIDOHODAK2.PZPOREZColumn) = Value
            End Set
        End Property

        Public Function IsPZPOREZNull() As Boolean
            Return Me.IsNull(Me.tableDRUGIDOHODAK2.PZPOREZColumn)
        End Function

        Public Sub SetPZPOREZNull()
            Me(Me.tableDRUGIDOHODAK2.PZPOREZColumn) = System.Convert.DBNull
        End Sub

        Public Property PRIMATELJPOREZ1() As String
            Get
                Try
                    Return CType(Me(Me.tableDRUGIDOHODAK2.PRIMATELJPOREZ1Column), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value PRIMATELJPOREZ1 because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableDRUGIDOHODAK2.PRIMATELJPOREZ1Column) = Value
            End Set
        End Property

        Public Function IsPRIMATELJPOREZ1Null() As Boolean
            Return Me.IsNull(Me.tableDRUGIDOHODAK2.PRIMATELJPOREZ1Column)
        End Function

        Public Sub SetPRIMATELJPOREZ1Null()
            Me(Me.tableDRUGIDOHODAK2.PRIMATELJPOREZ1Column) = System.Convert.DBNull
        End Sub

        Public Property PRIMATELJPOREZ2() As String
            Get
                Try
                    Return CType(Me(Me.tableDRUGIDOHODAK2.PRIMATELJPOREZ2Column), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value PRIMATELJPOREZ2 because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableDRUGIDOHODAK2.PRIMATELJPOREZ2Column) = Value
            End Set
        End Property

        Public Function IsPRIMATELJPOREZ2Null() As Boolean
            Return Me.IsNull(Me.tableDRUGIDOHODAK2.PRIMATELJPOREZ2Column)
        End Function

        Public Sub SetPRIMATELJPOREZ2Null()
            Me(Me.tableDRUGIDOHODAK2.PRIMATELJPOREZ2Column) = System.Convert.DBNull
        End Sub

        Public Property SIFRAOPISAPLACANJAPOREZ() As String
            Get
                Try
                    Return CType(Me(Me.tableDRUGIDOHODAK2.SIFRAOPISAPLACANJAPOREZColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value SIFRAOPISAPLACANJAPOREZ because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableDRUGIDOHODAK2.SIFRAOPISAPLACANJAPOREZColumn) = Value
            End Set
        End Property

        Public Function IsSIFRAOPISAPLACANJAPOREZNull() As Boolean
            Return Me.IsNull(Me.tableDRUGIDOHODAK2.SIFRAOPISAPLACANJAPOREZColumn)
        End Function

        Public Sub SetSIFRAOPISAPLACANJAPOREZNull()
            Me(Me.tableDRUGIDOHODAK2.SIFRAOPISAPLACANJAPOREZColumn) = System.Convert.DBNull
        End Sub

        Public Property OPISPLACANJAPOREZ() As String
            Get
                Try
                    Return CType(Me(Me.tableDRUGIDOHODAK2.OPISPLACANJAPOREZColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value OPISPLACANJAPOREZ because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableDRUGIDOHODAK2.OPISPLACANJAPOREZColumn) = Value
            End Set
        End Property

        Public Function IsOPISPLACANJAPOREZNull() As Boolean
            Return Me.IsNull(Me.tableDRUGIDOHODAK2.OPISPLACANJAPOREZColumn)
        End Function

        Public Sub SetOPISPLACANJAPOREZNull()
            Me(Me.tableDRUGIDOHODAK2.OPISPLACANJAPOREZColumn) = System.Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' Event data for the DRUGIDOHODAK2 events, pairing the typed row with the base DataRowAction.
    ''' </summary>
    Public Class DRUGIDOHODAK2RowChangeEvent
        Inherits System.EventArgs

        Public eventRow As DRUGIDOHODAK2Row
        Public eventAction As DataRowAction

        Public Sub New(ByVal row As DRUGIDOHODAK2Row, ByVal action As System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DRUGIDOHODAK2Row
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
    ''' Typed row for DRUGIDOHODAK1, with two key properties and two nullable ones.
    ''' </summary>
    Public Class DRUGIDOHODAK1Row
        Inherits System.Data.DataRow

        Public tableDRUGIDOHODAK1 As DRUGIDOHODAK1DataTable

        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDRUGIDOHODAK1 = CType(Me.Table, DRUGIDOHODAK1DataTable)
        End Sub

        ''' <summary>
        ''' Parent lookup through DRUGIDOHODAK_DRUGIDOHODAK1. It returns Nothing when no root row
        ''' matches.
        ''' </summary>
        Public Function GetDRUGIDOHODAKRow() As DRUGIDOHODAKRow
            Return CType(Me.GetParentRow("DRUGIDOHODAK_DRUGIDOHODAK1"), DRUGIDOHODAKRow)
        End Function

        Public Property IDDRUGIDOHODAK() As Integer
            Get
                Return CType(Me(Me.tableDRUGIDOHODAK1.IDDRUGIDOHODAKColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tableDRUGIDOHODAK1.IDDRUGIDOHODAKColumn) = Value
            End Set
        End Property

        Public Function IsIDDRUGIDOHODAKNull() As Boolean
            Return Me.IsNull(Me.tableDRUGIDOHODAK1.IDDRUGIDOHODAKColumn)
        End Function

        ''' <summary>
        ''' Second key column. Together with IDDRUGIDOHODAK, it must stay unique within the table.
        ''' </summary>
        Public Property IDDRUGIDOHODAKODBITAK() As Integer
            Get
                Return CType(Me(Me.tableDRUGIDOHODAK1.IDDRUGIDOHODAKODBITAKColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tableDRUGIDOHODAK1.IDDRUGIDOHODAKODBITAKColumn) = Value
            End Set
        End Property

        Public Function IsIDDRUGIDOHODAKODBITAKNull() As Boolean
            Return Me.IsNull(Me.tableDRUGIDOHODAK1.IDDRUGIDOHODAKODBITAKColumn)
        End Function

        Public Property NAZIVDRUGIDOHODAKODBITAK() As String
            Get
                Try
                    Return CType(Me(Me.tableDRUGIDOHODAK1.NAZIVDRUGIDOHODAKODBITAKColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value NAZIVDRUGIDOHODAKODBITAK because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableDRUGIDOHODAK1.NAZIVDRUGIDOHODAKODBITAKColumn) = Value
            End Set
        End Property

        Public Function IsNAZIVDRUGIDOHODAKODBITAKNull() As Boolean
            Return Me.IsNull(Me.tableDRUGIDOHODAK1.NAZIVDRUGIDOHODAKODBITAKColumn)
        End Function

        Public Sub SetNAZIVDRUGIDOHODAKODBITAKNull()
            Me(Me.tableDRUGIDOHODAK1.NAZIVDRUGIDOHODAKODBITAKColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Decimal read guarded like the other nullable columns. The domain string on the column is
        ''' descriptive only.
        ''' </summary>
        Public Property STOPADRUGIDOHODAKODBITAK() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableDRUGIDOHODAK1.STOPADRUGIDOHODAKODBITAKColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value STOPADRUGIDOHODAKODBITAK because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Decimal)
                Me(Me.tableDRUGIDOHODAK1.STOPADRUGIDOHODAKODBITAKColumn) = Value
            End Set
        End Property

        Public Function IsSTOPADRUGIDOHODAKODBITAKNull() As Boolean
            Return Me.IsNull(Me.tableDRUGIDOHODAK1.STOPADRUGIDOHODAKODBITAKColumn)
        End Function

        Public Sub SetSTOPADRUGIDOHODAKODBITAKNull()
            Me(Me.tableDRUGIDOHODAK1.STOPADRUGIDOHODAKODBITAKColumn) = System.Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' Event data for the DRUGIDOHODAK1 events, holding the typed row and its DataRowAction.
    ''' </summary>
    Public Class DRUGIDOHODAK1RowChangeEvent
        Inherits System.EventArgs

        Public eventRow As DRUGIDOHODAK1Row
        Public eventAction As DataRowAction

        Public Sub New(ByVal row As DRUGIDOHODAK1Row, ByVal action As System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DRUGIDOHODAK1Row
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
    ''' Typed root row. It gives property access to the four columns and navigates to its children
    ''' in all three child tables.
    ''' </summary>
    Public Class DRUGIDOHODAKRow
        Inherits System.Data.DataRow

        Public tableDRUGIDOHODAK As DRUGIDOHODAKDataTable

        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDRUGIDOHODAK = CType(Me.Table, DRUGIDOHODAKDataTable)
        End Sub

        ''' <summary>
        ''' Returns the DRUGIDOHODAK1 rows whose IDDRUGIDOHODAK matches this row's, or an empty
        ''' array when there are none. The cast to DRUGIDOHODAK1Row() works because the child
        ''' table's GetRowType makes the base build an array of that row type.
        ''' </summary>
        Public Function GetDRUGIDOHODAK1Rows() As DRUGIDOHODAK1Row()
            Return CType(Me.GetChildRows("DRUGIDOHODAK_DRUGIDOHODAK1"), DRUGIDOHODAK1Row())
        End Function

        ''' <summary>
        ''' The same navigation for DRUGIDOHODAK2, and in the next method for DRUGIDOHODAK3. Each
        ''' call uses a relation name from the set's InitClass, and an unknown name would throw.
        ''' </summary>
        Public Function GetDRUGIDOHODAK2Rows() As DRUGIDOHODAK2Row()
            Return CType(Me.GetChildRows("DRUGIDOHODAK_DRUGIDOHODAK2"), DRUGIDOHODAK2Row())
        End Function

        Public Function GetDRUGIDOHODAK3Rows() As DRUGIDOHODAK3Row()
            Return CType(Me.GetChildRows("DRUGIDOHODAK_DRUGIDOHODAK3"), DRUGIDOHODAK3Row())
        End Function

        ''' <summary>
        ''' In a set built by InitClass, changing the key of a stored root row cascades to its
        ''' children through the relations' default update rule, so their IDDRUGIDOHODAK values
        ''' follow the new value.
        ''' </summary>
        Public Property IDDRUGIDOHODAK() As Integer
            Get
                Return CType(Me(Me.tableDRUGIDOHODAK.IDDRUGIDOHODAKColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tableDRUGIDOHODAK.IDDRUGIDOHODAKColumn) = Value
            End Set
        End Property

        Public Function IsIDDRUGIDOHODAKNull() As Boolean
            Return Me.IsNull(Me.tableDRUGIDOHODAK.IDDRUGIDOHODAKColumn)
        End Function

        ''' <summary>
        ''' The column is required in the table, yet the getter still guards the cast: a detached
        ''' row from NewDRUGIDOHODAKRow holds the DBNull default until the name is set.
        ''' </summary>
        Public Property NAZIVDRUGIDOHODAK() As String
            Get
                Try
                    Return CType(Me(Me.tableDRUGIDOHODAK.NAZIVDRUGIDOHODAKColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value NAZIVDRUGIDOHODAK because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableDRUGIDOHODAK.NAZIVDRUGIDOHODAKColumn) = Value
            End Set
        End Property

        Public Function IsNAZIVDRUGIDOHODAKNull() As Boolean
            Return Me.IsNull(Me.tableDRUGIDOHODAK.NAZIVDRUGIDOHODAKColumn)
        End Function

        Public Sub SetNAZIVDRUGIDOHODAKNull()
            Me(Me.tableDRUGIDOHODAK.NAZIVDRUGIDOHODAKColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Returned as Short to match the Int16 column. The guarded cast covers the DBNull default
        ''' on rows that have not been filled yet.
        ''' </summary>
        Public Property KOLONAIDDOBRASCA() As Short
            Get
                Try
                    Return CType(Me(Me.tableDRUGIDOHODAK.KOLONAIDDOBRASCAColumn), Short)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value KOLONAIDDOBRASCA because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Short)
                Me(Me.tableDRUGIDOHODAK.KOLONAIDDOBRASCAColumn) = Value
            End Set
        End Property

        Public Function IsKOLONAIDDOBRASCANull() As Boolean
            Return Me.IsNull(Me.tableDRUGIDOHODAK.KOLONAIDDOBRASCAColumn)
        End Function

        Public Sub SetKOLONAIDDOBRASCANull()
            Me(Me.tableDRUGIDOHODAK.KOLONAIDDOBRASCAColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Integer column read with the same guard as the other value columns of this row.
        ''' </summary>
        Public Property STOPAPDVA() As Integer
            Get
                Try
                    Return CType(Me(Me.tableDRUGIDOHODAK.STOPAPDVAColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value STOPAPDVA because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tableDRUGIDOHODAK.STOPAPDVAColumn) = Value
            End Set
        End Property

        Public Function IsSTOPAPDVANull() As Boolean
            Return Me.IsNull(Me.tableDRUGIDOHODAK.STOPAPDVAColumn)
        End Function

        Public Sub SetSTOPAPDVANull()
            Me(Me.tableDRUGIDOHODAK.STOPAPDVAColumn) = System.Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' Event data for the root table's events. Handlers receive it with the raising table as
    ''' sender.
    ''' </summary>
    Public Class DRUGIDOHODAKRowChangeEvent
        Inherits System.EventArgs

        Public eventRow As DRUGIDOHODAKRow
        Public eventAction As DataRowAction

        Public Sub New(ByVal row As DRUGIDOHODAKRow, ByVal action As System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DRUGIDOHODAKRow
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
    ''' Handler signatures for the typed events. Each handler receives the raising table as sender
    ''' and the matching typed event data class.
    ''' </summary>
    Public Delegate Sub DRUGIDOHODAK1RowChangeEventHandler(ByVal sender As Object, ByVal e As DRUGIDOHODAK1RowChangeEvent)

    Public Delegate Sub DRUGIDOHODAK2RowChangeEventHandler(ByVal sender As Object, ByVal e As DRUGIDOHODAK2RowChangeEvent)

    Public Delegate Sub DRUGIDOHODAK3RowChangeEventHandler(ByVal sender As Object, ByVal e As DRUGIDOHODAK3RowChangeEvent)

    Public Delegate Sub DRUGIDOHODAKRowChangeEventHandler(ByVal sender As Object, ByVal e As DRUGIDOHODAKRowChangeEvent)
End Class
