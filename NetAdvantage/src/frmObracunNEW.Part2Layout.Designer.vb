Partial Public Class frmObracunNEW
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("RADNIK", -1)
        Dim UltraGridColumn75 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRADNIK", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn76 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PREZIME")
        Dim UltraGridColumn77 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IME")
        Dim UltraGridColumn78 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JMBG")
        Dim UltraGridColumn79 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DATUMRODJENJA")
        Dim UltraGridColumn80 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SPOL")
        Dim UltraGridColumn81 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ulica")
        Dim UltraGridColumn82 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("kucnibroj")
        Dim UltraGridColumn83 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("mjesto")
        Dim UltraGridColumn84 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPCINARADAIDOPCINE")
        Dim UltraGridColumn85 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPCINARADANAZIVOPCINE")
        Dim UltraGridColumn86 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPCINASTANOVANJAIDOPCINE")
        Dim UltraGridColumn87 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPCINASTANOVANJANAZIVOPCINE")
        Dim UltraGridColumn88 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPCINASTANOVANJAPRIREZ")
        Dim UltraGridColumn89 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPCINASTANOVANJAVBDIOPCINA")
        Dim UltraGridColumn90 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPCINASTANOVANJAZRNOPCINA")
        Dim UltraGridColumn91 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA")
        Dim UltraGridColumn92 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA")
        Dim UltraGridColumn93 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDBANKE")
        Dim UltraGridColumn94 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVBANKE1")
        Dim UltraGridColumn95 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVBANKE2")
        Dim UltraGridColumn96 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVBANKE3")
        Dim UltraGridColumn97 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VBDIBANKE")
        Dim UltraGridColumn98 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZRNBANKE")
        Dim UltraGridColumn99 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TEKUCI")
        Dim UltraGridColumn100 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SIFRAOPISAPLACANJANETO")
        Dim UltraGridColumn101 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPISPLACANJANETO")
        Dim UltraGridColumn102 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BROJMIROVINSKOG")
        Dim UltraGridColumn103 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BROJZDRAVSTVENOG")
        Dim UltraGridColumn104 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MBO")
        Dim UltraGridColumn105 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDBENEFICIRANI")
        Dim UltraGridColumn106 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVBENEFICIRANI")
        Dim UltraGridColumn107 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POSTOTAKOSLOBODJENJAODPOREZA")
        Dim UltraGridColumn108 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TJEDNIFONDSATI")
        Dim UltraGridColumn109 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TJEDNIFONDSATISTAZ")
        Dim UltraGridColumn110 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KOEFICIJENT")
        Dim UltraGridColumn111 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDORGDIO")
        Dim UltraGridColumn112 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ORGANIZACIJSKIDIO")
        Dim UltraGridColumn113 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDTITULA")
        Dim UltraGridColumn114 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVTITULA")
        Dim UltraGridColumn115 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRADNOMJESTO")
        Dim UltraGridColumn116 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVRADNOMJESTO")
        Dim UltraGridColumn117 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDSTRUCNASPREMA")
        Dim UltraGridColumn118 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVSTRUCNASPREMA")
        Dim UltraGridColumn119 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POTREBNASTRUCNASPREMAIDSTRUCNASPREMA")
        Dim UltraGridColumn120 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA")
        Dim UltraGridColumn121 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDSTRUKA")
        Dim UltraGridColumn122 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVSTRUKA")
        Dim UltraGridColumn123 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI")
        Dim UltraGridColumn124 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("GODINESTAZA")
        Dim UltraGridColumn125 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MJESECISTAZA")
        Dim UltraGridColumn126 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DANISTAZA")
        Dim UltraGridColumn127 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DATUMPRESTANKARADNOGODNOSA")
        Dim UltraGridColumn128 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZBIRNINETO")
        Dim UltraGridColumn129 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("UZIMAUOBZIROSNOVICEDOPRINOSA")
        Dim UltraGridColumn130 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AKTIVAN")
        Dim UltraGridColumn131 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDBRACNOSTANJE")
        Dim UltraGridColumn132 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVBRACNOSTANJE")
        Dim UltraGridColumn133 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IPIDENTIFIKATOR")
        Dim UltraGridColumn134 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RADNIK_RADNIK4")
        Dim UltraGridColumn135 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RADNIK_RADNIK3")
        Dim UltraGridColumn136 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RADNIK_RADNIK2")
        Dim UltraGridColumn137 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RADNIK_RADNIK1")
        Dim UltraGridColumn138 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OZNACEN", 0)
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmObracunNEW))
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("OBRACUN1", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDOBRACUN")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRADNIK", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PREZIME")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IME")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JMBG")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DATUMRODJENJA")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SPOL")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPCINARADAIDOPCINE")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPCINARADANAZIVOPCINE")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPCINARADAPRIREZ")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPCINASTANOVANJAIDOPCINE")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPCINASTANOVANJANAZIVOPCINE")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPCINASTANOVANJAPRIREZ")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SIFRAOPCINESTANOVANJA")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDBENEFICIRANI")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVBENEFICIRANI")
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BROJPRIZNATIHMJESECI")
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDBANKE")
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVBANKE1")
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVBANKE2")
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVBANKE3")
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VBDIBANKE")
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZRNBANKE")
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TEKUCI")
        Dim UltraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SIFRAOPISAPLACANJANETO")
        Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPISPLACANJANETO")
        Dim UltraGridColumn27 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BROJMIROVINSKOG")
        Dim UltraGridColumn28 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BROJZDRAVSTVENOG")
        Dim UltraGridColumn29 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MBO")
        Dim UltraGridColumn30 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POSTOTAKOSLOBODJENJAODPOREZA")
        Dim UltraGridColumn31 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KOEFICIJENT")
        Dim UltraGridColumn179 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRADNOMJESTO")
        Dim UltraGridColumn180 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVRADNOMJESTO")
        Dim UltraGridColumn32 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDSTRUCNASPREMA")
        Dim UltraGridColumn33 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVSTRUCNASPREMA")
        Dim UltraGridColumn34 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POTREBNASTRUCNASPREMAIDSTRUCNASPREMA")
        Dim UltraGridColumn35 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA")
        Dim UltraGridColumn36 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDSTRUKA")
        Dim UltraGridColumn37 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVSTRUKA")
        Dim UltraGridColumn38 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA")
        Dim UltraGridColumn39 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA")
        Dim UltraGridColumn40 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AKTIVAN")
        Dim UltraGridColumn144 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ISKORISTENOOO")
        Dim UltraGridColumn145 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRACUNATIPRIREZ")
        Dim UltraGridColumn146 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("faktoo")
        Dim UltraGridColumn41 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI")
        Dim UltraGridColumn42 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TJEDNIFONDSATI")
        Dim UltraGridColumn43 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TJEDNIFONDSATISTAZ")
        Dim UltraGridColumn44 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("GODINESTAZA")
        Dim UltraGridColumn45 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MJESECISTAZA")
        Dim UltraGridColumn46 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DANISTAZA")
        Dim UltraGridColumn47 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DATUMPRESTANKARADNOGODNOSA")
        Dim UltraGridColumn48 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDTITULA")
        Dim UltraGridColumn49 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVTITULA")
        Dim UltraGridColumn50 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZBIRNINETO")
        Dim UltraGridColumn51 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("UZIMAUOBZIROSNOVICEDOPRINOSA")
        Dim UltraGridColumn52 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDORGDIO")
        Dim UltraGridColumn53 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ORGANIZACIJSKIDIO")
        Dim UltraGridColumn54 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IPIDENTIFIKATOR")
        Dim UltraGridColumn55 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRACUN1_OBRACUN7")
        Dim UltraGridColumn56 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRACUN1_OBRACUN6")
        Dim UltraGridColumn57 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRACUN1_OBRACUN5")
        Dim UltraGridColumn58 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRACUN1_OBRACUN4")
        Dim UltraGridColumn59 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRACUN1_OBRACUN3")
        Dim UltraGridColumn60 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRACUN1_OBRACUN2")
        Dim UltraGridColumn191 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("oznacen", 0)
        Dim UltraGridColumn61 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("automatski", 1)
        Dim UltraGridColumn62 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("prezimeiime", 2)
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance

        UltraGridColumn75.Header.VisiblePosition = 0
        UltraGridColumn76.Header.VisiblePosition = 1
        UltraGridColumn77.Header.VisiblePosition = 2
        UltraGridColumn78.Header.VisiblePosition = 3
        UltraGridColumn79.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn79.Header.VisiblePosition = 4
        UltraGridColumn80.Header.VisiblePosition = 5
        UltraGridColumn81.Header.VisiblePosition = 6
        UltraGridColumn82.Header.VisiblePosition = 7
        UltraGridColumn83.Header.VisiblePosition = 8
        UltraGridColumn84.Header.VisiblePosition = 9
        UltraGridColumn85.Header.VisiblePosition = 10
        UltraGridColumn86.Header.VisiblePosition = 11
        UltraGridColumn87.Header.VisiblePosition = 12
        UltraGridColumn88.Header.VisiblePosition = 13
        UltraGridColumn89.Header.VisiblePosition = 14
        UltraGridColumn90.Header.VisiblePosition = 15
        UltraGridColumn91.Header.VisiblePosition = 16
        UltraGridColumn92.Header.VisiblePosition = 17
        UltraGridColumn93.Header.VisiblePosition = 19
        UltraGridColumn94.Header.VisiblePosition = 20
        UltraGridColumn95.Header.VisiblePosition = 21
        UltraGridColumn96.Header.VisiblePosition = 22
        UltraGridColumn97.Header.VisiblePosition = 23
        UltraGridColumn98.Header.VisiblePosition = 24
        UltraGridColumn99.Header.VisiblePosition = 25
        UltraGridColumn100.Header.VisiblePosition = 26
        UltraGridColumn101.Header.VisiblePosition = 27
        UltraGridColumn102.Header.VisiblePosition = 29
        UltraGridColumn103.Header.VisiblePosition = 30
        UltraGridColumn104.Header.VisiblePosition = 31
        UltraGridColumn105.Header.VisiblePosition = 32
        UltraGridColumn106.Header.VisiblePosition = 33
        UltraGridColumn107.Header.VisiblePosition = 34
        UltraGridColumn108.Header.VisiblePosition = 35
        UltraGridColumn109.Header.VisiblePosition = 36
        UltraGridColumn110.Header.VisiblePosition = 37
        UltraGridColumn111.Header.VisiblePosition = 38
        UltraGridColumn112.Header.VisiblePosition = 39
        UltraGridColumn113.Header.VisiblePosition = 40
        UltraGridColumn114.Header.VisiblePosition = 41
        UltraGridColumn115.Header.VisiblePosition = 42
        UltraGridColumn116.Header.VisiblePosition = 43
        UltraGridColumn117.Header.VisiblePosition = 44
        UltraGridColumn118.Header.VisiblePosition = 45
        UltraGridColumn119.Header.VisiblePosition = 46
        UltraGridColumn120.Header.VisiblePosition = 47
        UltraGridColumn121.Header.VisiblePosition = 48
        UltraGridColumn122.Header.VisiblePosition = 49
        UltraGridColumn123.Header.VisiblePosition = 50
        UltraGridColumn124.Header.VisiblePosition = 51
        UltraGridColumn125.Header.VisiblePosition = 52
        UltraGridColumn126.Header.VisiblePosition = 53
        UltraGridColumn127.Header.VisiblePosition = 54
        UltraGridColumn128.Header.VisiblePosition = 55
        UltraGridColumn129.Header.VisiblePosition = 56
        UltraGridColumn130.Header.VisiblePosition = 57
        UltraGridColumn131.Header.VisiblePosition = 58
        UltraGridColumn132.Header.VisiblePosition = 59
        UltraGridColumn133.Header.VisiblePosition = 60
        UltraGridColumn134.Header.VisiblePosition = 61
        UltraGridColumn135.Header.VisiblePosition = 62
        UltraGridColumn136.Header.VisiblePosition = 63
        UltraGridColumn137.Header.VisiblePosition = 64
        UltraGridColumn138.DataType = GetType(Boolean)
        UltraGridColumn138.Header.Caption = "Označen"
        UltraGridColumn138.Header.Fixed = True
        UltraGridColumn138.Header.VisiblePosition = 28
        UltraGridColumn138.LockedWidth = True
        UltraGridBand4.Columns.AddRange(New Object() {UltraGridColumn75, UltraGridColumn76, UltraGridColumn77, UltraGridColumn78, UltraGridColumn79, UltraGridColumn80, UltraGridColumn81, UltraGridColumn82, UltraGridColumn83, UltraGridColumn84, UltraGridColumn85, UltraGridColumn86, UltraGridColumn87, UltraGridColumn88, UltraGridColumn89, UltraGridColumn90, UltraGridColumn91, UltraGridColumn92, UltraGridColumn93, UltraGridColumn94, UltraGridColumn95, UltraGridColumn96, UltraGridColumn97, UltraGridColumn98, UltraGridColumn99, UltraGridColumn100, UltraGridColumn101, UltraGridColumn102, UltraGridColumn103, UltraGridColumn104, UltraGridColumn105, UltraGridColumn106, UltraGridColumn107, UltraGridColumn108, UltraGridColumn109, UltraGridColumn110, UltraGridColumn111, UltraGridColumn112, UltraGridColumn113, UltraGridColumn114, UltraGridColumn115, UltraGridColumn116, UltraGridColumn117, UltraGridColumn118, UltraGridColumn119, UltraGridColumn120, UltraGridColumn121, UltraGridColumn122, UltraGridColumn123, UltraGridColumn124, UltraGridColumn125, UltraGridColumn126, UltraGridColumn127, UltraGridColumn128, UltraGridColumn129, UltraGridColumn130, UltraGridColumn131, UltraGridColumn132, UltraGridColumn133, UltraGridColumn134, UltraGridColumn135, UltraGridColumn136, UltraGridColumn137, UltraGridColumn138})
        Appearance31.FontData.BoldAsString = "True"
        Appearance31.FontData.Name = "Verdana"
        Appearance31.FontData.SizeInPoints = 8.0!
        Appearance31.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand4.Header.Appearance = Appearance31
        Appearance32.BackColor = System.Drawing.Color.MidnightBlue
        Appearance32.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand4.Override.HeaderAppearance = Appearance32
        Appearance33.BackColor = System.Drawing.Color.Lavender
        UltraGridBand4.Override.RowAlternateAppearance = Appearance33
        Appearance34.BorderColor = System.Drawing.Color.DarkGray
        UltraGridBand4.Override.RowAppearance = Appearance34
        Appearance35.BackColor = System.Drawing.Color.CadetBlue
        Appearance35.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand4.Override.SelectedRowAppearance = Appearance35
        UltraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        UltraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance36.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance36.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance36.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        UltraGrid1.DisplayLayout.CaptionAppearance = Appearance36
        Appearance37.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance37.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance37.BorderColor = System.Drawing.SystemColors.Window
        UltraGrid1.DisplayLayout.GroupByBox.Appearance = Appearance37
        Appearance38.ForeColor = System.Drawing.SystemColors.GrayText
        UltraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance38
        UltraGrid1.DisplayLayout.MaxBandDepth = 1
        UltraGrid1.DisplayLayout.Override.CellClickAction = CType(2, Infragistics.Win.UltraWinGrid.CellClickAction)
        UltraGrid1.DisplayLayout.Override.HeaderClickAction = CType(2, Infragistics.Win.UltraWinGrid.HeaderClickAction)
        UltraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        UltraGrid1.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        UltraGrid1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        UltraGrid1.Location = New System.Drawing.Point(2, 2)
        UltraGrid1.Name = "UltraGrid1"
        UltraGrid1.Size = New System.Drawing.Size(857, 159)
        UltraGrid1.TabIndex = 1

        UltraExplorerBarContainerControl3.Controls.Add(Me.pnlRadniciUObracunu)
        UltraExplorerBarContainerControl3.Controls.Add(Me.pnlPlatna)
        UltraExplorerBarContainerControl3.Location = New System.Drawing.Point(9, 212)
        UltraExplorerBarContainerControl3.Name = "UltraExplorerBarContainerControl3"
        UltraExplorerBarContainerControl3.Size = New System.Drawing.Size(973, 880)
        UltraExplorerBarContainerControl3.TabIndex = 2
        'pnlRadniciUObracunu
        pnlRadniciUObracunu.Controls.Add(Me.utscRadSRadnicima)
        pnlRadniciUObracunu.Controls.Add(Me.UltraLabel2)
        pnlRadniciUObracunu.Location = New System.Drawing.Point(0, 0)
        pnlRadniciUObracunu.Name = "pnlRadniciUObracunu"
        pnlRadniciUObracunu.Size = New System.Drawing.Size(316, 658)
        pnlRadniciUObracunu.TabIndex = 51
        'utscRadSRadnicima
        Me.utscRadSRadnicima.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.utscRadSRadnicima.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.utscRadSRadnicima.Location = New System.Drawing.Point(0, 20)
        Me.utscRadSRadnicima.Name = "utscRadSRadnicima"
        Me.utscRadSRadnicima.SharedControls.AddRange(New System.Windows.Forms.Control() {Me.ubtnRadniciMakniOznake, Me.ubtnRadniciOznaciSve, Me.ugrdRadSRadnicima})
        Me.utscRadSRadnicima.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utscRadSRadnicima.ShowTabListButton = Infragistics.Win.DefaultableBoolean.[False]
        Me.utscRadSRadnicima.Size = New System.Drawing.Size(316, 638)
        Me.utscRadSRadnicima.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.utscRadSRadnicima.TabIndex = 61
        Me.utscRadSRadnicima.TabLayoutStyle = CType(2, Infragistics.Win.UltraWinTabs.TabLayoutStyle)
        UltraTab3.Text = "trenutni"
        UltraTab4.Text = "svi označeni"
        UltraTab5.Text = "S V I"
        Me.utscRadSRadnicima.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3, UltraTab4, UltraTab5})
        Me.utscRadSRadnicima.ViewStyle = CType(2, Infragistics.Win.UltraWinTabControl.ViewStyle)
        'UltraTabSharedControlsPage1
        Me.UltraTabSharedControlsPage1.Controls.Add(Me.ubtnRadniciMakniOznake)
        Me.UltraTabSharedControlsPage1.Controls.Add(Me.ubtnRadniciOznaciSve)
        Me.UltraTabSharedControlsPage1.Controls.Add(Me.ugrdRadSRadnicima)
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(2, 21)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(312, 615)
        'ubtnRadniciMakniOznake
        Appearance1.BackColor = System.Drawing.Color.SteelBlue
        Appearance1.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance1.FontData.UnderlineAsString = "True"
        Appearance1.ForeColor = System.Drawing.Color.White
        Appearance1.Image = 5
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.ubtnRadniciMakniOznake.Appearance = Appearance1
        Me.ubtnRadniciMakniOznake.ButtonStyle = CType(16, Infragistics.Win.UIElementButtonStyle)
        Me.ubtnRadniciMakniOznake.ImageList = Me.ImageList2
        Me.ubtnRadniciMakniOznake.ImageSize = New System.Drawing.Size(11, 11)
        Me.ubtnRadniciMakniOznake.Location = New System.Drawing.Point(94, 1)
        Me.ubtnRadniciMakniOznake.Name = "ubtnRadniciMakniOznake"
        Me.ubtnRadniciMakniOznake.ShowFocusRect = False
        Me.ubtnRadniciMakniOznake.Size = New System.Drawing.Size(90, 18)
        Me.ubtnRadniciMakniOznake.TabIndex = 63
        Me.ubtnRadniciMakniOznake.Text = "Makni oznake"
        'ImageList2
        Me.ImageList2.ImageSize = New System.Drawing.Size(11, 11)
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        'ubtnRadniciOznaciSve
        Appearance3.BackColor = System.Drawing.Color.SteelBlue
        Appearance3.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance3.FontData.UnderlineAsString = "True"
        Appearance3.ForeColor = System.Drawing.Color.White
        Appearance3.Image = 4
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.ubtnRadniciOznaciSve.Appearance = Appearance3
        Me.ubtnRadniciOznaciSve.ButtonStyle = CType(16, Infragistics.Win.UIElementButtonStyle)
        Me.ubtnRadniciOznaciSve.ImageList = Me.ImageList2
        Me.ubtnRadniciOznaciSve.ImageSize = New System.Drawing.Size(11, 11)
        Me.ubtnRadniciOznaciSve.Location = New System.Drawing.Point(2, 1)
        Me.ubtnRadniciOznaciSve.Name = "ubtnRadniciOznaciSve"
        Me.ubtnRadniciOznaciSve.ShowFocusRect = False
        Me.ubtnRadniciOznaciSve.Size = New System.Drawing.Size(90, 18)
        Me.ubtnRadniciOznaciSve.TabIndex = 62
        Me.ubtnRadniciOznaciSve.Text = "Označi sve"
        'ugrdRadSRadnicima
        Me.ugrdRadSRadnicima.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ugrdRadSRadnicima.DataSource = Me.dvRadniciUObracunu
        Me.ugrdRadSRadnicima.DisplayLayout.AddNewBox.Prompt = "Add ..."
        Appearance4.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance4.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance4.TextHAlign = Infragistics.Win.HAlign.Left
        Me.ugrdRadSRadnicima.DisplayLayout.Appearance = Appearance4
        UltraGridColumn1.Header.Caption = "IDOBRACUN"
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        Appearance8.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn2.CellAppearance = Appearance8
        UltraGridColumn2.Header.Caption = "Šifra"
        UltraGridColumn2.Header.VisiblePosition = 2
        UltraGridColumn2.Width = 50
        UltraGridColumn3.Header.VisiblePosition = 3
        UltraGridColumn3.Hidden = True
        UltraGridColumn3.Width = 59
        UltraGridColumn4.Header.VisiblePosition = 4
        UltraGridColumn4.Hidden = True
        UltraGridColumn4.Width = 113
        UltraGridColumn5.Header.VisiblePosition = 5
        UltraGridColumn5.Hidden = True
        UltraGridColumn6.Header.VisiblePosition = 6
        UltraGridColumn6.Hidden = True
        UltraGridColumn7.Header.VisiblePosition = 7
        UltraGridColumn7.Hidden = True
        UltraGridColumn8.Header.VisiblePosition = 8
        UltraGridColumn8.Hidden = True
        UltraGridColumn9.Header.VisiblePosition = 9
        UltraGridColumn9.Hidden = True
        UltraGridColumn10.Header.VisiblePosition = 10
        UltraGridColumn10.Hidden = True
        UltraGridColumn11.Header.VisiblePosition = 11
        UltraGridColumn11.Hidden = True
        UltraGridColumn12.Header.VisiblePosition = 12
        UltraGridColumn12.Hidden = True
        UltraGridColumn13.Header.VisiblePosition = 13
        UltraGridColumn13.Hidden = True
        UltraGridColumn14.Header.VisiblePosition = 14
        UltraGridColumn14.Hidden = True
        UltraGridColumn15.Header.VisiblePosition = 15
        UltraGridColumn15.Hidden = True
        UltraGridColumn16.Header.VisiblePosition = 16
        UltraGridColumn16.Hidden = True
        UltraGridColumn17.Header.VisiblePosition = 17
        UltraGridColumn17.Hidden = True
        UltraGridColumn18.Header.VisiblePosition = 19
        UltraGridColumn18.Hidden = True
        UltraGridColumn19.Header.VisiblePosition = 20
        UltraGridColumn19.Hidden = True
        UltraGridColumn20.Header.VisiblePosition = 21
        UltraGridColumn20.Hidden = True
        UltraGridColumn21.Header.VisiblePosition = 22
        UltraGridColumn21.Hidden = True
        UltraGridColumn22.Header.VisiblePosition = 23
        UltraGridColumn22.Hidden = True
        UltraGridColumn23.Header.VisiblePosition = 24
        UltraGridColumn23.Hidden = True
        UltraGridColumn24.Header.VisiblePosition = 25
        UltraGridColumn24.Hidden = True
        UltraGridColumn25.Header.VisiblePosition = 26
        UltraGridColumn25.Hidden = True
        UltraGridColumn26.Header.VisiblePosition = 27
        UltraGridColumn26.Hidden = True
        UltraGridColumn27.Header.VisiblePosition = 28
        UltraGridColumn27.Hidden = True
        UltraGridColumn28.Header.VisiblePosition = 29
        UltraGridColumn28.Hidden = True
        UltraGridColumn29.Header.VisiblePosition = 30
        UltraGridColumn29.Hidden = True
        UltraGridColumn30.Header.VisiblePosition = 31
        UltraGridColumn30.Hidden = True
        UltraGridColumn31.Header.VisiblePosition = 32
        UltraGridColumn31.Hidden = True
        UltraGridColumn179.Header.VisiblePosition = 33
        UltraGridColumn179.Hidden = True
        UltraGridColumn180.Header.VisiblePosition = 34
        UltraGridColumn180.Hidden = True
        UltraGridColumn32.Header.VisiblePosition = 36
        UltraGridColumn32.Hidden = True
        UltraGridColumn33.Header.VisiblePosition = 37
        UltraGridColumn33.Hidden = True
        UltraGridColumn34.Header.VisiblePosition = 38
        UltraGridColumn34.Hidden = True
        UltraGridColumn35.Header.VisiblePosition = 39
        UltraGridColumn35.Hidden = True
        UltraGridColumn36.Header.VisiblePosition = 40
        UltraGridColumn36.Hidden = True
        UltraGridColumn37.Header.VisiblePosition = 41
        UltraGridColumn37.Hidden = True
        UltraGridColumn38.Header.VisiblePosition = 42
        UltraGridColumn38.Hidden = True
        UltraGridColumn39.Header.VisiblePosition = 43
        UltraGridColumn39.Hidden = True
        UltraGridColumn40.Header.VisiblePosition = 44
        UltraGridColumn40.Hidden = True
        UltraGridColumn144.Header.VisiblePosition = 45
        UltraGridColumn144.Hidden = True
        UltraGridColumn145.Header.VisiblePosition = 46
        UltraGridColumn145.Hidden = True
        UltraGridColumn146.Header.VisiblePosition = 47
        UltraGridColumn146.Hidden = True
        UltraGridColumn41.Header.VisiblePosition = 48
        UltraGridColumn41.Hidden = True
        UltraGridColumn42.Header.VisiblePosition = 49
        UltraGridColumn42.Hidden = True
        UltraGridColumn43.Header.VisiblePosition = 50
        UltraGridColumn43.Hidden = True
        UltraGridColumn44.Header.VisiblePosition = 51
        UltraGridColumn44.Hidden = True
        UltraGridColumn45.Header.VisiblePosition = 52
        UltraGridColumn45.Hidden = True
        UltraGridColumn46.Header.VisiblePosition = 53
        UltraGridColumn46.Hidden = True
        UltraGridColumn47.Header.VisiblePosition = 54
        UltraGridColumn47.Hidden = True
        UltraGridColumn48.Header.VisiblePosition = 55
        UltraGridColumn48.Hidden = True
        UltraGridColumn49.Header.VisiblePosition = 56
        UltraGridColumn49.Hidden = True
        UltraGridColumn50.Header.VisiblePosition = 57
        UltraGridColumn50.Hidden = True
        UltraGridColumn51.Header.VisiblePosition = 58
        UltraGridColumn51.Hidden = True
        UltraGridColumn52.Header.VisiblePosition = 59
        UltraGridColumn52.Hidden = True
        UltraGridColumn53.Header.VisiblePosition = 60
        UltraGridColumn53.Hidden = True
        UltraGridColumn54.Header.VisiblePosition = 61
        UltraGridColumn54.Hidden = True
        UltraGridColumn55.Header.VisiblePosition = 62
        UltraGridColumn56.Header.VisiblePosition = 63
        UltraGridColumn57.Header.VisiblePosition = 64
        UltraGridColumn58.Header.VisiblePosition = 65
        UltraGridColumn59.Header.VisiblePosition = 66
        UltraGridColumn60.Header.VisiblePosition = 67
        UltraGridColumn191.DataType = GetType(Boolean)
        UltraGridColumn191.Header.Caption = "Oznaka"
        UltraGridColumn191.Header.VisiblePosition = 1
        UltraGridColumn191.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
        UltraGridColumn191.Width = 29
        UltraGridColumn61.DataType = GetType(Boolean)
        UltraGridColumn61.Header.Caption = "Auto"
        UltraGridColumn61.Header.VisiblePosition = 68
        UltraGridColumn61.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
        UltraGridColumn61.Width = 30
        UltraGridColumn62.Header.Caption = "Prezime i ime"
        UltraGridColumn62.Header.VisiblePosition = 35
        UltraGridColumn62.Width = 167
        UltraGridBand5.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn17, UltraGridColumn18, UltraGridColumn19, UltraGridColumn20, UltraGridColumn21, UltraGridColumn22, UltraGridColumn23, UltraGridColumn24, UltraGridColumn25, UltraGridColumn26, UltraGridColumn27, UltraGridColumn28, UltraGridColumn29, UltraGridColumn30, UltraGridColumn31, UltraGridColumn179, UltraGridColumn180, UltraGridColumn32, UltraGridColumn33, UltraGridColumn34, UltraGridColumn35, UltraGridColumn36, UltraGridColumn37, UltraGridColumn38, UltraGridColumn39, UltraGridColumn40, UltraGridColumn144, UltraGridColumn145, UltraGridColumn146, UltraGridColumn41, UltraGridColumn42, UltraGridColumn43, UltraGridColumn44, UltraGridColumn45, UltraGridColumn46, UltraGridColumn47, UltraGridColumn48, UltraGridColumn49, UltraGridColumn50, UltraGridColumn51, UltraGridColumn52, UltraGridColumn53, UltraGridColumn54, UltraGridColumn55, UltraGridColumn56, UltraGridColumn57, UltraGridColumn58, UltraGridColumn59, UltraGridColumn60, UltraGridColumn191, UltraGridColumn61, UltraGridColumn62})
        Appearance20.FontData.BoldAsString = "True"
        Appearance20.FontData.Name = "Verdana"
        Appearance20.FontData.SizeInPoints = 8.0!
        Appearance20.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand5.Header.Appearance = Appearance20
        Appearance24.BackColor = System.Drawing.Color.MidnightBlue
        Appearance24.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand5.Override.HeaderAppearance = Appearance24
        Appearance25.BackColor = System.Drawing.Color.Lavender
        UltraGridBand5.Override.RowAlternateAppearance = Appearance25
        Appearance26.BorderColor = System.Drawing.Color.DarkGray
        UltraGridBand5.Override.RowAppearance = Appearance26
        Appearance27.BackColor = System.Drawing.Color.CadetBlue
        Appearance27.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand5.Override.SelectedRowAppearance = Appearance27
        Me.ugrdRadSRadnicima.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.ugrdRadSRadnicima.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance28.BackColor = System.Drawing.Color.SteelBlue
        Appearance28.FontData.BoldAsString = "True"
        Appearance28.ForeColor = System.Drawing.Color.White
        Appearance28.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.ugrdRadSRadnicima.DisplayLayout.CaptionAppearance = Appearance28
        Appearance29.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance29.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance29.BorderColor = System.Drawing.SystemColors.Window
        Me.ugrdRadSRadnicima.DisplayLayout.GroupByBox.Appearance = Appearance29
        Appearance30.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugrdRadSRadnicima.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance30
        Me.ugrdRadSRadnicima.DisplayLayout.MaxBandDepth = 1
        Me.ugrdRadSRadnicima.DisplayLayout.Override.CellClickAction = CType(2, Infragistics.Win.UltraWinGrid.CellClickAction)
        Me.ugrdRadSRadnicima.DisplayLayout.Override.HeaderClickAction = CType(2, Infragistics.Win.UltraWinGrid.HeaderClickAction)
        Me.ugrdRadSRadnicima.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.ugrdRadSRadnicima.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.ugrdRadSRadnicima.Location = New System.Drawing.Point(0, 0)
        Me.ugrdRadSRadnicima.Name = "ugrdRadSRadnicima"
        Me.ugrdRadSRadnicima.RowUpdateCancelAction = Infragistics.Win.UltraWinGrid.RowUpdateCancelAction.RetainDataAndActivation
        Me.ugrdRadSRadnicima.Size = New System.Drawing.Size(312, 616)
        Me.ugrdRadSRadnicima.TabIndex = 61
        Me.ugrdRadSRadnicima.TabStop = False
        Me.ugrdRadSRadnicima.Text = " *"
        Me.ugrdRadSRadnicima.UpdateMode = CType(2, Infragistics.Win.UltraWinGrid.UpdateMode)
        'dvRadniciUObracunu
        Me.dvRadniciUObracunu.Table = Me.ObracunDataSet1.OBRACUN1
        'ObracunDataSet1
        Me.ObracunDataSet1.DataSetName = "OBRACUNDataSet"
        Me.ObracunDataSet1.Locale = New System.Globalization.CultureInfo("hr-HR")
        Me.ObracunDataSet1.Namespace = "http://www.tempuri.org/OBRACUN"
        'UltraLabel2
        Me.UltraLabel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance22.ForeColor = System.Drawing.Color.White
        Appearance22.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraLabel2.Appearance = Appearance22
        Me.UltraLabel2.BackColor = System.Drawing.Color.DodgerBlue
        Me.UltraLabel2.BorderStyleOuter = CType(8, Infragistics.Win.UIElementBorderStyle)
        Me.UltraLabel2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(316, 20)
        Me.UltraLabel2.TabIndex = 57
        Me.UltraLabel2.Text = "Rad s radnicima:"
        'pnlPlatna
        Me.pnlPlatna.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlPlatna.AutoScroll = True
        Me.pnlPlatna.Controls.Add(Me.upicECUkupnoZaIsplatu)
        Me.pnlPlatna.Controls.Add(Me.ulblUkupnoZaIsplatu)
        Me.pnlPlatna.Controls.Add(Me.ugrdUkupnoZaIsplatu)
        Me.pnlPlatna.Controls.Add(Me.pnlObracunZaglavlje)
        Me.pnlPlatna.Controls.Add(Me.ulblObracunHeader)
        Me.pnlPlatna.Controls.Add(Me.upicECObustave)
        Me.pnlPlatna.Controls.Add(Me.upicECNetoNaknade)
        Me.pnlPlatna.Controls.Add(Me.upicECPorez)
        Me.pnlPlatna.Controls.Add(Me.upicECOlaksice)
        Me.pnlPlatna.Controls.Add(Me.upicECDoprinosiIz)
        Me.pnlPlatna.Controls.Add(Me.upicECBrutoPlaca)
        Me.pnlPlatna.Controls.Add(Me.ubtnObustaveIzmjeni)
        Me.pnlPlatna.Controls.Add(Me.ubtnObustaveUnesi)
        Me.pnlPlatna.Controls.Add(Me.ubtnObustaveBrisi)
        Me.pnlPlatna.Controls.Add(Me.ubtnNetoIzmjeni)
        Me.pnlPlatna.Controls.Add(Me.ubtnNetoUnesi)
        Me.pnlPlatna.Controls.Add(Me.ubtnNetoBrisi)
        Me.pnlPlatna.Controls.Add(Me.ulblObustave)
        Me.pnlPlatna.Controls.Add(Me.ulblNetoNaknade)
        Me.pnlPlatna.Controls.Add(Me.ulblNetoPrimanja)
        Me.pnlPlatna.Controls.Add(Me.ulblNetoPlaca)
        Me.pnlPlatna.Controls.Add(Me.ulblPorezIPrirez)
        Me.pnlPlatna.Controls.Add(Me.ulblPrirez)
        Me.pnlPlatna.Controls.Add(Me.ulblPorez)
        Me.pnlPlatna.Controls.Add(Me.ubtnOlaksiceIzmjeni)
        Me.pnlPlatna.Controls.Add(Me.ubtnOlaksiceUnesi)
        Me.pnlPlatna.Controls.Add(Me.ubtnOlaksiceBrisi)
        Me.pnlPlatna.Controls.Add(Me.ulblOlaksice)
        Me.pnlPlatna.Controls.Add(Me.ubtnBrutoIzmjeni)
        Me.pnlPlatna.Controls.Add(Me.ubtnBrutoUnesi)
        Me.pnlPlatna.Controls.Add(Me.ubtnBrutoBrisi)
        Me.pnlPlatna.Controls.Add(Me.ulblBrutoPlaca)
        Me.pnlPlatna.Controls.Add(Me.ugrdBruto)
        Me.pnlPlatna.Controls.Add(Me.ulblDoprinosiIz)
        Me.pnlPlatna.Controls.Add(Me.ugrdDoprinosiIz)
        Me.pnlPlatna.Controls.Add(Me.ulblOsobniOdbitak)
        Me.pnlPlatna.Controls.Add(Me.ulblOsobniOdbitakHeader)
        Me.pnlPlatna.Controls.Add(Me.ugrdOlaksice)
        Me.pnlPlatna.Controls.Add(Me.ulblPoreznaOsnovica)
        Me.pnlPlatna.Controls.Add(Me.ulblPoreznaOsnovicaHeader)
        Me.pnlPlatna.Controls.Add(Me.ugrdPorez)
        Me.pnlPlatna.Controls.Add(Me.ulblPrirezHeader)
        Me.pnlPlatna.Controls.Add(Me.ulblNetoPrimanjaHeader)
        Me.pnlPlatna.Controls.Add(Me.ugrdObustave)
        Me.pnlPlatna.Controls.Add(Me.ugrdNeto)
        Me.pnlPlatna.Controls.Add(Me.ulblNetoPlacaHeader)
        Me.pnlPlatna.Controls.Add(Me.ulblPorezIPrirezHeader)
        Me.pnlPlatna.Location = New System.Drawing.Point(318, 0)
        Me.pnlPlatna.Name = "pnlPlatna"
        Me.pnlPlatna.Size = New System.Drawing.Size(653, 822)
        Me.pnlPlatna.TabIndex = 50
        'upicECUkupnoZaIsplatu
        Me.upicECUkupnoZaIsplatu.BackColor = System.Drawing.Color.SlateBlue
        Me.upicECUkupnoZaIsplatu.BorderShadowColor = System.Drawing.Color.Empty
        Me.upicECUkupnoZaIsplatu.Image = CType(resources.GetObject("upicECUkupnoZaIsplatu.Image"), Object)
        Me.upicECUkupnoZaIsplatu.Location = New System.Drawing.Point(2, 714)
        Me.upicECUkupnoZaIsplatu.Name = "upicECUkupnoZaIsplatu"
        Me.upicECUkupnoZaIsplatu.ScaleImage = Infragistics.Win.ScaleImage.Never
        Me.upicECUkupnoZaIsplatu.Size = New System.Drawing.Size(20, 16)
        Me.upicECUkupnoZaIsplatu.TabIndex = 59
        'ulblUkupnoZaIsplatu
        Me.ulblUkupnoZaIsplatu.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance23.ForeColor = System.Drawing.Color.White
        Appearance23.TextHAlign = Infragistics.Win.HAlign.Right
        Me.ulblUkupnoZaIsplatu.Appearance = Appearance23
        Me.ulblUkupnoZaIsplatu.BackColor = System.Drawing.Color.SlateBlue
    End Sub

End Class
