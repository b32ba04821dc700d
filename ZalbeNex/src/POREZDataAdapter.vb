Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Threading

Imports Vallevan.Data
Imports Vallevan.Utils

''' <summary>
''' Reads and writes the POREZ table (Porezi).
''' Every public call opens its own DataStore and releases it in Cleanup.
''' </summary>
Public Class POREZDataAdapter
	Inherits MarshalByRefObject
	Implements IDataAdapter, IPOREZDataAdapter

	''' <summary>
	''' Holds the data set being read or written. Every public call first sets it to a new empty set
	''' in InitializeMembers, then replaces it with the caller's set.
	''' </summary>
	Public POREZSet As POREZDataSet
	''' <summary>
	''' Passed to GetReadWriteConnection in Update. InitializeMembers does not clear it, so a
	''' transaction set once, or picked up from the thread slot, stays for later calls on the same
	''' instance.
	''' </summary>
	Public daCurrentTransaction As IDbTransaction
	''' <summary>
	''' Holds the row being handled, shared by LoadDataPOREZ, ReadRowPOREZ and the write methods.
	''' Update's loop assigns each row to this field, and for a deleted row ReadRowPOREZ replaces it
	''' with a copy that holds the original values.
	''' </summary>
	Public rowPOREZ As POREZDataSet.POREZRow

	''' <summary>
	''' Set to 0 before a read and to 1 once any row is read. FillByIDPOREZ tests it after the read.
	''' </summary>
	Private RcdFoundPOREZ As Short
	Private scmdbuf As String
	''' <summary>
	''' True while the current row in Update is a deleted one. It chooses Delete over UpdatePOREZ.
	''' </summary>
	Private _Gxremove As Boolean
	''' <summary>
	''' Created anew by InitializeMembers at each public call and disposed in Cleanup. Any use
	''' outside that span works on a disposed store.
	''' </summary>
	Private dsDefault As DataStore
	Private resourceManager As System.Resources.ResourceManager
	Private connDefault As ReadWriteConnection
	''' <summary>
	''' Tells CheckOptimisticConcurrencyPOREZ whether to compare at all. It is set from the row
	''' state in ReadRowPOREZ, and Delete forces it to Delete.
	''' </summary>
	Private Gx_mode As StatementType
	''' <summary>
	''' These thirteen fields keep the non-key column values as the row was read. The concurrency
	''' check compares them with the stored row.
	''' </summary>
	Private m__NAZIVPOREZOriginal As Object
	Private m__STOPAPOREZAOriginal As Object
	Private m__POREZMJESECNOOriginal As Object
	Private m__MOPOREZOriginal As Object
	Private m__POPOREZOriginal As Object
	Private m__MZPOREZOriginal As Object
	Private m__PZPOREZOriginal As Object
	Private m__PRIMATELJPOREZ1Original As Object
	Private m__PRIMATELJPOREZ2Original As Object
	Private m__SIFRAOPISAPLACANJAPOREZOriginal As Object
	Private m__OPISPLACANJAPOREZOriginal As Object
	Private m__VRIJEDIODOriginal As Object
	Private m__VRIJEDIDOOriginal As Object
	''' <summary>
	''' DateTime.MinValue, the default, means no date is set. No date filter is then added to list
	''' reads or to the count.
	''' </summary>
	Private m_DatumObracuna As DateTime

	Private Sub InitializeMembers()
		POREZSet = New POREZDataSet()
		' Runs before the DataStore is made, so a transaction taken from the thread slot is
		' already in daCurrentTransaction when Update opens its connection.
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

	Public Property MissingMappingAction() As MissingMappingAction Implements IDataAdapter.MissingMappingAction
		Get
			' The getter always returns Passthrough and the setter drops its value, so this
			' setting has no effect on how columns are matched.
			Return System.Data.MissingMappingAction.Passthrough
		End Get
		Set(ByVal Value As MissingMappingAction)
		End Set
	End Property

	Public Property MissingSchemaAction() As MissingSchemaAction Implements IDataAdapter.MissingSchemaAction
		Get
			' As with MissingMappingAction, the setter ignores its value and the getter always
			' returns Ignore.
			Return System.Data.MissingSchemaAction.Ignore
		End Get
		Set(ByVal Value As MissingSchemaAction)
		End Set
	End Property

	Public ReadOnly Property TableMappings() As ITableMappingCollection Implements IDataAdapter.TableMappings
		Get
			' Each call returns a new empty collection, so mappings added to the result are not
			' kept.
			Return New System.Data.Common.DataTableMappingCollection()
		End Get
	End Property

	Public Overridable Function FillSchema(ByVal dataSet As DataSet, ByVal schemaType As SchemaType) As DataTable() Implements IDataAdapter.FillSchema
		' The upper bound is Count - 1, so an empty Tables gives an empty array and one table
		' gives an array of length 1. The existing tables are returned as they are, whatever
		' schemaType is, and the database is not read.
		Dim tables(dataSet.Tables.Count - 1) As DataTable
		dataSet.Tables.CopyTo(tables, 0)
		Return tables
	End Function

	Public Overridable Function GetFillParameters() As IDataParameter() Implements IDataAdapter.GetFillParameters
		' The reads build their own parameters, so no fill parameters are offered.
		Return New IDataParameter() {}
	End Function

	''' <summary>
	''' Returns False when no row has this key.
	''' </summary>
	Public Overridable Function FillByIDPOREZ(ByVal dataSet As POREZDataSet, ByVal iDPOREZ As Integer) As Boolean Implements IPOREZDataAdapter.FillByIDPOREZ
		InitializeMembers()
		' The caller's set replaces the new empty one, so rows are added to the caller's table.
		' Rows already in that table are not removed.
		POREZSet = dataSet
		Try
			' Reading by IDPOREZ keeps DatumObracuna out of the condition, so a row is found
			' whatever its validity dates are.
			LoadDataPOREZ("IDPOREZ", iDPOREZ, 0, -1)
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		' RcdFoundPOREZ is read after Cleanup. This works because it is a plain field, unaffected
		' by disposing the store.
		Return (RcdFoundPOREZ <> 0)
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As POREZDataSet, ByVal iDPOREZ As Integer) As Integer Implements IPOREZDataAdapter.Fill
		If Not FillByIDPOREZ(dataSet, iDPOREZ) Then
			' The message is the resource string under "inex", formatted with the table name.
			Throw New POREZNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "POREZ"))
		End If
		' On success the result is always 0, not the number of rows read.
		Return 0
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As POREZDataSet) As Integer Implements IPOREZDataAdapter.Fill
		' A negative maxRows reads every row that passes the date filter, if one is set.
		Return FillPage(dataSet, 0, -1)
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Fill, IPOREZDataAdapter.Fill
		' A DataSet that is not a POREZDataSet makes the CType throw InvalidCastException.
		Return Fill(CType(dataSet, POREZDataSet))
	End Function

	''' <summary>
	''' startRow rows are skipped and at most maxRows read, in key order; a negative maxRows reads all.
	''' </summary>
	Public Overridable Function FillPage(ByVal dataSet As POREZDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IPOREZDataAdapter.FillPage
		InitializeMembers()
		POREZSet = dataSet
		Try
			' With no column given, the condition holds at most the DatumObracuna filter.
			LoadDataPOREZ(Nothing, Nothing, startRow, maxRows)
			' Rows come in as Added, so AcceptChanges is needed to make them Unchanged. Otherwise
			' a later Update would try to insert them again.
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		Return 0
	End Function

	Public Overridable Function GetRecordCount() As Integer Implements IPOREZDataAdapter.GetRecordCount
		InitializeMembers()
		Dim connCount As ReadOnlyConnection = Nothing
		Try
			connCount = dsDefault.GetReadOnlyConnection()
			' The condition is built with no column and no prefix, the same way as an unpaged
			' read. The count then matches the rows FillPage would return with a negative maxRows.
			Dim condition As String = ConditionPOREZ(Nothing, "")
			If condition.Length > 0 Then condition = " WHERE " & condition
			Dim command As ReadOnlyCommand = connCount.GetCommand("SELECT COUNT(*) FROM [POREZ] (NOLOCK)" & condition, False)
			' Adds the @DATUMOBRACUNA parameter only when the condition above names it.
			AddParametersPOREZ(command, Nothing, Nothing)
			Dim reader As IDataReader = command.FetchData()
			Dim recordCount As Integer = 0
			' The HasMoreRows test comes first, so a result with no row gives 0 without reading
			' the reader.
			If command.HasMoreRows AndAlso Not reader.IsDBNull(0) Then recordCount = dsDefault.Db.GetInt32(reader, 0)
			reader.Close()
			Return recordCount
		Finally
			' Runs in Finally, so the connection is closed and the store released even when the
			' query throws.
			dsDefault.CloseConnection(connCount)
			Cleanup()
		End Try
	End Function

	''' <summary>
	''' Lists hold only the rows valid on this date (VRIJEDIOD to VRIJEDIDO); unset, they hold all rows.
	''' A fill by key is not filtered.
	''' </summary>
	Public Property DatumObracuna() As DateTime Implements IPOREZDataAdapter.DatumObracuna
		Get
			Return m_DatumObracuna
		End Get
		Set(ByVal Value As DateTime)
			m_DatumObracuna = Value
		End Set
	End Property

	''' <summary>
	''' All changed rows are written in one transaction; any exception rolls back every row and leaves
	''' the row states as they were.
	''' </summary>
	Public Overridable Overloads Function Update(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Update, IPOREZDataAdapter.Update
		InitializeMembers()
		' The connection is obtained before the set is checked, so a Nothing set still opens it
		' before Cleanup runs.
		connDefault = dsDefault.GetReadWriteConnection(daCurrentTransaction)
		POREZSet = CType(dataSet, POREZDataSet)
		If (Not (POREZSet) Is Nothing) Then
			Try
				connDefault.BeginTransaction()
				' Uses the rowPOREZ field as the loop variable, so the private write methods see
				' the current row through that field.
				For Each rowPOREZ In POREZSet.POREZ
					' Rows for which IsRowChanged is false are skipped, so they send no statement
					' and get no concurrency check.
					If (Helpers.IsRowChanged(rowPOREZ)) Then
						' Must run before the branch, because it sets Gx_mode, the original values
						' and _Gxremove for this row.
						ReadRowPOREZ()
						If (rowPOREZ.RowState = DataRowState.Added) Then
							InsertPOREZ()
						ElseIf _Gxremove Then
							Delete()
						Else
							UpdatePOREZ()
						End If
					End If
				Next
				' Commit comes before AcceptChanges. If a row fails, the rollback runs while the
				' rows still show Added, Modified or Deleted, so the same set can be sent again.
				connDefault.Commit()
				dataSet.AcceptChanges()
			Catch ex As Exception
				' Any exception, including the duplicate-key, locked, changed and delete
				' exceptions, undoes every statement already run in this call before the exception
				' is rethrown.
				connDefault.Rollback()
				Throw
			Finally
				Me.Cleanup()
			End Try
		Else
			Me.Cleanup()
			' The message is the resource string under "nulldset".
			Throw New ArgumentException(resourceManager.GetString("nulldset"))
		End If
		Return 0
	End Function

#End Region

	''' <summary>
	''' The WHERE condition of a read: by one column when one is given, and by the validity date when it is set and the read is not by key.
	''' </summary>
	Private Function ConditionPOREZ(ByVal byColumn As String, ByVal prefix As String) As String
		Dim condition As String = ""
		' Example: ConditionPOREZ("IDPOREZ", "T1.") gives "T1.[IDPOREZ] = @IDPOREZ". The column
		' name itself goes into the SQL text, so it must be a known column name.
		If byColumn IsNot Nothing Then condition = prefix & "[" & byColumn & "] = @" & byColumn
		' In Visual Basic, Nothing compared with a string is treated as "", so a read with no
		' column counts as not by key and gets the date filter.
		If m_DatumObracuna <> DateTime.MinValue AndAlso byColumn <> "IDPOREZ" Then
			If condition.Length > 0 Then condition &= " AND "
			' With no column and the date set, the result is "@DATUMOBRACUNA BETWEEN
			' T1.[VRIJEDIOD] AND T1.[VRIJEDIDO]". A row with either date NULL fails BETWEEN and is
			' left out.
			condition &= "@DATUMOBRACUNA BETWEEN " & prefix & "[VRIJEDIOD] AND " & prefix & "[VRIJEDIDO]"
		End If
		Return condition
	End Function

	Private Sub AddParametersPOREZ(ByVal command As ReadOnlyCommand, ByVal byColumn As String, ByVal byValue As Object)
		' Uses the same test as ConditionPOREZ, so @DATUMOBRACUNA is added exactly when the SQL
		' names it.
		Dim byDate As Boolean = m_DatumObracuna <> DateTime.MinValue AndAlso byColumn <> "IDPOREZ"
		' Parameters are added only to a command that has none. A command that already has them
		' only gets new values below.
		If command.IDbCommand.Parameters.Count = 0 Then
			If byColumn IsNot Nothing Then command.IDbCommand.Parameters.Add(New SqlParameter("@" & byColumn, byValue))
			If byDate Then command.IDbCommand.Parameters.Add(New SqlParameter("@DATUMOBRACUNA", SqlDbType.DateTime))
		End If
		' The column parameter is always at index 0, because it is added first.
		If byColumn IsNot Nothing Then command.SetParameter(0, byValue)
		' The date parameter is always the last one. Example: a read by column with the date set
		' has two parameters, and the date is at index 1.
		If byDate Then command.SetParameter(command.IDbCommand.Parameters.Count - 1, m_DatumObracuna)
	End Sub

	''' <summary>
	''' For a later page the nested TOP queries drop the first startRow keys, then take the next maxRows.
	''' </summary>
	Private Sub LoadDataPOREZ(ByVal byColumn As String, ByVal byValue As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
		' Without a prefix, this condition is used in the nested paging queries, which read
		' [POREZ] without the T1 alias.
		Dim condition As String = ConditionPOREZ(byColumn, "")
		Dim conditionT1 As String = ConditionPOREZ(byColumn, "T1.")
		If conditionT1.Length > 0 Then conditionT1 = " WHERE " & conditionT1
		Dim columns As String = " T1.[IDPOREZ], T1.[NAZIVPOREZ], T1.[STOPAPOREZA], T1.[POREZMJESECNO], T1.[MOPOREZ], T1.[POPOREZ], T1.[MZPOREZ], T1.[PZPOREZ], T1.[PRIMATELJPOREZ1], T1.[PRIMATELJPOREZ2], T1.[SIFRAOPISAPLACANJAPOREZ], T1.[OPISPLACANJAPOREZ], T1.[VRIJEDIOD], T1.[VRIJEDIDO] FROM [POREZ] T1 (NOLOCK)"
		' With a negative maxRows every row is read and startRow is ignored, so FillPage(set, 20,
		' -1) still returns rows from the first key.
		If maxRows < 0 Then
			scmdbuf = "SELECT" & columns & conditionT1 & " ORDER BY T1.[IDPOREZ]"
		ElseIf startRow = 0 Then
			scmdbuf = "SELECT TOP " & maxRows.ToString & columns & conditionT1 & " ORDER BY T1.[IDPOREZ]"
		Else
			Dim inner As String = ""
			If condition.Length > 0 Then inner = " WHERE " & condition
			If condition.Length > 0 Then condition &= " AND "
			' Example: startRow 20 and maxRows 10 skip the 20 lowest keys that pass the condition
			' and take the next 10, so the 21st to 30th rows in key order. The condition is
			' repeated in both subqueries, so skipped and taken rows are filtered alike.
			scmdbuf = "SELECT" & columns & " WHERE T1.[IDPOREZ] IN (SELECT TOP " & maxRows.ToString & " [IDPOREZ] FROM [POREZ] (NOLOCK) WHERE " & condition & "[IDPOREZ] NOT IN (SELECT TOP " & startRow.ToString & " [IDPOREZ] FROM [POREZ] (NOLOCK)" & inner & " ORDER BY [IDPOREZ]) ORDER BY [IDPOREZ]) ORDER BY T1.[IDPOREZ]"
		End If
		Dim connSelect As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim command As ReadOnlyCommand = connSelect.GetCommand(scmdbuf, False)
		AddParametersPOREZ(command, byColumn, byValue)
		Dim reader As IDataReader = command.FetchData()
		' Reset before the loop, so FillByIDPOREZ reports only this read.
		RcdFoundPOREZ = 0
		' BeginLoadData suspends notifications, index upkeep and constraints until EndLoadData,
		' which then checks them for all rows at once.
		POREZSet.POREZ.BeginLoadData()
		Do While command.HasMoreRows
			RcdFoundPOREZ = 1
			rowPOREZ = POREZSet.POREZ.NewPOREZRow()
			' Columns are read by position, 0 to 13 in the order of the column list above.
			' Changing one means changing the other.
			rowPOREZ("IDPOREZ") = dsDefault.Db.GetInt32(reader, 0)
			' A NULL column is skipped, so it keeps the DBNull default of the new row.
			If Not reader.IsDBNull(1) Then rowPOREZ("NAZIVPOREZ") = dsDefault.Db.GetString(reader, 1)
			If Not reader.IsDBNull(2) Then rowPOREZ("STOPAPOREZA") = dsDefault.Db.GetDecimal(reader, 2)
			If Not reader.IsDBNull(3) Then rowPOREZ("POREZMJESECNO") = dsDefault.Db.GetDecimal(reader, 3)
			If Not reader.IsDBNull(4) Then rowPOREZ("MOPOREZ") = dsDefault.Db.GetString(reader, 4)
			If Not reader.IsDBNull(5) Then rowPOREZ("POPOREZ") = dsDefault.Db.GetString(reader, 5)
			If Not reader.IsDBNull(6) Then rowPOREZ("MZPOREZ") = dsDefault.Db.GetString(reader, 6)
			If Not reader.IsDBNull(7) Then rowPOREZ("PZPOREZ") = dsDefault.Db.GetString(reader, 7)
			If Not reader.IsDBNull(8) Then rowPOREZ("PRIMATELJPOREZ1") = dsDefault.Db.GetString(reader, 8)
			If Not reader.IsDBNull(9) Then rowPOREZ("PRIMATELJPOREZ2") = dsDefault.Db.GetString(reader, 9)
			If Not reader.IsDBNull(10) Then rowPOREZ("SIFRAOPISAPLACANJAPOREZ") = dsDefault.Db.GetString(reader, 10)
			If Not reader.IsDBNull(11) Then rowPOREZ("OPISPLACANJAPOREZ") = dsDefault.Db.GetString(reader, 11)
			If Not reader.IsDBNull(12) Then rowPOREZ("VRIJEDIOD") = dsDefault.Db.GetDateTime(reader, 12)
			If Not reader.IsDBNull(13) Then rowPOREZ("VRIJEDIDO") = dsDefault.Db.GetDateTime(reader, 13)
			' Rows are added in key order, because every query shape orders by IDPOREZ.
			POREZSet.POREZ.AddPOREZRow(rowPOREZ)
			' HasMoreRows covers the first row on entry, and each Read moves to the next row. The
			' loop ends when Read returns False.
			command.HasMoreRows = reader.Read()
		Loop
		POREZSet.POREZ.EndLoadData()
		reader.Close()
		' The reader and connection are closed only on this path. An exception in the loop leaves
		' them to Cleanup disposing the store.
		dsDefault.CloseConnection(connSelect)
	End Sub

	''' <summary>
	''' A deleted row gives no current values, so its original values are kept in a copy for the DELETE.
	''' </summary>
	Private Sub ReadRowPOREZ()
		Gx_mode = Mode.FromRowState(rowPOREZ.RowState)
		' Reading the Original version works for Modified and Deleted rows, but an Added row has
		' none and would throw, hence the split.
		If (rowPOREZ.RowState <> DataRowState.Added) Then
			m__NAZIVPOREZOriginal = rowPOREZ("NAZIVPOREZ", DataRowVersion.Original)
			m__STOPAPOREZAOriginal = rowPOREZ("STOPAPOREZA", DataRowVersion.Original)
			m__POREZMJESECNOOriginal = rowPOREZ("POREZMJESECNO", DataRowVersion.Original)
			m__MOPOREZOriginal = rowPOREZ("MOPOREZ", DataRowVersion.Original)
			m__POPOREZOriginal = rowPOREZ("POPOREZ", DataRowVersion.Original)
			m__MZPOREZOriginal = rowPOREZ("MZPOREZ", DataRowVersion.Original)
			m__PZPOREZOriginal = rowPOREZ("PZPOREZ", DataRowVersion.Original)
			m__PRIMATELJPOREZ1Original = rowPOREZ("PRIMATELJPOREZ1", DataRowVersion.Original)
			m__PRIMATELJPOREZ2Original = rowPOREZ("PRIMATELJPOREZ2", DataRowVersion.Original)
			m__SIFRAOPISAPLACANJAPOREZOriginal = rowPOREZ("SIFRAOPISAPLACANJAPOREZ", DataRowVersion.Original)
			m__OPISPLACANJAPOREZOriginal = rowPOREZ("OPISPLACANJAPOREZ", DataRowVersion.Original)
			m__VRIJEDIODOriginal = rowPOREZ("VRIJEDIOD", DataRowVersion.Original)
			m__VRIJEDIDOOriginal = rowPOREZ("VRIJEDIDO", DataRowVersion.Original)
		Else
			m__NAZIVPOREZOriginal = rowPOREZ("NAZIVPOREZ")
			m__STOPAPOREZAOriginal = rowPOREZ("STOPAPOREZA")
			m__POREZMJESECNOOriginal = rowPOREZ("POREZMJESECNO")
			m__MOPOREZOriginal = rowPOREZ("MOPOREZ")
			m__POPOREZOriginal = rowPOREZ("POPOREZ")
			m__MZPOREZOriginal = rowPOREZ("MZPOREZ")
			m__PZPOREZOriginal = rowPOREZ("PZPOREZ")
			m__PRIMATELJPOREZ1Original = rowPOREZ("PRIMATELJPOREZ1")
			m__PRIMATELJPOREZ2Original = rowPOREZ("PRIMATELJPOREZ2")
			m__SIFRAOPISAPLACANJAPOREZOriginal = rowPOREZ("SIFRAOPISAPLACANJAPOREZ")
			m__OPISPLACANJAPOREZOriginal = rowPOREZ("OPISPLACANJAPOREZ")
			m__VRIJEDIODOriginal = rowPOREZ("VRIJEDIOD")
			m__VRIJEDIDOOriginal = rowPOREZ("VRIJEDIDO")
		End If
		' Computed after the originals are taken, because the deleted row must still be the one
		' read above.
		_Gxremove = (rowPOREZ.RowState = DataRowState.Deleted)
		If _Gxremove Then
			' After this the rowPOREZ field no longer points to the row in the table. Update's For
			' Each still moves on through the table's own rows.
			rowPOREZ = CType(DataSetUtil.CloneOriginalDataRow(rowPOREZ), POREZDataSet.POREZRow)
		End If
	End Sub

	''' <summary>
	''' For a change or a deletion the stored row is read under UPDLOCK and compared with the values it
	''' had when it was read; a missing row counts as changed.
	''' </summary>
	Private Sub CheckOptimisticConcurrencyPOREZ()
		' An insert has no stored row to compare with, so this check does nothing for it.
		If (Gx_mode <> StatementType.Insert) Then
			' UPDLOCK makes SQL Server hold an update lock on the row until the transaction ends.
			' The row cannot be changed by others between this check and the write that follows.
			Dim command As ReadWriteCommand = connDefault.GetCommand("SELECT [IDPOREZ], [NAZIVPOREZ], [STOPAPOREZA], [POREZMJESECNO], [MOPOREZ], [POPOREZ], [MZPOREZ], [PZPOREZ], [PRIMATELJPOREZ1], [PRIMATELJPOREZ2], [SIFRAOPISAPLACANJAPOREZ], [OPISPLACANJAPOREZ], [VRIJEDIOD], [VRIJEDIDO] FROM [POREZ] (UPDLOCK) WHERE [IDPOREZ] = @IDPOREZ ", False)
			If command.IDbCommand.Parameters.Count = 0 Then
				command.IDbCommand.Parameters.Add(New SqlParameter("@IDPOREZ", SqlDbType.Int))
			End If
			' For a deleted row, rowPOREZ is the copy made in ReadRowPOREZ, so the key is the
			' original key.
			command.SetParameter(0, rowPOREZ("IDPOREZ"))
			Dim reader As IDataReader = command.FetchData()
			' Raised with the resource string under "lock" when the command reports the row as
			' locked.
			If command.Locked Then
				reader.Close()
				Throw New POREZDataLockedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "POREZ"))
			End If
			' OrElse stops at the first difference. Because HasMoreRows is tested first, the
			' columns are never read from an empty result. Strings use StringUtil, decimals use
			' ChangedValue and dates use DateTimeUtil, and column 0, the key, is not compared.
			If Not command.HasMoreRows OrElse _
			   Not StringUtil.ObjectStringEquals(m__NAZIVPOREZOriginal, dsDefault.Db.GetString(reader, 1)) OrElse _
			   ChangedValue(m__STOPAPOREZAOriginal, reader, 2) OrElse _
			   ChangedValue(m__POREZMJESECNOOriginal, reader, 3) OrElse _
			   Not StringUtil.ObjectStringEquals(m__MOPOREZOriginal, dsDefault.Db.GetString(reader, 4)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__POPOREZOriginal, dsDefault.Db.GetString(reader, 5)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__MZPOREZOriginal, dsDefault.Db.GetString(reader, 6)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__PZPOREZOriginal, dsDefault.Db.GetString(reader, 7)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__PRIMATELJPOREZ1Original, dsDefault.Db.GetString(reader, 8)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__PRIMATELJPOREZ2Original, dsDefault.Db.GetString(reader, 9)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__SIFRAOPISAPLACANJAPOREZOriginal, dsDefault.Db.GetString(reader, 10)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__OPISPLACANJAPOREZOriginal, dsDefault.Db.GetString(reader, 11)) OrElse _
			   Not DateTimeUtil.ObjectDateEquals(m__VRIJEDIODOriginal, reader.GetValue(12)) OrElse _
			   Not DateTimeUtil.ObjectDateEquals(m__VRIJEDIDOOriginal, reader.GetValue(13)) Then
				' The reader is closed before the throw. Update then rolls the whole batch back.
				reader.Close()
				Throw New POREZDataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "POREZ"))
			End If
			reader.Close()
		End If
	End Sub

	''' <summary>
	''' True when the stored value differs from the original one; two NULLs are equal.
	''' </summary>
	Private Shared Function ChangedValue(ByVal original As Object, ByVal reader As IDataReader, ByVal index As Integer) As Boolean
		If Convert.IsDBNull(original) OrElse reader.IsDBNull(index) Then
			' NULL against a value is a change, and two NULLs are not. Example: original DBNull
			' with stored DBNull gives False.
			Return Not (Convert.IsDBNull(original) AndAlso reader.IsDBNull(index))
		End If
		' The stored value is converted to the original's type before Equals. Example: original
		' 25D against stored 25.00 gives False, since decimal equality ignores scale.
		Return Not original.Equals(Convert.ChangeType(reader.GetValue(index), original.GetType(), CultureInfo.InvariantCulture))
	End Function

	Private Sub InsertPOREZ()
		' Gx_mode is Insert here, so the call compares nothing.
		CheckOptimisticConcurrencyPOREZ()
		Dim command As ReadWriteCommand = connDefault.GetCommand("INSERT INTO [POREZ] ([IDPOREZ], [NAZIVPOREZ], [STOPAPOREZA], [POREZMJESECNO], [MOPOREZ], [POPOREZ], [MZPOREZ], [PZPOREZ], [PRIMATELJPOREZ1], [PRIMATELJPOREZ2], [SIFRAOPISAPLACANJAPOREZ], [OPISPLACANJAPOREZ], [VRIJEDIOD], [VRIJEDIDO]) VALUES (@IDPOREZ, @NAZIVPOREZ, @STOPAPOREZA, @POREZMJESECNO, @MOPOREZ, @POPOREZ, @MZPOREZ, @PZPOREZ, @PRIMATELJPOREZ1, @PRIMATELJPOREZ2, @SIFRAOPISAPLACANJAPOREZ, @OPISPLACANJAPOREZ, @VRIJEDIOD, @VRIJEDIDO)", False)
		' Parameters are added in the same order as the INSERT column list. SetParameter below
		' fills them by that index.
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDPOREZ", SqlDbType.Int))
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVPOREZ", SqlDbType.NVarChar, 50))
			command.IDbCommand.Parameters.Add(New SqlParameter("@STOPAPOREZA", SqlDbType.Decimal))
			command.IDbCommand.Parameters.Add(New SqlParameter("@POREZMJESECNO", SqlDbType.Decimal))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MOPOREZ", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@POPOREZ", SqlDbType.NVarChar, 22))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MZPOREZ", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PZPOREZ", SqlDbType.NVarChar, 22))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PRIMATELJPOREZ1", SqlDbType.NVarChar, 20))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PRIMATELJPOREZ2", SqlDbType.NVarChar, 20))
			command.IDbCommand.Parameters.Add(New SqlParameter("@SIFRAOPISAPLACANJAPOREZ", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@OPISPLACANJAPOREZ", SqlDbType.NVarChar, 36))
			command.IDbCommand.Parameters.Add(New SqlParameter("@VRIJEDIOD", SqlDbType.DateTime))
			command.IDbCommand.Parameters.Add(New SqlParameter("@VRIJEDIDO", SqlDbType.DateTime))
		End If
		' A DBNull in the row is passed as DBNull, which writes NULL.
		command.SetParameter(0, rowPOREZ("IDPOREZ"))
		command.SetParameter(1, rowPOREZ("NAZIVPOREZ"))
		command.SetParameter(2, rowPOREZ("STOPAPOREZA"))
		command.SetParameter(3, rowPOREZ("POREZMJESECNO"))
		command.SetParameter(4, rowPOREZ("MOPOREZ"))
		command.SetParameter(5, rowPOREZ("POPOREZ"))
		command.SetParameter(6, rowPOREZ("MZPOREZ"))
		command.SetParameter(7, rowPOREZ("PZPOREZ"))
		command.SetParameter(8, rowPOREZ("PRIMATELJPOREZ1"))
		command.SetParameter(9, rowPOREZ("PRIMATELJPOREZ2"))
		command.SetParameter(10, rowPOREZ("SIFRAOPISAPLACANJAPOREZ"))
		command.SetParameter(11, rowPOREZ("OPISPLACANJAPOREZ"))
		command.SetParameter(12, rowPOREZ("VRIJEDIOD"))
		command.SetParameter(13, rowPOREZ("VRIJEDIDO"))
		command.ExecuteStmt()
		' A duplicate key ends the batch through Update's rollback.
		If command.DupKey Then
			Throw New POREZDuplicateKeyException(resourceManager.GetString("noupdate"))
		End If
	End Sub

	Private Sub UpdatePOREZ()
		' Gx_mode comes from ReadRowPOREZ. Unless the row has no original values, the stored row
		' is locked and compared before the UPDATE.
		CheckOptimisticConcurrencyPOREZ()
		Dim command As ReadWriteCommand = connDefault.GetCommand("UPDATE [POREZ] SET [NAZIVPOREZ]=@NAZIVPOREZ, [STOPAPOREZA]=@STOPAPOREZA, [POREZMJESECNO]=@POREZMJESECNO, [MOPOREZ]=@MOPOREZ, [POPOREZ]=@POPOREZ, [MZPOREZ]=@MZPOREZ, [PZPOREZ]=@PZPOREZ, [PRIMATELJPOREZ1]=@PRIMATELJPOREZ1, [PRIMATELJPOREZ2]=@PRIMATELJPOREZ2, [SIFRAOPISAPLACANJAPOREZ]=@SIFRAOPISAPLACANJAPOREZ, [OPISPLACANJAPOREZ]=@OPISPLACANJAPOREZ, [VRIJEDIOD]=@VRIJEDIOD, [VRIJEDIDO]=@VRIJEDIDO WHERE [IDPOREZ] = @IDPOREZ", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVPOREZ", SqlDbType.NVarChar, 50))
			command.IDbCommand.Parameters.Add(New SqlParameter("@STOPAPOREZA", SqlDbType.Decimal))
			command.IDbCommand.Parameters.Add(New SqlParameter("@POREZMJESECNO", SqlDbType.Decimal))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MOPOREZ", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@POPOREZ", SqlDbType.NVarChar, 22))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MZPOREZ", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PZPOREZ", SqlDbType.NVarChar, 22))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PRIMATELJPOREZ1", SqlDbType.NVarChar, 20))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PRIMATELJPOREZ2", SqlDbType.NVarChar, 20))
			command.IDbCommand.Parameters.Add(New SqlParameter("@SIFRAOPISAPLACANJAPOREZ", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@OPISPLACANJAPOREZ", SqlDbType.NVarChar, 36))
			command.IDbCommand.Parameters.Add(New SqlParameter("@VRIJEDIOD", SqlDbType.DateTime))
			command.IDbCommand.Parameters.Add(New SqlParameter("@VRIJEDIDO", SqlDbType.DateTime))
			' @IDPOREZ is added last here, unlike in the insert, because the UPDATE names it last,
			' in its WHERE. Its index is 13.
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDPOREZ", SqlDbType.Int))
		End If
		command.SetParameter(0, rowPOREZ("NAZIVPOREZ"))
		command.SetParameter(1, rowPOREZ("STOPAPOREZA"))
		command.SetParameter(2, rowPOREZ("POREZMJESECNO"))
		command.SetParameter(3, rowPOREZ("MOPOREZ"))
		command.SetParameter(4, rowPOREZ("POPOREZ"))
		command.SetParameter(5, rowPOREZ("MZPOREZ"))
		command.SetParameter(6, rowPOREZ("PZPOREZ"))
		command.SetParameter(7, rowPOREZ("PRIMATELJPOREZ1"))
		command.SetParameter(8, rowPOREZ("PRIMATELJPOREZ2"))
		command.SetParameter(9, rowPOREZ("SIFRAOPISAPLACANJAPOREZ"))
		command.SetParameter(10, rowPOREZ("OPISPLACANJAPOREZ"))
		command.SetParameter(11, rowPOREZ("VRIJEDIOD"))
		command.SetParameter(12, rowPOREZ("VRIJEDIDO"))
		' The key in WHERE is the row's current IDPOREZ, and the SET list does not change it.
		command.SetParameter(13, rowPOREZ("IDPOREZ"))
		command.ExecuteStmt()
	End Sub

	''' <summary>
	''' A row still referred to elsewhere is not deleted: the database refuses it and the table that
	''' refers to it is named in the exception.
	''' </summary>
	Private Sub Delete()
		' Set here so the concurrency check always runs for a delete, whatever Gx_mode held
		' before.
		Gx_mode = StatementType.Delete
		CheckOptimisticConcurrencyPOREZ()
		Dim command As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [POREZ] WHERE [IDPOREZ] = @IDPOREZ", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDPOREZ", SqlDbType.Int))
		End If
		' Marks foreign key failures as ones the command reports through ForeignKeyError, so the
		' code below can test for them.
		command.ErrorMask = ErrorMask.ForeignKey
		command.SetParameter(0, rowPOREZ("IDPOREZ"))
		command.ExecuteStmt()
		' The search for the referring table runs only when the delete failed on a foreign key.
		If command.ForeignKeyError Then
			CheckDeleteErrorsPOREZ()
		End If
	End Sub

	''' <summary>
	''' The tables are looked at in this order and the first that refers to the row is reported.
	''' </summary>
	Private Sub CheckDeleteErrorsPOREZ()
		' Each lookup opens its own read-only connection and closes it before any throw.
		Dim connOBRACUN4IDPOREZ As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim commandOBRACUN4IDPOREZ As ReadOnlyCommand = connOBRACUN4IDPOREZ.GetCommand("SELECT TOP 1 [IDPOREZ] FROM [OBRACUN4] (NOLOCK) WHERE [IDPOREZ] = @IDPOREZ ", False)
		If commandOBRACUN4IDPOREZ.IDbCommand.Parameters.Count = 0 Then
			commandOBRACUN4IDPOREZ.IDbCommand.Parameters.Add(New SqlParameter("@IDPOREZ", SqlDbType.Int))
		End If
		commandOBRACUN4IDPOREZ.SetParameter(0, rowPOREZ("IDPOREZ"))
		Dim readerOBRACUN4IDPOREZ As IDataReader = commandOBRACUN4IDPOREZ.FetchData()
		Dim foundOBRACUN4IDPOREZ As Boolean = commandOBRACUN4IDPOREZ.HasMoreRows
		readerOBRACUN4IDPOREZ.Close()
		dsDefault.CloseConnection(connOBRACUN4IDPOREZ)
		' A hit throws at once, so the later tables are not looked at.
		If foundOBRACUN4IDPOREZ Then
			Throw New OBRACUN4InvalidDeleteException(String.Format(resourceManager.GetString("del"), "OBRACUN4"))
		End If
		' Looked at only when OBRACUN4 holds no row with this key.
		Dim connSKUPPOREZAIDOPRINOSA1IDPOREZ As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim commandSKUPPOREZAIDOPRINOSA1IDPOREZ As ReadOnlyCommand = connSKUPPOREZAIDOPRINOSA1IDPOREZ.GetCommand("SELECT TOP 1 [IDPOREZ] FROM [SKUPPOREZAIDOPRINOSA1] (NOLOCK) WHERE [IDPOREZ] = @IDPOREZ ", False)
		If commandSKUPPOREZAIDOPRINOSA1IDPOREZ.IDbCommand.Parameters.Count = 0 Then
			commandSKUPPOREZAIDOPRINOSA1IDPOREZ.IDbCommand.Parameters.Add(New SqlParameter("@IDPOREZ", SqlDbType.Int))
		End If
		commandSKUPPOREZAIDOPRINOSA1IDPOREZ.SetParameter(0, rowPOREZ("IDPOREZ"))
		Dim readerSKUPPOREZAIDOPRINOSA1IDPOREZ As IDataReader = commandSKUPPOREZAIDOPRINOSA1IDPOREZ.FetchData()
		Dim foundSKUPPOREZAIDOPRINOSA1IDPOREZ As Boolean = commandSKUPPOREZAIDOPRINOSA1IDPOREZ.HasMoreRows
		readerSKUPPOREZAIDOPRINOSA1IDPOREZ.Close()
		dsDefault.CloseConnection(connSKUPPOREZAIDOPRINOSA1IDPOREZ)
		If foundSKUPPOREZAIDOPRINOSA1IDPOREZ Then
			Throw New SKUPPOREZAIDOPRINOSA1InvalidDeleteException(String.Format(resourceManager.GetString("del"), "SKUPPOREZAIDOPRINOSA1"))
		End If
		' Looked at last, after neither earlier table held the key.
		Dim connDRUGIDOHODAK2IDPOREZ As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim commandDRUGIDOHODAK2IDPOREZ As ReadOnlyCommand = connDRUGIDOHODAK2IDPOREZ.GetCommand("SELECT TOP 1 [IDPOREZ] FROM [DRUGIDOHODAK2] (NOLOCK) WHERE [IDPOREZ] = @IDPOREZ ", False)
		If commandDRUGIDOHODAK2IDPOREZ.IDbCommand.Parameters.Count = 0 Then
			commandDRUGIDOHODAK2IDPOREZ.IDbCommand.Parameters.Add(New SqlParameter("@IDPOREZ", SqlDbType.Int))
		End If
		commandDRUGIDOHODAK2IDPOREZ.SetParameter(0, rowPOREZ("IDPOREZ"))
		Dim readerDRUGIDOHODAK2IDPOREZ As IDataReader = commandDRUGIDOHODAK2IDPOREZ.FetchData()
		Dim foundDRUGIDOHODAK2IDPOREZ As Boolean = commandDRUGIDOHODAK2IDPOREZ.HasMoreRows
		readerDRUGIDOHODAK2IDPOREZ.Close()
		dsDefault.CloseConnection(connDRUGIDOHODAK2IDPOREZ)
		If foundDRUGIDOHODAK2IDPOREZ Then
			Throw New DRUGIDOHODAK2InvalidDeleteException(String.Format(resourceManager.GetString("del"), "DRUGIDOHODAK2"))
		End If
	End Sub

	Protected Sub Cleanup()
		' Disposes the store made in InitializeMembers. Every public call makes a new one first,
		' so Cleanup must stay the last step of each call.
		dsDefault.Dispose()
	End Sub

	''' <summary>
	''' A transaction placed in the thread's "_Vallevan_Transaction" slot is used when none was set.
	''' </summary>
	Private Sub Initialize()
		' Resets the per-call state: the found flag, the delete flag and the command text.
		resourceManager = Vallevan.Utils.ResourceManager.Instance
		RcdFoundPOREZ = 0
		_Gxremove = False
		scmdbuf = ""
		If (Transaction Is Nothing) Then
			' The slot is only read when no transaction is set, so one set through Transaction
			' takes precedence.
			Transaction = CType(Thread.GetData(Thread.GetNamedDataSlot("_Vallevan_Transaction")), IDbTransaction)
		End If
	End Sub

	''' <summary>
	''' Thrown by Fill with a key when no row has that key.
	''' </summary>
	Public Class POREZNotFoundException
		Inherits Vallevan.DataNotFoundException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown by the concurrency check when the command reports the row as locked.
	''' </summary>
	Public Class POREZDataLockedException
		Inherits Vallevan.DataLockedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown when the stored row is gone or differs from the values it was read with.
	''' </summary>
	Public Class POREZDataChangedException
		Inherits Vallevan.DataChangedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown by InsertPOREZ when the command reports a duplicate key.
	''' </summary>
	Public Class POREZDuplicateKeyException
		Inherits Vallevan.DuplicateKeyException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown when a delete is refused and OBRACUN4 holds the key.
	''' </summary>
	Public Class OBRACUN4InvalidDeleteException
		Inherits Vallevan.InvalidDeleteException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown when a delete is refused, OBRACUN4 does not hold the key, and SKUPPOREZAIDOPRINOSA1
	''' does.
	''' </summary>
	Public Class SKUPPOREZAIDOPRINOSA1InvalidDeleteException
		Inherits Vallevan.InvalidDeleteException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown when a delete is refused and only DRUGIDOHODAK2, of the three tables, holds the key.
	''' </summary>
	Public Class DRUGIDOHODAK2InvalidDeleteException
		Inherits Vallevan.InvalidDeleteException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class
End Class
