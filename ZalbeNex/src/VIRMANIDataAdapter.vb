Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Threading

Imports Vallevan.Data
Imports Vallevan.Utils

''' <summary>
''' Reads and writes the VIRMANI table (Virmani).
''' Every public call opens its own DataStore and releases it in Cleanup.
''' </summary>
Public Class VIRMANIDataAdapter
	Inherits MarshalByRefObject
	Implements IDataAdapter, IVIRMANIDataAdapter

	''' <summary>
	''' The data set being filled or saved. InitializeMembers first sets it to a new empty set, and
	''' each fill or save then replaces that with the caller's set.
	''' </summary>
	Public VIRMANISet As VIRMANIDataSet
	''' <summary>
	''' Update passes this to GetReadWriteConnection. When it is Nothing, Initialize tries to take a
	''' transaction from the thread's named slot.
	''' </summary>
	Public daCurrentTransaction As IDbTransaction
	''' <summary>
	''' The row currently being loaded or saved, shared by LoadDataVIRMANI, ReadRowVIRMANI and the
	''' insert, update, delete and check helpers. For a deleted row it is replaced by a copy that
	''' holds the original values.
	''' </summary>
	Public rowVIRMANI As VIRMANIDataSet.VIRMANIRow

	''' <summary>
	''' Set to 0 before a read and to 1 as soon as one row is read. FillByIDVIRMAN turns it into its
	''' Boolean result.
	''' </summary>
	Private RcdFoundVIRMANI As Short
	Private scmdbuf As String
	''' <summary>
	''' True while the current row is a deleted one, which sends Update to Delete instead of
	''' UpdateVIRMANI.
	''' </summary>
	Private _Gxremove As Boolean
	Private dsDefault As DataStore
	Private resourceManager As System.Resources.ResourceManager
	Private connDefault As ReadWriteConnection
	''' <summary>
	''' The statement kind of the current row. The concurrency check is skipped only when this is
	''' Insert.
	''' </summary>
	Private Gx_mode As StatementType
	''' <summary>
	''' These fields hold the values the current row had when it was read, or its current values for
	''' a new row. CheckOptimisticConcurrencyVIRMANI compares them one by one with the stored row.
	''' </summary>
	Private m__SIFRAOBRACUNAVIRMANOriginal As Object
	Private m__PLA1Original As Object
	Private m__PLA2Original As Object
	Private m__PLA3Original As Object
	Private m__BROJRACUNAPLAOriginal As Object
	Private m__MODELZADUZENJAOriginal As Object
	Private m__POZIVZADUZENJAOriginal As Object
	Private m__PRI1Original As Object
	Private m__PRI2Original As Object
	Private m__PRI3Original As Object
	Private m__BROJRACUNAPRIOriginal As Object
	Private m__MODELODOBRENJAOriginal As Object
	Private m__POZIVODOBRENJAOriginal As Object
	Private m__SIFRAOPISAPLACANJAVIRMANOriginal As Object
	Private m__OPISPLACANJAVIRMANOriginal As Object
	Private m__DATUMVALUTEOriginal As Object
	Private m__DATUMPODNOSENJAOriginal As Object
	Private m__IZVORDOKUMENTAOriginal As Object
	Private m__OZNACENOriginal As Object
	Private m__IZNOSOriginal As Object
	Private m__NAMJENAOriginal As Object
	Private m__HUB3_SIFRANAMJENEOriginal As Object
	Private m__HUB3_HITNOOriginal As Object
	Private m__SIFRAVRSTEOSOBNOGPRIMANJAOriginal As Object

	Private Sub InitializeMembers()
		VIRMANISet = New VIRMANIDataSet()
		Initialize()
		' Each call gets a new data store, and the Cleanup at the end of each public call disposes
		' it, so the adapter holds no open store between calls.
		dsDefault = New DataStore(New SqlServerHandler(), Configuration.ConnectionString)
	End Sub

#Region "IDataAdapter"

	Public Property Transaction() As IDbTransaction
		Get
			Return daCurrentTransaction
		End Get
		Set(ByVal Value As IDbTransaction)
			' Only Update uses this transaction. Fills and counts open their own read-only
			' connections.
			daCurrentTransaction = Value
		End Set
	End Property

	Public Property MissingMappingAction() As MissingMappingAction Implements IDataAdapter.MissingMappingAction
		Get
			' The getter always returns Passthrough and the setter keeps nothing, so assigning
			' another action has no effect.
			Return System.Data.MissingMappingAction.Passthrough
		End Get
		Set(ByVal Value As MissingMappingAction)
		End Set
	End Property

	Public Property MissingSchemaAction() As MissingSchemaAction Implements IDataAdapter.MissingSchemaAction
		Get
			' Ignore is always reported here, and the setter keeps nothing.
			Return System.Data.MissingSchemaAction.Ignore
		End Get
		Set(ByVal Value As MissingSchemaAction)
		End Set
	End Property

	Public ReadOnly Property TableMappings() As ITableMappingCollection Implements IDataAdapter.TableMappings
		Get
			' A new empty collection is returned on each read, so mappings added to it are not
			' kept.
			Return New System.Data.Common.DataTableMappingCollection()
		End Get
	End Property

	Public Overridable Function FillSchema(ByVal dataSet As DataSet, ByVal schemaType As SchemaType) As DataTable() Implements IDataAdapter.FillSchema
		' No schema is read from the database, whatever schemaType is. The method only copies the
		' set's existing tables into an array, and an empty set gives an empty array.
		Dim tables(dataSet.Tables.Count - 1) As DataTable
		dataSet.Tables.CopyTo(tables, 0)
		Return tables
	End Function

	Public Overridable Function GetFillParameters() As IDataParameter() Implements IDataAdapter.GetFillParameters
		' Fills take no parameters from this list. The key of a keyed fill is passed as a method
		' argument instead.
		Return New IDataParameter() {}
	End Function

	''' <summary>
	''' Returns False when no row has this key.
	''' </summary>
	Public Overridable Function FillByIDVIRMAN(ByVal dataSet As VIRMANIDataSet, ByVal iDVIRMAN As Integer) As Boolean Implements IVIRMANIDataAdapter.FillByIDVIRMAN
		InitializeMembers()
		' The caller's set replaces the empty one InitializeMembers made, so the rows are added
		' straight to it.
		VIRMANISet = dataSet
		Try
			' A maxRows of -1 selects the unpaged query, so every row with this key is read.
			LoadDataVIRMANI("IDVIRMAN", iDVIRMAN, 0, -1)
			' Loaded rows are marked Unchanged, so a later Update does not write them back.
			dataSet.AcceptChanges()
		Finally
			' Because this is in Finally, the data store is disposed even when the read throws.
			Cleanup()
		End Try
		Return (RcdFoundVIRMANI <> 0)
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As VIRMANIDataSet, ByVal iDVIRMAN As Integer) As Integer Implements IVIRMANIDataAdapter.Fill
		' A missing key becomes an exception here, while FillByIDVIRMAN itself only returns False.
		If Not FillByIDVIRMAN(dataSet, iDVIRMAN) Then
			' The "inex" resource text is formatted with the table name.
			Throw New VIRMANINotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "VIRMANI"))
		End If
		' The result is 0 however many rows were read.
		Return 0
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As VIRMANIDataSet) As Integer Implements IVIRMANIDataAdapter.Fill
		' A startRow of 0 with a maxRows of -1 reads the whole table in key order.
		Return FillPage(dataSet, 0, -1)
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Fill, IVIRMANIDataAdapter.Fill
		' The cast throws InvalidCastException when a DataSet of another type is passed.
		Return Fill(CType(dataSet, VIRMANIDataSet))
	End Function

	''' <summary>
	''' startRow rows are skipped and at most maxRows read, in key order; a negative maxRows reads all.
	''' </summary>
	Public Overridable Function FillPage(ByVal dataSet As VIRMANIDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IVIRMANIDataAdapter.FillPage
		InitializeMembers()
		VIRMANISet = dataSet
		Try
			' Passing Nothing as byColumn leaves the WHERE condition empty, so only startRow and
			' maxRows narrow the read.
			LoadDataVIRMANI(Nothing, Nothing, startRow, maxRows)
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		' Returns 0 regardless of how many rows were added.
		Return 0
	End Function

	Public Overridable Function GetRecordCount() As Integer Implements IVIRMANIDataAdapter.GetRecordCount
		InitializeMembers()
		Dim connCount As ReadOnlyConnection = Nothing
		Try
			connCount = dsDefault.GetReadOnlyConnection()
			' NOLOCK reads without waiting for other sessions' locks, so the count can include
			' rows that are not yet committed.
			Dim command As ReadOnlyCommand = connCount.GetCommand("SELECT COUNT(*) FROM [VIRMANI] (NOLOCK)", False)
			Dim reader As IDataReader = command.FetchData()
			Dim recordCount As Integer = 0
			' An empty result or a NULL count leaves the result at 0.
			If command.HasMoreRows AndAlso Not reader.IsDBNull(0) Then recordCount = dsDefault.Db.GetInt32(reader, 0)
			reader.Close()
			Return recordCount
		Finally
			' The connection is closed before the data store is disposed.
			dsDefault.CloseConnection(connCount)
			Cleanup()
		End Try
	End Function

	''' <summary>
	''' All changed rows are written in one transaction; any exception rolls back every row and leaves
	''' the row states as they were.
	''' </summary>
	Public Overridable Overloads Function Update(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Update, IVIRMANIDataAdapter.Update
		InitializeMembers()
		' The connection uses daCurrentTransaction when one is set. It is obtained before the null
		' check, which is why the Else branch below must also run Cleanup.
		connDefault = dsDefault.GetReadWriteConnection(daCurrentTransaction)
		VIRMANISet = CType(dataSet, VIRMANIDataSet)
		' A set of Nothing leads to the Else branch, which disposes the store and then throws
		' ArgumentException with the "nulldset" text.
		If (Not (VIRMANISet) Is Nothing) Then
			Try
				' The Commit after the loop and the Rollback in Catch both act on the transaction
				' begun here.
				connDefault.BeginTransaction()
				' The loop variable is the field rowVIRMANI, so every helper called below sees the
				' current row through it. ReadRowVIRMANI may replace that field with a copy
				' without disturbing the enumeration.
				For Each rowVIRMANI In VIRMANISet.VIRMANI
					' Only rows that Helpers.IsRowChanged reports as changed are written.
					If (Helpers.IsRowChanged(rowVIRMANI)) Then
						' This must run before the branch: it fills _Gxremove and the
						' original-value fields that the branch and the concurrency check rely on.
						ReadRowVIRMANI()
						' Added rows are tested before _Gxremove, deleted rows go to Delete, and
						' every other changed row goes to UpdateVIRMANI.
						If (rowVIRMANI.RowState = DataRowState.Added) Then
							InsertVIRMANI()
						ElseIf _Gxremove Then
							Delete()
						Else
							UpdateVIRMANI()
						End If
					End If
				Next
				' Commit comes before AcceptChanges, so rows are marked Unchanged, and deleted
				' rows are removed from the set, only after the database has kept the writes.
				connDefault.Commit()
				dataSet.AcceptChanges()
			Catch ex As Exception
				' Any exception from a helper, including the locked, changed, duplicate-key and
				' invalid-delete exceptions, rolls back the transaction and is rethrown unchanged.
				connDefault.Rollback()
				Throw
			Finally
				Me.Cleanup()
			End Try
		Else
			Me.Cleanup()
			Throw New ArgumentException(resourceManager.GetString("nulldset"))
		End If
		' Returns 0 whatever the number of rows written.
		Return 0
	End Function

#End Region

	''' <summary>
	''' The WHERE condition of a read: by one column when one is given.
	''' </summary>
	Private Function ConditionVIRMANI(ByVal byColumn As String, ByVal prefix As String) As String
		Dim condition As String = ""
		' Example: byColumn "IDVIRMAN" with prefix "T1." gives "T1.[IDVIRMAN] = @IDVIRMAN", while
		' Nothing gives an empty string. The column name goes into the SQL text as written.
		If byColumn IsNot Nothing Then condition = prefix & "[" & byColumn & "] = @" & byColumn
		Return condition
	End Function

	Private Sub AddParametersVIRMANI(ByVal command As ReadOnlyCommand, ByVal byColumn As String, ByVal byValue As Object)
		' The parameter is named after the column. Because no SqlDbType is given, its type is
		' inferred from byValue.
		If command.IDbCommand.Parameters.Count = 0 Then
			If byColumn IsNot Nothing Then command.IDbCommand.Parameters.Add(New SqlParameter("@" & byColumn, byValue))
		End If
		' This is the only parameter, so index 0 sets the key value whether the command is new or
		' already carries the parameter.
		If byColumn IsNot Nothing Then command.SetParameter(0, byValue)
	End Sub

	''' <summary>
	''' For a later page the nested TOP queries drop the first startRow keys, then take the next maxRows.
	''' </summary>
	Private Sub LoadDataVIRMANI(ByVal byColumn As String, ByVal byValue As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
		Dim condition As String = ConditionVIRMANI(byColumn, "")
		Dim conditionT1 As String = ConditionVIRMANI(byColumn, "T1.")
		' The prefixed form goes into the outer query. The bare form in condition is used by the
		' paging subqueries, which read VIRMANI without the T1 alias.
		If conditionT1.Length > 0 Then conditionT1 = " WHERE " & conditionT1
		Dim columns As String = " T1.[IDVIRMAN], T1.[SIFRAOBRACUNAVIRMAN], T1.[PLA1], T1.[PLA2], T1.[PLA3], T1.[BROJRACUNAPLA], T1.[MODELZADUZENJA], T1.[POZIVZADUZENJA], T1.[PRI1], T1.[PRI2], T1.[PRI3], T1.[BROJRACUNAPRI], T1.[MODELODOBRENJA], T1.[POZIVODOBRENJA], T1.[SIFRAOPISAPLACANJAVIRMAN], T1.[OPISPLACANJAVIRMAN], T1.[DATUMVALUTE], T1.[DATUMPODNOSENJA], T1.[IZVORDOKUMENTA], T1.[OZNACEN], T1.[IZNOS], T1.[NAMJENA], T1.[HUB3_SIFRANAMJENE], T1.[HUB3_HITNO], T1.[SIFRAVRSTEOSOBNOGPRIMANJA] FROM [VIRMANI] T1 (NOLOCK)"
		' A negative maxRows means no limit, so startRow is ignored in this branch.
		If maxRows < 0 Then
			scmdbuf = "SELECT" & columns & conditionT1 & " ORDER BY T1.[IDVIRMAN]"
		ElseIf startRow = 0 Then
			' First page example: startRow 0 and maxRows 10 give SELECT TOP 10 ... ORDER BY
			' T1.[IDVIRMAN].
			scmdbuf = "SELECT TOP " & maxRows.ToString & columns & conditionT1 & " ORDER BY T1.[IDVIRMAN]"
		Else
			Dim inner As String = ""
			If condition.Length > 0 Then inner = " WHERE " & condition
			If condition.Length > 0 Then condition &= " AND "
			' Example: for startRow 20 and maxRows 10, the innermost query takes the 20 lowest
			' keys, the middle query takes the 10 lowest keys not among them, and the outer query
			' reads the full rows for the 21st to 30th keys in key order. With a byColumn
			' condition, both subqueries apply it, so the skipped and taken keys come only from
			' matching rows.
			scmdbuf = "SELECT" & columns & " WHERE T1.[IDVIRMAN] IN (SELECT TOP " & maxRows.ToString & " [IDVIRMAN] FROM [VIRMANI] (NOLOCK) WHERE " & condition & "[IDVIRMAN] NOT IN (SELECT TOP " & startRow.ToString & " [IDVIRMAN] FROM [VIRMANI] (NOLOCK)" & inner & " ORDER BY [IDVIRMAN]) ORDER BY [IDVIRMAN]) ORDER BY T1.[IDVIRMAN]"
		End If
		Dim connSelect As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim command As ReadOnlyCommand = connSelect.GetCommand(scmdbuf, False)
		' The parameter is bound after the text is fixed. The text holds @byColumn only where
		' ConditionVIRMANI put it.
		AddParametersVIRMANI(command, byColumn, byValue)
		' The loop below uses the current row before it calls reader.Read, so FetchData leaves the
		' reader on the first row and sets HasMoreRows for it.
		Dim reader As IDataReader = command.FetchData()
		RcdFoundVIRMANI = 0
		' BeginLoadData suspends notifications, index maintenance and constraints while rows are
		' added. EndLoadData turns them back on and checks the constraints at that point.
		VIRMANISet.VIRMANI.BeginLoadData()
		Do While command.HasMoreRows
			RcdFoundVIRMANI = 1
			rowVIRMANI = VIRMANISet.VIRMANI.NewVIRMANIRow()
			' The key is read without a null test. Every other column is copied only when it is
			' not NULL, so a NULL column leaves the new row's value as DBNull.
			rowVIRMANI("IDVIRMAN") = dsDefault.Db.GetInt32(reader, 0)
			If Not reader.IsDBNull(1) Then rowVIRMANI("SIFRAOBRACUNAVIRMAN") = dsDefault.Db.GetString(reader, 1)
			If Not reader.IsDBNull(2) Then rowVIRMANI("PLA1") = dsDefault.Db.GetString(reader, 2)
			If Not reader.IsDBNull(3) Then rowVIRMANI("PLA2") = dsDefault.Db.GetString(reader, 3)
			If Not reader.IsDBNull(4) Then rowVIRMANI("PLA3") = dsDefault.Db.GetString(reader, 4)
			If Not reader.IsDBNull(5) Then rowVIRMANI("BROJRACUNAPLA") = dsDefault.Db.GetString(reader, 5)
			If Not reader.IsDBNull(6) Then rowVIRMANI("MODELZADUZENJA") = dsDefault.Db.GetString(reader, 6)
			If Not reader.IsDBNull(7) Then rowVIRMANI("POZIVZADUZENJA") = dsDefault.Db.GetString(reader, 7)
			If Not reader.IsDBNull(8) Then rowVIRMANI("PRI1") = dsDefault.Db.GetString(reader, 8)
			If Not reader.IsDBNull(9) Then rowVIRMANI("PRI2") = dsDefault.Db.GetString(reader, 9)
			If Not reader.IsDBNull(10) Then rowVIRMANI("PRI3") = dsDefault.Db.GetString(reader, 10)
			If Not reader.IsDBNull(11) Then rowVIRMANI("BROJRACUNAPRI") = dsDefault.Db.GetString(reader, 11)
			If Not reader.IsDBNull(12) Then rowVIRMANI("MODELODOBRENJA") = dsDefault.Db.GetString(reader, 12)
			If Not reader.IsDBNull(13) Then rowVIRMANI("POZIVODOBRENJA") = dsDefault.Db.GetString(reader, 13)
			If Not reader.IsDBNull(14) Then rowVIRMANI("SIFRAOPISAPLACANJAVIRMAN") = dsDefault.Db.GetString(reader, 14)
			If Not reader.IsDBNull(15) Then rowVIRMANI("OPISPLACANJAVIRMAN") = dsDefault.Db.GetString(reader, 15)
			' The date, bit and decimal columns use typed getters. The IsDBNull tests keep those
			' getters from reading a NULL.
			If Not reader.IsDBNull(16) Then rowVIRMANI("DATUMVALUTE") = dsDefault.Db.GetDateTime(reader, 16)
			If Not reader.IsDBNull(17) Then rowVIRMANI("DATUMPODNOSENJA") = dsDefault.Db.GetDateTime(reader, 17)
			If Not reader.IsDBNull(18) Then rowVIRMANI("IZVORDOKUMENTA") = dsDefault.Db.GetString(reader, 18)
			If Not reader.IsDBNull(19) Then rowVIRMANI("OZNACEN") = dsDefault.Db.GetBoolean(reader, 19)
			If Not reader.IsDBNull(20) Then rowVIRMANI("IZNOS") = dsDefault.Db.GetDecimal(reader, 20)
			If Not reader.IsDBNull(21) Then rowVIRMANI("NAMJENA") = dsDefault.Db.GetString(reader, 21)
			If Not reader.IsDBNull(22) Then rowVIRMANI("HUB3_SIFRANAMJENE") = dsDefault.Db.GetString(reader, 22)
			If Not reader.IsDBNull(23) Then rowVIRMANI("HUB3_HITNO") = dsDefault.Db.GetBoolean(reader, 23)
			If Not reader.IsDBNull(24) Then rowVIRMANI("SIFRAVRSTEOSOBNOGPRIMANJA") = dsDefault.Db.GetString(reader, 24)
			VIRMANISet.VIRMANI.AddVIRMANIRow(rowVIRMANI)
			' HasMoreRows is advanced by hand. When Read returns False, the loop ends with the
			' last row already added.
			command.HasMoreRows = reader.Read()
		Loop
		VIRMANISet.VIRMANI.EndLoadData()
		reader.Close()
		dsDefault.CloseConnection(connSelect)
	End Sub

	''' <summary>
	''' A deleted row gives no current values, so its original values are kept in a copy for the DELETE.
	''' </summary>
	Private Sub ReadRowVIRMANI()
		' Gx_mode takes its statement kind from the row state through Mode.FromRowState.
		Gx_mode = Mode.FromRowState(rowVIRMANI.RowState)
		' An Added row has no Original version, and reading one throws, so its current values are
		' stored instead.
		If (rowVIRMANI.RowState <> DataRowState.Added) Then
			' For other row states, the Original version holds the values as last loaded or
			' accepted, which the stored row should still hold when the write happens.
			m__SIFRAOBRACUNAVIRMANOriginal = rowVIRMANI("SIFRAOBRACUNAVIRMAN", DataRowVersion.Original)
			m__PLA1Original = rowVIRMANI("PLA1", DataRowVersion.Original)
			m__PLA2Original = rowVIRMANI("PLA2", DataRowVersion.Original)
			m__PLA3Original = rowVIRMANI("PLA3", DataRowVersion.Original)
			m__BROJRACUNAPLAOriginal = rowVIRMANI("BROJRACUNAPLA", DataRowVersion.Original)
			m__MODELZADUZENJAOriginal = rowVIRMANI("MODELZADUZENJA", DataRowVersion.Original)
			m__POZIVZADUZENJAOriginal = rowVIRMANI("POZIVZADUZENJA", DataRowVersion.Original)
			m__PRI1Original = rowVIRMANI("PRI1", DataRowVersion.Original)
			m__PRI2Original = rowVIRMANI("PRI2", DataRowVersion.Original)
			m__PRI3Original = rowVIRMANI("PRI3", DataRowVersion.Original)
			m__BROJRACUNAPRIOriginal = rowVIRMANI("BROJRACUNAPRI", DataRowVersion.Original)
			m__MODELODOBRENJAOriginal = rowVIRMANI("MODELODOBRENJA", DataRowVersion.Original)
			m__POZIVODOBRENJAOriginal = rowVIRMANI("POZIVODOBRENJA", DataRowVersion.Original)
			m__SIFRAOPISAPLACANJAVIRMANOriginal = rowVIRMANI("SIFRAOPISAPLACANJAVIRMAN", DataRowVersion.Original)
			m__OPISPLACANJAVIRMANOriginal = rowVIRMANI("OPISPLACANJAVIRMAN", DataRowVersion.Original)
			m__DATUMVALUTEOriginal = rowVIRMANI("DATUMVALUTE", DataRowVersion.Original)
			m__DATUMPODNOSENJAOriginal = rowVIRMANI("DATUMPODNOSENJA", DataRowVersion.Original)
			m__IZVORDOKUMENTAOriginal = rowVIRMANI("IZVORDOKUMENTA", DataRowVersion.Original)
			m__OZNACENOriginal = rowVIRMANI("OZNACEN", DataRowVersion.Original)
			m__IZNOSOriginal = rowVIRMANI("IZNOS", DataRowVersion.Original)
			m__NAMJENAOriginal = rowVIRMANI("NAMJENA", DataRowVersion.Original)
			m__HUB3_SIFRANAMJENEOriginal = rowVIRMANI("HUB3_SIFRANAMJENE", DataRowVersion.Original)
			m__HUB3_HITNOOriginal = rowVIRMANI("HUB3_HITNO", DataRowVersion.Original)
			m__SIFRAVRSTEOSOBNOGPRIMANJAOriginal = rowVIRMANI("SIFRAVRSTEOSOBNOGPRIMANJA", DataRowVersion.Original)
		Else
			m__SIFRAOBRACUNAVIRMANOriginal = rowVIRMANI("SIFRAOBRACUNAVIRMAN")
			m__PLA1Original = rowVIRMANI("PLA1")
			m__PLA2Original = rowVIRMANI("PLA2")
			m__PLA3Original = rowVIRMANI("PLA3")
			m__BROJRACUNAPLAOriginal = rowVIRMANI("BROJRACUNAPLA")
			m__MODELZADUZENJAOriginal = rowVIRMANI("MODELZADUZENJA")
			m__POZIVZADUZENJAOriginal = rowVIRMANI("POZIVZADUZENJA")
			m__PRI1Original = rowVIRMANI("PRI1")
			m__PRI2Original = rowVIRMANI("PRI2")
			m__PRI3Original = rowVIRMANI("PRI3")
			m__BROJRACUNAPRIOriginal = rowVIRMANI("BROJRACUNAPRI")
			m__MODELODOBRENJAOriginal = rowVIRMANI("MODELODOBRENJA")
			m__POZIVODOBRENJAOriginal = rowVIRMANI("POZIVODOBRENJA")
			m__SIFRAOPISAPLACANJAVIRMANOriginal = rowVIRMANI("SIFRAOPISAPLACANJAVIRMAN")
			m__OPISPLACANJAVIRMANOriginal = rowVIRMANI("OPISPLACANJAVIRMAN")
			m__DATUMVALUTEOriginal = rowVIRMANI("DATUMVALUTE")
			m__DATUMPODNOSENJAOriginal = rowVIRMANI("DATUMPODNOSENJA")
			m__IZVORDOKUMENTAOriginal = rowVIRMANI("IZVORDOKUMENTA")
			m__OZNACENOriginal = rowVIRMANI("OZNACEN")
			m__IZNOSOriginal = rowVIRMANI("IZNOS")
			m__NAMJENAOriginal = rowVIRMANI("NAMJENA")
			m__HUB3_SIFRANAMJENEOriginal = rowVIRMANI("HUB3_SIFRANAMJENE")
			m__HUB3_HITNOOriginal = rowVIRMANI("HUB3_HITNO")
			m__SIFRAVRSTEOSOBNOGPRIMANJAOriginal = rowVIRMANI("SIFRAVRSTEOSOBNOGPRIMANJA")
		End If
		' This is tested on the row taken from the table, before that row is replaced below.
		_Gxremove = (rowVIRMANI.RowState = DataRowState.Deleted)
		If _Gxremove Then
			' Reading the fields of a Deleted row through the default version throws, so Delete
			' and the concurrency check work on this copy instead.
			rowVIRMANI = CType(DataSetUtil.CloneOriginalDataRow(rowVIRMANI), VIRMANIDataSet.VIRMANIRow)
		End If
	End Sub

	''' <summary>
	''' For a change or a deletion the stored row is read under UPDLOCK and compared with the values it
	''' had when it was read; a missing row counts as changed.
	''' </summary>
	Private Sub CheckOptimisticConcurrencyVIRMANI()
		' A new row has nothing stored to compare, so no SELECT is run when Gx_mode is Insert.
		If (Gx_mode <> StatementType.Insert) Then
			' UPDLOCK takes an update lock on the row, which the transaction holds until commit or
			' rollback. No other writer can change the row between this check and the write that
			' follows.
			Dim command As ReadWriteCommand = connDefault.GetCommand("SELECT [IDVIRMAN], [SIFRAOBRACUNAVIRMAN], [PLA1], [PLA2], [PLA3], [BROJRACUNAPLA], [MODELZADUZENJA], [POZIVZADUZENJA], [PRI1], [PRI2], [PRI3], [BROJRACUNAPRI], [MODELODOBRENJA], [POZIVODOBRENJA], [SIFRAOPISAPLACANJAVIRMAN], [OPISPLACANJAVIRMAN], [DATUMVALUTE], [DATUMPODNOSENJA], [IZVORDOKUMENTA], [OZNACEN], [IZNOS], [NAMJENA], [HUB3_SIFRANAMJENE], [HUB3_HITNO], [SIFRAVRSTEOSOBNOGPRIMANJA] FROM [VIRMANI] (UPDLOCK) WHERE [IDVIRMAN] = @IDVIRMAN ", False)
			If command.IDbCommand.Parameters.Count = 0 Then
				command.IDbCommand.Parameters.Add(New SqlParameter("@IDVIRMAN", SqlDbType.Int))
			End If
			' The key comes from the current row, or from the copy made in ReadRowVIRMANI when the
			' row is being deleted.
			command.SetParameter(0, rowVIRMANI("IDVIRMAN"))
			Dim reader As IDataReader = command.FetchData()
			' When the command reports Locked, the locked exception is thrown instead of a change
			' report. The reader is closed first.
			If command.Locked Then
				reader.Close()
				Throw New VIRMANIDataLockedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "VIRMANI"))
			End If
			' The conditions are joined with OrElse, so the first difference stops the comparison.
			' The missing-row test comes first, so the getters never run on an empty reader.
			' Strings, dates and the bit and decimal columns each use their own comparer.
			If Not command.HasMoreRows OrElse _
			   Not StringUtil.ObjectStringEquals(m__SIFRAOBRACUNAVIRMANOriginal, dsDefault.Db.GetString(reader, 1)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__PLA1Original, dsDefault.Db.GetString(reader, 2)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__PLA2Original, dsDefault.Db.GetString(reader, 3)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__PLA3Original, dsDefault.Db.GetString(reader, 4)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__BROJRACUNAPLAOriginal, dsDefault.Db.GetString(reader, 5)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__MODELZADUZENJAOriginal, dsDefault.Db.GetString(reader, 6)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__POZIVZADUZENJAOriginal, dsDefault.Db.GetString(reader, 7)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__PRI1Original, dsDefault.Db.GetString(reader, 8)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__PRI2Original, dsDefault.Db.GetString(reader, 9)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__PRI3Original, dsDefault.Db.GetString(reader, 10)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__BROJRACUNAPRIOriginal, dsDefault.Db.GetString(reader, 11)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__MODELODOBRENJAOriginal, dsDefault.Db.GetString(reader, 12)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__POZIVODOBRENJAOriginal, dsDefault.Db.GetString(reader, 13)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__SIFRAOPISAPLACANJAVIRMANOriginal, dsDefault.Db.GetString(reader, 14)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__OPISPLACANJAVIRMANOriginal, dsDefault.Db.GetString(reader, 15)) OrElse _
			   Not DateTimeUtil.ObjectDateEquals(m__DATUMVALUTEOriginal, reader.GetValue(16)) OrElse _
			   Not DateTimeUtil.ObjectDateEquals(m__DATUMPODNOSENJAOriginal, reader.GetValue(17)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__IZVORDOKUMENTAOriginal, dsDefault.Db.GetString(reader, 18)) OrElse _
			   ChangedValue(m__OZNACENOriginal, reader, 19) OrElse _
			   ChangedValue(m__IZNOSOriginal, reader, 20) OrElse _
			   Not StringUtil.ObjectStringEquals(m__NAMJENAOriginal, dsDefault.Db.GetString(reader, 21)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__HUB3_SIFRANAMJENEOriginal, dsDefault.Db.GetString(reader, 22)) OrElse _
			   ChangedValue(m__HUB3_HITNOOriginal, reader, 23) OrElse _
			   Not StringUtil.ObjectStringEquals(m__SIFRAVRSTEOSOBNOGPRIMANJAOriginal, dsDefault.Db.GetString(reader, 24)) Then
				reader.Close()
				' The throw leaves the transaction open for the Catch in Update to roll back.
				Throw New VIRMANIDataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "VIRMANI"))
			End If
			' The reader is also closed on the success path, because the same connection then runs
			' the INSERT, UPDATE or DELETE.
			reader.Close()
		End If
	End Sub

	''' <summary>
	''' True when the stored value differs from the original one; two NULLs are equal.
	''' </summary>
	Private Shared Function ChangedValue(ByVal original As Object, ByVal reader As IDataReader, ByVal index As Integer) As Boolean
		' When either side is NULL, the result is False only when both sides are NULL.
		If Convert.IsDBNull(original) OrElse reader.IsDBNull(index) Then
			Return Not (Convert.IsDBNull(original) AndAlso reader.IsDBNull(index))
		End If
		' The stored value is converted to the original's type before Equals. Example: an original
		' of 12.50D and a stored 12.5 compare equal as Decimal, giving False. An original of True
		' and a stored False give True.
		Return Not original.Equals(Convert.ChangeType(reader.GetValue(index), original.GetType(), CultureInfo.InvariantCulture))
	End Function

	Private Sub InsertVIRMANI()
		CheckOptimisticConcurrencyVIRMANI()
		Dim command As ReadWriteCommand = connDefault.GetCommand("INSERT INTO [VIRMANI] ([SIFRAOBRACUNAVIRMAN], [PLA1], [PLA2], [PLA3], [BROJRACUNAPLA], [MODELZADUZENJA], [POZIVZADUZENJA], [PRI1], [PRI2], [PRI3], [BROJRACUNAPRI], [MODELODOBRENJA], [POZIVODOBRENJA], [SIFRAOPISAPLACANJAVIRMAN], [OPISPLACANJAVIRMAN], [DATUMVALUTE], [DATUMPODNOSENJA], [IZVORDOKUMENTA], [OZNACEN], [IZNOS], [NAMJENA], [HUB3_SIFRANAMJENE], [HUB3_HITNO], [SIFRAVRSTEOSOBNOGPRIMANJA]) VALUES (@SIFRAOBRACUNAVIRMAN, @PLA1, @PLA2, @PLA3, @BROJRACUNAPLA, @MODELZADUZENJA, @POZIVZADUZENJA, @PRI1, @PRI2, @PRI3, @BROJRACUNAPRI, @MODELODOBRENJA, @POZIVODOBRENJA, @SIFRAOPISAPLACANJAVIRMAN, @OPISPLACANJAVIRMAN, @DATUMVALUTE, @DATUMPODNOSENJA, @IZVORDOKUMENTA, @OZNACEN, @IZNOS, @NAMJENA, @HUB3_SIFRANAMJENE, @HUB3_HITNO, @SIFRAVRSTEOSOBNOGPRIMANJA)", False)
		' Parameters are added only to a command that has none, so a command that already carries
		' its list keeps it. The order of the Add calls must match the indexes used by
		' SetParameter below.
		If command.IDbCommand.Parameters.Count = 0 Then
			' Each NVarChar size bounds the length sent for that column.
			command.IDbCommand.Parameters.Add(New SqlParameter("@SIFRAOBRACUNAVIRMAN", SqlDbType.NVarChar, 11))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PLA1", SqlDbType.NVarChar, 20))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PLA2", SqlDbType.NVarChar, 20))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PLA3", SqlDbType.NVarChar, 20))
			command.IDbCommand.Parameters.Add(New SqlParameter("@BROJRACUNAPLA", SqlDbType.NVarChar, 18))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MODELZADUZENJA", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@POZIVZADUZENJA", SqlDbType.NVarChar, 22))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PRI1", SqlDbType.NVarChar, 20))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PRI2", SqlDbType.NVarChar, 20))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PRI3", SqlDbType.NVarChar, 20))
			command.IDbCommand.Parameters.Add(New SqlParameter("@BROJRACUNAPRI", SqlDbType.NVarChar, 18))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MODELODOBRENJA", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@POZIVODOBRENJA", SqlDbType.NVarChar, 22))
			command.IDbCommand.Parameters.Add(New SqlParameter("@SIFRAOPISAPLACANJAVIRMAN", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@OPISPLACANJAVIRMAN", SqlDbType.NVarChar, 36))
			command.IDbCommand.Parameters.Add(New SqlParameter("@DATUMVALUTE", SqlDbType.DateTime))
			command.IDbCommand.Parameters.Add(New SqlParameter("@DATUMPODNOSENJA", SqlDbType.DateTime))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IZVORDOKUMENTA", SqlDbType.NVarChar, 3))
			command.IDbCommand.Parameters.Add(New SqlParameter("@OZNACEN", SqlDbType.Bit))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IZNOS", SqlDbType.Decimal))
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAMJENA", SqlDbType.NVarChar, 20))
			command.IDbCommand.Parameters.Add(New SqlParameter("@HUB3_SIFRANAMJENE", SqlDbType.NVarChar, 4))
			command.IDbCommand.Parameters.Add(New SqlParameter("@HUB3_HITNO", SqlDbType.Bit))
			command.IDbCommand.Parameters.Add(New SqlParameter("@SIFRAVRSTEOSOBNOGPRIMANJA", SqlDbType.NVarChar, 4))
		End If
		' Index n is the n-th parameter added above, which is also the n-th column in the INSERT
		' list. IDVIRMAN is not in the list because the database supplies it.
		command.SetParameter(0, rowVIRMANI("SIFRAOBRACUNAVIRMAN"))
		command.SetParameter(1, rowVIRMANI("PLA1"))
		command.SetParameter(2, rowVIRMANI("PLA2"))
		command.SetParameter(3, rowVIRMANI("PLA3"))
		command.SetParameter(4, rowVIRMANI("BROJRACUNAPLA"))
		command.SetParameter(5, rowVIRMANI("MODELZADUZENJA"))
		command.SetParameter(6, rowVIRMANI("POZIVZADUZENJA"))
		command.SetParameter(7, rowVIRMANI("PRI1"))
		command.SetParameter(8, rowVIRMANI("PRI2"))
		command.SetParameter(9, rowVIRMANI("PRI3"))
		command.SetParameter(10, rowVIRMANI("BROJRACUNAPRI"))
		command.SetParameter(11, rowVIRMANI("MODELODOBRENJA"))
		command.SetParameter(12, rowVIRMANI("POZIVODOBRENJA"))
		command.SetParameter(13, rowVIRMANI("SIFRAOPISAPLACANJAVIRMAN"))
		command.SetParameter(14, rowVIRMANI("OPISPLACANJAVIRMAN"))
		command.SetParameter(15, rowVIRMANI("DATUMVALUTE"))
		command.SetParameter(16, rowVIRMANI("DATUMPODNOSENJA"))
		command.SetParameter(17, rowVIRMANI("IZVORDOKUMENTA"))
		command.SetParameter(18, rowVIRMANI("OZNACEN"))
		command.SetParameter(19, rowVIRMANI("IZNOS"))
		command.SetParameter(20, rowVIRMANI("NAMJENA"))
		command.SetParameter(21, rowVIRMANI("HUB3_SIFRANAMJENE"))
		command.SetParameter(22, rowVIRMANI("HUB3_HITNO"))
		command.SetParameter(23, rowVIRMANI("SIFRAVRSTEOSOBNOGPRIMANJA"))
		command.ExecuteStmt()
		' After the statement runs, the command's DupKey flag is turned into the duplicate-key
		' exception with the "noupdate" text.
		If command.DupKey Then
			Throw New VIRMANIDuplicateKeyException(resourceManager.GetString("noupdate"))
		End If
		' The key comes from the database; the row takes it over so later saves find the row.
		Dim commandIdentity As ReadWriteCommand = connDefault.GetCommand("SELECT @@IDENTITY", False)
		' @@IDENTITY gives the last identity value produced on this connection, and it is read
		' inside the same transaction.
		Dim reader As IDataReader = commandIdentity.FetchData()
		' The generated key is written into the row before AcceptChanges, so it stays as the row's
		' value once the save is accepted.
		rowVIRMANI("IDVIRMAN") = dsDefault.Db.GetInt32(reader, 0)
		reader.Close()
	End Sub

	Private Sub UpdateVIRMANI()
		' For a modified row, this reads the stored row under UPDLOCK and throws if it no longer
		' matches the values kept in ReadRowVIRMANI.
		CheckOptimisticConcurrencyVIRMANI()
		Dim command As ReadWriteCommand = connDefault.GetCommand("UPDATE [VIRMANI] SET [SIFRAOBRACUNAVIRMAN]=@SIFRAOBRACUNAVIRMAN, [PLA1]=@PLA1, [PLA2]=@PLA2, [PLA3]=@PLA3, [BROJRACUNAPLA]=@BROJRACUNAPLA, [MODELZADUZENJA]=@MODELZADUZENJA, [POZIVZADUZENJA]=@POZIVZADUZENJA, [PRI1]=@PRI1, [PRI2]=@PRI2, [PRI3]=@PRI3, [BROJRACUNAPRI]=@BROJRACUNAPRI, [MODELODOBRENJA]=@MODELODOBRENJA, [POZIVODOBRENJA]=@POZIVODOBRENJA, [SIFRAOPISAPLACANJAVIRMAN]=@SIFRAOPISAPLACANJAVIRMAN, [OPISPLACANJAVIRMAN]=@OPISPLACANJAVIRMAN, [DATUMVALUTE]=@DATUMVALUTE, [DATUMPODNOSENJA]=@DATUMPODNOSENJA, [IZVORDOKUMENTA]=@IZVORDOKUMENTA, [OZNACEN]=@OZNACEN, [IZNOS]=@IZNOS, [NAMJENA]=@NAMJENA, [HUB3_SIFRANAMJENE]=@HUB3_SIFRANAMJENE, [HUB3_HITNO]=@HUB3_HITNO, [SIFRAVRSTEOSOBNOGPRIMANJA]=@SIFRAVRSTEOSOBNOGPRIMANJA WHERE [IDVIRMAN] = @IDVIRMAN", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@SIFRAOBRACUNAVIRMAN", SqlDbType.NVarChar, 11))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PLA1", SqlDbType.NVarChar, 20))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PLA2", SqlDbType.NVarChar, 20))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PLA3", SqlDbType.NVarChar, 20))
			command.IDbCommand.Parameters.Add(New SqlParameter("@BROJRACUNAPLA", SqlDbType.NVarChar, 18))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MODELZADUZENJA", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@POZIVZADUZENJA", SqlDbType.NVarChar, 22))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PRI1", SqlDbType.NVarChar, 20))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PRI2", SqlDbType.NVarChar, 20))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PRI3", SqlDbType.NVarChar, 20))
			command.IDbCommand.Parameters.Add(New SqlParameter("@BROJRACUNAPRI", SqlDbType.NVarChar, 18))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MODELODOBRENJA", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@POZIVODOBRENJA", SqlDbType.NVarChar, 22))
			command.IDbCommand.Parameters.Add(New SqlParameter("@SIFRAOPISAPLACANJAVIRMAN", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@OPISPLACANJAVIRMAN", SqlDbType.NVarChar, 36))
			command.IDbCommand.Parameters.Add(New SqlParameter("@DATUMVALUTE", SqlDbType.DateTime))
			command.IDbCommand.Parameters.Add(New SqlParameter("@DATUMPODNOSENJA", SqlDbType.DateTime))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IZVORDOKUMENTA", SqlDbType.NVarChar, 3))
			command.IDbCommand.Parameters.Add(New SqlParameter("@OZNACEN", SqlDbType.Bit))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IZNOS", SqlDbType.Decimal))
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAMJENA", SqlDbType.NVarChar, 20))
			command.IDbCommand.Parameters.Add(New SqlParameter("@HUB3_SIFRANAMJENE", SqlDbType.NVarChar, 4))
			command.IDbCommand.Parameters.Add(New SqlParameter("@HUB3_HITNO", SqlDbType.Bit))
			command.IDbCommand.Parameters.Add(New SqlParameter("@SIFRAVRSTEOSOBNOGPRIMANJA", SqlDbType.NVarChar, 4))
			' @IDVIRMAN is added last because the WHERE clause follows the SET list, which gives
			' it index 24.
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDVIRMAN", SqlDbType.Int))
		End If
		command.SetParameter(0, rowVIRMANI("SIFRAOBRACUNAVIRMAN"))
		command.SetParameter(1, rowVIRMANI("PLA1"))
		command.SetParameter(2, rowVIRMANI("PLA2"))
		command.SetParameter(3, rowVIRMANI("PLA3"))
		command.SetParameter(4, rowVIRMANI("BROJRACUNAPLA"))
		command.SetParameter(5, rowVIRMANI("MODELZADUZENJA"))
		command.SetParameter(6, rowVIRMANI("POZIVZADUZENJA"))
		command.SetParameter(7, rowVIRMANI("PRI1"))
		command.SetParameter(8, rowVIRMANI("PRI2"))
		command.SetParameter(9, rowVIRMANI("PRI3"))
		command.SetParameter(10, rowVIRMANI("BROJRACUNAPRI"))
		command.SetParameter(11, rowVIRMANI("MODELODOBRENJA"))
		command.SetParameter(12, rowVIRMANI("POZIVODOBRENJA"))
		command.SetParameter(13, rowVIRMANI("SIFRAOPISAPLACANJAVIRMAN"))
		command.SetParameter(14, rowVIRMANI("OPISPLACANJAVIRMAN"))
		command.SetParameter(15, rowVIRMANI("DATUMVALUTE"))
		command.SetParameter(16, rowVIRMANI("DATUMPODNOSENJA"))
		command.SetParameter(17, rowVIRMANI("IZVORDOKUMENTA"))
		command.SetParameter(18, rowVIRMANI("OZNACEN"))
		command.SetParameter(19, rowVIRMANI("IZNOS"))
		command.SetParameter(20, rowVIRMANI("NAMJENA"))
		command.SetParameter(21, rowVIRMANI("HUB3_SIFRANAMJENE"))
		command.SetParameter(22, rowVIRMANI("HUB3_HITNO"))
		command.SetParameter(23, rowVIRMANI("SIFRAVRSTEOSOBNOGPRIMANJA"))
		' The key of the row is used only in WHERE. The SET list never includes IDVIRMAN, so the
		' key itself is not changed.
		command.SetParameter(24, rowVIRMANI("IDVIRMAN"))
		' The concurrency check has already found the row under lock, so the UPDATE meets that
		' same row.
		command.ExecuteStmt()
	End Sub

	''' <summary>
	''' A row still referred to elsewhere is not deleted: the database refuses it and the table that
	''' refers to it is named in the exception.
	''' </summary>
	Private Sub Delete()
		' Gx_mode is set explicitly so that the concurrency check below runs for the deletion.
		Gx_mode = StatementType.Delete
		CheckOptimisticConcurrencyVIRMANI()
		Dim command As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [VIRMANI] WHERE [IDVIRMAN] = @IDVIRMAN", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDVIRMAN", SqlDbType.Int))
		End If
		' With this mask, a foreign-key refusal is reported through ForeignKeyError, which is
		' checked after the statement runs.
		command.ErrorMask = ErrorMask.ForeignKey
		' Here rowVIRMANI is the copy holding the original values, so its key can be read.
		command.SetParameter(0, rowVIRMANI("IDVIRMAN"))
		command.ExecuteStmt()
		If command.ForeignKeyError Then
			CheckDeleteErrorsVIRMANI()
		End If
	End Sub

	''' <summary>
	''' The tables are looked at in this order and the first that refers to the row is reported; no table refers to this one, so the database's refusal is reported as it is.
	''' </summary>
	Private Sub CheckDeleteErrorsVIRMANI()
		' The "del" resource text is formatted with the table name, using the current culture.
		Throw New VIRMANIInvalidDeleteException(String.Format(resourceManager.GetString("del"), "VIRMANI"))
	End Sub

	Protected Sub Cleanup()
		' This disposes the store made for the current call. FillByIDVIRMAN, FillPage,
		' GetRecordCount and Update each end with it, in Finally or before their throw.
		dsDefault.Dispose()
	End Sub

	''' <summary>
	''' A transaction placed in the thread's "_Vallevan_Transaction" slot is used when none was set.
	''' </summary>
	Private Sub Initialize()
		' The texts of every exception message in this class come from this shared resource
		' instance.
		resourceManager = Vallevan.Utils.ResourceManager.Instance
		' Per-call state is reset here because the same adapter object can serve many calls.
		RcdFoundVIRMANI = 0
		_Gxremove = False
		scmdbuf = ""
		' A transaction already set through the property is kept. When the slot is empty,
		' Transaction stays Nothing.
		If (Transaction Is Nothing) Then
			Transaction = CType(Thread.GetData(Thread.GetNamedDataSlot("_Vallevan_Transaction")), IDbTransaction)
		End If
	End Sub

	''' <summary>
	''' Thrown by Fill when no row has the requested key.
	''' </summary>
	Public Class VIRMANINotFoundException
		Inherits Vallevan.DataNotFoundException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown by the concurrency check when the command reports the row as locked.
	''' </summary>
	Public Class VIRMANIDataLockedException
		Inherits Vallevan.DataLockedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown by the concurrency check when the stored row is missing or differs from its original
	''' values.
	''' </summary>
	Public Class VIRMANIDataChangedException
		Inherits Vallevan.DataChangedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown by InsertVIRMANI when the command reports a duplicate key.
	''' </summary>
	Public Class VIRMANIDuplicateKeyException
		Inherits Vallevan.DuplicateKeyException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown by CheckDeleteErrorsVIRMANI when the database refuses a deletion on a foreign key.
	''' </summary>
	Public Class VIRMANIInvalidDeleteException
		Inherits Vallevan.InvalidDeleteException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class
End Class
