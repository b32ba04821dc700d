' Builds a payroll recapitulation for one worker by clearing the Rekapitulacija table of
' DsRekapitulacija1 and refilling it with description and amount rows in display order.
' Rekapitulacija reads the worker's lines from the OBRACUN tables of ObracunDataSet1, the relief
' groups in dsGrupeOlaksica, and the results of UkupniBruto, UkupniNeto and
' UkupnoOlaksicaUMjesecu. Running totals from earlier sections feed later rows, so the sections
' must stay in this order. Each amount is stored as text with two decimals and the culture's
' grouping separator.
Imports VGHelper

Partial Public Class frmObracunDD
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recap dataset whose Rekapitulacija table gets one row per printed line, each with an opis
    ''' description and an iznos amount.
    ''' </summary>
    Friend WithEvents DsRekapitulacija1 As dsRekapitulacija

    ''' <summary>
    ''' DRV must have an idradnik column; every source table is filtered on that value, so rows that
    ''' belong to other workers in the same datasets are ignored.
    ''' </summary>
    Private Sub Rekapitulacija(ByVal DRV As DataRowView)

        Dim godine As Object
        Dim mjeseci As Object
        Dim dana As Object
        Dim ime As Object

        Label9.Text = "godine: " & godine & "mjeseci: " & mjeseci & "dana: " & dana

        Label11.Text = ime


        Dim UkupnoOdbici As Decimal
        Dim odbici As Decimal

        Dim drugidohodak7 As Decimal

        Dim UkupnoBrutoPoreznaOsnovica As Decimal

        Dim neto As Decimal

        Dim porez As Decimal

        Dim pdv As Decimal
        Dim obustava As Decimal


        Dim osobniodbitak As Decimal


        Dim brutonovi As Decimal 'ide u rekapitulaciju samo running bruto obracun-poreznaosnovicadoprinos

        Dim OLAKSICEUMAX As Decimal
        Dim OLAKSICEUMJ As Decimal
        Dim NETOOLAKSICAU2 As Decimal
        Dim iz As Decimal

        Dim UkupnoOlaksice As Decimal
        Dim UkupnoOlaksiceMJ As Decimal

        Dim stvor As Decimal

        Dim dv As DataRow
        Dim drg As DataRow
        Dim red As DataRow

        Dim UkupnoBruto As Decimal

        Dim UkupnoDoprinosi As Decimal
        Dim UkupnoBruto2 As Decimal


        Dim prirez As Decimal


        ' Clearing first keeps the table to a single worker's recap, and rows then appear in the
        ' order they are added.
        DsRekapitulacija1.Rekapitulacija.Clear()

        UkupnoBruto = UkupniBruto(DRV("idradnik"))
        UkupnoBrutoPoreznaOsnovica = UkupniNeto(DRV("idradnik"))

        UkupnoBruto2 = UkupnoBruto


        odbici = 0

        drg = DsRekapitulacija1.Rekapitulacija.NewRow
        drg("opis") = "Bruto primanja"
        drg("iznos") = String.Format("{0:#,##0.00}", UkupnoBruto)
        DsRekapitulacija1.Rekapitulacija.Rows.Add(drg)


        UkupnoOdbici = 0
        ' Lists each of the worker's OBRACUN8 deductions and adds it to UkupnoOdbici; a worker
        ' with no rows keeps a total of 0.
        For Each drg In ObracunDataSet1.OBRACUN8.Rows
            If drg("idradnik") = DRV("idradnik") Then

                dv = DsRekapitulacija1.Rekapitulacija.NewRow
                dv("opis") = "Odbitak:> " & drg("NAZIVDRUGIDOHODAKODBITAK")
                dv("iznos") = String.Format("{0:#,##0.00}", drg("OBRACUNATODRUGIDOHODAKODBITAK"))
                DsRekapitulacija1.Rekapitulacija.Rows.Add(dv)

                UkupnoOdbici = UkupnoOdbici + drg("OBRACUNATODRUGIDOHODAKODBITAK")
            End If
        Next

        brutonovi = 0
        ' Contribution base is gross minus deductions, so 10,000 gross with 500 in deductions
        ' gives 9,500.
        brutonovi = UkupnoBruto - UkupnoOdbici


        dv = DsRekapitulacija1.Rekapitulacija.NewRow
        dv("opis") = "Ukupno odbici:"
        dv("iznos") = String.Format("{0:#,##0.00}", UkupnoOdbici)
        DsRekapitulacija1.Rekapitulacija.Rows.Add(dv)


        dv = DsRekapitulacija1.Rekapitulacija.NewRow
        dv("opis") = "Osnovica doprinos:"
        dv("iznos") = String.Format("{0:#,##0.00}", brutonovi)
        DsRekapitulacija1.Rekapitulacija.Rows.Add(dv)

        ' NETOOLAKSICAU2 starts at the contribution base and loses each matching contribution in
        ' the loop below, which makes it the base for the tax row.
        NETOOLAKSICAU2 = brutonovi

        For Each drg In ObracunDataSet1.OBRACUN3.Rows
            ' Only contributions with idvrstadoprinos = 2 are listed and subtracted; other
            ' contribution kinds are not included in this recap.
            If drg("idradnik") = DRV("idradnik") And drg("idvrstadoprinos") = 2 Then

                dv = DsRekapitulacija1.Rekapitulacija.NewRow
                dv("opis") = " > " & drg("nazivdoprinos")
                dv("iznos") = String.Format("{0:#,##0.00}", drg("obracunatidoprinos"))
                DsRekapitulacija1.Rekapitulacija.Rows.Add(dv)

                NETOOLAKSICAU2 = NETOOLAKSICAU2 - drg("obracunatidoprinos")


                ' Collects the same contributions for the net pay, net income and payout rows.
                UkupnoDoprinosi = UkupnoDoprinosi + drg("obracunatidoprinos")

            End If
        Next


        OLAKSICEUMJ = 0

        Dim dvt As Decimal
        Dim dvO As Decimal


        Dim dw As New DataView
        ' Compute is run on OBRACUN6 through the view's Table, with the worker and group ids
        ' concatenated into the filter text.
        dw.Table = ObracunDataSet1.OBRACUN6

        ' For each relief group, dvO is the worker's group maximum, OLAKSICEUMAX is the sum of
        ' reliefs calculated in this run, and dvt is what the month has already used for the
        ' calculation code in sifraobracuna.
        For Each drg In dsGrupeOlaksica.GRUPEOLAKSICA.Rows

            dvO = DBFunkcije.N20(dw.Table.Compute("Max(MAXIMALNIIZNOSGRUPE)", "idradnik=  " & DRV("idradnik") & " and IDGRUPEOLAKSICA= " & drg("idgrupeolaksica")))
            OLAKSICEUMAX = DBFunkcije.N20(dw.Table.Compute("SUM(obracunataolaksica)", "idradnik=  " & DRV("idradnik") & " and IDGRUPEOLAKSICA= " & drg("idgrupeolaksica")))
            dvt = UkupnoOlaksicaUMjesecu(DRV("idradnik"), Me.sifraobracuna.Text, drg("idgrupeolaksica"))


            ' iz is what is left of the group maximum after what the month has already used; this
            ' run's reliefs count up to it. For example, a group maximum of 300 with 100 already
            ' used gives 200, so 500 in reliefs counts 200 and 150 in reliefs counts 150.
            iz = dvO - dvt

            ' OLAKSICEUMJ ends as the smaller of iz and OLAKSICEUMAX, or as 0 when the group
            ' maximum has no room left.
            If iz <= 0 Then
                OLAKSICEUMJ = 0
            Else
                OLAKSICEUMJ = iz

                If OLAKSICEUMJ > OLAKSICEUMAX Then
                    OLAKSICEUMJ = OLAKSICEUMAX
                Else
                    OLAKSICEUMJ = iz
                End If
            End If

            ' UkupnoOlaksiceMJ sums the uncapped reliefs and UkupnoOlaksice sums the capped ones.
            ' Their difference is used in the payout row.
            UkupnoOlaksiceMJ = UkupnoOlaksiceMJ + (OLAKSICEUMAX)
            UkupnoOlaksice = UkupnoOlaksice + OLAKSICEUMJ
        Next


        Dim kis As Decimal

        osobniodbitak = 0

        kis = 0

        drugidohodak7 = 0


        stvor = 0

        ' Sums the personal allowance the worker used from OBRACUN1.
        osobniodbitak = ObracunDataSet1.OBRACUN1.Compute("Sum(ISKORISTENOOO)", "idradnik=  " & DRV("idradnik"))


        red = DsRekapitulacija1.Rekapitulacija.NewRow
        red("opis") = "Ukupno osobni odbitak"
        red("iznos") = String.Format("{0:#,##0.00}", osobniodbitak)
        DsRekapitulacija1.Rekapitulacija.Rows.Add(red)

        red = DsRekapitulacija1.Rekapitulacija.NewRow
        red("opis") = "Porezna osnovica"
        ' Tax base is NETOOLAKSICAU2 minus the allowance, so 9,500 minus 1,900 in contributions
        ' minus 4,000 in allowance gives 3,600. It is only shown and is not used further.
        red("iznos") = String.Format("{0:#,##0.00}", NETOOLAKSICAU2 - osobniodbitak)
        DsRekapitulacija1.Rekapitulacija.Rows.Add(red)


        ' Lists each tax from OBRACUN4 and sums it into porez, which starts at the Decimal default
        ' of 0.
        For Each red In ObracunDataSet1.OBRACUN4
            If red("idradnik") = DRV("idradnik") Then
                dv = DsRekapitulacija1.Rekapitulacija.NewRow
                dv("opis") = " > " & red("nazivporez")
                dv("iznos") = String.Format("{0:#,##0.00}", red("obracunatiporez"))
                DsRekapitulacija1.Rekapitulacija.Rows.Add(dv)
                porez = porez + red("obracunatiporez")
            End If
        Next

        dv = DsRekapitulacija1.Rekapitulacija.NewRow
        dv("opis") = "Ukupno porez"
        dv("iznos") = String.Format("{0:#,##0.00}", porez)
        DsRekapitulacija1.Rekapitulacija.Rows.Add(dv)

        ' Surtax comes from OBRACUN1 rather than from a separate table.
        prirez = ObracunDataSet1.OBRACUN1.Compute("Sum(obracunatiprirez)", "idradnik=  " & DRV("idradnik"))
        dv = DsRekapitulacija1.Rekapitulacija.NewRow
        dv("opis") = "Prirez"
        dv("iznos") = String.Format("{0:#,##0.00}", prirez)
        DsRekapitulacija1.Rekapitulacija.Rows.Add(dv)

        dv = DsRekapitulacija1.Rekapitulacija.NewRow
        dv("opis") = "Ukupno porez i prirez"
        dv("iznos") = String.Format("{0:#,##0.00}", prirez + porez)
        DsRekapitulacija1.Rekapitulacija.Rows.Add(dv)


        ' neto is added on top of net pay in the net income and payout rows.
        neto = UkupniNeto(DRV("idradnik"))


        dv = DsRekapitulacija1.Rekapitulacija.NewRow
        dv("opis") = "Neto plaća"
        ' Net pay is gross minus contributions, surtax and tax, plus capped reliefs. For example,
        ' 10,000 − 1,900 − 90 − 500 + 200 gives 7,710.
        dv("iznos") = String.Format("{0:#,##0.00}", UkupnoBruto - UkupnoDoprinosi - prirez - porez + UkupnoOlaksice)
        DsRekapitulacija1.Rekapitulacija.Rows.Add(dv)

        dv = DsRekapitulacija1.Rekapitulacija.NewRow
        dv("opis") = "Neto primanja"
        dv("iznos") = String.Format("{0:#,##0.00}", UkupnoBruto - UkupnoDoprinosi - prirez - porez + neto + UkupnoOlaksice)
        DsRekapitulacija1.Rekapitulacija.Rows.Add(dv)


        ' Lists each withholding from OBRACUN5 and sums it into obustava, which is subtracted only
        ' in the payout row.
        For Each drg In ObracunDataSet1.OBRACUN5
            If drg("idradnik") = DRV("idradnik") Then
                dv = DsRekapitulacija1.Rekapitulacija.NewRow
                dv("opis") = " > " & drg("nazivobustava")
                dv("iznos") = String.Format("{0:#,##0.00}", drg("obracunataobustava"))
                DsRekapitulacija1.Rekapitulacija.Rows.Add(dv)
                obustava = obustava + drg("obracunataobustava")
            End If
        Next

        dv = DsRekapitulacija1.Rekapitulacija.NewRow
        pdv = 0
        ' VAT summed from OBRACUN1 is shown here and then added to the payout.
        pdv = ObracunDataSet1.OBRACUN1.Compute("Sum(obracunatipdv)", "idradnik=  " & DRV("idradnik"))
        dv("iznos") = String.Format("{0:#,##0.00}", pdv)
        dv("opis") = "PDV:"
        DsRekapitulacija1.Rekapitulacija.Rows.Add(dv)


        Dim konacno As Object

        dv = DsRekapitulacija1.Rekapitulacija.NewRow
        dv("opis") = "ZA ISPLATU"
        konacno = 0
        ' konacno is the part of the reliefs that the caps removed. When it is positive it is also
        ' taken off the payout, so 500 in reliefs capped to 200 lowers the payout by 300; at 0 or
        ' below, the Else branch leaves it out.
        konacno = UkupnoOlaksiceMJ - UkupnoOlaksice
        If konacno > 0 Then
            dv("iznos") = String.Format("{0:#,##0.00}", UkupnoBruto - UkupnoDoprinosi - prirez - porez + neto - obustava - konacno + pdv)
        Else
            dv("iznos") = String.Format("{0:#,##0.00}", UkupnoBruto - UkupnoDoprinosi - prirez - porez + neto - obustava + pdv)
        End If
        DsRekapitulacija1.Rekapitulacija.Rows.Add(dv)

    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


End Class
