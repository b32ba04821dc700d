Option Strict Off
Option Explicit On

Imports Infragistics.Win.UltraWinToolbars

Imports ValleVan.Win.Helper

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTreeNode3 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode1 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode2 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode4 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode5 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode6 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode7 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode8 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode9 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode10 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode11 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode12 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode13 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode14 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode15 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode16 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode17 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode18 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode19 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode20 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode21 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode22 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode23 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode24 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode25 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode26 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode27 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode28 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim Override1 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTreeNode29 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode30 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode31 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode32 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim Override2 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTreeNode33 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode34 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode35 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode36 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode37 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode38 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode39 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode40 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim Override3 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTreeNode41 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode42 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode43 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode44 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode45 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode46 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode47 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim Override4 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTreeNode48 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim Override5 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim DockAreaPane2 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft, New System.Guid("9132575c-d998-4be6-87a8-f0759e529382"))
        Dim DockableControlPane4 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("46b0d86d-3a48-4054-b14b-3b130587260d"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("9132575c-d998-4be6-87a8-f0759e529382"), -1)
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("frmMain")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("MaticniPodaci")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Obracun")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Rekapitulacije")
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Servis")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KrajRada")
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("TEST")
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("GumbDjelatnici")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("GumbObustave")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("GumbObracunPlace")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Verzija")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("GumbKrajRada")
        Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("MaticniPodaci")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Djelatnici")
        Dim PopupMenuTool7 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Obustave i osiguranja")
        Dim PopupMenuTool8 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Doprinosi i porezi")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Elementi")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Banke")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Opcine")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FaktoriOsobnogOdbitka")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TipoviBeneficiranogStaza")
        Dim PopupMenuTool9 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Kadrovski matični podaci")
        Dim PopupMenuTool10 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("R-Sm šifrarnici")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KrizniPorez")
        Dim PopupMenuTool11 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Obracun")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ObracunPlace")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RSm Obrazac")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Virmani")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Obracundrugogdohotka")
        Dim PopupMenuTool12 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Rekapitulacije")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ZbirnaListaIznosa")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IzvjestajiZbirnaListaIznosa")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Rekapitulacija")
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IDObrazac")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IzvjestajiMaticniKarton")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PoreznaKarticaObrazacIP")
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IzvjestajiZbirniMaticniKarton")
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Prosjek_elemenata")
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ObrazacIPP")
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KrajRada")
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ObracunPlace")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RSObrazac")
        Dim ButtonTool30 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Djelatnici")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("GumbDjelatnici")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool32 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Opcine")
        Dim ButtonTool33 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("GumbObracunPlace")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool34 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Doprinosi")
        Dim ButtonTool35 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RadnaMjesta")
        Dim ButtonTool36 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Primanja")
        Dim ButtonTool37 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MaticniKarton")
        Dim ButtonTool38 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PoreznaKartica")
        Dim ButtonTool39 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("M4Obrazac")
        Dim ButtonTool40 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ObrazacR-Sm")
        Dim ButtonTool41 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Obračun obustave")
        Dim ButtonTool42 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RSm Obrazac")
        Dim ButtonTool43 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Brisanje")
        Dim ButtonTool44 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Pregledi")
        Dim PopupMenuTool13 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("IzvjestajiPrimanja")
        Dim ButtonTool45 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IzvjestajiPrimanjaPoOrgJed")
        Dim ButtonTool46 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IzvjestajiPrimanjaUkupnoZaUstanovu")
        Dim ButtonTool47 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IzvjestajiPrimanjaPoOpciniStanovanja")
        Dim ButtonTool48 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IzvjestajiPrimanjaPoVrstamaPrimanja")
        Dim ButtonTool49 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IzvjestajiPrimanjaPoSistematizaciji")
        Dim ButtonTool50 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IzvjestajiPrimanjaPoStvarnim")
        Dim ButtonTool51 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IzvjestajiPrimanjaPoOrgJed")
        Dim ButtonTool52 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IzvjestajiPrimanjaUkupnoZaUstanovu")
        Dim ButtonTool53 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IzvjestajiPrimanjaPoOpciniStanovanja")
        Dim ButtonTool54 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IzvjestajiPrimanjaPoVrstamaPrimanja")
        Dim ButtonTool55 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IzvjestajiPrimanjaPoSistematizaciji")
        Dim ButtonTool56 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IzvjestajiPrimanjaPoStvarnim")
        Dim ButtonTool57 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PostotneObustave")
        Dim ButtonTool58 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FiksneObustave")
        Dim ButtonTool59 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Krediti")
        Dim ButtonTool60 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Obustave")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool61 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Valute")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool62 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Olaksice")
        Dim ButtonTool63 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("GrupeOlaksica")
        Dim ButtonTool64 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Banke")
        Dim ButtonTool65 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TipoviBeneficiranogStaza")
        Dim ButtonTool66 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("BracnoStanje")
        Dim ButtonTool67 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Elementi")
        Dim ButtonTool68 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OsnoveOsiguranja")
        Dim ButtonTool69 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FaktoriOsobnogOdbitka")
        Dim ButtonTool70 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Porezi")
        Dim ButtonTool71 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RSVrsteObracuna")
        Dim ButtonTool72 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RSVrsteObveznika")
        Dim ButtonTool73 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SkupinePorezaIDoprinosa")
        Dim ButtonTool74 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("StrucneSpreme")
        Dim ButtonTool75 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Struke")
        Dim ButtonTool76 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("VrsteDoprinosa")
        Dim ButtonTool77 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("GumbObustave")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool78 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Verzija")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool79 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Virmani")
        Dim ButtonTool80 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DjelatniciGen")
        Dim ButtonTool81 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Titule")
        Dim ButtonTool82 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DosImport")
        Dim ButtonTool83 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IDObrazac")
        Dim ButtonTool84 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("GumbKrajRada")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool14 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Servis")
        Dim ButtonTool85 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KorisnikAplikacije")
        Dim ButtonTool86 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OdrzavanjeBaze")
        Dim ButtonTool87 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PregledUplatnihRacunaDoprinosa")
        Dim ButtonTool88 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DosImport")
        Dim ButtonTool89 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KorekcijaIznosa")
        Dim ButtonTool90 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Novosti")
        Dim ButtonTool91 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PocistiStavkeKriznogPoreza")
        Dim ButtonTool92 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PocistiKPnepostojeceStavke")
        Dim ButtonTool93 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OdrzavanjeBaze")
        Dim ButtonTool94 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KorisnikAplikacije")
        Dim ButtonTool95 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OrganizacijskeJedinice")
        Dim ButtonTool96 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PoreznaKarticaObrazacIP")
        Dim ButtonTool97 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PregledUplatnihRacunaDoprinosa")
        Dim ButtonTool98 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Rekapitulacija")
        Dim ButtonTool99 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IzvjestajiMaticniKarton")
        Dim ButtonTool100 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ZbirnaListaIznosa")
        Dim ButtonTool101 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IzvjestajiZbirnaListaIznosa")
        Dim ButtonTool102 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IzvjestajiZbirniMaticniKarton")
        Dim PopupMenuTool15 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("TEST")
        Dim ButtonTool103 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("VirmaniNEW")
        Dim ButtonTool104 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ObracunNEW")
        Dim ButtonTool105 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("VirmaniNEW")
        Dim ButtonTool106 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ObracunNEW")
        Dim PopupMenuTool16 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Doprinosi i porezi")
        Dim ButtonTool107 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Doprinosi")
        Dim ButtonTool108 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Porezi")
        Dim ButtonTool109 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SkupinePorezaIDoprinosa")
        Dim PopupMenuTool17 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Obustave i osiguranja")
        Dim ButtonTool110 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Obustave")
        Dim ButtonTool111 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Valute")
        Dim ButtonTool112 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Olaksice")
        Dim ButtonTool113 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("GrupeOlaksica")
        Dim PopupMenuTool18 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("R-Sm šifrarnici")
        Dim ButtonTool114 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OsnoveOsiguranja")
        Dim ButtonTool115 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RSVrsteObracuna")
        Dim ButtonTool116 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RSVrsteObveznika")
        Dim PopupMenuTool19 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Kadrovski matični podaci")
        Dim ButtonTool117 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OrganizacijskeJedinice")
        Dim ButtonTool118 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Titule")
        Dim ButtonTool119 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RadnaMjesta")
        Dim ButtonTool120 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("StrucneSpreme")
        Dim ButtonTool121 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Struke")
        Dim ButtonTool122 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("BracnoStanje")
        Dim ButtonTool123 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KorekcijaIznosa")
        Dim ButtonTool124 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Novosti")
        Dim ButtonTool125 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Obracundrugogdohotka")
        Dim ButtonTool126 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Prosjek_elemenata")
        Dim ButtonTool127 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KrizniPorez")
        Dim ButtonTool128 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ObrazacIPP")
        Dim ButtonTool129 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PocistiStavkeKriznogPoreza")
        Dim ButtonTool130 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PocistiKPnepostojeceStavke")
        Me.UltraExplorerBarContainerControl1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
        Me.UltraTree2 = New Infragistics.Win.UltraWinTree.UltraTree
        Me.imageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.UltraExplorerBar1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        Me.UltraTree1 = New Infragistics.Win.UltraWinTree.UltraTree
        Me.imageListExplorerbar = New System.Windows.Forms.ImageList(Me.components)
        Me.ultraDockManager1 = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._Form1UnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._Form1UnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._Form1UnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._Form1UnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._Form1AutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl
        Me.ultraTabbedMdiManager1 = New Infragistics.Win.UltraWinTabbedMdi.UltraTabbedMdiManager(Me.components)
        Me.ultraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Form1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Form1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Form1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Form1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        Me.WindowDockingArea2 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        Me.DockableWindow2 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.UltraExplorerBarContainerControl1.SuspendLayout()
        CType(Me.UltraTree2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraExplorerBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraExplorerBar1.SuspendLayout()
        CType(Me.UltraTree1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraDockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraTabbedMdiManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WindowDockingArea2.SuspendLayout()
        Me.DockableWindow2.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraExplorerBarContainerControl1
        '
        Me.UltraExplorerBarContainerControl1.Controls.Add(Me.UltraTree2)
        Me.UltraExplorerBarContainerControl1.Location = New System.Drawing.Point(1, 26)
        Me.UltraExplorerBarContainerControl1.Name = "UltraExplorerBarContainerControl1"
        Me.UltraExplorerBarContainerControl1.Size = New System.Drawing.Size(192, 407)
        Me.UltraExplorerBarContainerControl1.TabIndex = 0
        '
        'UltraTree2
        '
        Appearance1.BackColor = System.Drawing.Color.GhostWhite
        Me.UltraTree2.Appearance = Appearance1
        Me.UltraTree2.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraTree2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTree2.ImageList = Me.imageList1
        Me.UltraTree2.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.UltraTree2.Location = New System.Drawing.Point(0, 0)
        Me.UltraTree2.Name = "UltraTree2"
        Me.UltraTree2.NodeConnectorColor = System.Drawing.SystemColors.ControlDark
        UltraTreeNode1.Key = "Djelatnici"
        UltraTreeNode1.Text = "Djelatnici"
        UltraTreeNode4.Key = "Obustave"
        UltraTreeNode4.Text = "Obustave"
        UltraTreeNode5.Key = "Valute"
        UltraTreeNode5.Text = "Valute"
        UltraTreeNode2.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode4, UltraTreeNode5})
        UltraTreeNode2.Text = "Katalog obustava"
        UltraTreeNode7.Key = "GrupeOlaksica"
        UltraTreeNode7.Text = "Grupe olakšica"
        UltraTreeNode8.Key = "Olaksice"
        UltraTreeNode8.Text = "Osiguranja - olakšice"
        UltraTreeNode6.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode7, UltraTreeNode8})
        UltraTreeNode6.Text = "Olakšice"
        UltraTreeNode10.Key = "Porezi"
        UltraTreeNode10.Text = "Porezi"
        UltraTreeNode11.Key = "Doprinosi"
        UltraTreeNode11.Text = "Doprinosi"
        UltraTreeNode12.Key = "SkupinePorezaIDoprinosa"
        UltraTreeNode12.Text = "Skupine poreza i doprinosa"
        UltraTreeNode9.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode10, UltraTreeNode11, UltraTreeNode12})
        UltraTreeNode9.Text = "Porezi i doprinosi"
        UltraTreeNode13.Key = "Elementi"
        UltraTreeNode13.Text = "Elementi"
        UltraTreeNode14.Key = "Banke"
        UltraTreeNode14.Text = "Banke za isplatu"
        UltraTreeNode15.Key = "Opcine"
        UltraTreeNode15.Text = "Općine"
        UltraTreeNode16.Key = "FaktoriOsobnogOdbitka"
        UltraTreeNode16.Text = "Osobni odbici"
        UltraTreeNode17.Key = "TipoviBeneficiranogStaza"
        UltraTreeNode17.Text = "Beneficirani radni staž"
        UltraTreeNode19.Key = "OrganizacijskeJedinice"
        UltraTreeNode19.Text = "Organizacijske jedinice"
        UltraTreeNode20.Key = "Titule"
        UltraTreeNode20.Text = "Titule"
        UltraTreeNode21.Key = "RadnaMjesta"
        UltraTreeNode21.Text = "Radna mjesta"
        UltraTreeNode22.Key = "StrucneSpreme"
        UltraTreeNode22.Text = "Stručne sprema"
        UltraTreeNode23.Key = "Struke"
        UltraTreeNode23.Text = "Struka"
        UltraTreeNode24.Key = "BracnoStanje"
        UltraTreeNode24.Text = "Bračno stanje"
        UltraTreeNode18.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode19, UltraTreeNode20, UltraTreeNode21, UltraTreeNode22, UltraTreeNode23, UltraTreeNode24})
        UltraTreeNode18.Text = "Kadrovski podaci"
        UltraTreeNode26.Key = "OsnoveOsiguranja"
        UltraTreeNode26.Text = "Osnove osiguranje"
        UltraTreeNode27.Key = "RSVrsteObracuna"
        UltraTreeNode27.Text = "Vrste obračuna"
        UltraTreeNode28.Key = "RSVrsteObveznika"
        UltraTreeNode28.Text = "Vrste obveznika"
        UltraTreeNode25.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode26, UltraTreeNode27, UltraTreeNode28})
        UltraTreeNode25.Text = "Podaci za RSM obrazac"
        UltraTreeNode3.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode1, UltraTreeNode2, UltraTreeNode6, UltraTreeNode9, UltraTreeNode13, UltraTreeNode14, UltraTreeNode15, UltraTreeNode16, UltraTreeNode17, UltraTreeNode18, UltraTreeNode25})
        Appearance2.FontData.BoldAsString = "True"
        Override1.NodeAppearance = Appearance2
        UltraTreeNode3.Override = Override1
        UltraTreeNode3.Text = "Matični podaci"
        UltraTreeNode30.Key = "ObracunPlace"
        UltraTreeNode30.Text = "Obračun plaće"
        UltraTreeNode31.Key = "RSm Obrazac"
        UltraTreeNode31.Text = "Obrazac RSm"
        UltraTreeNode32.Key = "Virmani"
        UltraTreeNode32.Text = "Virmani i zbrojni nalog"
        UltraTreeNode29.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode30, UltraTreeNode31, UltraTreeNode32})
        Appearance3.FontData.BoldAsString = "True"
        Override2.NodeAppearance = Appearance3
        UltraTreeNode29.Override = Override2
        UltraTreeNode29.Text = "Obračun"
        UltraTreeNode34.Key = "ZbirnaListaIznosa"
        UltraTreeNode34.Text = "Lista iznosa radnika"
        UltraTreeNode35.Key = "IzvjestajiZbirnaListaIznosa"
        UltraTreeNode35.Text = "ZAP-1"
        UltraTreeNode36.Key = "Rekapitulacija"
        UltraTreeNode36.Text = "Rekapitulacije obračuna"
        UltraTreeNode37.Key = "IDObrazac"
        UltraTreeNode37.Text = "Obrazac ID"
        UltraTreeNode38.Key = "PoreznaKarticaObrazacIP"
        UltraTreeNode38.Text = "Obrazac IP"
        UltraTreeNode39.Key = "IzvjestajiMaticniKarton"
        UltraTreeNode39.Text = "Matični karton"
        UltraTreeNode40.Key = "Prosjek_elemenata"
        UltraTreeNode40.Text = "Prosjeci elemenata"
        UltraTreeNode33.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode34, UltraTreeNode35, UltraTreeNode36, UltraTreeNode37, UltraTreeNode38, UltraTreeNode39, UltraTreeNode40})
        Appearance4.FontData.BoldAsString = "True"
        Override3.NodeAppearance = Appearance4
        UltraTreeNode33.Override = Override3
        UltraTreeNode33.Text = "Izvještaji"
        UltraTreeNode42.Key = "KorisnikAplikacije"
        UltraTreeNode42.Text = "Podaci o korisniku"
        UltraTreeNode43.Key = "OdrzavanjeBaze"
        UltraTreeNode43.Text = "Rad sa bazama podataka"
        UltraTreeNode44.Key = "PregledUplatnihRacunaDoprinosa"
        UltraTreeNode44.Text = "Uplatni računi poreza i doprinosa"
        UltraTreeNode45.Key = "KorekcijaIznosa"
        UltraTreeNode45.Text = "Ručna korekcija iznosa"
        UltraTreeNode46.Key = "DosImport"
        UltraTreeNode46.Text = "Import  podataka"
        UltraTreeNode47.Key = "Novosti"
        UltraTreeNode47.Text = "Novosti"
        UltraTreeNode41.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode42, UltraTreeNode43, UltraTreeNode44, UltraTreeNode45, UltraTreeNode46, UltraTreeNode47})
        Appearance5.FontData.BoldAsString = "True"
        Override4.NodeAppearance = Appearance5
        UltraTreeNode41.Override = Override4
        UltraTreeNode41.Text = "Servis"
        UltraTreeNode48.Key = "KrajRada"
        Appearance6.FontData.BoldAsString = "True"
        Override5.NodeAppearance = Appearance6
        UltraTreeNode48.Override = Override5
        UltraTreeNode48.Text = "Kraj rada"
        Me.UltraTree2.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode3, UltraTreeNode29, UltraTreeNode33, UltraTreeNode41, UltraTreeNode48})
        Me.UltraTree2.Size = New System.Drawing.Size(192, 407)
        Me.UltraTree2.TabIndex = 0
        '
        'imageList1
        '
        Me.imageList1.ImageStream = CType(resources.GetObject("imageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.imageList1.Images.SetKeyName(0, "")
        Me.imageList1.Images.SetKeyName(1, "")
        Me.imageList1.Images.SetKeyName(2, "")
        Me.imageList1.Images.SetKeyName(3, "")
        Me.imageList1.Images.SetKeyName(4, "")
        '
        'UltraExplorerBar1
        '
        Me.UltraExplorerBar1.Controls.Add(Me.UltraExplorerBarContainerControl1)
        UltraExplorerBarGroup1.Container = Me.UltraExplorerBarContainerControl1
        UltraExplorerBarGroup1.Settings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.ControlContainer
        UltraExplorerBarGroup1.Text = "Obračun plaća"
        Me.UltraExplorerBar1.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1})
        Me.UltraExplorerBar1.Location = New System.Drawing.Point(0, 18)
        Me.UltraExplorerBar1.Name = "UltraExplorerBar1"
        Me.UltraExplorerBar1.Size = New System.Drawing.Size(194, 498)
        Me.UltraExplorerBar1.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.OutlookNavigationPane
        Me.UltraExplorerBar1.TabIndex = 11
        '
        'UltraTree1
        '
        Me.UltraTree1.Location = New System.Drawing.Point(24, 8)
        Me.UltraTree1.Name = "UltraTree1"
        Me.UltraTree1.Size = New System.Drawing.Size(192, 160)
        Me.UltraTree1.TabIndex = 0
        '
        'imageListExplorerbar
        '
        Me.imageListExplorerbar.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.imageListExplorerbar.ImageSize = New System.Drawing.Size(16, 16)
        Me.imageListExplorerbar.TransparentColor = System.Drawing.Color.Transparent
        '
        'ultraDockManager1
        '
        Me.ultraDockManager1.CaptionButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        DockableControlPane4.Control = Me.UltraExplorerBar1
        DockableControlPane4.OriginalControlBounds = New System.Drawing.Rectangle(0, 56, 296, 512)
        DockableControlPane4.Size = New System.Drawing.Size(100, 100)
        DockAreaPane2.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane4})
        DockAreaPane2.Size = New System.Drawing.Size(194, 491)
        Me.ultraDockManager1.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockAreaPane2})
        Me.ultraDockManager1.HostControl = Me
        Me.ultraDockManager1.ShowCloseButton = False
        Me.ultraDockManager1.ShowPinButton = False
        '
        '_Form1UnpinnedTabAreaLeft
        '
        Me._Form1UnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._Form1UnpinnedTabAreaLeft.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._Form1UnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 50)
        Me._Form1UnpinnedTabAreaLeft.Name = "_Form1UnpinnedTabAreaLeft"
        Me._Form1UnpinnedTabAreaLeft.Owner = Me.ultraDockManager1
        Me._Form1UnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 516)
        Me._Form1UnpinnedTabAreaLeft.TabIndex = 0
        '
        '_Form1UnpinnedTabAreaRight
        '
        Me._Form1UnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._Form1UnpinnedTabAreaRight.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._Form1UnpinnedTabAreaRight.Location = New System.Drawing.Point(792, 50)
        Me._Form1UnpinnedTabAreaRight.Name = "_Form1UnpinnedTabAreaRight"
        Me._Form1UnpinnedTabAreaRight.Owner = Me.ultraDockManager1
        Me._Form1UnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 516)
        Me._Form1UnpinnedTabAreaRight.TabIndex = 1
        '
        '_Form1UnpinnedTabAreaTop
        '
        Me._Form1UnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._Form1UnpinnedTabAreaTop.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._Form1UnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 50)
        Me._Form1UnpinnedTabAreaTop.Name = "_Form1UnpinnedTabAreaTop"
        Me._Form1UnpinnedTabAreaTop.Owner = Me.ultraDockManager1
        Me._Form1UnpinnedTabAreaTop.Size = New System.Drawing.Size(792, 0)
        Me._Form1UnpinnedTabAreaTop.TabIndex = 2
        '
        '_Form1UnpinnedTabAreaBottom
        '
        Me._Form1UnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._Form1UnpinnedTabAreaBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._Form1UnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 566)
        Me._Form1UnpinnedTabAreaBottom.Name = "_Form1UnpinnedTabAreaBottom"
        Me._Form1UnpinnedTabAreaBottom.Owner = Me.ultraDockManager1
        Me._Form1UnpinnedTabAreaBottom.Size = New System.Drawing.Size(792, 0)
        Me._Form1UnpinnedTabAreaBottom.TabIndex = 3
        '
        '_Form1AutoHideControl
        '
        Me._Form1AutoHideControl.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._Form1AutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._Form1AutoHideControl.Name = "_Form1AutoHideControl"
        Me._Form1AutoHideControl.Owner = Me.ultraDockManager1
        Me._Form1AutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._Form1AutoHideControl.TabIndex = 4
        '
        'ultraTabbedMdiManager1
        '
        Me.ultraTabbedMdiManager1.MdiParent = Me
        Appearance7.FontData.BoldAsString = "True"
        Me.ultraTabbedMdiManager1.TabSettings.TabAppearance = Appearance7
        Me.ultraTabbedMdiManager1.ViewStyle = Infragistics.Win.UltraWinTabbedMdi.ViewStyle.Office2003
        '
        'ultraToolbarsManager1
        '
        Me.ultraToolbarsManager1.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.True
        Appearance25.FontData.ItalicAsString = "False"
        Appearance25.FontData.Name = "Tahoma"
        Me.ultraToolbarsManager1.Appearance = Appearance25
        Me.ultraToolbarsManager1.DesignerFlags = 1
        Me.ultraToolbarsManager1.DockWithinContainer = Me
        Me.ultraToolbarsManager1.LockToolbars = True
        Me.ultraToolbarsManager1.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.ultraToolbarsManager1.ShowFullMenusDelay = 500
        Me.ultraToolbarsManager1.ShowQuickCustomizeButton = False
        Me.ultraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.FloatingLocation = New System.Drawing.Point(199, 169)
        UltraToolbar1.FloatingSize = New System.Drawing.Size(110, 122)
        UltraToolbar1.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        UltraToolbar1.ShowInToolbarList = False
        UltraToolbar1.Text = "frmMain"
        UltraToolbar1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, PopupMenuTool2, PopupMenuTool3, PopupMenuTool4, ButtonTool1, PopupMenuTool5})
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedRow = 1
        UltraToolbar2.FloatingLocation = New System.Drawing.Point(158, 159)
        UltraToolbar2.FloatingSize = New System.Drawing.Size(446, 42)
        UltraToolbar2.ShowInToolbarList = False
        UltraToolbar2.Text = "UltraToolbar1"
        ButtonTool2.InstanceProps.IsFirstInGroup = True
        ButtonTool3.InstanceProps.IsFirstInGroup = True
        ButtonTool4.InstanceProps.IsFirstInGroup = True
        ButtonTool5.InstanceProps.IsFirstInGroup = True
        ButtonTool6.InstanceProps.IsFirstInGroup = True
        UltraToolbar2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool6})
        Me.ultraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1, UltraToolbar2})
        PopupMenuTool6.SharedProps.Caption = "&Matični podaci"
        PopupMenuTool6.SharedProps.CustomizerCaption = "File"
        PopupMenuTool7.InstanceProps.IsFirstInGroup = True
        PopupMenuTool8.InstanceProps.IsFirstInGroup = True
        ButtonTool8.InstanceProps.IsFirstInGroup = True
        ButtonTool9.InstanceProps.IsFirstInGroup = True
        ButtonTool10.InstanceProps.IsFirstInGroup = True
        PopupMenuTool9.InstanceProps.IsFirstInGroup = True
        PopupMenuTool10.InstanceProps.IsFirstInGroup = True
        PopupMenuTool6.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool7, PopupMenuTool7, PopupMenuTool8, ButtonTool8, ButtonTool9, ButtonTool10, ButtonTool11, ButtonTool12, PopupMenuTool9, PopupMenuTool10, ButtonTool13})
        PopupMenuTool11.SharedProps.Caption = "&Obračun"
        ButtonTool15.InstanceProps.IsFirstInGroup = True
        PopupMenuTool11.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool14, ButtonTool15, ButtonTool16, ButtonTool17})
        PopupMenuTool12.SharedProps.Caption = "&Izvještaji"
        ButtonTool21.InstanceProps.IsFirstInGroup = True
        ButtonTool22.InstanceProps.IsFirstInGroup = True
        ButtonTool23.InstanceProps.IsFirstInGroup = True
        ButtonTool24.InstanceProps.IsFirstInGroup = True
        PopupMenuTool12.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool18, ButtonTool19, ButtonTool20, ButtonTool21, ButtonTool22, ButtonTool23, ButtonTool24, ButtonTool25, ButtonTool26})
        ButtonTool27.SharedProps.Caption = "&Kraj rada"
        Appearance8.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        ButtonTool28.SharedProps.AppearancesLarge.Appearance = Appearance8
        Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        ButtonTool28.SharedProps.AppearancesSmall.Appearance = Appearance9
        ButtonTool28.SharedProps.Caption = "&Obračun plaće"
        ButtonTool29.SharedProps.Caption = "&RS obrazac"
        Appearance10.Image = CType(resources.GetObject("Appearance10.Image"), Object)
        ButtonTool30.SharedProps.AppearancesLarge.Appearance = Appearance10
        Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        ButtonTool30.SharedProps.AppearancesSmall.Appearance = Appearance11
        ButtonTool30.SharedProps.Caption = "&Radnici"
        Appearance12.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        ButtonTool31.SharedProps.AppearancesLarge.Appearance = Appearance12
        Appearance13.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        ButtonTool31.SharedProps.AppearancesSmall.Appearance = Appearance13
        ButtonTool31.SharedProps.Caption = "Radnici"
        ButtonTool31.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool32.SharedProps.Caption = "Op&ćine s prirezima"
        Appearance14.Image = CType(resources.GetObject("Appearance14.Image"), Object)
        ButtonTool33.SharedProps.AppearancesLarge.Appearance = Appearance14
        Appearance15.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        ButtonTool33.SharedProps.AppearancesSmall.Appearance = Appearance15
        ButtonTool33.SharedProps.Caption = "Obračun plaće"
        ButtonTool33.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool34.SharedProps.Caption = "&Doprinosi"
        ButtonTool35.SharedProps.Caption = "R&adna mjesta"
        ButtonTool36.SharedProps.Caption = "Primanja"
        ButtonTool37.SharedProps.Caption = "Matični karton"
        ButtonTool38.SharedProps.Caption = "Porezna kartica"
        ButtonTool39.SharedProps.Caption = "M4 Obrazac"
        ButtonTool40.SharedProps.Caption = "Obrazac R-Sm"
        ButtonTool41.SharedProps.Caption = "Obračun obustave"
        ButtonTool42.SharedProps.Caption = "Obrazac &R-Sm"
        ButtonTool43.SharedProps.Caption = "Brisanje"
        ButtonTool44.SharedProps.Caption = "Pregledi"
        PopupMenuTool13.SharedProps.Caption = "&Primanja"
        PopupMenuTool13.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool45, ButtonTool46, ButtonTool47, ButtonTool48, ButtonTool49, ButtonTool50})
        ButtonTool51.SharedProps.Caption = "Po org. jedinicama"
        ButtonTool52.SharedProps.Caption = "Ukupno za ustanovu"
        ButtonTool53.SharedProps.Caption = "Po općini stanovanja"
        ButtonTool54.SharedProps.Caption = "Po vrstama primanja"
        ButtonTool55.SharedProps.Caption = "Po sistematizaciji"
        ButtonTool56.SharedProps.Caption = "Po stvarnim"
        ButtonTool57.SharedProps.Caption = "PostotneObustave"
        ButtonTool58.SharedProps.Caption = "FiksneObustave"
        ButtonTool59.SharedProps.Caption = "Krediti"
        Appearance16.Image = CType(resources.GetObject("Appearance16.Image"), Object)
        ButtonTool60.SharedProps.AppearancesLarge.Appearance = Appearance16
        Appearance17.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        ButtonTool60.SharedProps.AppearancesSmall.Appearance = Appearance17
        ButtonTool60.SharedProps.Caption = "&Obustave"
        Appearance18.Image = CType(resources.GetObject("Appearance18.Image"), Object)
        ButtonTool61.SharedProps.AppearancesSmall.Appearance = Appearance18
        ButtonTool61.SharedProps.Caption = "&Valute i tečajna lista"
        ButtonTool62.SharedProps.Caption = "Osiguranja-O&lakšice"
        ButtonTool63.SharedProps.Caption = "&Grupe olakšica"
        ButtonTool64.SharedProps.Caption = "&Banke - isplate"
        ButtonTool65.SharedProps.Caption = "&Tipovi beneficiranog staža"
        ButtonTool66.SharedProps.Caption = "Bračno stanje"
        ButtonTool67.SharedProps.Caption = "&Elementi (bruto i neto)"
        ButtonTool68.SharedProps.Caption = "R-Sm - Osnove osiguranja"
        ButtonTool69.SharedProps.Caption = "&Faktori osobnog odbitka"
        ButtonTool70.SharedProps.Caption = "&Porezi"
        ButtonTool71.SharedProps.Caption = "R-Sm - Vrste obračuna"
        ButtonTool72.SharedProps.Caption = "R-Sm - Vrste obveznika"
        ButtonTool73.SharedProps.Caption = "&Skupine poreza i doprinosa"
        ButtonTool74.SharedProps.Caption = "&Stručne spreme"
        ButtonTool75.SharedProps.Caption = "&Struke"
        ButtonTool76.SharedProps.Caption = "&Vrste doprinosa"
        Appearance19.Image = CType(resources.GetObject("Appearance19.Image"), Object)
        ButtonTool77.SharedProps.AppearancesLarge.Appearance = Appearance19
        Appearance20.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        ButtonTool77.SharedProps.AppearancesSmall.Appearance = Appearance20
        ButtonTool77.SharedProps.Caption = "Obustave"
        ButtonTool77.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance21.Image = CType(resources.GetObject("Appearance21.Image"), Object)
        ButtonTool78.SharedProps.AppearancesLarge.Appearance = Appearance21
        Appearance22.Image = CType(resources.GetObject("Appearance22.Image"), Object)
        ButtonTool78.SharedProps.AppearancesSmall.Appearance = Appearance22
        ButtonTool78.SharedProps.Caption = "Baza: DALTEVIK_SYRARIX"
        ButtonTool78.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool79.SharedProps.Caption = "&Virmani"
        ButtonTool80.SharedProps.Caption = "Djelatnici (generirani)"
        ButtonTool81.SharedProps.Caption = "Tit&ule"
        ButtonTool82.SharedProps.Caption = "&Import podataka iz DOS aplikacije"
        ButtonTool83.SharedProps.Caption = "Obrazac I&D"
        Appearance23.Image = CType(resources.GetObject("Appearance23.Image"), Object)
        ButtonTool84.SharedProps.AppearancesLarge.Appearance = Appearance23
        Appearance24.Image = CType(resources.GetObject("Appearance24.Image"), Object)
        ButtonTool84.SharedProps.AppearancesSmall.Appearance = Appearance24
        ButtonTool84.SharedProps.Caption = "Kraj rada"
        ButtonTool84.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        PopupMenuTool14.SharedProps.Caption = "&Servis"
        ButtonTool86.InstanceProps.IsFirstInGroup = True
        ButtonTool87.InstanceProps.IsFirstInGroup = True
        ButtonTool88.InstanceProps.IsFirstInGroup = True
        ButtonTool90.InstanceProps.IsFirstInGroup = True
        ButtonTool91.InstanceProps.IsFirstInGroup = True
        PopupMenuTool14.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool85, ButtonTool86, ButtonTool87, ButtonTool88, ButtonTool89, ButtonTool90, ButtonTool91, ButtonTool92})
        ButtonTool93.SharedProps.Caption = "Održavanje &baze podataka"
        ButtonTool94.SharedProps.Caption = "&Korisnik aplikacije"
        ButtonTool95.SharedProps.Caption = "Organizacijske jedinice"
        ButtonTool96.SharedProps.Caption = "Obrazac I&P"
        ButtonTool97.SharedProps.Caption = "&Pregled uplatnih računa doprinosa"
        ButtonTool98.SharedProps.Caption = "&Rekapitulacije obračuna"
        ButtonTool99.SharedProps.Caption = "&Matični karton radnika"
        ButtonTool100.SharedProps.Caption = "&Lista iznosa radnika"
        ButtonTool101.SharedProps.Caption = "&Zbirna lista iznosa (Obrazac ZAP-1)"
        ButtonTool102.SharedProps.Caption = "Z&birni matični karton (za ustanovu)"
        ButtonTool102.SharedProps.Visible = False
        PopupMenuTool15.SharedProps.Caption = "&TEST"
        PopupMenuTool15.SharedProps.Visible = False
        PopupMenuTool15.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool103, ButtonTool104})
        ButtonTool105.SharedProps.Caption = "&Virmani - !NEWCONCEPT!"
        ButtonTool106.SharedProps.Caption = "Obračun - !NEWCONCEPT!"
        PopupMenuTool16.SharedProps.Caption = "Doprinosi i porezi"
        ButtonTool109.InstanceProps.IsFirstInGroup = True
        PopupMenuTool16.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool107, ButtonTool108, ButtonTool109})
        PopupMenuTool17.SharedProps.Caption = "Obustave i osiguranja"
        ButtonTool112.InstanceProps.IsFirstInGroup = True
        PopupMenuTool17.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool110, ButtonTool111, ButtonTool112, ButtonTool113})
        PopupMenuTool18.SharedProps.Caption = "R-Sm matični podaci"
        PopupMenuTool18.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool114, ButtonTool115, ButtonTool116})
        PopupMenuTool19.SharedProps.Caption = "Kadrovski matični podaci"
        PopupMenuTool19.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool117, ButtonTool118, ButtonTool119, ButtonTool120, ButtonTool121, ButtonTool122})
        ButtonTool123.SharedProps.Caption = "Ručna korekcija iznosa"
        ButtonTool124.SharedProps.Caption = "Novosti"
        ButtonTool125.SharedProps.Caption = "Obračun drugog dohotka"
        ButtonTool126.SharedProps.Caption = "Prosjek elemenata"
        ButtonTool127.SharedProps.Caption = "Krizni Porez"
        ButtonTool128.SharedProps.Caption = "Obrazac IPP"
        ButtonTool129.SharedProps.Caption = "Počisti Stavke Kriznog Poreza Obračuna"
        ButtonTool130.SharedProps.Caption = "Počisti KP nepostojeće stavke"
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool6, PopupMenuTool11, PopupMenuTool12, ButtonTool27, ButtonTool28, ButtonTool29, ButtonTool30, ButtonTool31, ButtonTool32, ButtonTool33, ButtonTool34, ButtonTool35, ButtonTool36, ButtonTool37, ButtonTool38, ButtonTool39, ButtonTool40, ButtonTool41, ButtonTool42, ButtonTool43, ButtonTool44, PopupMenuTool13, ButtonTool51, ButtonTool52, ButtonTool53, ButtonTool54, ButtonTool55, ButtonTool56, ButtonTool57, ButtonTool58, ButtonTool59, ButtonTool60, ButtonTool61, ButtonTool62, ButtonTool63, ButtonTool64, ButtonTool65, ButtonTool66, ButtonTool67, ButtonTool68, ButtonTool69, ButtonTool70, ButtonTool71, ButtonTool72, ButtonTool73, ButtonTool74, ButtonTool75, ButtonTool76, ButtonTool77, ButtonTool78, ButtonTool79, ButtonTool80, ButtonTool81, ButtonTool82, ButtonTool83, ButtonTool84, PopupMenuTool14, ButtonTool93, ButtonTool94, ButtonTool95, ButtonTool96, ButtonTool97, ButtonTool98, ButtonTool99, ButtonTool100, ButtonTool101, ButtonTool102, PopupMenuTool15, ButtonTool105, ButtonTool106, PopupMenuTool16, PopupMenuTool17, PopupMenuTool18, PopupMenuTool19, ButtonTool123, ButtonTool124, ButtonTool125, ButtonTool126, ButtonTool127, ButtonTool128, ButtonTool129, ButtonTool130})
        Me.ultraToolbarsManager1.UseFlatMode = Infragistics.Win.DefaultableBoolean.True
        '
        '_Form1_Toolbars_Dock_Area_Left
        '
        Me._Form1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Form1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Form1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 50)
        Me._Form1_Toolbars_Dock_Area_Left.Name = "_Form1_Toolbars_Dock_Area_Left"
        Me._Form1_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 516)
        Me._Form1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.ultraToolbarsManager1
        '
        '_Form1_Toolbars_Dock_Area_Right
        '
        Me._Form1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Form1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Form1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(792, 50)
        Me._Form1_Toolbars_Dock_Area_Right.Name = "_Form1_Toolbars_Dock_Area_Right"
        Me._Form1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 516)
        Me._Form1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.ultraToolbarsManager1
        '
        '_Form1_Toolbars_Dock_Area_Top
        '
        Me._Form1_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Form1_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Form1_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Form1_Toolbars_Dock_Area_Top.Name = "_Form1_Toolbars_Dock_Area_Top"
        Me._Form1_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(792, 50)
        Me._Form1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.ultraToolbarsManager1
        '
        '_Form1_Toolbars_Dock_Area_Bottom
        '
        Me._Form1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Form1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Form1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 566)
        Me._Form1_Toolbars_Dock_Area_Bottom.Name = "_Form1_Toolbars_Dock_Area_Bottom"
        Me._Form1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(792, 0)
        Me._Form1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.ultraToolbarsManager1
        '
        'WindowDockingArea1
        '
        Me.WindowDockingArea1.Location = New System.Drawing.Point(0, 0)
        Me.WindowDockingArea1.Name = "WindowDockingArea1"
        Me.WindowDockingArea1.Size = New System.Drawing.Size(0, 0)
        Me.WindowDockingArea1.TabIndex = 5
        '
        'WindowDockingArea2
        '
        Me.WindowDockingArea2.Controls.Add(Me.DockableWindow2)
        Me.WindowDockingArea2.Dock = System.Windows.Forms.DockStyle.Left
        Me.WindowDockingArea2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.WindowDockingArea2.Location = New System.Drawing.Point(0, 50)
        Me.WindowDockingArea2.Name = "WindowDockingArea2"
        Me.WindowDockingArea2.Owner = Me.ultraDockManager1
        Me.WindowDockingArea2.Size = New System.Drawing.Size(199, 516)
        Me.WindowDockingArea2.TabIndex = 17
        '
        'DockableWindow2
        '
        Me.DockableWindow2.Controls.Add(Me.UltraExplorerBar1)
        Me.DockableWindow2.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow2.Name = "DockableWindow2"
        Me.DockableWindow2.Owner = Me.ultraDockManager1
        Me.DockableWindow2.Size = New System.Drawing.Size(194, 516)
        Me.DockableWindow2.TabIndex = 0
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me._Form1AutoHideControl)
        Me.Controls.Add(Me._Form1UnpinnedTabAreaLeft)
        Me.Controls.Add(Me._Form1UnpinnedTabAreaTop)
        Me.Controls.Add(Me._Form1UnpinnedTabAreaBottom)
        Me.Controls.Add(Me._Form1UnpinnedTabAreaRight)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me.WindowDockingArea2)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Bottom)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "frmMain"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.UltraExplorerBarContainerControl1.ResumeLayout(False)
        CType(Me.UltraTree2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraExplorerBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraExplorerBar1.ResumeLayout(False)
        CType(Me.UltraTree1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraDockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraTabbedMdiManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WindowDockingArea2.ResumeLayout(False)
        Me.DockableWindow2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
