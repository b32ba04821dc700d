Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Threading

Imports Vallevan.Data
Imports Vallevan.Utils

''' <summary>
''' Reads and writes the ORGDIO table (Organizacijski dijelovi).
''' Every public call opens its own DataStore and releases it in Cleanup.
''' </summary>
Public Class ORGDIODataAdapter
	Inherits MarshalByRefObject
	Implements IDataAdapter, IORGDIODataAdapter

	''' <summary>
	''' The set being filled or saved. InitializeMembers creates a fresh one, and every public call
	''' then replaces it with the caller's set, so rows go into the caller's data.
	''' </summary>
	Public ORGDIOSet As ORGDIODataSet
	''' <summary>
	''' Backing field of Transaction. It keeps its value between calls on the same adapter, and
	''' Update passes it to GetReadWriteConnection.
	''' </summary>
	Public daCurrentTransaction As IDbTransaction
	''' <summary>
	''' The row currently being loaded or written, shared by LoadDataORGDIO, ReadRowORGDIO and the
	''' insert, update and delete steps in place of a parameter.
	''' </summary>
	Public rowORGDIO As ORGDIODataSet.ORGDIORow

	''' <summary>
	''' Set to 1 by LoadDataORGDIO as soon as one row is read, so FillByIDORGDIO can tell whether
	''' the key was found.
	''' </summary>
	Private RcdFoundORGDIO As Short
	Private scmdbuf As String
	''' <summary>
	''' True while the row being saved is a deleted one; Update checks it to choose Delete.
	''' </summary>
	Private _Gxremove As Boolean
	Private dsDefault As DataStore
	Private resourceManager As System.Resources.ResourceManager
	Private connDefault As ReadWriteConnection
	Private Gx_mode As StatementType
	''' <summary>
	''' ORGANIZACIJSKIDIO as it was when the row was read. CheckOptimisticConcurrencyORGDIO compares
	''' it with the stored value.
	''' </summary>
	Private m__ORGANIZACIJSKIDIOOriginal As Object

	''' <summary>
	''' Each public call starts here, so each gets its own DataStore, which Cleanup disposes when
	''' the call ends.
	''' </summary>
	Private Sub InitializeMembers()
		ORGDIOSet = New ORGDIODataSet()
		' Initialize runs before the DataStore is built, so resourceManager and the transaction
		' are ready for the rest of the call.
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

	Public Property MissingMappingAction() As MissingMappingAction Implements IDataAdapter.MissingMappingAction
		Get
			' The getter is fixed and the setter discards its value, so the adapter always reports
			' Passthrough. MissingSchemaAction below behaves the same way with Ignore.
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

	Public ReadOnly Property TableMappings() As ITableMappingCollection Implements IDataAdapter.TableMappings
		Get
			' Each call returns a new empty collection, so mappings added to it are lost and have
			' no effect on reads.
			Return New System.Data.Common.DataTableMappingCollection()
		End Get
	End Property

	Public Overridable Function FillSchema(ByVal dataSet As DataSet, ByVal schemaType As SchemaType) As DataTable() Implements IDataAdapter.FillSchema
		' The array is sized to the table count; a set with no tables gives upper bound -1, which
		' is an empty array. The schema itself is not changed.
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
	Public Overridable Function FillByIDORGDIO(ByVal dataSet As ORGDIODataSet, ByVal iDORGDIO As Integer) As Boolean Implements IORGDIODataAdapter.FillByIDORGDIO
		InitializeMembers()
		ORGDIOSet = dataSet
		Try
			' The filter on IDORGDIO with maxRows -1 selects the unpaged query, so every stored
			' row with this key is read.
			LoadDataORGDIO("IDORGDIO", iDORGDIO, 0, -1)
			' AcceptChanges marks the loaded rows Unchanged, so a later Update does not try to
			' insert them again.
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		' RcdFoundORGDIO was set during the load and Cleanup leaves it alone, so it can still be
		' read after the Finally block.
		Return (RcdFoundORGDIO <> 0)
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As ORGDIODataSet, ByVal iDORGDIO As Integer) As Integer Implements IORGDIODataAdapter.Fill
		If Not FillByIDORGDIO(dataSet, iDORGDIO) Then
			Throw New ORGDIONotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "ORGDIO"))
		End If
		' Returns 0 however many rows were read, as the other Fill overloads and FillPage do.
		Return 0
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As ORGDIODataSet) As Integer Implements IORGDIODataAdapter.Fill
		' startRow 0 with maxRows -1 picks the plain query that reads every row in key order.
		Return FillPage(dataSet, 0, -1)
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Fill, IORGDIODataAdapter.Fill
		' CType throws InvalidCastException when the set is not an ORGDIODataSet.
		Return Fill(CType(dataSet, ORGDIODataSet))
	End Function

	''' <summary>
	''' startRow rows are skipped and at most maxRows read, in key order; a negative maxRows reads all.
	''' </summary>
	Public Overridable Function FillPage(ByVal dataSet As ORGDIODataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IORGDIODataAdapter.FillPage
		InitializeMembers()
		ORGDIOSet = dataSet
		Try
			LoadDataORGDIO(Nothing, Nothing, startRow, maxRows)
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		Return 0
	End Function

	Public Overridable Function GetRecordCount() As Integer Implements IORGDIODataAdapter.GetRecordCount
		InitializeMembers()
		Dim connCount As ReadOnlyConnection = Nothing
		Try
			connCount = dsDefault.GetReadOnlyConnection()
			' NOLOCK reads without waiting for locks, so the count can include rows of
			' transactions that have not committed.
			Dim command As ReadOnlyCommand = connCount.GetCommand("SELECT COUNT(*) FROM [ORGDIO] (NOLOCK)", False)
			Dim reader As IDataReader = command.FetchData()
			Dim recordCount As Integer = 0
			' An empty result or a NULL count leaves recordCount at 0.
			If command.HasMoreRows AndAlso Not reader.IsDBNull(0) Then recordCount = dsDefault.Db.GetInt32(reader, 0)
			reader.Close()
			Return recordCount
		Finally
			' connCount is declared before Try so this Finally block can reach it. Cleanup then
			' disposes the store whether or not the read failed.
			dsDefault.CloseConnection(connCount)
			Cleanup()
		End Try
	End Function

	''' <summary>
	''' All changed rows are written in one transaction; any exception rolls back every row and leaves
	''' the row states as they were.
	''' </summary>
	Public Overridable Overloads Function Update(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Update, IORGDIODataAdapter.Update
		InitializeMembers()
		' The connection is requested with daCurrentTransaction, which Initialize may have taken
		' from the thread slot.
		connDefault = dsDefault.GetReadWriteConnection(daCurrentTransaction)
		' A set of another type makes CType throw InvalidCastException here. Only Nothing reaches
		' the ArgumentException branch.
		ORGDIOSet = CType(dataSet, ORGDIODataSet)
		If (Not (ORGDIOSet) Is Nothing) Then
			Try
				connDefault.BeginTransaction()
				' For Each assigns each row to the rowORGDIO field that the helper methods read.
				' The Rows enumerator also yields deleted rows, which is how deletions get here.
				For Each rowORGDIO In ORGDIOSet.ORGDIO
					If (Helpers.IsRowChanged(rowORGDIO)) Then
						' ReadRowORGDIO must run before the branch below, because it captures the
						' original value and sets Gx_mode and _Gxremove for this row.
						ReadRowORGDIO()
						' An added row is inserted, a deleted one removed, and any other changed
						' row updated.
						If (rowORGDIO.RowState = DataRowState.Added) Then
							InsertORGDIO()
						ElseIf _Gxremove Then
							Delete()
						Else
							UpdateORGDIO()
						End If
					End If
				Next
				connDefault.Commit()
				' AcceptChanges runs only after Commit, so a failed save leaves the rows Added,
				' Modified or Deleted and the same set can be saved again.
				dataSet.AcceptChanges()
			Catch ex As Exception
				connDefault.Rollback()
				' A bare Throw rethrows the original exception with its stack trace once the
				' rollback has run.
				Throw
			Finally
				Me.Cleanup()
			End Try
		Else
			Me.Cleanup()
			' resourceManager was set by InitializeMembers, so it is still usable after Cleanup.
			Throw New ArgumentException(resourceManager.GetString("nulldset"))
		End If
		Return 0
	End Function

#End Region

	''' <summary>
	''' The WHERE condition of a read: by one column when one is given.
	''' </summary>
	Private Function ConditionORGDIO(ByVal byColumn As String, ByVal prefix As String) As String
		Dim condition As String = ""
		' For example, byColumn "IDORGDIO" with prefix "T1." gives "T1.[IDORGDIO] = @IDORGDIO". A
		' byColumn of Nothing gives an empty string, which means no filter.
		If byColumn IsNot Nothing Then condition = prefix & "[" & byColumn & "] = @" & byColumn
		Return condition
	End Function

	Private Sub AddParametersORGDIO(ByVal command As ReadOnlyCommand, ByVal byColumn As String, ByVal byValue As Object)
		' The parameter is created only when the command has none, and its value is then set
		' through position 0 in either case.
		If command.IDbCommand.Parameters.Count = 0 Then
			If byColumn IsNot Nothing Then command.IDbCommand.Parameters.Add(New SqlParameter("@" & byColumn, byValue))
		End If
		If byColumn IsNot Nothing Then command.SetParameter(0, byValue)
	End Sub

	''' <summary>
	''' For a later page the nested TOP queries drop the first startRow keys, then take the next maxRows.
	''' </summary>
	Private Sub LoadDataORGDIO(ByVal byColumn As String, ByVal byValue As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
		Dim condition As String = ConditionORGDIO(byColumn, "")
		Dim conditionT1 As String = ConditionORGDIO(byColumn, "T1.")
		' The WHERE keyword is added here only for the two single-level forms; the paging form
		' builds its own WHERE clauses.
		If conditionT1.Length > 0 Then conditionT1 = " WHERE " & conditionT1
		Dim columns As String = " T1.[IDORGDIO], T1.[ORGANIZACIJSKIDIO] FROM [ORGDIO] T1 (NOLOCK)"
		' A negative maxRows reads all matching rows, and startRow 0 needs just one TOP. Any other
		' page uses nested subqueries. A maxRows of 0 with startRow 0 yields TOP 0 and reads
		' nothing.
		If maxRows < 0 Then
			scmdbuf = "SELECT" & columns & conditionT1 & " ORDER BY T1.[IDORGDIO]"
		ElseIf startRow = 0 Then
			scmdbuf = "SELECT TOP " & maxRows.ToString & columns & conditionT1 & " ORDER BY T1.[IDORGDIO]"
		Else
			Dim inner As String = ""
			If condition.Length > 0 Then inner = " WHERE " & condition
			If condition.Length > 0 Then condition &= " AND "
			' For startRow 20 and maxRows 10 with no filter, the innermost query takes the first
			' 20 keys, and the middle one takes the next 10 keys not among them, which are
			' positions 21 to 30 in key order. With a filter, condition was copied into inner
			' before " AND " was added, so both subqueries count only matching rows.
			scmdbuf = "SELECT" & columns & " WHERE T1.[IDORGDIO] IN (SELECT TOP " & maxRows.ToString & " [IDORGDIO] FROM [ORGDIO] (NOLOCK) WHERE " & condition & "[IDORGDIO] NOT IN (SELECT TOP " & startRow.ToString & " [IDORGDIO] FROM [ORGDIO] (NOLOCK)" & inner & " ORDER BY [IDORGDIO]) ORDER BY [IDORGDIO]) ORDER BY T1.[IDORGDIO]"
		End If
		Dim connSelect As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim command As ReadOnlyCommand = connSelect.GetCommand(scmdbuf, False)
		AddParametersORGDIO(command, byColumn, byValue)
		Dim reader As IDataReader = command.FetchData()
		' Reset before the loop so the flag reflects this read only.
		RcdFoundORGDIO = 0
		' BeginLoadData suspends notifications, index upkeep and constraints until EndLoadData,
		' which checks constraints again and throws on a violation.
		ORGDIOSet.ORGDIO.BeginLoadData()
		' FetchData sets HasMoreRows for the first row, and each pass resets it from
		' reader.Read().
		Do While command.HasMoreRows
			RcdFoundORGDIO = 1
			rowORGDIO = ORGDIOSet.ORGDIO.NewORGDIORow()
			' The key is read without a null test because the key column refuses nulls. A NULL
			' ORGANIZACIJSKIDIO leaves the column DBNull.
			rowORGDIO("IDORGDIO") = dsDefault.Db.GetInt32(reader, 0)
			If Not reader.IsDBNull(1) Then rowORGDIO("ORGANIZACIJSKIDIO") = dsDefault.Db.GetString(reader, 1)
			' Filling a set that already holds a row with this key breaks the primary key, which
			' is reported when EndLoadData turns constraints back on.
			ORGDIOSet.ORGDIO.AddORGDIORow(rowORGDIO)
			command.HasMoreRows = reader.Read()
		Loop
		ORGDIOSet.ORGDIO.EndLoadData()
		reader.Close()
		dsDefault.CloseConnection(connSelect)
	End Sub

	''' <summary>
	''' A deleted row gives no current values, so its original values are kept in a copy for the DELETE.
	''' </summary>
	Private Sub ReadRowORGDIO()
		' Gx_mode later decides whether CheckOptimisticConcurrencyORGDIO reads the stored row.
		Gx_mode = Mode.FromRowState(rowORGDIO.RowState)
		If (rowORGDIO.RowState <> DataRowState.Added) Then
			' Modified and deleted rows keep the value loaded from the database as their Original
			' version. An added row has no Original version, so its current value is taken
			' instead.
			m__ORGANIZACIJSKIDIOOriginal = rowORGDIO("ORGANIZACIJSKIDIO", DataRowVersion.Original)
		Else
			m__ORGANIZACIJSKIDIOOriginal = rowORGDIO("ORGANIZACIJSKIDIO")
		End If
		_Gxremove = (rowORGDIO.RowState = DataRowState.Deleted)
		If _Gxremove Then
			rowORGDIO = CType(DataSetUtil.CloneOriginalDataRow(rowORGDIO), ORGDIODataSet.ORGDIORow)
		End If
	End Sub

	''' <summary>
	''' For a change or a deletion the stored row is read under UPDLOCK and compared with the values it
	''' had when it was read; a missing row counts as changed.
	''' </summary>
	Private Sub CheckOptimisticConcurrencyORGDIO()
		' The stored row is read only when Gx_mode is not Insert.
		If (Gx_mode <> StatementType.Insert) Then
			' UPDLOCK keeps an update lock on the row until the transaction ends, so no other
			' writer can change it between this check and the write that follows.
			Dim command As ReadWriteCommand = connDefault.GetCommand("SELECT [IDORGDIO], [ORGANIZACIJSKIDIO] FROM [ORGDIO] (UPDLOCK) WHERE [IDORGDIO] = @IDORGDIO ", False)
			If command.IDbCommand.Parameters.Count = 0 Then
				command.IDbCommand.Parameters.Add(New SqlParameter("@IDORGDIO", SqlDbType.Int))
			End If
			command.SetParameter(0, rowORGDIO("IDORGDIO"))
			Dim reader As IDataReader = command.FetchData()
			' The reader is closed before each exception so the connection is free when Update
			' rolls back.
			If command.Locked Then
				reader.Close()
				Throw New ORGDIODataLockedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "ORGDIO"))
			End If
			If Not command.HasMoreRows OrElse _
			   Not StringUtil.ObjectStringEquals(m__ORGANIZACIJSKIDIOOriginal, dsDefault.Db.GetString(reader, 1)) Then
				reader.Close()
				Throw New ORGDIODataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "ORGDIO"))
			End If
			reader.Close()
		End If
	End Sub

	Private Sub InsertORGDIO()
		' For an added row, Gx_mode comes from ReadRowORGDIO, and the check reads the stored row
		' only when that mode is not Insert.
		CheckOptimisticConcurrencyORGDIO()
		Dim command As ReadWriteCommand = connDefault.GetCommand("INSERT INTO [ORGDIO] ([IDORGDIO], [ORGANIZACIJSKIDIO]) VALUES (@IDORGDIO, @ORGANIZACIJSKIDIO)", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDORGDIO", SqlDbType.Int))
			' The 50-character NVarChar size matches MaxLength 50 of ORGANIZACIJSKIDIO in
			' ORGDIODataSet.
			command.IDbCommand.Parameters.Add(New SqlParameter("@ORGANIZACIJSKIDIO", SqlDbType.NVarChar, 50))
		End If
		command.SetParameter(0, rowORGDIO("IDORGDIO"))
		command.SetParameter(1, rowORGDIO("ORGANIZACIJSKIDIO"))
		command.ExecuteStmt()
		' A duplicate key becomes ORGDIODuplicateKeyException, and Update's Catch then rolls back
		' the whole save.
		If command.DupKey Then
			Throw New ORGDIODuplicateKeyException(resourceManager.GetString("noupdate"))
		End If
	End Sub

	Private Sub UpdateORGDIO()
		CheckOptimisticConcurrencyORGDIO()
		' Parameters are set by position, so the order they are added in must match the
		' SetParameter indexes: 0 for the name, 1 for the key.
		Dim command As ReadWriteCommand = connDefault.GetCommand("UPDATE [ORGDIO] SET [ORGANIZACIJSKIDIO]=@ORGANIZACIJSKIDIO WHERE [IDORGDIO] = @IDORGDIO", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@ORGANIZACIJSKIDIO", SqlDbType.NVarChar, 50))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDORGDIO", SqlDbType.Int))
		End If
		command.SetParameter(0, rowORGDIO("ORGANIZACIJSKIDIO"))
		command.SetParameter(1, rowORGDIO("IDORGDIO"))
		command.ExecuteStmt()
	End Sub

	''' <summary>
	''' A row still referred to by an employee is not deleted: RADNIK has no foreign key to it, so RADNIK
	''' is looked at before the delete, and named in the exception.
	''' </summary>
	Private Sub Delete()
		' Gx_mode is set here so the concurrency check always runs before a delete.
		Gx_mode = StatementType.Delete
		CheckOptimisticConcurrencyORGDIO()
		Dim command As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [ORGDIO] WHERE [IDORGDIO] = @IDORGDIO", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDORGDIO", SqlDbType.Int))
		End If
		' The mask pairs with the ForeignKeyError test after the statement.
		command.ErrorMask = ErrorMask.ForeignKey
		command.SetParameter(0, rowORGDIO("IDORGDIO"))
		' Running the check before the DELETE means a row still used in RADNIK raises
		' RADNIKInvalidDeleteException before any statement runs. The second call handles a
		' foreign key error reported by the statement itself.
		CheckDeleteErrorsORGDIO()
		command.ExecuteStmt()
		If command.ForeignKeyError Then
			CheckDeleteErrorsORGDIO()
		End If
	End Sub

	''' <summary>
	''' The tables are looked at in this order and the first that refers to the row is reported.
	''' </summary>
	Private Sub CheckDeleteErrorsORGDIO()
		' The check uses its own read-only connection, opened and closed here, apart from the
		' transaction's write connection.
		Dim connRADNIKIDORGDIO As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		' TOP 1 is enough because only the existence of a referring row matters.
		Dim commandRADNIKIDORGDIO As ReadOnlyCommand = connRADNIKIDORGDIO.GetCommand("SELECT TOP 1 [IDORGDIO] FROM [RADNIK] (NOLOCK) WHERE [IDORGDIO] = @IDORGDIO ", False)
		If commandRADNIKIDORGDIO.IDbCommand.Parameters.Count = 0 Then
			commandRADNIKIDORGDIO.IDbCommand.Parameters.Add(New SqlParameter("@IDORGDIO", SqlDbType.Int))
		End If
		commandRADNIKIDORGDIO.SetParameter(0, rowORGDIO("IDORGDIO"))
		Dim readerRADNIKIDORGDIO As IDataReader = commandRADNIKIDORGDIO.FetchData()
		Dim foundRADNIKIDORGDIO As Boolean = commandRADNIKIDORGDIO.HasMoreRows
		readerRADNIKIDORGDIO.Close()
		dsDefault.CloseConnection(connRADNIKIDORGDIO)
		If foundRADNIKIDORGDIO Then
			' The exception passes up to Update, which rolls back every row written so far.
			Throw New RADNIKInvalidDeleteException(String.Format(resourceManager.GetString("del"), "RADNIK"))
		End If
	End Sub

	Protected Sub Cleanup()
		' Disposing the store ends this call's use of it; the next public call builds a new one in
		' InitializeMembers.
		dsDefault.Dispose()
	End Sub

	''' <summary>
	''' A transaction placed in the thread's "_Vallevan_Transaction" slot is used when none was set.
	''' </summary>
	Private Sub Initialize()
		resourceManager = Vallevan.Utils.ResourceManager.Instance
		RcdFoundORGDIO = 0
		_Gxremove = False
		scmdbuf = ""
		' Once a transaction is found it stays in daCurrentTransaction, so later calls on this
		' adapter keep using it without reading the slot again.
		If (Transaction Is Nothing) Then
			' GetNamedDataSlot creates the slot if it does not exist, and GetData returns Nothing
			' for an empty slot, which leaves Transaction Nothing.
			Transaction = CType(Thread.GetData(Thread.GetNamedDataSlot("_Vallevan_Transaction")), IDbTransaction)
		End If
	End Sub

	''' <summary>
	''' Each nested exception only passes its message on, so callers can catch either the
	''' ORGDIO-specific type or its base type.
	''' </summary>
	Public Class ORGDIONotFoundException
		Inherits Vallevan.DataNotFoundException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class ORGDIODataLockedException
		Inherits Vallevan.DataLockedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class ORGDIODataChangedException
		Inherits Vallevan.DataChangedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class ORGDIODuplicateKeyException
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
