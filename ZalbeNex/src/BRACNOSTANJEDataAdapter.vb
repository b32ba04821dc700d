Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Threading

Imports Vallevan.Data
Imports Vallevan.Utils

''' <summary>
''' Reads and writes the BRACNOSTANJE table (Bračno stanje).
''' Every public call opens its own DataStore and releases it in Cleanup.
''' </summary>
Public Class BRACNOSTANJEDataAdapter
	Inherits MarshalByRefObject
	Implements IDataAdapter, IBRACNOSTANJEDataAdapter

	''' <summary>
	''' Set the current call fills or saves; Fill, FillPage and Update swap the fresh one from
	''' InitializeMembers for the caller's.
	''' </summary>
	Public BRACNOSTANJESet As BRACNOSTANJEDataSet
	Public daCurrentTransaction As IDbTransaction
	''' <summary>
	''' Current row, shared as a field: Update's loop sets it, and every private helper reads its
	''' key and name from it.
	''' </summary>
	Public rowBRACNOSTANJE As BRACNOSTANJEDataSet.BRACNOSTANJERow

	''' <summary>
	''' 0 until LoadDataBRACNOSTANJE reads a row, then 1.
	''' </summary>
	Private RcdFoundBRACNOSTANJE As Short
	Private scmdbuf As String
	''' <summary>
	''' Marks the current row as deleted so Update calls Delete.
	''' </summary>
	Private _Gxremove As Boolean
	''' <summary>
	''' One DataStore per public call: InitializeMembers creates it and Cleanup disposes it.
	''' </summary>
	Private dsDefault As DataStore
	Private resourceManager As System.Resources.ResourceManager
	''' <summary>
	''' Set only during Update; the concurrency check and the write statements all go through it and
	''' so share its transaction.
	''' </summary>
	Private connDefault As ReadWriteConnection
	Private Gx_mode As StatementType
	''' <summary>
	''' Name the current row had when read; the stored name must still equal it before an update or
	''' delete goes ahead.
	''' </summary>
	Private m__NAZIVBRACNOSTANJEOriginal As Object

	''' <summary>
	''' Every public method begins here, so fields left by an earlier call are reset and a new
	''' DataStore is opened.
	''' </summary>
	Private Sub InitializeMembers()
		BRACNOSTANJESet = New BRACNOSTANJEDataSet()
		Initialize()
		dsDefault = New DataStore(New SqlServerHandler(), Configuration.ConnectionString)
	End Sub

#Region "IDataAdapter"

	''' <summary>
	''' Kept across calls on this instance; Initialize consults the thread slot only while this is
	''' Nothing.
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
	''' Fixed value; whatever is assigned is dropped.
	''' </summary>
	Public Property MissingMappingAction() As MissingMappingAction Implements IDataAdapter.MissingMappingAction
		Get
			Return System.Data.MissingMappingAction.Passthrough
		End Get
		Set(ByVal Value As MissingMappingAction)
		End Set
	End Property

	''' <summary>
	''' Ignore is returned regardless of what is assigned.
	''' </summary>
	Public Property MissingSchemaAction() As MissingSchemaAction Implements IDataAdapter.MissingSchemaAction
		Get
			Return System.Data.MissingSchemaAction.Ignore
		End Get
		Set(ByVal Value As MissingSchemaAction)
		End Set
	End Property

	''' <summary>
	''' Each read gives a new empty collection, so nothing added to it is kept.
	''' </summary>
	Public ReadOnly Property TableMappings() As ITableMappingCollection Implements IDataAdapter.TableMappings
		Get
			Return New System.Data.Common.DataTableMappingCollection()
		End Get
	End Property

	''' <summary>
	''' No database access: the set's current tables are copied into an array of the same length,
	''' and schemaType is not used.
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
	Public Overridable Function FillByIDBRACNOSTANJE(ByVal dataSet As BRACNOSTANJEDataSet, ByVal iDBRACNOSTANJE As Integer) As Boolean Implements IBRACNOSTANJEDataAdapter.FillByIDBRACNOSTANJE
		' The caller's set replaces the one InitializeMembers made, so the row lands in the
		' caller's table.
		InitializeMembers()
		BRACNOSTANJESet = dataSet
		Try
			' An Integer key: the parameter built in AddParametersBRACNOSTANJE takes its SQL type
			' from this boxed Integer.
			LoadDataBRACNOSTANJE("IDBRACNOSTANJE", iDBRACNOSTANJE, 0, -1)
			' Rows just read become Unchanged, so saving this set later does not rewrite them;
			' AcceptChanges covers the whole set, including changes the caller had pending.
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		Return (RcdFoundBRACNOSTANJE <> 0)
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As BRACNOSTANJEDataSet, ByVal iDBRACNOSTANJE As Integer) As Integer Implements IBRACNOSTANJEDataAdapter.Fill
		' resourceManager was loaded by FillByIDBRACNOSTANJE's own InitializeMembers, so the
		' 'inex' message can still be formatted after Cleanup.
		If Not FillByIDBRACNOSTANJE(dataSet, iDBRACNOSTANJE) Then
			Throw New BRACNOSTANJENotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "BRACNOSTANJE"))
		End If
		Return 0
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As BRACNOSTANJEDataSet) As Integer Implements IBRACNOSTANJEDataAdapter.Fill
		' -1 removes the row limit.
		Return FillPage(dataSet, 0, -1)
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Fill, IBRACNOSTANJEDataAdapter.Fill
		' Any other DataSet type makes this cast throw InvalidCastException.
		Return Fill(CType(dataSet, BRACNOSTANJEDataSet))
	End Function

	''' <summary>
	''' startRow rows are skipped and at most maxRows read, in key order; a negative maxRows reads all.
	''' </summary>
	Public Overridable Function FillPage(ByVal dataSet As BRACNOSTANJEDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IBRACNOSTANJEDataAdapter.FillPage
		InitializeMembers()
		BRACNOSTANJESet = dataSet
		Try
			' No column is given, so only startRow and maxRows shape the query.
			LoadDataBRACNOSTANJE(Nothing, Nothing, startRow, maxRows)
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		Return 0
	End Function

	Public Overridable Function GetRecordCount() As Integer Implements IBRACNOSTANJEDataAdapter.GetRecordCount
		InitializeMembers()
		Dim connCount As ReadOnlyConnection = Nothing
		Try
			connCount = dsDefault.GetReadOnlyConnection()
			' COUNT(*) under NOLOCK does not wait on writers and may count uncommitted rows.
			Dim command As ReadOnlyCommand = connCount.GetCommand("SELECT COUNT(*) FROM [BRACNOSTANJE] (NOLOCK)", False)
			Dim reader As IDataReader = command.FetchData()
			Dim recordCount As Integer = 0
			' The count is taken only when a row came back and it is not NULL; otherwise 0 is
			' returned.
			If command.HasMoreRows AndAlso Not reader.IsDBNull(0) Then recordCount = dsDefault.Db.GetInt32(reader, 0)
			reader.Close()
			Return recordCount
		Finally
			' Both releases run on success and on failure.
			dsDefault.CloseConnection(connCount)
			Cleanup()
		End Try
	End Function

	''' <summary>
	''' All changed rows are written in one transaction; any exception rolls back every row and leaves
	''' the row states as they were.
	''' </summary>
	Public Overridable Overloads Function Update(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Update, IBRACNOSTANJEDataAdapter.Update
		InitializeMembers()
		' Obtained before the null check, using whatever Transaction holds after Initialize.
		connDefault = dsDefault.GetReadWriteConnection(daCurrentTransaction)
		' A null argument stays Nothing here and leads to the ArgumentException below.
		BRACNOSTANJESet = CType(dataSet, BRACNOSTANJEDataSet)
		If (Not (BRACNOSTANJESet) Is Nothing) Then
			Try
				connDefault.BeginTransaction()
				For Each rowBRACNOSTANJE In BRACNOSTANJESet.BRACNOSTANJE
					' Unchanged rows are passed over; each changed row goes through
					' ReadRowBRACNOSTANJE and then exactly one of insert, delete or update.
					If (Helpers.IsRowChanged(rowBRACNOSTANJE)) Then
						ReadRowBRACNOSTANJE()
						If (rowBRACNOSTANJE.RowState = DataRowState.Added) Then
							InsertBRACNOSTANJE()
						ElseIf _Gxremove Then
							Delete()
						Else
							UpdateBRACNOSTANJE()
						End If
					End If
				Next
				' The set accepts its changes only after the commit succeeds, so a failure
				' anywhere leaves every row still marked for the next attempt.
				connDefault.Commit()
				dataSet.AcceptChanges()
			Catch ex As Exception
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
	Private Function ConditionBRACNOSTANJE(ByVal byColumn As String, ByVal prefix As String) As String
		Dim condition As String = ""
		' With byColumn "IDBRACNOSTANJE" and prefix "", the result is "[IDBRACNOSTANJE] =
		' @IDBRACNOSTANJE".
		If byColumn IsNot Nothing Then condition = prefix & "[" & byColumn & "] = @" & byColumn
		Return condition
	End Function

	''' <summary>
	''' Adds the one parameter only to a command that has none yet, then sets its value at index 0;
	''' without a column the command gets no parameter.
	''' </summary>
	Private Sub AddParametersBRACNOSTANJE(ByVal command As ReadOnlyCommand, ByVal byColumn As String, ByVal byValue As Object)
		If command.IDbCommand.Parameters.Count = 0 Then
			If byColumn IsNot Nothing Then command.IDbCommand.Parameters.Add(New SqlParameter("@" & byColumn, byValue))
		End If
		If byColumn IsNot Nothing Then command.SetParameter(0, byValue)
	End Sub

	''' <summary>
	''' For a later page the nested TOP queries drop the first startRow keys, then take the next maxRows.
	''' </summary>
	Private Sub LoadDataBRACNOSTANJE(ByVal byColumn As String, ByVal byValue As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
		Dim condition As String = ConditionBRACNOSTANJE(byColumn, "")
		Dim conditionT1 As String = ConditionBRACNOSTANJE(byColumn, "T1.")
		If conditionT1.Length > 0 Then conditionT1 = " WHERE " & conditionT1
		Dim columns As String = " T1.[IDBRACNOSTANJE], T1.[NAZIVBRACNOSTANJE] FROM [BRACNOSTANJE] T1 (NOLOCK)"
		' A negative maxRows returns all matching rows and does not use startRow.
		If maxRows < 0 Then
			scmdbuf = "SELECT" & columns & conditionT1 & " ORDER BY T1.[IDBRACNOSTANJE]"
		ElseIf startRow = 0 Then
			scmdbuf = "SELECT TOP " & maxRows.ToString & columns & conditionT1 & " ORDER BY T1.[IDBRACNOSTANJE]"
		Else
			' Example, by key 3 with startRow 1 and maxRows 1: the innermost query gets WHERE
			' [IDBRACNOSTANJE] = @IDBRACNOSTANJE, and the middle one gets that condition AND NOT
			' IN, so the single row with key 3 is skipped and nothing comes back.
			Dim inner As String = ""
			If condition.Length > 0 Then inner = " WHERE " & condition
			If condition.Length > 0 Then condition &= " AND "
			scmdbuf = "SELECT" & columns & " WHERE T1.[IDBRACNOSTANJE] IN (SELECT TOP " & maxRows.ToString & " [IDBRACNOSTANJE] FROM [BRACNOSTANJE] (NOLOCK) WHERE " & condition & "[IDBRACNOSTANJE] NOT IN (SELECT TOP " & startRow.ToString & " [IDBRACNOSTANJE] FROM [BRACNOSTANJE] (NOLOCK)" & inner & " ORDER BY [IDBRACNOSTANJE]) ORDER BY [IDBRACNOSTANJE]) ORDER BY T1.[IDBRACNOSTANJE]"
		End If
		' A read-only connection of its own, closed once the reader is done.
		Dim connSelect As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim command As ReadOnlyCommand = connSelect.GetCommand(scmdbuf, False)
		AddParametersBRACNOSTANJE(command, byColumn, byValue)
		Dim reader As IDataReader = command.FetchData()
		' Cleared first, so a read that returns nothing leaves 0 for FillByIDBRACNOSTANJE.
		RcdFoundBRACNOSTANJE = 0
		' Constraint checks and notifications wait until EndLoadData, which then enforces the
		' constraints on the added rows.
		BRACNOSTANJESet.BRACNOSTANJE.BeginLoadData()
		Do While command.HasMoreRows
			RcdFoundBRACNOSTANJE = 1
			rowBRACNOSTANJE = BRACNOSTANJESet.BRACNOSTANJE.NewBRACNOSTANJERow()
			' The key is read as Int32 without a NULL check; the name is read only when not NULL.
			rowBRACNOSTANJE("IDBRACNOSTANJE") = dsDefault.Db.GetInt32(reader, 0)
			If Not reader.IsDBNull(1) Then rowBRACNOSTANJE("NAZIVBRACNOSTANJE") = dsDefault.Db.GetString(reader, 1)
			BRACNOSTANJESet.BRACNOSTANJE.AddBRACNOSTANJERow(rowBRACNOSTANJE)
			' HasMoreRows is the loop condition: true after FetchData finds a first row, then the
			' result of each Read.
			command.HasMoreRows = reader.Read()
		Loop
		BRACNOSTANJESet.BRACNOSTANJE.EndLoadData()
		reader.Close()
		dsDefault.CloseConnection(connSelect)
	End Sub

	''' <summary>
	''' A deleted row gives no current values, so its original values are kept in a copy for the DELETE.
	''' </summary>
	Private Sub ReadRowBRACNOSTANJE()
		Gx_mode = Mode.FromRowState(rowBRACNOSTANJE.RowState)
		' Added rows carry no Original version, so for them the current name is captured instead.
		If (rowBRACNOSTANJE.RowState <> DataRowState.Added) Then
			m__NAZIVBRACNOSTANJEOriginal = rowBRACNOSTANJE("NAZIVBRACNOSTANJE", DataRowVersion.Original)
		Else
			m__NAZIVBRACNOSTANJEOriginal = rowBRACNOSTANJE("NAZIVBRACNOSTANJE")
		End If
		_Gxremove = (rowBRACNOSTANJE.RowState = DataRowState.Deleted)
		If _Gxremove Then
			' The copy replaces rowBRACNOSTANJE for the rest of this row's handling, giving Delete
			' and the RADNIK check a readable key.
			rowBRACNOSTANJE = CType(DataSetUtil.CloneOriginalDataRow(rowBRACNOSTANJE), BRACNOSTANJEDataSet.BRACNOSTANJERow)
		End If
	End Sub

	''' <summary>
	''' For a change or a deletion the stored row is read under UPDLOCK and compared with the values it
	''' had when it was read; a missing row counts as changed.
	''' </summary>
	Private Sub CheckOptimisticConcurrencyBRACNOSTANJE()
		' Only updates and deletes are checked against the stored row.
		If (Gx_mode <> StatementType.Insert) Then
			' UPDLOCK on connDefault keeps the row locked for the rest of Update's transaction, so
			' it cannot change between this read and the write.
			Dim command As ReadWriteCommand = connDefault.GetCommand("SELECT [IDBRACNOSTANJE], [NAZIVBRACNOSTANJE] FROM [BRACNOSTANJE] (UPDLOCK) WHERE [IDBRACNOSTANJE] = @IDBRACNOSTANJE ", False)
			If command.IDbCommand.Parameters.Count = 0 Then
				command.IDbCommand.Parameters.Add(New SqlParameter("@IDBRACNOSTANJE", SqlDbType.Int))
			End If
			command.SetParameter(0, rowBRACNOSTANJE("IDBRACNOSTANJE"))
			Dim reader As IDataReader = command.FetchData()
			' A row locked by another session throws BRACNOSTANJEDataLockedException before any
			' comparison.
			If command.Locked Then
				reader.Close()
				Throw New BRACNOSTANJEDataLockedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "BRACNOSTANJE"))
			End If
			' Only the name is compared. Both a row removed in the meantime (no row read) and a
			' different stored name throw BRACNOSTANJEDataChangedException, which makes Update
			' roll back.
			If Not command.HasMoreRows OrElse _
			   Not StringUtil.ObjectStringEquals(m__NAZIVBRACNOSTANJEOriginal, dsDefault.Db.GetString(reader, 1)) Then
				reader.Close()
				Throw New BRACNOSTANJEDataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "BRACNOSTANJE"))
			End If
			reader.Close()
		End If
	End Sub

	Private Sub InsertBRACNOSTANJE()
		CheckOptimisticConcurrencyBRACNOSTANJE()
		Dim command As ReadWriteCommand = connDefault.GetCommand("INSERT INTO [BRACNOSTANJE] ([IDBRACNOSTANJE], [NAZIVBRACNOSTANJE]) VALUES (@IDBRACNOSTANJE, @NAZIVBRACNOSTANJE)", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDBRACNOSTANJE", SqlDbType.Int))
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVBRACNOSTANJE", SqlDbType.NVarChar, 50))
		End If
		' Indexes 0 and 1 follow the Add order above.
		command.SetParameter(0, rowBRACNOSTANJE("IDBRACNOSTANJE"))
		command.SetParameter(1, rowBRACNOSTANJE("NAZIVBRACNOSTANJE"))
		command.ExecuteStmt()
		' DupKey marks an existing key; the exception makes Update roll back every row.
		If command.DupKey Then
			Throw New BRACNOSTANJEDuplicateKeyException(resourceManager.GetString("noupdate"))
		End If
	End Sub

	Private Sub UpdateBRACNOSTANJE()
		CheckOptimisticConcurrencyBRACNOSTANJE()
		' The key sits only in WHERE and is the second parameter, index 1, matching the Add order.
		Dim command As ReadWriteCommand = connDefault.GetCommand("UPDATE [BRACNOSTANJE] SET [NAZIVBRACNOSTANJE]=@NAZIVBRACNOSTANJE WHERE [IDBRACNOSTANJE] = @IDBRACNOSTANJE", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVBRACNOSTANJE", SqlDbType.NVarChar, 50))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDBRACNOSTANJE", SqlDbType.Int))
		End If
		command.SetParameter(0, rowBRACNOSTANJE("NAZIVBRACNOSTANJE"))
		command.SetParameter(1, rowBRACNOSTANJE("IDBRACNOSTANJE"))
		command.ExecuteStmt()
	End Sub

	''' <summary>
	''' A row still referred to by an employee is not deleted: RADNIK has no foreign key to it, so RADNIK
	''' is looked at before the delete, and named in the exception.
	''' </summary>
	Private Sub Delete()
		' Forced to Delete so the stored row is checked before it is removed.
		Gx_mode = StatementType.Delete
		CheckOptimisticConcurrencyBRACNOSTANJE()
		Dim command As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [BRACNOSTANJE] WHERE [IDBRACNOSTANJE] = @IDBRACNOSTANJE", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDBRACNOSTANJE", SqlDbType.Int))
		End If
		' Foreign-key failures from the DELETE are read back through ForeignKeyError and lead to a
		' second RADNIK check.
		command.ErrorMask = ErrorMask.ForeignKey
		command.SetParameter(0, rowBRACNOSTANJE("IDBRACNOSTANJE"))
		' Checked first, so a key still used in RADNIK never reaches the DELETE.
		CheckDeleteErrorsBRACNOSTANJE()
		command.ExecuteStmt()
		If command.ForeignKeyError Then
			CheckDeleteErrorsBRACNOSTANJE()
		End If
	End Sub

	''' <summary>
	''' The tables are looked at in this order and the first that refers to the row is reported.
	''' </summary>
	Private Sub CheckDeleteErrorsBRACNOSTANJE()
		Dim connRADNIKIDBRACNOSTANJE As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		' One row is enough to refuse. NOLOCK on a connection outside the transaction means RADNIK
		' rows that other sessions have not committed count too.
		Dim commandRADNIKIDBRACNOSTANJE As ReadOnlyCommand = connRADNIKIDBRACNOSTANJE.GetCommand("SELECT TOP 1 [IDBRACNOSTANJE] FROM [RADNIK] (NOLOCK) WHERE [IDBRACNOSTANJE] = @IDBRACNOSTANJE ", False)
		If commandRADNIKIDBRACNOSTANJE.IDbCommand.Parameters.Count = 0 Then
			commandRADNIKIDBRACNOSTANJE.IDbCommand.Parameters.Add(New SqlParameter("@IDBRACNOSTANJE", SqlDbType.Int))
		End If
		commandRADNIKIDBRACNOSTANJE.SetParameter(0, rowBRACNOSTANJE("IDBRACNOSTANJE"))
		Dim readerRADNIKIDBRACNOSTANJE As IDataReader = commandRADNIKIDBRACNOSTANJE.FetchData()
		Dim foundRADNIKIDBRACNOSTANJE As Boolean = commandRADNIKIDBRACNOSTANJE.HasMoreRows
		' Released before the throw below.
		readerRADNIKIDBRACNOSTANJE.Close()
		dsDefault.CloseConnection(connRADNIKIDBRACNOSTANJE)
		If foundRADNIKIDBRACNOSTANJE Then
			Throw New RADNIKInvalidDeleteException(String.Format(resourceManager.GetString("del"), "RADNIK"))
		End If
	End Sub

	Protected Sub Cleanup()
		' Ends each public call; InitializeMembers in the next call builds a new store.
		dsDefault.Dispose()
	End Sub

	''' <summary>
	''' A transaction placed in the thread's "_Vallevan_Transaction" slot is used when none was set.
	''' </summary>
	Private Sub Initialize()
		resourceManager = Vallevan.Utils.ResourceManager.Instance
		RcdFoundBRACNOSTANJE = 0
		_Gxremove = False
		scmdbuf = ""
		' An empty slot yields Nothing and leaves Transaction unset; the slot is created on first
		' use.
		If (Transaction Is Nothing) Then
			Transaction = CType(Thread.GetData(Thread.GetNamedDataSlot("_Vallevan_Transaction")), IDbTransaction)
		End If
	End Sub

	''' <summary>
	''' These exception types only carry a message to their Vallevan base, so callers may catch
	''' either the specific type or the base type.
	''' </summary>
	Public Class BRACNOSTANJENotFoundException
		Inherits Vallevan.DataNotFoundException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class BRACNOSTANJEDataLockedException
		Inherits Vallevan.DataLockedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class BRACNOSTANJEDataChangedException
		Inherits Vallevan.DataChangedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class BRACNOSTANJEDuplicateKeyException
		Inherits Vallevan.DuplicateKeyException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown by CheckDeleteErrorsBRACNOSTANJE when a RADNIK row still holds the key.
	''' </summary>
	Public Class RADNIKInvalidDeleteException
		Inherits Vallevan.InvalidDeleteException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class
End Class
