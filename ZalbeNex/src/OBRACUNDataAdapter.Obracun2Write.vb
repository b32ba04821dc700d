' Writes, deletes and scans records of the OBRACUN2 table for the typed row held in rowOBRACUN2,
' and loads an OBRACUN parent row with its child sets. Insert, update and delete each run their
' checks and raise the OBRACUN2Updating event through AfterConfirmObracun2 before binding values
' and executing a parameterised statement. After that they raise OBRACUN2Updated and call
' EndLevelObracun2. The scan methods share a reader and connection kept in fields:
' ScanStartObracun2 opens them, ScanNextObracun2 or SkipNextObracun2 advance them,
' ScanLoadObracun2 copies the current record into rowOBRACUN2, and ScanEndObracun2 must close
' them. RcdFound81 reports whether the last scan step found a record, and Gx_mode carries the
' statement type that the events receive.
Partial Public Class OBRACUNDataAdapter
    Inherits System.MarshalByRefObject
    Implements System.Data.IDataAdapter, IOBRACUNDataAdapter


    ''' <summary>
    ''' Inserts rowOBRACUN2 as a new OBRACUN2 record. The checks and the Updating event all run
    ''' before any value is read from the row for binding.
    ''' </summary>
    Private Sub InsertObracun2()

        CheckExtendedTableObracun2()
        CheckOptimisticConcurrencyObracun2()
        AfterConfirmObracun2()

        Dim cmInsert As Vallevan.Data.ReadWriteCommand = connDefault.GetCommand("INSERT INTO [OBRACUN2] ([NAZIVELEMENT], [IDVRSTAELEMENTA], [NAZIVVRSTAELEMENT], [IDOBRACUN], [IDRADNIK], [ELEMENTRAZDOBLJEOD], [ELEMENTRAZDOBLJEDO], [OBRSATI], [OBRSATNICA], [OBRIZNOS], [OBRPOSTOTAK], [IDELEMENT]) VALUES (@NAZIVELEMENT, @IDVRSTAELEMENTA, @NAZIVVRSTAELEMENT, @IDOBRACUN, @IDRADNIK, @ELEMENTRAZDOBLJEOD, @ELEMENTRAZDOBLJEDO, @OBRSATI, @OBRSATNICA, @OBRIZNOS, @OBRPOSTOTAK, @IDELEMENT)", False)
        ' Parameters are added only when the command has none, so a command that GetCommand
        ' returns with parameters already attached is reused as is. The order of these Add calls
        ' fixes the indexes used by SetParameter below.
        If cmInsert.IDbCommand.Parameters.Count = 0 Then
            cmInsert.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@NAZIVELEMENT", System.Data.SqlDbType.NVarChar, 50))
            cmInsert.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDVRSTAELEMENTA", System.Data.SqlDbType.Int))
            cmInsert.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@NAZIVVRSTAELEMENT", System.Data.SqlDbType.NVarChar, 50))
            cmInsert.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDOBRACUN", System.Data.SqlDbType.NVarChar, 11))
            cmInsert.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDRADNIK", System.Data.SqlDbType.Int))
            cmInsert.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@ELEMENTRAZDOBLJEOD", System.Data.SqlDbType.DateTime))
            cmInsert.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@ELEMENTRAZDOBLJEDO", System.Data.SqlDbType.DateTime))
            cmInsert.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OBRSATI", System.Data.SqlDbType.Decimal))
            cmInsert.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OBRSATNICA", System.Data.SqlDbType.Decimal))
            cmInsert.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OBRIZNOS", System.Data.SqlDbType.Decimal))
            cmInsert.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OBRPOSTOTAK", System.Data.SqlDbType.Decimal))
            cmInsert.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDELEMENT", System.Data.SqlDbType.Int))
        End If
        ' Values bind by position: index 0 is @NAZIVELEMENT, 3 is @IDOBRACUN, 5 and 6 are the
        ' period dates and 11 is @IDELEMENT, matching the Add order above.
        cmInsert.SetParameter(0, rowOBRACUN2("NAZIVELEMENT"))
        cmInsert.SetParameter(1, rowOBRACUN2("IDVRSTAELEMENTA"))
        cmInsert.SetParameter(2, rowOBRACUN2("NAZIVVRSTAELEMENT"))
        cmInsert.SetParameter(3, rowOBRACUN2("IDOBRACUN"))
        cmInsert.SetParameter(4, rowOBRACUN2("IDRADNIK"))
        ' DateTime parameters go through SetParameterDateObject rather than SetParameter, here and
        ' in every other statement in this class.
        cmInsert.SetParameterDateObject(5, rowOBRACUN2("ELEMENTRAZDOBLJEOD"))
        cmInsert.SetParameterDateObject(6, rowOBRACUN2("ELEMENTRAZDOBLJEDO"))
        cmInsert.SetParameter(7, rowOBRACUN2("OBRSATI"))
        cmInsert.SetParameter(8, rowOBRACUN2("OBRSATNICA"))
        cmInsert.SetParameter(9, rowOBRACUN2("OBRIZNOS"))
        cmInsert.SetParameter(10, rowOBRACUN2("OBRPOSTOTAK"))
        cmInsert.SetParameter(11, rowOBRACUN2("IDELEMENT"))
        cmInsert.ExecuteStmt()
        ' A duplicate key shows up in the command's DupKey flag after ExecuteStmt and is turned
        ' into OBRACUN2DuplicateKeyException with the localized "noupdate" text. In that case
        ' neither the Updated event nor EndLevelObracun2 runs.
        If cmInsert.DupKey Then
            Throw New OBRACUN2DuplicateKeyException(resourceManager.GetString("noupdate"))
        End If
        Me.OnOBRACUN2Updated(New OBRACUN2EventArgs(rowOBRACUN2, StatementType.Insert))
        EndLevelObracun2()
    End Sub

    ''' <summary>
    ''' Updates the OBRACUN2 record whose five key columns match rowOBRACUN2. IDOBRACUN, IDRADNIK,
    ''' IDELEMENT and both period dates appear only in the WHERE clause, so this statement cannot
    ''' change them, and a changed key in the row targets a different record.
    ''' </summary>
    Private Sub UpdateObracun2()

        CheckExtendedTableObracun2()
        CheckOptimisticConcurrencyObracun2()
        AfterConfirmObracun2()

        Dim cmUpdate As Vallevan.Data.ReadWriteCommand = connDefault.GetCommand("UPDATE [OBRACUN2] SET [NAZIVELEMENT]=@NAZIVELEMENT, [IDVRSTAELEMENTA]=@IDVRSTAELEMENTA, [NAZIVVRSTAELEMENT]=@NAZIVVRSTAELEMENT, [OBRSATI]=@OBRSATI, [OBRSATNICA]=@OBRSATNICA, [OBRIZNOS]=@OBRIZNOS, [OBRPOSTOTAK]=@OBRPOSTOTAK  WHERE [IDOBRACUN] = @IDOBRACUN AND [IDRADNIK] = @IDRADNIK AND [IDELEMENT] = @IDELEMENT AND [ELEMENTRAZDOBLJEOD] = @ELEMENTRAZDOBLJEOD AND [ELEMENTRAZDOBLJEDO] = @ELEMENTRAZDOBLJEDO", False)
        If cmUpdate.IDbCommand.Parameters.Count = 0 Then
            cmUpdate.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@NAZIVELEMENT", System.Data.SqlDbType.NVarChar, 50))
            cmUpdate.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDVRSTAELEMENTA", System.Data.SqlDbType.Int))
            cmUpdate.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@NAZIVVRSTAELEMENT", System.Data.SqlDbType.NVarChar, 50))
            cmUpdate.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OBRSATI", System.Data.SqlDbType.Decimal))
            cmUpdate.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OBRSATNICA", System.Data.SqlDbType.Decimal))
            cmUpdate.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OBRIZNOS", System.Data.SqlDbType.Decimal))
            cmUpdate.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OBRPOSTOTAK", System.Data.SqlDbType.Decimal))
            cmUpdate.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDOBRACUN", System.Data.SqlDbType.NVarChar, 11))
            cmUpdate.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDRADNIK", System.Data.SqlDbType.Int))
            cmUpdate.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDELEMENT", System.Data.SqlDbType.Int))
            cmUpdate.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@ELEMENTRAZDOBLJEOD", System.Data.SqlDbType.DateTime))
            cmUpdate.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@ELEMENTRAZDOBLJEDO", System.Data.SqlDbType.DateTime))
        End If
        ' Indexes 0 to 6 bind the SET values and 7 to 11 bind the WHERE key, following the Add
        ' order above. This order differs from the insert, so each command keeps its own index
        ' mapping.
        cmUpdate.SetParameter(0, rowOBRACUN2("NAZIVELEMENT"))
        cmUpdate.SetParameter(1, rowOBRACUN2("IDVRSTAELEMENTA"))
        cmUpdate.SetParameter(2, rowOBRACUN2("NAZIVVRSTAELEMENT"))
        cmUpdate.SetParameter(3, rowOBRACUN2("OBRSATI"))
        cmUpdate.SetParameter(4, rowOBRACUN2("OBRSATNICA"))
        cmUpdate.SetParameter(5, rowOBRACUN2("OBRIZNOS"))
        cmUpdate.SetParameter(6, rowOBRACUN2("OBRPOSTOTAK"))
        cmUpdate.SetParameter(7, rowOBRACUN2("IDOBRACUN"))
        cmUpdate.SetParameter(8, rowOBRACUN2("IDRADNIK"))
        cmUpdate.SetParameter(9, rowOBRACUN2("IDELEMENT"))
        cmUpdate.SetParameterDateObject(10, rowOBRACUN2("ELEMENTRAZDOBLJEOD"))
        cmUpdate.SetParameterDateObject(11, rowOBRACUN2("ELEMENTRAZDOBLJEDO"))
        cmUpdate.ExecuteStmt()
        Me.OnOBRACUN2Updated(New OBRACUN2EventArgs(rowOBRACUN2, StatementType.Update))
        EndLevelObracun2()
    End Sub

    ''' <summary>
    ''' Deletes the OBRACUN2 record matching the row's five key columns. Gx_mode is set to Delete
    ''' first so that AfterConfirmObracun2 raises the Updating event with StatementType.Delete.
    ''' </summary>
    Private Sub DeleteObracun2()

        Gx_mode = StatementType.Delete
        CheckOptimisticConcurrencyObracun2()
        ' Lookup columns are refreshed before the Updating event, so handlers see current names
        ' from ELEMENT, VRSTAELEMENT and OSNOVAOSIGURANJA.
        OnDeleteControlsObracun2()
        AfterConfirmObracun2()

        Dim cmDelete As Vallevan.Data.ReadWriteCommand = connDefault.GetCommand("DELETE FROM [OBRACUN2]  WHERE [IDOBRACUN] = @IDOBRACUN AND [IDRADNIK] = @IDRADNIK AND [IDELEMENT] = @IDELEMENT AND [ELEMENTRAZDOBLJEOD] = @ELEMENTRAZDOBLJEOD AND [ELEMENTRAZDOBLJEDO] = @ELEMENTRAZDOBLJEDO", False)
        If cmDelete.IDbCommand.Parameters.Count = 0 Then
            cmDelete.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDOBRACUN", System.Data.SqlDbType.NVarChar, 11))
            cmDelete.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDRADNIK", System.Data.SqlDbType.Int))
            cmDelete.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDELEMENT", System.Data.SqlDbType.Int))
            cmDelete.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@ELEMENTRAZDOBLJEOD", System.Data.SqlDbType.DateTime))
            cmDelete.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@ELEMENTRAZDOBLJEDO", System.Data.SqlDbType.DateTime))
        End If
        ' The NotFound error mask is set on the delete command only; the insert and update
        ' commands here do not set one.
        cmDelete.ErrorMask = Vallevan.Data.ErrorMask.NotFound
        cmDelete.SetParameter(0, rowOBRACUN2("IDOBRACUN"))
        cmDelete.SetParameter(1, rowOBRACUN2("IDRADNIK"))
        cmDelete.SetParameter(2, rowOBRACUN2("IDELEMENT"))
        cmDelete.SetParameterDateObject(3, rowOBRACUN2("ELEMENTRAZDOBLJEOD"))
        cmDelete.SetParameterDateObject(4, rowOBRACUN2("ELEMENTRAZDOBLJEDO"))
        cmDelete.ExecuteStmt()
        ' The Updated event is raised while the row still holds readable current values. After
        ' DataRow.Delete a row that was Added is detached, and any other row is marked Deleted, so
        ' its current values can no longer be read.
        Me.OnOBRACUN2Updated(New OBRACUN2EventArgs(rowOBRACUN2, StatementType.Delete))
        rowOBRACUN2.Delete()
        ' The current Gx_mode is saved in sMode81, forced to Delete for EndLevelObracun2, then
        ' restored. The caller therefore sees whatever value Gx_mode held after the events ran.
        sMode81 = Gx_mode
        Gx_mode = StatementType.Delete
        EndLevelObracun2()
        Gx_mode = sMode81
    End Sub

    ''' <summary>
    ''' Refills descriptive columns of rowOBRACUN2 from lookup tables. ELEMENT is read by IDELEMENT
    ''' and supplies NAZIVELEMENT, IDVRSTAELEMENTA and IDOSNOVAOSIGURANJA, and the later lookups use
    ''' those keys. Each query opens its own read-only connection and closes it right after reading.
    ''' </summary>
    Private Sub OnDeleteControlsObracun2()

        Dim conOnDeleteControls As Vallevan.Data.ReadOnlyConnection = dsDefault.GetReadOnlyConnection
        Dim cmOnDeleteControls1 As Vallevan.Data.ReadOnlyCommand = conOnDeleteControls.GetCommand("SELECT [NAZIVELEMENT], [IDVRSTAELEMENTA], [IDOSNOVAOSIGURANJA] FROM [ELEMENT] (NOLOCK) WHERE [IDELEMENT] = @IDELEMENT ", False)
        If cmOnDeleteControls1.IDbCommand.Parameters.Count = 0 Then
            cmOnDeleteControls1.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDELEMENT", System.Data.SqlDbType.Int))
        End If
        cmOnDeleteControls1.SetParameter(0, rowOBRACUN2("IDELEMENT"))
        Dim ELEMENT As System.Data.IDataReader = cmOnDeleteControls1.FetchData
        ' If no ELEMENT record matches, these three columns keep their earlier values, and the
        ' VRSTAELEMENT and OSNOVAOSIGURANJA lookups below use those earlier keys.
        If cmOnDeleteControls1.HasMoreRows Then
            rowOBRACUN2("NAZIVELEMENT") = dsDefault.Db.GetString(ELEMENT, 0)
            rowOBRACUN2("IDVRSTAELEMENTA") = dsDefault.Db.GetInt32(ELEMENT, 1)
            rowOBRACUN2("IDOSNOVAOSIGURANJA") = dsDefault.Db.GetString(ELEMENT, 2)
        End If
        ELEMENT.Close()
        dsDefault.CloseConnection(conOnDeleteControls)
        ' A null IDVRSTAELEMENTA skips the query and sets NAZIVVRSTAELEMENT to an empty string. A
        ' non-null key with no matching record leaves the existing name in place.
        If Not rowOBRACUN2.IsIDVRSTAELEMENTANull Then

            Dim con2OnDeleteControls As Vallevan.Data.ReadOnlyConnection = dsDefault.GetReadOnlyConnection
            Dim cm2OnDeleteControls1 As Vallevan.Data.ReadOnlyCommand = con2OnDeleteControls.GetCommand("SELECT [NAZIVVRSTAELEMENT] FROM [VRSTAELEMENT] (NOLOCK) WHERE [IDVRSTAELEMENTA] = @IDVRSTAELEMENTA ", False)
            If cm2OnDeleteControls1.IDbCommand.Parameters.Count = 0 Then
                cm2OnDeleteControls1.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDVRSTAELEMENTA", System.Data.SqlDbType.Int))
            End If
            cm2OnDeleteControls1.SetParameter(0, rowOBRACUN2("IDVRSTAELEMENTA"))
            Dim VRSTAELEMENT As System.Data.IDataReader = cm2OnDeleteControls1.FetchData
            If cm2OnDeleteControls1.HasMoreRows Then
                rowOBRACUN2("NAZIVVRSTAELEMENT") = dsDefault.Db.GetString(VRSTAELEMENT, 0)
            End If
            VRSTAELEMENT.Close()
            dsDefault.CloseConnection(con2OnDeleteControls)
        Else
            rowOBRACUN2("NAZIVVRSTAELEMENT") = ""
        End If
        ' The same rule applies here: a null IDOSNOVAOSIGURANJA sets the name to an empty string
        ' and RAZDOBLJESESMIJEPREKLAPATI to False. A key with no match leaves both values as they
        ' were. The key is bound as NVarChar of length 2.
        If Not rowOBRACUN2.IsIDOSNOVAOSIGURANJANull Then

            Dim con3OnDeleteControls As Vallevan.Data.ReadOnlyConnection = dsDefault.GetReadOnlyConnection
            Dim cm3OnDeleteControls1 As Vallevan.Data.ReadOnlyCommand = con3OnDeleteControls.GetCommand("SELECT [NAZIVOSNOVAOSIGURANJA], [RAZDOBLJESESMIJEPREKLAPATI] FROM [OSNOVAOSIGURANJA] (NOLOCK) WHERE [IDOSNOVAOSIGURANJA] = @IDOSNOVAOSIGURANJA ", False)
            If cm3OnDeleteControls1.IDbCommand.Parameters.Count = 0 Then
                cm3OnDeleteControls1.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDOSNOVAOSIGURANJA", System.Data.SqlDbType.NVarChar, 2))
            End If
            cm3OnDeleteControls1.SetParameter(0, rowOBRACUN2("IDOSNOVAOSIGURANJA"))
            Dim OSNOVAOSIGURANJA As System.Data.IDataReader = cm3OnDeleteControls1.FetchData
            If cm3OnDeleteControls1.HasMoreRows Then
                rowOBRACUN2("NAZIVOSNOVAOSIGURANJA") = dsDefault.Db.GetString(OSNOVAOSIGURANJA, 0)
                rowOBRACUN2("RAZDOBLJESESMIJEPREKLAPATI") = dsDefault.Db.GetBoolean(OSNOVAOSIGURANJA, 1)
            End If
            OSNOVAOSIGURANJA.Close()
            dsDefault.CloseConnection(con3OnDeleteControls)
        Else
            rowOBRACUN2("NAZIVOSNOVAOSIGURANJA") = ""
            rowOBRACUN2("RAZDOBLJESESMIJEPREKLAPATI") = False
        End If
    End Sub

    Private Sub EndLevelObracun2()

        If Gx_mode <> StatementType.Insert Then

        End If
    End Sub

    ''' <summary>
    ''' Opens the scan over every OBRACUN2 record with the row's IDOBRACUN and IDRADNIK, ordered by
    ''' the full key. The inner join to ELEMENT drops records whose IDELEMENT has no ELEMENT record.
    ''' The left join keeps records with no OSNOVAOSIGURANJA match, returning null for T3's columns.
    ''' </summary>
    Private Sub ScanStartObracun2()

        connOBRACUN2Select2 = dsDefault.GetReadOnlyConnection()
        cmOBRACUN2Select2 = connOBRACUN2Select2.GetCommand("SELECT T1.[IDOBRACUN], T1.[IDRADNIK], T1.[ELEMENTRAZDOBLJEOD], T1.[ELEMENTRAZDOBLJEDO], T1.[NAZIVELEMENT], T1.[IDVRSTAELEMENTA], T1.[NAZIVVRSTAELEMENT], T3.[NAZIVOSNOVAOSIGURANJA], T3.[RAZDOBLJESESMIJEPREKLAPATI], T1.[OBRSATI], T1.[OBRSATNICA], T1.[OBRIZNOS], T1.[OBRPOSTOTAK], T1.[IDELEMENT], T2.[IDOSNOVAOSIGURANJA] FROM (([OBRACUN2] T1 (NOLOCK) INNER JOIN [ELEMENT] T2 (NOLOCK) ON T2.[IDELEMENT] = T1.[IDELEMENT]) LEFT JOIN [OSNOVAOSIGURANJA] T3 (NOLOCK) ON T3.[IDOSNOVAOSIGURANJA] = T2.[IDOSNOVAOSIGURANJA]) WHERE T1.[IDOBRACUN] = @IDOBRACUN and T1.[IDRADNIK] = @IDRADNIK ORDER BY T1.[IDOBRACUN], T1.[IDRADNIK], T1.[IDELEMENT], T1.[ELEMENTRAZDOBLJEOD], T1.[ELEMENTRAZDOBLJEDO] ", False)
        If cmOBRACUN2Select2.IDbCommand.Parameters.Count = 0 Then
            cmOBRACUN2Select2.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDOBRACUN", System.Data.SqlDbType.NVarChar, 11))
            cmOBRACUN2Select2.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDRADNIK", System.Data.SqlDbType.Int))
        End If
        cmOBRACUN2Select2.SetParameter(0, Me.rowOBRACUN2("IDOBRACUN"))
        cmOBRACUN2Select2.SetParameter(1, Me.rowOBRACUN2("IDRADNIK"))
        ' The reader and connection stay open in fields after this method returns. ScanEndObracun2
        ' must be called to close them, even when no record was found.
        OBRACUN2Select2 = cmOBRACUN2Select2.FetchData
        ' RcdFound81 is cleared here and set to 1 only by ScanLoadObracun2. For example, an empty
        ' result leaves it at 0 and leaves rowOBRACUN2 unchanged.
        Me.RcdFound81 = 0
        ScanLoadObracun2()
    End Sub

    Private Sub ScanNextObracun2()

        ' Read advances the shared reader, and its result is stored in the command's HasMoreRows,
        ' which ScanLoadObracun2 tests before copying anything.
        cmOBRACUN2Select2.HasMoreRows = OBRACUN2Select2.Read()
        Me.RcdFound81 = 0
        ScanLoadObracun2()
    End Sub

    ''' <summary>
    ''' Advances the scan like ScanNextObracun2 but copies nothing into rowOBRACUN2 and leaves
    ''' Gx_mode as it is. Only RcdFound81 tells whether a record is now current.
    ''' </summary>
    Private Sub SkipNextObracun2()

        cmOBRACUN2Select2.HasMoreRows = OBRACUN2Select2.Read
        Me.RcdFound81 = 0
        If cmOBRACUN2Select2.HasMoreRows Then
            Me.RcdFound81 = 1
        End If
    End Sub

    ''' <summary>
    ''' Copies the current record into rowOBRACUN2 by column ordinal, following the SELECT list in
    ''' ScanStartObracun2. Ordinals 0 and 1 are skipped because they equal the filter values already
    ''' in the row. Ordinals 7 and 8 come from OSNOVAOSIGURANJA, and 14 is ELEMENT's
    ''' IDOSNOVAOSIGURANJA. Any change to that SELECT list needs these ordinals changed to match.
    ''' </summary>
    Private Sub ScanLoadObracun2()

        Gx_mode = StatementType.Select
        ' Gx_mode becomes Select even when no record is current; in that case the row keeps its
        ' previous values and RcdFound81 stays 0.
        If cmOBRACUN2Select2.HasMoreRows Then
            Me.RcdFound81 = 1
            rowOBRACUN2("ELEMENTRAZDOBLJEOD") = dsDefault.Db.GetDateTime(OBRACUN2Select2, 2)
            rowOBRACUN2("ELEMENTRAZDOBLJEDO") = dsDefault.Db.GetDateTime(OBRACUN2Select2, 3)
            rowOBRACUN2("NAZIVELEMENT") = dsDefault.Db.GetString(OBRACUN2Select2, 4)
            rowOBRACUN2("IDVRSTAELEMENTA") = dsDefault.Db.GetInt32(OBRACUN2Select2, 5)
            rowOBRACUN2("NAZIVVRSTAELEMENT") = dsDefault.Db.GetString(OBRACUN2Select2, 6)
            rowOBRACUN2("NAZIVOSNOVAOSIGURANJA") = dsDefault.Db.GetString(OBRACUN2Select2, 7)
            rowOBRACUN2("RAZDOBLJESESMIJEPREKLAPATI") = dsDefault.Db.GetBoolean(OBRACUN2Select2, 8)
            rowOBRACUN2("OBRSATI") = dsDefault.Db.GetDecimal(OBRACUN2Select2, 9)
            rowOBRACUN2("OBRSATNICA") = dsDefault.Db.GetDecimal(OBRACUN2Select2, 10)
            rowOBRACUN2("OBRIZNOS") = dsDefault.Db.GetDecimal(OBRACUN2Select2, 11)
            rowOBRACUN2("OBRPOSTOTAK") = dsDefault.Db.GetDecimal(OBRACUN2Select2, 12)
            rowOBRACUN2("IDELEMENT") = dsDefault.Db.GetInt32(OBRACUN2Select2, 13)
            rowOBRACUN2("IDOSNOVAOSIGURANJA") = dsDefault.Db.GetString(OBRACUN2Select2, 14)
            rowOBRACUN2("IDOSNOVAOSIGURANJA") = dsDefault.Db.GetString(OBRACUN2Select2, 14)
            rowOBRACUN2("NAZIVOSNOVAOSIGURANJA") = dsDefault.Db.GetString(OBRACUN2Select2, 7)
            rowOBRACUN2("RAZDOBLJESESMIJEPREKLAPATI") = dsDefault.Db.GetBoolean(OBRACUN2Select2, 8)
        End If
    End Sub

    ''' <summary>
    ''' Closes the reader before its connection. This pairs with ScanStartObracun2, which opens
    ''' both.
    ''' </summary>
    Private Sub ScanEndObracun2()

        Me.OBRACUN2Select2.Close()
        Me.dsDefault.CloseConnection(connOBRACUN2Select2)
    End Sub

    ''' <summary>
    ''' Raises OBRACUN2Updating with the current Gx_mode, so Gx_mode must hold the intended
    ''' statement type before this call. Delete sets it explicitly, while insert and update use
    ''' whatever value it already has.
    ''' </summary>
    Private Sub AfterConfirmObracun2()

        Me.OnOBRACUN2Updating(New OBRACUN2EventArgs(rowOBRACUN2, Gx_mode))
    End Sub

    Private Sub AddRowObracun2()
        ' Adds rowOBRACUN2 to the OBRACUN2 table of OBRACUNSet through the typed dataset's add
        ' method.
        OBRACUNSet.OBRACUN2.AddOBRACUN2Row(rowOBRACUN2)
    End Sub

    ''' <summary>
    ''' Runs the load actions, adds the parent row to the set, and only then runs the child loaders
    ''' for sets 2 through 8 in fixed order.
    ''' </summary>
    Private Sub LoadRowObracun1()
        Me.OnLoadActionsObracun1()
        AddRowObracun1()
        LoadChildObracun2()
        LoadChildObracun3()
        LoadChildObracun4()
        LoadChildObracun5()
        LoadChildObracun6()
        LoadChildObracun7()
        LoadChildObracun8()
    End Sub

End Class
