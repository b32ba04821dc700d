' Declares a Windows Forms window built from Infragistics grids, labels, buttons, picture boxes
' and editors, plus several DataViews and two typed datasets from the ZalbeNex namespace. By their
' names, most controls fall into sections such as Bruto, DoprinosiIz, Olaksice, Porez, Neto,
' Obustave and UkupnoZaIsplatu. Every control field is declared Friend WithEvents, so when
' InitializeComponent assigns it, any Handles clauses in the class are bound to that instance. The
' constructor must run InitializeComponent before anything else touches these fields, and Dispose
' releases the designer's component container before the base form tears down its own controls. A
' Declarations block holds a grid row height and a row limit for each section as mutable instance
' fields.
Partial Public Class frmObracunNEW
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend lets other code in the same assembly reach these controls directly. Because the
    ''' fields are WithEvents, assigning a new control to one detaches any Handles-bound handlers
    ''' from the old instance and attaches them to the new one. Replacing a control object therefore
    ''' carries its event wiring with it.
    ''' </summary>
    Friend WithEvents uebPodloga As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents UltraExplorerBarContainerControl1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents UltraExplorerBarContainerControl2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents UltraExplorerBarContainerControl3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ugrdBruto As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ugrdOlaksice As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ugrdDoprinosiIz As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ugrdPorez As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ugrdNeto As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ugrdObustave As Infragistics.Win.UltraWinGrid.UltraGrid
    ''' <summary>
    ''' The two typed datasets are held as ordinary fields rather than created on demand, so they
    ''' live exactly as long as the form.
    ''' </summary>
    Friend WithEvents ObracunDataSet1 As ZalbeNex.OBRACUNDataSet
    Friend WithEvents imlAkcije As System.Windows.Forms.ImageList
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents ubtnBrutoIzmjeni As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ubtnBrutoUnesi As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ubtnBrutoBrisi As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ulblBrutoPlaca As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ulblDoprinosiIz As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' A DataView does not copy rows. It exposes the rows of the DataTable it is given, filtered
    ''' and sorted by its own RowFilter and Sort. An edit made through any of these views therefore
    ''' changes that underlying table, and every other view on the same table sees the edit.
    ''' </summary>
    Friend WithEvents dvBruto As System.Data.DataView
    Friend WithEvents ulblOsobniOdbitak As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ulblOsobniOdbitakHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents dvDoprinosiIz As System.Data.DataView
    Friend WithEvents ulblOlaksice As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ubtnOlaksiceIzmjeni As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ubtnOlaksiceUnesi As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ubtnOlaksiceBrisi As Infragistics.Win.Misc.UltraButton
    Friend WithEvents dvOlaksice As System.Data.DataView
    Friend WithEvents ulblPoreznaOsnovica As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ulblPoreznaOsnovicaHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ulblPorez As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ulblPrirez As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ulblPrirezHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents dvPorez As System.Data.DataView
    Friend WithEvents ulblObustave As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ulblNetoNaknade As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ulblNetoPrimanja As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ulblNetoPrimanjaHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ulblNetoPlaca As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ulblNetoPlacaHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ulblPorezIPrirez As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ulblPorezIPrirezHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ubtnNetoIzmjeni As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ubtnNetoUnesi As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ubtnNetoBrisi As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ubtnObustaveIzmjeni As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ubtnObustaveUnesi As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ubtnObustaveBrisi As Infragistics.Win.Misc.UltraButton
    Friend WithEvents dvNeto As System.Data.DataView
    Friend WithEvents dvObustave As System.Data.DataView
    Friend WithEvents ulblUkupnoZaIsplatu As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents upicECBrutoPlaca As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents imlPlusMinus As System.Windows.Forms.ImageList
    Friend WithEvents upicECDoprinosiIz As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents upicECOlaksice As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents upicECPorez As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents upicECNetoNaknade As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents upicECObustave As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents ulblObracunHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents pnlObracunZaglavlje As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ugrdUkupnoZaIsplatu As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents upicECUkupnoZaIsplatu As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents dvRadniciUObracunu As System.Data.DataView
    Friend WithEvents ubtnPlatnaSamoIznosi As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ubtnPlatnaSviDetalji As Infragistics.Win.Misc.UltraButton
    Friend WithEvents pnlPlatna As System.Windows.Forms.Panel
    Friend WithEvents pnlRadniciUObracunu As System.Windows.Forms.Panel
    Friend WithEvents sifraobracuna As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' UltraMaskedEdit restricts typed input to its mask pattern. The text these editors hand back
    ''' depends on that mask and on how prompt and literal characters are included.
    ''' </summary>
    Friend WithEvents godinaisplate As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents DATUMOBRACUNASTAZA As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents mjesecisplate As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents godinaobracuna As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents mjesecobracuna As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents mjesecnifondsati As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents tjednifondsati As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents UltraTextEditor1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents ubtnRadniciMakniOznake As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ubtnRadniciOznaciSve As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ucboSifra As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents RsvrsteobracunaDataSet1 As ZalbeNex.RSVRSTEOBRACUNADataSet
    Friend WithEvents utscRadSRadnicima As Infragistics.Win.UltraWinTabControl.UltraTabStripControl
    Friend WithEvents ugrdRadSRadnicima As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraComboEditor1 As Infragistics.Win.UltraWinEditors.UltraComboEditor

#Region "Declarations"

    ''' <summary>
    ''' Field initializers run when the object is created, before the rest of the constructor body
    ''' and therefore before InitializeComponent. These fields are neither Const nor ReadOnly, so
    ''' later code can change them, and readers should not assume they still hold their starting
    ''' values.
    ''' </summary>
    Private m_nGridRowHeight As Integer = 21
    ''' <summary>
    ''' Starting row limits are 5 for BrutoPlaca, Olaksice, NetoNaknade and Obustave, 4 for Porez, 2
    ''' for DoprinosiIz and 1 for UkupnoZaIsplatu.
    ''' </summary>
    Private m_nMaxRowsBrutoPlaca As Integer = 5
    Private m_nMaxRowsDoprinosiIz As Integer = 2
    Private m_nMaxRowsOlaksice As Integer = 5
    Private m_nMaxRowsPorez As Integer = 4
    Private m_nMaxRowsNetoNaknade As Integer = 5
    Private m_nMaxRowsObustave As Integer = 5
    Private m_nMaxRowsUkupnoZaIsplatu As Integer = 1

#End Region

    ''' <summary>
    ''' InitializeComponent creates and assigns every WithEvents control field. Until it returns,
    ''' those fields are Nothing, so any code added to this constructor that touches a control must
    ''' come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only when Dispose is called explicitly, not from the finalizer.
        ' Managed objects such as the component container are released only in that case, because
        ' during finalization they may already have been collected.
        If disposing Then
            ' components stays Nothing when the designer added no non-visual components, so this
            ' check keeps Dispose from throwing in that case.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs whether or not disposing is True, because the form must always
        ' release its window handle and the controls it owns. Skipping it would leak those
        ' resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
