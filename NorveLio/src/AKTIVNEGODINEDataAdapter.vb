' Loads and saves rows of the AKTIVNEGODINE table, keyed by the four-character AKTIVNAGODINA with
' a ZAKLJUCANA bit flag, into a typed dataset, and counts them. Each Fill variant first asks the
' cache for a stored result keyed by method name and arguments. On a miss it calls
' InitializeMembers to build a fresh data store, runs its query through the working row and shared
' reader fields, marks the dataset unchanged, caches it and disposes the store in Cleanup. Update
' writes every changed row in one transaction. For each row, ReadRowAktivnegodine sets the mode,
' then the insert, update or delete step checks concurrency and raises the Updating and Updated
' events. All of this state lives in instance fields that every call on the instance shares.
Imports System.Data.SqlClient
Imports System.Runtime.Serialization

Public Class AKTIVNEGODINEDataAdapter
	Inherits MarshalByRefObject
	Implements IDataAdapter, IAKTIVNEGODINEDataAdapter

	''' <summary>
	''' Dataset being filled or updated. Each public operation replaces it with the caller's dataset
	''' after InitializeMembers has created a throwaway one.
	''' </summary>
	Public AKTIVNEGODINESet As AKTIVNEGODINEDataSet
	''' <summary>
	''' Passed to GetReadWriteConnection in Update. If it is still Nothing when Initialize runs, it
	''' is taken from the thread's named slot.
	''' </summary>
	Public daCurrentTransaction as IDbTransaction
	''' <summary>
	''' Working row. Lookups, scans and writes all read and write through this single row instead of
	''' passing rows between methods.
	''' </summary>
	Public rowAKTIVNEGODINE As AKTIVNEGODINEDataSet.AKTIVNEGODINERow

	''' <summary>
	''' Created on demand by GetFillParameters. Fill(dataSet) checks the value of its first element.
	''' </summary>
	Public fillDataParameters() As SqlParameter

#Region " Constructor "
	Public Sub New()
		MyBase.New()

	End Sub

	''' <summary>
	''' The order matters: dsDefault is assigned only here, so this must run before any query, and
	''' Cleanup disposes it again. That is why each public operation pairs the two.
	''' </summary>
	Private Sub InitializeMembers()
		AKTIVNEGODINESet = New AKTIVNEGODINEDataSet()
		Initialize()
		dsDefault = New Vallevan.Data.DataStore(New Vallevan.Data.SqlServerHandler(), Configuration.ConnectionString)
	End Sub
#End Region

#Region " Transactions "
	Public Property Transaction() As IDbTransaction
		Get
			Return daCurrentTransaction
		End Get
		Set(ByVal Value As IDbTransaction)
			daCurrentTransaction = Value
		End Set
	End Property
#End Region

#Region " IDataAdapter members implementation "
	''' <summary>
	''' The getter always reports Passthrough, and assigned values are not stored.
	''' </summary>
	Public Property MissingMappingAction() As System.Data.MissingMappingAction Implements System.Data.IDataAdapter.MissingMappingAction
		Get
			Return System.Data.MissingMappingAction.Passthrough
		End Get
		Set(ByVal Value As System.Data.MissingMappingAction)
		End Set
	End Property

	Public Property MissingSchemaAction() As System.Data.MissingSchemaAction Implements System.Data.IDataAdapter.MissingSchemaAction
		Get
			Return System.Data.MissingSchemaAction.Ignore
		End Get
		Set(ByVal Value As System.Data.MissingSchemaAction)
		End Set
	End Property

	''' <summary>
	''' Returns a new empty collection on every call, so mappings added to it are not kept.
	''' </summary>
	Public ReadOnly Property TableMappings() As System.Data.ITableMappingCollection Implements System.Data.IDataAdapter.TableMappings
		Get
			Return New System.Data.Common.DataTableMappingCollection
		End Get
	End Property

	''' <summary>
	''' Returns the tables already in the dataset, copied into an array sized to their count. A
	''' dataset with no tables gives a zero-length array, because the declared upper bound is -1.
	''' </summary>
	Public Overridable Function FillSchema(ByVal dataSet As System.Data.DataSet, ByVal schemaType As System.Data.SchemaType) As DataTable() Implements System.Data.IDataAdapter.FillSchema
		Dim tables(dataSet.Tables.Count - 1) As DataTable
		dataSet.Tables.CopyTo(tables, 0)
		Return tables
	End Function
#End Region

#Region " Fill methods "
	' Fill method
	Public Overridable Function Fill(ByVal dataSet As AKTIVNEGODINEDataSet, ByVal dataRecord As IDataRecord) As Integer
		' Reads the key column from the record as a string. Fill(dataSet, String) then throws the
		' not-found exception if no row has that key.
		Return Fill(dataSet, CStr(dataRecord("AKTIVNAGODINA")))
	End Function

	' Fill method
	Public Overridable Function Fill(ByVal dataSet As AKTIVNEGODINEDataSet, ByVal dataRecord As DataRow) As Integer
		Return Fill(dataSet, CStr(dataRecord("AKTIVNAGODINA")))
	End Function

	''' <summary>
	''' Returns True on a cache hit or when the key's row was found, and False when the query found
	''' nothing.
	''' </summary>
	Public Overridable Function FillByAKTIVNAGODINA(ByVal dataSet As AKTIVNEGODINEDataSet, ByVal aKTIVNAGODINA As string) As Boolean Implements IAKTIVNEGODINEDataAdapter.FillByAKTIVNAGODINA
		Dim c As Vallevan.Caching.Cache = EnterpriseLibrary.Instance.GetCache()

		' Try to get a cached resultset
		If Not c.Retrieve(dataSet, "FillByAKTIVNAGODINA", Vallevan.Caching.FillMethod.FillBy, New String() {"AKTIVNAGODINA"}, _
				New Object() {aKTIVNAGODINA}) Then

			' No cached resultset, so we need to run the database queries
			InitializeMembers()
			' The caller's dataset replaces the one made by InitializeMembers, so the found row
			' lands directly in the caller's table.
			AKTIVNEGODINESet = dataSet

			' The new row is not attached to the table. It only carries the key into
			' GetByPrimaryKey and is added by LoadTableAktivnegodine only when a match exists.
			rowAKTIVNEGODINE = AKTIVNEGODINESet.AKTIVNEGODINE.NewAKTIVNEGODINERow()

			rowAKTIVNEGODINE.AKTIVNAGODINA = aKTIVNAGODINA

			Try
				LoadTableAktivnegodine()

				' Marks the loaded row as Unchanged, so a later Update does not treat it as an
				' insert.
				dataSet.AcceptChanges

				' Load succesfull: add this dataset to the cache
				If RcdFound63 <>  0 Then
					' Only a found row is cached, so a missing key is queried again on every call.
					EnterpriseLibrary.Instance.GetCache().Add(dataSet, "FillByAKTIVNAGODINA", Vallevan.Caching.FillMethod.FillBy, New String() {"AKTIVNAGODINA"}, _
							New Object() {aKTIVNAGODINA}, Configuration.Cache.PrettyOften)
				End If
			Finally
				' Disposes the data store even when the query throws.
				Cleanup()
			End Try

			' RcdFound63 still holds the result of GetByPrimaryKey after Cleanup, so it can decide
			' the return value here.
			If RcdFound63 = 0 Then
				Return False
			End If
		End If

		Return True
	End Function

	''' <summary>
	''' Turns a False from FillByAKTIVNAGODINA into a not-found exception. On success it returns 0,
	''' not a row count.
	''' </summary>
	Public Overridable Function Fill(ByVal dataSet As AKTIVNEGODINEDataSet, ByVal aKTIVNAGODINA as string) As Integer Implements IAKTIVNEGODINEDataAdapter.Fill
		If Not FillByAKTIVNAGODINA(dataSet, aKTIVNAGODINA) Then
			Throw New AKTIVNEGODINENotFoundException(String.Format( _
					System.Globalization.CultureInfo.InvariantCulture, _
					resourceManager.GetString("inex"), "AKTIVNEGODINE"))

		End If
		Return 0
	End Function

	' Fill method
	Public Overridable Function Fill(ByVal dataSet As AKTIVNEGODINEDataSet) As Integer Implements IAKTIVNEGODINEDataAdapter.Fill
		' Once GetFillParameters has been called and the first parameter's Value is set, this
		' fills by that value instead of loading all rows.
		If Not fillDataParameters Is Nothing AndAlso Not fillDataParameters(0).Value Is Nothing Then
			' The value is converted with ToString, so a numeric 1234 becomes "1234". A missing
			' key raises the not-found exception from that overload.
			Fill(dataSet, fillDataParameters(0).Value.ToString)
		Else
			' Try to get a cached resultset
			If Not EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "Fill", Vallevan.Caching.FillMethod.Fill, New String() {}, _
					New Object() {}) Then
				Try
					InitializeMembers()

					AKTIVNEGODINESet = dataSet

					' Start row 0 with a negative maximum makes ScanStartAktivnegodine select
					' every row. The load loop's counter never equals -1, so it reads until the
					' reader is exhausted.
					LoadChildAktivnegodine(0, -1)

					' Set the dataset AcceptChanges, so its not seen as "defined" for the update Method
					dataSet.AcceptChanges

					' Load succesfull: add this dataset to the cache
					EnterpriseLibrary.Instance.GetCache().Add(dataSet, "Fill", Vallevan.Caching.FillMethod.Fill, New String() {}, _
							New Object() {}, Configuration.Cache.PrettyOften)

				Finally
					Cleanup()
				End Try
			End If
		End If
		Return 0
	End Function

	''' <summary>
	''' A typed dataset is filled directly. Any other DataSet gets a temporary typed set that is
	''' filled and then merged into it, and both paths return 0.
	''' </summary>
	Public Overridable Function Fill(ByVal dataSet As DataSet) As Integer Implements System.Data.IDataAdapter.Fill, IAKTIVNEGODINEDataAdapter.Fill
		AKTIVNEGODINESet = TryCast(dataSet, AKTIVNEGODINEDataSet)
		If Not AKTIVNEGODINESet Is Nothing Then
			Return Fill(AKTIVNEGODINESet)
		Else
			AKTIVNEGODINESet = New AKTIVNEGODINEDataSet()
			Fill(AKTIVNEGODINESet)
			dataSet.Merge(AKTIVNEGODINESet)
			Return 0
		End If		
	End Function
#End Region

#Region " FillPage method "
	''' <summary>
	''' startRow and maxRows are part of the cache key, so each page is stored separately.
	''' </summary>
	Public Overridable Function FillPage(ByVal dataSet As AKTIVNEGODINEDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IAKTIVNEGODINEDataAdapter.FillPage
		If Not EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "FillPage", Vallevan.Caching.FillMethod.FillPage, New String() {}, _
				New Object() {}, startRow, maxRows) Then

			InitializeMembers()

			AKTIVNEGODINESet = dataSet

			Try
				LoadChildAktivnegodine(startRow, maxRows)

				' Set the dataset AcceptChanges, so its not seen as "defined" for the update Method
				dataSet.AcceptChanges

				' Load succesfull: add this dataset to the cache
				EnterpriseLibrary.Instance.GetCache().Add(dataSet, "FillPage", Vallevan.Caching.FillMethod.FillPage, New String() {}, _
						New Object() {}, startRow, maxRows, Configuration.Cache.PrettyOften)
			Finally
				Cleanup()
			End Try
		End If

		Return 0
	End Function
