Option Strict Off
Option Explicit On

Partial Public Class IPObrazac_4_0
    Inherits Global.System.Data.DataSet
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class IpRow
        Inherits Global.System.Data.DataRow
        
        Private tableIp As IpDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableIp = CType(Me.Table,IpDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property storno() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableIp.stornoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'storno' in table 'Ip' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIp.stornoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsplataUGodini() As Integer
            Get
                Return CType(Me(Me.tableIp.IsplataUGodiniColumn),Integer)
            End Get
            Set
                Me(Me.tableIp.IsplataUGodiniColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ip_Id() As Integer
            Get
                Return CType(Me(Me.tableIp.Ip_IdColumn),Integer)
            End Get
            Set
                Me(Me.tableIp.Ip_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsstornoNull() As Boolean
            Return Me.IsNull(Me.tableIp.stornoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetstornoNull()
            Me(Me.tableIp.stornoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetPoslodavacRows() As PoslodavacRow()
            If (Me.Table.ChildRelations("Ip_Poslodavac") Is Nothing) Then
                Return New PoslodavacRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Ip_Poslodavac")),PoslodavacRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetIpObrasciRows() As IpObrasciRow()
            If (Me.Table.ChildRelations("Ip_IpObrasci") Is Nothing) Then
                Return New IpObrasciRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Ip_IpObrasci")),IpObrasciRow())
            End If
        End Function
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PoslodavacRow
        Inherits Global.System.Data.DataRow
        
        Private tablePoslodavac As PoslodavacDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePoslodavac = CType(Me.Table,PoslodavacDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property oib() As String
            Get
                Return CType(Me(Me.tablePoslodavac.oibColumn),String)
            End Get
            Set
                Me(Me.tablePoslodavac.oibColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Poslodavac_Id() As Integer
            Get
                Return CType(Me(Me.tablePoslodavac.Poslodavac_IdColumn),Integer)
            End Get
            Set
                Me(Me.tablePoslodavac.Poslodavac_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ip_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePoslodavac.Ip_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ip_Id' in table 'Poslodavac' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePoslodavac.Ip_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IpRow() As IpRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Ip_Poslodavac")),IpRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Ip_Poslodavac"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIp_IdNull() As Boolean
            Return Me.IsNull(Me.tablePoslodavac.Ip_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIp_IdNull()
            Me(Me.tablePoslodavac.Ip_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetKontaktOsobaRows() As KontaktOsobaRow()
            If (Me.Table.ChildRelations("Poslodavac_KontaktOsoba") Is Nothing) Then
                Return New KontaktOsobaRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Poslodavac_KontaktOsoba")),KontaktOsobaRow())
            End If
        End Function
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class KontaktOsobaRow
        Inherits Global.System.Data.DataRow
        
        Private tableKontaktOsoba As KontaktOsobaDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableKontaktOsoba = CType(Me.Table,KontaktOsobaDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ime() As String
            Get
                Return CType(Me(Me.tableKontaktOsoba.ImeColumn),String)
            End Get
            Set
                Me(Me.tableKontaktOsoba.ImeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Prezime() As String
            Get
                Return CType(Me(Me.tableKontaktOsoba.PrezimeColumn),String)
            End Get
            Set
                Me(Me.tableKontaktOsoba.PrezimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Email() As String
            Get
                Return CType(Me(Me.tableKontaktOsoba.EmailColumn),String)
            End Get
            Set
                Me(Me.tableKontaktOsoba.EmailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property KontaktOsoba_Id() As Integer
            Get
                Return CType(Me(Me.tableKontaktOsoba.KontaktOsoba_IdColumn),Integer)
            End Get
            Set
                Me(Me.tableKontaktOsoba.KontaktOsoba_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Poslodavac_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableKontaktOsoba.Poslodavac_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Poslodavac_Id' in table 'KontaktOsoba' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKontaktOsoba.Poslodavac_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PoslodavacRow() As PoslodavacRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Poslodavac_KontaktOsoba")),PoslodavacRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Poslodavac_KontaktOsoba"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPoslodavac_IdNull() As Boolean
            Return Me.IsNull(Me.tableKontaktOsoba.Poslodavac_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPoslodavac_IdNull()
            Me(Me.tableKontaktOsoba.Poslodavac_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetTelefoniRows() As TelefoniRow()
            If (Me.Table.ChildRelations("KontaktOsoba_Telefoni") Is Nothing) Then
                Return New TelefoniRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("KontaktOsoba_Telefoni")),TelefoniRow())
            End If
        End Function
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TelefoniRow
        Inherits Global.System.Data.DataRow
        
        Private tableTelefoni As TelefoniDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTelefoni = CType(Me.Table,TelefoniDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Telefon() As String
            Get
                Return CType(Me(Me.tableTelefoni.TelefonColumn),String)
            End Get
            Set
                Me(Me.tableTelefoni.TelefonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property KontaktOsoba_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTelefoni.KontaktOsoba_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KontaktOsoba_Id' in table 'Telefoni' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTelefoni.KontaktOsoba_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property KontaktOsobaRow() As KontaktOsobaRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("KontaktOsoba_Telefoni")),KontaktOsobaRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("KontaktOsoba_Telefoni"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsKontaktOsoba_IdNull() As Boolean
            Return Me.IsNull(Me.tableTelefoni.KontaktOsoba_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetKontaktOsoba_IdNull()
            Me(Me.tableTelefoni.KontaktOsoba_IdColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class IpObrasciRow
        Inherits Global.System.Data.DataRow
        
        Private tableIpObrasci As IpObrasciDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableIpObrasci = CType(Me.Table,IpObrasciDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IpObrasci_Id() As Integer
            Get
                Return CType(Me(Me.tableIpObrasci.IpObrasci_IdColumn),Integer)
            End Get
            Set
                Me(Me.tableIpObrasci.IpObrasci_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ip_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableIpObrasci.Ip_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ip_Id' in table 'IpObrasci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIpObrasci.Ip_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IpRow() As IpRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Ip_IpObrasci")),IpRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Ip_IpObrasci"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIp_IdNull() As Boolean
            Return Me.IsNull(Me.tableIpObrasci.Ip_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIp_IdNull()
            Me(Me.tableIpObrasci.Ip_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetIpObrazacRows() As IpObrazacRow()
            If (Me.Table.ChildRelations("IpObrasci_IpObrazac") Is Nothing) Then
                Return New IpObrazacRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("IpObrasci_IpObrazac")),IpObrazacRow())
            End If
        End Function
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class IpObrazacRow
        Inherits Global.System.Data.DataRow
        
        Private tableIpObrazac As IpObrazacDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableIpObrazac = CType(Me.Table,IpObrazacDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property identifikator() As String
            Get
                Return CType(Me(Me.tableIpObrazac.identifikatorColumn),String)
            End Get
            Set
                Me(Me.tableIpObrazac.identifikatorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property isplataZaGodinu() As Integer
            Get
                Return CType(Me(Me.tableIpObrazac.isplataZaGodinuColumn),Integer)
            End Get
            Set
                Me(Me.tableIpObrazac.isplataZaGodinuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IpObrazac_Id() As Integer
            Get
                Return CType(Me(Me.tableIpObrazac.IpObrazac_IdColumn),Integer)
            End Get
            Set
                Me(Me.tableIpObrazac.IpObrazac_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IpObrasci_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableIpObrazac.IpObrasci_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IpObrasci_Id' in table 'IpObrazac' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIpObrazac.IpObrasci_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IpObrasciRow() As IpObrasciRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("IpObrasci_IpObrazac")),IpObrasciRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("IpObrasci_IpObrazac"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIpObrasci_IdNull() As Boolean
            Return Me.IsNull(Me.tableIpObrazac.IpObrasci_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIpObrasci_IdNull()
            Me(Me.tableIpObrazac.IpObrasci_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetObveznikRows() As ObveznikRow()
            If (Me.Table.ChildRelations("IpObrazac_Obveznik") Is Nothing) Then
                Return New ObveznikRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("IpObrazac_Obveznik")),ObveznikRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetMjeseciRows() As MjeseciRow()
            If (Me.Table.ChildRelations("IpObrazac_Mjeseci") Is Nothing) Then
                Return New MjeseciRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("IpObrazac_Mjeseci")),MjeseciRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetUkupnoRows() As UkupnoRow()
            If (Me.Table.ChildRelations("IpObrazac_Ukupno") Is Nothing) Then
                Return New UkupnoRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("IpObrazac_Ukupno")),UkupnoRow())
            End If
        End Function
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ObveznikRow
        Inherits Global.System.Data.DataRow
        
        Private tableObveznik As ObveznikDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableObveznik = CType(Me.Table,ObveznikDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Obveznik_Id() As Integer
            Get
                Return CType(Me(Me.tableObveznik.Obveznik_IdColumn),Integer)
            End Get
            Set
                Me(Me.tableObveznik.Obveznik_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IpObrazac_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableObveznik.IpObrazac_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IpObrazac_Id' in table 'Obveznik' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObveznik.IpObrazac_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IpObrazacRow() As IpObrazacRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("IpObrazac_Obveznik")),IpObrazacRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("IpObrazac_Obveznik"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIpObrazac_IdNull() As Boolean
            Return Me.IsNull(Me.tableObveznik.IpObrazac_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIpObrazac_IdNull()
            Me(Me.tableObveznik.IpObrazac_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetRadnikRows() As RadnikRow()
            If (Me.Table.ChildRelations("Obveznik_Radnik") Is Nothing) Then
                Return New RadnikRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Obveznik_Radnik")),RadnikRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetUmirovljenikRows() As UmirovljenikRow()
            If (Me.Table.ChildRelations("Obveznik_Umirovljenik") Is Nothing) Then
                Return New UmirovljenikRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Obveznik_Umirovljenik")),UmirovljenikRow())
            End If
        End Function
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class RadnikRow
        Inherits Global.System.Data.DataRow
        
        Private tableRadnik As RadnikDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableRadnik = CType(Me.Table,RadnikDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property oib() As String
            Get
                Return CType(Me(Me.tableRadnik.oibColumn),String)
            End Get
            Set
                Me(Me.tableRadnik.oibColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VrPrimanja() As String
            Get
                Return CType(Me(Me.tableRadnik.VrPrimanjaColumn),String)
            End Get
            Set
                Me(Me.tableRadnik.VrPrimanjaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Obveznik_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableRadnik.Obveznik_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Obveznik_Id' in table 'Radnik' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRadnik.Obveznik_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ObveznikRow() As ObveznikRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Obveznik_Radnik")),ObveznikRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Obveznik_Radnik"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsObveznik_IdNull() As Boolean
            Return Me.IsNull(Me.tableRadnik.Obveznik_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetObveznik_IdNull()
            Me(Me.tableRadnik.Obveznik_IdColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class UmirovljenikRow
        Inherits Global.System.Data.DataRow
        
        Private tableUmirovljenik As UmirovljenikDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUmirovljenik = CType(Me.Table,UmirovljenikDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property oib() As String
            Get
                Return CType(Me(Me.tableUmirovljenik.oibColumn),String)
            End Get
            Set
                Me(Me.tableUmirovljenik.oibColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VrPrimanja() As String
            Get
                Return CType(Me(Me.tableUmirovljenik.VrPrimanjaColumn),String)
            End Get
            Set
                Me(Me.tableUmirovljenik.VrPrimanjaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Umirovljenik_Id() As Integer
            Get
                Return CType(Me(Me.tableUmirovljenik.Umirovljenik_IdColumn),Integer)
            End Get
            Set
                Me(Me.tableUmirovljenik.Umirovljenik_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Obveznik_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUmirovljenik.Obveznik_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Obveznik_Id' in table 'Umirovljenik' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUmirovljenik.Obveznik_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ObveznikRow() As ObveznikRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Obveznik_Umirovljenik")),ObveznikRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Obveznik_Umirovljenik"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsObveznik_IdNull() As Boolean
            Return Me.IsNull(Me.tableUmirovljenik.Obveznik_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetObveznik_IdNull()
            Me(Me.tableUmirovljenik.Obveznik_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetOsobniBrojeviRows() As OsobniBrojeviRow()
            If (Me.Table.ChildRelations("Umirovljenik_OsobniBrojevi") Is Nothing) Then
                Return New OsobniBrojeviRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Umirovljenik_OsobniBrojevi")),OsobniBrojeviRow())
            End If
        End Function
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class OsobniBrojeviRow
        Inherits Global.System.Data.DataRow
        
        Private tableOsobniBrojevi As OsobniBrojeviDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOsobniBrojevi = CType(Me.Table,OsobniBrojeviDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OsobniBroj() As String
            Get
                Try 
                    Return CType(Me(Me.tableOsobniBrojevi.OsobniBrojColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OsobniBroj' in table 'OsobniBrojevi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOsobniBrojevi.OsobniBrojColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Umirovljenik_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableOsobniBrojevi.Umirovljenik_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Umirovljenik_Id' in table 'OsobniBrojevi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOsobniBrojevi.Umirovljenik_IdColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
