Partial Public Class RADNIKDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class RADNIK1Row
        Inherits Global.System.Data.DataRow
        
        Public tableRADNIK1 As RADNIK1DataTable
        
        Public Property ZADSATNICA() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK1.ZADSATNICAColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value ZADSATNICA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK1.ZADSATNICAColumn) = value
            End Set
        End Property
        
        Public Function IsZADSATNICANull() As Boolean
            Return Me.IsNull(Me.tableRADNIK1.ZADSATNICAColumn)
        End Function
        
        Public Sub SetZADSATNICANull()
            Me(Me.tableRADNIK1.ZADSATNICAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property ZADPOSTOTAK() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK1.ZADPOSTOTAKColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value ZADPOSTOTAK because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK1.ZADPOSTOTAKColumn) = value
            End Set
        End Property
        
        Public Function IsZADPOSTOTAKNull() As Boolean
            Return Me.IsNull(Me.tableRADNIK1.ZADPOSTOTAKColumn)
        End Function
        
        Public Sub SetZADPOSTOTAKNull()
            Me(Me.tableRADNIK1.ZADPOSTOTAKColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property ZADIZNOS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK1.ZADIZNOSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value ZADIZNOS because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK1.ZADIZNOSColumn) = value
            End Set
        End Property
        
        Public Function IsZADIZNOSNull() As Boolean
            Return Me.IsNull(Me.tableRADNIK1.ZADIZNOSColumn)
        End Function
        
        Public Sub SetZADIZNOSNull()
            Me(Me.tableRADNIK1.ZADIZNOSColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    Public Class RADNIK1RowChangeEvent
        Inherits Global.System.EventArgs
        
        Public eventRow As RADNIK1Row
        
        Public eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As RADNIK1Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As RADNIK1Row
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
    
    Partial Public Class RADNIKRow
        Inherits Global.System.Data.DataRow
        
        Public tableRADNIK As RADNIKDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableRADNIK = CType(Me.Table,RADNIKDataTable)
        End Sub
        
        Public Function GetRADNIK1Rows() As RADNIK1Row()
            Return CType(Me.GetChildRows("RADNIK_RADNIK1"),RADNIK1Row())
        End Function
        
        Public Function GetRADNIK2Rows() As RADNIK2Row()
            Return CType(Me.GetChildRows("RADNIK_RADNIK2"),RADNIK2Row())
        End Function
        
        Public Function GetRADNIK3Rows() As RADNIK3Row()
            Return CType(Me.GetChildRows("RADNIK_RADNIK3"),RADNIK3Row())
        End Function
        
        Public Function GetRADNIK4Rows() As RADNIK4Row()
            Return CType(Me.GetChildRows("RADNIK_RADNIK4"),RADNIK4Row())
        End Function
        
        Public Property IDRADNIK() As Integer
            Get
                Return CType(Me(Me.tableRADNIK.IDRADNIKColumn),Integer)
            End Get
            Set
                Me(Me.tableRADNIK.IDRADNIKColumn) = value
            End Set
        End Property
        
        Public Function IsIDRADNIKNull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.IDRADNIKColumn)
        End Function
        
        Public Property AKTIVAN() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.AKTIVANColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value AKTIVAN because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.AKTIVANColumn) = value
            End Set
        End Property
        
        Public Function IsAKTIVANNull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.AKTIVANColumn)
        End Function
        
        Public Sub SetAKTIVANNull()
            Me(Me.tableRADNIK.AKTIVANColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property PREZIME() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.PREZIMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value PREZIME because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.PREZIMEColumn) = value
            End Set
        End Property
        
        Public Function IsPREZIMENull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.PREZIMEColumn)
        End Function
        
        Public Sub SetPREZIMENull()
            Me(Me.tableRADNIK.PREZIMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property IME() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.IMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value IME because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.IMEColumn) = value
            End Set
        End Property
        
        Public Function IsIMENull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.IMEColumn)
        End Function
        
        Public Sub SetIMENull()
            Me(Me.tableRADNIK.IMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property JMBG() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.JMBGColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value JMBG because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.JMBGColumn) = value
            End Set
        End Property
        
        Public Property OIB() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.OIBColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value OIB because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.OIBColumn) = value
            End Set
        End Property
        
        Public Function IsJMBGNull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.JMBGColumn)
        End Function
        
        Public Function IsOIBNull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.OIBColumn)
        End Function
        
        Public Sub SetJMBGNull()
            Me(Me.tableRADNIK.JMBGColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetOIBNull()
            Me(Me.tableRADNIK.OIBColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property DATUMRODJENJA() As Date
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.DATUMRODJENJAColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value DATUMRODJENJA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.DATUMRODJENJAColumn) = value
            End Set
        End Property
        
        Public Function IsDATUMRODJENJANull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.DATUMRODJENJAColumn)
        End Function
        
        Public Sub SetDATUMRODJENJANull()
            Me(Me.tableRADNIK.DATUMRODJENJAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property SPOL() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.SPOLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value SPOL because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.SPOLColumn) = value
            End Set
        End Property
        
        Public Function IsSPOLNull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.SPOLColumn)
        End Function
        
        Public Sub SetSPOLNull()
            Me(Me.tableRADNIK.SPOLColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property ulica() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.ulicaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value ulica because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.ulicaColumn) = value
            End Set
        End Property
        
        Public Function IsulicaNull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.ulicaColumn)
        End Function
        
        Public Sub SetulicaNull()
            Me(Me.tableRADNIK.ulicaColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property mjesto() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.mjestoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value mjesto because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.mjestoColumn) = value
            End Set
        End Property
        
        Public Function IsmjestoNull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.mjestoColumn)
        End Function
        
        Public Sub SetmjestoNull()
            Me(Me.tableRADNIK.mjestoColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property kucnibroj() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.kucnibrojColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value kucnibroj because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.kucnibrojColumn) = value
            End Set
        End Property
        
        Public Function IskucnibrojNull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.kucnibrojColumn)
        End Function
        
        Public Sub SetkucnibrojNull()
            Me(Me.tableRADNIK.kucnibrojColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property OPCINARADAIDOPCINE() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.OPCINARADAIDOPCINEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value OPCINARADAIDOPCINE because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.OPCINARADAIDOPCINEColumn) = value
            End Set
        End Property
        
        Public Function IsOPCINARADAIDOPCINENull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.OPCINARADAIDOPCINEColumn)
        End Function
        
        Public Sub SetOPCINARADAIDOPCINENull()
            Me(Me.tableRADNIK.OPCINARADAIDOPCINEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property OPCINARADANAZIVOPCINE() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.OPCINARADANAZIVOPCINEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value OPCINARADANAZIVOPCINE because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.OPCINARADANAZIVOPCINEColumn) = value
            End Set
        End Property
        
        Public Function IsOPCINARADANAZIVOPCINENull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.OPCINARADANAZIVOPCINEColumn)
        End Function
        
        Public Sub SetOPCINARADANAZIVOPCINENull()
            Me(Me.tableRADNIK.OPCINARADANAZIVOPCINEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property OPCINASTANOVANJAIDOPCINE() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.OPCINASTANOVANJAIDOPCINEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value OPCINASTANOVANJAIDOPCINE because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.OPCINASTANOVANJAIDOPCINEColumn) = value
            End Set
        End Property
        
        Public Function IsOPCINASTANOVANJAIDOPCINENull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.OPCINASTANOVANJAIDOPCINEColumn)
        End Function
        
        Public Sub SetOPCINASTANOVANJAIDOPCINENull()
            Me(Me.tableRADNIK.OPCINASTANOVANJAIDOPCINEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property OPCINASTANOVANJANAZIVOPCINE() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.OPCINASTANOVANJANAZIVOPCINEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value OPCINASTANOVANJANAZIVOPCINE because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.OPCINASTANOVANJANAZIVOPCINEColumn) = value
            End Set
        End Property
        
        Public Function IsOPCINASTANOVANJANAZIVOPCINENull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.OPCINASTANOVANJANAZIVOPCINEColumn)
        End Function
        
        Public Sub SetOPCINASTANOVANJANAZIVOPCINENull()
            Me(Me.tableRADNIK.OPCINASTANOVANJANAZIVOPCINEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property OPCINASTANOVANJAPRIREZ() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.OPCINASTANOVANJAPRIREZColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value OPCINASTANOVANJAPRIREZ because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.OPCINASTANOVANJAPRIREZColumn) = value
            End Set
        End Property
        
        Public Function IsOPCINASTANOVANJAPRIREZNull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.OPCINASTANOVANJAPRIREZColumn)
        End Function
        
        Public Sub SetOPCINASTANOVANJAPRIREZNull()
            Me(Me.tableRADNIK.OPCINASTANOVANJAPRIREZColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property OPCINASTANOVANJAVBDIOPCINA() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.OPCINASTANOVANJAVBDIOPCINAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value OPCINASTANOVANJAVBDIOPCINA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.OPCINASTANOVANJAVBDIOPCINAColumn) = value
            End Set
        End Property
        
        Public Function IsOPCINASTANOVANJAVBDIOPCINANull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.OPCINASTANOVANJAVBDIOPCINAColumn)
        End Function
        
        Public Sub SetOPCINASTANOVANJAVBDIOPCINANull()
            Me(Me.tableRADNIK.OPCINASTANOVANJAVBDIOPCINAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property OPCINASTANOVANJAZRNOPCINA() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.OPCINASTANOVANJAZRNOPCINAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value OPCINASTANOVANJAZRNOPCINA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.OPCINASTANOVANJAZRNOPCINAColumn) = value
            End Set
        End Property
        
        Public Function IsOPCINASTANOVANJAZRNOPCINANull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.OPCINASTANOVANJAZRNOPCINAColumn)
        End Function
        
        Public Sub SetOPCINASTANOVANJAZRNOPCINANull()
            Me(Me.tableRADNIK.OPCINASTANOVANJAZRNOPCINAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSAColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA because it is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSAColumn) = value
            End Set
        End Property
        
        Public Function IsRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSANull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSAColumn)
        End Function
        
        Public Sub SetRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSANull()
            Me(Me.tableRADNIK.RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA because it is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSAColumn) = value
            End Set
        End Property
        
        Public Function IsRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSANull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSAColumn)
        End Function
        
        Public Sub SetRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSANull()
            Me(Me.tableRADNIK.RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property IDBANKE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.IDBANKEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value IDBANKE because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.IDBANKEColumn) = value
            End Set
        End Property
        
        Public Function IsIDBANKENull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.IDBANKEColumn)
        End Function
        
        Public Sub SetIDBANKENull()
            Me(Me.tableRADNIK.IDBANKEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property IDBANKE2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.IDBANKE2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value IDBANKE2 because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.IDBANKE2Column) = value
            End Set
        End Property
        
        Public Function IsIDBANKE2Null() As Boolean
            Return Me.IsNull(Me.tableRADNIK.IDBANKE2Column)
        End Function
        
        Public Sub SetIDBANKE2Null()
            Me(Me.tableRADNIK.IDBANKE2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Property NAZIVBANKE1() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.NAZIVBANKE1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value NAZIVBANKE1 because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.NAZIVBANKE1Column) = value
            End Set
        End Property
        
        Public Function IsNAZIVBANKE1Null() As Boolean
            Return Me.IsNull(Me.tableRADNIK.NAZIVBANKE1Column)
        End Function
        
        Public Sub SetNAZIVBANKE1Null()
            Me(Me.tableRADNIK.NAZIVBANKE1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Property NAZIVBANKE12() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.NAZIVBANKE12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value NAZIVBANKE12 because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.NAZIVBANKE12Column) = value
            End Set
        End Property
        
        Public Function IsNAZIVBANKE12Null() As Boolean
            Return Me.IsNull(Me.tableRADNIK.NAZIVBANKE12Column)
        End Function
        
        Public Sub SetNAZIVBANKE12Null()
            Me(Me.tableRADNIK.NAZIVBANKE12Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Property NAZIVBANKE2() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.NAZIVBANKE2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value NAZIVBANKE2 because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.NAZIVBANKE2Column) = value
            End Set
        End Property
        
        Public Function IsNAZIVBANKE2Null() As Boolean
            Return Me.IsNull(Me.tableRADNIK.NAZIVBANKE2Column)
        End Function
        
        Public Sub SetNAZIVBANKE2Null()
            Me(Me.tableRADNIK.NAZIVBANKE2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Property NAZIVBANKE22() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.NAZIVBANKE22Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value NAZIVBANKE22 because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.NAZIVBANKE22Column) = value
            End Set
        End Property
        
        Public Function IsNAZIVBANKE22Null() As Boolean
            Return Me.IsNull(Me.tableRADNIK.NAZIVBANKE22Column)
        End Function
        
        Public Sub SetNAZIVBANKE22Null()
            Me(Me.tableRADNIK.NAZIVBANKE22Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Property NAZIVBANKE3() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.NAZIVBANKE3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value NAZIVBANKE3 because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.NAZIVBANKE3Column) = value
            End Set
        End Property
        
        Public Function IsNAZIVBANKE3Null() As Boolean
            Return Me.IsNull(Me.tableRADNIK.NAZIVBANKE3Column)
        End Function
        
    End Class
    
End Class