#End Region

#Region " GetRecordCount method "
	''' <summary>
	''' Opens and disposes its own data store around the count query.
	''' </summary>
	Public Overridable Function GetRecordCount() As Integer Implements IAKTIVNEGODINEDataAdapter.GetRecordCount
		InitializeMembers()
		Try
			Return GetInternalRecordCount()
		Finally
			Cleanup()
		End Try
	End Function

	Private Function GetInternalRecordCount() As Integer
		Dim recordCount As Integer

		' The connection is opened before the Try, so the Finally closes it only once it exists.
		connAKTIVNEGODINESelect1 = dsDefault.GetReadOnlyConnection()
		' Reset so the Finally closes a reader only when FetchData returned one during this call.
		AKTIVNEGODINESelect1 = Nothing
		Try
			cmAKTIVNEGODINESelect1 = connAKTIVNEGODINESelect1.GetCommand("SELECT COUNT(*) FROM [AKTIVNEGODINE] (NOLOCK) ", False)
			AKTIVNEGODINESelect1 = cmAKTIVNEGODINESelect1.FetchData()

			' A null first column is counted as zero.
			If AKTIVNEGODINESelect1.IsDBNull(0) Then
				recordCount = 0
			Else
				recordCount = AKTIVNEGODINESelect1.GetInt32(0)
			End If
		Finally
			If Not AKTIVNEGODINESelect1 Is Nothing Then AKTIVNEGODINESelect1.Close
			dsDefault.CloseConnection (connAKTIVNEGODINESelect1) 
		End Try

		Return recordCount
	End Function
#End Region

#Region " GetFillParameters method "
	''' <summary>
	''' The single NVarChar parameter is created once, and later calls return the same array. A
	''' value the caller sets on it therefore persists, and Fill(dataSet) then fills by that key.
	''' </summary>
	Public Overridable Function GetFillParameters() As IDataParameter() Implements IDataAdapter.GetFillParameters
		If fillDataParameters Is Nothing Then
			Dim p1 As SqlParameter = New SqlParameter("AKTIVNAGODINA", SqlDbType.NVarChar)
			fillDataParameters = New SqlParameter() {p1}
		End If
		Return fillDataParameters
	End Function
#End Region

#Region " Update method "
	Public Overridable Function Update(ByVal dataSet As System.Data.DataSet) As Integer Implements System.Data.IDataAdapter.Update, IAKTIVNEGODINEDataAdapter.Update

		InitializeMembers()

		' A DataSet of another type makes CType throw. Nothing passes through as Nothing and
		' reaches the ArgumentException branch.
		AKTIVNEGODINESet = CType(dataSet, AKTIVNEGODINEDataSet)

		If Not AKTIVNEGODINESet Is Nothing Then				
			connDefault = dsDefault.GetReadWriteConnection(daCurrentTransaction)
			Try                
				' All row writes share this transaction. An exception from any row rolls back
				' every write and is rethrown.
				connDefault.BeginTransaction()
				Dim row As AKTIVNEGODINEDataSet.AKTIVNEGODINERow
				For Each row In AKTIVNEGODINESet.AKTIVNEGODINE
					rowAKTIVNEGODINE = row
					' Rows without changes are skipped entirely.
					If Vallevan.Data.Helpers.IsRowChanged(rowAKTIVNEGODINE) Then
						' Must run before the write step. It sets Gx_mode, captures the original
						' ZAKLJUCANA value and the delete flag, and for a deleted row swaps in a
						' clone holding its original values.
						ReadRowAktivnegodine()
						' Added rows are inserted. The other changed rows are deleted when
						' ReadRowAktivnegodine flagged them as removed, and updated otherwise.
						If rowAKTIVNEGODINE.RowState = DataRowState.Added Then 
							InsertAktivnegodine()
						Else
							If _Gxremove Then 
								Delete()
							Else
								UpdateAktivnegodine()
							End If
						End If
					End If
				Next row
				' The commit comes before the cache update and AcceptChanges. After a rollback the
				' rows therefore keep their row states and can be submitted again.
				connDefault.Commit()

				' Update cache
				EnterpriseLibrary.Instance.GetCache.Update(AKTIVNEGODINESet, Configuration.Cache.PrettyOften)

				' Set the dataset AcceptChanges, so its not seen as "defined" for the update Method
				dataSet.AcceptChanges
			Catch ex As Exception						
				connDefault.Rollback()
				Throw ex
			Finally 
				Cleanup()
			End Try
		Else	
			' InitializeMembers already created the data store, so it is disposed before the
			' exception is thrown.
			Cleanup()
			Throw New ArgumentException(resourceManager.GetString("nulldset"))
		End If
		Return 0
	End Function
#End Region

#Region " Protected Table level methods "
	''' <summary>
	''' The fetched row is added to the table only when GetByPrimaryKey found a match.
	''' </summary>
	Private Sub LoadTableAktivnegodine()
		GetByPrimaryKey()
		If RcdFound63 = 1 Then 
			AddRowAktivnegodine()
		End If
	End Sub

	Private Sub LoadRowAktivnegodine()
		AddRowAktivnegodine()
	End Sub

	Private Sub ReadRowAktivnegodine()
		' Mode is derived from the row state so that the concurrency check and the Updating event
		' see the kind of change.
		Gx_mode = Vallevan.Utils.Mode.FromRowState(rowAKTIVNEGODINE.RowState())
		If rowAKTIVNEGODINE.RowState <> DataRowState.Added Then
			' Rows that existed before hold the value as it was loaded, and the concurrency check
			' compares that value with the database. Added rows have no original version, so their
			' current value is used.
			m__ZAKLJUCANAOriginal = rowAKTIVNEGODINE.Item("ZAKLJUCANA", DataRowVersion.Original)
		Else
			m__ZAKLJUCANAOriginal = rowAKTIVNEGODINE.Item("ZAKLJUCANA")
		End If

		_Gxremove = (rowAKTIVNEGODINE.RowState = DataRowState.Deleted)
		If _Gxremove Then
			' A deleted row's current values cannot be read, so the following steps work on a
			' clone holding its original values.
			rowAKTIVNEGODINE = DirectCast(Vallevan.Utils.DataSetUtil.CloneOriginalDataRow(rowAKTIVNEGODINE), AKTIVNEGODINEDataSet.AKTIVNEGODINERow)
		End If
	End Sub

	''' <summary>
	''' Uses its own read-only connection without locking. On a match it overwrites the working row
	''' with the stored values and sets RcdFound63 to 1, otherwise to 0.
	''' </summary>
	Private Sub GetByPrimaryKey()
		Dim AKTIVNEGODINEConnection As Vallevan.Data.ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim AKTIVNEGODINECommand As Vallevan.Data.ReadOnlyCommand = AKTIVNEGODINEConnection.GetCommand("SELECT [AKTIVNAGODINA], [ZAKLJUCANA] FROM [AKTIVNEGODINE] (NOLOCK) WHERE [AKTIVNAGODINA] = @AKTIVNAGODINA ", False)
		' A parameter is added only when the command has none, so a command that already has its
		' parameter does not get a second one.
		If AKTIVNEGODINECommand.IDbCommand.Parameters.Count = 0 Then
			AKTIVNEGODINECommand.IDbCommand.Parameters.Add(New SqlParameter("@AKTIVNAGODINA", SqlDbType.NVarChar, 4))
		End If
		AKTIVNEGODINECommand.SetParameter(0,rowAKTIVNEGODINE.Item("AKTIVNAGODINA"))
		Dim Result As IDataReader = AKTIVNEGODINECommand.FetchData()

		If AKTIVNEGODINECommand.HasMoreRows Then
			RcdFound63 = 1

			rowAKTIVNEGODINE.Item("AKTIVNAGODINA") = dsDefault.Db.GetString(Result, 0)
			rowAKTIVNEGODINE.Item("ZAKLJUCANA") = dsDefault.Db.GetBoolean(Result, 1)
			sMode63 = Gx_mode
			Gx_mode = StatementType.Select
			Gx_mode = sMode63
		Else
			RcdFound63 = 0
		End If
		Result.Close
		dsDefault.CloseConnection(AKTIVNEGODINEConnection)
	End Sub

	''' <summary>
	''' Does nothing for inserts. For updates and deletes it reads the row with UPDLOCK on the write
	''' connection, so the row stays locked inside the transaction until commit. If the row was
	''' loaded with ZAKLJUCANA False and another session has since stored True, the comparison fails
	''' and the data-changed exception aborts the whole Update.
	''' </summary>
	Private Sub CheckOptimisticConcurrencyAktivnegodine()
		If Gx_mode <> StatementType.Insert Then
			Dim AKTIVNEGODINECommand As Vallevan.Data.ReadWriteCommand = connDefault.GetCommand("SELECT [AKTIVNAGODINA], [ZAKLJUCANA] FROM [AKTIVNEGODINE] (UPDLOCK) WHERE [AKTIVNAGODINA] = @AKTIVNAGODINA ", False)
			If AKTIVNEGODINECommand.IDbCommand.Parameters.Count = 0 Then
				AKTIVNEGODINECommand.IDbCommand.Parameters.Add(New SqlParameter("@AKTIVNAGODINA", SqlDbType.NVarChar, 4))
			End If
			AKTIVNEGODINECommand.SetParameter(0,rowAKTIVNEGODINE.Item("AKTIVNAGODINA"))
			Dim Result As IDataReader = AKTIVNEGODINECommand.FetchData()

			' A locked row raises the lock exception before any values are compared.
			If AKTIVNEGODINECommand.Locked Then
				Result.Close()
				Throw New AKTIVNEGODINEDataLockedException(String.Format( _
						System.Globalization.CultureInfo.InvariantCulture, _
						resourceManager.GetString("lock"), "AKTIVNEGODINE"))

			End If

			' A row that no longer exists also counts as changed.
			If Not AKTIVNEGODINECommand.HasMoreRows OrElse Not m__ZAKLJUCANAOriginal.Equals(dsDefault.Db.GetBoolean(Result, 1)) Then
				Result.Close()
				Throw New AKTIVNEGODINEDataChangedException(String.Format( _
						System.Globalization.CultureInfo.InvariantCulture, _
						resourceManager.GetString("waschg"), "AKTIVNEGODINE"))

			End If

			Result.Close()
		End If
	End Sub

	''' <summary>
	''' Order: concurrency check, then the Updating event, then the INSERT, then the Updated event.
	''' A duplicate key raises its exception, which makes Update roll back.
	''' </summary>
	Private Sub InsertAktivnegodine()
		CheckOptimisticConcurrencyAktivnegodine()
		AfterConfirmAktivnegodine()
		Dim AKTIVNEGODINECommand As Vallevan.Data.ReadWriteCommand = connDefault.GetCommand("INSERT INTO [AKTIVNEGODINE] ([AKTIVNAGODINA], [ZAKLJUCANA]) VALUES (@AKTIVNAGODINA, @ZAKLJUCANA)", False)
		If AKTIVNEGODINECommand.IDbCommand.Parameters.Count = 0 Then
			AKTIVNEGODINECommand.IDbCommand.Parameters.Add(New SqlParameter("@AKTIVNAGODINA", SqlDbType.NVarChar, 4))
			AKTIVNEGODINECommand.IDbCommand.Parameters.Add(New SqlParameter("@ZAKLJUCANA", SqlDbType.Bit))
		End If
		AKTIVNEGODINECommand.SetParameter(0,rowAKTIVNEGODINE.Item("AKTIVNAGODINA"))
		AKTIVNEGODINECommand.SetParameter(1,rowAKTIVNEGODINE.Item("ZAKLJUCANA"))
		AKTIVNEGODINECommand.ExecuteStmt()
		If AKTIVNEGODINECommand.DupKey Then 
			throw new AKTIVNEGODINEDuplicateKeyException(resourceManager.GetString("noupdate"))
		End If
		OnAKTIVNEGODINEUpdated(New AKTIVNEGODINEEventArgs(rowAKTIVNEGODINE, StatementType.Insert))

		EndLevelAktivnegodine()
	End Sub

	''' <summary>
	''' Only ZAKLJUCANA is written and the key is never changed. The parameters are added in the
	''' order ZAKLJUCANA then key, which matches SetParameter indexes 0 and 1.
	''' </summary>
	Private Sub UpdateAktivnegodine()
		CheckOptimisticConcurrencyAktivnegodine()
		AfterConfirmAktivnegodine()
		Dim AKTIVNEGODINECommand As Vallevan.Data.ReadWriteCommand = connDefault.GetCommand("UPDATE [AKTIVNEGODINE] SET [ZAKLJUCANA]=@ZAKLJUCANA  WHERE [AKTIVNAGODINA] = @AKTIVNAGODINA", False)
		If AKTIVNEGODINECommand.IDbCommand.Parameters.Count = 0 Then
			AKTIVNEGODINECommand.IDbCommand.Parameters.Add(New SqlParameter("@ZAKLJUCANA", SqlDbType.Bit))
			AKTIVNEGODINECommand.IDbCommand.Parameters.Add(New SqlParameter("@AKTIVNAGODINA", SqlDbType.NVarChar, 4))
		End If
		AKTIVNEGODINECommand.SetParameter(0,rowAKTIVNEGODINE.Item("ZAKLJUCANA"))
		AKTIVNEGODINECommand.SetParameter(1,rowAKTIVNEGODINE.Item("AKTIVNAGODINA"))
		AKTIVNEGODINECommand.ExecuteStmt()

	   OnAKTIVNEGODINEUpdated(New AKTIVNEGODINEEventArgs(rowAKTIVNEGODINE, StatementType.Update))

		EndLevelAktivnegodine()
	End Sub

	Private Sub Delete()
		' Set before the check so that the concurrency comparison always runs for deletes.
		Gx_mode = StatementType.Delete
		CheckOptimisticConcurrencyAktivnegodine()

		AfterConfirmAktivnegodine()

		Dim AKTIVNEGODINECommand As Vallevan.Data.ReadWriteCommand = connDefault.GetCommand("DELETE FROM [AKTIVNEGODINE]  WHERE [AKTIVNAGODINA] = @AKTIVNAGODINA", False)
		If AKTIVNEGODINECommand.IDbCommand.Parameters.Count = 0 Then
			AKTIVNEGODINECommand.IDbCommand.Parameters.Add(New SqlParameter("@AKTIVNAGODINA", SqlDbType.NVarChar, 4))
		End If
		AKTIVNEGODINECommand.ErrorMask = Vallevan.Data.ErrorMask.RowNotFound
		AKTIVNEGODINECommand.SetParameter(0,rowAKTIVNEGODINE.Item("AKTIVNAGODINA"))
		AKTIVNEGODINECommand.ExecuteStmt()
		OnAKTIVNEGODINEUpdated(New AKTIVNEGODINEEventArgs(rowAKTIVNEGODINE, StatementType.Delete))

		' Acts on the row currently held, which for a removed row is the clone made in
		' ReadRowAktivnegodine.
		rowAKTIVNEGODINE.Delete()

		' OnDelete rules
		sMode63 = Gx_mode
		Gx_mode	= StatementType.Delete
		EndLevelAktivnegodine()
		Gx_mode	= sMode63
	End Sub

	Private Sub EndLevelAktivnegodine()
		If Gx_mode <> StatementType.Insert Then
		End If
	End Sub

	''' <summary>
	''' Builds the query from the paging arguments. A maximum of 0 or more with start 0 uses TOP
	''' maxRows. A later start takes the first maxRows keys that are not among the first startRow
	''' keys, so start 20 with maximum 10 returns the 21st to 30th keys in key order. A negative
	''' maximum selects every row.
	''' </summary>
	Private Sub ScanStartAktivnegodine(ByVal startRow As Integer, ByVal maxRows As Integer)
		connAKTIVNEGODINESelect4 = dsDefault.GetReadOnlyConnection()
		If maxRows >= 0 Then
			If startRow = 0 Then
				scmdbuf = "SELECT TOP " + maxRows.ToString() + "  [AKTIVNAGODINA], [ZAKLJUCANA] FROM [AKTIVNEGODINE] (NOLOCK) " + _
						"ORDER BY [AKTIVNAGODINA]"
			Else
				scmdbuf = "SELECT [AKTIVNAGODINA], [ZAKLJUCANA] FROM [AKTIVNEGODINE] (NOLOCK) " + _
						"WHERE [AKTIVNAGODINA] IN ( " + _
								"SELECT TOP " + maxRows.ToString() + " [AKTIVNAGODINA]  FROM [AKTIVNEGODINE] (NOLOCK) " + _
										"WHERE [AKTIVNAGODINA] NOT IN ( " + _
												"SELECT TOP " + startRow.ToString() + " [AKTIVNAGODINA]  FROM [AKTIVNEGODINE] (NOLOCK) " + _
														"ORDER BY [AKTIVNAGODINA]) " + _
											"ORDER BY [AKTIVNAGODINA]) " + _
										"ORDER BY [AKTIVNAGODINA]"
			End If

		Else
			scmdbuf = "SELECT [AKTIVNAGODINA], [ZAKLJUCANA] FROM [AKTIVNEGODINE] (NOLOCK) ORDER BY [AKTIVNAGODINA]"+ " "
		End If

		cmAKTIVNEGODINESelect4 = connAKTIVNEGODINESelect4.GetCommand(scmdbuf, False)
		AKTIVNEGODINESelect4 = cmAKTIVNEGODINESelect4.FetchData()

		' Cleared here so that ScanLoadAktivnegodine alone decides whether a current row exists.
		RcdFound63 = 0
		ScanLoadAktivnegodine()
	End Sub

	Private Sub ScanNextAktivnegodine()
		' Read advances the reader, and its result becomes the flag that ScanLoadAktivnegodine
		' tests.
		cmAKTIVNEGODINESelect4.HasMoreRows = AKTIVNEGODINESelect4.Read ()
		RcdFound63 = 0
		ScanLoadAktivnegodine()
	End Sub

	''' <summary>
	''' Copies the reader's current row into the working row. Callers must supply a fresh row first,
	''' so a row already added to the table is not overwritten.
	''' </summary>
	Private Sub ScanLoadAktivnegodine()
		Gx_mode = StatementType.Select
		If cmAKTIVNEGODINESelect4.HasMoreRows Then
			RcdFound63 = 1

			rowAKTIVNEGODINE.Item("AKTIVNAGODINA") = dsDefault.Db.GetString(AKTIVNEGODINESelect4, 0)
			rowAKTIVNEGODINE.Item("ZAKLJUCANA") = dsDefault.Db.GetBoolean(AKTIVNEGODINESelect4, 1)
		End If
	End Sub

	Private Sub ScanEndAktivnegodine()
		AKTIVNEGODINESelect4.Close
		dsDefault.CloseConnection(connAKTIVNEGODINESelect4) 
	End Sub
