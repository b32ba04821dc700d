Partial Public Class OBRACUNDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class OBRACUN1Row
        Inherits Global.System.Data.DataRow
        
        Public Property DATUMPRESTANKARADNOGODNOSA() As Date
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.DATUMPRESTANKARADNOGODNOSAColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value DATUMPRESTANKARADNOGODNOSA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.DATUMPRESTANKARADNOGODNOSAColumn) = value
            End Set
        End Property
        
        Public Function IsDATUMPRESTANKARADNOGODNOSANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.DATUMPRESTANKARADNOGODNOSAColumn)
        End Function
        
        Public Sub SetDATUMPRESTANKARADNOGODNOSANull()
            Me(Me.tableOBRACUN1.DATUMPRESTANKARADNOGODNOSAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property IDTITULA() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.IDTITULAColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value IDTITULA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.IDTITULAColumn) = value
            End Set
        End Property
        
        Public Function IsIDTITULANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.IDTITULAColumn)
        End Function
        
        Public Sub SetIDTITULANull()
            Me(Me.tableOBRACUN1.IDTITULAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property NAZIVTITULA() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.NAZIVTITULAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value NAZIVTITULA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.NAZIVTITULAColumn) = value
            End Set
        End Property
        
        Public Function IsNAZIVTITULANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.NAZIVTITULAColumn)
        End Function
        
        Public Sub SetNAZIVTITULANull()
            Me(Me.tableOBRACUN1.NAZIVTITULAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property ZBIRNINETO() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.ZBIRNINETOColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value ZBIRNINETO because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.ZBIRNINETOColumn) = value
            End Set
        End Property
        
        Public Function IsZBIRNINETONull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.ZBIRNINETOColumn)
        End Function
        
        Public Sub SetZBIRNINETONull()
            Me(Me.tableOBRACUN1.ZBIRNINETOColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property UZIMAUOBZIROSNOVICEDOPRINOSA() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.UZIMAUOBZIROSNOVICEDOPRINOSAColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value UZIMAUOBZIROSNOVICEDOPRINOSA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.UZIMAUOBZIROSNOVICEDOPRINOSAColumn) = value
            End Set
        End Property
        
        Public Function IsUZIMAUOBZIROSNOVICEDOPRINOSANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.UZIMAUOBZIROSNOVICEDOPRINOSAColumn)
        End Function
        
        Public Sub SetUZIMAUOBZIROSNOVICEDOPRINOSANull()
            Me(Me.tableOBRACUN1.UZIMAUOBZIROSNOVICEDOPRINOSAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property IDORGDIO() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.IDORGDIOColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value IDORGDIO because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.IDORGDIOColumn) = value
            End Set
        End Property
        
        Public Function IsIDORGDIONull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.IDORGDIOColumn)
        End Function
        
        Public Sub SetIDORGDIONull()
            Me(Me.tableOBRACUN1.IDORGDIOColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property ORGANIZACIJSKIDIO() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.ORGANIZACIJSKIDIOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value ORGANIZACIJSKIDIO because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.ORGANIZACIJSKIDIOColumn) = value
            End Set
        End Property
        
        Public Function IsORGANIZACIJSKIDIONull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.ORGANIZACIJSKIDIOColumn)
        End Function
        
        Public Sub SetORGANIZACIJSKIDIONull()
            Me(Me.tableOBRACUN1.ORGANIZACIJSKIDIOColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property IPIDENTIFIKATOR() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.IPIDENTIFIKATORColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value IPIDENTIFIKATOR because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.IPIDENTIFIKATORColumn) = value
            End Set
        End Property
        
        Public Function IsIPIDENTIFIKATORNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.IPIDENTIFIKATORColumn)
        End Function
        
        Public Sub SetIPIDENTIFIKATORNull()
            Me(Me.tableOBRACUN1.IPIDENTIFIKATORColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property POSTOTAKNASTAZ() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.POSTOTAKNASTAZColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value POSTOTAKNASTAZ because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.POSTOTAKNASTAZColumn) = value
            End Set
        End Property
        
        Public Function IsPOSTOTAKNASTAZNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.POSTOTAKNASTAZColumn)
        End Function
        
        Public Sub SetPOSTOTAKNASTAZNull()
            Me(Me.tableOBRACUN1.POSTOTAKNASTAZColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    Public Class OBRACUN1RowChangeEvent
        Inherits Global.System.EventArgs
        
        Public eventRow As OBRACUN1Row
        
        Public eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As OBRACUN1Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As OBRACUN1Row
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
    
    Public Class OBRACUNRow
        Inherits Global.System.Data.DataRow
        
        Public tableOBRACUN As OBRACUNDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOBRACUN = CType(Me.Table,OBRACUNDataTable)
        End Sub
        
        Public Function GetOBRACUN1Rows() As OBRACUN1Row()
            Return CType(MyBase.GetChildRows("OBRACUN_OBRACUN1"),OBRACUN1Row())
        End Function
        
        Public Property IDOBRACUN() As String
            Get
                Return CType(Me(Me.tableOBRACUN.IDOBRACUNColumn),String)
            End Get
            Set
                Me(Me.tableOBRACUN.IDOBRACUNColumn) = value
            End Set
        End Property
        
        Public Function IsIDOBRACUNNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN.IDOBRACUNColumn)
        End Function
        
        Public Property VRSTAOBRACUNA() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN.VRSTAOBRACUNAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value VRSTAOBRACUNA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN.VRSTAOBRACUNAColumn) = value
            End Set
        End Property
        
        Public Function IsVRSTAOBRACUNANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN.VRSTAOBRACUNAColumn)
        End Function
        
        Public Sub SetVRSTAOBRACUNANull()
            Me(Me.tableOBRACUN.VRSTAOBRACUNAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property MJESECOBRACUNA() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN.MJESECOBRACUNAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value MJESECOBRACUNA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN.MJESECOBRACUNAColumn) = value
            End Set
        End Property
        
        Public Function IsMJESECOBRACUNANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN.MJESECOBRACUNAColumn)
        End Function
        
        Public Sub SetMJESECOBRACUNANull()
            Me(Me.tableOBRACUN.MJESECOBRACUNAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property GODINAOBRACUNA() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN.GODINAOBRACUNAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value GODINAOBRACUNA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN.GODINAOBRACUNAColumn) = value
            End Set
        End Property
        
        Public Function IsGODINAOBRACUNANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN.GODINAOBRACUNAColumn)
        End Function
        
        Public Sub SetGODINAOBRACUNANull()
            Me(Me.tableOBRACUN.GODINAOBRACUNAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property MJESECISPLATE() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN.MJESECISPLATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value MJESECISPLATE because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN.MJESECISPLATEColumn) = value
            End Set
        End Property
        
        Public Function IsMJESECISPLATENull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN.MJESECISPLATEColumn)
        End Function
        
        Public Sub SetMJESECISPLATENull()
            Me(Me.tableOBRACUN.MJESECISPLATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property GODINAISPLATE() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN.GODINAISPLATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value GODINAISPLATE because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN.GODINAISPLATEColumn) = value
            End Set
        End Property
        
        Public Function IsGODINAISPLATENull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN.GODINAISPLATEColumn)
        End Function
        
        Public Sub SetGODINAISPLATENull()
            Me(Me.tableOBRACUN.GODINAISPLATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property DATUMISPLATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN.DATUMISPLATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value DATUMISPLATE because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN.DATUMISPLATEColumn) = value
            End Set
        End Property
        
        Public Function IsDATUMISPLATENull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN.DATUMISPLATEColumn)
        End Function
        
        Public Sub SetDATUMISPLATENull()
            Me(Me.tableOBRACUN.DATUMISPLATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property tjednifondsatiobracun() As Short
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN.tjednifondsatiobracunColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value tjednifondsatiobracun because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN.tjednifondsatiobracunColumn) = value
            End Set
        End Property
        
        Public Function IstjednifondsatiobracunNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN.tjednifondsatiobracunColumn)
        End Function
        
        Public Sub SettjednifondsatiobracunNull()
            Me(Me.tableOBRACUN.tjednifondsatiobracunColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property MJESECNIFONDSATIOBRACUN() As Short
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN.MJESECNIFONDSATIOBRACUNColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value MJESECNIFONDSATIOBRACUN because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN.MJESECNIFONDSATIOBRACUNColumn) = value
            End Set
        End Property
        
        Public Function IsMJESECNIFONDSATIOBRACUNNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN.MJESECNIFONDSATIOBRACUNColumn)
        End Function
        
        Public Sub SetMJESECNIFONDSATIOBRACUNNull()
            Me(Me.tableOBRACUN.MJESECNIFONDSATIOBRACUNColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property OSNOVNIOO() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN.OSNOVNIOOColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value OSNOVNIOO because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN.OSNOVNIOOColumn) = value
            End Set
        End Property
        
        Public Function IsOSNOVNIOONull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN.OSNOVNIOOColumn)
        End Function
        
        Public Sub SetOSNOVNIOONull()
            Me(Me.tableOBRACUN.OSNOVNIOOColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property OBRACUNSKAOSNOVICA() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN.OBRACUNSKAOSNOVICAColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value OBRACUNSKAOSNOVICA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN.OBRACUNSKAOSNOVICAColumn) = value
            End Set
        End Property
        
        Public Function IsOBRACUNSKAOSNOVICANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN.OBRACUNSKAOSNOVICAColumn)
        End Function
        
        Public Sub SetOBRACUNSKAOSNOVICANull()
            Me(Me.tableOBRACUN.OBRACUNSKAOSNOVICAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property DATUMOBRACUNASTAZA() As Date
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN.DATUMOBRACUNASTAZAColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value DATUMOBRACUNASTAZA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN.DATUMOBRACUNASTAZAColumn) = value
            End Set
        End Property
        
        Public Function IsDATUMOBRACUNASTAZANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN.DATUMOBRACUNASTAZAColumn)
        End Function
        
        Public Sub SetDATUMOBRACUNASTAZANull()
            Me(Me.tableOBRACUN.DATUMOBRACUNASTAZAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property OBRPOSTOTNIH() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN.OBRPOSTOTNIHColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value OBRPOSTOTNIH because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN.OBRPOSTOTNIHColumn) = value
            End Set
        End Property
        
        Public Function IsOBRPOSTOTNIHNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN.OBRPOSTOTNIHColumn)
        End Function
        
        Public Sub SetOBRPOSTOTNIHNull()
            Me(Me.tableOBRACUN.OBRPOSTOTNIHColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property OBRFIKSNIH() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN.OBRFIKSNIHColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value OBRFIKSNIH because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN.OBRFIKSNIHColumn) = value
            End Set
        End Property
        
        Public Function IsOBRFIKSNIHNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN.OBRFIKSNIHColumn)
        End Function
        
        Public Sub SetOBRFIKSNIHNull()
            Me(Me.tableOBRACUN.OBRFIKSNIHColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property OBRKREDITNIH() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN.OBRKREDITNIHColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value OBRKREDITNIH because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN.OBRKREDITNIHColumn) = value
            End Set
        End Property
        
        Public Function IsOBRKREDITNIHNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN.OBRKREDITNIHColumn)
        End Function
        
        Public Sub SetOBRKREDITNIHNull()
            Me(Me.tableOBRACUN.OBRKREDITNIHColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property ZAKLJ() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN.ZAKLJColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value ZAKLJ because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN.ZAKLJColumn) = value
            End Set
        End Property
        
        Public Function IsZAKLJNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN.ZAKLJColumn)
        End Function
        
        Public Sub SetZAKLJNull()
            Me(Me.tableOBRACUN.ZAKLJColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property SVRHAOBRACUNA() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN.SVRHAOBRACUNAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value SVRHAOBRACUNA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN.SVRHAOBRACUNAColumn) = value
            End Set
        End Property
        
        Public Function IsSVRHAOBRACUNANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN.SVRHAOBRACUNAColumn)
        End Function
        
        Public Sub SetSVRHAOBRACUNANull()
            Me(Me.tableOBRACUN.SVRHAOBRACUNAColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    Public Class OBRACUNRowChangeEvent
        Inherits Global.System.EventArgs
        
        Public eventRow As OBRACUNRow
        
        Public eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As OBRACUNRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As OBRACUNRow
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
    
    Public Delegate Sub OBRACUN1RowChangeEventHandler(ByVal sender As Object, ByVal e As OBRACUN1RowChangeEvent)
    
    Public Delegate Sub OBRACUN2RowChangeEventHandler(ByVal sender As Object, ByVal e As OBRACUN2RowChangeEvent)
    
    Public Delegate Sub OBRACUN3RowChangeEventHandler(ByVal sender As Object, ByVal e As OBRACUN3RowChangeEvent)
    
    Public Delegate Sub OBRACUN4RowChangeEventHandler(ByVal sender As Object, ByVal e As OBRACUN4RowChangeEvent)
    
    Public Delegate Sub OBRACUN5RowChangeEventHandler(ByVal sender As Object, ByVal e As OBRACUN5RowChangeEvent)
    
    Public Delegate Sub OBRACUN6RowChangeEventHandler(ByVal sender As Object, ByVal e As OBRACUN6RowChangeEvent)
    
    Public Delegate Sub OBRACUN7RowChangeEventHandler(ByVal sender As Object, ByVal e As OBRACUN7RowChangeEvent)
    
    Public Delegate Sub OBRACUN8RowChangeEventHandler(ByVal sender As Object, ByVal e As OBRACUN8RowChangeEvent)
    
    Public Delegate Sub OBRACUNRowChangeEventHandler(ByVal sender As Object, ByVal e As OBRACUNRowChangeEvent)
    
End Class
