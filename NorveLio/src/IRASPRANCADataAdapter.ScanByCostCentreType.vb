' Loads IRASPRANCA rows filtered by one foreign key, either IDMJESTOTROSKA or IDTIPIRA, and joins
' nine lookup rows that supply display names: three KONTO accounts, three STRANAKNJIZENJA sides,
' the ORGJED, the MJESTOTROSKA and the TIPIRA. Both scans follow the same path. They take a
' read-only connection from dsDefault and build the SQL text in scmdbuf in unlimited, first-page
' or offset-page form, chosen from maxRows and startRow. They then bind one integer parameter from
' the matching column of rowIRASPRANCA, fetch into IRASPRANCASelect5, clear RcdFound8 and call
' ScanLoadIraspranca. Both methods write the same fields on every call, so rowIRASPRANCA must hold
' the filter value before a scan starts.
Partial Public Class IRASPRANCADataAdapter
  Inherits System.MarshalByRefObject
  Implements System.Data.IDataAdapter, IIRASPRANCADataAdapter

  ''' <summary>
  ''' Pages run in IDIRASPRANCA order. A negative maxRows returns every matching row. A nonnegative
  ''' maxRows with startRow 0 returns the first maxRows rows. Any other startRow skips the first
  ''' startRow rows and returns the next maxRows. A maxRows of zero still takes a limited branch and
  ''' produces TOP 0, so no rows come back.
  ''' </summary>
  Private Sub ScanByIDMJESTOTROSKA(ByVal startRow As Integer, ByVal maxRows As Integer)
    ' The read-only connection is kept in the shared field because the command is created from it
    ' further down, once scmdbuf is complete.
    connIRASPRANCASelect5 = dsDefault.GetReadOnlyConnection

    ' Only a nonnegative maxRows becomes a TOP clause. The count is pasted into the text with
    ' ToString rather than passed as a parameter, so each distinct page size gives a different SQL
    ' string.
    If maxRows >= 0 Then

      ' KONTO and STRANAKNJIZENJA are each joined three times, so their name columns are aliased
      ' to keep the three copies apart in the result. The joins are INNER, so an IRASPRANCA row
      ' missing any of its nine referenced rows is left out entirely. The NOLOCK hints read
      ' without taking shared locks, so rows from transactions not yet committed can appear.
      If startRow = 0 Then
        'Standard scan
        scmdbuf = _
         "SELECT " & _
           "TOP " & maxRows.ToString & "  " & _
           "T1.[IDIRASPRANCA], " & _
           "T1.[OPISIRASPRANCA], " & _
           "T2.[NAZIVKONTO] AS IDKONTAPDVNAZIVKONTO, " & _
           "T3.[NAZIVSTRANE] AS STRANAPDVNAZIVSTRANE, " & _
           "T4.[NAZIVKONTO] AS IDKONTAPOTRAZIVANJANAZIVKONTO, " & _
           "T5.[NAZIVSTRANE] AS STRANAPOTRAZIVANJENAZIVSTRANE, " & _
           "T6.[NAZIVKONTO] AS IDKONTAPRIHODANAZIVKONTO, " & _
           "T7.[NAZIVSTRANE] AS STRANAPRIHODNAZIVSTRANE, " & _
           "T8.[NAZIVORGJED], " & _
           "T9.[NAZIVMJESTOTROSKA], " & _
           "T10.[NAZIVTIPIRA], " & _
           "T1.[IDORGJED], " & _
           "T1.[IDMJESTOTROSKA], " & _
           "T1.[IDTIPIRA], " & _
           "T1.[IDKONTAPDVIDKONTO] AS IDKONTAPDVIDKONTO, " & _
           "T1.[IDKONTAPOTRAZIVANJAIDKONTO] AS IDKONTAPOTRAZIVANJAIDKONTO, " & _
           "T1.[IDKONTAPRIHODAIDKONTO] AS IDKONTAPRIHODAIDKONTO, " & _
           "T1.[STRANAPDVIDSTRANA] AS STRANAPDVIDSTRANA, " & _
           "T1.[STRANAPOTRAZIVANJEIDSTRANA] AS STRANAPOTRAZIVANJEIDSTRANA, " & _
           "T1.[STRANAPRIHODIDSTRANA] AS STRANAPRIHODIDSTRANA " & _
           "FROM ((((((((([IRASPRANCA] T1 (NOLOCK) INNER JOIN [KONTO] " & _
           "T2 (NOLOCK) ON T2.[IDKONTO] = T1.[IDKONTAPDVIDKONTO]) INNER JOIN " & _
           "[STRANAKNJIZENJA] T3 (NOLOCK) ON T3.[IDSTRANA] = T1.[STRANAPDVIDSTRANA]) INNER JOIN " & _
           "[KONTO] T4 (NOLOCK) ON T4.[IDKONTO] = T1.[IDKONTAPOTRAZIVANJAIDKONTO]) INNER JOIN " & _
           "[STRANAKNJIZENJA] T5 (NOLOCK) ON T5.[IDSTRANA] = T1.[STRANAPOTRAZIVANJEIDSTRANA]) INNER JOIN " & _
           "[KONTO] T6 (NOLOCK) ON T6.[IDKONTO] = T1.[IDKONTAPRIHODAIDKONTO]) INNER JOIN " & _
           "[STRANAKNJIZENJA] T7 (NOLOCK) ON T7.[IDSTRANA] = T1.[STRANAPRIHODIDSTRANA]) INNER JOIN " & _
           "[ORGJED] T8 (NOLOCK) ON T8.[IDORGJED] = T1.[IDORGJED]) INNER JOIN " & _
           "[MJESTOTROSKA] T9 (NOLOCK) ON T9.[IDMJESTOTROSKA] = T1.[IDMJESTOTROSKA]) INNER JOIN " & _
           "[TIPIRA] T10 (NOLOCK) ON T10.[IDTIPIRA] = T1.[IDTIPIRA]) " & _
         "WHERE T1.[IDMJESTOTROSKA] = @IDMJESTOTROSKA " & _
         "ORDER BY T1.[IDIRASPRANCA]"
      Else
        'Ultra scan
        scmdbuf = _
         "SELECT " & _
           "T1.[IDIRASPRANCA], " & _
           "T1.[OPISIRASPRANCA], " & _
           "T2.[NAZIVKONTO] AS IDKONTAPDVNAZIVKONTO, " & _
           "T3.[NAZIVSTRANE] AS STRANAPDVNAZIVSTRANE, " & _
           "T4.[NAZIVKONTO] AS IDKONTAPOTRAZIVANJANAZIVKONTO, " & _
           "T5.[NAZIVSTRANE] AS STRANAPOTRAZIVANJENAZIVSTRANE, " & _
           "T6.[NAZIVKONTO] AS IDKONTAPRIHODANAZIVKONTO, " & _
           "T7.[NAZIVSTRANE] AS STRANAPRIHODNAZIVSTRANE, " & _
           "T8.[NAZIVORGJED], " & _
           "T9.[NAZIVMJESTOTROSKA], " & _
           "T10.[NAZIVTIPIRA], " & _
           "T1.[IDORGJED], " & _
           "T1.[IDMJESTOTROSKA], " & _
           "T1.[IDTIPIRA], " & _
           "T1.[IDKONTAPDVIDKONTO] AS IDKONTAPDVIDKONTO, " & _
           "T1.[IDKONTAPOTRAZIVANJAIDKONTO] AS IDKONTAPOTRAZIVANJAIDKONTO, " & _
           "T1.[IDKONTAPRIHODAIDKONTO] AS IDKONTAPRIHODAIDKONTO, " & _
           "T1.[STRANAPDVIDSTRANA] AS STRANAPDVIDSTRANA, " & _
           "T1.[STRANAPOTRAZIVANJEIDSTRANA] AS STRANAPOTRAZIVANJEIDSTRANA, " & _
           "T1.[STRANAPRIHODIDSTRANA] AS STRANAPRIHODIDSTRANA " & _
         "FROM ((((((((([IRASPRANCA] T1 (NOLOCK) INNER JOIN [KONTO] " & _
           "T2 (NOLOCK) ON T2.[IDKONTO] = T1.[IDKONTAPDVIDKONTO]) INNER JOIN " & _
           "[STRANAKNJIZENJA] T3 (NOLOCK) ON T3.[IDSTRANA] = T1.[STRANAPDVIDSTRANA]) INNER JOIN " & _
           "[KONTO] T4 (NOLOCK) ON T4.[IDKONTO] = T1.[IDKONTAPOTRAZIVANJAIDKONTO]) INNER JOIN " & _
           "[STRANAKNJIZENJA] T5 (NOLOCK) ON T5.[IDSTRANA] = T1.[STRANAPOTRAZIVANJEIDSTRANA]) INNER JOIN " & _
           "[KONTO] T6 (NOLOCK) ON T6.[IDKONTO] = T1.[IDKONTAPRIHODAIDKONTO]) INNER JOIN " & _
           "[STRANAKNJIZENJA] T7 (NOLOCK) ON T7.[IDSTRANA] = T1.[STRANAPRIHODIDSTRANA]) INNER JOIN " & _
           "[ORGJED] T8 (NOLOCK) ON T8.[IDORGJED] = T1.[IDORGJED]) INNER JOIN " & _
           "[MJESTOTROSKA] T9 (NOLOCK) ON T9.[IDMJESTOTROSKA] = T1.[IDMJESTOTROSKA]) INNER JOIN " & _
           "[TIPIRA] T10 (NOLOCK) ON T10.[IDTIPIRA] = T1.[IDTIPIRA]) " & _
        "WHERE T1.[IDIRASPRANCA] IN ( " & _
         "SELECT TOP " & maxRows.ToString
        ' The appended text completes the middle subquery. It picks the first maxRows IDs that are
        ' not among the first startRow IDs, and the outer query then returns the full rows for
        ' those IDs. For example, with startRow 20 and maxRows 10, the innermost query yields the
        ' 1st to 20th IDs, the middle one the 21st to 30th, and the outer query returns those ten
        ' rows sorted. Both subqueries repeat the filter and the joins of the outer query, so the
        ' skipped rows and the page are counted over the same set. Each TOP is paired with an
        ' ORDER BY so it picks a fixed set of IDs.
        scmdbuf = scmdbuf & _
           " T1.[IDIRASPRANCA]  " & _
          "FROM ((((((((([IRASPRANCA] T1 (NOLOCK) INNER JOIN [KONTO] " & _
           "T2 (NOLOCK) ON T2.[IDKONTO] = T1.[IDKONTAPDVIDKONTO]) INNER JOIN " & _
           "[STRANAKNJIZENJA] T3 (NOLOCK) ON T3.[IDSTRANA] = T1.[STRANAPDVIDSTRANA]) INNER JOIN " & _
           "[KONTO] T4 (NOLOCK) ON T4.[IDKONTO] = T1.[IDKONTAPOTRAZIVANJAIDKONTO]) INNER JOIN " & _
           "[STRANAKNJIZENJA] T5 (NOLOCK) ON T5.[IDSTRANA] = T1.[STRANAPOTRAZIVANJEIDSTRANA]) INNER JOIN " & _
           "[KONTO] T6 (NOLOCK) ON T6.[IDKONTO] = T1.[IDKONTAPRIHODAIDKONTO]) INNER JOIN " & _
           "[STRANAKNJIZENJA] T7 (NOLOCK) ON T7.[IDSTRANA] = T1.[STRANAPRIHODIDSTRANA]) INNER JOIN " & _
           "[ORGJED] T8 (NOLOCK) ON T8.[IDORGJED] = T1.[IDORGJED]) INNER JOIN " & _
           "[MJESTOTROSKA] T9 (NOLOCK) ON T9.[IDMJESTOTROSKA] = T1.[IDMJESTOTROSKA]) INNER JOIN " & _
           "[TIPIRA] T10 (NOLOCK) ON T10.[IDTIPIRA] = T1.[IDTIPIRA]) " & _
         "WHERE T1.[IDMJESTOTROSKA] = @IDMJESTOTROSKA AND T1.[IDIRASPRANCA] NOT IN ( " & _
         "SELECT TOP " & startRow.ToString & " " & _
           "T1.[IDIRASPRANCA]  " & _
          "FROM ((((((((([IRASPRANCA] T1 (NOLOCK) INNER JOIN [KONTO] " & _
           "T2 (NOLOCK) ON T2.[IDKONTO] = T1.[IDKONTAPDVIDKONTO]) INNER JOIN " & _
           "[STRANAKNJIZENJA] T3 (NOLOCK) ON T3.[IDSTRANA] = T1.[STRANAPDVIDSTRANA]) INNER JOIN " & _
           "[KONTO] T4 (NOLOCK) ON T4.[IDKONTO] = T1.[IDKONTAPOTRAZIVANJAIDKONTO]) INNER JOIN " & _
           "[STRANAKNJIZENJA] T5 (NOLOCK) ON T5.[IDSTRANA] = T1.[STRANAPOTRAZIVANJEIDSTRANA]) INNER JOIN " & _
           "[KONTO] T6 (NOLOCK) ON T6.[IDKONTO] = T1.[IDKONTAPRIHODAIDKONTO]) INNER JOIN " & _
           "[STRANAKNJIZENJA] T7 (NOLOCK) ON T7.[IDSTRANA] = T1.[STRANAPRIHODIDSTRANA]) INNER JOIN " & _
           "[ORGJED] T8 (NOLOCK) ON T8.[IDORGJED] = T1.[IDORGJED]) INNER JOIN " & _
           "[MJESTOTROSKA] T9 (NOLOCK) ON T9.[IDMJESTOTROSKA] = T1.[IDMJESTOTROSKA]) INNER JOIN " & _
           "[TIPIRA] T10 (NOLOCK) ON T10.[IDTIPIRA] = T1.[IDTIPIRA]) " & _
         "WHERE T1.[IDMJESTOTROSKA] = @IDMJESTOTROSKA " & _
         "ORDER BY T1.[IDIRASPRANCA]) " & _
         "ORDER BY T1.[IDIRASPRANCA]) " & _
       "ORDER BY T1.[IDIRASPRANCA]"
      End If
    Else
      ' A negative maxRows drops TOP and the subqueries, and returns every row for the filter in
      ' the same column order as the paged forms.
      scmdbuf = _
       "SELECT " & _
         "T1.[IDIRASPRANCA], " & _
         "T1.[OPISIRASPRANCA], " & _
         "T2.[NAZIVKONTO] AS IDKONTAPDVNAZIVKONTO, " & _
         "T3.[NAZIVSTRANE] AS STRANAPDVNAZIVSTRANE, " & _
         "T4.[NAZIVKONTO] AS IDKONTAPOTRAZIVANJANAZIVKONTO, " & _
         "T5.[NAZIVSTRANE] AS STRANAPOTRAZIVANJENAZIVSTRANE, " & _
         "T6.[NAZIVKONTO] AS IDKONTAPRIHODANAZIVKONTO, " & _
         "T7.[NAZIVSTRANE] AS STRANAPRIHODNAZIVSTRANE, " & _
         "T8.[NAZIVORGJED], " & _
         "T9.[NAZIVMJESTOTROSKA], " & _
         "T10.[NAZIVTIPIRA], " & _
         "T1.[IDORGJED], " & _
         "T1.[IDMJESTOTROSKA], " & _
         "T1.[IDTIPIRA], " & _
         "T1.[IDKONTAPDVIDKONTO] AS IDKONTAPDVIDKONTO, " & _
         "T1.[IDKONTAPOTRAZIVANJAIDKONTO] AS IDKONTAPOTRAZIVANJAIDKONTO, " & _
         "T1.[IDKONTAPRIHODAIDKONTO] AS IDKONTAPRIHODAIDKONTO, " & _
         "T1.[STRANAPDVIDSTRANA] AS STRANAPDVIDSTRANA, " & _
         "T1.[STRANAPOTRAZIVANJEIDSTRANA] AS STRANAPOTRAZIVANJEIDSTRANA, " & _
         "T1.[STRANAPRIHODIDSTRANA] AS STRANAPRIHODIDSTRANA " & _
       "FROM ((((((((([IRASPRANCA] T1 (NOLOCK) INNER JOIN [KONTO] " & _
         "T2 (NOLOCK) ON T2.[IDKONTO] = T1.[IDKONTAPDVIDKONTO]) INNER JOIN " & _
         "[STRANAKNJIZENJA] T3 (NOLOCK) ON T3.[IDSTRANA] = T1.[STRANAPDVIDSTRANA]) INNER JOIN " & _
         "[KONTO] T4 (NOLOCK) ON T4.[IDKONTO] = T1.[IDKONTAPOTRAZIVANJAIDKONTO]) INNER JOIN " & _
         "[STRANAKNJIZENJA] T5 (NOLOCK) ON T5.[IDSTRANA] = T1.[STRANAPOTRAZIVANJEIDSTRANA]) INNER JOIN " & _
         "[KONTO] T6 (NOLOCK) ON T6.[IDKONTO] = T1.[IDKONTAPRIHODAIDKONTO]) INNER JOIN " & _
         "[STRANAKNJIZENJA] T7 (NOLOCK) ON T7.[IDSTRANA] = T1.[STRANAPRIHODIDSTRANA]) INNER JOIN " & _
         "[ORGJED] T8 (NOLOCK) ON T8.[IDORGJED] = T1.[IDORGJED]) INNER JOIN " & _
         "[MJESTOTROSKA] T9 (NOLOCK) ON T9.[IDMJESTOTROSKA] = T1.[IDMJESTOTROSKA]) INNER JOIN " & _
         "[TIPIRA] T10 (NOLOCK) ON T10.[IDTIPIRA] = T1.[IDTIPIRA]) " & _
        "WHERE T1.[IDMJESTOTROSKA] = @IDMJESTOTROSKA " & _
        "ORDER BY T1.[IDIRASPRANCA] "
    End If

    ' The command is built from whichever of the three texts was chosen, so the parameter handling
    ' below must fit all of them.
    cmIRASPRANCASelect5 = connIRASPRANCASelect5.GetCommand(scmdbuf, False)
    ' A single @IDMJESTOTROSKA parameter serves every place the name occurs in the text, including
    ' both subqueries of the offset form, because SQL Server binds named parameters by name. It is
    ' added only when the command has no parameters yet, so a command that already carries one
    ' does not get a duplicate.
    If cmIRASPRANCASelect5.IDbCommand.Parameters.Count = 0 Then
      cmIRASPRANCASelect5.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDMJESTOTROSKA", System.Data.SqlDbType.Int))
    End If
    ' The parameter is addressed by position 0, matching the one added above. Its value is
    ' whatever IDMJESTOTROSKA holds in rowIRASPRANCA at this moment.
    cmIRASPRANCASelect5.SetParameter(0, rowIRASPRANCA.Item("IDMJESTOTROSKA"))
    ' The fetched result is stored in a shared field rather than returned, so it stays available
    ' after this method ends and replaces any earlier result.
    IRASPRANCASelect5 = cmIRASPRANCASelect5.FetchData
    ' RcdFound8 is reset before ScanLoadIraspranca runs, so a value left from an earlier scan does
    ' not carry into this one.
    RcdFound8 = 0
    ScanLoadIraspranca()
  End Sub

  ''' <summary>
  ''' Same paging rules, joins and column list as ScanByIDMJESTOTROSKA, with the filter moved to
  ''' IDTIPIRA in the outer query and in both subqueries of the offset form. A change to the columns
  ''' or joins has to be repeated in all six query texts of this file to keep the two scans
  ''' returning the same shape.
  ''' </summary>
  Private Sub ScanByIDTIPIRA(ByVal startRow As Integer, ByVal maxRows As Integer)
    ' Overwrites the same connection field used by ScanByIDMJESTOTROSKA, so the two scans cannot
    ' hold separate connections through this field at once.
    connIRASPRANCASelect5 = dsDefault.GetReadOnlyConnection

    ' As in the other scan, only a nonnegative maxRows leads to a TOP clause, with the count
    ' written into the SQL text itself.
    If maxRows >= 0 Then

      ' With startRow 0 nothing has to be skipped, so a plain TOP over the ordered, filtered join
      ' gives the first page.
      If startRow = 0 Then
        'Standard scan
        scmdbuf = _
         "SELECT " & _
           "TOP " & maxRows.ToString & "  " & _
           "T1.[IDIRASPRANCA], " & _
           "T1.[OPISIRASPRANCA], " & _
           "T2.[NAZIVKONTO] AS IDKONTAPDVNAZIVKONTO, " & _
           "T3.[NAZIVSTRANE] AS STRANAPDVNAZIVSTRANE, " & _
           "T4.[NAZIVKONTO] AS IDKONTAPOTRAZIVANJANAZIVKONTO, " & _
           "T5.[NAZIVSTRANE] AS STRANAPOTRAZIVANJENAZIVSTRANE, " & _
           "T6.[NAZIVKONTO] AS IDKONTAPRIHODANAZIVKONTO, " & _
           "T7.[NAZIVSTRANE] AS STRANAPRIHODNAZIVSTRANE, " & _
           "T8.[NAZIVORGJED], " & _
           "T9.[NAZIVMJESTOTROSKA], " & _
           "T10.[NAZIVTIPIRA], " & _
           "T1.[IDORGJED], " & _
           "T1.[IDMJESTOTROSKA], " & _
           "T1.[IDTIPIRA], " & _
           "T1.[IDKONTAPDVIDKONTO] AS IDKONTAPDVIDKONTO, " & _
           "T1.[IDKONTAPOTRAZIVANJAIDKONTO] AS IDKONTAPOTRAZIVANJAIDKONTO, " & _
           "T1.[IDKONTAPRIHODAIDKONTO] AS IDKONTAPRIHODAIDKONTO, " & _
           "T1.[STRANAPDVIDSTRANA] AS STRANAPDVIDSTRANA, " & _
           "T1.[STRANAPOTRAZIVANJEIDSTRANA] AS STRANAPOTRAZIVANJEIDSTRANA, " & _
           "T1.[STRANAPRIHODIDSTRANA] AS STRANAPRIHODIDSTRANA " & _
           "FROM ((((((((([IRASPRANCA] T1 (NOLOCK) INNER JOIN [KONTO] " & _
           "T2 (NOLOCK) ON T2.[IDKONTO] = T1.[IDKONTAPDVIDKONTO]) INNER JOIN " & _
           "[STRANAKNJIZENJA] T3 (NOLOCK) ON T3.[IDSTRANA] = T1.[STRANAPDVIDSTRANA]) INNER JOIN " & _
           "[KONTO] T4 (NOLOCK) ON T4.[IDKONTO] = T1.[IDKONTAPOTRAZIVANJAIDKONTO]) INNER JOIN " & _
           "[STRANAKNJIZENJA] T5 (NOLOCK) ON T5.[IDSTRANA] = T1.[STRANAPOTRAZIVANJEIDSTRANA]) INNER JOIN " & _
           "[KONTO] T6 (NOLOCK) ON T6.[IDKONTO] = T1.[IDKONTAPRIHODAIDKONTO]) INNER JOIN " & _
           "[STRANAKNJIZENJA] T7 (NOLOCK) ON T7.[IDSTRANA] = T1.[STRANAPRIHODIDSTRANA]) INNER JOIN " & _
           "[ORGJED] T8 (NOLOCK) ON T8.[IDORGJED] = T1.[IDORGJED]) INNER JOIN " & _
           "[MJESTOTROSKA] T9 (NOLOCK) ON T9.[IDMJESTOTROSKA] = T1.[IDMJESTOTROSKA]) INNER JOIN " & _
           "[TIPIRA] T10 (NOLOCK) ON T10.[IDTIPIRA] = T1.[IDTIPIRA]) " & _
           "WHERE T1.[IDTIPIRA] = @IDTIPIRA " & _
           "ORDER BY T1.[IDIRASPRANCA]"
      Else
        'Ultra scan
        scmdbuf = _
         "SELECT " & _
           "T1.[IDIRASPRANCA], " & _
           "T1.[OPISIRASPRANCA], " & _
           "T2.[NAZIVKONTO] AS IDKONTAPDVNAZIVKONTO, " & _
           "T3.[NAZIVSTRANE] AS STRANAPDVNAZIVSTRANE, " & _
           "T4.[NAZIVKONTO] AS IDKONTAPOTRAZIVANJANAZIVKONTO, " & _
           "T5.[NAZIVSTRANE] AS STRANAPOTRAZIVANJENAZIVSTRANE, " & _
           "T6.[NAZIVKONTO] AS IDKONTAPRIHODANAZIVKONTO, " & _
           "T7.[NAZIVSTRANE] AS STRANAPRIHODNAZIVSTRANE, " & _
           "T8.[NAZIVORGJED], " & _
           "T9.[NAZIVMJESTOTROSKA], " & _
           "T10.[NAZIVTIPIRA], " & _
           "T1.[IDORGJED], " & _
           "T1.[IDMJESTOTROSKA], " & _
           "T1.[IDTIPIRA], " & _
           "T1.[IDKONTAPDVIDKONTO] AS IDKONTAPDVIDKONTO, " & _
           "T1.[IDKONTAPOTRAZIVANJAIDKONTO] AS IDKONTAPOTRAZIVANJAIDKONTO, " & _
           "T1.[IDKONTAPRIHODAIDKONTO] AS IDKONTAPRIHODAIDKONTO, " & _
           "T1.[STRANAPDVIDSTRANA] AS STRANAPDVIDSTRANA, " & _
           "T1.[STRANAPOTRAZIVANJEIDSTRANA] AS STRANAPOTRAZIVANJEIDSTRANA, " & _
           "T1.[STRANAPRIHODIDSTRANA] AS STRANAPRIHODIDSTRANA " & _
           "FROM ((((((((([IRASPRANCA] T1 (NOLOCK) INNER JOIN [KONTO] " & _
           "T2 (NOLOCK) ON T2.[IDKONTO] = T1.[IDKONTAPDVIDKONTO]) INNER JOIN " & _
           "[STRANAKNJIZENJA] T3 (NOLOCK) ON T3.[IDSTRANA] = T1.[STRANAPDVIDSTRANA]) INNER JOIN " & _
           "[KONTO] T4 (NOLOCK) ON T4.[IDKONTO] = T1.[IDKONTAPOTRAZIVANJAIDKONTO]) INNER JOIN " & _
           "[STRANAKNJIZENJA] T5 (NOLOCK) ON T5.[IDSTRANA] = T1.[STRANAPOTRAZIVANJEIDSTRANA]) INNER JOIN " & _
           "[KONTO] T6 (NOLOCK) ON T6.[IDKONTO] = T1.[IDKONTAPRIHODAIDKONTO]) INNER JOIN " & _
           "[STRANAKNJIZENJA] T7 (NOLOCK) ON T7.[IDSTRANA] = T1.[STRANAPRIHODIDSTRANA]) INNER JOIN " & _
           "[ORGJED] T8 (NOLOCK) ON T8.[IDORGJED] = T1.[IDORGJED]) INNER JOIN " & _
           "[MJESTOTROSKA] T9 (NOLOCK) ON T9.[IDMJESTOTROSKA] = T1.[IDMJESTOTROSKA]) INNER JOIN " & _
           "[TIPIRA] T10 (NOLOCK) ON T10.[IDTIPIRA] = T1.[IDTIPIRA]) " & _
       "WHERE T1.[IDIRASPRANCA] IN ( " & _
         "SELECT TOP " & maxRows.ToString
        ' The offset form nests three levels, each filtered on @IDTIPIRA. For startRow 5 and
        ' maxRows 5, the innermost query takes the first 5 IDs of that type, the middle one the
        ' next 5 (6th to 10th), and the outer query returns their full rows in ID order. If fewer
        ' than startRow rows match, the NOT IN list holds them all and the page comes back empty.
        scmdbuf = scmdbuf & _
                   " T1.[IDIRASPRANCA]  " & _
                   "FROM ((((((((([IRASPRANCA] T1 (NOLOCK) INNER JOIN [KONTO] " & _
                   "T2 (NOLOCK) ON T2.[IDKONTO] = T1.[IDKONTAPDVIDKONTO]) INNER JOIN " & _
                   "[STRANAKNJIZENJA] T3 (NOLOCK) ON T3.[IDSTRANA] = T1.[STRANAPDVIDSTRANA]) INNER JOIN " & _
                   "[KONTO] T4 (NOLOCK) ON T4.[IDKONTO] = T1.[IDKONTAPOTRAZIVANJAIDKONTO]) INNER JOIN " & _
                   "[STRANAKNJIZENJA] T5 (NOLOCK) ON T5.[IDSTRANA] = T1.[STRANAPOTRAZIVANJEIDSTRANA]) INNER JOIN " & _
                   "[KONTO] T6 (NOLOCK) ON T6.[IDKONTO] = T1.[IDKONTAPRIHODAIDKONTO]) INNER JOIN " & _
                   "[STRANAKNJIZENJA] T7 (NOLOCK) ON T7.[IDSTRANA] = T1.[STRANAPRIHODIDSTRANA]) INNER JOIN " & _
                   "[ORGJED] T8 (NOLOCK) ON T8.[IDORGJED] = T1.[IDORGJED]) INNER JOIN " & _
                   "[MJESTOTROSKA] T9 (NOLOCK) ON T9.[IDMJESTOTROSKA] = T1.[IDMJESTOTROSKA]) INNER JOIN " & _
                   "[TIPIRA] T10 (NOLOCK) ON T10.[IDTIPIRA] = T1.[IDTIPIRA]) " & _
        "WHERE T1.[IDTIPIRA] = @IDTIPIRA AND T1.[IDIRASPRANCA] NOT IN ( " & _
        "SELECT TOP " & startRow.ToString & " " & _
          "T1.[IDIRASPRANCA]  " & _
          "FROM ((((((((([IRASPRANCA] T1 (NOLOCK) INNER JOIN [KONTO] " & _
          "T2 (NOLOCK) ON T2.[IDKONTO] = T1.[IDKONTAPDVIDKONTO]) INNER JOIN " & _
          "[STRANAKNJIZENJA] T3 (NOLOCK) ON T3.[IDSTRANA] = T1.[STRANAPDVIDSTRANA]) INNER JOIN " & _
          "[KONTO] T4 (NOLOCK) ON T4.[IDKONTO] = T1.[IDKONTAPOTRAZIVANJAIDKONTO]) INNER JOIN " & _
          "[STRANAKNJIZENJA] T5 (NOLOCK) ON T5.[IDSTRANA] = T1.[STRANAPOTRAZIVANJEIDSTRANA]) INNER JOIN " & _
          "[KONTO] T6 (NOLOCK) ON T6.[IDKONTO] = T1.[IDKONTAPRIHODAIDKONTO]) INNER JOIN " & _
          "[STRANAKNJIZENJA] T7 (NOLOCK) ON T7.[IDSTRANA] = T1.[STRANAPRIHODIDSTRANA]) INNER JOIN " & _
          "[ORGJED] T8 (NOLOCK) ON T8.[IDORGJED] = T1.[IDORGJED]) INNER JOIN " & _
          "[MJESTOTROSKA] T9 (NOLOCK) ON T9.[IDMJESTOTROSKA] = T1.[IDMJESTOTROSKA]) INNER JOIN " & _
          "[TIPIRA] T10 (NOLOCK) ON T10.[IDTIPIRA] = T1.[IDTIPIRA]) " & _
        "WHERE T1.[IDTIPIRA] = @IDTIPIRA " & _
        "ORDER BY T1.[IDIRASPRANCA]) " & _
      "ORDER BY T1.[IDIRASPRANCA]) " & _
          "ORDER BY T1.[IDIRASPRANCA]"
      End If
    Else
      ' With a negative maxRows every row of the given IDTIPIRA is returned, joined and ordered as
      ' in the paged forms.
      scmdbuf = _
       "SELECT " & _
         "T1.[IDIRASPRANCA], " & _
         "T1.[OPISIRASPRANCA], " & _
         "T2.[NAZIVKONTO] AS IDKONTAPDVNAZIVKONTO, " & _
         "T3.[NAZIVSTRANE] AS STRANAPDVNAZIVSTRANE, " & _
         "T4.[NAZIVKONTO] AS IDKONTAPOTRAZIVANJANAZIVKONTO, " & _
         "T5.[NAZIVSTRANE] AS STRANAPOTRAZIVANJENAZIVSTRANE, " & _
         "T6.[NAZIVKONTO] AS IDKONTAPRIHODANAZIVKONTO, " & _
         "T7.[NAZIVSTRANE] AS STRANAPRIHODNAZIVSTRANE, " & _
         "T8.[NAZIVORGJED], " & _
         "T9.[NAZIVMJESTOTROSKA], " & _
         "T10.[NAZIVTIPIRA], " & _
         "T1.[IDORGJED], " & _
         "T1.[IDMJESTOTROSKA], " & _
         "T1.[IDTIPIRA], " & _
         "T1.[IDKONTAPDVIDKONTO] AS IDKONTAPDVIDKONTO, " & _
         "T1.[IDKONTAPOTRAZIVANJAIDKONTO] AS IDKONTAPOTRAZIVANJAIDKONTO, " & _
         "T1.[IDKONTAPRIHODAIDKONTO] AS IDKONTAPRIHODAIDKONTO, " & _
         "T1.[STRANAPDVIDSTRANA] AS STRANAPDVIDSTRANA, " & _
         "T1.[STRANAPOTRAZIVANJEIDSTRANA] AS STRANAPOTRAZIVANJEIDSTRANA, " & _
         "T1.[STRANAPRIHODIDSTRANA] AS STRANAPRIHODIDSTRANA " & _
       "FROM ((((((((([IRASPRANCA] T1 (NOLOCK) INNER JOIN [KONTO] " & _
         "T2 (NOLOCK) ON T2.[IDKONTO] = T1.[IDKONTAPDVIDKONTO]) INNER JOIN " & _
         "[STRANAKNJIZENJA] T3 (NOLOCK) ON T3.[IDSTRANA] = T1.[STRANAPDVIDSTRANA]) INNER JOIN " & _
         "[KONTO] T4 (NOLOCK) ON T4.[IDKONTO] = T1.[IDKONTAPOTRAZIVANJAIDKONTO]) INNER JOIN " & _
         "[STRANAKNJIZENJA] T5 (NOLOCK) ON T5.[IDSTRANA] = T1.[STRANAPOTRAZIVANJEIDSTRANA]) INNER JOIN " & _
         "[KONTO] T6 (NOLOCK) ON T6.[IDKONTO] = T1.[IDKONTAPRIHODAIDKONTO]) INNER JOIN " & _
         "[STRANAKNJIZENJA] T7 (NOLOCK) ON T7.[IDSTRANA] = T1.[STRANAPRIHODIDSTRANA]) INNER JOIN " & _
         "[ORGJED] T8 (NOLOCK) ON T8.[IDORGJED] = T1.[IDORGJED]) INNER JOIN " & _
         "[MJESTOTROSKA] T9 (NOLOCK) ON T9.[IDMJESTOTROSKA] = T1.[IDMJESTOTROSKA]) INNER JOIN " & _
         "[TIPIRA] T10 (NOLOCK) ON T10.[IDTIPIRA] = T1.[IDTIPIRA]) " & _
        "WHERE T1.[IDTIPIRA] = @IDTIPIRA " & _
        "ORDER BY T1.[IDIRASPRANCA] "
    End If

    ' The command wraps the text just built in scmdbuf. Because scmdbuf is shared, the text must
    ' be complete before this call.
    cmIRASPRANCASelect5 = connIRASPRANCASelect5.GetCommand(scmdbuf, False)
    ' One @IDTIPIRA parameter covers each occurrence in the text, because SQL Server binds named
    ' parameters by name. It is added only when the command has none yet.
    If cmIRASPRANCASelect5.IDbCommand.Parameters.Count = 0 Then
      cmIRASPRANCASelect5.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDTIPIRA", System.Data.SqlDbType.Int))
    End If
    ' The value comes from the IDTIPIRA column of the current rowIRASPRANCA, so that row has to be
    ' set before the scan.
    cmIRASPRANCASelect5.SetParameter(0, rowIRASPRANCA.Item("IDTIPIRA"))
    IRASPRANCASelect5 = cmIRASPRANCASelect5.FetchData
    ' The reset follows the fetch and precedes ScanLoadIraspranca, as in the other scan.
    RcdFound8 = 0
    ScanLoadIraspranca()
  End Sub

End Class
