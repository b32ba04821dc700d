Imports Xunit

''' <summary>
''' The payroll data layer against the SQL stand-in: an employee and a payroll run saved through
''' their adapters and read back, and the optimistic-concurrency check.
''' </summary>
Public Class AdapterTests

    ''' <summary>
    ''' The catalog is created and seeded once for the class; the constructor then points the
    ''' library at it for each test.
    ''' </summary>
    Private Shared ReadOnly Baza As String = PripremiBazu()

    ''' <summary>
    ''' Seeds the rows the employee and payroll rows below refer to: municipality 0001, tax set 1,
    ''' banks 1 and 2, insurance basis 01, element 10, benefit 1 and personal allowance 1. Bank 2 is
    ''' inserted without NAZIVBANKE3.
    ''' </summary>
    Private Shared Function PripremiBazu() As String
        Dim cs As String = TestSupport.TestDatabase.Create("ZalbeNexTests")
        Using cn As New SqlConnection(cs)
            cn.Open()
            For Each sql As String In New String() {
                "INSERT INTO OPCINA (IDOPCINE, NAZIVOPCINE, PRIREZ, VBDIOPCINA, ZRNOPCINA) VALUES ('0001', 'Zagreb', 18, '2360000', '1234567890')",
                "INSERT INTO SKUPPOREZAIDOPRINOSA (IDSKUPPOREZAIDOPRINOSA, NAZIVSKUPPOREZAIDOPRINOSA) VALUES (1, 'Redovni')",
                "INSERT INTO BANKE (IDBANKE, NAZIVBANKE1, NAZIVBANKE2, NAZIVBANKE3, VBDIBANKE, ZRNBANKE) VALUES (1, 'Banka', 'B2', 'B3', '2360000', '1100000000')",
                "INSERT INTO BANKE (IDBANKE, NAZIVBANKE1, NAZIVBANKE2, VBDIBANKE, ZRNBANKE) VALUES (2, 'Druga', 'D2', '2400000', '1100000001')",
                "INSERT INTO OSNOVAOSIGURANJA (IDOSNOVAOSIGURANJA, NAZIVOSNOVAOSIGURANJA) VALUES ('01', 'Osnovno')",
                "INSERT INTO ELEMENT (IDELEMENT, NAZIVELEMENT, IDVRSTAELEMENTA, IDOSNOVAOSIGURANJA) VALUES (10, 'Redovni rad', 1, '01')",
                "INSERT INTO BENEFICIRANI (IDBENEFICIRANI, NAZIVBENEFICIRANI, BROJPRIZNATIHMJESECI) VALUES ('1', 'Bez beneficiranog', 12)",
                "INSERT INTO OSOBNIODBITAK (IDOSOBNIODBITAK, NAZIVOSOBNIODBITAK, FAKTOROSOBNOGODBITKA) VALUES (1, 'Osnovni', 1)"}
                Call New SqlCommand(sql, cn).ExecuteNonQuery()
            Next
        End Using
        Return cs
    End Function

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this runs before every test.
    ''' CodeListAdapterTests sets the same shared property to its own catalog, and this resets it.
    ''' </summary>
    Public Sub New()
        ' As the program does at start: the library's connection string points at the catalog.
        ZalbeNex.Configuration.ConnectionString = Baza
    End Sub

    ''' <summary>
    ''' Adds a complete employee row under the given id without saving it. The caller can set one
    ''' more field on the returned row, such as the bank, benefit or title, before calling Update.
    ''' </summary>
    Private Shared Function NoviRadnik(ByVal ds As ZalbeNex.RADNIKDataSet, ByVal id As Integer) As ZalbeNex.RADNIKDataSet.RADNIKRow
        Dim r As ZalbeNex.RADNIKDataSet.RADNIKRow = ds.RADNIK.NewRADNIKRow()
        r.IDRADNIK = id : r.AKTIVAN = True : r.PREZIME = "Horvat" : r.IME = "Ivan"
        r.JMBG = "0101980330001" : r.OIB = "12345678903" : r.DATUMRODJENJA = #1/1/1980# : r.SPOL = "M"
        r.ulica = "Ilica" : r.mjesto = "Zagreb" : r.kucnibroj = "1"
        r.OPCINARADAIDOPCINE = "0001" : r.OPCINASTANOVANJAIDOPCINE = "0001"
        r.RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA = 1 : r.IDBANKE = 1 : r.TEKUCI = "3200000000"
        r.ZBIRNINETO = False : r.SIFRAOPISAPLACANJANETO = "10" : r.OPISPLACANJANETO = "Plaća"
        r.TJEDNIFONDSATI = 40 : r.KOEFICIJENT = 2 : r.POSTOTAKOSLOBODJENJAODPOREZA = 0
        r.IPIDENTIFIKATOR = "01" : r.UZIMAUOBZIROSNOVICEDOPRINOSA = True : r.TJEDNIFONDSATISTAZ = 40
        ' Ten years of service are dated 30 November 2026, the same date the payroll run uses for
        ' seniority, so no time is added between them.
        r.DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI = #11/30/2026# : r.GODINESTAZA = 10 : r.MJESECISTAZA = 0 : r.DANISTAZA = 0
        ds.RADNIK.AddRADNIKRow(r)
        Return r
    End Function

    <Fact>
    Public Sub RadnikSDjecomSeSpremaIUcitava()
        Dim ds As New ZalbeNex.RADNIKDataSet
        NoviRadnik(ds, 1)
        ' The two child rows share IDRADNIK 1 with the parent: RADNIK1 charges element 10 for 160
        ' hours and RADNIK3 adds personal allowance 1.
        Dim r1 As ZalbeNex.RADNIKDataSet.RADNIK1Row = ds.RADNIK1.NewRADNIK1Row()
        r1.IDRADNIK = 1 : r1.ELEMENTZADUZENJEIDELEMENT = 10 : r1.ZADSATI = 160 : r1.ZADSATNICA = 0 : r1.ZADPOSTOTAK = 0 : r1.ZADIZNOS = 0
        ds.RADNIK1.AddRADNIK1Row(r1)
        Dim r3 As ZalbeNex.RADNIKDataSet.RADNIK3Row = ds.RADNIK3.NewRADNIK3Row()
        r3.IDRADNIK = 1 : r3.OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK = 1
        ds.RADNIK3.AddRADNIK3Row(r3)
        ' One Update on the parent adapter saves RADNIK together with its RADNIK1 and RADNIK3
        ' rows.
        Call New ZalbeNex.RADNIKDataAdapter().Update(ds)

        Dim procitano As New ZalbeNex.RADNIKDataSet
        ' The read-back names (municipality, element, allowance) were never set on the saved rows.
        ' The adapter takes them from the seeded reference rows when it fills the dataset.
        Assert.True(New ZalbeNex.RADNIKDataAdapter().FillByIDRADNIK(procitano, 1))
        Assert.Equal("Horvat", procitano.RADNIK(0).PREZIME)
        Assert.Equal("Zagreb", procitano.RADNIK(0).OPCINASTANOVANJANAZIVOPCINE)
        Assert.Equal(1, procitano.RADNIK1.Count)
        Assert.Equal("Redovni rad", procitano.RADNIK1(0).ELEMENTZADUZENJENAZIVELEMENT)
        Assert.Equal(160D, procitano.RADNIK1(0).ZADSATI)
        Assert.Equal("Osnovni", procitano.RADNIK3(0).NAZIVOSOBNIODBITAK)
    End Sub

    <Fact>
    Public Sub ObracunSRadnicimaSeSpremaIUcitava()
        Dim radnici As New ZalbeNex.RADNIKDataSet
        ' Employee 2 must be saved before the run, because the OBRACUN1 row below refers to it by
        ' IDRADNIK.
        NoviRadnik(radnici, 2).IDBENEFICIRANI = "1"
        Call New ZalbeNex.RADNIKDataAdapter().Update(radnici)
        Dim ds As New ZalbeNex.OBRACUNDataSet
        Dim o As ZalbeNex.OBRACUNDataSet.OBRACUNRow = ds.OBRACUN.NewOBRACUNRow()
        ' The string key 2026-12-001 ties the run header to its OBRACUN1 row.
        o.IDOBRACUN = "2026-12-001" : o.VRSTAOBRACUNA = "PL" : o.MJESECOBRACUNA = "11" : o.GODINAOBRACUNA = "2026"
        o.MJESECISPLATE = "12" : o.GODINAISPLATE = "2026" : o.DATUMISPLATE = #12/10/2026#
        o.tjednifondsatiobracun = 40 : o.MJESECNIFONDSATIOBRACUN = 168 : o.OSNOVNIOO = 560 : o.OBRACUNSKAOSNOVICA = 5000
        o.DATUMOBRACUNASTAZA = #11/30/2026# : o.OBRPOSTOTNIH = False : o.OBRFIKSNIH = False : o.OBRKREDITNIH = False : o.ZAKLJ = False
        ds.OBRACUN.AddOBRACUNRow(o)
        Dim o1 As ZalbeNex.OBRACUNDataSet.OBRACUN1Row = ds.OBRACUN1.NewOBRACUN1Row()
        o1.IDOBRACUN = "2026-12-001" : o1.IDRADNIK = 2 : o1.SIFRAOPCINESTANOVANJA = "0001" : o1.KOEFICIJENT = 2
        o1.OBRACUNSKIKOEFICIJENT = 2 : o1.OBRACUNATIPRIREZ = 0 : o1.faktoo = 1 : o1.IPIDENTIFIKATOR = "01"
        ds.OBRACUN1.AddOBRACUN1Row(o1)
        ' The OBRACUN1 row sets no name or seniority percentage. The assertions expect PREZIME and
        ' POSTOTAKNASTAZ to come back from employee 2 by the time the run is read.
        Call New ZalbeNex.OBRACUNDataAdapter().Update(ds)

        Dim procitano As New ZalbeNex.OBRACUNDataSet
        Assert.True(New ZalbeNex.OBRACUNDataAdapter().FillByIDOBRACUN(procitano, "2026-12-001"))
        Assert.Equal("PL", procitano.OBRACUN(0).VRSTAOBRACUNA)
        Assert.Equal(1, procitano.OBRACUN1.Count)
        Assert.Equal("Horvat", procitano.OBRACUN1(0).PREZIME)
        ' 10 years of service at the run's seniority date, half a percent per year.
        Assert.Equal(5D, procitano.OBRACUN1(0).POSTOTAKNASTAZ)
    End Sub

    <Fact>
    Public Sub RadnikBezTituleSeSprema()
        ' As the employee dialog saves: a title code of 0 stands for none and has no TITULA row.
        ZalbeNex.DataAdapterFactory.Provider = New ZalbeNex.SimpleDataAdapterFactory
        Dim ds As New ZalbeNex.RADNIKDataSet
        ' Title 0 has no TITULA row; the count afterwards shows the employee is still stored.
        NoviRadnik(ds, 6).IDTITULA = 0
        ZalbeNex.DataAdapterFactory.GetRADNIKDataAdapter().Update(ds)
        Using cn As New SqlConnection(Baza)
            cn.Open()
            Assert.Equal(1, CInt(New SqlCommand("SELECT COUNT(*) FROM RADNIK WHERE IDRADNIK = 6", cn).ExecuteScalar()))
        End Using
    End Sub

    <Fact>
    Public Sub TitulaKojuImaRadnikSeNeBrise()
        ' RADNIK has no foreign key on IDTITULA, so the title's list looks at RADNIK itself.
        ZalbeNex.DataAdapterFactory.Provider = New ZalbeNex.SimpleDataAdapterFactory
        Dim radnici As New ZalbeNex.RADNIKDataSet
        ' The title row is inserted before the employee is saved, so employee 7 refers to an
        ' existing title 5.
        NoviRadnik(radnici, 7).IDTITULA = 5
        Using cn As New SqlConnection(Baza)
            cn.Open()
            Call New SqlCommand("INSERT INTO TITULA (IDTITULA, NAZIVTITULA) VALUES (5, 'dr.')", cn).ExecuteNonQuery()
        End Using
        ZalbeNex.DataAdapterFactory.GetRADNIKDataAdapter().Update(radnici)
        Dim da As ZalbeNex.ITITULADataAdapter = ZalbeNex.DataAdapterFactory.GetTITULADataAdapter()
        Dim ds As New ZalbeNex.TITULADataSet
        da.Fill(ds, 5)
        ds.TITULA(0).Delete()
        ' The count that follows shows the refused delete left title 5 in the database.
        Assert.Throws(Of ZalbeNex.TITULADataAdapter.RADNIKInvalidDeleteException)(Sub() da.Update(ds))
        Using cn As New SqlConnection(Baza)
            cn.Open()
            Assert.Equal(1, CInt(New SqlCommand("SELECT COUNT(*) FROM TITULA WHERE IDTITULA = 5", cn).ExecuteScalar()))
        End Using
    End Sub

    <Fact>
    Public Sub PromjenaIspodRuke_DataChanged()
        Dim ds As New ZalbeNex.RADNIKDataSet
        NoviRadnik(ds, 3)
        Dim da As New ZalbeNex.RADNIKDataAdapter
        da.Update(ds)
        ds = New ZalbeNex.RADNIKDataSet
        ' The row is read back first, so the adapter holds the stored values to compare against on
        ' the next Update.
        da.FillByIDRADNIK(ds, 3)
        Using cn As New SqlConnection(Baza)
            cn.Open()
            ' Another connection changes PREZIME. The local edit touches only IME, yet Update
            ' still throws, because the stored row no longer matches the one that was read.
            Call New SqlCommand("UPDATE RADNIK SET PREZIME = 'Kovač' WHERE IDRADNIK = 3", cn).ExecuteNonQuery()
        End Using
        ds.RADNIK(0).IME = "Ana"
        Assert.Throws(Of ZalbeNex.RADNIKDataAdapter.RADNIKDataChangedException)(Sub() da.Update(ds))
    End Sub

    <Fact>
    Public Sub DrugiDohodakSDoprinosomBezVrsteINetipiziraniSkup()
        Using cn As New SqlConnection(Baza)
            cn.Open()
            ' Contribution 90 has no IDVRSTADOPRINOS, so its type is NULL.
            Call New SqlCommand("INSERT INTO DOPRINOS (IDDOPRINOS, NAZIVDOPRINOS, STOPA) VALUES (90, 'Bez vrste', 5)", cn).ExecuteNonQuery()
        End Using
        Dim ds As New ZalbeNex.DRUGIDOHODAKDataSet
        Dim d As ZalbeNex.DRUGIDOHODAKDataSet.DRUGIDOHODAKRow = ds.DRUGIDOHODAK.NewDRUGIDOHODAKRow()
        d.IDDRUGIDOHODAK = 1 : d.NAZIVDRUGIDOHODAK = "Ugovor o djelu" : d.KOLONAIDDOBRASCA = 1 : d.STOPAPDVA = 0
        ds.DRUGIDOHODAK.AddDRUGIDOHODAKRow(d)
        Dim d3 As ZalbeNex.DRUGIDOHODAKDataSet.DRUGIDOHODAK3Row = ds.DRUGIDOHODAK3.NewDRUGIDOHODAK3Row()
        d3.IDDRUGIDOHODAK = 1 : d3.IDDOPRINOS = 90
        ds.DRUGIDOHODAK3.AddDRUGIDOHODAK3Row(d3)
        Call New ZalbeNex.DRUGIDOHODAKDataAdapter().Update(ds)

        ' A contribution with no type (IDVRSTADOPRINOS is nullable) still comes back with its other income.
        Dim procitano As New ZalbeNex.DRUGIDOHODAKDataSet
        Assert.True(New ZalbeNex.DRUGIDOHODAKDataAdapter().FillByIDDRUGIDOHODAK(procitano, 1))
        Assert.Equal(1, procitano.DRUGIDOHODAK3.Count)
        Assert.Equal(5D, procitano.DRUGIDOHODAK3(0).STOPA)

        ' An untyped set is filled through the typed one and merged; FillSchema gives one entry a table.
        Dim netipizirani As New DataSet
        Dim da As IDataAdapter = New ZalbeNex.RADNIKDataAdapter()
        ' Filling a plain DataSet through the IDataAdapter interface must still create the RADNIK
        ' table.
        da.Fill(netipizirani)
        Assert.True(netipizirani.Tables.Contains("RADNIK"))
        ' FillSchema returns one DataTable for each table it maps, so the array length equals the
        ' table count after Fill.
        Assert.Equal(netipizirani.Tables.Count, da.FillSchema(netipizirani, SchemaType.Source).Length)
    End Sub

    <Fact>
    Public Sub NazivBankeIdeSamoUObracuneRadnikaTeBanke()
        Dim radnici As New ZalbeNex.RADNIKDataSet
        NoviRadnik(radnici, 4)
        ' Employee 4 keeps bank 1 and employee 5 is moved to bank 2.
        NoviRadnik(radnici, 5).IDBANKE = 2
        Call New ZalbeNex.RADNIKDataAdapter().Update(radnici)
        Using cn As New SqlConnection(Baza)
            cn.Open()
            For Each id As Integer In New Integer() {4, 5}
                ' Both runs start with NAZIVBANKE2 set to bank 1's value B2, whichever bank the
                ' employee uses.
                Call New SqlCommand("INSERT INTO OBRACUN1 (IDOBRACUN, IDRADNIK, FAKTOO, IPIDENTIFIKATOR, KOEFICIJENT, NAZIVBANKE2, OBRACUNATIPRIREZ, OBRACUNSKIKOEFICIJENT, SIFRAOPCINESTANOVANJA) VALUES ('2026-12-B', " & id & ", 1, '01', 2, 'B2', 0, 2, '0001')", cn).ExecuteNonQuery()
            Next
            ' Calling execute(2) for bank 2 rewrites the name only in runs of bank 2's employees:
            ' employee 5 gets D2 and employee 4 keeps B2.
            Call New ZalbeNex.bankeupdateredundancy(New Vallevan.Data.DataStore(New Vallevan.Data.SqlServerHandler(), Baza)).execute(2)
            Assert.Equal("B2", New SqlCommand("SELECT NAZIVBANKE2 FROM OBRACUN1 WHERE IDOBRACUN = '2026-12-B' AND IDRADNIK = 4", cn).ExecuteScalar())
            Assert.Equal("D2", New SqlCommand("SELECT NAZIVBANKE2 FROM OBRACUN1 WHERE IDOBRACUN = '2026-12-B' AND IDRADNIK = 5", cn).ExecuteScalar())
        End Using
    End Sub

End Class
