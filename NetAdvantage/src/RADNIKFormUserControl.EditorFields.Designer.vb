Partial Public Class RADNIKFormUserControl
    Inherits System.Windows.Forms.UserControl

#Region " code copied from LanbetoForm.designer.vb("
    Protected WithEvents checkZBIRNINETO As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Protected WithEvents label1SIFRAOPISAPLACANJANETO As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textSIFRAOPISAPLACANJANETO As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1OPISPLACANJANETO As Infragistics.Win.Misc.UltraLabel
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
    Protected WithEvents label1NAZIVBENEFICIRANI As Infragistics.Win.Misc.UltraLabel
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
    Protected WithEvents label1NAZIVTITULA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents labelNAZIVTITULA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents label1IDRADNOMJESTO As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIDRADNOMJESTO As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1NAZIVRADNOMJESTO As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents labelNAZIVRADNOMJESTO As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents label1IDSTRUCNASPREMA As Infragistics.Win.Misc.UltraLabel
#End Region

End Class
