Imports NetAdvantage

''' <summary>Obrazac ID: the chosen run's tax and contribution totals on the form and in its report; a month typed as one digit
''' finds the runs of that month as "01" does (here and in Lista iznosa by month); each click reaches its control though the
''' month or year it leaves regenerates the form meanwhile.</summary>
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
            Dim zaglavlje = r.Database.Tables("ZAGLAVLJE").DataSource.Rows(0)
            Assert.Equal({2D, 3000D, 600D, 2400D, 1120D, 310D, 47.94D, 740D, 148D, 540D, 162D, 357.94D},
                         {"REDAK_II_1", "REDAK_II_2", "REDAK_II_3", "REDAK_II_4", "REDAK_II_5", "REDAK_II_7", "REDAK_II_8",
                          "REDAK_III_1_1", "REDAK_III_1_2", "REDAK_III_2_1", "REDAK_III_2_2", "REDAK_III_5"}.Select(Function(c) CDec(zaglavlje(c))))
            Assert.Equal("Firma d.o.o.", zaglavlje("NAZIVFIRME"))
            Dim detalji = r.Database.Tables("DETALJI").DataSource
            Assert.Equal({56.64D, 301.3D}, detalji.Rows.Cast(Of DataRow)().Select(Function(x) CDec(x("OBRACUNANOUKUPNO"))))
            Assert.Equal("PROSINCU", r.ParameterValues.First(Function(p) p.Key = "mjesec_ime").Value)
        End Using
    End Sub

    <Fact>
    Public Sub MjesecJednomZnamenkomDajeIsteBrojkeKaoDvjema()
        ' For this test the run is calculated and paid out in month 01.
        Dim mjesec = Sub(obracuna As String, isplate As String)
                         Using cn As New SqlConnection(Obracun.Baza()), cmd As New SqlCommand("UPDATE OBRACUN SET MJESECOBRACUNA = @o, MJESECISPLATE = @i WHERE IDOBRACUN = @id", cn)
                             cn.Open()
                             cmd.Parameters.AddWithValue("@o", obracuna) : cmd.Parameters.AddWithValue("@i", isplate) : cmd.Parameters.AddWithValue("@id", Obracun.Id)
                             cmd.ExecuteNonQuery()
                         End Using
                     End Sub
        mjesec("01", "01")
        Try
            Using d As New Dijalozi, f As New frmObrazacID, lista As New frmListaIznosaRadnika
                f.Show() : lista.Show()
                Dim polje = Function(x As Form, n As String) CType(x.Controls.Find(n, True)(0), Object)
                ' Obrazac ID by payout month (header fields and lines), then Lista iznosa by month of calculation.
                Dim brojke = Function(m As String)
                                 polje(f, "mjesecisplate").Value = m : polje(f, "godinaisplate").Value = "2026"
                                 Dijalozi.Klikni(f, "F9 - Generiraj")
                                 polje(lista, "rbtnMjesec").Checked = True : polje(lista, "mjesecobracuna").Value = m : polje(lista, "godinaobracuna").Value = "2026"
                                 Dijalozi.Klikni(lista, "F4 - &Ispis")
                                 Return Dijalozi.Svi(f).Where(Function(c) c.Name.StartsWith("unueRedak")).Select(Function(c) CDec(CType(c, Object).Value)) _
                                     .Concat(CType(polje(f, "UltraGrid1").DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CDec(r("OBRACUNANOUKUPNO")))) _
                                     .Concat(d.Izvjestaji.Last().Database.Tables("Table").DataSource.Rows.Cast(Of DataRow)().Select(Function(r) CDec(r("UKUPNOBRUTO")))).ToList()
                             End Function
                Dim dvije = brojke("01")
                Assert.All({3000D, 56.64D, 301.3D, 1000D, 2000D}, Sub(x) Assert.Contains(x, dvije))
                Assert.Equal(dvije, brojke("1"))
                Assert.Empty(d.Poruke)
            End Using
        Finally
            mjesec("11", "12")
        End Try
    End Sub

    <Fact>
    Public Sub F4KojuGumbImenujeIspisujeObrazac()
        Obracun.Baza()
        Using d As New Dijalozi, f As New frmObrazacID
            f.Show()
            Dim polje = f.Controls.Find("godinaisplate", True)(0)
            polje.Focus()
            polje.PreProcessMessage(Message.Create(polje.Handle, &H100, New IntPtr(Keys.F4), IntPtr.Zero))
            Application.DoEvents()
            Assert.IsType(Of rptObrazacID2011)(d.Izvjestaji.Single())
        End Using
    End Sub

    <Fact>
    Public Sub SvakiKlikStizeIakoPoljeKojeSeNapustaGenerira()
        Obracun.Baza()
        Using d As New Dijalozi, f As New frmObrazacID
            f.Show()
            Dim polje = Function(n As String) f.Controls.Find(n, True)(0)
            ' From the month into the year, then F9 once (the year is regenerated), then back into the year.
            polje("mjesecisplate").Focus()
            Klik(polje("godinaisplate"))
            polje("godinaisplate").Text = "2027"
            Klik(Dijalozi.Svi(f).OfType(Of Button)().First(Function(b) b.Text = "F9 - Generiraj"))
            Assert.Equal("2027.", polje("lblGodina").Text)
            Klik(polje("godinaisplate"))
            Assert.True(polje("godinaisplate").Focused)
            Assert.Empty(d.Poruke)
        End Using
    End Sub

    Private Declare Function XOpenDisplay Lib "libX11.so.6" (name As IntPtr) As IntPtr
    Private Declare Function XSync Lib "libX11.so.6" (display As IntPtr, discard As Integer) As Integer
    Private Declare Function XCloseDisplay Lib "libX11.so.6" (display As IntPtr) As Integer
    Private Declare Function XTestFakeMotionEvent Lib "libXtst.so.6" (display As IntPtr, screen As Integer, x As Integer, y As Integer, delay As IntPtr) As Integer
    Private Declare Function XTestFakeButtonEvent Lib "libXtst.so.6" (display As IntPtr, button As Integer, press As Integer, delay As IntPtr) As Integer

    ''' <summary>A left click of the X server's own mouse in the middle of the control, pressed and released at once as a quick
    ''' user does, so the release waits in the queue while the press is handled.</summary>
    Private Shared Sub Klik(c As Control)
        Dim p = c.PointToScreen(New Drawing.Point(c.Width \ 2, c.Height \ 2))
        Dim display = XOpenDisplay(IntPtr.Zero)
        XTestFakeMotionEvent(display, -1, p.X, p.Y, IntPtr.Zero)
        XTestFakeButtonEvent(display, 1, 1, IntPtr.Zero)
        XTestFakeButtonEvent(display, 1, 0, IntPtr.Zero)
        XSync(display, 0)
        XCloseDisplay(display)
        For i = 1 To 25
            Threading.Thread.Sleep(20)
            Application.DoEvents()
        Next
    End Sub

End Class
