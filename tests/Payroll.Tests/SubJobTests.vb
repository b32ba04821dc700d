Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Windows.Forms

''' <summary>
''' The jobs of a started run (the task bar beside its employees and its keys), on the run of
''' <see cref="PayrollRunTests"/>: Horvat is paid 6548.00, Kovač 4566.80.
''' </summary>
<Collection("UI")>
Public Class SubJobTests

    Private Shared Function StartedRun(<Runtime.CompilerServices.CallerMemberName> Optional test As String = "") As PayrollScreen
        ' The catalog is named "Payroll" plus the first 12 characters of the calling test's name,
        ' so each test gets its own database. For example,
        ' NewGrossElementLeavesNoBlankRowInItsGrid maps to "PayrollNewGrossElem". A caller whose
        ' name is shorter than 12 characters makes Substring throw, and two tests whose names
        ' begin with the same 12 characters would map to the same catalog.
        Dim screen As New PayrollScreen(PayrollScreen.CreateCatalog("Payroll" & test.Substring(0, 12)))
        ' Every test built on this helper begins from a run that has already been started, with
        ' both employees loaded.
        screen.StartRun()
        Return screen
    End Function

    ''' <summary>A started run where Kovač has gross element 3 of 500 added through the element dialog.</summary>
    Private Shared Function StartedRunWith500ForKovac(<Runtime.CompilerServices.CallerMemberName> Optional test As String = "") As PayrollScreen
        ' The outer test's name is passed on, so the catalog is named after that test rather than
        ' after this helper.
        Dim screen = StartedRun(test)
        ' Position 1 in the employees' list is Kovač and position 0 is Horvat; every test in this
        ' class relies on that order.
        screen.SelectEmployee(1)
        ' Code 3 is a gross element that carries 150 %. Here only an amount is typed, so the hours
        ' and rate fields stay as the dialog sets them.
        screen.OnDialog = ElementTyped("ucboSifra=3", "unueIznos=500")
        ' Clicking "unesibruto" opens the element dialog, and the handler above answers it before
        ' control comes back here.
        screen.ClickItem("unesibruto")
        Return screen
    End Function

    ''' <summary>
    ''' This runs one SQL statement against the configured database and returns the first column of
    ''' the first row. The UPDATE in the locked-run test also goes through here; that call ignores
    ''' the result.
    ''' </summary>
    Private Shared Function Scalar(screen As PayrollScreen, sql As String) As Object
        ' A new connection is opened for each call, and Using closes it even though Return leaves
        ' from inside the block.
        Using cn As New SqlConnection(ZalbeNex.Configuration.ConnectionString)
            cn.Open()
            Return New SqlCommand(sql, cn).ExecuteScalar()
        End Using
    End Function

    ''' <summary>Answers the element dialog: each "field=text" typed into its field in turn, then saved.</summary>
    Private Shared Function ElementTyped(ParamArray fields As String()) As Func(Of Form, Boolean)
        ' The handler returns False for any other form, so a dialog this handler does not
        ' recognise is left unanswered by it.
        Return Function(f)
                   If f.GetType().Name <> "frmObracunElementUnos" Then Return False
                   For Each field In fields
                       ' Each entry is split at "=". The part before it names the dialog member,
                       ' and the part after it becomes the text, so a value must not itself
                       ' contain "=".
                       Dim c = PayrollScreen.Member(Of Control)(f, field.Split("="c)(0))
                       ' The field gets focus before its text is set, so moving from field to
                       ' field raises the same focus changes as typing into each one in turn.
                       c.Focus()
                       c.Text = field.Split("="c)(1)
                   Next
                   ' "Spremi" is invoked only after every field has been filled, so the saved
                   ' element sees all the typed values together.
                   PayrollScreen.Invoke(f, "Spremi")
                   Return True
               End Function
    End Function

    Private Shared Function Editor(f As Form, name As String) As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Return PayrollScreen.Member(Of Infragistics.Win.UltraWinEditors.UltraNumericEditor)(f, name)
    End Function

    Private Shared Sub TickEmployees(screen As PayrollScreen, ParamArray positions As Integer())
        ' The employees' grid is read from the screen's field "UltraGrid2". Row positions here
        ' match the positions used by SelectEmployee.
        Dim grid = screen.Field(Of Infragistics.Win.UltraWinGrid.UltraGrid)("UltraGrid2")
        For i = 0 To grid.Rows.Count - 1
            ' Every row is written on each call: rows whose position is listed are ticked, and all
            ' other rows are unticked. A listed position beyond the last row has no effect.
            grid.Rows(i).Cells("oznacen").Value = positions.Contains(i)
        Next
    End Sub

    <Fact>
    Public Sub OpeningTheSavedRunShowsItsEmployeesAndPay()
        ' The connection string is read while the started run's screen is still open. That screen
        ' is then disposed before a second screen reopens the saved run from the database.
        Dim connection As String
        Using screen = StartedRun()
            connection = ZalbeNex.Configuration.ConnectionString
        End Using
        ' The run code is the current year and month followed by "-001", which is the month's
        ' first run as saved by StartRun.
        Using screen As New PayrollScreen(connection, Today.ToString("yyyy-MM") & "-001")
            ' A count of 2 shows that both employees were reloaded from the saved run.
            Assert.Equal(2, screen.Field(Of CurrencyManager)("m_cm").Count)
            screen.SelectEmployee(0)
            ' The recap shows amounts in the culture's format, with "." as the thousands separator
            ' and "," as the decimal separator.
            Assert.Equal("6.548,00", screen.Recap("ZA ISPLATU"))
        End Using
    End Sub

    <Fact>
    Public Sub NetElementEnteredForTheCurrentEmployeeIsPaidOnTop()
        Using screen = StartedRun()
            screen.SelectEmployee(1)
            screen.OnDialog = Function(f)
                                  If f.GetType().Name <> "frmObracunElementUnos" Then Return False
                                  PayrollScreen.Member(Of Control)(f, "ucboSifra").Text = "2"
                                  ' The amount is set directly as a Decimal, not typed in. This
                                  ' checks the save path without the typing and focus changes used
                                  ' elsewhere.
                                  PayrollScreen.Member(Of Infragistics.Win.UltraWinEditors.UltraNumericEditor)(f, "unueIznos").Value = 300D
                                  PayrollScreen.Invoke(f, "Spremi")
                                  Return True
                              End Function
            screen.ClickItem("unesineto")
            ' An empty list means the handler answered every dialog the element entry opened, and
            ' nothing was left over.
            Assert.Empty(screen.Dialogs)
            ' Kovač's 4566.80 plus the net element of 300 gives 4866.80. A net element is added
            ' after taxes, so it passes straight into the payout.
            Assert.Equal("4.866,80", screen.Recap("ZA ISPLATU"))
        End Using
    End Sub

    ''' <summary>A net element added to Horvat stays, with his taxes, when the run is picked again, also after
    ''' leaving it: the recalculation has already removed his taxes from the catalog, the run is reloaded from there.</summary>
    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub NetElementAndTaxesStayWhenTheRunIsPickedAgain(leaveFirst As Boolean)
        Using screen = StartedRun()
            screen.SelectEmployee(0)
            screen.OnDialog = Function(f)
                                  If f.GetType().Name <> "frmObracunElementUnos" Then
                                      ' Any dialog other than the element dialog is answered Yes.
                                      ' When leaveFirst is True, the exit confirmation goes
                                      ' through this branch.
                                      f.DialogResult = DialogResult.Yes   ' "Izlaz iz obračuna?"
                                      Return True
                                  End If
                                  PayrollScreen.Member(Of Control)(f, "ucboSifra").Text = "2"
                                  PayrollScreen.Member(Of Infragistics.Win.UltraWinEditors.UltraNumericEditor)(f, "unueIznos").Value = 300D
                                  PayrollScreen.Invoke(f, "Spremi")
                                  Return True
                              End Function
            screen.ClickItem("unesineto")
            ' Leaving the run first means that picking it again must load it from the catalog, not
            ' from what is still on screen.
            If leaveFirst Then screen.ClickItem("izlazizobracuna")
            screen.ChooseRun = Today.ToString("yyyy-MM") & "-001"
            ' "PregledObracuna" opens the run chosen through ChooseRun, which is set to the
            ' month's first run on the line above.
            screen.Run("PregledObracuna")
            screen.SelectEmployee(0)
            ' Horvat's 6548.00 plus the net element of 300 gives 6848.00. The same figure must
            ' come out whether or not the run was left first.
            Assert.Equal("6.848,00", screen.Recap("ZA ISPLATU"))
        End Using
    End Sub

    ''' <summary>The element's code, typed in, brings its 150 % into the dialog: 10 hours at 50 add 750.</summary>
    <Fact>
    Public Sub GrossElementEnteredByCodeTakesItsPercentage()
        Using screen = StartedRun()
            screen.SelectEmployee(1)
            ' With code 3 at 150 %, 10 hours at a rate of 50 come to 500, and 150 % of that is
            ' 750. Kovač's gross of 6000 plus 750 gives the 6750.00 checked below.
            screen.OnDialog = ElementTyped("ucboSifra=3", "unueBrojSati=10", "unueSatnica=50")
            screen.ClickItem("unesibruto")
            Assert.Empty(screen.Dialogs)
            Assert.Equal("6.750,00", screen.Recap("Bruto primanja"))
        End Using
    End Sub

    ''' <summary>A gross element added to Kovač (code 3, 500) shows as one row more in the gross elements'
    ''' grid, with no blank row under it.</summary>
    <Fact>
    Public Sub NewGrossElementLeavesNoBlankRowInItsGrid()
        Using screen = StartedRunWith500ForKovac()
            ' Two rows means Kovač's existing gross element and the new one. A blank new-row line
            ' in the grid would make the count 3.
            Assert.Equal(2, screen.Field(Of DataGridView)("ugrdBruto").Rows.Count)
        End Using
    End Sub

    ''' <summary>Enter on Horvat in the employees' grid (the screen's quick menu, B, amount 11000, save) changes his
    ''' gross element and leaves him the current employee: 8800 - 1560 - 156 = 7084.00 paid.</summary>
    <Fact>
    Public Sub EnterOnAnEmployeeEditsHisGrossElementAndStaysOnHim()
        Using screen = StartedRun()
            screen.OnDialog = Function(f)
                                  ' The quick menu is answered with the key B, through its KeyUp
                                  ' handler. That opens the element dialog, which the next branch
                                  ' handles.
                                  If f.GetType().Name = "frmBrziIzbornik" Then
                                      PayrollScreen.Invoke(f, "frmBrziIzbornik_KeyUp", f, New KeyEventArgs(Keys.B))
                                  ElseIf f.GetType().Name = "frmObracunElementUnos" Then
                                      ' This replaces Horvat's gross element amount of 10000 with
                                      ' 11000. 80 % of 11000 is 8800, and subtracting 1560 and 156
                                      ' leaves the 7084.00 checked below.
                                      PayrollScreen.Member(Of Infragistics.Win.UltraWinEditors.UltraNumericEditor)(f, "unueIznos").Value = 11000D
                                      PayrollScreen.Invoke(f, "Spremi")
                                  Else
                                      Return False
                                  End If
                                  Return True
                              End Function
            screen.SelectEmployee(0)
            Dim grid = screen.Field(Of Control)("UltraGrid2")
            ' &H100 is the Windows key-down message. Sending Enter through the grid's WndProc
            ' takes the same path as a real key press in the employees' grid.
            PayrollScreen.Invoke(grid, "WndProc", Message.Create(grid.Handle, &H100, New IntPtr(Keys.Enter), IntPtr.Zero))
            ' DoEvents processes the messages still queued, so whatever the Enter key set off has
            ' finished before the asserts run.
            Application.DoEvents()
            ' The current row of m_cm is checked by its surname, so the test fails if the edit
            ' moved the selection to Kovač.
            Assert.Equal("Horvat", CStr(screen.Field(Of CurrencyManager)("m_cm").Current("PREZIME")))
            Assert.Equal("7.084,00", screen.Recap("ZA ISPLATU"))
        End Using
    End Sub

    ''' <summary>Escape in a new gross element's dialog (its code list dropped down, no code picked) closes it.</summary>
    <Fact>
    Public Sub EscapeClosesTheNewElementDialogWithNoCode()
        Using screen = StartedRun()
            Dim stayedOpen As Boolean
            screen.OnDialog = Function(f)
                                  If f.GetType().Name <> "frmObracunElementUnos" Then Return False
                                  Dim combo = PayrollScreen.Member(Of Control)(f, "ucboSifra")
                                  Dim escape = Message.Create(combo.Handle, &H100, New IntPtr(Keys.Escape), IntPtr.Zero)
                                  ' The first Escape closes the code's dropped-down list, the second is the dialog's.
                                  combo.PreProcessMessage(escape) : combo.PreProcessMessage(escape)
                                  ' The dialog's visibility is read after both Escapes. If it is
                                  ' False, the second Escape closed the dialog.
                                  stayedOpen = f.Visible
                                  ' A result is set so that the dialog closes even if the Escapes
                                  ' left it open; otherwise the click below would not return.
                                  f.DialogResult = DialogResult.Cancel
                                  Return True
                              End Function
            screen.ClickItem("unesibruto")
            Assert.False(stayedOpen)
        End Using
    End Sub

    ''' <summary>A code changed to one with no element clears the element's percentage (150 % of code 3 before), and
    ''' Escape closes the dialog.</summary>
    <Fact>
    Public Sub UnknownElementCodeClearsThePercentageAndEscapeClosesTheDialog()
        Using screen = StartedRun()
            ' Starting with -1 and True means the asserts pass only if the handler really reached
            ' the lines that read the percentage and the visibility.
            Dim percentage As Decimal = -1, stayedOpen = True
            screen.OnDialog = Function(f)
                                  If f.GetType().Name <> "frmObracunElementUnos" Then Return False
                                  Dim combo = PayrollScreen.Member(Of Control)(f, "ucboSifra")
                                  Try
                                      ' Code 3 is entered first, so the percentage holds 150 %.
                                      ' Then it is changed to 99, which has no element, so the
                                      ' test shows that the change clears the earlier value.
                                      For Each code In {"3", "99"}
                                          combo.Focus() : combo.Text = code
                                          ' Focus is moved to the hours field after each code, so
                                          ' the code field's leave handling runs before the next
                                          ' step.
                                          Editor(f, "unueBrojSati").Focus()
                                      Next
                                      ' The percentage is read only after the unknown code has
                                      ' been applied. A value of 0 means it was cleared, not left
                                      ' at 150.
                                      percentage = CDec(Editor(f, "unuePostotak").Value)
                                      combo.PreProcessMessage(Message.Create(combo.Handle, &H100, New IntPtr(Keys.Escape), IntPtr.Zero))
                                      stayedOpen = f.Visible
                                  Finally
                                      f.DialogResult = DialogResult.Cancel
                                  End Try
                                  Return True
                              End Function
            screen.ClickItem("unesibruto")
            Assert.Equal(0D, percentage)
            Assert.False(stayedOpen)
        End Using
    End Sub

    ''' <summary>An amount typed into Horvat's gross element (10000), left for the hours, then Escape: his element and pay
    ''' stay as they were.</summary>
    <Fact>
    Public Sub AmountTypedThenEscapeLeavesTheElementAndPayAsTheyWere()
        Using screen = StartedRun()
            screen.OnDialog = Function(f)
                                  If f.GetType().Name <> "frmObracunElementUnos" Then Return False
                                  Dim amount = Editor(f, "unueIznos"), hours = Editor(f, "unueBrojSati")
                                  Try
                                      ' The amount field is focused and 12500 is typed over
                                      ' Horvat's 10000. Moving to the hours field lets the amount
                                      ' field's leave handling run before Escape is sent.
                                      amount.Focus() : amount.Text = "12500"
                                      hours.Focus()
                                      hours.PreProcessMessage(Message.Create(hours.Handle, &H100, New IntPtr(Keys.Escape), IntPtr.Zero))
                                  Finally
                                      f.DialogResult = DialogResult.Cancel
                                  End Try
                                  Return True
                              End Function
            screen.SelectEmployee(0)
            ' "izmjenibruto" edits the current employee's gross element, so Horvat is selected
            ' first on the line above.
            screen.ClickItem("izmjenibruto")
            ' Moving to Kovač and back reloads Horvat's gross elements, so the check below reads
            ' the stored value and not what is left on screen.
            screen.SelectEmployee(1) : screen.SelectEmployee(0)
            ' The first row of dvBruto still holds 10000, so the 12500 typed before Escape was
            ' never saved.
            Assert.Equal(10000D, CDec(screen.Field(Of DataView)("dvBruto")(0)("OBRIZNOS")))
            Assert.Equal("6.548,00", screen.Recap("ZA ISPLATU"))
        End Using
    End Sub

    ''' <summary>Horvat removed from the run leaves Kovač in it; F9 on the first tab with both ticked there adds Horvat
    ''' back with his pay and skips Kovač, already in the run.</summary>
    <Fact>
    Public Sub RemovingATickedEmployeeLeavesTheOtherInTheRunAndF9AddsHimBack()
        Using screen = StartedRun()
            TickEmployees(screen, 0)
            screen.OnDialog = Function(f)
                                  ' Every dialog is answered Yes, which includes the confirmation
                                  ' to remove the ticked employee.
                                  f.DialogResult = DialogResult.Yes
                                  Return True
                              End Function
            screen.ClickItem("brisiradnike")
            ' After the removal, OBRACUN1 holds one row, and that row's IDRADNIK is 2 (Kovač).
            ' OBRACUN4 holds no rows for IDRADNIK 1.
            Assert.Equal(1, CInt(Scalar(screen, "SELECT COUNT(*) FROM OBRACUN1")))
            Assert.Equal(2, CInt(Scalar(screen, "SELECT IDRADNIK FROM OBRACUN1")))
            Assert.Equal(0, CInt(Scalar(screen, "SELECT COUNT(*) FROM OBRACUN4 WHERE IDRADNIK = 1")))
            ' The handler is cleared before StartRun, so any dialog raised while the employees are
            ' added back is not answered Yes by the earlier handler.
            screen.OnDialog = Nothing
            screen.StartRun()
            ' The run's OBRACUN1 rows, sorted by IDRADNIK, must be exactly 1 and 2. This shows
            ' Horvat was added back and Kovač was not added a second time.
            Assert.Equal({1, 2}, screen.Field(Of ZalbeNex.OBRACUNDataSet)("ObracunDataSet1").OBRACUN1.Select("", "IDRADNIK").Select(Function(r) CInt(r("IDRADNIK"))))
            screen.SelectEmployee(1)   ' Horvat, added after Kovač
            ' Horvat's pay comes back to the same 6548.00 he had before he was removed.
            Assert.Equal("6.548,00", screen.Recap("ZA ISPLATU"))
        End Using
    End Sub

    <Fact>
    Public Sub GroupDeleteOfAGrossElementByF3DeletesItOnce()
        Using screen = StartedRun()
            ' Both employees are ticked, so the group delete covers both of them.
            TickEmployees(screen, 0, 1)
            screen.OnDialog = Function(f)
                                  If TypeOf f IsNot NetAdvantage.frmObracunElementGrupnoBrisi Then Return False
                                  Dim combo = PayrollScreen.Member(Of Control)(f, "ucboSifra")
                                  ' Code 1 is set as the element to delete, and F3 is sent through
                                  ' the combo's WndProc as a key-down message, which starts the
                                  ' delete.
                                  combo.Text = "1"
                                  PayrollScreen.Invoke(combo, "WndProc", Message.Create(combo.Handle, &H100, New IntPtr(Keys.F3), IntPtr.Zero))
                                  Return True
                              End Function
            screen.ClickItem("brisibruto")
            ' Exactly one message, the success message, is recorded; a second message would mean
            ' the delete ran more than once.
            Assert.Equal({"Element je uspješno izbrisan za radnike na kojima je pronađen!"}, screen.Dialogs)
            ' No OBRACUN2 rows are left with IDELEMENT 1 for any employee.
            Assert.Equal(0, CInt(Scalar(screen, "SELECT COUNT(*) FROM OBRACUN2 WHERE IDELEMENT = 1")))
        End Using
    End Sub

    <Fact>
    Public Sub ShortRecapTotalsTheRun()
        Using screen = StartedRun()
            Dim lines As New List(Of String)
            screen.OnDialog = Function(f)
                                  If TypeOf f IsNot NetAdvantage.frmKratkaSumarnaRekap Then Return False
                                  ' The handler reads the recap's DataSet from the dialog and
                                  ' records each row as "opis=iznos" before closing the dialog.
                                  Dim recap = PayrollScreen.Member(Of DataSet)(f, "DsRekapitulacija1")
                                  lines.AddRange(recap.Tables(0).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("opis")) & "=" & CStr(r("iznos"))))
                                  f.Close()
                                  Return True
                              End Function
            screen.ClickItem("rekapitulacija")
            Assert.Empty(screen.Dialogs)
            ' CStr formats the amount in the current culture. Horvat's gross of 10000 plus Kovač's
            ' 6000 gives "16000,00".
            Assert.Contains("Ukupni bruto=16000,00", lines)
        End Using
    End Sub

    <Fact>
    Public Sub PaySlipsOfTheTickedEmployeesGoToThePreview()
        Using screen = StartedRun()
            ' Ticking both employees decides whose pay slips are printed.
            TickEmployees(screen, 0, 1)
            Dim shown As ReportDocument = Nothing
            screen.OnDialog = Function(f)
                                  ' The preview form comes last in the chain. The report it holds
                                  ' is kept for the asserts after its CrystalReportViewer has been
                                  ' found, which must be the only one on the form.
                                  If TypeOf f Is NetAdvantage.frmPregledIzvjestaja Then
                                      shown = CType(f.Controls.OfType(Of CrystalReportViewer)().Single().ReportSource, ReportDocument)
                                      f.Close()
                                      Return True
                                  End If
                                  If TypeOf f Is NetAdvantage.frmIspisPlatnihListiPoOrgJed Then
                                      ' The print button's click handler is invoked directly, and
                                      ' the selection form is then closed, so control goes on to
                                      ' the preview.
                                      PayrollScreen.Invoke(f, "btnIspis_Click", Nothing, EventArgs.Empty)
                                      f.Close()
                                      Return True
                                  End If
                                  Return False
                              End Function
            screen.ClickItem("ispisiplatne")
            Assert.Empty(screen.Dialogs)
            ' The type is checked on the kept report document, which exists only if the preview
            ' form was reached.
            Assert.IsType(Of NetAdvantage.rptPlatnaListaBezKP)(shown)   ' no crisis tax after 2010
            ' The company's "service in the coefficient" flag (1 in KORISNIK) reaches the pay slip.
            Assert.Equal(True, shown.ParameterValues.Single(Function(p) p.Key = "StazUKoef").Value)
        End Using
    End Sub

    <Fact>
    Public Sub SignatureListGoesToThePreview()
        Using screen = StartedRun()
            TickEmployees(screen, 0, 1)
            Dim shown As ReportDocument = Nothing
            screen.OnDialog = Function(f)
                                  If TypeOf f Is NetAdvantage.frmIspisPlatnihListiPoOrgJed Then
                                      ' The same selection form comes before the signature list,
                                      ' and it is answered the same way as for the pay slips.
                                      PayrollScreen.Invoke(f, "btnIspis_Click", Nothing, EventArgs.Empty)
                                      f.Close()
                                      Return True
                                  End If
                                  If TypeOf f IsNot NetAdvantage.frmPregledIzvjestaja Then Return False
                                  shown = CType(f.Controls.OfType(Of CrystalReportViewer)().Single().ReportSource, ReportDocument)
                                  f.Close()
                                  Return True
                              End Function
            screen.ClickItem("potpisnaLista")
            Assert.Empty(screen.Dialogs)
            ' The signature list must reach the preview as its own report type, not as a pay slip.
            Assert.IsType(Of NetAdvantage.rptPotpisnaLista)(shown)
        End Using
    End Sub

    <Fact>
    Public Sub LeavingTheRunStartsOver()
        Using screen = StartedRun()
            screen.OnDialog = Function(f)
                                  ' Yes confirms leaving the run.
                                  f.DialogResult = DialogResult.Yes
                                  Return True
                              End Function
            screen.ClickItem("izlazizobracuna")
            ' Once the run has been left, the second tab is disabled again and the start button's
            ' Tag is empty, as on a screen where no run has been started.
            Assert.False(screen.Field(Of Infragistics.Win.UltraWinTabControl.UltraTabControl)("UltraTabControl1").Tabs(1).Enabled)
            Assert.Equal("", CStr(screen.Field(Of Control)("ubtnZapocniObracun").Tag))
        End Using
    End Sub

    ''' <summary>A locked run picked again keeps "Trenutni obračun" (recap, leaving) at hand and shuts the crisis-tax group.</summary>
    <Fact>
    Public Sub LockedRunKeepsItsJobsAndShutsTheCrisisTax()
        Using screen = StartedRun()
            ' Every run in the table is marked locked, because the statement has no WHERE clause.
            ' Only one run exists at this point.
            Scalar(screen, "UPDATE OBRACUN SET ZAKLJ = 1")
            ' The run picked again is the current one, read from the screen's "sifraobracuna"
            ' field.
            screen.ChooseRun = screen.Field(Of Control)("sifraobracuna").Text
            screen.Run("PregledObracuna")
            Dim bar = screen.Field(Of Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar)("uebRadniciUObracunu")
            ' The "trenutniobracun" group must stay enabled on the locked run, while the
            ' crisis-tax group is disabled.
            Assert.True(bar.Groups("trenutniobracun").Enabled)
            Assert.False(bar.Groups("krizniporez").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub TickingDeductionsAndReliefsComputesThemIntoTheRun()
        ' This test creates its own catalog so that the deduction and relief rows inserted below
        ' belong only to it.
        Dim connection = PayrollScreen.CreateCatalog("PayrollDeductRelief")
        Using cn As New SqlConnection(connection)
            cn.Open()
            For Each statement In {
                "INSERT INTO OBUSTAVA (IDOBUSTAVA, NAZIVOBUSTAVA, VRSTAOBUSTAVE, VBDIOBUSTAVA, ZRNOBUSTAVA, PRIMATELJOBUSTAVA1, PRIMATELJOBUSTAVA2, PRIMATELJOBUSTAVA3) VALUES (1, 'Sindikat', 1, '2402006', '1234567891', 'Sindikat', '', '')",
                "INSERT INTO RADNIK2 (IDRADNIK, ZADOBUSTAVAIDOBUSTAVA, DATUMUGOVORA, OPISPLACANJAUNIQUE, SIFRAOPISAPLACANJAUNIQUE, MOOBUSTAVAUNIQUE, POOBUSTAVAUNIQUE, MZOBUSTAVAUNIQUE, PZOBUSTAVAUNIQUE, ZADBROJRATAOBUSTAVE, ZADISPLACENOKASA, ZADIZNOSOBUSTAVE, ZADIZNOSUVALUTI, ZADPOSTOTAKOBUSTAVE, ZADSALDOKASA, ZADUKUPNIZNOSKREDITA, ZADVECOTPLACENOBROJRATA, ZADVECOTPLACENOUKUPNIIZNOS) VALUES (1, 1, '2020-01-01', 'Članarina', '99', '', '', '', '', 0, 0, 100, 0, 0, 0, 0, 0, 0)",
                "INSERT INTO GRUPEOLAKSICA (IDGRUPEOLAKSICA, NAZIVGRUPEOLAKSICA, MAXIMALNIIZNOSGRUPE) VALUES (1, 'Dobrovoljno', 1000)",
                "INSERT INTO TIPOLAKSICE (IDTIPOLAKSICE, NAZIVTIPOLAKSICE) VALUES (1, 'Dobrovoljno mirovinsko')",
                "INSERT INTO OLAKSICE (IDOLAKSICE, IDGRUPEOLAKSICA, IDTIPOLAKSICE, NAZIVOLAKSICE, IZNOSOLAKSICE, MOOLAKSICA, POOLAKSICA, MZOLAKSICA, PZOLAKSICA, VBDIOLAKSICA, RZRNOLAKSICA, PRIMATELJOLAKSICA1, PRIMATELJOLAKSICA2, PRIMATELJOLAKSICA3, SIFRAOPISAPLACANJAOLAKSICA, OPISPLACANJAOLAKSICA) VALUES (1, 1, 1, 'Mirovinski fond', 50, '', '', '', '', '2402006', '1234567892', 'Fond', '', '', '99', 'Uplata')",
                "INSERT INTO RADNIK4 (IDRADNIK, ZADOLAKSICEIDOLAKSICE) VALUES (2, 1)"}
                ' In Visual Basic a statement cannot start with New, so Call is needed to run the
                ' command on that same line.
                Call New SqlCommand(statement, cn).ExecuteNonQuery()
            Next
        End Using
        Using screen As New PayrollScreen(connection)
            screen.StartRun()
            ' Deductions are computed first and reliefs second. The dialog list must stay empty
            ' after both.
            screen.ClickItem("obracunajobustave")
            screen.ClickItem("obracunajolaksice")
            Assert.Empty(screen.Dialogs)
            ' The deduction's fixed amount of 100 for IDRADNIK 1 and the relief's 50 for IDRADNIK
            ' 2 must both appear exactly as given in the setup rows.
            Assert.Equal(100D, CDec(Scalar(screen, "SELECT OBRACUNATAOBUSTAVA FROM OBRACUN5 WHERE IDRADNIK = 1")))
            Assert.Equal(50D, CDec(Scalar(screen, "SELECT OBRACUNATAOLAKSICA FROM OBRACUN6 WHERE IDRADNIK = 2")))
        End Using
    End Sub

    ''' <summary>
    ''' This runs the statements in the given order over one connection; the first one that fails
    ''' stops the rest.
    ''' </summary>
    Private Shared Sub Execute(connection As String, ParamArray statements As String())
        Using cn As New SqlConnection(connection)
            cn.Open()
            For Each statement In statements
                Call New SqlCommand(statement, cn).ExecuteNonQuery()
            Next
        End Using
    End Sub

    ''' <summary>
    ''' This builds an OLAKSICE row that always belongs to group 1. The name is placed between
    ''' single quotes with no escaping, so it must not contain a quote.
    ''' </summary>
    Private Shared Function Relief(id As Integer, type As Integer, name As String, amount As Integer) As String
        Return "INSERT INTO OLAKSICE (IDOLAKSICE, IDGRUPEOLAKSICA, IDTIPOLAKSICE, NAZIVOLAKSICE, IZNOSOLAKSICE, MOOLAKSICA, POOLAKSICA, MZOLAKSICA, PZOLAKSICA, VBDIOLAKSICA, RZRNOLAKSICA, PRIMATELJOLAKSICA1, PRIMATELJOLAKSICA2, PRIMATELJOLAKSICA3, SIFRAOPISAPLACANJAOLAKSICA, OPISPLACANJAOLAKSICA) VALUES (" &
            id & ", 1, " & type & ", '" & name & "', " & amount & ", '', '', '', '', '2402006', '1234567892', 'Fond', '', '', '99', 'Uplata')"
    End Function

    ''' <summary>Kovač's relief of 50 (group cap 100) is in the month's first run; a second run of the month with his new
    ''' relief of 80 in the group counts what the cap has left after the month's 50: 50, in the recap and in the taxed
    ''' base (4800 - 50, his allowance used by the first run).</summary>
    <Fact>
    Public Sub SecondRunOfTheMonthCountsTheGroupsReliefLeftAfterTheMonthsUse()
        Dim connection = PayrollScreen.CreateCatalog("PayrollReliefLeft")
        Execute(connection,
            "INSERT INTO GRUPEOLAKSICA (IDGRUPEOLAKSICA, NAZIVGRUPEOLAKSICA, MAXIMALNIIZNOSGRUPE) VALUES (1, 'Dobrovoljno', 100)",
            "INSERT INTO TIPOLAKSICE (IDTIPOLAKSICE, NAZIVTIPOLAKSICE) VALUES (1, 'Dobrovoljno mirovinsko')",
            Relief(1, 1, "Mirovinski fond", 50), Relief(2, 1, "Drugi fond", 80),
            "INSERT INTO RADNIK4 (IDRADNIK, ZADOLAKSICEIDOLAKSICE) VALUES (2, 1)")
        Using screen As New PayrollScreen(connection)
            ' The first run of the month counts Kovač's relief of 50, which uses up 50 of the
            ' group's cap of 100.
            screen.StartRun()
            screen.ClickItem("obracunajolaksice")
            ' The relief of 80 is added straight to the catalog between the runs, so only the
            ' second run can see it.
            Execute(connection, "INSERT INTO RADNIK4 (IDRADNIK, ZADOLAKSICEIDOLAKSICE) VALUES (2, 2)")
            ' Starting over followed by StartRun creates the month's second run, whose code ends
            ' in "-002".
            screen.Run("ZapocniPonovo")
            screen.StartRun()
            screen.ClickItem("obracunajolaksice")
            screen.SelectEmployee(1)
            ' The cap of 100 minus the month's 50 already used leaves 50, so only 50 of the new
            ' relief of 80 is recognised.
            Assert.Equal("50,00", screen.Recap("Ukupno porezno priznate olakšice"))
            ' Kovač's base of 4800 minus the 50 recognised relief gives 4750, summed over his
            ' OBRACUN4 rows of the second run only.
            Assert.Equal(4750D, CDec(Scalar(screen, "SELECT SUM(OSNOVICAPOREZ) FROM OBRACUN4 WHERE IDRADNIK = 2 AND IDOBRACUN LIKE '%-002'")))
        End Using
    End Sub

    ''' <summary>"Obračunaj osiguranja-olakšice" answered No at the warning on Horvat's life insurance relief leaves the
    ''' reliefs box off; answered Yes the next time, it is on and the relief is computed.</summary>
    <Fact>
    Public Sub ReliefsRefusedAtTheWarningKeepTheirBoxInStepWithTheRun()
        Dim connection = PayrollScreen.CreateCatalog("PayrollReliefRefused")
        Execute(connection,
            "INSERT INTO GRUPEOLAKSICA (IDGRUPEOLAKSICA, NAZIVGRUPEOLAKSICA, MAXIMALNIIZNOSGRUPE) VALUES (1, 'Osiguranje', 1000)",
            "INSERT INTO TIPOLAKSICE (IDTIPOLAKSICE, NAZIVTIPOLAKSICE) VALUES (1, 'Životno osiguranje')",
            Relief(1, 1, "Polica", 40), "INSERT INTO RADNIK4 (IDRADNIK, ZADOLAKSICEIDOLAKSICE) VALUES (1, 1)")
        Using screen As New PayrollScreen(connection)
            screen.StartRun()
            Dim box = screen.Field(Of CheckBox)("CheckBox2")
            screen.ClickItem("obracunajolaksice")
            ' With no handler set, the warning is the one dialog recorded, and the reliefs box
            ' stays unticked.
            Assert.Single(screen.Dialogs)
            Assert.False(box.Checked)
            screen.OnDialog = Function(f)
                                  f.DialogResult = DialogResult.Yes
                                  Return True
                              End Function
            ' The second click has Yes answered at the warning, so the box is ticked and one
            ' OBRACUN6 row is written.
            screen.ClickItem("obracunajolaksice")
            Assert.True(box.Checked)
            Assert.Equal(1, CInt(Scalar(screen, "SELECT COUNT(*) FROM OBRACUN6")))
        End Using
    End Sub

    ''' <summary>Leaving a run whose deductions were computed (Shift+Esc) starts the next run without them, as the
    ''' screen's first run: "Obračunaj obustave" then computes them (it took away those the start had put in).</summary>
    <Fact>
    Public Sub LeavingARunWithDeductionsStartsTheNextWithoutThem()
        Dim connection = PayrollScreen.CreateCatalog("PayrollDeductLeave")
        Using cn As New SqlConnection(connection)
            cn.Open()
            For Each statement In {
                "INSERT INTO OBUSTAVA (IDOBUSTAVA, NAZIVOBUSTAVA, VRSTAOBUSTAVE, VBDIOBUSTAVA, ZRNOBUSTAVA, PRIMATELJOBUSTAVA1, PRIMATELJOBUSTAVA2, PRIMATELJOBUSTAVA3) VALUES (1, 'Ovrha', 0, '2402006', '1234567891', 'Sud', '', '')",
                "INSERT INTO RADNIK2 (IDRADNIK, ZADOBUSTAVAIDOBUSTAVA, DATUMUGOVORA, OPISPLACANJAUNIQUE, SIFRAOPISAPLACANJAUNIQUE, MOOBUSTAVAUNIQUE, POOBUSTAVAUNIQUE, MZOBUSTAVAUNIQUE, PZOBUSTAVAUNIQUE, ZADBROJRATAOBUSTAVE, ZADISPLACENOKASA, ZADIZNOSOBUSTAVE, ZADIZNOSUVALUTI, ZADPOSTOTAKOBUSTAVE, ZADSALDOKASA, ZADUKUPNIZNOSKREDITA, ZADVECOTPLACENOBROJRATA, ZADVECOTPLACENOUKUPNIIZNOS) VALUES (1, 1, '2020-01-01', 'Ovrha', '99', '', '', '', '', 0, 0, 0, 0, 10, 0, 0, 0, 0)"}
                Call New SqlCommand(statement, cn).ExecuteNonQuery()
            Next
        End Using
        Using screen As New PayrollScreen(connection)
            screen.StartRun()
            ' The deduction is computed in the first run before it is left, so the next run has a
            ' computed deduction to leave out.
            screen.ClickItem("obracunajobustave")
            screen.OnDialog = Function(f)
                                  f.DialogResult = DialogResult.Yes
                                  Return True
                              End Function
            screen.ClickItem("izlazizobracuna")
            screen.OnDialog = Nothing
            screen.StartRun()
            ' This counts only OBRACUN5 rows of the month's second run, whose code ends in "-002".
            Const second = "SELECT COUNT(*) FROM OBRACUN5 WHERE IDOBRACUN LIKE '%-002'"
            ' Zero rows means the new run starts with no deductions, even though the run that was
            ' left had one computed.
            Assert.Equal(0, CInt(Scalar(screen, second)))
            screen.ClickItem("obracunajobustave")
            ' "obracunajobustave" then adds exactly one deduction row to the second run.
            Assert.Equal(1, CInt(Scalar(screen, second)))
        End Using
    End Sub

    <Fact>
    Public Sub SeverancePayOfTheTickedEmployeeGoesToThePreview()
        Using screen = StartedRun()
            ' Only Horvat (IDRADNIK 1) is ticked, so the report's selection formula must end with
            ' his ID.
            TickEmployees(screen, 0)
            Dim shown As ReportDocument = Nothing
            screen.OnDialog = Function(f)
                                  If TypeOf f IsNot NetAdvantage.frmPregledIzvjestaja Then Return False
                                  shown = CType(f.Controls.OfType(Of CrystalReportViewer)().Single().ReportSource, ReportDocument)
                                  f.Close()
                                  Return True
                              End Function
            screen.ClickItem("otpremnina")
            Assert.IsType(Of NetAdvantage.rptOtpremnina)(shown)
            Assert.EndsWith("({OBRACUN1.IDRADNIK} = 1)", shown.RecordSelectionFormula)
            ' The subreport's table for earlier payments must have a data source bound, not merely
            ' be present.
            Assert.NotNull(shown.OpenSubreport("rptOstaleIsplate.rpt").Database.Tables("PRETHODNEISPLATE").DataSource)
        End Using
    End Sub

    ''' <summary>"Neto u bruto" (F8) after 500 added to Kovač's gross: the month's amounts so far are those of the
    ''' recalculated run, 6500 gross and 6500 - 1300 - 292 - 29.20 = 4878.80 net.</summary>
    <Fact>
    Public Sub NetToGrossTakesTheMonthsAmountsOfTheRecalculatedRun()
        ' Kovač's 6000 plus 500 gives 6500. Minus 1300, 292 and 29.20, that leaves the 4878.80
        ' that the dialog must show as the month's previous amounts.
        Using screen = StartedRunWith500ForKovac()
            Dim shown = ""
            screen.OnDialog = Function(f)
                                  If TypeOf f IsNot NetAdvantage.frmNetoUBruto Then Return False
                                  shown = CDec(Editor(f, "prethodnibruto").Value) & "|" & CDec(Editor(f, "prethodnineto").Value)
                                  f.Close()
                                  Return True
                              End Function
            screen.Run("NetoUBruto")
            ' Both sides are built by the same string concatenation in the same culture, so the
            ' comparison does not depend on the decimal separator.
            Assert.Equal(6500D & "|" & 4878.8D, shown)
        End Using
    End Sub

    ''' <summary>The gross average (F11) over overtime, after 500 of it added to Kovač in the run, counts those 500.</summary>
    <Fact>
    Public Sub GrossAverageCountsTheElementJustAddedToTheRun()
        Using screen = StartedRunWith500ForKovac()
            screen.Run("ProsjekBruto")
            ' Exactly one form of this type must be open. Using disposes it when the test ends.
            Using f = Application.OpenForms.OfType(Of NetAdvantage.frmProsjekBrutoElemenata)().Single()
                Dim elements = PayrollScreen.Member(Of CheckedListBox)(f, "chlstElementi")
                ' The overtime element is found by its text in the list, so a list without
                ' "Prekovremeni rad" would fail at this point.
                elements.SetItemChecked(elements.Items.IndexOf("Prekovremeni rad"), True)
                PayrollScreen.Invoke(f, "btnCalc_Click", Nothing, EventArgs.Empty)
                ' The sum shows only the 500 added in the run, formatted with a comma decimal
                ' separator and the "kn" suffix.
                Assert.Equal("500,00 kn", PayrollScreen.Member(Of Control)(f, "lblIznosSuma").Text)
            End Using
        End Using
    End Sub

    ''' <summary>F11's period typed a key at a time, "15.2.2026." into "Od" and "20.3.2026." into "Do", each over the
    ''' field's text selected (the field first emptied, and typed into straight after, when <paramref name="emptiedFirst"/>), then "Izračunaj":
    ''' "Od|Do|months" as shown.</summary>
    Private Shared Function GrossAverageOverTypedPeriod(emptiedFirst As Boolean, <Runtime.CompilerServices.CallerMemberName> Optional test As String = "") As String
        ' The test name is passed on, so each of the two calling tests gets a catalog of its own.
        Using screen = StartedRun(test)
            screen.Run("ProsjekBruto")
            Using f = Application.OpenForms.OfType(Of NetAdvantage.frmProsjekBrutoElemenata)().Single()
                ' Each entry names a date field and the text to type into it, split at "=" in the
                ' same way as in ElementTyped.
                For Each typed In {"dteOD=15.2.2026.", "dteDO=20.3.2026."}
                    Dim field = PayrollScreen.Member(Of TextBox)(f, typed.Split("="c)(0))
                    ' Selecting all of the text first means the first typed key replaces the
                    ' preset date.
                    field.SelectAll()
                    ' In a single-line If, both statements after Then belong to it, so the field
                    ' is focused and emptied only when emptiedFirst is True.
                    If emptiedFirst Then field.Focus() : field.SelectedText = ""
                    ' Each character replaces the current selection, which is empty after the
                    ' first key, so the text is built up one key at a time.
                    For Each key In typed.Split("="c)(1) : field.SelectedText = key : Next
                Next
                ' The first element in the list is checked, so that the calculation has something
                ' to average over.
                PayrollScreen.Member(Of CheckedListBox)(f, "chlstElementi").SetItemChecked(0, True)
                PayrollScreen.Invoke(f, "btnCalc_Click", Nothing, EventArgs.Empty)
                ' This returns the texts of "dteOD", "dteDO" and "lblMjeseci" joined with "|", in
                ' that order.
                Return String.Join("|", {"dteOD", "dteDO", "lblMjeseci"}.Select(Function(n) PayrollScreen.Member(Of Control)(f, n).Text))
            End Using
        End Using
    End Function

    ''' <summary>F11's period typed over the preset snaps to the months' first and last day and averages over those two months.</summary>
    <Fact>
    Public Sub TypedPeriodOfTheGrossAverageSnapsToWholeMonths()
        ' 15.2.2026. snaps to 1.2.2026. and 20.3.2026. snaps to 31.3.2026., which spans the two
        ' months counted.
        Assert.Equal("1.2.2026.|31.3.2026.|2", GrossAverageOverTypedPeriod(False))
    End Sub

    ''' <summary>F11's "Od" and "Do" emptied (Ctrl+A, BackSpace) before the period is typed: no error, and the dates typed
    ''' after still snap to whole months and average over those two.</summary>
    <Fact>
    Public Sub PeriodOfTheGrossAverageTypedAfterEmptyingStillSnaps()
        ' The emptied fields must give the same snapped period and month count as typing over the
        ' preset.
        Assert.Equal("1.2.2026.|31.3.2026.|2", GrossAverageOverTypedPeriod(True))
    End Sub

    ''' <summary>Kovač ticked by a double click on his row stays ticked on screen after moving to Horvat and the
    ''' save that resets the employees' list (as leaving the screen and every group job save), and still counts.</summary>
    <Fact>
    Public Sub TickSetByDoubleClickStaysShownAfterTheSave()
        Using screen = StartedRun()
            Dim grid = screen.Field(Of Infragistics.Win.UltraWinGrid.UltraGrid)("UltraGrid2")
            ' Row 1 (Kovač) is made active and selected before the double click, so the click acts
            ' on his row.
            grid.Rows(1).Activate() : grid.Rows(1).Selected = True
            GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).
                Invoke(grid, {New DataGridViewCellEventArgs(2, 1)})
            ' Moving to Horvat before the save checks that the tick does not depend on Kovač still
            ' being the current row.
            grid.Rows(0).Activate() : grid.Rows(0).Selected = True
            ' "SnimiObracunNaBazu" saves the run and resets the employees' list, which is the step
            ' the tick must survive.
            screen.Run("SnimiObracunNaBazu")
            Assert.True(CBool(DirectCast(grid, DataGridView).Rows(1).Cells("OZNACEN").Value))
            ' BrojOznacenihRadnika must count Kovač's tick as 1 after the save, not only show it
            ' in the grid.
            Assert.Equal(1, CInt(PayrollScreen.Invoke(screen.Form, "BrojOznacenihRadnika")))
        End Using
    End Sub

End Class
