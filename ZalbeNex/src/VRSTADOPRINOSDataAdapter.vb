Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Threading

Imports Vallevan.Data
Imports Vallevan.Utils

''' <summary>
''' Reads and writes the VRSTADOPRINOS table (Vrste doprinosa).
''' Every public call opens its own DataStore and releases it in Cleanup.
''' </summary>
Public Class VRSTADOPRINOSDataAdapter
	Inherits MarshalByRefObject
	Implements IDataAdapter, IVRSTADOPRINOSDataAdapter

	''' <summary>
	''' Each public call replaces this with the caller's set; rowVRSTADOPRINOS is the current row
	''' shared between Update and the insert, update and delete helpers.
	''' </summary>
	Public VRSTADOPRINOSSet As VRSTADOPRINOSDataSet
	''' <summary>
	''' Passed to GetReadWriteConnection in Update; Initialize fills it from the thread slot only
	''' while it is still Nothing.
	''' </summary>
	Public daCurrentTransaction As IDbTransaction
	Public rowVRSTADOPRINOS As VRSTADOPRINOSDataSet.VRSTADOPRINOSRow

	''' <summary>
	''' Set to 0 before a read and to 1 once the first row arrives; FillByIDVRSTADOPRINOS turns it
	''' into its result.
	''' </summary>
	Private RcdFoundVRSTADOPRINOS As Short
	Private scmdbuf As String
	''' <summary>
	''' True for a deleted row; ReadRowVRSTADOPRINOS sets it and Update uses it to choose Delete.
	''' </summary>
	Private _Gxremove As Boolean
	Private dsDefault As DataStore
	Private resourceManager As System.Resources.ResourceManager
	Private connDefault As ReadWriteConnection
	''' <summary>
	''' Set from the row state; an Insert makes the concurrency check do nothing.
	''' </summary>
	Private Gx_mode As StatementType
	''' <summary>
	''' The name the row had when it was read, captured by ReadRowVRSTADOPRINOS and compared with
	''' the stored value before a change or a deletion.
	''' </summary>
	Private m__NAZIVVRSTADOPRINOSOriginal As Object

	''' <summary>
	''' Called first by every public method: Initialize sets the resource manager used for error
	''' messages and the transaction, and a new DataStore is opened that Cleanup later disposes.
	''' </summary>
	Private Sub InitializeMembers()
		VRSTADOPRINOSSet = New VRSTADOPRINOSDataSet()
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
	''' The setter ignores its value and the getter returns Passthrough on every call.
	''' </summary>
	Public Property MissingMappingAction() As MissingMappingAction Implements IDataAdapter.MissingMappingAction
		Get
			Return System.Data.MissingMappingAction.Passthrough
		End Get
		Set(ByVal Value As MissingMappingAction)
		End Set
	End Property

	''' <summary>
	''' The setter ignores its value and the getter returns Ignore on every call.
	''' </summary>
	Public Property MissingSchemaAction() As MissingSchemaAction Implements IDataAdapter.MissingSchemaAction
		Get
			Return System.Data.MissingSchemaAction.Ignore
		End Get
		Set(ByVal Value As MissingSchemaAction)
		End Set
	End Property

	Public ReadOnly Property TableMappings() As ITableMappingCollection Implements IDataAdapter.TableMappings
		Get
			' A new empty collection is returned on each read, so mappings added to it are lost.
			Return New System.Data.Common.DataTableMappingCollection()
		End Get
	End Property

	Public Overridable Function FillSchema(ByVal dataSet As DataSet, ByVal schemaType As SchemaType) As DataTable() Implements IDataAdapter.FillSchema
		' No database read: the set's existing tables are returned and schemaType is ignored; an
		' empty set gives an array of length 0 because the upper bound is -1.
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
	Public Overridable Function FillByIDVRSTADOPRINOS(ByVal dataSet As VRSTADOPRINOSDataSet, ByVal iDVRSTADOPRINOS As Integer) As Boolean Implements IVRSTADOPRINOSDataAdapter.FillByIDVRSTADOPRINOS
		InitializeMembers()
		' The set made by InitializeMembers is replaced at once by the caller's set.
		VRSTADOPRINOSSet = dataSet
		Try
			' With maxRows at -1 this is a single ordered SELECT filtered on the key, and startRow
			' plays no part.
			LoadDataVRSTADOPRINOS("IDVRSTADOPRINOS", iDVRSTADOPRINOS, 0, -1)
			' Marks the loaded rows Unchanged so a later Update does not insert them again; this
			' also accepts any changes already pending in the set.
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		' The found flag is a field, so it is still readable after Cleanup.
		Return (RcdFoundVRSTADOPRINOS <> 0)
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As VRSTADOPRINOSDataSet, ByVal iDVRSTADOPRINOS As Integer) As Integer Implements IVRSTADOPRINOSDataAdapter.Fill
		If Not FillByIDVRSTADOPRINOS(dataSet, iDVRSTADOPRINOS) Then
			' The resource manager was set by FillByIDVRSTADOPRINOS, so the message lookup works
			' here.
			Throw New VRSTADOPRINOSNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "VRSTADOPRINOS"))
		End If
		Return 0
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As VRSTADOPRINOSDataSet) As Integer Implements IVRSTADOPRINOSDataAdapter.Fill
		Return FillPage(dataSet, 0, -1)
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Fill, IVRSTADOPRINOSDataAdapter.Fill
		' A set that is not a VRSTADOPRINOSDataSet makes the cast throw an InvalidCastException.
		Return Fill(CType(dataSet, VRSTADOPRINOSDataSet))
	End Function

	''' <summary>
	''' startRow rows are skipped and at most maxRows read, in key order; a negative maxRows reads all.
	''' </summary>
	Public Overridable Function FillPage(ByVal dataSet As VRSTADOPRINOSDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IVRSTADOPRINOSDataAdapter.FillPage
		InitializeMembers()
		VRSTADOPRINOSSet = dataSet
		Try
			LoadDataVRSTADOPRINOS(Nothing, Nothing, startRow, maxRows)
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		' The result is 0 whatever number of rows was read.
		Return 0
	End Function

	Public Overridable Function GetRecordCount() As Integer Implements IVRSTADOPRINOSDataAdapter.GetRecordCount
		InitializeMembers()
		Dim connCount As ReadOnlyConnection = Nothing
		Try
			connCount = dsDefault.GetReadOnlyConnection()
			Dim command As ReadOnlyCommand = connCount.GetCommand("SELECT COUNT(*) FROM [VRSTADOPRINOS] (NOLOCK)", False)
			Dim reader As IDataReader = command.FetchData()
			Dim recordCount As Integer = 0
			' FetchData leaves the reader on the first row; a missing row or a NULL count leaves
			' the result at 0.
			If command.HasMoreRows AndAlso Not reader.IsDBNull(0) Then recordCount = dsDefault.Db.GetInt32(reader, 0)
			reader.Close()
			Return recordCount
		Finally
			' Runs on success and on failure, so the connection is closed and the store disposed
			' even when the query throws.
			dsDefault.CloseConnection(connCount)
			Cleanup()
		End Try
	End Function

	''' <summary>
	''' All changed rows are written in one transaction; any exception rolls back every row and leaves
	''' the row states as they were.
	''' </summary>
	Public Overridable Overloads Function Update(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Update, IVRSTADOPRINOSDataAdapter.Update
		InitializeMembers()
		' The connection joins the caller's or the thread's transaction when one is set.
		connDefault = dsDefault.GetReadWriteConnection(daCurrentTransaction)
		VRSTADOPRINOSSet = CType(dataSet, VRSTADOPRINOSDataSet)
		' Casting Nothing gives Nothing, so a null argument reaches the Else branch; a set of
		' another type throws in the cast above.
		If (Not (VRSTADOPRINOSSet) Is Nothing) Then
			Try
				connDefault.BeginTransaction()
				' The loop writes each row into the field that the helpers read; deleted rows
				' still appear here because they stay in Rows until AcceptChanges.
				For Each rowVRSTADOPRINOS In VRSTADOPRINOSSet.VRSTADOPRINOS
					If (Helpers.IsRowChanged(rowVRSTADOPRINOS)) Then
						ReadRowVRSTADOPRINOS()
						' Added rows are inserted, deleted rows removed, and all other changed
						' rows updated; an added row never reaches the delete branch because its
						' state is Added.
						If (rowVRSTADOPRINOS.RowState = DataRowState.Added) Then
							InsertVRSTADOPRINOS()
						ElseIf _Gxremove Then
							Delete()
						Else
							UpdateVRSTADOPRINOS()
						End If
					End If
				Next
				connDefault.Commit()
				' AcceptChanges drops deleted rows and marks the others Unchanged, and it runs
				' only after Commit has succeeded.
				dataSet.AcceptChanges()
			Catch ex As Exception
				connDefault.Rollback()
				' A bare Throw rethrows the original exception with its stack trace intact.
				Throw
			Finally
				Me.Cleanup()
			End Try
		Else
			Me.Cleanup()
			' The resource manager was set in InitializeMembers, so the message lookup works after
			' Cleanup.
			Throw New ArgumentException(resourceManager.GetString("nulldset"))
		End If
		Return 0
	End Function

#End Region

	''' <summary>
	''' The WHERE condition of a read: by one column when one is given.
	''' </summary>
	Private Function ConditionVRSTADOPRINOS(ByVal byColumn As String, ByVal prefix As String) As String
		Dim condition As String = ""
		' For example, "IDVRSTADOPRINOS" with prefix "T1." gives "T1.[IDVRSTADOPRINOS] =
		' @IDVRSTADOPRINOS"; a Nothing column gives an empty condition.
		If byColumn IsNot Nothing Then condition = prefix & "[" & byColumn & "] = @" & byColumn
		Return condition
	End Function

	Private Sub AddParametersVRSTADOPRINOS(ByVal command As ReadOnlyCommand, ByVal byColumn As String, ByVal byValue As Object)
		' The parameter is created only when the command has none; SetParameter then sets its
		' value in either case.
		If command.IDbCommand.Parameters.Count = 0 Then
			If byColumn IsNot Nothing Then command.IDbCommand.Parameters.Add(New SqlParameter("@" & byColumn, byValue))
		End If
		If byColumn IsNot Nothing Then command.SetParameter(0, byValue)
	End Sub

	''' <summary>
	''' For a later page the nested TOP queries drop the first startRow keys, then take the next maxRows.
	''' </summary>
	Private Sub LoadDataVRSTADOPRINOS(ByVal byColumn As String, ByVal byValue As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
		' The unprefixed condition is used in the subqueries over the unaliased table, the T1 form
		' in the outer query.
		Dim condition As String = ConditionVRSTADOPRINOS(byColumn, "")
		Dim conditionT1 As String = ConditionVRSTADOPRINOS(byColumn, "T1.")
		If conditionT1.Length > 0 Then conditionT1 = " WHERE " & conditionT1
		Dim columns As String = " T1.[IDVRSTADOPRINOS], T1.[NAZIVVRSTADOPRINOS] FROM [VRSTADOPRINOS] T1 (NOLOCK)"
		' There are three cases: a negative maxRows reads every row and ignores startRow, a
		' startRow of 0 uses a plain TOP, and any other startRow uses the nested page query.
		If maxRows < 0 Then
			scmdbuf = "SELECT" & columns & conditionT1 & " ORDER BY T1.[IDVRSTADOPRINOS]"
		ElseIf startRow = 0 Then
			scmdbuf = "SELECT TOP " & maxRows.ToString & columns & conditionT1 & " ORDER BY T1.[IDVRSTADOPRINOS]"
		Else
			Dim inner As String = ""
			If condition.Length > 0 Then inner = " WHERE " & condition
			If condition.Length > 0 Then condition &= " AND "
			' With startRow 20 and maxRows 10, the innermost query takes the first 20 keys in
			' order, the middle one takes the next 10 keys not among them, and the outer query
			' returns those rows ordered; a column filter is applied in both subqueries, so paging
			' counts only matching rows.
			scmdbuf = "SELECT" & columns & " WHERE T1.[IDVRSTADOPRINOS] IN (SELECT TOP " & maxRows.ToString & " [IDVRSTADOPRINOS] FROM [VRSTADOPRINOS] (NOLOCK) WHERE " & condition & "[IDVRSTADOPRINOS] NOT IN (SELECT TOP " & startRow.ToString & " [IDVRSTADOPRINOS] FROM [VRSTADOPRINOS] (NOLOCK)" & inner & " ORDER BY [IDVRSTADOPRINOS]) ORDER BY [IDVRSTADOPRINOS]) ORDER BY T1.[IDVRSTADOPRINOS]"
		End If
		Dim connSelect As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim command As ReadOnlyCommand = connSelect.GetCommand(scmdbuf, False)
		AddParametersVRSTADOPRINOS(command, byColumn, byValue)
		Dim reader As IDataReader = command.FetchData()
		' Reset before reading so a result from an earlier call does not carry over.
		RcdFoundVRSTADOPRINOS = 0
		' BeginLoadData suspends notifications, index upkeep and constraints while rows are added;
		' EndLoadData checks the constraints again and throws if loaded rows break them.
		VRSTADOPRINOSSet.VRSTADOPRINOS.BeginLoadData()
		Do While command.HasMoreRows
			RcdFoundVRSTADOPRINOS = 1
			rowVRSTADOPRINOS = VRSTADOPRINOSSet.VRSTADOPRINOS.NewVRSTADOPRINOSRow()
			rowVRSTADOPRINOS("IDVRSTADOPRINOS") = dsDefault.Db.GetInt32(reader, 0)
			' A NULL name is not assigned, so the column keeps its DBNull default.
			If Not reader.IsDBNull(1) Then rowVRSTADOPRINOS("NAZIVVRSTADOPRINOS") = dsDefault.Db.GetString(reader, 1)
			VRSTADOPRINOSSet.VRSTADOPRINOS.AddVRSTADOPRINOSRow(rowVRSTADOPRINOS)
			' The current row is read before Read is called, because FetchData has already placed
			' the reader on the first row.
			command.HasMoreRows = reader.Read()
		Loop
		VRSTADOPRINOSSet.VRSTADOPRINOS.EndLoadData()
		reader.Close()
		dsDefault.CloseConnection(connSelect)
	End Sub

	''' <summary>
	''' A deleted row gives no current values, so its original values are kept in a copy for the DELETE.
	''' </summary>
	Private Sub ReadRowVRSTADOPRINOS()
		Gx_mode = Mode.FromRowState(rowVRSTADOPRINOS.RowState)
		If (rowVRSTADOPRINOS.RowState <> DataRowState.Added) Then
			' Added rows have no Original version and reading it would throw, so they take the
			' current value instead.
			m__NAZIVVRSTADOPRINOSOriginal = rowVRSTADOPRINOS("NAZIVVRSTADOPRINOS", DataRowVersion.Original)
		Else
			m__NAZIVVRSTADOPRINOSOriginal = rowVRSTADOPRINOS("NAZIVVRSTADOPRINOS")
		End If
		_Gxremove = (rowVRSTADOPRINOS.RowState = DataRowState.Deleted)
		If _Gxremove Then
			' The copy replaces the field, so the concurrency check and the DELETE read their
			' values from it.
			rowVRSTADOPRINOS = CType(DataSetUtil.CloneOriginalDataRow(rowVRSTADOPRINOS), VRSTADOPRINOSDataSet.VRSTADOPRINOSRow)
		End If
	End Sub

	''' <summary>
	''' For a change or a deletion the stored row is read under UPDLOCK and compared with the values it
	''' had when it was read; a missing row counts as changed.
	''' </summary>
	Private Sub CheckOptimisticConcurrencyVRSTADOPRINOS()
		If (Gx_mode <> StatementType.Insert) Then
			' UPDLOCK inside the open transaction keeps the row locked until commit or rollback,
			' so it cannot change between this check and the write.
			Dim command As ReadWriteCommand = connDefault.GetCommand("SELECT [IDVRSTADOPRINOS], [NAZIVVRSTADOPRINOS] FROM [VRSTADOPRINOS] (UPDLOCK) WHERE [IDVRSTADOPRINOS] = @IDVRSTADOPRINOS ", False)
			If command.IDbCommand.Parameters.Count = 0 Then
				command.IDbCommand.Parameters.Add(New SqlParameter("@IDVRSTADOPRINOS", SqlDbType.Int))
			End If
			command.SetParameter(0, rowVRSTADOPRINOS("IDVRSTADOPRINOS"))
			Dim reader As IDataReader = command.FetchData()
			If command.Locked Then
				reader.Close()
				Throw New VRSTADOPRINOSDataLockedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "VRSTADOPRINOS"))
			End If
			' OrElse tests that a row exists before column 1 is read from it.
			If Not command.HasMoreRows OrElse _
			   Not StringUtil.ObjectStringEquals(m__NAZIVVRSTADOPRINOSOriginal, dsDefault.Db.GetString(reader, 1)) Then
				reader.Close()
				Throw New VRSTADOPRINOSDataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "VRSTADOPRINOS"))
			End If
			reader.Close()
		End If
	End Sub

	Private Sub InsertVRSTADOPRINOS()
		CheckOptimisticConcurrencyVRSTADOPRINOS()
		' The key is inserted as the row holds it, so a new row must carry the key it is to be
		' stored under.
		Dim command As ReadWriteCommand = connDefault.GetCommand("INSERT INTO [VRSTADOPRINOS] ([IDVRSTADOPRINOS], [NAZIVVRSTADOPRINOS]) VALUES (@IDVRSTADOPRINOS, @NAZIVVRSTADOPRINOS)", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDVRSTADOPRINOS", SqlDbType.Int))
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVVRSTADOPRINOS", SqlDbType.NVarChar, 50))
		End If
		command.SetParameter(0, rowVRSTADOPRINOS("IDVRSTADOPRINOS"))
		command.SetParameter(1, rowVRSTADOPRINOS("NAZIVVRSTADOPRINOS"))
		command.ExecuteStmt()
		' A duplicate key becomes a typed exception, and that makes Update roll back every row.
		If command.DupKey Then
			Throw New VRSTADOPRINOSDuplicateKeyException(resourceManager.GetString("noupdate"))
		End If
	End Sub

	Private Sub UpdateVRSTADOPRINOS()
		CheckOptimisticConcurrencyVRSTADOPRINOS()
		' SetParameter works by position, so index 0 is the name and index 1 the key, matching the
		' order the parameters were added.
		Dim command As ReadWriteCommand = connDefault.GetCommand("UPDATE [VRSTADOPRINOS] SET [NAZIVVRSTADOPRINOS]=@NAZIVVRSTADOPRINOS WHERE [IDVRSTADOPRINOS] = @IDVRSTADOPRINOS", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVVRSTADOPRINOS", SqlDbType.NVarChar, 50))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDVRSTADOPRINOS", SqlDbType.Int))
		End If
		command.SetParameter(0, rowVRSTADOPRINOS("NAZIVVRSTADOPRINOS"))
		command.SetParameter(1, rowVRSTADOPRINOS("IDVRSTADOPRINOS"))
		command.ExecuteStmt()
	End Sub

	''' <summary>
	''' A row still referred to elsewhere is not deleted: the database refuses it and the table that
	''' refers to it is named in the exception.
	''' </summary>
	Private Sub Delete()
		' Setting the mode explicitly makes the concurrency check run before the DELETE.
		Gx_mode = StatementType.Delete
		CheckOptimisticConcurrencyVRSTADOPRINOS()
		Dim command As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [VRSTADOPRINOS] WHERE [IDVRSTADOPRINOS] = @IDVRSTADOPRINOS", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDVRSTADOPRINOS", SqlDbType.Int))
		End If
		' With the foreign-key error mask set, a refusal of this kind is read afterwards from
		' ForeignKeyError.
		command.ErrorMask = ErrorMask.ForeignKey
		command.SetParameter(0, rowVRSTADOPRINOS("IDVRSTADOPRINOS"))
		command.ExecuteStmt()
		If command.ForeignKeyError Then
			CheckDeleteErrorsVRSTADOPRINOS()
		End If
	End Sub

	''' <summary>
	''' The tables are looked at in this order and the first that refers to the row is reported.
	''' </summary>
	Private Sub CheckDeleteErrorsVRSTADOPRINOS()
		' The lookup uses its own read-only connection with NOLOCK, outside the write transaction.
		Dim connDOPRINOSIDVRSTADOPRINOS As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim commandDOPRINOSIDVRSTADOPRINOS As ReadOnlyCommand = connDOPRINOSIDVRSTADOPRINOS.GetCommand("SELECT TOP 1 [IDVRSTADOPRINOS] FROM [DOPRINOS] (NOLOCK) WHERE [IDVRSTADOPRINOS] = @IDVRSTADOPRINOS ", False)
		If commandDOPRINOSIDVRSTADOPRINOS.IDbCommand.Parameters.Count = 0 Then
			commandDOPRINOSIDVRSTADOPRINOS.IDbCommand.Parameters.Add(New SqlParameter("@IDVRSTADOPRINOS", SqlDbType.Int))
		End If
		commandDOPRINOSIDVRSTADOPRINOS.SetParameter(0, rowVRSTADOPRINOS("IDVRSTADOPRINOS"))
		Dim readerDOPRINOSIDVRSTADOPRINOS As IDataReader = commandDOPRINOSIDVRSTADOPRINOS.FetchData()
		Dim foundDOPRINOSIDVRSTADOPRINOS As Boolean = commandDOPRINOSIDVRSTADOPRINOS.HasMoreRows
		readerDOPRINOSIDVRSTADOPRINOS.Close()
		dsDefault.CloseConnection(connDOPRINOSIDVRSTADOPRINOS)
		If foundDOPRINOSIDVRSTADOPRINOS Then
			Throw New DOPRINOSInvalidDeleteException(String.Format(resourceManager.GetString("del"), "DOPRINOS"))
		End If
	End Sub

	Protected Sub Cleanup()
		' After this the store is disposed, so the next public call must open a new one, which
		' each call does through InitializeMembers.
		dsDefault.Dispose()
	End Sub

	''' <summary>
	''' A transaction placed in the thread's "_Vallevan_Transaction" slot is used when none was set.
	''' </summary>
	Private Sub Initialize()
		resourceManager = Vallevan.Utils.ResourceManager.Instance
		RcdFoundVRSTADOPRINOS = 0
		_Gxremove = False
		scmdbuf = ""
		' A transaction set explicitly takes priority, and one taken from the slot stays in the
		' field for later calls on this instance.
		If (Transaction Is Nothing) Then
			' An empty slot gives Nothing and leaves the transaction unset; an object that is not
			' an IDbTransaction makes the cast throw.
			Transaction = CType(Thread.GetData(Thread.GetNamedDataSlot("_Vallevan_Transaction")), IDbTransaction)
		End If
	End Sub

	''' <summary>
	''' Each exception here derives from a Vallevan base type, so callers can catch that base type
	''' to handle the same error from any table.
	''' </summary>
	Public Class VRSTADOPRINOSNotFoundException
		Inherits Vallevan.DataNotFoundException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class VRSTADOPRINOSDataLockedException
		Inherits Vallevan.DataLockedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class VRSTADOPRINOSDataChangedException
		Inherits Vallevan.DataChangedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class VRSTADOPRINOSDuplicateKeyException
		Inherits Vallevan.DuplicateKeyException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown by CheckDeleteErrorsVRSTADOPRINOS, with the referring table's name placed in the
	''' message.
	''' </summary>
	Public Class DOPRINOSInvalidDeleteException
		Inherits Vallevan.InvalidDeleteException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class
End Class
