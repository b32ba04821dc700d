Imports NetAdvantage

''' <summary>
''' A small computed payroll run on the SQL stand-in, saved the way ProcedureTests saves it (code lists
''' and employees through ZalbeNex's adapters, the run through OBRACUNDataAdapter), plus the employer
''' (KORISNIK, the payer of the orders); the crisis-tax row the order screen reads is the catalog's own.
''' Horvat (ZABA, 2360000, Zagreb) nets 743,36, Kovač (Erste, 2402006, Split) 1.298,70.
''' </summary>
Friend Module Obracun

    ''' <summary>
    ''' Key of the run, written as IDOBRACUN into every run row and used by the tests to find the
    ''' run's saved orders.
    ''' </summary>
    Public Const Sifra As String = "2026-11-001"
    ''' <summary>
    ''' Cached connection string. It stays Nothing until Baza finishes, so a setup that throws is
    ''' tried again on the next call.
    ''' </summary>
    Private m_sBaza As String

    ''' <summary>
    ''' A new row is filled first from those columns of the source row that the target also has,
    ''' with DBNull replaced by "" for strings and 0 for other types. The name/value pairs then
    ''' override them; v needs an even length, or v(i + 1) runs past its end.
    ''' </summary>
    Private Sub Dodaj(ByVal t As DataTable, ByVal izvor As DataRow, ByVal ParamArray v As Object())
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

    Private Sub Uplata(ByVal t As DataTable, ByVal sifrarnik As String)
        For Each r As DataRow In t.Rows
            ' Column names are built from the code-list name, e.g. "MOPOREZ" and
            ' "PRIMATELJPOREZ1", so one routine fills both POREZ and DOPRINOS.
            r("MO" & sifrarnik) = "68" : r("PO" & sifrarnik) = "8133" : r("MZ" & sifrarnik) = "68" : r("PZ" & sifrarnik) = "12345678901"
            r("PRIMATELJ" & sifrarnik & "1") = "Državni proračun" : r("PRIMATELJ" & sifrarnik & "2") = "Zagreb"
            ' The payment description repeats the row's own name, e.g. "Porez 20%".
            r("SIFRAOPISAPLACANJA" & sifrarnik) = "20" : r("OPISPLACANJA" & sifrarnik) = r("NAZIV" & sifrarnik)
            ' VBDI and ZRN are set only in a table that has those columns.
            If t.Columns.Contains("VBDI" & sifrarnik) Then r("VBDI" & sifrarnik) = "1001005" : r("ZRN" & sifrarnik) = "1863000160"
        Next
    End Sub

    Private Sub Radnik(ByVal ds As ZalbeNex.RADNIKDataSet, ByVal id As Integer, ByVal prezime As String, ByVal banka As Integer, ByVal opcina As String)
        ' The id suffixes keep each employee's values distinct. Employee 1 gets TEKUCI 3200000001,
        ' which joined to ZABA's VBDI gives the 2360000-3200000001 that the order tests expect.
        Dodaj(ds.RADNIK, Nothing, "IDRADNIK", id, "AKTIVAN", True, "PREZIME", prezime, "IME", "Ivan", "JMBG", "010198033000" & id,
              "OIB", "1234567890" & id, "DATUMRODJENJA", #1/1/1980#, "SPOL", "M", "ULICA", "Ilica", "MJESTO", "Zagreb", "KUCNIBROJ", "1",
              "OPCINARADAIDOPCINE", opcina, "OPCINASTANOVANJAIDOPCINE", opcina, "RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA", 1,
              "IDBANKE", banka, "TEKUCI", "320000000" & id, "ZBIRNINETO", False, "SIFRAOPISAPLACANJANETO", "10", "OPISPLACANJANETO", "Plaća",
              "TJEDNIFONDSATI", 40D, "KOEFICIJENT", 1D, "POSTOTAKOSLOBODJENJAODPOREZA", 0D, "IPIDENTIFIKATOR", "01",
              "UZIMAUOBZIROSNOVICEDOPRINOSA", True, "TJEDNIFONDSATISTAZ", 40D, "DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI", #1/1/2020#,
              "GODINESTAZA", 0, "MJESECISTAZA", 0, "DANISTAZA", 0, "IDBENEFICIRANI", "0")
    End Sub

    ''' <summary>Makes the catalog once per test run and points the program (modGlobal, ZalbeNex) at it.</summary>
    Public Function Baza() As String
        If m_sBaza IsNot Nothing Then Return m_sBaza
        Dim cs As String = TestSupport.TestDatabase.Create("PaymentsTests")
        ZalbeNex.Configuration.ConnectionString = cs
        ' The program keeps its own connection string in a field of modGlobal, so the field is set
        ' through reflection on the assembly that holds the order screen.
        GetType(frmVirmaniNEWCONCEPTNEWCONCEPT).Assembly.GetType("NetAdvantage.modGlobal").GetField("g_sCnnString").SetValue(Nothing, cs)
        ZalbeNex.DataAdapterFactory.Provider = New ZalbeNex.SimpleDataAdapterFactory

        Using cn As New SqlConnection(cs)
            cn.Open()
            ' The employer row is replaced rather than added to. @m fills both KORISNIK1MJESTO and
            ' NADLEZNAPU, and VBDI 2484008 with account 1100000001 becomes the payer account
            ' 2484008-1100000001. RKP is the literal 12345 that the payout-list test reads back.
            Dim cmd As New SqlCommand("DELETE FROM KORISNIK; INSERT INTO KORISNIK (IDKORISNIK, EMAIL, KONTAKTFAX, KONTAKTOSOBA, KONTAKTTELEFON, KORISNIK1ADRESA, KORISNIK1MJESTO, " &
                "KORISNIK1NAZIV, KORISNIK1VBDI, KORISNIK1ZIRO, KORISNIK2ADRESA, KORISNIK2MJESTO, KORISNIK2NAZIV, KORISNIK2VBDI, KORISNIK2ZIRO, MBKORISNIK, " &
                "MBKORISNIKJEDINICA, NADLEZNAPU, OIBKORISNIK, RKP, STAZUKOEFICIJENTU) VALUES (1, @e, '', @o, '', @a, @m, @n, @v, @z, '', '', '', '', '', " &
                "@mb, @mbj, @m, @oib, 12345, 0)", cn)
            For Each p As Object() In {New Object() {"@e", "ured@firma.hr"}, New Object() {"@o", "Ana"}, New Object() {"@a", "Glavna 1"},
                                       New Object() {"@m", "Zagreb"}, New Object() {"@n", "Firma d.o.o."}, New Object() {"@v", "2484008"},
                                       New Object() {"@z", "1100000001"}, New Object() {"@mb", "01234567"}, New Object() {"@mbj", "0001"},
                                       New Object() {"@oib", "98765432109"}}
                cmd.Parameters.AddWithValue(CStr(p(0)), p(1))
            Next
            cmd.ExecuteNonQuery()
        End Using

        Dim banke As New ZalbeNex.BANKEDataSet
        Dodaj(banke.BANKE, Nothing, "IDBANKE", 1, "NAZIVBANKE1", "Zagrebačka banka", "VBDIBANKE", "2360000", "ZRNBANKE", "1000000001")
        Dodaj(banke.BANKE, Nothing, "IDBANKE", 2, "NAZIVBANKE1", "Erste banka", "VBDIBANKE", "2402006", "ZRNBANKE", "1000000002")
        ZalbeNex.DataAdapterFactory.GetBANKEDataAdapter().Update(banke)
        Dim opcine As New ZalbeNex.OPCINADataSet
        Dodaj(opcine.OPCINA, Nothing, "IDOPCINE", "0001", "NAZIVOPCINE", "Zagreb", "PRIREZ", 18D, "VBDIOPCINA", "1001005", "ZRNOPCINA", "1863000160")
        Dodaj(opcine.OPCINA, Nothing, "IDOPCINE", "0002", "NAZIVOPCINE", "Split", "PRIREZ", 15D, "VBDIOPCINA", "1001005", "ZRNOPCINA", "1863000160")
        ZalbeNex.DataAdapterFactory.GetOPCINADataAdapter().Update(opcine)
        Dim porezi As New ZalbeNex.POREZDataSet
        ' There are two brackets: 20 % on the first 500 of the monthly base and 30 % above it.
        ' Horvat's base is 1000 − 200 pension − 560 allowance = 240, which gives 48. Kovač's is
        ' 2000 − 400 − 560 = 1040, which gives 500 × 20 % + 540 × 30 % = 100 + 162.
        Dodaj(porezi.POREZ, Nothing, "IDPOREZ", 1, "NAZIVPOREZ", "Porez 20%", "STOPAPOREZA", 20D, "POREZMJESECNO", 500D, "VRIJEDIOD", #1/1/2020#, "VRIJEDIDO", #12/31/2099#)
        Dodaj(porezi.POREZ, Nothing, "IDPOREZ", 2, "NAZIVPOREZ", "Porez 30%", "STOPAPOREZA", 30D, "POREZMJESECNO", 99999D, "VRIJEDIOD", #1/1/2020#, "VRIJEDIDO", #12/31/2099#)
        Uplata(porezi.POREZ, "POREZ")
        ZalbeNex.DataAdapterFactory.GetPOREZDataAdapter().Update(porezi)
        Dim doprinosi As New ZalbeNex.DOPRINOSDataSet
        ' The net amounts the tests expect deduct only the two pension rows: 1000 − 150 − 50 − 48
        ' − 8,64 = 743,36. Each contribution order sums one row over both employees, e.g. health
        ' 165 + 330 = 495.
        Dodaj(doprinosi.DOPRINOS, Nothing, "IDDOPRINOS", 1, "NAZIVDOPRINOS", "MIO I. stup", "IDVRSTADOPRINOS", 2, "STOPA", 15D)
        Dodaj(doprinosi.DOPRINOS, Nothing, "IDDOPRINOS", 2, "NAZIVDOPRINOS", "MIO II. stup", "IDVRSTADOPRINOS", 2, "STOPA", 5D)
        Dodaj(doprinosi.DOPRINOS, Nothing, "IDDOPRINOS", 4, "NAZIVDOPRINOS", "Zdravstveno", "IDVRSTADOPRINOS", 1, "STOPA", 16.5D)
        Uplata(doprinosi.DOPRINOS, "DOPRINOS")
        ZalbeNex.DataAdapterFactory.GetDOPRINOSDataAdapter().Update(doprinosi)
        Dim skup As New ZalbeNex.SKUPPOREZAIDOPRINOSADataSet
        Dodaj(skup.SKUPPOREZAIDOPRINOSA, Nothing, "IDSKUPPOREZAIDOPRINOSA", 1, "NAZIVSKUPPOREZAIDOPRINOSA", "Redovni")
        ZalbeNex.DataAdapterFactory.GetSKUPPOREZAIDOPRINOSADataAdapter().Update(skup)
        Dim beneficirani As New ZalbeNex.BENEFICIRANIDataSet
        ' "0" is the IDBENEFICIRANI that each employee row refers to.
        Dodaj(beneficirani.BENEFICIRANI, Nothing, "IDBENEFICIRANI", "0", "NAZIVBENEFICIRANI", "Bez beneficiranog", "BROJPRIZNATIHMJESECI", 12)
        ZalbeNex.DataAdapterFactory.GetBENEFICIRANIDataAdapter().Update(beneficirani)
        Dim elementi As New ZalbeNex.ELEMENTDataSet
        Dodaj(elementi.ELEMENT, Nothing, "IDELEMENT", 10, "NAZIVELEMENT", "Redovni rad", "IDVRSTAELEMENTA", 2)
        ZalbeNex.DataAdapterFactory.GetELEMENTDataAdapter().Update(elementi)

        Dim radnici As New ZalbeNex.RADNIKDataSet
        Radnik(radnici, 1, "Horvat", 1, "0001")
        Radnik(radnici, 2, "Kovač", 2, "0002")
        ' Code lists are saved first, then employees, and the run last, because the run's rows
        ' refer to both.
        Call New ZalbeNex.RADNIKDataAdapter().Update(radnici)

        Dim ds As New ZalbeNex.OBRACUNDataSet
        Dodaj(ds.OBRACUN, Nothing, "IDOBRACUN", Sifra, "VRSTAOBRACUNA", "PL", "MJESECOBRACUNA", "11", "GODINAOBRACUNA", "2026",
              "MJESECISPLATE", "12", "GODINAISPLATE", "2026", "DATUMISPLATE", #12/10/2026#, "tjednifondsatiobracun", 40, "MJESECNIFONDSATIOBRACUN", 168,
              "OSNOVNIOO", 560D, "OBRACUNSKAOSNOVICA", 1000D, "DATUMOBRACUNASTAZA", #11/30/2026#, "OBRPOSTOTNIH", False, "OBRFIKSNIH", False,
              "OBRKREDITNIH", False, "ZAKLJ", False)
        ' Per employee: gross, surtax, tax per bracket (base, amount).
        For Each o As Object() In {New Object() {1, "0001", 1000D, 8.64D, New Decimal() {240D, 48D}},
                                   New Object() {2, "0002", 2000D, 39.3D, New Decimal() {500D, 100D, 540D, 162D}}}
            ' Surtax is the municipality rate on the tax: 48 × 18 % = 8,64 in Zagreb and (100 +
            ' 162) × 15 % = 39,3 in Split.
            Dim id As Integer = CInt(o(0)), bruto As Decimal = CDec(o(2)), porez As Decimal() = CType(o(4), Decimal())
            Dodaj(ds.OBRACUN1, Nothing, "IDOBRACUN", Sifra, "IDRADNIK", id, "SIFRAOPCINESTANOVANJA", o(1), "KOEFICIJENT", 1D,
                  "OBRACUNSKIKOEFICIJENT", 1D, "OBRACUNATIPRIREZ", o(3), "faktoo", 1D, "ISKORISTENOOO", 560D, "IPIDENTIFIKATOR", "01")
            ' The gross row starts from element 10's columns, so its element data matches the
            ' catalog.
            Dodaj(ds.OBRACUN2, elementi.ELEMENT.Rows(0), "IDOBRACUN", Sifra, "IDRADNIK", id, "NAZIVVRSTAELEMENT", "Bruto",
                  "ELEMENTRAZDOBLJEOD", #11/1/2026#, "ELEMENTRAZDOBLJEDO", #11/30/2026#, "OBRSATI", 168D, "OBRSATNICA", 0D, "OBRPOSTOTAK", 100D, "OBRIZNOS", bruto)
            For Each d As DataRow In doprinosi.DOPRINOS.Rows
                ' There is one OBRACUN3 row per contribution, copied from the catalog row, with
                ' the whole gross as its base, e.g. 1000 × 16,5 / 100 = 165.
                Dodaj(ds.OBRACUN3, d, "IDOBRACUN", Sifra, "IDRADNIK", id, "OSNOVICADOPRINOS", bruto, "OBRACUNATIDOPRINOS", bruto * CDec(d("STOPA")) / 100)
            Next
            ' Pair i is stored against POREZ row i, so Horvat gets only the 20 % bracket and Kovač
            ' gets both.
            For i As Integer = 0 To porez.Length \ 2 - 1
                Dodaj(ds.OBRACUN4, porezi.POREZ.Rows(i), "IDOBRACUN", Sifra, "IDRADNIK", id, "OSNOVICAPOREZ", porez(2 * i), "OBRACUNATIPOREZ", porez(2 * i + 1))
            Next
        Next
        Call New ZalbeNex.OBRACUNDataAdapter().Update(ds)
        ' The string is cached only after every save has succeeded.
        m_sBaza = cs
        Return cs
    End Function

End Module