#End Region

#Region " After Confirm methods "
	Private Sub AfterConfirmAktivnegodine()
		OnAKTIVNEGODINEUpdating(New AKTIVNEGODINEEventArgs(rowAKTIVNEGODINE, Gx_mode))			
	End Sub
#End Region

#Region " Child LoadData methods "
	Private Sub CreateNewRowAktivnegodine()
		rowAKTIVNEGODINE = AKTIVNEGODINESet.AKTIVNEGODINE.NewAKTIVNEGODINERow
	End Sub

	''' <summary>
	''' The row must exist before ScanStartAktivnegodine, because the scan loads the first result
	''' into it.
	''' </summary>
	Private Sub LoadChildAktivnegodine(ByVal startRow As Integer, ByVal maxRows As Integer)
		CreateNewRowAktivnegodine()				
		ScanStartAktivnegodine(startRow, maxRows)	
		LoadDataAktivnegodine(maxRows)
	End Sub

	''' <summary>
	''' BeginLoadData and EndLoadData suspend notifications, index upkeep and constraints while rows
	''' are added in bulk.
	''' </summary>
	Private Sub LoadDataAktivnegodine(ByVal maxRows As Integer)
		AKTIVNEGODINESet.AKTIVNEGODINE.BeginLoadData()
		Dim counter As Integer = 0
		If RcdFound63 <> 0 Then
			ScanLoadAktivnegodine()
			' With a maximum of 10 the loop stops after ten rows. With -1 the counter never
			' matches, so only the end of the reader stops it.
			While (RcdFound63 <>  0) AndAlso (counter <> maxRows)
				counter = counter + 1
				LoadRowAktivnegodine()
				' A new row is needed each time, because the previous one now belongs to the
				' table.
				CreateNewRowAktivnegodine()			
				ScanNextAktivnegodine()
			End While
		End If
		' Closes the reader and connection even when no row was found.
		ScanEndAktivnegodine()
		AKTIVNEGODINESet.AKTIVNEGODINE.EndLoadData()
	End Sub

	Private Sub AddRowAktivnegodine()
		AKTIVNEGODINESet.AKTIVNEGODINE.AddAKTIVNEGODINERow(rowAKTIVNEGODINE)
	End Sub
