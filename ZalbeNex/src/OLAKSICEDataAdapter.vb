Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Threading

Imports Vallevan.Data
Imports Vallevan.Utils

''' <summary>
''' Reads and writes the OLAKSICE table (Olakšice).
''' The names of the rows it refers to (GRUPEOLAKSICA, TIPOLAKSICE) are read along with it and checked when it is saved.
''' Every public call opens its own DataStore and releases it in Cleanup.
''' </summary>
Public Class OLAKSICEDataAdapter
	Inherits MarshalByRefObject
	Implements IDataAdapter, IOLAKSICEDataAdapter

	''' <summary>
	''' The set that reads fill and Update writes from. Each public call first gets a fresh one from
	''' InitializeMembers and then replaces it with the caller's set, so rows always land in the
	''' caller's table.
	''' </summary>
	Public OLAKSICESet As OLAKSICEDataSet
	''' <summary>
	''' Given to GetReadWriteConnection in Update. When it is Nothing, Initialize fills it from the
	''' thread's transaction slot. It is never reset, so once set it is reused by every later call
	''' on this instance.
	''' </summary>
	Public daCurrentTransaction As IDbTransaction
	''' <summary>
	''' The row being read or written. The For Each in Update assigns it, and every helper reads it
	''' from here instead of taking a parameter. For a deleted row, ReadRowOLAKSICE replaces it with
	''' a copy of the original values.
	''' </summary>
	Public rowOLAKSICE As OLAKSICEDataSet.OLAKSICERow

	''' <summary>
	''' Set to 0 before each read and to 1 as soon as the reader returns a row, so it means "at
	''' least one row read". FillByIDOLAKSICE turns it into its Boolean result.
	''' </summary>
	Private RcdFoundOLAKSICE As Short
	Private scmdbuf As String
	''' <summary>
	''' True while the current row in Update is a deleted one. ReadRowOLAKSICE sets it, and Update
	''' uses it to choose Delete over UpdateOLAKSICE.
	''' </summary>
	Private _Gxremove As Boolean
	''' <summary>
	''' Created anew by InitializeMembers on each public call and disposed by Cleanup, so it never
	''' outlives one call.
	''' </summary>
	Private dsDefault As DataStore
	Private resourceManager As System.Resources.ResourceManager
	''' <summary>
	''' The read-write connection of one Update call. The concurrency check, INSERT, UPDATE and
	''' DELETE all run on it inside its transaction. The name lookups and delete checks open their
	''' own read-only connections from dsDefault instead.
	''' </summary>
	Private connDefault As ReadWriteConnection
	''' <summary>
	''' The statement kind of the current row. CheckOptimisticConcurrencyOLAKSICE does nothing when
	''' it is Insert, and Delete sets it explicitly.
	''' </summary>
	Private Gx_mode As StatementType
	''' <summary>
	''' These hold, for the current row, the column values it had when it was read; added rows hold
	''' their current values. CheckOptimisticConcurrencyOLAKSICE compares them with the stored row
	''' to detect changes made by others.
	''' </summary>
	Private m__NAZIVOLAKSICEOriginal As Object
	Private m__IDGRUPEOLAKSICAOriginal As Object
	Private m__IDTIPOLAKSICEOriginal As Object
	Private m__IZNOSOLAKSICEOriginal As Object
	Private m__MOOLAKSICAOriginal As Object
	Private m__POOLAKSICAOriginal As Object
	Private m__MZOLAKSICAOriginal As Object
	Private m__PZOLAKSICAOriginal As Object
	Private m__VBDIOLAKSICAOriginal As Object
	Private m__RZRNOLAKSICAOriginal As Object
	Private m__PRIMATELJOLAKSICA1Original As Object
	Private m__PRIMATELJOLAKSICA2Original As Object
	Private m__PRIMATELJOLAKSICA3Original As Object
	Private m__SIFRAOPISAPLACANJAOLAKSICAOriginal As Object
	Private m__OPISPLACANJAOLAKSICAOriginal As Object

	''' <summary>
	''' Resets the per-call state and opens a new DataStore on the configured connection string. It
	''' must run at the start of every public call, because Cleanup disposed the previous store.
	''' </summary>
	Private Sub InitializeMembers()
		OLAKSICESet = New OLAKSICEDataSet()
		Initialize()
		dsDefault = New DataStore(New SqlServerHandler(), Configuration.ConnectionString)
	End Sub

