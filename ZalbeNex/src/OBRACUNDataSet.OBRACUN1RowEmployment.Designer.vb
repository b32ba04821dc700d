Partial Public Class OBRACUNDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class OBRACUN1Row
        Inherits Global.System.Data.DataRow
        
        Public Property SIFRAOPISAPLACANJANETO() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.SIFRAOPISAPLACANJANETOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value SIFRAOPISAPLACANJANETO because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.SIFRAOPISAPLACANJANETOColumn) = value
            End Set
        End Property
        
        Public Function IsSIFRAOPISAPLACANJANETONull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.SIFRAOPISAPLACANJANETOColumn)
        End Function
        
        Public Sub SetSIFRAOPISAPLACANJANETONull()
            Me(Me.tableOBRACUN1.SIFRAOPISAPLACANJANETOColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property OPISPLACANJANETO() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.OPISPLACANJANETOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value OPISPLACANJANETO because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.OPISPLACANJANETOColumn) = value
            End Set
        End Property
        
        Public Function IsOPISPLACANJANETONull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.OPISPLACANJANETOColumn)
        End Function
        
        Public Sub SetOPISPLACANJANETONull()
            Me(Me.tableOBRACUN1.OPISPLACANJANETOColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property BROJMIROVINSKOG() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.BROJMIROVINSKOGColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value BROJMIROVINSKOG because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.BROJMIROVINSKOGColumn) = value
            End Set
        End Property
        
        Public Function IsBROJMIROVINSKOGNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.BROJMIROVINSKOGColumn)
        End Function
        
        Public Sub SetBROJMIROVINSKOGNull()
            Me(Me.tableOBRACUN1.BROJMIROVINSKOGColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property BROJZDRAVSTVENOG() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.BROJZDRAVSTVENOGColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value BROJZDRAVSTVENOG because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.BROJZDRAVSTVENOGColumn) = value
            End Set
        End Property
        
        Public Function IsBROJZDRAVSTVENOGNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.BROJZDRAVSTVENOGColumn)
        End Function
        
        Public Sub SetBROJZDRAVSTVENOGNull()
            Me(Me.tableOBRACUN1.BROJZDRAVSTVENOGColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property MBO() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.MBOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value MBO because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.MBOColumn) = value
            End Set
        End Property
        
        Public Function IsMBONull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.MBOColumn)
        End Function
        
        Public Sub SetMBONull()
            Me(Me.tableOBRACUN1.MBOColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property POSTOTAKOSLOBODJENJAODPOREZA() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.POSTOTAKOSLOBODJENJAODPOREZAColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value POSTOTAKOSLOBODJENJAODPOREZA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.POSTOTAKOSLOBODJENJAODPOREZAColumn) = value
            End Set
        End Property
        
        Public Function IsPOSTOTAKOSLOBODJENJAODPOREZANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.POSTOTAKOSLOBODJENJAODPOREZAColumn)
        End Function
        
        Public Sub SetPOSTOTAKOSLOBODJENJAODPOREZANull()
            Me(Me.tableOBRACUN1.POSTOTAKOSLOBODJENJAODPOREZAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property KOEFICIJENT() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.KOEFICIJENTColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value KOEFICIJENT because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.KOEFICIJENTColumn) = value
            End Set
        End Property
        
        Public Function IsKOEFICIJENTNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.KOEFICIJENTColumn)
        End Function
        
        Public Sub SetKOEFICIJENTNull()
            Me(Me.tableOBRACUN1.KOEFICIJENTColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property OBRACUNSKIKOEFICIJENT() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.OBRACUNSKIKOEFICIJENTColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value OBRACUNSKIKOEFICIJENT because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.OBRACUNSKIKOEFICIJENTColumn) = value
            End Set
        End Property
        
        Public Function IsOBRACUNSKIKOEFICIJENTNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.OBRACUNSKIKOEFICIJENTColumn)
        End Function
        
        Public Sub SetOBRACUNSKIKOEFICIJENTNull()
            Me(Me.tableOBRACUN1.OBRACUNSKIKOEFICIJENTColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property IDRADNOMJESTO() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.IDRADNOMJESTOColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value IDRADNOMJESTO because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.IDRADNOMJESTOColumn) = value
            End Set
        End Property
        
        Public Function IsIDRADNOMJESTONull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.IDRADNOMJESTOColumn)
        End Function
        
        Public Sub SetIDRADNOMJESTONull()
            Me(Me.tableOBRACUN1.IDRADNOMJESTOColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property NAZIVRADNOMJESTO() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.NAZIVRADNOMJESTOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value NAZIVRADNOMJESTO because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.NAZIVRADNOMJESTOColumn) = value
            End Set
        End Property
        
        Public Function IsNAZIVRADNOMJESTONull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.NAZIVRADNOMJESTOColumn)
        End Function
        
        Public Sub SetNAZIVRADNOMJESTONull()
            Me(Me.tableOBRACUN1.NAZIVRADNOMJESTOColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property IDSTRUCNASPREMA() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.IDSTRUCNASPREMAColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value IDSTRUCNASPREMA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.IDSTRUCNASPREMAColumn) = value
            End Set
        End Property
        
        Public Function IsIDSTRUCNASPREMANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.IDSTRUCNASPREMAColumn)
        End Function
        
        Public Sub SetIDSTRUCNASPREMANull()
            Me(Me.tableOBRACUN1.IDSTRUCNASPREMAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property NAZIVSTRUCNASPREMA() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.NAZIVSTRUCNASPREMAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value NAZIVSTRUCNASPREMA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.NAZIVSTRUCNASPREMAColumn) = value
            End Set
        End Property
        
        Public Function IsNAZIVSTRUCNASPREMANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.NAZIVSTRUCNASPREMAColumn)
        End Function
        
        Public Sub SetNAZIVSTRUCNASPREMANull()
            Me(Me.tableOBRACUN1.NAZIVSTRUCNASPREMAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property POTREBNASTRUCNASPREMAIDSTRUCNASPREMA() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.POTREBNASTRUCNASPREMAIDSTRUCNASPREMAColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value POTREBNASTRUCNASPREMAIDSTRUCNASPREMA because it is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.POTREBNASTRUCNASPREMAIDSTRUCNASPREMAColumn) = value
            End Set
        End Property
        
        Public Function IsPOTREBNASTRUCNASPREMAIDSTRUCNASPREMANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.POTREBNASTRUCNASPREMAIDSTRUCNASPREMAColumn)
        End Function
        
        Public Sub SetPOTREBNASTRUCNASPREMAIDSTRUCNASPREMANull()
            Me(Me.tableOBRACUN1.POTREBNASTRUCNASPREMAIDSTRUCNASPREMAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA because it is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMAColumn) = value
            End Set
        End Property
        
        Public Function IsPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMAColumn)
        End Function
        
        Public Sub SetPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMANull()
            Me(Me.tableOBRACUN1.POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property IDSTRUKA() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.IDSTRUKAColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value IDSTRUKA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.IDSTRUKAColumn) = value
            End Set
        End Property
        
        Public Function IsIDSTRUKANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.IDSTRUKAColumn)
        End Function
        
        Public Sub SetIDSTRUKANull()
            Me(Me.tableOBRACUN1.IDSTRUKAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property NAZIVSTRUKA() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.NAZIVSTRUKAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value NAZIVSTRUKA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.NAZIVSTRUKAColumn) = value
            End Set
        End Property
        
        Public Function IsNAZIVSTRUKANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.NAZIVSTRUKAColumn)
        End Function
        
        Public Sub SetNAZIVSTRUKANull()
            Me(Me.tableOBRACUN1.NAZIVSTRUKAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSAColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA because it is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSAColumn) = value
            End Set
        End Property
        
        Public Function IsRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSAColumn)
        End Function
        
        Public Sub SetRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSANull()
            Me(Me.tableOBRACUN1.RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA() As String
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA because it"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSAColumn) = value
            End Set
        End Property
        
        Public Function IsRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSAColumn)
        End Function
        
        Public Sub SetRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSANull()
            Me(Me.tableOBRACUN1.RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property AKTIVAN() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.AKTIVANColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value AKTIVAN because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.AKTIVANColumn) = value
            End Set
        End Property
        
        Public Function IsAKTIVANNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.AKTIVANColumn)
        End Function
        
        Public Sub SetAKTIVANNull()
            Me(Me.tableOBRACUN1.AKTIVANColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property ISKORISTENOOO() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.ISKORISTENOOOColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value ISKORISTENOOO because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.ISKORISTENOOOColumn) = value
            End Set
        End Property
        
        Public Function IsISKORISTENOOONull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.ISKORISTENOOOColumn)
        End Function
        
        Public Sub SetISKORISTENOOONull()
            Me(Me.tableOBRACUN1.ISKORISTENOOOColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property OBRACUNATIPRIREZ() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.OBRACUNATIPRIREZColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value OBRACUNATIPRIREZ because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.OBRACUNATIPRIREZColumn) = value
            End Set
        End Property
        
        Public Function IsOBRACUNATIPRIREZNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.OBRACUNATIPRIREZColumn)
        End Function
        
        Public Sub SetOBRACUNATIPRIREZNull()
            Me(Me.tableOBRACUN1.OBRACUNATIPRIREZColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property faktoo() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.faktooColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value faktoo because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.faktooColumn) = value
            End Set
        End Property
        
        Public Function IsfaktooNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.faktooColumn)
        End Function
        
        Public Sub SetfaktooNull()
            Me(Me.tableOBRACUN1.faktooColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI() As Date
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATIColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI because it is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATIColumn) = value
            End Set
        End Property
        
        Public Function IsDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATINull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATIColumn)
        End Function
        
        Public Sub SetDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATINull()
            Me(Me.tableOBRACUN1.DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATIColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property TJEDNIFONDSATI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.TJEDNIFONDSATIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value TJEDNIFONDSATI because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.TJEDNIFONDSATIColumn) = value
            End Set
        End Property
        
        Public Function IsTJEDNIFONDSATINull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.TJEDNIFONDSATIColumn)
        End Function
        
        Public Sub SetTJEDNIFONDSATINull()
            Me(Me.tableOBRACUN1.TJEDNIFONDSATIColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property TJEDNIFONDSATISTAZ() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.TJEDNIFONDSATISTAZColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value TJEDNIFONDSATISTAZ because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.TJEDNIFONDSATISTAZColumn) = value
            End Set
        End Property
        
        Public Function IsTJEDNIFONDSATISTAZNull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.TJEDNIFONDSATISTAZColumn)
        End Function
        
        Public Sub SetTJEDNIFONDSATISTAZNull()
            Me(Me.tableOBRACUN1.TJEDNIFONDSATISTAZColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property GODINESTAZA() As Short
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.GODINESTAZAColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value GODINESTAZA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.GODINESTAZAColumn) = value
            End Set
        End Property
        
        Public Function IsGODINESTAZANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.GODINESTAZAColumn)
        End Function
        
        Public Sub SetGODINESTAZANull()
            Me(Me.tableOBRACUN1.GODINESTAZAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property MJESECISTAZA() As Short
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.MJESECISTAZAColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value MJESECISTAZA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.MJESECISTAZAColumn) = value
            End Set
        End Property
        
        Public Function IsMJESECISTAZANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.MJESECISTAZAColumn)
        End Function
        
        Public Sub SetMJESECISTAZANull()
            Me(Me.tableOBRACUN1.MJESECISTAZAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property DANISTAZA() As Short
            Get
                Try 
                    Return CType(Me(Me.tableOBRACUN1.DANISTAZAColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value DANISTAZA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOBRACUN1.DANISTAZAColumn) = value
            End Set
        End Property
        
        Public Function IsDANISTAZANull() As Boolean
            Return Me.IsNull(Me.tableOBRACUN1.DANISTAZAColumn)
        End Function
        
        Public Sub SetDANISTAZANull()
            Me(Me.tableOBRACUN1.DANISTAZAColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
