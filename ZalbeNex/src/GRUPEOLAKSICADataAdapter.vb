Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Threading

Imports Vallevan.Data
Imports Vallevan.Utils

''' <summary>
''' Reads and writes the GRUPEOLAKSICA table (Grupe olakšica).
''' Every public call opens its own DataStore and releases it in Cleanup.
''' </summary>
Public Class GRUPEOLAKSICADataAdapter
	Inherits MarshalByRefObject
	Implements IDataAdapter, IGRUPEOLAKSICADataAdapter

	''' <summary>
	''' Holds the data set of the current call: InitializeMembers puts a fresh one here, and each
	''' public method then replaces it with the one passed in, which LoadDataGRUPEOLAKSICA fills and
	''' Update walks.
	''' </summary>
	Public GRUPEOLAKSICASet As GRUPEOLAKSICADataSet
	''' <summary>
	''' Backing field of Transaction. Update passes it to GetReadWriteConnection, and Initialize
	''' fills it from the thread slot only while it is Nothing, so a value once set stays for later
	''' calls.
	''' </summary>
	Public daCurrentTransaction As IDbTransaction
	''' <summary>
	''' The row being worked on. LoadDataGRUPEOLAKSICA builds each new row here, Update's loop uses
	''' this field as its loop variable, and the insert, update, delete and check methods read their
	''' values from it.
	''' </summary>
	Public rowGRUPEOLAKSICA As GRUPEOLAKSICADataSet.GRUPEOLAKSICARow

	''' <summary>
	''' Set to 0 before a read and to 1 once any row is read; FillByIDGRUPEOLAKSICA turns it into
	''' its result.
	''' </summary>
	Private RcdFoundGRUPEOLAKSICA As Short
	Private scmdbuf As String
	''' <summary>
	''' True while the current row is a deleted one; ReadRowGRUPEOLAKSICA sets it and Update uses it
	''' to choose Delete.
	''' </summary>
	Private _Gxremove As Boolean
	''' <summary>
	''' Made anew by every InitializeMembers call and disposed by Cleanup, so it lives for one
	''' public call only.
	''' </summary>
	Private dsDefault As DataStore
	Private resourceManager As System.Resources.ResourceManager
	Private connDefault As ReadWriteConnection
	''' <summary>
	''' Statement kind of the current row; CheckOptimisticConcurrencyGRUPEOLAKSICA does nothing when
	''' it is Insert.
	''' </summary>
	Private Gx_mode As StatementType
	''' <summary>
	''' Values of the current row as last accepted, which the concurrency check compares with what
	''' the table holds now.
	''' </summary>
	Private m__NAZIVGRUPEOLAKSICAOriginal As Object
	Private m__MAXIMALNIIZNOSGRUPEOriginal As Object

	''' <summary>
	''' Every public entry point calls this first. Initialize runs before the DataStore is made, so
	''' resourceManager is ready for any message thrown later in the call.
	''' </summary>
	Private Sub InitializeMembers()
		GRUPEOLAKSICASet = New GRUPEOLAKSICADataSet()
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
	''' The setter discards the value, so the getter always returns Passthrough.
	''' </summary>
	Public Property MissingMappingAction() As MissingMappingAction Implements IDataAdapter.MissingMappingAction
		Get
			Return System.Data.MissingMappingAction.Passthrough
		End Get
		Set(ByVal Value As MissingMappingAction)
		End Set
	End Property

	''' <summary>
	''' Assignments are discarded; Ignore is always returned.
	''' </summary>
	Public Property MissingSchemaAction() As MissingSchemaAction Implements IDataAdapter.MissingSchemaAction
		Get
			Return System.Data.MissingSchemaAction.Ignore
		End Get
		Set(ByVal Value As MissingSchemaAction)
		End Set
	End Property

	''' <summary>
	''' A new empty collection on each read, so mappings added to it are not kept.
	''' </summary>
	Public ReadOnly Property TableMappings() As ITableMappingCollection Implements IDataAdapter.TableMappings
		Get
			Return New System.Data.Common.DataTableMappingCollection()
		End Get
	End Property

	''' <summary>
	''' Reads no schema from the database: it returns the tables the data set already holds,
	''' whatever schemaType is. dataSet must not be Nothing.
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
	Public Overridable Function FillByIDGRUPEOLAKSICA(ByVal dataSet As GRUPEOLAKSICADataSet, ByVal iDGRUPEOLAKSICA As Integer) As Boolean Implements IGRUPEOLAKSICADataAdapter.FillByIDGRUPEOLAKSICA
		' The data set made here is replaced by the caller's on the next line; the call still
		' needs the new DataStore and the reset state.
		InitializeMembers()
		GRUPEOLAKSICASet = dataSet
		Try
			' With startRow 0 and maxRows -1 no TOP is used, and the WHERE becomes
			' T1.[IDGRUPEOLAKSICA] = @IDGRUPEOLAKSICA.
			LoadDataGRUPEOLAKSICA("IDGRUPEOLAKSICA", iDGRUPEOLAKSICA, 0, -1)
			' Loaded rows come in as Added. Accepting them turns them Unchanged, so a later Update
			' does not insert them again. It also accepts any change the caller had pending in
			' this data set.
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		Return (RcdFoundGRUPEOLAKSICA <> 0)
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As GRUPEOLAKSICADataSet, ByVal iDGRUPEOLAKSICA As Integer) As Integer Implements IGRUPEOLAKSICADataAdapter.Fill
		' A missing row becomes GRUPEOLAKSICANotFoundException; the call above has already set
		' resourceManager. The 0 returned is not a row count.
		If Not FillByIDGRUPEOLAKSICA(dataSet, iDGRUPEOLAKSICA) Then
			Throw New GRUPEOLAKSICANotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "GRUPEOLAKSICA"))
		End If
		Return 0
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As GRUPEOLAKSICADataSet) As Integer Implements IGRUPEOLAKSICADataAdapter.Fill
		' Start 0 with a negative maximum reads every row in key order.
		Return FillPage(dataSet, 0, -1)
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Fill, IGRUPEOLAKSICADataAdapter.Fill
		' A data set of any other type fails the cast.
		Return Fill(CType(dataSet, GRUPEOLAKSICADataSet))
	End Function

	''' <summary>
	''' startRow rows are skipped and at most maxRows read, in key order; a negative maxRows reads all.
	''' </summary>
	Public Overridable Function FillPage(ByVal dataSet As GRUPEOLAKSICADataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IGRUPEOLAKSICADataAdapter.FillPage
		InitializeMembers()
		GRUPEOLAKSICASet = dataSet
		Try
			' No column, so no WHERE clause and no parameter.
			LoadDataGRUPEOLAKSICA(Nothing, Nothing, startRow, maxRows)
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		' 0 whatever the number of rows read.
		Return 0
	End Function

	Public Overridable Function GetRecordCount() As Integer Implements IGRUPEOLAKSICADataAdapter.GetRecordCount
		InitializeMembers()
		Dim connCount As ReadOnlyConnection = Nothing
		Try
			connCount = dsDefault.GetReadOnlyConnection()
			' NOLOCK reads without waiting for locks, so the count can include rows of
			' transactions not yet committed.
			Dim command As ReadOnlyCommand = connCount.GetCommand("SELECT COUNT(*) FROM [GRUPEOLAKSICA] (NOLOCK)", False)
			Dim reader As IDataReader = command.FetchData()
			Dim recordCount As Integer = 0
			' HasMoreRows tells whether a first row came back; the count stays 0 when none did or
			' the value is NULL.
			If command.HasMoreRows AndAlso Not reader.IsDBNull(0) Then recordCount = dsDefault.Db.GetInt32(reader, 0)
			reader.Close()
			Return recordCount
		Finally
			' The connection is closed and the DataStore disposed on success and on failure alike.
			dsDefault.CloseConnection(connCount)
			Cleanup()
		End Try
	End Function

	''' <summary>
	''' All changed rows are written in one transaction; any exception rolls back every row and leaves
	''' the row states as they were.
	''' </summary>
	Public Overridable Overloads Function Update(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Update, IGRUPEOLAKSICADataAdapter.Update
		InitializeMembers()
		' Uses the transaction set on the adapter or taken from the thread slot by Initialize.
		connDefault = dsDefault.GetReadWriteConnection(daCurrentTransaction)
		GRUPEOLAKSICASet = CType(dataSet, GRUPEOLAKSICADataSet)
		' A data set of another type already fails in the CType above, so only Nothing reaches the
		' ArgumentException branch.
		If (Not (GRUPEOLAKSICASet) Is Nothing) Then
			Try
				connDefault.BeginTransaction()
				' The loop variable is the field itself, which the helper methods read.
				For Each rowGRUPEOLAKSICA In GRUPEOLAKSICASet.GRUPEOLAKSICA
					If (Helpers.IsRowChanged(rowGRUPEOLAKSICA)) Then
						' Must run before the statement methods: it sets Gx_mode, the original
						' values and _Gxremove, and for a deleted row swaps in a copy holding its
						' original values.
						ReadRowGRUPEOLAKSICA()
						If (rowGRUPEOLAKSICA.RowState = DataRowState.Added) Then
							InsertGRUPEOLAKSICA()
						ElseIf _Gxremove Then
							Delete()
						Else
							' Any other changed row is written with UPDATE.
							UpdateGRUPEOLAKSICA()
						End If
					End If
				Next
				connDefault.Commit()
				dataSet.AcceptChanges()
			Catch ex As Exception
				' Rollback undoes the rows this loop already wrote; Throw without an argument
				' keeps the original stack trace.
				connDefault.Rollback()
				Throw
			Finally
				Me.Cleanup()
			End Try
		Else
			Me.Cleanup()
			Throw New ArgumentException(resourceManager.GetString("nulldset"))
		End If
		' 0 whatever the number of rows written.
		Return 0
	End Function

#End Region

	''' <summary>
	''' The WHERE condition of a read: by one column when one is given.
	''' </summary>
	Private Function ConditionGRUPEOLAKSICA(ByVal byColumn As String, ByVal prefix As String) As String
		' Example: byColumn IDGRUPEOLAKSICA with prefix T1. gives T1.[IDGRUPEOLAKSICA] =
		' @IDGRUPEOLAKSICA, and Nothing gives an empty string. The name goes into both the SQL
		' text and the parameter name as given, so it must be a column of the table.
		Dim condition As String = ""
		If byColumn IsNot Nothing Then condition = prefix & "[" & byColumn & "] = @" & byColumn
		Return condition
	End Function

	''' <summary>
	''' The parameter is added only to a command that has none yet; its value is then set at index
	''' 0. With no column, nothing is added or set.
	''' </summary>
	Private Sub AddParametersGRUPEOLAKSICA(ByVal command As ReadOnlyCommand, ByVal byColumn As String, ByVal byValue As Object)
		If command.IDbCommand.Parameters.Count = 0 Then
			If byColumn IsNot Nothing Then command.IDbCommand.Parameters.Add(New SqlParameter("@" & byColumn, byValue))
		End If
		If byColumn IsNot Nothing Then command.SetParameter(0, byValue)
	End Sub

	''' <summary>
	''' For a later page the nested TOP queries drop the first startRow keys, then take the next maxRows.
	''' </summary>
	Private Sub LoadDataGRUPEOLAKSICA(ByVal byColumn As String, ByVal byValue As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
		Dim condition As String = ConditionGRUPEOLAKSICA(byColumn, "")
		Dim conditionT1 As String = ConditionGRUPEOLAKSICA(byColumn, "T1.")
		If conditionT1.Length > 0 Then conditionT1 = " WHERE " & conditionT1
		Dim columns As String = " T1.[IDGRUPEOLAKSICA], T1.[NAZIVGRUPEOLAKSICA], T1.[MAXIMALNIIZNOSGRUPE] FROM [GRUPEOLAKSICA] T1 (NOLOCK)"
		' A negative maxRows reads every matching row and ignores startRow.
		If maxRows < 0 Then
			scmdbuf = "SELECT" & columns & conditionT1 & " ORDER BY T1.[IDGRUPEOLAKSICA]"
		ElseIf startRow = 0 Then
			scmdbuf = "SELECT TOP " & maxRows.ToString & columns & conditionT1 & " ORDER BY T1.[IDGRUPEOLAKSICA]"
		Else
			Dim inner As String = ""
			If condition.Length > 0 Then inner = " WHERE " & condition
			If condition.Length > 0 Then condition &= " AND "
			scmdbuf = "SELECT" & columns & " WHERE T1.[IDGRUPEOLAKSICA] IN (SELECT TOP " & maxRows.ToString & " [IDGRUPEOLAKSICA] FROM [GRUPEOLAKSICA] (NOLOCK) WHERE " & condition & "[IDGRUPEOLAKSICA] NOT IN (SELECT TOP " & startRow.ToString & " [IDGRUPEOLAKSICA] FROM [GRUPEOLAKSICA] (NOLOCK)" & inner & " ORDER BY [IDGRUPEOLAKSICA]) ORDER BY [IDGRUPEOLAKSICA]) ORDER BY T1.[IDGRUPEOLAKSICA]"
		End If
		Dim connSelect As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim command As ReadOnlyCommand = connSelect.GetCommand(scmdbuf, False)
		AddParametersGRUPEOLAKSICA(command, byColumn, byValue)
		Dim reader As IDataReader = command.FetchData()
		RcdFoundGRUPEOLAKSICA = 0
		' BeginLoadData turns off constraints and notifications while loading. EndLoadData turns
		' them back on and throws ConstraintException if a key read here is already in the data
		' set.
		GRUPEOLAKSICASet.GRUPEOLAKSICA.BeginLoadData()
		' FetchData leaves the reader on the first row, as the column reads before any Read show;
		' each pass moves on with Read at the bottom.
		Do While command.HasMoreRows
			RcdFoundGRUPEOLAKSICA = 1
			rowGRUPEOLAKSICA = GRUPEOLAKSICASet.GRUPEOLAKSICA.NewGRUPEOLAKSICARow()
			rowGRUPEOLAKSICA("IDGRUPEOLAKSICA") = dsDefault.Db.GetInt32(reader, 0)
			' NULL columns are not assigned and stay DBNull in the row; the key column is read
			' without a NULL check.
			If Not reader.IsDBNull(1) Then rowGRUPEOLAKSICA("NAZIVGRUPEOLAKSICA") = dsDefault.Db.GetString(reader, 1)
			If Not reader.IsDBNull(2) Then rowGRUPEOLAKSICA("MAXIMALNIIZNOSGRUPE") = dsDefault.Db.GetDecimal(reader, 2)
			GRUPEOLAKSICASet.GRUPEOLAKSICA.AddGRUPEOLAKSICARow(rowGRUPEOLAKSICA)
			command.HasMoreRows = reader.Read()
		Loop
		GRUPEOLAKSICASet.GRUPEOLAKSICA.EndLoadData()
		reader.Close()
		dsDefault.CloseConnection(connSelect)
	End Sub

	''' <summary>
	''' A deleted row gives no current values, so its original values are kept in a copy for the DELETE.
	''' </summary>
	Private Sub ReadRowGRUPEOLAKSICA()
		Gx_mode = Mode.FromRowState(rowGRUPEOLAKSICA.RowState)
		' Rows other than added ones use the values they had when last accepted, which after a
		' Fill are the stored values. An added row has no Original version, so its current values
		' are taken.
		If (rowGRUPEOLAKSICA.RowState <> DataRowState.Added) Then
			m__NAZIVGRUPEOLAKSICAOriginal = rowGRUPEOLAKSICA("NAZIVGRUPEOLAKSICA", DataRowVersion.Original)
			m__MAXIMALNIIZNOSGRUPEOriginal = rowGRUPEOLAKSICA("MAXIMALNIIZNOSGRUPE", DataRowVersion.Original)
		Else
			m__NAZIVGRUPEOLAKSICAOriginal = rowGRUPEOLAKSICA("NAZIVGRUPEOLAKSICA")
			m__MAXIMALNIIZNOSGRUPEOriginal = rowGRUPEOLAKSICA("MAXIMALNIIZNOSGRUPE")
		End If
		_Gxremove = (rowGRUPEOLAKSICA.RowState = DataRowState.Deleted)
		If _Gxremove Then
			rowGRUPEOLAKSICA = CType(DataSetUtil.CloneOriginalDataRow(rowGRUPEOLAKSICA), GRUPEOLAKSICADataSet.GRUPEOLAKSICARow)
		End If
	End Sub

	''' <summary>
	''' For a change or a deletion the stored row is read under UPDLOCK and compared with the values it
	''' had when it was read; a missing row counts as changed.
	''' </summary>
	Private Sub CheckOptimisticConcurrencyGRUPEOLAKSICA()
		If (Gx_mode <> StatementType.Insert) Then
			' UPDLOCK keeps the row locked until the transaction ends, so no other writer can
			' change it between this check and the statement that follows.
			Dim command As ReadWriteCommand = connDefault.GetCommand("SELECT [IDGRUPEOLAKSICA], [NAZIVGRUPEOLAKSICA], [MAXIMALNIIZNOSGRUPE] FROM [GRUPEOLAKSICA] (UPDLOCK) WHERE [IDGRUPEOLAKSICA] = @IDGRUPEOLAKSICA ", False)
			If command.IDbCommand.Parameters.Count = 0 Then
				command.IDbCommand.Parameters.Add(New SqlParameter("@IDGRUPEOLAKSICA", SqlDbType.Int))
			End If
			' For a deleted row this is the key of the copy made in ReadRowGRUPEOLAKSICA.
			command.SetParameter(0, rowGRUPEOLAKSICA("IDGRUPEOLAKSICA"))
			Dim reader As IDataReader = command.FetchData()
			If command.Locked Then
				reader.Close()
				Throw New GRUPEOLAKSICADataLockedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "GRUPEOLAKSICA"))
			End If
			' OrElse stops at the first true term, so the columns are read only when a row came
			' back. A row deleted in the meantime counts as changed.
			If Not command.HasMoreRows OrElse _
			   Not StringUtil.ObjectStringEquals(m__NAZIVGRUPEOLAKSICAOriginal, dsDefault.Db.GetString(reader, 1)) OrElse _
			   ChangedValue(m__MAXIMALNIIZNOSGRUPEOriginal, reader, 2) Then
				reader.Close()
				Throw New GRUPEOLAKSICADataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "GRUPEOLAKSICA"))
			End If
			reader.Close()
		End If
	End Sub

	''' <summary>
	''' True when the stored value differs from the original one; two NULLs are equal.
	''' </summary>
	Private Shared Function ChangedValue(ByVal original As Object, ByVal reader As IDataReader, ByVal index As Integer) As Boolean
		' Example: NULL kept and NULL stored gives False; NULL on one side only gives True.
		If Convert.IsDBNull(original) OrElse reader.IsDBNull(index) Then
			Return Not (Convert.IsDBNull(original) AndAlso reader.IsDBNull(index))
		End If
		' The stored value is first converted to the kept value's type. For decimals, 12.5 kept
		' and 12.50 stored are equal, so a different scale alone is not a change.
		Return Not original.Equals(Convert.ChangeType(reader.GetValue(index), original.GetType(), CultureInfo.InvariantCulture))
	End Function

	Private Sub InsertGRUPEOLAKSICA()
		CheckOptimisticConcurrencyGRUPEOLAKSICA()
		Dim command As ReadWriteCommand = connDefault.GetCommand("INSERT INTO [GRUPEOLAKSICA] ([IDGRUPEOLAKSICA], [NAZIVGRUPEOLAKSICA], [MAXIMALNIIZNOSGRUPE]) VALUES (@IDGRUPEOLAKSICA, @NAZIVGRUPEOLAKSICA, @MAXIMALNIIZNOSGRUPE)", False)
		' Parameters are created once per command, and their order must match the SetParameter
		' indexes below. The name parameter's length of 100 matches the data set column's
		' MaxLength.
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDGRUPEOLAKSICA", SqlDbType.Int))
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVGRUPEOLAKSICA", SqlDbType.NVarChar, 100))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MAXIMALNIIZNOSGRUPE", SqlDbType.Decimal))
		End If
		command.SetParameter(0, rowGRUPEOLAKSICA("IDGRUPEOLAKSICA"))
		command.SetParameter(1, rowGRUPEOLAKSICA("NAZIVGRUPEOLAKSICA"))
		command.SetParameter(2, rowGRUPEOLAKSICA("MAXIMALNIIZNOSGRUPE"))
		command.ExecuteStmt()
		' A duplicate key becomes GRUPEOLAKSICADuplicateKeyException, which makes Update roll back
		' the whole batch.
		If command.DupKey Then
			Throw New GRUPEOLAKSICADuplicateKeyException(resourceManager.GetString("noupdate"))
		End If
	End Sub

	Private Sub UpdateGRUPEOLAKSICA()
		CheckOptimisticConcurrencyGRUPEOLAKSICA()
		Dim command As ReadWriteCommand = connDefault.GetCommand("UPDATE [GRUPEOLAKSICA] SET [NAZIVGRUPEOLAKSICA]=@NAZIVGRUPEOLAKSICA, [MAXIMALNIIZNOSGRUPE]=@MAXIMALNIIZNOSGRUPE WHERE [IDGRUPEOLAKSICA] = @IDGRUPEOLAKSICA", False)
		' Here the key parameter comes last, matching its place in the WHERE. Indexes 0 to 2 below
		' follow this order, so the two must change together.
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVGRUPEOLAKSICA", SqlDbType.NVarChar, 100))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MAXIMALNIIZNOSGRUPE", SqlDbType.Decimal))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDGRUPEOLAKSICA", SqlDbType.Int))
		End If
		command.SetParameter(0, rowGRUPEOLAKSICA("NAZIVGRUPEOLAKSICA"))
		command.SetParameter(1, rowGRUPEOLAKSICA("MAXIMALNIIZNOSGRUPE"))
		command.SetParameter(2, rowGRUPEOLAKSICA("IDGRUPEOLAKSICA"))
		command.ExecuteStmt()
	End Sub

	''' <summary>
	''' A row still referred to elsewhere is not deleted: the database refuses it and the table that
	''' refers to it is named in the exception.
	''' </summary>
	Private Sub Delete()
		' Set explicitly so that the concurrency check runs before the DELETE.
		Gx_mode = StatementType.Delete
		CheckOptimisticConcurrencyGRUPEOLAKSICA()
		Dim command As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [GRUPEOLAKSICA] WHERE [IDGRUPEOLAKSICA] = @IDGRUPEOLAKSICA", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDGRUPEOLAKSICA", SqlDbType.Int))
		End If
		command.ErrorMask = ErrorMask.ForeignKey
		command.SetParameter(0, rowGRUPEOLAKSICA("IDGRUPEOLAKSICA"))
		command.ExecuteStmt()
		' Only after ExecuteStmt reports a foreign key error is the referring table looked up.
		If command.ForeignKeyError Then
			CheckDeleteErrorsGRUPEOLAKSICA()
		End If
	End Sub

	''' <summary>
	''' The tables are looked at in this order and the first that refers to the row is reported.
	''' </summary>
	Private Sub CheckDeleteErrorsGRUPEOLAKSICA()
		' Uses its own read-only connection outside the update transaction, together with NOLOCK,
		' so uncommitted OLAKSICE rows count too. OLAKSICE is the only table looked at.
		Dim connOLAKSICEIDGRUPEOLAKSICA As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim commandOLAKSICEIDGRUPEOLAKSICA As ReadOnlyCommand = connOLAKSICEIDGRUPEOLAKSICA.GetCommand("SELECT TOP 1 [IDGRUPEOLAKSICA] FROM [OLAKSICE] (NOLOCK) WHERE [IDGRUPEOLAKSICA] = @IDGRUPEOLAKSICA ", False)
		If commandOLAKSICEIDGRUPEOLAKSICA.IDbCommand.Parameters.Count = 0 Then
			commandOLAKSICEIDGRUPEOLAKSICA.IDbCommand.Parameters.Add(New SqlParameter("@IDGRUPEOLAKSICA", SqlDbType.Int))
		End If
		commandOLAKSICEIDGRUPEOLAKSICA.SetParameter(0, rowGRUPEOLAKSICA("IDGRUPEOLAKSICA"))
		Dim readerOLAKSICEIDGRUPEOLAKSICA As IDataReader = commandOLAKSICEIDGRUPEOLAKSICA.FetchData()
		Dim foundOLAKSICEIDGRUPEOLAKSICA As Boolean = commandOLAKSICEIDGRUPEOLAKSICA.HasMoreRows
		readerOLAKSICEIDGRUPEOLAKSICA.Close()
		dsDefault.CloseConnection(connOLAKSICEIDGRUPEOLAKSICA)
		If foundOLAKSICEIDGRUPEOLAKSICA Then
			Throw New OLAKSICEInvalidDeleteException(String.Format(resourceManager.GetString("del"), "OLAKSICE"))
		End If
	End Sub

	Protected Sub Cleanup()
		' Disposes only the DataStore; the next public call makes a new one in InitializeMembers,
		' so the same adapter can serve further calls.
		dsDefault.Dispose()
	End Sub

	''' <summary>
	''' A transaction placed in the thread's "_Vallevan_Transaction" slot is used when none was set.
	''' </summary>
	Private Sub Initialize()
		' Resets the per-call state so that a previous call's found flag or delete flag does not
		' carry into this one.
		resourceManager = Vallevan.Utils.ResourceManager.Instance
		RcdFoundGRUPEOLAKSICA = 0
		_Gxremove = False
		scmdbuf = ""
		If (Transaction Is Nothing) Then
			' Thread.GetData returns Nothing when nothing was stored in the slot, which leaves
			' Transaction empty.
			Transaction = CType(Thread.GetData(Thread.GetNamedDataSlot("_Vallevan_Transaction")), IDbTransaction)
		End If
	End Sub

	''' <summary>
	''' The nested exception types let callers tell this table's failures apart while still catching
	''' the Vallevan base types. This one is thrown by Fill with a key.
	''' </summary>
	Public Class GRUPEOLAKSICANotFoundException
		Inherits Vallevan.DataNotFoundException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown when the concurrency check finds the row locked.
	''' </summary>
	Public Class GRUPEOLAKSICADataLockedException
		Inherits Vallevan.DataLockedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown when the stored row is gone or differs from the kept values.
	''' </summary>
	Public Class GRUPEOLAKSICADataChangedException
		Inherits Vallevan.DataChangedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown by the insert when the key already exists.
	''' </summary>
	Public Class GRUPEOLAKSICADuplicateKeyException
		Inherits Vallevan.DuplicateKeyException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown by CheckDeleteErrorsGRUPEOLAKSICA when an OLAKSICE row still refers to the group.
	''' </summary>
	Public Class OLAKSICEInvalidDeleteException
		Inherits Vallevan.InvalidDeleteException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class
End Class
