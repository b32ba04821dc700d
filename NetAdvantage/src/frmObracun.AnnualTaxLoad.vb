' Keeps the worker row selected in UltraGrid2 in step with two date pickers and a text box,
' writing each edit back to the matching OBRACUN1 row and saving it through daObracun without
' recalculating. It also runs a year-end tax correction for every marked worker:
' GodisnjiObracunPoreza4All checks that the calculation is locked and paid in month 12, and clears
' earlier GodisnjiObracunPoreza rows. It then selects the grid rows one at a time, because the
' helpers read the current worker from UltraGrid2.Selected.Rows(0) rather than only from their
' arguments. GodisnjiObracunPoreza_LoadRadnik sums the year's amounts into the year* text boxes,
' and GodisnjiObracunPoreza_UcitajObracunRadnik fills the yearObracun* boxes. Shared form state,
' including the GodisnjiObracunPorezaValue flag, the SifraOpcina/TotalOpcina lists and the
' ispravak* text boxes, carries results between these steps.
#Region " Imports "

Option Explicit On 

Imports System.Data.SqlClient
Imports Microsoft.ApplicationBlocks.Data
Imports VGHelper.CtlHelper
Imports Infragistics.Win.UltraWinGrid
Imports Microsoft.Win32
Imports VB = Microsoft.VisualBasic
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

#End Region

