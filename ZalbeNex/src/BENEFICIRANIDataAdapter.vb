Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Threading

Imports Vallevan.Data
Imports Vallevan.Utils

''' <summary>
''' Reads and writes the BENEFICIRANI table (Beneficirani staž).
''' Every public call opens its own DataStore and releases it in Cleanup.
''' </summary>
Public Class BENEFICIRANIDataAdapter
	Inherits MarshalByRefObject
	Implements IDataAdapter, IBENEFICIRANIDataAdapter

	''' <summary>
	''' Set the current call works on; the Fill and Update paths replace the fresh set made by
	''' InitializeMembers with the caller's own.
	''' </summary>
	Public BENEFICIRANISet As BENEFICIRANIDataSet
	''' <summary>
	''' Backing field of Transaction; Update hands it to GetReadWriteConnection.
	''' </summary>
	Public daCurrentTransaction As IDbTransaction
	''' <summary>
	''' Row being loaded or written; Update's For Each assigns it, and ReadRowBENEFICIRANI, the
	''' write helpers and CheckDeleteErrorsBENEFICIRANI all take the key and values from it rather
	''' than from a parameter.
	''' </summary>
	Public rowBENEFICIRANI As BENEFICIRANIDataSet.BENEFICIRANIRow

	''' <summary>
	''' Set to 1 by LoadDataBENEFICIRANI once any row is read, else 0; FillByIDBENEFICIRANI turns it
	''' into its result.
	''' </summary>
	Private RcdFoundBENEFICIRANI As Short
	''' <summary>
	''' Text of the last SELECT built by LoadDataBENEFICIRANI.
	''' </summary>
	Private scmdbuf As String
	''' <summary>
	''' True while Update's current row is a deleted one; it makes Update choose Delete over
	''' UpdateBENEFICIRANI.
	''' </summary>
	Private _Gxremove As Boolean
	''' <summary>
	''' Made new by InitializeMembers at the start of each public call and disposed by Cleanup, so
	''' no store outlives one call.
	''' </summary>
	Private dsDefault As DataStore
	Private resourceManager As System.Resources.ResourceManager
	''' <summary>
	''' Only Update sets this; the concurrency check and the insert, update and delete helpers run
	''' their statements on it, inside the transaction begun there.
	''' </summary>
	Private connDefault As ReadWriteConnection
	''' <summary>
	''' Kind of statement for the current row; CheckOptimisticConcurrencyBENEFICIRANI does nothing
	''' when this is Insert.
	''' </summary>
	Private Gx_mode As StatementType
	''' <summary>
	''' Values the current row had when it was read, captured by ReadRowBENEFICIRANI and compared
	''' with the stored row before a change or delete.
	''' </summary>
	Private m__NAZIVBENEFICIRANIOriginal As Object
	Private m__BROJPRIZNATIHMJESECIOriginal As Object

	''' <summary>
	''' Each public method calls this first, so every call starts with reset state, a loaded
	''' resource manager and a new DataStore on the configured connection string.
	''' </summary>
	Private Sub InitializeMembers()
		BENEFICIRANISet = New BENEFICIRANIDataSet()
		Initialize()
		dsDefault = New DataStore(New SqlServerHandler(), Configuration.ConnectionString)
	End Sub

#Region "IDataAdapter"

	''' <summary>
	''' Not part of IDataAdapter; once set, by a caller or from the thread slot in Initialize, it
	''' stays for later calls on this instance, because Initialize only fills it while it is
	''' Nothing.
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
	''' The setter discards its value, so the getter keeps reporting Passthrough.
	''' </summary>
	Public Property MissingMappingAction() As MissingMappingAction Implements IDataAdapter.MissingMappingAction
		Get
			Return System.Data.MissingMappingAction.Passthrough
		End Get
		Set(ByVal Value As MissingMappingAction)
		End Set
	End Property

	''' <summary>
	''' Also fixed: assignments are ignored and Ignore is returned.
	''' </summary>
	Public Property MissingSchemaAction() As MissingSchemaAction Implements IDataAdapter.MissingSchemaAction
		Get
			Return System.Data.MissingSchemaAction.Ignore
		End Get
		Set(ByVal Value As MissingSchemaAction)
		End Set
	End Property

	''' <summary>
	''' A new, empty collection on each read, so mappings added to it are not kept and never affect
	''' loading.
	''' </summary>
	Public ReadOnly Property TableMappings() As ITableMappingCollection Implements IDataAdapter.TableMappings
		Get
			Return New System.Data.Common.DataTableMappingCollection()
		End Get
	End Property

	''' <summary>
	''' Returns the tables the set already has without touching the database, whatever schemaType
	''' is; for a BENEFICIRANIDataSet that is a one-element array holding BENEFICIRANI.
	''' </summary>
	Public Overridable Function FillSchema(ByVal dataSet As DataSet, ByVal schemaType As SchemaType) As DataTable() Implements IDataAdapter.FillSchema
		Dim tables(dataSet.Tables.Count - 1) As DataTable
		dataSet.Tables.CopyTo(tables, 0)
		Return tables
	End Function

	''' <summary>
	''' Filling takes no parameters through IDataAdapter, so an empty array is returned.
	''' </summary>
	Public Overridable Function GetFillParameters() As IDataParameter() Implements IDataAdapter.GetFillParameters
		Return New IDataParameter() {}
	End Function

	''' <summary>
	''' Returns False when no row has this key.
	''' </summary>
	Public Overridable Function FillByIDBENEFICIRANI(ByVal dataSet As BENEFICIRANIDataSet, ByVal iDBENEFICIRANI As String) As Boolean Implements IBENEFICIRANIDataAdapter.FillByIDBENEFICIRANI
		' InitializeMembers must come first because it makes the DataStore the load needs; the
		' caller's set then takes the place of the fresh one so the rows land there.
		InitializeMembers()
		BENEFICIRANISet = dataSet
		Try
			' startRow 0 and maxRows -1 select every row matching the key with no TOP; since
			' IDBENEFICIRANI is the primary key, that is at most one row.
			LoadDataBENEFICIRANI("IDBENEFICIRANI", iDBENEFICIRANI, 0, -1)
			' Marks the loaded rows Unchanged so a later Update does not write them back. A key
			' already present in the caller's table makes the load fail when EndLoadData turns
			' constraints back on.
			dataSet.AcceptChanges()
		Finally
			' Runs even when the load throws, so the DataStore is disposed on every path.
			Cleanup()
		End Try
		' Read after Cleanup; only the field is needed here, not the store.
		Return (RcdFoundBENEFICIRANI <> 0)
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As BENEFICIRANIDataSet, ByVal iDBENEFICIRANI As String) As Integer Implements IBENEFICIRANIDataAdapter.Fill
		' FillByIDBENEFICIRANI has already run Initialize, so resourceManager is loaded for the
		' 'inex' message below. The method returns 0 whether or not it finds a row; a missing row
		' comes back only as this exception.
		If Not FillByIDBENEFICIRANI(dataSet, iDBENEFICIRANI) Then
			Throw New BENEFICIRANINotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "BENEFICIRANI"))
		End If
		Return 0
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As BENEFICIRANIDataSet) As Integer Implements IBENEFICIRANIDataAdapter.Fill
		' maxRows -1 means no limit, so every row is read in key order.
		Return FillPage(dataSet, 0, -1)
	End Function

	''' <summary>
	''' A set of any other type makes this cast throw InvalidCastException before anything is read.
	''' </summary>
	Public Overridable Overloads Function Fill(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Fill, IBENEFICIRANIDataAdapter.Fill
		Return Fill(CType(dataSet, BENEFICIRANIDataSet))
	End Function

	''' <summary>
	''' startRow rows are skipped and at most maxRows read, in key order; a negative maxRows reads all.
	''' </summary>
	Public Overridable Function FillPage(ByVal dataSet As BENEFICIRANIDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IBENEFICIRANIDataAdapter.FillPage
		InitializeMembers()
		BENEFICIRANISet = dataSet
		Try
			' Nothing for the column gives no WHERE; LoadDataBENEFICIRANI turns startRow and
			' maxRows into TOP clauses.
			LoadDataBENEFICIRANI(Nothing, Nothing, startRow, maxRows)
			' AcceptChanges covers the whole set, so edits the caller had pending in it are
			' accepted too and a later Update will not write them.
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		Return 0
	End Function

	Public Overridable Function GetRecordCount() As Integer Implements IBENEFICIRANIDataAdapter.GetRecordCount
		InitializeMembers()
		' Declared before Try so the Finally block can reach it.
		Dim connCount As ReadOnlyConnection = Nothing
		Try
			connCount = dsDefault.GetReadOnlyConnection()
			' NOLOCK lets the count run without waiting on writers, so it can include rows from
			' transactions not yet committed.
			Dim command As ReadOnlyCommand = connCount.GetCommand("SELECT COUNT(*) FROM [BENEFICIRANI] (NOLOCK)", False)
			Dim reader As IDataReader = command.FetchData()
			Dim recordCount As Integer = 0
			' FetchData leaves the reader on its first row and sets HasMoreRows, the pattern
			' LoadDataBENEFICIRANI loops on; with no row or a NULL the count stays 0.
			If command.HasMoreRows AndAlso Not reader.IsDBNull(0) Then recordCount = dsDefault.Db.GetInt32(reader, 0)
			reader.Close()
			Return recordCount
		Finally
			' The connection is closed and the store disposed even when the query throws.
			dsDefault.CloseConnection(connCount)
			Cleanup()
		End Try
	End Function

	''' <summary>
	''' All changed rows are written in one transaction; any exception rolls back every row and leaves
	''' the row states as they were.
	''' </summary>
	Public Overridable Overloads Function Update(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Update, IBENEFICIRANIDataAdapter.Update
		InitializeMembers()
		' Taken before the null check, with the transaction from Transaction or from the thread
		' slot.
		connDefault = dsDefault.GetReadWriteConnection(daCurrentTransaction)
		' Nothing passes through CType as Nothing and reaches the ArgumentException branch; any
		' other DataSet type throws InvalidCastException here.
		BENEFICIRANISet = CType(dataSet, BENEFICIRANIDataSet)
		If (Not (BENEFICIRANISet) Is Nothing) Then
			Try
				connDefault.BeginTransaction()
				' The loop assigns the rowBENEFICIRANI field, and that field tells each helper
				' below which row to work on.
				For Each rowBENEFICIRANI In BENEFICIRANISet.BENEFICIRANI
					If (Helpers.IsRowChanged(rowBENEFICIRANI)) Then
						' Must run before the branch: it sets Gx_mode, captures the original
						' values and, for a deleted row, swaps rowBENEFICIRANI for a copy whose
						' values can be read.
						ReadRowBENEFICIRANI()
						' Added rows are inserted, deleted ones removed, and any other changed row
						' is updated.
						If (rowBENEFICIRANI.RowState = DataRowState.Added) Then
							InsertBENEFICIRANI()
						ElseIf _Gxremove Then
							Delete()
						Else
							UpdateBENEFICIRANI()
						End If
					End If
				Next
				' Commit comes before AcceptChanges: if the commit throws, the catch rolls back
				' and the set still shows every pending change for another attempt.
				connDefault.Commit()
				dataSet.AcceptChanges()
			Catch ex As Exception
				' This also undoes the rows written before the one that failed.
				connDefault.Rollback()
				Throw
			Finally
				Me.Cleanup()
			End Try
		Else
			' The null-set path also disposes the store before it throws.
			Me.Cleanup()
			Throw New ArgumentException(resourceManager.GetString("nulldset"))
		End If
		Return 0
	End Function

#End Region

	''' <summary>
	''' The WHERE condition of a read: by one column when one is given.
	''' </summary>
	Private Function ConditionBENEFICIRANI(ByVal byColumn As String, ByVal prefix As String) As String
		' Example: byColumn "IDBENEFICIRANI" with prefix "T1." gives "T1.[IDBENEFICIRANI] =
		' @IDBENEFICIRANI"; with byColumn Nothing the result is empty and the read has no WHERE.
		Dim condition As String = ""
		If byColumn IsNot Nothing Then condition = prefix & "[" & byColumn & "] = @" & byColumn
		Return condition
	End Function

	Private Sub AddParametersBENEFICIRANI(ByVal command As ReadOnlyCommand, ByVal byColumn As String, ByVal byValue As Object)
		' The value goes in as a parameter and never into the SQL text, and SqlParameter takes its
		' type from the value. A parameter is added only when the command has none yet, and then
		' its value is set at index 0 in both cases; with no column nothing is added or set.
		If command.IDbCommand.Parameters.Count = 0 Then
			If byColumn IsNot Nothing Then command.IDbCommand.Parameters.Add(New SqlParameter("@" & byColumn, byValue))
		End If
		If byColumn IsNot Nothing Then command.SetParameter(0, byValue)
	End Sub

	''' <summary>
	''' For a later page the nested TOP queries drop the first startRow keys, then take the next maxRows.
	''' </summary>
	Private Sub LoadDataBENEFICIRANI(ByVal byColumn As String, ByVal byValue As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
		' The unprefixed condition serves the subqueries, and conditionT1 serves the outer query
		' on alias T1.
		Dim condition As String = ConditionBENEFICIRANI(byColumn, "")
		Dim conditionT1 As String = ConditionBENEFICIRANI(byColumn, "T1.")
		If conditionT1.Length > 0 Then conditionT1 = " WHERE " & conditionT1
		Dim columns As String = " T1.[IDBENEFICIRANI], T1.[NAZIVBENEFICIRANI], T1.[BROJPRIZNATIHMJESECI] FROM [BENEFICIRANI] T1 (NOLOCK)"
		' A negative maxRows reads every matching row and ignores startRow.
		If maxRows < 0 Then
			scmdbuf = "SELECT" & columns & conditionT1 & " ORDER BY T1.[IDBENEFICIRANI]"
		ElseIf startRow = 0 Then
			scmdbuf = "SELECT TOP " & maxRows.ToString & columns & conditionT1 & " ORDER BY T1.[IDBENEFICIRANI]"
		Else
			' Example with no column, startRow 20 and maxRows 10: the innermost query takes the
			' first 20 keys, the middle one takes the first 10 keys not among them, and the outer
			' query loads those rows, the 21st to the 30th in key order.
			Dim inner As String = ""
			If condition.Length > 0 Then inner = " WHERE " & condition
			' With a column, the middle query joins the condition with AND before NOT IN, while
			' the innermost one gets it as its own WHERE, so both count only matching rows.
			If condition.Length > 0 Then condition &= " AND "
			scmdbuf = "SELECT" & columns & " WHERE T1.[IDBENEFICIRANI] IN (SELECT TOP " & maxRows.ToString & " [IDBENEFICIRANI] FROM [BENEFICIRANI] (NOLOCK) WHERE " & condition & "[IDBENEFICIRANI] NOT IN (SELECT TOP " & startRow.ToString & " [IDBENEFICIRANI] FROM [BENEFICIRANI] (NOLOCK)" & inner & " ORDER BY [IDBENEFICIRANI]) ORDER BY [IDBENEFICIRANI]) ORDER BY T1.[IDBENEFICIRANI]"
		End If
		' A read-only connection of its own, closed at the end of this method and separate from
		' any transaction.
		Dim connSelect As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim command As ReadOnlyCommand = connSelect.GetCommand(scmdbuf, False)
		AddParametersBENEFICIRANI(command, byColumn, byValue)
		Dim reader As IDataReader = command.FetchData()
		' Reset before reading so a call that finds nothing reports 0.
		RcdFoundBENEFICIRANI = 0
		' Notifications and constraints are off while rows are added and come back on at
		' EndLoadData.
		BENEFICIRANISet.BENEFICIRANI.BeginLoadData()
		Do While command.HasMoreRows
			RcdFoundBENEFICIRANI = 1
			rowBENEFICIRANI = BENEFICIRANISet.BENEFICIRANI.NewBENEFICIRANIRow()
			' The key is read without a NULL check because its column may not be NULL; the other
			' two columns are set only when not NULL and otherwise keep DBNull.
			rowBENEFICIRANI("IDBENEFICIRANI") = dsDefault.Db.GetString(reader, 0)
			If Not reader.IsDBNull(1) Then rowBENEFICIRANI("NAZIVBENEFICIRANI") = dsDefault.Db.GetString(reader, 1)
			' Read as Int16 to match the column's System.Int16 type and the SmallInt parameter
			' used when saving.
			If Not reader.IsDBNull(2) Then rowBENEFICIRANI("BROJPRIZNATIHMJESECI") = dsDefault.Db.GetInt16(reader, 2)
			BENEFICIRANISet.BENEFICIRANI.AddBENEFICIRANIRow(rowBENEFICIRANI)
			' Advances only after the current row is stored, because FetchData already placed the
			' reader on the first row.
			command.HasMoreRows = reader.Read()
		Loop
		BENEFICIRANISet.BENEFICIRANI.EndLoadData()
		reader.Close()
		dsDefault.CloseConnection(connSelect)
	End Sub

	''' <summary>
	''' A deleted row gives no current values, so its original values are kept in a copy for the DELETE.
	''' </summary>
	Private Sub ReadRowBENEFICIRANI()
		Gx_mode = Mode.FromRowState(rowBENEFICIRANI.RowState)
		' An added row has no Original version, so its current values are captured instead.
		If (rowBENEFICIRANI.RowState <> DataRowState.Added) Then
			m__NAZIVBENEFICIRANIOriginal = rowBENEFICIRANI("NAZIVBENEFICIRANI", DataRowVersion.Original)
			m__BROJPRIZNATIHMJESECIOriginal = rowBENEFICIRANI("BROJPRIZNATIHMJESECI", DataRowVersion.Original)
		Else
			m__NAZIVBENEFICIRANIOriginal = rowBENEFICIRANI("NAZIVBENEFICIRANI")
			m__BROJPRIZNATIHMJESECIOriginal = rowBENEFICIRANI("BROJPRIZNATIHMJESECI")
		End If
		_Gxremove = (rowBENEFICIRANI.RowState = DataRowState.Deleted)
		If _Gxremove Then
			' From here on rowBENEFICIRANI is the copy: Delete and CheckDeleteErrorsBENEFICIRANI
			' read the key from it, while the row in the set stays deleted until AcceptChanges.
			rowBENEFICIRANI = CType(DataSetUtil.CloneOriginalDataRow(rowBENEFICIRANI), BENEFICIRANIDataSet.BENEFICIRANIRow)
		End If
	End Sub

	''' <summary>
	''' For a change or a deletion the stored row is read under UPDLOCK and compared with the values it
	''' had when it was read; a missing row counts as changed.
	''' </summary>
	Private Sub CheckOptimisticConcurrencyBENEFICIRANI()
		' Inserts skip the check because there is no stored row to compare against.
		If (Gx_mode <> StatementType.Insert) Then
			' Runs on connDefault inside Update's transaction, so the UPDLOCK is held until commit
			' or rollback and no other writer can change the row between this check and the write
			' that follows.
			Dim command As ReadWriteCommand = connDefault.GetCommand("SELECT [IDBENEFICIRANI], [NAZIVBENEFICIRANI], [BROJPRIZNATIHMJESECI] FROM [BENEFICIRANI] (UPDLOCK) WHERE [IDBENEFICIRANI] = @IDBENEFICIRANI ", False)
			If command.IDbCommand.Parameters.Count = 0 Then
				' NVarChar of length 1 matches the key column's MaxLength of 1.
				command.IDbCommand.Parameters.Add(New SqlParameter("@IDBENEFICIRANI", SqlDbType.NVarChar, 1))
			End If
			command.SetParameter(0, rowBENEFICIRANI("IDBENEFICIRANI"))
			Dim reader As IDataReader = command.FetchData()
			' A row locked elsewhere is reported before any comparison; the reader is closed
			' before each throw.
			If command.Locked Then
				reader.Close()
				Throw New BENEFICIRANIDataLockedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "BENEFICIRANI"))
			End If
			' OrElse stops at a missing row, so the columns are read only when a row came back.
			' The name is compared as strings and the month count through ChangedValue; for
			' example, a count read as 12 and stored now as 14 makes ChangedValue True and throws.
			If Not command.HasMoreRows OrElse _
			   Not StringUtil.ObjectStringEquals(m__NAZIVBENEFICIRANIOriginal, dsDefault.Db.GetString(reader, 1)) OrElse _
			   ChangedValue(m__BROJPRIZNATIHMJESECIOriginal, reader, 2) Then
				reader.Close()
				Throw New BENEFICIRANIDataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "BENEFICIRANI"))
			End If
			reader.Close()
		End If
	End Sub

	''' <summary>
	''' True when the stored value differs from the original one; two NULLs are equal.
	''' </summary>
	Private Shared Function ChangedValue(ByVal original As Object, ByVal reader As IDataReader, ByVal index As Integer) As Boolean
		' Examples: original DBNull with a stored NULL gives False, and original 12 with a stored
		' NULL gives True. Otherwise the stored value is first converted to the original's type,
		' since Equals on boxed values of different numeric types is False even for the same
		' number.
		If Convert.IsDBNull(original) OrElse reader.IsDBNull(index) Then
			Return Not (Convert.IsDBNull(original) AndAlso reader.IsDBNull(index))
		End If
		Return Not original.Equals(Convert.ChangeType(reader.GetValue(index), original.GetType(), CultureInfo.InvariantCulture))
	End Function

	Private Sub InsertBENEFICIRANI()
		CheckOptimisticConcurrencyBENEFICIRANI()
		Dim command As ReadWriteCommand = connDefault.GetCommand("INSERT INTO [BENEFICIRANI] ([IDBENEFICIRANI], [NAZIVBENEFICIRANI], [BROJPRIZNATIHMJESECI]) VALUES (@IDBENEFICIRANI, @NAZIVBENEFICIRANI, @BROJPRIZNATIHMJESECI)", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDBENEFICIRANI", SqlDbType.NVarChar, 1))
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVBENEFICIRANI", SqlDbType.NVarChar, 50))
			command.IDbCommand.Parameters.Add(New SqlParameter("@BROJPRIZNATIHMJESECI", SqlDbType.SmallInt))
		End If
		' SetParameter indexes follow the order the parameters were added above, not the order of
		' names in the SQL.
		command.SetParameter(0, rowBENEFICIRANI("IDBENEFICIRANI"))
		command.SetParameter(1, rowBENEFICIRANI("NAZIVBENEFICIRANI"))
		command.SetParameter(2, rowBENEFICIRANI("BROJPRIZNATIHMJESECI"))
		command.ExecuteStmt()
		' An existing key is reported through DupKey and rethrown as
		' BENEFICIRANIDuplicateKeyException, after which Update rolls back the whole save.
		If command.DupKey Then
			Throw New BENEFICIRANIDuplicateKeyException(resourceManager.GetString("noupdate"))
		End If
	End Sub

	Private Sub UpdateBENEFICIRANI()
		CheckOptimisticConcurrencyBENEFICIRANI()
		' The key appears only in WHERE, so an update never changes IDBENEFICIRANI; it is the last
		' parameter, index 2, in both the Add and the SetParameter order.
		Dim command As ReadWriteCommand = connDefault.GetCommand("UPDATE [BENEFICIRANI] SET [NAZIVBENEFICIRANI]=@NAZIVBENEFICIRANI, [BROJPRIZNATIHMJESECI]=@BROJPRIZNATIHMJESECI WHERE [IDBENEFICIRANI] = @IDBENEFICIRANI", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVBENEFICIRANI", SqlDbType.NVarChar, 50))
			command.IDbCommand.Parameters.Add(New SqlParameter("@BROJPRIZNATIHMJESECI", SqlDbType.SmallInt))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDBENEFICIRANI", SqlDbType.NVarChar, 1))
		End If
		command.SetParameter(0, rowBENEFICIRANI("NAZIVBENEFICIRANI"))
		command.SetParameter(1, rowBENEFICIRANI("BROJPRIZNATIHMJESECI"))
		command.SetParameter(2, rowBENEFICIRANI("IDBENEFICIRANI"))
		command.ExecuteStmt()
	End Sub

	''' <summary>
	''' A row still referred to by an employee is not deleted: RADNIK has no foreign key to it, so RADNIK
	''' is looked at before the delete, and named in the exception.
	''' </summary>
	Private Sub Delete()
		' Set explicitly so the concurrency check runs for the delete.
		Gx_mode = StatementType.Delete
		CheckOptimisticConcurrencyBENEFICIRANI()
		Dim command As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [BENEFICIRANI] WHERE [IDBENEFICIRANI] = @IDBENEFICIRANI", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDBENEFICIRANI", SqlDbType.NVarChar, 1))
		End If
		' With the foreign-key mask, a reference the database itself rejects shows up in
		' ForeignKeyError after ExecuteStmt, and the RADNIK check then runs again.
		command.ErrorMask = ErrorMask.ForeignKey
		command.SetParameter(0, rowBENEFICIRANI("IDBENEFICIRANI"))
		' A RADNIK row still using this key throws before any DELETE is sent.
		CheckDeleteErrorsBENEFICIRANI()
		command.ExecuteStmt()
		If command.ForeignKeyError Then
			CheckDeleteErrorsBENEFICIRANI()
		End If
	End Sub

	''' <summary>
	''' The tables are looked at in this order and the first that refers to the row is reported.
	''' </summary>
	Private Sub CheckDeleteErrorsBENEFICIRANI()
		Dim connRADNIKIDBENEFICIRANI As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		' TOP 1 is enough, because only whether any RADNIK row uses the key matters. The query
		' runs on a separate read-only connection rather than connDefault, and with NOLOCK it also
		' sees RADNIK rows not yet committed.
		Dim commandRADNIKIDBENEFICIRANI As ReadOnlyCommand = connRADNIKIDBENEFICIRANI.GetCommand("SELECT TOP 1 [IDBENEFICIRANI] FROM [RADNIK] (NOLOCK) WHERE [IDBENEFICIRANI] = @IDBENEFICIRANI ", False)
		If commandRADNIKIDBENEFICIRANI.IDbCommand.Parameters.Count = 0 Then
			commandRADNIKIDBENEFICIRANI.IDbCommand.Parameters.Add(New SqlParameter("@IDBENEFICIRANI", SqlDbType.NVarChar, 1))
		End If
		commandRADNIKIDBENEFICIRANI.SetParameter(0, rowBENEFICIRANI("IDBENEFICIRANI"))
		Dim readerRADNIKIDBENEFICIRANI As IDataReader = commandRADNIKIDBENEFICIRANI.FetchData()
		Dim foundRADNIKIDBENEFICIRANI As Boolean = commandRADNIKIDBENEFICIRANI.HasMoreRows
		' Reader and connection are closed before the throw, so a refused delete does not leave
		' them open.
		readerRADNIKIDBENEFICIRANI.Close()
		dsDefault.CloseConnection(connRADNIKIDBENEFICIRANI)
		If foundRADNIKIDBENEFICIRANI Then
			Throw New RADNIKInvalidDeleteException(String.Format(resourceManager.GetString("del"), "RADNIK"))
		End If
	End Sub

	Protected Sub Cleanup()
		' Every public call ends here, and the next call builds a new store in InitializeMembers.
		dsDefault.Dispose()
	End Sub

	''' <summary>
	''' A transaction placed in the thread's "_Vallevan_Transaction" slot is used when none was set.
	''' </summary>
	Private Sub Initialize()
		resourceManager = Vallevan.Utils.ResourceManager.Instance
		RcdFoundBENEFICIRANI = 0
		_Gxremove = False
		scmdbuf = ""
		' Thread.GetData returns Nothing for an empty slot, so with no transaction set anywhere
		' Transaction stays Nothing; GetNamedDataSlot creates the named slot on first use.
		If (Transaction Is Nothing) Then
			Transaction = CType(Thread.GetData(Thread.GetNamedDataSlot("_Vallevan_Transaction")), IDbTransaction)
		End If
	End Sub

	''' <summary>
	''' Each nested exception only passes its message to its Vallevan base type, so callers can
	''' catch either the table-specific type or the base.
	''' </summary>
	Public Class BENEFICIRANINotFoundException
		Inherits Vallevan.DataNotFoundException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class BENEFICIRANIDataLockedException
		Inherits Vallevan.DataLockedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class BENEFICIRANIDataChangedException
		Inherits Vallevan.DataChangedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class BENEFICIRANIDuplicateKeyException
		Inherits Vallevan.DuplicateKeyException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown by CheckDeleteErrorsBENEFICIRANI when a RADNIK row still holds the key.
	''' </summary>
	Public Class RADNIKInvalidDeleteException
		Inherits Vallevan.InvalidDeleteException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class
End Class
