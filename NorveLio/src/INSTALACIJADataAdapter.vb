' Loads rows of the INSTALACIJA table into an INSTALACIJADataSet and writes changed rows back,
' through an adapter that implements IDataAdapter and IINSTALACIJADataAdapter. Every Fill, FillBy
' and FillPage method first asks the cache for a result keyed by its own name and arguments. On a
' miss it calls InitializeMembers, points the fields INSTALACIJASet and rowINSTALACIJA at the
' caller's data, runs GetByPrimaryKey or a Scan/LoadData pair, calls AcceptChanges, stores the
' result in the cache and calls Cleanup. Update writes each changed row inside one read-write
' transaction through InsertInstalacija, UpdateInstalacija or Delete, which check references and
' the loaded quantity first and raise the Updating and Updated events. The current row, the open
' scan, the mode and the found flag all live in instance fields shared by these steps, so calls on
' one instance must not overlap.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports System.Globalization
Imports System.Resources
Imports System.Runtime.Serialization
Imports System.Threading

Imports Vallevan.Utils
Imports Vallevan.Data
Imports Vallevan.Caching
Imports Vallevan.Security

''' <summary>
''' Each public operation builds its own state: the no-argument constructor does nothing, and every
''' Fill, count and Update method calls InitializeMembers first and Cleanup last. As a
''' MarshalByRefObject, an instance used from another application domain is reached through a proxy,
''' so its calls run on the instance where it was created.
''' </summary>
Public Class INSTALACIJADataAdapter
    Inherits MarshalByRefObject
    Implements System.Data.IDataAdapter, IINSTALACIJADataAdapter

    ' Public Data Members
    Public INSTALACIJASet As INSTALACIJADataSet
    ''' <summary>
    ''' Handed to GetReadWriteConnection in Update. Initialize looks up the thread data slot only
    ''' while this is Nothing, so a transaction once set, by the property or from the slot, stays
    ''' with the instance for later calls.
    ''' </summary>
    Public daCurrentTransaction As IDbTransaction
    ''' <summary>
    ''' The row every helper reads and writes by column name. Fill methods put the filter or key
    ''' values here before a scan, the scans overwrite it with each fetched record, and Update uses
    ''' this field itself as its loop variable.
    ''' </summary>
    Public rowINSTALACIJA As INSTALACIJADataSet.INSTALACIJARow
    ''' <summary>
    ''' Kept for the life of the instance once GetFillParameters creates it; elements 0, 1 and 2
    ''' stand for the three key columns in the order TKODOBIVAPAUSALIDDJELATNIK,
    ''' PARTNERZADUZENJEIDPARTNER, PROIZVODZADUZENJEIDPROIZVOD.
    ''' </summary>
    Public fillDataParameters() As SqlClient.SqlParameter

    ' Events
    Public Event INSTALACIJAUpdated As INSTALACIJAUpdateEventHandler
    ''' <summary>
    ''' INSTALACIJAUpdating is raised by AfterConfirmInstalacija after the reference and concurrency
    ''' checks but before the INSERT, UPDATE or DELETE runs; INSTALACIJAUpdated, declared above, is
    ''' raised after the statement. An exception thrown by a handler of either event ends the Update
    ''' loop and rolls back the whole transaction.
    ''' </summary>
    Public Event INSTALACIJAUpdating As INSTALACIJAUpdateEventHandler

    ' Private members
    Private RcdFound6 As Short
    ''' <summary>
    ''' SQL text of the current scan. The TOP counts are concatenated from Integer values, while
    ''' filter values always go through typed parameters.
    ''' </summary>
    Private scmdbuf As String
    ''' <summary>
    ''' True while the row being processed by Update was deleted in the dataset; set by
    ''' ReadRowInstalacija and read by the dispatch in Update.
    ''' </summary>
    Private _Gxremove As Boolean
    ''' <summary>
    ''' Created anew by every InitializeMembers call and disposed by Cleanup, so it is valid only
    ''' between those two calls within one operation.
    ''' </summary>
    Private dsDefault As DataStore
    Private resourceManager As System.Resources.ResourceManager
    ''' <summary>
    ''' Connection, command and reader of the filtered COUNT queries. The paged scans call these
    ''' counts while the scan's own Select5 connection is already open, so the two sets must stay
    ''' separate.
    ''' </summary>
    Private connINSTALACIJASelect1 As ReadOnlyConnection
    Private cmINSTALACIJASelect1 As ReadOnlyCommand
    Private INSTALACIJASelect1 As IDataReader
    ''' <summary>
    ''' Connection, command and reader of the unfiltered COUNT over the whole table.
    ''' </summary>
    Private connINSTALACIJASelect2 As ReadOnlyConnection
    Private cmINSTALACIJASelect2 As ReadOnlyCommand
    Private INSTALACIJASelect2 As IDataReader
    ''' <summary>
    ''' Read-write connection opened by Update; the concurrency check and the INSERT, UPDATE and
    ''' DELETE commands all run on it, inside the one transaction Update begins.
    ''' </summary>
    Private connDefault As ReadWriteConnection
    ''' <summary>
    ''' Connection, command and reader of the running scan. They stay open from a Scan method
    ''' through every ScanNextInstalacija call until ScanEndInstalacija closes them, so nothing else
    ''' may reuse them while a load is in progress.
    ''' </summary>
    Private connINSTALACIJASelect5 As ReadOnlyConnection
    Private cmINSTALACIJASelect5 As ReadOnlyCommand
    Private INSTALACIJASelect5 As IDataReader
    ''' <summary>
    ''' Statement type of the current row: set from the row state in ReadRowInstalacija, forced to
    ''' Delete by Delete and to Select while reading. CheckOptimisticConcurrencyInstalacija skips
    ''' its check for Insert, and AfterConfirmInstalacija passes the value to the Updating event.
    ''' </summary>
    Private Gx_mode As StatementType
    ''' <summary>
    ''' Holds Gx_mode while it is switched to another value for one call, so the caller's mode can
    ''' be put back afterwards.
    ''' </summary>
    Private sMode6 As StatementType
    ''' <summary>
    ''' KOLICINAZADUZENJA as the row had it when loaded, captured by ReadRowInstalacija and compared
    ''' with the locked database value before an update or delete.
    ''' </summary>
    Private m__KOLICINAZADUZENJAOriginal As Object

    ' Nested classes
    Public Class INSTALACIJAEventArgs
        Inherits System.EventArgs

        Public _statementType As StatementType
        Public _dataRow As INSTALACIJADataSet.INSTALACIJARow

        ''' <summary>
        ''' Carries the row being written and the statement type, Insert, Update or Delete, to the
        ''' handlers of both events.
        ''' </summary>
        Public Sub New(ByVal row As INSTALACIJADataSet.INSTALACIJARow, ByVal statementType As StatementType)
            _dataRow = row
            _statementType = statementType
        End Sub

        Public ReadOnly Property StatementType() As StatementType
            Get
                Return _statementType
            End Get
        End Property

        ''' <summary>
        ''' A handler may set Row, but each raise builds a new args object and never reads it back,
        ''' so replacing Row does not change the row the adapter writes.
        ''' </summary>
        Public Property Row() As INSTALACIJADataSet.INSTALACIJARow
            Get
                Return _dataRow
            End Get
            Set(ByVal Value As INSTALACIJADataSet.INSTALACIJARow)
                _dataRow = Value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Thrown by the three-key Fill when no record matches; the primary-key FillBy method returns
    ''' False in that case instead.
    ''' </summary>
    <Serializable()> _
    Public Class INSTALACIJANotFoundException
        Inherits Vallevan.DataNotFoundException

        Public Sub New()
        End Sub
        ''' <summary>
        ''' Every constructor only forwards its arguments to the base exception; the same
        ''' four-constructor shape repeats in each exception class below.
        ''' </summary>
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
        Public Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub
        ''' <summary>
        ''' Needed for a Serializable exception to be rebuilt when it is deserialized, for example
        ''' when it reaches a caller in another application domain.
        ''' </summary>
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    ''' <summary>
    ''' Thrown by CheckExtendedTableInstalacija, before an insert or update, when
    ''' TKODOBIVAPAUSALIDDJELATNIK matches no IDDJELATNIK in DJELATNIK.
    ''' </summary>
    <Serializable()> _
    Public Class DJELATNIKForeignKeyNotFoundException
        Inherits Vallevan.ForeignKeyNotFoundException

        Public Sub New()
        End Sub
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
        Public Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    ''' <summary>
    ''' Thrown by CheckExtendedTableInstalacija when PARTNERZADUZENJEIDPARTNER matches no IDPARTNER
    ''' in PARTNER.
    ''' </summary>
    <Serializable()> _
    Public Class PARTNERForeignKeyNotFoundException
        Inherits Vallevan.ForeignKeyNotFoundException

        Public Sub New()
        End Sub
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
        Public Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    ''' <summary>
    ''' Thrown by CheckExtendedTableInstalacija when PROIZVODZADUZENJEIDPROIZVOD matches no
    ''' IDPROIZVOD in PROIZVOD.
    ''' </summary>
    <Serializable()> _
    Public Class PROIZVODForeignKeyNotFoundException
        Inherits Vallevan.ForeignKeyNotFoundException

        Public Sub New()
        End Sub
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
        Public Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    ''' <summary>
    ''' Thrown by the concurrency check when the command reports the record as Locked while it tries
    ''' to take the update lock.
    ''' </summary>
    <Serializable()> _
    Public Class INSTALACIJADataLockedException
        Inherits Vallevan.DataLockedException

        Public Sub New()
        End Sub
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
        Public Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    ''' <summary>
    ''' Thrown by the concurrency check when the record is gone or its KOLICINAZADUZENJA no longer
    ''' equals the value the row was loaded with.
    ''' </summary>
    <Serializable()> _
    Public Class INSTALACIJADataChangedException
        Inherits Vallevan.DataChangedException

        Public Sub New()
        End Sub
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
        Public Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    ''' <summary>
    ''' Thrown after an INSERT whose command reports DupKey, meaning a record with the same three
    ''' key values already exists.
    ''' </summary>
    <Serializable()> _
    Public Class INSTALACIJADuplicateKeyException
        Inherits Vallevan.DuplicateKeyException

        Public Sub New()
        End Sub
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
        Public Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    ' Constructor
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Sets up the per-operation state. The fresh INSTALACIJASet made here is replaced by the
    ''' caller's dataset right after this call in every Fill method, which is why those assignments
    ''' come after it and not before.
    ''' </summary>
    Private Sub InitializeMembers()
        INSTALACIJASet = New INSTALACIJADataSet()
        ' Initialize resets the found flag, the concurrency value and the command buffer, and may
        ' pick up a transaction, before the data store exists.
        Initialize()
        ' A new DataStore per operation, bound to the configured connection string; Cleanup
        ' disposes it.
        dsDefault = New DataStore(New SqlServerHandler(), Configuration.ConnectionString)
    End Sub

    ''' <summary>
    ''' Update passes this value to GetReadWriteConnection; reading it after any operation may
    ''' return a transaction taken from the thread data slot.
    ''' </summary>
    Public Property Transaction() As IDbTransaction
        Set(ByVal Value As IDbTransaction)
            daCurrentTransaction = Value
        End Set
        Get
            Return daCurrentTransaction
        End Get
    End Property

    ''' <summary>
    ''' The setter discards its value and the getter always returns Passthrough, so this interface
    ''' option has no effect on the adapter.
    ''' </summary>
    Public Property MissingMappingAction() As MissingMappingAction Implements System.Data.IDataAdapter.MissingMappingAction
        Get
            Return System.Data.MissingMappingAction.Passthrough
        End Get
        Set(ByVal Value As System.Data.MissingMappingAction)
        End Set
    End Property

    ''' <summary>
    ''' Fixed like MissingMappingAction: the setter ignores the value and Ignore is always returned.
    ''' </summary>
    Public Property MissingSchemaAction() As MissingSchemaAction Implements System.Data.IDataAdapter.MissingSchemaAction
        Get
            Return System.Data.MissingSchemaAction.Ignore
        End Get
        Set(ByVal Value As System.Data.MissingSchemaAction)
        End Set
    End Property

    ''' <summary>
    ''' Each read returns a new empty collection, so mappings added to it are neither kept nor used.
    ''' </summary>
    Public ReadOnly Property TableMappings() As ITableMappingCollection Implements System.Data.IDataAdapter.TableMappings
        Get
            Return New DataTableMappingCollection
        End Get
    End Property

    ''' <summary>
    ''' Reads nothing from the database and does not consult schemaType; it returns the tables
    ''' already present in the dataset.
    ''' </summary>
    Public Overridable Function FillSchema(ByVal dataSet As System.Data.DataSet, ByVal schemaType As System.Data.SchemaType) As System.Data.DataTable() Implements System.Data.IDataAdapter.FillSchema
        ' Upper bound Count - 1 gives one slot per table; for an empty dataset the bound is -1 and
        ' the result is an empty array.
        Dim dataTables(dataSet.Tables.Count - 1) As DataTable
        dataSet.Tables.CopyTo(dataTables, 0)
        Return dataTables
    End Function

    ''' <summary>
    ''' Takes the three key values from a data record by column name and delegates to the three-key
    ''' Fill, so it throws INSTALACIJANotFoundException when no record matches; CInt throws if any
    ''' of these columns holds DBNull.
    ''' </summary>
    Public Overloads Overridable Function Fill(ByVal dataSet As INSTALACIJADataSet, ByVal dataRecord As System.Data.IDataRecord) As Integer
        Return Fill( _
            dataSet, _
            CInt(dataRecord.Item("TKODOBIVAPAUSALIDDJELATNIK")), _
            CInt(dataRecord.Item("PARTNERZADUZENJEIDPARTNER")), _
            CInt(dataRecord.Item("PROIZVODZADUZENJEIDPROIZVOD")) _
        )
    End Function

    ''' <summary>
    ''' Same as the IDataRecord overload, reading the key columns from a DataRow.
    ''' </summary>
    Public Overloads Overridable Function Fill(ByVal dataSet As INSTALACIJADataSet, ByVal dataRecord As DataRow) As Integer
        Return Fill( _
            dataSet, _
            CInt(dataRecord.Item("TKODOBIVAPAUSALIDDJELATNIK")), _
            CInt(dataRecord.Item("PARTNERZADUZENJEIDPARTNER")), _
            CInt(dataRecord.Item("PROIZVODZADUZENJEIDPROIZVOD")) _
        )
    End Function

    ''' <summary>
    ''' Loads one record by its full three-column key. Returns True on a cache hit or when the
    ''' record was found and added to the dataset, and False when no record matches, in which case
    ''' nothing is added and nothing is cached.
    ''' </summary>
    Public Overridable Function FillByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNERPROIZVODZADUZENJEIDPROIZVOD(ByVal dataSet As INSTALACIJADataSet, ByVal tKODOBIVAPAUSALIDDJELATNIK As Int32, ByVal pARTNERZADUZENJEIDPARTNER As Int32, ByVal pROIZVODZADUZENJEIDPROIZVOD As Int32) As Boolean Implements IINSTALACIJADataAdapter.FillByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNERPROIZVODZADUZENJEIDPROIZVOD
        Dim cache As Cache

        ' A cache hit keyed by this method's name and the three key values returns True before any
        ' database work and before InitializeMembers.
        cache = EnterpriseLibrary.Instance.GetCache
        If cache.Retrieve(dataSet, "FillByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNERPROIZVODZADUZENJEIDPROIZVOD", FillMethod.FillByPrimaryKey, New String() {"TKODOBIVAPAUSALIDDJELATNIK", "PARTNERZADUZENJEIDPARTNER", "PROIZVODZADUZENJEIDPROIZVOD"}, New Object() {tKODOBIVAPAUSALIDDJELATNIK, pARTNERZADUZENJEIDPARTNER, pROIZVODZADUZENJEIDPROIZVOD}) Then
            Return True
        End If

        ' InitializeMembers swaps in a new dataset, so the caller's dataset is assigned only after
        ' it.
        InitializeMembers()
        INSTALACIJASet = dataSet
        ' A detached row holding only the three key values; GetByPrimaryKey reads them as query
        ' parameters, and the row is added to the table only when a record is found.
        rowINSTALACIJA = INSTALACIJASet.INSTALACIJA.NewINSTALACIJARow()
        rowINSTALACIJA.TKODOBIVAPAUSALIDDJELATNIK = tKODOBIVAPAUSALIDDJELATNIK
        rowINSTALACIJA.PARTNERZADUZENJEIDPARTNER = pARTNERZADUZENJEIDPARTNER
        rowINSTALACIJA.PROIZVODZADUZENJEIDPROIZVOD = pROIZVODZADUZENJEIDPROIZVOD
        Try
            LoadTableInstalacija()
            ' Marks the added row Unchanged, so passing the same dataset to Update does not insert
            ' it again.
            dataSet.AcceptChanges()
            ' Only a found record is cached; after a miss the next call with the same keys queries
            ' the database again.
            If (RcdFound6 <> 0) Then
                cache = EnterpriseLibrary.Instance.GetCache
                cache.Add(dataSet, "FillByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNERPROIZVODZADUZENJEIDPROIZVOD", FillMethod.FillByPrimaryKey, New String() {"TKODOBIVAPAUSALIDDJELATNIK", "PARTNERZADUZENJEIDPARTNER", "PROIZVODZADUZENJEIDPROIZVOD"}, New Object() {tKODOBIVAPAUSALIDDJELATNIK, pARTNERZADUZENJEIDPARTNER, pROIZVODZADUZENJEIDPROIZVOD}, Configuration.Cache.PrettyOften)
            End If
        Finally
            Cleanup()
        End Try

        ' RcdFound6 is a field, so it still holds the result of GetByPrimaryKey after Cleanup has
        ' run.
        If (RcdFound6 = 0) Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Throwing variant of the primary-key fill: a missing record raises
    ''' INSTALACIJANotFoundException, and otherwise the result is always 0.
    ''' </summary>
    Public Overloads Overridable Function Fill(ByVal dataSet As INSTALACIJADataSet, ByVal tKODOBIVAPAUSALIDDJELATNIK As Int32, ByVal pARTNERZADUZENJEIDPARTNER As Int32, ByVal pROIZVODZADUZENJEIDPROIZVOD As Int32) As Integer Implements IINSTALACIJADataAdapter.Fill
        If (Not FillByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNERPROIZVODZADUZENJEIDPROIZVOD(dataSet, tKODOBIVAPAUSALIDDJELATNIK, pARTNERZADUZENJEIDPARTNER, pROIZVODZADUZENJEIDPROIZVOD)) Then
            ' resourceManager is set at this point because the fill above runs InitializeMembers
            ' whenever it returns False; the message is the "inex" resource string with
            ' "INSTALACIJA" inserted.
            Throw New INSTALACIJANotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "INSTALACIJA"))
        End If
        Return 0
    End Function

    Public Overloads Overridable Function Fill(ByVal dataSet As INSTALACIJADataSet) As Integer Implements IINSTALACIJADataAdapter.Fill
        ' Once GetFillParameters has created the parameter array and its first Value is set, this
        ' overload fetches the single record the parameters name and never the whole table.
        If Not fillDataParameters Is Nothing AndAlso Not fillDataParameters(0).Value Is Nothing Then
            ' Each Value is turned into text and parsed, so once element 0 is set, elements 1 and
            ' 2 must also hold values that parse as Int32; a missing record still throws from the
            ' three-key Fill.
            Me.Fill( _
                dataSet, _
                Int32.Parse(fillDataParameters(0).Value.ToString), _
                Int32.Parse(fillDataParameters(1).Value.ToString), _
                Int32.Parse(fillDataParameters(2).Value.ToString) _
            )
            ' Returns 0 like every Fill overload here; success is signaled only by the absence of
            ' an exception.
            Return 0
        End If

        Dim cache As Cache

        cache = EnterpriseLibrary.Instance.GetCache
        ' The unfiltered load is cached under "Fill" with empty key arrays, so every caller of
        ' this overload shares one cache entry.
        If cache.Retrieve(dataSet, "Fill", FillMethod.Fill, New String() {}, New Object() {}) Then
            Return 0
        End If
        Try
            InitializeMembers()
            INSTALACIJASet = dataSet
            ' startRow 0 and maxRows -1 load every record: ScanStartInstalacija then builds the
            ' query without TOP, and LoadDataInstalacija's row counter, which starts at 0 and only
            ' grows, never equals -1.
            LoadChildInstalacija(0, -1)
            dataSet.AcceptChanges()
            cache = EnterpriseLibrary.Instance.GetCache
            cache.Add(dataSet, "Fill", FillMethod.Fill, New String() {}, New Object() {}, Configuration.Cache.PrettyOften)
        Finally
            Cleanup()
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' Loads every record with the given PARTNERZADUZENJEIDPARTNER. Unlike the primary-key fill,
    ''' the result is cached even when it is empty, and 0 is always returned.
    ''' </summary>
    Public Overridable Function FillByPARTNERZADUZENJEIDPARTNER(ByVal dataSet As INSTALACIJADataSet, ByVal pARTNERZADUZENJEIDPARTNER As Int32) As Integer Implements IINSTALACIJADataAdapter.FillByPARTNERZADUZENJEIDPARTNER
        Dim cache As Cache

        cache = EnterpriseLibrary.Instance.GetCache
        If cache.Retrieve(dataSet, "FillByPARTNERZADUZENJEIDPARTNER", FillMethod.FillBy, New String() {"PARTNERZADUZENJEIDPARTNER"}, New Object() {pARTNERZADUZENJEIDPARTNER}) Then
            Return 0
        End If

        InitializeMembers()
        INSTALACIJASet = dataSet
        ' Template row carrying only the filter value. ScanByPARTNERZADUZENJEIDPARTNER reads its
        ' parameter from this row and then overwrites it with the first fetched record, so this
        ' object becomes the first row added.
        rowINSTALACIJA = INSTALACIJASet.INSTALACIJA.NewINSTALACIJARow()
        rowINSTALACIJA.PARTNERZADUZENJEIDPARTNER = pARTNERZADUZENJEIDPARTNER
        Try
            ' 0 and -1 select the unbounded query with no TOP.
            LoadByPARTNERZADUZENJEIDPARTNER(0, -1)
            dataSet.AcceptChanges()
            cache = EnterpriseLibrary.Instance.GetCache
            cache.Add(dataSet, "FillByPARTNERZADUZENJEIDPARTNER", FillMethod.FillBy, New String() {"PARTNERZADUZENJEIDPARTNER"}, New Object() {pARTNERZADUZENJEIDPARTNER}, Configuration.Cache.PrettyOften)
        Finally
            Cleanup()
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' Same load as FillByPARTNERZADUZENJEIDPARTNER but limited to maxRows records after skipping
    ''' startRow; startRow and maxRows are part of the cache key, so each page is cached on its own.
    ''' </summary>
    Public Overridable Function FillPageByPARTNERZADUZENJEIDPARTNER(ByVal dataSet As INSTALACIJADataSet, ByVal pARTNERZADUZENJEIDPARTNER As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IINSTALACIJADataAdapter.FillPageByPARTNERZADUZENJEIDPARTNER
        Dim cache As Cache

        cache = EnterpriseLibrary.Instance.GetCache
        If cache.Retrieve(dataSet, "FillPageByPARTNERZADUZENJEIDPARTNER", FillMethod.FillPageBy, New String() {"PARTNERZADUZENJEIDPARTNER"}, New Object() {pARTNERZADUZENJEIDPARTNER}, startRow, maxRows) Then
            Return 0
        End If

        InitializeMembers()
        INSTALACIJASet = dataSet
        rowINSTALACIJA = INSTALACIJASet.INSTALACIJA.NewINSTALACIJARow()
        rowINSTALACIJA.PARTNERZADUZENJEIDPARTNER = pARTNERZADUZENJEIDPARTNER
        Try
            ' A negative maxRows still loads every record, since the scan then uses the unbounded
            ' query.
            LoadByPARTNERZADUZENJEIDPARTNER(startRow, maxRows)
            dataSet.AcceptChanges()
            cache = EnterpriseLibrary.Instance.GetCache
            cache.Add(dataSet, "FillPageByPARTNERZADUZENJEIDPARTNER", FillMethod.FillPageBy, New String() {"PARTNERZADUZENJEIDPARTNER"}, New Object() {pARTNERZADUZENJEIDPARTNER}, startRow, maxRows, Configuration.Cache.PrettyOften)
        Finally
            Cleanup()
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' Opens and disposes its own data store around the shared counting routine, which the paged
    ''' scans call directly while a store is already open.
    ''' </summary>
    Public Overridable Function GetRecordCountByPARTNERZADUZENJEIDPARTNER( _
        ByVal pARTNERZADUZENJEIDPARTNER As Int32 _
    ) As Integer Implements IINSTALACIJADataAdapter.GetRecordCountByPARTNERZADUZENJEIDPARTNER
        InitializeMembers()
        Try
            Return GetInternalRecordCountByPARTNERZADUZENJEIDPARTNER( _
                pARTNERZADUZENJEIDPARTNER _
            )
        Finally
            Cleanup()
        End Try
    End Function

    ''' <summary>
    ''' Counts the records with the given PARTNERZADUZENJEIDPARTNER under NOLOCK, so the count may
    ''' include uncommitted rows of other transactions. A DBNull in the count column yields 0.
    ''' </summary>
    Private Function GetInternalRecordCountByPARTNERZADUZENJEIDPARTNER( _
        ByVal pARTNERZADUZENJEIDPARTNER As Int32 _
    ) As Integer
        connINSTALACIJASelect1 = dsDefault.GetReadOnlyConnection()
        ' Cleared before the Try so the Finally can tell whether FetchData ever returned a reader.
        INSTALACIJASelect1 = Nothing
        Try
            cmINSTALACIJASelect1 = connINSTALACIJASelect1.GetCommand( _
                "SELECT COUNT(*) FROM [INSTALACIJA] (NOLOCK) WHERE [PARTNERZADUZENJEIDPARTNER] = @PARTNERZADUZENJEIDPARTNER ", _
                False _
            )
            ' The parameter is added only when the command has none yet, so a command that already
            ' carries it is only given a new value.
            If cmINSTALACIJASelect1.IDbCommand.Parameters.Count = 0 Then _
                cmINSTALACIJASelect1.IDbCommand.Parameters.Add( _
                    New SqlParameter("@PARTNERZADUZENJEIDPARTNER", SqlDbType.Int) _
                )
            cmINSTALACIJASelect1.SetParameter(0, pARTNERZADUZENJEIDPARTNER)
            INSTALACIJASelect1 = cmINSTALACIJASelect1.FetchData()
            If (INSTALACIJASelect1.IsDBNull(0)) Then
                GetInternalRecordCountByPARTNERZADUZENJEIDPARTNER = 0
            Else
                GetInternalRecordCountByPARTNERZADUZENJEIDPARTNER = INSTALACIJASelect1.GetInt32(0)
            End If
        Finally
            ' The connection is closed on every path, including when GetCommand or FetchData
            ' throws.
            If Not INSTALACIJASelect1 Is Nothing Then INSTALACIJASelect1.Close()
            dsDefault.CloseConnection(connINSTALACIJASelect1)
        End Try
        ' The function name was assigned the count above; returning it hands that value back.
        Return GetInternalRecordCountByPARTNERZADUZENJEIDPARTNER
    End Function

    ''' <summary>
    ''' Same as FillByPARTNERZADUZENJEIDPARTNER, filtering on PROIZVODZADUZENJEIDPROIZVOD, and
    ''' caching even an empty result.
    ''' </summary>
    Public Overridable Function FillByPROIZVODZADUZENJEIDPROIZVOD(ByVal dataSet As INSTALACIJADataSet, ByVal pROIZVODZADUZENJEIDPROIZVOD As Int32) As Integer Implements IINSTALACIJADataAdapter.FillByPROIZVODZADUZENJEIDPROIZVOD
        Dim cache As Cache

        cache = EnterpriseLibrary.Instance.GetCache
        If cache.Retrieve(dataSet, "FillByPROIZVODZADUZENJEIDPROIZVOD", FillMethod.FillBy, New String() {"PROIZVODZADUZENJEIDPROIZVOD"}, New Object() {pROIZVODZADUZENJEIDPROIZVOD}) Then
            Return 0
        End If

        InitializeMembers()
        INSTALACIJASet = dataSet
        rowINSTALACIJA = INSTALACIJASet.INSTALACIJA.NewINSTALACIJARow()
        ' The scan reads its single parameter from this column of the template row.
        rowINSTALACIJA.PROIZVODZADUZENJEIDPROIZVOD = pROIZVODZADUZENJEIDPROIZVOD
        Try
            LoadByPROIZVODZADUZENJEIDPROIZVOD(0, -1)
            dataSet.AcceptChanges()
            cache = EnterpriseLibrary.Instance.GetCache
            cache.Add(dataSet, "FillByPROIZVODZADUZENJEIDPROIZVOD", FillMethod.FillBy, New String() {"PROIZVODZADUZENJEIDPROIZVOD"}, New Object() {pROIZVODZADUZENJEIDPROIZVOD}, Configuration.Cache.PrettyOften)
        Finally
            Cleanup()
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' Paged form of FillByPROIZVODZADUZENJEIDPROIZVOD, cached separately for each startRow and
    ''' maxRows pair.
    ''' </summary>
    Public Overridable Function FillPageByPROIZVODZADUZENJEIDPROIZVOD(ByVal dataSet As INSTALACIJADataSet, ByVal pROIZVODZADUZENJEIDPROIZVOD As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IINSTALACIJADataAdapter.FillPageByPROIZVODZADUZENJEIDPROIZVOD
        Dim cache As Cache

        cache = EnterpriseLibrary.Instance.GetCache
        If cache.Retrieve(dataSet, "FillPageByPROIZVODZADUZENJEIDPROIZVOD", FillMethod.FillPageBy, New String() {"PROIZVODZADUZENJEIDPROIZVOD"}, New Object() {pROIZVODZADUZENJEIDPROIZVOD}, startRow, maxRows) Then
            Return 0
        End If

        InitializeMembers()
        INSTALACIJASet = dataSet
        rowINSTALACIJA = INSTALACIJASet.INSTALACIJA.NewINSTALACIJARow()
        rowINSTALACIJA.PROIZVODZADUZENJEIDPROIZVOD = pROIZVODZADUZENJEIDPROIZVOD
        Try
            LoadByPROIZVODZADUZENJEIDPROIZVOD(startRow, maxRows)
            dataSet.AcceptChanges()
            cache = EnterpriseLibrary.Instance.GetCache
            cache.Add(dataSet, "FillPageByPROIZVODZADUZENJEIDPROIZVOD", FillMethod.FillPageBy, New String() {"PROIZVODZADUZENJEIDPROIZVOD"}, New Object() {pROIZVODZADUZENJEIDPROIZVOD}, startRow, maxRows, Configuration.Cache.PrettyOften)
        Finally
            Cleanup()
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' Public wrapper that creates and disposes the data store around the
    ''' PROIZVODZADUZENJEIDPROIZVOD count.
    ''' </summary>
    Public Overridable Function GetRecordCountByPROIZVODZADUZENJEIDPROIZVOD( _
        ByVal pROIZVODZADUZENJEIDPROIZVOD As Int32 _
    ) As Integer Implements IINSTALACIJADataAdapter.GetRecordCountByPROIZVODZADUZENJEIDPROIZVOD
        InitializeMembers()
        Try
            Return GetInternalRecordCountByPROIZVODZADUZENJEIDPROIZVOD( _
                pROIZVODZADUZENJEIDPROIZVOD _
            )
        Finally
            Cleanup()
        End Try
    End Function

    ''' <summary>
    ''' Same counting pattern as the partner count, on PROIZVODZADUZENJEIDPROIZVOD, returning 0 when
    ''' the count column is DBNull.
    ''' </summary>
    Private Function GetInternalRecordCountByPROIZVODZADUZENJEIDPROIZVOD( _
        ByVal pROIZVODZADUZENJEIDPROIZVOD As Int32 _
    ) As Integer
        connINSTALACIJASelect1 = dsDefault.GetReadOnlyConnection()
        INSTALACIJASelect1 = Nothing
        Try
            cmINSTALACIJASelect1 = connINSTALACIJASelect1.GetCommand( _
                "SELECT COUNT(*) FROM [INSTALACIJA] (NOLOCK) WHERE [PROIZVODZADUZENJEIDPROIZVOD] = @PROIZVODZADUZENJEIDPROIZVOD ", _
                False _
            )
            If cmINSTALACIJASelect1.IDbCommand.Parameters.Count = 0 Then _
                cmINSTALACIJASelect1.IDbCommand.Parameters.Add( _
                    New SqlParameter("@PROIZVODZADUZENJEIDPROIZVOD", SqlDbType.Int) _
                )
            cmINSTALACIJASelect1.SetParameter(0, pROIZVODZADUZENJEIDPROIZVOD)
            INSTALACIJASelect1 = cmINSTALACIJASelect1.FetchData()
            If (INSTALACIJASelect1.IsDBNull(0)) Then
                GetInternalRecordCountByPROIZVODZADUZENJEIDPROIZVOD = 0
            Else
                GetInternalRecordCountByPROIZVODZADUZENJEIDPROIZVOD = INSTALACIJASelect1.GetInt32(0)
            End If
        Finally
            If Not INSTALACIJASelect1 Is Nothing Then INSTALACIJASelect1.Close()
            dsDefault.CloseConnection(connINSTALACIJASelect1)
        End Try
        Return GetInternalRecordCountByPROIZVODZADUZENJEIDPROIZVOD
    End Function

    ''' <summary>
    ''' Loads every record with the given TKODOBIVAPAUSALIDDJELATNIK; the cache entry is stored even
    ''' when the result is empty.
    ''' </summary>
    Public Overridable Function FillByTKODOBIVAPAUSALIDDJELATNIK(ByVal dataSet As INSTALACIJADataSet, ByVal tKODOBIVAPAUSALIDDJELATNIK As Int32) As Integer Implements IINSTALACIJADataAdapter.FillByTKODOBIVAPAUSALIDDJELATNIK
        Dim cache As Cache

        cache = EnterpriseLibrary.Instance.GetCache
        If cache.Retrieve(dataSet, "FillByTKODOBIVAPAUSALIDDJELATNIK", FillMethod.FillBy, New String() {"TKODOBIVAPAUSALIDDJELATNIK"}, New Object() {tKODOBIVAPAUSALIDDJELATNIK}) Then
            Return 0
        End If

        InitializeMembers()
        INSTALACIJASet = dataSet
        rowINSTALACIJA = INSTALACIJASet.INSTALACIJA.NewINSTALACIJARow()
        rowINSTALACIJA.TKODOBIVAPAUSALIDDJELATNIK = tKODOBIVAPAUSALIDDJELATNIK
        Try
            LoadByTKODOBIVAPAUSALIDDJELATNIK(0, -1)
            dataSet.AcceptChanges()
            cache = EnterpriseLibrary.Instance.GetCache
            cache.Add(dataSet, "FillByTKODOBIVAPAUSALIDDJELATNIK", FillMethod.FillBy, New String() {"TKODOBIVAPAUSALIDDJELATNIK"}, New Object() {tKODOBIVAPAUSALIDDJELATNIK}, Configuration.Cache.PrettyOften)
        Finally
            Cleanup()
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' Paged form of FillByTKODOBIVAPAUSALIDDJELATNIK, with startRow and maxRows in the cache key.
    ''' </summary>
    Public Overridable Function FillPageByTKODOBIVAPAUSALIDDJELATNIK(ByVal dataSet As INSTALACIJADataSet, ByVal tKODOBIVAPAUSALIDDJELATNIK As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IINSTALACIJADataAdapter.FillPageByTKODOBIVAPAUSALIDDJELATNIK
        Dim cache As Cache

        cache = EnterpriseLibrary.Instance.GetCache
        If cache.Retrieve(dataSet, "FillPageByTKODOBIVAPAUSALIDDJELATNIK", FillMethod.FillPageBy, New String() {"TKODOBIVAPAUSALIDDJELATNIK"}, New Object() {tKODOBIVAPAUSALIDDJELATNIK}, startRow, maxRows) Then
            Return 0
        End If

        InitializeMembers()
        INSTALACIJASet = dataSet
        rowINSTALACIJA = INSTALACIJASet.INSTALACIJA.NewINSTALACIJARow()
        rowINSTALACIJA.TKODOBIVAPAUSALIDDJELATNIK = tKODOBIVAPAUSALIDDJELATNIK
        Try
            LoadByTKODOBIVAPAUSALIDDJELATNIK(startRow, maxRows)
            dataSet.AcceptChanges()
            cache = EnterpriseLibrary.Instance.GetCache
            cache.Add(dataSet, "FillPageByTKODOBIVAPAUSALIDDJELATNIK", FillMethod.FillPageBy, New String() {"TKODOBIVAPAUSALIDDJELATNIK"}, New Object() {tKODOBIVAPAUSALIDDJELATNIK}, startRow, maxRows, Configuration.Cache.PrettyOften)
        Finally
            Cleanup()
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' Wrapper that creates and disposes the data store around the TKODOBIVAPAUSALIDDJELATNIK
    ''' count.
    ''' </summary>
    Public Overridable Function GetRecordCountByTKODOBIVAPAUSALIDDJELATNIK( _
        ByVal tKODOBIVAPAUSALIDDJELATNIK As Int32 _
    ) As Integer Implements IINSTALACIJADataAdapter.GetRecordCountByTKODOBIVAPAUSALIDDJELATNIK
        InitializeMembers()
        Try
            Return GetInternalRecordCountByTKODOBIVAPAUSALIDDJELATNIK( _
                tKODOBIVAPAUSALIDDJELATNIK _
            )
        Finally
            Cleanup()
        End Try
    End Function

    ''' <summary>
    ''' NOLOCK count of the records for one TKODOBIVAPAUSALIDDJELATNIK, also called directly by the
    ''' matching paged scan.
    ''' </summary>
    Private Function GetInternalRecordCountByTKODOBIVAPAUSALIDDJELATNIK( _
        ByVal tKODOBIVAPAUSALIDDJELATNIK As Int32 _
    ) As Integer
        connINSTALACIJASelect1 = dsDefault.GetReadOnlyConnection()
        INSTALACIJASelect1 = Nothing
        Try
            cmINSTALACIJASelect1 = connINSTALACIJASelect1.GetCommand( _
                "SELECT COUNT(*) FROM [INSTALACIJA] (NOLOCK) WHERE [TKODOBIVAPAUSALIDDJELATNIK] = @TKODOBIVAPAUSALIDDJELATNIK ", _
                False _
            )
            If cmINSTALACIJASelect1.IDbCommand.Parameters.Count = 0 Then _
                cmINSTALACIJASelect1.IDbCommand.Parameters.Add( _
                    New SqlParameter("@TKODOBIVAPAUSALIDDJELATNIK", SqlDbType.Int) _
                )
            cmINSTALACIJASelect1.SetParameter(0, tKODOBIVAPAUSALIDDJELATNIK)
            INSTALACIJASelect1 = cmINSTALACIJASelect1.FetchData()
            If (INSTALACIJASelect1.IsDBNull(0)) Then
                GetInternalRecordCountByTKODOBIVAPAUSALIDDJELATNIK = 0
            Else
                GetInternalRecordCountByTKODOBIVAPAUSALIDDJELATNIK = INSTALACIJASelect1.GetInt32(0)
            End If
        Finally
            If Not INSTALACIJASelect1 Is Nothing Then INSTALACIJASelect1.Close()
            dsDefault.CloseConnection(connINSTALACIJASelect1)
        End Try
        Return GetInternalRecordCountByTKODOBIVAPAUSALIDDJELATNIK
    End Function

    ''' <summary>
    ''' Loads the records that match both TKODOBIVAPAUSALIDDJELATNIK and PARTNERZADUZENJEIDPARTNER,
    ''' the first two of the three key columns; the cache key holds both values in that order.
    ''' </summary>
    Public Overridable Function FillByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNER(ByVal dataSet As INSTALACIJADataSet, ByVal tKODOBIVAPAUSALIDDJELATNIK As Int32, ByVal pARTNERZADUZENJEIDPARTNER As Int32) As Integer Implements IINSTALACIJADataAdapter.FillByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNER
        Dim cache As Cache

        cache = EnterpriseLibrary.Instance.GetCache
        If cache.Retrieve(dataSet, "FillByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNER", FillMethod.FillBy, New String() {"TKODOBIVAPAUSALIDDJELATNIK", "PARTNERZADUZENJEIDPARTNER"}, New Object() {tKODOBIVAPAUSALIDDJELATNIK, pARTNERZADUZENJEIDPARTNER}) Then
            Return 0
        End If

        InitializeMembers()
        INSTALACIJASet = dataSet
        rowINSTALACIJA = INSTALACIJASet.INSTALACIJA.NewINSTALACIJARow()
        rowINSTALACIJA.TKODOBIVAPAUSALIDDJELATNIK = tKODOBIVAPAUSALIDDJELATNIK
        ' Both filter values must be on the template row, because the scan reads its two
        ' parameters from it.
        rowINSTALACIJA.PARTNERZADUZENJEIDPARTNER = pARTNERZADUZENJEIDPARTNER
        Try
            LoadByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNER(0, -1)
            dataSet.AcceptChanges()
            cache = EnterpriseLibrary.Instance.GetCache
            cache.Add(dataSet, "FillByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNER", FillMethod.FillBy, New String() {"TKODOBIVAPAUSALIDDJELATNIK", "PARTNERZADUZENJEIDPARTNER"}, New Object() {tKODOBIVAPAUSALIDDJELATNIK, pARTNERZADUZENJEIDPARTNER}, Configuration.Cache.PrettyOften)
        Finally
            Cleanup()
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' Paged form of the two-column fill; the two values together with startRow and maxRows key the
    ''' cache entry.
    ''' </summary>
    Public Overridable Function FillPageByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNER(ByVal dataSet As INSTALACIJADataSet, ByVal tKODOBIVAPAUSALIDDJELATNIK As Int32, ByVal pARTNERZADUZENJEIDPARTNER As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IINSTALACIJADataAdapter.FillPageByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNER
        Dim cache As Cache

        cache = EnterpriseLibrary.Instance.GetCache
        If cache.Retrieve(dataSet, "FillPageByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNER", FillMethod.FillPageBy, New String() {"TKODOBIVAPAUSALIDDJELATNIK", "PARTNERZADUZENJEIDPARTNER"}, New Object() {tKODOBIVAPAUSALIDDJELATNIK, pARTNERZADUZENJEIDPARTNER}, startRow, maxRows) Then
            Return 0
        End If

        InitializeMembers()
        INSTALACIJASet = dataSet
        rowINSTALACIJA = INSTALACIJASet.INSTALACIJA.NewINSTALACIJARow()
        rowINSTALACIJA.TKODOBIVAPAUSALIDDJELATNIK = tKODOBIVAPAUSALIDDJELATNIK
        rowINSTALACIJA.PARTNERZADUZENJEIDPARTNER = pARTNERZADUZENJEIDPARTNER
        Try
            LoadByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNER(startRow, maxRows)
            dataSet.AcceptChanges()
            cache = EnterpriseLibrary.Instance.GetCache
            cache.Add(dataSet, "FillPageByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNER", FillMethod.FillPageBy, New String() {"TKODOBIVAPAUSALIDDJELATNIK", "PARTNERZADUZENJEIDPARTNER"}, New Object() {tKODOBIVAPAUSALIDDJELATNIK, pARTNERZADUZENJEIDPARTNER}, startRow, maxRows, Configuration.Cache.PrettyOften)
        Finally
            Cleanup()
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' Wrapper around the two-column count with its own data store.
    ''' </summary>
    Public Overridable Function GetRecordCountByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNER( _
        ByVal tKODOBIVAPAUSALIDDJELATNIK As Int32, _
        ByVal pARTNERZADUZENJEIDPARTNER As Int32 _
    ) As Integer Implements IINSTALACIJADataAdapter.GetRecordCountByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNER
        InitializeMembers()
        Try
            Return GetInternalRecordCountByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNER( _
                tKODOBIVAPAUSALIDDJELATNIK, _
                pARTNERZADUZENJEIDPARTNER _
            )
        Finally
            Cleanup()
        End Try
    End Function

    ''' <summary>
    ''' Counts records matching both columns. Both parameters are added together only when the
    ''' command has none, and SetParameter fills them by position, 0 for TKODOBIVAPAUSALIDDJELATNIK
    ''' and 1 for PARTNERZADUZENJEIDPARTNER, matching the order they were added.
    ''' </summary>
    Private Function GetInternalRecordCountByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNER( _
        ByVal tKODOBIVAPAUSALIDDJELATNIK As Int32, _
        ByVal pARTNERZADUZENJEIDPARTNER As Int32 _
    ) As Integer
        connINSTALACIJASelect1 = dsDefault.GetReadOnlyConnection()
        INSTALACIJASelect1 = Nothing
        Try
            cmINSTALACIJASelect1 = connINSTALACIJASelect1.GetCommand( _
                "SELECT COUNT(*) FROM [INSTALACIJA] (NOLOCK) WHERE [TKODOBIVAPAUSALIDDJELATNIK] = @TKODOBIVAPAUSALIDDJELATNIK and [PARTNERZADUZENJEIDPARTNER] = @PARTNERZADUZENJEIDPARTNER ", _
                False _
            )
            If cmINSTALACIJASelect1.IDbCommand.Parameters.Count = 0 Then
                cmINSTALACIJASelect1.IDbCommand.Parameters.Add( _
                    New SqlParameter("@TKODOBIVAPAUSALIDDJELATNIK", SqlDbType.Int) _
                )
                cmINSTALACIJASelect1.IDbCommand.Parameters.Add( _
                    New SqlParameter("@PARTNERZADUZENJEIDPARTNER", SqlDbType.Int) _
                )
            End If
            cmINSTALACIJASelect1.SetParameter(0, tKODOBIVAPAUSALIDDJELATNIK)
            cmINSTALACIJASelect1.SetParameter(1, pARTNERZADUZENJEIDPARTNER)
            INSTALACIJASelect1 = cmINSTALACIJASelect1.FetchData()
            If (INSTALACIJASelect1.IsDBNull(0)) Then
                GetInternalRecordCountByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNER = 0
            Else
                GetInternalRecordCountByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNER = INSTALACIJASelect1.GetInt32(0)
            End If
        Finally
            If Not INSTALACIJASelect1 Is Nothing Then INSTALACIJASelect1.Close()
            dsDefault.CloseConnection(connINSTALACIJASelect1)
        End Try
        Return GetInternalRecordCountByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNER
    End Function

    ''' <summary>
    ''' A DataSet that is not an INSTALACIJADataSet is filled through a new INSTALACIJADataSet and merged.
    ''' </summary>
    Public Overridable Overloads Function Fill(ByVal dataSet As DataSet) As Integer Implements System.Data.IDataAdapter.Fill, IINSTALACIJADataAdapter.Fill
        ' TryCast yields Nothing instead of throwing when the dataset is of another type, which
        ' selects the merge path below.
        INSTALACIJASet = TryCast(dataSet, INSTALACIJADataSet)
        'Test correct setting of dataset t type variable
        If Not (INSTALACIJASet Is Nothing) Then
            ' A typed dataset goes to the typed overload, so a single-record request set through
            ' GetFillParameters is honored here too.
            Return Fill(INSTALACIJASet)
        End If
        ' The field keeps pointing at this scratch dataset after the call; the caller's dataset
        ' holds merged copies of its rows, so later edits to one are not seen in the other.
        INSTALACIJASet = New INSTALACIJADataSet()
        'Test correct setting of dataset t type variable
        Fill(INSTALACIJASet)
        ' Merge adds the INSTALACIJA table to the caller's dataset when it is missing, and where
        ' the table exists, rows with matching primary keys are combined instead of added twice.
        dataSet.Merge(INSTALACIJASet)

        Return 0
    End Function

    ''' <summary>
    ''' Loads one page of the whole table, ordered by the three key columns, caching each startRow
    ''' and maxRows pair separately.
    ''' </summary>
    Public Overridable Function FillPage(ByVal dataSet As INSTALACIJADataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IINSTALACIJADataAdapter.FillPage
        Dim cache As Cache

        cache = EnterpriseLibrary.Instance.GetCache
        If cache.Retrieve(dataSet, "FillPage", FillMethod.FillPage, New String() {}, New Object() {}, startRow, maxRows) Then
            Return 0
        End If

        InitializeMembers()
        INSTALACIJASet = dataSet
        Try
            ' No template row is set up here, unlike the FillBy paths; LoadChildInstalacija
            ' creates the row the scan writes into.
            LoadChildInstalacija(startRow, maxRows)
            dataSet.AcceptChanges()
            cache = EnterpriseLibrary.Instance.GetCache
            cache.Add(dataSet, "FillPage", FillMethod.FillPage, New String() {}, New Object() {}, startRow, maxRows, Configuration.Cache.PrettyOften)
        Finally
            Cleanup()
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' Total record count with its own data store; ScanStartInstalacija calls the inner routine
    ''' directly when paging.
    ''' </summary>
    Public Overridable Function GetRecordCount() As Integer Implements IINSTALACIJADataAdapter.GetRecordCount
        InitializeMembers()
        Try
            Return GetInternalRecordCount( _
            )
        Finally
            Cleanup()
        End Try
    End Function

    ''' <summary>
    ''' Unfiltered NOLOCK count on the Select2 fields, so it does not disturb a filtered count or a
    ''' scan held in the other fields.
    ''' </summary>
    Private Function GetInternalRecordCount() As Integer
        connINSTALACIJASelect2 = dsDefault.GetReadOnlyConnection()
        INSTALACIJASelect2 = Nothing
        Try
            cmINSTALACIJASelect2 = connINSTALACIJASelect2.GetCommand( _
                "SELECT COUNT(*) FROM [INSTALACIJA] (NOLOCK) ", _
                False _
            )
            INSTALACIJASelect2 = cmINSTALACIJASelect2.FetchData()
            If (INSTALACIJASelect2.IsDBNull(0)) Then
                GetInternalRecordCount = 0
            Else
                GetInternalRecordCount = INSTALACIJASelect2.GetInt32(0)
            End If
        Finally
            If Not INSTALACIJASelect2 Is Nothing Then INSTALACIJASelect2.Close()
            dsDefault.CloseConnection(connINSTALACIJASelect2)
        End Try
        Return GetInternalRecordCount
    End Function

    ''' <summary>
    ''' Builds the parameter array once and returns the same array on every later call. Callers set
    ''' Value on the returned parameters; for example values 5, 7 and 9 make the next
    ''' Fill(INSTALACIJADataSet) load the record whose three keys are 5, 7 and 9.
    ''' </summary>
    Public Overridable Function GetFillParameters() As IDataParameter() Implements System.Data.IDataAdapter.GetFillParameters
        If fillDataParameters Is Nothing Then
            Dim param0 As SqlClient.SqlParameter, param1 As SqlClient.SqlParameter, param2 As SqlClient.SqlParameter

            param0 = New SqlClient.SqlParameter("TKODOBIVAPAUSALIDDJELATNIK", SqlDbType.Int)
            param1 = New SqlClient.SqlParameter("PARTNERZADUZENJEIDPARTNER", SqlDbType.Int)
            param2 = New SqlClient.SqlParameter("PROIZVODZADUZENJEIDPROIZVOD", SqlDbType.Int)
            ' New SqlParameter(2) declares upper bound 2, giving exactly three elements in key
            ' order.
            fillDataParameters = New SqlClient.SqlParameter(2) {param0, param1, param2}
        End If
        ' Always the same array object, which is how values set by a caller reach the Fill
        ' overload.
        Return fillDataParameters
    End Function

    ''' <summary>
    ''' Writes every changed row in one transaction, in table order, then commits. A failure rolls
    ''' back all rows and leaves the dataset's row states as they were, so the same dataset can be
    ''' submitted again.
    ''' </summary>
    Public Overridable Overloads Function Update(ByVal dataSet As System.Data.DataSet) As Integer Implements System.Data.IDataAdapter.Update, IINSTALACIJADataAdapter.Update
        InitializeMembers()
        ' CType throws InvalidCastException for a DataSet of another type, so the
        ' ArgumentException branch below is reached only for Nothing.
        INSTALACIJASet = CType(dataSet, INSTALACIJADataSet)
        'Test correct setting of dataset t type variable
        If Not (INSTALACIJASet Is Nothing) Then
            ' The transaction passed here may be one that Initialize took from the thread data
            ' slot.
            connDefault = dsDefault.GetReadWriteConnection(daCurrentTransaction)
            Try
                ' All concurrency checks and writes below run inside this transaction.
                connDefault.BeginTransaction()
                ' The loop variable is the field rowINSTALACIJA, so each iteration sets the row
                ' every helper below reads.
                For Each rowINSTALACIJA In INSTALACIJASet.INSTALACIJA
                    ' Rows that Helpers.IsRowChanged does not report as changed are skipped
                    ' without any database access.
                    If (Helpers.IsRowChanged(rowINSTALACIJA)) Then
                        ReadRowInstalacija()
                        ' Added rows are inserted, deleted rows flagged by ReadRowInstalacija go
                        ' to Delete, and every other changed row is updated.
                        If (rowINSTALACIJA.RowState = DataRowState.Added) Then
                            InsertInstalacija()
                        ElseIf (_Gxremove) Then
                            Delete()
                        Else
                            UpdateInstalacija()
                        End If
                    End If
                Next
                ' Commit runs only after every changed row has been written, so either all rows
                ' are stored or, through the Catch, none.
                connDefault.Commit()

                Dim cache As Cache

                cache = EnterpriseLibrary.Instance.GetCache
                ' The cache is updated with the written dataset only after a successful commit.
                cache.Update(INSTALACIJASet, Configuration.Cache.PrettyOften)
                ' AcceptChanges runs after Commit and clears the row states, so the dataset shows
                ' no pending changes once Update returns.
                dataSet.AcceptChanges()
            Catch e As Exception
                ' Rollback undoes every row written so far in this call before the exception is
                ' rethrown; Cleanup still runs in Finally.
                connDefault.Rollback()
                Throw e
            Finally
                Cleanup()
            End Try
        Else
            ' resourceManager is available here because InitializeMembers ran at the start of
            ' Update.
            Throw New ArgumentException(resourceManager.GetString("nulldset"))
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Used by the primary-key fill: reads the record and adds the row to the table only when
    ''' RcdFound6 is 1, so a miss leaves the table unchanged.
    ''' </summary>
    Private Sub LoadTableInstalacija()
        GetByPrimaryKey()
        If (RcdFound6 = 1) Then
            AddRowInstalacija()
        End If
    End Sub

    ''' <summary>
    ''' Adds the row the scan has just filled; LoadDataInstalacija then creates a fresh row for the
    ''' next record.
    ''' </summary>
    Private Sub LoadRowInstalacija()
        AddRowInstalacija()
    End Sub

    ''' <summary>
    ''' Prepares the current row for writing: derives Gx_mode from the row state, captures the
    ''' original quantity and, for a deleted row, switches to a readable copy.
    ''' </summary>
    Private Sub ReadRowInstalacija()
        Gx_mode = Mode.FromRowState(rowINSTALACIJA.RowState)
        ' An Added row has no Original version, so its current value is taken; for Insert it is
        ' never compared, since the concurrency check skips that mode.
        If rowINSTALACIJA.RowState() <> DataRowState.Added Then
            m__KOLICINAZADUZENJAOriginal = rowINSTALACIJA("KOLICINAZADUZENJA", DataRowVersion.Original)
        Else
            m__KOLICINAZADUZENJAOriginal = rowINSTALACIJA("KOLICINAZADUZENJA")
        End If
        _Gxremove = (rowINSTALACIJA.RowState() = DataRowState.Deleted)
        If (_Gxremove) Then
            ' The current values of a deleted DataRow cannot be read, and the later steps read
            ' rowINSTALACIJA by column name, so the row DataSetUtil.CloneOriginalDataRow returns
            ' takes its place for the rest of this row's processing.
            rowINSTALACIJA = DirectCast(DataSetUtil.CloneOriginalDataRow(rowINSTALACIJA), INSTALACIJADataSet.INSTALACIJARow)
        End If
    End Sub

    ''' <summary>
    ''' Fills the three name columns of the current row from DJELATNIK, PARTNER and PROIZVOD by the
    ''' row's key values. A key with no matching record leaves its name column as it was and raises
    ''' nothing; each lookup opens and closes its own read-only connection.
    ''' </summary>
    Private Sub LoadInstalacija()
        Dim connTKODOBIVAPAUSALIDDJELATNIK As ReadOnlyConnection
        Dim cmTKODOBIVAPAUSALIDDJELATNIK As ReadOnlyCommand
        Dim TKODOBIVAPAUSALIDDJELATNIKReader As IDataReader
        Dim connPARTNERZADUZENJEIDPARTNER As ReadOnlyConnection
        Dim cmPARTNERZADUZENJEIDPARTNER As ReadOnlyCommand
        Dim PARTNERZADUZENJEIDPARTNERReader As IDataReader
        Dim connPROIZVODZADUZENJEIDPROIZVOD As ReadOnlyConnection
        Dim cmPROIZVODZADUZENJEIDPROIZVOD As ReadOnlyCommand
        Dim PROIZVODZADUZENJEIDPROIZVODReader As IDataReader
        ' TKODOBIVAPAUSALIDDJELATNIK
        connTKODOBIVAPAUSALIDDJELATNIK = dsDefault.GetReadOnlyConnection()
        ' The select aliases IME to TKODOBIVAPAUSALIME, the column it fills, and passes the key as
        ' a typed Int parameter.
        cmTKODOBIVAPAUSALIDDJELATNIK = connTKODOBIVAPAUSALIDDJELATNIK.GetCommand( _
            "SELECT [IME] AS TKODOBIVAPAUSALIME FROM [DJELATNIK] (NOLOCK) WHERE [IDDJELATNIK] = @TKODOBIVAPAUSALIDDJELATNIK ", _
            False _
        )
        If cmTKODOBIVAPAUSALIDDJELATNIK.IDbCommand.Parameters.Count = 0 Then _
            cmTKODOBIVAPAUSALIDDJELATNIK.IDbCommand.Parameters.Add( _
                New SqlClient.SqlParameter("@TKODOBIVAPAUSALIDDJELATNIK", SqlDbType.Int) _
            )
        cmTKODOBIVAPAUSALIDDJELATNIK.SetParameter( _
            0, _
            rowINSTALACIJA("TKODOBIVAPAUSALIDDJELATNIK") _
        )
        TKODOBIVAPAUSALIDDJELATNIKReader = cmTKODOBIVAPAUSALIDDJELATNIK.FetchData()
        ' HasMoreRows on the command tells whether the lookup found a record.
        If (cmTKODOBIVAPAUSALIDDJELATNIK.HasMoreRows) Then
            rowINSTALACIJA("TKODOBIVAPAUSALIME") = _
                dsDefault.Db.GetString( _
                    TKODOBIVAPAUSALIDDJELATNIKReader, _
                    0 _
                )
        End If
        ' Reader and connection are closed before the next lookup opens another connection.
        TKODOBIVAPAUSALIDDJELATNIKReader.Close()
        dsDefault.CloseConnection(connTKODOBIVAPAUSALIDDJELATNIK)
        ' PARTNERZADUZENJEIDPARTNER
        connPARTNERZADUZENJEIDPARTNER = dsDefault.GetReadOnlyConnection()
        cmPARTNERZADUZENJEIDPARTNER = connPARTNERZADUZENJEIDPARTNER.GetCommand( _
            "SELECT [NAZIVPARTNER] AS PARTNERZADUZENJENAZIVPARTNER FROM [PARTNER] (NOLOCK) WHERE [IDPARTNER] = @PARTNERZADUZENJEIDPARTNER ", _
            False _
        )
        If cmPARTNERZADUZENJEIDPARTNER.IDbCommand.Parameters.Count = 0 Then _
            cmPARTNERZADUZENJEIDPARTNER.IDbCommand.Parameters.Add( _
                New SqlClient.SqlParameter("@PARTNERZADUZENJEIDPARTNER", SqlDbType.Int) _
            )
        cmPARTNERZADUZENJEIDPARTNER.SetParameter( _
            0, _
            rowINSTALACIJA("PARTNERZADUZENJEIDPARTNER") _
        )
        PARTNERZADUZENJEIDPARTNERReader = cmPARTNERZADUZENJEIDPARTNER.FetchData()
        If (cmPARTNERZADUZENJEIDPARTNER.HasMoreRows) Then
            ' Only the partner name goes through StringUtil.ObjectStringRightTrim; the other two
            ' names are stored as read, and the scan load treats the three columns the same way.
            rowINSTALACIJA("PARTNERZADUZENJENAZIVPARTNER") = _
                StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString( _
                    PARTNERZADUZENJEIDPARTNERReader, _
                    0 _
                ))
        End If
        PARTNERZADUZENJEIDPARTNERReader.Close()
        dsDefault.CloseConnection(connPARTNERZADUZENJEIDPARTNER)
        ' PROIZVODZADUZENJEIDPROIZVOD
        connPROIZVODZADUZENJEIDPROIZVOD = dsDefault.GetReadOnlyConnection()
        cmPROIZVODZADUZENJEIDPROIZVOD = connPROIZVODZADUZENJEIDPROIZVOD.GetCommand( _
            "SELECT [NAZIVPROIZVOD] AS PROIZVODZADUZENJENAZIVPROIZVOD FROM [PROIZVOD] (NOLOCK) WHERE [IDPROIZVOD] = @PROIZVODZADUZENJEIDPROIZVOD ", _
            False _
        )
        If cmPROIZVODZADUZENJEIDPROIZVOD.IDbCommand.Parameters.Count = 0 Then _
            cmPROIZVODZADUZENJEIDPROIZVOD.IDbCommand.Parameters.Add( _
                New SqlClient.SqlParameter("@PROIZVODZADUZENJEIDPROIZVOD", SqlDbType.Int) _
            )
        cmPROIZVODZADUZENJEIDPROIZVOD.SetParameter( _
            0, _
            rowINSTALACIJA("PROIZVODZADUZENJEIDPROIZVOD") _
        )
        PROIZVODZADUZENJEIDPROIZVODReader = cmPROIZVODZADUZENJEIDPROIZVOD.FetchData()
        If (cmPROIZVODZADUZENJEIDPROIZVOD.HasMoreRows) Then
            rowINSTALACIJA("PROIZVODZADUZENJENAZIVPROIZVOD") = _
                dsDefault.Db.GetString( _
                    PROIZVODZADUZENJEIDPROIZVODReader, _
                    0 _
                )
        End If
        PROIZVODZADUZENJEIDPROIZVODReader.Close()
        dsDefault.CloseConnection(connPROIZVODZADUZENJEIDPROIZVOD)
    End Sub

    ''' <summary>
    ''' Checks that all three referenced records exist before an insert or update and refreshes the
    ''' name columns from them. The first missing reference throws its own ForeignKeyNotFound
    ''' exception, which Update turns into a rollback.
    ''' </summary>
    Private Sub CheckExtendedTableInstalacija()
        Dim connTKODOBIVAPAUSALIDDJELATNIK As ReadOnlyConnection
        Dim cmTKODOBIVAPAUSALIDDJELATNIK As ReadOnlyCommand
        Dim TKODOBIVAPAUSALIDDJELATNIKReader As IDataReader
        Dim connPARTNERZADUZENJEIDPARTNER As ReadOnlyConnection
        Dim cmPARTNERZADUZENJEIDPARTNER As ReadOnlyCommand
        Dim PARTNERZADUZENJEIDPARTNERReader As IDataReader
        Dim connPROIZVODZADUZENJEIDPROIZVOD As ReadOnlyConnection
        Dim cmPROIZVODZADUZENJEIDPROIZVOD As ReadOnlyCommand
        Dim PROIZVODZADUZENJEIDPROIZVODReader As IDataReader
        ' TKODOBIVAPAUSALIDDJELATNIK
        connTKODOBIVAPAUSALIDDJELATNIK = dsDefault.GetReadOnlyConnection()
        cmTKODOBIVAPAUSALIDDJELATNIK = connTKODOBIVAPAUSALIDDJELATNIK.GetCommand( _
            "SELECT [IME] AS TKODOBIVAPAUSALIME FROM [DJELATNIK] (NOLOCK) WHERE [IDDJELATNIK] = @TKODOBIVAPAUSALIDDJELATNIK ", _
            False _
        )
        If cmTKODOBIVAPAUSALIDDJELATNIK.IDbCommand.Parameters.Count = 0 Then _
            cmTKODOBIVAPAUSALIDDJELATNIK.IDbCommand.Parameters.Add( _
                New SqlClient.SqlParameter("@TKODOBIVAPAUSALIDDJELATNIK", SqlDbType.Int) _
            )
        cmTKODOBIVAPAUSALIDDJELATNIK.SetParameter( _
            0, _
            rowINSTALACIJA("TKODOBIVAPAUSALIDDJELATNIK") _
        )
        TKODOBIVAPAUSALIDDJELATNIKReader = cmTKODOBIVAPAUSALIDDJELATNIK.FetchData()
        ' The reader and connection are closed before throwing, because nothing later in this
        ' method would reach them once the exception leaves.
        If (Not cmTKODOBIVAPAUSALIDDJELATNIK.HasMoreRows) Then
            TKODOBIVAPAUSALIDDJELATNIKReader.Close()
            dsDefault.CloseConnection(connTKODOBIVAPAUSALIDDJELATNIK)
            Throw New DJELATNIKForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "DJELATNIK"))
        End If
        ' Reached only when the record exists, so on this path the name column is always
        ' refreshed.
        rowINSTALACIJA("TKODOBIVAPAUSALIME") = _
            dsDefault.Db.GetString( _
                TKODOBIVAPAUSALIDDJELATNIKReader, _
                0 _
            )
        TKODOBIVAPAUSALIDDJELATNIKReader.Close()
        dsDefault.CloseConnection(connTKODOBIVAPAUSALIDDJELATNIK)
        ' PARTNERZADUZENJEIDPARTNER
        connPARTNERZADUZENJEIDPARTNER = dsDefault.GetReadOnlyConnection()
        cmPARTNERZADUZENJEIDPARTNER = connPARTNERZADUZENJEIDPARTNER.GetCommand( _
            "SELECT [NAZIVPARTNER] AS PARTNERZADUZENJENAZIVPARTNER FROM [PARTNER] (NOLOCK) WHERE [IDPARTNER] = @PARTNERZADUZENJEIDPARTNER ", _
            False _
        )
        If cmPARTNERZADUZENJEIDPARTNER.IDbCommand.Parameters.Count = 0 Then _
            cmPARTNERZADUZENJEIDPARTNER.IDbCommand.Parameters.Add( _
                New SqlClient.SqlParameter("@PARTNERZADUZENJEIDPARTNER", SqlDbType.Int) _
            )
        cmPARTNERZADUZENJEIDPARTNER.SetParameter( _
            0, _
            rowINSTALACIJA("PARTNERZADUZENJEIDPARTNER") _
        )
        PARTNERZADUZENJEIDPARTNERReader = cmPARTNERZADUZENJEIDPARTNER.FetchData()
        If (Not cmPARTNERZADUZENJEIDPARTNER.HasMoreRows) Then
            PARTNERZADUZENJEIDPARTNERReader.Close()
            dsDefault.CloseConnection(connPARTNERZADUZENJEIDPARTNER)
            Throw New PARTNERForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "PARTNER"))
        End If
        rowINSTALACIJA("PARTNERZADUZENJENAZIVPARTNER") = _
            StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString( _
                PARTNERZADUZENJEIDPARTNERReader, _
                0 _
            ))
        PARTNERZADUZENJEIDPARTNERReader.Close()
        dsDefault.CloseConnection(connPARTNERZADUZENJEIDPARTNER)
        ' PROIZVODZADUZENJEIDPROIZVOD
        connPROIZVODZADUZENJEIDPROIZVOD = dsDefault.GetReadOnlyConnection()
        cmPROIZVODZADUZENJEIDPROIZVOD = connPROIZVODZADUZENJEIDPROIZVOD.GetCommand( _
            "SELECT [NAZIVPROIZVOD] AS PROIZVODZADUZENJENAZIVPROIZVOD FROM [PROIZVOD] (NOLOCK) WHERE [IDPROIZVOD] = @PROIZVODZADUZENJEIDPROIZVOD ", _
            False _
        )
        If cmPROIZVODZADUZENJEIDPROIZVOD.IDbCommand.Parameters.Count = 0 Then _
            cmPROIZVODZADUZENJEIDPROIZVOD.IDbCommand.Parameters.Add( _
                New SqlClient.SqlParameter("@PROIZVODZADUZENJEIDPROIZVOD", SqlDbType.Int) _
            )
        cmPROIZVODZADUZENJEIDPROIZVOD.SetParameter( _
            0, _
            rowINSTALACIJA("PROIZVODZADUZENJEIDPROIZVOD") _
        )
        PROIZVODZADUZENJEIDPROIZVODReader = cmPROIZVODZADUZENJEIDPROIZVOD.FetchData()
        If (Not cmPROIZVODZADUZENJEIDPROIZVOD.HasMoreRows) Then
            PROIZVODZADUZENJEIDPROIZVODReader.Close()
            dsDefault.CloseConnection(connPROIZVODZADUZENJEIDPROIZVOD)
            Throw New PROIZVODForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "PROIZVOD"))
        End If
        rowINSTALACIJA("PROIZVODZADUZENJENAZIVPROIZVOD") = _
            dsDefault.Db.GetString( _
                PROIZVODZADUZENJEIDPROIZVODReader, _
                0 _
            )
        PROIZVODZADUZENJEIDPROIZVODReader.Close()
        dsDefault.CloseConnection(connPROIZVODZADUZENJEIDPROIZVOD)
    End Sub

    ''' <summary>
    ''' Reads the record for the three key values on rowINSTALACIJA. On a hit it sets RcdFound6 to
    ''' 1, copies the quantity and keys into the row and fills the name columns; on a miss it sets
    ''' RcdFound6 to 0 and leaves the row as it was.
    ''' </summary>
    Private Sub GetByPrimaryKey()
        Dim connINSTALACIJA As ReadOnlyConnection
        Dim cmINSTALACIJA As ReadOnlyCommand
        Dim INSTALACIJAReader As IDataReader
        connINSTALACIJA = dsDefault.GetReadOnlyConnection()
        cmINSTALACIJA = connINSTALACIJA.GetCommand( _
            "SELECT [KOLICINAZADUZENJA], [TKODOBIVAPAUSALIDDJELATNIK] AS TKODOBIVAPAUSALIDDJELATNIK, [PARTNERZADUZENJEIDPARTNER] AS PARTNERZADUZENJEIDPARTNER, [PROIZVODZADUZENJEIDPROIZVOD] AS PROIZVODZADUZENJEIDPROIZVOD FROM [INSTALACIJA] (NOLOCK) WHERE [TKODOBIVAPAUSALIDDJELATNIK] = @TKODOBIVAPAUSALIDDJELATNIK AND [PARTNERZADUZENJEIDPARTNER] = @PARTNERZADUZENJEIDPARTNER AND [PROIZVODZADUZENJEIDPROIZVOD] = @PROIZVODZADUZENJEIDPROIZVOD ", _
            False _
        )
        ' The three parameters are added in the order the SetParameter calls below fill them by
        ' position.
        If cmINSTALACIJA.IDbCommand.Parameters.Count = 0 Then
            cmINSTALACIJA.IDbCommand.Parameters.Add( _
                New SqlClient.SqlParameter("@TKODOBIVAPAUSALIDDJELATNIK", SqlDbType.Int) _
            )
            cmINSTALACIJA.IDbCommand.Parameters.Add( _
                New SqlClient.SqlParameter("@PARTNERZADUZENJEIDPARTNER", SqlDbType.Int) _
            )
            cmINSTALACIJA.IDbCommand.Parameters.Add( _
                New SqlClient.SqlParameter("@PROIZVODZADUZENJEIDPROIZVOD", SqlDbType.Int) _
            )
        End If
        cmINSTALACIJA.SetParameter(0, rowINSTALACIJA("TKODOBIVAPAUSALIDDJELATNIK"))
        cmINSTALACIJA.SetParameter(1, rowINSTALACIJA("PARTNERZADUZENJEIDPARTNER"))
        cmINSTALACIJA.SetParameter(2, rowINSTALACIJA("PROIZVODZADUZENJEIDPROIZVOD"))
        INSTALACIJAReader = cmINSTALACIJA.FetchData()
        If (cmINSTALACIJA.HasMoreRows) Then
            RcdFound6 = 1
            ' Column ordinals follow the select list: 0 is KOLICINAZADUZENJA and 1 to 3 are the
            ' key columns.
            rowINSTALACIJA("KOLICINAZADUZENJA") = dsDefault.Db.GetInt32( _
                INSTALACIJAReader, _
                0 _
            )
            rowINSTALACIJA("TKODOBIVAPAUSALIDDJELATNIK") = dsDefault.Db.GetInt32( _
                INSTALACIJAReader, _
                1 _
            )
            rowINSTALACIJA("PARTNERZADUZENJEIDPARTNER") = dsDefault.Db.GetInt32( _
                INSTALACIJAReader, _
                2 _
            )
            rowINSTALACIJA("PROIZVODZADUZENJEIDPROIZVOD") = dsDefault.Db.GetInt32( _
                INSTALACIJAReader, _
                3 _
            )
            ' Gx_mode is saved and set to Select while the name lookups run, then restored, so the
            ' caller's mode is unchanged.
            sMode6 = Gx_mode
            Gx_mode = StatementType.Select
            LoadInstalacija()
            Gx_mode = sMode6
        Else
            RcdFound6 = 0
        End If
        INSTALACIJAReader.Close()
        dsDefault.CloseConnection(connINSTALACIJA)
    End Sub

    ''' <summary>
    ''' Guards updates and deletes against changes made since the row was loaded. It reads the
    ''' record with UPDLOCK on the transaction's connection, so the lock is held until commit or
    ''' rollback and the record cannot change between this check and the write that follows.
    ''' </summary>
    Private Sub CheckOptimisticConcurrencyInstalacija()
        Dim connINSTALACIJA As ReadWriteCommand
        Dim INSTALACIJAReader As IDataReader
        ' Inserted rows have nothing to compare; InsertInstalacija still calls this method, and
        ' this test makes it do nothing for that mode.
        If Gx_mode <> StatementType.Insert Then
            connINSTALACIJA = connDefault.GetCommand( _
                "SELECT [KOLICINAZADUZENJA], [TKODOBIVAPAUSALIDDJELATNIK] AS TKODOBIVAPAUSALIDDJELATNIK, [PARTNERZADUZENJEIDPARTNER] AS PARTNERZADUZENJEIDPARTNER, [PROIZVODZADUZENJEIDPROIZVOD] AS PROIZVODZADUZENJEIDPROIZVOD FROM [INSTALACIJA] (UPDLOCK) WHERE [TKODOBIVAPAUSALIDDJELATNIK] = @TKODOBIVAPAUSALIDDJELATNIK AND [PARTNERZADUZENJEIDPARTNER] = @PARTNERZADUZENJEIDPARTNER AND [PROIZVODZADUZENJEIDPROIZVOD] = @PROIZVODZADUZENJEIDPROIZVOD ", _
                False _
            )
            If connINSTALACIJA.IDbCommand.Parameters.Count = 0 Then
                connINSTALACIJA.IDbCommand.Parameters.Add( _
                    New SqlClient.SqlParameter("@TKODOBIVAPAUSALIDDJELATNIK", SqlDbType.Int) _
                )
                connINSTALACIJA.IDbCommand.Parameters.Add( _
                    New SqlClient.SqlParameter("@PARTNERZADUZENJEIDPARTNER", SqlDbType.Int) _
                )
                connINSTALACIJA.IDbCommand.Parameters.Add( _
                    New SqlClient.SqlParameter("@PROIZVODZADUZENJEIDPROIZVOD", SqlDbType.Int) _
                )
            End If
            connINSTALACIJA.SetParameter(0, rowINSTALACIJA("TKODOBIVAPAUSALIDDJELATNIK"))
            connINSTALACIJA.SetParameter(1, rowINSTALACIJA("PARTNERZADUZENJEIDPARTNER"))
            connINSTALACIJA.SetParameter(2, rowINSTALACIJA("PROIZVODZADUZENJEIDPROIZVOD"))
            INSTALACIJAReader = connINSTALACIJA.FetchData
            ' A lock reported by the command is checked before the value comparison. Otherwise a
            ' missing record, or a stored quantity different from the captured original, throws
            ' DataChanged; for example a row loaded with 10 whose stored value is now 12 fails,
            ' because the boxed 10 does not equal 12.
            If connINSTALACIJA.Locked Then
                INSTALACIJAReader.Close()
                Throw New INSTALACIJADataLockedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "INSTALACIJA"))
            ElseIf Not connINSTALACIJA.HasMoreRows OrElse Not m__KOLICINAZADUZENJAOriginal.Equals(dsDefault.Db.GetInt32( _
                    INSTALACIJAReader, _
                    0 _
                )) Then
                INSTALACIJAReader.Close()
                Throw New INSTALACIJADataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "INSTALACIJA"))
            End If
            ' Only the reader is closed here; the update lock stays with the transaction.
            INSTALACIJAReader.Close()
        End If
    End Sub

    ''' <summary>
    ''' Inserts the current row. The order matters: the reference check throws before anything is
    ''' written, the concurrency check does nothing for Insert, and the Updating event fires only
    ''' after both checks pass.
    ''' </summary>
    Private Sub InsertInstalacija()
        Dim cmInstalacija As ReadWriteCommand
        CheckExtendedTableInstalacija()
        CheckOptimisticConcurrencyInstalacija()
        AfterConfirmInstalacija()
        cmInstalacija = connDefault.GetCommand( _
            "INSERT INTO [INSTALACIJA] ([KOLICINAZADUZENJA], [TKODOBIVAPAUSALIDDJELATNIK], [PARTNERZADUZENJEIDPARTNER], [PROIZVODZADUZENJEIDPROIZVOD]) VALUES (@KOLICINAZADUZENJA, @TKODOBIVAPAUSALIDDJELATNIK, @PARTNERZADUZENJEIDPARTNER, @PROIZVODZADUZENJEIDPROIZVOD)", _
            False _
        )
        If cmInstalacija.IDbCommand.Parameters.Count = 0 Then
            cmInstalacija.IDbCommand.Parameters.Add( _
                New SqlClient.SqlParameter("@KOLICINAZADUZENJA", SqlDbType.Int) _
            )
            cmInstalacija.IDbCommand.Parameters.Add( _
                New SqlClient.SqlParameter("@TKODOBIVAPAUSALIDDJELATNIK", SqlDbType.Int) _
            )
            cmInstalacija.IDbCommand.Parameters.Add( _
                New SqlClient.SqlParameter("@PARTNERZADUZENJEIDPARTNER", SqlDbType.Int) _
            )
            cmInstalacija.IDbCommand.Parameters.Add( _
                New SqlClient.SqlParameter("@PROIZVODZADUZENJEIDPROIZVOD", SqlDbType.Int) _
            )
        End If
        cmInstalacija.SetParameter(0, rowINSTALACIJA("KOLICINAZADUZENJA"))
        cmInstalacija.SetParameter(1, rowINSTALACIJA("TKODOBIVAPAUSALIDDJELATNIK"))
        cmInstalacija.SetParameter(2, rowINSTALACIJA("PARTNERZADUZENJEIDPARTNER"))
        cmInstalacija.SetParameter(3, rowINSTALACIJA("PROIZVODZADUZENJEIDPROIZVOD"))
        cmInstalacija.ExecuteStmt()
        ' DupKey is read from the command after the statement runs; the thrown exception ends
        ' Update, which rolls back the whole transaction.
        If cmInstalacija.DupKey Then
            Throw New INSTALACIJADuplicateKeyException(resourceManager.GetString("noupdate"))
        End If
        ' Raised only after the insert succeeded without a duplicate key.
        OnINSTALACIJAUpdated(New INSTALACIJAEventArgs(rowINSTALACIJA, StatementType.Insert))
        EndLevelInstalacija()
    End Sub

    ''' <summary>
    ''' Updates only KOLICINAZADUZENJA; the three key columns form the WHERE condition. The current
    ''' key values drive both the lock check and the WHERE, so a row whose key columns were edited
    ''' in the dataset is looked up under its new keys.
    ''' </summary>
    Private Sub UpdateInstalacija()
        Dim cmInstalacija As ReadWriteCommand
        CheckExtendedTableInstalacija()
        CheckOptimisticConcurrencyInstalacija()
        AfterConfirmInstalacija()
        cmInstalacija = connDefault.GetCommand( _
            "UPDATE [INSTALACIJA] SET [KOLICINAZADUZENJA]=@KOLICINAZADUZENJA  WHERE [TKODOBIVAPAUSALIDDJELATNIK] = @TKODOBIVAPAUSALIDDJELATNIK AND [PARTNERZADUZENJEIDPARTNER] = @PARTNERZADUZENJEIDPARTNER AND [PROIZVODZADUZENJEIDPROIZVOD] = @PROIZVODZADUZENJEIDPROIZVOD", _
            False _
        )
        If cmInstalacija.IDbCommand.Parameters.Count = 0 Then
            cmInstalacija.IDbCommand.Parameters.Add( _
                New SqlClient.SqlParameter("@KOLICINAZADUZENJA", SqlDbType.Int) _
            )
            cmInstalacija.IDbCommand.Parameters.Add( _
                New SqlClient.SqlParameter("@TKODOBIVAPAUSALIDDJELATNIK", SqlDbType.Int) _
            )
            cmInstalacija.IDbCommand.Parameters.Add( _
                New SqlClient.SqlParameter("@PARTNERZADUZENJEIDPARTNER", SqlDbType.Int) _
            )
            cmInstalacija.IDbCommand.Parameters.Add( _
                New SqlClient.SqlParameter("@PROIZVODZADUZENJEIDPROIZVOD", SqlDbType.Int) _
            )
        End If
        cmInstalacija.SetParameter(0, rowINSTALACIJA("KOLICINAZADUZENJA"))
        cmInstalacija.SetParameter(1, rowINSTALACIJA("TKODOBIVAPAUSALIDDJELATNIK"))
        cmInstalacija.SetParameter(2, rowINSTALACIJA("PARTNERZADUZENJEIDPARTNER"))
        cmInstalacija.SetParameter(3, rowINSTALACIJA("PROIZVODZADUZENJEIDPROIZVOD"))
        ' No affected-row count is checked here; a record that vanished has already been reported
        ' by the concurrency check, and the update lock keeps it in place.
        cmInstalacija.ExecuteStmt()
        OnINSTALACIJAUpdated(New INSTALACIJAEventArgs(rowINSTALACIJA, StatementType.Update))
        EndLevelInstalacija()
    End Sub

    ''' <summary>
    ''' Deletes the record with the key values of the cloned original row. This path has no
    ''' reference check: the name columns are refreshed instead, and a missing referenced record
    ''' does not stop the delete.
    ''' </summary>
    Private Sub Delete()
        ' Set explicitly so the concurrency check runs and the Updating event reports Delete.
        Gx_mode = StatementType.Delete
        CheckOptimisticConcurrencyInstalacija()
        OnDeleteControlsInstalacija()
        AfterConfirmInstalacija()
        Dim cmInstalacija As ReadWriteCommand
        cmInstalacija = connDefault.GetCommand( _
            "DELETE FROM [INSTALACIJA]  WHERE [TKODOBIVAPAUSALIDDJELATNIK] = @TKODOBIVAPAUSALIDDJELATNIK AND [PARTNERZADUZENJEIDPARTNER] = @PARTNERZADUZENJEIDPARTNER AND [PROIZVODZADUZENJEIDPROIZVOD] = @PROIZVODZADUZENJEIDPROIZVOD", _
            False _
        )
        If cmInstalacija.IDbCommand.Parameters.Count = 0 Then
            cmInstalacija.IDbCommand.Parameters.Add( _
                New SqlClient.SqlParameter("@TKODOBIVAPAUSALIDDJELATNIK", SqlDbType.Int) _
            )
            cmInstalacija.IDbCommand.Parameters.Add( _
                New SqlClient.SqlParameter("@PARTNERZADUZENJEIDPARTNER", SqlDbType.Int) _
            )
            cmInstalacija.IDbCommand.Parameters.Add( _
                New SqlClient.SqlParameter("@PROIZVODZADUZENJEIDPROIZVOD", SqlDbType.Int) _
            )
        End If
        ' ErrorMask.NotFound is set on the command before it executes; the concurrency check has
        ' already required the record to exist.
        cmInstalacija.ErrorMask = ErrorMask.[NotFound]
        cmInstalacija.SetParameter(0, rowINSTALACIJA("TKODOBIVAPAUSALIDDJELATNIK"))
        cmInstalacija.SetParameter(1, rowINSTALACIJA("PARTNERZADUZENJEIDPARTNER"))
        cmInstalacija.SetParameter(2, rowINSTALACIJA("PROIZVODZADUZENJEIDPROIZVOD"))
        cmInstalacija.ExecuteStmt()
        OnINSTALACIJAUpdated(New INSTALACIJAEventArgs(rowINSTALACIJA, StatementType.Delete))
        ' Called on rowINSTALACIJA, which for a deleted row is the clone made by
        ' ReadRowInstalacija, not the row in the caller's dataset.
        rowINSTALACIJA.Delete()
        ' Gx_mode is already Delete here, so saving and restoring it around EndLevelInstalacija
        ' leaves it at Delete.
        sMode6 = Gx_mode
        Gx_mode = StatementType.Delete
        EndLevelInstalacija()
        Gx_mode = sMode6
    End Sub

    ''' <summary>
    ''' Fills the name columns of the row being deleted, the same way as LoadInstalacija: a missing
    ''' referenced record leaves its column unchanged and throws nothing.
    ''' </summary>
    Private Sub OnDeleteControlsInstalacija()
        Dim connTKODOBIVAPAUSALIDDJELATNIK As ReadOnlyConnection
        Dim cmTKODOBIVAPAUSALIDDJELATNIK As ReadOnlyCommand
        Dim TKODOBIVAPAUSALIDDJELATNIKReader As IDataReader
        Dim connPARTNERZADUZENJEIDPARTNER As ReadOnlyConnection
        Dim cmPARTNERZADUZENJEIDPARTNER As ReadOnlyCommand
        Dim PARTNERZADUZENJEIDPARTNERReader As IDataReader
        Dim connPROIZVODZADUZENJEIDPROIZVOD As ReadOnlyConnection
        Dim cmPROIZVODZADUZENJEIDPROIZVOD As ReadOnlyCommand
        Dim PROIZVODZADUZENJEIDPROIZVODReader As IDataReader
        ' TKODOBIVAPAUSALIDDJELATNIK
        connTKODOBIVAPAUSALIDDJELATNIK = dsDefault.GetReadOnlyConnection()
        cmTKODOBIVAPAUSALIDDJELATNIK = connTKODOBIVAPAUSALIDDJELATNIK.GetCommand( _
            "SELECT [IME] AS TKODOBIVAPAUSALIME FROM [DJELATNIK] (NOLOCK) WHERE [IDDJELATNIK] = @TKODOBIVAPAUSALIDDJELATNIK ", _
            False _
        )
        If cmTKODOBIVAPAUSALIDDJELATNIK.IDbCommand.Parameters.Count = 0 Then _
            cmTKODOBIVAPAUSALIDDJELATNIK.IDbCommand.Parameters.Add( _
                New SqlClient.SqlParameter("@TKODOBIVAPAUSALIDDJELATNIK", SqlDbType.Int) _
            )
        cmTKODOBIVAPAUSALIDDJELATNIK.SetParameter( _
            0, _
            rowINSTALACIJA("TKODOBIVAPAUSALIDDJELATNIK") _
        )
        TKODOBIVAPAUSALIDDJELATNIKReader = cmTKODOBIVAPAUSALIDDJELATNIK.FetchData()
        If (cmTKODOBIVAPAUSALIDDJELATNIK.HasMoreRows) Then
            rowINSTALACIJA("TKODOBIVAPAUSALIME") = _
                dsDefault.Db.GetString( _
                    TKODOBIVAPAUSALIDDJELATNIKReader, _
                    0 _
                )
        End If
        TKODOBIVAPAUSALIDDJELATNIKReader.Close()
        dsDefault.CloseConnection(connTKODOBIVAPAUSALIDDJELATNIK)
        ' PARTNERZADUZENJEIDPARTNER
        connPARTNERZADUZENJEIDPARTNER = dsDefault.GetReadOnlyConnection()
        cmPARTNERZADUZENJEIDPARTNER = connPARTNERZADUZENJEIDPARTNER.GetCommand( _
            "SELECT [NAZIVPARTNER] AS PARTNERZADUZENJENAZIVPARTNER FROM [PARTNER] (NOLOCK) WHERE [IDPARTNER] = @PARTNERZADUZENJEIDPARTNER ", _
            False _
        )
        If cmPARTNERZADUZENJEIDPARTNER.IDbCommand.Parameters.Count = 0 Then _
            cmPARTNERZADUZENJEIDPARTNER.IDbCommand.Parameters.Add( _
                New SqlClient.SqlParameter("@PARTNERZADUZENJEIDPARTNER", SqlDbType.Int) _
            )
        cmPARTNERZADUZENJEIDPARTNER.SetParameter( _
            0, _
            rowINSTALACIJA("PARTNERZADUZENJEIDPARTNER") _
        )
        PARTNERZADUZENJEIDPARTNERReader = cmPARTNERZADUZENJEIDPARTNER.FetchData()
        If (cmPARTNERZADUZENJEIDPARTNER.HasMoreRows) Then
            rowINSTALACIJA("PARTNERZADUZENJENAZIVPARTNER") = _
                StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString( _
                    PARTNERZADUZENJEIDPARTNERReader, _
                    0 _
                ))
        End If
        PARTNERZADUZENJEIDPARTNERReader.Close()
        dsDefault.CloseConnection(connPARTNERZADUZENJEIDPARTNER)
        ' PROIZVODZADUZENJEIDPROIZVOD
        connPROIZVODZADUZENJEIDPROIZVOD = dsDefault.GetReadOnlyConnection()
        cmPROIZVODZADUZENJEIDPROIZVOD = connPROIZVODZADUZENJEIDPROIZVOD.GetCommand( _
            "SELECT [NAZIVPROIZVOD] AS PROIZVODZADUZENJENAZIVPROIZVOD FROM [PROIZVOD] (NOLOCK) WHERE [IDPROIZVOD] = @PROIZVODZADUZENJEIDPROIZVOD ", _
            False _
        )
        If cmPROIZVODZADUZENJEIDPROIZVOD.IDbCommand.Parameters.Count = 0 Then _
            cmPROIZVODZADUZENJEIDPROIZVOD.IDbCommand.Parameters.Add( _
                New SqlClient.SqlParameter("@PROIZVODZADUZENJEIDPROIZVOD", SqlDbType.Int) _
            )
        cmPROIZVODZADUZENJEIDPROIZVOD.SetParameter( _
            0, _
            rowINSTALACIJA("PROIZVODZADUZENJEIDPROIZVOD") _
        )
        PROIZVODZADUZENJEIDPROIZVODReader = cmPROIZVODZADUZENJEIDPROIZVOD.FetchData()
        If (cmPROIZVODZADUZENJEIDPROIZVOD.HasMoreRows) Then
            rowINSTALACIJA("PROIZVODZADUZENJENAZIVPROIZVOD") = _
                dsDefault.Db.GetString( _
                    PROIZVODZADUZENJEIDPROIZVODReader, _
                    0 _
                )
        End If
        PROIZVODZADUZENJEIDPROIZVODReader.Close()
        dsDefault.CloseConnection(connPROIZVODZADUZENJEIDPROIZVOD)
    End Sub

    ''' <summary>
    ''' Called after every insert, update and delete; its body takes no action in any mode.
    ''' </summary>
    Private Sub EndLevelInstalacija()
        ' Delete mode post processing
        If (Gx_mode <> StatementType.Insert) Then

        End If
    End Sub

    ''' <summary>
    ''' Opens the scan for one PARTNERZADUZENJEIDPARTNER in one of three shapes: no TOP for a
    ''' negative maxRows, a plain TOP maxRows for the first page, and a nested TOP query for later
    ''' pages. It then positions the reader on the first record and copies it into rowINSTALACIJA.
    ''' </summary>
    Private Sub ScanByPARTNERZADUZENJEIDPARTNER( _
        ByVal startRow As Integer, _
        ByVal maxRows As Integer _
    )
        ' This connection stays open after the method returns, including on the early return
        ' below; ScanEndInstalacija closes it.
        connINSTALACIJASelect5 = dsDefault.GetReadOnlyConnection()
        If maxRows >= 0 Then
            ' For the first page TOP maxRows alone is enough; for example maxRows 10 yields the
            ' first 10 records in key order.
            If startRow = 0 Then
                scmdbuf = "SELECT TOP " + maxRows.ToString() + "  T2.[IME] AS TKODOBIVAPAUSALIME, T3.[NAZIVPARTNER] AS PARTNERZADUZENJENAZIVPARTNER, T4.[NAZIVPROIZVOD] AS PROIZVODZADUZENJENAZIVPROIZVOD, T1.[KOLICINAZADUZENJA], T1.[TKODOBIVAPAUSALIDDJELATNIK] AS TKODOBIVAPAUSALIDDJELATNIK, T1.[PARTNERZADUZENJEIDPARTNER] AS PARTNERZADUZENJEIDPARTNER, T1.[PROIZVODZADUZENJEIDPROIZVOD] AS PROIZVODZADUZENJEIDPROIZVOD FROM ((([INSTALACIJA] T1 (NOLOCK) INNER JOIN [DJELATNIK] T2 (NOLOCK) ON T2.[IDDJELATNIK] = T1.[TKODOBIVAPAUSALIDDJELATNIK]) INNER JOIN [PARTNER] T3 (NOLOCK) ON T3.[IDPARTNER] = T1.[PARTNERZADUZENJEIDPARTNER]) INNER JOIN [PROIZVOD] T4 (NOLOCK) ON T4.[IDPROIZVOD] = T1.[PROIZVODZADUZENJEIDPROIZVOD]) WHERE T1.[PARTNERZADUZENJEIDPARTNER] = @PARTNERZADUZENJEIDPARTNER ORDER BY T1.[TKODOBIVAPAUSALIDDJELATNIK], T1.[PARTNERZADUZENJEIDPARTNER], T1.[PROIZVODZADUZENJEIDPROIZVOD]"
            Else
                Dim recordCount As Integer
                Dim pageLength As Integer
                ' The count runs on the Select1 fields, so it does not disturb the Select5
                ' connection just opened.
                recordCount = GetInternalRecordCountByPARTNERZADUZENJEIDPARTNER(rowINSTALACIJA.PARTNERZADUZENJEIDPARTNER)
                ' Rows left after skipping startRow, capped at maxRows. Example: with 25 matching
                ' records, startRow 20 and maxRows 10, the result is 5. With 50 records it is 10,
                ' and with 15 records it is 0.
                pageLength = CInt(IIf(recordCount >= startRow + maxRows, maxRows, CInt(IIf(recordCount >= startRow, recordCount - startRow, 0))))
                ' With nothing left to read, no command runs and RcdFound6 keeps the 0 Initialize
                ' gave it, so LoadDataInstalacija adds no rows.
                If (pageLength = 0) Then
                    Return
                End If
                ' The inner query takes the first startRow + maxRows records in key order, the
                ' middle one keeps the last pageLength of those by sorting descending, and the
                ' outer one restores ascending order. For example, 40 records with startRow 20 and
                ' maxRows 10: the inner TOP 30 returns records 1 to 30, the middle TOP 10 keeps 21
                ' to 30, and the outer query sorts them ascending.
                scmdbuf = "SELECT * FROM (SELECT TOP " + pageLength.ToString() + " * FROM ( SELECT TOP " + (startRow + maxRows).ToString() + "  T2.[IME] AS TKODOBIVAPAUSALIME, T3.[NAZIVPARTNER] AS PARTNERZADUZENJENAZIVPARTNER, T4.[NAZIVPROIZVOD] AS PROIZVODZADUZENJENAZIVPROIZVOD, T1.[KOLICINAZADUZENJA], T1.[TKODOBIVAPAUSALIDDJELATNIK] AS TKODOBIVAPAUSALIDDJELATNIK, T1.[PARTNERZADUZENJEIDPARTNER] AS PARTNERZADUZENJEIDPARTNER, T1.[PROIZVODZADUZENJEIDPROIZVOD] AS PROIZVODZADUZENJEIDPROIZVOD FROM ((([INSTALACIJA] T1 (NOLOCK) INNER JOIN [DJELATNIK] T2 (NOLOCK) ON T2.[IDDJELATNIK] = T1.[TKODOBIVAPAUSALIDDJELATNIK]) INNER JOIN [PARTNER] T3 (NOLOCK) ON T3.[IDPARTNER] = T1.[PARTNERZADUZENJEIDPARTNER]) INNER JOIN [PROIZVOD] T4 (NOLOCK) ON T4.[IDPROIZVOD] = T1.[PROIZVODZADUZENJEIDPROIZVOD]) WHERE T1.[PARTNERZADUZENJEIDPARTNER] = @PARTNERZADUZENJEIDPARTNER ORDER BY T1.[TKODOBIVAPAUSALIDDJELATNIK], T1.[PARTNERZADUZENJEIDPARTNER], T1.[PROIZVODZADUZENJEIDPROIZVOD]) DK_A1  ORDER BY [TKODOBIVAPAUSALIDDJELATNIK] DESC, [PARTNERZADUZENJEIDPARTNER] DESC, [PROIZVODZADUZENJEIDPROIZVOD] DESC) DK_A2 ORDER BY [TKODOBIVAPAUSALIDDJELATNIK], [PARTNERZADUZENJEIDPARTNER], [PROIZVODZADUZENJEIDPROIZVOD]"
            End If
        Else
            ' A negative maxRows, such as the -1 the FillBy methods pass, loads every matching
            ' record with no TOP.
            scmdbuf = "SELECT T2.[IME] AS TKODOBIVAPAUSALIME, T3.[NAZIVPARTNER] AS PARTNERZADUZENJENAZIVPARTNER, T4.[NAZIVPROIZVOD] AS PROIZVODZADUZENJENAZIVPROIZVOD, T1.[KOLICINAZADUZENJA], T1.[TKODOBIVAPAUSALIDDJELATNIK] AS TKODOBIVAPAUSALIDDJELATNIK, T1.[PARTNERZADUZENJEIDPARTNER] AS PARTNERZADUZENJEIDPARTNER, T1.[PROIZVODZADUZENJEIDPROIZVOD] AS PROIZVODZADUZENJEIDPROIZVOD FROM ((([INSTALACIJA] T1 (NOLOCK) INNER JOIN [DJELATNIK] T2 (NOLOCK) ON T2.[IDDJELATNIK] = T1.[TKODOBIVAPAUSALIDDJELATNIK]) INNER JOIN [PARTNER] T3 (NOLOCK) ON T3.[IDPARTNER] = T1.[PARTNERZADUZENJEIDPARTNER]) INNER JOIN [PROIZVOD] T4 (NOLOCK) ON T4.[IDPROIZVOD] = T1.[PROIZVODZADUZENJEIDPROIZVOD]) WHERE T1.[PARTNERZADUZENJEIDPARTNER] = @PARTNERZADUZENJEIDPARTNER ORDER BY T1.[TKODOBIVAPAUSALIDDJELATNIK], T1.[PARTNERZADUZENJEIDPARTNER], T1.[PROIZVODZADUZENJEIDPROIZVOD] "
        End If
        cmINSTALACIJASelect5 = connINSTALACIJASelect5.GetCommand( _
            scmdbuf, _
            False _
        )
        If cmINSTALACIJASelect5.IDbCommand.Parameters.Count = 0 Then _
            cmINSTALACIJASelect5.IDbCommand.Parameters.Add( _
                New SqlClient.SqlParameter("@PARTNERZADUZENJEIDPARTNER", SqlDbType.Int) _
            )
        ' The filter value is read from the template row the Fill method prepared.
        cmINSTALACIJASelect5.SetParameter( _
            0, _
            rowINSTALACIJA("PARTNERZADUZENJEIDPARTNER") _
        )
        INSTALACIJASelect5 = cmINSTALACIJASelect5.FetchData()
        ' Reset before ScanLoadInstalacija so it becomes 1 only if the query returned a record.
        RcdFound6 = 0
        ScanLoadInstalacija()
    End Sub

    ''' <summary>
    ''' Same three query shapes as the partner scan, filtering on PROIZVODZADUZENJEIDPROIZVOD and
    ''' using the PROIZVODZADUZENJEIDPROIZVOD count for later pages.
    ''' </summary>
    Private Sub ScanByPROIZVODZADUZENJEIDPROIZVOD( _
        ByVal startRow As Integer, _
        ByVal maxRows As Integer _
    )
        connINSTALACIJASelect5 = dsDefault.GetReadOnlyConnection()
        If maxRows >= 0 Then
            If startRow = 0 Then
                scmdbuf = "SELECT TOP " + maxRows.ToString() + "  T2.[IME] AS TKODOBIVAPAUSALIME, T3.[NAZIVPARTNER] AS PARTNERZADUZENJENAZIVPARTNER, T4.[NAZIVPROIZVOD] AS PROIZVODZADUZENJENAZIVPROIZVOD, T1.[KOLICINAZADUZENJA], T1.[TKODOBIVAPAUSALIDDJELATNIK] AS TKODOBIVAPAUSALIDDJELATNIK, T1.[PARTNERZADUZENJEIDPARTNER] AS PARTNERZADUZENJEIDPARTNER, T1.[PROIZVODZADUZENJEIDPROIZVOD] AS PROIZVODZADUZENJEIDPROIZVOD FROM ((([INSTALACIJA] T1 (NOLOCK) INNER JOIN [DJELATNIK] T2 (NOLOCK) ON T2.[IDDJELATNIK] = T1.[TKODOBIVAPAUSALIDDJELATNIK]) INNER JOIN [PARTNER] T3 (NOLOCK) ON T3.[IDPARTNER] = T1.[PARTNERZADUZENJEIDPARTNER]) INNER JOIN [PROIZVOD] T4 (NOLOCK) ON T4.[IDPROIZVOD] = T1.[PROIZVODZADUZENJEIDPROIZVOD]) WHERE T1.[PROIZVODZADUZENJEIDPROIZVOD] = @PROIZVODZADUZENJEIDPROIZVOD ORDER BY T1.[TKODOBIVAPAUSALIDDJELATNIK], T1.[PARTNERZADUZENJEIDPARTNER], T1.[PROIZVODZADUZENJEIDPROIZVOD]"
            Else
                Dim recordCount As Integer
                Dim pageLength As Integer
                recordCount = GetInternalRecordCountByPROIZVODZADUZENJEIDPROIZVOD(rowINSTALACIJA.PROIZVODZADUZENJEIDPROIZVOD)
                ' Same page-length rule as the partner scan: records left after startRow, capped
                ' at maxRows.
                pageLength = CInt(IIf(recordCount >= startRow + maxRows, maxRows, CInt(IIf(recordCount >= startRow, recordCount - startRow, 0))))
                If (pageLength = 0) Then
                    Return
                End If
                scmdbuf = "SELECT * FROM (SELECT TOP " + pageLength.ToString() + " * FROM ( SELECT TOP " + (startRow + maxRows).ToString() + "  T2.[IME] AS TKODOBIVAPAUSALIME, T3.[NAZIVPARTNER] AS PARTNERZADUZENJENAZIVPARTNER, T4.[NAZIVPROIZVOD] AS PROIZVODZADUZENJENAZIVPROIZVOD, T1.[KOLICINAZADUZENJA], T1.[TKODOBIVAPAUSALIDDJELATNIK] AS TKODOBIVAPAUSALIDDJELATNIK, T1.[PARTNERZADUZENJEIDPARTNER] AS PARTNERZADUZENJEIDPARTNER, T1.[PROIZVODZADUZENJEIDPROIZVOD] AS PROIZVODZADUZENJEIDPROIZVOD FROM ((([INSTALACIJA] T1 (NOLOCK) INNER JOIN [DJELATNIK] T2 (NOLOCK) ON T2.[IDDJELATNIK] = T1.[TKODOBIVAPAUSALIDDJELATNIK]) INNER JOIN [PARTNER] T3 (NOLOCK) ON T3.[IDPARTNER] = T1.[PARTNERZADUZENJEIDPARTNER]) INNER JOIN [PROIZVOD] T4 (NOLOCK) ON T4.[IDPROIZVOD] = T1.[PROIZVODZADUZENJEIDPROIZVOD]) WHERE T1.[PROIZVODZADUZENJEIDPROIZVOD] = @PROIZVODZADUZENJEIDPROIZVOD ORDER BY T1.[TKODOBIVAPAUSALIDDJELATNIK], T1.[PARTNERZADUZENJEIDPARTNER], T1.[PROIZVODZADUZENJEIDPROIZVOD]) DK_A1  ORDER BY [TKODOBIVAPAUSALIDDJELATNIK] DESC, [PARTNERZADUZENJEIDPARTNER] DESC, [PROIZVODZADUZENJEIDPROIZVOD] DESC) DK_A2 ORDER BY [TKODOBIVAPAUSALIDDJELATNIK], [PARTNERZADUZENJEIDPARTNER], [PROIZVODZADUZENJEIDPROIZVOD]"
            End If
        Else
            scmdbuf = "SELECT T2.[IME] AS TKODOBIVAPAUSALIME, T3.[NAZIVPARTNER] AS PARTNERZADUZENJENAZIVPARTNER, T4.[NAZIVPROIZVOD] AS PROIZVODZADUZENJENAZIVPROIZVOD, T1.[KOLICINAZADUZENJA], T1.[TKODOBIVAPAUSALIDDJELATNIK] AS TKODOBIVAPAUSALIDDJELATNIK, T1.[PARTNERZADUZENJEIDPARTNER] AS PARTNERZADUZENJEIDPARTNER, T1.[PROIZVODZADUZENJEIDPROIZVOD] AS PROIZVODZADUZENJEIDPROIZVOD FROM ((([INSTALACIJA] T1 (NOLOCK) INNER JOIN [DJELATNIK] T2 (NOLOCK) ON T2.[IDDJELATNIK] = T1.[TKODOBIVAPAUSALIDDJELATNIK]) INNER JOIN [PARTNER] T3 (NOLOCK) ON T3.[IDPARTNER] = T1.[PARTNERZADUZENJEIDPARTNER]) INNER JOIN [PROIZVOD] T4 (NOLOCK) ON T4.[IDPROIZVOD] = T1.[PROIZVODZADUZENJEIDPROIZVOD]) WHERE T1.[PROIZVODZADUZENJEIDPROIZVOD] = @PROIZVODZADUZENJEIDPROIZVOD ORDER BY T1.[TKODOBIVAPAUSALIDDJELATNIK], T1.[PARTNERZADUZENJEIDPARTNER], T1.[PROIZVODZADUZENJEIDPROIZVOD] "
        End If
        cmINSTALACIJASelect5 = connINSTALACIJASelect5.GetCommand( _
            scmdbuf, _
            False _
        )
        If cmINSTALACIJASelect5.IDbCommand.Parameters.Count = 0 Then _
            cmINSTALACIJASelect5.IDbCommand.Parameters.Add( _
                New SqlClient.SqlParameter("@PROIZVODZADUZENJEIDPROIZVOD", SqlDbType.Int) _
            )
        cmINSTALACIJASelect5.SetParameter( _
            0, _
            rowINSTALACIJA("PROIZVODZADUZENJEIDPROIZVOD") _
        )
        INSTALACIJASelect5 = cmINSTALACIJASelect5.FetchData()
        RcdFound6 = 0
        ScanLoadInstalacija()
    End Sub

    ''' <summary>
    ''' Same three query shapes, filtering on TKODOBIVAPAUSALIDDJELATNIK and using its count for
    ''' later pages.
    ''' </summary>
    Private Sub ScanByTKODOBIVAPAUSALIDDJELATNIK( _
        ByVal startRow As Integer, _
        ByVal maxRows As Integer _
    )
        connINSTALACIJASelect5 = dsDefault.GetReadOnlyConnection()
        If maxRows >= 0 Then
            If startRow = 0 Then
                scmdbuf = "SELECT TOP " + maxRows.ToString() + "  T2.[IME] AS TKODOBIVAPAUSALIME, T3.[NAZIVPARTNER] AS PARTNERZADUZENJENAZIVPARTNER, T4.[NAZIVPROIZVOD] AS PROIZVODZADUZENJENAZIVPROIZVOD, T1.[KOLICINAZADUZENJA], T1.[TKODOBIVAPAUSALIDDJELATNIK] AS TKODOBIVAPAUSALIDDJELATNIK, T1.[PARTNERZADUZENJEIDPARTNER] AS PARTNERZADUZENJEIDPARTNER, T1.[PROIZVODZADUZENJEIDPROIZVOD] AS PROIZVODZADUZENJEIDPROIZVOD FROM ((([INSTALACIJA] T1 (NOLOCK) INNER JOIN [DJELATNIK] T2 (NOLOCK) ON T2.[IDDJELATNIK] = T1.[TKODOBIVAPAUSALIDDJELATNIK]) INNER JOIN [PARTNER] T3 (NOLOCK) ON T3.[IDPARTNER] = T1.[PARTNERZADUZENJEIDPARTNER]) INNER JOIN [PROIZVOD] T4 (NOLOCK) ON T4.[IDPROIZVOD] = T1.[PROIZVODZADUZENJEIDPROIZVOD]) WHERE T1.[TKODOBIVAPAUSALIDDJELATNIK] = @TKODOBIVAPAUSALIDDJELATNIK ORDER BY T1.[TKODOBIVAPAUSALIDDJELATNIK], T1.[PARTNERZADUZENJEIDPARTNER], T1.[PROIZVODZADUZENJEIDPROIZVOD]"
            Else
                Dim recordCount As Integer
                Dim pageLength As Integer
                recordCount = GetInternalRecordCountByTKODOBIVAPAUSALIDDJELATNIK(rowINSTALACIJA.TKODOBIVAPAUSALIDDJELATNIK)
                ' Same page-length rule as the partner scan: records left after startRow, capped
                ' at maxRows.
                pageLength = CInt(IIf(recordCount >= startRow + maxRows, maxRows, CInt(IIf(recordCount >= startRow, recordCount - startRow, 0))))
                If (pageLength = 0) Then
                    Return
                End If
                scmdbuf = "SELECT * FROM (SELECT TOP " + pageLength.ToString() + " * FROM ( SELECT TOP " + (startRow + maxRows).ToString() + "  T2.[IME] AS TKODOBIVAPAUSALIME, T3.[NAZIVPARTNER] AS PARTNERZADUZENJENAZIVPARTNER, T4.[NAZIVPROIZVOD] AS PROIZVODZADUZENJENAZIVPROIZVOD, T1.[KOLICINAZADUZENJA], T1.[TKODOBIVAPAUSALIDDJELATNIK] AS TKODOBIVAPAUSALIDDJELATNIK, T1.[PARTNERZADUZENJEIDPARTNER] AS PARTNERZADUZENJEIDPARTNER, T1.[PROIZVODZADUZENJEIDPROIZVOD] AS PROIZVODZADUZENJEIDPROIZVOD FROM ((([INSTALACIJA] T1 (NOLOCK) INNER JOIN [DJELATNIK] T2 (NOLOCK) ON T2.[IDDJELATNIK] = T1.[TKODOBIVAPAUSALIDDJELATNIK]) INNER JOIN [PARTNER] T3 (NOLOCK) ON T3.[IDPARTNER] = T1.[PARTNERZADUZENJEIDPARTNER]) INNER JOIN [PROIZVOD] T4 (NOLOCK) ON T4.[IDPROIZVOD] = T1.[PROIZVODZADUZENJEIDPROIZVOD]) WHERE T1.[TKODOBIVAPAUSALIDDJELATNIK] = @TKODOBIVAPAUSALIDDJELATNIK ORDER BY T1.[TKODOBIVAPAUSALIDDJELATNIK], T1.[PARTNERZADUZENJEIDPARTNER], T1.[PROIZVODZADUZENJEIDPROIZVOD]) DK_A1  ORDER BY [TKODOBIVAPAUSALIDDJELATNIK] DESC, [PARTNERZADUZENJEIDPARTNER] DESC, [PROIZVODZADUZENJEIDPROIZVOD] DESC) DK_A2 ORDER BY [TKODOBIVAPAUSALIDDJELATNIK], [PARTNERZADUZENJEIDPARTNER], [PROIZVODZADUZENJEIDPROIZVOD]"
            End If
        Else
            scmdbuf = "SELECT T2.[IME] AS TKODOBIVAPAUSALIME, T3.[NAZIVPARTNER] AS PARTNERZADUZENJENAZIVPARTNER, T4.[NAZIVPROIZVOD] AS PROIZVODZADUZENJENAZIVPROIZVOD, T1.[KOLICINAZADUZENJA], T1.[TKODOBIVAPAUSALIDDJELATNIK] AS TKODOBIVAPAUSALIDDJELATNIK, T1.[PARTNERZADUZENJEIDPARTNER] AS PARTNERZADUZENJEIDPARTNER, T1.[PROIZVODZADUZENJEIDPROIZVOD] AS PROIZVODZADUZENJEIDPROIZVOD FROM ((([INSTALACIJA] T1 (NOLOCK) INNER JOIN [DJELATNIK] T2 (NOLOCK) ON T2.[IDDJELATNIK] = T1.[TKODOBIVAPAUSALIDDJELATNIK]) INNER JOIN [PARTNER] T3 (NOLOCK) ON T3.[IDPARTNER] = T1.[PARTNERZADUZENJEIDPARTNER]) INNER JOIN [PROIZVOD] T4 (NOLOCK) ON T4.[IDPROIZVOD] = T1.[PROIZVODZADUZENJEIDPROIZVOD]) WHERE T1.[TKODOBIVAPAUSALIDDJELATNIK] = @TKODOBIVAPAUSALIDDJELATNIK ORDER BY T1.[TKODOBIVAPAUSALIDDJELATNIK], T1.[PARTNERZADUZENJEIDPARTNER], T1.[PROIZVODZADUZENJEIDPROIZVOD] "
        End If
        cmINSTALACIJASelect5 = connINSTALACIJASelect5.GetCommand( _
            scmdbuf, _
            False _
        )
        If cmINSTALACIJASelect5.IDbCommand.Parameters.Count = 0 Then _
            cmINSTALACIJASelect5.IDbCommand.Parameters.Add( _
                New SqlClient.SqlParameter("@TKODOBIVAPAUSALIDDJELATNIK", SqlDbType.Int) _
            )
        cmINSTALACIJASelect5.SetParameter( _
            0, _
            rowINSTALACIJA("TKODOBIVAPAUSALIDDJELATNIK") _
        )
        INSTALACIJASelect5 = cmINSTALACIJASelect5.FetchData()
        RcdFound6 = 0
        ScanLoadInstalacija()
    End Sub

    ''' <summary>
    ''' Same three shapes with both TKODOBIVAPAUSALIDDJELATNIK and PARTNERZADUZENJEIDPARTNER in the
    ''' WHERE clause, so two parameters are bound by position.
    ''' </summary>
    Private Sub ScanByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNER( _
        ByVal startRow As Integer, _
        ByVal maxRows As Integer _
    )
        connINSTALACIJASelect5 = dsDefault.GetReadOnlyConnection()
        If maxRows >= 0 Then
            If startRow = 0 Then
                scmdbuf = "SELECT TOP " + maxRows.ToString() + "  T2.[IME] AS TKODOBIVAPAUSALIME, T3.[NAZIVPARTNER] AS PARTNERZADUZENJENAZIVPARTNER, T4.[NAZIVPROIZVOD] AS PROIZVODZADUZENJENAZIVPROIZVOD, T1.[KOLICINAZADUZENJA], T1.[TKODOBIVAPAUSALIDDJELATNIK] AS TKODOBIVAPAUSALIDDJELATNIK, T1.[PARTNERZADUZENJEIDPARTNER] AS PARTNERZADUZENJEIDPARTNER, T1.[PROIZVODZADUZENJEIDPROIZVOD] AS PROIZVODZADUZENJEIDPROIZVOD FROM ((([INSTALACIJA] T1 (NOLOCK) INNER JOIN [DJELATNIK] T2 (NOLOCK) ON T2.[IDDJELATNIK] = T1.[TKODOBIVAPAUSALIDDJELATNIK]) INNER JOIN [PARTNER] T3 (NOLOCK) ON T3.[IDPARTNER] = T1.[PARTNERZADUZENJEIDPARTNER]) INNER JOIN [PROIZVOD] T4 (NOLOCK) ON T4.[IDPROIZVOD] = T1.[PROIZVODZADUZENJEIDPROIZVOD]) WHERE T1.[TKODOBIVAPAUSALIDDJELATNIK] = @TKODOBIVAPAUSALIDDJELATNIK and T1.[PARTNERZADUZENJEIDPARTNER] = @PARTNERZADUZENJEIDPARTNER ORDER BY T1.[TKODOBIVAPAUSALIDDJELATNIK], T1.[PARTNERZADUZENJEIDPARTNER], T1.[PROIZVODZADUZENJEIDPROIZVOD]"
            Else
                Dim recordCount As Integer
                Dim pageLength As Integer
                ' Both filter values come from the template row.
                recordCount = GetInternalRecordCountByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNER(rowINSTALACIJA.TKODOBIVAPAUSALIDDJELATNIK, rowINSTALACIJA.PARTNERZADUZENJEIDPARTNER)
                ' Example: 8 matching records with startRow 10 and maxRows 5 give 0, because 8 is
                ' less than both 15 and 10, and the scan returns without querying.
                pageLength = CInt(IIf(recordCount >= startRow + maxRows, maxRows, CInt(IIf(recordCount >= startRow, recordCount - startRow, 0))))
                If (pageLength = 0) Then
                    Return
                End If
                scmdbuf = "SELECT * FROM (SELECT TOP " + pageLength.ToString() + " * FROM ( SELECT TOP " + (startRow + maxRows).ToString() + "  T2.[IME] AS TKODOBIVAPAUSALIME, T3.[NAZIVPARTNER] AS PARTNERZADUZENJENAZIVPARTNER, T4.[NAZIVPROIZVOD] AS PROIZVODZADUZENJENAZIVPROIZVOD, T1.[KOLICINAZADUZENJA], T1.[TKODOBIVAPAUSALIDDJELATNIK] AS TKODOBIVAPAUSALIDDJELATNIK, T1.[PARTNERZADUZENJEIDPARTNER] AS PARTNERZADUZENJEIDPARTNER, T1.[PROIZVODZADUZENJEIDPROIZVOD] AS PROIZVODZADUZENJEIDPROIZVOD FROM ((([INSTALACIJA] T1 (NOLOCK) INNER JOIN [DJELATNIK] T2 (NOLOCK) ON T2.[IDDJELATNIK] = T1.[TKODOBIVAPAUSALIDDJELATNIK]) INNER JOIN [PARTNER] T3 (NOLOCK) ON T3.[IDPARTNER] = T1.[PARTNERZADUZENJEIDPARTNER]) INNER JOIN [PROIZVOD] T4 (NOLOCK) ON T4.[IDPROIZVOD] = T1.[PROIZVODZADUZENJEIDPROIZVOD]) WHERE T1.[TKODOBIVAPAUSALIDDJELATNIK] = @TKODOBIVAPAUSALIDDJELATNIK and T1.[PARTNERZADUZENJEIDPARTNER] = @PARTNERZADUZENJEIDPARTNER ORDER BY T1.[TKODOBIVAPAUSALIDDJELATNIK], T1.[PARTNERZADUZENJEIDPARTNER], T1.[PROIZVODZADUZENJEIDPROIZVOD]) DK_A1  ORDER BY [TKODOBIVAPAUSALIDDJELATNIK] DESC, [PARTNERZADUZENJEIDPARTNER] DESC, [PROIZVODZADUZENJEIDPROIZVOD] DESC) DK_A2 ORDER BY [TKODOBIVAPAUSALIDDJELATNIK], [PARTNERZADUZENJEIDPARTNER], [PROIZVODZADUZENJEIDPROIZVOD]"
            End If
        Else
            scmdbuf = "SELECT T2.[IME] AS TKODOBIVAPAUSALIME, T3.[NAZIVPARTNER] AS PARTNERZADUZENJENAZIVPARTNER, T4.[NAZIVPROIZVOD] AS PROIZVODZADUZENJENAZIVPROIZVOD, T1.[KOLICINAZADUZENJA], T1.[TKODOBIVAPAUSALIDDJELATNIK] AS TKODOBIVAPAUSALIDDJELATNIK, T1.[PARTNERZADUZENJEIDPARTNER] AS PARTNERZADUZENJEIDPARTNER, T1.[PROIZVODZADUZENJEIDPROIZVOD] AS PROIZVODZADUZENJEIDPROIZVOD FROM ((([INSTALACIJA] T1 (NOLOCK) INNER JOIN [DJELATNIK] T2 (NOLOCK) ON T2.[IDDJELATNIK] = T1.[TKODOBIVAPAUSALIDDJELATNIK]) INNER JOIN [PARTNER] T3 (NOLOCK) ON T3.[IDPARTNER] = T1.[PARTNERZADUZENJEIDPARTNER]) INNER JOIN [PROIZVOD] T4 (NOLOCK) ON T4.[IDPROIZVOD] = T1.[PROIZVODZADUZENJEIDPROIZVOD]) WHERE T1.[TKODOBIVAPAUSALIDDJELATNIK] = @TKODOBIVAPAUSALIDDJELATNIK and T1.[PARTNERZADUZENJEIDPARTNER] = @PARTNERZADUZENJEIDPARTNER ORDER BY T1.[TKODOBIVAPAUSALIDDJELATNIK], T1.[PARTNERZADUZENJEIDPARTNER], T1.[PROIZVODZADUZENJEIDPROIZVOD] "
        End If
        cmINSTALACIJASelect5 = connINSTALACIJASelect5.GetCommand( _
            scmdbuf, _
            False _
        )
        If cmINSTALACIJASelect5.IDbCommand.Parameters.Count = 0 Then
            cmINSTALACIJASelect5.IDbCommand.Parameters.Add( _
                New SqlClient.SqlParameter("@TKODOBIVAPAUSALIDDJELATNIK", SqlDbType.Int) _
            )
            cmINSTALACIJASelect5.IDbCommand.Parameters.Add( _
                New SqlClient.SqlParameter("@PARTNERZADUZENJEIDPARTNER", SqlDbType.Int) _
            )
        End If
        cmINSTALACIJASelect5.SetParameter( _
            0, _
            rowINSTALACIJA("TKODOBIVAPAUSALIDDJELATNIK") _
        )
        cmINSTALACIJASelect5.SetParameter( _
            1, _
            rowINSTALACIJA("PARTNERZADUZENJEIDPARTNER") _
        )
        INSTALACIJASelect5 = cmINSTALACIJASelect5.FetchData()
        RcdFound6 = 0
        ScanLoadInstalacija()
    End Sub

    ''' <summary>
    ''' Scan over the whole table with no WHERE clause and no parameters, in the same three shapes
    ''' as the filtered scans.
    ''' </summary>
    Private Sub ScanStartInstalacija( _
        ByVal startRow As Integer, _
        ByVal maxRows As Integer _
    )
        connINSTALACIJASelect5 = dsDefault.GetReadOnlyConnection()
        If maxRows >= 0 Then
            If startRow = 0 Then
                scmdbuf = "SELECT TOP " + maxRows.ToString() + "  T2.[IME] AS TKODOBIVAPAUSALIME, T3.[NAZIVPARTNER] AS PARTNERZADUZENJENAZIVPARTNER, T4.[NAZIVPROIZVOD] AS PROIZVODZADUZENJENAZIVPROIZVOD, T1.[KOLICINAZADUZENJA], T1.[TKODOBIVAPAUSALIDDJELATNIK] AS TKODOBIVAPAUSALIDDJELATNIK, T1.[PARTNERZADUZENJEIDPARTNER] AS PARTNERZADUZENJEIDPARTNER, T1.[PROIZVODZADUZENJEIDPROIZVOD] AS PROIZVODZADUZENJEIDPROIZVOD FROM ((([INSTALACIJA] T1 (NOLOCK) INNER JOIN [DJELATNIK] T2 (NOLOCK) ON T2.[IDDJELATNIK] = T1.[TKODOBIVAPAUSALIDDJELATNIK]) INNER JOIN [PARTNER] T3 (NOLOCK) ON T3.[IDPARTNER] = T1.[PARTNERZADUZENJEIDPARTNER]) INNER JOIN [PROIZVOD] T4 (NOLOCK) ON T4.[IDPROIZVOD] = T1.[PROIZVODZADUZENJEIDPROIZVOD]) ORDER BY T1.[TKODOBIVAPAUSALIDDJELATNIK], T1.[PARTNERZADUZENJEIDPARTNER], T1.[PROIZVODZADUZENJEIDPROIZVOD]"
            Else
                Dim recordCount As Integer
                Dim pageLength As Integer
                recordCount = GetInternalRecordCount()
                ' Example: 100 records with startRow 40 and maxRows 20 give 20, since 100 is at
                ' least 60; with 45 records the result would be 5.
                pageLength = CInt(IIf(recordCount >= startRow + maxRows, maxRows, CInt(IIf(recordCount >= startRow, recordCount - startRow, 0))))
                If (pageLength = 0) Then
                    Return
                End If
                scmdbuf = "SELECT * FROM (SELECT TOP " + pageLength.ToString() + " * FROM ( SELECT TOP " + (startRow + maxRows).ToString() + "  T2.[IME] AS TKODOBIVAPAUSALIME, T3.[NAZIVPARTNER] AS PARTNERZADUZENJENAZIVPARTNER, T4.[NAZIVPROIZVOD] AS PROIZVODZADUZENJENAZIVPROIZVOD, T1.[KOLICINAZADUZENJA], T1.[TKODOBIVAPAUSALIDDJELATNIK] AS TKODOBIVAPAUSALIDDJELATNIK, T1.[PARTNERZADUZENJEIDPARTNER] AS PARTNERZADUZENJEIDPARTNER, T1.[PROIZVODZADUZENJEIDPROIZVOD] AS PROIZVODZADUZENJEIDPROIZVOD FROM ((([INSTALACIJA] T1 (NOLOCK) INNER JOIN [DJELATNIK] T2 (NOLOCK) ON T2.[IDDJELATNIK] = T1.[TKODOBIVAPAUSALIDDJELATNIK]) INNER JOIN [PARTNER] T3 (NOLOCK) ON T3.[IDPARTNER] = T1.[PARTNERZADUZENJEIDPARTNER]) INNER JOIN [PROIZVOD] T4 (NOLOCK) ON T4.[IDPROIZVOD] = T1.[PROIZVODZADUZENJEIDPROIZVOD]) ORDER BY T1.[TKODOBIVAPAUSALIDDJELATNIK], T1.[PARTNERZADUZENJEIDPARTNER], T1.[PROIZVODZADUZENJEIDPROIZVOD]) DK_A1  ORDER BY [TKODOBIVAPAUSALIDDJELATNIK] DESC, [PARTNERZADUZENJEIDPARTNER] DESC, [PROIZVODZADUZENJEIDPROIZVOD] DESC) DK_A2 ORDER BY [TKODOBIVAPAUSALIDDJELATNIK], [PARTNERZADUZENJEIDPARTNER], [PROIZVODZADUZENJEIDPROIZVOD]"
            End If
        Else
            scmdbuf = "SELECT T2.[IME] AS TKODOBIVAPAUSALIME, T3.[NAZIVPARTNER] AS PARTNERZADUZENJENAZIVPARTNER, T4.[NAZIVPROIZVOD] AS PROIZVODZADUZENJENAZIVPROIZVOD, T1.[KOLICINAZADUZENJA], T1.[TKODOBIVAPAUSALIDDJELATNIK] AS TKODOBIVAPAUSALIDDJELATNIK, T1.[PARTNERZADUZENJEIDPARTNER] AS PARTNERZADUZENJEIDPARTNER, T1.[PROIZVODZADUZENJEIDPROIZVOD] AS PROIZVODZADUZENJEIDPROIZVOD FROM ((([INSTALACIJA] T1 (NOLOCK) INNER JOIN [DJELATNIK] T2 (NOLOCK) ON T2.[IDDJELATNIK] = T1.[TKODOBIVAPAUSALIDDJELATNIK]) INNER JOIN [PARTNER] T3 (NOLOCK) ON T3.[IDPARTNER] = T1.[PARTNERZADUZENJEIDPARTNER]) INNER JOIN [PROIZVOD] T4 (NOLOCK) ON T4.[IDPROIZVOD] = T1.[PROIZVODZADUZENJEIDPROIZVOD]) ORDER BY T1.[TKODOBIVAPAUSALIDDJELATNIK], T1.[PARTNERZADUZENJEIDPARTNER], T1.[PROIZVODZADUZENJEIDPROIZVOD] "
        End If
        cmINSTALACIJASelect5 = connINSTALACIJASelect5.GetCommand( _
            scmdbuf, _
            False _
        )
        ' There is no parameter to bind, so the command runs as built.
        INSTALACIJASelect5 = cmINSTALACIJASelect5.FetchData()
        RcdFound6 = 0
        ScanLoadInstalacija()
    End Sub

    ''' <summary>
    ''' Advances the open reader; the result of Read is stored in HasMoreRows, which
    ''' ScanLoadInstalacija tests before copying anything.
    ''' </summary>
    Private Sub ScanNextInstalacija()
        cmINSTALACIJASelect5.HasMoreRows = INSTALACIJASelect5.Read()
        RcdFound6 = 0
        ScanLoadInstalacija()
    End Sub

    ''' <summary>
    ''' Copies the current reader record into rowINSTALACIJA when one is present. Ordinals 0 to 6
    ''' follow the select list of every scan query: three names, the quantity, then the three keys,
    ''' so a change to that list needs the same change to these indexes.
    ''' </summary>
    Private Sub ScanLoadInstalacija()
        Gx_mode = StatementType.Select
        ' When no record is present RcdFound6 keeps the 0 the caller set, which ends the load
        ' loop.
        If (cmINSTALACIJASelect5.HasMoreRows) Then
            RcdFound6 = 1
            rowINSTALACIJA("TKODOBIVAPAUSALIME") = dsDefault.Db.GetString(INSTALACIJASelect5, 0)
            rowINSTALACIJA("PARTNERZADUZENJENAZIVPARTNER") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(INSTALACIJASelect5, 1))
            rowINSTALACIJA("PROIZVODZADUZENJENAZIVPROIZVOD") = dsDefault.Db.GetString(INSTALACIJASelect5, 2)
            rowINSTALACIJA("KOLICINAZADUZENJA") = dsDefault.Db.GetInt32(INSTALACIJASelect5, 3)
            rowINSTALACIJA("TKODOBIVAPAUSALIDDJELATNIK") = dsDefault.Db.GetInt32(INSTALACIJASelect5, 4)
            rowINSTALACIJA("PARTNERZADUZENJEIDPARTNER") = dsDefault.Db.GetInt32(INSTALACIJASelect5, 5)
            rowINSTALACIJA("PROIZVODZADUZENJEIDPROIZVOD") = dsDefault.Db.GetInt32(INSTALACIJASelect5, 6)
            rowINSTALACIJA("TKODOBIVAPAUSALIME") = dsDefault.Db.GetString(INSTALACIJASelect5, 0)
            rowINSTALACIJA("PARTNERZADUZENJENAZIVPARTNER") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(INSTALACIJASelect5, 1))
            rowINSTALACIJA("PROIZVODZADUZENJENAZIVPROIZVOD") = dsDefault.Db.GetString(INSTALACIJASelect5, 2)
        End If
    End Sub

    ''' <summary>
    ''' Ends the scan; the connection is closed even when no reader was opened.
    ''' </summary>
    Private Sub ScanEndInstalacija()
        ' INSTALACIJASelect5 is Nothing when the page started past the last row and no query ran.
        If INSTALACIJASelect5 IsNot Nothing Then
            INSTALACIJASelect5.Close()
            INSTALACIJASelect5 = Nothing
        End If
        dsDefault.CloseConnection(connINSTALACIJASelect5)
    End Sub

    ''' <summary>
    ''' Raises Updating with the current Gx_mode: Insert or Update as set by ReadRowInstalacija, or
    ''' Delete as set by Delete.
    ''' </summary>
    Private Sub AfterConfirmInstalacija()
        OnINSTALACIJAUpdating(New INSTALACIJAEventArgs(rowINSTALACIJA, Gx_mode))
    End Sub

    ''' <summary>
    ''' The new row stays detached until AddRowInstalacija adds it, so a row created for a record
    ''' that never comes is not left in the table.
    ''' </summary>
    Private Sub CreateNewRowInstalacija()
        rowINSTALACIJA = INSTALACIJASet.INSTALACIJA.NewINSTALACIJARow
    End Sub

    ''' <summary>
    ''' Loads all records, or one page, of the whole table into INSTALACIJASet.
    ''' </summary>
    Private Sub LoadChildInstalacija( _
        ByVal startRow As Integer, _
        ByVal maxRows As Integer _
    )
        ' A fresh row must exist before the scan, because ScanLoadInstalacija writes the first
        ' record into rowINSTALACIJA.
        CreateNewRowInstalacija()
        ScanStartInstalacija(startRow, maxRows)
        LoadDataInstalacija(maxRows)
    End Sub

    ''' <summary>
    ''' Adds scanned records to the table until the reader is exhausted or maxRows rows were added.
    ''' With maxRows 2 and three records, the first is added with count 1 and the second with count
    ''' 2, and the loop stops although a third remains; with maxRows -1 the count never matches, so
    ''' every record is added.
    ''' </summary>
    Private Sub LoadDataInstalacija(ByVal maxRows As Integer)
        Dim rowCount As Integer
        ' BeginLoadData turns off notifications, index maintenance and constraints while rows are
        ' added; EndLoadData below turns them back on.
        INSTALACIJASet.INSTALACIJA.BeginLoadData()
        rowCount = 0
        If (RcdFound6 <> 0) Then
            ' Copies the first record again into the same row; the scan method already loaded it,
            ' so the values do not change.
            ScanLoadInstalacija()
            While (RcdFound6 <> 0) AndAlso (rowCount <> maxRows)
                rowCount += 1
                LoadRowInstalacija()
                CreateNewRowInstalacija()
                ScanNextInstalacija()
            End While
        End If
        ' Runs whether or not any record was found, so the scan connection is closed on both
        ' paths.
        ScanEndInstalacija()
        ' Constraints are enforced again here, so a violation among the loaded rows surfaces at
        ' this call.
        INSTALACIJASet.INSTALACIJA.EndLoadData()
    End Sub

    ''' <summary>
    ''' Unlike LoadChildInstalacija, the LoadBy methods create no row first: they rely on the
    ''' template row the Fill method filled with the filter values.
    ''' </summary>
    Private Sub LoadByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNER( _
        ByVal startRow As Integer, _
        ByVal maxRows As Integer _
    )
        ScanByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNER(startRow, maxRows)
        LoadDataInstalacija(maxRows)
    End Sub

    Private Sub LoadByTKODOBIVAPAUSALIDDJELATNIK( _
        ByVal startRow As Integer, _
        ByVal maxRows As Integer _
    )
        ScanByTKODOBIVAPAUSALIDDJELATNIK(startRow, maxRows)
        LoadDataInstalacija(maxRows)
    End Sub

    Private Sub LoadByPROIZVODZADUZENJEIDPROIZVOD( _
        ByVal startRow As Integer, _
        ByVal maxRows As Integer _
    )
        ScanByPROIZVODZADUZENJEIDPROIZVOD(startRow, maxRows)
        LoadDataInstalacija(maxRows)
    End Sub

    Private Sub LoadByPARTNERZADUZENJEIDPARTNER( _
        ByVal startRow As Integer, _
        ByVal maxRows As Integer _
    )
        ScanByPARTNERZADUZENJEIDPARTNER(startRow, maxRows)
        LoadDataInstalacija(maxRows)
    End Sub

    ''' <summary>
    ''' Adds the current row to the INSTALACIJA table of INSTALACIJASet, which by this point is the
    ''' caller's dataset.
    ''' </summary>
    Private Sub AddRowInstalacija()
        INSTALACIJASet.INSTALACIJA.AddINSTALACIJARow(rowINSTALACIJA)
    End Sub

    ''' <summary>
    ''' INSTALACIJAUpdatedEvent is the backing delegate field Visual Basic creates for the event;
    ''' RaiseEvent alone already does nothing when it is Nothing.
    ''' </summary>
    Private Sub OnINSTALACIJAUpdated(ByVal e As INSTALACIJAEventArgs)
        If Not INSTALACIJAUpdatedEvent Is Nothing Then
            RaiseEvent INSTALACIJAUpdated(Me, e)
        End If
    End Sub

    Private Sub OnINSTALACIJAUpdating(ByVal e As INSTALACIJAEventArgs)
        If Not INSTALACIJAUpdatingEvent Is Nothing Then
            RaiseEvent INSTALACIJAUpdating(Me, e)
        End If
    End Sub

    ''' <summary>
    ''' Signature of both events; the sender is the adapter.
    ''' </summary>
    Public Delegate Sub INSTALACIJAUpdateEventHandler(ByVal sender As Object, ByVal e As INSTALACIJAEventArgs)

    ' Cleanup
    Protected Sub Cleanup()
        ' Disposes the data store of this operation. Every public method calls this in a Finally
        ' block, and the next operation creates a new store in InitializeMembers.
        dsDefault.Dispose()
    End Sub

    ''' <summary>
    ''' Resets the per-operation fields. The transaction lookup runs only while Transaction is
    ''' Nothing, so a value found once is kept for later operations on this instance.
    ''' </summary>
    Private Sub Initialize()
        ' Resource manager
        resourceManager = Vallevan.Utils.ResourceManager.Instance

        ' Members
        RcdFound6 = 0
        _Gxremove = False
        ' A plain new Object equals no Int32, so a concurrency check reached before
        ' ReadRowInstalacija sets the real value would report the record as changed.
        m__KOLICINAZADUZENJAOriginal = New Object
        scmdbuf = ""

        ' Transaction
        If Transaction Is Nothing Then
            ' When no transaction was assigned, one stored in the "_Vallevan_Transaction" thread
            ' data slot is picked up. An empty slot leaves it Nothing.
            Transaction = CType(Thread.GetData(Thread.GetNamedDataSlot("_Vallevan_Transaction")), IDbTransaction)
        End If
    End Sub
End Class
