''' <summary>Rows for the tests, by parameterized SQL.</summary>
Friend Module Podaci

    ''' <summary>
    ''' Run id that Placa seeds and the tests query by.
    ''' </summary>
    Public Const Obracun As String = "2026-11-001"

    ''' <summary>Adds a row: each column its type's empty value, then the given column/value pairs.</summary>
    Public Sub Dodaj(cn As SqlConnection, tablica As String, ParamArray v As Object())
        ' The empty SELECT (WHERE 1 = 0) fills t with the table's columns only, giving their names
        ' and types.
        Dim t As New DataTable
        Using da As New SqlDataAdapter("SELECT * FROM " & tablica & " WHERE 1 = 0", cn)
            da.Fill(t)
        End Using
        ' Case-insensitive keys, so a given name replaces the default whatever its case.
        Dim vrijednosti As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        For Each c As DataColumn In t.Columns
            ' Strings get "", dates a fixed date, other types their default instance: 0 for
            ' Integer and Decimal, False for Boolean.
            vrijednosti(c.ColumnName) = If(c.DataType Is GetType(String), "", If(c.DataType Is GetType(Date), #1/1/2026#, Activator.CreateInstance(c.DataType)))
        Next
        ' v holds name, value pairs; a given name overwrites that column's default.
        For i = 0 To v.Length - 1 Step 2
            vrijednosti(CStr(v(i))) = v(i + 1)
        Next
        Dim kljucevi = vrijednosti.Keys.ToList()
        ' Every column is named and bound as @p0, @p1, … in key order: three columns give VALUES
        ' (@p0, @p1, @p2).
        Dim cmd As New SqlCommand("INSERT INTO " & tablica & " (" & String.Join(", ", kljucevi) & ") VALUES (" &
                                  String.Join(", ", kljucevi.Select(Function(k, i) "@p" & i)) & ")", cn)
        For i = 0 To kljucevi.Count - 1
            cmd.Parameters.AddWithValue("@p" & i, vrijednosti(kljucevi(i)))
        Next
        cmd.ExecuteNonQuery()
    End Sub

    Public Sub Izvrsi(cn As SqlConnection, sql As String, ParamArray v As Object())
        Dim cmd As New SqlCommand(sql, cn)
        For i = 0 To v.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, v(i))
        Next
        cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Binds like Izvrsi and returns the first column of the first row.
    ''' </summary>
    Public Function Skalar(cn As SqlConnection, sql As String, ParamArray v As Object()) As Object
        Dim cmd As New SqlCommand(sql, cn)
        For i = 0 To v.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, v(i))
        Next
        Return cmd.ExecuteScalar()
    End Function

    ''' <summary>
    ''' The catalog VGOD_SERVIS as the program's connection, with employee 77 Horvat and payroll run
    ''' 2026-11-001 (PL) of him: one contribution (150), one tax (80) and a crisis tax item (12,50).
    ''' </summary>
    Public Function Placa() As SqlConnection
        ' Config written, then the catalog rebuilt with the default scripts (payroll and
        ' procedures).
        Konfiguracija.Zapisi()
        TestSupport.TestDatabase.Create("VGOD_SERVIS")
        ' The program's data layer and modGlobal's shared connection string both point at
        ' VGOD_SERVIS; the second is set by reflection.
        ZalbeNex.Configuration.ConnectionString = Konfiguracija.Veza
        ZalbeNex.DataAdapterFactory.Provider = New ZalbeNex.SimpleDataAdapterFactory
        GetType(NetAdvantage.frmMain).Assembly.GetType("NetAdvantage.modGlobal").GetField("g_sCnnString").SetValue(Nothing, Konfiguracija.Veza)
        Dim cn As New SqlConnection(Konfiguracija.Veza)
        cn.Open()
        ' The rows employee 77 refers to come first: bank 5, municipality 0140 and group 2, then
        ' the employee.
        Izvrsi(cn, "INSERT INTO BANKE (IDBANKE, NAZIVBANKE1) VALUES (5, 'Banka'); " &
            "INSERT INTO OPCINA (IDOPCINE, NAZIVOPCINE, PRIREZ) VALUES ('0140', 'Čakovec', 10); " &
            "INSERT INTO SKUPPOREZAIDOPRINOSA (IDSKUPPOREZAIDOPRINOSA, NAZIVSKUPPOREZAIDOPRINOSA) VALUES (2, 'Skupina'); " &
            "INSERT INTO RADNIK (IDRADNIK, AKTIVAN, DANISTAZA, DATUMRODJENJA, DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, GODINESTAZA, " &
            "IDBANKE, IME, IPIDENTIFIKATOR, JMBG, KOEFICIJENT, KUCNIBROJ, MJESECISTAZA, MJESTO, OIB, OPCINARADAIDOPCINE, OPCINASTANOVANJAIDOPCINE, " &
            "OPISPLACANJANETO, POSTOTAKOSLOBODJENJAODPOREZA, PREZIME, RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, SIFRAOPISAPLACANJANETO, SPOL, TEKUCI, " &
            "TJEDNIFONDSATI, TJEDNIFONDSATISTAZ, ULICA, UZIMAUOBZIROSNOVICEDOPRINOSA, ZBIRNINETO) VALUES (77, 1, 0, '1980-05-01', '2020-01-01', 0, " &
            "5, 'Ivan', '0', '0105980330001', 1, '1', 0, 'Čakovec', '12345678903', '0140', '0140', 'Plaća', 0, 'Horvat', 2, '00', 'M', '1234567890', 40, 40, 'Glavna', 1, 0)")
        ' Contribution 1 at 15 and tax 1 at 20, named as the run's rows name them.
        Dodaj(cn, "DOPRINOS", "IDDOPRINOS", 1, "NAZIVDOPRINOS", "MIO I. stup", "IDVRSTADOPRINOS", 1, "STOPA", 15D)
        Dodaj(cn, "POREZ", "IDPOREZ", 1, "NAZIVPOREZ", "Porez 20%", "STOPAPOREZA", 20D)
        ' Run header of kind PL for month 11, paid in month 12.
        Dodaj(cn, "OBRACUN", "IDOBRACUN", Obracun, "VRSTAOBRACUNA", "PL", "MJESECOBRACUNA", "11", "GODINAOBRACUNA", "2026", "MJESECISPLATE", "12", "GODINAISPLATE", "2026")
        Dodaj(cn, "OBRACUN1", "IDOBRACUN", Obracun, "IDRADNIK", 77)
        ' The 150 contribution and 80 tax that the correction screen shows.
        Dodaj(cn, "OBRACUN3", "IDOBRACUN", Obracun, "IDRADNIK", 77, "IDDOPRINOS", 1, "IDVRSTADOPRINOS", 1, "NAZIVDOPRINOS", "MIO I. stup", "OBRACUNATIDOPRINOS", 150D)
        Dodaj(cn, "OBRACUN4", "IDOBRACUN", Obracun, "IDRADNIK", 77, "IDPOREZ", 1, "NAZIVPOREZ", "Porez 20%", "OBRACUNATIPOREZ", 80D)
        ' Crisis tax item of 12.5 with correction off.
        Izvrsi(cn, "INSERT INTO KrizniPorezStavke (ObracunID, RadnikID, KrizniPorezStavkaIznos, KrizniPorezStavkaNeto, korekcija) VALUES (@p0, 77, 12.5, 0, 0)", Obracun)
        ' Returned open; the caller disposes it.
        Return cn
    End Function

End Module
