Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Threading

Imports Vallevan.Caching
Imports Vallevan.Data
Imports Vallevan.Utils

''' <summary>
''' Reads and writes the TIPPARTNERA table (Tipovi partnera). Reads go through the shared cache of query
''' results; Update writes every changed row in one transaction and then brings the cache up to date.
''' </summary>
Public Class TIPPARTNERADataAdapter
	Inherits MarshalByRefObject
	Implements IDataAdapter, ITIPPARTNERADataAdapter

	''' <summary>
	''' Outer query text for LoadRows. It must begin with "SELECT " for the TOP insertion, and the
	''' column names it returns must match the data set's columns, since rows are filled by name.
	''' </summary>
	Private Const SelectList As String = "SELECT T1.[IDTIPPARTNERA], T1.[NAZIVTIPPARTNERA] FROM [TIPPARTNERA] T1 (NOLOCK)"

	''' <summary>
	''' InitializeMembers takes the transaction from the thread's "_Vallevan_Transaction" slot only
	''' while this is Nothing. Once set, through the slot or the Transaction property, it is reused
	''' by later calls on the same instance.
	''' </summary>
	Public daCurrentTransaction As IDbTransaction
	''' <summary>
	''' InitializeMembers creates a new store on each call and Cleanup disposes it. A store
	''' therefore lasts for one Update, GetCount or LoadRows call.
	''' </summary>
	Private dsDefault As DataStore
	Private resourceManager As System.Resources.ResourceManager

	Private Sub InitializeMembers()
		resourceManager = Vallevan.Utils.ResourceManager.Instance
		If daCurrentTransaction Is Nothing Then
			daCurrentTransaction = CType(Thread.GetData(Thread.GetNamedDataSlot("_Vallevan_Transaction")), IDbTransaction)
		End If
		dsDefault = New DataStore(New SqlServerHandler(), Configuration.ConnectionString)
	End Sub

	Private Sub Cleanup()
		dsDefault.Dispose()
	End Sub

#Region "IDataAdapter"

	''' <summary>
	''' Set this before Update so GetReadWriteConnection receives this transaction rather than the
	''' one in the thread slot.
	''' </summary>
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
			' The setter keeps nothing, so this always reports Passthrough.
			Return System.Data.MissingMappingAction.Passthrough
		End Get
		Set(ByVal Value As MissingMappingAction)
		End Set
	End Property

	Public Property MissingSchemaAction() As MissingSchemaAction Implements IDataAdapter.MissingSchemaAction
		Get
			' The setter keeps nothing, so this always reports Ignore.
			Return System.Data.MissingSchemaAction.Ignore
		End Get
		Set(ByVal Value As MissingSchemaAction)
		End Set
	End Property

	Public ReadOnly Property TableMappings() As ITableMappingCollection Implements IDataAdapter.TableMappings
		Get
			' A new empty collection is returned on every read, so mappings added to it are not
			' kept.
			Return New DataTableMappingCollection()
		End Get
	End Property

	Public Overridable Function FillSchema(ByVal dataSet As DataSet, ByVal schemaType As SchemaType) As DataTable() Implements IDataAdapter.FillSchema
		' Hands back the data set's existing tables; schemaType is not used and the database is
		' not read. An empty data set gives an upper bound of -1, which is a zero-length array.
		Dim tables(dataSet.Tables.Count - 1) As DataTable
		dataSet.Tables.CopyTo(tables, 0)
		Return tables
	End Function

	Public Overridable Function GetFillParameters() As IDataParameter() Implements IDataAdapter.GetFillParameters
		Return New IDataParameter() {}
	End Function

	Public Overridable Function Fill(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Fill, ITIPPARTNERADataAdapter.Fill
		' A data set of another type throws InvalidCastException here; Nothing passes through the
		' cast.
		Return Fill(CType(dataSet, TIPPARTNERADataSet))
	End Function

	Public Overridable Function Fill(ByVal dataSet As TIPPARTNERADataSet) As Integer Implements ITIPPARTNERADataAdapter.Fill
		' When Retrieve returns True the database is not read. On a miss every row is loaded and
		' the set is stored under the "Fill" entry.
		If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "Fill", FillMethod.Fill, New String() {}, New Object() {}) Then
			LoadRows(dataSet, New String() {}, New Object() {}, 0, -1)
			EnterpriseLibrary.Instance.GetCache.Add(dataSet, "Fill", FillMethod.Fill, New String() {}, New Object() {}, Configuration.Cache.HardlyEver)
		End If
		' Always 0, whatever number of rows was read.
		Return 0
	End Function

	''' <summary>
	''' Returns False when no row has this key; only a found row is cached.
	''' </summary>
	Public Overridable Function FillByIDTIPPARTNERA(ByVal dataSet As TIPPARTNERADataSet, ByVal iDTIPPARTNERA As Integer) As Boolean Implements ITIPPARTNERADataAdapter.FillByIDTIPPARTNERA
		If EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillByIDTIPPARTNERA", FillMethod.FillByPrimaryKey, New String() {"IDTIPPARTNERA"}, New Object() {iDTIPPARTNERA}) Then
			Return True
		End If
		' When LoadRows reads 0 rows, no row has this key. Nothing is cached, so the next call
		' queries the database again.
		If LoadRows(dataSet, New String() {"IDTIPPARTNERA"}, New Object() {iDTIPPARTNERA}, 0, -1) = 0 Then
			Return False
		End If
		EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillByIDTIPPARTNERA", FillMethod.FillByPrimaryKey, New String() {"IDTIPPARTNERA"}, New Object() {iDTIPPARTNERA}, Configuration.Cache.HardlyEver)
		Return True
	End Function

	Public Overridable Function Fill(ByVal dataSet As TIPPARTNERADataSet, ByVal iDTIPPARTNERA As Integer) As Integer Implements ITIPPARTNERADataAdapter.Fill
		' resourceManager is set only by InitializeMembers. A miss here has just run LoadRows,
		' which set it.
		If Not FillByIDTIPPARTNERA(dataSet, iDTIPPARTNERA) Then
			Throw New Vallevan.DataNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "TIPPARTNERA"))
		End If
		Return 0
	End Function

	''' <summary>
	''' startRow rows are skipped and at most maxRows read, in key order; a negative maxRows reads all.
	''' </summary>
	Public Overridable Function FillPage(ByVal dataSet As TIPPARTNERADataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements ITIPPARTNERADataAdapter.FillPage
		' startRow and maxRows are part of the cache key, so each page is stored separately. For
		' example, (0, 10) and (10, 10) are two entries.
		If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillPage", FillMethod.FillPage, New String() {}, New Object() {}, startRow, maxRows) Then
			LoadRows(dataSet, New String() {}, New Object() {}, startRow, maxRows)
			EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillPage", FillMethod.FillPage, New String() {}, New Object() {}, startRow, maxRows, Configuration.Cache.HardlyEver)
		End If
		Return 0
	End Function

	Public Overridable Function GetRecordCount() As Integer Implements ITIPPARTNERADataAdapter.GetRecordCount
		' Empty name and value arrays mean no WHERE clause, so every row is counted.
		Return GetCount(New String() {}, New Object() {})
	End Function

	''' <summary>
	''' All changed rows are written in one transaction; any exception rolls back every row and leaves
	''' the row states as they were. The cache learns of the changes before they are accepted.
	''' </summary>
	Public Overridable Function Update(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Update, ITIPPARTNERADataAdapter.Update
		InitializeMembers()
		' A set of another type throws InvalidCastException here; only Nothing reaches the check
		' below.
		Dim typedSet As TIPPARTNERADataSet = CType(dataSet, TIPPARTNERADataSet)
		If typedSet Is Nothing Then
			Throw New ArgumentException(resourceManager.GetString("nulldset"))
		End If
		Dim connDefault As ReadWriteConnection = dsDefault.GetReadWriteConnection(daCurrentTransaction)
		Try
			connDefault.BeginTransaction()
			' Rows marked Deleted stay in Rows until AcceptChanges, so the loop reaches them.
			' WriteRow adds and removes no rows, so the enumeration is not disturbed.
			For Each row As DataRow In typedSet.TIPPARTNERA.Rows
				If Helpers.IsRowChanged(row) Then
					WriteRow(connDefault, row)
				End If
			Next
			' Reached only after every changed row was written. A throw from WriteRow goes to
			' Rollback with nothing committed.
			connDefault.Commit()
			EnterpriseLibrary.Instance.GetCache.Update(typedSet, Configuration.Cache.HardlyEver)
			' Removes the Deleted rows from the table and marks the remaining rows Unchanged.
			dataSet.AcceptChanges()
		Catch
			connDefault.Rollback()
			Throw
		Finally
			' Disposes the store made by InitializeMembers, on success or failure.
			Cleanup()
		End Try
		Return 0
	End Function

#End Region

	''' <summary>
	''' Writes one added, changed or deleted row; a row that is gone or a key that is taken fails
	''' the whole update.
	''' </summary>
	Private Sub WriteRow(ByVal connDefault As ReadWriteConnection, ByVal row As DataRow)
		Dim command As ReadWriteCommand
		' Any state other than Added or Modified takes the DELETE text. Update passes only the
		' rows that Helpers.IsRowChanged accepts.
		Select Case row.RowState
			Case DataRowState.Added
				command = connDefault.GetCommand("INSERT INTO [TIPPARTNERA] ([IDTIPPARTNERA], [NAZIVTIPPARTNERA]) VALUES (@IDTIPPARTNERA, @NAZIVTIPPARTNERA)", False)
			Case DataRowState.Modified
				command = connDefault.GetCommand("UPDATE [TIPPARTNERA] SET [NAZIVTIPPARTNERA] = @NAZIVTIPPARTNERA WHERE [IDTIPPARTNERA] = @IDTIPPARTNERA", False)
			Case Else
				command = connDefault.GetCommand("DELETE FROM [TIPPARTNERA] WHERE [IDTIPPARTNERA] = @IDTIPPARTNERA", False)
		End Select
		If row.RowState = DataRowState.Deleted Then
			' The current values of a deleted row cannot be read, so the key comes from the
			' Original version.
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDTIPPARTNERA", row("IDTIPPARTNERA", DataRowVersion.Original)))
		Else
			' Each parameter name matches its placeholder. UPDATE finds its row by the current
			' IDTIPPARTNERA value.
			For Each column As String In New String() {"IDTIPPARTNERA", "NAZIVTIPPARTNERA"}
				command.IDbCommand.Parameters.Add(New SqlParameter("@" & column, row(column)))
			Next
		End If
		' When no row is affected, DupKey separates a duplicate key on INSERT from an UPDATE or
		' DELETE that found no row.
		If command.ExecuteStmt() = 0 Then
			If command.DupKey Then
				Throw New Vallevan.DuplicateKeyException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("noupdate"), "TIPPARTNERA"))
			End If
			Throw New Vallevan.DataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "TIPPARTNERA"))
		End If
	End Sub

	''' <summary>
	''' The WHERE condition for the given columns, each compared with the parameter of its name.
	''' </summary>
	Private Shared Function Condition(ByVal names As String()) As String
		' Example: {"IDTIPPARTNERA"} gives "T1.[IDTIPPARTNERA] = @IDTIPPARTNERA", and two names
		' are joined with " AND ".
		Dim parts(names.Length - 1) As String
		For i As Integer = 0 To names.Length - 1
			parts(i) = "T1.[" & names(i) & "] = @" & names(i)
		Next
		Return String.Join(" AND ", parts)
	End Function

	Private Function GetCount(ByVal names As String(), ByVal values As Object()) As Integer
		InitializeMembers()
		Dim connection As ReadOnlyConnection = Nothing
		Dim reader As IDataReader = Nothing
		Try
			Dim sql As String = "SELECT COUNT(*) FROM [TIPPARTNERA] T1 (NOLOCK)"
			' The condition names the same parameters that AddParameters adds below.
			If names.Length > 0 Then sql &= " WHERE " & Condition(names)
			connection = dsDefault.GetReadOnlyConnection()
			Dim command As ReadOnlyCommand = connection.GetCommand(sql, False)
			AddParameters(command, names, values)
			reader = command.FetchData()
			Dim recordCount As Integer = 0
			' COUNT(*) yields one row. The guard leaves 0 when there is no row or the value is
			' null.
			If command.HasMoreRows AndAlso Not reader.IsDBNull(0) Then recordCount = Convert.ToInt32(reader.GetValue(0))
			Return recordCount
		Finally
			' Both variables start as Nothing, so this block can tell whether the reader was
			' opened.
			If reader IsNot Nothing Then reader.Close()
			dsDefault.CloseConnection(connection)
			Cleanup()
		End Try
	End Function

	Private Shared Sub AddParameters(ByVal command As ReadOnlyCommand, ByVal names As String(), ByVal values As Object())
		For i As Integer = 0 To names.Length - 1
			' names and values pair by position, so both arrays must have the same length.
			command.IDbCommand.Parameters.Add(New SqlParameter("@" & names(i), values(i)))
		Next
	End Sub

	''' <summary>
	''' Loads the rows that match, in key order: startRow rows are skipped through the TOP subquery
	''' and at most maxRows read (all when negative). Rows already in the table are refreshed, and
	''' the loaded rows are left unchanged. Returns the number of rows read.
	''' </summary>
	Private Function LoadRows(ByVal dataSet As TIPPARTNERADataSet, ByVal names As String(), ByVal values As Object(), ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
		InitializeMembers()
		Try
			Dim sql As String = SelectList
			Dim filter As String = ""
			If names.Length > 0 Then filter = Condition(names)
			' This runs before the subquery is appended, so Replace changes only the outer SELECT.
			' With maxRows 0 the query becomes TOP 0 and returns no rows.
			If maxRows >= 0 Then sql = sql.Replace("SELECT ", "SELECT TOP " & maxRows.ToString(CultureInfo.InvariantCulture) & " ")
			If startRow > 0 Then
				' Example: with startRow 20, maxRows 10 and no filter, the query becomes SELECT
				' TOP 10 ... WHERE T1.[IDTIPPARTNERA] NOT IN (SELECT TOP 20 T1.[IDTIPPARTNERA] ...
				' ORDER BY T1.[IDTIPPARTNERA]) ORDER BY T1.[IDTIPPARTNERA]. That yields the 21st
				' to 30th keys.
				Dim skipped As String = "SELECT TOP " & startRow.ToString(CultureInfo.InvariantCulture) & " T1.[IDTIPPARTNERA] FROM [TIPPARTNERA] T1 (NOLOCK)"
				' The subquery repeats the filter, so the skipped rows are the first matching
				' rows, not the first rows of the whole table.
				If filter.Length > 0 Then skipped &= " WHERE " & filter
				skipped &= " ORDER BY T1.[IDTIPPARTNERA]"
				filter = If(filter.Length > 0, filter & " AND ", "") & "T1.[IDTIPPARTNERA] NOT IN (" & skipped & ")"
			End If
			If filter.Length > 0 Then sql &= " WHERE " & filter
			' The outer query and the skipped set are both ordered by key, so consecutive pages do
			' not overlap.
			sql &= " ORDER BY T1.[IDTIPPARTNERA]"
			Dim connection As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
			Dim command As ReadOnlyCommand = connection.GetCommand(sql, False)
			AddParameters(command, names, values)
			Dim reader As IDataReader = command.FetchData()
			Dim table As DataTable = dataSet.TIPPARTNERA
			Dim rowCount As Integer = 0
			' One buffer is reused for every row; GetValues overwrites it each time.
			Dim rowValues(reader.FieldCount - 1) As Object
			' The loop reads the current row before calling reader.Read. FetchData must therefore
			' leave the reader on the first row, with HasMoreRows telling whether one exists.
			Do While command.HasMoreRows
				reader.GetValues(rowValues)
				' A detached scratch row that places the values by column name; it is never added
				' to the table itself.
				Dim row As DataRow = table.NewRow()
				For i As Integer = 0 To rowValues.Length - 1
					' Matching by the reader's column name, not by position, lets the select list
					' order differ from the table's column order.
					row(reader.GetName(i)) = rowValues(i)
				Next
				' With True, LoadDataRow matches on the primary key. An existing row is
				' overwritten and a new one is added, and both end Unchanged.
				table.LoadDataRow(row.ItemArray, True)
				rowCount += 1
				command.HasMoreRows = reader.Read()
			Loop
			reader.Close()
			dsDefault.CloseConnection(connection)
			Return rowCount
		Finally
			Cleanup()
		End Try
	End Function

End Class
