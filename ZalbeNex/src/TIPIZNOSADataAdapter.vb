Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Threading

Imports Vallevan.Data
Imports Vallevan.Utils

''' <summary>
''' Reads and writes the TIPIZNOSA table (Tipovi iznosa).
''' Every public call opens its own DataStore and releases it in Cleanup.
''' </summary>
Public Class TIPIZNOSADataAdapter
	Inherits MarshalByRefObject
	Implements IDataAdapter, ITIPIZNOSADataAdapter

	''' <summary>
	''' Each Fill and Update call sets this to the caller's set, after InitializeMembers has first
	''' put an empty one here.
	''' </summary>
	Public TIPIZNOSASet As TIPIZNOSADataSet
	''' <summary>
	''' Survives between calls on one instance; Initialize reads the thread slot only while it is
	''' Nothing.
	''' </summary>
	Public daCurrentTransaction As IDbTransaction
	''' <summary>
	''' The row in hand during a load or save. ReadRowTIPIZNOSA must set it up before the check,
	''' insert, update or delete methods read it.
	''' </summary>
	Public rowTIPIZNOSA As TIPIZNOSADataSet.TIPIZNOSARow

	''' <summary>
	''' Stays 0 when a read returns nothing and becomes 1 on the first row; FillByIDTIPAIZNOSA
	''' returns it as a Boolean.
	''' </summary>
	Private RcdFoundTIPIZNOSA As Short
	Private scmdbuf As String
	''' <summary>
	''' True while the current row in Update is a deleted one.
	''' </summary>
	Private _Gxremove As Boolean
	Private dsDefault As DataStore
	Private resourceManager As System.Resources.ResourceManager
	Private connDefault As ReadWriteConnection
	''' <summary>
	''' The statement kind of the current row; the concurrency check compares nothing for Insert.
	''' </summary>
	Private Gx_mode As StatementType
	''' <summary>
	''' The name as it was when the row was read, compared with the stored name before a write.
	''' </summary>
	Private m__NAZIVTIPAIZNOSAOriginal As Object

	''' <summary>
	''' Each public method starts here, so every call gets its own DataStore, which Cleanup disposes
	''' at the end.
	''' </summary>
	Private Sub InitializeMembers()
		TIPIZNOSASet = New TIPIZNOSADataSet()
		Initialize()
		dsDefault = New DataStore(New SqlServerHandler(), Configuration.ConnectionString)
	End Sub

#Region "IDataAdapter"

	''' <summary>
	''' Not an IDataAdapter member; setting it makes Update run inside the caller's transaction.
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
	''' The assigned value is dropped, so the getter always returns Passthrough.
	''' </summary>
	Public Property MissingMappingAction() As MissingMappingAction Implements IDataAdapter.MissingMappingAction
		Get
			Return System.Data.MissingMappingAction.Passthrough
		End Get
		Set(ByVal Value As MissingMappingAction)
		End Set
	End Property

	''' <summary>
	''' The assigned value is dropped, and Ignore is always returned.
	''' </summary>
	Public Property MissingSchemaAction() As MissingSchemaAction Implements IDataAdapter.MissingSchemaAction
		Get
			Return System.Data.MissingSchemaAction.Ignore
		End Get
		Set(ByVal Value As MissingSchemaAction)
		End Set
	End Property

	''' <summary>
	''' A new empty collection on every read, so anything added to it is lost.
	''' </summary>
	Public ReadOnly Property TableMappings() As ITableMappingCollection Implements IDataAdapter.TableMappings
		Get
			Return New System.Data.Common.DataTableMappingCollection()
		End Get
	End Property

	''' <summary>
	''' schemaType is ignored and no query runs; the result is simply the set's current tables.
	''' </summary>
	Public Overridable Function FillSchema(ByVal dataSet As DataSet, ByVal schemaType As SchemaType) As DataTable() Implements IDataAdapter.FillSchema
		Dim tables(dataSet.Tables.Count - 1) As DataTable
		dataSet.Tables.CopyTo(tables, 0)
		Return tables
	End Function

	''' <summary>
	''' Reads take their key and paging values as arguments, so the array is empty.
	''' </summary>
	Public Overridable Function GetFillParameters() As IDataParameter() Implements IDataAdapter.GetFillParameters
		Return New IDataParameter() {}
	End Function

	''' <summary>
	''' Returns False when no row has this key.
	''' </summary>
	Public Overridable Function FillByIDTIPAIZNOSA(ByVal dataSet As TIPIZNOSADataSet, ByVal iDTIPAIZNOSA As Integer) As Boolean Implements ITIPIZNOSADataAdapter.FillByIDTIPAIZNOSA
		InitializeMembers()
		' The read appends to the caller's set from here on.
		TIPIZNOSASet = dataSet
		Try
			' With startRow 0 and maxRows -1 the unpaged query is built, filtered to this one key.
			LoadDataTIPIZNOSA("IDTIPAIZNOSA", iDTIPAIZNOSA, 0, -1)
			' Accepting the loaded rows keeps a later Update from inserting them as new.
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		' The flag outlives Cleanup, which only disposes the DataStore.
		Return (RcdFoundTIPIZNOSA <> 0)
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As TIPIZNOSADataSet, ByVal iDTIPAIZNOSA As Integer) As Integer Implements ITIPIZNOSADataAdapter.Fill
		If Not FillByIDTIPAIZNOSA(dataSet, iDTIPAIZNOSA) Then
			' FillByIDTIPAIZNOSA ran Initialize, so resourceManager is set.
			Throw New TIPIZNOSANotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "TIPIZNOSA"))
		End If
		Return 0
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As TIPIZNOSADataSet) As Integer Implements ITIPIZNOSADataAdapter.Fill
		' Reads the whole table in key order.
		Return FillPage(dataSet, 0, -1)
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Fill, ITIPIZNOSADataAdapter.Fill
		' Passing any other DataSet type throws InvalidCastException at the cast.
		Return Fill(CType(dataSet, TIPIZNOSADataSet))
	End Function

	''' <summary>
	''' startRow rows are skipped and at most maxRows read, in key order; a negative maxRows reads all.
	''' </summary>
	Public Overridable Function FillPage(ByVal dataSet As TIPIZNOSADataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements ITIPIZNOSADataAdapter.FillPage
		InitializeMembers()
		TIPIZNOSASet = dataSet
		Try
			' With no column given, no WHERE clause is added.
			LoadDataTIPIZNOSA(Nothing, Nothing, startRow, maxRows)
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		Return 0
	End Function

	Public Overridable Function GetRecordCount() As Integer Implements ITIPIZNOSADataAdapter.GetRecordCount
		InitializeMembers()
		' Declared outside the Try so the Finally can reach it.
		Dim connCount As ReadOnlyConnection = Nothing
		Try
			connCount = dsDefault.GetReadOnlyConnection()
			Dim command As ReadOnlyCommand = connCount.GetCommand("SELECT COUNT(*) FROM [TIPIZNOSA] (NOLOCK)", False)
			Dim reader As IDataReader = command.FetchData()
			Dim recordCount As Integer = 0
			' Stays 0 if no row came back or the count is NULL.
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
	Public Overridable Overloads Function Update(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Update, ITIPIZNOSADataAdapter.Update
		InitializeMembers()
		' Opened before the null check, with whatever transaction Initialize settled on.
		connDefault = dsDefault.GetReadWriteConnection(daCurrentTransaction)
		TIPIZNOSASet = CType(dataSet, TIPIZNOSADataSet)
		' A Nothing argument goes to the Else branch, which cleans up and throws
		' ArgumentException.
		If (Not (TIPIZNOSASet) Is Nothing) Then
			Try
				connDefault.BeginTransaction()
				' Iterates with the rowTIPIZNOSA field as the loop variable, so the helper methods
				' see each row through it.
				For Each rowTIPIZNOSA In TIPIZNOSASet.TIPIZNOSA
					If (Helpers.IsRowChanged(rowTIPIZNOSA)) Then
						ReadRowTIPIZNOSA()
						' Added goes to insert, deleted to delete, and every other changed row to
						' update.
						If (rowTIPIZNOSA.RowState = DataRowState.Added) Then
							InsertTIPIZNOSA()
						ElseIf _Gxremove Then
							Delete()
						Else
							UpdateTIPIZNOSA()
						End If
					End If
				Next
				connDefault.Commit()
				' Only after a successful Commit are the row states reset, so after a rollback the
				' set can be submitted again.
				dataSet.AcceptChanges()
			Catch ex As Exception
				connDefault.Rollback()
				Throw
			Finally
				' Runs on both the success path and the rethrow path.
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
	Private Function ConditionTIPIZNOSA(ByVal byColumn As String, ByVal prefix As String) As String
		Dim condition As String = ""
		' For example, byColumn "IDTIPAIZNOSA" with an empty prefix gives "[IDTIPAIZNOSA] =
		' @IDTIPAIZNOSA"; with Nothing the condition is empty.
		If byColumn IsNot Nothing Then condition = prefix & "[" & byColumn & "] = @" & byColumn
		Return condition
	End Function

	Private Sub AddParametersTIPIZNOSA(ByVal command As ReadOnlyCommand, ByVal byColumn As String, ByVal byValue As Object)
		' The parameter is created only once per command, and its value is then set at position 0.
		If command.IDbCommand.Parameters.Count = 0 Then
			If byColumn IsNot Nothing Then command.IDbCommand.Parameters.Add(New SqlParameter("@" & byColumn, byValue))
		End If
		If byColumn IsNot Nothing Then command.SetParameter(0, byValue)
	End Sub

	''' <summary>
	''' For a later page the nested TOP queries drop the first startRow keys, then take the next maxRows.
	''' </summary>
	Private Sub LoadDataTIPIZNOSA(ByVal byColumn As String, ByVal byValue As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
		' The plain form is used inside the subqueries, which have no T1 alias.
		Dim condition As String = ConditionTIPIZNOSA(byColumn, "")
		Dim conditionT1 As String = ConditionTIPIZNOSA(byColumn, "T1.")
		If conditionT1.Length > 0 Then conditionT1 = " WHERE " & conditionT1
		Dim columns As String = " T1.[IDTIPAIZNOSA], T1.[NAZIVTIPAIZNOSA] FROM [TIPIZNOSA] T1 (NOLOCK)"
		' A negative maxRows reads every matching row; startRow plays no part then.
		If maxRows < 0 Then
			scmdbuf = "SELECT" & columns & conditionT1 & " ORDER BY T1.[IDTIPAIZNOSA]"
		ElseIf startRow = 0 Then
			' For a first page only TOP maxRows is added.
			scmdbuf = "SELECT TOP " & maxRows.ToString & columns & conditionT1 & " ORDER BY T1.[IDTIPAIZNOSA]"
		Else
			Dim inner As String = ""
			If condition.Length > 0 Then inner = " WHERE " & condition
			If condition.Length > 0 Then condition &= " AND "
			' Example: with startRow 5, maxRows 5 and keys 10, 20 … 100, the inner query excludes
			' keys 10 to 50, the middle one takes keys 60 to 100, and the outer query returns
			' those rows sorted.
			scmdbuf = "SELECT" & columns & " WHERE T1.[IDTIPAIZNOSA] IN (SELECT TOP " & maxRows.ToString & " [IDTIPAIZNOSA] FROM [TIPIZNOSA] (NOLOCK) WHERE " & condition & "[IDTIPAIZNOSA] NOT IN (SELECT TOP " & startRow.ToString & " [IDTIPAIZNOSA] FROM [TIPIZNOSA] (NOLOCK)" & inner & " ORDER BY [IDTIPAIZNOSA]) ORDER BY [IDTIPAIZNOSA]) ORDER BY T1.[IDTIPAIZNOSA]"
		End If
		Dim connSelect As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim command As ReadOnlyCommand = connSelect.GetCommand(scmdbuf, False)
		AddParametersTIPIZNOSA(command, byColumn, byValue)
		Dim reader As IDataReader = command.FetchData()
		' Cleared before reading, so no rows means 0.
		RcdFoundTIPIZNOSA = 0
		TIPIZNOSASet.TIPIZNOSA.BeginLoadData()
		' The current row is read before reader.Read, so FetchData must leave the reader on the
		' first row.
		Do While command.HasMoreRows
			RcdFoundTIPIZNOSA = 1
			rowTIPIZNOSA = TIPIZNOSASet.TIPIZNOSA.NewTIPIZNOSARow()
			rowTIPIZNOSA("IDTIPAIZNOSA") = dsDefault.Db.GetInt32(reader, 0)
			' A NULL name stays DBNull in the loaded row.
			If Not reader.IsDBNull(1) Then rowTIPIZNOSA("NAZIVTIPAIZNOSA") = dsDefault.Db.GetString(reader, 1)
			TIPIZNOSASet.TIPIZNOSA.AddTIPIZNOSARow(rowTIPIZNOSA)
			command.HasMoreRows = reader.Read()
		Loop
		' Turns back on the constraint checks and notifications that BeginLoadData paused.
		TIPIZNOSASet.TIPIZNOSA.EndLoadData()
		reader.Close()
		dsDefault.CloseConnection(connSelect)
	End Sub

	''' <summary>
	''' A deleted row gives no current values, so its original values are kept in a copy for the DELETE.
	''' </summary>
	Private Sub ReadRowTIPIZNOSA()
		Gx_mode = Mode.FromRowState(rowTIPIZNOSA.RowState)
		If (rowTIPIZNOSA.RowState <> DataRowState.Added) Then
			' Rows that were loaded or accepted carry an Original version, the baseline for the
			' concurrency check.
			m__NAZIVTIPAIZNOSAOriginal = rowTIPIZNOSA("NAZIVTIPAIZNOSA", DataRowVersion.Original)
		Else
			' An Added row has only a current version.
			m__NAZIVTIPAIZNOSAOriginal = rowTIPIZNOSA("NAZIVTIPAIZNOSA")
		End If
		_Gxremove = (rowTIPIZNOSA.RowState = DataRowState.Deleted)
		If _Gxremove Then
			' After this the key used by Delete comes from the clone's original values.
			rowTIPIZNOSA = CType(DataSetUtil.CloneOriginalDataRow(rowTIPIZNOSA), TIPIZNOSADataSet.TIPIZNOSARow)
		End If
	End Sub

	''' <summary>
	''' For a change or a deletion the stored row is read under UPDLOCK and compared with the values it
	''' had when it was read; a missing row counts as changed.
	''' </summary>
	Private Sub CheckOptimisticConcurrencyTIPIZNOSA()
		' Inserts have no stored row to compare with.
		If (Gx_mode <> StatementType.Insert) Then
			Dim command As ReadWriteCommand = connDefault.GetCommand("SELECT [IDTIPAIZNOSA], [NAZIVTIPAIZNOSA] FROM [TIPIZNOSA] (UPDLOCK) WHERE [IDTIPAIZNOSA] = @IDTIPAIZNOSA ", False)
			If command.IDbCommand.Parameters.Count = 0 Then
				command.IDbCommand.Parameters.Add(New SqlParameter("@IDTIPAIZNOSA", SqlDbType.Int))
			End If
			command.SetParameter(0, rowTIPIZNOSA("IDTIPAIZNOSA"))
			Dim reader As IDataReader = command.FetchData()
			' A lock held by another session gives the locked exception instead of the changed
			' one.
			If command.Locked Then
				reader.Close()
				Throw New TIPIZNOSADataLockedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "TIPIZNOSA"))
			End If
			' A vanished row or a different stored name both count as a change; the key already
			' matched in the WHERE clause.
			If Not command.HasMoreRows OrElse _
			   Not StringUtil.ObjectStringEquals(m__NAZIVTIPAIZNOSAOriginal, dsDefault.Db.GetString(reader, 1)) Then
				reader.Close()
				Throw New TIPIZNOSADataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "TIPIZNOSA"))
			End If
			' The update lock from UPDLOCK lasts until the transaction ends, so nothing can change
			' the row before the write.
			reader.Close()
		End If
	End Sub

	Private Sub InsertTIPIZNOSA()
		CheckOptimisticConcurrencyTIPIZNOSA()
		Dim command As ReadWriteCommand = connDefault.GetCommand("INSERT INTO [TIPIZNOSA] ([IDTIPAIZNOSA], [NAZIVTIPAIZNOSA]) VALUES (@IDTIPAIZNOSA, @NAZIVTIPAIZNOSA)", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDTIPAIZNOSA", SqlDbType.Int))
			' The length 50 agrees with the MaxLength of NAZIVTIPAIZNOSA in the data set.
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVTIPAIZNOSA", SqlDbType.NVarChar, 50))
		End If
		command.SetParameter(0, rowTIPIZNOSA("IDTIPAIZNOSA"))
		command.SetParameter(1, rowTIPIZNOSA("NAZIVTIPAIZNOSA"))
		command.ExecuteStmt()
		' DupKey reports a key that already exists; the exception it raises rolls back the whole
		' Update.
		If command.DupKey Then
			Throw New TIPIZNOSADuplicateKeyException(resourceManager.GetString("noupdate"))
		End If
	End Sub

	Private Sub UpdateTIPIZNOSA()
		CheckOptimisticConcurrencyTIPIZNOSA()
		' Only the name changes; the key selects the row.
		Dim command As ReadWriteCommand = connDefault.GetCommand("UPDATE [TIPIZNOSA] SET [NAZIVTIPAIZNOSA]=@NAZIVTIPAIZNOSA WHERE [IDTIPAIZNOSA] = @IDTIPAIZNOSA", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			' Positional: the name goes at 0 and the key at 1, matching the SetParameter calls.
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVTIPAIZNOSA", SqlDbType.NVarChar, 50))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDTIPAIZNOSA", SqlDbType.Int))
		End If
		command.SetParameter(0, rowTIPIZNOSA("NAZIVTIPAIZNOSA"))
		command.SetParameter(1, rowTIPIZNOSA("IDTIPAIZNOSA"))
		command.ExecuteStmt()
	End Sub

	''' <summary>
	''' A row still referred to elsewhere is not deleted: the database refuses it and the table that
	''' refers to it is named in the exception.
	''' </summary>
	Private Sub Delete()
		' Forces the concurrency check to compare values for this row.
		Gx_mode = StatementType.Delete
		CheckOptimisticConcurrencyTIPIZNOSA()
		Dim command As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [TIPIZNOSA] WHERE [IDTIPAIZNOSA] = @IDTIPAIZNOSA", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDTIPAIZNOSA", SqlDbType.Int))
		End If
		command.ErrorMask = ErrorMask.ForeignKey
		command.SetParameter(0, rowTIPIZNOSA("IDTIPAIZNOSA"))
		' No lookup runs before the DELETE; a refusal is known only from ForeignKeyError
		' afterwards.
		command.ExecuteStmt()
		' CheckDeleteErrorsTIPIZNOSA throws every time it is called, so a refused delete ends in
		' Update's Catch, which rolls back every row.
		If command.ForeignKeyError Then
			CheckDeleteErrorsTIPIZNOSA()
		End If
	End Sub

	''' <summary>
	''' The tables are looked at in this order and the first that refers to the row is reported; no table refers to this one, so the database's refusal is reported as it is.
	''' </summary>
	Private Sub CheckDeleteErrorsTIPIZNOSA()
		' The message names this table itself, as no referring table is looked up.
		Throw New TIPIZNOSAInvalidDeleteException(String.Format(resourceManager.GetString("del"), "TIPIZNOSA"))
	End Sub

	Protected Sub Cleanup()
		' Frees the DataStore of the current call; a new one is made on the next call.
		dsDefault.Dispose()
	End Sub

	''' <summary>
	''' A transaction placed in the thread's "_Vallevan_Transaction" slot is used when none was set.
	''' </summary>
	Private Sub Initialize()
		resourceManager = Vallevan.Utils.ResourceManager.Instance
		RcdFoundTIPIZNOSA = 0
		_Gxremove = False
		scmdbuf = ""
		' A caller-set or slot transaction stays for the life of the instance; an empty slot
		' yields Nothing.
		If (Transaction Is Nothing) Then
			Transaction = CType(Thread.GetData(Thread.GetNamedDataSlot("_Vallevan_Transaction")), IDbTransaction)
		End If
	End Sub

	''' <summary>
	''' These nested exceptions only pass their message to the ValleVan base type, so catching the
	''' base also catches them.
	''' </summary>
	Public Class TIPIZNOSANotFoundException
		Inherits Vallevan.DataNotFoundException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class TIPIZNOSADataLockedException
		Inherits Vallevan.DataLockedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class TIPIZNOSADataChangedException
		Inherits Vallevan.DataChangedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class TIPIZNOSADuplicateKeyException
		Inherits Vallevan.DuplicateKeyException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Raised by CheckDeleteErrorsTIPIZNOSA when the database refuses a delete with a foreign-key
	''' error.
	''' </summary>
	Public Class TIPIZNOSAInvalidDeleteException
		Inherits Vallevan.InvalidDeleteException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class
End Class
