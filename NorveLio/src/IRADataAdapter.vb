' Reads and writes the IRA table of an SQL Server database through a typed IRADataSet. The class
' is an IDataAdapter with extra keyed and paged fill methods and per-key record counts. Each
' public method calls InitializeMembers to reset state and open a DataStore, asks the shared cache
' first when filling, and disposes the store in Cleanup. The helpers pass data through instance
' fields, above all rowIRA: a Scan query or GetByPrimaryKey reads into rowIRA, and LoadDataIra or
' LoadTableIra moves it into the table, filling the DOKUMENT, TIPIRA and PARTNER lookup columns on
' the way. Update walks the changed rows in one transaction; for each row it snapshots the
' originals, validates foreign keys (except for deletes) and optimistic concurrency, raises
' IRAUpdating, runs the INSERT, UPDATE or DELETE and raises IRAUpdated. Option Strict Off permits
' the implicit narrowing conversions the code relies on, such as assigning a DataSet to the typed
' IRASet.
Option Strict Off
Option Explicit On

Imports Vallevan.Data
Imports Vallevan.Utils

''' <summary>
''' Implements both the standard IDataAdapter contract and IIRADataAdapter. Inheriting
''' MarshalByRefObject means remoting callers hold a proxy to one shared instance rather than a
''' copy. Every operation keeps its working state in instance fields such as rowIRA, the connections
''' and the snapshot of original values, so one instance serves one call at a time.
''' </summary>
Public Class IRADataAdapter
    Inherits System.MarshalByRefObject
    Implements System.Data.IDataAdapter
    Implements IIRADataAdapter


    ''' <summary>
    ''' Target dataset of the current call. InitializeMembers puts a fresh IRADataSet here, and the
    ''' Fill and Update methods replace it at once with the caller's dataset, so every helper adds
    ''' rows to, or reads rows from, the caller's IRA table.
    ''' </summary>
    Public IRASet As IRADataSet



    ''' <summary>
    ''' When set, this is passed to GetReadWriteConnection in Update. When it is Nothing at
    ''' Initialize time, the value in the thread's "_Vallevan_Transaction" data slot is taken
    ''' instead.
    ''' </summary>
    Public daCurrentTransaction As IDbTransaction
    'This property supports distributed transactions
    Public Property Transaction() As IDbTransaction
        Get
            Return daCurrentTransaction
        End Get
        Set(ByVal Value As IDbTransaction)
            daCurrentTransaction = Value
        End Set
    End Property

    'Singleton pattern for ResourceManager
    Private resourceManager As System.Resources.ResourceManager

    ''' <summary>
    ''' 1 when the last primary-key lookup or scan step produced a row, 0 otherwise. GetByPrimaryKey
    ''' and ScanLoadIra set it. LoadTableIra, LoadDataIra and FillByIDIRAIRAGODINAIDDOKUMENT read it
    ''' to decide whether a row is added, whether the load loop continues and whether the result is
    ''' cached.
    ''' </summary>
    Private RcdFound68 As Short
    ''' <summary>
    ''' True while Update handles a row whose RowState is Deleted. ReadRowIra sets it, and Update
    ''' reads it to send the row to Delete instead of UpdateIra.
    ''' </summary>
    Private _Gxremove As Boolean
    ''' <summary>
    ''' Scratch flag for CheckOptimisticConcurrencyIra. Once any compared column differs it stays
    ''' True, and the remaining comparison groups are skipped.
    ''' </summary>
    Private _Condition As Boolean


    ''' <summary>
    ''' The row that every private helper works on. The Fill methods seed it with key values, which
    ''' the Scan and lookup methods read as query parameters and then overwrite from the reader.
    ''' Update points it at each changed row in turn, or at a copy for deleted rows.
    ''' </summary>
    Public rowIRA As IRADataSet.IRARow

    'Connection components
    Private dsDefault As Vallevan.Data.DataStore

    ''' <summary>
    ''' Created lazily by GetFillParameters with empty values. Fill(IRADataSet) redirects to the
    ''' keyed load only after a caller has put a value into the first element.
    ''' </summary>
    Public fillDataParameters() As System.Data.SqlClient.SqlParameter

    ''' <summary>
    ''' Used only by the GetInternalRecordCountBy helpers. These fields are separate from the
    ''' Select5 set because each Scan method calls a count helper after opening connIRASelect5 and
    ''' before building its query. Sharing the fields would overwrite the open scan connection.
    ''' </summary>
    Private connIRASelect1 As ReadOnlyConnection
    Private cmIRASelect1 As ReadOnlyCommand
    Private IRASelect1 As IDataReader

    ''' <summary>
    ''' Used only by GetInternalRecordCount, which ScanStartIra calls the same way while
    ''' connIRASelect5 is already open.
    ''' </summary>
    Private connIRASelect2 As ReadOnlyConnection
    Private cmIRASelect2 As ReadOnlyCommand
    Private IRASelect2 As IDataReader

    ''' <summary>
    ''' Read-write connection that Update opens from daCurrentTransaction.
    ''' CheckOptimisticConcurrencyIra, InsertIra, UpdateIra and Delete run all their commands on it,
    ''' so they share the transaction begun in Update.
    ''' </summary>
    Private connDefault As ReadWriteConnection

    ''' <summary>
    ''' Scan connection, command and reader. A Scan method opens them, ScanLoadIra and ScanNextIra
    ''' read through them, and ScanEndIra closes the reader and the connection when LoadDataIra
    ''' finishes.
    ''' </summary>
    Private connIRASelect5 As ReadOnlyConnection

    Private cmIRASelect5 As ReadOnlyCommand
    Private IRASelect5 As IDataReader


    ''' <summary>
    ''' Statement kind of the current operation. ReadRowIra takes it from the row state, Delete
    ''' forces it to Delete, and loading sets it to Select. CheckOptimisticConcurrencyIra skips its
    ''' check when it is Insert, and AfterConfirmIra passes it to IRAUpdating handlers.
    ''' </summary>
    Private Gx_mode As StatementType
    ''' <summary>
    ''' Holds Gx_mode while GetByPrimaryKey and Delete switch it temporarily, so the mode in force
    ''' before the switch is restored afterwards.
    ''' </summary>
    Private sMode68 As StatementType

    ''' <summary>
    ''' IRAUpdating is raised before each INSERT, UPDATE or DELETE, and IRAUpdated after the
    ''' statement runs. Both fire inside the transaction opened by Update, so an exception from any
    ''' handler reaches Update's Catch and rolls back the whole batch.
    ''' </summary>
    Public Event IRAUpdated As IRAUpdateEventHandler
    Public Event IRAUpdating As IRAUpdateEventHandler

    ''' <summary>
    ''' SQL text that the Scan methods assemble for the paging case in effect. Initialize resets it
    ''' to an empty string.
    ''' </summary>
    Private scmdbuf As String

    ''' <summary>
    ''' Snapshot of the fifteen non-key columns, taken by ReadRowIra before a row is written.
    ''' CheckOptimisticConcurrencyIra compares these values with the row it re-reads under UPDLOCK.
    ''' IDIRA, IRAGODINA and IDDOKUMENT have no slot here because they are used to find the row.
    ''' </summary>
    Private m__NEPODLEZEOriginal As Object
    Private m__IZVOZOriginal As Object
    Private m__OSTALOOriginal As Object
    Private m__OSNOVICAZA0Original As Object
    Private m__POREZNIOSNOVICAOriginal As Object
    Private m__POREZNIPOREZOriginal As Object
    Private m__KRAJNJAOSNOVICAOriginal As Object
    Private m__KRAJNJAPOREZOriginal As Object
    Private m__UKUPNOIRAOriginal As Object
    Private m__DVOIRAOriginal As Object
    Private m__VALUTAIRAOriginal As Object
    Private m__napomenairaOriginal As Object
    Private m__datumiraOriginal As Object
    Private m__IDTIPIRAOriginal As Object
    Private m__IDPARTNEROriginal As Object

    ''' <summary>
    ''' Prepares the instance for one public call. It resets the working state, then creates the
    ''' DataStore that Cleanup disposes at the end of the call. Every entry point that reaches the
    ''' database runs it first, directly or through another overload, because the store from the
    ''' previous call has already been disposed.
    ''' </summary>
    Private Sub InitializeMembers()
        IRASet = New IRADataSet()
        Initialize()
        ' Created after Initialize, which does not use dsDefault. The connection string comes from
        ' Configuration, and the handler fixes the SQL Server dialect of every command built
        ' below.
        dsDefault = New Vallevan.Data.DataStore(New Vallevan.Data.SqlServerHandler(), Configuration.ConnectionString)
    End Sub

    ''' <summary>
    ''' Signature shared by the IRAUpdating and IRAUpdated events.
    ''' </summary>
    Public Delegate Sub IRAUpdateEventHandler(ByVal sender As Object, ByVal e As IRAEventArgs)

    ''' <summary>
    ''' Carries the row being written and its statement kind. The adapter builds a new instance for
    ''' each event and never reads it back, so assigning Row in a handler changes nothing. Editing
    ''' column values on the row object does matter for IRAUpdating on inserts and updates, because
    ''' the parameter values are read from rowIRA after that event.
    ''' </summary>
    Public Class IRAEventArgs
        Inherits EventArgs
        Public _statementType As StatementType
        Public _dataRow As IRADataSet.IRARow

        Public Sub New(ByVal row As IRADataSet.IRARow, ByVal statementType As StatementType)
            _dataRow = row
            _statementType = statementType
        End Sub

        Public ReadOnly Property StatementType() As StatementType
            Get
                Return _statementType
            End Get
        End Property

        Public Property Row() As IRADataSet.IRARow
            Get
                Return _dataRow
            End Get
            Set(ByVal Value As IRADataSet.IRARow)
                _dataRow = Value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Thrown by Fill(dataSet, iDIRA, iRAGODINA, iDDOKUMENT) when no row has the given key. The
    ''' four constructors follow the usual exception pattern. The protected one rebuilds an instance
    ''' during deserialization, as the Serializable attribute requires.
    ''' </summary>
    <Serializable()> _
    Public Class IRANotFoundException
        Inherits Vallevan.DataNotFoundException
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
    ''' Thrown by CheckExtendedTableIra before an insert or update when the row's IDDOKUMENT matches
    ''' no DOKUMENT row. Update then rolls back every row of the call.
    ''' </summary>
    <Serializable()> _
    Public Class DOKUMENTForeignKeyNotFoundException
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
    ''' Thrown by CheckExtendedTableIra when IDTIPIRA matches no TIPIRA row. This check runs only
    ''' after the DOKUMENT check has passed.
    ''' </summary>
    <Serializable()> _
    Public Class TIPIRAForeignKeyNotFoundException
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
    ''' Thrown by CheckExtendedTableIra when IDPARTNER matches no PARTNER row. This is the last of
    ''' the three reference checks.
    ''' </summary>
    <Serializable()> _
    Public Class PARTNERForeignKeyNotFoundException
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
    ''' Thrown by CheckOptimisticConcurrencyIra when the command reports the IRA row as locked while
    ''' it is being read under UPDLOCK.
    ''' </summary>
    <Serializable()> _
    Public Class IRADataLockedException
        Inherits Vallevan.DataLockedException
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
    ''' Thrown by CheckOptimisticConcurrencyIra when the stored row is gone, or when any compared
    ''' column differs from the snapshot taken in ReadRowIra.
    ''' </summary>
    <Serializable()> _
    Public Class IRADataChangedException
        Inherits Vallevan.DataChangedException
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
    ''' Thrown by InsertIra when the insert command reports a duplicate key.
    ''' </summary>
    <Serializable()> _
    Public Class IRADuplicateKeyException
        Inherits Vallevan.DuplicateKeyException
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

