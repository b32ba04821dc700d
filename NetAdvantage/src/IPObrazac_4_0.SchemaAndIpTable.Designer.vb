Partial Public Class IPObrazac_4_0
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "IPObrazac_4_0"
        Me.Prefix = ""
        Me.Namespace = "http://e-porezna.porezna-uprava.hr/obrasci/ip/v4-0"
        Me.Locale = New Global.System.Globalization.CultureInfo("")
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableIp = New IpDataTable()
        MyBase.Tables.Add(Me.tableIp)
        Me.tablePoslodavac = New PoslodavacDataTable()
        MyBase.Tables.Add(Me.tablePoslodavac)
        Me.tableKontaktOsoba = New KontaktOsobaDataTable()
        MyBase.Tables.Add(Me.tableKontaktOsoba)
        Me.tableTelefoni = New TelefoniDataTable()
        MyBase.Tables.Add(Me.tableTelefoni)
        Me.tableIpObrasci = New IpObrasciDataTable()
        MyBase.Tables.Add(Me.tableIpObrasci)
        Me.tableIpObrazac = New IpObrazacDataTable()
        MyBase.Tables.Add(Me.tableIpObrazac)
        Me.tableObveznik = New ObveznikDataTable()
        MyBase.Tables.Add(Me.tableObveznik)
        Me.tableRadnik = New RadnikDataTable()
        MyBase.Tables.Add(Me.tableRadnik)
        Me.tableUmirovljenik = New UmirovljenikDataTable()
        MyBase.Tables.Add(Me.tableUmirovljenik)
        Me.tableOsobniBrojevi = New OsobniBrojeviDataTable()
        MyBase.Tables.Add(Me.tableOsobniBrojevi)
        Me.tableMjeseci = New MjeseciDataTable()
        MyBase.Tables.Add(Me.tableMjeseci)
        Me.tableMjesec = New MjesecDataTable()
        MyBase.Tables.Add(Me.tableMjesec)
        Me.tableUkupno = New UkupnoDataTable()
        MyBase.Tables.Add(Me.tableUkupno)
        Dim fkc As Global.System.Data.ForeignKeyConstraint
        fkc = New Global.System.Data.ForeignKeyConstraint("Ip_Poslodavac", New Global.System.Data.DataColumn() {Me.tableIp.Ip_IdColumn}, New Global.System.Data.DataColumn() {Me.tablePoslodavac.Ip_IdColumn})
        Me.tablePoslodavac.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Poslodavac_KontaktOsoba", New Global.System.Data.DataColumn() {Me.tablePoslodavac.Poslodavac_IdColumn}, New Global.System.Data.DataColumn() {Me.tableKontaktOsoba.Poslodavac_IdColumn})
        Me.tableKontaktOsoba.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("KontaktOsoba_Telefoni", New Global.System.Data.DataColumn() {Me.tableKontaktOsoba.KontaktOsoba_IdColumn}, New Global.System.Data.DataColumn() {Me.tableTelefoni.KontaktOsoba_IdColumn})
        Me.tableTelefoni.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Ip_IpObrasci", New Global.System.Data.DataColumn() {Me.tableIp.Ip_IdColumn}, New Global.System.Data.DataColumn() {Me.tableIpObrasci.Ip_IdColumn})
        Me.tableIpObrasci.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("IpObrasci_IpObrazac", New Global.System.Data.DataColumn() {Me.tableIpObrasci.IpObrasci_IdColumn}, New Global.System.Data.DataColumn() {Me.tableIpObrazac.IpObrasci_IdColumn})
        Me.tableIpObrazac.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("IpObrazac_Obveznik", New Global.System.Data.DataColumn() {Me.tableIpObrazac.IpObrazac_IdColumn}, New Global.System.Data.DataColumn() {Me.tableObveznik.IpObrazac_IdColumn})
        Me.tableObveznik.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Obveznik_Radnik", New Global.System.Data.DataColumn() {Me.tableObveznik.Obveznik_IdColumn}, New Global.System.Data.DataColumn() {Me.tableRadnik.Obveznik_IdColumn})
        Me.tableRadnik.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Obveznik_Umirovljenik", New Global.System.Data.DataColumn() {Me.tableObveznik.Obveznik_IdColumn}, New Global.System.Data.DataColumn() {Me.tableUmirovljenik.Obveznik_IdColumn})
        Me.tableUmirovljenik.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Umirovljenik_OsobniBrojevi", New Global.System.Data.DataColumn() {Me.tableUmirovljenik.Umirovljenik_IdColumn}, New Global.System.Data.DataColumn() {Me.tableOsobniBrojevi.Umirovljenik_IdColumn})
        Me.tableOsobniBrojevi.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("IpObrazac_Mjeseci", New Global.System.Data.DataColumn() {Me.tableIpObrazac.IpObrazac_IdColumn}, New Global.System.Data.DataColumn() {Me.tableMjeseci.IpObrazac_IdColumn})
        Me.tableMjeseci.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Mjeseci_Mjesec", New Global.System.Data.DataColumn() {Me.tableMjeseci.Mjeseci_IdColumn}, New Global.System.Data.DataColumn() {Me.tableMjesec.Mjeseci_IdColumn})
        Me.tableMjesec.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("IpObrazac_Ukupno", New Global.System.Data.DataColumn() {Me.tableIpObrazac.IpObrazac_IdColumn}, New Global.System.Data.DataColumn() {Me.tableUkupno.IpObrazac_IdColumn})
        Me.tableUkupno.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        Me.relationIp_Poslodavac = New Global.System.Data.DataRelation("Ip_Poslodavac", New Global.System.Data.DataColumn() {Me.tableIp.Ip_IdColumn}, New Global.System.Data.DataColumn() {Me.tablePoslodavac.Ip_IdColumn}, False)
        Me.relationIp_Poslodavac.Nested = True
        Me.Relations.Add(Me.relationIp_Poslodavac)
        Me.relationPoslodavac_KontaktOsoba = New Global.System.Data.DataRelation("Poslodavac_KontaktOsoba", New Global.System.Data.DataColumn() {Me.tablePoslodavac.Poslodavac_IdColumn}, New Global.System.Data.DataColumn() {Me.tableKontaktOsoba.Poslodavac_IdColumn}, False)
        Me.relationPoslodavac_KontaktOsoba.Nested = True
        Me.Relations.Add(Me.relationPoslodavac_KontaktOsoba)
        Me.relationKontaktOsoba_Telefoni = New Global.System.Data.DataRelation("KontaktOsoba_Telefoni", New Global.System.Data.DataColumn() {Me.tableKontaktOsoba.KontaktOsoba_IdColumn}, New Global.System.Data.DataColumn() {Me.tableTelefoni.KontaktOsoba_IdColumn}, False)
        Me.relationKontaktOsoba_Telefoni.Nested = True
        Me.Relations.Add(Me.relationKontaktOsoba_Telefoni)
        Me.relationIp_IpObrasci = New Global.System.Data.DataRelation("Ip_IpObrasci", New Global.System.Data.DataColumn() {Me.tableIp.Ip_IdColumn}, New Global.System.Data.DataColumn() {Me.tableIpObrasci.Ip_IdColumn}, False)
        Me.relationIp_IpObrasci.Nested = True
        Me.Relations.Add(Me.relationIp_IpObrasci)
        Me.relationIpObrasci_IpObrazac = New Global.System.Data.DataRelation("IpObrasci_IpObrazac", New Global.System.Data.DataColumn() {Me.tableIpObrasci.IpObrasci_IdColumn}, New Global.System.Data.DataColumn() {Me.tableIpObrazac.IpObrasci_IdColumn}, False)
        Me.relationIpObrasci_IpObrazac.Nested = True
        Me.Relations.Add(Me.relationIpObrasci_IpObrazac)
        Me.relationIpObrazac_Obveznik = New Global.System.Data.DataRelation("IpObrazac_Obveznik", New Global.System.Data.DataColumn() {Me.tableIpObrazac.IpObrazac_IdColumn}, New Global.System.Data.DataColumn() {Me.tableObveznik.IpObrazac_IdColumn}, False)
        Me.relationIpObrazac_Obveznik.Nested = True
        Me.Relations.Add(Me.relationIpObrazac_Obveznik)
        Me.relationObveznik_Radnik = New Global.System.Data.DataRelation("Obveznik_Radnik", New Global.System.Data.DataColumn() {Me.tableObveznik.Obveznik_IdColumn}, New Global.System.Data.DataColumn() {Me.tableRadnik.Obveznik_IdColumn}, False)
        Me.relationObveznik_Radnik.Nested = True
        Me.Relations.Add(Me.relationObveznik_Radnik)
        Me.relationObveznik_Umirovljenik = New Global.System.Data.DataRelation("Obveznik_Umirovljenik", New Global.System.Data.DataColumn() {Me.tableObveznik.Obveznik_IdColumn}, New Global.System.Data.DataColumn() {Me.tableUmirovljenik.Obveznik_IdColumn}, False)
        Me.relationObveznik_Umirovljenik.Nested = True
        Me.Relations.Add(Me.relationObveznik_Umirovljenik)
        Me.relationUmirovljenik_OsobniBrojevi = New Global.System.Data.DataRelation("Umirovljenik_OsobniBrojevi", New Global.System.Data.DataColumn() {Me.tableUmirovljenik.Umirovljenik_IdColumn}, New Global.System.Data.DataColumn() {Me.tableOsobniBrojevi.Umirovljenik_IdColumn}, False)
        Me.relationUmirovljenik_OsobniBrojevi.Nested = True
        Me.Relations.Add(Me.relationUmirovljenik_OsobniBrojevi)
        Me.relationIpObrazac_Mjeseci = New Global.System.Data.DataRelation("IpObrazac_Mjeseci", New Global.System.Data.DataColumn() {Me.tableIpObrazac.IpObrazac_IdColumn}, New Global.System.Data.DataColumn() {Me.tableMjeseci.IpObrazac_IdColumn}, False)
        Me.relationIpObrazac_Mjeseci.Nested = True
        Me.Relations.Add(Me.relationIpObrazac_Mjeseci)
        Me.relationMjeseci_Mjesec = New Global.System.Data.DataRelation("Mjeseci_Mjesec", New Global.System.Data.DataColumn() {Me.tableMjeseci.Mjeseci_IdColumn}, New Global.System.Data.DataColumn() {Me.tableMjesec.Mjeseci_IdColumn}, False)
        Me.relationMjeseci_Mjesec.Nested = True
        Me.Relations.Add(Me.relationMjeseci_Mjesec)
        Me.relationIpObrazac_Ukupno = New Global.System.Data.DataRelation("IpObrazac_Ukupno", New Global.System.Data.DataColumn() {Me.tableIpObrazac.IpObrazac_IdColumn}, New Global.System.Data.DataColumn() {Me.tableUkupno.IpObrazac_IdColumn}, False)
        Me.relationIpObrazac_Ukupno.Nested = True
        Me.Relations.Add(Me.relationIpObrazac_Ukupno)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeIp() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePoslodavac() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeKontaktOsoba() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTelefoni() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeIpObrasci() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeIpObrazac() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeObveznik() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeRadnik() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeUmirovljenik() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeOsobniBrojevi() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeMjeseci() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeMjesec() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeUkupno() As Boolean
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
        Dim ds As IPObrazac_4_0 = New IPObrazac_4_0()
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class IpDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnstorno As Global.System.Data.DataColumn
        
        Private columnIsplataUGodini As Global.System.Data.DataColumn
        
        Private columnIp_Id As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Ip"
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
        Public ReadOnly Property stornoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnstorno
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IsplataUGodiniColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsplataUGodini
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Ip_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIp_Id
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As IpRow
            Get
                Return CType(Me.Rows(index),IpRow)
            End Get
        End Property
        
        Public Event IpRowChanging As IpRowChangeEventHandler
        
        Public Event IpRowChanged As IpRowChangeEventHandler
        
        Public Event IpRowDeleting As IpRowChangeEventHandler
        
        Public Event IpRowDeleted As IpRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddIpRow(ByVal row As IpRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddIpRow(ByVal storno As Boolean, ByVal IsplataUGodini As Integer) As IpRow
            Dim rowIpRow As IpRow = CType(Me.NewRow,IpRow)
            Dim columnValuesArray() As Object = New Object() {storno, IsplataUGodini, Nothing}
            rowIpRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowIpRow)
            Return rowIpRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As IpDataTable = CType(MyBase.Clone,IpDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New IpDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnstorno = MyBase.Columns("storno")
            Me.columnIsplataUGodini = MyBase.Columns("IsplataUGodini")
            Me.columnIp_Id = MyBase.Columns("Ip_Id")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnstorno = New Global.System.Data.DataColumn("storno", GetType(Boolean), Nothing, Global.System.Data.MappingType.Attribute)
            MyBase.Columns.Add(Me.columnstorno)
            Me.columnIsplataUGodini = New Global.System.Data.DataColumn("IsplataUGodini", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsplataUGodini)
            Me.columnIp_Id = New Global.System.Data.DataColumn("Ip_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Hidden)
            MyBase.Columns.Add(Me.columnIp_Id)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIp_Id}, true))
            Me.columnstorno.Namespace = ""
            Me.columnstorno.DefaultValue = CType(false,Boolean)
            Me.columnIsplataUGodini.AllowDBNull = false
            Me.columnIp_Id.AutoIncrement = true
            Me.columnIp_Id.AllowDBNull = false
            Me.columnIp_Id.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewIpRow() As IpRow
            Return CType(Me.NewRow,IpRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New IpRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(IpRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.IpRowChangedEvent) Is Nothing) Then
                RaiseEvent IpRowChanged(Me, New IpRowChangeEvent(CType(e.Row,IpRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.IpRowChangingEvent) Is Nothing) Then
                RaiseEvent IpRowChanging(Me, New IpRowChangeEvent(CType(e.Row,IpRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.IpRowDeletedEvent) Is Nothing) Then
                RaiseEvent IpRowDeleted(Me, New IpRowChangeEvent(CType(e.Row,IpRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.IpRowDeletingEvent) Is Nothing) Then
                RaiseEvent IpRowDeleting(Me, New IpRowChangeEvent(CType(e.Row,IpRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveIpRow(ByVal row As IpRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
