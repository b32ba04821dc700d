Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(), _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
 Global.System.ComponentModel.ToolboxItem(True), _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"), _
 Global.System.Xml.Serialization.XmlRootAttribute("dsKarticeObustava"), _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")> _
Public Class dsKarticeObustava
    Inherits Global.System.Data.DataSet

    Private tablekarticeobustava As karticeobustavaDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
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
            If (Not (ds.Tables("karticeobustava")) Is Nothing) Then
                MyBase.Tables.Add(New karticeobustavaDataTable(ds.Tables("karticeobustava")))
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
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property karticeobustava() As karticeobustavaDataTable
        Get
            Return Me.tablekarticeobustava
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)> _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsKarticeObustava = CType(MyBase.Clone,dsKarticeObustava)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("karticeobustava")) Is Nothing) Then
                MyBase.Tables.Add(New karticeobustavaDataTable(ds.Tables("karticeobustava")))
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
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tablekarticeobustava = CType(MyBase.Tables("karticeobustava"),karticeobustavaDataTable)
        If (initTable = true) Then
            If (Not (Me.tablekarticeobustava) Is Nothing) Then
                Me.tablekarticeobustava.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub InitClass()
        Me.DataSetName = "dsKarticeObustava"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsKarticeObustava.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablekarticeobustava = New karticeobustavaDataTable()
        MyBase.Tables.Add(Me.tablekarticeobustava)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializekarticeobustava() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As dsKarticeObustava = New dsKarticeObustava()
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
    
    Public Delegate Sub karticeobustavaRowChangeEventHandler(ByVal sender As Object, ByVal e As karticeobustavaRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Public Class karticeobustavaDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnidobustava As Global.System.Data.DataColumn
        
        Private columnnazivobustava As Global.System.Data.DataColumn
        
        Private columnnazivvaluta As Global.System.Data.DataColumn
        
        Private columnidvaluta As Global.System.Data.DataColumn
        
        Private columnbrojrataobustave As Global.System.Data.DataColumn
        
        Private columntecaj As Global.System.Data.DataColumn
        
        Private columnime As Global.System.Data.DataColumn
        
        Private columnprezime As Global.System.Data.DataColumn
        
        Private columnidradnik As Global.System.Data.DataColumn
        
        Private columnidobracun As Global.System.Data.DataColumn
        
        Private columnobracunataobustava As Global.System.Data.DataColumn
        
        Private columnpostotakobustave As Global.System.Data.DataColumn
        
        Private columniznosobustave As Global.System.Data.DataColumn
        
        Private columniznosuvaluti As Global.System.Data.DataColumn
        
        Private columnbrojrataobustave1 As Global.System.Data.DataColumn
        
        Private columnVECOTPLACENOUKUPNIIZNOS As Global.System.Data.DataColumn
        
        Private columnUKUPNIZNOSKREDITA As Global.System.Data.DataColumn
        
        Private columnDATUMUGOVORA As Global.System.Data.DataColumn
        
        Private columnISPLACENOKASA As Global.System.Data.DataColumn
        
        Private columnSALDOKASA As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New
            Me.TableName = "karticeobustava"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property idobustavaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnidobustava
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property nazivobustavaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnazivobustava
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property nazivvalutaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnazivvaluta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property idvalutaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnidvaluta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property brojrataobustaveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbrojrataobustave
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property tecajColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntecaj
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property imeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property prezimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprezime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property idradnikColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnidradnik
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property idobracunColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnidobracun
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property obracunataobustavaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnobracunataobustava
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property postotakobustaveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpostotakobustave
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property iznosobustaveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniznosobustave
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property iznosuvalutiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniznosuvaluti
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property brojrataobustave1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnbrojrataobustave1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property VECOTPLACENOUKUPNIIZNOSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVECOTPLACENOUKUPNIIZNOS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property UKUPNIZNOSKREDITAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUKUPNIZNOSKREDITA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property DATUMUGOVORAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDATUMUGOVORA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ISPLACENOKASAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnISPLACENOKASA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property SALDOKASAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSALDOKASA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As karticeobustavaRow
            Get
                Return CType(Me.Rows(index),karticeobustavaRow)
            End Get
        End Property
        
        Public Event karticeobustavaRowChanging As karticeobustavaRowChangeEventHandler
        
        Public Event karticeobustavaRowChanged As karticeobustavaRowChangeEventHandler
        
        Public Event karticeobustavaRowDeleting As karticeobustavaRowChangeEventHandler
        
        Public Event karticeobustavaRowDeleted As karticeobustavaRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddkarticeobustavaRow(ByVal row As karticeobustavaRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddkarticeobustavaRow( _
                    ByVal idobustava As Integer,  _
                    ByVal nazivobustava As String,  _
                    ByVal nazivvaluta As String,  _
                    ByVal idvaluta As Integer,  _
                    ByVal brojrataobustave As Integer,  _
                    ByVal tecaj As Decimal,  _
                    ByVal ime As String,  _
                    ByVal prezime As String,  _
                    ByVal idradnik As Integer,  _
                    ByVal idobracun As String,  _
                    ByVal obracunataobustava As Decimal,  _
                    ByVal postotakobustave As Decimal,  _
                    ByVal iznosobustave As Decimal,  _
                    ByVal iznosuvaluti As Decimal,  _
                    ByVal brojrataobustave1 As Decimal,  _
                    ByVal VECOTPLACENOUKUPNIIZNOS As Decimal,  _
                    ByVal UKUPNIZNOSKREDITA As Decimal,  _
                    ByVal DATUMUGOVORA As Date,  _
                    ByVal ISPLACENOKASA As Decimal,  _
                    ByVal SALDOKASA As Decimal) As karticeobustavaRow
            Dim rowkarticeobustavaRow As karticeobustavaRow = CType(Me.NewRow,karticeobustavaRow)
            Dim columnValuesArray() As Object = New Object() {idobustava, nazivobustava, nazivvaluta, idvaluta, brojrataobustave, tecaj, ime, prezime, idradnik, idobracun, obracunataobustava, postotakobustave, iznosobustave, iznosuvaluti, brojrataobustave1, VECOTPLACENOUKUPNIIZNOS, UKUPNIZNOSKREDITA, DATUMUGOVORA, ISPLACENOKASA, SALDOKASA}
            rowkarticeobustavaRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowkarticeobustavaRow)
            Return rowkarticeobustavaRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As karticeobustavaDataTable = CType(MyBase.Clone,karticeobustavaDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New karticeobustavaDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnidobustava = MyBase.Columns("idobustava")
            Me.columnnazivobustava = MyBase.Columns("nazivobustava")
            Me.columnnazivvaluta = MyBase.Columns("nazivvaluta")
            Me.columnidvaluta = MyBase.Columns("idvaluta")
            Me.columnbrojrataobustave = MyBase.Columns("brojrataobustave")
            Me.columntecaj = MyBase.Columns("tecaj")
            Me.columnime = MyBase.Columns("ime")
            Me.columnprezime = MyBase.Columns("prezime")
            Me.columnidradnik = MyBase.Columns("idradnik")
            Me.columnidobracun = MyBase.Columns("idobracun")
            Me.columnobracunataobustava = MyBase.Columns("obracunataobustava")
            Me.columnpostotakobustave = MyBase.Columns("postotakobustave")
            Me.columniznosobustave = MyBase.Columns("iznosobustave")
            Me.columniznosuvaluti = MyBase.Columns("iznosuvaluti")
            Me.columnbrojrataobustave1 = MyBase.Columns("brojrataobustave1")
            Me.columnVECOTPLACENOUKUPNIIZNOS = MyBase.Columns("VECOTPLACENOUKUPNIIZNOS")
            Me.columnUKUPNIZNOSKREDITA = MyBase.Columns("UKUPNIZNOSKREDITA")
            Me.columnDATUMUGOVORA = MyBase.Columns("DATUMUGOVORA")
            Me.columnISPLACENOKASA = MyBase.Columns("ISPLACENOKASA")
            Me.columnSALDOKASA = MyBase.Columns("SALDOKASA")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnidobustava = New Global.System.Data.DataColumn("idobustava", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidobustava)
            Me.columnnazivobustava = New Global.System.Data.DataColumn("nazivobustava", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnazivobustava)
            Me.columnnazivvaluta = New Global.System.Data.DataColumn("nazivvaluta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnazivvaluta)
            Me.columnidvaluta = New Global.System.Data.DataColumn("idvaluta", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidvaluta)
            Me.columnbrojrataobustave = New Global.System.Data.DataColumn("brojrataobustave", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbrojrataobustave)
            Me.columntecaj = New Global.System.Data.DataColumn("tecaj", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntecaj)
            Me.columnime = New Global.System.Data.DataColumn("ime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnime)
            Me.columnprezime = New Global.System.Data.DataColumn("prezime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprezime)
            Me.columnidradnik = New Global.System.Data.DataColumn("idradnik", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidradnik)
            Me.columnidobracun = New Global.System.Data.DataColumn("idobracun", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidobracun)
            Me.columnobracunataobustava = New Global.System.Data.DataColumn("obracunataobustava", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnobracunataobustava)
            Me.columnpostotakobustave = New Global.System.Data.DataColumn("postotakobustave", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpostotakobustave)
            Me.columniznosobustave = New Global.System.Data.DataColumn("iznosobustave", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniznosobustave)
            Me.columniznosuvaluti = New Global.System.Data.DataColumn("iznosuvaluti", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniznosuvaluti)
            Me.columnbrojrataobustave1 = New Global.System.Data.DataColumn("brojrataobustave1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbrojrataobustave1)
            Me.columnVECOTPLACENOUKUPNIIZNOS = New Global.System.Data.DataColumn("VECOTPLACENOUKUPNIIZNOS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVECOTPLACENOUKUPNIIZNOS)
            Me.columnUKUPNIZNOSKREDITA = New Global.System.Data.DataColumn("UKUPNIZNOSKREDITA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUKUPNIZNOSKREDITA)
            Me.columnDATUMUGOVORA = New Global.System.Data.DataColumn("DATUMUGOVORA", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATUMUGOVORA)
            Me.columnISPLACENOKASA = New Global.System.Data.DataColumn("ISPLACENOKASA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISPLACENOKASA)
            Me.columnSALDOKASA = New Global.System.Data.DataColumn("SALDOKASA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSALDOKASA)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewkarticeobustavaRow() As karticeobustavaRow
            Return CType(Me.NewRow,karticeobustavaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New karticeobustavaRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(karticeobustavaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.karticeobustavaRowChangedEvent) Is Nothing) Then
                RaiseEvent karticeobustavaRowChanged(Me, New karticeobustavaRowChangeEvent(CType(e.Row,karticeobustavaRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.karticeobustavaRowChangingEvent) Is Nothing) Then
                RaiseEvent karticeobustavaRowChanging(Me, New karticeobustavaRowChangeEvent(CType(e.Row,karticeobustavaRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.karticeobustavaRowDeletedEvent) Is Nothing) Then
                RaiseEvent karticeobustavaRowDeleted(Me, New karticeobustavaRowChangeEvent(CType(e.Row,karticeobustavaRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.karticeobustavaRowDeletingEvent) Is Nothing) Then
                RaiseEvent karticeobustavaRowDeleting(Me, New karticeobustavaRowChangeEvent(CType(e.Row,karticeobustavaRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemovekarticeobustavaRow(ByVal row As karticeobustavaRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsKarticeObustava = New dsKarticeObustava()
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
            attribute2.FixedValue = "karticeobustavaDataTable"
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class karticeobustavaRow
        Inherits Global.System.Data.DataRow
        
        Private tablekarticeobustava As karticeobustavaDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablekarticeobustava = CType(Me.Table,karticeobustavaDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property idobustava() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablekarticeobustava.idobustavaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'idobustava' in table 'karticeobustava' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekarticeobustava.idobustavaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property nazivobustava() As String
            Get
                Try 
                    Return CType(Me(Me.tablekarticeobustava.nazivobustavaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nazivobustava' in table 'karticeobustava' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekarticeobustava.nazivobustavaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property nazivvaluta() As String
            Get
                Try 
                    Return CType(Me(Me.tablekarticeobustava.nazivvalutaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nazivvaluta' in table 'karticeobustava' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekarticeobustava.nazivvalutaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property idvaluta() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablekarticeobustava.idvalutaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'idvaluta' in table 'karticeobustava' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekarticeobustava.idvalutaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property brojrataobustave() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablekarticeobustava.brojrataobustaveColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'brojrataobustave' in table 'karticeobustava' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekarticeobustava.brojrataobustaveColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property tecaj() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablekarticeobustava.tecajColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tecaj' in table 'karticeobustava' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekarticeobustava.tecajColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ime() As String
            Get
                Try 
                    Return CType(Me(Me.tablekarticeobustava.imeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ime' in table 'karticeobustava' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekarticeobustava.imeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property prezime() As String
            Get
                Try 
                    Return CType(Me(Me.tablekarticeobustava.prezimeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'prezime' in table 'karticeobustava' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekarticeobustava.prezimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property idradnik() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablekarticeobustava.idradnikColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'idradnik' in table 'karticeobustava' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekarticeobustava.idradnikColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property idobracun() As String
            Get
                Try 
                    Return CType(Me(Me.tablekarticeobustava.idobracunColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'idobracun' in table 'karticeobustava' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekarticeobustava.idobracunColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property obracunataobustava() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablekarticeobustava.obracunataobustavaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'obracunataobustava' in table 'karticeobustava' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekarticeobustava.obracunataobustavaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property postotakobustave() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablekarticeobustava.postotakobustaveColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'postotakobustave' in table 'karticeobustava' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekarticeobustava.postotakobustaveColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property iznosobustave() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablekarticeobustava.iznosobustaveColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'iznosobustave' in table 'karticeobustava' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekarticeobustava.iznosobustaveColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property iznosuvaluti() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablekarticeobustava.iznosuvalutiColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'iznosuvaluti' in table 'karticeobustava' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekarticeobustava.iznosuvalutiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property brojrataobustave1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablekarticeobustava.brojrataobustave1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'brojrataobustave1' in table 'karticeobustava' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekarticeobustava.brojrataobustave1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property VECOTPLACENOUKUPNIIZNOS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablekarticeobustava.VECOTPLACENOUKUPNIIZNOSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VECOTPLACENOUKUPNIIZNOS' in table 'karticeobustava' is" & _
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekarticeobustava.VECOTPLACENOUKUPNIIZNOSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property UKUPNIZNOSKREDITA() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablekarticeobustava.UKUPNIZNOSKREDITAColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UKUPNIZNOSKREDITA' in table 'karticeobustava' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekarticeobustava.UKUPNIZNOSKREDITAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property DATUMUGOVORA() As Date
            Get
                Try 
                    Return CType(Me(Me.tablekarticeobustava.DATUMUGOVORAColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DATUMUGOVORA' in table 'karticeobustava' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekarticeobustava.DATUMUGOVORAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ISPLACENOKASA() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablekarticeobustava.ISPLACENOKASAColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ISPLACENOKASA' in table 'karticeobustava' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekarticeobustava.ISPLACENOKASAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property SALDOKASA() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablekarticeobustava.SALDOKASAColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SALDOKASA' in table 'karticeobustava' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekarticeobustava.SALDOKASAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsidobustavaNull() As Boolean
            Return Me.IsNull(Me.tablekarticeobustava.idobustavaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetidobustavaNull()
            Me(Me.tablekarticeobustava.idobustavaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsnazivobustavaNull() As Boolean
            Return Me.IsNull(Me.tablekarticeobustava.nazivobustavaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetnazivobustavaNull()
            Me(Me.tablekarticeobustava.nazivobustavaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsnazivvalutaNull() As Boolean
            Return Me.IsNull(Me.tablekarticeobustava.nazivvalutaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetnazivvalutaNull()
            Me(Me.tablekarticeobustava.nazivvalutaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsidvalutaNull() As Boolean
            Return Me.IsNull(Me.tablekarticeobustava.idvalutaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetidvalutaNull()
            Me(Me.tablekarticeobustava.idvalutaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsbrojrataobustaveNull() As Boolean
            Return Me.IsNull(Me.tablekarticeobustava.brojrataobustaveColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetbrojrataobustaveNull()
            Me(Me.tablekarticeobustava.brojrataobustaveColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IstecajNull() As Boolean
            Return Me.IsNull(Me.tablekarticeobustava.tecajColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SettecajNull()
            Me(Me.tablekarticeobustava.tecajColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsimeNull() As Boolean
            Return Me.IsNull(Me.tablekarticeobustava.imeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetimeNull()
            Me(Me.tablekarticeobustava.imeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsprezimeNull() As Boolean
            Return Me.IsNull(Me.tablekarticeobustava.prezimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetprezimeNull()
            Me(Me.tablekarticeobustava.prezimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsidradnikNull() As Boolean
            Return Me.IsNull(Me.tablekarticeobustava.idradnikColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetidradnikNull()
            Me(Me.tablekarticeobustava.idradnikColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsidobracunNull() As Boolean
            Return Me.IsNull(Me.tablekarticeobustava.idobracunColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetidobracunNull()
            Me(Me.tablekarticeobustava.idobracunColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsobracunataobustavaNull() As Boolean
            Return Me.IsNull(Me.tablekarticeobustava.obracunataobustavaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetobracunataobustavaNull()
            Me(Me.tablekarticeobustava.obracunataobustavaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IspostotakobustaveNull() As Boolean
            Return Me.IsNull(Me.tablekarticeobustava.postotakobustaveColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetpostotakobustaveNull()
            Me(Me.tablekarticeobustava.postotakobustaveColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsiznosobustaveNull() As Boolean
            Return Me.IsNull(Me.tablekarticeobustava.iznosobustaveColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetiznosobustaveNull()
            Me(Me.tablekarticeobustava.iznosobustaveColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsiznosuvalutiNull() As Boolean
            Return Me.IsNull(Me.tablekarticeobustava.iznosuvalutiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetiznosuvalutiNull()
            Me(Me.tablekarticeobustava.iznosuvalutiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Isbrojrataobustave1Null() As Boolean
            Return Me.IsNull(Me.tablekarticeobustava.brojrataobustave1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setbrojrataobustave1Null()
            Me(Me.tablekarticeobustava.brojrataobustave1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsVECOTPLACENOUKUPNIIZNOSNull() As Boolean
            Return Me.IsNull(Me.tablekarticeobustava.VECOTPLACENOUKUPNIIZNOSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetVECOTPLACENOUKUPNIIZNOSNull()
            Me(Me.tablekarticeobustava.VECOTPLACENOUKUPNIIZNOSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsUKUPNIZNOSKREDITANull() As Boolean
            Return Me.IsNull(Me.tablekarticeobustava.UKUPNIZNOSKREDITAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetUKUPNIZNOSKREDITANull()
            Me(Me.tablekarticeobustava.UKUPNIZNOSKREDITAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDATUMUGOVORANull() As Boolean
            Return Me.IsNull(Me.tablekarticeobustava.DATUMUGOVORAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDATUMUGOVORANull()
            Me(Me.tablekarticeobustava.DATUMUGOVORAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsISPLACENOKASANull() As Boolean
            Return Me.IsNull(Me.tablekarticeobustava.ISPLACENOKASAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetISPLACENOKASANull()
            Me(Me.tablekarticeobustava.ISPLACENOKASAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsSALDOKASANull() As Boolean
            Return Me.IsNull(Me.tablekarticeobustava.SALDOKASAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetSALDOKASANull()
            Me(Me.tablekarticeobustava.SALDOKASAColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class karticeobustavaRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As karticeobustavaRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As karticeobustavaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As karticeobustavaRow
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