#Region " Implementation of System.Data.DataAdapter  "
    ''' <summary>
    ''' Fixed at Passthrough. The setter discards its value, and nothing in this class consults
    ''' table mappings.
    ''' </summary>
    Public Property MissingMappingAction() As System.Data.MissingMappingAction Implements System.Data.IDataAdapter.MissingMappingAction
        Get
            Return System.Data.MissingMappingAction.Passthrough
        End Get
        Set(ByVal Value As System.Data.MissingMappingAction)
        End Set
    End Property

    ''' <summary>
    ''' Fixed at Ignore. Assignments are discarded.
    ''' </summary>
    Public Property MissingSchemaAction() As System.Data.MissingSchemaAction Implements System.Data.IDataAdapter.MissingSchemaAction
        Get
            Return System.Data.MissingSchemaAction.Ignore
        End Get
        Set(ByVal Value As System.Data.MissingSchemaAction)
        End Set
    End Property

    ''' <summary>
    ''' Returns a new, empty collection on every read, so mappings added to it are not kept and Fill
    ''' never sees them.
    ''' </summary>
    Public ReadOnly Property TableMappings() As System.Data.ITableMappingCollection Implements System.Data.IDataAdapter.TableMappings
        Get
            Return New System.Data.Common.DataTableMappingCollection()
        End Get
    End Property

    ''' <summary>
    ''' Adds no schema. It returns the tables already in dataSet, whatever schemaType is. With an
    ''' empty dataset the upper bound is Count - 1 = -1, so a zero-length array comes back.
    ''' </summary>
    Public Overridable Function FillSchema(ByVal dataSet As System.Data.DataSet, ByVal schemaType As System.Data.SchemaType) As DataTable() Implements System.Data.IDataAdapter.FillSchema
        Dim dataTables(dataSet.Tables.Count - 1) As DataTable
        dataSet.Tables.CopyTo(dataTables, 0)
        Return dataTables
    End Function
#End Region

#Region "Public Fill methods"


    ''' <summary>
    ''' Reads the three key columns by name from the record and runs the keyed Fill, which throws
    ''' IRANotFoundException when nothing matches. A DBNull key value fails the CType conversion
    ''' with InvalidCastException before any query runs.
    ''' </summary>
    Public Overridable Overloads Function Fill(ByVal dataSet As IRADataSet, ByVal dataRecord As IDataRecord) As Integer
        Return Fill(dataSet, CType(dataRecord("IDIRA"), Integer), CType(dataRecord("IRAGODINA"), String), CType(dataRecord("IDDOKUMENT"), Integer))
    End Function


    ''' <summary>
    ''' Same as the IDataRecord overload, but for a DataRow. The row's table must contain columns
    ''' named IDIRA, IRAGODINA and IDDOKUMENT, or the indexer throws ArgumentException.
    ''' </summary>
    Public Overridable Overloads Function Fill(ByVal dataSet As IRADataSet, ByVal dataRecord As DataRow) As Integer
        Return Fill(dataSet, CType(dataRecord("IDIRA"), Integer), CType(dataRecord("IRAGODINA"), String), CType(dataRecord("IDDOKUMENT"), Integer))
    End Function


    ''' <summary>
    ''' Loads at most one row by its full three-part key and reports whether it was found. On a
    ''' cache miss, the key goes into a detached seed row, GetByPrimaryKey fills that row, and
    ''' LoadTableIra adds it to dataSet only when found.
    ''' </summary>
    Public Overridable Overloads Function FillByIDIRAIRAGODINAIDDOKUMENT(ByVal dataSet As IRADataSet, ByVal iDIRA As Integer, ByVal iRAGODINA As String, ByVal iDDOKUMENT As Integer) As Boolean Implements IIRADataAdapter.FillByIDIRAIRAGODINAIDDOKUMENT
        ' The cache is consulted with the method name, the FillByPrimaryKey kind, and the key
        ' columns and values. A hit skips InitializeMembers and the database entirely.
        If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillByIDIRAIRAGODINAIDDOKUMENT", Vallevan.Caching.FillMethod.FillByPrimaryKey, New String() {"IDIRA", "IRAGODINA", "IDDOKUMENT"}, New Object() {iDIRA, iRAGODINA, iDDOKUMENT}) Then
            InitializeMembers()
            IRASet = dataSet
            ' NewIRARow returns a row with the table's schema that is not yet in the table. The
            ' key values set on it become the parameters of the GetByPrimaryKey query.
            rowIRA = IRASet.IRA.NewIRARow
            rowIRA.IDIRA = iDIRA
            rowIRA.IRAGODINA = iRAGODINA
            rowIRA.IDDOKUMENT = iDDOKUMENT
            Try
                LoadTableIra()
                ' AcceptChanges covers the whole dataSet. Loaded rows become Unchanged, and any
                ' edits the caller already had pending in the same dataset are accepted too, so a
                ' later Update will not write them.
                dataSet.AcceptChanges()
                ' Only a found row is cached. A miss goes back to the database on the next call
                ' with the same key.
                If RcdFound68 <> 0 Then
                    EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillByIDIRAIRAGODINAIDDOKUMENT", Vallevan.Caching.FillMethod.FillByPrimaryKey, New String() {"IDIRA", "IRAGODINA", "IDDOKUMENT"}, New Object() {iDIRA, iRAGODINA, iDDOKUMENT}, Configuration.Cache.PrettyOften)
                End If
            Finally
                ' Runs even when the lookup throws, disposing the DataStore created by
                ' InitializeMembers.
                Cleanup()
            End Try
            If RcdFound68 <> 0 Then
                Return True
            End If
            Return False
        Else
            ' A cache hit counts as found.
            Return True
        End If
    End Function

    ''' <summary>
    ''' Turns a False result from the keyed fill into IRANotFoundException, whose message is the
    ''' "inex" resource formatted with the table name. When nothing is thrown the return value is 0,
    ''' not a row count.
    ''' </summary>
    Public Overridable Overloads Function Fill(ByVal dataSet As IRADataSet, ByVal iDIRA As Integer, ByVal iRAGODINA As String, ByVal iDDOKUMENT As Integer) As Integer Implements IIRADataAdapter.Fill
        If Not FillByIDIRAIRAGODINAIDDOKUMENT(dataSet, iDIRA, iRAGODINA, iDDOKUMENT) Then
            Throw New IRANotFoundException(String.Format(Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "IRA"))
        End If
        Return 0
    End Function

    'This method loads all records from a datatable
    Public Overridable Overloads Function Fill(ByVal dataSet As IRADataSet) As Integer Implements IIRADataAdapter.Fill
        'Accelerator for IDataRecord based data reader.
        If fillDataParameters IsNot Nothing AndAlso fillDataParameters(0).Value IsNot Nothing Then
            'Redirect to the fastest Fill method
            Fill(dataSet, Int32.Parse(fillDataParameters(0).Value.ToString), fillDataParameters(1).Value.ToString, Int32.Parse(fillDataParameters(2).Value.ToString))
            ' The redirect above bypasses the cache entry for the whole table and loads only the
            ' keyed row. All three parameter values must be set. A missing later value, or a
            ' non-numeric IDIRA or IDDOKUMENT, throws before any query runs, and a key with no record throws
            ' IRANotFoundException.
            Return 0
        End If
        ' Whole-table load. Without a cache hit, LoadChildIra(0, -1) reads every IRA row joined to
        ' its DOKUMENT, TIPIRA and PARTNER rows; -1 means no TOP clause and no fetch limit. The
        ' result is cached even when the table is empty.
        If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "Fill", Vallevan.Caching.FillMethod.Fill, New String() {}, New Object() {}) Then
            Try
                InitializeMembers()
                IRASet = dataSet
                LoadChildIra(0, -1)
                dataSet.AcceptChanges()
                EnterpriseLibrary.Instance.GetCache.Add(dataSet, "Fill", Vallevan.Caching.FillMethod.Fill, New String() {}, New Object() {}, Configuration.Cache.PrettyOften)
            Finally
                Cleanup()
            End Try
        End If
        Return 0

    End Function

    'Fills all IRASet rows using foreign key IDDOKUMENT
    Public Overridable Overloads Function FillByIDDOKUMENT(ByVal dataSet As IRADataSet, ByVal iDDOKUMENT As Integer) As Integer Implements IIRADataAdapter.FillByIDDOKUMENT
        ' Loads every IRA row with the given IDDOKUMENT. The value goes into a seed row that
        ' ScanByIDDOKUMENT reads as its parameter; the scan then overwrites that row with the
        ' first result, and LoadDataIra adds it. Unlike the primary-key fill, an empty result is
        ' cached too.
        If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillByIDDOKUMENT", Vallevan.Caching.FillMethod.FillBy, New String() {"IDDOKUMENT"}, New Object() {iDDOKUMENT}) Then
            InitializeMembers()
            IRASet = dataSet
            rowIRA = IRASet.IRA.NewIRARow
            rowIRA.IDDOKUMENT = iDDOKUMENT
            Try
                LoadByIDDOKUMENT(0, -1)
                dataSet.AcceptChanges()
                EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillByIDDOKUMENT", Vallevan.Caching.FillMethod.FillBy, New String() {"IDDOKUMENT"}, New Object() {iDDOKUMENT}, Configuration.Cache.PrettyOften)
            Finally
                Cleanup()
            End Try
        End If
        Return 0
    End Function

    'Fills a page of IRASet rows using foreign key IDDOKUMENT
    Public Overridable Overloads Function FillPageByIDDOKUMENT(ByVal dataSet As IRADataSet, ByVal iDDOKUMENT As Integer, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IIRADataAdapter.FillPageByIDDOKUMENT
        ' Like FillByIDDOKUMENT, but loads only the window of maxRows rows after skipping startRow
        ' rows in key order. startRow and maxRows are part of the cache key, so each page is
        ' cached separately. A negative maxRows loads every matching row and ignores startRow.
        If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillPageByIDDOKUMENT", Vallevan.Caching.FillMethod.FillPageBy, New String() {"IDDOKUMENT"}, New Object() {iDDOKUMENT}, startRow, maxRows) Then

            InitializeMembers()
            IRASet = dataSet
            rowIRA = IRASet.IRA.NewIRARow
            rowIRA.IDDOKUMENT = iDDOKUMENT
            Try
                LoadByIDDOKUMENT(startRow, maxRows)
                dataSet.AcceptChanges()
                EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillPageByIDDOKUMENT", Vallevan.Caching.FillMethod.FillPageBy, New String() {"IDDOKUMENT"}, New Object() {iDDOKUMENT}, startRow, maxRows, Configuration.Cache.PrettyOften)
            Finally
                Cleanup()
            End Try
        End If
        Return 0
    End Function

    'Returns the count of records using foreign key IDDOKUMENT
    Public Overridable Function GetRecordCountByIDDOKUMENT(ByVal iDDOKUMENT As Integer) As Integer Implements IIRADataAdapter.GetRecordCountByIDDOKUMENT
        ' Public wrapper that creates a DataStore for the count helper and disposes it afterwards.
        ' The count is not cached.
        InitializeMembers()
        Try
            Return GetInternalRecordCountByIDDOKUMENT(iDDOKUMENT)
        Finally
            Cleanup()
        End Try
    End Function

    'Returns the count of records using foreign key IDDOKUMENT
    Private Function GetInternalRecordCountByIDDOKUMENT(ByVal iDDOKUMENT As Integer) As Integer

        ' Counts IRA rows by IDDOKUMENT alone, without the joins the scans use. ScanByIDDOKUMENT
        ' calls this helper directly, inside the DataStore lifetime of its own caller, to size a
        ' page.
        connIRASelect1 = dsDefault.GetReadOnlyConnection
        Dim retVal As Integer
        IRASelect1 = Nothing
        Try
            cmIRASelect1 = connIRASelect1.GetCommand("SELECT COUNT(*) FROM [IRA] (NOLOCK) WHERE [IDDOKUMENT] = @IDDOKUMENT ", False)

            ' Parameters are added only when the command has none, and their values are then set
            ' by position. The order of the Add calls must therefore match the SetParameter
            ' indexes.
            If cmIRASelect1.IDbCommand.Parameters.Count = 0 Then
                cmIRASelect1.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDDOKUMENT", System.Data.SqlDbType.Int))
            End If
            cmIRASelect1.SetParameter(0, iDDOKUMENT)


            ' FetchData returns the reader already positioned on its first row; the scans also
            ' read columns straight after it. That is why no Read call comes before the column
            ' access below.
            IRASelect1 = cmIRASelect1.FetchData


            If IRASelect1.IsDBNull(0) Then
                ' Assigning Nothing to an Integer stores 0, so a NULL result would be reported as
                ' a count of zero.
                retVal = Nothing
            Else
                retVal = IRASelect1.GetInt32(0)
            End If

        Finally
            ' The reader is closed before the connection, and both closes run even if the query
            ' throws. The reader may still be Nothing when GetCommand or FetchData failed, hence
            ' the check.
            If Not IRASelect1 Is Nothing Then IRASelect1.Close()
            dsDefault.CloseConnection(connIRASelect1)
        End Try
        Return retVal
    End Function

    'Fills all IRASet rows using foreign key IRAGODINA
    Public Overridable Overloads Function FillByIRAGODINA(ByVal dataSet As IRADataSet, ByVal iRAGODINA As String) As Integer Implements IIRADataAdapter.FillByIRAGODINA
        ' Loads all rows with the given IRAGODINA, across every IDIRA and IDDOKUMENT, through
        ' ScanByIRAGODINA and LoadDataIra, and caches the result under the IRAGODINA value.
        If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillByIRAGODINA", Vallevan.Caching.FillMethod.FillBy, New String() {"IRAGODINA"}, New Object() {iRAGODINA}) Then
            InitializeMembers()
            IRASet = dataSet
            rowIRA = IRASet.IRA.NewIRARow
            rowIRA.IRAGODINA = iRAGODINA
            Try
                LoadByIRAGODINA(0, -1)
                dataSet.AcceptChanges()
                EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillByIRAGODINA", Vallevan.Caching.FillMethod.FillBy, New String() {"IRAGODINA"}, New Object() {iRAGODINA}, Configuration.Cache.PrettyOften)
            Finally
                Cleanup()
            End Try
        End If
        Return 0
    End Function

    'Fills a page of IRASet rows using foreign key IRAGODINA
    Public Overridable Overloads Function FillPageByIRAGODINA(ByVal dataSet As IRADataSet, ByVal iRAGODINA As String, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IIRADataAdapter.FillPageByIRAGODINA
        ' Paged form of FillByIRAGODINA. The window is taken after ordering by IDIRA, IRAGODINA
        ' and IDDOKUMENT; for example, startRow 10 with maxRows 10 loads the 11th to 20th matching
        ' rows.
        If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillPageByIRAGODINA", Vallevan.Caching.FillMethod.FillPageBy, New String() {"IRAGODINA"}, New Object() {iRAGODINA}, startRow, maxRows) Then

            InitializeMembers()
            IRASet = dataSet
            rowIRA = IRASet.IRA.NewIRARow
            rowIRA.IRAGODINA = iRAGODINA
            Try
                LoadByIRAGODINA(startRow, maxRows)
                dataSet.AcceptChanges()
                EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillPageByIRAGODINA", Vallevan.Caching.FillMethod.FillPageBy, New String() {"IRAGODINA"}, New Object() {iRAGODINA}, startRow, maxRows, Configuration.Cache.PrettyOften)
            Finally
                Cleanup()
            End Try
        End If
        Return 0
    End Function

    'Returns the count of records using foreign key IRAGODINA
    Public Overridable Function GetRecordCountByIRAGODINA(ByVal iRAGODINA As String) As Integer Implements IIRADataAdapter.GetRecordCountByIRAGODINA
        ' Wrapper around GetInternalRecordCountByIRAGODINA with its own DataStore lifetime.
        InitializeMembers()
        Try
            Return GetInternalRecordCountByIRAGODINA(iRAGODINA)
        Finally
            Cleanup()
        End Try
    End Function

    'Returns the count of records using foreign key IRAGODINA
    Private Function GetInternalRecordCountByIRAGODINA(ByVal iRAGODINA As String) As Integer

        connIRASelect1 = dsDefault.GetReadOnlyConnection
        Dim retVal As Integer
        IRASelect1 = Nothing
        Try
            cmIRASelect1 = connIRASelect1.GetCommand("SELECT COUNT(*) FROM [IRA] (NOLOCK) WHERE [IRAGODINA] = @IRAGODINA ", False)

            If cmIRASelect1.IDbCommand.Parameters.Count = 0 Then
                ' IRAGODINA is bound as NVarChar with size 4 here and in every other query, so the
                ' value the caller passes must fit that width.
                cmIRASelect1.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IRAGODINA", System.Data.SqlDbType.NVarChar, 4))
            End If
            cmIRASelect1.SetParameter(0, iRAGODINA)


            IRASelect1 = cmIRASelect1.FetchData


            If IRASelect1.IsDBNull(0) Then
                retVal = Nothing
            Else
                retVal = IRASelect1.GetInt32(0)
            End If

        Finally
            If Not IRASelect1 Is Nothing Then IRASelect1.Close()
            dsDefault.CloseConnection(connIRASelect1)
        End Try
        Return retVal
    End Function

    'Fills all IRASet rows using foreign key IDTIPIRA
    Public Overridable Overloads Function FillByIDTIPIRA(ByVal dataSet As IRADataSet, ByVal iDTIPIRA As Integer) As Integer Implements IIRADataAdapter.FillByIDTIPIRA
        ' Loads every row referencing the given IDTIPIRA. The seed row carries only IDTIPIRA;
        ' ScanLoadIra fills the rest from the first result.
        If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillByIDTIPIRA", Vallevan.Caching.FillMethod.FillBy, New String() {"IDTIPIRA"}, New Object() {iDTIPIRA}) Then
            InitializeMembers()
            IRASet = dataSet
            rowIRA = IRASet.IRA.NewIRARow
            rowIRA.IDTIPIRA = iDTIPIRA
            Try
                LoadByIDTIPIRA(0, -1)
                dataSet.AcceptChanges()
                EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillByIDTIPIRA", Vallevan.Caching.FillMethod.FillBy, New String() {"IDTIPIRA"}, New Object() {iDTIPIRA}, Configuration.Cache.PrettyOften)
            Finally
                Cleanup()
            End Try
        End If
        Return 0
    End Function

    'Fills a page of IRASet rows using foreign key IDTIPIRA
    Public Overridable Overloads Function FillPageByIDTIPIRA(ByVal dataSet As IRADataSet, ByVal iDTIPIRA As Integer, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IIRADataAdapter.FillPageByIDTIPIRA
        ' Paged form of FillByIDTIPIRA. It uses the same three-step TOP window as the other paged
        ' fills, sized by GetInternalRecordCountByIDTIPIRA.
        If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillPageByIDTIPIRA", Vallevan.Caching.FillMethod.FillPageBy, New String() {"IDTIPIRA"}, New Object() {iDTIPIRA}, startRow, maxRows) Then

            InitializeMembers()
            IRASet = dataSet
            rowIRA = IRASet.IRA.NewIRARow
            rowIRA.IDTIPIRA = iDTIPIRA
            Try
                LoadByIDTIPIRA(startRow, maxRows)
                dataSet.AcceptChanges()
                EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillPageByIDTIPIRA", Vallevan.Caching.FillMethod.FillPageBy, New String() {"IDTIPIRA"}, New Object() {iDTIPIRA}, startRow, maxRows, Configuration.Cache.PrettyOften)
            Finally
                Cleanup()
            End Try
        End If
        Return 0
    End Function

    'Returns the count of records using foreign key IDTIPIRA
    Public Overridable Function GetRecordCountByIDTIPIRA(ByVal iDTIPIRA As Integer) As Integer Implements IIRADataAdapter.GetRecordCountByIDTIPIRA
        InitializeMembers()
        Try
            Return GetInternalRecordCountByIDTIPIRA(iDTIPIRA)
        Finally
            Cleanup()
        End Try
    End Function

    'Returns the count of records using foreign key IDTIPIRA
    Private Function GetInternalRecordCountByIDTIPIRA(ByVal iDTIPIRA As Integer) As Integer

        connIRASelect1 = dsDefault.GetReadOnlyConnection
        Dim retVal As Integer
        IRASelect1 = Nothing
        Try
            cmIRASelect1 = connIRASelect1.GetCommand("SELECT COUNT(*) FROM [IRA] (NOLOCK) WHERE [IDTIPIRA] = @IDTIPIRA ", False)

            If cmIRASelect1.IDbCommand.Parameters.Count = 0 Then
                cmIRASelect1.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDTIPIRA", System.Data.SqlDbType.Int))
            End If
            cmIRASelect1.SetParameter(0, iDTIPIRA)


            IRASelect1 = cmIRASelect1.FetchData


            If IRASelect1.IsDBNull(0) Then
                retVal = Nothing
            Else
                retVal = IRASelect1.GetInt32(0)
            End If

        Finally
            If Not IRASelect1 Is Nothing Then IRASelect1.Close()
            dsDefault.CloseConnection(connIRASelect1)
        End Try
        Return retVal
    End Function

    'Fills all IRASet rows using foreign key IDPARTNER
    Public Overridable Overloads Function FillByIDPARTNER(ByVal dataSet As IRADataSet, ByVal iDPARTNER As Integer) As Integer Implements IIRADataAdapter.FillByIDPARTNER
        ' Loads every row referencing the given IDPARTNER, with NAZIVPARTNER filled from the
        ' PARTNER join and right-trimmed.
        If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillByIDPARTNER", Vallevan.Caching.FillMethod.FillBy, New String() {"IDPARTNER"}, New Object() {iDPARTNER}) Then
            InitializeMembers()
            IRASet = dataSet
            rowIRA = IRASet.IRA.NewIRARow
            rowIRA.IDPARTNER = iDPARTNER
            Try
                LoadByIDPARTNER(0, -1)
                dataSet.AcceptChanges()
                EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillByIDPARTNER", Vallevan.Caching.FillMethod.FillBy, New String() {"IDPARTNER"}, New Object() {iDPARTNER}, Configuration.Cache.PrettyOften)
            Finally
                Cleanup()
            End Try
        End If
        Return 0
    End Function

    'Fills a page of IRASet rows using foreign key IDPARTNER
    Public Overridable Overloads Function FillPageByIDPARTNER(ByVal dataSet As IRADataSet, ByVal iDPARTNER As Integer, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IIRADataAdapter.FillPageByIDPARTNER
        ' Paged form of FillByIDPARTNER. startRow and maxRows are part of the cache key.
        If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillPageByIDPARTNER", Vallevan.Caching.FillMethod.FillPageBy, New String() {"IDPARTNER"}, New Object() {iDPARTNER}, startRow, maxRows) Then

            InitializeMembers()
            IRASet = dataSet
            rowIRA = IRASet.IRA.NewIRARow
            rowIRA.IDPARTNER = iDPARTNER
            Try
                LoadByIDPARTNER(startRow, maxRows)
                dataSet.AcceptChanges()
                EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillPageByIDPARTNER", Vallevan.Caching.FillMethod.FillPageBy, New String() {"IDPARTNER"}, New Object() {iDPARTNER}, startRow, maxRows, Configuration.Cache.PrettyOften)
            Finally
                Cleanup()
            End Try
        End If
        Return 0
    End Function

    'Returns the count of records using foreign key IDPARTNER
    Public Overridable Function GetRecordCountByIDPARTNER(ByVal iDPARTNER As Integer) As Integer Implements IIRADataAdapter.GetRecordCountByIDPARTNER
        InitializeMembers()
        Try
            Return GetInternalRecordCountByIDPARTNER(iDPARTNER)
        Finally
            Cleanup()
        End Try
    End Function

    'Returns the count of records using foreign key IDPARTNER
    Private Function GetInternalRecordCountByIDPARTNER(ByVal iDPARTNER As Integer) As Integer

        connIRASelect1 = dsDefault.GetReadOnlyConnection
        Dim retVal As Integer
        IRASelect1 = Nothing
        Try
            cmIRASelect1 = connIRASelect1.GetCommand("SELECT COUNT(*) FROM [IRA] (NOLOCK) WHERE [IDPARTNER] = @IDPARTNER ", False)

            If cmIRASelect1.IDbCommand.Parameters.Count = 0 Then
                cmIRASelect1.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDPARTNER", System.Data.SqlDbType.Int))
            End If
            cmIRASelect1.SetParameter(0, iDPARTNER)


            IRASelect1 = cmIRASelect1.FetchData


            If IRASelect1.IsDBNull(0) Then
                retVal = Nothing
            Else
                retVal = IRASelect1.GetInt32(0)
            End If

        Finally
            If Not IRASelect1 Is Nothing Then IRASelect1.Close()
            dsDefault.CloseConnection(connIRASelect1)
        End Try
        Return retVal
    End Function

    'Fills all IRASet rows using primary key index IDIRA
    Public Overridable Overloads Function FillByIDIRA(ByVal dataSet As IRADataSet, ByVal iDIRA As Integer) As Integer Implements IIRADataAdapter.FillByIDIRA
        ' IDIRA is only one of the three key columns, so several rows can match: for example, the
        ' same IDIRA under two IRAGODINA values gives two rows.
        If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillByIDIRA", Vallevan.Caching.FillMethod.FillBy, New String() {"IDIRA"}, New Object() {iDIRA}) Then
            InitializeMembers()
            IRASet = dataSet
            rowIRA = IRASet.IRA.NewIRARow
            rowIRA.IDIRA = iDIRA
            Try
                LoadByIDIRA(0, -1)
                dataSet.AcceptChanges()
                EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillByIDIRA", Vallevan.Caching.FillMethod.FillBy, New String() {"IDIRA"}, New Object() {iDIRA}, Configuration.Cache.PrettyOften)
            Finally
                Cleanup()
            End Try
        End If
        Return 0
    End Function

    'Fills a page of IRASet rows using primary key index IDIRA
    Public Overridable Overloads Function FillPageByIDIRA(ByVal dataSet As IRADataSet, ByVal iDIRA As Integer, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IIRADataAdapter.FillPageByIDIRA
        ' Paged form of FillByIDIRA, sized by GetInternalRecordCountByIDIRA.
        If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillPageByIDIRA", Vallevan.Caching.FillMethod.FillPageBy, New String() {"IDIRA"}, New Object() {iDIRA}, startRow, maxRows) Then

            InitializeMembers()
            IRASet = dataSet
            rowIRA = IRASet.IRA.NewIRARow
            rowIRA.IDIRA = iDIRA
            Try
                LoadByIDIRA(startRow, maxRows)
                dataSet.AcceptChanges()
                EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillPageByIDIRA", Vallevan.Caching.FillMethod.FillPageBy, New String() {"IDIRA"}, New Object() {iDIRA}, startRow, maxRows, Configuration.Cache.PrettyOften)
            Finally
                Cleanup()
            End Try
        End If
        Return 0
    End Function

    'Returns the count of records using primary key index IDIRA
    Public Overridable Function GetRecordCountByIDIRA(ByVal iDIRA As Integer) As Integer Implements IIRADataAdapter.GetRecordCountByIDIRA
        InitializeMembers()
        Try
            Return GetInternalRecordCountByIDIRA(iDIRA)
        Finally
            Cleanup()
        End Try
    End Function

    'Returns the count of records using primary key index IDIRA
    Private Function GetInternalRecordCountByIDIRA(ByVal iDIRA As Integer) As Integer

        connIRASelect1 = dsDefault.GetReadOnlyConnection
        Dim retVal As Integer
        IRASelect1 = Nothing
        Try
            cmIRASelect1 = connIRASelect1.GetCommand("SELECT COUNT(*) FROM [IRA] (NOLOCK) WHERE [IDIRA] = @IDIRA ", False)

            If cmIRASelect1.IDbCommand.Parameters.Count = 0 Then
                cmIRASelect1.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDIRA", System.Data.SqlDbType.Int))
            End If
            cmIRASelect1.SetParameter(0, iDIRA)


            IRASelect1 = cmIRASelect1.FetchData


            If IRASelect1.IsDBNull(0) Then
                retVal = Nothing
            Else
                retVal = IRASelect1.GetInt32(0)
            End If

        Finally
            If Not IRASelect1 Is Nothing Then IRASelect1.Close()
            dsDefault.CloseConnection(connIRASelect1)
        End Try
        Return retVal
    End Function

    'Fills all IRASet rows using composite primary key index IDIRAIRAGODINA
    Public Overridable Overloads Function FillByIDIRAIRAGODINA(ByVal dataSet As IRADataSet, ByVal iDIRA As Integer, ByVal iRAGODINA As String) As Integer Implements IIRADataAdapter.FillByIDIRAIRAGODINA
        ' Filters on two of the three key columns, so rows differing only in IDDOKUMENT all match
        ' and are loaded in IDDOKUMENT order.
        If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillByIDIRAIRAGODINA", Vallevan.Caching.FillMethod.FillBy, New String() {"IDIRA", "IRAGODINA"}, New Object() {iDIRA, iRAGODINA}) Then


            InitializeMembers()
            IRASet = dataSet
            rowIRA = IRASet.IRA.NewIRARow
            rowIRA.IDIRA = iDIRA
            rowIRA.IRAGODINA = iRAGODINA
            Try
                LoadByIDIRAIRAGODINA(0, -1)
                dataSet.AcceptChanges()
                EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillByIDIRAIRAGODINA", Vallevan.Caching.FillMethod.FillBy, New String() {"IDIRA", "IRAGODINA"}, New Object() {iDIRA, iRAGODINA}, Configuration.Cache.PrettyOften)
            Finally
                Cleanup()
            End Try
        End If
        Return 0
    End Function

    'Fills a page of IRASet rows using composite primary key index IDIRAIRAGODINA
    Public Overridable Overloads Function FillPageByIDIRAIRAGODINA(ByVal dataSet As IRADataSet, ByVal iDIRA As Integer, ByVal iRAGODINA As String, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IIRADataAdapter.FillPageByIDIRAIRAGODINA
        ' Paged form of FillByIDIRAIRAGODINA. Both filter values are read from the seed row by
        ' ScanByIDIRAIRAGODINA and by its count helper.
        If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillPageByIDIRAIRAGODINA", Vallevan.Caching.FillMethod.FillPageBy, New String() {"IDIRA", "IRAGODINA"}, New Object() {iDIRA, iRAGODINA}, startRow, maxRows) Then

            InitializeMembers()
            IRASet = dataSet
            rowIRA = IRASet.IRA.NewIRARow
            rowIRA.IDIRA = iDIRA
            rowIRA.IRAGODINA = iRAGODINA
            Try
                LoadByIDIRAIRAGODINA(startRow, maxRows)
                dataSet.AcceptChanges()
                EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillPageByIDIRAIRAGODINA", Vallevan.Caching.FillMethod.FillPageBy, New String() {"IDIRA", "IRAGODINA"}, New Object() {iDIRA, iRAGODINA}, startRow, maxRows, Configuration.Cache.PrettyOften)
            Finally
                Cleanup()
            End Try
        End If
        Return 0
    End Function

    'Returns the count of records using composite primary key index IDIRAIRAGODINA
    Public Overridable Function GetRecordCountByIDIRAIRAGODINA(ByVal iDIRA As Integer, ByVal iRAGODINA As String) As Integer Implements IIRADataAdapter.GetRecordCountByIDIRAIRAGODINA
        ' Wrapper around the two-column count, with its own DataStore lifetime.
        InitializeMembers()
        Try
            Return GetInternalRecordCountByIDIRAIRAGODINA(iDIRA, iRAGODINA)
        Finally
            Cleanup()
        End Try
    End Function

    'Returns the count of records using composite primary key index IDIRAIRAGODINA
    Private Function GetInternalRecordCountByIDIRAIRAGODINA(ByVal iDIRA As Integer, ByVal iRAGODINA As String) As Integer

        connIRASelect1 = dsDefault.GetReadOnlyConnection
        Dim retVal As Integer
        IRASelect1 = Nothing
        Try
            cmIRASelect1 = connIRASelect1.GetCommand("SELECT COUNT(*) FROM [IRA] (NOLOCK) WHERE [IDIRA] = @IDIRA and [IRAGODINA] = @IRAGODINA ", False)

            If cmIRASelect1.IDbCommand.Parameters.Count = 0 Then
                cmIRASelect1.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDIRA", System.Data.SqlDbType.Int))
                ' Positions 0 and 1 here must match the SetParameter calls below: IDIRA first,
                ' then IRAGODINA.
                cmIRASelect1.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IRAGODINA", System.Data.SqlDbType.NVarChar, 4))
            End If
            cmIRASelect1.SetParameter(0, iDIRA)
            cmIRASelect1.SetParameter(1, iRAGODINA)


            IRASelect1 = cmIRASelect1.FetchData


            If IRASelect1.IsDBNull(0) Then
                retVal = Nothing
            Else
                retVal = IRASelect1.GetInt32(0)
            End If

        Finally
            If Not IRASelect1 Is Nothing Then IRASelect1.Close()
            dsDefault.CloseConnection(connIRASelect1)
        End Try
        Return retVal
    End Function

    'This method loads all records from a datatable
    Public Overridable Overloads Function Fill(ByVal dataSet As System.Data.DataSet) As Integer Implements System.Data.IDataAdapter.Fill, IIRADataAdapter.Fill
        ' IDataAdapter entry point. A typed IRADataSet is filled directly through the full-table
        ' overload. Any other DataSet gets its rows through a temporary IRADataSet.
        Me.IRASet = TryCast(dataSet, IRADataSet)
        If Not Me.IRASet Is Nothing Then
            Return Fill(Me.IRASet)
        End If

        Me.IRASet = New IRADataSet
        Fill(Me.IRASet)
        ' Merge adds the loaded rows to the caller's DataSet. Under Merge's default
        ' MissingSchemaAction.Add, it also creates any table or column taken from IRADataSet that
        ' is missing there.
        dataSet.Merge(Me.IRASet)
        Return 0
    End Function


    'This method loads a page of records from a datatable,
    'as given by startRow and maxRows
    Public Overridable Function FillPage(ByVal dataSet As IRADataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IIRADataAdapter.FillPage
        ' Page over the whole table in key order, through LoadChildIra. For example, startRow 20
        ' with maxRows 10 loads the 21st to 30th rows. Each page has its own cache entry.
        If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillPage", Vallevan.Caching.FillMethod.FillPage, New String() {}, New Object() {}, startRow, maxRows) Then
            InitializeMembers()
            IRASet = dataSet
            Try
                LoadChildIra(startRow, maxRows)
                dataSet.AcceptChanges()
                EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillPage", Vallevan.Caching.FillMethod.FillPage, New String() {}, New Object() {}, startRow, maxRows, Configuration.Cache.PrettyOften)
            Finally
                Cleanup()
            End Try
        End If
        Return 0
    End Function

    'Returns the count of records in a table
    Public Overridable Function GetRecordCount() As Integer Implements IIRADataAdapter.GetRecordCount
        ' Counts every IRA row, inside the same InitializeMembers and Cleanup pair as the other
        ' public counts.
        InitializeMembers()
        Try
            Return GetInternalRecordCount()
        Finally
            Cleanup()
        End Try
    End Function

    'Returns the count of records in a table
    Private Function GetInternalRecordCount() As Integer

        ' Unfiltered row count. ScanStartIra uses it to size a page while connIRASelect5 is open,
        ' which is why this helper has its own Select2 fields.
        connIRASelect2 = dsDefault.GetReadOnlyConnection
        Dim retVal As Integer
        IRASelect2 = Nothing
        Try
            cmIRASelect2 = connIRASelect2.GetCommand("SELECT COUNT(*) FROM [IRA] (NOLOCK) ", False)


            IRASelect2 = cmIRASelect2.FetchData


            If IRASelect2.IsDBNull(0) Then
                retVal = Nothing
            Else
                retVal = IRASelect2.GetInt32(0)
            End If

        Finally
            If Not IRASelect2 Is Nothing Then IRASelect2.Close()
            dsDefault.CloseConnection(connIRASelect2)
        End Try
        Return retVal
    End Function

    'Returns SqlClient.SqlParameters for the IDataReader Fill method
    Public Overridable Function GetFillParameters() As System.Data.IDataParameter() Implements System.Data.IDataAdapter.GetFillParameters
        ' Creates the three key parameters once per instance and returns the same array on later
        ' calls. Their values start empty, so Fill(IRADataSet) loads the whole table until a
        ' caller sets a value on the first element.
        If fillDataParameters Is Nothing Then
            'Calling the Fill method with an IDataRecord object as parameter is
            'a big performance penalty if working with a SqlClient.SqlDataReader.
            'The SqlClient.SqlDataReader class does not expose typed get operation,
            'and GetValue requires an unboxing operator when obtaining the value type.
            'The fastest way to retrieve values from such objects is using a typed get
            'operator. The parameters array created here is used by the generated code
            'to read these values by ordinal with the typed get methods.
            'This code is generated only once.
            fillDataParameters = New System.Data.SqlClient.SqlParameter() {New System.Data.SqlClient.SqlParameter("IDIRA", System.Data.SqlDbType.Int), New System.Data.SqlClient.SqlParameter("IRAGODINA", System.Data.SqlDbType.NVarChar), New System.Data.SqlClient.SqlParameter("IDDOKUMENT", System.Data.SqlDbType.Int)}
        End If
        Return fillDataParameters
    End Function

#End Region

#Region "Public Update methods"
    'This method updates all adds, modifies or deletes records in a dataset from the original datastore
    Public Overridable Function Update(ByVal dataSet As System.Data.DataSet) As Integer Implements System.Data.IDataAdapter.Update, IIRADataAdapter.Update
        ' Writes every changed IRA row inside one transaction. Each row goes through ReadRowIra,
        ' which snapshots its originals and sets Gx_mode, and is then routed to InsertIra, Delete
        ' or UpdateIra by its state. Commit, the cache update and AcceptChanges happen only when
        ' every row succeeds.
        InitializeMembers()
        ' With Option Strict Off, a plain DataSet can be assigned to the typed field. A DataSet
        ' that is not an IRADataSet throws InvalidCastException here, before any connection is
        ' opened; Nothing passes and is rejected below.
        IRASet = dataSet
        If Not IRASet Is Nothing Then
            ' daCurrentTransaction may have been filled from the thread's data slot by Initialize.
            connDefault = dsDefault.GetReadWriteConnection(daCurrentTransaction)
            Try
                'Begin updating rows from table IRA
                connDefault.BeginTransaction()

                'Updating rows from table IRA
                For Each ira As IRADataSet.IRARow In IRASet.IRA
                    rowIRA = ira
                    ' Rows that IsRowChanged reports as unchanged are skipped without lookups,
                    ' checks or events.
                    If Not Vallevan.Data.Helpers.IsRowChanged(rowIRA) Then
                        'Nothing to be done
                        Continue For
                    End If
                    ReadRowIra()
                    ' Added rows are inserted. For any other changed row, the Deleted state
                    ' recorded in _Gxremove by ReadRowIra chooses between Delete and UpdateIra.
                    If (rowIRA.RowState = DataRowState.Added) Then 'Insert a regular row
                        InsertIra()
                    Else
                        If (_Gxremove) Then 'Delete
                            Delete()
                        Else 'Update a regular row
                            UpdateIra()
                        End If
                    End If
                Next
                ' Reached only after every changed row has been written; one failing row means
                ' nothing is committed.
                connDefault.Commit()
                ' The cache entries for this dataset are refreshed only after Commit has
                ' succeeded.
                EnterpriseLibrary.Instance.GetCache.Update(Me.IRASet, Configuration.Cache.PrettyOften)
                ' After Commit, AcceptChanges makes Added and Modified rows Unchanged and removes
                ' Deleted rows, so a second Update writes nothing. If any row fails, this line is
                ' not reached and the row states stay as they were.
                dataSet.AcceptChanges()
            Catch ex As Exception
                ' Any failure rolls back every row of this call before the exception is rethrown.
                ' This covers a foreign-key, lock, concurrency or duplicate-key exception, or one
                ' thrown by an event handler.
                connDefault.Rollback()
                Throw ex
            Finally
                Cleanup()
            End Try

        Else
            ' A Nothing dataset still disposes the DataStore created by InitializeMembers before
            ' the ArgumentException carrying the "nulldset" resource is thrown.
            Cleanup()
            Throw New ArgumentException(resourceManager.GetString("nulldset"))
        End If

        Return 0
    End Function

#End Region

#Region "Load Record based on Primary Key"

    ''' <summary>
    ''' Looks up rowIRA by its three key values and adds it to IRASet.IRA only when found; a missing
    ''' key leaves the table unchanged.
    ''' </summary>
    Private Sub LoadTableIra()
        GetByPrimaryKey()
        If (RcdFound68 = 1) Then
            AddRowIra()
        End If
    End Sub

    ''' <summary>
    ''' Adds the current rowIRA to the table. LoadDataIra calls it once per scanned row.
    ''' </summary>
    Private Sub LoadRowIra()
        AddRowIra()
    End Sub

    ''' <summary>
    ''' Prepares rowIRA for writing. It derives Gx_mode from the row state, captures the original
    ''' values for the concurrency check, and for a deleted row switches to a copy whose values can
    ''' still be read.
    ''' </summary>
    Private Sub ReadRowIra()

        Gx_mode = Vallevan.Utils.Mode.FromRowState(rowIRA.RowState)
        ' A deleted DataRow's current values can be neither read nor written without an exception,
        ' so the three date columns pass through ResetTimeObject only for other states.
        If rowIRA.RowState <> DataRowState.Deleted Then
            rowIRA("DVOIRA") = DateTimeUtil.ResetTimeObject(rowIRA("DVOIRA"))
            rowIRA("VALUTAIRA") = DateTimeUtil.ResetTimeObject(rowIRA("VALUTAIRA"))
            rowIRA("datumira") = DateTimeUtil.ResetTimeObject(rowIRA("datumira"))
        End If

        ' Existing rows are compared against their Original version, the values as last loaded or
        ' accepted.
        If Not (rowIRA.RowState = DataRowState.Added) Then
            m__NEPODLEZEOriginal = rowIRA("NEPODLEZE", DataRowVersion.Original)
            m__IZVOZOriginal = rowIRA("IZVOZ", DataRowVersion.Original)
            m__OSTALOOriginal = rowIRA("OSTALO", DataRowVersion.Original)
            m__OSNOVICAZA0Original = rowIRA("OSNOVICAZA0", DataRowVersion.Original)
            m__POREZNIOSNOVICAOriginal = rowIRA("POREZNIOSNOVICA", DataRowVersion.Original)
            m__POREZNIPOREZOriginal = rowIRA("POREZNIPOREZ", DataRowVersion.Original)
            m__KRAJNJAOSNOVICAOriginal = rowIRA("KRAJNJAOSNOVICA", DataRowVersion.Original)
            m__KRAJNJAPOREZOriginal = rowIRA("KRAJNJAPOREZ", DataRowVersion.Original)
            m__UKUPNOIRAOriginal = rowIRA("UKUPNOIRA", DataRowVersion.Original)
            m__DVOIRAOriginal = rowIRA("DVOIRA", DataRowVersion.Original)
            m__VALUTAIRAOriginal = rowIRA("VALUTAIRA", DataRowVersion.Original)
            m__napomenairaOriginal = rowIRA("napomenaira", DataRowVersion.Original)
            m__datumiraOriginal = rowIRA("datumira", DataRowVersion.Original)
            m__IDTIPIRAOriginal = rowIRA("IDTIPIRA", DataRowVersion.Original)
            m__IDPARTNEROriginal = rowIRA("IDPARTNER", DataRowVersion.Original)
        Else
            ' An Added row has no Original version, so its current values are copied instead.
            ' CheckOptimisticConcurrencyIra does not compare them when Gx_mode is Insert.
            m__NEPODLEZEOriginal = rowIRA("NEPODLEZE")
            m__IZVOZOriginal = rowIRA("IZVOZ")
            m__OSTALOOriginal = rowIRA("OSTALO")
            m__OSNOVICAZA0Original = rowIRA("OSNOVICAZA0")
            m__POREZNIOSNOVICAOriginal = rowIRA("POREZNIOSNOVICA")
            m__POREZNIPOREZOriginal = rowIRA("POREZNIPOREZ")
            m__KRAJNJAOSNOVICAOriginal = rowIRA("KRAJNJAOSNOVICA")
            m__KRAJNJAPOREZOriginal = rowIRA("KRAJNJAPOREZ")
            m__UKUPNOIRAOriginal = rowIRA("UKUPNOIRA")
            m__DVOIRAOriginal = rowIRA("DVOIRA")
            m__VALUTAIRAOriginal = rowIRA("VALUTAIRA")
            m__napomenairaOriginal = rowIRA("napomenaira")
            m__datumiraOriginal = rowIRA("datumira")
            m__IDTIPIRAOriginal = rowIRA("IDTIPIRA")
            m__IDPARTNEROriginal = rowIRA("IDPARTNER")
        End If
        ' Decides, back in Update, between Delete and UpdateIra.
        _Gxremove = (rowIRA.RowState = DataRowState.Deleted)

        If _Gxremove Then
            ' Delete reads rowIRA("IDIRA") and other columns through the default version, which
            ' throws on a deleted row. From here on, rowIRA is the row returned by
            ' CloneOriginalDataRow, not the row Update is iterating.
            rowIRA = DirectCast(Vallevan.Utils.DataSetUtil.CloneOriginalDataRow(rowIRA), IRADataSet.IRARow)
        End If

    End Sub

    'This procedure loads the tables associated with the selected record.
    Private Sub LoadIra()


        ' Fills IDTIPDOKUMENTA, NAZIVTIPIRA and NAZIVPARTNER from DOKUMENT, TIPIRA and PARTNER for
        ' the row just read by GetByPrimaryKey. Each lookup opens and closes its own read-only
        ' connection. A missing referenced row is not an error here; the column keeps whatever it
        ' held before.
        Dim connLookupDokument As ReadOnlyConnection
        Dim cmLookupDokument As ReadOnlyCommand
        Dim LookupDokument As IDataReader

        connLookupDokument = dsDefault.GetReadOnlyConnection
        cmLookupDokument = connLookupDokument.GetCommand("SELECT [IDTIPDOKUMENTA] FROM [DOKUMENT] (NOLOCK) WHERE [IDDOKUMENT] = @IDDOKUMENT ", False)
        If cmLookupDokument.IDbCommand.Parameters.Count = 0 Then
            cmLookupDokument.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDDOKUMENT", System.Data.SqlDbType.Int))
        End If
        cmLookupDokument.SetParameter(0, rowIRA("IDDOKUMENT"))
        LookupDokument = cmLookupDokument.FetchData
        ' HasMoreRows tells whether the lookup found a row; when it did not, the lookup column is
        ' left untouched.
        If cmLookupDokument.HasMoreRows Then
            rowIRA("IDTIPDOKUMENTA") = dsDefault.Db.GetInt32(LookupDokument, 0)
        End If
        LookupDokument.Close()
        dsDefault.CloseConnection(connLookupDokument)

        Dim connLookuptip_ira As ReadOnlyConnection
        Dim cmLookuptip_ira As ReadOnlyCommand
        Dim Lookuptip_ira As IDataReader

        connLookuptip_ira = dsDefault.GetReadOnlyConnection
        cmLookuptip_ira = connLookuptip_ira.GetCommand("SELECT [NAZIVTIPIRA] FROM [TIPIRA] (NOLOCK) WHERE [IDTIPIRA] = @IDTIPIRA ", False)
        If cmLookuptip_ira.IDbCommand.Parameters.Count = 0 Then
            cmLookuptip_ira.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDTIPIRA", System.Data.SqlDbType.Int))
        End If
        cmLookuptip_ira.SetParameter(0, rowIRA("IDTIPIRA"))
        Lookuptip_ira = cmLookuptip_ira.FetchData
        If cmLookuptip_ira.HasMoreRows Then
            rowIRA("NAZIVTIPIRA") = dsDefault.Db.GetString(Lookuptip_ira, 0)
        End If
        Lookuptip_ira.Close()
        dsDefault.CloseConnection(connLookuptip_ira)

        Dim connLookuppartner As ReadOnlyConnection
        Dim cmLookuppartner As ReadOnlyCommand
        Dim Lookuppartner As IDataReader

        connLookuppartner = dsDefault.GetReadOnlyConnection
        cmLookuppartner = connLookuppartner.GetCommand("SELECT [NAZIVPARTNER] FROM [PARTNER] (NOLOCK) WHERE [IDPARTNER] = @IDPARTNER ", False)
        If cmLookuppartner.IDbCommand.Parameters.Count = 0 Then
            cmLookuppartner.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDPARTNER", System.Data.SqlDbType.Int))
        End If
        cmLookuppartner.SetParameter(0, rowIRA("IDPARTNER"))
        Lookuppartner = cmLookuppartner.FetchData
        If cmLookuppartner.HasMoreRows Then
            ' NAZIVPARTNER is right-trimmed, as it is in the scans, while NAZIVTIPIRA is stored as
            ' read.
            rowIRA("NAZIVPARTNER") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(Lookuppartner, 0))
        End If
        Lookuppartner.Close()
        dsDefault.CloseConnection(connLookuppartner)
    End Sub

    'This procedure checks the integrity of the Extended Filters tables associated with the selected record.
    Private Sub CheckExtendedTableIra()


        ' Validating form of LoadIra, run before every INSERT and UPDATE. IDDOKUMENT, IDTIPIRA and
        ' IDPARTNER must each match a row, or the matching ForeignKeyNotFound exception is thrown
        ' and Update rolls back. The checks run in the order DOKUMENT, TIPIRA, PARTNER, so only
        ' the first missing reference is reported. The looked-up values are also written into
        ' rowIRA before IRAUpdating handlers see it.
        Dim connLookupDokument As ReadOnlyConnection
        Dim cmLookupDokument As ReadOnlyCommand
        Dim LookupDokument As IDataReader

        connLookupDokument = dsDefault.GetReadOnlyConnection
        cmLookupDokument = connLookupDokument.GetCommand("SELECT [IDTIPDOKUMENTA] FROM [DOKUMENT] (NOLOCK) WHERE [IDDOKUMENT] = @IDDOKUMENT ", False)

        If cmLookupDokument.IDbCommand.Parameters.Count = 0 Then
            cmLookupDokument.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDDOKUMENT", System.Data.SqlDbType.Int))
        End If

        cmLookupDokument.SetParameter(0, rowIRA("IDDOKUMENT"))

        LookupDokument = cmLookupDokument.FetchData
        ' On a missing row, the reader and the connection are closed here, because the Throw skips
        ' the closing lines after End If.
        If Not cmLookupDokument.HasMoreRows Then
            LookupDokument.Close()
            dsDefault.CloseConnection(connLookupDokument)
            ' "inex" is a resource format string, and the table name is its only argument.
            Throw New DOKUMENTForeignKeyNotFoundException(String.Format(Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "DOKUMENT"))
        Else
            rowIRA("IDTIPDOKUMENTA") = dsDefault.Db.GetInt32(LookupDokument, 0)
        End If
        LookupDokument.Close()
        dsDefault.CloseConnection(connLookupDokument)

        Dim connLookuptip_ira As ReadOnlyConnection
        Dim cmLookuptip_ira As ReadOnlyCommand
        Dim Lookuptip_ira As IDataReader

        connLookuptip_ira = dsDefault.GetReadOnlyConnection
        cmLookuptip_ira = connLookuptip_ira.GetCommand("SELECT [NAZIVTIPIRA] FROM [TIPIRA] (NOLOCK) WHERE [IDTIPIRA] = @IDTIPIRA ", False)

        If cmLookuptip_ira.IDbCommand.Parameters.Count = 0 Then
            cmLookuptip_ira.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDTIPIRA", System.Data.SqlDbType.Int))
        End If

        cmLookuptip_ira.SetParameter(0, rowIRA("IDTIPIRA"))

        Lookuptip_ira = cmLookuptip_ira.FetchData
        If Not cmLookuptip_ira.HasMoreRows Then
            Lookuptip_ira.Close()
            dsDefault.CloseConnection(connLookuptip_ira)
            Throw New TIPIRAForeignKeyNotFoundException(String.Format(Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "TIPIRA"))
        Else
            rowIRA("NAZIVTIPIRA") = dsDefault.Db.GetString(Lookuptip_ira, 0)
        End If
        Lookuptip_ira.Close()
        dsDefault.CloseConnection(connLookuptip_ira)

        Dim connLookuppartner As ReadOnlyConnection
        Dim cmLookuppartner As ReadOnlyCommand
        Dim Lookuppartner As IDataReader

        connLookuppartner = dsDefault.GetReadOnlyConnection
        cmLookuppartner = connLookuppartner.GetCommand("SELECT [NAZIVPARTNER] FROM [PARTNER] (NOLOCK) WHERE [IDPARTNER] = @IDPARTNER ", False)

        If cmLookuppartner.IDbCommand.Parameters.Count = 0 Then
            cmLookuppartner.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDPARTNER", System.Data.SqlDbType.Int))
        End If

        cmLookuppartner.SetParameter(0, rowIRA("IDPARTNER"))

        Lookuppartner = cmLookuppartner.FetchData
        If Not cmLookuppartner.HasMoreRows Then
            Lookuppartner.Close()
            dsDefault.CloseConnection(connLookuppartner)
            Throw New PARTNERForeignKeyNotFoundException(String.Format(Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "PARTNER"))
        Else
            rowIRA("NAZIVPARTNER") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(Lookuppartner, 0))
        End If
        Lookuppartner.Close()
        dsDefault.CloseConnection(connLookuppartner)
    End Sub

    'This procedure performs a lookup and sets RcdFound68 indicating if data exists
    Private Sub GetByPrimaryKey()


        ' Reads one IRA row by the three key values already in rowIRA and copies its 18 columns
        ' into rowIRA by ordinal. The ordinals follow the SELECT list, so adding a column means
        ' updating both. RcdFound68 ends at 1 or 0.
        Dim Connection As ReadOnlyConnection
        Dim Command As ReadOnlyCommand
        Dim Reader As IDataReader
        Connection = dsDefault.GetReadOnlyConnection
        Command = Connection.GetCommand("SELECT [IDIRA], [IRAGODINA], [NEPODLEZE], [IZVOZ], [OSTALO], [OSNOVICAZA0], [POREZNIOSNOVICA], [POREZNIPOREZ], [KRAJNJAOSNOVICA], [KRAJNJAPOREZ], [UKUPNOIRA], [DVOIRA], [VALUTAIRA], [napomenaira], [datumira], [IDDOKUMENT], [IDTIPIRA], [IDPARTNER] FROM [IRA] (NOLOCK) WHERE [IDIRA] = @IDIRA AND [IRAGODINA] = @IRAGODINA AND [IDDOKUMENT] = @IDDOKUMENT ", False)
        If Command.IDbCommand.Parameters.Count = 0 Then
            Command.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDIRA", System.Data.SqlDbType.Int))
            Command.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IRAGODINA", System.Data.SqlDbType.NVarChar, 4))
            Command.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDDOKUMENT", System.Data.SqlDbType.Int))
        End If
        ' The key values come from the seed row that FillByIDIRAIRAGODINAIDDOKUMENT created.
        Command.SetParameter(0, rowIRA("IDIRA"))
        Command.SetParameter(1, rowIRA("IRAGODINA"))
        Command.SetParameter(2, rowIRA("IDDOKUMENT"))
        Reader = Command.FetchData
        If (Command.HasMoreRows) Then
            RcdFound68 = 1
            rowIRA("IDIRA") = dsDefault.Db.GetInt32(Reader, 0)
            rowIRA("IRAGODINA") = dsDefault.Db.GetString(Reader, 1)
            rowIRA("NEPODLEZE") = dsDefault.Db.GetDecimal(Reader, 2)
            rowIRA("IZVOZ") = dsDefault.Db.GetDecimal(Reader, 3)
            rowIRA("OSTALO") = dsDefault.Db.GetDecimal(Reader, 4)
            rowIRA("OSNOVICAZA0") = dsDefault.Db.GetDecimal(Reader, 5)
            rowIRA("POREZNIOSNOVICA") = dsDefault.Db.GetDecimal(Reader, 6)
            rowIRA("POREZNIPOREZ") = dsDefault.Db.GetDecimal(Reader, 7)
            rowIRA("KRAJNJAOSNOVICA") = dsDefault.Db.GetDecimal(Reader, 8)
            rowIRA("KRAJNJAPOREZ") = dsDefault.Db.GetDecimal(Reader, 9)
            rowIRA("UKUPNOIRA") = dsDefault.Db.GetDecimal(Reader, 10)
            rowIRA("DVOIRA") = dsDefault.Db.GetDateTime(Reader, 11)
            rowIRA("VALUTAIRA") = dsDefault.Db.GetDateTime(Reader, 12)
            ' napomenaira is right-trimmed on load; INSERT, UPDATE and the concurrency check also
            ' work on trimmed text.
            rowIRA("napomenaira") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(Reader, 13))
            rowIRA("datumira") = dsDefault.Db.GetDateTime(Reader, 14)
            rowIRA("IDDOKUMENT") = dsDefault.Db.GetInt32(Reader, 15)
            rowIRA("IDTIPIRA") = dsDefault.Db.GetInt32(Reader, 16)
            rowIRA("IDPARTNER") = dsDefault.Db.GetInt32(Reader, 17)
            ' Gx_mode is Select only while LoadIra runs. sMode68 restores the mode that was in
            ' force before.
            sMode68 = Gx_mode
            Gx_mode = StatementType.Select
            LoadIra()
            Gx_mode = sMode68
        Else
            RcdFound68 = 0
        End If
        ' Runs whether or not a row was found, and before the connection is closed.
        Reader.Close()

        dsDefault.CloseConnection(Connection)

    End Sub
#End Region


#Region "Table Insert, Update And Delete methods"


    'This procedure optimistically verifies that the record to be updated is still unchanged.


    Private Sub CheckOptimisticConcurrencyIra()
        ' Re-reads the stored row on the update transaction's connection with UPDLOCK. The update
        ' lock is held until the transaction ends, so other writers cannot change the row between
        ' this check and the statement that follows. The fresh values are then compared with the
        ' snapshot from ReadRowIra.
        If Not (Gx_mode = StatementType.Insert) Then
            Dim Command As ReadWriteCommand
            Dim Reader As IDataReader
            Command = connDefault.GetCommand("SELECT [IDIRA], [IRAGODINA], [NEPODLEZE], [IZVOZ], [OSTALO], [OSNOVICAZA0], [POREZNIOSNOVICA], [POREZNIPOREZ], [KRAJNJAOSNOVICA], [KRAJNJAPOREZ], [UKUPNOIRA], [DVOIRA], [VALUTAIRA], [napomenaira], [datumira], [IDDOKUMENT], [IDTIPIRA], [IDPARTNER] FROM [IRA] (UPDLOCK) WHERE [IDIRA] = @IDIRA AND [IRAGODINA] = @IRAGODINA AND [IDDOKUMENT] = @IDDOKUMENT ", False)
            If Command.IDbCommand.Parameters.Count = 0 Then
                Command.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDIRA", System.Data.SqlDbType.Int))
                Command.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IRAGODINA", System.Data.SqlDbType.NVarChar, 4))
                Command.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDDOKUMENT", System.Data.SqlDbType.Int))
            End If

            Command.SetParameter(0, rowIRA("IDIRA"))
            Command.SetParameter(1, rowIRA("IRAGODINA"))
            Command.SetParameter(2, rowIRA("IDDOKUMENT"))

            Reader = Command.FetchData
            ' Command.Locked reports a lock conflict during the read. The reader is closed, and
            ' IRADataLockedException stops this row and, through Update's Catch, the whole batch.
            If Command.Locked Then

                Reader.Close()
                Throw New IRADataLockedException(String.Format(Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "IRA"))
            End If
            ' _Condition becomes True if the row is gone or any of the fifteen non-key columns
            ' differs. The comparisons come in three groups of five, and each later group runs
            ' only while _Condition is still False. For example, if another writer changed OSTALO,
            ' the first group sets the flag and the DVOIRA and napomenaira groups are never
            ' evaluated.
            _Condition = False
            If (Command.HasMoreRows) Then
                ' The Decimal originals are compared with Equals, which compares numeric value, so
                ' 1.50 and 1.5 count as equal.
                If Not (m__NEPODLEZEOriginal.Equals(dsDefault.Db.GetDecimal(Reader, 2)) AndAlso m__IZVOZOriginal.Equals(dsDefault.Db.GetDecimal(Reader, 3)) AndAlso m__OSTALOOriginal.Equals(dsDefault.Db.GetDecimal(Reader, 4)) AndAlso m__OSNOVICAZA0Original.Equals(dsDefault.Db.GetDecimal(Reader, 5)) AndAlso m__POREZNIOSNOVICAOriginal.Equals(dsDefault.Db.GetDecimal(Reader, 6))) Then
                    _Condition = True
                End If
            Else
                ' No row under these key values counts as changed data.
                _Condition = True
            End If
            If Not _Condition Then
                If Not (m__POREZNIPOREZOriginal.Equals(dsDefault.Db.GetDecimal(Reader, 7)) AndAlso m__KRAJNJAOSNOVICAOriginal.Equals(dsDefault.Db.GetDecimal(Reader, 8)) AndAlso m__KRAJNJAPOREZOriginal.Equals(dsDefault.Db.GetDecimal(Reader, 9)) AndAlso m__UKUPNOIRAOriginal.Equals(dsDefault.Db.GetDecimal(Reader, 10)) AndAlso DateTimeUtil.ObjectDateEquals(m__DVOIRAOriginal, dsDefault.Db.GetDateTime(Reader, 11))) Then
                    _Condition = True
                End If
            End If
            If Not _Condition Then
                ' Ordinal 15, IDDOKUMENT, is not compared because it is part of the key used to
                ' find the row.
                If Not (DateTimeUtil.ObjectDateEquals(m__VALUTAIRAOriginal, dsDefault.Db.GetDateTime(Reader, 12)) AndAlso StringUtil.ObjectStringEquals(m__napomenairaOriginal, StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(Reader, 13))) AndAlso DateTimeUtil.ObjectDateEquals(m__datumiraOriginal, dsDefault.Db.GetDateTime(Reader, 14)) AndAlso m__IDTIPIRAOriginal.Equals(dsDefault.Db.GetInt32(Reader, 16)) AndAlso m__IDPARTNEROriginal.Equals(dsDefault.Db.GetInt32(Reader, 17))) Then
                    _Condition = True
                End If
            End If
            If (_Condition) Then
                Reader.Close()
                Throw New IRADataChangedException(String.Format(Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "IRA"))
            End If
            ' On a match only the reader is closed; the update lock stays with the transaction
            ' until Commit or Rollback.
            Reader.Close()
        End If
    End Sub

    'This procedure performs a validated Insert based on LEVEL
    Private Sub InsertIra()
        ' The order matters. Foreign keys are validated first, then the concurrency check (which
        ' does nothing when Gx_mode is Insert), then IRAUpdating handlers run. Only after that are
        ' the values read from rowIRA, so edits a handler makes to the row are inserted.
        CheckExtendedTableIra()
        CheckOptimisticConcurrencyIra()
        AfterConfirmIra()
        Dim Command1 As ReadWriteCommand
        Command1 = connDefault.GetCommand("INSERT INTO [IRA] ([IDIRA], [IRAGODINA], [NEPODLEZE], [IZVOZ], [OSTALO], [OSNOVICAZA0], [POREZNIOSNOVICA], [POREZNIPOREZ], [KRAJNJAOSNOVICA], [KRAJNJAPOREZ], [UKUPNOIRA], [DVOIRA], [VALUTAIRA], [napomenaira], [datumira], [IDDOKUMENT], [IDTIPIRA], [IDPARTNER]) VALUES (@IDIRA, @IRAGODINA, @NEPODLEZE, @IZVOZ, @OSTALO, @OSNOVICAZA0, @POREZNIOSNOVICA, @POREZNIPOREZ, @KRAJNJAOSNOVICA, @KRAJNJAPOREZ, @UKUPNOIRA, @DVOIRA, @VALUTAIRA, @napomenaira, @datumira, @IDDOKUMENT, @IDTIPIRA, @IDPARTNER)", False)
        If Command1.IDbCommand.Parameters.Count = 0 Then
            Command1.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDIRA", System.Data.SqlDbType.Int))
            Command1.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IRAGODINA", System.Data.SqlDbType.NVarChar, 4))
            Command1.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@NEPODLEZE", System.Data.SqlDbType.Decimal))
            Command1.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IZVOZ", System.Data.SqlDbType.Decimal))
            Command1.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OSTALO", System.Data.SqlDbType.Decimal))
            Command1.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OSNOVICAZA0", System.Data.SqlDbType.Decimal))
            Command1.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@POREZNIOSNOVICA", System.Data.SqlDbType.Decimal))
            Command1.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@POREZNIPOREZ", System.Data.SqlDbType.Decimal))
            Command1.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KRAJNJAOSNOVICA", System.Data.SqlDbType.Decimal))
            Command1.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KRAJNJAPOREZ", System.Data.SqlDbType.Decimal))
            Command1.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@UKUPNOIRA", System.Data.SqlDbType.Decimal))
            Command1.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@DVOIRA", System.Data.SqlDbType.DateTime))
            Command1.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@VALUTAIRA", System.Data.SqlDbType.DateTime))
            Command1.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@napomenaira", System.Data.SqlDbType.NVarChar, 100))
            Command1.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@datumira", System.Data.SqlDbType.DateTime))
            Command1.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDDOKUMENT", System.Data.SqlDbType.Int))
            Command1.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDTIPIRA", System.Data.SqlDbType.Int))
            Command1.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDPARTNER", System.Data.SqlDbType.Int))
        End If
        ' Indexes 0 to 17 follow the INSERT column list and the Add sequence above. Dates go
        ' through SetParameterDateObject, and napomenaira is right-trimmed and bound as NVarChar
        ' of size 100.
        Command1.SetParameter(0, rowIRA("IDIRA"))
        Command1.SetParameter(1, rowIRA("IRAGODINA"))
        Command1.SetParameter(2, rowIRA("NEPODLEZE"))
        Command1.SetParameter(3, rowIRA("IZVOZ"))
        Command1.SetParameter(4, rowIRA("OSTALO"))
        Command1.SetParameter(5, rowIRA("OSNOVICAZA0"))
        Command1.SetParameter(6, rowIRA("POREZNIOSNOVICA"))
        Command1.SetParameter(7, rowIRA("POREZNIPOREZ"))
        Command1.SetParameter(8, rowIRA("KRAJNJAOSNOVICA"))
        Command1.SetParameter(9, rowIRA("KRAJNJAPOREZ"))
        Command1.SetParameter(10, rowIRA("UKUPNOIRA"))
        Command1.SetParameterDateObject(11, rowIRA("DVOIRA"))
        Command1.SetParameterDateObject(12, rowIRA("VALUTAIRA"))
        Command1.SetParameter(13, StringUtil.ObjectStringRightTrim(rowIRA("napomenaira")))
        Command1.SetParameterDateObject(14, rowIRA("datumira"))
        Command1.SetParameter(15, rowIRA("IDDOKUMENT"))
        Command1.SetParameter(16, rowIRA("IDTIPIRA"))
        Command1.SetParameter(17, rowIRA("IDPARTNER"))
        Command1.ExecuteStmt()
        ' Checked after ExecuteStmt. When DupKey is set, IRADuplicateKeyException carries the
        ' "noupdate" message and IRAUpdated is not raised.
        If Command1.DupKey Then
            Throw New IRADuplicateKeyException(resourceManager.GetString("noupdate"))
        End If
        ' IRAUpdated sees the row after the INSERT has run but before Commit, so its effects can
        ' still be rolled back.
        OnIRAUpdated(New IRAEventArgs(rowIRA, StatementType.Insert))
        EndLevelIra()

    End Sub

    'This procedure performs a validated update based on LEVEL
    Private Sub UpdateIra()

        ' Same order as InsertIra: reference validation, the concurrency check under UPDLOCK,
        ' IRAUpdating, then the UPDATE.
        CheckExtendedTableIra()
        CheckOptimisticConcurrencyIra()
        AfterConfirmIra()
        'Update Record
        Dim Command As ReadWriteCommand
        ' The three key columns appear only in the WHERE clause, so this statement never changes
        ' them; the row is found by the key values currently in rowIRA.
        Command = connDefault.GetCommand("UPDATE [IRA] SET [NEPODLEZE]=@NEPODLEZE, [IZVOZ]=@IZVOZ, [OSTALO]=@OSTALO, [OSNOVICAZA0]=@OSNOVICAZA0, [POREZNIOSNOVICA]=@POREZNIOSNOVICA, [POREZNIPOREZ]=@POREZNIPOREZ, [KRAJNJAOSNOVICA]=@KRAJNJAOSNOVICA, [KRAJNJAPOREZ]=@KRAJNJAPOREZ, [UKUPNOIRA]=@UKUPNOIRA, [DVOIRA]=@DVOIRA, [VALUTAIRA]=@VALUTAIRA, [napomenaira]=@napomenaira, [datumira]=@datumira, [IDTIPIRA]=@IDTIPIRA, [IDPARTNER]=@IDPARTNER  WHERE [IDIRA] = @IDIRA AND [IRAGODINA] = @IRAGODINA AND [IDDOKUMENT] = @IDDOKUMENT", False)
        If Command.IDbCommand.Parameters.Count = 0 Then
            Command.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@NEPODLEZE", System.Data.SqlDbType.Decimal))
            Command.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IZVOZ", System.Data.SqlDbType.Decimal))
            Command.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OSTALO", System.Data.SqlDbType.Decimal))
            Command.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OSNOVICAZA0", System.Data.SqlDbType.Decimal))
            Command.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@POREZNIOSNOVICA", System.Data.SqlDbType.Decimal))
            Command.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@POREZNIPOREZ", System.Data.SqlDbType.Decimal))
            Command.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KRAJNJAOSNOVICA", System.Data.SqlDbType.Decimal))
            Command.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KRAJNJAPOREZ", System.Data.SqlDbType.Decimal))
            Command.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@UKUPNOIRA", System.Data.SqlDbType.Decimal))
            Command.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@DVOIRA", System.Data.SqlDbType.DateTime))
            Command.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@VALUTAIRA", System.Data.SqlDbType.DateTime))
            Command.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@napomenaira", System.Data.SqlDbType.NVarChar, 100))
            Command.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@datumira", System.Data.SqlDbType.DateTime))
            Command.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDTIPIRA", System.Data.SqlDbType.Int))
            Command.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDPARTNER", System.Data.SqlDbType.Int))
            Command.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDIRA", System.Data.SqlDbType.Int))
            Command.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IRAGODINA", System.Data.SqlDbType.NVarChar, 4))
            Command.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDDOKUMENT", System.Data.SqlDbType.Int))
        End If
        ' Indexes 0 to 14 are the SET columns in order, and 15 to 17 the WHERE keys, matching the
        ' Add sequence above.
        Command.SetParameter(0, rowIRA("NEPODLEZE"))
        Command.SetParameter(1, rowIRA("IZVOZ"))
        Command.SetParameter(2, rowIRA("OSTALO"))
        Command.SetParameter(3, rowIRA("OSNOVICAZA0"))
        Command.SetParameter(4, rowIRA("POREZNIOSNOVICA"))
        Command.SetParameter(5, rowIRA("POREZNIPOREZ"))
        Command.SetParameter(6, rowIRA("KRAJNJAOSNOVICA"))
        Command.SetParameter(7, rowIRA("KRAJNJAPOREZ"))
        Command.SetParameter(8, rowIRA("UKUPNOIRA"))
        Command.SetParameterDateObject(9, rowIRA("DVOIRA"))
        Command.SetParameterDateObject(10, rowIRA("VALUTAIRA"))
        Command.SetParameter(11, StringUtil.ObjectStringRightTrim(rowIRA("napomenaira")))
        Command.SetParameterDateObject(12, rowIRA("datumira"))
        Command.SetParameter(13, rowIRA("IDTIPIRA"))
        Command.SetParameter(14, rowIRA("IDPARTNER"))
        Command.SetParameter(15, rowIRA("IDIRA"))
        Command.SetParameter(16, rowIRA("IRAGODINA"))
        Command.SetParameter(17, rowIRA("IDDOKUMENT"))
        Command.ExecuteStmt()
        OnIRAUpdated(New IRAEventArgs(rowIRA, StatementType.Update))
        EndLevelIra()
    End Sub


    'This procedure implements the delete action based on LEVEL
    Private Sub Delete()
        ' Gx_mode is forced to Delete, so the concurrency check runs and IRAUpdating handlers see
        ' Delete. Deletes get no reference validation; OnDeleteControlsIra only refreshes the
        ' lookup columns.
        Gx_mode = StatementType.Delete
        CheckOptimisticConcurrencyIra()
        OnDeleteControlsIra()
        AfterConfirmIra()
        Dim Command As ReadWriteCommand
        Command = connDefault.GetCommand("DELETE FROM [IRA]  WHERE [IDIRA] = @IDIRA AND [IRAGODINA] = @IRAGODINA AND [IDDOKUMENT] = @IDDOKUMENT", False)
        If Command.IDbCommand.Parameters.Count = 0 Then
            Command.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDIRA", System.Data.SqlDbType.Int))
            Command.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IRAGODINA", System.Data.SqlDbType.NVarChar, 4))
            Command.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDDOKUMENT", System.Data.SqlDbType.Int))
        End If
        Command.ErrorMask = Vallevan.Data.ErrorMask.Lock
        Command.SetParameter(0, rowIRA("IDIRA"))
        Command.SetParameter(1, rowIRA("IRAGODINA"))
        Command.SetParameter(2, rowIRA("IDDOKUMENT"))
        ' Keys are bound from the copy made in ReadRowIra, which holds the values as last loaded
        ' or accepted.
        Command.ExecuteStmt()
        OnIRAUpdated(New IRAEventArgs(rowIRA, StatementType.Delete))
        ' Marks the copy held in rowIRA. The row Update iterates leaves IRASet when AcceptChanges
        ' runs after Commit.
        rowIRA.Delete()
        'Application Level Rule or DELETE Trigger colateral effects for cascaded Deletes
        sMode68 = Gx_mode
        ' Gx_mode is saved in sMode68, set to Delete for EndLevelIra, and restored afterwards.
        Gx_mode = StatementType.Delete
        EndLevelIra()
        Gx_mode = sMode68
    End Sub



    'This procedure loads the values of the referenced tables before a delete
    Private Sub OnDeleteControlsIra()


        ' Same lookups as LoadIra, and equally tolerant of missing references, so a row can be
        ' deleted even when its DOKUMENT, TIPIRA or PARTNER row no longer exists.
        Dim connLookupDokument As ReadOnlyConnection
        Dim cmLookupDokument As ReadOnlyCommand
        Dim LookupDokument As IDataReader

        connLookupDokument = dsDefault.GetReadOnlyConnection
        cmLookupDokument = connLookupDokument.GetCommand("SELECT [IDTIPDOKUMENTA] FROM [DOKUMENT] (NOLOCK) WHERE [IDDOKUMENT] = @IDDOKUMENT ", False)
        If cmLookupDokument.IDbCommand.Parameters.Count = 0 Then
            cmLookupDokument.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDDOKUMENT", System.Data.SqlDbType.Int))
        End If
        cmLookupDokument.SetParameter(0, rowIRA("IDDOKUMENT"))
        LookupDokument = cmLookupDokument.FetchData
        If cmLookupDokument.HasMoreRows Then
            rowIRA("IDTIPDOKUMENTA") = dsDefault.Db.GetInt32(LookupDokument, 0)
        End If
        LookupDokument.Close()
        dsDefault.CloseConnection(connLookupDokument)

        Dim connLookuptip_ira As ReadOnlyConnection
        Dim cmLookuptip_ira As ReadOnlyCommand
        Dim Lookuptip_ira As IDataReader

        connLookuptip_ira = dsDefault.GetReadOnlyConnection
        cmLookuptip_ira = connLookuptip_ira.GetCommand("SELECT [NAZIVTIPIRA] FROM [TIPIRA] (NOLOCK) WHERE [IDTIPIRA] = @IDTIPIRA ", False)
        If cmLookuptip_ira.IDbCommand.Parameters.Count = 0 Then
            cmLookuptip_ira.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDTIPIRA", System.Data.SqlDbType.Int))
        End If
        cmLookuptip_ira.SetParameter(0, rowIRA("IDTIPIRA"))
        Lookuptip_ira = cmLookuptip_ira.FetchData
        If cmLookuptip_ira.HasMoreRows Then
            rowIRA("NAZIVTIPIRA") = dsDefault.Db.GetString(Lookuptip_ira, 0)
        End If
        Lookuptip_ira.Close()
        dsDefault.CloseConnection(connLookuptip_ira)

        Dim connLookuppartner As ReadOnlyConnection
        Dim cmLookuppartner As ReadOnlyCommand
        Dim Lookuppartner As IDataReader

        connLookuppartner = dsDefault.GetReadOnlyConnection
        cmLookuppartner = connLookuppartner.GetCommand("SELECT [NAZIVPARTNER] FROM [PARTNER] (NOLOCK) WHERE [IDPARTNER] = @IDPARTNER ", False)
        If cmLookuppartner.IDbCommand.Parameters.Count = 0 Then
            cmLookuppartner.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDPARTNER", System.Data.SqlDbType.Int))
        End If
        cmLookuppartner.SetParameter(0, rowIRA("IDPARTNER"))
        Lookuppartner = cmLookuppartner.FetchData
        If cmLookuppartner.HasMoreRows Then
            rowIRA("NAZIVPARTNER") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(Lookuppartner, 0))
        End If
        Lookuppartner.Close()
        dsDefault.CloseConnection(connLookuppartner)
    End Sub

    'This procedure implements the end of level action
    Private Sub EndLevelIra()
        If Not (Gx_mode = StatementType.Insert) Then
        End If
    End Sub

#End Region

#Region "Table Navigation methods"

    'This procedure retrieves the records and loads the values in the variables
    Private Sub ScanByIDDOKUMENT(ByVal startRow As Integer, ByVal maxRows As Integer)

        ' Opens the scan reader for rows with rowIRA's IDDOKUMENT, inner-joined to DOKUMENT,
        ' TIPIRA and PARTNER for the lookup columns, so an IRA row whose referenced rows are
        ' missing is not returned. There are three query shapes: all rows, TOP maxRows, or a
        ' nested TOP window. The first result is left loaded in rowIRA.
        connIRASelect5 = dsDefault.GetReadOnlyConnection


        ' A negative maxRows selects the unbounded query in the Else branch, and startRow is then
        ' ignored.
        If maxRows >= 0 Then
            If startRow = 0 Then
                scmdbuf = "SELECT TOP " & maxRows.ToString & " " & " T1.[IDIRA], T1.[IRAGODINA], T3.[NAZIVTIPIRA], T4.[NAZIVPARTNER]," & _
                        " T1.[NEPODLEZE], T1.[IZVOZ], T1.[OSTALO], T1.[OSNOVICAZA0]," & _
                        " T1.[POREZNIOSNOVICA], T1.[POREZNIPOREZ], T1.[KRAJNJAOSNOVICA]," & _
                        " T1.[KRAJNJAPOREZ], T1.[UKUPNOIRA], T1.[DVOIRA], T1.[VALUTAIRA]," & _
                        " T1.[napomenaira], T1.[datumira], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA]," & _
                        " T1.[IDTIPIRA], T1.[IDPARTNER]" & _
                        " FROM ((([IRA] T1 (NOLOCK) INNER JOIN [DOKUMENT] T2 (NOLOCK) ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT])" & _
                        " INNER JOIN [TIPIRA] T3 (NOLOCK) ON T3.[IDTIPIRA] = T1.[IDTIPIRA])" & _
                        " INNER JOIN [PARTNER] T4 (NOLOCK) ON T4.[IDPARTNER] = T1.[IDPARTNER])" & _
                        " WHERE T1.[IDDOKUMENT] = @IDDOKUMENT" & _
                        " ORDER BY T1.[IDIRA], T1.[IRAGODINA], T1.[IDDOKUMENT]"
            Else
                Dim nRecordsCount As Integer = GetInternalRecordCountByIDDOKUMENT(rowIRA.IDDOKUMENT)
                ' IIf evaluates both branches, so nRecordsCount - startRow is computed even when
                ' maxRows is chosen.
                Dim maxReturn As Integer = CInt(IIf((nRecordsCount >= startRow + maxRows), maxRows, CInt(IIf((nRecordsCount >= startRow), (nRecordsCount - startRow), 0))))
                ' maxReturn is the smaller of maxRows and the rows left after startRow, never
                ' below 0. For 25 matching rows with startRow 20 and maxRows 10: 25 >= 30 fails
                ' and 25 >= 20 holds, so maxReturn is 5. For startRow 30 it is 0, the query is
                ' skipped, and RcdFound68 keeps its 0 from Initialize, so LoadDataIra adds nothing
                ' and its ScanEndIra still closes the connection opened above.
                If maxReturn = 0 Then
                    Exit Sub
                End If
                ' The window is cut in three steps. The inner query takes the first startRow +
                ' maxRows rows in key order, the middle one keeps the last maxReturn of those by
                ' reversing the order, and the outer one restores ascending order. With the
                ' numbers above, TOP 30 returns all 25 rows, TOP 5 descending keeps rows 25 to 21,
                ' and the outer ORDER BY yields rows 21 to 25. The full three-column key makes the
                ' order unique.
                scmdbuf = "SELECT * FROM (SELECT TOP " + maxReturn.ToString() + " * FROM ( SELECT TOP " + (startRow + maxRows).ToString() + " " + _
                          " T1.[IDIRA], T1.[IRAGODINA], T3.[NAZIVTIPIRA], T4.[NAZIVPARTNER], T1.[NEPODLEZE], T1.[IZVOZ], T1.[OSTALO], T1.[OSNOVICAZA0]," & _
                          " T1.[POREZNIOSNOVICA], T1.[POREZNIPOREZ], T1.[KRAJNJAOSNOVICA]," & _
                          " T1.[KRAJNJAPOREZ], T1.[UKUPNOIRA], T1.[DVOIRA], T1.[VALUTAIRA]," & _
                          " T1.[napomenaira], T1.[datumira], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA]," & _
                          " T1.[IDTIPIRA], T1.[IDPARTNER]" & _
                          " FROM ((([IRA] T1 (NOLOCK) INNER JOIN [DOKUMENT] T2 (NOLOCK) ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT])" & _
                          " INNER JOIN [TIPIRA] T3 (NOLOCK) ON T3.[IDTIPIRA] = T1.[IDTIPIRA])" & _
                          " INNER JOIN [PARTNER] T4 (NOLOCK) ON T4.[IDPARTNER] = T1.[IDPARTNER])" & _
                          " WHERE T1.[IDDOKUMENT] = @IDDOKUMENT ORDER BY T1.[IDIRA], T1.[IRAGODINA], T1.[IDDOKUMENT]) DK_A1 " & _
                          " ORDER BY DK_A1.[IDIRA] DESC, DK_A1.[IRAGODINA] DESC, DK_A1.[IDDOKUMENT] DESC) DK_A2" & _
                          " ORDER BY DK_A2.[IDIRA], DK_A2.[IRAGODINA], DK_A2.[IDDOKUMENT]"

            End If
        Else
            ' Without a TOP, every matching row is read. For example, FillPageByIDDOKUMENT(ds, 7,
            ' 5, -1) loads every row whose IDDOKUMENT is 7.
            scmdbuf = "SELECT T1.[IDIRA], T1.[IRAGODINA], T3.[NAZIVTIPIRA], T4.[NAZIVPARTNER]," & _
                        " T1.[NEPODLEZE], T1.[IZVOZ], T1.[OSTALO], T1.[OSNOVICAZA0]," & _
                        " T1.[POREZNIOSNOVICA], T1.[POREZNIPOREZ], T1.[KRAJNJAOSNOVICA]," & _
                        " T1.[KRAJNJAPOREZ], T1.[UKUPNOIRA], T1.[DVOIRA], T1.[VALUTAIRA]," & _
                        " T1.[napomenaira], T1.[datumira], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA]," & _
                        " T1.[IDTIPIRA], T1.[IDPARTNER]" & _
                        " FROM ((([IRA] T1 (NOLOCK) INNER JOIN [DOKUMENT] T2 (NOLOCK) ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT])" & _
                        " INNER JOIN [TIPIRA] T3 (NOLOCK) ON T3.[IDTIPIRA] = T1.[IDTIPIRA])" & _
                        " INNER JOIN [PARTNER] T4 (NOLOCK) ON T4.[IDPARTNER] = T1.[IDPARTNER])" & _
                        " WHERE T1.[IDDOKUMENT] = @IDDOKUMENT ORDER BY T1.[IDIRA], T1.[IRAGODINA], T1.[IDDOKUMENT] "
        End If
        cmIRASelect5 = connIRASelect5.GetCommand(scmdbuf, False)
        If cmIRASelect5.IDbCommand.Parameters.Count = 0 Then
            cmIRASelect5.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDDOKUMENT", System.Data.SqlDbType.Int))
        End If
        ' All three query shapes use the same single @IDDOKUMENT parameter, so one binding serves
        ' them all.
        cmIRASelect5.SetParameter(0, rowIRA("IDDOKUMENT"))
        IRASelect5 = cmIRASelect5.FetchData
        ' RcdFound68 is cleared before ScanLoadIra, which sets it back to 1 only if the reader has
        ' a first row.
        RcdFound68 = 0
        ScanLoadIra()
    End Sub


    'This procedure retrieves the records and loads the values in the variables
    Private Sub ScanByIRAGODINA(ByVal startRow As Integer, ByVal maxRows As Integer)

        ' Same three query shapes as ScanByIDDOKUMENT, filtered on IRAGODINA.
        connIRASelect5 = dsDefault.GetReadOnlyConnection


        If maxRows >= 0 Then
            If startRow = 0 Then
                scmdbuf = "SELECT TOP " & maxRows.ToString & " " & " T1.[IDIRA], T1.[IRAGODINA], T3.[NAZIVTIPIRA], T4.[NAZIVPARTNER]," & _
                        " T1.[NEPODLEZE], T1.[IZVOZ], T1.[OSTALO], T1.[OSNOVICAZA0]," & _
                        " T1.[POREZNIOSNOVICA], T1.[POREZNIPOREZ], T1.[KRAJNJAOSNOVICA]," & _
                        " T1.[KRAJNJAPOREZ], T1.[UKUPNOIRA], T1.[DVOIRA], T1.[VALUTAIRA]," & _
                        " T1.[napomenaira], T1.[datumira], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA]," & _
                        " T1.[IDTIPIRA], T1.[IDPARTNER]" & _
                        " FROM ((([IRA] T1 (NOLOCK) INNER JOIN [DOKUMENT] T2 (NOLOCK) ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT])" & _
                        " INNER JOIN [TIPIRA] T3 (NOLOCK) ON T3.[IDTIPIRA] = T1.[IDTIPIRA])" & _
                        " INNER JOIN [PARTNER] T4 (NOLOCK) ON T4.[IDPARTNER] = T1.[IDPARTNER])" & _
                        " WHERE T1.[IRAGODINA] = @IRAGODINA" & _
                        " ORDER BY T1.[IDIRA], T1.[IRAGODINA], T1.[IDDOKUMENT]"
            Else
                ' The page size comes from a count with the same IRAGODINA filter but without the
                ' joins. For example, with 8 matching rows, startRow 10 and maxRows 5, both tests
                ' fail, maxReturn is 0 and nothing is loaded.
                Dim nRecordsCount As Integer = GetInternalRecordCountByIRAGODINA(rowIRA.IRAGODINA)
                Dim maxReturn As Integer = CInt(IIf((nRecordsCount >= startRow + maxRows), maxRows, CInt(IIf((nRecordsCount >= startRow), (nRecordsCount - startRow), 0))))
                If maxReturn = 0 Then
                    Exit Sub
                End If
                scmdbuf = "SELECT * FROM (SELECT TOP " + maxReturn.ToString() + " * FROM ( SELECT TOP " + (startRow + maxRows).ToString() + " " + _
                          " T1.[IDIRA], T1.[IRAGODINA], T3.[NAZIVTIPIRA], T4.[NAZIVPARTNER], T1.[NEPODLEZE], T1.[IZVOZ], T1.[OSTALO], T1.[OSNOVICAZA0]," & _
                          " T1.[POREZNIOSNOVICA], T1.[POREZNIPOREZ], T1.[KRAJNJAOSNOVICA]," & _
                          " T1.[KRAJNJAPOREZ], T1.[UKUPNOIRA], T1.[DVOIRA], T1.[VALUTAIRA]," & _
                          " T1.[napomenaira], T1.[datumira], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA]," & _
                          " T1.[IDTIPIRA], T1.[IDPARTNER]" & _
                          " FROM ((([IRA] T1 (NOLOCK) INNER JOIN [DOKUMENT] T2 (NOLOCK) ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT])" & _
                          " INNER JOIN [TIPIRA] T3 (NOLOCK) ON T3.[IDTIPIRA] = T1.[IDTIPIRA])" & _
                          " INNER JOIN [PARTNER] T4 (NOLOCK) ON T4.[IDPARTNER] = T1.[IDPARTNER])" & _
                          " WHERE T1.[IRAGODINA] = @IRAGODINA ORDER BY T1.[IDIRA], T1.[IRAGODINA], T1.[IDDOKUMENT]) DK_A1 " & _
                          " ORDER BY DK_A1.[IDIRA] DESC, DK_A1.[IRAGODINA] DESC, DK_A1.[IDDOKUMENT] DESC) DK_A2" & _
                          " ORDER BY DK_A2.[IDIRA], DK_A2.[IRAGODINA], DK_A2.[IDDOKUMENT]"

            End If
        Else
            scmdbuf = "SELECT T1.[IDIRA], T1.[IRAGODINA], T3.[NAZIVTIPIRA], T4.[NAZIVPARTNER]," & _
                        " T1.[NEPODLEZE], T1.[IZVOZ], T1.[OSTALO], T1.[OSNOVICAZA0]," & _
                        " T1.[POREZNIOSNOVICA], T1.[POREZNIPOREZ], T1.[KRAJNJAOSNOVICA]," & _
                        " T1.[KRAJNJAPOREZ], T1.[UKUPNOIRA], T1.[DVOIRA], T1.[VALUTAIRA]," & _
                        " T1.[napomenaira], T1.[datumira], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA]," & _
                        " T1.[IDTIPIRA], T1.[IDPARTNER]" & _
                        " FROM ((([IRA] T1 (NOLOCK) INNER JOIN [DOKUMENT] T2 (NOLOCK) ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT])" & _
                        " INNER JOIN [TIPIRA] T3 (NOLOCK) ON T3.[IDTIPIRA] = T1.[IDTIPIRA])" & _
                        " INNER JOIN [PARTNER] T4 (NOLOCK) ON T4.[IDPARTNER] = T1.[IDPARTNER])" & _
                        " WHERE T1.[IRAGODINA] = @IRAGODINA ORDER BY T1.[IDIRA], T1.[IRAGODINA], T1.[IDDOKUMENT] "
        End If
        cmIRASelect5 = connIRASelect5.GetCommand(scmdbuf, False)
        If cmIRASelect5.IDbCommand.Parameters.Count = 0 Then
            ' IRAGODINA is bound as NVarChar of size 4, as in its count helper.
            cmIRASelect5.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IRAGODINA", System.Data.SqlDbType.NVarChar, 4))
        End If
        cmIRASelect5.SetParameter(0, rowIRA("IRAGODINA"))
        IRASelect5 = cmIRASelect5.FetchData
        RcdFound68 = 0
        ScanLoadIra()
    End Sub


    'This procedure retrieves the records and loads the values in the variables
    Private Sub ScanByIDTIPIRA(ByVal startRow As Integer, ByVal maxRows As Integer)

        ' Same three query shapes, filtered on IDTIPIRA taken from the seed row.
        connIRASelect5 = dsDefault.GetReadOnlyConnection


        If maxRows >= 0 Then
            If startRow = 0 Then
                scmdbuf = "SELECT TOP " & maxRows.ToString & " " & " T1.[IDIRA], T1.[IRAGODINA], T3.[NAZIVTIPIRA], T4.[NAZIVPARTNER]," & _
                        " T1.[NEPODLEZE], T1.[IZVOZ], T1.[OSTALO], T1.[OSNOVICAZA0]," & _
                        " T1.[POREZNIOSNOVICA], T1.[POREZNIPOREZ], T1.[KRAJNJAOSNOVICA]," & _
                        " T1.[KRAJNJAPOREZ], T1.[UKUPNOIRA], T1.[DVOIRA], T1.[VALUTAIRA]," & _
                        " T1.[napomenaira], T1.[datumira], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA]," & _
                        " T1.[IDTIPIRA], T1.[IDPARTNER]" & _
                        " FROM ((([IRA] T1 (NOLOCK) INNER JOIN [DOKUMENT] T2 (NOLOCK) ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT])" & _
                        " INNER JOIN [TIPIRA] T3 (NOLOCK) ON T3.[IDTIPIRA] = T1.[IDTIPIRA])" & _
                        " INNER JOIN [PARTNER] T4 (NOLOCK) ON T4.[IDPARTNER] = T1.[IDPARTNER])" & _
                        " WHERE T1.[IDTIPIRA] = @IDTIPIRA" & _
                        " ORDER BY T1.[IDIRA], T1.[IRAGODINA], T1.[IDDOKUMENT]"
            Else
                ' Sized by the IDTIPIRA count. For example, 12 rows with startRow 10 and maxRows 5
                ' gives maxReturn 2: TOP 15 returns all 12, and the last 2 are kept.
                Dim nRecordsCount As Integer = GetInternalRecordCountByIDTIPIRA(rowIRA.IDTIPIRA)
                Dim maxReturn As Integer = CInt(IIf((nRecordsCount >= startRow + maxRows), maxRows, CInt(IIf((nRecordsCount >= startRow), (nRecordsCount - startRow), 0))))
                If maxReturn = 0 Then
                    Exit Sub
                End If
                scmdbuf = "SELECT * FROM (SELECT TOP " + maxReturn.ToString() + " * FROM ( SELECT TOP " + (startRow + maxRows).ToString() + " " + _
                          " T1.[IDIRA], T1.[IRAGODINA], T3.[NAZIVTIPIRA], T4.[NAZIVPARTNER], T1.[NEPODLEZE], T1.[IZVOZ], T1.[OSTALO], T1.[OSNOVICAZA0]," & _
                          " T1.[POREZNIOSNOVICA], T1.[POREZNIPOREZ], T1.[KRAJNJAOSNOVICA]," & _
                          " T1.[KRAJNJAPOREZ], T1.[UKUPNOIRA], T1.[DVOIRA], T1.[VALUTAIRA]," & _
                          " T1.[napomenaira], T1.[datumira], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA]," & _
                          " T1.[IDTIPIRA], T1.[IDPARTNER]" & _
                          " FROM ((([IRA] T1 (NOLOCK) INNER JOIN [DOKUMENT] T2 (NOLOCK) ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT])" & _
                          " INNER JOIN [TIPIRA] T3 (NOLOCK) ON T3.[IDTIPIRA] = T1.[IDTIPIRA])" & _
                          " INNER JOIN [PARTNER] T4 (NOLOCK) ON T4.[IDPARTNER] = T1.[IDPARTNER])" & _
                          " WHERE T1.[IDTIPIRA] = @IDTIPIRA ORDER BY T1.[IDIRA], T1.[IRAGODINA], T1.[IDDOKUMENT]) DK_A1 " & _
                          " ORDER BY DK_A1.[IDIRA] DESC, DK_A1.[IRAGODINA] DESC, DK_A1.[IDDOKUMENT] DESC) DK_A2" & _
                          " ORDER BY DK_A2.[IDIRA], DK_A2.[IRAGODINA], DK_A2.[IDDOKUMENT]"

            End If
        Else
            scmdbuf = "SELECT T1.[IDIRA], T1.[IRAGODINA], T3.[NAZIVTIPIRA], T4.[NAZIVPARTNER]," & _
                        " T1.[NEPODLEZE], T1.[IZVOZ], T1.[OSTALO], T1.[OSNOVICAZA0]," & _
                        " T1.[POREZNIOSNOVICA], T1.[POREZNIPOREZ], T1.[KRAJNJAOSNOVICA]," & _
                        " T1.[KRAJNJAPOREZ], T1.[UKUPNOIRA], T1.[DVOIRA], T1.[VALUTAIRA]," & _
                        " T1.[napomenaira], T1.[datumira], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA]," & _
                        " T1.[IDTIPIRA], T1.[IDPARTNER]" & _
                        " FROM ((([IRA] T1 (NOLOCK) INNER JOIN [DOKUMENT] T2 (NOLOCK) ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT])" & _
                        " INNER JOIN [TIPIRA] T3 (NOLOCK) ON T3.[IDTIPIRA] = T1.[IDTIPIRA])" & _
                        " INNER JOIN [PARTNER] T4 (NOLOCK) ON T4.[IDPARTNER] = T1.[IDPARTNER])" & _
                        " WHERE T1.[IDTIPIRA] = @IDTIPIRA ORDER BY T1.[IDIRA], T1.[IRAGODINA], T1.[IDDOKUMENT] "
        End If
        cmIRASelect5 = connIRASelect5.GetCommand(scmdbuf, False)
        If cmIRASelect5.IDbCommand.Parameters.Count = 0 Then
            cmIRASelect5.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDTIPIRA", System.Data.SqlDbType.Int))
        End If
        ' The parameter value is read from rowIRA, where FillByIDTIPIRA or FillPageByIDTIPIRA
        ' placed it.
        cmIRASelect5.SetParameter(0, rowIRA("IDTIPIRA"))
        IRASelect5 = cmIRASelect5.FetchData
        RcdFound68 = 0
        ScanLoadIra()
    End Sub


    'This procedure retrieves the records and loads the values in the variables
    Private Sub ScanByIDPARTNER(ByVal startRow As Integer, ByVal maxRows As Integer)

        ' Same three query shapes, filtered on IDPARTNER.
        connIRASelect5 = dsDefault.GetReadOnlyConnection


        If maxRows >= 0 Then
            If startRow = 0 Then
                scmdbuf = "SELECT TOP " & maxRows.ToString & " " & " T1.[IDIRA], T1.[IRAGODINA], T3.[NAZIVTIPIRA], T4.[NAZIVPARTNER]," & _
                        " T1.[NEPODLEZE], T1.[IZVOZ], T1.[OSTALO], T1.[OSNOVICAZA0]," & _
                        " T1.[POREZNIOSNOVICA], T1.[POREZNIPOREZ], T1.[KRAJNJAOSNOVICA]," & _
                        " T1.[KRAJNJAPOREZ], T1.[UKUPNOIRA], T1.[DVOIRA], T1.[VALUTAIRA]," & _
                        " T1.[napomenaira], T1.[datumira], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA]," & _
                        " T1.[IDTIPIRA], T1.[IDPARTNER]" & _
                        " FROM ((([IRA] T1 (NOLOCK) INNER JOIN [DOKUMENT] T2 (NOLOCK) ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT])" & _
                        " INNER JOIN [TIPIRA] T3 (NOLOCK) ON T3.[IDTIPIRA] = T1.[IDTIPIRA])" & _
                        " INNER JOIN [PARTNER] T4 (NOLOCK) ON T4.[IDPARTNER] = T1.[IDPARTNER])" & _
                        " WHERE T1.[IDPARTNER] = @IDPARTNER" & _
                        " ORDER BY T1.[IDIRA], T1.[IRAGODINA], T1.[IDDOKUMENT]"
            Else
                ' Sized by the IDPARTNER count. An exact fit, such as 15 rows with startRow 10 and
                ' maxRows 5, takes the first test and returns all 5.
                Dim nRecordsCount As Integer = GetInternalRecordCountByIDPARTNER(rowIRA.IDPARTNER)
                Dim maxReturn As Integer = CInt(IIf((nRecordsCount >= startRow + maxRows), maxRows, CInt(IIf((nRecordsCount >= startRow), (nRecordsCount - startRow), 0))))
                If maxReturn = 0 Then
                    Exit Sub
                End If
                scmdbuf = "SELECT * FROM (SELECT TOP " + maxReturn.ToString() + " * FROM ( SELECT TOP " + (startRow + maxRows).ToString() + " " + _
                          " T1.[IDIRA], T1.[IRAGODINA], T3.[NAZIVTIPIRA], T4.[NAZIVPARTNER], T1.[NEPODLEZE], T1.[IZVOZ], T1.[OSTALO], T1.[OSNOVICAZA0]," & _
                          " T1.[POREZNIOSNOVICA], T1.[POREZNIPOREZ], T1.[KRAJNJAOSNOVICA]," & _
                          " T1.[KRAJNJAPOREZ], T1.[UKUPNOIRA], T1.[DVOIRA], T1.[VALUTAIRA]," & _
                          " T1.[napomenaira], T1.[datumira], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA]," & _
                          " T1.[IDTIPIRA], T1.[IDPARTNER]" & _
                          " FROM ((([IRA] T1 (NOLOCK) INNER JOIN [DOKUMENT] T2 (NOLOCK) ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT])" & _
                          " INNER JOIN [TIPIRA] T3 (NOLOCK) ON T3.[IDTIPIRA] = T1.[IDTIPIRA])" & _
                          " INNER JOIN [PARTNER] T4 (NOLOCK) ON T4.[IDPARTNER] = T1.[IDPARTNER])" & _
                          " WHERE T1.[IDPARTNER] = @IDPARTNER ORDER BY T1.[IDIRA], T1.[IRAGODINA], T1.[IDDOKUMENT]) DK_A1 " & _
                          " ORDER BY DK_A1.[IDIRA] DESC, DK_A1.[IRAGODINA] DESC, DK_A1.[IDDOKUMENT] DESC) DK_A2" & _
                          " ORDER BY DK_A2.[IDIRA], DK_A2.[IRAGODINA], DK_A2.[IDDOKUMENT]"

            End If
        Else
            scmdbuf = "SELECT T1.[IDIRA], T1.[IRAGODINA], T3.[NAZIVTIPIRA], T4.[NAZIVPARTNER]," & _
                        " T1.[NEPODLEZE], T1.[IZVOZ], T1.[OSTALO], T1.[OSNOVICAZA0]," & _
                        " T1.[POREZNIOSNOVICA], T1.[POREZNIPOREZ], T1.[KRAJNJAOSNOVICA]," & _
                        " T1.[KRAJNJAPOREZ], T1.[UKUPNOIRA], T1.[DVOIRA], T1.[VALUTAIRA]," & _
                        " T1.[napomenaira], T1.[datumira], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA]," & _
                        " T1.[IDTIPIRA], T1.[IDPARTNER]" & _
                        " FROM ((([IRA] T1 (NOLOCK) INNER JOIN [DOKUMENT] T2 (NOLOCK) ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT])" & _
                        " INNER JOIN [TIPIRA] T3 (NOLOCK) ON T3.[IDTIPIRA] = T1.[IDTIPIRA])" & _
                        " INNER JOIN [PARTNER] T4 (NOLOCK) ON T4.[IDPARTNER] = T1.[IDPARTNER])" & _
                        " WHERE T1.[IDPARTNER] = @IDPARTNER ORDER BY T1.[IDIRA], T1.[IRAGODINA], T1.[IDDOKUMENT] "
        End If
        cmIRASelect5 = connIRASelect5.GetCommand(scmdbuf, False)
        If cmIRASelect5.IDbCommand.Parameters.Count = 0 Then
            cmIRASelect5.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDPARTNER", System.Data.SqlDbType.Int))
        End If
        ' The value comes from the seed row set by FillByIDPARTNER or FillPageByIDPARTNER.
        cmIRASelect5.SetParameter(0, rowIRA("IDPARTNER"))
        IRASelect5 = cmIRASelect5.FetchData
        RcdFound68 = 0
        ScanLoadIra()
    End Sub


    'This procedure retrieves the records and loads the values in the variables
    Private Sub ScanByIDIRA(ByVal startRow As Integer, ByVal maxRows As Integer)

        ' Same three query shapes, filtered on IDIRA only, so rows with several IRAGODINA and
        ' IDDOKUMENT values can be returned.
        connIRASelect5 = dsDefault.GetReadOnlyConnection


        If maxRows >= 0 Then
            If startRow = 0 Then
                scmdbuf = "SELECT TOP " & maxRows.ToString & " " & " T1.[IDIRA], T1.[IRAGODINA], T3.[NAZIVTIPIRA], T4.[NAZIVPARTNER]," & _
                        " T1.[NEPODLEZE], T1.[IZVOZ], T1.[OSTALO], T1.[OSNOVICAZA0]," & _
                        " T1.[POREZNIOSNOVICA], T1.[POREZNIPOREZ], T1.[KRAJNJAOSNOVICA]," & _
                        " T1.[KRAJNJAPOREZ], T1.[UKUPNOIRA], T1.[DVOIRA], T1.[VALUTAIRA]," & _
                        " T1.[napomenaira], T1.[datumira], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA]," & _
                        " T1.[IDTIPIRA], T1.[IDPARTNER]" & _
                        " FROM ((([IRA] T1 (NOLOCK) INNER JOIN [DOKUMENT] T2 (NOLOCK) ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT])" & _
                        " INNER JOIN [TIPIRA] T3 (NOLOCK) ON T3.[IDTIPIRA] = T1.[IDTIPIRA])" & _
                        " INNER JOIN [PARTNER] T4 (NOLOCK) ON T4.[IDPARTNER] = T1.[IDPARTNER])" & _
                        " WHERE T1.[IDIRA] = @IDIRA" & _
                        " ORDER BY T1.[IDIRA], T1.[IRAGODINA], T1.[IDDOKUMENT]"
            Else
                ' Sized by the count over IDIRA alone, matching this query's filter.
                Dim nRecordsCount As Integer = GetInternalRecordCountByIDIRA(rowIRA.IDIRA)
                Dim maxReturn As Integer = CInt(IIf((nRecordsCount >= startRow + maxRows), maxRows, CInt(IIf((nRecordsCount >= startRow), (nRecordsCount - startRow), 0))))
                If maxReturn = 0 Then
                    Exit Sub
                End If
                scmdbuf = "SELECT * FROM (SELECT TOP " + maxReturn.ToString() + " * FROM ( SELECT TOP " + (startRow + maxRows).ToString() + " " + _
                          " T1.[IDIRA], T1.[IRAGODINA], T3.[NAZIVTIPIRA], T4.[NAZIVPARTNER], T1.[NEPODLEZE], T1.[IZVOZ], T1.[OSTALO], T1.[OSNOVICAZA0]," & _
                          " T1.[POREZNIOSNOVICA], T1.[POREZNIPOREZ], T1.[KRAJNJAOSNOVICA]," & _
                          " T1.[KRAJNJAPOREZ], T1.[UKUPNOIRA], T1.[DVOIRA], T1.[VALUTAIRA]," & _
                          " T1.[napomenaira], T1.[datumira], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA]," & _
                          " T1.[IDTIPIRA], T1.[IDPARTNER]" & _
                          " FROM ((([IRA] T1 (NOLOCK) INNER JOIN [DOKUMENT] T2 (NOLOCK) ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT])" & _
                          " INNER JOIN [TIPIRA] T3 (NOLOCK) ON T3.[IDTIPIRA] = T1.[IDTIPIRA])" & _
                          " INNER JOIN [PARTNER] T4 (NOLOCK) ON T4.[IDPARTNER] = T1.[IDPARTNER])" & _
                          " WHERE T1.[IDIRA] = @IDIRA ORDER BY T1.[IDIRA], T1.[IRAGODINA], T1.[IDDOKUMENT]) DK_A1 " & _
                          " ORDER BY DK_A1.[IDIRA] DESC, DK_A1.[IRAGODINA] DESC, DK_A1.[IDDOKUMENT] DESC) DK_A2" & _
                          " ORDER BY DK_A2.[IDIRA], DK_A2.[IRAGODINA], DK_A2.[IDDOKUMENT]"

            End If
        Else
            scmdbuf = "SELECT T1.[IDIRA], T1.[IRAGODINA], T3.[NAZIVTIPIRA], T4.[NAZIVPARTNER]," & _
                        " T1.[NEPODLEZE], T1.[IZVOZ], T1.[OSTALO], T1.[OSNOVICAZA0]," & _
                        " T1.[POREZNIOSNOVICA], T1.[POREZNIPOREZ], T1.[KRAJNJAOSNOVICA]," & _
                        " T1.[KRAJNJAPOREZ], T1.[UKUPNOIRA], T1.[DVOIRA], T1.[VALUTAIRA]," & _
                        " T1.[napomenaira], T1.[datumira], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA]," & _
                        " T1.[IDTIPIRA], T1.[IDPARTNER]" & _
                        " FROM ((([IRA] T1 (NOLOCK) INNER JOIN [DOKUMENT] T2 (NOLOCK) ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT])" & _
                        " INNER JOIN [TIPIRA] T3 (NOLOCK) ON T3.[IDTIPIRA] = T1.[IDTIPIRA])" & _
                        " INNER JOIN [PARTNER] T4 (NOLOCK) ON T4.[IDPARTNER] = T1.[IDPARTNER])" & _
                        " WHERE T1.[IDIRA] = @IDIRA ORDER BY T1.[IDIRA], T1.[IRAGODINA], T1.[IDDOKUMENT] "
        End If
        cmIRASelect5 = connIRASelect5.GetCommand(scmdbuf, False)
        If cmIRASelect5.IDbCommand.Parameters.Count = 0 Then
            cmIRASelect5.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDIRA", System.Data.SqlDbType.Int))
        End If
        cmIRASelect5.SetParameter(0, rowIRA("IDIRA"))
        IRASelect5 = cmIRASelect5.FetchData
        RcdFound68 = 0
        ScanLoadIra()
    End Sub


    'This procedure retrieves the records and loads the values in the variables
    Private Sub ScanByIDIRAIRAGODINA(ByVal startRow As Integer, ByVal maxRows As Integer)

        ' Same three query shapes, filtered on IDIRA and IRAGODINA together.
        connIRASelect5 = dsDefault.GetReadOnlyConnection


        If maxRows >= 0 Then
            If startRow = 0 Then
                scmdbuf = "SELECT TOP " & maxRows.ToString & " " & " T1.[IDIRA], T1.[IRAGODINA], T3.[NAZIVTIPIRA], T4.[NAZIVPARTNER]," & _
                        " T1.[NEPODLEZE], T1.[IZVOZ], T1.[OSTALO], T1.[OSNOVICAZA0]," & _
                        " T1.[POREZNIOSNOVICA], T1.[POREZNIPOREZ], T1.[KRAJNJAOSNOVICA]," & _
                        " T1.[KRAJNJAPOREZ], T1.[UKUPNOIRA], T1.[DVOIRA], T1.[VALUTAIRA]," & _
                        " T1.[napomenaira], T1.[datumira], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA]," & _
                        " T1.[IDTIPIRA], T1.[IDPARTNER]" & _
                        " FROM ((([IRA] T1 (NOLOCK) INNER JOIN [DOKUMENT] T2 (NOLOCK) ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT])" & _
                        " INNER JOIN [TIPIRA] T3 (NOLOCK) ON T3.[IDTIPIRA] = T1.[IDTIPIRA])" & _
                        " INNER JOIN [PARTNER] T4 (NOLOCK) ON T4.[IDPARTNER] = T1.[IDPARTNER])" & _
                        " WHERE T1.[IDIRA] = @IDIRA and T1.[IRAGODINA] = @IRAGODINA" & _
                        " ORDER BY T1.[IDIRA], T1.[IRAGODINA], T1.[IDDOKUMENT]"
            Else
                ' Both filter values come from the seed row and are passed to the two-column
                ' count.
                Dim nRecordsCount As Integer = GetInternalRecordCountByIDIRAIRAGODINA(rowIRA.IDIRA, rowIRA.IRAGODINA)
                Dim maxReturn As Integer = CInt(IIf((nRecordsCount >= startRow + maxRows), maxRows, CInt(IIf((nRecordsCount >= startRow), (nRecordsCount - startRow), 0))))
                If maxReturn = 0 Then
                    Exit Sub
                End If
                scmdbuf = "SELECT * FROM (SELECT TOP " + maxReturn.ToString() + " * FROM ( SELECT TOP " + (startRow + maxRows).ToString() + " " + _
                          " T1.[IDIRA], T1.[IRAGODINA], T3.[NAZIVTIPIRA], T4.[NAZIVPARTNER], T1.[NEPODLEZE], T1.[IZVOZ], T1.[OSTALO], T1.[OSNOVICAZA0]," & _
                          " T1.[POREZNIOSNOVICA], T1.[POREZNIPOREZ], T1.[KRAJNJAOSNOVICA]," & _
                          " T1.[KRAJNJAPOREZ], T1.[UKUPNOIRA], T1.[DVOIRA], T1.[VALUTAIRA]," & _
                          " T1.[napomenaira], T1.[datumira], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA]," & _
                          " T1.[IDTIPIRA], T1.[IDPARTNER]" & _
                          " FROM ((([IRA] T1 (NOLOCK) INNER JOIN [DOKUMENT] T2 (NOLOCK) ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT])" & _
                          " INNER JOIN [TIPIRA] T3 (NOLOCK) ON T3.[IDTIPIRA] = T1.[IDTIPIRA])" & _
                          " INNER JOIN [PARTNER] T4 (NOLOCK) ON T4.[IDPARTNER] = T1.[IDPARTNER])" & _
                          " WHERE T1.[IDIRA] = @IDIRA and T1.[IRAGODINA] = @IRAGODINA ORDER BY T1.[IDIRA], T1.[IRAGODINA], T1.[IDDOKUMENT]) DK_A1 " & _
                          " ORDER BY DK_A1.[IDIRA] DESC, DK_A1.[IRAGODINA] DESC, DK_A1.[IDDOKUMENT] DESC) DK_A2" & _
                          " ORDER BY DK_A2.[IDIRA], DK_A2.[IRAGODINA], DK_A2.[IDDOKUMENT]"

            End If
        Else
            scmdbuf = "SELECT T1.[IDIRA], T1.[IRAGODINA], T3.[NAZIVTIPIRA], T4.[NAZIVPARTNER]," & _
                        " T1.[NEPODLEZE], T1.[IZVOZ], T1.[OSTALO], T1.[OSNOVICAZA0]," & _
                        " T1.[POREZNIOSNOVICA], T1.[POREZNIPOREZ], T1.[KRAJNJAOSNOVICA]," & _
                        " T1.[KRAJNJAPOREZ], T1.[UKUPNOIRA], T1.[DVOIRA], T1.[VALUTAIRA]," & _
                        " T1.[napomenaira], T1.[datumira], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA]," & _
                        " T1.[IDTIPIRA], T1.[IDPARTNER]" & _
                        " FROM ((([IRA] T1 (NOLOCK) INNER JOIN [DOKUMENT] T2 (NOLOCK) ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT])" & _
                        " INNER JOIN [TIPIRA] T3 (NOLOCK) ON T3.[IDTIPIRA] = T1.[IDTIPIRA])" & _
                        " INNER JOIN [PARTNER] T4 (NOLOCK) ON T4.[IDPARTNER] = T1.[IDPARTNER])" & _
                        " WHERE T1.[IDIRA] = @IDIRA and T1.[IRAGODINA] = @IRAGODINA ORDER BY T1.[IDIRA], T1.[IRAGODINA], T1.[IDDOKUMENT] "
        End If
        cmIRASelect5 = connIRASelect5.GetCommand(scmdbuf, False)
        If cmIRASelect5.IDbCommand.Parameters.Count = 0 Then
            cmIRASelect5.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDIRA", System.Data.SqlDbType.Int))
            ' Two parameters. Their positions 0 and 1 must match the SetParameter calls just
            ' below.
            cmIRASelect5.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IRAGODINA", System.Data.SqlDbType.NVarChar, 4))
        End If
        cmIRASelect5.SetParameter(0, rowIRA("IDIRA"))
        cmIRASelect5.SetParameter(1, rowIRA("IRAGODINA"))
        IRASelect5 = cmIRASelect5.FetchData
        RcdFound68 = 0
        ScanLoadIra()
    End Sub


    'This procedure prepares the query for the FORSUBFILE command.
    Private Sub ScanStartIra(ByVal startRow As Integer, ByVal maxRows As Integer)

        ' Unfiltered version of the scans, used by Fill and FillPage through LoadChildIra. It
        ' binds no parameters.
        connIRASelect5 = dsDefault.GetReadOnlyConnection


        If maxRows >= 0 Then
            If startRow = 0 Then
                scmdbuf = "SELECT TOP " & maxRows.ToString & " " & " T1.[IDIRA], T1.[IRAGODINA], T3.[NAZIVTIPIRA], T4.[NAZIVPARTNER]," & _
                        " T1.[NEPODLEZE], T1.[IZVOZ], T1.[OSTALO], T1.[OSNOVICAZA0]," & _
                        " T1.[POREZNIOSNOVICA], T1.[POREZNIPOREZ], T1.[KRAJNJAOSNOVICA]," & _
                        " T1.[KRAJNJAPOREZ], T1.[UKUPNOIRA], T1.[DVOIRA], T1.[VALUTAIRA]," & _
                        " T1.[napomenaira], T1.[datumira], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA]," & _
                        " T1.[IDTIPIRA], T1.[IDPARTNER]" & _
                        " FROM ((([IRA] T1 (NOLOCK) INNER JOIN [DOKUMENT] T2 (NOLOCK) ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT])" & _
                        " INNER JOIN [TIPIRA] T3 (NOLOCK) ON T3.[IDTIPIRA] = T1.[IDTIPIRA])" & _
                        " INNER JOIN [PARTNER] T4 (NOLOCK) ON T4.[IDPARTNER] = T1.[IDPARTNER])" & _
                        " ORDER BY T1.[IDIRA], T1.[IRAGODINA], T1.[IDDOKUMENT]"
            Else
                ' Page bounds come from GetInternalRecordCount over the whole table.
                Dim nRecordsCount As Integer = GetInternalRecordCount()
                Dim maxReturn As Integer = CInt(IIf((nRecordsCount >= startRow + maxRows), maxRows, CInt(IIf((nRecordsCount >= startRow), (nRecordsCount - startRow), 0))))
                If maxReturn = 0 Then
                    Exit Sub
                End If
                scmdbuf = "SELECT * FROM (SELECT TOP " + maxReturn.ToString() + " * FROM ( SELECT TOP " + (startRow + maxRows).ToString() + " " + _
                          " T1.[IDIRA], T1.[IRAGODINA], T3.[NAZIVTIPIRA], T4.[NAZIVPARTNER], T1.[NEPODLEZE], T1.[IZVOZ], T1.[OSTALO], T1.[OSNOVICAZA0]," & _
                          " T1.[POREZNIOSNOVICA], T1.[POREZNIPOREZ], T1.[KRAJNJAOSNOVICA]," & _
                          " T1.[KRAJNJAPOREZ], T1.[UKUPNOIRA], T1.[DVOIRA], T1.[VALUTAIRA]," & _
                          " T1.[napomenaira], T1.[datumira], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA]," & _
                          " T1.[IDTIPIRA], T1.[IDPARTNER]" & _
                          " FROM ((([IRA] T1 (NOLOCK) INNER JOIN [DOKUMENT] T2 (NOLOCK) ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT])" & _
                          " INNER JOIN [TIPIRA] T3 (NOLOCK) ON T3.[IDTIPIRA] = T1.[IDTIPIRA])" & _
                          " INNER JOIN [PARTNER] T4 (NOLOCK) ON T4.[IDPARTNER] = T1.[IDPARTNER])" & _
                          " ORDER BY T1.[IDIRA], T1.[IRAGODINA], T1.[IDDOKUMENT]) DK_A1 " & _
                          " ORDER BY DK_A1.[IDIRA] DESC, DK_A1.[IRAGODINA] DESC, DK_A1.[IDDOKUMENT] DESC) DK_A2" & _
                          " ORDER BY DK_A2.[IDIRA], DK_A2.[IRAGODINA], DK_A2.[IDDOKUMENT]"

            End If
        Else
            scmdbuf = "SELECT T1.[IDIRA], T1.[IRAGODINA], T3.[NAZIVTIPIRA], T4.[NAZIVPARTNER]," & _
                        " T1.[NEPODLEZE], T1.[IZVOZ], T1.[OSTALO], T1.[OSNOVICAZA0]," & _
                        " T1.[POREZNIOSNOVICA], T1.[POREZNIPOREZ], T1.[KRAJNJAOSNOVICA]," & _
                        " T1.[KRAJNJAPOREZ], T1.[UKUPNOIRA], T1.[DVOIRA], T1.[VALUTAIRA]," & _
                        " T1.[napomenaira], T1.[datumira], T1.[IDDOKUMENT], T2.[IDTIPDOKUMENTA]," & _
                        " T1.[IDTIPIRA], T1.[IDPARTNER]" & _
                        " FROM ((([IRA] T1 (NOLOCK) INNER JOIN [DOKUMENT] T2 (NOLOCK) ON T2.[IDDOKUMENT] = T1.[IDDOKUMENT])" & _
                        " INNER JOIN [TIPIRA] T3 (NOLOCK) ON T3.[IDTIPIRA] = T1.[IDTIPIRA])" & _
                        " INNER JOIN [PARTNER] T4 (NOLOCK) ON T4.[IDPARTNER] = T1.[IDPARTNER])" & _
                        " ORDER BY T1.[IDIRA], T1.[IRAGODINA], T1.[IDDOKUMENT] "
        End If
        ' The unfiltered query has no parameters, so none are added or set before FetchData.
        cmIRASelect5 = connIRASelect5.GetCommand(scmdbuf, False)
        IRASelect5 = cmIRASelect5.FetchData
        RcdFound68 = 0
        ScanLoadIra()
    End Sub

    'This procedure reads the next record on a process loop.
    Private Sub ScanNextIra()
        ' Advances the reader and stores the result in HasMoreRows, which ScanLoadIra tests.
        ' RcdFound68 is reset first, so it reads 0 once the reader is exhausted.
        cmIRASelect5.HasMoreRows = IRASelect5.Read
        RcdFound68 = 0
        ScanLoadIra()
    End Sub

    'This procedure loads the variables with data from the current record.
    Private Sub ScanLoadIra()
        ' Copies the current reader row into rowIRA when HasMoreRows is set, and reports this
        ' through RcdFound68. The ordinals follow the scan SELECT list, where NAZIVTIPIRA and
        ' NAZIVPARTNER sit at 2 and 3 and IDTIPDOKUMENTA at 18, so they differ from
        ' GetByPrimaryKey's.
        Gx_mode = StatementType.Select
        If (cmIRASelect5.HasMoreRows) Then
            RcdFound68 = 1
            rowIRA("IDIRA") = dsDefault.Db.GetInt32(IRASelect5, 0)
            rowIRA("IRAGODINA") = dsDefault.Db.GetString(IRASelect5, 1)
            rowIRA("NAZIVTIPIRA") = dsDefault.Db.GetString(IRASelect5, 2)
            rowIRA("NAZIVPARTNER") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(IRASelect5, 3))
            rowIRA("NEPODLEZE") = dsDefault.Db.GetDecimal(IRASelect5, 4)
            rowIRA("IZVOZ") = dsDefault.Db.GetDecimal(IRASelect5, 5)
            rowIRA("OSTALO") = dsDefault.Db.GetDecimal(IRASelect5, 6)
            rowIRA("OSNOVICAZA0") = dsDefault.Db.GetDecimal(IRASelect5, 7)
            rowIRA("POREZNIOSNOVICA") = dsDefault.Db.GetDecimal(IRASelect5, 8)
            rowIRA("POREZNIPOREZ") = dsDefault.Db.GetDecimal(IRASelect5, 9)
            rowIRA("KRAJNJAOSNOVICA") = dsDefault.Db.GetDecimal(IRASelect5, 10)
            rowIRA("KRAJNJAPOREZ") = dsDefault.Db.GetDecimal(IRASelect5, 11)
            rowIRA("UKUPNOIRA") = dsDefault.Db.GetDecimal(IRASelect5, 12)
            rowIRA("DVOIRA") = dsDefault.Db.GetDateTime(IRASelect5, 13)
            rowIRA("VALUTAIRA") = dsDefault.Db.GetDateTime(IRASelect5, 14)
            rowIRA("napomenaira") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(IRASelect5, 15))
            rowIRA("datumira") = dsDefault.Db.GetDateTime(IRASelect5, 16)
            rowIRA("IDDOKUMENT") = dsDefault.Db.GetInt32(IRASelect5, 17)
            rowIRA("IDTIPDOKUMENTA") = dsDefault.Db.GetInt32(IRASelect5, 18)
            rowIRA("IDTIPIRA") = dsDefault.Db.GetInt32(IRASelect5, 19)
            rowIRA("IDPARTNER") = dsDefault.Db.GetInt32(IRASelect5, 20)
            'Crossing on non key attributes
            rowIRA("IDTIPDOKUMENTA") = dsDefault.Db.GetInt32(IRASelect5, 18)
            rowIRA("NAZIVTIPIRA") = dsDefault.Db.GetString(IRASelect5, 2)
            rowIRA("NAZIVPARTNER") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(IRASelect5, 3))
        End If


    End Sub

    'This procedure executes the cleanup for a specific level.
    Private Sub ScanEndIra()
        ' Closes the scan reader, if one was opened, and then the connection. LoadDataIra calls
        ' this on every path that does not throw, including empty results and a page that starts
        ' past the end.
        If IRASelect5 IsNot Nothing Then
            IRASelect5.Close()
            IRASelect5 = Nothing
        End If
        dsDefault.CloseConnection(connIRASelect5)
    End Sub
