Imports CrystalDecisions.CrystalReports.Engine
Imports NetAdvantage

''' <summary>The screen's laser printouts, payout list and attachment 1: what they hand the report preview.</summary>
<Collection("UI")>
Public Class IspisiTests

    ''' <summary>
    ''' Builds the shared catalog and run before any test of this class runs; later calls only
    ''' return the cached connection string.
    ''' </summary>
    Public Sub New()
        Obracun.Baza()
    End Sub

    ''' <summary>Runs the action and returns the report the preview was given (the preview is then closed).</summary>
    Friend Shared Function Izvjestaj(ekran As Ekran, akcija As String) As ReportDocument
        Dim prikazan As ReportDocument = Nothing
        ' The handler claims only the report preview. It takes the report handed to the preview's
        ' single Crystal viewer and closes the form so the click can return; any other form is
        ' left to the screen's other handlers.
        ekran.Odgovor = Function(f)
                            If Not TypeOf f Is frmPregledIzvjestaja Then Return False
                            prikazan = CType(f.Controls.OfType(Of CrystalDecisions.Windows.Forms.CrystalReportViewer)().Single().ReportSource, ReportDocument)
                            f.Close()
                            Return True
                        End Function
        ekran.Klik(akcija)
        ' The preview may appear after Klik returns, so messages are pumped for up to 20 × 50 ms,
        ' about one second. If no preview shows, the result stays Nothing and the caller's
        ' assertions fail.
        For i = 1 To 20
            If prikazan IsNot Nothing Then Exit For
            Application.DoEvents() : Threading.Thread.Sleep(50)
        Next
        Return prikazan
    End Function

    Private Shared Function Parametar(r As ReportDocument, ime As String) As Object
        ' Single throws when the report has no parameter of that name or has it twice, so a
        ' missing parameter fails the test instead of comparing against Nothing.
        Return r.ParameterValues.Single(Function(p) p.Key = ime).Value
    End Function

    <Fact>
    Public Sub LaserskiHUB3ADobivaVirmaneIIBANove()
        Using ekran As New Ekran
            ekran.OdaberiObracun()
            Dim r = Assert.IsType(Of rptHUB3AVirman)(Izvjestaj(ekran, "Laserski pisač - HUB-3A"))
            ' Table 0 holds the orders and table 1 their IBANs, linked by IDVIRMAN.
            Dim virmani = r.Database.Tables(0).DataSource
            Dim ibani = r.Database.Tables(1).DataSource
            Dim horvat = virmani.Select("PRI1 = 'Horvat Ivan'").Single()
            Assert.Equal(743.36D, CDec(horvat("IZNOS")))
            ' Horvat's IBAN carries his bank's VBDI 2360000 and his account 3200000001, printed in
            ' groups of four.
            Assert.Equal("2223 6000 0320 0000 001", ibani.Select("IDVIRMAN = " & CStr(horvat("IDVIRMAN"))).Single()(1))
            Assert.Empty(ekran.Poruke)
        End Using
    End Sub

    <Fact>
    Public Sub ListaIsplataZaBankeNosiIsplateIPodatkeTvrtke()
        Using ekran As New Ekran
            ekran.OdaberiObracun()
            Dim r = Izvjestaj(ekran, "Ispis liste isplata za banke")
            Dim isplate = r.Database.Tables("ISPLATE").DataSource
            ' The payout list holds the two net amounts. They are compared sorted, so the row
            ' order of the data source does not matter.
            Assert.Equal({743.36D, 1298.7D}, isplate.Rows.Cast(Of DataRow)().Select(Function(x) CDec(x("UKUPNOZAISPLATU"))).OrderBy(Function(x) x))
            Assert.Equal("Firma d.o.o.", Parametar(r, "NAZIV_FIRME"))
            Assert.Equal("2484008-1100000001", Parametar(r, "BROJRACUNA"))
            Assert.Equal("12345", Parametar(r, "RKP"))
            Assert.Empty(ekran.Poruke)
        End Using
    End Sub

    ''' <summary>"Ispis liste isplata za banke (2013)" shows the 2013 layout of the payout list and the plain item the older one (the two were swapped).</summary>
    <Fact>
    Public Sub ListaIsplataZaBanke2013DajeIzvjestaj2013()
        Using ekran As New Ekran
            ekran.OdaberiObracun()
            ' The report class distinguishes the two menu items, since both lists carry the same
            ' payouts.
            Assert.IsType(Of rptRekapIsplata2013)(Izvjestaj(ekran, "Ispis liste isplata za banke (2013)"))
            Assert.IsType(Of rptRekapIsplata)(Izvjestaj(ekran, "Ispis liste isplata za banke"))
        End Using
    End Sub

    <Fact>
    Public Sub Prilog1ZbrajaOznaceneVirmaneKaoPlacu()
        Using ekran As New Ekran
            Dim iznosi As New Dictionary(Of String, Object)
            ekran.OdaberiObracun()
            ekran.Odgovor = Function(f)
                                If Not TypeOf f Is frmVirmaniNaloziPrilog1 Then Return False
                                For Each ime In {"unuePlacaBroj", "unuePlacaSvota", "unueJubilarneBroj", "unueSveukupnoBroj", "unueSveukupnoSvota"}
                                    ' The editors are read while the dialog is still open.
                                    ' Cancelling it keeps Prilog 1 from going any further.
                                    iznosi(ime) = CType(Ekran.Potomci(f).First(Function(c) c.Name = ime), Infragistics.Win.UltraWinEditors.UltraNumericEditor).Value
                                Next
                                f.DialogResult = DialogResult.Cancel
                                Return True
                            End Function
            ekran.Klik("Prilog 1")
            ' The seven orders of the run add up to 150 + 450 + 495 + 56,64 + 301,3 + 743,36 +
            ' 1298,7 = 3495.
            Assert.Equal(7D, CDec(iznosi("unuePlacaBroj")))
            Assert.Equal(3495D, CDec(iznosi("unuePlacaSvota")))
            Assert.Equal(0D, VGHelper.DBFunkcije.N20(iznosi("unueJubilarneBroj")))
            ' The totals row shows them on opening (it stayed empty until a figure was typed).
            Assert.Equal({7D, 3495D}, {CDec(iznosi("unueSveukupnoBroj")), CDec(iznosi("unueSveukupnoSvota"))})
        End Using
    End Sub

End Class
