' Loads, checks and writes the child rows of a RADNIK record held in the RADNIK4 and RADNIK3
' tables, using the shared row fields rowRADNIK4 and rowRADNIK3 together with Gx_mode. Reading
' runs as a scan: a start step opens a read-only connection and a reader filtered by IDRADNIK and
' loads the first row, next and skip steps advance the reader, and an end step closes the reader
' and its connection, so the end step must follow every start. Each load copies the joined lookup
' columns into the row field and sets RcdFound27 or RcdFound26 to 1 only when a row was read.
' RADNIK3 writes check the referenced OSOBNIODBITAK row, lock and re-read the stored row, raise
' the Updating event, run the statement and raise the Updated event, in that order.
Imports System.Data.SqlClient
Imports System.Resources
Imports System.Globalization
Imports Vallevan.Data
Imports Vallevan.Utils

Partial Public Class RADNIKDataAdapter
	Inherits MarshalByRefObject
	Implements IDataAdapter
	Implements IRADNIKDataAdapter

	''' <summary>
	''' Refreshes the lookup columns of rowRADNIK4 from OLAKSICE and then from GRUPEOLAKSICA,
	''' without raising an error when a referenced row is missing.
	''' </summary>
	Private Sub OnDeleteControlsRadnik4()

Dim cmOnDeleteControls As ReadOnlyCommand

