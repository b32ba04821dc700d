Imports Xunit
Imports NorveLio

''' <summary>
''' The accounting data layer against the SQL stand-in: an invoice with its lines saved and read
''' back, the cache of query results, and paging through the TOP subqueries.
''' </summary>
Public Class AdapterTests

    ''' <summary>
    ''' Shared and ReadOnly, so the database is built and seeded once, when the class is first used,
    ''' and every test instance shares the same connection string and the same rows.
    ''' </summary>
    Private Shared ReadOnly Baza As String = PripremiBazu()

    ''' <summary>
    ''' Creates the test database from the schema script, inserts the lookup rows an invoice needs
    ''' and returns the connection string that Baza keeps.
    ''' </summary>
    Private Shared Function PripremiBazu() As String
        Dim cs As String = TestSupport.TestDatabase.Create("NorveLioTests", "accounting.sql")
        Using cn As New SqlConnection(cs)
            cn.Open()
            ' Each insert comes after the rows it points to by id: the product after its tax and
            ' type, and IRASPRANCA after its accounts, sides, unit, cost place and type.
            For Each sql As String In New String() {
                "INSERT INTO TIPPARTNERA (IDTIPPARTNERA, NAZIVTIPPARTNERA) VALUES (1, 'Kupac')",
                "INSERT INTO POREZ (IDPOREZ, NAZIVPOREZ, STOPA) VALUES (1, 'PDV 25', 25)",
                "INSERT INTO TIPPROIZVODA (IDTIPPROIZVODA, TIPPROIZVODANAZIV) VALUES (1, 'Usluga')",
                "INSERT INTO PROIZVOD (IDPROIZVOD, NAZIVPROIZVOD, CIJENA, NABAVNA, IDPOREZ, IDTIPPROIZVODA) VALUES (1, 'Servis', 100, 60, 1, 1)",
                "INSERT INTO KONTO (IDKONTO, NAZIVKONTO) VALUES ('1200', 'Kupci')",
                "INSERT INTO STRANAKNJIZENJA (IDSTRANA, NAZIVSTRANE) VALUES (1, 'Duguje')",
                "INSERT INTO ORGJED (IDORGJED, NAZIVORGJED) VALUES (1, 'Uprava')",
                "INSERT INTO MJESTOTROSKA (IDMJESTOTROSKA, NAZIVMJESTOTROSKA) VALUES (1, 'Ured')",
                "INSERT INTO TIPIRA (IDTIPIRA, NAZIVTIPIRA) VALUES (1, 'Tuzemni')",
                "INSERT INTO IRASPRANCA (IDIRASPRANCA, OPISIRASPRANCA, IDKONTAPDVIDKONTO, IDKONTAPOTRAZIVANJAIDKONTO, IDKONTAPRIHODAIDKONTO, STRANAPDVIDSTRANA, STRANAPOTRAZIVANJEIDSTRANA, STRANAPRIHODIDSTRANA, IDORGJED, IDMJESTOTROSKA, IDTIPIRA) VALUES (1, 'Usluge', '1200', '1200', '1200', 1, 1, 1, 1, 1, 1)"}
                ' Call lets the result of New be used as a statement; each command runs once and
                ' its row count is dropped.
                Call New SqlCommand(sql, cn).ExecuteNonQuery()
            Next
            ' Seven partners, ids 1 to 7: id 1 is the invoice's partner, and the paging test
            ' relies on exactly these seven being present.
            For id As Integer = 1 To 7
                Call New SqlCommand("INSERT INTO PARTNER (IDPARTNER, NAZIVPARTNER, IDTIPPARTNERA) VALUES (" & id & ", 'Partner " & id & "', 1)", cn).ExecuteNonQuery()
            Next
        End Using
        Return cs
    End Function

    ''' <summary>
    ''' xUnit makes a new instance for each test, so this runs before every one of them.
    ''' </summary>
    Public Sub New()
        ' Set again each time because the reader test points the configuration at a database that
        ' does not exist.
        NorveLio.Configuration.ConnectionString = Baza
        ' Emptied so that a fill cached by one test cannot answer another test's fill.
        EnterpriseLibrary.Instance.GetCache.Flush()
    End Sub

    <Fact>
    Public Sub RacunSaStavkamaSeSpremaIČita()
        Dim ds As New RACUNDataSet
        Dim racun As RACUNDataSet.RACUNRow = ds.RACUN.NewRACUNRow()
        ' The invoice is keyed by IDRACUN together with RACUNGODINA; the lines below carry the
        ' same pair, and Fill later reads by it.
        racun.IDRACUN = 1 : racun.RACUNGODINA = "2026" : racun.PARTNERRACUNIDPARTNER = 1 : racun.IDIRASPRANCA = 1
        racun("DATUMRACUN") = #12/15/2026#
        ds.RACUN.AddRACUNRow(racun)
        For stavka As Integer = 1 To 2
            Dim red As RACUNDataSet.RACUN1Row = ds.RACUN1.NewRACUN1Row()
            red.IDRACUN = 1 : red.RACUNGODINA = "2026"
            red("idstavkaracuna") = stavka : red("IDPROIZVOD") = 1
            ' The quantity equals the line number, so the lines hold 1 and 2 pieces at price 100
            ' with discount 10.
            red.KOLICINAPROIZVODA = stavka : red.cijenaproizvoda = 100 : red.rabat = 10
            ds.RACUN1.AddRACUN1Row(red)
        Next
        Dim adapter As IRACUNDataAdapter = New SimpleDataAdapterFactory().GetRACUNDataAdapter()
        ' A single Update writes the header and both lines.
        adapter.Update(ds)

        ' A new set, so the asserts see only what Fill read from the database and not the rows
        ' added above.
        Dim procitano As New RACUNDataSet
        adapter.Fill(procitano, 1, "2026")
        Assert.Equal(1, procitano.RACUN.Rows.Count)
        Assert.Equal(2, procitano.RACUN1.Rows.Count)
        ' The partner's name was never set on the saved row; it is read back through
        ' PARTNERRACUNIDPARTNER = 1, which is the seeded 'Partner 1'.
        Assert.Equal("Partner 1", procitano.RACUN(0)("PARTNERRACUNNAZIVPARTNER"))
        ' Two lines of 90.00 net (100 less 10 % discount), 1 and 2 pieces, with 25 % tax on them.
        Assert.Equal(270D, procitano.RACUN(0).ukupaniznos)
        ' 270 × 25 / 100 = 67.5.
        Assert.Equal(67.5D, procitano.RACUN(0).PDV)
    End Sub

    <Fact>
    Public Sub PunjenjeIzPrivremeneMemorijeSeOsvježavaNakonSpremanja()
        Dim adapter As IPARTNERDataAdapter = New SimpleDataAdapterFactory().GetPARTNERDataAdapter()
        Dim prvo As New PARTNERDataSet
        adapter.Fill(prvo)
        ' The baseline is read through the adapter, and the later counts are measured against it.
        Dim broj As Integer = prvo.PARTNER.Rows.Count

        ' A row written past the adapter is not seen: the second fill is served from the cache.
        Using cn As New SqlConnection(Baza)
            cn.Open()
            ' Written on a separate connection, so the adapter's cache does not learn of it.
            Call New SqlCommand("INSERT INTO PARTNER (IDPARTNER, NAZIVPARTNER, IDTIPPARTNERA) VALUES (100, 'Izvana', 1)", cn).ExecuteNonQuery()
        End Using
        Dim drugo As New PARTNERDataSet
        adapter.Fill(drugo)
        Assert.Equal(broj, drugo.PARTNER.Rows.Count)

        ' An update through the adapter refreshes the cache, and the next fill reads both new rows.
        Dim novi As PARTNERDataSet.PARTNERRow = drugo.PARTNER.NewPARTNERRow()
        novi.IDPARTNER = 101 : novi("NAZIVPARTNER") = "Novi" : novi.IDTIPPARTNERA = 1
        drugo.PARTNER.AddPARTNERRow(novi)
        ' Here it is the Update through the adapter that refreshes the cache.
        adapter.Update(drugo)
        Dim trece As New PARTNERDataSet
        adapter.Fill(trece)
        ' Rows 100 and 101 both appear now, which gives two more than the baseline.
        Assert.Equal(broj + 2, trece.PARTNER.Rows.Count)

        Using cn As New SqlConnection(Baza)
            cn.Open()
            ' Removes both added partners so the paging test still sees only ids 1 to 7.
            Call New SqlCommand("DELETE FROM PARTNER WHERE IDPARTNER >= 100", cn).ExecuteNonQuery()
        End Using
    End Sub

    <Fact>
    Public Sub StranicaPartneraKrozTop()
        Dim adapter As IPARTNERDataAdapter = New SimpleDataAdapterFactory().GetPARTNERDataAdapter()
        Dim ds As New PARTNERDataSet
        ' The tests read the arguments as (rows to skip, rows to take): skipping 3 of the 7
        ' partners and taking 3 gives ids 4, 5 and 6.
        adapter.FillPage(ds, 3, 3)
        ' Sorted by IDPARTNER, so the check does not depend on the order in which rows arrive.
        Assert.Equal(New Object() {4, 5, 6}, ds.PARTNER.Select("", "IDPARTNER").Select(Function(r) r("IDPARTNER")).ToArray())
    End Sub

    <Fact>
    Public Sub StranicaIzlaznihRačunaIzaPrveIShemaSkupa()
        Using cn As New SqlConnection(Baza)
            cn.Open()
            Call New SqlCommand("INSERT INTO TIPDOKUMENTA (IDTIPDOKUMENTA, NAZIVTIPDOKUMENTA) VALUES (1, 'Knjiga')", cn).ExecuteNonQuery()
            ' The invoices below refer to document 1, and document 1 refers to document type 1.
            Call New SqlCommand("INSERT INTO DOKUMENT (IDDOKUMENT, IDTIPDOKUMENTA, NAZIVDOKUMENT, PS, SKRACENIDOKUMENT) VALUES (1, 1, 'IRA', 0, 'IRA')", cn).ExecuteNonQuery()
            For id As Integer = 1 To 3
                ' Three invoices, IDIRA 1, 2 and 3, under the same document and year.
                Call New SqlCommand("INSERT INTO IRA (IDDOKUMENT, IRAGODINA, IDIRA, DATUMIRA, DVOIRA, IDPARTNER, IDTIPIRA, IZVOZ, KRAJNJAOSNOVICA, KRAJNJAPOREZ, NEPODLEZE, OSNOVICAZA0, OSTALO, POREZNIOSNOVICA, POREZNIPOREZ, UKUPNOIRA, VALUTAIRA) VALUES (1, '2026', " & id & ", '2026-01-01', '2026-01-01', 1, 1, 0, 0, 0, 0, 0, 0, 100, 25, 125, '2026-02-01')", cn).ExecuteNonQuery()
            Next
        End Using
        ' The second page goes through the nested TOP query; a page past the last row loads nothing.
        Dim adapter As IIRADataAdapter = New SimpleDataAdapterFactory().GetIRADataAdapter()
        Dim ds As New IRADataSet
        ' Skipping 1 and taking 1 leaves IDIRA 2 alone.
        adapter.FillPage(ds, 1, 1)
        Assert.Equal(New Object() {2}, ds.IRA.Select().Select(Function(r) r("IDIRA")).ToArray())
        Dim ura As New URADataSet
        ' No URA row is inserted here, so skipping 5 must leave the set empty and raise no error.
        Call New SimpleDataAdapterFactory().GetURADataAdapter().FillPage(ura, 5, 1)
        Assert.Equal(0, ura.URA.Rows.Count)
        ' FillSchema gives the set's tables, each once.
        Assert.Equal(New DataTable() {ds.IRA}, CType(adapter, IDataAdapter).FillSchema(ds, SchemaType.Source))
    End Sub

    <Fact>
    Public Sub ČitačZatvaraPrethodnoOtvaranjeINeSkrivaGreškuBaze()
        ' A second Open closes the first reader, and Dispose after a failed Open keeps the error.
        Using citac As New POREZDataReader
            ' The first reader is kept so its state can be checked after the next Open.
            Dim prvi As IDataReader = citac.Open()
            ' Tax row 1 is seeded, so Read finds it.
            Assert.True(citac.OpenByIDPOREZ(1).Read())
            Assert.True(prvi.IsClosed)
        End Using
        ' The database name is swapped for one that does not exist; the next test's constructor
        ' sets the string back.
        NorveLio.Configuration.ConnectionString = Baza.Replace("NorveLioTests", "NemaTeBaze") & ";ConnectRetryCount=0"
        ' SqlException is asserted, so the error from the failed Open must reach the caller
        ' unchanged through the Using's Dispose.
        Assert.Throws(Of SqlException)(Sub()
                                           Using citac As New POREZDataReader
                                               citac.Open()
                                           End Using
                                       End Sub)
    End Sub

End Class