Partial Public Class frmObracun
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the editors from the first selected row, falling back to the month's first and last
    ''' day when a cell is DBNull. Setting the pickers and text box raises their change handlers
    ''' while a row is selected, so a row change can write the values back and save them.
    ''' </summary>
    Private Sub UltraGrid2_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles UltraGrid2.AfterSelectChange

        Dim endDate, startDate As DateTime

        startDate = New DateTime(CInt(godinaobracuna.Value), CInt(mjesecobracuna.Value), 1)
        ' The last day of the month is the first day of the next month minus one day: for
        ' mjesecobracuna 2 this gives 28 or 29 depending on the year, and for month 12 AddMonths
        ' rolls into the next year correctly.
        endDate = startDate.AddMonths(1).AddDays(-1)

        If UltraGrid2.Selected.Rows.Count > 0 Then
            If UltraGrid2.Selected.Rows(0).Cells("PocetakPerioda").Value IsNot System.DBNull.Value Then
                Me.PocetakPeriodaDateTimePicker.Value = CType(UltraGrid2.Selected.Rows(0).Cells("PocetakPerioda").Value, Date)
            Else
                Me.PocetakPeriodaDateTimePicker.Value = startDate
            End If

            If UltraGrid2.Selected.Rows(0).Cells("ZavrsetakPerioda").Value IsNot System.DBNull.Value Then
                Me.ZavrsetakPeriodaDateTimePicker.Value = CType(UltraGrid2.Selected.Rows(0).Cells("ZavrsetakPerioda").Value, Date)
            Else
                Me.ZavrsetakPeriodaDateTimePicker.Value = endDate
            End If

            If UltraGrid2.Selected.Rows(0).Cells("ZasticeniIznos").Value IsNot System.DBNull.Value Then
                ' The cell's Object value is converted implicitly to text, so its decimal format
                ' follows the current culture, matching the comma-separated "0,00" fallback.
                zasticeniIznosText.Text = UltraGrid2.Selected.Rows(0).Cells("ZasticeniIznos").Value
            Else
                zasticeniIznosText.Text = "0,00"
            End If

            chkVolonterskiRadRadnik.Checked = getSelectedVolonterskiRad() <> 0

            ' Year totals are reloaded only while the annual tax mode flag is on, so ordinary row
            ' selection stays cheap.
            If GodisnjiObracunPorezaValue Then
                GodisnjiObracunPoreza_LoadRadnik(UltraGrid2.Selected.Rows(0).Cells("IdRadnik").Value)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes the picker value into the selected row, bracketed by BeginEdit/EndEdit on the
    ''' OBRACUN1 DataRow with the same IdRadnik. If no such row exists, indexing the Select result
    ''' with (0) throws.
    ''' </summary>
    Private Sub PocetakPeriodaDateTimePicker_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PocetakPeriodaDateTimePicker.ValueChanged
        If UltraGrid2.Selected.Rows.Count = 0 Then Exit Sub

        Dim idRadnika As Integer = UltraGrid2.Selected.Rows(0).Cells("IdRadnik").Value
        ObracunDataSet1.OBRACUN1.Select("IdRadnik = " & idRadnika.ToString)(0).BeginEdit()
        UltraGrid2.Selected.Rows(0).Cells("PocetakPerioda").Value = PocetakPeriodaDateTimePicker.Value
        ObracunDataSet1.OBRACUN1.Select("IdRadnik = " & idRadnika.ToString)(0).EndEdit()

        ' Every change is persisted immediately, so each picker change costs one database update.
        SpremiObracunBezPreracuna()
    End Sub

    ' As in SnimiObracunNaBazu, the flag keeps Mono's PositionChanged on AcceptChanges' reset from
    ' recalculating while the save's transaction is open.
    Private Sub SpremiObracunBezPreracuna()
        ' The previous flag value is kept and restored in Finally, so a caller that already set
        ' the flag keeps it set, even if Update throws.
        Dim bDisablePosChange As Boolean = m_bDisablePosCHange
        m_bDisablePosCHange = True
        Try
            Me.daObracun.Update(ObracunDataSet1)
        Finally
            m_bDisablePosCHange = bDisablePosChange
        End Try
    End Sub

    Private Sub ZavrsetakPeriodaDateTimePicker_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZavrsetakPeriodaDateTimePicker.ValueChanged
        If UltraGrid2.Selected.Rows.Count = 0 Then Exit Sub

        Dim idRadnika As Integer = UltraGrid2.Selected.Rows(0).Cells("IdRadnik").Value
        ObracunDataSet1.OBRACUN1.Select("IdRadnik = " & idRadnika.ToString)(0).BeginEdit()
        UltraGrid2.Selected.Rows(0).Cells("ZavrsetakPerioda").Value = ZavrsetakPeriodaDateTimePicker.Value
        ObracunDataSet1.OBRACUN1.Select("IdRadnik = " & idRadnika.ToString)(0).EndEdit()

        SpremiObracunBezPreracuna()
    End Sub

    ''' <summary>
    ''' This handles TextChanged, so every keystroke writes the raw text into the ZasticeniIznos
    ''' cell and triggers a save.
    ''' </summary>
    Private Sub zasticeniIznosText_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles zasticeniIznosText.TextChanged

        If UltraGrid2.Selected.Rows.Count = 0 Then Exit Sub

        Dim idRadnika As Integer = UltraGrid2.Selected.Rows(0).Cells("IdRadnik").Value
        ObracunDataSet1.OBRACUN1.Select("IdRadnik = " & idRadnika.ToString)(0).BeginEdit()
        UltraGrid2.Selected.Rows(0).Cells("ZasticeniIznos").Value = zasticeniIznosText.Text
        ObracunDataSet1.OBRACUN1.Select("IdRadnik = " & idRadnika.ToString)(0).EndEdit()

        SpremiObracunBezPreracuna()
    End Sub

