Imports System.Reflection
Imports Infragistics.Win.UltraWinExplorerBar

''' <summary>
''' The banks code list through its own screen (BANKEWorkWith), its edit dialog (BANKEForm with
''' BANKEFormUserControl) and controller, on the SQL Server stand-in.
''' </summary>
<Collection("UI")>
Public Class BankDialogTests

    ''' <summary>
    ''' The test database's connection string, used both by the screens through configuration and by
    ''' the direct SQL in Bank and in the third test.
    ''' </summary>
    Private connection As String

    Public Sub New()
        ' The constructor runs for each test, so each test sets up its own database and
        ' configuration before any screen is opened.
        connection = TestSupport.TestDatabase.Create("Dialogs")
        ZalbeNex.Configuration.ConnectionString = connection
        ZalbeNex.DataAdapterFactory.Provider = New ZalbeNex.SimpleDataAdapterFactory
        VGHelper.Config.Save_Config_Parameter("ConnectionString", connection)
        ' Without this refresh, ConfigurationManager would keep serving its cached appSettings and
        ' miss the value just saved.
        System.Configuration.ConfigurationManager.RefreshSection("appSettings")
    End Sub

    <Fact>
    Public Sub BankIsInsertedChangedAndDeletedThroughItsScreen()
        Using screen As New NetAdvantage.BANKEWorkWith
            screen.Show()
            ' Lets the newly shown screen handle its pending messages before its tasks are
            ' clicked.
            Application.DoEvents()

            ' Insert proposes the next code (none stored yet: 1); the name is typed and F3 saves.
            Dim proposed As String = Nothing
            ' The INS task blocks while the modal dialog is shown, so the reads, edits and confirm
            ' all happen inside act.
            WhileDialogIsOpen(Sub(d As NetAdvantage.BANKEForm)
                                  proposed = Editor(d, "textIDBANKE").Text
                                  Editor(d, "textNAZIVBANKE1").Text = "Nova banka"
                                  Editor(d, "textVBDIBANKE").Text = "2360000"
                                  d.Confirm(True)
                              End Sub, Sub() Task(screen, "INS"))
            Assert.Equal("1", proposed)
            ' Bank returns "name|VBDI", so this checks that both typed values were stored under
            ' code 1.
            Assert.Equal("Nova banka|2360000", Bank(1))

            ' Update opens the bank selected in the list; the changed name is saved.
            Dim grid = Descendants(screen).OfType(Of NetAdvantage.Components.BANKEUserDataGrid)().Single().DataGrid
            ' The only stored bank, code 1, is made the selected row, which is the one UPD opens.
            grid.ActiveRow = grid.GetRow(Infragistics.Win.UltraWinGrid.ChildRow.First)
            Dim shown As String = Nothing
            WhileDialogIsOpen(Sub(d As NetAdvantage.BANKEForm)
                                  shown = Editor(d, "textNAZIVBANKE1").Text
                                  Editor(d, "textNAZIVBANKE1").Text = "Promijenjena"
                                  d.Confirm(True)
                              End Sub, Sub() Task(screen, "UPD"))
            Assert.Equal("Nova banka", shown)
            Assert.Equal("Promijenjena|2360000", Bank(1))

            ' Delete shows the bank read-only and removes it.
            Dim editable As Boolean = True
            WhileDialogIsOpen(Sub(d As NetAdvantage.BANKEForm)
                                  editable = Editor(d, "textNAZIVBANKE1").Enabled
                                  d.Confirm(True, True)
                              End Sub, Sub() Task(screen, "DLT"))
            ' Fields are disabled in delete mode, so the user sees the bank but cannot edit it.
            Assert.False(editable)
            Assert.Null(Bank(1))
        End Using
    End Sub

    <Fact>
    Public Sub BankWithoutNameIsRefusedAndNotSaved()
        Using screen As New NetAdvantage.BANKEWorkWith
            screen.Show()
            Application.DoEvents()

            Dim messages As New List(Of String)
            Dim stillOpen As Boolean
            WhileDialogIsOpen(Sub(d As NetAdvantage.BANKEForm)
                                  ' The name is left empty on purpose; only the VBDI is filled.
                                  Editor(d, "textVBDIBANKE").Text = "2360000"
                                  d.Confirm(True)
                                  ' Visibility is read right after confirming: a refused save
                                  ' leaves the dialog open. Close is then needed so the INS task
                                  ' can return.
                                  stillOpen = d.Visible
                                  d.Close()
                              End Sub, Sub() Task(screen, "INS"), messages)
            Assert.True(stillOpen)
            ' Exactly one message box is expected: the required-name warning.
            Assert.Single(messages)
            Assert.Contains("Naziv banke - obvezno za unos", messages(0))
            Assert.Null(Bank(1))
        End Using
    End Sub

    <Fact>
    Public Sub ShiftF3SavesAndStartsTheNextBankAndABankGoneMeanwhileClosesItsDialog()
        Using screen As New NetAdvantage.BANKEWorkWith
            screen.Show()
            Application.DoEvents()
            ' Shift+F3, as the "Shift+F3 - Spremi i novi" tool says, saves the bank and starts the next one.
            Dim proposed As String = Nothing
            WhileDialogIsOpen(Sub(d As NetAdvantage.BANKEForm)
                                  Editor(d, "textNAZIVBANKE1").Text = "Nova banka"
                                  Editor(d, "textVBDIBANKE").Text = "2360000"
                                  ' The protected key handler is called by reflection; F3 Or Shift
                                  ' is the key code combined with its modifier, as KeyData carries
                                  ' it.
                                  Raise(d, "OnKeyDown", New KeyEventArgs(Keys.F3 Or Keys.Shift))
                                  ' Read after the save, the code field already proposes the next
                                  ' bank: 1 is stored, so 2.
                                  proposed = Editor(d, "textIDBANKE").Text
                                  ' The dialog stays open for the next bank, so it must be closed
                                  ' for the INS task to return.
                                  d.Close()
                              End Sub, Sub() Task(screen, "INS"))
            Assert.Equal("Nova banka|2360000", Bank(1))
            Assert.Equal("2", proposed)
            ' Update of a bank deleted meanwhile says so, and the dialog closes (stuck: it stayed open).
            Dim grid = Descendants(screen).OfType(Of NetAdvantage.Components.BANKEUserDataGrid)().Single().DataGrid
            grid.ActiveRow = grid.GetRow(Infragistics.Win.UltraWinGrid.ChildRow.First)
            Using cn As New SqlConnection(connection)
                cn.Open()
                ' All banks are removed outside the screen, so the grid still shows a row that no
                ' longer exists.
                Call New SqlCommand("DELETE FROM BANKE", cn).ExecuteNonQuery()
            End Using
            Dim texts As New List(Of String), stuck As Boolean
            ' A separate timer is used instead of WhileDialogIsOpen, because no action runs on the
            ' dialog; it only dismisses message boxes and watches whether the dialog closes.
            Using timer As New Timer With {.Interval = 100}
                AddHandler timer.Tick, Sub()
                                           ' A snapshot is taken, because setting DialogResult
                                           ' closes forms while they are being enumerated.
                                           Dim open = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                           For Each f In open
                                               If Not TypeOf f Is NetAdvantage.BANKEForm Then
                                                   texts.Add(BoxText(f)) : f.DialogResult = DialogResult.OK
                                               ElseIf open.Count = 1 AndAlso f.DialogResult = DialogResult.None Then
                                                   stuck = True : f.DialogResult = DialogResult.Cancel
                                               End If
                                           Next
                                       End Sub
                timer.Start()
                ' UPD blocks while its modal forms are up; the timer's ticks run from their
                ' message loops.
                Task(screen, "UPD")
            End Using
            Assert.False(stuck)
            Assert.Contains("Ne postoji odgovarajući zapis u tablici BANKE", String.Join(" ", texts))
        End Using
    End Sub

    ''' <summary>Name and VBDI of the stored bank, Nothing when there is none.</summary>
    Private Function Bank(id As Integer) As String
        ' A fresh connection is used for each check, independent of the screens' own connections.
        Using cn As New SqlConnection(connection)
            cn.Open()
            Dim cmd As New SqlCommand("SELECT NAZIVBANKE1, VBDIBANKE FROM BANKE WHERE IDBANKE = @id", cn)
            cmd.Parameters.AddWithValue("@id", id)
            Using r = cmd.ExecuteReader()
                ' Nothing when no row is found; a NULL name or VBDI would make GetString throw.
                If Not r.Read() Then Return Nothing
                Return r.GetString(0) & "|" & r.GetString(1)
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Starts the screen's action, which shows the dialog modally; once the dialog is up, act runs on
    ''' it. Message boxes it raises meanwhile are noted in messages and closed.
    ''' </summary>
    Friend Shared Sub WhileDialogIsOpen(Of T As Form)(act As Action(Of T), start As Action, Optional messages As List(Of String) = Nothing)
        ' Set when a visible dialog is first seen; it makes act run only once, although the dialog
        ' stays visible over many ticks.
        Dim done As Boolean
        Dim errors As New List(Of Exception)
        ' Exceptions the UI thread reports through Application.ThreadException during the modal
        ' loop are collected, so the test fails after start returns.
        Dim onError As Threading.ThreadExceptionEventHandler = Sub(s, e) errors.Add(e.Exception)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   ' Any modal form that is not of type T is treated as a message
                                   ' box: its text is recorded and it is dismissed with OK.
                                   For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso Not TypeOf f Is T).ToList()
                                       If messages IsNot Nothing Then messages.Add(BoxText(box))
                                       box.DialogResult = DialogResult.OK
                                   Next
                                   If errors.Count > 0 Then
                                       ' After a failure the dialog is closed, shown or not.
                                       For Each f In Application.OpenForms.OfType(Of T)().ToList()
                                           f.Close()
                                       Next
                                       Return
                                   End If
                                   Dim dialog = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
                                   If dialog Is Nothing OrElse done Then Return
                                   done = True
                                   ' act runs from the dialog's message loop, so this timer goes on closing message boxes meanwhile.
                                   dialog.BeginInvoke(Sub()
                                                          Try
                                                              act(dialog)
                                                          Catch ex As Exception
                                                              ' The failure is stored; the next tick sees it and
                                                              ' closes the dialog so that start can return.
                                                              errors.Add(ex)
                                                          End Try
                                                      End Sub)
                               End Sub
        ' The handler is attached before start and removed in Finally, even if start throws.
        AddHandler Application.ThreadException, onError
        timer.Start()
        Try
            ' start shows the dialog modally, so this call returns only after the dialog has
            ' closed.
            start()
        Finally
            timer.Dispose()
            RemoveHandler Application.ThreadException, onError
        End Try
        ' Only the first error is passed on, as the inner exception.
        If errors.Count > 0 Then Throw New Exception("the dialog failed", errors(0))
        ' done is still False if no visible T appeared while start ran.
        Assert.True(done, "the dialog did not open")
    End Sub

    ''' <summary>A task of the screen's explorer bar, clicked with the left button.</summary>
    Friend Shared Sub Task(screen As Form, tag As String)
        ' The first explorer bar with groups is taken; a screen's tasks are expected to sit there.
        Dim bar = Descendants(screen).OfType(Of UltraExplorerBar)().First(Function(b) b.Groups.Count > 0)
        ' Items are matched on their Tag; First throws if no item carries the tag.
        Dim item = bar.Groups.Cast(Of UltraExplorerBarGroup)().SelectMany(Function(g) g.Items.Cast(Of UltraExplorerBarItem)()).First(Function(i) CStr(i.Tag) = tag)
        ' Both handlers are protected, so they are called through Raise. The left-button press
        ' comes before the item click.
        Raise(bar, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Raise(bar, "OnItemClick", New ItemEventArgs(item))
    End Sub

    Private Shared Sub Raise(target As Control, method As String, e As EventArgs)
        ' Only instance non-public methods are searched; if the method is not found, GetMethod
        ' returns Nothing and Invoke fails.
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {e})
    End Sub

    ''' <summary>The caption and every text a message box holds (the message is drawn, not a control).</summary>
    Private Shared Function BoxText(box As Form) As String
        ' Every non-public instance string field of the box is read, whether or not it holds part
        ' of the message.
        Dim texts = box.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).
            Where(Function(f) f.FieldType Is GetType(String)).Select(Function(f) CStr(f.GetValue(box)))
        Return box.Text & " " & String.Join(" ", texts)
    End Function

    Friend Shared Function Editor(dialog As Form, name As String) As Control
        ' Find also searches nested controls; Single fails when the name matches no control or
        ' more than one.
        Return dialog.Controls.Find(name, True).Single()
    End Function

    Friend Shared Function Descendants(c As Control) As IEnumerable(Of Control)
        ' Recursive and depth-first: each control comes before its own children.
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(Descendants(x)))
    End Function

End Class
