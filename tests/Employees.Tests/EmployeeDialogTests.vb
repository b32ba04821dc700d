Imports NetAdvantage

''' <summary>
''' The employee screen (cfrmRADNIKWorkWith) and its edit dialog (cfrmRADNIKForm with
''' cctlRADNIKFormUserControl) on the SQL Server stand-in.
''' </summary>
<Collection("UI")>
Public Class EmployeeDialogTests

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so every test gets its own catalog
    ''' from CreateCatalog. CreateCatalog also points the application's shared connection settings
    ''' at that catalog, and the UI collection runs its tests one at a time, so a test's settings
    ''' are not swapped while it runs.
    ''' </summary>
    Private ReadOnly connection As String = CreateCatalog()

    ''' <summary>
    ''' Reads one column of employee 7 from this test's catalog. The column name is spliced into the
    ''' SQL as given, and the result is Nothing when the row is gone or the value is NULL.
    ''' </summary>
    Private Function Stored(column As String) As Object
        Return Scalar(connection, "SELECT " & column & " FROM RADNIK WHERE IDRADNIK = 7")
    End Function

    <Fact>
    Public Sub EmployeeIsInsertedChangedAndDeletedThroughTheDialog()
        Using screen As New cfrmRADNIKWorkWith
            ' Show raises the screen's load, and DoEvents lets the queued window messages run
            ' before any explorer-bar task is raised.
            screen.Show()
            Application.DoEvents()

            ' Insert: the required fields and the lookups (municipality, tax group, bank,
            ' beneficiary service) typed in; the lookups fill in their names; F3 saves.
            Dim municipality As String = Nothing
            ' The INS task opens the dialog, and this lambda runs once the dialog is visible. Each
            ' editor is focused before its text is set, so moving on to the next one leaves it and
            ' lets the dialog's leave-time handling, such as the lookups, run for that field.
            WhileDialogIsOpen(Sub(d As cfrmRADNIKForm)
                                  Editor(d, "checkAKTIVAN").Focus()
                                  CType(Editor(d, "checkAKTIVAN"), CheckBox).Checked = True
                                  For Each field In {"textIDRADNIK=7", "textPREZIME=Kovač", "textIME=Ana", "textJMBG=0105980330001",
                                                     "textOIB=12345678903", "datePickerDATUMRODJENJA=01.05.1980", "textSPOL=Ž", "textulica=Glavna",
                                                     "textkucnibroj=1", "textmjesto=Čakovec", "textOPCINASTANOVANJAIDOPCINE=0140",
                                                     "textOPCINARADAIDOPCINE=0140", "textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA=2",
                                                     "textIDBANKE=5", "textTEKUCI=1234567890", "textSIFRAOPISAPLACANJANETO=00",
                                                     "textOPISPLACANJANETO=Plaća", "textTJEDNIFONDSATI=40", "textKOEFICIJENT=1,5",
                                                     "textIPIDENTIFIKATOR=0", "tab=1", "textTJEDNIFONDSATISTAZ=40",
                                                     "datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI=01.02.2020", "textIDBENEFICIRANI=0"}
                                      ' The colon puts Continue For inside the single-line If, so
                                      ' the "tab=1" entry only switches the tab control to its
                                      ' second page and types nothing. The fields after it are
                                      ' typed while that page is selected.
                                      If field = "tab=1" Then CType(Editor(d, "UltraTabControl1"), TabControl).SelectedIndex = 1 : Continue For
                                      ' Each entry has the form "name=value". The part before the
                                      ' first "=" names the editor and the next part is its text,
                                      ' so no value here may contain "=". Decimals are typed with
                                      ' a comma and dates as day.month.year.
                                      Dim c = Editor(d, field.Split("="c)(0))
                                      c.Focus()
                                      c.Text = field.Split("="c)(1)
                                  Next
                                  ' Focus goes back to the first field so that the last field
                                  ' typed, textIDBENEFICIRANI, is left before the municipality
                                  ' label is read and the dialog is confirmed.
                                  Editor(d, "textIDRADNIK").Focus()
                                  municipality = Editor(d, "labelOPCINASTANOVANJANAZIVOPCINE").Text
                                  d.Confirm(True)
                              End Sub, Sub() Task(screen, "INS"))
            ' The label holds the NAZIVOPCINE of the OPCINA row '0140' seeded by CreateCatalog,
            ' filled in from the typed code.
            Assert.Equal("Čakovec", municipality)
            Assert.Equal("Kovač", Stored("PREZIME"))
            ' "01.05.1980" was read day first, so the stored date is 1 May 1980, not 5 January.
            Assert.Equal(New Date(1980, 5, 1), Stored("DATUMRODJENJA"))
            Assert.Equal(New Date(2020, 2, 1), Stored("DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI"))
            Assert.Equal(True, Stored("AKTIVAN"))
            ' CDec turns whatever numeric type the provider returns into a Decimal so it compares
            ' with 1.5D. The typed "1,5" was stored as one and a half.
            Assert.Equal(1.5D, CDec(Stored("KOEFICIJENT")))

            ' Update shows the stored employee; the changed surname is saved.
            Dim shownBirth As String = Nothing
            ' Descendants walks the screen depth first, and the first RADNIKUserDataGrid it finds
            ' supplies the employee grid.
            Dim grid = Descendants(screen).OfType(Of Components.RADNIKUserDataGrid)().First().DataGrid
            ' Only the employee inserted above exists, so the grid has exactly one row. Making
            ' that row active is what the UPD task opens.
            Assert.Equal(1, grid.Rows.Count)
            grid.ActiveRow = grid.Rows(0)
            WhileDialogIsOpen(Sub(d As cfrmRADNIKForm)
                                  shownBirth = Editor(d, "datePickerDATUMRODJENJA").Text
                                  Editor(d, "textPREZIME").Focus()
                                  Editor(d, "textPREZIME").Text = "Horvat"
                                  d.Confirm(True)
                              End Sub, Sub() Task(screen, "UPD"))
            ' The picker shows the stored date without leading zeros and with a trailing dot.
            Assert.Equal("1.5.1980.", shownBirth)
            Assert.Equal("Horvat", Stored("PREZIME"))

            ' Delete shows the employee read-only and removes it.
            Dim editable As Boolean = True
            WhileDialogIsOpen(Sub(d As cfrmRADNIKForm)
                                  ' Enabled is read before confirming. In the DEL dialog the
                                  ' surname editor is disabled.
                                  editable = Editor(d, "textPREZIME").Enabled
                                  ' The delete dialog is confirmed with a second True, as the
                                  ' Delete key test below also does.
                                  d.Confirm(True, True)
                              End Sub, Sub() Task(screen, "DEL"))
            Assert.False(editable)
            ' Scalar maps a missing row to Nothing, so Null here means the row for employee 7 is
            ' gone.
            Assert.Null(Stored("PREZIME"))
        End Using
    End Sub

    <Fact>
    Public Sub DeleteKeysOnTheListGoThroughTheScreensOwnDeletesAlone()
        ' Three employees, each with one RADNIK1 row on ELEMENT 1, give both kinds of delete
        ' something to remove.
        For Each id In {7, 8, 9}
            AddEmployee(connection, id)
            Execute(connection, "INSERT INTO RADNIK1 (IDRADNIK, ELEMENTZADUZENJEIDELEMENT, ZADIZNOS, ZADPOSTOTAK, ZADSATI, ZADSATNICA) VALUES (" & id & ", 1, 1600, 100, 160, 10)")
        Next
        Dim shown As String = Nothing
        Using screen As New cfrmRADNIKWorkWith
            screen.Show()
            Application.DoEvents()
            Dim grid = Descendants(screen).OfType(Of Components.RADNIKUserDataGrid)().First().DataGrid
            ' ugrdBruto is cast to UltraGrid. Its rows hold the RADNIK1 items of the active
            ' employee.
            Dim bruto = CType(Editor(screen, "ugrdBruto"), Infragistics.Win.UltraWinGrid.UltraGrid)
            ' Shift+Delete on employee 8's standing item, then Delete on employee 9 and "Obriši" in the dialog (keys as the grid gets them).
            grid.Rows(1).Activate()
            ' Row 1 is made both active and selected, and ugrdBruto's first row is made active, so
            ' Shift+Delete has a standing item to act on.
            grid.Rows(1).Selected = True
            bruto.ActiveRow = bruto.Rows(0)
            ' Raise calls the grid's protected OnKeyDown as if the keys had reached it. Messages
            ' answers each modal form with OK, and Single requires that exactly one appeared.
            Assert.Single(Messages(Sub() Raise(grid, "OnKeyDown", New KeyEventArgs(Keys.Delete Or Keys.Shift))))
            ' Three rows remain, because Shift+Delete removed only the standing item, not the
            ' employee.
            Assert.Equal(3, grid.Rows.Count)
            grid.Rows(2).Activate()
            grid.Rows(2).Selected = True
            ' A plain Delete on row 2 opens the dialog in place of an explorer-bar task. shown
            ' records which employee the dialog loaded.
            WhileDialogIsOpen(Sub(d As cfrmRADNIKForm)
                                  shown = Editor(d, "textIDRADNIK").Text
                                  d.Confirm(True, True)
                              End Sub, Sub() Raise(grid, "OnKeyDown", New KeyEventArgs(Keys.Delete)))
            ' After the delete, the grid lists employees 7 and 8 in that order, read from each
            ' row's IDRADNIK cell.
            Assert.Equal({7, 8}, grid.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow)().Select(Function(r) CInt(r.Cells("IDRADNIK").Value)))
        End Using
        ' "9" shows that the dialog opened on the row selected for the plain Delete.
        Assert.Equal("9", shown)
        ' Employees 7 and 8 stay; 8's standing item and 9 with his are deleted.
        Assert.Equal("7,8|7", Scalar(connection, "SELECT (SELECT GROUP_CONCAT(IDRADNIK) FROM RADNIK) || '|' || (SELECT GROUP_CONCAT(IDRADNIK) FROM RADNIK1)"))
    End Sub

    <Fact>
    Public Sub QualificationIsShownAndSavedApartFromTheRequiredOne()
        AddEmployee(connection, 7)
        ' Three STRUCNASPREMA rows let the test give the employee two different codes, 1 and 2,
        ' and then change only the first code to 3.
        Execute(connection, "INSERT INTO STRUCNASPREMA VALUES (1, 'VSS')", "INSERT INTO STRUCNASPREMA VALUES (2, 'SSS')",
                "INSERT INTO STRUCNASPREMA VALUES (3, 'NSS')", "UPDATE RADNIK SET IDSTRUCNASPREMA = 1, POTREBNASTRUCNASPREMAIDSTRUCNASPREMA = 2")
        Dim shown As String = Nothing
        Using screen As New cfrmRADNIKWorkWith
            screen.Show()
            Application.DoEvents()
            Dim grid = Descendants(screen).OfType(Of Components.RADNIKUserDataGrid)().First().DataGrid
            grid.ActiveRow = grid.Rows(0)
            WhileDialogIsOpen(Sub(d As cfrmRADNIKForm)
                                  ' The third page (index 2) is selected before the two codes are
                                  ' read.
                                  CType(Editor(d, "UltraTabControl1"), TabControl).SelectedIndex = 2
                                  ' shown joins the two codes as displayed: IDSTRUCNASPREMA first,
                                  ' the required one second.
                                  shown = Editor(d, "textIDSTRUCNASPREMA").Text & "|" & Editor(d, "textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA").Text
                                  Editor(d, "textIDSTRUCNASPREMA").Focus()
                                  Editor(d, "textIDSTRUCNASPREMA").Text = "3"
                                  ' Moving focus to textIDSTRUKA leaves the edited code, so its
                                  ' change is taken before Confirm.
                                  Editor(d, "textIDSTRUKA").Focus()
                                  d.Confirm(True)
                              End Sub, Sub() Task(screen, "UPD"))
        End Using
        Assert.Equal("1|2", shown)
        ' "3|2" means the new code is stored and the required code keeps its value of 2.
        Assert.Equal("3|2", Scalar(connection, "SELECT IDSTRUCNASPREMA || '|' || POTREBNASTRUCNASPREMAIDSTRUCNASPREMA FROM RADNIK WHERE IDRADNIK = 7"))
    End Sub

    <Fact>
    Public Sub ReopenedEmployeeShowsTheSurtaxOfTheMunicipalityOfResidence()
        AddEmployee(connection, 7)
        Dim shown As String = Nothing
        Using screen As New cfrmRADNIKWorkWith
            screen.Show()
            Application.DoEvents()
            ' Activate makes row 0 the row the UPD task opens. This test never saves.
            Descendants(screen).OfType(Of Components.RADNIKUserDataGrid)().First().DataGrid.Rows(0).Activate()
            WhileDialogIsOpen(Sub(d As cfrmRADNIKForm)
                                  ' CreateCatalog seeds PRIREZ 10 for '0140', and the label shows
                                  ' it with two decimals and a decimal comma.
                                  shown = Editor(d, "labelOPCINASTANOVANJAPRIREZ").Text
                                  ' The dialog is closed without Confirm, so nothing is saved.
                                  d.Close()
                              End Sub, Sub() Task(screen, "UPD"))
        End Using
        Assert.Equal("10,00", shown)
    End Sub

    <Fact>
    Public Sub CopyStartsTheNewEmployeeFromTheSelectedOne()
        AddEmployee(connection, 7)
        Using screen As New cfrmRADNIKWorkWith
            screen.Show()
            Application.DoEvents()
            Dim grid = Descendants(screen).OfType(Of Components.RADNIKUserDataGrid)().First().DataGrid
            ' Row 0 is employee 7, the employee that ICO copies from.
            grid.ActiveRow = grid.Rows(0)
            WhileDialogIsOpen(Sub(d As cfrmRADNIKForm)
                                  Editor(d, "textIDRADNIK").Focus()
                                  ' Only the id changes. Every other field keeps its copied value.
                                  Editor(d, "textIDRADNIK").Text = "8"
                                  d.Confirm(True)
                              End Sub, Sub() Task(screen, "ICO"))
        End Using
        ' The new row 8 carries the PREZIME and OPCINARADAIDOPCINE that AddEmployee stored for
        ' employee 7.
        Assert.Equal("Horvat|0140", Scalar(connection, "SELECT PREZIME || '|' || OPCINARADAIDOPCINE FROM RADNIK WHERE IDRADNIK = 8"))
    End Sub

    <Fact>
    Public Sub TypedNumbersAreSavedAsShown()
        AddEmployee(connection, 7)
        ' shown starts empty because each field's text is appended to it with a trailing "|".
        Dim shown As String = ""
        Using screen As New cfrmRADNIKWorkWith
            screen.Show()
            Application.DoEvents()
            Descendants(screen).OfType(Of Components.RADNIKUserDataGrid)().First().DataGrid.Rows(0).Activate()
            WhileDialogIsOpen(Sub(d As cfrmRADNIKForm)
                                  ' Typed over the selected values: the masks take no dot in hr-HR ({LOC}-nnnnnnn.nnnnnnnnnn), so "1.5" is 15,
                                  ' and no third decimal ({LOC}-nnn.nn), so "37,555" is 37,55.
                                  For Each field In {"textKOEFICIJENT=1.5", "textTJEDNIFONDSATI=37,555"}
                                      Dim c = CType(Editor(d, field.Split("="c)(0)), TextBox)
                                      c.Focus()
                                      ' SelectAll makes the first character replace the whole old
                                      ' value.
                                      c.SelectAll()
                                      For Each ch In field.Split("="c)(1)
                                          ' 0x102 is the Win32 WM_CHAR message. Its wParam carries
                                          ' the character's UTF-16 code from AscW.
                                          Dim m = Message.Create(c.Handle, &H102, New IntPtr(AscW(ch)), IntPtr.Zero)
                                          ' TextBox.WndProc is protected, so it is found by
                                          ' reflection. Invoke dispatches to the most derived
                                          ' override, so the editor's own mask sees each character
                                          ' as if it had been typed.
                                          GetType(TextBox).GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {m})
                                      Next
                                      ' The text is read right after typing, before focus leaves
                                      ' the field.
                                      shown &= c.Text & "|"
                                  Next
                                  ' Focus moves to textPREZIME so the number field is left before
                                  ' Confirm.
                                  Editor(d, "textPREZIME").Focus()
                                  d.Confirm(True)
                              End Sub, Sub() Task(screen, "UPD"))
        End Using
        Assert.Equal("15|37,55|", shown)
        ' CDbl and & format with the current culture, so 37.55 reads back as "37,55". The stored
        ' values must match the displayed ones exactly.
        Assert.Equal("15|37,55", CDbl(Stored("KOEFICIJENT")) & "|" & CDbl(Stored("TJEDNIFONDSATI")))
    End Sub

    <Fact>
    Public Sub UnknownOrUnreadableBankCodeClearsTheBankWithoutFailing()
        AddEmployee(connection, 7)
        Dim shown As String = ""
        Using screen As New cfrmRADNIKWorkWith
            screen.Show()
            Application.DoEvents()
            ' AddEmployee gave employee 7 bank 5, so each code below replaces a valid bank.
            Descendants(screen).OfType(Of Components.RADNIKUserDataGrid)().First().DataGrid.Rows(0).Activate()
            WhileDialogIsOpen(Sub(d As cfrmRADNIKForm)
                                  ' A lone "-" passes the code's mask but is no number; 9 is no bank.
                                  For Each code In {"-", "9"}
                                      Editor(d, "textIDBANKE").Focus()
                                      Editor(d, "textIDBANKE").Text = code
                                      ' Leaving the bank field for textTEKUCI runs its lookup, and
                                      ' then the field and the bank label are read together.
                                      Editor(d, "textTEKUCI").Focus()
                                      shown &= Editor(d, "textIDBANKE").Text & Editor(d, "labelNAZIVBANKE1").Text & "|"
                                  Next
                                  d.Close()
                              End Sub, Sub() Task(screen, "UPD"))
        End Using
        ' Both passes leave "0" in the code field and an empty label, and no exception reached
        ' WhileDialogIsOpen.
        Assert.Equal("0|0|", shown)
    End Sub

End Class