#End Region

#Region " AKTIVNEGODINEUpdated event "
	''' <summary>
	''' Carries the working row and the statement type to the Updating and Updated handlers.
	''' </summary>
	Public Class AKTIVNEGODINEEventArgs
		Inherits EventArgs

		Public _statementType As StatementType
		Public _dataRow As AKTIVNEGODINEDataSet.AKTIVNEGODINERow

		''' <summary>
		''' Stores the row reference itself, so handlers see the same object the adapter writes
		''' through.
		''' </summary>
		Public Sub New(ByVal row As AKTIVNEGODINEDataSet.AKTIVNEGODINERow, ByVal statementType As StatementType)
			Me._dataRow = row
			Me._statementType = statementType
		End Sub

		Public ReadOnly Property StatementType() As StatementType
			Get
				Return _statementType
			End Get
		End Property

		Public Property Row() As AKTIVNEGODINEDataSet.AKTIVNEGODINERow
			Get
				Return _dataRow
			End Get
			Set
				_dataRow = Value
			End Set
		End Property
	End Class

	' AKTIVNEGODINEDataSet Not Found Exception
	<Serializable()> Public Class AKTIVNEGODINENotFoundException 
		Inherits Vallevan.DataNotFoundException

		Public Sub New
			MyBase.New
		End Sub

		Public Sub New(message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(message As String, inner As Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class

	' AKTIVNEGODINEDataSet Locked Exception
	<Serializable()> Public Class AKTIVNEGODINEDataLockedException 
		Inherits Vallevan.DataLockedException

		Public Sub New
			MyBase.New
		End Sub

		Public Sub New(message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(message As String, inner As Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class

	' AKTIVNEGODINEDataSet Data Changed Exception
	<Serializable()> Public Class AKTIVNEGODINEDataChangedException 
		Inherits Vallevan.DataChangedException

		Public Sub New
			MyBase.New
		End Sub

		Public Sub New(message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(message As String, inner As Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class

	' AKTIVNEGODINEDataSet Duplicate Key Exception
	<Serializable()> Public Class AKTIVNEGODINEDuplicateKeyException 
		Inherits Vallevan.DuplicateKeyException

		Public Sub New
			MyBase.New
		End Sub

		Public Sub New(message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(message As String, inner As Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class

	Public Delegate Sub AKTIVNEGODINEUpdateEventHandler(sender As Object, e As AKTIVNEGODINEEventArgs)
	''' <summary>
	''' Raised before each write with the current Gx_mode.
	''' </summary>
	Public Event AKTIVNEGODINEUpdating As AKTIVNEGODINEUpdateEventHandler
	''' <summary>
	''' Raised after each write with the statement type of that write.
	''' </summary>
	Public Event AKTIVNEGODINEUpdated As AKTIVNEGODINEUpdateEventHandler

	Private Overloads Sub OnAKTIVNEGODINEUpdated(e As AKTIVNEGODINEEventArgs)
		If Not AKTIVNEGODINEUpdatedEvent Is Nothing Then
			RaiseEvent AKTIVNEGODINEUpdated(Me, e)
		End If
	End Sub

	Private Overloads Sub OnAKTIVNEGODINEUpdating(e As AKTIVNEGODINEEventArgs)
		If Not AKTIVNEGODINEUpdatingEvent Is Nothing Then
			RaiseEvent AKTIVNEGODINEUpdating(Me, e)
		End If
	End Sub
#End Region

#Region " Cleanup "
	''' <summary>
	''' Disposes the data store made by InitializeMembers. Any further query needs InitializeMembers
	''' to run again.
	''' </summary>
	Protected Sub Cleanup()
		dsDefault.Dispose
	End Sub
#End Region

#Region " Initialization "
	''' <summary>
	''' Resets the per-call state before the data store is created.
	''' </summary>
	Private Sub Initialize ()
		resourceManager = Vallevan.Utils.ResourceManager.Instance
		RcdFound63 = 0
		_Gxremove = False
		m__ZAKLJUCANAOriginal = New Object

		scmdbuf = ""
		' A transaction set on this adapter takes priority. Otherwise one stored in the
		' thread's "_Vallevan_Transaction" slot is picked up, so calls on the same thread can
		' share it.
		If Transaction Is Nothing Then
			Transaction = CType(System.Threading.Thread.GetData( _
					System.Threading.Thread.GetNamedDataSlot("_Vallevan_Transaction")), IDbTransaction)			
		End If
	End Sub
