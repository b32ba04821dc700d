' Reads and writes two child tables of the OBRACUN dataset. OBRACUN7 rows are keyed by IDOBRACUN,
' IDRADNIK and IDPRETHODNE, and OBRACUN8 rows by IDOBRACUN, IDRADNIK and IDDRUGIDOHODAKODBITAK.
' Each OBRACUN7 insert, update or delete first runs CheckOptimisticConcurrencyObracun7, which
' compares the database row with the originals captured by ReadRowObracun7. It then raises the
' Updating event, runs its statement on connDefault and raises the Updated event. Scans run
' ScanStart, then ScanNext or SkipNext, then ScanEnd over a reader held in fields, and ScanLoad
' copies the current reader row into the shared row object. Gx_mode carries the statement type
' between these methods, so the order of calls matters.
Imports System.Data.SqlClient
Imports System.Globalization
Imports Vallevan.Data
Imports Vallevan.Utils

Partial Public Class OBRACUNDataAdapter
  Inherits MarshalByRefObject
  Implements IDataAdapter
  Implements IOBRACUNDataAdapter

  ' member variables




#Region "Delete methods for Child Levels"

  ''' <summary>
  ''' The steps run in a fixed order: concurrency check, lookup refresh, Updating event, DELETE,
  ''' Updated event, then rowOBRACUN8.Delete(). Handlers of both events therefore see the row before
  ''' it is marked deleted in the dataset.
  ''' </summary>
  Private Sub DeleteObracun8()
    Dim cmOBRACUN8Delete As ReadWriteCommand
    ' Gx_mode is set before the check and AfterConfirmObracun8, so the Updating event args built
    ' from Gx_mode report a delete.
    Gx_mode = StatementType.Delete
    CheckOptimisticConcurrencyObracun8()
    OnDeleteControlsObracun8()
    AfterConfirmObracun8()
    cmOBRACUN8Delete = connDefault.GetCommand("DELETE FROM [OBRACUN8]  WHERE [IDOBRACUN] = @IDOBRACUN AND [IDRADNIK] = @IDRADNIK AND [IDDRUGIDOHODAKODBITAK] = @IDDRUGIDOHODAKODBITAK", False)
    ' Parameters are added only when the command has none, so a command that already carries them
    ' gets no duplicates. The Add order fixes the indexes 0 to 2 used by SetParameter below.
    If cmOBRACUN8Delete.IDbCommand.Parameters.Count = 0 Then
      cmOBRACUN8Delete.IDbCommand.Parameters.Add(New SqlParameter("@IDOBRACUN", SqlDbType.NVarChar, 11))
      cmOBRACUN8Delete.IDbCommand.Parameters.Add(New SqlParameter("@IDRADNIK", SqlDbType.Int))
      cmOBRACUN8Delete.IDbCommand.Parameters.Add(New SqlParameter("@IDDRUGIDOHODAKODBITAK", SqlDbType.Int))
    End If
    cmOBRACUN8Delete.ErrorMask = ErrorMask.IgnoreNoRecordAffected
    cmOBRACUN8Delete.SetParameter(0, rowOBRACUN8("IDOBRACUN"))
    cmOBRACUN8Delete.SetParameter(1, rowOBRACUN8("IDRADNIK"))
    cmOBRACUN8Delete.SetParameter(2, rowOBRACUN8("IDDRUGIDOHODAKODBITAK"))
    cmOBRACUN8Delete.ExecuteStmt()
    OnOBRACUN8Updated(New OBRACUN8EventArgs(rowOBRACUN8, StatementType.Delete))
    rowOBRACUN8.Delete()
    ' Gx_mode is saved in sMode87, forced to Delete for EndLevelObracun8 and then restored, so any
    ' change EndLevel makes to Gx_mode does not reach the caller.
    sMode87 = Gx_mode
    Gx_mode = StatementType.Delete
    EndLevelObracun8()
    Gx_mode = sMode87
  End Sub

  ''' <summary>
  ''' Refreshes NAZIVDRUGIDOHODAKODBITAK and STOPADRUGIDOHODAKODBITAK on rowOBRACUN8 from the lookup
  ''' table, using the row's IDDRUGIDOHODAKODBITAK. This runs before the Updating event so handlers
  ''' see current lookup values. When no lookup row matches, HasMoreRows is false and the row keeps
  ''' the values it already had.
  ''' </summary>
  Private Sub OnDeleteControlsObracun8()
    Dim conn As ReadOnlyConnection
    Dim cmd As ReadOnlyCommand
    Dim dr As IDataReader
    conn = dsDefault.GetReadOnlyConnection()
    cmd = conn.GetCommand("SELECT [NAZIVDRUGIDOHODAKODBITAK], [STOPADRUGIDOHODAKODBITAK] FROM [DRUGIDOHODAKODBITAK] (NOLOCK) WHERE [IDDRUGIDOHODAKODBITAK] = @IDDRUGIDOHODAKODBITAK ", False)
    If cmd.IDbCommand.Parameters.Count = 0 Then
      cmd.IDbCommand.Parameters.Add(New SqlParameter("@IDDRUGIDOHODAKODBITAK", SqlDbType.Int))
    End If
    cmd.SetParameter(0, rowOBRACUN8("IDDRUGIDOHODAKODBITAK"))
    dr = cmd.FetchData()
    If cmd.HasMoreRows Then
      rowOBRACUN8("NAZIVDRUGIDOHODAKODBITAK") = dsDefault.Db.GetString(dr, 0)
      rowOBRACUN8("STOPADRUGIDOHODAKODBITAK") = dsDefault.Db.GetDecimal(dr, 1)
    End If
    dr.Close()
    dsDefault.CloseConnection(conn)
  End Sub

  Private Sub EndLevelObracun8()
    If Gx_mode = StatementType.Insert Then
    Else
    End If
  End Sub
#End Region

#Region "Scan methods for Child levels"

  ''' <summary>
  ''' Opens a read-only connection and a reader and keeps both in fields. They stay open across
  ''' ScanNextObracun8 and SkipNextObracun8 calls until ScanEndObracun8 closes them. The filter uses
  ''' the IDOBRACUN and IDRADNIK already in rowOBRACUN8. The INNER JOIN returns only items that have
  ''' a matching DRUGIDOHODAKODBITAK row.
  ''' </summary>
  Private Sub ScanStartObracun8()
    connOBRACUN8Select2 = dsDefault.GetReadOnlyConnection()
    cmOBRACUN8Select2 = connOBRACUN8Select2.GetCommand("SELECT T1.[IDOBRACUN], T1.[IDRADNIK], T2.[NAZIVDRUGIDOHODAKODBITAK], T2.[STOPADRUGIDOHODAKODBITAK], T1.[OSNOVICADRUGIDOHODAKODBITAK], T1.[OBRACUNATODRUGIDOHODAKODBITAK], T1.[IDDRUGIDOHODAKODBITAK] FROM ([OBRACUN8] T1 (NOLOCK) INNER JOIN [DRUGIDOHODAKODBITAK] T2 (NOLOCK) ON T2.[IDDRUGIDOHODAKODBITAK] = T1.[IDDRUGIDOHODAKODBITAK]) WHERE T1.[IDOBRACUN] = @IDOBRACUN and T1.[IDRADNIK] = @IDRADNIK ORDER BY T1.[IDOBRACUN], T1.[IDRADNIK], T1.[IDDRUGIDOHODAKODBITAK] ", False)
    If cmOBRACUN8Select2.IDbCommand.Parameters.Count = 0 Then
      cmOBRACUN8Select2.IDbCommand.Parameters.Add(New SqlParameter("@IDOBRACUN", SqlDbType.NVarChar, 11))
      cmOBRACUN8Select2.IDbCommand.Parameters.Add(New SqlParameter("@IDRADNIK", SqlDbType.Int))
    End If
    cmOBRACUN8Select2.SetParameter(0, rowOBRACUN8("IDOBRACUN"))
    cmOBRACUN8Select2.SetParameter(1, rowOBRACUN8("IDRADNIK"))
    ' No Read is called between FetchData and ScanLoadObracun8, unlike in ScanNextObracun8, so the
    ' first row is the one FetchData leaves current, together with HasMoreRows.
    OBRACUN8Select2 = cmOBRACUN8Select2.FetchData()
    ' RcdFound87 is reset so it ends as 1 only when ScanLoadObracun8 finds a row, and stays 0 for
    ' an empty result.
    RcdFound87 = 0
    ScanLoadObracun8()
  End Sub

  Private Sub ScanNextObracun8()
    cmOBRACUN8Select2.HasMoreRows = OBRACUN8Select2.Read()
    RcdFound87 = 0
    ScanLoadObracun8()
  End Sub

  ''' <summary>
  ''' Advances the reader and sets RcdFound87 but copies no columns. rowOBRACUN8 therefore still
  ''' holds the previous record's values after a skip.
  ''' </summary>
  Private Sub SkipNextObracun8()
    cmOBRACUN8Select2.HasMoreRows = OBRACUN8Select2.Read()
    RcdFound87 = 0
    If cmOBRACUN8Select2.HasMoreRows Then
      RcdFound87 = 1
    End If
  End Sub

  ''' <summary>
  ''' Sets Gx_mode to Select even when no row is left. Columns are read by ordinal in the order of
  ''' the SELECT list in ScanStartObracun8: 2 is NAZIV, 3 STOPA, 4 OSNOVICA, 5 OBRACUNATO and 6 the
  ''' item id. Changing that list means changing these indexes. Ordinals 0 and 1 are skipped because
  ''' they equal the filter values already in the row.
  ''' </summary>
  Private Sub ScanLoadObracun8()
    Gx_mode = StatementType.Select
    If cmOBRACUN8Select2.HasMoreRows Then
      RcdFound87 = 1
      rowOBRACUN8("NAZIVDRUGIDOHODAKODBITAK") = dsDefault.Db.GetString(OBRACUN8Select2, 2)
      rowOBRACUN8("STOPADRUGIDOHODAKODBITAK") = dsDefault.Db.GetDecimal(OBRACUN8Select2, 3)
      rowOBRACUN8("OSNOVICADRUGIDOHODAKODBITAK") = dsDefault.Db.GetDecimal(OBRACUN8Select2, 4)
      rowOBRACUN8("OBRACUNATODRUGIDOHODAKODBITAK") = dsDefault.Db.GetDecimal(OBRACUN8Select2, 5)
      rowOBRACUN8("IDDRUGIDOHODAKODBITAK") = dsDefault.Db.GetInt32(OBRACUN8Select2, 6)
      rowOBRACUN8("NAZIVDRUGIDOHODAKODBITAK") = dsDefault.Db.GetString(OBRACUN8Select2, 2)
      rowOBRACUN8("STOPADRUGIDOHODAKODBITAK") = dsDefault.Db.GetDecimal(OBRACUN8Select2, 3)
    End If
  End Sub

  ''' <summary>
  ''' Closes the reader before handing its connection back to dsDefault. Call it once after each
  ''' ScanStartObracun8, when the scan is finished.
  ''' </summary>
  Private Sub ScanEndObracun8()
    OBRACUN8Select2.Close()
    dsDefault.CloseConnection(connOBRACUN8Select2)
  End Sub

  ''' <summary>
  ''' Raises the Updating event for rowOBRACUN8 with the current Gx_mode. In DeleteObracun8 this
  ''' runs after the concurrency check and the lookup refresh, and before the DELETE runs.
  ''' </summary>
  Private Sub AfterConfirmObracun8()
    OnOBRACUN8Updating(New OBRACUN8EventArgs(rowOBRACUN8, Gx_mode))
  End Sub

  ''' <summary>
  ''' Adds rowOBRACUN8 to the OBRACUN8 table of OBRACUNSet.
  ''' </summary>
  Private Sub AddRowObracun8()
    OBRACUNSet.OBRACUN8.AddOBRACUN8Row(rowOBRACUN8)
  End Sub

