' Builds a per-worker amounts report in one of three modes: one OBRACUN record chosen through
' frmPregledObracuna, a month and year, or a whole year. Ispis validates the inputs for the chosen
' mode and fills DsListaIznosaRadnika1 through the adapter da. It then loads KrizniPorezStavke
' rows summed per worker, using a filter built from the same mode, and swaps them into that
' dataset. One of four report layouts gets a title, company header parameters and the data, and is
' shown in frmPregledIzvjestaja. The shared connection cn gets its connection string on load and
' is opened and closed around each query.
Imports VGHelper.DBFunkcije

Partial Public Class frmListaIznosaRadnika

    Private Sub btnIzborObracuna_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIzborObracuna.Click
        IzborObracuna()
    End Sub

    ''' <summary>
    ''' Shows the selection dialog modally. Only a returned selection switches the form to the
    ''' single-record mode and stores the id, so cancelling keeps the earlier mode and value.
    ''' </summary>
    Private Sub IzborObracuna()
        Dim poIzbor As New frmPregledObracuna("PL")
        poIzbor.ShowDialog()
        If poIzbor.OdabraniObracun IsNot Nothing Then
            Me.rbtnObracun.Checked = True
            sifraobracuna.Value = poIzbor.OdabraniObracun
        End If
    End Sub

    Private Sub frmListaIznosaRadnika_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The connection string must be set here, before any query in Ispis uses cn.
        cn.ConnectionString = g_sCnnString
        ' Month is stored as a two-digit string, so July becomes "07".
        mjesecobracuna.Value = Date.Today.Month.ToString("00")
        godinaobracuna.Value = Date.Today.Year
        godisnjagodinaobracuna.Value = Date.Today.Year
    End Sub

    Private Sub btnZatvori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZatvori.Click
        Zatvori()
    End Sub

    Private Sub Zatvori()
        Me.Close()
    End Sub

    ''' <summary>
    ''' On key-down messages, Escape closes the form and is reported as handled so it goes no
    ''' further. Other keys go to the base handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If msg.Msg = Win32.WM_KEYDOWN Or msg.Msg = Win32.WM_SYSKEYDOWN Then
            Select Case keyData
                Case Keys.Escape
                    Zatvori()
                    Return True
                Case Else
                    Return MyBase.ProcessCmdKey(msg, keyData)
            End Select
        End If
    End Function

    Private Sub frmListaIznosaRadnika_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            ' F4 starts the same report path as btnIspis.
            Case Keys.F4
                Ispis()
        End Select
    End Sub

    Private Sub Ispis()
        Dim sMjesec As String, sGodina As String
        ' These start as DBNull so every parameter added to the KrizniPorezStavke query has a
        ' value, even when the chosen filter does not use it.
        Dim uslovObracunID As Object = DBNull.Value, uslovMjesec As Object = DBNull.Value, uslovGodina As Object = DBNull.Value

        ' Fill appends rows, so the dataset is cleared first to drop a previous report's data.
        DsListaIznosaRadnika1.Clear()

        If Me.rbtnObracun.Checked = True Then
            ' Single-record mode needs a chosen id. Its month and year are read only for the
            ' report title.
            If sifraobracuna.Value = "" Then
                MessageBox.Show("Odaberite broj obračuna za koji želite izvještaj!", "Ispis", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                btnIzborObracuna.Focus()
                Exit Sub
            End If
            Dim sSQL As String, cnCommand As SqlClient.SqlCommand
            Dim reader As SqlClient.SqlDataReader
            sSQL = "SELECT mjesecobracuna, godinaobracuna FROM OBRACUN WHERE idobracun = @idobracun"
            cnCommand = New SqlClient.SqlCommand(sSQL, cn)
            cnCommand.Parameters.Add("@idobracun", SqlDbType.VarChar).Value = sifraobracuna.Value
            Try
                If cn.State <> ConnectionState.Open Then
                    cn.Open()
                End If

                reader = cnCommand.ExecuteReader()
                If reader.Read() Then
                    ' Values go through N20 before parsing and are then zero-padded, so a month of
                    ' 7 becomes "07" and a year of 987 becomes "0987".
                    sMjesec = Integer.Parse(CStr(N20(reader.GetValue(0)))).ToString("00")
                    sGodina = Integer.Parse(CStr(N20(reader.GetValue(1)))).ToString("0000")
                Else
                    ' An id with no matching row still produces a report, titled with "00 / 0000".
                    sMjesec = "00"
                    sGodina = "0000"
                End If

                reader.Close()
            Catch ex As Exception
                MessageBox.Show("Greška u pripremi izvješća!" & ControlChars.NewLine & ControlChars.NewLine & _
                                "Opis greške: " & ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                ' Any failure abandons the report. The Finally block still closes cn.
                Exit Sub
            Finally
                cn.Close()
            End Try
        ElseIf Me.rbtnMjesec.Checked = True Then
            ' N20 is applied before the range check. The month must be 1 to 12 and the year 1900
            ' to 2999, otherwise the field gets focus and nothing runs.
            If Not (N20(mjesecobracuna.Value) >= 1 And N20(mjesecobracuna.Value) <= 12) Then
                MessageBox.Show("Odaberite ispravan mjesec obračuna (od 01 do 12) za koji želite izvještaj!", "Ispis", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                mjesecobracuna.Select()
                Exit Sub
            End If
            If Not (N20(godinaobracuna.Value) >= 1900 And N20(godinaobracuna.Value) <= 2999) Then
                MessageBox.Show("Odaberite ispravnu godinu obračuna za koju želite izvještaj!", "Ispis", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                godinaobracuna.Select()
                Exit Sub
            End If
        ElseIf Me.rbtnGodisnjagodinaobracuna.Checked = True Then
            If Not (N20(godisnjagodinaobracuna.Value) >= 1900 And N20(godisnjagodinaobracuna.Value) <= 2999) Then
                MessageBox.Show("Odaberite ispravnu godinu obračuna za koju želite izvještaj!", "Ispis", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                godisnjagodinaobracuna.Select()
                Exit Sub
            End If
        End If

        ' The wait cursor is set only after validation, so the earlier exits need no reset. The
        ' later error exits restore it themselves.
        Me.Cursor = Cursors.WaitCursor

        Dim report As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim kojihquery As String, WhereUslov As String, poredak As String

        ' optLista1 chooses the first or second layout family, and rbtnPapirUspravno chooses
        ' portrait within it. The ReportDocument created above is replaced in each branch.
        If optLista1.Checked Then
            If rbtnPapirUspravno.Checked Then
                report = New rptListaIznosaRadnikaPortrait
            Else
                report = New rptListaIznosaRadnika
            End If
        Else
            If rbtnPapirUspravno.Checked Then
                report = New rptListaIznosaRadnikaPortrait2
            Else
                report = New rptListaIznosaRadnika2
            End If
        End If

        ' Each mode sets only its own parameters on da and sets the others to DBNull; @zbrajasate
        ' is True in every mode.
        da.SelectCommand.Parameters("@zbrajasate").Value = True
        If rbtnObracun.Checked = True Then
            da.SelectCommand.Parameters("@idobracun").Value = sifraobracuna.Value
            da.SelectCommand.Parameters("@mjesecobracuna").Value = DBNull.Value
            da.SelectCommand.Parameters("@godinaobracuna").Value = DBNull.Value

            CType(report.ReportDefinition.ReportObjects("txtNaslov"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = "LISTA IZNOSA RADNIKA ZA OBRAČUN: " & sifraobracuna.Value & _
                                                                                                                                "  (MJESEC OBRAČUNA: " & sMjesec & " / " & sGodina & ")"
            ' WhereUslov and the uslov values decide which KrizniPorezStavke rows the second query
            ' reads. Here it matches on the chosen id.
            WhereUslov = "ObracunID = @ObracunID"
            uslovObracunID = sifraobracuna.Value
        ElseIf rbtnMjesec.Checked = True Then
            da.SelectCommand.Parameters("@idobracun").Value = DBNull.Value
            da.SelectCommand.Parameters("@mjesecobracuna").Value = mjesecobracuna.Value
            da.SelectCommand.Parameters("@godinaobracuna").Value = godinaobracuna.Value
            CType(report.ReportDefinition.ReportObjects("txtNaslov"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = "LISTA IZNOSA RADNIKA ZA MJESEC OBRAČUNA: " & mjesecobracuna.Value & _
                                                                                                                                " / " & godinaobracuna.Value

            ' In month mode the items are filtered by payment date, so the payment month and year
            ' of the records for that month are looked up first. If several distinct pairs exist,
            ' only the first one read is used.
            kojihquery = "select distinct mjesecisplate, godinaisplate from obracun where " & _
                         "mjesecobracuna = @mjesecobracuna and godinaobracuna = @godinaobracuna"
            Dim cmd As New SqlClient.SqlCommand(kojihquery, cn)
            cmd.Parameters.AddWithValue("@mjesecobracuna", CInt(N20(mjesecobracuna.Value)))
            cmd.Parameters.AddWithValue("@godinaobracuna", CInt(N20(godinaobracuna.Value)))

            Dim reader As SqlClient.SqlDataReader = Nothing
            Try
                If cn.State <> ConnectionState.Open Then
                    cn.Open()
                End If
                reader = cmd.ExecuteReader
                If reader.HasRows() Then
                    reader.Read()
                    WhereUslov = "MONTH(DatumIsplate) = @mjesecisplate AND YEAR(DatumIsplate) = @godinaisplate"
                    uslovMjesec = reader.Item("mjesecisplate")
                    uslovGodina = reader.Item("godinaisplate")
                Else
                    ' With no records for that month, the filter compares ObracunID to a fixed
                    ' literal, so the query still runs and is restricted to that value.
                    WhereUslov = "ObracunID = 'dummy'"
                End If

                reader.Close()
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                MessageBox.Show("Greška u pripremi izvješća!" & ControlChars.NewLine & ControlChars.NewLine & _
                                "Opis greške: " & ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            Finally
                ' Closing here also covers the error path, where the reader may still be open.
                If reader IsNot Nothing Then reader.Close()
                cn.Close()
            End Try

        Else
            da.SelectCommand.Parameters("@idobracun").Value = DBNull.Value
            da.SelectCommand.Parameters("@mjesecobracuna").Value = DBNull.Value
            da.SelectCommand.Parameters("@godinaobracuna").Value = godisnjagodinaobracuna.Value
            CType(report.ReportDefinition.ReportObjects("txtNaslov"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = "LISTA IZNOSA RADNIKA ZA GODINU OBRAČUNA: " & godisnjagodinaobracuna.Value
            ' Year mode filters items only by the year of DatumIsplate, matched to the entered
            ' year.
            WhereUslov = "YEAR(DatumIsplate) = @godinaisplate"
            uslovGodina = godisnjagodinaobracuna.Value
        End If

        ' The same sort choice goes to both queries: 0 with RadnikID ordering, 1 with Prezime.
        If rbtnSortBySifra.Checked Then
            da.SelectCommand.Parameters("@sort").Value = 0
            poredak = "RadnikID"
        Else
            da.SelectCommand.Parameters("@sort").Value = 1
            poredak = "Prezime"
        End If

        Try
            da.Fill(DsListaIznosaRadnika1)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show("Greška u pripremi izvješća!" & ControlChars.NewLine & ControlChars.NewLine & _
                            "Opis greške: " & ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Exit Sub
        End Try

        ' Returns one row per RadnikID. NETO and Iznos are summed and the other columns take MAX,
        ' so two rows for a worker with Iznos 10 and 15 become one row with 25. WhereUslov and
        ' poredak are joined into the SQL text, but both come only from fixed strings in this
        ' method, and the values are passed as parameters.
        kojihquery = " SELECT " & _
                     " MAX(KrizniPorezStavkaID)       AS KrizniPorezStavkaID, " & _
                     " MAX(KrizniPorezID)             AS KrizniPorezID, " & _
                     " RadnikID                       AS RadnikID, " & _
                     " MAX(ObracunID)                 AS ObracunID, " & _
                     " SUM(KrizniPorezStavkaNETO)     AS KrizniPorezStavkaNETO, " & _
                     " SUM(KrizniPorezStavkaIznos)    AS KrizniPorezStavkaIznos, " & _
                     " MAX(DatumIsplate)              AS DatumIsplate, " & _
                     " MAX(Prezime)                   AS Prezime " & _
                     " FROM KrizniPorezStavke kp " & _
                     " LEFT JOIN radnik r ON r.idradnik = kp.radnikid " & _
                     " WHERE " & WhereUslov & _
                     " GROUP BY RadnikID " & _
                     " ORDER BY " & poredak

        Dim cmdKrizniPorez As New SqlClient.SqlDataAdapter(kojihquery, cn)
        ' All three parameters are added whichever filter is active; the unused ones carry DBNull.
        cmdKrizniPorez.SelectCommand.Parameters.AddWithValue("@ObracunID", uslovObracunID)
        cmdKrizniPorez.SelectCommand.Parameters.AddWithValue("@mjesecisplate", uslovMjesec)
        cmdKrizniPorez.SelectCommand.Parameters.AddWithValue("@godinaisplate", uslovGodina)

        KrizniPorezDS1.KrizniPorezStavke.Clear()
        cmdKrizniPorez.Fill(KrizniPorezDS1.KrizniPorezStavke)

        ' Any existing KrizniPorezStavke table is removed first so the added one does not clash by
        ' name.
        For Each tbTABELATrenutna As DataTable In DsListaIznosaRadnika1.Tables
            If tbTABELATrenutna.TableName = "KrizniPorezStavke" Then
                DsListaIznosaRadnika1.Tables.Remove(tbTABELATrenutna)
                Exit For
            End If
        Next

        ' A copy is added because a DataTable can belong to only one DataSet, and the original
        ' stays in KrizniPorezDS1.
        DsListaIznosaRadnika1.Tables.Add(KrizniPorezDS1.KrizniPorezStavke.Copy)

        ' Must follow the table swap so the report is bound to the merged data.
        report.SetDataSource(DsListaIznosaRadnika1)

        Dim dataAdapter As New ZalbeNex.KORISNIKDataAdapter
        Dim dataKORISNIK As New ZalbeNex.KORISNIKDataSet
        dataAdapter.Fill(dataKORISNIK)

        ' The header values come from the first KORISNIK row, so Rows(0) requires that table to
        ' have at least one row.
        report.SetParameterValue("NAZIV_FIRME", dataKORISNIK.KORISNIK.Rows(0)("KORISNIK1NAZIV"))
        report.SetParameterValue("ADRESA_FIRME", dataKORISNIK.KORISNIK.Rows(0)("KORISNIK1ADRESA"))
        report.SetParameterValue("ADRESA_FIRME2", dataKORISNIK.KORISNIK.Rows(0)("KORISNIK1MJESTO"))
        report.SetParameterValue("MATICNI_BROJ", dataKORISNIK.KORISNIK.Rows(0)("MBKORISNIK"))
        report.SetParameterValue("TELEFON", dataKORISNIK.KORISNIK.Rows(0)("KONTAKTTELEFON"))
        report.SetParameterValue("FAX", dataKORISNIK.KORISNIK.Rows(0)("KONTAKTFAX"))

        Dim frmIsp As New frmPregledIzvjestaja
        ' Hands the prepared report to the preview form. The cursor is restored before the modal
        ' dialog blocks.
        frmIsp.koji_izvjestaj(report)

        Me.Cursor = Cursors.Default
        frmIsp.ShowDialog()
    End Sub


    ''' <summary>
    ''' Same path as the F4 shortcut.
    ''' </summary>
    Private Sub btnIspis_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnIspis.Click
        Ispis()
    End Sub
End Class
