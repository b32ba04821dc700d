Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Threading

Imports Vallevan.Data
Imports Vallevan.Utils

''' <summary>
''' Reads and writes the RADNOMJESTO table (Radna mjesta).
''' Every public call opens its own DataStore and releases it in Cleanup.
''' </summary>
Public Class RADNOMJESTODataAdapter
	Inherits MarshalByRefObject
	Implements IDataAdapter, IRADNOMJESTODataAdapter

	''' <summary>
	''' The dataset that the current call reads into or writes from. InitializeMembers creates a new
	''' one, and each public call then replaces it with the caller's dataset.
	''' </summary>
	Public RADNOMJESTOSet As RADNOMJESTODataSet
	''' <summary>
	''' Update passes this transaction to GetReadWriteConnection. When it is Nothing, Initialize
	''' fills it from the thread's named data slot.
	''' </summary>
	Public daCurrentTransaction As IDbTransaction
	''' <summary>
	''' The row being processed, shared by the Update loop and the insert, update, delete and
	''' concurrency-check methods. For a deleted row, ReadRowRADNOMJESTO replaces it with a copy of
	''' its original values.
	''' </summary>
	Public rowRADNOMJESTO As RADNOMJESTODataSet.RADNOMJESTORow

	''' <summary>
	''' Set to 0 before each read and to 1 once a row arrives, so FillByIDRADNOMJESTO can tell an
	''' empty result from a found key.
	''' </summary>
	Private RcdFoundRADNOMJESTO As Short
	Private scmdbuf As String
	''' <summary>
	''' True while the current row is a deleted one; Update uses it to choose Delete over
	''' UpdateRADNOMJESTO.
	''' </summary>
	Private _Gxremove As Boolean
	Private dsDefault As DataStore
	Private resourceManager As System.Resources.ResourceManager
	Private connDefault As ReadWriteConnection
	''' <summary>
	''' CheckOptimisticConcurrencyRADNOMJESTO skips its check when this holds StatementType.Insert.
	''' </summary>
	Private Gx_mode As StatementType
	''' <summary>
	''' The stored name as the row had it when read. The concurrency check compares it with the
	''' value currently in the table.
	''' </summary>
	Private m__NAZIVRADNOMJESTOOriginal As Object

	''' <summary>
	''' Each public call runs this first, because Cleanup disposes the DataStore at the end of every
	''' call.
	''' </summary>
	Private Sub InitializeMembers()
		RADNOMJESTOSet = New RADNOMJESTODataSet()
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
	''' The setter discards its value, so the getter keeps returning Passthrough.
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
	''' A new empty collection is returned on each get, so mappings added to it are not kept.
	''' </summary>
	Public ReadOnly Property TableMappings() As ITableMappingCollection Implements IDataAdapter.TableMappings
		Get
			Return New System.Data.Common.DataTableMappingCollection()
		End Get
	End Property

	''' <summary>
	''' The schemaType argument is not used, and nothing is read from the database; the dataset's
	''' own tables are returned as an array.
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
	Public Overridable Function FillByIDRADNOMJESTO(ByVal dataSet As RADNOMJESTODataSet, ByVal iDRADNOMJESTO As Integer) As Boolean Implements IRADNOMJESTODataAdapter.FillByIDRADNOMJESTO
		' InitializeMembers creates a fresh dataset, but the next line swaps it for the caller's,
		' so rows are added to the caller's tables.
		InitializeMembers()
		RADNOMJESTOSet = dataSet
		Try
			' With startRow 0 and maxRows -1, LoadDataRADNOMJESTO builds the unpaged query with
			' WHERE T1.[IDRADNOMJESTO] = @IDRADNOMJESTO.
			LoadDataRADNOMJESTO("IDRADNOMJESTO", iDRADNOMJESTO, 0, -1)
			' AcceptChanges marks every row in the dataset unchanged, including any pending
			' changes the caller had, so a later Update does not write the loaded rows back as
			' inserts.
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		' The flag keeps its value after Cleanup, so reading it here is still valid.
		Return (RcdFoundRADNOMJESTO <> 0)
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As RADNOMJESTODataSet, ByVal iDRADNOMJESTO As Integer) As Integer Implements IRADNOMJESTODataAdapter.Fill
		If Not FillByIDRADNOMJESTO(dataSet, iDRADNOMJESTO) Then
			' resourceManager was set by Initialize during FillByIDRADNOMJESTO, so the message
			' lookup works here.
			Throw New RADNOMJESTONotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "RADNOMJESTO"))
		End If
		Return 0
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As RADNOMJESTODataSet) As Integer Implements IRADNOMJESTODataAdapter.Fill
		Return FillPage(dataSet, 0, -1)
	End Function

	''' <summary>
	''' The cast requires the argument to be a RADNOMJESTODataSet; another DataSet type makes CType
	''' throw an InvalidCastException.
	''' </summary>
	Public Overridable Overloads Function Fill(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Fill, IRADNOMJESTODataAdapter.Fill
		Return Fill(CType(dataSet, RADNOMJESTODataSet))
	End Function

	''' <summary>
	''' startRow rows are skipped and at most maxRows read, in key order; a negative maxRows reads all.
	''' </summary>
	Public Overridable Function FillPage(ByVal dataSet As RADNOMJESTODataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IRADNOMJESTODataAdapter.FillPage
		InitializeMembers()
		RADNOMJESTOSet = dataSet
		Try
			LoadDataRADNOMJESTO(Nothing, Nothing, startRow, maxRows)
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		Return 0
	End Function

	Public Overridable Function GetRecordCount() As Integer Implements IRADNOMJESTODataAdapter.GetRecordCount
		InitializeMembers()
		Dim connCount As ReadOnlyConnection = Nothing
		Try
			connCount = dsDefault.GetReadOnlyConnection()
			' NOLOCK reads without shared locks, so the count can include uncommitted rows.
			Dim command As ReadOnlyCommand = connCount.GetCommand("SELECT COUNT(*) FROM [RADNOMJESTO] (NOLOCK)", False)
			Dim reader As IDataReader = command.FetchData()
			Dim recordCount As Integer = 0
			' The result stays 0 when no row comes back or the count is NULL.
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
	Public Overridable Overloads Function Update(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Update, IRADNOMJESTODataAdapter.Update
		' Rows are written in table order; each changed row is sent to insert, delete or update
		' depending on its state.
		InitializeMembers()
		connDefault = dsDefault.GetReadWriteConnection(daCurrentTransaction)
		RADNOMJESTOSet = CType(dataSet, RADNOMJESTODataSet)
		If (Not (RADNOMJESTOSet) Is Nothing) Then
			Try
				connDefault.BeginTransaction()
				For Each rowRADNOMJESTO In RADNOMJESTOSet.RADNOMJESTO
					' Unchanged rows are skipped, so only changed rows are written.
					If (Helpers.IsRowChanged(rowRADNOMJESTO)) Then
						ReadRowRADNOMJESTO()
						' An Added row is inserted first; otherwise the deleted flag set by
						' ReadRowRADNOMJESTO chooses between Delete and UpdateRADNOMJESTO.
						If (rowRADNOMJESTO.RowState = DataRowState.Added) Then
							InsertRADNOMJESTO()
						ElseIf _Gxremove Then
							Delete()
						Else
							UpdateRADNOMJESTO()
						End If
					End If
				Next
				' AcceptChanges runs only after Commit succeeds, so on a rollback the rows keep
				' their Added, Modified or Deleted states and can be sent again.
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
			' resourceManager was already set by InitializeMembers, so the message is available
			' even though the dataset is Nothing.
			Throw New ArgumentException(resourceManager.GetString("nulldset"))
		End If
		Return 0
	End Function

#End Region

	''' <summary>
	''' The WHERE condition of a read: by one column when one is given.
	''' </summary>
	Private Function ConditionRADNOMJESTO(ByVal byColumn As String, ByVal prefix As String) As String
		' With byColumn "IDRADNOMJESTO" and prefix "T1." the result is "T1.[IDRADNOMJESTO] =
		' @IDRADNOMJESTO". With byColumn Nothing the result is "", meaning no filter.
		Dim condition As String = ""
		If byColumn IsNot Nothing Then condition = prefix & "[" & byColumn & "] = @" & byColumn
		Return condition
	End Function

	''' <summary>
	''' The parameter is added only when the command has none yet; its value is then always set
	''' through index 0.
	''' </summary>
	Private Sub AddParametersRADNOMJESTO(ByVal command As ReadOnlyCommand, ByVal byColumn As String, ByVal byValue As Object)
		If command.IDbCommand.Parameters.Count = 0 Then
			If byColumn IsNot Nothing Then command.IDbCommand.Parameters.Add(New SqlParameter("@" & byColumn, byValue))
		End If
		If byColumn IsNot Nothing Then command.SetParameter(0, byValue)
	End Sub

	''' <summary>
	''' For a later page the nested TOP queries drop the first startRow keys, then take the next maxRows.
	''' </summary>
	Private Sub LoadDataRADNOMJESTO(ByVal byColumn As String, ByVal byValue As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
		' The bare condition is used inside the subqueries, where T1 is not in scope; the
		' T1-prefixed one is used in the outer select.
		Dim condition As String = ConditionRADNOMJESTO(byColumn, "")
		Dim conditionT1 As String = ConditionRADNOMJESTO(byColumn, "T1.")
		If conditionT1.Length > 0 Then conditionT1 = " WHERE " & conditionT1
		Dim columns As String = " T1.[IDRADNOMJESTO], T1.[NAZIVRADNOMJESTO] FROM [RADNOMJESTO] T1 (NOLOCK)"
		' A negative maxRows selects every matching row in key order, with no TOP clause.
		If maxRows < 0 Then
			scmdbuf = "SELECT" & columns & conditionT1 & " ORDER BY T1.[IDRADNOMJESTO]"
		ElseIf startRow = 0 Then
			scmdbuf = "SELECT TOP " & maxRows.ToString & columns & conditionT1 & " ORDER BY T1.[IDRADNOMJESTO]"
		Else
			Dim inner As String = ""
			If condition.Length > 0 Then inner = " WHERE " & condition
			' The trailing " AND " lets the optional key filter be placed in front of the NOT IN
			' test.
			If condition.Length > 0 Then condition &= " AND "
			' Example: startRow 20, maxRows 10, no filter. The innermost query takes the first 20
			' keys, the middle query takes the first 10 keys not among them, and the outer query
			' returns those rows, which are the 21st to 30th rows in key order.
			scmdbuf = "SELECT" & columns & " WHERE T1.[IDRADNOMJESTO] IN (SELECT TOP " & maxRows.ToString & " [IDRADNOMJESTO] FROM [RADNOMJESTO] (NOLOCK) WHERE " & condition & "[IDRADNOMJESTO] NOT IN (SELECT TOP " & startRow.ToString & " [IDRADNOMJESTO] FROM [RADNOMJESTO] (NOLOCK)" & inner & " ORDER BY [IDRADNOMJESTO]) ORDER BY [IDRADNOMJESTO]) ORDER BY T1.[IDRADNOMJESTO]"
		End If
		Dim connSelect As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim command As ReadOnlyCommand = connSelect.GetCommand(scmdbuf, False)
		AddParametersRADNOMJESTO(command, byColumn, byValue)
		Dim reader As IDataReader = command.FetchData()
		RcdFoundRADNOMJESTO = 0
		' BeginLoadData turns off notifications and constraint checks while rows are added;
		' EndLoadData turns them back on and checks the constraints.
		RADNOMJESTOSet.RADNOMJESTO.BeginLoadData()
		Do While command.HasMoreRows
			RcdFoundRADNOMJESTO = 1
			rowRADNOMJESTO = RADNOMJESTOSet.RADNOMJESTO.NewRADNOMJESTORow()
			rowRADNOMJESTO("IDRADNOMJESTO") = dsDefault.Db.GetInt32(reader, 0)
			' A NULL name is not assigned, so the column keeps its default value.
			If Not reader.IsDBNull(1) Then rowRADNOMJESTO("NAZIVRADNOMJESTO") = dsDefault.Db.GetString(reader, 1)
			RADNOMJESTOSet.RADNOMJESTO.AddRADNOMJESTORow(rowRADNOMJESTO)
			' The loop ends when reader.Read returns False, because its result is stored in
			' HasMoreRows.
			command.HasMoreRows = reader.Read()
		Loop
		RADNOMJESTOSet.RADNOMJESTO.EndLoadData()
		reader.Close()
		dsDefault.CloseConnection(connSelect)
	End Sub

	''' <summary>
	''' A deleted row gives no current values, so its original values are kept in a copy for the DELETE.
	''' </summary>
	Private Sub ReadRowRADNOMJESTO()
		Gx_mode = Mode.FromRowState(rowRADNOMJESTO.RowState)
		If (rowRADNOMJESTO.RowState <> DataRowState.Added) Then
			' An Added row has no Original version, so only the other states read it. Deleted and
			' modified rows give the value as it was loaded.
			m__NAZIVRADNOMJESTOOriginal = rowRADNOMJESTO("NAZIVRADNOMJESTO", DataRowVersion.Original)
		Else
			m__NAZIVRADNOMJESTOOriginal = rowRADNOMJESTO("NAZIVRADNOMJESTO")
		End If
		_Gxremove = (rowRADNOMJESTO.RowState = DataRowState.Deleted)
		If _Gxremove Then
			' A deleted row's current values cannot be read, so the clone of its original values
			' supplies IDRADNOMJESTO for the DELETE and the reference check.
			rowRADNOMJESTO = CType(DataSetUtil.CloneOriginalDataRow(rowRADNOMJESTO), RADNOMJESTODataSet.RADNOMJESTORow)
		End If
	End Sub

	''' <summary>
	''' For a change or a deletion the stored row is read under UPDLOCK and compared with the values it
	''' had when it was read; a missing row counts as changed.
	''' </summary>
	Private Sub CheckOptimisticConcurrencyRADNOMJESTO()
		If (Gx_mode <> StatementType.Insert) Then
			' UPDLOCK takes an update lock on the row inside the write transaction before it is
			' compared and written.
			Dim command As ReadWriteCommand = connDefault.GetCommand("SELECT [IDRADNOMJESTO], [NAZIVRADNOMJESTO] FROM [RADNOMJESTO] (UPDLOCK) WHERE [IDRADNOMJESTO] = @IDRADNOMJESTO ", False)
			If command.IDbCommand.Parameters.Count = 0 Then
				command.IDbCommand.Parameters.Add(New SqlParameter("@IDRADNOMJESTO", SqlDbType.Int))
			End If
			command.SetParameter(0, rowRADNOMJESTO("IDRADNOMJESTO"))
			Dim reader As IDataReader = command.FetchData()
			If command.Locked Then
				reader.Close()
				Throw New RADNOMJESTODataLockedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "RADNOMJESTO"))
			End If
			' OrElse skips reading column 1 when the row is gone. Example: loaded with name "A"
			' but now stored as "B", the check throws DataChanged and Update rolls back.
			If Not command.HasMoreRows OrElse _
			   Not StringUtil.ObjectStringEquals(m__NAZIVRADNOMJESTOOriginal, dsDefault.Db.GetString(reader, 1)) Then
				reader.Close()
				Throw New RADNOMJESTODataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "RADNOMJESTO"))
			End If
			reader.Close()
		End If
	End Sub

	Private Sub InsertRADNOMJESTO()
		' The check runs only when Gx_mode is not StatementType.Insert.
		CheckOptimisticConcurrencyRADNOMJESTO()
		Dim command As ReadWriteCommand = connDefault.GetCommand("INSERT INTO [RADNOMJESTO] ([IDRADNOMJESTO], [NAZIVRADNOMJESTO]) VALUES (@IDRADNOMJESTO, @NAZIVRADNOMJESTO)", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDRADNOMJESTO", SqlDbType.Int))
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVRADNOMJESTO", SqlDbType.NVarChar, 50))
		End If
		command.SetParameter(0, rowRADNOMJESTO("IDRADNOMJESTO"))
		command.SetParameter(1, rowRADNOMJESTO("NAZIVRADNOMJESTO"))
		command.ExecuteStmt()
		' The exception reaches the Catch in Update, which rolls back every row already written in
		' this call.
		If command.DupKey Then
			Throw New RADNOMJESTODuplicateKeyException(resourceManager.GetString("noupdate"))
		End If
	End Sub

	Private Sub UpdateRADNOMJESTO()
		' The check has just read and locked the stored row with UPDLOCK on the same connection
		' before this write.
		CheckOptimisticConcurrencyRADNOMJESTO()
		Dim command As ReadWriteCommand = connDefault.GetCommand("UPDATE [RADNOMJESTO] SET [NAZIVRADNOMJESTO]=@NAZIVRADNOMJESTO WHERE [IDRADNOMJESTO] = @IDRADNOMJESTO", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVRADNOMJESTO", SqlDbType.NVarChar, 50))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDRADNOMJESTO", SqlDbType.Int))
		End If
		command.SetParameter(0, rowRADNOMJESTO("NAZIVRADNOMJESTO"))
		command.SetParameter(1, rowRADNOMJESTO("IDRADNOMJESTO"))
		command.ExecuteStmt()
	End Sub

	''' <summary>
	''' A row still referred to by an employee is not deleted: RADNIK has no foreign key to it, so RADNIK
	''' is looked at before the delete, and named in the exception.
	''' </summary>
	Private Sub Delete()
		' The mode is set directly so the concurrency check always runs for a delete.
		Gx_mode = StatementType.Delete
		CheckOptimisticConcurrencyRADNOMJESTO()
		Dim command As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [RADNOMJESTO] WHERE [IDRADNOMJESTO] = @IDRADNOMJESTO", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDRADNOMJESTO", SqlDbType.Int))
		End If
		command.ErrorMask = ErrorMask.ForeignKey
		command.SetParameter(0, rowRADNOMJESTO("IDRADNOMJESTO"))
		' A referencing RADNIK row makes this throw before the DELETE runs. After a foreign-key
		' error the lookup runs again, and the error is reported only if that second lookup finds
		' a row.
		CheckDeleteErrorsRADNOMJESTO()
		command.ExecuteStmt()
		If command.ForeignKeyError Then
			CheckDeleteErrorsRADNOMJESTO()
		End If
	End Sub

	''' <summary>
	''' The tables are looked at in this order and the first that refers to the row is reported.
	''' </summary>
	Private Sub CheckDeleteErrorsRADNOMJESTO()
		' The lookup uses its own read-only connection with NOLOCK rather than the write
		' transaction's connection.
		Dim connRADNIKIDRADNOMJESTO As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim commandRADNIKIDRADNOMJESTO As ReadOnlyCommand = connRADNIKIDRADNOMJESTO.GetCommand("SELECT TOP 1 [IDRADNOMJESTO] FROM [RADNIK] (NOLOCK) WHERE [IDRADNOMJESTO] = @IDRADNOMJESTO ", False)
		If commandRADNIKIDRADNOMJESTO.IDbCommand.Parameters.Count = 0 Then
			commandRADNIKIDRADNOMJESTO.IDbCommand.Parameters.Add(New SqlParameter("@IDRADNOMJESTO", SqlDbType.Int))
		End If
		commandRADNIKIDRADNOMJESTO.SetParameter(0, rowRADNOMJESTO("IDRADNOMJESTO"))
		Dim readerRADNIKIDRADNOMJESTO As IDataReader = commandRADNIKIDRADNOMJESTO.FetchData()
		Dim foundRADNIKIDRADNOMJESTO As Boolean = commandRADNIKIDRADNOMJESTO.HasMoreRows
		readerRADNIKIDRADNOMJESTO.Close()
		dsDefault.CloseConnection(connRADNIKIDRADNOMJESTO)
		If foundRADNIKIDRADNOMJESTO Then
			Throw New RADNIKInvalidDeleteException(String.Format(resourceManager.GetString("del"), "RADNIK"))
		End If
	End Sub

	''' <summary>
	''' The DataStore is disposed here; a later call works again only because every public method
	''' runs InitializeMembers first.
	''' </summary>
	Protected Sub Cleanup()
		dsDefault.Dispose()
	End Sub

	''' <summary>
	''' A transaction placed in the thread's "_Vallevan_Transaction" slot is used when none was set.
	''' </summary>
	Private Sub Initialize()
		resourceManager = Vallevan.Utils.ResourceManager.Instance
		RcdFoundRADNOMJESTO = 0
		_Gxremove = False
		scmdbuf = ""
		If (Transaction Is Nothing) Then
			' The slot value must be an IDbTransaction or Nothing, otherwise CType throws an
			' InvalidCastException.
			Transaction = CType(Thread.GetData(Thread.GetNamedDataSlot("_Vallevan_Transaction")), IDbTransaction)
		End If
	End Sub

	''' <summary>
	''' Each nested exception class only passes its message to its Vallevan base type; callers can
	''' catch either the specific class or the base.
	''' </summary>
	Public Class RADNOMJESTONotFoundException
		Inherits Vallevan.DataNotFoundException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class RADNOMJESTODataLockedException
		Inherits Vallevan.DataLockedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class RADNOMJESTODataChangedException
		Inherits Vallevan.DataChangedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class RADNOMJESTODuplicateKeyException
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
