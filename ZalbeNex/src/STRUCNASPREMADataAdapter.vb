Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Threading

Imports Vallevan.Data
Imports Vallevan.Utils

''' <summary>
''' Reads and writes the STRUCNASPREMA table (Stručne spreme).
''' Every public call opens its own DataStore and releases it in Cleanup.
''' </summary>
Public Class STRUCNASPREMADataAdapter
	Inherits MarshalByRefObject
	Implements IDataAdapter, ISTRUCNASPREMADataAdapter

	''' <summary>
	''' The caller's data set replaces the one InitializeMembers creates, so fills and saves work
	''' directly on the object the caller passed in.
	''' </summary>
	Public STRUCNASPREMASet As STRUCNASPREMADataSet
	''' <summary>
	''' Backing field of Transaction; nothing clears it, so a transaction set once, or taken from
	''' the thread slot by Initialize, is used by every later Update on this instance.
	''' </summary>
	Public daCurrentTransaction As IDbTransaction
	''' <summary>
	''' Row being handled, shared by the Update loop and the private write methods; for a deleted
	''' row ReadRowSTRUCNASPREMA swaps in a detached copy whose values can be read.
	''' </summary>
	Public rowSTRUCNASPREMA As STRUCNASPREMADataSet.STRUCNASPREMARow

	''' <summary>
	''' Set to 1 by LoadDataSTRUCNASPREMA as soon as one row is read, else 0; Cleanup leaves it
	''' alone, so FillByIDSTRUCNASPREMA can test it after the Finally.
	''' </summary>
	Private RcdFoundSTRUCNASPREMA As Short
	Private scmdbuf As String
	''' <summary>
	''' True while the current row is a deletion; set in ReadRowSTRUCNASPREMA and tested by Update
	''' before the plain update branch.
	''' </summary>
	Private _Gxremove As Boolean
	Private dsDefault As DataStore
	Private resourceManager As System.Resources.ResourceManager
	Private connDefault As ReadWriteConnection
	''' <summary>
	''' Statement kind of the current row; the concurrency check reads the stored row only when this
	''' is not Insert, and Delete forces it to Delete.
	''' </summary>
	Private Gx_mode As StatementType
	''' <summary>
	''' Name value the row had when it was read, or its current value for an added row; compared
	''' with the stored row before a change or deletion.
	''' </summary>
	Private m__NAZIVSTRUCNASPREMAOriginal As Object

	Private Sub InitializeMembers()
		STRUCNASPREMASet = New STRUCNASPREMADataSet()
		Initialize()
		' A new DataStore per public call; Cleanup disposes it at the end of that call.
		dsDefault = New DataStore(New SqlServerHandler(), Configuration.ConnectionString)
	End Sub

