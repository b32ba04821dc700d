' Deletes OBRACUN5 rows, scans them for one IDOBRACUN/IDRADNIK pair, and prepares and checks
' OBRACUN4 rows inside the partial OBRACUNDataAdapter. The methods share state: Gx_mode holds the
' current statement type, rowOBRACUN5 and rowOBRACUN4 hold the row being worked on, and
' connOBRACUN5Select2, cmOBRACUN5Select2 and OBRACUN5Select2 hold an open scan, with RcdFound84 as
' its found flag. A scan must start with ScanStartObracun5, move with ScanNextObracun5 or
' SkipNextObracun5, and end with ScanEndObracun5, which closes the reader and the connection.
' ReadRowObracun4 must run before CheckOptimisticConcurrencyObracun4, because it captures the
' original values that the check compares against.
Imports Vallevan.Data
Imports Vallevan.Utils
Imports VGHelper


Partial Public Class OBRACUNDataAdapter
	Inherits MarshalByRefObject
	Implements IDataAdapter, IOBRACUNDataAdapter





'**********************************************************************************
'* DataAdapter for Table: OBRACUN5
'**********************************************************************************

	Private Sub DeleteObracun5()
		' The mode is set first so that the concurrency check and the Updating event raised by
		' AfterConfirmObracun5 both see Delete.
		Gx_mode = StatementType.Delete
		' The order is concurrency check, then lookup refresh and totals, then the Updating event,
		' and all of it runs before any SQL, so Updating handlers receive a row that is already
		' refreshed.
		CheckOptimisticConcurrencyObracun5
		OnDeleteControlsObracun5
		AfterConfirmObracun5
		Dim cmdDel As ReadWriteCommand
		' The row is identified by all four key columns. Parameters are added only when the
		' command comes back with none, so a reused command never gets duplicates.
		cmdDel = connDefault.GetCommand("DELETE FROM [OBRACUN5]  WHERE [IDOBRACUN] = @IDOBRACUN AND [IDRADNIK] = @IDRADNIK AND [IDOBUSTAVA] = @IDOBUSTAVA AND [DATUMUGOVORA] = @DATUMUGOVORA", False)
		If cmdDel.IDbCommand.Parameters.Count = 0 Then
			cmdDel.IDbCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@IDOBRACUN", SqlDbType.NVarChar, 11))
			cmdDel.IDbCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@IDRADNIK", SqlDbType.Int))
			cmdDel.IDbCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@IDOBUSTAVA", SqlDbType.Int))
			cmdDel.IDbCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@DATUMUGOVORA", SqlDbType.DateTime))
		End If
		cmdDel.ErrorMask = ErrorMask.IgnoreNotFound
		cmdDel.SetParameter(0, rowOBRACUN5("IDOBRACUN"))
		cmdDel.SetParameter(1, rowOBRACUN5("IDRADNIK"))
		cmdDel.SetParameter(2, rowOBRACUN5("IDOBUSTAVA"))
		cmdDel.SetParameterDateObject(3, rowOBRACUN5("DATUMUGOVORA"))
		cmdDel.ExecuteStmt()
		' Updated is raised before rowOBRACUN5.Delete. After Delete, the current values of a row
		' that was not newly added can no longer be read, so handlers must see the row here.
		OnOBRACUN5Updated(new OBRACUN5EventArgs(rowOBRACUN5, StatementType.Delete))
		rowOBRACUN5.Delete
		' Gx_mode is saved in sMode84, forced to Delete for EndLevelObracun5, and then restored.
		' Here it is already Delete, so the net value does not change.
		sMode84 = Gx_mode
		Gx_mode = StatementType.Delete
		EndLevelObracun5
		Gx_mode = sMode84
	End Sub

	''' <summary>
	''' Refreshes the lookup columns from OBUSTAVA and VALUTE and recomputes BRRATADOSADA and
	''' DOSADAOBUSTAVLJENO on rowOBRACUN5 before deletion.
	''' </summary>
	Private Sub OnDeleteControlsObracun5()
	Dim RdonlyC27 As ReadOnlyCommand
	Dim connRdonlyC27 As ReadOnlyConnection
	Dim RdonlyC15 As ReadOnlyCommand
	Dim connRdonlyC15 As ReadOnlyConnection
	Dim ri28 As IDataReader
		connRdonlyC27 = dsDefault.GetReadOnlyConnection()
		RdonlyC27 = connRdonlyC27.GetCommand("SELECT [NAZIVOBUSTAVA], [VBDIOBUSTAVA], [ZRNOBUSTAVA], [PRIMATELJOBUSTAVA1], [PRIMATELJOBUSTAVA2], [PRIMATELJOBUSTAVA3], [VRSTAOBUSTAVE] FROM [OBUSTAVA] (NOLOCK) WHERE [IDOBUSTAVA] = @IDOBUSTAVA ", False)
		If RdonlyC27.IDbCommand.Parameters.Count = 0 Then
			RdonlyC27.IDbCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@IDOBUSTAVA", SqlDbType.Int))
		End If
	RdonlyC27.SetParameter (0, rowOBRACUN5("IDOBUSTAVA"))
		ri28 = RdonlyC27.FetchData
		' When no OBUSTAVA row matches, the lookup columns keep their current values and nothing
		' is thrown, unlike the POREZ check in CheckExtendedTableObracun4.
		If RdonlyC27.HasMoreRows Then
			rowOBRACUN5("NAZIVOBUSTAVA") = dsDefault.Db.GetString(ri28, 0)
		rowOBRACUN5("VBDIOBUSTAVA") = dsDefault.Db.GetString(ri28, 1)
		rowOBRACUN5("ZRNOBUSTAVA") = dsDefault.Db.GetString(ri28, 2)
		rowOBRACUN5("PRIMATELJOBUSTAVA1") = dsDefault.Db.GetString(ri28, 3)
		rowOBRACUN5("PRIMATELJOBUSTAVA2") = dsDefault.Db.GetString(ri28, 4)
		rowOBRACUN5("PRIMATELJOBUSTAVA3") = dsDefault.Db.GetString(ri28, 5)
		rowOBRACUN5("VRSTAOBUSTAVE") = dsDefault.Db.GetInt16(ri28, 6)
		End If
		ri28.Close
		dsDefault.CloseConnection(connRdonlyC27)
		' A null IDVALUTA skips the query and clears the currency columns, so NAZIVVALUTA becomes
		' an empty string and TECAJ becomes 0.
		If Not rowOBRACUN5.IsIDVALUTANull Then
			connRdonlyC15 = dsDefault.GetReadOnlyConnection()
			RdonlyC15 = connRdonlyC15.GetCommand("SELECT [NAZIVVALUTA], [TECAJ] FROM [VALUTE] (NOLOCK) WHERE [IDVALUTA] = @IDVALUTA ", False)
			If RdonlyC15.IDbCommand.Parameters.Count = 0 Then
				RdonlyC15.IDbCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@IDVALUTA", SqlDbType.Int))
			End If
		RdonlyC15.SetParameter (0, rowOBRACUN5("IDVALUTA"))
			Dim ri16 As IDataReader
			ri16 = RdonlyC15.FetchData
			If RdonlyC15.HasMoreRows Then
				rowOBRACUN5("NAZIVVALUTA") = dsDefault.Db.GetString(ri16, 0)
		rowOBRACUN5("TECAJ") = dsDefault.Db.GetDecimal(ri16, 1)
			End If
			ri16.Close
			dsDefault.CloseConnection(connRdonlyC15)
		Else
			rowOBRACUN5("NAZIVVALUTA") = ""
			rowOBRACUN5("TECAJ") = 0
		End If
		' This adds the count from VGOD.BrRataDoZadObr, which is given the configured connection
		' string rather than dsDefault, to VECOTPLACENOBROJRATA. For example, 4 from the helper
		' plus 2 already paid gives a BRRATADOSADA of 6.
		rowOBRACUN5.BRRATADOSADA() = VGOD.BrRataDoZadObr(rowOBRACUN5.IDOBRACUN, rowOBRACUN5.IDRADNIK, rowOBRACUN5.IDOBUSTAVA, rowOBRACUN5.VRSTAOBUSTAVE, Configuration.ConnectionString.ToString, rowOBRACUN5.DATUMUGOVORA)+rowOBRACUN5.VECOTPLACENOBROJRATA()
		' Three amounts are summed: the helper result, VECOTPLACENOUKUPNIIZNOS and SALDOKASA. For
		' example, 300 + 150 + 50 sets DOSADAOBUSTAVLJENO to 500.
		rowOBRACUN5.DOSADAOBUSTAVLJENO() = VGOD.ObsDoZadObr(rowOBRACUN5.IDOBRACUN, rowOBRACUN5.IDRADNIK, rowOBRACUN5.IDOBUSTAVA, rowOBRACUN5.VRSTAOBUSTAVE, Configuration.ConnectionString.ToString, rowOBRACUN5.DATUMUGOVORA)+ rowOBRACUN5.VECOTPLACENOUKUPNIIZNOS() + rowOBRACUN5.SALDOKASA()
	End Sub

	Private Sub EndLevelObracun5()
		If Not (Gx_mode = StatementType.Insert) Then
		End If
	End Sub

	''' <summary>
	''' Opens a read-only connection that stays open in the shared fields until ScanEndObracun5. It
	''' then reads every OBRACUN5 row for the IDOBRACUN and IDRADNIK currently held in rowOBRACUN5,
	''' in key order.
	''' </summary>
	Private Sub ScanStartObracun5()
		connOBRACUN5Select2 = dsDefault.GetReadOnlyConnection()
		cmOBRACUN5Select2 = connOBRACUN5Select2.GetCommand("SELECT [IDOBRACUN], [IDRADNIK], [DATUMUGOVORA], [OBRACUNATAOBUSTAVA], [NAZIVOBUSTAVA], [VBDIOBUSTAVA], [ZRNOBUSTAVA], [PRIMATELJOBUSTAVA1], [PRIMATELJOBUSTAVA2], [PRIMATELJOBUSTAVA3], [NAZIVVALUTA], [TECAJ], [VRSTAOBUSTAVE], [POSTOTAKOBUSTAVE], [IZNOSOBUSTAVE], [BROJRATAOBUSTAVE], [IZNOSUVALUTI], [VECOTPLACENOBROJRATA], [VECOTPLACENOUKUPNIIZNOS], [UKUPNIZNOSKREDITA], [MOOBUSTAVAUNIQUEOBR], [POOBUSTAVAUNIQUEOBR], [MZOBUSTAVAUNIQUEOBR], [PZOBUSTAVAUNIQUEOBR], [SIFRAOPISAPLACANJAUNIQUEOBR], [OPISPLACANJAUNIQUEOBR], [ISPLACENOKASA], [SALDOKASA], [IDOBUSTAVA], [IDVALUTA] FROM [OBRACUN5] (NOLOCK) WHERE [IDOBRACUN] = @IDOBRACUN and [IDRADNIK] = @IDRADNIK ORDER BY [IDOBRACUN], [IDRADNIK], [IDOBUSTAVA], [DATUMUGOVORA] ", False)
		If cmOBRACUN5Select2.IDbCommand.Parameters.Count = 0 Then
			cmOBRACUN5Select2.IDbCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@IDOBRACUN", SqlDbType.NVarChar, 11))
			cmOBRACUN5Select2.IDbCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@IDRADNIK", SqlDbType.Int))
		End If
	' rowOBRACUN5 must already hold IDOBRACUN and IDRADNIK, because the scan key is taken from it.
	cmOBRACUN5Select2.SetParameter (0, rowOBRACUN5("IDOBRACUN"))
		cmOBRACUN5Select2.SetParameter(1, rowOBRACUN5("IDRADNIK"))
		OBRACUN5Select2 = cmOBRACUN5Select2.FetchData()
		' RcdFound84 is reset before loading, so it ends as 1 only when ScanLoadObracun5 finds a
		' row.
		RcdFound84 = 0
		ScanLoadObracun5()
	End Sub

	Private Sub ScanNextObracun5()
		' The result of Read is stored in HasMoreRows, which ScanLoadObracun5 tests to decide
		' whether to copy columns.
		cmOBRACUN5Select2.HasMoreRows = OBRACUN5Select2.Read()
		RcdFound84 = 0
		ScanLoadObracun5()
	End Sub

	''' <summary>
	''' Advances the reader exactly as ScanNextObracun5 does but copies no columns; only RcdFound84
	''' reports whether a row exists.
	''' </summary>
	Private Sub SkipNextObracun5()
		cmOBRACUN5Select2.HasMoreRows = OBRACUN5Select2.Read()
		RcdFound84 = 0
		if cmOBRACUN5Select2.HasMoreRows then
			RcdFound84 = 1
		End if
	End Sub

	''' <summary>
	''' Each row found overwrites the same rowOBRACUN5 in place. Ordinals follow the select list,
	''' and ordinals 0 and 1 are skipped because they equal the key already in the row. At the end
	''' of the data the row is left untouched and RcdFound84 stays 0.
	''' </summary>
	Private Sub ScanLoadObracun5()
		Gx_mode = StatementType.Select
		If cmOBRACUN5Select2.HasMoreRows Then
			RcdFound84 = 1
			rowOBRACUN5("DATUMUGOVORA") = dsDefault.Db.GetDateTime(OBRACUN5Select2, 2)
			rowOBRACUN5("OBRACUNATAOBUSTAVA") = dsDefault.Db.GetDecimal(OBRACUN5Select2, 3)
			rowOBRACUN5("NAZIVOBUSTAVA") = dsDefault.Db.GetString(OBRACUN5Select2, 4)
			rowOBRACUN5("VBDIOBUSTAVA") = dsDefault.Db.GetString(OBRACUN5Select2, 5)
			rowOBRACUN5("ZRNOBUSTAVA") = dsDefault.Db.GetString(OBRACUN5Select2, 6)
			rowOBRACUN5("PRIMATELJOBUSTAVA1") = dsDefault.Db.GetString(OBRACUN5Select2, 7)
			rowOBRACUN5("PRIMATELJOBUSTAVA2") = dsDefault.Db.GetString(OBRACUN5Select2, 8)
			rowOBRACUN5("PRIMATELJOBUSTAVA3") = dsDefault.Db.GetString(OBRACUN5Select2, 9)
			rowOBRACUN5("NAZIVVALUTA") = dsDefault.Db.GetString(OBRACUN5Select2, 10)
			rowOBRACUN5("TECAJ") = dsDefault.Db.GetDecimal(OBRACUN5Select2, 11)
			rowOBRACUN5("VRSTAOBUSTAVE") = dsDefault.Db.GetInt16(OBRACUN5Select2, 12)
			rowOBRACUN5("POSTOTAKOBUSTAVE") = dsDefault.Db.GetDecimal(OBRACUN5Select2, 13)
			rowOBRACUN5("IZNOSOBUSTAVE") = dsDefault.Db.GetDecimal(OBRACUN5Select2, 14)
			rowOBRACUN5("BROJRATAOBUSTAVE") = dsDefault.Db.GetDecimal(OBRACUN5Select2, 15)
			rowOBRACUN5("IZNOSUVALUTI") = dsDefault.Db.GetDecimal(OBRACUN5Select2, 16)
			rowOBRACUN5("VECOTPLACENOBROJRATA") = dsDefault.Db.GetDecimal(OBRACUN5Select2, 17)
			rowOBRACUN5("VECOTPLACENOUKUPNIIZNOS") = dsDefault.Db.GetDecimal(OBRACUN5Select2, 18)
			rowOBRACUN5("UKUPNIZNOSKREDITA") = dsDefault.Db.GetDecimal(OBRACUN5Select2, 19)
			rowOBRACUN5("MOOBUSTAVAUNIQUEOBR") = dsDefault.Db.GetString(OBRACUN5Select2, 20)
			rowOBRACUN5("POOBUSTAVAUNIQUEOBR") = dsDefault.Db.GetString(OBRACUN5Select2, 21)
			rowOBRACUN5("MZOBUSTAVAUNIQUEOBR") = dsDefault.Db.GetString(OBRACUN5Select2, 22)
			rowOBRACUN5("PZOBUSTAVAUNIQUEOBR") = dsDefault.Db.GetString(OBRACUN5Select2, 23)
			rowOBRACUN5("SIFRAOPISAPLACANJAUNIQUEOBR") = dsDefault.Db.GetString(OBRACUN5Select2, 24)
			rowOBRACUN5("OPISPLACANJAUNIQUEOBR") = dsDefault.Db.GetString(OBRACUN5Select2, 25)
			rowOBRACUN5("ISPLACENOKASA") = dsDefault.Db.GetDecimal(OBRACUN5Select2, 26)
			rowOBRACUN5("SALDOKASA") = dsDefault.Db.GetDecimal(OBRACUN5Select2, 27)
			rowOBRACUN5("IDOBUSTAVA") = dsDefault.Db.GetInt32(OBRACUN5Select2, 28)
			rowOBRACUN5("IDVALUTA") = dsDefault.Db.GetInt32(OBRACUN5Select2, 29)
		End If
	End Sub

	''' <summary>
	''' Must be called after any ScanStartObracun5, otherwise the reader and its connection stay
	''' open.
	''' </summary>
	Private Sub ScanEndObracun5()
		OBRACUN5Select2.Close()
		dsDefault.CloseConnection(connOBRACUN5Select2)
	End Sub

		Private Sub AfterConfirmObracun5()
		' The event carries whatever Gx_mode holds at this moment, so callers set the mode before
		' calling.
		OnOBRACUN5Updating(new OBRACUN5EventArgs(rowOBRACUN5, Gx_mode))
	End Sub

	Private Sub AddRowObracun5()
		OBRACUNSet.OBRACUN5.AddOBRACUN5Row(rowOBRACUN5)
	End Sub

	Private Sub LoadRowObracun4()
		AddRowObracun4()
	End Sub

	Private Sub ReadRowObracun4()
		' For Added rows the current values serve as the originals, since an Added row has no
		' Original version to read.
		Gx_mode = Mode.FromRowState(rowOBRACUN4.RowState)
		If Not (rowOBRACUN4.RowState = DataRowState.Added) Then
		m__OBRACUNATIPOREZOriginal = rowOBRACUN4("OBRACUNATIPOREZ",DataRowVersion.Original)
		m__OSNOVICAPOREZOriginal = rowOBRACUN4("OSNOVICAPOREZ",DataRowVersion.Original)
		Else
		m__OBRACUNATIPOREZOriginal = rowOBRACUN4("OBRACUNATIPOREZ")
		m__OSNOVICAPOREZOriginal = rowOBRACUN4("OSNOVICAPOREZ")
		End If
		' The current values of a Deleted row cannot be read, so rowOBRACUN4 is replaced with a
		' copy built from its original values, and _Gxremove199 records the removal.
		_Gxremove199 = rowOBRACUN4.RowState = DataRowState.Deleted
		If _Gxremove199 then
			rowOBRACUN4 = CType(DataSetUtil.CloneOriginalDataRow(rowOBRACUN4), OBRACUNDataSet.OBRACUN4Row)
		End If
	End Sub

	''' <summary>
	''' Copies the POREZ columns into rowOBRACUN4 for its IDPOREZ. A missing POREZ row is treated as
	''' a foreign-key failure.
	''' </summary>
	Private Sub CheckExtendedTableObracun4()
		Dim RdonlyC29 As ReadOnlyCommand
		Dim connRdonlyC29 As ReadOnlyConnection
		Dim ri30 As IDataReader
		connRdonlyC29 = dsDefault.GetReadOnlyConnection()
		RdonlyC29 = connRdonlyC29.GetCommand("SELECT [NAZIVPOREZ], [STOPAPOREZA], [POREZMJESECNO], [MOPOREZ], [POPOREZ], [MZPOREZ], [PZPOREZ], [PRIMATELJPOREZ1], [PRIMATELJPOREZ2], [SIFRAOPISAPLACANJAPOREZ], [OPISPLACANJAPOREZ] FROM [POREZ] (NOLOCK) WHERE [IDPOREZ] = @IDPOREZ ", False)
		If RdonlyC29.IDbCommand.Parameters.Count = 0 Then
			RdonlyC29.IDbCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@IDPOREZ", SqlDbType.Int))
		End If
	RdonlyC29.SetParameter (0, rowOBRACUN4("IDPOREZ"))
		ri30 = RdonlyC29.FetchData
		If RdonlyC29.HasMoreRows Then
		rowOBRACUN4("NAZIVPOREZ") = dsDefault.Db.GetString(ri30, 0)
		rowOBRACUN4("STOPAPOREZA") = dsDefault.Db.GetDecimal(ri30, 1)
		rowOBRACUN4("POREZMJESECNO") = dsDefault.Db.GetDecimal(ri30, 2)
		rowOBRACUN4("MOPOREZ") = dsDefault.Db.GetString(ri30, 3)
		rowOBRACUN4("POPOREZ") = dsDefault.Db.GetString(ri30, 4)
		rowOBRACUN4("MZPOREZ") = dsDefault.Db.GetString(ri30, 5)
		rowOBRACUN4("PZPOREZ") = dsDefault.Db.GetString(ri30, 6)
		rowOBRACUN4("PRIMATELJPOREZ1") = dsDefault.Db.GetString(ri30, 7)
		rowOBRACUN4("PRIMATELJPOREZ2") = dsDefault.Db.GetString(ri30, 8)
		rowOBRACUN4("SIFRAOPISAPLACANJAPOREZ") = dsDefault.Db.GetString(ri30, 9)
		rowOBRACUN4("OPISPLACANJAPOREZ") = dsDefault.Db.GetString(ri30, 10)
		Else
			' The reader and the connection are closed before the exception is thrown, because the
			' closing lines after the If block are never reached on that path.
			ri30.Close()
			dsDefault.CloseConnection(connRdonlyC29)
			Throw New POREZForeignKeyNotFoundException( _
		String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "POREZ"))
		End If
		ri30.Close
		dsDefault.CloseConnection(connRdonlyC29)
	End Sub

	Private Sub CheckOptimisticConcurrencyObracun4()
		' Inserts are not checked, since no stored row exists yet to compare with.
		If Not (Gx_mode = StatementType.Insert) Then
			Dim cmd As ReadWriteCommand
			' UPDLOCK takes an update lock on the matching row, so the values read here cannot be
			' changed by another writer before this statement's transaction ends.
			cmd = connDefault.GetCommand("SELECT [IDOBRACUN], [IDRADNIK], [OBRACUNATIPOREZ], [OSNOVICAPOREZ], [IDPOREZ] FROM [OBRACUN4] (UPDLOCK) WHERE [IDOBRACUN] = @IDOBRACUN AND [IDRADNIK] = @IDRADNIK AND [IDPOREZ] = @IDPOREZ ", False)
			If cmd.IDbCommand.Parameters.Count = 0 Then
		cmd.IDbCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@IDOBRACUN", SqlDbType.NVarChar, 11))
				cmd.IDbCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@IDRADNIK", SqlDbType.Int))
		cmd.IDbCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@IDPOREZ", SqlDbType.Int))
			End If
		cmd.SetParameter (0, rowOBRACUN4("IDOBRACUN"))
			cmd.SetParameter(1, rowOBRACUN4("IDRADNIK"))
		cmd.SetParameter (2, rowOBRACUN4("IDPOREZ"))
			Dim ri32 As IDataReader
			ri32 = cmd.FetchData
			If cmd.Locked Then
				ri32.Close
				Throw new OBRACUN4DataLockedException(String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "OBRACUN4"))
			End If
			If cmd.HasMoreRows Then
				' Only OBRACUNATIPOREZ and OSNOVICAPOREZ are compared, at ordinals 2 and 3,
				' against the originals captured by ReadRowObracun4. A difference in either one
				' raises DataChanged.
				If Not m__OBRACUNATIPOREZOriginal.Equals(dsDefault.Db.GetDecimal(ri32, 2)) OrElse Not m__OSNOVICAPOREZOriginal.Equals(dsDefault.Db.GetDecimal(ri32, 3)) Then
					ri32.Close
					Throw new OBRACUN4DataChangedException(String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "OBRACUN4"))
				End If
			Else
				' A stored row that is no longer present is also reported as changed rather than
				' as not found.
				ri32.Close
				Throw new OBRACUN4DataChangedException(String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "OBRACUN4"))
			End If
			ri32.Close
		End If
End Sub

End Class
