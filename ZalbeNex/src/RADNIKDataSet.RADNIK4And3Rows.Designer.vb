Option Strict Off
Option Explicit On

Partial Public Class RADNIKDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class RADNIKDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Public Function NewRADNIKRow() As RADNIKRow
            Dim rowRADNIKRow As RADNIKRow = CType(Me.NewRow,RADNIKRow)
            Return rowRADNIKRow
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New RADNIKRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(RADNIKRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.RADNIKRowChangedEvent) Is Nothing) Then
                RaiseEvent RADNIKRowChanged(Me, New RADNIKRowChangeEvent(CType(e.Row,RADNIKRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.RADNIKRowChangingEvent) Is Nothing) Then
                RaiseEvent RADNIKRowChanging(Me, New RADNIKRowChangeEvent(CType(e.Row,RADNIKRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.RADNIKRowDeletedEvent) Is Nothing) Then
                RaiseEvent RADNIKRowDeleted(Me, New RADNIKRowChangeEvent(CType(e.Row,RADNIKRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.RADNIKRowDeletingEvent) Is Nothing) Then
                RaiseEvent RADNIKRowDeleting(Me, New RADNIKRowChangeEvent(CType(e.Row,RADNIKRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveRADNIKRow(ByVal row As RADNIKRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class RADNIK4Row
        Inherits Global.System.Data.DataRow
        
        Public tableRADNIK4 As RADNIK4DataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableRADNIK4 = CType(Me.Table,RADNIK4DataTable)
        End Sub
        
        Public Function GetRADNIKRow() As RADNIKRow
            Return CType(Me.GetParentRow("RADNIK_RADNIK4"),RADNIKRow)
        End Function
        
        Public Property IDRADNIK() As Integer
            Get
                Return CType(Me(Me.tableRADNIK4.IDRADNIKColumn),Integer)
            End Get
            Set
                Me(Me.tableRADNIK4.IDRADNIKColumn) = value
            End Set
        End Property
        
        Public Function IsIDRADNIKNull() As Boolean
            Return Me.IsNull(Me.tableRADNIK4.IDRADNIKColumn)
        End Function
        
        Public Property ZADOLAKSICEIDOLAKSICE() As Integer
            Get
                Return CType(Me(Me.tableRADNIK4.ZADOLAKSICEIDOLAKSICEColumn),Integer)
            End Get
            Set
                Me(Me.tableRADNIK4.ZADOLAKSICEIDOLAKSICEColumn) = value
            End Set
        End Property
        
        Public Function IsZADOLAKSICEIDOLAKSICENull() As Boolean
            Return Me.IsNull(Me.tableRADNIK4.ZADOLAKSICEIDOLAKSICEColumn)
        End Function
        
        Public Property ZADOLAKSICEIDGRUPEOLAKSICA() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK4.ZADOLAKSICEIDGRUPEOLAKSICAColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value ZADOLAKSICEIDGRUPEOLAKSICA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK4.ZADOLAKSICEIDGRUPEOLAKSICAColumn) = value
            End Set
        End Property
        
        Public Function IsZADOLAKSICEIDGRUPEOLAKSICANull() As Boolean
            Return Me.IsNull(Me.tableRADNIK4.ZADOLAKSICEIDGRUPEOLAKSICAColumn)
        End Function
        
        Public Sub SetZADOLAKSICEIDGRUPEOLAKSICANull()
            Me(Me.tableRADNIK4.ZADOLAKSICEIDGRUPEOLAKSICAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property ZADOLAKSICEMAXIMALNIIZNOSGRUPE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK4.ZADOLAKSICEMAXIMALNIIZNOSGRUPEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value ZADOLAKSICEMAXIMALNIIZNOSGRUPE because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK4.ZADOLAKSICEMAXIMALNIIZNOSGRUPEColumn) = value
            End Set
        End Property
        
        Public Function IsZADOLAKSICEMAXIMALNIIZNOSGRUPENull() As Boolean
            Return Me.IsNull(Me.tableRADNIK4.ZADOLAKSICEMAXIMALNIIZNOSGRUPEColumn)
        End Function
        
        Public Sub SetZADOLAKSICEMAXIMALNIIZNOSGRUPENull()
            Me(Me.tableRADNIK4.ZADOLAKSICEMAXIMALNIIZNOSGRUPEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property ZADOLAKSICENAZIVGRUPEOLAKSICA() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK4.ZADOLAKSICENAZIVGRUPEOLAKSICAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value ZADOLAKSICENAZIVGRUPEOLAKSICA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK4.ZADOLAKSICENAZIVGRUPEOLAKSICAColumn) = value
            End Set
        End Property
        
        Public Function IsZADOLAKSICENAZIVGRUPEOLAKSICANull() As Boolean
            Return Me.IsNull(Me.tableRADNIK4.ZADOLAKSICENAZIVGRUPEOLAKSICAColumn)
        End Function
        
        Public Sub SetZADOLAKSICENAZIVGRUPEOLAKSICANull()
            Me(Me.tableRADNIK4.ZADOLAKSICENAZIVGRUPEOLAKSICAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property ZADOLAKSICENAZIVOLAKSICE() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK4.ZADOLAKSICENAZIVOLAKSICEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value ZADOLAKSICENAZIVOLAKSICE because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK4.ZADOLAKSICENAZIVOLAKSICEColumn) = value
            End Set
        End Property
        
        Public Function IsZADOLAKSICENAZIVOLAKSICENull() As Boolean
            Return Me.IsNull(Me.tableRADNIK4.ZADOLAKSICENAZIVOLAKSICEColumn)
        End Function
        
        Public Sub SetZADOLAKSICENAZIVOLAKSICENull()
            Me(Me.tableRADNIK4.ZADOLAKSICENAZIVOLAKSICEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property ZADOLAKSICEIZNOSOLAKSICE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK4.ZADOLAKSICEIZNOSOLAKSICEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value ZADOLAKSICEIZNOSOLAKSICE because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK4.ZADOLAKSICEIZNOSOLAKSICEColumn) = value
            End Set
        End Property
        
        Public Function IsZADOLAKSICEIZNOSOLAKSICENull() As Boolean
            Return Me.IsNull(Me.tableRADNIK4.ZADOLAKSICEIZNOSOLAKSICEColumn)
        End Function
        
        Public Sub SetZADOLAKSICEIZNOSOLAKSICENull()
            Me(Me.tableRADNIK4.ZADOLAKSICEIZNOSOLAKSICEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property POZIVNABROJZADISKETU() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK4.POZIVNABROJZADISKETUColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value POZIVNABROJZADISKETU because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK4.POZIVNABROJZADISKETUColumn) = value
            End Set
        End Property
        
        Public Function IsPOZIVNABROJZADISKETUNull() As Boolean
            Return Me.IsNull(Me.tableRADNIK4.POZIVNABROJZADISKETUColumn)
        End Function
        
        Public Sub SetPOZIVNABROJZADISKETUNull()
            Me(Me.tableRADNIK4.POZIVNABROJZADISKETUColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class RADNIK4RowChangeEvent
        Inherits Global.System.EventArgs
        
        Public eventRow As RADNIK4Row
        
        Public eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As RADNIK4Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As RADNIK4Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class RADNIK3Row
        Inherits Global.System.Data.DataRow
        
        Public tableRADNIK3 As RADNIK3DataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableRADNIK3 = CType(Me.Table,RADNIK3DataTable)
        End Sub
        
        Public Function GetRADNIKRow() As RADNIKRow
            Return CType(Me.GetParentRow("RADNIK_RADNIK3"),RADNIKRow)
        End Function
        
        Public Property IDRADNIK() As Integer
            Get
                Return CType(Me(Me.tableRADNIK3.IDRADNIKColumn),Integer)
            End Get
            Set
                Me(Me.tableRADNIK3.IDRADNIKColumn) = value
            End Set
        End Property
        
        Public Function IsIDRADNIKNull() As Boolean
            Return Me.IsNull(Me.tableRADNIK3.IDRADNIKColumn)
        End Function
        
        Public Property OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK() As Integer
            Get
                Return CType(Me(Me.tableRADNIK3.OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAKColumn),Integer)
            End Get
            Set
                Me(Me.tableRADNIK3.OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAKColumn) = value
            End Set
        End Property
        
        Public Function IsOSOBNIODBITAKZADUZENJEIDOSOBNIODBITAKNull() As Boolean
            Return Me.IsNull(Me.tableRADNIK3.OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAKColumn)
        End Function
        
        Public Property NAZIVOSOBNIODBITAK() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK3.NAZIVOSOBNIODBITAKColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value NAZIVOSOBNIODBITAK because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK3.NAZIVOSOBNIODBITAKColumn) = value
            End Set
        End Property
        
        Public Function IsNAZIVOSOBNIODBITAKNull() As Boolean
            Return Me.IsNull(Me.tableRADNIK3.NAZIVOSOBNIODBITAKColumn)
        End Function
        
        Public Sub SetNAZIVOSOBNIODBITAKNull()
            Me(Me.tableRADNIK3.NAZIVOSOBNIODBITAKColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property FAKTOROSOBNOGODBITKA() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK3.FAKTOROSOBNOGODBITKAColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value FAKTOROSOBNOGODBITKA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK3.FAKTOROSOBNOGODBITKAColumn) = value
            End Set
        End Property
        
        Public Function IsFAKTOROSOBNOGODBITKANull() As Boolean
            Return Me.IsNull(Me.tableRADNIK3.FAKTOROSOBNOGODBITKAColumn)
        End Function
        
        Public Sub SetFAKTOROSOBNOGODBITKANull()
            Me(Me.tableRADNIK3.FAKTOROSOBNOGODBITKAColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class RADNIK3RowChangeEvent
        Inherits Global.System.EventArgs
        
        Public eventRow As RADNIK3Row
        
        Public eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As RADNIK3Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As RADNIK3Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class RADNIK2Row
        Inherits Global.System.Data.DataRow
        
        Public tableRADNIK2 As RADNIK2DataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableRADNIK2 = CType(Me.Table,RADNIK2DataTable)
        End Sub
        
        Public Function GetRADNIKRow() As RADNIKRow
            Return CType(Me.GetParentRow("RADNIK_RADNIK2"),RADNIKRow)
        End Function
        
        Public Property IDRADNIK() As Integer
            Get
                Return CType(Me(Me.tableRADNIK2.IDRADNIKColumn),Integer)
            End Get
            Set
                Me(Me.tableRADNIK2.IDRADNIKColumn) = value
            End Set
        End Property
        
        Public Function IsIDRADNIKNull() As Boolean
            Return Me.IsNull(Me.tableRADNIK2.IDRADNIKColumn)
        End Function
        
        Public Property ZADOBUSTAVAIDOBUSTAVA() As Integer
            Get
                Return CType(Me(Me.tableRADNIK2.ZADOBUSTAVAIDOBUSTAVAColumn),Integer)
            End Get
            Set
                Me(Me.tableRADNIK2.ZADOBUSTAVAIDOBUSTAVAColumn) = value
            End Set
        End Property
        
        Public Function IsZADOBUSTAVAIDOBUSTAVANull() As Boolean
            Return Me.IsNull(Me.tableRADNIK2.ZADOBUSTAVAIDOBUSTAVAColumn)
        End Function
        
        Public Property DATUMUGOVORA() As Date
            Get
                Return CType(Me(Me.tableRADNIK2.DATUMUGOVORAColumn),Date)
            End Get
            Set
                Me(Me.tableRADNIK2.DATUMUGOVORAColumn) = value
            End Set
        End Property
        
        Public Function IsDATUMUGOVORANull() As Boolean
            Return Me.IsNull(Me.tableRADNIK2.DATUMUGOVORAColumn)
        End Function
        
        Public Property ZADOBUSTAVANAZIVOBUSTAVA() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK2.ZADOBUSTAVANAZIVOBUSTAVAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value ZADOBUSTAVANAZIVOBUSTAVA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK2.ZADOBUSTAVANAZIVOBUSTAVAColumn) = value
            End Set
        End Property
        
        Public Function IsZADOBUSTAVANAZIVOBUSTAVANull() As Boolean
            Return Me.IsNull(Me.tableRADNIK2.ZADOBUSTAVANAZIVOBUSTAVAColumn)
        End Function
        
        Public Sub SetZADOBUSTAVANAZIVOBUSTAVANull()
            Me(Me.tableRADNIK2.ZADOBUSTAVANAZIVOBUSTAVAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property ZADOBUSTAVAMZOBUSTAVA() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK2.ZADOBUSTAVAMZOBUSTAVAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value ZADOBUSTAVAMZOBUSTAVA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK2.ZADOBUSTAVAMZOBUSTAVAColumn) = value
            End Set
        End Property
        
        Public Function IsZADOBUSTAVAMZOBUSTAVANull() As Boolean
            Return Me.IsNull(Me.tableRADNIK2.ZADOBUSTAVAMZOBUSTAVAColumn)
        End Function
        
        Public Sub SetZADOBUSTAVAMZOBUSTAVANull()
            Me(Me.tableRADNIK2.ZADOBUSTAVAMZOBUSTAVAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property ZADOBUSTAVAPZOBUSTAVA() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK2.ZADOBUSTAVAPZOBUSTAVAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value ZADOBUSTAVAPZOBUSTAVA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK2.ZADOBUSTAVAPZOBUSTAVAColumn) = value
            End Set
        End Property
        
        Public Function IsZADOBUSTAVAPZOBUSTAVANull() As Boolean
            Return Me.IsNull(Me.tableRADNIK2.ZADOBUSTAVAPZOBUSTAVAColumn)
        End Function
        
        Public Sub SetZADOBUSTAVAPZOBUSTAVANull()
            Me(Me.tableRADNIK2.ZADOBUSTAVAPZOBUSTAVAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property ZADOBUSTAVAVBDIOBUSTAVA() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK2.ZADOBUSTAVAVBDIOBUSTAVAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value ZADOBUSTAVAVBDIOBUSTAVA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK2.ZADOBUSTAVAVBDIOBUSTAVAColumn) = value
            End Set
        End Property
        
        Public Function IsZADOBUSTAVAVBDIOBUSTAVANull() As Boolean
            Return Me.IsNull(Me.tableRADNIK2.ZADOBUSTAVAVBDIOBUSTAVAColumn)
        End Function
        
        Public Sub SetZADOBUSTAVAVBDIOBUSTAVANull()
            Me(Me.tableRADNIK2.ZADOBUSTAVAVBDIOBUSTAVAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property ZADOBUSTAVAZRNOBUSTAVA() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK2.ZADOBUSTAVAZRNOBUSTAVAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value ZADOBUSTAVAZRNOBUSTAVA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK2.ZADOBUSTAVAZRNOBUSTAVAColumn) = value
            End Set
        End Property
        
        Public Function IsZADOBUSTAVAZRNOBUSTAVANull() As Boolean
            Return Me.IsNull(Me.tableRADNIK2.ZADOBUSTAVAZRNOBUSTAVAColumn)
        End Function
        
        Public Sub SetZADOBUSTAVAZRNOBUSTAVANull()
            Me(Me.tableRADNIK2.ZADOBUSTAVAZRNOBUSTAVAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property ZADOBUSTAVAPRIMATELJOBUSTAVA1() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK2.ZADOBUSTAVAPRIMATELJOBUSTAVA1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value ZADOBUSTAVAPRIMATELJOBUSTAVA1 because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK2.ZADOBUSTAVAPRIMATELJOBUSTAVA1Column) = value
            End Set
        End Property
        
        Public Function IsZADOBUSTAVAPRIMATELJOBUSTAVA1Null() As Boolean
            Return Me.IsNull(Me.tableRADNIK2.ZADOBUSTAVAPRIMATELJOBUSTAVA1Column)
        End Function
        
        Public Sub SetZADOBUSTAVAPRIMATELJOBUSTAVA1Null()
            Me(Me.tableRADNIK2.ZADOBUSTAVAPRIMATELJOBUSTAVA1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Property ZADOBUSTAVAPRIMATELJOBUSTAVA2() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK2.ZADOBUSTAVAPRIMATELJOBUSTAVA2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value ZADOBUSTAVAPRIMATELJOBUSTAVA2 because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK2.ZADOBUSTAVAPRIMATELJOBUSTAVA2Column) = value
            End Set
        End Property
        
        Public Function IsZADOBUSTAVAPRIMATELJOBUSTAVA2Null() As Boolean
            Return Me.IsNull(Me.tableRADNIK2.ZADOBUSTAVAPRIMATELJOBUSTAVA2Column)
        End Function
        
        Public Sub SetZADOBUSTAVAPRIMATELJOBUSTAVA2Null()
            Me(Me.tableRADNIK2.ZADOBUSTAVAPRIMATELJOBUSTAVA2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Property ZADOBUSTAVAPRIMATELJOBUSTAVA3() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK2.ZADOBUSTAVAPRIMATELJOBUSTAVA3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value ZADOBUSTAVAPRIMATELJOBUSTAVA3 because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK2.ZADOBUSTAVAPRIMATELJOBUSTAVA3Column) = value
            End Set
        End Property
        
        Public Function IsZADOBUSTAVAPRIMATELJOBUSTAVA3Null() As Boolean
            Return Me.IsNull(Me.tableRADNIK2.ZADOBUSTAVAPRIMATELJOBUSTAVA3Column)
        End Function
        
        Public Sub SetZADOBUSTAVAPRIMATELJOBUSTAVA3Null()
            Me(Me.tableRADNIK2.ZADOBUSTAVAPRIMATELJOBUSTAVA3Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Property ZADOBUSTAVASIFRAOPISAPLACANJAOBUSTAVA() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK2.ZADOBUSTAVASIFRAOPISAPLACANJAOBUSTAVAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value ZADOBUSTAVASIFRAOPISAPLACANJAOBUSTAVA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK2.ZADOBUSTAVASIFRAOPISAPLACANJAOBUSTAVAColumn) = value
            End Set
        End Property
        
        Public Function IsZADOBUSTAVASIFRAOPISAPLACANJAOBUSTAVANull() As Boolean
            Return Me.IsNull(Me.tableRADNIK2.ZADOBUSTAVASIFRAOPISAPLACANJAOBUSTAVAColumn)
        End Function
        
        Public Sub SetZADOBUSTAVASIFRAOPISAPLACANJAOBUSTAVANull()
            Me(Me.tableRADNIK2.ZADOBUSTAVASIFRAOPISAPLACANJAOBUSTAVAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property ZADOBUSTAVAOPISPLACANJAOBUSTAVA() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK2.ZADOBUSTAVAOPISPLACANJAOBUSTAVAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value ZADOBUSTAVAOPISPLACANJAOBUSTAVA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK2.ZADOBUSTAVAOPISPLACANJAOBUSTAVAColumn) = value
            End Set
        End Property
        
        Public Function IsZADOBUSTAVAOPISPLACANJAOBUSTAVANull() As Boolean
            Return Me.IsNull(Me.tableRADNIK2.ZADOBUSTAVAOPISPLACANJAOBUSTAVAColumn)
        End Function
        
        Public Sub SetZADOBUSTAVAOPISPLACANJAOBUSTAVANull()
            Me(Me.tableRADNIK2.ZADOBUSTAVAOPISPLACANJAOBUSTAVAColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
