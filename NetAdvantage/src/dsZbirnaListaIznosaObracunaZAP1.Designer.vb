Option Strict Off
Option Explicit On

    '''<summary>
    '''Represents a strongly typed in-memory cache of data.
    '''</summary>
    <Global.System.Serializable(), _
     Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
     Global.System.ComponentModel.ToolboxItem(True), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"), _
     Global.System.Xml.Serialization.XmlRootAttribute("dsZbirnaListaIznosaObracunaZAP1"), _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class dsZbirnaListaIznosaObracunaZAP1
        Inherits Global.System.Data.DataSet

        Private table_Table As _TableDataTable

        Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.BeginInit()
            Me.InitClass()
            Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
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
                If (Not (ds.Tables("Table")) Is Nothing) Then
                    Me.Tables.Add(New _TableDataTable(ds.Tables("Table")))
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
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Browsable(False), _
         Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
        Public ReadOnly Property _Table() As _TableDataTable
            Get
                Return Me.table_Table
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
            Dim cln As dsZbirnaListaIznosaObracunaZAP1 = CType(MyBase.Clone, dsZbirnaListaIznosaObracunaZAP1)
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
                If (Not (ds.Tables("Table")) Is Nothing) Then
                    Me.Tables.Add(New _TableDataTable(ds.Tables("Table")))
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
            Me.table_Table = CType(Me.Tables("Table"), _TableDataTable)
            If (initTable = True) Then
                If (Not (Me.table_Table) Is Nothing) Then
                    Me.table_Table.InitVars()
                End If
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.DataSetName = "dsZbirnaListaIznosaObracunaZAP1"
            Me.Prefix = ""
            Me.Namespace = "http://www.tempuri.org/dsZbirnaListaIznosaObracunaZAP1.xsd"
            Me.Locale = New Global.System.Globalization.CultureInfo("hr-HR")
            Me.EnforceConstraints = True
            Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
            Me.table_Table = New _TableDataTable()
            Me.Tables.Add(Me.table_Table)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function ShouldSerialize_Table() As Boolean
            Return False
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
            If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
                Me.InitVars()
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim ds As dsZbirnaListaIznosaObracunaZAP1 = New dsZbirnaListaIznosaObracunaZAP1()
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = ds.Namespace
            sequence.Items.Add(any1)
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
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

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
            xs.Add(dsSchema)
            Return type
        End Function

        Public Delegate Sub _TableRowChangeEventHandler(ByVal sender As Object, ByVal e As _TableRowChangeEvent)

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
         Global.System.Serializable(), _
         Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
        Public Class _TableDataTable
            Inherits Global.System.Data.DataTable
            Implements Global.System.Collections.IEnumerable

            Private columnUKUPNOBRUTO As Global.System.Data.DataColumn

            Private columnUKUPNODOPRINOSIIZ As Global.System.Data.DataColumn

            Private columnSTOPAMIOI As Global.System.Data.DataColumn

            Private columnOSNOVICAMIOI As Global.System.Data.DataColumn

            Private columnUKUPNOMIOI As Global.System.Data.DataColumn

            Private columnSTOPAMIOII As Global.System.Data.DataColumn

            Private columnOSNOVICAMIOII As Global.System.Data.DataColumn

            Private columnUKUPNOMIOII As Global.System.Data.DataColumn

            Private columnUKUPNODOHODAK As Global.System.Data.DataColumn

            Private columnUKUPNOOO As Global.System.Data.DataColumn

            Private columnUKUPNOOLAKSICE As Global.System.Data.DataColumn

            Private columnOSNOVICAPOREZ As Global.System.Data.DataColumn

            Private columnUKUPNOPOREZDOFAKTOO2 As Global.System.Data.DataColumn

            Private columnUKUPNOPOREZODFAKTOO2DO5 As Global.System.Data.DataColumn

            Private columnUKUPNOPOREZODFAKTOO5 As Global.System.Data.DataColumn

            Private columnUKUPNOPOREZ As Global.System.Data.DataColumn

            Private columnUKUPNOPRIREZ As Global.System.Data.DataColumn

            Private columnIZNOSPLACEIZNALOGAZAISPLATU As Global.System.Data.DataColumn

            Private columnUKUPNODOPRINOSINA As Global.System.Data.DataColumn

            Private columnSTOPAZDRO As Global.System.Data.DataColumn

            Private columnOSNOVICAZDRO As Global.System.Data.DataColumn

            Private columnUKUPNOZDRO As Global.System.Data.DataColumn

            Private columnSTOPAZDRP As Global.System.Data.DataColumn

            Private columnOSNOVICAZDRP As Global.System.Data.DataColumn

            Private columnUKUPNOZDRP As Global.System.Data.DataColumn

            Private columnSTOPAZAP As Global.System.Data.DataColumn

            Private columnOSNOVICAZAP As Global.System.Data.DataColumn

            Private columnUKUPNOZAP As Global.System.Data.DataColumn

            Private columnSTOPAZAPI As Global.System.Data.DataColumn

            Private columnOSNOVICAZAPI As Global.System.Data.DataColumn

            Private columnUKUPNOZAPI As Global.System.Data.DataColumn

            Private columnBROJRADNIKA As Global.System.Data.DataColumn

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub New()
                MyBase.New()
                Me.TableName = "Table"
                Me.BeginInit()
                Me.InitClass()
                Me.EndInit()
            End Sub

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

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
                MyBase.New(info, context)
                Me.InitVars()
            End Sub

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public ReadOnly Property UKUPNOBRUTOColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnUKUPNOBRUTO
                End Get
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public ReadOnly Property UKUPNODOPRINOSIIZColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnUKUPNODOPRINOSIIZ
                End Get
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public ReadOnly Property STOPAMIOIColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnSTOPAMIOI
                End Get
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public ReadOnly Property OSNOVICAMIOIColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnOSNOVICAMIOI
                End Get
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public ReadOnly Property UKUPNOMIOIColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnUKUPNOMIOI
                End Get
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public ReadOnly Property STOPAMIOIIColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnSTOPAMIOII
                End Get
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public ReadOnly Property OSNOVICAMIOIIColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnOSNOVICAMIOII
                End Get
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public ReadOnly Property UKUPNOMIOIIColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnUKUPNOMIOII
                End Get
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public ReadOnly Property UKUPNODOHODAKColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnUKUPNODOHODAK
                End Get
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public ReadOnly Property UKUPNOOOColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnUKUPNOOO
                End Get
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public ReadOnly Property UKUPNOOLAKSICEColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnUKUPNOOLAKSICE
                End Get
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public ReadOnly Property OSNOVICAPOREZColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnOSNOVICAPOREZ
                End Get
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public ReadOnly Property UKUPNOPOREZDOFAKTOO2Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnUKUPNOPOREZDOFAKTOO2
                End Get
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public ReadOnly Property UKUPNOPOREZODFAKTOO2DO5Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnUKUPNOPOREZODFAKTOO2DO5
                End Get
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public ReadOnly Property UKUPNOPOREZODFAKTOO5Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnUKUPNOPOREZODFAKTOO5
                End Get
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public ReadOnly Property UKUPNOPOREZColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnUKUPNOPOREZ
                End Get
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public ReadOnly Property UKUPNOPRIREZColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnUKUPNOPRIREZ
                End Get
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public ReadOnly Property IZNOSPLACEIZNALOGAZAISPLATUColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnIZNOSPLACEIZNALOGAZAISPLATU
                End Get
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public ReadOnly Property UKUPNODOPRINOSINAColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnUKUPNODOPRINOSINA
                End Get
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public ReadOnly Property STOPAZDROColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnSTOPAZDRO
                End Get
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public ReadOnly Property OSNOVICAZDROColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnOSNOVICAZDRO
                End Get
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public ReadOnly Property UKUPNOZDROColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnUKUPNOZDRO
                End Get
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public ReadOnly Property STOPAZDRPColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnSTOPAZDRP
                End Get
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public ReadOnly Property OSNOVICAZDRPColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnOSNOVICAZDRP
                End Get
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public ReadOnly Property UKUPNOZDRPColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnUKUPNOZDRP
                End Get
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public ReadOnly Property STOPAZAPColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnSTOPAZAP
                End Get
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public ReadOnly Property OSNOVICAZAPColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnOSNOVICAZAP
                End Get
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public ReadOnly Property UKUPNOZAPColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnUKUPNOZAP
                End Get
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public ReadOnly Property STOPAZAPIColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnSTOPAZAPI
                End Get
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public ReadOnly Property OSNOVICAZAPIColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnOSNOVICAZAPI
                End Get
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public ReadOnly Property UKUPNOZAPIColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnUKUPNOZAPI
                End Get
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public ReadOnly Property BROJRADNIKAColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnBROJRADNIKA
                End Get
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
             Global.System.ComponentModel.Browsable(False)> _
            Public ReadOnly Property Count() As Integer
                Get
                    Return Me.Rows.Count
                End Get
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Default ReadOnly Property Item(ByVal index As Integer) As _TableRow
                Get
                    Return CType(Me.Rows(index), _TableRow)
                End Get
            End Property

            Public Event _TableRowChanging As _TableRowChangeEventHandler

            Public Event _TableRowChanged As _TableRowChangeEventHandler

            Public Event _TableRowDeleting As _TableRowChangeEventHandler

            Public Event _TableRowDeleted As _TableRowChangeEventHandler

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Overloads Sub Add_TableRow(ByVal row As _TableRow)
                Me.Rows.Add(row)
            End Sub

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Overloads Function Add_TableRow(ByVal UKUPNOBRUTO As Decimal, ByVal UKUPNODOPRINOSIIZ As Decimal, ByVal STOPAMIOI As Decimal, ByVal OSNOVICAMIOI As Decimal, ByVal UKUPNOMIOI As Decimal, ByVal STOPAMIOII As Decimal, ByVal OSNOVICAMIOII As Decimal, ByVal UKUPNOMIOII As Decimal, ByVal UKUPNODOHODAK As Decimal, ByVal UKUPNOOO As Decimal, ByVal UKUPNOOLAKSICE As Decimal, ByVal OSNOVICAPOREZ As Decimal, ByVal UKUPNOPOREZDOFAKTOO2 As Decimal, ByVal UKUPNOPOREZODFAKTOO2DO5 As Decimal, ByVal UKUPNOPOREZODFAKTOO5 As Decimal, ByVal UKUPNOPOREZ As Decimal, ByVal UKUPNOPRIREZ As Decimal, ByVal IZNOSPLACEIZNALOGAZAISPLATU As Decimal, ByVal UKUPNODOPRINOSINA As Decimal, ByVal STOPAZDRO As Decimal, ByVal OSNOVICAZDRO As Decimal, ByVal UKUPNOZDRO As Decimal, ByVal STOPAZDRP As Decimal, ByVal OSNOVICAZDRP As Decimal, ByVal UKUPNOZDRP As Decimal, ByVal STOPAZAP As Decimal, ByVal OSNOVICAZAP As Decimal, ByVal UKUPNOZAP As Decimal, ByVal STOPAZAPI As Decimal, ByVal OSNOVICAZAPI As Decimal, ByVal UKUPNOZAPI As Decimal, ByVal BROJRADNIKA As Integer) As _TableRow
                Dim row__TableRow As _TableRow = CType(Me.NewRow, _TableRow)
                Dim columnValuesArray() As Object = New Object() {UKUPNOBRUTO, UKUPNODOPRINOSIIZ, STOPAMIOI, OSNOVICAMIOI, UKUPNOMIOI, STOPAMIOII, OSNOVICAMIOII, UKUPNOMIOII, UKUPNODOHODAK, UKUPNOOO, UKUPNOOLAKSICE, OSNOVICAPOREZ, UKUPNOPOREZDOFAKTOO2, UKUPNOPOREZODFAKTOO2DO5, UKUPNOPOREZODFAKTOO5, UKUPNOPOREZ, UKUPNOPRIREZ, IZNOSPLACEIZNALOGAZAISPLATU, UKUPNODOPRINOSINA, STOPAZDRO, OSNOVICAZDRO, UKUPNOZDRO, STOPAZDRP, OSNOVICAZDRP, UKUPNOZDRP, STOPAZAP, OSNOVICAZAP, UKUPNOZAP, STOPAZAPI, OSNOVICAZAPI, UKUPNOZAPI, BROJRADNIKA}
                row__TableRow.ItemArray = columnValuesArray
                Me.Rows.Add(row__TableRow)
                Return row__TableRow
            End Function

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
                Return Me.Rows.GetEnumerator
            End Function

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Overrides Function Clone() As Global.System.Data.DataTable
                Dim cln As _TableDataTable = CType(MyBase.Clone, _TableDataTable)
                cln.InitVars()
                Return cln
            End Function

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
                Return New _TableDataTable()
            End Function

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Friend Sub InitVars()
                Me.columnUKUPNOBRUTO = MyBase.Columns("UKUPNOBRUTO")
                Me.columnUKUPNODOPRINOSIIZ = MyBase.Columns("UKUPNODOPRINOSIIZ")
                Me.columnSTOPAMIOI = MyBase.Columns("STOPAMIOI")
                Me.columnOSNOVICAMIOI = MyBase.Columns("OSNOVICAMIOI")
                Me.columnUKUPNOMIOI = MyBase.Columns("UKUPNOMIOI")
                Me.columnSTOPAMIOII = MyBase.Columns("STOPAMIOII")
                Me.columnOSNOVICAMIOII = MyBase.Columns("OSNOVICAMIOII")
                Me.columnUKUPNOMIOII = MyBase.Columns("UKUPNOMIOII")
                Me.columnUKUPNODOHODAK = MyBase.Columns("UKUPNODOHODAK")
                Me.columnUKUPNOOO = MyBase.Columns("UKUPNOOO")
                Me.columnUKUPNOOLAKSICE = MyBase.Columns("UKUPNOOLAKSICE")
                Me.columnOSNOVICAPOREZ = MyBase.Columns("OSNOVICAPOREZ")
                Me.columnUKUPNOPOREZDOFAKTOO2 = MyBase.Columns("UKUPNOPOREZDOFAKTOO2")
                Me.columnUKUPNOPOREZODFAKTOO2DO5 = MyBase.Columns("UKUPNOPOREZODFAKTOO2DO5")
                Me.columnUKUPNOPOREZODFAKTOO5 = MyBase.Columns("UKUPNOPOREZODFAKTOO5")
                Me.columnUKUPNOPOREZ = MyBase.Columns("UKUPNOPOREZ")
                Me.columnUKUPNOPRIREZ = MyBase.Columns("UKUPNOPRIREZ")
                Me.columnIZNOSPLACEIZNALOGAZAISPLATU = MyBase.Columns("IZNOSPLACEIZNALOGAZAISPLATU")
                Me.columnUKUPNODOPRINOSINA = MyBase.Columns("UKUPNODOPRINOSINA")
                Me.columnSTOPAZDRO = MyBase.Columns("STOPAZDRO")
                Me.columnOSNOVICAZDRO = MyBase.Columns("OSNOVICAZDRO")
                Me.columnUKUPNOZDRO = MyBase.Columns("UKUPNOZDRO")
                Me.columnSTOPAZDRP = MyBase.Columns("STOPAZDRP")
                Me.columnOSNOVICAZDRP = MyBase.Columns("OSNOVICAZDRP")
                Me.columnUKUPNOZDRP = MyBase.Columns("UKUPNOZDRP")
                Me.columnSTOPAZAP = MyBase.Columns("STOPAZAP")
                Me.columnOSNOVICAZAP = MyBase.Columns("OSNOVICAZAP")
                Me.columnUKUPNOZAP = MyBase.Columns("UKUPNOZAP")
                Me.columnSTOPAZAPI = MyBase.Columns("STOPAZAPI")
                Me.columnOSNOVICAZAPI = MyBase.Columns("OSNOVICAZAPI")
                Me.columnUKUPNOZAPI = MyBase.Columns("UKUPNOZAPI")
                Me.columnBROJRADNIKA = MyBase.Columns("BROJRADNIKA")
            End Sub

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Private Sub InitClass()
                Me.columnUKUPNOBRUTO = New Global.System.Data.DataColumn("UKUPNOBRUTO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnUKUPNOBRUTO)
                Me.columnUKUPNODOPRINOSIIZ = New Global.System.Data.DataColumn("UKUPNODOPRINOSIIZ", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnUKUPNODOPRINOSIIZ)
                Me.columnSTOPAMIOI = New Global.System.Data.DataColumn("STOPAMIOI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnSTOPAMIOI)
                Me.columnOSNOVICAMIOI = New Global.System.Data.DataColumn("OSNOVICAMIOI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnOSNOVICAMIOI)
                Me.columnUKUPNOMIOI = New Global.System.Data.DataColumn("UKUPNOMIOI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnUKUPNOMIOI)
                Me.columnSTOPAMIOII = New Global.System.Data.DataColumn("STOPAMIOII", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnSTOPAMIOII)
                Me.columnOSNOVICAMIOII = New Global.System.Data.DataColumn("OSNOVICAMIOII", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnOSNOVICAMIOII)
                Me.columnUKUPNOMIOII = New Global.System.Data.DataColumn("UKUPNOMIOII", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnUKUPNOMIOII)
                Me.columnUKUPNODOHODAK = New Global.System.Data.DataColumn("UKUPNODOHODAK", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnUKUPNODOHODAK)
                Me.columnUKUPNOOO = New Global.System.Data.DataColumn("UKUPNOOO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnUKUPNOOO)
                Me.columnUKUPNOOLAKSICE = New Global.System.Data.DataColumn("UKUPNOOLAKSICE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnUKUPNOOLAKSICE)
                Me.columnOSNOVICAPOREZ = New Global.System.Data.DataColumn("OSNOVICAPOREZ", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnOSNOVICAPOREZ)
                Me.columnUKUPNOPOREZDOFAKTOO2 = New Global.System.Data.DataColumn("UKUPNOPOREZDOFAKTOO2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnUKUPNOPOREZDOFAKTOO2)
                Me.columnUKUPNOPOREZODFAKTOO2DO5 = New Global.System.Data.DataColumn("UKUPNOPOREZODFAKTOO2DO5", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnUKUPNOPOREZODFAKTOO2DO5)
                Me.columnUKUPNOPOREZODFAKTOO5 = New Global.System.Data.DataColumn("UKUPNOPOREZODFAKTOO5", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnUKUPNOPOREZODFAKTOO5)
                Me.columnUKUPNOPOREZ = New Global.System.Data.DataColumn("UKUPNOPOREZ", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnUKUPNOPOREZ)
                Me.columnUKUPNOPRIREZ = New Global.System.Data.DataColumn("UKUPNOPRIREZ", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnUKUPNOPRIREZ)
                Me.columnIZNOSPLACEIZNALOGAZAISPLATU = New Global.System.Data.DataColumn("IZNOSPLACEIZNALOGAZAISPLATU", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnIZNOSPLACEIZNALOGAZAISPLATU)
                Me.columnUKUPNODOPRINOSINA = New Global.System.Data.DataColumn("UKUPNODOPRINOSINA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnUKUPNODOPRINOSINA)
                Me.columnSTOPAZDRO = New Global.System.Data.DataColumn("STOPAZDRO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnSTOPAZDRO)
                Me.columnOSNOVICAZDRO = New Global.System.Data.DataColumn("OSNOVICAZDRO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnOSNOVICAZDRO)
                Me.columnUKUPNOZDRO = New Global.System.Data.DataColumn("UKUPNOZDRO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnUKUPNOZDRO)
                Me.columnSTOPAZDRP = New Global.System.Data.DataColumn("STOPAZDRP", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnSTOPAZDRP)
                Me.columnOSNOVICAZDRP = New Global.System.Data.DataColumn("OSNOVICAZDRP", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnOSNOVICAZDRP)
                Me.columnUKUPNOZDRP = New Global.System.Data.DataColumn("UKUPNOZDRP", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnUKUPNOZDRP)
                Me.columnSTOPAZAP = New Global.System.Data.DataColumn("STOPAZAP", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnSTOPAZAP)
                Me.columnOSNOVICAZAP = New Global.System.Data.DataColumn("OSNOVICAZAP", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnOSNOVICAZAP)
                Me.columnUKUPNOZAP = New Global.System.Data.DataColumn("UKUPNOZAP", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnUKUPNOZAP)
                Me.columnSTOPAZAPI = New Global.System.Data.DataColumn("STOPAZAPI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnSTOPAZAPI)
                Me.columnOSNOVICAZAPI = New Global.System.Data.DataColumn("OSNOVICAZAPI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnOSNOVICAZAPI)
                Me.columnUKUPNOZAPI = New Global.System.Data.DataColumn("UKUPNOZAPI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnUKUPNOZAPI)
                Me.columnBROJRADNIKA = New Global.System.Data.DataColumn("BROJRADNIKA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnBROJRADNIKA)
                Me.columnUKUPNOBRUTO.ReadOnly = True
                Me.columnUKUPNODOPRINOSIIZ.ReadOnly = True
                Me.columnUKUPNODOHODAK.ReadOnly = True
                Me.columnUKUPNOOO.ReadOnly = True
                Me.columnUKUPNOOLAKSICE.ReadOnly = True
                Me.columnOSNOVICAPOREZ.ReadOnly = True
                Me.columnUKUPNOPOREZDOFAKTOO2.ReadOnly = True
                Me.columnUKUPNOPOREZODFAKTOO2DO5.ReadOnly = True
                Me.columnUKUPNOPOREZODFAKTOO5.ReadOnly = True
                Me.columnUKUPNOPOREZ.ReadOnly = True
                Me.columnUKUPNOPRIREZ.ReadOnly = True
                Me.columnIZNOSPLACEIZNALOGAZAISPLATU.ReadOnly = True
                Me.columnUKUPNODOPRINOSINA.ReadOnly = True
                Me.columnBROJRADNIKA.ReadOnly = True
            End Sub

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Function New_TableRow() As _TableRow
                Return CType(Me.NewRow, _TableRow)
            End Function

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
                Return New _TableRow(builder)
            End Function

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Protected Overrides Function GetRowType() As Global.System.Type
                Return GetType(_TableRow)
            End Function

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
                MyBase.OnRowChanged(e)
                If (Not (Me._TableRowChangedEvent) Is Nothing) Then
                    RaiseEvent _TableRowChanged(Me, New _TableRowChangeEvent(CType(e.Row, _TableRow), e.Action))
                End If
            End Sub

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
                MyBase.OnRowChanging(e)
                If (Not (Me._TableRowChangingEvent) Is Nothing) Then
                    RaiseEvent _TableRowChanging(Me, New _TableRowChangeEvent(CType(e.Row, _TableRow), e.Action))
                End If
            End Sub

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
                MyBase.OnRowDeleted(e)
                If (Not (Me._TableRowDeletedEvent) Is Nothing) Then
                    RaiseEvent _TableRowDeleted(Me, New _TableRowChangeEvent(CType(e.Row, _TableRow), e.Action))
                End If
            End Sub

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
                MyBase.OnRowDeleting(e)
                If (Not (Me._TableRowDeletingEvent) Is Nothing) Then
                    RaiseEvent _TableRowDeleting(Me, New _TableRowChangeEvent(CType(e.Row, _TableRow), e.Action))
                End If
            End Sub

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub Remove_TableRow(ByVal row As _TableRow)
                Me.Rows.Remove(row)
            End Sub

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
                Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
                Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
                Dim ds As dsZbirnaListaIznosaObracunaZAP1 = New dsZbirnaListaIznosaObracunaZAP1()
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
                attribute2.FixedValue = "_TableDataTable"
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
                            If (s1.Length = s2.Length) Then
                                s1.Position = 0
                                s2.Position = 0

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
                xs.Add(dsSchema)
                Return type
            End Function
        End Class

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
        Public Class _TableRow
            Inherits Global.System.Data.DataRow

            Private table_Table As _TableDataTable

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
                MyBase.New(rb)
                Me.table_Table = CType(Me.Table, _TableDataTable)
            End Sub

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Property UKUPNOBRUTO() As Decimal
                Get
                    Try
                        Return CType(Me(Me.table_Table.UKUPNOBRUTOColumn), Decimal)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'UKUPNOBRUTO' in table 'Table' is DBNull.", e)
                    End Try
                End Get
                Set(ByVal value As Decimal)
                    Me(Me.table_Table.UKUPNOBRUTOColumn) = value
                End Set
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Property UKUPNODOPRINOSIIZ() As Decimal
                Get
                    Try
                        Return CType(Me(Me.table_Table.UKUPNODOPRINOSIIZColumn), Decimal)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'UKUPNODOPRINOSIIZ' in table 'Table' is DBNull.", e)
                    End Try
                End Get
                Set(ByVal value As Decimal)
                    Me(Me.table_Table.UKUPNODOPRINOSIIZColumn) = value
                End Set
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Property STOPAMIOI() As Decimal
                Get
                    Try
                        Return CType(Me(Me.table_Table.STOPAMIOIColumn), Decimal)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'STOPAMIOI' in table 'Table' is DBNull.", e)
                    End Try
                End Get
                Set(ByVal value As Decimal)
                    Me(Me.table_Table.STOPAMIOIColumn) = value
                End Set
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Property OSNOVICAMIOI() As Decimal
                Get
                    Try
                        Return CType(Me(Me.table_Table.OSNOVICAMIOIColumn), Decimal)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'OSNOVICAMIOI' in table 'Table' is DBNull.", e)
                    End Try
                End Get
                Set(ByVal value As Decimal)
                    Me(Me.table_Table.OSNOVICAMIOIColumn) = value
                End Set
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Property UKUPNOMIOI() As Decimal
                Get
                    Try
                        Return CType(Me(Me.table_Table.UKUPNOMIOIColumn), Decimal)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'UKUPNOMIOI' in table 'Table' is DBNull.", e)
                    End Try
                End Get
                Set(ByVal value As Decimal)
                    Me(Me.table_Table.UKUPNOMIOIColumn) = value
                End Set
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Property STOPAMIOII() As Decimal
                Get
                    Try
                        Return CType(Me(Me.table_Table.STOPAMIOIIColumn), Decimal)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'STOPAMIOII' in table 'Table' is DBNull.", e)
                    End Try
                End Get
                Set(ByVal value As Decimal)
                    Me(Me.table_Table.STOPAMIOIIColumn) = value
                End Set
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Property OSNOVICAMIOII() As Decimal
                Get
                    Try
                        Return CType(Me(Me.table_Table.OSNOVICAMIOIIColumn), Decimal)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'OSNOVICAMIOII' in table 'Table' is DBNull.", e)
                    End Try
                End Get
                Set(ByVal value As Decimal)
                    Me(Me.table_Table.OSNOVICAMIOIIColumn) = value
                End Set
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Property UKUPNOMIOII() As Decimal
                Get
                    Try
                        Return CType(Me(Me.table_Table.UKUPNOMIOIIColumn), Decimal)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'UKUPNOMIOII' in table 'Table' is DBNull.", e)
                    End Try
                End Get
                Set(ByVal value As Decimal)
                    Me(Me.table_Table.UKUPNOMIOIIColumn) = value
                End Set
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Property UKUPNODOHODAK() As Decimal
                Get
                    Try
                        Return CType(Me(Me.table_Table.UKUPNODOHODAKColumn), Decimal)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'UKUPNODOHODAK' in table 'Table' is DBNull.", e)
                    End Try
                End Get
                Set(ByVal value As Decimal)
                    Me(Me.table_Table.UKUPNODOHODAKColumn) = value
                End Set
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Property UKUPNOOO() As Decimal
                Get
                    Try
                        Return CType(Me(Me.table_Table.UKUPNOOOColumn), Decimal)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'UKUPNOOO' in table 'Table' is DBNull.", e)
                    End Try
                End Get
                Set(ByVal value As Decimal)
                    Me(Me.table_Table.UKUPNOOOColumn) = value
                End Set
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Property UKUPNOOLAKSICE() As Decimal
                Get
                    Try
                        Return CType(Me(Me.table_Table.UKUPNOOLAKSICEColumn), Decimal)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'UKUPNOOLAKSICE' in table 'Table' is DBNull.", e)
                    End Try
                End Get
                Set(ByVal value As Decimal)
                    Me(Me.table_Table.UKUPNOOLAKSICEColumn) = value
                End Set
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Property OSNOVICAPOREZ() As Decimal
                Get
                    Try
                        Return CType(Me(Me.table_Table.OSNOVICAPOREZColumn), Decimal)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'OSNOVICAPOREZ' in table 'Table' is DBNull.", e)
                    End Try
                End Get
                Set(ByVal value As Decimal)
                    Me(Me.table_Table.OSNOVICAPOREZColumn) = value
                End Set
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Property UKUPNOPOREZDOFAKTOO2() As Decimal
                Get
                    Try
                        Return CType(Me(Me.table_Table.UKUPNOPOREZDOFAKTOO2Column), Decimal)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'UKUPNOPOREZDOFAKTOO2' in table 'Table' is DBNull.", e)
                    End Try
                End Get
                Set(ByVal value As Decimal)
                    Me(Me.table_Table.UKUPNOPOREZDOFAKTOO2Column) = value
                End Set
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Property UKUPNOPOREZODFAKTOO2DO5() As Decimal
                Get
                    Try
                        Return CType(Me(Me.table_Table.UKUPNOPOREZODFAKTOO2DO5Column), Decimal)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'UKUPNOPOREZODFAKTOO2DO5' in table 'Table' is DBNull.", e)
                    End Try
                End Get
                Set(ByVal value As Decimal)
                    Me(Me.table_Table.UKUPNOPOREZODFAKTOO2DO5Column) = value
                End Set
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Property UKUPNOPOREZODFAKTOO5() As Decimal
                Get
                    Try
                        Return CType(Me(Me.table_Table.UKUPNOPOREZODFAKTOO5Column), Decimal)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'UKUPNOPOREZODFAKTOO5' in table 'Table' is DBNull.", e)
                    End Try
                End Get
                Set(ByVal value As Decimal)
                    Me(Me.table_Table.UKUPNOPOREZODFAKTOO5Column) = value
                End Set
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Property UKUPNOPOREZ() As Decimal
                Get
                    Try
                        Return CType(Me(Me.table_Table.UKUPNOPOREZColumn), Decimal)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'UKUPNOPOREZ' in table 'Table' is DBNull.", e)
                    End Try
                End Get
                Set(ByVal value As Decimal)
                    Me(Me.table_Table.UKUPNOPOREZColumn) = value
                End Set
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Property UKUPNOPRIREZ() As Decimal
                Get
                    Try
                        Return CType(Me(Me.table_Table.UKUPNOPRIREZColumn), Decimal)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'UKUPNOPRIREZ' in table 'Table' is DBNull.", e)
                    End Try
                End Get
                Set(ByVal value As Decimal)
                    Me(Me.table_Table.UKUPNOPRIREZColumn) = value
                End Set
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Property IZNOSPLACEIZNALOGAZAISPLATU() As Decimal
                Get
                    Try
                        Return CType(Me(Me.table_Table.IZNOSPLACEIZNALOGAZAISPLATUColumn), Decimal)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'IZNOSPLACEIZNALOGAZAISPLATU' in table 'Table' is DBNull.", e)
                    End Try
                End Get
                Set(ByVal value As Decimal)
                    Me(Me.table_Table.IZNOSPLACEIZNALOGAZAISPLATUColumn) = value
                End Set
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Property UKUPNODOPRINOSINA() As Decimal
                Get
                    Try
                        Return CType(Me(Me.table_Table.UKUPNODOPRINOSINAColumn), Decimal)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'UKUPNODOPRINOSINA' in table 'Table' is DBNull.", e)
                    End Try
                End Get
                Set(ByVal value As Decimal)
                    Me(Me.table_Table.UKUPNODOPRINOSINAColumn) = value
                End Set
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Property STOPAZDRO() As Decimal
                Get
                    Try
                        Return CType(Me(Me.table_Table.STOPAZDROColumn), Decimal)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'STOPAZDRO' in table 'Table' is DBNull.", e)
                    End Try
                End Get
                Set(ByVal value As Decimal)
                    Me(Me.table_Table.STOPAZDROColumn) = value
                End Set
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Property OSNOVICAZDRO() As Decimal
                Get
                    Try
                        Return CType(Me(Me.table_Table.OSNOVICAZDROColumn), Decimal)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'OSNOVICAZDRO' in table 'Table' is DBNull.", e)
                    End Try
                End Get
                Set(ByVal value As Decimal)
                    Me(Me.table_Table.OSNOVICAZDROColumn) = value
                End Set
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Property UKUPNOZDRO() As Decimal
                Get
                    Try
                        Return CType(Me(Me.table_Table.UKUPNOZDROColumn), Decimal)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'UKUPNOZDRO' in table 'Table' is DBNull.", e)
                    End Try
                End Get
                Set(ByVal value As Decimal)
                    Me(Me.table_Table.UKUPNOZDROColumn) = value
                End Set
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Property STOPAZDRP() As Decimal
                Get
                    Try
                        Return CType(Me(Me.table_Table.STOPAZDRPColumn), Decimal)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'STOPAZDRP' in table 'Table' is DBNull.", e)
                    End Try
                End Get
                Set(ByVal value As Decimal)
                    Me(Me.table_Table.STOPAZDRPColumn) = value
                End Set
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Property OSNOVICAZDRP() As Decimal
                Get
                    Try
                        Return CType(Me(Me.table_Table.OSNOVICAZDRPColumn), Decimal)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'OSNOVICAZDRP' in table 'Table' is DBNull.", e)
                    End Try
                End Get
                Set(ByVal value As Decimal)
                    Me(Me.table_Table.OSNOVICAZDRPColumn) = value
                End Set
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Property UKUPNOZDRP() As Decimal
                Get
                    Try
                        Return CType(Me(Me.table_Table.UKUPNOZDRPColumn), Decimal)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'UKUPNOZDRP' in table 'Table' is DBNull.", e)
                    End Try
                End Get
                Set(ByVal value As Decimal)
                    Me(Me.table_Table.UKUPNOZDRPColumn) = value
                End Set
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Property STOPAZAP() As Decimal
                Get
                    Try
                        Return CType(Me(Me.table_Table.STOPAZAPColumn), Decimal)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'STOPAZAP' in table 'Table' is DBNull.", e)
                    End Try
                End Get
                Set(ByVal value As Decimal)
                    Me(Me.table_Table.STOPAZAPColumn) = value
                End Set
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Property OSNOVICAZAP() As Decimal
                Get
                    Try
                        Return CType(Me(Me.table_Table.OSNOVICAZAPColumn), Decimal)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'OSNOVICAZAP' in table 'Table' is DBNull.", e)
                    End Try
                End Get
                Set(ByVal value As Decimal)
                    Me(Me.table_Table.OSNOVICAZAPColumn) = value
                End Set
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Property UKUPNOZAP() As Decimal
                Get
                    Try
                        Return CType(Me(Me.table_Table.UKUPNOZAPColumn), Decimal)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'UKUPNOZAP' in table 'Table' is DBNull.", e)
                    End Try
                End Get
                Set(ByVal value As Decimal)
                    Me(Me.table_Table.UKUPNOZAPColumn) = value
                End Set
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Property STOPAZAPI() As Decimal
                Get
                    Try
                        Return CType(Me(Me.table_Table.STOPAZAPIColumn), Decimal)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'STOPAZAPI' in table 'Table' is DBNull.", e)
                    End Try
                End Get
                Set(ByVal value As Decimal)
                    Me(Me.table_Table.STOPAZAPIColumn) = value
                End Set
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Property OSNOVICAZAPI() As Decimal
                Get
                    Try
                        Return CType(Me(Me.table_Table.OSNOVICAZAPIColumn), Decimal)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'OSNOVICAZAPI' in table 'Table' is DBNull.", e)
                    End Try
                End Get
                Set(ByVal value As Decimal)
                    Me(Me.table_Table.OSNOVICAZAPIColumn) = value
                End Set
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Property UKUPNOZAPI() As Decimal
                Get
                    Try
                        Return CType(Me(Me.table_Table.UKUPNOZAPIColumn), Decimal)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'UKUPNOZAPI' in table 'Table' is DBNull.", e)
                    End Try
                End Get
                Set(ByVal value As Decimal)
                    Me(Me.table_Table.UKUPNOZAPIColumn) = value
                End Set
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Property BROJRADNIKA() As Integer
                Get
                    Try
                        Return CType(Me(Me.table_Table.BROJRADNIKAColumn), Integer)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'BROJRADNIKA' in table 'Table' is DBNull.", e)
                    End Try
                End Get
                Set(ByVal value As Integer)
                    Me(Me.table_Table.BROJRADNIKAColumn) = value
                End Set
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Function IsUKUPNOBRUTONull() As Boolean
                Return Me.IsNull(Me.table_Table.UKUPNOBRUTOColumn)
            End Function

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub SetUKUPNOBRUTONull()
                Me(Me.table_Table.UKUPNOBRUTOColumn) = Global.System.Convert.DBNull
            End Sub

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Function IsUKUPNODOPRINOSIIZNull() As Boolean
                Return Me.IsNull(Me.table_Table.UKUPNODOPRINOSIIZColumn)
            End Function

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub SetUKUPNODOPRINOSIIZNull()
                Me(Me.table_Table.UKUPNODOPRINOSIIZColumn) = Global.System.Convert.DBNull
            End Sub

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Function IsSTOPAMIOINull() As Boolean
                Return Me.IsNull(Me.table_Table.STOPAMIOIColumn)
            End Function

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub SetSTOPAMIOINull()
                Me(Me.table_Table.STOPAMIOIColumn) = Global.System.Convert.DBNull
            End Sub

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Function IsOSNOVICAMIOINull() As Boolean
                Return Me.IsNull(Me.table_Table.OSNOVICAMIOIColumn)
            End Function

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub SetOSNOVICAMIOINull()
                Me(Me.table_Table.OSNOVICAMIOIColumn) = Global.System.Convert.DBNull
            End Sub

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Function IsUKUPNOMIOINull() As Boolean
                Return Me.IsNull(Me.table_Table.UKUPNOMIOIColumn)
            End Function

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub SetUKUPNOMIOINull()
                Me(Me.table_Table.UKUPNOMIOIColumn) = Global.System.Convert.DBNull
            End Sub

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Function IsSTOPAMIOIINull() As Boolean
                Return Me.IsNull(Me.table_Table.STOPAMIOIIColumn)
            End Function

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub SetSTOPAMIOIINull()
                Me(Me.table_Table.STOPAMIOIIColumn) = Global.System.Convert.DBNull
            End Sub

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Function IsOSNOVICAMIOIINull() As Boolean
                Return Me.IsNull(Me.table_Table.OSNOVICAMIOIIColumn)
            End Function

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub SetOSNOVICAMIOIINull()
                Me(Me.table_Table.OSNOVICAMIOIIColumn) = Global.System.Convert.DBNull
            End Sub

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Function IsUKUPNOMIOIINull() As Boolean
                Return Me.IsNull(Me.table_Table.UKUPNOMIOIIColumn)
            End Function

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub SetUKUPNOMIOIINull()
                Me(Me.table_Table.UKUPNOMIOIIColumn) = Global.System.Convert.DBNull
            End Sub

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Function IsUKUPNODOHODAKNull() As Boolean
                Return Me.IsNull(Me.table_Table.UKUPNODOHODAKColumn)
            End Function

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub SetUKUPNODOHODAKNull()
                Me(Me.table_Table.UKUPNODOHODAKColumn) = Global.System.Convert.DBNull
            End Sub

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Function IsUKUPNOOONull() As Boolean
                Return Me.IsNull(Me.table_Table.UKUPNOOOColumn)
            End Function

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub SetUKUPNOOONull()
                Me(Me.table_Table.UKUPNOOOColumn) = Global.System.Convert.DBNull
            End Sub

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Function IsUKUPNOOLAKSICENull() As Boolean
                Return Me.IsNull(Me.table_Table.UKUPNOOLAKSICEColumn)
            End Function

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub SetUKUPNOOLAKSICENull()
                Me(Me.table_Table.UKUPNOOLAKSICEColumn) = Global.System.Convert.DBNull
            End Sub

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Function IsOSNOVICAPOREZNull() As Boolean
                Return Me.IsNull(Me.table_Table.OSNOVICAPOREZColumn)
            End Function

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub SetOSNOVICAPOREZNull()
                Me(Me.table_Table.OSNOVICAPOREZColumn) = Global.System.Convert.DBNull
            End Sub

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Function IsUKUPNOPOREZDOFAKTOO2Null() As Boolean
                Return Me.IsNull(Me.table_Table.UKUPNOPOREZDOFAKTOO2Column)
            End Function

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub SetUKUPNOPOREZDOFAKTOO2Null()
                Me(Me.table_Table.UKUPNOPOREZDOFAKTOO2Column) = Global.System.Convert.DBNull
            End Sub

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Function IsUKUPNOPOREZODFAKTOO2DO5Null() As Boolean
                Return Me.IsNull(Me.table_Table.UKUPNOPOREZODFAKTOO2DO5Column)
            End Function

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub SetUKUPNOPOREZODFAKTOO2DO5Null()
                Me(Me.table_Table.UKUPNOPOREZODFAKTOO2DO5Column) = Global.System.Convert.DBNull
            End Sub

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Function IsUKUPNOPOREZODFAKTOO5Null() As Boolean
                Return Me.IsNull(Me.table_Table.UKUPNOPOREZODFAKTOO5Column)
            End Function

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub SetUKUPNOPOREZODFAKTOO5Null()
                Me(Me.table_Table.UKUPNOPOREZODFAKTOO5Column) = Global.System.Convert.DBNull
            End Sub

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Function IsUKUPNOPOREZNull() As Boolean
                Return Me.IsNull(Me.table_Table.UKUPNOPOREZColumn)
            End Function

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub SetUKUPNOPOREZNull()
                Me(Me.table_Table.UKUPNOPOREZColumn) = Global.System.Convert.DBNull
            End Sub

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Function IsUKUPNOPRIREZNull() As Boolean
                Return Me.IsNull(Me.table_Table.UKUPNOPRIREZColumn)
            End Function

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub SetUKUPNOPRIREZNull()
                Me(Me.table_Table.UKUPNOPRIREZColumn) = Global.System.Convert.DBNull
            End Sub

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Function IsIZNOSPLACEIZNALOGAZAISPLATUNull() As Boolean
                Return Me.IsNull(Me.table_Table.IZNOSPLACEIZNALOGAZAISPLATUColumn)
            End Function

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub SetIZNOSPLACEIZNALOGAZAISPLATUNull()
                Me(Me.table_Table.IZNOSPLACEIZNALOGAZAISPLATUColumn) = Global.System.Convert.DBNull
            End Sub

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Function IsUKUPNODOPRINOSINANull() As Boolean
                Return Me.IsNull(Me.table_Table.UKUPNODOPRINOSINAColumn)
            End Function

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub SetUKUPNODOPRINOSINANull()
                Me(Me.table_Table.UKUPNODOPRINOSINAColumn) = Global.System.Convert.DBNull
            End Sub

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Function IsSTOPAZDRONull() As Boolean
                Return Me.IsNull(Me.table_Table.STOPAZDROColumn)
            End Function

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub SetSTOPAZDRONull()
                Me(Me.table_Table.STOPAZDROColumn) = Global.System.Convert.DBNull
            End Sub

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Function IsOSNOVICAZDRONull() As Boolean
                Return Me.IsNull(Me.table_Table.OSNOVICAZDROColumn)
            End Function

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub SetOSNOVICAZDRONull()
                Me(Me.table_Table.OSNOVICAZDROColumn) = Global.System.Convert.DBNull
            End Sub

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Function IsUKUPNOZDRONull() As Boolean
                Return Me.IsNull(Me.table_Table.UKUPNOZDROColumn)
            End Function

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub SetUKUPNOZDRONull()
                Me(Me.table_Table.UKUPNOZDROColumn) = Global.System.Convert.DBNull
            End Sub

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Function IsSTOPAZDRPNull() As Boolean
                Return Me.IsNull(Me.table_Table.STOPAZDRPColumn)
            End Function

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub SetSTOPAZDRPNull()
                Me(Me.table_Table.STOPAZDRPColumn) = Global.System.Convert.DBNull
            End Sub

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Function IsOSNOVICAZDRPNull() As Boolean
                Return Me.IsNull(Me.table_Table.OSNOVICAZDRPColumn)
            End Function

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub SetOSNOVICAZDRPNull()
                Me(Me.table_Table.OSNOVICAZDRPColumn) = Global.System.Convert.DBNull
            End Sub

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Function IsUKUPNOZDRPNull() As Boolean
                Return Me.IsNull(Me.table_Table.UKUPNOZDRPColumn)
            End Function

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub SetUKUPNOZDRPNull()
                Me(Me.table_Table.UKUPNOZDRPColumn) = Global.System.Convert.DBNull
            End Sub

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Function IsSTOPAZAPNull() As Boolean
                Return Me.IsNull(Me.table_Table.STOPAZAPColumn)
            End Function

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub SetSTOPAZAPNull()
                Me(Me.table_Table.STOPAZAPColumn) = Global.System.Convert.DBNull
            End Sub

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Function IsOSNOVICAZAPNull() As Boolean
                Return Me.IsNull(Me.table_Table.OSNOVICAZAPColumn)
            End Function

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub SetOSNOVICAZAPNull()
                Me(Me.table_Table.OSNOVICAZAPColumn) = Global.System.Convert.DBNull
            End Sub

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Function IsUKUPNOZAPNull() As Boolean
                Return Me.IsNull(Me.table_Table.UKUPNOZAPColumn)
            End Function

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub SetUKUPNOZAPNull()
                Me(Me.table_Table.UKUPNOZAPColumn) = Global.System.Convert.DBNull
            End Sub

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Function IsSTOPAZAPINull() As Boolean
                Return Me.IsNull(Me.table_Table.STOPAZAPIColumn)
            End Function

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub SetSTOPAZAPINull()
                Me(Me.table_Table.STOPAZAPIColumn) = Global.System.Convert.DBNull
            End Sub

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Function IsOSNOVICAZAPINull() As Boolean
                Return Me.IsNull(Me.table_Table.OSNOVICAZAPIColumn)
            End Function

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub SetOSNOVICAZAPINull()
                Me(Me.table_Table.OSNOVICAZAPIColumn) = Global.System.Convert.DBNull
            End Sub

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Function IsUKUPNOZAPINull() As Boolean
                Return Me.IsNull(Me.table_Table.UKUPNOZAPIColumn)
            End Function

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub SetUKUPNOZAPINull()
                Me(Me.table_Table.UKUPNOZAPIColumn) = Global.System.Convert.DBNull
            End Sub

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Function IsBROJRADNIKANull() As Boolean
                Return Me.IsNull(Me.table_Table.BROJRADNIKAColumn)
            End Function

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub SetBROJRADNIKANull()
                Me(Me.table_Table.BROJRADNIKAColumn) = Global.System.Convert.DBNull
            End Sub
        End Class

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
        Public Class _TableRowChangeEvent
            Inherits Global.System.EventArgs

            Private eventRow As _TableRow

            Private eventAction As Global.System.Data.DataRowAction

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub New(ByVal row As _TableRow, ByVal action As Global.System.Data.DataRowAction)
                MyBase.New()
                Me.eventRow = row
                Me.eventAction = action
            End Sub

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public ReadOnly Property Row() As _TableRow
                Get
                    Return Me.eventRow
                End Get
            End Property

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public ReadOnly Property Action() As Global.System.Data.DataRowAction
                Get
                    Return Me.eventAction
                End Get
            End Property
        End Class
    End Class
