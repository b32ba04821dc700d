Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Threading

Imports Vallevan.Data
Imports Vallevan.Utils

''' <summary>
''' Reads and writes the RSMA table (R-Sm obrazac) together with its rows in RSMA1.
''' The names of the rows it refers to (RSVRSTEOBRACUNA, RSVRSTEOBVEZNIKA) are read along with it and checked when it is saved.
''' Every public call opens its own DataStore and releases it in Cleanup.
''' </summary>
Public Class RSMADataAdapter
	Inherits MarshalByRefObject
	Implements IDataAdapter, IRSMADataAdapter

	''' <summary>
	''' This is the data set that the current call reads into or writes from. InitializeMembers
	''' replaces it with a new empty set, and each public method then sets it to the caller's set.
	''' </summary>
	Public RSMASet As RSMADataSet
	''' <summary>
	''' Update hands this transaction to GetReadWriteConnection. When it is Nothing, Initialize
	''' tries the thread's named data slot.
	''' </summary>
	Public daCurrentTransaction As IDbTransaction
	''' <summary>
	''' These are the header and child rows currently being written. Update uses them as its loop
	''' variables, and the private insert, update and delete methods read their values from them, so
	''' those methods work only while the right row is in place.
	''' </summary>
	Public rowRSMA As RSMADataSet.RSMARow
	Public rowRSMA1 As RSMADataSet.RSMA1Row

	''' <summary>
	''' It is set to 0 before each read and to 1 once any header row arrives.
	''' FillByIDENTIFIKATOROBRASCA turns it into its Boolean result.
	''' </summary>
	Private RcdFoundRSMA As Short
	''' <summary>
	''' Holds the SELECT text built by LoadDataRSMA for the current read.
	''' </summary>
	Private scmdbuf As String
	''' <summary>
	''' True when the header row in hand was deleted in the data set, in which case Update calls
	''' Delete instead of UpdateRSMA.
	''' </summary>
	Private _Gxremove As Boolean
	''' <summary>
	''' Every public call creates this store anew and disposes it in Cleanup, so no connection
	''' object carries over from one call to the next.
	''' </summary>
	Private dsDefault As DataStore
	Private resourceManager As System.Resources.ResourceManager
	''' <summary>
	''' This is Update's read-write connection. Every INSERT, UPDATE and DELETE and the locked
	''' concurrency read run on it inside one transaction. The name lookups and the loads use
	''' separate read-only connections instead.
	''' </summary>
	Private connDefault As ReadWriteConnection
	''' <summary>
	''' The statement kind of the header row in hand. CheckOptimisticConcurrencyRSMA returns at once
	''' when it is Insert.
	''' </summary>
	Private Gx_mode As StatementType
	''' <summary>
	''' These fields hold the values each header column had when the row was read. ReadRowRSMA fills
	''' them and CheckOptimisticConcurrencyRSMA compares them with the stored row before that row is
	''' changed or deleted.
	''' </summary>
	Private m__SIFRAOBRACUNARSMOriginal As Object
	Private m__IDRSVRSTEOBRACUNAOriginal As Object
	Private m__IDRSVRSTEOBVEZNIKAOriginal As Object
	Private m__MBOBVEZNIKAOriginal As Object
	Private m__MBGOBVEZNIKAOriginal As Object
	Private m__NAZIVOBVEZNIKAOriginal As Object
	Private m__ADRESAOriginal As Object
	Private m__MJESECOBRACUNARSMOriginal As Object
	Private m__GODINAOBRACUNARSMOriginal As Object
	Private m__BROJOSIGURANIKAOriginal As Object
	Private m__MJESECISPLATERSMOriginal As Object
	Private m__GODINAISPLATERSMOriginal As Object
	Private m__IZNOSOBRACUNANEPLACEOriginal As Object
	Private m__IZNOSOSNOVICEZADOPRINOSEOriginal As Object
	Private m__MIO1Original As Object
	Private m__MIO2Original As Object
	Private m__IZNOSISPLACENEPLACEOriginal As Object

	''' <summary>
	''' The order matters here. Initialize may fill Transaction from the thread slot, and Update
	''' passes that value on to the DataStore's connection right after this method returns.
	''' </summary>
	Private Sub InitializeMembers()
		RSMASet = New RSMADataSet()
		Initialize()
		dsDefault = New DataStore(New SqlServerHandler(), Configuration.ConnectionString)
	End Sub

#Region "IDataAdapter"

	''' <summary>
	''' This property does not implement IDataAdapter. A transaction set here lasts across calls,
	''' because Initialize replaces it only when it is Nothing.
	''' </summary>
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
			' The setter ignores its value, so reads always report Passthrough.
			Return System.Data.MissingMappingAction.Passthrough
		End Get
		Set(ByVal Value As MissingMappingAction)
		End Set
	End Property

	Public Property MissingSchemaAction() As MissingSchemaAction Implements IDataAdapter.MissingSchemaAction
		Get
			' The setter ignores its value, so reads always report Ignore.
			Return System.Data.MissingSchemaAction.Ignore
		End Get
		Set(ByVal Value As MissingSchemaAction)
		End Set
	End Property

	Public ReadOnly Property TableMappings() As ITableMappingCollection Implements IDataAdapter.TableMappings
		Get
			' Returns a new empty collection on each call. No read or write in this class consults
			' table mappings.
			Return New System.Data.Common.DataTableMappingCollection()
		End Get
	End Property

	''' <summary>
	''' Loads no schema and ignores schemaType. It returns the tables already in the data set, in
	''' their order, and a set with no tables gives an empty array.
	''' </summary>
	Public Overridable Function FillSchema(ByVal dataSet As DataSet, ByVal schemaType As SchemaType) As DataTable() Implements IDataAdapter.FillSchema
		Dim tables(dataSet.Tables.Count - 1) As DataTable
		dataSet.Tables.CopyTo(tables, 0)
		Return tables
	End Function

	Public Overridable Function GetFillParameters() As IDataParameter() Implements IDataAdapter.GetFillParameters
		' No fill needs parameters, so an empty array is returned.
		Return New IDataParameter() {}
	End Function

	''' <summary>
	''' Returns False when no row has this key.
	''' </summary>
	Public Overridable Function FillByIDENTIFIKATOROBRASCA(ByVal dataSet As RSMADataSet, ByVal iDENTIFIKATOROBRASCA As String) As Boolean Implements IRSMADataAdapter.FillByIDENTIFIKATOROBRASCA
		' Creates a new DataStore and resets the per-call state. The empty data set created here
		' is replaced by the caller's set on the next line.
		InitializeMembers()
		RSMASet = dataSet
		Try
			' Filters on the header key with no paging, so every matching header is loaded
			' together with all its RSMA1 rows.
			LoadDataRSMA("IDENTIFIKATOROBRASCA", iDENTIFIKATOROBRASCA, 0, -1)
			' Marks the loaded rows Unchanged, so that a later Update does not send them back as
			' inserts.
			dataSet.AcceptChanges()
		Finally
			' Runs even when the read throws, so the DataStore is disposed on every path out.
			Cleanup()
		End Try
		' True as soon as at least one header row was loaded.
		Return (RcdFoundRSMA <> 0)
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As RSMADataSet, ByVal iDENTIFIKATOROBRASCA As String) As Integer Implements IRSMADataAdapter.Fill
		' Unlike FillByIDENTIFIKATOROBRASCA, this overload throws when the key is absent. The
		' message is the "inex" resource with "RSMA" filled in.
		If Not FillByIDENTIFIKATOROBRASCA(dataSet, iDENTIFIKATOROBRASCA) Then
			Throw New RSMANotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "RSMA"))
		End If
		' The number of rows read is not reported, so 0 means success.
		Return 0
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As RSMADataSet) As Integer Implements IRSMADataAdapter.Fill
		' Reads every header in key order, each with its RSMA1 rows.
		Return FillPage(dataSet, 0, -1)
	End Function

	Public Overridable Overloads Function Fill(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Fill, IRSMADataAdapter.Fill
		' A data set that is not an RSMADataSet makes CType throw InvalidCastException before
		' anything is read.
		Return Fill(CType(dataSet, RSMADataSet))
	End Function

	''' <summary>
	''' startRow rows are skipped and at most maxRows read, in key order; a negative maxRows reads all.
	''' </summary>
	Public Overridable Function FillPage(ByVal dataSet As RSMADataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IRSMADataAdapter.FillPage
		InitializeMembers()
		RSMASet = dataSet
		Try
			' No filter column is given. With startRow 40 and maxRows 20, the headers holding the
			' 41st to 60th keys in key order are loaded.
			LoadDataRSMA(Nothing, Nothing, startRow, maxRows)
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		' Returns 0 however many rows were read.
		Return 0
	End Function

	Public Overridable Function FillByIDRSVRSTEOBVEZNIKA(ByVal dataSet As RSMADataSet, ByVal iDRSVRSTEOBVEZNIKA As String) As Integer
		' Loads every header that refers to the given IDRSVRSTEOBVEZNIKA value, without paging.
		Return FillPageByIDRSVRSTEOBVEZNIKA(dataSet, iDRSVRSTEOBVEZNIKA, 0, -1)
	End Function

	Public Overridable Function FillPageByIDRSVRSTEOBVEZNIKA(ByVal dataSet As RSMADataSet, ByVal iDRSVRSTEOBVEZNIKA As String, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
		InitializeMembers()
		RSMASet = dataSet
		Try
			' The filter value goes to the server as a parameter, and only the column name is
			' written into the SQL.
			LoadDataRSMA("IDRSVRSTEOBVEZNIKA", iDRSVRSTEOBVEZNIKA, startRow, maxRows)
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		Return 0
	End Function

	Public Overridable Function FillByIDRSVRSTEOBRACUNA(ByVal dataSet As RSMADataSet, ByVal iDRSVRSTEOBRACUNA As String) As Integer
		' Loads every header that refers to the given IDRSVRSTEOBRACUNA value, without paging.
		Return FillPageByIDRSVRSTEOBRACUNA(dataSet, iDRSVRSTEOBRACUNA, 0, -1)
	End Function

	Public Overridable Function FillPageByIDRSVRSTEOBRACUNA(ByVal dataSet As RSMADataSet, ByVal iDRSVRSTEOBRACUNA As String, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
		InitializeMembers()
		RSMASet = dataSet
		Try
			' Same path as the other filtered reads: LoadDataRSMA, then AcceptChanges, then
			' Cleanup.
			LoadDataRSMA("IDRSVRSTEOBRACUNA", iDRSVRSTEOBRACUNA, startRow, maxRows)
			dataSet.AcceptChanges()
		Finally
			Cleanup()
		End Try
		Return 0
	End Function

	Public Overridable Function GetRecordCount() As Integer Implements IRSMADataAdapter.GetRecordCount
		InitializeMembers()
		Dim connCount As ReadOnlyConnection = Nothing
		Try
			connCount = dsDefault.GetReadOnlyConnection()
			' NOLOCK reads without waiting for other transactions' locks, so the count can include
			' rows that are not yet committed.
			Dim command As ReadOnlyCommand = connCount.GetCommand("SELECT COUNT(*) FROM [RSMA] (NOLOCK)", False)
			Dim reader As IDataReader = command.FetchData()
			Dim recordCount As Integer = 0
			' An empty result or a NULL count leaves recordCount at 0.
			If command.HasMoreRows AndAlso Not reader.IsDBNull(0) Then recordCount = dsDefault.Db.GetInt32(reader, 0)
			reader.Close()
			Return recordCount
		Finally
			' The connection is closed and the DataStore disposed even when the query throws.
			dsDefault.CloseConnection(connCount)
			Cleanup()
		End Try
	End Function

	''' <summary>
	''' All changed rows are written in one transaction; any exception rolls back every row and leaves
	''' the row states as they were.
	''' </summary>
	Public Overridable Overloads Function Update(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Update, IRSMADataAdapter.Update
		' This must come first, because it may fetch the transaction from the thread slot that
		' GetReadWriteConnection receives on the next line.
		InitializeMembers()
		connDefault = dsDefault.GetReadWriteConnection(daCurrentTransaction)
		RSMASet = CType(dataSet, RSMADataSet)
		' A Nothing argument skips every write, disposes the DataStore and throws
		' ArgumentException with the "nulldset" message.
		If (Not (RSMASet) Is Nothing) Then
			Try
				' Every statement below runs in this one transaction, which ends in either Commit
				' or Rollback.
				connDefault.BeginTransaction()
				' Deleted child rows are removed first, before any header row is touched. Their
				' keys come from the Original version inside DeleteRSMA1.
				For Each rowRSMA1 In RSMASet.RSMA1
					If rowRSMA1.RowState = DataRowState.Deleted Then DeleteRSMA1()
				Next
				' Headers are written between the child deletions and the child inserts. A new
				' header is therefore stored before the child rows that carry its key are
				' inserted.
				For Each rowRSMA In RSMASet.RSMA
					If (Helpers.IsRowChanged(rowRSMA)) Then
						' This must run before the branch. It sets Gx_mode, captures the original
						' values and _Gxremove, and for a deleted row swaps rowRSMA for a copy
						' that still has values.
						ReadRowRSMA()
						If (rowRSMA.RowState = DataRowState.Added) Then
							InsertRSMA()
						ElseIf _Gxremove Then
							Delete()
						Else
							UpdateRSMA()
						End If
					End If
				Next
				' Added and modified child rows come last, and unchanged and deleted ones are
				' passed over in this loop.
				For Each rowRSMA1 In RSMASet.RSMA1
					If rowRSMA1.RowState = DataRowState.Added Then
						InsertRSMA1()
					ElseIf rowRSMA1.RowState = DataRowState.Modified Then
						UpdateRSMA1()
					End If
				Next
				connDefault.Commit()
				' Rows are marked unchanged only after a successful commit. After a failure their
				' states remain, so the same data set can be saved again.
				dataSet.AcceptChanges()
			Catch ex As Exception
				connDefault.Rollback()
				' Rethrows the caught exception without wrapping it, after the rollback.
				Throw
			Finally
				Me.Cleanup()
			End Try
		Else
			Me.Cleanup()
			Throw New ArgumentException(resourceManager.GetString("nulldset"))
		End If
		' Returns 0 however many rows were written.
		Return 0
	End Function

#End Region

	''' <summary>
	''' The WHERE condition of a read: by one column when one is given.
	''' </summary>
	Private Function ConditionRSMA(ByVal byColumn As String, ByVal prefix As String) As String
		Dim condition As String = ""
		' For example, "IDRSVRSTEOBVEZNIKA" with prefix "T1." gives "T1.[IDRSVRSTEOBVEZNIKA] =
		' @IDRSVRSTEOBVEZNIKA". A Nothing column gives an empty string, which means no filter.
		If byColumn IsNot Nothing Then condition = prefix & "[" & byColumn & "] = @" & byColumn
		Return condition
	End Function

	Private Sub AddParametersRSMA(ByVal command As ReadOnlyCommand, ByVal byColumn As String, ByVal byValue As Object)
		' The parameter is created only when the command has none yet, and its SQL type is
		' inferred from byValue. Its value is then set on every call, so a command that already
		' has the parameter still gets the new value.
		If command.IDbCommand.Parameters.Count = 0 Then
			If byColumn IsNot Nothing Then command.IDbCommand.Parameters.Add(New SqlParameter("@" & byColumn, byValue))
		End If
		If byColumn IsNot Nothing Then command.SetParameter(0, byValue)
	End Sub

	''' <summary>
	''' For a later page the nested TOP queries drop the first startRow keys, then take the next maxRows.
	''' </summary>
	Private Sub LoadDataRSMA(ByVal byColumn As String, ByVal byValue As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
		' condition holds the bare column for the subqueries over [RSMA]. conditionT1 carries the
		' T1. prefix for the outer joined query.
		Dim condition As String = ConditionRSMA(byColumn, "")
		Dim conditionT1 As String = ConditionRSMA(byColumn, "T1.")
		If conditionT1.Length > 0 Then conditionT1 = " WHERE " & conditionT1
		' Columns 0 to 17 come from RSMA. Columns 18 and 19 are the names from the two LEFT JOINs
		' and are NULL when the referenced row is missing. The reader indexes below depend on this
		' order.
		Dim columns As String = " T1.[IDENTIFIKATOROBRASCA], T1.[SIFRAOBRACUNARSM], T1.[IDRSVRSTEOBRACUNA], T1.[IDRSVRSTEOBVEZNIKA], T1.[MBOBVEZNIKA], T1.[MBGOBVEZNIKA], T1.[NAZIVOBVEZNIKA], T1.[ADRESA], T1.[MJESECOBRACUNARSM], T1.[GODINAOBRACUNARSM], T1.[BROJOSIGURANIKA], T1.[MJESECISPLATERSM], T1.[GODINAISPLATERSM], T1.[IZNOSOBRACUNANEPLACE], T1.[IZNOSOSNOVICEZADOPRINOSE], T1.[MIO1], T1.[MIO2], T1.[IZNOSISPLACENEPLACE], T2.[NAZIVRSVRSTEOBRACUNA], T3.[NAZIVRSVRSTEOBVEZNIKA] FROM [RSMA] T1 (NOLOCK) LEFT JOIN [RSVRSTEOBRACUNA] T2 (NOLOCK) ON T2.[IDRSVRSTEOBRACUNA] = T1.[IDRSVRSTEOBRACUNA] LEFT JOIN [RSVRSTEOBVEZNIKA] T3 (NOLOCK) ON T3.[IDRSVRSTEOBVEZNIKA] = T1.[IDRSVRSTEOBVEZNIKA]"
		' A negative maxRows reads every matching row, and startRow is then ignored.
		If maxRows < 0 Then
			scmdbuf = "SELECT" & columns & conditionT1 & " ORDER BY T1.[IDENTIFIKATOROBRASCA]"
		ElseIf startRow = 0 Then
			scmdbuf = "SELECT TOP " & maxRows.ToString & columns & conditionT1 & " ORDER BY T1.[IDENTIFIKATOROBRASCA]"
		Else
			' A later page with startRow 20 and maxRows 10 works in three steps. The innermost
			' query takes the first 20 keys, the middle one the first 10 keys not among them, and
			' the outer query loads those rows, the 21st to 30th. A filter goes into both
			' subqueries, hence the added AND.
			Dim inner As String = ""
			If condition.Length > 0 Then inner = " WHERE " & condition
			If condition.Length > 0 Then condition &= " AND "
			scmdbuf = "SELECT" & columns & " WHERE T1.[IDENTIFIKATOROBRASCA] IN (SELECT TOP " & maxRows.ToString & " [IDENTIFIKATOROBRASCA] FROM [RSMA] (NOLOCK) WHERE " & condition & "[IDENTIFIKATOROBRASCA] NOT IN (SELECT TOP " & startRow.ToString & " [IDENTIFIKATOROBRASCA] FROM [RSMA] (NOLOCK)" & inner & " ORDER BY [IDENTIFIKATOROBRASCA]) ORDER BY [IDENTIFIKATOROBRASCA]) ORDER BY T1.[IDENTIFIKATOROBRASCA]"
		End If
		Dim connSelect As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		Dim command As ReadOnlyCommand = connSelect.GetCommand(scmdbuf, False)
		AddParametersRSMA(command, byColumn, byValue)
		' Column values are read before the first call to Read, so FetchData leaves the reader on
		' its first row whenever HasMoreRows is True.
		Dim reader As IDataReader = command.FetchData()
		RcdFoundRSMA = 0
		' BeginLoadData suspends notifications, index upkeep and constraint checks on RSMA.
		' EndLoadData checks the constraints again and throws on a violation.
		RSMASet.RSMA.BeginLoadData()
		Do While command.HasMoreRows
			RcdFoundRSMA = 1
			rowRSMA = RSMASet.RSMA.NewRSMARow()
			' The key is read without a NULL check. Every other column is assigned only when it is
			' not NULL, and otherwise stays unassigned in the new row.
			rowRSMA("IDENTIFIKATOROBRASCA") = dsDefault.Db.GetString(reader, 0)
			If Not reader.IsDBNull(1) Then rowRSMA("SIFRAOBRACUNARSM") = dsDefault.Db.GetString(reader, 1)
			If Not reader.IsDBNull(2) Then rowRSMA("IDRSVRSTEOBRACUNA") = dsDefault.Db.GetString(reader, 2)
			If Not reader.IsDBNull(3) Then rowRSMA("IDRSVRSTEOBVEZNIKA") = dsDefault.Db.GetString(reader, 3)
			If Not reader.IsDBNull(4) Then rowRSMA("MBOBVEZNIKA") = dsDefault.Db.GetString(reader, 4)
			If Not reader.IsDBNull(5) Then rowRSMA("MBGOBVEZNIKA") = dsDefault.Db.GetString(reader, 5)
			If Not reader.IsDBNull(6) Then rowRSMA("NAZIVOBVEZNIKA") = dsDefault.Db.GetString(reader, 6)
			If Not reader.IsDBNull(7) Then rowRSMA("ADRESA") = dsDefault.Db.GetString(reader, 7)
			If Not reader.IsDBNull(8) Then rowRSMA("MJESECOBRACUNARSM") = dsDefault.Db.GetString(reader, 8)
			If Not reader.IsDBNull(9) Then rowRSMA("GODINAOBRACUNARSM") = dsDefault.Db.GetString(reader, 9)
			If Not reader.IsDBNull(10) Then rowRSMA("BROJOSIGURANIKA") = dsDefault.Db.GetString(reader, 10)
			If Not reader.IsDBNull(11) Then rowRSMA("MJESECISPLATERSM") = dsDefault.Db.GetString(reader, 11)
			If Not reader.IsDBNull(12) Then rowRSMA("GODINAISPLATERSM") = dsDefault.Db.GetString(reader, 12)
			If Not reader.IsDBNull(13) Then rowRSMA("IZNOSOBRACUNANEPLACE") = dsDefault.Db.GetDecimal(reader, 13)
			If Not reader.IsDBNull(14) Then rowRSMA("IZNOSOSNOVICEZADOPRINOSE") = dsDefault.Db.GetDecimal(reader, 14)
			If Not reader.IsDBNull(15) Then rowRSMA("MIO1") = dsDefault.Db.GetDecimal(reader, 15)
			If Not reader.IsDBNull(16) Then rowRSMA("MIO2") = dsDefault.Db.GetDecimal(reader, 16)
			If Not reader.IsDBNull(17) Then rowRSMA("IZNOSISPLACENEPLACE") = dsDefault.Db.GetDecimal(reader, 17)
			If Not reader.IsDBNull(18) Then rowRSMA("NAZIVRSVRSTEOBRACUNA") = dsDefault.Db.GetString(reader, 18)
			If Not reader.IsDBNull(19) Then rowRSMA("NAZIVRSVRSTEOBVEZNIKA") = dsDefault.Db.GetString(reader, 19)
			RSMASet.RSMA.AddRSMARow(rowRSMA)
			' Each header's RSMA1 rows are read by a separate query on its own connection while
			' this reader is still open. A page of N headers therefore runs N + 1 queries.
			LoadChildRSMA1(rowRSMA("IDENTIFIKATOROBRASCA"))
			' HasMoreRows is advanced by hand, and the loop ends when Read finds no further row.
			command.HasMoreRows = reader.Read()
		Loop
		RSMASet.RSMA.EndLoadData()
		reader.Close()
		dsDefault.CloseConnection(connSelect)
	End Sub

	Private Sub LoadChildRSMA1(ByVal key As Object)
		Dim connChild As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
		' Rows come back ordered by ID within the header, and the key parameter is declared as
		' NVarChar of size 4.
		Dim command As ReadOnlyCommand = connChild.GetCommand("SELECT T1.[IDENTIFIKATOROBRASCA], T1.[ID], T1.[REDNIBROJ], T1.[PREZIMEIIME], T1.[OIBOSIGURANIKA], T1.[MBGOSIGURANIKA], T1.[SIFRAGRADARADA], T1.[OO], T1.[B], T1.[OD], T1.[DOO], T1.[IZNOSOBRACUNANEPLACERSMB], T1.[IZNOSOSNOVICEZADOPRINOSERSMB], T1.[MIO1RSMB], T1.[MIO2RSMB], T1.[IZNOSISPLACENEPLACERSMB] FROM [RSMA1] T1 (NOLOCK) WHERE T1.[IDENTIFIKATOROBRASCA] = @IDENTIFIKATOROBRASCA ORDER BY T1.[IDENTIFIKATOROBRASCA], T1.[ID]", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDENTIFIKATOROBRASCA", SqlDbType.NVarChar, 4))
		End If
		command.SetParameter(0, key)
		Dim reader As IDataReader = command.FetchData()
		Do While command.HasMoreRows
			' BeginLoadData was called only on RSMA, so each RSMA1 row is checked against RSMA1's
			' constraints as it is added.
			rowRSMA1 = RSMASet.RSMA1.NewRSMA1Row()
			rowRSMA1("IDENTIFIKATOROBRASCA") = dsDefault.Db.GetString(reader, 0)
			' ID, like the key, is read without a NULL check.
			rowRSMA1("ID") = dsDefault.Db.GetInt32(reader, 1)
			If Not reader.IsDBNull(2) Then rowRSMA1("REDNIBROJ") = dsDefault.Db.GetString(reader, 2)
			If Not reader.IsDBNull(3) Then rowRSMA1("PREZIMEIIME") = dsDefault.Db.GetString(reader, 3)
			If Not reader.IsDBNull(4) Then rowRSMA1("OIBOSIGURANIKA") = dsDefault.Db.GetString(reader, 4)
			If Not reader.IsDBNull(5) Then rowRSMA1("MBGOSIGURANIKA") = dsDefault.Db.GetString(reader, 5)
			If Not reader.IsDBNull(6) Then rowRSMA1("SIFRAGRADARADA") = dsDefault.Db.GetString(reader, 6)
			If Not reader.IsDBNull(7) Then rowRSMA1("OO") = dsDefault.Db.GetString(reader, 7)
			If Not reader.IsDBNull(8) Then rowRSMA1("B") = dsDefault.Db.GetString(reader, 8)
			If Not reader.IsDBNull(9) Then rowRSMA1("OD") = dsDefault.Db.GetString(reader, 9)
			If Not reader.IsDBNull(10) Then rowRSMA1("DOO") = dsDefault.Db.GetString(reader, 10)
			If Not reader.IsDBNull(11) Then rowRSMA1("IZNOSOBRACUNANEPLACERSMB") = dsDefault.Db.GetDecimal(reader, 11)
			If Not reader.IsDBNull(12) Then rowRSMA1("IZNOSOSNOVICEZADOPRINOSERSMB") = dsDefault.Db.GetDecimal(reader, 12)
			If Not reader.IsDBNull(13) Then rowRSMA1("MIO1RSMB") = dsDefault.Db.GetDecimal(reader, 13)
			If Not reader.IsDBNull(14) Then rowRSMA1("MIO2RSMB") = dsDefault.Db.GetDecimal(reader, 14)
			If Not reader.IsDBNull(15) Then rowRSMA1("IZNOSISPLACENEPLACERSMB") = dsDefault.Db.GetDecimal(reader, 15)
			RSMASet.RSMA1.AddRSMA1Row(rowRSMA1)
			command.HasMoreRows = reader.Read()
		Loop
		reader.Close()
		dsDefault.CloseConnection(connChild)
	End Sub

	''' <summary>
	''' A deleted row gives no current values, so its original values are kept in a copy for the DELETE.
	''' </summary>
	Private Sub ReadRowRSMA()
		' Gx_mode is taken from the row state before any step that depends on it.
		Gx_mode = Mode.FromRowState(rowRSMA.RowState)
		' An added row has no Original version, and reading one would throw. Its current values
		' are stored instead, and since Insert skips the concurrency check they are never
		' compared.
		If (rowRSMA.RowState <> DataRowState.Added) Then
			m__SIFRAOBRACUNARSMOriginal = rowRSMA("SIFRAOBRACUNARSM", DataRowVersion.Original)
			m__IDRSVRSTEOBRACUNAOriginal = rowRSMA("IDRSVRSTEOBRACUNA", DataRowVersion.Original)
			m__IDRSVRSTEOBVEZNIKAOriginal = rowRSMA("IDRSVRSTEOBVEZNIKA", DataRowVersion.Original)
			m__MBOBVEZNIKAOriginal = rowRSMA("MBOBVEZNIKA", DataRowVersion.Original)
			m__MBGOBVEZNIKAOriginal = rowRSMA("MBGOBVEZNIKA", DataRowVersion.Original)
			m__NAZIVOBVEZNIKAOriginal = rowRSMA("NAZIVOBVEZNIKA", DataRowVersion.Original)
			m__ADRESAOriginal = rowRSMA("ADRESA", DataRowVersion.Original)
			m__MJESECOBRACUNARSMOriginal = rowRSMA("MJESECOBRACUNARSM", DataRowVersion.Original)
			m__GODINAOBRACUNARSMOriginal = rowRSMA("GODINAOBRACUNARSM", DataRowVersion.Original)
			m__BROJOSIGURANIKAOriginal = rowRSMA("BROJOSIGURANIKA", DataRowVersion.Original)
			m__MJESECISPLATERSMOriginal = rowRSMA("MJESECISPLATERSM", DataRowVersion.Original)
			m__GODINAISPLATERSMOriginal = rowRSMA("GODINAISPLATERSM", DataRowVersion.Original)
			m__IZNOSOBRACUNANEPLACEOriginal = rowRSMA("IZNOSOBRACUNANEPLACE", DataRowVersion.Original)
			m__IZNOSOSNOVICEZADOPRINOSEOriginal = rowRSMA("IZNOSOSNOVICEZADOPRINOSE", DataRowVersion.Original)
			m__MIO1Original = rowRSMA("MIO1", DataRowVersion.Original)
			m__MIO2Original = rowRSMA("MIO2", DataRowVersion.Original)
			m__IZNOSISPLACENEPLACEOriginal = rowRSMA("IZNOSISPLACENEPLACE", DataRowVersion.Original)
		Else
			m__SIFRAOBRACUNARSMOriginal = rowRSMA("SIFRAOBRACUNARSM")
			m__IDRSVRSTEOBRACUNAOriginal = rowRSMA("IDRSVRSTEOBRACUNA")
			m__IDRSVRSTEOBVEZNIKAOriginal = rowRSMA("IDRSVRSTEOBVEZNIKA")
			m__MBOBVEZNIKAOriginal = rowRSMA("MBOBVEZNIKA")
			m__MBGOBVEZNIKAOriginal = rowRSMA("MBGOBVEZNIKA")
			m__NAZIVOBVEZNIKAOriginal = rowRSMA("NAZIVOBVEZNIKA")
			m__ADRESAOriginal = rowRSMA("ADRESA")
			m__MJESECOBRACUNARSMOriginal = rowRSMA("MJESECOBRACUNARSM")
			m__GODINAOBRACUNARSMOriginal = rowRSMA("GODINAOBRACUNARSM")
			m__BROJOSIGURANIKAOriginal = rowRSMA("BROJOSIGURANIKA")
			m__MJESECISPLATERSMOriginal = rowRSMA("MJESECISPLATERSM")
			m__GODINAISPLATERSMOriginal = rowRSMA("GODINAISPLATERSM")
			m__IZNOSOBRACUNANEPLACEOriginal = rowRSMA("IZNOSOBRACUNANEPLACE")
			m__IZNOSOSNOVICEZADOPRINOSEOriginal = rowRSMA("IZNOSOSNOVICEZADOPRINOSE")
			m__MIO1Original = rowRSMA("MIO1")
			m__MIO2Original = rowRSMA("MIO2")
			m__IZNOSISPLACENEPLACEOriginal = rowRSMA("IZNOSISPLACENEPLACE")
		End If
		' A deleted row is sent to Delete rather than UpdateRSMA.
		_Gxremove = (rowRSMA.RowState = DataRowState.Deleted)
		If _Gxremove Then
			' From here on, Delete and the concurrency check read the key from this copy instead
			' of from the deleted row.
			rowRSMA = CType(DataSetUtil.CloneOriginalDataRow(rowRSMA), RSMADataSet.RSMARow)
		End If
	End Sub

	''' <summary>
	''' For a change or a deletion the stored row is read under UPDLOCK and compared with the values it
	''' had when it was read; a missing row counts as changed.
	''' </summary>
	Private Sub CheckOptimisticConcurrencyRSMA()
		' An insert has no stored row to compare with, so only changes and deletions are checked.
		If (Gx_mode <> StatementType.Insert) Then
			' The read runs on the transaction's connection under UPDLOCK, which holds the row
			' against other writers until Commit or Rollback. Nothing can change it between this
			' check and the write.
			Dim command As ReadWriteCommand = connDefault.GetCommand("SELECT [IDENTIFIKATOROBRASCA], [SIFRAOBRACUNARSM], [IDRSVRSTEOBRACUNA], [IDRSVRSTEOBVEZNIKA], [MBOBVEZNIKA], [MBGOBVEZNIKA], [NAZIVOBVEZNIKA], [ADRESA], [MJESECOBRACUNARSM], [GODINAOBRACUNARSM], [BROJOSIGURANIKA], [MJESECISPLATERSM], [GODINAISPLATERSM], [IZNOSOBRACUNANEPLACE], [IZNOSOSNOVICEZADOPRINOSE], [MIO1], [MIO2], [IZNOSISPLACENEPLACE] FROM [RSMA] (UPDLOCK) WHERE [IDENTIFIKATOROBRASCA] = @IDENTIFIKATOROBRASCA ", False)
			If command.IDbCommand.Parameters.Count = 0 Then
				command.IDbCommand.Parameters.Add(New SqlParameter("@IDENTIFIKATOROBRASCA", SqlDbType.NVarChar, 4))
			End If
			' The key comes from the current row, or for a deletion from the copy made by
			' ReadRowRSMA.
			command.SetParameter(0, rowRSMA("IDENTIFIKATOROBRASCA"))
			Dim reader As IDataReader = command.FetchData()
			' A lock held elsewhere is reported as RSMADataLockedException before any value is
			' compared.
			If command.Locked Then
				reader.Close()
				Throw New RSMADataLockedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "RSMA"))
			End If
			' HasMoreRows is tested first, so a missing row counts as changed and no column is
			' read from an empty result. Column 0 is the key and is not compared. Strings 1 to 12
			' go through StringUtil.ObjectStringEquals and amounts 13 to 17 through ChangedValue,
			' and OrElse stops at the first difference.
			If Not command.HasMoreRows OrElse _
			   Not StringUtil.ObjectStringEquals(m__SIFRAOBRACUNARSMOriginal, dsDefault.Db.GetString(reader, 1)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__IDRSVRSTEOBRACUNAOriginal, dsDefault.Db.GetString(reader, 2)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__IDRSVRSTEOBVEZNIKAOriginal, dsDefault.Db.GetString(reader, 3)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__MBOBVEZNIKAOriginal, dsDefault.Db.GetString(reader, 4)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__MBGOBVEZNIKAOriginal, dsDefault.Db.GetString(reader, 5)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__NAZIVOBVEZNIKAOriginal, dsDefault.Db.GetString(reader, 6)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__ADRESAOriginal, dsDefault.Db.GetString(reader, 7)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__MJESECOBRACUNARSMOriginal, dsDefault.Db.GetString(reader, 8)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__GODINAOBRACUNARSMOriginal, dsDefault.Db.GetString(reader, 9)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__BROJOSIGURANIKAOriginal, dsDefault.Db.GetString(reader, 10)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__MJESECISPLATERSMOriginal, dsDefault.Db.GetString(reader, 11)) OrElse _
			   Not StringUtil.ObjectStringEquals(m__GODINAISPLATERSMOriginal, dsDefault.Db.GetString(reader, 12)) OrElse _
			   ChangedValue(m__IZNOSOBRACUNANEPLACEOriginal, reader, 13) OrElse _
			   ChangedValue(m__IZNOSOSNOVICEZADOPRINOSEOriginal, reader, 14) OrElse _
			   ChangedValue(m__MIO1Original, reader, 15) OrElse _
			   ChangedValue(m__MIO2Original, reader, 16) OrElse _
			   ChangedValue(m__IZNOSISPLACENEPLACEOriginal, reader, 17) Then
				reader.Close()
				Throw New RSMADataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "RSMA"))
			End If
			' The reader is closed on every path out, and before the exception on the failing
			' ones.
			reader.Close()
		End If
	End Sub

	''' <summary>
	''' True when the stored value differs from the original one; two NULLs are equal.
	''' </summary>
	Private Shared Function ChangedValue(ByVal original As Object, ByVal reader As IDataReader, ByVal index As Integer) As Boolean
		' An original DBNull against a stored NULL gives False. An original DBNull against a
		' stored 5 gives True, and so does the reverse.
		If Convert.IsDBNull(original) OrElse reader.IsDBNull(index) Then
			Return Not (Convert.IsDBNull(original) AndAlso reader.IsDBNull(index))
		End If
		' The stored value is converted to the original's type before comparing. An original
		' Decimal 100.50 against a stored 100.5 gives False, because Decimal equality ignores
		' trailing zeros.
		Return Not original.Equals(Convert.ChangeType(reader.GetValue(index), original.GetType(), CultureInfo.InvariantCulture))
	End Function

	''' <summary>
	''' Each row referred to must exist; its names are copied into the row. An empty reference is allowed.
	''' </summary>
	Private Sub CheckExtendedTableRSMA()
		' Each lookup runs on its own read-only connection under NOLOCK, not on the transaction's
		' connection.
		If Not rowRSMA.IsNull("IDRSVRSTEOBRACUNA") Then
			Dim connRSVRSTEOBRACUNA As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
			Dim cmRSVRSTEOBRACUNA As ReadOnlyCommand = connRSVRSTEOBRACUNA.GetCommand("SELECT T2.[NAZIVRSVRSTEOBRACUNA] FROM [RSVRSTEOBRACUNA] T2 (NOLOCK) WHERE T2.[IDRSVRSTEOBRACUNA] = @IDRSVRSTEOBRACUNA ", False)
			If cmRSVRSTEOBRACUNA.IDbCommand.Parameters.Count = 0 Then
				cmRSVRSTEOBRACUNA.IDbCommand.Parameters.Add(New SqlParameter("@IDRSVRSTEOBRACUNA", SqlDbType.NVarChar, 2))
			End If
			cmRSVRSTEOBRACUNA.SetParameter(0, rowRSMA("IDRSVRSTEOBRACUNA"))
			Dim RSVRSTEOBRACUNAReader As IDataReader = cmRSVRSTEOBRACUNA.FetchData()
			' When no referenced row exists, the reader and connection are closed before
			' RSVRSTEOBRACUNAForeignKeyNotFoundException is thrown.
			If Not cmRSVRSTEOBRACUNA.HasMoreRows Then
				RSVRSTEOBRACUNAReader.Close()
				dsDefault.CloseConnection(connRSVRSTEOBRACUNA)
				Throw New RSVRSTEOBRACUNAForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "RSVRSTEOBRACUNA"))
			End If
			' The looked-up name overwrites the row's copy, so after a save the data set shows the
			' name stored at that moment.
			If RSVRSTEOBRACUNAReader.IsDBNull(0) Then rowRSMA("NAZIVRSVRSTEOBRACUNA") = DBNull.Value Else rowRSMA("NAZIVRSVRSTEOBRACUNA") = dsDefault.Db.GetString(RSVRSTEOBRACUNAReader, 0)
			RSVRSTEOBRACUNAReader.Close()
			dsDefault.CloseConnection(connRSVRSTEOBRACUNA)
		Else
			' With no reference the name is cleared, so a name left from an earlier reference does
			' not stay behind.
			rowRSMA("NAZIVRSVRSTEOBRACUNA") = DBNull.Value
		End If
		' The second reference goes through the same steps against RSVRSTEOBVEZNIKA.
		If Not rowRSMA.IsNull("IDRSVRSTEOBVEZNIKA") Then
			Dim connRSVRSTEOBVEZNIKA As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
			Dim cmRSVRSTEOBVEZNIKA As ReadOnlyCommand = connRSVRSTEOBVEZNIKA.GetCommand("SELECT T3.[NAZIVRSVRSTEOBVEZNIKA] FROM [RSVRSTEOBVEZNIKA] T3 (NOLOCK) WHERE T3.[IDRSVRSTEOBVEZNIKA] = @IDRSVRSTEOBVEZNIKA ", False)
			If cmRSVRSTEOBVEZNIKA.IDbCommand.Parameters.Count = 0 Then
				cmRSVRSTEOBVEZNIKA.IDbCommand.Parameters.Add(New SqlParameter("@IDRSVRSTEOBVEZNIKA", SqlDbType.NVarChar, 2))
			End If
			cmRSVRSTEOBVEZNIKA.SetParameter(0, rowRSMA("IDRSVRSTEOBVEZNIKA"))
			Dim RSVRSTEOBVEZNIKAReader As IDataReader = cmRSVRSTEOBVEZNIKA.FetchData()
			If Not cmRSVRSTEOBVEZNIKA.HasMoreRows Then
				RSVRSTEOBVEZNIKAReader.Close()
				dsDefault.CloseConnection(connRSVRSTEOBVEZNIKA)
				Throw New RSVRSTEOBVEZNIKAForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "RSVRSTEOBVEZNIKA"))
			End If
			If RSVRSTEOBVEZNIKAReader.IsDBNull(0) Then rowRSMA("NAZIVRSVRSTEOBVEZNIKA") = DBNull.Value Else rowRSMA("NAZIVRSVRSTEOBVEZNIKA") = dsDefault.Db.GetString(RSVRSTEOBVEZNIKAReader, 0)
			RSVRSTEOBVEZNIKAReader.Close()
			dsDefault.CloseConnection(connRSVRSTEOBVEZNIKA)
		Else
			rowRSMA("NAZIVRSVRSTEOBVEZNIKA") = DBNull.Value
		End If
	End Sub

	Private Sub InsertRSMA()
		' The concurrency check returns at once when Gx_mode is Insert. Both references are then
		' checked before anything is written.
		CheckOptimisticConcurrencyRSMA()
		CheckExtendedTableRSMA()
		Dim command As ReadWriteCommand = connDefault.GetCommand("INSERT INTO [RSMA] ([IDENTIFIKATOROBRASCA], [SIFRAOBRACUNARSM], [IDRSVRSTEOBRACUNA], [IDRSVRSTEOBVEZNIKA], [MBOBVEZNIKA], [MBGOBVEZNIKA], [NAZIVOBVEZNIKA], [ADRESA], [MJESECOBRACUNARSM], [GODINAOBRACUNARSM], [BROJOSIGURANIKA], [MJESECISPLATERSM], [GODINAISPLATERSM], [IZNOSOBRACUNANEPLACE], [IZNOSOSNOVICEZADOPRINOSE], [MIO1], [MIO2], [IZNOSISPLACENEPLACE]) VALUES (@IDENTIFIKATOROBRASCA, @SIFRAOBRACUNARSM, @IDRSVRSTEOBRACUNA, @IDRSVRSTEOBVEZNIKA, @MBOBVEZNIKA, @MBGOBVEZNIKA, @NAZIVOBVEZNIKA, @ADRESA, @MJESECOBRACUNARSM, @GODINAOBRACUNARSM, @BROJOSIGURANIKA, @MJESECISPLATERSM, @GODINAISPLATERSM, @IZNOSOBRACUNANEPLACE, @IZNOSOSNOVICEZADOPRINOSE, @MIO1, @MIO2, @IZNOSISPLACENEPLACE)", False)
		' Parameters are created only once per command, in the order of the VALUES list.
		' SetParameter addresses them by that position, so a new column must take the same place
		' in the column list, the VALUES list and both parameter blocks.
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDENTIFIKATOROBRASCA", SqlDbType.NVarChar, 4))
			command.IDbCommand.Parameters.Add(New SqlParameter("@SIFRAOBRACUNARSM", SqlDbType.NVarChar, 11))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDRSVRSTEOBRACUNA", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDRSVRSTEOBVEZNIKA", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MBOBVEZNIKA", SqlDbType.NVarChar, 11))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MBGOBVEZNIKA", SqlDbType.NVarChar, 13))
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVOBVEZNIKA", SqlDbType.NVarChar, 50))
			command.IDbCommand.Parameters.Add(New SqlParameter("@ADRESA", SqlDbType.NVarChar, 64))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MJESECOBRACUNARSM", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@GODINAOBRACUNARSM", SqlDbType.NVarChar, 4))
			command.IDbCommand.Parameters.Add(New SqlParameter("@BROJOSIGURANIKA", SqlDbType.NVarChar, 5))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MJESECISPLATERSM", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@GODINAISPLATERSM", SqlDbType.NVarChar, 4))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IZNOSOBRACUNANEPLACE", SqlDbType.Decimal))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IZNOSOSNOVICEZADOPRINOSE", SqlDbType.Decimal))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MIO1", SqlDbType.Decimal))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MIO2", SqlDbType.Decimal))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IZNOSISPLACENEPLACE", SqlDbType.Decimal))
		End If
		command.SetParameter(0, rowRSMA("IDENTIFIKATOROBRASCA"))
		command.SetParameter(1, rowRSMA("SIFRAOBRACUNARSM"))
		command.SetParameter(2, rowRSMA("IDRSVRSTEOBRACUNA"))
		command.SetParameter(3, rowRSMA("IDRSVRSTEOBVEZNIKA"))
		command.SetParameter(4, rowRSMA("MBOBVEZNIKA"))
		command.SetParameter(5, rowRSMA("MBGOBVEZNIKA"))
		command.SetParameter(6, rowRSMA("NAZIVOBVEZNIKA"))
		command.SetParameter(7, rowRSMA("ADRESA"))
		command.SetParameter(8, rowRSMA("MJESECOBRACUNARSM"))
		command.SetParameter(9, rowRSMA("GODINAOBRACUNARSM"))
		command.SetParameter(10, rowRSMA("BROJOSIGURANIKA"))
		command.SetParameter(11, rowRSMA("MJESECISPLATERSM"))
		command.SetParameter(12, rowRSMA("GODINAISPLATERSM"))
		command.SetParameter(13, rowRSMA("IZNOSOBRACUNANEPLACE"))
		command.SetParameter(14, rowRSMA("IZNOSOSNOVICEZADOPRINOSE"))
		command.SetParameter(15, rowRSMA("MIO1"))
		command.SetParameter(16, rowRSMA("MIO2"))
		command.SetParameter(17, rowRSMA("IZNOSISPLACENEPLACE"))
		' A duplicate key is checked through DupKey after the statement runs. It becomes
		' RSMADuplicateKeyException with the "noupdate" message, and Update then rolls back.
		command.ExecuteStmt()
		If command.DupKey Then
			Throw New RSMADuplicateKeyException(resourceManager.GetString("noupdate"))
		End If
	End Sub

	Private Sub UpdateRSMA()
		' The stored row is compared and locked first, then the references are checked, and only
		' then is the row overwritten.
		CheckOptimisticConcurrencyRSMA()
		CheckExtendedTableRSMA()
		Dim command As ReadWriteCommand = connDefault.GetCommand("UPDATE [RSMA] SET [SIFRAOBRACUNARSM]=@SIFRAOBRACUNARSM, [IDRSVRSTEOBRACUNA]=@IDRSVRSTEOBRACUNA, [IDRSVRSTEOBVEZNIKA]=@IDRSVRSTEOBVEZNIKA, [MBOBVEZNIKA]=@MBOBVEZNIKA, [MBGOBVEZNIKA]=@MBGOBVEZNIKA, [NAZIVOBVEZNIKA]=@NAZIVOBVEZNIKA, [ADRESA]=@ADRESA, [MJESECOBRACUNARSM]=@MJESECOBRACUNARSM, [GODINAOBRACUNARSM]=@GODINAOBRACUNARSM, [BROJOSIGURANIKA]=@BROJOSIGURANIKA, [MJESECISPLATERSM]=@MJESECISPLATERSM, [GODINAISPLATERSM]=@GODINAISPLATERSM, [IZNOSOBRACUNANEPLACE]=@IZNOSOBRACUNANEPLACE, [IZNOSOSNOVICEZADOPRINOSE]=@IZNOSOSNOVICEZADOPRINOSE, [MIO1]=@MIO1, [MIO2]=@MIO2, [IZNOSISPLACENEPLACE]=@IZNOSISPLACENEPLACE WHERE [IDENTIFIKATOROBRASCA] = @IDENTIFIKATOROBRASCA", False)
		' The key parameter is added last, matching its place in the WHERE clause and index 17
		' below.
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@SIFRAOBRACUNARSM", SqlDbType.NVarChar, 11))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDRSVRSTEOBRACUNA", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDRSVRSTEOBVEZNIKA", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MBOBVEZNIKA", SqlDbType.NVarChar, 11))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MBGOBVEZNIKA", SqlDbType.NVarChar, 13))
			command.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVOBVEZNIKA", SqlDbType.NVarChar, 50))
			command.IDbCommand.Parameters.Add(New SqlParameter("@ADRESA", SqlDbType.NVarChar, 64))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MJESECOBRACUNARSM", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@GODINAOBRACUNARSM", SqlDbType.NVarChar, 4))
			command.IDbCommand.Parameters.Add(New SqlParameter("@BROJOSIGURANIKA", SqlDbType.NVarChar, 5))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MJESECISPLATERSM", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@GODINAISPLATERSM", SqlDbType.NVarChar, 4))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IZNOSOBRACUNANEPLACE", SqlDbType.Decimal))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IZNOSOSNOVICEZADOPRINOSE", SqlDbType.Decimal))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MIO1", SqlDbType.Decimal))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MIO2", SqlDbType.Decimal))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IZNOSISPLACENEPLACE", SqlDbType.Decimal))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDENTIFIKATOROBRASCA", SqlDbType.NVarChar, 4))
		End If
		command.SetParameter(0, rowRSMA("SIFRAOBRACUNARSM"))
		command.SetParameter(1, rowRSMA("IDRSVRSTEOBRACUNA"))
		command.SetParameter(2, rowRSMA("IDRSVRSTEOBVEZNIKA"))
		command.SetParameter(3, rowRSMA("MBOBVEZNIKA"))
		command.SetParameter(4, rowRSMA("MBGOBVEZNIKA"))
		command.SetParameter(5, rowRSMA("NAZIVOBVEZNIKA"))
		command.SetParameter(6, rowRSMA("ADRESA"))
		command.SetParameter(7, rowRSMA("MJESECOBRACUNARSM"))
		command.SetParameter(8, rowRSMA("GODINAOBRACUNARSM"))
		command.SetParameter(9, rowRSMA("BROJOSIGURANIKA"))
		command.SetParameter(10, rowRSMA("MJESECISPLATERSM"))
		command.SetParameter(11, rowRSMA("GODINAISPLATERSM"))
		command.SetParameter(12, rowRSMA("IZNOSOBRACUNANEPLACE"))
		command.SetParameter(13, rowRSMA("IZNOSOSNOVICEZADOPRINOSE"))
		command.SetParameter(14, rowRSMA("MIO1"))
		command.SetParameter(15, rowRSMA("MIO2"))
		command.SetParameter(16, rowRSMA("IZNOSISPLACENEPLACE"))
		command.SetParameter(17, rowRSMA("IDENTIFIKATOROBRASCA"))
		' Every column but the key is written with its current value, whether or not it changed.
		' The key in the WHERE clause comes from the current version.
		command.ExecuteStmt()
	End Sub

	''' <summary>
	''' A row still referred to elsewhere is not deleted: the database refuses it and the table that
	''' refers to it is named in the exception.
	''' </summary>
	Private Sub Delete()
		' Gx_mode is set to Delete so that the check below compares and locks the stored row.
		Gx_mode = StatementType.Delete
		CheckOptimisticConcurrencyRSMA()
		' Every RSMA1 row of the header is removed first, whether or not it was marked deleted in
		' the data set.
		Dim commandRSMA1 As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [RSMA1] WHERE [IDENTIFIKATOROBRASCA] = @IDENTIFIKATOROBRASCA", False)
		If commandRSMA1.IDbCommand.Parameters.Count = 0 Then
			commandRSMA1.IDbCommand.Parameters.Add(New SqlParameter("@IDENTIFIKATOROBRASCA", SqlDbType.NVarChar, 4))
		End If
		commandRSMA1.SetParameter(0, rowRSMA("IDENTIFIKATOROBRASCA"))
		commandRSMA1.ExecuteStmt()
		Dim command As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [RSMA] WHERE [IDENTIFIKATOROBRASCA] = @IDENTIFIKATOROBRASCA", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDENTIFIKATOROBRASCA", SqlDbType.NVarChar, 4))
		End If
		' With this mask, a foreign-key refusal of the header deletion is checked through
		' ForeignKeyError after ExecuteStmt and turned into RSMAInvalidDeleteException.
		command.ErrorMask = ErrorMask.ForeignKey
		command.SetParameter(0, rowRSMA("IDENTIFIKATOROBRASCA"))
		command.ExecuteStmt()
		If command.ForeignKeyError Then
			CheckDeleteErrorsRSMA()
		End If
	End Sub

	''' <summary>
	''' The tables are looked at in this order and the first that refers to the row is reported; no table refers to this one, so the database's refusal is reported as it is.
	''' </summary>
	Private Sub CheckDeleteErrorsRSMA()
		' Always throws. The "del" resource is formatted with the current culture, because no
		' culture is passed.
		Throw New RSMAInvalidDeleteException(String.Format(resourceManager.GetString("del"), "RSMA"))
	End Sub

	Private Sub DeleteRSMA1()
		' Rows are matched on the two-column key IDENTIFIKATOROBRASCA and ID.
		Dim command As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [RSMA1] WHERE [IDENTIFIKATOROBRASCA] = @IDENTIFIKATOROBRASCA AND [ID] = @ID", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDENTIFIKATOROBRASCA", SqlDbType.NVarChar, 4))
			command.IDbCommand.Parameters.Add(New SqlParameter("@ID", SqlDbType.Int))
		End If
		' A deleted row keeps only its Original values, and reading its current version would
		' throw.
		command.SetParameter(0, rowRSMA1("IDENTIFIKATOROBRASCA", DataRowVersion.Original))
		command.SetParameter(1, rowRSMA1("ID", DataRowVersion.Original))
		command.ExecuteStmt()
	End Sub

	Private Sub InsertRSMA1()
		' The header key is not checked here. Update has already inserted any new header before
		' this runs.
		Dim command As ReadWriteCommand = connDefault.GetCommand("INSERT INTO [RSMA1] ([IDENTIFIKATOROBRASCA], [ID], [REDNIBROJ], [PREZIMEIIME], [OIBOSIGURANIKA], [MBGOSIGURANIKA], [SIFRAGRADARADA], [OO], [B], [OD], [DOO], [IZNOSOBRACUNANEPLACERSMB], [IZNOSOSNOVICEZADOPRINOSERSMB], [MIO1RSMB], [MIO2RSMB], [IZNOSISPLACENEPLACERSMB]) VALUES (@IDENTIFIKATOROBRASCA, @ID, @REDNIBROJ, @PREZIMEIIME, @OIBOSIGURANIKA, @MBGOSIGURANIKA, @SIFRAGRADARADA, @OO, @B, @OD, @DOO, @IZNOSOBRACUNANEPLACERSMB, @IZNOSOSNOVICEZADOPRINOSERSMB, @MIO1RSMB, @MIO2RSMB, @IZNOSISPLACENEPLACERSMB)", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDENTIFIKATOROBRASCA", SqlDbType.NVarChar, 4))
			command.IDbCommand.Parameters.Add(New SqlParameter("@ID", SqlDbType.Int))
			command.IDbCommand.Parameters.Add(New SqlParameter("@REDNIBROJ", SqlDbType.NVarChar, 5))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PREZIMEIIME", SqlDbType.NVarChar, 30))
			command.IDbCommand.Parameters.Add(New SqlParameter("@OIBOSIGURANIKA", SqlDbType.NVarChar, 11))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MBGOSIGURANIKA", SqlDbType.NVarChar, 13))
			command.IDbCommand.Parameters.Add(New SqlParameter("@SIFRAGRADARADA", SqlDbType.NVarChar, 5))
			command.IDbCommand.Parameters.Add(New SqlParameter("@OO", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@B", SqlDbType.NVarChar, 1))
			command.IDbCommand.Parameters.Add(New SqlParameter("@OD", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@DOO", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IZNOSOBRACUNANEPLACERSMB", SqlDbType.Decimal))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IZNOSOSNOVICEZADOPRINOSERSMB", SqlDbType.Decimal))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MIO1RSMB", SqlDbType.Decimal))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MIO2RSMB", SqlDbType.Decimal))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IZNOSISPLACENEPLACERSMB", SqlDbType.Decimal))
		End If
		command.SetParameter(0, rowRSMA1("IDENTIFIKATOROBRASCA"))
		command.SetParameter(1, rowRSMA1("ID"))
		command.SetParameter(2, rowRSMA1("REDNIBROJ"))
		command.SetParameter(3, rowRSMA1("PREZIMEIIME"))
		command.SetParameter(4, rowRSMA1("OIBOSIGURANIKA"))
		command.SetParameter(5, rowRSMA1("MBGOSIGURANIKA"))
		command.SetParameter(6, rowRSMA1("SIFRAGRADARADA"))
		command.SetParameter(7, rowRSMA1("OO"))
		command.SetParameter(8, rowRSMA1("B"))
		command.SetParameter(9, rowRSMA1("OD"))
		command.SetParameter(10, rowRSMA1("DOO"))
		command.SetParameter(11, rowRSMA1("IZNOSOBRACUNANEPLACERSMB"))
		command.SetParameter(12, rowRSMA1("IZNOSOSNOVICEZADOPRINOSERSMB"))
		command.SetParameter(13, rowRSMA1("MIO1RSMB"))
		command.SetParameter(14, rowRSMA1("MIO2RSMB"))
		command.SetParameter(15, rowRSMA1("IZNOSISPLACENEPLACERSMB"))
		command.ExecuteStmt()
		' A repeated IDENTIFIKATOROBRASCA and ID pair becomes RSMA1DuplicateKeyException, and
		' Update then rolls back.
		If command.DupKey Then
			Throw New RSMA1DuplicateKeyException(resourceManager.GetString("noupdate"))
		End If
	End Sub

	Private Sub UpdateRSMA1()
		' Only the non-key columns are set, and the two key columns go last at indices 14 and 15
		' for the WHERE clause. No concurrency check is made for child rows.
		Dim command As ReadWriteCommand = connDefault.GetCommand("UPDATE [RSMA1] SET [REDNIBROJ]=@REDNIBROJ, [PREZIMEIIME]=@PREZIMEIIME, [OIBOSIGURANIKA]=@OIBOSIGURANIKA, [MBGOSIGURANIKA]=@MBGOSIGURANIKA, [SIFRAGRADARADA]=@SIFRAGRADARADA, [OO]=@OO, [B]=@B, [OD]=@OD, [DOO]=@DOO, [IZNOSOBRACUNANEPLACERSMB]=@IZNOSOBRACUNANEPLACERSMB, [IZNOSOSNOVICEZADOPRINOSERSMB]=@IZNOSOSNOVICEZADOPRINOSERSMB, [MIO1RSMB]=@MIO1RSMB, [MIO2RSMB]=@MIO2RSMB, [IZNOSISPLACENEPLACERSMB]=@IZNOSISPLACENEPLACERSMB WHERE [IDENTIFIKATOROBRASCA] = @IDENTIFIKATOROBRASCA AND [ID] = @ID", False)
		If command.IDbCommand.Parameters.Count = 0 Then
			command.IDbCommand.Parameters.Add(New SqlParameter("@REDNIBROJ", SqlDbType.NVarChar, 5))
			command.IDbCommand.Parameters.Add(New SqlParameter("@PREZIMEIIME", SqlDbType.NVarChar, 30))
			command.IDbCommand.Parameters.Add(New SqlParameter("@OIBOSIGURANIKA", SqlDbType.NVarChar, 11))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MBGOSIGURANIKA", SqlDbType.NVarChar, 13))
			command.IDbCommand.Parameters.Add(New SqlParameter("@SIFRAGRADARADA", SqlDbType.NVarChar, 5))
			command.IDbCommand.Parameters.Add(New SqlParameter("@OO", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@B", SqlDbType.NVarChar, 1))
			command.IDbCommand.Parameters.Add(New SqlParameter("@OD", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@DOO", SqlDbType.NVarChar, 2))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IZNOSOBRACUNANEPLACERSMB", SqlDbType.Decimal))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IZNOSOSNOVICEZADOPRINOSERSMB", SqlDbType.Decimal))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MIO1RSMB", SqlDbType.Decimal))
			command.IDbCommand.Parameters.Add(New SqlParameter("@MIO2RSMB", SqlDbType.Decimal))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IZNOSISPLACENEPLACERSMB", SqlDbType.Decimal))
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDENTIFIKATOROBRASCA", SqlDbType.NVarChar, 4))
			command.IDbCommand.Parameters.Add(New SqlParameter("@ID", SqlDbType.Int))
		End If
		command.SetParameter(0, rowRSMA1("REDNIBROJ"))
		command.SetParameter(1, rowRSMA1("PREZIMEIIME"))
		command.SetParameter(2, rowRSMA1("OIBOSIGURANIKA"))
		command.SetParameter(3, rowRSMA1("MBGOSIGURANIKA"))
		command.SetParameter(4, rowRSMA1("SIFRAGRADARADA"))
		command.SetParameter(5, rowRSMA1("OO"))
		command.SetParameter(6, rowRSMA1("B"))
		command.SetParameter(7, rowRSMA1("OD"))
		command.SetParameter(8, rowRSMA1("DOO"))
		command.SetParameter(9, rowRSMA1("IZNOSOBRACUNANEPLACERSMB"))
		command.SetParameter(10, rowRSMA1("IZNOSOSNOVICEZADOPRINOSERSMB"))
		command.SetParameter(11, rowRSMA1("MIO1RSMB"))
		command.SetParameter(12, rowRSMA1("MIO2RSMB"))
		command.SetParameter(13, rowRSMA1("IZNOSISPLACENEPLACERSMB"))
		command.SetParameter(14, rowRSMA1("IDENTIFIKATOROBRASCA"))
		command.SetParameter(15, rowRSMA1("ID"))
		command.ExecuteStmt()
	End Sub

	Protected Sub Cleanup()
		' Called from each public method's Finally, so the store is disposed even when a call
		' fails. The next call creates a new one, so the adapter can be used again.
		dsDefault.Dispose()
	End Sub

	''' <summary>
	''' A transaction placed in the thread's "_Vallevan_Transaction" slot is used when none was set.
	''' </summary>
	Private Sub Initialize()
		' Resets the per-call state, so nothing from a previous call carries into this one.
		resourceManager = Vallevan.Utils.ResourceManager.Instance
		RcdFoundRSMA = 0
		_Gxremove = False
		scmdbuf = ""
		If (Transaction Is Nothing) Then
			Transaction = CType(Thread.GetData(Thread.GetNamedDataSlot("_Vallevan_Transaction")), IDbTransaction)
		End If
	End Sub

	''' <summary>
	''' Thrown by Fill with a key when no header has that key.
	''' </summary>
	Public Class RSMANotFoundException
		Inherits Vallevan.DataNotFoundException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown by CheckOptimisticConcurrencyRSMA when the stored row is locked.
	''' </summary>
	Public Class RSMADataLockedException
		Inherits Vallevan.DataLockedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown when the stored row is missing or differs from the values the row had when read.
	''' </summary>
	Public Class RSMADataChangedException
		Inherits Vallevan.DataChangedException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown when an inserted header's key already exists.
	''' </summary>
	Public Class RSMADuplicateKeyException
		Inherits Vallevan.DuplicateKeyException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown when an inserted RSMA1 row's key pair already exists.
	''' </summary>
	Public Class RSMA1DuplicateKeyException
		Inherits Vallevan.DuplicateKeyException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown by CheckExtendedTableRSMA when IDRSVRSTEOBRACUNA names no row.
	''' </summary>
	Public Class RSVRSTEOBRACUNAForeignKeyNotFoundException
		Inherits Vallevan.ForeignKeyNotFoundException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown by CheckExtendedTableRSMA when IDRSVRSTEOBVEZNIKA names no row.
	''' </summary>
	Public Class RSVRSTEOBVEZNIKAForeignKeyNotFoundException
		Inherits Vallevan.ForeignKeyNotFoundException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class

	''' <summary>
	''' Thrown by CheckDeleteErrorsRSMA after the database refuses a header deletion.
	''' </summary>
	Public Class RSMAInvalidDeleteException
		Inherits Vallevan.InvalidDeleteException

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub
	End Class
End Class
