Imports System.Reflection
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinGrid

''' <summary>Code lists through their screens: the copy task and the side task panel clicked with the mouse.</summary>
<Collection("UI")>
Public Class CodeListTests

    ''' <summary>
    ''' Connection string of the test database built in the constructor. Sql and Scalar open a new
    ''' connection with it on every call, and the screens are pointed at the same database through
    ''' the settings below.
    ''' </summary>
    Private connection As String

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so this runs before every Fact. The
    ''' one connection string is handed to three readers before any screen exists: the data layer's
    ''' configuration, the helper's saved parameter and the application settings.
    ''' </summary>
    Public Sub New()
        connection = TestSupport.TestDatabase.Create("Dialogs")
        ZalbeNex.Configuration.ConnectionString = connection
        ZalbeNex.DataAdapterFactory.Provider = New ZalbeNex.SimpleDataAdapterFactory
        VGHelper.Config.Save_Config_Parameter("ConnectionString", connection)
        ' RefreshSection makes the next ConfigurationManager read of appSettings reload the
        ' section, so it sees the value the line above saved rather than the copy it cached
        ' earlier.
        System.Configuration.ConfigurationManager.RefreshSection("appSettings")
    End Sub

    ''' <summary>
    ''' Seeds one tax, one group and the link between them. It copies the group under code 2 and
    ''' checks three things: the dialog opened with the source's name, the new group got both the
    ''' name and the tax link, and the source still has exactly one link.
    ''' </summary>
    <Fact>
    Public Sub CopyInsertsTheSelectedGroupWithItsTaxesUnderTheNewCode()
        Sql("INSERT INTO POREZ (IDPOREZ, NAZIVPOREZ) VALUES (@p0, @p1)", 5, "Porez na dohodak")
        Sql("INSERT INTO SKUPPOREZAIDOPRINOSA (IDSKUPPOREZAIDOPRINOSA, NAZIVSKUPPOREZAIDOPRINOSA) VALUES (@p0, @p1)", 1, "Grupa A")
        Sql("INSERT INTO SKUPPOREZAIDOPRINOSA1 (IDSKUPPOREZAIDOPRINOSA, IDPOREZ) VALUES (@p0, @p1)", 1, 5)
        Using screen As New NetAdvantage.SKUPPOREZAIDOPRINOSAWorkWith
            screen.Show()
            Application.DoEvents()
            ' The list grid is found as the first UltraGrid that has rows, since the seed gives
            ' the group list one row. Making its first row active gives the copy task a group to
            ' start from.
            Dim grid = BankDialogTests.Descendants(screen).OfType(Of UltraGrid)().First(Function(g) g.Rows.Count > 0)
            grid.ActiveRow = grid.GetRow(ChildRow.First)

            ' The copy starts from the selected group; the user gives it a new code and saves.
            Dim shown As String = Nothing
            ' The first action works on the dialog that the second action opens. The name is read
            ' before the code is changed, and it is stored in a captured variable so it can be
            ' asserted once the dialog is gone.
            BankDialogTests.WhileDialogIsOpen(Sub(d As NetAdvantage.SKUPPOREZAIDOPRINOSAForm)
                                                  shown = BankDialogTests.Editor(d, "textNAZIVSKUPPOREZAIDOPRINOSA").Text
                                                  BankDialogTests.Editor(d, "textIDSKUPPOREZAIDOPRINOSA").Text = "2"
                                                  d.Confirm(True)
                                              End Sub, Sub() BankDialogTests.Task(screen, "ICO"))
            Assert.Equal("Grupa A", shown)
        End Using
        Assert.Equal("Grupa A", Scalar("SELECT NAZIVSKUPPOREZAIDOPRINOSA FROM SKUPPOREZAIDOPRINOSA WHERE IDSKUPPOREZAIDOPRINOSA = 2"))
        Assert.Equal(5, CInt(Scalar("SELECT IDPOREZ FROM SKUPPOREZAIDOPRINOSA1 WHERE IDSKUPPOREZAIDOPRINOSA = 2")))
        ' A count of 1 for the source group shows that the copy added its own link rows under code
        ' 2. The source group's link was left in place rather than moved or duplicated.
        Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM SKUPPOREZAIDOPRINOSA1 WHERE IDSKUPPOREZAIDOPRINOSA = 1")))
    End Sub

    ''' <summary>
    ''' A new group gets no code from the test, and the assertion below expects the link to be
    ''' stored under group 1. The tax is given only after a real click on the add row of the taxes
    ''' grid.
    ''' </summary>
    <Fact>
    Public Sub TaxGivenInTheGroupsAddRowIsSaved()
        Sql("INSERT INTO POREZ (IDPOREZ, NAZIVPOREZ) VALUES (@p0, @p1)", 5, "Porez na dohodak")
        Using screen As New NetAdvantage.SKUPPOREZAIDOPRINOSAWorkWith
            screen.Show()
            Application.DoEvents()
            BankDialogTests.WhileDialogIsOpen(Sub(d As NetAdvantage.SKUPPOREZAIDOPRINOSAForm)
                                                  BankDialogTests.Editor(d, "textNAZIVSKUPPOREZAIDOPRINOSA").Text = "Grupa B"
                                                  ' The user clicks into the taxes' add row, which then takes the tax.
                                                  Dim grid = CType(BankDialogTests.Editor(d, "grdLevelSKUPPOREZAIDOPRINOSA1"), UltraGrid)
                                                  ' The cell rectangle of the name column in the add
                                                  ' row is used. The point 5 pixels inside its corner
                                                  ' lands within the cell rather than on its border,
                                                  ' and it is turned into screen coordinates because
                                                  ' Message converts it back to client coordinates.
                                                  Dim cell = grid.GetCellDisplayRectangle(grid.Columns("NAZIVPOREZ").Index, grid.NewRowIndex, True)
                                                  Dim point = grid.PointToScreen(New Drawing.Point(cell.X + 5, cell.Y + 5))
                                                  ' The wParam is the button state: 1, the left button
                                                  ' flag, while the button is held, and 0 on release.
                                                  ' Both messages are needed for the grid to treat
                                                  ' this as a full click.
                                                  Message(grid, point, &H201, 1) ' WM_LBUTTONDOWN
                                                  Message(grid, point, &H202, 0) ' WM_LBUTTONUP
                                                  ' The click left the add row as the grid's active
                                                  ' row, so the tax code is written straight into that
                                                  ' row's IDPOREZ cell.
                                                  grid.ActiveRow.Cells("IDPOREZ").Value = 5
                                                  d.Confirm(True)
                                              End Sub, Sub() BankDialogTests.Task(screen, "INS"))
        End Using
        Assert.Equal(5, CInt(Scalar("SELECT IDPOREZ FROM SKUPPOREZAIDOPRINOSA1 WHERE IDSKUPPOREZAIDOPRINOSA = 1")))
    End Sub

    ''' <summary>
    ''' Moves the dialog's period back one day before naming the group. It checks that the save
    ''' still stores the group under code 1.
    ''' </summary>
    <Fact>
    Public Sub NewGroupIsSavedAfterThePeriodIsChanged()
        Using screen As New NetAdvantage.SKUPPOREZAIDOPRINOSAWorkWith
            screen.Show()
            Application.DoEvents()
            BankDialogTests.WhileDialogIsOpen(Sub(d As NetAdvantage.SKUPPOREZAIDOPRINOSAForm)
                                                  ' The user picks another period, then names the new group and saves it.
                                                  Dim picker = CType(BankDialogTests.Editor(d, "dateCB"), DateTimePicker)
                                                  picker.Value = picker.Value.AddDays(-1)
                                                  BankDialogTests.Editor(d, "textNAZIVSKUPPOREZAIDOPRINOSA").Text = "Grupa B"
                                                  ' ValidateChildren raises the Validating events of
                                                  ' the child controls, which typing into them would
                                                  ' otherwise raise only as focus leaves each field.
                                                  ' Their handlers run before Confirm saves.
                                                  d.ValidateChildren()
                                                  d.Confirm(True)
                                              End Sub, Sub() BankDialogTests.Task(screen, "INS"))
        End Using
        Assert.Equal("Grupa B", Scalar("SELECT NAZIVSKUPPOREZAIDOPRINOSA FROM SKUPPOREZAIDOPRINOSA WHERE IDSKUPPOREZAIDOPRINOSA = 1"))
    End Sub

    ''' <summary>
    ''' Clicks the name cell and then the code cell of the same row. It checks that the grid ends
    ''' with the code cell active and that the tax typed there is saved.
    ''' </summary>
    <Fact>
    Public Sub TaxCellOfTheAddRowTakesAClickAfterItsName()
        Sql("INSERT INTO POREZ (IDPOREZ, NAZIVPOREZ) VALUES (@p0, @p1)", 5, "Porez na dohodak")
        Using screen As New NetAdvantage.SKUPPOREZAIDOPRINOSAWorkWith
            screen.Show()
            Application.DoEvents()
            Dim cell As String = Nothing
            BankDialogTests.WhileDialogIsOpen(Sub(d As NetAdvantage.SKUPPOREZAIDOPRINOSAForm)
                                                  BankDialogTests.Editor(d, "textNAZIVSKUPPOREZAIDOPRINOSA").Text = "Grupa B"
                                                  ' A click on the add row's name adds a blank row, then one on that row's tax code
                                                  ' (whose button opens the tax list, closed here unchosen).
                                                  Dim grid = CType(BankDialogTests.Editor(d, "grdLevelSKUPPOREZAIDOPRINOSA1"), UltraGrid)
                                                  ' The index is read once, so both clicks in the loop
                                                  ' go to the same row index.
                                                  Dim row = grid.NewRowIndex
                                                  For Each column In {"NAZIVPOREZ", "IDPOREZ"}
                                                      ClickCell(grid, column, row)
                                                  Next
                                                  ' The active cell's column key is captured, and it
                                                  ' is asserted as IDPOREZ after the dialog has
                                                  ' closed.
                                                  cell = grid.ActiveCell.Column.Key
                                                  grid.ActiveRow.Cells("IDPOREZ").Value = 5
                                                  d.Confirm(True)
                                              End Sub, Sub() BankDialogTests.Task(screen, "INS"))
            Assert.Equal("IDPOREZ", cell)
        End Using
        Assert.Equal(5, CInt(Scalar("SELECT IDPOREZ FROM SKUPPOREZAIDOPRINOSA1 WHERE IDSKUPPOREZAIDOPRINOSA = 1")))
    End Sub

    ''' <summary>
    ''' Enters two taxes one after the other through the add row. It checks that both links are
    ''' stored for the new group.
    ''' </summary>
    <Fact>
    Public Sub AddRowTakesASecondTaxAfterTheFirst()
        Sql("INSERT INTO POREZ (IDPOREZ, NAZIVPOREZ) VALUES (@p0, @p1)", 5, "Porez na dohodak")
        Sql("INSERT INTO POREZ (IDPOREZ, NAZIVPOREZ) VALUES (@p0, @p1)", 6, "Prirez")
        Using screen As New NetAdvantage.SKUPPOREZAIDOPRINOSAWorkWith
            screen.Show()
            Application.DoEvents()
            BankDialogTests.WhileDialogIsOpen(Sub(d As NetAdvantage.SKUPPOREZAIDOPRINOSAForm)
                                                  BankDialogTests.Editor(d, "textNAZIVSKUPPOREZAIDOPRINOSA").Text = "Grupa B"
                                                  ' Each tax is given in the add row, after a click on its tax code (whose button opens the
                                                  ' tax list, closed here unchosen).
                                                  Dim grid = CType(BankDialogTests.Editor(d, "grdLevelSKUPPOREZAIDOPRINOSA1"), UltraGrid)
                                                  ' NewRowIndex is read again on each pass, so the
                                                  ' second tax's click goes to the add row as it
                                                  ' stands after the first tax was entered.
                                                  For Each tax In {5, 6}
                                                      ClickCell(grid, "IDPOREZ", grid.NewRowIndex)
                                                      grid.ActiveRow.Cells("IDPOREZ").Value = tax
                                                  Next
                                                  d.Confirm(True)
                                              End Sub, Sub() BankDialogTests.Task(screen, "INS"))
        End Using
        ' The filter counts exactly the two seeded taxes for group 1. A result of 2 means each tax
        ' was stored once and neither was lost to the second entry.
        Assert.Equal(2, CInt(Scalar("SELECT COUNT(*) FROM SKUPPOREZAIDOPRINOSA1 WHERE IDSKUPPOREZAIDOPRINOSA = 1 AND IDPOREZ IN (5, 6)")))
    End Sub

    ''' <summary>
    ''' A group that already has a tax, opened for change from the list. It checks that the taxes
    ''' grid shows the tax's name as soon as the dialog is up.
    ''' </summary>
    <Fact>
    Public Sub GroupWithATaxOpensShowingIt()
        Sql("INSERT INTO POREZ (IDPOREZ, NAZIVPOREZ, VRIJEDIOD, VRIJEDIDO) VALUES (@p0, @p1, @p2, @p3)", 5, "Porez na dohodak", #1/1/2000#, #12/31/2099#)
        Sql("INSERT INTO SKUPPOREZAIDOPRINOSA (IDSKUPPOREZAIDOPRINOSA, NAZIVSKUPPOREZAIDOPRINOSA) VALUES (@p0, @p1)", 1, "Grupa A")
        Sql("INSERT INTO SKUPPOREZAIDOPRINOSA1 (IDSKUPPOREZAIDOPRINOSA, IDPOREZ) VALUES (@p0, @p1)", 1, 5)
        Using screen As New NetAdvantage.SKUPPOREZAIDOPRINOSAWorkWith
            screen.Show()
            Application.DoEvents()
            Dim grid = BankDialogTests.Descendants(screen).OfType(Of UltraGrid)().First(Function(g) g.Rows.Count > 0)
            grid.ActiveRow = grid.GetRow(ChildRow.First)
            ' The dialog binds its grids while it loads, before its form is ready for cell events.
            Dim shown As String = Nothing
            BankDialogTests.WhileDialogIsOpen(Sub(d As NetAdvantage.SKUPPOREZAIDOPRINOSAForm)
                                                  ' The name is taken from the first row of the taxes
                                                  ' grid right after the dialog opens, before anything
                                                  ' is typed. Close then leaves without saving.
                                                  shown = CType(BankDialogTests.Editor(d, "grdLevelSKUPPOREZAIDOPRINOSA1"), UltraGrid).Rows(0).Cells("NAZIVPOREZ").Text
                                                  d.Close()
                                              End Sub, Sub() BankDialogTests.Task(screen, "UPD"))
            Assert.Equal("Porez na dohodak", shown)
        End Using
    End Sub

    <Fact>
    Public Sub ListTakesTheKeysAgainOnceItsDialogCloses()
        ' Under Mono no window had the keys once the dialog closed, so Esc, Insert or Delete did nothing until the list was clicked.
        Sql("INSERT INTO OPCINA (IDOPCINE, NAZIVOPCINE, PRIREZ) VALUES (@p0, @p1, @p2)", "0133", "Zagreb", 18)
        Using screen As New NetAdvantage.OPCINAWorkWith
            screen.Show()
            Application.DoEvents()
            Dim grid = BankDialogTests.Descendants(screen).OfType(Of UltraGrid)().First(Function(g) g.Rows.Count > 0)
            ' The grid takes the focus first, so the screen holds the keys before the Delete.
            ' Without this the assertion would not show whether the dialog gave the focus back.
            grid.Focus()
            ' Delete on the list shows the municipality to delete; Esc closes it unchanged.
            BankDialogTests.WhileDialogIsOpen(Sub(d As NetAdvantage.OPCINAForm) d.Close(),
                                              Sub() GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, {New KeyEventArgs(Keys.Delete)}))
            ' ContainsFocus is true when the screen or any control inside it has the focus.
            Assert.True(screen.ContainsFocus, "no window has the keys after Delete's dialog")
            ' Likewise after the copy opened from the side panel.
            BankDialogTests.WhileDialogIsOpen(Sub(d As NetAdvantage.OPCINAForm) d.Close(), Sub() BankDialogTests.Task(screen, "ICO"))
            Assert.True(screen.ContainsFocus, "no window has the keys after the copy's dialog")
        End Using
    End Sub

    <Fact>
    Public Sub ListOpensAgainInTheOrderItWasLeftIn()
        ' Closing saves the list's layout, which holds the order chosen by a header click; it came back unsorted.
        Sql("INSERT INTO BANKE (IDBANKE, NAZIVBANKE1) VALUES (@p0, @p1)", 1, "Erste")
        ' The two banks are seeded with keys 1 and 2. In descending name order the second one
        ' comes first, which the second screen is expected to show.
        Sql("INSERT INTO BANKE (IDBANKE, NAZIVBANKE1) VALUES (@p0, @p1)", 2, "Zagrebačka")
        ' The Finally removes the layout file even when an assertion fails. Later tests that open
        ' this list then start without a saved order.
        Try
            Using screen As New NetAdvantage.BANKEWorkWith
                screen.Show()
                Application.DoEvents()
                Dim grid = BankDialogTests.Descendants(screen).OfType(Of UltraGrid)().First(Function(g) g.Rows.Count > 0)
                ' Sorting the name column in descending order changes the row order held in the
                ' layout that is saved next.
                grid.Sort(grid.Columns("NAZIVBANKE1"), ComponentModel.ListSortDirection.Descending)
                ' SnimiGridLayout is not public, so it is called through reflection. The layout it
                ' writes is what the second screen, created below, opens with.
                screen.GetType().GetMethod("SnimiGridLayout", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(screen, Nothing)
            End Using
            Using screen As New NetAdvantage.BANKEWorkWith
                screen.Show()
                Application.DoEvents()
                Dim grid = BankDialogTests.Descendants(screen).OfType(Of UltraGrid)().First(Function(g) g.Rows.Count > 0)
                ' With the descending order restored, row 0 holds the bank seeded second. If the
                ' saved order were not applied, the first seeded bank would be shown instead.
                Assert.Equal("Zagrebačka", grid.Rows(0).Cells("NAZIVBANKE1").Value)
            End Using
        Finally
            ' The path joins the startup folder and the list's name with a backslash, the same
            ' file the save above is expected to write.
            IO.File.Delete(Application.StartupPath & "\BANKE.lyt")
        End Try
    End Sub

    <Fact>
    Public Sub ContributionSavedWithoutBaseLimitsHasLimitsOfZero()
        ' The run compares the limits with 0 (no limit); a NULL stopped it with "Operator '>' is not defined for type 'DBNull'".
        Using screen As New NetAdvantage.DOPRINOSWorkWith
            ' Only name, type and rate are typed into the new contribution. Both base limits are
            ' left empty for the save to fill.
            screen.Show()
            Application.DoEvents()
            BankDialogTests.WhileDialogIsOpen(Sub(d As NetAdvantage.DOPRINOSForm)
                                                  BankDialogTests.Editor(d, "textNAZIVDOPRINOS").Text = "MIO I. stup"
                                                  BankDialogTests.Editor(d, "textIDVRSTADOPRINOS").Text = "2"
                                                  BankDialogTests.Editor(d, "textSTOPA").Text = "15"
                                                  d.Confirm(True)
                                              End Sub, Sub() BankDialogTests.Task(screen, "INS"))
        End Using
        ' "= 0" does not match a NULL, so a stored NULL in either column makes the count 0 and
        ' fails the test.
        Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM DOPRINOS WHERE MINDOPRINOS = 0 AND MAXDOPRINOS = 0")))
    End Sub

    <Fact>
    Public Sub MunicipalitySavedWithoutSurtaxHasSurtaxOfZero()
        ' The run multiplies the tax by it; a NULL stopped it with "Operator '*' is not defined for type 'Decimal' and type 'DBNull'".
        Using screen As New NetAdvantage.OPCINAWorkWith
            ' A new municipality is saved with a code and a name but no surtax typed.
            screen.Show()
            Application.DoEvents()
            BankDialogTests.WhileDialogIsOpen(Sub(d As NetAdvantage.OPCINAForm)
                                                  BankDialogTests.Editor(d, "textIDOPCINE").Text = "0470"
                                                  BankDialogTests.Editor(d, "textNAZIVOPCINE").Text = "Sveta Nedelja"
                                                  d.Confirm(True)
                                              End Sub, Sub() BankDialogTests.Task(screen, "INS"))
        End Using
        ' The row is matched by its code and a surtax of exactly 0. A NULL surtax would not be
        ' counted.
        Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM OPCINA WHERE IDOPCINE = '0470' AND PRIREZ = 0")))
    End Sub

    ''' <summary>
    ''' A type code typed into a new deduction, then the focus moved on. It checks that the type's
    ''' name appears beside the code.
    ''' </summary>
    <Fact>
    Public Sub DeductionsTypeCodeTypedShowsTheTypesName()
        Dim shown As String = Nothing
        Using screen As New NetAdvantage.OBUSTAVAWorkWith
            screen.Show()
            Application.DoEvents()
            BankDialogTests.WhileDialogIsOpen(Sub(d As NetAdvantage.OBUSTAVAForm)
                                                  Dim code = BankDialogTests.Editor(d, "textVRSTAOBUSTAVE")
                                                  ' The code box takes the focus before the text is
                                                  ' set. Moving the focus to the next field then makes
                                                  ' it lose the focus, which raises the events that
                                                  ' fill the name.
                                                  code.Focus()
                                                  code.Text = "1"
                                                  BankDialogTests.Editor(d, "textMOOBUSTAVA").Focus()
                                                  ' The name is read after the focus change and before
                                                  ' Close, while the dialog's fields still exist.
                                                  shown = BankDialogTests.Editor(d, "textNAZIVVRSTAOBUSTAVE").Text
                                                  d.Close()
                                              End Sub, Sub() BankDialogTests.Task(screen, "INS"))
        End Using
        Assert.Equal("Fiksne", shown)
    End Sub

    <Fact>
    Public Sub ContributionTypeCodeTypedShowsTheTypesName()
        Using screen As New NetAdvantage.DOPRINOSWorkWith
            ' The helper shows the screen, types code 2, moves to the rate field and returns the
            ' name shown. Using disposes the screen afterwards.
            Assert.Equal("Doprinosi iz plaće", TypedCodesName(Of NetAdvantage.DOPRINOSForm)(screen, "textIDVRSTADOPRINOS", "textSTOPA", "textNAZIVVRSTADOPRINOS"))
        End Using
    End Sub

    <Fact>
    Public Sub ElementTypeCodeTypedShowsTheTypesName()
        Using screen As New NetAdvantage.ELEMENTWorkWith
            Assert.Equal("Bruto", TypedCodesName(Of NetAdvantage.ELEMENTForm)(screen, "textIDVRSTAELEMENTA", "textPOSTOTAK", "textNAZIVVRSTAELEMENT"))
        End Using
    End Sub

    <Fact>
    Public Sub ReliefGroupCodeTypedShowsTheGroupsName()
        Sql("INSERT INTO GRUPEOLAKSICA (IDGRUPEOLAKSICA, NAZIVGRUPEOLAKSICA, MAXIMALNIIZNOSGRUPE) VALUES (@p0, @p1, @p2)", 2, "Dopunsko i dobrovoljno", 500)
        Using screen As New NetAdvantage.OLAKSICEWorkWith
            Assert.Equal("Dopunsko i dobrovoljno", TypedCodesName(Of NetAdvantage.OLAKSICEForm)(screen, "textIDGRUPEOLAKSICA", "textIZNOSOLAKSICE", "textNAZIVGRUPEOLAKSICA"))
        End Using
    End Sub

    ''' <summary>Code 2 typed in a new record's dialog (Insert on the screen), then the next field entered: the name shown beside the code.</summary>
    Private Shared Function TypedCodesName(Of T As Form)(screen As Form, codeField As String, nextField As String, nameField As String) As String
        ' T decides which dialog type the handler accepts, so one helper serves every list. The
        ' caller's Using owns the screen, and the helper only shows it.
        Dim shown As String = Nothing
        screen.Show()
        Application.DoEvents()
        BankDialogTests.WhileDialogIsOpen(Sub(d As T)
                                              Dim code = BankDialogTests.Editor(d, codeField)
                                              ' Same focus pattern as the deduction test. Focus
                                              ' goes to the code, the text is set, and then the
                                              ' focus goes to nextField, so the code field is left
                                              ' as a user would leave it.
                                              code.Focus()
                                              code.Text = "2"
                                              BankDialogTests.Editor(d, nextField).Focus()
                                              ' The name field is read inside the handler, before
                                              ' Close, and the value returns to the caller after
                                              ' the dialog is gone.
                                              shown = BankDialogTests.Editor(d, nameField).Text
                                              d.Close()
                                          End Sub, Sub() BankDialogTests.Task(screen, "INS"))
        Return shown
    End Function

    ''' <summary>
    ''' Seeds one unused record in each of four lists and deletes each from its dialog. Every dialog
    ''' must close after the confirm, and the final count must be zero. The strings are the
    ''' assertion messages naming the list that failed.
    ''' </summary>
    <Fact>
    Public Sub UnusedRecordDeletedFromTheListsWithATypeCodeClosesItsDialog()
        ' Mono validates every field as a dialog closes, and a type code's check wrote the type's name into the
        ' dialog's first row, which the delete had removed: "There is no row at position 0." and the dialog stayed open.
        OneRecordInEachOfTheFourLists()
        Assert.False(StaysOpenAfterDelete(Of NetAdvantage.ELEMENTWorkWith, NetAdvantage.ELEMENTForm)(), "Elementi")
        Assert.False(StaysOpenAfterDelete(Of NetAdvantage.DOPRINOSWorkWith, NetAdvantage.DOPRINOSForm)(), "Doprinosi")
        Assert.False(StaysOpenAfterDelete(Of NetAdvantage.OLAKSICEWorkWith, NetAdvantage.OLAKSICEForm)(), "Osiguranja-olakšice")
        Assert.False(StaysOpenAfterDelete(Of NetAdvantage.OBUSTAVAWorkWith, NetAdvantage.OBUSTAVAForm)(), "Obustave")
        ' One query adds the four table counts, so a record left in any one of them makes the sum
        ' nonzero.
        Assert.Equal(0, CInt(Scalar("SELECT (SELECT COUNT(*) FROM ELEMENT) + (SELECT COUNT(*) FROM DOPRINOS) + (SELECT COUNT(*) FROM OLAKSICE) + (SELECT COUNT(*) FROM OBUSTAVA)")))
    End Sub

    <Fact>
    Public Sub RecordInUseIsKeptInTheListsWithATypeCodeAndItsDialogCloses()
        ' The refused delete leaves the dialog's row deleted, and the type code's check, run as the dialog closed, wrote
        ' into it: "Deleted row information cannot be accessed through the row." and the dialog stayed open.
        OneRecordInEachOfTheFourLists()
        ' Each seeded record is given a user: element 11 through RADNIK1, contribution 3 through
        ' the group link in SKUPPOREZAIDOPRINOSA2, relief 5 through RADNIK4 and deduction 9
        ' through RADNIK2.
        Sql("INSERT INTO RADNIK1 (IDRADNIK, ELEMENTZADUZENJEIDELEMENT) VALUES (@p0, @p1)", 1, 11)
        Sql("INSERT INTO SKUPPOREZAIDOPRINOSA (IDSKUPPOREZAIDOPRINOSA, NAZIVSKUPPOREZAIDOPRINOSA) VALUES (@p0, @p1)", 1, "Grupa A")
        Sql("INSERT INTO SKUPPOREZAIDOPRINOSA2 (IDSKUPPOREZAIDOPRINOSA, IDDOPRINOS) VALUES (@p0, @p1)", 1, 3)
        Sql("INSERT INTO RADNIK4 (IDRADNIK, ZADOLAKSICEIDOLAKSICE) VALUES (@p0, @p1)", 1, 5)
        ' @p5 appears nine times, and SqlClient binds every use to the one parameter. All the
        ' amount and count columns get its value, 0.
        Sql("INSERT INTO RADNIK2 (IDRADNIK, ZADOBUSTAVAIDOBUSTAVA, DATUMUGOVORA, OPISPLACANJAUNIQUE, SIFRAOPISAPLACANJAUNIQUE, ZADBROJRATAOBUSTAVE, ZADISPLACENOKASA, ZADIZNOSOBUSTAVE, " &
            "ZADIZNOSUVALUTI, ZADPOSTOTAKOBUSTAVE, ZADSALDOKASA, ZADUKUPNIZNOSKREDITA, ZADVECOTPLACENOBROJRATA, ZADVECOTPLACENOUKUPNIIZNOS) " &
            "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p5, @p5, @p5, @p5, @p5, @p5, @p5, @p5)", 1, 9, #1/1/2020#, "Sindikat", "99", 0)
        ' One list gathers the message box texts from all four deletes.
        Dim messages As New List(Of String)
        ' True here means the dialog was still visible after the confirm. The helper then closes
        ' it, so the next list starts with no dialog open.
        Assert.True(StaysOpenAfterDelete(Of NetAdvantage.ELEMENTWorkWith, NetAdvantage.ELEMENTForm)(messages), "Elementi")
        Assert.True(StaysOpenAfterDelete(Of NetAdvantage.DOPRINOSWorkWith, NetAdvantage.DOPRINOSForm)(messages), "Doprinosi")
        Assert.True(StaysOpenAfterDelete(Of NetAdvantage.OLAKSICEWorkWith, NetAdvantage.OLAKSICEForm)(messages), "Osiguranja-olakšice")
        Assert.True(StaysOpenAfterDelete(Of NetAdvantage.OBUSTAVAWorkWith, NetAdvantage.OBUSTAVAForm)(messages), "Obustave")
        ' Four texts with that phrase means each of the four deletes was refused once with a
        ' message.
        Assert.Equal(4, messages.Where(Function(m) m.Contains("koristi tablica")).Count())
        ' All four seeded records are still in their tables.
        Assert.Equal(4, CInt(Scalar("SELECT (SELECT COUNT(*) FROM ELEMENT) + (SELECT COUNT(*) FROM DOPRINOS) + (SELECT COUNT(*) FROM OLAKSICE) + (SELECT COUNT(*) FROM OBUSTAVA)")))
    End Sub

    ''' <summary>
    ''' Keys 11, 3, 5 and 9 match those referenced in the in-use test. Group 2 is inserted before
    ''' the relief that names it.
    ''' </summary>
    Private Sub OneRecordInEachOfTheFourLists()
        Sql("INSERT INTO ELEMENT (IDELEMENT, NAZIVELEMENT, IDVRSTAELEMENTA) VALUES (@p0, @p1, @p2)", 11, "Prekovremeni rad", 1)
        Sql("INSERT INTO DOPRINOS (IDDOPRINOS, NAZIVDOPRINOS, IDVRSTADOPRINOS, VRIJEDIOD, VRIJEDIDO) VALUES (@p0, @p1, @p2, @p3, @p4)", 3, "MIO I. stup", 2, #1/1/2000#, #12/31/2099#)
        Sql("INSERT INTO GRUPEOLAKSICA (IDGRUPEOLAKSICA, NAZIVGRUPEOLAKSICA) VALUES (@p0, @p1)", 2, "Dopunsko i dobrovoljno")
        Sql("INSERT INTO OLAKSICE (IDOLAKSICE, NAZIVOLAKSICE, IDGRUPEOLAKSICA) VALUES (@p0, @p1, @p2)", 5, "Dopunsko osiguranje", 2)
        Sql("INSERT INTO OBUSTAVA (IDOBUSTAVA, NAZIVOBUSTAVA, VRSTAOBUSTAVE) VALUES (@p0, @p1, @p2)", 9, "Sindikat", 1)
    End Sub

    ''' <summary>
    ''' Delete on a new list screen, then the dialog's Delete (confirm) and, if the dialog stayed open, its "Esc - Zatvori":
    ''' whether it stayed open after the Delete. The message boxes shown meanwhile go to messages.
    ''' </summary>
    Private Shared Function StaysOpenAfterDelete(Of TScreen As {Form, New}, TDialog As Form)(Optional messages As List(Of String) = Nothing) As Boolean
        ' TScreen must have a parameterless constructor, so the helper can build any list screen
        ' itself.
        Dim stayedOpen As Boolean
        Using screen As New TScreen
            screen.Show()
            Application.DoEvents()
            BankDialogTests.WhileDialogIsOpen(Sub(d As TDialog)
                                                  ' CObj makes the call late-bound because Form has no
                                                  ' Confirm. It works for any dialog type whose
                                                  ' Confirm takes one Boolean, and fails at run time
                                                  ' for any other.
                                                  CObj(d).Confirm(True)
                                                  ' Visibility is read right after the confirm. That
                                                  ' moment is what the caller asserts on.
                                                  stayedOpen = d.Visible
                                                  If stayedOpen Then d.Close()
                                                  ' If Close left the dialog visible, Dispose destroys
                                                  ' its window, so no dialog stays open after the
                                                  ' helper returns.
                                                  If d.Visible Then d.Dispose()
                                              End Sub, Sub() BankDialogTests.Task(screen, "DLT"), messages)
        End Using
        Return stayedOpen
    End Function

    <Fact>
    Public Sub ContributionPickedInTheGroupShowsItsTypesName()
        Sql("INSERT INTO DOPRINOS (IDDOPRINOS, NAZIVDOPRINOS, IDVRSTADOPRINOS, VRIJEDIOD, VRIJEDIDO) VALUES (@p0, @p1, @p2, @p3, @p4)", 3, "MIO I. stup", 2, #1/1/2000#, #12/31/2099#)
        Using d As New NetAdvantage.SKUPPOREZAIDOPRINOSAForm
            d.SKUPPOREZAIDOPRINOSAController = New NetAdvantage.SKUPPOREZAIDOPRINOSAController
            d.SKUPPOREZAIDOPRINOSAController.Mode = NetAdvantage.VallevanMode.Insert
            d.Show()
            Application.DoEvents()
            Dim tabs = CType(BankDialogTests.Editor(d, "tabtabGrids"), Infragistics.Win.UltraWinTabControl.UltraTabControl)
            ' Tabs(1) is the second tab, the one that holds the contributions grid. DoEvents lets
            ' it lay out, so the cell rectangles used by the click are real.
            tabs.SelectedTab = tabs.Tabs(1)
            Application.DoEvents()
            ' A click on the contributions' add row opens their list, where the user chooses one.
            Dim grid = CType(BankDialogTests.Editor(d, "grdLevelSKUPPOREZAIDOPRINOSA2"), UltraGrid)
            BankDialogTests.WhileDialogIsOpen(Sub(list As NetAdvantage.DOPRINOSWorkWith)
                                                  ' The contribution list has one seeded row. It
                                                  ' becomes the active row, and the SEL task hands it
                                                  ' back to the group dialog.
                                                  Dim rows = BankDialogTests.Descendants(list).OfType(Of UltraGrid)().First(Function(g) g.Rows.Count > 0)
                                                  rows.ActiveRow = rows.GetRow(ChildRow.First)
                                                  BankDialogTests.Task(list, "SEL")
                                              End Sub, Sub() ClickCell(grid, "IDDOPRINOS", grid.NewRowIndex))
            ' Row 0 of the contributions grid must show the name of type 2 as soon as the pick
            ' returns.
            Assert.Equal("Doprinosi iz plaće", grid.Rows(0).Cells("NAZIVVRSTADOPRINOS").Text)
        End Using
    End Sub

    ''' <summary>
    ''' Clicks the side panel's Insert task through mouse messages rather than by calling the task.
    ''' It checks that the bank dialog opens.
    ''' </summary>
    <Fact>
    Public Sub ClickOnTheSidePanelTaskOpensTheDialog()
        Using screen As New NetAdvantage.BANKEWorkWith
            screen.Show()
            Application.DoEvents()
            ' The panel's task, pressed and released with the left button where it shows, as the user does:
            ' the messages go to the topmost control at that point.
            Dim bar = BankDialogTests.Descendants(screen).OfType(Of UltraExplorerBar)().First(Function(b) b.Groups.Count > 0)
            ' The task is found among the panel's Button descendants as the first whose text
            ' starts with "Insert".
            Dim task = BankDialogTests.Descendants(bar).OfType(Of Button)().First(Function(b) b.Text.StartsWith("Insert"))
            Dim point = task.PointToScreen(New Drawing.Point(5, 5))
            ' GetChildAtPoint returns only a direct child, so the loop walks down one level at a
            ' time. It stops at the deepest visible control under the point, which would receive a
            ' real click there.
            Dim button As Control = screen
            Do
                ' The screen point is converted to each parent's own client coordinates before the
                ' lookup. GetChildAtPointSkip.Invisible skips hidden controls that overlap the
                ' same spot.
                Dim child = button.GetChildAtPoint(button.PointToClient(point), GetChildAtPointSkip.Invisible)
                If child Is Nothing Then Exit Do
                button = child
            Loop
            Dim opened As Boolean
            BankDialogTests.WhileDialogIsOpen(Sub(d As NetAdvantage.BANKEForm)
                                                  opened = True
                                                  d.Close()
                                              End Sub, Sub()
                                                           Message(button, point, &H201, 1) ' WM_LBUTTONDOWN
                                                           Message(button, point, &H202, 0) ' WM_LBUTTONUP
                                                       End Sub)
            ' opened is set only inside the handler, so a click that opened no bank dialog leaves
            ' it False.
            Assert.True(opened)
        End Using
    End Sub

    ''' <summary>
    ''' The header click sorts by name. The seeded names in key order 1, 2, 3 sort as 2, 3, 1, so
    ''' the clicked bank with key 3 moves from row 2 to row 1. The dialog must follow that bank, not
    ''' its old position.
    ''' </summary>
    <Fact>
    Public Sub SortedByAHeaderTheListEditsTheRowThatWasSelected()
        ' The user clicks Erste banka, then the name's header: it sorts to the second row.
        Assert.Equal("Erste banka", EditedAfterClickingErste(Sub(grid) ClickCell(grid, "NAZIVBANKE1", -1)))
    End Sub

    ''' <summary>
    ''' Column Nothing gives column index -1, the row selector, and row 0 holds the bank with key 1.
    ''' The later selector click decides which row is edited.
    ''' </summary>
    <Fact>
    Public Sub RowSelectorClickedTheListEditsThatRow()
        ' The user clicks Erste banka, then the grey selector left of the first row: that row is the one edited.
        Assert.Equal("Zagrebačka banka", EditedAfterClickingErste(Sub(grid) ClickCell(grid, Nothing, 0)))
    End Sub

    <Fact>
    Public Sub NameTypedInThePickersFilterRowNarrowsItToTheBankPicked()
        ThreeBanks()
        ' The employee dialog's bank button opens the banks to pick from; the user types into the filter
        ' row's cell under the name's header, then Enter goes to the first row left and Enter picks it.
        Dim controller As New NetAdvantage.RADNIKController
        Dim shown As Integer
        BankDialogTests.WhileDialogIsOpen(Sub(list As NetAdvantage.BANKEWorkWith)
                                              Dim grid = BankDialogTests.Descendants(list).OfType(Of UltraGrid)().First(Function(g) g.Rows.Count > 0)
                                              Dim filter = NameFilter(grid)
                                              filter.Text = "er"
                                              ' Of the three seeded names only the third is
                                              ' expected to pass the filter, so the count read
                                              ' here is 1.
                                              shown = grid.Rows.Count
                                              For Each c In {filter, grid}
                                                  ' WM_KEYDOWN with Keys.Enter as wParam goes first to
                                                  ' the filter box and then to the grid. The first
                                                  ' Enter moves to the remaining row and the second
                                                  ' picks it.
                                                  Dim m = Windows.Forms.Message.Create(c.Handle, Vallevan.Win.Helper.Win32.WM_KEYDOWN, New IntPtr(Keys.Enter), IntPtr.Zero)
                                                  ' WndProc is protected, so it is invoked through
                                                  ' reflection. The message is handled at once,
                                                  ' without going through the message queue.
                                                  GetType(Control).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {m})
                                              Next
                                          End Sub, Sub() controller.SelectBANKEIDBANKE(Nothing, Nothing))
        Assert.Equal(1, shown)
        ' The picked row's key is read from the controller's KeysRow after the picker closes.
        Assert.Equal(3, CInt(controller.FormState.KeysRow("IDBANKE")))
    End Sub

    <Fact>
    Public Sub FilterThatLeftNoRowsClearedTheListEditsTheRowThatWasSelected()
        Dim rows As Integer
        ' The user clicks Erste banka, mistypes "x" under the name's header (no bank left), then clears it.
        Assert.Equal("Erste banka", EditedAfterClickingErste(Sub(grid)
                                                                 NameFilter(grid).Text = "x"
                                                                 NameFilter(grid).Text = ""
                                                                 rows = grid.Rows.Count
                                                             End Sub))
        ' rows was read inside the action, right after the filter was cleared.
        Assert.Equal(3, rows)
    End Sub

    Private Sub ThreeBanks()
        ' Names go in with keys 1, 2 and 3 in array order, and the helpers' row numbers assume
        ' that order.
        Dim banks = {"Zagrebačka banka", "Addiko banka", "Erste banka"}
        For i = 0 To 2
            Sql("INSERT INTO BANKE (IDBANKE, NAZIVBANKE1) VALUES (@p0, @p1)", i + 1, banks(i))
        Next
    End Sub

    ''' <summary>The banks' list with Erste banka clicked, then what the user does next: the name the edit dialog opens with.</summary>
    Private Function EditedAfterClickingErste(action As Action(Of UltraGrid)) As String
        ' Seeds the three banks, clicks the name cell of row 2 (key 3 in seeded order), runs the
        ' caller's action, and returns the name the edit dialog opens with.
        ThreeBanks()
        Using screen As New NetAdvantage.BANKEWorkWith
            screen.Show()
            Application.DoEvents()
            Dim grid = BankDialogTests.Descendants(screen).OfType(Of UltraGrid)().First(Function(g) g.Rows.Count > 0)
            ClickCell(grid, "NAZIVBANKE1", 2)
            ' The action runs between the click and the edit, so each test decides what happens to
            ' the selection in between.
            action(grid)
            Dim shown As String = Nothing
            BankDialogTests.WhileDialogIsOpen(Sub(d As NetAdvantage.BANKEForm)
                                                  shown = BankDialogTests.Editor(d, "textNAZIVBANKE1").Text
                                                  d.Close()
                                              End Sub, Sub() BankDialogTests.Task(screen, "UPD"))
            Return shown
        End Using
    End Function

    ''' <summary>The filter row's box under the name's header.</summary>
    Private Shared Function NameFilter(grid As UltraGrid) As Control
        ' Row -1 gives the rectangle of the name column's header.
        Dim header = grid.GetCellDisplayRectangle(grid.Columns("NAZIVBANKE1").Index, -1, True)
        ' The point lies 5 pixels inside the rectangle's bottom edge. GetChildAtPoint returns
        ' whatever control sits there, or Nothing if no child control is placed at that point.
        Return grid.GetChildAtPoint(New Drawing.Point(header.X + 5, header.Bottom - 5))
    End Function

    ''' <summary>A left click inside a grid's cell (a row's selector where no column is named), pressed and released as the user does.</summary>
    Private Shared Sub ClickCell(grid As UltraGrid, column As String, row As Integer)
        ' A column of Nothing gives column index -1, the row selector. Row -1 gives the header, as
        ' the header-click test uses.
        Dim bounds = grid.GetCellDisplayRectangle(If(column Is Nothing, -1, grid.Columns(column).Index), row, True)
        ' The point 5 pixels inside the cell's corner is converted to screen coordinates, which
        ' Message converts back.
        Dim point = grid.PointToScreen(New Drawing.Point(bounds.X + 5, bounds.Y + 5))
        Message(grid, point, &H201, 1) ' WM_LBUTTONDOWN
        Message(grid, point, &H202, 0) ' WM_LBUTTONUP
    End Sub

    ''' <summary>A mouse message at the screen point handed to the control's window procedure.</summary>
    Private Shared Sub Message(c As Control, point As Drawing.Point, msg As Integer, buttons As Integer)
        ' lParam packs the client y into the high 16 bits and x into the low 16. For client point
        ' (30, 12) it is 12 << 16 Or 30 = 786462.
        Dim p = c.PointToClient(point)
        ' Reading c.Handle creates the control's window if it does not exist yet, so the message
        ' has a target.
        Dim m = Windows.Forms.Message.Create(c.Handle, msg, New IntPtr(buttons), New IntPtr(p.Y << 16 Or p.X))
        ' Calling WndProc directly runs the control's mouse handling at once, on the current
        ' thread, as if the click had come from the system.
        GetType(Control).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {m})
    End Sub

    <Fact>
    Public Sub RSmCalculationKindUsedByAFormIsNotDeleted()
        ' A saved R-Sm form names the kind; the delete is refused with the table that uses it.
        Sql("INSERT INTO RSVRSTEOBRACUNA VALUES (@p0, @p1)", "01", "Plaća")
        ' The calculation kind "01" goes in without a column list, so the values follow the
        ' table's column order. The RSMA row then names that kind.
        Sql("INSERT INTO RSMA (IDENTIFIKATOROBRASCA, SIFRAOBRACUNARSM, IDRSVRSTEOBRACUNA) VALUES (@p0, @p1, @p2)", "0001", "1", "01")
        Dim messages As New List(Of String)
        Using screen As New NetAdvantage.RSVRSTEOBRACUNAWorkWith
            screen.Show()
            Application.DoEvents()
            Dim grid = BankDialogTests.Descendants(screen).OfType(Of UltraGrid)().First(Function(g) g.Rows.Count > 0)
            grid.ActiveRow = grid.GetRow(ChildRow.First)
            ' Confirms the delete and closes the dialog if the refusal left it open.
            BankDialogTests.WhileDialogIsOpen(Sub(d As NetAdvantage.RSVRSTEOBRACUNAForm)
                                                  d.Confirm(True, True)
                                                  If d.Visible Then d.Close()
                                              End Sub, Sub() BankDialogTests.Task(screen, "DLT"), messages)
        End Using
        ' The kind is still there after the refused delete.
        Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM RSVRSTEOBRACUNA")))
        ' Assert.Single requires exactly one message box, and its text must name the RSMA table.
        Assert.Contains("tablica RSMA", Assert.Single(messages))
    End Sub

    <Fact>
    Public Sub MaritalStatusOpenedForChangeAddsAndListsItsEmployees()
        ' Opened for change, the dialog had no New and View menus, so its employees could be neither added nor listed from it.
        Sql("INSERT INTO BRACNOSTANJE (IDBRACNOSTANJE, NAZIVBRACNOSTANJE) VALUES (@p0, @p1), (@p2, @p3)", 1, "Oženjen", 2, "Neoženjen")
        ' A municipality, a bank and a group are seeded so the two employees below can refer to
        ' them.
        Sql("INSERT INTO OPCINA (IDOPCINE, NAZIVOPCINE, PRIREZ) VALUES (@p0, @p1, @p2)", "0133", "Zagreb", 18)
        Sql("INSERT INTO BANKE (IDBANKE, NAZIVBANKE1) VALUES (@p0, @p1)", 1, "Erste")
        Sql("INSERT INTO SKUPPOREZAIDOPRINOSA (IDSKUPPOREZAIDOPRINOSA, NAZIVSKUPPOREZAIDOPRINOSA) VALUES (@p0, @p1)", 1, "Grupa A")
        For Each status In {1, 2} ' employee 1 is married, employee 2 is not
            ' @p0 is both the employee's key and its marital status. Employee 1 gets status 1 and
            ' employee 2 gets status 2, and every other column is the same literal for both.
            Sql("INSERT INTO RADNIK (IDRADNIK, AKTIVAN, DANISTAZA, DATUMRODJENJA, DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, GODINESTAZA, IDBANKE, IME, IPIDENTIFIKATOR, JMBG, " &
                "KOEFICIJENT, KUCNIBROJ, MJESECISTAZA, MJESTO, OIB, OPCINARADAIDOPCINE, OPCINASTANOVANJAIDOPCINE, OPISPLACANJANETO, POSTOTAKOSLOBODJENJAODPOREZA, PREZIME, " &
                "RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, SIFRAOPISAPLACANJANETO, SPOL, TEKUCI, TJEDNIFONDSATI, TJEDNIFONDSATISTAZ, ULICA, UZIMAUOBZIROSNOVICEDOPRINOSA, ZBIRNINETO, IDBRACNOSTANJE) " &
                "VALUES (@p0, 1, 0, '1980-05-01', '2020-01-01', 0, 1, 'Ivan', '0', '0105980330001', 1, '1', 0, 'Zagreb', '12345678903', '0133', '0133', 'Plaća', 0, 'Horvat', 1, '00', 'M', '1234567890', 40, 40, 'Ilica', 1, 0, @p0)", status)
        Next
        ' Filling with key 1 loads the status row that KeysRow then points to, so the dialog
        ' opened in Update mode shows that status.
        Dim keys As New ZalbeNex.BRACNOSTANJEDataSet
        ZalbeNex.DataAdapterFactory.GetBRACNOSTANJEDataAdapter().Fill(keys, 1)
        Using dialog As New NetAdvantage.BRACNOSTANJEForm
            dialog.BRACNOSTANJEController.Mode = Vallevan.VallevanMode.Update
            dialog.BRACNOSTANJEController.KeysRow = keys.BRACNOSTANJE(0)
            dialog.Show()
            Application.DoEvents()
            ' New > RADNIK starts an employee of this status; View > RADNIK lists this status's employees.
            Dim status As Object = Nothing, active As Boolean
            Dim employees As New List(Of Integer)
            BankDialogTests.WhileDialogIsOpen(Sub(d As NetAdvantage.RADNIKForm)
                                                  ' The status is read from the new employee's first
                                                  ' data row. It should be 1, taken from the status
                                                  ' the dialog was opened on.
                                                  status = d.RADNIKController.RADNIKDataSet.RADNIK(0).IDBRACNOSTANJE
                                                  ' The employee's tick "Aktivan" is kept: it was bound to nothing, so the new employee was stored inactive.
                                                  Dim aktivan = CType(BankDialogTests.Editor(d, "checkAKTIVAN"), Infragistics.Win.UltraWinEditors.UltraCheckEditor)
                                                  aktivan.Checked = True
                                                  ' WriteValue pushes the check into the bound data
                                                  ' row at once, so AKTIVAN can be read on the next
                                                  ' line, before any validation.
                                                  aktivan.DataBindings(0).WriteValue()
                                                  active = d.RADNIKController.RADNIKDataSet.RADNIK(0).AKTIVAN
                                                  d.Close()
                                              End Sub, Sub() ClickMenuItem(dialog, "Novi", "RADNIK"))
            BankDialogTests.WhileDialogIsOpen(Sub(l As NetAdvantage.RADNIKWorkWith)
                                                  Dim grid = BankDialogTests.Descendants(l).OfType(Of UltraGrid)().First()
                                                  ' Every row's key is gathered. Only employee 1, the
                                                  ' one with this status, is expected.
                                                  employees.AddRange(grid.Rows.Cast(Of UltraGridRow)().Select(Function(r) CInt(r.Cells("IDRADNIK").Value)))
                                                  l.Close()
                                              End Sub, Sub() ClickMenuItem(dialog, "Prikaz", "RADNIK"))
            ' The focus check runs after both child windows have closed.
            Assert.True(dialog.ContainsFocus, "no window has the keys once the list closes")
            Assert.Equal(1, status)
            Assert.True(active)
            Assert.Equal({1}, employees)
        End Using
        ' The employee list's delete: closing the dialog after it checked each lookup of the row that was gone.
        Using list As New NetAdvantage.RADNIKWorkWith
            list.Show()
            Application.DoEvents()
            ' Confirm(True, True) is called on the list's delete dialog.
            BankDialogTests.WhileDialogIsOpen(Sub(d As NetAdvantage.RADNIKForm) d.Confirm(True, True), Sub() BankDialogTests.Task(list, "DLT"))
        End Using
        ' Two employees were seeded, so one left means the delete removed exactly one.
        Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM RADNIK")))
    End Sub

    <Fact>
    Public Sub MunicipalityOpenedForChangeStartsAnEmployeeLivingThere()
        ' New > the second RADNIK (residence) gave an employee with no municipality of residence: only same-named columns were copied.
        Sql("INSERT INTO OPCINA (IDOPCINE, NAZIVOPCINE, PRIREZ) VALUES (@p0, @p1, @p2)", "0133", "Zagreb", 18)
        ' Filling with "0133" loads the municipality row used as the dialog's key row in Update
        ' mode.
        Dim keys As New ZalbeNex.OPCINADataSet
        ZalbeNex.DataAdapterFactory.GetOPCINADataAdapter().Fill(keys, "0133")
        Using dialog As New NetAdvantage.OPCINAForm
            dialog.OPCINAController.Mode = Vallevan.VallevanMode.Update
            dialog.OPCINAController.KeysRow = keys.OPCINA(0)
            dialog.Show()
            Application.DoEvents()
            Dim residence As Object = Nothing
            BankDialogTests.WhileDialogIsOpen(Sub(d As NetAdvantage.RADNIKForm)
                                                  residence = d.RADNIKController.RADNIKDataSet.RADNIK(0)("OPCINASTANOVANJAIDOPCINE")
                                                  d.Close()
                                              End Sub, Sub() ClickMenuItem(dialog, "Novi", "RADNIK", 1))
            Assert.Equal("0133", residence)
            ' Prikaz > the first RADNIK lists those working here; an employee added in that list got no municipality of work.
            Dim work As Object = Nothing, added As Boolean
            ' A timer on the UI thread steps through two windows in a row: the employee list, then
            ' the new-employee dialog its Insert opens. A single WhileDialogIsOpen handles only
            ' one of them.
            Using steps As New Timer With {.Interval = 100}
                AddHandler steps.Tick, Sub()
                                           ' Only visible forms count, so a closed or hidden
                                           ' dialog is not handled twice.
                                           Dim d = Application.OpenForms.OfType(Of NetAdvantage.RADNIKForm)().FirstOrDefault(Function(f) f.Visible)
                                           Dim l = Application.OpenForms.OfType(Of NetAdvantage.RADNIKWorkWith)().FirstOrDefault(Function(f) f.Visible)
                                           ' The dialog is checked first, because the list stays
                                           ' visible while the dialog is open. With the branches
                                           ' reversed, the list would be closed too early.
                                           If d IsNot Nothing Then
                                               work = d.RADNIKController.RADNIKDataSet.RADNIK(0)("OPCINARADAIDOPCINE")
                                               d.Close()
                                           ElseIf l IsNot Nothing AndAlso Not added Then
                                               added = True
                                               ' added keeps the Insert from being started again on
                                               ' later ticks. BeginInvoke queues the task, so this
                                               ' tick handler returns before the task runs.
                                               l.BeginInvoke(Sub() BankDialogTests.Task(l, "INS"))
                                           ElseIf l IsNot Nothing AndAlso work IsNot Nothing Then
                                               ' The list is closed only after the dialog has been
                                               ' read and closed, which ends the menu click below.
                                               l.Close()
                                           End If
                                       End Sub
                steps.Start()
                ' This call returns once the list has closed. The Using then disposes the timer,
                ' which stops its ticks.
                ClickMenuItem(dialog, "Prikaz", "RADNIK")
            End Using
            Assert.Equal("0133", work)
        End Using
    End Sub

    ''' <summary>An item of one of the dialog's toolbar menus (the nth of those so named), clicked once the menu is opened.</summary>
    Private Shared Sub ClickMenuItem(dialog As Form, menu As String, item As String, Optional nth As Integer = 0)
        ' The menu is the first drop-down item with that text across all of the dialog's
        ' toolstrips. First throws if there is none.
        Dim opened = BankDialogTests.Descendants(dialog).OfType(Of ToolStrip)().SelectMany(Function(s) s.Items.OfType(Of ToolStripDropDownItem)()).First(Function(i) i.Text = menu)
        ' ShowDropDown raises the menu's opening events before its items are read.
        opened.ShowDropDown()
        ' ElementAt(nth) takes the nth item with that text and throws if there are fewer.
        Dim clicked = opened.DropDownItems.OfType(Of ToolStripMenuItem)().Where(Function(i) i.Text = item).ElementAt(nth)
        ' The drop-down is hidden before the click, so no menu is left open while the chosen
        ' item's window runs.
        opened.HideDropDown()
        clicked.PerformClick()
    End Sub

    Private Sub Sql(text As String, ParamArray values As Object())
        Using cn As New SqlConnection(connection)
            cn.Open()
            Dim cmd As New SqlCommand(text, cn)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' ExecuteScalar returns the first column of the first row: Nothing if there are no rows and
    ''' DBNull for a NULL. Callers apply CInt to counts.
    ''' </summary>
    Private Function Scalar(text As String) As Object
        Using cn As New SqlConnection(connection)
            cn.Open()
            Return New SqlCommand(text, cn).ExecuteScalar()
        End Using
    End Function

End Class