Dim reader As IDataReader

		Dim conn As ReadOnlyConnection = dsDefault.GetReadOnlyConnection
		cmOnDeleteControls = conn.GetCommand("SELECT [NAZIVOLAKSICE] AS ZADOLAKSICENAZIVOLAKSICE, [IZNOSOLAKSICE] AS ZADOLAKSICEIZNOSOLAKSICE, [IDGRUPEOLAKSICA] AS ZADOLAKSICEIDGRUPEOLAKSICA FROM [OLAKSICE] (NOLOCK) WHERE [IDOLAKSICE] = @ZADOLAKSICEIDOLAKSICE ", False)
		' Parameters are added only while the command has none, so a command that already carries
		' its parameter does not get a duplicate; values are then set by position.
		If cmOnDeleteControls.IDbCommand.Parameters.Count = 0 Then
			cmOnDeleteControls.IDbCommand.Parameters.Add(New SqlParameter("@ZADOLAKSICEIDOLAKSICE", SqlDbType.Int))
		End If
		cmOnDeleteControls.SetParameter(0, rowRADNIK4("ZADOLAKSICEIDOLAKSICE"))
		reader = cmOnDeleteControls.FetchData()

		' If no OLAKSICE row matches, the three columns keep whatever values they held before.
		If cmOnDeleteControls.HasMoreRows Then
			rowRADNIK4("ZADOLAKSICENAZIVOLAKSICE") = dsDefault.Db.GetString(reader, 0)
			rowRADNIK4("ZADOLAKSICEIZNOSOLAKSICE") = dsDefault.Db.GetDecimal(reader, 1)
			rowRADNIK4("ZADOLAKSICEIDGRUPEOLAKSICA") = dsDefault.Db.GetInt32(reader, 2)
		End If
		reader.Close()
		dsDefault.CloseConnection(conn)


		' The group lookup uses the group id that the first query may just have filled in; when
		' that id is null, both group columns are cleared to DBNull instead of keeping stale
		' values.
		If Not rowRADNIK4.IsZADOLAKSICEIDGRUPEOLAKSICANull() Then
			conn = dsDefault.GetReadOnlyConnection
			cmOnDeleteControls = conn.GetCommand("SELECT [MAXIMALNIIZNOSGRUPE] AS ZADOLAKSICEMAXIMALNIIZNOSGRUPE, [NAZIVGRUPEOLAKSICA] AS ZADOLAKSICENAZIVGRUPEOLAKSICA FROM [GRUPEOLAKSICA] (NOLOCK) WHERE [IDGRUPEOLAKSICA] = @ZADOLAKSICEIDGRUPEOLAKSICA ", False)
			If cmOnDeleteControls.IDbCommand.Parameters.Count = 0 Then
				cmOnDeleteControls.IDbCommand.Parameters.Add(New SqlParameter("@ZADOLAKSICEIDGRUPEOLAKSICA", SqlDbType.Int))
			End If
			cmOnDeleteControls.SetParameter(0, rowRADNIK4("ZADOLAKSICEIDGRUPEOLAKSICA"))

			reader = cmOnDeleteControls.FetchData()
			If cmOnDeleteControls.HasMoreRows Then
				rowRADNIK4("ZADOLAKSICEMAXIMALNIIZNOSGRUPE") = dsDefault.Db.GetDecimal(reader, 0)
				rowRADNIK4("ZADOLAKSICENAZIVGRUPEOLAKSICA") = dsDefault.Db.GetString(reader, 1)
			End If
			reader.Close()
			dsDefault.CloseConnection(conn)
		Else
			rowRADNIK4("ZADOLAKSICEMAXIMALNIIZNOSGRUPE") = Convert.DBNull
			rowRADNIK4("ZADOLAKSICENAZIVGRUPEOLAKSICA") = Convert.DBNull
		End If

	End Sub
	Private Sub EndLevelRadnik4()

		If Gx_mode <> System.Data.StatementType.Insert Then

		End If


	End Sub
	''' <summary>
	''' The connection and reader are kept in fields until ScanEndRadnik4 runs. The INNER JOIN drops
	''' RADNIK4 rows that have no matching OLAKSICE row, while the LEFT JOIN keeps rows whose
	''' benefit has no group, and those rows read null group columns.
	''' </summary>
	Private Sub ScanStartRadnik4()

		connRADNIK4Select2 = dsDefault.GetReadOnlyConnection
		cmRADNIK4Select2 = connRADNIK4Select2.GetCommand("SELECT T1.[IDRADNIK], T3.[MAXIMALNIIZNOSGRUPE] AS ZADOLAKSICEMAXIMALNIIZNOSGRUPE, T3.[NAZIVGRUPEOLAKSICA] AS ZADOLAKSICENAZIVGRUPEOLAKSICA, T2.[NAZIVOLAKSICE] AS ZADOLAKSICENAZIVOLAKSICE, T2.[IZNOSOLAKSICE] AS ZADOLAKSICEIZNOSOLAKSICE, T1.[POZIVNABROJZADISKETU], T1.[ZADOLAKSICEIDOLAKSICE] AS ZADOLAKSICEIDOLAKSICE, T2.[IDGRUPEOLAKSICA] AS ZADOLAKSICEIDGRUPEOLAKSICA FROM (([RADNIK4] T1 (NOLOCK) INNER JOIN [OLAKSICE] T2 (NOLOCK) ON T2.[IDOLAKSICE] = T1.[ZADOLAKSICEIDOLAKSICE]) LEFT JOIN [GRUPEOLAKSICA] T3 (NOLOCK) ON T3.[IDGRUPEOLAKSICA] = T2.[IDGRUPEOLAKSICA]) WHERE T1.[IDRADNIK] = @IDRADNIK ORDER BY T1.[IDRADNIK], T1.[ZADOLAKSICEIDOLAKSICE] ", False)
		If cmRADNIK4Select2.IDbCommand.Parameters.Count = 0 Then
			cmRADNIK4Select2.IDbCommand.Parameters.Add(New SqlParameter("@IDRADNIK", SqlDbType.Int))
		End If
		cmRADNIK4Select2.SetParameter(0, rowRADNIK4("IDRADNIK"))
		RADNIK4Select2 = cmRADNIK4Select2.FetchData()

		RcdFound27 = 0
		' ScanLoadRadnik4 reads the reader without calling Read, so FetchData must leave it on its
		' first row with HasMoreRows set to match.
		ScanLoadRadnik4()

	End Sub
	Private Sub ScanNextRadnik4()

		' The result of Read is stored in HasMoreRows, so ScanLoadRadnik4 sees the end of the
		' result set and then leaves RcdFound27 at 0.
		cmRADNIK4Select2.HasMoreRows = RADNIK4Select2.Read()
		RcdFound27 = 0
		ScanLoadRadnik4()

	End Sub
	''' <summary>
	''' Advances like ScanNextRadnik4 but copies nothing into the row; RcdFound27 only reports
	''' whether another row exists.
	''' </summary>
	Private Sub SkipNextRadnik4()

		cmRADNIK4Select2.HasMoreRows = RADNIK4Select2.Read()
		RcdFound27 = 0
		If cmRADNIK4Select2.HasMoreRows Then
			RcdFound27 = 1
		End If

	End Sub
	''' <summary>
	''' Gx_mode becomes Select even when no row is left. The indices follow the SELECT list of
	''' ScanStartRadnik4: index 0 (IDRADNIK) is not copied because the row already holds it as the
	''' filter, and index 6 is the benefit id, for example.
	''' </summary>
	Private Sub ScanLoadRadnik4()

		Gx_mode = System.Data.StatementType.Select

		If cmRADNIK4Select2.HasMoreRows Then
			RcdFound27 = 1
			rowRADNIK4("ZADOLAKSICEMAXIMALNIIZNOSGRUPE") = dsDefault.Db.GetDecimal(RADNIK4Select2, 1)
			rowRADNIK4("ZADOLAKSICENAZIVGRUPEOLAKSICA") = dsDefault.Db.GetString(RADNIK4Select2, 2)
			rowRADNIK4("ZADOLAKSICENAZIVOLAKSICE") = dsDefault.Db.GetString(RADNIK4Select2, 3)
			rowRADNIK4("ZADOLAKSICEIZNOSOLAKSICE") = dsDefault.Db.GetDecimal(RADNIK4Select2, 4)
			rowRADNIK4("POZIVNABROJZADISKETU") = dsDefault.Db.GetString(RADNIK4Select2, 5)
			rowRADNIK4("ZADOLAKSICEIDOLAKSICE") = dsDefault.Db.GetInt32(RADNIK4Select2, 6)
			rowRADNIK4("ZADOLAKSICEIDGRUPEOLAKSICA") = dsDefault.Db.GetInt32(RADNIK4Select2, 7)

			rowRADNIK4("ZADOLAKSICENAZIVOLAKSICE") = dsDefault.Db.GetString(RADNIK4Select2, 3)
			rowRADNIK4("ZADOLAKSICEIZNOSOLAKSICE") = dsDefault.Db.GetDecimal(RADNIK4Select2, 4)
			rowRADNIK4("ZADOLAKSICEIDGRUPEOLAKSICA") = dsDefault.Db.GetInt32(RADNIK4Select2, 7)
			rowRADNIK4("ZADOLAKSICEMAXIMALNIIZNOSGRUPE") = dsDefault.Db.GetDecimal(RADNIK4Select2, 1)
			rowRADNIK4("ZADOLAKSICENAZIVGRUPEOLAKSICA") = dsDefault.Db.GetString(RADNIK4Select2, 2)
		End If

	End Sub
	''' <summary>
	''' Closes the reader and the connection opened by ScanStartRadnik4; both fields are reused by
	''' the next scan.
	''' </summary>
	Private Sub ScanEndRadnik4()

		RADNIK4Select2.Close()
		dsDefault.CloseConnection(connRADNIK4Select2)

	End Sub
	''' <summary>
	''' Raises the Updating event with the current mode after the checks pass and before the write
	''' statement runs.
	''' </summary>
	Private Sub AfterConfirmRadnik4()

			OnRADNIK4Updating(New RADNIK4EventArgs(rowRADNIK4, Gx_mode))

	End Sub
	Private Sub AddRowRadnik4()

		RADNIKSet.RADNIK4.AddRADNIK4Row(rowRADNIK4)

	End Sub

	Private Sub LoadRowRadnik3()

		AddRowRadnik3()

	End Sub
	''' <summary>
	''' The mode is derived from the row state. A deleted DataRow cannot have its current values
	''' read, so it is replaced by a copy built from its original values, and _Gxremove177 records
	''' that the row was a deletion.
	''' </summary>
	Private Sub ReadRowRadnik3()

		Gx_mode = Mode.FromRowState(rowRADNIK3.RowState)
		If rowRADNIK3.RowState = DataRowState.Added Then

		End If
		_Gxremove177 = (rowRADNIK3.RowState = DataRowState.Deleted)
		If _Gxremove177 Then
			rowRADNIK3 = CType(DataSetUtil.CloneOriginalDataRow(rowRADNIK3), ZalbeNex.RADNIKDataSet.RADNIK3Row)
		End If


	End Sub
	''' <summary>
	''' Verifies that the OSOBNIODBITAK row referenced by rowRADNIK3 exists and copies its name and
	''' factor into the row. A missing reference is an error here, unlike in
	''' OnDeleteControlsRadnik3.
	''' </summary>
	Private Sub CheckExtendedTableRadnik3()

