Option Strict Off
Option Explicit On

Partial Public Class RADNIKDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class RADNIKDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Public columnIDRADNIK As Global.System.Data.DataColumn
        
        Public columnAKTIVAN As Global.System.Data.DataColumn
        
        Public columnPREZIME As Global.System.Data.DataColumn
        
        Public columnIME As Global.System.Data.DataColumn
        
        Public columnJMBG As Global.System.Data.DataColumn
        
        Public columnOIB As Global.System.Data.DataColumn
        
        Public columnDATUMRODJENJA As Global.System.Data.DataColumn
        
        Public columnSPOL As Global.System.Data.DataColumn
        
        Public columnulica As Global.System.Data.DataColumn
        
        Public columnmjesto As Global.System.Data.DataColumn
        
        Public columnkucnibroj As Global.System.Data.DataColumn
        
        Public columnOPCINARADAIDOPCINE As Global.System.Data.DataColumn
        
        Public columnOPCINARADANAZIVOPCINE As Global.System.Data.DataColumn
        
        Public columnOPCINASTANOVANJAIDOPCINE As Global.System.Data.DataColumn
        
        Public columnOPCINASTANOVANJANAZIVOPCINE As Global.System.Data.DataColumn
        
        Public columnOPCINASTANOVANJAPRIREZ As Global.System.Data.DataColumn
        
        Public columnOPCINASTANOVANJAVBDIOPCINA As Global.System.Data.DataColumn
        
        Public columnOPCINASTANOVANJAZRNOPCINA As Global.System.Data.DataColumn
        
        Public columnRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA As Global.System.Data.DataColumn
        
        Public columnRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA As Global.System.Data.DataColumn
        
        Public columnIDBANKE As Global.System.Data.DataColumn
        
        Public columnIDBANKE2 As Global.System.Data.DataColumn
        
        Public columnNAZIVBANKE1 As Global.System.Data.DataColumn
        
        Public columnNAZIVBANKE12 As Global.System.Data.DataColumn
        
        Public columnNAZIVBANKE2 As Global.System.Data.DataColumn
        
        Public columnNAZIVBANKE22 As Global.System.Data.DataColumn
        
        Public columnNAZIVBANKE3 As Global.System.Data.DataColumn
        
        Public columnNAZIVBANKE32 As Global.System.Data.DataColumn
        
        Public columnVBDIBANKE As Global.System.Data.DataColumn
        
        Public columnVBDIBANKE2 As Global.System.Data.DataColumn
        
        Public columnZRNBANKE As Global.System.Data.DataColumn
        
        Public columnZRNBANKE2 As Global.System.Data.DataColumn
        
        Public columnTEKUCI As Global.System.Data.DataColumn
        
        Public columnTEKUCI2 As Global.System.Data.DataColumn
        
        Public columnZBIRNINETO As Global.System.Data.DataColumn
        
        Public columnSIFRAOPISAPLACANJANETO As Global.System.Data.DataColumn
        
        Public columnOPISPLACANJANETO As Global.System.Data.DataColumn
        
        Public columnTJEDNIFONDSATI As Global.System.Data.DataColumn
        
        Public columnKOEFICIJENT As Global.System.Data.DataColumn
        
        Public columnPOSTOTAKOSLOBODJENJAODPOREZA As Global.System.Data.DataColumn
        
        Public columnIPIDENTIFIKATOR As Global.System.Data.DataColumn
        
        Public columnUZIMAUOBZIROSNOVICEDOPRINOSA As Global.System.Data.DataColumn
        
        Public columnTJEDNIFONDSATISTAZ As Global.System.Data.DataColumn
        
        Public columnDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI As Global.System.Data.DataColumn
        
        Public columnGODINESTAZA As Global.System.Data.DataColumn
        
        Public columnMJESECISTAZA As Global.System.Data.DataColumn
        
        Public columnDANISTAZA As Global.System.Data.DataColumn
        
        Public columnIDBENEFICIRANI As Global.System.Data.DataColumn
        
        Public columnNAZIVBENEFICIRANI As Global.System.Data.DataColumn
        
        Public columnDATUMPRESTANKARADNOGODNOSA As Global.System.Data.DataColumn
        
        Public columnBROJMIROVINSKOG As Global.System.Data.DataColumn
        
        Public columnBROJZDRAVSTVENOG As Global.System.Data.DataColumn
        
        Public columnMBO As Global.System.Data.DataColumn
        
        Public columnIDTITULA As Global.System.Data.DataColumn
        
        Public columnNAZIVTITULA As Global.System.Data.DataColumn
        
        Public columnIDRADNOMJESTO As Global.System.Data.DataColumn
        
        Public columnNAZIVRADNOMJESTO As Global.System.Data.DataColumn
        
        Public columnIDSTRUCNASPREMA As Global.System.Data.DataColumn
        
        Public columnNAZIVSTRUCNASPREMA As Global.System.Data.DataColumn
        
        Public columnPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA As Global.System.Data.DataColumn
        
        Public columnPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA As Global.System.Data.DataColumn
        
        Public columnIDSTRUKA As Global.System.Data.DataColumn
        
        Public columnNAZIVSTRUKA As Global.System.Data.DataColumn
        
        Public columnIDBRACNOSTANJE As Global.System.Data.DataColumn
        
        Public columnNAZIVBRACNOSTANJE As Global.System.Data.DataColumn
        
        Public columnIDORGDIO As Global.System.Data.DataColumn
        
        Public columnORGANIZACIJSKIDIO As Global.System.Data.DataColumn
        
        Public columnBANKADDIDBANKE As Global.System.Data.DataColumn
        
        Public columnZIRO As Global.System.Data.DataColumn
        
        Public Event RADNIKRowChanged As RADNIKRowChangeEventHandler
        
        Public Event RADNIKRowChanging As RADNIKRowChangeEventHandler
        
        Public Event RADNIKRowDeleted As RADNIKRowChangeEventHandler
        
        Public Event RADNIKRowDeleting As RADNIKRowChangeEventHandler
        
        Public ReadOnly Property DATUMRODJENJAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDATUMRODJENJA
            End Get
        End Property
        
        Public ReadOnly Property SPOLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSPOL
            End Get
        End Property
        
        Public ReadOnly Property ulicaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnulica
            End Get
        End Property
        
        Public ReadOnly Property mjestoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmjesto
            End Get
        End Property
        
        Public ReadOnly Property kucnibrojColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkucnibroj
            End Get
        End Property
        
        Public ReadOnly Property OPCINARADAIDOPCINEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOPCINARADAIDOPCINE
            End Get
        End Property
        
        Public ReadOnly Property OPCINARADANAZIVOPCINEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOPCINARADANAZIVOPCINE
            End Get
        End Property
        
        Public ReadOnly Property OPCINASTANOVANJAIDOPCINEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOPCINASTANOVANJAIDOPCINE
            End Get
        End Property
        
        Public ReadOnly Property OPCINASTANOVANJANAZIVOPCINEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOPCINASTANOVANJANAZIVOPCINE
            End Get
        End Property
        
        Public ReadOnly Property OPCINASTANOVANJAPRIREZColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOPCINASTANOVANJAPRIREZ
            End Get
        End Property
        
        Public ReadOnly Property OPCINASTANOVANJAVBDIOPCINAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOPCINASTANOVANJAVBDIOPCINA
            End Get
        End Property
        
        Public ReadOnly Property OPCINASTANOVANJAZRNOPCINAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOPCINASTANOVANJAZRNOPCINA
            End Get
        End Property
        
        Public ReadOnly Property RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA
            End Get
        End Property
        
        Public ReadOnly Property RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA
            End Get
        End Property
        
        Public ReadOnly Property IDBANKEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDBANKE
            End Get
        End Property
        
        Public ReadOnly Property IDBANKE2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDBANKE2
            End Get
        End Property
        
        Public ReadOnly Property NAZIVBANKE1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNAZIVBANKE1
            End Get
        End Property
        
        Public ReadOnly Property NAZIVBANKE12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNAZIVBANKE12
            End Get
        End Property
        
        Public ReadOnly Property NAZIVBANKE2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNAZIVBANKE2
            End Get
        End Property
        
        Public ReadOnly Property NAZIVBANKE22Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNAZIVBANKE22
            End Get
        End Property
        
        Public ReadOnly Property NAZIVBANKE3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNAZIVBANKE3
            End Get
        End Property
        
        Public ReadOnly Property NAZIVBANKE32Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNAZIVBANKE32
            End Get
        End Property
        
        Public ReadOnly Property VBDIBANKEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVBDIBANKE
            End Get
        End Property
        
        Public ReadOnly Property VBDIBANKE2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVBDIBANKE2
            End Get
        End Property
        
        Public ReadOnly Property ZRNBANKEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZRNBANKE
            End Get
        End Property
        
        Public ReadOnly Property ZRNBANKE2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnZRNBANKE2
            End Get
        End Property
        
        Public ReadOnly Property TEKUCIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEKUCI
            End Get
        End Property
        
        Public ReadOnly Property TEKUCI2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEKUCI2
            End Get
        End Property
        
        Public ReadOnly Property ZBIRNINETOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZBIRNINETO
            End Get
        End Property
        
        Public ReadOnly Property SIFRAOPISAPLACANJANETOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSIFRAOPISAPLACANJANETO
            End Get
        End Property
        
        Public ReadOnly Property OPISPLACANJANETOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOPISPLACANJANETO
            End Get
        End Property
        
        Public ReadOnly Property TJEDNIFONDSATIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTJEDNIFONDSATI
            End Get
        End Property
        
        Public ReadOnly Property KOEFICIJENTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOEFICIJENT
            End Get
        End Property
        
        Public ReadOnly Property POSTOTAKOSLOBODJENJAODPOREZAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPOSTOTAKOSLOBODJENJAODPOREZA
            End Get
        End Property
        
        Public ReadOnly Property IPIDENTIFIKATORColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIPIDENTIFIKATOR
            End Get
        End Property
        
        Public ReadOnly Property UZIMAUOBZIROSNOVICEDOPRINOSAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUZIMAUOBZIROSNOVICEDOPRINOSA
            End Get
        End Property
        
        Public ReadOnly Property TJEDNIFONDSATISTAZColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTJEDNIFONDSATISTAZ
            End Get
        End Property
        
        Public ReadOnly Property DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI
            End Get
        End Property
        
        Public ReadOnly Property GODINESTAZAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGODINESTAZA
            End Get
        End Property
        
        Public ReadOnly Property MJESECISTAZAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMJESECISTAZA
            End Get
        End Property
        
        Public ReadOnly Property DANISTAZAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDANISTAZA
            End Get
        End Property
        
        Public ReadOnly Property IDBENEFICIRANIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDBENEFICIRANI
            End Get
        End Property
        
        Public ReadOnly Property NAZIVBENEFICIRANIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNAZIVBENEFICIRANI
            End Get
        End Property
        
        Public ReadOnly Property DATUMPRESTANKARADNOGODNOSAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDATUMPRESTANKARADNOGODNOSA
            End Get
        End Property
        
        Public ReadOnly Property BROJMIROVINSKOGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBROJMIROVINSKOG
            End Get
        End Property
        
        Public ReadOnly Property BROJZDRAVSTVENOGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBROJZDRAVSTVENOG
            End Get
        End Property
        
        Public ReadOnly Property MBOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMBO
            End Get
        End Property
        
        Public ReadOnly Property IDTITULAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDTITULA
            End Get
        End Property
        
        Public ReadOnly Property NAZIVTITULAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNAZIVTITULA
            End Get
        End Property
        
        Public ReadOnly Property IDRADNOMJESTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDRADNOMJESTO
            End Get
        End Property
        
        Public ReadOnly Property NAZIVRADNOMJESTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNAZIVRADNOMJESTO
            End Get
        End Property
        
        Public ReadOnly Property IDSTRUCNASPREMAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDSTRUCNASPREMA
            End Get
        End Property
        
        Public ReadOnly Property NAZIVSTRUCNASPREMAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNAZIVSTRUCNASPREMA
            End Get
        End Property
        
        Public ReadOnly Property POTREBNASTRUCNASPREMAIDSTRUCNASPREMAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA
            End Get
        End Property
        
        Public ReadOnly Property POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA
            End Get
        End Property
        
        Public ReadOnly Property IDSTRUKAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDSTRUKA
            End Get
        End Property
        
        Public ReadOnly Property NAZIVSTRUKAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNAZIVSTRUKA
            End Get
        End Property
        
        Public ReadOnly Property IDBRACNOSTANJEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDBRACNOSTANJE
            End Get
        End Property
        
        Public ReadOnly Property NAZIVBRACNOSTANJEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNAZIVBRACNOSTANJE
            End Get
        End Property
        
        Public ReadOnly Property IDORGDIOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDORGDIO
            End Get
        End Property
        
        Public ReadOnly Property ORGANIZACIJSKIDIOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnORGANIZACIJSKIDIO
            End Get
        End Property
        
        Public ReadOnly Property BANKADDIDBANKEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBANKADDIDBANKE
            End Get
        End Property
        
        Public ReadOnly Property ZIROColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZIRO
            End Get
        End Property
        
        Public Overloads Sub AddRADNIKRow(ByVal row As RADNIKRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Overloads Function AddRADNIKRow( _
                    ByVal iDRADNIK As Integer,  _
                    ByVal aKTIVAN As Boolean,  _
                    ByVal pREZIME As String,  _
                    ByVal iME As String,  _
                    ByVal jMBG As String,  _
                    ByVal oIB As String,  _
                    ByVal dATUMRODJENJA As Date,  _
                    ByVal sPOL As String,  _
                    ByVal ulica As String,  _
                    ByVal mjesto As String,  _
                    ByVal kucnibroj As String,  _
                    ByVal oPCINARADAIDOPCINE As String,  _
                    ByVal oPCINASTANOVANJAIDOPCINE As String,  _
                    ByVal rADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA As Integer,  _
                    ByVal iDBANKE As Integer,  _
                    ByVal iDBANKE2 As Integer,  _
                    ByVal tEKUCI As String,  _
                    ByVal tEKUCI2 As String,  _
                    ByVal zBIRNINETO As Boolean,  _
                    ByVal sIFRAOPISAPLACANJANETO As String,  _
                    ByVal oPISPLACANJANETO As String,  _
                    ByVal tJEDNIFONDSATI As Decimal,  _
                    ByVal kOEFICIJENT As Decimal,  _
                    ByVal pOSTOTAKOSLOBODJENJAODPOREZA As Decimal,  _
                    ByVal iPIDENTIFIKATOR As String,  _
                    ByVal uZIMAUOBZIROSNOVICEDOPRINOSA As Boolean,  _
                    ByVal tJEDNIFONDSATISTAZ As Decimal,  _
                    ByVal dATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI As Date,  _
                    ByVal gODINESTAZA As Short,  _
                    ByVal mJESECISTAZA As Short,  _
                    ByVal dANISTAZA As Short,  _
                    ByVal iDBENEFICIRANI As String,  _
                    ByVal dATUMPRESTANKARADNOGODNOSA As Date,  _
                    ByVal bROJMIROVINSKOG As String,  _
                    ByVal bROJZDRAVSTVENOG As String,  _
                    ByVal mBO As String,  _
                    ByVal iDTITULA As Integer,  _
                    ByVal iDRADNOMJESTO As Integer,  _
                    ByVal iDSTRUCNASPREMA As Integer,  _
                    ByVal pOTREBNASTRUCNASPREMAIDSTRUCNASPREMA As Integer,  _
                    ByVal iDSTRUKA As Integer,  _
                    ByVal iDBRACNOSTANJE As Integer,  _
                    ByVal iDORGDIO As Integer,  _
                    ByVal bANKADDIDBANKE As Integer,  _
                    ByVal zIRO As String) As RADNIKRow
            Dim rowRADNIKRow As RADNIKRow = CType(Me.NewRow,RADNIKRow)
            rowRADNIKRow.Item("IDRADNIK") = iDRADNIK
            rowRADNIKRow.Item("AKTIVAN") = aKTIVAN
            rowRADNIKRow.Item("PREZIME") = pREZIME
            rowRADNIKRow.Item("IME") = iME
            rowRADNIKRow.Item("JMBG") = jMBG
            rowRADNIKRow.Item("OIB") = oIB
            rowRADNIKRow.Item("DATUMRODJENJA") = dATUMRODJENJA
            rowRADNIKRow.Item("SPOL") = sPOL
            rowRADNIKRow.Item("ulica") = ulica
            rowRADNIKRow.Item("mjesto") = mjesto
            rowRADNIKRow.Item("kucnibroj") = kucnibroj
            rowRADNIKRow.Item("OPCINARADAIDOPCINE") = oPCINARADAIDOPCINE
            rowRADNIKRow.Item("OPCINASTANOVANJAIDOPCINE") = oPCINASTANOVANJAIDOPCINE
            rowRADNIKRow.Item("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA") = rADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA
            rowRADNIKRow.Item("IDBANKE") = iDBANKE
            rowRADNIKRow.Item("IDBANKE2") = iDBANKE2
            rowRADNIKRow.Item("TEKUCI") = tEKUCI
            rowRADNIKRow.Item("TEKUCI2") = tEKUCI2
            rowRADNIKRow.Item("ZBIRNINETO") = zBIRNINETO
            rowRADNIKRow.Item("SIFRAOPISAPLACANJANETO") = sIFRAOPISAPLACANJANETO
            rowRADNIKRow.Item("OPISPLACANJANETO") = oPISPLACANJANETO
            rowRADNIKRow.Item("TJEDNIFONDSATI") = tJEDNIFONDSATI
            rowRADNIKRow.Item("KOEFICIJENT") = kOEFICIJENT
            rowRADNIKRow.Item("POSTOTAKOSLOBODJENJAODPOREZA") = pOSTOTAKOSLOBODJENJAODPOREZA
            rowRADNIKRow.Item("IPIDENTIFIKATOR") = iPIDENTIFIKATOR
            rowRADNIKRow.Item("UZIMAUOBZIROSNOVICEDOPRINOSA") = uZIMAUOBZIROSNOVICEDOPRINOSA
            rowRADNIKRow.Item("TJEDNIFONDSATISTAZ") = tJEDNIFONDSATISTAZ
            rowRADNIKRow.Item("DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI") = dATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI
            rowRADNIKRow.Item("GODINESTAZA") = gODINESTAZA
            rowRADNIKRow.Item("MJESECISTAZA") = mJESECISTAZA
            rowRADNIKRow.Item("DANISTAZA") = dANISTAZA
            rowRADNIKRow.Item("IDBENEFICIRANI") = iDBENEFICIRANI
            rowRADNIKRow.Item("DATUMPRESTANKARADNOGODNOSA") = dATUMPRESTANKARADNOGODNOSA
            rowRADNIKRow.Item("BROJMIROVINSKOG") = bROJMIROVINSKOG
            rowRADNIKRow.Item("BROJZDRAVSTVENOG") = bROJZDRAVSTVENOG
            rowRADNIKRow.Item("MBO") = mBO
            rowRADNIKRow.Item("IDTITULA") = iDTITULA
            rowRADNIKRow.Item("IDRADNOMJESTO") = iDRADNOMJESTO
            rowRADNIKRow.Item("IDSTRUCNASPREMA") = iDSTRUCNASPREMA
            rowRADNIKRow.Item("POTREBNASTRUCNASPREMAIDSTRUCNASPREMA") = pOTREBNASTRUCNASPREMAIDSTRUCNASPREMA
            rowRADNIKRow.Item("IDSTRUKA") = iDSTRUKA
            rowRADNIKRow.Item("IDBRACNOSTANJE") = iDBRACNOSTANJE
            rowRADNIKRow.Item("IDORGDIO") = iDORGDIO
            rowRADNIKRow.Item("BANKADDIDBANKE") = bANKADDIDBANKE
            rowRADNIKRow.Item("ZIRO") = zIRO
            Me.Rows.Add(rowRADNIKRow)
            Return rowRADNIKRow
        End Function
        
        Public Function FindByIDRADNIK(ByVal iDRADNIK As Integer) As RADNIKRow
            Return CType(Me.Rows.Find(New Object() {iDRADNIK}),RADNIKRow)
        End Function
        
        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As RADNIKDataTable = CType(MyBase.Clone,RADNIKDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Friend Sub InitVars()
            Me.columnIDRADNIK = Me.Columns("IDRADNIK")
            Me.columnAKTIVAN = Me.Columns("AKTIVAN")
            Me.columnPREZIME = Me.Columns("PREZIME")
            Me.columnIME = Me.Columns("IME")
            Me.columnJMBG = Me.Columns("JMBG")
            Me.columnOIB = Me.Columns("OIB")
            Me.columnDATUMRODJENJA = Me.Columns("DATUMRODJENJA")
            Me.columnSPOL = Me.Columns("SPOL")
            Me.columnulica = Me.Columns("ulica")
            Me.columnmjesto = Me.Columns("mjesto")
            Me.columnkucnibroj = Me.Columns("kucnibroj")
            Me.columnOPCINARADAIDOPCINE = Me.Columns("OPCINARADAIDOPCINE")
            Me.columnOPCINARADANAZIVOPCINE = Me.Columns("OPCINARADANAZIVOPCINE")
            Me.columnOPCINASTANOVANJAIDOPCINE = Me.Columns("OPCINASTANOVANJAIDOPCINE")
            Me.columnOPCINASTANOVANJANAZIVOPCINE = Me.Columns("OPCINASTANOVANJANAZIVOPCINE")
            Me.columnOPCINASTANOVANJAPRIREZ = Me.Columns("OPCINASTANOVANJAPRIREZ")
            Me.columnOPCINASTANOVANJAVBDIOPCINA = Me.Columns("OPCINASTANOVANJAVBDIOPCINA")
            Me.columnOPCINASTANOVANJAZRNOPCINA = Me.Columns("OPCINASTANOVANJAZRNOPCINA")
            Me.columnRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA = Me.Columns("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA")
            Me.columnRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA = Me.Columns("RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA")
            Me.columnIDBANKE = Me.Columns("IDBANKE")
            Me.columnIDBANKE2 = Me.Columns("IDBANKE2")
            Me.columnNAZIVBANKE1 = Me.Columns("NAZIVBANKE1")
            Me.columnNAZIVBANKE12 = Me.Columns("NAZIVBANKE12")
            Me.columnNAZIVBANKE2 = Me.Columns("NAZIVBANKE2")
            Me.columnNAZIVBANKE22 = Me.Columns("NAZIVBANKE22")
            Me.columnNAZIVBANKE3 = Me.Columns("NAZIVBANKE3")
            Me.columnNAZIVBANKE32 = Me.Columns("NAZIVBANKE32")
            Me.columnVBDIBANKE = Me.Columns("VBDIBANKE")
            Me.columnVBDIBANKE2 = Me.Columns("VBDIBANKE2")
            Me.columnZRNBANKE = Me.Columns("ZRNBANKE")
            Me.columnZRNBANKE2 = Me.Columns("ZRNBANKE2")
            Me.columnTEKUCI = Me.Columns("TEKUCI")
            Me.columnTEKUCI2 = Me.Columns("TEKUCI2")
            Me.columnZBIRNINETO = Me.Columns("ZBIRNINETO")
            Me.columnSIFRAOPISAPLACANJANETO = Me.Columns("SIFRAOPISAPLACANJANETO")
            Me.columnOPISPLACANJANETO = Me.Columns("OPISPLACANJANETO")
            Me.columnTJEDNIFONDSATI = Me.Columns("TJEDNIFONDSATI")
            Me.columnKOEFICIJENT = Me.Columns("KOEFICIJENT")
            Me.columnPOSTOTAKOSLOBODJENJAODPOREZA = Me.Columns("POSTOTAKOSLOBODJENJAODPOREZA")
            Me.columnIPIDENTIFIKATOR = Me.Columns("IPIDENTIFIKATOR")
            Me.columnUZIMAUOBZIROSNOVICEDOPRINOSA = Me.Columns("UZIMAUOBZIROSNOVICEDOPRINOSA")
            Me.columnTJEDNIFONDSATISTAZ = Me.Columns("TJEDNIFONDSATISTAZ")
            Me.columnDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI = Me.Columns("DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI")
            Me.columnGODINESTAZA = Me.Columns("GODINESTAZA")
            Me.columnMJESECISTAZA = Me.Columns("MJESECISTAZA")
            Me.columnDANISTAZA = Me.Columns("DANISTAZA")
            Me.columnIDBENEFICIRANI = Me.Columns("IDBENEFICIRANI")
            Me.columnNAZIVBENEFICIRANI = Me.Columns("NAZIVBENEFICIRANI")
            Me.columnDATUMPRESTANKARADNOGODNOSA = Me.Columns("DATUMPRESTANKARADNOGODNOSA")
            Me.columnBROJMIROVINSKOG = Me.Columns("BROJMIROVINSKOG")
            Me.columnBROJZDRAVSTVENOG = Me.Columns("BROJZDRAVSTVENOG")
            Me.columnMBO = Me.Columns("MBO")
            Me.columnIDTITULA = Me.Columns("IDTITULA")
            Me.columnNAZIVTITULA = Me.Columns("NAZIVTITULA")
            Me.columnIDRADNOMJESTO = Me.Columns("IDRADNOMJESTO")
            Me.columnNAZIVRADNOMJESTO = Me.Columns("NAZIVRADNOMJESTO")
            Me.columnIDSTRUCNASPREMA = Me.Columns("IDSTRUCNASPREMA")
            Me.columnNAZIVSTRUCNASPREMA = Me.Columns("NAZIVSTRUCNASPREMA")
            Me.columnPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA = Me.Columns("POTREBNASTRUCNASPREMAIDSTRUCNASPREMA")
            Me.columnPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA = Me.Columns("POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA")
            Me.columnIDSTRUKA = Me.Columns("IDSTRUKA")
            Me.columnNAZIVSTRUKA = Me.Columns("NAZIVSTRUKA")
            Me.columnIDBRACNOSTANJE = Me.Columns("IDBRACNOSTANJE")
            Me.columnNAZIVBRACNOSTANJE = Me.Columns("NAZIVBRACNOSTANJE")
            Me.columnIDORGDIO = Me.Columns("IDORGDIO")
            Me.columnORGANIZACIJSKIDIO = Me.Columns("ORGANIZACIJSKIDIO")
            Me.columnBANKADDIDBANKE = Me.Columns("BANKADDIDBANKE")
            Me.columnZIRO = Me.Columns("ZIRO")
        End Sub
        
        Public ReadOnly Default Property Item(ByVal index As Integer) As RADNIKRow
            Get
                Return CType(Me.Rows(index),RADNIKRow)
            End Get
        End Property
        
    End Class
    
End Class
