' Declares part of a partial Windows Forms class: Infragistics labels, text editors and numeric
' editors held as protected fields. Each field is declared WithEvents, so any Handles clause on
' one is bound to whatever control the field currently holds and follows it when the field is
' reassigned. The fields stay Nothing until something assigns them.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinTabbedMdi

Partial Public Class frmRadnikObustaveUnos
    Inherits System.Windows.Forms.Form

    Protected WithEvents lblukupniznoskredita As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents lblVecOtplacenoBrojrata As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents lblVecotplacenoUkupniiznos As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents lblvaluta As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' These six editors are UltraTextEditor controls and hold text, unlike the numeric editors
    ''' below.
    ''' </summary>
    Protected WithEvents MOOBUSTAVA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents POOBUSTAVA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents MZOBUSTAVA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents PZOBUSTAVA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents SIFRAOPISAPLACANJAOBUSTAVA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents OPISPLACANJAOBUSTAVA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents KASA As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' An UltraNumericEditor holds a numeric value rather than free text.
    ''' </summary>
    Protected WithEvents kasaedit As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents txtSALDODOS As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents saldodos As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents lblPoziv As Infragistics.Win.Misc.UltraLabel
End Class