#End Region

#Region "Methods to get the rows from the database."

  Private Sub LoadRowObracun7()
    AddRowObracun7()
  End Sub

#End Region

  ''' <summary>
  ''' Derives Gx_mode from the row state and captures the five amount columns used later by
  ''' CheckOptimisticConcurrencyObracun7. Non-added rows use the Original version, so edits made
  ''' since loading are ignored. For example, a row loaded with PRETHODNEBRUTO 1000 and edited to
  ''' 1200 stores 1000, and the check passes only while the database still holds 1000. Added rows
  ''' have no Original version, so their current values are taken instead.
  ''' </summary>
  Private Sub ReadRowObracun7()
    Gx_mode = Mode.FromRowState(rowOBRACUN7.RowState)
    If Not (rowOBRACUN7.RowState = DataRowState.Added) Then
      m__PRETHODNEBRUTOOriginal = rowOBRACUN7("PRETHODNEBRUTO", DataRowVersion.Original)
      m__PRETHODNEDOPRINOSIIZOriginal = rowOBRACUN7("PRETHODNEDOPRINOSIIZ", DataRowVersion.Original)
      m__PRETHODNEPOREZIOriginal = rowOBRACUN7("PRETHODNEPOREZI", DataRowVersion.Original)
      m__PRETHODNEPRIREZIOriginal = rowOBRACUN7("PRETHODNEPRIREZI", DataRowVersion.Original)
      m__PRETHODNEOOOriginal = rowOBRACUN7("PRETHODNEOO", DataRowVersion.Original)
    Else
      m__PRETHODNEBRUTOOriginal = rowOBRACUN7("PRETHODNEBRUTO")
      m__PRETHODNEDOPRINOSIIZOriginal = rowOBRACUN7("PRETHODNEDOPRINOSIIZ")
      m__PRETHODNEPOREZIOriginal = rowOBRACUN7("PRETHODNEPOREZI")
      m__PRETHODNEPRIREZIOriginal = rowOBRACUN7("PRETHODNEPRIREZI")
      m__PRETHODNEOOOriginal = rowOBRACUN7("PRETHODNEOO")
    End If
    ' The current values of a Deleted DataRow cannot be read, so the row is replaced by a copy
    ' built from its original version. DeleteObracun7 can then read the key columns from it.
    _Gxremove266 = rowOBRACUN7.RowState = DataRowState.Deleted
    If _Gxremove266 Then
      rowOBRACUN7 = CType(DataSetUtil.CloneOriginalDataRow(rowOBRACUN7), OBRACUNDataSet.OBRACUN7Row)
    End If
  End Sub

#Region "Check optimistic concurrency control"

  ''' <summary>
  ''' Skipped for inserts. Otherwise it reads the stored row with an UPDLOCK hint on the write
  ''' connection, keyed like the row. It throws OBRACUN7DataLockedException when the command reports
  ''' a lock. It throws OBRACUN7DataChangedException when the row is gone or any of the five amounts
  ''' differs from the captured originals. Key columns are matched only through the WHERE clause.
  ''' </summary>
  Private Sub CheckOptimisticConcurrencyObracun7()
    Dim cmd As ReadWriteCommand
    Dim dr As IDataReader
    If Not (Gx_mode = StatementType.Insert) Then
      cmd = connDefault.GetCommand("SELECT [IDOBRACUN], [IDRADNIK], [IDPRETHODNE], [PRETHODNEBRUTO], [PRETHODNEDOPRINOSIIZ], [PRETHODNEPOREZI], [PRETHODNEPRIREZI], [PRETHODNEOO] FROM [OBRACUN7] (UPDLOCK) WHERE [IDOBRACUN] = @IDOBRACUN AND [IDRADNIK] = @IDRADNIK AND [IDPRETHODNE] = @IDPRETHODNE ", False)
      If cmd.IDbCommand.Parameters.Count = 0 Then
        cmd.IDbCommand.Parameters.Add(New SqlParameter("@IDOBRACUN", SqlDbType.NVarChar, 11))
        cmd.IDbCommand.Parameters.Add(New SqlParameter("@IDRADNIK", SqlDbType.Int))
        cmd.IDbCommand.Parameters.Add(New SqlParameter("@IDPRETHODNE", SqlDbType.Int))
      End If
      cmd.SetParameter(0, rowOBRACUN7("IDOBRACUN"))
      cmd.SetParameter(1, rowOBRACUN7("IDRADNIK"))
      cmd.SetParameter(2, rowOBRACUN7("IDPRETHODNE"))
      dr = cmd.FetchData()
      If cmd.Locked Then
        dr.Close()
        Throw New OBRACUN7DataLockedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "OBRACUN7"))
      End If
      ' AndAlso short-circuits, so a missing row (HasMoreRows false) leads to DataChanged without
      ' reading any column. Reader ordinals 3 to 7 follow the SELECT list above.
      If Not (cmd.HasMoreRows _
          AndAlso m__PRETHODNEBRUTOOriginal.Equals(dsDefault.Db.GetDecimal(dr, 3)) _
          AndAlso m__PRETHODNEDOPRINOSIIZOriginal.Equals(dsDefault.Db.GetDecimal(dr, 4)) _
          AndAlso m__PRETHODNEPOREZIOriginal.Equals(dsDefault.Db.GetDecimal(dr, 5)) _
          AndAlso m__PRETHODNEPRIREZIOriginal.Equals(dsDefault.Db.GetDecimal(dr, 6)) _
          AndAlso m__PRETHODNEOOOriginal.Equals(dsDefault.Db.GetDecimal(dr, 7))) Then
        dr.Close()
        Throw New OBRACUN7DataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "OBRACUN7"))
      End If
      dr.Close()
    End If
  End Sub
#End Region

#Region "Insert/Update statements for the Data Command"

  ''' <summary>
  ''' Runs the concurrency check, which does nothing when Gx_mode is Insert, then the Updating
  ''' event, then the INSERT. A duplicate key reported through DupKey throws
  ''' OBRACUN7DuplicateKeyException, so the Updated event and EndLevelObracun7 run only after a
  ''' successful insert.
  ''' </summary>
  Private Sub InsertObracun7()
    Dim cmOBRACUN7Insert As ReadWriteCommand
    CheckOptimisticConcurrencyObracun7()
    AfterConfirmObracun7()
    cmOBRACUN7Insert = connDefault.GetCommand("INSERT INTO [OBRACUN7] ([IDOBRACUN], [IDRADNIK], [IDPRETHODNE], [PRETHODNEBRUTO], [PRETHODNEDOPRINOSIIZ], [PRETHODNEPOREZI], [PRETHODNEPRIREZI], [PRETHODNEOO]) VALUES (@IDOBRACUN, @IDRADNIK, @IDPRETHODNE, @PRETHODNEBRUTO, @PRETHODNEDOPRINOSIIZ, @PRETHODNEPOREZI, @PRETHODNEPRIREZI, @PRETHODNEOO)", False)
    If cmOBRACUN7Insert.IDbCommand.Parameters.Count = 0 Then
      cmOBRACUN7Insert.IDbCommand.Parameters.Add(New SqlParameter("@IDOBRACUN", SqlDbType.NVarChar, 11))
      cmOBRACUN7Insert.IDbCommand.Parameters.Add(New SqlParameter("@IDRADNIK", SqlDbType.Int))
      cmOBRACUN7Insert.IDbCommand.Parameters.Add(New SqlParameter("@IDPRETHODNE", SqlDbType.Int))
      cmOBRACUN7Insert.IDbCommand.Parameters.Add(New SqlParameter("@PRETHODNEBRUTO", SqlDbType.Decimal))
      cmOBRACUN7Insert.IDbCommand.Parameters.Add(New SqlParameter("@PRETHODNEDOPRINOSIIZ", SqlDbType.Decimal))
      cmOBRACUN7Insert.IDbCommand.Parameters.Add(New SqlParameter("@PRETHODNEPOREZI", SqlDbType.Decimal))
      cmOBRACUN7Insert.IDbCommand.Parameters.Add(New SqlParameter("@PRETHODNEPRIREZI", SqlDbType.Decimal))
      cmOBRACUN7Insert.IDbCommand.Parameters.Add(New SqlParameter("@PRETHODNEOO", SqlDbType.Decimal))
    End If
    cmOBRACUN7Insert.SetParameter(0, rowOBRACUN7("IDOBRACUN"))
    cmOBRACUN7Insert.SetParameter(1, rowOBRACUN7("IDRADNIK"))
    cmOBRACUN7Insert.SetParameter(2, rowOBRACUN7("IDPRETHODNE"))
    cmOBRACUN7Insert.SetParameter(3, rowOBRACUN7("PRETHODNEBRUTO"))
    cmOBRACUN7Insert.SetParameter(4, rowOBRACUN7("PRETHODNEDOPRINOSIIZ"))
    cmOBRACUN7Insert.SetParameter(5, rowOBRACUN7("PRETHODNEPOREZI"))
    cmOBRACUN7Insert.SetParameter(6, rowOBRACUN7("PRETHODNEPRIREZI"))
    cmOBRACUN7Insert.SetParameter(7, rowOBRACUN7("PRETHODNEOO"))
    cmOBRACUN7Insert.ExecuteStmt()
    If cmOBRACUN7Insert.DupKey Then
      Throw New OBRACUN7DuplicateKeyException(resourceManager.GetString("noupdate"))
    End If
    OnOBRACUN7Updated(New OBRACUN7EventArgs(rowOBRACUN7, StatementType.Insert))
    EndLevelObracun7()
  End Sub

  ''' <summary>
  ''' Updates only the five amount columns. The key columns appear only in the WHERE clause, so this
  ''' path cannot change a row's key.
  ''' </summary>
  Private Sub UpdateObracun7()
    Dim cmOBRACUN7Update As ReadWriteCommand
    CheckOptimisticConcurrencyObracun7()
    AfterConfirmObracun7()
    cmOBRACUN7Update = connDefault.GetCommand("UPDATE [OBRACUN7] SET [PRETHODNEBRUTO]=@PRETHODNEBRUTO, [PRETHODNEDOPRINOSIIZ]=@PRETHODNEDOPRINOSIIZ, [PRETHODNEPOREZI]=@PRETHODNEPOREZI, [PRETHODNEPRIREZI]=@PRETHODNEPRIREZI, [PRETHODNEOO]=@PRETHODNEOO  WHERE [IDOBRACUN] = @IDOBRACUN AND [IDRADNIK] = @IDRADNIK AND [IDPRETHODNE] = @IDPRETHODNE", False)
    ' The parameters are added in SQL text order, the five SET values first and the three keys
    ' last. SetParameter indexes 0 to 7 below must keep the same order.
    If cmOBRACUN7Update.IDbCommand.Parameters.Count = 0 Then
      cmOBRACUN7Update.IDbCommand.Parameters.Add(New SqlParameter("@PRETHODNEBRUTO", SqlDbType.Decimal))
      cmOBRACUN7Update.IDbCommand.Parameters.Add(New SqlParameter("@PRETHODNEDOPRINOSIIZ", SqlDbType.Decimal))
      cmOBRACUN7Update.IDbCommand.Parameters.Add(New SqlParameter("@PRETHODNEPOREZI", SqlDbType.Decimal))
      cmOBRACUN7Update.IDbCommand.Parameters.Add(New SqlParameter("@PRETHODNEPRIREZI", SqlDbType.Decimal))
      cmOBRACUN7Update.IDbCommand.Parameters.Add(New SqlParameter("@PRETHODNEOO", SqlDbType.Decimal))
      cmOBRACUN7Update.IDbCommand.Parameters.Add(New SqlParameter("@IDOBRACUN", SqlDbType.NVarChar, 11))
      cmOBRACUN7Update.IDbCommand.Parameters.Add(New SqlParameter("@IDRADNIK", SqlDbType.Int))
      cmOBRACUN7Update.IDbCommand.Parameters.Add(New SqlParameter("@IDPRETHODNE", SqlDbType.Int))
    End If
    cmOBRACUN7Update.SetParameter(0, rowOBRACUN7("PRETHODNEBRUTO"))
    cmOBRACUN7Update.SetParameter(1, rowOBRACUN7("PRETHODNEDOPRINOSIIZ"))
    cmOBRACUN7Update.SetParameter(2, rowOBRACUN7("PRETHODNEPOREZI"))
    cmOBRACUN7Update.SetParameter(3, rowOBRACUN7("PRETHODNEPRIREZI"))
    cmOBRACUN7Update.SetParameter(4, rowOBRACUN7("PRETHODNEOO"))
    cmOBRACUN7Update.SetParameter(5, rowOBRACUN7("IDOBRACUN"))
    cmOBRACUN7Update.SetParameter(6, rowOBRACUN7("IDRADNIK"))
    cmOBRACUN7Update.SetParameter(7, rowOBRACUN7("IDPRETHODNE"))
    cmOBRACUN7Update.ExecuteStmt()
    OnOBRACUN7Updated(New OBRACUN7EventArgs(rowOBRACUN7, StatementType.Update))
    EndLevelObracun7()
  End Sub

  ''' <summary>
  ''' Follows the same order as DeleteObracun8 but without a lookup refresh. Gx_mode is set to
  ''' Delete first, so the concurrency check runs and the Updating event reports a delete.
  ''' rowOBRACUN7.Delete() marks the dataset row only after the database DELETE and the Updated
  ''' event.
  ''' </summary>
  Private Sub DeleteObracun7()
    Dim cmOBRACUN7Delete As ReadWriteCommand
    Gx_mode = StatementType.Delete
    CheckOptimisticConcurrencyObracun7()
    AfterConfirmObracun7()
    cmOBRACUN7Delete = connDefault.GetCommand("DELETE FROM [OBRACUN7]  WHERE [IDOBRACUN] = @IDOBRACUN AND [IDRADNIK] = @IDRADNIK AND [IDPRETHODNE] = @IDPRETHODNE", False)
    If cmOBRACUN7Delete.IDbCommand.Parameters.Count = 0 Then
      cmOBRACUN7Delete.IDbCommand.Parameters.Add(New SqlParameter("@IDOBRACUN", SqlDbType.NVarChar, 11))
      cmOBRACUN7Delete.IDbCommand.Parameters.Add(New SqlParameter("@IDRADNIK", SqlDbType.Int))
      cmOBRACUN7Delete.IDbCommand.Parameters.Add(New SqlParameter("@IDPRETHODNE", SqlDbType.Int))
    End If
    cmOBRACUN7Delete.ErrorMask = ErrorMask.IgnoreNoRecordAffected
    cmOBRACUN7Delete.SetParameter(0, rowOBRACUN7("IDOBRACUN"))
    cmOBRACUN7Delete.SetParameter(1, rowOBRACUN7("IDRADNIK"))
    cmOBRACUN7Delete.SetParameter(2, rowOBRACUN7("IDPRETHODNE"))
    cmOBRACUN7Delete.ExecuteStmt()
    OnOBRACUN7Updated(New OBRACUN7EventArgs(rowOBRACUN7, StatementType.Delete))
    rowOBRACUN7.Delete()
    ' Saves Gx_mode in sMode86 around EndLevelObracun7 and restores it afterwards, as in
    ' DeleteObracun8.
    sMode86 = Gx_mode
    Gx_mode = StatementType.Delete
    EndLevelObracun7()
    Gx_mode = sMode86
  End Sub

#End Region

#Region "End sub for the Data Command"
  Private Sub EndLevelObracun7()
    If Gx_mode = StatementType.Insert Then
    Else
    End If
  End Sub
#End Region

#Region "Scan methods for the Data Command"

  ''' <summary>
  ''' Opens a read-only connection and a reader over the OBRACUN7 rows that share rowOBRACUN7's
  ''' IDOBRACUN and IDRADNIK, ordered by IDPRETHODNE. Both stay open in fields until
  ''' ScanEndObracun7. As in ScanStartObracun8, the first row is loaded without calling Read.
  ''' </summary>
  Private Sub ScanStartObracun7()

    connOBRACUN7Select2 = dsDefault.GetReadOnlyConnection()
    cmOBRACUN7Select2 = connOBRACUN7Select2.GetCommand("SELECT [IDOBRACUN], [IDRADNIK], [IDPRETHODNE], [PRETHODNEBRUTO], [PRETHODNEDOPRINOSIIZ], [PRETHODNEPOREZI], [PRETHODNEPRIREZI], [PRETHODNEOO] FROM [OBRACUN7] (NOLOCK) WHERE [IDOBRACUN] = @IDOBRACUN and [IDRADNIK] = @IDRADNIK ORDER BY [IDOBRACUN], [IDRADNIK], [IDPRETHODNE] ", False)
    If cmOBRACUN7Select2.IDbCommand.Parameters.Count = 0 Then
      cmOBRACUN7Select2.IDbCommand.Parameters.Add(New SqlParameter("@IDOBRACUN", SqlDbType.NVarChar, 11))
      cmOBRACUN7Select2.IDbCommand.Parameters.Add(New SqlParameter("@IDRADNIK", SqlDbType.Int))
    End If
    cmOBRACUN7Select2.SetParameter(0, rowOBRACUN7("IDOBRACUN"))
    cmOBRACUN7Select2.SetParameter(1, rowOBRACUN7("IDRADNIK"))
    OBRACUN7Select2 = cmOBRACUN7Select2.FetchData()

    RcdFound86 = 0
    ScanLoadObracun7()
  End Sub

  Private Sub ScanNextObracun7()
    cmOBRACUN7Select2.HasMoreRows = OBRACUN7Select2.Read()
    RcdFound86 = 0
    ScanLoadObracun7()
  End Sub

  ''' <summary>
  ''' Moves past one record and sets RcdFound86 without overwriting rowOBRACUN7, so the row keeps
  ''' the values of the last loaded record.
  ''' </summary>
  Private Sub SkipNextObracun7()
    cmOBRACUN7Select2.HasMoreRows = OBRACUN7Select2.Read()
    RcdFound86 = 0
    If cmOBRACUN7Select2.HasMoreRows Then
      RcdFound86 = 1
    End If
  End Sub

  ''' <summary>
  ''' Copies reader ordinals 2 to 7, which follow the SELECT list in ScanStartObracun7, into
  ''' rowOBRACUN7 and sets RcdFound86 to 1 when a row is current. Gx_mode becomes Select whether or
  ''' not a row was found.
  ''' </summary>
  Private Sub ScanLoadObracun7()
    Gx_mode = StatementType.Select
    If cmOBRACUN7Select2.HasMoreRows Then
      RcdFound86 = 1
      rowOBRACUN7("IDPRETHODNE") = dsDefault.Db.GetInt32(OBRACUN7Select2, 2)
      rowOBRACUN7("PRETHODNEBRUTO") = dsDefault.Db.GetDecimal(OBRACUN7Select2, 3)
      rowOBRACUN7("PRETHODNEDOPRINOSIIZ") = dsDefault.Db.GetDecimal(OBRACUN7Select2, 4)
      rowOBRACUN7("PRETHODNEPOREZI") = dsDefault.Db.GetDecimal(OBRACUN7Select2, 5)
      rowOBRACUN7("PRETHODNEPRIREZI") = dsDefault.Db.GetDecimal(OBRACUN7Select2, 6)
      rowOBRACUN7("PRETHODNEOO") = dsDefault.Db.GetDecimal(OBRACUN7Select2, 7)
    End If
  End Sub
#End Region

End Class  ' End of class OBRACUNDataAdapter
