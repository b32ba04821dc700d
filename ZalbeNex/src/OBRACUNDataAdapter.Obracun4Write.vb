' Writes single rows of the OBRACUN4 table (keyed by IDOBRACUN, IDRADNIK and IDPOREZ) through the
' shared rowOBRACUN4 field, and reads them back with a forward-only cursor. Insert, update and
' delete each run checks, raise the updating event through AfterConfirmObracun4 with the current
' Gx_mode, execute one parameterized statement and then raise the updated event. Before a delete,
' the row's tax description columns are refreshed from POREZ. The scan methods share the
' connection, command and reader fields, so ScanStart must run before ScanNext or SkipNext, and
' ScanEnd must run last to release them. ReadRowObracun3 prepares rowOBRACUN3 and its original
' values before it is written.
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports Vallevan.Data

Partial Public Class OBRACUNDataAdapter
	Inherits MarshalByRefObject

	' Typed dataset that will be filled with the data.

	' One datarow that will contain the data to be updated.

	' One datarow that will contain the data to be updated.

	' To know if at least one row was found for the current cursor
	''' <summary>
	''' True while the OBRACUN3 row being read is a deleted one.
	''' </summary>


	Private Sub InsertObracun4()
		' The checks and the updating event all run before the INSERT, so a handler or check that
		' throws stops the write. The event carries Gx_mode as the caller left it, because this
		' method does not set the mode itself.
		CheckExtendedTableObracun4()
		CheckOptimisticConcurrencyObracun4()
		AfterConfirmObracun4()
		Dim stmt As ReadWriteCommand = connDefault.GetCommand("INSERT INTO [OBRACUN4] ([NAZIVPOREZ], [STOPAPOREZA], [POREZMJESECNO], [MOPOREZ], [POPOREZ], [MZPOREZ], [PZPOREZ], [PRIMATELJPOREZ1], [PRIMATELJPOREZ2], [SIFRAOPISAPLACANJAPOREZ], [OPISPLACANJAPOREZ], [IDOBRACUN], [IDRADNIK], [OBRACUNATIPOREZ], [OSNOVICAPOREZ], [IDPOREZ]) VALUES (@NAZIVPOREZ, @STOPAPOREZA, @POREZMJESECNO, @MOPOREZ, @POPOREZ, @MZPOREZ, @PZPOREZ, @PRIMATELJPOREZ1, @PRIMATELJPOREZ2, @SIFRAOPISAPLACANJAPOREZ, @OPISPLACANJAPOREZ, @IDOBRACUN, @IDRADNIK, @OBRACUNATIPOREZ, @OSNOVICAPOREZ, @IDPOREZ)", False)
		' Parameters are created only while the command has none; later calls reuse them and only
		' assign values. The order of the Add calls must match the positional SetParameter indices
		' below.
		If stmt.IDbCommand.Parameters.Count = 0 Then
			stmt.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@NAZIVPOREZ", SqlDbType.NVarChar, 50))
			stmt.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@STOPAPOREZA", SqlDbType.Decimal))
			stmt.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@POREZMJESECNO", SqlDbType.Decimal))
			stmt.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@MOPOREZ", SqlDbType.NVarChar, 2))
			stmt.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@POPOREZ", SqlDbType.NVarChar, 22))
			stmt.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@MZPOREZ", SqlDbType.NVarChar, 2))
			stmt.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@PZPOREZ", SqlDbType.NVarChar, 22))
			stmt.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@PRIMATELJPOREZ1", SqlDbType.NVarChar, 20))
			stmt.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@PRIMATELJPOREZ2", SqlDbType.NVarChar, 20))
			stmt.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@SIFRAOPISAPLACANJAPOREZ", SqlDbType.NVarChar, 2))
			stmt.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@OPISPLACANJAPOREZ", SqlDbType.NVarChar, 36))
			stmt.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDOBRACUN", SqlDbType.NVarChar, 11))
			stmt.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDRADNIK", SqlDbType.Int))
			stmt.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@OBRACUNATIPOREZ", SqlDbType.Decimal))
			stmt.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@OSNOVICAPOREZ", SqlDbType.Decimal))
			stmt.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDPOREZ", SqlDbType.Int))
		End If
		' Index n here is the nth parameter added above, so IDOBRACUN is index 11 and IDPOREZ is
		' index 15, following the column order of the VALUES list.
		stmt.SetParameter(0, rowOBRACUN4("NAZIVPOREZ"))
		stmt.SetParameter(1, rowOBRACUN4("STOPAPOREZA"))
		stmt.SetParameter(2, rowOBRACUN4("POREZMJESECNO"))
		stmt.SetParameter(3, rowOBRACUN4("MOPOREZ"))
		stmt.SetParameter(4, rowOBRACUN4("POPOREZ"))
		stmt.SetParameter(5, rowOBRACUN4("MZPOREZ"))
		stmt.SetParameter(6, rowOBRACUN4("PZPOREZ"))
		stmt.SetParameter(7, rowOBRACUN4("PRIMATELJPOREZ1"))
		stmt.SetParameter(8, rowOBRACUN4("PRIMATELJPOREZ2"))
		stmt.SetParameter(9, rowOBRACUN4("SIFRAOPISAPLACANJAPOREZ"))
		stmt.SetParameter(10, rowOBRACUN4("OPISPLACANJAPOREZ"))
		stmt.SetParameter(11, rowOBRACUN4("IDOBRACUN"))
		stmt.SetParameter(12, rowOBRACUN4("IDRADNIK"))
		stmt.SetParameter(13, rowOBRACUN4("OBRACUNATIPOREZ"))
		stmt.SetParameter(14, rowOBRACUN4("OSNOVICAPOREZ"))
		stmt.SetParameter(15, rowOBRACUN4("IDPOREZ"))
		stmt.ExecuteStmt()
		' On a duplicate key the method throws before the updated event, so handlers are told only
		' about inserts that succeeded.
		If stmt.DupKey Then
			Throw New OBRACUN4DuplicateKeyException(resourceManager.GetString("noupdate"))
		End If
		OnOBRACUN4Updated(New OBRACUN4EventArgs(rowOBRACUN4, StatementType.Insert))
		EndLevelObracun4()
	End Sub

	Private Sub UpdateObracun4()
		CheckExtendedTableObracun4()
		CheckOptimisticConcurrencyObracun4()
		AfterConfirmObracun4()
		' The three key columns are not in the SET list and only select the row, so a key changed
		' in rowOBRACUN4 makes the UPDATE target a different row.
		Dim stmt As ReadWriteCommand = connDefault.GetCommand("UPDATE [OBRACUN4] SET [NAZIVPOREZ]=@NAZIVPOREZ, [STOPAPOREZA]=@STOPAPOREZA, [POREZMJESECNO]=@POREZMJESECNO, [MOPOREZ]=@MOPOREZ, [POPOREZ]=@POPOREZ, [MZPOREZ]=@MZPOREZ, [PZPOREZ]=@PZPOREZ, [PRIMATELJPOREZ1]=@PRIMATELJPOREZ1, [PRIMATELJPOREZ2]=@PRIMATELJPOREZ2, [SIFRAOPISAPLACANJAPOREZ]=@SIFRAOPISAPLACANJAPOREZ, [OPISPLACANJAPOREZ]=@OPISPLACANJAPOREZ, [OBRACUNATIPOREZ]=@OBRACUNATIPOREZ, [OSNOVICAPOREZ]=@OSNOVICAPOREZ  WHERE [IDOBRACUN] = @IDOBRACUN AND [IDRADNIK] = @IDRADNIK AND [IDPOREZ] = @IDPOREZ", False)
		If stmt.IDbCommand.Parameters.Count = 0 Then
			stmt.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@NAZIVPOREZ", SqlDbType.NVarChar, 50))
			stmt.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@STOPAPOREZA", SqlDbType.Decimal))
			stmt.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@POREZMJESECNO", SqlDbType.Decimal))
			stmt.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@MOPOREZ", SqlDbType.NVarChar, 2))
			stmt.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@POPOREZ", SqlDbType.NVarChar, 22))
			stmt.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@MZPOREZ", SqlDbType.NVarChar, 2))
			stmt.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@PZPOREZ", SqlDbType.NVarChar, 22))
			stmt.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@PRIMATELJPOREZ1", SqlDbType.NVarChar, 20))
			stmt.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@PRIMATELJPOREZ2", SqlDbType.NVarChar, 20))
			stmt.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@SIFRAOPISAPLACANJAPOREZ", SqlDbType.NVarChar, 2))
			stmt.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@OPISPLACANJAPOREZ", SqlDbType.NVarChar, 36))
			' Unlike the insert, the key parameters come last here, so SetParameter indices 13 to
			' 15 are IDOBRACUN, IDRADNIK and IDPOREZ.
			stmt.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@OBRACUNATIPOREZ", SqlDbType.Decimal))
			stmt.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@OSNOVICAPOREZ", SqlDbType.Decimal))
			stmt.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDOBRACUN", SqlDbType.NVarChar, 11))
			stmt.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDRADNIK", SqlDbType.Int))
			stmt.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDPOREZ", SqlDbType.Int))
		End If
		stmt.SetParameter(0, rowOBRACUN4("NAZIVPOREZ"))
		stmt.SetParameter(1, rowOBRACUN4("STOPAPOREZA"))
		stmt.SetParameter(2, rowOBRACUN4("POREZMJESECNO"))
		stmt.SetParameter(3, rowOBRACUN4("MOPOREZ"))
		stmt.SetParameter(4, rowOBRACUN4("POPOREZ"))
		stmt.SetParameter(5, rowOBRACUN4("MZPOREZ"))
		stmt.SetParameter(6, rowOBRACUN4("PZPOREZ"))
		stmt.SetParameter(7, rowOBRACUN4("PRIMATELJPOREZ1"))
		stmt.SetParameter(8, rowOBRACUN4("PRIMATELJPOREZ2"))
		stmt.SetParameter(9, rowOBRACUN4("SIFRAOPISAPLACANJAPOREZ"))
		stmt.SetParameter(10, rowOBRACUN4("OPISPLACANJAPOREZ"))
		stmt.SetParameter(11, rowOBRACUN4("OBRACUNATIPOREZ"))
		stmt.SetParameter(12, rowOBRACUN4("OSNOVICAPOREZ"))
		stmt.SetParameter(13, rowOBRACUN4("IDOBRACUN"))
		stmt.SetParameter(14, rowOBRACUN4("IDRADNIK"))
		stmt.SetParameter(15, rowOBRACUN4("IDPOREZ"))
		stmt.ExecuteStmt()
		OnOBRACUN4Updated(New OBRACUN4EventArgs(rowOBRACUN4, StatementType.Update))
		EndLevelObracun4()
	End Sub


	Private Sub DeleteObracun4()
' The mode is set before the checks so that the updating event raised by AfterConfirmObracun4
' reports Delete.
Gx_mode = StatementType.Delete
		CheckOptimisticConcurrencyObracun4()
		' The POREZ columns are copied into the row before the event, so delete handlers see the
		' current tax description and not a possibly stale one.
		OnDeleteControlsObracun4()
		AfterConfirmObracun4()
		Dim stmt As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [OBRACUN4]  WHERE [IDOBRACUN] = @IDOBRACUN AND [IDRADNIK] = @IDRADNIK AND [IDPOREZ] = @IDPOREZ", False)
		If stmt.IDbCommand.Parameters.Count = 0 Then
			stmt.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDOBRACUN", SqlDbType.NVarChar, 11))
			stmt.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDRADNIK", SqlDbType.Int))
			stmt.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDPOREZ", SqlDbType.Int))
		End If
		stmt.ErrorMask = ErrorMask.NotExists
		stmt.SetParameter(0, rowOBRACUN4("IDOBRACUN"))
		stmt.SetParameter(1, rowOBRACUN4("IDRADNIK"))
		stmt.SetParameter(2, rowOBRACUN4("IDPOREZ"))
		stmt.ExecuteStmt()
		' The updated event is raised while the row still holds its values; after DataRow.Delete,
		' an Added row is removed from its table and other rows are marked Deleted.
		OnOBRACUN4Updated(New OBRACUN4EventArgs(rowOBRACUN4, StatementType.Delete))
		rowOBRACUN4.Delete()
		' Gx_mode is saved in sMode83, forced to Delete for EndLevelObracun4, and then restored.
		sMode83 = Gx_mode
		Gx_mode = StatementType.Delete
		EndLevelObracun4()
		Gx_mode = sMode83
	End Sub

	''' <summary>
	''' Looks up the POREZ row for the current IDPOREZ and copies its eleven descriptive columns
	''' into rowOBRACUN4. When no POREZ row matches, the row keeps its existing values. The reader
	''' and connection are closed on return, but not if a read throws.
	''' </summary>
	Private Sub OnDeleteControlsObracun4()
		Dim r As IDataReader
		Dim cm As ReadOnlyCommand
		Dim conn As ReadOnlyConnection
		conn = dsDefault.GetReadOnlyConnection()
		cm = conn.GetCommand("SELECT [NAZIVPOREZ], [STOPAPOREZA], [POREZMJESECNO], [MOPOREZ], [POPOREZ], [MZPOREZ], [PZPOREZ], [PRIMATELJPOREZ1], [PRIMATELJPOREZ2], [SIFRAOPISAPLACANJAPOREZ], [OPISPLACANJAPOREZ] " & _ 
		"FROM [POREZ] (NOLOCK) WHERE [IDPOREZ] = @IDPOREZ ", False)
		If cm.IDbCommand.Parameters.Count = 0 Then
			cm.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDPOREZ", SqlDbType.Int))
		End If
		cm.SetParameter(0, rowOBRACUN4("IDPOREZ"))
		r = cm.FetchData()
		' Reader ordinals follow the SELECT list: 0 is NAZIVPOREZ and 10 is OPISPLACANJAPOREZ.
		If cm.HasMoreRows Then
		rowOBRACUN4("NAZIVPOREZ") = dsDefault.Db.GetString(r, 0)
		rowOBRACUN4("STOPAPOREZA") = dsDefault.Db.GetDecimal(r, 1)
		rowOBRACUN4("POREZMJESECNO") = dsDefault.Db.GetDecimal(r, 2)
		rowOBRACUN4("MOPOREZ") = dsDefault.Db.GetString(r, 3)
		rowOBRACUN4("POPOREZ") = dsDefault.Db.GetString(r, 4)
		rowOBRACUN4("MZPOREZ") = dsDefault.Db.GetString(r, 5)
		rowOBRACUN4("PZPOREZ") = dsDefault.Db.GetString(r, 6)
		rowOBRACUN4("PRIMATELJPOREZ1") = dsDefault.Db.GetString(r, 7)
		rowOBRACUN4("PRIMATELJPOREZ2") = dsDefault.Db.GetString(r, 8)
		rowOBRACUN4("SIFRAOPISAPLACANJAPOREZ") = dsDefault.Db.GetString(r, 9)
		rowOBRACUN4("OPISPLACANJAPOREZ") = dsDefault.Db.GetString(r, 10)
		End If
		r.Close()
		dsDefault.CloseConnection(conn)
	End Sub


	Private Sub EndLevelObracun4()
		If Gx_mode <> StatementType.Insert Then
		End If
	End Sub


	''' <summary>
	''' Opens a read-only connection and a reader over every OBRACUN4 row with the same IDOBRACUN
	''' and IDRADNIK as rowOBRACUN4, ordered by IDPOREZ. Both are kept in fields until
	''' ScanEndObracun4 closes them. ScanLoadObracun4 runs at once and relies on HasMoreRows as
	''' FetchData left it.
	''' </summary>
	Private Sub ScanStartObracun4()
		connOBRACUN4Select2 = dsDefault.GetReadOnlyConnection()
		cmOBRACUN4Select2 = connOBRACUN4Select2.GetCommand("SELECT [IDOBRACUN], [IDRADNIK], [NAZIVPOREZ], [STOPAPOREZA], [POREZMJESECNO], [MOPOREZ], [POPOREZ], [MZPOREZ], [PZPOREZ], " & _ 
		"[PRIMATELJPOREZ1], [PRIMATELJPOREZ2], [SIFRAOPISAPLACANJAPOREZ], [OPISPLACANJAPOREZ], [OBRACUNATIPOREZ], [OSNOVICAPOREZ], [IDPOREZ] " & _
"FROM [OBRACUN4] (NOLOCK) WHERE [IDOBRACUN] = @IDOBRACUN and [IDRADNIK] = @IDRADNIK ORDER BY [IDOBRACUN], [IDRADNIK], [IDPOREZ] ", False)
		If cmOBRACUN4Select2.IDbCommand.Parameters.Count = 0 Then
			cmOBRACUN4Select2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDOBRACUN", SqlDbType.NVarChar, 11))
			cmOBRACUN4Select2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDRADNIK", SqlDbType.Int))
		End If
		cmOBRACUN4Select2.SetParameter(0, rowOBRACUN4("IDOBRACUN"))
		cmOBRACUN4Select2.SetParameter(1, rowOBRACUN4("IDRADNIK"))
