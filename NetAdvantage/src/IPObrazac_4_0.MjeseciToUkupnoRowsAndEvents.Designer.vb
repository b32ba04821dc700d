Option Strict Off
Option Explicit On

Partial Public Class IPObrazac_4_0
    Inherits Global.System.Data.DataSet
    
    Public Delegate Sub KontaktOsobaRowChangeEventHandler(ByVal sender As Object, ByVal e As KontaktOsobaRowChangeEvent)
    
    Public Delegate Sub MjesecRowChangeEventHandler(ByVal sender As Object, ByVal e As MjesecRowChangeEvent)
    
    Public Delegate Sub MjeseciRowChangeEventHandler(ByVal sender As Object, ByVal e As MjeseciRowChangeEvent)
    
    Public Delegate Sub ObveznikRowChangeEventHandler(ByVal sender As Object, ByVal e As ObveznikRowChangeEvent)
    
    Public Delegate Sub OsobniBrojeviRowChangeEventHandler(ByVal sender As Object, ByVal e As OsobniBrojeviRowChangeEvent)
    
    Public Delegate Sub PoslodavacRowChangeEventHandler(ByVal sender As Object, ByVal e As PoslodavacRowChangeEvent)
    
    Public Delegate Sub RadnikRowChangeEventHandler(ByVal sender As Object, ByVal e As RadnikRowChangeEvent)
    
    Public Delegate Sub TelefoniRowChangeEventHandler(ByVal sender As Object, ByVal e As TelefoniRowChangeEvent)
    
    Public Delegate Sub UkupnoRowChangeEventHandler(ByVal sender As Object, ByVal e As UkupnoRowChangeEvent)
    
    Public Delegate Sub UmirovljenikRowChangeEventHandler(ByVal sender As Object, ByVal e As UmirovljenikRowChangeEvent)
    
    Partial Public Class OsobniBrojeviRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UmirovljenikRow() As UmirovljenikRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Umirovljenik_OsobniBrojevi")),UmirovljenikRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Umirovljenik_OsobniBrojevi"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOsobniBrojNull() As Boolean
            Return Me.IsNull(Me.tableOsobniBrojevi.OsobniBrojColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOsobniBrojNull()
            Me(Me.tableOsobniBrojevi.OsobniBrojColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUmirovljenik_IdNull() As Boolean
            Return Me.IsNull(Me.tableOsobniBrojevi.Umirovljenik_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUmirovljenik_IdNull()
            Me(Me.tableOsobniBrojevi.Umirovljenik_IdColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class MjeseciRow
        Inherits Global.System.Data.DataRow
        
        Private tableMjeseci As MjeseciDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMjeseci = CType(Me.Table,MjeseciDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mjeseci_Id() As Integer
            Get
                Return CType(Me(Me.tableMjeseci.Mjeseci_IdColumn),Integer)
            End Get
            Set
                Me(Me.tableMjeseci.Mjeseci_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IpObrazac_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMjeseci.IpObrazac_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IpObrazac_Id' in table 'Mjeseci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMjeseci.IpObrazac_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IpObrazacRow() As IpObrazacRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("IpObrazac_Mjeseci")),IpObrazacRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("IpObrazac_Mjeseci"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIpObrazac_IdNull() As Boolean
            Return Me.IsNull(Me.tableMjeseci.IpObrazac_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIpObrazac_IdNull()
            Me(Me.tableMjeseci.IpObrazac_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetMjesecRows() As MjesecRow()
            If (Me.Table.ChildRelations("Mjeseci_Mjesec") Is Nothing) Then
                Return New MjesecRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Mjeseci_Mjesec")),MjesecRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class MjesecRow
        Inherits Global.System.Data.DataRow
        
        Private tableMjesec As MjesecDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMjesec = CType(Me.Table,MjesecDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mjIspl() As Integer
            Get
                Return CType(Me(Me.tableMjesec.mjIsplColumn),Integer)
            End Get
            Set
                Me(Me.tableMjesec.mjIsplColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sifGrOp() As String
            Get
                Return CType(Me(Me.tableMjesec.sifGrOpColumn),String)
            End Get
            Set
                Me(Me.tableMjesec.sifGrOpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsplPlMir() As Decimal
            Get
                Return CType(Me(Me.tableMjesec.IsplPlMirColumn),Decimal)
            End Get
            Set
                Me(Me.tableMjesec.IsplPlMirColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UplDopr() As Decimal
            Get
                Return CType(Me(Me.tableMjesec.UplDoprColumn),Decimal)
            End Get
            Set
                Me(Me.tableMjesec.UplDoprColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UplPremOsig() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMjesec.UplPremOsigColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UplPremOsig' in table 'Mjesec' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMjesec.UplPremOsigColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Dohodak() As Decimal
            Get
                Return CType(Me(Me.tableMjesec.DohodakColumn),Decimal)
            End Get
            Set
                Me(Me.tableMjesec.DohodakColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OsobOdb() As Decimal
            Get
                Return CType(Me(Me.tableMjesec.OsobOdbColumn),Decimal)
            End Get
            Set
                Me(Me.tableMjesec.OsobOdbColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PorOsn() As Decimal
            Get
                Return CType(Me(Me.tableMjesec.PorOsnColumn),Decimal)
            End Get
            Set
                Me(Me.tableMjesec.PorOsnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UplPorPrir() As Decimal
            Get
                Return CType(Me(Me.tableMjesec.UplPorPrirColumn),Decimal)
            End Get
            Set
                Me(Me.tableMjesec.UplPorPrirColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PosPorez() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMjesec.PosPorezColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PosPorez' in table 'Mjesec' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMjesec.PosPorezColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NetoIspl() As Decimal
            Get
                Return CType(Me(Me.tableMjesec.NetoIsplColumn),Decimal)
            End Get
            Set
                Me(Me.tableMjesec.NetoIsplColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mjeseci_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMjesec.Mjeseci_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mjeseci_Id' in table 'Mjesec' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMjesec.Mjeseci_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MjeseciRow() As MjeseciRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Mjeseci_Mjesec")),MjeseciRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Mjeseci_Mjesec"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUplPremOsigNull() As Boolean
            Return Me.IsNull(Me.tableMjesec.UplPremOsigColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUplPremOsigNull()
            Me(Me.tableMjesec.UplPremOsigColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPosPorezNull() As Boolean
            Return Me.IsNull(Me.tableMjesec.PosPorezColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPosPorezNull()
            Me(Me.tableMjesec.PosPorezColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMjeseci_IdNull() As Boolean
            Return Me.IsNull(Me.tableMjesec.Mjeseci_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMjeseci_IdNull()
            Me(Me.tableMjesec.Mjeseci_IdColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class UkupnoRow
        Inherits Global.System.Data.DataRow
        
        Private tableUkupno As UkupnoDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUkupno = CType(Me.Table,UkupnoDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsplPlMir() As Decimal
            Get
                Return CType(Me(Me.tableUkupno.IsplPlMirColumn),Decimal)
            End Get
            Set
                Me(Me.tableUkupno.IsplPlMirColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UplDopr() As Decimal
            Get
                Return CType(Me(Me.tableUkupno.UplDoprColumn),Decimal)
            End Get
            Set
                Me(Me.tableUkupno.UplDoprColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UplPremOsig() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUkupno.UplPremOsigColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UplPremOsig' in table 'Ukupno' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUkupno.UplPremOsigColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Dohodak() As Decimal
            Get
                Return CType(Me(Me.tableUkupno.DohodakColumn),Decimal)
            End Get
            Set
                Me(Me.tableUkupno.DohodakColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OsobOdb() As Decimal
            Get
                Return CType(Me(Me.tableUkupno.OsobOdbColumn),Decimal)
            End Get
            Set
                Me(Me.tableUkupno.OsobOdbColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PorOsn() As Decimal
            Get
                Return CType(Me(Me.tableUkupno.PorOsnColumn),Decimal)
            End Get
            Set
                Me(Me.tableUkupno.PorOsnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UplPorPrir() As Decimal
            Get
                Return CType(Me(Me.tableUkupno.UplPorPrirColumn),Decimal)
            End Get
            Set
                Me(Me.tableUkupno.UplPorPrirColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PosPorez() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUkupno.PosPorezColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PosPorez' in table 'Ukupno' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUkupno.PosPorezColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NetoIspl() As Decimal
            Get
                Return CType(Me(Me.tableUkupno.NetoIsplColumn),Decimal)
            End Get
            Set
                Me(Me.tableUkupno.NetoIsplColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IpObrazac_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUkupno.IpObrazac_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IpObrazac_Id' in table 'Ukupno' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUkupno.IpObrazac_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IpObrazacRow() As IpObrazacRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("IpObrazac_Ukupno")),IpObrazacRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("IpObrazac_Ukupno"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUplPremOsigNull() As Boolean
            Return Me.IsNull(Me.tableUkupno.UplPremOsigColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUplPremOsigNull()
            Me(Me.tableUkupno.UplPremOsigColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPosPorezNull() As Boolean
            Return Me.IsNull(Me.tableUkupno.PosPorezColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPosPorezNull()
            Me(Me.tableUkupno.PosPorezColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIpObrazac_IdNull() As Boolean
            Return Me.IsNull(Me.tableUkupno.IpObrazac_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIpObrazac_IdNull()
            Me(Me.tableUkupno.IpObrazac_IdColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class IpRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As IpRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As IpRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As IpRow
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
    Public Class PoslodavacRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As PoslodavacRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As PoslodavacRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As PoslodavacRow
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
    Public Class KontaktOsobaRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As KontaktOsobaRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As KontaktOsobaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As KontaktOsobaRow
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
    Public Class TelefoniRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TelefoniRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As TelefoniRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As TelefoniRow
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
    Public Class IpObrasciRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As IpObrasciRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As IpObrasciRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As IpObrasciRow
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
    Public Class IpObrazacRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As IpObrazacRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As IpObrazacRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As IpObrazacRow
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
    Public Class ObveznikRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ObveznikRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ObveznikRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ObveznikRow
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
    Public Class RadnikRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As RadnikRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As RadnikRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As RadnikRow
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
    Public Class UmirovljenikRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As UmirovljenikRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As UmirovljenikRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As UmirovljenikRow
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
    Public Class OsobniBrojeviRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As OsobniBrojeviRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As OsobniBrojeviRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As OsobniBrojeviRow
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
    Public Class MjeseciRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MjeseciRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As MjeseciRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As MjeseciRow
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
    Public Class MjesecRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MjesecRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As MjesecRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As MjesecRow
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
    Public Class UkupnoRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As UkupnoRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As UkupnoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As UkupnoRow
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
    
    Public Delegate Sub IpObrasciRowChangeEventHandler(ByVal sender As Object, ByVal e As IpObrasciRowChangeEvent)
    
    Public Delegate Sub IpObrazacRowChangeEventHandler(ByVal sender As Object, ByVal e As IpObrazacRowChangeEvent)
    
    Public Delegate Sub IpRowChangeEventHandler(ByVal sender As Object, ByVal e As IpRowChangeEvent)
    
End Class
