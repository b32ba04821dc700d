Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("IPObrazac_4_0"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class IPObrazac_4_0
    Inherits Global.System.Data.DataSet

    Private tableIp As IpDataTable

    Private tablePoslodavac As PoslodavacDataTable

    Private tableKontaktOsoba As KontaktOsobaDataTable

    Private tableTelefoni As TelefoniDataTable

    Private tableIpObrasci As IpObrasciDataTable

    Private tableIpObrazac As IpObrazacDataTable

    Private tableObveznik As ObveznikDataTable

    Private tableRadnik As RadnikDataTable

    Private tableUmirovljenik As UmirovljenikDataTable

    Private tableOsobniBrojevi As OsobniBrojeviDataTable

    Private tableMjeseci As MjeseciDataTable

    Private tableMjesec As MjesecDataTable

    Private tableUkupno As UkupnoDataTable

    Private relationIp_Poslodavac As Global.System.Data.DataRelation

    Private relationPoslodavac_KontaktOsoba As Global.System.Data.DataRelation

    Private relationKontaktOsoba_Telefoni As Global.System.Data.DataRelation

    Private relationIp_IpObrasci As Global.System.Data.DataRelation

    Private relationIpObrasci_IpObrazac As Global.System.Data.DataRelation

    Private relationIpObrazac_Obveznik As Global.System.Data.DataRelation

    Private relationObveznik_Radnik As Global.System.Data.DataRelation

    Private relationObveznik_Umirovljenik As Global.System.Data.DataRelation

    Private relationUmirovljenik_OsobniBrojevi As Global.System.Data.DataRelation

    Private relationIpObrazac_Mjeseci As Global.System.Data.DataRelation

    Private relationMjeseci_Mjesec As Global.System.Data.DataRelation

    Private relationIpObrazac_Ukupno As Global.System.Data.DataRelation

    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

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

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, False)
        If (Me.IsBinarySerialized(info, context) = True) Then
            Me.InitVars(False)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Ip")) Is Nothing) Then
                MyBase.Tables.Add(New IpDataTable(ds.Tables("Ip")))
            End If
            If (Not (ds.Tables("Poslodavac")) Is Nothing) Then
                MyBase.Tables.Add(New PoslodavacDataTable(ds.Tables("Poslodavac")))
            End If
            If (Not (ds.Tables("KontaktOsoba")) Is Nothing) Then
                MyBase.Tables.Add(New KontaktOsobaDataTable(ds.Tables("KontaktOsoba")))
            End If
            If (Not (ds.Tables("Telefoni")) Is Nothing) Then
                MyBase.Tables.Add(New TelefoniDataTable(ds.Tables("Telefoni")))
            End If
            If (Not (ds.Tables("IpObrasci")) Is Nothing) Then
                MyBase.Tables.Add(New IpObrasciDataTable(ds.Tables("IpObrasci")))
            End If
            If (Not (ds.Tables("IpObrazac")) Is Nothing) Then
                MyBase.Tables.Add(New IpObrazacDataTable(ds.Tables("IpObrazac")))
            End If
            If (Not (ds.Tables("Obveznik")) Is Nothing) Then
                MyBase.Tables.Add(New ObveznikDataTable(ds.Tables("Obveznik")))
            End If
            If (Not (ds.Tables("Radnik")) Is Nothing) Then
                MyBase.Tables.Add(New RadnikDataTable(ds.Tables("Radnik")))
            End If
            If (Not (ds.Tables("Umirovljenik")) Is Nothing) Then
                MyBase.Tables.Add(New UmirovljenikDataTable(ds.Tables("Umirovljenik")))
            End If
            If (Not (ds.Tables("OsobniBrojevi")) Is Nothing) Then
                MyBase.Tables.Add(New OsobniBrojeviDataTable(ds.Tables("OsobniBrojevi")))
            End If
            If (Not (ds.Tables("Mjeseci")) Is Nothing) Then
                MyBase.Tables.Add(New MjeseciDataTable(ds.Tables("Mjeseci")))
            End If
            If (Not (ds.Tables("Mjesec")) Is Nothing) Then
                MyBase.Tables.Add(New MjesecDataTable(ds.Tables("Mjesec")))
            End If
            If (Not (ds.Tables("Ukupno")) Is Nothing) Then
                MyBase.Tables.Add(New UkupnoDataTable(ds.Tables("Ukupno")))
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
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Ip() As IpDataTable
        Get
            Return Me.tableIp
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Poslodavac() As PoslodavacDataTable
        Get
            Return Me.tablePoslodavac
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property KontaktOsoba() As KontaktOsobaDataTable
        Get
            Return Me.tableKontaktOsoba
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Telefoni() As TelefoniDataTable
        Get
            Return Me.tableTelefoni
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property IpObrasci() As IpObrasciDataTable
        Get
            Return Me.tableIpObrasci
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property IpObrazac() As IpObrazacDataTable
        Get
            Return Me.tableIpObrazac
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Obveznik() As ObveznikDataTable
        Get
            Return Me.tableObveznik
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Radnik() As RadnikDataTable
        Get
            Return Me.tableRadnik
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Umirovljenik() As UmirovljenikDataTable
        Get
            Return Me.tableUmirovljenik
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property OsobniBrojevi() As OsobniBrojeviDataTable
        Get
            Return Me.tableOsobniBrojevi
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Mjeseci() As MjeseciDataTable
        Get
            Return Me.tableMjeseci
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Mjesec() As MjesecDataTable
        Get
            Return Me.tableMjesec
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Ukupno() As UkupnoDataTable
        Get
            Return Me.tableUkupno
        End Get
    End Property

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

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As IPObrazac_4_0 = CType(MyBase.Clone, IPObrazac_4_0)
        cln.InitVars()
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset()
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Ip")) Is Nothing) Then
                MyBase.Tables.Add(New IpDataTable(ds.Tables("Ip")))
            End If
            If (Not (ds.Tables("Poslodavac")) Is Nothing) Then
                MyBase.Tables.Add(New PoslodavacDataTable(ds.Tables("Poslodavac")))
            End If
            If (Not (ds.Tables("KontaktOsoba")) Is Nothing) Then
                MyBase.Tables.Add(New KontaktOsobaDataTable(ds.Tables("KontaktOsoba")))
            End If
            If (Not (ds.Tables("Telefoni")) Is Nothing) Then
                MyBase.Tables.Add(New TelefoniDataTable(ds.Tables("Telefoni")))
            End If
            If (Not (ds.Tables("IpObrasci")) Is Nothing) Then
                MyBase.Tables.Add(New IpObrasciDataTable(ds.Tables("IpObrasci")))
            End If
            If (Not (ds.Tables("IpObrazac")) Is Nothing) Then
                MyBase.Tables.Add(New IpObrazacDataTable(ds.Tables("IpObrazac")))
            End If
            If (Not (ds.Tables("Obveznik")) Is Nothing) Then
                MyBase.Tables.Add(New ObveznikDataTable(ds.Tables("Obveznik")))
            End If
            If (Not (ds.Tables("Radnik")) Is Nothing) Then
                MyBase.Tables.Add(New RadnikDataTable(ds.Tables("Radnik")))
            End If
            If (Not (ds.Tables("Umirovljenik")) Is Nothing) Then
                MyBase.Tables.Add(New UmirovljenikDataTable(ds.Tables("Umirovljenik")))
            End If
            If (Not (ds.Tables("OsobniBrojevi")) Is Nothing) Then
                MyBase.Tables.Add(New OsobniBrojeviDataTable(ds.Tables("OsobniBrojevi")))
            End If
            If (Not (ds.Tables("Mjeseci")) Is Nothing) Then
                MyBase.Tables.Add(New MjeseciDataTable(ds.Tables("Mjeseci")))
            End If
            If (Not (ds.Tables("Mjesec")) Is Nothing) Then
                MyBase.Tables.Add(New MjesecDataTable(ds.Tables("Mjesec")))
            End If
            If (Not (ds.Tables("Ukupno")) Is Nothing) Then
                MyBase.Tables.Add(New UkupnoDataTable(ds.Tables("Ukupno")))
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

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars()
        Me.InitVars(True)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableIp = CType(MyBase.Tables("Ip"), IpDataTable)
        If (initTable = True) Then
            If (Not (Me.tableIp) Is Nothing) Then
                Me.tableIp.InitVars()
            End If
        End If
        Me.tablePoslodavac = CType(MyBase.Tables("Poslodavac"), PoslodavacDataTable)
        If (initTable = True) Then
            If (Not (Me.tablePoslodavac) Is Nothing) Then
                Me.tablePoslodavac.InitVars()
            End If
        End If
        Me.tableKontaktOsoba = CType(MyBase.Tables("KontaktOsoba"), KontaktOsobaDataTable)
        If (initTable = True) Then
            If (Not (Me.tableKontaktOsoba) Is Nothing) Then
                Me.tableKontaktOsoba.InitVars()
            End If
        End If
        Me.tableTelefoni = CType(MyBase.Tables("Telefoni"), TelefoniDataTable)
        If (initTable = True) Then
            If (Not (Me.tableTelefoni) Is Nothing) Then
                Me.tableTelefoni.InitVars()
            End If
        End If
        Me.tableIpObrasci = CType(MyBase.Tables("IpObrasci"), IpObrasciDataTable)
        If (initTable = True) Then
            If (Not (Me.tableIpObrasci) Is Nothing) Then
                Me.tableIpObrasci.InitVars()
            End If
        End If
        Me.tableIpObrazac = CType(MyBase.Tables("IpObrazac"), IpObrazacDataTable)
        If (initTable = True) Then
            If (Not (Me.tableIpObrazac) Is Nothing) Then
                Me.tableIpObrazac.InitVars()
            End If
        End If
        Me.tableObveznik = CType(MyBase.Tables("Obveznik"), ObveznikDataTable)
        If (initTable = True) Then
            If (Not (Me.tableObveznik) Is Nothing) Then
                Me.tableObveznik.InitVars()
            End If
        End If
        Me.tableRadnik = CType(MyBase.Tables("Radnik"), RadnikDataTable)
        If (initTable = True) Then
            If (Not (Me.tableRadnik) Is Nothing) Then
                Me.tableRadnik.InitVars()
            End If
        End If
        Me.tableUmirovljenik = CType(MyBase.Tables("Umirovljenik"), UmirovljenikDataTable)
        If (initTable = True) Then
            If (Not (Me.tableUmirovljenik) Is Nothing) Then
                Me.tableUmirovljenik.InitVars()
            End If
        End If
        Me.tableOsobniBrojevi = CType(MyBase.Tables("OsobniBrojevi"), OsobniBrojeviDataTable)
        If (initTable = True) Then
            If (Not (Me.tableOsobniBrojevi) Is Nothing) Then
                Me.tableOsobniBrojevi.InitVars()
            End If
        End If
        Me.tableMjeseci = CType(MyBase.Tables("Mjeseci"), MjeseciDataTable)
        If (initTable = True) Then
            If (Not (Me.tableMjeseci) Is Nothing) Then
                Me.tableMjeseci.InitVars()
            End If
        End If
        Me.tableMjesec = CType(MyBase.Tables("Mjesec"), MjesecDataTable)
        If (initTable = True) Then
            If (Not (Me.tableMjesec) Is Nothing) Then
                Me.tableMjesec.InitVars()
            End If
        End If
        Me.tableUkupno = CType(MyBase.Tables("Ukupno"), UkupnoDataTable)
        If (initTable = True) Then
            If (Not (Me.tableUkupno) Is Nothing) Then
                Me.tableUkupno.InitVars()
            End If
        End If
        Me.relationIp_Poslodavac = Me.Relations("Ip_Poslodavac")
        Me.relationPoslodavac_KontaktOsoba = Me.Relations("Poslodavac_KontaktOsoba")
        Me.relationKontaktOsoba_Telefoni = Me.Relations("KontaktOsoba_Telefoni")
        Me.relationIp_IpObrasci = Me.Relations("Ip_IpObrasci")
        Me.relationIpObrasci_IpObrazac = Me.Relations("IpObrasci_IpObrazac")
        Me.relationIpObrazac_Obveznik = Me.Relations("IpObrazac_Obveznik")
        Me.relationObveznik_Radnik = Me.Relations("Obveznik_Radnik")
        Me.relationObveznik_Umirovljenik = Me.Relations("Obveznik_Umirovljenik")
        Me.relationUmirovljenik_OsobniBrojevi = Me.Relations("Umirovljenik_OsobniBrojevi")
        Me.relationIpObrazac_Mjeseci = Me.Relations("IpObrazac_Mjeseci")
        Me.relationMjeseci_Mjesec = Me.Relations("Mjeseci_Mjesec")
        Me.relationIpObrazac_Ukupno = Me.Relations("IpObrazac_Ukupno")
    End Sub

End Class