Dim cmOnInsertConstraint As ReadOnlyCommand

Dim reader As IDataReader

		Dim conn As ReadOnlyConnection = dsDefault.GetReadOnlyConnection
		cmOnInsertConstraint = conn.GetCommand("SELECT [NAZIVOSOBNIODBITAK], [FAKTOROSOBNOGODBITKA] FROM [OSOBNIODBITAK] (NOLOCK) WHERE [IDOSOBNIODBITAK] = @OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK ", False)
		If cmOnInsertConstraint.IDbCommand.Parameters.Count = 0 Then
			cmOnInsertConstraint.IDbCommand.Parameters.Add(New SqlParameter("@OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK", SqlDbType.Int))
		End If
		cmOnInsertConstraint.SetParameter(0, rowRADNIK3("OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK"))
		reader = cmOnInsertConstraint.FetchData

		' The reader and connection are closed before throwing, because the throw skips the
		' closing lines below.
		If Not cmOnInsertConstraint.HasMoreRows Then
			reader.Close()
			dsDefault.CloseConnection(conn)
			Throw New OSOBNIODBITAKForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), New Object() {"OSOBNIODBITAK"}))
		End If
		rowRADNIK3("NAZIVOSOBNIODBITAK") = dsDefault.Db.GetStringNE(reader, 0)
		rowRADNIK3("FAKTOROSOBNOGODBITKA") = dsDefault.Db.GetDecimal(reader, 1)
		reader.Close()
		dsDefault.CloseConnection(conn)

	End Sub
	''' <summary>
	''' For any mode other than Insert, re-reads the stored row with UPDLOCK on the read-write
	''' connection connDefault, so the row stays locked for the rest of that connection's work.
	''' </summary>
	Private Sub CheckOptimisticConcurrencyRadnik3()

		If Gx_mode <> System.Data.StatementType.Insert Then

			Dim cmOptimisticConcurrency As ReadWriteCommand
			cmOptimisticConcurrency = connDefault.GetCommand("SELECT [IDRADNIK], [OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK] AS OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK FROM [RADNIK3] (UPDLOCK) WHERE [IDRADNIK] = @IDRADNIK AND [OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK] = @OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK ", False)
			If cmOptimisticConcurrency.IDbCommand.Parameters.Count = 0 Then
				cmOptimisticConcurrency.IDbCommand.Parameters.Add(New SqlParameter("@IDRADNIK", SqlDbType.Int))
				cmOptimisticConcurrency.IDbCommand.Parameters.Add(New SqlParameter("@OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK", SqlDbType.Int))
			End If
			cmOptimisticConcurrency.SetParameter(0, rowRADNIK3("IDRADNIK"))
			cmOptimisticConcurrency.SetParameter(1, rowRADNIK3("OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK"))
			Dim reader As IDataReader = cmOptimisticConcurrency.FetchData()

			' Lock status is tested before row presence: a locked row raises
			' RADNIK3DataLockedException, and a row that no longer exists raises
			' RADNIK3DataChangedException.
			If cmOptimisticConcurrency.Locked Then
				reader.Close()
				Throw New RADNIK3DataLockedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("lock"), New Object() {"RADNIK3"}))
			ElseIf Not cmOptimisticConcurrency.HasMoreRows Then
				reader.Close()
				Throw New RADNIK3DataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), New Object() {"RADNIK3"}))
			End If
			reader.Close()
		End If

	End Sub
	''' <summary>
	''' The steps run in a fixed order: reference check, concurrency check (which does nothing while
	''' Gx_mode is Insert), Updating event, INSERT, duplicate check, Updated event.
	''' </summary>
	Private Sub InsertRadnik3()

		CheckExtendedTableRadnik3()
		CheckOptimisticConcurrencyRadnik3()

		AfterConfirmRadnik3()

		Dim cmInsert As ReadWriteCommand
		cmInsert = connDefault.GetCommand("INSERT INTO [RADNIK3] ([IDRADNIK], [OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK]) VALUES (@IDRADNIK, @OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK)", False)
		If cmInsert.IDbCommand.Parameters.Count = 0 Then
			cmInsert.IDbCommand.Parameters.Add(New SqlParameter("@IDRADNIK", SqlDbType.Int))
			cmInsert.IDbCommand.Parameters.Add(New SqlParameter("@OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK", SqlDbType.Int))
		End If
		cmInsert.SetParameter(0, rowRADNIK3("IDRADNIK"))
		cmInsert.SetParameter(1, rowRADNIK3("OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK"))
		cmInsert.ExecuteStmt()
		' DupKey is read after execution, so inserting an (IDRADNIK, deduction id) pair that
		' already exists ends in RADNIK3DuplicateKeyException after the Updating event has already
		' been raised.
		If cmInsert.DupKey Then
			Throw New RADNIK3DuplicateKeyException(resourceManager.GetString("noupdate"))
		End If
		OnRADNIK3Updated(New ZalbeNex.RADNIKDataAdapter.RADNIK3EventArgs(rowRADNIK3, System.Data.StatementType.Insert))

		EndLevelRadnik3()

	End Sub
	''' <summary>
	''' No UPDATE statement runs for RADNIK3. After the checks and the Updating event,
	''' radnikupdateredundancy is executed for the row's IDRADNIK before the Updated event is
	''' raised.
	''' </summary>
	Private Sub UpdateRadnik3()


		CheckExtendedTableRadnik3()

		CheckOptimisticConcurrencyRadnik3()

		AfterConfirmRadnik3()

		Dim radnikupdateredundancyobj As radnikupdateredundancy
		radnikupdateredundancyobj = New radnikupdateredundancy(dsDefault)
		radnikupdateredundancyobj.execute(rowRADNIK3.IDRADNIK)
		OnRADNIK3Updated(New ZalbeNex.RADNIKDataAdapter.RADNIK3EventArgs(rowRADNIK3, System.Data.StatementType.Update))

		EndLevelRadnik3()

	End Sub
	''' <summary>
	''' Gx_mode is set to Delete first, so that CheckOptimisticConcurrencyRadnik3 does not skip its
	''' lock and existence check.
	''' </summary>
	Private Sub DeleteRadnik3()


		Gx_mode = System.Data.StatementType.Delete

		CheckOptimisticConcurrencyRadnik3()

		OnDeleteControlsRadnik3()

		AfterConfirmRadnik3()

		Dim cmDelete As ReadWriteCommand
		cmDelete = connDefault.GetCommand("DELETE FROM [RADNIK3]  WHERE [IDRADNIK] = @IDRADNIK AND [OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK] = @OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK", False)
		If cmDelete.IDbCommand.Parameters.Count = 0 Then
			cmDelete.IDbCommand.Parameters.Add(New SqlParameter("@IDRADNIK", SqlDbType.Int))
			cmDelete.IDbCommand.Parameters.Add(New SqlParameter("@OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK", SqlDbType.Int))
		End If


		' The mask is set on the command before execution, and unlike the insert, no DupKey check
		' follows.
		cmDelete.ErrorMask = ErrorMask.NoRecordMask
		cmDelete.SetParameter(0, rowRADNIK3("IDRADNIK"))
		cmDelete.SetParameter(1, rowRADNIK3("OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK"))
		cmDelete.ExecuteStmt()

		OnRADNIK3Updated(New ZalbeNex.RADNIKDataAdapter.RADNIK3EventArgs(rowRADNIK3, System.Data.StatementType.Delete))

		' The DataRow is marked deleted only after the Updated event, so handlers still see a
		' readable row.
		rowRADNIK3.Delete()

		' The mode is saved, forced to Delete for EndLevelRadnik3 and then restored from sMode26.
		sMode26 = Gx_mode
		Gx_mode = System.Data.StatementType.Delete

		EndLevelRadnik3()

		Gx_mode = sMode26

	End Sub
	''' <summary>
	''' Refreshes the name and factor from OSOBNIODBITAK before a delete; when no row matches, the
	''' columns keep their previous values and no error is raised.
	''' </summary>
	Private Sub OnDeleteControlsRadnik3()

Dim cmOnDeleteControls As ReadOnlyCommand

Dim reader As IDataReader

		
		Dim conn As ReadOnlyConnection = dsDefault.GetReadOnlyConnection
		cmOnDeleteControls = conn.GetCommand("SELECT [NAZIVOSOBNIODBITAK], [FAKTOROSOBNOGODBITKA] FROM [OSOBNIODBITAK] (NOLOCK) WHERE [IDOSOBNIODBITAK] = @OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK ", False)
		If cmOnDeleteControls.IDbCommand.Parameters.Count = 0 Then
			cmOnDeleteControls.IDbCommand.Parameters.Add(New SqlParameter("@OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK", SqlDbType.Int))
		End If
		cmOnDeleteControls.SetParameter(0, rowRADNIK3("OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK"))
		reader = cmOnDeleteControls.FetchData
		If cmOnDeleteControls.HasMoreRows Then

			rowRADNIK3("NAZIVOSOBNIODBITAK") = dsDefault.Db.GetStringNE(reader, 0)
			rowRADNIK3("FAKTOROSOBNOGODBITKA") = dsDefault.Db.GetDecimal(reader, 1)
		End If
		reader.Close()
		dsDefault.CloseConnection(conn)

	End Sub
	Private Sub EndLevelRadnik3()

		If Gx_mode <> System.Data.StatementType.Insert Then

		End If

	End Sub
	''' <summary>
	''' The INNER JOIN leaves out RADNIK3 rows whose deduction id has no OSOBNIODBITAK row. Rows
	''' come ordered by deduction id within the worker.
	''' </summary>
	Private Sub ScanStartRadnik3()

		connRADNIK3Select2 = dsDefault.GetReadOnlyConnection
		cmRADNIK3Select2 = connRADNIK3Select2.GetCommand("SELECT T1.[IDRADNIK], T2.[NAZIVOSOBNIODBITAK], T2.[FAKTOROSOBNOGODBITKA], T1.[OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK] AS OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK FROM ([RADNIK3] T1 (NOLOCK) INNER JOIN [OSOBNIODBITAK] T2 (NOLOCK) ON T2.[IDOSOBNIODBITAK] = T1.[OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK]) WHERE T1.[IDRADNIK] = @IDRADNIK ORDER BY T1.[IDRADNIK], T1.[OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK] ", False)
		If cmRADNIK3Select2.IDbCommand.Parameters.Count = 0 Then
			cmRADNIK3Select2.IDbCommand.Parameters.Add(New SqlParameter("@IDRADNIK", SqlDbType.Int))
		End If
		cmRADNIK3Select2.SetParameter(0, rowRADNIK3("IDRADNIK"))
		RADNIK3Select2 = cmRADNIK3Select2.FetchData()

		RcdFound26 = 0
		ScanLoadRadnik3()

	End Sub
	Private Sub ScanNextRadnik3()

		cmRADNIK3Select2.HasMoreRows = RADNIK3Select2.Read()
		RcdFound26 = 0
		ScanLoadRadnik3()

	End Sub
	Private Sub SkipNextRadnik3()

		cmRADNIK3Select2.HasMoreRows = RADNIK3Select2.Read()
		RcdFound26 = 0
		If cmRADNIK3Select2.HasMoreRows Then
			RcdFound26 = 1
		End If

	End Sub
	''' <summary>
	''' The indices follow the SELECT list of ScanStartRadnik3: 1 is the name, 2 the factor and 3
	''' the deduction id, while index 0 (IDRADNIK) is already in the row.
	''' </summary>
	Private Sub ScanLoadRadnik3()

		Gx_mode = System.Data.StatementType.Select

		If cmRADNIK3Select2.HasMoreRows Then
			RcdFound26 = 1
			rowRADNIK3("NAZIVOSOBNIODBITAK") = dsDefault.Db.GetStringNE(RADNIK3Select2, 1)
			rowRADNIK3("FAKTOROSOBNOGODBITKA") = dsDefault.Db.GetDecimal(RADNIK3Select2, 2)
			rowRADNIK3("OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK") = dsDefault.Db.GetInt32(RADNIK3Select2, 3)

			rowRADNIK3("NAZIVOSOBNIODBITAK") = dsDefault.Db.GetStringNE(RADNIK3Select2, 1)
			rowRADNIK3("FAKTOROSOBNOGODBITKA") = dsDefault.Db.GetDecimal(RADNIK3Select2, 2)
		End If

	End Sub
	''' <summary>
	''' Releases the reader and connection that ScanStartRadnik3 stored in fields.
	''' </summary>
	Private Sub ScanEndRadnik3()

		RADNIK3Select2.Close()
		dsDefault.CloseConnection(connRADNIK3Select2)

	End Sub
	Private Sub AfterConfirmRadnik3()

			OnRADNIK3Updating(New RADNIK3EventArgs(rowRADNIK3, Gx_mode))

	End Sub
	''' <summary>
	''' Appends rowRADNIK3 to the RADNIK3 table of RADNIKSet; LoadRowRadnik3 does nothing else.
	''' </summary>
	Private Sub AddRowRadnik3()

		RADNIKSet.RADNIK3.AddRADNIK3Row(rowRADNIK3)

	End Sub

	Private Sub LoadRowRadnik2()

		AddRowRadnik2()

	End Sub

End Class