#End Region

#Region "Table Level methods"



    'This procedure calls the Update Events where one can
    'add record level validation code or transfer information between transaction sets.
    Private Sub AfterConfirmIra()
        ' Raised after reference validation and the concurrency check, and before the statement
        ' runs, with the current Gx_mode as the statement kind.
        OnIRAUpdating(New IRAEventArgs(rowIRA, Gx_mode))

    End Sub

    'This procedure adds a blank row to the table.
    Private Sub CreateNewRowIra()
        ' The new row has the table's schema but is not in the table until AddIRARow is called.
        rowIRA = IRASet.IRA.NewIRARow
    End Sub


    'This method loads the records of the table, or only a page of them
    Private Sub LoadChildIra(ByVal startRow As Integer, ByVal maxRows As Integer)
        ' A fresh row is needed before ScanStartIra because ScanLoadIra writes into rowIRA. Unlike
        ' the LoadBy methods, no seed values are read from it.
        CreateNewRowIra()
        ScanStartIra(startRow, maxRows)
        LoadDataIra(maxRows)
    End Sub

    'This method loads all database data for a record
    Private Sub LoadDataIra(ByVal maxRows As Integer)
        ' Moves the scanned rows into IRASet.IRA. ScanLoadIra is called once more for the current
        ' reader row; then each pass adds rowIRA, makes a new row and reads the next record into
        ' it. The loop stops when the reader is exhausted or maxRows rows have been added. With
        ' maxRows -1 the counter never equals it, so every row is taken; with maxRows 2 and three
        ' rows available, two are added. The row created after the last add stays outside the
        ' table.
        Dim nFetchedCount As Integer
        ' BeginLoadData suspends notifications, index maintenance and constraints until
        ' EndLoadData, which applies them again.
        IRASet.IRA.BeginLoadData()
        nFetchedCount = 0
        If (RcdFound68 <> 0) Then
            ScanLoadIra()
            ' The fetch counter is compared for inequality, so only a non-negative maxRows limits
            ' the loop.
            Do While (RcdFound68 <> 0) AndAlso (nFetchedCount <> maxRows)
                nFetchedCount = nFetchedCount + 1
                LoadRowIra()
                CreateNewRowIra()
                ScanNextIra()
            Loop
        End If
        ' Runs even when nothing was found, so the connection opened by the Scan method is closed
        ' on this path as well.
        ScanEndIra()
        IRASet.IRA.EndLoadData()
    End Sub

    'This method loads the records associated with a relationship
    Private Sub LoadByIDIRAIRAGODINA(ByVal startRow As Integer, ByVal maxRows As Integer)
        ' Relies on rowIRA already holding IDIRA and IRAGODINA from the calling fill method; the
        ' Scan method reads them as parameters.
        ScanByIDIRAIRAGODINA(startRow, maxRows)
        LoadDataIra(maxRows)
    End Sub

    'This method loads the records associated with a relationship
    Private Sub LoadByIDIRA(ByVal startRow As Integer, ByVal maxRows As Integer)
        ' Relies on rowIRA holding the IDIRA set by FillByIDIRA or FillPageByIDIRA.
        ScanByIDIRA(startRow, maxRows)
        LoadDataIra(maxRows)
    End Sub

    'This method loads the records associated with a relationship
    Private Sub LoadByIDPARTNER(ByVal startRow As Integer, ByVal maxRows As Integer)
        ' Relies on rowIRA holding the IDPARTNER set by the calling fill method.
        ScanByIDPARTNER(startRow, maxRows)
        LoadDataIra(maxRows)
    End Sub

    'This method loads the records associated with a relationship
    Private Sub LoadByIDTIPIRA(ByVal startRow As Integer, ByVal maxRows As Integer)
        ' Relies on rowIRA holding the IDTIPIRA set by the calling fill method.
        ScanByIDTIPIRA(startRow, maxRows)
        LoadDataIra(maxRows)
    End Sub

    'This method loads the records associated with a relationship
    Private Sub LoadByIRAGODINA(ByVal startRow As Integer, ByVal maxRows As Integer)
        ' Relies on rowIRA holding the IRAGODINA set by the calling fill method.
        ScanByIRAGODINA(startRow, maxRows)
        LoadDataIra(maxRows)
    End Sub

    'This method loads the records associated with a relationship
    Private Sub LoadByIDDOKUMENT(ByVal startRow As Integer, ByVal maxRows As Integer)
        ' Relies on rowIRA holding the IDDOKUMENT set by FillByIDDOKUMENT or FillPageByIDDOKUMENT.
        ScanByIDDOKUMENT(startRow, maxRows)
        LoadDataIra(maxRows)
    End Sub

    'This method adds the current row to the dataset
    Private Sub AddRowIra()
        ' Adding the same DataRow object twice throws ArgumentException, because the row already
        ' belongs to the table. That is why LoadDataIra creates a new row after each add.
        IRASet.IRA.AddIRARow(rowIRA)
    End Sub

