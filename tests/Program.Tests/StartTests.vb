''' <summary>
''' The program's start: frmMain opens against the catalog its config names, on the SQL Server
''' stand-in, and its toolbar opens the employee screen; an error of a form's key goes to the error box.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub MainWindowTakesTheConfigsCatalogAndOpensTheEmployees()
        ' The catalog is chosen as the maintenance screen does it: written into the config (before
        ' anything reads the config, as the runtime keeps the first reading).
        VGHelper.Config.Save_Config_Parameter("ConnectionString", TestSupport.TestDatabase.ConnectionString("ProgramStart"))
        System.Configuration.ConfigurationManager.RefreshSection("appSettings")
        Dim connection = TestSupport.TestDatabase.Create("ProgramStart")
        Using cn As New System.Data.SqlClient.SqlConnection(connection)
            cn.Open()
            Call New System.Data.SqlClient.SqlCommand("INSERT INTO BANKE (IDBANKE, NAZIVBANKE1) VALUES (5, 'Banka'); " &
                "INSERT INTO OPCINA (IDOPCINE, NAZIVOPCINE, PRIREZ) VALUES ('0140', 'Čakovec', 10); " &
                "INSERT INTO SKUPPOREZAIDOPRINOSA (IDSKUPPOREZAIDOPRINOSA, NAZIVSKUPPOREZAIDOPRINOSA) VALUES (2, 'Skupina'); " &
                "INSERT INTO RADNIK (IDRADNIK, AKTIVAN, DANISTAZA, DATUMRODJENJA, DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, GODINESTAZA, " &
                "IDBANKE, IME, IPIDENTIFIKATOR, JMBG, KOEFICIJENT, KUCNIBROJ, MJESECISTAZA, MJESTO, OIB, OPCINARADAIDOPCINE, OPCINASTANOVANJAIDOPCINE, " &
                "OPISPLACANJANETO, POSTOTAKOSLOBODJENJAODPOREZA, PREZIME, RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, SIFRAOPISAPLACANJANETO, SPOL, TEKUCI, " &
                "TJEDNIFONDSATI, TJEDNIFONDSATISTAZ, ULICA, UZIMAUOBZIROSNOVICEDOPRINOSA, ZBIRNINETO) VALUES (77, 1, 0, '1980-05-01', '2020-01-01', 0, " &
                "5, 'Ivan', '0', '0105980330001', 1, '1', 0, 'Čakovec', '12345678903', '0140', '0140', 'Plaća', 0, 'Horvat', 2, '00', 'M', '1234567890', 40, 40, 'Glavna', 1, 0)", cn).ExecuteNonQuery()
        End Using

        ' The daily backup offer (no backup exists yet) is answered No.
        Dim offers As New List(Of String)
        Dim answer As New Timer With {.Interval = 200}
        AddHandler answer.Tick, Sub()
                                    For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                        offers.Add(f.GetType().Name)
                                        f.DialogResult = DialogResult.No
                                    Next
                                End Sub
        answer.Start()
        Using main As New NetAdvantage.frmMain
            main.Show()
            answer.Stop()
            Assert.Single(offers)
            Assert.Equal(connection, ZalbeNex.Configuration.ConnectionString)
            Assert.Equal(connection, GetType(NetAdvantage.frmMain).Assembly.GetType("NetAdvantage.modGlobal").GetField("g_sCnnString").GetValue(Nothing))

            Descendants(main).OfType(Of ToolStrip)().SelectMany(Function(s) s.Items.OfType(Of ToolStripItem)()).
                First(Function(i) i.Text = "Radnici").PerformClick()
            Application.DoEvents()

            Dim employees = main.MdiChildren.OfType(Of NetAdvantage.cfrmRADNIKWorkWith)().Single()
            Assert.True(employees.Visible)
            Assert.Same(employees, main.m_frmRADNIK)
            Assert.Equal(1, Descendants(employees).OfType(Of NetAdvantage.Components.RADNIKUserDataGrid)().First().DataView.Count)
        End Using
    End Sub

    <Fact>
    Public Sub AKeysErrorGoesToTheErrorBoxAndTheProgramGoesOn()
        VGHelper.Config.Save_Config_Parameter("ConnectionString", TestSupport.TestDatabase.ConnectionString("ProgramStart"))
        System.Configuration.ConfigurationManager.RefreshSection("appSettings")
        TestSupport.TestDatabase.Create("ProgramStart")

        ' In the running program: each box is answered (the backup offer No, the error box Ignore) and each report
        ' preview closed; Obrazac ID opens and F4 is pressed twice at once, which opens one preview (the second F4
        ' comes in the DoEvents of the first one's Ispis, which only dispatches keys); then its month is emptied and
        ' F4 pressed, which fails; then (or after 13 s) the main window closes, outside the timer's tick, which
        ' answers the boxes its closing brings.
        Dim boxes As New List(Of String), previews = 0, obrazac As NetAdvantage.frmObrazacID = Nothing, ticks = 0, emptied = False, closing = False
        Dim steps As New Timer With {.Interval = 300}
        AddHandler steps.Tick, Sub()
                                   ticks += 1
                                   Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal AndAlso f.Visible)
                                   If TypeOf box Is NetAdvantage.frmPregledIzvjestaja Then
                                       previews += 1
                                       box.DialogResult = DialogResult.Cancel
                                   ElseIf box IsNot Nothing Then
                                       boxes.Add(box.Text & ": " & CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)))
                                       box.DialogResult = If(box.Text = "Application Error", DialogResult.Ignore, DialogResult.No)
                                   ElseIf obrazac Is Nothing Then
                                       obrazac = New NetAdvantage.frmObrazacID With {.MdiParent = Application.OpenForms.OfType(Of NetAdvantage.frmMain)().Single()}
                                       obrazac.Show()
                                       obrazac.Controls.Find("mjesecisplate", True)(0).Focus()
                                       PressF4(2)
                                   ElseIf ticks > 10 AndAlso Not emptied Then
                                       emptied = True
                                       obrazac.Controls.Find("mjesecisplate", True)(0).Text = ""
                                       PressF4(1)
                                   ElseIf (boxes.Exists(Function(b) b.StartsWith("Application Error")) OrElse ticks > 43) AndAlso Not closing Then
                                       closing = True
                                       obrazac.MdiParent.BeginInvoke(New MethodInvoker(AddressOf obrazac.MdiParent.Close))
                                   End If
                               End Sub
        steps.Start()
        Try
            GetType(NetAdvantage.frmMain).Assembly.GetType("NetAdvantage.Program").GetMethod("Main").Invoke(Nothing, Nothing)
        Finally
            ' Closes what is left open; a loop that an error escaped left its state behind, which a loop run to its
            ' quit clears for the next test.
            Application.ExitThread() : Application.Run()
            steps.Dispose()
        End Try
        Assert.Equal(1, previews)
        Assert.Contains(boxes, Function(b) b.StartsWith("Application Error") AndAlso b.Contains("'DBNull' to type 'Integer'"))
    End Sub

    ''' <summary>Presses F4 so many times at once, through XTest.</summary>
    Private Shared Sub PressF4(times As Integer)
        Dim display = XOpenDisplay(IntPtr.Zero)
        For i = 1 To times
            XTestFakeKeyEvent(display, XKeysymToKeycode(display, New IntPtr(&HFFC1)), 1, IntPtr.Zero)
            XTestFakeKeyEvent(display, XKeysymToKeycode(display, New IntPtr(&HFFC1)), 0, IntPtr.Zero)
        Next
        XCloseDisplay(display)
    End Sub

    Private Declare Function XOpenDisplay Lib "libX11.so.6" (name As IntPtr) As IntPtr
    Private Declare Function XKeysymToKeycode Lib "libX11.so.6" (display As IntPtr, keysym As IntPtr) As Byte
    Private Declare Function XCloseDisplay Lib "libX11.so.6" (display As IntPtr) As Integer
    Private Declare Function XTestFakeKeyEvent Lib "libXtst.so.6" (display As IntPtr, keycode As Integer, press As Integer, delay As IntPtr) As Integer

    Private Shared Function Descendants(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(Descendants(x)))
    End Function

End Class
