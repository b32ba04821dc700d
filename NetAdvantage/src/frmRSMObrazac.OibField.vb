' Adds to the form's partial class one masked-edit input control, declared as an event-raising
' field.
Imports Infragistics
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports System
Imports ValleVan.Win.Helper

Partial Public Class frmRSMObrazac
    Inherits System.Windows.Forms.Form

#Region "GUI fields"
    ''' <summary>
    ''' WithEvents lets methods with Handles clauses in this class receive this control's events.
    ''' </summary>
    Private WithEvents oibobveznika As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
#End Region

End Class
