' Loads IRASPRANCA rows that share one account key with the current rowIRASPRANCA, matched either
' on IDKONTAPOTRAZIVANJAIDKONTO or on IDKONTAPDVIDKONTO. Each row comes with names looked up
' through nine inner joins to KONTO, STRANAKNJIZENJA, ORGJED, MJESTOTROSKA and TIPIRA. Both scans
' follow the same path: choose one of three SQL texts from startRow and maxRows, store it in
' scmdbuf, build cmIRASPRANCASelect5 on a read-only connection, bind the key, fetch into
' IRASPRANCASelect5, reset RcdFound8 and call ScanLoadIraspranca. They share these class fields,
' so a later scan replaces the command and result of an earlier one. rowIRASPRANCA must already
' hold the key before either scan is called.
#Region "Imports"
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Web
Imports vgWebApp
Imports Microsoft.VisualBasic
Imports Vallevan
Imports Vallevan.Data
Imports NorveLio.HelperBusinessFramework
#End Region
Partial Public Class IRASPRANCADataAdapter
    Inherits System.MarshalByRefObject
    Implements System.Data.IDataAdapter
    Implements IIRASPRANCADataAdapter

    ''' <summary>
    ''' Scans on the IDKONTAPOTRAZIVANJAIDKONTO column. startRow is the number of leading rows to
    ''' skip and maxRows is the page size. A negative maxRows returns every matching row and ignores
    ''' startRow. Results are always ordered by IDIRASPRANCA, and the skip-and-take paging depends
    ''' on that order to give the same page for the same arguments.
    ''' </summary>
    Private Sub ScanByIDKONTAPOTRAZIVANJAIDKONTO(ByVal startRow As Integer, ByVal maxRows As Integer)
        ' The connection is kept in a shared field rather than a local. The command built below,
        ' and any later use of connIRASPRANCASelect5, therefore refer to the connection obtained
        ' by the most recent scan.
        connIRASPRANCASelect5 = dsDefault.GetReadOnlyConnection

        ' Only a negative maxRows means "no limit". A maxRows of zero still takes this branch and
        ' produces TOP 0, which returns no rows.
        If maxRows >= 0 Then
            ' On the first page nothing has to be skipped, so a plain TOP is enough. startRow is
            ' expected to be zero or positive. A negative value would reach the paging branch and
            ' become a negative TOP count, which SQL Server rejects.
            If startRow = 0 Then
                ' Example: maxRows = 25 builds SELECT TOP 25 ... ORDER BY T1.[IDIRASPRANCA], which
                ' returns the 25 lowest IDIRASPRANCA values for the key. Because every join is
                ' INNER, a row whose referenced value has no match in KONTO, STRANAKNJIZENJA,
                ' ORGJED, MJESTOTROSKA or TIPIRA is left out of every page. The NOLOCK hints read
                ' without taking shared locks, so uncommitted rows can be seen.
                scmdbuf = "SELECT TOP " + maxRows.ToString + "  T1.[IDIRASPRANCA], T1.[OPISIRASPRANCA], " & _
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
                          "FROM ((((((((([IRASPRANCA] T1 (NOLOCK) " & _
                          "INNER JOIN [KONTO] T2 (NOLOCK) ON T2.[IDKONTO] = T1.[IDKONTAPDVIDKONTO]) " & _
                          "INNER JOIN [STRANAKNJIZENJA] T3 (NOLOCK) ON T3.[IDSTRANA] = T1.[STRANAPDVIDSTRANA]) " & _
                          "INNER JOIN [KONTO] T4 (NOLOCK) ON T4.[IDKONTO] = T1.[IDKONTAPOTRAZIVANJAIDKONTO]) " & _
                          "INNER JOIN [STRANAKNJIZENJA] T5 (NOLOCK) ON T5.[IDSTRANA] = T1.[STRANAPOTRAZIVANJEIDSTRANA]) " & _
                          "INNER JOIN [KONTO] T6 (NOLOCK) ON T6.[IDKONTO] = T1.[IDKONTAPRIHODAIDKONTO]) " & _
                          "INNER JOIN [STRANAKNJIZENJA] T7 (NOLOCK) ON T7.[IDSTRANA] = T1.[STRANAPRIHODIDSTRANA]) " & _
                          "INNER JOIN [ORGJED] T8 (NOLOCK) ON T8.[IDORGJED] = T1.[IDORGJED]) " & _
                          "INNER JOIN [MJESTOTROSKA] T9 (NOLOCK) ON T9.[IDMJESTOTROSKA] = T1.[IDMJESTOTROSKA]) " & _
                          "INNER JOIN [TIPIRA] T10 (NOLOCK) ON T10.[IDTIPIRA] = T1.[IDTIPIRA]) " & _
                          "WHERE T1.[IDKONTAPOTRAZIVANJAIDKONTO] = @IDKONTAPOTRAZIVANJAIDKONTO ORDER BY T1.[IDIRASPRANCA]"
            Else
                ' Later pages use three nested queries. The innermost takes the first startRow
                ' IDs, the middle one takes the next maxRows IDs that are not in that set, and
                ' this outer query returns the full columns for those IDs. Example: startRow = 20,
                ' maxRows = 10 skips IDs ranked 1 to 20 and returns ranks 21 to 30. This outer
                ' WHERE has no account filter of its own; the filter comes only from the middle
                ' query.
                scmdbuf = "SELECT T1.[IDIRASPRANCA], T1.[OPISIRASPRANCA], " & _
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
                          "FROM ((((((((([IRASPRANCA] T1 (NOLOCK) " & _
                          "INNER JOIN [KONTO] T2 (NOLOCK) ON T2.[IDKONTO] = T1.[IDKONTAPDVIDKONTO]) " & _
                          "INNER JOIN [STRANAKNJIZENJA] T3 (NOLOCK) ON T3.[IDSTRANA] = T1.[STRANAPDVIDSTRANA]) " & _
                          "INNER JOIN [KONTO] T4 (NOLOCK) ON T4.[IDKONTO] = T1.[IDKONTAPOTRAZIVANJAIDKONTO]) " & _
                          "INNER JOIN [STRANAKNJIZENJA] T5 (NOLOCK) ON T5.[IDSTRANA] = T1.[STRANAPOTRAZIVANJEIDSTRANA]) " & _
                          "INNER JOIN [KONTO] T6 (NOLOCK) ON T6.[IDKONTO] = T1.[IDKONTAPRIHODAIDKONTO]) " & _
                          "INNER JOIN [STRANAKNJIZENJA] T7 (NOLOCK) ON T7.[IDSTRANA] = T1.[STRANAPRIHODIDSTRANA]) " & _
                          "INNER JOIN [ORGJED] T8 (NOLOCK) ON T8.[IDORGJED] = T1.[IDORGJED]) " & _
                          "INNER JOIN [MJESTOTROSKA] T9 (NOLOCK) ON T9.[IDMJESTOTROSKA] = T1.[IDMJESTOTROSKA]) " & _
                          "INNER JOIN [TIPIRA] T10 (NOLOCK) ON T10.[IDTIPIRA] = T1.[IDTIPIRA]) " & _
                          "WHERE T1.[IDIRASPRANCA] IN ( SELECT TOP " + maxRows.ToString
                ' Middle query: it repeats the same joins and the account filter so that it ranks
                ' exactly the rows the first-page query would return. If the joins differed, the
                ' skipped set and the returned set would be counted over different rows, and pages
                ' could overlap or leave gaps. Its ORDER BY is allowed inside the IN list only
                ' because the query has TOP.
                scmdbuf = scmdbuf + " T1.[IDIRASPRANCA]  FROM ((((((((([IRASPRANCA] T1 (NOLOCK) " & _
                            "INNER JOIN [KONTO] T2 (NOLOCK) ON T2.[IDKONTO] = T1.[IDKONTAPDVIDKONTO]) " & _
                            "INNER JOIN [STRANAKNJIZENJA] T3 (NOLOCK) ON T3.[IDSTRANA] = T1.[STRANAPDVIDSTRANA]) " & _
                            "INNER JOIN [KONTO] T4 (NOLOCK) ON T4.[IDKONTO] = T1.[IDKONTAPOTRAZIVANJAIDKONTO]) " & _
                            "INNER JOIN [STRANAKNJIZENJA] T5 (NOLOCK) ON T5.[IDSTRANA] = T1.[STRANAPOTRAZIVANJEIDSTRANA]) " & _
                            "INNER JOIN [KONTO] T6 (NOLOCK) ON T6.[IDKONTO] = T1.[IDKONTAPRIHODAIDKONTO]) " & _
                            "INNER JOIN [STRANAKNJIZENJA] T7 (NOLOCK) ON T7.[IDSTRANA] = T1.[STRANAPRIHODIDSTRANA]) " & _
                            "INNER JOIN [ORGJED] T8 (NOLOCK) ON T8.[IDORGJED] = T1.[IDORGJED]) " & _
                            "INNER JOIN [MJESTOTROSKA] T9 (NOLOCK) ON T9.[IDMJESTOTROSKA] = T1.[IDMJESTOTROSKA]) " & _
                            "INNER JOIN [TIPIRA] T10 (NOLOCK) ON T10.[IDTIPIRA] = T1.[IDTIPIRA]) " & _
                            "WHERE T1.[IDKONTAPOTRAZIVANJAIDKONTO] = @IDKONTAPOTRAZIVANJAIDKONTO AND T1.[IDIRASPRANCA] " & _
                            "NOT IN ( SELECT TOP " + startRow.ToString
                ' Innermost query: the first startRow IDs for the same key in IDIRASPRANCA order.
                ' The three closing ORDER BY clauses end the innermost, middle and outer queries
                ' in that order. The closing parentheses must stay balanced with the two opening
                ' IN lists.
                scmdbuf = scmdbuf + " T1.[IDIRASPRANCA]  FROM ((((((((([IRASPRANCA] T1 (NOLOCK) " & _
                            "INNER JOIN [KONTO] T2 (NOLOCK) ON T2.[IDKONTO] = T1.[IDKONTAPDVIDKONTO]) " & _
                            "INNER JOIN [STRANAKNJIZENJA] T3 (NOLOCK) ON T3.[IDSTRANA] = T1.[STRANAPDVIDSTRANA]) " & _
                            "INNER JOIN [KONTO] T4 (NOLOCK) ON T4.[IDKONTO] = T1.[IDKONTAPOTRAZIVANJAIDKONTO]) " & _
                            "INNER JOIN [STRANAKNJIZENJA] T5 (NOLOCK) ON T5.[IDSTRANA] = T1.[STRANAPOTRAZIVANJEIDSTRANA]) " & _
                            "INNER JOIN [KONTO] T6 (NOLOCK) ON T6.[IDKONTO] = T1.[IDKONTAPRIHODAIDKONTO]) " & _
                            "INNER JOIN [STRANAKNJIZENJA] T7 (NOLOCK) ON T7.[IDSTRANA] = T1.[STRANAPRIHODIDSTRANA]) " & _
                            "INNER JOIN [ORGJED] T8 (NOLOCK) ON T8.[IDORGJED] = T1.[IDORGJED]) " & _
                            "INNER JOIN [MJESTOTROSKA] T9 (NOLOCK) ON T9.[IDMJESTOTROSKA] = T1.[IDMJESTOTROSKA]) " & _
                            "INNER JOIN [TIPIRA] T10 (NOLOCK) ON T10.[IDTIPIRA] = T1.[IDTIPIRA]) " & _
                            "WHERE T1.[IDKONTAPOTRAZIVANJAIDKONTO] = @IDKONTAPOTRAZIVANJAIDKONTO " & _
                            "ORDER BY T1.[IDIRASPRANCA]) ORDER BY T1.[IDIRASPRANCA]) ORDER BY T1.[IDIRASPRANCA]"
            End If
        Else
            ' With a negative maxRows there is no TOP and no skip, so startRow has no effect and
            ' the whole filtered set is returned in IDIRASPRANCA order. The column list and
            ' aliases match the other two branches, so the fetched rows have the same shape
            ' whichever branch built the text.
            scmdbuf = "SELECT T1.[IDIRASPRANCA], T1.[OPISIRASPRANCA], " & _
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
                        "FROM ((((((((([IRASPRANCA] T1 (NOLOCK) " & _
                        "INNER JOIN [KONTO] T2 (NOLOCK) ON T2.[IDKONTO] = T1.[IDKONTAPDVIDKONTO]) " & _
                        "INNER JOIN [STRANAKNJIZENJA] T3 (NOLOCK) ON T3.[IDSTRANA] = T1.[STRANAPDVIDSTRANA]) " & _
                        "INNER JOIN [KONTO] T4 (NOLOCK) ON T4.[IDKONTO] = T1.[IDKONTAPOTRAZIVANJAIDKONTO]) " & _
                        "INNER JOIN [STRANAKNJIZENJA] T5 (NOLOCK) ON T5.[IDSTRANA] = T1.[STRANAPOTRAZIVANJEIDSTRANA]) " & _
                        "INNER JOIN [KONTO] T6 (NOLOCK) ON T6.[IDKONTO] = T1.[IDKONTAPRIHODAIDKONTO]) " & _
                        "INNER JOIN [STRANAKNJIZENJA] T7 (NOLOCK) ON T7.[IDSTRANA] = T1.[STRANAPRIHODIDSTRANA]) " & _
                        "INNER JOIN [ORGJED] T8 (NOLOCK) ON T8.[IDORGJED] = T1.[IDORGJED]) " & _
                        "INNER JOIN [MJESTOTROSKA] T9 (NOLOCK) ON T9.[IDMJESTOTROSKA] = T1.[IDMJESTOTROSKA]) " & _
                        "INNER JOIN [TIPIRA] T10 (NOLOCK) ON T10.[IDTIPIRA] = T1.[IDTIPIRA]) " & _
                        "WHERE T1.[IDKONTAPOTRAZIVANJAIDKONTO] = @IDKONTAPOTRAZIVANJAIDKONTO ORDER BY T1.[IDIRASPRANCA] "
        End If

        ' The command is built from whichever of the three texts was chosen. The SQL therefore
        ' differs between calls, while the single key parameter stays the same.
        cmIRASPRANCASelect5 = connIRASPRANCASelect5.GetCommand(scmdbuf, False)

        ' The parameter is added only when the command has none, so a command that already carries
        ' it is not given a duplicate. This works only while it is the sole parameter, because
        ' SetParameter below addresses it by index 0.
        If (cmIRASPRANCASelect5.IDbCommand.Parameters.Count = 0) Then
            ' The parameter is declared as NVarChar of size 14. For a string value SqlClient sends
            ' at most that many characters, so a longer key would be compared in truncated form.
            cmIRASPRANCASelect5.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDKONTAPOTRAZIVANJAIDKONTO", SqlDbType.NVarChar, 14))

        End If

        ' The filter value is the IDKONTAPOTRAZIVANJAIDKONTO column of the current rowIRASPRANCA,
        ' so that row must be populated before the scan. The value is passed unchanged, with no
        ' null check here.
        cmIRASPRANCASelect5.SetParameter(0, rowIRASPRANCA("IDKONTAPOTRAZIVANJAIDKONTO"))
        ' The fetched result is stored in the shared IRASPRANCASelect5 field rather than returned.
        ' Code that runs after this method reaches the result through that field.
        IRASPRANCASelect5 = cmIRASPRANCASelect5.FetchData
        ' RcdFound8 is cleared before ScanLoadIraspranca runs, so no value left by an earlier scan
        ' carries over into this one.
        RcdFound8 = 0
        ' ScanLoadIraspranca is called last, once the command, the fetched result and the counter
        ' are all in place.
        ScanLoadIraspranca()
    End Sub
    ''' <summary>
    ''' Same scan as ScanByIDKONTAPOTRAZIVANJAIDKONTO, but filtered on the IDKONTAPDVIDKONTO column
    ''' and its own parameter. It writes the same fields, including cmIRASPRANCASelect5 and
    ''' IRASPRANCASelect5, so calling either scan replaces the other's command and result. The
    ''' paging rules are identical: a negative maxRows returns all rows, startRow 0 gives a plain
    ''' TOP, and anything else uses the nested skip-and-take.
    ''' </summary>
    Private Sub ScanByIDKONTAPDVIDKONTO(ByVal startRow As Integer, ByVal maxRows As Integer)
        ' The connection is stored in the same shared field used by the other scan. The command
        ' built below is taken from it.
        connIRASPRANCASelect5 = dsDefault.GetReadOnlyConnection

        ' maxRows of zero yields TOP 0 and no rows. Only a negative maxRows falls through to the
        ' unpaged query.
        If maxRows >= 0 Then
            ' With nothing to skip, the first page needs no subqueries. A negative startRow would
            ' instead produce a negative TOP count in the paging branch.
            If startRow = 0 Then
                ' Example: maxRows = 5 returns the five lowest IDIRASPRANCA values whose
                ' IDKONTAPDVIDKONTO equals the parameter. The selected columns and aliases are the
                ' same as in the other scan, so both scans produce the same result shape. Rows
                ' with any unmatched lookup value are excluded by the inner joins.
                scmdbuf = "SELECT TOP " + maxRows.ToString + "  T1.[IDIRASPRANCA], T1.[OPISIRASPRANCA], " & _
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
                          "FROM ((((((((([IRASPRANCA] T1 (NOLOCK) " & _
                          "INNER JOIN [KONTO] T2 (NOLOCK) ON T2.[IDKONTO] = T1.[IDKONTAPDVIDKONTO]) " & _
                          "INNER JOIN [STRANAKNJIZENJA] T3 (NOLOCK) ON T3.[IDSTRANA] = T1.[STRANAPDVIDSTRANA]) " & _
                          "INNER JOIN [KONTO] T4 (NOLOCK) ON T4.[IDKONTO] = T1.[IDKONTAPOTRAZIVANJAIDKONTO]) " & _
                          "INNER JOIN [STRANAKNJIZENJA] T5 (NOLOCK) ON T5.[IDSTRANA] = T1.[STRANAPOTRAZIVANJEIDSTRANA]) " & _
                          "INNER JOIN [KONTO] T6 (NOLOCK) ON T6.[IDKONTO] = T1.[IDKONTAPRIHODAIDKONTO]) " & _
                          "INNER JOIN [STRANAKNJIZENJA] T7 (NOLOCK) ON T7.[IDSTRANA] = T1.[STRANAPRIHODIDSTRANA]) " & _
                          "INNER JOIN [ORGJED] T8 (NOLOCK) ON T8.[IDORGJED] = T1.[IDORGJED]) " & _
                          "INNER JOIN [MJESTOTROSKA] T9 (NOLOCK) ON T9.[IDMJESTOTROSKA] = T1.[IDMJESTOTROSKA]) " & _
                          "INNER JOIN [TIPIRA] T10 (NOLOCK) ON T10.[IDTIPIRA] = T1.[IDTIPIRA]) " & _
                          "WHERE T1.[IDKONTAPDVIDKONTO] = @IDKONTAPDVIDKONTO ORDER BY T1.[IDIRASPRANCA]"
            Else
                ' Outer query for later pages: it returns the full columns for the IDs chosen by
                ' the middle query. Example: startRow = 10, maxRows = 10 keeps ranks 11 to 20 of
                ' the filtered, ordered set. If only 14 rows match, ranks 11 to 14 come back; if
                ' startRow is 14 or more, nothing does.
                scmdbuf = "SELECT T1.[IDIRASPRANCA], T1.[OPISIRASPRANCA], " & _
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
                          "FROM ((((((((([IRASPRANCA] T1 (NOLOCK) " & _
                          "INNER JOIN [KONTO] T2 (NOLOCK) ON T2.[IDKONTO] = T1.[IDKONTAPDVIDKONTO]) " & _
                          "INNER JOIN [STRANAKNJIZENJA] T3 (NOLOCK) ON T3.[IDSTRANA] = T1.[STRANAPDVIDSTRANA]) " & _
                          "INNER JOIN [KONTO] T4 (NOLOCK) ON T4.[IDKONTO] = T1.[IDKONTAPOTRAZIVANJAIDKONTO]) " & _
                          "INNER JOIN [STRANAKNJIZENJA] T5 (NOLOCK) ON T5.[IDSTRANA] = T1.[STRANAPOTRAZIVANJEIDSTRANA]) " & _
                          "INNER JOIN [KONTO] T6 (NOLOCK) ON T6.[IDKONTO] = T1.[IDKONTAPRIHODAIDKONTO]) " & _
                          "INNER JOIN [STRANAKNJIZENJA] T7 (NOLOCK) ON T7.[IDSTRANA] = T1.[STRANAPRIHODIDSTRANA]) " & _
                          "INNER JOIN [ORGJED] T8 (NOLOCK) ON T8.[IDORGJED] = T1.[IDORGJED]) " & _
                          "INNER JOIN [MJESTOTROSKA] T9 (NOLOCK) ON T9.[IDMJESTOTROSKA] = T1.[IDMJESTOTROSKA]) " & _
                          "INNER JOIN [TIPIRA] T10 (NOLOCK) ON T10.[IDTIPIRA] = T1.[IDTIPIRA]) " & _
                          "WHERE T1.[IDIRASPRANCA] IN ( SELECT TOP " + maxRows.ToString
                ' The middle and innermost queries are built in this one statement. Both repeat
                ' the nine joins and the IDKONTAPDVIDKONTO filter, so the first startRow IDs that
                ' are skipped and the next maxRows IDs that are taken are ranked over the same
                ' rows as the outer result. The innermost query closes first, then the middle,
                ' then the outer, each with its own ORDER BY on IDIRASPRANCA.
                scmdbuf = scmdbuf + " T1.[IDIRASPRANCA]  FROM ((((((((([IRASPRANCA] T1 (NOLOCK) " & _
                            "INNER JOIN [KONTO] T2 (NOLOCK) ON T2.[IDKONTO] = T1.[IDKONTAPDVIDKONTO]) " & _
                            "INNER JOIN [STRANAKNJIZENJA] T3 (NOLOCK) ON T3.[IDSTRANA] = T1.[STRANAPDVIDSTRANA]) " & _
                            "INNER JOIN [KONTO] T4 (NOLOCK) ON T4.[IDKONTO] = T1.[IDKONTAPOTRAZIVANJAIDKONTO]) " & _
                            "INNER JOIN [STRANAKNJIZENJA] T5 (NOLOCK) ON T5.[IDSTRANA] = T1.[STRANAPOTRAZIVANJEIDSTRANA]) " & _
                            "INNER JOIN [KONTO] T6 (NOLOCK) ON T6.[IDKONTO] = T1.[IDKONTAPRIHODAIDKONTO]) " & _
                            "INNER JOIN [STRANAKNJIZENJA] T7 (NOLOCK) ON T7.[IDSTRANA] = T1.[STRANAPRIHODIDSTRANA]) " & _
                            "INNER JOIN [ORGJED] T8 (NOLOCK) ON T8.[IDORGJED] = T1.[IDORGJED]) " & _
                            "INNER JOIN [MJESTOTROSKA] T9 (NOLOCK) ON T9.[IDMJESTOTROSKA] = T1.[IDMJESTOTROSKA]) " & _
                            "INNER JOIN [TIPIRA] T10 (NOLOCK) ON T10.[IDTIPIRA] = T1.[IDTIPIRA]) " & _
                            "WHERE T1.[IDKONTAPDVIDKONTO] = @IDKONTAPDVIDKONTO AND T1.[IDIRASPRANCA] " & _
                            "NOT IN ( SELECT TOP " + startRow.ToString + " T1.[IDIRASPRANCA]  FROM (((((((((" & _
                            "[IRASPRANCA] T1 (NOLOCK) INNER JOIN [KONTO] T2 (NOLOCK) ON T2.[IDKONTO] = T1.[IDKONTAPDVIDKONTO]) " & _
                            "INNER JOIN [STRANAKNJIZENJA] T3 (NOLOCK) ON T3.[IDSTRANA] = T1.[STRANAPDVIDSTRANA]) " & _
                            "INNER JOIN [KONTO] T4 (NOLOCK) ON T4.[IDKONTO] = T1.[IDKONTAPOTRAZIVANJAIDKONTO]) " & _
                            "INNER JOIN [STRANAKNJIZENJA] T5 (NOLOCK) ON T5.[IDSTRANA] = T1.[STRANAPOTRAZIVANJEIDSTRANA]) " & _
                            "INNER JOIN [KONTO] T6 (NOLOCK) ON T6.[IDKONTO] = T1.[IDKONTAPRIHODAIDKONTO]) " & _
                            "INNER JOIN [STRANAKNJIZENJA] T7 (NOLOCK) ON T7.[IDSTRANA] = T1.[STRANAPRIHODIDSTRANA]) " & _
                            "INNER JOIN [ORGJED] T8 (NOLOCK) ON T8.[IDORGJED] = T1.[IDORGJED]) " & _
                            "INNER JOIN [MJESTOTROSKA] T9 (NOLOCK) ON T9.[IDMJESTOTROSKA] = T1.[IDMJESTOTROSKA]) " & _
                            "INNER JOIN [TIPIRA] T10 (NOLOCK) ON T10.[IDTIPIRA] = T1.[IDTIPIRA]) WHERE T1.[IDKONTAPDVIDKONTO] " & _
                            "= @IDKONTAPDVIDKONTO ORDER BY T1.[IDIRASPRANCA]) ORDER BY T1.[IDIRASPRANCA]) ORDER BY T1.[IDIRASPRANCA]"
            End If
        Else
            ' Unpaged variant: every matching row in IDIRASPRANCA order, with startRow unused. Its
            ' columns match the paged texts above, so the result shape does not depend on the
            ' branch.
            scmdbuf = "SELECT T1.[IDIRASPRANCA], T1.[OPISIRASPRANCA], " & _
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
                        "FROM ((((((((([IRASPRANCA] T1 (NOLOCK) " & _
                        "INNER JOIN [KONTO] T2 (NOLOCK) ON T2.[IDKONTO] = T1.[IDKONTAPDVIDKONTO]) " & _
                        "INNER JOIN [STRANAKNJIZENJA] T3 (NOLOCK) ON T3.[IDSTRANA] = T1.[STRANAPDVIDSTRANA]) " & _
                        "INNER JOIN [KONTO] T4 (NOLOCK) ON T4.[IDKONTO] = T1.[IDKONTAPOTRAZIVANJAIDKONTO]) " & _
                        "INNER JOIN [STRANAKNJIZENJA] T5 (NOLOCK) ON T5.[IDSTRANA] = T1.[STRANAPOTRAZIVANJEIDSTRANA]) " & _
                        "INNER JOIN [KONTO] T6 (NOLOCK) ON T6.[IDKONTO] = T1.[IDKONTAPRIHODAIDKONTO]) " & _
                        "INNER JOIN [STRANAKNJIZENJA] T7 (NOLOCK) ON T7.[IDSTRANA] = T1.[STRANAPRIHODIDSTRANA]) " & _
                        "INNER JOIN [ORGJED] T8 (NOLOCK) ON T8.[IDORGJED] = T1.[IDORGJED]) " & _
                        "INNER JOIN [MJESTOTROSKA] T9 (NOLOCK) ON T9.[IDMJESTOTROSKA] = T1.[IDMJESTOTROSKA]) " & _
                        "INNER JOIN [TIPIRA] T10 (NOLOCK) ON T10.[IDTIPIRA] = T1.[IDTIPIRA]) " & _
                        "WHERE T1.[IDKONTAPDVIDKONTO] = @IDKONTAPDVIDKONTO ORDER BY T1.[IDIRASPRANCA] "
        End If

        ' The command is built from the text chosen above, on the connection just stored in
        ' connIRASPRANCASelect5.
        cmIRASPRANCASelect5 = connIRASPRANCASelect5.GetCommand(scmdbuf, False)

        ' The parameter is added only if the command has none. SetParameter below assumes it sits
        ' at index 0.
        If (cmIRASPRANCASelect5.IDbCommand.Parameters.Count = 0) Then
            ' The parameter is NVarChar of size 14, the same declaration as the other scan's key.
            ' SqlClient sends at most 14 characters of a string value.
            cmIRASPRANCASelect5.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDKONTAPDVIDKONTO", SqlDbType.NVarChar, 14))

        End If

        ' The key is read from the IDKONTAPDVIDKONTO column of the current rowIRASPRANCA, which
        ' must be filled before this scan runs.
        cmIRASPRANCASelect5.SetParameter(0, rowIRASPRANCA("IDKONTAPDVIDKONTO"))
        ' The result is placed in the same IRASPRANCASelect5 field the other scan uses, replacing
        ' any earlier result.
        IRASPRANCASelect5 = cmIRASPRANCASelect5.FetchData

        ' The counter is reset so that this scan starts from zero regardless of earlier scans.
        RcdFound8 = 0
        ' Loading runs only after the command, the result and the counter are all set, the same
        ' order as in the other scan.
        ScanLoadIraspranca()
    End Sub
End Class
