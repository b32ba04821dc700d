Partial Class RADNIKFormUserControl
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents erpGreska As System.Windows.Forms.ErrorProvider
    Dim WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Dim WithEvents errorProviderValidator1 As Vallevan.Win.ErrorProviderValidator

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

    Protected WithEvents label1mjesto As Infragistics.Win.Misc.UltraLabel

    Protected WithEvents textmjesto As Infragistics.Win.UltraWinEditors.UltraTextEditor

    Protected WithEvents label1kucnibroj As Infragistics.Win.Misc.UltraLabel

    Protected WithEvents textkucnibroj As Infragistics.Win.UltraWinEditors.UltraTextEditor

    Protected WithEvents label1OPCINARADAIDOPCINE As Infragistics.Win.Misc.UltraLabel

    Protected WithEvents textOPCINARADAIDOPCINE As Infragistics.Win.UltraWinEditors.UltraTextEditor

    Protected WithEvents label1OPCINARADANAZIVOPCINE As Infragistics.Win.Misc.UltraLabel

    Protected WithEvents labelOPCINARADANAZIVOPCINE As Infragistics.Win.Misc.UltraLabel

    Protected WithEvents label1OPCINASTANOVANJAIDOPCINE As Infragistics.Win.Misc.UltraLabel

    Protected WithEvents textOPCINASTANOVANJAIDOPCINE As Infragistics.Win.UltraWinEditors.UltraTextEditor

    Protected WithEvents label1OPCINASTANOVANJANAZIVOPCINE As Infragistics.Win.Misc.UltraLabel

    Protected WithEvents labelOPCINASTANOVANJANAZIVOPCINE As Infragistics.Win.Misc.UltraLabel

    Protected WithEvents label1OPCINASTANOVANJAPRIREZ As Infragistics.Win.Misc.UltraLabel

    Protected WithEvents labelOPCINASTANOVANJAPRIREZ As Infragistics.Win.Misc.UltraLabel

    Protected WithEvents label1OPCINASTANOVANJAVBDIOPCINA As Infragistics.Win.Misc.UltraLabel

    Protected WithEvents labelOPCINASTANOVANJAVBDIOPCINA As Infragistics.Win.Misc.UltraLabel

    Protected WithEvents label1OPCINASTANOVANJAZRNOPCINA As Infragistics.Win.Misc.UltraLabel

    Protected WithEvents labelOPCINASTANOVANJAZRNOPCINA As Infragistics.Win.Misc.UltraLabel


    Protected WithEvents label1RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA As Infragistics.Win.Misc.UltraLabel

    Protected WithEvents textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA As Infragistics.Win.UltraWinEditors.UltraNumericEditor

    Protected WithEvents label1RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA As Infragistics.Win.Misc.UltraLabel

    Protected WithEvents labelRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA As Infragistics.Win.Misc.UltraLabel

    Protected WithEvents label1IDBANKE As Infragistics.Win.Misc.UltraLabel

    Protected WithEvents textIDBANKE As Infragistics.Win.UltraWinEditors.UltraNumericEditor

    Protected WithEvents label1NAZIVBANKE1 As Infragistics.Win.Misc.UltraLabel

    Protected WithEvents labelNAZIVBANKE1 As Infragistics.Win.Misc.UltraLabel

    Protected WithEvents label1NAZIVBANKE2 As Infragistics.Win.Misc.UltraLabel

    Protected WithEvents labelNAZIVBANKE2 As Infragistics.Win.Misc.UltraLabel

    Protected WithEvents label1NAZIVBANKE3 As Infragistics.Win.Misc.UltraLabel

    Protected WithEvents labelNAZIVBANKE3 As Infragistics.Win.Misc.UltraLabel

    Protected WithEvents label1VBDIBANKE As Infragistics.Win.Misc.UltraLabel

    Protected WithEvents labelVBDIBANKE As Infragistics.Win.Misc.UltraLabel

    Protected WithEvents label1ZRNBANKE As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents labelZRNBANKE As Infragistics.Win.Misc.UltraLabel

    Protected WithEvents label1TEKUCI As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textTEKUCI As Infragistics.Win.UltraWinEditors.UltraTextEditor

    Protected WithEvents label1ZBIRNINETO As Infragistics.Win.Misc.UltraLabel

End Class
