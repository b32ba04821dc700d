' Moves rows of the KORISNIK table between SQL Server and a typed KORISNIKDataSet, both as an
' IDataAdapter and through IKORISNIKDataAdapter. Each public operation first calls
' InitializeMembers to reset shared fields and open a new DataStore, and calls Cleanup at the end
' to dispose it; in between, the private helpers pass the current row, mode, reader and found flag
' to each other through instance fields. Reads check the shared cache first. On a miss, a
' single-key read goes through GetByPrimaryKey, while list and page reads walk a reader with
' ScanStart, ScanLoad and ScanNext. In both cases the dataset is then accepted and cached. Update
' runs every changed row inside one transaction: it snapshots the row's original values, re-reads
' the row under an update lock to detect concurrent edits, runs INSERT, UPDATE or DELETE with
' events before and after, then commits and refreshes the cache, or rolls back on any exception.
Imports System.Globalization
Imports Vallevan.Caching
Imports Vallevan.Data
Imports Vallevan.Utils
Imports System.Data.SqlClient

''' <summary>
''' Inheriting MarshalByRefObject lets an instance be used across application-domain boundaries by
''' reference instead of being copied. All operation state lives in instance fields that each public
''' method resets, so one instance must run only one operation at a time.
''' </summary>
Public Class KORISNIKDataAdapter

	Inherits MarshalByRefObject

	Implements IDataAdapter, _
		IKORISNIKDataAdapter

	''' <summary>
	''' Passed to KORISNIKUpdating and KORISNIKUpdated handlers, carrying the row being written and
	''' the statement it goes through. For a deleted row, Row is the copy made in ReadRowKorisnik,
	''' not the row still held in the dataset.
	''' </summary>
	Public Class KORISNIKEventArgs

		Inherits EventArgs


		' *************************************************************************
		' constructor
		' *************************************************************************
		Public Sub New(row As KORISNIKDataSet.KORISNIKRow, statementType As StatementType)
			MyBase.New()
			_dataRow = row
			_statementType = statementType
		End Sub


		' *************************************************************************
		' StatementType
		' *************************************************************************
		Public ReadOnly Property StatementType() As StatementType
			Get
				Return _statementType
			End Get
		End Property
	
		' *************************************************************************
		' Row
		' *************************************************************************
		Public Property Row() As KORISNIKDataSet.KORISNIKRow
			Get
				Return _dataRow
			End Get
			Set (Value As KORISNIKDataSet.KORISNIKRow)
				_dataRow = Value
			End Set
		End Property
	
	
		''' <summary>
		''' Both backing fields are public, so handlers can read or replace them directly as well as
		''' through the properties; only Row has a property setter.
		''' </summary>
		Public _statementType As StatementType
		Public _dataRow As KORISNIKDataSet.KORISNIKRow

	End Class

	' *************************************************************************
	' data set variable
	' *************************************************************************
	Public KORISNIKSet As KORISNIKDataSet

	' *************************************************************************
	' database transaction
	' *************************************************************************
	Public daCurrentTransaction As IDbTransaction

	' *************************************************************************
	' selected data row
	' *************************************************************************
	Public rowKORISNIK As KORISNIKDataSet.KORISNIKRow

	''' <summary>
	''' When not Nothing, Fill(dataSet) loads only the key held in the first element's Value instead
	''' of the whole table. Other code spells it FillDataParameters; VB names ignore case, so that
	''' is this same field, just as KORISNIKset and KORISNIKSet are one field.
	''' </summary>
	Public fillDataParameters() As SqlClient.SqlParameter

	''' <summary>
	''' Every public operation calls this first, because Cleanup disposed the previous operation's
	''' DataStore. The new KORISNIKDataSet is only a placeholder: callers assign their own dataset
	''' to KORISNIKSet right after.
	''' </summary>
	Private Sub InitializeMembers()
		KORISNIKSet = New KORISNIKDataSet()
		' Initialize runs before dsDefault is created; it only resets fields and picks the
		' transaction, so it needs no store.
		Initialize()

		dsDefault = New Vallevan.Data.DataStore(New Vallevan.Data.SqlServerHandler(), Configuration.ConnectionString)
	End Sub


	' *************************************************************************
	' Gets or sets the IDbTransaction
	' *************************************************************************
	Property Transaction As IDbTransaction
		Get
			' Read by Update when it opens the read-write connection. Initialize fills it from the
			' thread slot only while it is still Nothing, so a value set here before an operation
			' is the one used.
			Return daCurrentTransaction
		End Get
		Set(Value As IDbTransaction)
			daCurrentTransaction = Value
		End Set
	End Property

	' *************************************************************************
	' Gets or sets IDataAdapter.MissingMappingAction
	' *************************************************************************
	Public Property MissingMappingAction() As MissingMappingAction Implements IDataAdapter.MissingMappingAction
		Get
			' The setter discards its value, so the getter returns Passthrough whatever a caller
			' assigns.
			Return MissingMappingAction.Passthrough
		End Get
		Set
			' do nothing
		End Set
	End Property

	' *************************************************************************
	' Gets or sets IDataAdapter.MissingSchemaAction
	' *************************************************************************
	Public Property MissingSchemaAction() As MissingSchemaAction Implements IDataAdapter.MissingSchemaAction
		Get
			' As with MissingMappingAction, assignments are ignored and the value stays Ignore.
			Return MissingSchemaAction.Ignore
		End Get
		Set
			' do nothing
		End Set
	End Property

	' *************************************************************************
	' Gets or sets IDataAdapter.TableMappings
	' *************************************************************************
	Public ReadOnly Property TableMappings() As ITableMappingCollection Implements IDataAdapter.TableMappings
		Get
			' A new empty collection is built on each access, so mappings a caller adds to the
			' returned collection are not kept.
			Return New System.Data.Common.DataTableMappingCollection()
		End Get
	End Property

	' *************************************************************************
	' Gets IDataAdapter.FillSchema
	' *************************************************************************
	Public Overridable Function FillSchema(dataSet As DataSet, schemaType As SchemaType) As DataTable() Implements IDataAdapter.FillSchema
		' Makes no database call and ignores schemaType; it returns the tables the dataset already
		' has. For an empty dataset Tables.Count is 0, so the array bound is -1 and a zero-length
		' array is returned.
		Dim tables As DataTable() = New DataTable(dataSet.Tables.Count - 1) {}
		dataSet.Tables.CopyTo(tables, 0)
		Return tables
	End Function


	' *************************************************************************
	' Fill
	' *************************************************************************
	Public Overridable Overloads Function Fill(dataSet As KORISNIKDataSet, dataRecord As IDataRecord) As Integer
	
		' Takes the key from the record's IDKORISNIK column and delegates to the keyed Fill, which
		' throws KORISNIKNotFoundException when no row has that key. A DBNull key makes the CType
		' conversion throw InvalidCastException before any lookup.
		Return Fill(dataSet, CType(dataRecord("IDKORISNIK"), String)
		)

	End Function

	' *************************************************************************
	' Fill
	' *************************************************************************
	Public Overridable Overloads Function Fill(dataSet As KORISNIKDataSet, dataRecord As DataRow) As Integer
	
		' Same as the IDataRecord overload, reading the key from a DataRow instead.
		Return Fill(dataSet, CType(dataRecord("IDKORISNIK"), String)
		)

	End Function

	''' <summary>
	''' Returns True when the row came from the cache or from the database, and False when the key
	''' is not in the table. Only found rows are cached, so a missing key is looked up in the
	''' database again on the next call.
	''' </summary>
	Public Overridable Overloads Function FillByIDKORISNIK(dataSet As KORISNIKDataSet, iDKORISNIK As String ) As Boolean Implements IKORISNIKDataAdapter.FillByIDKORISNIK
		' Retrieve fills dataSet from the shared cache and returns True on a hit. The cache key
		' combines the method name, FillMethod.FillByPrimaryKey and the key column name with its
		' value.
		If Not EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "FillByIDKORISNIK", FillMethod.FillByPrimaryKey, New String() { _
				"IDKORISNIK" _
			}, New Object() { _
				iDKORISNIK _
			}) Then
			
			InitializeMembers()
			' The caller's dataset replaces the placeholder from InitializeMembers, so the loaded
			' row lands in the caller's KORISNIK table.
			KORISNIKset = dataSet
			
			' populate the row
			rowKORISNIK = KORISNIKSet.KORISNIK.NewKORISNIKRow()
			' The new row is detached and only its key is set, so GetByPrimaryKey can read it as
			' the query parameter. LoadTableKorisnik adds it to the table only when a record is
			' found.
			rowKORISNIK.IDKORISNIK = iDKORISNIK
					
			Try
				LoadTableKorisnik()
				' Loaded rows arrive in Added state; accepting marks them Unchanged so a later
				' Update does not insert them again. This also accepts any other pending changes
				' in the caller's dataset.
				dataSet.AcceptChanges()
				
				If RcdFound10 <> 0 Then
					EnterpriseLibrary.Instance.GetCache().Add(dataSet, "FillByIDKORISNIK", FillMethod.FillByPrimaryKey, New String() { _
							"IDKORISNIK" _
						}, New Object() { _
							iDKORISNIK _
						}, Configuration.Cache.PrettyOften)
				End If
						
			Finally
				' Disposes the DataStore even when loading throws. RcdFound10 is still read after
				' this because it is a plain field, not part of the store.
				Cleanup()
			End Try

			If RcdFound10 = 0 Then
				Return False
			End If
		End If
			
		Return True
	End Function 'FillByIDKORISNIK

	' *************************************************************************
	' Fill the KORISNIK table with one record. If FillDataParameters are
	' specified, these are used, otherwise the specified key is used.
	' *************************************************************************
	Public Overridable Overloads Function Fill(dataSet As KORISNIKDataSet, iDKORISNIK as String) As Integer Implements IKORISNIKDataAdapter.Fill
		' The return value is 0 whether the row came from the database or the cache. A missing key
		' is reported only by KORISNIKNotFoundException, whose message is the "inex" resource
		' formatted with the table name.
		If Not FillByIDKORISNIK(dataSet, iDKORISNIK) Then
			Throw New KORISNIKNotFoundException(string.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "KORISNIK"))
		End If
		
		Return 0
	End Function

	' *************************************************************************
	' Fill all records from the KORISNIK table
	' *************************************************************************
	Public Overridable Overloads Function Fill(dataSet As KORISNIKDataSet) As Integer Implements IKORISNIKDataAdapter.Fill
		' With fill parameters set, only one key is loaded through the keyed Fill, and the
		' whole-table cache entry is neither read nor written.
		If Not FillDataParameters Is Nothing Then
			Fill(dataSet, FillDataParameters(0).Value.ToString())
		Else If Not EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "Fill", FillMethod.Fill, New String() {}, New Object() {}) Then
			Try
				InitializeMembers()
				KORISNIKSet = dataSet
	
				' startRow 0 with maxRows -1 selects the unpaged query in ScanStartKorisnik and
				' never stops the load loop early, so every row is read.
				LoadChildKorisnik(0, -1)
				
				dataSet.AcceptChanges()
				EnterpriseLibrary.Instance.GetCache().Add(dataSet, "Fill", FillMethod.Fill, New String() {}, New Object() {}, Configuration.Cache.PrettyOften)
			Finally
				Cleanup()
			End Try
		End If
			
		Return 0
	End Function

	Public Overridable Overloads Function Fill(dataSet As Data.DataSet) As Integer Implements IDataAdapter.Fill, IKORISNIKDataAdapter.Fill
		' The typed overload called below reassigns this field from its own argument, so the
		' assignment here matters mainly for the Nothing test.
		KORISNIKset = TryCast(dataSet, KORISNIKDataSet)
		If Not KORISNIKset Is Nothing Then
			Return Fill(KORISNIKSet)
		Else
			' For an untyped dataset the rows are loaded into a fresh typed set and then merged,
			' so the caller receives a KORISNIK table with the typed schema and the data.
			KORISNIKSet = New KORISNIKDataSet()
			Fill(KORISNIKSet)
			dataSet.Merge(KORISNIKSet)
			Return 0
		End If
	End Function

	' *************************************************************************
	' Fill all records from the KORISNIK table
	' *************************************************************************
	Public Overridable Overloads Function FillPage(dataSet As KORISNIKDataSet, startRow As Integer, maxRows As Integer) As Integer Implements IKORISNIKDataAdapter.FillPage
		' Paged results are cached per (startRow, maxRows) pair, so (20, 10) and (30, 10) are
		' separate entries.
		If Not EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "FillPage", FillMethod.FillPage, New String() {}, New Object() {}, startRow, maxRows) Then
			InitializeMembers()
			KORISNIKSet = dataSet
		
			Try
				' With startRow 20 and maxRows 10, the first 20 keys in IDKORISNIK order are
				' skipped and the next 10 rows are appended, the 21st to the 30th. A negative
				' maxRows loads the whole table and ignores startRow.
				LoadChildKorisnik(startRow, maxRows)
				
				dataSet.AcceptChanges()
				EnterpriseLibrary.Instance.GetCache().Add(dataSet, "FillPage", FillMethod.FillPage, New String() {}, New Object() {}, startRow, maxRows, Configuration.Cache.PrettyOften)
			Finally
				Cleanup()
			End Try
		End If
		' Returns 0 regardless of how many rows were loaded.
		Return 0
	End Function

	' *************************************************************************
	' GetRecordCount
	' *************************************************************************
	Public Overridable Function GetRecordCount() As Integer Implements IKORISNIKDataAdapter.GetRecordCount
		' default constructors recreate statements to make it thread-safe
		InitializeMembers()
		
		Try
			' The count is never cached, so each call queries the database.
			Return GetInternalRecordCount()
		Finally
			Cleanup()
		End Try
	End Function

	' *************************************************************************
	' GetRecordCount
	' *************************************************************************
	Private Function GetInternalRecordCount() As Integer
		Dim rows As Integer
		
		' The reader field is cleared before the Try so that the Finally closes it only if
		' FetchData produced one; the connection is closed in every case.
		connKORISNIKSelect1 = dsDefault.GetReadOnlyConnection()
		KORISNIKSelect1 = Nothing
		Try
			' NOLOCK reads without waiting on other transactions' locks, so the count can include
			' rows written by transactions that have not committed.
			cmKORISNIKSelect1 = connKORISNIKSelect1.GetCommand("SELECT COUNT(*) FROM [KORISNIK] (NOLOCK) ", False)
	
			KORISNIKSelect1 = cmKORISNIKSelect1.FetchData()
			' A DBNull result is reported as a count of 0.
			If KORISNIKSelect1.IsDBNull(0) Then
				rows = 0
			Else
				rows = KORISNIKSelect1.GetInt32(0)
			End If
		Finally
			If Not KORISNIKSelect1 Is Nothing Then KORISNIKSelect1.Close()
			dsDefault.CloseConnection(connKORISNIKSelect1)
		End Try
		
		Return rows
	End Function

	' *************************************************************************
	' GetFillParameters
	' *************************************************************************
	Public Overridable Function GetFillParameters() As IDataParameter() Implements IDataAdapter.GetFillParameters
		' The parameter array is built once and kept. From then on Fill(dataSet) loads a single
		' key instead of the whole table.
		If FillDataParameters Is Nothing Then
			Dim oKeyParam As Sqlclient.SqlParameter
	
			' The name has no @ prefix and no size is given; Fill reads only the parameter's Value
			' and never binds it to a command.
			oKeyParam = New Sqlclient.SqlParameter("IDKORISNIK", SqlDbType.NVarChar)
	
			fillDataParameters = New Sqlclient.SqlParameter() { oKeyParam }
		End If
			
		Return FillDataParameters
	End Function

	' *************************************************************************
	' Update
	' *************************************************************************
	Public Overridable Overloads Function Update(dataSet As Data.DataSet) As Integer Implements IDataAdapter.Update, IKORISNIKDataAdapter.Update
		' *****************************************************************
		' default constructors recreate statements to make Update thread-safe
		' *****************************************************************
		InitializeMembers()
		' A Nothing argument leads to the ArgumentException below, while a DataSet of another type
		' makes this cast throw InvalidCastException.
		KORISNIKset = CType(dataSet, KORISNIKDataSet)
		
		If Not KORISNIKset Is Nothing Then
			' The connection is tied to the current transaction, which comes either from the
			' Transaction property or from the thread slot read in Initialize.
			connDefault = dsDefault.GetReadWriteConnection(daCurrentTransaction)
			Try
				' *****************************************************************
				' call BeginTransaction to prevent data update on multiple DBMS's
				' (the transaction will be implicit if this method is not executed)
				' *****************************************************************
				connDefault.BeginTransaction()
	
				' *****************************************************************
				' Update all rows
				' *****************************************************************
				For Each rowKORISNIK As KORISNIKDataSet.KORISNIKRow IN KORISNIKSet.KORISNIK
					' The loop variable shadows the field of the same name, so Me. is needed to
					' set the field that the helper methods read.
					Me.rowKORISNIK = rowKORISNIK
					' Unchanged rows are skipped; only rows that Helpers.IsRowChanged reports as
					' changed produce a statement.
					If (Helpers.IsRowChanged(Me.rowKORISNIK)) Then
						' Must run before the statement helpers. It snapshots the original values
						' for the concurrency check, sets Gx_mode and _Gxremove, and swaps in a
						' copy for a deleted row.
						ReadRowKorisnik()
						' Added rows are inserted. Of the remaining rows, those that
						' ReadRowKorisnik flagged as deleted are deleted, and all others are
						' updated.
						If (Me.rowKORISNIK.RowState = DataRowState.Added) Then
							InsertKorisnik()
						Else
							If (_Gxremove) Then
								Delete()
							Else
								UpdateKorisnik()
							End If
						End If
					End If
				Next rowKORISNIK
				' The statements for all changed rows commit together. An exception from any
				' statement, concurrency check or event handler skips this line and reaches the
				' Catch.
				connDefault.Commit()
	
				' The cache is refreshed after the commit, while rows still carry their change
				' states, before AcceptChanges clears them.
				EnterpriseLibrary.Instance.GetCache().Update(KORISNIKset, Configuration.Cache.PrettyOften)
				dataSet.AcceptChanges()
			Catch ex As Exception
				' Rolls back the whole batch and rethrows. AcceptChanges has not run, so the
				' dataset keeps its change states and can be submitted again.
				connDefault.Rollback()
				Throw ex
			Finally
				' Disposes the DataStore whether the batch committed or not.
				Cleanup()
			End Try
		Else
			' Reached when dataSet is Nothing; the message is the "nulldset" resource.
			Throw New ArgumentException(resourceManager.GetString("nulldset"))
		End If

		' Returns 0, not the number of rows written.
		Return 0
	End Function


	''' <summary>
	''' Reads the record for rowKORISNIK's key and adds the row to the table only when a record was
	''' found; otherwise the detached row is simply dropped.
	''' </summary>
	Private Sub LoadTableKorisnik()
		GetByPrimaryKey()
		If (RcdFound10 = 1) Then
			AddRowKorisnik()
		End If
	End Sub

	''' <summary>
	''' Called by the scan loop to add each filled row to the table.
	''' </summary>
	Private Sub LoadRowKorisnik()
		AddRowKorisnik()
	End Sub

	Private Sub ReadRowKorisnik()
		' Gx_mode is the value KORISNIKUpdating handlers receive, and
		' CheckOptimisticConcurrencyKorisnik tests it to skip its check for inserts.
		Gx_mode = Mode.FromRowState(rowKORISNIK.RowState)
		' Rows that already existed are snapshotted from their Original version, which holds the
		' values last accepted from the database. Added rows have no Original version, so their
		' current values are taken instead. Deleted rows also take the Original branch, and
		' reading that version is the only way to get their values.
		If rowKORISNIK.RowState <> DataRowState.Added Then
			m__KORISNIKNAZIVOriginal = rowKORISNIK("KORISNIKNAZIV", Data.DataRowVersion.Original)
			m__MJESTOOriginal = rowKORISNIK("MJESTO", Data.DataRowVersion.Original)
			m__POSTAOriginal = rowKORISNIK("POSTA", Data.DataRowVersion.Original)
			m__ULICAOriginal = rowKORISNIK("ULICA", Data.DataRowVersion.Original)
			m__TELOriginal = rowKORISNIK("TEL", Data.DataRowVersion.Original)
			m__FAXOriginal = rowKORISNIK("FAX", Data.DataRowVersion.Original)
			m__WWWOriginal = rowKORISNIK("WWW", Data.DataRowVersion.Original)
			m__ZIRO1Original = rowKORISNIK("ZIRO1", Data.DataRowVersion.Original)
			m__ZIRO2Original = rowKORISNIK("ZIRO2", Data.DataRowVersion.Original)
			m__MATICNIBROJOriginal = rowKORISNIK("MATICNIBROJ", Data.DataRowVersion.Original)
			m__OIBOriginal = rowKORISNIK("OIB", Data.DataRowVersion.Original)
			m__SIFRADJELATNOSTIOriginal = rowKORISNIK("SIFRADJELATNOSTI", Data.DataRowVersion.Original)
			m__zakonskipredstavnikOriginal = rowKORISNIK("zakonskipredstavnik", Data.DataRowVersion.Original)
			m__kontaktosobaOriginal = rowKORISNIK("kontaktosoba", Data.DataRowVersion.Original)
			m__obveznikpdvaOriginal = rowKORISNIK("obveznikpdva", Data.DataRowVersion.Original)
		Else
			m__KORISNIKNAZIVOriginal = rowKORISNIK("KORISNIKNAZIV")
			m__MJESTOOriginal = rowKORISNIK("MJESTO")
			m__POSTAOriginal = rowKORISNIK("POSTA")
			m__ULICAOriginal = rowKORISNIK("ULICA")
			m__TELOriginal = rowKORISNIK("TEL")
			m__FAXOriginal = rowKORISNIK("FAX")
			m__WWWOriginal = rowKORISNIK("WWW")
			m__ZIRO1Original = rowKORISNIK("ZIRO1")
			m__ZIRO2Original = rowKORISNIK("ZIRO2")
			m__MATICNIBROJOriginal = rowKORISNIK("MATICNIBROJ")
			m__OIBOriginal = rowKORISNIK("OIB")
			m__SIFRADJELATNOSTIOriginal = rowKORISNIK("SIFRADJELATNOSTI")
			m__zakonskipredstavnikOriginal = rowKORISNIK("zakonskipredstavnik")
			m__kontaktosobaOriginal = rowKORISNIK("kontaktosoba")
			m__obveznikpdvaOriginal = rowKORISNIK("obveznikpdva")
		End If
		
		' Reading current values of a Deleted row throws DeletedRowInaccessibleException. The rest
		' of the save path therefore works on a copy holding the original values, which supplies
		' the key for DELETE and the Row given to event handlers.
		_Gxremove = (rowKORISNIK.RowState = DataRowState.Deleted)
		If _Gxremove Then
			rowKORISNIK = CType(DataSetUtil.CloneOriginalDataRow(rowKORISNIK), KORISNIKDataSet.KORISNIKRow)
		End If
	End Sub

	' *************************************************************************
	' GetByPrimaryKey
	' *************************************************************************
	Private Sub GetByPrimaryKey()
		' Uses its own read-only connection, separate from the read-write connection that Update
		' holds, and closes it before returning.
		Dim connDefault As Vallevan.Data.ReadOnlyConnection  = dsDefault.GetReadOnlyConnection
		' NOLOCK reads without waiting for other transactions' locks. The key is bound as a
		' parameter rather than concatenated into the SQL.
		Dim cmDefault As Vallevan.Data.ReadOnlyCommand  = connDefault.GetCommand("SELECT [IDKORISNIK], [KORISNIKNAZIV], [MJESTO], [POSTA], [ULICA], [TEL], [FAX], [WWW], [ZIRO1], [ZIRO2], [MATICNIBROJ], [OIB], [SIFRADJELATNOSTI], [zakonskipredstavnik], [kontaktosoba], [obveznikpdva] FROM [KORISNIK] (NOLOCK) WHERE [IDKORISNIK] = @IDKORISNIK " , False)
		' Adds the parameter only when the command has none, so a command that already carries its
		' parameter list does not receive a second one.
		If cmDefault.IDbCommand.Parameters.Count = 0 Then
			cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDKORISNIK", SqlDbType.NVarChar, 5) )
		End If
		' The key comes from the detached row that FillByIDKORISNIK set up.
		cmDefault.SetParameter(0, rowKORISNIK("IDKORISNIK"))
		Dim dr As IDataReader = cmDefault.FetchData()

		' The code relies on FetchData leaving the reader on its first record, with HasMoreRows
		' telling whether one exists; no Read call comes before the column reads.
		If cmDefault.HasMoreRows Then	 
			RcdFound10 = 1
			' The key is stored untrimmed. The other text columns are right-trimmed so trailing
			' padding never reaches the dataset, and CheckOptimisticConcurrencyKorisnik trims
			' database values the same way before comparing.
			rowKORISNIK("IDKORISNIK") = dsDefault.Db.GetString(dr, 0)
			rowKORISNIK("KORISNIKNAZIV") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(dr, 1))
			rowKORISNIK("MJESTO") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(dr, 2))
			rowKORISNIK("POSTA") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(dr, 3))
			rowKORISNIK("ULICA") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(dr, 4))
			rowKORISNIK("TEL") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(dr, 5))
			rowKORISNIK("FAX") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(dr, 6))
			rowKORISNIK("WWW") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(dr, 7))
			rowKORISNIK("ZIRO1") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(dr, 8))
			rowKORISNIK("ZIRO2") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(dr, 9))
			rowKORISNIK("MATICNIBROJ") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(dr, 10))
			rowKORISNIK("OIB") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(dr, 11))
			rowKORISNIK("SIFRADJELATNOSTI") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(dr, 12))
			rowKORISNIK("zakonskipredstavnik") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(dr, 13))
			rowKORISNIK("kontaktosoba") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(dr, 14))
			' obveznikpdva is the one non-text column and is read as a Boolean.
			rowKORISNIK("obveznikpdva") = dsDefault.Db.GetBoolean(dr, 15)
			sMode10 = Gx_mode
			Gx_mode = StatementType.Select
			Gx_mode = sMode10
		Else
			RcdFound10 = 0
		End If
		dr.Close()
		dsDefault.CloseConnection(connDefault)
	End Sub

	' *************************************************************************
	' CheckOptimisticConcurrencyKorisnik
	' *************************************************************************
	Private Sub CheckOptimisticConcurrencyKorisnik()
		' An insert has no earlier database state to compare against, so the check runs only when
		' Gx_mode is not Insert.
		If Gx_mode <> StatementType.Insert Then
			' UPDLOCK on the read-write connection, inside Update's transaction, holds an update
			' lock on the row until commit or rollback. Another writer therefore cannot change the
			' row between this check and the statement that follows it.
			Dim cmDefault As Vallevan.Data.ReadWriteCommand  = connDefault.GetCommand("SELECT [IDKORISNIK], [KORISNIKNAZIV], [MJESTO], [POSTA], [ULICA], [TEL], [FAX], [WWW], [ZIRO1], [ZIRO2], [MATICNIBROJ], [OIB], [SIFRADJELATNOSTI], [zakonskipredstavnik], [kontaktosoba], [obveznikpdva] FROM [KORISNIK] (UPDLOCK) WHERE [IDKORISNIK] = @IDKORISNIK " , False)
			If cmDefault.IDbCommand.Parameters.Count = 0 Then
				cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDKORISNIK", SqlDbType.NVarChar, 5) )
			End If
			cmDefault.SetParameter(0, rowKORISNIK("IDKORISNIK"))
			Dim dr As IDataReader = cmDefault.FetchData()

			' When the command reports the row as locked, the reader is closed before
			' KORISNIKDataLockedException is thrown, and Update's Catch then rolls back.
			If cmDefault.Locked() Then
				dr.Close()
				Throw New KORISNIKDataLockedException(string.Format(CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "KORISNIK"))
			End If

			' _Condition carries the result across the three tests below. Each later test starts
			' with _Condition OrElse, and the first starts with Not HasMoreRows, so no further
			' columns are read once a difference or a missing row has been found.
			_Condition = False
			' A missing row counts as a change, so a row deleted by someone else raises
			' KORISNIKDataChangedException instead of silently updating or deleting nothing.
			If Not cmDefault.HasMoreRows() OrElse
				Not StringUtil.ObjectStringEquals(m__KORISNIKNAZIVOriginal, StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(dr, 1))) OrElse
				Not StringUtil.ObjectStringEquals(m__MJESTOOriginal, StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(dr, 2))) OrElse
				Not StringUtil.ObjectStringEquals(m__POSTAOriginal, StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(dr, 3))) OrElse
				Not StringUtil.ObjectStringEquals(m__ULICAOriginal, StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(dr, 4))) OrElse
				Not StringUtil.ObjectStringEquals(m__TELOriginal, StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(dr, 5))) Then
				_Condition = True
			End If
			' Not (A AndAlso B) for MATICNIBROJ and OIB is equivalent to Not A OrElse Not B, so a
			' difference in either column is a conflict.
			If _Condition OrElse
				Not StringUtil.ObjectStringEquals(m__FAXOriginal, StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(dr, 6))) OrElse
				Not StringUtil.ObjectStringEquals(m__WWWOriginal, StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(dr, 7))) OrElse
				Not StringUtil.ObjectStringEquals(m__ZIRO1Original, StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(dr, 8))) OrElse
				Not StringUtil.ObjectStringEquals(m__ZIRO2Original, StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(dr, 9))) OrElse
				Not (StringUtil.ObjectStringEquals(m__MATICNIBROJOriginal, StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(dr, 10))) AndAlso
					StringUtil.ObjectStringEquals(m__OIBOriginal, StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(dr, 11)))) Then
				_Condition = True
			End If
			' Database text is right-trimmed before comparison: a stored "ABC  " matches a
			' snapshot "ABC" and is not a conflict. obveznikpdva is compared with Equals on the
			' boxed snapshot, so a True snapshot against a False database value counts as a
			' change.
			If _Condition OrElse
				Not StringUtil.ObjectStringEquals(m__SIFRADJELATNOSTIOriginal, StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(dr, 12))) OrElse
				Not StringUtil.ObjectStringEquals(m__zakonskipredstavnikOriginal, StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(dr, 13))) OrElse
				Not StringUtil.ObjectStringEquals(m__kontaktosobaOriginal, StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(dr, 14))) OrElse
				Not m__obveznikpdvaOriginal.Equals(dsDefault.Db.GetBoolean(dr, 15)) Then
				' The reader is closed before throwing so it does not stay open on the
				' transaction's connection.
				dr.Close()
				Throw New KORISNIKDataChangedException(string.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "KORISNIK"))
			End If
			dr.Close()
		End If
	End Sub

	' *************************************************************************
	' InsertKorisnik
	' *************************************************************************
	Private Sub InsertKorisnik()
		' Runs first, so a conflict or lock aborts the save before KORISNIKUpdating handlers run.
		CheckOptimisticConcurrencyKorisnik()

		' KORISNIKUpdating fires after the concurrency check and before the statement. A handler
		' that throws stops the write, and Update rolls back.
		AfterConfirmKorisnik()
		Dim cmDefault As Vallevan.Data.ReadWriteCommand  = connDefault.GetCommand("INSERT INTO [KORISNIK] ([IDKORISNIK], [KORISNIKNAZIV], [MJESTO], [POSTA], [ULICA], [TEL], [FAX], [WWW], [ZIRO1], [ZIRO2], [MATICNIBROJ], [OIB], [SIFRADJELATNOSTI], [zakonskipredstavnik], [kontaktosoba], [obveznikpdva]) VALUES (@IDKORISNIK, @KORISNIKNAZIV, @MJESTO, @POSTA, @ULICA, @TEL, @FAX, @WWW, @ZIRO1, @ZIRO2, @MATICNIBROJ, @OIB, @SIFRADJELATNOSTI, @zakonskipredstavnik, @kontaktosoba, @obveznikpdva)", False)
		' Parameters are added in VALUES order because SetParameter below binds by position: index
		' 0 is @IDKORISNIK and index 15 is @obveznikpdva.
		If cmDefault.IDbCommand.Parameters.Count = 0 Then
			' Sizes follow the lengths declared for each column, for example NVarChar 5 for the
			' key and 11 for OIB.
			cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDKORISNIK", SqlDbType.NVarChar, 5) )
			cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@KORISNIKNAZIV", SqlDbType.NVarChar, 100) )
			cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@MJESTO", SqlDbType.NVarChar, 255) )
			cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@POSTA", SqlDbType.NVarChar, 5) )
			cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@ULICA", SqlDbType.NVarChar, 100) )
			cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@TEL", SqlDbType.NVarChar, 40) )
			cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@FAX", SqlDbType.NVarChar, 50) )
			cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@WWW", SqlDbType.NVarChar, 100) )
			cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@ZIRO1", SqlDbType.NVarChar, 18) )
			cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@ZIRO2", SqlDbType.NVarChar, 18) )
			cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@MATICNIBROJ", SqlDbType.NVarChar, 13) )
			cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@OIB", SqlDbType.NVarChar, 11) )
			cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@SIFRADJELATNOSTI", SqlDbType.NVarChar, 10) )
			cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@zakonskipredstavnik", SqlDbType.NVarChar, 50) )
			cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@kontaktosoba", SqlDbType.NVarChar, 50) )
			cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@obveznikpdva", SqlDbType.Bit) )
		End If

		' Text values are right-trimmed before binding, matching how loaded values are trimmed;
		' the key and the Boolean column are bound unchanged.
		cmDefault.SetParameter(0, rowKORISNIK("IDKORISNIK"))
		cmDefault.SetParameter(1, StringUtil.ObjectStringRightTrim(rowKORISNIK("KORISNIKNAZIV")))
		cmDefault.SetParameter(2, StringUtil.ObjectStringRightTrim(rowKORISNIK("MJESTO")))
		cmDefault.SetParameter(3, StringUtil.ObjectStringRightTrim(rowKORISNIK("POSTA")))
		cmDefault.SetParameter(4, StringUtil.ObjectStringRightTrim(rowKORISNIK("ULICA")))
		cmDefault.SetParameter(5, StringUtil.ObjectStringRightTrim(rowKORISNIK("TEL")))
		cmDefault.SetParameter(6, StringUtil.ObjectStringRightTrim(rowKORISNIK("FAX")))
		cmDefault.SetParameter(7, StringUtil.ObjectStringRightTrim(rowKORISNIK("WWW")))
		cmDefault.SetParameter(8, StringUtil.ObjectStringRightTrim(rowKORISNIK("ZIRO1")))
		cmDefault.SetParameter(9, StringUtil.ObjectStringRightTrim(rowKORISNIK("ZIRO2")))
		cmDefault.SetParameter(10, StringUtil.ObjectStringRightTrim(rowKORISNIK("MATICNIBROJ")))
		cmDefault.SetParameter(11, StringUtil.ObjectStringRightTrim(rowKORISNIK("OIB")))
		cmDefault.SetParameter(12, StringUtil.ObjectStringRightTrim(rowKORISNIK("SIFRADJELATNOSTI")))
		cmDefault.SetParameter(13, StringUtil.ObjectStringRightTrim(rowKORISNIK("zakonskipredstavnik")))
		cmDefault.SetParameter(14, StringUtil.ObjectStringRightTrim(rowKORISNIK("kontaktosoba")))
		cmDefault.SetParameter(15, rowKORISNIK("obveznikpdva"))
		cmDefault.ExecuteStmt()
		' The duplicate test comes after execution. When it succeeds,
		' KORISNIKDuplicateKeyException (message from "noupdate") is thrown, KORISNIKUpdated is
		' not raised, and Update rolls back.
		If cmDefault.DupKey() Then
			Throw New KORISNIKDuplicateKeyException(resourceManager.GetString("noupdate"))
		End If
		' Raised only after the statement ran without a duplicate key, while the transaction is
		' still open.
		OnKORISNIKUpdated(New KORISNIKEventArgs(rowKORISNIK, StatementType.Insert))

		EndLevelKorisnik()
	End Sub

	' *************************************************************************
	' UpdateKorisnik
	' *************************************************************************
	Private Sub UpdateKorisnik()
		CheckOptimisticConcurrencyKorisnik()

		AfterConfirmKorisnik()
		' The key is the last placeholder here, so @IDKORISNIK is added last and bound at index
		' 15, unlike the INSERT where it comes first.
		Dim cmDefault As Vallevan.Data.ReadWriteCommand  = connDefault.GetCommand("UPDATE [KORISNIK] SET [KORISNIKNAZIV]=@KORISNIKNAZIV, [MJESTO]=@MJESTO, [POSTA]=@POSTA, [ULICA]=@ULICA, [TEL]=@TEL, [FAX]=@FAX, [WWW]=@WWW, [ZIRO1]=@ZIRO1, [ZIRO2]=@ZIRO2, [MATICNIBROJ]=@MATICNIBROJ, [OIB]=@OIB, [SIFRADJELATNOSTI]=@SIFRADJELATNOSTI, [zakonskipredstavnik]=@zakonskipredstavnik, [kontaktosoba]=@kontaktosoba, [obveznikpdva]=@obveznikpdva  WHERE [IDKORISNIK] = @IDKORISNIK" , False)
		If cmDefault.IDbCommand.Parameters.Count = 0 Then
			cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@KORISNIKNAZIV", SqlDbType.NVarChar, 100) )
			cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@MJESTO", SqlDbType.NVarChar, 255) )
			cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@POSTA", SqlDbType.NVarChar, 5) )
			cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@ULICA", SqlDbType.NVarChar, 100) )
			cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@TEL", SqlDbType.NVarChar, 40) )
			cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@FAX", SqlDbType.NVarChar, 50) )
			cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@WWW", SqlDbType.NVarChar, 100) )
			cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@ZIRO1", SqlDbType.NVarChar, 18) )
			cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@ZIRO2", SqlDbType.NVarChar, 18) )
			cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@MATICNIBROJ", SqlDbType.NVarChar, 13) )
			cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@OIB", SqlDbType.NVarChar, 11) )
			cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@SIFRADJELATNOSTI", SqlDbType.NVarChar, 10) )
			cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@zakonskipredstavnik", SqlDbType.NVarChar, 50) )
			cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@kontaktosoba", SqlDbType.NVarChar, 50) )
			cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@obveznikpdva", SqlDbType.Bit) )
			cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDKORISNIK", SqlDbType.NVarChar, 5) )
		End If

		' Uses the same trimming as InsertKorisnik. Indexes 0 to 14 follow the SET list, and 15 is
		' the key.
		cmDefault.SetParameter(0, StringUtil.ObjectStringRightTrim(rowKORISNIK("KORISNIKNAZIV")))
		cmDefault.SetParameter(1, StringUtil.ObjectStringRightTrim(rowKORISNIK("MJESTO")))
		cmDefault.SetParameter(2, StringUtil.ObjectStringRightTrim(rowKORISNIK("POSTA")))
		cmDefault.SetParameter(3, StringUtil.ObjectStringRightTrim(rowKORISNIK("ULICA")))
		cmDefault.SetParameter(4, StringUtil.ObjectStringRightTrim(rowKORISNIK("TEL")))
		cmDefault.SetParameter(5, StringUtil.ObjectStringRightTrim(rowKORISNIK("FAX")))
		cmDefault.SetParameter(6, StringUtil.ObjectStringRightTrim(rowKORISNIK("WWW")))
		cmDefault.SetParameter(7, StringUtil.ObjectStringRightTrim(rowKORISNIK("ZIRO1")))
		cmDefault.SetParameter(8, StringUtil.ObjectStringRightTrim(rowKORISNIK("ZIRO2")))
		cmDefault.SetParameter(9, StringUtil.ObjectStringRightTrim(rowKORISNIK("MATICNIBROJ")))
		cmDefault.SetParameter(10, StringUtil.ObjectStringRightTrim(rowKORISNIK("OIB")))
		cmDefault.SetParameter(11, StringUtil.ObjectStringRightTrim(rowKORISNIK("SIFRADJELATNOSTI")))
		cmDefault.SetParameter(12, StringUtil.ObjectStringRightTrim(rowKORISNIK("zakonskipredstavnik")))
		cmDefault.SetParameter(13, StringUtil.ObjectStringRightTrim(rowKORISNIK("kontaktosoba")))
		cmDefault.SetParameter(14, rowKORISNIK("obveznikpdva"))
		cmDefault.SetParameter(15, rowKORISNIK("IDKORISNIK"))
		cmDefault.ExecuteStmt()
		' A row missing at this point would already have failed
		' CheckOptimisticConcurrencyKorisnik, and its update lock keeps the row in place until
		' commit.
		OnKORISNIKUpdated(New KORISNIKEventArgs(rowKORISNIK, StatementType.Update))

		EndLevelKorisnik()
	End Sub

	' *************************************************************************
	' Delete
	' *************************************************************************
	Private Sub Delete()
		' Forced to Delete before the check and the Updating event, whatever Mode.FromRowState
		' returned in ReadRowKorisnik.
		Gx_mode = StatementType.Delete
		CheckOptimisticConcurrencyKorisnik()

		AfterConfirmKorisnik()
		Dim cmDefault As Vallevan.Data.ReadWriteCommand  = connDefault.GetCommand("DELETE FROM [KORISNIK]  WHERE [IDKORISNIK] = @IDKORISNIK" , False)
		If cmDefault.IDbCommand.Parameters.Count = 0 Then
			cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDKORISNIK", SqlDbType.NVarChar, 5) )
		End If

		cmDefault.ErrorMask = Vallevan.Data.ErrorMask.ForeignKey
		' The key is read from the copy made in ReadRowKorisnik, because the dataset's deleted row
		' cannot be read for current values.
		cmDefault.SetParameter(0, rowKORISNIK("IDKORISNIK"))
		cmDefault.ExecuteStmt()
		OnKORISNIKUpdated(New KORISNIKEventArgs(rowKORISNIK, StatementType.Delete))

		' Marks the copy deleted. The dataset's own row is already Deleted, and Update's
		' AcceptChanges after the commit removes it from the table.
		rowKORISNIK.Delete()
		sMode10 = Gx_mode
		Gx_mode = StatementType.Delete
		EndLevelKorisnik()
		Gx_mode = sMode10
	End Sub

	' *************************************************************************
	' EndLevelKorisnik
	' *************************************************************************
	Private Sub EndLevelKorisnik()
		If Not Gx_mode = StatementType.Insert Then
		End If
	End Sub

	' *************************************************************************
	' ScanStartKorisnik
	' *************************************************************************
	Private Sub ScanStartKorisnik(startRow As Integer, maxRows As Integer)
		' Opens a read-only connection that stays open for the whole scan; ScanEndKorisnik closes
		' it along with the reader.
		connKORISNIKSelect4 = dsDefault.GetReadOnlyConnection()
	
		' Builds one of three queries: TOP n from the start, TOP n after skipping startRow keys,
		' or the whole table when maxRows is negative. All three are ordered by IDKORISNIK, so
		' pages follow key order.
		If maxRows >= 0 Then
			If startRow = 0 Then
				' maxRows is an Integer converted to text, so only digits reach the SQL in this
				' branch. maxRows 0 gives TOP 0, an empty result.
				scmdbuf = "SELECT TOP " & maxRows.ToString() & "  [IDKORISNIK], [KORISNIKNAZIV], [MJESTO], [POSTA], [ULICA], [TEL], [FAX], [WWW], [ZIRO1], [ZIRO2], [MATICNIBROJ], [OIB], [SIFRADJELATNOSTI], [zakonskipredstavnik], [kontaktosoba], [obveznikpdva] FROM [KORISNIK] (NOLOCK) ORDER BY [IDKORISNIK]"
			Else
				' The inner query takes the first startRow keys, the middle one takes the first
				' maxRows keys not among them, and the outer one returns full rows for those keys.
				' For startRow 20 and maxRows 10, that is the keys ranked 21 to 30.
				scmdbuf = "SELECT [IDKORISNIK], [KORISNIKNAZIV], [MJESTO], [POSTA], [ULICA], [TEL], [FAX], [WWW], [ZIRO1], [ZIRO2], [MATICNIBROJ], [OIB], [SIFRADJELATNOSTI], [zakonskipredstavnik], [kontaktosoba], [obveznikpdva] FROM [KORISNIK] (NOLOCK) WHERE [IDKORISNIK] IN ( SELECT TOP " & maxRows.ToString() & " [IDKORISNIK]  FROM [KORISNIK] (NOLOCK) WHERE [IDKORISNIK] NOT IN ( SELECT TOP " & startRow.ToString() & " [IDKORISNIK]  FROM [KORISNIK] (NOLOCK) ORDER BY [IDKORISNIK]) ORDER BY [IDKORISNIK]) ORDER BY [IDKORISNIK]"
			End If
		Else
			' startRow is ignored in this branch; the whole-table Fill passes maxRows -1 to get
			' here.
			scmdbuf = "SELECT [IDKORISNIK], [KORISNIKNAZIV], [MJESTO], [POSTA], [ULICA], [TEL], [FAX], [WWW], [ZIRO1], [ZIRO2], [MATICNIBROJ], [OIB], [SIFRADJELATNOSTI], [zakonskipredstavnik], [kontaktosoba], [obveznikpdva] FROM [KORISNIK] (NOLOCK) ORDER BY [IDKORISNIK] "
		End If

		cmKORISNIKSelect4 = connKORISNIKSelect4.GetCommand(scmdbuf, False)

		' The reader and command are kept in fields so ScanNextKorisnik and ScanEndKorisnik can
		' use them.
		KORISNIKSelect4 = cmKORISNIKSelect4.FetchData()
		' Reset so that ScanLoadKorisnik alone decides whether a first record exists.
		RcdFound10 = 0
		ScanLoadKorisnik()
	End Sub

	' *************************************************************************
	' ScanNextKorisnik
	' *************************************************************************
	Private Sub ScanNextKorisnik()
		' Advances the reader and records whether it landed on a record. ScanLoadKorisnik then
		' loads that record, or leaves RcdFound10 at 0 to end the loop.
		cmKORISNIKSelect4.HasMoreRows = KORISNIKSelect4.Read()
		RcdFound10 = 0
		ScanLoadKorisnik()
	End Sub

	' *************************************************************************
	' ScanLoadKorisnik
	' *************************************************************************
	Private Sub ScanLoadKorisnik()
		' Copies the reader's current record into rowKORISNIK with the same trimming as
		' GetByPrimaryKey. When there is no record, the row is left untouched and RcdFound10 stays
		' 0.
		Gx_mode = StatementType.Select
		If cmKORISNIKSelect4.HasMoreRows Then
			RcdFound10 = 1
			rowKORISNIK("IDKORISNIK") = dsDefault.Db.GetString(KORISNIKSelect4, 0)
			rowKORISNIK("KORISNIKNAZIV") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(KORISNIKSelect4, 1))
			rowKORISNIK("MJESTO") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(KORISNIKSelect4, 2))
			rowKORISNIK("POSTA") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(KORISNIKSelect4, 3))
			rowKORISNIK("ULICA") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(KORISNIKSelect4, 4))
			rowKORISNIK("TEL") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(KORISNIKSelect4, 5))
			rowKORISNIK("FAX") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(KORISNIKSelect4, 6))
			rowKORISNIK("WWW") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(KORISNIKSelect4, 7))
			rowKORISNIK("ZIRO1") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(KORISNIKSelect4, 8))
			rowKORISNIK("ZIRO2") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(KORISNIKSelect4, 9))
			rowKORISNIK("MATICNIBROJ") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(KORISNIKSelect4, 10))
			rowKORISNIK("OIB") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(KORISNIKSelect4, 11))
			rowKORISNIK("SIFRADJELATNOSTI") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(KORISNIKSelect4, 12))
			rowKORISNIK("zakonskipredstavnik") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(KORISNIKSelect4, 13))
			rowKORISNIK("kontaktosoba") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(KORISNIKSelect4, 14))
			rowKORISNIK("obveznikpdva") = dsDefault.Db.GetBoolean(KORISNIKSelect4, 15)
		End If
	End Sub

	' *************************************************************************
	' ScanEndKorisnik
	' *************************************************************************
	Private Sub ScanEndKorisnik()
		' Called by LoadDataKorisnik after its loop, including when no rows were found.
		KORISNIKSelect4.Close()
		dsDefault.CloseConnection(connKORISNIKSelect4)
	End Sub

	' *************************************************************************
	' AfterConfirmKorisnik
	' *************************************************************************
	Private Sub AfterConfirmKorisnik()
		' Handlers receive Gx_mode, so for a delete they see the StatementType.Delete value set by
		' Delete.
		OnKORISNIKUpdating(New KORISNIKEventArgs(rowKORISNIK, Gx_mode))
	End Sub

	' *************************************************************************
	' CreateNewRowKorisnik
	' *************************************************************************
	Private Sub CreateNewRowKorisnik()
		' populate the row
		rowKORISNIK = KORISNIKSet.KORISNIK.NewKORISNIKRow()
	End Sub


	''' <summary>
	''' Order matters: a detached row must exist before ScanStartKorisnik loads the first record
	''' into it.
	''' </summary>
	Private Sub LoadChildKorisnik(startRow As Integer, maxRows As Integer)
		CreateNewRowKorisnik()
		ScanStartKorisnik(startRow, maxRows)
		LoadDataKorisnik(maxRows)
	End Sub

	Private Sub LoadDataKorisnik(maxRows As Integer)
		' BeginLoadData suspends notifications, index upkeep and constraint checks while rows are
		' added. EndLoadData restores them and can throw if the loaded rows break a constraint.
		KORISNIKSet.KORISNIK.BeginLoadData()
		Dim rows As Integer = 0
		If RcdFound10 <> 0 Then
			' Loads the same record that ScanStartKorisnik already loaded, writing the same values
			' into the same row again.
			ScanLoadKorisnik()
			' rows counts the rows added and stops the loop at maxRows. With maxRows -1, the
			' counter starts at 0 and only rises, so it never matches and the loop runs until the
			' reader is exhausted. With maxRows 3, the loop stops after the third row.
			While RcdFound10 <> 0 AndAlso rows <> maxRows
				rows = rows + 1
				' Adds the filled row, after which a fresh detached row is made for the next
				' record. The last fresh row, left unfilled when the reader runs out, is never
				' added.
				LoadRowKorisnik()
				CreateNewRowKorisnik()
				ScanNextKorisnik()
			End While
		End If
		ScanEndKorisnik()
		KORISNIKSet.KORISNIK.EndLoadData()
	End Sub

	'*****************************************************************
	'AddRowKorisnik
	'*****************************************************************
	Private Sub AddRowKorisnik()
		' Adds to the KORISNIK table of whichever dataset KORISNIKSet currently points to; after
		' the Fill methods reassign it, that is the caller's dataset.
		KORISNIKSet.KORISNIK.AddKORISNIKRow(rowKORISNIK)
	End Sub

	''' <summary>
	''' Shared by both events: sender is this adapter, and e carries the row and the statement type.
	''' </summary>
	Public Delegate Sub KORISNIKUpdateEventHandler(sender As Object, e As KORISNIKEventArgs)

	Public Event KORISNIKUpdated As KORISNIKUpdateEventHandler

	Private Sub OnKORISNIKUpdated(e As KORISNIKEventArgs)
	' KORISNIKUpdatedEvent is the delegate field VB declares for the KORISNIKUpdated event; it is
	' Nothing while no handler is attached.
	If Not KORISNIKUpdatedEvent Is Nothing Then
		RaiseEvent KORISNIKUpdated(Me, e)
	End If
	end sub

	''' <summary>
	''' Raised before each INSERT, UPDATE or DELETE, after the concurrency check; KORISNIKUpdated
	''' follows once the statement has run.
	''' </summary>
	Public Event KORISNIKUpdating As KORISNIKUpdateEventHandler
	
	Private Sub OnKORISNIKUpdating(e As KORISNIKEventArgs)
	If not KORISNIKUpdatingEvent is nothing then
		RaiseEvent KORISNIKUpdating(me, e)
	end if
	end sub

	' *************************************************************************
	' Dispose DataStore
	' *************************************************************************
	Protected Sub Cleanup()
		' Each operation disposes its own DataStore here, so InitializeMembers must create a new
		' one before the next operation.
		dsDefault.Dispose()
	End Sub

	'*******************************************************************************
	' Private Part	
	'*******************************************************************************

	' Private instance variables	
	Private RcdFound10 As Short
	''' <summary>
	''' SQL text built by ScanStartKorisnik for the current scan.
	''' </summary>
	Private scmdbuf As String
	''' <summary>
	''' True while the row being saved was deleted; it makes Update choose Delete over
	''' UpdateKorisnik.
	''' </summary>
	Private _Gxremove As Boolean
	''' <summary>
	''' Accumulates the comparison result inside CheckOptimisticConcurrencyKorisnik.
	''' </summary>
	Private _Condition As Boolean

	''' <summary>
	''' Replaced by InitializeMembers at the start of each operation and disposed by Cleanup at its
	''' end.
	''' </summary>
	Private dsDefault As Vallevan.Data.DataStore
	''' <summary>
	''' Assigned in Initialize and used only to look up exception message text by key.
	''' </summary>
	Private resourceManager As System.Resources.ResourceManager

	' KORISNIK Select 
	Private connKORISNIKSelect1 As Vallevan.Data.ReadOnlyConnection 
	''' <summary>
	''' Used only by GetInternalRecordCount, together with KORISNIKSelect1.
	''' </summary>
	Private cmKORISNIKSelect1 As Vallevan.Data.ReadOnlyCommand 
	Private KORISNIKSelect1 As IDataReader

	''' <summary>
	''' Opened by Update and shared by the concurrency check and the write helpers, so every
	''' statement in a batch runs on the same connection and transaction.
	''' </summary>
	Private connDefault As Vallevan.Data.ReadWriteConnection 

	' KORISNIK Select 
	Private connKORISNIKSelect4 As Vallevan.Data.ReadOnlyConnection 
	''' <summary>
	''' Together with KORISNIKSelect4, open only between ScanStartKorisnik and ScanEndKorisnik.
	''' </summary>
	Private cmKORISNIKSelect4 As Vallevan.Data.ReadOnlyCommand 
	Private KORISNIKSelect4 As IDataReader


	'Gx_mode -- this variable contains database access mode for Table KORISNIK	
	Private Gx_mode As StatementType
	Private sMode10 As StatementType
	''' <summary>
	''' This field and the snapshot fields below hold the values ReadRowKorisnik takes for the row
	''' being saved; CheckOptimisticConcurrencyKorisnik compares them with the row read under
	''' UPDLOCK.
	''' </summary>
	Private m__KORISNIKNAZIVOriginal As Object
	Private m__MJESTOOriginal As Object
	Private m__POSTAOriginal As Object
	Private m__ULICAOriginal As Object
	Private m__TELOriginal As Object
	Private m__FAXOriginal As Object
	Private m__WWWOriginal As Object
	Private m__ZIRO1Original As Object
	Private m__ZIRO2Original As Object
	Private m__MATICNIBROJOriginal As Object
	Private m__OIBOriginal As Object
	Private m__SIFRADJELATNOSTIOriginal As Object
	Private m__zakonskipredstavnikOriginal As Object
	Private m__kontaktosobaOriginal As Object
	Private m__obveznikpdvaOriginal As Object
	''' <summary>
	''' Resets the per-operation fields. On the Update path, ReadRowKorisnik overwrites the New
	''' Object placeholders before CheckOptimisticConcurrencyKorisnik reads them.
	''' </summary>
	Private Sub Initialize()
			resourceManager = Vallevan.Utils.ResourceManager.Instance
			RcdFound10 = 0
			_Gxremove = False
			'Original variables initialization --- for concurrency control
			m__KORISNIKNAZIVOriginal = New Object
			m__MJESTOOriginal = New Object
			m__POSTAOriginal = New Object
			m__ULICAOriginal = New Object
			m__TELOriginal = New Object
			m__FAXOriginal = New Object
			m__WWWOriginal = New Object
			m__ZIRO1Original = New Object
			m__ZIRO2Original = New Object
			m__MATICNIBROJOriginal = New Object
			m__OIBOriginal = New Object
			m__SIFRADJELATNOSTIOriginal = New Object
			m__zakonskipredstavnikOriginal = New Object
			m__kontaktosobaOriginal = New Object
			m__obveznikpdvaOriginal = New Object
			_Condition = false
			scmdbuf = ""
			' An explicitly set transaction wins. Otherwise the one stored in the thread's
			' named slot "_Vallevan_Transaction" is used, and it may be Nothing.
			If Transaction Is Nothing Then
				Transaction = CType(Threading.Thread.GetData(Threading.Thread.GetNamedDataSlot("_Vallevan_Transaction")), IDbTransaction )
			End If
	End Sub

	''' <summary>
	''' Thrown by the keyed Fill when no row has the requested key. The protected constructor lets
	''' the exception be rebuilt from serialized data, for example after crossing an
	''' application-domain boundary.
	''' </summary>
	<Serializable()> _
	Public Class KORISNIKNotFoundException 

		Inherits Vallevan.DataNotFoundException 

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(message As String)
			MyBase.New(message)
		End Sub


		Public Sub New(message As String, inner As System.Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(info As Runtime.Serialization.SerializationInfo, context As Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class

	''' <summary>
	''' Thrown by CheckOptimisticConcurrencyKorisnik when the command reports the row as locked.
	''' </summary>
	<Serializable()> _
	Public Class KORISNIKDataLockedException 

		Inherits Vallevan.DataLockedException 

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(message As String)
			MyBase.New(message)
		End Sub


		Public Sub New(message As String, inner As System.Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(info As Runtime.Serialization.SerializationInfo, context As Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class

	''' <summary>
	''' Thrown when a snapshot value differs from the database, or when the row no longer exists.
	''' </summary>
	<Serializable()> _
	Public Class KORISNIKDataChangedException 

		Inherits Vallevan.DataChangedException 

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(message As String)
			MyBase.New(message)
		End Sub


		Public Sub New(message As String, inner As System.Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(info As Runtime.Serialization.SerializationInfo, context As Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class

	''' <summary>
	''' Thrown by InsertKorisnik when the command reports a duplicate key after the INSERT.
	''' </summary>
	<Serializable()> _
	Public Class KORISNIKDuplicateKeyException 

		Inherits Vallevan.DuplicateKeyException 

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(message As String)
			MyBase.New(message)
		End Sub


		Public Sub New(message As String, inner As System.Exception)
			MyBase.New(message, inner)
		End Sub

		Protected Sub New(info As Runtime.Serialization.SerializationInfo, context As Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class

End Class
