''' <summary>
''' Loads, counts and saves PLANNABAVE records through Vallevan. Fills are cached, and saves run in
''' one transaction with a concurrency check.
''' </summary>
Public Class PLANNABAVEDataAdapter
	Inherits MarshalByRefObject
	Implements System.Data.IDataAdapter, IPLANNABAVEDataAdapter

	''' <summary>
	''' Dataset that the current call reads into or saves from; InitializeMembers resets it to an
	''' empty set, and each Fill or Update then points it at the caller's dataset.
	''' </summary>
	Public PLANNABAVESet As PLANNABAVEDataSet
	''' <summary>
	''' Passed to GetReadWriteConnection in Update; when Nothing at Initialize time it is taken from
	''' the thread's data slot, and once set it stays on this instance for later calls.
	''' </summary>
	Public daCurrentTransaction As System.Data.IDbTransaction


	''' <summary>
	''' Row currently being worked on: fills write column values into it before adding it to the
	''' table, and Update points it at each changed row in turn.
	''' </summary>
	Public rowPLANNABAVE As PLANNABAVEDataSet.PLANNABAVERow
	''' <summary>
	''' Created by GetFillParameters; once its first Value is set, Fill(dataSet) loads that one key
	''' instead of the whole table.
	''' </summary>
	Public fillDataParameters() As System.Data.SqlClient.SqlParameter

	Public Overloads Property Transaction() As System.Data.IDbTransaction
		Get
			Return Me.daCurrentTransaction
		End Get
		Set(ByVal Value As System.Data.IDbTransaction)
			Me.daCurrentTransaction = Value
		End Set
	End Property

	''' <summary>
	''' Always reports Passthrough; the setter keeps nothing, so assigned values have no effect.
	''' </summary>
	Public Property MissingMappingAction() As System.Data.MissingMappingAction Implements System.Data.IDataAdapter.MissingMappingAction
		Get
			Return System.Data.MissingMappingAction.Passthrough
		End Get
		Set(ByVal Value As System.Data.MissingMappingAction)
		End Set
	End Property

	''' <summary>
	''' Always reports Ignore; the setter keeps nothing.
	''' </summary>
	Public Property MissingSchemaAction() As System.Data.MissingSchemaAction Implements System.Data.IDataAdapter.MissingSchemaAction
		Get
			Return System.Data.MissingSchemaAction.Ignore
		End Get
		Set(ByVal Value As System.Data.MissingSchemaAction)
		End Set
	End Property

	''' <summary>
	''' A new, empty collection is built on every read, so mappings added to it are not kept and
	''' play no part in any fill.
	''' </summary>
	Public ReadOnly Property TableMappings() As System.Data.ITableMappingCollection Implements System.Data.IDataAdapter.TableMappings
		Get
			Return New System.Data.Common.DataTableMappingCollection
		End Get
	End Property

	''' <summary>
	''' Raised after each insert, update or delete statement has run, with the row and its statement
	''' type.
	''' </summary>
	Public Event PLANNABAVEUpdated As PLANNABAVEUpdateEventHandler
	''' <summary>
	''' Raised through AfterConfirmPlannabave before each write statement, once the concurrency
	''' check has passed.
	''' </summary>
	Public Event PLANNABAVEUpdating As PLANNABAVEUpdateEventHandler

	''' <summary>
	''' Set to 1 when the last read found a row and 0 otherwise; fill loops stop on 0, and
	''' FillByIDPLANNABAVE turns it into its result.
	''' </summary>
	Private RcdFound14 As Short
	''' <summary>
	''' SQL text built by ScanStartPlannabave for the scan it is about to run.
	''' </summary>
	Private scmdbuf As String
	''' <summary>
	''' Set by ReadRowPlannabave for rows marked Deleted; Update uses it to send the row to Delete.
	''' </summary>
	Private _Gxremove As Boolean
	''' <summary>
	''' Built anew by each InitializeMembers and disposed by Cleanup, so every public call uses a
	''' store of its own.
	''' </summary>
	Private dsDefault As Vallevan.Data.DataStore
	Private resourceManager As System.Resources.ResourceManager
	Private connPLANNABAVESelect1 As Vallevan.Data.ReadOnlyConnection
	Private cmPLANNABAVESelect1 As Vallevan.Data.ReadOnlyCommand
	Private PLANNABAVESelect1 As System.Data.IDataReader
	Private connDefault As Vallevan.Data.ReadWriteConnection
	Private connPLANNABAVESelect4 As Vallevan.Data.ReadOnlyConnection
	Private cmPLANNABAVESelect4 As Vallevan.Data.ReadOnlyCommand
	Private PLANNABAVESelect4 As System.Data.IDataReader
	''' <summary>
	''' Statement type of the row being saved; the concurrency check skips its read when this is
	''' Insert, and Updating handlers receive it.
	''' </summary>
	Private Gx_mode As System.Data.StatementType
	Private sMode14 As System.Data.StatementType
	''' <summary>
	''' Name and amount as they were when the row was loaded; the concurrency check compares them
	''' with the database before writing.
	''' </summary>
	Private [m__NAZIVPLANNABAVEOriginal] As Object
	Private [m__IZNOSPLANNABAVEOriginal] As Object

	''' <summary>
	''' Carries the affected row and statement type to Updating and Updated handlers; a handler may
	''' replace Row.
	''' </summary>
	Public Class PLANNABAVEEventArgs
		Inherits EventArgs

		Public _statementType As System.Data.StatementType
		Public _dataRow As PLANNABAVEDataSet.PLANNABAVERow

		Public Sub New(ByVal row As PLANNABAVEDataSet.PLANNABAVERow, ByVal statementType As System.Data.StatementType)
			MyBase.New()
			_dataRow = row
			_statementType = statementType
		End Sub

		Public ReadOnly Property StatementType() As System.Data.StatementType
			Get
				Return _statementType
			End Get
		End Property

		Public Property Row() As PLANNABAVEDataSet.PLANNABAVERow
			Get
				Return _dataRow
			End Get
			Set(ByVal Value As PLANNABAVEDataSet.PLANNABAVERow)
				_dataRow = Value
			End Set
		End Property
	End Class


	''' <summary>
	''' Each exception derives from its Vallevan base, so callers can catch either the specific type
	''' or the base type. The protected constructor lets it be deserialized across remoting
	''' boundaries.
	''' </summary>
	<Serializable()> _
	Public Class PLANNABAVENotFoundException
		Inherits Vallevan.DataNotFoundException

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(ByVal message As String, ByVal inner As Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class

	''' <summary>
	''' Thrown by the concurrency check when the row it reads under UPDLOCK is reported as locked.
	''' </summary>
	<Serializable()> _
	Public Class PLANNABAVEDataLockedException
		Inherits Vallevan.DataLockedException

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(ByVal message As String, ByVal inner As Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class

	''' <summary>
	''' Thrown when the stored row is gone or its name or amount differ from the values read at load
	''' time.
	''' </summary>
	<Serializable()> _
	Public Class PLANNABAVEDataChangedException
		Inherits Vallevan.DataChangedException

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(ByVal message As String, ByVal inner As Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class

	''' <summary>
	''' Thrown when an insert reports a duplicate key.
	''' </summary>
	<Serializable()> _
	Public Class PLANNABAVEDuplicateKeyException
		Inherits Vallevan.DuplicateKeyException

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(ByVal message As String, ByVal inner As Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class

	''' <summary>
	''' Thrown when a delete is refused because GKPLANNABAVE rows still refer to the key.
	''' </summary>
	<Serializable()> _
	Public Class GKPLANNABAVEInvalidDeleteException
		Inherits Vallevan.InvalidDeleteException

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(ByVal message As String, ByVal inner As Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class


	''' <summary>
	''' Initialize must run first so the resource manager and transaction are ready before any
	''' query; the new DataStore gives the call its own connections.
	''' </summary>
	Private Sub InitializeMembers()
		PLANNABAVESet = New PLANNABAVEDataSet
		Initialize()
		dsDefault = New Vallevan.Data.DataStore(New Vallevan.Data.SqlServerHandler, Configuration.ConnectionString)
	End Sub

	''' <summary>
	''' Returns the dataset's existing tables without reading schema from the database, and
	''' schemaType is not used; an empty dataset gives a zero-length array.
	''' </summary>
	Public Overloads Overridable Function FillSchema(ByVal dataSet As System.Data.DataSet, ByVal schemaType As System.Data.SchemaType) As System.Data.DataTable() Implements System.Data.IDataAdapter.FillSchema
		Dim tables(dataSet.Tables.Count - 1) As DataTable
		dataSet.Tables.CopyTo(tables, 0)
		Return tables
	End Function

	''' <summary>
	''' Reads the key from the IDPLANNABAVE column and fills by it, so it throws
	''' PLANNABAVENotFoundException when no row has that key.
	''' </summary>
	Public Overloads Overridable Function Fill(ByVal dataSet As PLANNABAVEDataSet, ByVal dataRecord As System.Data.IDataRecord) As Integer
		Return Fill(dataSet, CType(dataRecord.Item("IDPLANNABAVE"), Integer))
	End Function

	Public Overloads Overridable Function Fill(ByVal dataSet As PLANNABAVEDataSet, ByVal dataRecord As System.Data.DataRow) As Integer
		Return Fill(dataSet, CType(dataRecord.Item("IDPLANNABAVE"), Integer))
	End Function

	Public Overloads Overridable Function FillByIDPLANNABAVE(ByVal dataSet As PLANNABAVEDataSet, _
	ByVal iDPLANNABAVE As Integer) As Boolean Implements IPLANNABAVEDataAdapter.FillByIDPLANNABAVE
		' When Retrieve reports a hit for this method name, parameter name and key, the database
		' is not touched and True is returned.
		Dim cache As Vallevan.Caching.Cache = EnterpriseLibrary.Instance.GetCache()
		If Not cache.Retrieve(dataSet, "FillByIDPLANNABAVE", _
				Vallevan.Caching.FillMethod.FillBy, _
					New String() {"IDPLANNABAVE"}, _
					New Object() {iDPLANNABAVE}) Then
			' Must come before the assignment below, because InitializeMembers replaces
			' PLANNABAVESet with an empty set.
			InitializeMembers()
			PLANNABAVESet = dataSet
			' Holds only the key until GetByPrimaryKey fills in the rest; it joins the table only
			' if a row is found.
			rowPLANNABAVE = PLANNABAVESet.PLANNABAVE.NewPLANNABAVERow
			rowPLANNABAVE.IDPLANNABAVE = iDPLANNABAVE
			Try
				LoadTablePlannabave()
				' Marks the loaded rows Unchanged so a later Update does not insert them again.
				dataSet.AcceptChanges()
				' Only hits are cached, so a missing key reaches the database on every call; for
				' example, key 7 absent leaves RcdFound14 at 0, adds no row and returns False.
				If RcdFound14 <> 0 Then
					cache.Add(dataSet, "FillByIDPLANNABAVE", _
						Vallevan.Caching.FillMethod.FillBy, _
							New String() {"IDPLANNABAVE"}, _
							New Object() {iDPLANNABAVE}, Configuration.Cache.PrettyOften)
				End If
			Finally
				' Disposes the DataStore even when the load throws.
				Cleanup()
			End Try
			If RcdFound14 = 0 Then
				Return False
			End If
		End If
		Return True
	End Function
	''' <summary>
	''' Turns a False result into PLANNABAVENotFoundException with the "inex" message; on success it
	''' returns 0, not a row count.
	''' </summary>
	Public Overloads Overridable Function Fill(ByVal dataSet As PLANNABAVEDataSet, ByVal iDPLANNABAVE As Integer) As Integer Implements IPLANNABAVEDataAdapter.Fill
		If Not FillByIDPLANNABAVE(dataSet, iDPLANNABAVE) Then
			Throw New PLANNABAVENotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "PLANNABAVE"))
		End If
		Return 0
	End Function
	Public Overloads Overridable Function Fill(ByVal dataSet As PLANNABAVEDataSet) As Integer Implements IPLANNABAVEDataAdapter.Fill
		' Used when a caller filled in the parameter from GetFillParameters. Its Value text is
		' parsed as the key, so it must hold an integer.
		If Not fillDataParameters Is Nothing AndAlso Not fillDataParameters(0).Value Is Nothing Then
			' Integer.Parse throws FormatException unless the Value text is an integer; the inner
			' result is dropped and 0 returned.
			Fill(dataSet, Integer.Parse(fillDataParameters(0).Value.ToString))
		Else
			' Whole-table fill, cached under "Fill" with empty key lists.
			Dim cache As Vallevan.Caching.Cache = EnterpriseLibrary.Instance.GetCache()
			If Not cache.Retrieve(dataSet, "Fill", _
					Vallevan.Caching.FillMethod.Fill, _
						New String() {}, _
						New Object() {}) Then
				Try
					InitializeMembers()
					PLANNABAVESet = dataSet
					' A maxRows of -1 selects every row with no TOP, and the load loop never stops
					' on count because its counter never equals -1.
					LoadChildPlannabave(0, -1)
					dataSet.AcceptChanges()
					cache.Add(dataSet, "Fill", _
						Vallevan.Caching.FillMethod.Fill, _
							New String() {}, _
						New Object() {}, Configuration.Cache.PrettyOften)
				Finally
					Cleanup()
				End Try
			End If
		End If
		Return 0
	End Function
	''' <summary>
	''' A typed dataset is filled directly; any other dataset gets a fresh typed set filled and
	''' merged into it, with tables matched by name.
	''' </summary>
	Public Overloads Overridable Function Fill(ByVal dataSet As System.Data.DataSet) As Integer Implements System.Data.IDataAdapter.Fill, IPLANNABAVEDataAdapter.Fill
		Me.PLANNABAVESet = TryCast(dataSet, PLANNABAVEDataSet)
		If Not (Me.PLANNABAVESet Is Nothing) Then
			Return Fill(PLANNABAVESet)
		End If
		Me.PLANNABAVESet = New PLANNABAVEDataSet
		Fill(Me.PLANNABAVESet)
		dataSet.Merge(Me.PLANNABAVESet)
		Return 0
	End Function

	''' <summary>
	''' The cache key includes startRow and maxRows, so each page is cached apart; startRow 20 and
	''' maxRows 10 loads the 21st to 30th rows ordered by IDPLANNABAVE.
	''' </summary>
	Public Overloads Overridable Function FillPage(ByVal dataSet As PLANNABAVEDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IPLANNABAVEDataAdapter.FillPage
		Dim cache As Vallevan.Caching.Cache = EnterpriseLibrary.Instance.GetCache()
		If Not cache.Retrieve(dataSet, "FillPage", _
				Vallevan.Caching.FillMethod.FillPage, _
					New String() {}, _
					New Object() {}, _
					startRow, _
					maxRows) Then
			InitializeMembers()
			PLANNABAVESet = dataSet
			Try
				LoadChildPlannabave(startRow, maxRows)
				dataSet.AcceptChanges()
				cache.Add(dataSet, "FillPage", _
					Vallevan.Caching.FillMethod.FillPage, _
						New String() {}, _
					New Object() {}, _
						startRow, _
						maxRows, Configuration.Cache.PrettyOften)
			Finally
				Cleanup()
			End Try
		End If
		Return 0
	End Function

	''' <summary>
	''' Goes to the database each time, since no cache is used here.
	''' </summary>
	Public Overridable Function GetRecordCount() As Integer Implements IPLANNABAVEDataAdapter.GetRecordCount
		InitializeMembers()
		Try
			Return GetInternalRecordCount()
		Finally
			Cleanup()
		End Try
	End Function

	Private Function GetInternalRecordCount() As Integer
		connPLANNABAVESelect1 = dsDefault.GetReadOnlyConnection
		Dim recordCount As Integer
		PLANNABAVESelect1 = Nothing
		Try
			' NOLOCK reads without shared locks, so the count can include uncommitted rows.
			cmPLANNABAVESelect1 = connPLANNABAVESelect1.GetCommand("SELECT COUNT(*) FROM [PLANNABAVE] (NOLOCK) ", False)
			PLANNABAVESelect1 = cmPLANNABAVESelect1.FetchData
			' A NULL result is treated as 0.
			If PLANNABAVESelect1.IsDBNull(0) Then
				recordCount = 0
			Else
				recordCount = PLANNABAVESelect1.GetInt32(0)
			End If
		Finally
			' Reader and connection are closed even when the query throws.
			If Not PLANNABAVESelect1 Is Nothing Then PLANNABAVESelect1.Close()
			dsDefault.CloseConnection(connPLANNABAVESelect1)
		End Try
		Return recordCount
	End Function
	''' <summary>
	''' One Int parameter named IDPLANNABAVE with no value; the same array comes back on later
	''' calls, so a Value set on it is what Fill(dataSet) later reads.
	''' </summary>
	Public Overridable Function GetFillParameters() As System.Data.IDataParameter() Implements System.Data.IDataAdapter.GetFillParameters
		If fillDataParameters Is Nothing Then
			Dim pparm1 As New System.Data.SqlClient.SqlParameter("IDPLANNABAVE", System.Data.SqlDbType.Int)
			fillDataParameters = New System.Data.SqlClient.SqlParameter() {pparm1}
		End If
		Return fillDataParameters
	End Function

	Public Overloads Overridable Function Update(ByVal dataSet As System.Data.DataSet) As Integer Implements System.Data.IDataAdapter.Update, IPLANNABAVEDataAdapter.Update
		InitializeMembers()
		' CType throws InvalidCastException for any other dataset type; only a Nothing dataset
		' reaches the ArgumentException below.
		Me.PLANNABAVESet = CType(dataSet, PLANNABAVEDataSet)
		If Not (Me.PLANNABAVESet Is Nothing) Then
			Dim plannabaveRow As PlannabaveDataSet.PlannabaveRow

			' The connection joins daCurrentTransaction, so every row saved below commits or rolls
			' back together.
			connDefault = dsDefault.GetReadWriteConnection(Me.daCurrentTransaction)
			Try
				connDefault.BeginTransaction()
				For Each plannabaveRow In Me.PLANNABAVESet.Plannabave
					rowPLANNABAVE = plannabaveRow
					' Unchanged rows are skipped entirely.
					If (Vallevan.Data.Helpers.IsRowChanged(rowPLANNABAVE)) Then
						' Must run before the branch: it sets Gx_mode, the original values and
						' _Gxremove, and swaps in a readable copy for deleted rows.
						ReadRowPlannabave()
						If (rowPLANNABAVE.RowState = DataRowState.Added) Then
							InsertPlannabave()
						Else
							If (_Gxremove) Then
								Delete()
							Else
								UpdatePlannabave()
							End If
						End If
					End If
				Next
				connDefault.Commit()
				' This runs only after the Commit, while the rows still carry their change states.
				EnterpriseLibrary.Instance.GetCache().Update(PLANNABAVESet, Configuration.Cache.PrettyOften)
				' Turns Added and Modified rows into Unchanged and removes Deleted ones from the
				' caller's dataset.
				dataSet.AcceptChanges()
			Catch e As Exception
				' Any failure, including a concurrency or duplicate-key exception, undoes every
				' row written so far in this call.
				connDefault.Rollback()
				Throw e
			Finally
				Cleanup()
			End Try
		Else
			' Reached only when the dataset passed in is Nothing.
			Throw New System.ArgumentException(resourceManager.GetString("nulldset"))
		End If
		Return 0
	End Function

	''' <summary>
	''' The row is added to the table only when GetByPrimaryKey found it.
	''' </summary>
	Private Sub LoadTablePlannabave()
		GetByPrimaryKey()
		If (RcdFound14 = 1) Then
			AddRowPlannabave()
		End If
	End Sub

	Private Sub LoadRowPlannabave()
		AddRowPlannabave()
	End Sub

	''' <summary>
	''' Original values exist only for rows that were loaded, so Added rows use their current
	''' values, since reading the Original version of an Added row throws in ADO.NET.
	''' </summary>
	Private Sub ReadRowPlannabave()
		Gx_mode = Vallevan.Utils.Mode.FromRowState(rowPLANNABAVE.RowState)
		If rowPLANNABAVE.RowState <> DataRowState.Added Then
			[m__NAZIVPLANNABAVEOriginal] = rowPLANNABAVE("NAZIVPLANNABAVE", DataRowVersion.Original)
			[m__IZNOSPLANNABAVEOriginal] = rowPLANNABAVE("IZNOSPLANNABAVE", DataRowVersion.Original)
		Else
			[m__NAZIVPLANNABAVEOriginal] = rowPLANNABAVE("NAZIVPLANNABAVE")
			[m__IZNOSPLANNABAVEOriginal] = rowPLANNABAVE("IZNOSPLANNABAVE")
		End If
		' Current values of a Deleted row cannot be read, so later Item reads go to a clone
		' holding its original values.
		_Gxremove = (rowPLANNABAVE.RowState = DataRowState.Deleted)
		If _Gxremove Then
			rowPLANNABAVE = CType(Vallevan.Utils.DataSetUtil.CloneOriginalDataRow(rowPLANNABAVE), PLANNABAVEDataSet.PLANNABAVERow)
		End If
	End Sub

	Private Sub GetByPrimaryKey()
		Dim cmGetByPrimaryKeyPlannabave1 As Vallevan.Data.ReadOnlyCommand
		Dim connGetByPrimaryKeyPlannabave1 As Vallevan.Data.ReadOnlyConnection = dsDefault.GetReadOnlyConnection
		cmGetByPrimaryKeyPlannabave1 = connGetByPrimaryKeyPlannabave1.GetCommand("SELECT [IDPLANNABAVE], [NAZIVPLANNABAVE], [IZNOSPLANNABAVE] FROM [PLANNABAVE] (NOLOCK) WHERE [IDPLANNABAVE] = @IDPLANNABAVE ", False)
		' Parameters are added only when the command has none, so repeated use does not add a
		' second set.
		If cmGetByPrimaryKeyPlannabave1.IDbCommand.Parameters.Count = 0 Then
			cmGetByPrimaryKeyPlannabave1.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDPLANNABAVE", System.Data.SqlDbType.Int))
		End If
		cmGetByPrimaryKeyPlannabave1.SetParameter(0, rowPLANNABAVE.Item("IDPLANNABAVE"))
		Dim getByPrimaryKeyPlannabave1 As System.Data.IDataReader = cmGetByPrimaryKeyPlannabave1.FetchData
		' Columns are copied by position 0 to 2, matching the order of the SELECT list.
		If cmGetByPrimaryKeyPlannabave1.HasMoreRows Then
			RcdFound14 = 1
			rowPLANNABAVE.Item("IDPLANNABAVE") = dsDefault.Db.GetInt32(getByPrimaryKeyPlannabave1, 0)
			rowPLANNABAVE.Item("NAZIVPLANNABAVE") = dsDefault.Db.GetString(getByPrimaryKeyPlannabave1, 1)
			rowPLANNABAVE.Item("IZNOSPLANNABAVE") = dsDefault.Db.GetDecimal(getByPrimaryKeyPlannabave1, 2)
			sMode14 = Gx_mode
			Gx_mode = System.Data.StatementType.Select
			Gx_mode = sMode14
		Else
			RcdFound14 = 0
		End If
		getByPrimaryKeyPlannabave1.Close()
		dsDefault.CloseConnection(connGetByPrimaryKeyPlannabave1)
	End Sub

	''' <summary>
	''' Runs inside the write transaction; UPDLOCK keeps the row locked until commit or rollback, so
	''' no one can change it between this check and the write that follows.
	''' </summary>
	Private Sub CheckOptimisticConcurrencyPlannabave()
		If Not (Gx_mode = System.Data.StatementType.Insert) Then
			Dim cmCheckOptimisticConcurrencyPlannabave As Vallevan.Data.ReadWriteCommand = _
				connDefault.GetCommand("SELECT [IDPLANNABAVE], [NAZIVPLANNABAVE], [IZNOSPLANNABAVE] FROM [PLANNABAVE] (UPDLOCK) WHERE [IDPLANNABAVE] = @IDPLANNABAVE ", False)
			If cmCheckOptimisticConcurrencyPlannabave.IDbCommand.Parameters.Count = 0 Then
				cmCheckOptimisticConcurrencyPlannabave.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDPLANNABAVE", System.Data.SqlDbType.Int))
			End If
			cmCheckOptimisticConcurrencyPlannabave.SetParameter(0, rowPLANNABAVE.Item("IDPLANNABAVE"))
			Dim checkOptimisticConcurrencyPlannabave As System.Data.IDataReader = cmCheckOptimisticConcurrencyPlannabave.FetchData
			If cmCheckOptimisticConcurrencyPlannabave.Locked Then
				checkOptimisticConcurrencyPlannabave.Close()
				Throw New PLANNABAVEDataLockedException(String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "PLANNABAVE"))
			End If
			' Example: the row was loaded with amount 100.00 and someone else saved 120.00; the
			' amounts differ, DataChanged is thrown and the whole Update rolls back.
			If Not cmCheckOptimisticConcurrencyPlannabave.HasMoreRows OrElse Not (Vallevan.Utils.StringUtil.ObjectStringEquals([m__NAZIVPLANNABAVEOriginal], dsDefault.Db.GetString(checkOptimisticConcurrencyPlannabave, 1)) AndAlso [m__IZNOSPLANNABAVEOriginal].Equals(dsDefault.Db.GetDecimal(checkOptimisticConcurrencyPlannabave, 2))) Then
				checkOptimisticConcurrencyPlannabave.Close()
				Throw New PLANNABAVEDataChangedException(String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "PLANNABAVE"))
			End If
			checkOptimisticConcurrencyPlannabave.Close()
		End If
	End Sub

	''' <summary>
	''' Gx_mode came from the row state in ReadRowPlannabave, and the check below does its read only
	''' when that mode is not Insert.
	''' </summary>
	Private Sub InsertPlannabave()
		CheckOptimisticConcurrencyPlannabave()
		AfterConfirmPlannabave()
		Dim cmInsertPlannabave As Vallevan.Data.ReadWriteCommand = _
			connDefault.GetCommand("INSERT INTO [PLANNABAVE] ([IDPLANNABAVE], [NAZIVPLANNABAVE], [IZNOSPLANNABAVE]) VALUES (@IDPLANNABAVE, @NAZIVPLANNABAVE, @IZNOSPLANNABAVE)", False)
		If cmInsertPlannabave.IDbCommand.Parameters.Count = 0 Then
			cmInsertPlannabave.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDPLANNABAVE", System.Data.SqlDbType.Int))
			cmInsertPlannabave.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@NAZIVPLANNABAVE", System.Data.SqlDbType.NVarChar, 100))
			cmInsertPlannabave.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IZNOSPLANNABAVE", System.Data.SqlDbType.Decimal))
		End If
		cmInsertPlannabave.SetParameter(0, rowPLANNABAVE.Item("IDPLANNABAVE"))
		cmInsertPlannabave.SetParameter(1, rowPLANNABAVE.Item("NAZIVPLANNABAVE"))
		cmInsertPlannabave.SetParameter(2, rowPLANNABAVE.Item("IZNOSPLANNABAVE"))
		cmInsertPlannabave.ExecuteStmt()
		' A duplicate key becomes a typed exception, which rolls back the whole Update.
		If cmInsertPlannabave.DupKey Then
			Throw New PLANNABAVEDuplicateKeyException(resourceManager.GetString("noupdate"))
		End If
		OnPLANNABAVEUpdated(New PLANNABAVEEventArgs(rowPLANNABAVE, System.Data.StatementType.Insert))
		EndLevelPlannabave()
	End Sub

	''' <summary>
	''' The key appears only in WHERE, so it is never changed; parameter indexes follow the order in
	''' which the SET values and the WHERE key were added.
	''' </summary>
	Private Sub UpdatePlannabave()
		CheckOptimisticConcurrencyPlannabave()
		AfterConfirmPlannabave()
		Dim cmUpdatePlannabave As Vallevan.Data.ReadWriteCommand = _
			connDefault.GetCommand("UPDATE [PLANNABAVE] SET [NAZIVPLANNABAVE]=@NAZIVPLANNABAVE, [IZNOSPLANNABAVE]=@IZNOSPLANNABAVE " & " WHERE [IDPLANNABAVE] = @IDPLANNABAVE", False)
		If cmUpdatePlannabave.IDbCommand.Parameters.Count = 0 Then
			cmUpdatePlannabave.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@NAZIVPLANNABAVE", System.Data.SqlDbType.NVarChar, 100))
			cmUpdatePlannabave.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IZNOSPLANNABAVE", System.Data.SqlDbType.Decimal))
			cmUpdatePlannabave.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDPLANNABAVE", System.Data.SqlDbType.Int))
		End If
		cmUpdatePlannabave.SetParameter(0, rowPLANNABAVE.Item("NAZIVPLANNABAVE"))
		cmUpdatePlannabave.SetParameter(1, rowPLANNABAVE.Item("IZNOSPLANNABAVE"))
		cmUpdatePlannabave.SetParameter(2, rowPLANNABAVE.Item("IDPLANNABAVE"))
		cmUpdatePlannabave.ExecuteStmt()
		OnPLANNABAVEUpdated(New PLANNABAVEEventArgs(rowPLANNABAVE, System.Data.StatementType.Update))
		EndLevelPlannabave()
	End Sub

	Private Sub Delete()
		' Set explicitly so the concurrency check does its read and Updating handlers see Delete.
		Gx_mode = System.Data.StatementType.Delete
		CheckOptimisticConcurrencyPlannabave()
		AfterConfirmPlannabave()
		Dim cmDeletePlannabave As Vallevan.Data.ReadWriteCommand = _
			connDefault.GetCommand("DELETE FROM [PLANNABAVE]  WHERE [IDPLANNABAVE] = @IDPLANNABAVE", False)
		If cmDeletePlannabave.IDbCommand.Parameters.Count = 0 Then
			cmDeletePlannabave.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDPLANNABAVE", System.Data.SqlDbType.Int))
		End If
		' ErrorMask is disabled on this command, and a foreign-key failure is then checked through
		' ForeignKeyError below.
		cmDeletePlannabave.ErrorMask = Vallevan.Data.ErrorMask.Disabled
		cmDeletePlannabave.SetParameter(0, rowPLANNABAVE.Item("IDPLANNABAVE"))
		cmDeletePlannabave.ExecuteStmt()
		' Throws GKPLANNABAVEInvalidDeleteException if GKPLANNABAVE rows still use this key; if
		' none are found, the delete goes on.
		If (cmDeletePlannabave.ForeignKeyError) Then
			CheckDeleteErrorsPlannabave()
		End If
		OnPLANNABAVEUpdated(New PLANNABAVEEventArgs(rowPLANNABAVE, System.Data.StatementType.Delete))
		' Acts on the clone made by ReadRowPlannabave, not on the caller's row.
		rowPLANNABAVE.Delete()
		sMode14 = Gx_mode
		Gx_mode = System.Data.StatementType.Delete
		EndLevelPlannabave()
		Gx_mode = sMode14
	End Sub

	''' <summary>
	''' Looks for rows that refer to the key on its own read-only connection with NOLOCK, outside
	''' the write transaction.
	''' </summary>
	Private Sub CheckDeleteErrorsPlannabave()
		Dim cmGKPLANNABAVE As Vallevan.Data.ReadOnlyCommand
		Dim connGKPLANNABAVE As Vallevan.Data.ReadOnlyConnection = dsDefault.GetReadOnlyConnection
		cmGKPLANNABAVE = connGKPLANNABAVE.GetCommand("SELECT [IDGKSTAVKA], [IDPLANNABAVE] FROM [GKPLANNABAVE] (NOLOCK) WHERE [IDPLANNABAVE] = @IDPLANNABAVE ", False)
		If cmGKPLANNABAVE.IDbCommand.Parameters.Count = 0 Then
			cmGKPLANNABAVE.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDPLANNABAVE", System.Data.SqlDbType.Int))
		End If
		cmGKPLANNABAVE.SetParameter(0, rowPLANNABAVE.Item("IDPLANNABAVE"))
		Dim dsGKPLANNABAVE As System.Data.IDataReader = cmGKPLANNABAVE.FetchData
		If cmGKPLANNABAVE.HasMoreRows Then
			dsGKPLANNABAVE.Close()
			dsDefault.CloseConnection(connGKPLANNABAVE)
			Throw New GKPLANNABAVEInvalidDeleteException(String.Format(resourceManager.GetString("del"), "GKPLANNABAVE"))
		End If
		dsGKPLANNABAVE.Close()
		dsDefault.CloseConnection(connGKPLANNABAVE)
	End Sub

	Private Sub EndLevelPlannabave()
		If Not (Gx_mode = System.Data.StatementType.Insert) Then
		End If
	End Sub


	''' <summary>
	''' maxRows below 0 selects every row; startRow 0 uses TOP maxRows; otherwise the nested query
	''' drops the lowest startRow keys and takes the next maxRows, all ordered by IDPLANNABAVE.
	''' </summary>
	Private Sub ScanStartPlannabave(ByVal startRow As Integer, ByVal maxRows As Integer)
		connPLANNABAVESelect4 = dsDefault.GetReadOnlyConnection
		If maxRows >= 0 Then
			If startRow = 0 Then
				scmdbuf = "SELECT TOP " & maxRows.ToString() & "  [IDPLANNABAVE], [NAZIVPLANNABAVE], [IZNOSPLANNABAVE] FROM [PLANNABAVE] (NOLOCK) ORDER BY [IDPLANNABAVE]"
			Else
				scmdbuf = "SELECT [IDPLANNABAVE], [NAZIVPLANNABAVE], [IZNOSPLANNABAVE] FROM [PLANNABAVE] (NOLOCK)" & _
						" WHERE [IDPLANNABAVE] IN ( SELECT TOP " & maxRows.ToString() & " [IDPLANNABAVE] " & _
						" FROM [PLANNABAVE] (NOLOCK)" & _
						" WHERE [IDPLANNABAVE] NOT IN ( SELECT TOP " & startRow.ToString() & " [IDPLANNABAVE] " & _
						" FROM [PLANNABAVE] (NOLOCK) ORDER BY [IDPLANNABAVE]) ORDER BY [IDPLANNABAVE]) ORDER BY [IDPLANNABAVE]"
			End If
		Else
			scmdbuf = "SELECT [IDPLANNABAVE], [NAZIVPLANNABAVE], [IZNOSPLANNABAVE] FROM [PLANNABAVE] (NOLOCK) ORDER BY [IDPLANNABAVE] "
		End If
		cmPLANNABAVESelect4 = connPLANNABAVESelect4.GetCommand(scmdbuf, False)
		PLANNABAVESelect4 = cmPLANNABAVESelect4.FetchData()
		' Reset before ScanLoadPlannabave so a result with no rows leaves it at 0.
		RcdFound14 = 0
		ScanLoadPlannabave()
	End Sub

	Private Sub ScanNextPlannabave()
		' Read's result becomes HasMoreRows, which ScanLoadPlannabave checks next.
		cmPLANNABAVESelect4.HasMoreRows = PLANNABAVESelect4.Read
		RcdFound14 = 0
		ScanLoadPlannabave()
	End Sub

	''' <summary>
	''' Writes into the current row object but does not add it; the caller adds it.
	''' </summary>
	Private Sub ScanLoadPlannabave()
		Gx_mode = System.Data.StatementType.Select
		If cmPLANNABAVESelect4.HasMoreRows Then
			RcdFound14 = 1
			rowPLANNABAVE.Item("IDPLANNABAVE") = dsDefault.Db.GetInt32(PLANNABAVESelect4, 0)
			rowPLANNABAVE.Item("NAZIVPLANNABAVE") = dsDefault.Db.GetString(PLANNABAVESelect4, 1)
			rowPLANNABAVE.Item("IZNOSPLANNABAVE") = dsDefault.Db.GetDecimal(PLANNABAVESelect4, 2)
		End If
	End Sub

	Private Sub ScanEndPlannabave()
		PLANNABAVESelect4.Close()
		dsDefault.CloseConnection(connPLANNABAVESelect4)
	End Sub

	''' <summary>
	''' Handlers receive the row before its statement runs.
	''' </summary>
	Private Sub AfterConfirmPlannabave()
		OnPLANNABAVEUpdating(New PLANNABAVEEventArgs(rowPLANNABAVE, Gx_mode))
	End Sub


	Private Sub CreateNewRowPlannabave()
		rowPLANNABAVE = PLANNABAVESet.PLANNABAVE.NewPLANNABAVERow()
	End Sub

	''' <summary>
	''' The row must exist before the scan starts, because the first read writes straight into it.
	''' </summary>
	Private Sub LoadChildPlannabave(ByVal startRow As Integer, ByVal maxRows As Integer)
		CreateNewRowPlannabave()
		ScanStartPlannabave(startRow, maxRows)
		LoadDataPlannabave(maxRows)
	End Sub

	Private Sub LoadDataPlannabave(ByVal maxRows As Integer)
		' Notifications and constraint checks are suspended during the load, and EndLoadData
		' checks constraints again.
		PLANNABAVESet.Plannabave.BeginLoadData()
		Dim i As Integer = 0
		' Reflects the first read done by ScanStartPlannabave; 0 means the query returned no rows.
		If RcdFound14 <> 0 Then
			ScanLoadPlannabave()
			' i counts rows added; the loop stops when the reader runs out or i reaches maxRows,
			' and a fresh row is created after each add so every added row is a distinct object.
			While (RcdFound14 <> 0 And i <> maxRows)
				i = i + 1
				LoadRowPlannabave()
				CreateNewRowPlannabave()
				ScanNextPlannabave()
			End While
		End If
		' Runs even when no rows were found, closing the reader and connection.
		ScanEndPlannabave()
		PLANNABAVESet.Plannabave.EndLoadData()
	End Sub

	Private Sub AddRowPlannabave()
		PLANNABAVESet.Plannabave.AddPlannabaveRow(rowPLANNABAVE)
	End Sub


	Private Sub OnPLANNABAVEUpdated(ByVal e As PLANNABAVEEventArgs)
		If Not PLANNABAVEUpdatedEvent Is Nothing Then
			RaiseEvent PLANNABAVEUpdated(Me, e)
		End If
	End Sub

	Private Sub OnPLANNABAVEUpdating(ByVal e As PLANNABAVEEventArgs)
		If Not PLANNABAVEUpdatingEvent Is Nothing Then
			RaiseEvent PLANNABAVEUpdating(Me, e)
		End If
	End Sub

	''' <summary>
	''' Disposes the store, so every public fill, count and update first calls InitializeMembers to
	''' get a new one.
	''' </summary>
	Protected Sub Cleanup()
		dsDefault.Dispose()
	End Sub

	''' <summary>
	''' Resets the per-call state. When no transaction was assigned, it takes one that the caller
	''' stored in the thread's "_Vallevan_Transaction" data slot.
	''' </summary>
	Private Sub Initialize()
		resourceManager = Vallevan.Utils.ResourceManager.Instance
		Me.RcdFound14 = 0
		_Gxremove = False
		' Placeholders until ReadRowPlannabave stores the real original values.
		Me.m__NAZIVPLANNABAVEOriginal = New Object
		Me.m__IZNOSPLANNABAVEOriginal = New Object
		scmdbuf = ""
		If Me.Transaction Is Nothing Then
			Me.Transaction = CType(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("_Vallevan_Transaction")), System.Data.IDbTransaction)
		End If
	End Sub

	''' <summary>
	''' Signature shared by the Updating and Updated events.
	''' </summary>
	Public Delegate Sub PLANNABAVEUpdateEventHandler(ByVal sender As Object, ByVal e As PLANNABAVEEventArgs)

End Class
