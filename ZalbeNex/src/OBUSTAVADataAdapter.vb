Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Threading

Imports Vallevan.Data
Imports Vallevan.Utils

''' <summary>
''' Reads and writes the OBUSTAVA table (Obustave).
''' The names of the rows it refers to (VRSTAOBUSTAVE) are read along with it and checked when it is saved.
''' Every public call opens its own DataStore and releases it in Cleanup.
''' </summary>
Public Class OBUSTAVADataAdapter
	Inherits MarshalByRefObject
	Implements IDataAdapter, IOBUSTAVADataAdapter

	''' <summary>
	''' The typed dataset that the current call reads into or saves from. InitializeMembers creates
	''' a new one, and each public method then replaces it with the caller's dataset.
	''' </summary>
	Public OBUSTAVASet As OBUSTAVADataSet
	''' <summary>
	''' The transaction handed to GetReadWriteConnection in Update. When it is still Nothing,
	''' Initialize takes it from the thread slot, and it then stays set for later calls on this
	''' instance.
	''' </summary>
	Public daCurrentTransaction As IDbTransaction
	''' <summary>
	''' The row currently being loaded or saved. Update uses it as the loop variable, and
	''' ReadRowOBUSTAVA and the write and check methods read it. For a deleted row it points to a
	''' copy rather than to the row in the dataset.
	''' </summary>
	Public rowOBUSTAVA As OBUSTAVADataSet.OBUSTAVARow

	''' <summary>
	''' Set to 0 before each read and to 1 once a row arrives. FillByIDOBUSTAVA turns it into its
	''' Boolean result.
	''' </summary>
	Private RcdFoundOBUSTAVA As Short
	''' <summary>
	''' Holds the SELECT text that LoadDataOBUSTAVA built for the last read.
	''' </summary>
	Private scmdbuf As String
	''' <summary>
	''' True while the row being saved is Deleted. ReadRowOBUSTAVA sets it, and it sends Update into
	''' the Delete branch.
	''' </summary>
	Private _Gxremove As Boolean
	''' <summary>
	''' Made new by InitializeMembers and disposed by Cleanup. Because of this, each public call
	''' must start with InitializeMembers before it can use a store again.
	''' </summary>
	Private dsDefault As DataStore
	Private resourceManager As System.Resources.ResourceManager
	''' <summary>
	''' The read-write connection of an Update. Every write and the UPDLOCK read in the concurrency
	''' check run on it, so they share one transaction.
	''' </summary>
	Private connDefault As ReadWriteConnection
	''' <summary>
	''' The statement kind for the current row. CheckOptimisticConcurrencyOBUSTAVA skips its whole
	''' check when this is Insert.
	''' </summary>
	Private Gx_mode As StatementType
	''' <summary>
	''' These thirteen fields hold the values of the non-key columns as the row was first read; for
	''' an added row they hold its current values. The concurrency check compares them, column by
	''' column, with what is stored now.
	''' </summary>
	Private m__NAZIVOBUSTAVAOriginal As Object
	Private m__VRSTAOBUSTAVEOriginal As Object
	Private m__MOOBUSTAVAOriginal As Object
	Private m__POOBUSTAVAOriginal As Object
	Private m__MZOBUSTAVAOriginal As Object
	Private m__PZOBUSTAVAOriginal As Object
	Private m__VBDIOBUSTAVAOriginal As Object
	Private m__ZRNOBUSTAVAOriginal As Object
	Private m__PRIMATELJOBUSTAVA1Original As Object
	Private m__PRIMATELJOBUSTAVA2Original As Object
	Private m__PRIMATELJOBUSTAVA3Original As Object
	Private m__SIFRAOPISAPLACANJAOBUSTAVAOriginal As Object
	Private m__OPISPLACANJAOBUSTAVAOriginal As Object

	''' <summary>
	''' Initialize runs before the DataStore is built. It resets the per-call state and may pick up
	''' the thread's transaction, which Update then passes to GetReadWriteConnection. The new
	''' dataset made here is only a default; each caller overwrites it at once.
	''' </summary>
	Private Sub InitializeMembers()
		OBUSTAVASet = New OBUSTAVADataSet()
		Initialize()
		dsDefault = New DataStore(New SqlServerHandler(), Configuration.ConnectionString)
	End Sub

