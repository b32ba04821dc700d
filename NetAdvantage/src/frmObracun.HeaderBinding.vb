' Binds the form's header editors to columns of the OBRACUN table in dsObracun. All the editors
' share one binding manager, so they show and edit the same current row, and moving that row's
' position refreshes them together.
Option Strict Off
Option Explicit On

Partial Public Class frmObracun
    Inherits System.Windows.Forms.Form

#Region "Private definitions"
#End Region

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Numeric editor for the osnovnioo column of the current OBRACUN row, bound in postavibinding.
    ''' </summary>
    Protected WithEvents osnovnioo As Infragistics.Win.UltraWinEditors.UltraNumericEditor
#End Region

#Region "Form methods"
#Region "Databinding"

    ''' <summary>
    ''' Call this once per form: binding the same Value property a second time raises
    ''' ArgumentException.
    ''' </summary>
    Private Sub postavibinding()
        ' Povezivanje DataSeta i kontrola u formi
        mjesecobracuna.DataBindings.Add("Value", dsObracun.OBRACUN, "mjesecobracuna")
        godinaobracuna.DataBindings.Add("Value", dsObracun.OBRACUN, "godinaobracuna")
        mjesecisplate.DataBindings.Add("Value", dsObracun.OBRACUN, "mjesecisplate")
        godinaisplate.DataBindings.Add("Value", dsObracun.OBRACUN, "godinaisplate")
        ' These control names differ from their column names, which end in obracun.
        tjednifondsati.DataBindings.Add("Value", dsObracun.OBRACUN, "tjednifondsatiobracun")
        mjesecnifondsati.DataBindings.Add("Value", dsObracun.OBRACUN, "mjesecnifondsatiobracun")
        ' sifraobracuna shows the row key idobracun.
        sifraobracuna.DataBindings.Add("Value", dsObracun.OBRACUN, "idobracun")
        osnovnioo.DataBindings.Add("Value", dsObracun.OBRACUN, "osnovnioo")
        DATUMOBRACUNASTAZA.DataBindings.Add("Value", dsObracun.OBRACUN, "datumobracunastaza")
        OBRACUNSKAOSNOVICA.DataBindings.Add("Value", dsObracun.OBRACUN, "OBRACUNSKAOSNOVICA")
        infrTxtOpis.DataBindings.Add("Value", dsObracun.OBRACUN, "SVRHAOBRACUNA")
    End Sub

#End Region
#End Region

End Class
