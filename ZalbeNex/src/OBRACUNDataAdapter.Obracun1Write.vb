' Writes one OBRACUN1 row, keyed by IDOBRACUN and IDRADNIK, to the database by insert, update or
' delete. The row comes from the shared field rowOBRACUN1, and the current statement kind comes
' from Gx_mode, which the concurrency check reads. Each write runs the extended-table or delete
' checks and the concurrency check, then AfterConfirmObracun1, then its SQL, and then raises
' OnOBRACUN1Updated. Insert and update then call ProcessLevelObracun1 and EndLevelObracun1. Delete
' calls the nested-level routines from 8 down to 2 before its own DELETE and marks the DataRow
' deleted afterwards.
Imports Vallevan.Data
Imports Vallevan.Utils
Imports Data = System.Data

Partial Public Class OBRACUNDataAdapter
    Inherits System.MarshalByRefObject

#Region "Declare Variable"
    'Public variables for access of datarows



#End Region

#Region "Default Values Field"
    'Members used for _attributes property
#End Region


#Region "OBRACUN1 Methods"
    ''' <summary>
    ''' Re-reads the stored row under an UPDLOCK hint so it stays locked until the transaction ends,
    ''' then compares it with the values kept in the m__...Original fields. It does nothing when
    ''' Gx_mode is Insert, because there is no stored row to compare yet.
    ''' </summary>
    Private Sub CheckOptimisticConcurrencyObracun1()
        If Gx_mode <> Data.StatementType.Insert Then
            Dim cmdConcurrency As ReadWriteCommand = connDefault.GetCommand(
                "SELECT [IDOBRACUN], [SIFRAOPCINESTANOVANJA], [OBRACUNSKIKOEFICIJENT], " & _
                "[ISKORISTENOOO], [OBRACUNATIPRIREZ], [faktoo], [IDRADNIK] " & _
                "FROM [OBRACUN1] (UPDLOCK) WHERE [IDOBRACUN] = @IDOBRACUN AND [IDRADNIK] = @IDRADNIK ", False)
            ' Parameters are added only when the command has none, so a command object that is
            ' handed out again keeps its parameter list and only gets new values by position
            ' below.
            If cmdConcurrency.IDbCommand.Parameters.Count = 0 Then
                cmdConcurrency.IDbCommand.Parameters.Add(New Data.SqlClient.SqlParameter("@IDOBRACUN", Data.SqlDbType.NVarChar, 11))
                cmdConcurrency.IDbCommand.Parameters.Add(New Data.SqlClient.SqlParameter("@IDRADNIK", Data.SqlDbType.Int))
            End If
            ' Position 0 is IDOBRACUN and position 1 is IDRADNIK, in the order the parameters were
            ' added above.
            cmdConcurrency.SetParameter(0, rowOBRACUN1.Item("IDOBRACUN"))
            cmdConcurrency.SetParameter(1, rowOBRACUN1.Item("IDRADNIK"))
            Dim dr As Data.IDataReader = cmdConcurrency.FetchData()
            ' The lock state is tested before any column is read, and the reader is closed before
            ' throwing so it is not left open.
            If (cmdConcurrency.Locked) Then
                dr.Close()
                Throw New OBRACUN1DataLockedException(String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "OBRACUN1"))
            End If
            ' A missing row, or a difference in any of the five compared columns, counts as a
            ' concurrent change. KOEFICIJENT, IPIDENTIFIKATOR, the two period dates and
            ' ZasticeniIznos are not read here, so they take no part in the check. Decimal
            ' equality ignores scale: an original of 1.50 against a stored 1.5 passes, while 1.5
            ' against 1.6 throws.
            If (Not cmdConcurrency.HasMoreRows) OrElse _
                     (Not (StringUtil.ObjectStringEquals(m__SIFRAOPCINESTANOVANJAOriginal, dsDefault.Db.GetString(dr, 1)))) OrElse _
                     (Not (Me.m__OBRACUNSKIKOEFICIJENTOriginal.Equals(dsDefault.Db.GetDecimal(dr, 2)))) OrElse _
                     (Not (Me.m__ISKORISTENOOOOriginal.Equals(dsDefault.Db.GetDecimal(dr, 3)))) OrElse _
                        (Not (Me.m__OBRACUNATIPRIREZOriginal.Equals(dsDefault.Db.GetDecimal(dr, 4)))) OrElse _
                        (Not (Me.m__faktooOriginal.Equals(dsDefault.Db.GetDecimal(dr, 5)))) Then
                dr.Close()
                Throw New OBRACUN1DataChangedException(String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "OBRACUN1"))
            End If
            ' Closes the reader on the success path as well, before the caller issues its write on
            ' the same connection.
            dr.Close()
        End If
    End Sub

    ''' <summary>
    ''' The order matters: the checks and AfterConfirmObracun1 run before the INSERT, and the level
    ''' processing runs only after the row exists.
    ''' </summary>
    Private Sub InsertObracun1()
        CheckExtendedTableObracun1()
        CheckOptimisticConcurrencyObracun1()
        AfterConfirmObracun1()
        Dim cmdInsert As ReadWriteCommand = connDefault.GetCommand(
             "INSERT INTO [OBRACUN1] ([KOEFICIJENT], [IPIDENTIFIKATOR], [IDOBRACUN]," & _
             " [SIFRAOPCINESTANOVANJA], [OBRACUNSKIKOEFICIJENT], [PocetakPerioda]," & _
             " [ZavrsetakPerioda], [ZasticeniIznos], [ISKORISTENOOO], [OBRACUNATIPRIREZ]," & _
             " [faktoo], [IDRADNIK]) " & _
             "VALUES (@KOEFICIJENT, @IPIDENTIFIKATOR, @IDOBRACUN, @SIFRAOPCINESTANOVANJA, " & _
             "@OBRACUNSKIKOEFICIJENT, @PocetakPerioda, @ZavrsetakPerioda, @ZasticeniIznos, " & _
             "@ISKORISTENOOO, @OBRACUNATIPRIREZ, @faktoo, @IDRADNIK)", False)
        ' The twelve parameters are added in the same order as the column list, because
        ' SetParameter below fills them by index 0 to 11.
        If cmdInsert.IDbCommand.Parameters.Count = 0 Then
            cmdInsert.IDbCommand.Parameters.Add(New Data.SqlClient.SqlParameter("@KOEFICIJENT", Data.SqlDbType.Decimal))
            cmdInsert.IDbCommand.Parameters.Add(New Data.SqlClient.SqlParameter("@IPIDENTIFIKATOR", Data.SqlDbType.NVarChar, 2))
            cmdInsert.IDbCommand.Parameters.Add(New Data.SqlClient.SqlParameter("@IDOBRACUN", Data.SqlDbType.NVarChar, 11))
            cmdInsert.IDbCommand.Parameters.Add(New Data.SqlClient.SqlParameter("@SIFRAOPCINESTANOVANJA", Data.SqlDbType.NVarChar, 4))
            cmdInsert.IDbCommand.Parameters.Add(New Data.SqlClient.SqlParameter("@OBRACUNSKIKOEFICIJENT", Data.SqlDbType.Decimal))
            cmdInsert.IDbCommand.Parameters.Add(New Data.SqlClient.SqlParameter("@PocetakPerioda", Data.SqlDbType.DateTime))
            cmdInsert.IDbCommand.Parameters.Add(New Data.SqlClient.SqlParameter("@ZavrsetakPerioda", Data.SqlDbType.DateTime))
            ' ZasticeniIznos is sent as a Float, unlike the other numeric columns, which are
            ' Decimal.
            cmdInsert.IDbCommand.Parameters.Add(New Data.SqlClient.SqlParameter("@ZasticeniIznos", Data.SqlDbType.Float))
            cmdInsert.IDbCommand.Parameters.Add(New Data.SqlClient.SqlParameter("@ISKORISTENOOO", Data.SqlDbType.Decimal))
            cmdInsert.IDbCommand.Parameters.Add(New Data.SqlClient.SqlParameter("@OBRACUNATIPRIREZ", Data.SqlDbType.Decimal))
            cmdInsert.IDbCommand.Parameters.Add(New Data.SqlClient.SqlParameter("@faktoo", Data.SqlDbType.Decimal))
            cmdInsert.IDbCommand.Parameters.Add(New Data.SqlClient.SqlParameter("@IDRADNIK", Data.SqlDbType.Int))
        End If
        cmdInsert.SetParameter(0, rowOBRACUN1.Item("KOEFICIJENT"))
        cmdInsert.SetParameter(1, rowOBRACUN1.Item("IPIDENTIFIKATOR"))
        cmdInsert.SetParameter(2, rowOBRACUN1.Item("IDOBRACUN"))
        cmdInsert.SetParameter(3, rowOBRACUN1.Item("SIFRAOPCINESTANOVANJA"))
        cmdInsert.SetParameter(4, rowOBRACUN1.Item("OBRACUNSKIKOEFICIJENT"))
        cmdInsert.SetParameter(5, rowOBRACUN1.Item("PocetakPerioda"))
        cmdInsert.SetParameter(6, rowOBRACUN1.Item("ZavrsetakPerioda"))
        cmdInsert.SetParameter(7, rowOBRACUN1.Item("ZasticeniIznos"))
        cmdInsert.SetParameter(8, rowOBRACUN1.Item("ISKORISTENOOO"))
        cmdInsert.SetParameter(9, rowOBRACUN1.Item("OBRACUNATIPRIREZ"))
        cmdInsert.SetParameter(10, rowOBRACUN1.Item("faktoo"))
        cmdInsert.SetParameter(11, rowOBRACUN1.Item("IDRADNIK"))
        cmdInsert.ExecuteStmt()
        ' When the command reports a duplicate key for the IDOBRACUN and IDRADNIK pair, the method
        ' throws before the update event is raised and before any level processing runs.
        If cmdInsert.DupKey Then
            Throw New OBRACUN1DuplicateKeyException(resourceManager.GetString("noupdate"))
        End If
        ' The event is raised after the INSERT succeeds and before ProcessLevelObracun1, so
        ' handlers see the row as written.
        OnOBRACUN1Updated(New OBRACUN1EventArgs(Me.rowOBRACUN1, Data.StatementType.Insert))
        ProcessLevelObracun1()
        EndLevelObracun1()
    End Sub

    ''' <summary>
    ''' The key columns appear only in the WHERE clause, so this path cannot change IDOBRACUN or
    ''' IDRADNIK. A row is matched by its current key values.
    ''' </summary>
    Private Sub UpdateObracun1()
        CheckExtendedTableObracun1()
        CheckOptimisticConcurrencyObracun1()
        AfterConfirmObracun1()
        Dim cmdUpdate As ReadWriteCommand = connDefault.GetCommand(
            "UPDATE [OBRACUN1] SET [KOEFICIJENT]=@KOEFICIJENT, " & _
            "[IPIDENTIFIKATOR]=@IPIDENTIFIKATOR, [SIFRAOPCINESTANOVANJA]=@SIFRAOPCINESTANOVANJA, " & _
            "[OBRACUNSKIKOEFICIJENT]=@OBRACUNSKIKOEFICIJENT, " & _
            "[PocetakPerioda]=@PocetakPerioda, [ZavrsetakPerioda]=@ZavrsetakPerioda, " & _
            "[ZasticeniIznos]=@ZasticeniIznos, [ISKORISTENOOO]=@ISKORISTENOOO, " & _
            "[OBRACUNATIPRIREZ]=@OBRACUNATIPRIREZ, [faktoo]=@faktoo  WHERE " & _
            "[IDOBRACUN] = @IDOBRACUN AND [IDRADNIK] = @IDRADNIK", False)

        ' Unlike the insert, the two key parameters are added last here, so they land at indices
        ' 10 and 11, matching the order of the SetParameter calls.
        If cmdUpdate.IDbCommand.Parameters.Count = 0 Then
            cmdUpdate.IDbCommand.Parameters.Add(New Data.SqlClient.SqlParameter("@KOEFICIJENT", Data.SqlDbType.Decimal))
            cmdUpdate.IDbCommand.Parameters.Add(New Data.SqlClient.SqlParameter("@IPIDENTIFIKATOR", Data.SqlDbType.NVarChar, 2))
            cmdUpdate.IDbCommand.Parameters.Add(New Data.SqlClient.SqlParameter("@SIFRAOPCINESTANOVANJA", Data.SqlDbType.NVarChar, 4))
            cmdUpdate.IDbCommand.Parameters.Add(New Data.SqlClient.SqlParameter("@OBRACUNSKIKOEFICIJENT", Data.SqlDbType.Decimal))
            cmdUpdate.IDbCommand.Parameters.Add(New Data.SqlClient.SqlParameter("@PocetakPerioda", Data.SqlDbType.DateTime))
            cmdUpdate.IDbCommand.Parameters.Add(New Data.SqlClient.SqlParameter("@ZavrsetakPerioda", Data.SqlDbType.DateTime))
            cmdUpdate.IDbCommand.Parameters.Add(New Data.SqlClient.SqlParameter("@ZasticeniIznos", Data.SqlDbType.Float))
            cmdUpdate.IDbCommand.Parameters.Add(New Data.SqlClient.SqlParameter("@ISKORISTENOOO", Data.SqlDbType.Decimal))
            cmdUpdate.IDbCommand.Parameters.Add(New Data.SqlClient.SqlParameter("@OBRACUNATIPRIREZ", Data.SqlDbType.Decimal))
            cmdUpdate.IDbCommand.Parameters.Add(New Data.SqlClient.SqlParameter("@faktoo", Data.SqlDbType.Decimal))
            cmdUpdate.IDbCommand.Parameters.Add(New Data.SqlClient.SqlParameter("@IDOBRACUN", Data.SqlDbType.NVarChar, 11))
            cmdUpdate.IDbCommand.Parameters.Add(New Data.SqlClient.SqlParameter("@IDRADNIK", Data.SqlDbType.Int))
        End If
        cmdUpdate.SetParameter(0, rowOBRACUN1.Item("KOEFICIJENT"))
        cmdUpdate.SetParameter(1, rowOBRACUN1.Item("IPIDENTIFIKATOR"))
        cmdUpdate.SetParameter(2, rowOBRACUN1.Item("SIFRAOPCINESTANOVANJA"))
        cmdUpdate.SetParameter(3, rowOBRACUN1.Item("OBRACUNSKIKOEFICIJENT"))
        cmdUpdate.SetParameter(4, rowOBRACUN1.Item("PocetakPerioda"))
        cmdUpdate.SetParameter(5, rowOBRACUN1.Item("ZavrsetakPerioda"))
        cmdUpdate.SetParameter(6, rowOBRACUN1.Item("ZasticeniIznos"))
        cmdUpdate.SetParameter(7, rowOBRACUN1.Item("ISKORISTENOOO"))
        cmdUpdate.SetParameter(8, rowOBRACUN1.Item("OBRACUNATIPRIREZ"))
        cmdUpdate.SetParameter(9, rowOBRACUN1.Item("faktoo"))
        cmdUpdate.SetParameter(10, rowOBRACUN1.Item("IDOBRACUN"))
        cmdUpdate.SetParameter(11, rowOBRACUN1.Item("IDRADNIK"))
        ' No duplicate-key or row-count test follows this UPDATE. Detecting a change from outside
        ' relies on the concurrency check above.
        cmdUpdate.ExecuteStmt()
        OnOBRACUN1Updated(New OBRACUN1EventArgs(Me.rowOBRACUN1, Data.StatementType.Update))
        ProcessLevelObracun1()
        EndLevelObracun1()
    End Sub

    ''' <summary>
    ''' Setting Gx_mode to Delete first means the concurrency check always runs here, whatever mode
    ''' the adapter was in.
    ''' </summary>
    Private Sub DeleteObracun1()
        Gx_mode = Data.StatementType.Delete
        CheckOptimisticConcurrencyObracun1()
        OnDeleteControlsObracun1()
        ' The nested levels are processed from 8 down to 2, all before the DELETE of this row is
        ' executed.
        ProcessNestedLevelObracun8()
        ProcessNestedLevelObracun7()
        ProcessNestedLevelObracun6()
        ProcessNestedLevelObracun5()
        ProcessNestedLevelObracun4()
        ProcessNestedLevelObracun3()
        ProcessNestedLevelObracun2()
        AfterConfirmObracun1()

        ' Deletes exactly one row, selected by the composite key IDOBRACUN and IDRADNIK.
        Dim cmdDelete As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [OBRACUN1]  " & _
                    "WHERE [IDOBRACUN] = @IDOBRACUN AND [IDRADNIK] = @IDRADNIK", False)

        If (cmdDelete.IDbCommand.Parameters.Count = 0) Then
            cmdDelete.IDbCommand.Parameters.Add(New Data.SqlClient.SqlParameter("@IDOBRACUN", Data.SqlDbType.NVarChar, 11))
            cmdDelete.IDbCommand.Parameters.Add(New Data.SqlClient.SqlParameter("@IDRADNIK", Data.SqlDbType.Int))
        End If

        ' The error mask is set on the command before ExecuteStmt, so it applies to this DELETE
        ' statement.
        cmdDelete.ErrorMask = Vallevan.Data.ErrorMask.ForeignKey
        cmdDelete.SetParameter(0, rowOBRACUN1.Item("IDOBRACUN"))
        cmdDelete.SetParameter(1, rowOBRACUN1.Item("IDRADNIK"))
        cmdDelete.ExecuteStmt()

        ' The event is raised before rowOBRACUN1.Delete(), while the DataRow's current values can
        ' still be read. After Delete, a row that was already stored is marked Deleted, and its
        ' current values are no longer accessible.
        OnOBRACUN1Updated(New OBRACUN1EventArgs(Me.rowOBRACUN1, Data.StatementType.Delete))
        rowOBRACUN1.Delete()

        ' The calls above may have changed Gx_mode. It is saved in sMode80, forced to Delete for
        ' EndLevelObracun1, and then put back to the saved value.
        sMode80 = Gx_mode
        Gx_mode = Data.StatementType.Delete
        EndLevelObracun1()
        Gx_mode = sMode80
    End Sub
#End Region

End Class
