' Strongly typed ADO.NET data set holding one table, IRASPRANCA, of 20 columns: an Int32 primary
' key IDIRASPRANCA, ten more required ID or description columns, and nine nullable NAZIV columns
' that sit beside the IDs they name. The outer class owns the table. The nested table class builds
' its columns in InitClass and caches them in public fields. The nested row class reads and writes
' every value through those cached fields, so after any path that rebuilds the schema (XML read,
' binary deserialization, Clone), InitVars must run before rows are touched. The parameterless
' constructors build the schema in code. The XML and binary paths instead add an empty typed table
' shell and let Merge bring in columns and rows. Base row events are re-raised as typed events
' carrying IRASPRANCARow arguments.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports System.Xml


''' <summary>
''' Serializable marks the type for binary formatters, which rebuild it through the protected
''' constructor taking SerializationInfo; the Designer attribute names a design-time type by string,
''' and nothing in this class consults it.
''' </summary>
<System.Serializable(), _
   System.ComponentModel.Designer("Vallevan.Designer.BCDesigner, DKDesigner")> Public Class IRASPRANCADataSet
  Inherits DataSet
  ''' <summary>
  ''' Cached reference to the typed table, returned as is by the IRASPRANCA property. InitClass
  ''' fills it on construction. InitVars reassigns it after XML reads, deserialization and Clone,
  ''' and leaves it Nothing when the rebuilt Tables collection has no table named IRASPRANCA, so
  ''' callers of the property must allow for Nothing on those paths.
  ''' </summary>
  Public tableIRASPRANCA As IRASPRANCADataTable
  ''' <summary>
  ''' Content visibility tells designer code serialization to look inside the table rather than
  ''' store a reference, but ShouldSerializeIRASPRANCA below returns False, so the property is still
  ''' left out.
  ''' </summary>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Content)> Public ReadOnly Property IRASPRANCA() As IRASPRANCADataTable
    Get
      Return Me.tableIRASPRANCA
    End Get
  End Property'IRASPRANCA
#Region "Constructors "
  ''' <summary>
  ''' Code-built path: the base constructor gives an empty DataSet, and InitClass then adds the
  ''' IRASPRANCA table with its full column set, key and metadata, so a new instance is ready for
  ''' rows at once.
  ''' </summary>
  Public Sub New()
    MyBase.New()
    InitClass()
  End Sub 'New

#End Region

#Region "Reader Support"
  ''' <summary>
  ''' Supplies the schema for XML serialization by writing this data set's current schema to a
  ''' memory stream and parsing it back as an XmlSchema object, so the result reflects whatever
  ''' columns the table holds now, including ones added by Merge.
  ''' </summary>
  Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema
    Dim ms As IO.MemoryStream = New IO.MemoryStream()
    ' Passing Nothing as the encoding lets XmlTextWriter use its UTF-8 default.
    MyBase.WriteXmlSchema(New XmlTextWriter(ms, Nothing))
    ' Rewind before reading: after the write, the stream sits at its end, and a reader starting
    ' there would find no document to parse.
    ms.Position = 0
    Return Xml.Schema.XmlSchema.Read(New XmlTextReader(ms), Nothing)
  End Function'GetSchemaSerializable()

  ''' <summary>
  ''' Loads this data set from XML during XML deserialization. The XML is first read into a
  ''' throwaway plain DataSet and only then moved into this instance, so that the typed table class,
  ''' not a plain DataTable, ends up holding the rows.
  ''' </summary>
  Protected Overrides Sub ReadXmlSerializable(ByVal reader As XmlReader)
    ' Reset removes the tables and relations first, so the code-built table from the constructor
    ' does not collide with the table added below; the tableIRASPRANCA field still points at the
    ' discarded table until InitVars runs at the end.
    MyBase.Reset()

    Dim ds As DataSet = New DataSet

    ' ReadXml uses an inline schema when the XML carries one and infers one from the elements
    ' otherwise, so the column types in ds come from the incoming document, not from InitClass.
    ds.ReadXml(reader)
    ' Is and = share one precedence level and evaluate left to right, so this reads as (lookup Is
    ' Nothing) = False, a not-Nothing test; the table name used here must match the name passed to
    ' the table's base constructor.
    If ds.Tables("IRASPRANCA") Is Nothing = False Then
      ' Adds an empty typed shell built by the copy constructor, which copies only table-level
      ' settings and no columns. Because Merge matches tables by name, the later Merge fills this
      ' shell instead of creating a plain DataTable, which keeps the casts to IRASPRANCADataTable
      ' and IRASPRANCARow elsewhere valid.
      Me.Tables.Add(New IRASPRANCADataTable(ds.Tables("IRASPRANCA")))
    End If

    ' Data set-level settings are copied before Merge, so the merged table, which follows its data
    ' set's CaseSensitive and Locale unless the copy constructor set them, takes the incoming
    ' values.
    Me.DataSetName = ds.DataSetName
    Me.Prefix = ds.Prefix
    Me.Namespace = ds.Namespace
    Me.Locale = ds.Locale
    Me.CaseSensitive = ds.CaseSensitive
    ' EnforceConstraints is taken from the incoming set as well; if it arrives False, constraint
    ' checking stays off after the load until a caller turns it back on.
    Me.EnforceConstraints = ds.EnforceConstraints
    ' preserveChanges False lets incoming values overwrite existing ones, and
    ' MissingSchemaAction.Add creates every column the shell lacks, which here is all of them,
    ' before the rows are copied in.
    Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
    ' Rebinds the table field and, through the table's own InitVars, every cached column field by
    ' name; without it, the typed property would keep the table dropped by Reset, and the new
    ' table's column fields would stay Nothing, breaking every typed row accessor.
    Me.InitVars()
  End Sub 'ReadXmlSerializable
#End Region

#Region "Deserialization"
  ''' <summary>
  ''' Binary deserialization constructor. It names no base constructor, so the base parameterless
  ''' one runs first; the schema is then rebuilt from the XmlSchema entry, or from code when that
  ''' entry holds Nothing, and the row data is loaded last.
  ''' </summary>
  Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
    ' GetValue throws SerializationException when no XmlSchema entry exists, so the Else branch
    ' below runs only when the entry is present but holds Nothing.
    Dim strSchema As String = CStr(info.GetValue("XmlSchema", GetType(System.String)))
    If strSchema Is Nothing = False Then
      Dim ds As DataSet = New DataSet
      ' ReadXmlSchema loads structure only, so ds holds tables and columns but no rows; the rows
      ' come later from GetSerializationData.
      ds.ReadXmlSchema(New XmlTextReader(New System.IO.StringReader(strSchema)))

      If ds.Tables("IRASPRANCA") Is Nothing = False Then
        ' Same typed-shell step as in ReadXmlSerializable, so the Merge below lands in the typed
        ' table rather than a plain one.
        Me.Tables.Add(New IRASPRANCADataTable(ds.Tables("IRASPRANCA")))
      End If

      Me.DataSetName = ds.DataSetName
      Me.Prefix = ds.Prefix
      Me.Namespace = ds.Namespace
      Me.Locale = ds.Locale
      Me.CaseSensitive = ds.CaseSensitive
      Me.EnforceConstraints = ds.EnforceConstraints
      ' This Merge carries schema only, since ds has no rows; MissingSchemaAction.Add creates the
      ' columns on the empty shell.
      Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
      Me.InitVars()
    Else
      ' With no stored schema, the table is built from code instead, giving the same columns, key
      ' and metadata as the parameterless constructor.
      Me.InitClass()
    End If
    ' Must follow both schema branches, because the serialized rows it reads are placed into the
    ' tables built above.
    Me.GetSerializationData(info, context)
  End Sub 'New
