Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Threading

Imports Vallevan.Data
Imports Vallevan.Utils

''' <summary>
''' Reads and writes the ELEMENT table (Elementi).
''' The names of the rows it refers to (VRSTAELEMENT, OSNOVAOSIGURANJA) are read along with it and checked when it is saved.
''' Every public call opens its own DataStore and releases it in Cleanup.
''' </summary>
Public Class ELEMENTDataAdapter
	Inherits MarshalByRefObject
	Implements IDataAdapter, IELEMENTDataAdapter

	''' <summary>
	''' Replaced by the caller's data set in each public method. The fresh one made by
	''' InitializeMembers is only a default.
	''' </summary>
	Public ELEMENTSet As ELEMENTDataSet
	''' <summary>
	''' Passed to GetReadWriteConnection in Update. When it is Nothing, Initialize takes a
	''' transaction from the thread's data slot.
	''' </summary>
	Public daCurrentTransaction As IDbTransaction
	''' <summary>
	''' The row being processed, shared by ReadRowELEMENT, the checks and the statement methods. For
	''' a deleted row it is swapped for a copy holding the original values.
	''' </summary>
	Public rowELEMENT As ELEMENTDataSet.ELEMENTRow

	''' <summary>
	''' 0 or 1: set to 1 once LoadDataELEMENT reads any row. FillByIDELEMENT turns it into its
	''' Boolean result.
	''' </summary>
	Private RcdFoundELEMENT As Short
	Private scmdbuf As String
	''' <summary>
	''' True while the current row is deleted; Update uses it to choose Delete.
	''' </summary>
	Private _Gxremove As Boolean
	''' <summary>
	''' Built anew by each InitializeMembers and disposed by Cleanup, so every public call works on
	''' its own store.
	''' </summary>
	Private dsDefault As DataStore
	Private resourceManager As System.Resources.ResourceManager
	''' <summary>
	''' The statements and the UPDLOCK read go through this one connection, so they share its
	''' transaction. Lookups in other tables use separate read-only connections.
	''' </summary>
	Private connDefault As ReadWriteConnection
	''' <summary>
	''' Statement kind of the current row. CheckOptimisticConcurrencyELEMENT does nothing when it is
	''' Insert.
	''' </summary>
	Private Gx_mode As StatementType
	''' <summary>
	''' These twelve fields hold the values each column had when the row was read. The concurrency
	''' check compares them with the stored row.
	''' </summary>
	Private m__NAZIVELEMENTOriginal As Object
	Private m__IDVRSTAELEMENTAOriginal As Object
	Private m__IDOSNOVAOSIGURANJAOriginal As Object
	Private m__POSTOTAKOriginal As Object
	Private m__MOELEMENTOriginal As Object
	Private m__POELEMENTOriginal As Object
	Private m__MZELEMENTOriginal As Object
	Private m__PZELEMENTOriginal As Object
	Private m__SIFRAOPISAPLACANJAELEMENTOriginal As Object
	Private m__OPISPLACANJAELEMENTOriginal As Object
	Private m__POSTAVLJAMZPZSVIMVIRMANIMAOriginal As Object
	Private m__ZBRAJASATEUFONDSATIOriginal As Object

	''' <summary>
	''' Initialize must run before any message is formatted, since it sets resourceManager. Every
	''' public method calls this first.
	''' </summary>
	Private Sub InitializeMembers()
		ELEMENTSet = New ELEMENTDataSet()
		Initialize()
		dsDefault = New DataStore(New SqlServerHandler(), Configuration.ConnectionString)
	End Sub

