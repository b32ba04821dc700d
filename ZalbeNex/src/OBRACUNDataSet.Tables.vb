Imports System.Runtime.Serialization
Imports System.Xml

<Serializable(), _
 System.ComponentModel.Designer("Vallevan.Designer.BCDesigner, DKDesigner")> _
Partial Public Class OBRACUNDataSet
    Inherits DataSet

    ''' <summary>
    ''' The nine table fields are written by InitClass on a new instance and re-read by name in
    ''' InitVars after a clone, an XML read or deserialization. A field is Nothing whenever the
    ''' dataset holds no table of that name, for example after reading XML that carried only OBRACUN
    ''' and OBRACUN1. The fields are public, so code outside can reassign one, and the matching
    ''' property then returns that object whether or not it is in Tables.
    ''' </summary>
    Public tableOBRACUN As OBRACUNDataTable
    ''' <summary>
    ''' OBRACUN1 sits in the middle of the hierarchy. It is the child of OBRACUN through IDOBRACUN,
    ''' and it is the parent of OBRACUN2 through OBRACUN8 through the pair IDOBRACUN and IDRADNIK.
    ''' </summary>
    Public tableOBRACUN1 As OBRACUN1DataTable
    Public tableOBRACUN2 As OBRACUN2DataTable
    Public tableOBRACUN3 As OBRACUN3DataTable
    Public tableOBRACUN4 As OBRACUN4DataTable
    Public tableOBRACUN5 As OBRACUN5DataTable
    Public tableOBRACUN6 As OBRACUN6DataTable
    Public tableOBRACUN7 As OBRACUN7DataTable
    Public tableOBRACUN8 As OBRACUN8DataTable

    ''' <summary>
    ''' Content visibility makes the designer serialize the members of the returned table instead of
    ''' assigning the property. The property is read-only, so assigning it would not be possible
    ''' anyway.
    ''' </summary>
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property OBRACUN() As OBRACUNDataTable
        Get
            ' The value is whatever InitVars or InitClass last stored. It can be Nothing when the
            ' data that was read or deserialized held no OBRACUN table.
            Return Me.tableOBRACUN
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property OBRACUN1() As OBRACUN1DataTable
        Get
            ' Callers that walk from a worker-level row to its detail rows start here. Every
            ' relation from OBRACUN2 to OBRACUN8 uses this table's IDOBRACUN and IDRADNIK as its
            ' parent key.
            Return Me.tableOBRACUN1
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property OBRACUN2() As OBRACUN2DataTable
        Get
            ' This property and the six like it below return their fields directly. None of them
            ' builds a table, so a table dropped by ReadXmlSerializable stays Nothing until the
            ' instance is rebuilt.
            Return Me.tableOBRACUN2
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property OBRACUN3() As OBRACUN3DataTable
        Get
            Return Me.tableOBRACUN3
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property OBRACUN4() As OBRACUN4DataTable
        Get
            Return Me.tableOBRACUN4
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property OBRACUN5() As OBRACUN5DataTable
        Get
            Return Me.tableOBRACUN5
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property OBRACUN6() As OBRACUN6DataTable
        Get
            Return Me.tableOBRACUN6
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property OBRACUN7() As OBRACUN7DataTable
        Get
            Return Me.tableOBRACUN7
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property OBRACUN8() As OBRACUN8DataTable
        Get
            Return Me.tableOBRACUN8
        End Get
    End Property

    ''' <summary>
    ''' New instances get the full schema: nine empty typed tables, eight relations and the extended
    ''' properties. They are ready to be filled without reading any schema first.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' InitClass runs after the base constructor, so the Tables, Relations and
        ' ExtendedProperties collections it fills already exist. InitClass adds extended
        ' properties with Add, which rejects a duplicate key, so it may run only once per
        ' instance.
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' DataSet calls this when XML serialization needs the schema as an XmlSchema object. The
    ''' method writes the dataset's own schema into memory and parses it back, so the result always
    ''' matches the tables and relations the instance holds at that moment.
    ''' </summary>
    Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema
        Dim stream As New System.IO.MemoryStream()
        ' The writer is given no encoding. The schema text reflects the current Tables, Relations
        ' and ExtendedProperties, so an instance that lost tables in a read reports a smaller
        ' schema than a new one.
        Me.WriteXmlSchema(New XmlTextWriter(stream, Nothing))
        ' The stream must be rewound before it is parsed. Without this, XmlSchema.Read would start
        ' at the end of the written bytes, find no root element and fail.
        stream.Position = 0
        Return System.Xml.Schema.XmlSchema.Read(New XmlTextReader(stream), Nothing)
    End Function

    ''' <summary>
    ''' The dataset is rebuilt from an XML reader during XML deserialization, and anything already
    ''' in the instance is thrown away. The order matters: reset, read into a plain DataSet, add
    ''' typed shells, merge, then bind the fields.
    ''' </summary>
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As XmlReader)
        ' Reset removes every table and relation, including those InitClass built. Afterwards only
        ' the tables present in the incoming XML exist, so the nine fields can end up partly
        ' Nothing.
        Me.Reset()
        Dim ds As New DataSet()
        ' The XML is read into a plain DataSet first. It receives whatever tables, columns and
        ' rows the XML declares or from which they are inferred, without touching the typed
        ' instance.
        ds.ReadXml(reader)
        ' Empty typed tables with the same names are added before merging, so Merge pours rows
        ' into them. Without this step Merge would create plain DataTables, and InitVars would
        ' then fail with an InvalidCastException when it casts them to the typed classes.
        Me.AddTypedTables(ds)
        ' MissingSchemaAction.Add lets Merge create the columns, constraints and relations that
        ' the empty typed shells lack, and then copy the rows. Passing False for preserveChanges
        ' means incoming values take precedence.
        Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
        ' InitVars has to come after Merge, because the typed shells had no columns until Merge
        ' added them. For example, XML holding only OBRACUN and OBRACUN1 leaves tableOBRACUN2
        ' through tableOBRACUN8 as Nothing.
        Me.InitVars()
    End Sub

    ''' <summary>
    ''' This constructor is used by runtime serialization. The schema comes from the "XmlSchema"
    ''' entry when that entry holds text; otherwise the default schema from InitClass is built. In
    ''' both cases the row data is loaded last.
    ''' </summary>
    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New()
        ' SerializationInfo.GetValue throws a SerializationException when there is no entry named
        ' "XmlSchema". The Nothing test below therefore covers only a stored null value.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(System.String)), String)
        ' This branch follows the same steps as ReadXmlSerializable but reads only a schema. The
        ' tables it creates stay empty until GetSerializationData runs below.
        If Not (strSchema Is Nothing) Then
            Dim ds As New DataSet()
            ds.ReadXmlSchema(New XmlTextReader(New System.IO.StringReader(strSchema)))
            Me.AddTypedTables(ds)
            Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            ' With no stored schema, the instance falls back to the same nine tables and eight
            ' relations that the parameterless constructor builds.
            Me.InitClass()
        End If
        ' The serialized rows are loaded only after the schema is in place, so they land in the
        ' typed tables built by one of the branches above.
        Me.GetSerializationData(info, context)
    End Sub

    ' Adds an empty typed table for each known table that ds holds, and takes over ds's
    ' data-set settings, so that a following Merge fills typed tables.
    Private Sub AddTypedTables(ByVal ds As DataSet)
        ' Each name is tested on its own, so any subset of the nine tables is accepted. Tables in
        ' ds with other names get no typed shell, and Merge later adds them as plain DataTables.
        If (Not ds.Tables("OBRACUN") Is Nothing) Then
            ' The typed constructor copies the table's name and settings but no columns or rows.
            ' It reads ds.Tables("OBRACUN").DataSet, so the table passed in has to belong to a
            ' DataSet, as every table in ds does.
            Me.Tables.Add(New OBRACUNDataTable(ds.Tables("OBRACUN")))
        End If
        If (Not ds.Tables("OBRACUN1") Is Nothing) Then
            Me.Tables.Add(New OBRACUN1DataTable(ds.Tables("OBRACUN1")))
        End If
        If (Not ds.Tables("OBRACUN2") Is Nothing) Then
            Me.Tables.Add(New OBRACUN2DataTable(ds.Tables("OBRACUN2")))
        End If
        If (Not ds.Tables("OBRACUN3") Is Nothing) Then
            Me.Tables.Add(New OBRACUN3DataTable(ds.Tables("OBRACUN3")))
        End If
        If (Not ds.Tables("OBRACUN4") Is Nothing) Then
            Me.Tables.Add(New OBRACUN4DataTable(ds.Tables("OBRACUN4")))
        End If
        If (Not ds.Tables("OBRACUN5") Is Nothing) Then
            Me.Tables.Add(New OBRACUN5DataTable(ds.Tables("OBRACUN5")))
        End If
        If (Not ds.Tables("OBRACUN6") Is Nothing) Then
            Me.Tables.Add(New OBRACUN6DataTable(ds.Tables("OBRACUN6")))
        End If
        If (Not ds.Tables("OBRACUN7") Is Nothing) Then
            Me.Tables.Add(New OBRACUN7DataTable(ds.Tables("OBRACUN7")))
        End If
        If (Not ds.Tables("OBRACUN8") Is Nothing) Then
            Me.Tables.Add(New OBRACUN8DataTable(ds.Tables("OBRACUN8")))
        End If
        ' The dataset-level settings are taken over after the typed shells are added. Shells that
        ' did not set their own case sensitivity, locale or namespace in their constructor then
        ' pick up these values from the containing dataset.
        Me.DataSetName = ds.DataSetName
        Me.Prefix = ds.Prefix
        Me.Namespace = ds.Namespace
        Me.Locale = ds.Locale
        Me.CaseSensitive = ds.CaseSensitive
        ' Copying EnforceConstraints means the Merge that follows checks unique and foreign-key
        ' constraints only when the source DataSet had them switched on.
        Me.EnforceConstraints = ds.EnforceConstraints
    End Sub

    ''' <summary>
    ''' The default schema is built in a fixed order. Tables come first, then relations, because
    ''' each relation looks its columns up by table and column name. The extended properties are
    ''' added last.
    ''' </summary>
    Private Sub InitClass()
        ' DataSetName and Namespace become the root element name and the XML namespace used by
        ' WriteXml and WriteXmlSchema. DataSetName also has to match the name stored under the
        ' "DataSetName" extended property below if the two are to agree.
        Me.DataSetName = "OBRACUNDataSet"
        Me.Namespace = "http://www.tempuri.org/OBRACUN"
        ' Each table is stored in its field and added to Tables as the same object. The field and
        ' Tables("OBRACUN") therefore refer to one table until InitVars or outside code changes
        ' the field.
        Me.tableOBRACUN = New OBRACUNDataTable()
        Me.Tables.Add(Me.tableOBRACUN)
        Me.tableOBRACUN1 = New OBRACUN1DataTable()
        Me.Tables.Add(Me.tableOBRACUN1)
        Me.tableOBRACUN2 = New OBRACUN2DataTable()
        Me.Tables.Add(Me.tableOBRACUN2)
        Me.tableOBRACUN3 = New OBRACUN3DataTable()
        Me.Tables.Add(Me.tableOBRACUN3)
        Me.tableOBRACUN4 = New OBRACUN4DataTable()
        Me.Tables.Add(Me.tableOBRACUN4)
        Me.tableOBRACUN5 = New OBRACUN5DataTable()
        Me.Tables.Add(Me.tableOBRACUN5)
        Me.tableOBRACUN6 = New OBRACUN6DataTable()
        Me.Tables.Add(Me.tableOBRACUN6)
        Me.tableOBRACUN7 = New OBRACUN7DataTable()
        Me.Tables.Add(Me.tableOBRACUN7)
        Me.tableOBRACUN8 = New OBRACUN8DataTable()
        Me.Tables.Add(Me.tableOBRACUN8)
        ' Adding a relation by column arrays also creates constraints. These are a unique
        ' constraint on OBRACUN.IDOBRACUN and a foreign key on OBRACUN1.IDOBRACUN, whose default
        ' rules cascade deletes and key updates. Deleting OBRACUN row 5 therefore also deletes the
        ' OBRACUN1 rows whose IDOBRACUN is 5.
        Me.Relations.Add("OBRACUN_OBRACUN1", New DataColumn() {Me.Tables("OBRACUN").Columns("IDOBRACUN")}, New DataColumn() {Me.Tables("OBRACUN1").Columns("IDOBRACUN")})
        ' A nested relation makes WriteXml place each OBRACUN1 element inside the OBRACUN element
        ' of its parent row, and ReadXml expects that nesting when reading the data back.
        Me.Relations("OBRACUN_OBRACUN1").Nested = True
        ' The key is composite, so a child matches only when both IDOBRACUN and IDRADNIK are
        ' equal. For example, with OBRACUN1 rows (5,1) and (5,2), an OBRACUN2 row (5,2) belongs to
        ' the second one. A row (5,3) has no parent and breaks the foreign key while constraints
        ' are enforced. A second OBRACUN1 row (5,1) breaks the unique key.
        Me.Relations.Add("OBRACUN1_OBRACUN2", New DataColumn() {Me.Tables("OBRACUN1").Columns("IDOBRACUN"), Me.Tables("OBRACUN1").Columns("IDRADNIK")}, New DataColumn() {Me.Tables("OBRACUN2").Columns("IDOBRACUN"), Me.Tables("OBRACUN2").Columns("IDRADNIK")})
        Me.Relations("OBRACUN1_OBRACUN2").Nested = True
        ' The same parent column pair is used for each relation from OBRACUN3 to OBRACUN8. A
        ' single OBRACUN1 row can therefore own rows in all seven child tables at once, and
        ' deleting it cascades into every one of them.
        Me.Relations.Add("OBRACUN1_OBRACUN3", New DataColumn() {Me.Tables("OBRACUN1").Columns("IDOBRACUN"), Me.Tables("OBRACUN1").Columns("IDRADNIK")}, New DataColumn() {Me.Tables("OBRACUN3").Columns("IDOBRACUN"), Me.Tables("OBRACUN3").Columns("IDRADNIK")})
        Me.Relations("OBRACUN1_OBRACUN3").Nested = True
        Me.Relations.Add("OBRACUN1_OBRACUN4", New DataColumn() {Me.Tables("OBRACUN1").Columns("IDOBRACUN"), Me.Tables("OBRACUN1").Columns("IDRADNIK")}, New DataColumn() {Me.Tables("OBRACUN4").Columns("IDOBRACUN"), Me.Tables("OBRACUN4").Columns("IDRADNIK")})
        Me.Relations("OBRACUN1_OBRACUN4").Nested = True
        Me.Relations.Add("OBRACUN1_OBRACUN5", New DataColumn() {Me.Tables("OBRACUN1").Columns("IDOBRACUN"), Me.Tables("OBRACUN1").Columns("IDRADNIK")}, New DataColumn() {Me.Tables("OBRACUN5").Columns("IDOBRACUN"), Me.Tables("OBRACUN5").Columns("IDRADNIK")})
        Me.Relations("OBRACUN1_OBRACUN5").Nested = True
        Me.Relations.Add("OBRACUN1_OBRACUN6", New DataColumn() {Me.Tables("OBRACUN1").Columns("IDOBRACUN"), Me.Tables("OBRACUN1").Columns("IDRADNIK")}, New DataColumn() {Me.Tables("OBRACUN6").Columns("IDOBRACUN"), Me.Tables("OBRACUN6").Columns("IDRADNIK")})
        Me.Relations("OBRACUN1_OBRACUN6").Nested = True
        Me.Relations.Add("OBRACUN1_OBRACUN7", New DataColumn() {Me.Tables("OBRACUN1").Columns("IDOBRACUN"), Me.Tables("OBRACUN1").Columns("IDRADNIK")}, New DataColumn() {Me.Tables("OBRACUN7").Columns("IDOBRACUN"), Me.Tables("OBRACUN7").Columns("IDRADNIK")})
        Me.Relations("OBRACUN1_OBRACUN7").Nested = True
        ' With this last relation in place, changing IDRADNIK on an OBRACUN1 row from 1 to 7
        ' rewrites IDRADNIK in its child rows in all seven tables, under the default cascade rule.
        Me.Relations.Add("OBRACUN1_OBRACUN8", New DataColumn() {Me.Tables("OBRACUN1").Columns("IDOBRACUN"), Me.Tables("OBRACUN1").Columns("IDRADNIK")}, New DataColumn() {Me.Tables("OBRACUN8").Columns("IDOBRACUN"), Me.Tables("OBRACUN8").Columns("IDRADNIK")})
        Me.Relations("OBRACUN1_OBRACUN8").Nested = True
        ' The extended properties hold string metadata on the dataset and are written into its XML
        ' schema output. PropertyCollection.Add throws on a duplicate key, so running InitClass
        ' twice on one instance would fail at this line.
        Me.ExtendedProperties.Add("DataAdapterName", "OBRACUNDataAdapter")
        Me.ExtendedProperties.Add("DataSetName", "OBRACUNDataSet")
        Me.ExtendedProperties.Add("DataAdapterInterfaceName", "IOBRACUNDataAdapter")
        Me.ExtendedProperties.Add("ObjectName", "OBRACUN")
        Me.ExtendedProperties.Add("ObjectDescription", "OBRACUN")
        Me.ExtendedProperties.Add("ObjectType", "BusinessComponent")
        Me.ExtendedProperties.Add("ObjectPath", "\BusinessComponents")
        Me.ExtendedProperties.Add("NameSpace", "ZalbeNex")
    End Sub

    ''' <summary>
    ''' The base Clone copies the schema and no rows, and the result has this runtime type, which is
    ''' why the cast succeeds. InitVars then re-reads the nine fields from the clone's own Tables so
    ''' that its properties return the clone's tables.
    ''' </summary>
    Public Overrides Function Clone() As DataSet
        Dim cln As OBRACUNDataSet = CType(MyBase.Clone, OBRACUNDataSet)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The fields are rebound by table name, and each table in turn rebinds its column fields. A
    ''' table with a matching name must be the typed class, because CType throws an
    ''' InvalidCastException on a plain DataTable of that name.
    ''' </summary>
    Friend Sub InitVars()
        Me.tableOBRACUN = CType(Me.Tables("OBRACUN"), OBRACUNDataTable)
        ' The check skips absent tables. A dataset without OBRACUN leaves the field Nothing and
        ' calls nothing on it.
        If (Not Me.tableOBRACUN Is Nothing) Then
            Me.tableOBRACUN.InitVars()
        End If
        Me.tableOBRACUN1 = CType(Me.Tables("OBRACUN1"), OBRACUN1DataTable)
        ' The same pattern repeats for all nine tables. The order is free, because no table's
        ' InitVars reads another table's fields.
        If (Not Me.tableOBRACUN1 Is Nothing) Then
            Me.tableOBRACUN1.InitVars()
        End If
        Me.tableOBRACUN2 = CType(Me.Tables("OBRACUN2"), OBRACUN2DataTable)
        If (Not Me.tableOBRACUN2 Is Nothing) Then
            Me.tableOBRACUN2.InitVars()
        End If
        Me.tableOBRACUN3 = CType(Me.Tables("OBRACUN3"), OBRACUN3DataTable)
        If (Not Me.tableOBRACUN3 Is Nothing) Then
            Me.tableOBRACUN3.InitVars()
        End If
        Me.tableOBRACUN4 = CType(Me.Tables("OBRACUN4"), OBRACUN4DataTable)
        If (Not Me.tableOBRACUN4 Is Nothing) Then
            Me.tableOBRACUN4.InitVars()
        End If
        Me.tableOBRACUN5 = CType(Me.Tables("OBRACUN5"), OBRACUN5DataTable)
        If (Not Me.tableOBRACUN5 Is Nothing) Then
            Me.tableOBRACUN5.InitVars()
        End If
        Me.tableOBRACUN6 = CType(Me.Tables("OBRACUN6"), OBRACUN6DataTable)
        If (Not Me.tableOBRACUN6 Is Nothing) Then
            Me.tableOBRACUN6.InitVars()
        End If
        Me.tableOBRACUN7 = CType(Me.Tables("OBRACUN7"), OBRACUN7DataTable)
        If (Not Me.tableOBRACUN7 Is Nothing) Then
            Me.tableOBRACUN7.InitVars()
        End If
        Me.tableOBRACUN8 = CType(Me.Tables("OBRACUN8"), OBRACUN8DataTable)
        If (Not Me.tableOBRACUN8 Is Nothing) Then
            Me.tableOBRACUN8.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' Returning False stops the designer from persisting the Tables collection. The constructors
    ''' rebuild the tables, so persisted copies would only be added a second time.
    ''' </summary>
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Relations are treated the same way for the same reason: InitClass or the schema branches
    ''' recreate all eight relations whenever an instance is built.
    ''' </summary>
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    Partial Public Class OBRACUN1DataTable

        ''' <summary>
        ''' Every column field in this table is assigned only in InitVars, by looking up the exact
        ''' column name. A field stays Nothing if the table has no column of that name, and its
        ''' Column property then returns Nothing as well.
        ''' </summary>
        Public columnIDOBRACUN As DataColumn

        Public columnIDRADNIK As DataColumn

        Public columnPREZIME As DataColumn

        Public columnIME As DataColumn

        Public columnJMBG As DataColumn

        Public columnOIB As DataColumn

        ''' <summary>
        ''' PocetakPerioda and ZavrsetakPerioda use mixed case, unlike most columns. InitVars looks
        ''' them up with exactly this spelling, so the schema's column names must keep it.
        ''' </summary>
        Public columnPocetakPerioda As DataColumn

        Public columnZavrsetakPerioda As DataColumn

        Public columnZasticeniIznos As DataColumn

        Public columnADRESA As DataColumn

        Public columnDATUMRODJENJA As DataColumn

        Public columnSPOL As DataColumn

        Public columnOPCINARADAIDOPCINE As DataColumn

        Public columnOPCINARADANAZIVOPCINE As DataColumn

        Public columnOPCINARADAPRIREZ As DataColumn

        Public columnOPCINASTANOVANJAIDOPCINE As DataColumn

        Public columnOPCINASTANOVANJANAZIVOPCINE As DataColumn

        Public columnOPCINASTANOVANJAPRIREZ As DataColumn

        Public columnSIFRAOPCINESTANOVANJA As DataColumn

        Public columnIDBENEFICIRANI As DataColumn

        Public columnNAZIVBENEFICIRANI As DataColumn

        Public columnBROJPRIZNATIHMJESECI As DataColumn

        Public columnIDBANKE As DataColumn

        Public columnNAZIVBANKE1 As DataColumn

        Public columnNAZIVBANKE1Zasticeni As DataColumn

        Public columnNAZIVBANKE2 As DataColumn

        Public columnNAZIVBANKE3 As DataColumn

        Public columnVBDIBANKE As DataColumn

        Public columnZRNBANKE As DataColumn

        Public columnTEKUCI As DataColumn

        Public columnTEKUCIZasticeni As DataColumn

        Public columnSIFRAOPISAPLACANJANETO As DataColumn

        Public columnOPISPLACANJANETO As DataColumn

        Public columnBROJMIROVINSKOG As DataColumn

        Public columnBROJZDRAVSTVENOG As DataColumn

        Public columnMBO As DataColumn

        Public columnPOSTOTAKOSLOBODJENJAODPOREZA As DataColumn

        Public columnKOEFICIJENT As DataColumn

        Public columnOBRACUNSKIKOEFICIJENT As DataColumn

        Public columnIDRADNOMJESTO As DataColumn

        Public columnNAZIVRADNOMJESTO As DataColumn

        Public columnIDSTRUCNASPREMA As DataColumn

        Public columnNAZIVSTRUCNASPREMA As DataColumn

        Public columnPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA As DataColumn

        Public columnPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA As DataColumn

        Public columnIDSTRUKA As DataColumn

        Public columnNAZIVSTRUKA As DataColumn

        Public columnRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA As DataColumn

        Public columnRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA As DataColumn

        Public columnAKTIVAN As DataColumn

        Public columnISKORISTENOOO As DataColumn

        Public columnOBRACUNATIPRIREZ As DataColumn

        ''' <summary>
        ''' InitVars looks this column up as the lowercase string "faktoo". A schema column spelled
        ''' any other way would leave the field Nothing.
        ''' </summary>
        Public columnfaktoo As DataColumn

        Public columnDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI As DataColumn

        Public columnTJEDNIFONDSATI As DataColumn

        Public columnTJEDNIFONDSATISTAZ As DataColumn

        Public columnGODINESTAZA As DataColumn

        Public columnMJESECISTAZA As DataColumn

        Public columnDANISTAZA As DataColumn

        Public columnDATUMPRESTANKARADNOGODNOSA As DataColumn

        Public columnIDTITULA As DataColumn

        Public columnNAZIVTITULA As DataColumn

        Public columnZBIRNINETO As DataColumn

        Public columnUZIMAUOBZIROSNOVICEDOPRINOSA As DataColumn

        Public columnIDORGDIO As DataColumn

        Public columnORGANIZACIJSKIDIO As DataColumn

        Public columnIPIDENTIFIKATOR As DataColumn

        Public columnPOSTOTAKNASTAZ As DataColumn

        ''' <summary>
        ''' The table name OBRACUN1 has to stay identical to the names the dataset uses in InitClass
        ''' relations, AddTypedTables and InitVars, because all of them find the table by name.
        ''' </summary>
        Friend Sub New()
            MyBase.New("OBRACUN1")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' The base constructor restores columns and rows from the serialization data. InitVars
        ''' then binds the column fields to those restored columns, which did not exist before the
        ''' base call returned.
        ''' </summary>
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        ''' <summary>
        ''' AddTypedTables uses this constructor to make an empty typed shell that copies only the
        ''' source table's name and settings. Columns and rows arrive later through Merge. The
        ''' source table must have a DataSet, because its settings are compared against that
        ''' dataset.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' A setting is copied only when it differs from the source's dataset. Otherwise the
            ' shell inherits the value from whatever dataset it is added to, so a table that
            ' followed its old dataset goes on following its new one.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their culture names. For example, a table in en-US inside a
            ' dataset in hr-HR gets en-US set here, while equal names leave the locale to be
            ' inherited.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix, MinimumCapacity and DisplayExpression are copied unconditionally, because
            ' they have no dataset-level value to inherit from.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Count is Rows.Count, which includes rows marked Deleted until AcceptChanges removes
        ''' them. Detached rows made by NewRow but never added are not counted.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' This property and the other Column properties return the field bound by InitVars. After
        ''' Clone or deserialization they refer to that instance's own DataColumn objects.
        ''' </summary>
        Public ReadOnly Property IDOBRACUNColumn() As DataColumn
            Get
                Return Me.columnIDOBRACUN
            End Get
        End Property

        Public ReadOnly Property IDRADNIKColumn() As DataColumn
            Get
                Return Me.columnIDRADNIK
            End Get
        End Property

        Public ReadOnly Property PREZIMEColumn() As DataColumn
            Get
                Return Me.columnPREZIME
            End Get
        End Property

        Public ReadOnly Property IMEColumn() As DataColumn
            Get
                Return Me.columnIME
            End Get
        End Property

        Public ReadOnly Property JMBGColumn() As DataColumn
            Get
                Return Me.columnJMBG
            End Get
        End Property

        Public ReadOnly Property OIBColumn() As DataColumn
            Get
                Return Me.columnOIB
            End Get
        End Property

        Public ReadOnly Property PocetakPeriodaColumn() As DataColumn
            Get
                Return Me.columnPocetakPerioda
            End Get
        End Property

        Public ReadOnly Property ZavrsetakPeriodaColumn() As DataColumn
            Get
                Return Me.columnZavrsetakPerioda
            End Get
        End Property

        Public ReadOnly Property ZasticeniIznosColumn() As DataColumn
            Get
                Return Me.columnZasticeniIznos
            End Get
        End Property

        Public ReadOnly Property ADRESAColumn() As DataColumn
            Get
                Return Me.columnADRESA
            End Get
        End Property

        Public ReadOnly Property DATUMRODJENJAColumn() As DataColumn
            Get
                Return Me.columnDATUMRODJENJA
            End Get
        End Property

        Public ReadOnly Property SPOLColumn() As DataColumn
            Get
                Return Me.columnSPOL
            End Get
        End Property

        Public ReadOnly Property OPCINARADAIDOPCINEColumn() As DataColumn
            Get
                Return Me.columnOPCINARADAIDOPCINE
            End Get
        End Property

        Public ReadOnly Property OPCINARADANAZIVOPCINEColumn() As DataColumn
            Get
                Return Me.columnOPCINARADANAZIVOPCINE
            End Get
        End Property

        Public ReadOnly Property OPCINARADAPRIREZColumn() As DataColumn
            Get
                Return Me.columnOPCINARADAPRIREZ
            End Get
        End Property

        Public ReadOnly Property OPCINASTANOVANJAIDOPCINEColumn() As DataColumn
            Get
                Return Me.columnOPCINASTANOVANJAIDOPCINE
            End Get
        End Property

        Public ReadOnly Property OPCINASTANOVANJANAZIVOPCINEColumn() As DataColumn
            Get
                Return Me.columnOPCINASTANOVANJANAZIVOPCINE
            End Get
        End Property

        Public ReadOnly Property OPCINASTANOVANJAPRIREZColumn() As DataColumn
            Get
                Return Me.columnOPCINASTANOVANJAPRIREZ
            End Get
        End Property

        Public ReadOnly Property SIFRAOPCINESTANOVANJAColumn() As DataColumn
            Get
                Return Me.columnSIFRAOPCINESTANOVANJA
            End Get
        End Property

        Public ReadOnly Property IDBENEFICIRANIColumn() As DataColumn
            Get
                Return Me.columnIDBENEFICIRANI
            End Get
        End Property

        Public ReadOnly Property NAZIVBENEFICIRANIColumn() As DataColumn
            Get
                Return Me.columnNAZIVBENEFICIRANI
            End Get
        End Property

        Public ReadOnly Property BROJPRIZNATIHMJESECIColumn() As DataColumn
            Get
                Return Me.columnBROJPRIZNATIHMJESECI
            End Get
        End Property

        Public ReadOnly Property IDBANKEColumn() As DataColumn
            Get
                Return Me.columnIDBANKE
            End Get
        End Property

        Public ReadOnly Property NAZIVBANKE1Column() As DataColumn
            Get
                Return Me.columnNAZIVBANKE1
            End Get
        End Property

        Public ReadOnly Property NAZIVBANKE1ZasticeniColumn() As DataColumn
            Get
                Return Me.columnNAZIVBANKE1Zasticeni
            End Get
        End Property

        Public ReadOnly Property NAZIVBANKE2Column() As DataColumn
            Get
                Return Me.columnNAZIVBANKE2
            End Get
        End Property

        Public ReadOnly Property NAZIVBANKE3Column() As DataColumn
            Get
                Return Me.columnNAZIVBANKE3
            End Get
        End Property

        Public ReadOnly Property VBDIBANKEColumn() As DataColumn
            Get
                Return Me.columnVBDIBANKE
            End Get
        End Property

        Public ReadOnly Property ZRNBANKEColumn() As DataColumn
            Get
                Return Me.columnZRNBANKE
            End Get
        End Property

        Public ReadOnly Property TEKUCIColumn() As DataColumn
            Get
                Return Me.columnTEKUCI
            End Get
        End Property

        Public ReadOnly Property TEKUCIZasticeniColumn() As DataColumn
            Get
                Return Me.columnTEKUCIZasticeni
            End Get
        End Property

        Public ReadOnly Property SIFRAOPISAPLACANJANETOColumn() As DataColumn
            Get
                Return Me.columnSIFRAOPISAPLACANJANETO
            End Get
        End Property

        Public ReadOnly Property OPISPLACANJANETOColumn() As DataColumn
            Get
                Return Me.columnOPISPLACANJANETO
            End Get
        End Property

        Public ReadOnly Property BROJMIROVINSKOGColumn() As DataColumn
            Get
                Return Me.columnBROJMIROVINSKOG
            End Get
        End Property

        Public ReadOnly Property BROJZDRAVSTVENOGColumn() As DataColumn
            Get
                Return Me.columnBROJZDRAVSTVENOG
            End Get
        End Property

        Public ReadOnly Property MBOColumn() As DataColumn
            Get
                Return Me.columnMBO
            End Get
        End Property

        Public ReadOnly Property POSTOTAKOSLOBODJENJAODPOREZAColumn() As DataColumn
            Get
                Return Me.columnPOSTOTAKOSLOBODJENJAODPOREZA
            End Get
        End Property

        Public ReadOnly Property KOEFICIJENTColumn() As DataColumn
            Get
                Return Me.columnKOEFICIJENT
            End Get
        End Property

        Public ReadOnly Property OBRACUNSKIKOEFICIJENTColumn() As DataColumn
            Get
                Return Me.columnOBRACUNSKIKOEFICIJENT
            End Get
        End Property

        Public ReadOnly Property IDRADNOMJESTOColumn() As DataColumn
            Get
                Return Me.columnIDRADNOMJESTO
            End Get
        End Property

        Public ReadOnly Property NAZIVRADNOMJESTOColumn() As DataColumn
            Get
                Return Me.columnNAZIVRADNOMJESTO
            End Get
        End Property

        Public ReadOnly Property IDSTRUCNASPREMAColumn() As DataColumn
            Get
                Return Me.columnIDSTRUCNASPREMA
            End Get
        End Property

        Public ReadOnly Property NAZIVSTRUCNASPREMAColumn() As DataColumn
            Get
                Return Me.columnNAZIVSTRUCNASPREMA
            End Get
        End Property

        Public ReadOnly Property POTREBNASTRUCNASPREMAIDSTRUCNASPREMAColumn() As DataColumn
            Get
                Return Me.columnPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA
            End Get
        End Property

        Public ReadOnly Property POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMAColumn() As DataColumn
            Get
                Return Me.columnPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA
            End Get
        End Property

        Public ReadOnly Property IDSTRUKAColumn() As DataColumn
            Get
                Return Me.columnIDSTRUKA
            End Get
        End Property

        Public ReadOnly Property NAZIVSTRUKAColumn() As DataColumn
            Get
                Return Me.columnNAZIVSTRUKA
            End Get
        End Property

        Public ReadOnly Property RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSAColumn() As DataColumn
            Get
                Return Me.columnRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA
            End Get
        End Property

        Public ReadOnly Property RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSAColumn() As DataColumn
            Get
                Return Me.columnRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA
            End Get
        End Property

        Public ReadOnly Property AKTIVANColumn() As DataColumn
            Get
                Return Me.columnAKTIVAN
            End Get
        End Property

        Public ReadOnly Property ISKORISTENOOOColumn() As DataColumn
            Get
                Return Me.columnISKORISTENOOO
            End Get
        End Property

        Public ReadOnly Property OBRACUNATIPRIREZColumn() As DataColumn
            Get
                Return Me.columnOBRACUNATIPRIREZ
            End Get
        End Property

        Public ReadOnly Property faktooColumn() As DataColumn
            Get
                Return Me.columnfaktoo
            End Get
        End Property

        Public ReadOnly Property DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATIColumn() As DataColumn
            Get
                Return Me.columnDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI
            End Get
        End Property

        Public ReadOnly Property TJEDNIFONDSATIColumn() As DataColumn
            Get
                Return Me.columnTJEDNIFONDSATI
            End Get
        End Property

        Public ReadOnly Property TJEDNIFONDSATISTAZColumn() As DataColumn
            Get
                Return Me.columnTJEDNIFONDSATISTAZ
            End Get
        End Property

        Public ReadOnly Property GODINESTAZAColumn() As DataColumn
            Get
                Return Me.columnGODINESTAZA
            End Get
        End Property

        Public ReadOnly Property MJESECISTAZAColumn() As DataColumn
            Get
                Return Me.columnMJESECISTAZA
            End Get
        End Property

        Public ReadOnly Property DANISTAZAColumn() As DataColumn
            Get
                Return Me.columnDANISTAZA
            End Get
        End Property

        Public ReadOnly Property DATUMPRESTANKARADNOGODNOSAColumn() As DataColumn
            Get
                Return Me.columnDATUMPRESTANKARADNOGODNOSA
            End Get
        End Property

        Public ReadOnly Property IDTITULAColumn() As DataColumn
            Get
                Return Me.columnIDTITULA
            End Get
        End Property

        Public ReadOnly Property NAZIVTITULAColumn() As DataColumn
            Get
                Return Me.columnNAZIVTITULA
            End Get
        End Property

        Public ReadOnly Property ZBIRNINETOColumn() As DataColumn
            Get
                Return Me.columnZBIRNINETO
            End Get
        End Property

        Public ReadOnly Property UZIMAUOBZIROSNOVICEDOPRINOSAColumn() As DataColumn
            Get
                Return Me.columnUZIMAUOBZIROSNOVICEDOPRINOSA
            End Get
        End Property

        Public ReadOnly Property IDORGDIOColumn() As DataColumn
            Get
                Return Me.columnIDORGDIO
            End Get
        End Property

        Public ReadOnly Property ORGANIZACIJSKIDIOColumn() As DataColumn
            Get
                Return Me.columnORGANIZACIJSKIDIO
            End Get
        End Property

        Public ReadOnly Property IPIDENTIFIKATORColumn() As DataColumn
            Get
                Return Me.columnIPIDENTIFIKATOR
            End Get
        End Property

        Public ReadOnly Property POSTOTAKNASTAZColumn() As DataColumn
            Get
                Return Me.columnPOSTOTAKNASTAZ
            End Get
        End Property

        ''' <summary>
        ''' The index is zero-based into Rows, and an index outside 0 to Count-1 throws. The cast
        ''' requires the stored row to be an OBRACUN1Row.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As OBRACUN1Row
            Get
                Return CType(Me.Rows(index), OBRACUN1Row)
            End Get
        End Property

        Public Event OBRACUN1RowChanged As OBRACUN1RowChangeEventHandler

        Public Event OBRACUN1RowChanging As OBRACUN1RowChangeEventHandler

        Public Event OBRACUN1RowDeleted As OBRACUN1RowChangeEventHandler

        Public Event OBRACUN1RowDeleting As OBRACUN1RowChangeEventHandler

        ''' <summary>
        ''' The row passes through Rows.Add, which throws if the row already belongs to a table.
        ''' While constraints are enforced, the row's IDOBRACUN must match an existing OBRACUN row
        ''' or be null, or the foreign key rejects it.
        ''' </summary>
        Public Overloads Sub AddOBRACUN1Row(ByVal row As OBRACUN1Row)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' For Each over the table walks Rows in order, including rows marked Deleted. Reading
        ''' current values from such a row throws, so callers that read fields should check RowState
        ''' first.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' The base Clone creates an instance of this class with the same columns and no rows.
        ''' InitVars is needed so the clone's column fields point at its own columns rather than
        ''' staying unset.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As OBRACUN1DataTable = CType(MyBase.Clone, OBRACUN1DataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Columns(name) returns Nothing for an unknown name instead of throwing. An absent column
        ''' leaves its field Nothing, and the error surfaces only when code later uses that field.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnIDOBRACUN = MyBase.Columns("IDOBRACUN")
            Me.columnIDRADNIK = MyBase.Columns("IDRADNIK")
            Me.columnPREZIME = MyBase.Columns("PREZIME")
            Me.columnIME = MyBase.Columns("IME")
            Me.columnJMBG = MyBase.Columns("JMBG")
            Me.columnOIB = MyBase.Columns("OIB")
            Me.columnPocetakPerioda = MyBase.Columns("PocetakPerioda")
            Me.columnZavrsetakPerioda = MyBase.Columns("ZavrsetakPerioda")
            Me.columnZasticeniIznos = MyBase.Columns("ZasticeniIznos")
            Me.columnADRESA = MyBase.Columns("ADRESA")
            Me.columnDATUMRODJENJA = MyBase.Columns("DATUMRODJENJA")
            Me.columnSPOL = MyBase.Columns("SPOL")
            Me.columnOPCINARADAIDOPCINE = MyBase.Columns("OPCINARADAIDOPCINE")
            Me.columnOPCINARADANAZIVOPCINE = MyBase.Columns("OPCINARADANAZIVOPCINE")
            Me.columnOPCINARADAPRIREZ = MyBase.Columns("OPCINARADAPRIREZ")
            Me.columnOPCINASTANOVANJAIDOPCINE = MyBase.Columns("OPCINASTANOVANJAIDOPCINE")
            Me.columnOPCINASTANOVANJANAZIVOPCINE = MyBase.Columns("OPCINASTANOVANJANAZIVOPCINE")
            Me.columnOPCINASTANOVANJAPRIREZ = MyBase.Columns("OPCINASTANOVANJAPRIREZ")
            Me.columnSIFRAOPCINESTANOVANJA = MyBase.Columns("SIFRAOPCINESTANOVANJA")
            Me.columnIDBENEFICIRANI = MyBase.Columns("IDBENEFICIRANI")
            Me.columnNAZIVBENEFICIRANI = MyBase.Columns("NAZIVBENEFICIRANI")
            Me.columnBROJPRIZNATIHMJESECI = MyBase.Columns("BROJPRIZNATIHMJESECI")
            Me.columnIDBANKE = MyBase.Columns("IDBANKE")
            Me.columnNAZIVBANKE1 = MyBase.Columns("NAZIVBANKE1")
            Me.columnNAZIVBANKE1Zasticeni = MyBase.Columns("NAZIVBANKE1Zasticeni")
            Me.columnNAZIVBANKE2 = MyBase.Columns("NAZIVBANKE2")
            Me.columnNAZIVBANKE3 = MyBase.Columns("NAZIVBANKE3")
            Me.columnVBDIBANKE = MyBase.Columns("VBDIBANKE")
            Me.columnZRNBANKE = MyBase.Columns("ZRNBANKE")
            Me.columnTEKUCI = MyBase.Columns("TEKUCI")
            Me.columnTEKUCIZasticeni = MyBase.Columns("TEKUCIZasticeni")
            Me.columnSIFRAOPISAPLACANJANETO = MyBase.Columns("SIFRAOPISAPLACANJANETO")
            Me.columnOPISPLACANJANETO = MyBase.Columns("OPISPLACANJANETO")
            Me.columnBROJMIROVINSKOG = MyBase.Columns("BROJMIROVINSKOG")
            Me.columnBROJZDRAVSTVENOG = MyBase.Columns("BROJZDRAVSTVENOG")
            Me.columnMBO = MyBase.Columns("MBO")
            Me.columnPOSTOTAKOSLOBODJENJAODPOREZA = MyBase.Columns("POSTOTAKOSLOBODJENJAODPOREZA")
            Me.columnKOEFICIJENT = MyBase.Columns("KOEFICIJENT")
            Me.columnOBRACUNSKIKOEFICIJENT = MyBase.Columns("OBRACUNSKIKOEFICIJENT")
            Me.columnIDRADNOMJESTO = MyBase.Columns("IDRADNOMJESTO")
            Me.columnNAZIVRADNOMJESTO = MyBase.Columns("NAZIVRADNOMJESTO")
            Me.columnIDSTRUCNASPREMA = MyBase.Columns("IDSTRUCNASPREMA")
            Me.columnNAZIVSTRUCNASPREMA = MyBase.Columns("NAZIVSTRUCNASPREMA")
            Me.columnPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA = MyBase.Columns("POTREBNASTRUCNASPREMAIDSTRUCNASPREMA")
            Me.columnPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA = MyBase.Columns("POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA")
            Me.columnIDSTRUKA = MyBase.Columns("IDSTRUKA")
            Me.columnNAZIVSTRUKA = MyBase.Columns("NAZIVSTRUKA")
            Me.columnRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA = MyBase.Columns("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA")
            Me.columnRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA = MyBase.Columns("RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA")
            Me.columnAKTIVAN = MyBase.Columns("AKTIVAN")
            Me.columnISKORISTENOOO = MyBase.Columns("ISKORISTENOOO")
            Me.columnOBRACUNATIPRIREZ = MyBase.Columns("OBRACUNATIPRIREZ")
            Me.columnfaktoo = MyBase.Columns("faktoo")
            Me.columnDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI = MyBase.Columns("DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI")
            Me.columnTJEDNIFONDSATI = MyBase.Columns("TJEDNIFONDSATI")
            Me.columnTJEDNIFONDSATISTAZ = MyBase.Columns("TJEDNIFONDSATISTAZ")
            Me.columnGODINESTAZA = MyBase.Columns("GODINESTAZA")
            Me.columnMJESECISTAZA = MyBase.Columns("MJESECISTAZA")
            Me.columnDANISTAZA = MyBase.Columns("DANISTAZA")
            Me.columnDATUMPRESTANKARADNOGODNOSA = MyBase.Columns("DATUMPRESTANKARADNOGODNOSA")
            Me.columnIDTITULA = MyBase.Columns("IDTITULA")
            Me.columnNAZIVTITULA = MyBase.Columns("NAZIVTITULA")
            Me.columnZBIRNINETO = MyBase.Columns("ZBIRNINETO")
            Me.columnUZIMAUOBZIROSNOVICEDOPRINOSA = MyBase.Columns("UZIMAUOBZIROSNOVICEDOPRINOSA")
            Me.columnIDORGDIO = MyBase.Columns("IDORGDIO")
            Me.columnORGANIZACIJSKIDIO = MyBase.Columns("ORGANIZACIJSKIDIO")
            Me.columnIPIDENTIFIKATOR = MyBase.Columns("IPIDENTIFIKATOR")
            Me.columnPOSTOTAKNASTAZ = MyBase.Columns("POSTOTAKNASTAZ")
        End Sub

    End Class

    Partial Public Class OBRACUN2DataTable

        ''' <summary>
        ''' The name OBRACUN2 is the key used by the relation OBRACUN1_OBRACUN2 and by the dataset's
        ''' lookups in AddTypedTables and InitVars.
        ''' </summary>
        Friend Sub New()
            MyBase.New("OBRACUN2")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' The base constructor restores this table's columns and rows from serialized data.
        ''' InitVars then binds the fields to them.
        ''' </summary>
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        ''' <summary>
        ''' This builds an empty shell for AddTypedTables with the same rules as the other typed
        ''' tables: settings that differ from the source dataset are copied, and the rest are
        ''' inherited.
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
        ''' Rows marked Deleted but not yet accepted are included in this count.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' IDOBRACUN and IDRADNIK together form this table's foreign key to OBRACUN1, so both
        ''' columns must be bound for the relation to find the parent row.
        ''' </summary>
        Public ReadOnly Property IDOBRACUNColumn() As DataColumn
            Get
                Return Me.columnIDOBRACUN
            End Get
        End Property

        Public ReadOnly Property IDRADNIKColumn() As DataColumn
            Get
                Return Me.columnIDRADNIK
            End Get
        End Property

        Public ReadOnly Property IDELEMENTColumn() As DataColumn
            Get
                Return Me.columnIDELEMENT
            End Get
        End Property

        Public ReadOnly Property ELEMENTRAZDOBLJEODColumn() As DataColumn
            Get
                Return Me.columnELEMENTRAZDOBLJEOD
            End Get
        End Property

        Public ReadOnly Property ELEMENTRAZDOBLJEDOColumn() As DataColumn
            Get
                Return Me.columnELEMENTRAZDOBLJEDO
            End Get
        End Property

        Public ReadOnly Property NAZIVELEMENTColumn() As DataColumn
            Get
                Return Me.columnNAZIVELEMENT
            End Get
        End Property

        Public ReadOnly Property IDVRSTAELEMENTAColumn() As DataColumn
            Get
                Return Me.columnIDVRSTAELEMENTA
            End Get
        End Property

        Public ReadOnly Property NAZIVVRSTAELEMENTColumn() As DataColumn
            Get
                Return Me.columnNAZIVVRSTAELEMENT
            End Get
        End Property

        Public ReadOnly Property IDOSNOVAOSIGURANJAColumn() As DataColumn
            Get
                Return Me.columnIDOSNOVAOSIGURANJA
            End Get
        End Property

        Public ReadOnly Property NAZIVOSNOVAOSIGURANJAColumn() As DataColumn
            Get
                Return Me.columnNAZIVOSNOVAOSIGURANJA
            End Get
        End Property

        Public ReadOnly Property RAZDOBLJESESMIJEPREKLAPATIColumn() As DataColumn
            Get
                Return Me.columnRAZDOBLJESESMIJEPREKLAPATI
            End Get
        End Property

        Public ReadOnly Property OBRSATIColumn() As DataColumn
            Get
                Return Me.columnOBRSATI
            End Get
        End Property

        Public ReadOnly Property OBRSATNICAColumn() As DataColumn
            Get
                Return Me.columnOBRSATNICA
            End Get
        End Property

        Public ReadOnly Property OBRIZNOSColumn() As DataColumn
            Get
                Return Me.columnOBRIZNOS
            End Get
        End Property

        Public ReadOnly Property OBRPOSTOTAKColumn() As DataColumn
            Get
                Return Me.columnOBRPOSTOTAK
            End Get
        End Property

        ''' <summary>
        ''' The row at the given zero-based position is cast to OBRACUN2Row. An index outside the
        ''' row range throws.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As OBRACUN2Row
            Get
                Return CType(Me.Rows(index), OBRACUN2Row)
            End Get
        End Property

        Public Event OBRACUN2RowChanged As OBRACUN2RowChangeEventHandler

        Public Event OBRACUN2RowChanging As OBRACUN2RowChangeEventHandler

        Public Event OBRACUN2RowDeleted As OBRACUN2RowChangeEventHandler

        Public Event OBRACUN2RowDeleting As OBRACUN2RowChangeEventHandler

        ''' <summary>
        ''' The pair IDOBRACUN and IDRADNIK must match an existing OBRACUN1 row while constraints
        ''' are enforced. For example, (5,2) is accepted only if OBRACUN1 holds a row (5,2).
        ''' </summary>
        Public Overloads Sub AddOBRACUN2Row(ByVal row As OBRACUN2Row)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' The enumeration covers every row in Rows, whatever its RowState.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' InitVars rebinds the column fields to the columns copied into the clone.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As OBRACUN2DataTable = CType(MyBase.Clone, OBRACUN2DataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Fifteen column fields are bound here by name, and any name the table lacks leaves its
        ''' field Nothing.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnIDOBRACUN = MyBase.Columns("IDOBRACUN")
            Me.columnIDRADNIK = MyBase.Columns("IDRADNIK")
            Me.columnIDELEMENT = MyBase.Columns("IDELEMENT")
            Me.columnELEMENTRAZDOBLJEOD = MyBase.Columns("ELEMENTRAZDOBLJEOD")
            Me.columnELEMENTRAZDOBLJEDO = MyBase.Columns("ELEMENTRAZDOBLJEDO")
            Me.columnNAZIVELEMENT = MyBase.Columns("NAZIVELEMENT")
            Me.columnIDVRSTAELEMENTA = MyBase.Columns("IDVRSTAELEMENTA")
            Me.columnNAZIVVRSTAELEMENT = MyBase.Columns("NAZIVVRSTAELEMENT")
            Me.columnIDOSNOVAOSIGURANJA = MyBase.Columns("IDOSNOVAOSIGURANJA")
            Me.columnNAZIVOSNOVAOSIGURANJA = MyBase.Columns("NAZIVOSNOVAOSIGURANJA")
            Me.columnRAZDOBLJESESMIJEPREKLAPATI = MyBase.Columns("RAZDOBLJESESMIJEPREKLAPATI")
            Me.columnOBRSATI = MyBase.Columns("OBRSATI")
            Me.columnOBRSATNICA = MyBase.Columns("OBRSATNICA")
            Me.columnOBRIZNOS = MyBase.Columns("OBRIZNOS")
            Me.columnOBRPOSTOTAK = MyBase.Columns("OBRPOSTOTAK")
        End Sub

    End Class

    Partial Public Class OBRACUN3DataTable

        ''' <summary>
        ''' The name OBRACUN3 must match the child side of the relation OBRACUN1_OBRACUN3, which
        ''' OnRowDeleted below looks up by name.
        ''' </summary>
        Friend Sub New()
            MyBase.New("OBRACUN3")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' InitVars runs after the base constructor has restored the columns, so the fields bind to
        ''' real columns.
        ''' </summary>
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        ''' <summary>
        ''' Only settings that differ from the source table's dataset are copied, together with
        ''' Prefix, MinimumCapacity and DisplayExpression.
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
        ''' The count includes rows in the Deleted state.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' This column and IDRADNIK link each row to one OBRACUN1 row through the composite
        ''' relation.
        ''' </summary>
        Public ReadOnly Property IDOBRACUNColumn() As DataColumn
            Get
                Return Me.columnIDOBRACUN
            End Get
        End Property

        Public ReadOnly Property IDRADNIKColumn() As DataColumn
            Get
                Return Me.columnIDRADNIK
            End Get
        End Property

        Public ReadOnly Property IDDOPRINOSColumn() As DataColumn
            Get
                Return Me.columnIDDOPRINOS
            End Get
        End Property

        Public ReadOnly Property VBDIDOPRINOSColumn() As DataColumn
            Get
                Return Me.columnVBDIDOPRINOS
            End Get
        End Property

        Public ReadOnly Property ZRNDOPRINOSColumn() As DataColumn
            Get
                Return Me.columnZRNDOPRINOS
            End Get
        End Property

        Public ReadOnly Property NAZIVDOPRINOSColumn() As DataColumn
            Get
                Return Me.columnNAZIVDOPRINOS
            End Get
        End Property

        Public ReadOnly Property IDVRSTADOPRINOSColumn() As DataColumn
            Get
                Return Me.columnIDVRSTADOPRINOS
            End Get
        End Property

        Public ReadOnly Property NAZIVVRSTADOPRINOSColumn() As DataColumn
            Get
                Return Me.columnNAZIVVRSTADOPRINOS
            End Get
        End Property

        Public ReadOnly Property STOPAColumn() As DataColumn
            Get
                Return Me.columnSTOPA
            End Get
        End Property

        Public ReadOnly Property MODOPRINOSColumn() As DataColumn
            Get
                Return Me.columnMODOPRINOS
            End Get
        End Property

        Public ReadOnly Property PODOPRINOSColumn() As DataColumn
            Get
                Return Me.columnPODOPRINOS
            End Get
        End Property

        Public ReadOnly Property MZDOPRINOSColumn() As DataColumn
            Get
                Return Me.columnMZDOPRINOS
            End Get
        End Property

        Public ReadOnly Property PZDOPRINOSColumn() As DataColumn
            Get
                Return Me.columnPZDOPRINOS
            End Get
        End Property

        Public ReadOnly Property PRIMATELJDOPRINOS1Column() As DataColumn
            Get
                Return Me.columnPRIMATELJDOPRINOS1
            End Get
        End Property

        Public ReadOnly Property PRIMATELJDOPRINOS2Column() As DataColumn
            Get
                Return Me.columnPRIMATELJDOPRINOS2
            End Get
        End Property

        Public ReadOnly Property SIFRAOPISAPLACANJADOPRINOSColumn() As DataColumn
            Get
                Return Me.columnSIFRAOPISAPLACANJADOPRINOS
            End Get
        End Property

        Public ReadOnly Property OPISPLACANJADOPRINOSColumn() As DataColumn
            Get
                Return Me.columnOPISPLACANJADOPRINOS
            End Get
        End Property

        Public ReadOnly Property OBRACUNATIDOPRINOSColumn() As DataColumn
            Get
                Return Me.columnOBRACUNATIDOPRINOS
            End Get
        End Property

        Public ReadOnly Property OSNOVICADOPRINOSColumn() As DataColumn
            Get
                Return Me.columnOSNOVICADOPRINOS
            End Get
        End Property

        Public ReadOnly Property MINDOPRINOSColumn() As DataColumn
            Get
                Return Me.columnMINDOPRINOS
            End Get
        End Property

        Public ReadOnly Property MAXDOPRINOSColumn() As DataColumn
            Get
                Return Me.columnMAXDOPRINOS
            End Get
        End Property

        ''' <summary>
        ''' The cast holds for rows made by NewOBRACUN3Row, because NewRowFromBuilder always builds
        ''' an OBRACUN3Row.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As OBRACUN3Row
            Get
                Return CType(Me.Rows(index), OBRACUN3Row)
            End Get
        End Property

        ''' <summary>
        ''' The row passes through Rows.Add, so the foreign key to OBRACUN1 and the typed
        ''' RowChanging and RowChanged events below apply to it.
        ''' </summary>
        Public Overloads Sub AddOBRACUN3Row(ByVal row As OBRACUN3Row)
            Me.Rows.Add(row)
        End Sub

        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' The clone gets the same columns and no rows, and InitVars points its fields at those
        ''' columns.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As OBRACUN3DataTable = CType(MyBase.Clone, OBRACUN3DataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Twenty-one column fields are bound by exact name here, and names the table lacks leave
        ''' their fields Nothing.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnIDOBRACUN = MyBase.Columns("IDOBRACUN")
            Me.columnIDRADNIK = MyBase.Columns("IDRADNIK")
            Me.columnIDDOPRINOS = MyBase.Columns("IDDOPRINOS")
            Me.columnVBDIDOPRINOS = MyBase.Columns("VBDIDOPRINOS")
            Me.columnZRNDOPRINOS = MyBase.Columns("ZRNDOPRINOS")
            Me.columnNAZIVDOPRINOS = MyBase.Columns("NAZIVDOPRINOS")
            Me.columnIDVRSTADOPRINOS = MyBase.Columns("IDVRSTADOPRINOS")
            Me.columnNAZIVVRSTADOPRINOS = MyBase.Columns("NAZIVVRSTADOPRINOS")
            Me.columnSTOPA = MyBase.Columns("STOPA")
            Me.columnMODOPRINOS = MyBase.Columns("MODOPRINOS")
            Me.columnPODOPRINOS = MyBase.Columns("PODOPRINOS")
            Me.columnMZDOPRINOS = MyBase.Columns("MZDOPRINOS")
            Me.columnPZDOPRINOS = MyBase.Columns("PZDOPRINOS")
            Me.columnPRIMATELJDOPRINOS1 = MyBase.Columns("PRIMATELJDOPRINOS1")
            Me.columnPRIMATELJDOPRINOS2 = MyBase.Columns("PRIMATELJDOPRINOS2")
            Me.columnSIFRAOPISAPLACANJADOPRINOS = MyBase.Columns("SIFRAOPISAPLACANJADOPRINOS")
            Me.columnOPISPLACANJADOPRINOS = MyBase.Columns("OPISPLACANJADOPRINOS")
            Me.columnOBRACUNATIDOPRINOS = MyBase.Columns("OBRACUNATIDOPRINOS")
            Me.columnOSNOVICADOPRINOS = MyBase.Columns("OSNOVICADOPRINOS")
            Me.columnMINDOPRINOS = MyBase.Columns("MINDOPRINOS")
            Me.columnMAXDOPRINOS = MyBase.Columns("MAXDOPRINOS")
        End Sub

        ''' <summary>
        ''' NewRow goes through NewRowFromBuilder, so the result is always an OBRACUN3Row carrying
        ''' this table's defaults. It stays Detached until it is passed to AddOBRACUN3Row.
        ''' </summary>
        Public Function NewOBRACUN3Row() As OBRACUN3Row
            Return CType(Me.NewRow, OBRACUN3Row)
        End Function

        ''' <summary>
        ''' DataTable calls this whenever it creates a row, so every row of this table, including
        ''' those loaded by Merge or ReadXml, is an OBRACUN3Row.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New OBRACUN3Row(builder)
        End Function

        ''' <summary>
        ''' The reported row type lets DataTable build arrays of rows, such as the result of Select,
        ''' that can be cast to OBRACUN3Row().
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(OBRACUN3Row)
        End Function

        ''' <summary>
        ''' The base handler runs first, so listeners on the plain RowChanged event see the change
        ''' before listeners on the typed event. The typed event receives the row cast to
        ''' OBRACUN3Row together with the same DataRowAction.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent OBRACUN3RowChanged(Me, New OBRACUN3RowChangeEvent(CType(e.Row, OBRACUN3Row), e.Action))
        End Sub

        ''' <summary>
        ''' A handler of the typed event that throws stops the pending change, because the exception
        ''' travels back out of the call that changed the row.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent OBRACUN3RowChanging(Me, New OBRACUN3RowChangeEvent(CType(e.Row, OBRACUN3Row), e.Action))
        End Sub

        ''' <summary>
        ''' When a child row is deleted, its parent OBRACUN1 row is also flagged as changed, so a
        ''' change set built from the dataset still carries the parent together with the deletion.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            ' The Original version has to be used, because a deleted row has no Current values and
            ' asking for them would throw. The parent is found through the composite key IDOBRACUN
            ' and IDRADNIK.
            Dim parentRow As DataRow = e.Row.GetParentRow("OBRACUN1_OBRACUN3", DataRowVersion.Original)
            ' Only Unchanged parents are touched. Added and Modified parents already count as
            ' changes, and a missing parent, for a row that never had one, is skipped.
            If Not (parentRow Is Nothing) AndAlso parentRow.RowState = DataRowState.Unchanged Then
                ' Assigning the first field to itself moves the parent from Unchanged to Modified
                ' without changing any value. For example, deleting OBRACUN3 row (5,1) marks
                ' OBRACUN1 row (5,1) as Modified.
                parentRow(0) = parentRow(0)
            End If
            ' The typed event is raised after the parent has been marked, so its handlers already
            ' see the parent in its new state.
            RaiseEvent OBRACUN3RowDeleted(Me, New OBRACUN3RowChangeEvent(CType(e.Row, OBRACUN3Row), e.Action))
        End Sub

        ''' <summary>
        ''' This event is raised before the row is marked Deleted. A handler that throws keeps the
        ''' row from being deleted.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent OBRACUN3RowDeleting(Me, New OBRACUN3RowChangeEvent(CType(e.Row, OBRACUN3Row), e.Action))
        End Sub

        ''' <summary>
        ''' Rows.Remove works like Delete followed by AcceptChanges for this row. OnRowDeleted still
        ''' marks the parent, but the row itself leaves the table with no pending deletion.
        ''' </summary>
        Public Sub RemoveOBRACUN3Row(ByVal row As OBRACUN3Row)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class OBRACUN4DataTable

        ''' <summary>
        ''' The name OBRACUN4 has to match the child side of OBRACUN1_OBRACUN4 and the dataset's
        ''' name lookups.
        ''' </summary>
        Friend Sub New()
            MyBase.New("OBRACUN4")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' The columns and rows come from the serialized data, and InitVars binds the fields only
        ''' after they exist.
        ''' </summary>
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        ''' <summary>
        ''' This builds an empty shell whose columns come later from Merge. The source table must
        ''' belong to a DataSet.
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
        ''' Rows marked Deleted are still counted until changes are accepted.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public ReadOnly Property IDOBRACUNColumn() As DataColumn
            Get
                Return Me.columnIDOBRACUN
            End Get
        End Property

        Public ReadOnly Property IDRADNIKColumn() As DataColumn
            Get
                Return Me.columnIDRADNIK
            End Get
        End Property

        ''' <summary>
        ''' Like every column property here, this returns Nothing if the column was absent when
        ''' InitVars ran.
        ''' </summary>
        Public ReadOnly Property IDPOREZColumn() As DataColumn
            Get
                Return Me.columnIDPOREZ
            End Get
        End Property

        Public ReadOnly Property NAZIVPOREZColumn() As DataColumn
            Get
                Return Me.columnNAZIVPOREZ
            End Get
        End Property

        Public ReadOnly Property STOPAPOREZAColumn() As DataColumn
            Get
                Return Me.columnSTOPAPOREZA
            End Get
        End Property

        Public ReadOnly Property POREZMJESECNOColumn() As DataColumn
            Get
                Return Me.columnPOREZMJESECNO
            End Get
        End Property

        Public ReadOnly Property MOPOREZColumn() As DataColumn
            Get
                Return Me.columnMOPOREZ
            End Get
        End Property

        Public ReadOnly Property POPOREZColumn() As DataColumn
            Get
                Return Me.columnPOPOREZ
            End Get
        End Property

        Public ReadOnly Property MZPOREZColumn() As DataColumn
            Get
                Return Me.columnMZPOREZ
            End Get
        End Property

        Public ReadOnly Property PZPOREZColumn() As DataColumn
            Get
                Return Me.columnPZPOREZ
            End Get
        End Property

        Public ReadOnly Property PRIMATELJPOREZ1Column() As DataColumn
            Get
                Return Me.columnPRIMATELJPOREZ1
            End Get
        End Property

        Public ReadOnly Property PRIMATELJPOREZ2Column() As DataColumn
            Get
                Return Me.columnPRIMATELJPOREZ2
            End Get
        End Property

        Public ReadOnly Property SIFRAOPISAPLACANJAPOREZColumn() As DataColumn
            Get
                Return Me.columnSIFRAOPISAPLACANJAPOREZ
            End Get
        End Property

        Public ReadOnly Property OPISPLACANJAPOREZColumn() As DataColumn
            Get
                Return Me.columnOPISPLACANJAPOREZ
            End Get
        End Property

        Public ReadOnly Property OBRACUNATIPOREZColumn() As DataColumn
            Get
                Return Me.columnOBRACUNATIPOREZ
            End Get
        End Property

        Public ReadOnly Property OSNOVICAPOREZColumn() As DataColumn
            Get
                Return Me.columnOSNOVICAPOREZ
            End Get
        End Property

        ''' <summary>
        ''' The row at a zero-based position is cast to OBRACUN4Row, and an index outside the range
        ''' throws.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As OBRACUN4Row
            Get
                Return CType(Me.Rows(index), OBRACUN4Row)
            End Get
        End Property

        Public Event OBRACUN4RowChanged As OBRACUN4RowChangeEventHandler

        Public Event OBRACUN4RowChanging As OBRACUN4RowChangeEventHandler

        Public Event OBRACUN4RowDeleted As OBRACUN4RowChangeEventHandler

        Public Event OBRACUN4RowDeleting As OBRACUN4RowChangeEventHandler

        ''' <summary>
        ''' While constraints are enforced, the row is accepted only if OBRACUN1 holds a row with
        ''' the same IDOBRACUN and IDRADNIK, or if either value is null.
        ''' </summary>
        Public Overloads Sub AddOBRACUN4Row(ByVal row As OBRACUN4Row)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' The enumeration walks every row in Rows, including those marked Deleted.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' InitVars is needed so the clone's column fields point at its own copied columns.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As OBRACUN4DataTable = CType(MyBase.Clone, OBRACUN4DataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Sixteen column fields are bound by exact name, and absent names leave their fields
        ''' Nothing.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnIDOBRACUN = MyBase.Columns("IDOBRACUN")
            Me.columnIDRADNIK = MyBase.Columns("IDRADNIK")
            Me.columnIDPOREZ = MyBase.Columns("IDPOREZ")
            Me.columnNAZIVPOREZ = MyBase.Columns("NAZIVPOREZ")
            Me.columnSTOPAPOREZA = MyBase.Columns("STOPAPOREZA")
            Me.columnPOREZMJESECNO = MyBase.Columns("POREZMJESECNO")
            Me.columnMOPOREZ = MyBase.Columns("MOPOREZ")
            Me.columnPOPOREZ = MyBase.Columns("POPOREZ")
            Me.columnMZPOREZ = MyBase.Columns("MZPOREZ")
            Me.columnPZPOREZ = MyBase.Columns("PZPOREZ")
            Me.columnPRIMATELJPOREZ1 = MyBase.Columns("PRIMATELJPOREZ1")
            Me.columnPRIMATELJPOREZ2 = MyBase.Columns("PRIMATELJPOREZ2")
            Me.columnSIFRAOPISAPLACANJAPOREZ = MyBase.Columns("SIFRAOPISAPLACANJAPOREZ")
            Me.columnOPISPLACANJAPOREZ = MyBase.Columns("OPISPLACANJAPOREZ")
            Me.columnOBRACUNATIPOREZ = MyBase.Columns("OBRACUNATIPOREZ")
            Me.columnOSNOVICAPOREZ = MyBase.Columns("OSNOVICAPOREZ")
        End Sub

    End Class

    Partial Public Class OBRACUN5DataTable

        ''' <summary>
        ''' These thirty-two column fields are assigned only in InitVars. Each Column property below
        ''' simply returns its field.
        ''' </summary>
        Public columnIDOBRACUN As DataColumn

        Public columnIDRADNIK As DataColumn

        Public columnIDOBUSTAVA As DataColumn

        Public columnDATUMUGOVORA As DataColumn

        Public columnOBRACUNATAOBUSTAVA As DataColumn

        Public columnNAZIVOBUSTAVA As DataColumn

        Public columnVBDIOBUSTAVA As DataColumn

        Public columnZRNOBUSTAVA As DataColumn

        Public columnPRIMATELJOBUSTAVA1 As DataColumn

        Public columnPRIMATELJOBUSTAVA2 As DataColumn

        Public columnPRIMATELJOBUSTAVA3 As DataColumn

        Public columnIDVALUTA As DataColumn

        Public columnNAZIVVALUTA As DataColumn

        Public columnTECAJ As DataColumn

        Public columnVRSTAOBUSTAVE As DataColumn

        Public columnPOSTOTAKOBUSTAVE As DataColumn

        Public columnIZNOSOBUSTAVE As DataColumn

        Public columnBROJRATAOBUSTAVE As DataColumn

        Public columnIZNOSUVALUTI As DataColumn

        Public columnVECOTPLACENOBROJRATA As DataColumn

        Public columnVECOTPLACENOUKUPNIIZNOS As DataColumn

        Public columnUKUPNIZNOSKREDITA As DataColumn

        Public columnDOSADAOBUSTAVLJENO As DataColumn

        Public columnBRRATADOSADA As DataColumn

        Public columnMOOBUSTAVAUNIQUEOBR As DataColumn

        Public columnPOOBUSTAVAUNIQUEOBR As DataColumn

        Public columnMZOBUSTAVAUNIQUEOBR As DataColumn

        Public columnPZOBUSTAVAUNIQUEOBR As DataColumn

        Public columnSIFRAOPISAPLACANJAUNIQUEOBR As DataColumn

        Public columnOPISPLACANJAUNIQUEOBR As DataColumn

        Public columnISPLACENOKASA As DataColumn

        Public columnSALDOKASA As DataColumn

        ''' <summary>
        ''' The name OBRACUN5 has to match the relation OBRACUN1_OBRACUN5, which OnRowDeleted looks
        ''' up by name.
        ''' </summary>
        Friend Sub New()
            MyBase.New("OBRACUN5")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' InitVars follows the base constructor so the fields bind to the columns it restored.
        ''' </summary>
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        ''' <summary>
        ''' Only differing settings are copied, so an unchanged setting is inherited from whichever
        ''' dataset the shell joins.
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
        ''' Deleted rows remain part of this count until AcceptChanges.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public ReadOnly Property IDOBRACUNColumn() As DataColumn
            Get
                Return Me.columnIDOBRACUN
            End Get
        End Property

        Public ReadOnly Property IDRADNIKColumn() As DataColumn
            Get
                Return Me.columnIDRADNIK
            End Get
        End Property

        Public ReadOnly Property IDOBUSTAVAColumn() As DataColumn
            Get
                Return Me.columnIDOBUSTAVA
            End Get
        End Property

        Public ReadOnly Property DATUMUGOVORAColumn() As DataColumn
            Get
                Return Me.columnDATUMUGOVORA
            End Get
        End Property

        Public ReadOnly Property OBRACUNATAOBUSTAVAColumn() As DataColumn
            Get
                Return Me.columnOBRACUNATAOBUSTAVA
            End Get
        End Property

        Public ReadOnly Property NAZIVOBUSTAVAColumn() As DataColumn
            Get
                Return Me.columnNAZIVOBUSTAVA
            End Get
        End Property

        Public ReadOnly Property VBDIOBUSTAVAColumn() As DataColumn
            Get
                Return Me.columnVBDIOBUSTAVA
            End Get
        End Property

        Public ReadOnly Property ZRNOBUSTAVAColumn() As DataColumn
            Get
                Return Me.columnZRNOBUSTAVA
            End Get
        End Property

        Public ReadOnly Property PRIMATELJOBUSTAVA1Column() As DataColumn
            Get
                Return Me.columnPRIMATELJOBUSTAVA1
            End Get
        End Property

        Public ReadOnly Property PRIMATELJOBUSTAVA2Column() As DataColumn
            Get
                Return Me.columnPRIMATELJOBUSTAVA2
            End Get
        End Property

        Public ReadOnly Property PRIMATELJOBUSTAVA3Column() As DataColumn
            Get
                Return Me.columnPRIMATELJOBUSTAVA3
            End Get
        End Property

        Public ReadOnly Property IDVALUTAColumn() As DataColumn
            Get
                Return Me.columnIDVALUTA
            End Get
        End Property

        Public ReadOnly Property NAZIVVALUTAColumn() As DataColumn
            Get
                Return Me.columnNAZIVVALUTA
            End Get
        End Property

        Public ReadOnly Property TECAJColumn() As DataColumn
            Get
                Return Me.columnTECAJ
            End Get
        End Property

        Public ReadOnly Property VRSTAOBUSTAVEColumn() As DataColumn
            Get
                Return Me.columnVRSTAOBUSTAVE
            End Get
        End Property

        Public ReadOnly Property POSTOTAKOBUSTAVEColumn() As DataColumn
            Get
                Return Me.columnPOSTOTAKOBUSTAVE
            End Get
        End Property

        Public ReadOnly Property IZNOSOBUSTAVEColumn() As DataColumn
            Get
                Return Me.columnIZNOSOBUSTAVE
            End Get
        End Property

        Public ReadOnly Property BROJRATAOBUSTAVEColumn() As DataColumn
            Get
                Return Me.columnBROJRATAOBUSTAVE
            End Get
        End Property

        Public ReadOnly Property IZNOSUVALUTIColumn() As DataColumn
            Get
                Return Me.columnIZNOSUVALUTI
            End Get
        End Property

        Public ReadOnly Property VECOTPLACENOBROJRATAColumn() As DataColumn
            Get
                Return Me.columnVECOTPLACENOBROJRATA
            End Get
        End Property

        Public ReadOnly Property VECOTPLACENOUKUPNIIZNOSColumn() As DataColumn
            Get
                Return Me.columnVECOTPLACENOUKUPNIIZNOS
            End Get
        End Property

        Public ReadOnly Property UKUPNIZNOSKREDITAColumn() As DataColumn
            Get
                Return Me.columnUKUPNIZNOSKREDITA
            End Get
        End Property

        Public ReadOnly Property DOSADAOBUSTAVLJENOColumn() As DataColumn
            Get
                Return Me.columnDOSADAOBUSTAVLJENO
            End Get
        End Property

        Public ReadOnly Property BRRATADOSADAColumn() As DataColumn
            Get
                Return Me.columnBRRATADOSADA
            End Get
        End Property

        Public ReadOnly Property MOOBUSTAVAUNIQUEOBRColumn() As DataColumn
            Get
                Return Me.columnMOOBUSTAVAUNIQUEOBR
            End Get
        End Property

        Public ReadOnly Property POOBUSTAVAUNIQUEOBRColumn() As DataColumn
            Get
                Return Me.columnPOOBUSTAVAUNIQUEOBR
            End Get
        End Property

        Public ReadOnly Property MZOBUSTAVAUNIQUEOBRColumn() As DataColumn
            Get
                Return Me.columnMZOBUSTAVAUNIQUEOBR
            End Get
        End Property

        Public ReadOnly Property PZOBUSTAVAUNIQUEOBRColumn() As DataColumn
            Get
                Return Me.columnPZOBUSTAVAUNIQUEOBR
            End Get
        End Property

        Public ReadOnly Property SIFRAOPISAPLACANJAUNIQUEOBRColumn() As DataColumn
            Get
                Return Me.columnSIFRAOPISAPLACANJAUNIQUEOBR
            End Get
        End Property

        Public ReadOnly Property OPISPLACANJAUNIQUEOBRColumn() As DataColumn
            Get
                Return Me.columnOPISPLACANJAUNIQUEOBR
            End Get
        End Property

        Public ReadOnly Property ISPLACENOKASAColumn() As DataColumn
            Get
                Return Me.columnISPLACENOKASA
            End Get
        End Property

        Public ReadOnly Property SALDOKASAColumn() As DataColumn
            Get
                Return Me.columnSALDOKASA
            End Get
        End Property

        ''' <summary>
        ''' The cast holds because NewRowFromBuilder below creates every row of this table as an
        ''' OBRACUN5Row.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As OBRACUN5Row
            Get
                Return CType(Me.Rows(index), OBRACUN5Row)
            End Get
        End Property

        ''' <summary>
        ''' The four typed events are raised by the OnRow overrides below, each after the base
        ''' handler, with the row cast to OBRACUN5Row and the original DataRowAction.
        ''' </summary>
        Public Event OBRACUN5RowChanged As OBRACUN5RowChangeEventHandler

        Public Event OBRACUN5RowChanging As OBRACUN5RowChangeEventHandler

        Public Event OBRACUN5RowDeleted As OBRACUN5RowChangeEventHandler

        Public Event OBRACUN5RowDeleting As OBRACUN5RowChangeEventHandler

        ''' <summary>
        ''' The foreign key requires a matching OBRACUN1 row for the IDOBRACUN and IDRADNIK pair
        ''' while constraints are enforced.
        ''' </summary>
        Public Overloads Sub AddOBRACUN5Row(ByVal row As OBRACUN5Row)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Callers should check RowState before reading fields, because rows marked Deleted are
        ''' enumerated too.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' The clone has columns and no rows, and InitVars binds its fields to those columns.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As OBRACUN5DataTable = CType(MyBase.Clone, OBRACUN5DataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Each name here must match the schema exactly, including SALDOKASA and the UNIQUEOBR
        ''' columns, or the field stays Nothing.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnIDOBRACUN = MyBase.Columns("IDOBRACUN")
            Me.columnIDRADNIK = MyBase.Columns("IDRADNIK")
            Me.columnIDOBUSTAVA = MyBase.Columns("IDOBUSTAVA")
            Me.columnDATUMUGOVORA = MyBase.Columns("DATUMUGOVORA")
            Me.columnOBRACUNATAOBUSTAVA = MyBase.Columns("OBRACUNATAOBUSTAVA")
            Me.columnNAZIVOBUSTAVA = MyBase.Columns("NAZIVOBUSTAVA")
            Me.columnVBDIOBUSTAVA = MyBase.Columns("VBDIOBUSTAVA")
            Me.columnZRNOBUSTAVA = MyBase.Columns("ZRNOBUSTAVA")
            Me.columnPRIMATELJOBUSTAVA1 = MyBase.Columns("PRIMATELJOBUSTAVA1")
            Me.columnPRIMATELJOBUSTAVA2 = MyBase.Columns("PRIMATELJOBUSTAVA2")
            Me.columnPRIMATELJOBUSTAVA3 = MyBase.Columns("PRIMATELJOBUSTAVA3")
            Me.columnIDVALUTA = MyBase.Columns("IDVALUTA")
            Me.columnNAZIVVALUTA = MyBase.Columns("NAZIVVALUTA")
            Me.columnTECAJ = MyBase.Columns("TECAJ")
            Me.columnVRSTAOBUSTAVE = MyBase.Columns("VRSTAOBUSTAVE")
            Me.columnPOSTOTAKOBUSTAVE = MyBase.Columns("POSTOTAKOBUSTAVE")
            Me.columnIZNOSOBUSTAVE = MyBase.Columns("IZNOSOBUSTAVE")
            Me.columnBROJRATAOBUSTAVE = MyBase.Columns("BROJRATAOBUSTAVE")
            Me.columnIZNOSUVALUTI = MyBase.Columns("IZNOSUVALUTI")
            Me.columnVECOTPLACENOBROJRATA = MyBase.Columns("VECOTPLACENOBROJRATA")
            Me.columnVECOTPLACENOUKUPNIIZNOS = MyBase.Columns("VECOTPLACENOUKUPNIIZNOS")
            Me.columnUKUPNIZNOSKREDITA = MyBase.Columns("UKUPNIZNOSKREDITA")
            Me.columnDOSADAOBUSTAVLJENO = MyBase.Columns("DOSADAOBUSTAVLJENO")
            Me.columnBRRATADOSADA = MyBase.Columns("BRRATADOSADA")
            Me.columnMOOBUSTAVAUNIQUEOBR = MyBase.Columns("MOOBUSTAVAUNIQUEOBR")
            Me.columnPOOBUSTAVAUNIQUEOBR = MyBase.Columns("POOBUSTAVAUNIQUEOBR")
            Me.columnMZOBUSTAVAUNIQUEOBR = MyBase.Columns("MZOBUSTAVAUNIQUEOBR")
            Me.columnPZOBUSTAVAUNIQUEOBR = MyBase.Columns("PZOBUSTAVAUNIQUEOBR")
            Me.columnSIFRAOPISAPLACANJAUNIQUEOBR = MyBase.Columns("SIFRAOPISAPLACANJAUNIQUEOBR")
            Me.columnOPISPLACANJAUNIQUEOBR = MyBase.Columns("OPISPLACANJAUNIQUEOBR")
            Me.columnISPLACENOKASA = MyBase.Columns("ISPLACENOKASA")
            Me.columnSALDOKASA = MyBase.Columns("SALDOKASA")
        End Sub

        ''' <summary>
        ''' The returned row is a Detached OBRACUN5Row. It joins the table only through
        ''' AddOBRACUN5Row.
        ''' </summary>
        Public Function NewOBRACUN5Row() As OBRACUN5Row
            Return CType(Me.NewRow, OBRACUN5Row)
        End Function

        ''' <summary>
        ''' Every row this table creates, whether by NewRow, Merge or a read, goes through here and
        ''' is an OBRACUN5Row.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New OBRACUN5Row(builder)
        End Function

        ''' <summary>
        ''' This gives the element type for row arrays that DataTable builds.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(OBRACUN5Row)
        End Function

        ''' <summary>
        ''' Plain RowChanged listeners run before typed ones.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent OBRACUN5RowChanged(Me, New OBRACUN5RowChangeEvent(CType(e.Row, OBRACUN5Row), e.Action))
        End Sub

        ''' <summary>
        ''' An exception from a typed handler cancels the pending change.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent OBRACUN5RowChanging(Me, New OBRACUN5RowChangeEvent(CType(e.Row, OBRACUN5Row), e.Action))
        End Sub

        ''' <summary>
        ''' When a child row is deleted, its OBRACUN1 parent is marked Modified, so the parent goes
        ''' with the deletion in any change set.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            ' The Original version is used because a deleted row has no Current values, and the
            ' lookup goes through the composite relation by name.
            Dim parentRow As DataRow = e.Row.GetParentRow("OBRACUN1_OBRACUN5", DataRowVersion.Original)
            ' Parents that are already Added or Modified, or that do not exist, are left alone.
            If Not (parentRow Is Nothing) AndAlso parentRow.RowState = DataRowState.Unchanged Then
                ' Assigning the first field to itself changes no data but moves the parent from
                ' Unchanged to Modified.
                parentRow(0) = parentRow(0)
            End If
            RaiseEvent OBRACUN5RowDeleted(Me, New OBRACUN5RowChangeEvent(CType(e.Row, OBRACUN5Row), e.Action))
        End Sub

        ''' <summary>
        ''' This is raised before the deletion, and a throwing handler prevents it.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent OBRACUN5RowDeleting(Me, New OBRACUN5RowChangeEvent(CType(e.Row, OBRACUN5Row), e.Action))
        End Sub

        ''' <summary>
        ''' Removal deletes and accepts this one row at once. The parent marking in OnRowDeleted
        ''' still applies.
        ''' </summary>
        Public Sub RemoveOBRACUN5Row(ByVal row As OBRACUN5Row)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class OBRACUN6DataTable

        ''' <summary>
        ''' Rows come from NewRowFromBuilder, so the cast always succeeds. The row stays Detached
        ''' until it is added.
        ''' </summary>
        Public Function NewOBRACUN6Row() As OBRACUN6Row
            Return CType(Me.NewRow, OBRACUN6Row)
        End Function

        ''' <summary>
        ''' Every row created for this table is an OBRACUN6Row, which is what the Item cast and the
        ''' event casts rely on.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New OBRACUN6Row(builder)
        End Function

        ''' <summary>
        ''' The reported row type lets arrays such as the result of Select be typed as
        ''' OBRACUN6Row().
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(OBRACUN6Row)
        End Function

        ''' <summary>
        ''' The base handlers run first, and then the typed event carries the row as OBRACUN6Row
        ''' with the same action.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent OBRACUN6RowChanged(Me, New OBRACUN6RowChangeEvent(CType(e.Row, OBRACUN6Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent OBRACUN6RowChanging(Me, New OBRACUN6RowChangeEvent(CType(e.Row, OBRACUN6Row), e.Action))
        End Sub

        ''' <summary>
        ''' When a child row is deleted, the matching OBRACUN1 parent is marked as changed so the
        ''' deletion and the parent travel together in change sets.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            ' The Original version is the only one a deleted row still holds. The parent is
            ' matched on IDOBRACUN and IDRADNIK through OBRACUN1_OBRACUN6.
            Dim parentRow As DataRow = e.Row.GetParentRow("OBRACUN1_OBRACUN6", DataRowVersion.Original)
            If Not (parentRow Is Nothing) AndAlso parentRow.RowState = DataRowState.Unchanged Then
                ' The self-assignment turns an Unchanged parent into Modified without altering any
                ' value.
                parentRow(0) = parentRow(0)
            End If
            RaiseEvent OBRACUN6RowDeleted(Me, New OBRACUN6RowChangeEvent(CType(e.Row, OBRACUN6Row), e.Action))
        End Sub

        ''' <summary>
        ''' A handler that throws here stops the deletion before the row is marked.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent OBRACUN6RowDeleting(Me, New OBRACUN6RowChangeEvent(CType(e.Row, OBRACUN6Row), e.Action))
        End Sub

        ''' <summary>
        ''' This is equivalent to Delete followed by AcceptChanges for the row, so the row does not
        ''' remain as a pending deletion.
        ''' </summary>
        Public Sub RemoveOBRACUN6Row(ByVal row As OBRACUN6Row)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class OBRACUN8DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' The name OBRACUN8 has to match the child side of OBRACUN1_OBRACUN8, the last relation
        ''' InitClass creates.
        ''' </summary>
        Friend Sub New()
            MyBase.New("OBRACUN8")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' The base constructor restores the columns, and then InitVars binds the seven fields to
        ''' them.
        ''' </summary>
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        ''' <summary>
        ''' This builds an empty shell for AddTypedTables, with settings copied only where they
        ''' differ from the source dataset.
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
        ''' Rows marked Deleted are included in this count.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public ReadOnly Property IDOBRACUNColumn() As DataColumn
            Get
                Return Me.columnIDOBRACUN
            End Get
        End Property

        Public ReadOnly Property IDRADNIKColumn() As DataColumn
            Get
                Return Me.columnIDRADNIK
            End Get
        End Property

        Public ReadOnly Property IDDRUGIDOHODAKODBITAKColumn() As DataColumn
            Get
                Return Me.columnIDDRUGIDOHODAKODBITAK
            End Get
        End Property

        Public ReadOnly Property NAZIVDRUGIDOHODAKODBITAKColumn() As DataColumn
            Get
                Return Me.columnNAZIVDRUGIDOHODAKODBITAK
            End Get
        End Property

        Public ReadOnly Property STOPADRUGIDOHODAKODBITAKColumn() As DataColumn
            Get
                Return Me.columnSTOPADRUGIDOHODAKODBITAK
            End Get
        End Property

        Public ReadOnly Property OSNOVICADRUGIDOHODAKODBITAKColumn() As DataColumn
            Get
                Return Me.columnOSNOVICADRUGIDOHODAKODBITAK
            End Get
        End Property

        Public ReadOnly Property OBRACUNATODRUGIDOHODAKODBITAKColumn() As DataColumn
            Get
                Return Me.columnOBRACUNATODRUGIDOHODAKODBITAK
            End Get
        End Property

        ''' <summary>
        ''' The index is zero-based, and the stored row is cast to OBRACUN8Row.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As OBRACUN8Row
            Get
                Return CType(Me.Rows(index), OBRACUN8Row)
            End Get
        End Property

        ''' <summary>
        ''' Handlers of these events receive rows typed as OBRACUN8Row instead of plain DataRow.
        ''' </summary>
        Public Event OBRACUN8RowChanged As OBRACUN8RowChangeEventHandler

        Public Event OBRACUN8RowChanging As OBRACUN8RowChangeEventHandler

        Public Event OBRACUN8RowDeleted As OBRACUN8RowChangeEventHandler

        Public Event OBRACUN8RowDeleting As OBRACUN8RowChangeEventHandler

        ''' <summary>
        ''' While constraints are enforced, the row's IDOBRACUN and IDRADNIK must match an OBRACUN1
        ''' row.
        ''' </summary>
        Public Overloads Sub AddOBRACUN8Row(ByVal row As OBRACUN8Row)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' This backs the IEnumerable declared on the class, so For Each yields every row,
        ''' including Deleted ones.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' The cast to OBRACUN8DataTable holds because the base Clone creates an instance of this
        ''' class. InitVars then binds its fields.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As OBRACUN8DataTable = CType(MyBase.Clone, OBRACUN8DataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' The seven column fields are bound by exact name, and a missing name leaves its field
        ''' Nothing.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnIDOBRACUN = MyBase.Columns("IDOBRACUN")
            Me.columnIDRADNIK = MyBase.Columns("IDRADNIK")
            Me.columnIDDRUGIDOHODAKODBITAK = MyBase.Columns("IDDRUGIDOHODAKODBITAK")
            Me.columnNAZIVDRUGIDOHODAKODBITAK = MyBase.Columns("NAZIVDRUGIDOHODAKODBITAK")
            Me.columnSTOPADRUGIDOHODAKODBITAK = MyBase.Columns("STOPADRUGIDOHODAKODBITAK")
            Me.columnOSNOVICADRUGIDOHODAKODBITAK = MyBase.Columns("OSNOVICADRUGIDOHODAKODBITAK")
            Me.columnOBRACUNATODRUGIDOHODAKODBITAK = MyBase.Columns("OBRACUNATODRUGIDOHODAKODBITAK")
        End Sub

    End Class

End Class
