' Defines a strongly typed ADO.NET DataSet with one table of records keyed by an integer ID, plus
' the nested table class, row class, event-argument class and delegate that give that table typed
' access. The schema is built in code by the two InitClass methods. Each InitVars method re-reads
' its typed fields by name from the live Tables or Columns collections. They must run after
' anything that rebuilds those collections: XML reading, runtime deserialization and cloning. Row
' properties reach their values through the column fields held by the table, so the table's fields
' must be bound before any row is read or written. Typed row events are raised after the base
' DataTable events, and extended properties attach string metadata to the set, the table and each
' column.
Option Strict Off
Option Explicit On

Imports System.Runtime.Serialization
Imports System.Xml
Imports System.ComponentModel


''' <summary>
''' Serializable lets the set pass through runtime serialization, which rebuilds it through the
''' protected constructor taking SerializationInfo. The designer attribute only names a type for
''' design-time tooling.
''' </summary>
<DesignerAttribute("Vallevan.Designer.BCDesigner, DKDesigner"),  _
 System.Serializable()>  _
Public Class KORISNIKDataSet
    Inherits DataSet
    
    ''' <summary>
    ''' Holds the single typed table. InitClass sets it on normal construction, and InitVars
    ''' re-reads it after the Tables collection has been rebuilt. It is Nothing whenever the
    ''' collection holds no table named KORISNIK, for example after reading XML that lacks that
    ''' table.
    ''' </summary>
    Public tableKORISNIK As KORISNIKDataTable
    
    ''' <summary>
    ''' Content visibility tells the designer to serialize the members of the returned table rather
    ''' than to replace the property itself. The getter returns the field without looking anything
    ''' up, so it shows whatever the last InitClass or InitVars left there.
    ''' </summary>
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property KORISNIK() As KORISNIKDataTable
        Get
            Return Me.tableKORISNIK
        End Get
    End Property
    
    ''' <summary>
    ''' The parameterless path builds the whole schema from code. Both the table and its 22 columns
    ''' exist as soon as the constructor returns, with no rows.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me.InitClass
    End Sub
    
    ''' <summary>
    ''' Produces the schema by writing the set's own XSD into memory and parsing it back. The result
    ''' therefore always reflects the current tables and columns, including any added at run time,
    ''' rather than a fixed schema.
    ''' </summary>
    Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema
        Dim ms As IO.MemoryStream = New IO.MemoryStream
        Me.WriteXmlSchema(New XmlTextWriter(ms, Nothing))
        ' WriteXmlSchema leaves the stream positioned at its end. Without rewinding to 0, the
        ' reader would start past the last byte and find no schema to parse.
        ms.Position = 0
        Return System.Xml.Schema.XmlSchema.Read(New XmlTextReader(ms), Nothing)
    End Function
    
    ''' <summary>
    ''' Rebuilds the set from XML in a fixed order. It clears everything, parses into an untyped
    ''' DataSet, adds an empty typed table when the XML has one, copies set-level settings, merges
    ''' the parsed columns and rows in, and finally rebinds the typed fields.
    ''' </summary>
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As System.Xml.XmlReader)
        ' Reset drops every table, relation and extended property. From here until InitVars runs,
        ' the tableKORISNIK field still points at the discarded table and must not be used.
        Me.Reset
        Dim ds As DataSet = New DataSet
        ds.ReadXml(reader)
        ' The typed table is created only when the parsed XML actually contains a table with this
        ' exact name. Otherwise the merge below adds whatever tables the XML holds as plain
        ' DataTables, and InitVars later leaves the field as Nothing.
        If (Not (ds.Tables("KORISNIK")) Is Nothing) Then
            ' The copying constructor brings over only table-level settings and no columns. Column
            ' definitions and rows arrive through the Merge call further down, which fills this
            ' already-typed table because the names match.
            Me.Tables.Add(New KORISNIKDataTable(ds.Tables("KORISNIK")))
        End If
        ' These set-level settings are copied before the merge so the merged table is created
        ' under the incoming name, namespace, locale and case rules rather than under the defaults
        ' left by Reset.
        Me.DataSetName = ds.DataSetName
        Me.Prefix = ds.Prefix
        Me.Namespace = ds.Namespace
        Me.Locale = ds.Locale
        Me.CaseSensitive = ds.CaseSensitive
        ' EnforceConstraints is taken from the parsed XML before merging, so the rows brought in
        ' by the merge are checked under the incoming constraint setting.
        Me.EnforceConstraints = ds.EnforceConstraints
        ' With preserveChanges False and MissingSchemaAction.Add, every column, key and row absent
        ' from the target is created. For example, XML holding two KORISNIK rows with an inline
        ' schema yields the 22 typed columns in the empty typed table and then the two rows.
        Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
        ' Must run last: Reset and Merge replaced the table and its columns, so the typed fields
        ' are re-pointed at the objects now in the collections.
        Me.InitVars
    End Sub
    
    ''' <summary>
    ''' Deserialization path. When a schema string was stored, it rebuilds the schema from that
    ''' string instead of from code, so a stream written with extra or changed columns keeps its
    ''' shape. Rows are restored separately at the end.
    ''' </summary>
    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        ' SerializationInfo.GetValue throws when the entry named XmlSchema is absent altogether,
        ' so the Nothing branch below applies only when the stored value itself is null.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        If (Not (strSchema) Is Nothing) Then
            Dim ds As DataSet = New DataSet
            ' Only the schema is parsed here, so the temporary set holds table and column
            ' definitions but no rows.
            ds.ReadXmlSchema(New XmlTextReader(New IO.StringReader(strSchema)))
            ' As in ReadXmlSerializable, the typed table is added empty and only when the schema
            ' names it. Its columns come from the merge on the following lines.
            If (Not (ds.Tables("KORISNIK")) Is Nothing) Then
                Me.Tables.Add(New KORISNIKDataTable(ds.Tables("KORISNIK")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merging a schema-only set adds the columns and primary key to the typed table but no
            ' rows. The rows are restored afterwards by GetSerializationData.
            Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
            ' Rebinds the typed fields after the merge created the columns; without this, every
            ' typed column field of the table would still be Nothing.
            Me.InitVars
        Else
            ' When no schema string was stored, the schema is built from code exactly as in the
            ' parameterless constructor.
            Me.InitClass
        End If
        ' Row data is read only after one of the two branches has created the schema, because the
        ' rows must land in existing columns.
        Me.GetSerializationData(info, context)
    End Sub
    
    ''' <summary>
    ''' Builds the set from scratch and must run at most once per instance. ExtendedProperties.Add
    ''' and Tables.Add both throw on a second call because the keys and the table name would already
    ''' be present.
    ''' </summary>
    Private Sub InitClass()
        Me.DataSetName = "KORISNIKDataSet"
        ' Both the set name and the namespace become part of the XML written by WriteXml and
        ' WriteXmlSchema, and hence part of the schema returned by GetSchemaSerializable.
        Me.Namespace = "http://www.tempuri.org/KORISNIK"
        Me.tableKORISNIK = New KORISNIKDataTable
        ' Adding the table to the collection ties it to this set, so its DataSet property is no
        ' longer Nothing and it inherits the set's case sensitivity and locale unless it overrides
        ' them.
        Me.Tables.Add(Me.tableKORISNIK)
        ' Extended properties are plain string pairs that the DataSet itself never interprets.
        ' They are written into the XML schema, so external tooling can read the adapter,
        ' interface and object names without referencing this class.
        Me.ExtendedProperties.Add("DataAdapterName", "KORISNIKDataAdapter")
        Me.ExtendedProperties.Add("Vallevan.PermissionBaseId", "1007")
        Me.ExtendedProperties.Add("DataSetName", "KORISNIKDataSet")
        Me.ExtendedProperties.Add("DataAdapterInterfaceName", "IKORISNIKDataAdapter")
        Me.ExtendedProperties.Add("ObjectName", "KORISNIK")
        Me.ExtendedProperties.Add("ObjectDescription", "Korisnik aplikacije")
        Me.ExtendedProperties.Add("ObjectType", "BusinessComponent")
        Me.ExtendedProperties.Add("ObjectPath", "\BusinessComponents")
        Me.ExtendedProperties.Add("NameSpace", "ZalbeNex")
        Me.ExtendedProperties.Add("DataChangeFrequency", "PrettyOften")
        Me.ExtendedProperties.Add("CachePriority", "Medium")
    End Sub
    
    ''' <summary>
    ''' The base Clone copies the schema into a new instance of this type but does not touch typed
    ''' fields. InitVars makes the clone's typed field refer to the table held in the clone's own
    ''' Tables collection.
    ''' </summary>
    Public Overloads Overrides Function Clone() As DataSet
        Dim cln As KORISNIKDataSet = CType(MyBase.Clone,KORISNIKDataSet)
        cln.InitVars
        Return cln
    End Function
    
    ''' <summary>
    ''' Friend so that only code in the same assembly can rebind. It is called after XML reading,
    ''' deserialization and cloning, each of which replaces the table objects.
    ''' </summary>
    Friend Sub InitVars()
        ' Looks the table up by name, so renaming the table without renaming it here leaves the
        ' field as Nothing.
        Me.tableKORISNIK = CType(Me.Tables("KORISNIK"),KORISNIKDataTable)
        ' The table's own InitVars runs only when the table exists, so a set read from XML without
        ' this table stays usable and simply exposes Nothing through KORISNIK.
        If (Not (Me.tableKORISNIK) Is Nothing) Then Me.tableKORISNIK.InitVars
    End Sub
    
    ''' <summary>
    ''' Returning False stops the designer from writing Tables and Relations into generated code.
    ''' The schema is recreated by InitClass at run time instead.
    ''' </summary>
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function
    
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function
    
    ''' <summary>
    ''' The designer finds ShouldSerializeKORISNIK by the ShouldSerialize plus property name
    ''' convention, even though it is private. False keeps the KORISNIK property out of generated
    ''' code for the same reason as the two overrides above.
    ''' </summary>
    Private Function ShouldSerializeKORISNIK() As Boolean
        Return False
    End Function
    
    ''' <summary>
    ''' Typed table holding the 22 columns. InitClass defines the columns on normal creation, and
    ''' InitVars binds the column fields when the columns come from elsewhere. The typed Add, Find,
    ''' Remove and event members all work through the base DataTable machinery.
    ''' </summary>
    <System.Serializable()>  _
    Public Class KORISNIKDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable
        
        ''' <summary>
        ''' The column fields below are bound by InitClass or InitVars and are Nothing until one of
        ''' them runs, for example right after the copying constructor. Every typed row accessor
        ''' dereferences one of them, so rows must not be touched before binding.
        ''' </summary>
        Public columnIDKORISNIK As DataColumn
        
        Public columnKORISNIK1NAZIV As DataColumn
        
        Public columnKORISNIK1ADRESA As DataColumn
        
        Public columnKORISNIK1MJESTO As DataColumn
        
        Public columnKORISNIK1VBDI As DataColumn
        
        Public columnKORISNIK1ZIRO As DataColumn
        
        Public columnKORISNIK2NAZIV As DataColumn
        
        Public columnKORISNIK2ADRESA As DataColumn
        
        Public columnKORISNIK2MJESTO As DataColumn
        
        Public columnKORISNIK2VBDI As DataColumn
        
        Public columnKORISNIK2ZIRO As DataColumn
        
        Public columnMBKORISNIK As DataColumn
        
        Public columnMBKORISNIKJEDINICA As DataColumn
        
        Public columnJMBGKORISNIK As DataColumn
        
        Public columnOIBKORISNIK As DataColumn
        
        Public columnKONTAKTOSOBA As DataColumn
        
        Public columnKONTAKTTELEFON As DataColumn
        
        Public columnKONTAKTFAX As DataColumn
        
        Public columnEMAIL As DataColumn
        
        Public columnNADLEZNAPU As DataColumn
        
        Public columnSTAZUKOEFICIJENTU As DataColumn
        
        Public columnRKP As DataColumn
        
        ''' <summary>
        ''' Friend limits creation of a fully built table to the same assembly. The name passed to
        ''' the base constructor is the name InitVars of the set and FindByIDKORISNIK's callers rely
        ''' on.
        ''' </summary>
        Friend Sub New()
            MyBase.New("KORISNIK")
            Me.InitClass
        End Sub
        
        ''' <summary>
        ''' The base constructor restores columns and rows from the serialized state, so only the
        ''' typed column fields need rebinding, not InitClass.
        ''' </summary>
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Copies table-level settings from an untyped table but creates no columns. The caller is
        ''' expected to merge columns in and then call InitVars. The source must belong to a
        ''' DataSet, because its DataSet property is dereferenced on the next lines.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' Case sensitivity, locale and namespace are copied only when the source overrides its
            ' set's value. Otherwise the new table keeps inheriting them from whichever set it is
            ' added to. For example, a source with CaseSensitive True inside a set with False gets
            ' True explicitly.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then Me.CaseSensitive = table.CaseSensitive
            ' Locales are compared by their culture names, so two different CultureInfo objects
            ' for the same culture count as equal and nothing is copied.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then Me.Locale = table.Locale
            If (table.Namespace <> table.DataSet.Namespace) Then Me.Namespace = table.Namespace
            Me.Prefix = table.Prefix
            ' MinimumCapacity and DisplayExpression are copied unconditionally, and Prefix is too
            ' on the line above, since they have no set-level value to inherit.
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub
        
        ''' <summary>
        ''' Counts every entry in Rows, including rows marked Deleted that have not yet been
        ''' accepted. It can therefore exceed the number of rows a user still sees.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' These read-only properties expose the bound column fields that every row accessor uses,
        ''' and they return Nothing until InitClass or InitVars has run.
        ''' </summary>
        Public ReadOnly Property IDKORISNIKColumn() As DataColumn
            Get
                Return Me.columnIDKORISNIK
            End Get
        End Property
        
        Public ReadOnly Property KORISNIK1NAZIVColumn() As DataColumn
            Get
                Return Me.columnKORISNIK1NAZIV
            End Get
        End Property
        
        Public ReadOnly Property KORISNIK1ADRESAColumn() As DataColumn
            Get
                Return Me.columnKORISNIK1ADRESA
            End Get
        End Property
        
        Public ReadOnly Property KORISNIK1MJESTOColumn() As DataColumn
            Get
                Return Me.columnKORISNIK1MJESTO
            End Get
        End Property
        
        Public ReadOnly Property KORISNIK1VBDIColumn() As DataColumn
            Get
                Return Me.columnKORISNIK1VBDI
            End Get
        End Property
        
        Public ReadOnly Property KORISNIK1ZIROColumn() As DataColumn
            Get
                Return Me.columnKORISNIK1ZIRO
            End Get
        End Property
        
        Public ReadOnly Property KORISNIK2NAZIVColumn() As DataColumn
            Get
                Return Me.columnKORISNIK2NAZIV
            End Get
        End Property
        
        Public ReadOnly Property KORISNIK2ADRESAColumn() As DataColumn
            Get
                Return Me.columnKORISNIK2ADRESA
            End Get
        End Property
        
        Public ReadOnly Property KORISNIK2MJESTOColumn() As DataColumn
            Get
                Return Me.columnKORISNIK2MJESTO
            End Get
        End Property
        
        Public ReadOnly Property KORISNIK2VBDIColumn() As DataColumn
            Get
                Return Me.columnKORISNIK2VBDI
            End Get
        End Property
        
        Public ReadOnly Property KORISNIK2ZIROColumn() As DataColumn
            Get
                Return Me.columnKORISNIK2ZIRO
            End Get
        End Property
        
        Public ReadOnly Property MBKORISNIKColumn() As DataColumn
            Get
                Return Me.columnMBKORISNIK
            End Get
        End Property
        
        Public ReadOnly Property MBKORISNIKJEDINICAColumn() As DataColumn
            Get
                Return Me.columnMBKORISNIKJEDINICA
            End Get
        End Property
        
        Public ReadOnly Property JMBGKORISNIKColumn() As DataColumn
            Get
                Return Me.columnJMBGKORISNIK
            End Get
        End Property
        
        Public ReadOnly Property OIBKORISNIKColumn() As DataColumn
            Get
                Return Me.columnOIBKORISNIK
            End Get
        End Property
        
        Public ReadOnly Property KONTAKTOSOBAColumn() As DataColumn
            Get
                Return Me.columnKONTAKTOSOBA
            End Get
        End Property
        
        Public ReadOnly Property KONTAKTTELEFONColumn() As DataColumn
            Get
                Return Me.columnKONTAKTTELEFON
            End Get
        End Property
        
        Public ReadOnly Property KONTAKTFAXColumn() As DataColumn
            Get
                Return Me.columnKONTAKTFAX
            End Get
        End Property
        
        Public ReadOnly Property EMAILColumn() As DataColumn
            Get
                Return Me.columnEMAIL
            End Get
        End Property
        
        Public ReadOnly Property NADLEZNAPUColumn() As DataColumn
            Get
                Return Me.columnNADLEZNAPU
            End Get
        End Property
        
        Public ReadOnly Property STAZUKOEFICIJENTUColumn() As DataColumn
            Get
                Return Me.columnSTAZUKOEFICIJENTU
            End Get
        End Property
        
        Public ReadOnly Property RKPColumn() As DataColumn
            Get
                Return Me.columnRKP
            End Get
        End Property
        
        ''' <summary>
        ''' Positional access into Rows, cast to the typed row. An index outside 0 to Count minus 1
        ''' throws from the Rows collection, and the position includes rows marked Deleted.
        ''' </summary>
        Public Default ReadOnly Property Item(ByVal index As Integer) As KORISNIKRow
            Get
                Return CType(Me.Rows(index),KORISNIKRow)
            End Get
        End Property
        
        ''' <summary>
        ''' The four typed events are raised from the overrides near the end of this class, each
        ''' after the matching base event, with the row already cast to KORISNIKRow.
        ''' </summary>
        Public Event KORISNIKRowChanged As KORISNIKRowChangeEventHandler
        
        Public Event KORISNIKRowChanging As KORISNIKRowChangeEventHandler
        
        Public Event KORISNIKRowDeleted As KORISNIKRowChangeEventHandler
        
        Public Event KORISNIKRowDeleting As KORISNIKRowChangeEventHandler
        
        ''' <summary>
        ''' Adds an existing row as is. The row must have been created by this table's NewRow or
        ''' NewKORISNIKRow. Adding a row that belongs to another table, or one already added, throws
        ''' from Rows.Add.
        ''' </summary>
        Public Overloads Sub AddKORISNIKRow(ByVal row As KORISNIKRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Creates, fills and adds a row in one call and returns it. All 22 values are assigned
        ''' first and then checked together when Rows.Add runs. Because rKP and sTAZUKOEFICIJENTU
        ''' are value types, this overload can never leave RKP or the Boolean column as DBNull.
        ''' </summary>
        Public Overloads Function AddKORISNIKRow(ByVal iDKORISNIK As Integer, ByVal kORISNIK1NAZIV As String, ByVal kORISNIK1ADRESA As String, ByVal kORISNIK1MJESTO As String, ByVal kORISNIK1VBDI As String, ByVal kORISNIK1ZIRO As String, ByVal kORISNIK2NAZIV As String, ByVal kORISNIK2ADRESA As String, ByVal kORISNIK2MJESTO As String, ByVal kORISNIK2VBDI As String, ByVal kORISNIK2ZIRO As String, ByVal mBKORISNIK As String, ByVal mBKORISNIKJEDINICA As String, ByVal jMBGKORISNIK As String, ByVal oIBKORISNIK As String, ByVal kONTAKTOSOBA As String, ByVal kONTAKTTELEFON As String, ByVal kONTAKTFAX As String, ByVal eMAIL As String, ByVal nADLEZNAPU As String, ByVal sTAZUKOEFICIJENTU As Boolean, ByVal rKP As Integer) As KORISNIKRow
            Dim rowKORISNIKRow As KORISNIKRow = CType(Me.NewRow,KORISNIKRow)
            ' Each assignment looks its column up by name. The names here must match those given
            ' in InitClass, or the indexer throws because the column does not exist.
            rowKORISNIKRow("IDKORISNIK") = iDKORISNIK
            rowKORISNIKRow("KORISNIK1NAZIV") = kORISNIK1NAZIV
            rowKORISNIKRow("KORISNIK1ADRESA") = kORISNIK1ADRESA
            rowKORISNIKRow("KORISNIK1MJESTO") = kORISNIK1MJESTO
            rowKORISNIKRow("KORISNIK1VBDI") = kORISNIK1VBDI
            rowKORISNIKRow("KORISNIK1ZIRO") = kORISNIK1ZIRO
            rowKORISNIKRow("KORISNIK2NAZIV") = kORISNIK2NAZIV
            rowKORISNIKRow("KORISNIK2ADRESA") = kORISNIK2ADRESA
            rowKORISNIKRow("KORISNIK2MJESTO") = kORISNIK2MJESTO
            rowKORISNIKRow("KORISNIK2VBDI") = kORISNIK2VBDI
            rowKORISNIKRow("KORISNIK2ZIRO") = kORISNIK2ZIRO
            rowKORISNIKRow("MBKORISNIK") = mBKORISNIK
            rowKORISNIKRow("MBKORISNIKJEDINICA") = mBKORISNIKJEDINICA
            rowKORISNIKRow("JMBGKORISNIK") = jMBGKORISNIK
            rowKORISNIKRow("OIBKORISNIK") = oIBKORISNIK
            rowKORISNIKRow("KONTAKTOSOBA") = kONTAKTOSOBA
            rowKORISNIKRow("KONTAKTTELEFON") = kONTAKTTELEFON
            rowKORISNIKRow("KONTAKTFAX") = kONTAKTFAX
            rowKORISNIKRow("EMAIL") = eMAIL
            rowKORISNIKRow("NADLEZNAPU") = nADLEZNAPU
            rowKORISNIKRow("STAZUKOEFICIJENTU") = sTAZUKOEFICIJENTU
            ' RKP is a nullable column, but this overload always stores a number. To leave it
            ' DBNull, use NewKORISNIKRow, set the other columns and call SetRKPNull or leave RKP
            ' unset before adding.
            rowKORISNIKRow("RKP") = rKP
            ' Adding is where constraints bite. An ID already present raises a
            ' ConstraintException, and a required column still DBNull raises
            ' NoNullAllowedException. In either case the row is not added and nothing is returned.
            Me.Rows.Add(rowKORISNIKRow)
            Return rowKORISNIKRow
        End Function
        
        ''' <summary>
        ''' Looks the ID up through the primary key index set at the end of InitClass and returns
        ''' Nothing when no row has that ID. For example, FindByIDKORISNIK(7) on a table holding IDs
        ''' 3 and 5 yields Nothing.
        ''' </summary>
        Public Function FindByIDKORISNIK(ByVal iDKORISNIK As Integer) As KORISNIKRow
            Return CType(Me.Rows.Find(New Object() {iDKORISNIK}),KORISNIKRow)
        End Function
        
        ''' <summary>
        ''' Returns the enumerator of Rows, so enumeration sees rows in insertion order, including
        ''' those marked Deleted, and fails if Rows is modified during the loop.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' The base Clone copies the column definitions without rows. InitVars then binds the
        ''' clone's column fields to its own columns, so the clone never shares column objects with
        ''' the original.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As KORISNIKDataTable = CType(MyBase.Clone,KORISNIKDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Binds every column field by name lookup. A name that is absent leaves that field as
        ''' Nothing instead of throwing, and the error surfaces only when a row accessor uses the
        ''' field.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnIDKORISNIK = MyBase.Columns("IDKORISNIK")
            Me.columnKORISNIK1NAZIV = MyBase.Columns("KORISNIK1NAZIV")
            Me.columnKORISNIK1ADRESA = MyBase.Columns("KORISNIK1ADRESA")
            Me.columnKORISNIK1MJESTO = MyBase.Columns("KORISNIK1MJESTO")
            Me.columnKORISNIK1VBDI = MyBase.Columns("KORISNIK1VBDI")
            Me.columnKORISNIK1ZIRO = MyBase.Columns("KORISNIK1ZIRO")
            Me.columnKORISNIK2NAZIV = MyBase.Columns("KORISNIK2NAZIV")
            Me.columnKORISNIK2ADRESA = MyBase.Columns("KORISNIK2ADRESA")
            Me.columnKORISNIK2MJESTO = MyBase.Columns("KORISNIK2MJESTO")
            Me.columnKORISNIK2VBDI = MyBase.Columns("KORISNIK2VBDI")
            Me.columnKORISNIK2ZIRO = MyBase.Columns("KORISNIK2ZIRO")
            Me.columnMBKORISNIK = MyBase.Columns("MBKORISNIK")
            Me.columnMBKORISNIKJEDINICA = MyBase.Columns("MBKORISNIKJEDINICA")
            Me.columnJMBGKORISNIK = MyBase.Columns("JMBGKORISNIK")
            Me.columnOIBKORISNIK = MyBase.Columns("OIBKORISNIK")
            Me.columnKONTAKTOSOBA = MyBase.Columns("KONTAKTOSOBA")
            Me.columnKONTAKTTELEFON = MyBase.Columns("KONTAKTTELEFON")
            Me.columnKONTAKTFAX = MyBase.Columns("KONTAKTFAX")
            Me.columnEMAIL = MyBase.Columns("EMAIL")
            Me.columnNADLEZNAPU = MyBase.Columns("NADLEZNAPU")
            Me.columnSTAZUKOEFICIJENTU = MyBase.Columns("STAZUKOEFICIJENTU")
            Me.columnRKP = MyBase.Columns("RKP")
        End Sub
        
        ''' <summary>
        ''' Defines all 22 columns in the order they are added, which fixes their ordinals, then
        ''' sets the primary key and table metadata. It is public, but a second call throws because
        ''' the column names would be duplicates.
        ''' </summary>
        Public Sub InitClass()
            ' The empty expression string makes this an ordinary stored column rather than a
            ' computed one, and MappingType.Element writes it as a child element in XML. The same
            ' pattern holds for every column below.
            Me.columnIDKORISNIK = New DataColumn("IDKORISNIK", GetType(Integer), "", System.Data.MappingType.Element)
            Me.columnIDKORISNIK.AllowDBNull = False
            Me.columnIDKORISNIK.Caption = "Šifra korisnika"
            Me.columnIDKORISNIK.Unique = True
            ' With DBNull as default, a freshly created row has no ID. Together with AllowDBNull
            ' False, Rows.Add rejects it until IDKORISNIK is assigned.
            Me.columnIDKORISNIK.DefaultValue = Convert.DBNull
            ' The per-column extended properties mirror the real settings as strings: IsKey
            ' matches the primary key, Length matches MaxLength and AllowDBNulls matches
            ' AllowDBNull. They are not kept in sync, so changing a DataColumn setting leaves
            ' these strings stale.
            Me.columnIDKORISNIK.ExtendedProperties.Add("IsKey", "true")
            Me.columnIDKORISNIK.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnIDKORISNIK.ExtendedProperties.Add("VallevanType", "int")
            Me.columnIDKORISNIK.ExtendedProperties.Add("Description", "Šifra korisnika")
            Me.columnIDKORISNIK.ExtendedProperties.Add("Length", "5")
            Me.columnIDKORISNIK.ExtendedProperties.Add("Decimals", "0")
            Me.columnIDKORISNIK.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnIDKORISNIK.ExtendedProperties.Add("IsInReader", "true")
            Me.columnIDKORISNIK.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnIDKORISNIK.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnIDKORISNIK.ExtendedProperties.Add("Vallevan.InternalName", "IDKORISNIK")
            MyBase.Columns.Add(Me.columnIDKORISNIK)
            ' MaxLength is enforced on string assignment, so storing a 51-character name here
            ' throws an ArgumentException, while 50 characters are accepted.
            Me.columnKORISNIK1NAZIV = New DataColumn("KORISNIK1NAZIV", GetType(String), "", System.Data.MappingType.Element)
            Me.columnKORISNIK1NAZIV.AllowDBNull = False
            Me.columnKORISNIK1NAZIV.Caption = "Naziv (korisnik)"
            Me.columnKORISNIK1NAZIV.MaxLength = 50
            Me.columnKORISNIK1NAZIV.DefaultValue = Convert.DBNull
            Me.columnKORISNIK1NAZIV.ExtendedProperties.Add("IsKey", "false")
            Me.columnKORISNIK1NAZIV.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnKORISNIK1NAZIV.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnKORISNIK1NAZIV.ExtendedProperties.Add("Description", "Naziv (korisnik)")
            Me.columnKORISNIK1NAZIV.ExtendedProperties.Add("Length", "50")
            Me.columnKORISNIK1NAZIV.ExtendedProperties.Add("Decimals", "0")
            Me.columnKORISNIK1NAZIV.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnKORISNIK1NAZIV.ExtendedProperties.Add("IsInReader", "true")
            Me.columnKORISNIK1NAZIV.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnKORISNIK1NAZIV.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnKORISNIK1NAZIV.ExtendedProperties.Add("Vallevan.InternalName", "KORISNIK1NAZIV")
            MyBase.Columns.Add(Me.columnKORISNIK1NAZIV)
            Me.columnKORISNIK1ADRESA = New DataColumn("KORISNIK1ADRESA", GetType(String), "", System.Data.MappingType.Element)
            Me.columnKORISNIK1ADRESA.AllowDBNull = False
            Me.columnKORISNIK1ADRESA.Caption = "Ulica i broj (korisnik)"
            Me.columnKORISNIK1ADRESA.MaxLength = 50
            Me.columnKORISNIK1ADRESA.DefaultValue = Convert.DBNull
            Me.columnKORISNIK1ADRESA.ExtendedProperties.Add("IsKey", "false")
            Me.columnKORISNIK1ADRESA.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnKORISNIK1ADRESA.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnKORISNIK1ADRESA.ExtendedProperties.Add("Description", "Ulica i broj (korisnik)")
            Me.columnKORISNIK1ADRESA.ExtendedProperties.Add("Length", "50")
            Me.columnKORISNIK1ADRESA.ExtendedProperties.Add("Decimals", "0")
            Me.columnKORISNIK1ADRESA.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnKORISNIK1ADRESA.ExtendedProperties.Add("IsInReader", "true")
            Me.columnKORISNIK1ADRESA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnKORISNIK1ADRESA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnKORISNIK1ADRESA.ExtendedProperties.Add("Vallevan.InternalName", "KORISNIK1ADRESA")
            MyBase.Columns.Add(Me.columnKORISNIK1ADRESA)
            Me.columnKORISNIK1MJESTO = New DataColumn("KORISNIK1MJESTO", GetType(String), "", System.Data.MappingType.Element)
            Me.columnKORISNIK1MJESTO.AllowDBNull = False
            Me.columnKORISNIK1MJESTO.Caption = "Mjesto (korisnik)"
            Me.columnKORISNIK1MJESTO.MaxLength = 50
            Me.columnKORISNIK1MJESTO.DefaultValue = Convert.DBNull
            Me.columnKORISNIK1MJESTO.ExtendedProperties.Add("IsKey", "false")
            Me.columnKORISNIK1MJESTO.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnKORISNIK1MJESTO.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnKORISNIK1MJESTO.ExtendedProperties.Add("Description", "Mjesto (korisnik)")
            Me.columnKORISNIK1MJESTO.ExtendedProperties.Add("Length", "50")
            Me.columnKORISNIK1MJESTO.ExtendedProperties.Add("Decimals", "0")
            Me.columnKORISNIK1MJESTO.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnKORISNIK1MJESTO.ExtendedProperties.Add("IsInReader", "true")
            Me.columnKORISNIK1MJESTO.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnKORISNIK1MJESTO.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnKORISNIK1MJESTO.ExtendedProperties.Add("Vallevan.InternalName", "KORISNIK1MJESTO")
            MyBase.Columns.Add(Me.columnKORISNIK1MJESTO)
            ' This column allows at most 7 characters, so a value such as "12345678" with 8
            ' characters is rejected on assignment.
            Me.columnKORISNIK1VBDI = New DataColumn("KORISNIK1VBDI", GetType(String), "", System.Data.MappingType.Element)
            Me.columnKORISNIK1VBDI.AllowDBNull = False
            Me.columnKORISNIK1VBDI.Caption = "VBDI žiro računa korisnika"
            Me.columnKORISNIK1VBDI.MaxLength = 7
            Me.columnKORISNIK1VBDI.DefaultValue = Convert.DBNull
            Me.columnKORISNIK1VBDI.ExtendedProperties.Add("IsKey", "false")
            Me.columnKORISNIK1VBDI.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnKORISNIK1VBDI.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnKORISNIK1VBDI.ExtendedProperties.Add("Description", "VBDI žiro računa korisnika")
            Me.columnKORISNIK1VBDI.ExtendedProperties.Add("Length", "7")
            Me.columnKORISNIK1VBDI.ExtendedProperties.Add("Decimals", "0")
            Me.columnKORISNIK1VBDI.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnKORISNIK1VBDI.ExtendedProperties.Add("IsInReader", "true")
            Me.columnKORISNIK1VBDI.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnKORISNIK1VBDI.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnKORISNIK1VBDI.ExtendedProperties.Add("Vallevan.InternalName", "KORISNIK1VBDI")
            MyBase.Columns.Add(Me.columnKORISNIK1VBDI)
            ' The account number column caps strings at 10 characters, and like the columns above
            ' it is required.
            Me.columnKORISNIK1ZIRO = New DataColumn("KORISNIK1ZIRO", GetType(String), "", System.Data.MappingType.Element)
            Me.columnKORISNIK1ZIRO.AllowDBNull = False
            Me.columnKORISNIK1ZIRO.Caption = "Broj žiro računa korisnika"
            Me.columnKORISNIK1ZIRO.MaxLength = 10
            Me.columnKORISNIK1ZIRO.DefaultValue = Convert.DBNull
            Me.columnKORISNIK1ZIRO.ExtendedProperties.Add("IsKey", "false")
            Me.columnKORISNIK1ZIRO.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnKORISNIK1ZIRO.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnKORISNIK1ZIRO.ExtendedProperties.Add("Description", "Broj žiro računa korisnika")
            Me.columnKORISNIK1ZIRO.ExtendedProperties.Add("Length", "10")
            Me.columnKORISNIK1ZIRO.ExtendedProperties.Add("Decimals", "0")
            Me.columnKORISNIK1ZIRO.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnKORISNIK1ZIRO.ExtendedProperties.Add("IsInReader", "true")
            Me.columnKORISNIK1ZIRO.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnKORISNIK1ZIRO.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnKORISNIK1ZIRO.ExtendedProperties.Add("Vallevan.InternalName", "KORISNIK1ZIRO")
            MyBase.Columns.Add(Me.columnKORISNIK1ZIRO)
            ' The KORISNIK2 group repeats the KORISNIK1 layout with the same lengths: 50 for name,
            ' address and place, 7 for VBDI and 10 for the account number. All five columns are
            ' required.
            Me.columnKORISNIK2NAZIV = New DataColumn("KORISNIK2NAZIV", GetType(String), "", System.Data.MappingType.Element)
            Me.columnKORISNIK2NAZIV.AllowDBNull = False
            Me.columnKORISNIK2NAZIV.Caption = "Naziv (riznica)"
            Me.columnKORISNIK2NAZIV.MaxLength = 50
            Me.columnKORISNIK2NAZIV.DefaultValue = Convert.DBNull
            Me.columnKORISNIK2NAZIV.ExtendedProperties.Add("IsKey", "false")
            Me.columnKORISNIK2NAZIV.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnKORISNIK2NAZIV.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnKORISNIK2NAZIV.ExtendedProperties.Add("Description", "Naziv (riznica)")
            Me.columnKORISNIK2NAZIV.ExtendedProperties.Add("Length", "50")
            Me.columnKORISNIK2NAZIV.ExtendedProperties.Add("Decimals", "0")
            Me.columnKORISNIK2NAZIV.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnKORISNIK2NAZIV.ExtendedProperties.Add("IsInReader", "true")
            Me.columnKORISNIK2NAZIV.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnKORISNIK2NAZIV.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnKORISNIK2NAZIV.ExtendedProperties.Add("Vallevan.InternalName", "KORISNIK2NAZIV")
            MyBase.Columns.Add(Me.columnKORISNIK2NAZIV)
            Me.columnKORISNIK2ADRESA = New DataColumn("KORISNIK2ADRESA", GetType(String), "", System.Data.MappingType.Element)
            Me.columnKORISNIK2ADRESA.AllowDBNull = False
            Me.columnKORISNIK2ADRESA.Caption = "Ulica i broj (riznica)"
            Me.columnKORISNIK2ADRESA.MaxLength = 50
            Me.columnKORISNIK2ADRESA.DefaultValue = Convert.DBNull
            Me.columnKORISNIK2ADRESA.ExtendedProperties.Add("IsKey", "false")
            Me.columnKORISNIK2ADRESA.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnKORISNIK2ADRESA.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnKORISNIK2ADRESA.ExtendedProperties.Add("Description", "Ulica i broj (riznica)")
            Me.columnKORISNIK2ADRESA.ExtendedProperties.Add("Length", "50")
            Me.columnKORISNIK2ADRESA.ExtendedProperties.Add("Decimals", "0")
            Me.columnKORISNIK2ADRESA.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnKORISNIK2ADRESA.ExtendedProperties.Add("IsInReader", "true")
            Me.columnKORISNIK2ADRESA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnKORISNIK2ADRESA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnKORISNIK2ADRESA.ExtendedProperties.Add("Vallevan.InternalName", "KORISNIK2ADRESA")
            MyBase.Columns.Add(Me.columnKORISNIK2ADRESA)
            Me.columnKORISNIK2MJESTO = New DataColumn("KORISNIK2MJESTO", GetType(String), "", System.Data.MappingType.Element)
            Me.columnKORISNIK2MJESTO.AllowDBNull = False
            Me.columnKORISNIK2MJESTO.Caption = "Mjesto (riznica)"
            Me.columnKORISNIK2MJESTO.MaxLength = 50
            Me.columnKORISNIK2MJESTO.DefaultValue = Convert.DBNull
            Me.columnKORISNIK2MJESTO.ExtendedProperties.Add("IsKey", "false")
            Me.columnKORISNIK2MJESTO.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnKORISNIK2MJESTO.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnKORISNIK2MJESTO.ExtendedProperties.Add("Description", "Mjesto (riznica)")
            Me.columnKORISNIK2MJESTO.ExtendedProperties.Add("Length", "50")
            Me.columnKORISNIK2MJESTO.ExtendedProperties.Add("Decimals", "0")
            Me.columnKORISNIK2MJESTO.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnKORISNIK2MJESTO.ExtendedProperties.Add("IsInReader", "true")
            Me.columnKORISNIK2MJESTO.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnKORISNIK2MJESTO.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnKORISNIK2MJESTO.ExtendedProperties.Add("Vallevan.InternalName", "KORISNIK2MJESTO")
            MyBase.Columns.Add(Me.columnKORISNIK2MJESTO)
            Me.columnKORISNIK2VBDI = New DataColumn("KORISNIK2VBDI", GetType(String), "", System.Data.MappingType.Element)
            Me.columnKORISNIK2VBDI.AllowDBNull = False
            Me.columnKORISNIK2VBDI.Caption = "VBDI žiro računa riznice"
            Me.columnKORISNIK2VBDI.MaxLength = 7
            Me.columnKORISNIK2VBDI.DefaultValue = Convert.DBNull
            Me.columnKORISNIK2VBDI.ExtendedProperties.Add("IsKey", "false")
            Me.columnKORISNIK2VBDI.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnKORISNIK2VBDI.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnKORISNIK2VBDI.ExtendedProperties.Add("Description", "VBDI žiro računa riznice")
            Me.columnKORISNIK2VBDI.ExtendedProperties.Add("Length", "7")
            Me.columnKORISNIK2VBDI.ExtendedProperties.Add("Decimals", "0")
            Me.columnKORISNIK2VBDI.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnKORISNIK2VBDI.ExtendedProperties.Add("IsInReader", "true")
            Me.columnKORISNIK2VBDI.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnKORISNIK2VBDI.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnKORISNIK2VBDI.ExtendedProperties.Add("Vallevan.InternalName", "KORISNIK2VBDI")
            MyBase.Columns.Add(Me.columnKORISNIK2VBDI)
            Me.columnKORISNIK2ZIRO = New DataColumn("KORISNIK2ZIRO", GetType(String), "", System.Data.MappingType.Element)
            Me.columnKORISNIK2ZIRO.AllowDBNull = False
            Me.columnKORISNIK2ZIRO.Caption = "Broj žiro računa riznice"
            Me.columnKORISNIK2ZIRO.MaxLength = 10
            Me.columnKORISNIK2ZIRO.DefaultValue = Convert.DBNull
            Me.columnKORISNIK2ZIRO.ExtendedProperties.Add("IsKey", "false")
            Me.columnKORISNIK2ZIRO.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnKORISNIK2ZIRO.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnKORISNIK2ZIRO.ExtendedProperties.Add("Description", "Broj žiro računa riznice")
            Me.columnKORISNIK2ZIRO.ExtendedProperties.Add("Length", "10")
            Me.columnKORISNIK2ZIRO.ExtendedProperties.Add("Decimals", "0")
            Me.columnKORISNIK2ZIRO.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnKORISNIK2ZIRO.ExtendedProperties.Add("IsInReader", "true")
            Me.columnKORISNIK2ZIRO.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnKORISNIK2ZIRO.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnKORISNIK2ZIRO.ExtendedProperties.Add("Vallevan.InternalName", "KORISNIK2ZIRO")
            MyBase.Columns.Add(Me.columnKORISNIK2ZIRO)
            ' This is the first nullable column. Exactly five columns allow DBNull: MBKORISNIK,
            ' MBKORISNIKJEDINICA, JMBGKORISNIK, OIBKORISNIK and RKP. The other 17 must be set
            ' before a row can be added.
            Me.columnMBKORISNIK = New DataColumn("MBKORISNIK", GetType(String), "", System.Data.MappingType.Element)
            Me.columnMBKORISNIK.AllowDBNull = True
            Me.columnMBKORISNIK.Caption = "Matični broj korisnika"
            Me.columnMBKORISNIK.MaxLength = 8
            Me.columnMBKORISNIK.DefaultValue = Convert.DBNull
            Me.columnMBKORISNIK.ExtendedProperties.Add("IsKey", "false")
            Me.columnMBKORISNIK.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnMBKORISNIK.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnMBKORISNIK.ExtendedProperties.Add("Description", "Matični broj korisnika")
            Me.columnMBKORISNIK.ExtendedProperties.Add("Length", "8")
            Me.columnMBKORISNIK.ExtendedProperties.Add("Decimals", "0")
            Me.columnMBKORISNIK.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnMBKORISNIK.ExtendedProperties.Add("IsInReader", "true")
            Me.columnMBKORISNIK.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnMBKORISNIK.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnMBKORISNIK.ExtendedProperties.Add("Vallevan.InternalName", "MBKORISNIK")
            MyBase.Columns.Add(Me.columnMBKORISNIK)
            ' Nullable with a 4-character limit; the DBNull default means a new row leaves it
            ' empty unless it is assigned.
            Me.columnMBKORISNIKJEDINICA = New DataColumn("MBKORISNIKJEDINICA", GetType(String), "", System.Data.MappingType.Element)
            Me.columnMBKORISNIKJEDINICA.AllowDBNull = True
            Me.columnMBKORISNIKJEDINICA.Caption = "Jedinica korisnika"
            Me.columnMBKORISNIKJEDINICA.MaxLength = 4
            Me.columnMBKORISNIKJEDINICA.DefaultValue = Convert.DBNull
            Me.columnMBKORISNIKJEDINICA.ExtendedProperties.Add("IsKey", "false")
            Me.columnMBKORISNIKJEDINICA.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnMBKORISNIKJEDINICA.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnMBKORISNIKJEDINICA.ExtendedProperties.Add("Description", "Jedinica korisnika")
            Me.columnMBKORISNIKJEDINICA.ExtendedProperties.Add("Length", "4")
            Me.columnMBKORISNIKJEDINICA.ExtendedProperties.Add("Decimals", "0")
            Me.columnMBKORISNIKJEDINICA.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnMBKORISNIKJEDINICA.ExtendedProperties.Add("IsInReader", "true")
            Me.columnMBKORISNIKJEDINICA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnMBKORISNIKJEDINICA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnMBKORISNIKJEDINICA.ExtendedProperties.Add("Vallevan.InternalName", "MBKORISNIKJEDINICA")
            MyBase.Columns.Add(Me.columnMBKORISNIKJEDINICA)
            ' Nullable 13-character column; its Is and Set null helpers appear in the row class
            ' together with those of OIBKORISNIK.
            Me.columnJMBGKORISNIK = New DataColumn("JMBGKORISNIK", GetType(String), "", System.Data.MappingType.Element)
            Me.columnJMBGKORISNIK.AllowDBNull = True
            Me.columnJMBGKORISNIK.Caption = "JMBG korisnika"
            Me.columnJMBGKORISNIK.MaxLength = 13
            Me.columnJMBGKORISNIK.DefaultValue = Convert.DBNull
            Me.columnJMBGKORISNIK.ExtendedProperties.Add("IsKey", "false")
            Me.columnJMBGKORISNIK.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnJMBGKORISNIK.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnJMBGKORISNIK.ExtendedProperties.Add("Description", "JMBG korisnika")
            Me.columnJMBGKORISNIK.ExtendedProperties.Add("Length", "13")
            Me.columnJMBGKORISNIK.ExtendedProperties.Add("Decimals", "0")
            Me.columnJMBGKORISNIK.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnJMBGKORISNIK.ExtendedProperties.Add("IsInReader", "true")
            Me.columnJMBGKORISNIK.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnJMBGKORISNIK.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnJMBGKORISNIK.ExtendedProperties.Add("Vallevan.InternalName", "JMBGKORISNIK")
            MyBase.Columns.Add(Me.columnJMBGKORISNIK)
            ' Nullable with an 11-character limit, handled like the other optional identifier
            ' columns above.
            Me.columnOIBKORISNIK = New DataColumn("OIBKORISNIK", GetType(String), "", System.Data.MappingType.Element)
            Me.columnOIBKORISNIK.AllowDBNull = True
            Me.columnOIBKORISNIK.Caption = "OIB korisnika"
            Me.columnOIBKORISNIK.MaxLength = 11
            Me.columnOIBKORISNIK.DefaultValue = Convert.DBNull
            Me.columnOIBKORISNIK.ExtendedProperties.Add("IsKey", "false")
            Me.columnOIBKORISNIK.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnOIBKORISNIK.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnOIBKORISNIK.ExtendedProperties.Add("Description", "OIB korisnika")
            Me.columnOIBKORISNIK.ExtendedProperties.Add("Length", "11")
            Me.columnOIBKORISNIK.ExtendedProperties.Add("Decimals", "0")
            Me.columnOIBKORISNIK.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnOIBKORISNIK.ExtendedProperties.Add("IsInReader", "true")
            Me.columnOIBKORISNIK.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnOIBKORISNIK.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnOIBKORISNIK.ExtendedProperties.Add("Vallevan.InternalName", "OIBKORISNIK")
            MyBase.Columns.Add(Me.columnOIBKORISNIK)
            ' The three contact columns are required. KONTAKTOSOBA allows 50 characters, while
            ' telephone and fax each allow 30.
            Me.columnKONTAKTOSOBA = New DataColumn("KONTAKTOSOBA", GetType(String), "", System.Data.MappingType.Element)
            Me.columnKONTAKTOSOBA.AllowDBNull = False
            Me.columnKONTAKTOSOBA.Caption = "Kontakt osoba"
            Me.columnKONTAKTOSOBA.MaxLength = 50
            Me.columnKONTAKTOSOBA.DefaultValue = Convert.DBNull
            Me.columnKONTAKTOSOBA.ExtendedProperties.Add("IsKey", "false")
            Me.columnKONTAKTOSOBA.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnKONTAKTOSOBA.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnKONTAKTOSOBA.ExtendedProperties.Add("Description", "Kontakt osoba")
            Me.columnKONTAKTOSOBA.ExtendedProperties.Add("Length", "50")
            Me.columnKONTAKTOSOBA.ExtendedProperties.Add("Decimals", "0")
            Me.columnKONTAKTOSOBA.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnKONTAKTOSOBA.ExtendedProperties.Add("IsInReader", "true")
            Me.columnKONTAKTOSOBA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnKONTAKTOSOBA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnKONTAKTOSOBA.ExtendedProperties.Add("Vallevan.InternalName", "KONTAKTOSOBA")
            MyBase.Columns.Add(Me.columnKONTAKTOSOBA)
            Me.columnKONTAKTTELEFON = New DataColumn("KONTAKTTELEFON", GetType(String), "", System.Data.MappingType.Element)
            Me.columnKONTAKTTELEFON.AllowDBNull = False
            Me.columnKONTAKTTELEFON.Caption = "Kontakt telefon"
            Me.columnKONTAKTTELEFON.MaxLength = 30
            Me.columnKONTAKTTELEFON.DefaultValue = Convert.DBNull
            Me.columnKONTAKTTELEFON.ExtendedProperties.Add("IsKey", "false")
            Me.columnKONTAKTTELEFON.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnKONTAKTTELEFON.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnKONTAKTTELEFON.ExtendedProperties.Add("Description", "Kontakt telefon")
            Me.columnKONTAKTTELEFON.ExtendedProperties.Add("Length", "30")
            Me.columnKONTAKTTELEFON.ExtendedProperties.Add("Decimals", "0")
            Me.columnKONTAKTTELEFON.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnKONTAKTTELEFON.ExtendedProperties.Add("IsInReader", "true")
            Me.columnKONTAKTTELEFON.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnKONTAKTTELEFON.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnKONTAKTTELEFON.ExtendedProperties.Add("Vallevan.InternalName", "KONTAKTTELEFON")
            MyBase.Columns.Add(Me.columnKONTAKTTELEFON)
            Me.columnKONTAKTFAX = New DataColumn("KONTAKTFAX", GetType(String), "", System.Data.MappingType.Element)
            Me.columnKONTAKTFAX.AllowDBNull = False
            Me.columnKONTAKTFAX.Caption = "Kontakt fax"
            Me.columnKONTAKTFAX.MaxLength = 30
            Me.columnKONTAKTFAX.DefaultValue = Convert.DBNull
            Me.columnKONTAKTFAX.ExtendedProperties.Add("IsKey", "false")
            Me.columnKONTAKTFAX.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnKONTAKTFAX.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnKONTAKTFAX.ExtendedProperties.Add("Description", "Kontakt fax")
            Me.columnKONTAKTFAX.ExtendedProperties.Add("Length", "30")
            Me.columnKONTAKTFAX.ExtendedProperties.Add("Decimals", "0")
            Me.columnKONTAKTFAX.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnKONTAKTFAX.ExtendedProperties.Add("IsInReader", "true")
            Me.columnKONTAKTFAX.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnKONTAKTFAX.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnKONTAKTFAX.ExtendedProperties.Add("Vallevan.InternalName", "KONTAKTFAX")
            MyBase.Columns.Add(Me.columnKONTAKTFAX)
            ' Required, with the widest limit in the table at 100 characters.
            Me.columnEMAIL = New DataColumn("EMAIL", GetType(String), "", System.Data.MappingType.Element)
            Me.columnEMAIL.AllowDBNull = False
            Me.columnEMAIL.Caption = "E-mail"
            Me.columnEMAIL.MaxLength = 100
            Me.columnEMAIL.DefaultValue = Convert.DBNull
            Me.columnEMAIL.ExtendedProperties.Add("IsKey", "false")
            Me.columnEMAIL.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnEMAIL.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnEMAIL.ExtendedProperties.Add("Description", "E-mail")
            Me.columnEMAIL.ExtendedProperties.Add("Length", "100")
            Me.columnEMAIL.ExtendedProperties.Add("Decimals", "0")
            Me.columnEMAIL.ExtendedProperties.Add("AllowDBNulls", "false")
            ' DataColumn does not evaluate extended properties, so this pattern restricts values
            ' only where code outside the column reads this key and applies it. The table itself
            ' accepts any string up to 100 characters.
            Me.columnEMAIL.ExtendedProperties.Add("RegularExpression", "[a-zA-Z0-9]([a-zA-Z0-9_\-\.]*)@[a-zA-Z0-9]([a-zA-Z0-9_\-\.]*)(\.[a-zA-Z]{2,3}(\.[a-zA-Z]{2}){0,2})")
            Me.columnEMAIL.ExtendedProperties.Add("IsInReader", "true")
            Me.columnEMAIL.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnEMAIL.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnEMAIL.ExtendedProperties.Add("Vallevan.InternalName", "EMAIL")
            MyBase.Columns.Add(Me.columnEMAIL)
            ' Required 50-character column, configured like the other required text columns.
            Me.columnNADLEZNAPU = New DataColumn("NADLEZNAPU", GetType(String), "", System.Data.MappingType.Element)
            Me.columnNADLEZNAPU.AllowDBNull = False
            Me.columnNADLEZNAPU.Caption = "Nadležna ispostava porezne uprave"
            Me.columnNADLEZNAPU.MaxLength = 50
            Me.columnNADLEZNAPU.DefaultValue = Convert.DBNull
            Me.columnNADLEZNAPU.ExtendedProperties.Add("IsKey", "false")
            Me.columnNADLEZNAPU.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnNADLEZNAPU.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnNADLEZNAPU.ExtendedProperties.Add("Description", "Nadležna ispostava porezne uprave")
            Me.columnNADLEZNAPU.ExtendedProperties.Add("Length", "50")
            Me.columnNADLEZNAPU.ExtendedProperties.Add("Decimals", "0")
            Me.columnNADLEZNAPU.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnNADLEZNAPU.ExtendedProperties.Add("IsInReader", "true")
            Me.columnNADLEZNAPU.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnNADLEZNAPU.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnNADLEZNAPU.ExtendedProperties.Add("Vallevan.InternalName", "NADLEZNAPU")
            MyBase.Columns.Add(Me.columnNADLEZNAPU)
            ' Boolean column with no MaxLength, which applies only to strings. The Length value of
            ' 1 exists only as metadata, and the column is required, so every added row carries
            ' True or False.
            Me.columnSTAZUKOEFICIJENTU = New DataColumn("STAZUKOEFICIJENTU", GetType(Boolean), "", System.Data.MappingType.Element)
            Me.columnSTAZUKOEFICIJENTU.AllowDBNull = False
            Me.columnSTAZUKOEFICIJENTU.Caption = "Staž sadržan u koeficijentu"
            Me.columnSTAZUKOEFICIJENTU.DefaultValue = Convert.DBNull
            Me.columnSTAZUKOEFICIJENTU.ExtendedProperties.Add("IsKey", "false")
            Me.columnSTAZUKOEFICIJENTU.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnSTAZUKOEFICIJENTU.ExtendedProperties.Add("VallevanType", "boolean")
            Me.columnSTAZUKOEFICIJENTU.ExtendedProperties.Add("Description", "Staž sadržan u koeficijentu")
            Me.columnSTAZUKOEFICIJENTU.ExtendedProperties.Add("Length", "1")
            Me.columnSTAZUKOEFICIJENTU.ExtendedProperties.Add("Decimals", "0")
            Me.columnSTAZUKOEFICIJENTU.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnSTAZUKOEFICIJENTU.ExtendedProperties.Add("IsInReader", "true")
            Me.columnSTAZUKOEFICIJENTU.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnSTAZUKOEFICIJENTU.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnSTAZUKOEFICIJENTU.ExtendedProperties.Add("Vallevan.InternalName", "STAZUKOEFICIJENTU")
            MyBase.Columns.Add(Me.columnSTAZUKOEFICIJENTU)
            ' Nullable integer column. Unlike IDKORISNIK it is neither unique nor part of the key,
            ' so several rows may share a value or leave it DBNull.
            Me.columnRKP = New DataColumn("RKP", GetType(Integer), "", System.Data.MappingType.Element)
            Me.columnRKP.AllowDBNull = True
            Me.columnRKP.Caption = "RKP"
            Me.columnRKP.DefaultValue = Convert.DBNull
            Me.columnRKP.ExtendedProperties.Add("IsKey", "false")
            Me.columnRKP.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnRKP.ExtendedProperties.Add("VallevanType", "int")
            Me.columnRKP.ExtendedProperties.Add("Description", "RKP")
            Me.columnRKP.ExtendedProperties.Add("Length", "5")
            Me.columnRKP.ExtendedProperties.Add("Decimals", "0")
            Me.columnRKP.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnRKP.ExtendedProperties.Add("IsInReader", "true")
            Me.columnRKP.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnRKP.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnRKP.ExtendedProperties.Add("Vallevan.InternalName", "RKP")
            MyBase.Columns.Add(Me.columnRKP)
            ' The primary key is what FindByIDKORISNIK and Rows.Find depend on. It also enforces
            ' uniqueness and non-null IDs, backing up the Unique and AllowDBNull settings made
            ' earlier.
            Me.PrimaryKey = New DataColumn() {(Me.columnIDKORISNIK)}
            ' Table-level metadata strings. ParentLvl is empty, and like the set's extended
            ' properties these are carried into the XML schema and not interpreted by the table.
            Me.ExtendedProperties.Add("ParentLvl", "")
            Me.ExtendedProperties.Add("LevelName", "KORISNIK")
            Me.ExtendedProperties.Add("Description", "Korisnik aplikacije")
            Me.ExtendedProperties.Add("Vallevan.EditInDataGrid", "True")
        End Sub
        
        ''' <summary>
        ''' Returns a detached row with every column DBNull. The caller fills at least the 17
        ''' required columns and then passes it to AddKORISNIKRow. Until then, the row raises no
        ''' events and takes no part in key checks.
        ''' </summary>
        Public Function NewKORISNIKRow() As KORISNIKRow
            Return CType(Me.NewRow,KORISNIKRow)
        End Function
        
        ''' <summary>
        ''' Every row the table creates, through NewRow, loading or merging, comes from here, which
        ''' is why the casts to KORISNIKRow elsewhere in this class hold.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New KORISNIKRow(builder)
        End Function
        
        ''' <summary>
        ''' Tells the base table which element type to use when it builds row arrays, for example in
        ''' Select, so those arrays can be cast to the typed row.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(KORISNIKRow)
        End Function
        
        ''' <summary>
        ''' The base call runs first, so handlers of the untyped RowChanged event see the change
        ''' before handlers of the typed event.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            ' The cast always succeeds because NewRowFromBuilder creates every row as KORISNIKRow.
            ' The event object pairs that row with the action, such as Add or Change.
            RaiseEvent KORISNIKRowChanged(Me, New KORISNIKRowChangeEvent(CType(e.Row,KORISNIKRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' An exception thrown by a handler of either the base or the typed Changing event
        ''' propagates to the code making the change, before the change is committed.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent KORISNIKRowChanging(Me, New KORISNIKRowChangeEvent(CType(e.Row,KORISNIKRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Raised after a row is marked Deleted. At that point the row's current values can no
        ''' longer be read through the typed properties, only its original version.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent KORISNIKRowDeleted(Me, New KORISNIKRowChangeEvent(CType(e.Row,KORISNIKRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Raised before deletion, while the row's values are still readable through the typed
        ''' properties.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent KORISNIKRowDeleting(Me, New KORISNIKRowChangeEvent(CType(e.Row,KORISNIKRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Rows.Remove deletes the row and accepts that change at once, so the row leaves the
        ''' collection and is not left marked Deleted for a later database update. Use the row's
        ''' Delete method when the deletion must be tracked.
        ''' </summary>
        Public Sub RemoveKORISNIKRow(ByVal row As KORISNIKRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    ''' <summary>
    ''' Typed row whose properties convert the untyped column values to String, Integer or Boolean
    ''' and turn DBNull reads into StrongTypingException. The Is and Set null helpers let callers
    ''' test and clear values without catching exceptions.
    ''' </summary>
    Public Class KORISNIKRow
        Inherits DataRow
        
        ''' <summary>
        ''' Captured once at construction and used by every accessor to reach the bound column
        ''' objects. It refers to the table that created the row.
        ''' </summary>
        Public tableKORISNIK As KORISNIKDataTable
        
        ''' <summary>
        ''' Friend because rows are created only through the table's NewRowFromBuilder, which
        ''' supplies the builder. By then the base constructor has already set Table, so the cast
        ''' sees the typed table.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableKORISNIK = CType(Me.Table,KORISNIKDataTable)
        End Sub
        
        ''' <summary>
        ''' Unlike the other properties, this getter has no exception wrapper. Reading it while the
        ''' value is DBNull, for example on a fresh NewKORISNIKRow, raises a plain
        ''' InvalidCastException.
        ''' </summary>
        Public Property IDKORISNIK() As Integer
            Get
                Return CType(Me(Me.tableKORISNIK.IDKORISNIKColumn),Integer)
            End Get
            Set
                Me(Me.tableKORISNIK.IDKORISNIKColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reading IDKORISNIK is safe only after this returns False. That matters mainly for
        ''' detached rows, since added rows always carry an ID.
        ''' </summary>
        Public Function IsIDKORISNIKNull() As Boolean
            Return Me.IsNull(Me.tableKORISNIK.IDKORISNIKColumn)
        End Function
        
        ''' <summary>
        ''' Casting DBNull to String throws an InvalidCastException, which is rethrown as a
        ''' StrongTypingException naming the column. For example, reading KORISNIK1NAZIV on a new
        ''' row before assigning it throws, while IsKORISNIK1NAZIVNull returns True.
        ''' </summary>
        Public Property KORISNIK1NAZIV() As String
            Get
                Try 
                    Return CType(Me(Me.tableKORISNIK.KORISNIK1NAZIVColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value KORISNIK1NAZIV because it is DBNull.", e)
                End Try
            End Get
            Set
                ' Writing through the indexer checks MaxLength immediately. On an added row
                ' outside BeginEdit, it also raises the Changing and Changed events, with the
                ' typed events last.
                Me(Me.tableKORISNIK.KORISNIK1NAZIVColumn) = value
            End Set
        End Property
        
        Public Function IsKORISNIK1NAZIVNull() As Boolean
            Return Me.IsNull(Me.tableKORISNIK.KORISNIK1NAZIVColumn)
        End Function
        
        ''' <summary>
        ''' On a detached row this is accepted and only rejected by Rows.Add. On an added row
        ''' outside an edit, assigning DBNull to this required column throws NoNullAllowedException
        ''' straight away.
        ''' </summary>
        Public Sub SetKORISNIK1NAZIVNull()
            Me(Me.tableKORISNIK.KORISNIK1NAZIVColumn) = Convert.DBNull
        End Sub
        
        Public Property KORISNIK1ADRESA() As String
            Get
                Try 
                    Return CType(Me(Me.tableKORISNIK.KORISNIK1ADRESAColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value KORISNIK1ADRESA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKORISNIK.KORISNIK1ADRESAColumn) = value
            End Set
        End Property
        
        Public Function IsKORISNIK1ADRESANull() As Boolean
            Return Me.IsNull(Me.tableKORISNIK.KORISNIK1ADRESAColumn)
        End Function
        
        Public Sub SetKORISNIK1ADRESANull()
            Me(Me.tableKORISNIK.KORISNIK1ADRESAColumn) = Convert.DBNull
        End Sub
        
        Public Property KORISNIK1MJESTO() As String
            Get
                Try 
                    Return CType(Me(Me.tableKORISNIK.KORISNIK1MJESTOColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value KORISNIK1MJESTO because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKORISNIK.KORISNIK1MJESTOColumn) = value
            End Set
        End Property
        
        Public Function IsKORISNIK1MJESTONull() As Boolean
            Return Me.IsNull(Me.tableKORISNIK.KORISNIK1MJESTOColumn)
        End Function
        
        Public Sub SetKORISNIK1MJESTONull()
            Me(Me.tableKORISNIK.KORISNIK1MJESTOColumn) = Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' The 7-character limit from InitClass applies to this setter, so an over-long string
        ''' throws on assignment rather than at Rows.Add.
        ''' </summary>
        Public Property KORISNIK1VBDI() As String
            Get
                Try 
                    Return CType(Me(Me.tableKORISNIK.KORISNIK1VBDIColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value KORISNIK1VBDI because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKORISNIK.KORISNIK1VBDIColumn) = value
            End Set
        End Property
        
        Public Function IsKORISNIK1VBDINull() As Boolean
            Return Me.IsNull(Me.tableKORISNIK.KORISNIK1VBDIColumn)
        End Function
        
        Public Sub SetKORISNIK1VBDINull()
            Me(Me.tableKORISNIK.KORISNIK1VBDIColumn) = Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Values longer than 10 characters are rejected here by the column's MaxLength.
        ''' </summary>
        Public Property KORISNIK1ZIRO() As String
            Get
                Try 
                    Return CType(Me(Me.tableKORISNIK.KORISNIK1ZIROColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value KORISNIK1ZIRO because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKORISNIK.KORISNIK1ZIROColumn) = value
            End Set
        End Property
        
        Public Function IsKORISNIK1ZIRONull() As Boolean
            Return Me.IsNull(Me.tableKORISNIK.KORISNIK1ZIROColumn)
        End Function
        
        Public Sub SetKORISNIK1ZIRONull()
            Me(Me.tableKORISNIK.KORISNIK1ZIROColumn) = Convert.DBNull
        End Sub
        
        Public Property KORISNIK2NAZIV() As String
            Get
                Try 
                    Return CType(Me(Me.tableKORISNIK.KORISNIK2NAZIVColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value KORISNIK2NAZIV because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKORISNIK.KORISNIK2NAZIVColumn) = value
            End Set
        End Property
        
        Public Function IsKORISNIK2NAZIVNull() As Boolean
            Return Me.IsNull(Me.tableKORISNIK.KORISNIK2NAZIVColumn)
        End Function
        
        Public Sub SetKORISNIK2NAZIVNull()
            Me(Me.tableKORISNIK.KORISNIK2NAZIVColumn) = Convert.DBNull
        End Sub
        
        Public Property KORISNIK2ADRESA() As String
            Get
                Try 
                    Return CType(Me(Me.tableKORISNIK.KORISNIK2ADRESAColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value KORISNIK2ADRESA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKORISNIK.KORISNIK2ADRESAColumn) = value
            End Set
        End Property
        
        Public Function IsKORISNIK2ADRESANull() As Boolean
            Return Me.IsNull(Me.tableKORISNIK.KORISNIK2ADRESAColumn)
        End Function
        
        Public Sub SetKORISNIK2ADRESANull()
            Me(Me.tableKORISNIK.KORISNIK2ADRESAColumn) = Convert.DBNull
        End Sub
        
        Public Property KORISNIK2MJESTO() As String
            Get
                Try 
                    Return CType(Me(Me.tableKORISNIK.KORISNIK2MJESTOColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value KORISNIK2MJESTO because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKORISNIK.KORISNIK2MJESTOColumn) = value
            End Set
        End Property
        
        Public Function IsKORISNIK2MJESTONull() As Boolean
            Return Me.IsNull(Me.tableKORISNIK.KORISNIK2MJESTOColumn)
        End Function
        
        Public Sub SetKORISNIK2MJESTONull()
            Me(Me.tableKORISNIK.KORISNIK2MJESTOColumn) = Convert.DBNull
        End Sub
        
        Public Property KORISNIK2VBDI() As String
            Get
                Try 
                    Return CType(Me(Me.tableKORISNIK.KORISNIK2VBDIColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value KORISNIK2VBDI because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKORISNIK.KORISNIK2VBDIColumn) = value
            End Set
        End Property
        
        Public Function IsKORISNIK2VBDINull() As Boolean
            Return Me.IsNull(Me.tableKORISNIK.KORISNIK2VBDIColumn)
        End Function
        
        Public Sub SetKORISNIK2VBDINull()
            Me(Me.tableKORISNIK.KORISNIK2VBDIColumn) = Convert.DBNull
        End Sub
        
        Public Property KORISNIK2ZIRO() As String
            Get
                Try 
                    Return CType(Me(Me.tableKORISNIK.KORISNIK2ZIROColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value KORISNIK2ZIRO because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKORISNIK.KORISNIK2ZIROColumn) = value
            End Set
        End Property
        
        Public Function IsKORISNIK2ZIRONull() As Boolean
            Return Me.IsNull(Me.tableKORISNIK.KORISNIK2ZIROColumn)
        End Function
        
        Public Sub SetKORISNIK2ZIRONull()
            Me(Me.tableKORISNIK.KORISNIK2ZIROColumn) = Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Because this column allows DBNull, reading it on a row where it was never set is an
        ''' expected case. Check IsMBKORISNIKNull first, or be ready for the StrongTypingException.
        ''' </summary>
        Public Property MBKORISNIK() As String
            Get
                Try 
                    Return CType(Me(Me.tableKORISNIK.MBKORISNIKColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value MBKORISNIK because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKORISNIK.MBKORISNIKColumn) = value
            End Set
        End Property
        
        Public Function IsMBKORISNIKNull() As Boolean
            Return Me.IsNull(Me.tableKORISNIK.MBKORISNIKColumn)
        End Function
        
        ''' <summary>
        ''' Clearing is always allowed here since the column is nullable, and it fires the row
        ''' change events when the row is attached.
        ''' </summary>
        Public Sub SetMBKORISNIKNull()
            Me(Me.tableKORISNIK.MBKORISNIKColumn) = Convert.DBNull
        End Sub
        
        Public Property MBKORISNIKJEDINICA() As String
            Get
                Try 
                    Return CType(Me(Me.tableKORISNIK.MBKORISNIKJEDINICAColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value MBKORISNIKJEDINICA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKORISNIK.MBKORISNIKJEDINICAColumn) = value
            End Set
        End Property
        
        Public Function IsMBKORISNIKJEDINICANull() As Boolean
            Return Me.IsNull(Me.tableKORISNIK.MBKORISNIKJEDINICAColumn)
        End Function
        
        Public Sub SetMBKORISNIKJEDINICANull()
            Me(Me.tableKORISNIK.MBKORISNIKJEDINICAColumn) = Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' The JMBGKORISNIK and OIBKORISNIK accessors are grouped together, with their Is and Set
        ''' null helpers following both properties. They behave exactly like the other nullable
        ''' string accessors.
        ''' </summary>
        Public Property JMBGKORISNIK() As String
            Get
                Try 
                    Return CType(Me(Me.tableKORISNIK.JMBGKORISNIKColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value JMBGKORISNIK because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKORISNIK.JMBGKORISNIKColumn) = value
            End Set
        End Property
        
        Public Property OIBKORISNIK() As String
            Get
                Try 
                    Return CType(Me(Me.tableKORISNIK.OIBKORISNIKColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value OIBKORISNIK because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKORISNIK.OIBKORISNIKColumn) = value
            End Set
        End Property
        
        Public Function IsJMBGKORISNIKNull() As Boolean
            Return Me.IsNull(Me.tableKORISNIK.JMBGKORISNIKColumn)
        End Function
        
        Public Function IsOIBKORISNIKNull() As Boolean
            Return Me.IsNull(Me.tableKORISNIK.OIBKORISNIKColumn)
        End Function
        
        ''' <summary>
        ''' Both nullable identifier columns can be cleared at any time without violating a
        ''' constraint.
        ''' </summary>
        Public Sub SetJMBGKORISNIKNull()
            Me(Me.tableKORISNIK.JMBGKORISNIKColumn) = Convert.DBNull
        End Sub
        
        Public Sub SetOIBKORISNIKNull()
            Me(Me.tableKORISNIK.OIBKORISNIKColumn) = Convert.DBNull
        End Sub
        
        Public Property KONTAKTOSOBA() As String
            Get
                Try 
                    Return CType(Me(Me.tableKORISNIK.KONTAKTOSOBAColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value KONTAKTOSOBA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKORISNIK.KONTAKTOSOBAColumn) = value
            End Set
        End Property
        
        Public Function IsKONTAKTOSOBANull() As Boolean
            Return Me.IsNull(Me.tableKORISNIK.KONTAKTOSOBAColumn)
        End Function
        
        Public Sub SetKONTAKTOSOBANull()
            Me(Me.tableKORISNIK.KONTAKTOSOBAColumn) = Convert.DBNull
        End Sub
        
        Public Property KONTAKTTELEFON() As String
            Get
                Try 
                    Return CType(Me(Me.tableKORISNIK.KONTAKTTELEFONColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value KONTAKTTELEFON because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKORISNIK.KONTAKTTELEFONColumn) = value
            End Set
        End Property
        
        Public Function IsKONTAKTTELEFONNull() As Boolean
            Return Me.IsNull(Me.tableKORISNIK.KONTAKTTELEFONColumn)
        End Function
        
        Public Sub SetKONTAKTTELEFONNull()
            Me(Me.tableKORISNIK.KONTAKTTELEFONColumn) = Convert.DBNull
        End Sub
        
        Public Property KONTAKTFAX() As String
            Get
                Try 
                    Return CType(Me(Me.tableKORISNIK.KONTAKTFAXColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value KONTAKTFAX because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKORISNIK.KONTAKTFAXColumn) = value
            End Set
        End Property
        
        Public Function IsKONTAKTFAXNull() As Boolean
            Return Me.IsNull(Me.tableKORISNIK.KONTAKTFAXColumn)
        End Function
        
        Public Sub SetKONTAKTFAXNull()
            Me(Me.tableKORISNIK.KONTAKTFAXColumn) = Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' The setter stores any string up to 100 characters. The pattern kept in the column's
        ''' extended properties is not checked on this path.
        ''' </summary>
        Public Property EMAIL() As String
            Get
                Try 
                    Return CType(Me(Me.tableKORISNIK.EMAILColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value EMAIL because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKORISNIK.EMAILColumn) = value
            End Set
        End Property
        
        Public Function IsEMAILNull() As Boolean
            Return Me.IsNull(Me.tableKORISNIK.EMAILColumn)
        End Function
        
        Public Sub SetEMAILNull()
            Me(Me.tableKORISNIK.EMAILColumn) = Convert.DBNull
        End Sub
        
        Public Property NADLEZNAPU() As String
            Get
                Try 
                    Return CType(Me(Me.tableKORISNIK.NADLEZNAPUColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value NADLEZNAPU because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKORISNIK.NADLEZNAPUColumn) = value
            End Set
        End Property
        
        Public Function IsNADLEZNAPUNull() As Boolean
            Return Me.IsNull(Me.tableKORISNIK.NADLEZNAPUColumn)
        End Function
        
        Public Sub SetNADLEZNAPUNull()
            Me(Me.tableKORISNIK.NADLEZNAPUColumn) = Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Casting DBNull to Boolean also throws an InvalidCastException, which is wrapped as a
        ''' StrongTypingException just like the string accessors, so a fresh row must be given a
        ''' value before this is read.
        ''' </summary>
        Public Property STAZUKOEFICIJENTU() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableKORISNIK.STAZUKOEFICIJENTUColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value STAZUKOEFICIJENTU because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKORISNIK.STAZUKOEFICIJENTUColumn) = value
            End Set
        End Property
        
        Public Function IsSTAZUKOEFICIJENTUNull() As Boolean
            Return Me.IsNull(Me.tableKORISNIK.STAZUKOEFICIJENTUColumn)
        End Function
        
        Public Sub SetSTAZUKOEFICIJENTUNull()
            Me(Me.tableKORISNIK.STAZUKOEFICIJENTUColumn) = Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Rows loaded with RKP left empty are normal for this nullable column. Reading them
        ''' through this property throws, so IsRKPNull is the check to use first.
        ''' </summary>
        Public Property RKP() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableKORISNIK.RKPColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value RKP because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKORISNIK.RKPColumn) = value
            End Set
        End Property
        
        Public Function IsRKPNull() As Boolean
            Return Me.IsNull(Me.tableKORISNIK.RKPColumn)
        End Function
        
        ''' <summary>
        ''' Allowed on any row because RKP is nullable. This is the way to leave RKP empty, which
        ''' the long AddKORISNIKRow overload cannot do.
        ''' </summary>
        Public Sub SetRKPNull()
            Me(Me.tableKORISNIK.RKPColumn) = Convert.DBNull
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries the affected row and action for the four typed table events. The table creates a new
    ''' instance for each event it raises.
    ''' </summary>
    Public Class KORISNIKRowChangeEvent
        Inherits EventArgs
        
        Public eventRow As KORISNIKRow
        
        Public eventAction As DataRowAction
        
        ''' <summary>
        ''' Stores both values as given; the table always passes the row already cast from the base
        ''' event and its action unchanged.
        ''' </summary>
        Public Sub New(ByVal row As KORISNIKRow, ByVal action As DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' The same row object that is held in the table, not a copy, so changes made through it
        ''' inside a handler act on the table's data.
        ''' </summary>
        Public ReadOnly Property Row() As KORISNIKRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Tells the handler which kind of change fired the event, such as Add, Change or Delete,
        ''' as reported by the base DataTable.
        ''' </summary>
        Public ReadOnly Property Action() As DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler signature shared by all four typed events. The sender is always the table that
    ''' raised the event.
    ''' </summary>
    Public Delegate Sub KORISNIKRowChangeEventHandler(ByVal sender As Object, ByVal e As KORISNIKRowChangeEvent)
End Class
