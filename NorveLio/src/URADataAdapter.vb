' Reads and writes rows of the SQL Server table URA for the typed URADataSet, and implements both
' IDataAdapter and IURADataAdapter. A Fill method first asks the shared cache. On a miss it opens
' a DataStore and runs a SELECT: by full key, by one filter column, or over all rows, optionally
' paged. It copies each reader row into a new URARow, accepts changes and stores the result in the
' cache. Update walks the changed rows inside one transaction; for each it checks foreign keys and
' optimistic concurrency, then inserts, updates or deletes, raising URAUpdating before and
' URAUpdated after each write. The helpers pass state through instance fields (current row, open
' reader, found flag, mode), so every public call starts with InitializeMembers and ends with
' Cleanup.
Imports System.Globalization
Imports Vallevan
Imports Vallevan.Data
Imports Vallevan.Utils
Imports Vallevan.Caching


''' <summary>
''' Deriving from MarshalByRefObject lets a remoting client hold a proxy to one adapter instance
''' instead of receiving a copy. The instance keeps its per-call working state in fields, so two
''' calls on the same instance must not run at the same time.
''' </summary>
Public Class URADataAdapter
	Inherits System.MarshalByRefObject
	Implements System.Data.IDataAdapter, IURADataAdapter

	#Region "Public interface"

	''' <summary>
	''' Dataset the current call fills or saves. InitializeMembers replaces it with an empty
	''' URADataSet, and each public method then points it at the caller's dataset before loading.
	''' </summary>
	Public URASet As URADataSet

'	Transaction support
	Public daCurrentTransaction As IDbTransaction

	''' <summary>
	''' Row the private helpers read and write instead of taking a parameter. Fill methods seed it
	''' with the filter values that the SELECT parameters take, and scans overwrite it with database
	''' values. Update sets it to each changed row in turn, and ReadRowUra may swap it for another
	''' row.
	''' </summary>
	Public rowURA As URADataSet.URARow
	''' <summary>
	''' Created lazily by GetFillParameters in the order IDURA, URAGODINA, IDDOKUMENT.
	''' Fill(URADataSet) reads it by indexes 0, 1 and 2, so that order must not change.
	''' </summary>
	Public fillDataParameters As SqlClient.SqlParameter()

	''' <summary>
	''' Found flag: 1 after a lookup or scan step produced a row, 0 otherwise. GetByPrimaryKey and
	''' ScanLoadUra set it, and LoadTableUra, LoadDataUra and FillByIDURAURAGODINAIDDOKUMENT branch
	''' on it.
	''' </summary>
	Private RcdFound67 As Short
	''' <summary>
	''' SQL text built by the Scan methods. The TOP counts are concatenated into the text, so they
	''' cannot be passed as parameters.
	''' </summary>
	Private scmdbuf As String
	''' <summary>
	''' Set by ReadRowUra from the row state; Update uses it to choose Delete over UpdateUra for a
	''' non-Added row.
	''' </summary>
	Private _Gxremove As Boolean
	''' <summary>
	''' Carries a mismatch found by one comparison block in CheckOptimisticConcurrencyUra into the
	''' next block, so a single throw at the end covers all columns.
	''' </summary>
	Private _Condition As Boolean
	''' <summary>
	''' Data store built per call by InitializeMembers from the configured connection string and
	''' disposed by Cleanup. Every connection in this class comes from it.
	''' </summary>
	Private dsDefault As DataStore
	Private resourceMgr As System.Resources.ResourceManager
	''' <summary>
	''' Connection, command and reader shared by the GetInternalRecordCount methods that take a
	''' filter. GetByPrimaryKey declares locals with the same names, so it leaves these fields
	''' alone.
	''' </summary>
	Private connURASelect1 As ReadOnlyConnection
	Private cmURASelect1 As ReadOnlyCommand
	Private URASelect1 As IDataReader
	''' <summary>
	''' Used only by GetInternalRecordCount for the unfiltered count.
	''' </summary>
	Private connURASelect2 As ReadOnlyConnection
	Private cmURASelect2 As ReadOnlyCommand
	Private URASelect2 As IDataReader
	''' <summary>
	''' Read-write connection of the Update transaction. CheckOptimisticConcurrencyUra, InsertUra,
	''' UpdateUra and Delete build their commands on it, so their row locks and writes share one
	''' transaction and one rollback.
	''' </summary>
	Private connDefault As ReadWriteConnection
	''' <summary>
	''' Connection, command and reader of the active scan. A Scan method opens them, ScanNextUra
	''' advances the reader and ScanEndUra closes them, so they stay open between those calls. The
	''' count queries use the separate connURASelect1 fields, so counting in the middle of a paged
	''' scan does not replace the scan's reader.
	''' </summary>
	Private connURASelect5 As ReadOnlyConnection
	Private cmURASelect5 As ReadOnlyCommand
	Private URASelect5 As IDataReader
	''' <summary>
	''' Statement type of the current operation, passed in URAUpdating events and read by
	''' CheckOptimisticConcurrencyUra. sMode67 holds the saved value while code switches Gx_mode for
	''' a moment and then restores it.
	''' </summary>
	Private Gx_mode As StatementType
	Private sMode67 As StatementType
	''' <summary>
	''' Snapshot of each non-key column as it was when the row was loaded, taken by ReadRowUra.
	''' CheckOptimisticConcurrencyUra compares these with the stored row to detect changes made by
	''' others. IDURA, URAGODINA and IDDOKUMENT have no snapshot because they locate the stored row
	''' in the WHERE clause.
	''' </summary>
	Private m__BROJRACUNADOBAVLJACAOriginal As Object
	Private m__NAPOMENAOriginal As Object
	Private m__DVOOriginal As Object
	Private m__VALUTAOriginal As Object
	Private m__UKUPNOOriginal As Object
	Private m__OSNOVICaOriginal As Object
	Private m__osnovicaneodbijaOriginal As Object
	Private m__PDVMOZEOriginal As Object
	Private m__PDVNEMOZEOriginal As Object
	Private m__datumuraOriginal As Object
	Private m__OSNOVICA10Original As Object
	Private m__OSNOVICA0Original As Object
	Private m__odbija10Original As Object
	Private m__neodbija10Original As Object
	Private m__neoporezivoOriginal As Object
	Private m__IDTIPURAOriginal As Object
	Private m__IDPARTNEROriginal As Object

	''' <summary>
	''' Prepares the state for one call. Initialize runs before the DataStore is created, and the
	''' URASet assigned here is an empty dataset that public methods replace with the caller's
	''' dataset right after.
	''' </summary>
	Private Sub InitializeMembers()
		URASet = New URADataSet
		Initialize()
		dsDefault = New DataStore(New SqlServerHandler, Configuration.ConnectionString)
	End Sub

	''' <summary>
	''' Setting this before Fill or Update makes the adapter use the given transaction instead of
	''' the one found in the thread data slot.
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
	''' The setter discards its value; the getter always reports Passthrough.
	''' </summary>
	Public Property MissingMappingAction() As System.Data.MissingMappingAction Implements IDataAdapter.MissingMappingAction

		Get
			Return System.Data.MissingMappingAction.Passthrough
		End Get
		Set(ByVal Value As System.Data.MissingMappingAction)
		End Set

	End Property

	''' <summary>
	''' Fixed at Ignore; assignments have no effect on how tables are filled.
	''' </summary>
	Public Property MissingSchemaAction() As System.Data.MissingSchemaAction Implements IDataAdapter.MissingSchemaAction

		Get
			Return System.Data.MissingSchemaAction.Ignore
		End Get
		Set(ByVal Value As System.Data.MissingSchemaAction)
		End Set
	End Property

	''' <summary>
	''' Returns a new empty collection on every read, so the adapter keeps no mapping that a caller
	''' adds to it.
	''' </summary>
	Public ReadOnly Property TableMappings() As ITableMappingCollection Implements System.Data.IDataAdapter.TableMappings

		Get
			Return New System.Data.Common.DataTableMappingCollection
		End Get

	End Property

	''' <summary>
	''' Returns the tables already in dataSet, in order, without reading any schema from the
	''' database; schemaType is not used. For a dataset with no tables the array has bounds 0 to -1,
	''' so its length is zero.
	''' </summary>
	Public Overridable Function FillSchema(ByVal dataSet As System.Data.DataSet, ByVal schemaType As SchemaType) As DataTable() Implements IDataAdapter.FillSchema

		Dim mappings(dataSet.Tables.Count - 1) As DataTable
		dataSet.Tables.CopyTo(mappings, 0)
		Return mappings
	End Function

	''' <summary>
	''' Reads the three key columns by name from the record. CInt and CStr throw
	''' InvalidCastException when a column holds DBNull, and a key with no stored row makes Fill
	''' raise URANotFoundException.
	''' </summary>
	Public Overridable Function [Fill](ByVal dataSet As URADataSet, ByVal dataRecord As IDataRecord) As Integer
		Return Fill(dataSet, CInt(dataRecord("IDURA")), CStr(dataRecord("URAGODINA")), CInt(dataRecord("IDDOKUMENT")))
	End Function

	''' <summary>
	''' Same as the IDataRecord overload, but for a DataRow. A Deleted row cannot be used here,
	''' because reading the current values of a Deleted DataRow throws.
	''' </summary>
	Public Overridable Function [Fill](ByVal dataSet As URADataSet, ByVal dataRecord As DataRow) As Integer
		Return Fill(dataSet, CInt(dataRecord("IDURA")), CStr(dataRecord("URAGODINA")), CInt(dataRecord("IDDOKUMENT")))
	End Function

	''' <summary>
	''' Loads the single row with this full key. On a cache hit it returns True and skips the
	''' database. Otherwise it seeds rowURA with the key, lets LoadTableUra read and add the row,
	''' and returns False when nothing matched. Only a found row is cached, so a missing key is
	''' looked up in the database again on every call.
	''' </summary>
	Public Overridable Function [FillByIDURAURAGODINAIDDOKUMENT](ByVal dataSet As URADataSet, ByVal iDURA As Integer, ByVal uRAGODINA As String, ByVal iDDOKUMENT As Integer) As Boolean Implements IURADataAdapter.FillByIDURAURAGODINAIDDOKUMENT
		' Retrieve dataset from cache if possible 
		If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, _
			"FillByIDURAURAGODINAIDDOKUMENT", CType(1, FillMethod), _
			New String() {  "IDURA", "URAGODINA", "IDDOKUMENT" }, _
			New Object() { iDURA, uRAGODINA, iDDOKUMENT }) _
		Then

		' Must come before rowURA is built: it resets RcdFound67 to 0 and creates the DataStore
		' that LoadTableUra reads through.
		InitializeMembers()
		URASet = dataSet

			' The new row is not yet part of the table. GetByPrimaryKey reads its key columns as
			' the SELECT parameters, and AddRowUra adds it only when a stored row was found.
			rowURA = URASet.URA.NewURARow
			' Assign the key to the row
			rowURA.IDURA = iDURA
			rowURA.URAGODINA = uRAGODINA
			rowURA.IDDOKUMENT = iDDOKUMENT

	 	Try
			LoadTableUra
			' Marks the loaded rows Unchanged, so a later Update of this dataset does not treat
			' them as inserts.
			dataSet.AcceptChanges

			If RcdFound67 <> 0 Then
				' Add dataset to the cache
				EnterpriseLibrary.Instance.GetCache.Add(dataSet, _
					"FillByIDURAURAGODINAIDDOKUMENT", CType(1, FillMethod), _
					New String() {"IDURA", "URAGODINA", "IDDOKUMENT"}, _
					New Object() { iDURA, uRAGODINA, iDDOKUMENT }, _
					Configuration.Cache.PrettyOften)
			End If
		Finally
			' Disposes the DataStore even when the lookup throws; the next public call creates a
			' new store.
			Cleanup
		End Try
		' RcdFound67 is still valid after Cleanup, which only disposes the store.
		If RcdFound67 = 0 Then
			Return False
		End If
		End If

		Return True
	End Function

	''' <summary>
	''' Turns the Boolean result into an exception. A missing key throws URANotFoundException with
	''' the "inex" resource text formatted with "URA"; a found row returns 0.
	''' </summary>
	Public Overridable Function [Fill](ByVal dataSet As URADataSet, ByVal iDURA As Integer, ByVal uRAGODINA As String, ByVal iDDOKUMENT As Integer) As Integer Implements IURADataAdapter.Fill

		If Not FillByIDURAURAGODINAIDDOKUMENT(dataSet, iDURA, uRAGODINA, iDDOKUMENT) Then
			Throw New URANotFoundException(String.Format(CultureInfo.InvariantCulture, resourceMgr.GetString("inex"), "URA"))
		End If
		Return 0
	End Function

	''' <summary>
	''' When GetFillParameters was called and its first value was set, this loads by those three
	''' values. With values 5, "X" and 9 it calls Fill(dataSet, 5, "X", 9), so a missing key throws
	''' URANotFoundException. Otherwise it loads every URA row, using the cache entry of an
	''' unparameterized fill when there is one. Only index 0 is checked for Nothing; the values at 1
	''' and 2 go through ToString, which throws NullReferenceException on Nothing.
	''' </summary>
	Public Overridable Function [Fill](ByVal dataSet As URADataSet) As Integer Implements IURADataAdapter.Fill

		If fillDataParameters IsNot Nothing AndAlso fillDataParameters(0).Value IsNot Nothing Then
			' Integer.Parse throws FormatException when a value's text is not an integer, for
			' example "5a".
			[Fill](dataSet, Integer.Parse(fillDataParameters(0).Value.ToString()), fillDataParameters(1).Value.ToString(), Integer.Parse(fillDataParameters(2).Value.ToString()))
		Else
			If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "Fill", CType(0, FillMethod), New String() { }, New Object() { }) Then
		 	Try
				Me.InitializeMembers()

				URASet = dataSet
				' A startRow of 0 with a maxRows of -1 selects every row without TOP. The loop in
				' LoadDataUra never reaches -1 loaded rows, so it runs until the reader ends.
				LoadChildUra(0, -1)
				dataSet.AcceptChanges

				' Add dataset to the cache
				EnterpriseLibrary.Instance.GetCache.Add(dataSet, _
					"Fill", CType(0, FillMethod), _
					New String() { }, _
					New Object() { }, _
					Configuration.Cache.PrettyOften)
			Finally
				Me.Cleanup
			End Try
		End If
		End If
		Return 0
	End Function

	''' <summary>
	''' Loads every row whose IDDOKUMENT matches and appends it to the given dataset. The result is
	''' cached even when it is empty, keyed by the method name and the filter value.
	''' </summary>
	Public Overridable Function [FillByIDDOKUMENT](ByVal dataSet As URADataSet, ByVal iDDOKUMENT As Integer) As Integer Implements IURADataAdapter.FillByIDDOKUMENT

		' Retrieve dataset from cache if possible
		If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, _
			"FillByIDDOKUMENT", CType(3, FillMethod), _
			New String() { "IDDOKUMENT" }, _
			New Object() { iDDOKUMENT }) _
		Then

 			InitializeMembers

			URASet = dataSet

			' Only IDDOKUMENT is set on this seed row. ScanByIDDOKUMENT passes it as the
			' @IDDOKUMENT parameter, and the scan then overwrites the row with the first match.
			rowURA = URASet.URA.NewURARow

			rowURA.IDDOKUMENT = iDDOKUMENT

		Try
			LoadByIDDOKUMENT(0, -1)
			dataSet.AcceptChanges

			' Add dataset to the cache
			EnterpriseLibrary.Instance.GetCache.Add(dataSet, _
				"FillByIDDOKUMENT", CType(3, FillMethod), _
				New String() { "IDDOKUMENT" }, _
				New Object() { iDDOKUMENT }, _
				Configuration.Cache.PrettyOften)
		Finally
 			Cleanup
		End Try
		End If
		Return 0

	End Function

	''' <summary>
	''' Loads one page of matching rows in key order (IDURA, URAGODINA, IDDOKUMENT). startRow is
	''' zero-based and counts the rows skipped. Each page is cached separately, because startRow and
	''' maxRows are part of the cache key. Example: startRow 20 with maxRows 10 returns the 21st to
	''' 30th matches.
	''' </summary>
	Public Overridable Function FillPageByIDDOKUMENT(ByVal dataSet As URADataSet, ByVal iDDOKUMENT As Integer, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IURADataAdapter.FillPageByIDDOKUMENT

		' Retrieve dataset from cache if possible
		If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, _
			"FillPageByIDDOKUMENT", CType(4, FillMethod), _
			New String() { "IDDOKUMENT" }, _
			New Object() { iDDOKUMENT }, _
			startRow, maxRows) _
		Then

 			InitializeMembers

			URASet = dataSet

			rowURA = URASet.URA.NewURARow

			rowURA.IDDOKUMENT = iDDOKUMENT

		Try
			LoadByIDDOKUMENT(startRow, maxRows)
			dataSet.AcceptChanges

			' Add dataset to the cache
			EnterpriseLibrary.Instance.GetCache.Add(dataSet, _
				"FillPageByIDDOKUMENT", CType(4, FillMethod), _
				New String() { "IDDOKUMENT" }, _
				New Object() { iDDOKUMENT }, _
				startRow, maxRows, _
				Configuration.Cache.PrettyOften)
		Finally
 			Cleanup
		End Try
		End If
		Return 0

	End Function

	''' <summary>
	''' Counting needs the DataStore, so the call is wrapped in InitializeMembers and Cleanup. The
	''' Finally runs after the count is computed and before it is returned.
	''' </summary>
	Public Overridable Function GetRecordCountByIDDOKUMENT(ByVal iDDOKUMENT As Integer) As Integer Implements IURADataAdapter.GetRecordCountByIDDOKUMENT

 		InitializeMembers
		Try
			Return GetInternalRecordCountByIDDOKUMENT(iDDOKUMENT)
		Finally
			Cleanup
		End Try

	End Function

	''' <summary>
	''' Counts matching rows without using the cache. ScanByIDDOKUMENT also calls it in the middle
	''' of a paged scan, where it uses connURASelect1 and leaves the scan's connection open. A
	''' DBNull count is returned as 0.
	''' </summary>
	Private Function GetInternalRecordCountByIDDOKUMENT(ByVal iDDOKUMENT As Integer) As Integer

		connURASelect1 = dsDefault.GetReadOnlyConnection
		Dim recordCount As Integer
		URASelect1 = Nothing
		Try
			cmURASelect1 = connURASelect1.GetCommand("SELECT COUNT(*) FROM [URA] (NOLOCK) WHERE [IDDOKUMENT] = @IDDOKUMENT ", False)
			' Parameters are added only to a command that has none yet. They must be added in the
			' same order as the SetParameter indexes that follow.
			If cmURASelect1.IDbCommand.Parameters.Count = 0 Then
				cmURASelect1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDDOKUMENT", SqlDbType.Int)) 
			End If
			cmURASelect1.SetParameter(0, iDDOKUMENT)

			URASelect1 = cmURASelect1.FetchData
			If URASelect1.IsDBNull(0) Then
				recordCount = 0
			Else
				recordCount = URASelect1.GetInt32(0)
			End If
		Finally
			' Closes the reader and the connection even when the query fails. The Nothing check
			' covers a failure that happens before FetchData assigned the reader.
			If Not URASelect1 Is Nothing Then URASelect1.Close
			dsDefault.CloseConnection(connURASelect1)
		End Try
		Return recordCount

	End Function

	''' <summary>
	''' Same flow as FillByIDDOKUMENT with the filter on IDTIPURA. This cache entry shares the cast
	''' FillMethod value with the other single-column fills and is told apart by the method name and
	''' column name.
	''' </summary>
	Public Overridable Function [FillByIDTIPURA](ByVal dataSet As URADataSet, ByVal iDTIPURA As Integer) As Integer Implements IURADataAdapter.FillByIDTIPURA

		' Retrieve dataset from cache if possible
		If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, _
			"FillByIDTIPURA", CType(3, FillMethod), _
			New String() { "IDTIPURA" }, _
			New Object() { iDTIPURA }) _
		Then

 			InitializeMembers

			URASet = dataSet

			rowURA = URASet.URA.NewURARow

			' Seeds only the filter column; ScanByIDTIPURA reads it back as the @IDTIPURA value.
			rowURA.IDTIPURA = iDTIPURA

		Try
			LoadByIDTIPURA(0, -1)
			dataSet.AcceptChanges

			' Add dataset to the cache
			EnterpriseLibrary.Instance.GetCache.Add(dataSet, _
				"FillByIDTIPURA", CType(3, FillMethod), _
				New String() { "IDTIPURA" }, _
				New Object() { iDTIPURA }, _
				Configuration.Cache.PrettyOften)
		Finally
 			Cleanup
		End Try
		End If
		Return 0

	End Function

	''' <summary>
	''' Pages over the rows of one IDTIPURA in key order; each startRow and maxRows pair is cached
	''' under its own key.
	''' </summary>
	Public Overridable Function FillPageByIDTIPURA(ByVal dataSet As URADataSet, ByVal iDTIPURA As Integer, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IURADataAdapter.FillPageByIDTIPURA

		' Retrieve dataset from cache if possible
		If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, _
			"FillPageByIDTIPURA", CType(4, FillMethod), _
			New String() { "IDTIPURA" }, _
			New Object() { iDTIPURA }, _
			startRow, maxRows) _
		Then

 			InitializeMembers

			URASet = dataSet

			rowURA = URASet.URA.NewURARow

			rowURA.IDTIPURA = iDTIPURA

		Try
			LoadByIDTIPURA(startRow, maxRows)
			dataSet.AcceptChanges

			' Add dataset to the cache
			EnterpriseLibrary.Instance.GetCache.Add(dataSet, _
				"FillPageByIDTIPURA", CType(4, FillMethod), _
				New String() { "IDTIPURA" }, _
				New Object() { iDTIPURA }, _
				startRow, maxRows, _
				Configuration.Cache.PrettyOften)
		Finally
 			Cleanup
		End Try
		End If
		Return 0

	End Function

	''' <summary>
	''' Returns the number of URA rows with this IDTIPURA, read straight from the database.
	''' </summary>
	Public Overridable Function GetRecordCountByIDTIPURA(ByVal iDTIPURA As Integer) As Integer Implements IURADataAdapter.GetRecordCountByIDTIPURA

 		InitializeMembers
		Try
			Return GetInternalRecordCountByIDTIPURA(iDTIPURA)
		Finally
			Cleanup
		End Try

	End Function

	''' <summary>
	''' Also used by ScanByIDTIPURA to size a page that does not start at row 0.
	''' </summary>
	Private Function GetInternalRecordCountByIDTIPURA(ByVal iDTIPURA As Integer) As Integer

		connURASelect1 = dsDefault.GetReadOnlyConnection
		Dim recordCount As Integer
		URASelect1 = Nothing
		Try
			cmURASelect1 = connURASelect1.GetCommand("SELECT COUNT(*) FROM [URA] (NOLOCK) WHERE [IDTIPURA] = @IDTIPURA ", False)
			If cmURASelect1.IDbCommand.Parameters.Count = 0 Then
				cmURASelect1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDTIPURA", SqlDbType.Int)) 
			End If
			cmURASelect1.SetParameter(0, iDTIPURA)

			URASelect1 = cmURASelect1.FetchData
			If URASelect1.IsDBNull(0) Then
				recordCount = 0
			Else
				recordCount = URASelect1.GetInt32(0)
			End If
		Finally
			If Not URASelect1 Is Nothing Then URASelect1.Close
			dsDefault.CloseConnection(connURASelect1)
		End Try
		Return recordCount

	End Function

	''' <summary>
	''' Loads all rows for one IDPARTNER, with their lookup names, through ScanByIDPARTNER, and
	''' caches the result even when it is empty.
	''' </summary>
	Public Overridable Function [FillByIDPARTNER](ByVal dataSet As URADataSet, ByVal iDPARTNER As Integer) As Integer Implements IURADataAdapter.FillByIDPARTNER

		' Retrieve dataset from cache if possible
		If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, _
			"FillByIDPARTNER", CType(3, FillMethod), _
			New String() { "IDPARTNER" }, _
			New Object() { iDPARTNER }) _
		Then

 			InitializeMembers

			URASet = dataSet

			rowURA = URASet.URA.NewURARow

			rowURA.IDPARTNER = iDPARTNER

		Try
			LoadByIDPARTNER(0, -1)
			dataSet.AcceptChanges

			' Add dataset to the cache
			EnterpriseLibrary.Instance.GetCache.Add(dataSet, _
				"FillByIDPARTNER", CType(3, FillMethod), _
				New String() { "IDPARTNER" }, _
				New Object() { iDPARTNER }, _
				Configuration.Cache.PrettyOften)
		Finally
 			Cleanup
		End Try
		End If
		Return 0

	End Function

	''' <summary>
	''' Pages over the rows of one IDPARTNER, using the same nested TOP query as the other paged
	''' fills.
	''' </summary>
	Public Overridable Function FillPageByIDPARTNER(ByVal dataSet As URADataSet, ByVal iDPARTNER As Integer, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IURADataAdapter.FillPageByIDPARTNER

		' Retrieve dataset from cache if possible
		If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, _
			"FillPageByIDPARTNER", CType(4, FillMethod), _
			New String() { "IDPARTNER" }, _
			New Object() { iDPARTNER }, _
			startRow, maxRows) _
		Then

 			InitializeMembers

			URASet = dataSet

			rowURA = URASet.URA.NewURARow

			rowURA.IDPARTNER = iDPARTNER

		Try
			LoadByIDPARTNER(startRow, maxRows)
			dataSet.AcceptChanges

			' Add dataset to the cache
			EnterpriseLibrary.Instance.GetCache.Add(dataSet, _
				"FillPageByIDPARTNER", CType(4, FillMethod), _
				New String() { "IDPARTNER" }, _
				New Object() { iDPARTNER }, _
				startRow, maxRows, _
				Configuration.Cache.PrettyOften)
		Finally
 			Cleanup
		End Try
		End If
		Return 0

	End Function

	''' <summary>
	''' Returns the number of URA rows for this IDPARTNER, read straight from the database.
	''' </summary>
	Public Overridable Function GetRecordCountByIDPARTNER(ByVal iDPARTNER As Integer) As Integer Implements IURADataAdapter.GetRecordCountByIDPARTNER

 		InitializeMembers
		Try
			Return GetInternalRecordCountByIDPARTNER(iDPARTNER)
		Finally
			Cleanup
		End Try

	End Function

	''' <summary>
	''' Also used by ScanByIDPARTNER when startRow is above 0.
	''' </summary>
	Private Function GetInternalRecordCountByIDPARTNER(ByVal iDPARTNER As Integer) As Integer

		connURASelect1 = dsDefault.GetReadOnlyConnection
		Dim recordCount As Integer
		URASelect1 = Nothing
		Try
			cmURASelect1 = connURASelect1.GetCommand("SELECT COUNT(*) FROM [URA] (NOLOCK) WHERE [IDPARTNER] = @IDPARTNER ", False)
			If cmURASelect1.IDbCommand.Parameters.Count = 0 Then
				cmURASelect1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDPARTNER", SqlDbType.Int)) 
			End If
			cmURASelect1.SetParameter(0, iDPARTNER)

			URASelect1 = cmURASelect1.FetchData
			If URASelect1.IsDBNull(0) Then
				recordCount = 0
			Else
				recordCount = URASelect1.GetInt32(0)
			End If
		Finally
			If Not URASelect1 Is Nothing Then URASelect1.Close
			dsDefault.CloseConnection(connURASelect1)
		End Try
		Return recordCount

	End Function

	''' <summary>
	''' Loads every row with this IDURA, whatever its URAGODINA and IDDOKUMENT, so the result can
	''' hold several rows.
	''' </summary>
	Public Overridable Function [FillByIDURA](ByVal dataSet As URADataSet, ByVal iDURA As Integer) As Integer Implements IURADataAdapter.FillByIDURA

		' Retrieve dataset from cache if possible
		If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, _
			"FillByIDURA", CType(3, FillMethod), _
			New String() { "IDURA" }, _
			New Object() { iDURA }) _
		Then

 			InitializeMembers

			URASet = dataSet

			rowURA = URASet.URA.NewURARow

			rowURA.IDURA = iDURA

		Try
			LoadByIDURA(0, -1)
			dataSet.AcceptChanges

			' Add dataset to the cache
			EnterpriseLibrary.Instance.GetCache.Add(dataSet, _
				"FillByIDURA", CType(3, FillMethod), _
				New String() { "IDURA" }, _
				New Object() { iDURA }, _
				Configuration.Cache.PrettyOften)
		Finally
 			Cleanup
		End Try
		End If
		Return 0

	End Function

	''' <summary>
	''' Pages over the rows sharing one IDURA, in key order.
	''' </summary>
	Public Overridable Function FillPageByIDURA(ByVal dataSet As URADataSet, ByVal iDURA As Integer, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IURADataAdapter.FillPageByIDURA

		' Retrieve dataset from cache if possible
		If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, _
			"FillPageByIDURA", CType(4, FillMethod), _
			New String() { "IDURA" }, _
			New Object() { iDURA }, _
			startRow, maxRows) _
		Then

 			InitializeMembers

			URASet = dataSet

			rowURA = URASet.URA.NewURARow

			rowURA.IDURA = iDURA

		Try
			LoadByIDURA(startRow, maxRows)
			dataSet.AcceptChanges

			' Add dataset to the cache
			EnterpriseLibrary.Instance.GetCache.Add(dataSet, _
				"FillPageByIDURA", CType(4, FillMethod), _
				New String() { "IDURA" }, _
				New Object() { iDURA }, _
				startRow, maxRows, _
				Configuration.Cache.PrettyOften)
		Finally
 			Cleanup
		End Try
		End If
		Return 0

	End Function

	''' <summary>
	''' Returns the number of URA rows with this IDURA, read straight from the database.
	''' </summary>
	Public Overridable Function GetRecordCountByIDURA(ByVal iDURA As Integer) As Integer Implements IURADataAdapter.GetRecordCountByIDURA

 		InitializeMembers
		Try
			Return GetInternalRecordCountByIDURA(iDURA)
		Finally
			Cleanup
		End Try

	End Function

	''' <summary>
	''' Also used by ScanByIDURA when startRow is above 0.
	''' </summary>
	Private Function GetInternalRecordCountByIDURA(ByVal iDURA As Integer) As Integer

		connURASelect1 = dsDefault.GetReadOnlyConnection
		Dim recordCount As Integer
		URASelect1 = Nothing
		Try
			cmURASelect1 = connURASelect1.GetCommand("SELECT COUNT(*) FROM [URA] (NOLOCK) WHERE [IDURA] = @IDURA ", False)
			If cmURASelect1.IDbCommand.Parameters.Count = 0 Then
				cmURASelect1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDURA", SqlDbType.Int)) 
			End If
			cmURASelect1.SetParameter(0, iDURA)

			URASelect1 = cmURASelect1.FetchData
			If URASelect1.IsDBNull(0) Then
				recordCount = 0
			Else
				recordCount = URASelect1.GetInt32(0)
			End If
		Finally
			If Not URASelect1 Is Nothing Then URASelect1.Close
			dsDefault.CloseConnection(connURASelect1)
		End Try
		Return recordCount

	End Function

	''' <summary>
	''' Loads the rows matching both IDURA and URAGODINA; IDDOKUMENT is open, so several rows may
	''' come back.
	''' </summary>
	Public Overridable Function [FillByIDURAURAGODINA](ByVal dataSet As URADataSet, ByVal iDURA As Integer, ByVal uRAGODINA As String) As Integer Implements IURADataAdapter.FillByIDURAURAGODINA

		' Retrieve dataset from cache if possible
		If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, _
			"FillByIDURAURAGODINA", CType(3, FillMethod), _
			New String() { "IDURA", "URAGODINA" }, _
			New Object() { iDURA, uRAGODINA }) _
		Then

 			InitializeMembers

			URASet = dataSet

			rowURA = URASet.URA.NewURARow

			rowURA.IDURA = iDURA

			' Both seeded columns are read back by ScanByIDURAURAGODINA as its two parameters.
			rowURA.URAGODINA = uRAGODINA

		Try
			LoadByIDURAURAGODINA(0, -1)
			dataSet.AcceptChanges

			' Add dataset to the cache
			EnterpriseLibrary.Instance.GetCache.Add(dataSet, _
				"FillByIDURAURAGODINA", CType(3, FillMethod), _
				New String() { "IDURA", "URAGODINA" }, _
				New Object() { iDURA, uRAGODINA }, _
				Configuration.Cache.PrettyOften)
		Finally
 			Cleanup
		End Try
		End If
		Return 0

	End Function

	''' <summary>
	''' Pages over the rows matching IDURA and URAGODINA, caching each page under both values plus
	''' startRow and maxRows.
	''' </summary>
	Public Overridable Function FillPageByIDURAURAGODINA(ByVal dataSet As URADataSet, ByVal iDURA As Integer, ByVal uRAGODINA As String, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IURADataAdapter.FillPageByIDURAURAGODINA

		' Retrieve dataset from cache if possible
		If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, _
			"FillPageByIDURAURAGODINA", CType(4, FillMethod), _
			New String() { "IDURA", "URAGODINA" }, _
			New Object() { iDURA, uRAGODINA }, _
			startRow, maxRows) _
		Then

 			InitializeMembers

			URASet = dataSet

			rowURA = URASet.URA.NewURARow

			rowURA.IDURA = iDURA

			rowURA.URAGODINA = uRAGODINA

		Try
			LoadByIDURAURAGODINA(startRow, maxRows)
			dataSet.AcceptChanges

			' Add dataset to the cache
			EnterpriseLibrary.Instance.GetCache.Add(dataSet, _
				"FillPageByIDURAURAGODINA", CType(4, FillMethod), _
				New String() { "IDURA", "URAGODINA" }, _
				New Object() { iDURA, uRAGODINA }, _
				startRow, maxRows, _
				Configuration.Cache.PrettyOften)
		Finally
 			Cleanup
		End Try
		End If
		Return 0

	End Function

	''' <summary>
	''' Returns the number of URA rows matching both IDURA and URAGODINA, read straight from the
	''' database.
	''' </summary>
	Public Overridable Function GetRecordCountByIDURAURAGODINA(ByVal iDURA As Integer, ByVal uRAGODINA As String) As Integer Implements IURADataAdapter.GetRecordCountByIDURAURAGODINA

 		InitializeMembers
		Try
			Return GetInternalRecordCountByIDURAURAGODINA(iDURA, uRAGODINA)
		Finally
			Cleanup
		End Try

	End Function

	''' <summary>
	''' Also used by ScanByIDURAURAGODINA, which passes the two values from its seed row.
	''' </summary>
	Private Function GetInternalRecordCountByIDURAURAGODINA(ByVal iDURA As Integer, ByVal uRAGODINA As String) As Integer

		connURASelect1 = dsDefault.GetReadOnlyConnection
		Dim recordCount As Integer
		URASelect1 = Nothing
		Try
			cmURASelect1 = connURASelect1.GetCommand("SELECT COUNT(*) FROM [URA] (NOLOCK) WHERE [IDURA] = @IDURA and [URAGODINA] = @URAGODINA ", False)
			If cmURASelect1.IDbCommand.Parameters.Count = 0 Then
				cmURASelect1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDURA", SqlDbType.Int)) 
				' URAGODINA is sent as NVarChar with size 4, the same as in every key lookup in
				' this class.
				cmURASelect1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@URAGODINA", SqlDbType.NVarChar, 4)) 
			End If
			cmURASelect1.SetParameter(0, iDURA)
			cmURASelect1.SetParameter(1, uRAGODINA)

			URASelect1 = cmURASelect1.FetchData
			If URASelect1.IsDBNull(0) Then
				recordCount = 0
			Else
				recordCount = URASelect1.GetInt32(0)
			End If
		Finally
			If Not URASelect1 Is Nothing Then URASelect1.Close
			dsDefault.CloseConnection(connURASelect1)
		End Try
		Return recordCount

	End Function

	''' <summary>
	''' Accepts any DataSet. A URADataSet is filled directly; any other dataset is filled through a
	''' new URADataSet whose contents are then merged in, so the caller's dataset receives the URA
	''' table according to the rules of Merge. Both paths return 0.
	''' </summary>
	Public Overridable Function [Fill](ByVal dataSet As System.Data.DataSet) As Integer

		URASet = TryCast(dataSet, URADataSet)
		If Not (URASet Is Nothing) Then
			Return [Fill](URASet)
		End If
		URASet = New URADataSet()
		[Fill](URASet)
		dataSet.Merge(URASet)
		Return 0

	End Function

	''' <summary>
	''' Private bridge through which both interfaces' Fill(DataSet) reach the public overload, so
	''' callers through either interface get the same behavior.
	''' </summary>
	Private Function [Fill1](ByVal dataSet As System.Data.DataSet) As Integer Implements IURADataAdapter.Fill, System.Data.IDataAdapter.Fill

		Return Fill(dataSet)

	End Function

	''' <summary>
	''' Pages over all URA rows in key order; each startRow and maxRows pair has its own cache
	''' entry.
	''' </summary>
	Public Overridable Function FillPage(ByVal dataSet As URADataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IURADataAdapter.FillPage

		' Retrieve dataset from cache if possible
		If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillPage", CType(2, FillMethod), _
			New String() { }, _
			New Object() { }, _
			startRow, maxRows) _
		Then
			InitializeMembers()

			URASet = dataSet

		Try
			LoadChildUra(startRow, maxRows)
			dataSet.AcceptChanges

			' Add dataset to the cache
			EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillPage", CType(2, FillMethod), _
				New String() { }, _
				New Object() { }, _
				startRow, maxRows, _
				Configuration.Cache.PrettyOften)
		Finally
			Cleanup()
		End Try
		End If
		Return 0

	End Function

	Public Overridable Function GetRecordCount() As Integer Implements IURADataAdapter.GetRecordCount

 		InitializeMembers
		Try
			Return GetInternalRecordCount()
		Finally
			Cleanup
		End Try

	End Function

	''' <summary>
	''' Counts every row in URA. ScanStartUra uses it to size any page that does not start at row 0.
	''' </summary>
	Private Function GetInternalRecordCount() As Integer

		connURASelect2 = dsDefault.GetReadOnlyConnection
		Dim recordCount As Integer
		URASelect2 = Nothing
		Try
			cmURASelect2 = connURASelect2.GetCommand("SELECT COUNT(*) FROM [URA] (NOLOCK) ", False)
			URASelect2 = cmURASelect2.FetchData
			If URASelect2.IsDBNull(0) Then
				recordCount = 0
			Else
				recordCount = URASelect2.GetInt32(0)
			End If
		Finally
			If Not URASelect2 Is Nothing Then URASelect2.Close
			dsDefault.CloseConnection(connURASelect2)
		End Try
		Return recordCount

	End Function

	''' <summary>
	''' Returns the same array on every call. Values a caller sets on it persist and steer later
	''' Fill(URADataSet) calls on this instance. The names here have no @ prefix, which does not
	''' matter because they are only read back by index.
	''' </summary>
	Public Overridable Function GetFillParameters() As System.Data.IDataParameter() Implements IDataAdapter.GetFillParameters

		If fillDataParameters Is Nothing Then
			Dim IDURAParam As SqlClient.SqlParameter = New SqlClient.SqlParameter("IDURA", SqlDbType.Int) 
			Dim URAGODINAParam As SqlClient.SqlParameter = New SqlClient.SqlParameter("URAGODINA", SqlDbType.NVarChar) 
			Dim IDDOKUMENTParam As SqlClient.SqlParameter = New SqlClient.SqlParameter("IDDOKUMENT", SqlDbType.Int) 
			fillDataParameters = New SqlClient.SqlParameter() {IDURAParam, URAGODINAParam, IDDOKUMENTParam}
		End If
		Return fillDataParameters

	End Function

	''' <summary>
	''' Saves every changed row of a URADataSet in one transaction. Each row goes through ReadRowUra
	''' and then InsertUra, Delete or UpdateUra according to its state. Any exception from the
	''' checks, the SQL or an event handler rolls back all the rows and is rethrown, and the dataset
	''' keeps its pending changes. After commit the cached copy is updated and changes are accepted.
	''' </summary>
	Public Overridable Function [Update](ByVal dataSet As System.Data.DataSet) As Integer

		InitializeMembers

		' CType throws InvalidCastException for a DataSet of any other type, so only Nothing
		' reaches the ArgumentException below.
		URASet = CType(dataSet, URADataSet)
		If Not (URASet Is Nothing) Then
			' GetReadWriteConnection receives daCurrentTransaction, which Initialize may have
			' taken from the thread data slot before BeginTransaction is called.
			connDefault = dsDefault.GetReadWriteConnection(daCurrentTransaction)
			Try
				connDefault.BeginTransaction
				Dim row As URADataSet.URARow
				For Each row In URASet.URA
					' The row helpers take no parameter and work on rowURA, so it must be set
					' before any of them runs.
					Me.rowURA = row
					If Helpers.IsRowChanged(rowURA) Then
						' Must run before the branch: it sets Gx_mode and _Gxremove, takes the
						' snapshot of original values, and for a deleted row replaces rowURA.
						ReadRowUra
						If rowURA.RowState = DataRowState.Added Then
							InsertUra
						Else
							' _Gxremove is true only for a Deleted row; any other changed row that
							' is not Added is written as an update.
							If _Gxremove Then
								Delete
							Else
								UpdateUra
							End If
						End If
					End If
				Next
				connDefault.Commit
				' The cache is refreshed only after every row was written and committed.
				EnterpriseLibrary.Instance.GetCache.Update(URASet, Configuration.Cache.PrettyOften)
				' AcceptChanges runs only after commit, so a failed save leaves the rows Added,
				' Modified or Deleted and a retry sends them again.
				dataSet.AcceptChanges
			Catch e As Exception
				' Rolls back every row written so far in this call, not only the one that failed.
				connDefault.Rollback
				Throw e
			Finally
				Cleanup
			End Try
		Else
			Throw New ArgumentException(resourceMgr.GetString("nulldset"))
		End If
		Return 0

	End Function

	Private Function [Update1](ByVal dataSet As System.Data.DataSet) As Integer Implements IURADataAdapter.Update, System.Data.IDataAdapter.Update

		Return Update(dataSet)

	End Function

	#End Region

	#Region "Methods to load tables from database"

	''' <summary>
	''' Adds rowURA to the table only when GetByPrimaryKey found a stored row; otherwise the seeded
	''' row is never added.
	''' </summary>
	Private Sub LoadTableUra()

		GetByPrimaryKey
		If RcdFound67 = 1 Then
			AddRowUra
		End If

	End Sub

	Private Sub LoadRowUra()

		AddRowUra

	End Sub

	#End Region

	#Region "Methods to read single rows from database"

	''' <summary>
	''' Prepares rowURA for writing. It derives Gx_mode from the row state, passes the three date
	''' columns through DateTimeUtil.ResetTimeObject, and captures the values that
	''' CheckOptimisticConcurrencyUra will compare.
	''' </summary>
	Private Sub ReadRowUra()

	Gx_mode = Mode.FromRowState(rowURA.RowState)

	' Deleted rows are skipped, because writing to a Deleted DataRow throws.
	If rowURA.RowState <> DataRowState.Deleted Then
		' Runs before the snapshot below. For an Added row the snapshot therefore holds the
		' converted dates; for other rows the assignment changes only the Current version, not the
		' Original version read below.
		rowURA.Item("DVO") = DateTimeUtil.ResetTimeObject(rowURA("DVO"))
		rowURA.Item("VALUTA") = DateTimeUtil.ResetTimeObject(rowURA("VALUTA"))
		rowURA.Item("datumura") = DateTimeUtil.ResetTimeObject(rowURA("datumura"))
	End If

	' An Added row has no Original version, and reading DataRowVersion.Original on it would throw,
	' so its current values are captured instead.
	If rowURA.RowState <> DataRowState.Added Then

		m__BROJRACUNADOBAVLJACAOriginal = rowURA("BROJRACUNADOBAVLJACA", DataRowVersion.Original)
		m__NAPOMENAOriginal = rowURA("NAPOMENA", DataRowVersion.Original)
		m__DVOOriginal = rowURA("DVO", DataRowVersion.Original)
		m__VALUTAOriginal = rowURA("VALUTA", DataRowVersion.Original)
		m__UKUPNOOriginal = rowURA("UKUPNO", DataRowVersion.Original)
		m__OSNOVICaOriginal = rowURA("OSNOVICa", DataRowVersion.Original)
		m__osnovicaneodbijaOriginal = rowURA("osnovicaneodbija", DataRowVersion.Original)
		m__PDVMOZEOriginal = rowURA("PDVMOZE", DataRowVersion.Original)
		m__PDVNEMOZEOriginal = rowURA("PDVNEMOZE", DataRowVersion.Original)
		m__datumuraOriginal = rowURA("datumura", DataRowVersion.Original)
		m__OSNOVICA10Original = rowURA("OSNOVICA10", DataRowVersion.Original)
		m__OSNOVICA0Original = rowURA("OSNOVICA0", DataRowVersion.Original)
		m__odbija10Original = rowURA("odbija10", DataRowVersion.Original)
		m__neodbija10Original = rowURA("neodbija10", DataRowVersion.Original)
		m__neoporezivoOriginal = rowURA("neoporezivo", DataRowVersion.Original)
		m__IDTIPURAOriginal = rowURA("IDTIPURA", DataRowVersion.Original)
		m__IDPARTNEROriginal = rowURA("IDPARTNER", DataRowVersion.Original)
	Else

		m__BROJRACUNADOBAVLJACAOriginal = rowURA.Item("BROJRACUNADOBAVLJACA")
		m__NAPOMENAOriginal = rowURA.Item("NAPOMENA")
		m__DVOOriginal = rowURA.Item("DVO")
		m__VALUTAOriginal = rowURA.Item("VALUTA")
		m__UKUPNOOriginal = rowURA.Item("UKUPNO")
		m__OSNOVICaOriginal = rowURA.Item("OSNOVICa")
		m__osnovicaneodbijaOriginal = rowURA.Item("osnovicaneodbija")
		m__PDVMOZEOriginal = rowURA.Item("PDVMOZE")
		m__PDVNEMOZEOriginal = rowURA.Item("PDVNEMOZE")
		m__datumuraOriginal = rowURA.Item("datumura")
		m__OSNOVICA10Original = rowURA.Item("OSNOVICA10")
		m__OSNOVICA0Original = rowURA.Item("OSNOVICA0")
		m__odbija10Original = rowURA.Item("odbija10")
		m__neodbija10Original = rowURA.Item("neodbija10")
		m__neoporezivoOriginal = rowURA.Item("neoporezivo")
		m__IDTIPURAOriginal = rowURA.Item("IDTIPURA")
		m__IDPARTNEROriginal = rowURA.Item("IDPARTNER")

	End If
		' This flag is taken from the row as it sits in the table, before rowURA may be replaced
		' below.
		_Gxremove = (rowURA.RowState = DataRowState.Deleted)
	If _Gxremove Then ' When the record was deleted we must read it to show the deleted values
		' Reading rowURA("IDURA") on a Deleted row throws. Delete reads the key columns and
		' OnDeleteControlsUra writes the lookup columns, so both work on the row returned here.
		rowURA = CType(DataSetUtil.CloneOriginalDataRow(rowURA), URADataSet.URARow) ' for this reason we load the original values in to the default values
	End If

	End Sub

	''' <summary>
	''' Fills the lookup columns IDTIPDOKUMENTA, NAZIVTIPURA and NAZIVPARTNER from DOKUMENT, TIPURA
	''' and PARTNER for a row just read by key. A missing parent leaves the column as it was instead
	''' of throwing, unlike CheckExtendedTableUra. Each lookup opens and closes its own read-only
	''' connection.
	''' </summary>
	Private Sub LoadUra()

	Dim connDOKUMENT As ReadOnlyConnection = dsDefault.GetReadOnlyConnection
	Dim cmDOKUMENT As ReadOnlyCommand = connDOKUMENT.GetCommand("SELECT [IDTIPDOKUMENTA] FROM [DOKUMENT] (NOLOCK) WHERE [IDDOKUMENT] = @IDDOKUMENT ", False)
	If cmDOKUMENT.IDbCommand.Parameters.Count = 0 Then
		cmDOKUMENT.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDDOKUMENT", SqlDbType.Int)) 
	End If
	cmDOKUMENT.SetParameter(0, rowURA("IDDOKUMENT"))
	Dim DOKUMENTSelect As IDataReader = cmDOKUMENT.FetchData
	If cmDOKUMENT.HasMoreRows Then
		rowURA("IDTIPDOKUMENTA") = dsDefault.Db.GetInt32(DOKUMENTSelect, 0)
	End If
	DOKUMENTSelect.Close
	dsDefault.CloseConnection(connDOKUMENT)

	Dim connTIPURA As ReadOnlyConnection = dsDefault.GetReadOnlyConnection
	Dim cmTIPURA As ReadOnlyCommand = connTIPURA.GetCommand("SELECT [NAZIVTIPURA] FROM [TIPURA] (NOLOCK) WHERE [IDTIPURA] = @IDTIPURA ", False)
	If cmTIPURA.IDbCommand.Parameters.Count = 0 Then
		cmTIPURA.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDTIPURA", SqlDbType.Int)) 
	End If
	cmTIPURA.SetParameter(0, rowURA("IDTIPURA"))
	Dim TIPURASelect As IDataReader = cmTIPURA.FetchData
	If cmTIPURA.HasMoreRows Then
		' Trailing spaces are trimmed from the name, as they are from every text column read from
		' the database except URAGODINA.
		rowURA("NAZIVTIPURA") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(TIPURASelect, 0))
	End If
	TIPURASelect.Close
	dsDefault.CloseConnection(connTIPURA)

	Dim connPARTNER As ReadOnlyConnection = dsDefault.GetReadOnlyConnection
	Dim cmPARTNER As ReadOnlyCommand = connPARTNER.GetCommand("SELECT [NAZIVPARTNER] FROM [PARTNER] (NOLOCK) WHERE [IDPARTNER] = @IDPARTNER ", False)
	If cmPARTNER.IDbCommand.Parameters.Count = 0 Then
		cmPARTNER.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDPARTNER", SqlDbType.Int)) 
	End If
	cmPARTNER.SetParameter(0, rowURA("IDPARTNER"))
	Dim PARTNERSelect As IDataReader = cmPARTNER.FetchData
	If cmPARTNER.HasMoreRows Then
		rowURA("NAZIVPARTNER") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(PARTNERSelect, 0))
	End If
	PARTNERSelect.Close
	dsDefault.CloseConnection(connPARTNER)

	End Sub

	''' <summary>
	''' Checks the foreign keys before an insert or update. IDDOKUMENT, IDTIPURA and IDPARTNER must
	''' each match a parent row, or the matching ForeignKeyNotFoundException is thrown. When they
	''' do, the three lookup columns in rowURA are refreshed. These reads use read-only NOLOCK
	''' connections outside the Update transaction.
	''' </summary>
	Private Sub CheckExtendedTableUra()

	Dim connDOKUMENT As ReadOnlyConnection = dsDefault.GetReadOnlyConnection
	Dim cmDOKUMENT As ReadOnlyCommand = connDOKUMENT.GetCommand("SELECT [IDTIPDOKUMENTA] FROM [DOKUMENT] (NOLOCK) WHERE [IDDOKUMENT] = @IDDOKUMENT ", False)
	If cmDOKUMENT.IDbCommand.Parameters.Count = 0 Then
		cmDOKUMENT.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDDOKUMENT", SqlDbType.Int)) 
	End If
	cmDOKUMENT.SetParameter(0, rowURA("IDDOKUMENT"))
	Dim DOKUMENTSelect As IDataReader = cmDOKUMENT.FetchData
	' The lookup has no Try/Finally, so the reader and connection are closed here by hand before
	' the throw.
	If Not cmDOKUMENT.HasMoreRows Then
		DOKUMENTSelect.Close
		dsDefault.CloseConnection(connDOKUMENT)
		Throw New DOKUMENTForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceMgr.GetString("inex"), "DOKUMENT"))
	End If
	rowURA("IDTIPDOKUMENTA") = dsDefault.Db.GetInt32(DOKUMENTSelect, 0)
	DOKUMENTSelect.Close
	dsDefault.CloseConnection(connDOKUMENT)

	Dim connTIPURA As ReadOnlyConnection = dsDefault.GetReadOnlyConnection
	Dim cmTIPURA As ReadOnlyCommand = connTIPURA.GetCommand("SELECT [NAZIVTIPURA] FROM [TIPURA] (NOLOCK) WHERE [IDTIPURA] = @IDTIPURA ", False)
	If cmTIPURA.IDbCommand.Parameters.Count = 0 Then
		cmTIPURA.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDTIPURA", SqlDbType.Int)) 
	End If
	cmTIPURA.SetParameter(0, rowURA("IDTIPURA"))
	Dim TIPURASelect As IDataReader = cmTIPURA.FetchData
	If Not cmTIPURA.HasMoreRows Then
		TIPURASelect.Close
		dsDefault.CloseConnection(connTIPURA)
		Throw New TIPURAForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceMgr.GetString("inex"), "TIPURA"))
	End If
	rowURA("NAZIVTIPURA") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(TIPURASelect, 0))
	TIPURASelect.Close
	dsDefault.CloseConnection(connTIPURA)

	Dim connPARTNER As ReadOnlyConnection = dsDefault.GetReadOnlyConnection
	Dim cmPARTNER As ReadOnlyCommand = connPARTNER.GetCommand("SELECT [NAZIVPARTNER] FROM [PARTNER] (NOLOCK) WHERE [IDPARTNER] = @IDPARTNER ", False)
	If cmPARTNER.IDbCommand.Parameters.Count = 0 Then
		cmPARTNER.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDPARTNER", SqlDbType.Int)) 
	End If
	cmPARTNER.SetParameter(0, rowURA("IDPARTNER"))
	Dim PARTNERSelect As IDataReader = cmPARTNER.FetchData
	If Not cmPARTNER.HasMoreRows Then
		PARTNERSelect.Close
		dsDefault.CloseConnection(connPARTNER)
		Throw New PARTNERForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceMgr.GetString("inex"), "PARTNER"))
	End If
	rowURA("NAZIVPARTNER") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(PARTNERSelect, 0))
	PARTNERSelect.Close
	dsDefault.CloseConnection(connPARTNER)

	End Sub

	''' <summary>
	''' Reads one URA row by the key already in rowURA and copies its columns into rowURA in SELECT
	''' order, ordinals 0 to 19; LoadUra then adds the lookup names. Sets RcdFound67 to 1 or 0 for
	''' LoadTableUra. The local connURASelect1 and cmURASelect1 hide the fields of the same names.
	''' </summary>
	Private Sub GetByPrimaryKey()

	Dim connURASelect1 As ReadOnlyConnection = dsDefault.GetReadOnlyConnection
	Dim cmURASelect1 As ReadOnlyCommand = connURASelect1.GetCommand("SELECT [IDURA], [URAGODINA], [BROJRACUNADOBAVLJACA], [NAPOMENA], [DVO], [VALUTA], [UKUPNO], [OSNOVICa], [osnovicaneodbija], [PDVMOZE], [PDVNEMOZE], [datumura], [OSNOVICA10], [OSNOVICA0], [odbija10], [neodbija10], [neoporezivo], [IDDOKUMENT], [IDTIPURA], [IDPARTNER] FROM [URA] (NOLOCK) WHERE [IDURA] = @IDURA AND [URAGODINA] = @URAGODINA AND [IDDOKUMENT] = @IDDOKUMENT ", False)
	If cmURASelect1.IDbCommand.Parameters.Count = 0 Then
		cmURASelect1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDURA", SqlDbType.Int)) 
		cmURASelect1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@URAGODINA", SqlDbType.NVarChar, 4)) 
		cmURASelect1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDDOKUMENT", SqlDbType.Int)) 
	End If
	cmURASelect1.SetParameter(0, rowURA("IDURA"))
	cmURASelect1.SetParameter(1, rowURA("URAGODINA"))
	cmURASelect1.SetParameter(2, rowURA("IDDOKUMENT"))
	Dim URASelect1 As IDataReader = cmURASelect1.FetchData
	If cmURASelect1.HasMoreRows Then
		RcdFound67 = 1
		rowURA("IDURA") = dsDefault.Db.GetInt32(URASelect1, 0)
		' URAGODINA is not right-trimmed, unlike the other text columns, so the key keeps the text
		' exactly as read.
		rowURA("URAGODINA") = dsDefault.Db.GetString(URASelect1, 1)
		rowURA("BROJRACUNADOBAVLJACA") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(URASelect1, 2))
		rowURA("NAPOMENA") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(URASelect1, 3))
		rowURA("DVO") = dsDefault.Db.GetDateTime(URASelect1, 4)
		rowURA("VALUTA") = dsDefault.Db.GetDateTime(URASelect1, 5)
		rowURA("UKUPNO") = dsDefault.Db.GetDecimal(URASelect1, 6)
		rowURA("OSNOVICa") = dsDefault.Db.GetDecimal(URASelect1, 7)
		rowURA("osnovicaneodbija") = dsDefault.Db.GetDecimal(URASelect1, 8)
		rowURA("PDVMOZE") = dsDefault.Db.GetDecimal(URASelect1, 9)
		rowURA("PDVNEMOZE") = dsDefault.Db.GetDecimal(URASelect1, 10)
		rowURA("datumura") = dsDefault.Db.GetDateTime(URASelect1, 11)
		rowURA("OSNOVICA10") = dsDefault.Db.GetDecimal(URASelect1, 12)
		rowURA("OSNOVICA0") = dsDefault.Db.GetDecimal(URASelect1, 13)
		rowURA("odbija10") = dsDefault.Db.GetDecimal(URASelect1, 14)
		rowURA("neodbija10") = dsDefault.Db.GetDecimal(URASelect1, 15)
		rowURA("neoporezivo") = dsDefault.Db.GetDecimal(URASelect1, 16)
		rowURA("IDDOKUMENT") = dsDefault.Db.GetInt32(URASelect1, 17)
		rowURA("IDTIPURA") = dsDefault.Db.GetInt32(URASelect1, 18)
		rowURA("IDPARTNER") = dsDefault.Db.GetInt32(URASelect1, 19)
		' Gx_mode is Select while LoadUra runs and is then restored from sMode67, so the caller's
		' mode is unchanged afterwards.
		sMode67 = Gx_mode
		Gx_mode = StatementType.Select
		LoadUra
		Gx_mode = sMode67
	Else
		RcdFound67 = 0
	End If
	URASelect1.Close
	dsDefault.CloseConnection(connURASelect1)

	End Sub

	#End Region

	#Region "Methods to insert, update and delete rows in database"

	''' <summary>
	''' Reads the stored row again with UPDLOCK on the Update transaction's connection, so the lock
	''' holds until commit or rollback. It then compares the row column by column with the snapshot
	''' from ReadRowUra. A lock reported by the command throws URADataLockedException; a missing row
	''' or any differing value throws URADataChangedException. When Gx_mode is Insert the check is
	''' skipped.
	''' </summary>
	Private Sub CheckOptimisticConcurrencyUra()

	If Gx_mode = StatementType.Insert Then Return
	Dim connURASelect4 As ReadWriteCommand = connDefault.GetCommand("SELECT [IDURA], [URAGODINA], [BROJRACUNADOBAVLJACA], [NAPOMENA], [DVO], [VALUTA], [UKUPNO], [OSNOVICa], [osnovicaneodbija], [PDVMOZE], [PDVNEMOZE], [datumura], [OSNOVICA10], [OSNOVICA0], [odbija10], [neodbija10], [neoporezivo], [IDDOKUMENT], [IDTIPURA], [IDPARTNER] FROM [URA] (UPDLOCK) WHERE [IDURA] = @IDURA AND [URAGODINA] = @URAGODINA AND [IDDOKUMENT] = @IDDOKUMENT ", False)
	If connURASelect4.IDbCommand.Parameters.Count = 0 Then
		connURASelect4.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDURA", SqlDbType.Int)) 
		connURASelect4.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@URAGODINA", SqlDbType.NVarChar, 4)) 
		connURASelect4.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDDOKUMENT", SqlDbType.Int)) 
	End If
	connURASelect4.SetParameter(0, rowURA("IDURA"))
	connURASelect4.SetParameter(1, rowURA("URAGODINA"))
	connURASelect4.SetParameter(2, rowURA("IDDOKUMENT"))
	Dim URASelect4 As IDataReader = connURASelect4.FetchData
	' Checked before HasMoreRows, so a locked row is reported as locked, not as changed.
	If connURASelect4.Locked Then
		URASelect4.Close
		Throw New URADataLockedException(String.Format(CultureInfo.InvariantCulture, resourceMgr.GetString("lock"), "URA"))
	End If

	' The comparisons are spread over four If blocks, with _Condition carrying a mismatch forward
	' to the final throw. Text is compared after a right-trim and dates with ObjectDateEquals.
	' Decimals and integers are compared with Equals on the boxed value, which treats 10.5 and
	' 10.50 as equal.
	_Condition = False
	' When the row is missing, this sets _Condition to True. Every later block then stops at
	' _Condition through OrElse, so no Get call reads from an empty reader.
	If (Not connURASelect4.HasMoreRows) _
		OrElse Not StringUtil.ObjectStringEquals(m__BROJRACUNADOBAVLJACAOriginal, StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(URASelect4, 2))) _
		OrElse Not StringUtil.ObjectStringEquals(m__NAPOMENAOriginal, StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(URASelect4, 3))) _
		OrElse Not DateTimeUtil.ObjectDateEquals(m__DVOOriginal, dsDefault.Db.GetDateTime(URASelect4, 4)) _
		OrElse Not DateTimeUtil.ObjectDateEquals(m__VALUTAOriginal, dsDefault.Db.GetDateTime(URASelect4, 5)) _
		OrElse Not m__UKUPNOOriginal.Equals(dsDefault.Db.GetDecimal(URASelect4, 6)) Then
		_Condition = True
	End If
	If _Condition _
		OrElse Not m__OSNOVICaOriginal.Equals(dsDefault.Db.GetDecimal(URASelect4, 7)) _
		OrElse Not m__osnovicaneodbijaOriginal.Equals(dsDefault.Db.GetDecimal(URASelect4, 8)) _
		OrElse Not m__PDVMOZEOriginal.Equals(dsDefault.Db.GetDecimal(URASelect4, 9)) _
		OrElse Not m__PDVNEMOZEOriginal.Equals(dsDefault.Db.GetDecimal(URASelect4, 10)) _
		OrElse Not DateTimeUtil.ObjectDateEquals(m__datumuraOriginal, dsDefault.Db.GetDateTime(URASelect4, 11)) Then
		_Condition = True
	End If
	If _Condition _
		OrElse Not m__OSNOVICA10Original.Equals(dsDefault.Db.GetDecimal(URASelect4, 12)) _
		OrElse Not m__OSNOVICA0Original.Equals(dsDefault.Db.GetDecimal(URASelect4, 13)) _
		OrElse Not m__odbija10Original.Equals(dsDefault.Db.GetDecimal(URASelect4, 14)) _
		OrElse Not m__neodbija10Original.Equals(dsDefault.Db.GetDecimal(URASelect4, 15)) _
		OrElse Not m__neoporezivoOriginal.Equals(dsDefault.Db.GetDecimal(URASelect4, 16)) Then
		_Condition = True
	End If
	' IDDOKUMENT at ordinal 17 is not compared. Like IDURA and URAGODINA, it is part of the key in
	' the WHERE clause.
	If _Condition _
		OrElse Not m__IDTIPURAOriginal.Equals(dsDefault.Db.GetInt32(URASelect4, 18)) _
		OrElse Not m__IDPARTNEROriginal.Equals(dsDefault.Db.GetInt32(URASelect4, 19)) Then
		URASelect4.Close
		Throw New URADataChangedException(String.Format(CultureInfo.InvariantCulture, resourceMgr.GetString("waschg"), "URA"))
	End If
	URASelect4.Close

	End Sub

	''' <summary>
	''' Order matters here. Foreign keys are verified first, which also fills the lookup columns, so
	''' URAUpdating handlers see the names. Then comes the INSERT, then the duplicate-key check, and
	''' URAUpdated is raised only for a row that was written.
	''' </summary>
	Private Sub InsertUra()

	CheckExtendedTableUra
	CheckOptimisticConcurrencyUra
	AfterConfirmUra
	Dim connURASelect2 As ReadWriteCommand = connDefault.GetCommand("INSERT INTO [URA] ([IDURA], [URAGODINA], [BROJRACUNADOBAVLJACA], [NAPOMENA], [DVO], [VALUTA], [UKUPNO], [OSNOVICa], [osnovicaneodbija], [PDVMOZE], [PDVNEMOZE], [datumura], [OSNOVICA10], [OSNOVICA0], [odbija10], [neodbija10], [neoporezivo], [IDDOKUMENT], [IDTIPURA], [IDPARTNER]) VALUES (@IDURA, @URAGODINA, @BROJRACUNADOBAVLJACA, @NAPOMENA, @DVO, @VALUTA, @UKUPNO, @OSNOVICa, @osnovicaneodbija, @PDVMOZE, @PDVNEMOZE, @datumura, @OSNOVICA10, @OSNOVICA0, @odbija10, @neodbija10, @neoporezivo, @IDDOKUMENT, @IDTIPURA, @IDPARTNER)", False)
	If connURASelect2.IDbCommand.Parameters.Count = 0 Then
		connURASelect2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDURA", SqlDbType.Int)) 
		connURASelect2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@URAGODINA", SqlDbType.NVarChar, 4)) 
		connURASelect2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@BROJRACUNADOBAVLJACA", SqlDbType.NVarChar, 50)) 
		connURASelect2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@NAPOMENA", SqlDbType.NVarChar, 50)) 
		connURASelect2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@DVO", SqlDbType.DateTime)) 
		connURASelect2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@VALUTA", SqlDbType.DateTime)) 
		connURASelect2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@UKUPNO", SqlDbType.Decimal)) 
		connURASelect2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@OSNOVICa", SqlDbType.Decimal)) 
		connURASelect2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@osnovicaneodbija", SqlDbType.Decimal)) 
		connURASelect2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@PDVMOZE", SqlDbType.Decimal)) 
		connURASelect2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@PDVNEMOZE", SqlDbType.Decimal)) 
		connURASelect2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@datumura", SqlDbType.DateTime)) 
		connURASelect2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@OSNOVICA10", SqlDbType.Decimal)) 
		connURASelect2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@OSNOVICA0", SqlDbType.Decimal)) 
		connURASelect2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@odbija10", SqlDbType.Decimal)) 
		connURASelect2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@neodbija10", SqlDbType.Decimal)) 
		connURASelect2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@neoporezivo", SqlDbType.Decimal)) 
		connURASelect2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDDOKUMENT", SqlDbType.Int)) 
		connURASelect2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDTIPURA", SqlDbType.Int)) 
		connURASelect2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDPARTNER", SqlDbType.Int)) 
	End If
	connURASelect2.SetParameter(0, rowURA("IDURA"))
	connURASelect2.SetParameter(1, rowURA("URAGODINA"))
	' Text columns are right-trimmed before they are sent, and dates go through
	' SetParameterDateObject. The indexes follow the column list of the INSERT, 0 to 19.
	connURASelect2.SetParameter(2, StringUtil.ObjectStringRightTrim(rowURA("BROJRACUNADOBAVLJACA")))
	connURASelect2.SetParameter(3, StringUtil.ObjectStringRightTrim(rowURA("NAPOMENA")))
	connURASelect2.SetParameterDateObject(4, rowURA("DVO"))
	connURASelect2.SetParameterDateObject(5, rowURA("VALUTA"))
	connURASelect2.SetParameter(6, rowURA("UKUPNO"))
	connURASelect2.SetParameter(7, rowURA("OSNOVICa"))
	connURASelect2.SetParameter(8, rowURA("osnovicaneodbija"))
	connURASelect2.SetParameter(9, rowURA("PDVMOZE"))
	connURASelect2.SetParameter(10, rowURA("PDVNEMOZE"))
	connURASelect2.SetParameterDateObject(11, rowURA("datumura"))
	connURASelect2.SetParameter(12, rowURA("OSNOVICA10"))
	connURASelect2.SetParameter(13, rowURA("OSNOVICA0"))
	connURASelect2.SetParameter(14, rowURA("odbija10"))
	connURASelect2.SetParameter(15, rowURA("neodbija10"))
	connURASelect2.SetParameter(16, rowURA("neoporezivo"))
	connURASelect2.SetParameter(17, rowURA("IDDOKUMENT"))
	connURASelect2.SetParameter(18, rowURA("IDTIPURA"))
	connURASelect2.SetParameter(19, rowURA("IDPARTNER"))
	connURASelect2.ExecuteStmt

	' The command reports a duplicate key through DupKey rather than throwing. The exception
	' thrown here aborts Update and rolls back every row of the batch.
	If connURASelect2.DupKey Then
		Throw New URADuplicateKeyException(resourceMgr.GetString("noupdate"))
	End If
	OnURAUpdated(New URAEventArgs(rowURA, StatementType.Insert))
	EndLevelUra

	End Sub

	''' <summary>
	''' Updates all non-key columns of the stored row. The key columns appear only in the WHERE
	''' clause, so the concurrency check has already looked up a row with the current key. If a key
	''' was edited in the DataRow, that check looks up the new key and throws
	''' URADataChangedException when no such row exists.
	''' </summary>
	Private Sub UpdateUra()

	CheckExtendedTableUra
	CheckOptimisticConcurrencyUra
	AfterConfirmUra
	' Parameters are added in the order their placeholders appear: the 17 SET values first, then
	' the three key values, matching indexes 0 to 16 and 17 to 19 below.
	Dim connURASelect3 As ReadWriteCommand = connDefault.GetCommand("UPDATE [URA] SET [BROJRACUNADOBAVLJACA]=@BROJRACUNADOBAVLJACA, [NAPOMENA]=@NAPOMENA, [DVO]=@DVO, [VALUTA]=@VALUTA, [UKUPNO]=@UKUPNO, [OSNOVICa]=@OSNOVICa, [osnovicaneodbija]=@osnovicaneodbija, [PDVMOZE]=@PDVMOZE, [PDVNEMOZE]=@PDVNEMOZE, [datumura]=@datumura, [OSNOVICA10]=@OSNOVICA10, [OSNOVICA0]=@OSNOVICA0, [odbija10]=@odbija10, [neodbija10]=@neodbija10, [neoporezivo]=@neoporezivo, [IDTIPURA]=@IDTIPURA, [IDPARTNER]=@IDPARTNER  WHERE [IDURA] = @IDURA AND [URAGODINA] = @URAGODINA AND [IDDOKUMENT] = @IDDOKUMENT", False)
	If connURASelect3.IDbCommand.Parameters.Count = 0 Then
		connURASelect3.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@BROJRACUNADOBAVLJACA", SqlDbType.NVarChar, 50)) 
		connURASelect3.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@NAPOMENA", SqlDbType.NVarChar, 50)) 
		connURASelect3.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@DVO", SqlDbType.DateTime)) 
		connURASelect3.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@VALUTA", SqlDbType.DateTime)) 
		connURASelect3.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@UKUPNO", SqlDbType.Decimal)) 
		connURASelect3.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@OSNOVICa", SqlDbType.Decimal)) 
		connURASelect3.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@osnovicaneodbija", SqlDbType.Decimal)) 
		connURASelect3.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@PDVMOZE", SqlDbType.Decimal)) 
		connURASelect3.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@PDVNEMOZE", SqlDbType.Decimal)) 
		connURASelect3.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@datumura", SqlDbType.DateTime)) 
		connURASelect3.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@OSNOVICA10", SqlDbType.Decimal)) 
		connURASelect3.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@OSNOVICA0", SqlDbType.Decimal)) 
		connURASelect3.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@odbija10", SqlDbType.Decimal)) 
		connURASelect3.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@neodbija10", SqlDbType.Decimal)) 
		connURASelect3.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@neoporezivo", SqlDbType.Decimal)) 
		connURASelect3.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDTIPURA", SqlDbType.Int)) 
		connURASelect3.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDPARTNER", SqlDbType.Int)) 
		connURASelect3.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDURA", SqlDbType.Int)) 
		connURASelect3.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@URAGODINA", SqlDbType.NVarChar, 4)) 
		connURASelect3.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDDOKUMENT", SqlDbType.Int)) 
	End If
	connURASelect3.SetParameter(0, StringUtil.ObjectStringRightTrim(rowURA("BROJRACUNADOBAVLJACA")))
	connURASelect3.SetParameter(1, StringUtil.ObjectStringRightTrim(rowURA("NAPOMENA")))
	connURASelect3.SetParameterDateObject(2, rowURA("DVO"))
	connURASelect3.SetParameterDateObject(3, rowURA("VALUTA"))
	connURASelect3.SetParameter(4, rowURA("UKUPNO"))
	connURASelect3.SetParameter(5, rowURA("OSNOVICa"))
	connURASelect3.SetParameter(6, rowURA("osnovicaneodbija"))
	connURASelect3.SetParameter(7, rowURA("PDVMOZE"))
	connURASelect3.SetParameter(8, rowURA("PDVNEMOZE"))
	connURASelect3.SetParameterDateObject(9, rowURA("datumura"))
	connURASelect3.SetParameter(10, rowURA("OSNOVICA10"))
	connURASelect3.SetParameter(11, rowURA("OSNOVICA0"))
	connURASelect3.SetParameter(12, rowURA("odbija10"))
	connURASelect3.SetParameter(13, rowURA("neodbija10"))
	connURASelect3.SetParameter(14, rowURA("neoporezivo"))
	connURASelect3.SetParameter(15, rowURA("IDTIPURA"))
	connURASelect3.SetParameter(16, rowURA("IDPARTNER"))
	connURASelect3.SetParameter(17, rowURA("IDURA"))
	connURASelect3.SetParameter(18, rowURA("URAGODINA"))
	connURASelect3.SetParameter(19, rowURA("IDDOKUMENT"))
	connURASelect3.ExecuteStmt

	' Handlers receive the row with the lookup columns that CheckExtendedTableUra refreshed.
	OnURAUpdated(New URAEventArgs(rowURA, StatementType.Update))
	EndLevelUra

	End Sub

	''' <summary>
	''' Gx_mode is set to Delete before the concurrency check, so the check runs, and URAUpdating
	''' handlers see Delete. Here rowURA is the row that ReadRowUra obtained from
	''' CloneOriginalDataRow, so the key reads below do not touch a Deleted row.
	''' </summary>
	Private Sub Delete()

	Gx_mode = StatementType.Delete

	CheckOptimisticConcurrencyUra
	OnDeleteControlsUra
	AfterConfirmUra
	Dim connURASelect6 As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [URA]  WHERE [IDURA] = @IDURA AND [URAGODINA] = @URAGODINA AND [IDDOKUMENT] = @IDDOKUMENT", False)
	If connURASelect6.IDbCommand.Parameters.Count = 0 Then
		connURASelect6.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDURA", SqlDbType.Int)) 
		connURASelect6.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@URAGODINA", SqlDbType.NVarChar, 4)) 
		connURASelect6.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDDOKUMENT", SqlDbType.Int)) 
	End If
	connURASelect6.ErrorMask = CType(2, ErrorMask)
	connURASelect6.SetParameter(0, rowURA("IDURA"))
	connURASelect6.SetParameter(1, rowURA("URAGODINA"))
	connURASelect6.SetParameter(2, rowURA("IDDOKUMENT"))
	connURASelect6.ExecuteStmt
	OnURAUpdated(New URAEventArgs(rowURA, StatementType.Delete))

	' Acts on the row from CloneOriginalDataRow. The Deleted row in URASet.URA is removed when
	' Update calls AcceptChanges after commit.
	rowURA.Delete
	sMode67 = Gx_mode
	Gx_mode = StatementType.Delete
	EndLevelUra
	Gx_mode = sMode67

	End Sub

	''' <summary>
	''' Refreshes the lookup columns before URAUpdating is raised for a delete. A missing parent
	''' leaves the column as it was instead of throwing, so a row whose parent is gone can still be
	''' deleted.
	''' </summary>
	Private Sub OnDeleteControlsUra()

	Dim connDOKUMENT As ReadOnlyConnection = dsDefault.GetReadOnlyConnection
	Dim cmDOKUMENT As ReadOnlyCommand = connDOKUMENT.GetCommand("SELECT [IDTIPDOKUMENTA] FROM [DOKUMENT] (NOLOCK) WHERE [IDDOKUMENT] = @IDDOKUMENT ", False)
	If cmDOKUMENT.IDbCommand.Parameters.Count = 0 Then
		cmDOKUMENT.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDDOKUMENT", SqlDbType.Int)) 
	End If
	cmDOKUMENT.SetParameter(0, rowURA("IDDOKUMENT"))
	Dim DOKUMENTSelect As IDataReader = cmDOKUMENT.FetchData
	If cmDOKUMENT.HasMoreRows Then
		rowURA("IDTIPDOKUMENTA") = dsDefault.Db.GetInt32(DOKUMENTSelect, 0)
	End If
	DOKUMENTSelect.Close
	dsDefault.CloseConnection(connDOKUMENT)

	Dim connTIPURA As ReadOnlyConnection = dsDefault.GetReadOnlyConnection
	Dim cmTIPURA As ReadOnlyCommand = connTIPURA.GetCommand("SELECT [NAZIVTIPURA] FROM [TIPURA] (NOLOCK) WHERE [IDTIPURA] = @IDTIPURA ", False)
	If cmTIPURA.IDbCommand.Parameters.Count = 0 Then
		cmTIPURA.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDTIPURA", SqlDbType.Int)) 
	End If
	cmTIPURA.SetParameter(0, rowURA("IDTIPURA"))
	Dim TIPURASelect As IDataReader = cmTIPURA.FetchData
	If cmTIPURA.HasMoreRows Then
		rowURA("NAZIVTIPURA") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(TIPURASelect, 0))
	End If
	TIPURASelect.Close
	dsDefault.CloseConnection(connTIPURA)

	Dim connPARTNER As ReadOnlyConnection = dsDefault.GetReadOnlyConnection
	Dim cmPARTNER As ReadOnlyCommand = connPARTNER.GetCommand("SELECT [NAZIVPARTNER] FROM [PARTNER] (NOLOCK) WHERE [IDPARTNER] = @IDPARTNER ", False)
	If cmPARTNER.IDbCommand.Parameters.Count = 0 Then
		cmPARTNER.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDPARTNER", SqlDbType.Int)) 
	End If
	cmPARTNER.SetParameter(0, rowURA("IDPARTNER"))
	Dim PARTNERSelect As IDataReader = cmPARTNER.FetchData
	If cmPARTNER.HasMoreRows Then
		rowURA("NAZIVPARTNER") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(PARTNERSelect, 0))
	End If
	PARTNERSelect.Close
	dsDefault.CloseConnection(connPARTNER)

	End Sub

	Private Sub EndLevelUra()

	If Gx_mode = StatementType.Insert Then Return
	End Sub

	#End Region

	#Region "Methods to scan for rows in the database"

	''' <summary>
	''' Opens the scan over rows with the IDDOKUMENT in rowURA, joined to DOKUMENT, TIPURA and
	''' PARTNER for the lookup columns, and loads the first row. A negative maxRows loads all rows.
	''' A startRow of 0 uses a plain TOP; any other startRow uses a count to size a nested TOP
	''' query. The inner joins drop rows whose parent is missing, while the count query does not
	''' join, so the count can be higher than the rows returned.
	''' </summary>
	Private Sub ScanByIDDOKUMENT(ByVal startRow As Integer, ByVal maxRows As Integer)

	connURASelect5 = dsDefault.GetReadOnlyConnection
	If maxRows >= 0 Then

		If startRow = 0 Then
			scmdbuf = "SELECT TOP " + maxRows.ToString() + "  T1.[IDURA], T1.[URAGODINA], T3.[NAZIVTIPURA], T1.[BROJRACUNADOBAVLJACA], T1.[NAPOMENA], T1.[DVO], T1.[VALUTA], T1.[UKUPNO], T1.[OSNOVICa], T1.[osnovicaneodbija], T1.[PDVMOZE], T1.[PDVNEMOZE], T4.[NAZIVPARTNER], T1.[datumura], T1.[OSNOVICA10], T1.[OSNOVICA0], T1.[odbija10], T1.[neodbija10], T1.[neoporezivo], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA], T1.[IDTIPURA], T1.[IDPARTNER] " & _ 
			"FROM ((([URA] T1 (NOLOCK) INNER JOIN [DOKUMENT] T2 (NOLOCK) ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT]) INNER JOIN [TIPURA] T3 (NOLOCK) ON T3.[IDTIPURA] = T1.[IDTIPURA]) INNER JOIN [PARTNER] T4 (NOLOCK) ON T4.[IDPARTNER] = T1.[IDPARTNER]) " & _ 
			"WHERE T1.[IDDOKUMENT] = @IDDOKUMENT ORDER BY T1.[IDURA], T1.[URAGODINA], T1.[IDDOKUMENT]"
		Else

		Dim recordCount As Integer = GetInternalRecordCountByIDDOKUMENT(rowURA.IDDOKUMENT)
		' Rows left after startRow, capped at maxRows. With startRow 20 and maxRows 10: 50 matches
		' give 10, 25 matches give 5, and 15 matches give 0. IIf evaluates both branches, which is
		' harmless here because both are plain arithmetic.
		Dim rowsToLoad As Integer = CInt(IIf(recordCount >= startRow + maxRows, maxRows, CInt(IIf(recordCount >= startRow, recordCount - startRow, 0))))
		' Returning here leaves RcdFound67 at the 0 set by Initialize, so LoadDataUra adds nothing
		' and ScanEndUra still closes the connection opened above.
		If rowsToLoad = 0 Then
			Return
		End If

			' Takes the first startRow+maxRows rows in ascending order, keeps the last rowsToLoad
			' of them by reading that set descending, and sorts them ascending again. For 25
			' matches with startRow 20 and maxRows 10: TOP 30 yields all 25, TOP 5 descending
			' yields matches 21 to 25, and these come back in ascending order. Using maxRows
			' instead of rowsToLoad would reach back to match 16.
			scmdbuf = "SELECT * FROM (SELECT TOP " & rowsToLoad.ToString() & " * FROM ( SELECT TOP " & (startRow+maxRows).ToString() & "  T1.[IDURA], T1.[URAGODINA], T3.[NAZIVTIPURA], T1.[BROJRACUNADOBAVLJACA], T1.[NAPOMENA], T1.[DVO], T1.[VALUTA], T1.[UKUPNO], T1.[OSNOVICa], T1.[osnovicaneodbija], T1.[PDVMOZE], T1.[PDVNEMOZE], T4.[NAZIVPARTNER], T1.[datumura], T1.[OSNOVICA10], T1.[OSNOVICA0], T1.[odbija10], T1.[neodbija10], T1.[neoporezivo], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA], T1.[IDTIPURA], T1.[IDPARTNER] " & _ 
			"FROM ((([URA] T1 (NOLOCK) INNER JOIN [DOKUMENT] T2 (NOLOCK) ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT]) INNER JOIN [TIPURA] T3 (NOLOCK) ON T3.[IDTIPURA] = T1.[IDTIPURA]) INNER JOIN [PARTNER] T4 (NOLOCK) ON T4.[IDPARTNER] = T1.[IDPARTNER]) " & _ 
			"WHERE T1.[IDDOKUMENT] = @IDDOKUMENT ORDER BY T1.[IDURA], T1.[URAGODINA], T1.[IDDOKUMENT]) DK_A1  ORDER BY [IDURA] DESC, [URAGODINA] DESC, [IDDOKUMENT] DESC) DK_A2 ORDER BY [IDURA], [URAGODINA], [IDDOKUMENT]"
		End If
	Else
		' startRow is ignored on this branch; every match is returned.
		scmdbuf = "SELECT T1.[IDURA], T1.[URAGODINA], T3.[NAZIVTIPURA], T1.[BROJRACUNADOBAVLJACA], T1.[NAPOMENA], T1.[DVO], T1.[VALUTA], T1.[UKUPNO], T1.[OSNOVICa], T1.[osnovicaneodbija], T1.[PDVMOZE], T1.[PDVNEMOZE], T4.[NAZIVPARTNER], T1.[datumura], T1.[OSNOVICA10], T1.[OSNOVICA0], T1.[odbija10], T1.[neodbija10], T1.[neoporezivo], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA], T1.[IDTIPURA], T1.[IDPARTNER] " & _ 
		"FROM ((([URA] T1 (NOLOCK) INNER JOIN [DOKUMENT] T2 (NOLOCK) ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT]) INNER JOIN [TIPURA] T3 (NOLOCK) ON T3.[IDTIPURA] = T1.[IDTIPURA]) INNER JOIN [PARTNER] T4 (NOLOCK) ON T4.[IDPARTNER] = T1.[IDPARTNER]) " & _ 
		"WHERE T1.[IDDOKUMENT] = @IDDOKUMENT ORDER BY T1.[IDURA], T1.[URAGODINA], T1.[IDDOKUMENT] "
	End If
	cmURASelect5 = connURASelect5.GetCommand(scmdbuf, False)
		If cmURASelect5.IDbCommand.Parameters.Count = 0 Then
			cmURASelect5.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDDOKUMENT", SqlDbType.Int)) 
		End If
		' The value comes from the seed row that the calling Fill method set.
		cmURASelect5.SetParameter(0, rowURA("IDDOKUMENT"))
	URASelect5 = cmURASelect5.FetchData
	' Reset before ScanLoadUra, so the flag reflects only this scan.
	RcdFound67 = 0
	ScanLoadUra

	End Sub

	''' <summary>
	''' Same scan as ScanByIDDOKUMENT, with the filter on IDTIPURA and the page count taken from
	''' GetInternalRecordCountByIDTIPURA.
	''' </summary>
	Private Sub ScanByIDTIPURA(ByVal startRow As Integer, ByVal maxRows As Integer)

	connURASelect5 = dsDefault.GetReadOnlyConnection
	If maxRows >= 0 Then

		If startRow = 0 Then
			scmdbuf = "SELECT TOP " + maxRows.ToString() + "  T1.[IDURA], T1.[URAGODINA], T3.[NAZIVTIPURA], T1.[BROJRACUNADOBAVLJACA], T1.[NAPOMENA], T1.[DVO], T1.[VALUTA], T1.[UKUPNO], T1.[OSNOVICa], T1.[osnovicaneodbija], T1.[PDVMOZE], T1.[PDVNEMOZE], T4.[NAZIVPARTNER], T1.[datumura], T1.[OSNOVICA10], T1.[OSNOVICA0], T1.[odbija10], T1.[neodbija10], T1.[neoporezivo], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA], T1.[IDTIPURA], T1.[IDPARTNER] " & _ 
			"FROM ((([URA] T1 (NOLOCK) INNER JOIN [DOKUMENT] T2 (NOLOCK) ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT]) INNER JOIN [TIPURA] T3 (NOLOCK) ON T3.[IDTIPURA] = T1.[IDTIPURA]) INNER JOIN [PARTNER] T4 (NOLOCK) ON T4.[IDPARTNER] = T1.[IDPARTNER]) " & _ 
			"WHERE T1.[IDTIPURA] = @IDTIPURA ORDER BY T1.[IDURA], T1.[URAGODINA], T1.[IDDOKUMENT]"
		Else

		' rowURA.IDTIPURA was set by FillPageByIDTIPURA; the count uses the same filter as the
		' query built below.
		Dim recordCount As Integer = GetInternalRecordCountByIDTIPURA(rowURA.IDTIPURA)
		Dim rowsToLoad As Integer = CInt(IIf(recordCount >= startRow + maxRows, maxRows, CInt(IIf(recordCount >= startRow, recordCount - startRow, 0))))
		If rowsToLoad = 0 Then
			Return
		End If

			scmdbuf = "SELECT * FROM (SELECT TOP " & rowsToLoad.ToString() & " * FROM ( SELECT TOP " & (startRow+maxRows).ToString() & "  T1.[IDURA], T1.[URAGODINA], T3.[NAZIVTIPURA], T1.[BROJRACUNADOBAVLJACA], T1.[NAPOMENA], T1.[DVO], T1.[VALUTA], T1.[UKUPNO], T1.[OSNOVICa], T1.[osnovicaneodbija], T1.[PDVMOZE], T1.[PDVNEMOZE], T4.[NAZIVPARTNER], T1.[datumura], T1.[OSNOVICA10], T1.[OSNOVICA0], T1.[odbija10], T1.[neodbija10], T1.[neoporezivo], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA], T1.[IDTIPURA], T1.[IDPARTNER] " & _ 
			"FROM ((([URA] T1 (NOLOCK) INNER JOIN [DOKUMENT] T2 (NOLOCK) ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT]) INNER JOIN [TIPURA] T3 (NOLOCK) ON T3.[IDTIPURA] = T1.[IDTIPURA]) INNER JOIN [PARTNER] T4 (NOLOCK) ON T4.[IDPARTNER] = T1.[IDPARTNER]) " & _ 
			"WHERE T1.[IDTIPURA] = @IDTIPURA ORDER BY T1.[IDURA], T1.[URAGODINA], T1.[IDDOKUMENT]) DK_A1  ORDER BY [IDURA] DESC, [URAGODINA] DESC, [IDDOKUMENT] DESC) DK_A2 ORDER BY [IDURA], [URAGODINA], [IDDOKUMENT]"
		End If
	Else
		scmdbuf = "SELECT T1.[IDURA], T1.[URAGODINA], T3.[NAZIVTIPURA], T1.[BROJRACUNADOBAVLJACA], T1.[NAPOMENA], T1.[DVO], T1.[VALUTA], T1.[UKUPNO], T1.[OSNOVICa], T1.[osnovicaneodbija], T1.[PDVMOZE], T1.[PDVNEMOZE], T4.[NAZIVPARTNER], T1.[datumura], T1.[OSNOVICA10], T1.[OSNOVICA0], T1.[odbija10], T1.[neodbija10], T1.[neoporezivo], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA], T1.[IDTIPURA], T1.[IDPARTNER] " & _ 
		"FROM ((([URA] T1 (NOLOCK) INNER JOIN [DOKUMENT] T2 (NOLOCK) ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT]) INNER JOIN [TIPURA] T3 (NOLOCK) ON T3.[IDTIPURA] = T1.[IDTIPURA]) INNER JOIN [PARTNER] T4 (NOLOCK) ON T4.[IDPARTNER] = T1.[IDPARTNER]) " & _ 
		"WHERE T1.[IDTIPURA] = @IDTIPURA ORDER BY T1.[IDURA], T1.[URAGODINA], T1.[IDDOKUMENT] "
	End If
	cmURASelect5 = connURASelect5.GetCommand(scmdbuf, False)
		If cmURASelect5.IDbCommand.Parameters.Count = 0 Then
			cmURASelect5.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDTIPURA", SqlDbType.Int)) 
		End If
		cmURASelect5.SetParameter(0, rowURA("IDTIPURA"))
	URASelect5 = cmURASelect5.FetchData
	RcdFound67 = 0
	ScanLoadUra

	End Sub

	''' <summary>
	''' Same scan with the filter on IDPARTNER; the joins and column ordinals match the other scans,
	''' so ScanLoadUra reads all of them alike.
	''' </summary>
	Private Sub ScanByIDPARTNER(ByVal startRow As Integer, ByVal maxRows As Integer)

	connURASelect5 = dsDefault.GetReadOnlyConnection
	If maxRows >= 0 Then

		If startRow = 0 Then
			scmdbuf = "SELECT TOP " + maxRows.ToString() + "  T1.[IDURA], T1.[URAGODINA], T3.[NAZIVTIPURA], T1.[BROJRACUNADOBAVLJACA], T1.[NAPOMENA], T1.[DVO], T1.[VALUTA], T1.[UKUPNO], T1.[OSNOVICa], T1.[osnovicaneodbija], T1.[PDVMOZE], T1.[PDVNEMOZE], T4.[NAZIVPARTNER], T1.[datumura], T1.[OSNOVICA10], T1.[OSNOVICA0], T1.[odbija10], T1.[neodbija10], T1.[neoporezivo], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA], T1.[IDTIPURA], T1.[IDPARTNER] " & _ 
			"FROM ((([URA] T1 (NOLOCK) INNER JOIN [DOKUMENT] T2 (NOLOCK) ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT]) INNER JOIN [TIPURA] T3 (NOLOCK) ON T3.[IDTIPURA] = T1.[IDTIPURA]) INNER JOIN [PARTNER] T4 (NOLOCK) ON T4.[IDPARTNER] = T1.[IDPARTNER]) " & _ 
			"WHERE T1.[IDPARTNER] = @IDPARTNER ORDER BY T1.[IDURA], T1.[URAGODINA], T1.[IDDOKUMENT]"
		Else

		' The count here uses the same filter as the page query but without the joins.
		Dim recordCount As Integer = GetInternalRecordCountByIDPARTNER(rowURA.IDPARTNER)
		Dim rowsToLoad As Integer = CInt(IIf(recordCount >= startRow + maxRows, maxRows, CInt(IIf(recordCount >= startRow, recordCount - startRow, 0))))
		If rowsToLoad = 0 Then
			Return
		End If

			scmdbuf = "SELECT * FROM (SELECT TOP " & rowsToLoad.ToString() & " * FROM ( SELECT TOP " & (startRow+maxRows).ToString() & "  T1.[IDURA], T1.[URAGODINA], T3.[NAZIVTIPURA], T1.[BROJRACUNADOBAVLJACA], T1.[NAPOMENA], T1.[DVO], T1.[VALUTA], T1.[UKUPNO], T1.[OSNOVICa], T1.[osnovicaneodbija], T1.[PDVMOZE], T1.[PDVNEMOZE], T4.[NAZIVPARTNER], T1.[datumura], T1.[OSNOVICA10], T1.[OSNOVICA0], T1.[odbija10], T1.[neodbija10], T1.[neoporezivo], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA], T1.[IDTIPURA], T1.[IDPARTNER] " & _ 
			"FROM ((([URA] T1 (NOLOCK) INNER JOIN [DOKUMENT] T2 (NOLOCK) ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT]) INNER JOIN [TIPURA] T3 (NOLOCK) ON T3.[IDTIPURA] = T1.[IDTIPURA]) INNER JOIN [PARTNER] T4 (NOLOCK) ON T4.[IDPARTNER] = T1.[IDPARTNER]) " & _ 
			"WHERE T1.[IDPARTNER] = @IDPARTNER ORDER BY T1.[IDURA], T1.[URAGODINA], T1.[IDDOKUMENT]) DK_A1  ORDER BY [IDURA] DESC, [URAGODINA] DESC, [IDDOKUMENT] DESC) DK_A2 ORDER BY [IDURA], [URAGODINA], [IDDOKUMENT]"
		End If
	Else
		scmdbuf = "SELECT T1.[IDURA], T1.[URAGODINA], T3.[NAZIVTIPURA], T1.[BROJRACUNADOBAVLJACA], T1.[NAPOMENA], T1.[DVO], T1.[VALUTA], T1.[UKUPNO], T1.[OSNOVICa], T1.[osnovicaneodbija], T1.[PDVMOZE], T1.[PDVNEMOZE], T4.[NAZIVPARTNER], T1.[datumura], T1.[OSNOVICA10], T1.[OSNOVICA0], T1.[odbija10], T1.[neodbija10], T1.[neoporezivo], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA], T1.[IDTIPURA], T1.[IDPARTNER] " & _ 
		"FROM ((([URA] T1 (NOLOCK) INNER JOIN [DOKUMENT] T2 (NOLOCK) ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT]) INNER JOIN [TIPURA] T3 (NOLOCK) ON T3.[IDTIPURA] = T1.[IDTIPURA]) INNER JOIN [PARTNER] T4 (NOLOCK) ON T4.[IDPARTNER] = T1.[IDPARTNER]) " & _ 
		"WHERE T1.[IDPARTNER] = @IDPARTNER ORDER BY T1.[IDURA], T1.[URAGODINA], T1.[IDDOKUMENT] "
	End If
	cmURASelect5 = connURASelect5.GetCommand(scmdbuf, False)
		If cmURASelect5.IDbCommand.Parameters.Count = 0 Then
			cmURASelect5.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDPARTNER", SqlDbType.Int)) 
		End If
		cmURASelect5.SetParameter(0, rowURA("IDPARTNER"))
	URASelect5 = cmURASelect5.FetchData
	RcdFound67 = 0
	ScanLoadUra

	End Sub

	''' <summary>
	''' Same scan filtered on IDURA alone, so one IDURA can yield rows for several URAGODINA and
	''' IDDOKUMENT values.
	''' </summary>
	Private Sub ScanByIDURA(ByVal startRow As Integer, ByVal maxRows As Integer)

	connURASelect5 = dsDefault.GetReadOnlyConnection
	If maxRows >= 0 Then

		If startRow = 0 Then
			scmdbuf = "SELECT TOP " + maxRows.ToString() + "  T1.[IDURA], T1.[URAGODINA], T3.[NAZIVTIPURA], T1.[BROJRACUNADOBAVLJACA], T1.[NAPOMENA], T1.[DVO], T1.[VALUTA], T1.[UKUPNO], T1.[OSNOVICa], T1.[osnovicaneodbija], T1.[PDVMOZE], T1.[PDVNEMOZE], T4.[NAZIVPARTNER], T1.[datumura], T1.[OSNOVICA10], T1.[OSNOVICA0], T1.[odbija10], T1.[neodbija10], T1.[neoporezivo], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA], T1.[IDTIPURA], T1.[IDPARTNER] " & _ 
			"FROM ((([URA] T1 (NOLOCK) INNER JOIN [DOKUMENT] T2 (NOLOCK) ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT]) INNER JOIN [TIPURA] T3 (NOLOCK) ON T3.[IDTIPURA] = T1.[IDTIPURA]) INNER JOIN [PARTNER] T4 (NOLOCK) ON T4.[IDPARTNER] = T1.[IDPARTNER]) " & _ 
			"WHERE T1.[IDURA] = @IDURA ORDER BY T1.[IDURA], T1.[URAGODINA], T1.[IDDOKUMENT]"
		Else

		Dim recordCount As Integer = GetInternalRecordCountByIDURA(rowURA.IDURA)
		Dim rowsToLoad As Integer = CInt(IIf(recordCount >= startRow + maxRows, maxRows, CInt(IIf(recordCount >= startRow, recordCount - startRow, 0))))
		If rowsToLoad = 0 Then
			Return
		End If

			scmdbuf = "SELECT * FROM (SELECT TOP " & rowsToLoad.ToString() & " * FROM ( SELECT TOP " & (startRow+maxRows).ToString() & "  T1.[IDURA], T1.[URAGODINA], T3.[NAZIVTIPURA], T1.[BROJRACUNADOBAVLJACA], T1.[NAPOMENA], T1.[DVO], T1.[VALUTA], T1.[UKUPNO], T1.[OSNOVICa], T1.[osnovicaneodbija], T1.[PDVMOZE], T1.[PDVNEMOZE], T4.[NAZIVPARTNER], T1.[datumura], T1.[OSNOVICA10], T1.[OSNOVICA0], T1.[odbija10], T1.[neodbija10], T1.[neoporezivo], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA], T1.[IDTIPURA], T1.[IDPARTNER] " & _ 
			"FROM ((([URA] T1 (NOLOCK) INNER JOIN [DOKUMENT] T2 (NOLOCK) ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT]) INNER JOIN [TIPURA] T3 (NOLOCK) ON T3.[IDTIPURA] = T1.[IDTIPURA]) INNER JOIN [PARTNER] T4 (NOLOCK) ON T4.[IDPARTNER] = T1.[IDPARTNER]) " & _ 
			"WHERE T1.[IDURA] = @IDURA ORDER BY T1.[IDURA], T1.[URAGODINA], T1.[IDDOKUMENT]) DK_A1  ORDER BY [IDURA] DESC, [URAGODINA] DESC, [IDDOKUMENT] DESC) DK_A2 ORDER BY [IDURA], [URAGODINA], [IDDOKUMENT]"
		End If
	Else
		scmdbuf = "SELECT T1.[IDURA], T1.[URAGODINA], T3.[NAZIVTIPURA], T1.[BROJRACUNADOBAVLJACA], T1.[NAPOMENA], T1.[DVO], T1.[VALUTA], T1.[UKUPNO], T1.[OSNOVICa], T1.[osnovicaneodbija], T1.[PDVMOZE], T1.[PDVNEMOZE], T4.[NAZIVPARTNER], T1.[datumura], T1.[OSNOVICA10], T1.[OSNOVICA0], T1.[odbija10], T1.[neodbija10], T1.[neoporezivo], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA], T1.[IDTIPURA], T1.[IDPARTNER] " & _ 
		"FROM ((([URA] T1 (NOLOCK) INNER JOIN [DOKUMENT] T2 (NOLOCK) ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT]) INNER JOIN [TIPURA] T3 (NOLOCK) ON T3.[IDTIPURA] = T1.[IDTIPURA]) INNER JOIN [PARTNER] T4 (NOLOCK) ON T4.[IDPARTNER] = T1.[IDPARTNER]) " & _ 
		"WHERE T1.[IDURA] = @IDURA ORDER BY T1.[IDURA], T1.[URAGODINA], T1.[IDDOKUMENT] "
	End If
	cmURASelect5 = connURASelect5.GetCommand(scmdbuf, False)
		If cmURASelect5.IDbCommand.Parameters.Count = 0 Then
			cmURASelect5.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDURA", SqlDbType.Int)) 
		End If
		cmURASelect5.SetParameter(0, rowURA("IDURA"))
	URASelect5 = cmURASelect5.FetchData
	RcdFound67 = 0
	ScanLoadUra

	End Sub

	''' <summary>
	''' Same scan filtered on IDURA and URAGODINA together; both values come from the seed row.
	''' </summary>
	Private Sub ScanByIDURAURAGODINA(ByVal startRow As Integer, ByVal maxRows As Integer)

	connURASelect5 = dsDefault.GetReadOnlyConnection
	If maxRows >= 0 Then

		If startRow = 0 Then
			scmdbuf = "SELECT TOP " + maxRows.ToString() + "  T1.[IDURA], T1.[URAGODINA], T3.[NAZIVTIPURA], T1.[BROJRACUNADOBAVLJACA], T1.[NAPOMENA], T1.[DVO], T1.[VALUTA], T1.[UKUPNO], T1.[OSNOVICa], T1.[osnovicaneodbija], T1.[PDVMOZE], T1.[PDVNEMOZE], T4.[NAZIVPARTNER], T1.[datumura], T1.[OSNOVICA10], T1.[OSNOVICA0], T1.[odbija10], T1.[neodbija10], T1.[neoporezivo], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA], T1.[IDTIPURA], T1.[IDPARTNER] " & _ 
			"FROM ((([URA] T1 (NOLOCK) INNER JOIN [DOKUMENT] T2 (NOLOCK) ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT]) INNER JOIN [TIPURA] T3 (NOLOCK) ON T3.[IDTIPURA] = T1.[IDTIPURA]) INNER JOIN [PARTNER] T4 (NOLOCK) ON T4.[IDPARTNER] = T1.[IDPARTNER]) " & _ 
			"WHERE T1.[IDURA] = @IDURA and T1.[URAGODINA] = @URAGODINA ORDER BY T1.[IDURA], T1.[URAGODINA], T1.[IDDOKUMENT]"
		Else

		' Passes both seed values, so the count matches the two-column filter of the query.
		Dim recordCount As Integer = GetInternalRecordCountByIDURAURAGODINA(rowURA.IDURA, rowURA.URAGODINA)
		Dim rowsToLoad As Integer = CInt(IIf(recordCount >= startRow + maxRows, maxRows, CInt(IIf(recordCount >= startRow, recordCount - startRow, 0))))
		If rowsToLoad = 0 Then
			Return
		End If

			scmdbuf = "SELECT * FROM (SELECT TOP " & rowsToLoad.ToString() & " * FROM ( SELECT TOP " & (startRow+maxRows).ToString() & "  T1.[IDURA], T1.[URAGODINA], T3.[NAZIVTIPURA], T1.[BROJRACUNADOBAVLJACA], T1.[NAPOMENA], T1.[DVO], T1.[VALUTA], T1.[UKUPNO], T1.[OSNOVICa], T1.[osnovicaneodbija], T1.[PDVMOZE], T1.[PDVNEMOZE], T4.[NAZIVPARTNER], T1.[datumura], T1.[OSNOVICA10], T1.[OSNOVICA0], T1.[odbija10], T1.[neodbija10], T1.[neoporezivo], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA], T1.[IDTIPURA], T1.[IDPARTNER] " & _ 
			"FROM ((([URA] T1 (NOLOCK) INNER JOIN [DOKUMENT] T2 (NOLOCK) ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT]) INNER JOIN [TIPURA] T3 (NOLOCK) ON T3.[IDTIPURA] = T1.[IDTIPURA]) INNER JOIN [PARTNER] T4 (NOLOCK) ON T4.[IDPARTNER] = T1.[IDPARTNER]) " & _ 
			"WHERE T1.[IDURA] = @IDURA and T1.[URAGODINA] = @URAGODINA ORDER BY T1.[IDURA], T1.[URAGODINA], T1.[IDDOKUMENT]) DK_A1  ORDER BY [IDURA] DESC, [URAGODINA] DESC, [IDDOKUMENT] DESC) DK_A2 ORDER BY [IDURA], [URAGODINA], [IDDOKUMENT]"
		End If
	Else
		scmdbuf = "SELECT T1.[IDURA], T1.[URAGODINA], T3.[NAZIVTIPURA], T1.[BROJRACUNADOBAVLJACA], T1.[NAPOMENA], T1.[DVO], T1.[VALUTA], T1.[UKUPNO], T1.[OSNOVICa], T1.[osnovicaneodbija], T1.[PDVMOZE], T1.[PDVNEMOZE], T4.[NAZIVPARTNER], T1.[datumura], T1.[OSNOVICA10], T1.[OSNOVICA0], T1.[odbija10], T1.[neodbija10], T1.[neoporezivo], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA], T1.[IDTIPURA], T1.[IDPARTNER] " & _ 
		"FROM ((([URA] T1 (NOLOCK) INNER JOIN [DOKUMENT] T2 (NOLOCK) ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT]) INNER JOIN [TIPURA] T3 (NOLOCK) ON T3.[IDTIPURA] = T1.[IDTIPURA]) INNER JOIN [PARTNER] T4 (NOLOCK) ON T4.[IDPARTNER] = T1.[IDPARTNER]) " & _ 
		"WHERE T1.[IDURA] = @IDURA and T1.[URAGODINA] = @URAGODINA ORDER BY T1.[IDURA], T1.[URAGODINA], T1.[IDDOKUMENT] "
	End If
	cmURASelect5 = connURASelect5.GetCommand(scmdbuf, False)
		If cmURASelect5.IDbCommand.Parameters.Count = 0 Then
			cmURASelect5.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDURA", SqlDbType.Int)) 
			cmURASelect5.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@URAGODINA", SqlDbType.NVarChar, 4)) 
		End If
		cmURASelect5.SetParameter(0, rowURA("IDURA"))
		cmURASelect5.SetParameter(1, rowURA("URAGODINA"))
	URASelect5 = cmURASelect5.FetchData
	RcdFound67 = 0
	ScanLoadUra

	End Sub

	''' <summary>
	''' Unfiltered scan over all URA rows with their lookup columns; no parameters are bound.
	''' </summary>
	Private Sub ScanStartUra(ByVal startRow As Integer, ByVal maxRows As Integer)

	connURASelect5 = dsDefault.GetReadOnlyConnection
	If maxRows >= 0 Then

		If startRow = 0 Then
			scmdbuf = "SELECT TOP " + maxRows.ToString() + "  T1.[IDURA], T1.[URAGODINA], T3.[NAZIVTIPURA], T1.[BROJRACUNADOBAVLJACA], T1.[NAPOMENA], T1.[DVO], T1.[VALUTA], T1.[UKUPNO], T1.[OSNOVICa], T1.[osnovicaneodbija], T1.[PDVMOZE], T1.[PDVNEMOZE], T4.[NAZIVPARTNER], T1.[datumura], T1.[OSNOVICA10], T1.[OSNOVICA0], T1.[odbija10], T1.[neodbija10], T1.[neoporezivo], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA], T1.[IDTIPURA], T1.[IDPARTNER] " & _ 
			"FROM ((([URA] T1 (NOLOCK) INNER JOIN [DOKUMENT] T2 (NOLOCK) ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT]) INNER JOIN [TIPURA] T3 (NOLOCK) ON T3.[IDTIPURA] = T1.[IDTIPURA]) INNER JOIN [PARTNER] T4 (NOLOCK) ON T4.[IDPARTNER] = T1.[IDPARTNER]) " & _ 
			"ORDER BY T1.[IDURA], T1.[URAGODINA], T1.[IDDOKUMENT]"
		Else

		' Counts every row, so a late page over a large table costs a full count first.
		Dim recordCount As Integer = GetInternalRecordCount
		Dim rowsToLoad As Integer = CInt(IIf(recordCount >= startRow + maxRows, maxRows, CInt(IIf(recordCount >= startRow, recordCount - startRow, 0))))
		If rowsToLoad = 0 Then
			Return
		End If

			scmdbuf = "SELECT * FROM (SELECT TOP " & rowsToLoad.ToString() & " * FROM ( SELECT TOP " & (startRow+maxRows).ToString() & "  T1.[IDURA], T1.[URAGODINA], T3.[NAZIVTIPURA], T1.[BROJRACUNADOBAVLJACA], T1.[NAPOMENA], T1.[DVO], T1.[VALUTA], T1.[UKUPNO], T1.[OSNOVICa], T1.[osnovicaneodbija], T1.[PDVMOZE], T1.[PDVNEMOZE], T4.[NAZIVPARTNER], T1.[datumura], T1.[OSNOVICA10], T1.[OSNOVICA0], T1.[odbija10], T1.[neodbija10], T1.[neoporezivo], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA], T1.[IDTIPURA], T1.[IDPARTNER] " & _ 
			"FROM ((([URA] T1 (NOLOCK) INNER JOIN [DOKUMENT] T2 (NOLOCK) ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT]) INNER JOIN [TIPURA] T3 (NOLOCK) ON T3.[IDTIPURA] = T1.[IDTIPURA]) INNER JOIN [PARTNER] T4 (NOLOCK) ON T4.[IDPARTNER] = T1.[IDPARTNER]) " & _ 
			"ORDER BY T1.[IDURA], T1.[URAGODINA], T1.[IDDOKUMENT]) DK_A1  ORDER BY [IDURA] DESC, [URAGODINA] DESC, [IDDOKUMENT] DESC) DK_A2 ORDER BY [IDURA], [URAGODINA], [IDDOKUMENT]"
		End If
	Else
		scmdbuf = "SELECT T1.[IDURA], T1.[URAGODINA], T3.[NAZIVTIPURA], T1.[BROJRACUNADOBAVLJACA], T1.[NAPOMENA], T1.[DVO], T1.[VALUTA], T1.[UKUPNO], T1.[OSNOVICa], T1.[osnovicaneodbija], T1.[PDVMOZE], T1.[PDVNEMOZE], T4.[NAZIVPARTNER], T1.[datumura], T1.[OSNOVICA10], T1.[OSNOVICA0], T1.[odbija10], T1.[neodbija10], T1.[neoporezivo], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA], T1.[IDTIPURA], T1.[IDPARTNER] " & _ 
		"FROM ((([URA] T1 (NOLOCK) INNER JOIN [DOKUMENT] T2 (NOLOCK) ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT]) INNER JOIN [TIPURA] T3 (NOLOCK) ON T3.[IDTIPURA] = T1.[IDTIPURA]) INNER JOIN [PARTNER] T4 (NOLOCK) ON T4.[IDPARTNER] = T1.[IDPARTNER]) " & _ 
		"ORDER BY T1.[IDURA], T1.[URAGODINA], T1.[IDDOKUMENT] "
	End If
	cmURASelect5 = connURASelect5.GetCommand(scmdbuf, False)
	URASelect5 = cmURASelect5.FetchData
	RcdFound67 = 0
	ScanLoadUra

	End Sub

	''' <summary>
	''' Advances the open reader and stores the result of Read in HasMoreRows, which ScanLoadUra
	''' checks. rowURA must already be a new row, because ScanLoadUra writes into it.
	''' </summary>
	Private Sub ScanNextUra()

	cmURASelect5.HasMoreRows = URASelect5.Read()
	RcdFound67 = 0
	ScanLoadUra

	End Sub

	''' <summary>
	''' Copies the current reader row into rowURA by ordinal, following the column order of the scan
	''' SELECTs. That order puts the lookup columns at 2, 12 and 20 and differs from
	''' GetByPrimaryKey, so any change to a SELECT list must be mirrored here. Sets RcdFound67 to 1
	''' when a row is available and leaves it unchanged otherwise; every caller resets it to 0
	''' first.
	''' </summary>
	Private Sub ScanLoadUra()

		Gx_mode = StatementType.Select
	If cmURASelect5.HasMoreRows() Then
		RcdFound67 = 1
		rowURA("IDURA") = dsDefault.Db.GetInt32(URASelect5, 0)
		rowURA("URAGODINA") = dsDefault.Db.GetString(URASelect5, 1)
		rowURA("NAZIVTIPURA") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(URASelect5, 2))
		rowURA("BROJRACUNADOBAVLJACA") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(URASelect5, 3))
		rowURA("NAPOMENA") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(URASelect5, 4))
		rowURA("DVO") = dsDefault.Db.GetDateTime(URASelect5, 5)
		rowURA("VALUTA") = dsDefault.Db.GetDateTime(URASelect5, 6)
		rowURA("UKUPNO") = dsDefault.Db.GetDecimal(URASelect5, 7)
		rowURA("OSNOVICa") = dsDefault.Db.GetDecimal(URASelect5, 8)
		rowURA("osnovicaneodbija") = dsDefault.Db.GetDecimal(URASelect5, 9)
		rowURA("PDVMOZE") = dsDefault.Db.GetDecimal(URASelect5, 10)
		rowURA("PDVNEMOZE") = dsDefault.Db.GetDecimal(URASelect5, 11)
		rowURA("NAZIVPARTNER") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(URASelect5, 12))
		rowURA("datumura") = dsDefault.Db.GetDateTime(URASelect5, 13)
		rowURA("OSNOVICA10") = dsDefault.Db.GetDecimal(URASelect5, 14)
		rowURA("OSNOVICA0") = dsDefault.Db.GetDecimal(URASelect5, 15)
		rowURA("odbija10") = dsDefault.Db.GetDecimal(URASelect5, 16)
		rowURA("neodbija10") = dsDefault.Db.GetDecimal(URASelect5, 17)
		rowURA("neoporezivo") = dsDefault.Db.GetDecimal(URASelect5, 18)
		rowURA("IDDOKUMENT") = dsDefault.Db.GetInt32(URASelect5, 19)
		rowURA("IDTIPDOKUMENTA") = dsDefault.Db.GetInt32(URASelect5, 20)
		rowURA("IDTIPURA") = dsDefault.Db.GetInt32(URASelect5, 21)
		rowURA("IDPARTNER") = dsDefault.Db.GetInt32(URASelect5, 22)
		rowURA("IDTIPDOKUMENTA") = dsDefault.Db.GetInt32(URASelect5, 20)
		rowURA("NAZIVTIPURA") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(URASelect5, 2))
		rowURA("NAZIVPARTNER") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(URASelect5, 12))
	End If

	End Sub

	''' <summary>
	''' URASelect5 is Nothing when the scan returned before FetchData, as for an empty page. The
	''' connection opened by the scan is closed in both cases.
	''' </summary>
	Private Sub ScanEndUra()

	If URASelect5 IsNot Nothing Then
		URASelect5.Close
		URASelect5 = Nothing
	End If
	dsDefault.CloseConnection(connURASelect5)

	End Sub

	#End Region

	#Region "Methods to process trigger logic"

	''' <summary>
	''' Raises URAUpdating with the current mode just before the SQL write. A handler that throws
	''' stops the write and, through Update, rolls back the whole batch.
	''' </summary>
	Private Sub AfterConfirmUra()

	OnURAUpdating(New URAEventArgs(rowURA, Gx_mode))

	End Sub

	#End Region

	#Region "Methods to load dataset from database"

	Private Sub CreateNewRowUra()

		rowURA = URASet.URA.NewURARow()

	End Sub

	''' <summary>
	''' Unfiltered load. A new row is created first because the first ScanLoadUra in ScanStartUra
	''' writes into rowURA.
	''' </summary>
	Private Sub LoadChildUra(ByVal startRow As Integer, ByVal maxRows As Integer)

		CreateNewRowUra
		ScanStartUra(startRow, maxRows)
		LoadDataUra(maxRows)

	End Sub

	''' <summary>
	''' Adds rows from the open scan to URASet.URA until the reader ends or maxRows rows were added.
	''' With maxRows 2 and three matches: add the first and read the second, add the second and read
	''' the third; rowsLoaded is now 2, so the third is not added. The new row created after the
	''' last add is never added to the table.
	''' </summary>
	Private Sub LoadDataUra(ByVal maxRows As Integer)

		' BeginLoadData turns off notifications, index maintenance and constraints while rows are
		' added. EndLoadData turns them back on and throws if the loaded rows break a constraint.
		URASet.URA.BeginLoadData
		Dim rowsLoaded As Integer = 0
		If RcdFound67 <> 0 Then
			' Repeats the copy made at the end of the Scan method; the values are the same because
			' the reader has not moved since.
			ScanLoadUra
			Do While RcdFound67 <> 0 AndAlso rowsLoaded <> maxRows
				rowsLoaded = rowsLoaded + 1
				LoadRowUra
				CreateNewRowUra
				ScanNextUra
			Loop
		End If
		' Runs whether or not a row was found, closing the connection the scan opened.
		ScanEndUra
		URASet.URA.EndLoadData

	End Sub

	Private Sub LoadByIDURAURAGODINA(ByVal startRow As Integer, ByVal maxRows As Integer)

		ScanByIDURAURAGODINA(startRow, maxRows)
		LoadDataUra(maxRows)

	End Sub

	Private Sub LoadByIDURA(ByVal startRow As Integer, ByVal maxRows As Integer)

		ScanByIDURA(startRow, maxRows)
		LoadDataUra(maxRows)

	End Sub

	Private Sub LoadByIDPARTNER(ByVal startRow As Integer, ByVal maxRows As Integer)

		ScanByIDPARTNER(startRow, maxRows)
		LoadDataUra(maxRows)

	End Sub

	Private Sub LoadByIDTIPURA(ByVal startRow As Integer, ByVal maxRows As Integer)

		ScanByIDTIPURA(startRow, maxRows)
		LoadDataUra(maxRows)

	End Sub

	Private Sub LoadByIDDOKUMENT(ByVal startRow As Integer, ByVal maxRows As Integer)

		ScanByIDDOKUMENT(startRow, maxRows)
		LoadDataUra(maxRows)

	End Sub

	''' <summary>
	''' A DataRow can belong to only one table, so each scan step uses a new row from
	''' CreateNewRowUra before the next add.
	''' </summary>
	Private Sub AddRowUra()

		URASet.URA.AddURARow(rowURA)

	End Sub

	#End Region

	#Region "Methods to raise events"

	''' <summary>
	''' Raised after each INSERT, UPDATE or DELETE while the transaction is still open, with the row
	''' and the statement type.
	''' </summary>
	Public Event URAUpdated As URAUpdateEventHandler

	Private Sub OnURAUpdated(ByVal e As URAEventArgs)

		If Not (URAUpdatedEvent Is Nothing) Then
			RaiseEvent URAUpdated(Me, e)
		End If

	End Sub

	''' <summary>
	''' Raised before each write, after the foreign-key and concurrency checks have passed.
	''' </summary>
	Public Event URAUpdating As URAUpdateEventHandler

	Private Sub OnURAUpdating(ByVal e As URAEventArgs)

		If Not (URAUpdatingEvent Is Nothing) Then
			RaiseEvent URAUpdating(Me, e)
		End If

	End Sub

	#End Region


	#Region "Generic private class code"

	''' <summary>
	''' Disposes the store created by InitializeMembers, so any later use of dsDefault needs a new
	''' InitializeMembers first. Being Protected, it can also be called from a subclass.
	''' </summary>
	Protected Sub Cleanup()

		dsDefault.Dispose()

	End Sub

	''' <summary>
	''' Resets the state for one call. Each snapshot field gets a new Object, which Equals only
	''' itself, so it never matches a database value until ReadRowUra replaces it. The transaction
	''' is looked up last, and only when none was set on this instance.
	''' </summary>
	Private Sub Initialize()

		resourceMgr = Vallevan.Utils.ResourceManager.Instance

		RcdFound67 = 0
		_Gxremove = False
		m__BROJRACUNADOBAVLJACAOriginal = New Object
		m__NAPOMENAOriginal = New Object
		m__DVOOriginal = New Object
		m__VALUTAOriginal = New Object
		m__UKUPNOOriginal = New Object
		m__OSNOVICaOriginal = New Object
		m__osnovicaneodbijaOriginal = New Object
		m__PDVMOZEOriginal = New Object
		m__PDVNEMOZEOriginal = New Object
		m__datumuraOriginal = New Object
		m__OSNOVICA10Original = New Object
		m__OSNOVICA0Original = New Object
		m__odbija10Original = New Object
		m__neodbija10Original = New Object
		m__neoporezivoOriginal = New Object
		m__IDTIPURAOriginal = New Object
		m__IDPARTNEROriginal = New Object
		_Condition = False
		scmdbuf = ""
		' Without an explicit Transaction, the adapter takes one from the thread's named data slot
		' "_Vallevan_Transaction". This lets code on the same thread enlist it in an outer
		' transaction.
		If Transaction Is Nothing Then
			Transaction = CType(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("_Vallevan_Transaction")), IDbTransaction)
		End If

	End Sub

	''' <summary>
	''' Carries the row being written and the statement type to URAUpdating and URAUpdated handlers.
	''' Setting Row in a handler does not change what is written, because the adapter never reads
	''' the property back.
	''' </summary>
	Public Class URAEventArgs
		Inherits EventArgs

		Public _statementType As System.Data.StatementType
		Public _dataRow As URADataSet.URARow

		'Constructor
		Public Sub New(ByVal row As URADataSet.URARow, ByVal statementType As System.Data.StatementType)

			MyBase.New()
			_dataRow = row
			_statementType = statementType

		End Sub

		Public ReadOnly Property StatementType() As System.Data.StatementType
			Get
				Return _statementType
			End Get
		End Property

		Public Property Row() As URADataSet.URARow
			Get
				Return _dataRow
			End Get
			Set(ByVal Value As URADataSet.URARow)
				_dataRow = Value
			End Set
		End Property
	End Class

	''' <summary>
	''' Thrown by Fill when no row has the requested full key. The protected constructor that takes
	''' SerializationInfo lets a Serializable exception be rebuilt after serialization, for example
	''' when it crosses a remoting boundary.
	''' </summary>
	<Serializable()> Public Class URANotFoundException
		Inherits DataNotFoundException

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(ByVal message As String, ByVal inner As Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub

	End Class

	''' <summary>
	''' Thrown by CheckExtendedTableUra when no DOKUMENT row has the row's IDDOKUMENT.
	''' </summary>
	<Serializable()> Public Class DOKUMENTForeignKeyNotFoundException
		Inherits Vallevan.ForeignKeyNotFoundException

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(ByVal message As String, ByVal inner As Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub

	End Class

	''' <summary>
	''' Thrown by CheckExtendedTableUra when no TIPURA row has the row's IDTIPURA.
	''' </summary>
	<Serializable()> Public Class TIPURAForeignKeyNotFoundException
		Inherits Vallevan.ForeignKeyNotFoundException

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(ByVal message As String, ByVal inner As Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub

	End Class

	''' <summary>
	''' Thrown by CheckExtendedTableUra when no PARTNER row has the row's IDPARTNER.
	''' </summary>
	<Serializable()> Public Class PARTNERForeignKeyNotFoundException
		Inherits Vallevan.ForeignKeyNotFoundException

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(ByVal message As String, ByVal inner As Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub

	End Class

	''' <summary>
	''' Thrown by CheckOptimisticConcurrencyUra when the command reports the stored row as locked.
	''' </summary>
	<Serializable()> Public Class URADataLockedException
		Inherits DataLockedException

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(ByVal message As String, ByVal inner As Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub

	End Class

	''' <summary>
	''' Thrown when the stored row is missing or differs from the snapshot taken when the row was
	''' loaded.
	''' </summary>
	<Serializable()> Public Class URADataChangedException
		Inherits DataChangedException

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(ByVal message As String, ByVal inner As Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub

	End Class

	''' <summary>
	''' Thrown by InsertUra when the command reports a duplicate key.
	''' </summary>
	<Serializable()> Public Class URADuplicateKeyException
		Inherits DuplicateKeyException

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

		Public Sub New(ByVal message As String, ByVal inner As Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub

	End Class

	''' <summary>
	''' Handler signature for URAUpdating and URAUpdated; sender is the adapter itself.
	''' </summary>
	Public Delegate Sub URAUpdateEventHandler(ByVal sender As Object, ByVal e As URAEventArgs)

	#End Region

End Class
