Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Threading

Imports Vallevan.Data
Imports Vallevan.Utils

''' <summary>
''' Reads and writes the RSVRSTEOBVEZNIKA table (R-Sm vrste obveznika).
''' Every public call opens its own DataStore and releases it in Cleanup.
''' </summary>
Public Class RSVRSTEOBVEZNIKADataAdapter
	Inherits MarshalByRefObject
	Implements IDataAdapter, IRSVRSTEOBVEZNIKADataAdapter

	''' <summary>
	''' Typed set the reads fill and Update writes. The fresh one from InitializeMembers is replaced
	''' with the caller's set in each public method.
	''' </summary>
	Public RSVRSTEOBVEZNIKASet As RSVRSTEOBVEZNIKADataSet
	''' <summary>
	''' Kept across calls on this instance. Initialize takes it from the thread slot only while it
	''' is Nothing, and Update gives it to GetReadWriteConnection.
	''' </summary>
	Public daCurrentTransaction As IDbTransaction
	''' <summary>
	''' The row now being processed. The Update loop assigns it, and ReadRow, the concurrency check,
	''' insert, update and delete all work on this field.
	''' </summary>
	Public rowRSVRSTEOBVEZNIKA As RSVRSTEOBVEZNIKADataSet.RSVRSTEOBVEZNIKARow

	''' <summary>
	''' LoadDataRSVRSTEOBVEZNIKA sets this to 1 when it adds any row, otherwise it is 0.
	''' FillByIDRSVRSTEOBVEZNIKA returns whether it is non-zero.
	''' </summary>
	Private RcdFoundRSVRSTEOBVEZNIKA As Short
	Private scmdbuf As String
	''' <summary>
	''' Set by ReadRowRSVRSTEOBVEZNIKA; True when the current row is being deleted.
	''' </summary>
	Private _Gxremove As Boolean
	Private dsDefault As DataStore
	Private resourceManager As System.Resources.ResourceManager
	Private connDefault As ReadWriteConnection
	Private Gx_mode As StatementType
	''' <summary>
	''' The name as it was read. It is compared with the stored name before an update or delete is
	''' sent.
	''' </summary>
	Private m__NAZIVRSVRSTEOBVEZNIKAOriginal As Object

	''' <summary>
	''' Every public method calls this first. It resets state, picks up the transaction and creates
	''' the DataStore that Cleanup disposes.
	''' </summary>
	Private Sub InitializeMembers()
		RSVRSTEOBVEZNIKASet = New RSVRSTEOBVEZNIKADataSet()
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
	''' The setter ignores its value; Passthrough is always returned.
	''' </summary>
	Public Property MissingMappingAction() As MissingMappingAction Implements IDataAdapter.MissingMappingAction
		Get
			Return System.Data.MissingMappingAction.Passthrough
		End Get
		Set(ByVal Value As MissingMappingAction)
		End Set
	End Property

	''' <summary>
	''' Values set here are dropped; Ignore is always returned.
	''' </summary>
	Public Property MissingSchemaAction() As MissingSchemaAction Implements IDataAdapter.MissingSchemaAction
		Get
			Return System.Data.MissingSchemaAction.Ignore
		End Get
		Set(ByVal Value As MissingSchemaAction)
		End Set
	End Property

	''' <summary>
	''' A new, empty collection on every read; nothing added to it is kept.
	''' </summary>
	Public ReadOnly Property TableMappings() As ITableMappingCollection Implements IDataAdapter.TableMappings
		Get
			Return New System.Data.Common.DataTableMappingCollection()
		End Get
	End Property

	''' <summary>
	''' No database access, and schemaType is ignored; the set's existing tables are copied out. A
	''' set with no tables gives a zero-length array, since the bound Count - 1 is -1.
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
	Public Overridable Function FillByIDRSVRSTEOBVEZNIKA(ByVal dataSet As RSVRSTEOBVEZNIKADataSet, ByVal iDRSVRSTEOBVEZNIKA As String) As Boolean Implements IRSVRSTEOBVEZNIKADataAdapter.FillByIDRSVRSTEOBVEZNIKA
		' The set made here is replaced at once by the caller's.
		InitializeMembers()
		RSVRSTEOBVEZNIKASet = dataSet
		Try
			' startRow 0 and maxRows -1 take the unpaged path, filtered on the key.
			LoadDataRSVRSTEOBVEZNIKA("IDRSVRSTEOBVEZNIKA", iDRSVRSTEOBVEZNIKA, 0, -1)
			' Rows just read become Unchanged, so only later edits count as changes for Update.
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		' RcdFoundRSVRSTEOBVEZNIKA keeps its value after Cleanup, so it can be read here.
		Return (RcdFoundRSVRSTEOBVEZNIKA <> 0)
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As RSVRSTEOBVEZNIKADataSet, ByVal iDRSVRSTEOBVEZNIKA As String) As Integer Implements IRSVRSTEOBVEZNIKADataAdapter.Fill
		' resourceManager is already set here by the Initialize that FillByIDRSVRSTEOBVEZNIKA ran.
		If Not FillByIDRSVRSTEOBVEZNIKA(dataSet, iDRSVRSTEOBVEZNIKA) Then
			Throw New RSVRSTEOBVEZNIKANotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "RSVRSTEOBVEZNIKA"))
		End If
		' The return value is 0 however many rows were loaded.
		Return 0
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As RSVRSTEOBVEZNIKADataSet) As Integer Implements IRSVRSTEOBVEZNIKADataAdapter.Fill
		Return FillPage(dataSet, 0, -1)
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Fill, IRSVRSTEOBVEZNIKADataAdapter.Fill
		' CType raises InvalidCastException unless the argument is an RSVRSTEOBVEZNIKADataSet.
		Return Fill(CType(dataSet, RSVRSTEOBVEZNIKADataSet))
	End Function

	''' <summary>
	''' startRow rows are skipped and at most maxRows read, in key order; a negative maxRows reads all.
	''' </summary>
	Public Overridable Function FillPage(ByVal dataSet As RSVRSTEOBVEZNIKADataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IRSVRSTEOBVEZNIKADataAdapter.FillPage
		InitializeMembers()
		RSVRSTEOBVEZNIKASet = dataSet
		Try
			' With no column, the query has no WHERE clause and reads the requested page of all
			' rows.
			LoadDataRSVRSTEOBVEZNIKA(Nothing, Nothing, startRow, maxRows)
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		Return 0
	End Function

	Public Overridable Function GetRecordCount() As Integer Implements IRSVRSTEOBVEZNIKADataAdapter.GetRecordCount
		InitializeMembers()
		' Declared outside Try so Finally can pass it on even if GetReadOnlyConnection throws.
		Dim connCount As ReadOnlyConnection = Nothing
		Try
			connCount = dsDefault.GetReadOnlyConnection()
			' NOLOCK does not wait on other sessions' locks and can count rows not yet committed.
			Dim command As ReadOnlyCommand = connCount.GetCommand("SELECT COUNT(*) FROM [RSVRSTEOBVEZNIKA] (NOLOCK)", False)
			Dim reader As IDataReader = command.FetchData()
			Dim recordCount As Integer = 0
			' 0 is kept when the query returns no row or a null.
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
	Public Overridable Overloads Function Update(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Update, IRSVRSTEOBVEZNIKADataAdapter.Update
		InitializeMembers()
		' The transaction passed here is the one Initialize settled on, possibly from the thread
		' slot.
		connDefault = dsDefault.GetReadWriteConnection(daCurrentTransaction)
		RSVRSTEOBVEZNIKASet = CType(dataSet, RSVRSTEOBVEZNIKADataSet)
		' Only a Nothing argument reaches the Else branch; a set of the wrong type already failed
		' in CType.
		If (Not (RSVRSTEOBVEZNIKASet) Is Nothing) Then
			Try
				connDefault.BeginTransaction()
				' The field itself is the loop variable, so helper methods see the current row.
				' ReadRow may put a copy in the field without affecting the enumeration.
				For Each rowRSVRSTEOBVEZNIKA In RSVRSTEOBVEZNIKASet.RSVRSTEOBVEZNIKA
					If (Helpers.IsRowChanged(rowRSVRSTEOBVEZNIKA)) Then
						ReadRowRSVRSTEOBVEZNIKA()
						' Added rows are inserted. Other changed rows are deleted or updated
						' according to the flag ReadRow set.
						If (rowRSVRSTEOBVEZNIKA.RowState = DataRowState.Added) Then
							InsertRSVRSTEOBVEZNIKA()
						ElseIf _Gxremove Then
							Delete()
						Else
							UpdateRSVRSTEOBVEZNIKA()
						End If
					End If
				Next
				' Row states are accepted only after Commit succeeds, so a failure leaves every
				' change pending for another try.
				connDefault.Commit()
				dataSet.AcceptChanges()
			Catch ex As Exception
				' Every write made in this call is undone before the same exception is rethrown.
				connDefault.Rollback()
				Throw
			Finally
				Me.Cleanup()
			End Try
		Else
			' Disposes the store from InitializeMembers before the ArgumentException is thrown.
			Me.Cleanup()
			Throw New ArgumentException(resourceManager.GetString("nulldset"))
		End If
		Return 0
	End Function

#End Region

	''' <summary>
	''' The WHERE condition of a read: by one column when one is given.
	''' </summary>
	Private Function ConditionRSVRSTEOBVEZNIKA(ByVal byColumn As String, ByVal prefix As String) As String
		Dim condition As String = ""
		' For byColumn "IDRSVRSTEOBVEZNIKA" with prefix "T1.", this gives "T1.[IDRSVRSTEOBVEZNIKA]
		' = @IDRSVRSTEOBVEZNIKA"; for Nothing it gives "". Only the value is bound as a parameter;
		' the name is part of the text.
		If byColumn IsNot Nothing Then condition = prefix & "[" & byColumn & "] = @" & byColumn
		Return condition
	End Function

	Private Sub AddParametersRSVRSTEOBVEZNIKA(ByVal command As ReadOnlyCommand, ByVal byColumn As String, ByVal byValue As Object)
		' A parameter is added, typed from the value, only to a command without parameters. A
		' command that already has one just gets the value at index 0.
		If command.IDbCommand.Parameters.Count = 0 Then
			If byColumn IsNot Nothing Then command.IDbCommand.Parameters.Add(New SqlParameter("@" & byColumn, byValue))
		End If
		If byColumn IsNot Nothing Then command.SetParameter(0, byValue)
	End Sub

	''' <summary>
	''' For a later page the nested TOP queries drop the first startRow keys, then take the next maxRows.
	''' </summary>
	Private Sub LoadDataRSVRSTEOBVEZNIKA(ByVal byColumn As String, ByVal byValue As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
		Dim condition As String = ConditionRSVRSTEOBVEZNIKA(byColumn, "")
		' The T1 form is for the outer SELECT. The plain form is for the subqueries, which have no
		' T1 alias.
		Dim conditionT1 As String = ConditionRSVRSTEOBVEZNIKA(byColumn, "T1.")
		If conditionT1.Length > 0 Then conditionT1 = " WHERE " & conditionT1
		Dim columns As String = " T1.[IDRSVRSTEOBVEZNIKA], T1.[NAZIVRSVRSTEOBVEZNIKA] FROM [RSVRSTEOBVEZNIKA] T1 (NOLOCK)"
		' When maxRows is negative, startRow is not used and all matching rows are read.
		If maxRows < 0 Then
			scmdbuf = "SELECT" & columns & conditionT1 & " ORDER BY T1.[IDRSVRSTEOBVEZNIKA]"
		ElseIf startRow = 0 Then
			scmdbuf = "SELECT TOP " & maxRows.ToString & columns & conditionT1 & " ORDER BY T1.[IDRSVRSTEOBVEZNIKA]"
		Else
			' Example: startRow 5, maxRows 5, no column. The innermost query picks the 5 lowest
			' keys, the middle one the next 5, so rows 6 to 10 are read in key order.
			Dim inner As String = ""
			If condition.Length > 0 Then inner = " WHERE " & condition
			' A given column filters both subqueries alike, so the keys skipped and the keys taken
			' come from the same rows.
			If condition.Length > 0 Then condition &= " AND "
			scmdbuf = "SELECT" & columns & " WHERE T1.[IDRSVRSTEOBVEZNIKA] IN (SELECT TOP " & maxRows.ToString & " [IDRSVRSTEOBVEZNIKA] FROM [RSVRSTEOBVEZNIKA] (NOLOCK) WHERE " & condition & "[IDRSVRSTEOBVEZNIKA] NOT IN (SELECT TOP " & startRow.ToString & " [IDRSVRSTEOBVEZNIKA] FROM [RSVRSTEOBVEZNIKA] (NOLOCK)" & inner & " ORDER BY [IDRSVRSTEOBVEZNIKA]) ORDER BY [IDRSVRSTEOBVEZNIKA]) ORDER BY T1.[IDRSVRSTEOBVEZNIKA]"
		End If
		Dim connSelect As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim command As ReadOnlyCommand = connSelect.GetCommand(scmdbuf, False)
		AddParametersRSVRSTEOBVEZNIKA(command, byColumn, byValue)
		' The current row is read before the first Read call, so the HasMoreRows left by FetchData
		' stands for the first row.
		Dim reader As IDataReader = command.FetchData()
		RcdFoundRSVRSTEOBVEZNIKA = 0
		' Until EndLoadData, notifications, indexes and constraints are suspended. EndLoadData
		' checks the constraints again, so a key already present in the set fails there.
		RSVRSTEOBVEZNIKASet.RSVRSTEOBVEZNIKA.BeginLoadData()
		Do While command.HasMoreRows
			RcdFoundRSVRSTEOBVEZNIKA = 1
			rowRSVRSTEOBVEZNIKA = RSVRSTEOBVEZNIKASet.RSVRSTEOBVEZNIKA.NewRSVRSTEOBVEZNIKARow()
			' No null test on the key; its column refuses nulls.
			rowRSVRSTEOBVEZNIKA("IDRSVRSTEOBVEZNIKA") = dsDefault.Db.GetString(reader, 0)
			' A null name is not assigned and stays DBNull.
			If Not reader.IsDBNull(1) Then rowRSVRSTEOBVEZNIKA("NAZIVRSVRSTEOBVEZNIKA") = dsDefault.Db.GetString(reader, 1)
			RSVRSTEOBVEZNIKASet.RSVRSTEOBVEZNIKA.AddRSVRSTEOBVEZNIKARow(rowRSVRSTEOBVEZNIKA)
			command.HasMoreRows = reader.Read()
		Loop
		RSVRSTEOBVEZNIKASet.RSVRSTEOBVEZNIKA.EndLoadData()
		reader.Close()
		dsDefault.CloseConnection(connSelect)
	End Sub

	''' <summary>
	''' A deleted row gives no current values, so its original values are kept in a copy for the DELETE.
	''' </summary>
	Private Sub ReadRowRSVRSTEOBVEZNIKA()
		' CheckOptimisticConcurrencyRSVRSTEOBVEZNIKA uses Gx_mode to decide whether to read the
		' stored row.
		Gx_mode = Mode.FromRowState(rowRSVRSTEOBVEZNIKA.RowState)
		' Added rows have no Original version, and reading it would throw, so the current name is
		' taken for them.
		If (rowRSVRSTEOBVEZNIKA.RowState <> DataRowState.Added) Then
			m__NAZIVRSVRSTEOBVEZNIKAOriginal = rowRSVRSTEOBVEZNIKA("NAZIVRSVRSTEOBVEZNIKA", DataRowVersion.Original)
		Else
			m__NAZIVRSVRSTEOBVEZNIKAOriginal = rowRSVRSTEOBVEZNIKA("NAZIVRSVRSTEOBVEZNIKA")
		End If
		_Gxremove = (rowRSVRSTEOBVEZNIKA.RowState = DataRowState.Deleted)
		If _Gxremove Then
			rowRSVRSTEOBVEZNIKA = CType(DataSetUtil.CloneOriginalDataRow(rowRSVRSTEOBVEZNIKA), RSVRSTEOBVEZNIKADataSet.RSVRSTEOBVEZNIKARow)
		End If
	End Sub

	''' <summary>
	''' For a change or a deletion the stored row is read under UPDLOCK and compared with the values it
	''' had when it was read; a missing row counts as changed.
	''' </summary>
	Private Sub CheckOptimisticConcurrencyRSVRSTEOBVEZNIKA()
		If (Gx_mode <> StatementType.Insert) Then
			' The update lock lasts until Update's transaction ends, so the row cannot change
			' between this read and the write.
			Dim command As ReadWriteCommand = connDefault.GetCommand("SELECT [IDRSVRSTEOBVEZNIKA], [NAZIVRSVRSTEOBVEZNIKA] FROM [RSVRSTEOBVEZNIKA] (UPDLOCK) WHERE [IDRSVRSTEOBVEZNIKA] = @IDRSVRSTEOBVEZNIKA ", False)
			If command.IDbCommand.Parameters.Count = 0 Then
				' Size 2 is the same as the key's MaxLength in the data set.
				command.IDbCommand.Parameters.Add(New SqlParameter("@IDRSVRSTEOBVEZNIKA", SqlDbType.NVarChar, 2))
			End If
			command.SetParameter(0, rowRSVRSTEOBVEZNIKA("IDRSVRSTEOBVEZNIKA"))
			Dim reader As IDataReader = command.FetchData()
			' A row locked by another session gives the locked exception rather than the changed
			' one.
			If command.Locked Then
				reader.Close()
				Throw New RSVRSTEOBVEZNIKADataLockedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "RSVRSTEOBVEZNIKA"))
			End If
			' The key is matched by WHERE, so only the name is compared. Example: read as "X" and
			' now stored as "Y", so the changed exception makes Update roll back.
			If Not command.HasMoreRows OrElse _
			   Not StringUtil.ObjectStringEquals(m__NAZIVRSVRSTEOBVEZNIKAOriginal, dsDefault.Db.GetString(reader, 1)) Then
				reader.Close()
				Throw New RSVRSTEOBVEZNIKADataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "RSVRSTEOBVEZNIKA"))
			End If
			reader.Close()
		End If
	End Sub

	Private Sub InsertRSVRSTEOBVEZNIKA()
		' The check is skipped while Gx_mode is Insert.
		CheckOptimisticConcurrencyRSVRSTEOBVEZNIKA()
		Dim command As ReadWriteCommand = connDefault.GetCommand("INSERT INTO [RSVRSTEOBVEZNIKA] ([IDRSVRSTEOBVEZNIKA], [NAZIVRSVRSTEOBVEZNIKA]) VALUES (@IDRSVRSTEOBVEZNIKA, @NAZIVRSVRSTEOBVEZNIKA)", False)
		' Parameters are bound by position; the Add order must follow the SetParameter indexes.
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDRSVRSTEOBVEZNIKA", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVRSVRSTEOBVEZNIKA", SqlDbType.NVarChar, 100))
		End If
		command.SetParameter(0, rowRSVRSTEOBVEZNIKA("IDRSVRSTEOBVEZNIKA"))
		command.SetParameter(1, rowRSVRSTEOBVEZNIKA("NAZIVRSVRSTEOBVEZNIKA"))
		command.ExecuteStmt()
		' A duplicate key is turned into an exception, and Update then rolls back the whole batch.
		If command.DupKey Then
			Throw New RSVRSTEOBVEZNIKADuplicateKeyException(resourceManager.GetString("noupdate"))
		End If
	End Sub

	Private Sub UpdateRSVRSTEOBVEZNIKA()
		CheckOptimisticConcurrencyRSVRSTEOBVEZNIKA()
		Dim command As ReadWriteCommand = connDefault.GetCommand("UPDATE [RSVRSTEOBVEZNIKA] SET [NAZIVRSVRSTEOBVEZNIKA]=@NAZIVRSVRSTEOBVEZNIKA WHERE [IDRSVRSTEOBVEZNIKA] = @IDRSVRSTEOBVEZNIKA", False)
		' The name comes first and the key second, matching the SET and WHERE order of this
		' UPDATE.
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVRSVRSTEOBVEZNIKA", SqlDbType.NVarChar, 100))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDRSVRSTEOBVEZNIKA", SqlDbType.NVarChar, 2))
		End If
		command.SetParameter(0, rowRSVRSTEOBVEZNIKA("NAZIVRSVRSTEOBVEZNIKA"))
		command.SetParameter(1, rowRSVRSTEOBVEZNIKA("IDRSVRSTEOBVEZNIKA"))
		' The number of rows changed is not checked; the concurrency check has already found the
		' row.
		command.ExecuteStmt()
	End Sub

	''' <summary>
	''' A row still referred to elsewhere is not deleted: the database refuses it and the table that
	''' refers to it is named in the exception.
	''' </summary>
	Private Sub Delete()
		' Set explicitly so the concurrency check is never skipped for a deletion.
		Gx_mode = StatementType.Delete
		CheckOptimisticConcurrencyRSVRSTEOBVEZNIKA()
		Dim command As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [RSVRSTEOBVEZNIKA] WHERE [IDRSVRSTEOBVEZNIKA] = @IDRSVRSTEOBVEZNIKA", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDRSVRSTEOBVEZNIKA", SqlDbType.NVarChar, 2))
		End If
		' Lets a foreign-key refusal come back through ForeignKeyError so it can be explained
		' below.
		command.ErrorMask = ErrorMask.ForeignKey
		' The field holds ReadRow's copy of the deleted row, so the original key is used.
		command.SetParameter(0, rowRSVRSTEOBVEZNIKA("IDRSVRSTEOBVEZNIKA"))
		command.ExecuteStmt()
		If command.ForeignKeyError Then
			CheckDeleteErrorsRSVRSTEOBVEZNIKA()
		End If
	End Sub

	''' <summary>
	''' The tables are looked at in this order and the first that refers to the row is reported.
	''' </summary>
	Private Sub CheckDeleteErrorsRSVRSTEOBVEZNIKA()
		' Runs on a separate read-only connection with NOLOCK, not inside the write transaction.
		Dim connRSMAIDRSVRSTEOBVEZNIKA As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim commandRSMAIDRSVRSTEOBVEZNIKA As ReadOnlyCommand = connRSMAIDRSVRSTEOBVEZNIKA.GetCommand("SELECT TOP 1 [IDRSVRSTEOBVEZNIKA] FROM [RSMA] (NOLOCK) WHERE [IDRSVRSTEOBVEZNIKA] = @IDRSVRSTEOBVEZNIKA ", False)
		If commandRSMAIDRSVRSTEOBVEZNIKA.IDbCommand.Parameters.Count = 0 Then
			commandRSMAIDRSVRSTEOBVEZNIKA.IDbCommand.Parameters.Add(New SqlParameter("@IDRSVRSTEOBVEZNIKA", SqlDbType.NVarChar, 2))
		End If
		commandRSMAIDRSVRSTEOBVEZNIKA.SetParameter(0, rowRSVRSTEOBVEZNIKA("IDRSVRSTEOBVEZNIKA"))
		Dim readerRSMAIDRSVRSTEOBVEZNIKA As IDataReader = commandRSMAIDRSVRSTEOBVEZNIKA.FetchData()
		Dim foundRSMAIDRSVRSTEOBVEZNIKA As Boolean = commandRSMAIDRSVRSTEOBVEZNIKA.HasMoreRows
		readerRSMAIDRSVRSTEOBVEZNIKA.Close()
		dsDefault.CloseConnection(connRSMAIDRSVRSTEOBVEZNIKA)
		If foundRSMAIDRSVRSTEOBVEZNIKA Then
			' The exception passes out of Delete to Update, which rolls back.
			Throw New RSMAInvalidDeleteException(String.Format(resourceManager.GetString("del"), "RSMA"))
		End If
	End Sub

	Protected Sub Cleanup()
		' Each public call creates its own DataStore, so this disposes only the store of the
		' current call.
		dsDefault.Dispose()
	End Sub

	''' <summary>
	''' A transaction placed in the thread's "_Vallevan_Transaction" slot is used when none was set.
	''' </summary>
	Private Sub Initialize()
		' Called on every public call, so the found flag, the remove flag and the command text are
		' reset each time.
		resourceManager = Vallevan.Utils.ResourceManager.Instance
		RcdFoundRSVRSTEOBVEZNIKA = 0
		_Gxremove = False
		scmdbuf = ""
		' A transaction set earlier, through the property or a previous call, takes precedence
		' over the slot.
		If (Transaction Is Nothing) Then
			Transaction = CType(Thread.GetData(Thread.GetNamedDataSlot("_Vallevan_Transaction")), IDbTransaction)
		End If
	End Sub

	''' <summary>
	''' Thrown by the keyed Fill when the key matches no row.
	''' </summary>
	Public Class RSVRSTEOBVEZNIKANotFoundException
		Inherits Vallevan.DataNotFoundException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown when another session has the row locked during the concurrency check.
	''' </summary>
	Public Class RSVRSTEOBVEZNIKADataLockedException
		Inherits Vallevan.DataLockedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown when the stored row has vanished or its name no longer matches the one read.
	''' </summary>
	Public Class RSVRSTEOBVEZNIKADataChangedException
		Inherits Vallevan.DataChangedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown when an insert finds the key already taken.
	''' </summary>
	Public Class RSVRSTEOBVEZNIKADuplicateKeyException
		Inherits Vallevan.DuplicateKeyException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown when a deletion is refused because RSMA still has rows that refer to it.
	''' </summary>
	Public Class RSMAInvalidDeleteException
		Inherits Vallevan.InvalidDeleteException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class
End Class
