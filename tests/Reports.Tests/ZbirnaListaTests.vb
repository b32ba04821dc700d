Imports NetAdvantage

''' <summary>Zbirna lista iznosa (ZAP-1): the chosen run's totals in its report.</summary>
<Collection("UI")>
Public Class ZbirnaListaTests

    <Fact>
    Public Sub ZbirnaListaZaObracunIdeUIspis()
        Obracun.Baza()
        Using d As New Dijalozi, f As New frmZbirnaListaIznosaObracunaZAP1
            f.Show()
            ' The ... button picks the run first; F4 - &Ispis then prints that run's totals.
            Dijalozi.Klikni(f, "...")
            Dijalozi.Klikni(f, "F4 - &Ispis")
            Assert.Empty(d.Poruke)
            Dim r = Assert.IsType(Of rptZbirnaListaIznosaObracunaZAP1)(d.Izvjestaji.Single())
            Dim red = r.Database.Tables("Table").DataSource.Rows.Cast(Of DataRow)().Single()
            ' The amount to pay follows from the others: 3000 gross − 600 contributions − 310 tax
            ' − 47.94 surtax − 70 deductions = 1972.06.
            Assert.Equal({3000D, 600D, 450D, 150D, 495D, 310D, 47.94D, 1972.06D, 2},
                         {"UKUPNOBRUTO", "UKUPNODOPRINOSIIZ", "UKUPNOMIOI", "UKUPNOMIOII", "UKUPNOZDRO", "UKUPNOPOREZ", "UKUPNOPRIREZ",
                          "IZNOSPLACEIZNALOGAZAISPLATU", "BROJRADNIKA"}.Select(Function(c) CDec(red(c))))
            Assert.Equal("OBRAČUN DOHOTKA - PLAĆE ZA: 11 / 2026", CType(r.ReportDefinition.ReportObjects("txtNaslov"), CrystalDecisions.CrystalReports.Engine.TextObject).Text)
            ' ZIRO joins two parts with a hyphen, 2340009 then 1100000001, the same values
            ' ReportTests gives KORISNIK1VBDI and KORISNIK1ZIRO.
            Assert.Equal("2340009-1100000001", r.ParameterValues.First(Function(p) p.Key = "ZIRO").Value)
        End Using
    End Sub

End Class
