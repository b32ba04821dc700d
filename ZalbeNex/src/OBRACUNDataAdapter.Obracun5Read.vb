' These routines handle one OBRACUN5 row while the adapter writes changes back to the database.
' ReadRowObracun5 records the statement mode and copies the row's original column values into the
' m__…Original fields. CheckExtendedTableObracun5 looks up the referenced OBUSTAVA and VALUTE
' rows, fills the row's descriptive columns from them and recomputes two derived totals.
' CheckOptimisticConcurrencyObracun5 rereads the stored row under an update lock and compares it
' with those saved originals. ReadRowObracun5 must therefore run before the concurrency check,
' because the check reads Gx_mode and the fields it fills. All three share rowOBRACUN5.
Option Explicit On 

Partial Class OBRACUNDataAdapter
	Inherits MarshalByRefObject
	Implements System.Data.IDataAdapter, IOBRACUNDataAdapter





	''' <summary>
	''' Prepares the shared state for a row: Gx_mode, the snapshot of original values, and
	''' _Gxremove214, which marks a deleted row.
	''' </summary>
	Private Sub ReadRowObracun5()
		' The mode comes from the row state. CheckOptimisticConcurrencyObracun5 returns at once
		' when this yields Insert.
		Gx_mode = Vallevan.Utils.Mode.FromRowState(rowOBRACUN5.RowState)
		' Rows that are not Added keep an Original version holding the values as last loaded or
		' accepted. Comparing against it detects edits made elsewhere since then. Added rows have
		' no Original version, and reading one would throw, so the current values are taken
		' instead.
		If (rowOBRACUN5.RowState <> System.Data.DataRowState.Added) Then
			m__OBRACUNATAOBUSTAVAOriginal = rowOBRACUN5("OBRACUNATAOBUSTAVA", System.Data.DataRowVersion.Original)
			m__POSTOTAKOBUSTAVEOriginal = rowOBRACUN5("POSTOTAKOBUSTAVE", System.Data.DataRowVersion.Original)
			m__IZNOSOBUSTAVEOriginal = rowOBRACUN5("IZNOSOBUSTAVE", System.Data.DataRowVersion.Original)
			m__BROJRATAOBUSTAVEOriginal = rowOBRACUN5("BROJRATAOBUSTAVE", System.Data.DataRowVersion.Original)
			m__IZNOSUVALUTIOriginal = rowOBRACUN5("IZNOSUVALUTI", System.Data.DataRowVersion.Original)
			m__VECOTPLACENOBROJRATAOriginal = rowOBRACUN5("VECOTPLACENOBROJRATA", System.Data.DataRowVersion.Original)
			m__VECOTPLACENOUKUPNIIZNOSOriginal = rowOBRACUN5("VECOTPLACENOUKUPNIIZNOS", System.Data.DataRowVersion.Original)
			m__UKUPNIZNOSKREDITAOriginal = rowOBRACUN5("UKUPNIZNOSKREDITA", System.Data.DataRowVersion.Original)
			m__MOOBUSTAVAUNIQUEOBROriginal = rowOBRACUN5("MOOBUSTAVAUNIQUEOBR", System.Data.DataRowVersion.Original)
			m__POOBUSTAVAUNIQUEOBROriginal = rowOBRACUN5("POOBUSTAVAUNIQUEOBR", System.Data.DataRowVersion.Original)
			m__MZOBUSTAVAUNIQUEOBROriginal = rowOBRACUN5("MZOBUSTAVAUNIQUEOBR", System.Data.DataRowVersion.Original)
			m__PZOBUSTAVAUNIQUEOBROriginal = rowOBRACUN5("PZOBUSTAVAUNIQUEOBR", System.Data.DataRowVersion.Original)
			m__SIFRAOPISAPLACANJAUNIQUEOBROriginal = rowOBRACUN5("SIFRAOPISAPLACANJAUNIQUEOBR", System.Data.DataRowVersion.Original)
			m__OPISPLACANJAUNIQUEOBROriginal = rowOBRACUN5("OPISPLACANJAUNIQUEOBR", System.Data.DataRowVersion.Original)
			m__ISPLACENOKASAOriginal = rowOBRACUN5("ISPLACENOKASA", System.Data.DataRowVersion.Original)
			m__SALDOKASAOriginal = rowOBRACUN5("SALDOKASA", System.Data.DataRowVersion.Original)
			m__IDVALUTAOriginal = rowOBRACUN5("IDVALUTA", System.Data.DataRowVersion.Original)
		Else
			m__OBRACUNATAOBUSTAVAOriginal = rowOBRACUN5("OBRACUNATAOBUSTAVA")
			m__POSTOTAKOBUSTAVEOriginal = rowOBRACUN5("POSTOTAKOBUSTAVE")
			m__IZNOSOBUSTAVEOriginal = rowOBRACUN5("IZNOSOBUSTAVE")
			m__BROJRATAOBUSTAVEOriginal = rowOBRACUN5("BROJRATAOBUSTAVE")
			m__IZNOSUVALUTIOriginal = rowOBRACUN5("IZNOSUVALUTI")
			m__VECOTPLACENOBROJRATAOriginal = rowOBRACUN5("VECOTPLACENOBROJRATA")
			m__VECOTPLACENOUKUPNIIZNOSOriginal = rowOBRACUN5("VECOTPLACENOUKUPNIIZNOS")
			m__UKUPNIZNOSKREDITAOriginal = rowOBRACUN5("UKUPNIZNOSKREDITA")
			m__MOOBUSTAVAUNIQUEOBROriginal = rowOBRACUN5("MOOBUSTAVAUNIQUEOBR")
			m__POOBUSTAVAUNIQUEOBROriginal = rowOBRACUN5("POOBUSTAVAUNIQUEOBR")
			m__MZOBUSTAVAUNIQUEOBROriginal = rowOBRACUN5("MZOBUSTAVAUNIQUEOBR")
			m__PZOBUSTAVAUNIQUEOBROriginal = rowOBRACUN5("PZOBUSTAVAUNIQUEOBR")
			m__SIFRAOPISAPLACANJAUNIQUEOBROriginal = rowOBRACUN5("SIFRAOPISAPLACANJAUNIQUEOBR")
			m__OPISPLACANJAUNIQUEOBROriginal = rowOBRACUN5("OPISPLACANJAUNIQUEOBR")
			m__ISPLACENOKASAOriginal = rowOBRACUN5("ISPLACENOKASA")
			m__SALDOKASAOriginal = rowOBRACUN5("SALDOKASA")
			m__IDVALUTAOriginal = rowOBRACUN5("IDVALUTA")
		End If
		' Current values of a Deleted DataRow cannot be read. The row is replaced by a clone built
		' from its original values so later steps can still read its key columns. The snapshot
		' above already came from the Original version.
		_Gxremove214 = (rowOBRACUN5.RowState = System.Data.DataRowState.Deleted)
		If (_Gxremove214) Then
			rowOBRACUN5 = CType(Vallevan.Utils.DataSetUtil.CloneOriginalDataRow(rowOBRACUN5), OBRACUNDataSet.OBRACUN5Row)
		End If
	End Sub

	''' <summary>
	''' Recomputes the two derived columns from the helper results plus the row's own amounts. For
	''' example, if BrRataDoZadObr returns 3 and VECOTPLACENOBROJRATA is 2, BRRATADOSADA becomes 5.
	''' If ObsDoZadObr returns 100, VECOTPLACENOUKUPNIIZNOS is 50 and SALDOKASA is 10,
	''' DOSADAOBUSTAVLJENO becomes 160.
	''' </summary>
	Private Sub OnLoadActionsObracun5()
		rowOBRACUN5.BRRATADOSADA = VGHelper.VGOD.BrRataDoZadObr(rowOBRACUN5.IDOBRACUN, rowOBRACUN5.IDRADNIK, rowOBRACUN5.IDOBUSTAVA, rowOBRACUN5.VRSTAOBUSTAVE, Configuration.ConnectionString.ToString(), rowOBRACUN5.DATUMUGOVORA) + rowOBRACUN5.VECOTPLACENOBROJRATA
		rowOBRACUN5.DOSADAOBUSTAVLJENO = VGHelper.VGOD.ObsDoZadObr(rowOBRACUN5.IDOBRACUN, rowOBRACUN5.IDRADNIK, rowOBRACUN5.IDOBUSTAVA, rowOBRACUN5.VRSTAOBUSTAVE, Configuration.ConnectionString.ToString(), rowOBRACUN5.DATUMUGOVORA) + rowOBRACUN5.VECOTPLACENOUKUPNIIZNOS + rowOBRACUN5.SALDOKASA
	End Sub

	''' <summary>
	''' Checks the row's foreign keys against OBUSTAVA and VALUTE and copies the referenced columns
	''' into the row. It then recomputes the same totals as OnLoadActionsObracun5, using the
	''' refreshed VRSTAOBUSTAVE.
	''' </summary>
	Private Sub CheckExtendedTableObracun5()
		Dim cmdExtTable_OBUSTAVA1 As Vallevan.Data.ReadOnlyCommand
		Dim cmdExtTable_VALUTE1 As Vallevan.Data.ReadOnlyCommand

		Dim connExtTable_OBUSTAVA1 As Vallevan.Data.ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		cmdExtTable_OBUSTAVA1 = connExtTable_OBUSTAVA1.GetCommand("SELECT [NAZIVOBUSTAVA], [VBDIOBUSTAVA], [ZRNOBUSTAVA], [PRIMATELJOBUSTAVA1], [PRIMATELJOBUSTAVA2], [PRIMATELJOBUSTAVA3], [VRSTAOBUSTAVE] FROM [OBUSTAVA] (NOLOCK) WHERE [IDOBUSTAVA] = @IDOBUSTAVA ", False)
		' The parameter is added only when the command has none. A command that already carries it
		' is reused with just its value replaced.
		If cmdExtTable_OBUSTAVA1.IDbCommand.Parameters.Count = 0 Then
			cmdExtTable_OBUSTAVA1.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDOBUSTAVA", System.Data.SqlDbType.Int))
		End If
		cmdExtTable_OBUSTAVA1.SetParameter(0, rowOBRACUN5("IDOBUSTAVA"))
		Dim dataReaderOBUSTAVA1 As System.Data.IDataReader
		dataReaderOBUSTAVA1 = cmdExtTable_OBUSTAVA1.FetchData()
		' A missing OBUSTAVA row is a foreign-key violation. The reader and connection are closed
		' before throwing, because nothing after the throw would release them.
		If Not cmdExtTable_OBUSTAVA1.HasMoreRows Then
			dataReaderOBUSTAVA1.Close()
			dsDefault.CloseConnection(connExtTable_OBUSTAVA1)
			Throw New OBUSTAVAForeignKeyNotFoundException( _
			System.String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("inex"), New Object(){"OBUSTAVA"}))
		End If
		rowOBRACUN5("NAZIVOBUSTAVA") = dsDefault.Db.GetString(dataReaderOBUSTAVA1, 0)
		rowOBRACUN5("VBDIOBUSTAVA") = dsDefault.Db.GetString(dataReaderOBUSTAVA1, 1)
		rowOBRACUN5("ZRNOBUSTAVA") = dsDefault.Db.GetString(dataReaderOBUSTAVA1, 2)
		rowOBRACUN5("PRIMATELJOBUSTAVA1") = dsDefault.Db.GetString(dataReaderOBUSTAVA1, 3)
		rowOBRACUN5("PRIMATELJOBUSTAVA2") = dsDefault.Db.GetString(dataReaderOBUSTAVA1, 4)
		rowOBRACUN5("PRIMATELJOBUSTAVA3") = dsDefault.Db.GetString(dataReaderOBUSTAVA1, 5)
		' VRSTAOBUSTAVE is overwritten from OBUSTAVA. This must happen before the helper calls at
		' the end, which take it as an argument.
		rowOBRACUN5("VRSTAOBUSTAVE") = dsDefault.Db.GetInt16(dataReaderOBUSTAVA1, 6)
		dataReaderOBUSTAVA1.Close()
		dsDefault.CloseConnection(connExtTable_OBUSTAVA1)

		' IDVALUTA is optional. When it is null, the currency name is blanked and the rate is set
		' to 0 without querying.
		If Not rowOBRACUN5.IsIDVALUTANull() Then
			Dim connExtTable_VALUTE1 As Vallevan.Data.ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
			cmdExtTable_VALUTE1 = connExtTable_VALUTE1.GetCommand("SELECT [NAZIVVALUTA], [TECAJ] FROM [VALUTE] (NOLOCK) WHERE [IDVALUTA] = @IDVALUTA ", False)
			If cmdExtTable_VALUTE1.IDbCommand.Parameters.Count = 0 Then
				cmdExtTable_VALUTE1.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDVALUTA", System.Data.SqlDbType.Int))
			End If
			cmdExtTable_VALUTE1.SetParameter(0, rowOBRACUN5("IDVALUTA"))
			Dim dataReaderVALUTE1 As System.Data.IDataReader
			dataReaderVALUTE1 = cmdExtTable_VALUTE1.FetchData()
			If Not cmdExtTable_VALUTE1.HasMoreRows Then
				' An IDVALUTA of 0 with no matching row counts as "no currency" and gets the same
				' blank name and zero rate as a null id. Any other unmatched id throws.
				If 0 <> rowOBRACUN5.IDVALUTA Then
					dataReaderVALUTE1.Close()
					dsDefault.CloseConnection(connExtTable_VALUTE1)
					Throw New VALUTEForeignKeyNotFoundException( _
					System.String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("inex"), New Object(){"VALUTE"}))
				End If
				rowOBRACUN5("NAZIVVALUTA") = ""
				rowOBRACUN5("TECAJ") = 0
			Else
				rowOBRACUN5("NAZIVVALUTA") = dsDefault.Db.GetString(dataReaderVALUTE1, 0)
				rowOBRACUN5("TECAJ") = dsDefault.Db.GetDecimal(dataReaderVALUTE1, 1)
			End If
			dataReaderVALUTE1.Close()
			dsDefault.CloseConnection(connExtTable_VALUTE1)
		Else
			rowOBRACUN5("NAZIVVALUTA") = ""
			rowOBRACUN5("TECAJ") = 0
		End If		
		connExtTable_OBUSTAVA1.Close()

		' Same computation as OnLoadActionsObracun5. It is repeated here so the totals reflect the
		' VRSTAOBUSTAVE just read from OBUSTAVA.
		rowOBRACUN5.BRRATADOSADA = VGHelper.VGOD.BrRataDoZadObr(rowOBRACUN5.IDOBRACUN, rowOBRACUN5.IDRADNIK, rowOBRACUN5.IDOBUSTAVA, rowOBRACUN5.VRSTAOBUSTAVE, Configuration.ConnectionString.ToString(), rowOBRACUN5.DATUMUGOVORA) + rowOBRACUN5.VECOTPLACENOBROJRATA
		rowOBRACUN5.DOSADAOBUSTAVLJENO = VGHelper.VGOD.ObsDoZadObr(rowOBRACUN5.IDOBRACUN, rowOBRACUN5.IDRADNIK, rowOBRACUN5.IDOBUSTAVA, rowOBRACUN5.VRSTAOBUSTAVE, Configuration.ConnectionString.ToString(), rowOBRACUN5.DATUMUGOVORA) + rowOBRACUN5.VECOTPLACENOUKUPNIIZNOS + rowOBRACUN5.SALDOKASA

	End Sub

	''' <summary>
	''' Throws OBRACUN5DataLockedException if the stored row is locked. Throws
	''' OBRACUN5DataChangedException if the row is gone or any compared column differs from the
	''' snapshot taken in ReadRowObracun5.
	''' </summary>
	Private Sub CheckOptimisticConcurrencyObracun5()
		Dim dataReaderOBRACUN5 As System.Data.IDataReader
		Dim cmdCheckOpCc_OBRACUN5 As Vallevan.Data.ReadWriteCommand

		' An insert has no stored row to compare against.
		If Gx_mode = System.Data.StatementType.Insert Then
			Return
		End If
		' UPDLOCK keeps an update lock on the matched row, so it cannot change between this check
		' and the write that follows. The reads below use column positions in this SELECT: 0–2 are
		' key columns, 3–18 are compared values, 19 is IDOBUSTAVA and 20 is IDVALUTA. Reordering
		' the list breaks every index below.
		cmdCheckOpCc_OBRACUN5 = connDefault.GetCommand("SELECT [IDOBRACUN], [IDRADNIK], [DATUMUGOVORA], [OBRACUNATAOBUSTAVA], [POSTOTAKOBUSTAVE], [IZNOSOBUSTAVE], [BROJRATAOBUSTAVE], [IZNOSUVALUTI], [VECOTPLACENOBROJRATA], [VECOTPLACENOUKUPNIIZNOS], [UKUPNIZNOSKREDITA], [MOOBUSTAVAUNIQUEOBR], [POOBUSTAVAUNIQUEOBR], [MZOBUSTAVAUNIQUEOBR], [PZOBUSTAVAUNIQUEOBR], [SIFRAOPISAPLACANJAUNIQUEOBR], [OPISPLACANJAUNIQUEOBR], [ISPLACENOKASA], [SALDOKASA], [IDOBUSTAVA], [IDVALUTA] FROM [OBRACUN5] (UPDLOCK) WHERE [IDOBRACUN] = @IDOBRACUN AND [IDRADNIK] = @IDRADNIK AND [IDOBUSTAVA] = @IDOBUSTAVA AND [DATUMUGOVORA] = @DATUMUGOVORA ", False)
		If (cmdCheckOpCc_OBRACUN5.IDbCommand.Parameters.Count = 0) Then
			cmdCheckOpCc_OBRACUN5.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDOBRACUN", System.Data.SqlDbType.NVarChar, 11))
			cmdCheckOpCc_OBRACUN5.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDRADNIK", System.Data.SqlDbType.Int))
			cmdCheckOpCc_OBRACUN5.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDOBUSTAVA", System.Data.SqlDbType.Int))
			cmdCheckOpCc_OBRACUN5.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@DATUMUGOVORA", System.Data.SqlDbType.DateTime))
		End If
		cmdCheckOpCc_OBRACUN5.SetParameter(0, rowOBRACUN5("IDOBRACUN"))
		cmdCheckOpCc_OBRACUN5.SetParameter(1, rowOBRACUN5("IDRADNIK"))
		cmdCheckOpCc_OBRACUN5.SetParameter(2, rowOBRACUN5("IDOBUSTAVA"))
		' DATUMUGOVORA is part of the four-column key, so its value must match the stored date for
		' the row to be found.
		cmdCheckOpCc_OBRACUN5.SetParameterDateObject(3, rowOBRACUN5("DATUMUGOVORA"))
		dataReaderOBRACUN5 = cmdCheckOpCc_OBRACUN5.FetchData
		' If the row is locked by another session, the check fails with the "lock" message instead
		' of waiting.
		If cmdCheckOpCc_OBRACUN5.Locked Then
			dataReaderOBRACUN5.Close()
			Throw New OBRACUN5DataLockedException( _
			System.String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("lock"), New Object(){"OBRACUN5"}))
		End If
		' _Condition accumulates any mismatch. Each later group of comparisons runs only while it
		' is still False, so reading stops at the first difference.
		_Condition = False
		If cmdCheckOpCc_OBRACUN5.HasMoreRows Then
			' Decimal columns are compared with Equals against the boxed original, so both the
			' value and the boxed type must agree.
			If Not m__OBRACUNATAOBUSTAVAOriginal.Equals(dsDefault.Db.GetDecimal(dataReaderOBRACUN5, 3)) OrElse _
				Not m__POSTOTAKOBUSTAVEOriginal.Equals(dsDefault.Db.GetDecimal(dataReaderOBRACUN5, 4)) OrElse _
				Not m__IZNOSOBUSTAVEOriginal.Equals(dsDefault.Db.GetDecimal(dataReaderOBRACUN5, 5)) OrElse _
				Not m__BROJRATAOBUSTAVEOriginal.Equals(dsDefault.Db.GetDecimal(dataReaderOBRACUN5, 6)) OrElse _
				Not m__IZNOSUVALUTIOriginal.Equals(dsDefault.Db.GetDecimal(dataReaderOBRACUN5, 7)) Then
					_Condition = True
			End If
		Else
			' No stored row under the key means another user deleted it. This is reported as a
			' change, and the reader is not read further.
			_Condition = True
		End If
		If Not _Condition Then
			' The text columns go through ObjectStringEquals rather than Equals.
			If Not m__VECOTPLACENOBROJRATAOriginal.Equals(dsDefault.Db.GetDecimal(dataReaderOBRACUN5, 8)) OrElse _
				Not m__VECOTPLACENOUKUPNIIZNOSOriginal.Equals(dsDefault.Db.GetDecimal(dataReaderOBRACUN5, 9)) OrElse _
				Not m__UKUPNIZNOSKREDITAOriginal.Equals(dsDefault.Db.GetDecimal(dataReaderOBRACUN5, 10)) OrElse _
				Not Vallevan.Utils.StringUtil.ObjectStringEquals(m__MOOBUSTAVAUNIQUEOBROriginal,dsDefault.Db.GetString(dataReaderOBRACUN5, 11)) OrElse _
				Not Vallevan.Utils.StringUtil.ObjectStringEquals(m__POOBUSTAVAUNIQUEOBROriginal,dsDefault.Db.GetString(dataReaderOBRACUN5, 12)) Then
					_Condition = True
			End If
		End If
		If Not _Condition Then
			If Not Vallevan.Utils.StringUtil.ObjectStringEquals(m__MZOBUSTAVAUNIQUEOBROriginal,dsDefault.Db.GetString(dataReaderOBRACUN5, 13)) OrElse _
				Not Vallevan.Utils.StringUtil.ObjectStringEquals(m__PZOBUSTAVAUNIQUEOBROriginal,dsDefault.Db.GetString(dataReaderOBRACUN5, 14)) OrElse _
				Not Vallevan.Utils.StringUtil.ObjectStringEquals(m__SIFRAOPISAPLACANJAUNIQUEOBROriginal,dsDefault.Db.GetString(dataReaderOBRACUN5, 15)) OrElse _
				Not Vallevan.Utils.StringUtil.ObjectStringEquals(m__OPISPLACANJAUNIQUEOBROriginal,dsDefault.Db.GetString(dataReaderOBRACUN5, 16)) OrElse _
				Not m__ISPLACENOKASAOriginal.Equals(dsDefault.Db.GetDecimal(dataReaderOBRACUN5, 17)) Then
					_Condition = True
			End If
		End If
		' OrElse short-circuits: once _Condition is True, the reader is not touched, which matters
		' when no row was returned. Otherwise SALDOKASA at 18 and IDVALUTA at 20 are checked last.
		' Position 19, IDOBUSTAVA, is a key column and is skipped.
		If _Condition OrElse _
			Not m__SALDOKASAOriginal.Equals(dsDefault.Db.GetDecimal(dataReaderOBRACUN5, 18)) OrElse _
			Not m__IDVALUTAOriginal.Equals(dsDefault.Db.GetInt32(dataReaderOBRACUN5, 20)) Then
			dataReaderOBRACUN5.Close()
			Throw New OBRACUN5DataChangedException( _
			System.String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), New Object(){"OBRACUN5"}))
		End If
		' The reader is closed on the success path as well. Each throw above closes it first.
		dataReaderOBRACUN5.Close()
	End Sub




End Class
