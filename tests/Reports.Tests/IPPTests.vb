Imports NetAdvantage

''' <summary>Obrazac IPP: the month's crisis-tax items summed on the form (first step) and printed (second).</summary>
<Collection("UI")>
Public Class IPPTests

    <Fact>
    Public Sub IPPZbrajaKrizniPorezMjesecaIIdeUIspis()
        Using cn As New SqlConnection(Obracun.Baza())
            cn.Open()
            For Each s As Object() In {New Object() {1, 3000D, 60D}, New Object() {2, 1000D, 0D}}
                Dim cmd As New SqlCommand("INSERT INTO KrizniPorezStavke (DatumIsplate, KrizniPorezStavkaIznos, KrizniPorezStavkaNeto, ObracunID, RadnikID) " &
                                          "VALUES (@datum, @iznos, @neto, 'IPP', @radnik)", cn)
                cmd.Parameters.AddWithValue("@datum", #10/15/2026#)
                cmd.Parameters.AddWithValue("@iznos", s(2))
                cmd.Parameters.AddWithValue("@neto", s(1))
                cmd.Parameters.AddWithValue("@radnik", s(0))
                cmd.ExecuteNonQuery()
            Next
        End Using
        Using d As New Dijalozi, f As New frmIPP
            f.Show()
            CType(f.Controls.Find("mjesecobracuna", True)(0), Object).Value = "10"
            Dijalozi.Klikni(f, "F4 - &Ispis")
            Dim polje = Function(n As String) CDec(CType(f.Controls.Find(n, True)(0), Object).Value)
            Assert.Equal({1D, 3000D, 60D, 1D}, {polje("numPlacaBroj"), polje("numPlacaOsnov"), polje("numPlacaPorez"), polje("numUKBroj")})
            Dijalozi.Klikni(f, "F4 - &Ispis")
            Assert.Empty(d.Poruke)
            Dim r = Assert.IsType(Of rptIPP)(d.Izvjestaji.Single())
            Assert.Equal("98765432106", r.ParameterValues.First(Function(p) p.Key = "OIB").Value)
            Assert.Equal(1D, CDec(r.ParameterValues.First(Function(p) p.Key = "BROJ_UK").Value))
        End Using
    End Sub

End Class