#End Region

  ''' <summary>
  ''' Builds the schema in code: it sets the data set name and XML namespace, creates the typed
  ''' table, stores it in the field and adds it to Tables. Call it once per instance: a second call
  ''' would try to add another table named IRASPRANCA, which the table collection rejects, and would
  ''' repeat extended-property keys, which the property collection also rejects.
  ''' </summary>
  Private Sub InitClass()
    ' DataSetName becomes the root element name when the set is written as XML; the XML and binary
    ' paths overwrite it with the incoming name.
    Me.DataSetName = "IRASPRANCADataSet"
    ' XML namespace for output and schema; the copy constructor compares each source table's
    ' namespace against its own data set's to decide whether to override it.
    Me.Namespace = "http://www.tempuri.org/IRASPRANCA"

    ' The field is set before the table is added, so the IRASPRANCA property and Tables hold the
    ' same instance from the start.
    Me.tableIRASPRANCA = New IRASPRANCADataTable
    Me.Tables.Add(tableIRASPRANCA)

    ' These extended properties are string metadata for the ValleVan tooling. Nothing in this
    ' class reads them.
    Me.ExtendedProperties.Add("DataAdapterName", "IRASPRANCADataAdapter")
    Me.ExtendedProperties.Add("Vallevan.PermissionBaseId", "1008")
    Me.ExtendedProperties.Add("DataSetName", "IRASPRANCADataSet")
    Me.ExtendedProperties.Add("DataAdapterInterfaceName", "IIRASPRANCADataAdapter")
    Me.ExtendedProperties.Add("ObjectName", "IRASPRANCA")
    Me.ExtendedProperties.Add("ObjectDescription", "Predlosci prijenosa iz Fakturiranja u knjigu IRA, GK i SK")
    Me.ExtendedProperties.Add("ObjectType", "BusinessComponent")
    Me.ExtendedProperties.Add("ObjectPath", "\BusinessComponents")
    Me.ExtendedProperties.Add("NameSpace", "NorveLio")
    Me.ExtendedProperties.Add("DataChangeFrequency", "PrettyOften")
    Me.ExtendedProperties.Add("CachePriority", "Medium")

  End Sub 'InitClass

  ''' <summary>
  ''' Returns a schema-only copy typed as IRASPRANCADataSet. The base clone yields an instance of
  ''' this derived type, and InitVars then binds the clone's table field and column fields to the
  ''' table in the clone's own collection, so the typed property of the copy returns the copy's
  ''' table.
  ''' </summary>
  Public Overrides Function Clone() As DataSet
    Dim dsIRASPRANCADataSet As IRASPRANCADataSet
    ' The cast holds because the base clone creates an object of the same runtime type as Me.
    dsIRASPRANCADataSet = CType(MyBase.Clone, IRASPRANCADataSet)
    dsIRASPRANCADataSet.InitVars()
    Return dsIRASPRANCADataSet
  End Function 'Clone
  ''' <summary>
  ''' Rebinds the typed field to the table now named IRASPRANCA in Tables and asks that table to
  ''' rebind its column fields. The XML, binary and Clone paths call it after the schema changes;
  ''' when no such table exists, the lookup yields Nothing, the column step is skipped and the field
  ''' stays Nothing.
  ''' </summary>
  Friend Sub InitVars()
    ' The cast assumes the table under this name is the typed class; the XML and binary paths
    ' ensure that by adding the typed shell before merging.
    tableIRASPRANCA = CType(Me.Tables("IRASPRANCA"), IRASPRANCADataTable)
    If Not (tableIRASPRANCA Is Nothing) Then
      tableIRASPRANCA.InitVars()
    End If
  End Sub 'InitVars

  ''' <summary>
  ''' False keeps designer code serialization from writing out the Tables collection; the schema is
  ''' rebuilt by InitClass instead.
  ''' </summary>
  Protected Overrides Function ShouldSerializeTables() As Boolean
    Return False
  End Function 'ShouldSerializeTables
  ''' <summary>
  ''' Same for Relations, of which InitClass defines none.
  ''' </summary>
  Protected Overrides Function ShouldSerializeRelations() As Boolean
    Return False
  End Function 'ShouldSerializeRelations
  ''' <summary>
  ''' Matched to the IRASPRANCA property by the ShouldSerialize naming convention; False keeps the
  ''' designer from persisting that table separately.
  ''' </summary>
  Private Function ShouldSerializeIRASPRANCA() As Boolean
    Return False
  End Function 'ShouldSerializeIRASPRANCA

  ''' <summary>
  ''' Typed DataTable for IRASPRANCA. Columns are built once in InitClass and cached in public
  ''' fields that InitVars refreshes by name. Rows are produced as IRASPRANCARow through
  ''' NewRowFromBuilder, and the base row events are re-raised as typed events. Implementing
  ''' IEnumerable lets For Each run directly over the rows.
  ''' </summary>
  <System.Serializable()> Public Class IRASPRANCADataTable
    Inherits DataTable
    Implements System.Collections.IEnumerable
    ''' <summary>
    ''' Cached column objects, one per column, set by InitClass and re-resolved by InitVars; a field
    ''' is Nothing when the current schema has no column of that name, and row accessors using it
    ''' then fail.
    ''' </summary>
    Public columnIDIRASPRANCA As DataColumn
    Public columnOPISIRASPRANCA As DataColumn
    Public columnIDKONTAPDVIDKONTO As DataColumn
    Public columnIDKONTAPDVNAZIVKONTO As DataColumn
    Public columnSTRANAPDVIDSTRANA As DataColumn
    Public columnSTRANAPDVNAZIVSTRANE As DataColumn
    Public columnIDKONTAPOTRAZIVANJAIDKONTO As DataColumn
    Public columnIDKONTAPOTRAZIVANJANAZIVKONTO As DataColumn
    Public columnSTRANAPOTRAZIVANJEIDSTRANA As DataColumn
    Public columnSTRANAPOTRAZIVANJENAZIVSTRANE As DataColumn
    Public columnIDKONTAPRIHODAIDKONTO As DataColumn
    Public columnIDKONTAPRIHODANAZIVKONTO As DataColumn
    Public columnSTRANAPRIHODIDSTRANA As DataColumn
    Public columnSTRANAPRIHODNAZIVSTRANE As DataColumn
    Public columnIDORGJED As DataColumn
    Public columnNAZIVORGJED As DataColumn
    Public columnIDMJESTOTROSKA As DataColumn
    Public columnNAZIVMJESTOTROSKA As DataColumn
    Public columnIDTIPIRA As DataColumn
    Public columnNAZIVTIPIRA As DataColumn
    ''' <summary>
    ''' Code-built table: the name passed to the base constructor is the one every string lookup of
    ''' IRASPRANCA relies on, and InitClass adds all columns, the key and the metadata.
    ''' </summary>
    Friend Sub New()
      MyBase.New("IRASPRANCA")
      Me.InitClass()
    End Sub 'New
    ''' <summary>
    ''' Binary deserialization of the table alone: the base constructor restores columns and rows
    ''' from the stream, so InitClass is not called, since it would add the columns a second time;
    ''' InitVars only binds the fields to the restored columns.
    ''' </summary>
    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
      Me.InitVars()
    End Sub 'New
    ''' <summary>
    ''' Copy constructor that makes an empty typed shell from a table read from XML. It takes the
    ''' source's name and table-level settings but no columns, constraints or rows, which arrive
    ''' later through Merge; the source table must belong to a DataSet, since its DataSet is read
    ''' below.
    ''' </summary>
    Friend Sub New(ByVal table As DataTable)
      MyBase.New(table.TableName)
      ' CaseSensitive, Locale and Namespace are set only where the source table differed from its
      ' data set; otherwise this table keeps following whatever data set it joins. Example: a
      ' case-sensitive source inside a case-insensitive set gives the shell CaseSensitive True,
      ' while a source that matched its set leaves the setting untouched here.
      If table.CaseSensitive <> table.DataSet.CaseSensitive Then
        Me.CaseSensitive = table.CaseSensitive
      End If
      ' Locales are compared by their ToString names, so two CultureInfo objects for the same
      ' culture count as equal.
      If table.Locale.ToString <> table.DataSet.Locale.ToString Then
        Me.Locale = table.Locale
      End If
      If table.Namespace <> table.DataSet.Namespace Then
        Me.Namespace = table.Namespace
      End If
      ' Prefix, MinimumCapacity and DisplayExpression are copied unconditionally.
      Me.Prefix = table.Prefix
      Me.MinimumCapacity = table.MinimumCapacity
      Me.DisplayExpression = table.DisplayExpression
    End Sub 'New
    ''' <summary>
    ''' Number of entries in Rows, which includes rows marked Deleted that have not yet been
    ''' accepted, so it can exceed the number of rows whose values can be read.
    ''' </summary>
    Public ReadOnly Property Count() As Integer
      Get
        Return Me.Rows.Count
      End Get
    End Property

    ''' <summary>
    ''' Like the other column properties below, returns the cached field as is, so it is Nothing
    ''' until InitClass or InitVars has bound it.
    ''' </summary>
    Public ReadOnly Property IDIRASPRANCAColumn() As DataColumn
      Get
        Return Me.columnIDIRASPRANCA
      End Get
    End Property

    Public ReadOnly Property OPISIRASPRANCAColumn() As DataColumn
      Get
        Return Me.columnOPISIRASPRANCA
      End Get
    End Property

    Public ReadOnly Property IDKONTAPDVIDKONTOColumn() As DataColumn
      Get
        Return Me.columnIDKONTAPDVIDKONTO
      End Get
    End Property

    Public ReadOnly Property IDKONTAPDVNAZIVKONTOColumn() As DataColumn
      Get
        Return Me.columnIDKONTAPDVNAZIVKONTO
      End Get
    End Property

    Public ReadOnly Property STRANAPDVIDSTRANAColumn() As DataColumn
      Get
        Return Me.columnSTRANAPDVIDSTRANA
      End Get
    End Property

    Public ReadOnly Property STRANAPDVNAZIVSTRANEColumn() As DataColumn
      Get
        Return Me.columnSTRANAPDVNAZIVSTRANE
      End Get
    End Property

    Public ReadOnly Property IDKONTAPOTRAZIVANJAIDKONTOColumn() As DataColumn
      Get
        Return Me.columnIDKONTAPOTRAZIVANJAIDKONTO
      End Get
    End Property

    Public ReadOnly Property IDKONTAPOTRAZIVANJANAZIVKONTOColumn() As DataColumn
      Get
        Return Me.columnIDKONTAPOTRAZIVANJANAZIVKONTO
      End Get
    End Property

    Public ReadOnly Property STRANAPOTRAZIVANJEIDSTRANAColumn() As DataColumn
      Get
        Return Me.columnSTRANAPOTRAZIVANJEIDSTRANA
      End Get
    End Property

    Public ReadOnly Property STRANAPOTRAZIVANJENAZIVSTRANEColumn() As DataColumn
      Get
        Return Me.columnSTRANAPOTRAZIVANJENAZIVSTRANE
      End Get
    End Property

    Public ReadOnly Property IDKONTAPRIHODAIDKONTOColumn() As DataColumn
      Get
        Return Me.columnIDKONTAPRIHODAIDKONTO
      End Get
    End Property

    Public ReadOnly Property IDKONTAPRIHODANAZIVKONTOColumn() As DataColumn
      Get
        Return Me.columnIDKONTAPRIHODANAZIVKONTO
      End Get
    End Property

    Public ReadOnly Property STRANAPRIHODIDSTRANAColumn() As DataColumn
      Get
        Return Me.columnSTRANAPRIHODIDSTRANA
      End Get
    End Property

    Public ReadOnly Property STRANAPRIHODNAZIVSTRANEColumn() As DataColumn
      Get
        Return Me.columnSTRANAPRIHODNAZIVSTRANE
      End Get
    End Property

    Public ReadOnly Property IDORGJEDColumn() As DataColumn
      Get
        Return Me.columnIDORGJED
      End Get
    End Property

    Public ReadOnly Property NAZIVORGJEDColumn() As DataColumn
      Get
        Return Me.columnNAZIVORGJED
      End Get
    End Property

    Public ReadOnly Property IDMJESTOTROSKAColumn() As DataColumn
      Get
        Return Me.columnIDMJESTOTROSKA
      End Get
    End Property

    Public ReadOnly Property NAZIVMJESTOTROSKAColumn() As DataColumn
      Get
        Return Me.columnNAZIVMJESTOTROSKA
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

    ''' <summary>
    ''' Default property: indexes Rows by position and casts to the typed row. The cast holds
    ''' because NewRowFromBuilder makes this table's rows IRASPRANCARow instances, and an index
    ''' outside 0 to Count - 1 throws from Rows.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal index As Integer) As IRASPRANCARow
      Get
        Return CType(Me.Rows(index), IRASPRANCARow)
      End Get
    End Property

    ''' <summary>
    ''' Typed counterparts of the base row events, raised from the On overrides below after the base
    ''' events have fired.
    ''' </summary>
    Public Event IRASPRANCARowChanged As IRASPRANCARowChangeEventHandler
    Public Event IRASPRANCARowChanging As IRASPRANCARowChangeEventHandler
    Public Event IRASPRANCARowDeleted As IRASPRANCARowChangeEventHandler
    Public Event IRASPRANCARowDeleting As IRASPRANCARowChangeEventHandler
    ''' <summary>
    ''' Adds a row made by NewIRASPRANCARow; Rows.Add rejects a row that belongs to another table or
    ''' is already in this one, and it checks the key and null rules as the row goes in.
    ''' </summary>
    Public Overloads Sub AddIRASPRANCARow(ByVal row As IRASPRANCARow)
      Me.Rows.Add(row)
    End Sub 'AddIRASPRANCARow
    ''' <summary>
    ''' Builds a row from the eleven required values, in column order, and adds it. The nine NAZIV
    ''' columns stay DBNull, so their getters throw until a caller fills them. Example: calling it
    ''' with 7 as the first argument when a row with IDIRASPRANCA 7 already exists fails the primary
    ''' key check, and the new row is not added.
    ''' </summary>
    Public Overloads Function AddIRASPRANCARow(ByVal iDIRASPRANCA As Integer, ByVal oPISIRASPRANCA As String, ByVal iDKONTAPDVIDKONTO As String, ByVal sTRANAPDVIDSTRANA As Integer, ByVal iDKONTAPOTRAZIVANJAIDKONTO As String, ByVal sTRANAPOTRAZIVANJEIDSTRANA As Integer, ByVal iDKONTAPRIHODAIDKONTO As String, ByVal sTRANAPRIHODIDSTRANA As Integer, ByVal iDORGJED As Integer, ByVal iDMJESTOTROSKA As Integer, ByVal iDTIPIRA As Integer) As IRASPRANCARow
      ' NewRow goes through NewRowFromBuilder, so the cast holds; every column starts as DBNull
      ' from its DefaultValue.
      Dim rowIRASPRANCARow As IRASPRANCARow = CType(Me.NewRow, IRASPRANCARow)
      ' Values are assigned by column name rather than through the cached fields, so this method
      ' does not depend on InitVars having bound them.
      rowIRASPRANCARow("IDIRASPRANCA") = iDIRASPRANCA
      rowIRASPRANCARow("OPISIRASPRANCA") = oPISIRASPRANCA
      ' A string longer than the column's MaxLength is refused on assignment: a 15-character value
      ' here exceeds the limit of 14 and throws before the row is added.
      rowIRASPRANCARow("IDKONTAPDVIDKONTO") = iDKONTAPDVIDKONTO
      rowIRASPRANCARow("STRANAPDVIDSTRANA") = sTRANAPDVIDSTRANA
      rowIRASPRANCARow("IDKONTAPOTRAZIVANJAIDKONTO") = iDKONTAPOTRAZIVANJAIDKONTO
      rowIRASPRANCARow("STRANAPOTRAZIVANJEIDSTRANA") = sTRANAPOTRAZIVANJEIDSTRANA
      rowIRASPRANCARow("IDKONTAPRIHODAIDKONTO") = iDKONTAPRIHODAIDKONTO
      rowIRASPRANCARow("STRANAPRIHODIDSTRANA") = sTRANAPRIHODIDSTRANA
      rowIRASPRANCARow("IDORGJED") = iDORGJED
      rowIRASPRANCARow("IDMJESTOTROSKA") = iDMJESTOTROSKA
      rowIRASPRANCARow("IDTIPIRA") = iDTIPIRA
      ' With constraints enforced, a duplicate IDIRASPRANCA throws ConstraintException here, and
      ' the row stays detached.
      Me.Rows.Add(rowIRASPRANCARow)
      Return rowIRASPRANCARow
    End Function 'AddIRASPRANCARow

    ''' <summary>
    ''' Looks up a row by primary key through Rows.Find, which depends on the PrimaryKey set in
    ''' InitClass, and returns Nothing when no row has that key.
    ''' </summary>
    Public Function FindByIDIRASPRANCA(ByVal iDIRASPRANCA As Int32) As IRASPRANCARow
      Return CType(Me.Rows.Find(New Object() {iDIRASPRANCA}), IRASPRANCARow)
    End Function 'FindByIDIRASPRANCA
    ''' <summary>
    ''' Enumerates Rows directly, so deleted rows that have not been accepted are included, and
    ''' reading a field of one of them throws DeletedRowInaccessibleException; check RowState when
    ''' that matters.
    ''' </summary>
    Public Overloads Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
      Return Me.Rows.GetEnumerator()
    End Function 'GetEnumerator

    ''' <summary>
    ''' Schema-only copy typed as IRASPRANCADataTable; InitVars makes the clone's typed accessors
    ''' resolve against the clone's own columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
      Dim cln As IRASPRANCADataTable
      cln = CType(MyBase.Clone, IRASPRANCADataTable)
      cln.InitVars()
      Return cln
    End Function 'Clone

    ''' <summary>
    ''' Re-resolves every column field by name from Columns. A missing name yields Nothing rather
    ''' than an exception, so a partial schema binds without complaint, and the gap shows only when
    ''' a row accessor for that column is used.
    ''' </summary>
    Friend Sub InitVars()
      columnIDIRASPRANCA = Me.Columns("IDIRASPRANCA")
      columnOPISIRASPRANCA = Me.Columns("OPISIRASPRANCA")
      columnIDKONTAPDVIDKONTO = Me.Columns("IDKONTAPDVIDKONTO")
      columnIDKONTAPDVNAZIVKONTO = Me.Columns("IDKONTAPDVNAZIVKONTO")
      columnSTRANAPDVIDSTRANA = Me.Columns("STRANAPDVIDSTRANA")
      columnSTRANAPDVNAZIVSTRANE = Me.Columns("STRANAPDVNAZIVSTRANE")
      columnIDKONTAPOTRAZIVANJAIDKONTO = Me.Columns("IDKONTAPOTRAZIVANJAIDKONTO")
      columnIDKONTAPOTRAZIVANJANAZIVKONTO = Me.Columns("IDKONTAPOTRAZIVANJANAZIVKONTO")
      columnSTRANAPOTRAZIVANJEIDSTRANA = Me.Columns("STRANAPOTRAZIVANJEIDSTRANA")
      columnSTRANAPOTRAZIVANJENAZIVSTRANE = Me.Columns("STRANAPOTRAZIVANJENAZIVSTRANE")
      columnIDKONTAPRIHODAIDKONTO = Me.Columns("IDKONTAPRIHODAIDKONTO")
      columnIDKONTAPRIHODANAZIVKONTO = Me.Columns("IDKONTAPRIHODANAZIVKONTO")
      columnSTRANAPRIHODIDSTRANA = Me.Columns("STRANAPRIHODIDSTRANA")
      columnSTRANAPRIHODNAZIVSTRANE = Me.Columns("STRANAPRIHODNAZIVSTRANE")
      columnIDORGJED = Me.Columns("IDORGJED")
      columnNAZIVORGJED = Me.Columns("NAZIVORGJED")
      columnIDMJESTOTROSKA = Me.Columns("IDMJESTOTROSKA")
      columnNAZIVMJESTOTROSKA = Me.Columns("NAZIVMJESTOTROSKA")
      columnIDTIPIRA = Me.Columns("IDTIPIRA")
      columnNAZIVTIPIRA = Me.Columns("NAZIVTIPIRA")
    End Sub 'InitVars

    ''' <summary>
    ''' Builds all 20 columns in order with their captions, null rules, maximum lengths and extended
    ''' metadata, then sets the primary key and table metadata. Here it is called only from the
    ''' parameterless constructor; calling it on a table that already has these columns would throw
    ''' on the first duplicate column name.
    ''' </summary>
    Public Sub InitClass()
      'Properties for table IRASPRANCA
      Me.columnIDIRASPRANCA = New DataColumn("IDIRASPRANCA", GetType(System.Int32), "", System.Data.MappingType.Element)
      ' AllowDBNull False on the key, together with the DBNull default below, means a row must
      ' receive an explicit IDIRASPRANCA before it can be added; NewRow alone leaves it null.
      Me.columnIDIRASPRANCA.AllowDBNull = False
      Me.columnIDIRASPRANCA.Caption = "Šifra predloška"
      ' Unique matches what the primary key set at the end of InitClass imposes; either way, a
      ' second row with the same IDIRASPRANCA is rejected.
      Me.columnIDIRASPRANCA.Unique = True
      Me.columnIDIRASPRANCA.DefaultValue = DBNull.Value
      ' IsKey, ReadOnly, Length, AllowDBNulls and the other extended entries are string metadata;
      ' the DataColumn's own AllowDBNull and Unique above are what the table enforces.
      Me.columnIDIRASPRANCA.ExtendedProperties.Add("IsKey", "true")
      Me.columnIDIRASPRANCA.ExtendedProperties.Add("ReadOnly", "false")
      Me.columnIDIRASPRANCA.ExtendedProperties.Add("VallevanType", "int")
      Me.columnIDIRASPRANCA.ExtendedProperties.Add("Description", "Šifra predloška")
      ' Length on an Int32 column is metadata only; the column itself accepts any Int32 value,
      ' unlike MaxLength on string columns.
      Me.columnIDIRASPRANCA.ExtendedProperties.Add("Length", "5")
      Me.columnIDIRASPRANCA.ExtendedProperties.Add("Decimals", "0")
      Me.columnIDIRASPRANCA.ExtendedProperties.Add("AllowDBNulls", "false")
      Me.columnIDIRASPRANCA.ExtendedProperties.Add("IsInReader", "true")
      Me.columnIDIRASPRANCA.ExtendedProperties.Add("Vallevan.Casing", "default")
      Me.columnIDIRASPRANCA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
      Me.columnIDIRASPRANCA.ExtendedProperties.Add("Vallevan.InternalName", "IDIRASPRANCA")

      Me.Columns.Add(Me.columnIDIRASPRANCA)

      ' Like every column built here, mapped as MappingType.Element, so WriteXml emits its value
      ' as a child element of the row element.
      Me.columnOPISIRASPRANCA = New DataColumn("OPISIRASPRANCA", GetType(System.String), "", System.Data.MappingType.Element)
      Me.columnOPISIRASPRANCA.AllowDBNull = False
      Me.columnOPISIRASPRANCA.Caption = "Opis predloška"
      ' MaxLength 50 is enforced by the column, so assigning a longer string throws
      ' ArgumentException; the extended Length entry repeats the value for metadata readers.
      Me.columnOPISIRASPRANCA.MaxLength = 50
      Me.columnOPISIRASPRANCA.DefaultValue = DBNull.Value
      Me.columnOPISIRASPRANCA.ExtendedProperties.Add("IsKey", "false")
      Me.columnOPISIRASPRANCA.ExtendedProperties.Add("ReadOnly", "false")
      Me.columnOPISIRASPRANCA.ExtendedProperties.Add("VallevanType", "svchar")
      Me.columnOPISIRASPRANCA.ExtendedProperties.Add("Description", "Opis predloška")
      Me.columnOPISIRASPRANCA.ExtendedProperties.Add("Length", "50")
      Me.columnOPISIRASPRANCA.ExtendedProperties.Add("Decimals", "0")
      Me.columnOPISIRASPRANCA.ExtendedProperties.Add("AllowDBNulls", "false")
      Me.columnOPISIRASPRANCA.ExtendedProperties.Add("IsInReader", "true")
      Me.columnOPISIRASPRANCA.ExtendedProperties.Add("Vallevan.Casing", "default")
      Me.columnOPISIRASPRANCA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
      Me.columnOPISIRASPRANCA.ExtendedProperties.Add("Vallevan.InternalName", "OPISIRASPRANCA")

      Me.Columns.Add(Me.columnOPISIRASPRANCA)

      Me.columnIDKONTAPDVIDKONTO = New DataColumn("IDKONTAPDVIDKONTO", GetType(System.String), "", System.Data.MappingType.Element)
      Me.columnIDKONTAPDVIDKONTO.AllowDBNull = False
      Me.columnIDKONTAPDVIDKONTO.Caption = "Konto pdv-a"
      Me.columnIDKONTAPDVIDKONTO.MaxLength = 14
      Me.columnIDKONTAPDVIDKONTO.DefaultValue = DBNull.Value
      ' SuperType and SubtypeGroup pair this ID column with IDKONTAPDVNAZIVKONTO, which has the
      ' same SubtypeGroup; the three KONTO pairs and three STRANA pairs follow the same scheme,
      ' while the ORGJED, MJESTOTROSKA and TIPIRA columns carry no such entries.
      Me.columnIDKONTAPDVIDKONTO.ExtendedProperties.Add("SuperType", "IDKONTO")
      Me.columnIDKONTAPDVIDKONTO.ExtendedProperties.Add("SubtypeGroup", "IDKONTAPDV")
      Me.columnIDKONTAPDVIDKONTO.ExtendedProperties.Add("IsKey", "false")
      Me.columnIDKONTAPDVIDKONTO.ExtendedProperties.Add("ReadOnly", "false")
      Me.columnIDKONTAPDVIDKONTO.ExtendedProperties.Add("VallevanType", "svchar")
      Me.columnIDKONTAPDVIDKONTO.ExtendedProperties.Add("Description", "Konto pdv-a")
      Me.columnIDKONTAPDVIDKONTO.ExtendedProperties.Add("Length", "14")
      Me.columnIDKONTAPDVIDKONTO.ExtendedProperties.Add("Decimals", "0")
      Me.columnIDKONTAPDVIDKONTO.ExtendedProperties.Add("AllowDBNulls", "false")
      Me.columnIDKONTAPDVIDKONTO.ExtendedProperties.Add("IsInReader", "true")
      Me.columnIDKONTAPDVIDKONTO.ExtendedProperties.Add("Vallevan.Casing", "default")
      Me.columnIDKONTAPDVIDKONTO.ExtendedProperties.Add("Vallevan.IsPassword", "false")
      Me.columnIDKONTAPDVIDKONTO.ExtendedProperties.Add("Vallevan.InternalName", "IDKONTAPDVIDKONTO")

      Me.Columns.Add(Me.columnIDKONTAPDVIDKONTO)

      Me.columnIDKONTAPDVNAZIVKONTO = New DataColumn("IDKONTAPDVNAZIVKONTO", GetType(System.String), "", System.Data.MappingType.Element)
      ' The NAZIV columns allow DBNull and nothing in this class fills them, so a row added
      ' through AddIRASPRANCARow has them null until a caller sets them.
      Me.columnIDKONTAPDVNAZIVKONTO.AllowDBNull = True
      Me.columnIDKONTAPDVNAZIVKONTO.Caption = "Naziv konta"
      Me.columnIDKONTAPDVNAZIVKONTO.MaxLength = 150
      Me.columnIDKONTAPDVNAZIVKONTO.DefaultValue = DBNull.Value
      Me.columnIDKONTAPDVNAZIVKONTO.ExtendedProperties.Add("SuperType", "NAZIVKONTO")
      Me.columnIDKONTAPDVNAZIVKONTO.ExtendedProperties.Add("SubtypeGroup", "IDKONTAPDV")
      Me.columnIDKONTAPDVNAZIVKONTO.ExtendedProperties.Add("IsKey", "false")
      ' ReadOnly true exists only in the extended metadata; the DataColumn's own ReadOnly stays
      ' False, so the typed setter for this column still writes to it.
      Me.columnIDKONTAPDVNAZIVKONTO.ExtendedProperties.Add("ReadOnly", "true")
      Me.columnIDKONTAPDVNAZIVKONTO.ExtendedProperties.Add("VallevanType", "svchar")
      Me.columnIDKONTAPDVNAZIVKONTO.ExtendedProperties.Add("Description", "Naziv konta")
      Me.columnIDKONTAPDVNAZIVKONTO.ExtendedProperties.Add("Length", "150")
      Me.columnIDKONTAPDVNAZIVKONTO.ExtendedProperties.Add("Decimals", "0")
      Me.columnIDKONTAPDVNAZIVKONTO.ExtendedProperties.Add("AllowDBNulls", "true")
      Me.columnIDKONTAPDVNAZIVKONTO.ExtendedProperties.Add("IsInReader", "true")
      Me.columnIDKONTAPDVNAZIVKONTO.ExtendedProperties.Add("Vallevan.Casing", "default")
      Me.columnIDKONTAPDVNAZIVKONTO.ExtendedProperties.Add("Vallevan.IsPassword", "false")
      Me.columnIDKONTAPDVNAZIVKONTO.ExtendedProperties.Add("Vallevan.InternalName", "IDKONTAPDVNAZIVKONTO")

      Me.Columns.Add(Me.columnIDKONTAPDVNAZIVKONTO)

      Me.columnSTRANAPDVIDSTRANA = New DataColumn("STRANAPDVIDSTRANA", GetType(System.Int32), "", System.Data.MappingType.Element)
      Me.columnSTRANAPDVIDSTRANA.AllowDBNull = False
      Me.columnSTRANAPDVIDSTRANA.Caption = "Sifra strane"
      Me.columnSTRANAPDVIDSTRANA.DefaultValue = DBNull.Value
      Me.columnSTRANAPDVIDSTRANA.ExtendedProperties.Add("SuperType", "IDSTRANA")
      Me.columnSTRANAPDVIDSTRANA.ExtendedProperties.Add("SubtypeGroup", "STRANAPDV")
      Me.columnSTRANAPDVIDSTRANA.ExtendedProperties.Add("IsKey", "false")
      Me.columnSTRANAPDVIDSTRANA.ExtendedProperties.Add("ReadOnly", "false")
      Me.columnSTRANAPDVIDSTRANA.ExtendedProperties.Add("VallevanType", "int")
      Me.columnSTRANAPDVIDSTRANA.ExtendedProperties.Add("Description", "Sifra strane")
      Me.columnSTRANAPDVIDSTRANA.ExtendedProperties.Add("Length", "5")
      Me.columnSTRANAPDVIDSTRANA.ExtendedProperties.Add("Decimals", "0")
      Me.columnSTRANAPDVIDSTRANA.ExtendedProperties.Add("AllowDBNulls", "false")
      Me.columnSTRANAPDVIDSTRANA.ExtendedProperties.Add("IsInReader", "true")
      Me.columnSTRANAPDVIDSTRANA.ExtendedProperties.Add("Vallevan.Casing", "default")
      Me.columnSTRANAPDVIDSTRANA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
      Me.columnSTRANAPDVIDSTRANA.ExtendedProperties.Add("Vallevan.InternalName", "STRANAPDVIDSTRANA")

      Me.Columns.Add(Me.columnSTRANAPDVIDSTRANA)

      Me.columnSTRANAPDVNAZIVSTRANE = New DataColumn("STRANAPDVNAZIVSTRANE", GetType(System.String), "", System.Data.MappingType.Element)
      Me.columnSTRANAPDVNAZIVSTRANE.AllowDBNull = True
      Me.columnSTRANAPDVNAZIVSTRANE.Caption = "Naziv strane knjizenja"
      Me.columnSTRANAPDVNAZIVSTRANE.MaxLength = 50
      Me.columnSTRANAPDVNAZIVSTRANE.DefaultValue = DBNull.Value
      Me.columnSTRANAPDVNAZIVSTRANE.ExtendedProperties.Add("SuperType", "NAZIVSTRANE")
      Me.columnSTRANAPDVNAZIVSTRANE.ExtendedProperties.Add("SubtypeGroup", "STRANAPDV")
      Me.columnSTRANAPDVNAZIVSTRANE.ExtendedProperties.Add("IsKey", "false")
      Me.columnSTRANAPDVNAZIVSTRANE.ExtendedProperties.Add("ReadOnly", "true")
      Me.columnSTRANAPDVNAZIVSTRANE.ExtendedProperties.Add("VallevanType", "svchar")
      Me.columnSTRANAPDVNAZIVSTRANE.ExtendedProperties.Add("Description", "Naziv strane knjizenja")
      Me.columnSTRANAPDVNAZIVSTRANE.ExtendedProperties.Add("Length", "50")
      Me.columnSTRANAPDVNAZIVSTRANE.ExtendedProperties.Add("Decimals", "0")
      Me.columnSTRANAPDVNAZIVSTRANE.ExtendedProperties.Add("AllowDBNulls", "true")
      Me.columnSTRANAPDVNAZIVSTRANE.ExtendedProperties.Add("IsInReader", "true")
      Me.columnSTRANAPDVNAZIVSTRANE.ExtendedProperties.Add("Vallevan.Casing", "default")
      Me.columnSTRANAPDVNAZIVSTRANE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
      Me.columnSTRANAPDVNAZIVSTRANE.ExtendedProperties.Add("Vallevan.InternalName", "STRANAPDVNAZIVSTRANE")

      Me.Columns.Add(Me.columnSTRANAPDVNAZIVSTRANE)

      Me.columnIDKONTAPOTRAZIVANJAIDKONTO = New DataColumn("IDKONTAPOTRAZIVANJAIDKONTO", GetType(System.String), "", System.Data.MappingType.Element)
      Me.columnIDKONTAPOTRAZIVANJAIDKONTO.AllowDBNull = False
      Me.columnIDKONTAPOTRAZIVANJAIDKONTO.Caption = "Konto potraživanje od kupaca"
      Me.columnIDKONTAPOTRAZIVANJAIDKONTO.MaxLength = 14
      Me.columnIDKONTAPOTRAZIVANJAIDKONTO.DefaultValue = DBNull.Value
      Me.columnIDKONTAPOTRAZIVANJAIDKONTO.ExtendedProperties.Add("SuperType", "IDKONTO")
      Me.columnIDKONTAPOTRAZIVANJAIDKONTO.ExtendedProperties.Add("SubtypeGroup", "IDKONTAPOTRAZIVANJA")
      Me.columnIDKONTAPOTRAZIVANJAIDKONTO.ExtendedProperties.Add("IsKey", "false")
      Me.columnIDKONTAPOTRAZIVANJAIDKONTO.ExtendedProperties.Add("ReadOnly", "false")
      Me.columnIDKONTAPOTRAZIVANJAIDKONTO.ExtendedProperties.Add("VallevanType", "svchar")
      Me.columnIDKONTAPOTRAZIVANJAIDKONTO.ExtendedProperties.Add("Description", "Konto potraživanje od kupaca")
      Me.columnIDKONTAPOTRAZIVANJAIDKONTO.ExtendedProperties.Add("Length", "14")
      Me.columnIDKONTAPOTRAZIVANJAIDKONTO.ExtendedProperties.Add("Decimals", "0")
      Me.columnIDKONTAPOTRAZIVANJAIDKONTO.ExtendedProperties.Add("AllowDBNulls", "false")
      Me.columnIDKONTAPOTRAZIVANJAIDKONTO.ExtendedProperties.Add("IsInReader", "true")
      Me.columnIDKONTAPOTRAZIVANJAIDKONTO.ExtendedProperties.Add("Vallevan.Casing", "default")
      Me.columnIDKONTAPOTRAZIVANJAIDKONTO.ExtendedProperties.Add("Vallevan.IsPassword", "false")
      Me.columnIDKONTAPOTRAZIVANJAIDKONTO.ExtendedProperties.Add("Vallevan.InternalName", "IDKONTAPOTRAZIVANJAIDKONTO")

      Me.Columns.Add(Me.columnIDKONTAPOTRAZIVANJAIDKONTO)

      Me.columnIDKONTAPOTRAZIVANJANAZIVKONTO = New DataColumn("IDKONTAPOTRAZIVANJANAZIVKONTO", GetType(System.String), "", System.Data.MappingType.Element)
      Me.columnIDKONTAPOTRAZIVANJANAZIVKONTO.AllowDBNull = True
      Me.columnIDKONTAPOTRAZIVANJANAZIVKONTO.Caption = "Naziv konta"
      Me.columnIDKONTAPOTRAZIVANJANAZIVKONTO.MaxLength = 150
      Me.columnIDKONTAPOTRAZIVANJANAZIVKONTO.DefaultValue = DBNull.Value
      Me.columnIDKONTAPOTRAZIVANJANAZIVKONTO.ExtendedProperties.Add("SuperType", "NAZIVKONTO")
      Me.columnIDKONTAPOTRAZIVANJANAZIVKONTO.ExtendedProperties.Add("SubtypeGroup", "IDKONTAPOTRAZIVANJA")
      Me.columnIDKONTAPOTRAZIVANJANAZIVKONTO.ExtendedProperties.Add("IsKey", "false")
      Me.columnIDKONTAPOTRAZIVANJANAZIVKONTO.ExtendedProperties.Add("ReadOnly", "true")
      Me.columnIDKONTAPOTRAZIVANJANAZIVKONTO.ExtendedProperties.Add("VallevanType", "svchar")
      Me.columnIDKONTAPOTRAZIVANJANAZIVKONTO.ExtendedProperties.Add("Description", "Naziv konta")
      Me.columnIDKONTAPOTRAZIVANJANAZIVKONTO.ExtendedProperties.Add("Length", "150")
      Me.columnIDKONTAPOTRAZIVANJANAZIVKONTO.ExtendedProperties.Add("Decimals", "0")
      Me.columnIDKONTAPOTRAZIVANJANAZIVKONTO.ExtendedProperties.Add("AllowDBNulls", "true")
      Me.columnIDKONTAPOTRAZIVANJANAZIVKONTO.ExtendedProperties.Add("IsInReader", "true")
      Me.columnIDKONTAPOTRAZIVANJANAZIVKONTO.ExtendedProperties.Add("Vallevan.Casing", "default")
      Me.columnIDKONTAPOTRAZIVANJANAZIVKONTO.ExtendedProperties.Add("Vallevan.IsPassword", "false")
      Me.columnIDKONTAPOTRAZIVANJANAZIVKONTO.ExtendedProperties.Add("Vallevan.InternalName", "IDKONTAPOTRAZIVANJANAZIVKONTO")

      Me.Columns.Add(Me.columnIDKONTAPOTRAZIVANJANAZIVKONTO)

      Me.columnSTRANAPOTRAZIVANJEIDSTRANA = New DataColumn("STRANAPOTRAZIVANJEIDSTRANA", GetType(System.Int32), "", System.Data.MappingType.Element)
      Me.columnSTRANAPOTRAZIVANJEIDSTRANA.AllowDBNull = False
      Me.columnSTRANAPOTRAZIVANJEIDSTRANA.Caption = "Sifra strane"
      Me.columnSTRANAPOTRAZIVANJEIDSTRANA.DefaultValue = DBNull.Value
      Me.columnSTRANAPOTRAZIVANJEIDSTRANA.ExtendedProperties.Add("SuperType", "IDSTRANA")
      Me.columnSTRANAPOTRAZIVANJEIDSTRANA.ExtendedProperties.Add("SubtypeGroup", "STRANAPOTRAZIVANJE")
      Me.columnSTRANAPOTRAZIVANJEIDSTRANA.ExtendedProperties.Add("IsKey", "false")
      Me.columnSTRANAPOTRAZIVANJEIDSTRANA.ExtendedProperties.Add("ReadOnly", "false")
      Me.columnSTRANAPOTRAZIVANJEIDSTRANA.ExtendedProperties.Add("VallevanType", "int")
      Me.columnSTRANAPOTRAZIVANJEIDSTRANA.ExtendedProperties.Add("Description", "Sifra strane")
      Me.columnSTRANAPOTRAZIVANJEIDSTRANA.ExtendedProperties.Add("Length", "5")
      Me.columnSTRANAPOTRAZIVANJEIDSTRANA.ExtendedProperties.Add("Decimals", "0")
      Me.columnSTRANAPOTRAZIVANJEIDSTRANA.ExtendedProperties.Add("AllowDBNulls", "false")
      Me.columnSTRANAPOTRAZIVANJEIDSTRANA.ExtendedProperties.Add("IsInReader", "true")
      Me.columnSTRANAPOTRAZIVANJEIDSTRANA.ExtendedProperties.Add("Vallevan.Casing", "default")
      Me.columnSTRANAPOTRAZIVANJEIDSTRANA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
      Me.columnSTRANAPOTRAZIVANJEIDSTRANA.ExtendedProperties.Add("Vallevan.InternalName", "STRANAPOTRAZIVANJEIDSTRANA")

      Me.Columns.Add(Me.columnSTRANAPOTRAZIVANJEIDSTRANA)

      Me.columnSTRANAPOTRAZIVANJENAZIVSTRANE = New DataColumn("STRANAPOTRAZIVANJENAZIVSTRANE", GetType(System.String), "", System.Data.MappingType.Element)
      Me.columnSTRANAPOTRAZIVANJENAZIVSTRANE.AllowDBNull = True
      Me.columnSTRANAPOTRAZIVANJENAZIVSTRANE.Caption = "Naziv strane knjizenja"
      Me.columnSTRANAPOTRAZIVANJENAZIVSTRANE.MaxLength = 50
      Me.columnSTRANAPOTRAZIVANJENAZIVSTRANE.DefaultValue = DBNull.Value
      Me.columnSTRANAPOTRAZIVANJENAZIVSTRANE.ExtendedProperties.Add("SuperType", "NAZIVSTRANE")
      Me.columnSTRANAPOTRAZIVANJENAZIVSTRANE.ExtendedProperties.Add("SubtypeGroup", "STRANAPOTRAZIVANJE")
      Me.columnSTRANAPOTRAZIVANJENAZIVSTRANE.ExtendedProperties.Add("IsKey", "false")
      Me.columnSTRANAPOTRAZIVANJENAZIVSTRANE.ExtendedProperties.Add("ReadOnly", "true")
      Me.columnSTRANAPOTRAZIVANJENAZIVSTRANE.ExtendedProperties.Add("VallevanType", "svchar")
      Me.columnSTRANAPOTRAZIVANJENAZIVSTRANE.ExtendedProperties.Add("Description", "Naziv strane knjizenja")
      Me.columnSTRANAPOTRAZIVANJENAZIVSTRANE.ExtendedProperties.Add("Length", "50")
      Me.columnSTRANAPOTRAZIVANJENAZIVSTRANE.ExtendedProperties.Add("Decimals", "0")
      Me.columnSTRANAPOTRAZIVANJENAZIVSTRANE.ExtendedProperties.Add("AllowDBNulls", "true")
      Me.columnSTRANAPOTRAZIVANJENAZIVSTRANE.ExtendedProperties.Add("IsInReader", "true")
      Me.columnSTRANAPOTRAZIVANJENAZIVSTRANE.ExtendedProperties.Add("Vallevan.Casing", "default")
      Me.columnSTRANAPOTRAZIVANJENAZIVSTRANE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
      Me.columnSTRANAPOTRAZIVANJENAZIVSTRANE.ExtendedProperties.Add("Vallevan.InternalName", "STRANAPOTRAZIVANJENAZIVSTRANE")

      Me.Columns.Add(Me.columnSTRANAPOTRAZIVANJENAZIVSTRANE)

      Me.columnIDKONTAPRIHODAIDKONTO = New DataColumn("IDKONTAPRIHODAIDKONTO", GetType(System.String), "", System.Data.MappingType.Element)
      Me.columnIDKONTAPRIHODAIDKONTO.AllowDBNull = False
      Me.columnIDKONTAPRIHODAIDKONTO.Caption = "Konto prihoda"
      Me.columnIDKONTAPRIHODAIDKONTO.MaxLength = 14
      Me.columnIDKONTAPRIHODAIDKONTO.DefaultValue = DBNull.Value
      Me.columnIDKONTAPRIHODAIDKONTO.ExtendedProperties.Add("SuperType", "IDKONTO")
      Me.columnIDKONTAPRIHODAIDKONTO.ExtendedProperties.Add("SubtypeGroup", "IDKONTAPRIHODA")
      Me.columnIDKONTAPRIHODAIDKONTO.ExtendedProperties.Add("IsKey", "false")
      Me.columnIDKONTAPRIHODAIDKONTO.ExtendedProperties.Add("ReadOnly", "false")
      Me.columnIDKONTAPRIHODAIDKONTO.ExtendedProperties.Add("VallevanType", "svchar")
      Me.columnIDKONTAPRIHODAIDKONTO.ExtendedProperties.Add("Description", "Konto prihoda")
      Me.columnIDKONTAPRIHODAIDKONTO.ExtendedProperties.Add("Length", "14")
      Me.columnIDKONTAPRIHODAIDKONTO.ExtendedProperties.Add("Decimals", "0")
      Me.columnIDKONTAPRIHODAIDKONTO.ExtendedProperties.Add("AllowDBNulls", "false")
      Me.columnIDKONTAPRIHODAIDKONTO.ExtendedProperties.Add("IsInReader", "true")
      Me.columnIDKONTAPRIHODAIDKONTO.ExtendedProperties.Add("Vallevan.Casing", "default")
      Me.columnIDKONTAPRIHODAIDKONTO.ExtendedProperties.Add("Vallevan.IsPassword", "false")
      Me.columnIDKONTAPRIHODAIDKONTO.ExtendedProperties.Add("Vallevan.InternalName", "IDKONTAPRIHODAIDKONTO")

      Me.Columns.Add(Me.columnIDKONTAPRIHODAIDKONTO)

      Me.columnIDKONTAPRIHODANAZIVKONTO = New DataColumn("IDKONTAPRIHODANAZIVKONTO", GetType(System.String), "", System.Data.MappingType.Element)
      Me.columnIDKONTAPRIHODANAZIVKONTO.AllowDBNull = True
      Me.columnIDKONTAPRIHODANAZIVKONTO.Caption = "Naziv konta"
      Me.columnIDKONTAPRIHODANAZIVKONTO.MaxLength = 150
      Me.columnIDKONTAPRIHODANAZIVKONTO.DefaultValue = DBNull.Value
      Me.columnIDKONTAPRIHODANAZIVKONTO.ExtendedProperties.Add("SuperType", "NAZIVKONTO")
      Me.columnIDKONTAPRIHODANAZIVKONTO.ExtendedProperties.Add("SubtypeGroup", "IDKONTAPRIHODA")
      Me.columnIDKONTAPRIHODANAZIVKONTO.ExtendedProperties.Add("IsKey", "false")
      Me.columnIDKONTAPRIHODANAZIVKONTO.ExtendedProperties.Add("ReadOnly", "true")
      Me.columnIDKONTAPRIHODANAZIVKONTO.ExtendedProperties.Add("VallevanType", "svchar")
      Me.columnIDKONTAPRIHODANAZIVKONTO.ExtendedProperties.Add("Description", "Naziv konta")
      Me.columnIDKONTAPRIHODANAZIVKONTO.ExtendedProperties.Add("Length", "150")
      Me.columnIDKONTAPRIHODANAZIVKONTO.ExtendedProperties.Add("Decimals", "0")
      Me.columnIDKONTAPRIHODANAZIVKONTO.ExtendedProperties.Add("AllowDBNulls", "true")
      Me.columnIDKONTAPRIHODANAZIVKONTO.ExtendedProperties.Add("IsInReader", "true")
      Me.columnIDKONTAPRIHODANAZIVKONTO.ExtendedProperties.Add("Vallevan.Casing", "default")
      Me.columnIDKONTAPRIHODANAZIVKONTO.ExtendedProperties.Add("Vallevan.IsPassword", "false")
      Me.columnIDKONTAPRIHODANAZIVKONTO.ExtendedProperties.Add("Vallevan.InternalName", "IDKONTAPRIHODANAZIVKONTO")

      Me.Columns.Add(Me.columnIDKONTAPRIHODANAZIVKONTO)

      Me.columnSTRANAPRIHODIDSTRANA = New DataColumn("STRANAPRIHODIDSTRANA", GetType(System.Int32), "", System.Data.MappingType.Element)
      Me.columnSTRANAPRIHODIDSTRANA.AllowDBNull = False
      Me.columnSTRANAPRIHODIDSTRANA.Caption = "Sifra strane"
      Me.columnSTRANAPRIHODIDSTRANA.DefaultValue = DBNull.Value
      Me.columnSTRANAPRIHODIDSTRANA.ExtendedProperties.Add("SuperType", "IDSTRANA")
      Me.columnSTRANAPRIHODIDSTRANA.ExtendedProperties.Add("SubtypeGroup", "STRANAPRIHOD")
      Me.columnSTRANAPRIHODIDSTRANA.ExtendedProperties.Add("IsKey", "false")
      Me.columnSTRANAPRIHODIDSTRANA.ExtendedProperties.Add("ReadOnly", "false")
      Me.columnSTRANAPRIHODIDSTRANA.ExtendedProperties.Add("VallevanType", "int")
      Me.columnSTRANAPRIHODIDSTRANA.ExtendedProperties.Add("Description", "Sifra strane")
      Me.columnSTRANAPRIHODIDSTRANA.ExtendedProperties.Add("Length", "5")
      Me.columnSTRANAPRIHODIDSTRANA.ExtendedProperties.Add("Decimals", "0")
      Me.columnSTRANAPRIHODIDSTRANA.ExtendedProperties.Add("AllowDBNulls", "false")
      Me.columnSTRANAPRIHODIDSTRANA.ExtendedProperties.Add("IsInReader", "true")
      Me.columnSTRANAPRIHODIDSTRANA.ExtendedProperties.Add("Vallevan.Casing", "default")
      Me.columnSTRANAPRIHODIDSTRANA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
      Me.columnSTRANAPRIHODIDSTRANA.ExtendedProperties.Add("Vallevan.InternalName", "STRANAPRIHODIDSTRANA")

      Me.Columns.Add(Me.columnSTRANAPRIHODIDSTRANA)

      Me.columnSTRANAPRIHODNAZIVSTRANE = New DataColumn("STRANAPRIHODNAZIVSTRANE", GetType(System.String), "", System.Data.MappingType.Element)
      Me.columnSTRANAPRIHODNAZIVSTRANE.AllowDBNull = True
      Me.columnSTRANAPRIHODNAZIVSTRANE.Caption = "Naziv strane knjizenja"
      Me.columnSTRANAPRIHODNAZIVSTRANE.MaxLength = 50
      Me.columnSTRANAPRIHODNAZIVSTRANE.DefaultValue = DBNull.Value
      Me.columnSTRANAPRIHODNAZIVSTRANE.ExtendedProperties.Add("SuperType", "NAZIVSTRANE")
      Me.columnSTRANAPRIHODNAZIVSTRANE.ExtendedProperties.Add("SubtypeGroup", "STRANAPRIHOD")
      Me.columnSTRANAPRIHODNAZIVSTRANE.ExtendedProperties.Add("IsKey", "false")
      Me.columnSTRANAPRIHODNAZIVSTRANE.ExtendedProperties.Add("ReadOnly", "true")
      Me.columnSTRANAPRIHODNAZIVSTRANE.ExtendedProperties.Add("VallevanType", "svchar")
      Me.columnSTRANAPRIHODNAZIVSTRANE.ExtendedProperties.Add("Description", "Naziv strane knjizenja")
      Me.columnSTRANAPRIHODNAZIVSTRANE.ExtendedProperties.Add("Length", "50")
      Me.columnSTRANAPRIHODNAZIVSTRANE.ExtendedProperties.Add("Decimals", "0")
      Me.columnSTRANAPRIHODNAZIVSTRANE.ExtendedProperties.Add("AllowDBNulls", "true")
      Me.columnSTRANAPRIHODNAZIVSTRANE.ExtendedProperties.Add("IsInReader", "true")
      Me.columnSTRANAPRIHODNAZIVSTRANE.ExtendedProperties.Add("Vallevan.Casing", "default")
      Me.columnSTRANAPRIHODNAZIVSTRANE.ExtendedProperties.Add("Vallevan.IsPassword", "false")
      Me.columnSTRANAPRIHODNAZIVSTRANE.ExtendedProperties.Add("Vallevan.InternalName", "STRANAPRIHODNAZIVSTRANE")

      Me.Columns.Add(Me.columnSTRANAPRIHODNAZIVSTRANE)

      Me.columnIDORGJED = New DataColumn("IDORGJED", GetType(System.Int32), "", System.Data.MappingType.Element)
      Me.columnIDORGJED.AllowDBNull = False
      Me.columnIDORGJED.Caption = "Šifra OJ"
      Me.columnIDORGJED.DefaultValue = DBNull.Value
      Me.columnIDORGJED.ExtendedProperties.Add("IsKey", "false")
      Me.columnIDORGJED.ExtendedProperties.Add("ReadOnly", "false")
      Me.columnIDORGJED.ExtendedProperties.Add("VallevanType", "int")
      Me.columnIDORGJED.ExtendedProperties.Add("Description", "Šifra OJ")
      Me.columnIDORGJED.ExtendedProperties.Add("Length", "7")
      Me.columnIDORGJED.ExtendedProperties.Add("Decimals", "0")
      Me.columnIDORGJED.ExtendedProperties.Add("AllowDBNulls", "false")
      Me.columnIDORGJED.ExtendedProperties.Add("IsInReader", "true")
      Me.columnIDORGJED.ExtendedProperties.Add("Vallevan.Casing", "default")
      Me.columnIDORGJED.ExtendedProperties.Add("Vallevan.IsPassword", "false")
      Me.columnIDORGJED.ExtendedProperties.Add("Vallevan.InternalName", "IDORGJED")

      Me.Columns.Add(Me.columnIDORGJED)

      Me.columnNAZIVORGJED = New DataColumn("NAZIVORGJED", GetType(System.String), "", System.Data.MappingType.Element)
      Me.columnNAZIVORGJED.AllowDBNull = True
      Me.columnNAZIVORGJED.Caption = "Naziv OJ"
      Me.columnNAZIVORGJED.MaxLength = 100
      Me.columnNAZIVORGJED.DefaultValue = DBNull.Value
      Me.columnNAZIVORGJED.ExtendedProperties.Add("IsKey", "false")
      Me.columnNAZIVORGJED.ExtendedProperties.Add("ReadOnly", "true")
      Me.columnNAZIVORGJED.ExtendedProperties.Add("VallevanType", "svchar")
      Me.columnNAZIVORGJED.ExtendedProperties.Add("Description", "Naziv OJ")
      Me.columnNAZIVORGJED.ExtendedProperties.Add("Length", "100")
      Me.columnNAZIVORGJED.ExtendedProperties.Add("Decimals", "0")
      Me.columnNAZIVORGJED.ExtendedProperties.Add("AllowDBNulls", "true")
      ' RightTrim appears only on NAZIVORGJED and NAZIVMJESTOTROSKA; like the other extended
      ' entries, it is metadata, and no code here trims the value.
      Me.columnNAZIVORGJED.ExtendedProperties.Add("RightTrim", "true")
      Me.columnNAZIVORGJED.ExtendedProperties.Add("IsInReader", "true")
      Me.columnNAZIVORGJED.ExtendedProperties.Add("Vallevan.Casing", "default")
      Me.columnNAZIVORGJED.ExtendedProperties.Add("Vallevan.IsPassword", "false")
      Me.columnNAZIVORGJED.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVORGJED")

      Me.Columns.Add(Me.columnNAZIVORGJED)

      Me.columnIDMJESTOTROSKA = New DataColumn("IDMJESTOTROSKA", GetType(System.Int32), "", System.Data.MappingType.Element)
      Me.columnIDMJESTOTROSKA.AllowDBNull = False
      Me.columnIDMJESTOTROSKA.Caption = "Šifra MT"
      Me.columnIDMJESTOTROSKA.DefaultValue = DBNull.Value
      Me.columnIDMJESTOTROSKA.ExtendedProperties.Add("IsKey", "false")
      Me.columnIDMJESTOTROSKA.ExtendedProperties.Add("ReadOnly", "false")
      Me.columnIDMJESTOTROSKA.ExtendedProperties.Add("VallevanType", "int")
      Me.columnIDMJESTOTROSKA.ExtendedProperties.Add("Description", "Šifra MT")
      Me.columnIDMJESTOTROSKA.ExtendedProperties.Add("Length", "6")
      Me.columnIDMJESTOTROSKA.ExtendedProperties.Add("Decimals", "0")
      Me.columnIDMJESTOTROSKA.ExtendedProperties.Add("AllowDBNulls", "false")
      Me.columnIDMJESTOTROSKA.ExtendedProperties.Add("IsInReader", "true")
      Me.columnIDMJESTOTROSKA.ExtendedProperties.Add("Vallevan.Casing", "default")
      Me.columnIDMJESTOTROSKA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
      Me.columnIDMJESTOTROSKA.ExtendedProperties.Add("Vallevan.InternalName", "IDMJESTOTROSKA")

      Me.Columns.Add(Me.columnIDMJESTOTROSKA)

      Me.columnNAZIVMJESTOTROSKA = New DataColumn("NAZIVMJESTOTROSKA", GetType(System.String), "", System.Data.MappingType.Element)
      Me.columnNAZIVMJESTOTROSKA.AllowDBNull = True
      Me.columnNAZIVMJESTOTROSKA.Caption = "Naziv MT"
      Me.columnNAZIVMJESTOTROSKA.MaxLength = 120
      Me.columnNAZIVMJESTOTROSKA.DefaultValue = DBNull.Value
      Me.columnNAZIVMJESTOTROSKA.ExtendedProperties.Add("IsKey", "false")
      Me.columnNAZIVMJESTOTROSKA.ExtendedProperties.Add("ReadOnly", "true")
      Me.columnNAZIVMJESTOTROSKA.ExtendedProperties.Add("VallevanType", "svchar")
      Me.columnNAZIVMJESTOTROSKA.ExtendedProperties.Add("Description", "Naziv MT")
      Me.columnNAZIVMJESTOTROSKA.ExtendedProperties.Add("Length", "120")
      Me.columnNAZIVMJESTOTROSKA.ExtendedProperties.Add("Decimals", "0")
      Me.columnNAZIVMJESTOTROSKA.ExtendedProperties.Add("AllowDBNulls", "true")
      Me.columnNAZIVMJESTOTROSKA.ExtendedProperties.Add("RightTrim", "true")
      Me.columnNAZIVMJESTOTROSKA.ExtendedProperties.Add("IsInReader", "true")
      Me.columnNAZIVMJESTOTROSKA.ExtendedProperties.Add("Vallevan.Casing", "default")
      Me.columnNAZIVMJESTOTROSKA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
      Me.columnNAZIVMJESTOTROSKA.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVMJESTOTROSKA")

      Me.Columns.Add(Me.columnNAZIVMJESTOTROSKA)

      Me.columnIDTIPIRA = New DataColumn("IDTIPIRA", GetType(System.Int32), "", System.Data.MappingType.Element)
      Me.columnIDTIPIRA.AllowDBNull = False
      Me.columnIDTIPIRA.Caption = "Šifra tip IRA"
      Me.columnIDTIPIRA.DefaultValue = DBNull.Value
      Me.columnIDTIPIRA.ExtendedProperties.Add("IsKey", "false")
      Me.columnIDTIPIRA.ExtendedProperties.Add("ReadOnly", "false")
      Me.columnIDTIPIRA.ExtendedProperties.Add("VallevanType", "int")
      Me.columnIDTIPIRA.ExtendedProperties.Add("Description", "Šifra tip IRA")
      Me.columnIDTIPIRA.ExtendedProperties.Add("Length", "6")
      Me.columnIDTIPIRA.ExtendedProperties.Add("Decimals", "0")
      Me.columnIDTIPIRA.ExtendedProperties.Add("AllowDBNulls", "false")
      Me.columnIDTIPIRA.ExtendedProperties.Add("IsInReader", "true")
      Me.columnIDTIPIRA.ExtendedProperties.Add("Vallevan.Casing", "default")
      Me.columnIDTIPIRA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
      Me.columnIDTIPIRA.ExtendedProperties.Add("Vallevan.InternalName", "IDTIPIRA")

      Me.Columns.Add(Me.columnIDTIPIRA)

      Me.columnNAZIVTIPIRA = New DataColumn("NAZIVTIPIRA", GetType(System.String), "", System.Data.MappingType.Element)
      Me.columnNAZIVTIPIRA.AllowDBNull = True
      Me.columnNAZIVTIPIRA.Caption = "Naziv tip IRA"
      Me.columnNAZIVTIPIRA.MaxLength = 100
      Me.columnNAZIVTIPIRA.DefaultValue = DBNull.Value
      Me.columnNAZIVTIPIRA.ExtendedProperties.Add("IsKey", "false")
      Me.columnNAZIVTIPIRA.ExtendedProperties.Add("ReadOnly", "true")
      Me.columnNAZIVTIPIRA.ExtendedProperties.Add("VallevanType", "svchar")
      Me.columnNAZIVTIPIRA.ExtendedProperties.Add("Description", "Naziv tip IRA")
      Me.columnNAZIVTIPIRA.ExtendedProperties.Add("Length", "100")
      Me.columnNAZIVTIPIRA.ExtendedProperties.Add("Decimals", "0")
      Me.columnNAZIVTIPIRA.ExtendedProperties.Add("AllowDBNulls", "true")
      Me.columnNAZIVTIPIRA.ExtendedProperties.Add("IsInReader", "true")
      Me.columnNAZIVTIPIRA.ExtendedProperties.Add("Vallevan.Casing", "default")
      Me.columnNAZIVTIPIRA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
      Me.columnNAZIVTIPIRA.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVTIPIRA")

      Me.Columns.Add(Me.columnNAZIVTIPIRA)

      ' PrimaryKey makes IDIRASPRANCA the key used by Rows.Find in FindByIDIRASPRANCA and by Merge
      ' when matching incoming rows to existing ones.
      Me.PrimaryKey = New DataColumn() {Me.columnIDIRASPRANCA}
      Me.ExtendedProperties.Add("ParentLvl", "")
      Me.ExtendedProperties.Add("LevelName", "IRASPRANCA")
      Me.ExtendedProperties.Add("Description", "Predlosci prijenosa iz Fakturiranja u knjigu IRA, GK i SK")
      Me.ExtendedProperties.Add("Vallevan.EditInDataGrid", "True")
    End Sub
    ''' <summary>
    ''' Creates a detached typed row with every column DBNull; it joins the table only when passed
    ''' to AddIRASPRANCARow.
    ''' </summary>
    Public Function NewIRASPRANCARow() As IRASPRANCARow
      Return CType(Me.NewRow, IRASPRANCARow)
    End Function 'NewIRASPRANCARow
    ''' <summary>
    ''' Called by the base table whenever it creates a row, so the rows it builds, including those
    ''' brought in by Merge, are IRASPRANCARow instances.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As DataRow
      Return New IRASPRANCARow(builder)
    End Function 'NewRowFromBuilder
    ''' <summary>
    ''' Reports the typed row class to the base table, matching what NewRowFromBuilder returns.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
      Return GetType(IRASPRANCARow)
    End Function 'GetRowType
    ''' <summary>
    ''' The base handler runs first, so RowChanged listeners hear about the change before
    ''' IRASPRANCARowChanged listeners do.
    ''' </summary>
    Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
      MyBase.OnRowChanged(e)
      ' IRASPRANCARowChangedEvent is the hidden delegate field Visual Basic generates for the
      ' event; testing it skips building event arguments when nobody has subscribed.
      If Not (Me.IRASPRANCARowChangedEvent Is Nothing) Then
        RaiseEvent IRASPRANCARowChanged(Me, New IRASPRANCARowChangeEvent(CType(e.Row, IRASPRANCARow), e.Action))
      End If
    End Sub 'OnRowChanged
    ''' <summary>
    ''' Same pattern for the notification raised before a change is applied; e.Action tells handlers
    ''' which kind of change it is.
    ''' </summary>
    Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
      MyBase.OnRowChanging(e)
      If Not (Me.IRASPRANCARowChangingEvent Is Nothing) Then
        RaiseEvent IRASPRANCARowChanging(Me, New IRASPRANCARowChangeEvent(CType(e.Row, IRASPRANCARow), e.Action))
      End If
    End Sub 'OnRowChanging
    ''' <summary>
    ''' Raised after a delete; the row passed on is in Deleted state, so reading its current values
    ''' through the typed properties throws.
    ''' </summary>
    Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
      MyBase.OnRowDeleted(e)
      If Not (Me.IRASPRANCARowDeletedEvent Is Nothing) Then
        RaiseEvent IRASPRANCARowDeleted(Me, New IRASPRANCARowChangeEvent(CType(e.Row, IRASPRANCARow), e.Action))
      End If
    End Sub 'OnRowDeleted
    ''' <summary>
    ''' Raised before the delete takes effect, while the row's values can still be read.
    ''' </summary>
    Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
      MyBase.OnRowDeleting(e)
      If Not (Me.IRASPRANCARowDeletingEvent Is Nothing) Then
        RaiseEvent IRASPRANCARowDeleting(Me, New IRASPRANCARowChangeEvent(CType(e.Row, IRASPRANCARow), e.Action))
      End If
    End Sub 'OnRowDeleting

    ''' <summary>
    ''' Rows.Remove deletes the row and drops it from the collection at once, so, unlike calling
    ''' Delete on the row, it leaves no Deleted row for an adapter update to send.
    ''' </summary>
    Public Sub RemoveIRASPRANCARow(ByVal row As IRASPRANCARow)
      Me.Rows.Remove(row)
    End Sub 'RemoveIRASPRANCARow

  End Class 'IRASPRANCADataTable
  ''' <summary>
  ''' Typed row: each property reads or writes one column through the owning table's cached column
  ''' fields; the non-key getters turn a failed DBNull cast into StrongTypingException, and the
  ''' IsXNull and SetXNull methods let callers test for and store DBNull.
  ''' </summary>
  Public Class IRASPRANCARow
    Inherits DataRow
    ''' <summary>
    ''' Owning table, cast once at construction; every accessor goes through its cached column
    ''' fields, so those must be bound before a row is read or written.
    ''' </summary>
    Public tableIRASPRANCA As IRASPRANCADataTable
    ''' <summary>
    ''' Rows are created by the table through NewRowFromBuilder, which supplies the builder; Friend
    ''' keeps other assemblies from constructing one directly.
    ''' </summary>
    Friend Sub New(ByVal rb As DataRowBuilder)
      MyBase.New(rb)
      Me.tableIRASPRANCA = CType(Me.Table, IRASPRANCADataTable)
    End Sub 'New

    ''' <summary>
    ''' Key property. Its getter has no Try, so a DBNull key, as on a fresh row from
    ''' NewIRASPRANCARow, surfaces as a plain InvalidCastException rather than
    ''' StrongTypingException, and the key has no SetNull method.
    ''' </summary>
    Public Property IDIRASPRANCA() As Int32
      Get
        Return CType(Me(Me.tableIRASPRANCA.IDIRASPRANCAColumn), Integer)
      End Get
      Set(ByVal Value As Int32)
        Me(Me.tableIRASPRANCA.IDIRASPRANCAColumn) = Value
      End Set
    End Property

    ''' <summary>
    ''' True for a new row until the key is assigned, since the column's default is DBNull.
    ''' </summary>
    Public Function IsIDIRASPRANCANull() As Boolean
      Return Me.IsNull(tableIRASPRANCA.IDIRASPRANCAColumn)
    End Function 'IsIDIRASPRANCANull

    ''' <summary>
    ''' Pattern shared by the remaining properties: the getter casts the stored value, the cast
    ''' throws InvalidCastException when it is DBNull, and the Catch rethrows that as
    ''' StrongTypingException with the original as inner exception; call IsOPISIRASPRANCANull first
    ''' when DBNull is possible.
    ''' </summary>
    Public Property OPISIRASPRANCA() As String
      Get
        Try
          Return CType(Me(Me.tableIRASPRANCA.OPISIRASPRANCAColumn), String)
        Catch e As InvalidCastException
          Throw New StrongTypingException("Cannot get value OPISIRASPRANCA because it is DBNull.", e)
        End Try
      End Get
      Set(ByVal Value As String)
        ' Strings longer than the column's MaxLength of 50 are refused by the column.
        Me(Me.tableIRASPRANCA.OPISIRASPRANCAColumn) = Value
      End Set
    End Property

    Public Function IsOPISIRASPRANCANull() As Boolean
      Return Me.IsNull(tableIRASPRANCA.OPISIRASPRANCAColumn)
    End Function 'IsOPISIRASPRANCANull
    ''' <summary>
    ''' Stores DBNull; OPISIRASPRANCA has AllowDBNull False, so the table's null rule rejects this
    ''' value once it is validated, as it does for each SetXNull on a required column.
    ''' </summary>
    Public Sub SetOPISIRASPRANCANull()
      Me(Me.tableIRASPRANCA.OPISIRASPRANCAColumn) = System.Convert.DBNull
    End Sub 'SetOPISIRASPRANCANull

    Public Property IDKONTAPDVIDKONTO() As String
      Get
        Try
          Return CType(Me(Me.tableIRASPRANCA.IDKONTAPDVIDKONTOColumn), String)
        Catch e As InvalidCastException
          Throw New StrongTypingException("Cannot get value IDKONTAPDVIDKONTO because it is DBNull.", e)
        End Try
      End Get
      Set(ByVal Value As String)
        Me(Me.tableIRASPRANCA.IDKONTAPDVIDKONTOColumn) = Value
      End Set
    End Property

    Public Function IsIDKONTAPDVIDKONTONull() As Boolean
      Return Me.IsNull(tableIRASPRANCA.IDKONTAPDVIDKONTOColumn)
    End Function 'IsIDKONTAPDVIDKONTONull
    Public Sub SetIDKONTAPDVIDKONTONull()
      Me(Me.tableIRASPRANCA.IDKONTAPDVIDKONTOColumn) = System.Convert.DBNull
    End Sub 'SetIDKONTAPDVIDKONTONull

    ''' <summary>
    ''' A NAZIV column: nullable and left DBNull by AddIRASPRANCARow, so this getter throws
    ''' StrongTypingException on such rows until a caller fills the name; test
    ''' IsIDKONTAPDVNAZIVKONTONull first.
    ''' </summary>
    Public Property IDKONTAPDVNAZIVKONTO() As String
      Get
        Try
          Return CType(Me(Me.tableIRASPRANCA.IDKONTAPDVNAZIVKONTOColumn), String)
        Catch e As InvalidCastException
          Throw New StrongTypingException("Cannot get value IDKONTAPDVNAZIVKONTO because it is DBNull.", e)
        End Try
      End Get
      Set(ByVal Value As String)
        Me(Me.tableIRASPRANCA.IDKONTAPDVNAZIVKONTOColumn) = Value
      End Set
    End Property

    Public Function IsIDKONTAPDVNAZIVKONTONull() As Boolean
      Return Me.IsNull(tableIRASPRANCA.IDKONTAPDVNAZIVKONTOColumn)
    End Function 'IsIDKONTAPDVNAZIVKONTONull
    Public Sub SetIDKONTAPDVNAZIVKONTONull()
      Me(Me.tableIRASPRANCA.IDKONTAPDVNAZIVKONTOColumn) = System.Convert.DBNull
    End Sub 'SetIDKONTAPDVNAZIVKONTONull

    ''' <summary>
    ''' Int32 properties follow the same pattern; casting DBNull to Integer also throws
    ''' InvalidCastException, which the Catch turns into StrongTypingException.
    ''' </summary>
    Public Property STRANAPDVIDSTRANA() As Int32
      Get
        Try
          Return CType(Me(Me.tableIRASPRANCA.STRANAPDVIDSTRANAColumn), Integer)
        Catch e As InvalidCastException
          Throw New StrongTypingException("Cannot get value STRANAPDVIDSTRANA because it is DBNull.", e)
        End Try
      End Get
      Set(ByVal Value As Int32)
        ' Any Int32 is stored, whatever the column's Length metadata says.
        Me(Me.tableIRASPRANCA.STRANAPDVIDSTRANAColumn) = Value
      End Set
    End Property

    Public Function IsSTRANAPDVIDSTRANANull() As Boolean
      Return Me.IsNull(tableIRASPRANCA.STRANAPDVIDSTRANAColumn)
    End Function 'IsSTRANAPDVIDSTRANANull
    Public Sub SetSTRANAPDVIDSTRANANull()
      Me(Me.tableIRASPRANCA.STRANAPDVIDSTRANAColumn) = System.Convert.DBNull
    End Sub 'SetSTRANAPDVIDSTRANANull

    Public Property STRANAPDVNAZIVSTRANE() As String
      Get
        Try
          Return CType(Me(Me.tableIRASPRANCA.STRANAPDVNAZIVSTRANEColumn), String)
        Catch e As InvalidCastException
          Throw New StrongTypingException("Cannot get value STRANAPDVNAZIVSTRANE because it is DBNull.", e)
        End Try
      End Get
      Set(ByVal Value As String)
        Me(Me.tableIRASPRANCA.STRANAPDVNAZIVSTRANEColumn) = Value
      End Set
    End Property

    Public Function IsSTRANAPDVNAZIVSTRANENull() As Boolean
      Return Me.IsNull(tableIRASPRANCA.STRANAPDVNAZIVSTRANEColumn)
    End Function 'IsSTRANAPDVNAZIVSTRANENull
    Public Sub SetSTRANAPDVNAZIVSTRANENull()
      Me(Me.tableIRASPRANCA.STRANAPDVNAZIVSTRANEColumn) = System.Convert.DBNull
    End Sub 'SetSTRANAPDVNAZIVSTRANENull

    Public Property IDKONTAPOTRAZIVANJAIDKONTO() As String
      Get
        Try
          Return CType(Me(Me.tableIRASPRANCA.IDKONTAPOTRAZIVANJAIDKONTOColumn), String)
        Catch e As InvalidCastException
          Throw New StrongTypingException("Cannot get value IDKONTAPOTRAZIVANJAIDKONTO because it is DBNull.", e)
        End Try
      End Get
      Set(ByVal Value As String)
        Me(Me.tableIRASPRANCA.IDKONTAPOTRAZIVANJAIDKONTOColumn) = Value
      End Set
    End Property

    Public Function IsIDKONTAPOTRAZIVANJAIDKONTONull() As Boolean
      Return Me.IsNull(tableIRASPRANCA.IDKONTAPOTRAZIVANJAIDKONTOColumn)
    End Function 'IsIDKONTAPOTRAZIVANJAIDKONTONull
    Public Sub SetIDKONTAPOTRAZIVANJAIDKONTONull()
      Me(Me.tableIRASPRANCA.IDKONTAPOTRAZIVANJAIDKONTOColumn) = System.Convert.DBNull
    End Sub 'SetIDKONTAPOTRAZIVANJAIDKONTONull

    Public Property IDKONTAPOTRAZIVANJANAZIVKONTO() As String
      Get
        Try
          Return CType(Me(Me.tableIRASPRANCA.IDKONTAPOTRAZIVANJANAZIVKONTOColumn), String)
        Catch e As InvalidCastException
          Throw New StrongTypingException("Cannot get value IDKONTAPOTRAZIVANJANAZIVKONTO because it is DBNull.", e)
        End Try
      End Get
      Set(ByVal Value As String)
        Me(Me.tableIRASPRANCA.IDKONTAPOTRAZIVANJANAZIVKONTOColumn) = Value
      End Set
    End Property

    Public Function IsIDKONTAPOTRAZIVANJANAZIVKONTONull() As Boolean
      Return Me.IsNull(tableIRASPRANCA.IDKONTAPOTRAZIVANJANAZIVKONTOColumn)
    End Function 'IsIDKONTAPOTRAZIVANJANAZIVKONTONull
    Public Sub SetIDKONTAPOTRAZIVANJANAZIVKONTONull()
      Me(Me.tableIRASPRANCA.IDKONTAPOTRAZIVANJANAZIVKONTOColumn) = System.Convert.DBNull
    End Sub 'SetIDKONTAPOTRAZIVANJANAZIVKONTONull

    Public Property STRANAPOTRAZIVANJEIDSTRANA() As Int32
      Get
        Try
          Return CType(Me(Me.tableIRASPRANCA.STRANAPOTRAZIVANJEIDSTRANAColumn), Integer)
        Catch e As InvalidCastException
          Throw New StrongTypingException("Cannot get value STRANAPOTRAZIVANJEIDSTRANA because it is DBNull.", e)
        End Try
      End Get
      Set(ByVal Value As Int32)
        Me(Me.tableIRASPRANCA.STRANAPOTRAZIVANJEIDSTRANAColumn) = Value
      End Set
    End Property

    Public Function IsSTRANAPOTRAZIVANJEIDSTRANANull() As Boolean
      Return Me.IsNull(tableIRASPRANCA.STRANAPOTRAZIVANJEIDSTRANAColumn)
    End Function 'IsSTRANAPOTRAZIVANJEIDSTRANANull
    Public Sub SetSTRANAPOTRAZIVANJEIDSTRANANull()
      Me(Me.tableIRASPRANCA.STRANAPOTRAZIVANJEIDSTRANAColumn) = System.Convert.DBNull
    End Sub 'SetSTRANAPOTRAZIVANJEIDSTRANANull

    Public Property STRANAPOTRAZIVANJENAZIVSTRANE() As String
      Get
        Try
          Return CType(Me(Me.tableIRASPRANCA.STRANAPOTRAZIVANJENAZIVSTRANEColumn), String)
        Catch e As InvalidCastException
          Throw New StrongTypingException("Cannot get value STRANAPOTRAZIVANJENAZIVSTRANE because it is DBNull.", e)
        End Try
      End Get
      Set(ByVal Value As String)
        Me(Me.tableIRASPRANCA.STRANAPOTRAZIVANJENAZIVSTRANEColumn) = Value
      End Set
    End Property

    Public Function IsSTRANAPOTRAZIVANJENAZIVSTRANENull() As Boolean
      Return Me.IsNull(tableIRASPRANCA.STRANAPOTRAZIVANJENAZIVSTRANEColumn)
    End Function 'IsSTRANAPOTRAZIVANJENAZIVSTRANENull
    Public Sub SetSTRANAPOTRAZIVANJENAZIVSTRANENull()
      Me(Me.tableIRASPRANCA.STRANAPOTRAZIVANJENAZIVSTRANEColumn) = System.Convert.DBNull
    End Sub 'SetSTRANAPOTRAZIVANJENAZIVSTRANENull

    Public Property IDKONTAPRIHODAIDKONTO() As String
      Get
        Try
          Return CType(Me(Me.tableIRASPRANCA.IDKONTAPRIHODAIDKONTOColumn), String)
        Catch e As InvalidCastException
          Throw New StrongTypingException("Cannot get value IDKONTAPRIHODAIDKONTO because it is DBNull.", e)
        End Try
      End Get
      Set(ByVal Value As String)
        ' An account ID longer than 14 characters, the column's MaxLength, is refused here.
        Me(Me.tableIRASPRANCA.IDKONTAPRIHODAIDKONTOColumn) = Value
      End Set
    End Property

    Public Function IsIDKONTAPRIHODAIDKONTONull() As Boolean
      Return Me.IsNull(tableIRASPRANCA.IDKONTAPRIHODAIDKONTOColumn)
    End Function 'IsIDKONTAPRIHODAIDKONTONull
    Public Sub SetIDKONTAPRIHODAIDKONTONull()
      Me(Me.tableIRASPRANCA.IDKONTAPRIHODAIDKONTOColumn) = System.Convert.DBNull
    End Sub 'SetIDKONTAPRIHODAIDKONTONull

    Public Property IDKONTAPRIHODANAZIVKONTO() As String
      Get
        Try
          Return CType(Me(Me.tableIRASPRANCA.IDKONTAPRIHODANAZIVKONTOColumn), String)
        Catch e As InvalidCastException
          Throw New StrongTypingException("Cannot get value IDKONTAPRIHODANAZIVKONTO because it is DBNull.", e)
        End Try
      End Get
      Set(ByVal Value As String)
        Me(Me.tableIRASPRANCA.IDKONTAPRIHODANAZIVKONTOColumn) = Value
      End Set
    End Property

    Public Function IsIDKONTAPRIHODANAZIVKONTONull() As Boolean
      Return Me.IsNull(tableIRASPRANCA.IDKONTAPRIHODANAZIVKONTOColumn)
    End Function 'IsIDKONTAPRIHODANAZIVKONTONull
    Public Sub SetIDKONTAPRIHODANAZIVKONTONull()
      Me(Me.tableIRASPRANCA.IDKONTAPRIHODANAZIVKONTOColumn) = System.Convert.DBNull
    End Sub 'SetIDKONTAPRIHODANAZIVKONTONull

    Public Property STRANAPRIHODIDSTRANA() As Int32
      Get
        Try
          Return CType(Me(Me.tableIRASPRANCA.STRANAPRIHODIDSTRANAColumn), Integer)
        Catch e As InvalidCastException
          Throw New StrongTypingException("Cannot get value STRANAPRIHODIDSTRANA because it is DBNull.", e)
        End Try
      End Get
      Set(ByVal Value As Int32)
        Me(Me.tableIRASPRANCA.STRANAPRIHODIDSTRANAColumn) = Value
      End Set
    End Property

    Public Function IsSTRANAPRIHODIDSTRANANull() As Boolean
      Return Me.IsNull(tableIRASPRANCA.STRANAPRIHODIDSTRANAColumn)
    End Function 'IsSTRANAPRIHODIDSTRANANull
    Public Sub SetSTRANAPRIHODIDSTRANANull()
      Me(Me.tableIRASPRANCA.STRANAPRIHODIDSTRANAColumn) = System.Convert.DBNull
    End Sub 'SetSTRANAPRIHODIDSTRANANull

    Public Property STRANAPRIHODNAZIVSTRANE() As String
      Get
        Try
          Return CType(Me(Me.tableIRASPRANCA.STRANAPRIHODNAZIVSTRANEColumn), String)
        Catch e As InvalidCastException
          Throw New StrongTypingException("Cannot get value STRANAPRIHODNAZIVSTRANE because it is DBNull.", e)
        End Try
      End Get
      Set(ByVal Value As String)
        Me(Me.tableIRASPRANCA.STRANAPRIHODNAZIVSTRANEColumn) = Value
      End Set
    End Property

    Public Function IsSTRANAPRIHODNAZIVSTRANENull() As Boolean
      Return Me.IsNull(tableIRASPRANCA.STRANAPRIHODNAZIVSTRANEColumn)
    End Function 'IsSTRANAPRIHODNAZIVSTRANENull
    Public Sub SetSTRANAPRIHODNAZIVSTRANENull()
      Me(Me.tableIRASPRANCA.STRANAPRIHODNAZIVSTRANEColumn) = System.Convert.DBNull
    End Sub 'SetSTRANAPRIHODNAZIVSTRANENull

    Public Property IDORGJED() As Int32
      Get
        Try
          Return CType(Me(Me.tableIRASPRANCA.IDORGJEDColumn), Integer)
        Catch e As InvalidCastException
          Throw New StrongTypingException("Cannot get value IDORGJED because it is DBNull.", e)
        End Try
      End Get
      Set(ByVal Value As Int32)
        Me(Me.tableIRASPRANCA.IDORGJEDColumn) = Value
      End Set
    End Property

    Public Function IsIDORGJEDNull() As Boolean
      Return Me.IsNull(tableIRASPRANCA.IDORGJEDColumn)
    End Function 'IsIDORGJEDNull
    Public Sub SetIDORGJEDNull()
      Me(Me.tableIRASPRANCA.IDORGJEDColumn) = System.Convert.DBNull
    End Sub 'SetIDORGJEDNull

    ''' <summary>
    ''' NAZIVORGJED carries RightTrim metadata, but this getter returns the stored string as is,
    ''' trailing spaces included.
    ''' </summary>
    Public Property NAZIVORGJED() As String
      Get
        Try
          Return CType(Me(Me.tableIRASPRANCA.NAZIVORGJEDColumn), String)
        Catch e As InvalidCastException
          Throw New StrongTypingException("Cannot get value NAZIVORGJED because it is DBNull.", e)
        End Try
      End Get
      Set(ByVal Value As String)
        Me(Me.tableIRASPRANCA.NAZIVORGJEDColumn) = Value
      End Set
    End Property

    Public Function IsNAZIVORGJEDNull() As Boolean
      Return Me.IsNull(tableIRASPRANCA.NAZIVORGJEDColumn)
    End Function 'IsNAZIVORGJEDNull
    Public Sub SetNAZIVORGJEDNull()
      Me(Me.tableIRASPRANCA.NAZIVORGJEDColumn) = System.Convert.DBNull
    End Sub 'SetNAZIVORGJEDNull

    Public Property IDMJESTOTROSKA() As Int32
      Get
        Try
          Return CType(Me(Me.tableIRASPRANCA.IDMJESTOTROSKAColumn), Integer)
        Catch e As InvalidCastException
          Throw New StrongTypingException("Cannot get value IDMJESTOTROSKA because it is DBNull.", e)
        End Try
      End Get
      Set(ByVal Value As Int32)
        Me(Me.tableIRASPRANCA.IDMJESTOTROSKAColumn) = Value
      End Set
    End Property

    Public Function IsIDMJESTOTROSKANull() As Boolean
      Return Me.IsNull(tableIRASPRANCA.IDMJESTOTROSKAColumn)
    End Function 'IsIDMJESTOTROSKANull
    Public Sub SetIDMJESTOTROSKANull()
      Me(Me.tableIRASPRANCA.IDMJESTOTROSKAColumn) = System.Convert.DBNull
    End Sub 'SetIDMJESTOTROSKANull

    Public Property NAZIVMJESTOTROSKA() As String
      Get
        Try
          Return CType(Me(Me.tableIRASPRANCA.NAZIVMJESTOTROSKAColumn), String)
        Catch e As InvalidCastException
          Throw New StrongTypingException("Cannot get value NAZIVMJESTOTROSKA because it is DBNull.", e)
        End Try
      End Get
      Set(ByVal Value As String)
        ' Strings over 120 characters, the column's MaxLength, are refused.
        Me(Me.tableIRASPRANCA.NAZIVMJESTOTROSKAColumn) = Value
      End Set
    End Property

    Public Function IsNAZIVMJESTOTROSKANull() As Boolean
      Return Me.IsNull(tableIRASPRANCA.NAZIVMJESTOTROSKAColumn)
    End Function 'IsNAZIVMJESTOTROSKANull
    Public Sub SetNAZIVMJESTOTROSKANull()
      Me(Me.tableIRASPRANCA.NAZIVMJESTOTROSKAColumn) = System.Convert.DBNull
    End Sub 'SetNAZIVMJESTOTROSKANull

    Public Property IDTIPIRA() As Int32
      Get
        Try
          Return CType(Me(Me.tableIRASPRANCA.IDTIPIRAColumn), Integer)
        Catch e As InvalidCastException
          Throw New StrongTypingException("Cannot get value IDTIPIRA because it is DBNull.", e)
        End Try
      End Get
      Set(ByVal Value As Int32)
        Me(Me.tableIRASPRANCA.IDTIPIRAColumn) = Value
      End Set
    End Property

    Public Function IsIDTIPIRANull() As Boolean
      Return Me.IsNull(tableIRASPRANCA.IDTIPIRAColumn)
    End Function 'IsIDTIPIRANull
    Public Sub SetIDTIPIRANull()
      Me(Me.tableIRASPRANCA.IDTIPIRAColumn) = System.Convert.DBNull
    End Sub 'SetIDTIPIRANull

    ''' <summary>
    ''' Last NAZIV column; like the others, it stays DBNull after AddIRASPRANCARow until set.
    ''' </summary>
    Public Property NAZIVTIPIRA() As String
      Get
        Try
          Return CType(Me(Me.tableIRASPRANCA.NAZIVTIPIRAColumn), String)
        Catch e As InvalidCastException
          Throw New StrongTypingException("Cannot get value NAZIVTIPIRA because it is DBNull.", e)
        End Try
      End Get
      Set(ByVal Value As String)
        Me(Me.tableIRASPRANCA.NAZIVTIPIRAColumn) = Value
      End Set
    End Property

    Public Function IsNAZIVTIPIRANull() As Boolean
      Return Me.IsNull(tableIRASPRANCA.NAZIVTIPIRAColumn)
    End Function 'IsNAZIVTIPIRANull
    Public Sub SetNAZIVTIPIRANull()
      Me(Me.tableIRASPRANCA.NAZIVTIPIRAColumn) = System.Convert.DBNull
    End Sub 'SetNAZIVTIPIRANull
  End Class 'IRASPRANCARow
  ''' <summary>
  ''' Event arguments for the four typed row events, pairing the typed row with the DataRowAction
  ''' the base event reported.
  ''' </summary>
  Public Class IRASPRANCARowChangeEvent
    Inherits EventArgs
    ''' <summary>
    ''' Public fields backing Row and Action; one instance is built per raise and passed to every
    ''' handler of that raise.
    ''' </summary>
    Public eventRow As IRASPRANCARow
    Public eventAction As DataRowAction
    ''' <summary>
    ''' Built by the table's On overrides, with the row already cast to IRASPRANCARow.
    ''' </summary>
    Public Sub New(ByVal row As IRASPRANCARow, ByVal action As DataRowAction)
      MyBase.New()
      Me.eventRow = row
      Me.eventAction = action
    End Sub 'New
    Public ReadOnly Property Row() As IRASPRANCARow
      Get
        Return Me.eventRow
      End Get
    End Property
    Public ReadOnly Property Action() As DataRowAction
      Get
        Return Me.eventAction
      End Get
    End Property
  End Class 'IRASPRANCARowChangeEvent
  ''' <summary>
  ''' Handler signature for the four typed events; sender is the IRASPRANCADataTable that raised
  ''' them.
  ''' </summary>
  Public Delegate Sub IRASPRANCARowChangeEventHandler(ByVal sender As Object, ByVal e As IRASPRANCARowChangeEvent)
End Class 'IRASPRANCADataSet
