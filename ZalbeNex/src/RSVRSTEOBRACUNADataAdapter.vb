Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Threading

Imports Vallevan.Data
Imports Vallevan.Utils

''' <summary>
''' Reads and writes the RSVRSTEOBRACUNA table (R-Sm vrste obračuna).
''' Every public call opens its own DataStore and releases it in Cleanup.
''' </summary>
Public Class RSVRSTEOBRACUNADataAdapter
	Inherits MarshalByRefObject
	Implements IDataAdapter, IRSVRSTEOBRACUNADataAdapter

	''' <summary>
	''' Typed set that the reads fill and Update writes. InitializeMembers makes a fresh one, which
	''' each public method then replaces with the caller's set.
	''' </summary>
	Public RSVRSTEOBRACUNASet As RSVRSTEOBRACUNADataSet
	''' <summary>
	''' Stays set across calls on the same instance. Initialize fills it from the thread slot only
	''' while it is Nothing, and Update passes it to GetReadWriteConnection.
	''' </summary>
	Public daCurrentTransaction As IDbTransaction
	''' <summary>
	''' The row being read or written now. Update's loop assigns it, and ReadRow, the concurrency
	''' check, insert, update and delete all read this field instead of taking a parameter.
	''' </summary>
	Public rowRSVRSTEOBRACUNA As RSVRSTEOBRACUNADataSet.RSVRSTEOBRACUNARow

	''' <summary>
	''' LoadDataRSVRSTEOBRACUNA sets this to 1 once it has added at least one row, otherwise it
	''' stays 0. FillByIDRSVRSTEOBRACUNA turns it into its result.
	''' </summary>
	Private RcdFoundRSVRSTEOBRACUNA As Short
	Private scmdbuf As String
	''' <summary>
	''' True while the current row is a deletion; ReadRowRSVRSTEOBRACUNA sets it.
	''' </summary>
	Private _Gxremove As Boolean
	Private dsDefault As DataStore
	Private resourceManager As System.Resources.ResourceManager
	Private connDefault As ReadWriteConnection
	Private Gx_mode As StatementType
	''' <summary>
	''' The name the row held when it was read. Before a change or deletion is written, it is
	''' compared with the stored name.
	''' </summary>
	Private m__NAZIVRSVRSTEOBRACUNAOriginal As Object

	''' <summary>
	''' Must run first in every public method. It resets per-call state, picks up the transaction
	''' and creates the DataStore that Cleanup later disposes.
	''' </summary>
	Private Sub InitializeMembers()
		RSVRSTEOBRACUNASet = New RSVRSTEOBRACUNADataSet()
		Initialize()
		dsDefault = New DataStore(New SqlServerHandler(), Configuration.ConnectionString)
	End Sub

#Region "IDataAdapter"

	Public Property Transaction() As IDbTransaction
		Get
			Return daCurrentTransaction
		End Get
		Set(ByVal Value As IDbTransaction)
			daCurrentTransaction = Value
		End Set
	End Property

	''' <summary>
	''' The setter drops its value, so Passthrough is always reported.
	''' </summary>
	Public Property MissingMappingAction() As MissingMappingAction Implements IDataAdapter.MissingMappingAction
		Get
			Return System.Data.MissingMappingAction.Passthrough
		End Get
		Set(ByVal Value As MissingMappingAction)
		End Set
	End Property

	''' <summary>
	''' Setting has no effect; Ignore is always reported.
	''' </summary>
	Public Property MissingSchemaAction() As MissingSchemaAction Implements IDataAdapter.MissingSchemaAction
		Get
			Return System.Data.MissingSchemaAction.Ignore
		End Get
		Set(ByVal Value As MissingSchemaAction)
		End Set
	End Property

	''' <summary>
	''' Each read gives a new empty collection, so mappings added to it are not kept.
	''' </summary>
	Public ReadOnly Property TableMappings() As ITableMappingCollection Implements IDataAdapter.TableMappings
		Get
			Return New System.Data.Common.DataTableMappingCollection()
		End Get
	End Property

	''' <summary>
	''' Reads nothing from the database and ignores schemaType; it returns the set's own tables. For
	''' example, a set with no tables gives a zero-length array, because the upper bound Count - 1
	''' is -1.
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
	Public Overridable Function FillByIDRSVRSTEOBRACUNA(ByVal dataSet As RSVRSTEOBRACUNADataSet, ByVal iDRSVRSTEOBRACUNA As String) As Boolean Implements IRSVRSTEOBRACUNADataAdapter.FillByIDRSVRSTEOBRACUNA
		' Creates a throwaway set, which the next line replaces with the caller's.
		InitializeMembers()
		RSVRSTEOBRACUNASet = dataSet
		Try
			' startRow 0 with maxRows -1 reads every row whose key equals the value, in one
			' unpaged query.
			LoadDataRSVRSTEOBRACUNA("IDRSVRSTEOBRACUNA", iDRSVRSTEOBRACUNA, 0, -1)
			' Marks the loaded rows Unchanged, so a later Update sends only edits made after this
			' read.
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		' Read after Cleanup; disposing the store does not touch this field.
		Return (RcdFoundRSVRSTEOBRACUNA <> 0)
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As RSVRSTEOBRACUNADataSet, ByVal iDRSVRSTEOBRACUNA As String) As Integer Implements IRSVRSTEOBRACUNADataAdapter.Fill
		' FillByIDRSVRSTEOBRACUNA has already run Initialize, so resourceManager is set when the
		' message is formatted.
		If Not FillByIDRSVRSTEOBRACUNA(dataSet, iDRSVRSTEOBRACUNA) Then
			Throw New RSVRSTEOBRACUNANotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "RSVRSTEOBRACUNA"))
		End If
		' Returns 0 whatever number of rows was read.
		Return 0
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As RSVRSTEOBRACUNADataSet) As Integer Implements IRSVRSTEOBRACUNADataAdapter.Fill
		Return FillPage(dataSet, 0, -1)
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Fill, IRSVRSTEOBRACUNADataAdapter.Fill
		' CType throws InvalidCastException for a set of any other type.
		Return Fill(CType(dataSet, RSVRSTEOBRACUNADataSet))
	End Function

	''' <summary>
	''' startRow rows are skipped and at most maxRows read, in key order; a negative maxRows reads all.
	''' </summary>
	Public Overridable Function FillPage(ByVal dataSet As RSVRSTEOBRACUNADataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IRSVRSTEOBRACUNADataAdapter.FillPage
		InitializeMembers()
		RSVRSTEOBRACUNASet = dataSet
		Try
			' Passing Nothing as the column gives a read with no WHERE condition.
			LoadDataRSVRSTEOBRACUNA(Nothing, Nothing, startRow, maxRows)
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		Return 0
	End Function

	Public Overridable Function GetRecordCount() As Integer Implements IRSVRSTEOBRACUNADataAdapter.GetRecordCount
		InitializeMembers()
		' Declared before Try so the Finally block can reach it even when opening the connection
		' fails.
		Dim connCount As ReadOnlyConnection = Nothing
		Try
			connCount = dsDefault.GetReadOnlyConnection()
			' NOLOCK counts without waiting for other transactions' locks, so uncommitted rows can
			' be included.
			Dim command As ReadOnlyCommand = connCount.GetCommand("SELECT COUNT(*) FROM [RSVRSTEOBRACUNA] (NOLOCK)", False)
			Dim reader As IDataReader = command.FetchData()
			Dim recordCount As Integer = 0
			' Stays 0 when no row comes back or the value is null.
			If command.HasMoreRows AndAlso Not reader.IsDBNull(0) Then recordCount = dsDefault.Db.GetInt32(reader, 0)
			reader.Close()
			Return recordCount
		Finally
			dsDefault.CloseConnection(connCount)
			Cleanup()
		End Try
	End Function

	''' <summary>
	''' All changed rows are written in one transaction; any exception rolls back every row and leaves
	''' the row states as they were.
	''' </summary>
	Public Overridable Overloads Function Update(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Update, IRSVRSTEOBRACUNADataAdapter.Update
		InitializeMembers()
		' Uses the transaction chosen in Initialize, which may have come from the thread slot.
		connDefault = dsDefault.GetReadWriteConnection(daCurrentTransaction)
		RSVRSTEOBRACUNASet = CType(dataSet, RSVRSTEOBRACUNADataSet)
		' Only a Nothing argument reaches the Else branch; a set of another type has already
		' failed in CType above.
		If (Not (RSVRSTEOBRACUNASet) Is Nothing) Then
			Try
				connDefault.BeginTransaction()
				' The loop writes into the field, so every helper sees the current row. ReadRow
				' may replace the field with a copy; the enumeration is not disturbed.
				For Each rowRSVRSTEOBRACUNA In RSVRSTEOBRACUNASet.RSVRSTEOBRACUNA
					If (Helpers.IsRowChanged(rowRSVRSTEOBRACUNA)) Then
						ReadRowRSVRSTEOBRACUNA()
						' Added is tested first. For other changed rows, the flag set in ReadRow
						' chooses between DELETE and UPDATE.
						If (rowRSVRSTEOBRACUNA.RowState = DataRowState.Added) Then
							InsertRSVRSTEOBRACUNA()
						ElseIf _Gxremove Then
							Delete()
						Else
							UpdateRSVRSTEOBRACUNA()
						End If
					End If
				Next
				' AcceptChanges comes after Commit, so row states are reset only once the database
				' holds every write.
				connDefault.Commit()
				dataSet.AcceptChanges()
			Catch ex As Exception
				' Rolls back every row written so far, then rethrows the same exception with its
				' stack.
				connDefault.Rollback()
				Throw
			Finally
				Me.Cleanup()
			End Try
		Else
			' Releases the store made by InitializeMembers before the argument error is thrown.
			Me.Cleanup()
			Throw New ArgumentException(resourceManager.GetString("nulldset"))
		End If
		Return 0
	End Function

#End Region

	''' <summary>
	''' The WHERE condition of a read: by one column when one is given.
	''' </summary>
	Private Function ConditionRSVRSTEOBRACUNA(ByVal byColumn As String, ByVal prefix As String) As String
		Dim condition As String = ""
		' Example: byColumn "IDRSVRSTEOBRACUNA" with prefix "T1." gives "T1.[IDRSVRSTEOBRACUNA] =
		' @IDRSVRSTEOBRACUNA", and Nothing gives "". The column name is written into the text;
		' only the value is a parameter.
		If byColumn IsNot Nothing Then condition = prefix & "[" & byColumn & "] = @" & byColumn
		Return condition
	End Function

	Private Sub AddParametersRSVRSTEOBRACUNA(ByVal command As ReadOnlyCommand, ByVal byColumn As String, ByVal byValue As Object)
		' The parameter is created only on a command that has none, and its type is taken from the
		' value. Otherwise the existing first parameter just gets the new value.
		If command.IDbCommand.Parameters.Count = 0 Then
			If byColumn IsNot Nothing Then command.IDbCommand.Parameters.Add(New SqlParameter("@" & byColumn, byValue))
		End If
		If byColumn IsNot Nothing Then command.SetParameter(0, byValue)
	End Sub

	''' <summary>
	''' For a later page the nested TOP queries drop the first startRow keys, then take the next maxRows.
	''' </summary>
	Private Sub LoadDataRSVRSTEOBRACUNA(ByVal byColumn As String, ByVal byValue As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
		Dim condition As String = ConditionRSVRSTEOBRACUNA(byColumn, "")
		' The aliased form is for the outer query. The plain form in condition is for the
		' subqueries, where T1 is not defined.
		Dim conditionT1 As String = ConditionRSVRSTEOBRACUNA(byColumn, "T1.")
		If conditionT1.Length > 0 Then conditionT1 = " WHERE " & conditionT1
		Dim columns As String = " T1.[IDRSVRSTEOBRACUNA], T1.[NAZIVRSVRSTEOBRACUNA] FROM [RSVRSTEOBRACUNA] T1 (NOLOCK)"
		' A negative maxRows ignores startRow and reads every matching row.
		If maxRows < 0 Then
			scmdbuf = "SELECT" & columns & conditionT1 & " ORDER BY T1.[IDRSVRSTEOBRACUNA]"
		ElseIf startRow = 0 Then
			scmdbuf = "SELECT TOP " & maxRows.ToString & columns & conditionT1 & " ORDER BY T1.[IDRSVRSTEOBRACUNA]"
		Else
			' Example: startRow 20, maxRows 10, no column. The innermost query takes the 20 lowest
			' keys and the middle one takes the 10 lowest keys not among them, so rows 21 to 30
			' come back in key order.
			Dim inner As String = ""
			If condition.Length > 0 Then inner = " WHERE " & condition
			' With a column, the filter goes into both subqueries, so the skipped keys and the
			' taken keys come from the same filtered rows.
			If condition.Length > 0 Then condition &= " AND "
			scmdbuf = "SELECT" & columns & " WHERE T1.[IDRSVRSTEOBRACUNA] IN (SELECT TOP " & maxRows.ToString & " [IDRSVRSTEOBRACUNA] FROM [RSVRSTEOBRACUNA] (NOLOCK) WHERE " & condition & "[IDRSVRSTEOBRACUNA] NOT IN (SELECT TOP " & startRow.ToString & " [IDRSVRSTEOBRACUNA] FROM [RSVRSTEOBRACUNA] (NOLOCK)" & inner & " ORDER BY [IDRSVRSTEOBRACUNA]) ORDER BY [IDRSVRSTEOBRACUNA]) ORDER BY T1.[IDRSVRSTEOBRACUNA]"
		End If
		Dim connSelect As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim command As ReadOnlyCommand = connSelect.GetCommand(scmdbuf, False)
		AddParametersRSVRSTEOBRACUNA(command, byColumn, byValue)
		' The loop reads the current row and only then calls Read, so the HasMoreRows that
		' FetchData leaves covers the first row.
		Dim reader As IDataReader = command.FetchData()
		RcdFoundRSVRSTEOBRACUNA = 0
		' While loading, BeginLoadData turns off notifications, index upkeep and constraints.
		' EndLoadData turns them back on and checks constraints, so a key already in the set fails
		' there.
		RSVRSTEOBRACUNASet.RSVRSTEOBRACUNA.BeginLoadData()
		Do While command.HasMoreRows
			RcdFoundRSVRSTEOBRACUNA = 1
			rowRSVRSTEOBRACUNA = RSVRSTEOBRACUNASet.RSVRSTEOBRACUNA.NewRSVRSTEOBRACUNARow()
			' The key is read without a null check because its column refuses nulls.
			rowRSVRSTEOBRACUNA("IDRSVRSTEOBRACUNA") = dsDefault.Db.GetString(reader, 0)
			' A null name is left unset, so the column stays DBNull.
			If Not reader.IsDBNull(1) Then rowRSVRSTEOBRACUNA("NAZIVRSVRSTEOBRACUNA") = dsDefault.Db.GetString(reader, 1)
			RSVRSTEOBRACUNASet.RSVRSTEOBRACUNA.AddRSVRSTEOBRACUNARow(rowRSVRSTEOBRACUNA)
			command.HasMoreRows = reader.Read()
		Loop
		RSVRSTEOBRACUNASet.RSVRSTEOBRACUNA.EndLoadData()
		reader.Close()
		dsDefault.CloseConnection(connSelect)
	End Sub

	''' <summary>
	''' A deleted row gives no current values, so its original values are kept in a copy for the DELETE.
	''' </summary>
	Private Sub ReadRowRSVRSTEOBRACUNA()
		' In CheckOptimisticConcurrencyRSVRSTEOBRACUNA, Gx_mode decides whether the stored row is
		' read at all.
		Gx_mode = Mode.FromRowState(rowRSVRSTEOBRACUNA.RowState)
		' An Added row has no Original version, and asking for one throws, so the current value is
		' taken instead.
		If (rowRSVRSTEOBRACUNA.RowState <> DataRowState.Added) Then
			m__NAZIVRSVRSTEOBRACUNAOriginal = rowRSVRSTEOBRACUNA("NAZIVRSVRSTEOBRACUNA", DataRowVersion.Original)
		Else
			m__NAZIVRSVRSTEOBRACUNAOriginal = rowRSVRSTEOBRACUNA("NAZIVRSVRSTEOBRACUNA")
		End If
		_Gxremove = (rowRSVRSTEOBRACUNA.RowState = DataRowState.Deleted)
		If _Gxremove Then
			rowRSVRSTEOBRACUNA = CType(DataSetUtil.CloneOriginalDataRow(rowRSVRSTEOBRACUNA), RSVRSTEOBRACUNADataSet.RSVRSTEOBRACUNARow)
		End If
	End Sub

	''' <summary>
	''' For a change or a deletion the stored row is read under UPDLOCK and compared with the values it
	''' had when it was read; a missing row counts as changed.
	''' </summary>
	Private Sub CheckOptimisticConcurrencyRSVRSTEOBRACUNA()
		If (Gx_mode <> StatementType.Insert) Then
			' UPDLOCK keeps the row locked until Update's transaction ends, so no one can change
			' it between this check and the write.
			Dim command As ReadWriteCommand = connDefault.GetCommand("SELECT [IDRSVRSTEOBRACUNA], [NAZIVRSVRSTEOBRACUNA] FROM [RSVRSTEOBRACUNA] (UPDLOCK) WHERE [IDRSVRSTEOBRACUNA] = @IDRSVRSTEOBRACUNA ", False)
			If command.IDbCommand.Parameters.Count = 0 Then
				' Size 2 matches the key column's MaxLength in the data set.
				command.IDbCommand.Parameters.Add(New SqlParameter("@IDRSVRSTEOBRACUNA", SqlDbType.NVarChar, 2))
			End If
			command.SetParameter(0, rowRSVRSTEOBRACUNA("IDRSVRSTEOBRACUNA"))
			Dim reader As IDataReader = command.FetchData()
			' A lock held by another session is reported as locked, not as changed.
			If command.Locked Then
				reader.Close()
				Throw New RSVRSTEOBRACUNADataLockedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "RSVRSTEOBRACUNA"))
			End If
			' Only the name is compared; the key already matches through the WHERE clause.
			' Example: read as "A" but now stored as "B", so the write is refused and Update rolls
			' back.
			If Not command.HasMoreRows OrElse _
			   Not StringUtil.ObjectStringEquals(m__NAZIVRSVRSTEOBRACUNAOriginal, dsDefault.Db.GetString(reader, 1)) Then
				reader.Close()
				Throw New RSVRSTEOBRACUNADataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "RSVRSTEOBRACUNA"))
			End If
			reader.Close()
		End If
	End Sub

	Private Sub InsertRSVRSTEOBRACUNA()
		' The check does nothing here unless Gx_mode is something other than Insert.
		CheckOptimisticConcurrencyRSVRSTEOBRACUNA()
		Dim command As ReadWriteCommand = connDefault.GetCommand("INSERT INTO [RSVRSTEOBRACUNA] ([IDRSVRSTEOBRACUNA], [NAZIVRSVRSTEOBRACUNA]) VALUES (@IDRSVRSTEOBRACUNA, @NAZIVRSVRSTEOBRACUNA)", False)
		' Parameters are positional, so the order of the Add calls must match the SetParameter
		' indexes below.
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDRSVRSTEOBRACUNA", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVRSVRSTEOBRACUNA", SqlDbType.NVarChar, 100))
		End If
		command.SetParameter(0, rowRSVRSTEOBRACUNA("IDRSVRSTEOBRACUNA"))
		command.SetParameter(1, rowRSVRSTEOBRACUNA("NAZIVRSVRSTEOBRACUNA"))
		command.ExecuteStmt()
		' An existing key becomes an exception, which makes Update roll back every row.
		If command.DupKey Then
			Throw New RSVRSTEOBRACUNADuplicateKeyException(resourceManager.GetString("noupdate"))
		End If
	End Sub

	Private Sub UpdateRSVRSTEOBRACUNA()
		CheckOptimisticConcurrencyRSVRSTEOBRACUNA()
		Dim command As ReadWriteCommand = connDefault.GetCommand("UPDATE [RSVRSTEOBRACUNA] SET [NAZIVRSVRSTEOBRACUNA]=@NAZIVRSVRSTEOBRACUNA WHERE [IDRSVRSTEOBRACUNA] = @IDRSVRSTEOBRACUNA", False)
		' Here the name is index 0 and the key index 1, the reverse of the INSERT, following their
		' order in the SQL.
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVRSVRSTEOBRACUNA", SqlDbType.NVarChar, 100))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDRSVRSTEOBRACUNA", SqlDbType.NVarChar, 2))
		End If
		command.SetParameter(0, rowRSVRSTEOBRACUNA("NAZIVRSVRSTEOBRACUNA"))
		command.SetParameter(1, rowRSVRSTEOBRACUNA("IDRSVRSTEOBRACUNA"))
		' The affected-row count is not checked; the concurrency check above has already found the
		' row.
		command.ExecuteStmt()
	End Sub

	''' <summary>
	''' A row still referred to elsewhere is not deleted: the database refuses it and the table that
	''' refers to it is named in the exception.
	''' </summary>
	Private Sub Delete()
		' Set here so the concurrency check runs for the deletion whatever ReadRow derived.
		Gx_mode = StatementType.Delete
		CheckOptimisticConcurrencyRSVRSTEOBRACUNA()
		Dim command As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [RSVRSTEOBRACUNA] WHERE [IDRSVRSTEOBRACUNA] = @IDRSVRSTEOBRACUNA", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDRSVRSTEOBRACUNA", SqlDbType.NVarChar, 2))
		End If
		' Reports a foreign-key refusal through ForeignKeyError, so it can be explained below.
		command.ErrorMask = ErrorMask.ForeignKey
		' The field now holds the copy made in ReadRow, which carries the original key.
		command.SetParameter(0, rowRSVRSTEOBRACUNA("IDRSVRSTEOBRACUNA"))
		command.ExecuteStmt()
		If command.ForeignKeyError Then
			CheckDeleteErrorsRSVRSTEOBRACUNA()
		End If
	End Sub

	''' <summary>
	''' The tables are looked at in this order and the first that refers to the row is reported.
	''' </summary>
	Private Sub CheckDeleteErrorsRSVRSTEOBRACUNA()
		' Runs on its own read-only connection with NOLOCK, outside the write transaction.
		Dim connRSMAIDRSVRSTEOBRACUNA As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim commandRSMAIDRSVRSTEOBRACUNA As ReadOnlyCommand = connRSMAIDRSVRSTEOBRACUNA.GetCommand("SELECT TOP 1 [IDRSVRSTEOBRACUNA] FROM [RSMA] (NOLOCK) WHERE [IDRSVRSTEOBRACUNA] = @IDRSVRSTEOBRACUNA ", False)
		If commandRSMAIDRSVRSTEOBRACUNA.IDbCommand.Parameters.Count = 0 Then
			commandRSMAIDRSVRSTEOBRACUNA.IDbCommand.Parameters.Add(New SqlParameter("@IDRSVRSTEOBRACUNA", SqlDbType.NVarChar, 2))
		End If
		commandRSMAIDRSVRSTEOBRACUNA.SetParameter(0, rowRSVRSTEOBRACUNA("IDRSVRSTEOBRACUNA"))
		Dim readerRSMAIDRSVRSTEOBRACUNA As IDataReader = commandRSMAIDRSVRSTEOBRACUNA.FetchData()
		Dim foundRSMAIDRSVRSTEOBRACUNA As Boolean = commandRSMAIDRSVRSTEOBRACUNA.HasMoreRows
		readerRSMAIDRSVRSTEOBRACUNA.Close()
		dsDefault.CloseConnection(connRSMAIDRSVRSTEOBRACUNA)
		If foundRSMAIDRSVRSTEOBRACUNA Then
			' The exception leaves Delete and reaches Update, which rolls back.
			Throw New RSMAInvalidDeleteException(String.Format(resourceManager.GetString("del"), "RSMA"))
		End If
	End Sub

	Protected Sub Cleanup()
		' InitializeMembers makes a new DataStore on every public call, so this ends only the
		' current call's store.
		dsDefault.Dispose()
	End Sub

	''' <summary>
	''' A transaction placed in the thread's "_Vallevan_Transaction" slot is used when none was set.
	''' </summary>
	Private Sub Initialize()
		' Runs on every public call, so the found flag, the remove flag and the command text start
		' fresh each time.
		resourceManager = Vallevan.Utils.ResourceManager.Instance
		RcdFoundRSVRSTEOBRACUNA = 0
		_Gxremove = False
		scmdbuf = ""
		' A transaction that is already set, by the property or an earlier call, is kept.
		If (Transaction Is Nothing) Then
			Transaction = CType(Thread.GetData(Thread.GetNamedDataSlot("_Vallevan_Transaction")), IDbTransaction)
		End If
	End Sub

	''' <summary>
	''' Thrown by the keyed Fill when no row has the key.
	''' </summary>
	Public Class RSVRSTEOBRACUNANotFoundException
		Inherits Vallevan.DataNotFoundException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown when another session holds the row during the concurrency check.
	''' </summary>
	Public Class RSVRSTEOBRACUNADataLockedException
		Inherits Vallevan.DataLockedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown when the stored row is gone or its name differs from the one read.
	''' </summary>
	Public Class RSVRSTEOBRACUNADataChangedException
		Inherits Vallevan.DataChangedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown when an insert meets a key that already exists.
	''' </summary>
	Public Class RSVRSTEOBRACUNADuplicateKeyException
		Inherits Vallevan.DuplicateKeyException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown when a deletion is refused because RSMA still refers to the row.
	''' </summary>
	Public Class RSMAInvalidDeleteException
		Inherits Vallevan.InvalidDeleteException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class
End Class
