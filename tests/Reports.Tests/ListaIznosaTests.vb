Imports NetAdvantage

''' <summary>Lista iznosa radnika: each employee's totals of the chosen run in the report.</summary>
<Collection("UI")>
Public Class ListaIznosaTests

    <Fact>
    Public Sub ListaIznosaZaObracunDajeIznoseSvakogRadnika()
        Obracun.Baza()
        Using d As New Dijalozi, f As New frmListaIznosaRadnika
            f.Show()
            ' The "..." button picks the run. The title check below expects it to be the catalog's
            ' run Obracun.Id.
            Dijalozi.Klikni(f, "...")
            Dijalozi.Klikni(f, "F4 - &Ispis")
            Assert.Empty(d.Poruke)
            Dim r = d.Izvjestaji.Single()
            ' The report's "Table" has one row per employee, in the order Horvat, Kovač.
            Dim redovi = r.Database.Tables("Table").DataSource.Rows.Cast(Of DataRow)().ToList()
            Assert.Equal({"Horvat", "Kovač"}, redovi.Select(Function(x) CStr(x("PREZIME"))))
            Assert.Equal({1000D, 2000D}, redovi.Select(Function(x) CDec(x("UKUPNOBRUTO"))))
            ' The totals follow from Obracun's data. For Horvat: 1000 − 200 pension − 48 tax −
            ' 8.64 surtax − 50 loan − 20 deduction = 673.36. For Kovač: 2000 − 400 − 262 − 39.3 =
            ' 1298.7.
            Assert.Equal({673.36D, 1298.7D}, redovi.Select(Function(x) CDec(x("UKUPNOZAISPLATU"))))
            ' The 168 hours are the OBRSATI of each employee's Bruto row.
            Assert.Equal({168D, 168D}, redovi.Select(Function(x) CDec(x("SATI"))))
            ' The title shows the run Id and its calculation month and year, 11 / 2026, from the
            ' OBRACUN row.
            Assert.Equal("LISTA IZNOSA RADNIKA ZA OBRAČUN: " & Obracun.Id & "  (MJESEC OBRAČUNA: 11 / 2026)",
                         CType(r.ReportDefinition.ReportObjects("txtNaslov"), CrystalDecisions.CrystalReports.Engine.TextObject).Text)
            Assert.NotNull(r.Database.Tables("KrizniPorezStavke").DataSource)
        End Using
    End Sub

    ''' <summary>
    ''' Adds a second run calculated in month 01 and paid on 10 February 2026, with one crisis-tax
    ''' item for employee 1. Choosing month 01 must bring back exactly that item, 40 for Horvat.
    ''' </summary>
    <Fact>
    Public Sub ListaIznosaZaMjesec01DajeKrizniPorezIsplataTogMjeseca()
        Using cn As New SqlConnection(Obracun.Baza())
            cn.Open()
            ' @p1 is used for both DATUMISPLATE and DATUMOBRACUNASTAZA.
            Obracun.Sql(cn, "INSERT INTO OBRACUN (IDOBRACUN, VRSTAOBRACUNA, MJESECOBRACUNA, GODINAOBRACUNA, MJESECISPLATE, GODINAISPLATE, DATUMISPLATE, DATUMOBRACUNASTAZA, " &
                "TJEDNIFONDSATIOBRACUN, MJESECNIFONDSATIOBRACUN, OSNOVNIOO, OBRACUNSKAOSNOVICA, OBRPOSTOTNIH, OBRFIKSNIH, OBRKREDITNIH, ZAKLJ) " &
                "VALUES (@p0, 'PL', '01', '2026', '02', '2026', @p1, @p1, 40, 168, 560, 1000, 0, 0, 0, 0)", "2026-01-001", #2/10/2026#)
            Obracun.Sql(cn, "INSERT INTO KrizniPorezStavke (DatumIsplate, KrizniPorezStavkaIznos, KrizniPorezStavkaNeto, ObracunID, RadnikID) VALUES (@p0, 40, 2000, @p1, 1)",
                        #2/10/2026#, "2026-01-001")
        End Using
        ' The Finally removes the added rows even when an assertion fails. Items are deleted
        ' before their run.
        Try
            Using d As New Dijalozi, f As New frmListaIznosaRadnika
                f.Show()
                Dim polje = Function(n As String) CType(f.Controls.Find(n, True)(0), Object)
                ' Switches the form from choosing a run to choosing a month and year.
                polje("rbtnMjesec").Checked = True
                polje("mjesecobracuna").Value = "01"
                polje("godinaobracuna").Value = 2026
                Dijalozi.Klikni(f, "F4 - &Ispis")
                Assert.Empty(d.Poruke)
                ' The crisis-tax table must hold one row: Horvat with 40.
                Dim kp = CType(d.Izvjestaji.Single().Database.Tables("KrizniPorezStavke").DataSource, DataTable).Rows.Cast(Of DataRow)()
                Assert.Equal({"Horvat"}, kp.Select(Function(x) CStr(x("Prezime"))))
                Assert.Equal({40D}, kp.Select(Function(x) CDec(x("KrizniPorezStavkaIznos"))))
            End Using
        Finally
            ' the run is this test's own: the other reports of the catalog see only theirs
            Using cn As New SqlConnection(Obracun.Baza())
                cn.Open()
                Obracun.Sql(cn, "DELETE FROM KrizniPorezStavke WHERE ObracunID = @p0", "2026-01-001")
                Obracun.Sql(cn, "DELETE FROM OBRACUN WHERE IDOBRACUN = @p0", "2026-01-001")
            End Using
        End Try
    End Sub

    <Fact>
    Public Sub IspisBezObracunaTraziObracun()
        Obracun.Baza()
        Using d As New Dijalozi, f As New frmListaIznosaRadnika
            f.Show()
            Dijalozi.Klikni(f, "F4 - &Ispis")
            ' With no run chosen, F4 gives exactly one message, and it asks for the run number.
            Assert.Contains("Odaberite broj obračuna", Assert.Single(d.Poruke))
        End Using
    End Sub

    <Fact>
    Public Sub ListaIznosaZaMjesecUtipkanUPoljaUzimaSamoZnamenkeKolikoMaskaIma()
        Obracun.Baza()
        Using d As New Dijalozi, f As New frmListaIznosaRadnika
            f.Show()
            CType(f.Controls.Find("rbtnMjesec", True)(0), RadioButton).Checked = True
            ' utipkano preko označenog: maska "nn" ne uzima slovo, "nnnn" ne uzima petu znamenku
            For Each polje In {"mjesecobracuna=0a1", "godinaobracuna=20265"}
                Dim c = CType(f.Controls.Find(polje.Split("="c)(0), True)(0), TextBox)
                ' Focus and SelectAll make the typed characters replace the field's current text.
                c.Focus()
                c.SelectAll()
                For Each z In polje.Split("="c)(1)
                    ' TextBox.WndProc is protected, so it is called by reflection. &H102 is
                    ' WM_CHAR, so each character goes through the control's own key handling.
                    ' "0a1" should keep "01" and "20265" should keep "2026", giving the title 01 /
                    ' 2026.
                    GetType(TextBox).GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).
                        Invoke(c, {Message.Create(c.Handle, &H102, New IntPtr(AscW(z)), IntPtr.Zero)})
                Next
            Next
            Dijalozi.Klikni(f, "F4 - &Ispis")
            Assert.Empty(d.Poruke)
            Assert.StartsWith("LISTA IZNOSA RADNIKA ZA MJESEC OBRAČUNA: 01 / 2026",
                              CType(d.Izvjestaji.Single().ReportDefinition.ReportObjects("txtNaslov"), CrystalDecisions.CrystalReports.Engine.TextObject).Text)
        End Using
    End Sub

End Class
