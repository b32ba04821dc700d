#Region " Namespace imports "

Imports System.Data.SqlClient

Imports VB = Microsoft.VisualBasic
Imports Microsoft.ApplicationBlocks.Data

Imports ValleVan.Resources.Utility
Imports ZalbeNexBusinessFramework
Imports GarraBex.VGForms
Imports ZalbeNexBusinessFramework.Components
Imports ZalbeNexBusinessFramework.TableClasses
Imports ZalbeNexBusinessFramework.Constants
Imports GarraBex.GlobalRoutines
Imports GarraBex.Constants
Imports GarraBex.Obracun
Imports GarraBexComponents
Imports ZalbeNexBusinessFramework.BusinessLogicLayer
Imports ZalbeNexBusinessFramework.ResourcesConstants
Imports GarraBex.GlobalVariables

Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinMaskedEdit
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Shared
Imports Infragistics.Win

#End Region

Partial Public Class frmObracun

    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region


End Class
