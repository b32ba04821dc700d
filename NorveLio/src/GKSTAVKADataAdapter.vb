Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Threading

Imports Vallevan.Caching
Imports Vallevan.Data
Imports Vallevan.Utils

''' <summary>
''' Reads and writes the GKSTAVKA table (Stavke glavne knjige). Reads go through the shared cache of query
''' results; Update writes every changed row in one transaction and then brings the cache up to date.
''' </summary>
Public Class GKSTAVKADataAdapter
	Inherits MarshalByRefObject
	Implements IDataAdapter, IGKSTAVKADataAdapter

	''' <summary>
	''' The base query for every load. It uses LEFT JOINs, so a GKSTAVKA row with no matching
	''' document, cost centre, unit, partner or account is still returned, with Null in the joined
	''' name columns. T7 is joined through the account's IDAKTIVNOST (T6), not through T1. The
	''' NOLOCK hints read without taking shared locks, so rows written by a transaction that is
	''' still open can appear. LoadRows edits this text with String.Replace on "SELECT ", which
	''' changes every occurrence, so it must contain that word only once.
	''' </summary>
	Private Const SelectList As String = "SELECT T1.[IDGKSTAVKA], T1.[BROJDOKUMENTA], T1.[BROJSTAVKE], T1.[DATUMDOKUMENTA], T1.[DATUMDVO], T1.[DATUMPRIJAVE], T1.[DATUMVALUTE], T1.[DUGUJE], T1.[GODINA], T1.[IDDOKUMENT], T1.[IDKONTO], T1.[IDMJESTOTROSKA], T1.[IDORGJED], T1.[IDPARTNER], T1.[OPIS], T1.[ORIGINALNIDOKUMENT], T1.[POTRAZUJE], T1.[STATUSGK], T1.[ZATVORENIIZNOS], T2.[SKRACENIDOKUMENT], T2.[NAZIVDOKUMENT], T3.[NAZIVMJESTOTROSKA], T4.[NAZIVORGJED], T5.[NAZIVPARTNER], T6.[NAZIVKONTO], T6.[IDAKTIVNOST], T7.[NAZIVAKTIVNOST] FROM [GKSTAVKA] T1 (NOLOCK) LEFT JOIN [DOKUMENT] T2 (NOLOCK) ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT] LEFT JOIN [MJESTOTROSKA] T3 (NOLOCK) ON T3.[IDMJESTOTROSKA] = T1.[IDMJESTOTROSKA] LEFT JOIN [ORGJED] T4 (NOLOCK) ON T4.[IDORGJED] = T1.[IDORGJED] LEFT JOIN [PARTNER] T5 (NOLOCK) ON T5.[IDPARTNER] = T1.[IDPARTNER] LEFT JOIN [KONTO] T6 (NOLOCK) ON T6.[IDKONTO] = T1.[IDKONTO] LEFT JOIN [AKTIVNOST] T7 (NOLOCK) ON T7.[IDAKTIVNOST] = T6.[IDAKTIVNOST]"

	''' <summary>
	''' The transaction that writes run in. It is public and can also be set through Transaction.
	''' Once InitializeMembers has copied the thread's transaction into it, it keeps that value for
	''' every later call on this instance.
	''' </summary>
	Public daCurrentTransaction As IDbTransaction
	''' <summary>
	''' A new DataStore is created by InitializeMembers at the start of every load, count and update
	''' and disposed by Cleanup at the end, so no connection outlives a single call.
	''' </summary>
	Private dsDefault As DataStore
	''' <summary>
	''' Set only by InitializeMembers. Methods that format messages with it therefore rely on an
	''' earlier InitializeMembers call in the same operation.
	''' </summary>
	Private resourceManager As System.Resources.ResourceManager

	''' <summary>
	''' The adapter writes inside the given transaction; with Nothing it takes the one published on
	''' this thread, if any, or starts its own.
	''' </summary>
	Public Sub New(ByVal transaction As IDbTransaction)
		' Only stores the argument. The thread lookup and the DataStore wait until
		' InitializeMembers runs at the start of each operation.
		daCurrentTransaction = transaction
	End Sub

	Private Sub InitializeMembers()
		resourceManager = Vallevan.Utils.ResourceManager.Instance
		If daCurrentTransaction Is Nothing Then
			' The named slot is looked up at call time on the calling thread. If nothing is stored
			' there, the field stays Nothing, and the connection is then opened without an outer
			' transaction.
			daCurrentTransaction = CType(Thread.GetData(Thread.GetNamedDataSlot("_Vallevan_Transaction")), IDbTransaction)
		End If
		' A fresh store is opened for each operation with the configured connection string.
		' Cleanup disposes it, so InitializeMembers and Cleanup must always come in pairs.
		dsDefault = New DataStore(New SqlServerHandler(), Configuration.ConnectionString)
	End Sub

	Private Sub Cleanup()
		dsDefault.Dispose()
	End Sub

#Region "IDataAdapter"

	''' <summary>
	''' This property is not part of IDataAdapter. Setting it to Nothing lets the next
	''' InitializeMembers pick up the thread's transaction again.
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
	''' Always reports Passthrough, and the setter discards the value. Column names are mapped by
	''' this class itself (see LoadRows), not through table mappings.
	''' </summary>
	Public Property MissingMappingAction() As MissingMappingAction Implements IDataAdapter.MissingMappingAction
		Get
			Return System.Data.MissingMappingAction.Passthrough
		End Get
		Set(ByVal Value As MissingMappingAction)
		End Set
	End Property

	''' <summary>
	''' Always reports Ignore, and the value set is discarded.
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
			' A new empty collection is built on every read, so mappings added to it are lost and
			' never used.
			Return New DataTableMappingCollection()
		End Get
	End Property

	''' <summary>
	''' Nothing is read from the database, and schemaType is ignored. The tables already in the data
	''' set are returned as they are. An empty data set gives a zero-length array, because the
	''' bounds run from 0 to -1.
	''' </summary>
	Public Overridable Function FillSchema(ByVal dataSet As DataSet, ByVal schemaType As SchemaType) As DataTable() Implements IDataAdapter.FillSchema
		Dim tables(dataSet.Tables.Count - 1) As DataTable
		dataSet.Tables.CopyTo(tables, 0)
		Return tables
	End Function

	''' <summary>
	''' Every query here builds its own parameters, so no fill parameters are exposed.
	''' </summary>
	Public Overridable Function GetFillParameters() As IDataParameter() Implements IDataAdapter.GetFillParameters
		Return New IDataParameter() {}
	End Function

	Public Overridable Function Fill(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Fill, IGKSTAVKADataAdapter.Fill
		' The cast throws InvalidCastException for a data set of any other type. Nothing is passed
		' through as Nothing.
		Return Fill(CType(dataSet, GKSTAVKADataSet))
	End Function

	Public Overridable Function Fill(ByVal dataSet As GKSTAVKADataSet) As Integer Implements IGKSTAVKADataAdapter.Fill
		' The cache is asked first under the method name, the fill kind and the filter columns and
		' values. Only on a miss is the database read, and the result is then added under the same
		' key.
		If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "Fill", FillMethod.Fill, New String() {}, New Object() {}) Then
			LoadRows(dataSet, New String() {}, New Object() {}, 0, -1)
			EnterpriseLibrary.Instance.GetCache.Add(dataSet, "Fill", FillMethod.Fill, New String() {}, New Object() {}, Configuration.Cache.PrettyOften)
		End If
		' Returns 0 whether or not rows were loaded. Use GetRecordCount to learn how many rows
		' exist.
		Return 0
	End Function

	''' <summary>
	''' Returns False when no row has this key; only a found row is cached.
	''' </summary>
	Public Overridable Function FillByIDGKSTAVKA(ByVal dataSet As GKSTAVKADataSet, ByVal iDGKSTAVKA As Integer) As Boolean Implements IGKSTAVKADataAdapter.FillByIDGKSTAVKA
		If EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillByIDGKSTAVKA", FillMethod.FillByPrimaryKey, New String() {"IDGKSTAVKA"}, New Object() {iDGKSTAVKA}) Then
			Return True
		End If
		' When no row has the key, nothing is added to the cache, so each later call for that key
		' queries the database again.
		If LoadRows(dataSet, New String() {"IDGKSTAVKA"}, New Object() {iDGKSTAVKA}, 0, -1) = 0 Then
			Return False
		End If
		EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillByIDGKSTAVKA", FillMethod.FillByPrimaryKey, New String() {"IDGKSTAVKA"}, New Object() {iDGKSTAVKA}, Configuration.Cache.PrettyOften)
		Return True
	End Function

	Public Overridable Function Fill(ByVal dataSet As GKSTAVKADataSet, ByVal iDGKSTAVKA As Integer) As Integer Implements IGKSTAVKADataAdapter.Fill
		If Not FillByIDGKSTAVKA(dataSet, iDGKSTAVKA) Then
			' FillByIDGKSTAVKA only returns False after LoadRows has run, and LoadRows calls
			' InitializeMembers, so resourceManager is already set when this message is formatted.
			Throw New Vallevan.DataNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "GKSTAVKA"))
		End If
		Return 0
	End Function

	''' <summary>
	''' startRow rows are skipped and at most maxRows read, in key order; a negative maxRows reads all.
	''' </summary>
	Public Overridable Function FillPage(ByVal dataSet As GKSTAVKADataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IGKSTAVKADataAdapter.FillPage
		' startRow and maxRows are part of the cache key, so each page is cached on its own. For
		' example, rows 0 to 9 and rows 10 to 19 are separate entries.
		If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillPage", FillMethod.FillPage, New String() {}, New Object() {}, startRow, maxRows) Then
			LoadRows(dataSet, New String() {}, New Object() {}, startRow, maxRows)
			EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillPage", FillMethod.FillPage, New String() {}, New Object() {}, startRow, maxRows, Configuration.Cache.PrettyOften)
		End If
		Return 0
	End Function

	''' <summary>
	''' Counts are never cached. Each call opens a connection and runs COUNT(*), so a count can
	''' differ from a fill that was served from the cache.
	''' </summary>
	Public Overridable Function GetRecordCount() As Integer Implements IGKSTAVKADataAdapter.GetRecordCount
		Return GetCount(New String() {}, New Object() {})
	End Function

	Public Overridable Function GetRecordCountByIDPARTNER(ByVal iDPARTNER As Int32) As Integer Implements IGKSTAVKADataAdapter.GetRecordCountByIDPARTNER
		Return GetCount(New String() {"IDPARTNER"}, New Object() {iDPARTNER})
	End Function

	Public Overridable Function FillByIDPARTNER(ByVal dataSet As GKSTAVKADataSet, ByVal iDPARTNER As Int32) As Integer Implements IGKSTAVKADataAdapter.FillByIDPARTNER
		' The pattern used by every FillBy method here: the filter column names and values go in
		' parallel arrays both to the cache key and to LoadRows, with startRow 0 and maxRows -1 so
		' all matching rows are read.
		If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillByIDPARTNER", FillMethod.FillBy, New String() {"IDPARTNER"}, New Object() {iDPARTNER}) Then
			LoadRows(dataSet, New String() {"IDPARTNER"}, New Object() {iDPARTNER}, 0, -1)
			EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillByIDPARTNER", FillMethod.FillBy, New String() {"IDPARTNER"}, New Object() {iDPARTNER}, Configuration.Cache.PrettyOften)
		End If
		Return 0
	End Function

	Public Overridable Function FillPageByIDPARTNER(ByVal dataSet As GKSTAVKADataSet, ByVal iDPARTNER As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IGKSTAVKADataAdapter.FillPageByIDPARTNER
		' The paged form adds startRow and maxRows both to the cache key and to LoadRows. Paging
		' is always in IDGKSTAVKA order within the filtered rows.
		If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillPageByIDPARTNER", FillMethod.FillPageBy, New String() {"IDPARTNER"}, New Object() {iDPARTNER}, startRow, maxRows) Then
			LoadRows(dataSet, New String() {"IDPARTNER"}, New Object() {iDPARTNER}, startRow, maxRows)
			EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillPageByIDPARTNER", FillMethod.FillPageBy, New String() {"IDPARTNER"}, New Object() {iDPARTNER}, startRow, maxRows, Configuration.Cache.PrettyOften)
		End If
		Return 0
	End Function

	Public Overridable Function GetRecordCountByIDMJESTOTROSKA(ByVal iDMJESTOTROSKA As Int32) As Integer Implements IGKSTAVKADataAdapter.GetRecordCountByIDMJESTOTROSKA
		Return GetCount(New String() {"IDMJESTOTROSKA"}, New Object() {iDMJESTOTROSKA})
	End Function

	Public Overridable Function FillByIDMJESTOTROSKA(ByVal dataSet As GKSTAVKADataSet, ByVal iDMJESTOTROSKA As Int32) As Integer Implements IGKSTAVKADataAdapter.FillByIDMJESTOTROSKA
		If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillByIDMJESTOTROSKA", FillMethod.FillBy, New String() {"IDMJESTOTROSKA"}, New Object() {iDMJESTOTROSKA}) Then
			LoadRows(dataSet, New String() {"IDMJESTOTROSKA"}, New Object() {iDMJESTOTROSKA}, 0, -1)
			EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillByIDMJESTOTROSKA", FillMethod.FillBy, New String() {"IDMJESTOTROSKA"}, New Object() {iDMJESTOTROSKA}, Configuration.Cache.PrettyOften)
		End If
		Return 0
	End Function

	Public Overridable Function FillPageByIDMJESTOTROSKA(ByVal dataSet As GKSTAVKADataSet, ByVal iDMJESTOTROSKA As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IGKSTAVKADataAdapter.FillPageByIDMJESTOTROSKA
		If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillPageByIDMJESTOTROSKA", FillMethod.FillPageBy, New String() {"IDMJESTOTROSKA"}, New Object() {iDMJESTOTROSKA}, startRow, maxRows) Then
			LoadRows(dataSet, New String() {"IDMJESTOTROSKA"}, New Object() {iDMJESTOTROSKA}, startRow, maxRows)
			EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillPageByIDMJESTOTROSKA", FillMethod.FillPageBy, New String() {"IDMJESTOTROSKA"}, New Object() {iDMJESTOTROSKA}, startRow, maxRows, Configuration.Cache.PrettyOften)
		End If
		Return 0
	End Function

	''' <summary>
	''' IDKONTO is a string key, unlike the integer keys around it. It is passed as an object, so
	''' SqlParameter infers its SQL type from the .NET value.
	''' </summary>
	Public Overridable Function GetRecordCountByIDKONTO(ByVal iDKONTO As String) As Integer Implements IGKSTAVKADataAdapter.GetRecordCountByIDKONTO
		Return GetCount(New String() {"IDKONTO"}, New Object() {iDKONTO})
	End Function

	Public Overridable Function FillByIDKONTO(ByVal dataSet As GKSTAVKADataSet, ByVal iDKONTO As String) As Integer Implements IGKSTAVKADataAdapter.FillByIDKONTO
		If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillByIDKONTO", FillMethod.FillBy, New String() {"IDKONTO"}, New Object() {iDKONTO}) Then
			LoadRows(dataSet, New String() {"IDKONTO"}, New Object() {iDKONTO}, 0, -1)
			EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillByIDKONTO", FillMethod.FillBy, New String() {"IDKONTO"}, New Object() {iDKONTO}, Configuration.Cache.PrettyOften)
		End If
		Return 0
	End Function

	Public Overridable Function FillPageByIDKONTO(ByVal dataSet As GKSTAVKADataSet, ByVal iDKONTO As String, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IGKSTAVKADataAdapter.FillPageByIDKONTO
		If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillPageByIDKONTO", FillMethod.FillPageBy, New String() {"IDKONTO"}, New Object() {iDKONTO}, startRow, maxRows) Then
			LoadRows(dataSet, New String() {"IDKONTO"}, New Object() {iDKONTO}, startRow, maxRows)
			EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillPageByIDKONTO", FillMethod.FillPageBy, New String() {"IDKONTO"}, New Object() {iDKONTO}, startRow, maxRows, Configuration.Cache.PrettyOften)
		End If
		Return 0
	End Function

	Public Overridable Function GetRecordCountByIDORGJED(ByVal iDORGJED As Int32) As Integer Implements IGKSTAVKADataAdapter.GetRecordCountByIDORGJED
		Return GetCount(New String() {"IDORGJED"}, New Object() {iDORGJED})
	End Function

	Public Overridable Function FillByIDORGJED(ByVal dataSet As GKSTAVKADataSet, ByVal iDORGJED As Int32) As Integer Implements IGKSTAVKADataAdapter.FillByIDORGJED
		If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillByIDORGJED", FillMethod.FillBy, New String() {"IDORGJED"}, New Object() {iDORGJED}) Then
			LoadRows(dataSet, New String() {"IDORGJED"}, New Object() {iDORGJED}, 0, -1)
			EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillByIDORGJED", FillMethod.FillBy, New String() {"IDORGJED"}, New Object() {iDORGJED}, Configuration.Cache.PrettyOften)
		End If
		Return 0
	End Function

	Public Overridable Function FillPageByIDORGJED(ByVal dataSet As GKSTAVKADataSet, ByVal iDORGJED As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IGKSTAVKADataAdapter.FillPageByIDORGJED
		If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillPageByIDORGJED", FillMethod.FillPageBy, New String() {"IDORGJED"}, New Object() {iDORGJED}, startRow, maxRows) Then
			LoadRows(dataSet, New String() {"IDORGJED"}, New Object() {iDORGJED}, startRow, maxRows)
			EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillPageByIDORGJED", FillMethod.FillPageBy, New String() {"IDORGJED"}, New Object() {iDORGJED}, startRow, maxRows, Configuration.Cache.PrettyOften)
		End If
		Return 0
	End Function

	''' <summary>
	''' With several columns, Condition joins one equality per column with AND. The names and values
	''' arrays must stay in the same order and have the same length, because AddParameters pairs
	''' them by index.
	''' </summary>
	Public Overridable Function GetRecordCountByIDDOKUMENTBROJDOKUMENTA(ByVal iDDOKUMENT As Int32, ByVal bROJDOKUMENTA As Int32) As Integer Implements IGKSTAVKADataAdapter.GetRecordCountByIDDOKUMENTBROJDOKUMENTA
		Return GetCount(New String() {"IDDOKUMENT", "BROJDOKUMENTA"}, New Object() {iDDOKUMENT, bROJDOKUMENTA})
	End Function

	Public Overridable Function FillByIDDOKUMENTBROJDOKUMENTA(ByVal dataSet As GKSTAVKADataSet, ByVal iDDOKUMENT As Int32, ByVal bROJDOKUMENTA As Int32) As Integer Implements IGKSTAVKADataAdapter.FillByIDDOKUMENTBROJDOKUMENTA
		If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillByIDDOKUMENTBROJDOKUMENTA", FillMethod.FillBy, New String() {"IDDOKUMENT", "BROJDOKUMENTA"}, New Object() {iDDOKUMENT, bROJDOKUMENTA}) Then
			LoadRows(dataSet, New String() {"IDDOKUMENT", "BROJDOKUMENTA"}, New Object() {iDDOKUMENT, bROJDOKUMENTA}, 0, -1)
			EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillByIDDOKUMENTBROJDOKUMENTA", FillMethod.FillBy, New String() {"IDDOKUMENT", "BROJDOKUMENTA"}, New Object() {iDDOKUMENT, bROJDOKUMENTA}, Configuration.Cache.PrettyOften)
		End If
		Return 0
	End Function

	Public Overridable Function FillPageByIDDOKUMENTBROJDOKUMENTA(ByVal dataSet As GKSTAVKADataSet, ByVal iDDOKUMENT As Int32, ByVal bROJDOKUMENTA As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IGKSTAVKADataAdapter.FillPageByIDDOKUMENTBROJDOKUMENTA
		If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillPageByIDDOKUMENTBROJDOKUMENTA", FillMethod.FillPageBy, New String() {"IDDOKUMENT", "BROJDOKUMENTA"}, New Object() {iDDOKUMENT, bROJDOKUMENTA}, startRow, maxRows) Then
			LoadRows(dataSet, New String() {"IDDOKUMENT", "BROJDOKUMENTA"}, New Object() {iDDOKUMENT, bROJDOKUMENTA}, startRow, maxRows)
			EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillPageByIDDOKUMENTBROJDOKUMENTA", FillMethod.FillPageBy, New String() {"IDDOKUMENT", "BROJDOKUMENTA"}, New Object() {iDDOKUMENT, bROJDOKUMENTA}, startRow, maxRows, Configuration.Cache.PrettyOften)
		End If
		Return 0
	End Function

	Public Overridable Function GetRecordCountByIDDOKUMENT(ByVal iDDOKUMENT As Int32) As Integer Implements IGKSTAVKADataAdapter.GetRecordCountByIDDOKUMENT
		Return GetCount(New String() {"IDDOKUMENT"}, New Object() {iDDOKUMENT})
	End Function

	Public Overridable Function FillByIDDOKUMENT(ByVal dataSet As GKSTAVKADataSet, ByVal iDDOKUMENT As Int32) As Integer Implements IGKSTAVKADataAdapter.FillByIDDOKUMENT
		If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillByIDDOKUMENT", FillMethod.FillBy, New String() {"IDDOKUMENT"}, New Object() {iDDOKUMENT}) Then
			LoadRows(dataSet, New String() {"IDDOKUMENT"}, New Object() {iDDOKUMENT}, 0, -1)
			EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillByIDDOKUMENT", FillMethod.FillBy, New String() {"IDDOKUMENT"}, New Object() {iDDOKUMENT}, Configuration.Cache.PrettyOften)
		End If
		Return 0
	End Function

	Public Overridable Function FillPageByIDDOKUMENT(ByVal dataSet As GKSTAVKADataSet, ByVal iDDOKUMENT As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IGKSTAVKADataAdapter.FillPageByIDDOKUMENT
		If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillPageByIDDOKUMENT", FillMethod.FillPageBy, New String() {"IDDOKUMENT"}, New Object() {iDDOKUMENT}, startRow, maxRows) Then
			LoadRows(dataSet, New String() {"IDDOKUMENT"}, New Object() {iDDOKUMENT}, startRow, maxRows)
			EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillPageByIDDOKUMENT", FillMethod.FillPageBy, New String() {"IDDOKUMENT"}, New Object() {iDDOKUMENT}, startRow, maxRows, Configuration.Cache.PrettyOften)
		End If
		Return 0
	End Function

	''' <summary>
	''' BROJSTAVKE is filtered on its own here. Rows from different documents that share the same
	''' item number are all returned.
	''' </summary>
	Public Overridable Function GetRecordCountByBROJSTAVKE(ByVal bROJSTAVKE As Int32) As Integer Implements IGKSTAVKADataAdapter.GetRecordCountByBROJSTAVKE
		Return GetCount(New String() {"BROJSTAVKE"}, New Object() {bROJSTAVKE})
	End Function

	Public Overridable Function FillByBROJSTAVKE(ByVal dataSet As GKSTAVKADataSet, ByVal bROJSTAVKE As Int32) As Integer Implements IGKSTAVKADataAdapter.FillByBROJSTAVKE
		If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillByBROJSTAVKE", FillMethod.FillBy, New String() {"BROJSTAVKE"}, New Object() {bROJSTAVKE}) Then
			LoadRows(dataSet, New String() {"BROJSTAVKE"}, New Object() {bROJSTAVKE}, 0, -1)
			EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillByBROJSTAVKE", FillMethod.FillBy, New String() {"BROJSTAVKE"}, New Object() {bROJSTAVKE}, Configuration.Cache.PrettyOften)
		End If
		Return 0
	End Function

	Public Overridable Function FillPageByBROJSTAVKE(ByVal dataSet As GKSTAVKADataSet, ByVal bROJSTAVKE As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IGKSTAVKADataAdapter.FillPageByBROJSTAVKE
		If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillPageByBROJSTAVKE", FillMethod.FillPageBy, New String() {"BROJSTAVKE"}, New Object() {bROJSTAVKE}, startRow, maxRows) Then
			LoadRows(dataSet, New String() {"BROJSTAVKE"}, New Object() {bROJSTAVKE}, startRow, maxRows)
			EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillPageByBROJSTAVKE", FillMethod.FillPageBy, New String() {"BROJSTAVKE"}, New Object() {bROJSTAVKE}, startRow, maxRows, Configuration.Cache.PrettyOften)
		End If
		Return 0
	End Function

	''' <summary>
	''' GODINA is a string while the other two filters are integers. All three must match for a row
	''' to be counted.
	''' </summary>
	Public Overridable Function GetRecordCountByGODINAIDDOKUMENTBROJDOKUMENTA(ByVal gODINA As String, ByVal iDDOKUMENT As Int32, ByVal bROJDOKUMENTA As Int32) As Integer Implements IGKSTAVKADataAdapter.GetRecordCountByGODINAIDDOKUMENTBROJDOKUMENTA
		Return GetCount(New String() {"GODINA", "IDDOKUMENT", "BROJDOKUMENTA"}, New Object() {gODINA, iDDOKUMENT, bROJDOKUMENTA})
	End Function

	Public Overridable Function FillByGODINAIDDOKUMENTBROJDOKUMENTA(ByVal dataSet As GKSTAVKADataSet, ByVal gODINA As String, ByVal iDDOKUMENT As Int32, ByVal bROJDOKUMENTA As Int32) As Integer Implements IGKSTAVKADataAdapter.FillByGODINAIDDOKUMENTBROJDOKUMENTA
		If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillByGODINAIDDOKUMENTBROJDOKUMENTA", FillMethod.FillBy, New String() {"GODINA", "IDDOKUMENT", "BROJDOKUMENTA"}, New Object() {gODINA, iDDOKUMENT, bROJDOKUMENTA}) Then
			LoadRows(dataSet, New String() {"GODINA", "IDDOKUMENT", "BROJDOKUMENTA"}, New Object() {gODINA, iDDOKUMENT, bROJDOKUMENTA}, 0, -1)
			EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillByGODINAIDDOKUMENTBROJDOKUMENTA", FillMethod.FillBy, New String() {"GODINA", "IDDOKUMENT", "BROJDOKUMENTA"}, New Object() {gODINA, iDDOKUMENT, bROJDOKUMENTA}, Configuration.Cache.PrettyOften)
		End If
		Return 0
	End Function

	Public Overridable Function FillPageByGODINAIDDOKUMENTBROJDOKUMENTA(ByVal dataSet As GKSTAVKADataSet, ByVal gODINA As String, ByVal iDDOKUMENT As Int32, ByVal bROJDOKUMENTA As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IGKSTAVKADataAdapter.FillPageByGODINAIDDOKUMENTBROJDOKUMENTA
		If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillPageByGODINAIDDOKUMENTBROJDOKUMENTA", FillMethod.FillPageBy, New String() {"GODINA", "IDDOKUMENT", "BROJDOKUMENTA"}, New Object() {gODINA, iDDOKUMENT, bROJDOKUMENTA}, startRow, maxRows) Then
			LoadRows(dataSet, New String() {"GODINA", "IDDOKUMENT", "BROJDOKUMENTA"}, New Object() {gODINA, iDDOKUMENT, bROJDOKUMENTA}, startRow, maxRows)
			EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillPageByGODINAIDDOKUMENTBROJDOKUMENTA", FillMethod.FillPageBy, New String() {"GODINA", "IDDOKUMENT", "BROJDOKUMENTA"}, New Object() {gODINA, iDDOKUMENT, bROJDOKUMENTA}, startRow, maxRows, Configuration.Cache.PrettyOften)
		End If
		Return 0
	End Function

	Public Overridable Function GetRecordCountByGODINAIDDOKUMENT(ByVal gODINA As String, ByVal iDDOKUMENT As Int32) As Integer Implements IGKSTAVKADataAdapter.GetRecordCountByGODINAIDDOKUMENT
		Return GetCount(New String() {"GODINA", "IDDOKUMENT"}, New Object() {gODINA, iDDOKUMENT})
	End Function

	Public Overridable Function FillByGODINAIDDOKUMENT(ByVal dataSet As GKSTAVKADataSet, ByVal gODINA As String, ByVal iDDOKUMENT As Int32) As Integer Implements IGKSTAVKADataAdapter.FillByGODINAIDDOKUMENT
		If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillByGODINAIDDOKUMENT", FillMethod.FillBy, New String() {"GODINA", "IDDOKUMENT"}, New Object() {gODINA, iDDOKUMENT}) Then
			LoadRows(dataSet, New String() {"GODINA", "IDDOKUMENT"}, New Object() {gODINA, iDDOKUMENT}, 0, -1)
			EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillByGODINAIDDOKUMENT", FillMethod.FillBy, New String() {"GODINA", "IDDOKUMENT"}, New Object() {gODINA, iDDOKUMENT}, Configuration.Cache.PrettyOften)
		End If
		Return 0
	End Function

	Public Overridable Function FillPageByGODINAIDDOKUMENT(ByVal dataSet As GKSTAVKADataSet, ByVal gODINA As String, ByVal iDDOKUMENT As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IGKSTAVKADataAdapter.FillPageByGODINAIDDOKUMENT
		If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillPageByGODINAIDDOKUMENT", FillMethod.FillPageBy, New String() {"GODINA", "IDDOKUMENT"}, New Object() {gODINA, iDDOKUMENT}, startRow, maxRows) Then
			LoadRows(dataSet, New String() {"GODINA", "IDDOKUMENT"}, New Object() {gODINA, iDDOKUMENT}, startRow, maxRows)
			EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillPageByGODINAIDDOKUMENT", FillMethod.FillPageBy, New String() {"GODINA", "IDDOKUMENT"}, New Object() {gODINA, iDDOKUMENT}, startRow, maxRows, Configuration.Cache.PrettyOften)
		End If
		Return 0
	End Function

	Public Overridable Function GetRecordCountByGODINA(ByVal gODINA As String) As Integer Implements IGKSTAVKADataAdapter.GetRecordCountByGODINA
		Return GetCount(New String() {"GODINA"}, New Object() {gODINA})
	End Function

	Public Overridable Function FillByGODINA(ByVal dataSet As GKSTAVKADataSet, ByVal gODINA As String) As Integer Implements IGKSTAVKADataAdapter.FillByGODINA
		If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillByGODINA", FillMethod.FillBy, New String() {"GODINA"}, New Object() {gODINA}) Then
			LoadRows(dataSet, New String() {"GODINA"}, New Object() {gODINA}, 0, -1)
			EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillByGODINA", FillMethod.FillBy, New String() {"GODINA"}, New Object() {gODINA}, Configuration.Cache.PrettyOften)
		End If
		Return 0
	End Function

	''' <summary>
	''' The last filtered page method. Each filter combination has a count, a full fill and a paged
	''' fill, and all of them share LoadRows and GetCount.
	''' </summary>
	Public Overridable Function FillPageByGODINA(ByVal dataSet As GKSTAVKADataSet, ByVal gODINA As String, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IGKSTAVKADataAdapter.FillPageByGODINA
		If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillPageByGODINA", FillMethod.FillPageBy, New String() {"GODINA"}, New Object() {gODINA}, startRow, maxRows) Then
			LoadRows(dataSet, New String() {"GODINA"}, New Object() {gODINA}, startRow, maxRows)
			EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillPageByGODINA", FillMethod.FillPageBy, New String() {"GODINA"}, New Object() {gODINA}, startRow, maxRows, Configuration.Cache.PrettyOften)
		End If
		Return 0
	End Function

	''' <summary>
	''' All changed rows are written in one transaction; any exception rolls back every row and leaves
	''' the row states as they were. The cache learns of the changes before they are accepted.
	''' </summary>
	Public Overridable Function Update(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Update, IGKSTAVKADataAdapter.Update
		' This must run before resourceManager is used in the Nothing check below, and before
		' dsDefault is asked for a connection.
		InitializeMembers()
		Dim typedSet As GKSTAVKADataSet = CType(dataSet, GKSTAVKADataSet)
		' CType turns Nothing into Nothing, while a data set of another type already throws
		' InvalidCastException in the line above, so only a missing argument reaches this check.
		If typedSet Is Nothing Then
			Throw New ArgumentException(resourceManager.GetString("nulldset"))
		End If
		' The connection is tied to daCurrentTransaction, which may be the caller's, the thread's,
		' or Nothing.
		Dim connDefault As ReadWriteConnection = dsDefault.GetReadWriteConnection(daCurrentTransaction)
		Try
			connDefault.BeginTransaction()
			' DataTable.Rows still holds rows marked Deleted until AcceptChanges runs, which is
			' how deletions reach WriteRow. Only the GKSTAVKA table of the set is written.
			For Each row As DataRow In typedSet.GKSTAVKA.Rows
				If Helpers.IsRowChanged(row) Then
					WriteRow(connDefault, row)
				End If
			Next
			' The cache update and AcceptChanges follow Commit, so neither runs when a write
			' fails.
			connDefault.Commit()
			EnterpriseLibrary.Instance.GetCache.Update(typedSet, Configuration.Cache.PrettyOften)
			dataSet.AcceptChanges()
		Catch
			connDefault.Rollback()
			' The original exception is rethrown after the rollback, keeping its type (for example
			' DuplicateKeyException or DataChangedException from WriteRow).
			Throw
		Finally
			' Runs on success and failure alike and disposes the store created by
			' InitializeMembers at the top.
			Cleanup()
		End Try
		' Returns 0 regardless of how many rows were written.
		Return 0
	End Function

#End Region

	''' <summary>
	''' Writes one added, changed or deleted row; a row that is gone or a key that is taken fails
	''' the whole update.
	''' </summary>
	Private Sub WriteRow(ByVal connDefault As ReadWriteConnection, ByVal row As DataRow)
		Dim command As ReadWriteCommand
		' The statement depends only on the row state. Unchanged rows never get here, because
		' Update filters them out first.
		Select Case row.RowState
			Case DataRowState.Added
				command = connDefault.GetCommand("INSERT INTO [GKSTAVKA] ([IDGKSTAVKA], [BROJDOKUMENTA], [BROJSTAVKE], [DATUMDOKUMENTA], [DATUMDVO], [DATUMPRIJAVE], [DATUMVALUTE], [DUGUJE], [GODINA], [IDDOKUMENT], [IDKONTO], [IDMJESTOTROSKA], [IDORGJED], [IDPARTNER], [OPIS], [ORIGINALNIDOKUMENT], [POTRAZUJE], [STATUSGK], [ZATVORENIIZNOS]) VALUES (@IDGKSTAVKA, @BROJDOKUMENTA, @BROJSTAVKE, @DATUMDOKUMENTA, @DATUMDVO, @DATUMPRIJAVE, @DATUMVALUTE, @DUGUJE, @GODINA, @IDDOKUMENT, @IDKONTO, @IDMJESTOTROSKA, @IDORGJED, @IDPARTNER, @OPIS, @ORIGINALNIDOKUMENT, @POTRAZUJE, @STATUSGK, @ZATVORENIIZNOS)", False)
			Case DataRowState.Modified
				command = connDefault.GetCommand("UPDATE [GKSTAVKA] SET [BROJDOKUMENTA] = @BROJDOKUMENTA, [BROJSTAVKE] = @BROJSTAVKE, [DATUMDOKUMENTA] = @DATUMDOKUMENTA, [DATUMDVO] = @DATUMDVO, [DATUMPRIJAVE] = @DATUMPRIJAVE, [DATUMVALUTE] = @DATUMVALUTE, [DUGUJE] = @DUGUJE, [GODINA] = @GODINA, [IDDOKUMENT] = @IDDOKUMENT, [IDKONTO] = @IDKONTO, [IDMJESTOTROSKA] = @IDMJESTOTROSKA, [IDORGJED] = @IDORGJED, [IDPARTNER] = @IDPARTNER, [OPIS] = @OPIS, [ORIGINALNIDOKUMENT] = @ORIGINALNIDOKUMENT, [POTRAZUJE] = @POTRAZUJE, [STATUSGK] = @STATUSGK, [ZATVORENIIZNOS] = @ZATVORENIIZNOS WHERE [IDGKSTAVKA] = @IDGKSTAVKA", False)
			' Deleted rows take this branch, and so does any other state that Helpers.IsRowChanged
			' lets through.
			Case Else
				command = connDefault.GetCommand("DELETE FROM [GKSTAVKA] WHERE [IDGKSTAVKA] = @IDGKSTAVKA", False)
		End Select
		If row.RowState = DataRowState.Deleted Then
			' A deleted row's current values cannot be read (DataRow throws
			' DeletedRowInaccessibleException), so the key comes from the Original version.
			command.IDbCommand.Parameters.Add(New SqlParameter("@IDGKSTAVKA", row("IDGKSTAVKA", DataRowVersion.Original)))
		Else
			' For insert and update, all nineteen columns are bound from their current values. The
			' UPDATE finds its row by the current IDGKSTAVKA, so a row whose key was edited is
			' looked up under its new key. The INSERT supplies IDGKSTAVKA from the row, so the key
			' must already be set before the row is saved.
			For Each column As String In New String() {"IDGKSTAVKA", "BROJDOKUMENTA", "BROJSTAVKE", "DATUMDOKUMENTA", "DATUMDVO", "DATUMPRIJAVE", "DATUMVALUTE", "DUGUJE", "GODINA", "IDDOKUMENT", "IDKONTO", "IDMJESTOTROSKA", "IDORGJED", "IDPARTNER", "OPIS", "ORIGINALNIDOKUMENT", "POTRAZUJE", "STATUSGK", "ZATVORENIIZNOS"}
				command.IDbCommand.Parameters.Add(New SqlParameter("@" & column, row(column)))
			Next
		End If
		' Zero affected rows means the key was taken on insert (DupKey) or the row was not found
		' for update or delete. Either exception propagates out of Update and causes its rollback.
		If command.ExecuteStmt() = 0 Then
			If command.DupKey Then
				Throw New Vallevan.DuplicateKeyException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("noupdate"), "GKSTAVKA"))
			End If
			Throw New Vallevan.DataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "GKSTAVKA"))
		End If
	End Sub

	''' <summary>
	''' The WHERE condition for the given columns, each compared with the parameter of its name.
	''' </summary>
	Private Shared Function Condition(ByVal names As String()) As String
		' An empty names array gives a zero-length parts array and an empty string. Callers only
		' call this when there is at least one name.
		Dim parts(names.Length - 1) As String
		For i As Integer = 0 To names.Length - 1
			' Column names are inserted into the SQL text, and only values travel as parameters.
			' For example, {"GODINA", "IDDOKUMENT"} gives "T1.[GODINA] = @GODINA AND
			' T1.[IDDOKUMENT] = @IDDOKUMENT".
			parts(i) = "T1.[" & names(i) & "] = @" & names(i)
		Next
		Return String.Join(" AND ", parts)
	End Function

	Private Function GetCount(ByVal names As String(), ByVal values As Object()) As Integer
		InitializeMembers()
		Dim connection As ReadOnlyConnection = Nothing
		Dim reader As IDataReader = Nothing
		Try
			Dim sql As String = "SELECT COUNT(*) FROM [GKSTAVKA] T1 (NOLOCK)"
			' With no names, the count covers the whole table.
			If names.Length > 0 Then sql &= " WHERE " & Condition(names)
			connection = dsDefault.GetReadOnlyConnection()
			Dim command As ReadOnlyCommand = connection.GetCommand(sql, False)
			AddParameters(command, names, values)
			reader = command.FetchData()
			Dim recordCount As Integer = 0
			' If the query returns no row or a Null value, the count stays 0.
			If command.HasMoreRows AndAlso Not reader.IsDBNull(0) Then recordCount = Convert.ToInt32(reader.GetValue(0))
			Return recordCount
		Finally
			' The reader is closed before the connection is handed back, and the store is disposed
			' last, on every path out of the Try.
			If reader IsNot Nothing Then reader.Close()
			dsDefault.CloseConnection(connection)
			Cleanup()
		End Try
	End Function

	Private Shared Sub AddParameters(ByVal command As ReadOnlyCommand, ByVal names As String(), ByVal values As Object())
		For i As Integer = 0 To names.Length - 1
			' Each value is paired with the name at the same index. A values array shorter than
			' names throws IndexOutOfRangeException.
			command.IDbCommand.Parameters.Add(New SqlParameter("@" & names(i), values(i)))
		Next
	End Sub

	''' <summary>
	''' Loads the rows that match, in key order: startRow rows are skipped through the TOP subquery
	''' and at most maxRows read (all when negative). Rows already in the table are refreshed, and
	''' the loaded rows are left unchanged. Returns the number of rows read.
	''' </summary>
	Private Function LoadRows(ByVal dataSet As GKSTAVKADataSet, ByVal names As String(), ByVal values As Object(), ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
		' Every public fill reaches the database only through here, so this is where the store and
		' transaction are set up for reads.
		InitializeMembers()
		Try
			Dim sql As String = SelectList
			Dim filter As String = ""
			If names.Length > 0 Then filter = Condition(names)
			' A negative maxRows adds no TOP, and every matching row is read. A maxRows of 0 gives
			' TOP 0, and no rows are read.
			If maxRows >= 0 Then sql = sql.Replace("SELECT ", "SELECT TOP " & maxRows.ToString(CultureInfo.InvariantCulture) & " ")
			If startRow > 0 Then
				' For example, startRow 20, maxRows 10 and the filter GODINA give: SELECT TOP 10
				' ... WHERE T1.[GODINA] = @GODINA AND T1.[IDGKSTAVKA] NOT IN (SELECT TOP 20
				' T1.[IDGKSTAVKA] ... WHERE T1.[GODINA] = @GODINA ORDER BY T1.[IDGKSTAVKA]) ORDER
				' BY T1.[IDGKSTAVKA]. The subquery reuses the same parameter names, so one set of
				' parameters serves both. A startRow of 0 or less skips nothing.
				Dim skipped As String = "SELECT TOP " & startRow.ToString(CultureInfo.InvariantCulture) & " T1.[IDGKSTAVKA] FROM [GKSTAVKA] T1 (NOLOCK)"
				If filter.Length > 0 Then skipped &= " WHERE " & filter
				skipped &= " ORDER BY T1.[IDGKSTAVKA]"
				filter = If(filter.Length > 0, filter & " AND ", "") & "T1.[IDGKSTAVKA] NOT IN (" & skipped & ")"
			End If
			If filter.Length > 0 Then sql &= " WHERE " & filter
			' Both the outer query and the skip subquery order by IDGKSTAVKA. This shared order is
			' what makes NOT IN skip exactly the earlier rows.
			sql &= " ORDER BY T1.[IDGKSTAVKA]"
			Dim connection As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
			Dim command As ReadOnlyCommand = connection.GetCommand(sql, False)
			AddParameters(command, names, values)
			Dim reader As IDataReader = command.FetchData()
			Dim table As DataTable = dataSet.GKSTAVKA
			Dim rowCount As Integer = 0
			' One buffer is reused for every row, sized to the query's column count, 27 with the
			' current SelectList.
			Dim rowValues(reader.FieldCount - 1) As Object
			' The loop reads the current row before calling Read. It therefore expects FetchData
			' to leave the reader on the first row with HasMoreRows already set.
			Do While command.HasMoreRows
				reader.GetValues(rowValues)
				' The new row is never added to the table. It only gathers values by column name,
				' so every column the query returns must exist in the GKSTAVKA DataTable, and
				' columns it does not return keep their defaults.
				Dim row As DataRow = table.NewRow()
				For i As Integer = 0 To rowValues.Length - 1
					row(reader.GetName(i)) = rowValues(i)
				Next
				' LoadDataRow updates the row with the same primary key if there is one, and adds
				' a row otherwise. With True it accepts the changes, so loaded rows are Unchanged
				' and a later Update will not write them back.
				table.LoadDataRow(row.ItemArray, True)
				rowCount += 1
				command.HasMoreRows = reader.Read()
			Loop
			reader.Close()
			' The reader and connection are released only on this path. The Finally below disposes
			' the store in every case.
			dsDefault.CloseConnection(connection)
			Return rowCount
		Finally
			Cleanup()
		End Try
	End Function

End Class
