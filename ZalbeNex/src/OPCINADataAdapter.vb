Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Threading

Imports Vallevan.Data
Imports Vallevan.Utils

''' <summary>
''' Reads and writes the OPCINA table (Općine).
''' Every public call opens its own DataStore and releases it in Cleanup.
''' </summary>
Public Class OPCINADataAdapter
	Inherits MarshalByRefObject
	Implements IDataAdapter, IOPCINADataAdapter

	''' <summary>
	''' The typed data set the current call reads into or writes from; each public call replaces it
	''' with the caller's data set right after InitializeMembers.
	''' </summary>
	Public OPCINASet As OPCINADataSet
	''' <summary>
	''' Passed to GetReadWriteConnection in Update; Initialize fills it from the thread slot only
	''' while it is still Nothing, so a transaction set explicitly takes precedence.
	''' </summary>
	Public daCurrentTransaction As IDbTransaction
	''' <summary>
	''' The row being loaded or saved, shared by LoadDataOPCINA, ReadRowOPCINA and the insert,
	''' update and delete steps; during a deletion it is the copy built from the original values.
	''' </summary>
	Public rowOPCINA As OPCINADataSet.OPCINARow

	''' <summary>
	''' Set to 0 before a read and to 1 as soon as the reader yields any row; FillByIDOPCINE turns
	''' it into its result.
	''' </summary>
	Private RcdFoundOPCINA As Short
	Private scmdbuf As String
	''' <summary>
	''' True while the current row is a deletion; it selects the Delete branch in Update.
	''' </summary>
	Private _Gxremove As Boolean
	Private dsDefault As DataStore
	Private resourceManager As System.Resources.ResourceManager
	Private connDefault As ReadWriteConnection
	''' <summary>
	''' Decides whether CheckOptimisticConcurrencyOPCINA queries the stored row; Delete sets it
	''' explicitly before the check.
	''' </summary>
	Private Gx_mode As StatementType
	''' <summary>
	''' Values the current row had when it was read, compared with the stored row before a change or
	''' a deletion is written.
	''' </summary>
	Private m__NAZIVOPCINEOriginal As Object
	Private m__PRIREZOriginal As Object
	Private m__VBDIOPCINAOriginal As Object
	Private m__ZRNOPCINAOriginal As Object

	''' <summary>
	''' Called first by every public read or write, so each call starts with a fresh DataStore that
	''' its own Cleanup disposes; the new OPCINASet is replaced by the caller's data set right
	''' afterwards.
	''' </summary>
	Private Sub InitializeMembers()
		OPCINASet = New OPCINADataSet()
		Initialize()
		dsDefault = New DataStore(New SqlServerHandler(), Configuration.ConnectionString)
	End Sub

