Imports System.ComponentModel

Partial Public Class RADNIKFormUserControl
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance165 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand28 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("RADNIK1", -1)
        Dim UltraGridColumn749 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRADNIK")
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance166 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn750 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ELEMENTZADUZENJEIDELEMENT")
        Dim Appearance167 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance168 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn751 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ELEMENTZADUZENJENAZIVELEMENT")
        Dim Appearance169 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance170 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn752 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ELEMENTZADUZENJEIDVRSTAELEMENTA")
        Dim Appearance171 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance172 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn753 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ELEMENTZADUZENJEIDOSNOVAOSIGURANJA")
        Dim Appearance173 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance174 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn754 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ELEMENTZADUZENJENAZIVOSNOVAOSIGURANJA")
        Dim Appearance175 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance176 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn755 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZADSATI")
        Dim Appearance177 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance178 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn756 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZADSATNICA")
        Dim Appearance179 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance180 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn757 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZADPOSTOTAK")
        Dim Appearance181 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance182 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn758 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZADIZNOS")
        Dim Appearance183 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance184 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance185 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance186 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance187 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance188 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance189 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance190 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance191 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance192 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance193 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance194 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.tabPageRADNIK1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.grdLevelRADNIK1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.dsRADNIKDataSet1 = New ZalbeNex.RADNIKDataSet
        Me.tabPageRADNIK2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.grdLevelRADNIK2 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.tabPageRADNIK3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.grdLevelRADNIK3 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.tabPageRADNIK4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.grdLevelRADNIK4 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Form_Fill_Panel = New System.Windows.Forms.Panel
        Me.textIDBANKE2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel
        Me.textTEKUCI2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.label1IDRADNIK = New Infragistics.Win.Misc.UltraLabel
        Me.textIDRADNIK = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1AKTIVAN = New Infragistics.Win.Misc.UltraLabel
        Me.checkAKTIVAN = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.label1PREZIME = New Infragistics.Win.Misc.UltraLabel
        Me.textPREZIME = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1IME = New Infragistics.Win.Misc.UltraLabel
        Me.textIME = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1JMBG = New Infragistics.Win.Misc.UltraLabel
        Me.textJMBG = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1DATUMRODJENJA = New Infragistics.Win.Misc.UltraLabel
        Me.datePickerDATUMRODJENJA = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.label1SPOL = New Infragistics.Win.Misc.UltraLabel
        Me.textSPOL = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1ulica = New Infragistics.Win.Misc.UltraLabel
        Me.textulica = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1mjesto = New Infragistics.Win.Misc.UltraLabel
        Me.textmjesto = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1kucnibroj = New Infragistics.Win.Misc.UltraLabel
        Me.textkucnibroj = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1OPCINARADAIDOPCINE = New Infragistics.Win.Misc.UltraLabel
        Me.textOPCINARADAIDOPCINE = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1OPCINARADANAZIVOPCINE = New Infragistics.Win.Misc.UltraLabel
        Me.labelOPCINARADANAZIVOPCINE = New Infragistics.Win.Misc.UltraLabel
        Me.label1OPCINASTANOVANJAIDOPCINE = New Infragistics.Win.Misc.UltraLabel
        Me.textOPCINASTANOVANJAIDOPCINE = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1OPCINASTANOVANJANAZIVOPCINE = New Infragistics.Win.Misc.UltraLabel
        Me.labelOPCINASTANOVANJANAZIVOPCINE = New Infragistics.Win.Misc.UltraLabel
        Me.label1OPCINASTANOVANJAPRIREZ = New Infragistics.Win.Misc.UltraLabel
        Me.labelOPCINASTANOVANJAPRIREZ = New Infragistics.Win.Misc.UltraLabel
        Me.label1OPCINASTANOVANJAVBDIOPCINA = New Infragistics.Win.Misc.UltraLabel
        Me.labelOPCINASTANOVANJAVBDIOPCINA = New Infragistics.Win.Misc.UltraLabel
        Me.label1OPCINASTANOVANJAZRNOPCINA = New Infragistics.Win.Misc.UltraLabel
        Me.labelOPCINASTANOVANJAZRNOPCINA = New Infragistics.Win.Misc.UltraLabel
        Me.label1RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA = New Infragistics.Win.Misc.UltraLabel
        Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA = New Infragistics.Win.Misc.UltraLabel
        Me.labelRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA = New Infragistics.Win.Misc.UltraLabel
        Me.label1IDBANKE = New Infragistics.Win.Misc.UltraLabel
        Me.textIDBANKE = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1NAZIVBANKE1 = New Infragistics.Win.Misc.UltraLabel
        Me.labelNAZIVBANKE1 = New Infragistics.Win.Misc.UltraLabel
        Me.label1NAZIVBANKE2 = New Infragistics.Win.Misc.UltraLabel
        Me.labelNAZIVBANKE2 = New Infragistics.Win.Misc.UltraLabel
        Me.label1NAZIVBANKE3 = New Infragistics.Win.Misc.UltraLabel
        Me.labelNAZIVBANKE3 = New Infragistics.Win.Misc.UltraLabel
        Me.label1VBDIBANKE = New Infragistics.Win.Misc.UltraLabel
        Me.labelVBDIBANKE = New Infragistics.Win.Misc.UltraLabel
        Me.label1ZRNBANKE = New Infragistics.Win.Misc.UltraLabel
        Me.labelZRNBANKE = New Infragistics.Win.Misc.UltraLabel
        Me.label1TEKUCI = New Infragistics.Win.Misc.UltraLabel
        Me.textTEKUCI = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1ZBIRNINETO = New Infragistics.Win.Misc.UltraLabel
        Me.checkZBIRNINETO = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.label1SIFRAOPISAPLACANJANETO = New Infragistics.Win.Misc.UltraLabel
        Me.textSIFRAOPISAPLACANJANETO = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1OPISPLACANJANETO = New Infragistics.Win.Misc.UltraLabel
        Me.textOPISPLACANJANETO = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1TJEDNIFONDSATI = New Infragistics.Win.Misc.UltraLabel
        Me.textTJEDNIFONDSATI = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1KOEFICIJENT = New Infragistics.Win.Misc.UltraLabel
        Me.textKOEFICIJENT = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1POSTOTAKOSLOBODJENJAODPOREZA = New Infragistics.Win.Misc.UltraLabel
        Me.textPOSTOTAKOSLOBODJENJAODPOREZA = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1IPIDENTIFIKATOR = New Infragistics.Win.Misc.UltraLabel
        Me.textIPIDENTIFIKATOR = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1UZIMAUOBZIROSNOVICEDOPRINOSA = New Infragistics.Win.Misc.UltraLabel
        Me.checkUZIMAUOBZIROSNOVICEDOPRINOSA = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.label1TJEDNIFONDSATISTAZ = New Infragistics.Win.Misc.UltraLabel
        Me.textTJEDNIFONDSATISTAZ = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI = New Infragistics.Win.Misc.UltraLabel
        Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.label1GODINESTAZA = New Infragistics.Win.Misc.UltraLabel
        Me.textGODINESTAZA = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1MJESECISTAZA = New Infragistics.Win.Misc.UltraLabel
        Me.textMJESECISTAZA = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1DANISTAZA = New Infragistics.Win.Misc.UltraLabel
        Me.textDANISTAZA = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1IDBENEFICIRANI = New Infragistics.Win.Misc.UltraLabel
        Me.textIDBENEFICIRANI = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.label1NAZIVBENEFICIRANI = New Infragistics.Win.Misc.UltraLabel
        Me.labelNAZIVBENEFICIRANI = New Infragistics.Win.Misc.UltraLabel
        Me.label1DATUMPRESTANKARADNOGODNOSA = New Infragistics.Win.Misc.UltraLabel
        Me.datePickerDATUMPRESTANKARADNOGODNOSA = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.label1BROJMIROVINSKOG = New Infragistics.Win.Misc.UltraLabel
        Me.textBROJMIROVINSKOG = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1BROJZDRAVSTVENOG = New Infragistics.Win.Misc.UltraLabel
        Me.textBROJZDRAVSTVENOG = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1MBO = New Infragistics.Win.Misc.UltraLabel
        Me.textMBO = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1IDTITULA = New Infragistics.Win.Misc.UltraLabel
        Me.textIDTITULA = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1NAZIVTITULA = New Infragistics.Win.Misc.UltraLabel
        Me.labelNAZIVTITULA = New Infragistics.Win.Misc.UltraLabel
        Me.label1IDRADNOMJESTO = New Infragistics.Win.Misc.UltraLabel
        Me.textIDRADNOMJESTO = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1NAZIVRADNOMJESTO = New Infragistics.Win.Misc.UltraLabel
        Me.labelNAZIVRADNOMJESTO = New Infragistics.Win.Misc.UltraLabel
        Me.label1IDSTRUCNASPREMA = New Infragistics.Win.Misc.UltraLabel
        Me.textIDSTRUCNASPREMA = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1NAZIVSTRUCNASPREMA = New Infragistics.Win.Misc.UltraLabel
        Me.labelNAZIVSTRUCNASPREMA = New Infragistics.Win.Misc.UltraLabel
        Me.label1POTREBNASTRUCNASPREMAIDSTRUCNASPREMA = New Infragistics.Win.Misc.UltraLabel
        Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA = New Infragistics.Win.Misc.UltraLabel
        Me.labelPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA = New Infragistics.Win.Misc.UltraLabel
        Me.label1IDSTRUKA = New Infragistics.Win.Misc.UltraLabel
        Me.textIDSTRUKA = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1NAZIVSTRUKA = New Infragistics.Win.Misc.UltraLabel
        Me.labelNAZIVSTRUKA = New Infragistics.Win.Misc.UltraLabel
        Me.label1IDBRACNOSTANJE = New Infragistics.Win.Misc.UltraLabel
        Me.textIDBRACNOSTANJE = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1NAZIVBRACNOSTANJE = New Infragistics.Win.Misc.UltraLabel
        Me.labelNAZIVBRACNOSTANJE = New Infragistics.Win.Misc.UltraLabel
        Me.label1IDORGDIO = New Infragistics.Win.Misc.UltraLabel
        Me.textIDORGDIO = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1ORGANIZACIJSKIDIO = New Infragistics.Win.Misc.UltraLabel
        Me.labelORGANIZACIJSKIDIO = New Infragistics.Win.Misc.UltraLabel
        Me.tabtabGrids = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.errorProviderValidator1 = New Vallevan.Win.ErrorProviderValidator(Me.components)
        Me.layoutManagerformRADNIK = New Infragistics.Win.Misc.UltraGridBagLayoutManager(Me.components)
        Me.tabPageRADNIK1.SuspendLayout()
        CType(Me.grdLevelRADNIK1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsRADNIKDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPageRADNIK2.SuspendLayout()
        CType(Me.grdLevelRADNIK2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPageRADNIK3.SuspendLayout()
        CType(Me.grdLevelRADNIK3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPageRADNIK4.SuspendLayout()
        CType(Me.grdLevelRADNIK4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Form_Fill_Panel.SuspendLayout()
        CType(Me.textIDBANKE2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textTEKUCI2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textIDRADNIK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textPREZIME, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textIME, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textJMBG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.datePickerDATUMRODJENJA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textSPOL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textulica, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textmjesto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textkucnibroj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textOPCINARADAIDOPCINE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textOPCINASTANOVANJAIDOPCINE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textIDBANKE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textTEKUCI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textSIFRAOPISAPLACANJANETO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textOPISPLACANJANETO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textTJEDNIFONDSATI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textKOEFICIJENT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textPOSTOTAKOSLOBODJENJAODPOREZA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textIPIDENTIFIKATOR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textTJEDNIFONDSATISTAZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textGODINESTAZA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textMJESECISTAZA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textDANISTAZA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textIDBENEFICIRANI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.datePickerDATUMPRESTANKARADNOGODNOSA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textBROJMIROVINSKOG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textBROJZDRAVSTVENOG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textMBO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textIDTITULA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textIDRADNOMJESTO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textIDSTRUCNASPREMA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textIDSTRUKA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textIDBRACNOSTANJE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textIDORGDIO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabtabGrids, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabtabGrids.SuspendLayout()
        CType(Me.layoutManagerformRADNIK, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabPageRADNIK1
        '
        Me.tabPageRADNIK1.Controls.Add(Me.grdLevelRADNIK1)
        Me.errorProviderValidator1.SetDisplayName(Me.tabPageRADNIK1, "")
        Me.tabPageRADNIK1.Location = New System.Drawing.Point(1, 23)
        Me.tabPageRADNIK1.Name = "tabPageRADNIK1"
        Me.errorProviderValidator1.SetRegularExpression(Me.tabPageRADNIK1, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.tabPageRADNIK1, "")
        Me.errorProviderValidator1.SetRequired(Me.tabPageRADNIK1, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.tabPageRADNIK1, "")
        Me.tabPageRADNIK1.Size = New System.Drawing.Size(798, 220)
        '
        'grdLevelRADNIK1
        '
        Me.grdLevelRADNIK1.DataMember = "RADNIK1"
        Me.grdLevelRADNIK1.DataSource = Me.dsRADNIKDataSet1
        Appearance165.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance165.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance165.TextHAlignAsString = "Left"
        Me.grdLevelRADNIK1.DisplayLayout.Appearance = Appearance165
        UltraGridColumn749.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumn749.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        Appearance36.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance36.TextHAlignAsString = "Right"
        UltraGridColumn749.CellAppearance = Appearance36
        UltraGridColumn749.Format = ""
        Appearance166.BackColor = System.Drawing.Color.MidnightBlue
        Appearance166.ForeColor = System.Drawing.Color.WhiteSmoke
        Appearance166.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        UltraGridColumn749.Header.Appearance = Appearance166
        UltraGridColumn749.Header.VisiblePosition = 0
        UltraGridColumn749.Hidden = True
        UltraGridColumn749.MaskInput = "{LOC}-nnnnnnnn"
        UltraGridColumn749.PromptChar = " "c
        UltraGridColumn749.Width = 89
        UltraGridColumn750.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        Appearance167.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance167.TextHAlignAsString = "Right"
        UltraGridColumn750.CellAppearance = Appearance167
        UltraGridColumn750.Format = ""
        Appearance168.BackColor = System.Drawing.Color.MidnightBlue
        Appearance168.ForeColor = System.Drawing.Color.WhiteSmoke
        Appearance168.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        UltraGridColumn750.Header.Appearance = Appearance168
        UltraGridColumn750.Header.VisiblePosition = 1
        UltraGridColumn750.MaskInput = "{LOC}-nnnnn"
        UltraGridColumn750.PromptChar = " "c
        UltraGridColumn750.Width = 95
        UltraGridColumn751.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumn751.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        Appearance169.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn751.CellAppearance = Appearance169
        UltraGridColumn751.Format = ""
        Appearance170.BackColor = System.Drawing.Color.MidnightBlue
        Appearance170.ForeColor = System.Drawing.Color.WhiteSmoke
        Appearance170.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        UltraGridColumn751.Header.Appearance = Appearance170
        UltraGridColumn751.Header.VisiblePosition = 2
        UltraGridColumn751.Width = 421
        UltraGridColumn752.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumn752.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        Appearance171.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance171.TextHAlignAsString = "Right"
        UltraGridColumn752.CellAppearance = Appearance171
        UltraGridColumn752.Format = ""
        Appearance172.BackColor = System.Drawing.Color.MidnightBlue
        Appearance172.ForeColor = System.Drawing.Color.WhiteSmoke
        Appearance172.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        UltraGridColumn752.Header.Appearance = Appearance172
        UltraGridColumn752.Header.VisiblePosition = 3
        UltraGridColumn752.MaskInput = "{LOC}-nnnnn"
        UltraGridColumn752.PromptChar = " "c
        UltraGridColumn752.Width = 132
        UltraGridColumn753.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumn753.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        Appearance173.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn753.CellAppearance = Appearance173
        UltraGridColumn753.Format = ""
        Appearance174.BackColor = System.Drawing.Color.MidnightBlue
        Appearance174.ForeColor = System.Drawing.Color.WhiteSmoke
        Appearance174.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        UltraGridColumn753.Header.Appearance = Appearance174
        UltraGridColumn753.Header.VisiblePosition = 4
        UltraGridColumn753.Width = 245
        UltraGridColumn754.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumn754.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        Appearance175.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn754.CellAppearance = Appearance175
        UltraGridColumn754.Format = ""
        Appearance176.BackColor = System.Drawing.Color.MidnightBlue
        Appearance176.ForeColor = System.Drawing.Color.WhiteSmoke
        Appearance176.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        UltraGridColumn754.Header.Appearance = Appearance176
        UltraGridColumn754.Header.VisiblePosition = 5
        UltraGridColumn754.Width = 421
        UltraGridColumn755.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        Appearance177.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance177.TextHAlignAsString = "Right"
        UltraGridColumn755.CellAppearance = Appearance177
        UltraGridColumn755.Format = "F2"
        Appearance178.BackColor = System.Drawing.Color.MidnightBlue
        Appearance178.ForeColor = System.Drawing.Color.WhiteSmoke
        Appearance178.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        UltraGridColumn755.Header.Appearance = Appearance178
        UltraGridColumn755.Header.VisiblePosition = 6
        UltraGridColumn755.MaskInput = "{LOC}-nnnnnnnnnn.nn"
        UltraGridColumn755.PromptChar = " "c
        UltraGridColumn755.Width = 86
        UltraGridColumn756.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        Appearance179.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance179.TextHAlignAsString = "Right"
        UltraGridColumn756.CellAppearance = Appearance179
        UltraGridColumn756.Format = "F8"
        Appearance180.BackColor = System.Drawing.Color.MidnightBlue
        Appearance180.ForeColor = System.Drawing.Color.WhiteSmoke
        Appearance180.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        UltraGridColumn756.Header.Appearance = Appearance180
        UltraGridColumn756.Header.VisiblePosition = 7
        UltraGridColumn756.MaskInput = "{LOC}-nnnn.nnnnnnnn"
        UltraGridColumn756.PromptChar = " "c
        UltraGridColumn756.Width = 86
        UltraGridColumn757.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        Appearance181.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance181.TextHAlignAsString = "Right"
        UltraGridColumn757.CellAppearance = Appearance181
        UltraGridColumn757.Format = ""
        Appearance182.BackColor = System.Drawing.Color.MidnightBlue
        Appearance182.ForeColor = System.Drawing.Color.WhiteSmoke
        Appearance182.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        UltraGridColumn757.Header.Appearance = Appearance182
        UltraGridColumn757.Header.VisiblePosition = 8
        UltraGridColumn757.MaskInput = "{LOC}-nnn"
        UltraGridColumn757.PromptChar = " "c
        UltraGridColumn757.Width = 59
        UltraGridColumn758.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        Appearance183.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance183.TextHAlignAsString = "Right"
        UltraGridColumn758.CellAppearance = Appearance183
        UltraGridColumn758.Format = "F2"
        Appearance184.BackColor = System.Drawing.Color.MidnightBlue
        Appearance184.ForeColor = System.Drawing.Color.WhiteSmoke
        Appearance184.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        UltraGridColumn758.Header.Appearance = Appearance184
        UltraGridColumn758.Header.VisiblePosition = 9
        UltraGridColumn758.MaskInput = "{LOC}-nnnnnnnnnn.nn"
        UltraGridColumn758.PromptChar = " "c
        UltraGridColumn758.Width = 86
        UltraGridBand28.Columns.AddRange(New Object() {UltraGridColumn749, UltraGridColumn750, UltraGridColumn751, UltraGridColumn752, UltraGridColumn753, UltraGridColumn754, UltraGridColumn755, UltraGridColumn756, UltraGridColumn757, UltraGridColumn758})
        Appearance185.FontData.BoldAsString = "True"
        Appearance185.FontData.Name = "Tahoma"
        Appearance185.FontData.SizeInPoints = 9.0!
        Appearance185.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand28.Header.Appearance = Appearance185
        Appearance186.BackColor = System.Drawing.Color.MidnightBlue
        Appearance186.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand28.Override.HeaderAppearance = Appearance186
        Appearance187.BorderColor = System.Drawing.Color.DarkGray
        UltraGridBand28.Override.RowAppearance = Appearance187
        Appearance188.BackColor = System.Drawing.Color.CadetBlue
        Appearance188.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand28.Override.SelectedRowAppearance = Appearance188
        Me.grdLevelRADNIK1.DisplayLayout.BandsSerializer.Add(UltraGridBand28)
        Me.grdLevelRADNIK1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance189.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance189.ForeColor = System.Drawing.Color.LightSteelBlue
        Appearance189.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.grdLevelRADNIK1.DisplayLayout.CaptionAppearance = Appearance189
        Appearance190.BackColor = System.Drawing.Color.LightBlue
        Appearance190.BackColorDisabled = System.Drawing.Color.WhiteSmoke
        Me.grdLevelRADNIK1.DisplayLayout.Override.ActiveRowAppearance = Appearance190
        Appearance191.BackColor = System.Drawing.Color.LightBlue
        Appearance191.BackColorDisabled = System.Drawing.Color.WhiteSmoke
        Me.grdLevelRADNIK1.DisplayLayout.Override.AddRowAppearance = Appearance191
        Me.grdLevelRADNIK1.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom
        Appearance192.BackColor = System.Drawing.Color.White
        Me.grdLevelRADNIK1.DisplayLayout.Override.RowAppearance = Appearance192
        Appearance193.BackColor = System.Drawing.Color.White
        Appearance193.BackColorDisabled = System.Drawing.Color.WhiteSmoke
        Me.grdLevelRADNIK1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance193
        Me.errorProviderValidator1.SetDisplayName(Me.grdLevelRADNIK1, "")
        Me.grdLevelRADNIK1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdLevelRADNIK1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.grdLevelRADNIK1.Location = New System.Drawing.Point(0, 0)
        Me.grdLevelRADNIK1.Name = "grdLevelRADNIK1"
        Me.errorProviderValidator1.SetRegularExpression(Me.grdLevelRADNIK1, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.grdLevelRADNIK1, "")
        Me.errorProviderValidator1.SetRequired(Me.grdLevelRADNIK1, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.grdLevelRADNIK1, "")
        Me.grdLevelRADNIK1.Size = New System.Drawing.Size(798, 220)
        Me.grdLevelRADNIK1.TabIndex = 127
        Me.grdLevelRADNIK1.Tag = "RADNIK1"
        '
        'dsRADNIKDataSet1
        '
        Me.dsRADNIKDataSet1.DataSetName = "dsRADNIK"
        Me.dsRADNIKDataSet1.Locale = New System.Globalization.CultureInfo("hr-HR")
        Me.dsRADNIKDataSet1.Namespace = "http://www.tempuri.org/RADNIK"
        '
        'tabPageRADNIK2
        '
        Me.tabPageRADNIK2.Controls.Add(Me.grdLevelRADNIK2)
        Me.errorProviderValidator1.SetDisplayName(Me.tabPageRADNIK2, "")
        Me.tabPageRADNIK2.Location = New System.Drawing.Point(-10000, -10000)
        Me.tabPageRADNIK2.Name = "tabPageRADNIK2"
        Me.errorProviderValidator1.SetRegularExpression(Me.tabPageRADNIK2, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.tabPageRADNIK2, "")
        Me.errorProviderValidator1.SetRequired(Me.tabPageRADNIK2, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.tabPageRADNIK2, "")
        Me.tabPageRADNIK2.Size = New System.Drawing.Size(798, 220)
        '
        'grdLevelRADNIK2
        '
        Me.grdLevelRADNIK2.DataMember = "RADNIK2"
        Me.grdLevelRADNIK2.DataSource = Me.dsRADNIKDataSet1
        Appearance194.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance194.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance194.TextHAlignAsString = "Left"
        Me.grdLevelRADNIK2.DisplayLayout.Appearance = Appearance194
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
        Me.InitializeComponentPart8()
        Me.InitializeComponentPart9()
        Me.InitializeComponentPart10()
        Me.InitializeComponentPart11()
    End Sub

End Class