#End Region

#Region " Member Variables "
	''' <summary>
	''' Holds 1 when the last lookup or scan step produced a row and 0 otherwise.
	''' FillByAKTIVNAGODINA, LoadTableAktivnegodine and LoadDataAktivnegodine read it.
	''' </summary>
	Private RcdFound63 As Short
	Private scmdbuf As String
	''' <summary>
	''' True while Update is processing a row that was deleted in the dataset.
	''' </summary>
	Private _Gxremove As Boolean
	Private dsDefault As Vallevan.Data.DataStore
	Private resourceManager As System.Resources.ResourceManager
	''' <summary>
	''' Used only by the record count query.
	''' </summary>
	Private connAKTIVNEGODINESelect1 As Vallevan.Data.ReadOnlyConnection
	Private cmAKTIVNEGODINESelect1 As Vallevan.Data.ReadOnlyCommand
	Private AKTIVNEGODINESelect1 As IDataReader
	''' <summary>
	''' Write connection for Update. The concurrency reads and the writes go through it so that they
	''' share one transaction.
	''' </summary>
	Private connDefault As Vallevan.Data.ReadWriteConnection
	''' <summary>
	''' Kept in fields so that ScanNextAktivnegodine and ScanEndAktivnegodine reach the reader
	''' opened by ScanStartAktivnegodine.
	''' </summary>
	Private connAKTIVNEGODINESelect4 As Vallevan.Data.ReadOnlyConnection
	Private cmAKTIVNEGODINESelect4 As Vallevan.Data.ReadOnlyCommand
	Private AKTIVNEGODINESelect4 As IDataReader
	''' <summary>
	''' Current statement type, set from the row state or by the delete and scan steps.
	''' </summary>
	Private Gx_mode As StatementType
	Private sMode63 As StatementType
	''' <summary>
	''' ZAKLJUCANA as captured by ReadRowAktivnegodine, which the concurrency check compares with
	''' the database.
	''' </summary>
	Private m__ZAKLJUCANAOriginal As Object
#End Region
End Class
