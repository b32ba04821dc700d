' Loads rows of the RADNIK typed dataset from SQL Server and counts RADNIK rows, as an
' IDataAdapter and IRADNIKDataAdapter. A record can be loaded by IDRADNIK, all records can be
' loaded, or the rows matching one foreign-key column can be loaded, either whole or as a page.
' Each fill entry point follows the same order: InitializeMembers builds a fresh DataStore, the
' caller's dataset replaces RADNIKSet, the filter value goes onto rowRADNIK, the load runs inside
' Try, AcceptChanges marks the loaded rows unchanged, and Cleanup runs in Finally. The dataset,
' key row, connections, commands and readers all live in instance fields, so each call overwrites
' whatever the previous call left in them. Option Strict Off lets late-bound calls and implicit
' narrowing conversions compile in this class.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Resources
Imports System.Globalization
Imports Vallevan.Data
Imports System.ComponentModel

Partial Public Class RADNIKDataAdapter
	Inherits MarshalByRefObject
	Implements IDataAdapter
	Implements IRADNIKDataAdapter

	''' <summary>
	''' Target dataset of the current call. InitializeMembers sets it to a new RADNIKDataSet, and
	''' every fill method then points it at the caller's dataset so that loaded rows land there.
	''' </summary>
	Public RADNIKSet As RADNIKDataSet
	''' <summary>
	''' Holds whatever transaction the caller assigns through the Transaction property.
	''' InitializeMembers does not reset it, so it carries over between calls on the same instance.
	''' </summary>
	Public daCurrentTransaction As IDbTransaction

	''' <summary>
	''' Current row for each of the five tables. rowRADNIK is also where the fill methods place the
	''' key or filter value before loading.
	''' </summary>
	Public rowRADNIK4 As RADNIKDataSet.RADNIK4Row
	Public rowRADNIK3 As RADNIKDataSet.RADNIK3Row
	Public rowRADNIK2 As RADNIKDataSet.RADNIK2Row
	Public rowRADNIK1 As RADNIKDataSet.RADNIK1Row
	Public rowRADNIK As RADNIKDataSet.RADNIKRow

	''' <summary>
	''' When this is not Nothing, the parameterless Fill ignores paging and loads the single record
	''' whose IDRADNIK is the value of element 0.
	''' </summary>
	Public fillDataParameters() As SqlParameter

	'---------------------------------------------------------------------------
	'Events
	'---------------------------------------------------------------------------
	Public Event RADNIK4Updated As RADNIK4UpdateEventHandler
	''' <summary>
	''' Each of the five tables has an Updating and an Updated event, and each pair shares that
	''' table's handler delegate type.
	''' </summary>
	Public Event RADNIK4Updating As RADNIK4UpdateEventHandler
	Public Event RADNIK3Updated As RADNIK3UpdateEventHandler
	Public Event RADNIK3Updating As RADNIK3UpdateEventHandler
	Public Event RADNIK2Updated As RADNIK2UpdateEventHandler
	Public Event RADNIK2Updating As RADNIK2UpdateEventHandler
	Public Event RADNIK1Updated As RADNIK1UpdateEventHandler
	Public Event RADNIK1Updating As RADNIK1UpdateEventHandler
	Public Event RADNIKUpdated As RADNIKUpdateEventHandler
	Public Event RADNIKUpdating As RADNIKUpdateEventHandler

	''' <summary>
	''' RcdFound23 is what FillByIDRADNIK reads after loading to decide whether the record exists.
	''' Zero means not found.
	''' </summary>
	Dim RcdFound23 As Short
	Dim RcdFound27 As Short
	Dim RcdFound26 As Short
	Dim RcdFound53 As Short
	Dim RcdFound24 As Short
	Dim scmdbuf As String
	Dim _Gxremove As Boolean
	Dim _Gxremove181 As Boolean
	Dim _Gxremove177 As Boolean
	Dim _Gxremove143 As Boolean
	Dim _Condition As Boolean
	Dim _Gxremove133 As Boolean
	''' <summary>
	''' Gives out the read-only connections used by the count queries and later closes them.
	''' InitializeMembers replaces it on every public call.
	''' </summary>
	Dim dsDefault As DataStore
	Dim resourceManager As ResourceManager
	''' <summary>
	''' Each query slot keeps its connection, command and open reader in fields, so a method that
	''' opens one must close the same field's reader and connection before another call reuses the
	''' slot.
	''' </summary>
	Dim connRADNIKSelect1 As ReadOnlyConnection
	Dim cmRADNIKSelect1 As ReadOnlyCommand
	Dim RADNIKSelect1 As IDataReader
	Dim connRADNIKSelect2 As ReadOnlyConnection
	Dim cmRADNIKSelect2 As ReadOnlyCommand
	Dim RADNIKSelect2 As IDataReader
	Dim connDefault As ReadWriteConnection
	Dim connRADNIK4Select2 As ReadOnlyConnection
	Dim cmRADNIK4Select2 As ReadOnlyCommand
	Dim RADNIK4Select2 As IDataReader
	Dim connRADNIK3Select2 As ReadOnlyConnection
	Dim cmRADNIK3Select2 As ReadOnlyCommand
	Dim RADNIK3Select2 As IDataReader
	Dim connRADNIK2Select2 As ReadOnlyConnection
	Dim cmRADNIK2Select2 As ReadOnlyCommand
	Dim RADNIK2Select2 As IDataReader
	Dim connRADNIK1Select2 As ReadOnlyConnection
	Dim cmRADNIK1Select2 As ReadOnlyCommand
	Dim RADNIK1Select2 As IDataReader
	Dim connRADNIKSelect5 As ReadOnlyConnection
	Dim cmRADNIKSelect5 As ReadOnlyCommand
	Dim RADNIKSelect5 As IDataReader
	''' <summary>
	''' StatementType values, one for Gx_mode and one per RADNIK table through the sMode fields.
	''' </summary>
	Dim Gx_mode As StatementType
	Dim sMode27 As System.Data.StatementType
	Dim sMode26 As System.Data.StatementType
	Dim sMode53 As System.Data.StatementType
	Dim sMode24 As System.Data.StatementType
	Dim sMode23 As System.Data.StatementType
	''' <summary>
	''' Resets the adapter before each public operation. It discards the previous dataset, runs
	''' Initialize, and builds a DataStore over a SQL Server handler from the configured connection
	''' string. Callers must invoke it before anything that touches dsDefault.
	''' </summary>
	Private Sub InitializeMembers()
		RADNIKSet = New RADNIKDataSet
		Me.Initialize()
		dsDefault = New DataStore(New SqlServerHandler, Configuration.ConnectionString)		
	End Sub

	''' <summary>
	''' Exposes daCurrentTransaction without checking it. Assigning Nothing clears it.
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
	''' Fixed at Passthrough. The setter discards the value, so callers cannot change how unmapped
	''' columns are handled.
	''' </summary>
	Public Property MissingMappingAction As MissingMappingAction Implements IDataAdapter.MissingMappingAction
		Get
			Return System.Data.MissingMappingAction.Passthrough
		End Get
		Set(ByVal Value As MissingMappingAction)
		End Set
	End Property

	''' <summary>
	''' Fixed at Ignore. The setter discards whatever is assigned.
	''' </summary>
	Public Property MissingSchemaAction As MissingSchemaAction Implements IDataAdapter.MissingSchemaAction
		Get
			Return System.Data.MissingSchemaAction.Ignore
		End Get
		Set(ByVal Value As MissingSchemaAction)
		End Set
	End Property

	''' <summary>
	''' Builds a new, empty collection on each read, so mappings added through this property are not
	''' kept for the next read.
	''' </summary>
	Public ReadOnly Property TableMappings As ITableMappingCollection Implements IDataAdapter.TableMappings
		Get
			Dim dataTableMappings As System.Data.Common.DataTableMappingCollection
			dataTableMappings = New System.Data.Common.DataTableMappingCollection

			Return dataTableMappings
		End Get
	End Property

	''' <summary>
	''' Reads no schema and ignores schemaType. It only returns the tables the dataset already
	''' holds, in collection order.
	''' </summary>
	Public Overridable Function FillSchema(ByVal dataSet As DataSet, ByVal schemaType As SchemaType) As DataTable() Implements IDataAdapter.FillSchema
		' The upper bound is Count - 1, so three tables give indices 0 to 2. An empty dataset
		' gives a zero-length array.
		Dim tables(dataSet.Tables.Count - 1) As DataTable
		dataSet.Tables.CopyTo(tables, 0)

		Return tables
	End Function

	''' <summary>
	''' Takes IDRADNIK from the record and forwards it to the key-based Fill. A record with IDRADNIK
	''' 42 becomes Fill(dataSet, 42), and a DBNull there fails in CInt with an InvalidCastException.
	''' </summary>
	Public Overridable Overloads Function Fill(ByVal dataSet As RADNIKDataSet, ByVal dataRecord As System.Data.IDataRecord) As Integer
		' Fill a record in a dataset

		Return Fill(dataSet, CInt(dataRecord.Item("IDRADNIK")))
	End Function

	''' <summary>
	''' Same forwarding as the IDataRecord overload, but it reads IDRADNIK from a DataRow's current
	''' value.
	''' </summary>
	Public Overridable Overloads Function Fill(ByVal dataSet As RADNIKDataSet, ByVal dataRecord As System.Data.DataRow) As Integer
		' Fill a record in a dataset

		Return Fill(dataSet, CInt(dataRecord.Item("IDRADNIK")))
	End Function

	''' <summary>
	''' Existence is decided only by RcdFound23 after LoadTableRadnik, not by counting rows in the
	''' dataset.
	''' </summary>
	Public Overridable Overloads Function FillByIDRADNIK(ByVal dataSet As RADNIKDataSet, ByVal iDRADNIK As Int32) As Boolean
		' Fill a single record in the RADNIK table
		' Returns true if the record exists in the database, false otherwise.

		InitializeMembers()

		' This has to come after InitializeMembers, which would otherwise replace the caller's
		' dataset with a fresh one.
		RADNIKSet = dataSet
		' NewRADNIKRow creates a row that is not added to the table. It only carries the key for
		' the load step.
		rowRADNIK = RADNIKSet.RADNIK.NewRADNIKRow

		rowRADNIK.IDRADNIK = iDRADNIK

		Try
			Me.LoadTableRadnik()
			' AcceptChanges runs only if the load finishes without throwing. It marks the loaded
			' rows Unchanged so a later update does not treat them as inserts.
			dataSet.AcceptChanges()
		Finally
			Me.Cleanup()
		End Try

		' RcdFound23 is a Short: 0 yields False and any other value yields True.
		If RcdFound23 = 0 Then
			Return False
		Else
			Return True
		End If

	End Function

	''' <summary>
	''' Turns a missing record into a RADNIKNotFoundException. It returns 0 whenever it returns at
	''' all, so the return value carries no row count.
	''' </summary>
	Public Overridable Overloads Function Fill(ByVal dataSet As RADNIKDataSet, ByVal iDRADNIK As Int32) As Integer Implements IRADNIKDataAdapter.Fill
		' Fill dataset with a record from RADNIK

		If Not Me.FillByIDRADNIK(dataSet, iDRADNIK) Then
			' The message is the "inex" resource string formatted with the invariant culture, with
			' "RADNIK" as its argument.
			Throw New RADNIKNotFoundException(String.Format(CultureInfo.InvariantCulture, Me.resourceManager.GetString("inex"), "RADNIK"))
		End If

		' 0 is returned even when a row was loaded.
		Return 0
	End Function

	''' <summary>
	''' Has two modes. With fillDataParameters set it loads one record by that key and can throw
	''' not-found; otherwise it loads all RADNIK rows.
	''' </summary>
	Public Overridable Overloads Function Fill(ByVal dataSet As RADNIKDataSet) As Integer Implements IRADNIKDataAdapter.Fill
		' Fill dataset with a page of records from RADNIK

		If Not Me.fillDataParameters Is Nothing Then
			' Element 0's value goes through ToString and Integer.Parse. A value of 7 loads
			' IDRADNIK 7, while non-numeric text throws a FormatException before any load.
			Me.Fill(dataSet, Integer.Parse(Me.fillDataParameters(0).Value.ToString))
		Else
			Try

				InitializeMembers()

				RADNIKSet = dataSet

				' Uses 0 and -1, the same pair the non-paged FillBy methods pass in place of
				' startRow and maxRows.
				Me.LoadChildRadnik(0, -1)
				dataSet.AcceptChanges()

			Finally
				Me.Cleanup()
			End Try
		End If

		Return 0
	End Function

	''' <summary>
	''' Loads every RADNIK row for one IDORGDIO. It matches FillPageByIDORGDIO called with startRow
	''' 0 and maxRows -1.
	''' </summary>
	Public Overridable Function FillByIDORGDIO(ByVal dataSet As RADNIKDataSet, ByVal iDORGDIO As Int32) As Integer Implements IRADNIKDataAdapter.FillByIDORGDIO

		InitializeMembers()

		RADNIKSet = dataSet
		rowRADNIK = RADNIKSet.RADNIK.NewRADNIKRow

		' Only IDORGDIO is set on the detached row. The other columns keep the defaults the new
		' row was given.
		rowRADNIK.IDORGDIO = iDORGDIO

		Try
			Me.LoadByIDORGDIO(0, -1)
			dataSet.AcceptChanges()
		Finally
			Me.Cleanup()
		End Try

		Return 0
	End Function

	''' <summary>
	''' Passes the caller's startRow and maxRows to LoadByIDORGDIO unchanged. FillPageByIDORGDIO(ds,
	''' 5, 20, 10) loads with IDORGDIO 5, startRow 20 and maxRows 10, and it does no range checks of
	''' its own.
	''' </summary>
	Public Overridable Function FillPageByIDORGDIO(ByVal dataSet As RADNIKDataSet, ByVal iDORGDIO As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IRADNIKDataAdapter.FillPageByIDORGDIO

		InitializeMembers()

		RADNIKSet = dataSet
		rowRADNIK = RADNIKSet.RADNIK.NewRADNIKRow

		rowRADNIK.IDORGDIO = iDORGDIO

		Try
			' The same loader as the non-paged variant. Only the two paging arguments differ.
			Me.LoadByIDORGDIO(startRow, maxRows)
			dataSet.AcceptChanges()
		Finally
			Me.Cleanup()
		End Try

		Return 0
	End Function

	''' <summary>
	''' InitializeMembers must run first because the count needs dsDefault. It also discards
	''' RADNIKSet, and Cleanup follows the count.
	''' </summary>
	Public Overridable Function GetRecordCountByIDORGDIO(ByVal iDORGDIO As Int32) As Integer Implements IRADNIKDataAdapter.GetRecordCountByIDORGDIO

		InitializeMembers()

		Try
			Return GetInternalRecordCountByIDORGDIO(iDORGDIO)
		Finally
			Cleanup()
		End Try

	End Function

	''' <summary>
	''' Runs SELECT COUNT(*) on a read-only connection with the key sent as an Int parameter. NOLOCK
	''' lets SQL Server read without taking shared locks, so the count can include rows from
	''' uncommitted transactions.
	''' </summary>
	Private Function GetInternalRecordCountByIDORGDIO(ByVal iDORGDIO As Int32) As Integer

		connRADNIKSelect1 = dsDefault.GetReadOnlyConnection()
		cmRADNIKSelect1 = connRADNIKSelect1.GetCommand("SELECT COUNT(*) " & _
														  "FROM [RADNIK] (NOLOCK) " & _
														  "WHERE [IDORGDIO] = @IDORGDIO " _
												, False)
		' The parameter is added only when the command has none. A command that already carries it
		' is not given a second one, and SetParameter(0, ...) then sets its value by position.
		If cmRADNIKSelect1.IDbCommand.Parameters.Count = 0 Then
			cmRADNIKSelect1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDORGDIO", SqlDbType.Int))
		End If
		' Position 0 is the only parameter, so the position must stay in step with the single
		' @IDORGDIO placeholder in the text.
		cmRADNIKSelect1.SetParameter(0, iDORGDIO)


		RADNIKSelect1 = Nothing
		Dim returnValue As Int32
		' In this variant the reader and connection are closed in Finally, so a failure in
		' FetchData or in reading still releases both.
		Try
			RADNIKSelect1 = cmRADNIKSelect1.FetchData()

			' A null first column is treated as 0. Otherwise GetInt32 reads the count, which fits
			' because COUNT(*) returns an int.
			If RADNIKSelect1.IsDBNull(0) Then
				returnValue = 0
			Else
				returnValue = RADNIKSelect1.GetInt32(0)
			End If
		Finally
			' The reader is Nothing if FetchData threw, so it is closed only when it was actually
			' obtained.
			If Not RADNIKSelect1 Is Nothing Then
				RADNIKSelect1.Close()
			End If
			Me.dsDefault.CloseConnection(connRADNIKSelect1)
		End Try

		Return returnValue

	End Function

	''' <summary>
	''' Loads the RADNIK rows whose IDBANKE matches. It uses the same order and the same 0 / -1
	''' arguments as the other non-paged FillBy methods.
	''' </summary>
	Public Overridable Function FillByIDBANKE(ByVal dataSet As RADNIKDataSet, ByVal iDBANKE As Int32) As Integer Implements IRADNIKDataAdapter.FillByIDBANKE

		InitializeMembers()

		RADNIKSet = dataSet
		rowRADNIK = RADNIKSet.RADNIK.NewRADNIKRow

		rowRADNIK.IDBANKE = iDBANKE

		Try
			Me.LoadByIDBANKE(0, -1)
			dataSet.AcceptChanges()
		Finally
			Me.Cleanup()
		End Try

		Return 0
	End Function

	Public Overridable Function FillPageByIDBANKE(ByVal dataSet As RADNIKDataSet, ByVal iDBANKE As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IRADNIKDataAdapter.FillPageByIDBANKE

		InitializeMembers()

		RADNIKSet = dataSet
		rowRADNIK = RADNIKSet.RADNIK.NewRADNIKRow

		rowRADNIK.IDBANKE = iDBANKE

		Try
			Me.LoadByIDBANKE(startRow, maxRows)
			dataSet.AcceptChanges()
		Finally
			Me.Cleanup()
		End Try

		Return 0
	End Function

	''' <summary>
	''' The outer Finally closes connRADNIKSelect1 as well, so the connection is released even if
	''' the inner count throws before reaching its own CloseConnection.
	''' </summary>
	Public Overridable Function GetRecordCountByIDBANKE(ByVal iDBANKE As Int32) As Integer Implements IRADNIKDataAdapter.GetRecordCountByIDBANKE

		InitializeMembers()

		Try
			Return GetInternalRecordCountByIDBANKE(iDBANKE)
		Finally
			' This runs after the inner method has already closed the same connection on success,
			' so the same connection is passed to CloseConnection a second time.
			Me.dsDefault.CloseConnection(connRADNIKSelect1)
			Cleanup()
		End Try

	End Function

	''' <summary>
	''' Closes the reader and connection in straight-line order. An exception thrown before they are
	''' reached leaves closing the connection to the caller's Finally.
	''' </summary>
	Private Function GetInternalRecordCountByIDBANKE(ByVal iDBANKE As Int32) As Integer

		connRADNIKSelect1 = dsDefault.GetReadOnlyConnection()
		cmRADNIKSelect1 = connRADNIKSelect1.GetCommand("SELECT COUNT(*) " & _
														  "FROM [RADNIK] (NOLOCK) " & _
														  "WHERE [IDBANKE] = @IDBANKE " _
												, False)
		If cmRADNIKSelect1.IDbCommand.Parameters.Count = 0 Then
			cmRADNIKSelect1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDBANKE", SqlDbType.Int))
		End If
		cmRADNIKSelect1.SetParameter(0, iDBANKE)


		' A COUNT(*) without GROUP BY returns exactly one row, so the reader is read at column 0
		' with no loop.
		RADNIKSelect1 = cmRADNIKSelect1.FetchData()

		Dim returnValue As Int32
		If RADNIKSelect1.IsDBNull(0) Then
			returnValue = 0
		Else
			returnValue = RADNIKSelect1.GetInt32(0)
		End If
		RADNIKSelect1.Close()
		Me.dsDefault.CloseConnection(connRADNIKSelect1)

		Return returnValue

	End Function

	''' <summary>
	''' The key here is a String rather than an Int32. Otherwise the flow is the same as the integer
	''' FillBy methods.
	''' </summary>
	Public Overridable Function FillByIDBENEFICIRANI(ByVal dataSet As RADNIKDataSet, ByVal iDBENEFICIRANI As String) As Integer Implements IRADNIKDataAdapter.FillByIDBENEFICIRANI

		InitializeMembers()

		RADNIKSet = dataSet
		rowRADNIK = RADNIKSet.RADNIK.NewRADNIKRow

		rowRADNIK.IDBENEFICIRANI = iDBENEFICIRANI

		Try
			Me.LoadByIDBENEFICIRANI(0, -1)
			dataSet.AcceptChanges()
		Finally
			Me.Cleanup()
		End Try

		Return 0
	End Function

	''' <summary>
	''' Paged form of FillByIDBENEFICIRANI. The string key goes onto the detached row, and startRow
	''' and maxRows pass through unchanged.
	''' </summary>
	Public Overridable Function FillPageByIDBENEFICIRANI(ByVal dataSet As RADNIKDataSet, ByVal iDBENEFICIRANI As String, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IRADNIKDataAdapter.FillPageByIDBENEFICIRANI

		InitializeMembers()

		RADNIKSet = dataSet
		rowRADNIK = RADNIKSet.RADNIK.NewRADNIKRow

		rowRADNIK.IDBENEFICIRANI = iDBENEFICIRANI

		Try
			Me.LoadByIDBENEFICIRANI(startRow, maxRows)
			dataSet.AcceptChanges()
		Finally
			Me.Cleanup()
		End Try

		Return 0
	End Function

	''' <summary>
	''' Counts RADNIK rows by the string key. As with the other counts, the connection is closed
	''' again in Finally.
	''' </summary>
	Public Overridable Function GetRecordCountByIDBENEFICIRANI(ByVal iDBENEFICIRANI As String) As Integer Implements IRADNIKDataAdapter.GetRecordCountByIDBENEFICIRANI

		InitializeMembers()

		Try
			Return GetInternalRecordCountByIDBENEFICIRANI(iDBENEFICIRANI)
		Finally
			Me.dsDefault.CloseConnection(connRADNIKSelect1)
			Cleanup()
		End Try

	End Function

	Private Function GetInternalRecordCountByIDBENEFICIRANI(ByVal iDBENEFICIRANI As String) As Integer

		connRADNIKSelect1 = dsDefault.GetReadOnlyConnection()
		cmRADNIKSelect1 = connRADNIKSelect1.GetCommand("SELECT COUNT(*) " & _
														  "FROM [RADNIK] (NOLOCK) " & _
														  "WHERE [IDBENEFICIRANI] = @IDBENEFICIRANI " _
												, False)
		If cmRADNIKSelect1.IDbCommand.Parameters.Count = 0 Then
			' Unlike the integer keys, this parameter is NVarChar with a size of 1 character.
			cmRADNIKSelect1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDBENEFICIRANI", SqlDbType.NVarChar, 1))
		End If
		cmRADNIKSelect1.SetParameter(0, iDBENEFICIRANI)


		RADNIKSelect1 = cmRADNIKSelect1.FetchData()

		Dim returnValue As Int32
		If RADNIKSelect1.IsDBNull(0) Then
			returnValue = 0
		Else
			returnValue = RADNIKSelect1.GetInt32(0)
		End If
		RADNIKSelect1.Close()
		Me.dsDefault.CloseConnection(connRADNIKSelect1)

		Return returnValue

	End Function

	''' <summary>
	''' Loads every RADNIK row for one IDTITULA. It matches the paged form called with startRow 0
	''' and maxRows -1.
	''' </summary>
	Public Overridable Function FillByIDTITULA(ByVal dataSet As RADNIKDataSet, ByVal iDTITULA As Int32) As Integer Implements IRADNIKDataAdapter.FillByIDTITULA

		InitializeMembers()

		RADNIKSet = dataSet
		rowRADNIK = RADNIKSet.RADNIK.NewRADNIKRow

		rowRADNIK.IDTITULA = iDTITULA

		Try
			Me.LoadByIDTITULA(0, -1)
			dataSet.AcceptChanges()
		Finally
			Me.Cleanup()
		End Try

		Return 0
	End Function

	Public Overridable Function FillPageByIDTITULA(ByVal dataSet As RADNIKDataSet, ByVal iDTITULA As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IRADNIKDataAdapter.FillPageByIDTITULA

		InitializeMembers()

		RADNIKSet = dataSet
		rowRADNIK = RADNIKSet.RADNIK.NewRADNIKRow

		rowRADNIK.IDTITULA = iDTITULA

		Try
			Me.LoadByIDTITULA(startRow, maxRows)
			dataSet.AcceptChanges()
		Finally
			Me.Cleanup()
		End Try

		Return 0
	End Function

	''' <summary>
	''' The count for IDTITULA goes through the same open, fetch, read, close sequence on
	''' connRADNIKSelect1. The outer Finally closes it once more and then runs Cleanup.
	''' </summary>
	Public Overridable Function GetRecordCountByIDTITULA(ByVal iDTITULA As Int32) As Integer Implements IRADNIKDataAdapter.GetRecordCountByIDTITULA

		InitializeMembers()

		Try
			Return GetInternalRecordCountByIDTITULA(iDTITULA)
		Finally
			Me.dsDefault.CloseConnection(connRADNIKSelect1)
			Cleanup()
		End Try

	End Function

	Private Function GetInternalRecordCountByIDTITULA(ByVal iDTITULA As Int32) As Integer

		connRADNIKSelect1 = dsDefault.GetReadOnlyConnection()
		cmRADNIKSelect1 = connRADNIKSelect1.GetCommand("SELECT COUNT(*) " & _
														  "FROM [RADNIK] (NOLOCK) " & _
														  "WHERE [IDTITULA] = @IDTITULA " _
												, False)
		If cmRADNIKSelect1.IDbCommand.Parameters.Count = 0 Then
			cmRADNIKSelect1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDTITULA", SqlDbType.Int))
		End If
		cmRADNIKSelect1.SetParameter(0, iDTITULA)


		RADNIKSelect1 = cmRADNIKSelect1.FetchData()

		Dim returnValue As Int32
		If RADNIKSelect1.IsDBNull(0) Then
			returnValue = 0
		Else
			returnValue = RADNIKSelect1.GetInt32(0)
		End If
		RADNIKSelect1.Close()
		Me.dsDefault.CloseConnection(connRADNIKSelect1)

		Return returnValue

	End Function

	''' <summary>
	''' Loads all rows for one IDRADNOMJESTO, passing 0 and -1 like the other non-paged loaders.
	''' </summary>
	Public Overridable Function FillByIDRADNOMJESTO(ByVal dataSet As RADNIKDataSet, ByVal iDRADNOMJESTO As Int32) As Integer Implements IRADNIKDataAdapter.FillByIDRADNOMJESTO

		InitializeMembers()

		RADNIKSet = dataSet
		rowRADNIK = RADNIKSet.RADNIK.NewRADNIKRow

		rowRADNIK.IDRADNOMJESTO = iDRADNOMJESTO

		Try
			Me.LoadByIDRADNOMJESTO(0, -1)
			dataSet.AcceptChanges()
		Finally
			Me.Cleanup()
		End Try

		Return 0
	End Function

	Public Overridable Function FillPageByIDRADNOMJESTO(ByVal dataSet As RADNIKDataSet, ByVal iDRADNOMJESTO As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IRADNIKDataAdapter.FillPageByIDRADNOMJESTO

		InitializeMembers()

		RADNIKSet = dataSet
		rowRADNIK = RADNIKSet.RADNIK.NewRADNIKRow

		rowRADNIK.IDRADNOMJESTO = iDRADNOMJESTO

		Try
			Me.LoadByIDRADNOMJESTO(startRow, maxRows)
			dataSet.AcceptChanges()
		Finally
			Me.Cleanup()
		End Try

		Return 0
	End Function

	''' <summary>
	''' Returns the number of RADNIK rows for the given IDRADNOMJESTO. A null count result is
	''' reported as 0.
	''' </summary>
	Public Overridable Function GetRecordCountByIDRADNOMJESTO(ByVal iDRADNOMJESTO As Int32) As Integer Implements IRADNIKDataAdapter.GetRecordCountByIDRADNOMJESTO

		InitializeMembers()

		Try
			Return GetInternalRecordCountByIDRADNOMJESTO(iDRADNOMJESTO)
		Finally
			Me.dsDefault.CloseConnection(connRADNIKSelect1)
			Cleanup()
		End Try

	End Function

	Private Function GetInternalRecordCountByIDRADNOMJESTO(ByVal iDRADNOMJESTO As Int32) As Integer

		connRADNIKSelect1 = dsDefault.GetReadOnlyConnection()
		cmRADNIKSelect1 = connRADNIKSelect1.GetCommand("SELECT COUNT(*) " & _
														  "FROM [RADNIK] (NOLOCK) " & _
														  "WHERE [IDRADNOMJESTO] = @IDRADNOMJESTO " _
												, False)
		If cmRADNIKSelect1.IDbCommand.Parameters.Count = 0 Then
			cmRADNIKSelect1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDRADNOMJESTO", SqlDbType.Int))
		End If
		cmRADNIKSelect1.SetParameter(0, iDRADNOMJESTO)


		RADNIKSelect1 = cmRADNIKSelect1.FetchData()

		Dim returnValue As Int32
		If RADNIKSelect1.IsDBNull(0) Then
			returnValue = 0
		Else
			returnValue = RADNIKSelect1.GetInt32(0)
		End If
		RADNIKSelect1.Close()
		Me.dsDefault.CloseConnection(connRADNIKSelect1)

		Return returnValue

	End Function

	''' <summary>
	''' Filters on the POTREBNASTRUCNASPREMAIDSTRUCNASPREMA column, which is separate from
	''' IDSTRUCNASPREMA and is handled by its own loader and count.
	''' </summary>
	Public Overridable Function FillByPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA(ByVal dataSet As RADNIKDataSet, ByVal pOTREBNASTRUCNASPREMAIDSTRUCNASPREMA As Int32) As Integer Implements IRADNIKDataAdapter.FillByPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA

		InitializeMembers()

		RADNIKSet = dataSet
		rowRADNIK = RADNIKSet.RADNIK.NewRADNIKRow

		rowRADNIK.POTREBNASTRUCNASPREMAIDSTRUCNASPREMA = pOTREBNASTRUCNASPREMAIDSTRUCNASPREMA

		Try
			Me.LoadByPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA(0, -1)
			dataSet.AcceptChanges()
		Finally
			Me.Cleanup()
		End Try

		Return 0
	End Function

	Public Overridable Function FillPageByPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA(ByVal dataSet As RADNIKDataSet, ByVal pOTREBNASTRUCNASPREMAIDSTRUCNASPREMA As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IRADNIKDataAdapter.FillPageByPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA

		InitializeMembers()

		RADNIKSet = dataSet
		rowRADNIK = RADNIKSet.RADNIK.NewRADNIKRow

		rowRADNIK.POTREBNASTRUCNASPREMAIDSTRUCNASPREMA = pOTREBNASTRUCNASPREMAIDSTRUCNASPREMA

		Try
			Me.LoadByPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA(startRow, maxRows)
			dataSet.AcceptChanges()
		Finally
			Me.Cleanup()
		End Try

		Return 0
	End Function

	''' <summary>
	''' Counts rows by POTREBNASTRUCNASPREMAIDSTRUCNASPREMA. Rows matching only on IDSTRUCNASPREMA
	''' are not included.
	''' </summary>
	Public Overridable Function GetRecordCountByPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA(ByVal pOTREBNASTRUCNASPREMAIDSTRUCNASPREMA As Int32) As Integer Implements IRADNIKDataAdapter.GetRecordCountByPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA

		InitializeMembers()

		Try
			Return GetInternalRecordCountByPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA(pOTREBNASTRUCNASPREMAIDSTRUCNASPREMA)
		Finally
			Me.dsDefault.CloseConnection(connRADNIKSelect1)
			Cleanup()
		End Try

	End Function

	Private Function GetInternalRecordCountByPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA(ByVal pOTREBNASTRUCNASPREMAIDSTRUCNASPREMA As Int32) As Integer

		connRADNIKSelect1 = dsDefault.GetReadOnlyConnection()
		cmRADNIKSelect1 = connRADNIKSelect1.GetCommand("SELECT COUNT(*) " & _
														  "FROM [RADNIK] (NOLOCK) " & _
														  "WHERE [POTREBNASTRUCNASPREMAIDSTRUCNASPREMA] = @POTREBNASTRUCNASPREMAIDSTRUCNASPREMA " _
												, False)
		If cmRADNIKSelect1.IDbCommand.Parameters.Count = 0 Then
			cmRADNIKSelect1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@POTREBNASTRUCNASPREMAIDSTRUCNASPREMA", SqlDbType.Int))
		End If
		cmRADNIKSelect1.SetParameter(0, pOTREBNASTRUCNASPREMAIDSTRUCNASPREMA)


		RADNIKSelect1 = cmRADNIKSelect1.FetchData()

		Dim returnValue As Int32
		If RADNIKSelect1.IsDBNull(0) Then
			returnValue = 0
		Else
			returnValue = RADNIKSelect1.GetInt32(0)
		End If
		RADNIKSelect1.Close()
		Me.dsDefault.CloseConnection(connRADNIKSelect1)

		Return returnValue

	End Function

	''' <summary>
	''' Loads all rows for one IDSTRUCNASPREMA, following the same order as the other non-paged
	''' FillBy methods.
	''' </summary>
	Public Overridable Function FillByIDSTRUCNASPREMA(ByVal dataSet As RADNIKDataSet, ByVal iDSTRUCNASPREMA As Int32) As Integer Implements IRADNIKDataAdapter.FillByIDSTRUCNASPREMA

		InitializeMembers()

		RADNIKSet = dataSet
		rowRADNIK = RADNIKSet.RADNIK.NewRADNIKRow

		rowRADNIK.IDSTRUCNASPREMA = iDSTRUCNASPREMA

		Try
			Me.LoadByIDSTRUCNASPREMA(0, -1)
			dataSet.AcceptChanges()
		Finally
			Me.Cleanup()
		End Try

		Return 0
	End Function

	Public Overridable Function FillPageByIDSTRUCNASPREMA(ByVal dataSet As RADNIKDataSet, ByVal iDSTRUCNASPREMA As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IRADNIKDataAdapter.FillPageByIDSTRUCNASPREMA

		InitializeMembers()

		RADNIKSet = dataSet
		rowRADNIK = RADNIKSet.RADNIK.NewRADNIKRow

		rowRADNIK.IDSTRUCNASPREMA = iDSTRUCNASPREMA

		Try
			Me.LoadByIDSTRUCNASPREMA(startRow, maxRows)
			dataSet.AcceptChanges()
		Finally
			Me.Cleanup()
		End Try

		Return 0
	End Function

	''' <summary>
	''' Counts RADNIK rows by IDSTRUCNASPREMA, using the same connection field and double close as
	''' the other integer-key counts.
	''' </summary>
	Public Overridable Function GetRecordCountByIDSTRUCNASPREMA(ByVal iDSTRUCNASPREMA As Int32) As Integer Implements IRADNIKDataAdapter.GetRecordCountByIDSTRUCNASPREMA

		InitializeMembers()

		Try
			Return GetInternalRecordCountByIDSTRUCNASPREMA(iDSTRUCNASPREMA)
		Finally
			Me.dsDefault.CloseConnection(connRADNIKSelect1)
			Cleanup()
		End Try

	End Function

	Private Function GetInternalRecordCountByIDSTRUCNASPREMA(ByVal iDSTRUCNASPREMA As Int32) As Integer

		connRADNIKSelect1 = dsDefault.GetReadOnlyConnection()
		cmRADNIKSelect1 = connRADNIKSelect1.GetCommand("SELECT COUNT(*) " & _
														  "FROM [RADNIK] (NOLOCK) " & _
														  "WHERE [IDSTRUCNASPREMA] = @IDSTRUCNASPREMA " _
												, False)
		If cmRADNIKSelect1.IDbCommand.Parameters.Count = 0 Then
			cmRADNIKSelect1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDSTRUCNASPREMA", SqlDbType.Int))
		End If
		cmRADNIKSelect1.SetParameter(0, iDSTRUCNASPREMA)


		RADNIKSelect1 = cmRADNIKSelect1.FetchData()

		Dim returnValue As Int32
		If RADNIKSelect1.IsDBNull(0) Then
			returnValue = 0
		Else
			returnValue = RADNIKSelect1.GetInt32(0)
		End If
		RADNIKSelect1.Close()
		Me.dsDefault.CloseConnection(connRADNIKSelect1)

		Return returnValue

	End Function

	''' <summary>
	''' Loads all rows for one IDSTRUKA with startRow 0 and maxRows -1.
	''' </summary>
	Public Overridable Function FillByIDSTRUKA(ByVal dataSet As RADNIKDataSet, ByVal iDSTRUKA As Int32) As Integer Implements IRADNIKDataAdapter.FillByIDSTRUKA

		InitializeMembers()

		RADNIKSet = dataSet
		rowRADNIK = RADNIKSet.RADNIK.NewRADNIKRow

		rowRADNIK.IDSTRUKA = iDSTRUKA

		Try
			Me.LoadByIDSTRUKA(0, -1)
			dataSet.AcceptChanges()
		Finally
			Me.Cleanup()
		End Try

		Return 0
	End Function

	Public Overridable Function FillPageByIDSTRUKA(ByVal dataSet As RADNIKDataSet, ByVal iDSTRUKA As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IRADNIKDataAdapter.FillPageByIDSTRUKA

		InitializeMembers()

		RADNIKSet = dataSet
		rowRADNIK = RADNIKSet.RADNIK.NewRADNIKRow

		rowRADNIK.IDSTRUKA = iDSTRUKA

		Try
			Me.LoadByIDSTRUKA(startRow, maxRows)
			dataSet.AcceptChanges()
		Finally
			Me.Cleanup()
		End Try

		Return 0
	End Function

	''' <summary>
	''' Counts RADNIK rows by IDSTRUKA. InitializeMembers must run first so that dsDefault exists
	''' for the inner query.
	''' </summary>
	Public Overridable Function GetRecordCountByIDSTRUKA(ByVal iDSTRUKA As Int32) As Integer Implements IRADNIKDataAdapter.GetRecordCountByIDSTRUKA

		InitializeMembers()

		Try
			Return GetInternalRecordCountByIDSTRUKA(iDSTRUKA)
		Finally
			Me.dsDefault.CloseConnection(connRADNIKSelect1)
			Cleanup()
		End Try

	End Function

	Private Function GetInternalRecordCountByIDSTRUKA(ByVal iDSTRUKA As Int32) As Integer

		connRADNIKSelect1 = dsDefault.GetReadOnlyConnection()
		cmRADNIKSelect1 = connRADNIKSelect1.GetCommand("SELECT COUNT(*) " & _
														  "FROM [RADNIK] (NOLOCK) " & _
														  "WHERE [IDSTRUKA] = @IDSTRUKA " _
												, False)
		If cmRADNIKSelect1.IDbCommand.Parameters.Count = 0 Then
			cmRADNIKSelect1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDSTRUKA", SqlDbType.Int))
		End If
		cmRADNIKSelect1.SetParameter(0, iDSTRUKA)


		RADNIKSelect1 = cmRADNIKSelect1.FetchData()

		Dim returnValue As Int32
		If RADNIKSelect1.IsDBNull(0) Then
			returnValue = 0
		Else
			returnValue = RADNIKSelect1.GetInt32(0)
		End If
		RADNIKSelect1.Close()
		Me.dsDefault.CloseConnection(connRADNIKSelect1)

		Return returnValue

	End Function

	''' <summary>
	''' Untyped Object fields, one per column name. Because they are declared As System.Object, they
	''' can hold a value of any column type, including DBNull.Value.
	''' </summary>
	Dim m__POZIVNABROJZADISKETUOriginal As System.Object
	Dim m__ZADPOSTOTAKOBUSTAVEOriginal As System.Object
	Dim m__ZADIZNOSOBUSTAVEOriginal As System.Object
	Dim m__ZADUKUPNIZNOSKREDITAOriginal As System.Object
	Dim m__ZADBROJRATAOBUSTAVEOriginal As System.Object
	Dim m__ZADIZNOSUVALUTIOriginal As System.Object
	Dim m__ZADVECOTPLACENOBROJRATAOriginal As System.Object
	Dim m__ZADVECOTPLACENOUKUPNIIZNOSOriginal As System.Object
	Dim m__MOOBUSTAVAUNIQUEOriginal As System.Object
	Dim m__POOBUSTAVAUNIQUEOriginal As System.Object
	Dim m__SIFRAOPISAPLACANJAUNIQUEOriginal As System.Object
	Dim m__OPISPLACANJAUNIQUEOriginal As System.Object
	Dim m__MZOBUSTAVAUNIQUEOriginal As System.Object
	Dim m__PZOBUSTAVAUNIQUEOriginal As System.Object
	Dim m__ZADISPLACENOKASAOriginal As System.Object
	Dim m__ZADSALDOKASAOriginal As System.Object
	Dim m__IDVALUTAOriginal As System.Object
	Dim m__ZADSATIOriginal As System.Object
	Dim m__ZADSATNICAOriginal As System.Object
	Dim m__ZADPOSTOTAKOriginal As System.Object
	Dim m__ZADIZNOSOriginal As System.Object
	Dim m__AKTIVANOriginal As System.Object
	Dim m__PREZIMEOriginal As System.Object
	Dim m__IMEOriginal As System.Object
	Dim m__JMBGOriginal As System.Object
	Dim m__OIBOriginal As System.Object
	Dim m__DATUMRODJENJAOriginal As System.Object
	Dim m__SPOLOriginal As System.Object
	Dim m__ulicaOriginal As System.Object
	Dim m__mjestoOriginal As System.Object
	Dim m__kucnibrojOriginal As System.Object
	Dim m__TEKUCIOriginal As System.Object
	Dim m__TEKUCI2Original As System.Object
	Dim m__ZBIRNINETOOriginal As System.Object
	Dim m__SIFRAOPISAPLACANJANETOOriginal As System.Object
	Dim m__OPISPLACANJANETOOriginal As System.Object
	Dim m__TJEDNIFONDSATIOriginal As System.Object
	Dim m__KOEFICIJENTOriginal As System.Object
	Dim m__POSTOTAKOSLOBODJENJAODPOREZAOriginal As System.Object
	Dim m__IPIDENTIFIKATOROriginal As System.Object
	Dim m__UZIMAUOBZIROSNOVICEDOPRINOSAOriginal As System.Object
	Dim m__TJEDNIFONDSATISTAZOriginal As System.Object
	Dim m__DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATIOriginal As System.Object
	Dim m__GODINESTAZAOriginal As System.Object
	Dim m__MJESECISTAZAOriginal As System.Object
	Dim m__DANISTAZAOriginal As System.Object
	Dim m__DATUMPRESTANKARADNOGODNOSAOriginal As System.Object
	Dim m__BROJMIROVINSKOGOriginal As System.Object
	Dim m__BROJZDRAVSTVENOGOriginal As System.Object
	Dim m__MBOOriginal As System.Object
	Dim m__BANKADDIDBANKEOriginal As System.Object
	Dim m__ZIROOriginal As System.Object
	Dim m__IDBANKEOriginal As System.Object
	Dim m__IDBANKE2Original As System.Object
	Dim m__IDBENEFICIRANIOriginal As System.Object
	Dim m__IDTITULAOriginal As System.Object
	Dim m__IDRADNOMJESTOOriginal As System.Object
	Dim m__IDSTRUCNASPREMAOriginal As System.Object
	Dim m__POTREBNASTRUCNASPREMAIDSTRUCNASPREMAOriginal As System.Object
	Dim m__IDSTRUKAOriginal As System.Object
	Dim m__IDBRACNOSTANJEOriginal As System.Object
	Dim m__IDORGDIOOriginal As System.Object
	Dim m__OPCINARADAIDOPCINEOriginal As System.Object
	Dim m__OPCINASTANOVANJAIDOPCINEOriginal As System.Object
	Dim m__RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSAOriginal As System.Object

End Class
