'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsObrazacIP"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Partial Public Class dsObrazacIP
    Inherits Global.System.Data.DataSet
    
    Private tableDETALJI As DETALJIDataTable
    
    Private tableZAGLAVLJE As ZAGLAVLJEDataTable
    
    Private relationZAGLAVLJEDETALJI As Global.System.Data.DataRelation
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("DETALJI")) Is Nothing) Then
                MyBase.Tables.Add(New DETALJIDataTable(ds.Tables("DETALJI")))
            End If
            If (Not (ds.Tables("ZAGLAVLJE")) Is Nothing) Then
                MyBase.Tables.Add(New ZAGLAVLJEDataTable(ds.Tables("ZAGLAVLJE")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DETALJI() As DETALJIDataTable
        Get
            Return Me.tableDETALJI
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ZAGLAVLJE() As ZAGLAVLJEDataTable
        Get
            Return Me.tableZAGLAVLJE
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsObrazacIP = CType(MyBase.Clone,dsObrazacIP)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("DETALJI")) Is Nothing) Then
                MyBase.Tables.Add(New DETALJIDataTable(ds.Tables("DETALJI")))
            End If
            If (Not (ds.Tables("ZAGLAVLJE")) Is Nothing) Then
                MyBase.Tables.Add(New ZAGLAVLJEDataTable(ds.Tables("ZAGLAVLJE")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableDETALJI = CType(MyBase.Tables("DETALJI"),DETALJIDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDETALJI) Is Nothing) Then
                Me.tableDETALJI.InitVars
            End If
        End If
        Me.tableZAGLAVLJE = CType(MyBase.Tables("ZAGLAVLJE"),ZAGLAVLJEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZAGLAVLJE) Is Nothing) Then
                Me.tableZAGLAVLJE.InitVars
            End If
        End If
        Me.relationZAGLAVLJEDETALJI = Me.Relations("ZAGLAVLJEDETALJI")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsObrazacIP"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/dsObrazacIP.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("hr-HR")
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableDETALJI = New DETALJIDataTable()
        MyBase.Tables.Add(Me.tableDETALJI)
        Me.tableZAGLAVLJE = New ZAGLAVLJEDataTable()
        MyBase.Tables.Add(Me.tableZAGLAVLJE)
        Dim fkc As Global.System.Data.ForeignKeyConstraint
        fkc = New Global.System.Data.ForeignKeyConstraint("ZAGLAVLJEDETALJI", New Global.System.Data.DataColumn() {Me.tableZAGLAVLJE.JMBGColumn, Me.tableZAGLAVLJE.IPIDENTIFIKATORColumn}, New Global.System.Data.DataColumn() {Me.tableDETALJI.JMBGColumn, Me.tableDETALJI.IPIDENTIFIKATORColumn})
        Me.tableDETALJI.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        Me.relationZAGLAVLJEDETALJI = New Global.System.Data.DataRelation("ZAGLAVLJEDETALJI", New Global.System.Data.DataColumn() {Me.tableZAGLAVLJE.JMBGColumn, Me.tableZAGLAVLJE.IPIDENTIFIKATORColumn}, New Global.System.Data.DataColumn() {Me.tableDETALJI.JMBGColumn, Me.tableDETALJI.IPIDENTIFIKATORColumn}, false)
        Me.Relations.Add(Me.relationZAGLAVLJEDETALJI)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDETALJI() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeZAGLAVLJE() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As dsObrazacIP = New dsObrazacIP()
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
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    Public Delegate Sub DETALJIRowChangeEventHandler(ByVal sender As Object, ByVal e As DETALJIRowChangeEvent)
    
    Public Delegate Sub ZAGLAVLJERowChangeEventHandler(ByVal sender As Object, ByVal e As ZAGLAVLJERowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class DETALJIDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnMJESECISPLATE As Global.System.Data.DataColumn
        
        Private columnIDOPCINESTANOVANJA As Global.System.Data.DataColumn
        
        Private columnUKUPNOBRUTO As Global.System.Data.DataColumn
        
        Private columnUKUPNODOPRINOSI As Global.System.Data.DataColumn
        
        Private columnUKUPNOPOREZNOPRIZNATEOLAKSICE As Global.System.Data.DataColumn
        
        Private columnDOHODAK As Global.System.Data.DataColumn
        
        Private columnUKUPNOOO As Global.System.Data.DataColumn
        
        Private columnPOREZNAOSNOVICA As Global.System.Data.DataColumn
        
        Private columnUKUPNOPOREZIPRIREZ As Global.System.Data.DataColumn
        
        Private columnNETOISPLATA As Global.System.Data.DataColumn
        
        Private columnIPIDENTIFIKATOR As Global.System.Data.DataColumn
        
        Private columnJMBG As Global.System.Data.DataColumn
        
        Private columnKRIZNIPOREZ As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DETALJI"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MJESECISPLATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMJESECISPLATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDOPCINESTANOVANJAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDOPCINESTANOVANJA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UKUPNOBRUTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUKUPNOBRUTO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UKUPNODOPRINOSIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUKUPNODOPRINOSI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UKUPNOPOREZNOPRIZNATEOLAKSICEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUKUPNOPOREZNOPRIZNATEOLAKSICE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DOHODAKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOHODAK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UKUPNOOOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUKUPNOOO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property POREZNAOSNOVICAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPOREZNAOSNOVICA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UKUPNOPOREZIPRIREZColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUKUPNOPOREZIPRIREZ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NETOISPLATAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNETOISPLATA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IPIDENTIFIKATORColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIPIDENTIFIKATOR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property JMBGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJMBG
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property KRIZNIPOREZColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKRIZNIPOREZ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As DETALJIRow
            Get
                Return CType(Me.Rows(index),DETALJIRow)
            End Get
        End Property
        
        Public Event DETALJIRowChanging As DETALJIRowChangeEventHandler
        
        Public Event DETALJIRowChanged As DETALJIRowChangeEventHandler
        
        Public Event DETALJIRowDeleting As DETALJIRowChangeEventHandler
        
        Public Event DETALJIRowDeleted As DETALJIRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddDETALJIRow(ByVal row As DETALJIRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddDETALJIRow(ByVal MJESECISPLATE As String, ByVal IDOPCINESTANOVANJA As String, ByVal UKUPNOBRUTO As Decimal, ByVal UKUPNODOPRINOSI As Decimal, ByVal UKUPNOPOREZNOPRIZNATEOLAKSICE As Decimal, ByVal DOHODAK As Decimal, ByVal UKUPNOOO As Decimal, ByVal POREZNAOSNOVICA As Decimal, ByVal UKUPNOPOREZIPRIREZ As Decimal, ByVal NETOISPLATA As Decimal, ByVal IPIDENTIFIKATOR As String, ByVal JMBG As String, ByVal KRIZNIPOREZ As Decimal) As DETALJIRow
            Dim rowDETALJIRow As DETALJIRow = CType(Me.NewRow,DETALJIRow)
            Dim columnValuesArray() As Object = New Object() {MJESECISPLATE, IDOPCINESTANOVANJA, UKUPNOBRUTO, UKUPNODOPRINOSI, UKUPNOPOREZNOPRIZNATEOLAKSICE, DOHODAK, UKUPNOOO, POREZNAOSNOVICA, UKUPNOPOREZIPRIREZ, NETOISPLATA, IPIDENTIFIKATOR, JMBG, KRIZNIPOREZ}
            rowDETALJIRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDETALJIRow)
            Return rowDETALJIRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByMJESECISPLATEIPIDENTIFIKATORJMBG(ByVal MJESECISPLATE As String, ByVal IPIDENTIFIKATOR As String, ByVal JMBG As String) As DETALJIRow
            Return CType(Me.Rows.Find(New Object() {MJESECISPLATE, IPIDENTIFIKATOR, JMBG}),DETALJIRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DETALJIDataTable = CType(MyBase.Clone,DETALJIDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DETALJIDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnMJESECISPLATE = MyBase.Columns("MJESECISPLATE")
            Me.columnIDOPCINESTANOVANJA = MyBase.Columns("IDOPCINESTANOVANJA")
            Me.columnUKUPNOBRUTO = MyBase.Columns("UKUPNOBRUTO")
            Me.columnUKUPNODOPRINOSI = MyBase.Columns("UKUPNODOPRINOSI")
            Me.columnUKUPNOPOREZNOPRIZNATEOLAKSICE = MyBase.Columns("UKUPNOPOREZNOPRIZNATEOLAKSICE")
            Me.columnDOHODAK = MyBase.Columns("DOHODAK")
            Me.columnUKUPNOOO = MyBase.Columns("UKUPNOOO")
            Me.columnPOREZNAOSNOVICA = MyBase.Columns("POREZNAOSNOVICA")
            Me.columnUKUPNOPOREZIPRIREZ = MyBase.Columns("UKUPNOPOREZIPRIREZ")
            Me.columnNETOISPLATA = MyBase.Columns("NETOISPLATA")
            Me.columnIPIDENTIFIKATOR = MyBase.Columns("IPIDENTIFIKATOR")
            Me.columnJMBG = MyBase.Columns("JMBG")
            Me.columnKRIZNIPOREZ = MyBase.Columns("KRIZNIPOREZ")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnMJESECISPLATE = New Global.System.Data.DataColumn("MJESECISPLATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMJESECISPLATE)
            Me.columnIDOPCINESTANOVANJA = New Global.System.Data.DataColumn("IDOPCINESTANOVANJA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDOPCINESTANOVANJA)
            Me.columnUKUPNOBRUTO = New Global.System.Data.DataColumn("UKUPNOBRUTO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUKUPNOBRUTO)
            Me.columnUKUPNODOPRINOSI = New Global.System.Data.DataColumn("UKUPNODOPRINOSI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUKUPNODOPRINOSI)
            Me.columnUKUPNOPOREZNOPRIZNATEOLAKSICE = New Global.System.Data.DataColumn("UKUPNOPOREZNOPRIZNATEOLAKSICE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUKUPNOPOREZNOPRIZNATEOLAKSICE)
            Me.columnDOHODAK = New Global.System.Data.DataColumn("DOHODAK", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOHODAK)
            Me.columnUKUPNOOO = New Global.System.Data.DataColumn("UKUPNOOO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUKUPNOOO)
            Me.columnPOREZNAOSNOVICA = New Global.System.Data.DataColumn("POREZNAOSNOVICA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPOREZNAOSNOVICA)
            Me.columnUKUPNOPOREZIPRIREZ = New Global.System.Data.DataColumn("UKUPNOPOREZIPRIREZ", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUKUPNOPOREZIPRIREZ)
            Me.columnNETOISPLATA = New Global.System.Data.DataColumn("NETOISPLATA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNETOISPLATA)
            Me.columnIPIDENTIFIKATOR = New Global.System.Data.DataColumn("IPIDENTIFIKATOR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIPIDENTIFIKATOR)
            Me.columnJMBG = New Global.System.Data.DataColumn("JMBG", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJMBG)
            Me.columnKRIZNIPOREZ = New Global.System.Data.DataColumn("KRIZNIPOREZ", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKRIZNIPOREZ)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("dsObrazacIPKey2", New Global.System.Data.DataColumn() {Me.columnMJESECISPLATE, Me.columnIPIDENTIFIKATOR, Me.columnJMBG}, true))
            Me.columnMJESECISPLATE.AllowDBNull = false
            Me.columnIDOPCINESTANOVANJA.ReadOnly = false
            Me.columnDOHODAK.ReadOnly = true
            Me.columnPOREZNAOSNOVICA.ReadOnly = true
            Me.columnNETOISPLATA.ReadOnly = true
            Me.columnIPIDENTIFIKATOR.AllowDBNull = false
            Me.columnJMBG.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewDETALJIRow() As DETALJIRow
            Return CType(Me.NewRow,DETALJIRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DETALJIRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DETALJIRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DETALJIRowChanged(Me, New DETALJIRowChangeEvent(CType(e.Row,DETALJIRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DETALJIRowChanging(Me, New DETALJIRowChangeEvent(CType(e.Row,DETALJIRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DETALJIRowDeleted(Me, New DETALJIRowChangeEvent(CType(e.Row,DETALJIRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DETALJIRowDeleting(Me, New DETALJIRowChangeEvent(CType(e.Row,DETALJIRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveDETALJIRow(ByVal row As DETALJIRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsObrazacIP = New dsObrazacIP()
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
            attribute2.FixedValue = "DETALJIDataTable"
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
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ZAGLAVLJEDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnJMBG As Global.System.Data.DataColumn
        
        Private columnPREZIME As Global.System.Data.DataColumn
        
        Private columnIME As Global.System.Data.DataColumn
        
        Private columnADRESA As Global.System.Data.DataColumn
        
        Private columnIPIDENTIFIKATOR As Global.System.Data.DataColumn
        
        Private columnOZNACEN As Global.System.Data.DataColumn
        
        Private columnISPLATAUGODINI As Global.System.Data.DataColumn
        
        Private columnISPLATAZAGODINU As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ZAGLAVLJE"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property JMBGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJMBG
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PREZIMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPREZIME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ADRESAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnADRESA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IPIDENTIFIKATORColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIPIDENTIFIKATOR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OZNACENColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOZNACEN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ISPLATAUGODINIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnISPLATAUGODINI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ISPLATAZAGODINUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnISPLATAZAGODINU
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ZAGLAVLJERow
            Get
                Return CType(Me.Rows(index),ZAGLAVLJERow)
            End Get
        End Property
        
        Public Event ZAGLAVLJERowChanging As ZAGLAVLJERowChangeEventHandler
        
        Public Event ZAGLAVLJERowChanged As ZAGLAVLJERowChangeEventHandler
        
        Public Event ZAGLAVLJERowDeleting As ZAGLAVLJERowChangeEventHandler
        
        Public Event ZAGLAVLJERowDeleted As ZAGLAVLJERowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddZAGLAVLJERow(ByVal row As ZAGLAVLJERow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddZAGLAVLJERow(ByVal JMBG As String, ByVal PREZIME As String, ByVal IME As String, ByVal ADRESA As String, ByVal IPIDENTIFIKATOR As String, ByVal OZNACEN As Boolean, ByVal ISPLATAUGODINI As String, ByVal ISPLATAZAGODINU As String) As ZAGLAVLJERow
            Dim rowZAGLAVLJERow As ZAGLAVLJERow = CType(Me.NewRow,ZAGLAVLJERow)
            Dim columnValuesArray() As Object = New Object() {JMBG, PREZIME, IME, ADRESA, IPIDENTIFIKATOR, OZNACEN, ISPLATAUGODINI, ISPLATAZAGODINU}
            rowZAGLAVLJERow.ItemArray = columnValuesArray
            Me.Rows.Add(rowZAGLAVLJERow)
            Return rowZAGLAVLJERow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByJMBGIPIDENTIFIKATOR(ByVal JMBG As String, ByVal IPIDENTIFIKATOR As String) As ZAGLAVLJERow
            Return CType(Me.Rows.Find(New Object() {JMBG, IPIDENTIFIKATOR}),ZAGLAVLJERow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ZAGLAVLJEDataTable = CType(MyBase.Clone,ZAGLAVLJEDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ZAGLAVLJEDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnJMBG = MyBase.Columns("JMBG")
            Me.columnPREZIME = MyBase.Columns("PREZIME")
            Me.columnIME = MyBase.Columns("IME")
            Me.columnADRESA = MyBase.Columns("ADRESA")
            Me.columnIPIDENTIFIKATOR = MyBase.Columns("IPIDENTIFIKATOR")
            Me.columnOZNACEN = MyBase.Columns("OZNACEN")
            Me.columnISPLATAUGODINI = MyBase.Columns("ISPLATAUGODINI")
            Me.columnISPLATAZAGODINU = MyBase.Columns("ISPLATAZAGODINU")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnJMBG = New Global.System.Data.DataColumn("JMBG", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJMBG)
            Me.columnPREZIME = New Global.System.Data.DataColumn("PREZIME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPREZIME)
            Me.columnIME = New Global.System.Data.DataColumn("IME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIME)
            Me.columnADRESA = New Global.System.Data.DataColumn("ADRESA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnADRESA)
            Me.columnIPIDENTIFIKATOR = New Global.System.Data.DataColumn("IPIDENTIFIKATOR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIPIDENTIFIKATOR)
            Me.columnOZNACEN = New Global.System.Data.DataColumn("OZNACEN", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOZNACEN)
            Me.columnISPLATAUGODINI = New Global.System.Data.DataColumn("ISPLATAUGODINI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISPLATAUGODINI)
            Me.columnISPLATAZAGODINU = New Global.System.Data.DataColumn("ISPLATAZAGODINU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISPLATAZAGODINU)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("dsObrazacIPKey1", New Global.System.Data.DataColumn() {Me.columnJMBG, Me.columnIPIDENTIFIKATOR}, true))
            Me.columnJMBG.AllowDBNull = false
            Me.columnJMBG.ReadOnly = true
            Me.columnIPIDENTIFIKATOR.AllowDBNull = false
            Me.columnOZNACEN.DefaultValue = CType(true,Boolean)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewZAGLAVLJERow() As ZAGLAVLJERow
            Return CType(Me.NewRow,ZAGLAVLJERow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ZAGLAVLJERow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ZAGLAVLJERow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ZAGLAVLJERowChanged(Me, New ZAGLAVLJERowChangeEvent(CType(e.Row,ZAGLAVLJERow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ZAGLAVLJERowChanging(Me, New ZAGLAVLJERowChangeEvent(CType(e.Row,ZAGLAVLJERow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ZAGLAVLJERowDeleted(Me, New ZAGLAVLJERowChangeEvent(CType(e.Row,ZAGLAVLJERow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ZAGLAVLJERowDeleting(Me, New ZAGLAVLJERowChangeEvent(CType(e.Row,ZAGLAVLJERow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveZAGLAVLJERow(ByVal row As ZAGLAVLJERow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsObrazacIP = New dsObrazacIP()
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
            attribute2.FixedValue = "ZAGLAVLJEDataTable"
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
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class DETALJIRow
        Inherits Global.System.Data.DataRow
        
        Private tableDETALJI As DETALJIDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDETALJI = CType(Me.Table,DETALJIDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MJESECISPLATE() As String
            Get
                Return CType(Me(Me.tableDETALJI.MJESECISPLATEColumn),String)
            End Get
            Set
                Me(Me.tableDETALJI.MJESECISPLATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDOPCINESTANOVANJA() As String
            Get
                Try 
                    Return CType(Me(Me.tableDETALJI.IDOPCINESTANOVANJAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IDOPCINESTANOVANJA' in table 'DETALJI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDETALJI.IDOPCINESTANOVANJAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UKUPNOBRUTO() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDETALJI.UKUPNOBRUTOColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UKUPNOBRUTO' in table 'DETALJI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDETALJI.UKUPNOBRUTOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UKUPNODOPRINOSI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDETALJI.UKUPNODOPRINOSIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UKUPNODOPRINOSI' in table 'DETALJI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDETALJI.UKUPNODOPRINOSIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UKUPNOPOREZNOPRIZNATEOLAKSICE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDETALJI.UKUPNOPOREZNOPRIZNATEOLAKSICEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UKUPNOPOREZNOPRIZNATEOLAKSICE' in table 'DETALJI' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDETALJI.UKUPNOPOREZNOPRIZNATEOLAKSICEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DOHODAK() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDETALJI.DOHODAKColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DOHODAK' in table 'DETALJI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDETALJI.DOHODAKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UKUPNOOO() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDETALJI.UKUPNOOOColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UKUPNOOO' in table 'DETALJI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDETALJI.UKUPNOOOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property POREZNAOSNOVICA() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDETALJI.POREZNAOSNOVICAColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'POREZNAOSNOVICA' in table 'DETALJI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDETALJI.POREZNAOSNOVICAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UKUPNOPOREZIPRIREZ() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDETALJI.UKUPNOPOREZIPRIREZColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UKUPNOPOREZIPRIREZ' in table 'DETALJI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDETALJI.UKUPNOPOREZIPRIREZColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NETOISPLATA() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDETALJI.NETOISPLATAColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NETOISPLATA' in table 'DETALJI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDETALJI.NETOISPLATAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IPIDENTIFIKATOR() As String
            Get
                Return CType(Me(Me.tableDETALJI.IPIDENTIFIKATORColumn),String)
            End Get
            Set
                Me(Me.tableDETALJI.IPIDENTIFIKATORColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property JMBG() As String
            Get
                Return CType(Me(Me.tableDETALJI.JMBGColumn),String)
            End Get
            Set
                Me(Me.tableDETALJI.JMBGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property KRIZNIPOREZ() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDETALJI.KRIZNIPOREZColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KRIZNIPOREZ' in table 'DETALJI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDETALJI.KRIZNIPOREZColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ZAGLAVLJERowParent() As ZAGLAVLJERow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("ZAGLAVLJEDETALJI")),ZAGLAVLJERow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("ZAGLAVLJEDETALJI"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDOPCINESTANOVANJANull() As Boolean
            Return Me.IsNull(Me.tableDETALJI.IDOPCINESTANOVANJAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDOPCINESTANOVANJANull()
            Me(Me.tableDETALJI.IDOPCINESTANOVANJAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUKUPNOBRUTONull() As Boolean
            Return Me.IsNull(Me.tableDETALJI.UKUPNOBRUTOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUKUPNOBRUTONull()
            Me(Me.tableDETALJI.UKUPNOBRUTOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUKUPNODOPRINOSINull() As Boolean
            Return Me.IsNull(Me.tableDETALJI.UKUPNODOPRINOSIColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUKUPNODOPRINOSINull()
            Me(Me.tableDETALJI.UKUPNODOPRINOSIColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUKUPNOPOREZNOPRIZNATEOLAKSICENull() As Boolean
            Return Me.IsNull(Me.tableDETALJI.UKUPNOPOREZNOPRIZNATEOLAKSICEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUKUPNOPOREZNOPRIZNATEOLAKSICENull()
            Me(Me.tableDETALJI.UKUPNOPOREZNOPRIZNATEOLAKSICEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDOHODAKNull() As Boolean
            Return Me.IsNull(Me.tableDETALJI.DOHODAKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDOHODAKNull()
            Me(Me.tableDETALJI.DOHODAKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUKUPNOOONull() As Boolean
            Return Me.IsNull(Me.tableDETALJI.UKUPNOOOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUKUPNOOONull()
            Me(Me.tableDETALJI.UKUPNOOOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPOREZNAOSNOVICANull() As Boolean
            Return Me.IsNull(Me.tableDETALJI.POREZNAOSNOVICAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPOREZNAOSNOVICANull()
            Me(Me.tableDETALJI.POREZNAOSNOVICAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUKUPNOPOREZIPRIREZNull() As Boolean
            Return Me.IsNull(Me.tableDETALJI.UKUPNOPOREZIPRIREZColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUKUPNOPOREZIPRIREZNull()
            Me(Me.tableDETALJI.UKUPNOPOREZIPRIREZColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNETOISPLATANull() As Boolean
            Return Me.IsNull(Me.tableDETALJI.NETOISPLATAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNETOISPLATANull()
            Me(Me.tableDETALJI.NETOISPLATAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsKRIZNIPOREZNull() As Boolean
            Return Me.IsNull(Me.tableDETALJI.KRIZNIPOREZColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetKRIZNIPOREZNull()
            Me(Me.tableDETALJI.KRIZNIPOREZColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ZAGLAVLJERow
        Inherits Global.System.Data.DataRow
        
        Private tableZAGLAVLJE As ZAGLAVLJEDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableZAGLAVLJE = CType(Me.Table,ZAGLAVLJEDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property JMBG() As String
            Get
                Return CType(Me(Me.tableZAGLAVLJE.JMBGColumn),String)
            End Get
            Set
                Me(Me.tableZAGLAVLJE.JMBGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PREZIME() As String
            Get
                Try 
                    Return CType(Me(Me.tableZAGLAVLJE.PREZIMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PREZIME' in table 'ZAGLAVLJE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZAGLAVLJE.PREZIMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IME() As String
            Get
                Try 
                    Return CType(Me(Me.tableZAGLAVLJE.IMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IME' in table 'ZAGLAVLJE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZAGLAVLJE.IMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ADRESA() As String
            Get
                Try 
                    Return CType(Me(Me.tableZAGLAVLJE.ADRESAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ADRESA' in table 'ZAGLAVLJE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZAGLAVLJE.ADRESAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IPIDENTIFIKATOR() As String
            Get
                Return CType(Me(Me.tableZAGLAVLJE.IPIDENTIFIKATORColumn),String)
            End Get
            Set
                Me(Me.tableZAGLAVLJE.IPIDENTIFIKATORColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OZNACEN() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableZAGLAVLJE.OZNACENColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OZNACEN' in table 'ZAGLAVLJE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZAGLAVLJE.OZNACENColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ISPLATAUGODINI() As String
            Get
                Try 
                    Return CType(Me(Me.tableZAGLAVLJE.ISPLATAUGODINIColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ISPLATAUGODINI' in table 'ZAGLAVLJE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZAGLAVLJE.ISPLATAUGODINIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ISPLATAZAGODINU() As String
            Get
                Try 
                    Return CType(Me(Me.tableZAGLAVLJE.ISPLATAZAGODINUColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ISPLATAZAGODINU' in table 'ZAGLAVLJE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZAGLAVLJE.ISPLATAZAGODINUColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPREZIMENull() As Boolean
            Return Me.IsNull(Me.tableZAGLAVLJE.PREZIMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPREZIMENull()
            Me(Me.tableZAGLAVLJE.PREZIMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIMENull() As Boolean
            Return Me.IsNull(Me.tableZAGLAVLJE.IMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIMENull()
            Me(Me.tableZAGLAVLJE.IMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsADRESANull() As Boolean
            Return Me.IsNull(Me.tableZAGLAVLJE.ADRESAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetADRESANull()
            Me(Me.tableZAGLAVLJE.ADRESAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOZNACENNull() As Boolean
            Return Me.IsNull(Me.tableZAGLAVLJE.OZNACENColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOZNACENNull()
            Me(Me.tableZAGLAVLJE.OZNACENColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsISPLATAUGODININull() As Boolean
            Return Me.IsNull(Me.tableZAGLAVLJE.ISPLATAUGODINIColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetISPLATAUGODININull()
            Me(Me.tableZAGLAVLJE.ISPLATAUGODINIColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsISPLATAZAGODINUNull() As Boolean
            Return Me.IsNull(Me.tableZAGLAVLJE.ISPLATAZAGODINUColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetISPLATAZAGODINUNull()
            Me(Me.tableZAGLAVLJE.ISPLATAZAGODINUColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetDETALJIRows() As DETALJIRow()
            If (Me.Table.ChildRelations("ZAGLAVLJEDETALJI") Is Nothing) Then
                Return New DETALJIRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("ZAGLAVLJEDETALJI")),DETALJIRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DETALJIRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As DETALJIRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DETALJIRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DETALJIRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ZAGLAVLJERowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ZAGLAVLJERow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ZAGLAVLJERow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ZAGLAVLJERow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
