' Fills a worker row's lookup descriptions, blocks its deletion when dependent records exist, and
' passes changes in four child tables to per-row insert, update and delete routines.
' OnDeleteControlsRadnik uses each key held in rowRADNIK to query a lookup table and writes the
' matching name or detail columns back into that same row. CheckDeleteErrorsRadnik throws if any
' OBRACUN1 row still references the worker's IDRADNIK. ProcessLevelRadnik runs the four
' ProcessNestedLevelRadnik loops in a fixed order. Each loop keeps only changed child rows of the
' current rowRADNIK and sets Gx_mode before the routine it calls. All of these read the shared
' rowRADNIK and dsDefault, so rowRADNIK must point at the parent row before any of them run.
Imports Vallevan.Data
Imports Vallevan.Utils
Imports System.Resources
Partial Public Class RADNIKDataAdapter
    Inherits System.MarshalByRefObject
    Implements System.Data.IDataAdapter, IRADNIKDataAdapter
    ''' <summary>
    ''' Each lookup follows the same steps: open a read-only connection, build a one-parameter
    ''' query, bind the key from rowRADNIK, read the first row if one exists, then close the reader
    ''' and the connection. When no row matches, the target columns keep whatever value they already
    ''' held. The first four lookups run whatever the key holds. From IDBENEFICIRANI onward, each
    ''' lookup first checks the typed null test for its key.
    ''' </summary>
    Private Sub OnDeleteControlsRadnik()
        Dim rdrOnDelOPCINARADA As IDataReader
        Dim rdrOnDelOPCINASTANO As IDataReader
        Dim rdrOnDelSKUPPOREZAI As IDataReader
        Dim rdrOnDelBANKE1 As IDataReader
        Dim rdrOnDelBENEFICIRA As IDataReader
        Dim rdrOnDelSTRUCNASP1 As IDataReader
        Dim rdrOnDelSTRUKA As IDataReader
        Dim rdrOnDelBRACNOSTAN As IDataReader
        Dim rdrOnDelORGDIO As IDataReader
        Dim OnDelOPCINARADACM As ReadOnlyCommand
        Dim OnDelOPCINASTANOC As ReadOnlyCommand
        Dim OnDelSKUPPOREZAIDC As ReadOnlyCommand
        Dim OnDelBANKE1CMD As ReadOnlyCommand
        Dim OnDelBENEFICIRANICM As ReadOnlyCommand
        Dim OnDelTITULA1CMD As ReadOnlyCommand
        Dim OnDelRADNOMJESTOCM As ReadOnlyCommand
        Dim OnDelSTRUCNASPREMA As ReadOnlyCommand
        Dim OnDelSTRUCNASPREM1 As ReadOnlyCommand
        Dim OnDelSTRUKACMD As ReadOnlyCommand
        Dim OnDelBRACNOSTANJEC As ReadOnlyCommand
        Dim OnDelORGDIOCMD As ReadOnlyCommand
        Dim OnDelOPCINARADACN As ReadOnlyConnection
        Dim OnDelOPCINASTANOC1 As ReadOnlyConnection
        Dim OnDelSKUPPOREZAIDC1 As ReadOnlyConnection
        Dim OnDelBANKE1CN As ReadOnlyConnection
        Dim OnDelBENEFICIRANICN As ReadOnlyConnection
        Dim OnDelTITULA1CN As ReadOnlyConnection
        Dim OnDelRADNOMJESTOCN As ReadOnlyConnection
        Dim OnDelSTRUCNASPREMA1 As ReadOnlyConnection
        Dim OnDelSTRUCNASPREM2 As ReadOnlyConnection
        Dim OnDelSTRUKACN As ReadOnlyConnection
        Dim OnDelBRACNOSTANJEC1 As ReadOnlyConnection
        Dim OnDelORGDIOCN As ReadOnlyConnection

        OnDelOPCINARADACN = dsDefault.GetReadOnlyConnection

        ' The AS alias makes the result column carry the same name as the rowRADNIK column it
        ' fills. Only ordinal 0 is read below.
        OnDelOPCINARADACM = OnDelOPCINARADACN.GetCommand( _
          "SELECT [NAZIVOPCINE] AS OPCINARADANAZIVOPCINE FROM [OPCINA] (NOLOCK) WHERE [IDOPCINE] = @OPCINARADAIDOPCINE ", _
          False _
        )

        With OnDelOPCINARADACM
            ' A parameter is added only when the command has none, so a command that comes back
            ' with its parameter already in place does not get a second one. SetParameter(0, ...)
            ' depends on this parameter sitting at index 0.
            If (.IDbCommand.Parameters.Count = 0) Then
                .IDbCommand.Parameters.Add( _
                  New System.Data.SqlClient.SqlParameter("@OPCINARADAIDOPCINE", SqlDbType.NVarChar, 4) _
                )
            End If
            .SetParameter(0, rowRADNIK("OPCINARADAIDOPCINE"))
        End With

        rdrOnDelOPCINARADA = OnDelOPCINARADACM.FetchData

        ' HasMoreRows is tested once and only ordinal 0 of the first row is copied. Any further
        ' matching rows are ignored.
        If OnDelOPCINARADACM.HasMoreRows Then
            rowRADNIK("OPCINARADANAZIVOPCINE") = dsDefault.Db.GetString(rdrOnDelOPCINARADA, 0)
        End If

        ' The reader is closed before its connection is returned to dsDefault. The next lookup
        ' then opens a fresh connection rather than reusing this one.
        rdrOnDelOPCINARADA.Close()
        dsDefault.CloseConnection(OnDelOPCINARADACN)
        OnDelOPCINASTANOC1 = dsDefault.GetReadOnlyConnection

        ' This query reads the same OPCINA table as the one above but uses a different key column
        ' from the row. The four selected columns are read back by position 0 to 3, so their order
        ' in the SELECT must match the Get calls below.
        OnDelOPCINASTANOC = OnDelOPCINASTANOC1.GetCommand( _
          "SELECT [NAZIVOPCINE] AS OPCINASTANOVANJANAZIVOPCINE, [PRIREZ] AS OPCINASTANOVANJAPRIREZ, [VBDIOPCINA] AS OPCINASTANOVANJAVBDIOPCINA, [ZRNOPCINA] AS OPCINASTANOVANJAZRNOPCINA FROM [OPCINA] (NOLOCK) WHERE [IDOPCINE] = @OPCINASTANOVANJAIDOPCINE ", _
          False _
        )

        With OnDelOPCINASTANOC
            If (.IDbCommand.Parameters.Count = 0) Then
                .IDbCommand.Parameters.Add( _
                  New System.Data.SqlClient.SqlParameter("@OPCINASTANOVANJAIDOPCINE", SqlDbType.NVarChar, 4) _
                )
            End If
            .SetParameter(0, rowRADNIK("OPCINASTANOVANJAIDOPCINE"))
        End With

        rdrOnDelOPCINASTANO = OnDelOPCINASTANOC.FetchData

        If OnDelOPCINASTANOC.HasMoreRows Then
            rowRADNIK("OPCINASTANOVANJANAZIVOPCINE") = dsDefault.Db.GetString(rdrOnDelOPCINASTANO, 0)
            ' PRIREZ is the only value in this method read with GetDecimal. Every other lookup
            ' column is read with GetString.
            rowRADNIK("OPCINASTANOVANJAPRIREZ") = dsDefault.Db.GetDecimal(rdrOnDelOPCINASTANO, 1)
            rowRADNIK("OPCINASTANOVANJAVBDIOPCINA") = dsDefault.Db.GetString(rdrOnDelOPCINASTANO, 2)
            rowRADNIK("OPCINASTANOVANJAZRNOPCINA") = dsDefault.Db.GetString(rdrOnDelOPCINASTANO, 3)
        End If

        rdrOnDelOPCINASTANO.Close()
        dsDefault.CloseConnection(OnDelOPCINASTANOC1)
        OnDelSKUPPOREZAIDC1 = dsDefault.GetReadOnlyConnection

        ' Looks up the tax-and-contribution set name using an Int key. The alias is the name of
        ' the rowRADNIK column it fills.
        OnDelSKUPPOREZAIDC = OnDelSKUPPOREZAIDC1.GetCommand( _
          "SELECT [NAZIVSKUPPOREZAIDOPRINOSA] AS RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA FROM [SKUPPOREZAIDOPRINOSA] (NOLOCK) WHERE [IDSKUPPOREZAIDOPRINOSA] = @RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA ", _
          False _
        )

        With OnDelSKUPPOREZAIDC
            If (.IDbCommand.Parameters.Count = 0) Then
                .IDbCommand.Parameters.Add( _
                  New System.Data.SqlClient.SqlParameter("@RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA", SqlDbType.Int) _
                )
            End If
            .SetParameter(0, rowRADNIK("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA"))
        End With

        rdrOnDelSKUPPOREZAI = OnDelSKUPPOREZAIDC.FetchData

        If OnDelSKUPPOREZAIDC.HasMoreRows Then
            rowRADNIK("RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA") = dsDefault.Db.GetString(rdrOnDelSKUPPOREZAI, _
            0)
        End If

        rdrOnDelSKUPPOREZAI.Close()
        dsDefault.CloseConnection(OnDelSKUPPOREZAIDC1)
        OnDelBANKE1CN = dsDefault.GetReadOnlyConnection

        ' These columns have no aliases, so their names match the rowRADNIK columns directly.
        ' Ordinals 0 to 4 follow the SELECT order exactly.
        OnDelBANKE1CMD = OnDelBANKE1CN.GetCommand( _
          "SELECT [NAZIVBANKE1], [NAZIVBANKE2], [NAZIVBANKE3], [VBDIBANKE], [ZRNBANKE] FROM [BANKE] (NOLOCK) WHERE [IDBANKE] = @IDBANKE ", False _
        )

        With OnDelBANKE1CMD
            If (.IDbCommand.Parameters.Count = 0) Then
                .IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDBANKE", SqlDbType.Int))
            End If
            .SetParameter(0, rowRADNIK("IDBANKE"))
        End With

        rdrOnDelBANKE1 = OnDelBANKE1CMD.FetchData

        If OnDelBANKE1CMD.HasMoreRows Then
            rowRADNIK("NAZIVBANKE1") = dsDefault.Db.GetString(rdrOnDelBANKE1, 0)
            rowRADNIK("NAZIVBANKE2") = dsDefault.Db.GetString(rdrOnDelBANKE1, 1)
            rowRADNIK("NAZIVBANKE3") = dsDefault.Db.GetString(rdrOnDelBANKE1, 2)
            rowRADNIK("VBDIBANKE") = dsDefault.Db.GetString(rdrOnDelBANKE1, 3)
            rowRADNIK("ZRNBANKE") = dsDefault.Db.GetString(rdrOnDelBANKE1, 4)
        End If

        rdrOnDelBANKE1.Close()
        dsDefault.CloseConnection(OnDelBANKE1CN)
        ' When the key is null no query runs and the description is set to an empty string. For
        ' example, a row with IDBENEFICIRANI null gets NAZIVBENEFICIRANI = "" and no connection is
        ' opened.
        If Not rowRADNIK.IsIDBENEFICIRANINull Then
            OnDelBENEFICIRANICN = dsDefault.GetReadOnlyConnection

            OnDelBENEFICIRANICM = OnDelBENEFICIRANICN.GetCommand( _
              "SELECT [NAZIVBENEFICIRANI] FROM [BENEFICIRANI] (NOLOCK) WHERE [IDBENEFICIRANI] = @IDBENEFICIRANI ", False _
            )

            With OnDelBENEFICIRANICM
                If (.IDbCommand.Parameters.Count = 0) Then
                    .IDbCommand.Parameters.Add( _
                      New System.Data.SqlClient.SqlParameter("@IDBENEFICIRANI", SqlDbType.NVarChar, 1) _
                    )
                End If
                .SetParameter(0, rowRADNIK("IDBENEFICIRANI"))
            End With

            rdrOnDelBENEFICIRA = OnDelBENEFICIRANICM.FetchData

            If OnDelBENEFICIRANICM.HasMoreRows Then
                rowRADNIK("NAZIVBENEFICIRANI") = dsDefault.Db.GetString(rdrOnDelBENEFICIRA, 0)
            End If

            rdrOnDelBENEFICIRA.Close()
            dsDefault.CloseConnection(OnDelBENEFICIRANICN)
        Else
            rowRADNIK("NAZIVBENEFICIRANI") = ""
        End If

        If Not rowRADNIK.IsIDTITULANull Then
            OnDelTITULA1CN = dsDefault.GetReadOnlyConnection

            OnDelTITULA1CMD = OnDelTITULA1CN.GetCommand( _
              "SELECT [NAZIVTITULA] FROM [TITULA] (NOLOCK) WHERE [IDTITULA] = @IDTITULA ", False _
            )

            With OnDelTITULA1CMD
                If (.IDbCommand.Parameters.Count = 0) Then
                    .IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDTITULA", SqlDbType.Int))
                End If
                .SetParameter(0, rowRADNIK("IDTITULA"))
            End With

            ' Unlike the other readers, this one is declared inside the branch, so it exists only
            ' when IDTITULA is not null.
            Dim rdrOnDelTITULA11 As IDataReader
            rdrOnDelTITULA11 = OnDelTITULA1CMD.FetchData

            If OnDelTITULA1CMD.HasMoreRows Then
                rowRADNIK("NAZIVTITULA") = dsDefault.Db.GetString(rdrOnDelTITULA11, 0)
            End If

            rdrOnDelTITULA11.Close()
            dsDefault.CloseConnection(OnDelTITULA1CN)
        Else
            rowRADNIK("NAZIVTITULA") = ""
        End If

        ' Same guarded pattern as the lookup above: query when the key is present, otherwise blank
        ' the description.
        If Not rowRADNIK.IsIDRADNOMJESTONull Then
            OnDelRADNOMJESTOCN = dsDefault.GetReadOnlyConnection

            OnDelRADNOMJESTOCM = OnDelRADNOMJESTOCN.GetCommand( _
              "SELECT [NAZIVRADNOMJESTO] FROM [RADNOMJESTO] (NOLOCK) WHERE [IDRADNOMJESTO] = @IDRADNOMJESTO ", False _
            )

            With OnDelRADNOMJESTOCM
                If (.IDbCommand.Parameters.Count = 0) Then
                    .IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDRADNOMJESTO", SqlDbType.Int))
                End If
                .SetParameter(0, rowRADNIK("IDRADNOMJESTO"))
            End With

            Dim rdrOnDelRADNOMJEST1 As IDataReader
            rdrOnDelRADNOMJEST1 = OnDelRADNOMJESTOCM.FetchData

            If OnDelRADNOMJESTOCM.HasMoreRows Then
                rowRADNIK("NAZIVRADNOMJESTO") = dsDefault.Db.GetString(rdrOnDelRADNOMJEST1, 0)
            End If

            rdrOnDelRADNOMJEST1.Close()
            dsDefault.CloseConnection(OnDelRADNOMJESTOCN)
        Else
            rowRADNIK("NAZIVRADNOMJESTO") = ""
        End If

        ' This lookup uses the IDSTRUCNASPREMA key and fills NAZIVSTRUCNASPREMA.
        If Not rowRADNIK.IsIDSTRUCNASPREMANull Then
            OnDelSTRUCNASPREMA1 = dsDefault.GetReadOnlyConnection

            OnDelSTRUCNASPREMA = OnDelSTRUCNASPREMA1.GetCommand( _
              "SELECT [NAZIVSTRUCNASPREMA] FROM [STRUCNASPREMA] (NOLOCK) WHERE [IDSTRUCNASPREMA] = @IDSTRUCNASPREMA ", False _
            )

            With OnDelSTRUCNASPREMA
                If (.IDbCommand.Parameters.Count = 0) Then
                    .IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDSTRUCNASPREMA", SqlDbType.Int))
                End If
                .SetParameter(0, rowRADNIK("IDSTRUCNASPREMA"))
            End With

            Dim rdrOnDelSTRUCNASPR1 As IDataReader
            rdrOnDelSTRUCNASPR1 = OnDelSTRUCNASPREMA.FetchData

            If OnDelSTRUCNASPREMA.HasMoreRows Then
                rowRADNIK("NAZIVSTRUCNASPREMA") = dsDefault.Db.GetString(rdrOnDelSTRUCNASPR1, 0)
            End If

            rdrOnDelSTRUCNASPR1.Close()
            dsDefault.CloseConnection(OnDelSTRUCNASPREMA1)
        Else
            rowRADNIK("NAZIVSTRUCNASPREMA") = ""
        End If

        ' Queries the same STRUCNASPREMA table a second time, but keyed by
        ' POTREBNASTRUCNASPREMAIDSTRUCNASPREMA. Its result is aliased so it fills a separate
        ' column from the lookup above.
        If Not rowRADNIK.IsPOTREBNASTRUCNASPREMAIDSTRUCNASPREMANull Then
            OnDelSTRUCNASPREM2 = dsDefault.GetReadOnlyConnection

            OnDelSTRUCNASPREM1 = OnDelSTRUCNASPREM2.GetCommand( _
              "SELECT [NAZIVSTRUCNASPREMA] AS POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA FROM [STRUCNASPREMA] (NOLOCK) WHERE [IDSTRUCNASPREMA] = @POTREBNASTRUCNASPREMAIDSTRUCNASPREMA ", _
              False _
            )

            With OnDelSTRUCNASPREM1
                If (.IDbCommand.Parameters.Count = 0) Then
                    .IDbCommand.Parameters.Add( _
                      New System.Data.SqlClient.SqlParameter("@POTREBNASTRUCNASPREMAIDSTRUCNASPREMA", SqlDbType.Int) _
                    )
                End If
                .SetParameter(0, rowRADNIK("POTREBNASTRUCNASPREMAIDSTRUCNASPREMA"))
            End With

            rdrOnDelSTRUCNASP1 = OnDelSTRUCNASPREM1.FetchData

            If OnDelSTRUCNASPREM1.HasMoreRows Then
                rowRADNIK("POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA") = dsDefault.Db.GetString(rdrOnDelSTRUCNASP1, 0)
            End If

            rdrOnDelSTRUCNASP1.Close()
            dsDefault.CloseConnection(OnDelSTRUCNASPREM2)
        Else
            ' Unlike the sibling branches, a null key here sets the description to DBNull.Value
            ' rather than "". Code that reads this column must handle null.
            rowRADNIK("POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA") = DBNull.Value
        End If

        If Not rowRADNIK.IsIDSTRUKANull Then
            OnDelSTRUKACN = dsDefault.GetReadOnlyConnection

            OnDelSTRUKACMD = OnDelSTRUKACN.GetCommand( _
              "SELECT [NAZIVSTRUKA] FROM [STRUKA] (NOLOCK) WHERE [IDSTRUKA] = @IDSTRUKA ", False _
            )

            With OnDelSTRUKACMD
                If (.IDbCommand.Parameters.Count = 0) Then
                    .IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDSTRUKA", SqlDbType.Int))
                End If
                .SetParameter(0, rowRADNIK("IDSTRUKA"))
            End With

            rdrOnDelSTRUKA = OnDelSTRUKACMD.FetchData

            If OnDelSTRUKACMD.HasMoreRows Then
                rowRADNIK("NAZIVSTRUKA") = dsDefault.Db.GetString(rdrOnDelSTRUKA, 0)
            End If

            rdrOnDelSTRUKA.Close()
            dsDefault.CloseConnection(OnDelSTRUKACN)
        Else
            rowRADNIK("NAZIVSTRUKA") = ""
        End If

        ' The same guarded pattern applies to the remaining two keys, IDBRACNOSTANJE and IDORGDIO.
        If Not rowRADNIK.IsIDBRACNOSTANJENull Then
            OnDelBRACNOSTANJEC1 = dsDefault.GetReadOnlyConnection

            OnDelBRACNOSTANJEC = OnDelBRACNOSTANJEC1.GetCommand( _
              "SELECT [NAZIVBRACNOSTANJE] FROM [BRACNOSTANJE] (NOLOCK) WHERE [IDBRACNOSTANJE] = @IDBRACNOSTANJE ", False _
            )

            With OnDelBRACNOSTANJEC
                If (.IDbCommand.Parameters.Count = 0) Then
                    .IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDBRACNOSTANJE", SqlDbType.Int))
                End If
                .SetParameter(0, rowRADNIK("IDBRACNOSTANJE"))
            End With

            rdrOnDelBRACNOSTAN = OnDelBRACNOSTANJEC.FetchData

            If OnDelBRACNOSTANJEC.HasMoreRows Then
                rowRADNIK("NAZIVBRACNOSTANJE") = dsDefault.Db.GetString(rdrOnDelBRACNOSTAN, 0)
            End If

            rdrOnDelBRACNOSTAN.Close()
            dsDefault.CloseConnection(OnDelBRACNOSTANJEC1)
        Else
            rowRADNIK("NAZIVBRACNOSTANJE") = ""
        End If

        If Not rowRADNIK.IsIDORGDIONull Then
            OnDelORGDIOCN = dsDefault.GetReadOnlyConnection

            ' The column name ORGANIZACIJSKIDIO is used unchanged as the rowRADNIK column it
            ' fills.
            OnDelORGDIOCMD = OnDelORGDIOCN.GetCommand( _
              "SELECT [ORGANIZACIJSKIDIO] FROM [ORGDIO] (NOLOCK) WHERE [IDORGDIO] = @IDORGDIO ", False _
            )

            With OnDelORGDIOCMD
                If (.IDbCommand.Parameters.Count = 0) Then
                    .IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDORGDIO", SqlDbType.Int))
                End If
                .SetParameter(0, rowRADNIK("IDORGDIO"))
            End With

            rdrOnDelORGDIO = OnDelORGDIOCMD.FetchData

            If OnDelORGDIOCMD.HasMoreRows Then
                rowRADNIK("ORGANIZACIJSKIDIO") = dsDefault.Db.GetString(rdrOnDelORGDIO, 0)
            End If

            rdrOnDelORGDIO.Close()
            dsDefault.CloseConnection(OnDelORGDIOCN)
        Else
            rowRADNIK("ORGANIZACIJSKIDIO") = ""
        End If

    End Sub

    ''' <summary>
    ''' Prevents a worker from being deleted while any OBRACUN1 row carries the same IDRADNIK. One
    ''' matching row is enough to reject the delete. When none match, the method returns normally
    ''' after closing its reader and connection.
    ''' </summary>
    Private Sub CheckDeleteErrorsRadnik()

        Dim OnDelOBRACUN1CN As ReadOnlyConnection
        Dim OnDelOBRACUN1CMD As ReadOnlyCommand
        Dim rdrOnDelOBRACUN1 As IDataReader

        OnDelOBRACUN1CN = dsDefault.GetReadOnlyConnection

        OnDelOBRACUN1CMD = OnDelOBRACUN1CN.GetCommand( _
         "SELECT [IDOBRACUN], [IDRADNIK] FROM [OBRACUN1] (NOLOCK) WHERE [IDRADNIK] = @IDRADNIK ", False _
       )

        With OnDelOBRACUN1CMD
            If (.IDbCommand.Parameters.Count = 0) Then
                .IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDRADNIK", SqlDbType.Int))
            End If
            ' The value bound here is the current version of rowRADNIK's IDRADNIK column, not its
            ' original version.
            .SetParameter(0, rowRADNIK("IDRADNIK"))
        End With

        rdrOnDelOBRACUN1 = OnDelOBRACUN1CMD.FetchData

        ' The reader and connection are closed before the throw. Without this, the exception path
        ' would leave them open, because nothing after the Throw runs.
        If OnDelOBRACUN1CMD.HasMoreRows Then
            rdrOnDelOBRACUN1.Close()
            dsDefault.CloseConnection(OnDelOBRACUN1CN)
            ' The resource string "del" is formatted with "OBRACUN1" as argument 0. The exception
            ' type tells callers which dependent table blocked the delete.
            Throw New OBRACUN1InvalidDeleteException(String.Format(resourceManager.GetString("del"), "OBRACUN1"))
        End If

        rdrOnDelOBRACUN1.Close()
        dsDefault.CloseConnection(OnDelOBRACUN1CN)
    End Sub

    ''' <summary>
    ''' Walks every row of RADNIK1 and keeps only those that have changed and belong to the current
    ''' rowRADNIK. Each kept row is assigned to the field rowRADNIK1 before ReadRowRadnik1 and the
    ''' Insert, Update or Delete routine run. Those routines therefore work on the row held in that
    ''' field, not on a passed argument.
    ''' </summary>
    Private Sub ProcessNestedLevelRadnik1()
        Dim dRow As System.Data.DataRow
        Dim qRecord As Boolean
        For Each dRow In RADNIKSet.RADNIK1
            rowRADNIK1 = dRow
            ' Rows that Helpers.IsRowChanged reports as unchanged are skipped entirely, so they
            ' never reach ReadRowRadnik1 or any write routine.
            If Helpers.IsRowChanged(rowRADNIK1) Then
                ' A deleted DataRow throws if its current values are read. Deleted rows are
                ' therefore matched on the Original version of IDRADNIK.
                If rowRADNIK1.RowState <> DataRowState.Deleted Then
                    qRecord = (rowRADNIK1.IDRADNIK = rowRADNIK.IDRADNIK)
                Else
                    ' Equals compares the boxed original value with rowRADNIK.IDRADNIK. It returns
                    ' True only when both hold the same type and value.
                    qRecord = (rowRADNIK1("IDRADNIK", DataRowVersion.Original).Equals(rowRADNIK.IDRADNIK))
                End If
                If qRecord Then
                    ReadRowRadnik1()
                    ' Added rows always go to InsertRadnik1. For any other changed row,
                    ' _Gxremove133 chooses between delete and update. The flag is read after
                    ' ReadRowRadnik1 has run, so its value at that point decides.
                    If rowRADNIK1.RowState = DataRowState.Added Then
                        ' Gx_mode is set just before each call so the routine being called sees
                        ' the matching statement type. ProcessLevelRadnik restores the previous
                        ' mode afterwards.
                        Gx_mode = StatementType.Insert
                        InsertRadnik1()
                    Else
                        If Me._Gxremove133 Then
                            Gx_mode = StatementType.Delete
                            DeleteRadnik1()
                        Else
                            Gx_mode = StatementType.Update
                            UpdateRadnik1()
                        End If
                    End If
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same selection and dispatch as ProcessNestedLevelRadnik1, applied to RADNIK2. The difference
    ''' is the step that rewrites DATUMUGOVORA first.
    ''' </summary>
    Private Sub ProcessNestedLevelRadnik2()
        Dim dRow As System.Data.DataRow
        Dim qRecord As Boolean
        For Each dRow In RADNIKSet.RADNIK2
            rowRADNIK2 = dRow
            If Helpers.IsRowChanged(rowRADNIK2) Then
                If rowRADNIK2.RowState <> DataRowState.Deleted Then
                    ' DATUMUGOVORA is passed through DateTimeUtil.ResetTimeObject and written back
                    ' before the parent match is tested. This affects every changed, non-deleted
                    ' row in RADNIK2, even one belonging to another parent. Deleted rows are left
                    ' alone because their values cannot be written.
                    rowRADNIK2("DATUMUGOVORA") = DateTimeUtil.ResetTimeObject(rowRADNIK2("DATUMUGOVORA"))
                End If
                If rowRADNIK2.RowState <> DataRowState.Deleted Then
                    qRecord = (rowRADNIK2.IDRADNIK = rowRADNIK.IDRADNIK)
                Else
                    qRecord = (rowRADNIK2("IDRADNIK", DataRowVersion.Original).Equals(rowRADNIK.IDRADNIK))
                End If
                If qRecord Then
                    ReadRowRadnik2()
                    If rowRADNIK2.RowState = DataRowState.Added Then
                        Gx_mode = StatementType.Insert
                        InsertRadnik2()
                    Else
                        ' _Gxremove143 plays the same role here that _Gxremove133 plays for
                        ' RADNIK1.
                        If Me._Gxremove143 Then
                            Gx_mode = StatementType.Delete
                            DeleteRadnik2()
                        Else
                            Gx_mode = StatementType.Update
                            UpdateRadnik2()
                        End If
                    End If
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same selection and dispatch as ProcessNestedLevelRadnik1, applied to RADNIK3 and the
    ''' rowRADNIK3 field. Delete or update is chosen by _Gxremove177.
    ''' </summary>
    Private Sub ProcessNestedLevelRadnik3()
        Dim dRow As System.Data.DataRow
        Dim qRecord As Boolean
        For Each dRow In RADNIKSet.RADNIK3
            rowRADNIK3 = dRow
            If Helpers.IsRowChanged(rowRADNIK3) Then
                If rowRADNIK3.RowState <> DataRowState.Deleted Then
                    qRecord = (rowRADNIK3.IDRADNIK = rowRADNIK.IDRADNIK)
                Else
                    qRecord = (rowRADNIK3("IDRADNIK", DataRowVersion.Original).Equals(rowRADNIK.IDRADNIK))
                End If
                If qRecord Then
                    ReadRowRadnik3()
                    If rowRADNIK3.RowState = DataRowState.Added Then
                        Gx_mode = StatementType.Insert
                        InsertRadnik3()
                    Else
                        If Me._Gxremove177 Then
                            Gx_mode = StatementType.Delete
                            DeleteRadnik3()
                        Else
                            Gx_mode = StatementType.Update
                            UpdateRadnik3()
                        End If
                    End If
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same selection and dispatch as ProcessNestedLevelRadnik1, applied to RADNIK4 and the
    ''' rowRADNIK4 field. Delete or update is chosen by _Gxremove181.
    ''' </summary>
    Private Sub ProcessNestedLevelRadnik4()
        Dim dRow As System.Data.DataRow
        Dim qRecord As Boolean
        For Each dRow In RADNIKSet.RADNIK4
            rowRADNIK4 = dRow
            If Helpers.IsRowChanged(rowRADNIK4) Then
                If rowRADNIK4.RowState <> DataRowState.Deleted Then
                    qRecord = (rowRADNIK4.IDRADNIK = rowRADNIK.IDRADNIK)
                Else
                    ' As in the other loops, a deleted child row is matched on its Original
                    ' IDRADNIK.
                    qRecord = (rowRADNIK4("IDRADNIK", DataRowVersion.Original).Equals(rowRADNIK.IDRADNIK))
                End If
                If qRecord Then
                    ReadRowRadnik4()
                    If rowRADNIK4.RowState = DataRowState.Added Then
                        Gx_mode = StatementType.Insert
                        InsertRadnik4()
                    Else
                        If Me._Gxremove181 Then
                            Gx_mode = StatementType.Delete
                            DeleteRadnik4()
                        Else
                            Gx_mode = StatementType.Update
                            UpdateRadnik4()
                        End If
                    End If
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Saves the parent's Gx_mode in sMode23, because every child loop overwrites Gx_mode for each
    ''' row it handles. The four child tables are processed in order 1 to 4. Gx_mode is then
    ''' restored so later parent-level code sees the parent's mode, not the last child's.
    ''' </summary>
    Private Sub ProcessLevelRadnik()
        sMode23 = Gx_mode
        ProcessNestedLevelRadnik1()
        ProcessNestedLevelRadnik2()
        ProcessNestedLevelRadnik3()
        ProcessNestedLevelRadnik4()
        ' Without this restore, Gx_mode would hold whatever mode the last processed child row set,
        ' for example Delete from RADNIK4.
        Gx_mode = sMode23
    End Sub
    Private Sub EndLevelRadnik()
        If Gx_mode <> StatementType.Insert Then
        End If
    End Sub

End Class
