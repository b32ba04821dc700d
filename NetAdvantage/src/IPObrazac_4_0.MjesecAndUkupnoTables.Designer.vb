Option Strict Off
Option Explicit On

Partial Public Class IPObrazac_4_0
    Inherits Global.System.Data.DataSet
    
    Partial Public Class MjesecDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddMjesecRow(ByVal row As MjesecRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddMjesecRow(ByVal mjIspl As Integer, ByVal sifGrOp As String, ByVal IsplPlMir As Decimal, ByVal UplDopr As Decimal, ByVal UplPremOsig As Decimal, ByVal Dohodak As Decimal, ByVal OsobOdb As Decimal, ByVal PorOsn As Decimal, ByVal UplPorPrir As Decimal, ByVal PosPorez As Decimal, ByVal NetoIspl As Decimal, ByVal parentMjeseciRowByMjeseci_Mjesec As MjeseciRow) As MjesecRow
            Dim rowMjesecRow As MjesecRow = CType(Me.NewRow,MjesecRow)
            Dim columnValuesArray() As Object = New Object() {mjIspl, sifGrOp, IsplPlMir, UplDopr, UplPremOsig, Dohodak, OsobOdb, PorOsn, UplPorPrir, PosPorez, NetoIspl, Nothing}
            If (Not (parentMjeseciRowByMjeseci_Mjesec) Is Nothing) Then
                columnValuesArray(11) = parentMjeseciRowByMjeseci_Mjesec(0)
            End If
            rowMjesecRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowMjesecRow)
            Return rowMjesecRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MjesecDataTable = CType(MyBase.Clone,MjesecDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MjesecDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnmjIspl = MyBase.Columns("mjIspl")
            Me.columnsifGrOp = MyBase.Columns("sifGrOp")
            Me.columnIsplPlMir = MyBase.Columns("IsplPlMir")
            Me.columnUplDopr = MyBase.Columns("UplDopr")
            Me.columnUplPremOsig = MyBase.Columns("UplPremOsig")
            Me.columnDohodak = MyBase.Columns("Dohodak")
            Me.columnOsobOdb = MyBase.Columns("OsobOdb")
            Me.columnPorOsn = MyBase.Columns("PorOsn")
            Me.columnUplPorPrir = MyBase.Columns("UplPorPrir")
            Me.columnPosPorez = MyBase.Columns("PosPorez")
            Me.columnNetoIspl = MyBase.Columns("NetoIspl")
            Me.columnMjeseci_Id = MyBase.Columns("Mjeseci_Id")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnmjIspl = New Global.System.Data.DataColumn("mjIspl", GetType(Integer), Nothing, Global.System.Data.MappingType.Attribute)
            MyBase.Columns.Add(Me.columnmjIspl)
            Me.columnsifGrOp = New Global.System.Data.DataColumn("sifGrOp", GetType(String), Nothing, Global.System.Data.MappingType.Attribute)
            MyBase.Columns.Add(Me.columnsifGrOp)
            Me.columnIsplPlMir = New Global.System.Data.DataColumn("IsplPlMir", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsplPlMir)
            Me.columnUplDopr = New Global.System.Data.DataColumn("UplDopr", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUplDopr)
            Me.columnUplPremOsig = New Global.System.Data.DataColumn("UplPremOsig", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUplPremOsig)
            Me.columnDohodak = New Global.System.Data.DataColumn("Dohodak", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDohodak)
            Me.columnOsobOdb = New Global.System.Data.DataColumn("OsobOdb", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOsobOdb)
            Me.columnPorOsn = New Global.System.Data.DataColumn("PorOsn", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPorOsn)
            Me.columnUplPorPrir = New Global.System.Data.DataColumn("UplPorPrir", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUplPorPrir)
            Me.columnPosPorez = New Global.System.Data.DataColumn("PosPorez", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPosPorez)
            Me.columnNetoIspl = New Global.System.Data.DataColumn("NetoIspl", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNetoIspl)
            Me.columnMjeseci_Id = New Global.System.Data.DataColumn("Mjeseci_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Hidden)
            MyBase.Columns.Add(Me.columnMjeseci_Id)
            Me.columnmjIspl.AllowDBNull = false
            Me.columnmjIspl.Namespace = ""
            Me.columnsifGrOp.AllowDBNull = false
            Me.columnsifGrOp.Namespace = ""
            Me.columnIsplPlMir.AllowDBNull = false
            Me.columnIsplPlMir.DefaultValue = CType(0,Decimal)
            Me.columnUplDopr.AllowDBNull = false
            Me.columnUplDopr.DefaultValue = CType(0,Decimal)
            Me.columnUplPremOsig.DefaultValue = CType(0,Decimal)
            Me.columnDohodak.AllowDBNull = false
            Me.columnDohodak.DefaultValue = CType(0,Decimal)
            Me.columnOsobOdb.AllowDBNull = false
            Me.columnOsobOdb.DefaultValue = CType(0,Decimal)
            Me.columnPorOsn.AllowDBNull = false
            Me.columnPorOsn.DefaultValue = CType(0,Decimal)
            Me.columnUplPorPrir.AllowDBNull = false
            Me.columnUplPorPrir.DefaultValue = CType(0,Decimal)
            Me.columnPosPorez.DefaultValue = CType(0,Decimal)
            Me.columnNetoIspl.AllowDBNull = false
            Me.columnNetoIspl.DefaultValue = CType(0,Decimal)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewMjesecRow() As MjesecRow
            Return CType(Me.NewRow,MjesecRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MjesecRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MjesecRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.MjesecRowChangedEvent) Is Nothing) Then
                RaiseEvent MjesecRowChanged(Me, New MjesecRowChangeEvent(CType(e.Row,MjesecRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.MjesecRowChangingEvent) Is Nothing) Then
                RaiseEvent MjesecRowChanging(Me, New MjesecRowChangeEvent(CType(e.Row,MjesecRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.MjesecRowDeletedEvent) Is Nothing) Then
                RaiseEvent MjesecRowDeleted(Me, New MjesecRowChangeEvent(CType(e.Row,MjesecRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.MjesecRowDeletingEvent) Is Nothing) Then
                RaiseEvent MjesecRowDeleting(Me, New MjesecRowChangeEvent(CType(e.Row,MjesecRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveMjesecRow(ByVal row As MjesecRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As IPObrazac_4_0 = New IPObrazac_4_0()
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
            attribute2.FixedValue = "MjesecDataTable"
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
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class UkupnoDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnIsplPlMir As Global.System.Data.DataColumn
        
        Private columnUplDopr As Global.System.Data.DataColumn
        
        Private columnUplPremOsig As Global.System.Data.DataColumn
        
        Private columnDohodak As Global.System.Data.DataColumn
        
        Private columnOsobOdb As Global.System.Data.DataColumn
        
        Private columnPorOsn As Global.System.Data.DataColumn
        
        Private columnUplPorPrir As Global.System.Data.DataColumn
        
        Private columnPosPorez As Global.System.Data.DataColumn
        
        Private columnNetoIspl As Global.System.Data.DataColumn
        
        Private columnIpObrazac_Id As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Ukupno"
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
        Public ReadOnly Property IsplPlMirColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsplPlMir
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UplDoprColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUplDopr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UplPremOsigColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUplPremOsig
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DohodakColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDohodak
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OsobOdbColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOsobOdb
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PorOsnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPorOsn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UplPorPrirColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUplPorPrir
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PosPorezColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPosPorez
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NetoIsplColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNetoIspl
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IpObrazac_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIpObrazac_Id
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As UkupnoRow
            Get
                Return CType(Me.Rows(index),UkupnoRow)
            End Get
        End Property
        
        Public Event UkupnoRowChanging As UkupnoRowChangeEventHandler
        
        Public Event UkupnoRowChanged As UkupnoRowChangeEventHandler
        
        Public Event UkupnoRowDeleting As UkupnoRowChangeEventHandler
        
        Public Event UkupnoRowDeleted As UkupnoRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddUkupnoRow(ByVal row As UkupnoRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddUkupnoRow(ByVal IsplPlMir As Decimal, ByVal UplDopr As Decimal, ByVal UplPremOsig As Decimal, ByVal Dohodak As Decimal, ByVal OsobOdb As Decimal, ByVal PorOsn As Decimal, ByVal UplPorPrir As Decimal, ByVal PosPorez As Decimal, ByVal NetoIspl As Decimal, ByVal parentIpObrazacRowByIpObrazac_Ukupno As IpObrazacRow) As UkupnoRow
            Dim rowUkupnoRow As UkupnoRow = CType(Me.NewRow,UkupnoRow)
            Dim columnValuesArray() As Object = New Object() {IsplPlMir, UplDopr, UplPremOsig, Dohodak, OsobOdb, PorOsn, UplPorPrir, PosPorez, NetoIspl, Nothing}
            If (Not (parentIpObrazacRowByIpObrazac_Ukupno) Is Nothing) Then
                columnValuesArray(9) = parentIpObrazacRowByIpObrazac_Ukupno(2)
            End If
            rowUkupnoRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowUkupnoRow)
            Return rowUkupnoRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As UkupnoDataTable = CType(MyBase.Clone,UkupnoDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New UkupnoDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnIsplPlMir = MyBase.Columns("IsplPlMir")
            Me.columnUplDopr = MyBase.Columns("UplDopr")
            Me.columnUplPremOsig = MyBase.Columns("UplPremOsig")
            Me.columnDohodak = MyBase.Columns("Dohodak")
            Me.columnOsobOdb = MyBase.Columns("OsobOdb")
            Me.columnPorOsn = MyBase.Columns("PorOsn")
            Me.columnUplPorPrir = MyBase.Columns("UplPorPrir")
            Me.columnPosPorez = MyBase.Columns("PosPorez")
            Me.columnNetoIspl = MyBase.Columns("NetoIspl")
            Me.columnIpObrazac_Id = MyBase.Columns("IpObrazac_Id")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnIsplPlMir = New Global.System.Data.DataColumn("IsplPlMir", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsplPlMir)
            Me.columnUplDopr = New Global.System.Data.DataColumn("UplDopr", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUplDopr)
            Me.columnUplPremOsig = New Global.System.Data.DataColumn("UplPremOsig", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUplPremOsig)
            Me.columnDohodak = New Global.System.Data.DataColumn("Dohodak", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDohodak)
            Me.columnOsobOdb = New Global.System.Data.DataColumn("OsobOdb", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOsobOdb)
            Me.columnPorOsn = New Global.System.Data.DataColumn("PorOsn", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPorOsn)
            Me.columnUplPorPrir = New Global.System.Data.DataColumn("UplPorPrir", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUplPorPrir)
            Me.columnPosPorez = New Global.System.Data.DataColumn("PosPorez", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPosPorez)
            Me.columnNetoIspl = New Global.System.Data.DataColumn("NetoIspl", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNetoIspl)
            Me.columnIpObrazac_Id = New Global.System.Data.DataColumn("IpObrazac_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Hidden)
            MyBase.Columns.Add(Me.columnIpObrazac_Id)
            Me.columnIsplPlMir.AllowDBNull = false
            Me.columnIsplPlMir.DefaultValue = CType(0,Decimal)
            Me.columnUplDopr.AllowDBNull = false
            Me.columnUplDopr.DefaultValue = CType(0,Decimal)
            Me.columnUplPremOsig.DefaultValue = CType(0,Decimal)
            Me.columnDohodak.AllowDBNull = false
            Me.columnDohodak.DefaultValue = CType(0,Decimal)
            Me.columnOsobOdb.AllowDBNull = false
            Me.columnOsobOdb.DefaultValue = CType(0,Decimal)
            Me.columnPorOsn.AllowDBNull = false
            Me.columnPorOsn.DefaultValue = CType(0,Decimal)
            Me.columnUplPorPrir.AllowDBNull = false
            Me.columnUplPorPrir.DefaultValue = CType(0,Decimal)
            Me.columnPosPorez.DefaultValue = CType(0,Decimal)
            Me.columnNetoIspl.AllowDBNull = false
            Me.columnNetoIspl.DefaultValue = CType(0,Decimal)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewUkupnoRow() As UkupnoRow
            Return CType(Me.NewRow,UkupnoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New UkupnoRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(UkupnoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.UkupnoRowChangedEvent) Is Nothing) Then
                RaiseEvent UkupnoRowChanged(Me, New UkupnoRowChangeEvent(CType(e.Row,UkupnoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.UkupnoRowChangingEvent) Is Nothing) Then
                RaiseEvent UkupnoRowChanging(Me, New UkupnoRowChangeEvent(CType(e.Row,UkupnoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.UkupnoRowDeletedEvent) Is Nothing) Then
                RaiseEvent UkupnoRowDeleted(Me, New UkupnoRowChangeEvent(CType(e.Row,UkupnoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.UkupnoRowDeletingEvent) Is Nothing) Then
                RaiseEvent UkupnoRowDeleting(Me, New UkupnoRowChangeEvent(CType(e.Row,UkupnoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveUkupnoRow(ByVal row As UkupnoRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As IPObrazac_4_0 = New IPObrazac_4_0()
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
            attribute2.FixedValue = "UkupnoDataTable"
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
    
End Class
