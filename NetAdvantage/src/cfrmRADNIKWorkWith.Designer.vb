Partial Public Class cfrmRADNIKWorkWith
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
      Me.components = New System.ComponentModel.Container
      Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("RADNIK1", -1)
      Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRADNIK")
      Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ELEMENTZADUZENJEIDELEMENT", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
      Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ELEMENTZADUZENJENAZIVELEMENT")
      Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ELEMENTZADUZENJEIDVRSTAELEMENTA")
      Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ELEMENTZADUZENJEIDOSNOVAOSIGURANJA")
      Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ELEMENTZADUZENJENAZIVOSNOVAOSIGURANJA")
      Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZADSATI")
      Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZADSATNICA")
      Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZADPOSTOTAK")
      Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZADIZNOS")
      Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim SummarySettings1 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Nothing, "ZADSATI", 6, True, "RADNIK1", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "ZADSATI", 6, True)
      Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim SummarySettings2 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Nothing, "ZADIZNOS", 9, True, "RADNIK1", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "ZADIZNOS", 9, True)
      Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("RADNIK1", -1)
      Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRADNIK")
      Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ELEMENTZADUZENJEIDELEMENT", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
      Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ELEMENTZADUZENJENAZIVELEMENT")
      Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ELEMENTZADUZENJEIDVRSTAELEMENTA")
      Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ELEMENTZADUZENJEIDOSNOVAOSIGURANJA")
      Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ELEMENTZADUZENJENAZIVOSNOVAOSIGURANJA")
      Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZADSATI")
      Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZADSATNICA")
      Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZADPOSTOTAK")
      Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZADIZNOS")
      Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim SummarySettings3 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Nothing, "ZADSATI", 6, True, "RADNIK1", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "ZADSATI", 6, True)
      Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim SummarySettings4 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Nothing, "ZADIZNOS", 9, True, "RADNIK1", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "ZADIZNOS", 9, True)
      Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("RADNIK2", -1)
      Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRADNIK")
      Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZADOBUSTAVAIDOBUSTAVA")
      Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DATUMUGOVORA")
      Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZADOBUSTAVANAZIVOBUSTAVA")
      Dim UltraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZADOBUSTAVAMZOBUSTAVA")
      Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZADOBUSTAVAPZOBUSTAVA")
      Dim UltraGridColumn27 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZADOBUSTAVAVBDIOBUSTAVA")
      Dim UltraGridColumn28 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZADOBUSTAVAZRNOBUSTAVA")
      Dim UltraGridColumn29 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZADOBUSTAVAPRIMATELJOBUSTAVA1")
      Dim UltraGridColumn30 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZADOBUSTAVAPRIMATELJOBUSTAVA2")
      Dim UltraGridColumn31 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZADOBUSTAVAPRIMATELJOBUSTAVA3")
      Dim UltraGridColumn32 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZADOBUSTAVASIFRAOPISAPLACANJAOBUSTAVA")
      Dim UltraGridColumn33 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZADOBUSTAVAOPISPLACANJAOBUSTAVA")
      Dim UltraGridColumn34 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VRSTAOBUSTAVE")
      Dim UltraGridColumn35 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDVALUTA")
      Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim UltraGridColumn36 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVVALUTA")
      Dim UltraGridColumn37 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TECAJ")
      Dim UltraGridColumn38 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZADPOSTOTAKOBUSTAVE")
      Dim UltraGridColumn39 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZADIZNOSOBUSTAVE")
      Dim UltraGridColumn40 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZADUKUPNIZNOSKREDITA")
      Dim UltraGridColumn41 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZADBROJRATAOBUSTAVE")
      Dim UltraGridColumn42 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZADIZNOSUVALUTI")
      Dim UltraGridColumn43 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZADVECOTPLACENOBROJRATA")
      Dim UltraGridColumn44 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZADVECOTPLACENOUKUPNIIZNOS")
      Dim UltraGridColumn45 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MOOBUSTAVAUNIQUE")
      Dim UltraGridColumn46 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POOBUSTAVAUNIQUE")
      Dim UltraGridColumn47 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SIFRAOPISAPLACANJAUNIQUE")
      Dim UltraGridColumn48 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPISPLACANJAUNIQUE")
      Dim UltraGridColumn49 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MZOBUSTAVAUNIQUE")
      Dim UltraGridColumn50 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PZOBUSTAVAUNIQUE")
      Dim UltraGridColumn51 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZADOBUSTAVAPOOBUSTAVA")
      Dim UltraGridColumn52 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZADOBUSTAVAMOOBUSTAVA")
      Dim UltraGridColumn53 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZADISPLACENOKASA")
      Dim UltraGridColumn54 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZADSALDOKASA")
      Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("RADNIK4", -1)
      Dim UltraGridColumn55 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRADNIK")
      Dim UltraGridColumn56 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZADOLAKSICEIDOLAKSICE", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
      Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim UltraGridColumn57 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZADOLAKSICEIDGRUPEOLAKSICA")
      Dim UltraGridColumn58 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZADOLAKSICEMAXIMALNIIZNOSGRUPE")
      Dim UltraGridColumn59 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZADOLAKSICENAZIVGRUPEOLAKSICA")
      Dim UltraGridColumn60 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZADOLAKSICENAZIVOLAKSICE")
      Dim UltraGridColumn61 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZADOLAKSICEIZNOSOLAKSICE")
      Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim UltraGridColumn62 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POZIVNABROJZADISKETU")
      Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim SummarySettings5 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Nothing, "ZADOLAKSICEIZNOSOLAKSICE", 6, True, "RADNIK4", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "ZADOLAKSICEIZNOSOLAKSICE", 6, True)
      Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("RADNIK3", -1)
      Dim UltraGridColumn63 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRADNIK")
      Dim UltraGridColumn64 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
      Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim UltraGridColumn65 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVOSOBNIODBITAK")
      Dim UltraGridColumn66 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FAKTOROSOBNOGODBITKA")
      Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim SummarySettings6 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("", Infragistics.Win.UltraWinGrid.SummaryType.Sum, "", "FAKTOROSOBNOGODBITKA", 3, True, "RADNIK3", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "FAKTOROSOBNOGODBITKA", 3, True)
      Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(cfrmRADNIKWorkWith))
      Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
      Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
      Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
      Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
      Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
      Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
      Dim UltraExplorerBarItem1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
      Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim UltraExplorerBarItem2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
      Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim UltraExplorerBarItem3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
      Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim UltraExplorerBarItem4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
      Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim UltraExplorerBarItem5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
      Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim UltraExplorerBarItem6 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
      Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
      Dim UltraExplorerBarItem7 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
      Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim UltraExplorerBarGroup3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
      Dim UltraExplorerBarItem8 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
      Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim UltraExplorerBarItem9 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
      Dim UltraExplorerBarGroup4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
      Dim UltraExplorerBarItem10 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
      Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim UltraExplorerBarGroup5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
      Dim UltraExplorerBarItem11 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
      Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim UltraExplorerBarItem12 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
      Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim UltraExplorerBarItem13 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
      Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
      Me.ugrdBruto = New Infragistics.Win.UltraWinGrid.UltraGrid
      Me.dvBruto = New System.Data.DataView
      Me.RadnikDataSet1 = New ZalbeNex.RADNIKDataSet
      Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
      Me.ugrdNeto = New Infragistics.Win.UltraWinGrid.UltraGrid
      Me.dvNeto = New System.Data.DataView
      Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
      Me.ugrdObustave = New Infragistics.Win.UltraWinGrid.UltraGrid
      Me.dvObustave = New System.Data.DataView
      Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
      Me.ugrdOlaksice = New Infragistics.Win.UltraWinGrid.UltraGrid
      Me.dvOlaksice = New System.Data.DataView
      Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
      Me.ugrdOsobniOdbitak = New Infragistics.Win.UltraWinGrid.UltraGrid
      Me.dvOsobniOdbitak = New System.Data.DataView
      Me.userControlDataGridRADNIK = New NetAdvantage.Components.RADNIKUserDataGrid
      Me.imageListExplorerbar = New System.Windows.Forms.ImageList(Me.components)
      Me.ultraDockManager1 = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
      Me._ItemWorkWithUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
      Me._ItemWorkWithUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
      Me._ItemWorkWithUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
      Me._ItemWorkWithUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
      Me._ItemWorkWithAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl
      Me.Form_Fill_Panel = New System.Windows.Forms.Panel
      Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
      Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
      Me.UltraExplorerBar1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
      Me.UltraExplorerBar2 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
      Me.UltraTabPageControl2.SuspendLayout()
      CType(Me.ugrdBruto, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.dvBruto, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.RadnikDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.UltraTabPageControl1.SuspendLayout()
      CType(Me.ugrdNeto, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.dvNeto, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.UltraTabPageControl3.SuspendLayout()
      CType(Me.ugrdObustave, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.dvObustave, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.UltraTabPageControl4.SuspendLayout()
      CType(Me.ugrdOlaksice, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.dvOlaksice, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.UltraTabPageControl5.SuspendLayout()
      CType(Me.ugrdOsobniOdbitak, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.dvOsobniOdbitak, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.ultraDockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.Form_Fill_Panel.SuspendLayout()
      CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.UltraTabControl1.SuspendLayout()
      CType(Me.UltraExplorerBar1, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.UltraExplorerBar2, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SuspendLayout()
      '
      'UltraTabPageControl2
      '
      Me.UltraTabPageControl2.Controls.Add(Me.ugrdBruto)
      Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
      Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
      Me.UltraTabPageControl2.Size = New System.Drawing.Size(1122, 136)
      '
      'ugrdBruto
      '
      Me.ugrdBruto.DataSource = Me.dvBruto
      Appearance1.BackColor = System.Drawing.Color.WhiteSmoke
      Appearance1.ForeColor = System.Drawing.Color.MidnightBlue
      Appearance1.TextHAlignAsString = "Left"
      Me.ugrdBruto.DisplayLayout.Appearance = Appearance1
      UltraGridColumn1.Header.VisiblePosition = 0
      UltraGridColumn1.Hidden = True
      Appearance2.TextHAlignAsString = "Right"
      UltraGridColumn2.CellAppearance = Appearance2
      UltraGridColumn2.Header.Caption = "Šifra b. e."
      UltraGridColumn2.Header.VisiblePosition = 1
      UltraGridColumn2.Width = 70
      UltraGridColumn3.Header.Caption = "Naziv bruto elementa"
      UltraGridColumn3.Header.VisiblePosition = 2
      UltraGridColumn3.Width = 250
      UltraGridColumn4.Header.VisiblePosition = 3
      UltraGridColumn4.Hidden = True
      UltraGridColumn4.Width = 90
      UltraGridColumn5.Header.VisiblePosition = 4
      UltraGridColumn5.Hidden = True
      UltraGridColumn5.Width = 90
      UltraGridColumn6.Header.VisiblePosition = 5
      UltraGridColumn6.Hidden = True
      Appearance3.TextHAlignAsString = "Right"
      UltraGridColumn7.CellAppearance = Appearance3
      UltraGridColumn7.CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.FormattedText
      UltraGridColumn7.Format = "#,##0.00"
      UltraGridColumn7.Header.VisiblePosition = 6
      Appearance4.TextHAlignAsString = "Right"
      UltraGridColumn8.CellAppearance = Appearance4
      UltraGridColumn8.CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.FormattedText
      UltraGridColumn8.Format = "#,##0.00########"
      UltraGridColumn8.Header.VisiblePosition = 7
      Appearance5.TextHAlignAsString = "Right"
      UltraGridColumn9.CellAppearance = Appearance5
      UltraGridColumn9.Header.VisiblePosition = 8
      UltraGridColumn9.Width = 60
      Appearance6.TextHAlignAsString = "Right"
      UltraGridColumn10.CellAppearance = Appearance6
      UltraGridColumn10.CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.FormattedText
      UltraGridColumn10.Format = "#,##0.00"
      UltraGridColumn10.Header.Caption = "IZNOS"
      UltraGridColumn10.Header.VisiblePosition = 9
      UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10})
      Appearance7.FontData.BoldAsString = "True"
      Appearance7.FontData.Name = "Verdana"
      Appearance7.FontData.SizeInPoints = 8.0!
      Appearance7.ForeColor = System.Drawing.Color.WhiteSmoke
      UltraGridBand1.Header.Appearance = Appearance7
      Appearance8.BackColor = System.Drawing.Color.MidnightBlue
      Appearance8.ForeColor = System.Drawing.Color.WhiteSmoke
      UltraGridBand1.Override.HeaderAppearance = Appearance8
      Appearance9.BackColor = System.Drawing.Color.Lavender
      UltraGridBand1.Override.RowAlternateAppearance = Appearance9
      Appearance10.BorderColor = System.Drawing.Color.DarkGray
      UltraGridBand1.Override.RowAppearance = Appearance10
      Appearance11.BackColor = System.Drawing.Color.CadetBlue
      Appearance11.ForeColor = System.Drawing.Color.WhiteSmoke
      UltraGridBand1.Override.SelectedRowAppearance = Appearance11
      Appearance12.TextHAlignAsString = "Right"
      SummarySettings1.Appearance = Appearance12
      SummarySettings1.DisplayFormat = "{0:#,##0.00}"
      SummarySettings1.GroupBySummaryValueAppearance = Appearance13
      SummarySettings1.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.InGroupByRows
      Appearance14.TextHAlignAsString = "Right"
      SummarySettings2.Appearance = Appearance14
      SummarySettings2.DisplayFormat = "{0:#,##0.00}"
      SummarySettings2.GroupBySummaryValueAppearance = Appearance15
      SummarySettings2.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.InGroupByRows
      UltraGridBand1.Summaries.AddRange(New Infragistics.Win.UltraWinGrid.SummarySettings() {SummarySettings1, SummarySettings2})
      UltraGridBand1.SummaryFooterCaption = "Ukupno"
      Me.ugrdBruto.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
      Me.ugrdBruto.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
      Appearance16.BackColor = System.Drawing.Color.LightSteelBlue
      Appearance16.ForeColor = System.Drawing.Color.MidnightBlue
      Appearance16.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
      Me.ugrdBruto.DisplayLayout.CaptionAppearance = Appearance16
      Appearance17.BackColor = System.Drawing.SystemColors.ActiveBorder
      Appearance17.BackColor2 = System.Drawing.SystemColors.ControlDark
      Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
      Appearance17.BorderColor = System.Drawing.SystemColors.Window
      Me.ugrdBruto.DisplayLayout.GroupByBox.Appearance = Appearance17
      Appearance18.ForeColor = System.Drawing.SystemColors.GrayText
      Me.ugrdBruto.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance18
      Me.ugrdBruto.DisplayLayout.MaxBandDepth = 1
      Me.ugrdBruto.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
      Me.ugrdBruto.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
      Me.ugrdBruto.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
      Me.ugrdBruto.Dock = System.Windows.Forms.DockStyle.Fill
      Me.ugrdBruto.Location = New System.Drawing.Point(0, 0)
      Me.ugrdBruto.Name = "ugrdBruto"
      Me.ugrdBruto.RowUpdateCancelAction = Infragistics.Win.UltraWinGrid.RowUpdateCancelAction.RetainDataAndActivation
      Me.ugrdBruto.Size = New System.Drawing.Size(1122, 136)
      Me.ugrdBruto.TabIndex = 1
      Me.ugrdBruto.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnUpdate
      Me.ugrdBruto.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
      '
      'dvBruto
      '
      Me.dvBruto.Table = Me.RadnikDataSet1.RADNIK1
      '
      'RadnikDataSet1
      '
      Me.RadnikDataSet1.DataSetName = "RADNIKDataSet"
      Me.RadnikDataSet1.Locale = New System.Globalization.CultureInfo("hr-HR")
      Me.RadnikDataSet1.Namespace = "http://www.tempuri.org/RADNIK"
      '
      'UltraTabPageControl1
      '
      Me.UltraTabPageControl1.Controls.Add(Me.ugrdNeto)
      Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
      Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
      Me.UltraTabPageControl1.Size = New System.Drawing.Size(1122, 136)
      '
      'ugrdNeto
      '
      Me.ugrdNeto.DataSource = Me.dvNeto
      Appearance19.BackColor = System.Drawing.Color.WhiteSmoke
      Appearance19.ForeColor = System.Drawing.Color.MidnightBlue
      Appearance19.TextHAlignAsString = "Left"
      Me.ugrdNeto.DisplayLayout.Appearance = Appearance19
      UltraGridColumn11.Header.VisiblePosition = 0
      UltraGridColumn11.Hidden = True
      Appearance20.TextHAlignAsString = "Right"
      UltraGridColumn12.CellAppearance = Appearance20
      UltraGridColumn12.Header.Caption = "Šifra n. e."
      UltraGridColumn12.Header.VisiblePosition = 1
      UltraGridColumn12.Width = 70
      UltraGridColumn13.Header.Caption = "Naziv neto elementa"
      UltraGridColumn13.Header.VisiblePosition = 2
      UltraGridColumn13.Width = 250
      UltraGridColumn14.Header.VisiblePosition = 3
      UltraGridColumn14.Hidden = True
      UltraGridColumn15.Header.VisiblePosition = 4
      UltraGridColumn15.Hidden = True
      UltraGridColumn16.Header.VisiblePosition = 5
      UltraGridColumn16.Hidden = True
      Appearance21.TextHAlignAsString = "Right"
      UltraGridColumn17.CellAppearance = Appearance21
      UltraGridColumn17.Format = "#,##0.00"
      UltraGridColumn17.Header.VisiblePosition = 6
      Appearance22.TextHAlignAsString = "Right"
      UltraGridColumn18.CellAppearance = Appearance22
      UltraGridColumn18.Format = "#,##0.00"
      UltraGridColumn18.Header.VisiblePosition = 7
      Appearance23.TextHAlignAsString = "Right"
      UltraGridColumn19.CellAppearance = Appearance23
      UltraGridColumn19.Header.VisiblePosition = 8
      UltraGridColumn19.Width = 60
      Appearance24.TextHAlignAsString = "Right"
      UltraGridColumn20.CellAppearance = Appearance24
      UltraGridColumn20.Format = "#,##0.00"
      UltraGridColumn20.Header.Caption = "IZNOS"
      UltraGridColumn20.Header.VisiblePosition = 9
      UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn17, UltraGridColumn18, UltraGridColumn19, UltraGridColumn20})
      Appearance25.FontData.BoldAsString = "True"
      Appearance25.FontData.Name = "Verdana"
      Appearance25.FontData.SizeInPoints = 8.0!
      Appearance25.ForeColor = System.Drawing.Color.WhiteSmoke
      UltraGridBand2.Header.Appearance = Appearance25
      Appearance26.BackColor = System.Drawing.Color.MidnightBlue
      Appearance26.ForeColor = System.Drawing.Color.WhiteSmoke
      UltraGridBand2.Override.HeaderAppearance = Appearance26
      Appearance27.BackColor = System.Drawing.Color.Lavender
      UltraGridBand2.Override.RowAlternateAppearance = Appearance27
      Appearance28.BorderColor = System.Drawing.Color.DarkGray
      UltraGridBand2.Override.RowAppearance = Appearance28
      Appearance29.BackColor = System.Drawing.Color.CadetBlue
      Appearance29.ForeColor = System.Drawing.Color.WhiteSmoke
      UltraGridBand2.Override.SelectedRowAppearance = Appearance29
      Appearance30.TextHAlignAsString = "Right"
      SummarySettings3.Appearance = Appearance30
      SummarySettings3.DisplayFormat = "{0:#,##0.00}"
      SummarySettings3.GroupBySummaryValueAppearance = Appearance31
      SummarySettings3.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.InGroupByRows
      Appearance32.TextHAlignAsString = "Right"
      SummarySettings4.Appearance = Appearance32
      SummarySettings4.DisplayFormat = "{0:#,##0.00}"
      SummarySettings4.GroupBySummaryValueAppearance = Appearance33
      SummarySettings4.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.InGroupByRows
      UltraGridBand2.Summaries.AddRange(New Infragistics.Win.UltraWinGrid.SummarySettings() {SummarySettings3, SummarySettings4})
      UltraGridBand2.SummaryFooterCaption = "Ukupno"
      Me.ugrdNeto.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
      Me.ugrdNeto.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
      Appearance34.BackColor = System.Drawing.Color.LightSteelBlue
      Appearance34.ForeColor = System.Drawing.Color.MidnightBlue
      Appearance34.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
      Me.ugrdNeto.DisplayLayout.CaptionAppearance = Appearance34
      Appearance35.BackColor = System.Drawing.SystemColors.ActiveBorder
      Appearance35.BackColor2 = System.Drawing.SystemColors.ControlDark
      Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
      Appearance35.BorderColor = System.Drawing.SystemColors.Window
      Me.ugrdNeto.DisplayLayout.GroupByBox.Appearance = Appearance35
      Appearance36.ForeColor = System.Drawing.SystemColors.GrayText
      Me.ugrdNeto.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance36
      Me.ugrdNeto.DisplayLayout.MaxBandDepth = 1
      Me.ugrdNeto.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
      Me.ugrdNeto.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
      Me.ugrdNeto.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
      Me.ugrdNeto.Dock = System.Windows.Forms.DockStyle.Fill
      Me.ugrdNeto.Location = New System.Drawing.Point(0, 0)
      Me.ugrdNeto.Name = "ugrdNeto"
      Me.ugrdNeto.RowUpdateCancelAction = Infragistics.Win.UltraWinGrid.RowUpdateCancelAction.RetainDataAndActivation
      Me.ugrdNeto.Size = New System.Drawing.Size(1122, 136)
      Me.ugrdNeto.TabIndex = 0
      Me.ugrdNeto.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnUpdate
      Me.ugrdNeto.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
      '
      'dvNeto
      '
      Me.dvNeto.Table = Me.RadnikDataSet1.RADNIK1
      '
      'UltraTabPageControl3
      '
      Me.UltraTabPageControl3.Controls.Add(Me.ugrdObustave)
      Me.UltraTabPageControl3.Location = New System.Drawing.Point(2, 24)
      Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
      Me.UltraTabPageControl3.Size = New System.Drawing.Size(1122, 136)
      '
      'ugrdObustave
      '
      Me.ugrdObustave.DataSource = Me.dvObustave
      Appearance37.BackColor = System.Drawing.Color.WhiteSmoke
      Appearance37.ForeColor = System.Drawing.Color.MidnightBlue
      Appearance37.TextHAlignAsString = "Left"
      Me.ugrdObustave.DisplayLayout.Appearance = Appearance37
      UltraGridColumn21.Header.VisiblePosition = 0
      UltraGridColumn21.Hidden = True
      UltraGridColumn22.Header.VisiblePosition = 1
      UltraGridColumn22.Width = 61
      UltraGridColumn23.Header.VisiblePosition = 2
      UltraGridColumn23.Hidden = True
      UltraGridColumn24.Header.VisiblePosition = 3
      UltraGridColumn24.Width = 124
      UltraGridColumn25.Header.VisiblePosition = 12
      UltraGridColumn25.Hidden = True
      UltraGridColumn26.Header.VisiblePosition = 13
      UltraGridColumn26.Hidden = True
      UltraGridColumn27.Header.VisiblePosition = 14
      UltraGridColumn27.Hidden = True
      UltraGridColumn28.Header.VisiblePosition = 15
      UltraGridColumn28.Hidden = True
      UltraGridColumn29.Header.VisiblePosition = 16
      UltraGridColumn29.Hidden = True
      UltraGridColumn30.Header.VisiblePosition = 18
      UltraGridColumn30.Hidden = True
      UltraGridColumn31.Header.VisiblePosition = 19
      UltraGridColumn31.Hidden = True
      UltraGridColumn32.Header.VisiblePosition = 20
      UltraGridColumn32.Hidden = True
      UltraGridColumn33.Header.VisiblePosition = 21
      UltraGridColumn33.Hidden = True
      UltraGridColumn34.Header.VisiblePosition = 4
      UltraGridColumn34.Hidden = True
      UltraGridColumn34.Width = 73
      Appearance38.TextHAlignAsString = "Right"
      UltraGridColumn35.CellAppearance = Appearance38
      UltraGridColumn35.Header.VisiblePosition = 8
      UltraGridColumn36.Header.VisiblePosition = 9
      UltraGridColumn37.Header.VisiblePosition = 17
      UltraGridColumn37.Hidden = True
      UltraGridColumn38.Format = "#,##0.00"
      UltraGridColumn38.Header.VisiblePosition = 5
      UltraGridColumn38.Width = 46
      UltraGridColumn39.Format = "#,##0.00"
      UltraGridColumn39.Header.VisiblePosition = 6
      UltraGridColumn39.Width = 71
      UltraGridColumn40.Format = "#,##0.00"
      UltraGridColumn40.Header.VisiblePosition = 22
      UltraGridColumn40.Hidden = True
      UltraGridColumn41.Format = ""
      UltraGridColumn41.Header.VisiblePosition = 23
      UltraGridColumn41.Hidden = True
      UltraGridColumn42.Format = "#,##0.00"
      UltraGridColumn42.Header.VisiblePosition = 7
      UltraGridColumn42.Width = 104
      UltraGridColumn43.Format = "#,##0.00"
      UltraGridColumn43.Header.VisiblePosition = 24
      UltraGridColumn43.Hidden = True
      UltraGridColumn44.Format = "#,##0.00"
      UltraGridColumn44.Header.VisiblePosition = 25
      UltraGridColumn44.Hidden = True
      UltraGridColumn45.Header.Caption = "Model odobenja"
      UltraGridColumn45.Header.VisiblePosition = 26
      UltraGridColumn45.Hidden = True
      UltraGridColumn46.Header.Caption = "Poziv na br. odobrenja"
      UltraGridColumn46.Header.VisiblePosition = 27
      UltraGridColumn46.Hidden = True
      UltraGridColumn47.Header.Caption = "Šifra opisa plaćanja"
      UltraGridColumn47.Header.VisiblePosition = 28
      UltraGridColumn47.Hidden = True
      UltraGridColumn48.Header.Caption = "Opis plaćanja"
      UltraGridColumn48.Header.VisiblePosition = 29
      UltraGridColumn48.Hidden = True
      UltraGridColumn49.Header.Caption = "Model zaduženja"
      UltraGridColumn49.Header.VisiblePosition = 30
      UltraGridColumn49.Hidden = True
      UltraGridColumn50.Header.Caption = "Poziv na br. zaduženja"
      UltraGridColumn50.Header.VisiblePosition = 31
      UltraGridColumn50.Hidden = True
      UltraGridColumn51.Header.VisiblePosition = 11
      UltraGridColumn51.Hidden = True
      UltraGridColumn52.Header.VisiblePosition = 10
      UltraGridColumn52.Hidden = True
      UltraGridColumn53.Format = "#,##0.00"
      UltraGridColumn53.Header.Caption = "Isplaćeno iz kase"
      UltraGridColumn53.Header.VisiblePosition = 32
      UltraGridColumn54.Format = "#,##0.00"
      UltraGridColumn54.Header.Caption = "Saldo kase iz DOS-a"
      UltraGridColumn54.Header.VisiblePosition = 33
      UltraGridBand3.Columns.AddRange(New Object() {UltraGridColumn21, UltraGridColumn22, UltraGridColumn23, UltraGridColumn24, UltraGridColumn25, UltraGridColumn26, UltraGridColumn27, UltraGridColumn28, UltraGridColumn29, UltraGridColumn30, UltraGridColumn31, UltraGridColumn32, UltraGridColumn33, UltraGridColumn34, UltraGridColumn35, UltraGridColumn36, UltraGridColumn37, UltraGridColumn38, UltraGridColumn39, UltraGridColumn40, UltraGridColumn41, UltraGridColumn42, UltraGridColumn43, UltraGridColumn44, UltraGridColumn45, UltraGridColumn46, UltraGridColumn47, UltraGridColumn48, UltraGridColumn49, UltraGridColumn50, UltraGridColumn51, UltraGridColumn52, UltraGridColumn53, UltraGridColumn54})
      Appearance39.FontData.BoldAsString = "True"
      Appearance39.FontData.Name = "Verdana"
      Appearance39.FontData.SizeInPoints = 8.0!
      Appearance39.ForeColor = System.Drawing.Color.WhiteSmoke
      UltraGridBand3.Header.Appearance = Appearance39
      Appearance40.BackColor = System.Drawing.Color.MidnightBlue
      Appearance40.ForeColor = System.Drawing.Color.WhiteSmoke
      UltraGridBand3.Override.HeaderAppearance = Appearance40
      Appearance41.BackColor = System.Drawing.Color.Lavender
      UltraGridBand3.Override.RowAlternateAppearance = Appearance41
      Appearance42.BorderColor = System.Drawing.Color.DarkGray
      UltraGridBand3.Override.RowAppearance = Appearance42
      Appearance43.BackColor = System.Drawing.Color.CadetBlue
      Appearance43.ForeColor = System.Drawing.Color.WhiteSmoke
      UltraGridBand3.Override.SelectedRowAppearance = Appearance43
      UltraGridBand3.SummaryFooterCaption = "Ukupno"
      Me.ugrdObustave.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
      Me.ugrdObustave.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
      Appearance44.BackColor = System.Drawing.Color.LightSteelBlue
      Appearance44.ForeColor = System.Drawing.Color.MidnightBlue
      Appearance44.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
      Me.ugrdObustave.DisplayLayout.CaptionAppearance = Appearance44
      Appearance45.BackColor = System.Drawing.SystemColors.ActiveBorder
      Appearance45.BackColor2 = System.Drawing.SystemColors.ControlDark
      Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
      Appearance45.BorderColor = System.Drawing.SystemColors.Window
      Me.ugrdObustave.DisplayLayout.GroupByBox.Appearance = Appearance45
      Appearance46.ForeColor = System.Drawing.SystemColors.GrayText
      Me.ugrdObustave.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance46
      Me.ugrdObustave.DisplayLayout.MaxBandDepth = 1
      Me.ugrdObustave.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
      Me.ugrdObustave.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
      Me.ugrdObustave.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
      Me.ugrdObustave.Dock = System.Windows.Forms.DockStyle.Fill
      Me.ugrdObustave.Location = New System.Drawing.Point(0, 0)
      Me.ugrdObustave.Name = "ugrdObustave"
      Me.ugrdObustave.RowUpdateCancelAction = Infragistics.Win.UltraWinGrid.RowUpdateCancelAction.RetainDataAndActivation
      Me.ugrdObustave.Size = New System.Drawing.Size(1122, 136)
      Me.ugrdObustave.TabIndex = 2
      Me.ugrdObustave.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnUpdate
      Me.ugrdObustave.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
      '
      'dvObustave
      '
      Me.dvObustave.Table = Me.RadnikDataSet1.RADNIK2
      '
      'UltraTabPageControl4
      '
      Me.UltraTabPageControl4.Controls.Add(Me.ugrdOlaksice)
      Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
      Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
      Me.UltraTabPageControl4.Size = New System.Drawing.Size(1122, 136)
      '
      'ugrdOlaksice
      '
      Me.ugrdOlaksice.DataSource = Me.dvOlaksice
      Appearance47.BackColor = System.Drawing.Color.WhiteSmoke
      Appearance47.ForeColor = System.Drawing.Color.MidnightBlue
      Appearance47.TextHAlignAsString = "Left"
      Me.ugrdOlaksice.DisplayLayout.Appearance = Appearance47
      UltraGridColumn55.Header.VisiblePosition = 0
      UltraGridColumn55.Hidden = True
      Appearance48.TextHAlignAsString = "Right"
      UltraGridColumn56.CellAppearance = Appearance48
      UltraGridColumn56.Header.VisiblePosition = 1
      UltraGridColumn56.Width = 70
      UltraGridColumn57.Header.VisiblePosition = 2
      UltraGridColumn57.Hidden = True
      UltraGridColumn58.Header.VisiblePosition = 3
      UltraGridColumn58.Hidden = True
      UltraGridColumn59.Header.VisiblePosition = 4
      UltraGridColumn59.Hidden = True
      UltraGridColumn60.Header.VisiblePosition = 5
      UltraGridColumn60.Width = 250
      Appearance49.TextHAlignAsString = "Right"
      UltraGridColumn61.CellAppearance = Appearance49
      UltraGridColumn61.Format = "#,##0.00"
      UltraGridColumn61.Header.Caption = "IZNOS"
      UltraGridColumn61.Header.VisiblePosition = 6
      UltraGridColumn62.Header.VisiblePosition = 7
      UltraGridBand4.Columns.AddRange(New Object() {UltraGridColumn55, UltraGridColumn56, UltraGridColumn57, UltraGridColumn58, UltraGridColumn59, UltraGridColumn60, UltraGridColumn61, UltraGridColumn62})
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
      Appearance55.TextHAlignAsString = "Right"
      SummarySettings5.Appearance = Appearance55
      SummarySettings5.DisplayFormat = "{0:#,##0.00}"
      SummarySettings5.GroupBySummaryValueAppearance = Appearance56
      SummarySettings5.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.InGroupByRows
      UltraGridBand4.Summaries.AddRange(New Infragistics.Win.UltraWinGrid.SummarySettings() {SummarySettings5})
      UltraGridBand4.SummaryFooterCaption = "Ukupno"
      Me.ugrdOlaksice.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
      Me.ugrdOlaksice.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
      Appearance57.BackColor = System.Drawing.Color.LightSteelBlue
      Appearance57.ForeColor = System.Drawing.Color.MidnightBlue
      Appearance57.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
      Me.ugrdOlaksice.DisplayLayout.CaptionAppearance = Appearance57
      Appearance58.BackColor = System.Drawing.SystemColors.ActiveBorder
      Appearance58.BackColor2 = System.Drawing.SystemColors.ControlDark
      Appearance58.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
      Appearance58.BorderColor = System.Drawing.SystemColors.Window
      Me.ugrdOlaksice.DisplayLayout.GroupByBox.Appearance = Appearance58
      Appearance59.ForeColor = System.Drawing.SystemColors.GrayText
      Me.ugrdOlaksice.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance59
      Me.ugrdOlaksice.DisplayLayout.MaxBandDepth = 1
      Me.ugrdOlaksice.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
      Me.ugrdOlaksice.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
      Me.ugrdOlaksice.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
      Me.ugrdOlaksice.Dock = System.Windows.Forms.DockStyle.Fill
      Me.ugrdOlaksice.Location = New System.Drawing.Point(0, 0)
      Me.ugrdOlaksice.Name = "ugrdOlaksice"
      Me.ugrdOlaksice.RowUpdateCancelAction = Infragistics.Win.UltraWinGrid.RowUpdateCancelAction.RetainDataAndActivation
      Me.ugrdOlaksice.Size = New System.Drawing.Size(1122, 136)
      Me.ugrdOlaksice.TabIndex = 1
      Me.ugrdOlaksice.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnUpdate
      Me.ugrdOlaksice.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
      '
      'dvOlaksice
      '
      Me.dvOlaksice.Table = Me.RadnikDataSet1.RADNIK4
      '
      'UltraTabPageControl5
      '
      Me.UltraTabPageControl5.Controls.Add(Me.ugrdOsobniOdbitak)
      Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
      Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
      Me.UltraTabPageControl5.Size = New System.Drawing.Size(1122, 136)
      '
      'ugrdOsobniOdbitak
      '
      Me.ugrdOsobniOdbitak.DataSource = Me.dvOsobniOdbitak
      Appearance60.BackColor = System.Drawing.Color.WhiteSmoke
      Appearance60.ForeColor = System.Drawing.Color.MidnightBlue
      Appearance60.TextHAlignAsString = "Left"
      Me.ugrdOsobniOdbitak.DisplayLayout.Appearance = Appearance60
      UltraGridColumn63.Header.VisiblePosition = 0
      UltraGridColumn63.Hidden = True
      Appearance61.TextHAlignAsString = "Right"
      UltraGridColumn64.CellAppearance = Appearance61
      UltraGridColumn64.Header.Caption = "Šifra o. o."
      UltraGridColumn64.Header.VisiblePosition = 1
      UltraGridColumn64.Width = 70
      UltraGridColumn65.Header.VisiblePosition = 2
      UltraGridColumn65.Width = 250
      Appearance62.TextHAlignAsString = "Right"
      UltraGridColumn66.CellAppearance = Appearance62
      UltraGridColumn66.Format = "0.00"
      UltraGridColumn66.Header.VisiblePosition = 3
      UltraGridColumn66.Width = 130
      UltraGridBand5.Columns.AddRange(New Object() {UltraGridColumn63, UltraGridColumn64, UltraGridColumn65, UltraGridColumn66})
      Appearance63.FontData.BoldAsString = "True"
      Appearance63.FontData.Name = "Verdana"
      Appearance63.FontData.SizeInPoints = 8.0!
      Appearance63.ForeColor = System.Drawing.Color.WhiteSmoke
      UltraGridBand5.Header.Appearance = Appearance63
      Appearance64.BackColor = System.Drawing.Color.MidnightBlue
      Appearance64.ForeColor = System.Drawing.Color.WhiteSmoke
      UltraGridBand5.Override.HeaderAppearance = Appearance64
      Appearance65.BackColor = System.Drawing.Color.Lavender
      UltraGridBand5.Override.RowAlternateAppearance = Appearance65
      Appearance66.BorderColor = System.Drawing.Color.DarkGray
      UltraGridBand5.Override.RowAppearance = Appearance66
      Appearance67.BackColor = System.Drawing.Color.CadetBlue
      Appearance67.ForeColor = System.Drawing.Color.WhiteSmoke
      UltraGridBand5.Override.SelectedRowAppearance = Appearance67
      Appearance68.TextHAlignAsString = "Right"
      SummarySettings6.Appearance = Appearance68
      SummarySettings6.DisplayFormat = "{0:#,##0.00}"
      SummarySettings6.GroupBySummaryValueAppearance = Appearance69
      SummarySettings6.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.InGroupByRows
      UltraGridBand5.Summaries.AddRange(New Infragistics.Win.UltraWinGrid.SummarySettings() {SummarySettings6})
      UltraGridBand5.SummaryFooterCaption = "Ukupno"
      Me.ugrdOsobniOdbitak.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
      Me.ugrdOsobniOdbitak.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
      Appearance70.BackColor = System.Drawing.Color.LightSteelBlue
      Appearance70.ForeColor = System.Drawing.Color.MidnightBlue
      Appearance70.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
      Me.ugrdOsobniOdbitak.DisplayLayout.CaptionAppearance = Appearance70
      Appearance71.BackColor = System.Drawing.SystemColors.ActiveBorder
      Appearance71.BackColor2 = System.Drawing.SystemColors.ControlDark
      Appearance71.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
      Appearance71.BorderColor = System.Drawing.SystemColors.Window
      Me.ugrdOsobniOdbitak.DisplayLayout.GroupByBox.Appearance = Appearance71
      Appearance72.ForeColor = System.Drawing.SystemColors.GrayText
      Me.ugrdOsobniOdbitak.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance72
      Me.ugrdOsobniOdbitak.DisplayLayout.MaxBandDepth = 1
      Me.ugrdOsobniOdbitak.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
      Me.ugrdOsobniOdbitak.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
      Me.ugrdOsobniOdbitak.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
      Me.ugrdOsobniOdbitak.Dock = System.Windows.Forms.DockStyle.Fill
      Me.ugrdOsobniOdbitak.Location = New System.Drawing.Point(0, 0)
      Me.ugrdOsobniOdbitak.Name = "ugrdOsobniOdbitak"
      Me.ugrdOsobniOdbitak.RowUpdateCancelAction = Infragistics.Win.UltraWinGrid.RowUpdateCancelAction.RetainDataAndActivation
      Me.ugrdOsobniOdbitak.Size = New System.Drawing.Size(1122, 136)
      Me.ugrdOsobniOdbitak.TabIndex = 2
      Me.ugrdOsobniOdbitak.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnUpdate
      Me.ugrdOsobniOdbitak.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
      '
      'dvOsobniOdbitak
      '
      Me.dvOsobniOdbitak.Table = Me.RadnikDataSet1.RADNIK3
      '
      'userControlDataGridRADNIK
      '
      Me.userControlDataGridRADNIK.Dock = System.Windows.Forms.DockStyle.Fill
      Me.userControlDataGridRADNIK.DockPadding.All = 5
      Me.userControlDataGridRADNIK.FillAtStartup = False
      Me.userControlDataGridRADNIK.FillByIDBANKEIDBANKE = 0
      Me.userControlDataGridRADNIK.FillByIDBENEFICIRANIIDBENEFICIRANI = Nothing
      Me.userControlDataGridRADNIK.FillByIDBRACNOSTANJEIDBRACNOSTANJE = 0
      Me.userControlDataGridRADNIK.FillByIDORGDIOIDORGDIO = 0
      Me.userControlDataGridRADNIK.FillByIDRADNOMJESTOIDRADNOMJESTO = 0
      Me.userControlDataGridRADNIK.FillByIDSTRUCNASPREMAIDSTRUCNASPREMA = 0
      Me.userControlDataGridRADNIK.FillByIDSTRUKAIDSTRUKA = 0
      Me.userControlDataGridRADNIK.FillByIDTITULAIDTITULA = 0
      Me.userControlDataGridRADNIK.FillByOPCINARADAIDOPCINEOPCINARADAIDOPCINE = Nothing
      Me.userControlDataGridRADNIK.FillByOPCINASTANOVANJAIDOPCINEOPCINASTANOVANJAIDOPCINE = Nothing
      Me.userControlDataGridRADNIK.FillByPage = False
      Me.userControlDataGridRADNIK.FillByPOTREBNASTRUCNASPREMAIDSTRUCNASPREMAPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA = 0
      Me.userControlDataGridRADNIK.FillByRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSARADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA = 0
      Me.userControlDataGridRADNIK.Location = New System.Drawing.Point(0, 0)
      Me.userControlDataGridRADNIK.Name = "userControlDataGridRADNIK"
      Me.userControlDataGridRADNIK.Size = New System.Drawing.Size(1187, 638)
      Me.userControlDataGridRADNIK.TabIndex = 6
      '
      'imageListExplorerbar
      '
      Me.imageListExplorerbar.ImageSize = New System.Drawing.Size(16, 16)
      Me.imageListExplorerbar.ImageStream = CType(resources.GetObject("imageListExplorerbar.ImageStream"), System.Windows.Forms.ImageListStreamer)
      Me.imageListExplorerbar.TransparentColor = System.Drawing.Color.Transparent
      '
      'ultraDockManager1
      '
      Me.ultraDockManager1.HostControl = Me
      Me.ultraDockManager1.ShowCloseButton = False
      '
      '_ItemWorkWithUnpinnedTabAreaLeft
      '
      Me._ItemWorkWithUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
      Me._ItemWorkWithUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Tahoma", 8.25!)
      Me._ItemWorkWithUnpinnedTabAreaLeft.Location = New System.Drawing.Point(5, 5)
      Me._ItemWorkWithUnpinnedTabAreaLeft.Name = "_ItemWorkWithUnpinnedTabAreaLeft"
      Me._ItemWorkWithUnpinnedTabAreaLeft.Owner = Me.ultraDockManager1
      Me._ItemWorkWithUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 824)
      Me._ItemWorkWithUnpinnedTabAreaLeft.TabIndex = 7
      '
      '_ItemWorkWithUnpinnedTabAreaRight
      '
      Me._ItemWorkWithUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
      Me._ItemWorkWithUnpinnedTabAreaRight.Font = New System.Drawing.Font("Tahoma", 8.25!)
      Me._ItemWorkWithUnpinnedTabAreaRight.Location = New System.Drawing.Point(1391, 5)
      Me._ItemWorkWithUnpinnedTabAreaRight.Name = "_ItemWorkWithUnpinnedTabAreaRight"
      Me._ItemWorkWithUnpinnedTabAreaRight.Owner = Me.ultraDockManager1
      Me._ItemWorkWithUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 824)
      Me._ItemWorkWithUnpinnedTabAreaRight.TabIndex = 8
      '
      '_ItemWorkWithUnpinnedTabAreaTop
      '
      Me._ItemWorkWithUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
      Me._ItemWorkWithUnpinnedTabAreaTop.Font = New System.Drawing.Font("Tahoma", 8.25!)
      Me._ItemWorkWithUnpinnedTabAreaTop.Location = New System.Drawing.Point(5, 5)
      Me._ItemWorkWithUnpinnedTabAreaTop.Name = "_ItemWorkWithUnpinnedTabAreaTop"
      Me._ItemWorkWithUnpinnedTabAreaTop.Owner = Me.ultraDockManager1
      Me._ItemWorkWithUnpinnedTabAreaTop.Size = New System.Drawing.Size(1386, 0)
      Me._ItemWorkWithUnpinnedTabAreaTop.TabIndex = 9
      '
      '_ItemWorkWithUnpinnedTabAreaBottom
      '
      Me._ItemWorkWithUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
      Me._ItemWorkWithUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Tahoma", 8.25!)
      Me._ItemWorkWithUnpinnedTabAreaBottom.Location = New System.Drawing.Point(5, 829)
      Me._ItemWorkWithUnpinnedTabAreaBottom.Name = "_ItemWorkWithUnpinnedTabAreaBottom"
      Me._ItemWorkWithUnpinnedTabAreaBottom.Owner = Me.ultraDockManager1
      Me._ItemWorkWithUnpinnedTabAreaBottom.Size = New System.Drawing.Size(1386, 0)
      Me._ItemWorkWithUnpinnedTabAreaBottom.TabIndex = 10
      '
      '_ItemWorkWithAutoHideControl
      '
      Me._ItemWorkWithAutoHideControl.Font = New System.Drawing.Font("Tahoma", 8.25!)
      Me._ItemWorkWithAutoHideControl.Location = New System.Drawing.Point(0, 0)
      Me._ItemWorkWithAutoHideControl.Name = "_ItemWorkWithAutoHideControl"
      Me._ItemWorkWithAutoHideControl.Owner = Me.ultraDockManager1
      Me._ItemWorkWithAutoHideControl.TabIndex = 11
      '
      'Form_Fill_Panel
      '
      Me.Form_Fill_Panel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                  Or System.Windows.Forms.AnchorStyles.Left) _
                  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.Form_Fill_Panel.Controls.Add(Me.userControlDataGridRADNIK)
      Me.Form_Fill_Panel.Location = New System.Drawing.Point(5, 5)
      Me.Form_Fill_Panel.Name = "Form_Fill_Panel"
      Me.Form_Fill_Panel.Size = New System.Drawing.Size(1187, 638)
      Me.Form_Fill_Panel.TabIndex = 0
      '
      'UltraTabControl1
      '
      Me.UltraTabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
      Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
      Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
      Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
      Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl4)
      Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl5)
      Me.UltraTabControl1.Location = New System.Drawing.Point(6, 667)
      Me.UltraTabControl1.Name = "UltraTabControl1"
      Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
      Me.UltraTabControl1.Size = New System.Drawing.Size(1126, 162)
      Me.UltraTabControl1.TabIndex = 2
      UltraTab1.Key = "bruto"
      UltraTab1.TabPage = Me.UltraTabPageControl2
      UltraTab1.Text = "&1 - Bruto elementi"
      UltraTab2.Key = "neto"
      UltraTab2.TabPage = Me.UltraTabPageControl1
      UltraTab2.Text = "&2 - Neto elementi"
      UltraTab3.Key = "obustave"
      UltraTab3.TabPage = Me.UltraTabPageControl3
      UltraTab3.Text = "&3 - Obustave"
      UltraTab4.Key = "olaksice"
      UltraTab4.TabPage = Me.UltraTabPageControl4
      UltraTab4.Text = "&4 - Olakšice"
      UltraTab5.Key = "osobniodbitak"
      UltraTab5.TabPage = Me.UltraTabPageControl5
      UltraTab5.Text = "&5 - Osobni odbitak"
      Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5})
      Me.UltraTabControl1.TabSize = New System.Drawing.Size(0, 23)
      Me.UltraTabControl1.TabsPerRow = 5
      Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
      Me.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
      '
      'UltraTabSharedControlsPage1
      '
      Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
      Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
      Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(1122, 136)
      '
      'UltraExplorerBar1
      '
      Me.UltraExplorerBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      UltraExplorerBarItem1.Key = "SEL"
      Appearance73.Image = 4
      UltraExplorerBarItem1.Settings.AppearancesSmall.Appearance = Appearance73
      UltraExplorerBarItem1.Text = "Enter - Odaberi"
      UltraExplorerBarItem2.Key = "INS"
      Appearance74.Image = 0
      UltraExplorerBarItem2.Settings.AppearancesSmall.Appearance = Appearance74
      UltraExplorerBarItem2.Text = "Insert - Unesi novi"
      UltraExplorerBarItem3.Key = "ICO"
      Appearance75.Image = 12
      UltraExplorerBarItem3.Settings.AppearancesSmall.Appearance = Appearance75
      UltraExplorerBarItem3.Text = "Kopiraj"
      UltraExplorerBarItem4.Key = "UPD"
      Appearance76.Image = 1
      UltraExplorerBarItem4.Settings.AppearancesSmall.Appearance = Appearance76
      UltraExplorerBarItem4.Text = "Enter - Izmjeni"
      UltraExplorerBarItem5.Key = "DEL"
      Appearance77.Image = 2
      UltraExplorerBarItem5.Settings.AppearancesSmall.Appearance = Appearance77
      UltraExplorerBarItem5.Text = "Delete - Briši"
      UltraExplorerBarItem6.Key = "PRN"
      Appearance78.Image = 5
      UltraExplorerBarItem6.Settings.AppearancesSmall.Appearance = Appearance78
      UltraExplorerBarItem6.Text = "F4 - Ispiši"
      UltraExplorerBarGroup1.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem1, UltraExplorerBarItem2, UltraExplorerBarItem3, UltraExplorerBarItem4, UltraExplorerBarItem5, UltraExplorerBarItem6})
      UltraExplorerBarGroup1.Text = "Radnici"
      UltraExplorerBarItem7.Key = "SAX"
      Appearance79.Image = 8
      UltraExplorerBarItem7.Settings.AppearancesSmall.Appearance = Appearance79
      UltraExplorerBarItem7.Text = "F12 - Spremi u Excel"
      UltraExplorerBarGroup2.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem7})
      UltraExplorerBarGroup2.Text = "Spremanje"
      UltraExplorerBarItem8.Key = "KOB"
      Appearance80.Image = 5
      UltraExplorerBarItem8.Settings.AppearancesSmall.Appearance = Appearance80
      UltraExplorerBarItem8.Text = "F8 - Kartica obustava"
      UltraExplorerBarItem9.Key = "PPR"
      UltraExplorerBarItem9.Text = "F11 - Prosjek plaće"
      UltraExplorerBarItem9.ToolTipText = "Prosjek plaće za odabranog djelatnika"
      UltraExplorerBarGroup3.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem8, UltraExplorerBarItem9})
      UltraExplorerBarGroup3.Text = "Dodatni izvještaji"
      UltraExplorerBarItem10.Key = "NUB"
      Appearance81.Image = 11
      UltraExplorerBarItem10.Settings.AppearancesSmall.Appearance = Appearance81
      UltraExplorerBarItem10.Text = "F9 - Neto u bruto"
      UltraExplorerBarGroup4.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem10})
      UltraExplorerBarGroup4.Text = "Pomoćni izračuni"
      Me.UltraExplorerBar1.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1, UltraExplorerBarGroup2, UltraExplorerBarGroup3, UltraExplorerBarGroup4})
      Me.UltraExplorerBar1.ImageListLarge = Me.imageListExplorerbar
      Me.UltraExplorerBar1.ImageListSmall = Me.imageListExplorerbar
      Me.UltraExplorerBar1.Location = New System.Drawing.Point(1194, 0)
      Me.UltraExplorerBar1.Name = "UltraExplorerBar1"
      Me.UltraExplorerBar1.Size = New System.Drawing.Size(202, 641)
      Me.UltraExplorerBar1.TabIndex = 1
      '
      'UltraExplorerBar2
      '
      Me.UltraExplorerBar2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.UltraExplorerBar2.Font = New System.Drawing.Font("Tahoma", 8.25!)
      UltraExplorerBarItem11.Key = "INS"
      Appearance82.Image = 0
      UltraExplorerBarItem11.Settings.AppearancesSmall.Appearance = Appearance82
      UltraExplorerBarItem11.Text = "Shift-Insert - Unesi novi"
      UltraExplorerBarItem12.Key = "UPD"
      Appearance83.Image = 1
      UltraExplorerBarItem12.Settings.AppearancesSmall.Appearance = Appearance83
      UltraExplorerBarItem12.Text = "Shift-Enter - Izmjeni"
      UltraExplorerBarItem13.Key = "DEL"
      Appearance84.Image = 2
      UltraExplorerBarItem13.Settings.AppearancesSmall.Appearance = Appearance84
      UltraExplorerBarItem13.Text = "Shift-Delete - Briši"
      UltraExplorerBarGroup5.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem11, UltraExplorerBarItem12, UltraExplorerBarItem13})
      UltraExplorerBarGroup5.Text = "Zadaci"
      Me.UltraExplorerBar2.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup5})
      Me.UltraExplorerBar2.ImageListLarge = Me.imageListExplorerbar
      Me.UltraExplorerBar2.ImageListSmall = Me.imageListExplorerbar
      Me.UltraExplorerBar2.Location = New System.Drawing.Point(1194, 643)
      Me.UltraExplorerBar2.Name = "UltraExplorerBar2"
      Me.UltraExplorerBar2.Size = New System.Drawing.Size(202, 192)
      Me.UltraExplorerBar2.TabIndex = 3
      '
      'cfrmRADNIKWorkWith
      '
      Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
      Me.BackColor = System.Drawing.SystemColors.ControlLight
      Me.ClientSize = New System.Drawing.Size(1396, 834)
      Me.Controls.Add(Me.UltraExplorerBar2)
      Me.Controls.Add(Me.UltraExplorerBar1)
      Me.Controls.Add(Me.UltraTabControl1)
      Me.Controls.Add(Me.Form_Fill_Panel)
      Me.Controls.Add(Me._ItemWorkWithAutoHideControl)
      Me.Controls.Add(Me._ItemWorkWithUnpinnedTabAreaTop)
      Me.Controls.Add(Me._ItemWorkWithUnpinnedTabAreaBottom)
      Me.Controls.Add(Me._ItemWorkWithUnpinnedTabAreaLeft)
      Me.Controls.Add(Me._ItemWorkWithUnpinnedTabAreaRight)
      Me.DockPadding.All = 5
      Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
      Me.KeyPreview = True
      Me.Name = "cfrmRADNIKWorkWith"
      Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
      Me.Text = "  Radnici"
      Me.UltraTabPageControl2.ResumeLayout(False)
      CType(Me.ugrdBruto, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.dvBruto, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.RadnikDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
      Me.UltraTabPageControl1.ResumeLayout(False)
      CType(Me.ugrdNeto, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.dvNeto, System.ComponentModel.ISupportInitialize).EndInit()
      Me.UltraTabPageControl3.ResumeLayout(False)
      CType(Me.ugrdObustave, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.dvObustave, System.ComponentModel.ISupportInitialize).EndInit()
      Me.UltraTabPageControl4.ResumeLayout(False)
      CType(Me.ugrdOlaksice, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.dvOlaksice, System.ComponentModel.ISupportInitialize).EndInit()
      Me.UltraTabPageControl5.ResumeLayout(False)
      CType(Me.ugrdOsobniOdbitak, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.dvOsobniOdbitak, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.ultraDockManager1, System.ComponentModel.ISupportInitialize).EndInit()
      Me.Form_Fill_Panel.ResumeLayout(False)
      CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
      Me.UltraTabControl1.ResumeLayout(False)
      CType(Me.UltraExplorerBar1, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.UltraExplorerBar2, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)

    End Sub

  End Class
