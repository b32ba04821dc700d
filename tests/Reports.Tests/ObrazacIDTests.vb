Imports NetAdvantage

''' <summary>Obrazac ID: the chosen run's tax and contribution totals on the form and in its report.</summary>
<Collection("UI")>
Public Class ObrazacIDTests

    <Fact>
    Public Sub ObrazacIDZaObracunZbrajaPorezePoOpcinama()
        Obracun.Baza()
        Using d As New Dijalozi, f As New frmObrazacID
            f.Show()
            Dijalozi.Klikni(f, "...")
            Assert.Equal(1280D, CDec(CType(f.Controls.Find("unueRedakII_6", True)(0), Object).Value))
            Dijalozi.Klikni(f, "F4 - Ispiši")
            Assert.Empty(d.Poruke)
            Dim r = Assert.IsType(Of rptObrazacID2011)(d.Izvjestaji.Single())
            Dim z = r.Database.Tables("ZAGLAVLJE").DataSource.Rows(0)
            Assert.Equal({2D, 3000D, 600D, 2400D, 1120D, 310D, 47.94D, 740D, 148D, 540D, 162D, 357.94D},
                         {"REDAK_II_1", "REDAK_II_2", "REDAK_II_3", "REDAK_II_4", "REDAK_II_5", "REDAK_II_7", "REDAK_II_8",
                          "REDAK_III_1_1", "REDAK_III_1_2", "REDAK_III_2_1", "REDAK_III_2_2", "REDAK_III_5"}.Select(Function(c) CDec(z(c))))
            Assert.Equal("Firma d.o.o.", z("NAZIVFIRME"))
            Dim det = r.Database.Tables("DETALJI").DataSource
            Assert.Equal({56.64D, 301.3D}, det.Rows.Cast(Of DataRow)().Select(Function(x) CDec(x("OBRACUNANOUKUPNO"))))
            Assert.Equal("PROSINCU", r.ParameterValues.First(Function(p) p.Key = "mjesec_ime").Value)
        End Using
    End Sub

End Class
