Imports Infragistics.Win.UltraWinEditors

Partial Class cctlRADNIKFormUserControl
    Inherits System.Windows.Forms.UserControl

    Private m_BaseMethods As GenericFormClass
    Private m_Controller As RADNIKController
    Private m_FrameworkDescription As String
    Private m_KeysRow As DataRow
    Private m_ForeignKeys As DataRow
    Private m_Mode As VallevanMode
    Private m_FirstLevelName As String

    Private WithEvents contextMenu1 As ContextMenu
    Private WithEvents SetNullItem As MenuItem
    Private WithEvents toolTip1 As ToolTip
    Private WithEvents errorProvider1 As ErrorProvider
    Private WithEvents errorProviderValidator1 As Vallevan.Win.ErrorProviderValidator
    Friend WithEvents erpGreska As System.Windows.Forms.ErrorProvider
    Protected WithEvents label1IDRADNIK As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIDRADNIK As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1AKTIVAN As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents checkAKTIVAN As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Protected WithEvents label1PREZIME As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPREZIME As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1IME As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIME As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1JMBG As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textJMBG As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1DATUMRODJENJA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents datePickerDATUMRODJENJA As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Protected WithEvents label1SPOL As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textSPOL As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1ulica As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textulica As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1kucnibroj As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textkucnibroj As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1mjesto As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textmjesto As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1OPCINARADAIDOPCINE As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textOPCINARADAIDOPCINE As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents labelOPCINARADANAZIVOPCINE As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents label1OPCINASTANOVANJAIDOPCINE As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textOPCINASTANOVANJAIDOPCINE As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents labelOPCINASTANOVANJANAZIVOPCINE As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents label1OPCINASTANOVANJAPRIREZ As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents labelOPCINASTANOVANJAPRIREZ As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents label1RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents labelRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents label1IDBANKE As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIDBANKE As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents labelNAZIVBANKE1 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents label1TEKUCI As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textTEKUCI As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1ZBIRNINETO As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents checkZBIRNINETO As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Protected WithEvents label1SIFRAOPISAPLACANJANETO As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textSIFRAOPISAPLACANJANETO As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents textOPISPLACANJANETO As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1TJEDNIFONDSATI As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textTJEDNIFONDSATI As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1KOEFICIJENT As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textKOEFICIJENT As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1POSTOTAKOSLOBODJENJAODPOREZA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPOSTOTAKOSLOBODJENJAODPOREZA As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1IPIDENTIFIKATOR As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIPIDENTIFIKATOR As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1UZIMAUOBZIROSNOVICEDOPRINOSA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents checkUZIMAUOBZIROSNOVICEDOPRINOSA As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Protected WithEvents label1TJEDNIFONDSATISTAZ As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textTJEDNIFONDSATISTAZ As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Protected WithEvents label1GODINESTAZA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textGODINESTAZA As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1MJESECISTAZA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textMJESECISTAZA As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1DANISTAZA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textDANISTAZA As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1IDBENEFICIRANI As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIDBENEFICIRANI As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents labelNAZIVBENEFICIRANI As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents label1DATUMPRESTANKARADNOGODNOSA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents datePickerDATUMPRESTANKARADNOGODNOSA As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Protected WithEvents label1BROJMIROVINSKOG As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textBROJMIROVINSKOG As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1BROJZDRAVSTVENOG As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textBROJZDRAVSTVENOG As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1MBO As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textMBO As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1IDTITULA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIDTITULA As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents labelNAZIVTITULA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents label1IDORGDIO As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIDORGDIO As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents labelORGANIZACIJSKIDIO As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents label1IDRADNOMJESTO As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIDRADNOMJESTO As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents labelNAZIVRADNOMJESTO As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents label1IDSTRUCNASPREMA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents labelNAZIVSTRUCNASPREMA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents label1POTREBNASTRUCNASPREMAIDSTRUCNASPREMA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents labelPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents label1IDSTRUKA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIDSTRUKA As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents labelNAZIVSTRUKA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents label1IDBRACNOSTANJE As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIDBRACNOSTANJE As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents labelNAZIVBRACNOSTANJE As Infragistics.Win.Misc.UltraLabel

    Private dsRADNIKDataSet1 As ZalbeNex.RADNIKDataSet

    Private components As System.ComponentModel.IContainer 'Required by the windows form desiger


    Private Form_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Protected WithEvents LabelWithDivider2 As System.Windows.Forms.LabelWithDivider
    Protected WithEvents LabelWithDivider3 As System.Windows.Forms.LabelWithDivider
    Protected WithEvents LabelWithDivider4 As System.Windows.Forms.LabelWithDivider
    Protected WithEvents LabelWithDivider5 As System.Windows.Forms.LabelWithDivider
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Protected WithEvents LabelWithDivider1 As System.Windows.Forms.LabelWithDivider
    Protected WithEvents LabelWithDivider6 As System.Windows.Forms.LabelWithDivider
    Protected WithEvents LabelWithDivider7 As System.Windows.Forms.LabelWithDivider
    Protected WithEvents LabelWithDivider8 As System.Windows.Forms.LabelWithDivider
    Protected WithEvents LabelWithDivider9 As System.Windows.Forms.LabelWithDivider
    Protected WithEvents LabelWithDivider10 As System.Windows.Forms.LabelWithDivider
    Protected WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents LabelWithDivider11 As System.Windows.Forms.LabelWithDivider
    Protected WithEvents LabelWithDivider12 As System.Windows.Forms.LabelWithDivider
    Protected WithEvents LabelWithDivider13 As System.Windows.Forms.LabelWithDivider
    Protected WithEvents LabelWithDivider14 As System.Windows.Forms.LabelWithDivider
    Protected WithEvents textIDSTRUCNASPREMA As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents LabelWithDivider15 As System.Windows.Forms.LabelWithDivider
    Protected WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textRADNISTAZDANASMJESECI As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents textRADNISTAZDANASDANA As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents textRADNISTAZDANASGODINA As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents labelOIB As System.Windows.Forms.Label
    Protected WithEvents textOIB As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textTEKUCI2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents textIDBANKE2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents labelNAZIVBANKE12 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents LabelWithDivider16 As System.Windows.Forms.LabelWithDivider
    Private relationRow As DataRow
End Class
