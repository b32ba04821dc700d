Option Strict Off
Option Explicit On

Partial Public Class OBRACUNDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class OBRACUN5Row
        Inherits Global.System.Data.DataRow
        
        Public tableOBRACUN5 As OBRACUN5DataTable
        
        Public Property BRRATADOSADA() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN5.BRRATADOSADAColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value BRRATADOSADA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN5.BRRATADOSADAColumn) = value
            End Set
        End Property
        
        Public Function IsBRRATADOSADANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN5.BRRATADOSADAColumn)
        End Function
        
        Public Sub SetBRRATADOSADANull()
            Me(Me.tableOBRACUN5.BRRATADOSADAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property MOOBUSTAVAUNIQUEOBR() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN5.MOOBUSTAVAUNIQUEOBRColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value MOOBUSTAVAUNIQUEOBR because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN5.MOOBUSTAVAUNIQUEOBRColumn) = value
            End Set
        End Property
        
        Public Function IsMOOBUSTAVAUNIQUEOBRNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN5.MOOBUSTAVAUNIQUEOBRColumn)
        End Function
        
        Public Sub SetMOOBUSTAVAUNIQUEOBRNull()
            Me(Me.tableOBRACUN5.MOOBUSTAVAUNIQUEOBRColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property POOBUSTAVAUNIQUEOBR() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN5.POOBUSTAVAUNIQUEOBRColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value POOBUSTAVAUNIQUEOBR because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN5.POOBUSTAVAUNIQUEOBRColumn) = value
            End Set
        End Property
        
        Public Function IsPOOBUSTAVAUNIQUEOBRNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN5.POOBUSTAVAUNIQUEOBRColumn)
        End Function
        
        Public Sub SetPOOBUSTAVAUNIQUEOBRNull()
            Me(Me.tableOBRACUN5.POOBUSTAVAUNIQUEOBRColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property MZOBUSTAVAUNIQUEOBR() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN5.MZOBUSTAVAUNIQUEOBRColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value MZOBUSTAVAUNIQUEOBR because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN5.MZOBUSTAVAUNIQUEOBRColumn) = value
            End Set
        End Property
        
        Public Function IsMZOBUSTAVAUNIQUEOBRNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN5.MZOBUSTAVAUNIQUEOBRColumn)
        End Function
        
        Public Sub SetMZOBUSTAVAUNIQUEOBRNull()
            Me(Me.tableOBRACUN5.MZOBUSTAVAUNIQUEOBRColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property PZOBUSTAVAUNIQUEOBR() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN5.PZOBUSTAVAUNIQUEOBRColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value PZOBUSTAVAUNIQUEOBR because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN5.PZOBUSTAVAUNIQUEOBRColumn) = value
            End Set
        End Property
        
        Public Function IsPZOBUSTAVAUNIQUEOBRNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN5.PZOBUSTAVAUNIQUEOBRColumn)
        End Function
        
        Public Sub SetPZOBUSTAVAUNIQUEOBRNull()
            Me(Me.tableOBRACUN5.PZOBUSTAVAUNIQUEOBRColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property SIFRAOPISAPLACANJAUNIQUEOBR() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN5.SIFRAOPISAPLACANJAUNIQUEOBRColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value SIFRAOPISAPLACANJAUNIQUEOBR because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN5.SIFRAOPISAPLACANJAUNIQUEOBRColumn) = value
            End Set
        End Property
        
        Public Function IsSIFRAOPISAPLACANJAUNIQUEOBRNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN5.SIFRAOPISAPLACANJAUNIQUEOBRColumn)
        End Function
        
        Public Sub SetSIFRAOPISAPLACANJAUNIQUEOBRNull()
            Me(Me.tableOBRACUN5.SIFRAOPISAPLACANJAUNIQUEOBRColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property OPISPLACANJAUNIQUEOBR() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN5.OPISPLACANJAUNIQUEOBRColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value OPISPLACANJAUNIQUEOBR because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN5.OPISPLACANJAUNIQUEOBRColumn) = value
            End Set
        End Property
        
        Public Function IsOPISPLACANJAUNIQUEOBRNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN5.OPISPLACANJAUNIQUEOBRColumn)
        End Function
        
        Public Sub SetOPISPLACANJAUNIQUEOBRNull()
            Me(Me.tableOBRACUN5.OPISPLACANJAUNIQUEOBRColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property ISPLACENOKASA() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN5.ISPLACENOKASAColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value ISPLACENOKASA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN5.ISPLACENOKASAColumn) = value
            End Set
        End Property
        
        Public Function IsISPLACENOKASANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN5.ISPLACENOKASAColumn)
        End Function
        
        Public Sub SetISPLACENOKASANull()
            Me(Me.tableOBRACUN5.ISPLACENOKASAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property SALDOKASA() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN5.SALDOKASAColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value SALDOKASA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN5.SALDOKASAColumn) = value
            End Set
        End Property
        
        Public Function IsSALDOKASANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN5.SALDOKASAColumn)
        End Function
        
        Public Sub SetSALDOKASANull()
            Me(Me.tableOBRACUN5.SALDOKASAColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class OBRACUN5RowChangeEvent
        Inherits Global.System.EventArgs
        
        Public eventRow As OBRACUN5Row
        
        Public eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As OBRACUN5Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As OBRACUN5Row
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
    
    Public Class OBRACUN4Row
        Inherits Global.System.Data.DataRow
        
        Public tableOBRACUN4 As OBRACUN4DataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOBRACUN4 = CType(Me.Table,OBRACUN4DataTable)
        End Sub
        
        Public Function GetOBRACUN1Row() As OBRACUN1Row
            Return CType(Me.GetParentRow("OBRACUN1_OBRACUN4"),OBRACUN1Row)
        End Function
        
        Public Property IDOBRACUN() As String
            Get
                Return CType(Me(Me.tableOBRACUN4.IDOBRACUNColumn),String)
            End Get
            Set
                Me(Me.tableOBRACUN4.IDOBRACUNColumn) = value
            End Set
        End Property
        
        Public Function IsIDOBRACUNNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN4.IDOBRACUNColumn)
        End Function
        
        Public Property IDRADNIK() As Integer
            Get
                Return CType(Me(Me.tableOBRACUN4.IDRADNIKColumn),Integer)
            End Get
            Set
                Me(Me.tableOBRACUN4.IDRADNIKColumn) = value
            End Set
        End Property
        
        Public Function IsIDRADNIKNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN4.IDRADNIKColumn)
        End Function
        
        Public Property IDPOREZ() As Integer
            Get
                Return CType(Me(Me.tableOBRACUN4.IDPOREZColumn),Integer)
            End Get
            Set
                Me(Me.tableOBRACUN4.IDPOREZColumn) = value
            End Set
        End Property
        
        Public Function IsIDPOREZNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN4.IDPOREZColumn)
        End Function
        
        Public Property NAZIVPOREZ() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN4.NAZIVPOREZColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value NAZIVPOREZ because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN4.NAZIVPOREZColumn) = value
            End Set
        End Property
        
        Public Function IsNAZIVPOREZNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN4.NAZIVPOREZColumn)
        End Function
        
        Public Sub SetNAZIVPOREZNull()
            Me(Me.tableOBRACUN4.NAZIVPOREZColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property STOPAPOREZA() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN4.STOPAPOREZAColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value STOPAPOREZA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN4.STOPAPOREZAColumn) = value
            End Set
        End Property
        
        Public Function IsSTOPAPOREZANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN4.STOPAPOREZAColumn)
        End Function
        
        Public Sub SetSTOPAPOREZANull()
            Me(Me.tableOBRACUN4.STOPAPOREZAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property POREZMJESECNO() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN4.POREZMJESECNOColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value POREZMJESECNO because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN4.POREZMJESECNOColumn) = value
            End Set
        End Property
        
        Public Function IsPOREZMJESECNONull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN4.POREZMJESECNOColumn)
        End Function
        
        Public Sub SetPOREZMJESECNONull()
            Me(Me.tableOBRACUN4.POREZMJESECNOColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property MOPOREZ() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN4.MOPOREZColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value MOPOREZ because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN4.MOPOREZColumn) = value
            End Set
        End Property
        
        Public Function IsMOPOREZNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN4.MOPOREZColumn)
        End Function
        
        Public Sub SetMOPOREZNull()
            Me(Me.tableOBRACUN4.MOPOREZColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property POPOREZ() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN4.POPOREZColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value POPOREZ because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN4.POPOREZColumn) = value
            End Set
        End Property
        
        Public Function IsPOPOREZNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN4.POPOREZColumn)
        End Function
        
        Public Sub SetPOPOREZNull()
            Me(Me.tableOBRACUN4.POPOREZColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property MZPOREZ() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN4.MZPOREZColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value MZPOREZ because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN4.MZPOREZColumn) = value
            End Set
        End Property
        
        Public Function IsMZPOREZNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN4.MZPOREZColumn)
        End Function
        
        Public Sub SetMZPOREZNull()
            Me(Me.tableOBRACUN4.MZPOREZColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property PZPOREZ() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN4.PZPOREZColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value PZPOREZ because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN4.PZPOREZColumn) = value
            End Set
        End Property
        
        Public Function IsPZPOREZNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN4.PZPOREZColumn)
        End Function
        
        Public Sub SetPZPOREZNull()
            Me(Me.tableOBRACUN4.PZPOREZColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property PRIMATELJPOREZ1() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN4.PRIMATELJPOREZ1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value PRIMATELJPOREZ1 because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN4.PRIMATELJPOREZ1Column) = value
            End Set
        End Property
        
        Public Function IsPRIMATELJPOREZ1Null() As Boolean
            Return Me.IsNull(Me.tableOBRACUN4.PRIMATELJPOREZ1Column)
        End Function
        
        Public Sub SetPRIMATELJPOREZ1Null()
            Me(Me.tableOBRACUN4.PRIMATELJPOREZ1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Property PRIMATELJPOREZ2() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN4.PRIMATELJPOREZ2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value PRIMATELJPOREZ2 because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN4.PRIMATELJPOREZ2Column) = value
            End Set
        End Property
        
        Public Function IsPRIMATELJPOREZ2Null() As Boolean
            Return Me.IsNull(Me.tableOBRACUN4.PRIMATELJPOREZ2Column)
        End Function
        
        Public Sub SetPRIMATELJPOREZ2Null()
            Me(Me.tableOBRACUN4.PRIMATELJPOREZ2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Property SIFRAOPISAPLACANJAPOREZ() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN4.SIFRAOPISAPLACANJAPOREZColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value SIFRAOPISAPLACANJAPOREZ because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN4.SIFRAOPISAPLACANJAPOREZColumn) = value
            End Set
        End Property
        
        Public Function IsSIFRAOPISAPLACANJAPOREZNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN4.SIFRAOPISAPLACANJAPOREZColumn)
        End Function
        
        Public Sub SetSIFRAOPISAPLACANJAPOREZNull()
            Me(Me.tableOBRACUN4.SIFRAOPISAPLACANJAPOREZColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property OPISPLACANJAPOREZ() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN4.OPISPLACANJAPOREZColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value OPISPLACANJAPOREZ because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN4.OPISPLACANJAPOREZColumn) = value
            End Set
        End Property
        
        Public Function IsOPISPLACANJAPOREZNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN4.OPISPLACANJAPOREZColumn)
        End Function
        
        Public Sub SetOPISPLACANJAPOREZNull()
            Me(Me.tableOBRACUN4.OPISPLACANJAPOREZColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property OBRACUNATIPOREZ() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN4.OBRACUNATIPOREZColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value OBRACUNATIPOREZ because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN4.OBRACUNATIPOREZColumn) = value
            End Set
        End Property
        
        Public Function IsOBRACUNATIPOREZNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN4.OBRACUNATIPOREZColumn)
        End Function
        
        Public Sub SetOBRACUNATIPOREZNull()
            Me(Me.tableOBRACUN4.OBRACUNATIPOREZColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property OSNOVICAPOREZ() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN4.OSNOVICAPOREZColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value OSNOVICAPOREZ because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN4.OSNOVICAPOREZColumn) = value
            End Set
        End Property
        
        Public Function IsOSNOVICAPOREZNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN4.OSNOVICAPOREZColumn)
        End Function
        
        Public Sub SetOSNOVICAPOREZNull()
            Me(Me.tableOBRACUN4.OSNOVICAPOREZColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class OBRACUN4RowChangeEvent
        Inherits Global.System.EventArgs
        
        Public eventRow As OBRACUN4Row
        
        Public eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As OBRACUN4Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As OBRACUN4Row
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
    
    Partial Public Class OBRACUN3Row
        Inherits Global.System.Data.DataRow
        
        Public tableOBRACUN3 As OBRACUN3DataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOBRACUN3 = CType(Me.Table,OBRACUN3DataTable)
        End Sub
        
        Public Function GetOBRACUN1Row() As OBRACUN1Row
            Return CType(Me.GetParentRow("OBRACUN1_OBRACUN3"),OBRACUN1Row)
        End Function
        
        Public Property IDOBRACUN() As String
            Get
                Return CType(Me(Me.tableOBRACUN3.IDOBRACUNColumn),String)
            End Get
            Set
                Me(Me.tableOBRACUN3.IDOBRACUNColumn) = value
            End Set
        End Property
        
        Public Function IsIDOBRACUNNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN3.IDOBRACUNColumn)
        End Function
        
        Public Property IDRADNIK() As Integer
            Get
                Return CType(Me(Me.tableOBRACUN3.IDRADNIKColumn),Integer)
            End Get
            Set
                Me(Me.tableOBRACUN3.IDRADNIKColumn) = value
            End Set
        End Property
        
        Public Function IsIDRADNIKNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN3.IDRADNIKColumn)
        End Function
        
        Public Property IDDOPRINOS() As Integer
            Get
                Return CType(Me(Me.tableOBRACUN3.IDDOPRINOSColumn),Integer)
            End Get
            Set
                Me(Me.tableOBRACUN3.IDDOPRINOSColumn) = value
            End Set
        End Property
        
        Public Function IsIDDOPRINOSNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN3.IDDOPRINOSColumn)
        End Function
        
        Public Property VBDIDOPRINOS() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN3.VBDIDOPRINOSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value VBDIDOPRINOS because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN3.VBDIDOPRINOSColumn) = value
            End Set
        End Property
        
        Public Function IsVBDIDOPRINOSNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN3.VBDIDOPRINOSColumn)
        End Function
        
        Public Sub SetVBDIDOPRINOSNull()
            Me(Me.tableOBRACUN3.VBDIDOPRINOSColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property ZRNDOPRINOS() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN3.ZRNDOPRINOSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value ZRNDOPRINOS because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN3.ZRNDOPRINOSColumn) = value
            End Set
        End Property
        
        Public Function IsZRNDOPRINOSNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN3.ZRNDOPRINOSColumn)
        End Function
        
        Public Sub SetZRNDOPRINOSNull()
            Me(Me.tableOBRACUN3.ZRNDOPRINOSColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property NAZIVDOPRINOS() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN3.NAZIVDOPRINOSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value NAZIVDOPRINOS because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN3.NAZIVDOPRINOSColumn) = value
            End Set
        End Property
        
        Public Function IsNAZIVDOPRINOSNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN3.NAZIVDOPRINOSColumn)
        End Function
        
        Public Sub SetNAZIVDOPRINOSNull()
            Me(Me.tableOBRACUN3.NAZIVDOPRINOSColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
