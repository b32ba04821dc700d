' Loads a record picked in frmPregledObracuna("DD") into the form and opens the second tab for
' adding marked rows to it. The dataset is cleared and refilled for that ID, and its header values
' are copied into the editors. Whether corrections are allowed depends on zadnji_obracun and the
' lock flag. Position-change handling is held off while data is refilled, then run once by hand.
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System.text
Imports ZalbeNex

Partial Public Class frmObracunDD
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub PregledObracuna()

        Using d As New frmPregledObracuna("DD")
        d.ShowDialog()
        ' On Cancel nothing changes, and Using still disposes the dialog.
        If d.DialogResult = DialogResult.Cancel Then Exit Sub

        If d.OdabraniObracun Is Nothing = False Then
            UltraTabControl1.Tabs(1).Enabled = True : ubtnZapocniObracun.Text = "F9 - Dodaj označene radnike u trenutni obračun" : ubtnZapocniObracun.Tag = "dodaj"

            ' Corrections are allowed only when the picked ID equals what zadnji_obracun returns
            ' for it and Zakljucano is not True. Because this uses And rather than AndAlso,
            ' zadnji_obracun is called even for locked records.
            If d.OdabraniObracun = zadnji_obracun(d.OdabraniObracun) And d.Zakljucano <> True Then moguceispravke = True : CheckBox2.Enabled = True : CheckBox3.Enabled = True _
            Else moguceispravke = False : CheckBox2.Enabled = False : CheckBox3.Enabled = False
            UltraTabControl1.SelectedTab = UltraTabControl1.Tabs(1)

            ' This blocks m_cm_PositionChanged while binding and refilling, until the explicit
            ' call below runs it once on the loaded data.
            m_bDisablePosCHange = True
            m_cm = Me.BindingContext(ObracunDataSet1, "OBRACUN1")
            NapuniBrutoElemente()

            ' Clearing first keeps rows from a previously opened record from mixing with the new
            ' fill.
            ObracunDataSet1.Clear()
            daObracun.FillByIDOBRACUN(ObracunDataSet1, d.OdabraniObracun)
            ' A box is ticked only when its table has rows. An empty table clears the box and its
            ' flag.
            suspend_checkbox2 = True : obracunavaolaksice = (ObracunDataSet1.OBRACUN6.Rows.Count > 0) : CheckBox2.Checked = obracunavaolaksice : suspend_checkbox2 = False
            suspend_checkbox3 = True : obracunavaobustave = (ObracunDataSet1.OBRACUN5.Rows.Count > 0) : CheckBox3.Checked = obracunavaobustave : suspend_checkbox3 = False
            ' OBRACUN(0) expects the fill to return a header row; if none comes back, this
            ' indexing throws.
            mjesecisplate.Value = ObracunDataSet1.OBRACUN(0).Item("mjesecisplate")
            godinaisplate.Value = ObracunDataSet1.OBRACUN(0).Item("godinaisplate")
            sifraobracuna.Value = ObracunDataSet1.OBRACUN(0).Item("idobracun")
            DATUMOBRACUNASTAZA.Value = ObracunDataSet1.OBRACUN(0).Item("DATUMOBRACUNASTAZA")
            infrTxtOpis.Value = ObracunDataSet1.OBRACUN(0).Item("SVRHAOBRACUNA")

            MogucaIzmjenaZaglavljaObracuna(False)
            m_bDisablePosCHange = False
            m_cm_PositionChanged(Nothing, Nothing)

            If UltraGrid2.Rows.Count > 0 Then UltraGrid2.Rows(0).Selected = True
            UltraGrid2.Select()
        End If
        End Using

    End Sub

    Private Sub UltraGrid2_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid2.InitializeLayout

    End Sub

    Private Sub sifraobracuna_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sifraobracuna.Click

    End Sub
    Private Sub ubtnRekapitulacija_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubtnRekapitulacija.Click
        ' Saving first means frmKratkaSumarnaRekap reads the current values for sifraobracuna.
        SnimiObracunNaBazu()
        Using d As New frmKratkaSumarnaRekap(sifraobracuna.Value)
            d.ShowDialog()
        End Using
    End Sub

    Private Sub DATUMOBRACUNASTAZA_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DATUMOBRACUNASTAZA.ValueChanged

    End Sub

    Private Sub mjesecobracuna_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub sifraobracuna_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sifraobracuna.ValueChanged

    End Sub

    Private Sub mjesecisplate_MaskChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinMaskedEdit.MaskChangedEventArgs) Handles mjesecisplate.MaskChanged

    End Sub
#End Region

End Class