OBRACUN4Select2 = cmOBRACUN4Select2.FetchData()
' RcdFound83 is cleared so that it stays 0 when the query returns no rows; ScanLoadObracun4 sets
' it to 1 only when a row is present.
RcdFound83 = 0
		ScanLoadObracun4()
	End Sub

	''' <summary>
	''' Moves the reader forward and stores the result in HasMoreRows, which ScanLoadObracun4 tests
	''' before copying columns.
	''' </summary>
	Private Sub ScanNextObracun4()
cmOBRACUN4Select2.HasMoreRows = OBRACUN4Select2.Read()
RcdFound83 = 0
		ScanLoadObracun4()
	End Sub

	''' <summary>
	''' Moves the cursor forward the same way as ScanNextObracun4 but copies no columns; RcdFound83
	''' only reports whether another row exists.
	''' </summary>
	Private Sub SkipNextObracun4()
cmOBRACUN4Select2.HasMoreRows = OBRACUN4Select2.Read()
RcdFound83 = 0
If cmOBRACUN4Select2.HasMoreRows Then
RcdFound83 = 1
End If
	End Sub

	''' <summary>
	''' Copies reader ordinals 2 to 15 into rowOBRACUN4. Ordinals 0 and 1 (IDOBRACUN, IDRADNIK) are
	''' skipped because they already equal the row values used as query parameters. For example,
	''' ordinal 15 is IDPOREZ, read as Int32. Past the last row, the row is left unchanged.
	''' </summary>
	Private Sub ScanLoadObracun4()
' The mode becomes Select even when no row is loaded, so callers must set Gx_mode again before
' writing.
Gx_mode = StatementType.[Select]
		If cmOBRACUN4Select2.HasMoreRows Then
			RcdFound83 = 1
			rowOBRACUN4("NAZIVPOREZ") = dsDefault.Db.GetString(OBRACUN4Select2, 2)
			rowOBRACUN4("STOPAPOREZA") = dsDefault.Db.GetDecimal(OBRACUN4Select2, 3)
			rowOBRACUN4("POREZMJESECNO") = dsDefault.Db.GetDecimal(OBRACUN4Select2, 4)
			rowOBRACUN4("MOPOREZ") = dsDefault.Db.GetString(OBRACUN4Select2, 5)
			rowOBRACUN4("POPOREZ") = dsDefault.Db.GetString(OBRACUN4Select2, 6)
			rowOBRACUN4("MZPOREZ") = dsDefault.Db.GetString(OBRACUN4Select2, 7)
			rowOBRACUN4("PZPOREZ") = dsDefault.Db.GetString(OBRACUN4Select2, 8)
			rowOBRACUN4("PRIMATELJPOREZ1") = dsDefault.Db.GetString(OBRACUN4Select2, 9)
			rowOBRACUN4("PRIMATELJPOREZ2") = dsDefault.Db.GetString(OBRACUN4Select2, 10)
			rowOBRACUN4("SIFRAOPISAPLACANJAPOREZ") = dsDefault.Db.GetString(OBRACUN4Select2, 11)
			rowOBRACUN4("OPISPLACANJAPOREZ") = dsDefault.Db.GetString(OBRACUN4Select2, 12)
			rowOBRACUN4("OBRACUNATIPOREZ") = dsDefault.Db.GetDecimal(OBRACUN4Select2, 13)
			rowOBRACUN4("OSNOVICAPOREZ") = dsDefault.Db.GetDecimal(OBRACUN4Select2, 14)
			rowOBRACUN4("IDPOREZ") = dsDefault.Db.GetInt32(OBRACUN4Select2, 15)
		End If
	End Sub

	''' <summary>
	''' Closes the reader before returning its connection; calling this without ScanStartObracun4
	''' first fails on the unset fields.
	''' </summary>
	Private Sub ScanEndObracun4()
OBRACUN4Select2.Close()
dsDefault.CloseConnection(connOBRACUN4Select2)
	End Sub

	''' <summary>
	''' Raises the updating event with the shared row and the current Gx_mode, so each write path
	''' must set the mode before calling this.
	''' </summary>
	Private Sub AfterConfirmObracun4()
		OnOBRACUN4Updating(New OBRACUN4EventArgs(rowOBRACUN4, Gx_mode))
	End Sub

	''' <summary>
	''' Adds the shared row to the OBRACUN4 table of the typed dataset.
	''' </summary>
	Private Sub AddRowObracun4()
		OBRACUNSet.OBRACUN4.AddOBRACUN4Row(rowOBRACUN4)
	End Sub

	Private Sub LoadRowObracun3()
		AddRowObracun3()
	End Sub

	Private Sub ReadRowObracun3()
