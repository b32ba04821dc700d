' Computes a worker's hourly rate from the salary coefficient and length of service, and prepares
' the header of a new payroll run: padded months, the next run ID, and values copied from the
' latest run or set to defaults. It also finds the latest run in a given run's payout month and
' prints a worker's payslip. Group actions on workers ticked in the "oznacen" column let a dialog
' add or delete a gross or net element and then recalculate everyone through Obracun_Za_Sve, or
' remove the workers from the run and drop the run once it is empty. The members share the form's
' parameter controls, sifraobracuna, ObracunDataSet1 with daObracun and the m_bDisablePosCHange
' flag.
Option Explicit On 

Imports ValleVanLibrary
Imports VGHelper
Imports ZalbeNex
Imports System.Math
Imports System.Data.SqlClient
Imports ValleVan.Win.Helper
Imports System.Windows
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.Common
Imports System.Security.Cryptography
Imports Infragistics.Win.UltraWinToolbars

Partial Public Class frmObracun
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Sets the service outputs first, so callers get them even when the rate is 0. The worker's
  ''' monthly hours are the run's monthly fund divided by its weekly fund, times the worker's weekly
  ''' hours. Example: 160 / 40 × 40 = 160 hours; coefficient 1.5 × base 5000 = 7500, and 7500 / 160
  ''' = 46.875 per hour. Any exception in this arithmetic makes sat 0 and leaves the sub.
  ''' </summary>
  Public Sub Satnica(ByRef drow As DataRow, ByRef sat As Double, ByRef godinestaza As Decimal, ByRef mjesecistaza As Decimal, ByRef danistaza As Decimal)
    Dim tjednifondsatiradnik As Decimal
    Dim i_godinestaza As Integer
    Dim i_mjesecistaza As Integer
    Dim i_danistaza As Integer

    Dim radniko As Double

    ' Recognised months are passed as years (18 months gives 1.5). Service comes back as whole
    ' years, months and days, which are then copied into the Decimal ByRef outputs.
    VGHelper.VGOD.UkupanRadniStaz(drow("GODINESTAZA"), drow("MJESECISTAZA"), _
                                drow("DANISTAZA"), drow("datumzadnjegzaposlenjapromjenefondasati"), _
                                DATUMOBRACUNASTAZA.Value, drow("tjednifondsatistaz"), _
                                tjednifondsati.Value, drow("BROJPRIZNATIHMJESECI") / 12, _
                                i_godinestaza, i_mjesecistaza, i_danistaza)

    godinestaza = i_godinestaza
    mjesecistaza = i_mjesecistaza
    danistaza = i_danistaza

    ' A zero or negative coefficient gives a rate of 0 without any calculation.
    If drow("KOEFICIJENT") > 0 Then
      ' When the user's STAZUKOEFICIJENTU flag is set, the formula has no service term. Otherwise
      ' each full year of service adds 0.5 %.
      If dskorisnik.KORISNIK.Rows(0).Item("STAZUKOEFICIJENTU") Then
        'UZIMA SE U OBZIR STAŽ 
        Try
          tjednifondsatiradnik = mjesecnifondsati.Value / tjednifondsati.Value * drow("TJEDNIFONDSATI")
          radniko = drow("koeficijent") * OBRACUNSKAOSNOVICA.Value / tjednifondsatiradnik
          ' The rate is rounded to 8 decimals before it is handed back through sat.
          radniko = Round(radniko, 8)
        Catch ex As Exception
          sat = 0
          Exit Sub
        End Try
      Else
        'NE UZIMA SE U OBZIR STAŽ 
        Try
          tjednifondsatiradnik = mjesecnifondsati.Value / tjednifondsati.Value * drow("TJEDNIFONDSATI")
          ' A worker with 10 full years gets 10 / 2 / 100 = 0.05, so the rate is multiplied by
          ' 1.05.
          radniko = drow("koeficijent") * OBRACUNSKAOSNOVICA.Value * (1 + i_godinestaza / 2 / 100) / tjednifondsatiradnik
          radniko = Round(radniko, 8)
        Catch ex As Exception
          sat = 0
          Exit Sub
        End Try
      End If
      sat = radniko
    Else
      sat = 0
    End If
  End Sub

  Sub podesiparametreobracuna()
    ' A month typed as one digit is padded as the defaults are: run IDs ("yyyy-mm-nnn") are ordered as text.
    ' The padding changes no month, so the staž date typed for it stays.
    Dim datumStaza As Object = DATUMOBRACUNASTAZA.Value
    mjesecobracuna.Value = DBFunkcije.BrojVodeceNule(mjesecobracuna.Value, 2, 0, False, "")
    mjesecisplate.Value = DBFunkcije.BrojVodeceNule(mjesecisplate.Value, 2, 0, False, "")
    DATUMOBRACUNASTAZA.Value = datumStaza
    Dim maxmjesec As Integer = Date.DaysInMonth(godinaobracuna.Value, mjesecobracuna.Value)

    Dim cn As New SqlConnection
    Dim cmd As New SqlCommand
    cn.ConnectionString = ZalbeNex.Configuration.ConnectionString
    cmd.Connection = cn
    ' Only runs of type 'PL' whose ID starts with the payout year and month count. The LIKE
    ' pattern is built as "yyyy-mm-%".
    cmd.CommandText = "select max(idobracun) from obracun where VRSTAOBRACUNA = 'PL' AND idobracun like @uzorak"
    cmd.Parameters.Add("@uzorak", SqlDbType.VarChar).Value = godinaisplate.Value + "-" + mjesecisplate.Value + "-%"
    cn.Open()

    Try
      Dim zadnjiobracun As String
      zadnjiobracun = DBFunkcije.N2T(cmd.ExecuteScalar(), "").ToString.TrimEnd
      Dim zadnjireb As Integer

      ' With no earlier run in that payout month, numbering starts at 1.
      If zadnjiobracun = "" Then
        zadnjireb = 1
      Else
        ' The first 8 characters ("yyyy-mm-") are dropped and the rest is parsed as a number. For
        ' "yyyy-mm-007" that gives 7, so the next sequence is 8.
        zadnjireb = Integer.Parse(zadnjiobracun.Remove(0, 8)) + 1
      End If

      ' The sequence is padded to three digits, so 8 becomes "008". Because IDs are compared as
      ' text, they sort in order only while the sequence stays within 3 digits.
      sifraobracuna.Value = godinaisplate.Value + "-" + mjesecisplate.Value + "-" + String.Format("{0:000}", zadnjireb)

    Catch ex As Exception
      ' On any failure the message is shown and sifraobracuna keeps its previous value.
      MsgBox(ex.Message)
    End Try
    cn.Close()

  End Sub

  ''' <summary>
  ''' Fills the parameter controls for a new run. They come from the run with the greatest ID, which
  ''' is compared as text, or from today's date when no run exists yet.
  ''' </summary>
  Public Sub zadnjiobracun()
    Dim cn As New SqlConnection
    Dim cmd As New SqlCommand
    Dim dr As SqlDataReader
    cn.ConnectionString = ZalbeNex.Configuration.ConnectionString
    cmd.Connection = cn
    cmd.CommandText = "select max(idobracun) from obracun"
    cn.Open()

    Try
      dr = cmd.ExecuteReader()
      dr.Read()
      If Not dr.IsDBNull(0) Then
        'već postoji neki obračun
        Dim obr As New OBRACUNDataAdapter
        Dim obr_set As New OBRACUNDataSet
        ' The controls take their values from the first row of the run loaded here. osnovnioo is
        ' set to 2200 in both branches, whatever the stored run holds.
        obr.FillByIDOBRACUN(obr_set, dr.GetString(0))

        mjesecobracuna.Value = obr_set.OBRACUN.Rows(0).Item("mjesecobracuna")
        godinaobracuna.Value = obr_set.OBRACUN.Rows(0).Item("godinaobracuna")
        mjesecisplate.Value = obr_set.OBRACUN.Rows(0).Item("mjesecisplate")
        godinaisplate.Value = obr_set.OBRACUN.Rows(0).Item("godinaisplate")
        mjesecnifondsati.Value = obr_set.OBRACUN.Rows(0).Item("mjesecnifondsatiobracun")
        tjednifondsati.Value = obr_set.OBRACUN.Rows(0).Item("tjednifondsatiobracun")
        osnovnioo.Value = 2200
        OBRACUNSKAOSNOVICA.Value = obr_set.OBRACUN.Rows(0).Item("obracunskaosnovica")
        infrTxtOpis.Value = ""
      Else
        'ne postoji niti jedan obračun
        mjesecobracuna.Value = IIf(Today.Month = 1, 12, Today.Month - 1)
        godinaobracuna.Value = IIf(Today.Month = 1, Today.Year - 1, Today.Year)
        mjesecisplate.Value = Today.Month
        godinaisplate.Value = Today.Year
        mjesecobracuna.Value = DBFunkcije.BrojVodeceNule(mjesecobracuna.Value, 2, 0, False, "")
        mjesecisplate.Value = DBFunkcije.BrojVodeceNule(mjesecisplate.Value, 2, 0, False, "")
        godinaobracuna.Value = DBFunkcije.BrojVodeceNule(godinaobracuna.Value, 4, 0, False, "")
        godinaisplate.Value = DBFunkcije.BrojVodeceNule(godinaisplate.Value, 4, 0, False, "")
        ' Defaults are a 160-hour monthly fund, a 40-hour weekly fund and a calculation base of 0.
        mjesecnifondsati.Value = 160
        tjednifondsati.Value = 40
        osnovnioo.Value = 2200
        OBRACUNSKAOSNOVICA.Value = 0
        infrTxtOpis.Value = ""
      End If
    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
    cn.Close()

  End Sub

  ''' <summary>
  ''' Joins OBRACUN to itself on payout month and year, so the result is the greatest ID among all
  ''' runs paid in the same month as sIDObracun. ISNULL returns sIDObracun itself when no run
  ''' matches, for example when that ID is not in the table.
  ''' </summary>
  Private Function zadnji_obracun(ByVal sIDObracun As String)
    Dim cn As SqlConnection
    Dim cmd As New SqlCommand
    Dim dr As SqlDataReader

    cn = New SqlConnection
    cn.ConnectionString = ZalbeNex.Configuration.ConnectionString
    cmd.CommandText = "SELECT ISNULL(MAX(OBRACUN.IDOBRACUN), @idobracun) " & _
            "FROM OBRACUN INNER JOIN OBRACUN OBRACUN_1 ON OBRACUN.MJESECISPLATE = OBRACUN_1.MJESECISPLATE " & _
            "AND OBRACUN.GODINAISPLATE = OBRACUN_1.GODINAISPLATE " & _
            "WHERE (OBRACUN_1.IDOBRACUN = @idobracun)"
    cmd.CommandType = CommandType.Text
    cmd.Connection = cn
    cmd.Parameters.Add("@idobracun", SqlDbType.VarChar).Value = sIDObracun
    cn.Open()

    ' The Finally block closes the connection whether the read succeeds or throws.
    Try
      dr = cmd.ExecuteReader
      If dr.Read Then
        Return dr.GetString(0)
      Else
        Return ""
      End If
    Finally
      cn.Close()
    End Try

  End Function

#Region " Grupno brisanje i unos elemenata placa "

  ''' <summary>
  ''' All four group element actions follow one sequence. They check that the run may still be
  ''' changed and that at least one worker is ticked. The dialog gets the element kind and this form
  ''' as _CallerForm, so it works against this form's data. Only after OK is the grid refreshed and
  ''' the whole run recalculated.
  ''' </summary>
  Private Sub GrupnoUnesiBruto()
    If Not MoguceMijenjatiObracun() Then Exit Sub

    If BrojOznacenihRadnika() = 0 Then
      MessageBox.Show("Nema označenih radnika za izvršavanje ove akcije!", "Zadaci na označenim radnicima", MessageBoxButtons.OK, MessageBoxIcon.Warning)
      Exit Sub
    End If

    Dim frm As New frmObracunElementUnosZaSve
    frm.Text = "Unesi bruto element za označene radnike (" & BrojOznacenihRadnika() & " radnika)"
    frm.lblSifEle.Text = "Šifra bruto elementa:"
    frm.lblNazEle.Text = "Naziv bruto elementa:"
    frm._vrsta = TipElementaObracuna.Bruto
    frm._CallerForm = Me
    Dim _ProgressForm As New ProgressForm
    If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
      ugrdBruto.Refresh()
      Try
        'NAPRAVITI OBRAČUN I KREIRATI SUMARNE ELEMENTE
        _ProgressForm.SetupAndShow(Me, "Izračun u tijeku!", True, False)
        ' The recalculation rebuilds the summary elements for all workers. Finish sits in Finally,
        ' so the progress window closes even when the calculation throws.
        Obracun_Za_Sve(_ProgressForm)
      Catch ex As Exception
        MsgBox(ex.Message)
      Finally
        _ProgressForm.Finish()
      End Try
    End If
  End Sub

  ''' <summary>
  ''' Same sequence as the gross entry, but the dialog gets the Neto element kind and the net grid
  ''' is refreshed.
  ''' </summary>
  Private Sub GrupnoUnesiNeto()
    If Not MoguceMijenjatiObracun() Then Exit Sub

    If BrojOznacenihRadnika() = 0 Then
      MessageBox.Show("Nema označenih radnika za izvršavanje ove akcije!", "Zadaci na označenim radnicima", MessageBoxButtons.OK, MessageBoxIcon.Warning)
      Exit Sub
    End If

    Dim frm As New frmObracunElementUnosZaSve
    frm.Text = "Unesi neto element za označene radnike (" & BrojOznacenihRadnika() & " radnika)"
    frm.lblSifEle.Text = "Šifra neto elementa:"
    frm.lblNazEle.Text = "Naziv neto elementa:"
    frm._vrsta = TipElementaObracuna.Neto
    frm._CallerForm = Me
    Dim _ProgressForm As New ProgressForm
    If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
      ugrdNeto.Refresh()
      Try
        'NAPRAVITI OBRAČUN I KREIRATI SUMARNE ELEMENTE
        _ProgressForm.SetupAndShow(Me, "Izračun u tijeku!", True, False)
        Obracun_Za_Sve(_ProgressForm)
      Catch ex As Exception
        MsgBox(ex.Message)
      Finally
        _ProgressForm.Finish()
      End Try
    End If
  End Sub

  ''' <summary>
  ''' Uses the delete dialog instead of the entry dialog. After the element is removed, the run is
  ''' recalculated in the same way.
  ''' </summary>
  Private Sub GrupnoBrisiBruto()
    If Not MoguceMijenjatiObracun() Then Exit Sub

    If BrojOznacenihRadnika() = 0 Then
      MessageBox.Show("Nema označenih radnika za izvršavanje ove akcije!", "Zadaci na označenim radnicima", MessageBoxButtons.OK, MessageBoxIcon.Warning)
      Exit Sub
    End If

    Dim frm As New frmObracunElementGrupnoBrisi
    frm.Text = "Briši bruto element za označene radnike (" & BrojOznacenihRadnika() & " radnika)"
    frm.lblSifEle.Text = "Šifra bruto elementa:"
    frm.lblNazEle.Text = "Naziv bruto elementa:"
    frm._vrsta = TipElementaObracuna.Bruto
    frm._CallerForm = Me
    Dim _ProgressForm As New ProgressForm
    If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
      ugrdBruto.Refresh()
      Try
        'NAPRAVITI OBRAČUN I KREIRATI SUMARNE ELEMENTE
        _ProgressForm.SetupAndShow(Me, "Izračun u tijeku!", True, False)
        Obracun_Za_Sve(_ProgressForm)
      Catch ex As Exception
        MsgBox(ex.Message)
      Finally
        _ProgressForm.Finish()
      End Try
    End If
  End Sub

  ''' <summary>
  ''' Net counterpart of the group gross delete. It refreshes ugrdNeto before recalculating.
  ''' </summary>
  Private Sub GrupnoBrisiNeto()
    If Not MoguceMijenjatiObracun() Then Exit Sub

    If BrojOznacenihRadnika() = 0 Then
      MessageBox.Show("Nema označenih radnika za izvršavanje ove akcije!", "Zadaci na označenim radnicima", MessageBoxButtons.OK, MessageBoxIcon.Warning)
      Exit Sub
    End If

    Dim frm As New frmObracunElementGrupnoBrisi
    frm.Text = "Briši neto element za označene radnike (" & BrojOznacenihRadnika() & " radnika)"
    frm.lblSifEle.Text = "Šifra neto elementa:"
    frm.lblNazEle.Text = "Naziv neto elementa:"
    frm._vrsta = TipElementaObracuna.Neto
    frm._CallerForm = Me
    Dim _ProgressForm As New ProgressForm
    If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
      ugrdNeto.Refresh()
      Try
        'NAPRAVITI OBRAČUN I KREIRATI SUMARNE ELEMENTE
        _ProgressForm.SetupAndShow(Me, "Izračun u tijeku!", True, False)
        Obracun_Za_Sve(_ProgressForm)
      Catch ex As Exception
        MsgBox(ex.Message)
      Finally
        _ProgressForm.Finish()
      End Try
    End If

  End Sub

