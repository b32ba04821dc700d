Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Windows.Forms
Imports NetAdvantage

''' <summary>
''' A report job of the program end to end: the deduction card screen reads the deductions of the
''' chosen employees from the SQL Server stand-in and hands its report to the preview form.
''' </summary>
<Collection("UI")>
Public Class ReportTests

    Private Shared Sub Execute(cn As SqlConnection, sql As String)
        ' Runs one statement without parameters. The SQL is concatenated from fixed test values.
        Call New SqlCommand(sql, cn).ExecuteNonQuery()
    End Sub

    Private Shared Sub AddEmployee(cn As SqlConnection, id As Integer, surname As String)
        ' Only the id and the surname vary, so all employees share the same JMBG, OIB, bank 5,
        ' municipality 0140 and group 2.
        Execute(cn, "INSERT INTO RADNIK (IDRADNIK, AKTIVAN, DANISTAZA, DATUMRODJENJA, DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, GODINESTAZA, " &
            "IDBANKE, IME, IPIDENTIFIKATOR, JMBG, KOEFICIJENT, KUCNIBROJ, MJESECISTAZA, MJESTO, OIB, OPCINARADAIDOPCINE, OPCINASTANOVANJAIDOPCINE, " &
            "OPISPLACANJANETO, POSTOTAKOSLOBODJENJAODPOREZA, PREZIME, RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, SIFRAOPISAPLACANJANETO, SPOL, TEKUCI, " &
            "TJEDNIFONDSATI, TJEDNIFONDSATISTAZ, ULICA, UZIMAUOBZIROSNOVICEDOPRINOSA, ZBIRNINETO) VALUES (" & id & ", 1, 0, '1980-05-01', '2020-01-01', 0, " &
            "5, 'Ivan', '0', '0105980330001', 1, '1', 0, 'Čakovec', '12345678903', '0140', '0140', 'Plaća', 0, '" & surname & "', 2, '00', 'M', '1234567890', 40, 40, 'Glavna', 1, 0)")
    End Sub

    Private Shared Sub AddDeduction(cn As SqlConnection, run As String, employee As Integer, deduction As Integer, amount As Decimal)
        ' The amount goes into both IZNOSOBUSTAVE and OBRACUNATAOBUSTAVA. It is written with the
        ' invariant culture so the decimal separator is a dot whatever the current culture is.
        Execute(cn, "INSERT INTO OBRACUN5 (IDOBRACUN, IDRADNIK, IDOBUSTAVA, DATUMUGOVORA, BROJRATAOBUSTAVE, ISPLACENOKASA, IZNOSOBUSTAVE, IZNOSUVALUTI, " &
            "NAZIVOBUSTAVA, OBRACUNATAOBUSTAVA, OPISPLACANJAUNIQUEOBR, SALDOKASA, SIFRAOPISAPLACANJAUNIQUEOBR, TECAJ, UKUPNIZNOSKREDITA, VBDIOBUSTAVA, " &
            "VECOTPLACENOUKUPNIIZNOS, VRSTAOBUSTAVE, ZRNOBUSTAVA) VALUES ('" & run & "', " & employee & ", " & deduction & ", '2026-01-15', 12, 0, " &
            amount.ToString(Globalization.CultureInfo.InvariantCulture) & ", 0, 'Obustava " & deduction & "', " &
            amount.ToString(Globalization.CultureInfo.InvariantCulture) & ", 'Kredit', 0, '00', 1, 1200, '2340009', 0, 2, '1111111111')")
    End Sub

    <Fact>
    Public Sub DeductionCardHandsThePreviewTheChosenEmployeesDeductionsAndTheCompanyHeader()
        ' The new database's connection string is given both to the library configuration and to
        ' the program's own global below.
        Dim connection = TestSupport.TestDatabase.Create("Reports")
        ZalbeNex.Configuration.ConnectionString = connection
        ' The program's connection string lives in its (Friend) module modGlobal.
        GetType(frmKarticeObustava).Assembly.GetType("NetAdvantage.modGlobal").GetField("g_sCnnString").SetValue(Nothing, connection)
        Using cn As New SqlConnection(connection)
            cn.Open()
            ' Reference rows come first. AddEmployee points at bank 5, municipality 0140 and group
            ' 2, and the deductions use ids 1 and 2.
            Execute(cn, "INSERT INTO BANKE (IDBANKE, NAZIVBANKE1) VALUES (5, 'Banka')")
            Execute(cn, "INSERT INTO OPCINA (IDOPCINE, NAZIVOPCINE, PRIREZ) VALUES ('0140', 'Čakovec', 10)")
            Execute(cn, "INSERT INTO SKUPPOREZAIDOPRINOSA (IDSKUPPOREZAIDOPRINOSA, NAZIVSKUPPOREZAIDOPRINOSA) VALUES (2, 'Skupina')")
            Execute(cn, "INSERT INTO OBUSTAVA (IDOBUSTAVA, NAZIVOBUSTAVA, VRSTAOBUSTAVE) VALUES (1, 'Kredit A', 2)")
            Execute(cn, "INSERT INTO OBUSTAVA (IDOBUSTAVA, NAZIVOBUSTAVA, VRSTAOBUSTAVE) VALUES (2, 'Kredit B', 2)")
            ' KORISNIK is emptied before its insert, so the header subreport gets exactly the one
            ' company row checked at the end.
            Execute(cn, "DELETE FROM KORISNIK; INSERT INTO KORISNIK (IDKORISNIK, EMAIL, KONTAKTFAX, KONTAKTOSOBA, KONTAKTTELEFON, KORISNIK1ADRESA, KORISNIK1MJESTO, KORISNIK1NAZIV, " &
                "KORISNIK1VBDI, KORISNIK1ZIRO, KORISNIK2ADRESA, KORISNIK2MJESTO, KORISNIK2NAZIV, KORISNIK2VBDI, KORISNIK2ZIRO, NADLEZNAPU, STAZUKOEFICIJENTU) " &
                "VALUES (1, 'ured@firma.hr', '', 'Ana', '040 311 111', 'Glavna 1', 'Čakovec', 'Firma d.o.o.', '2340009', '1100000001', '', '', '', '', '', 'Čakovec', 0)")
            For id = 1 To 3
                AddEmployee(cn, id, "Horvat" & id)
            Next
            ' Employee 1 has deduction 1 in two runs and employee 2 has one row. Employee 3's row
            ' must not reach the cards, as the expected idradnik list 1, 1, 2 shows.
            AddDeduction(cn, "2026-01", 1, 1, 150.5D)
            AddDeduction(cn, "2026-02", 1, 1, 150.5D)
            AddDeduction(cn, "2026-01", 2, 2, 80D)
            AddDeduction(cn, "2026-01", 3, 1, 99D)
        End Using

        ' Both variables are set from the timer's handler on the UI thread and read only after the
        ' Using block ends.
        Dim shown As ReportDocument = Nothing
        Dim unexpected As String = Nothing
        Using card As New frmKarticeObustava(1, 2), timer As New Timer With {.Interval = 100}
            ' The preview is modal: read what it shows, then close it (and anything else that opens).
            AddHandler timer.Tick,
                Sub()
                    ' ToList takes a snapshot, because closing a form changes
                    ' Application.OpenForms during the loop.
                    For Each open In Application.OpenForms.Cast(Of Form)().ToList()
                        If TypeOf open Is frmPregledIzvjestaja Then
                            shown = CType(open.Controls.OfType(Of CrystalReportViewer)().Single().ReportSource, ReportDocument)
                            open.Close()
                        ElseIf open IsNot card AndAlso Not TypeOf open Is frmStatus Then
                            unexpected = open.Text & ": " & String.Join(" ", open.Controls.Cast(Of Control)().Select(Function(c) c.Text))
                            open.Close()
                        End If
                    Next
                End Sub
            ' The timer starts only after Show. Each Ispis then blocks in the modal preview until
            ' a tick closes it.
            card.Show()
            timer.Start()
            card.Ispis()
            ' A second print of the same cards shows them once, not twice.
            card.Ispis()
        End Using

        Assert.Null(unexpected)
        ' shown holds the report of the last preview, from the second print, so three rows prove
        ' that nothing was added twice.
        Dim report = Assert.IsType(Of rptKarticeObustava)(shown)
        Dim cards = report.Database.Tables("karticeobustava").DataSource
        Assert.Equal({1, 1, 2}, cards.Rows.Cast(Of DataRow)().Select(Function(r) CInt(r("idradnik"))))
        Assert.Equal({150.5D, 150.5D, 80D}, cards.Rows.Cast(Of DataRow)().Select(Function(r) CDec(r("iznosobustave"))))
        Assert.Equal("Horvat2", cards.Rows(2)("prezime"))
        ' The company name is read from the Zaglavlje subreport's own KORISNIK table, not from the
        ' main report.
        Dim header = report.OpenSubreport("Zaglavlje.rpt").Database.Tables("KORISNIK").DataSource
        Assert.Equal("Firma d.o.o.", header.Rows(0)("KORISNIK1NAZIV"))
    End Sub
End Class