#Region "IDataAdapter"

	''' <summary>
	''' This property is not tied to any interface member. It only reads and writes the field that
	''' Update uses to get its connection.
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
	''' The getter always gives Passthrough, and the setter discards the value assigned to it.
	''' </summary>
	Public Property MissingMappingAction() As MissingMappingAction Implements IDataAdapter.MissingMappingAction
		Get
			Return System.Data.MissingMappingAction.Passthrough
		End Get
		Set(ByVal Value As MissingMappingAction)
		End Set
	End Property

	''' <summary>
	''' The getter always gives Ignore, and any value assigned is dropped.
	''' </summary>
	Public Property MissingSchemaAction() As MissingSchemaAction Implements IDataAdapter.MissingSchemaAction
		Get
			Return System.Data.MissingSchemaAction.Ignore
		End Get
		Set(ByVal Value As MissingSchemaAction)
		End Set
	End Property

	''' <summary>
	''' Each get returns a new empty collection, so any mapping added through it is lost.
	''' </summary>
	Public ReadOnly Property TableMappings() As ITableMappingCollection Implements IDataAdapter.TableMappings
		Get
			Return New System.Data.Common.DataTableMappingCollection()
		End Get
	End Property

	''' <summary>
	''' Nothing is read from the database here and schemaType is not used; the dataset's own tables
	''' come back in their order. A dataset with 0 tables gives Dim tables(-1), which is an empty
	''' array.
	''' </summary>
	Public Overridable Function FillSchema(ByVal dataSet As DataSet, ByVal schemaType As SchemaType) As DataTable() Implements IDataAdapter.FillSchema
		Dim tables(dataSet.Tables.Count - 1) As DataTable
		dataSet.Tables.CopyTo(tables, 0)
		Return tables
	End Function

	''' <summary>
	''' No fill parameters are exposed; the key or filter is passed as a method argument instead.
	''' </summary>
	Public Overridable Function GetFillParameters() As IDataParameter() Implements IDataAdapter.GetFillParameters
		Return New IDataParameter() {}
	End Function

	''' <summary>
	''' Returns False when no row has this key.
	''' </summary>
	Public Overridable Function FillByIDOBUSTAVA(ByVal dataSet As OBUSTAVADataSet, ByVal iDOBUSTAVA As Integer) As Boolean Implements IOBUSTAVADataAdapter.FillByIDOBUSTAVA
		' The same pattern is used by every fill method: a fresh store, the caller's dataset, the
		' read, AcceptChanges, and then Cleanup in Finally so the store is released even when the
		' read throws.
		InitializeMembers()
		OBUSTAVASet = dataSet
		Try
			' The column name serves as both the WHERE column and the parameter name. A maxRows of
			' -1 selects the unlimited branch of LoadDataOBUSTAVA.
			LoadDataOBUSTAVA("IDOBUSTAVA", iDOBUSTAVA, 0, -1)
			' The loaded rows arrive in the Added state. Accepting them makes them Unchanged, so a
			' later Update does not insert them again.
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		' RcdFoundOBUSTAVA is a field, so its value is still there after Cleanup has disposed the
		' store.
		Return (RcdFoundOBUSTAVA <> 0)
	End Function

	''' <summary>
	''' Throws when the key is absent. Otherwise it returns 0, which is not a row count.
	''' </summary>
	Public Overridable Overloads Function Fill(ByVal dataSet As OBUSTAVADataSet, ByVal iDOBUSTAVA As Integer) As Integer Implements IOBUSTAVADataAdapter.Fill
		If Not FillByIDOBUSTAVA(dataSet, iDOBUSTAVA) Then
			' The "inex" resource text is formatted with the table name as its only argument.
			Throw New OBUSTAVANotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "OBUSTAVA"))
		End If
		Return 0
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As OBUSTAVADataSet) As Integer Implements IOBUSTAVADataAdapter.Fill
		' startRow 0 with maxRows -1 reads every row in key order. The 0 returned is not a count.
		Return FillPage(dataSet, 0, -1)
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Fill, IOBUSTAVADataAdapter.Fill
		' CType throws InvalidCastException when the dataset is not an OBUSTAVADataSet.
		Return Fill(CType(dataSet, OBUSTAVADataSet))
	End Function

	''' <summary>
	''' startRow rows are skipped and at most maxRows read, in key order; a negative maxRows reads all.
	''' </summary>
	Public Overridable Function FillPage(ByVal dataSet As OBUSTAVADataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IOBUSTAVADataAdapter.FillPage
		' Returns 0 whatever number of rows was read.
		InitializeMembers()
		OBUSTAVASet = dataSet
		Try
			' A Nothing column leaves the query without any WHERE condition.
			LoadDataOBUSTAVA(Nothing, Nothing, startRow, maxRows)
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		Return 0
	End Function

	Public Overridable Function FillByVRSTAOBUSTAVE(ByVal dataSet As OBUSTAVADataSet, ByVal vRSTAOBUSTAVE As Short) As Integer
		' Reads every row of the given VRSTAOBUSTAVE in key order. The return value is always 0.
		Return FillPageByVRSTAOBUSTAVE(dataSet, vRSTAOBUSTAVE, 0, -1)
	End Function

	''' <summary>
	''' Example: vRSTAOBUSTAVE 3, startRow 20 and maxRows 10 give the 21st to 30th rows of that
	''' kind, counted in IDOBUSTAVA order.
	''' </summary>
	Public Overridable Function FillPageByVRSTAOBUSTAVE(ByVal dataSet As OBUSTAVADataSet, ByVal vRSTAOBUSTAVE As Short, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
		InitializeMembers()
		OBUSTAVASet = dataSet
		Try
			' The Short value is boxed as Object, and the SqlParameter built in
			' AddParametersOBUSTAVA infers its type from that value.
			LoadDataOBUSTAVA("VRSTAOBUSTAVE", vRSTAOBUSTAVE, startRow, maxRows)
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		Return 0
	End Function

	''' <summary>
	''' Uses its own read-only connection. Under NOLOCK the count can include rows that another
	''' transaction has not yet committed.
	''' </summary>
	Public Overridable Function GetRecordCount() As Integer Implements IOBUSTAVADataAdapter.GetRecordCount
		InitializeMembers()
		' Declared outside the Try so that the Finally block can reach it.
		Dim connCount As ReadOnlyConnection = Nothing
		Try
			connCount = dsDefault.GetReadOnlyConnection()
			Dim command As ReadOnlyCommand = connCount.GetCommand("SELECT COUNT(*) FROM [OBUSTAVA] (NOLOCK)", False)
			Dim reader As IDataReader = command.FetchData()
			Dim recordCount As Integer = 0
			' The result is 0 when the query returns no row or a NULL.
			If command.HasMoreRows AndAlso Not reader.IsDBNull(0) Then recordCount = dsDefault.Db.GetInt32(reader, 0)
			reader.Close()
			Return recordCount
		Finally
			' The connection is closed before Cleanup disposes the store that owns it.
			dsDefault.CloseConnection(connCount)
			Cleanup()
		End Try
	End Function

	''' <summary>
	''' All changed rows are written in one transaction; any exception rolls back every row and leaves
	''' the row states as they were.
	''' </summary>
	Public Overridable Overloads Function Update(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Update, IOBUSTAVADataAdapter.Update
		' InitializeMembers must come first: it may set the transaction from the thread slot, and
		' that transaction is passed on the next line.
		InitializeMembers()
		connDefault = dsDefault.GetReadWriteConnection(daCurrentTransaction)
		OBUSTAVASet = CType(dataSet, OBUSTAVADataSet)
		' A dataset of another type fails in the CType above. A Nothing dataset skips the save and
		' ends in ArgumentException after Cleanup.
		If (Not (OBUSTAVASet) Is Nothing) Then
			Try
				connDefault.BeginTransaction()
				' Each row is sent down one branch by its state: Added goes to insert, Deleted to
				' Delete, and any other changed state to update. Rows that IsRowChanged reports as
				' unchanged are not touched.
				For Each rowOBUSTAVA In OBUSTAVASet.OBUSTAVA
					If (Helpers.IsRowChanged(rowOBUSTAVA)) Then
						' Must run before the branch: it sets Gx_mode, the original values and
						' _Gxremove, which the branch and the checks depend on.
						ReadRowOBUSTAVA()
						If (rowOBUSTAVA.RowState = DataRowState.Added) Then
							InsertOBUSTAVA()
						ElseIf _Gxremove Then
							Delete()
						Else
							UpdateOBUSTAVA()
						End If
					End If
				Next
				' AcceptChanges comes only after the commit. If any row fails, the row states are
				' left as they were, so the same dataset can be saved again.
				connDefault.Commit()
				dataSet.AcceptChanges()
			Catch ex As Exception
				' Rollback undoes every row written so far, and the bare Throw rethrows the same
				' exception with its stack trace.
				connDefault.Rollback()
				Throw
			Finally
				' Runs on success and on failure alike, so the store is always disposed.
				Me.Cleanup()
			End Try
		Else
			Me.Cleanup()
			Throw New ArgumentException(resourceManager.GetString("nulldset"))
		End If
		' Returns 0, not the number of rows written.
		Return 0
	End Function

#End Region

	''' <summary>
	''' The WHERE condition of a read: by one column when one is given.
	''' </summary>
	Private Function ConditionOBUSTAVA(ByVal byColumn As String, ByVal prefix As String) As String
		' Example: ("VRSTAOBUSTAVE", "T1.") gives "T1.[VRSTAOBUSTAVE] = @VRSTAOBUSTAVE", and
		' Nothing gives "". The value itself always travels as a parameter; only the column name
		' is placed in the SQL text.
		Dim condition As String = ""
		If byColumn IsNot Nothing Then condition = prefix & "[" & byColumn & "] = @" & byColumn
		Return condition
	End Function

	''' <summary>
	''' The parameter is created only when the command has none yet, and its value is then set at
	''' index 0 in every case. When the column is Nothing, no parameter is added or set.
	''' </summary>
	Private Sub AddParametersOBUSTAVA(ByVal command As ReadOnlyCommand, ByVal byColumn As String, ByVal byValue As Object)
		If command.IDbCommand.Parameters.Count = 0 Then
			If byColumn IsNot Nothing Then command.IDbCommand.Parameters.Add(New SqlParameter("@" & byColumn, byValue))
		End If
		If byColumn IsNot Nothing Then command.SetParameter(0, byValue)
	End Sub

	''' <summary>
	''' For a later page the nested TOP queries drop the first startRow keys, then take the next maxRows.
	''' </summary>
	Private Sub LoadDataOBUSTAVA(ByVal byColumn As String, ByVal byValue As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
		' Two forms of the condition are built. The unprefixed one is for the subqueries on
		' OBUSTAVA, which have no alias. The T1 one is for the joined query, where VRSTAOBUSTAVE
		' exists in both tables and would be ambiguous without the prefix.
		Dim condition As String = ConditionOBUSTAVA(byColumn, "")
		Dim conditionT1 As String = ConditionOBUSTAVA(byColumn, "T1.")
		If conditionT1.Length > 0 Then conditionT1 = " WHERE " & conditionT1
		' The LEFT JOIN keeps rows whose VRSTAOBUSTAVE is NULL or has no match; NAZIVVRSTAOBUSTAVE
		' is then NULL. The column order fixes the reader indexes 0 to 14 used below.
		Dim columns As String = " T1.[IDOBUSTAVA], T1.[NAZIVOBUSTAVA], T1.[VRSTAOBUSTAVE], T1.[MOOBUSTAVA], T1.[POOBUSTAVA], T1.[MZOBUSTAVA], T1.[PZOBUSTAVA], T1.[VBDIOBUSTAVA], T1.[ZRNOBUSTAVA], T1.[PRIMATELJOBUSTAVA1], T1.[PRIMATELJOBUSTAVA2], T1.[PRIMATELJOBUSTAVA3], T1.[SIFRAOPISAPLACANJAOBUSTAVA], T1.[OPISPLACANJAOBUSTAVA], T2.[NAZIVVRSTAOBUSTAVE] FROM [OBUSTAVA] T1 (NOLOCK) LEFT JOIN [VRSTAOBUSTAVE] T2 (NOLOCK) ON T2.[VRSTAOBUSTAVE] = T1.[VRSTAOBUSTAVE]"
		' Three cases: maxRows below 0 reads all rows, startRow 0 uses a single TOP, and any other
		' start uses nested subqueries. Note that maxRows 0 gives TOP 0 and so returns no rows.
		If maxRows < 0 Then
			scmdbuf = "SELECT" & columns & conditionT1 & " ORDER BY T1.[IDOBUSTAVA]"
		ElseIf startRow = 0 Then
			scmdbuf = "SELECT TOP " & maxRows.ToString & columns & conditionT1 & " ORDER BY T1.[IDOBUSTAVA]"
		Else
			Dim inner As String = ""
			If condition.Length > 0 Then inner = " WHERE " & condition
			If condition.Length > 0 Then condition &= " AND "
			' Example with startRow 20 and maxRows 10 for VRSTAOBUSTAVE 3. The innermost query
			' picks the first 20 matching keys. The middle query takes the next 10 matching keys
			' not among them. The outer query joins those keys and orders the result. Both
			' subqueries reuse the same @VRSTAOBUSTAVE parameter.
			scmdbuf = "SELECT" & columns & " WHERE T1.[IDOBUSTAVA] IN (SELECT TOP " & maxRows.ToString & " [IDOBUSTAVA] FROM [OBUSTAVA] (NOLOCK) WHERE " & condition & "[IDOBUSTAVA] NOT IN (SELECT TOP " & startRow.ToString & " [IDOBUSTAVA] FROM [OBUSTAVA] (NOLOCK)" & inner & " ORDER BY [IDOBUSTAVA]) ORDER BY [IDOBUSTAVA]) ORDER BY T1.[IDOBUSTAVA]"
		End If
		' The read uses its own read-only connection, which is closed once the reader has been
		' drained.
		Dim connSelect As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim command As ReadOnlyCommand = connSelect.GetCommand(scmdbuf, False)
		AddParametersOBUSTAVA(command, byColumn, byValue)
		Dim reader As IDataReader = command.FetchData()
		' Reset before the loop, so a read that returns no rows reports not found.
		RcdFoundOBUSTAVA = 0
		' BeginLoadData suspends notifications, index upkeep and constraint checks while rows are
		' added. EndLoadData turns them back on and checks the constraints again.
		OBUSTAVASet.OBUSTAVA.BeginLoadData()
		' After FetchData, HasMoreRows tells whether a first row is ready; each pass then sets it
		' from reader.Read().
		Do While command.HasMoreRows
			RcdFoundOBUSTAVA = 1
			rowOBUSTAVA = OBUSTAVASet.OBUSTAVA.NewOBUSTAVARow()
			' The key is read without a NULL test. Columns that are NULL are left unassigned and
			' keep the new row's default value.
			rowOBUSTAVA("IDOBUSTAVA") = dsDefault.Db.GetInt32(reader, 0)
			If Not reader.IsDBNull(1) Then rowOBUSTAVA("NAZIVOBUSTAVA") = dsDefault.Db.GetString(reader, 1)
			If Not reader.IsDBNull(2) Then rowOBUSTAVA("VRSTAOBUSTAVE") = dsDefault.Db.GetInt16(reader, 2)
			If Not reader.IsDBNull(3) Then rowOBUSTAVA("MOOBUSTAVA") = dsDefault.Db.GetString(reader, 3)
			If Not reader.IsDBNull(4) Then rowOBUSTAVA("POOBUSTAVA") = dsDefault.Db.GetString(reader, 4)
			If Not reader.IsDBNull(5) Then rowOBUSTAVA("MZOBUSTAVA") = dsDefault.Db.GetString(reader, 5)
			If Not reader.IsDBNull(6) Then rowOBUSTAVA("PZOBUSTAVA") = dsDefault.Db.GetString(reader, 6)
			If Not reader.IsDBNull(7) Then rowOBUSTAVA("VBDIOBUSTAVA") = dsDefault.Db.GetString(reader, 7)
			If Not reader.IsDBNull(8) Then rowOBUSTAVA("ZRNOBUSTAVA") = dsDefault.Db.GetString(reader, 8)
			If Not reader.IsDBNull(9) Then rowOBUSTAVA("PRIMATELJOBUSTAVA1") = dsDefault.Db.GetString(reader, 9)
			If Not reader.IsDBNull(10) Then rowOBUSTAVA("PRIMATELJOBUSTAVA2") = dsDefault.Db.GetString(reader, 10)
			If Not reader.IsDBNull(11) Then rowOBUSTAVA("PRIMATELJOBUSTAVA3") = dsDefault.Db.GetString(reader, 11)
			If Not reader.IsDBNull(12) Then rowOBUSTAVA("SIFRAOPISAPLACANJAOBUSTAVA") = dsDefault.Db.GetString(reader, 12)
			If Not reader.IsDBNull(13) Then rowOBUSTAVA("OPISPLACANJAOBUSTAVA") = dsDefault.Db.GetString(reader, 13)
			If Not reader.IsDBNull(14) Then rowOBUSTAVA("NAZIVVRSTAOBUSTAVE") = dsDefault.Db.GetString(reader, 14)
			' The row is added in the Added state. The caller's AcceptChanges makes it Unchanged.
			OBUSTAVASet.OBUSTAVA.AddOBUSTAVARow(rowOBUSTAVA)
			command.HasMoreRows = reader.Read()
		Loop
		OBUSTAVASet.OBUSTAVA.EndLoadData()
		reader.Close()
		dsDefault.CloseConnection(connSelect)
	End Sub

	''' <summary>
	''' A deleted row gives no current values, so its original values are kept in a copy for the DELETE.
	''' </summary>
	Private Sub ReadRowOBUSTAVA()
		' Gx_mode is derived from the row state and decides later whether the concurrency check
		' runs.
		Gx_mode = Mode.FromRowState(rowOBUSTAVA.RowState)
		' An added row has no Original version, so its current values are taken instead. The
		' concurrency check ignores them for an insert anyway.
		If (rowOBUSTAVA.RowState <> DataRowState.Added) Then
			m__NAZIVOBUSTAVAOriginal = rowOBUSTAVA("NAZIVOBUSTAVA", DataRowVersion.Original)
			m__VRSTAOBUSTAVEOriginal = rowOBUSTAVA("VRSTAOBUSTAVE", DataRowVersion.Original)
			m__MOOBUSTAVAOriginal = rowOBUSTAVA("MOOBUSTAVA", DataRowVersion.Original)
			m__POOBUSTAVAOriginal = rowOBUSTAVA("POOBUSTAVA", DataRowVersion.Original)
			m__MZOBUSTAVAOriginal = rowOBUSTAVA("MZOBUSTAVA", DataRowVersion.Original)
			m__PZOBUSTAVAOriginal = rowOBUSTAVA("PZOBUSTAVA", DataRowVersion.Original)
			m__VBDIOBUSTAVAOriginal = rowOBUSTAVA("VBDIOBUSTAVA", DataRowVersion.Original)
			m__ZRNOBUSTAVAOriginal = rowOBUSTAVA("ZRNOBUSTAVA", DataRowVersion.Original)
			m__PRIMATELJOBUSTAVA1Original = rowOBUSTAVA("PRIMATELJOBUSTAVA1", DataRowVersion.Original)
			m__PRIMATELJOBUSTAVA2Original = rowOBUSTAVA("PRIMATELJOBUSTAVA2", DataRowVersion.Original)
			m__PRIMATELJOBUSTAVA3Original = rowOBUSTAVA("PRIMATELJOBUSTAVA3", DataRowVersion.Original)
			m__SIFRAOPISAPLACANJAOBUSTAVAOriginal = rowOBUSTAVA("SIFRAOPISAPLACANJAOBUSTAVA", DataRowVersion.Original)
			m__OPISPLACANJAOBUSTAVAOriginal = rowOBUSTAVA("OPISPLACANJAOBUSTAVA", DataRowVersion.Original)
		Else
			m__NAZIVOBUSTAVAOriginal = rowOBUSTAVA("NAZIVOBUSTAVA")
			m__VRSTAOBUSTAVEOriginal = rowOBUSTAVA("VRSTAOBUSTAVE")
			m__MOOBUSTAVAOriginal = rowOBUSTAVA("MOOBUSTAVA")
			m__POOBUSTAVAOriginal = rowOBUSTAVA("POOBUSTAVA")
			m__MZOBUSTAVAOriginal = rowOBUSTAVA("MZOBUSTAVA")
			m__PZOBUSTAVAOriginal = rowOBUSTAVA("PZOBUSTAVA")
			m__VBDIOBUSTAVAOriginal = rowOBUSTAVA("VBDIOBUSTAVA")
			m__ZRNOBUSTAVAOriginal = rowOBUSTAVA("ZRNOBUSTAVA")
			m__PRIMATELJOBUSTAVA1Original = rowOBUSTAVA("PRIMATELJOBUSTAVA1")
			m__PRIMATELJOBUSTAVA2Original = rowOBUSTAVA("PRIMATELJOBUSTAVA2")
			m__PRIMATELJOBUSTAVA3Original = rowOBUSTAVA("PRIMATELJOBUSTAVA3")
			m__SIFRAOPISAPLACANJAOBUSTAVAOriginal = rowOBUSTAVA("SIFRAOPISAPLACANJAOBUSTAVA")
			m__OPISPLACANJAOBUSTAVAOriginal = rowOBUSTAVA("OPISPLACANJAOBUSTAVA")
		End If
		' Set only after the original values are read. Reading them afterwards is still possible,
		' because a deleted row keeps its Original version.
		_Gxremove = (rowOBUSTAVA.RowState = DataRowState.Deleted)
		If _Gxremove Then
			' From here on, Delete and CheckDeleteErrorsOBUSTAVA read the key from the copy. The
			' row in the dataset stays Deleted until AcceptChanges.
			rowOBUSTAVA = CType(DataSetUtil.CloneOriginalDataRow(rowOBUSTAVA), OBUSTAVADataSet.OBUSTAVARow)
		End If
	End Sub

	''' <summary>
	''' For a change or a deletion the stored row is read under UPDLOCK and compared with the values it
	''' had when it was read; a missing row counts as changed.
	''' </summary>
	Private Sub CheckOptimisticConcurrencyOBUSTAVA()
		' Insert skips the whole check, so InsertOBUSTAVA's call here returns at once.
		If (Gx_mode <> StatementType.Insert) Then
			' The read runs on the transaction's connection. UPDLOCK keeps the row locked until
			' commit or rollback, so no other writer can change it between this check and the
			' write that follows.
			Dim command As ReadWriteCommand = connDefault.GetCommand("SELECT [IDOBUSTAVA], [NAZIVOBUSTAVA], [VRSTAOBUSTAVE], [MOOBUSTAVA], [POOBUSTAVA], [MZOBUSTAVA], [PZOBUSTAVA], [VBDIOBUSTAVA], [ZRNOBUSTAVA], [PRIMATELJOBUSTAVA1], [PRIMATELJOBUSTAVA2], [PRIMATELJOBUSTAVA3], [SIFRAOPISAPLACANJAOBUSTAVA], [OPISPLACANJAOBUSTAVA] FROM [OBUSTAVA] (UPDLOCK) WHERE [IDOBUSTAVA] = @IDOBUSTAVA ", False)
			If command.IDbCommand.Parameters.Count = 0 Then
				command.IDbCommand.Parameters.Add(New SqlParameter("@IDOBUSTAVA", SqlDbType.Int))
			End If
			' The row is looked up by the key value the row holds now.
			command.SetParameter(0, rowOBUSTAVA("IDOBUSTAVA"))
			Dim reader As IDataReader = command.FetchData()
			' A lock held by another transaction is turned into OBUSTAVADataLockedException.
			If command.Locked Then
				reader.Close()
				Throw New OBUSTAVADataLockedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "OBUSTAVA"))
			End If
			' The key column 0 is not compared. Text columns go through ObjectStringEquals, and
			' the Short VRSTAOBUSTAVE goes through ChangedValue. OrElse stops at the first
			' difference, so when no row exists no column is read.
			If Not command.HasMoreRows OrElse _
			   Not StringUtil.ObjectStringEquals(m__NAZIVOBUSTAVAOriginal, dsDefault.Db.GetString(reader, 1)) OrElse _
			   ChangedValue(m__VRSTAOBUSTAVEOriginal, reader, 2) OrElse _
			   Not StringUtil.ObjectStringEquals(m__MOOBUSTAVAOriginal, dsDefault.Db.GetString(reader, 3)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__POOBUSTAVAOriginal, dsDefault.Db.GetString(reader, 4)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__MZOBUSTAVAOriginal, dsDefault.Db.GetString(reader, 5)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__PZOBUSTAVAOriginal, dsDefault.Db.GetString(reader, 6)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__VBDIOBUSTAVAOriginal, dsDefault.Db.GetString(reader, 7)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__ZRNOBUSTAVAOriginal, dsDefault.Db.GetString(reader, 8)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__PRIMATELJOBUSTAVA1Original, dsDefault.Db.GetString(reader, 9)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__PRIMATELJOBUSTAVA2Original, dsDefault.Db.GetString(reader, 10)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__PRIMATELJOBUSTAVA3Original, dsDefault.Db.GetString(reader, 11)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__SIFRAOPISAPLACANJAOBUSTAVAOriginal, dsDefault.Db.GetString(reader, 12)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__OPISPLACANJAOBUSTAVAOriginal, dsDefault.Db.GetString(reader, 13)) Then
				' The reader is closed on every exit path before control leaves the method.
				reader.Close()
				Throw New OBUSTAVADataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "OBUSTAVA"))
			End If
			reader.Close()
		End If
	End Sub

	''' <summary>
	''' True when the stored value differs from the original one; two NULLs are equal.
	''' </summary>
	Private Shared Function ChangedValue(ByVal original As Object, ByVal reader As IDataReader, ByVal index As Integer) As Boolean
		' Example: both values NULL gives False; only one NULL gives True. An original 3S with a
		' stored 3 gives False, because the stored value is first converted to the original's
		' type, here Int16.
		If Convert.IsDBNull(original) OrElse reader.IsDBNull(index) Then
			Return Not (Convert.IsDBNull(original) AndAlso reader.IsDBNull(index))
		End If
		Return Not original.Equals(Convert.ChangeType(reader.GetValue(index), original.GetType(), CultureInfo.InvariantCulture))
	End Function

	''' <summary>
	''' Each row referred to must exist; its names are copied into the row. An empty reference is allowed.
	''' </summary>
	Private Sub CheckExtendedTableOBUSTAVA()
		' An empty reference needs no lookup; the copied name is simply cleared.
		If Not rowOBUSTAVA.IsNull("VRSTAOBUSTAVE") Then
			' The lookup uses a separate read-only connection with NOLOCK, outside the write
			' transaction.
			Dim connVRSTAOBUSTAVE As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
			Dim cmVRSTAOBUSTAVE As ReadOnlyCommand = connVRSTAOBUSTAVE.GetCommand("SELECT T2.[NAZIVVRSTAOBUSTAVE] FROM [VRSTAOBUSTAVE] T2 (NOLOCK) WHERE T2.[VRSTAOBUSTAVE] = @VRSTAOBUSTAVE ", False)
			If cmVRSTAOBUSTAVE.IDbCommand.Parameters.Count = 0 Then
				cmVRSTAOBUSTAVE.IDbCommand.Parameters.Add(New SqlParameter("@VRSTAOBUSTAVE", SqlDbType.SmallInt))
			End If
			cmVRSTAOBUSTAVE.SetParameter(0, rowOBUSTAVA("VRSTAOBUSTAVE"))
			Dim VRSTAOBUSTAVEReader As IDataReader = cmVRSTAOBUSTAVE.FetchData()
			' The reader and connection are closed before throwing. The exception then reaches
			' Update's Catch, which rolls back every row.
			If Not cmVRSTAOBUSTAVE.HasMoreRows Then
				VRSTAOBUSTAVEReader.Close()
				dsDefault.CloseConnection(connVRSTAOBUSTAVE)
				Throw New VRSTAOBUSTAVEForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "VRSTAOBUSTAVE"))
			End If
			' The row takes the current name of the referenced row, or DBNull when that name is
			' NULL.
			If VRSTAOBUSTAVEReader.IsDBNull(0) Then rowOBUSTAVA("NAZIVVRSTAOBUSTAVE") = DBNull.Value Else rowOBUSTAVA("NAZIVVRSTAOBUSTAVE") = dsDefault.Db.GetString(VRSTAOBUSTAVEReader, 0)
			VRSTAOBUSTAVEReader.Close()
			dsDefault.CloseConnection(connVRSTAOBUSTAVE)
		Else
			rowOBUSTAVA("NAZIVVRSTAOBUSTAVE") = DBNull.Value
		End If
	End Sub

	''' <summary>
	''' Order: the concurrency check (which does nothing for an insert), then the reference check,
	''' then the INSERT. The key is taken from the row as given; this code does not generate it.
	''' </summary>
	Private Sub InsertOBUSTAVA()
		CheckOptimisticConcurrencyOBUSTAVA()
		CheckExtendedTableOBUSTAVA()
		Dim command As ReadWriteCommand = connDefault.GetCommand("INSERT INTO [OBUSTAVA] ([IDOBUSTAVA], [NAZIVOBUSTAVA], [VRSTAOBUSTAVE], [MOOBUSTAVA], [POOBUSTAVA], [MZOBUSTAVA], [PZOBUSTAVA], [VBDIOBUSTAVA], [ZRNOBUSTAVA], [PRIMATELJOBUSTAVA1], [PRIMATELJOBUSTAVA2], [PRIMATELJOBUSTAVA3], [SIFRAOPISAPLACANJAOBUSTAVA], [OPISPLACANJAOBUSTAVA]) VALUES (@IDOBUSTAVA, @NAZIVOBUSTAVA, @VRSTAOBUSTAVE, @MOOBUSTAVA, @POOBUSTAVA, @MZOBUSTAVA, @PZOBUSTAVA, @VBDIOBUSTAVA, @ZRNOBUSTAVA, @PRIMATELJOBUSTAVA1, @PRIMATELJOBUSTAVA2, @PRIMATELJOBUSTAVA3, @SIFRAOPISAPLACANJAOBUSTAVA, @OPISPLACANJAOBUSTAVA)", False)
		' The parameters are created once per command. Their order must match the SetParameter
		' indexes 0 to 13, with the key first. Sizes limit the text, for example 100 characters
		' for NAZIVOBUSTAVA.
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDOBUSTAVA", SqlDbType.Int))
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVOBUSTAVA", SqlDbType.NVarChar, 100))
			command.IDbCommand.Parameters.Add(New SqlParameter("@VRSTAOBUSTAVE", SqlDbType.SmallInt))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MOOBUSTAVA", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@POOBUSTAVA", SqlDbType.NVarChar, 22))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MZOBUSTAVA", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PZOBUSTAVA", SqlDbType.NVarChar, 22))
			command.IDbCommand.Parameters.Add(New SqlParameter("@VBDIOBUSTAVA", SqlDbType.NVarChar, 7))
			command.IDbCommand.Parameters.Add(New SqlParameter("@ZRNOBUSTAVA", SqlDbType.NVarChar, 10))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PRIMATELJOBUSTAVA1", SqlDbType.NVarChar, 20))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PRIMATELJOBUSTAVA2", SqlDbType.NVarChar, 20))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PRIMATELJOBUSTAVA3", SqlDbType.NVarChar, 20))
			command.IDbCommand.Parameters.Add(New SqlParameter("@SIFRAOPISAPLACANJAOBUSTAVA", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@OPISPLACANJAOBUSTAVA", SqlDbType.NVarChar, 36))
		End If
		command.SetParameter(0, rowOBUSTAVA("IDOBUSTAVA"))
		command.SetParameter(1, rowOBUSTAVA("NAZIVOBUSTAVA"))
		command.SetParameter(2, rowOBUSTAVA("VRSTAOBUSTAVE"))
		command.SetParameter(3, rowOBUSTAVA("MOOBUSTAVA"))
		command.SetParameter(4, rowOBUSTAVA("POOBUSTAVA"))
		command.SetParameter(5, rowOBUSTAVA("MZOBUSTAVA"))
		command.SetParameter(6, rowOBUSTAVA("PZOBUSTAVA"))
		command.SetParameter(7, rowOBUSTAVA("VBDIOBUSTAVA"))
		command.SetParameter(8, rowOBUSTAVA("ZRNOBUSTAVA"))
		command.SetParameter(9, rowOBUSTAVA("PRIMATELJOBUSTAVA1"))
		command.SetParameter(10, rowOBUSTAVA("PRIMATELJOBUSTAVA2"))
		command.SetParameter(11, rowOBUSTAVA("PRIMATELJOBUSTAVA3"))
		command.SetParameter(12, rowOBUSTAVA("SIFRAOPISAPLACANJAOBUSTAVA"))
		command.SetParameter(13, rowOBUSTAVA("OPISPLACANJAOBUSTAVA"))
		command.ExecuteStmt()
		' A duplicate key is reported through DupKey rather than thrown. It is turned into this
		' exception, which makes Update roll back.
		If command.DupKey Then
			Throw New OBUSTAVADuplicateKeyException(resourceManager.GetString("noupdate"))
		End If
	End Sub

	''' <summary>
	''' Same order of checks as InsertOBUSTAVA. Here the concurrency check really runs, and it locks
	''' the row for the UPDATE below.
	''' </summary>
	Private Sub UpdateOBUSTAVA()
		CheckOptimisticConcurrencyOBUSTAVA()
		CheckExtendedTableOBUSTAVA()
		Dim command As ReadWriteCommand = connDefault.GetCommand("UPDATE [OBUSTAVA] SET [NAZIVOBUSTAVA]=@NAZIVOBUSTAVA, [VRSTAOBUSTAVE]=@VRSTAOBUSTAVE, [MOOBUSTAVA]=@MOOBUSTAVA, [POOBUSTAVA]=@POOBUSTAVA, [MZOBUSTAVA]=@MZOBUSTAVA, [PZOBUSTAVA]=@PZOBUSTAVA, [VBDIOBUSTAVA]=@VBDIOBUSTAVA, [ZRNOBUSTAVA]=@ZRNOBUSTAVA, [PRIMATELJOBUSTAVA1]=@PRIMATELJOBUSTAVA1, [PRIMATELJOBUSTAVA2]=@PRIMATELJOBUSTAVA2, [PRIMATELJOBUSTAVA3]=@PRIMATELJOBUSTAVA3, [SIFRAOPISAPLACANJAOBUSTAVA]=@SIFRAOPISAPLACANJAOBUSTAVA, [OPISPLACANJAOBUSTAVA]=@OPISPLACANJAOBUSTAVA WHERE [IDOBUSTAVA] = @IDOBUSTAVA", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVOBUSTAVA", SqlDbType.NVarChar, 100))
			command.IDbCommand.Parameters.Add(New SqlParameter("@VRSTAOBUSTAVE", SqlDbType.SmallInt))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MOOBUSTAVA", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@POOBUSTAVA", SqlDbType.NVarChar, 22))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MZOBUSTAVA", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PZOBUSTAVA", SqlDbType.NVarChar, 22))
			command.IDbCommand.Parameters.Add(New SqlParameter("@VBDIOBUSTAVA", SqlDbType.NVarChar, 7))
			command.IDbCommand.Parameters.Add(New SqlParameter("@ZRNOBUSTAVA", SqlDbType.NVarChar, 10))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PRIMATELJOBUSTAVA1", SqlDbType.NVarChar, 20))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PRIMATELJOBUSTAVA2", SqlDbType.NVarChar, 20))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PRIMATELJOBUSTAVA3", SqlDbType.NVarChar, 20))
			command.IDbCommand.Parameters.Add(New SqlParameter("@SIFRAOPISAPLACANJAOBUSTAVA", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@OPISPLACANJAOBUSTAVA", SqlDbType.NVarChar, 36))
			' The key is added last because @IDOBUSTAVA comes after all the SET values, so it sits
			' at index 13, unlike in the insert.
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDOBUSTAVA", SqlDbType.Int))
		End If
		command.SetParameter(0, rowOBUSTAVA("NAZIVOBUSTAVA"))
		command.SetParameter(1, rowOBUSTAVA("VRSTAOBUSTAVE"))
		command.SetParameter(2, rowOBUSTAVA("MOOBUSTAVA"))
		command.SetParameter(3, rowOBUSTAVA("POOBUSTAVA"))
		command.SetParameter(4, rowOBUSTAVA("MZOBUSTAVA"))
		command.SetParameter(5, rowOBUSTAVA("PZOBUSTAVA"))
		command.SetParameter(6, rowOBUSTAVA("VBDIOBUSTAVA"))
		command.SetParameter(7, rowOBUSTAVA("ZRNOBUSTAVA"))
		command.SetParameter(8, rowOBUSTAVA("PRIMATELJOBUSTAVA1"))
		command.SetParameter(9, rowOBUSTAVA("PRIMATELJOBUSTAVA2"))
		command.SetParameter(10, rowOBUSTAVA("PRIMATELJOBUSTAVA3"))
		command.SetParameter(11, rowOBUSTAVA("SIFRAOPISAPLACANJAOBUSTAVA"))
		command.SetParameter(12, rowOBUSTAVA("OPISPLACANJAOBUSTAVA"))
		command.SetParameter(13, rowOBUSTAVA("IDOBUSTAVA"))
		' A row that had vanished was already rejected by the concurrency check, which threw
		' before this point.
		command.ExecuteStmt()
	End Sub

	''' <summary>
	''' A row still referred to elsewhere is not deleted: the database refuses it and the table that
	''' refers to it is named in the exception.
	''' </summary>
	Private Sub Delete()
		' Set here so the check below compares the stored row whatever mode ReadRowOBUSTAVA
		' derived.
		Gx_mode = StatementType.Delete
		CheckOptimisticConcurrencyOBUSTAVA()
		Dim command As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [OBUSTAVA] WHERE [IDOBUSTAVA] = @IDOBUSTAVA", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDOBUSTAVA", SqlDbType.Int))
		End If
		' With this mask, a foreign-key refusal sets ForeignKeyError instead of being thrown, so
		' the code below can name the table that refers to the row.
		command.ErrorMask = ErrorMask.ForeignKey
		command.SetParameter(0, rowOBUSTAVA("IDOBUSTAVA"))
		command.ExecuteStmt()
		If command.ForeignKeyError Then
			CheckDeleteErrorsOBUSTAVA()
		End If
	End Sub

	''' <summary>
	''' The tables are looked at in this order and the first that refers to the row is reported.
	''' </summary>
	Private Sub CheckDeleteErrorsOBUSTAVA()
		' Only existence matters, so TOP 1 is enough. RADNIK2 refers to the row through
		' ZADOBUSTAVAIDOBUSTAVA, and OBRACUN5 through IDOBUSTAVA. Each lookup opens and closes its
		' own read-only connection before any throw.
		Dim connRADNIK2ZADOBUSTAVAIDOBUSTAVA As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim commandRADNIK2ZADOBUSTAVAIDOBUSTAVA As ReadOnlyCommand = connRADNIK2ZADOBUSTAVAIDOBUSTAVA.GetCommand("SELECT TOP 1 [ZADOBUSTAVAIDOBUSTAVA] FROM [RADNIK2] (NOLOCK) WHERE [ZADOBUSTAVAIDOBUSTAVA] = @IDOBUSTAVA ", False)
		If commandRADNIK2ZADOBUSTAVAIDOBUSTAVA.IDbCommand.Parameters.Count = 0 Then
			commandRADNIK2ZADOBUSTAVAIDOBUSTAVA.IDbCommand.Parameters.Add(New SqlParameter("@IDOBUSTAVA", SqlDbType.Int))
		End If
		commandRADNIK2ZADOBUSTAVAIDOBUSTAVA.SetParameter(0, rowOBUSTAVA("IDOBUSTAVA"))
		Dim readerRADNIK2ZADOBUSTAVAIDOBUSTAVA As IDataReader = commandRADNIK2ZADOBUSTAVAIDOBUSTAVA.FetchData()
		Dim foundRADNIK2ZADOBUSTAVAIDOBUSTAVA As Boolean = commandRADNIK2ZADOBUSTAVAIDOBUSTAVA.HasMoreRows
		readerRADNIK2ZADOBUSTAVAIDOBUSTAVA.Close()
		dsDefault.CloseConnection(connRADNIK2ZADOBUSTAVAIDOBUSTAVA)
		If foundRADNIK2ZADOBUSTAVAIDOBUSTAVA Then
			' Unlike the other messages, this one is formatted without InvariantCulture.
			Throw New RADNIK2InvalidDeleteException(String.Format(resourceManager.GetString("del"), "RADNIK2"))
		End If
		Dim connOBRACUN5IDOBUSTAVA As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim commandOBRACUN5IDOBUSTAVA As ReadOnlyCommand = connOBRACUN5IDOBUSTAVA.GetCommand("SELECT TOP 1 [IDOBUSTAVA] FROM [OBRACUN5] (NOLOCK) WHERE [IDOBUSTAVA] = @IDOBUSTAVA ", False)
		If commandOBRACUN5IDOBUSTAVA.IDbCommand.Parameters.Count = 0 Then
			commandOBRACUN5IDOBUSTAVA.IDbCommand.Parameters.Add(New SqlParameter("@IDOBUSTAVA", SqlDbType.Int))
		End If
		commandOBRACUN5IDOBUSTAVA.SetParameter(0, rowOBUSTAVA("IDOBUSTAVA"))
		Dim readerOBRACUN5IDOBUSTAVA As IDataReader = commandOBRACUN5IDOBUSTAVA.FetchData()
		Dim foundOBRACUN5IDOBUSTAVA As Boolean = commandOBRACUN5IDOBUSTAVA.HasMoreRows
		readerOBRACUN5IDOBUSTAVA.Close()
		dsDefault.CloseConnection(connOBRACUN5IDOBUSTAVA)
		If foundOBRACUN5IDOBUSTAVA Then
			Throw New OBRACUN5InvalidDeleteException(String.Format(resourceManager.GetString("del"), "OBRACUN5"))
		End If
	End Sub

	''' <summary>
	''' Disposes the store that InitializeMembers created. Because the store and all other per-call
	''' state live in fields, two calls at once on one instance would overwrite each other's state.
	''' </summary>
	Protected Sub Cleanup()
		dsDefault.Dispose()
	End Sub

	''' <summary>
	''' A transaction placed in the thread's "_Vallevan_Transaction" slot is used when none was set.
	''' </summary>
	Private Sub Initialize()
		' Clears the state left by an earlier call on this instance before the new call uses it.
		resourceManager = Vallevan.Utils.ResourceManager.Instance
		RcdFoundOBUSTAVA = 0
		_Gxremove = False
		scmdbuf = ""
		' When the slot holds nothing, GetData returns Nothing and the transaction stays unset.
		If (Transaction Is Nothing) Then
			Transaction = CType(Thread.GetData(Thread.GetNamedDataSlot("_Vallevan_Transaction")), IDbTransaction)
		End If
	End Sub

	''' <summary>
	''' Thrown by Fill with a key when no row has that key. Callers can also catch it as the
	''' Vallevan base type.
	''' </summary>
	Public Class OBUSTAVANotFoundException
		Inherits Vallevan.DataNotFoundException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown by the concurrency check when the stored row is locked by another transaction.
	''' </summary>
	Public Class OBUSTAVADataLockedException
		Inherits Vallevan.DataLockedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown by the concurrency check when the stored row is missing or differs from the values it
	''' had when read.
	''' </summary>
	Public Class OBUSTAVADataChangedException
		Inherits Vallevan.DataChangedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown by InsertOBUSTAVA when the key already exists.
	''' </summary>
	Public Class OBUSTAVADuplicateKeyException
		Inherits Vallevan.DuplicateKeyException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown when the referenced VRSTAOBUSTAVE row does not exist.
	''' </summary>
	Public Class VRSTAOBUSTAVEForeignKeyNotFoundException
		Inherits Vallevan.ForeignKeyNotFoundException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown by CheckDeleteErrorsOBUSTAVA when RADNIK2 still refers to the row.
	''' </summary>
	Public Class RADNIK2InvalidDeleteException
		Inherits Vallevan.InvalidDeleteException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown by CheckDeleteErrorsOBUSTAVA when OBRACUN5 still refers to the row.
	''' </summary>
	Public Class OBRACUN5InvalidDeleteException
		Inherits Vallevan.InvalidDeleteException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class
End Class
