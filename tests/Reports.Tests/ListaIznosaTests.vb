Imports NetAdvantage

''' <summary>Lista iznosa radnika: each employee's totals of the chosen run in the report.</summary>
<Collection("UI")>
Public Class ListaIznosaTests

    <Fact>
    Public Sub ListaIznosaZaObracunDajeIznoseSvakogRadnika()
        Obracun.Baza()
        Using d As New Dijalozi, f As New frmListaIznosaRadnika
            f.Show()
            Dijalozi.Klikni(f, "...")
            Dijalozi.Klikni(f, "F4 - &Ispis")
            Assert.Empty(d.Poruke)
            Dim r = d.Izvjestaji.Single()
            Dim redovi = r.Database.Tables("Table").DataSource.Rows.Cast(Of DataRow)().ToList()
            Assert.Equal({"Horvat", "Kovač"}, redovi.Select(Function(x) CStr(x("PREZIME"))))
            Assert.Equal({1000D, 2000D}, redovi.Select(Function(x) CDec(x("UKUPNOBRUTO"))))
            Assert.Equal({673.36D, 1298.7D}, redovi.Select(Function(x) CDec(x("UKUPNOZAISPLATU"))))
            Assert.Equal({168D, 168D}, redovi.Select(Function(x) CDec(x("SATI"))))
            Assert.Equal("LISTA IZNOSA RADNIKA ZA OBRAČUN: " & Obracun.Id & "  (MJESEC OBRAČUNA: 11 / 2026)",
                         CType(r.ReportDefinition.ReportObjects("txtNaslov"), CrystalDecisions.CrystalReports.Engine.TextObject).Text)
            Assert.NotNull(r.Database.Tables("KrizniPorezStavke").DataSource)
        End Using
    End Sub

    <Fact>
    Public Sub IspisBezObracunaTraziObracun()
        Obracun.Baza()
        Using d As New Dijalozi, f As New frmListaIznosaRadnika
            f.Show()
            Dijalozi.Klikni(f, "F4 - &Ispis")
            Assert.Contains("Odaberite broj obračuna", Assert.Single(d.Poruke))
        End Using
    End Sub

End Class