#End Region

#Region "Update Events"
    Private Sub OnIRAUpdated(ByVal e As IRAEventArgs)
        ' RaiseEvent does nothing when no handler is attached; otherwise handlers run
        ' synchronously inside Update's transaction.
        RaiseEvent IRAUpdated(Me, e)
    End Sub
    Private Sub OnIRAUpdating(ByVal e As IRAEventArgs)
        RaiseEvent IRAUpdating(Me, e)
    End Sub
#End Region
    Protected Sub Cleanup()
        ' Disposes the DataStore of the current call. Every public method runs this in a Finally,
        ' and the next call creates a new store through InitializeMembers.
        dsDefault.Dispose()
    End Sub

    'Initialization method
    Private Sub Initialize()
        'Initialize singleton reference
        resourceManager = Vallevan.Utils.ResourceManager.Instance
        ' GeneXus variable and array declarations

        RcdFound68 = 0
        _Gxremove = False
        ' The original-value slots start as non-Nothing placeholders, and ReadRowIra overwrites
        ' them before any comparison uses them.
        m__NEPODLEZEOriginal = New Object
        m__IZVOZOriginal = New Object
        m__OSTALOOriginal = New Object
        m__OSNOVICAZA0Original = New Object
        m__POREZNIOSNOVICAOriginal = New Object
        m__POREZNIPOREZOriginal = New Object
        m__KRAJNJAOSNOVICAOriginal = New Object
        m__KRAJNJAPOREZOriginal = New Object
        m__UKUPNOIRAOriginal = New Object
        m__DVOIRAOriginal = New Object
        m__VALUTAIRAOriginal = New Object
        m__napomenairaOriginal = New Object
        m__datumiraOriginal = New Object
        m__IDTIPIRAOriginal = New Object
        m__IDPARTNEROriginal = New Object
        _Condition = False
        scmdbuf = ""


        'Use the transaction stored in the thread's named data slot, if there is one.
        If Transaction Is Nothing Then
            ' The thread slot is read only when no transaction is set; once taken, the transaction
            ' stays on the instance for later calls. GetNamedDataSlot creates the slot if it does
            ' not exist, and GetData then returns Nothing, leaving Transaction empty. Under Option
            ' Strict Off, a stored value that is not an IDbTransaction throws InvalidCastException
            ' here.
            Transaction = System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("_Vallevan_Transaction"))
        End If

    End Sub

End Class
