Option Strict Off
Option Explicit On

Partial Public Class OBRACUNDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class OBRACUN1Row
        Inherits Global.System.Data.DataRow
        
        Public Function GetOBRACUN6Rows() As OBRACUN6Row()
            Return CType(MyBase.GetChildRows("OBRACUN1_OBRACUN6"),OBRACUN6Row())
        End Function
        
        Public Function GetOBRACUN7Rows() As OBRACUN7Row()
            Return CType(MyBase.GetChildRows("OBRACUN1_OBRACUN7"),OBRACUN7Row())
        End Function
        
        Public Function GetOBRACUN8Rows() As OBRACUN8Row()
            Return CType(MyBase.GetChildRows("OBRACUN1_OBRACUN8"),OBRACUN8Row())
        End Function
        
        Public Function GetOBRACUNRow() As OBRACUNRow
            Return CType(Me.GetParentRow("OBRACUN_OBRACUN1"),OBRACUNRow)
        End Function
        
        Public Property IDOBRACUN() As String
            Get
                Return CType(Me(Me.tableOBRACUN1.IDOBRACUNColumn),String)
            End Get
            Set
                Me(Me.tableOBRACUN1.IDOBRACUNColumn) = value
            End Set
        End Property
        
        Public Function IsIDOBRACUNNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.IDOBRACUNColumn)
        End Function
        
        Public Property IDRADNIK() As Integer
            Get
                Return CType(Me(Me.tableOBRACUN1.IDRADNIKColumn),Integer)
            End Get
            Set
                Me(Me.tableOBRACUN1.IDRADNIKColumn) = value
            End Set
        End Property
        
        Public Function IsIDRADNIKNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.IDRADNIKColumn)
        End Function
        
        Public Property PREZIME() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.PREZIMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value PREZIME because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.PREZIMEColumn) = value
            End Set
        End Property
        
        Public Function IsPREZIMENull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.PREZIMEColumn)
        End Function
        
        Public Sub SetPREZIMENull()
            Me(Me.tableOBRACUN1.PREZIMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property IME() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.IMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value IME because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.IMEColumn) = value
            End Set
        End Property
        
        Public Function IsIMENull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.IMEColumn)
        End Function
        
        Public Sub SetIMENull()
            Me(Me.tableOBRACUN1.IMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property JMBG() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.JMBGColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value JMBG because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.JMBGColumn) = value
            End Set
        End Property
        
        Public Function IsJMBGNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.JMBGColumn)
        End Function
        
        Public Sub SetJMBGNull()
            Me(Me.tableOBRACUN1.JMBGColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property OIB() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.OIBColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value OIB because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.OIBColumn) = value
            End Set
        End Property
        
        Public Function IsOIBNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.OIBColumn)
        End Function
        
        Public Sub SetOIBNull()
            Me(Me.tableOBRACUN1.OIBColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property PocetakPerioda() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.PocetakPeriodaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value PocetakPerioda because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.PocetakPeriodaColumn) = value
            End Set
        End Property
        
        Public Function IsPocetakPeriodaNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.PocetakPeriodaColumn)
        End Function
        
        Public Sub SetPocetakPeriodaNull()
            Me(Me.tableOBRACUN1.PocetakPeriodaColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property ZavrsetakPerioda() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.ZavrsetakPeriodaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value ZavrsetakPerioda because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.ZavrsetakPeriodaColumn) = value
            End Set
        End Property
        
        Public Function IsZavrsetakPeriodaNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.ZavrsetakPeriodaColumn)
        End Function
        
        Public Sub SetZavrsetakPeriodaNull()
            Me(Me.tableOBRACUN1.ZavrsetakPeriodaColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property ZasticeniIznos() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.ZasticeniIznosColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value ZasticeniIznos because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.ZasticeniIznosColumn) = value
            End Set
        End Property
        
        Public Function IsZasticeniIznosNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.ZasticeniIznosColumn)
        End Function
        
        Public Sub SetZasticeniIznosNull()
            Me(Me.tableOBRACUN1.columnZasticeniIznos) = Global.System.Convert.DBNull
        End Sub
        
        Public Property ADRESA() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.ADRESAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value ADRESA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.ADRESAColumn) = value
            End Set
        End Property
        
        Public Function IsADRESANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.ADRESAColumn)
        End Function
        
        Public Sub SetADRESANull()
            Me(Me.tableOBRACUN1.ADRESAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property DATUMRODJENJA() As Date
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.DATUMRODJENJAColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value DATUMRODJENJA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.DATUMRODJENJAColumn) = value
            End Set
        End Property
        
        Public Function IsDATUMRODJENJANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.DATUMRODJENJAColumn)
        End Function
        
        Public Sub SetDATUMRODJENJANull()
            Me(Me.tableOBRACUN1.DATUMRODJENJAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property SPOL() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.SPOLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value SPOL because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.SPOLColumn) = value
            End Set
        End Property
        
        Public Function IsSPOLNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.SPOLColumn)
        End Function
        
        Public Sub SetSPOLNull()
            Me(Me.tableOBRACUN1.SPOLColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property OPCINARADAIDOPCINE() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.OPCINARADAIDOPCINEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value OPCINARADAIDOPCINE because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.OPCINARADAIDOPCINEColumn) = value
            End Set
        End Property
        
        Public Function IsOPCINARADAIDOPCINENull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.OPCINARADAIDOPCINEColumn)
        End Function
        
        Public Sub SetOPCINARADAIDOPCINENull()
            Me(Me.tableOBRACUN1.OPCINARADAIDOPCINEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property OPCINARADANAZIVOPCINE() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.OPCINARADANAZIVOPCINEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value OPCINARADANAZIVOPCINE because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.OPCINARADANAZIVOPCINEColumn) = value
            End Set
        End Property
        
        Public Function IsOPCINARADANAZIVOPCINENull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.OPCINARADANAZIVOPCINEColumn)
        End Function
        
        Public Sub SetOPCINARADANAZIVOPCINENull()
            Me(Me.tableOBRACUN1.OPCINARADANAZIVOPCINEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property OPCINARADAPRIREZ() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.OPCINARADAPRIREZColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value OPCINARADAPRIREZ because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.OPCINARADAPRIREZColumn) = value
            End Set
        End Property
        
        Public Function IsOPCINARADAPRIREZNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.OPCINARADAPRIREZColumn)
        End Function
        
        Public Sub SetOPCINARADAPRIREZNull()
            Me(Me.tableOBRACUN1.OPCINARADAPRIREZColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property OPCINASTANOVANJAIDOPCINE() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.OPCINASTANOVANJAIDOPCINEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value OPCINASTANOVANJAIDOPCINE because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.OPCINASTANOVANJAIDOPCINEColumn) = value
            End Set
        End Property
        
        Public Function IsOPCINASTANOVANJAIDOPCINENull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.OPCINASTANOVANJAIDOPCINEColumn)
        End Function
        
        Public Sub SetOPCINASTANOVANJAIDOPCINENull()
            Me(Me.tableOBRACUN1.OPCINASTANOVANJAIDOPCINEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property OPCINASTANOVANJANAZIVOPCINE() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.OPCINASTANOVANJANAZIVOPCINEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value OPCINASTANOVANJANAZIVOPCINE because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.OPCINASTANOVANJANAZIVOPCINEColumn) = value
            End Set
        End Property
        
        Public Function IsOPCINASTANOVANJANAZIVOPCINENull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.OPCINASTANOVANJANAZIVOPCINEColumn)
        End Function
        
        Public Sub SetOPCINASTANOVANJANAZIVOPCINENull()
            Me(Me.tableOBRACUN1.OPCINASTANOVANJANAZIVOPCINEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property OPCINASTANOVANJAPRIREZ() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.OPCINASTANOVANJAPRIREZColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value OPCINASTANOVANJAPRIREZ because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.OPCINASTANOVANJAPRIREZColumn) = value
            End Set
        End Property
        
        Public Function IsOPCINASTANOVANJAPRIREZNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.OPCINASTANOVANJAPRIREZColumn)
        End Function
        
        Public Sub SetOPCINASTANOVANJAPRIREZNull()
            Me(Me.tableOBRACUN1.OPCINASTANOVANJAPRIREZColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property SIFRAOPCINESTANOVANJA() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.SIFRAOPCINESTANOVANJAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value SIFRAOPCINESTANOVANJA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.SIFRAOPCINESTANOVANJAColumn) = value
            End Set
        End Property
        
        Public Function IsSIFRAOPCINESTANOVANJANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.SIFRAOPCINESTANOVANJAColumn)
        End Function
        
        Public Sub SetSIFRAOPCINESTANOVANJANull()
            Me(Me.tableOBRACUN1.SIFRAOPCINESTANOVANJAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property IDBENEFICIRANI() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.IDBENEFICIRANIColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value IDBENEFICIRANI because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.IDBENEFICIRANIColumn) = value
            End Set
        End Property
        
        Public Function IsIDBENEFICIRANINull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.IDBENEFICIRANIColumn)
        End Function
        
        Public Sub SetIDBENEFICIRANINull()
            Me(Me.tableOBRACUN1.IDBENEFICIRANIColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property NAZIVBENEFICIRANI() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.NAZIVBENEFICIRANIColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value NAZIVBENEFICIRANI because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.NAZIVBENEFICIRANIColumn) = value
            End Set
        End Property
        
        Public Function IsNAZIVBENEFICIRANINull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.NAZIVBENEFICIRANIColumn)
        End Function
        
        Public Sub SetNAZIVBENEFICIRANINull()
            Me(Me.tableOBRACUN1.NAZIVBENEFICIRANIColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property BROJPRIZNATIHMJESECI() As Short
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.BROJPRIZNATIHMJESECIColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value BROJPRIZNATIHMJESECI because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.BROJPRIZNATIHMJESECIColumn) = value
            End Set
        End Property
        
        Public Function IsBROJPRIZNATIHMJESECINull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.BROJPRIZNATIHMJESECIColumn)
        End Function
        
        Public Sub SetBROJPRIZNATIHMJESECINull()
            Me(Me.tableOBRACUN1.BROJPRIZNATIHMJESECIColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property IDBANKE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.IDBANKEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value IDBANKE because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.IDBANKEColumn) = value
            End Set
        End Property
        
        Public Function IsIDBANKENull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.IDBANKEColumn)
        End Function
        
        Public Sub SetIDBANKENull()
            Me(Me.tableOBRACUN1.IDBANKEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property NAZIVBANKE1() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.NAZIVBANKE1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value NAZIVBANKE1 because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.NAZIVBANKE1Column) = value
            End Set
        End Property
        
        Public Function IsNAZIVBANKE1Null() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.NAZIVBANKE1Column)
        End Function
        
        Public Sub SetNAZIVBANKE1Null()
            Me(Me.tableOBRACUN1.NAZIVBANKE1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Property NAZIVBANKE1Zasticeni() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.NAZIVBANKE1ZasticeniColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value NAZIVBANKE1Zasticeni because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.NAZIVBANKE1ZasticeniColumn) = value
            End Set
        End Property
        
        Public Function IsNAZIVBANKE1ZasticeniNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.NAZIVBANKE1ZasticeniColumn)
        End Function
        
        Public Sub SetNAZIVBANKE1ZasticeniNull()
            Me(Me.tableOBRACUN1.NAZIVBANKE1ZasticeniColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property NAZIVBANKE2() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.NAZIVBANKE2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value NAZIVBANKE2 because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.NAZIVBANKE2Column) = value
            End Set
        End Property
        
        Public Function IsNAZIVBANKE2Null() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.NAZIVBANKE2Column)
        End Function
        
        Public Sub SetNAZIVBANKE2Null()
            Me(Me.tableOBRACUN1.NAZIVBANKE2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Property NAZIVBANKE3() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.NAZIVBANKE3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value NAZIVBANKE3 because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.NAZIVBANKE3Column) = value
            End Set
        End Property
        
        Public Function IsNAZIVBANKE3Null() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.NAZIVBANKE3Column)
        End Function
        
        Public Sub SetNAZIVBANKE3Null()
            Me(Me.tableOBRACUN1.NAZIVBANKE3Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Property VBDIBANKE() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.VBDIBANKEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value VBDIBANKE because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.VBDIBANKEColumn) = value
            End Set
        End Property
        
        Public Function IsVBDIBANKENull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.VBDIBANKEColumn)
        End Function
        
        Public Sub SetVBDIBANKENull()
            Me(Me.tableOBRACUN1.VBDIBANKEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property ZRNBANKE() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.ZRNBANKEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value ZRNBANKE because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.ZRNBANKEColumn) = value
            End Set
        End Property
        
        Public Function IsZRNBANKENull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.ZRNBANKEColumn)
        End Function
        
        Public Sub SetZRNBANKENull()
            Me(Me.tableOBRACUN1.ZRNBANKEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property TEKUCI() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.TEKUCIColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value TEKUCI because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.TEKUCIColumn) = value
            End Set
        End Property
        
        Public Function IsTEKUCINull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.TEKUCIColumn)
        End Function
        
        Public Sub SetTEKUCINull()
            Me(Me.tableOBRACUN1.TEKUCIColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property TEKUCIZasticeni() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.TEKUCIZasticeniColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value TEKUCIZasticeni because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.TEKUCIZasticeniColumn) = value
            End Set
        End Property
        
        Public Function IsTEKUCIZasticeniNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.TEKUCIZasticeniColumn)
        End Function
        
        Public Sub SetTEKUCIZasticeniNull()
            Me(Me.tableOBRACUN1.TEKUCIZasticeniColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