' The mode comes from the row state, so Added, Modified and Deleted rows map to the statement that
' will write them.
Gx_mode = Vallevan.Utils.Mode.FromRowState(rowOBRACUN3.RowState)
' An Added row has no Original version in ADO.NET, so its current values serve as the originals;
' every other state, including Deleted, reads the Original version.
If rowOBRACUN3.RowState <> DataRowState.Added Then
m__OBRACUNATIDOPRINOSOriginal = rowOBRACUN3("OBRACUNATIDOPRINOS", DataRowVersion.Original)
m__OSNOVICADOPRINOSOriginal = rowOBRACUN3("OSNOVICADOPRINOS", DataRowVersion.Original)
Else
m__OBRACUNATIDOPRINOSOriginal = rowOBRACUN3("OBRACUNATIDOPRINOS")
m__OSNOVICADOPRINOSOriginal = rowOBRACUN3("OSNOVICADOPRINOS")
End If
		' A Deleted row's current values cannot be read, so it is replaced by a clone built from
		' its original values, and _Gxremove179 records that the row was deleted.
		_Gxremove179 = (rowOBRACUN3.RowState = DataRowState.Deleted)
		If _Gxremove179 Then
			rowOBRACUN3 = CType(Vallevan.Utils.DataSetUtil.CloneOriginalDataRow(rowOBRACUN3), OBRACUNDataSet.OBRACUN3Row)
		End If
	End Sub

End Class
