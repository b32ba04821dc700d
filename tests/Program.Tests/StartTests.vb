''' <summary>
''' The program's start: frmMain opens against the catalog its config names, on the SQL Server
''' stand-in, and its toolbar opens the employee screen.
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

            Dim radnici = Descendants(main).OfType(Of ToolStrip)().SelectMany(Function(s) s.Items.OfType(Of ToolStripItem)()).
                First(Function(i) i.Text = "Radnici")
            radnici.PerformClick()
            Application.DoEvents()

            Dim employees = main.MdiChildren.OfType(Of NetAdvantage.cfrmRADNIKWorkWith)().Single()
            Assert.True(employees.Visible)
            Assert.Same(employees, main.m_frmRADNIK)
            Assert.Equal(1, Descendants(employees).OfType(Of NetAdvantage.Components.RADNIKUserDataGrid)().First().DataView.Count)
        End Using
    End Sub

    Private Shared Function Descendants(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(Descendants(x)))
    End Function

End Class