#Region "GodisnjiObracunPrerez"

    ''' <summary>
    ''' The flag is set before any check and is left set on every exit path, so later row selections
    ''' keep loading year data. The batch relies on the grid selection to pass the current worker to
    ''' the helpers.
    ''' </summary>
    Private Sub GodisnjiObracunPoreza4All()
        GodisnjiObracunPorezaValue = True

        'provjeri da li je trenutni obracun zakljucan i u 12. mjesecu
        Dim idObracun As String
        Dim sqlQuery As String
        Dim sqlCon As SqlClient.SqlConnection
        Dim sqlComm As SqlClient.SqlCommand
        Dim sqlReader As SqlClient.SqlDataReader
        Dim leave As Boolean

        idObracun = sifraobracuna.Text

        sqlCon = New SqlConnection(g_sCnnString)
        sqlQuery = "SELECT Zaklj FROM Obracun WHERE IdObracun = @IdObracun"

        sqlComm = New SqlCommand(sqlQuery, sqlCon)
        sqlComm.Parameters.AddWithValue("@IdObracun", idObracun)
        If sqlCon.State <> ConnectionState.Open Then sqlCon.Open()

        ' Zaklj is converted to Boolean. A missing calculation makes ExecuteScalar return Nothing,
        ' which converts to False and leads to the warning.
        leave = sqlComm.ExecuteScalar()
        sqlCon.Close()

        ' Not binds only to the comparison, so the warning shows when the calculation is unlocked
        ' or when mjesecisplate is not 12. Val turns non-numeric text into 0, which also fails.
        If Not leave Or Not Val(mjesecisplate.Text) = 12 Then
            MessageBox.Show("Godišnji obračun poreza može se izraditi samo na zaključanom obračunu sa isplatom u 12. mjesecu.", "Godišnji obračun poreza", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' This answer is held in DoplataPorezaPrireza for the length of this run and reset to
        ' False at the end of the method.
        DoplataPorezaPrireza = MessageBox.Show("Želite li dopustiti doplatu poreza i prireza za radnike kojima je iznos poreza i prireza temeljem godišnjeg obračuna veći od uplaćenog iznosa?", "Doplata poreza i prireza", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes

        'brisanje kada pokrece 'napravi za sve' - on se ponavlja stoga mora obrisati 
        sqlQuery = "DELETE FROM GodisnjiObracunPoreza WHERE IdObracun = @IdObracun"

        sqlComm = New SqlCommand(sqlQuery, sqlCon)
        sqlComm.Parameters.AddWithValue("@IdObracun", idObracun)
        If sqlCon.State <> ConnectionState.Open Then sqlCon.Open()

        ' The delete runs before the confirmation below, so answering No still leaves no
        ' GodisnjiObracunPoreza rows for this IdObracun.
        sqlComm.ExecuteNonQuery()
        sqlCon.Close()

        utabRadnikZaduzenja.Tabs("obracunporeza").Visible = True
        utabRadnikZaduzenja.Tabs("obracunporeza").Selected = True

        If MessageBox.Show("Želite li obračunati godišnji ispravak poreza za odabrane radnike do nultog iznosa poreza i prireza?", "Obračunaj godišnji porez", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim pf As New ProgressForm

            Try
                SifraOpcina.Clear()
                TotalOpcina.Clear()

                ' Clears every selection first, because the loop below keeps exactly one row
                ' selected so that Selected.Rows(0) always names the worker being processed.
                For i As Integer = 0 To UltraGrid2.Rows.Count - 1
                    UltraGrid2.Rows(i).Selected = False
                Next
                pf.SetupAndShow(Me, "Započinjem obračun sa označenim radnicima!", True, False)

                For i As Integer = 0 To UltraGrid2.Rows.Count - 1
                    ' Deselecting the previous row before selecting the next keeps a single
                    ' selected row at each step.
                    If i > 0 Then UltraGrid2.Rows(i - 1).Selected = False
                    UltraGrid2.Rows(i).Selected = True

                    Dim idrad As Integer = CType(UltraGrid2.Rows(i).Cells("IdRadnik").Value, Integer)
                    ' VB's And does not short-circuit, so the 12-month check (and its mjeseciLabel
                    ' update) runs for every row. The worker is processed only when it returns
                    ' True and the oznacen cell is set.
                    If GodisnjiObracunPoreza_ProvjeriRadnika(idrad) And UltraGrid2.Rows(i).Cells("oznacen").Value Then
                        ' Progress is the row index over the last index: with 5 rows, row 2
                        ' reports 2 / 4 = 0.5.
                        pf.ShowProgress(i / (UltraGrid2.Rows.Count - 1), (UltraGrid2.Rows(i).Cells("Prezime").Value & " " & UltraGrid2.Rows(i).Cells("Ime").Value))

                        GodisnjiObracunPoreza_LoadRadnik(idrad)
                        ' True marks the batch run; the single-worker load path passes False.
                        GodisnjiObracunPoreza_Razlike(True)
                    End If
                Next

            Catch ex As Exception
                ' The first failing worker ends the loop. Finally still closes the progress form,
                ' and the municipality pass below runs anyway.
                MsgBox(ex.Message)
            Finally
                pf.Finish()
            End Try

            'ispravak poreza za razlicite opcine
            sqlQuery = "SELECT SifraOpcineStanovanja FROM Obracun1 WHERE IdObracun = @IdObracun GROUP BY SifraOpcineStanovanja"

            Dim sifraOpcine As Integer
            Dim IznosZaVratiti As Decimal, UkupnoSredstava As Decimal

            sqlComm = New SqlCommand(sqlQuery, sqlCon)
            sqlComm.Parameters.AddWithValue("@IdObracun", idObracun)
            If sqlCon.State <> ConnectionState.Open Then sqlCon.Open()

            sqlReader = sqlComm.ExecuteReader()
            While sqlReader.Read()
                For j As Integer = 0 To UltraGrid2.Rows.Count - 1
                    UltraGrid2.Rows(j).Selected = False
                Next j

                sifraOpcine = Integer.Parse(sqlReader.GetString(0)) 'ovo sa rijeci u broj
                ' Only codes present in SifraOpcina are handled; any others are skipped without a
                ' message. TotalOpcina is indexed by the same position, so the two lists must stay
                ' parallel.
                If SifraOpcina.Contains(sifraOpcine) Then
                    UkupnoSredstava = CDec(VirmaniPorezZaOpcinu(sifraOpcine.ToString)) + CDec(VirmaniPrirezZaOpcinu(sifraOpcine.ToString))
                    IznosZaVratiti = CDec(TotalOpcina(SifraOpcina.IndexOf(sifraOpcine)))

                    ' Both amounts must be positive to offer a refund. Otherwise a zero amount to
                    ' return reports completion first, then zero funds reports no funds. Negative
                    ' values fall through with no message.
                    If IznosZaVratiti > 0 And UkupnoSredstava > 0 Then

                        ' Full refund when the needed total fits in the funds: funds 1500 and need
                        ' 1200 take this branch, while need 1800 takes the partial branch.
                        If TotalOpcina(SifraOpcina.IndexOf(sifraOpcine)) <= UkupnoSredstava Then
                            If MessageBox.Show("Za općinu br." & sifraOpcine.ToString & " moguće je izvršiti potpun povrat preplate poreza i prireza. " & vbCrLf & "Sredstva za uplatu općini iznose " & UkupnoSredstava.ToString & "Kn, a za povrat je potrebno " & IznosZaVratiti.ToString & "Kn. " & vbCrLf & "Želite li izvršiti puni povrat sredstava?", "Potpuni povrat poreza", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                                pf = New ProgressForm
                                pf.SetupAndShow(Me, "Započinjem potpuni povrat sredstava za označene radnike!", True, False)

                                For j As Integer = 0 To UltraGrid2.Rows.Count - 1
                                    If j > 0 Then UltraGrid2.Rows(j - 1).Selected = False
                                    UltraGrid2.Rows(j).Selected = True

                                    Dim idrad As Integer = CType(UltraGrid2.Rows(j).Cells("IdRadnik").Value, Integer)
                                    ' The worker must also live in the municipality being
                                    ' processed, so each municipality's pass corrects only its own
                                    ' residents.
                                    If GodisnjiObracunPoreza_ProvjeriRadnika(idrad) And UltraGrid2.Rows(j).Cells("oznacen").Value And sifraOpcine = OpcinuRadnika(idrad) Then
                                        pf.ShowProgress(j / (UltraGrid2.Rows.Count - 1), (UltraGrid2.Rows(j).Cells("Prezime").Value & " " & UltraGrid2.Rows(j).Cells("Ime").Value))
                                        GodisnjiObracunPoreza_LoadRadnik(idrad)

                                        Dim PorezRadnikaIspravak, PrirezRadnikaIspravak As Decimal
                                        ' Reads the correction amounts that the load chain just
                                        ' left in the ispravak text boxes. Decimal.Parse follows
                                        ' the current culture and throws on empty text.
                                        PorezRadnikaIspravak = Decimal.Parse(ispravakPorezText.Text)
                                        PrirezRadnikaIspravak = Decimal.Parse(ispravakPrirezText.Text)

                                        GodisnjiObracunPoreza_IzmjeniObracunPlace(PorezRadnikaIspravak, PrirezRadnikaIspravak, True)
                                    End If
                                Next j

                                pf.Finish()
                            End If
                        Else
                            If MessageBox.Show("Za općinu br." & sifraOpcine.ToString & " nije moguće izvršiti potpun povrat preplate poreza i prireza. " & vbCrLf & "Sredstva za uplatu općini iznose " & UkupnoSredstava.ToString & "Kn, a za povrat je potrebno " & IznosZaVratiti.ToString & "Kn. " & vbCrLf & "Želite li svejedno iskoristiti dostupna sredstva?", "Parcijalni povrat poreza", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                                Dim UkupanIznosZaPovrat As Decimal

                                ' The share of each refund that can be paid is the funds divided
                                ' by the amount needed, rounded to two places: funds 1000 and need
                                ' 1200 give 0.83, shown as 83%.
                                UkupanIznosZaPovrat = Math.Round(UkupnoSredstava / IznosZaVratiti, 2)
                                If MessageBox.Show("Želite li svejedno iskoristiti dostupna sredstva povratom poreza i prireza od " & (UkupanIznosZaPovrat * 100).ToString & "%?", "Parcijalni povrat poreza", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                                    pf = New ProgressForm

                                    pf.SetupAndShow(Me, "Započinjem potpuni povrat sredstava za označene radnike!", True, False)

                                    For j As Integer = 0 To UltraGrid2.Rows.Count - 1
                                        If j > 0 Then UltraGrid2.Rows(j - 1).Selected = False
                                        UltraGrid2.Rows(j).Selected = True

                                        Dim idrad As Integer = CType(UltraGrid2.Rows(j).Cells("IdRadnik").Value, Integer)
                                        If GodisnjiObracunPoreza_ProvjeriRadnika(idrad) And UltraGrid2.Rows(j).Cells("oznacen").Value And sifraOpcine = OpcinuRadnika(idrad) Then
                                            pf.ShowProgress(j / (UltraGrid2.Rows.Count - 1), (UltraGrid2.Rows(j).Cells("Prezime").Value & " " & UltraGrid2.Rows(j).Cells("Ime").Value))
                                            GodisnjiObracunPoreza_LoadRadnik(idrad)

                                            Dim PorezRadnika, PrirezRadnika, IznosZaVratitiRadnik As Decimal
                                            PorezRadnika = Decimal.Parse(ispravakPorezText.Text)
                                            PrirezRadnika = Decimal.Parse(ispravakPrirezText.Text)

                                            IznosZaVratitiRadnik = UkupanIznosZaPovrat * (PorezRadnika + PrirezRadnika)

                                            ' Each worker's tax and surtax corrections are scaled
                                            ' by that share: 200 and 40 at 0.75 become 150 and 30.
                                            GodisnjiObracunPoreza_IzmjeniObracunPlace(PorezRadnika * UkupanIznosZaPovrat, PrirezRadnika * UkupanIznosZaPovrat, True)
                                        End If

                                    Next j

                                    pf.Finish()
                                End If
                            End If
                        End If

                    ElseIf IznosZaVratiti = 0 Then
                        MessageBox.Show("Za općinu " & sifraOpcine.ToString & " povrat poreza i prireza je već dovršen.", "Nema ispravka", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    ElseIf UkupnoSredstava = 0 Then
                        MessageBox.Show("Za općinu " & sifraOpcine.ToString & " nema dostupnih sredstava.", "Nema sredstava", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                End If
            End While
            ' The reader keeps sqlCon busy for the whole municipality loop; the per-worker helpers
            ' open their own connections, so this connection is closed only after the last code is
            ' read.
            sqlCon.Close()
        End If

        DoplataPorezaPrireza = False
    End Sub

    ''' <summary>
    ''' Counts the distinct pay months in the godinaisplate year in which the worker has an Obracun1
    ''' row, and returns True only for exactly 12. Two calculations in the same month count once, so
    ''' payments in months 1 to 11 give 11 and False. The count is also shown in mjeseciLabel.
    ''' </summary>
    Private Function GodisnjiObracunPoreza_ProvjeriRadnika(ByVal radnikId As Integer) As Boolean

        Dim idObracun As String
        Dim sqlQuery As String
        Dim sqlCon As SqlConnection
        Dim sqlComm As SqlCommand
        Dim godina, BrojMjeseci As Integer

        idObracun = sifraobracuna.Text
        ' Val yields 0 for non-numeric text, so no rows match and the check fails.
        godina = Val(godinaisplate.Text)

        sqlCon = New SqlConnection(g_sCnnString)
        sqlQuery = "SELECT Count(*) FROM (SELECT o.MjesecIsplate FROM Obracun1 o1" & _
                   " LEFT JOIN Obracun o ON o.IdObracun = o1.IdObracun" & _
                   " WHERE o.GodinaIsplate = " & godina.ToString() & _
                   " AND o1.IdRadnik = " & radnikId.ToString() & _
                   " GROUP BY o.MjesecIsplate) sub"
        sqlComm = New SqlCommand(sqlQuery, sqlCon)
        If sqlCon.State <> ConnectionState.Open Then sqlCon.Open()

        BrojMjeseci = sqlComm.ExecuteScalar()
        sqlCon.Close()

        mjeseciLabel.Text = BrojMjeseci.ToString()

        If BrojMjeseci <> 12 Then Return False

        Return True

    End Function

    ''' <summary>
    ''' Does nothing unless the annual tax mode flag is on. A worker without 12 pay months disables
    ''' the three action buttons and shows the warning panel. Otherwise the year totals fill the
    ''' year* text boxes and GodisnjiObracunPoreza_UcitajObracunRadnik continues the chain.
    ''' </summary>
    Private Sub GodisnjiObracunPoreza_LoadRadnik(ByVal radnikId As Integer)

        If Not GodisnjiObracunPorezaValue Then Exit Sub

        Dim idObracun As String
        Dim sqlQuery As String
        Dim sqlCon As SqlConnection
        Dim sqlComm As SqlCommand
        Dim sqlReader As SqlDataReader

        Dim godina As Integer

        idObracun = sifraobracuna.Text
        godina = Val(godinaisplate.Text)

        sqlCon = New SqlConnection(g_sCnnString)

        If Not GodisnjiObracunPoreza_ProvjeriRadnika(radnikId) Then
            unesiUObracunButton.Enabled = False
            unesiIspravkeButton.Enabled = False
            cancelButtonBtn.Enabled = False
            obracunPorezaWarningPanel.Visible = True
            Exit Sub
        Else
            unesiUObracunButton.Enabled = True
            unesiIspravkeButton.Enabled = True
            cancelButtonBtn.Enabled = True
            obracunPorezaWarningPanel.Visible = False
        End If

        ' The inner query gives one row per calculation in the year, with per-worker sums from
        ' OBRACUN2, OBRACUN3, OBRACUN4 and OBRACUN6, each wrapped in IsNull so that missing child
        ' rows count as 0. The outer query then adds these rows up across the year. The 12-month
        ' check above guarantees at least one inner row, so the outer sums are not NULL for
        ' GetDecimal.
        sqlQuery = "SELECT     Sum(Bruto)		As Bruto, " & _
                   "    Sum(Doprinosi)	As Doprinosi, " & _
                   "    Sum(Odbitak)	    As Odbitak, " & _
                   "    Sum(Olaksice)	    As Olaksice, " & _
                   "    Sum(Osnovica)	    As Osnovica, " & _
                   "    Sum(Porez)		As Porez, " & _
                   "    Sum(Prirez)       As Prirez" & _
                   " FROM " & _
                   " ( SELECT " & _
                   "    IsNull((SELECT Sum(o2.ObrIznos) FROM OBRACUN2 o2" & _
                   "             WHERE o.IdObracun = o2.IdObracun AND o1.IdRadnik = o2.IdRadnik AND o2.IdVrstaElementa = 2) , 0)" & _
                   "     As Bruto, " & _
                   "    IsNull((SELECT Sum(o3.ObracunatiDoprinos) FROM OBRACUN3 o3" & _
                   "            WHERE o.IdObracun = o3.IdObracun AND o1.IdRadnik = o3.IdRadnik AND o3.IdVrstaDoprinos = 2) , 0) " & _
                   "    As Doprinosi, " & _
                   "    IsNull(Sum(o1.IskoristenoOO), 0)			As Odbitak, " & _
                   "    IsNull((SELECT Sum(o6.IznosOlaksice) FROM OBRACUN6 o6" & _
                   "            WHERE o.IdObracun = o6.IdObracun AND o1.IdRadnik = o6.IdRadnik) , 0) " & _
                   "    As Olaksice, " & _
                   "    IsNull((SELECT Sum(o4.OsnovicaPorez) FROM OBRACUN4 o4" & _
                   "           WHERE o.IdObracun = o4.IdObracun AND o1.IdRadnik = o4.IdRadnik) , 0) " & _
                   "    As Osnovica, " & _
                   "    IsNull((SELECT Sum(o4.ObracunatiPorez) FROM OBRACUN4 o4" & _
                   "            WHERE o.IdObracun = o4.IdObracun AND o1.IdRadnik = o4.IdRadnik) , 0) " & _
                   "    As Porez, " & _
                   "    IsNull(Sum(o1.ObracunatiPrirez), 0)		As Prirez" & _
                   " FROM OBRACUN o " & _
                   " LEFT JOIN OBRACUN1 o1 ON o.IdObracun = o1.IdObracun" & _
                   " WHERE    o.GodinaIsplate = " & godina.ToString() & _
                   " AND    o1.IdRadnik = " & radnikId.ToString() & _
                   " GROUP BY    o.IdObracun, o.GodinaIsplate, o1.IdRadnik" & _
                   " ) sub"
        sqlComm = New SqlCommand(sqlQuery, sqlCon)
        If sqlCon.State <> ConnectionState.Open Then sqlCon.Open()

        sqlReader = sqlComm.ExecuteReader()
        sqlReader.Read()

        yearBrutoText.Text = sqlReader.GetDecimal(0).ToString()
        yearDoprinosiText.Text = sqlReader.GetDecimal(1).ToString()
        yearOdbitakText.Text = sqlReader.GetDecimal(2).ToString()
        yearOlaksiceText.Text = sqlReader.GetDecimal(3).ToString()
        yearOsnovicaText.Text = sqlReader.GetDecimal(4).ToString()
        yearPorezText.Text = sqlReader.GetDecimal(5).ToString()
        yearPrirezText.Text = sqlReader.GetDecimal(6).ToString()
        ' Net is gross less contributions, tax and surtax: 12000 - 2400 - 900 - 180 = 8520.
        yearNetoText.Text = (sqlReader.GetDecimal(0) - sqlReader.GetDecimal(1) - sqlReader.GetDecimal(5) - sqlReader.GetDecimal(6)).ToString()

        sqlCon.Close()

        GodisnjiObracunPoreza_UcitajObracunRadnik()

    End Sub

    ''' <summary>
    ''' Reads the worker from the selected grid row, so a row must be selected and it must be the
    ''' worker just loaded by GodisnjiObracunPoreza_LoadRadnik. A stored GodisnjiObracunPoreza row
    ''' for this year, calculation and worker takes precedence. Without one, the allowance is
    ''' computed from the year's data.
    ''' </summary>
    Private Sub GodisnjiObracunPoreza_UcitajObracunRadnik()

        Dim idObracun As String
        Dim sqlQuery As String
        Dim sqlCon As SqlConnection
        Dim sqlComm As SqlCommand
        Dim sqlReader As SqlDataReader

        Dim godina, brojac As Integer

        idObracun = sifraobracuna.Text
        godina = Val(godinaisplate.Text)

        Dim idRadnika As Integer = UltraGrid2.Selected.Rows(0).Cells("IdRadnik").Value

        sqlCon = New SqlConnection(g_sCnnString)
        sqlQuery = "SELECT Count(*) FROM GodisnjiObracunPoreza WHERE Godina = " & godina.ToString & " AND IdObracun = @IdObracun AND IdRadnik = " & idRadnika.ToString()
        sqlComm = New SqlCommand(sqlQuery, sqlCon)
        sqlComm.Parameters.AddWithValue("@IdObracun", idObracun)
        If sqlCon.State <> ConnectionState.Open Then sqlCon.Open()
        ' The Count(*) result converts directly to Integer; a nonzero value selects the stored-row
        ' branch.
        brojac = sqlComm.ExecuteScalar()
        sqlCon.Close()

        If brojac > 0 Then
            sqlQuery = "SELECT Odbitak, Olaksice, PoreznaOsnovica, Porez, Prirez, Neto" & _
                        " FROM GodisnjiObracunPoreza WHERE Godina = " & godina.ToString() & " AND IdObracun = @IdObracun AND IdRadnik = " & idRadnika.ToString()
            sqlComm = New SqlCommand(sqlQuery, sqlCon)
            sqlComm.Parameters.AddWithValue("@IdObracun", idObracun)
            If sqlCon.State <> ConnectionState.Open Then sqlCon.Open()
            sqlReader = sqlComm.ExecuteReader()
            sqlReader.Read()

            ' These columns are read with GetDouble, which throws unless the stored type is a
            ' floating-point one.
            yearObracunOdbitakText.Text = sqlReader.GetDouble(0).ToString()
            yearObracunOlaksiceText.Text = sqlReader.GetDouble(1).ToString()
            yearObracunOsnovicaText.Text = sqlReader.GetDouble(2).ToString()
            yearObracunPorezText.Text = sqlReader.GetDouble(3).ToString()
            yearObracunPrirezText.Text = sqlReader.GetDouble(4).ToString()
            yearObracunNetoText.Text = sqlReader.GetDouble(5).ToString()

            sqlCon.Close()

        Else
            ' For each pay month, the average faktOO times the average OsnovniOO gives that
            ' month's maximum allowance, and the months are then summed: 12 months at factor 1.0
            ' and base 4000 give 48000.
            sqlQuery = "SELECT       Sum(MaxOdbitak)	As MaxOdbitak " & _
                    "  FROM " & _
                    "( " & _
                    "     SELECT       " & _
                    "        IsNull(Avg(o1.faktOO) * Avg(o.OsnovniOO), 0)		As MaxOdbitak " & _
                    "      FROM OBRACUN o " & _
                    "      LEFT JOIN OBRACUN1 o1 ON o.IdObracun = o1.IdObracun " & _
                    "  WHERE  o.GodinaIsplate = " & godina.ToString() & _
                    "          AND   o1.IdRadnik = " & idRadnika.ToString() & _
                    "  GROUP BY   o.GodinaIsplate, o.MjesecIsplate, o1.IdRadnik  " & _
                    ") sub "
            sqlComm = New SqlCommand(sqlQuery, sqlCon)
            If sqlCon.State <> ConnectionState.Open Then sqlCon.Open()

            yearObracunOdbitakText.Text = CDec(sqlComm.ExecuteScalar()).ToString()

            ' The allowance is capped at gross minus contributions: 48000 against 40000 - 8000
            ' becomes 32000.
            If Decimal.Parse(yearObracunOdbitakText.Text) > (Decimal.Parse(yearBrutoText.Text) - Decimal.Parse(yearDoprinosiText.Text)) Then yearObracunOdbitakText.Text = (Decimal.Parse(yearBrutoText.Text) - Decimal.Parse(yearDoprinosiText.Text)).ToString()

            sqlCon.Close()

            ' Without a stored row, the relief amount is taken unchanged from the year total.
            yearObracunOlaksiceText.Text = yearOlaksiceText.Text
        End If

        ' Both branches have filled the yearObracun boxes before these run. False marks the
        ' single-worker path, as opposed to the batch run.
        GodisnjiObracunPoreza_RacunajObracunRadnik()
        GodisnjiObracunPoreza_Razlike(False)

    End Sub

#End Region

End Class
