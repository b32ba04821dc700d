' Declares the controls and data components of a Windows Forms window, as one part of a partial
' class that merges with any other Partial declarations of frmObracunDD into one type. Each field
' is Friend WithEvents, so code in the same assembly can reach it, and any method with a matching
' Handles clause is attached to its events whenever the field is assigned. The data side holds two
' SqlDataAdapter objects with four commands each, and two OBRACUNDataSet instances. Infragistics
' editors, grids, tabs and explorer bars sit beside standard labels, check boxes and radio
' buttons.
Partial Public Class frmObracunDD
    Inherits System.Windows.Forms.Form

    Friend WithEvents utabRadnikZaduzenja As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents DATUMOBRACUNASTAZA As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    ''' <summary>
    ''' These commands serve SqlDataAdapter1 only once assigned to its SelectCommand, InsertCommand,
    ''' UpdateCommand and DeleteCommand properties; the adapter then runs the select on Fill and the
    ''' others for added, changed and deleted rows on Update.
    ''' </summary>
    Friend WithEvents SqlSelectCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlInsertCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlUpdateCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlDeleteCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlDataAdapter1 As System.Data.SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Independent set of four commands for SqlDataAdapter2.
    ''' </summary>
    Friend WithEvents SqlSelectCommand2 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlInsertCommand2 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlUpdateCommand2 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlDeleteCommand2 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlDataAdapter2 As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents Label13 As System.Windows.Forms.Label
    ''' <summary>
    ''' Separate instance of the same typed dataset as ObracunDataSet2, so each holds its own tables
    ''' and rows, and changes in one do not show in the other.
    ''' </summary>
    Friend WithEvents ObracunDataSet1 As ZalbeNex.OBRACUNDataSet
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents UltraGrid2 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ObracunDataSet2 As ZalbeNex.OBRACUNDataSet
    ''' <summary>
    ''' PRETHODNEISPLATE is named without a namespace, so it must resolve from this class's
    ''' namespace or imports.
    ''' </summary>
    Friend WithEvents Prethodneisplate1 As PRETHODNEISPLATE
    Friend WithEvents UltraPopupControlContainer1 As Infragistics.Win.Misc.UltraPopupControlContainer
    Friend WithEvents frmObracun_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents UltraExplorerBarContainerControl1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents uebRadniciUObracunu As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents sifraobracuna As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents imlOznake As System.Windows.Forms.ImageList
    Friend WithEvents imlIzbornik As System.Windows.Forms.ImageList
    Friend WithEvents ubtnRadniciUObracunuMakniOznake As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ubtnRadniciUObracunuOznaciSve As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ubtnRadniciZaObracunMakniOznake As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ubtnRadniciZaObracunOznaciSve As Infragistics.Win.Misc.UltraButton
    Friend WithEvents rbtnParametriSamoAktivniRadnici As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnParametriSviRadnici As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ubtnZapocniObracun As Infragistics.Win.Misc.UltraButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents ubtnRadniciUObracunuResetiraj As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ubtnBrutoElementiResetiraj As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ubtnObustaveResetiraj As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ubtnRadniciZaObracunResetiraj As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ubtnRekapitulacija As Infragistics.Win.Misc.UltraButton
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread and only while Enabled, so Tick handlers
    ''' can touch these controls directly.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents infrTxtOpis As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit

End Class
