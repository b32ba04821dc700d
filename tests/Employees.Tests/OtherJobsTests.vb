Imports NetAdvantage

''' <summary>The employee screen's helper jobs, the deductions code list and the company record.</summary>
<Collection("UI")>
Public Class OtherJobsTests

    ''' <summary>
    ''' As in the dialog tests, each test gets its own catalog. AddEmployee, Execute and Scalar
    ''' below all use it.
    ''' </summary>
    Private ReadOnly connection As String = CreateCatalog()

    <Fact>
    Public Sub NetToGrossGrossesUpANetBelowThePersonalAllowance()
        ' The NUB task is raised from an employee screen that has one stored employee.
        AddEmployee(connection, 7)
        Dim gross As String = Nothing
        Using screen As New cfrmRADNIKWorkWith
            screen.Show()
            Application.DoEvents()
            WhileDialogIsOpen(Sub(d As frmNetoUBruto)
                                  ' ooUIzracunu gets 1600 and trazenineto gets 1000, the figure
                                  ' that the expected 1250 is grossed up from.
                                  Editor(d, "ooUIzracunu").Text = "1600"
                                  Editor(d, "trazenineto").Text = "1000"
                                  CType(Editor(d, "btnPrikaziPoreznuKarticu"), Button).PerformClick()
                                  ' izracunatibruto is read right after the click, so the figure
                                  ' must already be filled in by then.
                                  gross = Editor(d, "izracunatibruto").Text
                                  d.Close()
                              End Sub, Sub() Task(screen, "NUB"))
        End Using
        ' Untaxed net only carries the 20 % contributions: 1000 / 0,8.
        Assert.Equal("1250", gross)
    End Sub

    <Fact>
    Public Sub DeductionIsInsertedThroughItsScreen()
        ' The deductions screen is driven like the employee screen: its INS task opens
        ' OBUSTAVAForm.
        Using screen As New OBUSTAVAWorkWith
            screen.Show()
            Application.DoEvents()
            WhileDialogIsOpen(Sub(d As OBUSTAVAForm)
                                  ' Each editor is focused before its text is set, using the same
                                  ' "name=value" entries as the employee dialog.
                                  For Each field In {"textIDOBUSTAVA=5", "textNAZIVOBUSTAVA=Sindikat", "textVRSTAOBUSTAVE=1"}
                                      Dim c = Editor(d, field.Split("="c)(0))
                                      c.Focus()
                                      c.Text = field.Split("="c)(1)
                                  Next
                                  ' Returning focus to textIDOBUSTAVA leaves textVRSTAOBUSTAVE
                                  ' before Confirm saves.
                                  Editor(d, "textIDOBUSTAVA").Focus()
                                  d.Confirm(True)
                              End Sub, Sub() Task(screen, "INS"))
        End Using
        ' The row is read back by id 5. The only OBUSTAVA row CreateCatalog seeds is 1, so row 5
        ' can only come from this insert.
        Assert.Equal("Sindikat|1", Scalar(connection, "SELECT NAZIVOBUSTAVA || '|' || VRSTAOBUSTAVE FROM OBUSTAVA WHERE IDOBUSTAVA = 5"))
    End Sub

    <Fact>
    Public Sub CrisisTaxPaymentDetailsAreSaved()
        ' frmKrizniPorez is opened directly with ShowDialog. The timer fires inside the form's
        ' modal loop and stops itself so it acts only once, typing into UltraTextEditor3 and then
        ' clicking UltraButton1.
        Using form As New frmKrizniPorez, timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       timer.Stop()
                                       Editor(form, "UltraTextEditor3").Focus()
                                       Editor(form, "UltraTextEditor3").Text = "Državni proračun"
                                       Editor(form, "UltraButton1").Focus()
                                       CType(Editor(form, "UltraButton1"), Button).PerformClick()
                                   End Sub
            timer.Start()
            ' ShowDialog blocks until the form closes. Nothing else here closes it, so the test
            ' relies on the button click doing so.
            form.ShowDialog()
        End Using
        ' The saved text is read from the row with KrizniPorezID 1.
        Assert.Equal("Državni proračun", Scalar(connection, "SELECT KrizniPorezPrimatelj1 FROM KrizniPorez WHERE KrizniPorezID = 1"))
    End Sub

    <Fact>
    Public Sub CompanyRecordOpensFromTheMenuAndIsSaved()
        ' KORISNIK is emptied and refilled with a single row, IDKORISNIK 1, so the form opens on
        ' known values.
        Execute(connection, "DELETE FROM KORISNIK", "INSERT INTO KORISNIK (IDKORISNIK, EMAIL, KONTAKTFAX, KONTAKTOSOBA, KONTAKTTELEFON, KORISNIK1ADRESA, KORISNIK1MJESTO, KORISNIK1NAZIV, " &
                "KORISNIK1VBDI, KORISNIK1ZIRO, KORISNIK2ADRESA, KORISNIK2MJESTO, KORISNIK2NAZIV, KORISNIK2VBDI, KORISNIK2ZIRO, NADLEZNAPU, STAZUKOEFICIJENTU, OIBKORISNIK, MBKORISNIK) " &
                "VALUES (1, 'ured@firma.hr', '040 311 112', 'Ana', '040 311 111', 'Glavna 1', 'Čakovec', 'Firma d.o.o.', '2340009', '1100000001', 'Trg 2', 'Čakovec', 'Riznica', '1001005', '1863000160', 'Čakovec', 0, '12345678903', '01234567')")
        Dim shown As String = Nothing
        ' frmMain is created but never shown. MenuCommand raises its toolbar click directly.
        Using main As New frmMain
            WhileDialogIsOpen(Sub(d As KORISNIKForm)
                                  shown = Editor(d, "textKORISNIK1NAZIV").Text
                                  Editor(d, "textKORISNIK1NAZIV").Focus()
                                  Editor(d, "textKORISNIK1NAZIV").Text = "Nova firma d.o.o."
                                  d.Confirm(True)
                              End Sub, Sub() MenuCommand(main, "KorisnikAplikacije"))
        End Using
        ' shown holds the seeded name as the dialog displayed it before the edit.
        Assert.Equal("Firma d.o.o.", shown)
        Assert.Equal("Nova firma d.o.o.", Scalar(connection, "SELECT KORISNIK1NAZIV FROM KORISNIK WHERE IDKORISNIK = 1"))
    End Sub

    <Fact>
    Public Sub CompanySavedWithoutMaticniBrojLeavesItEmptyAndTheRunRecapOpens()
        ' The catalog's own KORISNIK row is filled in, except for KORISNIK1NAZIV (typed in the
        ' dialog) and OIBKORISNIK and MBKORISNIK, which are left as they were.
        Execute(connection, "UPDATE KORISNIK SET EMAIL = 'ured@firma.hr', KONTAKTFAX = '040 311 112', KONTAKTOSOBA = 'Ana', KONTAKTTELEFON = '040 311 111', KORISNIK1ADRESA = 'Glavna 1', " &
                "KORISNIK1MJESTO = 'Čakovec', KORISNIK1VBDI = '2340009', KORISNIK1ZIRO = '1100000001', KORISNIK2ADRESA = 'Trg 2', KORISNIK2MJESTO = 'Čakovec', KORISNIK2NAZIV = 'Riznica', " &
                "KORISNIK2VBDI = '1001005', KORISNIK2ZIRO = '1863000160', NADLEZNAPU = 'Čakovec'")
        Using main As New frmMain
            WhileDialogIsOpen(Sub(d As KORISNIKForm)
                                  Editor(d, "textKORISNIK1NAZIV").Focus()
                                  Editor(d, "textKORISNIK1NAZIV").Text = "Nova firma d.o.o."
                                  d.Confirm(True)
                              End Sub, Sub() MenuCommand(main, "KorisnikAplikacije"))
        End Using
        ' Scalar maps NULL to Nothing, so "" means an empty string was stored, not NULL.
        Assert.Equal("", Scalar(connection, "SELECT MBKORISNIK FROM KORISNIK WHERE IDKORISNIK = 1"))
        ' The recap form is shown and disposed. The test passes as long as that throws nothing.
        Using recap As New frmRekapitulacije
            recap.Show()
        End Using
    End Sub

    <Fact>
    Public Sub AFreshCatalogHasTheCompanyRecordAndBothCrisisTaxBands()
        Dim company As String = Nothing
        Using main As New frmMain
            ' The dialog is closed without saving, and only the id it displayed is kept.
            WhileDialogIsOpen(Sub(d As KORISNIKForm)
                                  company = Editor(d, "textIDKORISNIK").Text
                                  d.Close()
                              End Sub, Sub() MenuCommand(main, "KorisnikAplikacije"))
        End Using
        Dim bands As New List(Of String)
        ' As in the crisis-tax test above, the timer acts once inside the form's modal loop. Here
        ' it reads the grid and closes the form itself.
        Using form As New frmKrizniPorez, timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       timer.Stop()
                                       For Each row In CType(Editor(form, "UltraGrid2"), Infragistics.Win.UltraWinGrid.UltraGrid).Rows
                                           ' Each row becomes one string built from its
                                           ' KrizniPorezStopa and KrizniPorezIznos cells, taken in
                                           ' the grid's order.
                                           bands.Add(row.Cells("KrizniPorezStopa").Value & " % > " & row.Cells("KrizniPorezIznos").Value)
                                       Next
                                       form.Close()
                                   End Sub
            timer.Start()
            form.ShowDialog()
        End Using
        Assert.Equal("1", company)
        ' Exactly these two rows, in this order, are expected from the fresh catalog, since this
        ' test adds nothing.
        Assert.Equal({"2 % > 3000", "4 % > 6000"}, bands)
    End Sub

    <Fact>
    Public Sub DeductionCardIsTheCurrentEmployeesAlone()
        AddEmployee(connection, 7)
        ' One RADNIK2 row is added for employee 7 on OBUSTAVA 1, the deduction that CreateCatalog
        ' seeds.
        Execute(connection, "INSERT INTO RADNIK2 (IDRADNIK, ZADOBUSTAVAIDOBUSTAVA, DATUMUGOVORA, OPISPLACANJAUNIQUE, SIFRAOPISAPLACANJAUNIQUE, ZADBROJRATAOBUSTAVE, ZADISPLACENOKASA, " &
                "ZADIZNOSOBUSTAVE, ZADIZNOSUVALUTI, ZADPOSTOTAKOBUSTAVE, ZADSALDOKASA, ZADUKUPNIZNOSKREDITA, ZADVECOTPLACENOBROJRATA, ZADVECOTPLACENOUKUPNIIZNOS) " &
                "VALUES (7, 1, '2026-01-15', 'Kredit', '00', 12, 0, 50, 0, 0, 0, 600, 0, 0)")
        Dim range As Integer() = Nothing
        Using screen As New cfrmRADNIKWorkWith
            screen.Show()
            Application.DoEvents()
            WhileDialogIsOpen(Sub(d As frmKarticeObustava)
                                  ' Both combo boxes are read late bound through Object, and their
                                  ' values are converted with CInt.
                                  range = {CInt(CType(Editor(d, "ucboOdRadnika"), Object).Value), CInt(CType(Editor(d, "ucboDoRadnika"), Object).Value)}
                                  d.Close()
                              End Sub, Sub() Task(screen, "KOB"))
        End Using
        ' Both ends of the range are employee 7, the only employee stored.
        Assert.Equal({7, 7}, range)
    End Sub

End Class
