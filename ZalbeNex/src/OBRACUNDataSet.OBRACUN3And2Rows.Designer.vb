Option Strict Off
Option Explicit On

Partial Public Class OBRACUNDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class OBRACUN3Row
        Inherits Global.System.Data.DataRow
        
        Public Property IDVRSTADOPRINOS() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN3.IDVRSTADOPRINOSColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value IDVRSTADOPRINOS because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN3.IDVRSTADOPRINOSColumn) = value
            End Set
        End Property
        
        Public Function IsIDVRSTADOPRINOSNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN3.IDVRSTADOPRINOSColumn)
        End Function
        
        Public Sub SetIDVRSTADOPRINOSNull()
            Me(Me.tableOBRACUN3.IDVRSTADOPRINOSColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property NAZIVVRSTADOPRINOS() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN3.NAZIVVRSTADOPRINOSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value NAZIVVRSTADOPRINOS because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN3.NAZIVVRSTADOPRINOSColumn) = value
            End Set
        End Property
        
        Public Function IsNAZIVVRSTADOPRINOSNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN3.NAZIVVRSTADOPRINOSColumn)
        End Function
        
        Public Sub SetNAZIVVRSTADOPRINOSNull()
            Me(Me.tableOBRACUN3.NAZIVVRSTADOPRINOSColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property STOPA() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN3.STOPAColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value STOPA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN3.STOPAColumn) = value
            End Set
        End Property
        
        Public Function IsSTOPANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN3.STOPAColumn)
        End Function
        
        Public Sub SetSTOPANull()
            Me(Me.tableOBRACUN3.STOPAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property MODOPRINOS() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN3.MODOPRINOSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value MODOPRINOS because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN3.MODOPRINOSColumn) = value
            End Set
        End Property
        
        Public Function IsMODOPRINOSNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN3.MODOPRINOSColumn)
        End Function
        
        Public Sub SetMODOPRINOSNull()
            Me(Me.tableOBRACUN3.MODOPRINOSColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property PODOPRINOS() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN3.PODOPRINOSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value PODOPRINOS because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN3.PODOPRINOSColumn) = value
            End Set
        End Property
        
        Public Function IsPODOPRINOSNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN3.PODOPRINOSColumn)
        End Function
        
        Public Sub SetPODOPRINOSNull()
            Me(Me.tableOBRACUN3.PODOPRINOSColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property MZDOPRINOS() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN3.MZDOPRINOSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value MZDOPRINOS because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN3.MZDOPRINOSColumn) = value
            End Set
        End Property
        
        Public Function IsMZDOPRINOSNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN3.MZDOPRINOSColumn)
        End Function
        
        Public Sub SetMZDOPRINOSNull()
            Me(Me.tableOBRACUN3.MZDOPRINOSColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property PZDOPRINOS() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN3.PZDOPRINOSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value PZDOPRINOS because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN3.PZDOPRINOSColumn) = value
            End Set
        End Property
        
        Public Function IsPZDOPRINOSNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN3.PZDOPRINOSColumn)
        End Function
        
        Public Sub SetPZDOPRINOSNull()
            Me(Me.tableOBRACUN3.PZDOPRINOSColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property PRIMATELJDOPRINOS1() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN3.PRIMATELJDOPRINOS1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value PRIMATELJDOPRINOS1 because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN3.PRIMATELJDOPRINOS1Column) = value
            End Set
        End Property
        
        Public Function IsPRIMATELJDOPRINOS1Null() As Boolean
            Return Me.IsNull(Me.tableOBRACUN3.PRIMATELJDOPRINOS1Column)
        End Function
        
        Public Sub SetPRIMATELJDOPRINOS1Null()
            Me(Me.tableOBRACUN3.PRIMATELJDOPRINOS1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Property PRIMATELJDOPRINOS2() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN3.PRIMATELJDOPRINOS2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value PRIMATELJDOPRINOS2 because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN3.PRIMATELJDOPRINOS2Column) = value
            End Set
        End Property
        
        Public Function IsPRIMATELJDOPRINOS2Null() As Boolean
            Return Me.IsNull(Me.tableOBRACUN3.PRIMATELJDOPRINOS2Column)
        End Function
        
        Public Sub SetPRIMATELJDOPRINOS2Null()
            Me(Me.tableOBRACUN3.PRIMATELJDOPRINOS2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Property SIFRAOPISAPLACANJADOPRINOS() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN3.SIFRAOPISAPLACANJADOPRINOSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value SIFRAOPISAPLACANJADOPRINOS because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN3.SIFRAOPISAPLACANJADOPRINOSColumn) = value
            End Set
        End Property
        
        Public Function IsSIFRAOPISAPLACANJADOPRINOSNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN3.SIFRAOPISAPLACANJADOPRINOSColumn)
        End Function
        
        Public Sub SetSIFRAOPISAPLACANJADOPRINOSNull()
            Me(Me.tableOBRACUN3.SIFRAOPISAPLACANJADOPRINOSColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property OPISPLACANJADOPRINOS() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN3.OPISPLACANJADOPRINOSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value OPISPLACANJADOPRINOS because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN3.OPISPLACANJADOPRINOSColumn) = value
            End Set
        End Property
        
        Public Function IsOPISPLACANJADOPRINOSNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN3.OPISPLACANJADOPRINOSColumn)
        End Function
        
        Public Sub SetOPISPLACANJADOPRINOSNull()
            Me(Me.tableOBRACUN3.OPISPLACANJADOPRINOSColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property OBRACUNATIDOPRINOS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN3.OBRACUNATIDOPRINOSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value OBRACUNATIDOPRINOS because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN3.OBRACUNATIDOPRINOSColumn) = value
            End Set
        End Property
        
        Public Function IsOBRACUNATIDOPRINOSNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN3.OBRACUNATIDOPRINOSColumn)
        End Function
        
        Public Sub SetOBRACUNATIDOPRINOSNull()
            Me(Me.tableOBRACUN3.OBRACUNATIDOPRINOSColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property OSNOVICADOPRINOS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN3.OSNOVICADOPRINOSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value OSNOVICADOPRINOS because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN3.OSNOVICADOPRINOSColumn) = value
            End Set
        End Property
        
        Public Function IsOSNOVICADOPRINOSNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN3.OSNOVICADOPRINOSColumn)
        End Function
        
        Public Sub SetOSNOVICADOPRINOSNull()
            Me(Me.tableOBRACUN3.OSNOVICADOPRINOSColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property MINDOPRINOS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN3.MINDOPRINOSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value MINDOPRINOS because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN3.MINDOPRINOSColumn) = value
            End Set
        End Property
        
        Public Function IsMINDOPRINOSNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN3.MINDOPRINOSColumn)
        End Function
        
        Public Sub SetMINDOPRINOSNull()
            Me(Me.tableOBRACUN3.MINDOPRINOSColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property MAXDOPRINOS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN3.MAXDOPRINOSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value MAXDOPRINOS because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN3.MAXDOPRINOSColumn) = value
            End Set
        End Property
        
        Public Function IsMAXDOPRINOSNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN3.MAXDOPRINOSColumn)
        End Function
        
        Public Sub SetMAXDOPRINOSNull()
            Me(Me.tableOBRACUN3.MAXDOPRINOSColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class OBRACUN3RowChangeEvent
        Inherits Global.System.EventArgs
        
        Public eventRow As OBRACUN3Row
        
        Public eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As OBRACUN3Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As OBRACUN3Row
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
    
    Public Class OBRACUN2Row
        Inherits Global.System.Data.DataRow
        
        Public tableOBRACUN2 As OBRACUN2DataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOBRACUN2 = CType(Me.Table,OBRACUN2DataTable)
        End Sub
        
        Public Function GetOBRACUN1Row() As OBRACUN1Row
            Return CType(Me.GetParentRow("OBRACUN1_OBRACUN2"),OBRACUN1Row)
        End Function
        
        Public Property IDOBRACUN() As String
            Get
                Return CType(Me(Me.tableOBRACUN2.IDOBRACUNColumn),String)
            End Get
            Set
                Me(Me.tableOBRACUN2.IDOBRACUNColumn) = value
            End Set
        End Property
        
        Public Function IsIDOBRACUNNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN2.IDOBRACUNColumn)
        End Function
        
        Public Property IDRADNIK() As Integer
            Get
                Return CType(Me(Me.tableOBRACUN2.IDRADNIKColumn),Integer)
            End Get
            Set
                Me(Me.tableOBRACUN2.IDRADNIKColumn) = value
            End Set
        End Property
        
        Public Function IsIDRADNIKNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN2.IDRADNIKColumn)
        End Function
        
        Public Property IDELEMENT() As Integer
            Get
                Return CType(Me(Me.tableOBRACUN2.IDELEMENTColumn),Integer)
            End Get
            Set
                Me(Me.tableOBRACUN2.IDELEMENTColumn) = value
            End Set
        End Property
        
        Public Function IsIDELEMENTNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN2.IDELEMENTColumn)
        End Function
        
        Public Property ELEMENTRAZDOBLJEOD() As Date
            Get
                Return CType(Me(Me.tableOBRACUN2.ELEMENTRAZDOBLJEODColumn),Date)
            End Get
            Set
                Me(Me.tableOBRACUN2.ELEMENTRAZDOBLJEODColumn) = value
            End Set
        End Property
        
        Public Function IsELEMENTRAZDOBLJEODNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN2.ELEMENTRAZDOBLJEODColumn)
        End Function
        
        Public Property ELEMENTRAZDOBLJEDO() As Date
            Get
                Return CType(Me(Me.tableOBRACUN2.ELEMENTRAZDOBLJEDOColumn),Date)
            End Get
            Set
                Me(Me.tableOBRACUN2.ELEMENTRAZDOBLJEDOColumn) = value
            End Set
        End Property
        
        Public Function IsELEMENTRAZDOBLJEDONull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN2.ELEMENTRAZDOBLJEDOColumn)
        End Function
        
        Public Property NAZIVELEMENT() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN2.NAZIVELEMENTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value NAZIVELEMENT because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN2.NAZIVELEMENTColumn) = value
            End Set
        End Property
        
        Public Function IsNAZIVELEMENTNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN2.NAZIVELEMENTColumn)
        End Function
        
        Public Sub SetNAZIVELEMENTNull()
            Me(Me.tableOBRACUN2.NAZIVELEMENTColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property IDVRSTAELEMENTA() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN2.IDVRSTAELEMENTAColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value IDVRSTAELEMENTA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN2.IDVRSTAELEMENTAColumn) = value
            End Set
        End Property
        
        Public Function IsIDVRSTAELEMENTANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN2.IDVRSTAELEMENTAColumn)
        End Function
        
        Public Sub SetIDVRSTAELEMENTANull()
            Me(Me.tableOBRACUN2.IDVRSTAELEMENTAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property NAZIVVRSTAELEMENT() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN2.NAZIVVRSTAELEMENTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value NAZIVVRSTAELEMENT because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN2.NAZIVVRSTAELEMENTColumn) = value
            End Set
        End Property
        
        Public Function IsNAZIVVRSTAELEMENTNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN2.NAZIVVRSTAELEMENTColumn)
        End Function
        
        Public Sub SetNAZIVVRSTAELEMENTNull()
            Me(Me.tableOBRACUN2.NAZIVVRSTAELEMENTColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property IDOSNOVAOSIGURANJA() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN2.IDOSNOVAOSIGURANJAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value IDOSNOVAOSIGURANJA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN2.IDOSNOVAOSIGURANJAColumn) = value
            End Set
        End Property
        
        Public Function IsIDOSNOVAOSIGURANJANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN2.IDOSNOVAOSIGURANJAColumn)
        End Function
        
        Public Sub SetIDOSNOVAOSIGURANJANull()
            Me(Me.tableOBRACUN2.IDOSNOVAOSIGURANJAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property NAZIVOSNOVAOSIGURANJA() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN2.NAZIVOSNOVAOSIGURANJAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value NAZIVOSNOVAOSIGURANJA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN2.NAZIVOSNOVAOSIGURANJAColumn) = value
            End Set
        End Property
        
        Public Function IsNAZIVOSNOVAOSIGURANJANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN2.NAZIVOSNOVAOSIGURANJAColumn)
        End Function
        
        Public Sub SetNAZIVOSNOVAOSIGURANJANull()
            Me(Me.tableOBRACUN2.NAZIVOSNOVAOSIGURANJAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property RAZDOBLJESESMIJEPREKLAPATI() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN2.RAZDOBLJESESMIJEPREKLAPATIColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value RAZDOBLJESESMIJEPREKLAPATI because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN2.RAZDOBLJESESMIJEPREKLAPATIColumn) = value
            End Set
        End Property
        
        Public Function IsRAZDOBLJESESMIJEPREKLAPATINull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN2.RAZDOBLJESESMIJEPREKLAPATIColumn)
        End Function
        
        Public Sub SetRAZDOBLJESESMIJEPREKLAPATINull()
            Me(Me.tableOBRACUN2.RAZDOBLJESESMIJEPREKLAPATIColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property OBRSATI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN2.OBRSATIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value OBRSATI because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN2.OBRSATIColumn) = value
            End Set
        End Property
        
        Public Function IsOBRSATINull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN2.OBRSATIColumn)
        End Function
        
        Public Sub SetOBRSATINull()
            Me(Me.tableOBRACUN2.OBRSATIColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property OBRSATNICA() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN2.OBRSATNICAColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value OBRSATNICA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN2.OBRSATNICAColumn) = value
            End Set
        End Property
        
        Public Function IsOBRSATNICANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN2.OBRSATNICAColumn)
        End Function
        
        Public Sub SetOBRSATNICANull()
            Me(Me.tableOBRACUN2.OBRSATNICAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property OBRIZNOS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN2.OBRIZNOSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value OBRIZNOS because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN2.OBRIZNOSColumn) = value
            End Set
        End Property
        
        Public Function IsOBRIZNOSNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN2.OBRIZNOSColumn)
        End Function
        
        Public Sub SetOBRIZNOSNull()
            Me(Me.tableOBRACUN2.OBRIZNOSColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property OBRPOSTOTAK() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN2.OBRPOSTOTAKColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value OBRPOSTOTAK because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN2.OBRPOSTOTAKColumn) = value
            End Set
        End Property
        
        Public Function IsOBRPOSTOTAKNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN2.OBRPOSTOTAKColumn)
        End Function
        
        Public Sub SetOBRPOSTOTAKNull()
            Me(Me.tableOBRACUN2.OBRPOSTOTAKColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class OBRACUN2RowChangeEvent
        Inherits Global.System.EventArgs
        
        Public eventRow As OBRACUN2Row
        
        Public eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As OBRACUN2Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As OBRACUN2Row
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
    
    Partial Public Class OBRACUN1Row
        Inherits Global.System.Data.DataRow
        
        Public tableOBRACUN1 As OBRACUN1DataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOBRACUN1 = CType(Me.Table,OBRACUN1DataTable)
        End Sub
        
        Public Function GetOBRACUN2Rows() As OBRACUN2Row()
            Return CType(MyBase.GetChildRows("OBRACUN1_OBRACUN2"),OBRACUN2Row())
        End Function
        
        Public Function GetOBRACUN3Rows() As OBRACUN3Row()
            Return CType(MyBase.GetChildRows("OBRACUN1_OBRACUN3"),OBRACUN3Row())
        End Function
        
        Public Function GetOBRACUN4Rows() As OBRACUN4Row()
            Return CType(MyBase.GetChildRows("OBRACUN1_OBRACUN4"),OBRACUN4Row())
        End Function
        
        Public Function GetOBRACUN5Rows() As OBRACUN5Row()
            Return CType(MyBase.GetChildRows("OBRACUN1_OBRACUN5"),OBRACUN5Row())
        End Function
    End Class
    
End Class
