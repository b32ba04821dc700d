' Moves rows of the DRUGIDOHODAKODBITAK table (integer key, a name of up to 50 characters, and a
' decimal rate) between SQL Server and a typed dataset. Fill calls either look up one row by key
' through GetByPrimaryKey, or stream many rows through the ScanStart, ScanLoad, ScanNext and
' ScanEnd sequence into a single reusable row field. Update walks the changed rows inside one
' transaction and, for each, reads its state, checks it against the database, raises the Updating
' event, runs the statement and raises Updated. The helpers share state through fields: the
' current row, RcdFound63 and Gx_mode. Public entry points call InitializeMembers before touching
' the database and Cleanup when done.
Imports System.Data.SqlClient
Imports System.Threading

Imports Vallevan.Data
Imports Vallevan.Utils

Public Class DRUGIDOHODAKODBITAKDataAdapter
	Inherits MarshalByRefObject
	Implements IDataAdapter, IDRUGIDOHODAKODBITAKDataAdapter

	''' <summary>
	''' Dataset currently being filled or saved; each entry point replaces it with its own argument.
	''' </summary>
	Public DRUGIDOHODAKODBITAKSet As DRUGIDOHODAKODBITAKDataSet
	Public daCurrentTransaction As IDbTransaction
	''' <summary>
	''' Row shared by every helper: lookups and scans write into it, and the insert, update and
	''' delete helpers read their parameters from it.
	''' </summary>
	Public rowDRUGIDOHODAKODBITAK As DRUGIDOHODAKODBITAKDataSet.DRUGIDOHODAKODBITAKRow
	''' <summary>
	''' When set, Fill(dataSet) treats the first parameter's value as the key and loads only that
	''' row.
	''' </summary>
	Public fillDataParameters() As SqlParameter

	''' <summary>
	''' Set to 1 when the last key lookup or scan step produced a row, and 0 otherwise; the fill
	''' loops test it to decide whether to go on.
	''' </summary>
	Private RcdFound63 As Short
	Private scmdbuf As String
	''' <summary>
	''' True while the row being saved is a deleted one, which sends Update to Delete.
	''' </summary>
	Private _Gxremove As Boolean
	Private dsDefault As DataStore
	Private resourceManager As System.Resources.ResourceManager
	Private connDRUGIDOHODAKODBITAKSelect1 As Vallevan.Data.ReadOnlyConnection
	Private cmDRUGIDOHODAKODBITAKSelect1 As ReadOnlyCommand
	Private DRUGIDOHODAKODBITAKSelect1 As IDataReader
	Private connDefault As Vallevan.Data.ReadWriteConnection
	''' <summary>
	''' Connection, command and reader for the multi-row scan; they stay open from ScanStart through
	''' ScanEnd.
	''' </summary>
	Private connDRUGIDOHODAKODBITAKSelect4 As Vallevan.Data.ReadOnlyConnection
	Private cmDRUGIDOHODAKODBITAKSelect4 As ReadOnlyCommand
	Private DRUGIDOHODAKODBITAKSelect4 As IDataReader
	''' <summary>
	''' Gx_mode is the statement kind of the row being processed, and sMode63 is a slot for saving
	''' and restoring it.
	''' </summary>
	Private Gx_mode, sMode63 As StatementType
	''' <summary>
	''' Name and rate as they were when the row was loaded; the concurrency check compares the
	''' database row against them.
	''' </summary>
	Private m__NAZIVDRUGIDOHODAKODBITAKOriginal As Object
	Private m__STOPADRUGIDOHODAKODBITAKOriginal As Object

	''' <summary>
	''' Creates a fresh dataset (callers then overwrite it), resets the per-call state, and opens a
	''' new DataStore. Cleanup disposes the previous store, so this must run before any database
	''' work.
	''' </summary>
	Private Sub InitializeMembers()

		DRUGIDOHODAKODBITAKSet = New DRUGIDOHODAKODBITAKDataSet()
		Initialize()

		dsDefault = New DataStore(New Vallevan.Data.SqlServerHandler(), Configuration.ConnectionString)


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
	''' The setter ignores its value, so Passthrough is returned no matter what a caller assigns.
	''' </summary>
	Public Property MissingMappingAction() As MissingMappingAction Implements IDataAdapter.MissingMappingAction
		Get
			Return System.Data.MissingMappingAction.Passthrough
		End Get
		Set(ByVal Value As MissingMappingAction)
		End Set
	End Property

	''' <summary>
	''' The setter ignores its value, so the getter returns Ignore on every call.
	''' </summary>
	Public Property MissingSchemaAction() As MissingSchemaAction Implements IDataAdapter.MissingSchemaAction
		Get
			Return System.Data.MissingSchemaAction.Ignore
		End Get
		Set(ByVal Value As MissingSchemaAction)
		End Set
	End Property

	''' <summary>
	''' A new empty collection is built on every call, so mappings added to the returned object are
	''' not kept.
	''' </summary>
	Public ReadOnly Property TableMappings() As ITableMappingCollection Implements IDataAdapter.TableMappings
		Get
			Dim tables As New System.Data.Common.DataTableMappingCollection() ' empty 
			Return tables
		End Get
	End Property

	''' <summary>
	''' Returns the tables already present in the dataset without querying the database, and
	''' schemaType is not used. For a dataset with no tables, the upper bound is -1, which gives a
	''' zero-length array.
	''' </summary>
	Public Overridable Function [FillSchema](ByVal dataSet As DataSet, ByVal schemaType As SchemaType) As DataTable() Implements IDataAdapter.FillSchema
		Dim tables(dataSet.Tables.Count - 1) As DataTable
		dataSet.Tables.CopyTo(tables, 0)
		Return tables
	End Function

	''' <summary>
	''' The key column is converted with CInt, so a record whose key is DBNull throws before any
	''' lookup happens.
	''' </summary>
	Public Overridable Overloads Function Fill(ByVal dataSet As DRUGIDOHODAKODBITAKDataSet, ByVal dataRecord As IDataRecord) As Integer
		Return Fill(dataSet, CInt(dataRecord("IDDRUGIDOHODAKODBITAK")))
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As DRUGIDOHODAKODBITAKDataSet, ByVal dataRecord As DataRow) As Integer
		Return Fill(dataSet, CInt(dataRecord("IDDRUGIDOHODAKODBITAK")))
	End Function

	''' <summary>
	''' Builds a detached row holding only the key, and GetByPrimaryKey uses it as both parameter
	''' source and target. The row is added to the table only when found, and AcceptChanges then
	''' marks it Unchanged. RcdFound63 is still readable after Cleanup because it is a field, not
	''' part of the disposed store.
	''' </summary>
	Public Overridable Overloads Function FillByIDDRUGIDOHODAKODBITAK(ByVal dataSet As DRUGIDOHODAKODBITAKDataSet, ByVal iDDRUGIDOHODAKODBITAK As Integer) As Boolean
		InitializeMembers()
		DRUGIDOHODAKODBITAKSet = dataSet
		rowDRUGIDOHODAKODBITAK = DRUGIDOHODAKODBITAKSet.DRUGIDOHODAKODBITAK.NewDRUGIDOHODAKODBITAKRow()
		rowDRUGIDOHODAKODBITAK.IDDRUGIDOHODAKODBITAK = iDDRUGIDOHODAKODBITAK
		Try
			LoadTableDrugidohodakodbitak()
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		If (RcdFound63 = 0) Then
			Return False
		End If
		Return True
	End Function

	''' <summary>
	''' Turns a missed lookup into a not-found exception, formatting the "inex" resource text with
	''' the table name. On success it returns 0, not a row count.
	''' </summary>
	Public Overridable Overloads Function Fill(ByVal dataSet As DRUGIDOHODAKODBITAKDataSet, ByVal iDDRUGIDOHODAKODBITAK As Integer) As Integer
		If (Not FillByIDDRUGIDOHODAKODBITAK(dataSet, iDDRUGIDOHODAKODBITAK)) Then
			Dim cultureInfo As System.Globalization.CultureInfo = System.Globalization.CultureInfo.InvariantCulture
			Throw (New DRUGIDOHODAKODBITAKNotFoundException(String.Format(cultureInfo, resourceManager.GetString("inex"), New [Object]() {"DRUGIDOHODAKODBITAK"})))
		End If
		Return 0
	End Function

	''' <summary>
	''' Without fill parameters, it loads every row: startRow 0 with maxRows -1 selects the query
	''' with no TOP, and the loop counter, which counts up from 0, never equals -1.
	''' </summary>
	Public Overridable Overloads Function Fill(ByVal dataSet As DRUGIDOHODAKODBITAKDataSet) As Integer
		If (Not (fillDataParameters) Is Nothing) Then
			Fill(dataSet, Int32.Parse(fillDataParameters(0).Value.ToString()))
		Else
			Try
				InitializeMembers()
				DRUGIDOHODAKODBITAKSet = dataSet
				LoadChildDrugidohodakodbitak(0, -1)
				dataSet.AcceptChanges()
			Finally
				Cleanup()
			End Try
		End If
		Return 0
	End Function

	''' <summary>
	''' A dataset that is not a DRUGIDOHODAKODBITAKDataSet is filled through a new typed one, which
	''' is then merged into it.
	''' </summary>
	Public Overridable Overloads Function Fill(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Fill, IDRUGIDOHODAKODBITAKDataAdapter.Fill
		' TryCast yields Nothing for any other dataset type instead of throwing, which selects the
		' merge branch below.
		DRUGIDOHODAKODBITAKSet = TryCast(dataSet, DRUGIDOHODAKODBITAKDataSet)
		If (Not (DRUGIDOHODAKODBITAKSet) Is Nothing) Then
			Return Fill(DRUGIDOHODAKODBITAKSet)
		Else
			DRUGIDOHODAKODBITAKSet = New DRUGIDOHODAKODBITAKDataSet()
			Fill(DRUGIDOHODAKODBITAKSet)
			' Merge brings the rows loaded into the temporary typed dataset into the caller's
			' dataset.
			dataSet.Merge(DRUGIDOHODAKODBITAKSet)
		End If
		Return 0
	End Function

	''' <summary>
	''' Skips startRow rows in key order and loads up to maxRows after them. For example, startRow
	''' 20 and maxRows 10 loads the 21st through 30th keys. A negative maxRows loads every row and
	''' ignores startRow.
	''' </summary>
	Public Overridable Function FillPage(ByVal dataSet As DRUGIDOHODAKODBITAKDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
		InitializeMembers()
		DRUGIDOHODAKODBITAKSet = dataSet
		Try
			LoadChildDrugidohodakodbitak(startRow, maxRows)
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		Return 0
	End Function

	Public Overridable Function GetRecordCount() As Integer

		InitializeMembers()
		Try
			Return GetInternalRecordCount()
		Finally
			' The count connection is closed here as well, so it is released even when the query
			' or the read throws before GetInternalRecordCount closes it.
			dsDefault.CloseConnection(connDRUGIDOHODAKODBITAKSelect1)
			Cleanup()
		End Try

	End Function

	''' <summary>
	''' Counts the rows with NOLOCK, so rows from uncommitted transactions can be included. Column 0
	''' is read without a Read call, so FetchData is relied on to leave the reader on its first row.
	''' </summary>
	Private Function GetInternalRecordCount() As Integer

		Dim recordCount As Integer
		Dim sSelectDRUGIDOHODAKODBITAK As String

		connDRUGIDOHODAKODBITAKSelect1 = dsDefault.GetReadOnlyConnection()
		sSelectDRUGIDOHODAKODBITAK = "SELECT COUNT(*) FROM [DRUGIDOHODAKODBITAK] (NOLOCK) "
		cmDRUGIDOHODAKODBITAKSelect1 = connDRUGIDOHODAKODBITAKSelect1.GetCommand(sSelectDRUGIDOHODAKODBITAK, False)
		DRUGIDOHODAKODBITAKSelect1 = cmDRUGIDOHODAKODBITAKSelect1.FetchData()
		If DRUGIDOHODAKODBITAKSelect1.IsDBNull(0) Then
			recordCount = 0
		Else
			recordCount = DRUGIDOHODAKODBITAKSelect1.GetInt32(0)
		End If
		DRUGIDOHODAKODBITAKSelect1.Close()
		dsDefault.CloseConnection(connDRUGIDOHODAKODBITAKSelect1)

		Return recordCount

	End Function

	''' <summary>
	''' Creates the single integer key parameter on the first call and returns that same array
	''' afterwards. Setting its Value is how a caller steers Fill(dataSet) to one row.
	''' </summary>
	Public Overridable Function GetFillParameters() As IDataParameter() Implements IDataAdapter.GetFillParameters
		Dim parameterIDDRUGIDOHODAKODBITAK As SqlParameter
		If (fillDataParameters Is Nothing) Then
			parameterIDDRUGIDOHODAKODBITAK = New SqlParameter("IDDRUGIDOHODAKODBITAK", SqlDbType.Int)
			fillDataParameters = New SqlParameter(0) {parameterIDDRUGIDOHODAKODBITAK}
		End If
		Return fillDataParameters
	End Function

	''' <summary>
	''' CType throws InvalidCastException for a dataset of another type, so only Nothing reaches the
	''' ArgumentException branch. Any failure in any row rolls back the whole batch, and
	''' AcceptChanges runs only after the commit succeeds.
	''' </summary>
	Public Overridable Overloads Function Update(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Update, IDRUGIDOHODAKODBITAKDataAdapter.Update
		InitializeMembers()
		connDefault = dsDefault.GetReadWriteConnection(daCurrentTransaction)
		DRUGIDOHODAKODBITAKSet = CType(dataSet, DRUGIDOHODAKODBITAKDataSet)
		If (Not (DRUGIDOHODAKODBITAKSet) Is Nothing) Then
			Try
				connDefault.BeginTransaction()
				' The loop variable is the shared row field, so every helper called below works on
				' the current row without taking it as an argument.
				For Each rowDRUGIDOHODAKODBITAK In DRUGIDOHODAKODBITAKSet.DRUGIDOHODAKODBITAK
					If (Helpers.IsRowChanged(rowDRUGIDOHODAKODBITAK)) Then
						ReadRowDrugidohodakodbitak()
						' Added is tested first. Deleted rows were flagged by
						' ReadRowDrugidohodakodbitak, and every remaining changed row is updated.
						If (rowDRUGIDOHODAKODBITAK.RowState = DataRowState.Added) Then
							InsertDrugidohodakodbitak()
						ElseIf _Gxremove Then
							Delete()
						Else
							UpdateDrugidohodakodbitak()
						End If

					End If
				Next rowDRUGIDOHODAKODBITAK
				connDefault.Commit()
				dataSet.AcceptChanges()
			Catch ex As Exception
				connDefault.Rollback()
				Throw ex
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
	''' A missed lookup leaves the row detached and the table unchanged.
	''' </summary>
	Private Sub LoadTableDrugidohodakodbitak()
		GetByPrimaryKey()
		If (RcdFound63 = 1) Then
			AddRowDrugidohodakodbitak()
		End If
	End Sub

	Private Sub LoadRowDrugidohodakodbitak()
		AddRowDrugidohodakodbitak()
	End Sub

	''' <summary>
	''' Captures the original name and rate for the concurrency check; added rows have no original
	''' version, so their current values are used. A deleted row cannot be read in its current
	''' version, so it is swapped for a clone of its original values, which later steps use for the
	''' key.
	''' </summary>
	Private Sub ReadRowDrugidohodakodbitak()
		Gx_mode = Vallevan.Utils.Mode.FromRowState(rowDRUGIDOHODAKODBITAK.RowState)
		If (rowDRUGIDOHODAKODBITAK.RowState <> DataRowState.Added) Then
			m__NAZIVDRUGIDOHODAKODBITAKOriginal = rowDRUGIDOHODAKODBITAK("NAZIVDRUGIDOHODAKODBITAK", DataRowVersion.Original)
			m__STOPADRUGIDOHODAKODBITAKOriginal = rowDRUGIDOHODAKODBITAK("STOPADRUGIDOHODAKODBITAK", DataRowVersion.Original)
		Else
			m__NAZIVDRUGIDOHODAKODBITAKOriginal = rowDRUGIDOHODAKODBITAK("NAZIVDRUGIDOHODAKODBITAK")
			m__STOPADRUGIDOHODAKODBITAKOriginal = rowDRUGIDOHODAKODBITAK("STOPADRUGIDOHODAKODBITAK")
		End If
		_Gxremove = (rowDRUGIDOHODAKODBITAK.RowState = DataRowState.Deleted)
		If _Gxremove Then
			rowDRUGIDOHODAKODBITAK = CType(DataSetUtil.CloneOriginalDataRow(rowDRUGIDOHODAKODBITAK), DRUGIDOHODAKODBITAKDataSet.DRUGIDOHODAKODBITAKRow)
		End If
	End Sub

	''' <summary>
	''' Parameters are added only when the command comes back with none, so a command that already
	''' carries them is used as it is. On a hit, all three columns are written into the shared row
	''' and RcdFound63 becomes 1.
	''' </summary>
	Private Sub GetByPrimaryKey()
		Dim command As ReadOnlyCommand
		Dim connSelect0 As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim strcmdSelect0 As String = "SELECT [IDDRUGIDOHODAKODBITAK], [NAZIVDRUGIDOHODAKODBITAK], [STOPADRUGIDOHODAKODBITAK] FROM [DRUGIDOHODAKODBITAK] (NOLOCK) WHERE [IDDRUGIDOHODAKODBITAK] = @IDDRUGIDOHODAKODBITAK "
		command = connSelect0.GetCommand(strcmdSelect0, False)
		If (command.IDbCommand.Parameters.Count = 0) Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDDRUGIDOHODAKODBITAK", SqlDbType.Int))
		End If

		command.SetParameter(0, rowDRUGIDOHODAKODBITAK("IDDRUGIDOHODAKODBITAK"))
		Dim reader As IDataReader = command.FetchData()
		If command.HasMoreRows Then
			RcdFound63 = 1
			rowDRUGIDOHODAKODBITAK("IDDRUGIDOHODAKODBITAK") = dsDefault.Db.GetInt32(reader, 0)
			rowDRUGIDOHODAKODBITAK("NAZIVDRUGIDOHODAKODBITAK") = dsDefault.Db.GetString(reader, 1)
			rowDRUGIDOHODAKODBITAK("STOPADRUGIDOHODAKODBITAK") = dsDefault.Db.GetDecimal(reader, 2)
			' Gx_mode ends unchanged, because Select holds only between the save and the restore.
			sMode63 = Gx_mode
			Gx_mode = StatementType.Select
			Gx_mode = sMode63
		Else
			RcdFound63 = 0
		End If
		reader.Close()
		dsDefault.CloseConnection(connSelect0)
	End Sub

	''' <summary>
	''' Skipped for inserts. Otherwise it re-reads the row with UPDLOCK on the write connection, so
	''' inside the open transaction the row stays locked until commit or rollback. A lock reported
	''' by the command gives DataLocked. A missing row, or a name or rate that differs from the
	''' captured originals, gives DataChanged.
	''' </summary>
	Private Sub CheckOptimisticConcurrencyDrugidohodakodbitak()
		If (Gx_mode <> StatementType.Insert) Then
			Dim cultureInfo As System.Globalization.CultureInfo = System.Globalization.CultureInfo.InvariantCulture
			Dim command As ReadWriteCommand = connDefault.GetCommand("SELECT [IDDRUGIDOHODAKODBITAK], [NAZIVDRUGIDOHODAKODBITAK], [STOPADRUGIDOHODAKODBITAK] FROM [DRUGIDOHODAKODBITAK] (UPDLOCK) WHERE [IDDRUGIDOHODAKODBITAK] = @IDDRUGIDOHODAKODBITAK ", False)
			If (command.IDbCommand.Parameters.Count = 0) Then
				command.IDbCommand.Parameters.Add(New SqlParameter("@IDDRUGIDOHODAKODBITAK", SqlDbType.Int))
			End If
			command.SetParameter(0, rowDRUGIDOHODAKODBITAK("IDDRUGIDOHODAKODBITAK"))
			Dim reader As IDataReader = command.FetchData()
			If command.Locked Then
				reader.Close()
				Throw (New DRUGIDOHODAKODBITAKDataLockedException(String.Format(cultureInfo, resourceManager.GetString("lock"), New [Object]() {"DRUGIDOHODAKODBITAK"})))
			End If
			' OrElse stops at a missing row, so the columns are never read from an empty reader.
			' The rate is compared with Decimal equality on the boxed value, so a stored 1.50
			' matches an original of 1.5.
			If (Not command.HasMoreRows OrElse Not (StringUtil.ObjectStringEquals(m__NAZIVDRUGIDOHODAKODBITAKOriginal, dsDefault.Db.GetString(reader, 1))) OrElse Not (m__STOPADRUGIDOHODAKODBITAKOriginal.Equals(dsDefault.Db.GetDecimal(reader, 2)))) Then
				reader.Close()
				Throw (New DRUGIDOHODAKODBITAKDataChangedException(String.Format(cultureInfo, resourceManager.GetString("waschg"), New [Object]() {"DRUGIDOHODAKODBITAK"})))
			End If
			reader.Close()
		End If
	End Sub

	''' <summary>
	''' The concurrency check does nothing here when Gx_mode is Insert. The Updating event fires
	''' before the SQL and Updated fires after it. A duplicate key raises an exception that Update's
	''' catch turns into a rollback of the whole batch.
	''' </summary>
	Private Sub InsertDrugidohodakodbitak()
		Dim command As ReadWriteCommand
		CheckOptimisticConcurrencyDrugidohodakodbitak()
		AfterConfirmDrugidohodakodbitak()
		command = connDefault.GetCommand("INSERT INTO [DRUGIDOHODAKODBITAK] ([IDDRUGIDOHODAKODBITAK], [NAZIVDRUGIDOHODAKODBITAK], [STOPADRUGIDOHODAKODBITAK]) VALUES (@IDDRUGIDOHODAKODBITAK, @NAZIVDRUGIDOHODAKODBITAK, @STOPADRUGIDOHODAKODBITAK)", False)
		If (command.IDbCommand.Parameters.Count = 0) Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDDRUGIDOHODAKODBITAK", SqlDbType.Int))
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVDRUGIDOHODAKODBITAK", SqlDbType.NVarChar, 50))
			command.IDbCommand.Parameters.Add(New SqlParameter("@STOPADRUGIDOHODAKODBITAK", SqlDbType.Decimal))
		End If
		command.SetParameter(0, rowDRUGIDOHODAKODBITAK("IDDRUGIDOHODAKODBITAK"))
		command.SetParameter(1, rowDRUGIDOHODAKODBITAK("NAZIVDRUGIDOHODAKODBITAK"))
		command.SetParameter(2, rowDRUGIDOHODAKODBITAK("STOPADRUGIDOHODAKODBITAK"))
		command.ExecuteStmt()
		If command.DupKey Then
			Throw (New DRUGIDOHODAKODBITAKDuplicateKeyException(resourceManager.GetString("noupdate")))
		End If
		OnDRUGIDOHODAKODBITAKUpdated((New DRUGIDOHODAKODBITAKEventArgs(rowDRUGIDOHODAKODBITAK, StatementType.Insert)))
		EndLevelDrugidohodakodbitak()
	End Sub

	''' <summary>
	''' Parameters are added in the order name, rate, key, and the SetParameter indexes below follow
	''' that order rather than the order of the placeholders in the SQL text.
	''' </summary>
	Private Sub UpdateDrugidohodakodbitak()
		CheckOptimisticConcurrencyDrugidohodakodbitak()
		AfterConfirmDrugidohodakodbitak()
		Dim command As ReadWriteCommand = connDefault.GetCommand("UPDATE [DRUGIDOHODAKODBITAK] SET [NAZIVDRUGIDOHODAKODBITAK]=@NAZIVDRUGIDOHODAKODBITAK, [STOPADRUGIDOHODAKODBITAK]=@STOPADRUGIDOHODAKODBITAK  WHERE [IDDRUGIDOHODAKODBITAK] = @IDDRUGIDOHODAKODBITAK", False)
		If (command.IDbCommand.Parameters.Count = 0) Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVDRUGIDOHODAKODBITAK", SqlDbType.NVarChar, 50))
			command.IDbCommand.Parameters.Add(New SqlParameter("@STOPADRUGIDOHODAKODBITAK", SqlDbType.Decimal))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDDRUGIDOHODAKODBITAK", SqlDbType.Int))
		End If
		command.SetParameter(0, rowDRUGIDOHODAKODBITAK("NAZIVDRUGIDOHODAKODBITAK"))
		command.SetParameter(1, rowDRUGIDOHODAKODBITAK("STOPADRUGIDOHODAKODBITAK"))
		command.SetParameter(2, rowDRUGIDOHODAKODBITAK("IDDRUGIDOHODAKODBITAK"))
		command.ExecuteStmt()
		OnDRUGIDOHODAKODBITAKUpdated((New DRUGIDOHODAKODBITAKEventArgs(rowDRUGIDOHODAKODBITAK, StatementType.Update)))
		EndLevelDrugidohodakodbitak()
	End Sub

	''' <summary>
	''' Gx_mode is forced to Delete first so that the concurrency check runs for this row.
	''' </summary>
	Private Sub Delete()
		Gx_mode = StatementType.Delete
		CheckOptimisticConcurrencyDrugidohodakodbitak()
		AfterConfirmDrugidohodakodbitak()
		Dim command As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [DRUGIDOHODAKODBITAK]  WHERE [IDDRUGIDOHODAKODBITAK] = @IDDRUGIDOHODAKODBITAK", False)
		If (command.IDbCommand.Parameters.Count = 0) Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDDRUGIDOHODAKODBITAK", SqlDbType.Int))
		End If
		' With this mask, a foreign-key violation is reported through ForeignKeyError, which is
		' checked below, so CheckDeleteErrorsDrugidohodakodbitak can name the referencing table.
		command.ErrorMask = Vallevan.Data.ErrorMask.ForeignKey
		command.SetParameter(0, rowDRUGIDOHODAKODBITAK("IDDRUGIDOHODAKODBITAK"))
		command.ExecuteStmt()
		If command.ForeignKeyError Then
			CheckDeleteErrorsDrugidohodakodbitak()
		End If
		OnDRUGIDOHODAKODBITAKUpdated((New DRUGIDOHODAKODBITAKEventArgs(rowDRUGIDOHODAKODBITAK, StatementType.Delete)))
		' This acts on the clone made by ReadRowDrugidohodakodbitak, not on the row in the
		' caller's table.
		rowDRUGIDOHODAKODBITAK.Delete()
		sMode63 = Gx_mode
		Gx_mode = StatementType.Delete
		EndLevelDrugidohodakodbitak()
		Gx_mode = sMode63
	End Sub

	''' <summary>
	''' Looks for rows in OBRACUN8 and then in DRUGIDOHODAK1 that still refer to the key, and throws
	''' for the first table that has one. The reader and connection are closed before each throw so
	''' the read-only connection is not left open.
	''' </summary>
	Private Sub CheckDeleteErrorsDrugidohodakodbitak()
		Dim commandOBRACUN8 As ReadOnlyCommand
		Dim connOBRACUN8 As Vallevan.Data.ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim strcmdOBRACUN8 As String = "SELECT [IDOBRACUN], [IDRADNIK], [IDDRUGIDOHODAKODBITAK] FROM [OBRACUN8] (NOLOCK) WHERE [IDDRUGIDOHODAKODBITAK] = @IDDRUGIDOHODAKODBITAK "
		commandOBRACUN8 = connOBRACUN8.GetCommand(strcmdOBRACUN8, False)
		If (commandOBRACUN8.IDbCommand.Parameters.Count = 0) Then
			commandOBRACUN8.IDbCommand.Parameters.Add(New SqlParameter("@IDDRUGIDOHODAKODBITAK", SqlDbType.Int))
		End If
		commandOBRACUN8.SetParameter(0, rowDRUGIDOHODAKODBITAK("IDDRUGIDOHODAKODBITAK"))
		Dim readerOBRACUN8 As IDataReader = commandOBRACUN8.FetchData()
		If commandOBRACUN8.HasMoreRows Then
			readerOBRACUN8.Close()
			dsDefault.CloseConnection(connOBRACUN8)
			Throw New OBRACUN8InvalidDeleteException(String.Format(resourceManager.GetString("del"), New Object() {"OBRACUN8"}))
		End If
		readerOBRACUN8.Close()
		dsDefault.CloseConnection(connOBRACUN8)

		Dim commandDRUGIDOHODAK1 As ReadOnlyCommand
		Dim connDRUGIDOHODAK1 As Vallevan.Data.ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim strcmdDRUGIDOHODAK1 As String = "SELECT [IDDRUGIDOHODAK], [IDDRUGIDOHODAKODBITAK] FROM [DRUGIDOHODAK1] (NOLOCK) WHERE [IDDRUGIDOHODAKODBITAK] = @IDDRUGIDOHODAKODBITAK "
		commandDRUGIDOHODAK1 = connDRUGIDOHODAK1.GetCommand(strcmdDRUGIDOHODAK1, False)
		If (commandDRUGIDOHODAK1.IDbCommand.Parameters.Count = 0) Then
			commandDRUGIDOHODAK1.IDbCommand.Parameters.Add(New SqlParameter("@IDDRUGIDOHODAKODBITAK", SqlDbType.Int))
		End If
		commandDRUGIDOHODAK1.SetParameter(0, rowDRUGIDOHODAKODBITAK("IDDRUGIDOHODAKODBITAK"))
		Dim readerDRUGIDOHODAK1 As IDataReader = commandDRUGIDOHODAK1.FetchData()
		If commandDRUGIDOHODAK1.HasMoreRows Then
			readerDRUGIDOHODAK1.Close()
			dsDefault.CloseConnection(connDRUGIDOHODAK1)
			Throw New DRUGIDOHODAK1InvalidDeleteException(String.Format(resourceManager.GetString("del"), New Object() {"DRUGIDOHODAK1"}))
		End If
		readerDRUGIDOHODAK1.Close()
		dsDefault.CloseConnection(connDRUGIDOHODAK1)

	End Sub

	Private Sub EndLevelDrugidohodakodbitak()
		If (Gx_mode <> StatementType.Insert) Then
		End If
	End Sub

	''' <summary>
	''' Builds one of three queries. A negative maxRows gives all rows; startRow 0 gives TOP
	''' maxRows; otherwise nested TOP queries skip keys. For example, startRow 20 and maxRows 10
	''' excludes the first 20 keys and takes the next 10, ordered by key. maxRows 0 produces TOP 0,
	''' which returns nothing.
	''' </summary>
	Private Sub ScanStartDrugidohodakodbitak(ByVal startRow As Integer, ByVal maxRows As Integer)
		connDRUGIDOHODAKODBITAKSelect4 = dsDefault.GetReadOnlyConnection()
		If maxRows >= 0 Then
			If startRow = 0 Then
				scmdbuf = "SELECT TOP " & maxRows.ToString & "  [IDDRUGIDOHODAKODBITAK], [NAZIVDRUGIDOHODAKODBITAK], [STOPADRUGIDOHODAKODBITAK] FROM [DRUGIDOHODAKODBITAK] (NOLOCK) ORDER BY [IDDRUGIDOHODAKODBITAK]"
			Else
				scmdbuf = "SELECT [IDDRUGIDOHODAKODBITAK], [NAZIVDRUGIDOHODAKODBITAK], [STOPADRUGIDOHODAKODBITAK] FROM [DRUGIDOHODAKODBITAK] (NOLOCK) WHERE [IDDRUGIDOHODAKODBITAK] IN ( SELECT TOP " & maxRows.ToString & " [IDDRUGIDOHODAKODBITAK]  FROM [DRUGIDOHODAKODBITAK] (NOLOCK) WHERE [IDDRUGIDOHODAKODBITAK] NOT IN ( SELECT TOP " & startRow.ToString & " [IDDRUGIDOHODAKODBITAK]  FROM [DRUGIDOHODAKODBITAK] (NOLOCK) ORDER BY [IDDRUGIDOHODAKODBITAK]) ORDER BY [IDDRUGIDOHODAKODBITAK]) ORDER BY [IDDRUGIDOHODAKODBITAK]"
			End If
		Else
			scmdbuf = "SELECT [IDDRUGIDOHODAKODBITAK], [NAZIVDRUGIDOHODAKODBITAK], [STOPADRUGIDOHODAKODBITAK] FROM [DRUGIDOHODAKODBITAK] (NOLOCK) ORDER BY [IDDRUGIDOHODAKODBITAK] "
		End If
		cmDRUGIDOHODAKODBITAKSelect4 = connDRUGIDOHODAKODBITAKSelect4.GetCommand(scmdbuf, False)
		DRUGIDOHODAKODBITAKSelect4 = cmDRUGIDOHODAKODBITAKSelect4.FetchData()
		' Reset before loading so that RcdFound63 stays 0 when the reader has no first row.
		RcdFound63 = 0
		ScanLoadDrugidohodakodbitak()
	End Sub

	''' <summary>
	''' Advances the open reader and records the result of Read in HasMoreRows, which
	''' ScanLoadDrugidohodakodbitak then tests.
	''' </summary>
	Private Sub ScanNextDrugidohodakodbitak()
		cmDRUGIDOHODAKODBITAKSelect4.HasMoreRows = DRUGIDOHODAKODBITAKSelect4.Read()
		RcdFound63 = 0
		ScanLoadDrugidohodakodbitak()
	End Sub

	''' <summary>
	''' Copies the reader's current row into the shared row; RcdFound63 is raised only when there is
	''' data to copy.
	''' </summary>
	Private Sub ScanLoadDrugidohodakodbitak()
		Gx_mode = StatementType.Select
		If cmDRUGIDOHODAKODBITAKSelect4.HasMoreRows Then
			RcdFound63 = 1
			rowDRUGIDOHODAKODBITAK("IDDRUGIDOHODAKODBITAK") = dsDefault.Db.GetInt32(DRUGIDOHODAKODBITAKSelect4, 0)
			rowDRUGIDOHODAKODBITAK("NAZIVDRUGIDOHODAKODBITAK") = dsDefault.Db.GetString(DRUGIDOHODAKODBITAKSelect4, 1)
			rowDRUGIDOHODAKODBITAK("STOPADRUGIDOHODAKODBITAK") = dsDefault.Db.GetDecimal(DRUGIDOHODAKODBITAKSelect4, 2)
		End If
	End Sub

	''' <summary>
	''' Runs after the load loop even when no row was found, so the scan's reader and connection are
	''' released.
	''' </summary>
	Private Sub ScanEndDrugidohodakodbitak()
		DRUGIDOHODAKODBITAKSelect4.Close()
		dsDefault.CloseConnection(connDRUGIDOHODAKODBITAKSelect4)
	End Sub

	''' <summary>
	''' Handlers of Updating see the row and the statement kind before the SQL runs. Because this is
	''' called inside Update's try block, an exception from a handler rolls back the batch.
	''' </summary>
	Private Sub AfterConfirmDrugidohodakodbitak()
		OnDRUGIDOHODAKODBITAKUpdating((New DRUGIDOHODAKODBITAKEventArgs(rowDRUGIDOHODAKODBITAK, Gx_mode)))
	End Sub

	Private Sub CreateNewRowDrugidohodakodbitak()
		rowDRUGIDOHODAKODBITAK = DRUGIDOHODAKODBITAKSet.DRUGIDOHODAKODBITAK.NewDRUGIDOHODAKODBITAKRow()
	End Sub

	''' <summary>
	''' The row must exist before the scan starts, because ScanLoadDrugidohodakodbitak writes the
	''' first result into it.
	''' </summary>
	Private Sub LoadChildDrugidohodakodbitak(ByVal startRow As Integer, ByVal maxRows As Integer)
		CreateNewRowDrugidohodakodbitak()
		ScanStartDrugidohodakodbitak(startRow, maxRows)
		LoadDataDrugidohodakodbitak(maxRows)
	End Sub

	''' <summary>
	''' Each pass adds the filled row, creates a fresh one and advances the reader. With two rows in
	''' the table: A is loaded, added and replaced; B is loaded, added and replaced; the next read
	''' fails, so the loop ends and the last fresh row is never added. BeginLoadData and EndLoadData
	''' bracket the adds.
	''' </summary>
	Private Sub LoadDataDrugidohodakodbitak(ByVal maxRows As Integer)
		DRUGIDOHODAKODBITAKSet.DRUGIDOHODAKODBITAK.BeginLoadData()
		Dim counter As Integer = 0
		If (RcdFound63 <> 0) Then
			ScanLoadDrugidohodakodbitak()
			Do While ((RcdFound63 <> 0) AndAlso (counter <> maxRows))
				counter = (counter + 1)
				LoadRowDrugidohodakodbitak()
				CreateNewRowDrugidohodakodbitak()
				ScanNextDrugidohodakodbitak()
			Loop
		End If
		ScanEndDrugidohodakodbitak()
		DRUGIDOHODAKODBITAKSet.DRUGIDOHODAKODBITAK.EndLoadData()
	End Sub

	''' <summary>
	''' Attaching the row here is what puts loaded data into the caller's table; rows that are never
	''' passed here stay detached.
	''' </summary>
	Private Sub AddRowDrugidohodakodbitak()
		DRUGIDOHODAKODBITAKSet.DRUGIDOHODAKODBITAK.AddDRUGIDOHODAKODBITAKRow(rowDRUGIDOHODAKODBITAK)
	End Sub

	''' <summary>
	''' Passed to the Updating and Updated handlers with the row being saved and its statement kind;
	''' handlers can replace the row through the Row property.
	''' </summary>
	Public Class DRUGIDOHODAKODBITAKEventArgs
		Inherits EventArgs

		Public _statementType As StatementType
		Public _dataRow As DRUGIDOHODAKODBITAKDataSet.DRUGIDOHODAKODBITAKRow

		Public Sub New(ByVal row As DRUGIDOHODAKODBITAKDataSet.DRUGIDOHODAKODBITAKRow, ByVal statementType As StatementType)
			_dataRow = row
			_statementType = statementType
		End Sub

		Public ReadOnly Property StatementType() As StatementType
			Get
				Return _statementType
			End Get
		End Property

		Public Property Row() As DRUGIDOHODAKODBITAKDataSet.DRUGIDOHODAKODBITAKRow
			Get
				Return _dataRow
			End Get
			Set(ByVal Value As DRUGIDOHODAKODBITAKDataSet.DRUGIDOHODAKODBITAKRow)
				_dataRow = Value
			End Set
		End Property

	End Class

	''' <summary>
	''' Thrown by Fill when the requested key has no row.
	''' </summary>
	<Serializable()> Public Class DRUGIDOHODAKODBITAKNotFoundException
		Inherits Vallevan.DataNotFoundException

		Public Sub New()
			MyBase.New
		End Sub

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(ByVal message As String, ByVal inner As System.Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub

	End Class

	''' <summary>
	''' Thrown when the concurrency check reports the row as locked.
	''' </summary>
	<Serializable()> Public Class DRUGIDOHODAKODBITAKDataLockedException
		Inherits Vallevan.DataLockedException

		Public Sub New()
			MyBase.New
		End Sub

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(ByVal message As String, ByVal inner As System.Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub

	End Class

	''' <summary>
	''' Thrown when the row has vanished, or its name or rate no longer match the values read when
	''' it was loaded.
	''' </summary>
	<Serializable()> Public Class DRUGIDOHODAKODBITAKDataChangedException
		Inherits Vallevan.DataChangedException

		Public Sub New()
			MyBase.New
		End Sub

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(ByVal message As String, ByVal inner As System.Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub

	End Class

	''' <summary>
	''' Thrown when an insert hits an existing key.
	''' </summary>
	<Serializable()> Public Class DRUGIDOHODAKODBITAKDuplicateKeyException
		Inherits Vallevan.DuplicateKeyException

		Public Sub New()
			MyBase.New
		End Sub

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(ByVal message As String, ByVal inner As System.Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class

	''' <summary>
	''' Thrown when a delete is blocked by rows in OBRACUN8 that still refer to the key.
	''' </summary>
	<Serializable()> Public Class OBRACUN8InvalidDeleteException
		Inherits Vallevan.InvalidDeleteException

		Public Sub New()
			MyBase.New
		End Sub

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(ByVal message As String, ByVal inner As System.Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class

	''' <summary>
	''' Thrown when a delete is blocked by rows in DRUGIDOHODAK1 that still refer to the key.
	''' </summary>
	<Serializable()> Public Class DRUGIDOHODAK1InvalidDeleteException
		Inherits Vallevan.InvalidDeleteException

		Public Sub New()
			MyBase.New
		End Sub

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(ByVal message As String, ByVal inner As System.Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class

	Public Delegate Sub DRUGIDOHODAKODBITAKUpdateEventHandler(ByVal sender As Object, ByVal e As DRUGIDOHODAKODBITAKEventArgs)

	''' <summary>
	''' Raised after each insert, update or delete statement succeeds, which is still before the
	''' batch commits.
	''' </summary>
	Public Event DRUGIDOHODAKODBITAKUpdated As DRUGIDOHODAKODBITAKUpdateEventHandler

	Private Sub OnDRUGIDOHODAKODBITAKUpdated(ByVal e As DRUGIDOHODAKODBITAKEventArgs)
		RaiseEvent DRUGIDOHODAKODBITAKUpdated(Me, e)
	End Sub

	''' <summary>
	''' Raised after the concurrency check and before each statement runs.
	''' </summary>
	Public Event DRUGIDOHODAKODBITAKUpdating As DRUGIDOHODAKODBITAKUpdateEventHandler

	Private Sub OnDRUGIDOHODAKODBITAKUpdating(ByVal e As DRUGIDOHODAKODBITAKEventArgs)
		RaiseEvent DRUGIDOHODAKODBITAKUpdating(Me, e)
	End Sub

	''' <summary>
	''' Disposes the DataStore created by InitializeMembers; the next public call builds a new one.
	''' </summary>
	Protected Sub Cleanup()
		dsDefault.Dispose()
	End Sub

	''' <summary>
	''' Resets the lookup flag and the delete flag, and puts placeholder objects in the
	''' original-value fields until ReadRowDrugidohodakodbitak fills them.
	''' </summary>
	Private Sub Initialize()
		resourceManager = Vallevan.Utils.ResourceManager.Instance
		RcdFound63 = 0
		_Gxremove = False
		m__NAZIVDRUGIDOHODAKODBITAKOriginal = New [Object]()
		m__STOPADRUGIDOHODAKODBITAKOriginal = New [Object]()
		scmdbuf = ""
		' A transaction placed in the thread's "_Vallevan_Transaction" slot is picked up only
		' when none was set on the adapter. Update then runs its connection within it.
		If (Transaction Is Nothing) Then
			Transaction = CType(Thread.GetData(Thread.GetNamedDataSlot("_Vallevan_Transaction")), IDbTransaction)
		End If
	End Sub
End Class
