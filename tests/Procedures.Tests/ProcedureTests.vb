Imports Xunit

''' <summary>
''' Report procedures of database/procedures.sql on the SQL stand-in, over a small payroll run: code
''' lists and employees saved through ZalbeNex's adapters, the run's rows filled the way frmObracun fills
''' them and saved through OBRACUNDataAdapter; each procedure read the way its form reads it.
''' Two employees: Horvat (bank 2360000, Zagreb, surtax 18 %) with gross 1000, Kovač (bank 2402006,
''' Split, surtax 15 %) with gross 2000; pension 15 % + 5 % out of gross, health 16,5 % on top, personal
''' allowance 560, tax 20 % up to 500 a month and 30 % above.
''' </summary>
Public Class ProcedureTests

    Private Const Obracun As String = "2026-11-001"
    Private Shared ReadOnly Baza As String = NapraviObracun()

    ''' <summary>Adds a row with the given column/value pairs; like frmObracun, first takes over the
    ''' same-named columns of a code-list row (a NULL text as "", a NULL amount as 0).</summary>
    Private Shared Sub Dodaj(ByVal t As DataTable, ByVal izvor As DataRow, ByVal ParamArray v As Object())
        ' A new row is detached; values set here stay in it until Rows.Add, which marks it Added
        ' so the adapter's Update inserts it.
        Dim r As DataRow = t.NewRow()
        If izvor IsNot Nothing Then
            For Each c As DataColumn In izvor.Table.Columns
                If t.Columns.Contains(c.ColumnName) Then
                    ' Every source column the target also has is copied; a NULL in a String column
                    ' becomes "", and a NULL in a column of any other type becomes 0.
                    r(c.ColumnName) = If(Not IsDBNull(izvor(c)), izvor(c), If(c.DataType Is GetType(String), CObj(""), CObj(0)))
                End If
            Next
        End If
        ' The pairs are applied after the copy, so they win over copied values; an odd-length list
        ' throws on v(i + 1).
        For i As Integer = 0 To v.Length - 1 Step 2
            r(CStr(v(i))) = v(i + 1)
        Next
        t.Rows.Add(r)
    End Sub

    ''' <summary>Gives each code-list row the payment details (model, reference, payee, description; for
    ''' contributions also the bank and account) that OBRACUNDataAdapter copies onto the run's rows,
    ''' where they are required.</summary>
    Private Shared Sub Uplata(ByVal t As DataTable, ByVal sifrarnik As String)
        ' Every row gets the same details; each column name is the prefix plus the code-list name,
        ' such as MOPOREZ or PRIMATELJDOPRINOS1.
        For Each r As DataRow In t.Rows
            r("MO" & sifrarnik) = "68" : r("PO" & sifrarnik) = "8133" : r("MZ" & sifrarnik) = "68" : r("PZ" & sifrarnik) = "12345678901"
            r("PRIMATELJ" & sifrarnik & "1") = "Državni proračun" : r("PRIMATELJ" & sifrarnik & "2") = "Zagreb"
            ' The payment description repeats the row's own name, such as "Porez 20%".
            r("SIFRAOPISAPLACANJA" & sifrarnik) = "20" : r("OPISPLACANJA" & sifrarnik) = r("NAZIV" & sifrarnik)
            ' In a one-line If, both statements after Then depend on the condition, so tables
            ' without a VBDI column get neither bank nor account.
            If t.Columns.Contains("VBDI" & sifrarnik) Then r("VBDI" & sifrarnik) = "1001005" : r("ZRN" & sifrarnik) = "1863000160"
        Next
    End Sub

    ''' <summary>
    ''' Values derived from id keep the employees distinct: for id 1, JMBG becomes 0101980330001,
    ''' OIB 12345678901 and TEKUCI 3200000001, the account the bank-disk test expects. Group 1 and
    ''' scheme "0" are the rows saved in NapraviObracun.
    ''' </summary>
    Private Shared Sub Radnik(ByVal ds As ZalbeNex.RADNIKDataSet, ByVal id As Integer, ByVal prezime As String, ByVal banka As Integer, ByVal opcina As String)
        Dodaj(ds.RADNIK, Nothing, "IDRADNIK", id, "AKTIVAN", True, "PREZIME", prezime, "IME", "Ivan", "JMBG", "010198033000" & id,
              "OIB", "1234567890" & id, "DATUMRODJENJA", #1/1/1980#, "SPOL", "M", "ULICA", "Ilica", "MJESTO", "Zagreb", "KUCNIBROJ", "1",
              "OPCINARADAIDOPCINE", opcina, "OPCINASTANOVANJAIDOPCINE", opcina, "RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA", 1,
              "IDBANKE", banka, "TEKUCI", "320000000" & id, "ZBIRNINETO", False, "SIFRAOPISAPLACANJANETO", "10", "OPISPLACANJANETO", "Plaća",
              "TJEDNIFONDSATI", 40D, "KOEFICIJENT", 1D, "POSTOTAKOSLOBODJENJAODPOREZA", 0D, "IPIDENTIFIKATOR", "01",
              "UZIMAUOBZIROSNOVICEDOPRINOSA", True, "TJEDNIFONDSATISTAZ", 40D, "DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI", #1/1/2020#,
              "GODINESTAZA", 0, "MJESECISTAZA", 0, "DANISTAZA", 0, "IDBENEFICIRANI", "0")
    End Sub

    ''' <summary>
    ''' The connection string and provider are set before any adapter is obtained. Code lists are
    ''' saved before the employees, whose ids point into them, and employees before the run that
    ''' names them.
    ''' </summary>
    Private Shared Function NapraviObracun() As String
        Dim cs As String = TestSupport.TestDatabase.Create("ProceduresTests")
        ZalbeNex.Configuration.ConnectionString = cs
        ZalbeNex.DataAdapterFactory.Provider = New ZalbeNex.SimpleDataAdapterFactory

        Dim banke As New ZalbeNex.BANKEDataSet
        ' VBDIBANKE is the value the bank-disk test passes as @VBDIBANKE to pick each bank's
        ' employees.
        Dodaj(banke.BANKE, Nothing, "IDBANKE", 1, "NAZIVBANKE1", "Prva banka", "VBDIBANKE", "2360000", "ZRNBANKE", "1000000001")
        Dodaj(banke.BANKE, Nothing, "IDBANKE", 2, "NAZIVBANKE1", "Druga banka", "VBDIBANKE", "2402006", "ZRNBANKE", "1000000002")
        ZalbeNex.DataAdapterFactory.GetBANKEDataAdapter().Update(banke)
        Dim opcine As New ZalbeNex.OPCINADataSet
        ' PRIREZ is the surtax percent applied to the tax: 18 % of Horvat's 48 gives 8,64.
        Dodaj(opcine.OPCINA, Nothing, "IDOPCINE", "0001", "NAZIVOPCINE", "Zagreb", "PRIREZ", 18D)
        Dodaj(opcine.OPCINA, Nothing, "IDOPCINE", "0002", "NAZIVOPCINE", "Split", "PRIREZ", 15D)
        ZalbeNex.DataAdapterFactory.GetOPCINADataAdapter().Update(opcine)
        Dim porezi As New ZalbeNex.POREZDataSet
        ' Row order matters: row i pairs with the i-th bracket of each employee's tax list, so a
        ' single bracket is always the 20 % row.
        Dodaj(porezi.POREZ, Nothing, "IDPOREZ", 1, "NAZIVPOREZ", "Porez 20%", "STOPAPOREZA", 20D, "POREZMJESECNO", 500D, "VRIJEDIOD", #1/1/2020#, "VRIJEDIDO", #12/31/2099#)
        Dodaj(porezi.POREZ, Nothing, "IDPOREZ", 2, "NAZIVPOREZ", "Porez 30%", "STOPAPOREZA", 30D, "POREZMJESECNO", 99999D, "VRIJEDIOD", #1/1/2020#, "VRIJEDIDO", #12/31/2099#)
        Uplata(porezi.POREZ, "POREZ")
        ZalbeNex.DataAdapterFactory.GetPOREZDataAdapter().Update(porezi)
        Dim doprinosi As New ZalbeNex.DOPRINOSDataSet
        ' IDVRSTADOPRINOS 2 marks the two pension rows, summed as out-of-gross (600); kind 1 marks
        ' health, summed as on-top (495) in the summary-list test.
        Dodaj(doprinosi.DOPRINOS, Nothing, "IDDOPRINOS", 1, "NAZIVDOPRINOS", "MIO I. stup", "IDVRSTADOPRINOS", 2, "STOPA", 15D)
        Dodaj(doprinosi.DOPRINOS, Nothing, "IDDOPRINOS", 2, "NAZIVDOPRINOS", "MIO II. stup", "IDVRSTADOPRINOS", 2, "STOPA", 5D)
        Dodaj(doprinosi.DOPRINOS, Nothing, "IDDOPRINOS", 4, "NAZIVDOPRINOS", "Zdravstveno", "IDVRSTADOPRINOS", 1, "STOPA", 16.5D)
        Uplata(doprinosi.DOPRINOS, "DOPRINOS")
        ZalbeNex.DataAdapterFactory.GetDOPRINOSDataAdapter().Update(doprinosi)
        Dim skup As New ZalbeNex.SKUPPOREZAIDOPRINOSADataSet
        Dodaj(skup.SKUPPOREZAIDOPRINOSA, Nothing, "IDSKUPPOREZAIDOPRINOSA", 1, "NAZIVSKUPPOREZAIDOPRINOSA", "Redovni")
        ZalbeNex.DataAdapterFactory.GetSKUPPOREZAIDOPRINOSADataAdapter().Update(skup)
        ' OBRACUNDataAdapter looks up each employee's benefit scheme, so the employees have one.
        Dim beneficirani As New ZalbeNex.BENEFICIRANIDataSet
        Dodaj(beneficirani.BENEFICIRANI, Nothing, "IDBENEFICIRANI", "0", "NAZIVBENEFICIRANI", "Bez beneficiranog", "BROJPRIZNATIHMJESECI", 12)
        ZalbeNex.DataAdapterFactory.GetBENEFICIRANIDataAdapter().Update(beneficirani)
        Dim elementi As New ZalbeNex.ELEMENTDataSet
        ' Row 0 of this table is the source Dodaj copies into each employee's OBRACUN2 row.
        Dodaj(elementi.ELEMENT, Nothing, "IDELEMENT", 10, "NAZIVELEMENT", "Redovni rad", "IDVRSTAELEMENTA", 2)
        ZalbeNex.DataAdapterFactory.GetELEMENTDataAdapter().Update(elementi)

        Dim radnici As New ZalbeNex.RADNIKDataSet
        Radnik(radnici, 1, "Horvat", 1, "0001")
        Radnik(radnici, 2, "Kovač", 2, "0002")
        ' Call New invokes Update on an adapter that is never held in a variable.
        Call New ZalbeNex.RADNIKDataAdapter().Update(radnici)

        Dim ds As New ZalbeNex.OBRACUNDataSet
        ' OSNOVNIOO 560 is the allowance that each employee's ISKORISTENOOO repeats below.
        Dodaj(ds.OBRACUN, Nothing, "IDOBRACUN", Obracun, "VRSTAOBRACUNA", "PL", "MJESECOBRACUNA", "11", "GODINAOBRACUNA", "2026",
              "MJESECISPLATE", "12", "GODINAISPLATE", "2026", "DATUMISPLATE", #12/10/2026#, "tjednifondsatiobracun", 40, "MJESECNIFONDSATIOBRACUN", 168,
              "OSNOVNIOO", 560D, "OBRACUNSKAOSNOVICA", 1000D, "DATUMOBRACUNASTAZA", #11/30/2026#, "OBRPOSTOTNIH", False, "OBRFIKSNIH", False,
              "OBRKREDITNIH", False, "ZAKLJ", False)
        ' Per employee: gross, surtax, tax per bracket (base, amount).
        For Each o As Object() In {New Object() {1, "0001", 1000D, 8.64D, New Decimal() {240D, 48D}},
                                   New Object() {2, "0002", 2000D, 39.3D, New Decimal() {500D, 100D, 540D, 162D}}}
            ' The listed figures follow from the rates. Horvat: 1000 − 200 pension = 800, − 560 =
            ' 240 at 20 % = 48, net 800 − 48 − 8,64 = 743,36. Kovač: 2000 − 400 = 1600, − 560 =
            ' 1040; 500 at 20 % = 100, 540 at 30 % = 162, net 1600 − 262 − 39,3 = 1298,7.
            Dim id As Integer = CInt(o(0)), bruto As Decimal = CDec(o(2)), porez As Decimal() = CType(o(4), Decimal())
            ' Per-employee header; o(3) is the surtax worked out above.
            Dodaj(ds.OBRACUN1, Nothing, "IDOBRACUN", Obracun, "IDRADNIK", id, "SIFRAOPCINESTANOVANJA", o(1), "KOEFICIJENT", 1D,
                  "OBRACUNSKIKOEFICIJENT", 1D, "OBRACUNATIPRIREZ", o(3), "faktoo", 1D, "ISKORISTENOOO", 560D, "IPIDENTIFIKATOR", "01")
            Dodaj(ds.OBRACUN2, elementi.ELEMENT.Rows(0), "IDOBRACUN", Obracun, "IDRADNIK", id, "NAZIVVRSTAELEMENT", "Bruto",
                  "ELEMENTRAZDOBLJEOD", #11/1/2026#, "ELEMENTRAZDOBLJEDO", #11/30/2026#, "OBRSATI", 168D, "OBRSATNICA", 0D, "OBRPOSTOTAK", 100D, "OBRIZNOS", bruto)
            For Each d As DataRow In doprinosi.DOPRINOS.Rows
                Dodaj(ds.OBRACUN3, d, "IDOBRACUN", Obracun, "IDRADNIK", id, "OSNOVICADOPRINOS", bruto, "OBRACUNATIDOPRINOS", bruto * CDec(d("STOPA")) / 100)
            Next
            ' porez holds base/amount pairs, so Length \ 2 gives the bracket count: one for
            ' Horvat, two for Kovač.
            For i As Integer = 0 To porez.Length \ 2 - 1
                Dodaj(ds.OBRACUN4, porezi.POREZ.Rows(i), "IDOBRACUN", Obracun, "IDRADNIK", id, "OSNOVICAPOREZ", porez(2 * i), "OBRACUNATIPOREZ", porez(2 * i + 1))
            Next
        Next
        ' One Update saves the header, the employee rows and the element, contribution and tax
        ' rows of the run.
        Call New ZalbeNex.OBRACUNDataAdapter().Update(ds)
        Return cs
    End Function

    ''' <summary>
    ''' Each bank has exactly one employee, so one row comes back, and its net matches the trace in
    ''' NapraviObracun.
    ''' </summary>
    <Fact>
    Public Sub DisketaZaBankuDajeNetoSvakogRadnikaTeBanke()
        ' As frmDisketaZABA: two VarChar parameters, filled into a DataTable, the header total by Compute.
        For Each b As Object() In {New Object() {"2360000", "Horvat", "3200000001", 743.36D}, New Object() {"2402006", "Kovač", "3200000002", 1298.7D}}
            Dim t As New DataTable
            Using cn As New SqlConnection(Baza)
                Dim cmd As New SqlCommand("S_OD_DISKETE_ZA_BANKE", cn)
                cmd.CommandType = CommandType.StoredProcedure
                cmd.Parameters.Add("@IDOBRACUN", SqlDbType.VarChar).Value = Obracun
                cmd.Parameters.Add("@VBDIBANKE", SqlDbType.VarChar).Value = b(0)
                ' Fill opens the closed connection itself and closes it again when done.
                Call New SqlDataAdapter(cmd).Fill(t)
            End Using
            Assert.Equal(1, t.Rows.Count)
            Assert.Equal(b(1), t.Rows(0)("PREZIME"))
            Assert.Equal(b(2), t.Rows(0)("TEKUCI"))
            ' With a single row, the Compute sum equals that employee's net.
            Assert.Equal(CDec(b(3)), CDec(t.Compute("Sum(UKUPNOZAISPLATU)", "")))
        Next
    End Sub

    <Fact>
    Public Sub RekapitulacijaPorezaZbrajaPorezPoOpcini()
        ' As frmRekapitulacije: the designer command dbo.[S_OD_REKAP_POREZ] filled into the POREZ table.
        Dim t As New DataTable("POREZ")
        Using cn As New SqlConnection(Baza)
            Dim cmd As New SqlCommand("dbo.[S_OD_REKAP_POREZ]", cn)
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Parameters.Add(New SqlParameter("@IDOBRACUN", SqlDbType.VarChar, 11)).Value = Obracun
            Call New SqlDataAdapter(cmd).Fill(t)
        End Using
        ' Zagreb has only Horvat's one bracket, 48; Split sums Kovač's two brackets, 100 + 162 =
        ' 262, on bases 500 + 540 = 1040.
        Assert.Equal(48D, CDec(t.Compute("Sum(OBRACUNATO)", "SIFRAOPCINESTANOVANJA = '0001'")))
        Assert.Equal(262D, CDec(t.Compute("Sum(OBRACUNATO)", "SIFRAOPCINESTANOVANJA = '0002'")))
        Assert.Equal(1040D, CDec(t.Compute("Sum(OSNOVICA)", "SIFRAOPCINESTANOVANJA = '0002'")))
        ' The municipality name comes back alongside the code, so the row joins OPCINA.
        Assert.Equal("Split", t.Select("SIFRAOPCINESTANOVANJA = '0002'")(0)("NAZIVOPCINE"))
    End Sub

    <Fact>
    Public Sub ZbirnaListaZbrajaBrutoIDoprinose()
        ' As frmZbirnaListaIznosaObracunaZAP1: the designer command with @RETURN_VALUE, filled into a DataSet.
        Dim ds As New DataSet
        Using cn As New SqlConnection(Baza)
            Dim cmd As New SqlCommand("dbo.[S_OD_ZBIRNA_LISTA_IZNOSA_ZA_OBRACUN]", cn)
            cmd.CommandType = CommandType.StoredProcedure
            ' The return value is declared as the form declares it but never read here.
            cmd.Parameters.Add(New SqlParameter("@RETURN_VALUE", SqlDbType.Int, 4, ParameterDirection.ReturnValue, False, 0, 0, "", DataRowVersion.Current, Nothing))
            cmd.Parameters.Add(New SqlParameter("@IDOBRACUN", SqlDbType.VarChar, 11))
            Dim da As New SqlDataAdapter(cmd)
            da.SelectCommand.Parameters("@idobracun").Value = Obracun
            da.Fill(ds)
        End Using
        ' Fill into a DataSet without a table name puts the first result set in a table named
        ' "Table".
        Dim r As DataRow = ds.Tables("Table").Rows(0)
        ' The totals are 1000 + 2000 gross, and 150 + 300, 50 + 100 and 165 + 330 for the three
        ' contributions.
        Assert.Equal(3000D, CDec(r("UKUPNOBRUTO")))
        Assert.Equal(600D, CDec(r("UKUPNODOPRINOSIIZ")))
        Assert.Equal(450D, CDec(r("UKUPNOMIOI")))
        Assert.Equal(150D, CDec(r("UKUPNOMIOII")))
        Assert.Equal(495D, CDec(r("UKUPNOZDRO")))
        Assert.Equal(495D, CDec(r("UKUPNODOPRINOSINA")))
        Assert.Equal(2, CInt(r("BROJRADNIKA")))
    End Sub

End Class
