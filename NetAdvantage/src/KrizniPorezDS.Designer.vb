Option Strict Off
Option Explicit On


'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("KrizniPorezDS"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class KrizniPorezDS
    Inherits Global.System.Data.DataSet
    
    Private tableKrizniPorez As KrizniPorezDataTable
    
    Private tableKrizniPorezStavke As KrizniPorezStavkeDataTable
    
    Private tableKrizniPorezStatus As KrizniPorezStatusDataTable
    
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
            If (Not (ds.Tables("KrizniPorez")) Is Nothing) Then
                MyBase.Tables.Add(New KrizniPorezDataTable(ds.Tables("KrizniPorez")))
            End If
            If (Not (ds.Tables("KrizniPorezStavke")) Is Nothing) Then
                MyBase.Tables.Add(New KrizniPorezStavkeDataTable(ds.Tables("KrizniPorezStavke")))
            End If
            If (Not (ds.Tables("KrizniPorezStatus")) Is Nothing) Then
                MyBase.Tables.Add(New KrizniPorezStatusDataTable(ds.Tables("KrizniPorezStatus")))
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
    Public ReadOnly Property KrizniPorez() As KrizniPorezDataTable
        Get
            Return Me.tableKrizniPorez
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property KrizniPorezStavke() As KrizniPorezStavkeDataTable
        Get
            Return Me.tableKrizniPorezStavke
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property KrizniPorezStatus() As KrizniPorezStatusDataTable
        Get
            Return Me.tableKrizniPorezStatus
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
        Dim cln As KrizniPorezDS = CType(MyBase.Clone,KrizniPorezDS)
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
            If (Not (ds.Tables("KrizniPorez")) Is Nothing) Then
                MyBase.Tables.Add(New KrizniPorezDataTable(ds.Tables("KrizniPorez")))
            End If
            If (Not (ds.Tables("KrizniPorezStavke")) Is Nothing) Then
                MyBase.Tables.Add(New KrizniPorezStavkeDataTable(ds.Tables("KrizniPorezStavke")))
            End If
            If (Not (ds.Tables("KrizniPorezStatus")) Is Nothing) Then
                MyBase.Tables.Add(New KrizniPorezStatusDataTable(ds.Tables("KrizniPorezStatus")))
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
        Me.tableKrizniPorez = CType(MyBase.Tables("KrizniPorez"),KrizniPorezDataTable)
        If (initTable = true) Then
            If (Not (Me.tableKrizniPorez) Is Nothing) Then
                Me.tableKrizniPorez.InitVars
            End If
        End If
        Me.tableKrizniPorezStavke = CType(MyBase.Tables("KrizniPorezStavke"),KrizniPorezStavkeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableKrizniPorezStavke) Is Nothing) Then
                Me.tableKrizniPorezStavke.InitVars
            End If
        End If
        Me.tableKrizniPorezStatus = CType(MyBase.Tables("KrizniPorezStatus"),KrizniPorezStatusDataTable)
        If (initTable = true) Then
            If (Not (Me.tableKrizniPorezStatus) Is Nothing) Then
                Me.tableKrizniPorezStatus.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "KrizniPorezDS"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/KrizniPorezDS.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableKrizniPorez = New KrizniPorezDataTable()
        MyBase.Tables.Add(Me.tableKrizniPorez)
        Me.tableKrizniPorezStavke = New KrizniPorezStavkeDataTable()
        MyBase.Tables.Add(Me.tableKrizniPorezStavke)
        Me.tableKrizniPorezStatus = New KrizniPorezStatusDataTable()
        MyBase.Tables.Add(Me.tableKrizniPorezStatus)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeKrizniPorez() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeKrizniPorezStavke() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeKrizniPorezStatus() As Boolean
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
        Dim ds As KrizniPorezDS = New KrizniPorezDS()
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
    
    Public Delegate Sub KrizniPorezRowChangeEventHandler(ByVal sender As Object, ByVal e As KrizniPorezRowChangeEvent)
    
    Public Delegate Sub KrizniPorezStatusRowChangeEventHandler(ByVal sender As Object, ByVal e As KrizniPorezStatusRowChangeEvent)
    
    Public Delegate Sub KrizniPorezStavkeRowChangeEventHandler(ByVal sender As Object, ByVal e As KrizniPorezStavkeRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class KrizniPorezDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnKrizniPorezID As Global.System.Data.DataColumn
        
        Private columnKrizniPorezStopa As Global.System.Data.DataColumn
        
        Private columnKrizniPorezIznos As Global.System.Data.DataColumn
        
        Private columnKrizniPorezNaRazliku As Global.System.Data.DataColumn
        
        Private columnKrizniPorezModelOdobrenja As Global.System.Data.DataColumn
        
        Private columnKrizniPorezPozivOdobrenja As Global.System.Data.DataColumn
        
        Private columnKrizniPorezModelZaduzenja As Global.System.Data.DataColumn
        
        Private columnKrizniPorezPozivZaduzenja As Global.System.Data.DataColumn
        
        Private columnKrizniPorezPrimatelj1 As Global.System.Data.DataColumn
        
        Private columnKrizniPorezPrimatelj2 As Global.System.Data.DataColumn
        
        Private columnKrizniPorezPrimateljVBDI As Global.System.Data.DataColumn
        
        Private columnKrizniPorezPrimateljRacun As Global.System.Data.DataColumn
        
        Private columnKrizniPorezSifraOpisaPlacanja As Global.System.Data.DataColumn
        
        Private columnKrizniPorezOpisPlacanja As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "KrizniPorez"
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
        Public ReadOnly Property KrizniPorezIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKrizniPorezID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property KrizniPorezStopaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKrizniPorezStopa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property KrizniPorezIznosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKrizniPorezIznos
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property KrizniPorezNaRazlikuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKrizniPorezNaRazliku
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property KrizniPorezModelOdobrenjaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKrizniPorezModelOdobrenja
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property KrizniPorezPozivOdobrenjaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKrizniPorezPozivOdobrenja
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property KrizniPorezModelZaduzenjaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKrizniPorezModelZaduzenja
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property KrizniPorezPozivZaduzenjaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKrizniPorezPozivZaduzenja
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property KrizniPorezPrimatelj1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKrizniPorezPrimatelj1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property KrizniPorezPrimatelj2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKrizniPorezPrimatelj2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property KrizniPorezPrimateljVBDIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKrizniPorezPrimateljVBDI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property KrizniPorezPrimateljRacunColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKrizniPorezPrimateljRacun
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property KrizniPorezSifraOpisaPlacanjaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKrizniPorezSifraOpisaPlacanja
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property KrizniPorezOpisPlacanjaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKrizniPorezOpisPlacanja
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As KrizniPorezRow
            Get
                Return CType(Me.Rows(index),KrizniPorezRow)
            End Get
        End Property
        
        Public Event KrizniPorezRowChanging As KrizniPorezRowChangeEventHandler
        
        Public Event KrizniPorezRowChanged As KrizniPorezRowChangeEventHandler
        
        Public Event KrizniPorezRowDeleting As KrizniPorezRowChangeEventHandler
        
        Public Event KrizniPorezRowDeleted As KrizniPorezRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddKrizniPorezRow(ByVal row As KrizniPorezRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddKrizniPorezRow( _
                    ByVal KrizniPorezID As Integer,  _
                    ByVal KrizniPorezStopa As Decimal,  _
                    ByVal KrizniPorezIznos As Decimal,  _
                    ByVal KrizniPorezNaRazliku As Boolean,  _
                    ByVal KrizniPorezModelOdobrenja As Integer,  _
                    ByVal KrizniPorezPozivOdobrenja As String,  _
                    ByVal KrizniPorezModelZaduzenja As Integer,  _
                    ByVal KrizniPorezPozivZaduzenja As String,  _
                    ByVal KrizniPorezPrimatelj1 As String,  _
                    ByVal KrizniPorezPrimatelj2 As String,  _
                    ByVal KrizniPorezPrimateljVBDI As String,  _
                    ByVal KrizniPorezPrimateljRacun As String,  _
                    ByVal KrizniPorezSifraOpisaPlacanja As Integer,  _
                    ByVal KrizniPorezOpisPlacanja As String) As KrizniPorezRow
            Dim rowKrizniPorezRow As KrizniPorezRow = CType(Me.NewRow,KrizniPorezRow)
            Dim columnValuesArray() As Object = New Object() {KrizniPorezID, KrizniPorezStopa, KrizniPorezIznos, KrizniPorezNaRazliku, KrizniPorezModelOdobrenja, KrizniPorezPozivOdobrenja, KrizniPorezModelZaduzenja, KrizniPorezPozivZaduzenja, KrizniPorezPrimatelj1, KrizniPorezPrimatelj2, KrizniPorezPrimateljVBDI, KrizniPorezPrimateljRacun, KrizniPorezSifraOpisaPlacanja, KrizniPorezOpisPlacanja}
            rowKrizniPorezRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowKrizniPorezRow)
            Return rowKrizniPorezRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByKrizniPorezID(ByVal KrizniPorezID As Integer) As KrizniPorezRow
            Return CType(Me.Rows.Find(New Object() {KrizniPorezID}),KrizniPorezRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As KrizniPorezDataTable = CType(MyBase.Clone,KrizniPorezDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New KrizniPorezDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnKrizniPorezID = MyBase.Columns("KrizniPorezID")
            Me.columnKrizniPorezStopa = MyBase.Columns("KrizniPorezStopa")
            Me.columnKrizniPorezIznos = MyBase.Columns("KrizniPorezIznos")
            Me.columnKrizniPorezNaRazliku = MyBase.Columns("KrizniPorezNaRazliku")
            Me.columnKrizniPorezModelOdobrenja = MyBase.Columns("KrizniPorezModelOdobrenja")
            Me.columnKrizniPorezPozivOdobrenja = MyBase.Columns("KrizniPorezPozivOdobrenja")
            Me.columnKrizniPorezModelZaduzenja = MyBase.Columns("KrizniPorezModelZaduzenja")
            Me.columnKrizniPorezPozivZaduzenja = MyBase.Columns("KrizniPorezPozivZaduzenja")
            Me.columnKrizniPorezPrimatelj1 = MyBase.Columns("KrizniPorezPrimatelj1")
            Me.columnKrizniPorezPrimatelj2 = MyBase.Columns("KrizniPorezPrimatelj2")
            Me.columnKrizniPorezPrimateljVBDI = MyBase.Columns("KrizniPorezPrimateljVBDI")
            Me.columnKrizniPorezPrimateljRacun = MyBase.Columns("KrizniPorezPrimateljRacun")
            Me.columnKrizniPorezSifraOpisaPlacanja = MyBase.Columns("KrizniPorezSifraOpisaPlacanja")
            Me.columnKrizniPorezOpisPlacanja = MyBase.Columns("KrizniPorezOpisPlacanja")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnKrizniPorezID = New Global.System.Data.DataColumn("KrizniPorezID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKrizniPorezID)
            Me.columnKrizniPorezStopa = New Global.System.Data.DataColumn("KrizniPorezStopa", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKrizniPorezStopa)
            Me.columnKrizniPorezIznos = New Global.System.Data.DataColumn("KrizniPorezIznos", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKrizniPorezIznos)
            Me.columnKrizniPorezNaRazliku = New Global.System.Data.DataColumn("KrizniPorezNaRazliku", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKrizniPorezNaRazliku)
            Me.columnKrizniPorezModelOdobrenja = New Global.System.Data.DataColumn("KrizniPorezModelOdobrenja", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKrizniPorezModelOdobrenja)
            Me.columnKrizniPorezPozivOdobrenja = New Global.System.Data.DataColumn("KrizniPorezPozivOdobrenja", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKrizniPorezPozivOdobrenja)
            Me.columnKrizniPorezModelZaduzenja = New Global.System.Data.DataColumn("KrizniPorezModelZaduzenja", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKrizniPorezModelZaduzenja)
            Me.columnKrizniPorezPozivZaduzenja = New Global.System.Data.DataColumn("KrizniPorezPozivZaduzenja", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKrizniPorezPozivZaduzenja)
            Me.columnKrizniPorezPrimatelj1 = New Global.System.Data.DataColumn("KrizniPorezPrimatelj1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKrizniPorezPrimatelj1)
            Me.columnKrizniPorezPrimatelj2 = New Global.System.Data.DataColumn("KrizniPorezPrimatelj2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKrizniPorezPrimatelj2)
            Me.columnKrizniPorezPrimateljVBDI = New Global.System.Data.DataColumn("KrizniPorezPrimateljVBDI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKrizniPorezPrimateljVBDI)
            Me.columnKrizniPorezPrimateljRacun = New Global.System.Data.DataColumn("KrizniPorezPrimateljRacun", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKrizniPorezPrimateljRacun)
            Me.columnKrizniPorezSifraOpisaPlacanja = New Global.System.Data.DataColumn("KrizniPorezSifraOpisaPlacanja", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKrizniPorezSifraOpisaPlacanja)
            Me.columnKrizniPorezOpisPlacanja = New Global.System.Data.DataColumn("KrizniPorezOpisPlacanja", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKrizniPorezOpisPlacanja)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("KrizniPorezDSKey1", New Global.System.Data.DataColumn() {Me.columnKrizniPorezID}, true))
            Me.columnKrizniPorezID.AllowDBNull = false
            Me.columnKrizniPorezID.Unique = true
            Me.columnKrizniPorezStopa.AllowDBNull = false
            Me.columnKrizniPorezIznos.AllowDBNull = false
            Me.columnKrizniPorezNaRazliku.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewKrizniPorezRow() As KrizniPorezRow
            Return CType(Me.NewRow,KrizniPorezRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New KrizniPorezRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(KrizniPorezRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.KrizniPorezRowChangedEvent) Is Nothing) Then
                RaiseEvent KrizniPorezRowChanged(Me, New KrizniPorezRowChangeEvent(CType(e.Row,KrizniPorezRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.KrizniPorezRowChangingEvent) Is Nothing) Then
                RaiseEvent KrizniPorezRowChanging(Me, New KrizniPorezRowChangeEvent(CType(e.Row,KrizniPorezRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.KrizniPorezRowDeletedEvent) Is Nothing) Then
                RaiseEvent KrizniPorezRowDeleted(Me, New KrizniPorezRowChangeEvent(CType(e.Row,KrizniPorezRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.KrizniPorezRowDeletingEvent) Is Nothing) Then
                RaiseEvent KrizniPorezRowDeleting(Me, New KrizniPorezRowChangeEvent(CType(e.Row,KrizniPorezRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveKrizniPorezRow(ByVal row As KrizniPorezRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As KrizniPorezDS = New KrizniPorezDS()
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
            attribute2.FixedValue = "KrizniPorezDataTable"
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
    Partial Public Class KrizniPorezStavkeDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnKrizniPorezStavkaID As Global.System.Data.DataColumn
        
        Private columnKrizniPorezID As Global.System.Data.DataColumn
        
        Private columnRadnikID As Global.System.Data.DataColumn
        
        Private columnObracunID As Global.System.Data.DataColumn
        
        Private columnDatumIsplate As Global.System.Data.DataColumn
        
        Private columnKrizniPorezStavkaNeto As Global.System.Data.DataColumn
        
        Private columnKrizniPorezStavkaIznos As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "KrizniPorezStavke"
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
        Public ReadOnly Property KrizniPorezStavkaIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKrizniPorezStavkaID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property KrizniPorezIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKrizniPorezID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RadnikIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRadnikID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ObracunIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnObracunID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DatumIsplateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDatumIsplate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property KrizniPorezStavkaNetoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKrizniPorezStavkaNeto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property KrizniPorezStavkaIznosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKrizniPorezStavkaIznos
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As KrizniPorezStavkeRow
            Get
                Return CType(Me.Rows(index),KrizniPorezStavkeRow)
            End Get
        End Property
        
        Public Event KrizniPorezStavkeRowChanging As KrizniPorezStavkeRowChangeEventHandler
        
        Public Event KrizniPorezStavkeRowChanged As KrizniPorezStavkeRowChangeEventHandler
        
        Public Event KrizniPorezStavkeRowDeleting As KrizniPorezStavkeRowChangeEventHandler
        
        Public Event KrizniPorezStavkeRowDeleted As KrizniPorezStavkeRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddKrizniPorezStavkeRow(ByVal row As KrizniPorezStavkeRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddKrizniPorezStavkeRow( _
                    ByVal KrizniPorezID As Integer,  _
                    ByVal RadnikID As Integer,  _
                    ByVal ObracunID As String,  _
                    ByVal DatumIsplate As Date,  _
                    ByVal KrizniPorezStavkaNeto As Decimal,  _
                    ByVal KrizniPorezStavkaIznos As Decimal) As KrizniPorezStavkeRow
            Dim rowKrizniPorezStavkeRow As KrizniPorezStavkeRow = CType(Me.NewRow,KrizniPorezStavkeRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, KrizniPorezID, RadnikID, ObracunID, DatumIsplate, KrizniPorezStavkaNeto, KrizniPorezStavkaIznos}
            rowKrizniPorezStavkeRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowKrizniPorezStavkeRow)
            Return rowKrizniPorezStavkeRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByKrizniPorezStavkaID(ByVal KrizniPorezStavkaID As Integer) As KrizniPorezStavkeRow
            Return CType(Me.Rows.Find(New Object() {KrizniPorezStavkaID}),KrizniPorezStavkeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As KrizniPorezStavkeDataTable = CType(MyBase.Clone,KrizniPorezStavkeDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New KrizniPorezStavkeDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnKrizniPorezStavkaID = MyBase.Columns("KrizniPorezStavkaID")
            Me.columnKrizniPorezID = MyBase.Columns("KrizniPorezID")
            Me.columnRadnikID = MyBase.Columns("RadnikID")
            Me.columnObracunID = MyBase.Columns("ObracunID")
            Me.columnDatumIsplate = MyBase.Columns("DatumIsplate")
            Me.columnKrizniPorezStavkaNeto = MyBase.Columns("KrizniPorezStavkaNeto")
            Me.columnKrizniPorezStavkaIznos = MyBase.Columns("KrizniPorezStavkaIznos")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnKrizniPorezStavkaID = New Global.System.Data.DataColumn("KrizniPorezStavkaID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKrizniPorezStavkaID)
            Me.columnKrizniPorezID = New Global.System.Data.DataColumn("KrizniPorezID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKrizniPorezID)
            Me.columnRadnikID = New Global.System.Data.DataColumn("RadnikID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRadnikID)
            Me.columnObracunID = New Global.System.Data.DataColumn("ObracunID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnObracunID)
            Me.columnDatumIsplate = New Global.System.Data.DataColumn("DatumIsplate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDatumIsplate)
            Me.columnKrizniPorezStavkaNeto = New Global.System.Data.DataColumn("KrizniPorezStavkaNeto", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKrizniPorezStavkaNeto)
            Me.columnKrizniPorezStavkaIznos = New Global.System.Data.DataColumn("KrizniPorezStavkaIznos", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKrizniPorezStavkaIznos)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("KrizniPorezDSKey2", New Global.System.Data.DataColumn() {Me.columnKrizniPorezStavkaID}, true))
            Me.columnKrizniPorezStavkaID.AutoIncrement = true
            Me.columnKrizniPorezStavkaID.AllowDBNull = false
            Me.columnKrizniPorezStavkaID.ReadOnly = true
            Me.columnKrizniPorezStavkaID.Unique = true
            Me.columnRadnikID.AllowDBNull = false
            Me.columnObracunID.AllowDBNull = false
            Me.columnKrizniPorezStavkaNeto.AllowDBNull = false
            Me.columnKrizniPorezStavkaIznos.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewKrizniPorezStavkeRow() As KrizniPorezStavkeRow
            Return CType(Me.NewRow,KrizniPorezStavkeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New KrizniPorezStavkeRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(KrizniPorezStavkeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.KrizniPorezStavkeRowChangedEvent) Is Nothing) Then
                RaiseEvent KrizniPorezStavkeRowChanged(Me, New KrizniPorezStavkeRowChangeEvent(CType(e.Row,KrizniPorezStavkeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.KrizniPorezStavkeRowChangingEvent) Is Nothing) Then
                RaiseEvent KrizniPorezStavkeRowChanging(Me, New KrizniPorezStavkeRowChangeEvent(CType(e.Row,KrizniPorezStavkeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.KrizniPorezStavkeRowDeletedEvent) Is Nothing) Then
                RaiseEvent KrizniPorezStavkeRowDeleted(Me, New KrizniPorezStavkeRowChangeEvent(CType(e.Row,KrizniPorezStavkeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.KrizniPorezStavkeRowDeletingEvent) Is Nothing) Then
                RaiseEvent KrizniPorezStavkeRowDeleting(Me, New KrizniPorezStavkeRowChangeEvent(CType(e.Row,KrizniPorezStavkeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveKrizniPorezStavkeRow(ByVal row As KrizniPorezStavkeRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As KrizniPorezDS = New KrizniPorezDS()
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
            attribute2.FixedValue = "KrizniPorezStavkeDataTable"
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
    Partial Public Class KrizniPorezStatusDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnKrizniPorezStatusID As Global.System.Data.DataColumn
        
        Private columnObracunID As Global.System.Data.DataColumn
        
        Private columnKrizniPorezAktivan As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "KrizniPorezStatus"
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
        Public ReadOnly Property KrizniPorezStatusIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKrizniPorezStatusID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ObracunIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnObracunID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property KrizniPorezAktivanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKrizniPorezAktivan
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As KrizniPorezStatusRow
            Get
                Return CType(Me.Rows(index),KrizniPorezStatusRow)
            End Get
        End Property
        
        Public Event KrizniPorezStatusRowChanging As KrizniPorezStatusRowChangeEventHandler
        
        Public Event KrizniPorezStatusRowChanged As KrizniPorezStatusRowChangeEventHandler
        
        Public Event KrizniPorezStatusRowDeleting As KrizniPorezStatusRowChangeEventHandler
        
        Public Event KrizniPorezStatusRowDeleted As KrizniPorezStatusRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddKrizniPorezStatusRow(ByVal row As KrizniPorezStatusRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddKrizniPorezStatusRow(ByVal ObracunID As String, ByVal KrizniPorezAktivan As Boolean) As KrizniPorezStatusRow
            Dim rowKrizniPorezStatusRow As KrizniPorezStatusRow = CType(Me.NewRow,KrizniPorezStatusRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, ObracunID, KrizniPorezAktivan}
            rowKrizniPorezStatusRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowKrizniPorezStatusRow)
            Return rowKrizniPorezStatusRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByKrizniPorezStatusID(ByVal KrizniPorezStatusID As Integer) As KrizniPorezStatusRow
            Return CType(Me.Rows.Find(New Object() {KrizniPorezStatusID}),KrizniPorezStatusRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As KrizniPorezStatusDataTable = CType(MyBase.Clone,KrizniPorezStatusDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New KrizniPorezStatusDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnKrizniPorezStatusID = MyBase.Columns("KrizniPorezStatusID")
            Me.columnObracunID = MyBase.Columns("ObracunID")
            Me.columnKrizniPorezAktivan = MyBase.Columns("KrizniPorezAktivan")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnKrizniPorezStatusID = New Global.System.Data.DataColumn("KrizniPorezStatusID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKrizniPorezStatusID)
            Me.columnObracunID = New Global.System.Data.DataColumn("ObracunID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnObracunID)
            Me.columnKrizniPorezAktivan = New Global.System.Data.DataColumn("KrizniPorezAktivan", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKrizniPorezAktivan)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("KrizniPorezDSKey3", New Global.System.Data.DataColumn() {Me.columnKrizniPorezStatusID}, true))
            Me.columnKrizniPorezStatusID.AutoIncrement = true
            Me.columnKrizniPorezStatusID.AllowDBNull = false
            Me.columnKrizniPorezStatusID.ReadOnly = true
            Me.columnKrizniPorezStatusID.Unique = true
            Me.columnObracunID.AllowDBNull = false
            Me.columnKrizniPorezAktivan.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewKrizniPorezStatusRow() As KrizniPorezStatusRow
            Return CType(Me.NewRow,KrizniPorezStatusRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New KrizniPorezStatusRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(KrizniPorezStatusRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.KrizniPorezStatusRowChangedEvent) Is Nothing) Then
                RaiseEvent KrizniPorezStatusRowChanged(Me, New KrizniPorezStatusRowChangeEvent(CType(e.Row,KrizniPorezStatusRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.KrizniPorezStatusRowChangingEvent) Is Nothing) Then
                RaiseEvent KrizniPorezStatusRowChanging(Me, New KrizniPorezStatusRowChangeEvent(CType(e.Row,KrizniPorezStatusRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.KrizniPorezStatusRowDeletedEvent) Is Nothing) Then
                RaiseEvent KrizniPorezStatusRowDeleted(Me, New KrizniPorezStatusRowChangeEvent(CType(e.Row,KrizniPorezStatusRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.KrizniPorezStatusRowDeletingEvent) Is Nothing) Then
                RaiseEvent KrizniPorezStatusRowDeleting(Me, New KrizniPorezStatusRowChangeEvent(CType(e.Row,KrizniPorezStatusRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveKrizniPorezStatusRow(ByVal row As KrizniPorezStatusRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As KrizniPorezDS = New KrizniPorezDS()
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
            attribute2.FixedValue = "KrizniPorezStatusDataTable"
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
    Partial Public Class KrizniPorezRow
        Inherits Global.System.Data.DataRow
        
        Private tableKrizniPorez As KrizniPorezDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableKrizniPorez = CType(Me.Table,KrizniPorezDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property KrizniPorezID() As Integer
            Get
                Return CType(Me(Me.tableKrizniPorez.KrizniPorezIDColumn),Integer)
            End Get
            Set
                Me(Me.tableKrizniPorez.KrizniPorezIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property KrizniPorezStopa() As Decimal
            Get
                Return CType(Me(Me.tableKrizniPorez.KrizniPorezStopaColumn),Decimal)
            End Get
            Set
                Me(Me.tableKrizniPorez.KrizniPorezStopaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property KrizniPorezIznos() As Decimal
            Get
                Return CType(Me(Me.tableKrizniPorez.KrizniPorezIznosColumn),Decimal)
            End Get
            Set
                Me(Me.tableKrizniPorez.KrizniPorezIznosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property KrizniPorezNaRazliku() As Boolean
            Get
                Return CType(Me(Me.tableKrizniPorez.KrizniPorezNaRazlikuColumn),Boolean)
            End Get
            Set
                Me(Me.tableKrizniPorez.KrizniPorezNaRazlikuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property KrizniPorezModelOdobrenja() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableKrizniPorez.KrizniPorezModelOdobrenjaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KrizniPorezModelOdobrenja' in table 'KrizniPorez' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableKrizniPorez.KrizniPorezModelOdobrenjaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property KrizniPorezPozivOdobrenja() As String
            Get
                Try 
                    Return CType(Me(Me.tableKrizniPorez.KrizniPorezPozivOdobrenjaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KrizniPorezPozivOdobrenja' in table 'KrizniPorez' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKrizniPorez.KrizniPorezPozivOdobrenjaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property KrizniPorezModelZaduzenja() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableKrizniPorez.KrizniPorezModelZaduzenjaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KrizniPorezModelZaduzenja' in table 'KrizniPorez' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKrizniPorez.KrizniPorezModelZaduzenjaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property KrizniPorezPozivZaduzenja() As String
            Get
                Try 
                    Return CType(Me(Me.tableKrizniPorez.KrizniPorezPozivZaduzenjaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KrizniPorezPozivZaduzenja' in table 'KrizniPorez' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableKrizniPorez.KrizniPorezPozivZaduzenjaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property KrizniPorezPrimatelj1() As String
            Get
                Try 
                    Return CType(Me(Me.tableKrizniPorez.KrizniPorezPrimatelj1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KrizniPorezPrimatelj1' in table 'KrizniPorez' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKrizniPorez.KrizniPorezPrimatelj1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property KrizniPorezPrimatelj2() As String
            Get
                Try 
                    Return CType(Me(Me.tableKrizniPorez.KrizniPorezPrimatelj2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KrizniPorezPrimatelj2' in table 'KrizniPorez' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKrizniPorez.KrizniPorezPrimatelj2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property KrizniPorezPrimateljVBDI() As String
            Get
                Try 
                    Return CType(Me(Me.tableKrizniPorez.KrizniPorezPrimateljVBDIColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KrizniPorezPrimateljVBDI' in table 'KrizniPorez' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableKrizniPorez.KrizniPorezPrimateljVBDIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property KrizniPorezPrimateljRacun() As String
            Get
                Try 
                    Return CType(Me(Me.tableKrizniPorez.KrizniPorezPrimateljRacunColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KrizniPorezPrimateljRacun' in table 'KrizniPorez' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableKrizniPorez.KrizniPorezPrimateljRacunColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property KrizniPorezSifraOpisaPlacanja() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableKrizniPorez.KrizniPorezSifraOpisaPlacanjaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KrizniPorezSifraOpisaPlacanja' in table 'KrizniPorez' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKrizniPorez.KrizniPorezSifraOpisaPlacanjaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property KrizniPorezOpisPlacanja() As String
            Get
                Try 
                    Return CType(Me(Me.tableKrizniPorez.KrizniPorezOpisPlacanjaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KrizniPorezOpisPlacanja' in table 'KrizniPorez' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableKrizniPorez.KrizniPorezOpisPlacanjaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsKrizniPorezModelOdobrenjaNull() As Boolean
            Return Me.IsNull(Me.tableKrizniPorez.KrizniPorezModelOdobrenjaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetKrizniPorezModelOdobrenjaNull()
            Me(Me.tableKrizniPorez.KrizniPorezModelOdobrenjaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsKrizniPorezPozivOdobrenjaNull() As Boolean
            Return Me.IsNull(Me.tableKrizniPorez.KrizniPorezPozivOdobrenjaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetKrizniPorezPozivOdobrenjaNull()
            Me(Me.tableKrizniPorez.KrizniPorezPozivOdobrenjaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsKrizniPorezModelZaduzenjaNull() As Boolean
            Return Me.IsNull(Me.tableKrizniPorez.KrizniPorezModelZaduzenjaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetKrizniPorezModelZaduzenjaNull()
            Me(Me.tableKrizniPorez.KrizniPorezModelZaduzenjaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsKrizniPorezPozivZaduzenjaNull() As Boolean
            Return Me.IsNull(Me.tableKrizniPorez.KrizniPorezPozivZaduzenjaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetKrizniPorezPozivZaduzenjaNull()
            Me(Me.tableKrizniPorez.KrizniPorezPozivZaduzenjaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsKrizniPorezPrimatelj1Null() As Boolean
            Return Me.IsNull(Me.tableKrizniPorez.KrizniPorezPrimatelj1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetKrizniPorezPrimatelj1Null()
            Me(Me.tableKrizniPorez.KrizniPorezPrimatelj1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsKrizniPorezPrimatelj2Null() As Boolean
            Return Me.IsNull(Me.tableKrizniPorez.KrizniPorezPrimatelj2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetKrizniPorezPrimatelj2Null()
            Me(Me.tableKrizniPorez.KrizniPorezPrimatelj2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsKrizniPorezPrimateljVBDINull() As Boolean
            Return Me.IsNull(Me.tableKrizniPorez.KrizniPorezPrimateljVBDIColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetKrizniPorezPrimateljVBDINull()
            Me(Me.tableKrizniPorez.KrizniPorezPrimateljVBDIColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsKrizniPorezPrimateljRacunNull() As Boolean
            Return Me.IsNull(Me.tableKrizniPorez.KrizniPorezPrimateljRacunColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetKrizniPorezPrimateljRacunNull()
            Me(Me.tableKrizniPorez.KrizniPorezPrimateljRacunColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsKrizniPorezSifraOpisaPlacanjaNull() As Boolean
            Return Me.IsNull(Me.tableKrizniPorez.KrizniPorezSifraOpisaPlacanjaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetKrizniPorezSifraOpisaPlacanjaNull()
            Me(Me.tableKrizniPorez.KrizniPorezSifraOpisaPlacanjaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsKrizniPorezOpisPlacanjaNull() As Boolean
            Return Me.IsNull(Me.tableKrizniPorez.KrizniPorezOpisPlacanjaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetKrizniPorezOpisPlacanjaNull()
            Me(Me.tableKrizniPorez.KrizniPorezOpisPlacanjaColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class KrizniPorezStavkeRow
        Inherits Global.System.Data.DataRow
        
        Private tableKrizniPorezStavke As KrizniPorezStavkeDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableKrizniPorezStavke = CType(Me.Table,KrizniPorezStavkeDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property KrizniPorezStavkaID() As Integer
            Get
                Return CType(Me(Me.tableKrizniPorezStavke.KrizniPorezStavkaIDColumn),Integer)
            End Get
            Set
                Me(Me.tableKrizniPorezStavke.KrizniPorezStavkaIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property KrizniPorezID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableKrizniPorezStavke.KrizniPorezIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KrizniPorezID' in table 'KrizniPorezStavke' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKrizniPorezStavke.KrizniPorezIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RadnikID() As Integer
            Get
                Return CType(Me(Me.tableKrizniPorezStavke.RadnikIDColumn),Integer)
            End Get
            Set
                Me(Me.tableKrizniPorezStavke.RadnikIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ObracunID() As String
            Get
                Return CType(Me(Me.tableKrizniPorezStavke.ObracunIDColumn),String)
            End Get
            Set
                Me(Me.tableKrizniPorezStavke.ObracunIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DatumIsplate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableKrizniPorezStavke.DatumIsplateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DatumIsplate' in table 'KrizniPorezStavke' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKrizniPorezStavke.DatumIsplateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property KrizniPorezStavkaNeto() As Decimal
            Get
                Return CType(Me(Me.tableKrizniPorezStavke.KrizniPorezStavkaNetoColumn),Decimal)
            End Get
            Set
                Me(Me.tableKrizniPorezStavke.KrizniPorezStavkaNetoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property KrizniPorezStavkaIznos() As Decimal
            Get
                Return CType(Me(Me.tableKrizniPorezStavke.KrizniPorezStavkaIznosColumn),Decimal)
            End Get
            Set
                Me(Me.tableKrizniPorezStavke.KrizniPorezStavkaIznosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsKrizniPorezIDNull() As Boolean
            Return Me.IsNull(Me.tableKrizniPorezStavke.KrizniPorezIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetKrizniPorezIDNull()
            Me(Me.tableKrizniPorezStavke.KrizniPorezIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDatumIsplateNull() As Boolean
            Return Me.IsNull(Me.tableKrizniPorezStavke.DatumIsplateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDatumIsplateNull()
            Me(Me.tableKrizniPorezStavke.DatumIsplateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class KrizniPorezStatusRow
        Inherits Global.System.Data.DataRow
        
        Private tableKrizniPorezStatus As KrizniPorezStatusDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableKrizniPorezStatus = CType(Me.Table,KrizniPorezStatusDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property KrizniPorezStatusID() As Integer
            Get
                Return CType(Me(Me.tableKrizniPorezStatus.KrizniPorezStatusIDColumn),Integer)
            End Get
            Set
                Me(Me.tableKrizniPorezStatus.KrizniPorezStatusIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ObracunID() As String
            Get
                Return CType(Me(Me.tableKrizniPorezStatus.ObracunIDColumn),String)
            End Get
            Set
                Me(Me.tableKrizniPorezStatus.ObracunIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property KrizniPorezAktivan() As Boolean
            Get
                Return CType(Me(Me.tableKrizniPorezStatus.KrizniPorezAktivanColumn),Boolean)
            End Get
            Set
                Me(Me.tableKrizniPorezStatus.KrizniPorezAktivanColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class KrizniPorezRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As KrizniPorezRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As KrizniPorezRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As KrizniPorezRow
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
    Public Class KrizniPorezStatusRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As KrizniPorezStatusRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As KrizniPorezStatusRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As KrizniPorezStatusRow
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
    Public Class KrizniPorezStavkeRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As KrizniPorezStavkeRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As KrizniPorezStavkeRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As KrizniPorezStavkeRow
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
