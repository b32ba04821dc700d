Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Threading

Imports Vallevan.Data
Imports Vallevan.Utils

''' <summary>
''' Reads and writes the OSOBNIODBITAK table (Osobni odbici).
''' Every public call opens its own DataStore and releases it in Cleanup.
''' </summary>
Public Class OSOBNIODBITAKDataAdapter
	Inherits MarshalByRefObject
	Implements IDataAdapter, IOSOBNIODBITAKDataAdapter

	''' <summary>
	''' Each public call first gives this a new empty set in InitializeMembers, then replaces it
	''' with the caller's set, which rows are read into or written from.
	''' </summary>
	Public OSOBNIODBITAKSet As OSOBNIODBITAKDataSet
	''' <summary>
	''' Passed to GetReadWriteConnection by Update; when still Nothing at Initialize it is taken
	''' from the thread slot.
	''' </summary>
	Public daCurrentTransaction As IDbTransaction
	''' <summary>
	''' The row being read or written, shared by the Update loop and the Insert, Update and Delete
	''' helpers; ReadRowOSOBNIODBITAK swaps it for a copy when the row is deleted.
	''' </summary>
	Public rowOSOBNIODBITAK As OSOBNIODBITAKDataSet.OSOBNIODBITAKRow

	''' <summary>
	''' Set to 1 once LoadDataOSOBNIODBITAK reads a row and left 0 otherwise; FillByIDOSOBNIODBITAK
	''' reports whether it is nonzero.
	''' </summary>
	Private RcdFoundOSOBNIODBITAK As Short
	Private scmdbuf As String
	Private _Gxremove As Boolean
	Private dsDefault As DataStore
	Private resourceManager As System.Resources.ResourceManager
	Private connDefault As ReadWriteConnection
	Private Gx_mode As StatementType
	''' <summary>
	''' Values the current row had when read, compared with the stored row by the concurrency check.
	''' </summary>
	Private m__NAZIVOSOBNIODBITAKOriginal As Object
	Private m__FAKTOROSOBNOGODBITKAOriginal As Object

	Private Sub InitializeMembers()
		OSOBNIODBITAKSet = New OSOBNIODBITAKDataSet()
		Initialize()
		' A new DataStore is needed on every call because Cleanup disposes it when the call ends.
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
			' The setters ignore their value, so these two always report Passthrough and Ignore.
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
			Return New System.Data.Common.DataTableMappingCollection()
		End Get
	End Property

	Public Overridable Function FillSchema(ByVal dataSet As DataSet, ByVal schemaType As SchemaType) As DataTable() Implements IDataAdapter.FillSchema
		' Returns the data set's own tables in order without reading any schema; for an empty set
		' the upper bound is -1 and the array is empty.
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
	Public Overridable Function FillByIDOSOBNIODBITAK(ByVal dataSet As OSOBNIODBITAKDataSet, ByVal iDOSOBNIODBITAK As Integer) As Boolean Implements IOSOBNIODBITAKDataAdapter.FillByIDOSOBNIODBITAK
		InitializeMembers()
		OSOBNIODBITAKSet = dataSet
		Try
			' No paging here: startRow 0 and maxRows -1 read every row with this key.
			LoadDataOSOBNIODBITAK("IDOSOBNIODBITAK", iDOSOBNIODBITAK, 0, -1)
			' AcceptChanges covers the whole data set, so the loaded rows become Unchanged and any
			' edits already pending in the set are accepted too.
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		Return (RcdFoundOSOBNIODBITAK <> 0)
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As OSOBNIODBITAKDataSet, ByVal iDOSOBNIODBITAK As Integer) As Integer Implements IOSOBNIODBITAKDataAdapter.Fill
		If Not FillByIDOSOBNIODBITAK(dataSet, iDOSOBNIODBITAK) Then
			' The message is the "inex" resource with the table name; on success 0 is returned,
			' not a row count.
			Throw New OSOBNIODBITAKNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "OSOBNIODBITAK"))
		End If
		Return 0
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As OSOBNIODBITAKDataSet) As Integer Implements IOSOBNIODBITAKDataAdapter.Fill
		Return FillPage(dataSet, 0, -1)
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Fill, IOSOBNIODBITAKDataAdapter.Fill
		Return Fill(CType(dataSet, OSOBNIODBITAKDataSet))
	End Function

	''' <summary>
	''' startRow rows are skipped and at most maxRows read, in key order; a negative maxRows reads all.
	''' </summary>
	Public Overridable Function FillPage(ByVal dataSet As OSOBNIODBITAKDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IOSOBNIODBITAKDataAdapter.FillPage
		InitializeMembers()
		OSOBNIODBITAKSet = dataSet
		Try
			' No column means no WHERE condition, so every row in the page is read.
			LoadDataOSOBNIODBITAK(Nothing, Nothing, startRow, maxRows)
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		Return 0
	End Function

	Public Overridable Function GetRecordCount() As Integer Implements IOSOBNIODBITAKDataAdapter.GetRecordCount
		InitializeMembers()
		Dim connCount As ReadOnlyConnection = Nothing
		Try
			connCount = dsDefault.GetReadOnlyConnection()
			' NOLOCK lets the count include rows of transactions not yet committed.
			Dim command As ReadOnlyCommand = connCount.GetCommand("SELECT COUNT(*) FROM [OSOBNIODBITAK] (NOLOCK)", False)
			Dim reader As IDataReader = command.FetchData()
			Dim recordCount As Integer = 0
			' As in LoadDataOSOBNIODBITAK, FetchData leaves the reader on the first row and
			' HasMoreRows tells whether there is one; a NULL count leaves 0.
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
	Public Overridable Overloads Function Update(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Update, IOSOBNIODBITAKDataAdapter.Update
		InitializeMembers()
		connDefault = dsDefault.GetReadWriteConnection(daCurrentTransaction)
		OSOBNIODBITAKSet = CType(dataSet, OSOBNIODBITAKDataSet)
		If (Not (OSOBNIODBITAKSet) Is Nothing) Then
			Try
				' One transaction covers every row written in the loop below.
				connDefault.BeginTransaction()
				For Each rowOSOBNIODBITAK In OSOBNIODBITAKSet.OSOBNIODBITAK
					If (Helpers.IsRowChanged(rowOSOBNIODBITAK)) Then
						' Must run before the branch: it sets Gx_mode, the original values and
						' _Gxremove that the writes below use.
						ReadRowOSOBNIODBITAK()
						' Added rows go to INSERT first; a row that is not Added is deleted when
						' _Gxremove is set and updated otherwise.
						If (rowOSOBNIODBITAK.RowState = DataRowState.Added) Then
							InsertOSOBNIODBITAK()
						ElseIf _Gxremove Then
							Delete()
						Else
							UpdateOSOBNIODBITAK()
						End If
					End If
				Next
				connDefault.Commit()
				' Only after the commit are deleted rows removed from the tables and the others
				' marked Unchanged.
				dataSet.AcceptChanges()
			Catch ex As Exception
				connDefault.Rollback()
				Throw
			Finally
				Me.Cleanup()
			End Try
		Else
			' No Finally covers this branch, so the store is disposed here before throwing.
			Me.Cleanup()
			Throw New ArgumentException(resourceManager.GetString("nulldset"))
		End If
		Return 0
	End Function

#End Region

	''' <summary>
	''' The WHERE condition of a read: by one column when one is given.
	''' </summary>
	Private Function ConditionOSOBNIODBITAK(ByVal byColumn As String, ByVal prefix As String) As String
		Dim condition As String = ""
		' Example: byColumn "IDOSOBNIODBITAK" with prefix "T1." gives "T1.[IDOSOBNIODBITAK] =
		' @IDOSOBNIODBITAK"; Nothing gives the empty string.
		If byColumn IsNot Nothing Then condition = prefix & "[" & byColumn & "] = @" & byColumn
		Return condition
	End Function

	Private Sub AddParametersOSOBNIODBITAK(ByVal command As ReadOnlyCommand, ByVal byColumn As String, ByVal byValue As Object)
		If command.IDbCommand.Parameters.Count = 0 Then
			If byColumn IsNot Nothing Then command.IDbCommand.Parameters.Add(New SqlParameter("@" & byColumn, byValue))
		End If
		If byColumn IsNot Nothing Then command.SetParameter(0, byValue)
	End Sub

	''' <summary>
	''' For a later page the nested TOP queries drop the first startRow keys, then take the next maxRows.
	''' </summary>
	Private Sub LoadDataOSOBNIODBITAK(ByVal byColumn As String, ByVal byValue As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
		Dim condition As String = ConditionOSOBNIODBITAK(byColumn, "")
		Dim conditionT1 As String = ConditionOSOBNIODBITAK(byColumn, "T1.")
		' Only the prefixed condition gets WHERE here; the plain one is spliced into the nested
		' subqueries below.
		If conditionT1.Length > 0 Then conditionT1 = " WHERE " & conditionT1
		Dim columns As String = " T1.[IDOSOBNIODBITAK], T1.[NAZIVOSOBNIODBITAK], T1.[FAKTOROSOBNOGODBITKA] FROM [OSOBNIODBITAK] T1 (NOLOCK)"
		' A negative maxRows reads all rows and ignores startRow, so FillPage(ds, 5, -1) starts at
		' the first row.
		If maxRows < 0 Then
			scmdbuf = "SELECT" & columns & conditionT1 & " ORDER BY T1.[IDOSOBNIODBITAK]"
		ElseIf startRow = 0 Then
			scmdbuf = "SELECT TOP " & maxRows.ToString & columns & conditionT1 & " ORDER BY T1.[IDOSOBNIODBITAK]"
		Else
			Dim inner As String = ""
			If condition.Length > 0 Then inner = " WHERE " & condition
			If condition.Length > 0 Then condition &= " AND "
			' Example: with startRow 20 and maxRows 10, the innermost query takes the first 20
			' keys, the middle one the next 10 keys not among them, and the outer one reads those
			' rows in key order; a key condition, ending in AND, restricts both subqueries through
			' the one @ parameter.
			scmdbuf = "SELECT" & columns & " WHERE T1.[IDOSOBNIODBITAK] IN (SELECT TOP " & maxRows.ToString & " [IDOSOBNIODBITAK] FROM [OSOBNIODBITAK] (NOLOCK) WHERE " & condition & "[IDOSOBNIODBITAK] NOT IN (SELECT TOP " & startRow.ToString & " [IDOSOBNIODBITAK] FROM [OSOBNIODBITAK] (NOLOCK)" & inner & " ORDER BY [IDOSOBNIODBITAK]) ORDER BY [IDOSOBNIODBITAK]) ORDER BY T1.[IDOSOBNIODBITAK]"
		End If
		Dim connSelect As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim command As ReadOnlyCommand = connSelect.GetCommand(scmdbuf, False)
		AddParametersOSOBNIODBITAK(command, byColumn, byValue)
		Dim reader As IDataReader = command.FetchData()
		RcdFoundOSOBNIODBITAK = 0
		' BeginLoadData suspends constraint checks and index upkeep while rows are added;
		' EndLoadData turns them back on and checks the loaded rows.
		OSOBNIODBITAKSet.OSOBNIODBITAK.BeginLoadData()
		Do While command.HasMoreRows
			RcdFoundOSOBNIODBITAK = 1
			rowOSOBNIODBITAK = OSOBNIODBITAKSet.OSOBNIODBITAK.NewOSOBNIODBITAKRow()
			rowOSOBNIODBITAK("IDOSOBNIODBITAK") = dsDefault.Db.GetInt32(reader, 0)
			' The ID is read without a NULL check; a NULL name or factor is left unset, so the
			' column keeps DBNull.
			If Not reader.IsDBNull(1) Then rowOSOBNIODBITAK("NAZIVOSOBNIODBITAK") = dsDefault.Db.GetString(reader, 1)
			If Not reader.IsDBNull(2) Then rowOSOBNIODBITAK("FAKTOROSOBNOGODBITKA") = dsDefault.Db.GetDecimal(reader, 2)
			OSOBNIODBITAKSet.OSOBNIODBITAK.AddOSOBNIODBITAKRow(rowOSOBNIODBITAK)
			command.HasMoreRows = reader.Read()
		Loop
		OSOBNIODBITAKSet.OSOBNIODBITAK.EndLoadData()
		reader.Close()
		dsDefault.CloseConnection(connSelect)
	End Sub

	''' <summary>
	''' A deleted row gives no current values, so its original values are kept in a copy for the DELETE.
	''' </summary>
	Private Sub ReadRowOSOBNIODBITAK()
		Gx_mode = Mode.FromRowState(rowOSOBNIODBITAK.RowState)
		If (rowOSOBNIODBITAK.RowState <> DataRowState.Added) Then
			' For a modified or deleted row the Original version holds the values as last read or
			' accepted, which the concurrency check compares with the stored row.
			m__NAZIVOSOBNIODBITAKOriginal = rowOSOBNIODBITAK("NAZIVOSOBNIODBITAK", DataRowVersion.Original)
			m__FAKTOROSOBNOGODBITKAOriginal = rowOSOBNIODBITAK("FAKTOROSOBNOGODBITKA", DataRowVersion.Original)
		Else
			' An Added row has no Original version, so its current values are taken.
			m__NAZIVOSOBNIODBITAKOriginal = rowOSOBNIODBITAK("NAZIVOSOBNIODBITAK")
			m__FAKTOROSOBNOGODBITKAOriginal = rowOSOBNIODBITAK("FAKTOROSOBNOGODBITKA")
		End If
		_Gxremove = (rowOSOBNIODBITAK.RowState = DataRowState.Deleted)
		If _Gxremove Then
			' From here the helpers read the ID from this copy of the original values; the deleted
			' row itself stays in the set until AcceptChanges.
			rowOSOBNIODBITAK = CType(DataSetUtil.CloneOriginalDataRow(rowOSOBNIODBITAK), OSOBNIODBITAKDataSet.OSOBNIODBITAKRow)
		End If
	End Sub

	''' <summary>
	''' For a change or a deletion the stored row is read under UPDLOCK and compared with the values it
	''' had when it was read; a missing row counts as changed.
	''' </summary>
	Private Sub CheckOptimisticConcurrencyOSOBNIODBITAK()
		If (Gx_mode <> StatementType.Insert) Then
			' UPDLOCK keeps the row locked until the transaction ends, so no other writer can
			' change it between this check and the write.
			Dim command As ReadWriteCommand = connDefault.GetCommand("SELECT [IDOSOBNIODBITAK], [NAZIVOSOBNIODBITAK], [FAKTOROSOBNOGODBITKA] FROM [OSOBNIODBITAK] (UPDLOCK) WHERE [IDOSOBNIODBITAK] = @IDOSOBNIODBITAK ", False)
			If command.IDbCommand.Parameters.Count = 0 Then
				command.IDbCommand.Parameters.Add(New SqlParameter("@IDOSOBNIODBITAK", SqlDbType.Int))
			End If
			command.SetParameter(0, rowOSOBNIODBITAK("IDOSOBNIODBITAK"))
			Dim reader As IDataReader = command.FetchData()
			' When the command reports the row as locked, the check stops with a DataLocked
			' exception.
			If command.Locked Then
				reader.Close()
				Throw New OSOBNIODBITAKDataLockedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "OSOBNIODBITAK"))
			End If
			' OrElse stops at the first true test, so the name is not read when no row was found;
			' a differing name or factor throws DataChanged.
			If Not command.HasMoreRows OrElse _
			   Not StringUtil.ObjectStringEquals(m__NAZIVOSOBNIODBITAKOriginal, dsDefault.Db.GetString(reader, 1)) OrElse _
			   ChangedValue(m__FAKTOROSOBNOGODBITKAOriginal, reader, 2) Then
				reader.Close()
				Throw New OSOBNIODBITAKDataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "OSOBNIODBITAK"))
			End If
			reader.Close()
		End If
	End Sub

	''' <summary>
	''' True when the stored value differs from the original one; two NULLs are equal.
	''' </summary>
	Private Shared Function ChangedValue(ByVal original As Object, ByVal reader As IDataReader, ByVal index As Integer) As Boolean
		' Example: DBNull and a NULL column give False; DBNull against 3.5, or 3.5 against NULL,
		' gives True.
		If Convert.IsDBNull(original) OrElse reader.IsDBNull(index) Then
			Return Not (Convert.IsDBNull(original) AndAlso reader.IsDBNull(index))
		End If
		' The stored value is converted to the original's type first, so Decimal 2.5 and a stored
		' 2.50 compare equal.
		Return Not original.Equals(Convert.ChangeType(reader.GetValue(index), original.GetType(), CultureInfo.InvariantCulture))
	End Function

	Private Sub InsertOSOBNIODBITAK()
		CheckOptimisticConcurrencyOSOBNIODBITAK()
		Dim command As ReadWriteCommand = connDefault.GetCommand("INSERT INTO [OSOBNIODBITAK] ([IDOSOBNIODBITAK], [NAZIVOSOBNIODBITAK], [FAKTOROSOBNOGODBITKA]) VALUES (@IDOSOBNIODBITAK, @NAZIVOSOBNIODBITAK, @FAKTOROSOBNOGODBITKA)", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDOSOBNIODBITAK", SqlDbType.Int))
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVOSOBNIODBITAK", SqlDbType.NVarChar, 100))
			command.IDbCommand.Parameters.Add(New SqlParameter("@FAKTOROSOBNOGODBITKA", SqlDbType.Decimal))
		End If
		command.SetParameter(0, rowOSOBNIODBITAK("IDOSOBNIODBITAK"))
		command.SetParameter(1, rowOSOBNIODBITAK("NAZIVOSOBNIODBITAK"))
		command.SetParameter(2, rowOSOBNIODBITAK("FAKTOROSOBNOGODBITKA"))
		command.ExecuteStmt()
		' A key already present sets DupKey; the exception is raised inside Update's Try, so every
		' row written so far is rolled back.
		If command.DupKey Then
			Throw New OSOBNIODBITAKDuplicateKeyException(resourceManager.GetString("noupdate"))
		End If
	End Sub

	Private Sub UpdateOSOBNIODBITAK()
		CheckOptimisticConcurrencyOSOBNIODBITAK()
		Dim command As ReadWriteCommand = connDefault.GetCommand("UPDATE [OSOBNIODBITAK] SET [NAZIVOSOBNIODBITAK]=@NAZIVOSOBNIODBITAK, [FAKTOROSOBNOGODBITKA]=@FAKTOROSOBNOGODBITKA WHERE [IDOSOBNIODBITAK] = @IDOSOBNIODBITAK", False)
		' The parameters are declared in the order name, factor, ID, which the indexes 0 to 2
		' below follow.
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVOSOBNIODBITAK", SqlDbType.NVarChar, 100))
			command.IDbCommand.Parameters.Add(New SqlParameter("@FAKTOROSOBNOGODBITKA", SqlDbType.Decimal))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDOSOBNIODBITAK", SqlDbType.Int))
		End If
		command.SetParameter(0, rowOSOBNIODBITAK("NAZIVOSOBNIODBITAK"))
		command.SetParameter(1, rowOSOBNIODBITAK("FAKTOROSOBNOGODBITKA"))
		command.SetParameter(2, rowOSOBNIODBITAK("IDOSOBNIODBITAK"))
		command.ExecuteStmt()
	End Sub

	''' <summary>
	''' A row still referred to elsewhere is not deleted: the database refuses it and the table that
	''' refers to it is named in the exception.
	''' </summary>
	Private Sub Delete()
		Gx_mode = StatementType.Delete
		CheckOptimisticConcurrencyOSOBNIODBITAK()
		Dim command As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [OSOBNIODBITAK] WHERE [IDOSOBNIODBITAK] = @IDOSOBNIODBITAK", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDOSOBNIODBITAK", SqlDbType.Int))
		End If
		' With this mask a foreign-key refusal is read back from ForeignKeyError after the
		' statement.
		command.ErrorMask = ErrorMask.ForeignKey
		command.SetParameter(0, rowOSOBNIODBITAK("IDOSOBNIODBITAK"))
		command.ExecuteStmt()
		If command.ForeignKeyError Then
			' If no RADNIK3 row is found this returns without throwing and Update goes on to the
			' next row.
			CheckDeleteErrorsOSOBNIODBITAK()
		End If
	End Sub

	''' <summary>
	''' The tables are looked at in this order and the first that refers to the row is reported.
	''' </summary>
	Private Sub CheckDeleteErrorsOSOBNIODBITAK()
		Dim connRADNIK3OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		' This read uses its own read-only connection with NOLOCK, outside the Update transaction.
		Dim commandRADNIK3OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK As ReadOnlyCommand = connRADNIK3OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK.GetCommand("SELECT TOP 1 [OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK] FROM [RADNIK3] (NOLOCK) WHERE [OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK] = @IDOSOBNIODBITAK ", False)
		If commandRADNIK3OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK.IDbCommand.Parameters.Count = 0 Then
			commandRADNIK3OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK.IDbCommand.Parameters.Add(New SqlParameter("@IDOSOBNIODBITAK", SqlDbType.Int))
		End If
		commandRADNIK3OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK.SetParameter(0, rowOSOBNIODBITAK("IDOSOBNIODBITAK"))
		Dim readerRADNIK3OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK As IDataReader = commandRADNIK3OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK.FetchData()
		Dim foundRADNIK3OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK As Boolean = commandRADNIK3OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK.HasMoreRows
		readerRADNIK3OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK.Close()
		dsDefault.CloseConnection(connRADNIK3OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK)
		If foundRADNIK3OSOBNIODBITAKZADUZENJEIDOSOBNIODBITAK Then
			' The "del" resource is formatted with the name of the table that still refers to the
			' row.
			Throw New RADNIK3InvalidDeleteException(String.Format(resourceManager.GetString("del"), "RADNIK3"))
		End If
	End Sub

	Protected Sub Cleanup()
		' Every public call ends here; the next call's InitializeMembers creates a new store.
		dsDefault.Dispose()
	End Sub

	''' <summary>
	''' A transaction placed in the thread's "_Vallevan_Transaction" slot is used when none was set.
	''' </summary>
	Private Sub Initialize()
		resourceManager = Vallevan.Utils.ResourceManager.Instance
		RcdFoundOSOBNIODBITAK = 0
		_Gxremove = False
		scmdbuf = ""
		If (Transaction Is Nothing) Then
			' The slot belongs to the current thread and gives Nothing when never set; once taken,
			' the transaction stays on this adapter for later calls.
			Transaction = CType(Thread.GetData(Thread.GetNamedDataSlot("_Vallevan_Transaction")), IDbTransaction)
		End If
	End Sub

	''' <summary>
	''' Raised by Fill with a key when no row has that key.
	''' </summary>
	Public Class OSOBNIODBITAKNotFoundException
		Inherits Vallevan.DataNotFoundException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class OSOBNIODBITAKDataLockedException
		Inherits Vallevan.DataLockedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Raised by the concurrency check when the stored row is gone or its values differ.
	''' </summary>
	Public Class OSOBNIODBITAKDataChangedException
		Inherits Vallevan.DataChangedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class OSOBNIODBITAKDuplicateKeyException
		Inherits Vallevan.DuplicateKeyException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Raised when a RADNIK3 row still refers to the row being deleted.
	''' </summary>
	Public Class RADNIK3InvalidDeleteException
		Inherits Vallevan.InvalidDeleteException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class
End Class
