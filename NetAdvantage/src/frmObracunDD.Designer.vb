Partial Public Class frmObracunDD
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("dsRekapitulacija", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("opis")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("iznos")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmObracunDD))
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("OBRACUN2", -1)
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDOBRACUN")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRADNIK")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDELEMENT", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ELEMENTRAZDOBLJEOD")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ELEMENTRAZDOBLJEDO")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVELEMENT")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDVRSTAELEMENTA")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVVRSTAELEMENT")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDOSNOVAOSIGURANJA")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVOSNOVAOSIGURANJA")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RAZDOBLJESESMIJEPREKLAPATI")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRSATI")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRSATNICA")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRIZNOS")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRPOSTOTAK")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SummarySettings1 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("ukupnosati", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Nothing, "OBRSATI", 11, True, "OBRACUN2", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "OBRSATI", 11, True)
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SummarySettings2 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("ukupnoiznos", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Nothing, "OBRIZNOS", 13, True, "OBRACUN2", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "OBRIZNOS", 13, True)
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("OBRACUN5", -1)
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDOBRACUN")
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRADNIK")
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDOBUSTAVA", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DATUMUGOVORA")
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRACUNATAOBUSTAVA")
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVOBUSTAVA")
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VBDIOBUSTAVA")
        Dim UltraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZRNOBUSTAVA")
        Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PRIMATELJOBUSTAVA1")
        Dim UltraGridColumn27 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PRIMATELJOBUSTAVA2")
        Dim UltraGridColumn28 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PRIMATELJOBUSTAVA3")
        Dim UltraGridColumn29 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDVALUTA")
        Dim UltraGridColumn30 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVVALUTA")
        Dim UltraGridColumn31 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TECAJ")
        Dim UltraGridColumn32 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VRSTAOBUSTAVE")
        Dim UltraGridColumn33 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POSTOTAKOBUSTAVE")
        Dim UltraGridColumn34 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IZNOSOBUSTAVE")
        Dim UltraGridColumn35 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BROJRATAOBUSTAVE")
        Dim UltraGridColumn36 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IZNOSUVALUTI")
        Dim UltraGridColumn37 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VECOTPLACENOBROJRATA")
        Dim UltraGridColumn38 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VECOTPLACENOUKUPNIIZNOS")
        Dim UltraGridColumn39 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("UKUPNIZNOSKREDITA")
        Dim UltraGridColumn40 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DOSADAOBUSTAVLJENO")
        Dim UltraGridColumn41 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BRRATADOSADA")
        Dim UltraGridColumn42 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MOOBUSTAVAUNIQUEOBR")
        Dim UltraGridColumn43 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POOBUSTAVAUNIQUEOBR")
        Dim UltraGridColumn44 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MZOBUSTAVAUNIQUEOBR")
        Dim UltraGridColumn45 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PZOBUSTAVAUNIQUEOBR")
        Dim UltraGridColumn46 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SIFRAOPISAPLACANJAUNIQUEOBR")
        Dim UltraGridColumn47 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPISPLACANJAUNIQUEOBR")
        Dim UltraGridColumn48 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ISPLACENOKASA")
        Dim UltraGridColumn49 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SALDOKASA")
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SummarySettings3 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("ukupnoiznos", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Nothing, "OBRACUNATAOBUSTAVA", 4, True, "OBRACUN5", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "OBRACUNATAOBUSTAVA", 4, True)
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("RADNIK", -1)
        Dim UltraGridColumn50 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRADNIK", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn51 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AKTIVAN")
        Dim UltraGridColumn52 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PREZIME")
        Dim UltraGridColumn53 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IME")
        Dim UltraGridColumn54 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JMBG")
        Dim UltraGridColumn55 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DATUMRODJENJA")
        Dim UltraGridColumn56 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SPOL")
        Dim UltraGridColumn57 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ulica")
        Dim UltraGridColumn58 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("mjesto")
        Dim UltraGridColumn59 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("kucnibroj")
        Dim UltraGridColumn60 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPCINARADAIDOPCINE")
        Dim UltraGridColumn61 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPCINARADANAZIVOPCINE")
        Dim UltraGridColumn62 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPCINASTANOVANJAIDOPCINE")
        Dim UltraGridColumn63 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPCINASTANOVANJANAZIVOPCINE")
        Dim UltraGridColumn64 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPCINASTANOVANJAPRIREZ")
        Dim UltraGridColumn65 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPCINASTANOVANJAVBDIOPCINA")
        Dim UltraGridColumn66 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPCINASTANOVANJAZRNOPCINA")
        Dim UltraGridColumn67 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA")
        Dim UltraGridColumn68 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA")
        Dim UltraGridColumn69 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDBANKE")
        Dim UltraGridColumn70 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVBANKE1")
        Dim UltraGridColumn71 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVBANKE2")
        Dim UltraGridColumn72 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVBANKE3")
        Dim UltraGridColumn73 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VBDIBANKE")
        Dim UltraGridColumn74 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZRNBANKE")
        Dim UltraGridColumn75 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TEKUCI")
        Dim UltraGridColumn76 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZBIRNINETO")
        Dim UltraGridColumn77 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SIFRAOPISAPLACANJANETO")
        Dim UltraGridColumn78 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPISPLACANJANETO")
        Dim UltraGridColumn79 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TJEDNIFONDSATI")
        Dim UltraGridColumn80 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KOEFICIJENT")
        Dim UltraGridColumn81 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POSTOTAKOSLOBODJENJAODPOREZA")
        Dim UltraGridColumn82 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IPIDENTIFIKATOR")
        Dim UltraGridColumn83 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("UZIMAUOBZIROSNOVICEDOPRINOSA")
        Dim UltraGridColumn84 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TJEDNIFONDSATISTAZ")
        Dim UltraGridColumn85 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI")
        Dim UltraGridColumn86 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("GODINESTAZA")
        Dim UltraGridColumn87 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MJESECISTAZA")
        Dim UltraGridColumn88 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DANISTAZA")
        Dim UltraGridColumn89 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDBENEFICIRANI")
        Dim UltraGridColumn90 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVBENEFICIRANI")
        Dim UltraGridColumn91 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DATUMPRESTANKARADNOGODNOSA")
        Dim UltraGridColumn92 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BROJMIROVINSKOG")
        Dim UltraGridColumn93 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BROJZDRAVSTVENOG")
        Dim UltraGridColumn94 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MBO")
        Dim UltraGridColumn95 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDTITULA")
        Dim UltraGridColumn96 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVTITULA")
        Dim UltraGridColumn97 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRADNOMJESTO")
        Dim UltraGridColumn98 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVRADNOMJESTO")
        Dim UltraGridColumn99 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDSTRUCNASPREMA")
        Dim UltraGridColumn100 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVSTRUCNASPREMA")
        Dim UltraGridColumn101 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POTREBNASTRUCNASPREMAIDSTRUCNASPREMA")
        Dim UltraGridColumn102 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA")
        Dim UltraGridColumn103 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDSTRUKA")
        Dim UltraGridColumn104 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVSTRUKA")
        Dim UltraGridColumn105 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDBRACNOSTANJE")
        Dim UltraGridColumn106 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVBRACNOSTANJE")
        Dim UltraGridColumn107 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDORGDIO")
        Dim UltraGridColumn108 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ORGANIZACIJSKIDIO")
        Dim UltraGridColumn109 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RADNIK_RADNIK4")
        Dim UltraGridColumn110 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RADNIK_RADNIK3")
        Dim UltraGridColumn111 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RADNIK_RADNIK2")
        Dim UltraGridColumn112 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RADNIK_RADNIK1")
        Dim UltraGridColumn113 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OZNACEN", 0)
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("ELEMENT", -1)
        Dim UltraGridColumn114 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDELEMENT")
        Dim UltraGridColumn115 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVELEMENT")
        Dim UltraGridColumn116 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDVRSTAELEMENTA")
        Dim UltraGridColumn117 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVVRSTAELEMENT")
        Dim UltraGridColumn118 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDOSNOVAOSIGURANJA")
        Dim UltraGridColumn119 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVOSNOVAOSIGURANJA")
        Dim UltraGridColumn120 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RAZDOBLJESESMIJEPREKLAPATI")
        Dim UltraGridColumn121 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POSTOTAK")
        Dim UltraGridColumn122 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZBRAJASATEUFONDSATI")
        Dim UltraGridColumn123 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MOELEMENT")
        Dim UltraGridColumn124 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POELEMENT")
        Dim UltraGridColumn125 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MZELEMENT")
        Dim UltraGridColumn126 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PZELEMENT")
        Dim UltraGridColumn127 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SIFRAOPISAPLACANJAELEMENT")
        Dim UltraGridColumn128 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPISPLACANJAELEMENT")
        Dim UltraGridColumn129 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POSTAVLJAMZPZSVIMVIRMANIMA")
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand6 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("ELEMENT", -1)
        Dim UltraGridColumn130 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDELEMENT")
        Dim UltraGridColumn131 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVELEMENT")
        Dim UltraGridColumn132 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDVRSTAELEMENTA")
        Dim UltraGridColumn133 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVVRSTAELEMENT")
        Dim UltraGridColumn134 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDOSNOVAOSIGURANJA")
        Dim UltraGridColumn135 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVOSNOVAOSIGURANJA")
        Dim UltraGridColumn136 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RAZDOBLJESESMIJEPREKLAPATI")
        Dim UltraGridColumn137 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POSTOTAK")
        Dim UltraGridColumn138 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZBRAJASATEUFONDSATI")
        Dim UltraGridColumn139 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MOELEMENT")
        Dim UltraGridColumn140 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POELEMENT")
        Dim UltraGridColumn141 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MZELEMENT")
        Dim UltraGridColumn142 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PZELEMENT")
        Dim UltraGridColumn143 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SIFRAOPISAPLACANJAELEMENT")
        Dim UltraGridColumn144 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPISPLACANJAELEMENT")
        Dim UltraGridColumn145 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POSTAVLJAMZPZSVIMVIRMANIMA")
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarItem1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarItem2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarItem3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarGroup3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarItem4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarGroup4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarItem5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarItem6 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem7 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarGroup5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarItem8 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarGroup6 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarItem9 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarItem10 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem11 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand7 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("OBRACUN1", -1)
        Dim UltraGridColumn146 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDOBRACUN")
        Dim UltraGridColumn147 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRADNIK", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn148 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PREZIME")
        Dim UltraGridColumn149 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IME")
        Dim UltraGridColumn150 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JMBG")
        Dim UltraGridColumn151 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DATUMRODJENJA")
        Dim UltraGridColumn152 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SPOL")
        Dim UltraGridColumn153 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPCINARADAIDOPCINE")
        Dim UltraGridColumn154 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPCINARADANAZIVOPCINE")
        Dim UltraGridColumn155 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPCINARADAPRIREZ")
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn156 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPCINASTANOVANJAIDOPCINE")
        Dim UltraGridColumn157 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPCINASTANOVANJANAZIVOPCINE")
        Dim UltraGridColumn158 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPCINASTANOVANJAPRIREZ")
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn159 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SIFRAOPCINESTANOVANJA")
        Dim UltraGridColumn160 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDBENEFICIRANI")
        Dim UltraGridColumn161 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVBENEFICIRANI")
        Dim UltraGridColumn162 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BROJPRIZNATIHMJESECI")
        Dim UltraGridColumn163 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDBANKE")
        Dim UltraGridColumn164 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVBANKE1")
        Dim UltraGridColumn165 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVBANKE2")
        Dim UltraGridColumn166 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVBANKE3")
        Dim UltraGridColumn167 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VBDIBANKE")
        Dim UltraGridColumn168 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZRNBANKE")
        Dim UltraGridColumn169 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TEKUCI")
        Dim UltraGridColumn170 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SIFRAOPISAPLACANJANETO")
        Dim UltraGridColumn171 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPISPLACANJANETO")
        Dim UltraGridColumn172 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BROJMIROVINSKOG")
        Dim UltraGridColumn173 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BROJZDRAVSTVENOG")
        Dim UltraGridColumn174 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MBO")
        Dim UltraGridColumn175 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POSTOTAKOSLOBODJENJAODPOREZA")
        Dim UltraGridColumn176 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KOEFICIJENT")
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn177 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRACUNSKIKOEFICIJENT")
        Dim UltraGridColumn178 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRADNOMJESTO")
        Dim UltraGridColumn179 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVRADNOMJESTO")
        Dim UltraGridColumn180 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDSTRUCNASPREMA")
        Dim UltraGridColumn181 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVSTRUCNASPREMA")
        Dim UltraGridColumn182 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POTREBNASTRUCNASPREMAIDSTRUCNASPREMA")
        Dim UltraGridColumn183 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA")
        Dim UltraGridColumn184 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDSTRUKA")
        Dim UltraGridColumn185 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVSTRUKA")
        Dim UltraGridColumn186 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA")
        Dim UltraGridColumn187 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA")
        Dim UltraGridColumn188 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AKTIVAN")
        Dim UltraGridColumn189 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ISKORISTENOOO")
        Dim UltraGridColumn190 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRACUNATIPRIREZ")
        Dim UltraGridColumn191 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("faktoo")
        Dim UltraGridColumn192 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI")
        Dim UltraGridColumn193 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TJEDNIFONDSATI")
        Dim UltraGridColumn194 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TJEDNIFONDSATISTAZ")
        Dim UltraGridColumn195 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("GODINESTAZA")
        Dim UltraGridColumn196 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MJESECISTAZA")
        Dim UltraGridColumn197 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DANISTAZA")
        Dim UltraGridColumn198 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DATUMPRESTANKARADNOGODNOSA")
        Dim UltraGridColumn199 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDTITULA")
        Dim UltraGridColumn200 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVTITULA")
        Dim UltraGridColumn201 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZBIRNINETO")
        Dim UltraGridColumn202 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("UZIMAUOBZIROSNOVICEDOPRINOSA")
        Dim UltraGridColumn203 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDORGDIO")
        Dim UltraGridColumn204 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ORGANIZACIJSKIDIO")
        Dim UltraGridColumn205 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IPIDENTIFIKATOR")
        Dim UltraGridColumn206 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POSTOTAKNASTAZ")
        Dim UltraGridColumn207 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDDRUGIDOHODAK")
        Dim UltraGridColumn208 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVDRUGIDOHODAK")
        Dim UltraGridColumn209 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KOLONAIDDOBRASCA")
        Dim UltraGridColumn210 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("STOPAPDVA")
        Dim UltraGridColumn211 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRACUN1_OBRACUN8")
        Dim UltraGridColumn212 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRACUN1_OBRACUN7")
        Dim UltraGridColumn213 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRACUN1_OBRACUN6")
        Dim UltraGridColumn214 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRACUN1_OBRACUN5")
        Dim UltraGridColumn215 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRACUN1_OBRACUN4")
        Dim UltraGridColumn216 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRACUN1_OBRACUN3")
        Dim UltraGridColumn217 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRACUN1_OBRACUN2")
        Dim UltraGridColumn218 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OZNACEN", 0)
        Dim UltraGridColumn219 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AUTOMATSKI", 1)
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraExplorerBarContainerControl1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.UltraGrid3 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.DsRekapitulacija1 = New dsRekapitulacija()
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ubtnBrutoElementiResetiraj = New Infragistics.Win.Misc.UltraButton()
        Me.ugrdBruto = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.dvBruto = New System.Data.DataView()
        Me.ObracunDataSet1 = New ZalbeNex.OBRACUNDataSet()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ubtnObustaveResetiraj = New Infragistics.Win.Misc.UltraButton()
        Me.ugrdObustave = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.dvObustave = New System.Data.DataView()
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
        Me.Label18 = New System.Windows.Forms.Label()
        Me.infrTxtOpis = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.sifraobracuna = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.godinaisplate = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit()
        Me.DATUMOBRACUNASTAZA = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.mjesecisplate = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit()
        Me.Label3 = New System.Windows.Forms.Label()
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
        Me.dvNeto = New System.Data.DataView()
        Me.dvOlaksice = New System.Data.DataView()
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
        Me.Prethodneisplate1 = New PRETHODNEISPLATE()
        Me.frmObracun_Fill_Panel = New System.Windows.Forms.Panel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.UltraExplorerBarContainerControl1.SuspendLayout()
        CType(Me.UltraGrid3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsRekapitulacija1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl7.SuspendLayout()
        CType(Me.ugrdBruto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvBruto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ObracunDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl8.SuspendLayout()
        CType(Me.ugrdObustave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvObustave, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadnikDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.sifraobracuna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DATUMOBRACUNASTAZA, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.dvNeto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvOlaksice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ElementDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ObustavaDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.dvSumiraniPorez, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ElementDataSet2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OlaksiceDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ObracunDataSet2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Prethodneisplate1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frmObracun_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraExplorerBarContainerControl1
        '
        Me.UltraExplorerBarContainerControl1.Controls.Add(Me.UltraGrid3)
        Me.UltraExplorerBarContainerControl1.Location = New System.Drawing.Point(9, 21)
        Me.UltraExplorerBarContainerControl1.Name = "UltraExplorerBarContainerControl1"
        Me.UltraExplorerBarContainerControl1.Size = New System.Drawing.Size(302, 294)
        Me.UltraExplorerBarContainerControl1.TabIndex = 0
        '
        'UltraGrid3
        '
        Me.UltraGrid3.DataSource = Me.DsRekapitulacija1.b
        Appearance1.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance1.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance1.TextHAlignAsString = "Left"
        Me.UltraGrid3.DisplayLayout.Appearance = Appearance1
        UltraGridColumn1.Header.Caption = "Opis"
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Disabled
        UltraGridColumn1.Width = 165
        Appearance2.TextHAlignAsString = "Right"
        UltraGridColumn2.CellAppearance = Appearance2
        UltraGridColumn2.Header.Caption = "Iznos"
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Disabled
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2})
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.FontData.Name = "Verdana"
        Appearance3.FontData.SizeInPoints = 8.0!
        Appearance3.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand1.Header.Appearance = Appearance3
        Appearance4.BackColor = System.Drawing.Color.MidnightBlue
        Appearance4.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand1.Override.HeaderAppearance = Appearance4
        Appearance5.BackColor = System.Drawing.Color.Lavender
        UltraGridBand1.Override.RowAlternateAppearance = Appearance5
        Appearance6.BorderColor = System.Drawing.Color.DarkGray
        UltraGridBand1.Override.RowAppearance = Appearance6
        UltraGridBand1.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance7.BackColor = System.Drawing.Color.CadetBlue
        Appearance7.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand1.Override.SelectedRowAppearance = Appearance7
        Me.UltraGrid3.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.UltraGrid3.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance8.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance8.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance8.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.UltraGrid3.DisplayLayout.CaptionAppearance = Appearance8
        Appearance9.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid3.DisplayLayout.GroupByBox.Appearance = Appearance9
        Appearance10.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid3.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance10
        Me.UltraGrid3.DisplayLayout.MaxBandDepth = 1
        Me.UltraGrid3.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.UltraGrid3.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.UltraGrid3.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.UltraGrid3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid3.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid3.Name = "UltraGrid3"
        Me.UltraGrid3.Size = New System.Drawing.Size(302, 294)
        Me.UltraGrid3.TabIndex = 183
        Me.UltraGrid3.TabStop = False
        Me.UltraGrid3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'DsRekapitulacija1
        '
        Me.DsRekapitulacija1.DataSetName = "dsRekapitulacija"
        Me.DsRekapitulacija1.EnforceConstraints = False
        Me.DsRekapitulacija1.Locale = New System.Globalization.CultureInfo("hr-HR")
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.ubtnBrutoElementiResetiraj)
        Me.UltraTabPageControl7.Controls.Add(Me.ugrdBruto)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(572, 180)
        '
        'ubtnBrutoElementiResetiraj
        '
        Me.ubtnBrutoElementiResetiraj.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance11.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance11.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance11.FontData.UnderlineAsString = "True"
        Appearance11.ForeColor = System.Drawing.Color.Black
        Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.ubtnBrutoElementiResetiraj.Appearance = Appearance11
        Me.ubtnBrutoElementiResetiraj.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.ubtnBrutoElementiResetiraj.ImageSize = New System.Drawing.Size(17, 15)
        Me.ubtnBrutoElementiResetiraj.Location = New System.Drawing.Point(548, 1)
        Me.ubtnBrutoElementiResetiraj.Name = "ubtnBrutoElementiResetiraj"
        Me.ubtnBrutoElementiResetiraj.ShowFocusRect = False
        Me.ubtnBrutoElementiResetiraj.Size = New System.Drawing.Size(24, 18)
        Me.ubtnBrutoElementiResetiraj.TabIndex = 212
        Me.ubtnBrutoElementiResetiraj.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ugrdBruto
        '
        Me.ugrdBruto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ugrdBruto.DataSource = Me.dvBruto
        Appearance12.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance12.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance12.TextHAlignAsString = "Left"
        Me.ugrdBruto.DisplayLayout.Appearance = Appearance12
        UltraGridColumn3.Header.VisiblePosition = 0
        UltraGridColumn3.Hidden = True
        UltraGridColumn4.Header.VisiblePosition = 1
        UltraGridColumn4.Hidden = True
        Appearance13.TextHAlignAsString = "Right"
        UltraGridColumn5.CellAppearance = Appearance13
        UltraGridColumn5.Header.Caption = "Šifra b.e."
        UltraGridColumn5.Header.VisiblePosition = 2
        UltraGridColumn5.Width = 50
        UltraGridColumn6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Appearance14.TextHAlignAsString = "Center"
        UltraGridColumn6.CellAppearance = Appearance14
        UltraGridColumn6.Format = "dd"
        UltraGridColumn6.Header.Caption = "Od"
        UltraGridColumn6.Header.VisiblePosition = 4
        UltraGridColumn6.Width = 25
        UltraGridColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Appearance15.TextHAlignAsString = "Center"
        UltraGridColumn7.CellAppearance = Appearance15
        UltraGridColumn7.Format = "dd"
        UltraGridColumn7.Header.Caption = "Do"
        UltraGridColumn7.Header.VisiblePosition = 5
        UltraGridColumn7.Width = 25
        UltraGridColumn8.Header.Caption = "Naziv bruto elementa"
        UltraGridColumn8.Header.VisiblePosition = 3
        UltraGridColumn8.Width = 200
        UltraGridColumn9.Header.VisiblePosition = 6
        UltraGridColumn9.Hidden = True
        UltraGridColumn10.Header.VisiblePosition = 7
        UltraGridColumn10.Hidden = True
        UltraGridColumn11.Header.VisiblePosition = 8
        UltraGridColumn11.Hidden = True
        UltraGridColumn12.Header.VisiblePosition = 9
        UltraGridColumn12.Hidden = True
        UltraGridColumn13.Header.VisiblePosition = 10
        UltraGridColumn13.Hidden = True
        Appearance16.TextHAlignAsString = "Right"
        UltraGridColumn14.CellAppearance = Appearance16
        UltraGridColumn14.CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.PlainText
        UltraGridColumn14.Format = "#,##0.00"
        UltraGridColumn14.Header.Caption = "Broj sati"
        UltraGridColumn14.Header.VisiblePosition = 11
        UltraGridColumn14.Width = 80
        Appearance17.TextHAlignAsString = "Right"
        UltraGridColumn15.CellAppearance = Appearance17
        UltraGridColumn15.CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.PlainText
        UltraGridColumn15.Format = "#,##0.00########"
        UltraGridColumn15.Header.Caption = "Satnica"
        UltraGridColumn15.Header.VisiblePosition = 12
        UltraGridColumn15.Width = 80
        Appearance18.TextHAlignAsString = "Right"
        UltraGridColumn16.CellAppearance = Appearance18
        UltraGridColumn16.CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.PlainText
        UltraGridColumn16.Format = "#,##0.00"
        UltraGridColumn16.Header.Caption = "IZNOS"
        UltraGridColumn16.Header.VisiblePosition = 14
        UltraGridColumn16.Width = 80
        Appearance19.TextHAlignAsString = "Right"
        UltraGridColumn17.CellAppearance = Appearance19
        UltraGridColumn17.CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.PlainText
        UltraGridColumn17.Format = "#,##0.00"
        UltraGridColumn17.Header.VisiblePosition = 13
        UltraGridColumn17.Width = 60
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn17})
        Appearance20.FontData.BoldAsString = "True"
        Appearance20.FontData.Name = "Verdana"
        Appearance20.FontData.SizeInPoints = 8.0!
        Appearance20.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand2.Header.Appearance = Appearance20
        Appearance21.BackColor = System.Drawing.Color.MidnightBlue
        Appearance21.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand2.Override.HeaderAppearance = Appearance21
        Appearance22.BackColor = System.Drawing.Color.Lavender
        UltraGridBand2.Override.RowAlternateAppearance = Appearance22
        Appearance23.BorderColor = System.Drawing.Color.DarkGray
        UltraGridBand2.Override.RowAppearance = Appearance23
        Appearance24.BackColor = System.Drawing.Color.CadetBlue
        Appearance24.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand2.Override.SelectedRowAppearance = Appearance24
        Appearance25.TextHAlignAsString = "Right"
        SummarySettings1.Appearance = Appearance25
        SummarySettings1.DisplayFormat = "{0:#,##0.00}"
        SummarySettings1.GroupBySummaryValueAppearance = Appearance26
        SummarySettings1.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.BottomFixed
        Appearance27.TextHAlignAsString = "Right"
        SummarySettings2.Appearance = Appearance27
        SummarySettings2.DisplayFormat = "{0:#,##0.00}"
        SummarySettings2.GroupBySummaryValueAppearance = Appearance28
        SummarySettings2.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.BottomFixed
        UltraGridBand2.Summaries.AddRange(New Infragistics.Win.UltraWinGrid.SummarySettings() {SummarySettings1, SummarySettings2})
        UltraGridBand2.SummaryFooterCaption = "Ukupno"
        Me.ugrdBruto.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.ugrdBruto.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance29.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance29.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance29.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.ugrdBruto.DisplayLayout.CaptionAppearance = Appearance29
        Appearance30.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance30.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance30.BorderColor = System.Drawing.SystemColors.Window
        Me.ugrdBruto.DisplayLayout.GroupByBox.Appearance = Appearance30
        Appearance31.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugrdBruto.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance31
        Me.ugrdBruto.DisplayLayout.MaxBandDepth = 1
        Me.ugrdBruto.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ugrdBruto.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.ugrdBruto.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.ugrdBruto.Location = New System.Drawing.Point(0, 0)
        Me.ugrdBruto.Name = "ugrdBruto"
        Me.ugrdBruto.RowUpdateCancelAction = Infragistics.Win.UltraWinGrid.RowUpdateCancelAction.RetainDataAndActivation
        Me.ugrdBruto.Size = New System.Drawing.Size(572, 180)
        Me.ugrdBruto.TabIndex = 1
        Me.ugrdBruto.TabStop = False
        Me.ugrdBruto.Text = "Bruto elementi"
        Me.ugrdBruto.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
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
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.ubtnObustaveResetiraj)
        Me.UltraTabPageControl8.Controls.Add(Me.ugrdObustave)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(2, 24)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(572, 180)
        '
        'ubtnObustaveResetiraj
        '
        Me.ubtnObustaveResetiraj.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance32.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance32.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance32.FontData.UnderlineAsString = "True"
        Appearance32.ForeColor = System.Drawing.Color.Black
        Appearance32.Image = CType(resources.GetObject("Appearance32.Image"), Object)
        Appearance32.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.ubtnObustaveResetiraj.Appearance = Appearance32
        Me.ubtnObustaveResetiraj.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.ubtnObustaveResetiraj.ImageSize = New System.Drawing.Size(17, 15)
        Me.ubtnObustaveResetiraj.ImageTransparentColor = System.Drawing.Color.Turquoise
        Me.ubtnObustaveResetiraj.Location = New System.Drawing.Point(548, 1)
        Me.ubtnObustaveResetiraj.Name = "ubtnObustaveResetiraj"
        Me.ubtnObustaveResetiraj.Size = New System.Drawing.Size(24, 18)
        Me.ubtnObustaveResetiraj.TabIndex = 213
        Me.ubtnObustaveResetiraj.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ugrdObustave
        '
        Me.ugrdObustave.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ugrdObustave.DataSource = Me.dvObustave
        Appearance33.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance33.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance33.TextHAlignAsString = "Left"
        Me.ugrdObustave.DisplayLayout.Appearance = Appearance33
        UltraGridColumn18.Header.VisiblePosition = 0
        UltraGridColumn18.Hidden = True
        UltraGridColumn19.Header.VisiblePosition = 1
        UltraGridColumn19.Hidden = True
        Appearance34.TextHAlignAsString = "Right"
        UltraGridColumn20.CellAppearance = Appearance34
        UltraGridColumn20.Header.Caption = "Šifra ob."
        UltraGridColumn20.Header.VisiblePosition = 2
        UltraGridColumn20.Width = 50
        UltraGridColumn21.Header.VisiblePosition = 3
        UltraGridColumn21.Hidden = True
        Appearance35.TextHAlignAsString = "Right"
        UltraGridColumn22.CellAppearance = Appearance35
        UltraGridColumn22.CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.PlainText
        UltraGridColumn22.Format = "#,##0.00"
        UltraGridColumn22.Header.Caption = "Obračunato"
        UltraGridColumn22.Header.VisiblePosition = 5
        UltraGridColumn22.Width = 80
        UltraGridColumn23.Header.VisiblePosition = 4
        UltraGridColumn23.Width = 200
        UltraGridColumn24.Header.VisiblePosition = 6
        UltraGridColumn24.Hidden = True
        UltraGridColumn25.Header.VisiblePosition = 7
        UltraGridColumn25.Hidden = True
        UltraGridColumn26.Header.VisiblePosition = 8
        UltraGridColumn26.Hidden = True
        UltraGridColumn26.Width = 200
        UltraGridColumn27.Header.VisiblePosition = 9
        UltraGridColumn27.Hidden = True
        UltraGridColumn27.Width = 200
        UltraGridColumn28.Header.VisiblePosition = 10
        UltraGridColumn28.Hidden = True
        UltraGridColumn28.Width = 200
        UltraGridColumn29.Header.VisiblePosition = 11
        UltraGridColumn29.Hidden = True
        UltraGridColumn30.Header.VisiblePosition = 12
        UltraGridColumn30.Hidden = True
        UltraGridColumn31.Header.VisiblePosition = 13
        UltraGridColumn31.Hidden = True
        UltraGridColumn32.Header.VisiblePosition = 15
        UltraGridColumn32.Hidden = True
        UltraGridColumn33.Format = "#,##0.00"
        UltraGridColumn33.Header.VisiblePosition = 16
        UltraGridColumn33.Width = 60
        UltraGridColumn34.Format = "#,##0.00"
        UltraGridColumn34.Header.VisiblePosition = 17
        UltraGridColumn34.Width = 53
        UltraGridColumn35.Header.VisiblePosition = 14
        UltraGridColumn35.Hidden = True
        UltraGridColumn36.Format = "#,##0.00"
        UltraGridColumn36.Header.VisiblePosition = 18
        UltraGridColumn36.Width = 62
        UltraGridColumn37.Header.Caption = "DOS - Broj rata otplaćeno"
        UltraGridColumn37.Header.VisiblePosition = 19
        UltraGridColumn38.Format = "#,##0.00"
        UltraGridColumn38.Header.Caption = "DOS - Iznos otplaćeno"
        UltraGridColumn38.Header.VisiblePosition = 21
        UltraGridColumn39.Format = "#,##0.00"
        UltraGridColumn39.Header.Caption = "Ukupni iznos kredita"
        UltraGridColumn39.Header.VisiblePosition = 23
        UltraGridColumn40.Header.VisiblePosition = 25
        UltraGridColumn40.Hidden = True
        UltraGridColumn41.Header.Caption = "DOS - Saldo kase uzajamne"
        UltraGridColumn41.Header.VisiblePosition = 27
        UltraGridColumn41.Hidden = True
        UltraGridColumn42.Header.VisiblePosition = 20
        UltraGridColumn42.Hidden = True
        UltraGridColumn43.Header.VisiblePosition = 22
        UltraGridColumn43.Hidden = True
        UltraGridColumn44.Header.VisiblePosition = 24
        UltraGridColumn44.Hidden = True
        UltraGridColumn45.Header.VisiblePosition = 26
        UltraGridColumn45.Hidden = True
        UltraGridColumn46.Header.VisiblePosition = 28
        UltraGridColumn46.Hidden = True
        UltraGridColumn47.Header.VisiblePosition = 29
        UltraGridColumn47.Hidden = True
        UltraGridColumn48.Format = "#,##0.00"
        UltraGridColumn48.Header.Caption = "Isplaćeno (kasa uzajamne)"
        UltraGridColumn48.Header.VisiblePosition = 30
        UltraGridColumn49.Format = "#,##0.00"
        UltraGridColumn49.Header.VisiblePosition = 31
        UltraGridBand3.Columns.AddRange(New Object() {UltraGridColumn18, UltraGridColumn19, UltraGridColumn20, UltraGridColumn21, UltraGridColumn22, UltraGridColumn23, UltraGridColumn24, UltraGridColumn25, UltraGridColumn26, UltraGridColumn27, UltraGridColumn28, UltraGridColumn29, UltraGridColumn30, UltraGridColumn31, UltraGridColumn32, UltraGridColumn33, UltraGridColumn34, UltraGridColumn35, UltraGridColumn36, UltraGridColumn37, UltraGridColumn38, UltraGridColumn39, UltraGridColumn40, UltraGridColumn41, UltraGridColumn42, UltraGridColumn43, UltraGridColumn44, UltraGridColumn45, UltraGridColumn46, UltraGridColumn47, UltraGridColumn48, UltraGridColumn49})
        Appearance36.FontData.BoldAsString = "True"
        Appearance36.FontData.Name = "Verdana"
        Appearance36.FontData.SizeInPoints = 8.0!
        Appearance36.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand3.Header.Appearance = Appearance36
        Appearance37.BackColor = System.Drawing.Color.MidnightBlue
        Appearance37.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand3.Override.HeaderAppearance = Appearance37
        Appearance38.BackColor = System.Drawing.Color.Lavender
        UltraGridBand3.Override.RowAlternateAppearance = Appearance38
        Appearance39.BorderColor = System.Drawing.Color.DarkGray
        UltraGridBand3.Override.RowAppearance = Appearance39
        Appearance40.BackColor = System.Drawing.Color.CadetBlue
        Appearance40.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand3.Override.SelectedRowAppearance = Appearance40
        Appearance41.TextHAlignAsString = "Right"
        SummarySettings3.Appearance = Appearance41
        SummarySettings3.DisplayFormat = "{0:#,##0.00}"
        SummarySettings3.GroupBySummaryValueAppearance = Appearance42
        SummarySettings3.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.BottomFixed
        UltraGridBand3.Summaries.AddRange(New Infragistics.Win.UltraWinGrid.SummarySettings() {SummarySettings3})
        UltraGridBand3.SummaryFooterCaption = "Ukupno"
        Me.ugrdObustave.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.ugrdObustave.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance43.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance43.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance43.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.ugrdObustave.DisplayLayout.CaptionAppearance = Appearance43
        Appearance44.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance44.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance44.BorderColor = System.Drawing.SystemColors.Window
        Me.ugrdObustave.DisplayLayout.GroupByBox.Appearance = Appearance44
        Appearance45.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugrdObustave.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance45
        Me.ugrdObustave.DisplayLayout.MaxBandDepth = 1
        Me.ugrdObustave.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.ugrdObustave.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugrdObustave.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugrdObustave.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ugrdObustave.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.ugrdObustave.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.ugrdObustave.Location = New System.Drawing.Point(0, 0)
        Me.ugrdObustave.Name = "ugrdObustave"
        Me.ugrdObustave.RowUpdateCancelAction = Infragistics.Win.UltraWinGrid.RowUpdateCancelAction.RetainDataAndActivation
        Me.ugrdObustave.Size = New System.Drawing.Size(572, 178)
        Me.ugrdObustave.TabIndex = 2
        Me.ugrdObustave.TabStop = False
        Me.ugrdObustave.Text = "Obustave"
        Me.ugrdObustave.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        Me.ugrdObustave.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'dvObustave
        '
        Me.dvObustave.Table = Me.ObracunDataSet1.OBRACUN5
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.GroupBox2)
        Me.UltraTabPageControl1.Controls.Add(Me.GroupBox3)
        Me.UltraTabPageControl1.Controls.Add(Me.GroupBox1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(900, 579)
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.ubtnRadniciZaObracunResetiraj)
        Me.GroupBox2.Controls.Add(Me.rbtnParametriSviRadnici)
        Me.GroupBox2.Controls.Add(Me.rbtnParametriSamoAktivniRadnici)
        Me.GroupBox2.Controls.Add(Me.ubtnRadniciZaObracunMakniOznake)
        Me.GroupBox2.Controls.Add(Me.ubtnRadniciZaObracunOznaciSve)
        Me.GroupBox2.Controls.Add(Me.UltraGrid1)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(2, 170)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(894, 364)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Radnici za obračun"
        '
        'ubtnRadniciZaObracunResetiraj
        '
        Me.ubtnRadniciZaObracunResetiraj.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance46.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance46.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance46.FontData.UnderlineAsString = "True"
        Appearance46.ForeColor = System.Drawing.Color.Black
        Appearance46.Image = CType(resources.GetObject("Appearance46.Image"), Object)
        Appearance46.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.ubtnRadniciZaObracunResetiraj.Appearance = Appearance46
        Me.ubtnRadniciZaObracunResetiraj.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.ubtnRadniciZaObracunResetiraj.ImageSize = New System.Drawing.Size(17, 15)
        Me.ubtnRadniciZaObracunResetiraj.Location = New System.Drawing.Point(864, 19)
        Me.ubtnRadniciZaObracunResetiraj.Name = "ubtnRadniciZaObracunResetiraj"
        Me.ubtnRadniciZaObracunResetiraj.ShowFocusRect = False
        Me.ubtnRadniciZaObracunResetiraj.Size = New System.Drawing.Size(24, 18)
        Me.ubtnRadniciZaObracunResetiraj.TabIndex = 212
        Me.ubtnRadniciZaObracunResetiraj.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'rbtnParametriSviRadnici
        '
        Me.rbtnParametriSviRadnici.BackColor = System.Drawing.Color.LightSteelBlue
        Me.rbtnParametriSviRadnici.Location = New System.Drawing.Point(340, 19)
        Me.rbtnParametriSviRadnici.Name = "rbtnParametriSviRadnici"
        Me.rbtnParametriSviRadnici.Size = New System.Drawing.Size(78, 18)
        Me.rbtnParametriSviRadnici.TabIndex = 67
        Me.rbtnParametriSviRadnici.Text = "svi radnici"
        '
        'rbtnParametriSamoAktivniRadnici
        '
        Me.rbtnParametriSamoAktivniRadnici.BackColor = System.Drawing.Color.LightSteelBlue
        Me.rbtnParametriSamoAktivniRadnici.Checked = True
        Me.rbtnParametriSamoAktivniRadnici.Location = New System.Drawing.Point(244, 19)
        Me.rbtnParametriSamoAktivniRadnici.Name = "rbtnParametriSamoAktivniRadnici"
        Me.rbtnParametriSamoAktivniRadnici.Size = New System.Drawing.Size(90, 18)
        Me.rbtnParametriSamoAktivniRadnici.TabIndex = 66
        Me.rbtnParametriSamoAktivniRadnici.TabStop = True
        Me.rbtnParametriSamoAktivniRadnici.Text = "samo aktivni"
        '
        'ubtnRadniciZaObracunMakniOznake
        '
        Appearance47.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance47.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance47.FontData.UnderlineAsString = "True"
        Appearance47.ForeColor = System.Drawing.Color.Black
        Appearance47.Image = 5
        Appearance47.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.ubtnRadniciZaObracunMakniOznake.Appearance = Appearance47
        Me.ubtnRadniciZaObracunMakniOznake.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.ubtnRadniciZaObracunMakniOznake.ImageList = Me.imlOznake
        Me.ubtnRadniciZaObracunMakniOznake.ImageSize = New System.Drawing.Size(11, 11)
        Me.ubtnRadniciZaObracunMakniOznake.Location = New System.Drawing.Point(102, 19)
        Me.ubtnRadniciZaObracunMakniOznake.Name = "ubtnRadniciZaObracunMakniOznake"
        Me.ubtnRadniciZaObracunMakniOznake.ShowFocusRect = False
        Me.ubtnRadniciZaObracunMakniOznake.Size = New System.Drawing.Size(90, 18)
        Me.ubtnRadniciZaObracunMakniOznake.TabIndex = 65
        Me.ubtnRadniciZaObracunMakniOznake.Text = "Makni oznake"
        Me.ubtnRadniciZaObracunMakniOznake.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'imlOznake
        '
        Me.imlOznake.ImageSize = New System.Drawing.Size(11, 11)
        Me.imlOznake.ImageStream = CType(resources.GetObject("imlOznake.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlOznake.TransparentColor = System.Drawing.Color.Transparent
        '
        'ubtnRadniciZaObracunOznaciSve
        '
        Appearance48.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance48.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance48.FontData.UnderlineAsString = "True"
        Appearance48.ForeColor = System.Drawing.Color.Black
        Appearance48.Image = 4
        Appearance48.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.ubtnRadniciZaObracunOznaciSve.Appearance = Appearance48
        Me.ubtnRadniciZaObracunOznaciSve.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.ubtnRadniciZaObracunOznaciSve.ImageList = Me.imlOznake
        Me.ubtnRadniciZaObracunOznaciSve.ImageSize = New System.Drawing.Size(11, 11)
        Me.ubtnRadniciZaObracunOznaciSve.Location = New System.Drawing.Point(10, 19)
        Me.ubtnRadniciZaObracunOznaciSve.Name = "ubtnRadniciZaObracunOznaciSve"
        Me.ubtnRadniciZaObracunOznaciSve.ShowFocusRect = False
        Me.ubtnRadniciZaObracunOznaciSve.Size = New System.Drawing.Size(90, 18)
        Me.ubtnRadniciZaObracunOznaciSve.TabIndex = 64
        Me.ubtnRadniciZaObracunOznaciSve.Text = "Označi sve"
        Me.ubtnRadniciZaObracunOznaciSve.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGrid1
        '
        Me.UltraGrid1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGrid1.DataSource = Me.DataView1
        Appearance49.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance49.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance49.TextHAlignAsString = "Left"
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance49
        UltraGridColumn50.Header.VisiblePosition = 0
        UltraGridColumn51.Header.VisiblePosition = 56
        UltraGridColumn52.Header.VisiblePosition = 1
        UltraGridColumn53.Header.VisiblePosition = 2
        UltraGridColumn54.Header.VisiblePosition = 3
        UltraGridColumn55.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn55.Header.VisiblePosition = 4
        UltraGridColumn56.Header.VisiblePosition = 5
        UltraGridColumn57.Header.VisiblePosition = 6
        UltraGridColumn58.Header.VisiblePosition = 8
        UltraGridColumn59.Header.VisiblePosition = 7
        UltraGridColumn60.Header.VisiblePosition = 9
        UltraGridColumn61.Header.VisiblePosition = 10
        UltraGridColumn62.Header.VisiblePosition = 11
        UltraGridColumn63.Header.VisiblePosition = 12
        UltraGridColumn64.Header.VisiblePosition = 13
        UltraGridColumn65.Header.VisiblePosition = 14
        UltraGridColumn66.Header.VisiblePosition = 15
        UltraGridColumn67.Header.VisiblePosition = 16
        UltraGridColumn68.Header.VisiblePosition = 17
        UltraGridColumn69.Header.VisiblePosition = 18
        UltraGridColumn70.Header.VisiblePosition = 19
        UltraGridColumn71.Header.VisiblePosition = 20
        UltraGridColumn72.Header.VisiblePosition = 21
        UltraGridColumn73.Header.VisiblePosition = 22
        UltraGridColumn74.Header.VisiblePosition = 23
        UltraGridColumn75.Header.VisiblePosition = 24
        UltraGridColumn76.Header.VisiblePosition = 54
        UltraGridColumn77.Header.VisiblePosition = 25
        UltraGridColumn78.Header.VisiblePosition = 27
        UltraGridColumn79.Header.VisiblePosition = 34
        UltraGridColumn80.Header.VisiblePosition = 36
        UltraGridColumn81.Header.VisiblePosition = 33
        UltraGridColumn82.Header.VisiblePosition = 59
        UltraGridColumn83.Header.VisiblePosition = 55
        UltraGridColumn84.Header.VisiblePosition = 35
        UltraGridColumn85.Header.VisiblePosition = 49
        UltraGridColumn86.Header.VisiblePosition = 50
        UltraGridColumn87.Header.VisiblePosition = 51
        UltraGridColumn88.Header.VisiblePosition = 52
        UltraGridColumn89.Header.VisiblePosition = 31
        UltraGridColumn90.Header.VisiblePosition = 32
        UltraGridColumn91.Header.VisiblePosition = 53
        UltraGridColumn92.Header.VisiblePosition = 28
        UltraGridColumn93.Header.VisiblePosition = 29
        UltraGridColumn94.Header.VisiblePosition = 30
        UltraGridColumn95.Header.VisiblePosition = 39
        UltraGridColumn96.Header.VisiblePosition = 40
        UltraGridColumn97.Header.VisiblePosition = 41
        UltraGridColumn98.Header.VisiblePosition = 42
        UltraGridColumn99.Header.VisiblePosition = 43
        UltraGridColumn100.Header.VisiblePosition = 44
        UltraGridColumn101.Header.VisiblePosition = 45
        UltraGridColumn102.Header.VisiblePosition = 46
        UltraGridColumn103.Header.VisiblePosition = 47
        UltraGridColumn104.Header.VisiblePosition = 48
        UltraGridColumn105.Header.VisiblePosition = 57
        UltraGridColumn106.Header.VisiblePosition = 58
        UltraGridColumn107.Header.VisiblePosition = 37
        UltraGridColumn108.Header.VisiblePosition = 38
        UltraGridColumn109.Header.VisiblePosition = 60
        UltraGridColumn110.Header.VisiblePosition = 61
        UltraGridColumn111.Header.VisiblePosition = 62
        UltraGridColumn112.Header.VisiblePosition = 63
        UltraGridColumn113.DataType = GetType(Boolean)
        UltraGridColumn113.Header.Caption = "Označen"
        UltraGridColumn113.Header.Fixed = True
        UltraGridColumn113.Header.VisiblePosition = 26
        UltraGridColumn113.LockedWidth = True
        UltraGridBand4.Columns.AddRange(New Object() {UltraGridColumn50, UltraGridColumn51, UltraGridColumn52, UltraGridColumn53, UltraGridColumn54, UltraGridColumn55, UltraGridColumn56, UltraGridColumn57, UltraGridColumn58, UltraGridColumn59, UltraGridColumn60, UltraGridColumn61, UltraGridColumn62, UltraGridColumn63, UltraGridColumn64, UltraGridColumn65, UltraGridColumn66, UltraGridColumn67, UltraGridColumn68, UltraGridColumn69, UltraGridColumn70, UltraGridColumn71, UltraGridColumn72, UltraGridColumn73, UltraGridColumn74, UltraGridColumn75, UltraGridColumn76, UltraGridColumn77, UltraGridColumn78, UltraGridColumn79, UltraGridColumn80, UltraGridColumn81, UltraGridColumn82, UltraGridColumn83, UltraGridColumn84, UltraGridColumn85, UltraGridColumn86, UltraGridColumn87, UltraGridColumn88, UltraGridColumn89, UltraGridColumn90, UltraGridColumn91, UltraGridColumn92, UltraGridColumn93, UltraGridColumn94, UltraGridColumn95, UltraGridColumn96, UltraGridColumn97, UltraGridColumn98, UltraGridColumn99, UltraGridColumn100, UltraGridColumn101, UltraGridColumn102, UltraGridColumn103, UltraGridColumn104, UltraGridColumn105, UltraGridColumn106, UltraGridColumn107, UltraGridColumn108, UltraGridColumn109, UltraGridColumn110, UltraGridColumn111, UltraGridColumn112, UltraGridColumn113})
        Appearance50.FontData.BoldAsString = "True"
        Appearance50.FontData.Name = "Verdana"
        Appearance50.FontData.SizeInPoints = 8.0!
        Appearance50.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand4.Header.Appearance = Appearance50
        Appearance51.BackColor = System.Drawing.Color.MidnightBlue
        Appearance51.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand4.Override.HeaderAppearance = Appearance51
        Appearance52.BackColor = System.Drawing.Color.Lavender
        UltraGridBand4.Override.RowAlternateAppearance = Appearance52
        Appearance53.BorderColor = System.Drawing.Color.DarkGray
        UltraGridBand4.Override.RowAppearance = Appearance53
        Appearance54.BackColor = System.Drawing.Color.CadetBlue
        Appearance54.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand4.Override.SelectedRowAppearance = Appearance54
        Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.UltraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance55.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance55.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance55.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.UltraGrid1.DisplayLayout.CaptionAppearance = Appearance55
        Appearance56.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance56.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance56.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance56.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.GroupByBox.Appearance = Appearance56
        Appearance57.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance57
        Me.UltraGrid1.DisplayLayout.MaxBandDepth = 1
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.UltraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid1.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.UltraGrid1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid1.Location = New System.Drawing.Point(8, 18)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(880, 339)
        Me.UltraGrid1.TabIndex = 0
        Me.UltraGrid1.Text = "*"
        Me.UltraGrid1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'DataView1
        '
        Me.DataView1.Table = Me.RadnikDataSet1.RADNIK
        '
        'RadnikDataSet1
        '
        Me.RadnikDataSet1.DataSetName = "RADNIKDataSet"
        Me.RadnikDataSet1.Locale = New System.Globalization.CultureInfo("hr-HR")
        Me.RadnikDataSet1.Namespace = "http://www.tempuri.org/RADNIK"
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.ubtnZapocniObracun)
        Me.GroupBox3.Location = New System.Drawing.Point(2, 536)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(894, 42)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        '
        'ubtnZapocniObracun
        '
        Me.ubtnZapocniObracun.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance58.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance58.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance58.FontData.UnderlineAsString = "False"
        Appearance58.ForeColor = System.Drawing.Color.Black
        Appearance58.Image = CType(resources.GetObject("Appearance58.Image"), Object)
        Appearance58.ImageHAlign = Infragistics.Win.HAlign.Right
        Me.ubtnZapocniObracun.Appearance = Appearance58
        Me.ubtnZapocniObracun.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.ubtnZapocniObracun.ImageSize = New System.Drawing.Size(14, 13)
        Me.ubtnZapocniObracun.Location = New System.Drawing.Point(618, 12)
        Me.ubtnZapocniObracun.Name = "ubtnZapocniObracun"
        Me.ubtnZapocniObracun.ShowFocusRect = False
        Me.ubtnZapocniObracun.Size = New System.Drawing.Size(270, 24)
        Me.ubtnZapocniObracun.TabIndex = 65
        Me.ubtnZapocniObracun.Text = "F9 - Započni obračun s označenim radnicima"
        Me.ubtnZapocniObracun.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.infrTxtOpis)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.sifraobracuna)
        Me.GroupBox1.Controls.Add(Me.godinaisplate)
        Me.GroupBox1.Controls.Add(Me.DATUMOBRACUNASTAZA)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.mjesecisplate)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(2, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(894, 164)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Parametri obračuna"
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label18.Location = New System.Drawing.Point(8, 138)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(90, 20)
        Me.Label18.TabIndex = 52
        Me.Label18.Text = "Svrha obračuna:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'infrTxtOpis
        '
        Me.infrTxtOpis.Location = New System.Drawing.Point(100, 138)
        Me.infrTxtOpis.Name = "infrTxtOpis"
        Me.infrTxtOpis.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.infrTxtOpis.Size = New System.Drawing.Size(722, 20)
        Me.infrTxtOpis.TabIndex = 51
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label15.Location = New System.Drawing.Point(428, 42)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(14, 20)
        Me.Label15.TabIndex = 44
        Me.Label15.Text = "/"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'sifraobracuna
        '
        Appearance59.TextHAlignAsString = "Center"
        EditorButton1.Appearance = Appearance59
        EditorButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        EditorButton1.Text = "Odaberi postojeći"
        Me.sifraobracuna.ButtonsRight.Add(EditorButton1)
        Me.sifraobracuna.Location = New System.Drawing.Point(142, 18)
        Me.sifraobracuna.Name = "sifraobracuna"
        Me.sifraobracuna.ReadOnly = True
        Me.sifraobracuna.Size = New System.Drawing.Size(204, 21)
        Me.sifraobracuna.TabIndex = 1
        Me.sifraobracuna.Text = "(novi)"
        '
        'godinaisplate
        '
        Me.godinaisplate.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.godinaisplate.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.[String]
        Me.godinaisplate.InputMask = "####"
        Me.godinaisplate.Location = New System.Drawing.Point(444, 42)
        Me.godinaisplate.MaxValue = "2100"
        Me.godinaisplate.MinValue = "2004"
        Me.godinaisplate.Name = "godinaisplate"
        Me.godinaisplate.Nullable = False
        Me.godinaisplate.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.godinaisplate.Size = New System.Drawing.Size(40, 20)
        Me.godinaisplate.TabIndex = 10
        Me.godinaisplate.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'DATUMOBRACUNASTAZA
        '
        Me.DATUMOBRACUNASTAZA.DateTime = New Date(2006, 11, 1, 0, 0, 0, 0)
        Me.DATUMOBRACUNASTAZA.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.DATUMOBRACUNASTAZA.Location = New System.Drawing.Point(160, 90)
        Me.DATUMOBRACUNASTAZA.Name = "DATUMOBRACUNASTAZA"
        Me.DATUMOBRACUNASTAZA.Nullable = False
        Me.DATUMOBRACUNASTAZA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.DATUMOBRACUNASTAZA.Size = New System.Drawing.Size(100, 21)
        Me.DATUMOBRACUNASTAZA.TabIndex = 20
        Me.DATUMOBRACUNASTAZA.Value = New Date(2006, 11, 1, 0, 0, 0, 0)
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label13.Location = New System.Drawing.Point(18, 90)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(132, 20)
        Me.Label13.TabIndex = 19
        Me.Label13.Text = "Datum obračuna staža:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 18)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(132, 20)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Broj obračuna:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mjesecisplate
        '
        Me.mjesecisplate.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.mjesecisplate.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.[String]
        Me.mjesecisplate.InputMask = "##"
        Me.mjesecisplate.Location = New System.Drawing.Point(400, 42)
        Me.mjesecisplate.MaxValue = "12"
        Me.mjesecisplate.MinValue = "01"
        Me.mjesecisplate.Name = "mjesecisplate"
        Me.mjesecisplate.Nullable = False
        Me.mjesecisplate.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.mjesecisplate.Size = New System.Drawing.Size(26, 20)
        Me.mjesecisplate.TabIndex = 9
        Me.mjesecisplate.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.Location = New System.Drawing.Point(266, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(132, 20)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Mjesec isplate:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.ubtnRekapitulacija)
        Me.UltraTabPageControl2.Controls.Add(Me.ubtnRadniciUObracunuResetiraj)
        Me.UltraTabPageControl2.Controls.Add(Me.RadioButton3)
        Me.UltraTabPageControl2.Controls.Add(Me.RadioButton1)
        Me.UltraTabPageControl2.Controls.Add(Me.RadioButton2)
        Me.UltraTabPageControl2.Controls.Add(Me.ubtnRadniciUObracunuMakniOznake)
        Me.UltraTabPageControl2.Controls.Add(Me.ubtnRadniciUObracunuOznaciSve)
        Me.UltraTabPageControl2.Controls.Add(Me.Panel6)
        Me.UltraTabPageControl2.Controls.Add(Me.Label14)
        Me.UltraTabPageControl2.Controls.Add(Me.Label12)
        Me.UltraTabPageControl2.Controls.Add(Me.Label9)
        Me.UltraTabPageControl2.Controls.Add(Me.Label11)
        Me.UltraTabPageControl2.Controls.Add(Me.ucboNetoElementi)
        Me.UltraTabPageControl2.Controls.Add(Me.ucboBrutoElementi)
        Me.UltraTabPageControl2.Controls.Add(Me.uebRadniciUObracunu)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGrid2)
        Me.UltraTabPageControl2.Controls.Add(Me.utabRadnikZaduzenja)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(2, 21)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(900, 579)
        '
        'ubtnRekapitulacija
        '
        Appearance60.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance60.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance60.FontData.UnderlineAsString = "True"
        Appearance60.ForeColor = System.Drawing.Color.Black
        Appearance60.Image = 7
        Appearance60.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.ubtnRekapitulacija.Appearance = Appearance60
        Me.ubtnRekapitulacija.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.ubtnRekapitulacija.ImageList = Me.imlOznake
        Me.ubtnRekapitulacija.ImageSize = New System.Drawing.Size(11, 11)
        Me.ubtnRekapitulacija.Location = New System.Drawing.Point(192, 2)
        Me.ubtnRekapitulacija.Name = "ubtnRekapitulacija"
        Me.ubtnRekapitulacija.ShowFocusRect = False
        Me.ubtnRekapitulacija.Size = New System.Drawing.Size(90, 18)
        Me.ubtnRekapitulacija.TabIndex = 212
        Me.ubtnRekapitulacija.Text = "Rekapitulacija"
        Me.ubtnRekapitulacija.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ubtnRadniciUObracunuResetiraj
        '
        Me.ubtnRadniciUObracunuResetiraj.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance61.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance61.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance61.FontData.UnderlineAsString = "True"
        Appearance61.ForeColor = System.Drawing.Color.Black
        Appearance61.Image = CType(resources.GetObject("Appearance61.Image"), Object)
        Appearance61.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.ubtnRadniciUObracunuResetiraj.Appearance = Appearance61
        Me.ubtnRadniciUObracunuResetiraj.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.ubtnRadniciUObracunuResetiraj.ImageSize = New System.Drawing.Size(17, 15)
        Me.ubtnRadniciUObracunuResetiraj.Location = New System.Drawing.Point(554, 3)
        Me.ubtnRadniciUObracunuResetiraj.Name = "ubtnRadniciUObracunuResetiraj"
        Me.ubtnRadniciUObracunuResetiraj.ShowFocusRect = False
        Me.ubtnRadniciUObracunuResetiraj.Size = New System.Drawing.Size(24, 18)
        Me.ubtnRadniciUObracunuResetiraj.TabIndex = 211
        Me.ubtnRadniciUObracunuResetiraj.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'RadioButton3
        '
        Me.RadioButton3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.RadioButton3.Location = New System.Drawing.Point(466, 3)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(84, 18)
        Me.RadioButton3.TabIndex = 209
        Me.RadioButton3.Text = "pojedinačni"
        Me.RadioButton3.Visible = False
        '
        'RadioButton1
        '
        Me.RadioButton1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(306, 3)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(76, 18)
        Me.RadioButton1.TabIndex = 208
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "svi radnici"
        Me.RadioButton1.Visible = False
        '
        'RadioButton2
        '
        Me.RadioButton2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.RadioButton2.Location = New System.Drawing.Point(386, 3)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(78, 18)
        Me.RadioButton2.TabIndex = 207
        Me.RadioButton2.Text = "automatski"
        Me.RadioButton2.Visible = False
        '
        'ubtnRadniciUObracunuMakniOznake
        '
        Appearance62.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance62.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance62.FontData.UnderlineAsString = "True"
        Appearance62.ForeColor = System.Drawing.Color.Black
        Appearance62.Image = 5
        Appearance62.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.ubtnRadniciUObracunuMakniOznake.Appearance = Appearance62
        Me.ubtnRadniciUObracunuMakniOznake.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.ubtnRadniciUObracunuMakniOznake.ImageList = Me.imlOznake
        Me.ubtnRadniciUObracunuMakniOznake.ImageSize = New System.Drawing.Size(11, 11)
        Me.ubtnRadniciUObracunuMakniOznake.Location = New System.Drawing.Point(96, 2)
        Me.ubtnRadniciUObracunuMakniOznake.Name = "ubtnRadniciUObracunuMakniOznake"
        Me.ubtnRadniciUObracunuMakniOznake.ShowFocusRect = False
        Me.ubtnRadniciUObracunuMakniOznake.Size = New System.Drawing.Size(90, 18)
        Me.ubtnRadniciUObracunuMakniOznake.TabIndex = 206
        Me.ubtnRadniciUObracunuMakniOznake.Text = "Makni oznake"
        Me.ubtnRadniciUObracunuMakniOznake.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ubtnRadniciUObracunuOznaciSve
        '
        Appearance63.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance63.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance63.FontData.UnderlineAsString = "True"
        Appearance63.ForeColor = System.Drawing.Color.Black
        Appearance63.Image = 4
        Appearance63.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.ubtnRadniciUObracunuOznaciSve.Appearance = Appearance63
        Me.ubtnRadniciUObracunuOznaciSve.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.ubtnRadniciUObracunuOznaciSve.ImageList = Me.imlOznake
        Me.ubtnRadniciUObracunuOznaciSve.ImageSize = New System.Drawing.Size(11, 11)
        Me.ubtnRadniciUObracunuOznaciSve.Location = New System.Drawing.Point(4, 2)
        Me.ubtnRadniciUObracunuOznaciSve.Name = "ubtnRadniciUObracunuOznaciSve"
        Me.ubtnRadniciUObracunuOznaciSve.ShowFocusRect = False
        Me.ubtnRadniciUObracunuOznaciSve.Size = New System.Drawing.Size(90, 18)
        Me.ubtnRadniciUObracunuOznaciSve.TabIndex = 205
        Me.ubtnRadniciUObracunuOznaciSve.Text = "Označi sve"
        Me.ubtnRadniciUObracunuOznaciSve.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel6
        '
        Me.Panel6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel6.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel6.Controls.Add(Me.Label17)
        Me.Panel6.Controls.Add(Me.CheckBox3)
        Me.Panel6.Controls.Add(Me.CheckBox2)
        Me.Panel6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Panel6.Location = New System.Drawing.Point(212, 150)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(322, 19)
        Me.Panel6.TabIndex = 204
        Me.Panel6.Visible = False
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(62, 19)
        Me.Label17.TabIndex = 199
        Me.Label17.Text = "Obračunaj:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label17.Visible = False
        '
        'CheckBox3
        '
        Me.CheckBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBox3.Location = New System.Drawing.Point(66, -1)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(130, 19)
        Me.CheckBox3.TabIndex = 198
        Me.CheckBox3.TabStop = False
        Me.CheckBox3.Text = "Shift+F7 - Obustave"
        Me.CheckBox3.Visible = False
        '
        'CheckBox2
        '
        Me.CheckBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBox2.Location = New System.Drawing.Point(200, -1)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(120, 19)
        Me.CheckBox2.TabIndex = 197
        Me.CheckBox2.TabStop = False
        Me.CheckBox2.Text = "Shift+F8 - Olakšice"
        Me.CheckBox2.Visible = False
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(194, 230)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(52, 18)
        Me.Label14.TabIndex = 195
        Me.Label14.Text = "Staž:"
        Me.Label14.Visible = False
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(194, 248)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(52, 18)
        Me.Label12.TabIndex = 194
        Me.Label12.Text = "Satnica:"
        Me.Label12.Visible = False
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(246, 230)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(266, 18)
        Me.Label9.TabIndex = 192
        Me.Label9.Visible = False
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(246, 248)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(266, 18)
        Me.Label11.TabIndex = 193
        Me.Label11.Visible = False
        '
        'ucboNetoElementi
        '
        Appearance64.TextHAlignAsString = "Center"
        Me.ucboNetoElementi.ButtonAppearance = Appearance64
        Appearance65.TextHAlignAsString = "Center"
        EditorButton2.Appearance = Appearance65
        EditorButton2.Text = "..."
        Me.ucboNetoElementi.ButtonsRight.Add(EditorButton2)
        Me.ucboNetoElementi.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.ucboNetoElementi.DataSource = Me.NetoElementDataSet1.ELEMENT
        Appearance66.BackColor = System.Drawing.SystemColors.Window
        Appearance66.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucboNetoElementi.DisplayLayout.Appearance = Appearance66
        UltraGridColumn114.Header.VisiblePosition = 0
        UltraGridColumn115.Header.VisiblePosition = 1
        UltraGridColumn116.Header.VisiblePosition = 2
        UltraGridColumn116.Hidden = True
        UltraGridColumn117.Header.VisiblePosition = 3
        UltraGridColumn117.Hidden = True
        UltraGridColumn118.Header.VisiblePosition = 4
        UltraGridColumn118.Hidden = True
        UltraGridColumn119.Header.VisiblePosition = 5
        UltraGridColumn119.Hidden = True
        UltraGridColumn120.Header.VisiblePosition = 6
        UltraGridColumn121.Header.VisiblePosition = 7
        UltraGridColumn122.Header.VisiblePosition = 8
        UltraGridColumn123.Header.VisiblePosition = 9
        UltraGridColumn124.Header.VisiblePosition = 10
        UltraGridColumn125.Header.VisiblePosition = 11
        UltraGridColumn126.Header.VisiblePosition = 12
        UltraGridColumn127.Header.VisiblePosition = 13
        UltraGridColumn128.Header.VisiblePosition = 14
        UltraGridColumn129.Header.VisiblePosition = 15
        UltraGridBand5.Columns.AddRange(New Object() {UltraGridColumn114, UltraGridColumn115, UltraGridColumn116, UltraGridColumn117, UltraGridColumn118, UltraGridColumn119, UltraGridColumn120, UltraGridColumn121, UltraGridColumn122, UltraGridColumn123, UltraGridColumn124, UltraGridColumn125, UltraGridColumn126, UltraGridColumn127, UltraGridColumn128, UltraGridColumn129})
        Me.ucboNetoElementi.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.ucboNetoElementi.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucboNetoElementi.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance67.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance67.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance67.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance67.BorderColor = System.Drawing.SystemColors.Window
        Me.ucboNetoElementi.DisplayLayout.GroupByBox.Appearance = Appearance67
        Appearance68.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucboNetoElementi.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance68
        Me.ucboNetoElementi.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance69.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance69.BackColor2 = System.Drawing.SystemColors.Control
        Appearance69.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance69.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucboNetoElementi.DisplayLayout.GroupByBox.PromptAppearance = Appearance69
        Me.ucboNetoElementi.DisplayLayout.MaxColScrollRegions = 1
        Me.ucboNetoElementi.DisplayLayout.MaxRowScrollRegions = 1
        Appearance70.BackColor = System.Drawing.SystemColors.Window
        Appearance70.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucboNetoElementi.DisplayLayout.Override.ActiveCellAppearance = Appearance70
        Appearance71.BackColor = System.Drawing.SystemColors.Highlight
        Appearance71.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucboNetoElementi.DisplayLayout.Override.ActiveRowAppearance = Appearance71
        Me.ucboNetoElementi.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucboNetoElementi.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance72.BackColor = System.Drawing.SystemColors.Window
        Me.ucboNetoElementi.DisplayLayout.Override.CardAreaAppearance = Appearance72
        Appearance73.BorderColor = System.Drawing.Color.Silver
        Appearance73.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucboNetoElementi.DisplayLayout.Override.CellAppearance = Appearance73
        Me.ucboNetoElementi.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucboNetoElementi.DisplayLayout.Override.CellPadding = 0
        Appearance74.BackColor = System.Drawing.SystemColors.Control
        Appearance74.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance74.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance74.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance74.BorderColor = System.Drawing.SystemColors.Window
        Me.ucboNetoElementi.DisplayLayout.Override.GroupByRowAppearance = Appearance74
        Appearance75.TextHAlignAsString = "Left"
        Me.ucboNetoElementi.DisplayLayout.Override.HeaderAppearance = Appearance75
        Me.ucboNetoElementi.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucboNetoElementi.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance76.BackColor = System.Drawing.SystemColors.Window
        Appearance76.BorderColor = System.Drawing.Color.Silver
        Me.ucboNetoElementi.DisplayLayout.Override.RowAppearance = Appearance76
        Me.ucboNetoElementi.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance77.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucboNetoElementi.DisplayLayout.Override.TemplateAddRowAppearance = Appearance77
        Me.ucboNetoElementi.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucboNetoElementi.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucboNetoElementi.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucboNetoElementi.DisplayMember = "IDELEMENT"
        Me.ucboNetoElementi.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.ucboNetoElementi.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.ucboNetoElementi.DropDownWidth = 400
        Me.ucboNetoElementi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.ucboNetoElementi.LimitToList = True
        Me.ucboNetoElementi.Location = New System.Drawing.Point(472, 290)
        Me.ucboNetoElementi.MaxDropDownItems = 20
        Me.ucboNetoElementi.Name = "ucboNetoElementi"
        Me.ucboNetoElementi.Size = New System.Drawing.Size(100, 22)
        Me.ucboNetoElementi.TabIndex = 173
        Me.ucboNetoElementi.TabStop = False
        Me.ucboNetoElementi.ValueMember = "IDELEMENT"
        Me.ucboNetoElementi.Visible = False
        '
        'NetoElementDataSet1
        '
        Me.NetoElementDataSet1.DataSetName = "ELEMENTDataSet"
        Me.NetoElementDataSet1.Locale = New System.Globalization.CultureInfo("hr-HR")
        Me.NetoElementDataSet1.Namespace = "http://www.tempuri.org/ELEMENT"
        '
        'ucboBrutoElementi
        '
        Appearance78.TextHAlignAsString = "Center"
        Me.ucboBrutoElementi.ButtonAppearance = Appearance78
        Appearance79.TextHAlignAsString = "Center"
        EditorButton3.Appearance = Appearance79
        EditorButton3.Text = "..."
        Me.ucboBrutoElementi.ButtonsRight.Add(EditorButton3)
        Me.ucboBrutoElementi.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.ucboBrutoElementi.DataSource = Me.BrutoElementDataSet1.ELEMENT
        Appearance80.BackColor = System.Drawing.SystemColors.Window
        Appearance80.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucboBrutoElementi.DisplayLayout.Appearance = Appearance80
        UltraGridColumn130.Header.VisiblePosition = 0
        UltraGridColumn131.Header.VisiblePosition = 1
        UltraGridColumn132.Header.VisiblePosition = 2
        UltraGridColumn132.Hidden = True
        UltraGridColumn133.Header.VisiblePosition = 3
        UltraGridColumn133.Hidden = True
        UltraGridColumn134.Header.VisiblePosition = 4
        UltraGridColumn134.Hidden = True
        UltraGridColumn135.Header.VisiblePosition = 5
        UltraGridColumn135.Hidden = True
        UltraGridColumn136.Header.VisiblePosition = 6
        UltraGridColumn137.Header.VisiblePosition = 7
        UltraGridColumn138.Header.VisiblePosition = 8
        UltraGridColumn139.Header.VisiblePosition = 9
        UltraGridColumn140.Header.VisiblePosition = 10
        UltraGridColumn141.Header.VisiblePosition = 11
        UltraGridColumn142.Header.VisiblePosition = 12
        UltraGridColumn143.Header.VisiblePosition = 13
        UltraGridColumn144.Header.VisiblePosition = 14
        UltraGridColumn145.Header.VisiblePosition = 15
        UltraGridBand6.Columns.AddRange(New Object() {UltraGridColumn130, UltraGridColumn131, UltraGridColumn132, UltraGridColumn133, UltraGridColumn134, UltraGridColumn135, UltraGridColumn136, UltraGridColumn137, UltraGridColumn138, UltraGridColumn139, UltraGridColumn140, UltraGridColumn141, UltraGridColumn142, UltraGridColumn143, UltraGridColumn144, UltraGridColumn145})
        Me.ucboBrutoElementi.DisplayLayout.BandsSerializer.Add(UltraGridBand6)
        Me.ucboBrutoElementi.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucboBrutoElementi.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance81.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance81.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance81.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance81.BorderColor = System.Drawing.SystemColors.Window
        Me.ucboBrutoElementi.DisplayLayout.GroupByBox.Appearance = Appearance81
        Appearance82.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucboBrutoElementi.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance82
        Me.ucboBrutoElementi.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance83.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance83.BackColor2 = System.Drawing.SystemColors.Control
        Appearance83.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance83.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucboBrutoElementi.DisplayLayout.GroupByBox.PromptAppearance = Appearance83
        Me.ucboBrutoElementi.DisplayLayout.MaxColScrollRegions = 1
        Me.ucboBrutoElementi.DisplayLayout.MaxRowScrollRegions = 1
        Appearance84.BackColor = System.Drawing.SystemColors.Window
        Appearance84.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucboBrutoElementi.DisplayLayout.Override.ActiveCellAppearance = Appearance84
        Appearance85.BackColor = System.Drawing.SystemColors.Highlight
        Appearance85.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucboBrutoElementi.DisplayLayout.Override.ActiveRowAppearance = Appearance85
        Me.ucboBrutoElementi.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucboBrutoElementi.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance86.BackColor = System.Drawing.SystemColors.Window
        Me.ucboBrutoElementi.DisplayLayout.Override.CardAreaAppearance = Appearance86
        Appearance87.BorderColor = System.Drawing.Color.Silver
        Appearance87.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucboBrutoElementi.DisplayLayout.Override.CellAppearance = Appearance87
        Me.ucboBrutoElementi.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucboBrutoElementi.DisplayLayout.Override.CellPadding = 0
        Appearance88.BackColor = System.Drawing.SystemColors.Control
        Appearance88.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance88.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance88.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance88.BorderColor = System.Drawing.SystemColors.Window
        Me.ucboBrutoElementi.DisplayLayout.Override.GroupByRowAppearance = Appearance88
        Appearance89.TextHAlignAsString = "Left"
        Me.ucboBrutoElementi.DisplayLayout.Override.HeaderAppearance = Appearance89
        Me.ucboBrutoElementi.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucboBrutoElementi.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance90.BackColor = System.Drawing.SystemColors.Window
        Appearance90.BorderColor = System.Drawing.Color.Silver
        Me.ucboBrutoElementi.DisplayLayout.Override.RowAppearance = Appearance90
        Me.ucboBrutoElementi.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance91.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucboBrutoElementi.DisplayLayout.Override.TemplateAddRowAppearance = Appearance91
        Me.ucboBrutoElementi.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucboBrutoElementi.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucboBrutoElementi.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucboBrutoElementi.DisplayMember = "IDELEMENT"
        Me.ucboBrutoElementi.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.ucboBrutoElementi.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.ucboBrutoElementi.DropDownWidth = 400
        Me.ucboBrutoElementi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.ucboBrutoElementi.LimitToList = True
        Me.ucboBrutoElementi.Location = New System.Drawing.Point(472, 258)
        Me.ucboBrutoElementi.MaxDropDownItems = 20
        Me.ucboBrutoElementi.Name = "ucboBrutoElementi"
        Me.ucboBrutoElementi.Size = New System.Drawing.Size(100, 22)
        Me.ucboBrutoElementi.TabIndex = 175
        Me.ucboBrutoElementi.TabStop = False
        Me.ucboBrutoElementi.ValueMember = "IDELEMENT"
        Me.ucboBrutoElementi.Visible = False
        '
        'BrutoElementDataSet1
        '
        Me.BrutoElementDataSet1.DataSetName = "ELEMENTDataSet"
        Me.BrutoElementDataSet1.Locale = New System.Globalization.CultureInfo("hr-HR")
        Me.BrutoElementDataSet1.Namespace = "http://www.tempuri.org/ELEMENT"
        '
        'uebRadniciUObracunu
        '
        Me.uebRadniciUObracunu.Controls.Add(Me.UltraExplorerBarContainerControl1)
        Me.uebRadniciUObracunu.Dock = System.Windows.Forms.DockStyle.Right
        Me.uebRadniciUObracunu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        UltraExplorerBarGroup1.Container = Me.UltraExplorerBarContainerControl1
        UltraExplorerBarGroup1.Key = "pregledobracuna"
        UltraExplorerBarGroup1.Settings.ContainerHeight = 294
        UltraExplorerBarGroup1.Settings.ShowExpansionIndicator = Infragistics.Win.DefaultableBoolean.[True]
        UltraExplorerBarGroup1.Settings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.ControlContainer
        UltraExplorerBarGroup1.Text = "Pregled obračuna trenutnog radnika"
        UltraExplorerBarGroup2.Expanded = False
        UltraExplorerBarItem1.Key = "unesibruto"
        Appearance92.Image = 0
        UltraExplorerBarItem1.Settings.AppearancesSmall.Appearance = Appearance92
        UltraExplorerBarItem1.Text = "Unesi novi bruto element"
        UltraExplorerBarItem2.Key = "izmjenibruto"
        Appearance93.Image = 1
        UltraExplorerBarItem2.Settings.AppearancesSmall.Appearance = Appearance93
        UltraExplorerBarItem2.Text = "Izmjeni označeni bruto element"
        UltraExplorerBarItem3.Key = "brisibruto"
        Appearance94.Image = 2
        UltraExplorerBarItem3.Settings.AppearancesSmall.Appearance = Appearance94
        UltraExplorerBarItem3.Text = "Briši zadani bruto element"
        UltraExplorerBarGroup2.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem1, UltraExplorerBarItem2, UltraExplorerBarItem3})
        UltraExplorerBarGroup2.Key = "brutoelementi"
        UltraExplorerBarGroup2.Text = "Bruto elementi"
        UltraExplorerBarItem4.Key = "obracunajobustave"
        Appearance95.Image = 6
        UltraExplorerBarItem4.Settings.AppearancesSmall.Appearance = Appearance95
        UltraExplorerBarItem4.Text = "Izračunaj"
        UltraExplorerBarGroup3.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem4})
        UltraExplorerBarGroup3.Key = "obustave"
        UltraExplorerBarGroup3.Text = "Obustave"
        UltraExplorerBarItem5.Key = "ispisiplatne"
        Appearance96.Image = 10
        UltraExplorerBarItem5.Settings.AppearancesSmall.Appearance = Appearance96
        UltraExplorerBarItem5.Text = "Ispiši platne liste označenih radnika"
        UltraExplorerBarItem6.Settings.Height = 3
        UltraExplorerBarItem6.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Separator
        UltraExplorerBarItem7.Key = "brisiradnike"
        Appearance97.Image = 11
        UltraExplorerBarItem7.Settings.AppearancesSmall.Appearance = Appearance97
        UltraExplorerBarItem7.Text = "Briši označene radnike iz obračuna"
        UltraExplorerBarGroup4.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem5, UltraExplorerBarItem6, UltraExplorerBarItem7})
        UltraExplorerBarGroup4.Key = "radnici"
        UltraExplorerBarGroup4.Text = "Označeni radnici"
        UltraExplorerBarItem8.Key = "netoubruto"
        Appearance98.Image = 12
        UltraExplorerBarItem8.Settings.AppearancesSmall.Appearance = Appearance98
        UltraExplorerBarItem8.Text = "Neto u bruto"
        UltraExplorerBarGroup5.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem8})
        UltraExplorerBarGroup5.Key = "izracuni"
        UltraExplorerBarGroup5.Text = "Pomoćni izračuni"
        UltraExplorerBarGroup6.Expanded = False
        UltraExplorerBarItem9.Key = "rekapitulacija"
        Appearance99.Image = 13
        UltraExplorerBarItem9.Settings.AppearancesSmall.Appearance = Appearance99
        UltraExplorerBarItem9.Text = "Rekapitulacija obračuna"
        UltraExplorerBarItem10.Settings.Height = 3
        UltraExplorerBarItem10.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Separator
        UltraExplorerBarItem11.Key = "izlazizobracuna"
        Appearance100.Image = 14
        UltraExplorerBarItem11.Settings.AppearancesSmall.Appearance = Appearance100
        UltraExplorerBarItem11.Text = "Izlaz iz trenutnog obračuna"
        UltraExplorerBarGroup6.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem9, UltraExplorerBarItem10, UltraExplorerBarItem11})
        UltraExplorerBarGroup6.Key = "trenutniobracun"
        UltraExplorerBarGroup6.Text = "Trenutni obračun"
        Me.uebRadniciUObracunu.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1, UltraExplorerBarGroup2, UltraExplorerBarGroup3, UltraExplorerBarGroup4, UltraExplorerBarGroup5, UltraExplorerBarGroup6})
        Me.uebRadniciUObracunu.GroupSettings.AllowDrag = Infragistics.Win.DefaultableBoolean.[False]
        Me.uebRadniciUObracunu.GroupSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
        Me.uebRadniciUObracunu.GroupSettings.AllowItemDrop = Infragistics.Win.DefaultableBoolean.[False]
        Me.uebRadniciUObracunu.GroupSettings.AllowItemUncheck = Infragistics.Win.DefaultableBoolean.[False]
        Appearance101.BackColor = System.Drawing.Color.LightSteelBlue
        Me.uebRadniciUObracunu.GroupSettings.AppearancesSmall.HeaderAppearance = Appearance101
        Me.uebRadniciUObracunu.GroupSettings.ItemAreaInnerMargins.Bottom = 2
        Me.uebRadniciUObracunu.GroupSettings.ItemAreaInnerMargins.Left = 5
        Me.uebRadniciUObracunu.GroupSettings.ItemAreaInnerMargins.Right = 5
        Me.uebRadniciUObracunu.GroupSettings.ItemAreaInnerMargins.Top = 2
        Me.uebRadniciUObracunu.GroupSettings.ItemAreaOuterMargins.Bottom = 0
        Me.uebRadniciUObracunu.GroupSettings.ItemAreaOuterMargins.Left = 2
        Me.uebRadniciUObracunu.GroupSettings.ItemAreaOuterMargins.Right = 2
        Me.uebRadniciUObracunu.GroupSettings.ItemAreaOuterMargins.Top = 0
        Me.uebRadniciUObracunu.GroupSettings.NavigationAllowHide = Infragistics.Win.DefaultableBoolean.[False]
        Me.uebRadniciUObracunu.GroupSpacing = 0
        Me.uebRadniciUObracunu.ImageListSmall = Me.imlIzbornik
        Me.uebRadniciUObracunu.ImageSizeSmall = New System.Drawing.Size(64, 15)
        Me.uebRadniciUObracunu.ItemSettings.AllowDragCopy = Infragistics.Win.UltraWinExplorerBar.ItemDragStyle.None
        Me.uebRadniciUObracunu.ItemSettings.AllowDragMove = Infragistics.Win.UltraWinExplorerBar.ItemDragStyle.None
        Me.uebRadniciUObracunu.ItemSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
        Me.uebRadniciUObracunu.ItemSettings.Height = 18
        Me.uebRadniciUObracunu.ItemSettings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Button
        Me.uebRadniciUObracunu.Location = New System.Drawing.Point(580, 0)
        Me.uebRadniciUObracunu.Margins.Bottom = 2
        Me.uebRadniciUObracunu.Margins.Left = 0
        Me.uebRadniciUObracunu.Margins.Right = 0
        Me.uebRadniciUObracunu.Margins.Top = 2
        Me.uebRadniciUObracunu.Name = "uebRadniciUObracunu"
        Me.uebRadniciUObracunu.NavigationAllowGroupReorder = False
        Me.uebRadniciUObracunu.Size = New System.Drawing.Size(320, 579)
        Me.uebRadniciUObracunu.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.Toolbox
        Me.uebRadniciUObracunu.TabIndex = 1
        '
        'imlIzbornik
        '
        Me.imlIzbornik.ImageSize = New System.Drawing.Size(64, 15)
        Me.imlIzbornik.ImageStream = CType(resources.GetObject("imlIzbornik.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlIzbornik.TransparentColor = System.Drawing.Color.Transparent
        '
        'UltraGrid2
        '
        Me.UltraGrid2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGrid2.DataMember = "OBRACUN1"
        Me.UltraGrid2.DataSource = Me.ObracunDataSet1
        Appearance102.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance102.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance102.TextHAlignAsString = "Left"
        Me.UltraGrid2.DisplayLayout.Appearance = Appearance102
        UltraGridColumn146.Header.VisiblePosition = 0
        UltraGridColumn146.Hidden = True
        Appearance103.TextHAlignAsString = "Right"
        UltraGridColumn147.CellAppearance = Appearance103
        UltraGridColumn147.Header.VisiblePosition = 1
        UltraGridColumn148.Header.VisiblePosition = 2
        UltraGridColumn148.Width = 119
        UltraGridColumn149.Header.VisiblePosition = 3
        UltraGridColumn149.Width = 117
        UltraGridColumn150.Header.VisiblePosition = 4
        UltraGridColumn151.AutoEdit = False
        UltraGridColumn151.Header.VisiblePosition = 5
        UltraGridColumn151.Hidden = True
        UltraGridColumn151.Width = 83
        UltraGridColumn152.Header.VisiblePosition = 6
        UltraGridColumn152.Hidden = True
        UltraGridColumn152.Width = 31
        UltraGridColumn153.Header.VisiblePosition = 8
        UltraGridColumn153.Hidden = True
        UltraGridColumn154.Header.VisiblePosition = 9
        UltraGridColumn154.Hidden = True
        Appearance104.TextHAlignAsString = "Right"
        UltraGridColumn155.CellAppearance = Appearance104
        UltraGridColumn155.Format = "0.00"
        UltraGridColumn155.Header.VisiblePosition = 10
        UltraGridColumn155.Hidden = True
        UltraGridColumn156.Header.Caption = "Šifra o.s."
        UltraGridColumn156.Header.VisiblePosition = 11
        UltraGridColumn156.Hidden = True
        UltraGridColumn156.Width = 52
        UltraGridColumn157.Header.VisiblePosition = 12
        UltraGridColumn157.Hidden = True
        Appearance105.TextHAlignAsString = "Right"
        UltraGridColumn158.CellAppearance = Appearance105
        UltraGridColumn158.Format = "0.00"
        UltraGridColumn158.Header.Caption = "Prirez o.s."
        UltraGridColumn158.Header.VisiblePosition = 13
        UltraGridColumn158.Hidden = True
        UltraGridColumn158.Width = 58
        UltraGridColumn159.Header.VisiblePosition = 14
        UltraGridColumn159.Hidden = True
        UltraGridColumn160.Header.VisiblePosition = 15
        UltraGridColumn160.Hidden = True
        UltraGridColumn161.Header.VisiblePosition = 16
        UltraGridColumn161.Hidden = True
        UltraGridColumn162.Header.VisiblePosition = 17
        UltraGridColumn162.Hidden = True
        UltraGridColumn163.Header.Caption = "Šifra b."
        UltraGridColumn163.Header.VisiblePosition = 18
        UltraGridColumn163.Hidden = True
        UltraGridColumn163.Width = 42
        UltraGridColumn164.Header.VisiblePosition = 19
        UltraGridColumn164.Hidden = True
        UltraGridColumn164.Width = 185
        UltraGridColumn165.Header.VisiblePosition = 20
        UltraGridColumn165.Hidden = True
        UltraGridColumn166.Header.VisiblePosition = 21
        UltraGridColumn166.Hidden = True
        UltraGridColumn167.Header.VisiblePosition = 22
        UltraGridColumn167.Hidden = True
        UltraGridColumn168.Header.VisiblePosition = 23
        UltraGridColumn168.Hidden = True
        UltraGridColumn169.Header.VisiblePosition = 24
        UltraGridColumn169.Hidden = True
        UltraGridColumn170.Header.VisiblePosition = 25
        UltraGridColumn170.Hidden = True
        UltraGridColumn171.Header.VisiblePosition = 26
        UltraGridColumn171.Hidden = True
        UltraGridColumn172.Header.VisiblePosition = 27
        UltraGridColumn172.Hidden = True
        UltraGridColumn173.Header.VisiblePosition = 28
        UltraGridColumn173.Hidden = True
        UltraGridColumn174.Header.VisiblePosition = 29
        UltraGridColumn174.Hidden = True
        UltraGridColumn175.Header.VisiblePosition = 30
        UltraGridColumn175.Hidden = True
        Appearance106.TextHAlignAsString = "Right"
        UltraGridColumn176.CellAppearance = Appearance106
        UltraGridColumn176.Format = "0.000#####"
        UltraGridColumn176.Header.VisiblePosition = 7
        UltraGridColumn176.Hidden = True
        UltraGridColumn177.Header.Caption = "Obračunski koeficijent"
        UltraGridColumn177.Header.VisiblePosition = 31
        UltraGridColumn177.Hidden = True
        UltraGridColumn178.Header.VisiblePosition = 32
        UltraGridColumn178.Hidden = True
        UltraGridColumn179.Header.VisiblePosition = 33
        UltraGridColumn179.Hidden = True
        UltraGridColumn180.Header.VisiblePosition = 34
        UltraGridColumn180.Hidden = True
        UltraGridColumn181.Header.VisiblePosition = 35
        UltraGridColumn181.Hidden = True
        UltraGridColumn182.Header.VisiblePosition = 36
        UltraGridColumn182.Hidden = True
        UltraGridColumn183.Header.VisiblePosition = 37
        UltraGridColumn183.Hidden = True
        UltraGridColumn184.Header.VisiblePosition = 38
        UltraGridColumn184.Hidden = True
        UltraGridColumn185.Header.VisiblePosition = 39
        UltraGridColumn185.Hidden = True
        UltraGridColumn186.Header.VisiblePosition = 40
        UltraGridColumn186.Hidden = True
        UltraGridColumn187.Header.VisiblePosition = 41
        UltraGridColumn187.Hidden = True
        UltraGridColumn188.Header.VisiblePosition = 42
        UltraGridColumn188.Hidden = True
        UltraGridColumn189.Header.VisiblePosition = 43
        UltraGridColumn189.Hidden = True
        UltraGridColumn190.Header.VisiblePosition = 44
        UltraGridColumn190.Hidden = True
        UltraGridColumn191.Header.VisiblePosition = 45
        UltraGridColumn191.Hidden = True
        UltraGridColumn192.Header.VisiblePosition = 46
        UltraGridColumn192.Hidden = True
        UltraGridColumn193.Header.VisiblePosition = 47
        UltraGridColumn193.Hidden = True
        UltraGridColumn194.Header.VisiblePosition = 48
        UltraGridColumn194.Hidden = True
        UltraGridColumn195.Header.VisiblePosition = 49
        UltraGridColumn195.Hidden = True
        UltraGridColumn196.Header.VisiblePosition = 50
        UltraGridColumn196.Hidden = True
        UltraGridColumn197.Header.VisiblePosition = 51
        UltraGridColumn197.Hidden = True
        UltraGridColumn198.Header.VisiblePosition = 52
        UltraGridColumn198.Hidden = True
        UltraGridColumn199.Header.VisiblePosition = 53
        UltraGridColumn199.Hidden = True
        UltraGridColumn200.Header.VisiblePosition = 54
        UltraGridColumn200.Hidden = True
        UltraGridColumn201.Header.VisiblePosition = 55
        UltraGridColumn201.Hidden = True
        UltraGridColumn202.Header.VisiblePosition = 56
        UltraGridColumn202.Hidden = True
        UltraGridColumn203.Header.VisiblePosition = 57
        UltraGridColumn203.Hidden = True
        UltraGridColumn204.Header.VisiblePosition = 58
        UltraGridColumn204.Hidden = True
        UltraGridColumn205.Header.VisiblePosition = 59
        UltraGridColumn205.Hidden = True
        UltraGridColumn206.Header.VisiblePosition = 60
        UltraGridColumn206.Hidden = True
        UltraGridColumn207.Header.VisiblePosition = 61
        UltraGridColumn208.Header.VisiblePosition = 63
        UltraGridColumn209.Header.VisiblePosition = 65
        UltraGridColumn210.Header.VisiblePosition = 67
        UltraGridColumn210.Hidden = True
        UltraGridColumn211.Header.VisiblePosition = 66
        UltraGridColumn212.Header.VisiblePosition = 68
        UltraGridColumn213.Header.VisiblePosition = 69
        UltraGridColumn214.Header.VisiblePosition = 70
        UltraGridColumn215.Header.VisiblePosition = 71
        UltraGridColumn216.Header.VisiblePosition = 72
        UltraGridColumn217.Header.VisiblePosition = 73
        UltraGridColumn218.DataType = GetType(Boolean)
        UltraGridColumn218.Header.Caption = "Označen"
        UltraGridColumn218.Header.VisiblePosition = 62
        UltraGridColumn219.DataType = GetType(Boolean)
        UltraGridColumn219.Header.Caption = "Auto."
        UltraGridColumn219.Header.VisiblePosition = 64
        UltraGridColumn219.Hidden = True
        UltraGridColumn219.Width = 36
        UltraGridBand7.Columns.AddRange(New Object() {UltraGridColumn146, UltraGridColumn147, UltraGridColumn148, UltraGridColumn149, UltraGridColumn150, UltraGridColumn151, UltraGridColumn152, UltraGridColumn153, UltraGridColumn154, UltraGridColumn155, UltraGridColumn156, UltraGridColumn157, UltraGridColumn158, UltraGridColumn159, UltraGridColumn160, UltraGridColumn161, UltraGridColumn162, UltraGridColumn163, UltraGridColumn164, UltraGridColumn165, UltraGridColumn166, UltraGridColumn167, UltraGridColumn168, UltraGridColumn169, UltraGridColumn170, UltraGridColumn171, UltraGridColumn172, UltraGridColumn173, UltraGridColumn174, UltraGridColumn175, UltraGridColumn176, UltraGridColumn177, UltraGridColumn178, UltraGridColumn179, UltraGridColumn180, UltraGridColumn181, UltraGridColumn182, UltraGridColumn183, UltraGridColumn184, UltraGridColumn185, UltraGridColumn186, UltraGridColumn187, UltraGridColumn188, UltraGridColumn189, UltraGridColumn190, UltraGridColumn191, UltraGridColumn192, UltraGridColumn193, UltraGridColumn194, UltraGridColumn195, UltraGridColumn196, UltraGridColumn197, UltraGridColumn198, UltraGridColumn199, UltraGridColumn200, UltraGridColumn201, UltraGridColumn202, UltraGridColumn203, UltraGridColumn204, UltraGridColumn205, UltraGridColumn206, UltraGridColumn207, UltraGridColumn208, UltraGridColumn209, UltraGridColumn210, UltraGridColumn211, UltraGridColumn212, UltraGridColumn213, UltraGridColumn214, UltraGridColumn215, UltraGridColumn216, UltraGridColumn217, UltraGridColumn218, UltraGridColumn219})
        Appearance107.FontData.BoldAsString = "True"
        Appearance107.FontData.Name = "Verdana"
        Appearance107.FontData.SizeInPoints = 8.0!
        Appearance107.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand7.Header.Appearance = Appearance107
        UltraGridBand7.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance108.BackColor = System.Drawing.Color.MidnightBlue
        Appearance108.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand7.Override.HeaderAppearance = Appearance108
        Appearance109.BackColor = System.Drawing.Color.Lavender
        UltraGridBand7.Override.RowAlternateAppearance = Appearance109
        Appearance110.BorderColor = System.Drawing.Color.DarkGray
        UltraGridBand7.Override.RowAppearance = Appearance110
        UltraGridBand7.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance111.BackColor = System.Drawing.Color.CadetBlue
        Appearance111.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand7.Override.SelectedRowAppearance = Appearance111
        Me.UltraGrid2.DisplayLayout.BandsSerializer.Add(UltraGridBand7)
        Me.UltraGrid2.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance112.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance112.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance112.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.UltraGrid2.DisplayLayout.CaptionAppearance = Appearance112
        Appearance113.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance113.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance113.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance113.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid2.DisplayLayout.GroupByBox.Appearance = Appearance113
        Appearance114.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid2.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance114
        Me.UltraGrid2.DisplayLayout.MaxBandDepth = 1
        Me.UltraGrid2.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.UltraGrid2.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid2.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGrid2.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.UltraGrid2.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.UltraGrid2.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid2.DisplayLayout.Override.RowSelectorStyle = Infragistics.Win.HeaderStyle.Standard
        Me.UltraGrid2.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.UltraGrid2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid2.Location = New System.Drawing.Point(2, 2)
        Me.UltraGrid2.Name = "UltraGrid2"
        Me.UltraGrid2.Size = New System.Drawing.Size(576, 368)
        Me.UltraGrid2.TabIndex = 196
        Me.UltraGrid2.Text = "*"
        Me.UltraGrid2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'utabRadnikZaduzenja
        '
        Me.utabRadnikZaduzenja.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.utabRadnikZaduzenja.BackColorInternal = System.Drawing.SystemColors.Control
        Me.utabRadnikZaduzenja.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.utabRadnikZaduzenja.Controls.Add(Me.UltraTabPageControl7)
        Me.utabRadnikZaduzenja.Controls.Add(Me.UltraTabPageControl8)
        Me.utabRadnikZaduzenja.Location = New System.Drawing.Point(2, 372)
        Me.utabRadnikZaduzenja.Name = "utabRadnikZaduzenja"
        Me.utabRadnikZaduzenja.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.utabRadnikZaduzenja.Size = New System.Drawing.Size(576, 206)
        Me.utabRadnikZaduzenja.TabIndex = 171
        UltraTab1.Key = "bruto"
        UltraTab1.TabPage = Me.UltraTabPageControl7
        UltraTab1.Text = "&1 - Bruto elementi"
        UltraTab2.Key = "obustave"
        UltraTab2.TabPage = Me.UltraTabPageControl8
        UltraTab2.Text = "&3 - Obustave"
        Me.utabRadnikZaduzenja.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.utabRadnikZaduzenja.TabSize = New System.Drawing.Size(0, 23)
        Me.utabRadnikZaduzenja.TabsPerRow = 5
        Me.utabRadnikZaduzenja.TabStop = False
        Me.utabRadnikZaduzenja.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(572, 180)
        '
        'dvNeto
        '
        Me.dvNeto.Table = Me.ObracunDataSet1.OBRACUN2
        '
        'dvOlaksice
        '
        Me.dvOlaksice.Table = Me.ObracunDataSet1.OBRACUN6
        '
        'ElementDataSet1
        '
        Me.ElementDataSet1.DataSetName = "ELEMENTDataSet"
        Me.ElementDataSet1.Locale = New System.Globalization.CultureInfo("hr-HR")
        Me.ElementDataSet1.Namespace = "http://www.tempuri.org/ELEMENT"
        '
        'ImageList2
        '
        Me.ImageList2.ImageSize = New System.Drawing.Size(16, 8)
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        '
        'ObustavaDataSet1
        '
        Me.ObustavaDataSet1.DataSetName = "OBUSTAVADataSet"
        Me.ObustavaDataSet1.Locale = New System.Globalization.CultureInfo("hr-HR")
        Me.ObustavaDataSet1.Namespace = "http://www.tempuri.org/OBUSTAVA"
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 8)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraTabControl1.BackColorInternal = System.Drawing.SystemColors.Control
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraTabControl1.Location = New System.Drawing.Point(4, 4)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(904, 602)
        Me.UltraTabControl1.TabIndex = 0
        UltraTab3.TabPage = Me.UltraTabPageControl1
        UltraTab3.Text = "Osnovni podaci"
        UltraTab4.TabPage = Me.UltraTabPageControl2
        UltraTab4.Text = "Obračun po radnicima"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3, UltraTab4})
        Me.UltraTabControl1.TabStop = False
        Me.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(900, 579)
        '
        'ElementDataSet2
        '
        Me.ElementDataSet2.DataSetName = "ELEMENTDataSet"
        Me.ElementDataSet2.Locale = New System.Globalization.CultureInfo("hr-HR")
        Me.ElementDataSet2.Namespace = "http://www.tempuri.org/ELEMENT"
        '
        'OlaksiceDataSet1
        '
        Me.OlaksiceDataSet1.DataSetName = "OLAKSICEDataSet"
        Me.OlaksiceDataSet1.Locale = New System.Globalization.CultureInfo("hr-HR")
        Me.OlaksiceDataSet1.Namespace = "http://www.tempuri.org/OLAKSICE"
        '
        'SqlDataAdapter1
        '
        Me.SqlDataAdapter1.DeleteCommand = Me.SqlDeleteCommand1
        Me.SqlDataAdapter1.InsertCommand = Me.SqlInsertCommand1
        Me.SqlDataAdapter1.SelectCommand = Me.SqlSelectCommand1
        Me.SqlDataAdapter1.UpdateCommand = Me.SqlUpdateCommand1
        '
        'SqlDataAdapter2
        '
        Me.SqlDataAdapter2.DeleteCommand = Me.SqlDeleteCommand2
        Me.SqlDataAdapter2.InsertCommand = Me.SqlInsertCommand2
        Me.SqlDataAdapter2.SelectCommand = Me.SqlSelectCommand2
        Me.SqlDataAdapter2.UpdateCommand = Me.SqlUpdateCommand2
        '
        'ObracunDataSet2
        '
        Me.ObracunDataSet2.DataSetName = "OBRACUNDataSet"
        Me.ObracunDataSet2.Locale = New System.Globalization.CultureInfo("hr-HR")
        Me.ObracunDataSet2.Namespace = "http://www.tempuri.org/OBRACUN"
        '
        'Prethodneisplate1
        '
        Me.Prethodneisplate1.DataSetName = "PRETHODNEISPLATE"
        Me.Prethodneisplate1.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'frmObracun_Fill_Panel
        '
        Me.frmObracun_Fill_Panel.Controls.Add(Me.UltraTabControl1)
        Me.frmObracun_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frmObracun_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frmObracun_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.frmObracun_Fill_Panel.Name = "frmObracun_Fill_Panel"
        Me.frmObracun_Fill_Panel.Size = New System.Drawing.Size(912, 610)
        Me.frmObracun_Fill_Panel.TabIndex = 0
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 300000
        '
        'frmObracunDD
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(912, 610)
        Me.Controls.Add(Me.frmObracun_Fill_Panel)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.KeyPreview = True
        Me.Name = "frmObracunDD"
        Me.Text = "  Obračun plaće  "
        Me.UltraExplorerBarContainerControl1.ResumeLayout(False)
        CType(Me.UltraGrid3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsRekapitulacija1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl7.ResumeLayout(False)
        CType(Me.ugrdBruto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvBruto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ObracunDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl8.ResumeLayout(False)
        CType(Me.ugrdObustave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvObustave, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadnikDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.sifraobracuna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DATUMOBRACUNASTAZA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        CType(Me.ucboNetoElementi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NetoElementDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucboBrutoElementi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BrutoElementDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uebRadniciUObracunu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uebRadniciUObracunu.ResumeLayout(False)
        CType(Me.UltraGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utabRadnikZaduzenja, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utabRadnikZaduzenja.ResumeLayout(False)
        CType(Me.dvNeto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvOlaksice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ElementDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ObustavaDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.dvSumiraniPorez, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ElementDataSet2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OlaksiceDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ObracunDataSet2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Prethodneisplate1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frmObracun_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
