' Writes the pending changes in the child tables OBRACUN2 to OBRACUN8 that belong to the current
' header row rowOBRACUN1, and scans OBRACUN1 rows joined with employee and lookup data.
' ProcessLevelObracun1 runs the seven child tables in a fixed order. Each pass walks its table,
' keeps only changed rows whose IDOBRACUN and IDRADNIK match rowOBRACUN1, sets the shared Gx_mode
' field and calls the matching Insert, Update or Delete routine. ScanStartObracun1 must run before
' ScanNextObracun1 or SkipNextObracun1, because it creates the command and reader they advance.
#If Not DESIGN Then
Imports System.Data.SqlClient
Imports System.Data
#End If

Partial Public Class OBRACUNDataAdapter
    Inherits MarshalByRefObject

''' <summary>
''' Holds 0 or 1 and tells whether the last step left a row of the employee query available.
''' </summary>
''' <summary>
''' Set to the statement type before each Insert, Update or Delete call, so the callee can tell
''' which operation is running.
''' </summary>

    
    #Region " Nested Data Levels Methods "

    ''' <summary>
    ''' Writes the changed OBRACUN2 rows of the current header to the store; unlike most of its
    ''' sibling passes, it first rewrites the two period date columns of live rows through
    ''' ResetTimeObject.
    ''' </summary>
    Private Sub ProcessNestedLevelObracun2()
        Dim dr As DataRow
        Dim isInBatch As Boolean

        
        ' Rows also yields rows marked Deleted, so deletions reach this loop and are handled by
        ' the Original-version branch below.
        For Each dr In OBRACUNSet.Tables("OBRACUN2").Rows
            ' The row is kept in the class field rather than a local; after the loop the field
            ' still refers to the last row visited.
            rowOBRACUN2 = DirectCast(dr, OBRACUNDataSet.OBRACUN2Row)
            ' Rows the helper reports as unchanged are skipped entirely; they are neither matched
            ' nor written.
            If Vallevan.Data.Helpers.IsRowChanged(rowOBRACUN2) Then


                ' A Deleted DataRow throws when its current values are written, so the date
                ' normalisation runs only for live rows.
                If rowOBRACUN2.RowState <> DataRowState.Deleted Then
                    rowOBRACUN2("ELEMENTRAZDOBLJEOD") = Vallevan.Utils.DateTimeUtil.ResetTimeObject(rowOBRACUN2("ELEMENTRAZDOBLJEOD"))
                    rowOBRACUN2("ELEMENTRAZDOBLJEDO") = Vallevan.Utils.DateTimeUtil.ResetTimeObject(rowOBRACUN2("ELEMENTRAZDOBLJEDO"))
                End If
                If rowOBRACUN2.RowState <> DataRowState.Deleted Then
                    ' IDOBRACUN is compared after trimming trailing spaces on both sides, so "A1
                    ' " matches "A1"; IDRADNIK must be equal as is.
                    isInBatch = (rowOBRACUN2.IDOBRACUN.TrimEnd({" "c}) = rowOBRACUN1.IDOBRACUN.TrimEnd({" "c})) _
                     AndAlso (rowOBRACUN2.IDRADNIK = rowOBRACUN1.IDRADNIK)
                Else
                    ' A deleted row has no current values, so the key is read from its Original
                    ' version; here Equals compares without trimming, so an original "A1  " does
                    ' not match a header "A1".
                    isInBatch = rowOBRACUN2("IDOBRACUN", DataRowVersion.Original).Equals(rowOBRACUN1.IDOBRACUN) _
                         AndAlso rowOBRACUN2("IDRADNIK", DataRowVersion.Original).Equals(rowOBRACUN1.IDRADNIK)
                End If

                ' Rows of other headers are left untouched, so this pass only writes the children
                ' of rowOBRACUN1.
                If isInBatch Then
                    ' ReadRowObracun2 runs before the write routine is chosen, so _Gxremove165 is
                    ' only tested after it has returned.
                    ReadRowObracun2()
                    ' Add changes directly to source table
                    If rowOBRACUN2.RowState = DataRowState.Added Then
                        ' An Added row always goes to Insert, whatever _Gxremove165 holds.
                        Gx_mode = StatementType.Insert
                        InsertObracun2()
                    Else
                        ' For rows that are not Added, only _Gxremove165 chooses Delete over
                        ' Update; the row state is not tested again.
                        If _Gxremove165 Then
                            Gx_mode = StatementType.Delete
                            DeleteObracun2()
                        Else
                            Gx_mode = StatementType.Update
                            UpdateObracun2()
                        End If
                    End If
                End If

            End If
        Next dr

    End Sub
    
    ''' <summary>
    ''' Writes the changed OBRACUN3 rows of the current header, in the same way as the OBRACUN2 pass
    ''' but with no date normalisation.
    ''' </summary>
    Private Sub ProcessNestedLevelObracun3()
        Dim dr As DataRow
        Dim isInBatch As Boolean

        
        For Each dr In OBRACUNSet.Tables("OBRACUN3").Rows
            rowOBRACUN3 = DirectCast(dr, OBRACUNDataSet.OBRACUN3Row)
            If Vallevan.Data.Helpers.IsRowChanged(rowOBRACUN3) Then
                If rowOBRACUN3.RowState <> DataRowState.Deleted Then
                    isInBatch = (rowOBRACUN3.IDOBRACUN.TrimEnd({" "c}) = rowOBRACUN1.IDOBRACUN.TrimEnd({" "c})) _
                     AndAlso (rowOBRACUN3.IDRADNIK = rowOBRACUN1.IDRADNIK)
                Else
                    ' The key is taken from the Original version because a deleted row's current
                    ' values cannot be read.
                    isInBatch = rowOBRACUN3("IDOBRACUN", DataRowVersion.Original).Equals(rowOBRACUN1.IDOBRACUN) _
                         AndAlso rowOBRACUN3("IDRADNIK", DataRowVersion.Original).Equals(rowOBRACUN1.IDRADNIK)
                End If

                If isInBatch Then
                    ReadRowObracun3()
                    ' Add changes directly to source table
                    If rowOBRACUN3.RowState = DataRowState.Added Then
                        Gx_mode = StatementType.Insert
                        InsertObracun3()
                    Else
                        ' _Gxremove179 is tested after ReadRowObracun3 has run and selects Delete;
                        ' otherwise a row that is not Added is updated.
                        If _Gxremove179 Then
                            Gx_mode = StatementType.Delete
                            DeleteObracun3()
                        Else
                            Gx_mode = StatementType.Update
                            UpdateObracun3()
                        End If
                    End If
                End If

            End If
        Next dr

    End Sub
    
    ''' <summary>
    ''' Writes the changed OBRACUN4 rows of the current header, following the OBRACUN3 pass step for
    ''' step.
    ''' </summary>
    Private Sub ProcessNestedLevelObracun4()
        Dim dr As DataRow
        Dim isInBatch As Boolean

        
        For Each dr In OBRACUNSet.Tables("OBRACUN4").Rows
            rowOBRACUN4 = DirectCast(dr, OBRACUNDataSet.OBRACUN4Row)
            If Vallevan.Data.Helpers.IsRowChanged(rowOBRACUN4) Then
                If rowOBRACUN4.RowState <> DataRowState.Deleted Then
                    ' Trailing spaces are trimmed on both IDOBRACUN values; IDRADNIK must be equal
                    ' as is.
                    isInBatch = (rowOBRACUN4.IDOBRACUN.TrimEnd({" "c}) = rowOBRACUN1.IDOBRACUN.TrimEnd({" "c})) _
                     AndAlso (rowOBRACUN4.IDRADNIK = rowOBRACUN1.IDRADNIK)
                Else
                    isInBatch = rowOBRACUN4("IDOBRACUN", DataRowVersion.Original).Equals(rowOBRACUN1.IDOBRACUN) _
                         AndAlso rowOBRACUN4("IDRADNIK", DataRowVersion.Original).Equals(rowOBRACUN1.IDRADNIK)
                End If

                If isInBatch Then
                    ReadRowObracun4()
                    ' Add changes directly to source table
                    If rowOBRACUN4.RowState = DataRowState.Added Then
                        Gx_mode = StatementType.Insert
                        InsertObracun4()
                    Else
                        ' _Gxremove199 is tested after ReadRowObracun4 and decides between Delete
                        ' and Update for rows that are not Added.
                        If _Gxremove199 Then
                            Gx_mode = StatementType.Delete
                            DeleteObracun4()
                        Else
                            Gx_mode = StatementType.Update
                            UpdateObracun4()
                        End If
                    End If
                End If

            End If
        Next dr

    End Sub
    
    ''' <summary>
    ''' Writes the changed OBRACUN5 rows of the current header; before matching, live rows get their
    ''' DATUMUGOVORA value rewritten through ResetTimeObject.
    ''' </summary>
    Private Sub ProcessNestedLevelObracun5()
        Dim dr As DataRow
        Dim isInBatch As Boolean

        
        For Each dr In OBRACUNSet.Tables("OBRACUN5").Rows
            rowOBRACUN5 = DirectCast(dr, OBRACUNDataSet.OBRACUN5Row)
            If Vallevan.Data.Helpers.IsRowChanged(rowOBRACUN5) Then


                ' The date rewrite is skipped for Deleted rows, since writing to them throws.
                If rowOBRACUN5.RowState <> DataRowState.Deleted Then
                    rowOBRACUN5("DATUMUGOVORA") = Vallevan.Utils.DateTimeUtil.ResetTimeObject(rowOBRACUN5("DATUMUGOVORA"))
                End If
                If rowOBRACUN5.RowState <> DataRowState.Deleted Then
                    isInBatch = (rowOBRACUN5.IDOBRACUN.TrimEnd({" "c}) = rowOBRACUN1.IDOBRACUN.TrimEnd({" "c})) _
                     AndAlso (rowOBRACUN5.IDRADNIK = rowOBRACUN1.IDRADNIK)
                Else
                    ' The Original version holds the key of a deleted row; no trimming is applied
                    ' on this branch.
                    isInBatch = rowOBRACUN5("IDOBRACUN", DataRowVersion.Original).Equals(rowOBRACUN1.IDOBRACUN) _
                         AndAlso rowOBRACUN5("IDRADNIK", DataRowVersion.Original).Equals(rowOBRACUN1.IDRADNIK)
                End If

                If isInBatch Then
                    ReadRowObracun5()
                    ' Add changes directly to source table
                    If rowOBRACUN5.RowState = DataRowState.Added Then
                        Gx_mode = StatementType.Insert
                        InsertObracun5()
                    Else
                        ' _Gxremove214 is tested after ReadRowObracun5 and picks Delete; otherwise
                        ' the row is updated.
                        If _Gxremove214 Then
                            Gx_mode = StatementType.Delete
                            DeleteObracun5()
                        Else
                            Gx_mode = StatementType.Update
                            UpdateObracun5()
                        End If
                    End If
                End If

            End If
        Next dr

    End Sub
    
    ''' <summary>
    ''' Writes the changed OBRACUN6 rows of the current header, following the OBRACUN3 pass.
    ''' </summary>
    Private Sub ProcessNestedLevelObracun6()
        Dim dr As DataRow
        Dim isInBatch As Boolean

        
        For Each dr In OBRACUNSet.Tables("OBRACUN6").Rows
            rowOBRACUN6 = DirectCast(dr, OBRACUNDataSet.OBRACUN6Row)
            If Vallevan.Data.Helpers.IsRowChanged(rowOBRACUN6) Then
                If rowOBRACUN6.RowState <> DataRowState.Deleted Then
                    isInBatch = (rowOBRACUN6.IDOBRACUN.TrimEnd({" "c}) = rowOBRACUN1.IDOBRACUN.TrimEnd({" "c})) _
                     AndAlso (rowOBRACUN6.IDRADNIK = rowOBRACUN1.IDRADNIK)
                Else
                    ' The Original key values of a deleted row are compared with Equals, so their
                    ' types and exact text must match the header's.
                    isInBatch = rowOBRACUN6("IDOBRACUN", DataRowVersion.Original).Equals(rowOBRACUN1.IDOBRACUN) _
                         AndAlso rowOBRACUN6("IDRADNIK", DataRowVersion.Original).Equals(rowOBRACUN1.IDRADNIK)
                End If

                If isInBatch Then
                    ReadRowObracun6()
                    ' Add changes directly to source table
                    If rowOBRACUN6.RowState = DataRowState.Added Then
                        Gx_mode = StatementType.Insert
                        InsertObracun6()
                    Else
                        ' _Gxremove245 is tested after ReadRowObracun6 has returned and selects
                        ' Delete over Update.
                        If _Gxremove245 Then
                            Gx_mode = StatementType.Delete
                            DeleteObracun6()
                        Else
                            Gx_mode = StatementType.Update
                            UpdateObracun6()
                        End If
                    End If
                End If

            End If
        Next dr

    End Sub
    
    ''' <summary>
    ''' Writes the changed OBRACUN7 rows of the current header, following the OBRACUN3 pass.
    ''' </summary>
    Private Sub ProcessNestedLevelObracun7()
        Dim dr As DataRow
        Dim isInBatch As Boolean

        
        For Each dr In OBRACUNSet.Tables("OBRACUN7").Rows
            rowOBRACUN7 = DirectCast(dr, OBRACUNDataSet.OBRACUN7Row)
            If Vallevan.Data.Helpers.IsRowChanged(rowOBRACUN7) Then
                If rowOBRACUN7.RowState <> DataRowState.Deleted Then
                    ' A live row belongs to the header when the trimmed IDOBRACUN values agree and
                    ' the IDRADNIK values are equal.
                    isInBatch = (rowOBRACUN7.IDOBRACUN.TrimEnd({" "c}) = rowOBRACUN1.IDOBRACUN.TrimEnd({" "c})) _
                     AndAlso (rowOBRACUN7.IDRADNIK = rowOBRACUN1.IDRADNIK)
                Else
                    isInBatch = rowOBRACUN7("IDOBRACUN", DataRowVersion.Original).Equals(rowOBRACUN1.IDOBRACUN) _
                         AndAlso rowOBRACUN7("IDRADNIK", DataRowVersion.Original).Equals(rowOBRACUN1.IDRADNIK)
                End If

                If isInBatch Then
                    ReadRowObracun7()
                    ' Add changes directly to source table
                    If rowOBRACUN7.RowState = DataRowState.Added Then
                        Gx_mode = StatementType.Insert
                        InsertObracun7()
                    Else
                        ' _Gxremove266 is tested after ReadRowObracun7 and decides between Delete
                        ' and Update.
                        If _Gxremove266 Then
                            Gx_mode = StatementType.Delete
                            DeleteObracun7()
                        Else
                            Gx_mode = StatementType.Update
                            UpdateObracun7()
                        End If
                    End If
                End If

            End If
        Next dr

    End Sub
    
    ''' <summary>
    ''' Writes the changed OBRACUN8 rows of the current header, following the OBRACUN3 pass.
    ''' </summary>
    Private Sub ProcessNestedLevelObracun8()
        Dim dr As DataRow
        Dim isInBatch As Boolean

        
        For Each dr In OBRACUNSet.Tables("OBRACUN8").Rows
            rowOBRACUN8 = DirectCast(dr, OBRACUNDataSet.OBRACUN8Row)
            If Vallevan.Data.Helpers.IsRowChanged(rowOBRACUN8) Then
                If rowOBRACUN8.RowState <> DataRowState.Deleted Then
                    isInBatch = (rowOBRACUN8.IDOBRACUN.TrimEnd({" "c}) = rowOBRACUN1.IDOBRACUN.TrimEnd({" "c})) _
                     AndAlso (rowOBRACUN8.IDRADNIK = rowOBRACUN1.IDRADNIK)
                Else
                    ' Deleted rows are matched on their Original key values, without trimming.
                    isInBatch = rowOBRACUN8("IDOBRACUN", DataRowVersion.Original).Equals(rowOBRACUN1.IDOBRACUN) _
                         AndAlso rowOBRACUN8("IDRADNIK", DataRowVersion.Original).Equals(rowOBRACUN1.IDRADNIK)
                End If

                If isInBatch Then
                    ReadRowObracun8()
                    ' Add changes directly to source table
                    If rowOBRACUN8.RowState = DataRowState.Added Then
                        Gx_mode = StatementType.Insert
                        InsertObracun8()
                    Else
                        ' _Gxremove273 is tested after ReadRowObracun8 and selects Delete; any
                        ' other non-Added row is updated.
                        If _Gxremove273 Then
                            Gx_mode = StatementType.Delete
                            DeleteObracun8()
                        Else
                            Gx_mode = StatementType.Update
                            UpdateObracun8()
                        End If
                    End If
                End If

            End If
        Next dr

    End Sub
    
    ''' <summary>
    ''' Runs the seven child passes in order OBRACUN2 to OBRACUN8. Each pass overwrites Gx_mode, so
    ''' the caller's mode is saved in sMode80 first and put back last. If a pass throws, Gx_mode is
    ''' not restored, because there is no Try/Finally.
    ''' </summary>
    Private Sub ProcessLevelObracun1()
        sMode80 = Gx_mode

        ProcessNestedLevelObracun2()
        ProcessNestedLevelObracun3()
        ProcessNestedLevelObracun4()
        ProcessNestedLevelObracun5()
        ProcessNestedLevelObracun6()
        ProcessNestedLevelObracun7()
        ProcessNestedLevelObracun8()
        ' After this line, callers see the same Gx_mode they had before the children ran.
        Gx_mode = sMode80
    End Sub

    Private Sub EndLevelObracun1()

        If Gx_mode <> StatementType.Insert Then
        End If

    End Sub


    ''' <summary>
    ''' Opens a read-only connection and starts a reader over all OBRACUN1 rows that share
    ''' rowOBRACUN1's IDOBRACUN, joined with their employee and lookup data. It then clears
    ''' RcdFound80 and hands over to ScanLoadObracun1.
    ''' </summary>
    Private Sub ScanStartObracun1()


        ' The connection and command are stored in fields, because ScanNextObracun1 and
        ' SkipNextObracun1 keep reading from the reader created here.
        connOBRACUN1Select2 = dsDefault.GetReadOnlyConnection()


        ' The INNER JOINs drop any OBRACUN1 row whose employee lacks a matching bank, work or
        ' residence municipality, or tax set row. The LEFT JOINs keep the row and return NULL
        ' columns instead. The address column joins street, house number and place, so "Main",
        ' "5", "Town" becomes "Main 5, Town".
        Dim queryStr As String = " SELECT T1.[IDOBRACUN], T2.[PREZIME], T2.[IME], T2.[JMBG], T2.[OIB], T1.[PocetakPerioda], " & _
            "T1.[ZavrsetakPerioda], T1.[ZasticeniIznos], T2.[ULICA] + ' ' + T2.[KUCNIBROJ] + ', ' + T2.[MJESTO], " & _
            "T2.[DATUMRODJENJA], T2.[SPOL], T11.[NAZIVOPCINE] AS OPCINARADANAZIVOPCINE, " & _
            "T11.[PRIREZ] AS OPCINARADAPRIREZ, T12.[NAZIVOPCINE] AS OPCINASTANOVANJANAZIVOPCINE, " & _
            "T12.[PRIREZ] AS OPCINASTANOVANJAPRIREZ, T1.[SIFRAOPCINESTANOVANJA], T4.[NAZIVBENEFICIRANI], " & _
            "T4.[BROJPRIZNATIHMJESECI], T3.[NAZIVBANKE1], T3.[NAZIVBANKE2], T3.[NAZIVBANKE3], " & _
            "T3.[VBDIBANKE], T3.[ZRNBANKE], T2.[TEKUCI], T2.[SIFRAOPISAPLACANJANETO], T2.[OPISPLACANJANETO], " & _
            "T2.[BROJMIROVINSKOG], T2.[BROJZDRAVSTVENOG], T2.[MBO], T2.[POSTOTAKOSLOBODJENJAODPOREZA], " & _
            "T1.[KOEFICIJENT], T1.[OBRACUNSKIKOEFICIJENT], T6.[NAZIVRADNOMJESTO], T7.[NAZIVSTRUCNASPREMA], " & _
            "T8.[NAZIVSTRUCNASPREMA] AS POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA, T9.[NAZIVSTRUKA], " & _
            "T13.[NAZIVSKUPPOREZAIDOPRINOSA] AS RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA, " & _
            "T2.[AKTIVAN], T1.[ISKORISTENOOO], T1.[OBRACUNATIPRIREZ], T1.[faktoo], " & _
            "T2.[DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI], T2.[TJEDNIFONDSATI], T2.[TJEDNIFONDSATISTAZ], " & _
            "T2.[GODINESTAZA], T2.[MJESECISTAZA], T2.[DANISTAZA], T2.[DATUMPRESTANKARADNOGODNOSA], " & _
            "T5.[NAZIVTITULA], T2.[ZBIRNINETO], T2.[UZIMAUOBZIROSNOVICEDOPRINOSA], T10.[ORGANIZACIJSKIDIO], " & _
            "T1.[IPIDENTIFIKATOR], T1.[IDRADNIK], T2.[IDBANKE], T2.[IDBENEFICIRANI], T2.[IDTITULA], " & _
            "T2.[IDRADNOMJESTO], T2.[IDSTRUCNASPREMA], T2.[POTREBNASTRUCNASPREMAIDSTRUCNASPREMA] AS POTREBNASTRUCNASPREMAIDSTRUCNASPREMA, " & _
            "T2.[IDSTRUKA], T2.[IDORGDIO], T2.[OPCINARADAIDOPCINE] AS OPCINARADAIDOPCINE, " & _
            "T2.[OPCINASTANOVANJAIDOPCINE] AS OPCINASTANOVANJAIDOPCINE, " & _
            "T2.[RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA] AS RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA " & _
            "FROM (((((((((((([OBRACUN1] T1 (NOLOCK) INNER JOIN [RADNIK] T2 (NOLOCK) ON T2.[IDRADNIK] = T1.[IDRADNIK]) " & _
            "INNER JOIN [BANKE] T3 (NOLOCK) ON T3.[IDBANKE] = T2.[IDBANKE]) LEFT JOIN  [BENEFICIRANI] T4 (NOLOCK) ON T4.[IDBENEFICIRANI] = T2.[IDBENEFICIRANI]) " & _
            "LEFT JOIN [TITULA] T5 (NOLOCK) ON T5.[IDTITULA] = T2.[IDTITULA]) LEFT JOIN [RADNOMJESTO] T6 (NOLOCK) ON T6.[IDRADNOMJESTO] = T2.[IDRADNOMJESTO]) " & _
            "LEFT JOIN [STRUCNASPREMA] T7 (NOLOCK) ON T7.[IDSTRUCNASPREMA] = T2.[IDSTRUCNASPREMA]) LEFT JOIN [STRUCNASPREMA] T8 (NOLOCK) ON T8.[IDSTRUCNASPREMA] = T2.[POTREBNASTRUCNASPREMAIDSTRUCNASPREMA]) " & _
            "LEFT JOIN [STRUKA] T9 (NOLOCK) ON T9.[IDSTRUKA] = T2.[IDSTRUKA]) LEFT JOIN [ORGDIO] T10 (NOLOCK) ON T10.[IDORGDIO] = T2.[IDORGDIO]) " & _
            "INNER JOIN [OPCINA] T11 (NOLOCK) ON T11.[IDOPCINE] = T2.[OPCINARADAIDOPCINE]) INNER JOIN [OPCINA] T12 (NOLOCK) ON T12.[IDOPCINE] = T2.[OPCINASTANOVANJAIDOPCINE]) " & _
            "INNER JOIN [SKUPPOREZAIDOPRINOSA] T13 (NOLOCK) ON T13.[IDSKUPPOREZAIDOPRINOSA] = T2.[RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA]) " & _
            "WHERE T1.[IDOBRACUN] = @IDOBRACUN ORDER BY T1.[IDOBRACUN], T1.[IDRADNIK] "
        cmOBRACUN1Select2 = connOBRACUN1Select2.GetCommand(queryStr, False)
        ' The parameter is added only when the command has none, so a reused command does not gain
        ' a second @IDOBRACUN.
        If (cmOBRACUN1Select2.IDbCommand.Parameters.Count = 0) Then
            ' Because the parameter size is 11, longer values are cut to 11 characters before they
            ' are sent.
            cmOBRACUN1Select2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDOBRACUN", SqlDbType.NVarChar, 11))
        End If
        ' Index 0 is the single @IDOBRACUN parameter; it takes the header's key, so only that
        ' calculation's rows are returned.
        cmOBRACUN1Select2.SetParameter(0, rowOBRACUN1("IDOBRACUN"))
        OBRACUN1Select2 = cmOBRACUN1Select2.FetchData()

        ' RcdFound80 is cleared before ScanLoadObracun1 runs, so no value from an earlier scan
        ' carries over.
        RcdFound80 = 0


        ScanLoadObracun1()

    End Sub
    ''' <summary>
    ''' Moves the reader opened by ScanStartObracun1 one row on, records in HasMoreRows whether a
    ''' row was read, then clears RcdFound80 and calls ScanLoadObracun1.
    ''' </summary>
    Private Sub ScanNextObracun1()

        cmOBRACUN1Select2.HasMoreRows = OBRACUN1Select2.Read()

        RcdFound80 = 0


        ScanLoadObracun1()

    End Sub
    ''' <summary>
    ''' Moves the reader one row on without calling ScanLoadObracun1. It sets RcdFound80 itself: 1
    ''' when Read found a row, 0 at the end of the results.
    ''' </summary>
    Private Sub SkipNextObracun1()

        cmOBRACUN1Select2.HasMoreRows = OBRACUN1Select2.Read()

        RcdFound80 = 0
        If cmOBRACUN1Select2.HasMoreRows Then RcdFound80 = 1


    End Sub

    #End Region

End Class
