Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Threading

Imports Vallevan.Data
Imports Vallevan.Utils

''' <summary>
''' Reads and writes the TIPOLAKSICE table (Tipovi olakšica).
''' Every public call opens its own DataStore and releases it in Cleanup.
''' </summary>
Public Class TIPOLAKSICEDataAdapter
	Inherits MarshalByRefObject
	Implements IDataAdapter, ITIPOLAKSICEDataAdapter

	''' <summary>
	''' The caller's data set replaces this at the start of every Fill, FillPage and Update, and the
	''' private helpers read and write rows through it.
	''' </summary>
	Public TIPOLAKSICESet As TIPOLAKSICEDataSet
	''' <summary>
	''' Passed to GetReadWriteConnection in Update; when it is Nothing, Initialize tries to fill it
	''' from the thread's data slot.
	''' </summary>
	Public daCurrentTransaction As IDbTransaction
	''' <summary>
	''' The row being read or written, shared by the Update helpers. For a deleted row it is swapped
	''' for a copy of its original values.
	''' </summary>
	Public rowTIPOLAKSICE As TIPOLAKSICEDataSet.TIPOLAKSICERow

	''' <summary>
	''' Set to 0 before a read and to 1 once any row is read; FillByIDTIPOLAKSICE returns it as its
	''' result.
	''' </summary>
	Private RcdFoundTIPOLAKSICE As Short
	''' <summary>
	''' Holds the last SELECT text built by LoadDataTIPOLAKSICE.
	''' </summary>
	Private scmdbuf As String
	''' <summary>
	''' True when the current row is deleted; Update uses it to call Delete.
	''' </summary>
	Private _Gxremove As Boolean
	Private dsDefault As DataStore
	Private resourceManager As System.Resources.ResourceManager
	Private connDefault As ReadWriteConnection
	''' <summary>
	''' Decides in CheckOptimisticConcurrencyTIPOLAKSICE whether the stored row is read back before
	''' writing.
	''' </summary>
	Private Gx_mode As StatementType
	''' <summary>
	''' The name the current row had when it was read, compared against the stored value before a
	''' change or deletion.
	''' </summary>
	Private m__NAZIVTIPOLAKSICEOriginal As Object

	''' <summary>
	''' The set, the resource manager and a new DataStore are made on each public call, because
	''' Cleanup disposes the previous store.
	''' </summary>
	Private Sub InitializeMembers()
		TIPOLAKSICESet = New TIPOLAKSICEDataSet()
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
	''' The setter ignores its value, so the getter always returns Passthrough.
	''' </summary>
	Public Property MissingMappingAction() As MissingMappingAction Implements IDataAdapter.MissingMappingAction
		Get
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

	''' <summary>
	''' A new empty collection is returned on every get, so any mapping added to it is lost.
	''' </summary>
	Public ReadOnly Property TableMappings() As ITableMappingCollection Implements IDataAdapter.TableMappings
		Get
			Return New System.Data.Common.DataTableMappingCollection()
		End Get
	End Property

	''' <summary>
	''' The database is not read: the tables already in the data set are returned as they are,
	''' whatever schemaType is.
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
	Public Overridable Function FillByIDTIPOLAKSICE(ByVal dataSet As TIPOLAKSICEDataSet, ByVal iDTIPOLAKSICE As Integer) As Boolean Implements ITIPOLAKSICEDataAdapter.FillByIDTIPOLAKSICE
		InitializeMembers()
		TIPOLAKSICESet = dataSet
		Try
			' A read by key with maxRows -1 takes the unpaged branch of LoadDataTIPOLAKSICE,
			' filtered to this one id.
			LoadDataTIPOLAKSICE("IDTIPOLAKSICE", iDTIPOLAKSICE, 0, -1)
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		Return (RcdFoundTIPOLAKSICE <> 0)
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As TIPOLAKSICEDataSet, ByVal iDTIPOLAKSICE As Integer) As Integer Implements ITIPOLAKSICEDataAdapter.Fill
		' The result is always 0; success is shown by the absence of an exception.
		If Not FillByIDTIPOLAKSICE(dataSet, iDTIPOLAKSICE) Then
			Throw New TIPOLAKSICENotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "TIPOLAKSICE"))
		End If
		Return 0
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As TIPOLAKSICEDataSet) As Integer Implements ITIPOLAKSICEDataAdapter.Fill
		Return FillPage(dataSet, 0, -1)
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Fill, ITIPOLAKSICEDataAdapter.Fill
		Return Fill(CType(dataSet, TIPOLAKSICEDataSet))
	End Function

	''' <summary>
	''' startRow rows are skipped and at most maxRows read, in key order; a negative maxRows reads all.
	''' </summary>
	Public Overridable Function FillPage(ByVal dataSet As TIPOLAKSICEDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements ITIPOLAKSICEDataAdapter.FillPage
		InitializeMembers()
		TIPOLAKSICESet = dataSet
		Try
			LoadDataTIPOLAKSICE(Nothing, Nothing, startRow, maxRows)
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		Return 0
	End Function

	Public Overridable Function GetRecordCount() As Integer Implements ITIPOLAKSICEDataAdapter.GetRecordCount
		InitializeMembers()
		Dim connCount As ReadOnlyConnection = Nothing
		Try
			connCount = dsDefault.GetReadOnlyConnection()
			Dim command As ReadOnlyCommand = connCount.GetCommand("SELECT COUNT(*) FROM [TIPOLAKSICE] (NOLOCK)", False)
			Dim reader As IDataReader = command.FetchData()
			Dim recordCount As Integer = 0
			' When the query gives no row or a null value, the count stays 0.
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
	Public Overridable Overloads Function Update(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Update, ITIPOLAKSICEDataAdapter.Update
		InitializeMembers()
		' InitializeMembers must run first, because Initialize may take daCurrentTransaction from
		' the thread slot before the connection is opened with it.
		connDefault = dsDefault.GetReadWriteConnection(daCurrentTransaction)
		TIPOLAKSICESet = CType(dataSet, TIPOLAKSICEDataSet)
		' For a null data set, the store is released and an ArgumentException is thrown before any
		' transaction begins.
		If (Not (TIPOLAKSICESet) Is Nothing) Then
			Try
				connDefault.BeginTransaction()
				' The loop variable is the rowTIPOLAKSICE field itself, so ReadRowTIPOLAKSICE,
				' InsertTIPOLAKSICE, UpdateTIPOLAKSICE and Delete all act on the row now being
				' visited.
				For Each rowTIPOLAKSICE In TIPOLAKSICESet.TIPOLAKSICE
					If (Helpers.IsRowChanged(rowTIPOLAKSICE)) Then
						ReadRowTIPOLAKSICE()
						' A row is chosen in this order: Added means insert, Deleted (via
						' _Gxremove) means delete, and any other changed state means update.
						If (rowTIPOLAKSICE.RowState = DataRowState.Added) Then
							InsertTIPOLAKSICE()
						ElseIf _Gxremove Then
							Delete()
						Else
							UpdateTIPOLAKSICE()
						End If
					End If
				Next
				connDefault.Commit()
				dataSet.AcceptChanges()
			Catch ex As Exception
				connDefault.Rollback()
				' Throw with no operand rethrows the original exception after the rollback, so the
				' caller sees the real error type, such as the data changed or duplicate key
				' exceptions.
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
	Private Function ConditionTIPOLAKSICE(ByVal byColumn As String, ByVal prefix As String) As String
		Dim condition As String = ""
		' With byColumn "IDTIPOLAKSICE" and prefix "T1.", this gives "T1.[IDTIPOLAKSICE] =
		' @IDTIPOLAKSICE". With no column it stays empty and no filter is applied.
		If byColumn IsNot Nothing Then condition = prefix & "[" & byColumn & "] = @" & byColumn
		Return condition
	End Function

	Private Sub AddParametersTIPOLAKSICE(ByVal command As ReadOnlyCommand, ByVal byColumn As String, ByVal byValue As Object)
		' A parameter is added only when the command has none yet; in either case, the value is
		' set at position 0.
		If command.IDbCommand.Parameters.Count = 0 Then
			If byColumn IsNot Nothing Then command.IDbCommand.Parameters.Add(New SqlParameter("@" & byColumn, byValue))
		End If
		If byColumn IsNot Nothing Then command.SetParameter(0, byValue)
	End Sub

	''' <summary>
	''' For a later page the nested TOP queries drop the first startRow keys, then take the next maxRows.
	''' </summary>
	Private Sub LoadDataTIPOLAKSICE(ByVal byColumn As String, ByVal byValue As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
		Dim condition As String = ConditionTIPOLAKSICE(byColumn, "")
		Dim conditionT1 As String = ConditionTIPOLAKSICE(byColumn, "T1.")
		If conditionT1.Length > 0 Then conditionT1 = " WHERE " & conditionT1
		Dim columns As String = " T1.[IDTIPOLAKSICE], T1.[NAZIVTIPOLAKSICE] FROM [TIPOLAKSICE] T1 (NOLOCK)"
		' With maxRows -1 every matching row is read, and startRow is ignored.
		If maxRows < 0 Then
			scmdbuf = "SELECT" & columns & conditionT1 & " ORDER BY T1.[IDTIPOLAKSICE]"
		ElseIf startRow = 0 Then
			scmdbuf = "SELECT TOP " & maxRows.ToString & columns & conditionT1 & " ORDER BY T1.[IDTIPOLAKSICE]"
		Else
			Dim inner As String = ""
			If condition.Length > 0 Then inner = " WHERE " & condition
			If condition.Length > 0 Then condition &= " AND "
			' Example: startRow 20 and maxRows 10. The innermost query takes the first 20 keys in
			' order, the middle one takes the next 10 keys not among them, and the outer query
			' reads the rows at positions 21 to 30. Any key filter is applied in both nested
			' queries.
			scmdbuf = "SELECT" & columns & " WHERE T1.[IDTIPOLAKSICE] IN (SELECT TOP " & maxRows.ToString & " [IDTIPOLAKSICE] FROM [TIPOLAKSICE] (NOLOCK) WHERE " & condition & "[IDTIPOLAKSICE] NOT IN (SELECT TOP " & startRow.ToString & " [IDTIPOLAKSICE] FROM [TIPOLAKSICE] (NOLOCK)" & inner & " ORDER BY [IDTIPOLAKSICE]) ORDER BY [IDTIPOLAKSICE]) ORDER BY T1.[IDTIPOLAKSICE]"
		End If
		Dim connSelect As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim command As ReadOnlyCommand = connSelect.GetCommand(scmdbuf, False)
		AddParametersTIPOLAKSICE(command, byColumn, byValue)
		Dim reader As IDataReader = command.FetchData()
		RcdFoundTIPOLAKSICE = 0
		' BeginLoadData suspends notifications and constraints while rows are added; EndLoadData
		' turns them back on and checks them again.
		TIPOLAKSICESet.TIPOLAKSICE.BeginLoadData()
		Do While command.HasMoreRows
			RcdFoundTIPOLAKSICE = 1
			rowTIPOLAKSICE = TIPOLAKSICESet.TIPOLAKSICE.NewTIPOLAKSICERow()
			rowTIPOLAKSICE("IDTIPOLAKSICE") = dsDefault.Db.GetInt32(reader, 0)
			' A null name leaves the column DBNull in the new row.
			If Not reader.IsDBNull(1) Then rowTIPOLAKSICE("NAZIVTIPOLAKSICE") = dsDefault.Db.GetString(reader, 1)
			TIPOLAKSICESet.TIPOLAKSICE.AddTIPOLAKSICERow(rowTIPOLAKSICE)
			command.HasMoreRows = reader.Read()
		Loop
		TIPOLAKSICESet.TIPOLAKSICE.EndLoadData()
		reader.Close()
		dsDefault.CloseConnection(connSelect)
	End Sub

	''' <summary>
	''' A deleted row gives no current values, so its original values are kept in a copy for the DELETE.
	''' </summary>
	Private Sub ReadRowTIPOLAKSICE()
		' The mode is taken from the row state before the row may be replaced by its copy below.
		Gx_mode = Mode.FromRowState(rowTIPOLAKSICE.RowState)
		If (rowTIPOLAKSICE.RowState <> DataRowState.Added) Then
			' The Original version is the value as last read or accepted, which is what the
			' concurrency check compares against the database.
			m__NAZIVTIPOLAKSICEOriginal = rowTIPOLAKSICE("NAZIVTIPOLAKSICE", DataRowVersion.Original)
		Else
			' An added row has no Original version, so its current value is taken instead.
			m__NAZIVTIPOLAKSICEOriginal = rowTIPOLAKSICE("NAZIVTIPOLAKSICE")
		End If
		_Gxremove = (rowTIPOLAKSICE.RowState = DataRowState.Deleted)
		If _Gxremove Then
			' From here on, the field refers to the copy, so Delete takes the id from the original
			' values.
			rowTIPOLAKSICE = CType(DataSetUtil.CloneOriginalDataRow(rowTIPOLAKSICE), TIPOLAKSICEDataSet.TIPOLAKSICERow)
		End If
	End Sub

	''' <summary>
	''' For a change or a deletion the stored row is read under UPDLOCK and compared with the values it
	''' had when it was read; a missing row counts as changed.
	''' </summary>
	Private Sub CheckOptimisticConcurrencyTIPOLAKSICE()
		If (Gx_mode <> StatementType.Insert) Then
			' The WHERE clause matches the id, so only the name is compared. UPDLOCK holds the row
			' inside the Update transaction until it commits or rolls back.
			Dim command As ReadWriteCommand = connDefault.GetCommand("SELECT [IDTIPOLAKSICE], [NAZIVTIPOLAKSICE] FROM [TIPOLAKSICE] (UPDLOCK) WHERE [IDTIPOLAKSICE] = @IDTIPOLAKSICE ", False)
			If command.IDbCommand.Parameters.Count = 0 Then
				command.IDbCommand.Parameters.Add(New SqlParameter("@IDTIPOLAKSICE", SqlDbType.Int))
			End If
			command.SetParameter(0, rowTIPOLAKSICE("IDTIPOLAKSICE"))
			Dim reader As IDataReader = command.FetchData()
			If command.Locked Then
				reader.Close()
				Throw New TIPOLAKSICEDataLockedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "TIPOLAKSICE"))
			End If
			' OrElse skips reading the name when no row came back. Example: the row was read with
			' name "A" and someone has since stored "B", so the change is refused.
			If Not command.HasMoreRows OrElse _
			   Not StringUtil.ObjectStringEquals(m__NAZIVTIPOLAKSICEOriginal, dsDefault.Db.GetString(reader, 1)) Then
				reader.Close()
				Throw New TIPOLAKSICEDataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "TIPOLAKSICE"))
			End If
			reader.Close()
		End If
	End Sub

	Private Sub InsertTIPOLAKSICE()
		' The stored row is read back only when Gx_mode is not Insert.
		CheckOptimisticConcurrencyTIPOLAKSICE()
		Dim command As ReadWriteCommand = connDefault.GetCommand("INSERT INTO [TIPOLAKSICE] ([IDTIPOLAKSICE], [NAZIVTIPOLAKSICE]) VALUES (@IDTIPOLAKSICE, @NAZIVTIPOLAKSICE)", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDTIPOLAKSICE", SqlDbType.Int))
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVTIPOLAKSICE", SqlDbType.NVarChar, 50))
		End If
		command.SetParameter(0, rowTIPOLAKSICE("IDTIPOLAKSICE"))
		command.SetParameter(1, rowTIPOLAKSICE("NAZIVTIPOLAKSICE"))
		command.ExecuteStmt()
		' A duplicate key becomes an exception here, which makes Update roll back every row
		' written so far.
		If command.DupKey Then
			Throw New TIPOLAKSICEDuplicateKeyException(resourceManager.GetString("noupdate"))
		End If
	End Sub

	Private Sub UpdateTIPOLAKSICE()
		CheckOptimisticConcurrencyTIPOLAKSICE()
		Dim command As ReadWriteCommand = connDefault.GetCommand("UPDATE [TIPOLAKSICE] SET [NAZIVTIPOLAKSICE]=@NAZIVTIPOLAKSICE WHERE [IDTIPOLAKSICE] = @IDTIPOLAKSICE", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVTIPOLAKSICE", SqlDbType.NVarChar, 50))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDTIPOLAKSICE", SqlDbType.Int))
		End If
		' The values are set in the order SET, then WHERE. Only the name is written, so the stored
		' id is never changed by this statement.
		command.SetParameter(0, rowTIPOLAKSICE("NAZIVTIPOLAKSICE"))
		command.SetParameter(1, rowTIPOLAKSICE("IDTIPOLAKSICE"))
		command.ExecuteStmt()
	End Sub

	''' <summary>
	''' A row still referred to elsewhere is not deleted: the database refuses it and the table that
	''' refers to it is named in the exception.
	''' </summary>
	Private Sub Delete()
		' The mode is set to Delete so that the concurrency check reads the stored row before the
		' DELETE runs.
		Gx_mode = StatementType.Delete
		CheckOptimisticConcurrencyTIPOLAKSICE()
		Dim command As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [TIPOLAKSICE] WHERE [IDTIPOLAKSICE] = @IDTIPOLAKSICE", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDTIPOLAKSICE", SqlDbType.Int))
		End If
		command.ErrorMask = ErrorMask.ForeignKey
		command.SetParameter(0, rowTIPOLAKSICE("IDTIPOLAKSICE"))
		command.ExecuteStmt()
		If command.ForeignKeyError Then
			' The referring table is looked up only after the database has reported a foreign key
			' failure on this delete.
			CheckDeleteErrorsTIPOLAKSICE()
		End If
	End Sub

	''' <summary>
	''' The tables are looked at in this order and the first that refers to the row is reported.
	''' </summary>
	Private Sub CheckDeleteErrorsTIPOLAKSICE()
		' This lookup uses its own read-only connection with NOLOCK, outside the Update
		' transaction, and that connection is closed before any exception is thrown.
		Dim connOLAKSICEIDTIPOLAKSICE As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim commandOLAKSICEIDTIPOLAKSICE As ReadOnlyCommand = connOLAKSICEIDTIPOLAKSICE.GetCommand("SELECT TOP 1 [IDTIPOLAKSICE] FROM [OLAKSICE] (NOLOCK) WHERE [IDTIPOLAKSICE] = @IDTIPOLAKSICE ", False)
		If commandOLAKSICEIDTIPOLAKSICE.IDbCommand.Parameters.Count = 0 Then
			commandOLAKSICEIDTIPOLAKSICE.IDbCommand.Parameters.Add(New SqlParameter("@IDTIPOLAKSICE", SqlDbType.Int))
		End If
		commandOLAKSICEIDTIPOLAKSICE.SetParameter(0, rowTIPOLAKSICE("IDTIPOLAKSICE"))
		Dim readerOLAKSICEIDTIPOLAKSICE As IDataReader = commandOLAKSICEIDTIPOLAKSICE.FetchData()
		Dim foundOLAKSICEIDTIPOLAKSICE As Boolean = commandOLAKSICEIDTIPOLAKSICE.HasMoreRows
		readerOLAKSICEIDTIPOLAKSICE.Close()
		dsDefault.CloseConnection(connOLAKSICEIDTIPOLAKSICE)
		If foundOLAKSICEIDTIPOLAKSICE Then
			Throw New OLAKSICEInvalidDeleteException(String.Format(resourceManager.GetString("del"), "OLAKSICE"))
		End If
	End Sub

	Protected Sub Cleanup()
		' After this, dsDefault cannot be used until InitializeMembers makes a new store at the
		' next public call.
		dsDefault.Dispose()
	End Sub

	''' <summary>
	''' A transaction placed in the thread's "_Vallevan_Transaction" slot is used when none was set.
	''' </summary>
	Private Sub Initialize()
		resourceManager = Vallevan.Utils.ResourceManager.Instance
		RcdFoundTIPOLAKSICE = 0
		_Gxremove = False
		scmdbuf = ""
		' A transaction set through the property before the call takes priority. Once taken from
		' the thread slot, it stays set on this adapter for its later calls.
		If (Transaction Is Nothing) Then
			Transaction = CType(Thread.GetData(Thread.GetNamedDataSlot("_Vallevan_Transaction")), IDbTransaction)
		End If
	End Sub

	''' <summary>
	''' Thrown by Fill with a key when no row has that id.
	''' </summary>
	Public Class TIPOLAKSICENotFoundException
		Inherits Vallevan.DataNotFoundException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown when the stored row is locked during the concurrency check.
	''' </summary>
	Public Class TIPOLAKSICEDataLockedException
		Inherits Vallevan.DataLockedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown when the stored row is missing or its name differs from the one originally read.
	''' </summary>
	Public Class TIPOLAKSICEDataChangedException
		Inherits Vallevan.DataChangedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown when an insert reports a duplicate key.
	''' </summary>
	Public Class TIPOLAKSICEDuplicateKeyException
		Inherits Vallevan.DuplicateKeyException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown when a row to be deleted is still referred to from OLAKSICE; its message names that
	''' table.
	''' </summary>
	Public Class OLAKSICEInvalidDeleteException
		Inherits Vallevan.InvalidDeleteException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class
End Class
