Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Threading

Imports Vallevan.Data
Imports Vallevan.Utils

''' <summary>
''' Reads and writes the KORISNIK table (Korisnik).
''' Every public call opens its own DataStore and releases it in Cleanup.
''' </summary>
Public Class KORISNIKDataAdapter
	Inherits MarshalByRefObject
	Implements IDataAdapter, IKORISNIKDataAdapter

	''' <summary>
	''' The typed data set the current call fills or writes. InitializeMembers replaces it, and the
	''' public methods then point it at the caller's data set, so it only has meaning during a call.
	''' </summary>
	Public KORISNIKSet As KORISNIKDataSet
	''' <summary>
	''' Backing field of Transaction. When it is Nothing at the start of a call, Initialize takes
	''' the transaction stored in the thread slot instead, and Update passes it to
	''' GetReadWriteConnection.
	''' </summary>
	Public daCurrentTransaction As IDbTransaction
	''' <summary>
	''' The row being loaded or written. The Update loop uses this field as its loop variable, so
	''' ReadRowKORISNIK, InsertKORISNIK, UpdateKORISNIK and Delete all work on it without
	''' parameters.
	''' </summary>
	Public rowKORISNIK As KORISNIKDataSet.KORISNIKRow

	''' <summary>
	''' Set to 0 at the start of every read and to 1 as soon as one row arrives; FillByIDKORISNIK
	''' turns it into its Boolean result.
	''' </summary>
	Private RcdFoundKORISNIK As Short
	''' <summary>
	''' Holds the SELECT text that LoadDataKORISNIK builds for its read.
	''' </summary>
	Private scmdbuf As String
	''' <summary>
	''' True while the current row in Update is a deleted one. ReadRowKORISNIK sets it, and the
	''' Update loop uses it to choose Delete.
	''' </summary>
	Private _Gxremove As Boolean
	''' <summary>
	''' The DataStore made fresh by InitializeMembers at the start of each public call and disposed
	''' by Cleanup at its end. Between calls it is a disposed store, so the private helpers only
	''' work inside a public call.
	''' </summary>
	Private dsDefault As DataStore
	Private resourceManager As System.Resources.ResourceManager
	''' <summary>
	''' The read-write connection that Update opens. The UPDLOCK check and the INSERT, UPDATE and
	''' DELETE commands all go through it, so they share the one transaction Update begins.
	''' </summary>
	Private connDefault As ReadWriteConnection
	''' <summary>
	''' Statement kind of the current row. CheckOptimisticConcurrencyKORISNIK skips its check when
	''' it is Insert, and Delete sets it to Delete before checking.
	''' </summary>
	Private Gx_mode As StatementType
	''' <summary>
	''' Snapshot of a non-key column as it stood when the row was read, taken by ReadRowKORISNIK and
	''' compared with the stored row by CheckOptimisticConcurrencyKORISNIK. The fields down to
	''' m__RKPOriginal follow the same pattern, one per column.
	''' </summary>
	Private m__KORISNIK1NAZIVOriginal As Object
	Private m__KORISNIK1ADRESAOriginal As Object
	Private m__KORISNIK1MJESTOOriginal As Object
	Private m__KORISNIK1VBDIOriginal As Object
	Private m__KORISNIK1ZIROOriginal As Object
	Private m__KORISNIK2NAZIVOriginal As Object
	Private m__KORISNIK2ADRESAOriginal As Object
	Private m__KORISNIK2MJESTOOriginal As Object
	Private m__KORISNIK2VBDIOriginal As Object
	Private m__KORISNIK2ZIROOriginal As Object
	Private m__MBKORISNIKOriginal As Object
	Private m__MBKORISNIKJEDINICAOriginal As Object
	Private m__JMBGKORISNIKOriginal As Object
	Private m__OIBKORISNIKOriginal As Object
	Private m__KONTAKTOSOBAOriginal As Object
	Private m__KONTAKTTELEFONOriginal As Object
	Private m__KONTAKTFAXOriginal As Object
	Private m__EMAILOriginal As Object
	Private m__NADLEZNAPUOriginal As Object
	Private m__STAZUKOEFICIJENTUOriginal As Object
	Private m__RKPOriginal As Object

	''' <summary>
	''' Starts each public call. Initialize resets the flags and picks up a transaction first, and
	''' then a new DataStore is opened on the configured connection string with a SQL Server
	''' handler. FillByIDKORISNIK, FillPage and Update assign the caller's data set right after this
	''' call, so the new KORISNIKDataSet is replaced there.
	''' </summary>
	Private Sub InitializeMembers()
		KORISNIKSet = New KORISNIKDataSet()
		Initialize()
		dsDefault = New DataStore(New SqlServerHandler(), Configuration.ConnectionString)
	End Sub

#Region "IDataAdapter"

	''' <summary>
	''' This property is not part of IDataAdapter. Set it before Update to have the writes join a
	''' transaction the caller already holds; the reads use GetReadOnlyConnection, which is given no
	''' transaction.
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
	''' Always reports Passthrough and discards any value set, since LoadDataKORISNIK assigns
	''' columns by name and no mapping is applied.
	''' </summary>
	Public Property MissingMappingAction() As MissingMappingAction Implements IDataAdapter.MissingMappingAction
		Get
			Return System.Data.MissingMappingAction.Passthrough
		End Get
		Set(ByVal Value As MissingMappingAction)
		End Set
	End Property

	''' <summary>
	''' Always reports Ignore; assignments are discarded.
	''' </summary>
	Public Property MissingSchemaAction() As MissingSchemaAction Implements IDataAdapter.MissingSchemaAction
		Get
			Return System.Data.MissingSchemaAction.Ignore
		End Get
		Set(ByVal Value As MissingSchemaAction)
		End Set
	End Property

	''' <summary>
	''' Returns a new, empty collection on each get, so mappings added to it are not kept and never
	''' used.
	''' </summary>
	Public ReadOnly Property TableMappings() As ITableMappingCollection Implements IDataAdapter.TableMappings
		Get
			Return New System.Data.Common.DataTableMappingCollection()
		End Get
	End Property

	''' <summary>
	''' Does not query the database and ignores schemaType; it returns the tables the data set
	''' already has, in order. For an empty data set the upper bound is Count - 1 = -1, so the array
	''' has zero elements.
	''' </summary>
	Public Overridable Function FillSchema(ByVal dataSet As DataSet, ByVal schemaType As SchemaType) As DataTable() Implements IDataAdapter.FillSchema
		Dim tables(dataSet.Tables.Count - 1) As DataTable
		dataSet.Tables.CopyTo(tables, 0)
		Return tables
	End Function

	''' <summary>
	''' Fill takes no parameters, so the list is always empty.
	''' </summary>
	Public Overridable Function GetFillParameters() As IDataParameter() Implements IDataAdapter.GetFillParameters
		Return New IDataParameter() {}
	End Function

	''' <summary>
	''' Returns False when no row has this key.
	''' </summary>
	Public Overridable Function FillByIDKORISNIK(ByVal dataSet As KORISNIKDataSet, ByVal iDKORISNIK As Integer) As Boolean Implements IKORISNIKDataAdapter.FillByIDKORISNIK
		' InitializeMembers must come first because it replaces KORISNIKSet. Assigning the
		' caller's data set afterwards makes LoadDataKORISNIK add the row to it.
		InitializeMembers()
		KORISNIKSet = dataSet
		Try
			' Reads by the key column with startRow 0 and maxRows -1, so every row with this
			' IDKORISNIK is loaded, and RcdFoundKORISNIK becomes 1 if there is one.
			LoadDataKORISNIK("IDKORISNIK", iDKORISNIK, 0, -1)
			' Marks the loaded row Unchanged; otherwise Update would see it as Added and insert it
			' again. This also accepts any edits the caller still had pending anywhere in the data
			' set, so Update will no longer see them.
			dataSet.AcceptChanges()
		Finally
			' Disposes the DataStore even when the read throws. RcdFoundKORISNIK is a plain field
			' and keeps its value.
			Cleanup()
		End Try
		Return (RcdFoundKORISNIK <> 0)
	End Function

	''' <summary>
	''' Returns 0 on success rather than a row count, and raises KORISNIKNotFoundException for a
	''' missing key instead of returning False. resourceManager still works here after Cleanup,
	''' since Cleanup only disposes the DataStore.
	''' </summary>
	Public Overridable Overloads Function Fill(ByVal dataSet As KORISNIKDataSet, ByVal iDKORISNIK As Integer) As Integer Implements IKORISNIKDataAdapter.Fill
		If Not FillByIDKORISNIK(dataSet, iDKORISNIK) Then
			' The message is the "inex" resource text with "KORISNIK" put into its first
			' placeholder, formatted with the invariant culture.
			Throw New KORISNIKNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "KORISNIK"))
		End If
		Return 0
	End Function

	''' <summary>
	''' Reads the whole table: startRow 0 with maxRows -1 takes the unpaged branch of
	''' LoadDataKORISNIK.
	''' </summary>
	Public Overridable Overloads Function Fill(ByVal dataSet As KORISNIKDataSet) As Integer Implements IKORISNIKDataAdapter.Fill
		Return FillPage(dataSet, 0, -1)
	End Function

	''' <summary>
	''' The IDataAdapter entry point. CType fails with InvalidCastException for any data set that is
	''' not a KORISNIKDataSet.
	''' </summary>
	Public Overridable Overloads Function Fill(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Fill, IKORISNIKDataAdapter.Fill
		Return Fill(CType(dataSet, KORISNIKDataSet))
	End Function

	''' <summary>
	''' startRow rows are skipped and at most maxRows read, in key order; a negative maxRows reads all.
	''' </summary>
	Public Overridable Function FillPage(ByVal dataSet As KORISNIKDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IKORISNIKDataAdapter.FillPage
		' Follows the same order as FillByIDKORISNIK: reset first, then point KORISNIKSet at the
		' caller's data set. Whenever it returns, the value is 0, so GetRecordCount is the way to
		' learn how many rows exist.
		InitializeMembers()
		KORISNIKSet = dataSet
		Try
			' With no filter column the rows come in IDKORISNIK order and only the page limits
			' apply. When maxRows is negative, startRow is not used at all, so FillPage(ds, 5, -1)
			' loads every row.
			LoadDataKORISNIK(Nothing, Nothing, startRow, maxRows)
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		Return 0
	End Function

	Public Overridable Function GetRecordCount() As Integer Implements IKORISNIKDataAdapter.GetRecordCount
		' Opens a DataStore only to count; KORISNIKSet is left as the new one from
		' InitializeMembers.
		InitializeMembers()
		Dim connCount As ReadOnlyConnection = Nothing
		Try
			connCount = dsDefault.GetReadOnlyConnection()
			' NOLOCK reads without waiting for other transactions, so the count can include rows
			' not yet committed or miss rows being deleted.
			Dim command As ReadOnlyCommand = connCount.GetCommand("SELECT COUNT(*) FROM [KORISNIK] (NOLOCK)", False)
			Dim reader As IDataReader = command.FetchData()
			Dim recordCount As Integer = 0
			' The code relies on FetchData leaving the reader on its first row, with HasMoreRows
			' telling whether one exists. The result stays 0 when there is no row or the value is
			' NULL.
			If command.HasMoreRows AndAlso Not reader.IsDBNull(0) Then recordCount = dsDefault.Db.GetInt32(reader, 0)
			reader.Close()
			Return recordCount
		Finally
			' The connection is closed before Cleanup disposes the DataStore that made it.
			dsDefault.CloseConnection(connCount)
			Cleanup()
		End Try
	End Function

	''' <summary>
	''' All changed rows are written in one transaction; any exception rolls back every row and leaves
	''' the row states as they were.
	''' </summary>
	Public Overridable Overloads Function Update(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Update, IKORISNIKDataAdapter.Update
		' This call must run before the connection is taken, because Initialize fills a missing
		' Transaction from the thread slot and GetReadWriteConnection receives that transaction.
		InitializeMembers()
		connDefault = dsDefault.GetReadWriteConnection(daCurrentTransaction)
		' A Nothing argument leaves KORISNIKSet Nothing and is reported in the Else branch. Any
		' other type that is not a KORISNIKDataSet fails here with InvalidCastException.
		KORISNIKSet = CType(dataSet, KORISNIKDataSet)
		If (Not (KORISNIKSet) Is Nothing) Then
			Try
				connDefault.BeginTransaction()
				' Rows are handled in table order, one statement each. A failing row stops the
				' loop, and the Catch rolls back the rows already written.
				For Each rowKORISNIK In KORISNIKSet.KORISNIK
					' Rows for which Helpers.IsRowChanged returns False are passed over without
					' any statement.
					If (Helpers.IsRowChanged(rowKORISNIK)) Then
						' This call must come before the branch: it snapshots the original values,
						' sets Gx_mode and _Gxremove, and for a deleted row swaps rowKORISNIK for
						' a readable copy.
						ReadRowKORISNIK()
						' Added rows are tested first. Any other changed row is deleted when
						' _Gxremove is set and updated otherwise.
						If (rowKORISNIK.RowState = DataRowState.Added) Then
							InsertKORISNIK()
						ElseIf _Gxremove Then
							Delete()
						Else
							UpdateKORISNIK()
						End If
					End If
				Next
				' Commit comes before AcceptChanges, so row states become Unchanged only once the
				' database holds the writes. Deleted rows are removed from the table at that
				' point.
				connDefault.Commit()
				dataSet.AcceptChanges()
			Catch ex As Exception
				' Undoes the whole batch and rethrows the original exception, including the
				' KORISNIK-specific exceptions raised by the helpers.
				connDefault.Rollback()
				Throw
			Finally
				' Disposes the DataStore whether the batch committed or rolled back.
				Me.Cleanup()
			End Try
		Else
			Me.Cleanup()
			' Cleanup runs first here because this path never reaches the Finally; resourceManager
			' still works after it.
			Throw New ArgumentException(resourceManager.GetString("nulldset"))
		End If
		' Returns 0 rather than the number of rows written.
		Return 0
	End Function

#End Region

	''' <summary>
	''' The WHERE condition of a read: by one column when one is given.
	''' </summary>
	Private Function ConditionKORISNIK(ByVal byColumn As String, ByVal prefix As String) As String
		' For example, byColumn "IDKORISNIK" with prefix "T1." gives "T1.[IDKORISNIK] =
		' @IDKORISNIK", and a Nothing byColumn gives an empty string, which callers test by
		' Length. The column name goes into the SQL text as given, while its value always travels
		' as a parameter.
		Dim condition As String = ""
		If byColumn IsNot Nothing Then condition = prefix & "[" & byColumn & "] = @" & byColumn
		Return condition
	End Function

	Private Sub AddParametersKORISNIK(ByVal command As ReadOnlyCommand, ByVal byColumn As String, ByVal byValue As Object)
		If command.IDbCommand.Parameters.Count = 0 Then
			If byColumn IsNot Nothing Then command.IDbCommand.Parameters.Add(New SqlParameter("@" & byColumn, byValue))
		End If
		If byColumn IsNot Nothing Then command.SetParameter(0, byValue)
	End Sub

	''' <summary>
	''' For a later page the nested TOP queries drop the first startRow keys, then take the next maxRows.
	''' </summary>
	Private Sub LoadDataKORISNIK(ByVal byColumn As String, ByVal byValue As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
		' The unprefixed form is needed for the subqueries of the paged branch, which read
		' [KORISNIK] without the T1 alias.
		Dim condition As String = ConditionKORISNIK(byColumn, "")
		Dim conditionT1 As String = ConditionKORISNIK(byColumn, "T1.")
		If conditionT1.Length > 0 Then conditionT1 = " WHERE " & conditionT1
		' The reader below takes these columns by position 0 to 21, so adding or moving a column
		' means renumbering those reads. The UPDLOCK SELECT in CheckOptimisticConcurrencyKORISNIK
		' uses the same order.
		Dim columns As String = " T1.[IDKORISNIK], T1.[KORISNIK1NAZIV], T1.[KORISNIK1ADRESA], T1.[KORISNIK1MJESTO], T1.[KORISNIK1VBDI], T1.[KORISNIK1ZIRO], T1.[KORISNIK2NAZIV], T1.[KORISNIK2ADRESA], T1.[KORISNIK2MJESTO], T1.[KORISNIK2VBDI], T1.[KORISNIK2ZIRO], T1.[MBKORISNIK], T1.[MBKORISNIKJEDINICA], T1.[JMBGKORISNIK], T1.[OIBKORISNIK], T1.[KONTAKTOSOBA], T1.[KONTAKTTELEFON], T1.[KONTAKTFAX], T1.[EMAIL], T1.[NADLEZNAPU], T1.[STAZUKOEFICIJENTU], T1.[RKP] FROM [KORISNIK] T1 (NOLOCK)"
		' The query takes one of three shapes. A maxRows below 0 reads every matching row, a
		' startRow of 0 uses a plain TOP maxRows, and anything else nests subqueries. A negative
		' startRow with a non-negative maxRows reaches TOP unchanged, which SQL Server rejects.
		If maxRows < 0 Then
			scmdbuf = "SELECT" & columns & conditionT1 & " ORDER BY T1.[IDKORISNIK]"
		ElseIf startRow = 0 Then
			' A maxRows of 0 gives TOP 0 and so no rows.
			scmdbuf = "SELECT TOP " & maxRows.ToString & columns & conditionT1 & " ORDER BY T1.[IDKORISNIK]"
		Else
			Dim inner As String = ""
			' inner must be built before condition gets its trailing AND, because the innermost
			' subquery needs the bare condition.
			If condition.Length > 0 Then inner = " WHERE " & condition
			If condition.Length > 0 Then condition &= " AND "
			' Worked example with no filter, startRow 20 and maxRows 10: the innermost SELECT
			' takes the 20 lowest keys, and the middle one takes the 10 lowest keys not among
			' them. The outer SELECT then reads the full rows for those 10 keys, which are rows 21
			' to 30 in key order. With a filter, the same condition limits both subqueries.
			scmdbuf = "SELECT" & columns & " WHERE T1.[IDKORISNIK] IN (SELECT TOP " & maxRows.ToString & " [IDKORISNIK] FROM [KORISNIK] (NOLOCK) WHERE " & condition & "[IDKORISNIK] NOT IN (SELECT TOP " & startRow.ToString & " [IDKORISNIK] FROM [KORISNIK] (NOLOCK)" & inner & " ORDER BY [IDKORISNIK]) ORDER BY [IDKORISNIK]) ORDER BY T1.[IDKORISNIK]"
		End If
		Dim connSelect As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim command As ReadOnlyCommand = connSelect.GetCommand(scmdbuf, False)
		AddParametersKORISNIK(command, byColumn, byValue)
		' As in GetRecordCount, the loop relies on FetchData having already moved to the first
		' row, so each pass reads the current row before calling Read.
		Dim reader As IDataReader = command.FetchData()
		' Reset here so that the flag reflects only this read.
		RcdFoundKORISNIK = 0
		' BeginLoadData suspends notifications, index upkeep and constraint checks while rows are
		' added. EndLoadData turns them back on and checks the constraints then, so a clash shows
		' up there rather than at AddKORISNIKRow.
		KORISNIKSet.KORISNIK.BeginLoadData()
		Do While command.HasMoreRows
			RcdFoundKORISNIK = 1
			rowKORISNIK = KORISNIKSet.KORISNIK.NewKORISNIKRow()
			' The key is read without a NULL test. The other columns are assigned only when not
			' NULL, so a NULL column keeps the new row's default value.
			rowKORISNIK("IDKORISNIK") = dsDefault.Db.GetInt32(reader, 0)
			If Not reader.IsDBNull(1) Then rowKORISNIK("KORISNIK1NAZIV") = dsDefault.Db.GetString(reader, 1)
			If Not reader.IsDBNull(2) Then rowKORISNIK("KORISNIK1ADRESA") = dsDefault.Db.GetString(reader, 2)
			If Not reader.IsDBNull(3) Then rowKORISNIK("KORISNIK1MJESTO") = dsDefault.Db.GetString(reader, 3)
			If Not reader.IsDBNull(4) Then rowKORISNIK("KORISNIK1VBDI") = dsDefault.Db.GetString(reader, 4)
			If Not reader.IsDBNull(5) Then rowKORISNIK("KORISNIK1ZIRO") = dsDefault.Db.GetString(reader, 5)
			If Not reader.IsDBNull(6) Then rowKORISNIK("KORISNIK2NAZIV") = dsDefault.Db.GetString(reader, 6)
			If Not reader.IsDBNull(7) Then rowKORISNIK("KORISNIK2ADRESA") = dsDefault.Db.GetString(reader, 7)
			If Not reader.IsDBNull(8) Then rowKORISNIK("KORISNIK2MJESTO") = dsDefault.Db.GetString(reader, 8)
			If Not reader.IsDBNull(9) Then rowKORISNIK("KORISNIK2VBDI") = dsDefault.Db.GetString(reader, 9)
			If Not reader.IsDBNull(10) Then rowKORISNIK("KORISNIK2ZIRO") = dsDefault.Db.GetString(reader, 10)
			If Not reader.IsDBNull(11) Then rowKORISNIK("MBKORISNIK") = dsDefault.Db.GetString(reader, 11)
			If Not reader.IsDBNull(12) Then rowKORISNIK("MBKORISNIKJEDINICA") = dsDefault.Db.GetString(reader, 12)
			If Not reader.IsDBNull(13) Then rowKORISNIK("JMBGKORISNIK") = dsDefault.Db.GetString(reader, 13)
			If Not reader.IsDBNull(14) Then rowKORISNIK("OIBKORISNIK") = dsDefault.Db.GetString(reader, 14)
			If Not reader.IsDBNull(15) Then rowKORISNIK("KONTAKTOSOBA") = dsDefault.Db.GetString(reader, 15)
			If Not reader.IsDBNull(16) Then rowKORISNIK("KONTAKTTELEFON") = dsDefault.Db.GetString(reader, 16)
			If Not reader.IsDBNull(17) Then rowKORISNIK("KONTAKTFAX") = dsDefault.Db.GetString(reader, 17)
			If Not reader.IsDBNull(18) Then rowKORISNIK("EMAIL") = dsDefault.Db.GetString(reader, 18)
			If Not reader.IsDBNull(19) Then rowKORISNIK("NADLEZNAPU") = dsDefault.Db.GetString(reader, 19)
			' Column 20 is read as a Boolean and column 21 as an Int32; all the others are read as
			' strings.
			If Not reader.IsDBNull(20) Then rowKORISNIK("STAZUKOEFICIJENTU") = dsDefault.Db.GetBoolean(reader, 20)
			If Not reader.IsDBNull(21) Then rowKORISNIK("RKP") = dsDefault.Db.GetInt32(reader, 21)
			KORISNIKSet.KORISNIK.AddKORISNIKRow(rowKORISNIK)
			' The loop ends when Read finds no further row.
			command.HasMoreRows = reader.Read()
		Loop
		KORISNIKSet.KORISNIK.EndLoadData()
		' The reader is closed before its connection is handed back; the DataStore itself stays
		' open until Cleanup.
		reader.Close()
		dsDefault.CloseConnection(connSelect)
	End Sub

	''' <summary>
	''' A deleted row gives no current values, so its original values are kept in a copy for the DELETE.
	''' </summary>
	Private Sub ReadRowKORISNIK()
		' Gx_mode comes from the row state, and it later decides whether the concurrency check
		' runs.
		Gx_mode = Mode.FromRowState(rowKORISNIK.RowState)
		' An Added row has no Original version and reading one would throw, so its current values
		' serve as the snapshot. For Modified and Deleted rows, the Original version holds the
		' values as read from the database.
		If (rowKORISNIK.RowState <> DataRowState.Added) Then
			m__KORISNIK1NAZIVOriginal = rowKORISNIK("KORISNIK1NAZIV", DataRowVersion.Original)
			m__KORISNIK1ADRESAOriginal = rowKORISNIK("KORISNIK1ADRESA", DataRowVersion.Original)
			m__KORISNIK1MJESTOOriginal = rowKORISNIK("KORISNIK1MJESTO", DataRowVersion.Original)
			m__KORISNIK1VBDIOriginal = rowKORISNIK("KORISNIK1VBDI", DataRowVersion.Original)
			m__KORISNIK1ZIROOriginal = rowKORISNIK("KORISNIK1ZIRO", DataRowVersion.Original)
			m__KORISNIK2NAZIVOriginal = rowKORISNIK("KORISNIK2NAZIV", DataRowVersion.Original)
			m__KORISNIK2ADRESAOriginal = rowKORISNIK("KORISNIK2ADRESA", DataRowVersion.Original)
			m__KORISNIK2MJESTOOriginal = rowKORISNIK("KORISNIK2MJESTO", DataRowVersion.Original)
			m__KORISNIK2VBDIOriginal = rowKORISNIK("KORISNIK2VBDI", DataRowVersion.Original)
			m__KORISNIK2ZIROOriginal = rowKORISNIK("KORISNIK2ZIRO", DataRowVersion.Original)
			m__MBKORISNIKOriginal = rowKORISNIK("MBKORISNIK", DataRowVersion.Original)
			m__MBKORISNIKJEDINICAOriginal = rowKORISNIK("MBKORISNIKJEDINICA", DataRowVersion.Original)
			m__JMBGKORISNIKOriginal = rowKORISNIK("JMBGKORISNIK", DataRowVersion.Original)
			m__OIBKORISNIKOriginal = rowKORISNIK("OIBKORISNIK", DataRowVersion.Original)
			m__KONTAKTOSOBAOriginal = rowKORISNIK("KONTAKTOSOBA", DataRowVersion.Original)
			m__KONTAKTTELEFONOriginal = rowKORISNIK("KONTAKTTELEFON", DataRowVersion.Original)
			m__KONTAKTFAXOriginal = rowKORISNIK("KONTAKTFAX", DataRowVersion.Original)
			m__EMAILOriginal = rowKORISNIK("EMAIL", DataRowVersion.Original)
			m__NADLEZNAPUOriginal = rowKORISNIK("NADLEZNAPU", DataRowVersion.Original)
			m__STAZUKOEFICIJENTUOriginal = rowKORISNIK("STAZUKOEFICIJENTU", DataRowVersion.Original)
			m__RKPOriginal = rowKORISNIK("RKP", DataRowVersion.Original)
		Else
			m__KORISNIK1NAZIVOriginal = rowKORISNIK("KORISNIK1NAZIV")
			m__KORISNIK1ADRESAOriginal = rowKORISNIK("KORISNIK1ADRESA")
			m__KORISNIK1MJESTOOriginal = rowKORISNIK("KORISNIK1MJESTO")
			m__KORISNIK1VBDIOriginal = rowKORISNIK("KORISNIK1VBDI")
			m__KORISNIK1ZIROOriginal = rowKORISNIK("KORISNIK1ZIRO")
			m__KORISNIK2NAZIVOriginal = rowKORISNIK("KORISNIK2NAZIV")
			m__KORISNIK2ADRESAOriginal = rowKORISNIK("KORISNIK2ADRESA")
			m__KORISNIK2MJESTOOriginal = rowKORISNIK("KORISNIK2MJESTO")
			m__KORISNIK2VBDIOriginal = rowKORISNIK("KORISNIK2VBDI")
			m__KORISNIK2ZIROOriginal = rowKORISNIK("KORISNIK2ZIRO")
			m__MBKORISNIKOriginal = rowKORISNIK("MBKORISNIK")
			m__MBKORISNIKJEDINICAOriginal = rowKORISNIK("MBKORISNIKJEDINICA")
			m__JMBGKORISNIKOriginal = rowKORISNIK("JMBGKORISNIK")
			m__OIBKORISNIKOriginal = rowKORISNIK("OIBKORISNIK")
			m__KONTAKTOSOBAOriginal = rowKORISNIK("KONTAKTOSOBA")
			m__KONTAKTTELEFONOriginal = rowKORISNIK("KONTAKTTELEFON")
			m__KONTAKTFAXOriginal = rowKORISNIK("KONTAKTFAX")
			m__EMAILOriginal = rowKORISNIK("EMAIL")
			m__NADLEZNAPUOriginal = rowKORISNIK("NADLEZNAPU")
			m__STAZUKOEFICIJENTUOriginal = rowKORISNIK("STAZUKOEFICIJENTU")
			m__RKPOriginal = rowKORISNIK("RKP")
		End If
		' Set after the snapshot and before the swap below, while rowKORISNIK is still the data
		' set's own row.
		_Gxremove = (rowKORISNIK.RowState = DataRowState.Deleted)
		If _Gxremove Then
			' From here on the helpers read the copy, whose IDKORISNIK is readable. The deleted
			' row itself stays in the table until AcceptChanges removes it after the commit.
			rowKORISNIK = CType(DataSetUtil.CloneOriginalDataRow(rowKORISNIK), KORISNIKDataSet.KORISNIKRow)
		End If
	End Sub

	''' <summary>
	''' For a change or a deletion the stored row is read under UPDLOCK and compared with the values it
	''' had when it was read; a missing row counts as changed.
	''' </summary>
	Private Sub CheckOptimisticConcurrencyKORISNIK()
		' An insert has no stored row to compare with, so nothing is checked in that mode.
		If (Gx_mode <> StatementType.Insert) Then
			' UPDLOCK keeps an update lock on the row until Update's transaction ends, so no other
			' writer can change it between this check and the statement that follows.
			Dim command As ReadWriteCommand = connDefault.GetCommand("SELECT [IDKORISNIK], [KORISNIK1NAZIV], [KORISNIK1ADRESA], [KORISNIK1MJESTO], [KORISNIK1VBDI], [KORISNIK1ZIRO], [KORISNIK2NAZIV], [KORISNIK2ADRESA], [KORISNIK2MJESTO], [KORISNIK2VBDI], [KORISNIK2ZIRO], [MBKORISNIK], [MBKORISNIKJEDINICA], [JMBGKORISNIK], [OIBKORISNIK], [KONTAKTOSOBA], [KONTAKTTELEFON], [KONTAKTFAX], [EMAIL], [NADLEZNAPU], [STAZUKOEFICIJENTU], [RKP] FROM [KORISNIK] (UPDLOCK) WHERE [IDKORISNIK] = @IDKORISNIK ", False)
			If command.IDbCommand.Parameters.Count = 0 Then
				command.IDbCommand.Parameters.Add(New SqlParameter("@IDKORISNIK", SqlDbType.Int))
			End If
			' The key comes from the current row, which for a deletion is the copy made in
			' ReadRowKORISNIK.
			command.SetParameter(0, rowKORISNIK("IDKORISNIK"))
			Dim reader As IDataReader = command.FetchData()
			' When the command reports Locked, this is raised at once as
			' KORISNIKDataLockedException, which Update's Catch turns into a rollback.
			If command.Locked Then
				reader.Close()
				Throw New KORISNIKDataLockedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "KORISNIK"))
			End If
			' HasMoreRows comes first so that OrElse stops before any column is read when the row
			' is gone. For example, if EMAIL was read as one value and another user has since
			' saved a different one, the comparison fails, KORISNIKDataChangedException is thrown,
			' and Update rolls back every row of the batch. IDKORISNIK at position 0 is not
			' compared, because the row was found by it.
			If Not command.HasMoreRows OrElse _
			   Not StringUtil.ObjectStringEquals(m__KORISNIK1NAZIVOriginal, dsDefault.Db.GetString(reader, 1)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__KORISNIK1ADRESAOriginal, dsDefault.Db.GetString(reader, 2)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__KORISNIK1MJESTOOriginal, dsDefault.Db.GetString(reader, 3)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__KORISNIK1VBDIOriginal, dsDefault.Db.GetString(reader, 4)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__KORISNIK1ZIROOriginal, dsDefault.Db.GetString(reader, 5)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__KORISNIK2NAZIVOriginal, dsDefault.Db.GetString(reader, 6)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__KORISNIK2ADRESAOriginal, dsDefault.Db.GetString(reader, 7)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__KORISNIK2MJESTOOriginal, dsDefault.Db.GetString(reader, 8)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__KORISNIK2VBDIOriginal, dsDefault.Db.GetString(reader, 9)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__KORISNIK2ZIROOriginal, dsDefault.Db.GetString(reader, 10)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__MBKORISNIKOriginal, dsDefault.Db.GetString(reader, 11)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__MBKORISNIKJEDINICAOriginal, dsDefault.Db.GetString(reader, 12)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__JMBGKORISNIKOriginal, dsDefault.Db.GetString(reader, 13)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__OIBKORISNIKOriginal, dsDefault.Db.GetString(reader, 14)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__KONTAKTOSOBAOriginal, dsDefault.Db.GetString(reader, 15)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__KONTAKTTELEFONOriginal, dsDefault.Db.GetString(reader, 16)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__KONTAKTFAXOriginal, dsDefault.Db.GetString(reader, 17)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__EMAILOriginal, dsDefault.Db.GetString(reader, 18)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__NADLEZNAPUOriginal, dsDefault.Db.GetString(reader, 19)) OrElse _
			   ChangedValue(m__STAZUKOEFICIJENTUOriginal, reader, 20) OrElse _
			   ChangedValue(m__RKPOriginal, reader, 21) Then
				reader.Close()
				Throw New KORISNIKDataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "KORISNIK"))
			End If
			reader.Close()
		End If
	End Sub

	''' <summary>
	''' True when the stored value differs from the original one; two NULLs are equal.
	''' </summary>
	Private Shared Function ChangedValue(ByVal original As Object, ByVal reader As IDataReader, ByVal index As Integer) As Boolean
		' When either side is NULL, the value counts as changed unless both are. Otherwise the
		' stored value is converted to the original's type before Equals, because boxed values of
		' different types never compare equal. For example, an original Integer 7 and a stored 7
		' return False, while an original True against a stored False returns True.
		If Convert.IsDBNull(original) OrElse reader.IsDBNull(index) Then
			Return Not (Convert.IsDBNull(original) AndAlso reader.IsDBNull(index))
		End If
		Return Not original.Equals(Convert.ChangeType(reader.GetValue(index), original.GetType(), CultureInfo.InvariantCulture))
	End Function

	''' <summary>
	''' Writes the current row as a new one, with IDKORISNIK taken from the row itself. The caller
	''' must therefore set a key not yet in use, because nothing here generates one.
	''' </summary>
	Private Sub InsertKORISNIK()
		CheckOptimisticConcurrencyKORISNIK()
		Dim command As ReadWriteCommand = connDefault.GetCommand("INSERT INTO [KORISNIK] ([IDKORISNIK], [KORISNIK1NAZIV], [KORISNIK1ADRESA], [KORISNIK1MJESTO], [KORISNIK1VBDI], [KORISNIK1ZIRO], [KORISNIK2NAZIV], [KORISNIK2ADRESA], [KORISNIK2MJESTO], [KORISNIK2VBDI], [KORISNIK2ZIRO], [MBKORISNIK], [MBKORISNIKJEDINICA], [JMBGKORISNIK], [OIBKORISNIK], [KONTAKTOSOBA], [KONTAKTTELEFON], [KONTAKTFAX], [EMAIL], [NADLEZNAPU], [STAZUKOEFICIJENTU], [RKP]) VALUES (@IDKORISNIK, @KORISNIK1NAZIV, @KORISNIK1ADRESA, @KORISNIK1MJESTO, @KORISNIK1VBDI, @KORISNIK1ZIRO, @KORISNIK2NAZIV, @KORISNIK2ADRESA, @KORISNIK2MJESTO, @KORISNIK2VBDI, @KORISNIK2ZIRO, @MBKORISNIK, @MBKORISNIKJEDINICA, @JMBGKORISNIK, @OIBKORISNIK, @KONTAKTOSOBA, @KONTAKTTELEFON, @KONTAKTFAX, @EMAIL, @NADLEZNAPU, @STAZUKOEFICIJENTU, @RKP)", False)
		' Parameters are added only to a command that has none, in the order of the VALUES list,
		' because SetParameter below fills them by index 0 to 21. The two orders must stay
		' aligned.
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDKORISNIK", SqlDbType.Int))
			command.IDbCommand.Parameters.Add(New SqlParameter("@KORISNIK1NAZIV", SqlDbType.NVarChar, 50))
			command.IDbCommand.Parameters.Add(New SqlParameter("@KORISNIK1ADRESA", SqlDbType.NVarChar, 50))
			command.IDbCommand.Parameters.Add(New SqlParameter("@KORISNIK1MJESTO", SqlDbType.NVarChar, 50))
			command.IDbCommand.Parameters.Add(New SqlParameter("@KORISNIK1VBDI", SqlDbType.NVarChar, 7))
			command.IDbCommand.Parameters.Add(New SqlParameter("@KORISNIK1ZIRO", SqlDbType.NVarChar, 10))
			command.IDbCommand.Parameters.Add(New SqlParameter("@KORISNIK2NAZIV", SqlDbType.NVarChar, 50))
			command.IDbCommand.Parameters.Add(New SqlParameter("@KORISNIK2ADRESA", SqlDbType.NVarChar, 50))
			command.IDbCommand.Parameters.Add(New SqlParameter("@KORISNIK2MJESTO", SqlDbType.NVarChar, 50))
			command.IDbCommand.Parameters.Add(New SqlParameter("@KORISNIK2VBDI", SqlDbType.NVarChar, 7))
			command.IDbCommand.Parameters.Add(New SqlParameter("@KORISNIK2ZIRO", SqlDbType.NVarChar, 10))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MBKORISNIK", SqlDbType.NVarChar, 8))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MBKORISNIKJEDINICA", SqlDbType.NVarChar, 4))
			command.IDbCommand.Parameters.Add(New SqlParameter("@JMBGKORISNIK", SqlDbType.NVarChar, 13))
			command.IDbCommand.Parameters.Add(New SqlParameter("@OIBKORISNIK", SqlDbType.NVarChar, 11))
			command.IDbCommand.Parameters.Add(New SqlParameter("@KONTAKTOSOBA", SqlDbType.NVarChar, 50))
			command.IDbCommand.Parameters.Add(New SqlParameter("@KONTAKTTELEFON", SqlDbType.NVarChar, 30))
			command.IDbCommand.Parameters.Add(New SqlParameter("@KONTAKTFAX", SqlDbType.NVarChar, 30))
			command.IDbCommand.Parameters.Add(New SqlParameter("@EMAIL", SqlDbType.NVarChar, 100))
			command.IDbCommand.Parameters.Add(New SqlParameter("@NADLEZNAPU", SqlDbType.NVarChar, 50))
			command.IDbCommand.Parameters.Add(New SqlParameter("@STAZUKOEFICIJENTU", SqlDbType.Bit))
			command.IDbCommand.Parameters.Add(New SqlParameter("@RKP", SqlDbType.Int))
		End If
		command.SetParameter(0, rowKORISNIK("IDKORISNIK"))
		command.SetParameter(1, rowKORISNIK("KORISNIK1NAZIV"))
		command.SetParameter(2, rowKORISNIK("KORISNIK1ADRESA"))
		command.SetParameter(3, rowKORISNIK("KORISNIK1MJESTO"))
		command.SetParameter(4, rowKORISNIK("KORISNIK1VBDI"))
		command.SetParameter(5, rowKORISNIK("KORISNIK1ZIRO"))
		command.SetParameter(6, rowKORISNIK("KORISNIK2NAZIV"))
		command.SetParameter(7, rowKORISNIK("KORISNIK2ADRESA"))
		command.SetParameter(8, rowKORISNIK("KORISNIK2MJESTO"))
		command.SetParameter(9, rowKORISNIK("KORISNIK2VBDI"))
		command.SetParameter(10, rowKORISNIK("KORISNIK2ZIRO"))
		command.SetParameter(11, rowKORISNIK("MBKORISNIK"))
		command.SetParameter(12, rowKORISNIK("MBKORISNIKJEDINICA"))
		command.SetParameter(13, rowKORISNIK("JMBGKORISNIK"))
		command.SetParameter(14, rowKORISNIK("OIBKORISNIK"))
		command.SetParameter(15, rowKORISNIK("KONTAKTOSOBA"))
		command.SetParameter(16, rowKORISNIK("KONTAKTTELEFON"))
		command.SetParameter(17, rowKORISNIK("KONTAKTFAX"))
		command.SetParameter(18, rowKORISNIK("EMAIL"))
		command.SetParameter(19, rowKORISNIK("NADLEZNAPU"))
		command.SetParameter(20, rowKORISNIK("STAZUKOEFICIJENTU"))
		command.SetParameter(21, rowKORISNIK("RKP"))
		command.ExecuteStmt()
		' The code reads a duplicate key from DupKey after the statement and turns it into
		' KORISNIKDuplicateKeyException, which makes Update roll back.
		If command.DupKey Then
			Throw New KORISNIKDuplicateKeyException(resourceManager.GetString("noupdate"))
		End If
	End Sub

	''' <summary>
	''' Every column is rewritten with the row's current values, changed or not, on the row the
	''' UPDLOCK check has just found unchanged.
	''' </summary>
	Private Sub UpdateKORISNIK()
		CheckOptimisticConcurrencyKORISNIK()
		Dim command As ReadWriteCommand = connDefault.GetCommand("UPDATE [KORISNIK] SET [KORISNIK1NAZIV]=@KORISNIK1NAZIV, [KORISNIK1ADRESA]=@KORISNIK1ADRESA, [KORISNIK1MJESTO]=@KORISNIK1MJESTO, [KORISNIK1VBDI]=@KORISNIK1VBDI, [KORISNIK1ZIRO]=@KORISNIK1ZIRO, [KORISNIK2NAZIV]=@KORISNIK2NAZIV, [KORISNIK2ADRESA]=@KORISNIK2ADRESA, [KORISNIK2MJESTO]=@KORISNIK2MJESTO, [KORISNIK2VBDI]=@KORISNIK2VBDI, [KORISNIK2ZIRO]=@KORISNIK2ZIRO, [MBKORISNIK]=@MBKORISNIK, [MBKORISNIKJEDINICA]=@MBKORISNIKJEDINICA, [JMBGKORISNIK]=@JMBGKORISNIK, [OIBKORISNIK]=@OIBKORISNIK, [KONTAKTOSOBA]=@KONTAKTOSOBA, [KONTAKTTELEFON]=@KONTAKTTELEFON, [KONTAKTFAX]=@KONTAKTFAX, [EMAIL]=@EMAIL, [NADLEZNAPU]=@NADLEZNAPU, [STAZUKOEFICIJENTU]=@STAZUKOEFICIJENTU, [RKP]=@RKP WHERE [IDKORISNIK] = @IDKORISNIK", False)
		' @IDKORISNIK is added last because it belongs to the WHERE clause after the SET list, so
		' the SET values take indexes 0 to 20 and the key takes index 21.
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@KORISNIK1NAZIV", SqlDbType.NVarChar, 50))
			command.IDbCommand.Parameters.Add(New SqlParameter("@KORISNIK1ADRESA", SqlDbType.NVarChar, 50))
			command.IDbCommand.Parameters.Add(New SqlParameter("@KORISNIK1MJESTO", SqlDbType.NVarChar, 50))
			command.IDbCommand.Parameters.Add(New SqlParameter("@KORISNIK1VBDI", SqlDbType.NVarChar, 7))
			command.IDbCommand.Parameters.Add(New SqlParameter("@KORISNIK1ZIRO", SqlDbType.NVarChar, 10))
			command.IDbCommand.Parameters.Add(New SqlParameter("@KORISNIK2NAZIV", SqlDbType.NVarChar, 50))
			command.IDbCommand.Parameters.Add(New SqlParameter("@KORISNIK2ADRESA", SqlDbType.NVarChar, 50))
			command.IDbCommand.Parameters.Add(New SqlParameter("@KORISNIK2MJESTO", SqlDbType.NVarChar, 50))
			command.IDbCommand.Parameters.Add(New SqlParameter("@KORISNIK2VBDI", SqlDbType.NVarChar, 7))
			command.IDbCommand.Parameters.Add(New SqlParameter("@KORISNIK2ZIRO", SqlDbType.NVarChar, 10))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MBKORISNIK", SqlDbType.NVarChar, 8))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MBKORISNIKJEDINICA", SqlDbType.NVarChar, 4))
			command.IDbCommand.Parameters.Add(New SqlParameter("@JMBGKORISNIK", SqlDbType.NVarChar, 13))
			command.IDbCommand.Parameters.Add(New SqlParameter("@OIBKORISNIK", SqlDbType.NVarChar, 11))
			command.IDbCommand.Parameters.Add(New SqlParameter("@KONTAKTOSOBA", SqlDbType.NVarChar, 50))
			command.IDbCommand.Parameters.Add(New SqlParameter("@KONTAKTTELEFON", SqlDbType.NVarChar, 30))
			command.IDbCommand.Parameters.Add(New SqlParameter("@KONTAKTFAX", SqlDbType.NVarChar, 30))
			command.IDbCommand.Parameters.Add(New SqlParameter("@EMAIL", SqlDbType.NVarChar, 100))
			command.IDbCommand.Parameters.Add(New SqlParameter("@NADLEZNAPU", SqlDbType.NVarChar, 50))
			command.IDbCommand.Parameters.Add(New SqlParameter("@STAZUKOEFICIJENTU", SqlDbType.Bit))
			command.IDbCommand.Parameters.Add(New SqlParameter("@RKP", SqlDbType.Int))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDKORISNIK", SqlDbType.Int))
		End If
		command.SetParameter(0, rowKORISNIK("KORISNIK1NAZIV"))
		command.SetParameter(1, rowKORISNIK("KORISNIK1ADRESA"))
		command.SetParameter(2, rowKORISNIK("KORISNIK1MJESTO"))
		command.SetParameter(3, rowKORISNIK("KORISNIK1VBDI"))
		command.SetParameter(4, rowKORISNIK("KORISNIK1ZIRO"))
		command.SetParameter(5, rowKORISNIK("KORISNIK2NAZIV"))
		command.SetParameter(6, rowKORISNIK("KORISNIK2ADRESA"))
		command.SetParameter(7, rowKORISNIK("KORISNIK2MJESTO"))
		command.SetParameter(8, rowKORISNIK("KORISNIK2VBDI"))
		command.SetParameter(9, rowKORISNIK("KORISNIK2ZIRO"))
		command.SetParameter(10, rowKORISNIK("MBKORISNIK"))
		command.SetParameter(11, rowKORISNIK("MBKORISNIKJEDINICA"))
		command.SetParameter(12, rowKORISNIK("JMBGKORISNIK"))
		command.SetParameter(13, rowKORISNIK("OIBKORISNIK"))
		command.SetParameter(14, rowKORISNIK("KONTAKTOSOBA"))
		command.SetParameter(15, rowKORISNIK("KONTAKTTELEFON"))
		command.SetParameter(16, rowKORISNIK("KONTAKTFAX"))
		command.SetParameter(17, rowKORISNIK("EMAIL"))
		command.SetParameter(18, rowKORISNIK("NADLEZNAPU"))
		command.SetParameter(19, rowKORISNIK("STAZUKOEFICIJENTU"))
		command.SetParameter(20, rowKORISNIK("RKP"))
		command.SetParameter(21, rowKORISNIK("IDKORISNIK"))
		command.ExecuteStmt()
	End Sub

	''' <summary>
	''' A row still referred to elsewhere is not deleted: the database refuses it and the table that
	''' refers to it is named in the exception.
	''' </summary>
	Private Sub Delete()
		' Gx_mode is set explicitly so the concurrency check always runs for a deletion.
		Gx_mode = StatementType.Delete
		CheckOptimisticConcurrencyKORISNIK()
		Dim command As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [KORISNIK] WHERE [IDKORISNIK] = @IDKORISNIK", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDKORISNIK", SqlDbType.Int))
		End If
		' With this mask the code reads a foreign-key refusal from ForeignKeyError after the
		' statement, and CheckDeleteErrorsKORISNIK turns it into an exception.
		command.ErrorMask = ErrorMask.ForeignKey
		command.SetParameter(0, rowKORISNIK("IDKORISNIK"))
		command.ExecuteStmt()
		If command.ForeignKeyError Then
			CheckDeleteErrorsKORISNIK()
		End If
	End Sub

	''' <summary>
	''' The tables are looked at in this order and the first that refers to the row is reported; no table refers to this one, so the database's refusal is reported as it is.
	''' </summary>
	Private Sub CheckDeleteErrorsKORISNIK()
		' Always throws. The message is the "del" resource text with "KORISNIK" in its first
		' placeholder, formatted with the current culture since no culture is passed.
		Throw New KORISNIKInvalidDeleteException(String.Format(resourceManager.GetString("del"), "KORISNIK"))
	End Sub

	''' <summary>
	''' Disposes the DataStore made by InitializeMembers; FillByIDKORISNIK, FillPage, GetRecordCount
	''' and Update call it on their way out. Fields such as resourceManager and RcdFoundKORISNIK are
	''' left as they are.
	''' </summary>
	Protected Sub Cleanup()
		dsDefault.Dispose()
	End Sub

	''' <summary>
	''' A transaction placed in the thread's "_Vallevan_Transaction" slot is used when none was set.
	''' </summary>
	Private Sub Initialize()
		' Resets the per-call state before each public call. The shared resource manager supplies
		' the message texts the exceptions use.
		resourceManager = Vallevan.Utils.ResourceManager.Instance
		RcdFoundKORISNIK = 0
		_Gxremove = False
		scmdbuf = ""
		' Only an unset Transaction is filled, so once taken from the thread slot it stays on this
		' instance for later calls even if the slot changes. An empty slot leaves it Nothing.
		If (Transaction Is Nothing) Then
			Transaction = CType(Thread.GetData(Thread.GetNamedDataSlot("_Vallevan_Transaction")), IDbTransaction)
		End If
	End Sub

	''' <summary>
	''' Raised by Fill(dataSet, iDKORISNIK) when no row has the key. Callers can catch it or the
	''' general DataNotFoundException it derives from.
	''' </summary>
	Public Class KORISNIKNotFoundException
		Inherits Vallevan.DataNotFoundException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Raised when the UPDLOCK read reports the row as locked.
	''' </summary>
	Public Class KORISNIKDataLockedException
		Inherits Vallevan.DataLockedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Raised when the stored row is gone or differs from the values it had when read.
	''' </summary>
	Public Class KORISNIKDataChangedException
		Inherits Vallevan.DataChangedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Raised when an insert reports a duplicate key.
	''' </summary>
	Public Class KORISNIKDuplicateKeyException
		Inherits Vallevan.DuplicateKeyException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Raised when the database refuses a deletion with a foreign-key error.
	''' </summary>
	Public Class KORISNIKInvalidDeleteException
		Inherits Vallevan.InvalidDeleteException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class
End Class
