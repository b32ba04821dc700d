Partial Class cctlRADNIKFormUserControl
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("editorButtonBANKEIDBANKE")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("editorButtonSKUPPOREZAIDOPRINOSARADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(cctlRADNIKFormUserControl))
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.LabelWithDivider16 = New System.Windows.Forms.LabelWithDivider
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel
        Me.textTEKUCI2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.dsRADNIKDataSet1 = New ZalbeNex.RADNIKDataSet
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel
        Me.textIDBANKE2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.labelNAZIVBANKE12 = New Infragistics.Win.Misc.UltraLabel
        Me.textOIB = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.labelOIB = New System.Windows.Forms.Label
        Me.checkUZIMAUOBZIROSNOVICEDOPRINOSA = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.LabelWithDivider7 = New System.Windows.Forms.LabelWithDivider
        Me.LabelWithDivider6 = New System.Windows.Forms.LabelWithDivider
        Me.LabelWithDivider1 = New System.Windows.Forms.LabelWithDivider
        Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1mjesto = New Infragistics.Win.Misc.UltraLabel
        Me.textmjesto = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.LabelWithDivider4 = New System.Windows.Forms.LabelWithDivider
        Me.label1IDRADNIK = New Infragistics.Win.Misc.UltraLabel
        Me.textIDRADNIK = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1OPCINARADAIDOPCINE = New Infragistics.Win.Misc.UltraLabel
        Me.textOPCINARADAIDOPCINE = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1IME = New Infragistics.Win.Misc.UltraLabel
        Me.labelOPCINASTANOVANJANAZIVOPCINE = New Infragistics.Win.Misc.UltraLabel
        Me.label1OPCINASTANOVANJAPRIREZ = New Infragistics.Win.Misc.UltraLabel
        Me.labelOPCINARADANAZIVOPCINE = New Infragistics.Win.Misc.UltraLabel
        Me.LabelWithDivider2 = New System.Windows.Forms.LabelWithDivider
        Me.label1AKTIVAN = New Infragistics.Win.Misc.UltraLabel
        Me.label1OPCINASTANOVANJAIDOPCINE = New Infragistics.Win.Misc.UltraLabel
        Me.textOPCINASTANOVANJAIDOPCINE = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.checkAKTIVAN = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.label1PREZIME = New Infragistics.Win.Misc.UltraLabel
        Me.textPREZIME = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.LabelWithDivider5 = New System.Windows.Forms.LabelWithDivider
        Me.textIME = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1JMBG = New Infragistics.Win.Misc.UltraLabel
        Me.textJMBG = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.labelOPCINASTANOVANJAPRIREZ = New Infragistics.Win.Misc.UltraLabel
        Me.label1DATUMRODJENJA = New Infragistics.Win.Misc.UltraLabel
        Me.datePickerDATUMRODJENJA = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.label1SPOL = New Infragistics.Win.Misc.UltraLabel
        Me.textSPOL = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.LabelWithDivider3 = New System.Windows.Forms.LabelWithDivider
        Me.label1ulica = New Infragistics.Win.Misc.UltraLabel
        Me.label1RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA = New Infragistics.Win.Misc.UltraLabel
        Me.textulica = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.labelRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA = New Infragistics.Win.Misc.UltraLabel
        Me.label1kucnibroj = New Infragistics.Win.Misc.UltraLabel
        Me.textkucnibroj = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1IDBANKE = New Infragistics.Win.Misc.UltraLabel
        Me.textIDBANKE = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.labelNAZIVBANKE1 = New Infragistics.Win.Misc.UltraLabel
        Me.label1TEKUCI = New Infragistics.Win.Misc.UltraLabel
        Me.textTEKUCI = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1ZBIRNINETO = New Infragistics.Win.Misc.UltraLabel
        Me.checkZBIRNINETO = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.label1SIFRAOPISAPLACANJANETO = New Infragistics.Win.Misc.UltraLabel
        Me.textSIFRAOPISAPLACANJANETO = New Infragistics.Win.UltraWinEditors.UltraTextEditor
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
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.textRADNISTAZDANASMJESECI = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.textRADNISTAZDANASDANA = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.textRADNISTAZDANASGODINA = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.LabelWithDivider15 = New System.Windows.Forms.LabelWithDivider
        Me.LabelWithDivider12 = New System.Windows.Forms.LabelWithDivider
        Me.LabelWithDivider11 = New System.Windows.Forms.LabelWithDivider
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.LabelWithDivider10 = New System.Windows.Forms.LabelWithDivider
        Me.LabelWithDivider9 = New System.Windows.Forms.LabelWithDivider
        Me.LabelWithDivider8 = New System.Windows.Forms.LabelWithDivider
        Me.labelNAZIVBENEFICIRANI = New Infragistics.Win.Misc.UltraLabel
        Me.label1DATUMPRESTANKARADNOGODNOSA = New Infragistics.Win.Misc.UltraLabel
        Me.datePickerDATUMPRESTANKARADNOGODNOSA = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.label1TJEDNIFONDSATISTAZ = New Infragistics.Win.Misc.UltraLabel
        Me.textTJEDNIFONDSATISTAZ = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI = New Infragistics.Win.Misc.UltraLabel
        Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.label1GODINESTAZA = New Infragistics.Win.Misc.UltraLabel
        Me.label1MJESECISTAZA = New Infragistics.Win.Misc.UltraLabel
        Me.textMJESECISTAZA = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1DANISTAZA = New Infragistics.Win.Misc.UltraLabel
        Me.textDANISTAZA = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1IDBENEFICIRANI = New Infragistics.Win.Misc.UltraLabel
        Me.textIDBENEFICIRANI = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.textGODINESTAZA = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.textIDSTRUCNASPREMA = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.LabelWithDivider14 = New System.Windows.Forms.LabelWithDivider
        Me.LabelWithDivider13 = New System.Windows.Forms.LabelWithDivider
        Me.textIDRADNOMJESTO = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.labelNAZIVRADNOMJESTO = New Infragistics.Win.Misc.UltraLabel
        Me.label1IDSTRUCNASPREMA = New Infragistics.Win.Misc.UltraLabel
        Me.labelNAZIVSTRUCNASPREMA = New Infragistics.Win.Misc.UltraLabel
        Me.label1POTREBNASTRUCNASPREMAIDSTRUCNASPREMA = New Infragistics.Win.Misc.UltraLabel
        Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.labelPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA = New Infragistics.Win.Misc.UltraLabel
        Me.label1IDSTRUKA = New Infragistics.Win.Misc.UltraLabel
        Me.textIDSTRUKA = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.labelNAZIVSTRUKA = New Infragistics.Win.Misc.UltraLabel
        Me.label1BROJMIROVINSKOG = New Infragistics.Win.Misc.UltraLabel
        Me.textBROJMIROVINSKOG = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1BROJZDRAVSTVENOG = New Infragistics.Win.Misc.UltraLabel
        Me.label1IDBRACNOSTANJE = New Infragistics.Win.Misc.UltraLabel
        Me.textBROJZDRAVSTVENOG = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1MBO = New Infragistics.Win.Misc.UltraLabel
        Me.textMBO = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1IDTITULA = New Infragistics.Win.Misc.UltraLabel
        Me.textIDTITULA = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.labelNAZIVTITULA = New Infragistics.Win.Misc.UltraLabel
        Me.textIDBRACNOSTANJE = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.labelNAZIVBRACNOSTANJE = New Infragistics.Win.Misc.UltraLabel
        Me.label1IDORGDIO = New Infragistics.Win.Misc.UltraLabel
        Me.textIDORGDIO = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.labelORGANIZACIJSKIDIO = New Infragistics.Win.Misc.UltraLabel
        Me.label1IDRADNOMJESTO = New Infragistics.Win.Misc.UltraLabel
        Me.Form_Fill_Panel = New System.Windows.Forms.Panel
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.errorProviderValidator1 = New Vallevan.Win.ErrorProviderValidator(Me.components)
        Me.UltraTabPageControl1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.textTEKUCI2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsRADNIKDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textIDBANKE2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textOIB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textmjesto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textIDRADNIK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textOPCINARADAIDOPCINE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textOPCINASTANOVANJAIDOPCINE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textPREZIME, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textIME, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textJMBG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.datePickerDATUMRODJENJA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textSPOL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textulica, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textkucnibroj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textIDBANKE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textTEKUCI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textSIFRAOPISAPLACANJANETO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textOPISPLACANJANETO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textTJEDNIFONDSATI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textKOEFICIJENT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textPOSTOTAKOSLOBODJENJAODPOREZA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textIPIDENTIFIKATOR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.textRADNISTAZDANASMJESECI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textRADNISTAZDANASDANA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textRADNISTAZDANASGODINA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.datePickerDATUMPRESTANKARADNOGODNOSA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textTJEDNIFONDSATISTAZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textMJESECISTAZA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textDANISTAZA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textIDBENEFICIRANI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textGODINESTAZA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.textIDSTRUCNASPREMA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textIDRADNOMJESTO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textIDSTRUKA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textBROJMIROVINSKOG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textBROJZDRAVSTVENOG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textMBO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textIDTITULA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textIDBRACNOSTANJE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textIDORGDIO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Form_Fill_Panel.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Panel1)
        Me.errorProviderValidator1.SetDisplayName(Me.UltraTabPageControl1, "")
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(2, 21)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.errorProviderValidator1.SetRegularExpression(Me.UltraTabPageControl1, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.UltraTabPageControl1, "")
        Me.errorProviderValidator1.SetRequired(Me.UltraTabPageControl1, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.UltraTabPageControl1, "")
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(784, 545)
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.LabelWithDivider16)
        Me.Panel1.Controls.Add(Me.UltraLabel8)
        Me.Panel1.Controls.Add(Me.textTEKUCI2)
        Me.Panel1.Controls.Add(Me.UltraLabel7)
        Me.Panel1.Controls.Add(Me.textIDBANKE2)
        Me.Panel1.Controls.Add(Me.labelNAZIVBANKE12)
        Me.Panel1.Controls.Add(Me.textOIB)
        Me.Panel1.Controls.Add(Me.labelOIB)
        Me.Panel1.Controls.Add(Me.checkUZIMAUOBZIROSNOVICEDOPRINOSA)
        Me.Panel1.Controls.Add(Me.LabelWithDivider7)
        Me.Panel1.Controls.Add(Me.LabelWithDivider6)
        Me.Panel1.Controls.Add(Me.LabelWithDivider1)
        Me.Panel1.Controls.Add(Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA)
        Me.Panel1.Controls.Add(Me.label1mjesto)
        Me.Panel1.Controls.Add(Me.textmjesto)
        Me.Panel1.Controls.Add(Me.LabelWithDivider4)
        Me.Panel1.Controls.Add(Me.label1IDRADNIK)
        Me.Panel1.Controls.Add(Me.textIDRADNIK)
        Me.Panel1.Controls.Add(Me.label1OPCINARADAIDOPCINE)
        Me.Panel1.Controls.Add(Me.textOPCINARADAIDOPCINE)
        Me.Panel1.Controls.Add(Me.label1IME)
        Me.Panel1.Controls.Add(Me.labelOPCINASTANOVANJANAZIVOPCINE)
        Me.Panel1.Controls.Add(Me.label1OPCINASTANOVANJAPRIREZ)
        Me.Panel1.Controls.Add(Me.labelOPCINARADANAZIVOPCINE)
        Me.Panel1.Controls.Add(Me.LabelWithDivider2)
        Me.Panel1.Controls.Add(Me.label1AKTIVAN)
        Me.Panel1.Controls.Add(Me.label1OPCINASTANOVANJAIDOPCINE)
        Me.Panel1.Controls.Add(Me.textOPCINASTANOVANJAIDOPCINE)
        Me.Panel1.Controls.Add(Me.checkAKTIVAN)
        Me.Panel1.Controls.Add(Me.label1PREZIME)
        Me.Panel1.Controls.Add(Me.textPREZIME)
        Me.Panel1.Controls.Add(Me.LabelWithDivider5)
        Me.Panel1.Controls.Add(Me.textIME)
        Me.Panel1.Controls.Add(Me.label1JMBG)
        Me.Panel1.Controls.Add(Me.textJMBG)
        Me.Panel1.Controls.Add(Me.labelOPCINASTANOVANJAPRIREZ)
        Me.Panel1.Controls.Add(Me.label1DATUMRODJENJA)
        Me.Panel1.Controls.Add(Me.datePickerDATUMRODJENJA)
        Me.Panel1.Controls.Add(Me.label1SPOL)
        Me.Panel1.Controls.Add(Me.textSPOL)
        Me.Panel1.Controls.Add(Me.LabelWithDivider3)
        Me.Panel1.Controls.Add(Me.label1ulica)
        Me.Panel1.Controls.Add(Me.label1RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA)
        Me.Panel1.Controls.Add(Me.textulica)
        Me.Panel1.Controls.Add(Me.labelRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA)
        Me.Panel1.Controls.Add(Me.label1kucnibroj)
        Me.Panel1.Controls.Add(Me.textkucnibroj)
        Me.Panel1.Controls.Add(Me.label1IDBANKE)
        Me.Panel1.Controls.Add(Me.textIDBANKE)
        Me.Panel1.Controls.Add(Me.labelNAZIVBANKE1)
        Me.Panel1.Controls.Add(Me.label1TEKUCI)
        Me.Panel1.Controls.Add(Me.textTEKUCI)
        Me.Panel1.Controls.Add(Me.label1ZBIRNINETO)
        Me.Panel1.Controls.Add(Me.checkZBIRNINETO)
        Me.Panel1.Controls.Add(Me.label1SIFRAOPISAPLACANJANETO)
        Me.Panel1.Controls.Add(Me.textSIFRAOPISAPLACANJANETO)
        Me.Panel1.Controls.Add(Me.textOPISPLACANJANETO)
        Me.Panel1.Controls.Add(Me.label1TJEDNIFONDSATI)
        Me.Panel1.Controls.Add(Me.textTJEDNIFONDSATI)
        Me.Panel1.Controls.Add(Me.label1KOEFICIJENT)
        Me.Panel1.Controls.Add(Me.textKOEFICIJENT)
        Me.Panel1.Controls.Add(Me.label1POSTOTAKOSLOBODJENJAODPOREZA)
        Me.Panel1.Controls.Add(Me.textPOSTOTAKOSLOBODJENJAODPOREZA)
        Me.Panel1.Controls.Add(Me.label1IPIDENTIFIKATOR)
        Me.Panel1.Controls.Add(Me.textIPIDENTIFIKATOR)
        Me.Panel1.Controls.Add(Me.label1UZIMAUOBZIROSNOVICEDOPRINOSA)
        Me.errorProviderValidator1.SetDisplayName(Me.Panel1, "")
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.errorProviderValidator1.SetRegularExpression(Me.Panel1, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.Panel1, "")
        Me.errorProviderValidator1.SetRequired(Me.Panel1, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.Panel1, "")
        Me.Panel1.Size = New System.Drawing.Size(784, 545)
        Me.Panel1.TabIndex = 67
        '
        'LabelWithDivider16
        '
        Me.errorProviderValidator1.SetDisplayName(Me.LabelWithDivider16, "")
        Me.LabelWithDivider16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelWithDivider16.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.LabelWithDivider16.Location = New System.Drawing.Point(438, 286)
        Me.LabelWithDivider16.Name = "LabelWithDivider16"
        Me.errorProviderValidator1.SetRegularExpression(Me.LabelWithDivider16, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.LabelWithDivider16, "")
        Me.errorProviderValidator1.SetRequired(Me.LabelWithDivider16, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.LabelWithDivider16, "")
        Me.LabelWithDivider16.Size = New System.Drawing.Size(340, 16)
        Me.LabelWithDivider16.TabIndex = 76
        Me.LabelWithDivider16.Text = "Zaštićeni tekući račun"
        '
        'UltraLabel8
        '
        Appearance1.ForeColor = System.Drawing.Color.Black
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance1
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.UltraLabel8, "")
        Me.UltraLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.UltraLabel8.Location = New System.Drawing.Point(446, 326)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.errorProviderValidator1.SetRegularExpression(Me.UltraLabel8, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.UltraLabel8, "")
        Me.errorProviderValidator1.SetRequired(Me.UltraLabel8, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.UltraLabel8, "")
        Me.UltraLabel8.Size = New System.Drawing.Size(70, 23)
        Me.UltraLabel8.TabIndex = 75
        Me.UltraLabel8.Tag = "labelTEKUCI"
        Me.UltraLabel8.Text = "Tekući račun:"
        '
        'textTEKUCI2
        '
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textTEKUCI2.Appearance = Appearance4
        Me.textTEKUCI2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textTEKUCI2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.TEKUCI2"))
        Me.errorProviderValidator1.SetDisplayName(Me.textTEKUCI2, "")
        Me.textTEKUCI2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textTEKUCI2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textTEKUCI2.Location = New System.Drawing.Point(518, 328)
        Me.textTEKUCI2.MaxLength = 10
        Me.textTEKUCI2.Name = "textTEKUCI2"
        Me.errorProviderValidator1.SetRegularExpression(Me.textTEKUCI2, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textTEKUCI2, "")
        Me.errorProviderValidator1.SetRequired(Me.textTEKUCI2, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textTEKUCI2, "")
        Me.textTEKUCI2.Size = New System.Drawing.Size(100, 21)
        Me.textTEKUCI2.TabIndex = 74
        Me.textTEKUCI2.Tag = "TEKUCI"
        '
        'dsRADNIKDataSet1
        '
        Me.dsRADNIKDataSet1.DataSetName = "dsRADNIK"
        Me.dsRADNIKDataSet1.Locale = New System.Globalization.CultureInfo("hr-HR")
        Me.dsRADNIKDataSet1.Namespace = "http://www.tempuri.org/RADNIK"
        '
        'UltraLabel7
        '
        Appearance5.ForeColor = System.Drawing.Color.Black
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance5
        Me.UltraLabel7.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.UltraLabel7, "")
        Me.UltraLabel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.UltraLabel7.Location = New System.Drawing.Point(446, 302)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.errorProviderValidator1.SetRegularExpression(Me.UltraLabel7, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.UltraLabel7, "")
        Me.errorProviderValidator1.SetRequired(Me.UltraLabel7, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.UltraLabel7, "")
        Me.UltraLabel7.Size = New System.Drawing.Size(70, 23)
        Me.UltraLabel7.TabIndex = 73
        Me.UltraLabel7.Tag = "labelIDBANKE"
        Me.UltraLabel7.Text = "Banka:"
        '
        'textIDBANKE2
        '
        Appearance6.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance6.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textIDBANKE2.Appearance = Appearance6
        Me.textIDBANKE2.BackColor = System.Drawing.SystemColors.ControlLightLight
        EditorButton1.Key = "editorButtonBANKEIDBANKE"
        EditorButton1.Tag = "editorButtonBANKEIDBANKE"
        EditorButton1.Text = "..."
        Me.textIDBANKE2.ButtonsRight.Add(EditorButton1)
        Me.textIDBANKE2.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRADNIKDataSet1, "RADNIK.IDBANKE2"))
        Me.errorProviderValidator1.SetDisplayName(Me.textIDBANKE2, "")
        Me.textIDBANKE2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textIDBANKE2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textIDBANKE2.Location = New System.Drawing.Point(518, 304)
        Me.textIDBANKE2.MaskInput = "{LOC}-nnnnn"
        Me.textIDBANKE2.Name = "textIDBANKE2"
        Me.textIDBANKE2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.errorProviderValidator1.SetRegularExpression(Me.textIDBANKE2, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textIDBANKE2, "")
        Me.errorProviderValidator1.SetRequired(Me.textIDBANKE2, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textIDBANKE2, "")
        Me.textIDBANKE2.Size = New System.Drawing.Size(68, 21)
        Me.textIDBANKE2.TabIndex = 71
        Me.textIDBANKE2.Tag = "IDBANKE"
        '
        'labelNAZIVBANKE12
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.labelNAZIVBANKE12.Appearance = Appearance7
        Me.labelNAZIVBANKE12.BackColorInternal = System.Drawing.Color.Transparent
        Me.labelNAZIVBANKE12.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.NAZIVBANKE12"))
        Me.errorProviderValidator1.SetDisplayName(Me.labelNAZIVBANKE12, "")
        Me.labelNAZIVBANKE12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.labelNAZIVBANKE12.ForeColor = System.Drawing.Color.MidnightBlue
        Me.labelNAZIVBANKE12.Location = New System.Drawing.Point(606, 306)
        Me.labelNAZIVBANKE12.Name = "labelNAZIVBANKE12"
        Me.errorProviderValidator1.SetRegularExpression(Me.labelNAZIVBANKE12, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.labelNAZIVBANKE12, "")
        Me.errorProviderValidator1.SetRequired(Me.labelNAZIVBANKE12, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.labelNAZIVBANKE12, "")
        Me.labelNAZIVBANKE12.Size = New System.Drawing.Size(166, 20)
        Me.labelNAZIVBANKE12.TabIndex = 72
        Me.labelNAZIVBANKE12.Tag = "NAZIVBANKE12"
        '
        'textOIB
        '
        Appearance8.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance8.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textOIB.Appearance = Appearance8
        Me.textOIB.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textOIB.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.OIB"))
        Me.errorProviderValidator1.SetDisplayName(Me.textOIB, "")
        Me.textOIB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textOIB.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textOIB.Location = New System.Drawing.Point(304, 72)
        Me.textOIB.MaxLength = 11
        Me.textOIB.Name = "textOIB"
        Me.errorProviderValidator1.SetRegularExpression(Me.textOIB, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textOIB, "")
        Me.errorProviderValidator1.SetRequired(Me.textOIB, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textOIB, "")
        Me.textOIB.Size = New System.Drawing.Size(120, 21)
        Me.textOIB.TabIndex = 5
        Me.textOIB.Tag = "OIB"
        '
        'labelOIB
        '
        Me.errorProviderValidator1.SetDisplayName(Me.labelOIB, "")
        Me.labelOIB.Location = New System.Drawing.Point(272, 74)
        Me.labelOIB.Name = "labelOIB"
        Me.errorProviderValidator1.SetRegularExpression(Me.labelOIB, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.labelOIB, "")
        Me.errorProviderValidator1.SetRequired(Me.labelOIB, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.labelOIB, "")
        Me.labelOIB.Size = New System.Drawing.Size(30, 16)
        Me.labelOIB.TabIndex = 70
        Me.labelOIB.Text = "OIB:"
        '
        'checkUZIMAUOBZIROSNOVICEDOPRINOSA
        '
        Me.checkUZIMAUOBZIROSNOVICEDOPRINOSA.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.errorProviderValidator1.SetDisplayName(Me.checkUZIMAUOBZIROSNOVICEDOPRINOSA, "")
        Me.checkUZIMAUOBZIROSNOVICEDOPRINOSA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.checkUZIMAUOBZIROSNOVICEDOPRINOSA.ForeColor = System.Drawing.Color.MidnightBlue
        Me.checkUZIMAUOBZIROSNOVICEDOPRINOSA.Location = New System.Drawing.Point(498, 474)
        Me.checkUZIMAUOBZIROSNOVICEDOPRINOSA.Name = "checkUZIMAUOBZIROSNOVICEDOPRINOSA"
        Me.errorProviderValidator1.SetRegularExpression(Me.checkUZIMAUOBZIROSNOVICEDOPRINOSA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.checkUZIMAUOBZIROSNOVICEDOPRINOSA, "")
        Me.errorProviderValidator1.SetRequired(Me.checkUZIMAUOBZIROSNOVICEDOPRINOSA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.checkUZIMAUOBZIROSNOVICEDOPRINOSA, "")
        Me.checkUZIMAUOBZIROSNOVICEDOPRINOSA.Size = New System.Drawing.Size(13, 13)
        Me.checkUZIMAUOBZIROSNOVICEDOPRINOSA.TabIndex = 27
        Me.checkUZIMAUOBZIROSNOVICEDOPRINOSA.DataBindings.Add(New System.Windows.Forms.Binding("CheckedValue", Me.dsRADNIKDataSet1, "RADNIK.UZIMAUOBZIROSNOVICEDOPRINOSA"))
        Me.checkUZIMAUOBZIROSNOVICEDOPRINOSA.Tag = "UZIMAUOBZIROSNOVICEDOPRINOSA"
        '
        'LabelWithDivider7
        '
        Me.errorProviderValidator1.SetDisplayName(Me.LabelWithDivider7, "")
        Me.LabelWithDivider7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelWithDivider7.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.LabelWithDivider7.Location = New System.Drawing.Point(6, 498)
        Me.LabelWithDivider7.Name = "LabelWithDivider7"
        Me.errorProviderValidator1.SetRegularExpression(Me.LabelWithDivider7, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.LabelWithDivider7, "")
        Me.errorProviderValidator1.SetRequired(Me.LabelWithDivider7, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.LabelWithDivider7, "")
        Me.LabelWithDivider7.Size = New System.Drawing.Size(772, 16)
        Me.LabelWithDivider7.TabIndex = 69
        Me.LabelWithDivider7.Text = "IP obrazac"
        '
        'LabelWithDivider6
        '
        Me.errorProviderValidator1.SetDisplayName(Me.LabelWithDivider6, "")
        Me.LabelWithDivider6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelWithDivider6.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.LabelWithDivider6.Location = New System.Drawing.Point(6, 404)
        Me.LabelWithDivider6.Name = "LabelWithDivider6"
        Me.errorProviderValidator1.SetRegularExpression(Me.LabelWithDivider6, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.LabelWithDivider6, "")
        Me.errorProviderValidator1.SetRequired(Me.LabelWithDivider6, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.LabelWithDivider6, "")
        Me.LabelWithDivider6.Size = New System.Drawing.Size(772, 16)
        Me.LabelWithDivider6.TabIndex = 68
        Me.LabelWithDivider6.Text = "Obračunski parametri"
        '
        'LabelWithDivider1
        '
        Me.errorProviderValidator1.SetDisplayName(Me.LabelWithDivider1, "")
        Me.LabelWithDivider1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelWithDivider1.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.LabelWithDivider1.Location = New System.Drawing.Point(6, 286)
        Me.LabelWithDivider1.Name = "LabelWithDivider1"
        Me.errorProviderValidator1.SetRegularExpression(Me.LabelWithDivider1, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.LabelWithDivider1, "")
        Me.errorProviderValidator1.SetRequired(Me.LabelWithDivider1, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.LabelWithDivider1, "")
        Me.LabelWithDivider1.Size = New System.Drawing.Size(432, 16)
        Me.LabelWithDivider1.TabIndex = 67
        Me.LabelWithDivider1.Text = "Isplata plaće"
        '
        'textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA
        '
        Appearance9.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance9.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.Appearance = Appearance9
        Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.BackColor = System.Drawing.SystemColors.ControlLightLight
        EditorButton2.Key = "editorButtonSKUPPOREZAIDOPRINOSARADNIKPOREZIDOPRINOSIDSKUPPOR" & _
            "EZAIDOPRINOSA"
        EditorButton2.Tag = "editorButtonSKUPPOREZAIDOPRINOSARADNIKPOREZIDOPRINOSIDSKUPPOR" & _
            "EZAIDOPRINOSA"
        EditorButton2.Text = "..."
        Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.ButtonsRight.Add(EditorButton2)
        Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRADNIKDataSet1, "RADNIK.RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA"))
        Me.errorProviderValidator1.SetDisplayName(Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, "")
        Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.Location = New System.Drawing.Point(160, 258)
        Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.MaskInput = "{LOC}-nnnnn"
        Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.Name = "textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA"
        Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.errorProviderValidator1.SetRegularExpression(Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, "")
        Me.errorProviderValidator1.SetRequired(Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, "")
        Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.Size = New System.Drawing.Size(68, 21)
        Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.TabIndex = 16
        Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.Tag = "RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA"
        '
        'label1mjesto
        '
        Appearance10.ForeColor = System.Drawing.Color.Black
        Appearance10.TextVAlignAsString = "Middle"
        Me.label1mjesto.Appearance = Appearance10
        Me.label1mjesto.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1mjesto, "")
        Me.label1mjesto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.label1mjesto.Location = New System.Drawing.Point(6, 140)
        Me.label1mjesto.Name = "label1mjesto"
        Me.errorProviderValidator1.SetRegularExpression(Me.label1mjesto, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1mjesto, "")
        Me.errorProviderValidator1.SetRequired(Me.label1mjesto, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1mjesto, "")
        Me.label1mjesto.Size = New System.Drawing.Size(152, 23)
        Me.label1mjesto.TabIndex = 1
        Me.label1mjesto.Tag = "labelmjesto"
        Me.label1mjesto.Text = "Mjesto:"
        '
        'textmjesto
        '
        Appearance21.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance21.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textmjesto.Appearance = Appearance21
        Me.textmjesto.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textmjesto.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.mjesto"))
        Me.errorProviderValidator1.SetDisplayName(Me.textmjesto, "")
        Me.textmjesto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textmjesto.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textmjesto.Location = New System.Drawing.Point(160, 142)
        Me.textmjesto.MaxLength = 50
        Me.textmjesto.Name = "textmjesto"
        Me.errorProviderValidator1.SetRegularExpression(Me.textmjesto, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textmjesto, "")
        Me.errorProviderValidator1.SetRequired(Me.textmjesto, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textmjesto, "")
        Me.textmjesto.Size = New System.Drawing.Size(440, 21)
        Me.textmjesto.TabIndex = 10
        Me.textmjesto.Tag = "mjesto"
        '
        'LabelWithDivider4
        '
        Me.errorProviderValidator1.SetDisplayName(Me.LabelWithDivider4, "")
        Me.LabelWithDivider4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelWithDivider4.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.LabelWithDivider4.Location = New System.Drawing.Point(6, 170)
        Me.LabelWithDivider4.Name = "LabelWithDivider4"
        Me.errorProviderValidator1.SetRegularExpression(Me.LabelWithDivider4, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.LabelWithDivider4, "")
        Me.errorProviderValidator1.SetRequired(Me.LabelWithDivider4, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.LabelWithDivider4, "")
        Me.LabelWithDivider4.Size = New System.Drawing.Size(772, 16)
        Me.LabelWithDivider4.TabIndex = 65
        Me.LabelWithDivider4.Text = "Općine rada i stanovanja"
        '
        'label1IDRADNIK
        '
        Appearance3.ForeColor = System.Drawing.Color.Black
        Appearance3.Image = CType(resources.GetObject("Appearance10.Image"), Object)
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance3.TextVAlignAsString = "Middle"
        Me.label1IDRADNIK.Appearance = Appearance3
        Me.label1IDRADNIK.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1IDRADNIK, "")
        Me.label1IDRADNIK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.label1IDRADNIK.ImageSize = New System.Drawing.Size(7, 10)
        Me.label1IDRADNIK.Location = New System.Drawing.Point(6, 22)
        Me.label1IDRADNIK.Name = "label1IDRADNIK"
        Me.errorProviderValidator1.SetRegularExpression(Me.label1IDRADNIK, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1IDRADNIK, "")
        Me.errorProviderValidator1.SetRequired(Me.label1IDRADNIK, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1IDRADNIK, "")
        Me.label1IDRADNIK.Size = New System.Drawing.Size(152, 23)
        Me.label1IDRADNIK.TabIndex = 1
        Me.label1IDRADNIK.Tag = "labelIDRADNIK"
        Me.label1IDRADNIK.Text = "Šifra radnika:"
        '
        'textIDRADNIK
        '
        Appearance11.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance11.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textIDRADNIK.Appearance = Appearance11
        Me.textIDRADNIK.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textIDRADNIK.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRADNIKDataSet1, "RADNIK.IDRADNIK"))
        Me.errorProviderValidator1.SetDisplayName(Me.textIDRADNIK, "")
        Me.textIDRADNIK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textIDRADNIK.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textIDRADNIK.Location = New System.Drawing.Point(160, 24)
        Me.textIDRADNIK.MaskInput = "{LOC}-nnnnnnnn"
        Me.textIDRADNIK.Name = "textIDRADNIK"
        Me.textIDRADNIK.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.errorProviderValidator1.SetRegularExpression(Me.textIDRADNIK, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textIDRADNIK, "")
        Me.errorProviderValidator1.SetRequired(Me.textIDRADNIK, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textIDRADNIK, "")
        Me.textIDRADNIK.Size = New System.Drawing.Size(74, 21)
        Me.textIDRADNIK.TabIndex = 0
        Me.textIDRADNIK.Tag = "IDRADNIK"
        '
        'label1OPCINARADAIDOPCINE
        '
        Appearance2.ForeColor = System.Drawing.Color.Black
        Appearance2.TextVAlignAsString = "Middle"
        Me.label1OPCINARADAIDOPCINE.Appearance = Appearance2
        Me.label1OPCINARADAIDOPCINE.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1OPCINARADAIDOPCINE, "")
        Me.label1OPCINARADAIDOPCINE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.label1OPCINARADAIDOPCINE.Location = New System.Drawing.Point(6, 210)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()

    End Sub

End Class