#Region "IDataAdapter"

	''' <summary>
	''' Unlike the other properties here, this one is not part of the IDataAdapter implementation.
	''' Initialize reads it and only fills it when it is still Nothing.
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
	''' The setter discards its value, so the getter always returns Passthrough.
	''' </summary>
	Public Property MissingMappingAction() As MissingMappingAction Implements IDataAdapter.MissingMappingAction
		Get
			Return System.Data.MissingMappingAction.Passthrough
		End Get
		Set(ByVal Value As MissingMappingAction)
		End Set
	End Property

	''' <summary>
	''' The setter discards its value, so the getter always returns Ignore.
	''' </summary>
	Public Property MissingSchemaAction() As MissingSchemaAction Implements IDataAdapter.MissingSchemaAction
		Get
			Return System.Data.MissingSchemaAction.Ignore
		End Get
		Set(ByVal Value As MissingSchemaAction)
		End Set
	End Property

	''' <summary>
	''' A new empty collection is returned on every get, so no mappings are ever kept or applied.
	''' </summary>
	Public ReadOnly Property TableMappings() As ITableMappingCollection Implements IDataAdapter.TableMappings
		Get
			Return New System.Data.Common.DataTableMappingCollection()
		End Get
	End Property

	''' <summary>
	''' Nothing is read from the database and schemaType is not used; the set's existing tables are
	''' returned as an array. For example, a set holding one table gives an array with that table at
	''' index 0.
	''' </summary>
	Public Overridable Function FillSchema(ByVal dataSet As DataSet, ByVal schemaType As SchemaType) As DataTable() Implements IDataAdapter.FillSchema
		Dim tables(dataSet.Tables.Count - 1) As DataTable
		dataSet.Tables.CopyTo(tables, 0)
		Return tables
	End Function

	''' <summary>
	''' Reads build their own parameters inside LoadDataOLAKSICE, so no fill parameters are exposed.
	''' </summary>
	Public Overridable Function GetFillParameters() As IDataParameter() Implements IDataAdapter.GetFillParameters
		Return New IDataParameter() {}
	End Function

	''' <summary>
	''' Returns False when no row has this key.
	''' </summary>
	Public Overridable Function FillByIDOLAKSICE(ByVal dataSet As OLAKSICEDataSet, ByVal iDOLAKSICE As Integer) As Boolean Implements IOLAKSICEDataAdapter.FillByIDOLAKSICE
		' This must come first, because it creates the DataStore and the resource manager used
		' below.
		InitializeMembers()
		OLAKSICESet = dataSet
		Try
			LoadDataOLAKSICE("IDOLAKSICE", iDOLAKSICE, 0, -1)
			' DataSet.AcceptChanges marks the loaded rows Unchanged so a later Update does not
			' insert them again. It also accepts any changes the caller had not yet saved in this
			' set.
			dataSet.AcceptChanges()
		Finally
			' Runs even when the read throws, so the DataStore is always disposed.
			Cleanup()
		End Try
		' The field survives Cleanup, so it can still be read after the store is gone.
		Return (RcdFoundOLAKSICE <> 0)
	End Function

	''' <summary>
	''' Throws instead of returning False when the key is missing. The 0 it returns is not a row
	''' count.
	''' </summary>
	Public Overridable Overloads Function Fill(ByVal dataSet As OLAKSICEDataSet, ByVal iDOLAKSICE As Integer) As Integer Implements IOLAKSICEDataAdapter.Fill
		If Not FillByIDOLAKSICE(dataSet, iDOLAKSICE) Then
			' The "inex" resource text is formatted with the table name as its only argument.
			Throw New OLAKSICENotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "OLAKSICE"))
		End If
		Return 0
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As OLAKSICEDataSet) As Integer Implements IOLAKSICEDataAdapter.Fill
		' A startRow of 0 and a maxRows of -1 read every row with no TOP clause.
		Return FillPage(dataSet, 0, -1)
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Fill, IOLAKSICEDataAdapter.Fill
		' CType throws InvalidCastException for any DataSet that is not an OLAKSICEDataSet. A
		' Nothing set passes the cast and reaches FillPage as Nothing.
		Return Fill(CType(dataSet, OLAKSICEDataSet))
	End Function

	''' <summary>
	''' startRow rows are skipped and at most maxRows read, in key order; a negative maxRows reads all.
	''' </summary>
	Public Overridable Function FillPage(ByVal dataSet As OLAKSICEDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IOLAKSICEDataAdapter.FillPage
		InitializeMembers()
		OLAKSICESet = dataSet
		Try
			' A Nothing column builds no WHERE clause, so the page is taken over the whole table.
			LoadDataOLAKSICE(Nothing, Nothing, startRow, maxRows)
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		Return 0
	End Function

	Public Overridable Function FillByIDGRUPEOLAKSICA(ByVal dataSet As OLAKSICEDataSet, ByVal iDGRUPEOLAKSICA As Integer) As Integer
		' Reads every row of one group; -1 means no row limit.
		Return FillPageByIDGRUPEOLAKSICA(dataSet, iDGRUPEOLAKSICA, 0, -1)
	End Function

	Public Overridable Function FillPageByIDGRUPEOLAKSICA(ByVal dataSet As OLAKSICEDataSet, ByVal iDGRUPEOLAKSICA As Integer, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
		InitializeMembers()
		OLAKSICESet = dataSet
		Try
			' The column name is one of the fixed names in this class; only the value becomes a
			' SQL parameter.
			LoadDataOLAKSICE("IDGRUPEOLAKSICA", iDGRUPEOLAKSICA, startRow, maxRows)
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		Return 0
	End Function

	Public Overridable Function FillByIDTIPOLAKSICE(ByVal dataSet As OLAKSICEDataSet, ByVal iDTIPOLAKSICE As Integer) As Integer
		' Reads every row of one type; -1 means no row limit.
		Return FillPageByIDTIPOLAKSICE(dataSet, iDTIPOLAKSICE, 0, -1)
	End Function

	Public Overridable Function FillPageByIDTIPOLAKSICE(ByVal dataSet As OLAKSICEDataSet, ByVal iDTIPOLAKSICE As Integer, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
		InitializeMembers()
		OLAKSICESet = dataSet
		Try
			' Filters on IDTIPOLAKSICE with the same paging rules as FillPage.
			LoadDataOLAKSICE("IDTIPOLAKSICE", iDTIPOLAKSICE, startRow, maxRows)
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		Return 0
	End Function

	''' <summary>
	''' Counts with NOLOCK, so under SQL Server the result can include rows from transactions not
	''' yet committed.
	''' </summary>
	Public Overridable Function GetRecordCount() As Integer Implements IOLAKSICEDataAdapter.GetRecordCount
		InitializeMembers()
		Dim connCount As ReadOnlyConnection = Nothing
		Try
			connCount = dsDefault.GetReadOnlyConnection()
			Dim command As ReadOnlyCommand = connCount.GetCommand("SELECT COUNT(*) FROM [OLAKSICE] (NOLOCK)", False)
			Dim reader As IDataReader = command.FetchData()
			Dim recordCount As Integer = 0
			' FetchData leaves the reader on its first row and reports it through HasMoreRows. The
			' value is read without calling Read, and a NULL or missing result gives 0.
			If command.HasMoreRows AndAlso Not reader.IsDBNull(0) Then recordCount = dsDefault.Db.GetInt32(reader, 0)
			reader.Close()
			Return recordCount
		Finally
			' The connection is closed before Cleanup disposes the store that handed it out.
			dsDefault.CloseConnection(connCount)
			Cleanup()
		End Try
	End Function

	''' <summary>
	''' All changed rows are written in one transaction; any exception rolls back every row and leaves
	''' the row states as they were.
	''' </summary>
	Public Overridable Overloads Function Update(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Update, IOLAKSICEDataAdapter.Update
		' Each call starts from a fresh store, so state from an earlier Fill on this instance does
		' not carry over.
		InitializeMembers()
		' The connection is bound to daCurrentTransaction, which may have come from the thread
		' slot in Initialize.
		connDefault = dsDefault.GetReadWriteConnection(daCurrentTransaction)
		OLAKSICESet = CType(dataSet, OLAKSICEDataSet)
		' A Nothing argument casts to Nothing and takes the ArgumentException branch.
		If (Not (OLAKSICESet) Is Nothing) Then
			Try
				connDefault.BeginTransaction()
				' The loop variable is the rowOLAKSICE field, which is how the helpers below see
				' the current row.
				For Each rowOLAKSICE In OLAKSICESet.OLAKSICE
					If (Helpers.IsRowChanged(rowOLAKSICE)) Then
						' This must run before the branch below. It sets Gx_mode, _Gxremove and
						' the original values, and for a deleted row it swaps in a copy whose
						' columns can still be read.
						ReadRowOLAKSICE()
						' Added is tested first. An added row can never also be deleted here,
						' because ReadRowOLAKSICE sets _Gxremove only for the Deleted state.
						If (rowOLAKSICE.RowState = DataRowState.Added) Then
							InsertOLAKSICE()
						ElseIf _Gxremove Then
							Delete()
						Else
							UpdateOLAKSICE()
						End If
					End If
				Next
				' Nothing is committed until every changed row has been written. A failure on row
				' 5 of 10, for example, also undoes rows 1 to 4.
				connDefault.Commit()
				' This runs only after Commit. Modified rows become Unchanged and deleted rows
				' leave the table, so a failed save keeps the pending states and can be retried.
				dataSet.AcceptChanges()
			Catch ex As Exception
				connDefault.Rollback()
				' A bare Throw rethrows the original exception with its stack trace intact.
				Throw
			Finally
				Me.Cleanup()
			End Try
		Else
			' The store is disposed before the exception is raised, because this branch is outside
			' the Try.
			Me.Cleanup()
			Throw New ArgumentException(resourceManager.GetString("nulldset"))
		End If
		' Returns 0 whether or not any row was written.
		Return 0
	End Function

#End Region

	''' <summary>
	''' The WHERE condition of a read: by one column when one is given.
	''' </summary>
	Private Function ConditionOLAKSICE(ByVal byColumn As String, ByVal prefix As String) As String
		' With byColumn "IDGRUPEOLAKSICA" and prefix "T1.", the condition is "T1.[IDGRUPEOLAKSICA]
		' = @IDGRUPEOLAKSICA". A Nothing column gives an empty string.
		Dim condition As String = ""
		If byColumn IsNot Nothing Then condition = prefix & "[" & byColumn & "] = @" & byColumn
		Return condition
	End Function

	''' <summary>
	''' The parameter is named after the column, so one parameter serves every place the condition
	''' appears in the paged query.
	''' </summary>
	Private Sub AddParametersOLAKSICE(ByVal command As ReadOnlyCommand, ByVal byColumn As String, ByVal byValue As Object)
		' The parameter is added only when the command has none yet; the value is then set at
		' index 0 in both cases.
		If command.IDbCommand.Parameters.Count = 0 Then
			If byColumn IsNot Nothing Then command.IDbCommand.Parameters.Add(New SqlParameter("@" & byColumn, byValue))
		End If
		If byColumn IsNot Nothing Then command.SetParameter(0, byValue)
	End Sub

	''' <summary>
	''' For a later page the nested TOP queries drop the first startRow keys, then take the next maxRows.
	''' </summary>
	Private Sub LoadDataOLAKSICE(ByVal byColumn As String, ByVal byValue As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
		' The unprefixed form is used by the subqueries, which read [OLAKSICE] without the T1
		' alias.
		Dim condition As String = ConditionOLAKSICE(byColumn, "")
		Dim conditionT1 As String = ConditionOLAKSICE(byColumn, "T1.")
		If conditionT1.Length > 0 Then conditionT1 = " WHERE " & conditionT1
		Dim columns As String = " T1.[IDOLAKSICE], T1.[NAZIVOLAKSICE], T1.[IDGRUPEOLAKSICA], T1.[IDTIPOLAKSICE], T1.[IZNOSOLAKSICE], T1.[MOOLAKSICA], T1.[POOLAKSICA], T1.[MZOLAKSICA], T1.[PZOLAKSICA], T1.[VBDIOLAKSICA], T1.[RZRNOLAKSICA], T1.[PRIMATELJOLAKSICA1], T1.[PRIMATELJOLAKSICA2], T1.[PRIMATELJOLAKSICA3], T1.[SIFRAOPISAPLACANJAOLAKSICA], T1.[OPISPLACANJAOLAKSICA], T2.[NAZIVGRUPEOLAKSICA], T2.[MAXIMALNIIZNOSGRUPE], T3.[NAZIVTIPOLAKSICE] FROM [OLAKSICE] T1 (NOLOCK) LEFT JOIN [GRUPEOLAKSICA] T2 (NOLOCK) ON T2.[IDGRUPEOLAKSICA] = T1.[IDGRUPEOLAKSICA] LEFT JOIN [TIPOLAKSICE] T3 (NOLOCK) ON T3.[IDTIPOLAKSICE] = T1.[IDTIPOLAKSICE]"
		' A negative maxRows reads every matching row. A maxRows of 0 takes one of the TOP
		' branches and reads nothing.
		If maxRows < 0 Then
			scmdbuf = "SELECT" & columns & conditionT1 & " ORDER BY T1.[IDOLAKSICE]"
		ElseIf startRow = 0 Then
			' The first page is a plain TOP. For example, maxRows 10 gives "SELECT TOP 10 …" in
			' key order.
			scmdbuf = "SELECT TOP " & maxRows.ToString & columns & conditionT1 & " ORDER BY T1.[IDOLAKSICE]"
		Else
			Dim inner As String = ""
			If condition.Length > 0 Then inner = " WHERE " & condition
			' The condition gets " AND " so the middle WHERE reads "[IDTIPOLAKSICE] =
			' @IDTIPOLAKSICE AND [IDOLAKSICE] NOT IN …". With no column it reads just
			' "[IDOLAKSICE] NOT IN …".
			If condition.Length > 0 Then condition &= " AND "
			scmdbuf = "SELECT" & columns & " WHERE T1.[IDOLAKSICE] IN (SELECT TOP " & maxRows.ToString & " [IDOLAKSICE] FROM [OLAKSICE] (NOLOCK) WHERE " & condition & "[IDOLAKSICE] NOT IN (SELECT TOP " & startRow.ToString & " [IDOLAKSICE] FROM [OLAKSICE] (NOLOCK)" & inner & " ORDER BY [IDOLAKSICE]) ORDER BY [IDOLAKSICE]) ORDER BY T1.[IDOLAKSICE]"
		End If
		Dim connSelect As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim command As ReadOnlyCommand = connSelect.GetCommand(scmdbuf, False)
		' With no column, the command is left with no parameters, which matches a query that has
		' no placeholders.
		AddParametersOLAKSICE(command, byColumn, byValue)
		Dim reader As IDataReader = command.FetchData()
		RcdFoundOLAKSICE = 0
		' BeginLoadData suspends notifications, index upkeep and constraint checks while rows are
		' added. They are re-applied at EndLoadData.
		OLAKSICESet.OLAKSICE.BeginLoadData()
		' FetchData has already placed the reader on the first row, so its columns are read before
		' Read is called at the bottom of the loop.
		Do While command.HasMoreRows
			RcdFoundOLAKSICE = 1
			rowOLAKSICE = OLAKSICESet.OLAKSICE.NewOLAKSICERow()
			' The key column is read without a NULL check; all the others are checked first.
			rowOLAKSICE("IDOLAKSICE") = dsDefault.Db.GetInt32(reader, 0)
			' NULL columns are not assigned, so they keep the column's default in the new row.
			If Not reader.IsDBNull(1) Then rowOLAKSICE("NAZIVOLAKSICE") = dsDefault.Db.GetString(reader, 1)
			If Not reader.IsDBNull(2) Then rowOLAKSICE("IDGRUPEOLAKSICA") = dsDefault.Db.GetInt32(reader, 2)
			If Not reader.IsDBNull(3) Then rowOLAKSICE("IDTIPOLAKSICE") = dsDefault.Db.GetInt32(reader, 3)
			If Not reader.IsDBNull(4) Then rowOLAKSICE("IZNOSOLAKSICE") = dsDefault.Db.GetDecimal(reader, 4)
			If Not reader.IsDBNull(5) Then rowOLAKSICE("MOOLAKSICA") = dsDefault.Db.GetString(reader, 5)
			If Not reader.IsDBNull(6) Then rowOLAKSICE("POOLAKSICA") = dsDefault.Db.GetString(reader, 6)
			If Not reader.IsDBNull(7) Then rowOLAKSICE("MZOLAKSICA") = dsDefault.Db.GetString(reader, 7)
			If Not reader.IsDBNull(8) Then rowOLAKSICE("PZOLAKSICA") = dsDefault.Db.GetString(reader, 8)
			If Not reader.IsDBNull(9) Then rowOLAKSICE("VBDIOLAKSICA") = dsDefault.Db.GetString(reader, 9)
			If Not reader.IsDBNull(10) Then rowOLAKSICE("RZRNOLAKSICA") = dsDefault.Db.GetString(reader, 10)
			If Not reader.IsDBNull(11) Then rowOLAKSICE("PRIMATELJOLAKSICA1") = dsDefault.Db.GetString(reader, 11)
			If Not reader.IsDBNull(12) Then rowOLAKSICE("PRIMATELJOLAKSICA2") = dsDefault.Db.GetString(reader, 12)
			If Not reader.IsDBNull(13) Then rowOLAKSICE("PRIMATELJOLAKSICA3") = dsDefault.Db.GetString(reader, 13)
			If Not reader.IsDBNull(14) Then rowOLAKSICE("SIFRAOPISAPLACANJAOLAKSICA") = dsDefault.Db.GetString(reader, 14)
			If Not reader.IsDBNull(15) Then rowOLAKSICE("OPISPLACANJAOLAKSICA") = dsDefault.Db.GetString(reader, 15)
			' These three come from the LEFT JOINs. They are NULL when the row has no group or
			' type, or when the referred row does not exist.
			If Not reader.IsDBNull(16) Then rowOLAKSICE("NAZIVGRUPEOLAKSICA") = dsDefault.Db.GetString(reader, 16)
			If Not reader.IsDBNull(17) Then rowOLAKSICE("MAXIMALNIIZNOSGRUPE") = dsDefault.Db.GetDecimal(reader, 17)
			If Not reader.IsDBNull(18) Then rowOLAKSICE("NAZIVTIPOLAKSICE") = dsDefault.Db.GetString(reader, 18)
			OLAKSICESet.OLAKSICE.AddOLAKSICERow(rowOLAKSICE)
			' Advancing here, after the current row is stored, ends the loop when Read returns
			' False.
			command.HasMoreRows = reader.Read()
		Loop
		' The constraint checks suspended by BeginLoadData run here over all the rows added.
		OLAKSICESet.OLAKSICE.EndLoadData()
		reader.Close()
		dsDefault.CloseConnection(connSelect)
	End Sub

	''' <summary>
	''' A deleted row gives no current values, so its original values are kept in a copy for the DELETE.
	''' </summary>
	Private Sub ReadRowOLAKSICE()
		' Gx_mode comes from the row state through Mode.FromRowState.
		' CheckOptimisticConcurrencyOLAKSICE depends on it being Insert for added rows.
		Gx_mode = Mode.FromRowState(rowOLAKSICE.RowState)
		' Modified and deleted rows still have an Original version holding the values from the
		' last AcceptChanges, normally those read by a Fill. A deleted row has only that version.
		If (rowOLAKSICE.RowState <> DataRowState.Added) Then
			m__NAZIVOLAKSICEOriginal = rowOLAKSICE("NAZIVOLAKSICE", DataRowVersion.Original)
			m__IDGRUPEOLAKSICAOriginal = rowOLAKSICE("IDGRUPEOLAKSICA", DataRowVersion.Original)
			m__IDTIPOLAKSICEOriginal = rowOLAKSICE("IDTIPOLAKSICE", DataRowVersion.Original)
			m__IZNOSOLAKSICEOriginal = rowOLAKSICE("IZNOSOLAKSICE", DataRowVersion.Original)
			m__MOOLAKSICAOriginal = rowOLAKSICE("MOOLAKSICA", DataRowVersion.Original)
			m__POOLAKSICAOriginal = rowOLAKSICE("POOLAKSICA", DataRowVersion.Original)
			m__MZOLAKSICAOriginal = rowOLAKSICE("MZOLAKSICA", DataRowVersion.Original)
			m__PZOLAKSICAOriginal = rowOLAKSICE("PZOLAKSICA", DataRowVersion.Original)
			m__VBDIOLAKSICAOriginal = rowOLAKSICE("VBDIOLAKSICA", DataRowVersion.Original)
			m__RZRNOLAKSICAOriginal = rowOLAKSICE("RZRNOLAKSICA", DataRowVersion.Original)
			m__PRIMATELJOLAKSICA1Original = rowOLAKSICE("PRIMATELJOLAKSICA1", DataRowVersion.Original)
			m__PRIMATELJOLAKSICA2Original = rowOLAKSICE("PRIMATELJOLAKSICA2", DataRowVersion.Original)
			m__PRIMATELJOLAKSICA3Original = rowOLAKSICE("PRIMATELJOLAKSICA3", DataRowVersion.Original)
			m__SIFRAOPISAPLACANJAOLAKSICAOriginal = rowOLAKSICE("SIFRAOPISAPLACANJAOLAKSICA", DataRowVersion.Original)
			m__OPISPLACANJAOLAKSICAOriginal = rowOLAKSICE("OPISPLACANJAOLAKSICA", DataRowVersion.Original)
		Else
			' An added row has no Original version, so the current values are copied instead. The
			' concurrency check, which is the only reader of these fields, is skipped for inserts.
			m__NAZIVOLAKSICEOriginal = rowOLAKSICE("NAZIVOLAKSICE")
			m__IDGRUPEOLAKSICAOriginal = rowOLAKSICE("IDGRUPEOLAKSICA")
			m__IDTIPOLAKSICEOriginal = rowOLAKSICE("IDTIPOLAKSICE")
			m__IZNOSOLAKSICEOriginal = rowOLAKSICE("IZNOSOLAKSICE")
			m__MOOLAKSICAOriginal = rowOLAKSICE("MOOLAKSICA")
			m__POOLAKSICAOriginal = rowOLAKSICE("POOLAKSICA")
			m__MZOLAKSICAOriginal = rowOLAKSICE("MZOLAKSICA")
			m__PZOLAKSICAOriginal = rowOLAKSICE("PZOLAKSICA")
			m__VBDIOLAKSICAOriginal = rowOLAKSICE("VBDIOLAKSICA")
			m__RZRNOLAKSICAOriginal = rowOLAKSICE("RZRNOLAKSICA")
			m__PRIMATELJOLAKSICA1Original = rowOLAKSICE("PRIMATELJOLAKSICA1")
			m__PRIMATELJOLAKSICA2Original = rowOLAKSICE("PRIMATELJOLAKSICA2")
			m__PRIMATELJOLAKSICA3Original = rowOLAKSICE("PRIMATELJOLAKSICA3")
			m__SIFRAOPISAPLACANJAOLAKSICAOriginal = rowOLAKSICE("SIFRAOPISAPLACANJAOLAKSICA")
			m__OPISPLACANJAOLAKSICAOriginal = rowOLAKSICE("OPISPLACANJAOLAKSICA")
		End If
		_Gxremove = (rowOLAKSICE.RowState = DataRowState.Deleted)
		If _Gxremove Then
			' Reading a column of a deleted DataRow throws. The copy lets Delete and
			' CheckDeleteErrorsOLAKSICE read IDOLAKSICE through rowOLAKSICE as usual.
			rowOLAKSICE = CType(DataSetUtil.CloneOriginalDataRow(rowOLAKSICE), OLAKSICEDataSet.OLAKSICERow)
		End If
	End Sub

	''' <summary>
	''' For a change or a deletion the stored row is read under UPDLOCK and compared with the values it
	''' had when it was read; a missing row counts as changed.
	''' </summary>
	Private Sub CheckOptimisticConcurrencyOLAKSICE()
		' New rows have no stored version to compare with.
		If (Gx_mode <> StatementType.Insert) Then
			' Under SQL Server, UPDLOCK keeps the row locked until the transaction ends, so no
			' other writer can change it between this check and the write that follows.
			Dim command As ReadWriteCommand = connDefault.GetCommand("SELECT [IDOLAKSICE], [NAZIVOLAKSICE], [IDGRUPEOLAKSICA], [IDTIPOLAKSICE], [IZNOSOLAKSICE], [MOOLAKSICA], [POOLAKSICA], [MZOLAKSICA], [PZOLAKSICA], [VBDIOLAKSICA], [RZRNOLAKSICA], [PRIMATELJOLAKSICA1], [PRIMATELJOLAKSICA2], [PRIMATELJOLAKSICA3], [SIFRAOPISAPLACANJAOLAKSICA], [OPISPLACANJAOLAKSICA] FROM [OLAKSICE] (UPDLOCK) WHERE [IDOLAKSICE] = @IDOLAKSICE ", False)
			If command.IDbCommand.Parameters.Count = 0 Then
				command.IDbCommand.Parameters.Add(New SqlParameter("@IDOLAKSICE", SqlDbType.Int))
			End If
			' The lookup uses the row's current key value, and the UPDATE and DELETE that follow
			' use the same value.
			command.SetParameter(0, rowOLAKSICE("IDOLAKSICE"))
			Dim reader As IDataReader = command.FetchData()
			' Locked is reported by the command after the fetch; the reader is closed before the
			' lock exception is thrown.
			If command.Locked Then
				reader.Close()
				Throw New OLAKSICEDataLockedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "OLAKSICE"))
			End If
			' OrElse stops at the first difference, and the missing-row test comes first so no
			' column is read from an empty result. Text columns are compared as strings, and the
			' two ids and the amount go through ChangedValue.
			If Not command.HasMoreRows OrElse _
			   Not StringUtil.ObjectStringEquals(m__NAZIVOLAKSICEOriginal, dsDefault.Db.GetString(reader, 1)) OrElse _
			   ChangedValue(m__IDGRUPEOLAKSICAOriginal, reader, 2) OrElse _
			   ChangedValue(m__IDTIPOLAKSICEOriginal, reader, 3) OrElse _
			   ChangedValue(m__IZNOSOLAKSICEOriginal, reader, 4) OrElse _
			   Not StringUtil.ObjectStringEquals(m__MOOLAKSICAOriginal, dsDefault.Db.GetString(reader, 5)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__POOLAKSICAOriginal, dsDefault.Db.GetString(reader, 6)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__MZOLAKSICAOriginal, dsDefault.Db.GetString(reader, 7)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__PZOLAKSICAOriginal, dsDefault.Db.GetString(reader, 8)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__VBDIOLAKSICAOriginal, dsDefault.Db.GetString(reader, 9)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__RZRNOLAKSICAOriginal, dsDefault.Db.GetString(reader, 10)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__PRIMATELJOLAKSICA1Original, dsDefault.Db.GetString(reader, 11)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__PRIMATELJOLAKSICA2Original, dsDefault.Db.GetString(reader, 12)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__PRIMATELJOLAKSICA3Original, dsDefault.Db.GetString(reader, 13)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__SIFRAOPISAPLACANJAOLAKSICAOriginal, dsDefault.Db.GetString(reader, 14)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__OPISPLACANJAOLAKSICAOriginal, dsDefault.Db.GetString(reader, 15)) Then
				reader.Close()
				' Any single differing column aborts the whole Update through its rollback.
				Throw New OLAKSICEDataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "OLAKSICE"))
			End If
			reader.Close()
		End If
	End Sub

	''' <summary>
	''' True when the stored value differs from the original one; two NULLs are equal.
	''' </summary>
	Private Shared Function ChangedValue(ByVal original As Object, ByVal reader As IDataReader, ByVal index As Integer) As Boolean
		' Example: an original of DBNull and a stored NULL gives False (unchanged). An original of
		' DBNull and a stored value of 5 gives True.
		If Convert.IsDBNull(original) OrElse reader.IsDBNull(index) Then
			Return Not (Convert.IsDBNull(original) AndAlso reader.IsDBNull(index))
		End If
		' The stored value is converted to the original's type before Equals. For example, an
		' original Decimal 150 and a stored 150.00 compare equal, while a stored 175 counts as
		' changed.
		Return Not original.Equals(Convert.ChangeType(reader.GetValue(index), original.GetType(), CultureInfo.InvariantCulture))
	End Function

	''' <summary>
	''' Each row referred to must exist; its names are copied into the row. An empty reference is allowed.
	''' </summary>
	Private Sub CheckExtendedTableOLAKSICE()
		' The group is looked up only when the row has one. Otherwise its name and maximum amount
		' are cleared below.
		If Not rowOLAKSICE.IsNull("IDGRUPEOLAKSICA") Then
			' This lookup gets its own read-only connection, opened and closed here rather than
			' using connDefault.
			Dim connGRUPEOLAKSICA As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
			Dim cmGRUPEOLAKSICA As ReadOnlyCommand = connGRUPEOLAKSICA.GetCommand("SELECT T2.[NAZIVGRUPEOLAKSICA], T2.[MAXIMALNIIZNOSGRUPE] FROM [GRUPEOLAKSICA] T2 (NOLOCK) WHERE T2.[IDGRUPEOLAKSICA] = @IDGRUPEOLAKSICA ", False)
			If cmGRUPEOLAKSICA.IDbCommand.Parameters.Count = 0 Then
				cmGRUPEOLAKSICA.IDbCommand.Parameters.Add(New SqlParameter("@IDGRUPEOLAKSICA", SqlDbType.Int))
			End If
			cmGRUPEOLAKSICA.SetParameter(0, rowOLAKSICE("IDGRUPEOLAKSICA"))
			Dim GRUPEOLAKSICAReader As IDataReader = cmGRUPEOLAKSICA.FetchData()
			' A group id with no matching row throws. The reader and connection are closed first,
			' and the whole Update then rolls back.
			If Not cmGRUPEOLAKSICA.HasMoreRows Then
				GRUPEOLAKSICAReader.Close()
				dsDefault.CloseConnection(connGRUPEOLAKSICA)
				Throw New GRUPEOLAKSICAForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "GRUPEOLAKSICA"))
			End If
			' The group's current name and maximum amount are copied into the row, so the saved
			' row shows the same joined values a fresh read would give.
			If GRUPEOLAKSICAReader.IsDBNull(0) Then rowOLAKSICE("NAZIVGRUPEOLAKSICA") = DBNull.Value Else rowOLAKSICE("NAZIVGRUPEOLAKSICA") = dsDefault.Db.GetString(GRUPEOLAKSICAReader, 0)
			If GRUPEOLAKSICAReader.IsDBNull(1) Then rowOLAKSICE("MAXIMALNIIZNOSGRUPE") = DBNull.Value Else rowOLAKSICE("MAXIMALNIIZNOSGRUPE") = dsDefault.Db.GetDecimal(GRUPEOLAKSICAReader, 1)
			GRUPEOLAKSICAReader.Close()
			dsDefault.CloseConnection(connGRUPEOLAKSICA)
		Else
			' With no group reference, the joined columns are cleared so they do not keep the
			' values of an earlier group.
			rowOLAKSICE("NAZIVGRUPEOLAKSICA") = DBNull.Value
			rowOLAKSICE("MAXIMALNIIZNOSGRUPE") = DBNull.Value
		End If
		' The type check follows the same pattern as the group check, with one joined column.
		If Not rowOLAKSICE.IsNull("IDTIPOLAKSICE") Then
			Dim connTIPOLAKSICE As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
			Dim cmTIPOLAKSICE As ReadOnlyCommand = connTIPOLAKSICE.GetCommand("SELECT T3.[NAZIVTIPOLAKSICE] FROM [TIPOLAKSICE] T3 (NOLOCK) WHERE T3.[IDTIPOLAKSICE] = @IDTIPOLAKSICE ", False)
			If cmTIPOLAKSICE.IDbCommand.Parameters.Count = 0 Then
				cmTIPOLAKSICE.IDbCommand.Parameters.Add(New SqlParameter("@IDTIPOLAKSICE", SqlDbType.Int))
			End If
			cmTIPOLAKSICE.SetParameter(0, rowOLAKSICE("IDTIPOLAKSICE"))
			Dim TIPOLAKSICEReader As IDataReader = cmTIPOLAKSICE.FetchData()
			If Not cmTIPOLAKSICE.HasMoreRows Then
				TIPOLAKSICEReader.Close()
				dsDefault.CloseConnection(connTIPOLAKSICE)
				Throw New TIPOLAKSICEForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "TIPOLAKSICE"))
			End If
			If TIPOLAKSICEReader.IsDBNull(0) Then rowOLAKSICE("NAZIVTIPOLAKSICE") = DBNull.Value Else rowOLAKSICE("NAZIVTIPOLAKSICE") = dsDefault.Db.GetString(TIPOLAKSICEReader, 0)
			TIPOLAKSICEReader.Close()
			dsDefault.CloseConnection(connTIPOLAKSICE)
		Else
			' With no type reference, the joined type name is cleared.
			rowOLAKSICE("NAZIVTIPOLAKSICE") = DBNull.Value
		End If
	End Sub

	Private Sub InsertOLAKSICE()
		' Gx_mode is Insert here for an added row, so this call returns at once. Existence of an
		' equal key is detected by DupKey after the INSERT instead.
		CheckOptimisticConcurrencyOLAKSICE()
		' The references are checked and the joined names refreshed before the row is written.
		CheckExtendedTableOLAKSICE()
		' IDOLAKSICE is inserted from the row, so the caller must supply the key.
		Dim command As ReadWriteCommand = connDefault.GetCommand("INSERT INTO [OLAKSICE] ([IDOLAKSICE], [NAZIVOLAKSICE], [IDGRUPEOLAKSICA], [IDTIPOLAKSICE], [IZNOSOLAKSICE], [MOOLAKSICA], [POOLAKSICA], [MZOLAKSICA], [PZOLAKSICA], [VBDIOLAKSICA], [RZRNOLAKSICA], [PRIMATELJOLAKSICA1], [PRIMATELJOLAKSICA2], [PRIMATELJOLAKSICA3], [SIFRAOPISAPLACANJAOLAKSICA], [OPISPLACANJAOLAKSICA]) VALUES (@IDOLAKSICE, @NAZIVOLAKSICE, @IDGRUPEOLAKSICA, @IDTIPOLAKSICE, @IZNOSOLAKSICE, @MOOLAKSICA, @POOLAKSICA, @MZOLAKSICA, @PZOLAKSICA, @VBDIOLAKSICA, @RZRNOLAKSICA, @PRIMATELJOLAKSICA1, @PRIMATELJOLAKSICA2, @PRIMATELJOLAKSICA3, @SIFRAOPISAPLACANJAOLAKSICA, @OPISPLACANJAOLAKSICA)", False)
		' The parameters are added in the order of the VALUES list, which is also the index order
		' used by SetParameter below, 0 through 15.
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDOLAKSICE", SqlDbType.Int))
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVOLAKSICE", SqlDbType.NVarChar, 100))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDGRUPEOLAKSICA", SqlDbType.Int))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDTIPOLAKSICE", SqlDbType.Int))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IZNOSOLAKSICE", SqlDbType.Decimal))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MOOLAKSICA", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@POOLAKSICA", SqlDbType.NVarChar, 22))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MZOLAKSICA", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PZOLAKSICA", SqlDbType.NVarChar, 22))
			command.IDbCommand.Parameters.Add(New SqlParameter("@VBDIOLAKSICA", SqlDbType.NVarChar, 7))
			command.IDbCommand.Parameters.Add(New SqlParameter("@RZRNOLAKSICA", SqlDbType.NVarChar, 10))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PRIMATELJOLAKSICA1", SqlDbType.NVarChar, 20))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PRIMATELJOLAKSICA2", SqlDbType.NVarChar, 20))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PRIMATELJOLAKSICA3", SqlDbType.NVarChar, 20))
			command.IDbCommand.Parameters.Add(New SqlParameter("@SIFRAOPISAPLACANJAOLAKSICA", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@OPISPLACANJAOLAKSICA", SqlDbType.NVarChar, 36))
		End If
		' A DBNull value in the row is passed as it stands, so the column is written as NULL.
		command.SetParameter(0, rowOLAKSICE("IDOLAKSICE"))
		command.SetParameter(1, rowOLAKSICE("NAZIVOLAKSICE"))
		command.SetParameter(2, rowOLAKSICE("IDGRUPEOLAKSICA"))
		command.SetParameter(3, rowOLAKSICE("IDTIPOLAKSICE"))
		command.SetParameter(4, rowOLAKSICE("IZNOSOLAKSICE"))
		command.SetParameter(5, rowOLAKSICE("MOOLAKSICA"))
		command.SetParameter(6, rowOLAKSICE("POOLAKSICA"))
		command.SetParameter(7, rowOLAKSICE("MZOLAKSICA"))
		command.SetParameter(8, rowOLAKSICE("PZOLAKSICA"))
		command.SetParameter(9, rowOLAKSICE("VBDIOLAKSICA"))
		command.SetParameter(10, rowOLAKSICE("RZRNOLAKSICA"))
		command.SetParameter(11, rowOLAKSICE("PRIMATELJOLAKSICA1"))
		command.SetParameter(12, rowOLAKSICE("PRIMATELJOLAKSICA2"))
		command.SetParameter(13, rowOLAKSICE("PRIMATELJOLAKSICA3"))
		command.SetParameter(14, rowOLAKSICE("SIFRAOPISAPLACANJAOLAKSICA"))
		command.SetParameter(15, rowOLAKSICE("OPISPLACANJAOLAKSICA"))
		command.ExecuteStmt()
		' The command reports a duplicate key through DupKey, and it is turned into an exception
		' that rolls back the whole Update.
		If command.DupKey Then
			Throw New OLAKSICEDuplicateKeyException(resourceManager.GetString("noupdate"))
		End If
	End Sub

	Private Sub UpdateOLAKSICE()
		CheckOptimisticConcurrencyOLAKSICE()
		CheckExtendedTableOLAKSICE()
		' The key appears only in the WHERE clause; no statement in this adapter changes a stored
		' key.
		Dim command As ReadWriteCommand = connDefault.GetCommand("UPDATE [OLAKSICE] SET [NAZIVOLAKSICE]=@NAZIVOLAKSICE, [IDGRUPEOLAKSICA]=@IDGRUPEOLAKSICA, [IDTIPOLAKSICE]=@IDTIPOLAKSICE, [IZNOSOLAKSICE]=@IZNOSOLAKSICE, [MOOLAKSICA]=@MOOLAKSICA, [POOLAKSICA]=@POOLAKSICA, [MZOLAKSICA]=@MZOLAKSICA, [PZOLAKSICA]=@PZOLAKSICA, [VBDIOLAKSICA]=@VBDIOLAKSICA, [RZRNOLAKSICA]=@RZRNOLAKSICA, [PRIMATELJOLAKSICA1]=@PRIMATELJOLAKSICA1, [PRIMATELJOLAKSICA2]=@PRIMATELJOLAKSICA2, [PRIMATELJOLAKSICA3]=@PRIMATELJOLAKSICA3, [SIFRAOPISAPLACANJAOLAKSICA]=@SIFRAOPISAPLACANJAOLAKSICA, [OPISPLACANJAOLAKSICA]=@OPISPLACANJAOLAKSICA WHERE [IDOLAKSICE] = @IDOLAKSICE", False)
		' Here the key parameter comes last, at index 15, to match its place in the WHERE clause,
		' unlike its position in the INSERT.
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVOLAKSICE", SqlDbType.NVarChar, 100))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDGRUPEOLAKSICA", SqlDbType.Int))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDTIPOLAKSICE", SqlDbType.Int))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IZNOSOLAKSICE", SqlDbType.Decimal))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MOOLAKSICA", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@POOLAKSICA", SqlDbType.NVarChar, 22))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MZOLAKSICA", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PZOLAKSICA", SqlDbType.NVarChar, 22))
			command.IDbCommand.Parameters.Add(New SqlParameter("@VBDIOLAKSICA", SqlDbType.NVarChar, 7))
			command.IDbCommand.Parameters.Add(New SqlParameter("@RZRNOLAKSICA", SqlDbType.NVarChar, 10))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PRIMATELJOLAKSICA1", SqlDbType.NVarChar, 20))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PRIMATELJOLAKSICA2", SqlDbType.NVarChar, 20))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PRIMATELJOLAKSICA3", SqlDbType.NVarChar, 20))
			command.IDbCommand.Parameters.Add(New SqlParameter("@SIFRAOPISAPLACANJAOLAKSICA", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@OPISPLACANJAOLAKSICA", SqlDbType.NVarChar, 36))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDOLAKSICE", SqlDbType.Int))
		End If
		command.SetParameter(0, rowOLAKSICE("NAZIVOLAKSICE"))
		command.SetParameter(1, rowOLAKSICE("IDGRUPEOLAKSICA"))
		command.SetParameter(2, rowOLAKSICE("IDTIPOLAKSICE"))
		command.SetParameter(3, rowOLAKSICE("IZNOSOLAKSICE"))
		command.SetParameter(4, rowOLAKSICE("MOOLAKSICA"))
		command.SetParameter(5, rowOLAKSICE("POOLAKSICA"))
		command.SetParameter(6, rowOLAKSICE("MZOLAKSICA"))
		command.SetParameter(7, rowOLAKSICE("PZOLAKSICA"))
		command.SetParameter(8, rowOLAKSICE("VBDIOLAKSICA"))
		command.SetParameter(9, rowOLAKSICE("RZRNOLAKSICA"))
		command.SetParameter(10, rowOLAKSICE("PRIMATELJOLAKSICA1"))
		command.SetParameter(11, rowOLAKSICE("PRIMATELJOLAKSICA2"))
		command.SetParameter(12, rowOLAKSICE("PRIMATELJOLAKSICA3"))
		command.SetParameter(13, rowOLAKSICE("SIFRAOPISAPLACANJAOLAKSICA"))
		command.SetParameter(14, rowOLAKSICE("OPISPLACANJAOLAKSICA"))
		command.SetParameter(15, rowOLAKSICE("IDOLAKSICE"))
		' The number of affected rows is not checked; the concurrency check just before has
		' already read this key under UPDLOCK.
		command.ExecuteStmt()
	End Sub

	''' <summary>
	''' A row still referred to elsewhere is not deleted: the database refuses it and the table that
	''' refers to it is named in the exception.
	''' </summary>
	Private Sub Delete()
		' Set explicitly so the concurrency check runs. ReadRowOLAKSICE has already set it from
		' the Deleted state.
		Gx_mode = StatementType.Delete
		CheckOptimisticConcurrencyOLAKSICE()
		Dim command As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [OLAKSICE] WHERE [IDOLAKSICE] = @IDOLAKSICE", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDOLAKSICE", SqlDbType.Int))
		End If
		' With this mask, a foreign-key refusal of the DELETE is reported through ForeignKeyError
		' and can be checked below.
		command.ErrorMask = ErrorMask.ForeignKey
		command.SetParameter(0, rowOLAKSICE("IDOLAKSICE"))
		command.ExecuteStmt()
		If command.ForeignKeyError Then
			' Finds which table still refers to the row and throws the matching exception.
			CheckDeleteErrorsOLAKSICE()
		End If
	End Sub

	''' <summary>
	''' The tables are looked at in this order and the first that refers to the row is reported.
	''' </summary>
	Private Sub CheckDeleteErrorsOLAKSICE()
		' RADNIK4 is checked first, then OBRACUN6. Each lookup uses its own read-only connection,
		' closed before any exception is thrown.
		Dim connRADNIK4ZADOLAKSICEIDOLAKSICE As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		' SQL Server's TOP 1 is enough, because only the presence of a referring row matters.
		Dim commandRADNIK4ZADOLAKSICEIDOLAKSICE As ReadOnlyCommand = connRADNIK4ZADOLAKSICEIDOLAKSICE.GetCommand("SELECT TOP 1 [ZADOLAKSICEIDOLAKSICE] FROM [RADNIK4] (NOLOCK) WHERE [ZADOLAKSICEIDOLAKSICE] = @IDOLAKSICE ", False)
		If commandRADNIK4ZADOLAKSICEIDOLAKSICE.IDbCommand.Parameters.Count = 0 Then
			commandRADNIK4ZADOLAKSICEIDOLAKSICE.IDbCommand.Parameters.Add(New SqlParameter("@IDOLAKSICE", SqlDbType.Int))
		End If
		commandRADNIK4ZADOLAKSICEIDOLAKSICE.SetParameter(0, rowOLAKSICE("IDOLAKSICE"))
		Dim readerRADNIK4ZADOLAKSICEIDOLAKSICE As IDataReader = commandRADNIK4ZADOLAKSICEIDOLAKSICE.FetchData()
		Dim foundRADNIK4ZADOLAKSICEIDOLAKSICE As Boolean = commandRADNIK4ZADOLAKSICEIDOLAKSICE.HasMoreRows
		readerRADNIK4ZADOLAKSICEIDOLAKSICE.Close()
		dsDefault.CloseConnection(connRADNIK4ZADOLAKSICEIDOLAKSICE)
		If foundRADNIK4ZADOLAKSICEIDOLAKSICE Then
			' The "del" resource text is formatted with the referring table's name.
			Throw New RADNIK4InvalidDeleteException(String.Format(resourceManager.GetString("del"), "RADNIK4"))
		End If
		Dim connOBRACUN6IDOLAKSICE As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		' Reached only when RADNIK4 has no row referring to this key.
		Dim commandOBRACUN6IDOLAKSICE As ReadOnlyCommand = connOBRACUN6IDOLAKSICE.GetCommand("SELECT TOP 1 [IDOLAKSICE] FROM [OBRACUN6] (NOLOCK) WHERE [IDOLAKSICE] = @IDOLAKSICE ", False)
		If commandOBRACUN6IDOLAKSICE.IDbCommand.Parameters.Count = 0 Then
			commandOBRACUN6IDOLAKSICE.IDbCommand.Parameters.Add(New SqlParameter("@IDOLAKSICE", SqlDbType.Int))
		End If
		commandOBRACUN6IDOLAKSICE.SetParameter(0, rowOLAKSICE("IDOLAKSICE"))
		Dim readerOBRACUN6IDOLAKSICE As IDataReader = commandOBRACUN6IDOLAKSICE.FetchData()
		Dim foundOBRACUN6IDOLAKSICE As Boolean = commandOBRACUN6IDOLAKSICE.HasMoreRows
		readerOBRACUN6IDOLAKSICE.Close()
		dsDefault.CloseConnection(connOBRACUN6IDOLAKSICE)
		If foundOBRACUN6IDOLAKSICE Then
			Throw New OBRACUN6InvalidDeleteException(String.Format(resourceManager.GetString("del"), "OBRACUN6"))
		End If
	End Sub

	''' <summary>
	''' Every public call runs this in its own cleanup path. After it, dsDefault cannot be used
	''' until InitializeMembers creates a new store.
	''' </summary>
	Protected Sub Cleanup()
		dsDefault.Dispose()
	End Sub

	''' <summary>
	''' A transaction placed in the thread's "_Vallevan_Transaction" slot is used when none was set.
	''' </summary>
	Private Sub Initialize()
		' The shared resource manager supplies the exception texts used throughout.
		resourceManager = Vallevan.Utils.ResourceManager.Instance
		RcdFoundOLAKSICE = 0
		_Gxremove = False
		scmdbuf = ""
		' Only a Nothing transaction is replaced, so one set earlier through the property takes
		' precedence.
		If (Transaction Is Nothing) Then
			' An empty slot gives Nothing, which leaves Transaction unset.
			Transaction = CType(Thread.GetData(Thread.GetNamedDataSlot("_Vallevan_Transaction")), IDbTransaction)
		End If
	End Sub

	''' <summary>
	''' Thrown by Fill with a key when no row has that key.
	''' </summary>
	Public Class OLAKSICENotFoundException
		Inherits Vallevan.DataNotFoundException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown by the concurrency check when the stored row is locked.
	''' </summary>
	Public Class OLAKSICEDataLockedException
		Inherits Vallevan.DataLockedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown when the stored row is missing or differs from the values that were read.
	''' </summary>
	Public Class OLAKSICEDataChangedException
		Inherits Vallevan.DataChangedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown when an INSERT finds its key already present.
	''' </summary>
	Public Class OLAKSICEDuplicateKeyException
		Inherits Vallevan.DuplicateKeyException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown when a row refers to a group id with no matching group.
	''' </summary>
	Public Class GRUPEOLAKSICAForeignKeyNotFoundException
		Inherits Vallevan.ForeignKeyNotFoundException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown when a row refers to a type id with no matching type.
	''' </summary>
	Public Class TIPOLAKSICEForeignKeyNotFoundException
		Inherits Vallevan.ForeignKeyNotFoundException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown when a deletion is refused because RADNIK4 still refers to the row.
	''' </summary>
	Public Class RADNIK4InvalidDeleteException
		Inherits Vallevan.InvalidDeleteException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown when a deletion is refused because OBRACUN6 still refers to the row.
	''' </summary>
	Public Class OBRACUN6InvalidDeleteException
		Inherits Vallevan.InvalidDeleteException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class
End Class
