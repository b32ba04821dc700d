Imports NetAdvantage

''' <summary>"Snimi disketu za banku": the bank chooser and the bank's file form, over the run of <see cref="Obracun"/>.</summary>
<Collection("UI")>
Public Class DisketaTests

    ''' <summary>
    ''' Obracun.Baza is called before each test and its result is not kept here; the other methods
    ''' use that result as the connection string.
    ''' </summary>
    Public Sub New()
        Obracun.Baza()
    End Sub

    ''' <summary>Chooses the bank by its VBDI in the chooser, generates its file into a new folder and returns that folder.</summary>
    Friend Shared Function Disketa(ekran As Ekran, vbdi As String, gumb As String) As String
        ' Each call gets a new folder, so only this call's files are read afterwards; several
        ' tests call Directory.GetFiles(...).Single() on it.
        Dim mapa = Path.Combine(Path.GetTempPath(), "Payments.Tests", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(mapa)
        ' Ekran calls this for each new window. True means the window was handled, and False
        ' leaves it to Ekran's default of Cancel or Close. The chooser check must come before the
        ' name check, because frmDisketaOdaberiBanku also starts with "frmDisketa".
        ekran.Odgovor = Function(f)
                            If TypeOf f Is frmDisketaOdaberiBanku Then
                                OdaberiBanku(f, vbdi)
                            ElseIf f.GetType().Name.StartsWith("frmDisketa") Then
                                ' gumb is a button's name, or its text for a form whose buttons
                                ' have no name, since Klikni matches either.
                                Ekran.Klikni(f, gumb)
                                f.Close()   ' a form that could not write its file stays open
                            ElseIf Ekran.Tekst(f).Contains("Jeste li ubacili disketu") Then
                                ' The confirmation is answered Yes so that writing goes on.
                                f.DialogResult = DialogResult.Yes
                            Else
                                ' Anything left is treated as the folder browser; OdaberiMapu
                                ' returns False for any other window, and that False goes back to
                                ' Ekran.
                                Return Ekran.OdaberiMapu(f, mapa)
                            End If
                            Return True
                        End Function
        ' The click only opens the chooser; Ekran's timer then answers each window that follows
        ' through the handler above.
        ekran.Klik("Snimi disketu za banku")
        Return mapa
    End Function

    ''' <summary>Chooses the bank by its VBDI in the bank chooser.</summary>
    Friend Shared Sub OdaberiBanku(f As Form, vbdi As String)
        ' The grid is found by name among all the nested controls of the chooser.
        Dim grid = Ekran.Potomci(f).First(Function(c) c.Name = "UltraGrid1")
        ' The CurrencyManager for the grid's data source and its "BANKE" member holds the current
        ' row that the chooser acts on.
        Dim cm = CType(f.BindingContext(CType(grid, Infragistics.Win.UltraWinGrid.UltraGrid).DataSource, "BANKE"), CurrencyManager)
        ' Moves to the first row whose VBDIBANKE equals vbdi; if no row has it, First throws and
        ' Ekran stores the handler's error in Poruke.
        cm.Position = Enumerable.Range(0, cm.Count).First(Function(i) CStr(CType(cm.List(i), DataRowView)("VBDIBANKE")) = vbdi)
        ' btnOdaberi then opens the chosen bank's own form, and the handler answers that form
        ' next.
        Ekran.Klikni(f, "btnOdaberi")
    End Sub

    <Fact>
    Public Sub DisketaZaZABUImaZaglavljeSaZbrojemIStavkuZaNetoRadnika()
        Using ekran As New Ekran
            ekran.OdaberiObracun()
            Dim mapa = Disketa(ekran, "2360000", "btnGeneriraj")
            ' The file name is PL, then today's date as ddMMyy, then .TXT, so the name changes
            ' each day.
            Dim datum = Date.Today.ToString("ddMMyy")
            Dim slogovi = File.ReadAllLines(Path.Combine(mapa, "PL" & datum & ".TXT"))
            ' One header record and one payment record; each concatenated piece is one fixed-width
            ' field, so changing any width shifts every field after it.
            Assert.Equal({"030" & "0000000" & "3234495" & datum & "0000000000000" & "00000074336" & "0001" & "01234567" & "000" & "000000" & "000000" & "*   ",
                          "031" & "0000000" & "000001" & datum & "01" & "50" & "000074336" & "3200000001" & "000000" & "01234567" & "000" & "000000000000" & "*   "}, slogovi)
            ' The success message is a window Ekran left to its default, and Ekran adds the text
            ' of such windows to Poruke.
            Assert.Contains(ekran.Poruke, Function(p) p.Contains("uspješno generirana"))
        End Using
    End Sub

    ''' <summary>ZABA and Podravska (the same layout), both employees paid there: the payment lines are numbered 1 and 2 (each carried 000000).</summary>
    <Theory, InlineData("2360000"), InlineData("2386002")>
    Public Sub DisketaZABAIPOBABrojiStavke(vbdi As String)
        ' Bank 5 is added and every employee is moved to bank 1 or bank 5, whichever matches the
        ' chosen VBDI, so both employees' payments end up in one file.
        Izvrsi("INSERT INTO BANKE (IDBANKE, NAZIVBANKE1, VBDIBANKE, ZRNBANKE) VALUES (5, 'Podravska', '2386002', '1000000005'); UPDATE RADNIK SET IDBANKE = " & If(vbdi = "2360000", 1, 5))
        Try
            Using ekran As New Ekran
                ekran.OdaberiObracun()
                Dim slogovi = File.ReadAllLines(Path.Combine(Disketa(ekran, vbdi, "btnGeneriraj"), "PL" & Date.Today.ToString("ddMMyy") & ".TXT"))
                ' Skip(1) drops the header. In the payment record of the test above, "031" and
                ' seven zeros fill ten characters, so Substring(10, 6) is the six-digit line
                ' number, here 000001 and 000002.
                Assert.Equal({"000001", "000002"}, slogovi.Skip(1).Select(Function(s) s.Substring(10, 6)))
            End Using
        Finally
            ' IDBANKE = IDRADNIK puts each employee back at the bank with the same id, so employee
            ' 2 is at bank 2, as the other tests also restore it.
            Izvrsi("UPDATE RADNIK SET IDBANKE = IDRADNIK; DELETE FROM BANKE WHERE IDBANKE = 5")
        End Try
    End Sub

    ''' <summary>Other banks' forms, each given the bank of Kovač in turn: Erste (a form of its own), HPB (its
    ''' designer had no constructor, so it opened empty and its Load failed) and Karlovačka.</summary>
    <Fact>
    Public Sub DisketeDrugihBanakaNoseNetoRadnikaTeBanke()
        Using cn As New SqlConnection(Obracun.Baza())
            cn.Open()
            ' Banks above 2 are cleared first, so ids 3 and 4 can be inserted whatever an earlier
            ' test left behind.
            Call New SqlCommand("DELETE FROM BANKE WHERE IDBANKE > 2; INSERT INTO BANKE (IDBANKE, NAZIVBANKE1, VBDIBANKE, ZRNBANKE) VALUES (3, 'HPB', '2390001', '1000000003'); " &
                                "INSERT INTO BANKE (IDBANKE, NAZIVBANKE1, VBDIBANKE, ZRNBANKE) VALUES (4, 'Karlovačka', '2400008', '1000000004')", cn).ExecuteNonQuery()
        End Using
        Using ekran As New Ekran
            ekran.OdaberiObracun()
            ' Each entry holds the bank id, the VBDI, the generate button's name or text, the file
            ' written, and a run of digits the file must contain; bank 2's button is matched by
            ' its text.
            For Each b As String() In {New String() {"2", "2402006", "F9 - &Generiraj", "PLACA.TXT", "32000000020000000129870"},
                                       New String() {"3", "2390001", "btnGeneriraj", "PLACA.TXT", "03200000002000129870"},
                                       New String() {"4", "2400008", "btnGeneriraj", "TEKUCI.DBF", "320000000200129870"}}
                ' Employee 2's bank is changed before each form opens, so each file carries that
                ' employee's net.
                Using cn As New SqlConnection(Obracun.Baza())
                    cn.Open()
                    Dim cmd As New SqlCommand("UPDATE RADNIK SET IDBANKE = @b WHERE IDRADNIK = 2", cn)
                    cmd.Parameters.AddWithValue("@b", CInt(b(0)))
                    cmd.ExecuteNonQuery()
                End Using
                Dim mapa = Disketa(ekran, b(1), b(2))
                ' Only Contains is checked, because the three formats differ and one of them is a
                ' .DBF.
                Assert.Contains(b(4), File.ReadAllText(Path.Combine(mapa, b(3))))
            Next
            ' One success message per bank, three in all, collected in the same Ekran.
            Assert.Equal(3, ekran.Poruke.Where(Function(p) p.Contains("uspješno generirana")).Count())
        End Using
        ' Employee 2 goes back to bank 2.
        Izvrsi("UPDATE RADNIK SET IDBANKE = 2 WHERE IDRADNIK = 2")
    End Sub

    ''' <summary>The run's protected amount (ZASTICENIIZNOS) goes in the file and on the list of the protected account's bank (second bank),
    ''' the rest of the net in the usual bank's (the whole net went to the usual bank).</summary>
    <Fact>
    Public Sub ZasticeniIznosIdeUDisketuIListuBankeZasticenogRacuna()
        ' Employee 2 gets bank 1 as a second bank with its own account, and 500 is protected in
        ' this run; @s is the run's code, bound by Izvrsi.
        Izvrsi("UPDATE RADNIK SET IDBANKE2 = 1, TEKUCI2 = '3300000002' WHERE IDRADNIK = 2; UPDATE OBRACUN1 SET ZASTICENIIZNOS = 500 WHERE IDOBRACUN = @s AND IDRADNIK = 2")
        Try
            Using ekran As New Ekran
                ekran.OdaberiObracun()
                ' 500.00 appears as 000050000, nine digits with two implied decimals, just before
                ' the protected account. Single() is used because the file name carries the date.
                Assert.Contains("000050000" & "3300000002", File.ReadAllText(Directory.GetFiles(Disketa(ekran, "2360000", "btnGeneriraj")).Single()))
                ' The usual bank's file now carries 79870 where the earlier test expects 129870:
                ' 1298.70 less 500.00 leaves 798.70.
                Assert.Contains("32000000020000000079870", File.ReadAllText(Path.Combine(Disketa(ekran, "2402006", "F9 - &Generiraj"), "PLACA.TXT")))
                Dim isplate = IspisiTests.Izvjestaj(ekran, "Ispis liste isplata za banke").Database.Tables("ISPLATE").DataSource
                ' For each account, the total of its single ISPLATE row: 798.70 on the usual
                ' account and 500 on the protected one, which add up to the net of 1298.70.
                Assert.Equal({798.7D, 500D}, {"3200000002", "3300000002"}.Select(Function(t) CDec(isplate.Select("TEKUCI = '" & t & "'").Single()("UKUPNOZAISPLATU"))))
            End Using
        Finally
            ' Finally undoes both updates even when an assert fails.
            Izvrsi("UPDATE RADNIK SET IDBANKE2 = NULL, TEKUCI2 = NULL WHERE IDRADNIK = 2; UPDATE OBRACUN1 SET ZASTICENIIZNOS = NULL WHERE IDOBRACUN = @s AND IDRADNIK = 2")
        End Try
    End Sub

    ''' <summary>Međimurska banka, with the employer's account there: the amount, a field that '*' ends, is the net as long as it is.</summary>
    <Fact>
    Public Sub DisketaZaMedjimurskuNosiNetoBezVodecihNula()
        ' Bank 5 gets VBDI 2392007 and the payment description 'Placa', and the employer's
        ' KORISNIK1VBDI is set to the same VBDI.
        Izvrsi("INSERT INTO BANKE (IDBANKE, NAZIVBANKE1, VBDIBANKE, ZRNBANKE, OPISPLACANJABANKE) VALUES (5, 'Međimurska', '2392007', '1000000005', 'Placa'); " &
               "UPDATE RADNIK SET IDBANKE = 5 WHERE IDRADNIK = 2; UPDATE KORISNIK SET KORISNIK1VBDI = '2392007'")
        Try
            Using ekran As New Ekran
                ekran.OdaberiObracun()
                Dim mapa = Disketa(ekran, "2392007", "btnGeneriraj")
                ' This format writes the date as dd.MM.yyyy with a trailing dot.
                Dim datum = Date.Today.ToString("dd.MM.yyyy.")
                ' A single record in which '*' ends each field; the amount 1298.70 has no padding,
                ' and the description is 'Placa', a space and the run's code.
                Assert.Equal({"330*11*3200000002*" & datum & "*" & datum & "*1298.70*SPISAK*8071*170*000*1100000001**Placa " & Obracun.Sifra & "*"},
                             File.ReadAllLines(Path.Combine(mapa, "PLACA.TXT")))
            End Using
        Finally
            ' KORISNIK1VBDI goes back to 2484008, the value the header check of bank 2407000 below
            ' expects.
            Izvrsi("UPDATE KORISNIK SET KORISNIK1VBDI = '2484008'; UPDATE RADNIK SET IDBANKE = 2 WHERE IDRADNIK = 2; DELETE FROM BANKE WHERE IDBANKE = 5")
        End Try
    End Sub

    ''' <summary>PBZ, with the employer's account 2392007-1100012348: the header carries all 17 digits of it.</summary>
    <Fact>
    Public Sub DisketaZaPBZNosiCijeliRacunPlatitelja()
        ' The employer's VBDI 2392007 and account 1100012348 together make the 17 digits the
        ' header must carry.
        Izvrsi("INSERT INTO BANKE (IDBANKE, NAZIVBANKE1, VBDIBANKE, ZRNBANKE) VALUES (5, 'PBZ', '2340009', '1000000005'); " &
               "UPDATE RADNIK SET IDBANKE = 5 WHERE IDRADNIK = 2; UPDATE KORISNIK SET KORISNIK1VBDI = '2392007', KORISNIK1ZIRO = '1100012348'")
        Try
            Using ekran As New Ekran
                ekran.OdaberiObracun()
                Dim mapa = Disketa(ekran, "2340009", "btnGeneriraj")
                ' The header is "0", the 7-digit VBDI and the 10-digit account, then 27 spaces;
                ' the amount 1298.70 is written in 13 digits as 0000000129870.
                Assert.Equal({"0" & "23920071100012348" & Space(27),
                              "91" & "00001" & "0000000129870" & Date.Today.ToString("ddMMyyyy") & "00000000" & Space(7),
                              "1" & "00001" & "3200000002" & " " & "0000000129870" & Space(13)},
                             File.ReadAllLines(Path.Combine(mapa, "PL" & Date.Today.ToString("ddMMyy") & "01.TXT")))
            End Using
        Finally
            ' The employer's VBDI and account go back to 2484008 and 1100000001, which the test
            ' below reads back as 24840081100000001.
            Izvrsi("UPDATE KORISNIK SET KORISNIK1VBDI = '2484008', KORISNIK1ZIRO = '1100000001'; UPDATE RADNIK SET IDBANKE = 2 WHERE IDRADNIK = 2; DELETE FROM BANKE WHERE IDBANKE = 5")
        End Try
    End Sub

    ''' <summary>OTP, listed after ZABA and chosen in the chooser: the header carries OTP's own model and reference.</summary>
    <Fact>
    Public Sub DisketaZaOTPNosiModelIPozivOdabraneBanke()
        ' Bank 5 gets its own model '01' in MOBANKA and its own reference '12345-6789' in POBANKA.
        Izvrsi("INSERT INTO BANKE (IDBANKE, NAZIVBANKE1, VBDIBANKE, ZRNBANKE, MOBANKA, POBANKA) VALUES (5, 'OTP', '2407000', '1000000005', '01', '12345-6789'); " &
               "UPDATE RADNIK SET IDBANKE = 5 WHERE IDRADNIK = 2")
        Try
            Using ekran As New Ekran
                ekran.OdaberiObracun()
                Dim mapa = Disketa(ekran, "2407000", "btnGeneriraj")
                ' Read as Windows-1250 so the ć in "Isplata plaće" compares as written; only the
                ' first line, the header, is checked.
                Dim zaglavlje = File.ReadAllLines(Directory.GetFiles(mapa).Single(), Text.Encoding.GetEncoding(1250))(0)
                ' The employer's VBDI and account, the bank's model, its reference padded with
                ' spaces to 22 characters, and then the description.
                Assert.Contains("24840081100000001" & "01" & "12345-6789".PadRight(22) & "Isplata plaće", zaglavlje)
            End Using
        Finally
            Izvrsi("UPDATE RADNIK SET IDBANKE = 2 WHERE IDRADNIK = 2; DELETE FROM BANKE WHERE IDBANKE = 5")
        End Try
    End Sub

    ''' <summary>A bank added in its dialog with only its name keeps empty text in the other fields, and the chooser still opens.</summary>
    <Fact>
    Public Sub BankaUnesenaSamoSNazivomNeRusiOdabirBanke()
        Using ekran As New Ekran
            ' Returns True for the bank form and for the bank list, so Ekran neither cancels nor
            ' closes them; every other window gets the default.
            ekran.Odgovor = Function(f)
                                If TypeOf f Is BANKEForm Then
                                    ' Only the name is filled in, and the other fields keep what
                                    ' the form put in them.
                                    Ekran.Potomci(f).First(Function(c) c.Name = "textNAZIVBANKE1").Text = "Gotovina"
                                    CType(f, BANKEForm).Confirm(True)
                                End If
                                Return TypeOf f Is BANKEForm OrElse TypeOf f Is BANKEWorkWith
                            End Function
            ' The list window is shown and its messages pumped once, so its task panel exists
            ' before the button is looked for.
            Using banke As New BANKEWorkWith
                banke.Show()
                Application.DoEvents()
                ' "Insert - Novi" of the task panel, pressed with the left button and clicked.
                Dim novi = Ekran.Potomci(banke).OfType(Of Button)().First(Function(b) b.Text.StartsWith("Insert"))
                ' OnMouseDown is protected, so it is reached through reflection on Control, with
                ' the left button, before PerformClick clicks the button.
                GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(novi, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
                novi.PerformClick()
            End Using
            Using cn As New SqlConnection(Obracun.Baza())
                cn.Open()
                ' Of Object makes the check compare against an empty string, so a DBNull from a
                ' NULL column would fail it.
                Assert.Equal(Of Object)("", New SqlCommand("SELECT VBDIBANKE FROM BANKE WHERE NAZIVBANKE1 = 'Gotovina'", cn).ExecuteScalar())
            End Using
            ekran.OdaberiObracun()
            ' The chooser must still open with the new bank listed, and bank 2360000's file must
            ' still be written.
            Dim mapa = Disketa(ekran, "2360000", "btnGeneriraj")
            Assert.DoesNotContain(ekran.Poruke, Function(p) p.StartsWith("Greška"))
            Assert.Single(Directory.GetFiles(mapa))
        End Using
        Izvrsi("DELETE FROM BANKE WHERE NAZIVBANKE1 = 'Gotovina'")
    End Sub

    ''' <summary>A bank stored without a VBDI (NULL) is left out of the chooser, which still opens (its Load failed on the NULL).</summary>
    <Fact>
    Public Sub BankaBezVBDINeRusiOdabirBanke()
        ' No VBDIBANKE is given, so that column is NULL for bank 5.
        Izvrsi("INSERT INTO BANKE (IDBANKE, NAZIVBANKE1, ZRNBANKE) VALUES (5, 'Gotovina', '1000000005')")
        Try
            Using ekran As New Ekran
                ekran.OdaberiObracun()
                Dim mapa = Disketa(ekran, "2360000", "btnGeneriraj")
                ' Errors from a message loop reach Poruke as "Greška: " through Ekran's
                ' ThreadException handler, so none may appear.
                Assert.DoesNotContain(ekran.Poruke, Function(p) p.StartsWith("Greška"))
                Assert.Single(Directory.GetFiles(mapa))
            End Using
        Finally
            Izvrsi("DELETE FROM BANKE WHERE IDBANKE = 5")
        End Try
    End Sub

    ''' <summary>HPB: the opening (98) and closing (99) records are 120 characters, as the 94 and 07 records are (they were 122).</summary>
    <Fact>
    Public Sub DisketaZaHPBImaSveSlogoveOd120Znakova()
        ' Bank 5 gets VBDI 2390001, and employee 2 is moved to it.
        Izvrsi("INSERT INTO BANKE (IDBANKE, NAZIVBANKE1, VBDIBANKE, ZRNBANKE) VALUES (5, 'HPB', '2390001', '1000000005'); UPDATE RADNIK SET IDBANKE = 5 WHERE IDRADNIK = 2")
        Try
            Using ekran As New Ekran
                ekran.OdaberiObracun()
                Dim slogovi = File.ReadAllLines(Path.Combine(Disketa(ekran, "2390001", "btnGeneriraj"), "PLACA.TXT"))
                ' The first two characters of each record give its type, and the types must come
                ' in the order 98, 94, 07, 99.
                Assert.Equal({"98", "94", "07", "99"}, slogovi.Select(Function(s) s.Substring(0, 2)))
                Assert.All(slogovi, Sub(s) Assert.Equal(120, s.Length))
            End Using
        Finally
            Izvrsi("UPDATE RADNIK SET IDBANKE = 2 WHERE IDRADNIK = 2; DELETE FROM BANKE WHERE IDBANKE = 5")
        End Try
    End Sub

    ''' <summary>The HZZO file: the run's fixed deductions of the code typed in, a header with their total and a line per employee.</summary>
    <Fact>
    Public Sub DisketaZaHZZONosiObustaveUpisaneSifre()
        ' Inserts deduction 5 of kind 1 and, for employee 1 in this run, 80 of it in both
        ' IZNOSOBUSTAVE and OBRACUNATAOBUSTAVA.
        Izvrsi("INSERT INTO OBUSTAVA (IDOBUSTAVA, NAZIVOBUSTAVA, VRSTAOBUSTAVE) VALUES (5, 'HZZO dopunsko', 1); " &
               "INSERT INTO OBRACUN5 (IDOBRACUN, IDRADNIK, IDOBUSTAVA, DATUMUGOVORA, BROJRATAOBUSTAVE, ISPLACENOKASA, IZNOSOBUSTAVE, IZNOSUVALUTI, " &
               "NAZIVOBUSTAVA, OBRACUNATAOBUSTAVA, OPISPLACANJAUNIQUEOBR, SALDOKASA, SIFRAOPISAPLACANJAUNIQUEOBR, TECAJ, UKUPNIZNOSKREDITA, VBDIOBUSTAVA, " &
               "VECOTPLACENOUKUPNIIZNOS, VRSTAOBUSTAVE, ZRNOBUSTAVA) VALUES (@s, 1, 5, '2026-01-15', 0, 0, 80, 0, 'HZZO dopunsko', 80, 'Dopunsko', 0, '00', 1, 0, '1001005', 0, 1, '1863000160')")
        ' The folder is made here as Disketa makes its own, because this handler answers
        ' frmDisketaHZZO and not the bank chooser.
        Dim mapa = Path.Combine(Path.GetTempPath(), "Payments.Tests", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(mapa)
        Try
            Using ekran As New Ekran
                ekran.OdaberiObracun()
                ekran.Odgovor = Function(f)
                                    If TypeOf f Is frmDisketaHZZO Then
                                        ' The 5 typed here matches the IDOBUSTAVA of the deduction
                                        ' inserted above.
                                        Ekran.Potomci(f).First(Function(c) c.Name = "utxtModelZaPNBZaduzenja").Text = "5"
                                        Ekran.Klikni(f, "btnGeneriraj")
                                        f.Close()   ' the HZZO form stays open after writing its file
                                    ElseIf Ekran.Tekst(f).Contains("Jeste li ubacili disketu") Then
                                        f.DialogResult = DialogResult.Yes
                                    Else
                                        Return Ekran.OdaberiMapu(f, mapa)
                                    End If
                                    Return True
                                End Function
                ' This button opens frmDisketaHZZO directly, with no bank chooser in between.
                ekran.Klik("Snimi disketu za HZZO")
                Dim datum = Date.Today.ToString("dd.MM.yyyy")
                ' Colon-separated records: a header with the employer and the total, then one line
                ' per employee; with a single deduction of 80, both show 80.00 right-aligned in
                ' seven characters.
                Assert.Equal({"0:5924-00000-908:Firma d.o.o.  :" & datum & ":  80.00:1:", "1:5924--:Horvat Ivan:" & datum & ":  80.00:1:"},
                             File.ReadAllLines(Directory.GetFiles(mapa).Single()))
            End Using
        Finally
            ' Deletes every row of both tables, not only the rows added here.
            Izvrsi("DELETE FROM OBRACUN5; DELETE FROM OBUSTAVA")
        End Try
    End Sub

    ''' <summary>F5, the key its "F5 - Ispiši" button names, shows the HZZO report (the key did nothing).</summary>
    <Fact>
    Public Sub F5NaDisketiZaHZZOIspisuje()
        ' Set inside the handler and checked only after Ekran is disposed.
        Dim prikazan As Object = Nothing
        Using ekran As New Ekran
            ekran.OdaberiObracun()
            ekran.Odgovor = Function(f)
                                If TypeOf f Is frmPregledIzvjestaja Then
                                    ' The report the preview window shows is taken from its viewer
                                    ' before the window is closed.
                                    prikazan = f.Controls.OfType(Of CrystalDecisions.Windows.Forms.CrystalReportViewer)().Single().ReportSource
                                    f.Close()
                                ElseIf TypeOf f Is frmDisketaHZZO Then
                                    ' OnKeyDown is protected, so F5 is delivered to the form
                                    ' through reflection, as if the key had been pressed there.
                                    GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, {New KeyEventArgs(Keys.F5)})
                                    f.Close()
                                Else
                                    ' Any other window is left to Ekran's default.
                                    Return False
                                End If
                                Return True
                            End Function
            ekran.Klik("Snimi disketu za HZZO")
        End Using
        Assert.IsType(Of rptHZZO)(prikazan)
    End Sub

    ''' <summary>F5, the key OTP's "F5 - Popratni list" names, shows the accompanying list of OTP's payouts (the key did nothing).</summary>
    <Fact>
    Public Sub F5NaDisketiZaOTPIspisujePopratniList()
        ' Only employee 2 is moved to bank 5.
        Izvrsi("INSERT INTO BANKE (IDBANKE, NAZIVBANKE1, VBDIBANKE, ZRNBANKE) VALUES (5, 'OTP', '2407000', '1000000005'); UPDATE RADNIK SET IDBANKE = 5 WHERE IDRADNIK = 2")
        Dim prikazan As Object = Nothing
        Try
            Using ekran As New Ekran
                ekran.OdaberiObracun()
                ekran.Odgovor = Function(f)
                                    If TypeOf f Is frmDisketaOdaberiBanku Then
                                        OdaberiBanku(f, "2407000")
                                    ElseIf TypeOf f Is frmDisketaOTP Then
                                        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, {New KeyEventArgs(Keys.F5)})
                                        f.Close()
                                    ElseIf TypeOf f Is frmPregledIzvjestaja Then
                                        prikazan = f.Controls.OfType(Of CrystalDecisions.Windows.Forms.CrystalReportViewer)().Single().ReportSource
                                        f.Close()
                                    Else
                                        Return False
                                    End If
                                    Return True
                                End Function
                ekran.Klik("Snimi disketu za banku")
            End Using
        Finally
            Izvrsi("UPDATE RADNIK SET IDBANKE = 2 WHERE IDRADNIK = 2; DELETE FROM BANKE WHERE IDBANKE = 5")
        End Try
        ' IsType returns the report with its type, and the report's ISPLATE table feeds the check.
        Dim isplate = Assert.IsType(Of rptRekapIsplata)(prikazan).Database.Tables("ISPLATE").DataSource
        ' Employee 2 is the only employee at bank 5, so there is one row, holding the net of
        ' 1298.70.
        Assert.Equal(1298.7D, CDec(isplate.Rows.Cast(Of DataRow)().Single()("UKUPNOZAISPLATU")))
    End Sub

    ''' <summary>F10, the key the bank chooser's "F10 - Odaberi" names, pressed in its list opens the chosen bank's form (the key did nothing).</summary>
    <Fact>
    Public Sub F10UOdabiruBankeOtvaraFormuBanke()
        Dim otvorena As Form = Nothing
        Using ekran As New Ekran
            ekran.OdaberiObracun()
            ekran.Odgovor = Function(f)
                                If TypeOf f Is frmDisketaOdaberiBanku Then
                                    Dim grid = Ekran.Potomci(f).First(Function(c) c.Name = "UltraGrid1")
                                    ' A WM_KEYDOWN message for F10, built with the grid's handle.
                                    Dim tipka = Message.Create(grid.Handle, &H100, New IntPtr(Keys.F10), IntPtr.Zero) ' WM_KEYDOWN
                                    ' WndProc is protected, so the message is passed in through
                                    ' reflection, as the window would receive it.
                                    GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(grid, New Object() {tipka})
                                    f.Close()
                                ElseIf TypeOf f Is frmDisketaZABA Then
                                    ' The form's type shows which bank was current; the chooser
                                    ' was never moved, so F10 acted on the row the list starts at.
                                    otvorena = f
                                    f.Close()
                                Else
                                    Return False
                                End If
                                Return True
                            End Function
            ekran.Klik("Snimi disketu za banku")
        End Using
        Assert.IsType(Of frmDisketaZABA)(otvorena)
    End Sub

    ''' <summary>
    ''' Runs one or more semicolon-separated statements as a single batch on a connection of its
    ''' own.
    ''' </summary>
    Friend Shared Sub Izvrsi(sql As String)
        Using cn As New SqlConnection(Obracun.Baza())
            cn.Open()
            Dim cmd As New SqlCommand(sql, cn)
            ' @s is always bound to the run's code, and statements that do not use it ignore it.
            cmd.Parameters.AddWithValue("@s", Obracun.Sifra)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

End Class
