''' <summary>
''' A two-step form for a monthly tax report. On the first press of the print button or F4, the form
''' checks the month and the year. It then locks both fields, enlarges itself, fills
''' KrizniPorezStavke for that payment month and writes the count, net and tax sums into the wage
''' row of the numeric fields. The drugikorak flag then sends every later press to the second step
''' instead. The second step loads the first KORISNIK row and builds rptIPP from it and from every
''' numeric field, then opens it in a preview dialog. ValueChanged handlers keep the three total
''' fields equal to the sum of their four rows, and Escape closes the form.
''' </summary>
Public Class frmIPP
    Inherits System.Windows.Forms.Form


    Private Sub frmIPP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The connection string is set on load, so it is in place before any fill in the first
        ' step.
        Me.cn.ConnectionString = g_sCnnString

        ' The month is written as two digits, so March becomes "03", which matches the 01 to 12
        ' range that Ispis checks.
        mjesecobracuna.Value = Date.Today.Month.ToString("00")
        godinaobracuna.Value = Date.Today.Year

        ' The form starts small, showing only the first step, and Ispis enlarges it to 400 by 260.
        Me.Height = 104 : Me.Width = 252

    End Sub

    Private Sub btnZatvori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZatvori.Click
        Zatvori()
    End Sub

    Private Sub Zatvori()
        Me.Close()
    End Sub


    ''' <summary>
    ''' This stays False until Ispis passes both checks. Nothing in the form sets it back, so the
    ''' month and year stay read-only after the first step.
    ''' </summary>
    Private drugikorak As Boolean = False

    Private Sub btnIspis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIspis.Click
        If Not drugikorak Then Ispis() Else Ispis2()
    End Sub

    Private Sub Ispis()

        ' Focus, not Select: under Mono no window has the keys once the message closes, and Select
        ' gives them to no field of a form without them, so Esc (Zatvori) went nowhere.
        If Not (VGHelper.DBFunkcije.N20(mjesecobracuna.Value) >= 1 And VGHelper.DBFunkcije.N20(mjesecobracuna.Value) <= 12) Then
            ' Month 13 or 0 fails here. The warning is shown and the method returns before any
            ' flag, field or query changes.
            MessageBox.Show("Odaberite ispravan mjesec obračuna (od 01 do 12) za koji želite izvještaj!", "Ispis", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            mjesecobracuna.Focus() : Exit Sub
        End If

        If Not (VGHelper.DBFunkcije.N20(godinaobracuna.Value) >= 1900 And VGHelper.DBFunkcije.N20(godinaobracuna.Value) <= 2999) Then
            MessageBox.Show("Odaberite ispravnu godinu obračuna za koju želite izvještaj!", "Ispis", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            godinaobracuna.Focus() : Exit Sub
        End If

        ' The flag is set only after both checks pass, so bad input leaves the form in step one.
        drugikorak = True

        mjesecobracuna.ReadOnly = True
        godinaobracuna.ReadOnly = True

        Me.Height = 260 : Me.Width = 400 ' 2 Korak

        Me.Cursor = Cursors.WaitCursor

        ' The designer's command text is saved here so it can be put back at the end. Without
        ' that, a second run would append a second WHERE clause.
        Dim sqlCmd As String = daKrizniPorezStavke.SelectCommand.CommandText

        Dim sSviRadnici As String = ""
        If Not chkSviRadnici.Checked Then
            sSviRadnici = " AND KrizniPorezStavke.KrizniPorezStavkaIznos > 0 "
        End If

        ' Rows from an earlier fill are cleared first so they are not added into the sums again.
        dsKrizniPorez.KrizniPorezStavke.Clear()

        ' The parameters are cleared before adding, so repeated runs don't stack duplicate @Mjesec
        ' and @Godina entries.
        daKrizniPorezStavke.SelectCommand.Parameters.Clear()
        daKrizniPorezStavke.SelectCommand.Parameters.AddWithValue("@Mjesec", CInt(VGHelper.DBFunkcije.N20(mjesecobracuna.Value)))
        daKrizniPorezStavke.SelectCommand.Parameters.AddWithValue("@Godina", CInt(VGHelper.DBFunkcije.N20(godinaobracuna.Value)))

        daKrizniPorezStavke.SelectCommand.CommandText = sqlCmd & "WHERE  Month(DatumIsplate) = @Mjesec AND  Year(DatumIsplate) = @Godina"
        If Not chkSviRadnici.Checked Then
            ' When the checkbox is unchecked, only workers with a positive amount in the same
            ' month and year are kept. The subquery reuses both parameters.
            daKrizniPorezStavke.SelectCommand.CommandText = daKrizniPorezStavke.SelectCommand.CommandText & " AND  RadnikId IN (SELECT RadnikId FROM KrizniPorezStavke WHERE KrizniPorezStavkaIznos > 0 AND Year(DatumIsplate) = @Godina AND Month(DatumIsplate) = @Mjesec) "
        End If
        ' Grouping gives one filled row per RadnikID, so broj below counts workers, not items.
        daKrizniPorezStavke.SelectCommand.CommandText = daKrizniPorezStavke.SelectCommand.CommandText & " GROUP BY RadnikID "

        daKrizniPorezStavke.Fill(dsKrizniPorez.KrizniPorezStavke)
        ' The saved text is restored and the parameters are cleared, so the adapter is left as it
        ' was found.
        daKrizniPorezStavke.SelectCommand.CommandText = sqlCmd
        daKrizniPorezStavke.SelectCommand.Parameters.Clear()

        ' Punjenje izvještaja
        Dim broj As Integer = 0
        Dim osnov As Decimal = 0
        Dim porez As Decimal = 0

        For Each krizniporezstavkerow As KrizniPorezDS.KrizniPorezStavkeRow In dsKrizniPorez.KrizniPorezStavke

            ' For example, rows with net 1000 and 500 and tax 30 and 0 give broj 2, osnov 1500 and
            ' porez 30.
            broj += 1 : osnov += krizniporezstavkerow.KrizniPorezStavkaNeto : porez += krizniporezstavkerow.KrizniPorezStavkaIznos

        Next

        ' These assignments fire the ValueChanged handlers, so the total fields update at once.
        ' Only the wage row is filled from the data.
        numPlacaBroj.Value = broj : numPlacaOsnov.Value = osnov : numPlacaPorez.Value = porez

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub Ispis2()
        Me.Cursor = Cursors.WaitCursor

        Dim report As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        ' The blank ReportDocument made above is replaced by the rptIPP instance.
        report = New rptIPP

        Dim daKorisnik As New ZalbeNex.KORISNIKDataAdapter
        Dim dsKorisnik As New ZalbeNex.KORISNIKDataSet
        daKorisnik.Fill(dsKorisnik)

        ' The company details come from row 0. If the KORISNIK table is empty, Rows(0) throws
        ' before any report is shown.
        report.SetParameterValue("NAZIV", dsKorisnik.KORISNIK.Rows(0)("KORISNIK1NAZIV"))
        report.SetParameterValue("ADRESA", dsKorisnik.KORISNIK.Rows(0)("KORISNIK1ADRESA"))
        report.SetParameterValue("MJESTO", dsKorisnik.KORISNIK.Rows(0)("KORISNIK1MJESTO"))
        report.SetParameterValue("OIB", dsKorisnik.KORISNIK.Rows(0)("OIBKORISNIK"))

        report.SetParameterValue("GODINA", godinaobracuna.Text)
        report.SetParameterValue("MJESEC", mjesecobracuna.Text)

        report.SetParameterValue("PLACA_BROJ", numPlacaBroj.Value)
        report.SetParameterValue("MIR_BROJ", numMirovinaBroj.Value)
        report.SetParameterValue("DD_BROJ", numDDBroj.Value)
        report.SetParameterValue("DIV_BROJ", numDivBroj.Value)

        ' The amount parameters get the controls' displayed Text, while the counts get the numeric
        ' Value.
        report.SetParameterValue("PLACA_OSNOV", numPlacaOsnov.Text)
        report.SetParameterValue("MIR_OSNOV", numMirovinaOsnov.Text)
        report.SetParameterValue("DD_OSNOV", numDDOsnov.Text)
        report.SetParameterValue("DIV_OSNOV", numDivOsnov.Text)

        report.SetParameterValue("PLACA_POREZ", numPlacaPorez.Text)
        report.SetParameterValue("MIR_POREZ", numMirovinaPorez.Text)
        report.SetParameterValue("DD_POREZ", numDDPorez.Text)
        report.SetParameterValue("DIV_POREZ", numDivPorez.Text)

        report.SetParameterValue("BROJ_UK", numUKBroj.Value)
        report.SetParameterValue("OSNOV_UK", numUKOsnov.Text)
        report.SetParameterValue("POREZ_UK", numUKPorez.Text)

        ' PREGLED
        Dim pr As New frmPregledIzvjestaja
        pr.koji_izvjestaj(report)
        ' The cursor is reset before ShowDialog because the call blocks until the preview closes.
        Me.Cursor = Cursors.Default
        pr.ShowDialog()
    End Sub

    Private Sub frmIPP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F4
                ' F4 follows the same two-step dispatch as the print button.
                If Not drugikorak Then Ispis() Else Ispis2()
        End Select
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Escape on key-down closes the form, and returning True stops the key from going further.
        ' Other keys go to the base handling.
        If msg.Msg = Win32.WM_KEYDOWN Or msg.Msg = Win32.WM_SYSKEYDOWN Then
            Select Case keyData
                Case Keys.Escape
                    Zatvori() : Return True
                Case Else
                    Return MyBase.ProcessCmdKey(msg, keyData)
            End Select
        End If
    End Function

    Private Sub numBroj_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numPlacaBroj.ValueChanged, numMirovinaBroj.ValueChanged, numDDBroj.ValueChanged, numDivBroj.ValueChanged
        ' Any of the four counts changing recomputes the total, so 2, 1, 0 and 0 give 3.
        numUKBroj.Value = numPlacaBroj.Value + numMirovinaBroj.Value + numDDBroj.Value + numDivBroj.Value
    End Sub

    Private Sub numOsnov_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numPlacaOsnov.ValueChanged, numMirovinaOsnov.ValueChanged, numDDOsnov.ValueChanged, numDivOsnov.ValueChanged
        ' The net total is recomputed the same way from the four net fields.
        numUKOsnov.Value = numPlacaOsnov.Value + numMirovinaOsnov.Value + numDDOsnov.Value + numDivOsnov.Value
    End Sub

    Private Sub numPorez_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numPlacaPorez.ValueChanged, numMirovinaPorez.ValueChanged, numDDPorez.ValueChanged, numDivPorez.ValueChanged
        ' The tax total follows its four tax fields in the same way.
        numUKPorez.Value = numPlacaPorez.Value + numMirovinaPorez.Value + numDDPorez.Value + numDivPorez.Value
    End Sub
End Class
