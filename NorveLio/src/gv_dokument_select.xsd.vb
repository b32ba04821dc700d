' Defines a typed DataSet with one table of document records. Each record has an integer key, a
' name, a short name, a type id, an optional type name and a Boolean flag. The dataset builds its
' table in InitClass. Whenever the tables are rebuilt by XML reading, binary deserialization or
' cloning, InitVars must run afterwards to rebind the cached table and column fields by name,
' because every typed accessor reads through those fields. Rows read and write values through
' their owning table's column fields, and the table turns the base row events into typed events.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports System.Xml

<Serializable(),  _
 System.ComponentModel.Designer("Vallevan.Designer.BCDesigner, DKDesigner")> _
Public Class DOKUMENTDataSet
    Inherits DataSet
    ''' <summary>
    ''' Cached reference to the typed table, set by InitClass and rebound by InitVars. It becomes
    ''' Nothing when rebuilt contents hold no table named DOKUMENT.
    ''' </summary>
    Public tableDOKUMENT As DOKUMENTDataTable

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property DOKUMENT() As DOKUMENTDataTable
        Get
            Return Me.tableDOKUMENT
        End Get
    End Property

    ''' <summary>
    ''' A fresh instance gets its schema from InitClass, not from any serialized data.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitClass()
    End Sub

    ''' <summary>
    ''' Writes this dataset's schema into memory and parses it back as an XmlSchema object.
    ''' </summary>
    Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema
        Dim im As New System.IO.MemoryStream()
        Me.WriteXmlSchema(New System.Xml.XmlTextWriter(im, Nothing))
        ' The writer leaves the stream at its end, so it must be rewound to 0 or the reader would
        ' find nothing to parse.
        im.Position = 0
        Return System.Xml.Schema.XmlSchema.Read(New System.Xml.XmlTextReader(im), Nothing)
    End Function

    ''' <summary>
    ''' Reset drops the current tables, which leaves tableDOKUMENT stale until InitVars runs at the
    ''' end. The XML is first read into a plain DataSet so its schema and settings can be inspected
    ''' before anything is copied in.
    ''' </summary>
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As XmlReader)
        Me.Reset()
        Dim ds As New DataSet()
        ds.ReadXml(reader)
        If Not (ds.Tables("DOKUMENT") Is Nothing) Then
            ' The typed table is added before the merge so that Merge, which matches tables by
            ' name, fills this typed table instead of creating a plain one. The copy constructor
            ' brings only table-level settings; columns and rows arrive through the merge.
            Me.Tables.Add(New DOKUMENTDataSet.DOKUMENTDataTable(ds.Tables("DOKUMENT")))
        End If
        Me.DataSetName = ds.DataSetName
        Me.Prefix = ds.Prefix
        Me.Namespace = ds.Namespace
        Me.Locale = ds.Locale
        Me.CaseSensitive = ds.CaseSensitive
        Me.EnforceConstraints = ds.EnforceConstraints
        ' With preserveChanges False, incoming values overwrite existing ones.
        ' MissingSchemaAction.Add creates the columns the empty typed table lacks, plus any other
        ' tables in the XML as plain DataTables.
        Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
        ' Rebinds the cached fields to the columns the merge just created; without this the typed
        ' properties would point at nothing.
        Me.InitVars()
    End Sub
    ''' <summary>
    ''' Deserialization constructor. When the stream carries a schema string under "XmlSchema", the
    ''' tables are rebuilt from that schema as in ReadXmlSerializable, but without rows. Otherwise
    ''' the default schema comes from InitClass.
    ''' </summary>
    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        If Not strSchema Is Nothing Then
            Dim ds As New DataSet()
            ds.ReadXmlSchema(New XmlTextReader(New System.IO.StringReader(strSchema)))
            If Not (ds.Tables("DOKUMENT") Is Nothing) Then
                Me.Tables.Add(New DOKUMENTDataSet.DOKUMENTDataTable(ds.Tables("DOKUMENT")))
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
            Me.InitClass()
        End If
        ' Runs on both branches only after the tables exist, so the serialized rows are loaded
        ' into the typed table.
        Me.GetSerializationData(info, context)
    End Sub

    Private Sub InitClass()
        ' DataSetName and Namespace are written into XML and schema output, and
        ' ReadXmlSerializable copies them back from incoming data.
        Me.DataSetName = "DOKUMENTDataSet"
        Me.Namespace = "http://www.tempuri.org/DOKUMENT"
        Me.tableDOKUMENT = New DOKUMENTDataTable()
        Me.Tables.Add(Me.tableDOKUMENT)
        ' These extended properties are metadata for ValleVan tooling. Nothing in this class reads
        ' them.
        Me.ExtendedProperties.Add("DataAdapterName", "DOKUMENTDataAdapter")
        Me.ExtendedProperties.Add("Vallevan.PermissionBaseId", "1003")
        Me.ExtendedProperties.Add("DataSetName", "DOKUMENTDataSet")
        Me.ExtendedProperties.Add("DataAdapterInterfaceName", "IDOKUMENTDataAdapter")
        Me.ExtendedProperties.Add("ObjectName", "DOKUMENT")
        Me.ExtendedProperties.Add("ObjectDescription", "Dokumenti za knjiženje")
        Me.ExtendedProperties.Add("ObjectType", "BusinessComponent")
        Me.ExtendedProperties.Add("ObjectPath", "\BusinessComponents")
        Me.ExtendedProperties.Add("NameSpace", "NorveLio")
        Me.ExtendedProperties.Add("DataChangeFrequency", "AlmostNever")
    End Sub

    ''' <summary>
    ''' The base clone can replace the tables of the new instance, so InitVars rebinds the copy's
    ''' cached fields to the copy's own table instead of leaving them stale.
    ''' </summary>
    Public Overrides Function Clone() As DataSet
        Dim cln As DOKUMENTDataSet = CType(MyBase.Clone, DOKUMENTDataSet)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Looks the table up by name. If it is missing, the field is left Nothing and column binding
    ''' is skipped.
    ''' </summary>
    Friend Sub InitVars()
        Me.tableDOKUMENT = CType(Me.Tables("DOKUMENT"), DOKUMENTDataTable)
        If Not (Me.tableDOKUMENT Is Nothing) Then
            Me.tableDOKUMENT.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' Returning False keeps the Tables collection out of designer code serialization; the table is
    ''' rebuilt by InitClass instead.
    ''' </summary>
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Matched by name to the DOKUMENT property through the ShouldSerialize naming pattern, so
    ''' designer serialization skips that property despite its Content visibility attribute.
    ''' </summary>
    Private Function ShouldSerializeDOKUMENT() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Typed table for document records. Enumerating it walks the underlying Rows collection.
    ''' </summary>
    <Serializable()> _
    Public Class DOKUMENTDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Column fields are bound by InitClass for a new table or by InitVars for a rebuilt one. A
        ''' field is Nothing if the schema it was rebuilt from lacked that column.
        ''' </summary>
        Public columnIDDOKUMENT As DataColumn

        Public columnNAZIVDOKUMENT As DataColumn

        Public columnSKRACENIDOKUMENT As DataColumn

        Public columnIDTIPDOKUMENTA As DataColumn

        Public columnNAZIVTIPDOKUMENTA As DataColumn

        Public columnPS As DataColumn

        ''' <summary>
        ''' The table name "DOKUMENT" is the name that the dataset's InitVars and the read paths
        ''' look up.
        ''' </summary>
        Friend Sub New()
            MyBase.New("DOKUMENT")
            Me.InitClass()
        End Sub
        ''' <summary>
        ''' The base constructor restores columns and rows from the stream; InitVars then binds the
        ''' column fields to them.
        ''' </summary>
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        ''' <summary>
        ''' Copies only table-level settings from a table that belongs to a DataSet, and no columns
        ''' or rows. CaseSensitive, Locale and Namespace are assigned only when they differ from the
        ''' source's dataset, so in the common case the table keeps inheriting them from the dataset
        ''' it joins.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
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
        ''' Counts every entry in Rows, which includes rows marked Deleted until changes are
        ''' accepted.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public ReadOnly Property IDDOKUMENTColumn() As DataColumn
            Get
                Return Me.columnIDDOKUMENT
            End Get
        End Property

        Public ReadOnly Property NAZIVDOKUMENTColumn() As DataColumn
            Get
                Return Me.columnNAZIVDOKUMENT
            End Get
        End Property

        Public ReadOnly Property SKRACENIDOKUMENTColumn() As DataColumn
            Get
                Return Me.columnSKRACENIDOKUMENT
            End Get
        End Property

        Public ReadOnly Property IDTIPDOKUMENTAColumn() As DataColumn
            Get
                Return Me.columnIDTIPDOKUMENTA
            End Get
        End Property

        Public ReadOnly Property NAZIVTIPDOKUMENTAColumn() As DataColumn
            Get
                Return Me.columnNAZIVTIPDOKUMENTA
            End Get
        End Property

        Public ReadOnly Property PSColumn() As DataColumn
            Get
                Return Me.columnPS
            End Get
        End Property

        ''' <summary>
        ''' Casts the row at the given position. An out-of-range index fails in the Rows collection.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As DOKUMENTRow
            Get
                Return CType(Me.Rows(index), DOKUMENTRow)
            End Get
        End Property

        ''' <summary>
        ''' Typed events raised by the OnRow overrides after the base handling.
        ''' </summary>
        Public Event DOKUMENTRowChanged As DOKUMENTRowChangeEventHandler

        Public Event DOKUMENTRowChanging As DOKUMENTRowChangeEventHandler

        Public Event DOKUMENTRowDeleted As DOKUMENTRowChangeEventHandler

        Public Event DOKUMENTRowDeleting As DOKUMENTRowChangeEventHandler

        Public Overloads Sub AddDOKUMENTRow(ByVal row As DOKUMENTRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' NAZIVTIPDOKUMENTA is not set and stays DBNull, which its column allows. Assigning a name
        ''' over 50 characters or a short name over 15 is rejected by MaxLength. Adding ID 7 when a
        ''' row with ID 7 already exists fails at Rows.Add with a constraint error.
        ''' </summary>
        Public Overloads Function AddDOKUMENTRow(ByVal iDDOKUMENT As Integer, ByVal nAZIVDOKUMENT As String, ByVal sKRACENIDOKUMENT As String, ByVal iDTIPDOKUMENTA As Integer, ByVal pS As Boolean) As DOKUMENTRow
            Dim rowDOKUMENTRow As DOKUMENTRow = CType(Me.NewRow, DOKUMENTRow)
            rowDOKUMENTRow("IDDOKUMENT") = iDDOKUMENT
            rowDOKUMENTRow("NAZIVDOKUMENT") = nAZIVDOKUMENT
            rowDOKUMENTRow("SKRACENIDOKUMENT") = sKRACENIDOKUMENT
            rowDOKUMENTRow("IDTIPDOKUMENTA") = iDTIPDOKUMENTA
            rowDOKUMENTRow("PS") = pS
            Me.Rows.Add(rowDOKUMENTRow)
            Return rowDOKUMENTRow
        End Function

        ''' <summary>
        ''' Searches through the primary key set in InitClass and returns Nothing when no row has
        ''' that key.
        ''' </summary>
        Public Function FindByIDDOKUMENT(ByVal iDDOKUMENT As Integer) As DOKUMENTRow
            Return CType(Me.Rows.Find(New Object() {iDDOKUMENT}), DOKUMENTRow)
        End Function

        ''' <summary>
        ''' Items come out typed as Object. Each is a DOKUMENTRow because NewRowFromBuilder builds
        ''' every row of this table.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' As with the dataset clone, the copy's column fields are rebound so they refer to the
        ''' copy's own columns.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As DOKUMENTDataTable = CType(MyBase.Clone, DOKUMENTDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Binds by column name, so a renamed column would leave its field Nothing and break the
        ''' typed accessors.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnIDDOKUMENT = Me.Columns("IDDOKUMENT")
            Me.columnNAZIVDOKUMENT = Me.Columns("NAZIVDOKUMENT")
            Me.columnSKRACENIDOKUMENT = Me.Columns("SKRACENIDOKUMENT")
            Me.columnIDTIPDOKUMENTA = Me.Columns("IDTIPDOKUMENTA")
            Me.columnNAZIVTIPDOKUMENTA = Me.Columns("NAZIVTIPDOKUMENTA")
            Me.columnPS = Me.Columns("PS")
        End Sub

        ''' <summary>
        ''' Builds the schema in order. Each column is created, configured and added, and the
        ''' primary key is set only after the key column is in Columns. Every column defaults to
        ''' DBNull, so NewDOKUMENTRow gives a row that cannot be added until all columns except
        ''' NAZIVTIPDOKUMENTA are assigned.
        ''' </summary>
        Public Sub InitClass()
            Me.columnIDDOKUMENT = New DataColumn("IDDOKUMENT", GetType(Integer), "", MappingType.Element)
            Me.columnIDDOKUMENT.AllowDBNull = False
            Me.columnIDDOKUMENT.Caption = "Šifra dokumenta"
            ' Together with the primary key below, this makes duplicate document ids fail.
            Me.columnIDDOKUMENT.Unique = True
            Me.columnIDDOKUMENT.DefaultValue = Convert.DBNull
            ' These string entries are metadata that nothing in this file reads. For example,
            ' "Length" 6 is not enforced, because an Integer column has no MaxLength.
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

            Me.columnNAZIVDOKUMENT = New DataColumn("NAZIVDOKUMENT", GetType(String), "", MappingType.Element)
            Me.columnNAZIVDOKUMENT.AllowDBNull = False
            Me.columnNAZIVDOKUMENT.Caption = "Naziv dokumenta"
            ' Enforced on assignment: a 51-character name is rejected.
            Me.columnNAZIVDOKUMENT.MaxLength = 50
            Me.columnNAZIVDOKUMENT.DefaultValue = Convert.DBNull
            Me.columnNAZIVDOKUMENT.ExtendedProperties.Add("IsKey", "false")
            Me.columnNAZIVDOKUMENT.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnNAZIVDOKUMENT.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnNAZIVDOKUMENT.ExtendedProperties.Add("Description", "Naziv dokumenta")
            Me.columnNAZIVDOKUMENT.ExtendedProperties.Add("Length", "50")
            Me.columnNAZIVDOKUMENT.ExtendedProperties.Add("Decimals", "0")
            Me.columnNAZIVDOKUMENT.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnNAZIVDOKUMENT.ExtendedProperties.Add("RightTrim", "true")
            Me.columnNAZIVDOKUMENT.ExtendedProperties.Add("IsInReader", "true")
            Me.columnNAZIVDOKUMENT.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnNAZIVDOKUMENT.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnNAZIVDOKUMENT.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVDOKUMENT")
            Me.Columns.Add(Me.columnNAZIVDOKUMENT)

            Me.columnSKRACENIDOKUMENT = New DataColumn("SKRACENIDOKUMENT", GetType(String), "", MappingType.Element)
            Me.columnSKRACENIDOKUMENT.AllowDBNull = False
            Me.columnSKRACENIDOKUMENT.Caption = "Skraćeni naziv"
            ' Enforced on assignment: a 16-character short name is rejected.
            Me.columnSKRACENIDOKUMENT.MaxLength = 15
            Me.columnSKRACENIDOKUMENT.DefaultValue = Convert.DBNull
            Me.columnSKRACENIDOKUMENT.ExtendedProperties.Add("IsKey", "false")
            Me.columnSKRACENIDOKUMENT.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnSKRACENIDOKUMENT.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnSKRACENIDOKUMENT.ExtendedProperties.Add("Description", "Skraćeni naziv")
            Me.columnSKRACENIDOKUMENT.ExtendedProperties.Add("Length", "15")
            Me.columnSKRACENIDOKUMENT.ExtendedProperties.Add("Decimals", "0")
            Me.columnSKRACENIDOKUMENT.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnSKRACENIDOKUMENT.ExtendedProperties.Add("RightTrim", "true")
            Me.columnSKRACENIDOKUMENT.ExtendedProperties.Add("IsInReader", "true")
            Me.columnSKRACENIDOKUMENT.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnSKRACENIDOKUMENT.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnSKRACENIDOKUMENT.ExtendedProperties.Add("Vallevan.InternalName", "SKRACENIDOKUMENT")
            Me.Columns.Add(Me.columnSKRACENIDOKUMENT)

            Me.columnIDTIPDOKUMENTA = New DataColumn("IDTIPDOKUMENTA", GetType(Integer), "", MappingType.Element)
            Me.columnIDTIPDOKUMENTA.AllowDBNull = False
            Me.columnIDTIPDOKUMENTA.Caption = "IDTIPDOKUMENTA"
            Me.columnIDTIPDOKUMENTA.DefaultValue = Convert.DBNull
            Me.columnIDTIPDOKUMENTA.ExtendedProperties.Add("IsKey", "false")
            Me.columnIDTIPDOKUMENTA.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnIDTIPDOKUMENTA.ExtendedProperties.Add("VallevanType", "int")
            Me.columnIDTIPDOKUMENTA.ExtendedProperties.Add("Description", "IDTIPDOKUMENTA")
            Me.columnIDTIPDOKUMENTA.ExtendedProperties.Add("Length", "5")
            Me.columnIDTIPDOKUMENTA.ExtendedProperties.Add("Decimals", "0")
            Me.columnIDTIPDOKUMENTA.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnIDTIPDOKUMENTA.ExtendedProperties.Add("IsInReader", "true")
            Me.columnIDTIPDOKUMENTA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnIDTIPDOKUMENTA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnIDTIPDOKUMENTA.ExtendedProperties.Add("Vallevan.InternalName", "IDTIPDOKUMENTA")
            Me.Columns.Add(Me.columnIDTIPDOKUMENTA)

            Me.columnNAZIVTIPDOKUMENTA = New DataColumn("NAZIVTIPDOKUMENTA", GetType(String), "", MappingType.Element)
            ' The only column that accepts DBNull. Its "ReadOnly" extended property is metadata
            ' only, since DataColumn.ReadOnly is not set, so the row setter still writes it.
            Me.columnNAZIVTIPDOKUMENTA.AllowDBNull = True
            Me.columnNAZIVTIPDOKUMENTA.Caption = "NAZIVTIPDOKUMENTA"
            Me.columnNAZIVTIPDOKUMENTA.MaxLength = 50
            Me.columnNAZIVTIPDOKUMENTA.DefaultValue = Convert.DBNull
            Me.columnNAZIVTIPDOKUMENTA.ExtendedProperties.Add("IsKey", "false")
            Me.columnNAZIVTIPDOKUMENTA.ExtendedProperties.Add("ReadOnly", "true")
            Me.columnNAZIVTIPDOKUMENTA.ExtendedProperties.Add("VallevanType", "svchar")
            Me.columnNAZIVTIPDOKUMENTA.ExtendedProperties.Add("Description", "NAZIVTIPDOKUMENTA")
            Me.columnNAZIVTIPDOKUMENTA.ExtendedProperties.Add("Length", "50")
            Me.columnNAZIVTIPDOKUMENTA.ExtendedProperties.Add("Decimals", "0")
            Me.columnNAZIVTIPDOKUMENTA.ExtendedProperties.Add("AllowDBNulls", "true")
            Me.columnNAZIVTIPDOKUMENTA.ExtendedProperties.Add("IsInReader", "true")
            Me.columnNAZIVTIPDOKUMENTA.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnNAZIVTIPDOKUMENTA.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnNAZIVTIPDOKUMENTA.ExtendedProperties.Add("Vallevan.InternalName", "NAZIVTIPDOKUMENTA")
            Me.Columns.Add(Me.columnNAZIVTIPDOKUMENTA)

            ' Stored as Boolean and must be set before the row is added, because its default is
            ' DBNull and nulls are disallowed.
            Me.columnPS = New DataColumn("PS", GetType(Boolean), "", MappingType.Element)
            Me.columnPS.AllowDBNull = False
            Me.columnPS.Caption = "PS"
            Me.columnPS.DefaultValue = Convert.DBNull
            Me.columnPS.ExtendedProperties.Add("IsKey", "false")
            Me.columnPS.ExtendedProperties.Add("ReadOnly", "false")
            Me.columnPS.ExtendedProperties.Add("VallevanType", "boolean")
            Me.columnPS.ExtendedProperties.Add("Description", "PS")
            Me.columnPS.ExtendedProperties.Add("Length", "1")
            Me.columnPS.ExtendedProperties.Add("Decimals", "0")
            Me.columnPS.ExtendedProperties.Add("AllowDBNulls", "false")
            Me.columnPS.ExtendedProperties.Add("IsInReader", "true")
            Me.columnPS.ExtendedProperties.Add("Vallevan.Casing", "default")
            Me.columnPS.ExtendedProperties.Add("Vallevan.IsPassword", "false")
            Me.columnPS.ExtendedProperties.Add("Vallevan.InternalName", "PS")
            Me.Columns.Add(Me.columnPS)

            ' Setting the key here is what lets FindByIDDOKUMENT use Rows.Find.
            Me.PrimaryKey = New DataColumn() {Me.columnIDDOKUMENT}

            Me.ExtendedProperties.Add("ParentLvl", "")
            Me.ExtendedProperties.Add("LevelName", "DOKUMENT")
            Me.ExtendedProperties.Add("Description", "Dokumenti za knjiženje")
            Me.ExtendedProperties.Add("Vallevan.EditInDataGrid", "True")
        End Sub

        ''' <summary>
        ''' Returns a detached row whose columns hold DBNull. Assign at least the required columns
        ''' before adding it.
        ''' </summary>
        Public Function NewDOKUMENTRow() As DOKUMENTRow

            Return CType(Me.NewRow, DOKUMENTRow)
        End Function

        ''' <summary>
        ''' Makes every row this table creates a DOKUMENTRow, which the casts in Item,
        ''' NewDOKUMENTRow and the event overrides rely on.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New DOKUMENTRow(builder)
        End Function

        ''' <summary>
        ''' Tells the base table which row type to use when it creates arrays of its rows.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(DOKUMENTRow)
        End Function

        ''' <summary>
        ''' The base handlers fire first. The backing field of the typed event is tested so the
        ''' event argument object is only allocated when someone has subscribed.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If Not (Me.DOKUMENTRowChangedEvent Is Nothing) Then
                RaiseEvent DOKUMENTRowChanged(Me, New DOKUMENTRowChangeEvent(CType(e.Row, DOKUMENTRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If Not (Me.DOKUMENTRowChangingEvent Is Nothing) Then
                RaiseEvent DOKUMENTRowChanging(Me, New DOKUMENTRowChangeEvent(CType(e.Row, DOKUMENTRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If Not (Me.DOKUMENTRowDeletedEvent Is Nothing) Then
                RaiseEvent DOKUMENTRowDeleted(Me, New DOKUMENTRowChangeEvent(CType(e.Row, DOKUMENTRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If Not (Me.DOKUMENTRowDeletingEvent Is Nothing) Then
                RaiseEvent DOKUMENTRowDeleting(Me, New DOKUMENTRowChangeEvent(CType(e.Row, DOKUMENTRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Rows.Remove takes the row out of the collection at once. Unlike Delete, it leaves no
        ''' Deleted row behind to be processed later.
        ''' </summary>
        Public Sub RemoveDOKUMENTRow(ByVal row As DOKUMENTRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    ''' <summary>
    ''' Typed row whose properties read and write through the column fields of its owning table.
    ''' </summary>
    Public Class DOKUMENTRow
        Inherits DataRow

        ''' <summary>
        ''' Cached at construction, so the table's column fields must already be bound before any
        ''' property of the row is used.
        ''' </summary>
        Public tableDOKUMENT As DOKUMENTDataTable
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableDOKUMENT = CType(Me.Table, DOKUMENTDataTable)
        End Sub
        Public Property IDDOKUMENT() As Integer
            Get
                ' There is no Try here, so reading a DBNull id, such as on a fresh NewDOKUMENTRow,
                ' raises a plain InvalidCastException. Test IsIDDOKUMENTNull first.
                Return CType(Me(Me.tableDOKUMENT.IDDOKUMENTColumn), Integer)
            End Get
            Set(ByVal Value As Integer)

                Me(Me.tableDOKUMENT.IDDOKUMENTColumn) = Value

            End Set
        End Property

        Public Function IsIDDOKUMENTNull() As Boolean
            Return Me.IsNull(Me.tableDOKUMENT.IDDOKUMENTColumn)
        End Function

        Public Property NAZIVDOKUMENT() As String
            Get
                ' A DBNull value fails the cast; the catch rethrows it as a StrongTypingException
                ' that keeps the cast error as its inner exception.
                Try
                    Return CType(Me(Me.tableDOKUMENT.NAZIVDOKUMENTColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value NAZIVDOKUMENT because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)

                Me(Me.tableDOKUMENT.NAZIVDOKUMENTColumn) = Value

            End Set
        End Property

        Public Function IsNAZIVDOKUMENTNull() As Boolean
            Return Me.IsNull(Me.tableDOKUMENT.NAZIVDOKUMENTColumn)
        End Function

        ''' <summary>
        ''' NAZIVDOKUMENT's column disallows DBNull, so the null is rejected when the row is added
        ''' or its edit is committed.
        ''' </summary>
        Public Sub SetNAZIVDOKUMENTNull()
            Me(Me.tableDOKUMENT.NAZIVDOKUMENTColumn) = Convert.DBNull
        End Sub

        Public Property SKRACENIDOKUMENT() As String
            Get
                Try
                    Return CType(Me(Me.tableDOKUMENT.SKRACENIDOKUMENTColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value SKRACENIDOKUMENT because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)

                Me(Me.tableDOKUMENT.SKRACENIDOKUMENTColumn) = Value

            End Set
        End Property

        Public Function IsSKRACENIDOKUMENTNull() As Boolean
            Return Me.IsNull(Me.tableDOKUMENT.SKRACENIDOKUMENTColumn)
        End Function

        ''' <summary>
        ''' The short-name column also disallows DBNull, so this value must be replaced before the
        ''' row can be added.
        ''' </summary>
        Public Sub SetSKRACENIDOKUMENTNull()
            Me(Me.tableDOKUMENT.SKRACENIDOKUMENTColumn) = Convert.DBNull
        End Sub

        Public Property IDTIPDOKUMENTA() As Integer
            Get
                Try
                    Return CType(Me(Me.tableDOKUMENT.IDTIPDOKUMENTAColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value IDTIPDOKUMENTA because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Integer)

                Me(Me.tableDOKUMENT.IDTIPDOKUMENTAColumn) = Value

            End Set
        End Property

        Public Function IsIDTIPDOKUMENTANull() As Boolean
            Return Me.IsNull(Me.tableDOKUMENT.IDTIPDOKUMENTAColumn)
        End Function

        ''' <summary>
        ''' IDTIPDOKUMENTA disallows DBNull as well; a row holding this null fails when it is added.
        ''' </summary>
        Public Sub SetIDTIPDOKUMENTANull()
            Me(Me.tableDOKUMENT.IDTIPDOKUMENTAColumn) = Convert.DBNull
        End Sub

        Public Property NAZIVTIPDOKUMENTA() As String
            Get
                Try
                    Return CType(Me(Me.tableDOKUMENT.NAZIVTIPDOKUMENTAColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value NAZIVTIPDOKUMENTA because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)

                Me(Me.tableDOKUMENT.NAZIVTIPDOKUMENTAColumn) = Value

            End Set
        End Property

        Public Function IsNAZIVTIPDOKUMENTANull() As Boolean
            Return Me.IsNull(Me.tableDOKUMENT.NAZIVTIPDOKUMENTAColumn)
        End Function

        ''' <summary>
        ''' This is the only Set...Null method whose column accepts DBNull, so the row stays valid
        ''' afterwards.
        ''' </summary>
        Public Sub SetNAZIVTIPDOKUMENTANull()
            Me(Me.tableDOKUMENT.NAZIVTIPDOKUMENTAColumn) = Convert.DBNull
        End Sub

        Public Property PS() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableDOKUMENT.PSColumn), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value PS because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Boolean)

                Me(Me.tableDOKUMENT.PSColumn) = Value

            End Set
        End Property

        Public Function IsPSNull() As Boolean
            Return Me.IsNull(Me.tableDOKUMENT.PSColumn)
        End Function

        ''' <summary>
        ''' PS disallows DBNull, so a row holding this null cannot be added until a Boolean is
        ''' assigned.
        ''' </summary>
        Public Sub SetPSNull()
            Me(Me.tableDOKUMENT.PSColumn) = Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' Event arguments pairing the affected typed row with the DataRowAction reported by the base
    ''' event.
    ''' </summary>
    Public Class DOKUMENTRowChangeEvent
        Inherits EventArgs

        ''' <summary>
        ''' Public fields behind the read-only properties, so a handler can still overwrite them
        ''' directly.
        ''' </summary>
        Public eventRow As DOKUMENTRow

        Public eventAction As DataRowAction

        Public Sub New(ByVal row As DOKUMENTRow, ByVal action As DataRowAction)
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DOKUMENTRow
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
    ''' Signature for the four typed row events. The sender is the DOKUMENTDataTable that raised the
    ''' event.
    ''' </summary>
    Public Delegate Sub DOKUMENTRowChangeEventHandler(ByVal sender As Object, ByVal e As DOKUMENTRowChangeEvent)

End Class
