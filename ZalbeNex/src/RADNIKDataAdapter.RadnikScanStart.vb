' Builds a paged query over rows of the RADNIK table joined to its municipality, tax set, bank and
' lookup tables, runs it, and steps through the result one row at a time. ScanStartRadnik takes a
' read-only connection from dsDefault and picks one of three SQL texts from startRow and maxRows.
' It runs that text and keeps the connection, command and result in class fields. ScanNextRadnik
' then advances that same result, so it depends on ScanStartRadnik having run first. Both methods
' reset RcdFound23 to 0 and then call ScanLoadRadnik for the current row.
Imports System.Data.SqlTypes
Imports System.Data.SqlClient
Imports System.Threading
Imports System.Security.Permissions
Imports Vallevan.Data
Imports Vallevan.Data.Session
Imports Vallevan.Security
Imports Vallevan.Caching
Imports Vallevan.Instrumentation
Imports Vallevan

Partial Public Class RADNIKDataAdapter
    Inherits MarshalByRefObject
    Implements System.Data.IDataAdapter
    Implements IRADNIKDataAdapter


    ' Opened by ScanStartRadnik (Section RADNIKSelect5)
    ' Set by ScanStartRadnik (Section RADNIKSelect5), used by ScanNextRadnik
    ' Set by ScanStartRadnik (Section RADNIKSelect5), read by ScanNextRadnik

    'generated method
    Private Sub ScanStartRadnik(ByVal startRow As Integer, ByVal maxRows As Integer)
        ' The connection goes into a field rather than a local because the command and result
        ' built from it outlive this call and are used again by ScanNextRadnik.
        connRADNIKSelect5 = dsDefault.GetReadOnlyConnection()
        ' A negative maxRows selects the unbounded query further down, while zero or more asks for
        ' a page of at most maxRows rows. For example, maxRows = -1 returns all rows, and maxRows
        ' = 0 with startRow = 0 produces "SELECT TOP 0", which returns no rows.
        If (maxRows >= 0) Then
            ' With startRow = 0 nothing has to be skipped, so a plain TOP n over the ordered
            ' result is enough. Any other startRow uses the nested skip query in the Else branch.
            If (startRow = 0) Then
                ' Select Top n case 
                scmdbuf = "SELECT TOP " + maxRows.ToString
                ' Four joins are INNER (OPCINA twice, SKUPPOREZAIDOPRINOSA and BANKE), so a RADNIK
                ' row with no match in any one of them is left out entirely. The other lookups are
                ' LEFT joins, which keep the row and return NULL for the looked-up name columns.
                ' OPCINA is joined twice under two aliases because T1 holds two separate
                ' municipality references, and the AS aliases keep their columns apart. NOLOCK
                ' reads without taking shared locks, so uncommitted changes can show up.
                scmdbuf = scmdbuf + "  T1.[IDRADNIK], T1.[AKTIVAN], T1.[PREZIME], T1.[IME], T1.[JMBG], T1.[OI" +
                    "B], T1.[DATUMRODJENJA], T1.[SPOL], T1.[ulica], T1.[mjesto], T1.[kucnibroj], T2.[NAZIVOPCINE] AS O" +
                    "PCINARADANAZIVOPCINE, T3.[NAZIVOPCINE] AS OPCINASTANOVANJANAZIVOPCINE, T3.[PRIREZ] AS OPCINASTAN" +
                    "OVANJAPRIREZ, T3.[VBDIOPCINA] AS OPCINASTANOVANJAVBDIOPCINA, T3.[ZRNOPCINA] AS OPCINASTANOVANJAZ" +
                    "RNOPCINA, T4.[NAZIVSKUPPOREZAIDOPRINOSA] AS RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA, T5.[N" +
                    "AZIVBANKE1], T5.[NAZIVBANKE2], T5.[NAZIVBANKE3], T5.[VBDIBANKE], T5.[ZRNBANKE], T1.[TEKUCI], T1.[" +
                    "TEKUCI2], T1.[ZBIRNINETO], T1.[SIFRAOPISAPLACANJANETO], T1.[OPISPLACANJANETO], T1.[TJEDNIFONDSAT" +
                    "I], T1.[KOEFICIJENT], T1.[POSTOTAKOSLOBODJENJAODPOREZA], T1.[IPIDENTIFIKATOR], T1.[UZIMAUOBZIROS" +
                    "NOVICEDOPRINOSA], T1.[TJEDNIFONDSATISTAZ], T1.[DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI], T1.[GOD" +
                    "INESTAZA], T1.[MJESECISTAZA], T1.[DANISTAZA], T6.[NAZIVBENEFICIRANI], T1.[DATUMPRESTANKARADNOGOD" +
                    "NOSA], T1.[BROJMIROVINSKOG], T1.[BROJZDRAVSTVENOG], T1.[MBO], T7.[NAZIVTITULA], T8.[NAZIVRADNOMJ" +
                    "ESTO], T9.[NAZIVSTRUCNASPREMA], T10.[NAZIVSTRUCNASPREMA] AS POTREBNASTRUCNASPREMANAZIVSTRUCNASPR" +
                    "EMA, T11.[NAZIVSTRUKA], T12.[NAZIVBRACNOSTANJE], T13.[ORGANIZACIJSKIDIO], T1.[BANKADDIDBANKE], T" +
                    "1.[ZIRO], T1.[IDBANKE], T1.[IDBANKE2], T1.[IDBENEFICIRANI], T1.[IDTITULA], T1.[IDRADNOMJESTO], T1" +
                    ".[IDSTRUCNASPREMA], T1.[POTREBNASTRUCNASPREMAIDSTRUCNASPREMA] AS POTREBNASTRUCNASPREMAIDSTRUCNASP" +
                    "REMA, T1.[IDSTRUKA], T1.[IDBRACNOSTANJE], T1.[IDORGDIO], T1.[OPCINARADAIDOPCINE] AS OPCINARADAIDO" +
                    "PCINE, T1.[OPCINASTANOVANJAIDOPCINE] AS OPCINASTANOVANJAIDOPCINE, T1.[RADNIKPOREZIDOPRINOSIDSKUP" +
                    "POREZAIDOPRINOSA] AS RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA FROM (((((((((((([RADNIK] T1 (NO" +
                    "LOCK) INNER JOIN [OPCINA] T2 (NOLOCK) ON T2.[IDOPCINE] = T1.[OPCINARADAIDOPCINE]) INNER JOIN [OP" +
                    "CINA] T3 (NOLOCK) ON T3.[IDOPCINE]"
                ' The statement is built from several appends that join into one continuous SQL
                ' string. Spaces at fragment boundaries, such as the leading one here, must be
                ' kept or keywords and identifiers run together.
                scmdbuf = scmdbuf + " = T1.[OPCINASTANOVANJAIDOPCINE]) INNER JOIN [SKUPPOREZAIDOPRINOSA] T4 (NOLO" +
                    "CK) ON T4.[IDSKUPPOREZAIDOPRINOSA] = T1.[RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA]) INNER JOIN" +
                    " [BANKE] T5 (NOLOCK) ON T5.[IDBANKE] = T1.[IDBANKE]) LEFT JOIN [BENEFICIRANI] T6 (NOLOCK) ON T6.[" +
                    "IDBENEFICIRANI] = T1.[IDBENEFICIRANI]) LEFT JOIN [TITULA] T7 (NOLOCK) ON T7.[IDTITULA] = T1.[IDTI" +
                    "TULA]) LEFT JOIN [RADNOMJESTO] T8 (NOLOCK) ON T8.[IDRADNOMJESTO] = T1.[IDRADNOMJESTO]) LEFT JOIN " +
                    "[STRUCNASPREMA] T9 (NOLOCK) ON T9.[IDSTRUCNASPREMA] = T1.[IDSTRUCNASPREMA]) LEFT JOIN [STRUCNASP" +
                    "REMA] T10 (NOLOCK) ON T10.[IDSTRUCNASPREMA] = T1.[POTREBNASTRUCNASPREMAIDSTRUCNASPREMA]) LEFT JOI" +
                    "N [STRUKA] T11 (NOLOCK) ON T11.[IDSTRUKA] = T1.[IDSTRUKA]) LEFT JOIN [BRACNOSTANJE] T12 (NOLOCK) " +
                    "ON T12.[IDBRACNOSTANJE] = T1.[IDBRACNOSTANJE]) LEFT JOIN [ORGDIO] T13 (NOLOCK) ON T13.[IDORGDIO]" +
                    " = T1.[IDORGDIO]) "
                ' Ordering by IDRADNIK makes TOP n take the lowest n identifiers. The skip query
                ' below uses the same order, so the first page and later pages line up without
                ' gaps or overlap.
                scmdbuf = scmdbuf + "ORDER BY T1.[IDRADNIK]"
                scmdbuf = ScmdBuf
            Else
                ' Get Next n case 
                scmdbuf = ""
                ' The column list and join chain are identical to the TOP n case and the get-all
                ' case, and only the filtering differs. A change to columns or joins has to be
                ' made in all three texts to keep the result shape the same.
                scmdbuf = scmdbuf + "SELECT T1.[IDRADNIK], T1.[AKTIVAN], T1.[PREZIME], T1.[IME], T1.[JMBG], T1.[OI" +
                    "B], T1.[DATUMRODJENJA], T1.[SPOL], T1.[ulica], T1.[mjesto], T1.[kucnibroj], T2.[NAZIVOPCINE] AS O" +
                    "PCINARADANAZIVOPCINE, T3.[NAZIVOPCINE] AS OPCINASTANOVANJANAZIVOPCINE, T3.[PRIREZ] AS OPCINASTAN" +
                    "OVANJAPRIREZ, T3.[VBDIOPCINA] AS OPCINASTANOVANJAVBDIOPCINA, T3.[ZRNOPCINA] AS OPCINASTANOVANJAZ" +
                    "RNOPCINA, T4.[NAZIVSKUPPOREZAIDOPRINOSA] AS RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA, T5.[N" +
                    "AZIVBANKE1], T5.[NAZIVBANKE2], T5.[NAZIVBANKE3], T5.[VBDIBANKE], T5.[ZRNBANKE], T1.[TEKUCI], T1.[" +
                    "TEKUCI2], T1.[ZBIRNINETO], T1.[SIFRAOPISAPLACANJANETO], T1.[OPISPLACANJANETO], T1.[TJEDNIFONDSAT" +
                    "I], T1.[KOEFICIJENT], T1.[POSTOTAKOSLOBODJENJAODPOREZA], T1.[IPIDENTIFIKATOR], T1.[UZIMAUOBZIROS" +
                    "NOVICEDOPRINOSA], T1.[TJEDNIFONDSATISTAZ], T1.[DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI], T1.[GOD" +
                    "INESTAZA], T1.[MJESECISTAZA], T1.[DANISTAZA], T6.[NAZIVBENEFICIRANI], T1.[DATUMPRESTANKARADNOGOD" +
                    "NOSA], T1.[BROJMIROVINSKOG], T1.[BROJZDRAVSTVENOG], T1.[MBO], T7.[NAZIVTITULA], T8.[NAZIVRADNOMJ" +
                    "ESTO], T9.[NAZIVSTRUCNASPREMA], T10.[NAZIVSTRUCNASPREMA] AS POTREBNASTRUCNASPREMANAZIVSTRUCNASPR" +
                    "EMA, T11.[NAZIVSTRUKA], T12.[NAZIVBRACNOSTANJE], T13.[ORGANIZACIJSKIDIO], T1.[BANKADDIDBANKE], T" +
                    "1.[ZIRO], T1.[IDBANKE], T1.[IDBANKE2], T1.[IDBENEFICIRANI], T1.[IDTITULA], T1.[IDRADNOMJESTO], T1" +
                    ".[IDSTRUCNASPREMA], T1.[POTREBNASTRUCNASPREMAIDSTRUCNASPREMA] AS POTREBNASTRUCNASPREMAIDSTRUCNASP" +
                    "REMA, T1.[IDSTRUKA], T1.[IDBRACNOSTANJE], T1.[IDORGDIO], T1.[OPCINARADAIDOPCINE] AS OPCINARADAIDO" +
                    "PCINE, T1.[OPCINASTANOVANJAIDOPCINE] AS OPCINASTANOVANJAIDOPCINE, T1.[RADNIKPOREZIDOPRINOSIDSKUP" +
                    "POREZAIDOPRINOSA] AS RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA FROM (((((((((((([RADNIK] T1 (NO" +
                    "LOCK) INNER JOIN [OPCINA] T2 (NOLOCK) ON T2.[IDOPCINE] = T1.[OPCINARADAIDOPCINE]) INNER JOIN [OP" +
                    "CINA] T3 (NOLOCK) ON T3.[IDOPCINE]"
                scmdbuf = scmdbuf + " = T1.[OPCINASTANOVANJAIDOPCINE]) INNER JOIN [SKUPPOREZAIDOPRINOSA] T4 (NOLO" +
                    "CK) ON T4.[IDSKUPPOREZAIDOPRINOSA] = T1.[RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA]) INNER JOIN" +
                    " [BANKE] T5 (NOLOCK) ON T5.[IDBANKE] = T1.[IDBANKE]) LEFT JOIN [BENEFICIRANI] T6 (NOLOCK) ON T6.[" +
                    "IDBENEFICIRANI] = T1.[IDBENEFICIRANI]) LEFT JOIN [TITULA] T7 (NOLOCK) ON T7.[IDTITULA] = T1.[IDTI" +
                    "TULA]) LEFT JOIN [RADNOMJESTO] T8 (NOLOCK) ON T8.[IDRADNOMJESTO] = T1.[IDRADNOMJESTO]) LEFT JOIN " +
                    "[STRUCNASPREMA] T9 (NOLOCK) ON T9.[IDSTRUCNASPREMA] = T1.[IDSTRUCNASPREMA]) LEFT JOIN [STRUCNASP" +
                    "REMA] T10 (NOLOCK) ON T10.[IDSTRUCNASPREMA] = T1.[POTREBNASTRUCNASPREMAIDSTRUCNASPREMA]) LEFT JOI" +
                    "N [STRUKA] T11 (NOLOCK) ON T11.[IDSTRUKA] = T1.[IDSTRUKA]) LEFT JOIN [BRACNOSTANJE] T12 (NOLOCK) " +
                    "ON T12.[IDBRACNOSTANJE] = T1.[IDBRACNOSTANJE]) LEFT JOIN [ORGDIO] T13 (NOLOCK) ON T13.[IDORGDIO]" +
                    " = T1.[IDORGDIO]) "
                ' Paging is done with nested subqueries. The innermost picks the first startRow
                ' identifiers, the middle one picks the next maxRows identifiers not in that set,
                ' and the outer query returns full rows for them. For example, startRow = 20 and
                ' maxRows = 10 skip positions 1 to 20 and return positions 21 to 30 in IDRADNIK
                ' order.
                scmdbuf = scmdbuf + "WHERE T1.[IDRADNIK] IN ( SELECT TOP " + maxRows.ToString + " T1.[IDRADNIK]  FROM" +
                    " (((((((((((([RADNIK] T1 (NOLOCK) INNER JOIN [OPCINA] T2 (NOLOCK) ON T2.[IDOPCINE] = T1.[OPCINA" +
                    "RADAIDOPCINE]) INNER JOIN [OPCINA] T3 (NOLOCK) ON T3.[IDOPCINE] = T1.[OPCINASTANOVANJAIDOPCINE])" +
                    " INNER JOIN [SKUPPOREZAIDOPRINOSA] T4 (NOLOCK) ON T4.[IDSKUPPOREZAIDOPRINOSA] = T1.[RADNIKPOREZI" +
                    "DOPRINOSIDSKUPPOREZAIDOPRINOSA]) INNER JOIN [BANKE] T5 (NOLOCK) ON T5.[IDBANKE] = T1.[IDBANKE]) " +
                    "LEFT JOIN [BENEFICIRANI] T6 (NOLOCK) ON T6.[IDBENEFICIRANI] = T1.[IDBENEFICIRANI]) LEFT JOIN [TI" +
                    "TULA] T7 (NOLOCK) ON T7.[IDTITULA] = T1.[IDTITULA]) LEFT JOIN [RADNOMJESTO] T8 (NOLOCK) ON T8.[I" +
                    "DRADNOMJESTO] = T1.[IDRADNOMJESTO]) LEFT JOIN [STRUCNASPREMA] T9 (NOLOCK) ON T9.[IDSTRUCNASPREMA" +
                    "] = T1.[IDSTRUCNASPREMA]) LEFT JOIN [STRUCNASPREMA] T10 (NOLOCK) ON T10.[IDSTRUCNASPREMA] = T1.[" +
                    "POTREBNASTRUCNASPREMAIDSTRUCNASPREMA]) LEFT JOIN [STRUKA] T11 (NOLOCK) ON T11.[IDSTRUKA] = T1.[ID" +
                    "STRUKA]) LEFT JOIN [BRACNOSTANJE] T12 (NOLOCK) ON T12.[IDBRACNOSTANJE] = T1.[IDBRACNOSTANJE]) LE" +
                    "FT JOIN [ORGDIO] T13 (NOLOCK) ON T13.[IDORGDIO] = T1.[IDORGDIO]) WHERE T1.[IDRADNIK] NOT IN ( SE" +
                    "LECT TOP " + startRow.ToString
                ' Both subqueries repeat the full join chain rather than reading RADNIK alone, so
                ' the rows they count and skip are the same rows the outer query can return.
                ' Without the inner joins here, a RADNIK row lacking a BANKE match would take a
                ' slot in the page but be dropped by the outer query, and the page would come back
                ' short.
                scmdbuf = scmdbuf + " T1.[IDRADNIK]  FROM (((((((((((([RADNIK] T1 (NOLOCK) INNER JOIN [OPCINA] T2 (N" +
                    "OLOCK) ON T2.[IDOPCINE] = T1.[OPCINARADAIDOPCINE]) INNER JOIN [OPCINA] T3 (NOLOCK) ON T3.[IDOPCI" +
                    "NE] = T1.[OPCINASTANOVANJAIDOPCINE]) INNER JOIN [SKUPPOREZAIDOPRINOSA] T4 (NOLOCK) ON T4.[IDSKUP" +
                    "POREZAIDOPRINOSA] = T1.[RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA]) INNER JOIN [BANKE] T5 (NOLOC" +
                    "K) ON T5.[IDBANKE] = T1.[IDBANKE]) LEFT JOIN [BENEFICIRANI] T6 (NOLOCK) ON T6.[IDBENEFICIRANI] =" +
                    " T1.[IDBENEFICIRANI]) LEFT JOIN [TITULA] T7 (NOLOCK) ON T7.[IDTITULA] = T1.[IDTITULA]) LEFT JOIN " +
                    "[RADNOMJESTO] T8 (NOLOCK) ON T8.[IDRADNOMJESTO] = T1.[IDRADNOMJESTO]) LEFT JOIN [STRUCNASPREMA]" +
                    " T9 (NOLOCK) ON T9.[IDSTRUCNASPREMA] = T1.[IDSTRUCNASPREMA]) LEFT JOIN [STRUCNASPREMA] T10 (NOLOC" +
                    "K) ON T10.[IDSTRUCNASPREMA] = T1.[POTREBNASTRUCNASPREMAIDSTRUCNASPREMA]) LEFT JOIN [STRUKA] T11 (" +
                    "NOLOCK) ON T11.[IDSTRUKA] = T1.[IDSTRUKA]) LEFT JOIN [BRACNOSTANJE] T12 (NOLOCK) ON T12.[IDBRACNO" +
                    "STANJE] = T1.[IDBRACNOSTANJE]) LEFT JOIN [ORGDIO] T13 (NOLOCK) ON T13.[IDORGDIO] = T1.[IDORGDIO])" +
                    " ORDER BY T1.[IDRADNIK]) "
                ' This closes the middle TOP maxRows subquery. Its ORDER BY is what makes TOP take
                ' the identifiers that directly follow the skipped ones.
                scmdbuf = scmdbuf + "ORDER BY T1.[IDRADNIK]) "
                ' The outer ORDER BY sorts the returned page itself, since the IN filter on its
                ' own imposes no order on the rows.
                scmdbuf = scmdbuf + "ORDER BY T1.[IDRADNIK]"
            End If
        Else
            ' Get all case 
            scmdbuf = ""
            ' The get-all case uses the same columns and joins with no TOP and no identifier
            ' filter. The result therefore holds every RADNIK row that satisfies the four inner
            ' joins.
            scmdbuf = scmdbuf + "SELECT T1.[IDRADNIK], T1.[AKTIVAN], T1.[PREZIME], T1.[IME], T1.[JMBG], T1.[OIB]" +
                ", T1.[DATUMRODJENJA], T1.[SPOL], T1.[ulica], T1.[mjesto], T1.[kucnibroj], T2.[NAZIVOPCINE] AS OPCI" +
                "NARADANAZIVOPCINE, T3.[NAZIVOPCINE] AS OPCINASTANOVANJANAZIVOPCINE, T3.[PRIREZ] AS OPCINASTANOVA" +
                "NJAPRIREZ, T3.[VBDIOPCINA] AS OPCINASTANOVANJAVBDIOPCINA, T3.[ZRNOPCINA] AS OPCINASTANOVANJAZRNO" +
                "PCINA, T4.[NAZIVSKUPPOREZAIDOPRINOSA] AS RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA, T5.[NAZIV" +
                "BANKE1], T5.[NAZIVBANKE2], T5.[NAZIVBANKE3], T5.[VBDIBANKE], T5.[ZRNBANKE], T1.[TEKUCI], T1.[TEKU" +
                "CI2], T1.[ZBIRNINETO], T1.[SIFRAOPISAPLACANJANETO], T1.[OPISPLACANJANETO], T1.[TJEDNIFONDSATI], T" +
                "1.[KOEFICIJENT], T1.[POSTOTAKOSLOBODJENJAODPOREZA], T1.[IPIDENTIFIKATOR], T1.[UZIMAUOBZIROSNOVICE" +
                "DOPRINOSA], T1.[TJEDNIFONDSATISTAZ], T1.[DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI], T1.[GODINESTAZ" +
                "A], T1.[MJESECISTAZA], T1.[DANISTAZA], T6.[NAZIVBENEFICIRANI], T1.[DATUMPRESTANKARADNOGODNOSA], T" +
                "1.[BROJMIROVINSKOG], T1.[BROJZDRAVSTVENOG], T1.[MBO], T7.[NAZIVTITULA], T8.[NAZIVRADNOMJESTO], T9" +
                ".[NAZIVSTRUCNASPREMA], T10.[NAZIVSTRUCNASPREMA] AS POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA, T11.[" +
                "NAZIVSTRUKA], T12.[NAZIVBRACNOSTANJE], T13.[ORGANIZACIJSKIDIO], T1.[BANKADDIDBANKE], T1.[ZIRO], T" +
                "1.[IDBANKE], T1.[IDBANKE2], T1.[IDBENEFICIRANI], T1.[IDTITULA], T1.[IDRADNOMJESTO], T1.[IDSTRUCNAS" +
                "PREMA], T1.[POTREBNASTRUCNASPREMAIDSTRUCNASPREMA] AS POTREBNASTRUCNASPREMAIDSTRUCNASPREMA, T1.[ID" +
                "STRUKA], T1.[IDBRACNOSTANJE], T1.[IDORGDIO], T1.[OPCINARADAIDOPCINE] AS OPCINARADAIDOPCINE, T1.[O" +
                "PCINASTANOVANJAIDOPCINE] AS OPCINASTANOVANJAIDOPCINE, T1.[RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRIN" +
                "OSA] AS RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA FROM (((((((((((([RADNIK] T1 (NOLOCK) INNER J" +
                "OIN [OPCINA] T2 (NOLOCK) ON T2.[IDOPCINE] = T1.[OPCINARADAIDOPCINE]) INNER JOIN [OPCINA] T3 (NOLO" +
                "CK) ON T3.[IDOPCINE]"
            ' The trailing ORDER BY gives the unbounded scan the same IDRADNIK order as the paged
            ' cases.
            scmdbuf = scmdbuf + " = T1.[OPCINASTANOVANJAIDOPCINE]) INNER JOIN [SKUPPOREZAIDOPRINOSA] T4 (NOLOCK" +
                ") ON T4.[IDSKUPPOREZAIDOPRINOSA] = T1.[RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA]) INNER JOIN [B" +
                "ANKE] T5 (NOLOCK) ON T5.[IDBANKE] = T1.[IDBANKE]) LEFT JOIN [BENEFICIRANI] T6 (NOLOCK) ON T6.[IDB" +
                "ENEFICIRANI] = T1.[IDBENEFICIRANI]) LEFT JOIN [TITULA] T7 (NOLOCK) ON T7.[IDTITULA] = T1.[IDTITUL" +
                "A]) LEFT JOIN [RADNOMJESTO] T8 (NOLOCK) ON T8.[IDRADNOMJESTO] = T1.[IDRADNOMJESTO]) LEFT JOIN [ST" +
                "RUCNASPREMA] T9 (NOLOCK) ON T9.[IDSTRUCNASPREMA] = T1.[IDSTRUCNASPREMA]) LEFT JOIN [STRUCNASPREMA" +
                "] T10 (NOLOCK) ON T10.[IDSTRUCNASPREMA] = T1.[POTREBNASTRUCNASPREMAIDSTRUCNASPREMA]) LEFT JOIN [S" +
                "TRUKA] T11 (NOLOCK) ON T11.[IDSTRUKA] = T1.[IDSTRUKA]) LEFT JOIN [BRACNOSTANJE] T12 (NOLOCK) ON T1" +
                "2.[IDBRACNOSTANJE] = T1.[IDBRACNOSTANJE]) LEFT JOIN [ORGDIO] T13 (NOLOCK) ON T13.[IDORGDIO] = T1.[" +
                "IDORGDIO]) ORDER BY T1.[IDRADNIK] "
            scmdbuf = ScmdBuf
        End If

        ' Fetching data
        cmRADNIKSelect5 = connRADNIKSelect5.GetCommand(scmdbuf, False)

        ' The result of FetchData is kept in RADNIKSelect5, which ScanNextRadnik later advances
        ' with Read. The command stays in cmRADNIKSelect5 so that ScanNextRadnik can update its
        ' HasMoreRows flag.
        RADNIKSelect5 = cmRADNIKSelect5.FetchData
        ' RcdFound23 is set to 0 before each call to ScanLoadRadnik, both here and in
        ' ScanNextRadnik, so every row's load starts with it at 0.
        RcdFound23 = 0
        ' ScanLoadRadnik runs straight after the fetch. This means the first row is handled inside
        ' ScanStartRadnik, not on the first call to ScanNextRadnik.
        ScanLoadRadnik()
    End Sub

    'generated method
    Private Sub ScanNextRadnik()
        ' Read moves the result kept by ScanStartRadnik to its next row and returns False once
        ' past the last one. Storing that value in HasMoreRows records whether a row is now
        ' current. This line relies on ScanStartRadnik having already set both fields.
        cmRADNIKSelect5.HasMoreRows = RADNIKSelect5.Read()
        ' The reset mirrors ScanStartRadnik, so each row reaches ScanLoadRadnik with RcdFound23 at
        ' 0 whether it is the first row or a later one.
        RcdFound23 = 0
        ' ScanLoadRadnik is called even when Read has just returned False. It sees the updated
        ' HasMoreRows on cmRADNIKSelect5 in that case too.
        ScanLoadRadnik()
    End Sub

End Class
