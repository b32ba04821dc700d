Option Strict Off
Option Explicit On


<System.ComponentModel.ToolboxItem(True), _
     System.Serializable(), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.ComponentModel.DesignerCategory("code")> _
Partial Public Class dsTotaliUstanove
    Inherits System.Data.DataSet

    Private tableV_OD_OBRACUN_RADNIK_TOTALI As V_OD_OBRACUN_RADNIK_TOTALIDataTable
    Private tableDOPRINOS As DOPRINOSDataTable
    Private tablePOREZ As POREZDataTable
    Private tableKREDITNE As KREDITNEDataTable
    Private tablePOSTOTNE As POSTOTNEDataTable
    Private tableOLAKSICE As OLAKSICEDataTable
    Private tableBRUTO As BRUTODataTable
    Private tableNETO As NETODataTable
    Private tableISPLATE As ISPLATEDataTable
    Private tableFIKSNE As FIKSNEDataTable
    Private tableTOTALSATI As TOTALSATIDataTable

    Public Sub New()
        MyBase.New()
        Me.InitClass()
        Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = New System.ComponentModel.CollectionChangeEventHandler(AddressOf Me.SchemaChanged)
        AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New()

        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(System.String)), String)

        If strSchema Is Nothing = False Then
            Dim ds As New System.Data.DataSet()
            ds.ReadXmlSchema(New System.Xml.XmlTextReader(New System.IO.StringReader(strSchema)))

            If ds.Tables("V_OD_OBRACUN_RADNIK_TOTALI") Is Nothing = False Then
                Me.Tables.Add(New V_OD_OBRACUN_RADNIK_TOTALIDataTable(ds.Tables("V_OD_OBRACUN_RADNIK_TOTALI")))
            End If
            If ds.Tables("DOPRINOS") Is Nothing = False Then
                Me.Tables.Add(New DOPRINOSDataTable(ds.Tables("DOPRINOS")))
            End If
            If ds.Tables("POREZ") Is Nothing = False Then
                Me.Tables.Add(New POREZDataTable(ds.Tables("POREZ")))
            End If
            If ds.Tables("KREDITNE") Is Nothing = False Then
                Me.Tables.Add(New KREDITNEDataTable(ds.Tables("KREDITNE")))
            End If
            If ds.Tables("POSTOTNE") Is Nothing = False Then
                Me.Tables.Add(New POSTOTNEDataTable(ds.Tables("POSTOTNE")))
            End If
            If ds.Tables("OLAKSICE") Is Nothing = False Then
                Me.Tables.Add(New OLAKSICEDataTable(ds.Tables("OLAKSICE")))
            End If
            If ds.Tables("BRUTO") Is Nothing = False Then
                Me.Tables.Add(New BRUTODataTable(ds.Tables("BRUTO")))
            End If
            If ds.Tables("NETO") Is Nothing = False Then
                Me.Tables.Add(New NETODataTable(ds.Tables("NETO")))
            End If
            If ds.Tables("ISPLATE") Is Nothing = False Then
                Me.Tables.Add(New ISPLATEDataTable(ds.Tables("ISPLATE")))
            End If
            If ds.Tables("FIKSNE") Is Nothing = False Then
                Me.Tables.Add(New FIKSNEDataTable(ds.Tables("FIKSNE")))
            End If
            If ds.Tables("TOTALSATI") Is Nothing = False Then
                Me.Tables.Add(New TOTALSATIDataTable(ds.Tables("TOTALSATI")))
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

        Me.GetSerializationData(info, context)
        AddHandler Me.Tables.CollectionChanged, New System.ComponentModel.CollectionChangeEventHandler(AddressOf Me.SchemaChanged)
        AddHandler Me.Relations.CollectionChanged, New System.ComponentModel.CollectionChangeEventHandler(AddressOf Me.SchemaChanged)
    End Sub

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property V_OD_OBRACUN_RADNIK_TOTALI() As V_OD_OBRACUN_RADNIK_TOTALIDataTable
        Get
            Return Me.tableV_OD_OBRACUN_RADNIK_TOTALI
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property DOPRINOS() As DOPRINOSDataTable
        Get
            Return Me.tableDOPRINOS
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property POREZ() As POREZDataTable
        Get
            Return Me.tablePOREZ
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property KREDITNE() As KREDITNEDataTable
        Get
            Return Me.tableKREDITNE
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property POSTOTNE() As POSTOTNEDataTable
        Get
            Return Me.tablePOSTOTNE
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property OLAKSICE() As OLAKSICEDataTable
        Get
            Return Me.tableOLAKSICE
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property BRUTO() As BRUTODataTable
        Get
            Return Me.tableBRUTO
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property NETO() As NETODataTable
        Get
            Return Me.tableNETO
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ISPLATE() As ISPLATEDataTable
        Get
            Return Me.tableISPLATE
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property FIKSNE() As FIKSNEDataTable
        Get
            Return Me.tableFIKSNE
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property TOTALSATI() As TOTALSATIDataTable
        Get
            Return Me.tableTOTALSATI
        End Get
    End Property

    Public Overrides Function Clone() As System.Data.DataSet
        Dim cln As dsTotaliUstanove = CType(MyBase.Clone, dsTotaliUstanove)
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    Protected Overrides Sub ReadXmlSerializable(ByVal reader As System.Xml.XmlReader)
        Me.Reset()
        Dim ds As New System.Data.DataSet()
        ds.ReadXml(reader)
        If ds.Tables("V_OD_OBRACUN_RADNIK_TOTALI") Is Nothing = False Then
            Me.Tables.Add(New V_OD_OBRACUN_RADNIK_TOTALIDataTable(ds.Tables("V_OD_OBRACUN_RADNIK_TOTALI")))
        End If
        If ds.Tables("DOPRINOS") Is Nothing = False Then
            Me.Tables.Add(New DOPRINOSDataTable(ds.Tables("DOPRINOS")))
        End If
        If ds.Tables("POREZ") Is Nothing = False Then
            Me.Tables.Add(New POREZDataTable(ds.Tables("POREZ")))
        End If
        If ds.Tables("KREDITNE") Is Nothing = False Then
            Me.Tables.Add(New KREDITNEDataTable(ds.Tables("KREDITNE")))
        End If
        If ds.Tables("POSTOTNE") Is Nothing = False Then
            Me.Tables.Add(New POSTOTNEDataTable(ds.Tables("POSTOTNE")))
        End If
        If ds.Tables("OLAKSICE") Is Nothing = False Then
            Me.Tables.Add(New OLAKSICEDataTable(ds.Tables("OLAKSICE")))
        End If
        If ds.Tables("BRUTO") Is Nothing = False Then
            Me.Tables.Add(New BRUTODataTable(ds.Tables("BRUTO")))
        End If
        If ds.Tables("NETO") Is Nothing = False Then
            Me.Tables.Add(New NETODataTable(ds.Tables("NETO")))
        End If
        If ds.Tables("ISPLATE") Is Nothing = False Then
            Me.Tables.Add(New ISPLATEDataTable(ds.Tables("ISPLATE")))
        End If
        If ds.Tables("FIKSNE") Is Nothing = False Then
            Me.Tables.Add(New FIKSNEDataTable(ds.Tables("FIKSNE")))
        End If
        If ds.Tables("TOTALSATI") Is Nothing = False Then
            Me.Tables.Add(New TOTALSATIDataTable(ds.Tables("TOTALSATI")))
        End If
        Me.DataSetName = ds.DataSetName
        Me.Prefix = ds.Prefix
        Me.Namespace = ds.Namespace
        Me.Locale = ds.Locale
        Me.CaseSensitive = ds.CaseSensitive
        Me.EnforceConstraints = ds.EnforceConstraints
        Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
        Me.InitVars()
    End Sub

    Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema
        Dim stream As New System.IO.MemoryStream()
        Me.WriteXmlSchema(New System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return System.Xml.Schema.XmlSchema.Read(New System.Xml.XmlTextReader(stream), Nothing)
    End Function

    Friend Sub InitVars()
        Me.tableV_OD_OBRACUN_RADNIK_TOTALI = CType(Me.Tables("V_OD_OBRACUN_RADNIK_TOTALI"), V_OD_OBRACUN_RADNIK_TOTALIDataTable)
        If Me.tableV_OD_OBRACUN_RADNIK_TOTALI Is Nothing = False Then
            Me.tableV_OD_OBRACUN_RADNIK_TOTALI.InitVars()
        End If
        Me.tableDOPRINOS = CType(Me.Tables("DOPRINOS"), DOPRINOSDataTable)
        If Me.tableDOPRINOS Is Nothing = False Then
            Me.tableDOPRINOS.InitVars()
        End If
        Me.tablePOREZ = CType(Me.Tables("POREZ"), POREZDataTable)
        If Me.tablePOREZ Is Nothing = False Then
            Me.tablePOREZ.InitVars()
        End If
        Me.tableKREDITNE = CType(Me.Tables("KREDITNE"), KREDITNEDataTable)
        If Me.tableKREDITNE Is Nothing = False Then
            Me.tableKREDITNE.InitVars()
        End If
        Me.tablePOSTOTNE = CType(Me.Tables("POSTOTNE"), POSTOTNEDataTable)
        If Me.tablePOSTOTNE Is Nothing = False Then
            Me.tablePOSTOTNE.InitVars()
        End If
        Me.tableOLAKSICE = CType(Me.Tables("OLAKSICE"), OLAKSICEDataTable)
        If Me.tableOLAKSICE Is Nothing = False Then
            Me.tableOLAKSICE.InitVars()
        End If
        Me.tableBRUTO = CType(Me.Tables("BRUTO"), BRUTODataTable)
        If Me.tableBRUTO Is Nothing = False Then
            Me.tableBRUTO.InitVars()
        End If
        Me.tableNETO = CType(Me.Tables("NETO"), NETODataTable)
        If Me.tableNETO Is Nothing = False Then
            Me.tableNETO.InitVars()
        End If
        Me.tableISPLATE = CType(Me.Tables("ISPLATE"), ISPLATEDataTable)
        If Me.tableISPLATE Is Nothing = False Then
            Me.tableISPLATE.InitVars()
        End If
        Me.tableFIKSNE = CType(Me.Tables("FIKSNE"), FIKSNEDataTable)
        If Me.tableFIKSNE Is Nothing = False Then
            Me.tableFIKSNE.InitVars()
        End If
        Me.tableTOTALSATI = CType(Me.Tables("TOTALSATI"), TOTALSATIDataTable)
        If Me.tableTOTALSATI Is Nothing = False Then
            Me.tableTOTALSATI.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "dsTotaliUstanove"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/dsTotaliUstanove.xsd"
        Me.Locale = New System.Globalization.CultureInfo("hr-HR")
        Me.CaseSensitive = False
        Me.EnforceConstraints = True
        Me.tableV_OD_OBRACUN_RADNIK_TOTALI = New V_OD_OBRACUN_RADNIK_TOTALIDataTable()
        Me.Tables.Add(Me.tableV_OD_OBRACUN_RADNIK_TOTALI)
        Me.tableDOPRINOS = New DOPRINOSDataTable()
        Me.Tables.Add(Me.tableDOPRINOS)
        Me.tablePOREZ = New POREZDataTable()
        Me.Tables.Add(Me.tablePOREZ)
        Me.tableKREDITNE = New KREDITNEDataTable()
        Me.Tables.Add(Me.tableKREDITNE)
        Me.tablePOSTOTNE = New POSTOTNEDataTable()
        Me.Tables.Add(Me.tablePOSTOTNE)
        Me.tableOLAKSICE = New OLAKSICEDataTable()
        Me.Tables.Add(Me.tableOLAKSICE)
        Me.tableBRUTO = New BRUTODataTable()
        Me.Tables.Add(Me.tableBRUTO)
        Me.tableNETO = New NETODataTable()
        Me.Tables.Add(Me.tableNETO)
        Me.tableISPLATE = New ISPLATEDataTable()
        Me.Tables.Add(Me.tableISPLATE)
        Me.tableFIKSNE = New FIKSNEDataTable()
        Me.Tables.Add(Me.tableFIKSNE)
        Me.tableTOTALSATI = New TOTALSATIDataTable()
        Me.Tables.Add(Me.tableTOTALSATI)
    End Sub

    Private Function ShouldSerializeV_OD_OBRACUN_RADNIK_TOTALI() As Boolean
        Return False
    End Function

    Private Function ShouldSerializeDOPRINOS() As Boolean
        Return False
    End Function

    Private Function ShouldSerializePOREZ() As Boolean
        Return False
    End Function

    Private Function ShouldSerializeKREDITNE() As Boolean
        Return False
    End Function

    Private Function ShouldSerializePOSTOTNE() As Boolean
        Return False
    End Function

    Private Function ShouldSerializeOLAKSICE() As Boolean
        Return False
    End Function

    Private Function ShouldSerializeBRUTO() As Boolean
        Return False
    End Function

    Private Function ShouldSerializeNETO() As Boolean
        Return False
    End Function

    Private Function ShouldSerializeISPLATE() As Boolean
        Return False
    End Function

    Private Function ShouldSerializeFIKSNE() As Boolean
        Return False
    End Function

    Private Function ShouldSerializeTOTALSATI() As Boolean
        Return False
    End Function

    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As System.ComponentModel.CollectionChangeEventArgs)
        If e.Action = System.ComponentModel.CollectionChangeAction.Remove Then
            Me.InitVars()
        End If
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Partial Public Class V_OD_OBRACUN_RADNIK_TOTALIDataTable
        Inherits System.Data.DataTable
        Implements System.Collections.IEnumerable

        Private columnIDOBRACUN As System.Data.DataColumn
        Private columnUKUPNOBRUTO As System.Data.DataColumn
        Private columnUKUPNOOSNOVICAZADOPRINOS As System.Data.DataColumn
        Private columnUKUPNODOPRINOSI As System.Data.DataColumn
        Private columnUKUPNOOO As System.Data.DataColumn
        Private columnUKUPNOOLAKSICE As System.Data.DataColumn
        Private columnUKUPNOPOREZNOPRIZNATEOLAKSICE As System.Data.DataColumn
        Private columnPOREZNAOSNOVICA As System.Data.DataColumn
        Private columnUKUPNOPOREZ As System.Data.DataColumn
        Private columnUKUPNOPRIREZ As System.Data.DataColumn
        Private columnUKUPNOPOREZIPRIREZ As System.Data.DataColumn
        Private columnNETOPLACA As System.Data.DataColumn
        Private columnUKUPNONETONAKNADE As System.Data.DataColumn
        Private columnNETOPRIMANJA As System.Data.DataColumn
        Private columnUKUPNOOBUSTAVE As System.Data.DataColumn
        Private columnUKUPNOZAISPLATU As System.Data.DataColumn

        Public Event V_OD_OBRACUN_RADNIK_TOTALIRowChanged As V_OD_OBRACUN_RADNIK_TOTALIRowChangeEventHandler
        Public Event V_OD_OBRACUN_RADNIK_TOTALIRowChanging As V_OD_OBRACUN_RADNIK_TOTALIRowChangeEventHandler
        Public Event V_OD_OBRACUN_RADNIK_TOTALIRowDeleted As V_OD_OBRACUN_RADNIK_TOTALIRowChangeEventHandler
        Public Event V_OD_OBRACUN_RADNIK_TOTALIRowDeleting As V_OD_OBRACUN_RADNIK_TOTALIRowChangeEventHandler

        Friend Sub New()
            MyBase.New("V_OD_OBRACUN_RADNIK_TOTALI")
            Me.InitClass()
        End Sub

        Friend Sub New(ByVal table As System.Data.DataTable)
            MyBase.New(table.TableName)
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If table.Locale.ToString() <> table.DataSet.Locale.ToString() Then
                Me.Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        <System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Friend ReadOnly Property IDOBRACUNColumn() As System.Data.DataColumn
            Get
                Return Me.columnIDOBRACUN
            End Get
        End Property

        Friend ReadOnly Property UKUPNOBRUTOColumn() As System.Data.DataColumn
            Get
                Return Me.columnUKUPNOBRUTO
            End Get
        End Property

        Friend ReadOnly Property UKUPNOOSNOVICAZADOPRINOSColumn() As System.Data.DataColumn
            Get
                Return Me.columnUKUPNOOSNOVICAZADOPRINOS
            End Get
        End Property

        Friend ReadOnly Property UKUPNODOPRINOSIColumn() As System.Data.DataColumn
            Get
                Return Me.columnUKUPNODOPRINOSI
            End Get
        End Property

        Friend ReadOnly Property UKUPNOOOColumn() As System.Data.DataColumn
            Get
                Return Me.columnUKUPNOOO
            End Get
        End Property

        Friend ReadOnly Property UKUPNOOLAKSICEColumn() As System.Data.DataColumn
            Get
                Return Me.columnUKUPNOOLAKSICE
            End Get
        End Property

        Friend ReadOnly Property UKUPNOPOREZNOPRIZNATEOLAKSICEColumn() As System.Data.DataColumn
            Get
                Return Me.columnUKUPNOPOREZNOPRIZNATEOLAKSICE
            End Get
        End Property

        Friend ReadOnly Property POREZNAOSNOVICAColumn() As System.Data.DataColumn
            Get
                Return Me.columnPOREZNAOSNOVICA
            End Get
        End Property

        Friend ReadOnly Property UKUPNOPOREZColumn() As System.Data.DataColumn
            Get
                Return Me.columnUKUPNOPOREZ
            End Get
        End Property

        Friend ReadOnly Property UKUPNOPRIREZColumn() As System.Data.DataColumn
            Get
                Return Me.columnUKUPNOPRIREZ
            End Get
        End Property

        Friend ReadOnly Property UKUPNOPOREZIPRIREZColumn() As System.Data.DataColumn
            Get
                Return Me.columnUKUPNOPOREZIPRIREZ
            End Get
        End Property

        Friend ReadOnly Property NETOPLACAColumn() As System.Data.DataColumn
            Get
                Return Me.columnNETOPLACA
            End Get
        End Property

        Friend ReadOnly Property UKUPNONETONAKNADEColumn() As System.Data.DataColumn
            Get
                Return Me.columnUKUPNONETONAKNADE
            End Get
        End Property

        Friend ReadOnly Property NETOPRIMANJAColumn() As System.Data.DataColumn
            Get
                Return Me.columnNETOPRIMANJA
            End Get
        End Property

        Friend ReadOnly Property UKUPNOOBUSTAVEColumn() As System.Data.DataColumn
            Get
                Return Me.columnUKUPNOOBUSTAVE
            End Get
        End Property

        Friend ReadOnly Property UKUPNOZAISPLATUColumn() As System.Data.DataColumn
            Get
                Return Me.columnUKUPNOZAISPLATU
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As V_OD_OBRACUN_RADNIK_TOTALIRow
            Get
                Return CType(Me.Rows(index), V_OD_OBRACUN_RADNIK_TOTALIRow)
            End Get
        End Property

        Public Overloads Sub AddV_OD_OBRACUN_RADNIK_TOTALIRow(ByVal row As V_OD_OBRACUN_RADNIK_TOTALIRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddV_OD_OBRACUN_RADNIK_TOTALIRow(ByVal IDOBRACUN As String, ByVal UKUPNOBRUTO As Decimal, ByVal UKUPNOOSNOVICAZADOPRINOS As Decimal, ByVal UKUPNODOPRINOSI As Decimal, ByVal UKUPNOOO As Decimal, ByVal UKUPNOOLAKSICE As Decimal, ByVal UKUPNOPOREZNOPRIZNATEOLAKSICE As Decimal, ByVal POREZNAOSNOVICA As Decimal, ByVal UKUPNOPOREZ As Decimal, ByVal UKUPNOPRIREZ As Decimal, ByVal UKUPNOPOREZIPRIREZ As Decimal, ByVal NETOPLACA As Decimal, ByVal UKUPNONETONAKNADE As Decimal, ByVal NETOPRIMANJA As Decimal, ByVal UKUPNOOBUSTAVE As Decimal, ByVal UKUPNOZAISPLATU As Decimal) As V_OD_OBRACUN_RADNIK_TOTALIRow
            Dim rowV_OD_OBRACUN_RADNIK_TOTALIRow As V_OD_OBRACUN_RADNIK_TOTALIRow = CType(Me.NewRow, V_OD_OBRACUN_RADNIK_TOTALIRow)
            rowV_OD_OBRACUN_RADNIK_TOTALIRow.ItemArray = New Object() {IDOBRACUN, UKUPNOBRUTO, UKUPNOOSNOVICAZADOPRINOS, UKUPNODOPRINOSI, UKUPNOOO, UKUPNOOLAKSICE, UKUPNOPOREZNOPRIZNATEOLAKSICE, POREZNAOSNOVICA, UKUPNOPOREZ, UKUPNOPRIREZ, UKUPNOPOREZIPRIREZ, NETOPLACA, UKUPNONETONAKNADE, NETOPRIMANJA, UKUPNOOBUSTAVE, UKUPNOZAISPLATU}
            Me.Rows.Add(rowV_OD_OBRACUN_RADNIK_TOTALIRow)
            Return rowV_OD_OBRACUN_RADNIK_TOTALIRow
        End Function

        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator()
        End Function

        Public Overrides Function Clone() As System.Data.DataTable
            Dim cln As V_OD_OBRACUN_RADNIK_TOTALIDataTable = CType(MyBase.Clone, V_OD_OBRACUN_RADNIK_TOTALIDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New V_OD_OBRACUN_RADNIK_TOTALIDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnIDOBRACUN = Me.Columns("IDOBRACUN")
            Me.columnUKUPNOBRUTO = Me.Columns("UKUPNOBRUTO")
            Me.columnUKUPNOOSNOVICAZADOPRINOS = Me.Columns("UKUPNOOSNOVICAZADOPRINOS")
            Me.columnUKUPNODOPRINOSI = Me.Columns("UKUPNODOPRINOSI")
            Me.columnUKUPNOOO = Me.Columns("UKUPNOOO")
            Me.columnUKUPNOOLAKSICE = Me.Columns("UKUPNOOLAKSICE")
            Me.columnUKUPNOPOREZNOPRIZNATEOLAKSICE = Me.Columns("UKUPNOPOREZNOPRIZNATEOLAKSICE")
            Me.columnPOREZNAOSNOVICA = Me.Columns("POREZNAOSNOVICA")
            Me.columnUKUPNOPOREZ = Me.Columns("UKUPNOPOREZ")
            Me.columnUKUPNOPRIREZ = Me.Columns("UKUPNOPRIREZ")
            Me.columnUKUPNOPOREZIPRIREZ = Me.Columns("UKUPNOPOREZIPRIREZ")
            Me.columnNETOPLACA = Me.Columns("NETOPLACA")
            Me.columnUKUPNONETONAKNADE = Me.Columns("UKUPNONETONAKNADE")
            Me.columnNETOPRIMANJA = Me.Columns("NETOPRIMANJA")
            Me.columnUKUPNOOBUSTAVE = Me.Columns("UKUPNOOBUSTAVE")
            Me.columnUKUPNOZAISPLATU = Me.Columns("UKUPNOZAISPLATU")
        End Sub

    End Class

End Class
