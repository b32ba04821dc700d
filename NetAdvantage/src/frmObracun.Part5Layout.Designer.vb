Imports System
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinExplorerBar
Imports VB = Microsoft.VisualBasic
Imports ValleVan.Win.Helper
Imports ValleVan.Data
Imports ValleVan.Data.SqlClient
Imports Microsoft.ApplicationBlocks.Data

Partial Public Class frmObracun
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        Dim resources As System.Resources.ResourceManager = _
        New System.Resources.ResourceManager(GetType(frmObracun))
        Dim UltraExplorerBarGroup13 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarGroup14 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem42 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem43 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem44 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem45 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarGroup16 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem46 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem47 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem48 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup17 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem49 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem50 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem51 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup18 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem52 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup19 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem53 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup20 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem54 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem55 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem56 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem57 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem58 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem59 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarGroup21 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem60 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem61 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup22 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem62 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem63 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem64 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup23 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem65 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem66 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarGroup24 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem67 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem68 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("OBRACUN1", -1)
        Dim UltraGridColumn56 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDOBRACUN")
        Dim UltraGridColumn57 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRADNIK")
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn58 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PREZIME")
        Dim UltraGridColumn59 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IME")
        Dim UltraGridColumn60 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JMBG")
        Dim UltraGridColumn61 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OIB")
        Dim UltraGridColumn62 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PocetakPerioda")
        Dim UltraGridColumn63 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZavrsetakPerioda")
        Dim UltraGridColumn64 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZasticeniIznos")
        Dim UltraGridColumn65 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ADRESA")
        Dim UltraGridColumn66 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DATUMRODJENJA")
        Dim UltraGridColumn67 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SPOL")
        Dim UltraGridColumn68 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPCINARADAIDOPCINE")
        Dim UltraGridColumn69 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPCINARADANAZIVOPCINE")
        Dim UltraGridColumn70 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPCINARADAPRIREZ")
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn71 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPCINASTANOVANJAIDOPCINE")
        Dim UltraGridColumn72 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPCINASTANOVANJANAZIVOPCINE")
        Dim UltraGridColumn73 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPCINASTANOVANJAPRIREZ", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Descending, False)
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn74 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SIFRAOPCINESTANOVANJA")
        Dim UltraGridColumn75 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDBENEFICIRANI")
        Dim UltraGridColumn76 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVBENEFICIRANI")
        Dim UltraGridColumn77 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BROJPRIZNATIHMJESECI")
        Dim UltraGridColumn78 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDBANKE")
        Dim UltraGridColumn79 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVBANKE1")
        Dim UltraGridColumn80 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVBANKE1Zasticeni")
        Dim UltraGridColumn81 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVBANKE2")
        Dim UltraGridColumn82 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVBANKE3")
        Dim UltraGridColumn83 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VBDIBANKE")
        Dim UltraGridColumn84 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZRNBANKE")
        Dim UltraGridColumn85 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TEKUCI")
        Dim UltraGridColumn86 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TEKUCIZasticeni")
        Dim UltraGridColumn87 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SIFRAOPISAPLACANJANETO")
        Dim UltraGridColumn88 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPISPLACANJANETO")
        Dim UltraGridColumn89 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BROJMIROVINSKOG")
        Dim UltraGridColumn90 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BROJZDRAVSTVENOG")
        Dim UltraGridColumn91 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MBO")
        Dim UltraGridColumn92 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POSTOTAKOSLOBODJENJAODPOREZA")
        Dim UltraGridColumn93 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KOEFICIJENT")
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn94 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRACUNSKIKOEFICIJENT")
        Dim UltraGridColumn95 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRADNOMJESTO")
        Dim UltraGridColumn96 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVRADNOMJESTO")
        Dim UltraGridColumn97 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDSTRUCNASPREMA")
        Dim UltraGridColumn98 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVSTRUCNASPREMA")
        Dim UltraGridColumn99 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POTREBNASTRUCNASPREMAIDSTRUCNASPREMA")
        Dim UltraGridColumn100 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA")
        Dim UltraGridColumn101 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDSTRUKA")
        Dim UltraGridColumn102 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVSTRUKA")
        Dim UltraGridColumn103 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA")
        Dim UltraGridColumn104 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA")
        Dim UltraGridColumn105 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AKTIVAN")
        Dim UltraGridColumn106 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ISKORISTENOOO")
        Dim UltraGridColumn107 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRACUNATIPRIREZ")
        Dim UltraGridColumn108 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("faktoo")
        Dim UltraGridColumn109 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI")
        Dim UltraGridColumn110 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TJEDNIFONDSATI")
        Dim UltraGridColumn111 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TJEDNIFONDSATISTAZ")
        Dim UltraGridColumn112 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("GODINESTAZA")
        Dim UltraGridColumn113 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MJESECISTAZA")
        Dim UltraGridColumn114 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DANISTAZA")
        Dim UltraGridColumn115 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DATUMPRESTANKARADNOGODNOSA")
        Dim UltraGridColumn116 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDTITULA")
        Dim UltraGridColumn117 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVTITULA")
        Dim UltraGridColumn118 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZBIRNINETO")
        Dim UltraGridColumn119 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("UZIMAUOBZIROSNOVICEDOPRINOSA")
        Dim UltraGridColumn120 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDORGDIO")
        Dim UltraGridColumn121 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ORGANIZACIJSKIDIO")
        Dim UltraGridColumn122 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IPIDENTIFIKATOR")
        Dim UltraGridColumn123 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POSTOTAKNASTAZ")
        Dim UltraGridColumn124 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRACUN1_OBRACUN8")
        Dim UltraGridColumn125 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRACUN1_OBRACUN7")
        Dim UltraGridColumn126 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRACUN1_OBRACUN6")
        Dim UltraGridColumn127 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRACUN1_OBRACUN5")
        Dim UltraGridColumn128 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRACUN1_OBRACUN4")
        Dim UltraGridColumn129 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRACUN1_OBRACUN3")
        Dim UltraGridColumn130 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRACUN1_OBRACUN2")
        Dim UltraGridColumn131 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OZNACEN", 0)
        Dim UltraGridColumn132 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AUTOMATSKI", 1)
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab(True)
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        '
        'ucboBrutoElementi
        '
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
        UltraExplorerBarGroup13.Container = Me.UltraExplorerBarContainerControl1
        UltraExplorerBarGroup13.Key = "pregledobracuna"
        UltraExplorerBarGroup13.Settings.ContainerHeight = 294
        UltraExplorerBarGroup13.Settings.ShowExpansionIndicator = Infragistics.Win.DefaultableBoolean.[True]
        UltraExplorerBarGroup13.Settings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.ControlContainer
        UltraExplorerBarGroup13.Text = "Pregled obračuna trenutnog radnika"
        UltraExplorerBarItem42.Key = "godisnjiobracunporeza"
        UltraExplorerBarItem42.Settings.UseDefaultImage = Infragistics.Win.DefaultableBoolean.[False]
        UltraExplorerBarItem42.Text = "Započni obračun poreza"
        UltraExplorerBarItem43.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Separator
        UltraExplorerBarItem44.Key = "dnr"
        UltraExplorerBarItem44.Settings.UseDefaultImage = Infragistics.Win.DefaultableBoolean.[False]
        UltraExplorerBarItem44.Text = "Ispiši godišnji obračun poreza"
        UltraExplorerBarItem45.Key = "specpreplateporeza"
        UltraExplorerBarItem45.Settings.UseDefaultImage = Infragistics.Win.DefaultableBoolean.[False]
        UltraExplorerBarItem45.Text = "Ispiši specifikaciju preplate poreza"
        UltraExplorerBarGroup14.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem42, UltraExplorerBarItem43, UltraExplorerBarItem44, UltraExplorerBarItem45})
        UltraExplorerBarGroup14.Key = "obracunporeza"
        UltraExplorerBarGroup14.Text = "Godišnji obračun poreza"
        UltraExplorerBarItem46.Key = "unesibruto"
        Appearance1.Image = CType(0, Object)
        UltraExplorerBarItem46.Settings.AppearancesSmall.Appearance = Appearance1
        UltraExplorerBarItem46.Text = "Unesi novi bruto element"
        UltraExplorerBarItem47.Key = "izmjenibruto"
        Appearance42.Image = CType(1, Object)
        UltraExplorerBarItem47.Settings.AppearancesSmall.Appearance = Appearance42
        UltraExplorerBarItem47.Text = "Izmjeni označeni bruto element"
        UltraExplorerBarItem48.Key = "brisibruto"
        Appearance49.Image = CType(2, Object)
        UltraExplorerBarItem48.Settings.AppearancesSmall.Appearance = Appearance49
        UltraExplorerBarItem48.Text = "Briši zadani bruto element"
        UltraExplorerBarGroup16.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem46, UltraExplorerBarItem47, UltraExplorerBarItem48})
        UltraExplorerBarGroup16.Key = "brutoelementi"
        UltraExplorerBarGroup16.Text = "Bruto elementi"
        UltraExplorerBarGroup17.Expanded = False
        UltraExplorerBarItem49.Key = "unesineto"
        Appearance55.Image = CType(3, Object)
        UltraExplorerBarItem49.Settings.AppearancesSmall.Appearance = Appearance55
        UltraExplorerBarItem49.Text = "Unesi novi neto element"
        UltraExplorerBarItem50.Key = "izmjenineto"
        Appearance56.Image = CType(4, Object)
        UltraExplorerBarItem50.Settings.AppearancesSmall.Appearance = Appearance56
        UltraExplorerBarItem50.Text = "Izmjeni označeni neto element"
        UltraExplorerBarItem51.Key = "brisineto"
        Appearance57.Image = CType(5, Object)
        UltraExplorerBarItem51.Settings.AppearancesSmall.Appearance = Appearance57
        UltraExplorerBarItem51.Text = "Briši zadani neto element"
        UltraExplorerBarGroup17.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem49, UltraExplorerBarItem50, UltraExplorerBarItem51})
        UltraExplorerBarGroup17.Key = "netoelementi"
        UltraExplorerBarGroup17.Text = "Neto elementi"
        UltraExplorerBarItem52.Key = "obracunajobustave"
        Appearance34.Image = CType(6, Object)
        UltraExplorerBarItem52.Settings.AppearancesSmall.Appearance = Appearance34
        UltraExplorerBarItem52.Text = "Obračunaj obustave"
        UltraExplorerBarGroup18.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem52})
        UltraExplorerBarGroup18.Key = "obustave"
        UltraExplorerBarGroup18.Text = "Obustave"
        UltraExplorerBarItem53.Key = "obracunajolaksice"
        Appearance67.Image = CType(8, Object)
        UltraExplorerBarItem53.Settings.AppearancesSmall.Appearance = Appearance67
        UltraExplorerBarItem53.Text = "Obračunaj osiguranja-olakšice"
        UltraExplorerBarGroup19.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem53})
        UltraExplorerBarGroup19.Key = "olaksice"
        UltraExplorerBarGroup19.Text = "Osiguranja-Olakšice"
        UltraExplorerBarItem54.Key = "ispisiplatne"
        Appearance102.Image = CType(10, Object)
        UltraExplorerBarItem54.Settings.AppearancesSmall.Appearance = Appearance102
        UltraExplorerBarItem54.Text = "Ispiši platne liste označenih radnika"
        UltraExplorerBarItem55.Key = "potpisnaLista"
        Appearance103.Image = CType(16, Object)
        UltraExplorerBarItem55.Settings.AppearancesSmall.Appearance = Appearance103
        UltraExplorerBarItem55.Text = "Ispiši potpisnu listu"
        UltraExplorerBarItem56.Key = "otpremnina"
        Appearance104.Image = CType(resources.GetObject("Appearance141.Image"), Object)
        UltraExplorerBarItem56.Settings.AppearancesSmall.Appearance = Appearance104
        UltraExplorerBarItem56.Text = "Ispiši isplatu otpremnine"
        UltraExplorerBarItem56.Visible = False
        UltraExplorerBarItem57.Settings.Height = 3
        UltraExplorerBarItem57.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Separator
        UltraExplorerBarItem58.Key = "brisiradnike"
        Appearance105.Image = CType(11, Object)
        UltraExplorerBarItem58.Settings.AppearancesSmall.Appearance = Appearance105
        UltraExplorerBarItem58.Text = "Briši označene radnike iz obračuna"
        UltraExplorerBarItem59.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Separator
        UltraExplorerBarGroup20.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem54, UltraExplorerBarItem55, UltraExplorerBarItem56, UltraExplorerBarItem57, UltraExplorerBarItem58, UltraExplorerBarItem59})
        UltraExplorerBarGroup20.Key = "radnici"
        UltraExplorerBarGroup20.Text = "Označeni radnici"
        UltraExplorerBarItem60.Key = "netoubruto"
        Appearance106.Image = CType(12, Object)
        UltraExplorerBarItem60.Settings.AppearancesSmall.Appearance = Appearance106
        UltraExplorerBarItem60.Text = "Neto u bruto"
        UltraExplorerBarItem61.Key = "prosjekbruto"
        Appearance107.Image = CType(15, Object)
        UltraExplorerBarItem61.Settings.AppearancesSmall.Appearance = Appearance107
        UltraExplorerBarItem61.Text = "Prosjek bruto elemenata"
        UltraExplorerBarGroup21.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem60, UltraExplorerBarItem61})
        UltraExplorerBarGroup21.Key = "izracuni"
        UltraExplorerBarGroup21.Text = "Pomoćni izračuni"
        UltraExplorerBarItem62.Key = "rekapitulacija"
        Appearance108.Image = CType(13, Object)
        UltraExplorerBarItem62.Settings.AppearancesSmall.Appearance = Appearance108
        UltraExplorerBarItem62.Text = "Rekapitulacija obračuna"
        UltraExplorerBarItem63.Settings.Height = 3
        UltraExplorerBarItem63.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Separator
        UltraExplorerBarItem64.Key = "izlazizobracuna"
        Appearance109.Image = CType(14, Object)
        UltraExplorerBarItem64.Settings.AppearancesSmall.Appearance = Appearance109
        UltraExplorerBarItem64.Text = "Izlaz iz trenutnog obračuna"
        UltraExplorerBarGroup22.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem62, UltraExplorerBarItem63, UltraExplorerBarItem64})
        UltraExplorerBarGroup22.Key = "trenutniobracun"
        UltraExplorerBarGroup22.Text = "Trenutni obračun"
        UltraExplorerBarItem65.Key = "dodajKP"
        UltraExplorerBarItem65.Settings.ReserveImageSpace = Infragistics.Win.DefaultableBoolean.[True]
        UltraExplorerBarItem65.Settings.UseDefaultImage = Infragistics.Win.DefaultableBoolean.[False]
        UltraExplorerBarItem65.Text = "Dodaj stavke kriznog poreza"
        UltraExplorerBarItem65.ToolTipText = "Dodaj stavke kriznog poreza trenutnom obračunu"
        UltraExplorerBarItem66.Key = "ukloniKP"
        UltraExplorerBarItem66.Settings.UseDefaultImage = Infragistics.Win.DefaultableBoolean.[False]
        UltraExplorerBarItem66.Text = "Ukloni stavke kriznog poreza"
        UltraExplorerBarItem66.ToolTipText = "Ukloni stavke kriznog poreza iz trenutnog obračuna"
        UltraExplorerBarGroup23.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem65, UltraExplorerBarItem66})
        UltraExplorerBarGroup23.Key = "krizniporez"
        UltraExplorerBarGroup23.Text = "Krizni porez"
        UltraExplorerBarItem67.Key = "dodajKP"
        UltraExplorerBarItem67.Settings.UseDefaultImage = Infragistics.Win.DefaultableBoolean.[False]
        UltraExplorerBarItem67.Text = "Dodaj stavke kriznog poreza"
        UltraExplorerBarItem67.ToolTipText = "Dodaj stavke kriznog poreza trenutnom obračunu"
        UltraExplorerBarItem68.Key = "ukloniKP"
        UltraExplorerBarItem68.Settings.UseDefaultImage = Infragistics.Win.DefaultableBoolean.[False]
        UltraExplorerBarItem68.Text = "Ukloni stavke kriznog poreza"
        UltraExplorerBarItem68.ToolTipText = "Ukloni stavke kriznog poreza iz trenutnog obračuna"
        UltraExplorerBarGroup24.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem67, UltraExplorerBarItem68})
        UltraExplorerBarGroup24.Key = "admin"
        UltraExplorerBarGroup24.Text = "Administracija"
        UltraExplorerBarGroup24.Visible = False
        Me.uebRadniciUObracunu.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup13, UltraExplorerBarGroup14, UltraExplorerBarGroup16, UltraExplorerBarGroup17, UltraExplorerBarGroup18, UltraExplorerBarGroup19, UltraExplorerBarGroup20, UltraExplorerBarGroup21, UltraExplorerBarGroup22, UltraExplorerBarGroup23, UltraExplorerBarGroup24})
        Me.uebRadniciUObracunu.GroupSettings.AllowDrag = Infragistics.Win.DefaultableBoolean.[False]
        Me.uebRadniciUObracunu.GroupSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
        Me.uebRadniciUObracunu.GroupSettings.AllowItemDrop = Infragistics.Win.DefaultableBoolean.[False]
        Me.uebRadniciUObracunu.GroupSettings.AllowItemUncheck = Infragistics.Win.DefaultableBoolean.[False]
        Appearance111.BackColor = System.Drawing.Color.LightSteelBlue
        Me.uebRadniciUObracunu.GroupSettings.AppearancesSmall.HeaderAppearance = Appearance111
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
        Me.uebRadniciUObracunu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.uebRadniciUObracunu.ItemSettings.AllowDragCopy = Infragistics.Win.UltraWinExplorerBar.ItemDragStyle.None
        Me.uebRadniciUObracunu.ItemSettings.AllowDragMove = Infragistics.Win.UltraWinExplorerBar.ItemDragStyle.None
        Me.uebRadniciUObracunu.ItemSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
        Me.uebRadniciUObracunu.ItemSettings.Height = 18
        Me.uebRadniciUObracunu.ItemSettings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Button
        Me.uebRadniciUObracunu.Location = New System.Drawing.Point(842, 0)
        Me.uebRadniciUObracunu.Margins.Bottom = 2
        Me.uebRadniciUObracunu.Margins.Left = 0
        Me.uebRadniciUObracunu.Margins.Right = 0
        Me.uebRadniciUObracunu.Margins.Top = 2
        Me.uebRadniciUObracunu.Name = "uebRadniciUObracunu"
        Me.uebRadniciUObracunu.NavigationAllowGroupReorder = False
        Me.uebRadniciUObracunu.Size = New System.Drawing.Size(320, 579)
        Me.uebRadniciUObracunu.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.Toolbox
        Me.uebRadniciUObracunu.TabIndex = 1
        Me.uebRadniciUObracunu.UseLargeGroupHeaderImages = Infragistics.Win.DefaultableBoolean.[True]
        '
        'imlIzbornik
        '
        Me.imlIzbornik.ImageSize = New System.Drawing.Size(64, 15)
        Me.imlIzbornik.ImageStream = CType(resources.GetObject("imlIzbornik.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlIzbornik.TransparentColor = System.Drawing.Color.Transparent
        '
        'UltraGrid2
        '
        Me.UltraGrid2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.UltraGrid2.DataMember = "OBRACUN1"
        Me.UltraGrid2.DataSource = Me.ObracunDataSet1
        Appearance112.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance112.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance112.TextHAlignAsString = "Left"
        Me.UltraGrid2.DisplayLayout.Appearance = Appearance112
        UltraGridColumn56.Header.VisiblePosition = 0
        UltraGridColumn56.Hidden = True
        Appearance113.TextHAlignAsString = "Right"
        UltraGridColumn57.CellAppearance = Appearance113
        UltraGridColumn57.Header.VisiblePosition = 1
        UltraGridColumn58.Header.VisiblePosition = 2
        UltraGridColumn58.Width = 119
        UltraGridColumn59.Header.VisiblePosition = 3
        UltraGridColumn59.Width = 117
        UltraGridColumn60.Header.VisiblePosition = 4
        UltraGridColumn61.Header.VisiblePosition = 5
        UltraGridColumn62.Header.Caption = "Pocetak radnog perioda"
        UltraGridColumn62.Header.VisiblePosition = 6
        UltraGridColumn63.Header.Caption = "Zavrsetak radnog perioda"
        UltraGridColumn63.Header.VisiblePosition = 7
        UltraGridColumn64.Header.VisiblePosition = 8
        UltraGridColumn65.Header.VisiblePosition = 10
        UltraGridColumn66.AutoEdit = False
        UltraGridColumn66.Header.VisiblePosition = 9
        UltraGridColumn66.Width = 83
        UltraGridColumn67.Header.VisiblePosition = 11
        UltraGridColumn67.Width = 31
        UltraGridColumn68.Header.VisiblePosition = 13
        UltraGridColumn68.Hidden = True
        UltraGridColumn69.Header.VisiblePosition = 14
        UltraGridColumn69.Hidden = True
        Appearance114.TextHAlignAsString = "Right"
        UltraGridColumn70.CellAppearance = Appearance114
        UltraGridColumn70.Format = "0.00"
        UltraGridColumn70.Header.VisiblePosition = 15
        UltraGridColumn70.Hidden = True
        UltraGridColumn71.Header.Caption = "Šifra o.s."
        UltraGridColumn71.Header.VisiblePosition = 16
        UltraGridColumn71.Width = 52
        UltraGridColumn72.Header.VisiblePosition = 17
        Appearance115.TextHAlignAsString = "Right"
        UltraGridColumn73.CellAppearance = Appearance115
        UltraGridColumn73.Format = "0.00"
        UltraGridColumn73.Header.Caption = "Prirez o.s."
        UltraGridColumn73.Header.VisiblePosition = 18
        UltraGridColumn73.Width = 58
        UltraGridColumn74.Header.VisiblePosition = 19
        UltraGridColumn74.Hidden = True
        UltraGridColumn75.Header.VisiblePosition = 20
        UltraGridColumn75.Hidden = True
        UltraGridColumn76.Header.VisiblePosition = 21
        UltraGridColumn76.Hidden = True
        UltraGridColumn77.Header.VisiblePosition = 22
        UltraGridColumn77.Hidden = True
        UltraGridColumn78.Header.Caption = "Šifra b."
        UltraGridColumn78.Header.VisiblePosition = 23
        UltraGridColumn78.Width = 42
        UltraGridColumn79.Header.VisiblePosition = 24
        UltraGridColumn79.Width = 185
        UltraGridColumn80.Header.VisiblePosition = 25
        UltraGridColumn81.Header.VisiblePosition = 26
        UltraGridColumn81.Hidden = True
        UltraGridColumn82.Header.VisiblePosition = 27
        UltraGridColumn82.Hidden = True
        UltraGridColumn83.Header.VisiblePosition = 28
        UltraGridColumn83.Hidden = True
        UltraGridColumn84.Header.VisiblePosition = 29
        UltraGridColumn84.Hidden = True
        UltraGridColumn85.Header.VisiblePosition = 30
        UltraGridColumn86.Header.VisiblePosition = 31
        UltraGridColumn87.Header.VisiblePosition = 32
        UltraGridColumn87.Hidden = True
        UltraGridColumn88.Header.VisiblePosition = 33
        UltraGridColumn88.Hidden = True
        UltraGridColumn89.Header.VisiblePosition = 34
        UltraGridColumn89.Hidden = True
        UltraGridColumn90.Header.VisiblePosition = 35
        UltraGridColumn90.Hidden = True
        UltraGridColumn91.Header.VisiblePosition = 36
        UltraGridColumn91.Hidden = True
        UltraGridColumn92.Header.VisiblePosition = 37
        UltraGridColumn92.Hidden = True
        Appearance116.TextHAlignAsString = "Right"
        UltraGridColumn93.CellAppearance = Appearance116
        UltraGridColumn93.Format = "0.000#####"
        UltraGridColumn93.Header.VisiblePosition = 12
        UltraGridColumn94.Header.Caption = "Obračunski koeficijent"
        UltraGridColumn94.Header.VisiblePosition = 38
        UltraGridColumn95.Header.VisiblePosition = 39
        UltraGridColumn95.Hidden = True
        UltraGridColumn96.Header.VisiblePosition = 40
        UltraGridColumn96.Hidden = True
        UltraGridColumn97.Header.VisiblePosition = 41
        UltraGridColumn97.Hidden = True
        UltraGridColumn98.Header.VisiblePosition = 42
        UltraGridColumn98.Hidden = True
        UltraGridColumn99.Header.VisiblePosition = 43
        UltraGridColumn99.Hidden = True
        UltraGridColumn100.Header.VisiblePosition = 44
        UltraGridColumn100.Hidden = True
        UltraGridColumn101.Header.VisiblePosition = 45
        UltraGridColumn101.Hidden = True
        UltraGridColumn102.Header.VisiblePosition = 46
        UltraGridColumn102.Hidden = True
        UltraGridColumn103.Header.VisiblePosition = 47
        UltraGridColumn103.Hidden = True
        UltraGridColumn104.Header.VisiblePosition = 48
        UltraGridColumn104.Hidden = True
        UltraGridColumn105.Header.VisiblePosition = 49
        UltraGridColumn105.Hidden = True
        UltraGridColumn106.Header.VisiblePosition = 50
        UltraGridColumn106.Hidden = True
        UltraGridColumn107.Header.VisiblePosition = 51
        UltraGridColumn107.Hidden = True
        UltraGridColumn108.Header.VisiblePosition = 52
        UltraGridColumn108.Hidden = True
        UltraGridColumn109.Header.VisiblePosition = 53
        UltraGridColumn109.Hidden = True
        UltraGridColumn110.Header.VisiblePosition = 54
        UltraGridColumn110.Hidden = True
        UltraGridColumn111.Header.VisiblePosition = 55
        UltraGridColumn111.Hidden = True
        UltraGridColumn112.Header.VisiblePosition = 56
        UltraGridColumn112.Hidden = True
        UltraGridColumn113.Header.VisiblePosition = 57
        UltraGridColumn113.Hidden = True
        UltraGridColumn114.Header.VisiblePosition = 58
        UltraGridColumn114.Hidden = True
        UltraGridColumn115.Header.VisiblePosition = 59
        UltraGridColumn115.Hidden = True
        UltraGridColumn116.Header.VisiblePosition = 60
        UltraGridColumn116.Hidden = True
        UltraGridColumn117.Header.VisiblePosition = 61
        UltraGridColumn117.Hidden = True
        UltraGridColumn118.Header.VisiblePosition = 62
        UltraGridColumn118.Hidden = True
        UltraGridColumn119.Header.VisiblePosition = 63
        UltraGridColumn119.Hidden = True
        UltraGridColumn120.Header.VisiblePosition = 64
        UltraGridColumn120.Hidden = True
        UltraGridColumn121.Header.VisiblePosition = 65
        UltraGridColumn121.Hidden = True
        UltraGridColumn122.Header.VisiblePosition = 66
        UltraGridColumn122.Hidden = True
        UltraGridColumn123.Header.VisiblePosition = 67
        UltraGridColumn124.Header.VisiblePosition = 72
        UltraGridColumn125.Header.VisiblePosition = 70
        UltraGridColumn126.Header.VisiblePosition = 71
        UltraGridColumn127.Header.VisiblePosition = 73
        UltraGridColumn128.Header.VisiblePosition = 74
        UltraGridColumn129.Header.VisiblePosition = 75
        UltraGridColumn130.Header.VisiblePosition = 76
        UltraGridColumn131.DataType = GetType(Boolean)
        UltraGridColumn131.Header.Caption = "Označen"
        UltraGridColumn131.Header.VisiblePosition = 68
        UltraGridColumn132.DataType = GetType(Boolean)
        UltraGridColumn132.Header.Caption = "Auto."
        UltraGridColumn132.Header.VisiblePosition = 69
        UltraGridColumn132.Hidden = True
        UltraGridColumn132.Width = 36
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn56, UltraGridColumn57, UltraGridColumn58, UltraGridColumn59, UltraGridColumn60, UltraGridColumn61, UltraGridColumn62, UltraGridColumn63, UltraGridColumn64, UltraGridColumn65, UltraGridColumn66, UltraGridColumn67, UltraGridColumn68, UltraGridColumn69, UltraGridColumn70, UltraGridColumn71, UltraGridColumn72, UltraGridColumn73, UltraGridColumn74, UltraGridColumn75, UltraGridColumn76, UltraGridColumn77, UltraGridColumn78, UltraGridColumn79, UltraGridColumn80, UltraGridColumn81, UltraGridColumn82, UltraGridColumn83, UltraGridColumn84, UltraGridColumn85, UltraGridColumn86, UltraGridColumn87, UltraGridColumn88, UltraGridColumn89, UltraGridColumn90, UltraGridColumn91, UltraGridColumn92, UltraGridColumn93, UltraGridColumn94, UltraGridColumn95, UltraGridColumn96, UltraGridColumn97, UltraGridColumn98, UltraGridColumn99, UltraGridColumn100, UltraGridColumn101, UltraGridColumn102, UltraGridColumn103, UltraGridColumn104, UltraGridColumn105, UltraGridColumn106, UltraGridColumn107, UltraGridColumn108, UltraGridColumn109, UltraGridColumn110, UltraGridColumn111, UltraGridColumn112, UltraGridColumn113, UltraGridColumn114, UltraGridColumn115, UltraGridColumn116, UltraGridColumn117, UltraGridColumn118, UltraGridColumn119, UltraGridColumn120, UltraGridColumn121, UltraGridColumn122, UltraGridColumn123, UltraGridColumn124, UltraGridColumn125, UltraGridColumn126, UltraGridColumn127, UltraGridColumn128, UltraGridColumn129, UltraGridColumn130, UltraGridColumn131, UltraGridColumn132})
        Appearance117.FontData.BoldAsString = "True"
        Appearance117.FontData.Name = "Verdana"
        Appearance117.FontData.SizeInPoints = 8.0!
        Appearance117.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand1.Header.Appearance = Appearance117
        Appearance118.BackColor = System.Drawing.Color.MidnightBlue
        Appearance118.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand1.Override.HeaderAppearance = Appearance118
        Appearance119.BackColor = System.Drawing.Color.Lavender
        UltraGridBand1.Override.RowAlternateAppearance = Appearance119
        Appearance120.BorderColor = System.Drawing.Color.DarkGray
        UltraGridBand1.Override.RowAppearance = Appearance120
        UltraGridBand1.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance121.BackColor = System.Drawing.Color.CadetBlue
        Appearance121.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand1.Override.SelectedRowAppearance = Appearance121
        Me.UltraGrid2.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.UltraGrid2.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance122.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance122.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance122.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.UltraGrid2.DisplayLayout.CaptionAppearance = Appearance122
        Appearance123.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance123.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance123.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance123.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid2.DisplayLayout.GroupByBox.Appearance = Appearance123
        Appearance124.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid2.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance124
        Me.UltraGrid2.DisplayLayout.MaxBandDepth = 1
        Me.UltraGrid2.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.UltraGrid2.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid2.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid2.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.UltraGrid2.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.UltraGrid2.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid2.DisplayLayout.Override.RowSelectorStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Me.UltraGrid2.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.UltraGrid2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid2.Location = New System.Drawing.Point(2, 2)
        Me.UltraGrid2.Name = "UltraGrid2"
        Me.UltraGrid2.Size = New System.Drawing.Size(838, 368)
        Me.UltraGrid2.TabIndex = 196
        Me.UltraGrid2.Text = "*"
        Me.UltraGrid2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'utabRadnikZaduzenja
        '
        Me.utabRadnikZaduzenja.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.utabRadnikZaduzenja.BackColorInternal = System.Drawing.SystemColors.Control
        Me.utabRadnikZaduzenja.Controls.Add(Me.UltraTabPageControl6)
        Me.utabRadnikZaduzenja.Controls.Add(Me.UltraTabPageControl7)
        Me.utabRadnikZaduzenja.Controls.Add(Me.UltraTabPageControl8)
        Me.utabRadnikZaduzenja.Controls.Add(Me.UltraTabPageControl9)
        Me.utabRadnikZaduzenja.Controls.Add(Me.UltraTabPageControl3)
        Me.utabRadnikZaduzenja.Controls.Add(Me.UltraTabPageControl4)
        Me.utabRadnikZaduzenja.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.utabRadnikZaduzenja.Location = New System.Drawing.Point(2, 372)
        Me.utabRadnikZaduzenja.Name = "utabRadnikZaduzenja"
        Me.utabRadnikZaduzenja.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.utabRadnikZaduzenja.Size = New System.Drawing.Size(838, 206)
        Me.utabRadnikZaduzenja.TabIndex = 171
        UltraTab1.Key = "bruto"
        UltraTab1.TabPage = Me.UltraTabPageControl7
        UltraTab1.Text = "&1 - Bruto elementi"
        UltraTab2.Key = "neto"
        UltraTab2.TabPage = Me.UltraTabPageControl6
        UltraTab2.Text = "&2 - Neto elementi"
        UltraTab3.Key = "obustave"
        UltraTab3.TabPage = Me.UltraTabPageControl8
        UltraTab3.Text = "&3 - Obustave"
        UltraTab4.Key = "olaksice"
        UltraTab4.TabPage = Me.UltraTabPageControl9
        UltraTab4.Text = "&4 - Osiguranja-Olakšice"
        UltraTab5.Key = "period"
        UltraTab5.TabPage = Me.UltraTabPageControl3
        UltraTab5.Text = "&5 - Radni period i isplata"
        UltraTab6.Key = "obracunporeza"
        UltraTab6.TabPage = Me.UltraTabPageControl4
        UltraTab6.Text = "&6 - Godišnji obračun poreza"
        Me.utabRadnikZaduzenja.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5, UltraTab6})
        Me.utabRadnikZaduzenja.TabSize = New System.Drawing.Size(0, 23)
        Me.utabRadnikZaduzenja.TabsPerRow = 6
        Me.utabRadnikZaduzenja.TabStop = False
        Me.utabRadnikZaduzenja.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio2005
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(834, 180)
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
        Me.UltraTabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.UltraTabControl1.BackColorInternal = System.Drawing.SystemColors.Control
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraTabControl1.Location = New System.Drawing.Point(4, 4)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(1166, 602)
        Me.UltraTabControl1.TabIndex = 0
        UltraTab7.TabPage = Me.UltraTabPageControl1
        UltraTab7.Text = "Osnovni podaci"
        UltraTab8.TabPage = Me.UltraTabPageControl2
        UltraTab8.Text = "Obračun po radnicima"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab7, UltraTab8})
        Me.UltraTabControl1.TabStop = False
        Me.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio2005
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(1162, 579)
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
    End Sub

#End Region

End Class
