' Reads invoice rows from RACUN through read-only SQL SELECTs, each row joined to its PARTNER row
' and, where one exists, its IRASPRANCA row. The rows are either filtered by one key of the
' current row or not filtered, and can be paged with startRow and maxRows. Each start method takes
' a read-only connection from dsDefault and picks one of three query shapes. It binds the key read
' from rowRACUN, keeps the command in cmRACUNSelect5 and the reader in RACUNSelect5, clears
' RcdFound60 and calls ScanLoadRacun. ScanNextRacun continues on those same shared fields, so a
' start method must run first, and any later start replaces the earlier command and reader.
Imports Vallevan.Data
Partial Public Class RACUNDataAdapter
	Inherits MarshalByRefObject
	Implements IDataAdapter, IRACUNDataAdapter

	' datareaders

	Private Sub ScanByPARTNERRACUNIDPARTNER(ByVal startRow As Integer, ByVal maxRows As Integer)
	' Returns the invoices of the partner held in rowRACUN, so rowRACUN must carry that partner
	' key before the call; connRACUNSelect5 is overwritten on every call.
	connRACUNSelect5 = dsDefault.GetReadOnlyConnection

		' Any maxRows at or above zero pages the result.
		If (maxRows >= 0) Then
			' With no offset a single TOP is enough; note that maxRows of 0 here yields TOP 0 and
			' so an empty result.
			If (startRow = 0) Then
				' The inner join drops invoices whose partner row is missing, while the left join
				' keeps invoices without an IRASPRANCA match and returns its T3 columns as null.
				' NOLOCK reads without shared locks, so uncommitted changes can show up. The
				' column list and its order are repeated in every variant of every scan here, all
				' feeding ScanLoadRacun, so a change to one list has to be made to all of them.
				scmdbuf = "SELECT TOP " & maxRows.ToString & "  T1.[IDRACUN], T1.[RACUNGODINA], T1.[DATUMRACUN], T1.[VALUTARACUN], T2.[NAZIVPARTNER] AS PARTNERRACUNNAZIVPARTNER, T2.[partnermjesto] AS PARTNERRACUNmjesto, T1.[ODDATUMA], T1.[DODATUMA], T1.[NAPOMENARACUN], T1.[poziv], T2.[partnerulica] AS PARTNERRACUNulica, T2.[MB] AS PARTNERRACUNMB, T1.[MODEL], T1.[osobamjestobroj], T1.[slovima], T3.[OPISIRASPRANCA], T2.[partnerwww] AS PARTNERRACUNwww, T2.[RacunPostom] AS PARTNERRACUNRacunPostom, T1.[IDIRASPRANCA], T3.[IDORGJED], T3.[IDMJESTOTROSKA], T3.[IDTIPIRA], T3.[IDKONTAPDVIDKONTO], T3.[IDKONTAPOTRAZIVANJAIDKONTO], T3.[IDKONTAPRIHODAIDKONTO], T3.[STRANAPDVIDSTRANA], T3.[STRANAPOTRAZIVANJEIDSTRANA], T3.[STRANAPRIHODIDSTRANA], T1.[PARTNERRACUNIDPARTNER] AS PARTNERRACUNIDPARTNER FROM (([RACUN] T1 (NOLOCK) INNER JOIN [PARTNER] T2 (NOLOCK) ON T2.[IDPARTNER] = T1.[PARTNERRACUNIDPARTNER]) LEFT JOIN [IRASPRANCA] T3 (NOLOCK) ON T3.[IDIRASPRANCA] = T1.[IDIRASPRANCA]) WHERE T1.[PARTNERRACUNIDPARTNER] = @PARTNERRACUNIDPARTNER ORDER BY T1.[IDRACUN], T1.[RACUNGODINA]"
			Else
				' The page size for an offset page depends on how many rows match, so the count
				' for the same partner filter is taken before the SQL is built.
				Dim n As Integer = GetInternalRecordCountByPARTNERRACUNIDPARTNER(Me.rowRACUN.PARTNERRACUNIDPARTNER)
				' Rows on the requested page. Example with maxRows 10 and startRow 20: n = 50
				' gives 10; n = 25 gives 25 - 20 = 5; n = 15 gives 0 because the page starts past
				' the end.
				Dim a As Integer = CInt(IIf(n >= startRow + maxRows, maxRows, CInt(IIf(n >= startRow, n - startRow, 0))))
				' On an empty page the method leaves without querying, without clearing RcdFound60
				' and without calling ScanLoadRacun, so cmRACUNSelect5 and RACUNSelect5 still hold
				' whatever an earlier scan left there.
				If (a = 0) Then Exit Sub
				' Offset paging built from TOP alone. The inner query takes the first startRow +
				' maxRows rows in key order. The middle query re-sorts them descending and keeps
				' the last a of them, and the outer query restores ascending order. With n = 25,
				' startRow 20 and maxRows 10, the inner query returns all 25 rows and rows 21 to
				' 25 come out. The outer ORDER BY uses bare column names because only the derived
				' table's names are visible there.
				scmdbuf = "SELECT * FROM (SELECT TOP " & a.ToString & " * FROM ( SELECT TOP " & (startRow + maxRows).ToString & "  T1.[IDRACUN], T1.[RACUNGODINA], T1.[DATUMRACUN], T1.[VALUTARACUN], T2.[NAZIVPARTNER] AS PARTNERRACUNNAZIVPARTNER, T2.[partnermjesto] AS PARTNERRACUNmjesto, T1.[ODDATUMA], T1.[DODATUMA], T1.[NAPOMENARACUN], T1.[poziv], T2.[partnerulica] AS PARTNERRACUNulica, T2.[MB] AS PARTNERRACUNMB, T1.[MODEL], T1.[osobamjestobroj], T1.[slovima], T3.[OPISIRASPRANCA], T2.[partnerwww] AS PARTNERRACUNwww, T2.[RacunPostom] AS PARTNERRACUNRacunPostom, T1.[IDIRASPRANCA], T3.[IDORGJED], T3.[IDMJESTOTROSKA], T3.[IDTIPIRA], T3.[IDKONTAPDVIDKONTO], T3.[IDKONTAPOTRAZIVANJAIDKONTO], T3.[IDKONTAPRIHODAIDKONTO], T3.[STRANAPDVIDSTRANA], T3.[STRANAPOTRAZIVANJEIDSTRANA], T3.[STRANAPRIHODIDSTRANA], T1.[PARTNERRACUNIDPARTNER] AS PARTNERRACUNIDPARTNER FROM (([RACUN] T1 (NOLOCK) INNER JOIN [PARTNER] T2 (NOLOCK) ON T2.[IDPARTNER] = T1.[PARTNERRACUNIDPARTNER]) LEFT JOIN [IRASPRANCA] T3 (NOLOCK) ON T3.[IDIRASPRANCA] = T1.[IDIRASPRANCA]) WHERE T1.[PARTNERRACUNIDPARTNER] = @PARTNERRACUNIDPARTNER ORDER BY T1.[IDRACUN], T1.[RACUNGODINA]) DK_A1  ORDER BY [IDRACUN] DESC, [RACUNGODINA] DESC) DK_A2 ORDER BY [IDRACUN], [RACUNGODINA]"
			End If
		Else
			' A negative maxRows returns every matching row with no TOP and no count query.
			scmdbuf = "SELECT T1.[IDRACUN], T1.[RACUNGODINA], T1.[DATUMRACUN], T1.[VALUTARACUN], T2.[NAZIVPARTNER] AS PARTNERRACUNNAZIVPARTNER, T2.[partnermjesto] AS PARTNERRACUNmjesto, T1.[ODDATUMA], T1.[DODATUMA], T1.[NAPOMENARACUN], T1.[poziv], T2.[partnerulica] AS PARTNERRACUNulica, T2.[MB] AS PARTNERRACUNMB, T1.[MODEL], T1.[osobamjestobroj], T1.[slovima], T3.[OPISIRASPRANCA], T2.[partnerwww] AS PARTNERRACUNwww, T2.[RacunPostom] AS PARTNERRACUNRacunPostom, T1.[IDIRASPRANCA], T3.[IDORGJED], T3.[IDMJESTOTROSKA], T3.[IDTIPIRA], T3.[IDKONTAPDVIDKONTO], T3.[IDKONTAPOTRAZIVANJAIDKONTO], T3.[IDKONTAPRIHODAIDKONTO], T3.[STRANAPDVIDSTRANA], T3.[STRANAPOTRAZIVANJEIDSTRANA], T3.[STRANAPRIHODIDSTRANA], T1.[PARTNERRACUNIDPARTNER] AS PARTNERRACUNIDPARTNER FROM (([RACUN] T1 (NOLOCK) INNER JOIN [PARTNER] T2 (NOLOCK) ON T2.[IDPARTNER] = T1.[PARTNERRACUNIDPARTNER]) LEFT JOIN [IRASPRANCA] T3 (NOLOCK) ON T3.[IDIRASPRANCA] = T1.[IDIRASPRANCA]) WHERE T1.[PARTNERRACUNIDPARTNER] = @PARTNERRACUNIDPARTNER ORDER BY T1.[IDRACUN], T1.[RACUNGODINA] "
		End If
		' The second argument of GetCommand is passed as False in every scan here.
		cmRACUNSelect5 = connRACUNSelect5.GetCommand(scmdbuf, False)
		' The parameter is added only when the returned command has none, so a command that
		' already carries it does not get a duplicate.
		If (cmRACUNSelect5.IDbCommand.Parameters.Count = 0) Then
			cmRACUNSelect5.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@PARTNERRACUNIDPARTNER", SqlDbType.Int))
		End If
		' SetParameter works by position, so the single parameter must sit at index 0; its value
		' comes from the same rowRACUN column that the count above used.
		cmRACUNSelect5.SetParameter(0, rowRACUN.Item("PARTNERRACUNIDPARTNER"))
		RACUNSelect5 = cmRACUNSelect5.FetchData
		' RcdFound60 is cleared on every path that fetches, just before ScanLoadRacun runs.
		RcdFound60 = 0
		ScanLoadRacun()
	End Sub

	''' <summary>
	''' Same three query shapes and paging rules as the partner scan, but filtered on the
	''' IDIRASPRANCA held in rowRACUN.
	''' </summary>
	Private Sub ScanByIDIRASPRANCA(ByVal startRow As Integer, ByVal maxRows As Integer)
	connRACUNSelect5 = dsDefault.GetReadOnlyConnection

		If (maxRows >= 0) Then
			If (startRow = 0) Then
				scmdbuf = "SELECT TOP " & maxRows.ToString & "  T1.[IDRACUN], T1.[RACUNGODINA], T1.[DATUMRACUN], T1.[VALUTARACUN], T2.[NAZIVPARTNER] AS PARTNERRACUNNAZIVPARTNER, T2.[partnermjesto] AS PARTNERRACUNmjesto, T1.[ODDATUMA], T1.[DODATUMA], T1.[NAPOMENARACUN], T1.[poziv], T2.[partnerulica] AS PARTNERRACUNulica, T2.[MB] AS PARTNERRACUNMB, T1.[MODEL], T1.[osobamjestobroj], T1.[slovima], T3.[OPISIRASPRANCA], T2.[partnerwww] AS PARTNERRACUNwww, T2.[RacunPostom] AS PARTNERRACUNRacunPostom, T1.[IDIRASPRANCA], T3.[IDORGJED], T3.[IDMJESTOTROSKA], T3.[IDTIPIRA], T3.[IDKONTAPDVIDKONTO], T3.[IDKONTAPOTRAZIVANJAIDKONTO], T3.[IDKONTAPRIHODAIDKONTO], T3.[STRANAPDVIDSTRANA], T3.[STRANAPOTRAZIVANJEIDSTRANA], T3.[STRANAPRIHODIDSTRANA], T1.[PARTNERRACUNIDPARTNER] AS PARTNERRACUNIDPARTNER FROM (([RACUN] T1 (NOLOCK) INNER JOIN [PARTNER] T2 (NOLOCK) ON T2.[IDPARTNER] = T1.[PARTNERRACUNIDPARTNER]) LEFT JOIN [IRASPRANCA] T3 (NOLOCK) ON T3.[IDIRASPRANCA] = T1.[IDIRASPRANCA]) WHERE T1.[IDIRASPRANCA] = @IDIRASPRANCA ORDER BY T1.[IDRACUN], T1.[RACUNGODINA]"
			Else
				' The page size is computed from the count of rows with the same IDIRASPRANCA, so
				' that it matches the WHERE clause of the paged query.
				Dim n As Integer = GetInternalRecordCountByIDIRASPRANCA(Me.rowRACUN.IDIRASPRANCA)
				Dim a As Integer = CInt(IIf(n >= startRow + maxRows, maxRows, CInt(IIf(n >= startRow, n - startRow, 0))))
				' An empty page again skips the query and ScanLoadRacun, leaving the shared
				' command and reader untouched.
				If (a = 0) Then Exit Sub
				' Same three-level TOP paging as the partner scan, with the filter on
				' T1.[IDIRASPRANCA] inside the innermost query.
				scmdbuf = "SELECT * FROM (SELECT TOP " & a.ToString & " * FROM ( SELECT TOP " & (startRow + maxRows).ToString & "  T1.[IDRACUN], T1.[RACUNGODINA], T1.[DATUMRACUN], T1.[VALUTARACUN], T2.[NAZIVPARTNER] AS PARTNERRACUNNAZIVPARTNER, T2.[partnermjesto] AS PARTNERRACUNmjesto, T1.[ODDATUMA], T1.[DODATUMA], T1.[NAPOMENARACUN], T1.[poziv], T2.[partnerulica] AS PARTNERRACUNulica, T2.[MB] AS PARTNERRACUNMB, T1.[MODEL], T1.[osobamjestobroj], T1.[slovima], T3.[OPISIRASPRANCA], T2.[partnerwww] AS PARTNERRACUNwww, T2.[RacunPostom] AS PARTNERRACUNRacunPostom, T1.[IDIRASPRANCA], T3.[IDORGJED], T3.[IDMJESTOTROSKA], T3.[IDTIPIRA], T3.[IDKONTAPDVIDKONTO], T3.[IDKONTAPOTRAZIVANJAIDKONTO], T3.[IDKONTAPRIHODAIDKONTO], T3.[STRANAPDVIDSTRANA], T3.[STRANAPOTRAZIVANJEIDSTRANA], T3.[STRANAPRIHODIDSTRANA], T1.[PARTNERRACUNIDPARTNER] AS PARTNERRACUNIDPARTNER FROM (([RACUN] T1 (NOLOCK) INNER JOIN [PARTNER] T2 (NOLOCK) ON T2.[IDPARTNER] = T1.[PARTNERRACUNIDPARTNER]) LEFT JOIN [IRASPRANCA] T3 (NOLOCK) ON T3.[IDIRASPRANCA] = T1.[IDIRASPRANCA]) WHERE T1.[IDIRASPRANCA] = @IDIRASPRANCA ORDER BY T1.[IDRACUN], T1.[RACUNGODINA]) DK_A1  ORDER BY [IDRACUN] DESC, [RACUNGODINA] DESC) DK_A2 ORDER BY [IDRACUN], [RACUNGODINA]"
			End If
		Else
			scmdbuf = "SELECT T1.[IDRACUN], T1.[RACUNGODINA], T1.[DATUMRACUN], T1.[VALUTARACUN], T2.[NAZIVPARTNER] AS PARTNERRACUNNAZIVPARTNER, T2.[partnermjesto] AS PARTNERRACUNmjesto, T1.[ODDATUMA], T1.[DODATUMA], T1.[NAPOMENARACUN], T1.[poziv], T2.[partnerulica] AS PARTNERRACUNulica, T2.[MB] AS PARTNERRACUNMB, T1.[MODEL], T1.[osobamjestobroj], T1.[slovima], T3.[OPISIRASPRANCA], T2.[partnerwww] AS PARTNERRACUNwww, T2.[RacunPostom] AS PARTNERRACUNRacunPostom, T1.[IDIRASPRANCA], T3.[IDORGJED], T3.[IDMJESTOTROSKA], T3.[IDTIPIRA], T3.[IDKONTAPDVIDKONTO], T3.[IDKONTAPOTRAZIVANJAIDKONTO], T3.[IDKONTAPRIHODAIDKONTO], T3.[STRANAPDVIDSTRANA], T3.[STRANAPOTRAZIVANJEIDSTRANA], T3.[STRANAPRIHODIDSTRANA], T1.[PARTNERRACUNIDPARTNER] AS PARTNERRACUNIDPARTNER FROM (([RACUN] T1 (NOLOCK) INNER JOIN [PARTNER] T2 (NOLOCK) ON T2.[IDPARTNER] = T1.[PARTNERRACUNIDPARTNER]) LEFT JOIN [IRASPRANCA] T3 (NOLOCK) ON T3.[IDIRASPRANCA] = T1.[IDIRASPRANCA]) WHERE T1.[IDIRASPRANCA] = @IDIRASPRANCA ORDER BY T1.[IDRACUN], T1.[RACUNGODINA] "
		End If
		cmRACUNSelect5 = connRACUNSelect5.GetCommand(scmdbuf, False)
		If (cmRACUNSelect5.IDbCommand.Parameters.Count = 0) Then
			cmRACUNSelect5.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDIRASPRANCA", SqlDbType.Int))
		End If
		' The bound value is read from the IDIRASPRANCA column of rowRACUN, which rowRACUN must
		' hold when the scan starts.
		cmRACUNSelect5.SetParameter(0, rowRACUN.Item("IDIRASPRANCA"))
		RACUNSelect5 = cmRACUNSelect5.FetchData
		RcdFound60 = 0
		ScanLoadRacun()
	End Sub

	''' <summary>
	''' Filters on the IDRACUN held in rowRACUN, with the same paging shapes; rows sharing that
	''' IDRACUN come back ordered by RACUNGODINA.
	''' </summary>
	Private Sub ScanByIDRACUN(ByVal startRow As Integer, ByVal maxRows As Integer)
	connRACUNSelect5 = dsDefault.GetReadOnlyConnection

		If (maxRows >= 0) Then
			If (startRow = 0) Then
				scmdbuf = "SELECT TOP " & maxRows.ToString & "  T1.[IDRACUN], T1.[RACUNGODINA], T1.[DATUMRACUN], T1.[VALUTARACUN], T2.[NAZIVPARTNER] AS PARTNERRACUNNAZIVPARTNER, T2.[partnermjesto] AS PARTNERRACUNmjesto, T1.[ODDATUMA], T1.[DODATUMA], T1.[NAPOMENARACUN], T1.[poziv], T2.[partnerulica] AS PARTNERRACUNulica, T2.[MB] AS PARTNERRACUNMB, T1.[MODEL], T1.[osobamjestobroj], T1.[slovima], T3.[OPISIRASPRANCA], T2.[partnerwww] AS PARTNERRACUNwww, T2.[RacunPostom] AS PARTNERRACUNRacunPostom, T1.[IDIRASPRANCA], T3.[IDORGJED], T3.[IDMJESTOTROSKA], T3.[IDTIPIRA], T3.[IDKONTAPDVIDKONTO], T3.[IDKONTAPOTRAZIVANJAIDKONTO], T3.[IDKONTAPRIHODAIDKONTO], T3.[STRANAPDVIDSTRANA], T3.[STRANAPOTRAZIVANJEIDSTRANA], T3.[STRANAPRIHODIDSTRANA], T1.[PARTNERRACUNIDPARTNER] AS PARTNERRACUNIDPARTNER FROM (([RACUN] T1 (NOLOCK) INNER JOIN [PARTNER] T2 (NOLOCK) ON T2.[IDPARTNER] = T1.[PARTNERRACUNIDPARTNER]) LEFT JOIN [IRASPRANCA] T3 (NOLOCK) ON T3.[IDIRASPRANCA] = T1.[IDIRASPRANCA]) WHERE T1.[IDRACUN] = @IDRACUN ORDER BY T1.[IDRACUN], T1.[RACUNGODINA]"
			Else
				' The page size is computed from the count of rows with the current IDRACUN,
				' matching this scan's WHERE clause.
				Dim n As Integer = GetInternalRecordCountByIDRACUN(Me.rowRACUN.IDRACUN)
				Dim a As Integer = CInt(IIf(n >= startRow + maxRows, maxRows, CInt(IIf(n >= startRow, n - startRow, 0))))
				' When the offset lies past the matching rows, nothing is queried and no load
				' happens.
				If (a = 0) Then Exit Sub
				scmdbuf = "SELECT * FROM (SELECT TOP " & a.ToString & " * FROM ( SELECT TOP " & (startRow + maxRows).ToString & "  T1.[IDRACUN], T1.[RACUNGODINA], T1.[DATUMRACUN], T1.[VALUTARACUN], T2.[NAZIVPARTNER] AS PARTNERRACUNNAZIVPARTNER, T2.[partnermjesto] AS PARTNERRACUNmjesto, T1.[ODDATUMA], T1.[DODATUMA], T1.[NAPOMENARACUN], T1.[poziv], T2.[partnerulica] AS PARTNERRACUNulica, T2.[MB] AS PARTNERRACUNMB, T1.[MODEL], T1.[osobamjestobroj], T1.[slovima], T3.[OPISIRASPRANCA], T2.[partnerwww] AS PARTNERRACUNwww, T2.[RacunPostom] AS PARTNERRACUNRacunPostom, T1.[IDIRASPRANCA], T3.[IDORGJED], T3.[IDMJESTOTROSKA], T3.[IDTIPIRA], T3.[IDKONTAPDVIDKONTO], T3.[IDKONTAPOTRAZIVANJAIDKONTO], T3.[IDKONTAPRIHODAIDKONTO], T3.[STRANAPDVIDSTRANA], T3.[STRANAPOTRAZIVANJEIDSTRANA], T3.[STRANAPRIHODIDSTRANA], T1.[PARTNERRACUNIDPARTNER] AS PARTNERRACUNIDPARTNER FROM (([RACUN] T1 (NOLOCK) INNER JOIN [PARTNER] T2 (NOLOCK) ON T2.[IDPARTNER] = T1.[PARTNERRACUNIDPARTNER]) LEFT JOIN [IRASPRANCA] T3 (NOLOCK) ON T3.[IDIRASPRANCA] = T1.[IDIRASPRANCA]) WHERE T1.[IDRACUN] = @IDRACUN ORDER BY T1.[IDRACUN], T1.[RACUNGODINA]) DK_A1  ORDER BY [IDRACUN] DESC, [RACUNGODINA] DESC) DK_A2 ORDER BY [IDRACUN], [RACUNGODINA]"
			End If
		Else
			scmdbuf = "SELECT T1.[IDRACUN], T1.[RACUNGODINA], T1.[DATUMRACUN], T1.[VALUTARACUN], T2.[NAZIVPARTNER] AS PARTNERRACUNNAZIVPARTNER, T2.[partnermjesto] AS PARTNERRACUNmjesto, T1.[ODDATUMA], T1.[DODATUMA], T1.[NAPOMENARACUN], T1.[poziv], T2.[partnerulica] AS PARTNERRACUNulica, T2.[MB] AS PARTNERRACUNMB, T1.[MODEL], T1.[osobamjestobroj], T1.[slovima], T3.[OPISIRASPRANCA], T2.[partnerwww] AS PARTNERRACUNwww, T2.[RacunPostom] AS PARTNERRACUNRacunPostom, T1.[IDIRASPRANCA], T3.[IDORGJED], T3.[IDMJESTOTROSKA], T3.[IDTIPIRA], T3.[IDKONTAPDVIDKONTO], T3.[IDKONTAPOTRAZIVANJAIDKONTO], T3.[IDKONTAPRIHODAIDKONTO], T3.[STRANAPDVIDSTRANA], T3.[STRANAPOTRAZIVANJEIDSTRANA], T3.[STRANAPRIHODIDSTRANA], T1.[PARTNERRACUNIDPARTNER] AS PARTNERRACUNIDPARTNER FROM (([RACUN] T1 (NOLOCK) INNER JOIN [PARTNER] T2 (NOLOCK) ON T2.[IDPARTNER] = T1.[PARTNERRACUNIDPARTNER]) LEFT JOIN [IRASPRANCA] T3 (NOLOCK) ON T3.[IDIRASPRANCA] = T1.[IDIRASPRANCA]) WHERE T1.[IDRACUN] = @IDRACUN ORDER BY T1.[IDRACUN], T1.[RACUNGODINA] "
		End If
		cmRACUNSelect5 = connRACUNSelect5.GetCommand(scmdbuf, False)
		If (cmRACUNSelect5.IDbCommand.Parameters.Count = 0) Then
			cmRACUNSelect5.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDRACUN", SqlDbType.Int))
		End If
		' The single @IDRACUN parameter sits at index 0 and takes its value from the IDRACUN
		' column of rowRACUN.
		cmRACUNSelect5.SetParameter(0, rowRACUN.Item("IDRACUN"))
		RACUNSelect5 = cmRACUNSelect5.FetchData
		RcdFound60 = 0
		ScanLoadRacun()
	End Sub

    ''' <summary>
    ''' Scans the whole table with no WHERE clause, so the page count is unfiltered and no parameter
    ''' is bound.
    ''' </summary>
    Private Sub ScanStartRacun(ByVal startRow As Integer, ByVal maxRows As Integer)
    connRACUNSelect5 = dsDefault.GetReadOnlyConnection

        If (maxRows >= 0) Then
            If (startRow = 0) Then
                scmdbuf = "SELECT TOP " & maxRows.ToString & "  T1.[IDRACUN], T1.[RACUNGODINA], T1.[DATUMRACUN], T1.[VALUTARACUN], T2.[NAZIVPARTNER] AS PARTNERRACUNNAZIVPARTNER, T2.[partnermjesto] AS PARTNERRACUNmjesto, T1.[ODDATUMA], T1.[DODATUMA], T1.[NAPOMENARACUN], T1.[poziv], T2.[partnerulica] AS PARTNERRACUNulica, T2.[MB] AS PARTNERRACUNMB, T1.[MODEL], T1.[osobamjestobroj], T1.[slovima], T3.[OPISIRASPRANCA], T2.[partnerwww] AS PARTNERRACUNwww, T2.[RacunPostom] AS PARTNERRACUNRacunPostom, T1.[IDIRASPRANCA], T3.[IDORGJED], T3.[IDMJESTOTROSKA], T3.[IDTIPIRA], T3.[IDKONTAPDVIDKONTO], T3.[IDKONTAPOTRAZIVANJAIDKONTO], T3.[IDKONTAPRIHODAIDKONTO], T3.[STRANAPDVIDSTRANA], T3.[STRANAPOTRAZIVANJEIDSTRANA], T3.[STRANAPRIHODIDSTRANA], T1.[PARTNERRACUNIDPARTNER] AS PARTNERRACUNIDPARTNER FROM (([RACUN] T1 (NOLOCK) INNER JOIN [PARTNER] T2 (NOLOCK) ON T2.[IDPARTNER] = T1.[PARTNERRACUNIDPARTNER]) LEFT JOIN [IRASPRANCA] T3 (NOLOCK) ON T3.[IDIRASPRANCA] = T1.[IDIRASPRANCA]) ORDER BY T1.[IDRACUN], T1.[RACUNGODINA]"
            Else
                ' The unfiltered count sizes the page the same way as in the filtered scans, for
                ' example 5 rows when the count is 25, startRow is 20 and maxRows is 10.
                Dim n As Integer = GetInternalRecordCount()
                Dim a As Integer = CInt(IIf(n >= startRow + maxRows, maxRows, CInt(IIf(n >= startRow, n - startRow, 0))))
                If (a = 0) Then Exit Sub
                scmdbuf = "SELECT * FROM (SELECT TOP " & a.ToString & " * FROM ( SELECT TOP " & (startRow + maxRows).ToString & "  T1.[IDRACUN], T1.[RACUNGODINA], T1.[DATUMRACUN], T1.[VALUTARACUN], T2.[NAZIVPARTNER] AS PARTNERRACUNNAZIVPARTNER, T2.[partnermjesto] AS PARTNERRACUNmjesto, T1.[ODDATUMA], T1.[DODATUMA], T1.[NAPOMENARACUN], T1.[poziv], T2.[partnerulica] AS PARTNERRACUNulica, T2.[MB] AS PARTNERRACUNMB, T1.[MODEL], T1.[osobamjestobroj], T1.[slovima], T3.[OPISIRASPRANCA], T2.[partnerwww] AS PARTNERRACUNwww, T2.[RacunPostom] AS PARTNERRACUNRacunPostom, T1.[IDIRASPRANCA], T3.[IDORGJED], T3.[IDMJESTOTROSKA], T3.[IDTIPIRA], T3.[IDKONTAPDVIDKONTO], T3.[IDKONTAPOTRAZIVANJAIDKONTO], T3.[IDKONTAPRIHODAIDKONTO], T3.[STRANAPDVIDSTRANA], T3.[STRANAPOTRAZIVANJEIDSTRANA], T3.[STRANAPRIHODIDSTRANA], T1.[PARTNERRACUNIDPARTNER] AS PARTNERRACUNIDPARTNER FROM (([RACUN] T1 (NOLOCK) INNER JOIN [PARTNER] T2 (NOLOCK) ON T2.[IDPARTNER] = T1.[PARTNERRACUNIDPARTNER]) LEFT JOIN [IRASPRANCA] T3 (NOLOCK) ON T3.[IDIRASPRANCA] = T1.[IDIRASPRANCA]) ORDER BY T1.[IDRACUN], T1.[RACUNGODINA]) DK_A1  ORDER BY [IDRACUN] DESC, [RACUNGODINA] DESC) DK_A2 ORDER BY [IDRACUN], [RACUNGODINA]"
            End If
        Else
            scmdbuf = "SELECT T1.[IDRACUN], T1.[RACUNGODINA], T1.[DATUMRACUN], T1.[VALUTARACUN], T2.[NAZIVPARTNER] AS PARTNERRACUNNAZIVPARTNER, T2.[partnermjesto] AS PARTNERRACUNmjesto, T1.[ODDATUMA], T1.[DODATUMA], T1.[NAPOMENARACUN], T1.[poziv], T2.[partnerulica] AS PARTNERRACUNulica, T2.[MB] AS PARTNERRACUNMB, T1.[MODEL], T1.[osobamjestobroj], T1.[slovima], T3.[OPISIRASPRANCA], T2.[partnerwww] AS PARTNERRACUNwww, T2.[RacunPostom] AS PARTNERRACUNRacunPostom, T1.[IDIRASPRANCA], T3.[IDORGJED], T3.[IDMJESTOTROSKA], T3.[IDTIPIRA], T3.[IDKONTAPDVIDKONTO], T3.[IDKONTAPOTRAZIVANJAIDKONTO], T3.[IDKONTAPRIHODAIDKONTO], T3.[STRANAPDVIDSTRANA], T3.[STRANAPOTRAZIVANJEIDSTRANA], T3.[STRANAPRIHODIDSTRANA], T1.[PARTNERRACUNIDPARTNER] AS PARTNERRACUNIDPARTNER FROM (([RACUN] T1 (NOLOCK) INNER JOIN [PARTNER] T2 (NOLOCK) ON T2.[IDPARTNER] = T1.[PARTNERRACUNIDPARTNER]) LEFT JOIN [IRASPRANCA] T3 (NOLOCK) ON T3.[IDIRASPRANCA] = T1.[IDIRASPRANCA]) ORDER BY T1.[IDRACUN], T1.[RACUNGODINA] "
        End If
		' No parameter is added or set, because these SQL strings contain no placeholder.
		cmRACUNSelect5 = connRACUNSelect5.GetCommand(scmdbuf, False)
        RACUNSelect5 = cmRACUNSelect5.FetchData
        RcdFound60 = 0
        ScanLoadRacun()
    End Sub

    ''' <summary>
    ''' Continues the scan opened by one of the start methods, using the shared command and reader
    ''' they stored; calling it before any start method finds those fields unset.
    ''' </summary>
    Private Sub ScanNextRacun()
            ' The result of Read, whether another row exists, is stored on the command before the
            ' load, so the load can tell whether the scan has ended.
            cmRACUNSelect5.HasMoreRows = RACUNSelect5.Read
            ' As in the start methods, RcdFound60 is cleared before each load.
            RcdFound60 = 0
            ScanLoadRacun()
    End Sub

End Class
