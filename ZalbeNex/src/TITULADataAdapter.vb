Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Threading

Imports Vallevan.Data
Imports Vallevan.Utils

''' <summary>
''' Reads and writes the TITULA table (Titule).
''' Every public call opens its own DataStore and releases it in Cleanup.
''' </summary>
Public Class TITULADataAdapter
	Inherits MarshalByRefObject
	Implements IDataAdapter, ITITULADataAdapter

	''' <summary>
	''' Holds the caller's set during Fill, FillPage and Update. InitializeMembers first replaces it
	''' with an empty set, and the public call then overwrites that with the caller's set.
	''' </summary>
	Public TITULASet As TITULADataSet
	''' <summary>
	''' Update passes this to GetReadWriteConnection. When it is Nothing, Initialize looks for a
	''' transaction in the thread slot.
	''' </summary>
	Public daCurrentTransaction As IDbTransaction
	''' <summary>
	''' The row being loaded or saved. LoadDataTITULA, ReadRowTITULA and the write methods all read
	''' this field instead of taking the row as a parameter.
	''' </summary>
	Public rowTITULA As TITULADataSet.TITULARow

	''' <summary>
	''' Set to 1 when the last read returned at least one row, otherwise 0. FillByIDTITULA turns it
	''' into its result.
	''' </summary>
	Private RcdFoundTITULA As Short
	Private scmdbuf As String
	''' <summary>
	''' True while the current row in Update is a deletion.
	''' </summary>
	Private _Gxremove As Boolean
	Private dsDefault As DataStore
	Private resourceManager As System.Resources.ResourceManager
	Private connDefault As ReadWriteConnection
	Private Gx_mode As StatementType
	''' <summary>
	''' NAZIVTITULA as it was when the row was read. The concurrency check compares it with the
	''' stored value before a change or deletion.
	''' </summary>
	Private m__NAZIVTITULAOriginal As Object

	''' <summary>
	''' Every public call starts here, so each call gets a fresh DataStore and reset state. Cleanup
	''' disposes that store at the end of the call.
	''' </summary>
	Private Sub InitializeMembers()
		TITULASet = New TITULADataSet()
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
			' The setters of these two properties discard the value, so the getters always return
			' these fixed actions.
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
			' A new empty collection is returned on each call, so mappings added to it are lost.
			Return New System.Data.Common.DataTableMappingCollection()
		End Get
	End Property

	Public Overridable Function FillSchema(ByVal dataSet As DataSet, ByVal schemaType As SchemaType) As DataTable() Implements IDataAdapter.FillSchema
		' There is no database access: the set's own tables are returned as they are, whatever
		' schemaType is.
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
	Public Overridable Function FillByIDTITULA(ByVal dataSet As TITULADataSet, ByVal iDTITULA As Integer) As Boolean Implements ITITULADataAdapter.FillByIDTITULA
		InitializeMembers()
		TITULASet = dataSet
		Try
			' With no paging (start 0, maxRows -1) and a key column, the read becomes SELECT ...
			' WHERE T1.[IDTITULA] = @IDTITULA ORDER BY T1.[IDTITULA].
			LoadDataTITULA("IDTITULA", iDTITULA, 0, -1)
			' The loaded rows become Unchanged, so a later Update does not insert them again.
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		Return (RcdFoundTITULA <> 0)
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As TITULADataSet, ByVal iDTITULA As Integer) As Integer Implements ITITULADataAdapter.Fill
		If Not FillByIDTITULA(dataSet, iDTITULA) Then
			Throw New TITULANotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "TITULA"))
		End If
		' The return value is always 0. A missing row is reported only by the exception.
		Return 0
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As TITULADataSet) As Integer Implements ITITULADataAdapter.Fill
		Return FillPage(dataSet, 0, -1)
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Fill, ITITULADataAdapter.Fill
		' A set of any other type makes the cast throw an InvalidCastException.
		Return Fill(CType(dataSet, TITULADataSet))
	End Function

	''' <summary>
	''' startRow rows are skipped and at most maxRows read, in key order; a negative maxRows reads all.
	''' </summary>
	Public Overridable Function FillPage(ByVal dataSet As TITULADataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements ITITULADataAdapter.FillPage
		InitializeMembers()
		TITULASet = dataSet
		Try
			LoadDataTITULA(Nothing, Nothing, startRow, maxRows)
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		Return 0
	End Function

	Public Overridable Function GetRecordCount() As Integer Implements ITITULADataAdapter.GetRecordCount
		InitializeMembers()
		Dim connCount As ReadOnlyConnection = Nothing
		Try
			connCount = dsDefault.GetReadOnlyConnection()
			Dim command As ReadOnlyCommand = connCount.GetCommand("SELECT COUNT(*) FROM [TITULA] (NOLOCK)", False)
			Dim reader As IDataReader = command.FetchData()
			Dim recordCount As Integer = 0
			' With no row or a NULL count, the result stays 0.
			If command.HasMoreRows AndAlso Not reader.IsDBNull(0) Then recordCount = dsDefault.Db.GetInt32(reader, 0)
			reader.Close()
			Return recordCount
		Finally
			' Runs on the return path too, after the count has already been taken.
			dsDefault.CloseConnection(connCount)
			Cleanup()
		End Try
	End Function

	''' <summary>
	''' All changed rows are written in one transaction; any exception rolls back every row and leaves
	''' the row states as they were.
	''' </summary>
	Public Overridable Overloads Function Update(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Update, ITITULADataAdapter.Update
		InitializeMembers()
		' The connection is taken before the null check, so Cleanup is called in both branches.
		connDefault = dsDefault.GetReadWriteConnection(daCurrentTransaction)
		TITULASet = CType(dataSet, TITULADataSet)
		If (Not (TITULASet) Is Nothing) Then
			Try
				connDefault.BeginTransaction()
				' The loop variable is the field rowTITULA, which the helpers below read.
				' ReadRowTITULA may replace it with a copy without disturbing the enumeration.
				' Deleted rows stay in Rows until AcceptChanges, so they are reached here.
				For Each rowTITULA In TITULASet.TITULA
					If (Helpers.IsRowChanged(rowTITULA)) Then
						ReadRowTITULA()
						' Added is tested first. Only a row that ReadRowTITULA flagged as deleted
						' is deleted, and any other changed row is updated.
						If (rowTITULA.RowState = DataRowState.Added) Then
							InsertTITULA()
						ElseIf _Gxremove Then
							Delete()
						Else
							UpdateTITULA()
						End If
					End If
				Next
				connDefault.Commit()
				' Only after the commit do deleted rows leave the table and the remaining rows
				' become Unchanged.
				dataSet.AcceptChanges()
			Catch ex As Exception
				' After the rollback the same exception is rethrown with its original stack.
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
	Private Function ConditionTITULA(ByVal byColumn As String, ByVal prefix As String) As String
		Dim condition As String = ""
		' For byColumn "IDTITULA" and prefix "T1." this gives T1.[IDTITULA] = @IDTITULA. With no
		' column the condition is empty, and callers add no WHERE.
		If byColumn IsNot Nothing Then condition = prefix & "[" & byColumn & "] = @" & byColumn
		Return condition
	End Function

	Private Sub AddParametersTITULA(ByVal command As ReadOnlyCommand, ByVal byColumn As String, ByVal byValue As Object)
		' A parameter already on the command is not added a second time. Its value is set at
		' position 0 either way.
		If command.IDbCommand.Parameters.Count = 0 Then
			If byColumn IsNot Nothing Then command.IDbCommand.Parameters.Add(New SqlParameter("@" & byColumn, byValue))
		End If
		If byColumn IsNot Nothing Then command.SetParameter(0, byValue)
	End Sub

	''' <summary>
	''' For a later page the nested TOP queries drop the first startRow keys, then take the next maxRows.
	''' </summary>
	Private Sub LoadDataTITULA(ByVal byColumn As String, ByVal byValue As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
		Dim condition As String = ConditionTITULA(byColumn, "")
		Dim conditionT1 As String = ConditionTITULA(byColumn, "T1.")
		If conditionT1.Length > 0 Then conditionT1 = " WHERE " & conditionT1
		Dim columns As String = " T1.[IDTITULA], T1.[NAZIVTITULA] FROM [TITULA] T1 (NOLOCK)"
		' There are three shapes. A negative maxRows reads every row, startRow 0 takes the first
		' maxRows rows, and any other start uses the nested form.
		If maxRows < 0 Then
			scmdbuf = "SELECT" & columns & conditionT1 & " ORDER BY T1.[IDTITULA]"
		ElseIf startRow = 0 Then
			scmdbuf = "SELECT TOP " & maxRows.ToString & columns & conditionT1 & " ORDER BY T1.[IDTITULA]"
		Else
			Dim inner As String = ""
			If condition.Length > 0 Then inner = " WHERE " & condition
			If condition.Length > 0 Then condition &= " AND "
			' Example with startRow 20 and maxRows 10: the innermost query yields the 20 lowest
			' keys, and the middle one yields the 10 lowest keys not among them (ranks 21 to 30).
			' The outer query returns those rows in key order. A key condition is placed in both
			' inner queries, which share the one parameter.
			scmdbuf = "SELECT" & columns & " WHERE T1.[IDTITULA] IN (SELECT TOP " & maxRows.ToString & " [IDTITULA] FROM [TITULA] (NOLOCK) WHERE " & condition & "[IDTITULA] NOT IN (SELECT TOP " & startRow.ToString & " [IDTITULA] FROM [TITULA] (NOLOCK)" & inner & " ORDER BY [IDTITULA]) ORDER BY [IDTITULA]) ORDER BY T1.[IDTITULA]"
		End If
		Dim connSelect As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim command As ReadOnlyCommand = connSelect.GetCommand(scmdbuf, False)
		AddParametersTITULA(command, byColumn, byValue)
		' FetchData must leave the reader on its first row with HasMoreRows set, because the loop
		' reads columns before it calls Read.
		Dim reader As IDataReader = command.FetchData()
		RcdFoundTITULA = 0
		' Constraint checks are suspended while rows are added and applied again at EndLoadData.
		' Rows are added, not merged, so a key already in the set makes the load fail there.
		TITULASet.TITULA.BeginLoadData()
		Do While command.HasMoreRows
			RcdFoundTITULA = 1
			rowTITULA = TITULASet.TITULA.NewTITULARow()
			rowTITULA("IDTITULA") = dsDefault.Db.GetInt32(reader, 0)
			' A NULL name leaves the column as DBNull.
			If Not reader.IsDBNull(1) Then rowTITULA("NAZIVTITULA") = dsDefault.Db.GetString(reader, 1)
			TITULASet.TITULA.AddTITULARow(rowTITULA)
			command.HasMoreRows = reader.Read()
		Loop
		TITULASet.TITULA.EndLoadData()
		reader.Close()
		dsDefault.CloseConnection(connSelect)
	End Sub

	''' <summary>
	''' A deleted row gives no current values, so its original values are kept in a copy for the DELETE.
	''' </summary>
	Private Sub ReadRowTITULA()
		Gx_mode = Mode.FromRowState(rowTITULA.RowState)
		If (rowTITULA.RowState <> DataRowState.Added) Then
			' For a modified or deleted row, the Original version is the value read from the
			' database, which the concurrency check needs. For an added row the current value is
			' taken.
			m__NAZIVTITULAOriginal = rowTITULA("NAZIVTITULA", DataRowVersion.Original)
		Else
			m__NAZIVTITULAOriginal = rowTITULA("NAZIVTITULA")
		End If
		_Gxremove = (rowTITULA.RowState = DataRowState.Deleted)
		If _Gxremove Then
			' Reading current values of a deleted row throws, so the DELETE and its checks use a
			' copy holding the original values.
			rowTITULA = CType(DataSetUtil.CloneOriginalDataRow(rowTITULA), TITULADataSet.TITULARow)
		End If
	End Sub

	''' <summary>
	''' For a change or a deletion the stored row is read under UPDLOCK and compared with the values it
	''' had when it was read; a missing row counts as changed.
	''' </summary>
	Private Sub CheckOptimisticConcurrencyTITULA()
		If (Gx_mode <> StatementType.Insert) Then
			' UPDLOCK holds the row within connDefault's transaction until commit or rollback, so
			' the row cannot change between this check and the write.
			Dim command As ReadWriteCommand = connDefault.GetCommand("SELECT [IDTITULA], [NAZIVTITULA] FROM [TITULA] (UPDLOCK) WHERE [IDTITULA] = @IDTITULA ", False)
			If command.IDbCommand.Parameters.Count = 0 Then
				command.IDbCommand.Parameters.Add(New SqlParameter("@IDTITULA", SqlDbType.Int))
			End If
			command.SetParameter(0, rowTITULA("IDTITULA"))
			Dim reader As IDataReader = command.FetchData()
			' Locked is tested before the row itself is looked at, so a lock is reported as a lock
			' and not as a change.
			If command.Locked Then
				reader.Close()
				Throw New TITULADataLockedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "TITULA"))
			End If
			' OrElse stops at a missing row, so GetString is never called on an empty reader.
			If Not command.HasMoreRows OrElse _
			   Not StringUtil.ObjectStringEquals(m__NAZIVTITULAOriginal, dsDefault.Db.GetString(reader, 1)) Then
				reader.Close()
				Throw New TITULADataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "TITULA"))
			End If
			reader.Close()
		End If
	End Sub

	Private Sub InsertTITULA()
		' Does nothing when Gx_mode is Insert, as ReadRowTITULA sets it from an added row.
		CheckOptimisticConcurrencyTITULA()
		Dim command As ReadWriteCommand = connDefault.GetCommand("INSERT INTO [TITULA] ([IDTITULA], [NAZIVTITULA]) VALUES (@IDTITULA, @NAZIVTITULA)", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDTITULA", SqlDbType.Int))
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVTITULA", SqlDbType.NVarChar, 50))
		End If
		command.SetParameter(0, rowTITULA("IDTITULA"))
		command.SetParameter(1, rowTITULA("NAZIVTITULA"))
		command.ExecuteStmt()
		' A key already in the table sets DupKey. The exception thrown here makes Update roll back
		' every row.
		If command.DupKey Then
			Throw New TITULADuplicateKeyException(resourceManager.GetString("noupdate"))
		End If
	End Sub

	Private Sub UpdateTITULA()
		CheckOptimisticConcurrencyTITULA()
		Dim command As ReadWriteCommand = connDefault.GetCommand("UPDATE [TITULA] SET [NAZIVTITULA]=@NAZIVTITULA WHERE [IDTITULA] = @IDTITULA", False)
		' Parameters are set by position, so they must be added in the same order SetParameter
		' uses below: name first, then key.
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVTITULA", SqlDbType.NVarChar, 50))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDTITULA", SqlDbType.Int))
		End If
		command.SetParameter(0, rowTITULA("NAZIVTITULA"))
		command.SetParameter(1, rowTITULA("IDTITULA"))
		command.ExecuteStmt()
	End Sub

	''' <summary>
	''' A row still referred to by an employee is not deleted: RADNIK has no foreign key to it, so RADNIK
	''' is looked at before the delete, and named in the exception.
	''' </summary>
	Private Sub Delete()
		' Set explicitly here so the concurrency check always runs for a deletion.
		Gx_mode = StatementType.Delete
		CheckOptimisticConcurrencyTITULA()
		Dim command As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [TITULA] WHERE [IDTITULA] = @IDTITULA", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDTITULA", SqlDbType.Int))
		End If
		' A foreign-key refusal from the DELETE is flagged on ForeignKeyError, which is tested
		' below.
		command.ErrorMask = ErrorMask.ForeignKey
		command.SetParameter(0, rowTITULA("IDTITULA"))
		' Looking at RADNIK before the DELETE means a referenced row raises
		' RADNIKInvalidDeleteException without the statement being run.
		CheckDeleteErrorsTITULA()
		command.ExecuteStmt()
		If command.ForeignKeyError Then
			CheckDeleteErrorsTITULA()
		End If
	End Sub

	''' <summary>
	''' The tables are looked at in this order and the first that refers to the row is reported.
	''' </summary>
	Private Sub CheckDeleteErrorsTITULA()
		Dim connRADNIKIDTITULA As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		' TOP 1 is enough, because only whether any RADNIK row refers to the key matters.
		Dim commandRADNIKIDTITULA As ReadOnlyCommand = connRADNIKIDTITULA.GetCommand("SELECT TOP 1 [IDTITULA] FROM [RADNIK] (NOLOCK) WHERE [IDTITULA] = @IDTITULA ", False)
		If commandRADNIKIDTITULA.IDbCommand.Parameters.Count = 0 Then
			commandRADNIKIDTITULA.IDbCommand.Parameters.Add(New SqlParameter("@IDTITULA", SqlDbType.Int))
		End If
		commandRADNIKIDTITULA.SetParameter(0, rowTITULA("IDTITULA"))
		Dim readerRADNIKIDTITULA As IDataReader = commandRADNIKIDTITULA.FetchData()
		Dim foundRADNIKIDTITULA As Boolean = commandRADNIKIDTITULA.HasMoreRows
		readerRADNIKIDTITULA.Close()
		' The connection is closed before any throw, so the exception does not leave it open.
		dsDefault.CloseConnection(connRADNIKIDTITULA)
		If foundRADNIKIDTITULA Then
			Throw New RADNIKInvalidDeleteException(String.Format(resourceManager.GetString("del"), "RADNIK"))
		End If
	End Sub

	Protected Sub Cleanup()
		' Releases the store made by InitializeMembers. The adapter stays usable because the next
		' public call makes a new store.
		dsDefault.Dispose()
	End Sub

	''' <summary>
	''' A transaction placed in the thread's "_Vallevan_Transaction" slot is used when none was set.
	''' </summary>
	Private Sub Initialize()
		resourceManager = Vallevan.Utils.ResourceManager.Instance
		RcdFoundTITULA = 0
		_Gxremove = False
		scmdbuf = ""
		If (Transaction Is Nothing) Then
			' GetData gives Nothing when the slot is empty, which leaves Transaction unset. Once a
			' transaction is taken, it stays on this adapter for later calls.
			Transaction = CType(Thread.GetData(Thread.GetNamedDataSlot("_Vallevan_Transaction")), IDbTransaction)
		End If
	End Sub

	''' <summary>
	''' Thrown by Fill(dataSet, iDTITULA) when no row has the key.
	''' </summary>
	Public Class TITULANotFoundException
		Inherits Vallevan.DataNotFoundException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class TITULADataLockedException
		Inherits Vallevan.DataLockedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class TITULADataChangedException
		Inherits Vallevan.DataChangedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class TITULADuplicateKeyException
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
