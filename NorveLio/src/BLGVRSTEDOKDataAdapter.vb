' Loads and saves rows of the BLGVRSTEDOK table, an integer key IDBLGVRSTEDOK and a text
' NAZIVVRSTEDOK, between SQL Server and a typed dataset, behind the standard IDataAdapter
' contract. Each fill path first asks the shared cache for the result. On a miss it builds a fresh
' data store with InitializeMembers, reads rows into the shared current-row field, accepts
' changes, caches the dataset and disposes the store in Cleanup. Update walks the changed rows
' inside one transaction, picks insert, update or delete from each row state, and checks
' non-inserts against the database under an update lock before writing. Helpers pass state through
' fields such as the current row, the mode and the found flag, so they only work after a public
' method has initialized them.
Option Strict Off
Option Explicit On

Imports System
Imports System.Collections
Imports System.Data
Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.Resources
Imports System.Runtime.Serialization
Imports System.Threading
Public Class BLGVRSTEDOKDataAdapter
	Inherits MarshalByRefObject
	Implements System.Data.IDataAdapter, IBLGVRSTEDOKDataAdapter

	''' <summary>
	''' Dataset being filled or saved; every public entry point replaces it, so it only reflects the
	''' most recent call.
	''' </summary>
	Public BLGVRSTEDOKSet As BLGVRSTEDOKDataSet
	''' <summary>
	''' Outer transaction handed to the read-write connection in Update; when unset, Initialize
	''' takes it from the thread's named data slot.
	''' </summary>
	Public daCurrentTransaction As IDbTransaction
	''' <summary>
	''' Row that every helper reads from and writes to; the scan, key lookup and save paths reassign
	''' it row by row.
	''' </summary>
	Public rowBLGVRSTEDOK As BLGVRSTEDOKDataSet.BLGVRSTEDOKRow
	''' <summary>
	''' Created lazily by GetFillParameters; once the caller sets its Value, Fill(dataSet) loads
	''' only the row with that key.
	''' </summary>
	Public fillDataParameters() As SqlParameter
	''' <summary>
	''' Raised after each insert, update or delete statement runs, while the transaction is still
	''' open.
	''' </summary>
	Public Event BLGVRSTEDOKUpdated As BLGVRSTEDOKUpdateEventHandler
	''' <summary>
	''' Raised before each write statement, after the concurrency check has passed.
	''' </summary>
	Public Event BLGVRSTEDOKUpdating As BLGVRSTEDOKUpdateEventHandler

	''' <summary>
	''' Set to 1 when the last key lookup or scan step found a row and to 0 otherwise; fill methods
	''' and the scan loop branch on it.
	''' </summary>
	Private RcdFound52 As Short
	Private scmdbuf As String
	Private _Gxremove As Boolean
	Private dsDefault As Vallevan.Data.DataStore
	Private resourceManager As System.Resources.ResourceManager

	Private connBLGVRSTEDOKSelect1 As Vallevan.Data.ReadOnlyConnection
	Private cmBLGVRSTEDOKSelect1 As Vallevan.Data.ReadOnlyCommand
	Private BLGVRSTEDOKSelect1 As IDataReader

	Private connDefault As Vallevan.Data.ReadWriteConnection
	Private connBLGVRSTEDOKSelect4 As Vallevan.Data.ReadOnlyConnection
	Private cmBLGVRSTEDOKSelect4 As Vallevan.Data.ReadOnlyCommand
	Private BLGVRSTEDOKSelect4 As IDataReader
	''' <summary>
	''' Statement kind of the current row; CheckOptimisticConcurrencyBlgvrstedok skips inserts by
	''' it, and the Updating event reports it.
	''' </summary>
	Private Gx_mode As StatementType
	Private sMode52 As StatementType
	''' <summary>
	''' Name value read when the row was loaded, compared with the database value to detect a
	''' concurrent change.
	''' </summary>
	Private m__NAZIVVRSTEDOKOriginal As Object

	''' <summary>
	''' Must run before any helper, because it creates the data store that Cleanup disposes at the
	''' end of each public call.
	''' </summary>
	Private Sub InitializeMembers()
		BLGVRSTEDOKSet = New BLGVRSTEDOKDataSet
		Me.Initialize()
		dsDefault = New Vallevan.Data.DataStore(New Vallevan.Data.SqlServerHandler, Configuration.ConnectionString)
	End Sub

	Public Property Transaction() As IDbTransaction
		Get
			Return daCurrentTransaction
		End Get
		Set(ByVal Value As IDbTransaction)
			daCurrentTransaction = Value
		End Set
	End Property

	''' <summary>
	''' Fixed value; assignments are ignored.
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
	''' A new empty collection is returned on each read, so any mappings a caller adds are
	''' discarded.
	''' </summary>
	Public ReadOnly Property TableMappings() As System.Data.ITableMappingCollection Implements System.Data.IDataAdapter.TableMappings
		Get
			Return New DataTableMappingCollection
		End Get
	End Property

	''' <summary>
	''' Reads no schema from the database; it returns the tables the dataset already holds, in
	''' order.
	''' </summary>
	Public Overridable Function FillSchema(ByVal dataSet As System.Data.DataSet, ByVal schemaType As System.Data.SchemaType) As System.Data.DataTable() Implements System.Data.IDataAdapter.FillSchema
		Dim result(dataSet.Tables.Count - 1) As DataTable
		dataSet.Tables.CopyTo(result, 0)
		Return result
	End Function

	''' <summary>
	''' Takes the key from the record's IDBLGVRSTEDOK column, so a missing key raises
	''' BLGVRSTEDOKNotFoundException in Fill.
	''' </summary>
	Public Overridable Function Fill(ByVal dataSet As BLGVRSTEDOKDataSet, ByVal dataRecord As IDataRecord) As Integer
		Return Me.Fill(dataSet, CInt(dataRecord("IDBLGVRSTEDOK")))
	End Function

	Public Overridable Function Fill(ByVal dataSet As BLGVRSTEDOKDataSet, ByVal dataRecord As DataRow) As Integer
		Return Me.Fill(dataSet, CInt(dataRecord("IDBLGVRSTEDOK")))
	End Function

	''' <summary>
	''' Returns True on a cache hit or when the key exists and False when it does not, and it only
	''' caches found rows.
	''' </summary>
	Public Overridable Function FillByIDBLGVRSTEDOK(ByVal dataSet As BLGVRSTEDOKDataSet, ByVal iDBLGVRSTEDOK As Integer) As Boolean Implements IBLGVRSTEDOKDataAdapter.FillByIDBLGVRSTEDOK
		If Not EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "FillByIDBLGVRSTEDOK", Vallevan.Caching.FillMethod.FillByPrimaryKey, New String() {"IDBLGVRSTEDOK"}, New Object() {iDBLGVRSTEDOK}) Then
			Me.InitializeMembers()
			' The caller's dataset replaces the one InitializeMembers created, so the new row is
			' built from the caller's table.
			Me.BLGVRSTEDOKSet = dataSet
			Me.rowBLGVRSTEDOK = Me.BLGVRSTEDOKSet.BLGVRSTEDOK.NewBLGVRSTEDOKRow

			' GetByPrimaryKey reads the key to look up from this row, so it has to be set first.
			rowBLGVRSTEDOK.IDBLGVRSTEDOK = iDBLGVRSTEDOK
			Try
				Me.LoadTableBlgvrstedok()
				dataSet.AcceptChanges()
				If Not (RcdFound52 = 0) Then
					EnterpriseLibrary.Instance.GetCache().Add(dataSet, "FillByIDBLGVRSTEDOK", Vallevan.Caching.FillMethod.FillByPrimaryKey, New String() {"IDBLGVRSTEDOK"}, New Object() {iDBLGVRSTEDOK}, Configuration.Cache.PrettyOften)
				End If
			Finally
				Me.Cleanup()
			End Try
			If (RcdFound52 = 0) Then
				Return False
			End If
		End If
		Return True
	End Function

	''' <summary>
	''' Turns the Boolean result into an exception, so callers that expect the row to exist need no
	''' check of their own.
	''' </summary>
	Public Overridable Function Fill(ByVal dataSet As BLGVRSTEDOKDataSet, ByVal iDBLGVRSTEDOK As Integer) As Integer Implements IBLGVRSTEDOKDataAdapter.Fill
		If Not Me.FillByIDBLGVRSTEDOK(dataSet, iDBLGVRSTEDOK) Then
			Throw New BLGVRSTEDOKNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("inex"), New Object() {"BLGVRSTEDOK"}))
		End If
		Return 0
	End Function

	Public Overridable Function Fill(ByVal dataSet As BLGVRSTEDOKDataSet) As Integer Implements IBLGVRSTEDOKDataAdapter.Fill
		' When GetFillParameters has been called and its single parameter's value is set, that
		' value is parsed as the key and only that row is loaded.
		If Not (fillDataParameters Is Nothing) AndAlso Not (fillDataParameters(0).Value Is Nothing) Then
			Fill(dataSet, Integer.Parse(fillDataParameters(0).Value.ToString()))
		Else
			' An empty key list marks the whole-table fill in the cache.
			If Not EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "Fill", Vallevan.Caching.FillMethod.Fill, New String() {}, New Object() {}) Then
				Try
					Me.InitializeMembers()
					Me.BLGVRSTEDOKSet = dataSet
					' A start of 0 and a maximum of -1 make the scan read every row; a negative
					' maximum never equals the row counter.
					Me.LoadChildBlgvrstedok(0, -1)
					dataSet.AcceptChanges()
					EnterpriseLibrary.Instance.GetCache().Add(dataSet, "Fill", Vallevan.Caching.FillMethod.Fill, New String() {}, New Object() {}, Configuration.Cache.PrettyOften)
				Finally
					Me.Cleanup()
				End Try
			End If
		End If
		Return 0
	End Function

	''' <summary>
	''' A typed dataset is filled directly; any other dataset gets a temporary typed one filled and
	''' merged into it.
	''' </summary>
	Public Overridable Function Fill(ByVal dataSet As System.Data.DataSet) As Integer Implements System.Data.IDataAdapter.Fill, IBLGVRSTEDOKDataAdapter.Fill
		Me.BLGVRSTEDOKSet = TryCast(dataSet, BLGVRSTEDOKDataSet)
		If Not (Me.BLGVRSTEDOKSet Is Nothing) Then
			Return Fill(Me.BLGVRSTEDOKSet)
		End If
		Me.BLGVRSTEDOKSet = New BLGVRSTEDOKDataSet
		Me.Fill(Me.BLGVRSTEDOKSet)
		dataSet.Merge(Me.BLGVRSTEDOKSet)
		Return 0
	End Function

	Public Overridable Function FillPage(ByVal dataSet As BLGVRSTEDOKDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IBLGVRSTEDOKDataAdapter.FillPage
		' The cache key holds the page bounds, so each start and size pair is cached separately.
		If Not EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "FillPage", Vallevan.Caching.FillMethod.FillPage, New String() {}, New Object() {}, startRow, maxRows) Then
			Me.InitializeMembers()
			Me.BLGVRSTEDOKSet = dataSet
			Try
				Me.LoadChildBlgvrstedok(startRow, maxRows)
				dataSet.AcceptChanges()
				EnterpriseLibrary.Instance.GetCache().Add(dataSet, "FillPage", Vallevan.Caching.FillMethod.FillPage, New String() {}, New Object() {}, startRow, maxRows, Configuration.Cache.PrettyOften)
			Finally
				Me.Cleanup()
			End Try
		End If
		Return 0
	End Function

	Public Overridable Function GetRecordCount() As Integer Implements IBLGVRSTEDOKDataAdapter.GetRecordCount
		InitializeMembers()
		Try
			Return GetInternalRecordCount()
		Finally
			Me.Cleanup()
		End Try
	End Function

	''' <summary>
	''' COUNT(*) returns one row, so the first column is read without advancing the reader; a NULL
	''' is treated as 0.
	''' </summary>
	Private Function GetInternalRecordCount() As Integer
		Dim returnCount As Integer
		connBLGVRSTEDOKSelect1 = dsDefault.GetReadOnlyConnection
		BLGVRSTEDOKSelect1 = Nothing
		Try
			cmBLGVRSTEDOKSelect1 = connBLGVRSTEDOKSelect1.GetCommand("SELECT COUNT(*) FROM [BLGVRSTEDOK] (NOLOCK) ", False)
			BLGVRSTEDOKSelect1 = cmBLGVRSTEDOKSelect1.FetchData()
			If (BLGVRSTEDOKSelect1.IsDBNull(0)) Then
				returnCount = 0
			Else
				returnCount = BLGVRSTEDOKSelect1.GetInt32(0)
			End If
		Finally
			' Closes the reader and connection even when the command fails.
			If Not (BLGVRSTEDOKSelect1 Is Nothing) Then
				BLGVRSTEDOKSelect1.Close()
			End If
			dsDefault.CloseConnection(connBLGVRSTEDOKSelect1)
		End Try
		Return returnCount
	End Function

	Public Overridable Function GetFillParameters() As System.Data.IDataParameter() Implements System.Data.IDataAdapter.GetFillParameters
		If (fillDataParameters Is Nothing) Then
			fillDataParameters = New SqlParameter() {New SqlParameter("IDBLGVRSTEDOK", SqlDbType.Int)}
		End If
		Return fillDataParameters
	End Function


	''' <summary>
	''' All changed rows are written in one transaction: any exception rolls back every earlier row
	''' and is thrown again.
	''' </summary>
	Public Overridable Function Update(ByVal dataSet As System.Data.DataSet) As Integer Implements System.Data.IDataAdapter.Update, IBLGVRSTEDOKDataAdapter.Update
		Dim oEnum As IEnumerator
		InitializeMembers()
		BLGVRSTEDOKSet = CType(dataSet, BLGVRSTEDOKDataSet)
		If Not (BLGVRSTEDOKSet Is Nothing) Then
			connDefault = dsDefault.GetReadWriteConnection(daCurrentTransaction)
			Try
				connDefault.BeginTransaction()
				oEnum = BLGVRSTEDOKSet.BLGVRSTEDOK.GetEnumerator
				Do While oEnum.MoveNext
					Me.rowBLGVRSTEDOK = CType(oEnum.Current, BLGVRSTEDOKDataSet.BLGVRSTEDOKRow)
					' Unchanged rows are skipped, so the concurrency check and events only happen
					' for modified rows.
					If (Vallevan.Data.Helpers.IsRowChanged(rowBLGVRSTEDOK)) Then
						' Sets the mode, captures the original name and marks deletions before the
						' branch below chooses a statement.
						Me.ReadRowBlgvrstedok()
						If (rowBLGVRSTEDOK.RowState = DataRowState.Added) Then
							Me.InsertBlgvrstedok()
						Else
							If (_Gxremove) Then
								Delete()
							Else
								Me.UpdateBlgvrstedok()
							End If
						End If
					End If
				Loop
				connDefault.Commit()
				EnterpriseLibrary.Instance.GetCache().Update(BLGVRSTEDOKSet, Configuration.Cache.PrettyOften)
				' AcceptChanges is reached only if every row and the commit succeeded. After any
				' failure the dataset keeps its row states and can be saved again.
				dataSet.AcceptChanges()
			Catch caughtException As Exception
				connDefault.Rollback()
				Throw caughtException
			Finally
				Me.Cleanup()
			End Try
		Else
			Throw New ArgumentException(resourceManager.GetString("nulldset"))
		End If
		Return 0
	End Function

	Private Sub LoadTableBlgvrstedok()
		GetByPrimaryKey()
		If RcdFound52 = 1 Then
			AddRowBlgvrstedok()
		End If
	End Sub

	Private Sub LoadRowBlgvrstedok()
		AddRowBlgvrstedok()
	End Sub

	''' <summary>
	''' Deleted rows are replaced by a clone of their original values, because a deleted row's
	''' current values cannot be read.
	''' </summary>
	Private Sub ReadRowBlgvrstedok()
		Gx_mode = Vallevan.Utils.Mode.FromRowState(rowBLGVRSTEDOK.RowState)
		If (rowBLGVRSTEDOK.RowState <> DataRowState.Added) Then
			' For an existing row the Original version is kept, so the concurrency check compares
			' the value that was loaded rather than the edited one.
			m__NAZIVVRSTEDOKOriginal = rowBLGVRSTEDOK("NAZIVVRSTEDOK", DataRowVersion.Original)
		Else
			m__NAZIVVRSTEDOKOriginal = rowBLGVRSTEDOK("NAZIVVRSTEDOK")
		End If
		_Gxremove = rowBLGVRSTEDOK.RowState = DataRowState.Deleted
		If _Gxremove Then
			rowBLGVRSTEDOK = CType(Vallevan.Utils.DataSetUtil.CloneOriginalDataRow(rowBLGVRSTEDOK), BLGVRSTEDOKDataSet.BLGVRSTEDOKRow)		' Load original values.
		End If
	End Sub

	''' <summary>
	''' Fills the current row from the database when the key exists; the row is not added to the
	''' table here.
	''' </summary>
	Private Sub GetByPrimaryKey()
		Dim BLGVRSTEDOKSelect2 As IDataReader
		Dim connBLGVRSTEDOKSelect2 As Vallevan.Data.ReadOnlyConnection
		Dim cmBLGVRSTEDOKSelect2 As Vallevan.Data.ReadOnlyCommand
		connBLGVRSTEDOKSelect2 = dsDefault.GetReadOnlyConnection
		cmBLGVRSTEDOKSelect2 = connBLGVRSTEDOKSelect2.GetCommand("SELECT [IDBLGVRSTEDOK], [NAZIVVRSTEDOK] FROM [BLGVRSTEDOK] (NOLOCK) WHERE [IDBLGVRSTEDOK] = @IDBLGVRSTEDOK ", False)
		If cmBLGVRSTEDOKSelect2.IDbCommand.Parameters.Count = 0 Then
			cmBLGVRSTEDOKSelect2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDBLGVRSTEDOK", SqlDbType.Int))
		End If
		cmBLGVRSTEDOKSelect2.SetParameter(0, rowBLGVRSTEDOK("IDBLGVRSTEDOK"))
		BLGVRSTEDOKSelect2 = cmBLGVRSTEDOKSelect2.FetchData
		If cmBLGVRSTEDOKSelect2.HasMoreRows Then
			RcdFound52 = 1
			rowBLGVRSTEDOK.Item("IDBLGVRSTEDOK") = dsDefault.Db.GetInt32(BLGVRSTEDOKSelect2, 0)
			rowBLGVRSTEDOK.Item("NAZIVVRSTEDOK") = dsDefault.Db.GetString(BLGVRSTEDOKSelect2, 1)
			sMode52 = Gx_mode
			Gx_mode = System.Data.StatementType.Select
			Gx_mode = sMode52
		Else
			RcdFound52 = 0
		End If
		BLGVRSTEDOKSelect2.Close()
		dsDefault.CloseConnection(connBLGVRSTEDOKSelect2)
	End Sub

	''' <summary>
	''' Runs on the transaction's connection with UPDLOCK, so the row stays locked until commit or
	''' rollback. For example, if a row was loaded as A and another user saved B, editing it to C
	''' finds B, which is not A, and raises a changed-data exception.
	''' </summary>
	Private Sub CheckOptimisticConcurrencyBlgvrstedok()
		Dim BLGVRSTEDOKSelect3 As IDataReader
		Dim cmBLGVRSTEDOKSelect3 As Vallevan.Data.ReadWriteCommand
		If Gx_mode <> StatementType.Insert Then
			cmBLGVRSTEDOKSelect3 = connDefault.GetCommand("SELECT [IDBLGVRSTEDOK], [NAZIVVRSTEDOK] FROM [BLGVRSTEDOK] (UPDLOCK) WHERE [IDBLGVRSTEDOK] = @IDBLGVRSTEDOK ", False)
			If cmBLGVRSTEDOKSelect3.IDbCommand.Parameters.Count = 0 Then
				cmBLGVRSTEDOKSelect3.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDBLGVRSTEDOK", SqlDbType.Int))
			End If
			cmBLGVRSTEDOKSelect3.SetParameter(0, rowBLGVRSTEDOK("IDBLGVRSTEDOK"))
			BLGVRSTEDOKSelect3 = cmBLGVRSTEDOKSelect3.FetchData
			If (cmBLGVRSTEDOKSelect3.Locked) Then
				BLGVRSTEDOKSelect3.Close()
				Throw New BLGVRSTEDOKDataLockedException(String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("lock"), New Object() {"BLGVRSTEDOK"}))
			End If
			' A missing row counts as a concurrent change as well, covering rows that another user
			' deleted.
			If Not cmBLGVRSTEDOKSelect3.HasMoreRows OrElse Not Vallevan.Utils.StringUtil.ObjectStringEquals(m__NAZIVVRSTEDOKOriginal, dsDefault.Db.GetString(BLGVRSTEDOKSelect3, 1)) Then
				BLGVRSTEDOKSelect3.Close()
				Throw New BLGVRSTEDOKDataChangedException(String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), New Object() {"BLGVRSTEDOK"}))
			End If
			BLGVRSTEDOKSelect3.Close()
		End If
	End Sub

	''' <summary>
	''' Any key value on an added row is never sent; SCOPE_IDENTITY returns the generated key as a
	''' decimal, which is converted and written back into the row.
	''' </summary>
	Private Sub InsertBlgvrstedok()
		Dim cmBLGVRSTEDOKInsert As Vallevan.Data.ReadWriteCommand
		Dim BLGVRSTEDOKInsert As IDataReader
		CheckOptimisticConcurrencyBlgvrstedok()
		AfterConfirmBlgvrstedok()
		cmBLGVRSTEDOKInsert = connDefault.GetCommand("INSERT INTO [BLGVRSTEDOK] ([NAZIVVRSTEDOK]) VALUES (@NAZIVVRSTEDOK); SELECT SCOPE_IDENTITY()", False)
		If cmBLGVRSTEDOKInsert.IDbCommand.Parameters.Count = 0 Then
			' The name parameter is NVarChar of length 50.
			cmBLGVRSTEDOKInsert.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@NAZIVVRSTEDOK", SqlDbType.NVarChar, 50))
		End If
		cmBLGVRSTEDOKInsert.SetParameter(0, rowBLGVRSTEDOK("NAZIVVRSTEDOK"))
		BLGVRSTEDOKInsert = cmBLGVRSTEDOKInsert.FetchData
		rowBLGVRSTEDOK.IDBLGVRSTEDOK = Convert.ToInt32(BLGVRSTEDOKInsert.GetDecimal(0))
		BLGVRSTEDOKInsert.Close()
		If (cmBLGVRSTEDOKInsert.DupKey) Then
		End If
		OnBLGVRSTEDOKUpdated(New BLGVRSTEDOKEventArgs(rowBLGVRSTEDOK, StatementType.Insert))
		EndLevelBlgvrstedok()
	End Sub

	''' <summary>
	''' Updates the name by key, using the values the concurrency check has just verified.
	''' </summary>
	Private Sub UpdateBlgvrstedok()
		Dim cmBLGVRSTEDOKUpdate As Vallevan.Data.ReadWriteCommand
		CheckOptimisticConcurrencyBlgvrstedok()
		AfterConfirmBlgvrstedok()
		cmBLGVRSTEDOKUpdate = connDefault.GetCommand("UPDATE [BLGVRSTEDOK] SET [NAZIVVRSTEDOK]=@NAZIVVRSTEDOK  WHERE [IDBLGVRSTEDOK] = @IDBLGVRSTEDOK", False)
		If cmBLGVRSTEDOKUpdate.IDbCommand.Parameters.Count = 0 Then
			cmBLGVRSTEDOKUpdate.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@NAZIVVRSTEDOK", SqlDbType.NVarChar, 50))
			cmBLGVRSTEDOKUpdate.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDBLGVRSTEDOK", SqlDbType.Int))
		End If
		cmBLGVRSTEDOKUpdate.SetParameter(0, rowBLGVRSTEDOK("NAZIVVRSTEDOK"))
		cmBLGVRSTEDOKUpdate.SetParameter(1, rowBLGVRSTEDOK("IDBLGVRSTEDOK"))
		cmBLGVRSTEDOKUpdate.ExecuteStmt()
		OnBLGVRSTEDOKUpdated(New BLGVRSTEDOKEventArgs(rowBLGVRSTEDOK, StatementType.Update))
		EndLevelBlgvrstedok()
	End Sub

	''' <summary>
	''' Runs on the clone from ReadRowBlgvrstedok, so the key comes from the row's original values.
	''' </summary>
	Private Sub Delete()
		Dim cmBLGVRSTEDOKDelete As Vallevan.Data.ReadWriteCommand
		Gx_mode = StatementType.Delete
		CheckOptimisticConcurrencyBlgvrstedok()
		AfterConfirmBlgvrstedok()
		cmBLGVRSTEDOKDelete = connDefault.GetCommand("DELETE FROM [BLGVRSTEDOK]  WHERE [IDBLGVRSTEDOK] = @IDBLGVRSTEDOK", False)
		If cmBLGVRSTEDOKDelete.IDbCommand.Parameters.Count = 0 Then
			cmBLGVRSTEDOKDelete.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDBLGVRSTEDOK", SqlDbType.Int))
		End If
		' Foreign-key errors are masked so that ForeignKeyError can be checked after execution
		' instead of failing there.
		cmBLGVRSTEDOKDelete.ErrorMask = Vallevan.Data.ErrorMask.ForeignKey
		cmBLGVRSTEDOKDelete.SetParameter(0, rowBLGVRSTEDOK("IDBLGVRSTEDOK"))
		cmBLGVRSTEDOKDelete.ExecuteStmt()
		If (cmBLGVRSTEDOKDelete.ForeignKeyError) Then
			CheckDeleteErrorsBlgvrstedok()
		End If
		OnBLGVRSTEDOKUpdated(New BLGVRSTEDOKEventArgs(rowBLGVRSTEDOK, StatementType.Delete))
		' Deletes the cloned row, not the dataset's deleted row; the dataset's row is settled by
		' AcceptChanges after commit.
		rowBLGVRSTEDOK.Delete()
		sMode52 = Gx_mode
		Gx_mode = StatementType.Delete
		EndLevelBlgvrstedok()
		Gx_mode = sMode52
	End Sub

	''' <summary>
	''' Finds BLAGAJNA1 rows that still use this key; if any exist, it closes the reader and
	''' connection and raises an invalid-delete exception naming BLAGAJNA1.
	''' </summary>
	Private Sub CheckDeleteErrorsBlgvrstedok()
		Dim BLGVRSTEDOKSelect5 As IDataReader
		Dim connBLGVRSTEDOKSelect5 As Vallevan.Data.ReadOnlyConnection
		Dim cmBLGVRSTEDOKSelect5 As Vallevan.Data.ReadOnlyCommand
		connBLGVRSTEDOKSelect5 = dsDefault.GetReadOnlyConnection
		cmBLGVRSTEDOKSelect5 = connBLGVRSTEDOKSelect5.GetCommand("SELECT [BLGDOKIDDOKUMENT], [IDBLGVRSTEDOK], [BLGBROJDOKUMENTA], [BLGGODINA] FROM [BLAGAJNA1] (NOLOCK) WHERE [IDBLGVRSTEDOK] = @IDBLGVRSTEDOK ", False)
		If cmBLGVRSTEDOKSelect5.IDbCommand.Parameters.Count = 0 Then
			cmBLGVRSTEDOKSelect5.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDBLGVRSTEDOK", SqlDbType.Int))
		End If
		cmBLGVRSTEDOKSelect5.SetParameter(0, rowBLGVRSTEDOK("IDBLGVRSTEDOK"))
		BLGVRSTEDOKSelect5 = cmBLGVRSTEDOKSelect5.FetchData
		If cmBLGVRSTEDOKSelect5.HasMoreRows Then
			BLGVRSTEDOKSelect5.Close()
			dsDefault.CloseConnection(connBLGVRSTEDOKSelect5)
			Throw New BLAGAJNA1InvalidDeleteException(String.Format(resourceManager.GetString("del"), New Object() {"BLAGAJNA1"}))
		End If
		BLGVRSTEDOKSelect5.Close()
		dsDefault.CloseConnection(connBLGVRSTEDOKSelect5)
	End Sub

	Private Sub EndLevelBlgvrstedok()
		If Gx_mode <> StatementType.Insert Then
		End If
	End Sub

	''' <summary>
	''' With a start above 0 the query skips the first start keys in key order and takes the next
	''' max. For example, a start of 20 and a max of 10 return the 21st to 30th keys. A negative max
	''' reads the whole table.
	''' </summary>
	Private Sub ScanStartBlgvrstedok(ByVal startRow As Integer, ByVal maxRows As Integer)
		connBLGVRSTEDOKSelect4 = dsDefault.GetReadOnlyConnection
		If maxRows >= 0 Then
			If startRow = 0 Then
				' A start of 0 needs no subquery: TOP max returns the first page directly.
				scmdbuf = "SELECT TOP " & maxRows.ToString() & " " & " [IDBLGVRSTEDOK], [NAZIVVRSTEDOK] FROM [BLGVRSTEDOK] (NOLOCK) ORDER BY [IDBLGVRSTEDOK]"
			Else
				scmdbuf = "SELECT [IDBLGVRSTEDOK], [NAZIVVRSTEDOK] FROM [BLGVRSTEDOK] (NOLOCK) WHERE [IDBLGVRSTEDOK] IN ( SELECT TOP " & maxRows.ToString() & " [IDBLGVRSTEDOK] " & " FROM [BLGVRSTEDOK] (NOLOCK) WHERE [IDBLGVRSTEDOK] NOT IN ( SELECT TOP " & startRow.ToString() & " [IDBLGVRSTEDOK] " & " FROM [BLGVRSTEDOK] (NOLOCK) ORDER BY [IDBLGVRSTEDOK])" & " ORDER BY [IDBLGVRSTEDOK])" & " ORDER BY [IDBLGVRSTEDOK]"
			End If
		Else
			scmdbuf = "SELECT [IDBLGVRSTEDOK], [NAZIVVRSTEDOK] FROM [BLGVRSTEDOK] (NOLOCK) ORDER BY [IDBLGVRSTEDOK] "
		End If
		cmBLGVRSTEDOKSelect4 = connBLGVRSTEDOKSelect4.GetCommand(scmdbuf, False)
		BLGVRSTEDOKSelect4 = cmBLGVRSTEDOKSelect4.FetchData
		' Reset before loading, so a scan with no rows leaves the flag at 0.
		RcdFound52 = 0
		ScanLoadBlgvrstedok()
	End Sub

	''' <summary>
	''' The reader's Read result feeds HasMoreRows, which ScanLoadBlgvrstedok uses to decide whether
	''' a row was found.
	''' </summary>
	Private Sub ScanNextBlgvrstedok()
		cmBLGVRSTEDOKSelect4.HasMoreRows = BLGVRSTEDOKSelect4.Read()
		RcdFound52 = 0
		ScanLoadBlgvrstedok()
	End Sub

	''' <summary>
	''' Copies the reader's current values into the shared row and sets the found flag; past the
	''' last row the flag stays 0.
	''' </summary>
	Private Sub ScanLoadBlgvrstedok()
		Gx_mode = System.Data.StatementType.Select
		If cmBLGVRSTEDOKSelect4.HasMoreRows Then
			RcdFound52 = 1
			rowBLGVRSTEDOK.Item("IDBLGVRSTEDOK") = dsDefault.Db.GetInt32(BLGVRSTEDOKSelect4, 0)
			rowBLGVRSTEDOK.Item("NAZIVVRSTEDOK") = dsDefault.Db.GetString(BLGVRSTEDOKSelect4, 1)
		End If
	End Sub

	Private Sub ScanEndBlgvrstedok()
		BLGVRSTEDOKSelect4.Close()
		dsDefault.CloseConnection(connBLGVRSTEDOKSelect4)
	End Sub

	Private Sub AfterConfirmBlgvrstedok()
		OnBLGVRSTEDOKUpdating(New BLGVRSTEDOKEventArgs(rowBLGVRSTEDOK, Gx_mode))
	End Sub

	Private Sub CreateNewRowBlgvrstedok()
		rowBLGVRSTEDOK = BLGVRSTEDOKSet.BLGVRSTEDOK.NewBLGVRSTEDOKRow
	End Sub


	''' <summary>
	''' A new row must exist before the scan starts, because ScanLoadBlgvrstedok writes into it.
	''' </summary>
	Private Sub LoadChildBlgvrstedok(ByVal startRow As Integer, ByVal maxRows As Integer)
		CreateNewRowBlgvrstedok()
		ScanStartBlgvrstedok(startRow, maxRows)
		LoadDataBlgvrstedok(maxRows)
	End Sub

	''' <summary>
	''' Each loop pass adds the filled row, then makes a new one for the next read. The counter
	''' stops the loop at max rows, and a negative max only stops at the end of the data.
	''' BeginLoadData suspends constraint checks and index upkeep during the load.
	''' </summary>
	Private Sub LoadDataBlgvrstedok(ByVal maxRows As Integer)
		Dim rowCount As Integer
		BLGVRSTEDOKSet.BLGVRSTEDOK.BeginLoadData()
		rowCount = 0
		If RcdFound52 <> 0 Then
			ScanLoadBlgvrstedok()
			' With a max of 0 the loop ends before any row is added.
			Do While RcdFound52 <> 0 AndAlso rowCount <> maxRows
				rowCount = rowCount + 1
				LoadRowBlgvrstedok()
				CreateNewRowBlgvrstedok()
				ScanNextBlgvrstedok()
			Loop
		End If
		' Closes the scan reader and connection even when no row was found.
		ScanEndBlgvrstedok()
		BLGVRSTEDOKSet.BLGVRSTEDOK.EndLoadData()
	End Sub

	Private Sub AddRowBlgvrstedok()
		BLGVRSTEDOKSet.BLGVRSTEDOK.AddBLGVRSTEDOKRow(rowBLGVRSTEDOK)
	End Sub

	Private Sub OnBLGVRSTEDOKUpdated(ByVal e As BLGVRSTEDOKEventArgs)
		RaiseEvent BLGVRSTEDOKUpdated(Me, e)
	End Sub

	Private Sub OnBLGVRSTEDOKUpdating(ByVal e As BLGVRSTEDOKEventArgs)
		RaiseEvent BLGVRSTEDOKUpdating(Me, e)
	End Sub

	''' <summary>
	''' Disposes the store created by InitializeMembers; the public methods call this in Finally
	''' blocks, so each call releases its own store.
	''' </summary>
	Protected Sub Cleanup()
		dsDefault.Dispose()
	End Sub

	Private Sub Initialize()
		resourceManager = Vallevan.Utils.ResourceManager.Instance
		RcdFound52 = 0
		_Gxremove = False
		m__NAZIVVRSTEDOKOriginal = New Object()
		scmdbuf = ""
		' A transaction already set on the adapter takes precedence over one stored in the thread
		' slot.
		If Transaction Is Nothing Then
			Transaction = CType(Thread.GetData(Thread.GetNamedDataSlot("_Vallevan_Transaction")), IDbTransaction)
		End If
	End Sub

	''' <summary>
	''' Carries the row and statement kind to event handlers; the adapter creates new args for each
	''' event and never reads Row back.
	''' </summary>
	Public Class BLGVRSTEDOKEventArgs
		Inherits EventArgs

		Public _statementType As StatementType
		Public _dataRow As BLGVRSTEDOKDataSet.BLGVRSTEDOKRow

		Public Sub New(ByVal row As BLGVRSTEDOKDataSet.BLGVRSTEDOKRow, ByVal statementType As StatementType)
			_dataRow = row
			_statementType = statementType
		End Sub

		Public ReadOnly Property StatementType As StatementType
			Get
				Return _statementType
			End Get
		End Property

		Public Property Row As BLGVRSTEDOKDataSet.BLGVRSTEDOKRow
			Get
				Return _dataRow
			End Get
			Set
				_dataRow = Value
			End Set
		End Property
	End Class

	''' <summary>
	''' Serializable, with a serialization constructor, so it can be sent across remoting boundaries
	''' like the adapter itself.
	''' </summary>
	<Serializable()> Public Class BLGVRSTEDOKNotFoundException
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

		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

	End Class

	''' <summary>
	''' Raised when the row cannot be locked during the concurrency check.
	''' </summary>
	<Serializable()> Public Class BLGVRSTEDOKDataLockedException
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

		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

	End Class

	''' <summary>
	''' Raised when the row was deleted or its name changed since it was loaded.
	''' </summary>
	<Serializable()> Public Class BLGVRSTEDOKDataChangedException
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

		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

	End Class

	''' <summary>
	''' Raised when BLAGAJNA1 rows still use the key being deleted.
	''' </summary>
	<Serializable()> Public Class BLAGAJNA1InvalidDeleteException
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

		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

	End Class

	''' <summary>
	''' Signature shared by the Updating and Updated events.
	''' </summary>
	Public Delegate Sub BLGVRSTEDOKUpdateEventHandler(ByVal sender As Object, ByVal e As BLGVRSTEDOKEventArgs)

End Class
