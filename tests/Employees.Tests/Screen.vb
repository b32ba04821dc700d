Imports System.Reflection
Imports Infragistics.Win.UltraWinExplorerBar

''' <summary>
''' The catalog of the employee tests (code lists an employee refers to) and the ways a user works
''' the screens: explorer-bar tasks, modal dialogs answered from a timer, editors found by name.
''' </summary>
Friend Module Screen

    ''' <summary>
    ''' Creates a database for these tests and points the connection settings below at it. It then
    ''' seeds the code-list rows that employees refer to and returns the connection string.
    ''' </summary>
    Friend Function CreateCatalog() As String
        Dim connection = TestSupport.TestDatabase.Create("Employees")
        ZalbeNex.Configuration.ConnectionString = connection
        ZalbeNex.DataAdapterFactory.Provider = New ZalbeNex.SimpleDataAdapterFactory
        ' The g_sCnnString field of modGlobal is set by reflection, with Nothing as the target
        ' because a module field is shared.
        GetType(NetAdvantage.frmMain).Assembly.GetType("NetAdvantage.modGlobal").GetField("g_sCnnString").SetValue(Nothing, connection)
        VGHelper.Config.Save_Config_Parameter("ConnectionString", connection)
        ' RefreshSection drops the cached appSettings section, so the next read of that section is
        ' taken afresh.
        System.Configuration.ConfigurationManager.RefreshSection("appSettings")
        ' These rows are what AddEmployee and the insert test refer to: bank 5, OPCINA '0140' with
        ' PRIREZ 10, group 2 and BENEFICIRANI '0'. ELEMENT 1 and OBUSTAVA 1 back the RADNIK1 and
        ' RADNIK2 rows that other tests add.
        Execute(connection,
            "INSERT INTO BANKE (IDBANKE, NAZIVBANKE1, VBDIBANKE, ZRNBANKE) VALUES (5, 'Banka', '2340009', '1100000001')",
            "INSERT INTO OPCINA (IDOPCINE, NAZIVOPCINE, PRIREZ) VALUES ('0140', 'Čakovec', 10)",
            "INSERT INTO SKUPPOREZAIDOPRINOSA (IDSKUPPOREZAIDOPRINOSA, NAZIVSKUPPOREZAIDOPRINOSA) VALUES (2, 'Skupina')",
            "INSERT INTO BENEFICIRANI (IDBENEFICIRANI, NAZIVBENEFICIRANI, BROJPRIZNATIHMJESECI) VALUES ('0', 'Bez', 12)",
            "INSERT INTO ELEMENT (IDELEMENT, IDVRSTAELEMENTA, NAZIVELEMENT, POSTOTAK) VALUES (1, 2, 'Redovni rad', 100)",
            "INSERT INTO ELEMENT (IDELEMENT, IDVRSTAELEMENTA, NAZIVELEMENT, POSTOTAK) VALUES (2, 1, 'Prijevoz', 0)",
            "INSERT INTO OBUSTAVA (IDOBUSTAVA, NAZIVOBUSTAVA, VRSTAOBUSTAVE, VBDIOBUSTAVA, ZRNOBUSTAVA) VALUES (1, 'Kredit', 2, '2340009', '1111111111')",
            "INSERT INTO GRUPEOLAKSICA (IDGRUPEOLAKSICA, NAZIVGRUPEOLAKSICA, MAXIMALNIIZNOSGRUPE) VALUES (1, 'Grupa', 1000)",
            "INSERT INTO TIPOLAKSICE (IDTIPOLAKSICE, NAZIVTIPOLAKSICE) VALUES (1, 'Tip')",
            "INSERT INTO OLAKSICE (IDOLAKSICE, IDGRUPEOLAKSICA, IDTIPOLAKSICE, NAZIVOLAKSICE, IZNOSOLAKSICE) VALUES (1, 1, 1, 'Dobrovoljno', 50)",
            "INSERT INTO OSOBNIODBITAK (IDOSOBNIODBITAK, NAZIVOSOBNIODBITAK, FAKTOROSOBNOGODBITKA) VALUES (1, 'Osnovni', 1)")
        Return connection
    End Function

    ''' <summary>An employee stored directly (for the jobs that start from one).</summary>
    Friend Sub AddEmployee(connection As String, id As Integer)
        ' Every lookup column uses a code seeded by CreateCatalog, so pass a connection that
        ' CreateCatalog returned. Dates go in as ISO text, and id is the only value that varies.
        Execute(connection, "INSERT INTO RADNIK (IDRADNIK, AKTIVAN, DANISTAZA, DATUMRODJENJA, DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, GODINESTAZA, " &
            "IDBANKE, IME, IPIDENTIFIKATOR, JMBG, KOEFICIJENT, KUCNIBROJ, MJESECISTAZA, MJESTO, OIB, OPCINARADAIDOPCINE, OPCINASTANOVANJAIDOPCINE, " &
            "OPISPLACANJANETO, POSTOTAKOSLOBODJENJAODPOREZA, PREZIME, RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, SIFRAOPISAPLACANJANETO, SPOL, TEKUCI, " &
            "TJEDNIFONDSATI, TJEDNIFONDSATISTAZ, ULICA, UZIMAUOBZIROSNOVICEDOPRINOSA, ZBIRNINETO, IDBENEFICIRANI) VALUES (" & id & ", 1, 0, '1980-05-01', '2020-01-01', 0, " &
            "5, 'Ivan', '0', '0105980330001', 1, '1', 0, 'Čakovec', '12345678903', '0140', '0140', 'Plaća', 0, 'Horvat', 2, '00', 'M', '1234567890', 40, 40, 'Glavna', 1, 0, '0')")
    End Sub

    Friend Sub Execute(connection As String, ParamArray statements As String())
        ' All statements share one open connection and run in order, each on its own. There is no
        ' transaction, so a failing statement throws and leaves the earlier ones applied.
        Using cn As New SqlConnection(connection)
            cn.Open()
            For Each s In statements
                ' Call is needed to begin a statement that invokes a method on a New expression.
                Call New SqlCommand(s, cn).ExecuteNonQuery()
            Next
        End Using
    End Sub

    ''' <summary>The first column of the first row of a parameterless query, Nothing when there is no row.</summary>
    Friend Function Scalar(connection As String, sql As String) As Object
        Using cn As New SqlConnection(connection)
            cn.Open()
            Dim v = New SqlCommand(sql, cn).ExecuteScalar()
            ' ExecuteScalar gives Nothing when there is no row and DBNull for a NULL value. Both
            ' come back as Nothing.
            Return If(TypeOf v Is DBNull, Nothing, v)
        End Using
    End Function

    ''' <summary>
    ''' Starts an action that shows a dialog of type T modally; once it is up, act runs on it. Message
    ''' boxes shown meanwhile are noted in messages and answered OK; errors fail the test.
    ''' </summary>
    Friend Sub WhileDialogIsOpen(Of T As Form)(act As Action(Of T), start As Action, Optional messages As List(Of String) = Nothing)
        ' The tick lambda captures done, errors and the timer. A WinForms timer ticks on the UI
        ' thread, and the modal loop entered by start() keeps pumping messages, so ticks run while
        ' the dialog is up.
        Dim done As Boolean
        Dim errors As New List(Of Exception)
        Dim onError As Threading.ThreadExceptionEventHandler = Sub(s, e) errors.Add(e.Exception)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   ' Any modal form other than T is answered OK after its texts
                                   ' are noted. ToList takes a snapshot first because setting
                                   ' DialogResult closes the form, which changes OpenForms.
                                   For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso Not TypeOf f Is T).ToList()
                                       If messages IsNot Nothing Then messages.Add(String.Join(" ", Descendants(box).Select(Function(c) c.Text)))
                                       box.DialogResult = DialogResult.OK
                                   Next
                                   ' Once an error is recorded, every open T is closed so the
                                   ' modal call in start() returns instead of hanging.
                                   If errors.Count > 0 Then
                                       For Each f In Application.OpenForms.OfType(Of T)().ToList()
                                           f.Close()
                                       Next
                                       Return
                                   End If
                                   ' Only a visible T counts. done makes act run once, although
                                   ' the timer keeps ticking and answering other forms.
                                   Dim dialog = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
                                   If dialog Is Nothing OrElse done Then Return
                                   done = True
                                   Try
                                       act(dialog)
                                   Catch ex As Exception
                                       ' A failure inside act is kept rather than thrown from the
                                       ' tick, and it closes the dialog on the next tick.
                                       errors.Add(ex)
                                   End Try
                               End Sub
        ' Exceptions that WinForms routes to ThreadException from the dialog's own handlers are
        ' collected the same way.
        AddHandler Application.ThreadException, onError
        timer.Start()
        Try
            start()
        Finally
            ' Disposing stops the timer, and the handler is removed even when start throws.
            timer.Dispose()
            RemoveHandler Application.ThreadException, onError
        End Try
        ' The first error is rethrown as the inner exception, on the test's own call, after start
        ' returns.
        If errors.Count > 0 Then Throw New Exception("the dialog failed", errors(0))
        ' If no visible T ever appeared, the test fails here.
        Assert.True(done, "the dialog did not open")
    End Sub

    ''' <summary>Runs an action while message boxes are answered OK and noted.</summary>
    Friend Function Messages(start As Action) As List(Of String)
        ' Unlike WhileDialogIsOpen, this answers every modal form and returns their texts in the
        ' order they were seen.
        Dim seen As New List(Of String)
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                           seen.Add(String.Join(" ", Descendants(box).Select(Function(c) c.Text)))
                                           box.DialogResult = DialogResult.OK
                                       Next
                                   End Sub
            timer.Start()
            start()
        End Using
        Return seen
    End Function

    ''' <summary>A task of one of the screen's explorer bars, clicked with the left button.</summary>
    Friend Sub Task(screen As Form, key As String, Optional barName As String = "UltraExplorerBar1")
        ' Bars are matched by name without regard to case. Within each bar, the items of all
        ' groups are searched for key as their Key or Tag, and only the first bar holding a match
        ' is clicked.
        For Each bar In Descendants(screen).OfType(Of UltraExplorerBar)().Where(Function(b) String.Equals(b.Name, barName, StringComparison.OrdinalIgnoreCase))
            Dim item = bar.Groups.Cast(Of UltraExplorerBarGroup)().SelectMany(Function(g) g.Items.Cast(Of UltraExplorerBarItem)()).
                FirstOrDefault(Function(i) CStr(i.Key) = key OrElse CStr(i.Tag) = key)
            If item Is Nothing Then Continue For
            ' The mouse-down at (5, 5) comes before the item click, the order in which a real
            ' click delivers them.
            Raise(bar, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
            Raise(bar, "OnItemClick", New ItemEventArgs(item))
            Return
        Next
        ' This is reached only when no bar of that name has an item with that key.
        Throw New ArgumentException("no task " & key)
    End Sub

    ''' <summary>A command of frmMain's menu, as its toolbar raises it (the main window itself is not shown).</summary>
    Friend Sub MenuCommand(main As NetAdvantage.frmMain, key As String)
        ' The toolbar manager is read by reflection, whether or not it is public, and the tool is
        ' looked up by key in its Tools collection.
        Dim menu = CType(GetType(NetAdvantage.frmMain).GetProperty("ultraToolbarsManager1", BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(main),
                         Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
        Raise(menu, "OnToolClick", New Infragistics.Win.UltraWinToolbars.ToolClickEventArgs(menu.Tools(key)))
    End Sub

    Friend Sub Raise(target As Object, method As String, e As EventArgs)
        ' Calls a non-public instance method by name. An exception it throws arrives wrapped in
        ' TargetInvocationException.
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {e})
    End Sub

    Friend Function Editor(dialog As Control, name As String) As Control
        ' Searches all descendants, not just direct children. Single fails when the name matches
        ' no control or more than one.
        Return dialog.Controls.Find(name, True).Single()
    End Function

    Friend Function Descendants(c As Control) As IEnumerable(Of Control)
        ' Lazily yields each control before its own descendants, depth first, in Controls order.
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(Descendants(x)))
    End Function

End Module
