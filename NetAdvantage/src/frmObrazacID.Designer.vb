Option Strict Off
Option Explicit On
Partial Class frmObrazacID
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents utabPodloga As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Protected WithEvents unueRedakII_1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents unueRedakII_2_1_3 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents unueRedakII_2_1_2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents unueRedakII_2_1_1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents unueRedakII_2_1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents unueRedakII_2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents unueRedakIII_5 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents unueRedakIII_4_2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents unueRedakIII_4_1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents unueRedakIII_3_3 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents unueRedakIII_3_2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents unueRedakIII_3_1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents unueRedakIII_2_2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents unueRedakIII_2_1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents unueRedakIII_1_2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents unueRedakIII_1_1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents unueRedakII_8 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents unueRedakII_7 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents unueRedakII_6_2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents unueRedakII_6_1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents unueRedakII_6 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents unueRedakII_5 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents unueRedakII_4 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents unueRedakII_3 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents unueRedakII_2_2_3 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents unueRedakII_2_2_2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents unueRedakII_2_2_1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents unueRedakII_2_2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents DsIDObrazac1 As dsIDObrazac
    Friend WithEvents utxtNazivFirme As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents utxtIdentifikator As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents utxtMaticniBroj As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents utxtAdresa As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents daZaglavlje As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents SqlSelectCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents daDetalji As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents SqlSelectCommand2 As System.Data.SqlClient.SqlCommand
    Friend WithEvents udteDatumSastavljanja As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents godinaisplate As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents mjesecisplate As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents sifraobracuna As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents btnGeneriraj As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnIspis As Infragistics.Win.Misc.UltraButton
    Friend WithEvents rbtnMjesec As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnObracun As System.Windows.Forms.RadioButton
    Friend WithEvents btnIzborObracuna As System.Windows.Forms.Button
    Friend WithEvents lblMjesec As System.Windows.Forms.Label
    Friend WithEvents lblGodina As System.Windows.Forms.Label
    Friend WithEvents OIBlabelUTxt As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents chkVolonterskiRad As System.Windows.Forms.CheckBox
End Class
