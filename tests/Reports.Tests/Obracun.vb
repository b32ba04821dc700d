''' <summary>
''' One small payroll run for the report screens, saved as tests/Procedures.Tests saves it: code lists
''' and employees through ZalbeNex's adapters, the run's rows through OBRACUNDataAdapter; the company and
''' two deductions of Horvat by parameterized SQL. Horvat (Zagreb, surtax 18 %) gross 1000, Kovač
''' (Split, 15 %) gross 2000; pension 15 % + 5 % out of gross, health 16,5 % on top, allowance 560,
''' tax 20 % up to 500 and 30 % above; Horvat pays a loan of 50 and a fixed deduction of 20.
''' </summary>
Friend NotInheritable Class Obracun

    ''' <summary>
    ''' The run's key is used by every OBRACUN row below and appears in report titles.
    ''' </summary>
    Public Const Id As String = "2026-11-001"
    ''' <summary>
    ''' Holds the catalog's connection string. It stays Nothing until the first Baza call builds the
    ''' catalog.
    ''' </summary>
    Private Shared m_sBaza As String

    ''' <summary>The run's catalog (made once), also set as the program's connection.</summary>
    Public Shared Function Baza() As String
        ' The catalog is built only once per process. Later calls reuse the same string.
        If m_sBaza Is Nothing Then m_sBaza = Napravi()
        ' Both connections are set on every call, so a test that only calls Baza() still has the
        ' forms reading this catalog. modGlobal's field is reached by reflection.
        ZalbeNex.Configuration.ConnectionString = m_sBaza
        GetType(NetAdvantage.frmMain).Assembly.GetType("NetAdvantage.modGlobal").GetField("g_sCnnString").SetValue(Nothing, m_sBaza)
        Return m_sBaza
    End Function

    ''' <summary>
    ''' Creates a row in t. It first copies every column of izvor that t also has, replacing DBNull
    ''' with "" for String columns and 0 for all others. It then applies v as name/value pairs,
    ''' which win over copied values. v needs an even length, or v(i + 1) goes past its end.
    ''' </summary>
    Private Shared Sub Dodaj(ByVal t As DataTable, ByVal izvor As DataRow, ByVal ParamArray v As Object())
        Dim r As DataRow = t.NewRow()
        If izvor IsNot Nothing Then
            For Each c As DataColumn In izvor.Table.Columns
                If t.Columns.Contains(c.ColumnName) Then
                    r(c.ColumnName) = If(Not IsDBNull(izvor(c)), izvor(c), If(c.DataType Is GetType(String), CObj(""), CObj(0)))
                End If
            Next
        End If
        For i As Integer = 0 To v.Length - 1 Step 2
            r(CStr(v(i))) = v(i + 1)
        Next
        t.Rows.Add(r)
    End Sub

    ''' <summary>
    ''' Fills every row's payment details. Column names are built from the prefix, for example "MO"
    ''' &amp; "POREZ" gives MOPOREZ. VBDI and ZRN are set only when the table has those columns.
    ''' </summary>
    Private Shared Sub Uplata(ByVal t As DataTable, ByVal sifrarnik As String)
        For Each r As DataRow In t.Rows
            r("MO" & sifrarnik) = "68" : r("PO" & sifrarnik) = "8133" : r("MZ" & sifrarnik) = "68" : r("PZ" & sifrarnik) = "12345678901"
            r("PRIMATELJ" & sifrarnik & "1") = "Državni proračun" : r("PRIMATELJ" & sifrarnik & "2") = "Zagreb"
            ' OPISPLACANJA copies the row's NAZIV column, so the rows must already be filled in.
            r("SIFRAOPISAPLACANJA" & sifrarnik) = "20" : r("OPISPLACANJA" & sifrarnik) = r("NAZIV" & sifrarnik)
            If t.Columns.Contains("VBDI" & sifrarnik) Then r("VBDI" & sifrarnik) = "1001005" : r("ZRN" & sifrarnik) = "1863000160"
        Next
    End Sub

    Friend Shared Sub Sql(ByVal cn As SqlConnection, ByVal tekst As String, ByVal ParamArray v As Object())
        Dim cmd As New SqlCommand(tekst, cn)
        For i As Integer = 0 To v.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, v(i))
        Next
        cmd.ExecuteNonQuery()
    End Sub

    Private Shared Function Napravi() As String
        Dim cs As String = TestSupport.TestDatabase.Create("ReportsRun")
        ZalbeNex.Configuration.ConnectionString = cs
        ' The Get…DataAdapter calls below all go through this provider.
        ZalbeNex.DataAdapterFactory.Provider = New ZalbeNex.SimpleDataAdapterFactory

        ' Banks, municipalities, the tax set and the beneficirani code are saved before the
        ' employees, whose rows refer to their IDs.
        Dim banke As New ZalbeNex.BANKEDataSet
        Dodaj(banke.BANKE, Nothing, "IDBANKE", 1, "NAZIVBANKE1", "Prva banka", "VBDIBANKE", "2360000", "ZRNBANKE", "1000000001")
        Dodaj(banke.BANKE, Nothing, "IDBANKE", 2, "NAZIVBANKE1", "Druga banka", "VBDIBANKE", "2402006", "ZRNBANKE", "1000000002")
        ZalbeNex.DataAdapterFactory.GetBANKEDataAdapter().Update(banke)
        Dim opcine As New ZalbeNex.OPCINADataSet
        Dodaj(opcine.OPCINA, Nothing, "IDOPCINE", "0001", "NAZIVOPCINE", "Zagreb", "PRIREZ", 18D)
        Dodaj(opcine.OPCINA, Nothing, "IDOPCINE", "0002", "NAZIVOPCINE", "Split", "PRIREZ", 15D)
        ZalbeNex.DataAdapterFactory.GetOPCINADataAdapter().Update(opcine)
        Dim porezi As New ZalbeNex.POREZDataSet
        ' There are two tax brackets: 20 % with POREZMJESECNO 500, and 30 % with 99999.
        Dodaj(porezi.POREZ, Nothing, "IDPOREZ", 1, "NAZIVPOREZ", "Porez 20%", "STOPAPOREZA", 20D, "POREZMJESECNO", 500D, "VRIJEDIOD", #1/1/2020#, "VRIJEDIDO", #12/31/2099#)
        Dodaj(porezi.POREZ, Nothing, "IDPOREZ", 2, "NAZIVPOREZ", "Porez 30%", "STOPAPOREZA", 30D, "POREZMJESECNO", 99999D, "VRIJEDIOD", #1/1/2020#, "VRIJEDIDO", #12/31/2099#)
        Uplata(porezi.POREZ, "POREZ")
        ZalbeNex.DataAdapterFactory.GetPOREZDataAdapter().Update(porezi)
        Dim doprinosi As New ZalbeNex.DOPRINOSDataSet
        Dodaj(doprinosi.DOPRINOS, Nothing, "IDDOPRINOS", 1, "NAZIVDOPRINOS", "MIO I. stup", "IDVRSTADOPRINOS", 2, "STOPA", 15D)
        Dodaj(doprinosi.DOPRINOS, Nothing, "IDDOPRINOS", 2, "NAZIVDOPRINOS", "MIO II. stup", "IDVRSTADOPRINOS", 2, "STOPA", 5D)
        Dodaj(doprinosi.DOPRINOS, Nothing, "IDDOPRINOS", 4, "NAZIVDOPRINOS", "Zdravstveno", "IDVRSTADOPRINOS", 1, "STOPA", 16.5D)
        Uplata(doprinosi.DOPRINOS, "DOPRINOS")
        ZalbeNex.DataAdapterFactory.GetDOPRINOSDataAdapter().Update(doprinosi)
        Dim skup As New ZalbeNex.SKUPPOREZAIDOPRINOSADataSet
        Dodaj(skup.SKUPPOREZAIDOPRINOSA, Nothing, "IDSKUPPOREZAIDOPRINOSA", 1, "NAZIVSKUPPOREZAIDOPRINOSA", "Redovni")
        ZalbeNex.DataAdapterFactory.GetSKUPPOREZAIDOPRINOSADataAdapter().Update(skup)
        Dim beneficirani As New ZalbeNex.BENEFICIRANIDataSet
        Dodaj(beneficirani.BENEFICIRANI, Nothing, "IDBENEFICIRANI", "0", "NAZIVBENEFICIRANI", "Bez beneficiranog", "BROJPRIZNATIHMJESECI", 12)
        ZalbeNex.DataAdapterFactory.GetBENEFICIRANIDataAdapter().Update(beneficirani)
        Dim elementi As New ZalbeNex.ELEMENTDataSet
        Dodaj(elementi.ELEMENT, Nothing, "IDELEMENT", 10, "NAZIVELEMENT", "Redovni rad", "IDVRSTAELEMENTA", 2, "ZBRAJASATEUFONDSATI", True)
        ZalbeNex.DataAdapterFactory.GetELEMENTDataAdapter().Update(elementi)

        Dim radnici As New ZalbeNex.RADNIKDataSet
        ' Each array holds employee id, surname, bank id and municipality id. The id is appended
        ' to JMBG, OIB and TEKUCI so the values differ per employee.
        For Each r As Object() In {New Object() {1, "Horvat", 1, "0001"}, New Object() {2, "Kovač", 2, "0002"}}
            Dodaj(radnici.RADNIK, Nothing, "IDRADNIK", r(0), "AKTIVAN", True, "PREZIME", r(1), "IME", "Ivan", "JMBG", "010198033000" & r(0),
                  "OIB", "1234567890" & r(0), "DATUMRODJENJA", #1/1/1980#, "SPOL", "M", "ULICA", "Ilica", "MJESTO", "Zagreb", "KUCNIBROJ", "1",
                  "OPCINARADAIDOPCINE", r(3), "OPCINASTANOVANJAIDOPCINE", r(3), "RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA", 1,
                  "IDBANKE", r(2), "TEKUCI", "320000000" & r(0), "ZBIRNINETO", False, "SIFRAOPISAPLACANJANETO", "10", "OPISPLACANJANETO", "Plaća",
                  "TJEDNIFONDSATI", 40D, "KOEFICIJENT", 1D, "POSTOTAKOSLOBODJENJAODPOREZA", 0D, "IPIDENTIFIKATOR", "01",
                  "UZIMAUOBZIROSNOVICEDOPRINOSA", True, "TJEDNIFONDSATISTAZ", 40D, "DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI", #1/1/2020#,
                  "GODINESTAZA", 0, "MJESECISTAZA", 0, "DANISTAZA", 0, "IDBENEFICIRANI", "0")
        Next
        Call New ZalbeNex.RADNIKDataAdapter().Update(radnici)

        Dim ds As New ZalbeNex.OBRACUNDataSet
        Dodaj(ds.OBRACUN, Nothing, "IDOBRACUN", Id, "VRSTAOBRACUNA", "PL", "MJESECOBRACUNA", "11", "GODINAOBRACUNA", "2026",
              "MJESECISPLATE", "12", "GODINAISPLATE", "2026", "DATUMISPLATE", #12/10/2026#, "tjednifondsatiobracun", 40, "MJESECNIFONDSATIOBRACUN", 168,
              "OSNOVNIOO", 560D, "OBRACUNSKAOSNOVICA", 1000D, "DATUMOBRACUNASTAZA", #11/30/2026#, "OBRPOSTOTNIH", False, "OBRFIKSNIH", False,
              "OBRKREDITNIH", False, "ZAKLJ", False)
        ' Each array holds id, municipality, gross, surtax, and tax bases with their taxes in
        ' pairs. Horvat: 1000 − 200 − 560 = 240 taxed at 20 % gives 48, and 18 % of 48 gives 8.64.
        ' Kovač: 1040 splits into 500 → 100 and 540 → 162, and 15 % of 262 gives 39.3.
        For Each o As Object() In {New Object() {1, "0001", 1000D, 8.64D, New Decimal() {240D, 48D}},
                                   New Object() {2, "0002", 2000D, 39.3D, New Decimal() {500D, 100D, 540D, 162D}}}
            Dim rid As Integer = CInt(o(0)), bruto As Decimal = CDec(o(2)), porez As Decimal() = CType(o(4), Decimal())
            Dodaj(ds.OBRACUN1, Nothing, "IDOBRACUN", Id, "IDRADNIK", rid, "SIFRAOPCINESTANOVANJA", o(1), "KOEFICIJENT", 1D,
                  "OBRACUNSKIKOEFICIJENT", 1D, "OBRACUNATIPRIREZ", o(3), "faktoo", 1D, "ISKORISTENOOO", 560D, "IPIDENTIFIKATOR", "01")
            ' The Bruto line copies the single Redovni rad element row and then sets 168 hours and
            ' the gross amount.
            Dodaj(ds.OBRACUN2, elementi.ELEMENT.Rows(0), "IDOBRACUN", Id, "IDRADNIK", rid, "NAZIVVRSTAELEMENT", "Bruto",
                  "ELEMENTRAZDOBLJEOD", #11/1/2026#, "ELEMENTRAZDOBLJEDO", #11/30/2026#, "OBRSATI", 168D, "OBRSATNICA", 0D, "OBRPOSTOTAK", 100D, "OBRIZNOS", bruto)
            ' One contribution row is written per DOPRINOS. For Horvat this gives 1000 × 15 / 100
            ' = 150, then 50 and 165.
            For Each d As DataRow In doprinosi.DOPRINOS.Rows
                Dodaj(ds.OBRACUN3, d, "IDOBRACUN", Id, "IDRADNIK", rid, "OSNOVICADOPRINOS", bruto, "OBRACUNATIDOPRINOS", bruto * CDec(d("STOPA")) / 100)
            Next
            ' Pair i uses tax row i. Horvat's single pair gets only the 20 % row, and Kovač's two
            ' pairs get both.
            For i As Integer = 0 To porez.Length \ 2 - 1
                Dodaj(ds.OBRACUN4, porezi.POREZ.Rows(i), "IDOBRACUN", Id, "IDRADNIK", rid, "OSNOVICAPOREZ", porez(2 * i), "OBRACUNATIPOREZ", porez(2 * i + 1))
            Next
        Next
        Call New ZalbeNex.OBRACUNDataAdapter().Update(ds)

        Using cn As New SqlConnection(cs)
            cn.Open()
            ' KORISNIK is emptied first so exactly one company row remains. Its OIB is the value
            ' the IPP report is expected to show.
            Sql(cn, "DELETE FROM KORISNIK; INSERT INTO KORISNIK (IDKORISNIK, EMAIL, KONTAKTFAX, KONTAKTOSOBA, KONTAKTTELEFON, KORISNIK1ADRESA, KORISNIK1MJESTO, KORISNIK1NAZIV, " &
                "KORISNIK1VBDI, KORISNIK1ZIRO, KORISNIK2ADRESA, KORISNIK2MJESTO, KORISNIK2NAZIV, KORISNIK2VBDI, KORISNIK2ZIRO, MBKORISNIK, NADLEZNAPU, " &
                "OIBKORISNIK, STAZUKOEFICIJENTU) VALUES (1, @p0, '+385(1)2345679', 'Ana', '+385(1)2345678', 'Glavna 1', 'Zagreb', @p1, '2340009', '1100000001', '', '', '', '', '', " &
                "'01234567', 'Zagreb', '98765432106', 0)", "ured@firma.hr", "Firma d.o.o.")
            ' Both deductions go to employee 1: a loan of 50 (type 2) and a union fee of 20 (type
            ' 1). @p3 fills both the contract amount and the calculated deduction, and @p4 fills
            ' both the name and the payment description.
            For Each o As Object() In {New Object() {1, "Kredit", 2, 50D}, New Object() {2, "Sindikat", 1, 20D}}
                Sql(cn, "INSERT INTO OBUSTAVA (IDOBUSTAVA, NAZIVOBUSTAVA, VRSTAOBUSTAVE) VALUES (@p0, @p1, @p2)", o(0), o(1), o(2))
                Sql(cn, "INSERT INTO OBRACUN5 (IDOBRACUN, IDRADNIK, IDOBUSTAVA, DATUMUGOVORA, BROJRATAOBUSTAVE, ISPLACENOKASA, IZNOSOBUSTAVE, IZNOSUVALUTI, " &
                    "NAZIVOBUSTAVA, OBRACUNATAOBUSTAVA, OPISPLACANJAUNIQUEOBR, SALDOKASA, SIFRAOPISAPLACANJAUNIQUEOBR, TECAJ, UKUPNIZNOSKREDITA, VBDIOBUSTAVA, " &
                    "VECOTPLACENOUKUPNIIZNOS, VECOTPLACENOBROJRATA, VRSTAOBUSTAVE, ZRNOBUSTAVA, PRIMATELJOBUSTAVA1) VALUES (@p0, 1, @p1, @p2, 12, 0, @p3, 0, @p4, @p3, @p4, 0, '00', 1, 600, '2340009', 0, 0, @p5, '1111111111', 'Banka')",
                    Id, o(0), #1/15/2026#, o(3), o(1), o(2))
            Next
        End Using
        Return cs
    End Function

End Class
