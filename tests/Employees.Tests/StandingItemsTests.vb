Imports System.Reflection
Imports NetAdvantage

''' <summary>
''' An employee's standing items, entered from the lower grids of the employee screen through their
''' entry forms and saved with the employee's adapter.
''' </summary>
<Collection("UI")>
Public Class StandingItemsTests

    Private ReadOnly connection As String = CreateCatalog()

    ''' <summary>Opens the screen on employee 7 with the given lower tab, runs fill on the entry form INS opens, and saves it with its F3 tool.</summary>
    Private Sub Enter(Of T As Form)(tab As String, fill As Action(Of T))
        ' Employee 7 is the IDRADNIK that every query in these tests filters on.
        AddEmployee(connection, 7)
        ' Using disposes the screen even when an assertion inside fails, so the shared UI
        ' collection does not keep a stray window.
        Using screen As New cfrmRADNIKWorkWith
            screen.Show()
            ' Show raises the screen's Load, and DoEvents then handles pending messages so that
            ' the controls looked up next are created and laid out.
            Application.DoEvents()
            Dim tabs = CType(Editor(screen, "UltraTabControl1"), Infragistics.Win.UltraWinTabControl.UltraTabControl)
            ' The tab is selected by its key before INS is run, and each test pairs a tab with the
            ' entry form type it expects as T.
            tabs.SelectedTab = tabs.Tabs(tab)
            ' The list is handed to WhileDialogIsOpen as its third argument, and the test passes
            ' only if it is still empty after the dialog is gone.
            Dim shown As New List(Of String)
            ' The first lambda receives the open dialog as T, and the second runs the INS task of
            ' UltraExplorerBar2 on the screen to open it.
            WhileDialogIsOpen(Sub(d As T)
                                  fill(d)
                                  ' A fill that closed or disposed the dialog itself leaves
                                  ' nothing to save, so the F3 lookup is skipped.
                                  If d.IsDisposed OrElse Not d.Visible Then Return
                                  ' Items are collected from every ToolStrip among the dialog's
                                  ' descendants, so the save tool is found wherever it sits; First
                                  ' throws if no item has that text, and the test then fails.
                                  Descendants(d).OfType(Of ToolStrip)().SelectMany(Function(s) s.Items.OfType(Of ToolStripItem)()).
                                      First(Function(i) i.Text = "F3 - Spremi").PerformClick()
                              End Sub, Sub() Task(screen, "INS", "UltraExplorerBar2"), shown)
            Assert.Empty(shown)
        End Using
    End Sub

    Private Shared Sub Type(form As Control, name As String, text As String)
        Dim c = Editor(form, name)
        ' Focusing before setting the text means the next Type's Focus takes focus away from this
        ' editor, the way a user moving from field to field would.
        c.Focus()
        c.Text = text
    End Sub

    <Fact>
    Public Sub GrossElementIsAddedToTheEmployee()
        Enter(Of frmRadnikElementUnos)("bruto", Sub(d)
                                                   Type(d, "ucboSifra", "1")
                                                   Type(d, "unueBrojSati", "160")
                                                   ' With 160 hours at a rate of 10 and element 1 at
                                                   ' ZADPOSTOTAK 100, the amount is 160 × 10 × 100 /
                                                   ' 100 = 1600.
                                                   Type(d, "unueSatnica", "10")
                                               End Sub)
        ' The amount is hours x rate x the element's percentage.
        Assert.Equal(1600D, CDec(Scalar(connection, "SELECT ZADIZNOS FROM RADNIK1 WHERE IDRADNIK = 7 AND ELEMENTZADUZENJEIDELEMENT = 1 AND ZADSATI = 160 AND ZADPOSTOTAK = 100")))
    End Sub

    <Fact>
    Public Sub TypedGrossAmountStaysWhenTheHoursAreLeftUnchanged()
        Enter(Of frmRadnikElementUnos)("bruto", Sub(d)
                                                   Type(d, "ucboSifra", "1")
                                                   Type(d, "unueBrojSati", "160")
                                                   Type(d, "unueSatnica", "10")
                                                   ' 1700 differs from the computed 1600, so the
                                                   ' assertion can tell a kept typed amount from a
                                                   ' recomputed one.
                                                   Type(d, "unueIznos", "1700")
                                                   ' Passing through the hours again without a change keeps the typed amount.
                                                   Editor(d, "unueBrojSati").Focus()
                                                   ' Focus moves from the hours back to the amount with
                                                   ' the hours text still at 160.
                                                   Editor(d, "unueIznos").Focus()
                                               End Sub)
        ' Reading 1700 rather than 1600 shows that nothing recomputed the amount when the hours
        ' field was left.
        Assert.Equal(1700D, CDec(Scalar(connection, "SELECT ZADIZNOS FROM RADNIK1 WHERE IDRADNIK = 7 AND ELEMENTZADUZENJEIDELEMENT = 1")))
    End Sub

    <Fact>
    Public Sub PercentageDeductionIsAddedWithTheDeductionsPaymentDetails()
        ' Deduction 2 is inserted with its own payment description and code, so the values found
        ' in RADNIK2 can only have come from it.
        Execute(connection, "INSERT INTO OBUSTAVA (IDOBUSTAVA, NAZIVOBUSTAVA, VRSTAOBUSTAVE, VBDIOBUSTAVA, ZRNOBUSTAVA, OPISPLACANJAOBUSTAVA, SIFRAOPISAPLACANJAOBUSTAVA) " &
                "VALUES (2, 'Sindikat', 0, '2402006', '1234567891', 'Članarina', '99')")
        Enter(Of frmRadnikObustaveUnos)("obustave", Sub(d)
                                                        Type(d, "ucboSifra", "2")
                                                        Type(d, "textPOSTOTAKOBUSTAVE", "1")
                                                    End Sub)
        ' The payment description and code come from the deduction.
        Assert.Equal("Članarina|99", Scalar(connection, "SELECT OPISPLACANJAUNIQUE || '|' || SIFRAOPISAPLACANJAUNIQUE FROM RADNIK2 WHERE IDRADNIK = 7 AND ZADOBUSTAVAIDOBUSTAVA = 2 AND ZADPOSTOTAKOBUSTAVE = 1"))
    End Sub

    <Fact>
    Public Sub InsuranceReliefIsAddedToTheEmployee()
        ' No relief is inserted here, so code 1 must already be in the catalog; the typed-codes
        ' test reads its name from the same code.
        Enter(Of frmRadnikOlaksiceUnos)("olaksice", Sub(d) Type(d, "ucboSifra", "1"))
        Assert.Equal(1, CInt(Scalar(connection, "SELECT COUNT(*) FROM RADNIK4 WHERE IDRADNIK = 7 AND ZADOLAKSICEIDOLAKSICE = 1")))
    End Sub

    <Fact>
    Public Sub PersonalAllowanceIsAddedToTheEmployee()
        Enter(Of frmRadnikOsobniOdbitakUnos)("osobniodbitak", Sub(d) Type(d, "ucboSifra", "1"))
        ' A count of exactly 1 also shows that the save did not write the allowance twice.
        Assert.Equal(1, CInt(Scalar(connection, "SELECT COUNT(*) FROM RADNIK3 WHERE IDRADNIK = 7 AND OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK = 1")))
    End Sub

    <Fact>
    Public Sub TypedReliefAndAllowanceCodesShowTheirNameAndAmount()
        ' This test saves nothing: each dialog is closed inside the type function after its labels
        ' are read.
        AddEmployee(connection, 7)
        Dim shown As New List(Of String)
        ' The code typed as a user types it (its text, then the key let go); the labels are read.
        Dim type = Function(d As Form, amount As String)
                       Dim code = Editor(d, "ucboSifra")
                       code.Focus()
                       code.Text = "1"
                       ' The labels are read right after this call, so they must be filled when
                       ' the key is released, not only when the field is left.
                       Raise(code, "OnKeyUp", New KeyEventArgs(Keys.D1))
                       ' The amount label differs by form (lblIznos for reliefs, lblFaktor for
                       ' allowances), so it is passed in.
                       Dim labels = Editor(d, "lblNaziv").Text & " " & Editor(d, amount).Text
                       d.Close()
                       Return labels
                   End Function
        Using screen As New cfrmRADNIKWorkWith
            screen.Show()
            Application.DoEvents()
            Dim tabs = CType(Editor(screen, "UltraTabControl1"), Infragistics.Win.UltraWinTabControl.UltraTabControl)
            tabs.SelectedTab = tabs.Tabs("olaksice")
            ' This call passes no list, so the only entries in shown are the ones the type
            ' function returns.
            WhileDialogIsOpen(Sub(d As frmRadnikOlaksiceUnos) shown.Add(type(d, "lblIznos")), Sub() Task(screen, "INS", "UltraExplorerBar2"))
            tabs.SelectedTab = tabs.Tabs("osobniodbitak")
            WhileDialogIsOpen(Sub(d As frmRadnikOsobniOdbitakUnos) shown.Add(type(d, "lblFaktor")), Sub() Task(screen, "INS", "UltraExplorerBar2"))
        End Using
        ' The two entries follow the order of the calls, relief first and allowance second, and
        ' the amounts use a comma as decimal separator, e.g. "50,00".
        Assert.Equal({"Dobrovoljno 50,00", "Osnovni 1,00"}, shown)
    End Sub

    <Fact>
    Public Sub DeductionCodeChangedToAnUnknownOneClearsTheDeductionsDetails()
        Execute(connection, "INSERT INTO OBUSTAVA (IDOBUSTAVA, NAZIVOBUSTAVA, VRSTAOBUSTAVE, VBDIOBUSTAVA, ZRNOBUSTAVA, OPISPLACANJAOBUSTAVA, SIFRAOPISAPLACANJAOBUSTAVA) " &
                "VALUES (2, 'Sindikat', 0, '2402006', '1234567891', 'Članarina', '99')")
        Dim shown As String = Nothing
        Enter(Of frmRadnikObustaveUnos)("obustave", Sub(d)
                                                        Try
                                                            Type(d, "ucboSifra", "2")
                                                            ' Moving focus to the percentage leaves the code
                                                            ' field, so deduction 2's details are loaded before
                                                            ' the code is changed.
                                                            Editor(d, "textPOSTOTAKOBUSTAVE").Focus()
                                                            ' The code is then changed to one with no deduction and checked, as on leaving it.
                                                            Editor(d, "ucboSifra").Text = "9"
                                                            ' A fresh CancelEventArgs starts with Cancel False,
                                                            ' the same as a normal validation when the user
                                                            ' leaves the field.
                                                            Raise(Editor(d, "ucboSifra"), "OnValidating", New System.ComponentModel.CancelEventArgs())
                                                            ' The name and account are joined with "|", so the
                                                            ' value is exactly "|" only when both are empty.
                                                            shown = Editor(d, "lblNaziv").Text & "|" & Editor(d, "textZRNOBUSTAVA").Text
                                                        Finally
                                                            ' Closing checks the code again, so a code that cannot be checked would keep the dialog open.
                                                            d.Dispose()
                                                        End Try
                                                    End Sub)
        ' "|" means both 'Sindikat' and '1234567891' from deduction 2 were cleared, and the
        ' disposal in Finally makes Enter skip its save.
        Assert.Equal("|", shown)
    End Sub

    <Fact>
    Public Sub EscClosesTheDeductionDialogAfterItsPickerClosed()
        AddEmployee(connection, 7)
        ' The FormClosing handler and the code after the key press share this flag through the
        ' lambdas.
        Dim closed As Boolean
        Using screen As New cfrmRADNIKWorkWith
            screen.Show()
            Application.DoEvents()
            Dim tabs = CType(Editor(screen, "UltraTabControl1"), Infragistics.Win.UltraWinTabControl.UltraTabControl)
            tabs.SelectedTab = tabs.Tabs("obustave")
            WhileDialogIsOpen(Sub(d As frmRadnikObustaveUnos)
                                  Type(d, "ucboSifra", "1")
                                  ' The code's "..." opens the deductions' picker, which is closed.
                                  Using closer As New Timer With {.Interval = 100}
                                      AddHandler closer.Tick, Sub() Application.OpenForms.OfType(Of OBUSTAVAWorkWith)().ToList().ForEach(Sub(f) f.Close())
                                      closer.Start()
                                      ' Single needs the code editor to hold exactly one Button;
                                      ' any other number throws.
                                      Descendants(Editor(d, "ucboSifra")).OfType(Of Button)().Single().PerformClick()
                                  End Using
                                  ' Esc goes where Mono sends a key: to the window that holds the keyboard.
                                  Dim keys = Control.FromHandle(CType(GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUI").GetMethod("GetFocus", BindingFlags.Static Or BindingFlags.NonPublic).Invoke(Nothing, Nothing), IntPtr))
                                  ' The handler records True only when a close goes ahead
                                  ' uncancelled.
                                  AddHandler d.FormClosing, Sub(o, e) closed = Not e.Cancel
                                  ' A key-down message for Escape goes through PreProcessMessage,
                                  ' which passes dialog keys up through the control's parents to
                                  ' the form. It is sent only if focus is inside the dialog.
                                  If keys IsNot Nothing AndAlso d.Contains(keys) Then keys.PreProcessMessage(Message.Create(keys.Handle, &H100, New IntPtr(Windows.Forms.Keys.Escape), IntPtr.Zero))
                                  Dim byEsc = closed
                                  ' Closing directly frees WhileDialogIsOpen when Esc failed, but
                                  ' this close also runs the FormClosing handler and overwrites
                                  ' the flag, so the next line puts back the Esc result.
                                  If Not byEsc Then d.Close()
                                  closed = byEsc
                              End Sub, Sub() Task(screen, "INS", "UltraExplorerBar2"))
        End Using
        Assert.True(closed)
    End Sub

    <Fact>
    Public Sub EscWithTheCodesListOpenClosesOnlyTheList()
        Execute(connection, "INSERT INTO OBUSTAVA (IDOBUSTAVA, NAZIVOBUSTAVA, VRSTAOBUSTAVE, VBDIOBUSTAVA, ZRNOBUSTAVA, OPISPLACANJAOBUSTAVA, SIFRAOPISAPLACANJAOBUSTAVA) " &
                "VALUES (2, 'Sindikat', 0, '2402006', '1234567891', 'Članarina', '99')")
        Enter(Of frmRadnikObustaveUnos)("obustave", Sub(d)
                                                        ' An empty code drops its list on entry; Esc goes where Mono sends a key, then F3 saves.
                                                        Type(d, "ucboSifra", "2")
                                                        ' Unlike the picker test, there is no Nothing check
                                                        ' here, so a missing focused control fails with an
                                                        ' exception.
                                                        Dim keys = Control.FromHandle(CType(GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUI").GetMethod("GetFocus", BindingFlags.Static Or BindingFlags.NonPublic).Invoke(Nothing, Nothing), IntPtr))
                                                        keys.PreProcessMessage(Message.Create(keys.Handle, &H100, New IntPtr(Windows.Forms.Keys.Escape), IntPtr.Zero))
                                                        ' The dialog must still be shown here, because
                                                        ' Enter's F3 save afterwards needs it.
                                                        Assert.True(d.Visible, "Esc closed the dialog")
                                                        ' DroppedDown False shows the Escape went to the
                                                        ' code's list.
                                                        Assert.False(CType(Editor(d, "ucboSifra"), ComboBox).DroppedDown)
                                                    End Sub)
        ' The saved row for deduction 2 shows the dialog kept its code after the list was closed.
        Assert.Equal(1, CInt(Scalar(connection, "SELECT COUNT(*) FROM RADNIK2 WHERE IDRADNIK = 7 AND ZADOBUSTAVAIDOBUSTAVA = 2")))
    End Sub

    <Fact>
    Public Sub EscWithNoCodePickedClosesTheDeductionDialog()
        Dim stayedOpen As Boolean
        Enter(Of frmRadnikObustaveUnos)("obustave", Sub(d)
                                                        ' The first Esc closes the code's dropped-down list, the second the dialog, though no code is picked.
                                                        Dim keys = Control.FromHandle(CType(GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUI").GetMethod("GetFocus", BindingFlags.Static Or BindingFlags.NonPublic).Invoke(Nothing, Nothing), IntPtr))
                                                        For i = 1 To 2 : keys.PreProcessMessage(Message.Create(keys.Handle, &H100, New IntPtr(Windows.Forms.Keys.Escape), IntPtr.Zero)) : Next
                                                        ' Visibility is recorded before disposal, because
                                                        ' disposing also makes Enter skip its save.
                                                        stayedOpen = d.Visible
                                                        If stayedOpen Then d.Dispose()
                                                    End Sub)
        Assert.False(stayedOpen, "the dialog stayed open")
    End Sub

    <Fact>
    Public Sub StandingItemIsDeletedFromTheEmployee()
        AddEmployee(connection, 7)
        ' The seeded row (1600 = 160 hours × 10 at 100%) is the first row ugrdBruto shows.
        Execute(connection, "INSERT INTO RADNIK1 (IDRADNIK, ELEMENTZADUZENJEIDELEMENT, ZADIZNOS, ZADPOSTOTAK, ZADSATI, ZADSATNICA) VALUES (7, 1, 1600, 100, 160, 10)")
        Dim asked As List(Of String)
        Using screen As New cfrmRADNIKWorkWith
            screen.Show()
            Application.DoEvents()
            Dim grid = CType(Editor(screen, "ugrdBruto"), Infragistics.Win.UltraWinGrid.UltraGrid)
            ' DEL acts on the active row, so row 0 is made active first.
            grid.ActiveRow = grid.Rows(0)
            ' The list from Messages is expected to hold exactly one entry.
            asked = Messages(Sub() Task(screen, "DEL", "UltraExplorerBar2"))
        End Using
        Assert.Single(asked)
        ' Zero rows left for employee 7 means the one seeded row was deleted.
        Assert.Equal(0, CInt(Scalar(connection, "SELECT COUNT(*) FROM RADNIK1 WHERE IDRADNIK = 7")))
    End Sub

    <Fact>
    Public Sub ListRefillsWhileALowerGridCellIsBeingEdited()
        AddEmployee(connection, 7)
        Execute(connection, "INSERT INTO RADNIK1 (IDRADNIK, ELEMENTZADUZENJEIDELEMENT, ZADIZNOS, ZADPOSTOTAK, ZADSATI, ZADSATNICA) VALUES (7, 1, 1600, 100, 160, 10)")
        Using screen As New cfrmRADNIKWorkWith
            screen.Show()
            Application.DoEvents()
            ' A click on a cell edits it (EditAndSelectText); the list then refills, as after its F2 or Insert dialog.
            Dim grid = CType(Editor(screen, "ugrdBruto"), Infragistics.Win.UltraWinGrid.UltraGrid)
            ' ZADIZNOS holds the seeded 1600, so the value after the refill can be compared with a
            ' known number.
            grid.ActiveCell = grid.Rows(0).Cells("ZADIZNOS")
            grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, False, False)
            ' FillData is called while the cell is still in edit mode, which is the case this test
            ' covers.
            screen.FillData()
            Application.DoEvents()
            ' The value is still 1600, so the refill neither lost the row nor kept an edited value
            ' in its place.
            Assert.Equal(1600D, CDec(grid.Rows(0).Cells("ZADIZNOS").Value))
        End Using
    End Sub

End Class
