''' <summary>
''' The payroll run (menu "Obračun plaće", frmObracun) on the SQL Server stand-in. Expected amounts are
''' worked out by hand from the screen's own rules (novi_obracun, Rekapitulacija) and the code lists of
''' <see cref="PayrollScreen.CreateCatalog"/>.
''' </summary>
<Collection("UI")>
Public Class PayrollRunTests

    ''' <summary>
    ''' Horvat: gross 10000 - 15 % - 5 % = 8000; allowance 1 × 2200 leaves 5800 taxable: 4200 × 20 % = 840
    ''' and 1600 × 30 % = 480; surtax 10 % of 1320 = 132; paid 8000 - 1320 - 132 = 6548.
    ''' Kovač: 6000 - 1200 = 4800; allowance 1.7 × 2200 = 3740 leaves 1060 × 20 % = 212; surtax 21.20;
    ''' paid 4800 - 212 - 21.20 = 4566.80.
    ''' </summary>
    <Fact>
    Public Sub RunForTwoEmployeesPaysTheNetOfTheRules()
        Dim connection = PayrollScreen.CreateCatalog("PayrollRun")
        Using screen As New PayrollScreen(connection)
            screen.StartRun()
            Assert.Empty(screen.Dialogs)

            screen.SelectEmployee(0)
            Assert.Equal("Horvat", CStr(screen.Field(Of CurrencyManager)("m_cm").Current("PREZIME")))
            Assert.Equal("6.548,00", screen.Recap("ZA ISPLATU"))
            screen.SelectEmployee(1)
            Assert.Equal("4.566,80", screen.Recap("ZA ISPLATU"))

            ' The run is in the catalog: header, both employees, taxes and contributions.
            Using cn As New SqlConnection(connection)
                cn.Open()
                Assert.Equal(Today.ToString("yyyy-MM") & "-001", CStr(New SqlCommand("SELECT IDOBRACUN FROM OBRACUN", cn).ExecuteScalar()))
                Assert.Equal(2, CInt(New SqlCommand("SELECT COUNT(*) FROM OBRACUN1", cn).ExecuteScalar()))
                Assert.Equal(1532D, CDec(New SqlCommand("SELECT SUM(OBRACUNATIPOREZ) FROM OBRACUN4", cn).ExecuteScalar()))
                Assert.Equal(153.2D, CDec(New SqlCommand("SELECT SUM(OBRACUNATIPRIREZ) FROM OBRACUN1", cn).ExecuteScalar()))
                Assert.Equal(3200D + 2640D, CDec(New SqlCommand("SELECT SUM(OBRACUNATIDOPRINOS) FROM OBRACUN3", cn).ExecuteScalar()))
            End Using
        End Using
    End Sub

    ''' <summary>A second run in the payout month takes what the first left: Horvat's allowance (2200) and the
    ''' 20 % bracket (4200) are used, so 8000 is taxed at 30 %: 2400, surtax 240, paid 5360.</summary>
    <Fact>
    Public Sub SecondRunOfThePayoutMonthTakesTheAllowanceOnce()
        Dim connection = PayrollScreen.CreateCatalog("PayrollSecondRun")
        Using screen As New PayrollScreen(connection)
            screen.StartRun()
            screen.Run("ZapocniPonovo")
            screen.StartRun()
            screen.SelectEmployee(0)
            Assert.Equal("5.360,00", screen.Recap("ZA ISPLATU"))
        End Using
    End Sub

    ''' <summary>A payout month typed as "1" makes the run "yyyy-01-001": run IDs are ordered as text (a loan's
    ''' earlier instalments are those of runs with a lower ID).</summary>
    <Fact>
    Public Sub PayoutMonthTypedAsOneDigitKeepsTheRunIdInOrder()
        Dim connection = PayrollScreen.CreateCatalog("PayrollMonthDigit")
        Using screen As New PayrollScreen(connection)
            screen.Field(Of Control)("mjesecisplate").Text = "1"
            screen.StartRun()
            Using cn As New SqlConnection(connection)
                cn.Open()
                Assert.Equal(Today.Year & "-01-001|01", CStr(New SqlCommand("SELECT IDOBRACUN || '|' || MJESECISPLATE FROM OBRACUN", cn).ExecuteScalar()))
            End Using
        End Using
    End Sub

    ''' <summary>The panel "Pregled obračuna trenutnog radnika" lists the current employee's recap lines.</summary>
    <Fact>
    Public Sub RecapPanelShowsTheCurrentEmployeesLines()
        Using screen As New PayrollScreen(PayrollScreen.CreateCatalog("PayrollRecapPanel"))
            screen.StartRun()
            Dim panel = screen.Field(Of Infragistics.Win.UltraWinGrid.UltraGrid)("UltraGrid3")
            Dim paid = Function() panel.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow)().
                           Single(Function(r) CStr(r.Cells("opis").Value) = "ZA ISPLATU").Cells("iznos").Text
            screen.SelectEmployee(0)
            Assert.Equal("6.548,00", paid())
            screen.SelectEmployee(1)
            Assert.Equal("4.566,80", paid())
        End Using
    End Sub

    ''' <summary>A click on Horvat, the first employee of a new run, shows and keeps the run's month as his working period.</summary>
    <Fact>
    Public Sub ClickOnTheFirstEmployeeGivesHimTheRunsMonthAsPeriod()
        Dim connection = PayrollScreen.CreateCatalog("PayrollPeriod")
        Using screen As New PayrollScreen(connection)
            screen.StartRun()
            Dim grid = screen.Field(Of Infragistics.Win.UltraWinGrid.UltraGrid)("UltraGrid2")
            Dim cell = grid.GetCellDisplayRectangle(grid.Columns("PREZIME").Index, 0, False)
            PayrollScreen.Invoke(grid, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, cell.X + 5, cell.Y + 5, 0))
            Application.DoEvents()

            Dim month = New Date(CInt(screen.Field(Of Control)("godinaobracuna").Text), CInt(screen.Field(Of Control)("mjesecobracuna").Text), 1)
            Assert.Equal(month, screen.Field(Of DateTimePicker)("PocetakPeriodaDateTimePicker").Value)
            Using cn As New SqlConnection(connection)
                cn.Open()
                Assert.Equal(month, CDate(New SqlCommand("SELECT POCETAKPERIODA FROM OBRACUN1 WHERE IDRADNIK = 1", cn).ExecuteScalar()))
                Assert.Equal(month.AddMonths(1).AddDays(-1), CDate(New SqlCommand("SELECT ZAVRSETAKPERIODA FROM OBRACUN1 WHERE IDRADNIK = 1", cn).ExecuteScalar()))
            End Using
        End Using
    End Sub

    ''' <summary>A click on Horvat's gross element only selects its row (RowSelect): a second click on the cell opens no editor.</summary>
    <Fact>
    Public Sub SecondClickOnAGrossElementOpensNoEditor()
        Using screen As New PayrollScreen(PayrollScreen.CreateCatalog("PayrollElementClick"))
            screen.StartRun()
            screen.SelectEmployee(0)
            Dim grid = screen.Field(Of Infragistics.Win.UltraWinGrid.UltraGrid)("ugrdBruto")
            Dim cell = grid.GetCellDisplayRectangle(grid.Columns("NAZIVELEMENT").Index, 0, False)
            For i = 1 To 2
                Dim click As New MouseEventArgs(MouseButtons.Left, 1, cell.X + 5, cell.Y + 5, 0)
                PayrollScreen.Invoke(grid, "OnMouseDown", click)
                PayrollScreen.Invoke(grid, "OnMouseUp", click)
                Application.DoEvents()
            Next
            Assert.Equal("Redovni rad", CStr(grid.Rows(0).Cells("NAZIVELEMENT").Value))
            Assert.False(grid.IsCurrentCellInEditMode)
        End Using
    End Sub

    ''' <summary>Picking employees (RowSelect): a click on Kovač's tick only selects him; a double-click on it ticks him.</summary>
    <Fact>
    Public Sub DoubleClickOnAPickedEmployeesTickFlipsIt()
        Using screen As New PayrollScreen(PayrollScreen.CreateCatalog("PayrollPickTick"))
            Dim grid = screen.Field(Of Infragistics.Win.UltraWinGrid.UltraGrid)("UltraGrid1")
            Dim column = grid.Columns("OZNACEN").Index
            Dim cell = grid.GetCellDisplayRectangle(column, 1, False)
            Dim click As New MouseEventArgs(MouseButtons.Left, 1, cell.X + cell.Width \ 2, cell.Y + cell.Height \ 2, 0)
            For i = 1 To 2
                PayrollScreen.Invoke(grid, "OnMouseDown", click)
                PayrollScreen.Invoke(grid, "OnMouseUp", click)
                PayrollScreen.Invoke(grid, "OnMouseClick", click)
                Application.DoEvents()
                If i = 1 Then Assert.False(CBool(DirectCast(grid, DataGridView).Rows(1).Cells(column).EditedFormattedValue))
            Next
            PayrollScreen.Invoke(grid, "OnCellDoubleClick", New DataGridViewCellEventArgs(column, 1))
            grid.Rows(0).Activate()
            Assert.True(CBool(grid.Rows(1).Cells("Oznacen").Value))
        End Using
    End Sub

    ''' <summary>
    ''' "Prekovremeni rad" 1000 for both ticked employees, saved while the run's save is open on another
    ''' connection: Horvat gross 11000, contributions 36.5 % = 4015, tax 4200 × 20 % + 2400 × 30 % = 1560;
    ''' Kovač gross 7000, contributions 2555, tax (5600 - 3740) × 20 % = 372.
    ''' </summary>
    <Fact>
    Public Sub GrossElementForTwoTickedEmployeesKeepsTheirTaxesAndContributions()
        Dim connection = PayrollScreen.CreateCatalog("PayrollGroupGross")
        Using screen As New PayrollScreen(connection)
            screen.StartRun()
            For Each row In screen.Field(Of Infragistics.Win.UltraWinGrid.UltraGrid)("UltraGrid2").Rows
                row.Cells("oznacen").Value = True
            Next
            screen.OnDialog = Function(f)
                                  If f.GetType().Name <> "frmObracunElementUnosZaSve" Then Return False
                                  PayrollScreen.Member(Of ComboBox)(f, "cboElement").SelectedValue = 3
                                  PayrollScreen.Member(Of NumericUpDown)(f, "nudIznos").Value = 1000D
                                  PayrollScreen.Member(Of Button)(f, "btnSpremi").PerformClick()
                                  Return True
                              End Function
            screen.ClickItem("unesibruto")
            Assert.Empty(screen.Dialogs)

            Using cn As New SqlConnection(connection)
                cn.Open()
                Assert.Equal(2, CInt(New SqlCommand("SELECT COUNT(*) FROM OBRACUN2 WHERE IDELEMENT = 3", cn).ExecuteScalar()))
                Assert.Equal(4015D + 2555D, CDec(New SqlCommand("SELECT SUM(OBRACUNATIDOPRINOS) FROM OBRACUN3", cn).ExecuteScalar()))
                Assert.Equal(1560D + 372D, CDec(New SqlCommand("SELECT SUM(OBRACUNATIPOREZ) FROM OBRACUN4", cn).ExecuteScalar()))
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' A run paid in December, locked and given a purpose in the runs list that the picker opens: the
    ''' picker lists it locked, and the run opens read-only with the annual tax group.
    ''' </summary>
    <Fact>
    Public Sub RunLockedInThePickersRunsListOpensWithTheAnnualTax()
        Dim connection = PayrollScreen.CreateCatalog("PayrollLockRun")
        Using screen As New PayrollScreen(connection)
            screen.Field(Of Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit)("mjesecisplate").Value = "12"
            screen.StartRun()
            screen.OnPicker = Sub(picker) picker.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text = "O&bračuni")?.PerformClick()
            screen.OnDialog = Function(f)
                                  If f.GetType().Name = "OBRACUNWorkWith" Then
                                      PayrollScreen.Invoke(f, "DataGrid_KeyDown", f, New KeyEventArgs(Keys.Enter))
                                      f.Close()
                                  ElseIf f.GetType().Name = "OBRACUNForm" Then
                                      Dim editor = PayrollScreen.Member(Of Control)(f, "OBRACUNFormUserControl1")
                                      Dim locked = PayrollScreen.Member(Of Infragistics.Win.UltraWinEditors.UltraCheckEditor)(editor, "checkZAKLJ")
                                      Dim purpose = PayrollScreen.Member(Of Control)(editor, "textSVRHAOBRACUNA")
                                      locked.Focus()
                                      locked.Checked = True
                                      purpose.Focus()
                                      purpose.Text = "Prosinac"
                                      PayrollScreen.Invoke(f, "OBRACUNForm_KeyDown", f, New KeyEventArgs(Keys.F3))
                                  Else
                                      Return False
                                  End If
                                  Return True
                              End Function
            screen.ChooseRun = screen.Field(Of Control)("sifraobracuna").Text
            screen.Run("PregledObracuna")

            Assert.True(screen.Field(Of Boolean)("otvoreniObracunZakljucan"))
            Assert.False(screen.Field(Of Boolean)("moguceispravke"))
            Assert.True(screen.Field(Of Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar)("uebRadniciUObracunu").Groups("obracunporeza").Visible)
            Assert.Equal("Prosinac", screen.Field(Of Control)("infrTxtOpis").Text)
        End Using
    End Sub

    ''' <summary>A locked run picked has its deductions, reliefs and crisis-tax groups shut; after "Izlaz iz
    ''' trenutnog obračuna" the next run has them open, as a screen just opened.</summary>
    <Fact>
    Public Sub RunStartedAfterLeavingALockedOneHasItsDeductionsReliefsAndCrisisTaxOpen()
        Dim connection = PayrollScreen.CreateCatalog("PayrollAfterLocked")
        Using screen As New PayrollScreen(connection)
            screen.StartRun()
            Using cn As New SqlConnection(connection)
                cn.Open()
                Call New SqlCommand("UPDATE OBRACUN SET ZAKLJ = 1", cn).ExecuteNonQuery()
            End Using
            screen.ChooseRun = screen.Field(Of Control)("sifraobracuna").Text
            screen.Run("PregledObracuna")
            Dim groups = screen.Field(Of Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar)("uebRadniciUObracunu").Groups
            Dim open = Function() {"obustave", "olaksice", "krizniporez"}.Select(Function(key) groups(key).Enabled).ToArray()
            Assert.Equal({False, False, False}, open())

            screen.OnDialog = Function(f)
                                  f.DialogResult = DialogResult.Yes   ' "Izlaz iz obračuna?"
                                  Return True
                              End Function
            screen.ClickItem("izlazizobracuna")
            screen.OnDialog = Nothing
            screen.StartRun()
            Assert.Equal({True, True, True}, open())
        End Using
    End Sub

    ''' <summary>A run paid in July 2010 with the crisis tax: the catalog's 2 % band above 3,000 ended in June, so
    ''' Kovač's net 4566.80 is under the one band left (4 % above 6,000) and is paid whole.</summary>
    <Fact>
    Public Sub CrisisTaxTakesOnlyTheBandsInForceInThePayoutMonth()
        Using screen As New PayrollScreen(PayrollScreen.CreateCatalog("PayrollCrisisTax"))
            For Each field In {"godinaobracuna|2010", "mjesecobracuna|06", "godinaisplate|2010", "mjesecisplate|07"}
                screen.Field(Of Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit)(field.Split("|"c)(0)).Value = field.Split("|"c)(1)
            Next
            screen.StartRun()
            screen.ClickItem("dodajKP")
            screen.SelectEmployee(1)
            Assert.Equal("4.566,80", screen.Recap("ZA ISPLATU"))
        End Using
    End Sub

    ''' <summary>Unticking the crisis-tax box of a 2010 run, after ticking it, leaves it unticked and stores False.</summary>
    <Fact>
    Public Sub CrisisTaxBoxUntickedStaysUntickedAndIsStored()
        Dim connection = PayrollScreen.CreateCatalog("PayrollCrisisBox")
        Using screen As New PayrollScreen(connection)
            For Each field In {"godinaobracuna|2010", "mjesecobracuna|06", "godinaisplate|2010", "mjesecisplate|07"}
                screen.Field(Of Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit)(field.Split("|"c)(0)).Value = field.Split("|"c)(1)
            Next
            screen.StartRun()
            Dim box = screen.Field(Of CheckBox)("chkKrizniPorez")
            box.Checked = True
            box.Checked = False
            Assert.False(box.Checked)
            Using cn As New SqlConnection(connection)
                cn.Open()
                Assert.False(CBool(New SqlCommand("SELECT KrizniPorezAktivan FROM KrizniPorezStatus", cn).ExecuteScalar()))
            End Using
        End Using
    End Sub

    ''' <summary>A staž date typed for the run's month typed as "1" is the run's: padding the month to "01" at the
    ''' start changes no month, so the date is not set back to the previous month's last day.</summary>
    <Fact>
    Public Sub StazDateTypedForMonthTypedAsOneDigitIsKept()
        Dim connection = PayrollScreen.CreateCatalog("PayrollStazDate")
        Using screen As New PayrollScreen(connection)
            screen.Field(Of Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit)("godinaobracuna").Value = "2027"
            screen.Field(Of Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit)("mjesecobracuna").Value = "1"
            screen.Field(Of Infragistics.Win.UltraWinEditors.UltraDateTimeEditor)("DATUMOBRACUNASTAZA").Value = New Date(2027, 1, 31)
            screen.StartRun()
            Using cn As New SqlConnection(connection)
                cn.Open()
                Assert.Equal(New Date(2027, 1, 31), CDate(New SqlCommand("SELECT DATUMOBRACUNASTAZA FROM OBRACUN", cn).ExecuteScalar()))
            End Using
        End Using
    End Sub

    ''' <summary>The staž date follows the run month: it is set to that month's last day (28.2.2027 for 02/2027),
    ''' and a date typed within the month (15.2.2027, read as day.month.year) stays when the month is typed again.</summary>
    <Fact>
    Public Sub StazDateIsTheLastDayOfTheRunMonthAndADateWithinItStays()
        Using screen As New PayrollScreen(PayrollScreen.CreateCatalog("PayrollStazMonth"))
            Dim datum = screen.Field(Of Infragistics.Win.UltraWinEditors.UltraDateTimeEditor)("DATUMOBRACUNASTAZA")
            screen.Field(Of Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit)("godinaobracuna").Value = "2027"
            screen.Field(Of Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit)("mjesecobracuna").Value = "02"
            Assert.Equal(New Date(2027, 2, 28), CDate(datum.Value))
            datum.Value = New Date(2027, 2, 15)
            screen.Field(Of Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit)("mjesecobracuna").Value = "2"
            Assert.Equal(New Date(2027, 2, 15), CDate(datum.Value))
        End Using
    End Sub

    ''' <summary>A run picked has deductions taken only where it has them stored: Horvat's 500 fixed deduction,
    ''' taken in a later run, is not taken in the first run when its reliefs are recalculated (paid 6548).</summary>
    <Fact>
    Public Sub RunPickedWithoutDeductionsTakesNoneOfThoseOfTheRunShownBefore()
        Dim connection = PayrollScreen.CreateCatalog("PayrollPickedDeductions")
        Using cn As New SqlConnection(connection)
            cn.Open()
            Call New SqlCommand("INSERT INTO OBUSTAVA (IDOBUSTAVA, NAZIVOBUSTAVA, VRSTAOBUSTAVE, MOOBUSTAVA, MZOBUSTAVA, OPISPLACANJAOBUSTAVA, POOBUSTAVA, PZOBUSTAVA, PRIMATELJOBUSTAVA1, " &
                "SIFRAOPISAPLACANJAOBUSTAVA, VBDIOBUSTAVA, ZRNOBUSTAVA) VALUES (1, 'Sindikat', 1, '00', '', 'Sindikat', '', '', 'Sindikat', '00', '2340009', '1100000001'); " &
                "INSERT INTO RADNIK2 (IDRADNIK, ZADOBUSTAVAIDOBUSTAVA, DATUMUGOVORA, OPISPLACANJAUNIQUE, SIFRAOPISAPLACANJAUNIQUE, ZADBROJRATAOBUSTAVE, ZADISPLACENOKASA, ZADIZNOSOBUSTAVE, " &
                "ZADIZNOSUVALUTI, ZADPOSTOTAKOBUSTAVE, ZADSALDOKASA, ZADUKUPNIZNOSKREDITA, ZADVECOTPLACENOBROJRATA, ZADVECOTPLACENOUKUPNIIZNOS) VALUES (1, 1, '2020-01-01', 'Sindikat', '00', 0, 0, 500, 0, 0, 0, 0, 0, 0)", cn).ExecuteNonQuery()
        End Using
        Using screen As New PayrollScreen(connection)
            screen.StartRun()
            Dim first = screen.Field(Of Control)("sifraobracuna").Text
            screen.Run("ZapocniPonovo")
            For Each field In {"godinaobracuna", "godinaisplate"}
                screen.Field(Of Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit)(field).Value = "2030"
            Next
            screen.StartRun()
            screen.ClickItem("obracunajobustave")
            screen.ChooseRun = first
            screen.Run("PregledObracuna")
            screen.ClickItem("obracunajolaksice")
            screen.SelectEmployee(0)
            Assert.Equal("6.548,00", screen.Recap("ZA ISPLATU"))
        End Using
    End Sub

    ''' <summary>"Obračun volonterskog rada" ticked before F9 is the run's: it is stored on the run's header, as a
    ''' tick on a started run is (the RS-M form reads it there).</summary>
    <Fact>
    Public Sub VolunteerWorkTickedBeforeTheStartIsStoredOnTheRun()
        Dim connection = PayrollScreen.CreateCatalog("PayrollVolunteer")
        Using screen As New PayrollScreen(connection)
            screen.Field(Of CheckBox)("chkVolonterskiRad").Checked = True
            screen.StartRun()
            Using cn As New SqlConnection(connection)
                cn.Open()
                Assert.True(CBool(New SqlCommand("SELECT ISNULL(VolonterskiRad, 0) FROM OBRACUN", cn).ExecuteScalar()))
            End Using
        End Using
    End Sub

    ''' <summary>Ctrl+Up in the run's employee grid on the tab "Radni period i isplata", which has no grid to move in.</summary>
    <Fact>
    Public Sub CtrlUpOnTheWorkPeriodTabLeavesTheScreenWorking()
        Using screen As New PayrollScreen(PayrollScreen.CreateCatalog("PayrollPeriodKey"))
            screen.StartRun()
            Dim tabs = screen.Field(Of Infragistics.Win.UltraWinTabControl.UltraTabControl)("utabRadnikZaduzenja")
            tabs.SelectedTab = tabs.Tabs("period")
            screen.Run("UltraGrid2_KeyDown", Nothing, New KeyEventArgs(Keys.Control Or Keys.Up))
            Assert.Equal("period", tabs.SelectedTab.Key)
        End Using
    End Sub

End Class
