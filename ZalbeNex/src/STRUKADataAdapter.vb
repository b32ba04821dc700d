Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Threading

Imports Vallevan.Data
Imports Vallevan.Utils

''' <summary>
''' Reads and writes the STRUKA table (Struke).
''' Every public call opens its own DataStore and releases it in Cleanup.
''' </summary>
Public Class STRUKADataAdapter
	Inherits MarshalByRefObject
	Implements IDataAdapter, ISTRUKADataAdapter

	''' <summary>
	''' Each Fill and Update call sets this to the caller's data set; InitializeMembers first puts
	''' an empty set in its place.
	''' </summary>
	Public STRUKASet As STRUKADataSet
	''' <summary>
	''' Kept across calls on the same instance: Initialize fills it from the thread slot only while
	''' it is Nothing, and Update passes it to GetReadWriteConnection.
	''' </summary>
	Public daCurrentTransaction As IDbTransaction
	''' <summary>
	''' The row being loaded or saved. Update's loop sets it, and ReadRowSTRUKA, the check, insert,
	''' update and delete methods all read it, so for one row they must run in that order.
	''' </summary>
	Public rowSTRUKA As STRUKADataSet.STRUKARow

	''' <summary>
	''' Set to 0 before a read and to 1 once any row comes back; FillByIDSTRUKA turns it into its
	''' Boolean result.
	''' </summary>
	Private RcdFoundSTRUKA As Short
	Private scmdbuf As String
	''' <summary>
	''' True while the current row in Update is a deleted one.
	''' </summary>
	Private _Gxremove As Boolean
	Private dsDefault As DataStore
	Private resourceManager As System.Resources.ResourceManager
	Private connDefault As ReadWriteConnection
	''' <summary>
	''' The statement kind of the current row; the concurrency check compares nothing when it is
	''' Insert.
	''' </summary>
	Private Gx_mode As StatementType
	''' <summary>
	''' The NAZIVSTRUKA value the row had when it was read, compared with the stored value before a
	''' change or deletion.
	''' </summary>
	Private m__NAZIVSTRUKAOriginal As Object

	''' <summary>
	''' Runs at the start of every public read or write, so each call gets fresh per-call state and
	''' a new DataStore, which Cleanup later disposes.
	''' </summary>
	Private Sub InitializeMembers()
		STRUKASet = New STRUKADataSet()
		Initialize()
		dsDefault = New DataStore(New SqlServerHandler(), Configuration.ConnectionString)
	End Sub

#Region "IDataAdapter"

	''' <summary>
	''' Not part of IDataAdapter; a caller sets it so that Update joins an outside transaction.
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
	''' The setter ignores the value, so the getter always returns Passthrough.
	''' </summary>
	Public Property MissingMappingAction() As MissingMappingAction Implements IDataAdapter.MissingMappingAction
		Get
			Return System.Data.MissingMappingAction.Passthrough
		End Get
		Set(ByVal Value As MissingMappingAction)
		End Set
	End Property

	''' <summary>
	''' As above, the setter is ignored and Ignore is always returned.
	''' </summary>
	Public Property MissingSchemaAction() As MissingSchemaAction Implements IDataAdapter.MissingSchemaAction
		Get
			Return System.Data.MissingSchemaAction.Ignore
		End Get
		Set(ByVal Value As MissingSchemaAction)
		End Set
	End Property

	''' <summary>
	''' A new empty collection is built on each read, so mappings added to it are lost.
	''' </summary>
	Public ReadOnly Property TableMappings() As ITableMappingCollection Implements IDataAdapter.TableMappings
		Get
			Return New System.Data.Common.DataTableMappingCollection()
		End Get
	End Property

	''' <summary>
	''' Returns the tables the data set already holds and ignores schemaType; nothing is read from
	''' the database. An empty set gives an array of length 0.
	''' </summary>
	Public Overridable Function FillSchema(ByVal dataSet As DataSet, ByVal schemaType As SchemaType) As DataTable() Implements IDataAdapter.FillSchema
		Dim tables(dataSet.Tables.Count - 1) As DataTable
		dataSet.Tables.CopyTo(tables, 0)
		Return tables
	End Function

	''' <summary>
	''' The keyed and paged reads take their values as method arguments, so there are no fill
	''' parameters to report.
	''' </summary>
	Public Overridable Function GetFillParameters() As IDataParameter() Implements IDataAdapter.GetFillParameters
		Return New IDataParameter() {}
	End Function

	''' <summary>
	''' Returns False when no row has this key.
	''' </summary>
	Public Overridable Function FillByIDSTRUKA(ByVal dataSet As STRUKADataSet, ByVal iDSTRUKA As Integer) As Boolean Implements ISTRUKADataAdapter.FillByIDSTRUKA
		InitializeMembers()
		' Rows are appended to the caller's set, not to the empty one InitializeMembers made.
		STRUKASet = dataSet
		Try
			' A startRow of 0 and a maxRows of -1 choose the unpaged query, filtered to this key.
			LoadDataSTRUKA("IDSTRUKA", iDSTRUKA, 0, -1)
			' Marks the loaded rows Unchanged, so a later Update does not insert them again.
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		' Read after Cleanup; the flag was set by LoadDataSTRUKA during the read.
		Return (RcdFoundSTRUKA <> 0)
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As STRUKADataSet, ByVal iDSTRUKA As Integer) As Integer Implements ISTRUKADataAdapter.Fill
		If Not FillByIDSTRUKA(dataSet, iDSTRUKA) Then
			' resourceManager is already set here, because FillByIDSTRUKA ran Initialize.
			Throw New STRUKANotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "STRUKA"))
		End If
		Return 0
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As STRUKADataSet) As Integer Implements ISTRUKADataAdapter.Fill
		' A maxRows of -1 means no TOP clause, so every row is read in key order.
		Return FillPage(dataSet, 0, -1)
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Fill, ISTRUKADataAdapter.Fill
		' A data set of any other type fails the cast with InvalidCastException before anything is
		' read.
		Return Fill(CType(dataSet, STRUKADataSet))
	End Function

	''' <summary>
	''' startRow rows are skipped and at most maxRows read, in key order; a negative maxRows reads all.
	''' </summary>
	Public Overridable Function FillPage(ByVal dataSet As STRUKADataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements ISTRUKADataAdapter.FillPage
		InitializeMembers()
		STRUKASet = dataSet
		Try
			' No column is given, so the query has no WHERE clause.
			LoadDataSTRUKA(Nothing, Nothing, startRow, maxRows)
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		Return 0
	End Function

	Public Overridable Function GetRecordCount() As Integer Implements ISTRUKADataAdapter.GetRecordCount
		InitializeMembers()
		' Declared before the Try so that the Finally can close it.
		Dim connCount As ReadOnlyConnection = Nothing
		Try
			connCount = dsDefault.GetReadOnlyConnection()
			Dim command As ReadOnlyCommand = connCount.GetCommand("SELECT COUNT(*) FROM [STRUKA] (NOLOCK)", False)
			Dim reader As IDataReader = command.FetchData()
			Dim recordCount As Integer = 0
			' An empty result or a NULL count leaves 0.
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
	Public Overridable Overloads Function Update(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Update, ISTRUKADataAdapter.Update
		InitializeMembers()
		' The connection is taken before the null check, with the transaction that Initialize may
		' have just taken from the thread slot.
		connDefault = dsDefault.GetReadWriteConnection(daCurrentTransaction)
		STRUKASet = CType(dataSet, STRUKADataSet)
		' CType of Nothing gives Nothing, which leads to the ArgumentException below.
		If (Not (STRUKASet) Is Nothing) Then
			Try
				connDefault.BeginTransaction()
				' The loop variable is the rowSTRUKA field itself, which is how the helper methods
				' see the row. ReadRowSTRUKA may swap the field for a clone, but the enumerator
				' still moves on to the next table row.
				For Each rowSTRUKA In STRUKASet.STRUKA
					If (Helpers.IsRowChanged(rowSTRUKA)) Then
						ReadRowSTRUKA()
						' Added rows are inserted, deleted rows are removed, and any other changed
						' row is updated.
						If (rowSTRUKA.RowState = DataRowState.Added) Then
							InsertSTRUKA()
						ElseIf _Gxremove Then
							Delete()
						Else
							UpdateSTRUKA()
						End If
					End If
				Next
				connDefault.Commit()
				' Runs only after Commit. After a rollback the row states stay as they were, so
				' the same data set can be saved again.
				dataSet.AcceptChanges()
			Catch ex As Exception
				connDefault.Rollback()
				Throw
			Finally
				' Runs after the rollback and rethrow as well as after success.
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
	Private Function ConditionSTRUKA(ByVal byColumn As String, ByVal prefix As String) As String
		Dim condition As String = ""
		' For example, byColumn "IDSTRUKA" with prefix "T1." gives "T1.[IDSTRUKA] = @IDSTRUKA";
		' Nothing gives an empty string and so no filter.
		If byColumn IsNot Nothing Then condition = prefix & "[" & byColumn & "] = @" & byColumn
		Return condition
	End Function

	Private Sub AddParametersSTRUKA(ByVal command As ReadOnlyCommand, ByVal byColumn As String, ByVal byValue As Object)
		' The parameter is added only to a command that has none. Its value is then set at
		' position 0, the only parameter a read uses.
		If command.IDbCommand.Parameters.Count = 0 Then
			If byColumn IsNot Nothing Then command.IDbCommand.Parameters.Add(New SqlParameter("@" & byColumn, byValue))
		End If
		If byColumn IsNot Nothing Then command.SetParameter(0, byValue)
	End Sub

	''' <summary>
	''' For a later page the nested TOP queries drop the first startRow keys, then take the next maxRows.
	''' </summary>
	Private Sub LoadDataSTRUKA(ByVal byColumn As String, ByVal byValue As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
		' The form without a prefix is for the subqueries, which do not alias the table as T1.
		Dim condition As String = ConditionSTRUKA(byColumn, "")
		Dim conditionT1 As String = ConditionSTRUKA(byColumn, "T1.")
		If conditionT1.Length > 0 Then conditionT1 = " WHERE " & conditionT1
		Dim columns As String = " T1.[IDSTRUKA], T1.[NAZIVSTRUKA] FROM [STRUKA] T1 (NOLOCK)"
		' A negative maxRows reads every match, and startRow is then not used.
		If maxRows < 0 Then
			scmdbuf = "SELECT" & columns & conditionT1 & " ORDER BY T1.[IDSTRUKA]"
		ElseIf startRow = 0 Then
			' For the first page TOP alone is enough.
			scmdbuf = "SELECT TOP " & maxRows.ToString & columns & conditionT1 & " ORDER BY T1.[IDSTRUKA]"
		Else
			Dim inner As String = ""
			If condition.Length > 0 Then inner = " WHERE " & condition
			If condition.Length > 0 Then condition &= " AND "
			' Example: with startRow 20, maxRows 10 and keys 1 to 100, the inner query excludes
			' keys 1 to 20, the middle one takes keys 21 to 30, and those rows come back in key
			' order. A key filter is applied in both subqueries.
			scmdbuf = "SELECT" & columns & " WHERE T1.[IDSTRUKA] IN (SELECT TOP " & maxRows.ToString & " [IDSTRUKA] FROM [STRUKA] (NOLOCK) WHERE " & condition & "[IDSTRUKA] NOT IN (SELECT TOP " & startRow.ToString & " [IDSTRUKA] FROM [STRUKA] (NOLOCK)" & inner & " ORDER BY [IDSTRUKA]) ORDER BY [IDSTRUKA]) ORDER BY T1.[IDSTRUKA]"
		End If
		Dim connSelect As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim command As ReadOnlyCommand = connSelect.GetCommand(scmdbuf, False)
		AddParametersSTRUKA(command, byColumn, byValue)
		Dim reader As IDataReader = command.FetchData()
		' Reset before the loop, so an empty result leaves 0.
		RcdFoundSTRUKA = 0
		STRUKASet.STRUKA.BeginLoadData()
		' The columns are read before reader.Read is called, so FetchData has already placed the
		' reader on the first row when HasMoreRows is True.
		Do While command.HasMoreRows
			RcdFoundSTRUKA = 1
			rowSTRUKA = STRUKASet.STRUKA.NewSTRUKARow()
			rowSTRUKA("IDSTRUKA") = dsDefault.Db.GetInt32(reader, 0)
			' A NULL name is left as DBNull in the row.
			If Not reader.IsDBNull(1) Then rowSTRUKA("NAZIVSTRUKA") = dsDefault.Db.GetString(reader, 1)
			STRUKASet.STRUKA.AddSTRUKARow(rowSTRUKA)
			command.HasMoreRows = reader.Read()
		Loop
		' EndLoadData restores the notifications and constraint checks that BeginLoadData
		' suspended.
		STRUKASet.STRUKA.EndLoadData()
		reader.Close()
		dsDefault.CloseConnection(connSelect)
	End Sub

	''' <summary>
	''' A deleted row gives no current values, so its original values are kept in a copy for the DELETE.
	''' </summary>
	Private Sub ReadRowSTRUKA()
		Gx_mode = Mode.FromRowState(rowSTRUKA.RowState)
		If (rowSTRUKA.RowState <> DataRowState.Added) Then
			' Rows that were loaded or accepted have an Original version, and this is the value
			' the concurrency check compares against.
			m__NAZIVSTRUKAOriginal = rowSTRUKA("NAZIVSTRUKA", DataRowVersion.Original)
		Else
			' An Added row has no Original version, so the current value is taken.
			m__NAZIVSTRUKAOriginal = rowSTRUKA("NAZIVSTRUKA")
		End If
		_Gxremove = (rowSTRUKA.RowState = DataRowState.Deleted)
		If _Gxremove Then
			' From here on the helper methods read the clone, which carries the deleted row's
			' original key.
			rowSTRUKA = CType(DataSetUtil.CloneOriginalDataRow(rowSTRUKA), STRUKADataSet.STRUKARow)
		End If
	End Sub

	''' <summary>
	''' For a change or a deletion the stored row is read under UPDLOCK and compared with the values it
	''' had when it was read; a missing row counts as changed.
	''' </summary>
	Private Sub CheckOptimisticConcurrencySTRUKA()
		' An insert has no stored row to compare with.
		If (Gx_mode <> StatementType.Insert) Then
			Dim command As ReadWriteCommand = connDefault.GetCommand("SELECT [IDSTRUKA], [NAZIVSTRUKA] FROM [STRUKA] (UPDLOCK) WHERE [IDSTRUKA] = @IDSTRUKA ", False)
			If command.IDbCommand.Parameters.Count = 0 Then
				command.IDbCommand.Parameters.Add(New SqlParameter("@IDSTRUKA", SqlDbType.Int))
			End If
			command.SetParameter(0, rowSTRUKA("IDSTRUKA"))
			Dim reader As IDataReader = command.FetchData()
			' A row locked by another session raises the locked exception, not the changed one.
			If command.Locked Then
				reader.Close()
				Throw New STRUKADataLockedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "STRUKA"))
			End If
			' Only NAZIVSTRUKA is compared; IDSTRUKA has already matched through the WHERE clause.
			If Not command.HasMoreRows OrElse _
			   Not StringUtil.ObjectStringEquals(m__NAZIVSTRUKAOriginal, dsDefault.Db.GetString(reader, 1)) Then
				reader.Close()
				Throw New STRUKADataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "STRUKA"))
			End If
			' UPDLOCK keeps the row locked in this transaction until Commit or Rollback, so it
			' cannot change between this check and the write.
			reader.Close()
		End If
	End Sub

	Private Sub InsertSTRUKA()
		CheckOptimisticConcurrencySTRUKA()
		Dim command As ReadWriteCommand = connDefault.GetCommand("INSERT INTO [STRUKA] ([IDSTRUKA], [NAZIVSTRUKA]) VALUES (@IDSTRUKA, @NAZIVSTRUKA)", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDSTRUKA", SqlDbType.Int))
			' NVarChar 50 matches the MaxLength of 50 set on NAZIVSTRUKA in the data set.
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVSTRUKA", SqlDbType.NVarChar, 50))
		End If
		command.SetParameter(0, rowSTRUKA("IDSTRUKA"))
		command.SetParameter(1, rowSTRUKA("NAZIVSTRUKA"))
		command.ExecuteStmt()
		' A duplicate key is reported through DupKey after ExecuteStmt. It becomes the
		' duplicate-key exception, which makes Update roll back every row.
		If command.DupKey Then
			Throw New STRUKADuplicateKeyException(resourceManager.GetString("noupdate"))
		End If
	End Sub

	Private Sub UpdateSTRUKA()
		CheckOptimisticConcurrencySTRUKA()
		' Only the name is written; the key identifies the row and is never changed here.
		Dim command As ReadWriteCommand = connDefault.GetCommand("UPDATE [STRUKA] SET [NAZIVSTRUKA]=@NAZIVSTRUKA WHERE [IDSTRUKA] = @IDSTRUKA", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			' Values are set by position, so index 0 must be the name and index 1 the key, as set
			' below.
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVSTRUKA", SqlDbType.NVarChar, 50))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDSTRUKA", SqlDbType.Int))
		End If
		command.SetParameter(0, rowSTRUKA("NAZIVSTRUKA"))
		command.SetParameter(1, rowSTRUKA("IDSTRUKA"))
		command.ExecuteStmt()
	End Sub

	''' <summary>
	''' A row still referred to by an employee is not deleted: RADNIK has no foreign key to it, so RADNIK
	''' is looked at before the delete, and named in the exception.
	''' </summary>
	Private Sub Delete()
		' Set here so the concurrency check compares values whatever mode ReadRowSTRUKA chose.
		Gx_mode = StatementType.Delete
		CheckOptimisticConcurrencySTRUKA()
		Dim command As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [STRUKA] WHERE [IDSTRUKA] = @IDSTRUKA", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDSTRUKA", SqlDbType.Int))
		End If
		command.ErrorMask = ErrorMask.ForeignKey
		command.SetParameter(0, rowSTRUKA("IDSTRUKA"))
		' This lookup runs before the DELETE, so an employee row that still points to this row
		' stops the delete even though no database constraint exists.
		CheckDeleteErrorsSTRUKA()
		command.ExecuteStmt()
		' ForeignKeyError is read after ExecuteStmt. When it is set, the RADNIK lookup runs again
		' to raise the exception that names RADNIK.
		If command.ForeignKeyError Then
			CheckDeleteErrorsSTRUKA()
		End If
	End Sub

	''' <summary>
	''' The tables are looked at in this order and the first that refers to the row is reported.
	''' </summary>
	Private Sub CheckDeleteErrorsSTRUKA()
		' The lookup uses a separate read-only connection, which is closed before any exception is
		' thrown.
		Dim connRADNIKIDSTRUKA As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		' TOP 1 is enough, because only whether any employee row exists matters.
		Dim commandRADNIKIDSTRUKA As ReadOnlyCommand = connRADNIKIDSTRUKA.GetCommand("SELECT TOP 1 [IDSTRUKA] FROM [RADNIK] (NOLOCK) WHERE [IDSTRUKA] = @IDSTRUKA ", False)
		If commandRADNIKIDSTRUKA.IDbCommand.Parameters.Count = 0 Then
			commandRADNIKIDSTRUKA.IDbCommand.Parameters.Add(New SqlParameter("@IDSTRUKA", SqlDbType.Int))
		End If
		commandRADNIKIDSTRUKA.SetParameter(0, rowSTRUKA("IDSTRUKA"))
		Dim readerRADNIKIDSTRUKA As IDataReader = commandRADNIKIDSTRUKA.FetchData()
		Dim foundRADNIKIDSTRUKA As Boolean = commandRADNIKIDSTRUKA.HasMoreRows
		readerRADNIKIDSTRUKA.Close()
		dsDefault.CloseConnection(connRADNIKIDSTRUKA)
		If foundRADNIKIDSTRUKA Then
			Throw New RADNIKInvalidDeleteException(String.Format(resourceManager.GetString("del"), "RADNIK"))
		End If
	End Sub

	Protected Sub Cleanup()
		' Disposes the DataStore made for this call; every public method reaches this in its
		' Finally or error path.
		dsDefault.Dispose()
	End Sub

	''' <summary>
	''' A transaction placed in the thread's "_Vallevan_Transaction" slot is used when none was set.
	''' </summary>
	Private Sub Initialize()
		resourceManager = Vallevan.Utils.ResourceManager.Instance
		RcdFoundSTRUKA = 0
		_Gxremove = False
		scmdbuf = ""
		' Once a transaction is set, by a caller or from the slot, later calls on this instance
		' keep it; an empty slot gives Nothing.
		If (Transaction Is Nothing) Then
			Transaction = CType(Thread.GetData(Thread.GetNamedDataSlot("_Vallevan_Transaction")), IDbTransaction)
		End If
	End Sub

	''' <summary>
	''' Each nested exception only passes its message to the ValleVan base type, so callers can
	''' catch either the STRUKA type or the shared base.
	''' </summary>
	Public Class STRUKANotFoundException
		Inherits Vallevan.DataNotFoundException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class STRUKADataLockedException
		Inherits Vallevan.DataLockedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class STRUKADataChangedException
		Inherits Vallevan.DataChangedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class STRUKADuplicateKeyException
		Inherits Vallevan.DuplicateKeyException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown by CheckDeleteErrorsSTRUKA when an employee row still refers to the row being
	''' deleted.
	''' </summary>
	Public Class RADNIKInvalidDeleteException
		Inherits Vallevan.InvalidDeleteException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class
End Class