#Region "IDataAdapter"

	''' <summary>
	''' Not part of IDataAdapter. Set it before Update so the write connection is opened with this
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
	''' The setter discards its value, so the action is always Passthrough.
	''' </summary>
	Public Property MissingMappingAction() As MissingMappingAction Implements IDataAdapter.MissingMappingAction
		Get
			Return System.Data.MissingMappingAction.Passthrough
		End Get
		Set(ByVal Value As MissingMappingAction)
		End Set
	End Property

	''' <summary>
	''' The setter discards its value, so the action is always Ignore.
	''' </summary>
	Public Property MissingSchemaAction() As MissingSchemaAction Implements IDataAdapter.MissingSchemaAction
		Get
			Return System.Data.MissingSchemaAction.Ignore
		End Get
		Set(ByVal Value As MissingSchemaAction)
		End Set
	End Property

	Public ReadOnly Property TableMappings() As ITableMappingCollection Implements IDataAdapter.TableMappings
		Get
			' A new empty collection on each read, so mappings added to it are lost.
			Return New System.Data.Common.DataTableMappingCollection()
		End Get
	End Property

	''' <summary>
	''' Returns the tables the data set already has: no database access, and schemaType is not used.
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
	Public Overridable Function FillByIDELEMENT(ByVal dataSet As ELEMENTDataSet, ByVal iDELEMENT As Integer) As Boolean Implements IELEMENTDataAdapter.FillByIDELEMENT
		' The data set built here is dropped at once for the caller's, but the new DataStore and
		' the reset fields are kept.
		InitializeMembers()
		ELEMENTSet = dataSet
		Try
			' A key match with maxRows -1 reads every match, which is at most one row.
			LoadDataELEMENT("IDELEMENT", iDELEMENT, 0, -1)
			' AcceptChanges marks the loaded rows Unchanged so a later Update does not insert them
			' again. It also accepts any other pending edits in the caller's data set.
			dataSet.AcceptChanges()
		Finally
			' In Finally, so the store is disposed even when the read throws.
			Cleanup()
		End Try
		' RcdFoundELEMENT is a plain field, so it can still be read after Cleanup.
		Return (RcdFoundELEMENT <> 0)
	End Function

	''' <summary>
	''' Turns the False of FillByIDELEMENT into ELEMENTNotFoundException. Its result is always 0,
	''' not a row count.
	''' </summary>
	Public Overridable Overloads Function Fill(ByVal dataSet As ELEMENTDataSet, ByVal iDELEMENT As Integer) As Integer Implements IELEMENTDataAdapter.Fill
		If Not FillByIDELEMENT(dataSet, iDELEMENT) Then
			Throw New ELEMENTNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "ELEMENT"))
		End If
		Return 0
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As ELEMENTDataSet) As Integer Implements IELEMENTDataAdapter.Fill
		Return FillPage(dataSet, 0, -1)
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Fill, IELEMENTDataAdapter.Fill
		' The cast picks the ELEMENTDataSet overload, so this is not a recursive call. A data set
		' of another type throws InvalidCastException.
		Return Fill(CType(dataSet, ELEMENTDataSet))
	End Function

	''' <summary>
	''' startRow rows are skipped and at most maxRows read, in key order; a negative maxRows reads all.
	''' </summary>
	Public Overridable Function FillPage(ByVal dataSet As ELEMENTDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IELEMENTDataAdapter.FillPage
		InitializeMembers()
		ELEMENTSet = dataSet
		Try
			' No filter column; startRow and maxRows choose the page.
			LoadDataELEMENT(Nothing, Nothing, startRow, maxRows)
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		' Always 0, whatever the number of rows read.
		Return 0
	End Function

	Public Overridable Function FillByIDVRSTAELEMENTA(ByVal dataSet As ELEMENTDataSet, ByVal iDVRSTAELEMENTA As Integer) As Integer
		' Reads every element of this IDVRSTAELEMENTA, in key order.
		Return FillPageByIDVRSTAELEMENTA(dataSet, iDVRSTAELEMENTA, 0, -1)
	End Function

	Public Overridable Function FillPageByIDVRSTAELEMENTA(ByVal dataSet As ELEMENTDataSet, ByVal iDVRSTAELEMENTA As Integer, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
		InitializeMembers()
		ELEMENTSet = dataSet
		Try
			LoadDataELEMENT("IDVRSTAELEMENTA", iDVRSTAELEMENTA, startRow, maxRows)
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		Return 0
	End Function

	Public Overridable Function FillByIDOSNOVAOSIGURANJA(ByVal dataSet As ELEMENTDataSet, ByVal iDOSNOVAOSIGURANJA As String) As Integer
		' The key here is a string, sent as the only parameter of the WHERE.
		Return FillPageByIDOSNOVAOSIGURANJA(dataSet, iDOSNOVAOSIGURANJA, 0, -1)
	End Function

	Public Overridable Function FillPageByIDOSNOVAOSIGURANJA(ByVal dataSet As ELEMENTDataSet, ByVal iDOSNOVAOSIGURANJA As String, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
		InitializeMembers()
		ELEMENTSet = dataSet
		Try
			' The filter is by the column IDOSNOVAOSIGURANJA.
			LoadDataELEMENT("IDOSNOVAOSIGURANJA", iDOSNOVAOSIGURANJA, startRow, maxRows)
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		Return 0
	End Function

	Public Overridable Function GetRecordCount() As Integer Implements IELEMENTDataAdapter.GetRecordCount
		InitializeMembers()
		Dim connCount As ReadOnlyConnection = Nothing
		Try
			connCount = dsDefault.GetReadOnlyConnection()
			' NOLOCK reads without shared locks, so the count can include rows of uncommitted
			' transactions.
			Dim command As ReadOnlyCommand = connCount.GetCommand("SELECT COUNT(*) FROM [ELEMENT] (NOLOCK)", False)
			Dim reader As IDataReader = command.FetchData()
			Dim recordCount As Integer = 0
			' As in LoadDataELEMENT, FetchData leaves the reader on the first row, and HasMoreRows
			' tells whether there is one. An empty or NULL result leaves the count at 0.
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
	Public Overridable Overloads Function Update(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Update, IELEMENTDataAdapter.Update
		InitializeMembers()
		' The connection is taken with the adapter's transaction, or the one Initialize found in
		' the thread slot.
		connDefault = dsDefault.GetReadWriteConnection(daCurrentTransaction)
		ELEMENTSet = CType(dataSet, ELEMENTDataSet)
		' Reads as Not (ELEMENTSet Is Nothing). A Nothing data set skips all writes and ends in
		' ArgumentException.
		If (Not (ELEMENTSet) Is Nothing) Then
			Try
				connDefault.BeginTransaction()
				' The field rowELEMENT is the loop variable, so every helper sees the current row.
				' ReadRowELEMENT may swap it for a copy without disturbing the table's own
				' enumerator.
				For Each rowELEMENT In ELEMENTSet.ELEMENT
					If (Helpers.IsRowChanged(rowELEMENT)) Then
						ReadRowELEMENT()
						' Added rows are inserted and deleted rows are removed; any other changed
						' row is written with UPDATE.
						If (rowELEMENT.RowState = DataRowState.Added) Then
							InsertELEMENT()
						ElseIf _Gxremove Then
							Delete()
						Else
							UpdateELEMENT()
						End If
					End If
				Next
				' Nothing is committed until every changed row has passed. The name columns filled
				' in by CheckExtendedTableELEMENT keep their new values even after a rollback.
				connDefault.Commit()
				' Only after the commit: AcceptChanges drops the deleted rows from the table and
				' makes the rest Unchanged.
				dataSet.AcceptChanges()
			Catch ex As Exception
				connDefault.Rollback()
				' A bare Throw keeps the original exception and its stack trace.
				Throw
			Finally
				Me.Cleanup()
			End Try
		Else
			' The store is disposed before the exception is thrown.
			Me.Cleanup()
			Throw New ArgumentException(resourceManager.GetString("nulldset"))
		End If
		' Always 0, not the number of rows written.
		Return 0
	End Function

#End Region

	''' <summary>
	''' The WHERE condition of a read: by one column when one is given.
	''' </summary>
	Private Function ConditionELEMENT(ByVal byColumn As String, ByVal prefix As String) As String
		Dim condition As String = ""
		' For example, ("IDVRSTAELEMENTA", "T1.") gives "T1.[IDVRSTAELEMENTA] = @IDVRSTAELEMENTA",
		' and Nothing gives "". The column name is placed into the SQL text, so callers pass only
		' the fixed names used in the Fill methods.
		If byColumn IsNot Nothing Then condition = prefix & "[" & byColumn & "] = @" & byColumn
		Return condition
	End Function

	Private Sub AddParametersELEMENT(ByVal command As ReadOnlyCommand, ByVal byColumn As String, ByVal byValue As Object)
		' A command that already carries a parameter keeps it; only the value at position 0 is
		' replaced.
		If command.IDbCommand.Parameters.Count = 0 Then
			If byColumn IsNot Nothing Then command.IDbCommand.Parameters.Add(New SqlParameter("@" & byColumn, byValue))
		End If
		If byColumn IsNot Nothing Then command.SetParameter(0, byValue)
	End Sub

	''' <summary>
	''' For a later page the nested TOP queries drop the first startRow keys, then take the next maxRows.
	''' </summary>
	Private Sub LoadDataELEMENT(ByVal byColumn As String, ByVal byValue As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
		Dim condition As String = ConditionELEMENT(byColumn, "")
		Dim conditionT1 As String = ConditionELEMENT(byColumn, "T1.")
		If conditionT1.Length > 0 Then conditionT1 = " WHERE " & conditionT1
		' LEFT JOIN keeps elements with no type or basis; their names come back NULL and the row
		' columns stay empty. Reader ordinals 0 to 15 follow this column order.
		Dim columns As String = " T1.[IDELEMENT], T1.[NAZIVELEMENT], T1.[IDVRSTAELEMENTA], T1.[IDOSNOVAOSIGURANJA], T1.[POSTOTAK], T1.[MOELEMENT], T1.[POELEMENT], T1.[MZELEMENT], T1.[PZELEMENT], T1.[SIFRAOPISAPLACANJAELEMENT], T1.[OPISPLACANJAELEMENT], T1.[POSTAVLJAMZPZSVIMVIRMANIMA], T1.[ZBRAJASATEUFONDSATI], T2.[NAZIVVRSTAELEMENT], T3.[NAZIVOSNOVAOSIGURANJA], T3.[RAZDOBLJESESMIJEPREKLAPATI] FROM [ELEMENT] T1 (NOLOCK) LEFT JOIN [VRSTAELEMENT] T2 (NOLOCK) ON T2.[IDVRSTAELEMENTA] = T1.[IDVRSTAELEMENTA] LEFT JOIN [OSNOVAOSIGURANJA] T3 (NOLOCK) ON T3.[IDOSNOVAOSIGURANJA] = T1.[IDOSNOVAOSIGURANJA]"
		' With a negative maxRows, startRow is ignored and every match is read.
		If maxRows < 0 Then
			scmdbuf = "SELECT" & columns & conditionT1 & " ORDER BY T1.[IDELEMENT]"
		ElseIf startRow = 0 Then
			' With maxRows 0, TOP 0 returns no rows.
			scmdbuf = "SELECT TOP " & maxRows.ToString & columns & conditionT1 & " ORDER BY T1.[IDELEMENT]"
		Else
			Dim inner As String = ""
			' inner must be built before the next line changes condition. It filters the skipped
			' keys by the same column.
			If condition.Length > 0 Then inner = " WHERE " & condition
			' The trailing AND lets the filter sit in front of the NOT IN test.
			If condition.Length > 0 Then condition &= " AND "
			' For example, startRow 20 and maxRows 10 take the first 20 matching keys, then the
			' next 10 keys not among them, then full rows for those keys. That gives matches 21 to
			' 30 in IDELEMENT order.
			scmdbuf = "SELECT" & columns & " WHERE T1.[IDELEMENT] IN (SELECT TOP " & maxRows.ToString & " [IDELEMENT] FROM [ELEMENT] (NOLOCK) WHERE " & condition & "[IDELEMENT] NOT IN (SELECT TOP " & startRow.ToString & " [IDELEMENT] FROM [ELEMENT] (NOLOCK)" & inner & " ORDER BY [IDELEMENT]) ORDER BY [IDELEMENT]) ORDER BY T1.[IDELEMENT]"
		End If
		Dim connSelect As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim command As ReadOnlyCommand = connSelect.GetCommand(scmdbuf, False)
		AddParametersELEMENT(command, byColumn, byValue)
		Dim reader As IDataReader = command.FetchData()
		' Reset before the loop, so a read with no rows leaves it 0.
		RcdFoundELEMENT = 0
		' BeginLoadData suspends constraint checks and notifications while the rows are added.
		' EndLoadData turns them back on, and a duplicate key then throws ConstraintException.
		ELEMENTSet.ELEMENT.BeginLoadData()
		Do While command.HasMoreRows
			RcdFoundELEMENT = 1
			rowELEMENT = ELEMENTSet.ELEMENT.NewELEMENTRow()
			' The key is read without a NULL test; every other column stays DBNull when the reader
			' gives NULL.
			rowELEMENT("IDELEMENT") = dsDefault.Db.GetInt32(reader, 0)
			If Not reader.IsDBNull(1) Then rowELEMENT("NAZIVELEMENT") = dsDefault.Db.GetString(reader, 1)
			If Not reader.IsDBNull(2) Then rowELEMENT("IDVRSTAELEMENTA") = dsDefault.Db.GetInt32(reader, 2)
			If Not reader.IsDBNull(3) Then rowELEMENT("IDOSNOVAOSIGURANJA") = dsDefault.Db.GetString(reader, 3)
			If Not reader.IsDBNull(4) Then rowELEMENT("POSTOTAK") = dsDefault.Db.GetDecimal(reader, 4)
			If Not reader.IsDBNull(5) Then rowELEMENT("MOELEMENT") = dsDefault.Db.GetString(reader, 5)
			If Not reader.IsDBNull(6) Then rowELEMENT("POELEMENT") = dsDefault.Db.GetString(reader, 6)
			If Not reader.IsDBNull(7) Then rowELEMENT("MZELEMENT") = dsDefault.Db.GetString(reader, 7)
			If Not reader.IsDBNull(8) Then rowELEMENT("PZELEMENT") = dsDefault.Db.GetString(reader, 8)
			If Not reader.IsDBNull(9) Then rowELEMENT("SIFRAOPISAPLACANJAELEMENT") = dsDefault.Db.GetString(reader, 9)
			If Not reader.IsDBNull(10) Then rowELEMENT("OPISPLACANJAELEMENT") = dsDefault.Db.GetString(reader, 10)
			If Not reader.IsDBNull(11) Then rowELEMENT("POSTAVLJAMZPZSVIMVIRMANIMA") = dsDefault.Db.GetBoolean(reader, 11)
			If Not reader.IsDBNull(12) Then rowELEMENT("ZBRAJASATEUFONDSATI") = dsDefault.Db.GetBoolean(reader, 12)
			If Not reader.IsDBNull(13) Then rowELEMENT("NAZIVVRSTAELEMENT") = dsDefault.Db.GetString(reader, 13)
			If Not reader.IsDBNull(14) Then rowELEMENT("NAZIVOSNOVAOSIGURANJA") = dsDefault.Db.GetString(reader, 14)
			If Not reader.IsDBNull(15) Then rowELEMENT("RAZDOBLJESESMIJEPREKLAPATI") = dsDefault.Db.GetBoolean(reader, 15)
			' The row goes in as Added; the caller's AcceptChanges makes it Unchanged.
			ELEMENTSet.ELEMENT.AddELEMENTRow(rowELEMENT)
			' Read moves to the next row and returns False after the last one, which ends the
			' loop.
			command.HasMoreRows = reader.Read()
		Loop
		ELEMENTSet.ELEMENT.EndLoadData()
		reader.Close()
		dsDefault.CloseConnection(connSelect)
	End Sub

	''' <summary>
	''' A deleted row gives no current values, so its original values are kept in a copy for the DELETE.
	''' </summary>
	Private Sub ReadRowELEMENT()
		' Gx_mode, taken from the row state, tells the concurrency check whether to run.
		Gx_mode = Mode.FromRowState(rowELEMENT.RowState)
		' An Added row has no Original version, and reading one would throw
		' VersionNotFoundException. Its current values are stored instead, but the check skips
		' inserts anyway.
		If (rowELEMENT.RowState <> DataRowState.Added) Then
			m__NAZIVELEMENTOriginal = rowELEMENT("NAZIVELEMENT", DataRowVersion.Original)
			m__IDVRSTAELEMENTAOriginal = rowELEMENT("IDVRSTAELEMENTA", DataRowVersion.Original)
			m__IDOSNOVAOSIGURANJAOriginal = rowELEMENT("IDOSNOVAOSIGURANJA", DataRowVersion.Original)
			m__POSTOTAKOriginal = rowELEMENT("POSTOTAK", DataRowVersion.Original)
			m__MOELEMENTOriginal = rowELEMENT("MOELEMENT", DataRowVersion.Original)
			m__POELEMENTOriginal = rowELEMENT("POELEMENT", DataRowVersion.Original)
			m__MZELEMENTOriginal = rowELEMENT("MZELEMENT", DataRowVersion.Original)
			m__PZELEMENTOriginal = rowELEMENT("PZELEMENT", DataRowVersion.Original)
			m__SIFRAOPISAPLACANJAELEMENTOriginal = rowELEMENT("SIFRAOPISAPLACANJAELEMENT", DataRowVersion.Original)
			m__OPISPLACANJAELEMENTOriginal = rowELEMENT("OPISPLACANJAELEMENT", DataRowVersion.Original)
			m__POSTAVLJAMZPZSVIMVIRMANIMAOriginal = rowELEMENT("POSTAVLJAMZPZSVIMVIRMANIMA", DataRowVersion.Original)
			m__ZBRAJASATEUFONDSATIOriginal = rowELEMENT("ZBRAJASATEUFONDSATI", DataRowVersion.Original)
		Else
			m__NAZIVELEMENTOriginal = rowELEMENT("NAZIVELEMENT")
			m__IDVRSTAELEMENTAOriginal = rowELEMENT("IDVRSTAELEMENTA")
			m__IDOSNOVAOSIGURANJAOriginal = rowELEMENT("IDOSNOVAOSIGURANJA")
			m__POSTOTAKOriginal = rowELEMENT("POSTOTAK")
			m__MOELEMENTOriginal = rowELEMENT("MOELEMENT")
			m__POELEMENTOriginal = rowELEMENT("POELEMENT")
			m__MZELEMENTOriginal = rowELEMENT("MZELEMENT")
			m__PZELEMENTOriginal = rowELEMENT("PZELEMENT")
			m__SIFRAOPISAPLACANJAELEMENTOriginal = rowELEMENT("SIFRAOPISAPLACANJAELEMENT")
			m__OPISPLACANJAELEMENTOriginal = rowELEMENT("OPISPLACANJAELEMENT")
			m__POSTAVLJAMZPZSVIMVIRMANIMAOriginal = rowELEMENT("POSTAVLJAMZPZSVIMVIRMANIMA")
			m__ZBRAJASATEUFONDSATIOriginal = rowELEMENT("ZBRAJASATEUFONDSATI")
		End If
		' Taken before the copy below replaces the field, because the copy is not itself Deleted.
		_Gxremove = (rowELEMENT.RowState = DataRowState.Deleted)
		If _Gxremove Then
			' Only the field is replaced. The table's row stays Deleted, so AcceptChanges still
			' removes it.
			rowELEMENT = CType(DataSetUtil.CloneOriginalDataRow(rowELEMENT), ELEMENTDataSet.ELEMENTRow)
		End If
	End Sub

	''' <summary>
	''' For a change or a deletion the stored row is read under UPDLOCK and compared with the values it
	''' had when it was read; a missing row counts as changed.
	''' </summary>
	Private Sub CheckOptimisticConcurrencyELEMENT()
		If (Gx_mode <> StatementType.Insert) Then
			' UPDLOCK keeps an update lock on the row until the transaction ends, so no other
			' writer can change it between this check and the statement.
			Dim command As ReadWriteCommand = connDefault.GetCommand("SELECT [IDELEMENT], [NAZIVELEMENT], [IDVRSTAELEMENTA], [IDOSNOVAOSIGURANJA], [POSTOTAK], [MOELEMENT], [POELEMENT], [MZELEMENT], [PZELEMENT], [SIFRAOPISAPLACANJAELEMENT], [OPISPLACANJAELEMENT], [POSTAVLJAMZPZSVIMVIRMANIMA], [ZBRAJASATEUFONDSATI] FROM [ELEMENT] (UPDLOCK) WHERE [IDELEMENT] = @IDELEMENT ", False)
			If command.IDbCommand.Parameters.Count = 0 Then
				command.IDbCommand.Parameters.Add(New SqlParameter("@IDELEMENT", SqlDbType.Int))
			End If
			' The key comes from the current row; for a deleted row this is the copy, which holds
			' the original values.
			command.SetParameter(0, rowELEMENT("IDELEMENT"))
			Dim reader As IDataReader = command.FetchData()
			' A locked row ends the save with the "lock" message before any values are compared.
			If command.Locked Then
				reader.Close()
				Throw New ELEMENTDataLockedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "ELEMENT"))
			End If
			' Strings are compared as text and numbers and bits through ChangedValue. The key and
			' the copied name columns are not compared, and a row no longer stored fails the
			' check.
			If Not command.HasMoreRows OrElse _
			   Not StringUtil.ObjectStringEquals(m__NAZIVELEMENTOriginal, dsDefault.Db.GetString(reader, 1)) OrElse _
			   ChangedValue(m__IDVRSTAELEMENTAOriginal, reader, 2) OrElse _
			   Not StringUtil.ObjectStringEquals(m__IDOSNOVAOSIGURANJAOriginal, dsDefault.Db.GetString(reader, 3)) OrElse _
			   ChangedValue(m__POSTOTAKOriginal, reader, 4) OrElse _
			   Not StringUtil.ObjectStringEquals(m__MOELEMENTOriginal, dsDefault.Db.GetString(reader, 5)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__POELEMENTOriginal, dsDefault.Db.GetString(reader, 6)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__MZELEMENTOriginal, dsDefault.Db.GetString(reader, 7)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__PZELEMENTOriginal, dsDefault.Db.GetString(reader, 8)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__SIFRAOPISAPLACANJAELEMENTOriginal, dsDefault.Db.GetString(reader, 9)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__OPISPLACANJAELEMENTOriginal, dsDefault.Db.GetString(reader, 10)) OrElse _
			   ChangedValue(m__POSTAVLJAMZPZSVIMVIRMANIMAOriginal, reader, 11) OrElse _
			   ChangedValue(m__ZBRAJASATEUFONDSATIOriginal, reader, 12) Then
				reader.Close()
				Throw New ELEMENTDataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "ELEMENT"))
			End If
			reader.Close()
		End If
	End Sub

	''' <summary>
	''' True when the stored value differs from the original one; two NULLs are equal.
	''' </summary>
	Private Shared Function ChangedValue(ByVal original As Object, ByVal reader As IDataReader, ByVal index As Integer) As Boolean
		' For example, an original DBNull against a stored 5 gives True, and two NULLs give False.
		If Convert.IsDBNull(original) OrElse reader.IsDBNull(index) Then
			Return Not (Convert.IsDBNull(original) AndAlso reader.IsDBNull(index))
		End If
		' The stored value is converted to the original's type first. A POSTOTAK of 12.5 equals a
		' stored 12.50, because Decimal equality ignores scale.
		Return Not original.Equals(Convert.ChangeType(reader.GetValue(index), original.GetType(), CultureInfo.InvariantCulture))
	End Function

	''' <summary>
	''' Each row referred to must exist; its names are copied into the row. An empty reference is allowed.
	''' </summary>
	Private Sub CheckExtendedTableELEMENT()
		' The lookups run on their own read-only connections with NOLOCK, outside the write
		' transaction.
		If Not rowELEMENT.IsNull("IDVRSTAELEMENTA") Then
			Dim connVRSTAELEMENT As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
			Dim cmVRSTAELEMENT As ReadOnlyCommand = connVRSTAELEMENT.GetCommand("SELECT T2.[NAZIVVRSTAELEMENT] FROM [VRSTAELEMENT] T2 (NOLOCK) WHERE T2.[IDVRSTAELEMENTA] = @IDVRSTAELEMENTA ", False)
			If cmVRSTAELEMENT.IDbCommand.Parameters.Count = 0 Then
				cmVRSTAELEMENT.IDbCommand.Parameters.Add(New SqlParameter("@IDVRSTAELEMENTA", SqlDbType.Int))
			End If
			cmVRSTAELEMENT.SetParameter(0, rowELEMENT("IDVRSTAELEMENTA"))
			Dim VRSTAELEMENTReader As IDataReader = cmVRSTAELEMENT.FetchData()
			' The reader and connection are closed before the throw, so a missing reference leaves
			' nothing open.
			If Not cmVRSTAELEMENT.HasMoreRows Then
				VRSTAELEMENTReader.Close()
				dsDefault.CloseConnection(connVRSTAELEMENT)
				Throw New VRSTAELEMENTForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "VRSTAELEMENT"))
			End If
			' The name is copied into the row so it matches the reference being saved; a NULL name
			' becomes DBNull.
			If VRSTAELEMENTReader.IsDBNull(0) Then rowELEMENT("NAZIVVRSTAELEMENT") = DBNull.Value Else rowELEMENT("NAZIVVRSTAELEMENT") = dsDefault.Db.GetString(VRSTAELEMENTReader, 0)
			VRSTAELEMENTReader.Close()
			dsDefault.CloseConnection(connVRSTAELEMENT)
		Else
			' With no reference, the name is cleared so the row does not keep a stale one.
			rowELEMENT("NAZIVVRSTAELEMENT") = DBNull.Value
		End If
		If Not rowELEMENT.IsNull("IDOSNOVAOSIGURANJA") Then
			Dim connOSNOVAOSIGURANJA As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
			Dim cmOSNOVAOSIGURANJA As ReadOnlyCommand = connOSNOVAOSIGURANJA.GetCommand("SELECT T3.[NAZIVOSNOVAOSIGURANJA], T3.[RAZDOBLJESESMIJEPREKLAPATI] FROM [OSNOVAOSIGURANJA] T3 (NOLOCK) WHERE T3.[IDOSNOVAOSIGURANJA] = @IDOSNOVAOSIGURANJA ", False)
			If cmOSNOVAOSIGURANJA.IDbCommand.Parameters.Count = 0 Then
				' NVarChar of length 2, the same as the IDOSNOVAOSIGURANJA parameter of INSERT and
				' UPDATE.
				cmOSNOVAOSIGURANJA.IDbCommand.Parameters.Add(New SqlParameter("@IDOSNOVAOSIGURANJA", SqlDbType.NVarChar, 2))
			End If
			cmOSNOVAOSIGURANJA.SetParameter(0, rowELEMENT("IDOSNOVAOSIGURANJA"))
			Dim OSNOVAOSIGURANJAReader As IDataReader = cmOSNOVAOSIGURANJA.FetchData()
			If Not cmOSNOVAOSIGURANJA.HasMoreRows Then
				OSNOVAOSIGURANJAReader.Close()
				dsDefault.CloseConnection(connOSNOVAOSIGURANJA)
				Throw New OSNOVAOSIGURANJAForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "OSNOVAOSIGURANJA"))
			End If
			If OSNOVAOSIGURANJAReader.IsDBNull(0) Then rowELEMENT("NAZIVOSNOVAOSIGURANJA") = DBNull.Value Else rowELEMENT("NAZIVOSNOVAOSIGURANJA") = dsDefault.Db.GetString(OSNOVAOSIGURANJAReader, 0)
			If OSNOVAOSIGURANJAReader.IsDBNull(1) Then rowELEMENT("RAZDOBLJESESMIJEPREKLAPATI") = DBNull.Value Else rowELEMENT("RAZDOBLJESESMIJEPREKLAPATI") = dsDefault.Db.GetBoolean(OSNOVAOSIGURANJAReader, 1)
			OSNOVAOSIGURANJAReader.Close()
			dsDefault.CloseConnection(connOSNOVAOSIGURANJA)
		Else
			rowELEMENT("NAZIVOSNOVAOSIGURANJA") = DBNull.Value
			rowELEMENT("RAZDOBLJESESMIJEPREKLAPATI") = DBNull.Value
		End If
	End Sub

	Private Sub InsertELEMENT()
		' For an insert, Gx_mode is Insert, so this returns at once. The references are still
		' checked before anything is written.
		CheckOptimisticConcurrencyELEMENT()
		CheckExtendedTableELEMENT()
		' Only ELEMENT's own columns are stored; the name columns exist only in the data set.
		Dim command As ReadWriteCommand = connDefault.GetCommand("INSERT INTO [ELEMENT] ([IDELEMENT], [NAZIVELEMENT], [IDVRSTAELEMENTA], [IDOSNOVAOSIGURANJA], [POSTOTAK], [MOELEMENT], [POELEMENT], [MZELEMENT], [PZELEMENT], [SIFRAOPISAPLACANJAELEMENT], [OPISPLACANJAELEMENT], [POSTAVLJAMZPZSVIMVIRMANIMA], [ZBRAJASATEUFONDSATI]) VALUES (@IDELEMENT, @NAZIVELEMENT, @IDVRSTAELEMENTA, @IDOSNOVAOSIGURANJA, @POSTOTAK, @MOELEMENT, @POELEMENT, @MZELEMENT, @PZELEMENT, @SIFRAOPISAPLACANJAELEMENT, @OPISPLACANJAELEMENT, @POSTAVLJAMZPZSVIMVIRMANIMA, @ZBRAJASATEUFONDSATI)", False)
		' SetParameter works by position, so the order here must match indexes 0 to 12 below.
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDELEMENT", SqlDbType.Int))
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVELEMENT", SqlDbType.NVarChar, 50))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDVRSTAELEMENTA", SqlDbType.Int))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDOSNOVAOSIGURANJA", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@POSTOTAK", SqlDbType.Decimal))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MOELEMENT", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@POELEMENT", SqlDbType.NVarChar, 22))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MZELEMENT", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PZELEMENT", SqlDbType.NVarChar, 22))
			command.IDbCommand.Parameters.Add(New SqlParameter("@SIFRAOPISAPLACANJAELEMENT", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@OPISPLACANJAELEMENT", SqlDbType.NVarChar, 36))
			command.IDbCommand.Parameters.Add(New SqlParameter("@POSTAVLJAMZPZSVIMVIRMANIMA", SqlDbType.Bit))
			command.IDbCommand.Parameters.Add(New SqlParameter("@ZBRAJASATEUFONDSATI", SqlDbType.Bit))
		End If
		command.SetParameter(0, rowELEMENT("IDELEMENT"))
		command.SetParameter(1, rowELEMENT("NAZIVELEMENT"))
		command.SetParameter(2, rowELEMENT("IDVRSTAELEMENTA"))
		command.SetParameter(3, rowELEMENT("IDOSNOVAOSIGURANJA"))
		command.SetParameter(4, rowELEMENT("POSTOTAK"))
		command.SetParameter(5, rowELEMENT("MOELEMENT"))
		command.SetParameter(6, rowELEMENT("POELEMENT"))
		command.SetParameter(7, rowELEMENT("MZELEMENT"))
		command.SetParameter(8, rowELEMENT("PZELEMENT"))
		command.SetParameter(9, rowELEMENT("SIFRAOPISAPLACANJAELEMENT"))
		command.SetParameter(10, rowELEMENT("OPISPLACANJAELEMENT"))
		command.SetParameter(11, rowELEMENT("POSTAVLJAMZPZSVIMVIRMANIMA"))
		command.SetParameter(12, rowELEMENT("ZBRAJASATEUFONDSATI"))
		command.ExecuteStmt()
		' A key already stored is reported as ELEMENTDuplicateKeyException with the "noupdate"
		' message, and Update then rolls back.
		If command.DupKey Then
			Throw New ELEMENTDuplicateKeyException(resourceManager.GetString("noupdate"))
		End If
	End Sub

	Private Sub UpdateELEMENT()
		CheckOptimisticConcurrencyELEMENT()
		CheckExtendedTableELEMENT()
		' The row's existence was confirmed under UPDLOCK just before, so the affected-row count
		' is not checked.
		Dim command As ReadWriteCommand = connDefault.GetCommand("UPDATE [ELEMENT] SET [NAZIVELEMENT]=@NAZIVELEMENT, [IDVRSTAELEMENTA]=@IDVRSTAELEMENTA, [IDOSNOVAOSIGURANJA]=@IDOSNOVAOSIGURANJA, [POSTOTAK]=@POSTOTAK, [MOELEMENT]=@MOELEMENT, [POELEMENT]=@POELEMENT, [MZELEMENT]=@MZELEMENT, [PZELEMENT]=@PZELEMENT, [SIFRAOPISAPLACANJAELEMENT]=@SIFRAOPISAPLACANJAELEMENT, [OPISPLACANJAELEMENT]=@OPISPLACANJAELEMENT, [POSTAVLJAMZPZSVIMVIRMANIMA]=@POSTAVLJAMZPZSVIMVIRMANIMA, [ZBRAJASATEUFONDSATI]=@ZBRAJASATEUFONDSATI WHERE [IDELEMENT] = @IDELEMENT", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVELEMENT", SqlDbType.NVarChar, 50))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDVRSTAELEMENTA", SqlDbType.Int))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDOSNOVAOSIGURANJA", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@POSTOTAK", SqlDbType.Decimal))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MOELEMENT", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@POELEMENT", SqlDbType.NVarChar, 22))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MZELEMENT", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PZELEMENT", SqlDbType.NVarChar, 22))
			command.IDbCommand.Parameters.Add(New SqlParameter("@SIFRAOPISAPLACANJAELEMENT", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@OPISPLACANJAELEMENT", SqlDbType.NVarChar, 36))
			command.IDbCommand.Parameters.Add(New SqlParameter("@POSTAVLJAMZPZSVIMVIRMANIMA", SqlDbType.Bit))
			command.IDbCommand.Parameters.Add(New SqlParameter("@ZBRAJASATEUFONDSATI", SqlDbType.Bit))
			' IDELEMENT comes last here, to match index 12 and the WHERE clause. A new column
			' needs a parameter and an index added in both lists.
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDELEMENT", SqlDbType.Int))
		End If
		command.SetParameter(0, rowELEMENT("NAZIVELEMENT"))
		command.SetParameter(1, rowELEMENT("IDVRSTAELEMENTA"))
		command.SetParameter(2, rowELEMENT("IDOSNOVAOSIGURANJA"))
		command.SetParameter(3, rowELEMENT("POSTOTAK"))
		command.SetParameter(4, rowELEMENT("MOELEMENT"))
		command.SetParameter(5, rowELEMENT("POELEMENT"))
		command.SetParameter(6, rowELEMENT("MZELEMENT"))
		command.SetParameter(7, rowELEMENT("PZELEMENT"))
		command.SetParameter(8, rowELEMENT("SIFRAOPISAPLACANJAELEMENT"))
		command.SetParameter(9, rowELEMENT("OPISPLACANJAELEMENT"))
		command.SetParameter(10, rowELEMENT("POSTAVLJAMZPZSVIMVIRMANIMA"))
		command.SetParameter(11, rowELEMENT("ZBRAJASATEUFONDSATI"))
		command.SetParameter(12, rowELEMENT("IDELEMENT"))
		command.ExecuteStmt()
	End Sub

	''' <summary>
	''' A row still referred to elsewhere is not deleted: the database refuses it and the table that
	''' refers to it is named in the exception.
	''' </summary>
	Private Sub Delete()
		' Set here so the concurrency check runs whatever mode the row state gave.
		Gx_mode = StatementType.Delete
		' No reference check: nothing in the deleted row is stored.
		CheckOptimisticConcurrencyELEMENT()
		Dim command As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [ELEMENT] WHERE [IDELEMENT] = @IDELEMENT", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDELEMENT", SqlDbType.Int))
		End If
		' With this mask, a foreign-key refusal is read from ForeignKeyError after ExecuteStmt.
		command.ErrorMask = ErrorMask.ForeignKey
		command.SetParameter(0, rowELEMENT("IDELEMENT"))
		command.ExecuteStmt()
		If command.ForeignKeyError Then
			' Looks up which table still refers to the row, so the exception can name it.
			CheckDeleteErrorsELEMENT()
		End If
	End Sub

	''' <summary>
	''' The tables are looked at in this order and the first that refers to the row is reported.
	''' </summary>
	Private Sub CheckDeleteErrorsELEMENT()
		Dim connOBRACUN2IDELEMENT As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		' TOP 1 is enough, because only whether a referring row exists matters.
		Dim commandOBRACUN2IDELEMENT As ReadOnlyCommand = connOBRACUN2IDELEMENT.GetCommand("SELECT TOP 1 [IDELEMENT] FROM [OBRACUN2] (NOLOCK) WHERE [IDELEMENT] = @IDELEMENT ", False)
		If commandOBRACUN2IDELEMENT.IDbCommand.Parameters.Count = 0 Then
			commandOBRACUN2IDELEMENT.IDbCommand.Parameters.Add(New SqlParameter("@IDELEMENT", SqlDbType.Int))
		End If
		commandOBRACUN2IDELEMENT.SetParameter(0, rowELEMENT("IDELEMENT"))
		Dim readerOBRACUN2IDELEMENT As IDataReader = commandOBRACUN2IDELEMENT.FetchData()
		Dim foundOBRACUN2IDELEMENT As Boolean = commandOBRACUN2IDELEMENT.HasMoreRows
		readerOBRACUN2IDELEMENT.Close()
		' The reader and connection are closed before any throw, for each of the two lookups.
		dsDefault.CloseConnection(connOBRACUN2IDELEMENT)
		If foundOBRACUN2IDELEMENT Then
			' String.Format without a provider uses the current culture, unlike the other
			' messages, which pass InvariantCulture.
			Throw New OBRACUN2InvalidDeleteException(String.Format(resourceManager.GetString("del"), "OBRACUN2"))
		End If
		Dim connRADNIK1ELEMENTZADUZENJEIDELEMENT As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		' RADNIK1 refers to the element through its column ELEMENTZADUZENJEIDELEMENT, not through
		' IDELEMENT.
		Dim commandRADNIK1ELEMENTZADUZENJEIDELEMENT As ReadOnlyCommand = connRADNIK1ELEMENTZADUZENJEIDELEMENT.GetCommand("SELECT TOP 1 [ELEMENTZADUZENJEIDELEMENT] FROM [RADNIK1] (NOLOCK) WHERE [ELEMENTZADUZENJEIDELEMENT] = @IDELEMENT ", False)
		If commandRADNIK1ELEMENTZADUZENJEIDELEMENT.IDbCommand.Parameters.Count = 0 Then
			commandRADNIK1ELEMENTZADUZENJEIDELEMENT.IDbCommand.Parameters.Add(New SqlParameter("@IDELEMENT", SqlDbType.Int))
		End If
		commandRADNIK1ELEMENTZADUZENJEIDELEMENT.SetParameter(0, rowELEMENT("IDELEMENT"))
		Dim readerRADNIK1ELEMENTZADUZENJEIDELEMENT As IDataReader = commandRADNIK1ELEMENTZADUZENJEIDELEMENT.FetchData()
		Dim foundRADNIK1ELEMENTZADUZENJEIDELEMENT As Boolean = commandRADNIK1ELEMENTZADUZENJEIDELEMENT.HasMoreRows
		readerRADNIK1ELEMENTZADUZENJEIDELEMENT.Close()
		dsDefault.CloseConnection(connRADNIK1ELEMENTZADUZENJEIDELEMENT)
		If foundRADNIK1ELEMENTZADUZENJEIDELEMENT Then
			Throw New RADNIK1InvalidDeleteException(String.Format(resourceManager.GetString("del"), "RADNIK1"))
		End If
	End Sub

	Protected Sub Cleanup()
		' The store is rebuilt by the next InitializeMembers, so nothing opened here lasts past
		' one public call.
		dsDefault.Dispose()
	End Sub

	''' <summary>
	''' A transaction placed in the thread's "_Vallevan_Transaction" slot is used when none was set.
	''' </summary>
	Private Sub Initialize()
		' One shared resource manager supplies the message formats "inex", "lock", "waschg",
		' "noupdate", "nulldset" and "del".
		resourceManager = Vallevan.Utils.ResourceManager.Instance
		RcdFoundELEMENT = 0
		_Gxremove = False
		scmdbuf = ""
		' GetNamedDataSlot creates the slot if it is missing, and GetData gives Nothing when
		' nothing was stored, so Transaction then stays Nothing. A transaction set earlier is kept
		' across calls.
		If (Transaction Is Nothing) Then
			Transaction = CType(Thread.GetData(Thread.GetNamedDataSlot("_Vallevan_Transaction")), IDbTransaction)
		End If
	End Sub

	''' <summary>
	''' Thrown by Fill(dataSet, iDELEMENT) when no row has the key; catching the base class catches
	''' it too.
	''' </summary>
	Public Class ELEMENTNotFoundException
		Inherits Vallevan.DataNotFoundException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown when the concurrency check finds the stored row locked.
	''' </summary>
	Public Class ELEMENTDataLockedException
		Inherits Vallevan.DataLockedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown when the stored row is missing or differs from the values read.
	''' </summary>
	Public Class ELEMENTDataChangedException
		Inherits Vallevan.DataChangedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown when the INSERT meets a key already stored.
	''' </summary>
	Public Class ELEMENTDuplicateKeyException
		Inherits Vallevan.DuplicateKeyException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown when the IDVRSTAELEMENTA of a saved row names no VRSTAELEMENT row.
	''' </summary>
	Public Class VRSTAELEMENTForeignKeyNotFoundException
		Inherits Vallevan.ForeignKeyNotFoundException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown when the IDOSNOVAOSIGURANJA of a saved row names no OSNOVAOSIGURANJA row.
	''' </summary>
	Public Class OSNOVAOSIGURANJAForeignKeyNotFoundException
		Inherits Vallevan.ForeignKeyNotFoundException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown when a deleted element is still referred to from OBRACUN2.
	''' </summary>
	Public Class OBRACUN2InvalidDeleteException
		Inherits Vallevan.InvalidDeleteException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown when a deleted element is still referred to from RADNIK1.
	''' </summary>
	Public Class RADNIK1InvalidDeleteException
		Inherits Vallevan.InvalidDeleteException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class
End Class