#Region "IDataAdapter"

	''' <summary>
	''' Not part of IDataAdapter despite the region; Update hands this transaction to the read-write
	''' connection.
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
	''' Always reports Passthrough and ignores assignments; rows are filled by column name in
	''' LoadDataOPCINA, not through mappings.
	''' </summary>
	Public Property MissingMappingAction() As MissingMappingAction Implements IDataAdapter.MissingMappingAction
		Get
			Return System.Data.MissingMappingAction.Passthrough
		End Get
		Set(ByVal Value As MissingMappingAction)
		End Set
	End Property

	''' <summary>
	''' Always Ignore; the setter discards the value.
	''' </summary>
	Public Property MissingSchemaAction() As MissingSchemaAction Implements IDataAdapter.MissingSchemaAction
		Get
			Return System.Data.MissingSchemaAction.Ignore
		End Get
		Set(ByVal Value As MissingSchemaAction)
		End Set
	End Property

	''' <summary>
	''' A new, empty collection on each call, so mappings added to it are lost.
	''' </summary>
	Public ReadOnly Property TableMappings() As ITableMappingCollection Implements IDataAdapter.TableMappings
		Get
			Return New System.Data.Common.DataTableMappingCollection()
		End Get
	End Property

	''' <summary>
	''' Returns the tables the data set already has, without reading any schema from the database,
	''' and schemaType is not used; an empty data set gives an empty array because the upper bound
	''' is -1.
	''' </summary>
	Public Overridable Function FillSchema(ByVal dataSet As DataSet, ByVal schemaType As SchemaType) As DataTable() Implements IDataAdapter.FillSchema
		Dim tables(dataSet.Tables.Count - 1) As DataTable
		dataSet.Tables.CopyTo(tables, 0)
		Return tables
	End Function

	''' <summary>
	''' No parameters: reads are filtered only by the key passed to the Fill overloads.
	''' </summary>
	Public Overridable Function GetFillParameters() As IDataParameter() Implements IDataAdapter.GetFillParameters
		Return New IDataParameter() {}
	End Function

	''' <summary>
	''' Returns False when no row has this key.
	''' </summary>
	Public Overridable Function FillByIDOPCINE(ByVal dataSet As OPCINADataSet, ByVal iDOPCINE As String) As Boolean Implements IOPCINADataAdapter.FillByIDOPCINE
		' InitializeMembers runs before the caller's data set is stored, because it replaces
		' OPCINASet with a new one.
		InitializeMembers()
		OPCINASet = dataSet
		Try
			LoadDataOPCINA("IDOPCINE", iDOPCINE, 0, -1)
			' AcceptChanges marks the loaded rows Unchanged, so a later Update does not insert
			' them again.
			dataSet.AcceptChanges()
		Finally
			' Cleanup runs even when the read throws, so the DataStore is disposed on every path.
			Cleanup()
		End Try
		' RcdFoundOPCINA is read after Cleanup; it was set during the load and Cleanup does not
		' touch it.
		Return (RcdFoundOPCINA <> 0)
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As OPCINADataSet, ByVal iDOPCINE As String) As Integer Implements IOPCINADataAdapter.Fill
		' Turns a missing key into OPCINANotFoundException; on success the returned value is 0,
		' not the number of rows.
		If Not FillByIDOPCINE(dataSet, iDOPCINE) Then
			Throw New OPCINANotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "OPCINA"))
		End If
		Return 0
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As OPCINADataSet) As Integer Implements IOPCINADataAdapter.Fill
		' Starting at row 0 with maxRows -1 takes the branch of LoadDataOPCINA that reads every
		' row.
		Return FillPage(dataSet, 0, -1)
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Fill, IOPCINADataAdapter.Fill
		' A data set of any other type fails the CType with an InvalidCastException.
		Return Fill(CType(dataSet, OPCINADataSet))
	End Function

	''' <summary>
	''' startRow rows are skipped and at most maxRows read, in key order; a negative maxRows reads all.
	''' </summary>
	Public Overridable Function FillPage(ByVal dataSet As OPCINADataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IOPCINADataAdapter.FillPage
		InitializeMembers()
		OPCINASet = dataSet
		Try
			LoadDataOPCINA(Nothing, Nothing, startRow, maxRows)
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		Return 0
	End Function

	Public Overridable Function GetRecordCount() As Integer Implements IOPCINADataAdapter.GetRecordCount
		InitializeMembers()
		Dim connCount As ReadOnlyConnection = Nothing
		Try
			' NOLOCK reads without waiting for locks, so the count can include rows of
			' transactions not yet committed.
			connCount = dsDefault.GetReadOnlyConnection()
			Dim command As ReadOnlyCommand = connCount.GetCommand("SELECT COUNT(*) FROM [OPCINA] (NOLOCK)", False)
			Dim reader As IDataReader = command.FetchData()
			Dim recordCount As Integer = 0
			' An empty result or a NULL count leaves the result at 0.
			If command.HasMoreRows AndAlso Not reader.IsDBNull(0) Then recordCount = dsDefault.Db.GetInt32(reader, 0)
			reader.Close()
			Return recordCount
		Finally
			' The connection is closed and the DataStore disposed even when the query throws.
			dsDefault.CloseConnection(connCount)
			Cleanup()
		End Try
	End Function

	''' <summary>
	''' All changed rows are written in one transaction; any exception rolls back every row and leaves
	''' the row states as they were.
	''' </summary>
	Public Overridable Overloads Function Update(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Update, IOPCINADataAdapter.Update
		InitializeMembers()
		' daCurrentTransaction is handed over here, after Initialize has had the chance to fill it
		' from the thread slot.
		connDefault = dsDefault.GetReadWriteConnection(daCurrentTransaction)
		OPCINASet = CType(dataSet, OPCINADataSet)
		If (Not (OPCINASet) Is Nothing) Then
			Try
				connDefault.BeginTransaction()
				' Deleted rows stay in the collection until AcceptChanges, so they are visited
				' too; rows for which Helpers.IsRowChanged is False are skipped.
				For Each rowOPCINA In OPCINASet.OPCINA
					If (Helpers.IsRowChanged(rowOPCINA)) Then
						' ReadRowOPCINA must run first: it sets _Gxremove and the original values,
						' and for a deletion swaps rowOPCINA for a copy whose values can be read.
						ReadRowOPCINA()
						If (rowOPCINA.RowState = DataRowState.Added) Then
							InsertOPCINA()
						ElseIf _Gxremove Then
							Delete()
						Else
							UpdateOPCINA()
						End If
					End If
				Next
				' Commit comes before AcceptChanges, so row states are reset only after every
				' statement has succeeded.
				connDefault.Commit()
				dataSet.AcceptChanges()
			Catch ex As Exception
				' Any failure, including the concurrency, lock, duplicate key and delete
				' exceptions, rolls back the whole batch and is rethrown unchanged.
				connDefault.Rollback()
				Throw
			Finally
				Me.Cleanup()
			End Try
		Else
			' The DataStore is disposed before the exception is thrown, as on the other paths.
			Me.Cleanup()
			Throw New ArgumentException(resourceManager.GetString("nulldset"))
		End If
		Return 0
	End Function

#End Region

	''' <summary>
	''' The WHERE condition of a read: by one column when one is given.
	''' </summary>
	Private Function ConditionOPCINA(ByVal byColumn As String, ByVal prefix As String) As String
		' With no column the condition is empty and the read is not filtered; with byColumn
		' IDOPCINE and prefix T1. it becomes T1.[IDOPCINE] = @IDOPCINE.
		Dim condition As String = ""
		If byColumn IsNot Nothing Then condition = prefix & "[" & byColumn & "] = @" & byColumn
		Return condition
	End Function

	''' <summary>
	''' The parameter is created only on a command that has none yet; its value is set at position 0
	''' each time, so a command that already carries the parameter just gets the new value.
	''' </summary>
	Private Sub AddParametersOPCINA(ByVal command As ReadOnlyCommand, ByVal byColumn As String, ByVal byValue As Object)
		If command.IDbCommand.Parameters.Count = 0 Then
			If byColumn IsNot Nothing Then command.IDbCommand.Parameters.Add(New SqlParameter("@" & byColumn, byValue))
		End If
		If byColumn IsNot Nothing Then command.SetParameter(0, byValue)
	End Sub

	''' <summary>
	''' For a later page the nested TOP queries drop the first startRow keys, then take the next maxRows.
	''' </summary>
	Private Sub LoadDataOPCINA(ByVal byColumn As String, ByVal byValue As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
		' condition has no alias because it goes inside the subqueries, which read OPCINA without
		' T1; conditionT1 filters the outer query.
		Dim condition As String = ConditionOPCINA(byColumn, "")
		Dim conditionT1 As String = ConditionOPCINA(byColumn, "T1.")
		If conditionT1.Length > 0 Then conditionT1 = " WHERE " & conditionT1
		Dim columns As String = " T1.[IDOPCINE], T1.[NAZIVOPCINE], T1.[PRIREZ], T1.[VBDIOPCINA], T1.[ZRNOPCINA] FROM [OPCINA] T1 (NOLOCK)"
		' A negative maxRows reads every matching row, a startRow of 0 needs only a single TOP,
		' and any later page uses the nested form.
		If maxRows < 0 Then
			scmdbuf = "SELECT" & columns & conditionT1 & " ORDER BY T1.[IDOPCINE]"
		ElseIf startRow = 0 Then
			scmdbuf = "SELECT TOP " & maxRows.ToString & columns & conditionT1 & " ORDER BY T1.[IDOPCINE]"
		Else
			Dim inner As String = ""
			If condition.Length > 0 Then inner = " WHERE " & condition
			If condition.Length > 0 Then condition &= " AND "
			' Example: startRow 20 and maxRows 10 take the first 20 keys in order, then the first
			' 10 keys not among them, then read those rows, giving rows 21 to 30 in key order; a
			' column filter is applied in both subqueries so the skipped keys come from the same
			' filtered set.
			scmdbuf = "SELECT" & columns & " WHERE T1.[IDOPCINE] IN (SELECT TOP " & maxRows.ToString & " [IDOPCINE] FROM [OPCINA] (NOLOCK) WHERE " & condition & "[IDOPCINE] NOT IN (SELECT TOP " & startRow.ToString & " [IDOPCINE] FROM [OPCINA] (NOLOCK)" & inner & " ORDER BY [IDOPCINE]) ORDER BY [IDOPCINE]) ORDER BY T1.[IDOPCINE]"
		End If
		Dim connSelect As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim command As ReadOnlyCommand = connSelect.GetCommand(scmdbuf, False)
		AddParametersOPCINA(command, byColumn, byValue)
		Dim reader As IDataReader = command.FetchData()
		' Reset before reading so a read that finds nothing reports 0 even if an earlier read set
		' the field.
		RcdFoundOPCINA = 0
		' BeginLoadData suspends notifications, index upkeep and constraints until EndLoadData,
		' which checks the constraints again for all added rows.
		OPCINASet.OPCINA.BeginLoadData()
		' Columns are read before reader.Read is called, so each pass takes the current row and
		' the Read at the end moves on and decides whether the loop runs again.
		Do While command.HasMoreRows
			RcdFoundOPCINA = 1
			rowOPCINA = OPCINASet.OPCINA.NewOPCINARow()
			' IDOPCINE is read without a NULL test; for the other columns a NULL skips the
			' assignment, leaving whatever the new row already holds.
			rowOPCINA("IDOPCINE") = dsDefault.Db.GetString(reader, 0)
			If Not reader.IsDBNull(1) Then rowOPCINA("NAZIVOPCINE") = dsDefault.Db.GetString(reader, 1)
			If Not reader.IsDBNull(2) Then rowOPCINA("PRIREZ") = dsDefault.Db.GetDecimal(reader, 2)
			If Not reader.IsDBNull(3) Then rowOPCINA("VBDIOPCINA") = dsDefault.Db.GetString(reader, 3)
			If Not reader.IsDBNull(4) Then rowOPCINA("ZRNOPCINA") = dsDefault.Db.GetString(reader, 4)
			OPCINASet.OPCINA.AddOPCINARow(rowOPCINA)
			command.HasMoreRows = reader.Read()
		Loop
		OPCINASet.OPCINA.EndLoadData()
		reader.Close()
		dsDefault.CloseConnection(connSelect)
	End Sub

	''' <summary>
	''' A deleted row gives no current values, so its original values are kept in a copy for the DELETE.
	''' </summary>
	Private Sub ReadRowOPCINA()
		Gx_mode = Mode.FromRowState(rowOPCINA.RowState)
		' An added row has no original version, so its current values stand in; any other row
		' gives the values it had when it was loaded or last accepted.
		If (rowOPCINA.RowState <> DataRowState.Added) Then
			m__NAZIVOPCINEOriginal = rowOPCINA("NAZIVOPCINE", DataRowVersion.Original)
			m__PRIREZOriginal = rowOPCINA("PRIREZ", DataRowVersion.Original)
			m__VBDIOPCINAOriginal = rowOPCINA("VBDIOPCINA", DataRowVersion.Original)
			m__ZRNOPCINAOriginal = rowOPCINA("ZRNOPCINA", DataRowVersion.Original)
		Else
			m__NAZIVOPCINEOriginal = rowOPCINA("NAZIVOPCINE")
			m__PRIREZOriginal = rowOPCINA("PRIREZ")
			m__VBDIOPCINAOriginal = rowOPCINA("VBDIOPCINA")
			m__ZRNOPCINAOriginal = rowOPCINA("ZRNOPCINA")
		End If
		' The copy replaces rowOPCINA only for this pass; the row in the data set stays deleted
		' and is removed by AcceptChanges after the commit.
		_Gxremove = (rowOPCINA.RowState = DataRowState.Deleted)
		If _Gxremove Then
			rowOPCINA = CType(DataSetUtil.CloneOriginalDataRow(rowOPCINA), OPCINADataSet.OPCINARow)
		End If
	End Sub

	''' <summary>
	''' For a change or a deletion the stored row is read under UPDLOCK and compared with the values it
	''' had when it was read; a missing row counts as changed.
	''' </summary>
	Private Sub CheckOptimisticConcurrencyOPCINA()
		If (Gx_mode <> StatementType.Insert) Then
			' UPDLOCK keeps the stored row locked until the transaction ends, so it cannot change
			' between this check and the write that follows.
			Dim command As ReadWriteCommand = connDefault.GetCommand("SELECT [IDOPCINE], [NAZIVOPCINE], [PRIREZ], [VBDIOPCINA], [ZRNOPCINA] FROM [OPCINA] (UPDLOCK) WHERE [IDOPCINE] = @IDOPCINE ", False)
			If command.IDbCommand.Parameters.Count = 0 Then
				command.IDbCommand.Parameters.Add(New SqlParameter("@IDOPCINE", SqlDbType.NVarChar, 4))
			End If
			' For a deletion the key comes from the copy made in ReadRowOPCINA.
			command.SetParameter(0, rowOPCINA("IDOPCINE"))
			Dim reader As IDataReader = command.FetchData()
			' When the command reports the row locked, the check stops with
			' OPCINADataLockedException before any values are compared.
			If command.Locked Then
				reader.Close()
				Throw New OPCINADataLockedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "OPCINA"))
			End If
			' HasMoreRows is tested first, so the OrElse chain never reads columns from an empty
			' result; IDOPCINE is not compared because it is the lookup key.
			If Not command.HasMoreRows OrElse _
			   Not StringUtil.ObjectStringEquals(m__NAZIVOPCINEOriginal, dsDefault.Db.GetString(reader, 1)) OrElse _
			   ChangedValue(m__PRIREZOriginal, reader, 2) OrElse _
			   Not StringUtil.ObjectStringEquals(m__VBDIOPCINAOriginal, dsDefault.Db.GetString(reader, 3)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__ZRNOPCINAOriginal, dsDefault.Db.GetString(reader, 4)) Then
				reader.Close()
				Throw New OPCINADataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "OPCINA"))
			End If
			reader.Close()
		End If
	End Sub

	''' <summary>
	''' True when the stored value differs from the original one; two NULLs are equal.
	''' </summary>
	Private Shared Function ChangedValue(ByVal original As Object, ByVal reader As IDataReader, ByVal index As Integer) As Boolean
		' When either side is NULL the value counts as changed unless both are NULL.
		If Convert.IsDBNull(original) OrElse reader.IsDBNull(index) Then
			Return Not (Convert.IsDBNull(original) AndAlso reader.IsDBNull(index))
		End If
		' The stored value is converted to the original's type before Equals; for example an
		' original PRIREZ of 12.5 and a stored 12.50 both compare as Decimal 12.5 and are equal.
		Return Not original.Equals(Convert.ChangeType(reader.GetValue(index), original.GetType(), CultureInfo.InvariantCulture))
	End Function

	Private Sub InsertOPCINA()
		' The check queries the database only when Gx_mode is not Insert.
		CheckOptimisticConcurrencyOPCINA()
		Dim command As ReadWriteCommand = connDefault.GetCommand("INSERT INTO [OPCINA] ([IDOPCINE], [NAZIVOPCINE], [PRIREZ], [VBDIOPCINA], [ZRNOPCINA]) VALUES (@IDOPCINE, @NAZIVOPCINE, @PRIREZ, @VBDIOPCINA, @ZRNOPCINA)", False)
		' Parameters are added once, in the order of the VALUES list, and SetParameter fills them
		' by that position.
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDOPCINE", SqlDbType.NVarChar, 4))
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVOPCINE", SqlDbType.NVarChar, 50))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PRIREZ", SqlDbType.Decimal))
			command.IDbCommand.Parameters.Add(New SqlParameter("@VBDIOPCINA", SqlDbType.NVarChar, 7))
			command.IDbCommand.Parameters.Add(New SqlParameter("@ZRNOPCINA", SqlDbType.NVarChar, 10))
		End If
		command.SetParameter(0, rowOPCINA("IDOPCINE"))
		command.SetParameter(1, rowOPCINA("NAZIVOPCINE"))
		command.SetParameter(2, rowOPCINA("PRIREZ"))
		command.SetParameter(3, rowOPCINA("VBDIOPCINA"))
		command.SetParameter(4, rowOPCINA("ZRNOPCINA"))
		command.ExecuteStmt()
		' When the command reports a duplicate key, OPCINADuplicateKeyException is thrown, which
		' makes Update roll back the whole batch.
		If command.DupKey Then
			Throw New OPCINADuplicateKeyException(resourceManager.GetString("noupdate"))
		End If
	End Sub

	Private Sub UpdateOPCINA()
		CheckOptimisticConcurrencyOPCINA()
		Dim command As ReadWriteCommand = connDefault.GetCommand("UPDATE [OPCINA] SET [NAZIVOPCINE]=@NAZIVOPCINE, [PRIREZ]=@PRIREZ, [VBDIOPCINA]=@VBDIOPCINA, [ZRNOPCINA]=@ZRNOPCINA WHERE [IDOPCINE] = @IDOPCINE", False)
		' @IDOPCINE comes last here because it belongs to the WHERE clause; the SetParameter
		' indexes below follow this order, so both must change together.
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVOPCINE", SqlDbType.NVarChar, 50))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PRIREZ", SqlDbType.Decimal))
			command.IDbCommand.Parameters.Add(New SqlParameter("@VBDIOPCINA", SqlDbType.NVarChar, 7))
			command.IDbCommand.Parameters.Add(New SqlParameter("@ZRNOPCINA", SqlDbType.NVarChar, 10))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDOPCINE", SqlDbType.NVarChar, 4))
		End If
		command.SetParameter(0, rowOPCINA("NAZIVOPCINE"))
		command.SetParameter(1, rowOPCINA("PRIREZ"))
		command.SetParameter(2, rowOPCINA("VBDIOPCINA"))
		command.SetParameter(3, rowOPCINA("ZRNOPCINA"))
		' The key cannot change through this statement: it only selects the row whose other four
		' columns are rewritten.
		command.SetParameter(4, rowOPCINA("IDOPCINE"))
		command.ExecuteStmt()
	End Sub

	''' <summary>
	''' A row still referred to elsewhere is not deleted: the database refuses it and the table that
	''' refers to it is named in the exception.
	''' </summary>
	Private Sub Delete()
		' Set explicitly so the concurrency check runs for the deletion whatever Gx_mode
		' ReadRowOPCINA derived.
		Gx_mode = StatementType.Delete
		CheckOptimisticConcurrencyOPCINA()
		Dim command As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [OPCINA] WHERE [IDOPCINE] = @IDOPCINE", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDOPCINE", SqlDbType.NVarChar, 4))
		End If
		' The ForeignKey mask is set before the statement runs; afterwards ForeignKeyError decides
		' whether the referring tables are searched.
		command.ErrorMask = ErrorMask.ForeignKey
		command.SetParameter(0, rowOPCINA("IDOPCINE"))
		command.ExecuteStmt()
		If command.ForeignKeyError Then
			CheckDeleteErrorsOPCINA()
		End If
	End Sub

	''' <summary>
	''' The tables are looked at in this order and the first that refers to the row is reported.
	''' </summary>
	Private Sub CheckDeleteErrorsOPCINA()
		' Each lookup opens its own read-only connection and releases it before deciding whether
		' to throw.
		Dim connRADNIKOPCINARADAIDOPCINE As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		' First check: RADNIK rows referring to this key through OPCINARADAIDOPCINE; TOP 1
		' suffices because only existence matters.
		Dim commandRADNIKOPCINARADAIDOPCINE As ReadOnlyCommand = connRADNIKOPCINARADAIDOPCINE.GetCommand("SELECT TOP 1 [OPCINARADAIDOPCINE] FROM [RADNIK] (NOLOCK) WHERE [OPCINARADAIDOPCINE] = @IDOPCINE ", False)
		If commandRADNIKOPCINARADAIDOPCINE.IDbCommand.Parameters.Count = 0 Then
			commandRADNIKOPCINARADAIDOPCINE.IDbCommand.Parameters.Add(New SqlParameter("@IDOPCINE", SqlDbType.NVarChar, 4))
		End If
		commandRADNIKOPCINARADAIDOPCINE.SetParameter(0, rowOPCINA("IDOPCINE"))
		Dim readerRADNIKOPCINARADAIDOPCINE As IDataReader = commandRADNIKOPCINARADAIDOPCINE.FetchData()
		Dim foundRADNIKOPCINARADAIDOPCINE As Boolean = commandRADNIKOPCINARADAIDOPCINE.HasMoreRows
		readerRADNIKOPCINARADAIDOPCINE.Close()
		dsDefault.CloseConnection(connRADNIKOPCINARADAIDOPCINE)
		If foundRADNIKOPCINARADAIDOPCINE Then
			Throw New RADNIKInvalidDeleteException(String.Format(resourceManager.GetString("del"), "RADNIK"))
		End If
		Dim connRADNIKOPCINASTANOVANJAIDOPCINE As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		' Second check, on the other RADNIK column that refers to OPCINA; both checks name the
		' same table in their exception.
		Dim commandRADNIKOPCINASTANOVANJAIDOPCINE As ReadOnlyCommand = connRADNIKOPCINASTANOVANJAIDOPCINE.GetCommand("SELECT TOP 1 [OPCINASTANOVANJAIDOPCINE] FROM [RADNIK] (NOLOCK) WHERE [OPCINASTANOVANJAIDOPCINE] = @IDOPCINE ", False)
		If commandRADNIKOPCINASTANOVANJAIDOPCINE.IDbCommand.Parameters.Count = 0 Then
			commandRADNIKOPCINASTANOVANJAIDOPCINE.IDbCommand.Parameters.Add(New SqlParameter("@IDOPCINE", SqlDbType.NVarChar, 4))
		End If
		commandRADNIKOPCINASTANOVANJAIDOPCINE.SetParameter(0, rowOPCINA("IDOPCINE"))
		Dim readerRADNIKOPCINASTANOVANJAIDOPCINE As IDataReader = commandRADNIKOPCINASTANOVANJAIDOPCINE.FetchData()
		Dim foundRADNIKOPCINASTANOVANJAIDOPCINE As Boolean = commandRADNIKOPCINASTANOVANJAIDOPCINE.HasMoreRows
		readerRADNIKOPCINASTANOVANJAIDOPCINE.Close()
		dsDefault.CloseConnection(connRADNIKOPCINASTANOVANJAIDOPCINE)
		If foundRADNIKOPCINASTANOVANJAIDOPCINE Then
			Throw New RADNIKInvalidDeleteException(String.Format(resourceManager.GetString("del"), "RADNIK"))
		End If
	End Sub

	''' <summary>
	''' Disposes the DataStore made by InitializeMembers; every public call ends here, so the next
	''' call must build a new one.
	''' </summary>
	Protected Sub Cleanup()
		dsDefault.Dispose()
	End Sub

	''' <summary>
	''' A transaction placed in the thread's "_Vallevan_Transaction" slot is used when none was set.
	''' </summary>
	Private Sub Initialize()
		' Resets the per-call state, so values from an earlier call on the same adapter do not
		' carry over.
		resourceManager = Vallevan.Utils.ResourceManager.Instance
		RcdFoundOPCINA = 0
		_Gxremove = False
		scmdbuf = ""
		If (Transaction Is Nothing) Then
			Transaction = CType(Thread.GetData(Thread.GetNamedDataSlot("_Vallevan_Transaction")), IDbTransaction)
		End If
	End Sub

	''' <summary>
	''' The exception classes add nothing to their bases except passing the message, so callers can
	''' catch either the specific class or its base.
	''' </summary>
	Public Class OPCINANotFoundException
		Inherits Vallevan.DataNotFoundException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class OPCINADataLockedException
		Inherits Vallevan.DataLockedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class OPCINADataChangedException
		Inherits Vallevan.DataChangedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class OPCINADuplicateKeyException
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
