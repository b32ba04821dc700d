''' <summary>The payment-order screen ("Virmani i zbrojni nalog") over the run of <see cref="Obracun"/>.</summary>
<Collection("UI")>
Public Class VirmaniTests

    Public Sub New()
        ' Tests of the UI collection all reuse this one catalog, so any data a test changes must
        ' be put back afterwards.
        Obracun.Baza()
    End Sub

    <Fact>
    Public Sub OdabirObracunaStvaraVirmaneZaDoprinosePorezePrirezeINeto()
        Using ekran As New Ekran
            ekran.OdaberiObracun()
            Assert.Empty(ekran.Poruke)
            Dim virmani = ekran.Virmani
            ' Amounts of one purpose, sorted so the grid order does not matter. Tax orders add tax
            ' and surtax per employee (48 + 8,64 = 56,64), and contribution orders add one
            ' contribution over both employees (50 + 100 = 150).
            Dim iznos = Function(namjena As String) virmani.Select("NAMJENA = '" & namjena & "'").Select(Function(r) CDec(r("IZNOS"))).OrderBy(Function(x) x).ToArray()
            Assert.Equal({150D, 450D, 495D}, iznos("Doprinosi"))
            Assert.Equal({56.64D, 301.3D}, iznos("Porez i prirez"))
            Assert.Equal({743.36D, 1298.7D}, iznos("Neto plaća"))
            ' The smaller net order is Horvat's.
            Dim neto = virmani.Select("NAMJENA = 'Neto plaća'").OrderBy(Function(r) CDec(r("IZNOS"))).First()
            Assert.Equal("Horvat Ivan", neto("PRI1"))
            ' The recipient account is the bank's VBDI joined with a hyphen to the employee's
            ' TEKUCI; the payer fields come from KORISNIK.
            Assert.Equal("2360000-3200000001", neto("BROJRACUNAPRI"))
            Assert.Equal("Firma d.o.o.", neto("PLA1"))
            Assert.Equal("2484008-1100000001", neto("BROJRACUNAPLA"))
            ' The orders are saved for the run.
            Using cn As New SqlConnection(Obracun.Baza())
                cn.Open()
                Dim cmd As New SqlCommand("SELECT COUNT(*) FROM VIRMANI WHERE SIFRAOBRACUNAVIRMAN = @s", cn)
                cmd.Parameters.AddWithValue("@s", Obracun.Sifra)
                ' Every grid row has a matching saved row for the run.
                Assert.Equal(virmani.Rows.Count, CInt(cmd.ExecuteScalar()))
            End Using
        End Using
    End Sub

    ''' <summary>Runs an action of the screen in a fresh working folder (where the program writes its files).</summary>
    Private Shared Function UMapi(ekran As Ekran, akcija As String) As String
        ' A new GUID-named folder per call keeps the test from reading files left by earlier
        ' actions or earlier test runs.
        Dim mapa = Path.Combine(Path.GetTempPath(), "Payments.Tests", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(mapa)
        Dim stara = Environment.CurrentDirectory
        ' The program writes relative to the current directory, which the whole process shares, so
        ' it is restored in Finally even when the click throws.
        Environment.CurrentDirectory = mapa
        Try
            ekran.Klik(akcija)
        Finally
            Environment.CurrentDirectory = stara
        End Try
        Return mapa
    End Function

    <Fact>
    Public Sub DatotekaZbrojnogNalogaNosiIBANPlatiteljaZbrojIStavkuPoVirmanu()
        Using ekran As New Ekran
            ekran.OdaberiObracun()
            Dim mapa = UMapi(ekran, "Snimi datoteku zbrojnog naloga")
            ' The file name carries today's date, and the file is read as code page 1250.
            Dim slogovi = File.ReadAllLines(Path.Combine(mapa, "ZN" & Date.Today.ToString("yyyyMMdd") & ".txt"), Text.Encoding.GetEncoding(1250))
            ' The last three characters, from index 997, give the record type: one 300, one 301
            ' with the payer, seven 309 items and a closing 399.
            Assert.Equal({"300", "301", "309", "309", "309", "309", "309", "309", "309", "399"}, slogovi.Select(Function(s) s.Substring(997)))
            Assert.StartsWith("HR8324840081100000001HRK", slogovi(1))
            ' The count 00007 and the total 3495,00 in zero-padded hundredths are followed by
            ' today's date.
            Assert.Contains("00007" & "00000000000000349500" & Date.Today.ToString("yyyyMMdd"), slogovi(1))
            Dim horvat = slogovi.Single(Function(s) s.Contains("Horvat Ivan"))
            Assert.StartsWith("HR2223600003200000001", horvat)
            ' Horvat's 743,36 appears in hundredths, padded to 15 digits.
            Assert.Contains("000000000074336", horvat)
            Assert.Contains(ekran.Poruke, Function(p) p.Contains("ZN"))
        End Using
    End Sub

    ''' <summary>An amount typed into the grid without decimals (800) goes into the file in hundredths, as the total does.</summary>
    <Fact>
    Public Sub IznosUpisanBezDecimalaIdeUDatotekuZbrojnogNalogaUStotinkama()
        Using ekran As New Ekran
            ekran.OdaberiObracun()
            ' The screen holds a single grid; Single fails otherwise.
            Dim grid = Ekran.Potomci(ekran.Forma).OfType(Of Infragistics.Win.UltraWinGrid.UltraGrid)().Single()
            Dim red = Enumerable.Range(0, grid.Rows.Count).First(Function(i) CStr(grid.Rows(i).Cells("PRI1").Value) = "Horvat Ivan")
            ' Replacing 743,36 with 800 raises the total to 3495 − 743,36 + 800 = 3551,64, which
            ' is written as 355164.
            grid.Rows(red).Cells("IZNOS").Value = 800D
            Dim mapa = UMapi(ekran, "Snimi datoteku zbrojnog naloga")
            Dim slogovi = File.ReadAllLines(Path.Combine(mapa, "ZN" & Date.Today.ToString("yyyyMMdd") & ".txt"), Text.Encoding.GetEncoding(1250))
            Assert.Contains("00007" & "00000000000000355164", slogovi(1))
            Assert.Contains("000000000080000", slogovi.Single(Function(s) s.Contains("Horvat Ivan")))
        End Using
    End Sub

    ''' <summary>A recipient account not in the 7-digit, hyphen, 10-digit form keeps its cell and is not written to the database.</summary>
    <Fact>
    Public Sub NeispravanRacunPrimateljaOstajeUCelijiINeSprema()
        Using ekran As New Ekran
            ekran.OdaberiObracun()
            Dim grid = Ekran.Potomci(ekran.Forma).OfType(Of Infragistics.Win.UltraWinGrid.UltraGrid)().Single()
            Dim red = grid.Rows(Enumerable.Range(0, grid.Rows.Count).First(Function(i) CStr(grid.Rows(i).Cells("PRI1").Value) = "Horvat Ivan"))
            grid.ActiveCell = red.Cells("BROJRACUNAPRI")
            grid.ActiveCell.Value = "123"
            ' Leaving a cell that holds an invalid account is refused, so the active cell stays on
            ' BROJRACUNAPRI.
            grid.ActiveCell = grid.ActiveRow.Cells("IZNOS")
            Assert.Equal("BROJRACUNAPRI", grid.ActiveCell.Column.Key)
            Assert.Contains(ekran.Poruke, Function(p) p.Contains("Greška kod unosa broja računa primatelja!"))
            Using cn As New SqlConnection(Obracun.Baza())
                cn.Open()
                Dim cmd As New SqlCommand("SELECT BROJRACUNAPRI FROM VIRMANI WHERE SIFRAOBRACUNAVIRMAN = @s AND PRI1 = 'Horvat Ivan'", cn)
                cmd.Parameters.AddWithValue("@s", Obracun.Sifra)
                ' The database still holds the account saved when the orders were made.
                Assert.Equal("2360000-3200000001", CStr(cmd.ExecuteScalar()))
            End Using
        End Using
    End Sub

    ''' <summary>"Dodaj virman" adds an order and moves the grid to it.</summary>
    <Fact>
    Public Sub DodajVirmanPrelaziNaNoviVirman()
        Using ekran As New Ekran
            ekran.OdaberiObracun()
            Ekran.Klikni(ekran.Forma, "UltraButton1")
            Dim grid = Ekran.Potomci(ekran.Forma).OfType(Of Infragistics.Win.UltraWinGrid.UltraGrid)().Single()
            ' The new order is the last row of the table, and the grid's active row is on it.
            Assert.Equal(ekran.Virmani.Rows.Count - 1, grid.ActiveRow.Index)
        End Using
    End Sub

    ''' <summary>After "Skini oznake" a double-click ticks an order and a second one takes the tick off; HUB 1-1 prints the ticked order alone.</summary>
    <Fact>
    Public Sub DvoklikOznacujeVirmanZaMatricniHUB11()
        Using ekran As New Ekran
            ekran.OdaberiObracun()
            Ekran.Klikni(ekran.Forma, "ubtnVirmaniMakniOznake")
            ' Row 0 is ticked and then unticked, and row 5, Horvat's net order, is ticked once.
            For Each red In {0, 0, 5}
                ekran.Dvoklik(red)
            Next
            Assert.Equal({743.36D}, ekran.Virmani.Select("OZNACEN = 1").Select(Function(r) CDec(r("IZNOS"))))
            Using cn As New SqlConnection(Obracun.Baza())
                cn.Open()
                Dim cmd As New SqlCommand("SELECT SUM(IZNOS) FROM VIRMANI WHERE SIFRAOBRACUNAVIRMAN = @s AND OZNACEN = 1", cn)
                cmd.Parameters.AddWithValue("@s", Obracun.Sifra)
                ' The tick is saved to VIRMANI as well, not only to the screen's table.
                Assert.Equal(743.36D, CDec(cmd.ExecuteScalar()))
            End Using
            Assert.Empty(ekran.Poruke)
            Dim tekst = File.ReadAllText(Path.Combine(UMapi(ekran, "Matrični pisač - HUB 1-1"), "virmani.txt"), Text.Encoding.GetEncoding(852))
            ' Each printed order adds one escape character, so a count of 1 shows that only the
            ' ticked order reached the file; code page 852 is used for reading.
            Assert.Equal(1, tekst.Split(ChrW(27)).Length - 1)
            Assert.Contains("* 743,36", tekst)
        End Using
    End Sub

    ''' <summary>Matrix HUB 1-1: the payer name fills its 21 columns and the right-hand copy of the payer line is the payer account, as on the recipient line.</summary>
    <Fact>
    Public Sub MatricniHUB11PoravnavaPlatiteljaIDesnoNosiNjegovRacun()
        Using ekran As New Ekran
            ekran.OdaberiObracun()
            Dim redovi = File.ReadAllLines(Path.Combine(UMapi(ekran, "Matrični pisač - HUB 1-1"), "virmani.txt"), Text.Encoding.GetEncoding(852))
            Dim platitelj = redovi.First(Function(r) r.StartsWith("  Firma d.o.o."))
            ' The payer name is padded to 21 columns between two-space margins.
            Assert.StartsWith("  " & "Firma d.o.o.".PadRight(21) & "  ", platitelj)
            ' The line ends with the payer account, 20 spaces, and the payer account again.
            Assert.EndsWith("2484008-1100000001" & Space(20) & "2484008-1100000001", platitelj)
        End Using
    End Sub

    ''' <summary>With "Datum izvršenja" cleared (the orders' DATUMVALUTE becomes NULL) the matrix printouts still write every marked order.</summary>
    <Fact>
    Public Sub MatricniIspisiBezDatumaIzvrsenjaPisuVirmane()
        Using ekran As New Ekran
            ekran.OdaberiObracun()
            Dim datum = CType(ekran.Kontrola("DATUMIZVRSENJA"), Infragistics.Win.UltraWinEditors.UltraDateTimeEditor)
            ' Clearing the editor empties DATUMVALUTE in the orders, checked here on the first
            ' row.
            datum.Value = Nothing
            Try
                Assert.True(IsDBNull(ekran.Virmani.Rows(0)("DATUMVALUTE")))
                For Each akcija In {"Matrični pisač - HUB-1", "Matrični pisač - HUB 1-1", "Matrični pisač - HUB-3"}
                    Dim tekst = File.ReadAllText(Path.Combine(UMapi(ekran, akcija), "virmani.txt"), Text.Encoding.GetEncoding(852))
                    ' Each of the three formats still writes all 7 orders.
                    Assert.Equal(7, tekst.Split(ChrW(27)).Length - 1)
                Next
            Finally
                ' The date is put back even when an assertion fails.
                datum.Value = Date.Today
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub MatricniHUB3PiseVirmaneUDatoteku()
        Using ekran As New Ekran
            ekran.OdaberiObracun()
            Dim mapa = UMapi(ekran, "Matrični pisač - HUB-3")
            Dim tekst = File.ReadAllText(Path.Combine(mapa, "virmani.txt"), Text.Encoding.GetEncoding(852))
            Assert.Equal(7, tekst.Split(ChrW(27)).Length - 1)
            ' HUB-3 writes the amount after "=" with a decimal comma, and the recipient IBAN in
            ' groups of four.
            Assert.Contains("=743,36", tekst)
            Assert.Contains("2223 6000 0320 0000 001", tekst)
            Assert.Contains("Kovač Ivan", tekst)
        End Using
    End Sub

    ''' <summary>The run's protected amount (ZASTICENIIZNOS, "Isplata na zaštićeni račun") goes to the employee's protected account (second bank), the rest of the net to the usual one.</summary>
    <Fact>
    Public Sub ZasticeniIznosIdeNaZasticeniRacun()
        ' The second bank and the protected amount are set in the shared catalog for employee 2
        ' only. Finally puts the NULLs back so later tests see the original run.
        DisketaTests.Izvrsi("UPDATE RADNIK SET IDBANKE2 = 1, TEKUCI2 = '3300000002' WHERE IDRADNIK = 2; UPDATE OBRACUN1 SET ZASTICENIIZNOS = 500 WHERE IDOBRACUN = @s AND IDRADNIK = 2")
        Try
            Using ekran As New Ekran
                ekran.OdaberiObracun()
                Dim iznos = Function(racun As String) ekran.Virmani.Select("NAMJENA = 'Neto plaća' AND BROJRACUNAPRI = '" & racun & "'").Select(Function(r) CDec(r("IZNOS"))).ToArray()
                ' Kovač's 1298,70 splits into 798,70 to his usual Erste account and 500 to account
                ' 3300000002 at ZABA (bank 1).
                Assert.Equal({798.7D}, iznos("2402006-3200000002"))
                Assert.Equal({500D}, iznos("2360000-3300000002"))
            End Using
        Finally
            DisketaTests.Izvrsi("UPDATE RADNIK SET IDBANKE2 = NULL, TEKUCI2 = NULL WHERE IDRADNIK = 2; UPDATE OBRACUN1 SET ZASTICENIIZNOS = NULL WHERE IDOBRACUN = @s AND IDRADNIK = 2")
        End Try
    End Sub

    ''' <summary>The crisis-tax order of a run is made from the catalog's own crisis-tax row: unticked (no crisis tax), to the state budget.</summary>
    <Fact>
    Public Sub VirmanKriznogPorezaIzRedaKatalogaIdeDrzavnomProracunu()
        Using ekran As New Ekran
            ekran.OdaberiObracun()
            Assert.Empty(ekran.Poruke)
            ' Single fails if the run has no crisis-tax order or has more than one.
            Dim krizni = ekran.Virmani.Select("NAMJENA = 'Posebni (kriz) porez'").Single()
            ' The account is the same VBDI 1001005 and account 1863000160 that Uplata gives the
            ' test's tax and contribution rows.
            Assert.Equal("1001005-1863000160", krizni("BROJRACUNAPRI"))
            Assert.False(CBool(krizni("OZNACEN")))
        End Using
    End Sub

End Class
