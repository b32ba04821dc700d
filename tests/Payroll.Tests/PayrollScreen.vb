Imports System.Reflection

''' <summary>
''' The payroll run screen (frmObracun) as the program opens it: frmMain's "Obračun plaće" button on a
''' catalog with the code lists a run needs. Modal dialogs are answered by a timer: the run picker
''' picks <see cref="ChooseRun"/> (or is cancelled), <see cref="OnDialog"/> may take any other dialog,
''' the rest (message boxes) are answered No and their captions kept in <see cref="Dialogs"/>.
''' <see cref="OnPicker"/> may use the picker before the run is picked.
''' </summary>
Friend NotInheritable Class PayrollScreen
    Implements IDisposable

    Public ReadOnly Main As NetAdvantage.frmMain
    Public ReadOnly Form As NetAdvantage.frmObracun
    Public ReadOnly Dialogs As New List(Of String)
    Public ChooseRun As String
    Public OnDialog As Func(Of Form, Boolean)
    Public OnPicker As Action(Of Form)
    Private ReadOnly answer As New Timer With {.Interval = 100}

    ''' <summary>Tax group 1: contributions 15 % + 5 % from gross, 16.5 % on gross; tax 20 % up to 4200
    ''' a month, 30 % above; surtax 10 %; allowance factor 1 (Horvat) and 1 + 0.7 (Kovač);
    ''' assigned gross 10000 (Horvat) and 6000 (Kovač).</summary>
    Public Shared Function CreateCatalog(catalog As String) As String
        Dim connection = TestSupport.TestDatabase.Create(catalog)
        Using cn As New SqlConnection(connection)
            cn.Open()
            For Each statement In {
                "DELETE FROM KORISNIK; INSERT INTO KORISNIK (IDKORISNIK, EMAIL, KONTAKTFAX, KONTAKTOSOBA, KONTAKTTELEFON, KORISNIK1ADRESA, KORISNIK1MJESTO, KORISNIK1NAZIV, KORISNIK1VBDI, KORISNIK1ZIRO, KORISNIK2ADRESA, KORISNIK2MJESTO, KORISNIK2NAZIV, KORISNIK2VBDI, KORISNIK2ZIRO, NADLEZNAPU, OIBKORISNIK, STAZUKOEFICIJENTU) VALUES (1, 'ured@firma.hr', '', 'Ana', '040 311 111', 'Glavna 1', 'Čakovec', 'Firma d.o.o.', '2340009', '1100000001', '', '', '', '', '', 'Čakovec', '12345678903', 1)",
                "INSERT INTO BANKE (IDBANKE, NAZIVBANKE1, VBDIBANKE, ZRNBANKE) VALUES (5, 'Banka', '2340009', '1100000001')",
                "INSERT INTO OPCINA (IDOPCINE, NAZIVOPCINE, PRIREZ, VBDIOPCINA, ZRNOPCINA) VALUES ('0140', 'Čakovec', 10, '1001005', '1863000160')",
                "INSERT INTO DOPRINOS (IDDOPRINOS, IDVRSTADOPRINOS, NAZIVDOPRINOS, STOPA, MINDOPRINOS, MAXDOPRINOS, VRIJEDIOD, VRIJEDIDO, VBDIDOPRINOS, ZRNDOPRINOS, MODOPRINOS, PODOPRINOS, MZDOPRINOS, PZDOPRINOS, PRIMATELJDOPRINOS1, PRIMATELJDOPRINOS2, SIFRAOPISAPLACANJADOPRINOS, OPISPLACANJADOPRINOS) VALUES (1, 2, 'MIO I. stup', 15, 0, 0, '2000-01-01', '2099-12-31', '1001005', '1863000160', '68', '', '67', '', 'Državni proračun', '', '00', 'MIO I. stup')",
                "INSERT INTO DOPRINOS (IDDOPRINOS, IDVRSTADOPRINOS, NAZIVDOPRINOS, STOPA, MINDOPRINOS, MAXDOPRINOS, VRIJEDIOD, VRIJEDIDO, VBDIDOPRINOS, ZRNDOPRINOS, MODOPRINOS, PODOPRINOS, MZDOPRINOS, PZDOPRINOS, PRIMATELJDOPRINOS1, PRIMATELJDOPRINOS2, SIFRAOPISAPLACANJADOPRINOS, OPISPLACANJADOPRINOS) VALUES (2, 2, 'MIO II. stup', 5, 0, 0, '2000-01-01', '2099-12-31', '1001005', '1863000160', '68', '', '67', '', 'Državni proračun', '', '00', 'MIO II. stup')",
                "INSERT INTO DOPRINOS (IDDOPRINOS, IDVRSTADOPRINOS, NAZIVDOPRINOS, STOPA, MINDOPRINOS, MAXDOPRINOS, VRIJEDIOD, VRIJEDIDO, VBDIDOPRINOS, ZRNDOPRINOS, MODOPRINOS, PODOPRINOS, MZDOPRINOS, PZDOPRINOS, PRIMATELJDOPRINOS1, PRIMATELJDOPRINOS2, SIFRAOPISAPLACANJADOPRINOS, OPISPLACANJADOPRINOS) VALUES (3, 1, 'Zdravstveno', 16.5, 0, 0, '2000-01-01', '2099-12-31', '1001005', '1863000160', '68', '', '67', '', 'Državni proračun', '', '00', 'Zdravstveno')",
                "INSERT INTO POREZ (IDPOREZ, NAZIVPOREZ, STOPAPOREZA, POREZMJESECNO, VRIJEDIOD, VRIJEDIDO, MOPOREZ, POPOREZ, MZPOREZ, PZPOREZ, PRIMATELJPOREZ1, PRIMATELJPOREZ2, SIFRAOPISAPLACANJAPOREZ, OPISPLACANJAPOREZ) VALUES (1, 'Porez 20%', 20, 4200, '2000-01-01', '2099-12-31', '68', '', '67', '', 'Porez na dohodak', '', '00', 'Porez')",
                "INSERT INTO POREZ (IDPOREZ, NAZIVPOREZ, STOPAPOREZA, POREZMJESECNO, VRIJEDIOD, VRIJEDIDO, MOPOREZ, POPOREZ, MZPOREZ, PZPOREZ, PRIMATELJPOREZ1, PRIMATELJPOREZ2, SIFRAOPISAPLACANJAPOREZ, OPISPLACANJAPOREZ) VALUES (2, 'Porez 30%', 30, 9999999, '2000-01-01', '2099-12-31', '68', '', '67', '', 'Porez na dohodak', '', '00', 'Porez')",
                "INSERT INTO SKUPPOREZAIDOPRINOSA (IDSKUPPOREZAIDOPRINOSA, NAZIVSKUPPOREZAIDOPRINOSA) VALUES (1, 'Radnici')",
                "INSERT INTO SKUPPOREZAIDOPRINOSA1 (IDSKUPPOREZAIDOPRINOSA, IDPOREZ) VALUES (1, 1)",
                "INSERT INTO SKUPPOREZAIDOPRINOSA1 (IDSKUPPOREZAIDOPRINOSA, IDPOREZ) VALUES (1, 2)",
                "INSERT INTO SKUPPOREZAIDOPRINOSA2 (IDSKUPPOREZAIDOPRINOSA, IDDOPRINOS) VALUES (1, 1)",
                "INSERT INTO SKUPPOREZAIDOPRINOSA2 (IDSKUPPOREZAIDOPRINOSA, IDDOPRINOS) VALUES (1, 2)",
                "INSERT INTO SKUPPOREZAIDOPRINOSA2 (IDSKUPPOREZAIDOPRINOSA, IDDOPRINOS) VALUES (1, 3)",
                "INSERT INTO OSOBNIODBITAK (IDOSOBNIODBITAK, FAKTOROSOBNOGODBITKA, NAZIVOSOBNIODBITAK) VALUES (1, 1, 'Osnovni osobni odbitak')",
                "INSERT INTO OSOBNIODBITAK (IDOSOBNIODBITAK, FAKTOROSOBNOGODBITKA, NAZIVOSOBNIODBITAK) VALUES (2, 0.7, 'Prvo dijete')",
                "INSERT INTO ELEMENT (IDELEMENT, IDVRSTAELEMENTA, NAZIVELEMENT, POSTOTAK, ZBRAJASATEUFONDSATI) VALUES (1, 2, 'Redovni rad', 100, 1)",
                "INSERT INTO ELEMENT (IDELEMENT, IDVRSTAELEMENTA, NAZIVELEMENT, POSTOTAK, ZBRAJASATEUFONDSATI) VALUES (2, 1, 'Naknada za prijevoz', 100, 0)",
                "INSERT INTO ELEMENT (IDELEMENT, IDVRSTAELEMENTA, NAZIVELEMENT, POSTOTAK, ZBRAJASATEUFONDSATI) VALUES (3, 2, 'Prekovremeni rad', 150, 1)",
                Employee(1, "Horvat", "Ivan"), Employee(2, "Kovač", "Ana"),
                "INSERT INTO RADNIK3 (IDRADNIK, OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK) VALUES (1, 1)",
                "INSERT INTO RADNIK3 (IDRADNIK, OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK) VALUES (2, 1)",
                "INSERT INTO RADNIK3 (IDRADNIK, OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK) VALUES (2, 2)",
                "INSERT INTO RADNIK1 (IDRADNIK, ELEMENTZADUZENJEIDELEMENT, ZADIZNOS, ZADPOSTOTAK, ZADSATI, ZADSATNICA) VALUES (1, 1, 10000, 100, 0, 0)",
                "INSERT INTO RADNIK1 (IDRADNIK, ELEMENTZADUZENJEIDELEMENT, ZADIZNOS, ZADPOSTOTAK, ZADSATI, ZADSATNICA) VALUES (2, 1, 6000, 100, 0, 0)"}
                Call New SqlCommand(statement, cn).ExecuteNonQuery()
            Next
        End Using
        Return connection
    End Function

    Private Shared Function Employee(id As Integer, surname As String, name As String) As String
        Return "INSERT INTO RADNIK (IDRADNIK, AKTIVAN, DANISTAZA, DATUMRODJENJA, DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, GODINESTAZA, IDBANKE, IME, IPIDENTIFIKATOR, JMBG, KOEFICIJENT, KUCNIBROJ, MJESECISTAZA, MJESTO, OIB, " &
            "OPCINARADAIDOPCINE, OPCINASTANOVANJAIDOPCINE, OPISPLACANJANETO, POSTOTAKOSLOBODJENJAODPOREZA, PREZIME, RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, SIFRAOPISAPLACANJANETO, SPOL, TEKUCI, TJEDNIFONDSATI, TJEDNIFONDSATISTAZ, ULICA, " &
            "UZIMAUOBZIROSNOVICEDOPRINOSA, ZBIRNINETO) VALUES (" & id & ", 1, 0, '1980-05-01', '2020-01-01', 0, 5, '" & name & "', '0', '010598033000" & id & "', 1, '1', 0, 'Čakovec', '1234567890" & id & "', " &
            "'0140', '0140', 'Plaća', 0, '" & surname & "', 1, '00', 'M', '123456789" & id & "', 40, 40, 'Glavna', 1, 0)"
    End Function

    ''' <summary>Starts the program on the catalog and opens the payroll run screen.</summary>
    Public Sub New(connection As String, Optional chooseRun As String = Nothing)
        Me.ChooseRun = chooseRun
        VGHelper.Config.Save_Config_Parameter("ConnectionString", connection)
        System.Configuration.ConfigurationManager.RefreshSection("appSettings")
        AddHandler answer.Tick, AddressOf Answer_Tick
        answer.Start()
        Main = New NetAdvantage.frmMain
        Main.Show()
        ' The start takes the config's first reading (kept for the process); each test has its catalog.
        ZalbeNex.Configuration.ConnectionString = connection
        GetType(NetAdvantage.frmMain).Assembly.GetType("NetAdvantage.modGlobal").GetField("g_sCnnString").SetValue(Nothing, connection)
        Descendants(Main).OfType(Of ToolStrip)().SelectMany(Function(s) s.Items.OfType(Of ToolStripItem)()).
            First(Function(i) i.Text = "Obračun plaće").PerformClick()
        Application.DoEvents()
        Form = Main.MdiChildren.OfType(Of NetAdvantage.frmObracun)().Single()
        Dialogs.Clear()   ' the daily backup offer
    End Sub

    Private ReadOnly answered As New HashSet(Of Form)

    ' Each dialog is answered once, after the tick (an answer may open the next dialog).
    Private Sub Answer_Tick(sender As Object, e As EventArgs)
        For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso x.Visible AndAlso answered.Add(x)).ToList()
            f.BeginInvoke(New MethodInvoker(Sub() Reply(f)))
        Next
    End Sub

    Private Sub Reply(f As Form)
        Dim picker = TryCast(f, NetAdvantage.frmPregledObracuna)
        If picker IsNot Nothing Then
            If OnPicker IsNot Nothing Then OnPicker(picker)
            Dim grid = picker.Controls.OfType(Of DataGridView)().Single()
            Dim row = grid.Rows.Cast(Of DataGridViewRow)().FirstOrDefault(Function(r) CStr(r.Cells("IDOBRACUN").Value) = ChooseRun)
            If row Is Nothing Then
                f.DialogResult = DialogResult.Cancel
            Else
                grid.CurrentCell = row.Cells(0)
                picker.Controls.OfType(Of Button)().First(Function(b) b.Text = "&Odaberi").PerformClick()
            End If
        ElseIf OnDialog Is Nothing OrElse Not OnDialog(f) Then
            ' Mono's message box keeps its text in a private field.
            Dim text = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
            Dialogs.Add(If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
            f.DialogResult = DialogResult.No
            f.Close()
        End If
    End Sub

    ''' <summary>A private field of the screen.</summary>
    Public Function Field(Of T)(name As String) As T
        Return Member(Of T)(Form, name)
    End Function

    ''' <summary>Runs a private routine of the screen, as its keys and buttons do.</summary>
    Public Sub Run(name As String, ParamArray args As Object())
        Invoke(Form, name, args)
        Application.DoEvents()
    End Sub

    ''' <summary>A private field of a form (controls held WithEvents are properties).</summary>
    Public Shared Function Member(Of T)(target As Object, name As String) As T
        Const all = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
        Dim f = target.GetType().GetField(name, all)
        Return CType(If(f IsNot Nothing, f.GetValue(target), target.GetType().GetProperty(name, all).GetValue(target)), T)
    End Function

    ''' <summary>Runs a private routine of a form.</summary>
    Public Shared Function Invoke(target As Object, name As String, ParamArray args As Object()) As Object
        Try
            Return target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, args)
        Catch ex As TargetInvocationException
            Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
            Return Nothing
        End Try
    End Function

    ''' <summary>F9 on the first tab: starts the run with the ticked employees.</summary>
    Public Sub StartRun()
        Run("Parametri_OznaciSve")
        Run("ubtnZapocniObracun_Click", Field(Of Control)("ubtnZapocniObracun"), Nothing)
    End Sub

    ''' <summary>Clicks an item of the run's task bar (the explorer bar beside the employees).</summary>
    Public Sub ClickItem(key As String)
        Dim bar = Field(Of Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar)("uebRadniciUObracunu")
        Dim item = bar.Groups.Cast(Of Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup)().
            SelectMany(Function(g) g.Items.Cast(Of Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem)()).First(Function(i) i.Key = key)
        Run("uebRadniciUObracunu_ItemClick", bar, New Infragistics.Win.UltraWinExplorerBar.ItemEventArgs(item))
    End Sub

    ''' <summary>Makes the employee at the position the current one (as a click on the employee grid does).</summary>
    Public Sub SelectEmployee(position As Integer)
        Field(Of CurrencyManager)("m_cm").Position = position
        Application.DoEvents()
    End Sub

    ''' <summary>A line of the current employee's recap, e.g. "ZA ISPLATU".</summary>
    Public Function Recap(line As String) As String
        Return CStr(Field(Of DataSet)("DsRekapitulacija1").Tables(0).Select().First(Function(r) CStr(r("opis")) = line)("iznos"))
    End Function

    Public Shared Function Descendants(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(Descendants(x)))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        answer.Stop()
        answer.Dispose()
        Main.Dispose()
    End Sub

End Class