#End Region

  ''' <summary>
  ''' Prints the payslip of the worker currently selected in OBRACUN1 for the run shown in
  ''' sifraobracuna. The subreport's earlier payouts in the month come from a stored procedure. If
  ''' that fill fails, the message is shown and the report still opens with whatever
  ''' Prethodneisplate1 holds.
  ''' </summary>
  Private Sub Button9_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
    Dim rpt As New rptPlatnaLista
    Dim frm As New frmPregledIzvjestaja
    Dim con As New SqlClient.SqlConnection
    con.ConnectionString = ZalbeNex.Configuration.ConnectionString
    Dim par(0) As SqlClient.SqlParameter
    ' Size 11 matches the run ID format "yyyy-mm-nnn" (4 + 1 + 2 + 1 + 3 characters).
    par(0) = New SqlClient.SqlParameter("@IDOBRACUN", SqlDbType.VarChar, 11)
    par(0).Value = sifraobracuna.Value
    Dim objDataSet As New DataSet
    Try
      Microsoft.ApplicationBlocks.Data.SqlHelper.FillDataset(con, CommandType.StoredProcedure, "S_OD_OBRACUN_PRETHODNE_ISPLATE_U_MJESECU", _
                       Prethodneisplate1, New String() {"PRETHODNEISPLATE"}, par)

    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
    Dim cmCurrencyManager As CurrencyManager
    cmCurrencyManager = Me.BindingContext(ObracunDataSet1, "OBRACUN1")
    Dim Radnik As DataRowView = cmCurrencyManager.Current

    rpt.Database.Tables("OBRACUN").SetDataSource(ObracunDataSet1.OBRACUN)
    rpt.Database.Tables("OBRACUN1").SetDataSource(ObracunDataSet1.OBRACUN1)
    rpt.Database.Tables("OBRACUN2").SetDataSource(ObracunDataSet1.OBRACUN2)
    rpt.Database.Tables("OBRACUN3").SetDataSource(ObracunDataSet1.OBRACUN3)
    rpt.Database.Tables("OBRACUN4").SetDataSource(ObracunDataSet1.OBRACUN4)
    rpt.Database.Tables("OBRACUN5").SetDataSource(ObracunDataSet1.OBRACUN5)
    rpt.Database.Tables("OBRACUN6").SetDataSource(ObracunDataSet1.OBRACUN6)
    rpt.Database.Tables("OBRACUN7").SetDataSource(ObracunDataSet1.OBRACUN7)
    Dim rptOstale As CrystalDecisions.CrystalReports.Engine.ReportDocument

    rptOstale = rpt.OpenSubreport("rptOstaleIsplate.rpt")
    rptOstale.Database.Tables("PRETHODNEISPLATE").SetDataSource(Prethodneisplate1.PRETHODNEISPLATE)

    ' The selection formula limits the report to this run and to the selected worker's IDRADNIK.
    rpt.RecordSelectionFormula = "{OBRACUN.IDOBRACUN} = '" & sifraobracuna.Value & "' AND {OBRACUN1.IDRADNIK} = " & Radnik.Item("IDRADNIK")
    ' Header parameters are read from the first row of the user table dskorisnik.
    rpt.SetParameterValue("NAZIV_FIRME", dskorisnik.KORISNIK.Rows(0).Item("KORISNIK1NAZIV"))
    rpt.SetParameterValue("ADRESA_FIRME", dskorisnik.KORISNIK.Rows(0).Item("KORISNIK1ADRESA"))
    rpt.SetParameterValue("ADRESA_FIRME2", dskorisnik.KORISNIK.Rows(0).Item("KORISNIK1MJESTO"))
    rpt.SetParameterValue("MATICNI_BROJ", dskorisnik.KORISNIK.Rows(0).Item("MBKORISNIK"))
    rpt.SetParameterValue("TELEFON", dskorisnik.KORISNIK.Rows(0).Item("KONTAKTTELEFON"))
    rpt.SetParameterValue("FAX", dskorisnik.KORISNIK.Rows(0).Item("KONTAKTFAX"))
    frm.koji_izvjestaj(rpt)
    frm.ShowDialog()

  End Sub

  Private Sub GrupnoBrisiRadnikeIzObracuna()
    If Not MoguceMijenjatiObracun() Then Exit Sub

    If BrojOznacenihRadnika() = 0 Then
      MessageBox.Show("Nema označenih radnika za izvršavanje ove akcije!", "Zadaci na označenim radnicima", MessageBoxButtons.OK, MessageBoxIcon.Warning)
      Exit Sub
    End If
    ' When every row is ticked, removing them also cancels the run, so the prompt says so.
    If BrojOznacenihRadnika() = UltraGrid2.Rows.Count Then
      'Brišem sve radnike u obračunu, što znači da želim poništiti obračun
      If MessageBox.Show("Sigurno želite brisanje svih radnika iz obračuna i poništavanje trenutnog obračuna?", "Briši označene radnike iz obračuna", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
    Else
      If MessageBox.Show("Sigurno želite brisanje označenih radnika iz obračuna?", "Briši označene radnike iz obračuna", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
    End If

    Me.Cursor = Cursors.WaitCursor

    ' Suppresses the position-change handling while the active row is moved from worker to worker.
    m_bDisablePosCHange = True
    Dim Radnik As DataRowView
    Try
    ' Runs from the last row to the first, so deleting a row does not shift the rows still to be
    ' visited.
    For i As Integer = UltraGrid2.Rows.Count - 1 To 0 Step -1
      If UltraGrid2.Rows(i).Cells("oznacen").Value Then
        Dim idradnika As String
        Dim idobracuna As String
        idradnika = UltraGrid2.Rows(i).Cells("idradnik").Value
        idobracuna = sifraobracuna.Text

        Dim Conn As New SqlConnection
        Conn.ConnectionString = ZalbeNex.Configuration.ConnectionString
        ' This worker's rows in KrizniPorezStavke are deleted in the database at once, before the
        ' dataset changes are saved.
        Dim cmd As New SqlCommand("DELETE FROM KrizniPorezStavke" _
                & " WHERE RadnikID = @RadnikID" _
                & " AND ObracunID = @ObracunID")
        cmd.Parameters.AddWithValue("@RadnikID", idradnika)
        cmd.Parameters.AddWithValue("@ObracunID", idobracuna)

        If Conn.State = ConnectionState.Closed Then
          Conn.Open()
        End If
        cmd.Connection = Conn

        Try
          cmd.ExecuteNonQuery()
        Finally
          Conn.Close()
        End Try
        ' Making the row active moves the binding position, so Current is this worker's OBRACUN1
        ' row. Delete only marks it until the Update below.
        UltraGrid2.ActiveRow = UltraGrid2.Rows(i)
        Radnik = Me.BindingContext(ObracunDataSet1, "OBRACUN1").Current
        Radnik.Delete()
      End If
    Next
    Catch
      ' On an error the flag and the cursor are restored before the exception is rethrown to the
      ' caller.
      m_bDisablePosCHange = False
      Me.Cursor = Cursors.Default
      Throw
    End Try

    Try
      ' Saves the marked deletions. A failure is shown, and the steps below still run.
      Me.daObracun.Update(ObracunDataSet1)
    Catch ex As Exception
      MsgBox(ex.Message)
    End Try

    ' When no worker remains, the run header in OBRACUN is deleted and saved as well, and
    ' ZapocniPonovo is called.
    If ObracunDataSet1.OBRACUN1.Rows.Count = 0 Then
      Dim RadnikuObracunu As DataRowView
      RadnikuObracunu = Me.BindingContext(ObracunDataSet1, "OBRACUN").Current
      RadnikuObracunu.Delete()
      Me.BindingContext(ObracunDataSet1, "OBRACUN").EndCurrentEdit()

      Try
        Me.daObracun.Update(ObracunDataSet1)
      Catch ex As Exception
        MsgBox(ex.Message)
      End Try

      ZapocniPonovo()
    End If

    m_bDisablePosCHange = False
    ' The handler is called once by hand, because position changes were ignored while the rows
    ' were being deleted.
    m_cm_PositionChanged(Nothing, Nothing)

    Me.Cursor = Cursors.Default
  End Sub

End Class
