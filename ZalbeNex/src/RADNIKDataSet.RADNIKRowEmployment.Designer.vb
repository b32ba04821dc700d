Partial Public Class RADNIKDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class RADNIKRow
        Inherits Global.System.Data.DataRow
        
        Public Sub SetNAZIVBANKE3Null()
            Me(Me.tableRADNIK.NAZIVBANKE3Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Property NAZIVBANKE32() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.NAZIVBANKE32Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value NAZIVBANKE32 because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.NAZIVBANKE32Column) = value
            End Set
        End Property
        
        Public Function IsNAZIVBANKE32Null() As Boolean
            Return Me.IsNull(Me.tableRADNIK.NAZIVBANKE32Column)
        End Function
        
        Public Sub SetNAZIVBANKE32Null()
            Me(Me.tableRADNIK.NAZIVBANKE32Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Property VBDIBANKE() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.VBDIBANKEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value VBDIBANKE because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.VBDIBANKEColumn) = value
            End Set
        End Property
        
        Public Function IsVBDIBANKENull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.VBDIBANKEColumn)
        End Function
        
        Public Sub SetVBDIBANKENull()
            Me(Me.tableRADNIK.VBDIBANKEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property VBDIBANKE2() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.VBDIBANKE2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value VBDIBANKE2 because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.VBDIBANKE2Column) = value
            End Set
        End Property
        
        Public Function IsVBDIBANKE2Null() As Boolean
            Return Me.IsNull(Me.tableRADNIK.VBDIBANKE2Column)
        End Function
        
        Public Sub SetVBDIBANKE2Null()
            Me(Me.tableRADNIK.VBDIBANKE2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Property ZRNBANKE() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.ZRNBANKEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value ZRNBANKE because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.ZRNBANKEColumn) = value
            End Set
        End Property
        
        Public Function IsZRNBANKENull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.ZRNBANKEColumn)
        End Function
        
        Public Sub SetZRNBANKENull()
            Me(Me.tableRADNIK.ZRNBANKEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property ZRNBANKE2() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.ZRNBANKE2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value ZRNBANKE2 because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.ZRNBANKE2Column) = value
            End Set
        End Property
        
        Public Function IsZRNBANKE2Null() As Boolean
            Return Me.IsNull(Me.tableRADNIK.ZRNBANKE2Column)
        End Function
        
        Public Sub SetZRNBANKE2Null()
            Me(Me.tableRADNIK.ZRNBANKE2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Property TEKUCI() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.TEKUCIColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value TEKUCI because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.TEKUCIColumn) = value
            End Set
        End Property
        
        Public Function IsTEKUCINull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.TEKUCIColumn)
        End Function
        
        Public Sub SetTEKUCINull()
            Me(Me.tableRADNIK.TEKUCIColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property TEKUCI2() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.TEKUCI2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value TEKUCI2 because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.TEKUCI2Column) = value
            End Set
        End Property
        
        Public Function IsTEKUCI2Null() As Boolean
            Return Me.IsNull(Me.tableRADNIK.TEKUCI2Column)
        End Function
        
        Public Sub SetTEKUCI2Null()
            Me(Me.tableRADNIK.TEKUCI2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Property ZBIRNINETO() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.ZBIRNINETOColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value ZBIRNINETO because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.ZBIRNINETOColumn) = value
            End Set
        End Property
        
        Public Function IsZBIRNINETONull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.ZBIRNINETOColumn)
        End Function
        
        Public Sub SetZBIRNINETONull()
            Me(Me.tableRADNIK.ZBIRNINETOColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property SIFRAOPISAPLACANJANETO() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.SIFRAOPISAPLACANJANETOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value SIFRAOPISAPLACANJANETO because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.SIFRAOPISAPLACANJANETOColumn) = value
            End Set
        End Property
        
        Public Function IsSIFRAOPISAPLACANJANETONull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.SIFRAOPISAPLACANJANETOColumn)
        End Function
        
        Public Sub SetSIFRAOPISAPLACANJANETONull()
            Me(Me.tableRADNIK.SIFRAOPISAPLACANJANETOColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property OPISPLACANJANETO() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.OPISPLACANJANETOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value OPISPLACANJANETO because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.OPISPLACANJANETOColumn) = value
            End Set
        End Property
        
        Public Function IsOPISPLACANJANETONull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.OPISPLACANJANETOColumn)
        End Function
        
        Public Sub SetOPISPLACANJANETONull()
            Me(Me.tableRADNIK.OPISPLACANJANETOColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property TJEDNIFONDSATI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.TJEDNIFONDSATIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value TJEDNIFONDSATI because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.TJEDNIFONDSATIColumn) = value
            End Set
        End Property
        
        Public Function IsTJEDNIFONDSATINull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.TJEDNIFONDSATIColumn)
        End Function
        
        Public Sub SetTJEDNIFONDSATINull()
            Me(Me.tableRADNIK.TJEDNIFONDSATIColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property KOEFICIJENT() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.KOEFICIJENTColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value KOEFICIJENT because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.KOEFICIJENTColumn) = value
            End Set
        End Property
        
        Public Function IsKOEFICIJENTNull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.KOEFICIJENTColumn)
        End Function
        
        Public Sub SetKOEFICIJENTNull()
            Me(Me.tableRADNIK.KOEFICIJENTColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property POSTOTAKOSLOBODJENJAODPOREZA() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.POSTOTAKOSLOBODJENJAODPOREZAColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value POSTOTAKOSLOBODJENJAODPOREZA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.POSTOTAKOSLOBODJENJAODPOREZAColumn) = value
            End Set
        End Property
        
        Public Function IsPOSTOTAKOSLOBODJENJAODPOREZANull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.POSTOTAKOSLOBODJENJAODPOREZAColumn)
        End Function
        
        Public Sub SetPOSTOTAKOSLOBODJENJAODPOREZANull()
            Me(Me.tableRADNIK.POSTOTAKOSLOBODJENJAODPOREZAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property IPIDENTIFIKATOR() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.IPIDENTIFIKATORColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value IPIDENTIFIKATOR because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.IPIDENTIFIKATORColumn) = value
            End Set
        End Property
        
        Public Function IsIPIDENTIFIKATORNull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.IPIDENTIFIKATORColumn)
        End Function
        
        Public Sub SetIPIDENTIFIKATORNull()
            Me(Me.tableRADNIK.IPIDENTIFIKATORColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property UZIMAUOBZIROSNOVICEDOPRINOSA() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.UZIMAUOBZIROSNOVICEDOPRINOSAColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value UZIMAUOBZIROSNOVICEDOPRINOSA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.UZIMAUOBZIROSNOVICEDOPRINOSAColumn) = value
            End Set
        End Property
        
        Public Function IsUZIMAUOBZIROSNOVICEDOPRINOSANull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.UZIMAUOBZIROSNOVICEDOPRINOSAColumn)
        End Function
        
        Public Sub SetUZIMAUOBZIROSNOVICEDOPRINOSANull()
            Me(Me.tableRADNIK.UZIMAUOBZIROSNOVICEDOPRINOSAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property TJEDNIFONDSATISTAZ() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.TJEDNIFONDSATISTAZColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value TJEDNIFONDSATISTAZ because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.TJEDNIFONDSATISTAZColumn) = value
            End Set
        End Property
        
        Public Function IsTJEDNIFONDSATISTAZNull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.TJEDNIFONDSATISTAZColumn)
        End Function
        
        Public Sub SetTJEDNIFONDSATISTAZNull()
            Me(Me.tableRADNIK.TJEDNIFONDSATISTAZColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI() As Date
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATIColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATIColumn) = value
            End Set
        End Property
        
        Public Function IsDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATINull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATIColumn)
        End Function
        
        Public Sub SetDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATINull()
            Me(Me.tableRADNIK.DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATIColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property GODINESTAZA() As Short
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.GODINESTAZAColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value GODINESTAZA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.GODINESTAZAColumn) = value
            End Set
        End Property
        
        Public Function IsGODINESTAZANull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.GODINESTAZAColumn)
        End Function
        
        Public Sub SetGODINESTAZANull()
            Me(Me.tableRADNIK.GODINESTAZAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property MJESECISTAZA() As Short
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.MJESECISTAZAColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value MJESECISTAZA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.MJESECISTAZAColumn) = value
            End Set
        End Property
        
        Public Function IsMJESECISTAZANull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.MJESECISTAZAColumn)
        End Function
        
        Public Sub SetMJESECISTAZANull()
            Me(Me.tableRADNIK.MJESECISTAZAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property DANISTAZA() As Short
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.DANISTAZAColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value DANISTAZA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.DANISTAZAColumn) = value
            End Set
        End Property
        
        Public Function IsDANISTAZANull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.DANISTAZAColumn)
        End Function
        
        Public Sub SetDANISTAZANull()
            Me(Me.tableRADNIK.DANISTAZAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property IDBENEFICIRANI() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.IDBENEFICIRANIColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value IDBENEFICIRANI because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.IDBENEFICIRANIColumn) = value
            End Set
        End Property
        
        Public Function IsIDBENEFICIRANINull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.IDBENEFICIRANIColumn)
        End Function
        
        Public Sub SetIDBENEFICIRANINull()
            Me(Me.tableRADNIK.IDBENEFICIRANIColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property NAZIVBENEFICIRANI() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.NAZIVBENEFICIRANIColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value NAZIVBENEFICIRANI because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.NAZIVBENEFICIRANIColumn) = value
            End Set
        End Property
        
        Public Function IsNAZIVBENEFICIRANINull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.NAZIVBENEFICIRANIColumn)
        End Function
        
        Public Sub SetNAZIVBENEFICIRANINull()
            Me(Me.tableRADNIK.NAZIVBENEFICIRANIColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property DATUMPRESTANKARADNOGODNOSA() As Date
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.DATUMPRESTANKARADNOGODNOSAColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value DATUMPRESTANKARADNOGODNOSA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.DATUMPRESTANKARADNOGODNOSAColumn) = value
            End Set
        End Property
        
        Public Function IsDATUMPRESTANKARADNOGODNOSANull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.DATUMPRESTANKARADNOGODNOSAColumn)
        End Function
        
        Public Sub SetDATUMPRESTANKARADNOGODNOSANull()
            Me(Me.tableRADNIK.DATUMPRESTANKARADNOGODNOSAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property BROJMIROVINSKOG() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.BROJMIROVINSKOGColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value BROJMIROVINSKOG because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.BROJMIROVINSKOGColumn) = value
            End Set
        End Property
        
        Public Function IsBROJMIROVINSKOGNull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.BROJMIROVINSKOGColumn)
        End Function
        
        Public Sub SetBROJMIROVINSKOGNull()
            Me(Me.tableRADNIK.BROJMIROVINSKOGColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property BROJZDRAVSTVENOG() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.BROJZDRAVSTVENOGColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value BROJZDRAVSTVENOG because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.BROJZDRAVSTVENOGColumn) = value
            End Set
        End Property
        
        Public Function IsBROJZDRAVSTVENOGNull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.BROJZDRAVSTVENOGColumn)
        End Function
        
        Public Sub SetBROJZDRAVSTVENOGNull()
            Me(Me.tableRADNIK.BROJZDRAVSTVENOGColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property MBO() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.MBOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value MBO because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.MBOColumn) = value
            End Set
        End Property
        
        Public Function IsMBONull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.MBOColumn)
        End Function
        
        Public Sub SetMBONull()
            Me(Me.tableRADNIK.MBOColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property IDTITULA() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.IDTITULAColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value IDTITULA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.IDTITULAColumn) = value
            End Set
        End Property
        
        Public Function IsIDTITULANull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.IDTITULAColumn)
        End Function
        
        Public Sub SetIDTITULANull()
            Me(Me.tableRADNIK.IDTITULAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property NAZIVTITULA() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.NAZIVTITULAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value NAZIVTITULA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.NAZIVTITULAColumn) = value
            End Set
        End Property
        
        Public Function IsNAZIVTITULANull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.NAZIVTITULAColumn)
        End Function
        
        Public Sub SetNAZIVTITULANull()
            Me(Me.tableRADNIK.NAZIVTITULAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property IDRADNOMJESTO() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.IDRADNOMJESTOColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value IDRADNOMJESTO because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.IDRADNOMJESTOColumn) = value
            End Set
        End Property
        
        Public Function IsIDRADNOMJESTONull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.IDRADNOMJESTOColumn)
        End Function
        
        Public Sub SetIDRADNOMJESTONull()
            Me(Me.tableRADNIK.IDRADNOMJESTOColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property NAZIVRADNOMJESTO() As String
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.NAZIVRADNOMJESTOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value NAZIVRADNOMJESTO because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.NAZIVRADNOMJESTOColumn) = value
            End Set
        End Property
        
        Public Function IsNAZIVRADNOMJESTONull() As Boolean
            Return Me.IsNull(Me.tableRADNIK.NAZIVRADNOMJESTOColumn)
        End Function
        
        Public Sub SetNAZIVRADNOMJESTONull()
            Me(Me.tableRADNIK.NAZIVRADNOMJESTOColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property IDSTRUCNASPREMA() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableRADNIK.IDSTRUCNASPREMAColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value IDSTRUCNASPREMA because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRADNIK.IDSTRUCNASPREMAColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
