Imports NetAdvantage.Components

''' <summary>
''' Every grid host that the code-list screens place, created and filled as those screens do, hands
''' on the selected row the way their WorkWith code reads it (CurrentRowIndex into DataView).
''' </summary>
<Collection("UI")>
Public Class HostTests
    Implements IDisposable

    ''' <summary>
    ''' Each host in turn is docked into this form, and Dispose frees it after the test.
    ''' </summary>
    Private ReadOnly form As New Form With {.Width = 600, .Height = 400}

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    ' Host type, the key column, its value and the statement that makes the row (Nothing: a row of
    ' payroll.sql). RADNIK comes last, after the rows it refers to.
    Private Shared ReadOnly Hosts As Object()() = {
        New Object() {GetType(BANKEUserDataGrid), "IDBANKE", 5, "INSERT INTO BANKE (IDBANKE, NAZIVBANKE1) VALUES (5, 'Banka')"},
        New Object() {GetType(BENEFICIRANIUserDataGrid), "IDBENEFICIRANI", "2", "INSERT INTO BENEFICIRANI (IDBENEFICIRANI, NAZIVBENEFICIRANI, BROJPRIZNATIHMJESECI) VALUES ('2', '12/14', 14)"},
        New Object() {GetType(ELEMENTUserDataGrid), "IDELEMENT", 101, "INSERT INTO ELEMENT (IDELEMENT, NAZIVELEMENT, IDVRSTAELEMENTA, POSTOTAK) VALUES (101, 'Redovni rad', 1, 100)"},
        New Object() {GetType(GRUPEOLAKSICAUserDataGrid), "IDGRUPEOLAKSICA", 3, "INSERT INTO GRUPEOLAKSICA (IDGRUPEOLAKSICA, NAZIVGRUPEOLAKSICA, MAXIMALNIIZNOSGRUPE) VALUES (3, 'Grupa', 1000)"},
        New Object() {GetType(OPCINAUserDataGrid), "IDOPCINE", "0140", "INSERT INTO OPCINA (IDOPCINE, NAZIVOPCINE, PRIREZ) VALUES ('0140', 'Čakovec', 10)"},
        New Object() {GetType(ORGDIOUserDataGrid), "IDORGDIO", 4, "INSERT INTO ORGDIO (IDORGDIO, ORGANIZACIJSKIDIO) VALUES (4, 'Uprava')"},
        New Object() {GetType(OSNOVAOSIGURANJAUserDataGrid), "IDOSNOVAOSIGURANJA", "01", "INSERT INTO OSNOVAOSIGURANJA (IDOSNOVAOSIGURANJA, NAZIVOSNOVAOSIGURANJA, RAZDOBLJESESMIJEPREKLAPATI) VALUES ('01', 'Radni odnos', 0)"},
        New Object() {GetType(OSOBNIODBITAKUserDataGrid), "IDOSOBNIODBITAK", 1, "INSERT INTO OSOBNIODBITAK (IDOSOBNIODBITAK, NAZIVOSOBNIODBITAK, FAKTOROSOBNOGODBITKA) VALUES (1, 'Dijete', 0.5)"},
        New Object() {GetType(POREZUserDataGrid), "IDPOREZ", 1, "INSERT INTO POREZ (IDPOREZ, NAZIVPOREZ, STOPAPOREZA, VRIJEDIOD, VRIJEDIDO) VALUES (1, 'Porez 20%', 20, '2000-01-01', '2099-12-31')"},
        New Object() {GetType(RADNOMJESTOUserDataGrid), "IDRADNOMJESTO", 6, "INSERT INTO RADNOMJESTO (IDRADNOMJESTO, NAZIVRADNOMJESTO) VALUES (6, 'Referent')"},
        New Object() {GetType(RSVRSTEOBRACUNAUserDataGrid), "IDRSVRSTEOBRACUNA", "1", "INSERT INTO RSVRSTEOBRACUNA (IDRSVRSTEOBRACUNA, NAZIVRSVRSTEOBRACUNA) VALUES ('1', 'Plaća')"},
        New Object() {GetType(RSVRSTEOBVEZNIKAUserDataGrid), "IDRSVRSTEOBVEZNIKA", "1", "INSERT INTO RSVRSTEOBVEZNIKA (IDRSVRSTEOBVEZNIKA, NAZIVRSVRSTEOBVEZNIKA) VALUES ('1', 'Poslodavac')"},
        New Object() {GetType(SKUPPOREZAIDOPRINOSAUserDataGrid), "IDSKUPPOREZAIDOPRINOSA", 2, "INSERT INTO SKUPPOREZAIDOPRINOSA (IDSKUPPOREZAIDOPRINOSA, NAZIVSKUPPOREZAIDOPRINOSA) VALUES (2, 'Skupina')"},
        New Object() {GetType(STRUCNASPREMAUserDataGrid), "IDSTRUCNASPREMA", 7, "INSERT INTO STRUCNASPREMA (IDSTRUCNASPREMA, NAZIVSTRUCNASPREMA) VALUES (7, 'VSS')"},
        New Object() {GetType(STRUKAUserDataGrid), "IDSTRUKA", 8, "INSERT INTO STRUKA (IDSTRUKA, NAZIVSTRUKA) VALUES (8, 'Ekonomist')"},
        New Object() {GetType(TIPIZNOSAUserDataGrid), "IDTIPAIZNOSA", 1, "INSERT INTO TIPIZNOSA (IDTIPAIZNOSA, NAZIVTIPAIZNOSA) VALUES (1, 'Iznos')"},
        New Object() {GetType(TIPOLAKSICEUserDataGrid), "IDTIPOLAKSICE", 1, "INSERT INTO TIPOLAKSICE (IDTIPOLAKSICE, NAZIVTIPOLAKSICE) VALUES (1, 'Tip')"},
        New Object() {GetType(TITULAUserDataGrid), "IDTITULA", 9, "INSERT INTO TITULA (IDTITULA, NAZIVTITULA) VALUES (9, 'mr.sc.')"},
        New Object() {GetType(VIRMANIUserDataGrid), "IDVIRMAN", 1, "INSERT INTO VIRMANI (PLA1, PRI1, IZNOS) VALUES ('Ustanova', 'Porezna', 150.5)"},
        New Object() {GetType(VRSTADOPRINOSUserDataGrid), "IDVRSTADOPRINOS", 1, Nothing},
        New Object() {GetType(VRSTAELEMENTUserDataGrid), "IDVRSTAELEMENTA", 1, Nothing},
        New Object() {GetType(VRSTAOBUSTAVEUserDataGrid), "VRSTAOBUSTAVE", 0, Nothing},
        New Object() {GetType(RADNIKUserDataGrid), "IDRADNIK", 77, "INSERT INTO RADNIK (IDRADNIK, AKTIVAN, DANISTAZA, DATUMRODJENJA, DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, GODINESTAZA, " &
            "IDBANKE, IME, IPIDENTIFIKATOR, JMBG, KOEFICIJENT, KUCNIBROJ, MJESECISTAZA, MJESTO, OIB, OPCINARADAIDOPCINE, OPCINASTANOVANJAIDOPCINE, " &
            "OPISPLACANJANETO, POSTOTAKOSLOBODJENJAODPOREZA, PREZIME, RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, SIFRAOPISAPLACANJANETO, SPOL, TEKUCI, " &
            "TJEDNIFONDSATI, TJEDNIFONDSATISTAZ, ULICA, UZIMAUOBZIROSNOVICEDOPRINOSA, ZBIRNINETO) VALUES (77, 1, 0, '1980-05-01', '2020-01-01', 0, " &
            "5, 'Ivan', '0', '0105980330001', 1, '1', 0, 'Čakovec', '12345678903', '0140', '0140', 'Plaća', 0, 'Horvat', 2, '00', 'M', '1234567890', 40, 40, 'Glavna', 1, 0)"}}

    <Fact>
    Public Sub EveryHostFillsAndHandsOnTheSelectedRow()
        ' This test uses its own database and sets the shared connection string and provider
        ' itself, because the class has no constructor.
        Dim connection = TestSupport.TestDatabase.Create("NetAdvantageHosts")
        ZalbeNex.Configuration.ConnectionString = connection
        ZalbeNex.DataAdapterFactory.Provider = New ZalbeNex.SimpleDataAdapterFactory
        Using cn As New SqlConnection(connection)
            cn.Open()
            For Each host In Hosts
                ' The inserts run in array order on one connection; RADNIK's values 5, '0140' and
                ' 2 match the BANKE, OPCINA and SKUPPOREZAIDOPRINOSA rows inserted before it.
                If host(3) IsNot Nothing Then Call New SqlCommand(CStr(host(3)), cn).ExecuteNonQuery()
            Next
        End Using
        form.Show()

        For Each host In Hosts
            ' As the WorkWith designers create the host and their Load fills it.
            Dim control As Object = Activator.CreateInstance(CType(host(0), Type))
            control.Dock = DockStyle.Fill
            control.DockPadding.All = 5
            control.FillAtStartup = False
            form.Controls.Add(control)
            control.FillMethod = "Fill"
            control.Fill()
            ' The first child row is made active, so CurrentRowIndex should point at it.
            control.DataGrid.ActiveRow = control.DataGrid.GetRow(Infragistics.Win.UltraWinGrid.ChildRow.First)

            ' As the WorkWith reads the selected row.
            Dim rowIndex As Integer = control.DataGrid.CurrentRowIndex
            ' The host's type name is the assertion message, so a failure names the host.
            Assert.True(rowIndex >= 0, CType(host(0), Type).Name)
            Dim row As DataRow = control.DataView.Item(rowIndex).Row
            ' Both sides are compared as strings because the expected keys mix Integer and String
            ' values; '0140' must stay "0140", leading zero included.
            Assert.Equal(CStr(host(2)), CStr(row(CStr(host(1)))))
            ' The host is removed and disposed so the next docked host fills the form alone.
            form.Controls.Remove(control)
            control.Dispose()
        Next
    End Sub
End Class
