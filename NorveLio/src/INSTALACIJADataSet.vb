' Defines a typed DataSet whose table stores one record per combination of three integer IDs, with
' a quantity and three optional display-name columns. The parameterless constructor builds the
' schema in code. XML loading and remoting deserialization instead add an empty typed table, copy
' dataset settings, merge in the schema or the data, and then call InitVars to re-bind the typed
' fields. Rows are always INSTALACIJARow objects because the table overrides row creation. Typed
' properties on the row read and write through column fields that the table caches. The table also
' re-raises each base row event as a typed event carrying the row and its DataRowAction.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports System.Xml

<Serializable(), _
System.ComponentModel.Designer("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class INSTALACIJADataSet
    Inherits DataSet

    ''' <summary>
    ''' Typed handle on the table inside Tables. InitClass creates it, and InitVars re-reads it by
    ''' name after XML loading, deserialization and cloning. It is Nothing whenever no table named
    ''' INSTALACIJA exists.
    ''' </summary>
    Public tableINSTALACIJA As INSTALACIJADataTable

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property INSTALACIJA() As INSTALACIJADataTable
        Get
            Return Me.tableINSTALACIJA
        End Get
    End Property

    ''' <summary>
    ''' Builds the fixed schema directly, while the deserialization paths rebuild it from a schema
    ''' and then call InitVars.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitClass()
    End Sub

    ''' <summary>
    ''' Produces the schema by a round trip: WriteXmlSchema fills an in-memory stream, and
    ''' XmlSchema.Read parses it back.
    ''' </summary>
    Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema
        Dim stream As New System.IO.MemoryStream
        Me.WriteXmlSchema(New System.Xml.XmlTextWriter(stream, Nothing))
        ' Rewinds the stream so the reader starts at the first byte written, not at the end where
        ' the writer left it.
        stream.Position = 0
        Return System.Xml.Schema.XmlSchema.Read(New System.Xml.XmlTextReader(stream), Nothing)
    End Function
    ''' <summary>
    ''' Loads the XML into an untyped DataSet first, then rebuilds this instance from it. Reset
    ''' clears the current tables, an empty typed table is added under the same name, dataset-level
    ''' settings are copied, and Merge fills in columns, rows and any other tables found. InitVars
    ''' must come last, because column fields can only be bound once Merge has created the columns.
    ''' </summary>
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As XmlReader)
        Reset()
        Dim ds As New DataSet
        ds.ReadXml(reader)

        If Not (ds.Tables("INSTALACIJA") Is Nothing) Then
            ' The copy constructor takes only table-level settings and no columns. The empty typed
            ' table must be in Tables before the Merge so that merged rows land in it and are
            ' built by NewRowFromBuilder.
            Tables.Add(New INSTALACIJADataTable(ds.Tables("INSTALACIJA")))
        End If

        Me.DataSetName = ds.DataSetName
        Me.Prefix = ds.Prefix
        Me.Namespace = ds.Namespace
        Me.Locale = ds.Locale
        Me.CaseSensitive = ds.CaseSensitive
        Me.EnforceConstraints = ds.EnforceConstraints
        ' MissingSchemaAction.Add makes Merge create every column that the empty typed table
        ' lacks, and that is what gives the table its columns here.
        Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
        Me.InitVars()
    End Sub

    'This constructor is used during the remoting deserialization process 
    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        ' The schema string stored under XmlSchema decides how the shape is rebuilt. When the
        ' string is present, the same sequence as ReadXmlSerializable (empty table, settings,
        ' Merge, InitVars) runs against a schema-only DataSet. When it is absent, InitClass builds
        ' the built-in schema. In either case GetSerializationData then reads the serialized data
        ' into the result.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        If Not (strSchema Is Nothing) Then
            Dim ds As DataSet = New DataSet()
            ' ReadXmlSchema reads structure only, so no rows exist yet at this point.
            ds.ReadXmlSchema(New XmlTextReader(New System.IO.StringReader(strSchema)))
            If Not (ds.Tables("INSTALACIJA") Is Nothing) Then
                Tables.Add(New INSTALACIJADataTable(ds.Tables("INSTALACIJA")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merging a schema-only DataSet copies columns and constraints into the typed table
            ' and leaves it empty until GetSerializationData runs.
            Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            ' With no schema in the payload, the data is read against the fixed schema that
            ' InitClass builds.
            Me.InitClass()
        End If
        Me.GetSerializationData(info, context)
    End Sub

    ''' <summary>
    ''' Sets the dataset identity and attaches one new typed table, whose constructor has already
    ''' created all seven columns and the key. ExtendedProperties is a Hashtable, so Add throws
    ''' ArgumentException on a repeated key and this may run only once per instance.
    ''' </summary>
    Private Sub InitClass()
        Me.DataSetName = "INSTALACIJADataSet"
        Me.Namespace = "http://www.tempuri.org/INSTALACIJA"
        Me.tableINSTALACIJA = New INSTALACIJADataTable()
        Me.Tables.Add(Me.tableINSTALACIJA)
        Me.ExtendedProperties.Add("DataAdapterName", "INSTALACIJADataAdapter")
        Me.ExtendedProperties.Add("Vallevan.PermissionBaseId", "1006")
        Me.ExtendedProperties.Add("DataSetName", "INSTALACIJADataSet")
        Me.ExtendedProperties.Add("DataAdapterInterfaceName", "IINSTALACIJADataAdapter")
        Me.ExtendedProperties.Add("ObjectName", "INSTALACIJA")
        Me.ExtendedProperties.Add("ObjectDescription", "Zaduženja automatskog fakturiranja")
        Me.ExtendedProperties.Add("ObjectType", "BusinessComponent")
        Me.ExtendedProperties.Add("ObjectPath", "\BusinessComponents")
        Me.ExtendedProperties.Add("NameSpace", "NorveLio")
        Me.ExtendedProperties.Add("DataChangeFrequency", "PrettyOften")
        Me.ExtendedProperties.Add("CachePriority", "Medium")
    End Sub

    ''' <summary>
    ''' The base Clone copies structure without rows. InitVars then re-binds tableINSTALACIJA and
    ''' the column fields by name to the tables and columns now inside the copy.
    ''' </summary>
    Public Overrides Function Clone() As DataSet
        Dim cln As INSTALACIJADataSet = CType(MyBase.Clone, INSTALACIJADataSet)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Looks up the table by name. The CType throws InvalidCastException if a table named
    ''' INSTALACIJA exists but is not the typed class. A missing table leaves the field Nothing and
    ''' skips column binding.
    ''' </summary>
    Friend Sub InitVars()
        Me.tableINSTALACIJA = CType(Me.Tables("INSTALACIJA"), INSTALACIJADataTable)
        If Not (Me.tableINSTALACIJA Is Nothing) Then
            Me.tableINSTALACIJA.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' Returning False here and in ShouldSerializeRelations keeps the designer from emitting the
    ''' Tables and Relations collections as code, since InitClass recreates them.
    ''' </summary>
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Follows the ShouldSerialize plus property-name convention, which the designer finds by
    ''' reflection. Returning False keeps the INSTALACIJA property out of generated code.
    ''' </summary>
    Private Function ShouldSerializeINSTALACIJA() As Boolean
        Return False
    End Function

    '''<summary>
    ''' Represents the strongly named DataTable class.
    '''</summary>
    <Serializable()> Public Class INSTALACIJADataTable
        Inherits DataTable
        Implements IEnumerable

        ''' <summary>
        ''' Column references bound by InitClass for a new schema or by InitVars for an existing
        ''' one. Every row property reads through these fields, so a field left Nothing makes the
        ''' matching row property fail.
        ''' </summary>
        Public columnTKODOBIVAPAUSALIDDJELATNIK As DataColumn
        Public columnTKODOBIVAPAUSALIME As DataColumn
        Public columnPARTNERZADUZENJEIDPARTNER As DataColumn
        Public columnPARTNERZADUZENJENAZIVPARTNER As DataColumn
        Public columnPROIZVODZADUZENJEIDPROIZVOD As DataColumn
        Public columnPROIZVODZADUZENJENAZIVPROIZVOD As DataColumn
        Public columnKOLICINAZADUZENJA As DataColumn

        ''' <summary>
        ''' Creates the table with all columns and the composite key already in place.
        ''' </summary>
        Friend Sub New()
            MyBase.New("INSTALACIJA")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Binary deserialization path: the base restores columns and rows, then InitVars re-binds
        ''' the fields to them by name.
        ''' </summary>
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        ''' <summary>
        ''' Copies only table-level settings from an existing table, never its columns or rows, so
        ''' callers follow it with Merge and InitVars. table must belong to a DataSet, because
        ''' table.DataSet is dereferenced. Case sensitivity, locale and namespace are set only when
        ''' they differ from the source dataset's values, so otherwise they keep following whichever
        ''' dataset this table joins.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by culture name. For example, two different CultureInfo
            ' instances that both print en-US count as equal, so Locale is left unset.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Counts every entry in Rows, including rows marked Deleted whose deletion has not been
        ''' accepted.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public ReadOnly Property TKODOBIVAPAUSALIDDJELATNIKColumn() As DataColumn
            Get
                Return Me.columnTKODOBIVAPAUSALIDDJELATNIK
            End Get
        End Property

        Public ReadOnly Property TKODOBIVAPAUSALIMEColumn() As DataColumn
            Get
                Return Me.columnTKODOBIVAPAUSALIME
            End Get
        End Property

        Public ReadOnly Property PARTNERZADUZENJEIDPARTNERColumn() As DataColumn
            Get
                Return Me.columnPARTNERZADUZENJEIDPARTNER
            End Get
        End Property

        Public ReadOnly Property PARTNERZADUZENJENAZIVPARTNERColumn() As DataColumn
            Get
                Return Me.columnPARTNERZADUZENJENAZIVPARTNER
            End Get
        End Property

        Public ReadOnly Property PROIZVODZADUZENJEIDPROIZVODColumn() As DataColumn
            Get
                Return Me.columnPROIZVODZADUZENJEIDPROIZVOD
            End Get
        End Property

        Public ReadOnly Property PROIZVODZADUZENJENAZIVPROIZVODColumn() As DataColumn
            Get
                Return Me.columnPROIZVODZADUZENJENAZIVPROIZVOD
            End Get
        End Property

        Public ReadOnly Property KOLICINAZADUZENJAColumn() As DataColumn
            Get
                Return Me.columnKOLICINAZADUZENJA
            End Get
        End Property

        ''' <summary>
        ''' Positional access into Rows, where an index outside 0 to Count-1 throws. The cast holds
        ''' because NewRowFromBuilder makes every row an INSTALACIJARow.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As INSTALACIJARow
            Get
                Return CType(Me.Rows(index), INSTALACIJARow)
            End Get
        End Property

        ''' <summary>
        ''' Typed counterparts of the base row events, raised in the On overrides below after the
        ''' base handler has run.
        ''' </summary>
        Public Event INSTALACIJARowChanged As INSTALACIJARowChangeEventHandler

        Public Event INSTALACIJARowChanging As INSTALACIJARowChangeEventHandler

        Public Event INSTALACIJARowDeleted As INSTALACIJARowChangeEventHandler

        Public Event INSTALACIJARowDeleting As INSTALACIJARowChangeEventHandler

        ''' <summary>
        ''' Adds a row created by NewINSTALACIJARow. Rows.Add throws on a duplicate key, on DBNull
        ''' in any of the four non-nullable columns, or if the row already belongs to a table.
        ''' </summary>
        Public Overloads Sub AddINSTALACIJARow(ByVal row As INSTALACIJARow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Creates and adds a row from the three key values and the quantity, leaving the three
        ''' name columns DBNull. For example, (12, 400, 7, 3) adds a row with key 12/400/7 and
        ''' quantity 3. A second call with 12, 400, 7 then throws ConstraintException because the
        ''' key repeats.
        ''' </summary>
        Public Overloads Function AddINSTALACIJARow(ByVal tKODOBIVAPAUSALIDDJELATNIK As Int32, ByVal pARTNERZADUZENJEIDPARTNER As Int32, ByVal pROIZVODZADUZENJEIDPROIZVOD As Int32, ByVal kOLICINAZADUZENJA As Int32) As INSTALACIJARow
            Dim rowINSTALACIJARow As INSTALACIJARow = CType(Me.NewRow, INSTALACIJARow)
            rowINSTALACIJARow("TKODOBIVAPAUSALIDDJELATNIK") = tKODOBIVAPAUSALIDDJELATNIK
            rowINSTALACIJARow("PARTNERZADUZENJEIDPARTNER") = pARTNERZADUZENJEIDPARTNER
            rowINSTALACIJARow("PROIZVODZADUZENJEIDPROIZVOD") = pROIZVODZADUZENJEIDPROIZVOD
            rowINSTALACIJARow("KOLICINAZADUZENJA") = kOLICINAZADUZENJA
            Me.Rows.Add(rowINSTALACIJARow)
            Return rowINSTALACIJARow
        End Function

        Public Function FindByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNERPROIZVODZADUZENJEIDPROIZVOD(ByVal tKODOBIVAPAUSALIDDJELATNIK As Int32, ByVal pARTNERZADUZENJEIDPARTNER As Int32, ByVal pROIZVODZADUZENJEIDPROIZVOD As Int32) As INSTALACIJARow
            ' Rows.Find matches the values against the key columns in the order they were given to
            ' PrimaryKey in InitClass. It returns Nothing when no row matches.
            Return CType(Me.Rows.Find(New Object() {tKODOBIVAPAUSALIDDJELATNIK, pARTNERZADUZENJEIDPARTNER, pROIZVODZADUZENJEIDPROIZVOD}), INSTALACIJARow)
        End Function

        ''' <summary>
        ''' Enumerates the live Rows collection, so the table can be used directly in For Each and
        ''' yields INSTALACIJARow objects typed as Object.
        ''' </summary>
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' Structure-only copy, after which InitVars re-binds the copy's column fields by name to
        ''' the columns it now holds.
        ''' </summary>
        Public Overloads Overrides Function Clone() As DataTable
            Dim cln As INSTALACIJADataTable = CType(MyBase.Clone(), INSTALACIJADataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Re-binds each column field by name. A column absent from the table sets that field to
        ''' Nothing without raising an error.
        ''' </summary>
        Friend Sub InitVars()
            columnTKODOBIVAPAUSALIDDJELATNIK = MyBase.Columns("TKODOBIVAPAUSALIDDJELATNIK")
            columnTKODOBIVAPAUSALIME = MyBase.Columns("TKODOBIVAPAUSALIME")
            columnPARTNERZADUZENJEIDPARTNER = MyBase.Columns("PARTNERZADUZENJEIDPARTNER")
            columnPARTNERZADUZENJENAZIVPARTNER = MyBase.Columns("PARTNERZADUZENJENAZIVPARTNER")
            columnPROIZVODZADUZENJEIDPROIZVOD = MyBase.Columns("PROIZVODZADUZENJEIDPROIZVOD")
            columnPROIZVODZADUZENJENAZIVPROIZVOD = MyBase.Columns("PROIZVODZADUZENJENAZIVPROIZVOD")
            columnKOLICINAZADUZENJA = MyBase.Columns("KOLICINAZADUZENJA")
        End Sub

        ''' <summary>
        ''' Builds the fixed schema: three non-nullable Int32 columns that together form the key,
        ''' three nullable String columns with MaxLength 100, 100 and 150, and a non-nullable Int32
        ''' quantity. Columns are added before PrimaryKey is set because a key may use only columns
        ''' already in the table.
        ''' </summary>
        Public Sub InitClass()
            columnTKODOBIVAPAUSALIDDJELATNIK = New DataColumn("TKODOBIVAPAUSALIDDJELATNIK", GetType(Int32), "", System.Data.MappingType.Element)
            columnTKODOBIVAPAUSALIDDJELATNIK.AllowDBNull = False
            columnTKODOBIVAPAUSALIDDJELATNIK.Caption = "Šif.djelatnika"
            ' A DBNull default on a non-nullable column means a fresh row has no usable value
            ' until the caller sets one. Adding the row while it is still unset throws
            ' NoNullAllowedException.
            columnTKODOBIVAPAUSALIDDJELATNIK.DefaultValue = System.Convert.DBNull
            ' These ExtendedProperties strings only record column settings as text, such as Length
            ' 6 or IsKey true. DataColumn itself enforces only the type, AllowDBNull and
            ' MaxLength.
            columnTKODOBIVAPAUSALIDDJELATNIK.ExtendedProperties.Add("SuperType", "IDDJELATNIK")
            columnTKODOBIVAPAUSALIDDJELATNIK.ExtendedProperties.Add("SubtypeGroup", "TKODOBIVAPAUSAL")
            columnTKODOBIVAPAUSALIDDJELATNIK.ExtendedProperties.Add("IsKey", "true")
            columnTKODOBIVAPAUSALIDDJELATNIK.ExtendedProperties.Add("ReadOnly", "false")
            columnTKODOBIVAPAUSALIDDJELATNIK.ExtendedProperties.Add("VallevanType", "int")
            columnTKODOBIVAPAUSALIDDJELATNIK.ExtendedProperties.Add("Description", "Šif.djelatnika")
            columnTKODOBIVAPAUSALIDDJELATNIK.ExtendedProperties.Add("Length", "6")
            columnTKODOBIVAPAUSALIDDJELATNIK.ExtendedProperties.Add("Decimals", "0")
            columnTKODOBIVAPAUSALIDDJELATNIK.ExtendedProperties.Add("AllowDBNulls", "false")
            columnTKODOBIVAPAUSALIDDJELATNIK.ExtendedProperties.Add("IsInReader", "true")
            columnTKODOBIVAPAUSALIDDJELATNIK.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnTKODOBIVAPAUSALIDDJELATNIK.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnTKODOBIVAPAUSALIDDJELATNIK.ExtendedProperties.Add("Vallevan.InternalName", "TKODOBIVAPAUSALIDDJELATNIK")
            MyBase.Columns.Add(columnTKODOBIVAPAUSALIDDJELATNIK)

            columnTKODOBIVAPAUSALIME = New DataColumn("TKODOBIVAPAUSALIME", GetType(String), "", System.Data.MappingType.Element)
            columnTKODOBIVAPAUSALIME.AllowDBNull = True
            columnTKODOBIVAPAUSALIME.Caption = "Prezime i ime"
            ' MaxLength makes assigning a string longer than 100 characters throw
            ' ArgumentException, while the Length entry below is text only.
            columnTKODOBIVAPAUSALIME.MaxLength = 100
            columnTKODOBIVAPAUSALIME.DefaultValue = System.Convert.DBNull
            columnTKODOBIVAPAUSALIME.ExtendedProperties.Add("SuperType", "IME")
            columnTKODOBIVAPAUSALIME.ExtendedProperties.Add("SubtypeGroup", "TKODOBIVAPAUSAL")
            columnTKODOBIVAPAUSALIME.ExtendedProperties.Add("IsKey", "false")
            columnTKODOBIVAPAUSALIME.ExtendedProperties.Add("ReadOnly", "true")
            columnTKODOBIVAPAUSALIME.ExtendedProperties.Add("VallevanType", "svchar")
            columnTKODOBIVAPAUSALIME.ExtendedProperties.Add("Description", "Prezime i ime")
            columnTKODOBIVAPAUSALIME.ExtendedProperties.Add("Length", "100")
            columnTKODOBIVAPAUSALIME.ExtendedProperties.Add("Decimals", "0")
            columnTKODOBIVAPAUSALIME.ExtendedProperties.Add("AllowDBNulls", "true")
            columnTKODOBIVAPAUSALIME.ExtendedProperties.Add("IsInReader", "true")
            columnTKODOBIVAPAUSALIME.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnTKODOBIVAPAUSALIME.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnTKODOBIVAPAUSALIME.ExtendedProperties.Add("Vallevan.InternalName", "TKODOBIVAPAUSALIME")
            MyBase.Columns.Add(columnTKODOBIVAPAUSALIME)

            columnPARTNERZADUZENJEIDPARTNER = New DataColumn("PARTNERZADUZENJEIDPARTNER", GetType(Int32), "", System.Data.MappingType.Element)
            columnPARTNERZADUZENJEIDPARTNER.AllowDBNull = False
            columnPARTNERZADUZENJEIDPARTNER.Caption = "Šifra partnera"
            columnPARTNERZADUZENJEIDPARTNER.DefaultValue = System.Convert.DBNull
            columnPARTNERZADUZENJEIDPARTNER.ExtendedProperties.Add("SuperType", "IDPARTNER")
            columnPARTNERZADUZENJEIDPARTNER.ExtendedProperties.Add("SubtypeGroup", "PARTNERZADUZENJE")
            columnPARTNERZADUZENJEIDPARTNER.ExtendedProperties.Add("IsKey", "true")
            columnPARTNERZADUZENJEIDPARTNER.ExtendedProperties.Add("ReadOnly", "false")
            columnPARTNERZADUZENJEIDPARTNER.ExtendedProperties.Add("VallevanType", "int")
            columnPARTNERZADUZENJEIDPARTNER.ExtendedProperties.Add("Description", "Šifra partnera")
            columnPARTNERZADUZENJEIDPARTNER.ExtendedProperties.Add("Length", "9")
            columnPARTNERZADUZENJEIDPARTNER.ExtendedProperties.Add("Decimals", "0")
            columnPARTNERZADUZENJEIDPARTNER.ExtendedProperties.Add("AllowDBNulls", "false")
            columnPARTNERZADUZENJEIDPARTNER.ExtendedProperties.Add("IsInReader", "true")
            columnPARTNERZADUZENJEIDPARTNER.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnPARTNERZADUZENJEIDPARTNER.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnPARTNERZADUZENJEIDPARTNER.ExtendedProperties.Add("Vallevan.InternalName", "PARTNERZADUZENJEIDPARTNER")
            MyBase.Columns.Add(columnPARTNERZADUZENJEIDPARTNER)

            columnPARTNERZADUZENJENAZIVPARTNER = New DataColumn("PARTNERZADUZENJENAZIVPARTNER", GetType(String), "", System.Data.MappingType.Element)
            columnPARTNERZADUZENJENAZIVPARTNER.AllowDBNull = True
            columnPARTNERZADUZENJENAZIVPARTNER.Caption = "Naziv partnera"
            columnPARTNERZADUZENJENAZIVPARTNER.MaxLength = 100
            columnPARTNERZADUZENJENAZIVPARTNER.DefaultValue = System.Convert.DBNull
            columnPARTNERZADUZENJENAZIVPARTNER.ExtendedProperties.Add("SuperType", "NAZIVPARTNER")
            columnPARTNERZADUZENJENAZIVPARTNER.ExtendedProperties.Add("SubtypeGroup", "PARTNERZADUZENJE")
            columnPARTNERZADUZENJENAZIVPARTNER.ExtendedProperties.Add("IsKey", "false")
            columnPARTNERZADUZENJENAZIVPARTNER.ExtendedProperties.Add("ReadOnly", "true")
            columnPARTNERZADUZENJENAZIVPARTNER.ExtendedProperties.Add("VallevanType", "svchar")
            columnPARTNERZADUZENJENAZIVPARTNER.ExtendedProperties.Add("Description", "Naziv partnera")
            columnPARTNERZADUZENJENAZIVPARTNER.ExtendedProperties.Add("Length", "100")
            columnPARTNERZADUZENJENAZIVPARTNER.ExtendedProperties.Add("Decimals", "0")
            columnPARTNERZADUZENJENAZIVPARTNER.ExtendedProperties.Add("AllowDBNulls", "true")
            ' RightTrim is present on this column alone and is stored as metadata; no trimming
            ' happens in this class.
            columnPARTNERZADUZENJENAZIVPARTNER.ExtendedProperties.Add("RightTrim", "true")
            columnPARTNERZADUZENJENAZIVPARTNER.ExtendedProperties.Add("IsInReader", "true")
            columnPARTNERZADUZENJENAZIVPARTNER.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnPARTNERZADUZENJENAZIVPARTNER.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnPARTNERZADUZENJENAZIVPARTNER.ExtendedProperties.Add("Vallevan.InternalName", "PARTNERZADUZENJENAZIVPARTNER")
            MyBase.Columns.Add(columnPARTNERZADUZENJENAZIVPARTNER)

            columnPROIZVODZADUZENJEIDPROIZVOD = New DataColumn("PROIZVODZADUZENJEIDPROIZVOD", GetType(Int32), "", System.Data.MappingType.Element)
            columnPROIZVODZADUZENJEIDPROIZVOD.AllowDBNull = False
            columnPROIZVODZADUZENJEIDPROIZVOD.Caption = "Šifra proizvoda"
            columnPROIZVODZADUZENJEIDPROIZVOD.DefaultValue = System.Convert.DBNull
            columnPROIZVODZADUZENJEIDPROIZVOD.ExtendedProperties.Add("SuperType", "IDPROIZVOD")
            columnPROIZVODZADUZENJEIDPROIZVOD.ExtendedProperties.Add("SubtypeGroup", "PROIZVODZADUZENJE")
            columnPROIZVODZADUZENJEIDPROIZVOD.ExtendedProperties.Add("IsKey", "true")
            columnPROIZVODZADUZENJEIDPROIZVOD.ExtendedProperties.Add("ReadOnly", "false")
            columnPROIZVODZADUZENJEIDPROIZVOD.ExtendedProperties.Add("VallevanType", "int")
            columnPROIZVODZADUZENJEIDPROIZVOD.ExtendedProperties.Add("Description", "Šifra proizvoda")
            columnPROIZVODZADUZENJEIDPROIZVOD.ExtendedProperties.Add("Length", "6")
            columnPROIZVODZADUZENJEIDPROIZVOD.ExtendedProperties.Add("Decimals", "0")
            columnPROIZVODZADUZENJEIDPROIZVOD.ExtendedProperties.Add("AllowDBNulls", "false")
            columnPROIZVODZADUZENJEIDPROIZVOD.ExtendedProperties.Add("IsInReader", "true")
            columnPROIZVODZADUZENJEIDPROIZVOD.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnPROIZVODZADUZENJEIDPROIZVOD.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnPROIZVODZADUZENJEIDPROIZVOD.ExtendedProperties.Add("Vallevan.InternalName", "PROIZVODZADUZENJEIDPROIZVOD")
            MyBase.Columns.Add(columnPROIZVODZADUZENJEIDPROIZVOD)

            columnPROIZVODZADUZENJENAZIVPROIZVOD = New DataColumn("PROIZVODZADUZENJENAZIVPROIZVOD", GetType(String), "", System.Data.MappingType.Element)
            columnPROIZVODZADUZENJENAZIVPROIZVOD.AllowDBNull = True
            columnPROIZVODZADUZENJENAZIVPROIZVOD.Caption = "Naziv proizvoda"
            columnPROIZVODZADUZENJENAZIVPROIZVOD.MaxLength = 150
            columnPROIZVODZADUZENJENAZIVPROIZVOD.DefaultValue = System.Convert.DBNull
            columnPROIZVODZADUZENJENAZIVPROIZVOD.ExtendedProperties.Add("SuperType", "NAZIVPROIZVOD")
            columnPROIZVODZADUZENJENAZIVPROIZVOD.ExtendedProperties.Add("SubtypeGroup", "PROIZVODZADUZENJE")
            columnPROIZVODZADUZENJENAZIVPROIZVOD.ExtendedProperties.Add("IsKey", "false")
            columnPROIZVODZADUZENJENAZIVPROIZVOD.ExtendedProperties.Add("ReadOnly", "true")
            columnPROIZVODZADUZENJENAZIVPROIZVOD.ExtendedProperties.Add("VallevanType", "svchar")
            columnPROIZVODZADUZENJENAZIVPROIZVOD.ExtendedProperties.Add("Description", "Naziv proizvoda")
            columnPROIZVODZADUZENJENAZIVPROIZVOD.ExtendedProperties.Add("Length", "150")
            columnPROIZVODZADUZENJENAZIVPROIZVOD.ExtendedProperties.Add("Decimals", "0")
            columnPROIZVODZADUZENJENAZIVPROIZVOD.ExtendedProperties.Add("AllowDBNulls", "true")
            columnPROIZVODZADUZENJENAZIVPROIZVOD.ExtendedProperties.Add("IsInReader", "true")
            columnPROIZVODZADUZENJENAZIVPROIZVOD.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnPROIZVODZADUZENJENAZIVPROIZVOD.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnPROIZVODZADUZENJENAZIVPROIZVOD.ExtendedProperties.Add("Vallevan.InternalName", "PROIZVODZADUZENJENAZIVPROIZVOD")
            MyBase.Columns.Add(columnPROIZVODZADUZENJENAZIVPROIZVOD)

            ' The quantity is not part of the key, so any number of rows may share a value, and as
            ' an Int32 it accepts zero and negatives.
            columnKOLICINAZADUZENJA = New DataColumn("KOLICINAZADUZENJA", GetType(Int32), "", System.Data.MappingType.Element)
            columnKOLICINAZADUZENJA.AllowDBNull = False
            columnKOLICINAZADUZENJA.Caption = "Kolicina zaduzenja"
            columnKOLICINAZADUZENJA.DefaultValue = System.Convert.DBNull
            columnKOLICINAZADUZENJA.ExtendedProperties.Add("IsKey", "false")
            columnKOLICINAZADUZENJA.ExtendedProperties.Add("ReadOnly", "false")
            columnKOLICINAZADUZENJA.ExtendedProperties.Add("VallevanType", "int")
            columnKOLICINAZADUZENJA.ExtendedProperties.Add("Description", "Kolicina zaduzenja")
            columnKOLICINAZADUZENJA.ExtendedProperties.Add("Length", "6")
            columnKOLICINAZADUZENJA.ExtendedProperties.Add("Decimals", "0")
            columnKOLICINAZADUZENJA.ExtendedProperties.Add("AllowDBNulls", "false")
            columnKOLICINAZADUZENJA.ExtendedProperties.Add("IsInReader", "true")
            columnKOLICINAZADUZENJA.ExtendedProperties.Add("Vallevan.Casing", "default")
            columnKOLICINAZADUZENJA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            columnKOLICINAZADUZENJA.ExtendedProperties.Add("Vallevan.InternalName", "KOLICINAZADUZENJA")
            MyBase.Columns.Add(columnKOLICINAZADUZENJA)

            ' Uniqueness is checked on the three ID columns together, so 12/400/7 and 12/400/8 can
            ' coexist. Setting PrimaryKey also adds a unique constraint and keeps these columns
            ' non-nullable.
            Me.PrimaryKey = New DataColumn() {columnTKODOBIVAPAUSALIDDJELATNIK, columnPARTNERZADUZENJEIDPARTNER, columnPROIZVODZADUZENJEIDPROIZVOD}
            Me.ExtendedProperties.Add("ParentLvl", "")
            Me.ExtendedProperties.Add("LevelName", "INSTALACIJA")
            Me.ExtendedProperties.Add("Description", "Zaduženja automatskog fakturiranja")
            Me.ExtendedProperties.Add("Vallevan.EditInDataGrid", "True")
        End Sub

        ''' <summary>
        ''' Returns a detached row with every column DBNull. The row joins the table only through
        ''' AddINSTALACIJARow or Rows.Add.
        ''' </summary>
        Public Function NewINSTALACIJARow() As INSTALACIJARow
            Return CType(Me.NewRow(), INSTALACIJARow)
        End Function

        ''' <summary>
        ''' The base NewRow calls this method, and returning INSTALACIJARow here is what lets every
        ''' CType to INSTALACIJARow in this file succeed.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New INSTALACIJARow(builder)
        End Function

        ''' <summary>
        ''' Tells the base table which row class it holds, so it can build arrays of that type.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(INSTALACIJARow)
        End Function

        ''' <summary>
        ''' The base runs first, so ordinary RowChanged handlers see the change before the typed
        ''' event, which carries the same row and DataRowAction.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent INSTALACIJARowChanged(Me, New INSTALACIJARowChangeEvent(CType(e.Row, INSTALACIJARow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent INSTALACIJARowChanging(Me, New INSTALACIJARowChangeEvent(CType(e.Row, INSTALACIJARow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent INSTALACIJARowDeleted(Me, New INSTALACIJARowChangeEvent(CType(e.Row, INSTALACIJARow), e.Action))
        End Sub

        ''' <summary>
        ''' Raised before the deletion takes effect, while the row's current values can still be
        ''' read.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent INSTALACIJARowDeleting(Me, New INSTALACIJARowChangeEvent(CType(e.Row, INSTALACIJARow), e.Action))
        End Sub

        ''' <summary>
        ''' Rows.Remove takes the row out of the collection entirely, unlike DataRow.Delete, so it
        ''' no longer appears in Rows or in GetChanges.
        ''' </summary>
        Public Sub RemoveINSTALACIJARow(ByVal row As INSTALACIJARow)
            Me.Rows.Remove(row)
        End Sub

        Private Sub INSTALACIJADataTable_ColumnChanging(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs) Handles Me.ColumnChanging
            If e.Column.ColumnName = Me.PARTNERZADUZENJENAZIVPARTNERColumn.ColumnName Then
            End If
        End Sub

    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class INSTALACIJARow
        Inherits DataRow

        ''' <summary>
        ''' Owning table, cached at construction, through whose column fields every property
        ''' accessor reads.
        ''' </summary>
        Public tableINSTALACIJA As INSTALACIJADataTable

        ''' <summary>
        ''' Rows are created only through NewRowFromBuilder, and the builder has already tied the
        ''' row to its table, so Me.Table is the typed table here.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableINSTALACIJA = CType(Me.Table, INSTALACIJADataTable)
        End Sub

        ''' <summary>
        ''' Reading this key column while it is DBNull, as on a new row before assignment, throws
        ''' InvalidCastException directly because this getter has no StrongTypingException wrapper.
        ''' </summary>
        Public Property TKODOBIVAPAUSALIDDJELATNIK() As Int32
            Get
                Return CType(Me(Me.tableINSTALACIJA.TKODOBIVAPAUSALIDDJELATNIKColumn), Int32)
            End Get
            Set(ByVal Value As Int32)
                Me(Me.tableINSTALACIJA.TKODOBIVAPAUSALIDDJELATNIKColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Can be True only for a row that is not yet in the table, because the column rejects
        ''' DBNull for rows that are.
        ''' </summary>
        Public Function IsTKODOBIVAPAUSALIDDJELATNIKNull() As Boolean
            Return Me.IsNull(Me.tableINSTALACIJA.TKODOBIVAPAUSALIDDJELATNIKColumn)
        End Function


        ''' <summary>
        ''' Reading DBNull fails the String cast, and that InvalidCastException is rethrown as
        ''' StrongTypingException, so call IsTKODOBIVAPAUSALIMENull first when the name may be
        ''' missing.
        ''' </summary>
        Public Property TKODOBIVAPAUSALIME() As String
            Get
                Try
                    Return CType(Me(Me.tableINSTALACIJA.TKODOBIVAPAUSALIMEColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value TKODOBIVAPAUSALIME because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableINSTALACIJA.TKODOBIVAPAUSALIMEColumn) = Value
            End Set
        End Property

        Public Function IsTKODOBIVAPAUSALIMENull() As Boolean
            Return Me.IsNull(Me.tableINSTALACIJA.TKODOBIVAPAUSALIMEColumn)
        End Function

        ''' <summary>
        ''' Resets the name to DBNull, which this column allows.
        ''' </summary>
        Public Sub SetTKODOBIVAPAUSALIMENull()
            Me(Me.tableINSTALACIJA.TKODOBIVAPAUSALIMEColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Changing this key part on a row already in the table re-checks the composite key, and a
        ''' clash with another row throws ConstraintException.
        ''' </summary>
        Public Property PARTNERZADUZENJEIDPARTNER() As Int32
            Get
                Return CType(Me(Me.tableINSTALACIJA.PARTNERZADUZENJEIDPARTNERColumn), Int32)
            End Get
            Set(ByVal Value As Int32)
                Me(Me.tableINSTALACIJA.PARTNERZADUZENJEIDPARTNERColumn) = Value
            End Set
        End Property

        Public Function IsPARTNERZADUZENJEIDPARTNERNull() As Boolean
            Return Me.IsNull(Me.tableINSTALACIJA.PARTNERZADUZENJEIDPARTNERColumn)
        End Function


        ''' <summary>
        ''' Same DBNull rethrow as TKODOBIVAPAUSALIME, and setting a string over 100 characters
        ''' throws ArgumentException.
        ''' </summary>
        Public Property PARTNERZADUZENJENAZIVPARTNER() As String
            Get
                Try
                    Return CType(Me(Me.tableINSTALACIJA.PARTNERZADUZENJENAZIVPARTNERColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value PARTNERZADUZENJENAZIVPARTNER because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableINSTALACIJA.PARTNERZADUZENJENAZIVPARTNERColumn) = Value
            End Set
        End Property

        Public Function IsPARTNERZADUZENJENAZIVPARTNERNull() As Boolean
            Return Me.IsNull(Me.tableINSTALACIJA.PARTNERZADUZENJENAZIVPARTNERColumn)
        End Function

        Public Sub SetPARTNERZADUZENJENAZIVPARTNERNull()
            Me(Me.tableINSTALACIJA.PARTNERZADUZENJENAZIVPARTNERColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Third key part, with the same rules as the other two ID columns: DBNull on reading
        ''' throws InvalidCastException, and a key clash on writing throws ConstraintException.
        ''' </summary>
        Public Property PROIZVODZADUZENJEIDPROIZVOD() As Int32
            Get
                Return CType(Me(Me.tableINSTALACIJA.PROIZVODZADUZENJEIDPROIZVODColumn), Int32)
            End Get
            Set(ByVal Value As Int32)
                Me(Me.tableINSTALACIJA.PROIZVODZADUZENJEIDPROIZVODColumn) = Value
            End Set
        End Property

        Public Function IsPROIZVODZADUZENJEIDPROIZVODNull() As Boolean
            Return Me.IsNull(Me.tableINSTALACIJA.PROIZVODZADUZENJEIDPROIZVODColumn)
        End Function


        ''' <summary>
        ''' Same DBNull rethrow as the other name columns, with a 150-character limit on assignment.
        ''' </summary>
        Public Property PROIZVODZADUZENJENAZIVPROIZVOD() As String
            Get
                Try
                    Return CType(Me(Me.tableINSTALACIJA.PROIZVODZADUZENJENAZIVPROIZVODColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value PROIZVODZADUZENJENAZIVPROIZVOD because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableINSTALACIJA.PROIZVODZADUZENJENAZIVPROIZVODColumn) = Value
            End Set
        End Property

        Public Function IsPROIZVODZADUZENJENAZIVPROIZVODNull() As Boolean
            Return Me.IsNull(Me.tableINSTALACIJA.PROIZVODZADUZENJENAZIVPROIZVODColumn)
        End Function

        Public Sub SetPROIZVODZADUZENJENAZIVPROIZVODNull()
            Me(Me.tableINSTALACIJA.PROIZVODZADUZENJENAZIVPROIZVODColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Because the column forbids DBNull in the table, the wrapper here matters mainly for a
        ''' row whose quantity was never set, such as a fresh NewINSTALACIJARow.
        ''' </summary>
        Public Property KOLICINAZADUZENJA() As Int32
            Get
                Try
                    Return CType(Me(Me.tableINSTALACIJA.KOLICINAZADUZENJAColumn), Int32)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value KOLICINAZADUZENJA because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Int32)
                Me(Me.tableINSTALACIJA.KOLICINAZADUZENJAColumn) = Value
            End Set
        End Property

        Public Function IsKOLICINAZADUZENJANull() As Boolean
            Return Me.IsNull(Me.tableINSTALACIJA.KOLICINAZADUZENJAColumn)
        End Function

        Public Sub SetKOLICINAZADUZENJANull()
            Me(Me.tableINSTALACIJA.KOLICINAZADUZENJAColumn) = System.Convert.DBNull
        End Sub

    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class INSTALACIJARowChangeEvent
        Inherits EventArgs

        ''' <summary>
        ''' Row and action captured when the table raises a typed event; the read-only properties
        ''' below return these same values.
        ''' </summary>
        Public eventRow As INSTALACIJARow
        Public eventAction As DataRowAction

        Public Sub New(ByVal row As INSTALACIJARow, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As INSTALACIJARow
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
    ''' Signature shared by the four typed row events on INSTALACIJADataTable.
    ''' </summary>
    Public Delegate Sub INSTALACIJARowChangeEventHandler(ByVal sender As Object, ByVal e As INSTALACIJARowChangeEvent)

End Class
