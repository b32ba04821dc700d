' Builds a payroll recapitulation for one employee as description/amount rows in table b of
' DsRekapitulacija1, and computes the special crisis tax that some of those rows use.
' Rekapitulacija starts from gross pay and keeps a running amount in overview. It subtracts health
' contributions from OBRACUN3 and recognised reliefs from OBRACUN6, then reads personal deductions
' and surtax from OBRACUN1, taxes from OBRACUN4 and deductions from OBRACUN5. IzracunajKrizni
' returns 0 unless chkKrizniPorez is checked. When it does calculate, it picks a rate bracket,
' offsets crisis tax already paid earlier in the same month, and saves the result to
' KrizniPorezStavke through daKrizniPorezStavke. Rows appear in the order they are added, so
' reordering the blocks reorders the display.
Imports ZalbeNex
Imports VGHelper

Partial Public Class frmObracun
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds table b for the employee in DRV. When IPIDENTIFIKATOR is 99, the deduction, tax,
    ''' surtax and net rows show 0, and the payout row shows only net allowances. The gross,
    ''' contribution, relief, crisis-tax and deduction rows still show their amounts.
    ''' </summary>
    Private Sub Rekapitulacija(ByVal DRV As DataRowView)
        Dim maxolaksica, ukupnoolaksica, ukupnoporez, ISKORISTENOOO, porezniprirez As Decimal
        Dim ukupnobruto, ukupnoneto, porezOsnovica, overview, OsobniOdbitak As Decimal
        Dim dr As DataRow
        Dim godine, mjeseci, dani As Object
        Dim iznosSatnice As Object
        Dim ukupnoneto1 As Decimal
        Dim zaIsplatu As Object
        Dim ukupnoolaksicazageneriranjeizracun As Decimal = 0
        Dim ur As DataRow
        Dim ukupnoobustave As Decimal = 0
        Dim overview1 As Decimal

        ' pomocna sums each relief group's raw reliefs. pomocna1 sums the part of each group that
        ' its maximum still allows. The gap between them later lowers the payout.
        Dim pomocna As Decimal = 0
        Dim pomocna1 As Decimal = 0

        Satnica(DRV.Row, iznosSatnice, godine, mjeseci, dani)

        Label9.Text = "godine: " & godine & "mjeseci: " & mjeseci & "dana: " & dani
        Label11.Text = iznosSatnice

        ' Clearing first keeps rows from the previously shown employee out of the table.
        ' Constraints are relaxed because each added row fills only opis and iznos.
        DsRekapitulacija1.b.Clear()
        DsRekapitulacija1.EnforceConstraints = False

        'dodaj satnicu

        ur = DsRekapitulacija1.b.NewRow()
        ur("opis") = "Staž"
        ur("iznos") = godine & "g " & mjeseci & "m " & dani & "d"
        DsRekapitulacija1.b.Rows.Add(ur)


        ur = DsRekapitulacija1.b.NewRow()
        ur("opis") = "Satnica"
        ' Eight decimals are kept for the hourly rate, so 12.5 is shown as 12.50000000 in the
        ' current culture's separators.
        ur("iznos") = String.Format("{0:#,##0.00000000}", iznosSatnice)
        DsRekapitulacija1.b.Rows.Add(ur)

        ukupnobruto = UkupniBruto(DRV("idradnik"))
        ukupnoneto = UkupniNeto(DRV("idradnik"))

        overview1 = ukupnobruto

        ur = DsRekapitulacija1.b.NewRow()
        ur("opis") = "Bruto primanja"
        ur("iznos") = String.Format("{0:#,##0.00}", ukupnobruto)
        DsRekapitulacija1.b.Rows.Add(ur)

        ' overview starts at gross pay. The contribution loop and the relief total reduce it, and
        ' every later tax and net figure derives from it.
        overview = ukupnobruto


        '  Zdravstvenoosiguranje
        '=> Neto=Bruto-Doprinosi

        For Each dr In ObracunDataSet1.OBRACUN3.Rows
            ' Only type 2 contributions of this employee are listed and subtracted. With gross
            ' 10,000.00 and one such row of 2,000.00, overview becomes 8,000.00.
            If dr!idradnik = DRV("idradnik") And dr.Item("idvrstadoprinos") = 2 Then
                ur = DsRekapitulacija1.b.NewRow()
                ur("opis") = " > " & dr!nazivdoprinos
                ur("iznos") = String.Format("{0:#,##0.00}", dr!obracunatidoprinos)
                DsRekapitulacija1.b.Rows.Add(ur)
                overview = overview - dr.Item("obracunatidoprinos")
                ukupnoolaksicazageneriranjeizracun = ukupnoolaksicazageneriranjeizracun + dr.Item("obracunatidoprinos")
            End If
        Next

        ukupnoolaksica = 0
        'Suma svih olaksica za mjesec od stvarnog obracuna, ne mora imati svaka olaksica nužno i obracun
        '=> Hendlati olaksice


        Dim dsss As DataView = New DataView

        ' The DataView serves only to reach OBRACUN6 for Compute. No filter or sort is set on it.
        dsss.Table = ObracunDataSet1.OBRACUN6


        For Each rrrr As DataRow In dsGrupeOlaksica.GRUPEOLAKSICA.Rows

            ' Max and Sum are filtered by employee and relief group. Compute yields DBNull when no
            ' row matches, and the result passes through N20 before use.
            maxolaksica = N20(dsss.Table.Compute("Max(MAXIMALNIIZNOSGRUPE)", "idradnik= " & " " & DRV("idradnik") & " " & "and IDGRUPEOLAKSICA= " & rrrr!idgrupeolaksica))


            ukupnoolaksica = N20(dsss.Table.Compute("SUM(obracunataolaksica)", "idradnik= " & " " & DRV("idradnik") & " " & "and IDGRUPEOLAKSICA= " & rrrr!idgrupeolaksica))
            ' Reliefs already used this month for the same group come from the calculation code in
            ' sifraobracuna.Text.
            ISKORISTENOOO = UkupnoOlaksicaUMjesecu(DRV("idradnik"), sifraobracuna.Text, rrrr!idgrupeolaksica)

            Dim porezOsnivica As Decimal = maxolaksica - ISKORISTENOOO

            Dim KoefUmanjDopraDec As Decimal
            ' A group contributes nothing when reliefs already used this month cover its whole
            ' maximum. Otherwise its reliefs count, held to what the maximum has left.
            If (porezOsnivica <= 0) Then
                KoefUmanjDopraDec = 0
            Else
                KoefUmanjDopraDec = porezOsnivica
                ' This takes the smaller of the room left and the group's reliefs. With maximum
                ' 500 and 200 used, 300 is left: reliefs of 250 count 250, reliefs of 400 count
                ' 300.
                If (KoefUmanjDopraDec > ukupnoolaksica) Then
                    KoefUmanjDopraDec = ukupnoolaksica
                Else
                    KoefUmanjDopraDec = porezOsnivica
                End If
            End If

            pomocna = pomocna + ukupnoolaksica
            pomocna1 = pomocna1 + KoefUmanjDopraDec


        Next

        ur = DsRekapitulacija1.b.NewRow()
        ur("opis") = "Ukupno porezno priznate olakšice"
        ur("iznos") = String.Format("{0:#,##0.00}", pomocna1)
        DsRekapitulacija1.b.Rows.Add(ur)

        ' Recognised reliefs lower the amount before tax. Continuing the example with 500
        ' recognised, overview is 7,500.00.
        overview = overview - pomocna1

        OsobniOdbitak = 0
        porezOsnovica = 0
        ' These totals are reset before the personal deduction and tax blocks refill them. The
        ' relief loop reused ISKORISTENOOO.
        ISKORISTENOOO = 0
        ukupnoporez = 0

        'pRIMJENJENI ODBITAK
        ISKORISTENOOO = ObracunDataSet1.OBRACUN1.Compute("Sum(ISKORISTENOOO)", "idradnik= " & " " & DRV("idradnik"))

        ur = DsRekapitulacija1.b.NewRow()
        ur("opis") = "Ukupno osobni odbitak"
        If DRV("IPIDENTIFIKATOR") = 99 Then
            ur("iznos") = String.Format("{0:#,##0.00}", 0)
        Else
            ur("iznos") = String.Format("{0:#,##0.00}", ISKORISTENOOO)
        End If
        DsRekapitulacija1.b.Rows.Add(ur)


        ur = DsRekapitulacija1.b.NewRow()
        ur("opis") = "Porezna osnovica"
        If DRV("IPIDENTIFIKATOR") = 99 Then
            ur("iznos") = String.Format("{0:#,##0.00}", 0)
        Else
            ' The tax base is computed only for display. Overview 7,500.00 less a 2,500.00
            ' deduction shows 5,000.00.
            ur("iznos") = String.Format("{0:#,##0.00}", overview - ISKORISTENOOO)
        End If
        DsRekapitulacija1.b.Rows.Add(ur)

        ' Porez na dohodak
        For Each dr In ObracunDataSet1.OBRACUN4
            ' Taxes are summed for this employee even when IPIDENTIFIKATOR is 99. Only the total
            ' row is forced to 0.
            If dr!idradnik = DRV("idradnik") Then
                ur = DsRekapitulacija1.b.NewRow()
                ur("opis") = " > " & dr!nazivporez
                ur("iznos") = String.Format("{0:#,##0.00}", dr!obracunatiporez)
                DsRekapitulacija1.b.Rows.Add(ur)

                ukupnoporez = ukupnoporez + dr.Item("obracunatiporez")

            End If
        Next


        ur = DsRekapitulacija1.b.NewRow()
        ur("opis") = "Ukupno porez"
        If DRV("IPIDENTIFIKATOR") = 99 Then
            ur("iznos") = String.Format("{0:#,##0.00}", 0)
        Else
            ur("iznos") = String.Format("{0:#,##0.00}", ukupnoporez)
        End If

        DsRekapitulacija1.b.Rows.Add(ur)

        ' Prirez
        porezniprirez = ObracunDataSet1.OBRACUN1.Compute("Sum(obracunatiprirez)", "idradnik= " & " " & DRV("idradnik"))

        ' Surtax comes from the OBRACUN1 sum read just above. Like tax, it is shown as 0 for
        ' identifier 99.
        ur = DsRekapitulacija1.b.NewRow()
        ur("opis") = "Prirez"

        If DRV("IPIDENTIFIKATOR") = 99 Then
            ur("iznos") = String.Format("{0:#,##0.00}", 0)
        Else
            ur("iznos") = String.Format("{0:#,##0.00}", porezniprirez)
        End If
        DsRekapitulacija1.b.Rows.Add(ur)

        ur = DsRekapitulacija1.b.NewRow()
        ur("opis") = "Ukupno porez i prirez"

        If DRV("IPIDENTIFIKATOR") = 99 Then
            ur("iznos") = String.Format("{0:#,##0.00}", 0)
        Else
            ur("iznos") = String.Format("{0:#,##0.00}", porezniprirez + ukupnoporez)
        End If

        DsRekapitulacija1.b.Rows.Add(ur)

        ' Neto naknade/opce
        ukupnoneto1 = UkupniNeto(DRV("idradnik"))


        ur = DsRekapitulacija1.b.NewRow()
        ur("opis") = "Neto plaća"
        If DRV("IPIDENTIFIKATOR") = 99 Then
            ur("iznos") = String.Format("{0:#,##0.00}", 0)
        Else
            ' Recognised reliefs are added back because they were subtracted only to form the
            ' base. With overview 7,500.00, tax 700.00, surtax 100.00 and reliefs 500.00, net pay
            ' is 7,200.00.
            ur("iznos") = String.Format("{0:#,##0.00}", overview - porezniprirez - ukupnoporez + pomocna1)
        End If

        DsRekapitulacija1.b.Rows.Add(ur)

        Dim netoplace As Decimal
        ' netoplace leaves out the relief add-back, so the crisis tax is computed on 6,700.00 in
        ' the example above.
        netoplace = overview - porezniprirez - ukupnoporez
        ur = DsRekapitulacija1.b.NewRow()
        Dim krizniporez As Decimal
        krizniporez = IzracunajKrizni(netoplace, DRV("idradnik"), DRV("idobracun"))
        ur("opis") = "Posebni (krizni) porez"
        ' The amount is cut, not rounded, to two decimals for display: 123.4567 shows as 123.45.
        ur("iznos") = String.Format("{0:#,##0.00}", Decimal.Truncate(krizniporez * 100) / 100)
        DsRekapitulacija1.b.Rows.Add(ur)

        ur = DsRekapitulacija1.b.NewRow()
        ur("opis") = "Neto naknade"
        ur("iznos") = String.Format("{0:#,##0.00}", ukupnoneto1)
        DsRekapitulacija1.b.Rows.Add(ur)


        ur = DsRekapitulacija1.b.NewRow()
        ur("opis") = "Neto primanja"
        If DRV("IPIDENTIFIKATOR") = 99 Then
            ur("iznos") = String.Format("{0:#,##0.00}", 0)
        Else
            ' Net income adds net allowances on top of net pay. When the crisis tax applies, the
            ' formatted text is read back as a Decimal and the untruncated tax is subtracted.
            ur("iznos") = String.Format("{0:#,##0.00}", overview - porezniprirez - ukupnoporez + ukupnoneto1 + pomocna1)
            If chkKrizniPorez.Checked Then
                Dim ooo As Decimal
                ooo = ur("iznos")
                ooo = ooo - krizniporez
                ur("iznos") = String.Format("{0:#,##0.00}", ooo)
            End If
        End If

        DsRekapitulacija1.b.Rows.Add(ur)


        For Each dr In ObracunDataSet1.OBRACUN5
            If dr!idradnik = DRV("idradnik") Then
                ur = DsRekapitulacija1.b.NewRow()
                ur("opis") = " > " & dr!nazivobustava
                ur("iznos") = String.Format("{0:#,##0.00}", dr!obracunataobustava)
                DsRekapitulacija1.b.Rows.Add(ur)

                ' The deduction total is summed here and subtracted from the payout below.
                ukupnoobustave = ukupnoobustave + dr.Item("obracunataobustava")

            End If
        Next

        ur = DsRekapitulacija1.b.NewRow()
        ur("opis") = "Ukupno obustave"
        ur("iznos") = String.Format("{0:#,##0.00}", ukupnoobustave)
        DsRekapitulacija1.b.Rows.Add(ur)


        ur = DsRekapitulacija1.b.NewRow()
        ur("opis") = "ZA ISPLATU"
        zaIsplatu = 0
        ' zaIsplatu is the relief amount that group maximums cut off. Reliefs of 700.00 with
        ' 500.00 recognised leave 200.00, which is subtracted from the payout only when positive.
        zaIsplatu = pomocna - pomocna1

        If zaIsplatu > 0 Then
            ur("iznos") = String.Format("{0:#,##0.00}", ((overview - porezniprirez - ukupnoporez) + ukupnoneto1 - ukupnoobustave) - zaIsplatu)
        Else
            ur("iznos") = String.Format("{0:#,##0.00}", (overview - porezniprirez - ukupnoporez) + ukupnoneto1 - ukupnoobustave)
        End If
        If chkKrizniPorez.Checked Then
            Dim ooo As Decimal
            ooo = ur("iznos")
            ooo = ooo - krizniporez
            ur("iznos") = String.Format("{0:#,##0.00}", ooo)
        End If
        ' Identifier 99 replaces the whole payout, crisis-tax subtraction included, with net
        ' allowances alone.
        If DRV("IPIDENTIFIKATOR") = 99 Then
            ur("iznos") = String.Format("{0:#,##0.00}", ukupnoneto1)
        End If

        DsRekapitulacija1.b.Rows.Add(ur)

    End Sub
    ''' <summary>
    ''' Returns the crisis tax for one employee and calculation, and stores it in KrizniPorezStavke.
    ''' neto is this calculation's net. The bracket is chosen on neto plus the net of earlier
    ''' same-month items, and the tax those items already carry is subtracted.
    ''' </summary>
    Private Function IzracunajKrizni(ByVal neto As Decimal, ByVal radnikid As Integer, ByVal obracunid As String) As Decimal

        If Not chkKrizniPorez.Checked Then Return 0

        Dim daKrizniPorezStavkeNoJoinsSQL As String

        Dim SqlCommandLocal As New SqlClient.SqlCommand("SELECT KrizniPorezStavkaIznos FROM KrizniPorezStavke WHERE obracunId = @obracunId and Radnikid = @radnikId", SqlConn)
        SqlCommandLocal.Parameters.AddWithValue("@obracunId", obracunid)
        SqlCommandLocal.Parameters.AddWithValue("@radnikId", radnikid)
        ' The connection string is set before opening only when the shared connection is closed.
        ' An open connection is reused as is.
        If SqlConn.State = ConnectionState.Closed Then
            SqlConn.ConnectionString = ZalbeNex.Configuration.ConnectionString
            SqlConn.Open()
        End If

        Dim row As Object = SqlCommandLocal.ExecuteScalar

        Dim SqlCommandLocalKor As New SqlClient.SqlCommand("SELECT korekcija FROM KrizniPorezStavke WHERE obracunId = @obracunId and Radnikid = @radnikId", SqlConn)
        SqlCommandLocalKor.Parameters.AddWithValue("@obracunId", obracunid)
        SqlCommandLocalKor.Parameters.AddWithValue("@radnikId", radnikid)


        Dim korekcija As Boolean = SqlCommandLocalKor.ExecuteScalar

        Dim Rezultat As Decimal = 0

        ' Calculation continues only when a stored amount exists and korekcija is false. In every
        ' other case the stored scalar is returned unchanged.
        If Not ((row IsNot DBNull.Value) And Not korekcija) Then

            Return row

        End If

        ' The payment date is read from fixed positions in the calculation id. Characters 0–3 give
        ' the year, 5–6 the month and 9–10 the day, so the id needs at least 11 characters.
        Dim ObracunGodina As String = obracunid.Substring(0, 4)
        Dim ObracunMjesec As String = obracunid.Substring(5, 2)
        Dim ObracunDan As String = obracunid.Substring(9, 2)

        Dim ObracunDatumIsplate As String = ObracunMjesec & "/" & ObracunDan & "/" & ObracunGodina

        Dim DatumIsplate As New DateTime(ObracunGodina, ObracunMjesec, ObracunDan)

        ' Brackets valid on the first day of the payment month are loaded in ascending threshold
        ' order. The selection loop below relies on that order.
        Me.SqlCommand3.CommandText = "SELECT KrizniPorezID, KrizniPorezStopa, KrizniPorezIznos, KrizniPorezNaRazliku, KrizniPorezModelOdobrenja, KrizniPorezPozivOdobrenja, KrizniPorezModelZaduzenja, KrizniPorezPozivZaduzenja, KrizniPorezPrimatelj1, KrizniPorezPrimatelj2, KrizniPorezSifraOpisaPlacanja, KrizniPorezOpisPlacanja, KrizniPorezPrimateljVBDI, KrizniPorezPrimateljRacun FROM KrizniPorez WHERE @pocetakMjeseca BETWEEN vrijediOD AND vrijediDO ORDER BY KrizniPorezIznos ASC"

        Try
            ' Only the connection string is set here. Fill opens a closed connection itself and
            ' closes it again afterwards.
            If Me.SqlConn.State = ConnectionState.Closed Then
                Me.SqlConn.ConnectionString = ZalbeNex.Configuration.ConnectionString
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Me.dsKrizniPorez.KrizniPorez.Clear()
        Me.SqlCommand3.Parameters.AddWithValue("@pocetakMjeseca", New DateTime(DatumIsplate.Year, DatumIsplate.Month, 1))
        Try
            Me.daKrizniPorez.Fill(Me.dsKrizniPorez.KrizniPorez)
        Finally
            ' The parameter is removed even when Fill fails, so the next call can add
            ' @pocetakMjeseca again without a duplicate.
            Me.SqlCommand3.Parameters.RemoveAt("@pocetakMjeseca")
        End Try

        ' The base select text is saved, extended with the employee and calculation filter, then
        ' restored. Each call therefore appends to the unfiltered query.
        daKrizniPorezStavkeNoJoinsSQL = Me.daKrizniPorezStavke.SelectCommand.CommandText

        Me.dsKrizniPorez.KrizniPorezStavke.Clear()
        Me.daKrizniPorezStavke.SelectCommand.CommandText = daKrizniPorezStavkeNoJoinsSQL & " WHERE RadnikID = " & radnikid & " AND ObracunID = @obracunIdStavke"
        Me.daKrizniPorezStavke.SelectCommand.Parameters.AddWithValue("@obracunIdStavke", obracunid)
        Try
            Me.daKrizniPorezStavke.Fill(Me.dsKrizniPorez.KrizniPorezStavke)
        Finally
            Me.daKrizniPorezStavke.SelectCommand.Parameters.RemoveAt("@obracunIdStavke")
        End Try
        Me.daKrizniPorezStavke.SelectCommand.CommandText = daKrizniPorezStavkeNoJoinsSQL

        ' Dohvaćamo neto za isplatu iz prethodnog razdoblja (ako postoje prethodna obračunska razdoblja)
        Dim MySqlOldNeto As String = "SELECT SUM(KrizniPorezStavkaNeto) AS StariNeto FROM KrizniPorezStavke WHERE RadnikID = " & radnikid & " AND ObracunID <> @obracunId AND MONTH(DatumIsplate) = @mjesec AND YEAR(DatumIsplate) = @godina AND DAY(DatumIsplate) <= @dan"
        ' Net from other calculations of this employee is summed when paid in the same month and
        ' year, on or before this payment day.
        Dim MyCmdOldNeto As New SqlClient.SqlCommand(MySqlOldNeto, SqlConn)
        MyCmdOldNeto.Parameters.AddWithValue("@obracunId", obracunid)
        MyCmdOldNeto.Parameters.AddWithValue("@mjesec", DatumIsplate.Month)
        MyCmdOldNeto.Parameters.AddWithValue("@godina", DatumIsplate.Year)
        MyCmdOldNeto.Parameters.AddWithValue("@dan", DatumIsplate.Day)
        If SqlConn.State <> ConnectionState.Open Then SqlConn.Open()
        Dim StariNeto As Object
        StariNeto = MyCmdOldNeto.ExecuteScalar

        Dim StariNetoD As Decimal
        ' SUM returns DBNull when no earlier items exist, and this is treated as 0.
        If StariNeto IsNot System.DBNull.Value Then
            StariNetoD = CDec(StariNeto)
        Else
            StariNetoD = 0
        End If

        Dim KrizniPorezId As Integer = 0
        Dim KrizniPorezStopa As Integer = 0
        Dim KrizniPorezIznos As Integer = 0
        ' Picks the highest threshold strictly below the combined net. With thresholds 3,000,
        ' 6,000 and 10,000 and a combined net of 7,000, the 6,000 bracket wins. If none is
        ' exceeded, the rate stays 0 and the tax is 0.
        For Each row1 As DataRow In dsKrizniPorez.KrizniPorez.Rows
            If (neto + StariNetoD > row1("KrizniPorezIznos")) Then
                If KrizniPorezStopa = 0 Then
                    KrizniPorezId = row1("KrizniPorezId")
                    KrizniPorezStopa = row1("KrizniPorezStopa")
                    KrizniPorezIznos = row1("KrizniPorezIznos")
                Else
                    If (row1("KrizniPorezIznos") > KrizniPorezIznos) Then
                        KrizniPorezId = row1("KrizniPorezId")
                        KrizniPorezStopa = row1("KrizniPorezStopa")
                        KrizniPorezIznos = row1("KrizniPorezIznos")
                    End If
                End If
            End If
        Next
        ' Rate and threshold are held as Integer. A combined 7,000 at 12 gives 840.
        Dim NetoZaPorez As Decimal = (neto + StariNetoD) * KrizniPorezStopa / 100

        Dim MySqlOldPorez As String = "SELECT SUM(KrizniPorezStavkaIznos) AS StariPorez FROM KrizniPorezStavke WHERE RadnikID = " & radnikid & " AND ObracunID <> @obracunId AND MONTH(DatumIsplate) = @mjesec AND YEAR(DatumIsplate) = @godina AND DAY(DatumIsplate) <= @dan"
        Dim MyCmdOldPorez As New SqlClient.SqlCommand(MySqlOldPorez, SqlConn)
        MyCmdOldPorez.Parameters.AddWithValue("@obracunId", obracunid)
        MyCmdOldPorez.Parameters.AddWithValue("@mjesec", DatumIsplate.Month)
        MyCmdOldPorez.Parameters.AddWithValue("@godina", DatumIsplate.Year)
        MyCmdOldPorez.Parameters.AddWithValue("@dan", DatumIsplate.Day)
        If SqlConn.State <> ConnectionState.Open Then SqlConn.Open()
        Dim StariPorez As Object
        StariPorez = MyCmdOldPorez.ExecuteScalar

        Dim StariPorezD As Decimal
        If StariPorez IsNot System.DBNull.Value Then
            StariPorezD = CDec(StariPorez)
        Else
            StariPorezD = 0
        End If

        ' Crisis tax already stored for earlier same-month items is subtracted. With 200 paid, 840
        ' becomes 640.
        Dim KrizniPorezIznoss As Decimal = NetoZaPorez - StariPorezD
        Dim KrizniPorezIznosss As String = KrizniPorezIznoss.ToString("0.0000")
        ' The text is cut two digits after the first comma, so it expects a comma decimal
        ' separator. For example, 640,1299 becomes 640,12.
        KrizniPorezIznosss = KrizniPorezIznosss.Substring(0, KrizniPorezIznosss.IndexOf(",") + 3)
        KrizniPorezIznoss = CDec(KrizniPorezIznosss)

        ' An existing item for this employee and calculation is updated; otherwise a new one is
        ' added. Either way, Update writes it to the database.
        If dsKrizniPorez.KrizniPorezStavke.Rows.Count > 0 Then
            ' Izmijeni
            Dim ksr As KrizniPorezDS.KrizniPorezStavkeRow = CType(dsKrizniPorez.KrizniPorezStavke.Rows(0), KrizniPorezDS.KrizniPorezStavkeRow)
            ksr.KrizniPorezID = KrizniPorezId
            ksr.DatumIsplate = DatumIsplate
            ' Only this calculation's own net is stored. Later calculations in the month sum it as
            ' their earlier net.
            ksr.KrizniPorezStavkaNeto = neto
            ksr.KrizniPorezStavkaIznos = KrizniPorezIznoss

        Else
            ' Dodaj
            dsKrizniPorez.KrizniPorezStavke.AddKrizniPorezStavkeRow(KrizniPorezId, radnikid, obracunid, DatumIsplate, neto, KrizniPorezIznoss)
        End If

        daKrizniPorezStavke.Update(dsKrizniPorez.KrizniPorezStavke)

        Return KrizniPorezIznoss

    End Function

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

End Class
