'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
 Global.System.Serializable(), _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
 Global.System.ComponentModel.ToolboxItem(True), _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"), _
 Global.System.Xml.Serialization.XmlRootAttribute("dsProsjekPlace"), _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")> _
Partial Public Class dsProsjekPlace
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' Holds the rows of one PROSJEKPLACE table behind typed accessors: the outer DataSet owns a
    ''' PROSJEKPLACEDataTable, which builds PROSJEKPLACERow objects and raises typed
    ''' PROSJEKPLACERowChangeEvent notifications after the base row events. Normal construction runs
    ''' InitClass to build the table and its eight columns. Deserialization and XML reading rebuild
    ''' the schema from the incoming data and then call InitVars, which rebinds the cached table
    ''' field and the table's cached column fields by name. Every typed accessor reads those caches,
    ''' so any step that replaces or removes tables must be followed by InitVars, and SchemaChanged
    ''' does this on removals. The field below is the cached table, and it is Nothing whenever no
    ''' table named PROSJEKPLACE is present.
    ''' </summary>
    Private tablePROSJEKPLACE As PROSJEKPLACEDataTable

    ''' <summary>
    ''' Kept in this class rather than in the base, so Clone copies it by hand. It starts as
    ''' IncludeSchema, which makes serialized output carry the typed schema.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

    ''' <summary>
    ''' Builds the schema inside BeginInit/EndInit so the base treats the table addition as
    ''' initialization. The handlers are attached only after InitClass, so adding the PROSJEKPLACE
    ''' table during setup does not trigger SchemaChanged.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit()
    End Sub

    ''' <summary>
    ''' Passing False to the base constructor stops it from building the schema, because this
    ''' constructor does that itself in one of three ways: from a binary payload, by merging an
    ''' included schema, or by reading an excluded one. In every case the row data is loaded by
    ''' GetSerializationData afterwards.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, False)
        ' For binary payloads the base has already restored the tables, and the typed table's own
        ' serialization constructor has bound its columns, so InitVars(False) only picks up the
        ' table reference and the method returns early.
        If (Me.IsBinarySerialized(info, context) = True) Then
            Me.InitVars(False)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        ' With IncludeSchema, the schema is first parsed into a plain DataSet. The typed table is
        ' then created from it, copying only table-level settings, and the Merge with
        ' MissingSchemaAction.Add adds the columns into that typed table. InitVars has to come
        ' after Merge, because before it the column fields would be Nothing.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            ' If the schema has no PROSJEKPLACE table, nothing typed is added, and InitVars later
            ' leaves the table field as Nothing.
            If (Not (ds.Tables("PROSJEKPLACE")) Is Nothing) Then
                MyBase.Tables.Add(New PROSJEKPLACEDataTable(ds.Tables("PROSJEKPLACE")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            ' With ExcludeSchema, the schema text is read straight into this instance instead of
            ' going through a temporary DataSet.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Fills the rows from the serialized data, and it only works once the schema above is in
        ' place.
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    ''' <summary>
    ''' Returns the cached table set by InitClass or InitVars, which may be Nothing after the table
    ''' has been removed.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property PROSJEKPLACE() As PROSJEKPLACEDataTable
        Get
            Return Me.tablePROSJEKPLACE
        End Get
    End Property

    ''' <summary>
    ''' The base property is overridden so the value comes from the local field. It is shown to the
    ''' designer while the raw collections below are hidden.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.BrowsableAttribute(True), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)> _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set(ByVal value As Global.System.Data.SchemaSerializationMode)
            Me._schemaSerializationMode = value
        End Set
    End Property

    ''' <summary>
    ''' Shadowed only to hide the collection from designer serialization, because InitClass
    ''' recreates the table itself.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property

    ''' <summary>
    ''' The base DataSet calls this override to rebuild the typed schema. It does so through the
    ''' same InitClass path as the public constructor.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    ''' <summary>
    ''' The clone's cached fields are rebound to its own table and columns by name, and the mode
    ''' field is copied because it lives outside the base state.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsProsjekPlace = CType(MyBase.Clone, dsProsjekPlace)
        cln.InitVars()
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function

    ''' <summary>
    ''' Returning False keeps Tables and Relations out of designer serialization, since InitClass
    ''' builds them on construction.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Called when the set is read as XML content. With an included schema, the current contents
    ''' are cleared by Reset and then rebuilt through a temporary DataSet, a typed table copy and a
    ''' Merge, as in the deserialization constructor. Otherwise the XML is read directly into the
    ''' existing typed schema. Both paths end with InitVars so the cached table and column fields
    ''' match what was read.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset()
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("PROSJEKPLACE")) Is Nothing) Then
                MyBase.Tables.Add(New PROSJEKPLACEDataTable(ds.Tables("PROSJEKPLACE")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.ReadXml(reader)
            Me.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' Round-trips the schema through memory: it writes it with WriteXmlSchema, rewinds, and parses
    ''' it back as an XmlSchema object. Without resetting Position to 0 the reader would start at
    ''' the end of the stream and find no schema.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function

    ''' <summary>
    ''' Rebinds both the table reference and its column fields.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars()
        Me.InitVars(True)
    End Sub

    ''' <summary>
    ''' Looks the table up by name. If there is no table called PROSJEKPLACE, the cast yields
    ''' Nothing and the table's columns are not touched. Passing False skips the column rebinding
    ''' for callers whose table has already bound its own columns.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tablePROSJEKPLACE = CType(MyBase.Tables("PROSJEKPLACE"), PROSJEKPLACEDataTable)
        If (initTable = True) Then
            If (Not (Me.tablePROSJEKPLACE) Is Nothing) Then
                Me.tablePROSJEKPLACE.InitVars()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets the set-level properties that the schema functions below depend on. The Namespace set
    ''' here becomes the xs:any namespace in GetTypedDataSetSchema and the fixed namespace attribute
    ''' in GetTypedTableSchema.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub InitClass()
        Me.DataSetName = "dsProsjekPlace"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsProsjekPlace.xsd"
        Me.EnforceConstraints = True
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablePROSJEKPLACE = New PROSJEKPLACEDataTable()
        MyBase.Tables.Add(Me.tablePROSJEKPLACE)
    End Sub

    ''' <summary>
    ''' Returns False to keep the typed table property out of designer serialization, matching
    ''' ShouldSerializeTables.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializePROSJEKPLACE() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Only removals need handling: if the PROSJEKPLACE table is removed, InitVars sets the cached
    ''' field to Nothing so accessors stop pointing at a detached table. Additions are left alone.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' Describes the set to XML serialization as a sequence holding any element in the set's
    ''' namespace, and puts the full set schema into the caller's XmlSchemaSet. If that set already
    ''' has schemas for the target namespace, each one is written out and compared with this schema,
    ''' first by length and then byte by byte. When the comparison reaches the end of s1, the type
    ''' is returned without adding a second copy.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As dsProsjekPlace = New dsProsjekPlace()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    ' Only schemas of equal length go on to the byte comparison, so a length of
                    ' 500 against 498 moves straight to the next candidate.
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0

                        ' Stops at the first differing byte. For example, with two 500-byte
                        ' streams that differ at byte 120, s1.Position ends at 121, not 500, so
                        ' this candidate does not count as a match.
                        Do While ((s1.Position <> s1.Length) _
                                    AndAlso (s1.ReadByte = s2.ReadByte))


                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If

                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close()
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close()
                End If
            End Try
        End If
        ' This is reached when the namespace is new or when no existing schema passed the
        ' comparison.
        xs.Add(dsSchema)
        Return type
    End Function

    ''' <summary>
    ''' The handler signature shared by the four typed row events of the table.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Delegate Sub PROSJEKPLACERowChangeEventHandler(ByVal sender As Object, ByVal e As PROSJEKPLACERowChangeEvent)

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
     Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Partial Public Class PROSJEKPLACEDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        ''' <summary>
        ''' The eight column fields are set by InitClass on construction and by InitVars after
        ''' cloning or deserialization. The row properties read them on every access.
        ''' </summary>
        Private columnNETOPLACA As Global.System.Data.DataColumn

        Private columnDATUM As Global.System.Data.DataColumn

        Private columnIME As Global.System.Data.DataColumn

        Private columnPREZIME As Global.System.Data.DataColumn

        Private columnIDRADNIK As Global.System.Data.DataColumn

        Private columnULICA As Global.System.Data.DataColumn

        Private columnKUCNIBROJ As Global.System.Data.DataColumn

        Private columnMJESTO As Global.System.Data.DataColumn

        ''' <summary>
        ''' The name is set before InitClass so the table is already called PROSJEKPLACE when the
        ''' columns are added. That name is the one InitVars in the outer set looks up.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "PROSJEKPLACE"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Copies table-level settings from the given table but creates no columns; the later Merge
        ''' supplies those. The given table must belong to a DataSet, since each setting is copied
        ''' only when it differs from its DataSet's value, and otherwise the value is inherited from
        ''' the set this table joins.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        ''' <summary>
        ''' The base restores columns and rows from the serialized data, and InitVars then binds the
        ''' column fields to them by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property NETOPLACAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNETOPLACA
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property DATUMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDATUM
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property IMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIME
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property PREZIMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPREZIME
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property IDRADNIKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDRADNIK
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ULICAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnULICA
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property KUCNIBROJColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKUCNIBROJ
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property MJESTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMJESTO
            End Get
        End Property

        ''' <summary>
        ''' Counts all rows in the collection, including rows marked as deleted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' The cast succeeds because NewRowFromBuilder makes every row in this table a
        ''' PROSJEKPLACERow. An index outside 0 to Count - 1 fails in the Rows lookup.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As PROSJEKPLACERow
            Get
                Return CType(Me.Rows(index), PROSJEKPLACERow)
            End Get
        End Property

        ''' <summary>
        ''' Each of these events is raised by the matching On… override below, after the base event,
        ''' and only when a handler is attached.
        ''' </summary>
        Public Event PROSJEKPLACERowChanging As PROSJEKPLACERowChangeEventHandler

        Public Event PROSJEKPLACERowChanged As PROSJEKPLACERowChangeEventHandler

        Public Event PROSJEKPLACERowDeleting As PROSJEKPLACERowChangeEventHandler

        Public Event PROSJEKPLACERowDeleted As PROSJEKPLACERowChangeEventHandler

        ''' <summary>
        ''' Adds a row made by NewPROSJEKPLACERow; the base raises the change events with action
        ''' Add.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddPROSJEKPLACERow(ByVal row As PROSJEKPLACERow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Fills the row positionally through ItemArray, so the argument order must match the
        ''' column order set in InitClass. With that order, NETOPLACA goes to column 0 and MJESTO to
        ''' column 7, and reordering the columns would shift every value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddPROSJEKPLACERow(ByVal NETOPLACA As Decimal, ByVal DATUM As Date, ByVal IME As String, ByVal PREZIME As String, ByVal IDRADNIK As Integer, ByVal ULICA As String, ByVal KUCNIBROJ As String, ByVal MJESTO As String) As PROSJEKPLACERow
            Dim rowPROSJEKPLACERow As PROSJEKPLACERow = CType(Me.NewRow, PROSJEKPLACERow)
            Dim columnValuesArray() As Object = New Object() {NETOPLACA, DATUM, IME, PREZIME, IDRADNIK, ULICA, KUCNIBROJ, MJESTO}
            rowPROSJEKPLACERow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPROSJEKPLACERow)
            Return rowPROSJEKPLACERow
        End Function

        ''' <summary>
        ''' Yields the rows as plain objects, and each one can be cast to PROSJEKPLACERow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' Rebinds the column fields to the clone's own columns, so typed accessors on the clone do
        ''' not touch this table's columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PROSJEKPLACEDataTable = CType(MyBase.Clone, PROSJEKPLACEDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' The base uses this factory when it needs a new table of the same kind, so copies stay
        ''' PROSJEKPLACEDataTable instances.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PROSJEKPLACEDataTable()
        End Function

        ''' <summary>
        ''' Looks each column up by name. A missing column leaves its field as Nothing, and row
        ''' properties for that column then fail when used.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnNETOPLACA = MyBase.Columns("NETOPLACA")
            Me.columnDATUM = MyBase.Columns("DATUM")
            Me.columnIME = MyBase.Columns("IME")
            Me.columnPREZIME = MyBase.Columns("PREZIME")
            Me.columnIDRADNIK = MyBase.Columns("IDRADNIK")
            Me.columnULICA = MyBase.Columns("ULICA")
            Me.columnKUCNIBROJ = MyBase.Columns("KUCNIBROJ")
            Me.columnMJESTO = MyBase.Columns("MJESTO")
        End Sub

        ''' <summary>
        ''' Every column is a plain element column with no expression and default settings, so all
        ''' eight accept DBNull. The add order here fixes the ItemArray positions used by
        ''' AddPROSJEKPLACERow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnNETOPLACA = New Global.System.Data.DataColumn("NETOPLACA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNETOPLACA)
            Me.columnDATUM = New Global.System.Data.DataColumn("DATUM", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATUM)
            Me.columnIME = New Global.System.Data.DataColumn("IME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIME)
            Me.columnPREZIME = New Global.System.Data.DataColumn("PREZIME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPREZIME)
            Me.columnIDRADNIK = New Global.System.Data.DataColumn("IDRADNIK", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDRADNIK)
            Me.columnULICA = New Global.System.Data.DataColumn("ULICA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnULICA)
            Me.columnKUCNIBROJ = New Global.System.Data.DataColumn("KUCNIBROJ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKUCNIBROJ)
            Me.columnMJESTO = New Global.System.Data.DataColumn("MJESTO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMJESTO)
        End Sub

        ''' <summary>
        ''' Returns a detached row that holds data only after AddPROSJEKPLACERow adds it to the
        ''' table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewPROSJEKPLACERow() As PROSJEKPLACERow
            Return CType(Me.NewRow, PROSJEKPLACERow)
        End Function

        ''' <summary>
        ''' This override makes NewRow, and the base code that uses it, produce PROSJEKPLACERow
        ''' objects, which the casts in Item and NewPROSJEKPLACERow rely on.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PROSJEKPLACERow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PROSJEKPLACERow)
        End Function

        ''' <summary>
        ''' Each of the four overrides lets the base handling run first, then wraps the row and
        ''' action in a typed argument. The hidden event field is Nothing when nobody has
        ''' subscribed, so no argument is built in that case.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.PROSJEKPLACERowChangedEvent) Is Nothing) Then
                RaiseEvent PROSJEKPLACERowChanged(Me, New PROSJEKPLACERowChangeEvent(CType(e.Row, PROSJEKPLACERow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.PROSJEKPLACERowChangingEvent) Is Nothing) Then
                RaiseEvent PROSJEKPLACERowChanging(Me, New PROSJEKPLACERowChangeEvent(CType(e.Row, PROSJEKPLACERow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.PROSJEKPLACERowDeletedEvent) Is Nothing) Then
                RaiseEvent PROSJEKPLACERowDeleted(Me, New PROSJEKPLACERowChangeEvent(CType(e.Row, PROSJEKPLACERow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.PROSJEKPLACERowDeletingEvent) Is Nothing) Then
                RaiseEvent PROSJEKPLACERowDeleting(Me, New PROSJEKPLACERowChangeEvent(CType(e.Row, PROSJEKPLACERow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Removes the row from the collection outright, unlike Delete, which only marks it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemovePROSJEKPLACERow(ByVal row As PROSJEKPLACERow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Describes the table to XML serialization as any number of XML Schema elements followed
        ''' by one diffgram element. Fixed attributes record the set's namespace and the table type
        ''' name, and Decimal.MaxValue as MaxOccurs means unbounded. The set schema is added to the
        ''' caller's XmlSchemaSet with the same length and byte comparison as GetTypedDataSetSchema,
        ''' so a matching schema is not added twice.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsProsjekPlace = New dsProsjekPlace()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "PROSJEKPLACEDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Candidates of a different length are skipped without reading any bytes.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            ' Advances both streams together until the first differing byte or the
                            ' end of s1. The check below treats reaching the end of s1 as a match.
                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            ' This is reached when no existing schema in the namespace passed the comparison.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Partial Public Class PROSJEKPLACERow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Cached in the constructor so each property reads columns from the owning typed table
        ''' without casting Me.Table again.
        ''' </summary>
        Private tablePROSJEKPLACE As PROSJEKPLACEDataTable

        ''' <summary>
        ''' Only the table creates rows, through NewRowFromBuilder, so the cast to
        ''' PROSJEKPLACEDataTable always matches the owning table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePROSJEKPLACE = CType(Me.Table, PROSJEKPLACEDataTable)
        End Sub

        ''' <summary>
        ''' Getters in this class convert the stored value to the column type. A DBNull value makes
        ''' the conversion throw InvalidCastException, which is rethrown as StrongTypingException,
        ''' so callers should check IsNETOPLACANull, or the matching Is…Null, before reading.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property NETOPLACA() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablePROSJEKPLACE.NETOPLACAColumn), Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NETOPLACA' in table 'PROSJEKPLACE' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablePROSJEKPLACE.NETOPLACAColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property DATUM() As Date
            Get
                Try
                    Return CType(Me(Me.tablePROSJEKPLACE.DATUMColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DATUM' in table 'PROSJEKPLACE' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tablePROSJEKPLACE.DATUMColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Reading IME on a DBNull value throws, in the same way as the numeric properties; an
        ''' empty string is a value, not a null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property IME() As String
            Get
                Try
                    Return CType(Me(Me.tablePROSJEKPLACE.IMEColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IME' in table 'PROSJEKPLACE' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePROSJEKPLACE.IMEColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property PREZIME() As String
            Get
                Try
                    Return CType(Me(Me.tablePROSJEKPLACE.PREZIMEColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PREZIME' in table 'PROSJEKPLACE' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePROSJEKPLACE.PREZIMEColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' A row created by AddPROSJEKPLACERow always has a value here because the parameter is
        ''' Integer, but a row from NewPROSJEKPLACERow starts as DBNull until the property is set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property IDRADNIK() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePROSJEKPLACE.IDRADNIKColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IDRADNIK' in table 'PROSJEKPLACE' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablePROSJEKPLACE.IDRADNIKColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ULICA() As String
            Get
                Try
                    Return CType(Me(Me.tablePROSJEKPLACE.ULICAColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ULICA' in table 'PROSJEKPLACE' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePROSJEKPLACE.ULICAColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property KUCNIBROJ() As String
            Get
                Try
                    Return CType(Me(Me.tablePROSJEKPLACE.KUCNIBROJColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KUCNIBROJ' in table 'PROSJEKPLACE' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePROSJEKPLACE.KUCNIBROJColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property MJESTO() As String
            Get
                Try
                    Return CType(Me(Me.tablePROSJEKPLACE.MJESTOColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MJESTO' in table 'PROSJEKPLACE' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePROSJEKPLACE.MJESTOColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Pairs with the NETOPLACA getter so callers can test for DBNull without catching
        ''' StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsNETOPLACANull() As Boolean
            Return Me.IsNull(Me.tablePROSJEKPLACE.NETOPLACAColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull rather than zero, so IsNETOPLACANull turns True and the getter throws
        ''' afterwards.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetNETOPLACANull()
            Me(Me.tablePROSJEKPLACE.NETOPLACAColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDATUMNull() As Boolean
            Return Me.IsNull(Me.tablePROSJEKPLACE.DATUMColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDATUMNull()
            Me(Me.tablePROSJEKPLACE.DATUMColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsIMENull() As Boolean
            Return Me.IsNull(Me.tablePROSJEKPLACE.IMEColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetIMENull()
            Me(Me.tablePROSJEKPLACE.IMEColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPREZIMENull() As Boolean
            Return Me.IsNull(Me.tablePROSJEKPLACE.PREZIMEColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPREZIMENull()
            Me(Me.tablePROSJEKPLACE.PREZIMEColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsIDRADNIKNull() As Boolean
            Return Me.IsNull(Me.tablePROSJEKPLACE.IDRADNIKColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetIDRADNIKNull()
            Me(Me.tablePROSJEKPLACE.IDRADNIKColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsULICANull() As Boolean
            Return Me.IsNull(Me.tablePROSJEKPLACE.ULICAColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetULICANull()
            Me(Me.tablePROSJEKPLACE.ULICAColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsKUCNIBROJNull() As Boolean
            Return Me.IsNull(Me.tablePROSJEKPLACE.KUCNIBROJColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetKUCNIBROJNull()
            Me(Me.tablePROSJEKPLACE.KUCNIBROJColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' The Is…Null and Set…Null pairs above all follow one pattern, one pair per column, and
        ''' each checks or writes DBNull through the cached column field.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsMJESTONull() As Boolean
            Return Me.IsNull(Me.tablePROSJEKPLACE.MJESTOColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetMJESTONull()
            Me(Me.tablePROSJEKPLACE.MJESTOColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class PROSJEKPLACERowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' Holds the row and action given to the constructor. Neither can change afterwards,
        ''' because the class exposes both only through read-only properties.
        ''' </summary>
        Private eventRow As PROSJEKPLACERow

        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Built by the table's On… overrides from the base event's row, cast to the typed row, and
        ''' the base event's action.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As PROSJEKPLACERow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As PROSJEKPLACERow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' Carries the base DataRowAction unchanged, for example Add when AddPROSJEKPLACERow
        ''' inserts a row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
