' Declares two numeric editor controls as protected fields of a partial form class; WithEvents
' lets any part of the class bind their events with Handles clauses.
Option Explicit On 
Option Strict Off

Imports System.ComponentModel
Imports System.Windows.Forms
Imports VB = Microsoft.VisualBasic
Imports ValleVan.Win.Helper
Imports ValleVan.Resources
Imports ValleVan.Win.ValleVanForm
Imports Infragistics.Shared
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinEditors

Partial Public Class frmObracunNEW
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Because the field is WithEvents, assigning a new editor moves every Handles-bound event
    ''' handler onto that instance.
    ''' </summary>
    Protected WithEvents OBRACUNSKAOSNOVICA As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents osnovnioo As Infragistics.Win.UltraWinEditors.UltraNumericEditor

#End Region

End Class
