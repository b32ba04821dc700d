Imports NetAdvantage

''' <summary>Obrazac R-Sm: built from the chosen run and saved, pages A and B printed, REGOS.RM0 written and hashed.</summary>
<Collection("UI")>
Public Class RSmTests

    Private ReadOnly baza As String = Obracun.Baza()

    ''' <summary>Each test builds the run's form anew: no R-Sm form yet, and the two code rows it names.</summary>
    Public Sub New()
        Using cn As New SqlConnection(baza)
            cn.Open()
            Dim cmd As New SqlCommand("DELETE FROM RSMA1; DELETE FROM RSMA; DELETE FROM RSVRSTEOBRACUNA; DELETE FROM RSVRSTEOBVEZNIKA; " &
                                      "INSERT INTO RSVRSTEOBRACUNA VALUES ('01', @obracun); INSERT INTO RSVRSTEOBVEZNIKA VALUES ('01', @obveznik)", cn)
            cmd.Parameters.AddWithValue("@obracun", "Plaća")
            cmd.Parameters.AddWithValue("@obveznik", "Poslodavac")
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    <Fact>
    Public Sub RSmIzObracunaIdeNaStraniceIUDatotekuSHashom()
        Using d As New Dijalozi, f As New frmRSMObrazac
            f.Show()
            ' The run, then the identifier the form proposes (last digit of the pay year, then 001).
            Dijalozi.Klikni(f.Controls.Find("sifraobracuna", True)(0), "Odaberi")
            Using cn As New SqlConnection(baza)
                cn.Open()
                Assert.Equal(2, CInt(New SqlCommand("SELECT COUNT(*) FROM RSMA1 WHERE IDENTIFIKATOROBRASCA = '6001'", cn).ExecuteScalar()))
            End Using
            Dijalozi.Klikni(f, "Ispiši stranicu A")
            Dijalozi.Klikni(f, "Ispiši stranicu B")
            Assert.EndsWith(": 6001", Assert.Single(d.Poruke))
            d.Poruke.Clear()
            Dim a = Assert.IsType(Of stranicaAnova)(d.Izvjestaji(0))
            Assert.Equal("00002", a.Database.Tables("RSMA").DataSource.Rows(0)("BROJOSIGURANIKA"))
            Dim b = Assert.IsType(Of stranicabnova)(d.Izvjestaji(1))
            Assert.Equal({"12345678901", "12345678902"}, b.Database.Tables("RSMA1").DataSource.Rows.Cast(Of DataRow)().Select(Function(x) CStr(x("OIBOSIGURANIKA"))))

            d.Odgovor = DialogResult.Yes
            d.Putanja = IO.Path.Combine(IO.Path.GetTempPath(), "ReportsRSm")
            IO.Directory.CreateDirectory(d.Putanja)
            Dijalozi.Klikni(f, "Snimi datoteku i ispiši stranicu A (hash)")
            Assert.Contains(d.Poruke, Function(p) p.EndsWith("Disketa uspješno  kreirana! "))
            Dim datoteka = IO.File.ReadAllBytes(IO.Path.Combine(d.Putanja, "REGOS.RM0"))
            Dim hash = String.Concat(Security.Cryptography.SHA1.Create().ComputeHash(datoteka).Select(Function(x) x.ToString("X2")))
            Dim stranicaA = Application.OpenForms.OfType(Of frmPregledIzvjestaja)().Single()
            Dim izvjestajA = CType(Dijalozi.Svi(stranicaA).OfType(Of CrystalDecisions.Windows.Forms.CrystalReportViewer)().Single().ReportSource, stranicaAnova)
            stranicaA.Close()
            Assert.Equal(hash.Substring(0, 10), izvjestajA.ParameterValues.First(Function(p) p.Key = "hash1").Value)
            Dim redovi = Text.Encoding.Default.GetString(datoteka).Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
            Assert.Equal({"0", "3", "5", "5", "7", "9"}, redovi.Select(Function(r) r.Substring(r.Length - 1)))
        End Using
    End Sub

    ''' <summary>"MB over OIB" ticked and the second insured without an MBG: his page-B record in the file has a blank
    ''' MBO field, not the first one's MBG.</summary>
    <Fact>
    Public Sub OsiguranikBezMBGaUDatoteciNemaTudjiMBG()
        Using cn As New SqlConnection(baza)
            cn.Open()
            Call New SqlCommand("UPDATE RADNIK SET JMBG = '' WHERE IDRADNIK = 2", cn).ExecuteNonQuery()
        End Using
        Try
            Using d As New Dijalozi, f As New frmRSMObrazac
                f.Show()
                Dijalozi.Klikni(f.Controls.Find("sifraobracuna", True)(0), "Odaberi")
                CType(f.Controls.Find("CheckBoxUseMBoverOIB", True)(0), CheckBox).Checked = True
                d.Odgovor = DialogResult.Yes
                d.Putanja = IO.Path.Combine(IO.Path.GetTempPath(), "ReportsRSmMBG")
                IO.Directory.CreateDirectory(d.Putanja)
                Dijalozi.Klikni(f, "Snimi datoteku i ispiši stranicu A (hash)")
                Application.OpenForms.OfType(Of frmPregledIzvjestaja)().Single().Close()
                Dim redovi = IO.File.ReadAllLines(IO.Path.Combine(d.Putanja, "REGOS.RM0"))
                Assert.Equal({"0101980330001", Space(13)}, {redovi(2).Substring(5, 13), redovi(3).Substring(5, 13)})
            End Using
        Finally
            Using cn As New SqlConnection(baza)
                cn.Open()
                Call New SqlCommand("UPDATE RADNIK SET JMBG = '0101980330002' WHERE IDRADNIK = 2", cn).ExecuteNonQuery()
            End Using
        End Try
    End Sub

    ''' <summary>Page A's totals (section III) are the sums of page B's rows: on screen, in RSMA and in the file's A record.</summary>
    <Fact>
    Public Sub StranicaANosiZbrojeveRedovaStraniceB()
        Using d As New Dijalozi, f As New frmRSMObrazac
            f.Show()
            Dijalozi.Klikni(f.Controls.Find("sifraobracuna", True)(0), "Odaberi")
            Dim stupci = {"IZNOSOBRACUNANEPLACE", "IZNOSOSNOVICEZADOPRINOSE", "MIO1", "MIO2", "IZNOSISPLACENEPLACE"}
            Dim zbrojevi = {3000D, 3000D, 450D, 150D, 2042.06D}
            Assert.Equal(zbrojevi, stupci.Select(Function(n) CDec(CType(f.Controls.Find(n.ToLower(), True)(0), Object).Value)))
            ' Shown as their masks have them: page A's fields with the group separator, page B's cells with two decimals.
            Dim stranicaB = CType(f.Controls.Find("UltraGrid1", True)(0), Infragistics.Win.UltraWinGrid.UltraGrid)
            Assert.Equal({"3.000,00", "1000,00"}, {f.Controls.Find("iznosobracunaneplace", True)(0).Text, stranicaB.Rows(0).Cells("IZNOSOBRACUNANEPLACERSMB").Text})
            Using cn As New SqlConnection(baza)
                cn.Open()
                Dim r = New SqlCommand("SELECT " & String.Join(", ", stupci) & " FROM RSMA", cn).ExecuteReader()
                r.Read()
                Assert.Equal(zbrojevi, stupci.Select(Function(n) CDec(r(n))))
            End Using
            d.Odgovor = DialogResult.Yes
            d.Putanja = IO.Path.Combine(IO.Path.GetTempPath(), "ReportsRSmA")
            IO.Directory.CreateDirectory(d.Putanja)
            Dijalozi.Klikni(f, "Snimi datoteku i ispiši stranicu A (hash)")
            Application.OpenForms.OfType(Of frmPregledIzvjestaja)().Single().Close()
            Dim slogA = IO.File.ReadAllLines(IO.Path.Combine(d.Putanja, "REGOS.RM0"))(1)
            Assert.Contains("000000000300000" & "000000000300000" & "000000000045000" & "000000000015000" & "000000000204206", slogA)
        End Using
    End Sub

    ''' <summary>A page-B row deleted with the Delete key: page A's totals are at once those of the row left (Kovač).</summary>
    <Fact>
    Public Sub BrisanjeRedaStraniceBIdeUZbrojeveStraniceA()
        Using d As New Dijalozi, f As New frmRSMObrazac
            f.Show()
            Dijalozi.Klikni(f.Controls.Find("sifraobracuna", True)(0), "Odaberi")
            Dim grid = CType(f.Controls.Find("UltraGrid1", True)(0), DataGridView)
            d.Odgovor = DialogResult.Yes
            grid.CurrentCell = grid.Rows(0).Cells("IZNOSOBRACUNANEPLACERSMB")
            grid.Rows(0).Selected = True
            GetType(DataGridView).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(grid, {New KeyEventArgs(Keys.Delete)})
            Assert.Equal(1, grid.Rows.Count)
            Assert.Equal({2000D, 2000D, 300D, 100D, 1298.7D}, {"iznosobracunaneplace", "iznososnovicezadoprinose", "mio1", "mio2", "iznosisplaceneplace"}.Select(Function(n) CDec(CType(f.Controls.Find(n, True)(0), Object).Value)))
        End Using
    End Sub

    ''' <summary>A page-B cell edited and left with Enter, then one with Tab: page A's totals follow, on screen and in RSMA.</summary>
    <Fact>
    Public Sub IzmjenaRedaStraniceBIdeUZbrojeveStraniceA()
        Using d As New Dijalozi, f As New frmRSMObrazac
            f.Show()
            Dijalozi.Klikni(f.Controls.Find("sifraobracuna", True)(0), "Odaberi")
            Dim grid = CType(f.Controls.Find("UltraGrid1", True)(0), DataGridView)
            For Each unos In {New Object() {"IZNOSOBRACUNANEPLACERSMB", "1500", Keys.Enter}, New Object() {"MIO1RSMB", "200", Keys.Tab}}
                grid.CurrentCell = grid.Rows(0).Cells(CStr(unos(0)))
                grid.BeginEdit(True)
                grid.EditingControl.Text = CStr(unos(1))
                grid.EditingControl.PreProcessMessage(Message.Create(grid.EditingControl.Handle, &H100, New IntPtr(CInt(unos(2))), IntPtr.Zero))
            Next
            Assert.Equal({3500D, 500D}, {"iznosobracunaneplace", "mio1"}.Select(Function(n) CDec(CType(f.Controls.Find(n, True)(0), Object).Value)))
            Using cn As New SqlConnection(baza)
                cn.Open()
                Dim r = New SqlCommand("SELECT IZNOSOBRACUNANEPLACE, MIO1 FROM RSMA", cn).ExecuteReader()
                r.Read()
                Assert.Equal({3500D, 500D}, {CDec(r(0)), CDec(r(1))})
            End Using
        End Using
    End Sub

    ''' <summary>An amount of page A typed over with a dot, which its mask ({LOC} n,nnn,nnn.nn) has not in hr-HR: what is shown is its value.</summary>
    <Fact>
    Public Sub IznosStraniceAUtipkanSTockomPrikazujeSvojuVrijednost()
        Using d As New Dijalozi, f As New frmRSMObrazac
            f.Show()
            Dijalozi.Klikni(f.Controls.Find("sifraobracuna", True)(0), "Odaberi")
            Dim c = CType(f.Controls.Find("mio1", True)(0), TextBox)
            c.Focus()
            c.SelectAll()
            For Each z In "1.5"
                GetType(TextBox).GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).
                    Invoke(c, {Message.Create(c.Handle, &H102, New IntPtr(AscW(z)), IntPtr.Zero)})
            Next
            Assert.Equal("15|15", c.Text & "|" & CDec(CType(c, Object).Value))
        End Using
    End Sub

End Class