#Region "IDataAdapter"

	''' <summary>
	''' Not part of IDataAdapter; Update passes this transaction to GetReadWriteConnection.
	''' </summary>
	Public Property Transaction() As IDbTransaction
		Get
			Return daCurrentTransaction
		End Get
		Set(ByVal Value As IDbTransaction)
			daCurrentTransaction = Value
		End Set
	End Property

	''' <summary>
	''' The getter always answers Passthrough and the setter drops the value, so setting this has no
	''' effect.
	''' </summary>
	Public Property MissingMappingAction() As MissingMappingAction Implements IDataAdapter.MissingMappingAction
		Get
			Return System.Data.MissingMappingAction.Passthrough
		End Get
		Set(ByVal Value As MissingMappingAction)
		End Set
	End Property

	Public Property MissingSchemaAction() As MissingSchemaAction Implements IDataAdapter.MissingSchemaAction
		Get
			Return System.Data.MissingSchemaAction.Ignore
		End Get
		Set(ByVal Value As MissingSchemaAction)
		End Set
	End Property

	''' <summary>
	''' A new empty collection on every call, so mappings added to it are not kept and have no
	''' effect.
	''' </summary>
	Public ReadOnly Property TableMappings() As ITableMappingCollection Implements IDataAdapter.TableMappings
		Get
			Return New System.Data.Common.DataTableMappingCollection()
		End Get
	End Property

	''' <summary>
	''' schemaType is not used and the database is not read: the array holds the tables the data set
	''' already has, e.g. the one STRUCNASPREMA table of a typed set.
	''' </summary>
	Public Overridable Function FillSchema(ByVal dataSet As DataSet, ByVal schemaType As SchemaType) As DataTable() Implements IDataAdapter.FillSchema
		Dim tables(dataSet.Tables.Count - 1) As DataTable
		dataSet.Tables.CopyTo(tables, 0)
		Return tables
	End Function

	Public Overridable Function GetFillParameters() As IDataParameter() Implements IDataAdapter.GetFillParameters
		Return New IDataParameter() {}
	End Function

	''' <summary>
	''' Returns False when no row has this key.
	''' </summary>
	Public Overridable Function FillByIDSTRUCNASPREMA(ByVal dataSet As STRUCNASPREMADataSet, ByVal iDSTRUCNASPREMA As Integer) As Boolean Implements ISTRUCNASPREMADataAdapter.FillByIDSTRUCNASPREMA
		' Creates a fresh DataStore and resets the row flag before the caller's set takes the
		' place of the new one.
		InitializeMembers()
		STRUCNASPREMASet = dataSet
		Try
			LoadDataSTRUCNASPREMA("IDSTRUCNASPREMA", iDSTRUCNASPREMA, 0, -1)
			' Rows added while loading are in the Added state; AcceptChanges marks them Unchanged
			' so a later Update does not insert them again. It also accepts any changes the caller
			' had pending in the set.
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		Return (RcdFoundSTRUCNASPREMA <> 0)
	End Function

	''' <summary>
	''' Always returns 0; a missing key is reported by STRUCNASPREMANotFoundException, whose text
	''' comes from the "inex" resource with the table name filled in.
	''' </summary>
	Public Overridable Overloads Function Fill(ByVal dataSet As STRUCNASPREMADataSet, ByVal iDSTRUCNASPREMA As Integer) As Integer Implements ISTRUCNASPREMADataAdapter.Fill
		If Not FillByIDSTRUCNASPREMA(dataSet, iDSTRUCNASPREMA) Then
			Throw New STRUCNASPREMANotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "STRUCNASPREMA"))
		End If
		Return 0
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As STRUCNASPREMADataSet) As Integer Implements ISTRUCNASPREMADataAdapter.Fill
		' maxRows -1 takes the branch of LoadDataSTRUCNASPREMA with no TOP, so every row is read.
		Return FillPage(dataSet, 0, -1)
	End Function

	''' <summary>
	''' A data set that is not a STRUCNASPREMADataSet makes CType throw InvalidCastException.
	''' </summary>
	Public Overridable Overloads Function Fill(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Fill, ISTRUCNASPREMADataAdapter.Fill
		Return Fill(CType(dataSet, STRUCNASPREMADataSet))
	End Function

	''' <summary>
	''' startRow rows are skipped and at most maxRows read, in key order; a negative maxRows reads all.
	''' </summary>
	Public Overridable Function FillPage(ByVal dataSet As STRUCNASPREMADataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements ISTRUCNASPREMADataAdapter.FillPage
		InitializeMembers()
		STRUCNASPREMASet = dataSet
		Try
			LoadDataSTRUCNASPREMA(Nothing, Nothing, startRow, maxRows)
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		' The result is 0 whatever was read; count the rows in the set to know how many arrived.
		Return 0
	End Function

	Public Overridable Function GetRecordCount() As Integer Implements ISTRUCNASPREMADataAdapter.GetRecordCount
		InitializeMembers()
		Dim connCount As ReadOnlyConnection = Nothing
		Try
			connCount = dsDefault.GetReadOnlyConnection()
			' NOLOCK reads without shared locks, so rows not yet committed by other transactions
			' can be counted.
			Dim command As ReadOnlyCommand = connCount.GetCommand("SELECT COUNT(*) FROM [STRUCNASPREMA] (NOLOCK)", False)
			Dim reader As IDataReader = command.FetchData()
			Dim recordCount As Integer = 0
			' An empty result or a NULL count leaves 0.
			If command.HasMoreRows AndAlso Not reader.IsDBNull(0) Then recordCount = dsDefault.Db.GetInt32(reader, 0)
			reader.Close()
			Return recordCount
		Finally
			' Runs on success and failure alike, closing the connection before the DataStore is
			' disposed.
			dsDefault.CloseConnection(connCount)
			Cleanup()
		End Try
	End Function

	''' <summary>
	''' All changed rows are written in one transaction; any exception rolls back every row and leaves
	''' the row states as they were.
	''' </summary>
	Public Overridable Overloads Function Update(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Update, ISTRUCNASPREMADataAdapter.Update
		InitializeMembers()
		' The connection is taken before the data set is checked, so the null branch below also
		' has to call Cleanup.
		connDefault = dsDefault.GetReadWriteConnection(daCurrentTransaction)
		' A non-typed data set fails here with InvalidCastException; only Nothing reaches the
		' ArgumentException branch.
		STRUCNASPREMASet = CType(dataSet, STRUCNASPREMADataSet)
		If (Not (STRUCNASPREMASet) Is Nothing) Then
			Try
				connDefault.BeginTransaction()
				' The loop variable is the shared field, so each private method below sees the
				' current row without a parameter.
				For Each rowSTRUCNASPREMA In STRUCNASPREMASet.STRUCNASPREMA
					If (Helpers.IsRowChanged(rowSTRUCNASPREMA)) Then
						' Must run first: it sets Gx_mode and _Gxremove, which choose the branch
						' and whether the concurrency check reads, and for a deletion it replaces
						' the row with a readable copy.
						ReadRowSTRUCNASPREMA()
						If (rowSTRUCNASPREMA.RowState = DataRowState.Added) Then
							InsertSTRUCNASPREMA()
						ElseIf _Gxremove Then
							Delete()
						Else
							UpdateSTRUCNASPREMA()
						End If
					End If
				Next
				connDefault.Commit()
				' AcceptChanges here removes Deleted rows from the table and makes Added and
				' Modified rows Unchanged.
				dataSet.AcceptChanges()
			Catch ex As Exception
				' Rolls back every row written so far, not only the failing one, and rethrows the
				' original exception.
				connDefault.Rollback()
				Throw
			Finally
				Me.Cleanup()
			End Try
		Else
			Me.Cleanup()
			Throw New ArgumentException(resourceManager.GetString("nulldset"))
		End If
		Return 0
	End Function

#End Region

	''' <summary>
	''' The WHERE condition of a read: by one column when one is given.
	''' </summary>
	Private Function ConditionSTRUCNASPREMA(ByVal byColumn As String, ByVal prefix As String) As String
		Dim condition As String = ""
		' Only the column name goes into the SQL text; the value always goes through the @
		' parameter. Example: ("IDSTRUCNASPREMA", "T1.") gives "T1.[IDSTRUCNASPREMA] =
		' @IDSTRUCNASPREMA"; Nothing gives "".
		If byColumn IsNot Nothing Then condition = prefix & "[" & byColumn & "] = @" & byColumn
		Return condition
	End Function

	Private Sub AddParametersSTRUCNASPREMA(ByVal command As ReadOnlyCommand, ByVal byColumn As String, ByVal byValue As Object)
		' The parameter is added only on a command that has none, then its value is set at index
		' 0, so a command that already carries the parameter is given the new value.
		If command.IDbCommand.Parameters.Count = 0 Then
			If byColumn IsNot Nothing Then command.IDbCommand.Parameters.Add(New SqlParameter("@" & byColumn, byValue))
		End If
		If byColumn IsNot Nothing Then command.SetParameter(0, byValue)
	End Sub

	''' <summary>
	''' For a later page the nested TOP queries drop the first startRow keys, then take the next maxRows.
	''' </summary>
	Private Sub LoadDataSTRUCNASPREMA(ByVal byColumn As String, ByVal byValue As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
		Dim condition As String = ConditionSTRUCNASPREMA(byColumn, "")
		Dim conditionT1 As String = ConditionSTRUCNASPREMA(byColumn, "T1.")
		' condition stays without WHERE because the paging branch joins it to its own test with
		' AND.
		If conditionT1.Length > 0 Then conditionT1 = " WHERE " & conditionT1
		Dim columns As String = " T1.[IDSTRUCNASPREMA], T1.[NAZIVSTRUCNASPREMA] FROM [STRUCNASPREMA] T1 (NOLOCK)"
		' A negative maxRows ignores startRow: startRow 5 with maxRows -1 still reads from the
		' first key.
		If maxRows < 0 Then
			scmdbuf = "SELECT" & columns & conditionT1 & " ORDER BY T1.[IDSTRUCNASPREMA]"
		ElseIf startRow = 0 Then
			' maxRows 0 here gives TOP 0 and returns no rows.
			scmdbuf = "SELECT TOP " & maxRows.ToString & columns & conditionT1 & " ORDER BY T1.[IDSTRUCNASPREMA]"
		Else
			Dim inner As String = ""
			If condition.Length > 0 Then inner = " WHERE " & condition
			If condition.Length > 0 Then condition &= " AND "
			' Example: startRow 20, maxRows 10 over keys 1 to 100 — the innermost query takes keys
			' 1–20, the middle one the next 10 keys not among them, 21–30, and the outer one reads
			' those rows in key order. A filter column, when given, is applied in both the
			' innermost and the middle query so both count only matching keys.
			scmdbuf = "SELECT" & columns & " WHERE T1.[IDSTRUCNASPREMA] IN (SELECT TOP " & maxRows.ToString & " [IDSTRUCNASPREMA] FROM [STRUCNASPREMA] (NOLOCK) WHERE " & condition & "[IDSTRUCNASPREMA] NOT IN (SELECT TOP " & startRow.ToString & " [IDSTRUCNASPREMA] FROM [STRUCNASPREMA] (NOLOCK)" & inner & " ORDER BY [IDSTRUCNASPREMA]) ORDER BY [IDSTRUCNASPREMA]) ORDER BY T1.[IDSTRUCNASPREMA]"
		End If
		Dim connSelect As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim command As ReadOnlyCommand = connSelect.GetCommand(scmdbuf, False)
		AddParametersSTRUCNASPREMA(command, byColumn, byValue)
		Dim reader As IDataReader = command.FetchData()
		' Reset before reading so a call that finds nothing reports 0 even if an earlier fill on
		' this instance found rows.
		RcdFoundSTRUCNASPREMA = 0
		' BeginLoadData suspends notifications, index upkeep and constraint checks while rows are
		' added; EndLoadData turns them back on.
		STRUCNASPREMASet.STRUCNASPREMA.BeginLoadData()
		' The loop takes the current row before calling Read, so it relies on FetchData having
		' moved onto the first row and set HasMoreRows.
		Do While command.HasMoreRows
			RcdFoundSTRUCNASPREMA = 1
			rowSTRUCNASPREMA = STRUCNASPREMASet.STRUCNASPREMA.NewSTRUCNASPREMARow()
			rowSTRUCNASPREMA("IDSTRUCNASPREMA") = dsDefault.Db.GetInt32(reader, 0)
			' A NULL name leaves the column DBNull; the key is read without a null test, and the
			' key column refuses nulls in the data table.
			If Not reader.IsDBNull(1) Then rowSTRUCNASPREMA("NAZIVSTRUCNASPREMA") = dsDefault.Db.GetString(reader, 1)
			STRUCNASPREMASet.STRUCNASPREMA.AddSTRUCNASPREMARow(rowSTRUCNASPREMA)
			command.HasMoreRows = reader.Read()
		Loop
		STRUCNASPREMASet.STRUCNASPREMA.EndLoadData()
		reader.Close()
		dsDefault.CloseConnection(connSelect)
	End Sub

	''' <summary>
	''' A deleted row gives no current values, so its original values are kept in a copy for the DELETE.
	''' </summary>
	Private Sub ReadRowSTRUCNASPREMA()
		' Mode.FromRowState maps the row state to the statement kind.
		Gx_mode = Mode.FromRowState(rowSTRUCNASPREMA.RowState)
		If (rowSTRUCNASPREMA.RowState <> DataRowState.Added) Then
			' A modified or deleted row keeps the name it had when loaded as its Original version;
			' that value is what the stored row must still hold.
			m__NAZIVSTRUCNASPREMAOriginal = rowSTRUCNASPREMA("NAZIVSTRUCNASPREMA", DataRowVersion.Original)
		Else
			' An added row has no Original version, and reading it would throw, so the current
			' value is kept instead.
			m__NAZIVSTRUCNASPREMAOriginal = rowSTRUCNASPREMA("NAZIVSTRUCNASPREMA")
		End If
		_Gxremove = (rowSTRUCNASPREMA.RowState = DataRowState.Deleted)
		If _Gxremove Then
			' Only the field is replaced; the For Each in Update keeps enumerating the table's own
			' rows.
			rowSTRUCNASPREMA = CType(DataSetUtil.CloneOriginalDataRow(rowSTRUCNASPREMA), STRUCNASPREMADataSet.STRUCNASPREMARow)
		End If
	End Sub

	''' <summary>
	''' For a change or a deletion the stored row is read under UPDLOCK and compared with the values it
	''' had when it was read; a missing row counts as changed.
	''' </summary>
	Private Sub CheckOptimisticConcurrencySTRUCNASPREMA()
		' For an insert there is no stored row to compare, so nothing is read.
		If (Gx_mode <> StatementType.Insert) Then
			' UPDLOCK inside the write transaction holds the row until Commit or Rollback, so no
			' other writer can change it between this check and the write that follows.
			Dim command As ReadWriteCommand = connDefault.GetCommand("SELECT [IDSTRUCNASPREMA], [NAZIVSTRUCNASPREMA] FROM [STRUCNASPREMA] (UPDLOCK) WHERE [IDSTRUCNASPREMA] = @IDSTRUCNASPREMA ", False)
			If command.IDbCommand.Parameters.Count = 0 Then
				command.IDbCommand.Parameters.Add(New SqlParameter("@IDSTRUCNASPREMA", SqlDbType.Int))
			End If
			command.SetParameter(0, rowSTRUCNASPREMA("IDSTRUCNASPREMA"))
			Dim reader As IDataReader = command.FetchData()
			' A row held by another lock is reported as STRUCNASPREMADataLockedException before
			' its values are looked at.
			If command.Locked Then
				reader.Close()
				Throw New STRUCNASPREMADataLockedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "STRUCNASPREMA"))
			End If
			' OrElse keeps GetString from running when no row came back.
			If Not command.HasMoreRows OrElse _
			   Not StringUtil.ObjectStringEquals(m__NAZIVSTRUCNASPREMAOriginal, dsDefault.Db.GetString(reader, 1)) Then
				reader.Close()
				Throw New STRUCNASPREMADataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "STRUCNASPREMA"))
			End If
			reader.Close()
		End If
	End Sub

	Private Sub InsertSTRUCNASPREMA()
		' When Gx_mode is Insert this call reads nothing.
		CheckOptimisticConcurrencySTRUCNASPREMA()
		Dim command As ReadWriteCommand = connDefault.GetCommand("INSERT INTO [STRUCNASPREMA] ([IDSTRUCNASPREMA], [NAZIVSTRUCNASPREMA]) VALUES (@IDSTRUCNASPREMA, @NAZIVSTRUCNASPREMA)", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDSTRUCNASPREMA", SqlDbType.Int))
			' NVarChar length 50 matches the MaxLength of the name column in the data table.
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVSTRUCNASPREMA", SqlDbType.NVarChar, 50))
		End If
		command.SetParameter(0, rowSTRUCNASPREMA("IDSTRUCNASPREMA"))
		command.SetParameter(1, rowSTRUCNASPREMA("NAZIVSTRUCNASPREMA"))
		' A duplicate key is reported through DupKey after the statement; it becomes
		' STRUCNASPREMADuplicateKeyException, which ends the Update loop and leads to rollback.
		command.ExecuteStmt()
		If command.DupKey Then
			Throw New STRUCNASPREMADuplicateKeyException(resourceManager.GetString("noupdate"))
		End If
	End Sub

	Private Sub UpdateSTRUCNASPREMA()
		CheckOptimisticConcurrencySTRUCNASPREMA()
		' The affected row count is not checked; the concurrency check before has already thrown
		' when the row is missing.
		Dim command As ReadWriteCommand = connDefault.GetCommand("UPDATE [STRUCNASPREMA] SET [NAZIVSTRUCNASPREMA]=@NAZIVSTRUCNASPREMA WHERE [IDSTRUCNASPREMA] = @IDSTRUCNASPREMA", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVSTRUCNASPREMA", SqlDbType.NVarChar, 50))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDSTRUCNASPREMA", SqlDbType.Int))
		End If
		' SetParameter works by index in the order the parameters were added, so index 0 is the
		' name and 1 the key, not the order they appear in the SQL.
		command.SetParameter(0, rowSTRUCNASPREMA("NAZIVSTRUCNASPREMA"))
		command.SetParameter(1, rowSTRUCNASPREMA("IDSTRUCNASPREMA"))
		command.ExecuteStmt()
	End Sub

	''' <summary>
	''' A row still referred to by an employee is not deleted: RADNIK has no foreign key to it, so RADNIK
	''' is looked at before the delete, and named in the exception.
	''' </summary>
	Private Sub Delete()
		' Set here as well as in ReadRowSTRUCNASPREMA so the concurrency check reads the stored
		' row for every deletion.
		Gx_mode = StatementType.Delete
		CheckOptimisticConcurrencySTRUCNASPREMA()
		Dim command As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [STRUCNASPREMA] WHERE [IDSTRUCNASPREMA] = @IDSTRUCNASPREMA", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDSTRUCNASPREMA", SqlDbType.Int))
		End If
		command.ErrorMask = ErrorMask.ForeignKey
		command.SetParameter(0, rowSTRUCNASPREMA("IDSTRUCNASPREMA"))
		CheckDeleteErrorsSTRUCNASPREMA()
		command.ExecuteStmt()
		' A foreign-key error from the statement runs the RADNIK checks again, so a reference
		' found then is reported as RADNIKInvalidDeleteException; when neither query finds a row
		' the method returns without an exception.
		If command.ForeignKeyError Then
			CheckDeleteErrorsSTRUCNASPREMA()
		End If
	End Sub

	''' <summary>
	''' The tables are looked at in this order and the first that refers to the row is reported.
	''' </summary>
	Private Sub CheckDeleteErrorsSTRUCNASPREMA()
		' Each lookup uses its own read-only connection with NOLOCK, outside the write
		' transaction, so it also sees rows other transactions have not committed.
		Dim connRADNIKIDSTRUCNASPREMA As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		' TOP 1 because only whether a referring row exists matters.
		Dim commandRADNIKIDSTRUCNASPREMA As ReadOnlyCommand = connRADNIKIDSTRUCNASPREMA.GetCommand("SELECT TOP 1 [IDSTRUCNASPREMA] FROM [RADNIK] (NOLOCK) WHERE [IDSTRUCNASPREMA] = @IDSTRUCNASPREMA ", False)
		If commandRADNIKIDSTRUCNASPREMA.IDbCommand.Parameters.Count = 0 Then
			commandRADNIKIDSTRUCNASPREMA.IDbCommand.Parameters.Add(New SqlParameter("@IDSTRUCNASPREMA", SqlDbType.Int))
		End If
		commandRADNIKIDSTRUCNASPREMA.SetParameter(0, rowSTRUCNASPREMA("IDSTRUCNASPREMA"))
		Dim readerRADNIKIDSTRUCNASPREMA As IDataReader = commandRADNIKIDSTRUCNASPREMA.FetchData()
		Dim foundRADNIKIDSTRUCNASPREMA As Boolean = commandRADNIKIDSTRUCNASPREMA.HasMoreRows
		readerRADNIKIDSTRUCNASPREMA.Close()
		dsDefault.CloseConnection(connRADNIKIDSTRUCNASPREMA)
		If foundRADNIKIDSTRUCNASPREMA Then
			' The message comes from the "del" resource formatted with the current culture, unlike
			' the other messages here, which use InvariantCulture.
			Throw New RADNIKInvalidDeleteException(String.Format(resourceManager.GetString("del"), "RADNIK"))
		End If
		' RADNIK also refers to this table through POTREBNASTRUCNASPREMAIDSTRUCNASPREMA; either
		' reference gives the same exception naming RADNIK.
		Dim connRADNIKPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim commandRADNIKPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA As ReadOnlyCommand = connRADNIKPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.GetCommand("SELECT TOP 1 [POTREBNASTRUCNASPREMAIDSTRUCNASPREMA] FROM [RADNIK] (NOLOCK) WHERE [POTREBNASTRUCNASPREMAIDSTRUCNASPREMA] = @IDSTRUCNASPREMA ", False)
		If commandRADNIKPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.IDbCommand.Parameters.Count = 0 Then
			commandRADNIKPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.IDbCommand.Parameters.Add(New SqlParameter("@IDSTRUCNASPREMA", SqlDbType.Int))
		End If
		commandRADNIKPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.SetParameter(0, rowSTRUCNASPREMA("IDSTRUCNASPREMA"))
		Dim readerRADNIKPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA As IDataReader = commandRADNIKPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.FetchData()
		Dim foundRADNIKPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA As Boolean = commandRADNIKPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.HasMoreRows
		readerRADNIKPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.Close()
		dsDefault.CloseConnection(connRADNIKPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA)
		If foundRADNIKPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA Then
			Throw New RADNIKInvalidDeleteException(String.Format(resourceManager.GetString("del"), "RADNIK"))
		End If
	End Sub

	Protected Sub Cleanup()
		' Disposes the DataStore of this call; InitializeMembers replaces dsDefault before the
		' next call uses it.
		dsDefault.Dispose()
	End Sub

	''' <summary>
	''' A transaction placed in the thread's "_Vallevan_Transaction" slot is used when none was set.
	''' </summary>
	Private Sub Initialize()
		resourceManager = Vallevan.Utils.ResourceManager.Instance
		RcdFoundSTRUCNASPREMA = 0
		_Gxremove = False
		scmdbuf = ""
		If (Transaction Is Nothing) Then
			' Thread.GetData gives Nothing when the slot holds nothing, leaving Transaction
			' Nothing.
			Transaction = CType(Thread.GetData(Thread.GetNamedDataSlot("_Vallevan_Transaction")), IDbTransaction)
		End If
	End Sub

	''' <summary>
	''' Each nested exception only passes its message to its Vallevan base type, so callers can
	''' catch either the table-specific type or the shared base.
	''' </summary>
	Public Class STRUCNASPREMANotFoundException
		Inherits Vallevan.DataNotFoundException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class STRUCNASPREMADataLockedException
		Inherits Vallevan.DataLockedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class STRUCNASPREMADataChangedException
		Inherits Vallevan.DataChangedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class STRUCNASPREMADuplicateKeyException
		Inherits Vallevan.DuplicateKeyException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class RADNIKInvalidDeleteException
		Inherits Vallevan.InvalidDeleteException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class
End Class
