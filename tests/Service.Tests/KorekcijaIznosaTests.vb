Imports Infragistics.Win.UltraWinGrid
Imports NetAdvantage

''' <summary>Servis / Ručna korekcija iznosa: a run's contributions, taxes and crisis tax, edited by hand and saved.</summary>
<Collection("UI")>
Public Class KorekcijaIznosaTests

    <Fact>
    Public Sub ShowsTheChosenRunsAmountsAndSavesTheCorrections()
        ' Placa seeds employee 77 with one run and returns its open connection, used for the
        ' checks after saving.
        Using cn = Podaci.Placa(), f As New frmKorekcijaIznosa, ekran As New Ekran
            f.Show()
            Dim grids = Ekran.Svi(f).OfType(Of UltraGrid)().ToDictionary(Function(g) g.Name)
            ' Odaberi loads the chosen run: employee and crisis tax into UltraGrid1, contributions
            ' into UltraGrid2, taxes into UltraGrid3.
            Ekran.Klikni(f, "Odaberi")
            Dim radnik = grids("UltraGrid1").Rows(0)
            Assert.Equal(77, CInt(radnik.Cells("IDRADNIK").Value))
            Assert.Equal(12.5D, CDec(radnik.Cells("KrizniPorez").Value))
            Assert.Equal(150D, CDec(grids("UltraGrid2").Rows(0).Cells("OBRACUNATIDOPRINOS").Value))
            Assert.Equal(80D, CDec(grids("UltraGrid3").Rows(0).Cells("OBRACUNATIPOREZ").Value))

            ' The contribution goes from 150 to 160 and the crisis tax from 12.5 to 20, with its
            ' correction flag set.
            grids("UltraGrid2").Rows(0).Cells("OBRACUNATIDOPRINOS").Value = 160D
            radnik.Cells("KrizniPorez").Value = 20D
            radnik.Cells("KrizniPorezKorekcija").Value = True
            Ekran.Klikni(f, "Snimi promjene")

            ' No messages means the save raised no warning or error.
            Assert.Empty(ekran.Poruke)
            ' Each change is read back from its table by the run id.
            Assert.Equal(160D, CDec(Podaci.Skalar(cn, "SELECT OBRACUNATIDOPRINOS FROM OBRACUN3 WHERE IDOBRACUN = @p0", Podaci.Obracun)))
            Assert.Equal(20D, CDec(Podaci.Skalar(cn, "SELECT KrizniPorezStavkaIznos FROM KrizniPorezStavke WHERE ObracunID = @p0", Podaci.Obracun)))
            Assert.True(CBool(Podaci.Skalar(cn, "SELECT korekcija FROM KrizniPorezStavke WHERE ObracunID = @p0", Podaci.Obracun)))
        End Using
    End Sub

End Class
