Partial Class frmVirmaniNEWCONCEPTNEWCONCEPT
    Inherits System.Windows.Forms.Form

    Friend WithEvents UltraTextEditor5 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTextEditor6 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel16 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTextEditor7 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTextEditor10 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTextEditor11 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTextEditor12 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTextEditor13 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTextEditor14 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTextEditor15 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTextEditor16 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraDateTimeEditor1 As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraDateTimeEditor2 As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraExplorerBar2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblPlatitelj As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblZiroRacunPlatitelja As System.Windows.Forms.Label
    Friend WithEvents imlOznake As System.Windows.Forms.ImageList
    Friend WithEvents ubtnVirmaniMakniOznake As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ubtnVirmaniOznaciSve As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ubtnVirmaniResetiraj As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents SqlConn As System.Data.SqlClient.SqlConnection
    Friend WithEvents dsKrizniPorez As KrizniPorezDS
    Friend WithEvents daKrizniPorezStavke As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents SqlDeleteCommand3 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlInsertCommand3 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlSelectCommand3 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlUpdateCommand3 As System.Data.SqlClient.SqlCommand
    Friend WithEvents daKrizniPorez As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents SqlDeleteCommand2 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlInsertCommand2 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlSelectCommand2 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlUpdateCommand2 As System.Data.SqlClient.SqlCommand
    Friend WithEvents CheckBoxUseMBoverOIB As System.Windows.Forms.CheckBox
    Friend WithEvents autoPozivPanel As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents autoPozivModulCombo As System.Windows.Forms.ComboBox
    Friend WithEvents autoPozivMjesecText As System.Windows.Forms.TextBox
    Friend WithEvents autoPozivOibText As System.Windows.Forms.TextBox
    Friend WithEvents applyPozivLink As System.Windows.Forms.LinkLabel
    Friend WithEvents autoPozivModelText As System.Windows.Forms.TextBox
    Friend WithEvents minimizeLabel As System.Windows.Forms.Label
End Class
