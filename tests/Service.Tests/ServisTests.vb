Imports Infragistics.Win.UltraWinGrid
Imports NetAdvantage

''' <summary>
''' The other Servis jobs: the list of amount types, cleaning the crisis tax items of a run or of
''' runs that no longer exist, and the news window.
''' </summary>
<Collection("UI")>
Public Class ServisTests

    <Fact>
    Public Sub AmountTypesAreListedFromTheCatalog()
        Using cn = Podaci.Placa(), ekran As New Ekran
            ' Two amount types; the grid must list both, with Porezi second.
            Podaci.Izvrsi(cn, "INSERT INTO TIPIZNOSA (IDTIPAIZNOSA, NAZIVTIPAIZNOSA) VALUES (1, 'Doprinosi'), (2, 'Porezi')")
            Using screen As New TIPIZNOSAWorkWith
                screen.Show()
                Application.DoEvents()
                Dim grid = Ekran.Svi(screen).OfType(Of UltraGrid)().Single()
                Assert.Equal(2, grid.Rows.Count)
                Assert.Equal("Porezi", CStr(grid.Rows(1).Cells("NAZIVTIPAIZNOSA").Value))
            End Using
            ' Checked after the screen is disposed, so closing it adds no message either.
            Assert.Empty(ekran.Poruke)
        End Using
    End Sub

    <Fact>
    Public Sub CrisisTaxItemsOfTheChosenRunAreDeleted()
        Using cn = Podaci.Placa(), ekran As New Ekran
            ' an older run with its item, which stays; the picker offers the newest run first
            Podaci.Dodaj(cn, "OBRACUN", "IDOBRACUN", "2026-10-001", "VRSTAOBRACUNA", "PL", "MJESECISPLATE", "11", "GODINAISPLATE", "2026")
            ' The older run's item, next to the item of Placa's run.
            Podaci.Izvrsi(cn, "INSERT INTO KrizniPorezStavke (ObracunID, RadnikID, KrizniPorezStavkaIznos, KrizniPorezStavkaNeto) VALUES ('2026-10-001', 77, 9, 0)")
            Using f As New frmBrisanjeStavkiKriznog
                f.Show()
                ' ... opens the run picker; the newest run comes first, so Prihvati takes Placa's
                ' run.
                Ekran.Klikni(f, "...")
                Ekran.Klikni(f, "Prihvati")
            End Using
            ' The last message reports one deleted item.
            Assert.EndsWith("Obrisano 1 stavki.", ekran.Poruke.Last())
            ' Only the older run's item remains.
            Assert.Equal("2026-10-001", CStr(Podaci.Skalar(cn, "SELECT ObracunID FROM KrizniPorezStavke")))
        End Using
    End Sub

    <Fact>
    Public Sub CrisisTaxItemsOfMissingRunsAndOfPayoutsBeforeAugust2009AreCleaned()
        Using cn = Podaci.Placa(), ekran As New Ekran
            ' One run paid before the cutoff payout month, one after it.
            Podaci.Dodaj(cn, "OBRACUN", "IDOBRACUN", "2009-06-001", "VRSTAOBRACUNA", "PL", "MJESECISPLATE", "07", "GODINAISPLATE", "2009")
            Podaci.Dodaj(cn, "OBRACUN", "IDOBRACUN", "2009-09-001", "VRSTAOBRACUNA", "PL", "MJESECISPLATE", "10", "GODINAISPLATE", "2009")
            ' The third id has no OBRACUN row, so its item belongs to no run.
            For Each run In {"2009-06-001", "2009-09-001", "2008-01-999"}
                Podaci.Izvrsi(cn, "INSERT INTO KrizniPorezStavke (ObracunID, RadnikID, KrizniPorezStavkaIznos, KrizniPorezStavkaNeto) VALUES (@p0, 77, 9, 0)", run)
            Next
            ' A status row for that missing run.
            Podaci.Izvrsi(cn, "INSERT INTO KrizniPorezStatus (ObracunID, KrizniPorezAktivan) VALUES ('2008-01-999', 1)")
            Using main As New frmMain
                ' Called on a main window that was never shown.
                main.PocistiNepostojeceStavkeKP(True)
            End Using
            ' Only the text after the first ": " of each message is compared, in order, so any
            ' prefix is ignored.
            Assert.Equal({"Obrisano 1/1 suvišnih zapisa.", "Obrisano 1 zapisa sa isplatom prije 8/2009."}, ekran.Poruke.Select(Function(p) p.Substring(p.IndexOf(": ") + 2)).ToArray())
            Dim ostale As New List(Of String)
            Using r = New SqlCommand("SELECT ObracunID FROM KrizniPorezStavke ORDER BY ObracunID", cn).ExecuteReader()
                While r.Read() : ostale.Add(r.GetString(0)) : End While
            End Using
            ' Left: the item of the run paid after the cutoff and Placa's item, in id order.
            Assert.Equal({"2009-09-001", Podaci.Obracun}, ostale.ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub NewsWindowShowsTheNewsFile()
        ' Same parent-folder location as in the main window's news test.
        Dim novosti = IO.Path.Combine(IO.Path.GetDirectoryName(Environment.CurrentDirectory.TrimEnd(IO.Path.DirectorySeparatorChar)), "novosti.txt")
        IO.File.WriteAllText(novosti, "Nova verzija: ispravci obračuna.")
        Try
            Using f As New SplashForm
                f.Show()
                Assert.Equal("Nova verzija: ispravci obračuna.", Ekran.Svi(f).OfType(Of RichTextBox)().Single().Text)
                ' Zatvori hides the window; disposing comes after, at End Using.
                Ekran.Klikni(f, "Zatvori")
                Assert.False(f.Visible)
            End Using
        Finally
            IO.File.Delete(novosti)
        End Try
    End Sub

End Class
