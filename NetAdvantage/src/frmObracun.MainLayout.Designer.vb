Partial Class frmObracun
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("dsRekapitulacija", -1)
        Dim UltraGridColumn37 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("opis")
        Dim UltraGridColumn38 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("iznos")
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ResourceManager1 As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmObracun))
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("OBRACUN2", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDOBRACUN")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRADNIK")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDELEMENT", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ELEMENTRAZDOBLJEOD")
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ELEMENTRAZDOBLJEDO")
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVELEMENT")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDVRSTAELEMENTA")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVVRSTAELEMENT")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDOSNOVAOSIGURANJA")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVOSNOVAOSIGURANJA")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RAZDOBLJESESMIJEPREKLAPATI")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRSATI")
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRSATNICA")
        Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRIZNOS")
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRPOSTOTAK")
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ULAZIUZBROJSATI", 0)
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance139 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SummarySettings1 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("ukupnosati", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Nothing, "OBRSATI", 11, True, "OBRACUN2", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "OBRSATI", 11, True)
        Dim Appearance140 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance141 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SummarySettings2 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("ukupnoiznos", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Nothing, "OBRIZNOS", 13, True, "OBRACUN2", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "OBRIZNOS", 13, True)
        Dim Appearance142 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance143 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance144 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance145 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance146 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance148 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand8 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("OBRACUN2", -1)
        Dim UltraGridColumn121 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDOBRACUN")
        Dim UltraGridColumn122 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRADNIK")
        Dim UltraGridColumn123 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDELEMENT", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Appearance149 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn124 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ELEMENTRAZDOBLJEOD")
        Dim Appearance150 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn125 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ELEMENTRAZDOBLJEDO")
        Dim Appearance151 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn126 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVELEMENT")
        Dim UltraGridColumn127 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDVRSTAELEMENTA")
        Dim UltraGridColumn128 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVVRSTAELEMENT")
        Dim UltraGridColumn129 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDOSNOVAOSIGURANJA")
        Dim UltraGridColumn130 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVOSNOVAOSIGURANJA")
        Dim UltraGridColumn131 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RAZDOBLJESESMIJEPREKLAPATI")
        Dim UltraGridColumn132 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRSATI")
        Dim Appearance152 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn133 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRSATNICA")
        Dim Appearance153 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn134 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRIZNOS")
        Dim Appearance154 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn135 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRPOSTOTAK")
        Dim Appearance155 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance156 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance157 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance158 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance159 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance160 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SummarySettings3 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("ukupnosati", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Nothing, "OBRSATI", 11, True, "OBRACUN2", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "OBRSATI", 11, True)
        Dim Appearance161 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance162 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SummarySettings4 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("ukupnoiznos", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Nothing, "OBRIZNOS", 13, True, "OBRACUN2", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "OBRIZNOS", 13, True)
        Dim Appearance163 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance164 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance165 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance166 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance167 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraExplorerBarContainerControl1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.UltraGrid3 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.DsRekapitulacija1 = New dsRekapitulacija()
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ubtnBrutoElementiResetiraj = New Infragistics.Win.Misc.UltraButton()
        Me.ugrdBruto = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.dvBruto = New System.Data.DataView()
        Me.ObracunDataSet1 = New ZalbeNex.OBRACUNDataSet()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ubtnNetoElementiResetiraj = New Infragistics.Win.Misc.UltraButton()
        Me.ugrdNeto = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.dvNeto = New System.Data.DataView()
        Me.unePostotak = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.uneIznosi = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ubtnObustaveResetiraj = New Infragistics.Win.Misc.UltraButton()
        Me.ugrdObustave = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.dvObustave = New System.Data.DataView()
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ubtnOlaksiceResetiraj = New Infragistics.Win.Misc.UltraButton()
        Me.ugrdOlaksice = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.dvOlaksice = New System.Data.DataView()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.chkVolonterskiRadRadnik = New System.Windows.Forms.CheckBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.zasticeniIznosText = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.ZavrsetakPeriodaDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.PocetakPeriodaDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.opcinaLabel = New System.Windows.Forms.Label()
        Me.unesiIspravkeButton = New System.Windows.Forms.Button()
        Me.ispravakNetoText = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.ispravakPrirezText = New System.Windows.Forms.TextBox()
        Me.ispravakPorezText = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.opcinaTotalPrirezText = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.opcinaTotalText = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.allowAddChk = New System.Windows.Forms.CheckBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.obracunPorezaWarningPanel = New System.Windows.Forms.Panel()
        Me.forceButton = New System.Windows.Forms.Button()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.cancelButtonBtn = New System.Windows.Forms.Button()
        Me.mjeseciLabel = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.yearObracunOsnovicaText = New System.Windows.Forms.TextBox()
        Me.yearObracunOlaksiceText = New System.Windows.Forms.TextBox()
        Me.yearObracunNetoText = New System.Windows.Forms.TextBox()
        Me.yearObracunPrirezText = New System.Windows.Forms.TextBox()
        Me.yearObracunPorezText = New System.Windows.Forms.TextBox()
        Me.yearObracunOdbitakText = New System.Windows.Forms.TextBox()
        Me.unesiUObracunButton = New System.Windows.Forms.Button()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.yearDiffNetoText = New System.Windows.Forms.TextBox()
        Me.yearDiffPrirezText = New System.Windows.Forms.TextBox()
        Me.yearDiffPorezText = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.yearOsnovicaText = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.yearOlaksiceText = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.yearNetoText = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.yearPrirezText = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.yearPorezText = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.yearOdbitakText = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.yearBrutoText = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.yearDoprinosiText = New System.Windows.Forms.TextBox()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ubtnRadniciZaObracunResetiraj = New Infragistics.Win.Misc.UltraButton()
        Me.rbtnParametriSviRadnici = New System.Windows.Forms.RadioButton()
        Me.rbtnParametriSamoAktivniRadnici = New System.Windows.Forms.RadioButton()
        Me.ubtnRadniciZaObracunMakniOznake = New Infragistics.Win.Misc.UltraButton()
        Me.imlOznake = New System.Windows.Forms.ImageList(Me.components)
        Me.ubtnRadniciZaObracunOznaciSve = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.DataView1 = New System.Data.DataView()
        Me.RadnikDataSet1 = New ZalbeNex.RADNIKDataSet()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ubtnZapocniObracun = New Infragistics.Win.Misc.UltraButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkVolonterskiRad = New System.Windows.Forms.CheckBox()
        Me.chkKrizniPorez = New System.Windows.Forms.CheckBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.infrTxtOpis = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit()
        Me.optKreditne = New System.Windows.Forms.CheckBox()
        Me.optFiksne = New System.Windows.Forms.CheckBox()
        Me.optPostotne = New System.Windows.Forms.CheckBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.chkNapuniNetoElemente = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.sifraobracuna = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.godinaisplate = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit()
        Me.DATUMOBRACUNASTAZA = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.OBRACUNSKAOSNOVICA = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.mjesecisplate = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit()
        Me.godinaobracuna = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit()
        Me.mjesecobracuna = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.osnovnioo = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.mjesecnifondsati = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit()
        Me.tjednifondsati = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ubtnRekapitulacija = New Infragistics.Win.Misc.UltraButton()
        Me.ubtnRadniciUObracunuResetiraj = New Infragistics.Win.Misc.UltraButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.ubtnRadniciUObracunuMakniOznake = New Infragistics.Win.Misc.UltraButton()
        Me.ubtnRadniciUObracunuOznaciSve = New Infragistics.Win.Misc.UltraButton()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ucboNetoElementi = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.NetoElementDataSet1 = New ZalbeNex.ELEMENTDataSet()
        Me.ucboBrutoElementi = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.BrutoElementDataSet1 = New ZalbeNex.ELEMENTDataSet()
        Me.uebRadniciUObracunu = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar()
        Me.imlIzbornik = New System.Windows.Forms.ImageList(Me.components)
        Me.UltraGrid2 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.utabRadnikZaduzenja = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.ElementDataSet1 = New ZalbeNex.ELEMENTDataSet()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.UltraPopupControlContainer1 = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        Me.ObustavaDataSet1 = New ZalbeNex.OBUSTAVADataSet()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.dvSumiraniPorez = New System.Data.DataView()
        Me.ElementDataSet2 = New ZalbeNex.ELEMENTDataSet()
        Me.OlaksiceDataSet1 = New ZalbeNex.OLAKSICEDataSet()
        Me.SqlSelectCommand1 = New System.Data.SqlClient.SqlCommand()
        Me.SqlInsertCommand1 = New System.Data.SqlClient.SqlCommand()
        Me.SqlUpdateCommand1 = New System.Data.SqlClient.SqlCommand()
        Me.SqlDeleteCommand1 = New System.Data.SqlClient.SqlCommand()
        Me.SqlDataAdapter1 = New System.Data.SqlClient.SqlDataAdapter()
        Me.SqlSelectCommand2 = New System.Data.SqlClient.SqlCommand()
        Me.SqlInsertCommand2 = New System.Data.SqlClient.SqlCommand()
        Me.SqlUpdateCommand2 = New System.Data.SqlClient.SqlCommand()
        Me.SqlDeleteCommand2 = New System.Data.SqlClient.SqlCommand()
        Me.SqlDataAdapter2 = New System.Data.SqlClient.SqlDataAdapter()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ObracunDataSet2 = New ZalbeNex.OBRACUNDataSet()
        Me.frmObracun_Fill_Panel = New System.Windows.Forms.Panel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.daKrizniPorezStavke = New System.Data.SqlClient.SqlDataAdapter()
        Me.SqlDeleteCommand3 = New System.Data.SqlClient.SqlCommand()
        Me.SqlConn = New System.Data.SqlClient.SqlConnection()
        Me.SqlInsertCommand3 = New System.Data.SqlClient.SqlCommand()
        Me.SqlSelectCommand3 = New System.Data.SqlClient.SqlCommand()
        Me.SqlUpdateCommand3 = New System.Data.SqlClient.SqlCommand()
        Me.daKrizniPorez = New System.Data.SqlClient.SqlDataAdapter()
        Me.SqlCommand1 = New System.Data.SqlClient.SqlCommand()
        Me.SqlCommand2 = New System.Data.SqlClient.SqlCommand()
        Me.SqlCommand3 = New System.Data.SqlClient.SqlCommand()
        Me.SqlCommand4 = New System.Data.SqlClient.SqlCommand()
        Me.dsKrizniPorez = New KrizniPorezDS()
        Me.Prethodneisplate1 = New PRETHODNEISPLATE()
        Me.UltraButton1 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraExplorerBarContainerControl1.SuspendLayout()
        CType(Me.UltraGrid3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsRekapitulacija1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl7.SuspendLayout()
        CType(Me.ugrdBruto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvBruto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ObracunDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.ugrdNeto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvNeto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unePostotak, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uneIznosi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl8.SuspendLayout()
        CType(Me.ugrdObustave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvObustave, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl9.SuspendLayout()
        CType(Me.ugrdOlaksice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvOlaksice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.obracunPorezaWarningPanel.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadnikDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.sifraobracuna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DATUMOBRACUNASTAZA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OBRACUNSKAOSNOVICA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.osnovnioo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.ucboNetoElementi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NetoElementDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucboBrutoElementi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BrutoElementDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uebRadniciUObracunu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uebRadniciUObracunu.SuspendLayout()
        CType(Me.UltraGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utabRadnikZaduzenja, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utabRadnikZaduzenja.SuspendLayout()
        CType(Me.ElementDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ObustavaDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.dvSumiraniPorez, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ElementDataSet2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OlaksiceDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ObracunDataSet2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frmObracun_Fill_Panel.SuspendLayout()
        CType(Me.dsKrizniPorez, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraExplorerBarContainerControl1
        '
        Me.UltraExplorerBarContainerControl1.Controls.Add(Me.UltraGrid3)
        Me.UltraExplorerBarContainerControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraExplorerBarContainerControl1.Name = "UltraExplorerBarContainerControl1"
        Me.UltraExplorerBarContainerControl1.Size = New System.Drawing.Size(285, 294)
        Me.UltraExplorerBarContainerControl1.TabIndex = 0
        Me.UltraExplorerBarContainerControl1.Visible = False
        '
        'UltraGrid3
        '
        Me.UltraGrid3.DataSource = Me.DsRekapitulacija1
        Appearance1.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance1.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance1.TextHAlignAsString = "Left"
        Me.UltraGrid3.DisplayLayout.Appearance = Appearance1
        UltraGridColumn37.Header.Caption = "Opis"
        UltraGridColumn37.Header.VisiblePosition = 0
        UltraGridColumn37.SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Disabled
        UltraGridColumn37.Width = 165
        Appearance46.TextHAlignAsString = "Right"
        UltraGridColumn38.CellAppearance = Appearance46
        UltraGridColumn38.Header.Caption = "Iznos"
        UltraGridColumn38.Header.VisiblePosition = 1
        UltraGridColumn38.SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Disabled
        UltraGridBand4.Columns.AddRange(New Object() {UltraGridColumn37, UltraGridColumn38})
        Appearance47.FontData.BoldAsString = "True"
        Appearance47.FontData.Name = "Verdana"
        Appearance47.FontData.SizeInPoints = 8.0!
        Appearance47.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand4.Header.Appearance = Appearance47
        Appearance48.BackColor = System.Drawing.Color.MidnightBlue
        Appearance48.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand4.Override.HeaderAppearance = Appearance48
        Appearance49.BackColor = System.Drawing.Color.Lavender
        UltraGridBand4.Override.RowAlternateAppearance = Appearance49
        Appearance50.BorderColor = System.Drawing.Color.DarkGray
        UltraGridBand4.Override.RowAppearance = Appearance50
        UltraGridBand4.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance51.BackColor = System.Drawing.Color.CadetBlue
        Appearance51.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand4.Override.SelectedRowAppearance = Appearance51
        Me.UltraGrid3.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.UltraGrid3.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.[Solid]
        Appearance52.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance52.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance52.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid3.DisplayLayout.CaptionAppearance = Appearance52
        Appearance53.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance53.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance53.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance53.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid3.DisplayLayout.GroupByBox.Appearance = Appearance53
        Appearance54.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid3.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance54
        Me.UltraGrid3.DisplayLayout.MaxBandDepth = 1
        Me.UltraGrid3.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.UltraGrid3.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.UltraGrid3.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.UltraGrid3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid3.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid3.Name = "UltraGrid3"
        Me.UltraGrid3.Size = New System.Drawing.Size(285, 294)
        Me.UltraGrid3.TabIndex = 183
        Me.UltraGrid3.TabStop = False
        Me.UltraGrid3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'DsRekapitulacija1
        '
        Me.DsRekapitulacija1.DataSetName = "dsRekapitulacija"
        Me.DsRekapitulacija1.Locale = New System.Globalization.CultureInfo("hr-HR")
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.ubtnBrutoElementiResetiraj)
        Me.UltraTabPageControl7.Controls.Add(Me.ugrdBruto)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(2, 24)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(834, 180)
        '
        'ubtnBrutoElementiResetiraj
        '
        Me.ubtnBrutoElementiResetiraj.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance11.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance11.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance11.FontData.UnderlineAsString = "True"
        Appearance11.ForeColor = System.Drawing.Color.Black
        Appearance11.Image = CType(ResourceManager1.GetObject("Appearance11.Image"), Object)
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.ubtnBrutoElementiResetiraj.Appearance = Appearance11
        Me.ubtnBrutoElementiResetiraj.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.ubtnBrutoElementiResetiraj.ImageSize = New System.Drawing.Size(17, 15)
        Me.ubtnBrutoElementiResetiraj.Location = New System.Drawing.Point(810, 1)
        Me.ubtnBrutoElementiResetiraj.Name = "ubtnBrutoElementiResetiraj"
        Me.ubtnBrutoElementiResetiraj.ShowFocusRect = False
        Me.ubtnBrutoElementiResetiraj.Size = New System.Drawing.Size(24, 18)
        Me.ubtnBrutoElementiResetiraj.TabIndex = 212
        Me.ubtnBrutoElementiResetiraj.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ugrdBruto
        '
        Me.ugrdBruto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.ugrdBruto.DataSource = Me.dvBruto
        Appearance55.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance55.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance55.TextHAlignAsString = "Left"
        Me.ugrdBruto.DisplayLayout.Appearance = Appearance55
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Hidden = True
        Appearance128.TextHAlignAsString = "Right"
        UltraGridColumn3.CellAppearance = Appearance128
        UltraGridColumn3.Header.Caption = "Šifra b.e."
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Width = 50
        UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Appearance129.TextHAlignAsString = "Center"
        UltraGridColumn4.CellAppearance = Appearance129
        UltraGridColumn4.Format = "dd"
        UltraGridColumn4.Header.Caption = "Od"
        UltraGridColumn4.Header.VisiblePosition = 4
        UltraGridColumn4.Width = 25
        UltraGridColumn5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Appearance130.TextHAlignAsString = "Center"
        UltraGridColumn5.CellAppearance = Appearance130
        UltraGridColumn5.Format = "dd"
        UltraGridColumn5.Header.Caption = "Do"
        UltraGridColumn5.Header.VisiblePosition = 5
        UltraGridColumn5.Width = 25
        UltraGridColumn6.Header.Caption = "Naziv bruto elementa"
        UltraGridColumn6.Header.VisiblePosition = 3
        UltraGridColumn6.Width = 200
        UltraGridColumn7.Header.VisiblePosition = 6
        UltraGridColumn7.Hidden = True
        UltraGridColumn8.Header.VisiblePosition = 7
        UltraGridColumn8.Hidden = True
        UltraGridColumn9.Header.VisiblePosition = 8
        UltraGridColumn9.Hidden = True
        UltraGridColumn10.Header.VisiblePosition = 9
        UltraGridColumn10.Hidden = True
        UltraGridColumn11.Header.VisiblePosition = 10
        UltraGridColumn11.Hidden = True
        Appearance131.TextHAlignAsString = "Right"
        UltraGridColumn12.CellAppearance = Appearance131
        UltraGridColumn12.CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.FormattedText
        UltraGridColumn12.Format = "#,##0.00"
        UltraGridColumn12.Header.Caption = "Broj sati"
        UltraGridColumn12.Header.VisiblePosition = 11
        UltraGridColumn12.Width = 80
        Appearance132.TextHAlignAsString = "Right"
        UltraGridColumn13.CellAppearance = Appearance132
        UltraGridColumn13.CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.FormattedText
        UltraGridColumn13.Format = "#,##0.00########"
        UltraGridColumn13.Header.Caption = "Satnica"
        UltraGridColumn13.Header.VisiblePosition = 12
        UltraGridColumn13.Width = 80
        Appearance133.TextHAlignAsString = "Right"
        UltraGridColumn14.CellAppearance = Appearance133
        UltraGridColumn14.CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.FormattedText
        UltraGridColumn14.Format = "#,##0.00"
        UltraGridColumn14.Header.Caption = "IZNOS"
        UltraGridColumn14.Header.VisiblePosition = 14
        UltraGridColumn14.Width = 80
        Appearance134.TextHAlignAsString = "Right"
        UltraGridColumn15.CellAppearance = Appearance134
        UltraGridColumn15.CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.FormattedText
        UltraGridColumn15.Format = "#,##0.00"
        UltraGridColumn15.Header.VisiblePosition = 13
        UltraGridColumn15.Width = 60
        UltraGridColumn16.Header.Caption = "Ulazi u zbroj sati"
        UltraGridColumn16.Header.VisiblePosition = 15
        UltraGridColumn16.Hidden = True
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn16})
        Appearance135.FontData.BoldAsString = "True"
        Appearance135.FontData.Name = "Verdana"
        Appearance135.FontData.SizeInPoints = 8.0!
        Appearance135.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand1.Header.Appearance = Appearance135
        Appearance136.BackColor = System.Drawing.Color.MidnightBlue
        Appearance136.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand1.Override.HeaderAppearance = Appearance136
        Appearance137.BackColor = System.Drawing.Color.Lavender
        UltraGridBand1.Override.RowAlternateAppearance = Appearance137
        Appearance138.BorderColor = System.Drawing.Color.DarkGray
        UltraGridBand1.Override.RowAppearance = Appearance138
        Appearance139.BackColor = System.Drawing.Color.CadetBlue
        Appearance139.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand1.Override.SelectedRowAppearance = Appearance139
        Appearance140.TextHAlignAsString = "Right"
        SummarySettings1.Appearance = Appearance140
        SummarySettings1.DisplayFormat = "{0:#,##0.00}"
        SummarySettings1.GroupBySummaryValueAppearance = Appearance141
        SummarySettings1.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.BottomFixed
        Appearance142.TextHAlignAsString = "Right"
        SummarySettings2.Appearance = Appearance142
        SummarySettings2.DisplayFormat = "{0:#,##0.00}"
        SummarySettings2.GroupBySummaryValueAppearance = Appearance143
        SummarySettings2.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.BottomFixed
        UltraGridBand1.Summaries.AddRange(New Infragistics.Win.UltraWinGrid.SummarySettings() {SummarySettings1, SummarySettings2})
        UltraGridBand1.SummaryFooterCaption = "Ukupno"
        Me.ugrdBruto.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ugrdBruto.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.[Solid]
        Appearance144.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance144.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance144.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ugrdBruto.DisplayLayout.CaptionAppearance = Appearance144
        Appearance145.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance145.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance145.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance145.BorderColor = System.Drawing.SystemColors.Window
        Me.ugrdBruto.DisplayLayout.GroupByBox.Appearance = Appearance145
        Appearance146.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugrdBruto.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance146
        Me.ugrdBruto.DisplayLayout.MaxBandDepth = 1
        Me.ugrdBruto.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ugrdBruto.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.ugrdBruto.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.ugrdBruto.Location = New System.Drawing.Point(0, 0)
        Me.ugrdBruto.Name = "ugrdBruto"
        Me.ugrdBruto.RowUpdateCancelAction = Infragistics.Win.UltraWinGrid.RowUpdateCancelAction.RetainDataAndActivation
        Me.ugrdBruto.Size = New System.Drawing.Size(834, 180)
        Me.ugrdBruto.TabIndex = 1
        Me.ugrdBruto.TabStop = False
        Me.ugrdBruto.Text = "Bruto elementi"
        Me.ugrdBruto.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChange
        Me.ugrdBruto.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'dvBruto
        '
        Me.dvBruto.Table = Me.ObracunDataSet1.OBRACUN2
        '
        'ObracunDataSet1
        '
        Me.ObracunDataSet1.DataSetName = "OBRACUNDataSet"
        Me.ObracunDataSet1.Locale = New System.Globalization.CultureInfo("hr-HR")
        Me.ObracunDataSet1.Namespace = "http://www.tempuri.org/OBRACUN"
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.ubtnNetoElementiResetiraj)
        Me.UltraTabPageControl6.Controls.Add(Me.ugrdNeto)
        Me.UltraTabPageControl6.Controls.Add(Me.unePostotak)
        Me.UltraTabPageControl6.Controls.Add(Me.uneIznosi)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(834, 180)
        '
        'ubtnNetoElementiResetiraj
        '
        Me.ubtnNetoElementiResetiraj.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance32.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance32.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance32.FontData.UnderlineAsString = "True"
        Appearance32.ForeColor = System.Drawing.Color.Black
        Appearance32.Image = CType(ResourceManager1.GetObject("Appearance32.Image"), Object)
        Appearance32.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.ubtnNetoElementiResetiraj.Appearance = Appearance32
        Me.ubtnNetoElementiResetiraj.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.ubtnNetoElementiResetiraj.ImageSize = New System.Drawing.Size(17, 15)
        Me.ubtnNetoElementiResetiraj.Location = New System.Drawing.Point(810, 1)
        Me.ubtnNetoElementiResetiraj.Name = "ubtnNetoElementiResetiraj"
        Me.ubtnNetoElementiResetiraj.ShowFocusRect = False
        Me.ubtnNetoElementiResetiraj.Size = New System.Drawing.Size(24, 18)
        Me.ubtnNetoElementiResetiraj.TabIndex = 213
        Me.ubtnNetoElementiResetiraj.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ugrdNeto
        '
        Me.ugrdNeto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.ugrdNeto.DataSource = Me.dvNeto
        Appearance148.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance148.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance148.TextHAlignAsString = "Left"
        Me.ugrdNeto.DisplayLayout.Appearance = Appearance148
        UltraGridColumn121.Header.VisiblePosition = 0
        UltraGridColumn121.Hidden = True
        UltraGridColumn122.Header.VisiblePosition = 1
        UltraGridColumn122.Hidden = True
        Appearance149.TextHAlignAsString = "Right"
        UltraGridColumn123.CellAppearance = Appearance149
        UltraGridColumn123.Header.Caption = "Šifra n.e."
        UltraGridColumn123.Header.VisiblePosition = 2
        UltraGridColumn123.Width = 50
        UltraGridColumn124.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Appearance150.TextHAlignAsString = "Center"
        UltraGridColumn124.CellAppearance = Appearance150
        UltraGridColumn124.Format = "dd"
        UltraGridColumn124.Header.Caption = "Od"
        UltraGridColumn124.Header.VisiblePosition = 4
        UltraGridColumn124.Width = 25
        UltraGridColumn125.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Appearance151.TextHAlignAsString = "Center"
        UltraGridColumn125.CellAppearance = Appearance151
        UltraGridColumn125.Format = "dd"
        UltraGridColumn125.Header.Caption = "Do"
        UltraGridColumn125.Header.VisiblePosition = 5
        UltraGridColumn125.Width = 25
        UltraGridColumn126.Header.Caption = "Naziv neto elementa"
        UltraGridColumn126.Header.VisiblePosition = 3
        UltraGridColumn126.Width = 200
        UltraGridColumn127.Header.VisiblePosition = 6
        UltraGridColumn127.Hidden = True
        UltraGridColumn128.Header.VisiblePosition = 7
        UltraGridColumn128.Hidden = True
        UltraGridColumn129.Header.VisiblePosition = 8
        UltraGridColumn129.Hidden = True
        UltraGridColumn130.Header.VisiblePosition = 9
        UltraGridColumn130.Hidden = True
        UltraGridColumn131.Header.VisiblePosition = 10
        UltraGridColumn131.Hidden = True
        Appearance152.TextHAlignAsString = "Right"
        UltraGridColumn132.CellAppearance = Appearance152
        UltraGridColumn132.CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.FormattedText
        UltraGridColumn132.Format = "#,##0.00"
        UltraGridColumn132.Header.Caption = "Broj sati"
        UltraGridColumn132.Header.VisiblePosition = 11
        UltraGridColumn132.Width = 80
        Appearance153.TextHAlignAsString = "Right"
        UltraGridColumn133.CellAppearance = Appearance153
        UltraGridColumn133.CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.FormattedText
        UltraGridColumn133.Format = "#,##0.00##########"
        UltraGridColumn133.Header.Caption = "Satnica"
        UltraGridColumn133.Header.VisiblePosition = 12
        UltraGridColumn133.Width = 80
        Appearance154.TextHAlignAsString = "Right"
        UltraGridColumn134.CellAppearance = Appearance154
        UltraGridColumn134.CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.FormattedText
        UltraGridColumn134.Format = "#,##0.00"
        UltraGridColumn134.Header.Caption = "IZNOS"
        UltraGridColumn134.Header.VisiblePosition = 14
        UltraGridColumn134.Width = 80
        Appearance155.TextHAlignAsString = "Right"
        UltraGridColumn135.CellAppearance = Appearance155
        UltraGridColumn135.CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.FormattedText
        UltraGridColumn135.Format = "#,##0.00"
        UltraGridColumn135.Header.VisiblePosition = 13
        UltraGridColumn135.Width = 60
        UltraGridBand8.Columns.AddRange(New Object() {UltraGridColumn121, UltraGridColumn122, UltraGridColumn123, UltraGridColumn124, UltraGridColumn125, UltraGridColumn126, UltraGridColumn127, UltraGridColumn128, UltraGridColumn129, UltraGridColumn130, UltraGridColumn131, UltraGridColumn132, UltraGridColumn133, UltraGridColumn134, UltraGridColumn135})
        Appearance156.FontData.BoldAsString = "True"
        Appearance156.FontData.Name = "Verdana"
        Appearance156.FontData.SizeInPoints = 8.0!
        Appearance156.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand8.Header.Appearance = Appearance156
        Appearance157.BackColor = System.Drawing.Color.MidnightBlue
        Appearance157.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand8.Override.HeaderAppearance = Appearance157
        Appearance158.BackColor = System.Drawing.Color.Lavender
        UltraGridBand8.Override.RowAlternateAppearance = Appearance158
        Appearance159.BorderColor = System.Drawing.Color.DarkGray
        UltraGridBand8.Override.RowAppearance = Appearance159
        Appearance160.BackColor = System.Drawing.Color.CadetBlue
        Appearance160.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand8.Override.SelectedRowAppearance = Appearance160
        Appearance161.TextHAlignAsString = "Right"
        SummarySettings3.Appearance = Appearance161
        SummarySettings3.DisplayFormat = "{0:#,##0.00}"
        SummarySettings3.GroupBySummaryValueAppearance = Appearance162
        SummarySettings3.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.BottomFixed
        Appearance163.TextHAlignAsString = "Right"
        SummarySettings4.Appearance = Appearance163
        SummarySettings4.DisplayFormat = "{0:#,##0.00}"
        SummarySettings4.GroupBySummaryValueAppearance = Appearance164
        SummarySettings4.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.BottomFixed
        UltraGridBand8.Summaries.AddRange(New Infragistics.Win.UltraWinGrid.SummarySettings() {SummarySettings3, SummarySettings4})
        UltraGridBand8.SummaryFooterCaption = "Ukupno"
        Me.ugrdNeto.DisplayLayout.BandsSerializer.Add(UltraGridBand8)
        Me.ugrdNeto.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.[Solid]
        Appearance165.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance165.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance165.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ugrdNeto.DisplayLayout.CaptionAppearance = Appearance165
        Appearance166.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance166.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance166.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance166.BorderColor = System.Drawing.SystemColors.Window
        Me.ugrdNeto.DisplayLayout.GroupByBox.Appearance = Appearance166
        Appearance167.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugrdNeto.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance167
        Me.ugrdNeto.DisplayLayout.MaxBandDepth = 1
        Me.ugrdNeto.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ugrdNeto.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.ugrdNeto.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.ugrdNeto.Location = New System.Drawing.Point(0, 0)
        Me.ugrdNeto.Name = "ugrdNeto"
        Me.ugrdNeto.RowUpdateCancelAction = Infragistics.Win.UltraWinGrid.RowUpdateCancelAction.RetainDataAndActivation
        Me.ugrdNeto.Size = New System.Drawing.Size(834, 180)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

End Class
