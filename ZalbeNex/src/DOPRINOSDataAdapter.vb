Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Threading

Imports Vallevan.Data
Imports Vallevan.Utils

''' <summary>
''' Reads and writes the DOPRINOS table (Doprinosi).
''' The names of the rows it refers to (VRSTADOPRINOS) are read along with it and checked when it is saved.
''' Every public call opens its own DataStore and releases it in Cleanup.
''' </summary>
Public Class DOPRINOSDataAdapter
	Inherits MarshalByRefObject
	Implements IDataAdapter, IDOPRINOSDataAdapter

	''' <summary>
	''' The data set used by the call in progress; each public call replaces it with its own
	''' argument.
	''' </summary>
	Public DOPRINOSSet As DOPRINOSDataSet
	''' <summary>
	''' Passed to GetReadWriteConnection in Update; if it is Nothing when Initialize runs, it is
	''' taken from the thread's data slot.
	''' </summary>
	Public daCurrentTransaction As IDbTransaction
	''' <summary>
	''' The row being loaded or saved, shared by the private methods of one call; for a deletion
	''' ReadRowDOPRINOS replaces it with a copy that holds the original values.
	''' </summary>
	Public rowDOPRINOS As DOPRINOSDataSet.DOPRINOSRow

	''' <summary>
	''' Reset to 0 before each read and set to 1 when LoadDataDOPRINOS reads a row; FillByIDDOPRINOS
	''' returns whether it is nonzero.
	''' </summary>
	Private RcdFoundDOPRINOS As Short
	Private scmdbuf As String
	''' <summary>
	''' True while the row in the Update loop is a deletion; it selects the Delete branch.
	''' </summary>
	Private _Gxremove As Boolean
	''' <summary>
	''' Created anew by InitializeMembers at the start of each public call and disposed by Cleanup
	''' at its end.
	''' </summary>
	Private dsDefault As DataStore
	Private resourceManager As System.Resources.ResourceManager
	Private connDefault As ReadWriteConnection
	''' <summary>
	''' Derived from the row state; CheckOptimisticConcurrencyDOPRINOS compares with the stored row
	''' only when this is not Insert.
	''' </summary>
	Private Gx_mode As StatementType
	''' <summary>
	''' These Original fields hold the row's values as last read, so the concurrency check can
	''' compare them with the stored row.
	''' </summary>
	Private m__NAZIVDOPRINOSOriginal As Object
	Private m__IDVRSTADOPRINOSOriginal As Object
	Private m__STOPAOriginal As Object
	Private m__MODOPRINOSOriginal As Object
	Private m__PODOPRINOSOriginal As Object
	Private m__MZDOPRINOSOriginal As Object
	Private m__PZDOPRINOSOriginal As Object
	Private m__PRIMATELJDOPRINOS1Original As Object
	Private m__PRIMATELJDOPRINOS2Original As Object
	Private m__SIFRAOPISAPLACANJADOPRINOSOriginal As Object
	Private m__OPISPLACANJADOPRINOSOriginal As Object
	Private m__VBDIDOPRINOSOriginal As Object
	Private m__ZRNDOPRINOSOriginal As Object
	Private m__MINDOPRINOSOriginal As Object
	Private m__MAXDOPRINOSOriginal As Object
	Private m__VRIJEDIODOriginal As Object
	Private m__VRIJEDIDOOriginal As Object
	''' <summary>
	''' Left at DateTime.MinValue, the default, no validity-date condition is added to any read.
	''' </summary>
	Private m_DatumObracuna As DateTime

	Private Sub InitializeMembers()
		' Every public caller replaces this data set with its own argument right after this call.
		DOPRINOSSet = New DOPRINOSDataSet()
		Initialize()
		' The connection string is read on every call, so a change to
		' Configuration.ConnectionString takes effect from the next call.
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
			' The setter discards its value, so Passthrough is returned whatever is assigned.
			Return System.Data.MissingMappingAction.Passthrough
		End Get
		Set(ByVal Value As MissingMappingAction)
		End Set
	End Property

	Public Property MissingSchemaAction() As MissingSchemaAction Implements IDataAdapter.MissingSchemaAction
		Get
			' The setter discards its value, so Ignore is returned whatever is assigned.
			Return System.Data.MissingSchemaAction.Ignore
		End Get
		Set(ByVal Value As MissingSchemaAction)
		End Set
	End Property

	Public ReadOnly Property TableMappings() As ITableMappingCollection Implements IDataAdapter.TableMappings
		Get
			' A new, empty collection is returned on each call, so mappings added to it are not
			' kept.
			Return New System.Data.Common.DataTableMappingCollection()
		End Get
	End Property

	Public Overridable Function FillSchema(ByVal dataSet As DataSet, ByVal schemaType As SchemaType) As DataTable() Implements IDataAdapter.FillSchema
		' Returns the tables already in the data set and reads nothing from the database.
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
	Public Overridable Function FillByIDDOPRINOS(ByVal dataSet As DOPRINOSDataSet, ByVal iDDOPRINOS As Integer) As Boolean Implements IDOPRINOSDataAdapter.FillByIDDOPRINOS
		' InitializeMembers must come first: it creates the DataStore that LoadDataDOPRINOS reads
		' through and that Cleanup disposes.
		InitializeMembers()
		DOPRINOSSet = dataSet
		Try
			' For IDDOPRINOS, ConditionDOPRINOS adds no date condition, and maxRows -1 reads every
			' match, which for the key is at most one row.
			LoadDataDOPRINOS("IDDOPRINOS", iDDOPRINOS, 0, -1)
			' AcceptChanges marks the loaded rows Unchanged, so a later Update writes only the
			' rows edited after the fill.
			dataSet.AcceptChanges()
		Finally
			' Runs even when the read throws; RcdFoundDOPRINOS is a plain field and keeps its
			' value through Cleanup.
			Cleanup()
		End Try
		Return (RcdFoundDOPRINOS <> 0)
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As DOPRINOSDataSet, ByVal iDDOPRINOS As Integer) As Integer Implements IDOPRINOSDataAdapter.Fill
		If Not FillByIDDOPRINOS(dataSet, iDDOPRINOS) Then
			' The message is the "inex" resource string with the table name put in.
			Throw New DOPRINOSNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "DOPRINOS"))
		End If
		' Like the other fill methods, returns 0 rather than a row count.
		Return 0
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As DOPRINOSDataSet) As Integer Implements IDOPRINOSDataAdapter.Fill
		' startRow 0 with maxRows -1 reads every row, filtered only by DatumObracuna when it is
		' set.
		Return FillPage(dataSet, 0, -1)
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Fill, IDOPRINOSDataAdapter.Fill
		' A data set of any other type makes the cast throw InvalidCastException.
		Return Fill(CType(dataSet, DOPRINOSDataSet))
	End Function

	''' <summary>
	''' startRow rows are skipped and at most maxRows read, in key order; a negative maxRows reads all.
	''' </summary>
	Public Overridable Function FillPage(ByVal dataSet As DOPRINOSDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IDOPRINOSDataAdapter.FillPage
		InitializeMembers()
		DOPRINOSSet = dataSet
		Try
			' With no column there is no key condition, so only the date condition applies, and
			' only when DatumObracuna is set.
			LoadDataDOPRINOS(Nothing, Nothing, startRow, maxRows)
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		Return 0
	End Function

	Public Overridable Function FillByIDVRSTADOPRINOS(ByVal dataSet As DOPRINOSDataSet, ByVal iDVRSTADOPRINOS As Integer) As Integer
		Return FillPageByIDVRSTADOPRINOS(dataSet, iDVRSTADOPRINOS, 0, -1)
	End Function

	Public Overridable Function FillPageByIDVRSTADOPRINOS(ByVal dataSet As DOPRINOSDataSet, ByVal iDVRSTADOPRINOS As Integer, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
		InitializeMembers()
		DOPRINOSSet = dataSet
		Try
			' Unlike a read by key, a read by this reference column also keeps the date condition
			' when DatumObracuna is set.
			LoadDataDOPRINOS("IDVRSTADOPRINOS", iDVRSTADOPRINOS, startRow, maxRows)
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		Return 0
	End Function

	Public Overridable Function GetRecordCount() As Integer Implements IDOPRINOSDataAdapter.GetRecordCount
		InitializeMembers()
		Dim connCount As ReadOnlyConnection = Nothing
		Try
			connCount = dsDefault.GetReadOnlyConnection()
			' Uses the same condition as an unpaged Fill, so the count matches what Fill would
			' read under the current DatumObracuna.
			Dim condition As String = ConditionDOPRINOS(Nothing, "")
			If condition.Length > 0 Then condition = " WHERE " & condition
			Dim command As ReadOnlyCommand = connCount.GetCommand("SELECT COUNT(*) FROM [DOPRINOS] (NOLOCK)" & condition, False)
			' With no column only @DATUMOBRACUNA may be added, matching the placeholder that
			' ConditionDOPRINOS wrote.
			AddParametersDOPRINOS(command, Nothing, Nothing)
			Dim reader As IDataReader = command.FetchData()
			Dim recordCount As Integer = 0
			' The count is read only when FetchData reports a row that is not NULL; otherwise 0 is
			' returned.
			If command.HasMoreRows AndAlso Not reader.IsDBNull(0) Then recordCount = dsDefault.Db.GetInt32(reader, 0)
			reader.Close()
			Return recordCount
		Finally
			' Closes the connection and disposes the DataStore whether the count succeeded or
			' threw.
			dsDefault.CloseConnection(connCount)
			Cleanup()
		End Try
	End Function

	''' <summary>
	''' Lists hold only the rows valid on this date (VRIJEDIOD to VRIJEDIDO); unset, they hold all rows.
	''' A fill by key is not filtered.
	''' </summary>
	Public Property DatumObracuna() As DateTime Implements IDOPRINOSDataAdapter.DatumObracuna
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
	Public Overridable Overloads Function Update(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Update, IDOPRINOSDataAdapter.Update
		InitializeMembers()
		' Uses daCurrentTransaction when it is set; Initialize, called just before through
		' InitializeMembers, may have filled it from the thread slot.
		connDefault = dsDefault.GetReadWriteConnection(daCurrentTransaction)
		DOPRINOSSet = CType(dataSet, DOPRINOSDataSet)
		' A Nothing argument goes to the Else branch; a data set of another type has already
		' thrown InvalidCastException in the cast above.
		If (Not (DOPRINOSSet) Is Nothing) Then
			Try
				' Every statement the loop runs goes through connDefault inside this one
				' transaction.
				connDefault.BeginTransaction()
				For Each rowDOPRINOS In DOPRINOSSet.DOPRINOS
					If (Helpers.IsRowChanged(rowDOPRINOS)) Then
						' Must run before the branch below: it records the original values and
						' sets Gx_mode and _Gxremove.
						ReadRowDOPRINOS()
						' For a deletion rowDOPRINOS is by now a detached copy, whose state is not
						' Added, so it reaches the _Gxremove test.
						If (rowDOPRINOS.RowState = DataRowState.Added) Then
							InsertDOPRINOS()
						ElseIf _Gxremove Then
							Delete()
						Else
							UpdateDOPRINOS()
						End If
					End If
				Next
				' Commit comes before AcceptChanges, so if the commit throws the rows keep their
				' Added, Modified and Deleted states.
				connDefault.Commit()
				' Removes the deleted rows from the table and marks the added and changed rows
				' Unchanged.
				dataSet.AcceptChanges()
			Catch ex As Exception
				' Any exception from the loop, including changed, locked, missing-reference and
				' invalid-delete errors, rolls back every row written so far and is then rethrown
				' unchanged.
				connDefault.Rollback()
				Throw
			Finally
				Me.Cleanup()
			End Try
		Else
			' Disposes the DataStore made by InitializeMembers before the exception leaves.
			Me.Cleanup()
			Throw New ArgumentException(resourceManager.GetString("nulldset"))
		End If
		Return 0
	End Function

#End Region

	''' <summary>
	''' The WHERE condition of a read: by one column when one is given, and by the validity date when it is set and the read is not by key.
	''' </summary>
	Private Function ConditionDOPRINOS(ByVal byColumn As String, ByVal prefix As String) As String
		Dim condition As String = ""
		' The prefix is "T1." for the joined select and "" for the single-table subqueries and the
		' count; e.g. byColumn "IDVRSTADOPRINOS", prefix "T1." gives "T1.[IDVRSTADOPRINOS] =
		' @IDVRSTADOPRINOS".
		If byColumn IsNot Nothing Then condition = prefix & "[" & byColumn & "] = @" & byColumn
		' In Visual Basic, Nothing compared with a string counts as "", so a Nothing byColumn
		' passes this test and full lists get the date condition.
		If m_DatumObracuna <> DateTime.MinValue AndAlso byColumn <> "IDDOPRINOS" Then
			If condition.Length > 0 Then condition &= " AND "
			' BETWEEN includes both ends, and a row whose VRIJEDIOD or VRIJEDIDO is NULL never
			' matches; with a date set the example above continues with " AND @DATUMOBRACUNA
			' BETWEEN T1.[VRIJEDIOD] AND T1.[VRIJEDIDO]".
			condition &= "@DATUMOBRACUNA BETWEEN " & prefix & "[VRIJEDIOD] AND " & prefix & "[VRIJEDIDO]"
		End If
		Return condition
	End Function

	Private Sub AddParametersDOPRINOS(ByVal command As ReadOnlyCommand, ByVal byColumn As String, ByVal byValue As Object)
		' Must be the same test as in ConditionDOPRINOS, so that a parameter exists for each
		' placeholder the condition holds.
		Dim byDate As Boolean = m_DatumObracuna <> DateTime.MinValue AndAlso byColumn <> "IDDOPRINOS"
		' Parameters are added only to a command that has none yet; on a command that already has
		' them, only the values are set below.
		If command.IDbCommand.Parameters.Count = 0 Then
			If byColumn IsNot Nothing Then command.IDbCommand.Parameters.Add(New SqlParameter("@" & byColumn, byValue))
			If byDate Then command.IDbCommand.Parameters.Add(New SqlParameter("@DATUMOBRACUNA", SqlDbType.DateTime))
		End If
		' The column parameter is always added first, so its index is 0.
		If byColumn IsNot Nothing Then command.SetParameter(0, byValue)
		' The date parameter is always last: index 1 when a column is given and 0 when none is.
		If byDate Then command.SetParameter(command.IDbCommand.Parameters.Count - 1, m_DatumObracuna)
	End Sub

	''' <summary>
	''' For a later page the nested TOP queries drop the first startRow keys, then take the next maxRows.
	''' </summary>
	Private Sub LoadDataDOPRINOS(ByVal byColumn As String, ByVal byValue As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
		' The unprefixed condition is for the paging subqueries, which read DOPRINOS without the
		' T1 alias.
		Dim condition As String = ConditionDOPRINOS(byColumn, "")
		Dim conditionT1 As String = ConditionDOPRINOS(byColumn, "T1.")
		If conditionT1.Length > 0 Then conditionT1 = " WHERE " & conditionT1
		' The LEFT JOIN keeps rows whose IDVRSTADOPRINOS is NULL or has no match; their
		' NAZIVVRSTADOPRINOS is NULL and stays unset.
		Dim columns As String = " T1.[IDDOPRINOS], T1.[NAZIVDOPRINOS], T1.[IDVRSTADOPRINOS], T1.[STOPA], T1.[MODOPRINOS], T1.[PODOPRINOS], T1.[MZDOPRINOS], T1.[PZDOPRINOS], T1.[PRIMATELJDOPRINOS1], T1.[PRIMATELJDOPRINOS2], T1.[SIFRAOPISAPLACANJADOPRINOS], T1.[OPISPLACANJADOPRINOS], T1.[VBDIDOPRINOS], T1.[ZRNDOPRINOS], T1.[MINDOPRINOS], T1.[MAXDOPRINOS], T1.[VRIJEDIOD], T1.[VRIJEDIDO], T2.[NAZIVVRSTADOPRINOS] FROM [DOPRINOS] T1 (NOLOCK) LEFT JOIN [VRSTADOPRINOS] T2 (NOLOCK) ON T2.[IDVRSTADOPRINOS] = T1.[IDVRSTADOPRINOS]"
		If maxRows < 0 Then
			scmdbuf = "SELECT" & columns & conditionT1 & " ORDER BY T1.[IDDOPRINOS]"
		ElseIf startRow = 0 Then
			scmdbuf = "SELECT TOP " & maxRows.ToString & columns & conditionT1 & " ORDER BY T1.[IDDOPRINOS]"
		Else
			' E.g. startRow 20, maxRows 10: the innermost query takes the first 20 matching keys
			' in key order, the middle one the next 10 keys not among them, and the outer one
			' reads those 10 rows with the join, which are rows 21 to 30.
			Dim inner As String = ""
			If condition.Length > 0 Then inner = " WHERE " & condition
			' The middle query's WHERE needs the condition followed by AND before NOT IN; with no
			' condition it starts directly with [IDDOPRINOS] NOT IN.
			If condition.Length > 0 Then condition &= " AND "
			' The outer query filters only by the selected keys, and the subqueries have already
			' applied the condition; @DATUMOBRACUNA can appear twice in the text but binds to the
			' one parameter.
			scmdbuf = "SELECT" & columns & " WHERE T1.[IDDOPRINOS] IN (SELECT TOP " & maxRows.ToString & " [IDDOPRINOS] FROM [DOPRINOS] (NOLOCK) WHERE " & condition & "[IDDOPRINOS] NOT IN (SELECT TOP " & startRow.ToString & " [IDDOPRINOS] FROM [DOPRINOS] (NOLOCK)" & inner & " ORDER BY [IDDOPRINOS]) ORDER BY [IDDOPRINOS]) ORDER BY T1.[IDDOPRINOS]"
		End If
		Dim connSelect As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim command As ReadOnlyCommand = connSelect.GetCommand(scmdbuf, False)
		AddParametersDOPRINOS(command, byColumn, byValue)
		' The loop relies on FetchData having put the reader on the first row and set HasMoreRows
		' when there is one.
		Dim reader As IDataReader = command.FetchData()
		' Reset before the loop, so an empty result leaves it at 0.
		RcdFoundDOPRINOS = 0
		' BeginLoadData suspends constraint checks while rows are added; EndLoadData checks them
		' again, so a key already present in the table throws there.
		DOPRINOSSet.DOPRINOS.BeginLoadData()
		Do While command.HasMoreRows
			RcdFoundDOPRINOS = 1
			rowDOPRINOS = DOPRINOSSet.DOPRINOS.NewDOPRINOSRow()
			' The key is read without a NULL test because the SELECT includes it for every row.
			rowDOPRINOS("IDDOPRINOS") = dsDefault.Db.GetInt32(reader, 0)
			If Not reader.IsDBNull(1) Then rowDOPRINOS("NAZIVDOPRINOS") = dsDefault.Db.GetString(reader, 1)
			If Not reader.IsDBNull(2) Then rowDOPRINOS("IDVRSTADOPRINOS") = dsDefault.Db.GetInt32(reader, 2)
			If Not reader.IsDBNull(3) Then rowDOPRINOS("STOPA") = dsDefault.Db.GetDecimal(reader, 3)
			If Not reader.IsDBNull(4) Then rowDOPRINOS("MODOPRINOS") = dsDefault.Db.GetString(reader, 4)
			If Not reader.IsDBNull(5) Then rowDOPRINOS("PODOPRINOS") = dsDefault.Db.GetString(reader, 5)
			If Not reader.IsDBNull(6) Then rowDOPRINOS("MZDOPRINOS") = dsDefault.Db.GetString(reader, 6)
			If Not reader.IsDBNull(7) Then rowDOPRINOS("PZDOPRINOS") = dsDefault.Db.GetString(reader, 7)
			If Not reader.IsDBNull(8) Then rowDOPRINOS("PRIMATELJDOPRINOS1") = dsDefault.Db.GetString(reader, 8)
			If Not reader.IsDBNull(9) Then rowDOPRINOS("PRIMATELJDOPRINOS2") = dsDefault.Db.GetString(reader, 9)
			If Not reader.IsDBNull(10) Then rowDOPRINOS("SIFRAOPISAPLACANJADOPRINOS") = dsDefault.Db.GetString(reader, 10)
			If Not reader.IsDBNull(11) Then rowDOPRINOS("OPISPLACANJADOPRINOS") = dsDefault.Db.GetString(reader, 11)
			If Not reader.IsDBNull(12) Then rowDOPRINOS("VBDIDOPRINOS") = dsDefault.Db.GetString(reader, 12)
			If Not reader.IsDBNull(13) Then rowDOPRINOS("ZRNDOPRINOS") = dsDefault.Db.GetString(reader, 13)
			If Not reader.IsDBNull(14) Then rowDOPRINOS("MINDOPRINOS") = dsDefault.Db.GetDecimal(reader, 14)
			If Not reader.IsDBNull(15) Then rowDOPRINOS("MAXDOPRINOS") = dsDefault.Db.GetDecimal(reader, 15)
			If Not reader.IsDBNull(16) Then rowDOPRINOS("VRIJEDIOD") = dsDefault.Db.GetDateTime(reader, 16)
			If Not reader.IsDBNull(17) Then rowDOPRINOS("VRIJEDIDO") = dsDefault.Db.GetDateTime(reader, 17)
			If Not reader.IsDBNull(18) Then rowDOPRINOS("NAZIVVRSTADOPRINOS") = dsDefault.Db.GetString(reader, 18)
			' Added rows stay in the Added state until the caller's AcceptChanges.
			DOPRINOSSet.DOPRINOS.AddDOPRINOSRow(rowDOPRINOS)
			' Read moves to the next row; False ends the loop.
			command.HasMoreRows = reader.Read()
		Loop
		DOPRINOSSet.DOPRINOS.EndLoadData()
		reader.Close()
		dsDefault.CloseConnection(connSelect)
	End Sub

	''' <summary>
	''' A deleted row gives no current values, so its original values are kept in a copy for the DELETE.
	''' </summary>
	Private Sub ReadRowDOPRINOS()
		' Gx_mode tells the concurrency check whether the row has a stored counterpart to compare
		' with.
		Gx_mode = Mode.FromRowState(rowDOPRINOS.RowState)
		' Changed and deleted rows keep an Original version; an added row has none, so its current
		' values are used instead.
		If (rowDOPRINOS.RowState <> DataRowState.Added) Then
			m__NAZIVDOPRINOSOriginal = rowDOPRINOS("NAZIVDOPRINOS", DataRowVersion.Original)
			m__IDVRSTADOPRINOSOriginal = rowDOPRINOS("IDVRSTADOPRINOS", DataRowVersion.Original)
			m__STOPAOriginal = rowDOPRINOS("STOPA", DataRowVersion.Original)
			m__MODOPRINOSOriginal = rowDOPRINOS("MODOPRINOS", DataRowVersion.Original)
			m__PODOPRINOSOriginal = rowDOPRINOS("PODOPRINOS", DataRowVersion.Original)
			m__MZDOPRINOSOriginal = rowDOPRINOS("MZDOPRINOS", DataRowVersion.Original)
			m__PZDOPRINOSOriginal = rowDOPRINOS("PZDOPRINOS", DataRowVersion.Original)
			m__PRIMATELJDOPRINOS1Original = rowDOPRINOS("PRIMATELJDOPRINOS1", DataRowVersion.Original)
			m__PRIMATELJDOPRINOS2Original = rowDOPRINOS("PRIMATELJDOPRINOS2", DataRowVersion.Original)
			m__SIFRAOPISAPLACANJADOPRINOSOriginal = rowDOPRINOS("SIFRAOPISAPLACANJADOPRINOS", DataRowVersion.Original)
			m__OPISPLACANJADOPRINOSOriginal = rowDOPRINOS("OPISPLACANJADOPRINOS", DataRowVersion.Original)
			m__VBDIDOPRINOSOriginal = rowDOPRINOS("VBDIDOPRINOS", DataRowVersion.Original)
			m__ZRNDOPRINOSOriginal = rowDOPRINOS("ZRNDOPRINOS", DataRowVersion.Original)
			m__MINDOPRINOSOriginal = rowDOPRINOS("MINDOPRINOS", DataRowVersion.Original)
			m__MAXDOPRINOSOriginal = rowDOPRINOS("MAXDOPRINOS", DataRowVersion.Original)
			m__VRIJEDIODOriginal = rowDOPRINOS("VRIJEDIOD", DataRowVersion.Original)
			m__VRIJEDIDOOriginal = rowDOPRINOS("VRIJEDIDO", DataRowVersion.Original)
		Else
			m__NAZIVDOPRINOSOriginal = rowDOPRINOS("NAZIVDOPRINOS")
			m__IDVRSTADOPRINOSOriginal = rowDOPRINOS("IDVRSTADOPRINOS")
			m__STOPAOriginal = rowDOPRINOS("STOPA")
			m__MODOPRINOSOriginal = rowDOPRINOS("MODOPRINOS")
			m__PODOPRINOSOriginal = rowDOPRINOS("PODOPRINOS")
			m__MZDOPRINOSOriginal = rowDOPRINOS("MZDOPRINOS")
			m__PZDOPRINOSOriginal = rowDOPRINOS("PZDOPRINOS")
			m__PRIMATELJDOPRINOS1Original = rowDOPRINOS("PRIMATELJDOPRINOS1")
			m__PRIMATELJDOPRINOS2Original = rowDOPRINOS("PRIMATELJDOPRINOS2")
			m__SIFRAOPISAPLACANJADOPRINOSOriginal = rowDOPRINOS("SIFRAOPISAPLACANJADOPRINOS")
			m__OPISPLACANJADOPRINOSOriginal = rowDOPRINOS("OPISPLACANJADOPRINOS")
			m__VBDIDOPRINOSOriginal = rowDOPRINOS("VBDIDOPRINOS")
			m__ZRNDOPRINOSOriginal = rowDOPRINOS("ZRNDOPRINOS")
			m__MINDOPRINOSOriginal = rowDOPRINOS("MINDOPRINOS")
			m__MAXDOPRINOSOriginal = rowDOPRINOS("MAXDOPRINOS")
			m__VRIJEDIODOriginal = rowDOPRINOS("VRIJEDIOD")
			m__VRIJEDIDOOriginal = rowDOPRINOS("VRIJEDIDO")
		End If
		' Only a Deleted row sets the flag; Added and changed rows leave it False.
		_Gxremove = (rowDOPRINOS.RowState = DataRowState.Deleted)
		If _Gxremove Then
			' From here on Delete and CheckDeleteErrorsDOPRINOS read the key from the copy; the
			' deleted row itself stays in the table until AcceptChanges.
			rowDOPRINOS = CType(DataSetUtil.CloneOriginalDataRow(rowDOPRINOS), DOPRINOSDataSet.DOPRINOSRow)
		End If
	End Sub

	''' <summary>
	''' For a change or a deletion the stored row is read under UPDLOCK and compared with the values it
	''' had when it was read; a missing row counts as changed.
	''' </summary>
	Private Sub CheckOptimisticConcurrencyDOPRINOS()
		' An insert has no stored row to compare with, so nothing is read.
		If (Gx_mode <> StatementType.Insert) Then
			' UPDLOCK keeps the row locked until the transaction ends, so it cannot change between
			' this check and the write that follows.
			Dim command As ReadWriteCommand = connDefault.GetCommand("SELECT [IDDOPRINOS], [NAZIVDOPRINOS], [IDVRSTADOPRINOS], [STOPA], [MODOPRINOS], [PODOPRINOS], [MZDOPRINOS], [PZDOPRINOS], [PRIMATELJDOPRINOS1], [PRIMATELJDOPRINOS2], [SIFRAOPISAPLACANJADOPRINOS], [OPISPLACANJADOPRINOS], [VBDIDOPRINOS], [ZRNDOPRINOS], [MINDOPRINOS], [MAXDOPRINOS], [VRIJEDIOD], [VRIJEDIDO] FROM [DOPRINOS] (UPDLOCK) WHERE [IDDOPRINOS] = @IDDOPRINOS ", False)
			If command.IDbCommand.Parameters.Count = 0 Then
				command.IDbCommand.Parameters.Add(New SqlParameter("@IDDOPRINOS", SqlDbType.Int))
			End If
			command.SetParameter(0, rowDOPRINOS("IDDOPRINOS"))
			Dim reader As IDataReader = command.FetchData()
			' When the command reports the row locked, the reader is closed and the lock exception
			' is thrown without comparing any values.
			If command.Locked Then
				reader.Close()
				Throw New DOPRINOSDataLockedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "DOPRINOS"))
			End If
			' HasMoreRows is tested first, so a missing row is never read; strings, numbers and
			' dates are compared by different helpers, in the order of the SELECT list, and the
			' key at index 0 is not compared.
			If Not command.HasMoreRows OrElse _
			   Not StringUtil.ObjectStringEquals(m__NAZIVDOPRINOSOriginal, dsDefault.Db.GetString(reader, 1)) OrElse _
			   ChangedValue(m__IDVRSTADOPRINOSOriginal, reader, 2) OrElse _
			   ChangedValue(m__STOPAOriginal, reader, 3) OrElse _
			   Not StringUtil.ObjectStringEquals(m__MODOPRINOSOriginal, dsDefault.Db.GetString(reader, 4)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__PODOPRINOSOriginal, dsDefault.Db.GetString(reader, 5)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__MZDOPRINOSOriginal, dsDefault.Db.GetString(reader, 6)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__PZDOPRINOSOriginal, dsDefault.Db.GetString(reader, 7)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__PRIMATELJDOPRINOS1Original, dsDefault.Db.GetString(reader, 8)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__PRIMATELJDOPRINOS2Original, dsDefault.Db.GetString(reader, 9)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__SIFRAOPISAPLACANJADOPRINOSOriginal, dsDefault.Db.GetString(reader, 10)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__OPISPLACANJADOPRINOSOriginal, dsDefault.Db.GetString(reader, 11)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__VBDIDOPRINOSOriginal, dsDefault.Db.GetString(reader, 12)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__ZRNDOPRINOSOriginal, dsDefault.Db.GetString(reader, 13)) OrElse _
			   ChangedValue(m__MINDOPRINOSOriginal, reader, 14) OrElse _
			   ChangedValue(m__MAXDOPRINOSOriginal, reader, 15) OrElse _
			   Not DateTimeUtil.ObjectDateEquals(m__VRIJEDIODOriginal, reader.GetValue(16)) OrElse _
			   Not DateTimeUtil.ObjectDateEquals(m__VRIJEDIDOOriginal, reader.GetValue(17)) Then
				' The reader is closed before the throw so the command is not left with an open
				' reader.
				reader.Close()
				Throw New DOPRINOSDataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "DOPRINOS"))
			End If
			reader.Close()
		End If
	End Sub

	''' <summary>
	''' True when the stored value differs from the original one; two NULLs are equal.
	''' </summary>
	Private Shared Function ChangedValue(ByVal original As Object, ByVal reader As IDataReader, ByVal index As Integer) As Boolean
		' When either side is NULL the value counts as changed unless both sides are NULL.
		If Convert.IsDBNull(original) OrElse reader.IsDBNull(index) Then
			Return Not (Convert.IsDBNull(original) AndAlso reader.IsDBNull(index))
		End If
		' The stored value is converted to the original's type before comparing; e.g. STOPA
		' original 12.5 and stored 12.50 are equal decimals, so no change is reported.
		Return Not original.Equals(Convert.ChangeType(reader.GetValue(index), original.GetType(), CultureInfo.InvariantCulture))
	End Function

	''' <summary>
	''' Each row referred to must exist; its names are copied into the row. An empty reference is allowed.
	''' </summary>
	Private Sub CheckExtendedTableDOPRINOS()
		' Only a non-null reference is looked up; a NULL one goes to the Else branch.
		If Not rowDOPRINOS.IsNull("IDVRSTADOPRINOS") Then
			' The lookup runs on its own read-only connection, which is closed on both paths
			' below.
			Dim connVRSTADOPRINOS As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
			Dim cmVRSTADOPRINOS As ReadOnlyCommand = connVRSTADOPRINOS.GetCommand("SELECT T2.[NAZIVVRSTADOPRINOS] FROM [VRSTADOPRINOS] T2 (NOLOCK) WHERE T2.[IDVRSTADOPRINOS] = @IDVRSTADOPRINOS ", False)
			If cmVRSTADOPRINOS.IDbCommand.Parameters.Count = 0 Then
				cmVRSTADOPRINOS.IDbCommand.Parameters.Add(New SqlParameter("@IDVRSTADOPRINOS", SqlDbType.Int))
			End If
			cmVRSTADOPRINOS.SetParameter(0, rowDOPRINOS("IDVRSTADOPRINOS"))
			Dim VRSTADOPRINOSReader As IDataReader = cmVRSTADOPRINOS.FetchData()
			' No such VRSTADOPRINOS row: the exception makes Update roll back the whole save.
			If Not cmVRSTADOPRINOS.HasMoreRows Then
				VRSTADOPRINOSReader.Close()
				dsDefault.CloseConnection(connVRSTADOPRINOS)
				Throw New VRSTADOPRINOSForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "VRSTADOPRINOS"))
			End If
			' Copies the referenced row's current name into the row, or DBNull when that name is
			' NULL.
			If VRSTADOPRINOSReader.IsDBNull(0) Then rowDOPRINOS("NAZIVVRSTADOPRINOS") = DBNull.Value Else rowDOPRINOS("NAZIVVRSTADOPRINOS") = dsDefault.Db.GetString(VRSTADOPRINOSReader, 0)
			VRSTADOPRINOSReader.Close()
			dsDefault.CloseConnection(connVRSTADOPRINOS)
		Else
			' Clears any name left from an earlier reference.
			rowDOPRINOS("NAZIVVRSTADOPRINOS") = DBNull.Value
		End If
	End Sub

	Private Sub InsertDOPRINOS()
		' For an insert Gx_mode is Insert, so the check compares nothing.
		CheckOptimisticConcurrencyDOPRINOS()
		' The reference is checked before the INSERT, so a missing reference throws before
		' anything is written.
		CheckExtendedTableDOPRINOS()
		Dim command As ReadWriteCommand = connDefault.GetCommand("INSERT INTO [DOPRINOS] ([IDDOPRINOS], [NAZIVDOPRINOS], [IDVRSTADOPRINOS], [STOPA], [MODOPRINOS], [PODOPRINOS], [MZDOPRINOS], [PZDOPRINOS], [PRIMATELJDOPRINOS1], [PRIMATELJDOPRINOS2], [SIFRAOPISAPLACANJADOPRINOS], [OPISPLACANJADOPRINOS], [VBDIDOPRINOS], [ZRNDOPRINOS], [MINDOPRINOS], [MAXDOPRINOS], [VRIJEDIOD], [VRIJEDIDO]) VALUES (@IDDOPRINOS, @NAZIVDOPRINOS, @IDVRSTADOPRINOS, @STOPA, @MODOPRINOS, @PODOPRINOS, @MZDOPRINOS, @PZDOPRINOS, @PRIMATELJDOPRINOS1, @PRIMATELJDOPRINOS2, @SIFRAOPISAPLACANJADOPRINOS, @OPISPLACANJADOPRINOS, @VBDIDOPRINOS, @ZRNDOPRINOS, @MINDOPRINOS, @MAXDOPRINOS, @VRIJEDIOD, @VRIJEDIDO)", False)
		' The order of these parameters fixes the SetParameter indexes below; the NVarChar sizes
		' set the length of the strings passed.
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDDOPRINOS", SqlDbType.Int))
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVDOPRINOS", SqlDbType.NVarChar, 50))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDVRSTADOPRINOS", SqlDbType.Int))
			command.IDbCommand.Parameters.Add(New SqlParameter("@STOPA", SqlDbType.Decimal))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MODOPRINOS", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PODOPRINOS", SqlDbType.NVarChar, 22))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MZDOPRINOS", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PZDOPRINOS", SqlDbType.NVarChar, 22))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PRIMATELJDOPRINOS1", SqlDbType.NVarChar, 20))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PRIMATELJDOPRINOS2", SqlDbType.NVarChar, 20))
			command.IDbCommand.Parameters.Add(New SqlParameter("@SIFRAOPISAPLACANJADOPRINOS", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@OPISPLACANJADOPRINOS", SqlDbType.NVarChar, 36))
			command.IDbCommand.Parameters.Add(New SqlParameter("@VBDIDOPRINOS", SqlDbType.NVarChar, 7))
			command.IDbCommand.Parameters.Add(New SqlParameter("@ZRNDOPRINOS", SqlDbType.NVarChar, 10))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MINDOPRINOS", SqlDbType.Decimal))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MAXDOPRINOS", SqlDbType.Decimal))
			command.IDbCommand.Parameters.Add(New SqlParameter("@VRIJEDIOD", SqlDbType.DateTime))
			command.IDbCommand.Parameters.Add(New SqlParameter("@VRIJEDIDO", SqlDbType.DateTime))
		End If
		' Values are passed as they are in the row, including DBNull for empty columns.
		command.SetParameter(0, rowDOPRINOS("IDDOPRINOS"))
		command.SetParameter(1, rowDOPRINOS("NAZIVDOPRINOS"))
		command.SetParameter(2, rowDOPRINOS("IDVRSTADOPRINOS"))
		command.SetParameter(3, rowDOPRINOS("STOPA"))
		command.SetParameter(4, rowDOPRINOS("MODOPRINOS"))
		command.SetParameter(5, rowDOPRINOS("PODOPRINOS"))
		command.SetParameter(6, rowDOPRINOS("MZDOPRINOS"))
		command.SetParameter(7, rowDOPRINOS("PZDOPRINOS"))
		command.SetParameter(8, rowDOPRINOS("PRIMATELJDOPRINOS1"))
		command.SetParameter(9, rowDOPRINOS("PRIMATELJDOPRINOS2"))
		command.SetParameter(10, rowDOPRINOS("SIFRAOPISAPLACANJADOPRINOS"))
		command.SetParameter(11, rowDOPRINOS("OPISPLACANJADOPRINOS"))
		command.SetParameter(12, rowDOPRINOS("VBDIDOPRINOS"))
		command.SetParameter(13, rowDOPRINOS("ZRNDOPRINOS"))
		command.SetParameter(14, rowDOPRINOS("MINDOPRINOS"))
		command.SetParameter(15, rowDOPRINOS("MAXDOPRINOS"))
		command.SetParameter(16, rowDOPRINOS("VRIJEDIOD"))
		command.SetParameter(17, rowDOPRINOS("VRIJEDIDO"))
		command.ExecuteStmt()
		' A duplicate key throws here, and Update then rolls back every row of the save.
		If command.DupKey Then
			Throw New DOPRINOSDuplicateKeyException(resourceManager.GetString("noupdate"))
		End If
	End Sub

	Private Sub UpdateDOPRINOS()
		CheckOptimisticConcurrencyDOPRINOS()
		CheckExtendedTableDOPRINOS()
		' The WHERE clause uses only the key; the comparison made under UPDLOCK before this
		' statement is what detects changes made by others.
		Dim command As ReadWriteCommand = connDefault.GetCommand("UPDATE [DOPRINOS] SET [NAZIVDOPRINOS]=@NAZIVDOPRINOS, [IDVRSTADOPRINOS]=@IDVRSTADOPRINOS, [STOPA]=@STOPA, [MODOPRINOS]=@MODOPRINOS, [PODOPRINOS]=@PODOPRINOS, [MZDOPRINOS]=@MZDOPRINOS, [PZDOPRINOS]=@PZDOPRINOS, [PRIMATELJDOPRINOS1]=@PRIMATELJDOPRINOS1, [PRIMATELJDOPRINOS2]=@PRIMATELJDOPRINOS2, [SIFRAOPISAPLACANJADOPRINOS]=@SIFRAOPISAPLACANJADOPRINOS, [OPISPLACANJADOPRINOS]=@OPISPLACANJADOPRINOS, [VBDIDOPRINOS]=@VBDIDOPRINOS, [ZRNDOPRINOS]=@ZRNDOPRINOS, [MINDOPRINOS]=@MINDOPRINOS, [MAXDOPRINOS]=@MAXDOPRINOS, [VRIJEDIOD]=@VRIJEDIOD, [VRIJEDIDO]=@VRIJEDIDO WHERE [IDDOPRINOS] = @IDDOPRINOS", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVDOPRINOS", SqlDbType.NVarChar, 50))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDVRSTADOPRINOS", SqlDbType.Int))
			command.IDbCommand.Parameters.Add(New SqlParameter("@STOPA", SqlDbType.Decimal))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MODOPRINOS", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PODOPRINOS", SqlDbType.NVarChar, 22))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MZDOPRINOS", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PZDOPRINOS", SqlDbType.NVarChar, 22))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PRIMATELJDOPRINOS1", SqlDbType.NVarChar, 20))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PRIMATELJDOPRINOS2", SqlDbType.NVarChar, 20))
			command.IDbCommand.Parameters.Add(New SqlParameter("@SIFRAOPISAPLACANJADOPRINOS", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@OPISPLACANJADOPRINOS", SqlDbType.NVarChar, 36))
			command.IDbCommand.Parameters.Add(New SqlParameter("@VBDIDOPRINOS", SqlDbType.NVarChar, 7))
			command.IDbCommand.Parameters.Add(New SqlParameter("@ZRNDOPRINOS", SqlDbType.NVarChar, 10))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MINDOPRINOS", SqlDbType.Decimal))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MAXDOPRINOS", SqlDbType.Decimal))
			command.IDbCommand.Parameters.Add(New SqlParameter("@VRIJEDIOD", SqlDbType.DateTime))
			command.IDbCommand.Parameters.Add(New SqlParameter("@VRIJEDIDO", SqlDbType.DateTime))
			' @IDDOPRINOS is added last here, so it is index 17, whereas in the INSERT it is index
			' 0.
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDDOPRINOS", SqlDbType.Int))
		End If
		command.SetParameter(0, rowDOPRINOS("NAZIVDOPRINOS"))
		command.SetParameter(1, rowDOPRINOS("IDVRSTADOPRINOS"))
		command.SetParameter(2, rowDOPRINOS("STOPA"))
		command.SetParameter(3, rowDOPRINOS("MODOPRINOS"))
		command.SetParameter(4, rowDOPRINOS("PODOPRINOS"))
		command.SetParameter(5, rowDOPRINOS("MZDOPRINOS"))
		command.SetParameter(6, rowDOPRINOS("PZDOPRINOS"))
		command.SetParameter(7, rowDOPRINOS("PRIMATELJDOPRINOS1"))
		command.SetParameter(8, rowDOPRINOS("PRIMATELJDOPRINOS2"))
		command.SetParameter(9, rowDOPRINOS("SIFRAOPISAPLACANJADOPRINOS"))
		command.SetParameter(10, rowDOPRINOS("OPISPLACANJADOPRINOS"))
		command.SetParameter(11, rowDOPRINOS("VBDIDOPRINOS"))
		command.SetParameter(12, rowDOPRINOS("ZRNDOPRINOS"))
		command.SetParameter(13, rowDOPRINOS("MINDOPRINOS"))
		command.SetParameter(14, rowDOPRINOS("MAXDOPRINOS"))
		command.SetParameter(15, rowDOPRINOS("VRIJEDIOD"))
		command.SetParameter(16, rowDOPRINOS("VRIJEDIDO"))
		command.SetParameter(17, rowDOPRINOS("IDDOPRINOS"))
		command.ExecuteStmt()
	End Sub

	''' <summary>
	''' A row still referred to elsewhere is not deleted: the database refuses it and the table that
	''' refers to it is named in the exception.
	''' </summary>
	Private Sub Delete()
		' Set explicitly so that the concurrency check compares with the stored row before the
		' DELETE.
		Gx_mode = StatementType.Delete
		CheckOptimisticConcurrencyDOPRINOS()
		Dim command As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [DOPRINOS] WHERE [IDDOPRINOS] = @IDDOPRINOS", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDDOPRINOS", SqlDbType.Int))
		End If
		command.ErrorMask = ErrorMask.ForeignKey
		command.SetParameter(0, rowDOPRINOS("IDDOPRINOS"))
		command.ExecuteStmt()
		' A foreign-key refusal makes the method look for the table that refers to the row and
		' throw for it, which rolls back the whole save.
		If command.ForeignKeyError Then
			CheckDeleteErrorsDOPRINOS()
		End If
	End Sub

	''' <summary>
	''' The tables are looked at in this order and the first that refers to the row is reported.
	''' </summary>
	Private Sub CheckDeleteErrorsDOPRINOS()
		Dim connOBRACUN3IDDOPRINOS As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		' TOP 1 is enough, since one referring row decides the case.
		Dim commandOBRACUN3IDDOPRINOS As ReadOnlyCommand = connOBRACUN3IDDOPRINOS.GetCommand("SELECT TOP 1 [IDDOPRINOS] FROM [OBRACUN3] (NOLOCK) WHERE [IDDOPRINOS] = @IDDOPRINOS ", False)
		If commandOBRACUN3IDDOPRINOS.IDbCommand.Parameters.Count = 0 Then
			commandOBRACUN3IDDOPRINOS.IDbCommand.Parameters.Add(New SqlParameter("@IDDOPRINOS", SqlDbType.Int))
		End If
		commandOBRACUN3IDDOPRINOS.SetParameter(0, rowDOPRINOS("IDDOPRINOS"))
		Dim readerOBRACUN3IDDOPRINOS As IDataReader = commandOBRACUN3IDDOPRINOS.FetchData()
		Dim foundOBRACUN3IDDOPRINOS As Boolean = commandOBRACUN3IDDOPRINOS.HasMoreRows
		' The reader and connection are closed before the test, so a throw leaves neither open.
		readerOBRACUN3IDDOPRINOS.Close()
		dsDefault.CloseConnection(connOBRACUN3IDDOPRINOS)
		If foundOBRACUN3IDDOPRINOS Then
			' The message is the "del" resource string with the referring table's name put in.
			Throw New OBRACUN3InvalidDeleteException(String.Format(resourceManager.GetString("del"), "OBRACUN3"))
		End If
		Dim connSKUPPOREZAIDOPRINOSA2IDDOPRINOS As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim commandSKUPPOREZAIDOPRINOSA2IDDOPRINOS As ReadOnlyCommand = connSKUPPOREZAIDOPRINOSA2IDDOPRINOS.GetCommand("SELECT TOP 1 [IDDOPRINOS] FROM [SKUPPOREZAIDOPRINOSA2] (NOLOCK) WHERE [IDDOPRINOS] = @IDDOPRINOS ", False)
		If commandSKUPPOREZAIDOPRINOSA2IDDOPRINOS.IDbCommand.Parameters.Count = 0 Then
			commandSKUPPOREZAIDOPRINOSA2IDDOPRINOS.IDbCommand.Parameters.Add(New SqlParameter("@IDDOPRINOS", SqlDbType.Int))
		End If
		commandSKUPPOREZAIDOPRINOSA2IDDOPRINOS.SetParameter(0, rowDOPRINOS("IDDOPRINOS"))
		Dim readerSKUPPOREZAIDOPRINOSA2IDDOPRINOS As IDataReader = commandSKUPPOREZAIDOPRINOSA2IDDOPRINOS.FetchData()
		Dim foundSKUPPOREZAIDOPRINOSA2IDDOPRINOS As Boolean = commandSKUPPOREZAIDOPRINOSA2IDDOPRINOS.HasMoreRows
		readerSKUPPOREZAIDOPRINOSA2IDDOPRINOS.Close()
		dsDefault.CloseConnection(connSKUPPOREZAIDOPRINOSA2IDDOPRINOS)
		If foundSKUPPOREZAIDOPRINOSA2IDDOPRINOS Then
			Throw New SKUPPOREZAIDOPRINOSA2InvalidDeleteException(String.Format(resourceManager.GetString("del"), "SKUPPOREZAIDOPRINOSA2"))
		End If
		' Third and last probe; when none of the three finds a referring row, the method returns
		' without throwing.
		Dim connDRUGIDOHODAK3IDDOPRINOS As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim commandDRUGIDOHODAK3IDDOPRINOS As ReadOnlyCommand = connDRUGIDOHODAK3IDDOPRINOS.GetCommand("SELECT TOP 1 [IDDOPRINOS] FROM [DRUGIDOHODAK3] (NOLOCK) WHERE [IDDOPRINOS] = @IDDOPRINOS ", False)
		If commandDRUGIDOHODAK3IDDOPRINOS.IDbCommand.Parameters.Count = 0 Then
			commandDRUGIDOHODAK3IDDOPRINOS.IDbCommand.Parameters.Add(New SqlParameter("@IDDOPRINOS", SqlDbType.Int))
		End If
		commandDRUGIDOHODAK3IDDOPRINOS.SetParameter(0, rowDOPRINOS("IDDOPRINOS"))
		Dim readerDRUGIDOHODAK3IDDOPRINOS As IDataReader = commandDRUGIDOHODAK3IDDOPRINOS.FetchData()
		Dim foundDRUGIDOHODAK3IDDOPRINOS As Boolean = commandDRUGIDOHODAK3IDDOPRINOS.HasMoreRows
		readerDRUGIDOHODAK3IDDOPRINOS.Close()
		dsDefault.CloseConnection(connDRUGIDOHODAK3IDDOPRINOS)
		If foundDRUGIDOHODAK3IDDOPRINOS Then
			Throw New DRUGIDOHODAK3InvalidDeleteException(String.Format(resourceManager.GetString("del"), "DRUGIDOHODAK3"))
		End If
	End Sub

	Protected Sub Cleanup()
		' Every public call reaches this in a Finally or before throwing; the next call builds a
		' new DataStore in InitializeMembers.
		dsDefault.Dispose()
	End Sub

	''' <summary>
	''' A transaction placed in the thread's "_Vallevan_Transaction" slot is used when none was set.
	''' </summary>
	Private Sub Initialize()
		resourceManager = Vallevan.Utils.ResourceManager.Instance
		RcdFoundDOPRINOS = 0
		_Gxremove = False
		scmdbuf = ""
		' Only an empty field is filled, so a transaction taken from the slot stays on this
		' adapter for its later calls too.
		If (Transaction Is Nothing) Then
			' GetData returns Nothing for a slot that was never set, and Transaction then stays
			' Nothing.
			Transaction = CType(Thread.GetData(Thread.GetNamedDataSlot("_Vallevan_Transaction")), IDbTransaction)
		End If
	End Sub

	''' <summary>
	''' Thrown by Fill by key when no row has the key.
	''' </summary>
	Public Class DOPRINOSNotFoundException
		Inherits Vallevan.DataNotFoundException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown by the concurrency check when the stored row is reported locked.
	''' </summary>
	Public Class DOPRINOSDataLockedException
		Inherits Vallevan.DataLockedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown when the stored row is missing or differs from the values originally read.
	''' </summary>
	Public Class DOPRINOSDataChangedException
		Inherits Vallevan.DataChangedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown when an INSERT meets a key that already exists.
	''' </summary>
	Public Class DOPRINOSDuplicateKeyException
		Inherits Vallevan.DuplicateKeyException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown when a saved row refers to a VRSTADOPRINOS key that does not exist.
	''' </summary>
	Public Class VRSTADOPRINOSForeignKeyNotFoundException
		Inherits Vallevan.ForeignKeyNotFoundException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' This and the next two exceptions each name one table that still refers to a row being
	''' deleted.
	''' </summary>
	Public Class OBRACUN3InvalidDeleteException
		Inherits Vallevan.InvalidDeleteException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class SKUPPOREZAIDOPRINOSA2InvalidDeleteException
		Inherits Vallevan.InvalidDeleteException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	Public Class DRUGIDOHODAK3InvalidDeleteException
		Inherits Vallevan.InvalidDeleteException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class
End Class
