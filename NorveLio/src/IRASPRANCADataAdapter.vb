' Loads rows of the IRASPRANCA table into a typed IRASPRANCADataSet in three ways: by primary key,
' as the whole table, or filtered by one of several foreign-key columns with optional paging. It
' can also count the rows for one foreign-key value. Each fill first calls Retrieve on the
' EnterpriseLibrary cache, keyed by method name, fill kind, column names, values and page bounds.
' Only when Retrieve returns False does it reset the adapter, point IRASPRANCASet at the caller's
' dataset, put the filter value on a scratch row, run a load step, accept changes and add the
' result to the cache. Cleanup runs in a Finally after every database path. The key, the dataset,
' the found flag and the cursor objects are all instance fields, so calls on one adapter must not
' overlap.
Imports System.Data.SqlClient
Imports Vallevan.Data
Imports System.Resources
Imports System.Globalization
Imports Microsoft.Practices.EnterpriseLibrary.Caching
Imports Vallevan.Caching

Partial Public Class IRASPRANCADataAdapter
    Inherits System.MarshalByRefObject
    Implements System.Data.IDataAdapter
    Implements IIRASPRANCADataAdapter

    ''' <summary>
    ''' The dataset the load steps write into. InitializeMembers sets it to a fresh instance, and
    ''' each fill then replaces that with the caller's dataset.
    ''' </summary>
    Public IRASPRANCASet As IRASPRANCADataSet
    Public daCurrentTransaction As IDbTransaction
    ''' <summary>
    ''' A scratch row that carries the key or filter value to the load steps, which take no value
    ''' argument. It is created by NewIRASPRANCARow and is not added to the table here; only the one
    ''' filter column is set on it.
    ''' </summary>
    Public rowIRASPRANCA As IRASPRANCADataSet.IRASPRANCARow
    ''' <summary>
    ''' When this holds a first parameter whose Value is not Nothing, the parameterless Fill loads
    ''' by that value as the primary key instead of loading the whole table.
    ''' </summary>
    Public fillDataParameters() As SqlParameter

    Public Event IRASPRANCAUpdated As IRASPRANCAUpdateEventHandler
    Public Event IRASPRANCAUpdating As IRASPRANCAUpdateEventHandler

    ''' <summary>
    ''' Found flag filled by LoadTableIraspranca. FillByIDIRASPRANCA treats 0 as not found and any
    ''' other value as found.
    ''' </summary>
    Private RcdFound8 As Short
    Private scmdbuf As String
    Private _Gxremove As Boolean
    Private _Condition As Boolean

    ''' <summary>
    ''' Data store built from Configuration.ConnectionString with a SQL Server handler. Every count
    ''' query takes its read-only connection from here and hands it back through CloseConnection.
    ''' </summary>
    Private dsDefault As DataStore

    ''' <summary>
    ''' Read by the keyed Fill to build the not-found message from the resource named inex.
    ''' </summary>
    Private resourceManager As ResourceManager

    ' declaration of dataobjects SELECT-cursors
    Private connIRASPRANCASelect1 As ReadOnlyConnection
    ''' <summary>
    ''' The connection, command and reader used by all four count methods. They are fields, so a
    ''' second count started on the same instance before the first finishes would overwrite them.
    ''' </summary>
    Private cmIRASPRANCASelect1 As ReadOnlyCommand
    Private IRASPRANCASelect1 As IDataReader
    Private connIRASPRANCASelect2 As ReadOnlyConnection
    Private cmIRASPRANCASelect2 As ReadOnlyCommand
    Private IRASPRANCASelect2 As IDataReader

    Private connDefault As ReadWriteConnection

    Private connIRASPRANCASelect5 As ReadOnlyConnection
    Private cmIRASPRANCASelect5 As ReadOnlyCommand
    Private IRASPRANCASelect5 As IDataReader

    Private Gx_mode As StatementType
    Private sMode8 As StatementType

    Private m__OPISIRASPRANCAOriginal As Object
    Private m__IDORGJEDOriginal As Object
    Private m__IDMJESTOTROSKAOriginal As Object
    Private m__IDTIPIRAOriginal As Object
    Private m__IDKONTAPDVIDKONTOOriginal As Object
    Private m__IDKONTAPOTRAZIVANJAIDKONTOOriginal As Object
    Private m__IDKONTAPRIHODAIDKONTOOriginal As Object
    Private m__STRANAPDVIDSTRANAOriginal As Object
    Private m__STRANAPOTRAZIVANJEIDSTRANAOriginal As Object
    Private m__STRANAPRIHODIDSTRANAOriginal As Object

    ''' <summary>
    ''' Resets state before each database path: a fresh dataset, the rest of Initialize, and a new
    ''' data store. Every fill calls this before pointing IRASPRANCASet at the caller's dataset; in
    ''' the reverse order the load step would write into the discarded fresh dataset.
    ''' </summary>
    Private Sub InitializeMembers()
        IRASPRANCASet = New IRASPRANCADataSet
        Initialize()
        dsDefault = New DataStore(New SqlServerHandler(), Configuration.ConnectionString)
    End Sub

    Public Property Transaction() As IDbTransaction
        Get
            Return daCurrentTransaction
        End Get
        Set(ByVal Value As IDbTransaction)
            daCurrentTransaction = Value
        End Set
    End Property

    ''' <summary>
    ''' The setter ignores its value, so Passthrough is returned whatever a caller assigns.
    ''' </summary>
    Public Property MissingMappingAction() As System.Data.MissingMappingAction Implements System.Data.IDataAdapter.MissingMappingAction
        Get
            Return System.Data.MissingMappingAction.Passthrough
        End Get
        Set(ByVal Value As System.Data.MissingMappingAction)

        End Set
    End Property

    ''' <summary>
    ''' The setter ignores its value, so Ignore is returned whatever a caller assigns.
    ''' </summary>
    Public Property MissingSchemaAction() As System.Data.MissingSchemaAction Implements System.Data.IDataAdapter.MissingSchemaAction
        Get
            Return System.Data.MissingSchemaAction.Ignore
        End Get
        Set(ByVal Value As System.Data.MissingSchemaAction)

        End Set
    End Property

    ''' <summary>
    ''' A new empty collection is built on each read, so mappings added to the returned collection
    ''' are not kept by the adapter.
    ''' </summary>
    Public ReadOnly Property TableMappings() As System.Data.ITableMappingCollection Implements System.Data.IDataAdapter.TableMappings
        Get
            Return New System.Data.Common.DataTableMappingCollection
        End Get
    End Property

    ''' <summary>
    ''' Loads no schema and ignores schemaType; it only copies the tables already in dataSet into an
    ''' array. With two tables the array gets upper bound 1 and holds both; with none the bound is
    ''' -1 and an empty array is returned.
    ''' </summary>
    Public Overridable Function FillSchema(ByVal dataSet As DataSet, ByVal schemaType As SchemaType) As DataTable() Implements System.Data.IDataAdapter.FillSchema
        Dim dataTable(dataSet.Tables.Count - 1) As DataTable

        dataSet.Tables.CopyTo(dataTable, 0)

        Return dataTable
    End Function

    ''' <summary>
    ''' Takes the primary key from the IDIRASPRANCA column of the record and delegates to the keyed
    ''' Fill, so a key with no row throws IRASPRANCANotFoundException. A DBNull in that column
    ''' cannot pass CInt.
    ''' </summary>
    Public Overridable Function Fill(ByVal dataSet As IRASPRANCADataSet, ByVal dataRecord As IDataRecord) As Integer
        Return Fill(dataSet, CInt(dataRecord("IDIRASPRANCA")))
    End Function

    ''' <summary>
    ''' Same as the IDataRecord overload, but reads the key from a DataRow.
    ''' </summary>
    Public Overridable Function Fill(ByVal dataSet As IRASPRANCADataSet, ByVal dataRecord As DataRow) As Integer
        Return Fill(dataSet, CInt(dataRecord("IDIRASPRANCA")))
    End Function

    ''' <summary>
    ''' Returns True either when the cache supplies the result or when the load step reports a found
    ''' row. It returns False only after a database load that found nothing.
    ''' </summary>
    Public Overridable Function FillByIDIRASPRANCA(ByVal dataSet As IRASPRANCADataSet, ByVal iDIRASPRANCA As Integer) As Boolean Implements IIRASPRANCADataAdapter.FillByIDIRASPRANCA
        If EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillByIDIRASPRANCA", FillMethod.FillByPrimaryKey, New String() {"IDIRASPRANCA"}, New Object() {iDIRASPRANCA}) = False Then
            InitializeMembers()

            IRASPRANCASet = dataSet ' important! establish dataset so we can fill a possible sub-dataset

            ' LoadTableIraspranca takes no arguments, so the key reaches it only through this
            ' row's IDIRASPRANCA.
            rowIRASPRANCA = IRASPRANCASet.IRASPRANCA.NewIRASPRANCARow
            rowIRASPRANCA.IDIRASPRANCA = iDIRASPRANCA

            Try
                LoadTableIraspranca()

                ' Marks the loaded rows as unchanged, so the dataset does not show them as pending
                ' inserts.
                dataSet.AcceptChanges()

                ' Only a found row is cached. A key with no row goes to the database on every
                ' call, and no empty result is stored for it.
                If RcdFound8 <> 0 Then
                    EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillByIDIRASPRANCA", FillMethod.FillByPrimaryKey, New String() {"IDIRASPRANCA"}, New Object() {iDIRASPRANCA}, Configuration.Cache.PrettyOften)
                End If
            Finally
                Cleanup()
            End Try

            ' Checked after the Finally, so Cleanup has already run when False is returned.
            If RcdFound8 = 0 Then Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Turns a False from FillByIDIRASPRANCA into an IRASPRANCANotFoundException whose message is
    ''' the inex resource formatted with the table name. On success it returns 0, not a row count.
    ''' </summary>
    Public Overridable Function Fill(ByVal dataSet As IRASPRANCADataSet, ByVal iDIRASPRANCA As Integer) As Integer Implements IIRASPRANCADataAdapter.Fill
        If Not FillByIDIRASPRANCA(dataSet, iDIRASPRANCA) Then
            Throw New IRASPRANCANotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), New Object() {"IRASPRANCA"}))
        End If

        Return 0
    End Function

    Public Overridable Function Fill(ByVal dataSet As IRASPRANCADataSet) As Integer Implements IIRASPRANCADataAdapter.Fill
        ' A preset first parameter redirects to a keyed load. For example, a value of 42 becomes
        ' Int32.Parse("42") = 42 and goes to Fill(dataSet, 42), which throws if no row has that
        ' key. A value whose text is not an integer makes Int32.Parse throw.
        If Not Me.fillDataParameters Is Nothing AndAlso Not Me.fillDataParameters(0).Value Is Nothing Then
            Fill(dataSet, Int32.Parse(fillDataParameters(0).Value.ToString()))
        ElseIf EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "Fill", FillMethod.Fill, New String() {}, New Object() {}) = False Then
            Try
                ' Unlike in the keyed fills, InitializeMembers sits inside the Try here, so
                ' Cleanup runs even if it throws.
                InitializeMembers()

                IRASPRANCASet = dataSet ' important! establish dataset so we can fill a possible sub-dataset

                ' Start row 0 and max rows -1 are the pair that every unpaged fill in this class
                ' passes to its load step.
                LoadChildIraspranca(0, -1)

                dataSet.AcceptChanges()

                EnterpriseLibrary.Instance.GetCache().Add(dataSet, "Fill", FillMethod.Fill, New String() {}, New Object() {}, Configuration.Cache.PrettyOften)

            Finally
                Cleanup()
            End Try
        End If

        Return 0
    End Function

    ''' <summary>
    ''' Loads every row with the given IDORGJED. The value travels on the scratch row, and
    ''' LoadByIDORGJED receives only the start and max-row bounds as arguments.
    ''' </summary>
    Public Overridable Function FillByIDORGJED(ByVal dataSet As IRASPRANCADataSet, ByVal iDORGJED As Integer) As Integer Implements IIRASPRANCADataAdapter.FillByIDORGJED
        If EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "FillByIDORGJED", FillMethod.FillBy, New String() {"IDORGJED"}, New Object() {iDORGJED}) = False Then
            InitializeMembers()

            IRASPRANCASet = dataSet ' important! establish dataset so we can fill a possible sub-dataset

            rowIRASPRANCA = IRASPRANCASet.IRASPRANCA.NewIRASPRANCARow
            rowIRASPRANCA.IDORGJED = iDORGJED

            Try
                LoadByIDORGJED(0, -1)

                dataSet.AcceptChanges()

                ' Unlike the primary-key fill, the result is added to the cache whether or not any
                ' row was loaded.
                EnterpriseLibrary.Instance.GetCache().Add(dataSet, "FillByIDORGJED", FillMethod.FillBy, New String() {"IDORGJED"}, New Object() {iDORGJED}, Configuration.Cache.PrettyOften)

            Finally
                Cleanup()
            End Try
        End If

        ' Returns 0 whatever was loaded; the number of matching rows comes from
        ' GetRecordCountByIDORGJED instead.
        Return 0
    End Function

    ''' <summary>
    ''' Paged form of FillByIDORGJED. startRow and maxRows are part of the cache key, so for the
    ''' same IDORGJED the page at startRow 0 and the page at startRow 20, each with maxRows 10, are
    ''' separate cache entries.
    ''' </summary>
    Public Overridable Function FillPageByIDORGJED(ByVal dataSet As IRASPRANCADataSet, ByVal iDORGJED As Integer, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IIRASPRANCADataAdapter.FillPageByIDORGJED
        If EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "FillPageByIDORGJED", FillMethod.FillPageBy, New String() {"IDORGJED"}, New Object() {iDORGJED}, startRow, maxRows) = False Then
            InitializeMembers()

            IRASPRANCASet = dataSet ' important! establish dataset so we can fill a possible sub-dataset

            rowIRASPRANCA = IRASPRANCASet.IRASPRANCA.NewIRASPRANCARow
            rowIRASPRANCA.IDORGJED = iDORGJED

            Try
                LoadByIDORGJED(startRow, maxRows)

                dataSet.AcceptChanges()

                EnterpriseLibrary.Instance.GetCache().Add(dataSet, "FillPageByIDORGJED", FillMethod.FillPageBy, New String() {"IDORGJED"}, New Object() {iDORGJED}, startRow, maxRows, Configuration.Cache.PrettyOften)

            Finally
                Cleanup()
            End Try
        End If

        Return 0
    End Function

    ''' <summary>
    ''' Counts are never cached. Each call resets the members, queries the database and runs
    ''' Cleanup, even when the count query throws.
    ''' </summary>
    Public Overridable Function GetRecordCountByIDORGJED(ByVal iDORGJED As Integer) As Integer Implements IIRASPRANCADataAdapter.GetRecordCountByIDORGJED
        InitializeMembers()

        Try
            Return GetInternalRecordCountByIDORGJED(iDORGJED)
        Finally
            Cleanup()
        End Try
    End Function

    ''' <summary>
    ''' Runs COUNT(*) with the NOLOCK table hint, so the count can include rows from uncommitted
    ''' transactions and can differ from what a later fill loads.
    ''' </summary>
    Private Function GetInternalRecordCountByIDORGJED(ByVal iDORGJED As Integer) As Integer
        connIRASPRANCASelect1 = dsDefault.GetReadOnlyConnection()
        cmIRASPRANCASelect1 = connIRASPRANCASelect1.GetCommand("SELECT COUNT(*) FROM [IRASPRANCA] (NOLOCK) WHERE [IDORGJED] = @IDORGJED ", False)

        ' The parameter is added only when the command has none, so a command that already holds
        ' one does not get a duplicate. SetParameter then writes the value at position 0.
        If cmIRASPRANCASelect1.IDbCommand.Parameters.Count = 0 Then
            cmIRASPRANCASelect1.IDbCommand.Parameters.Add(New SqlParameter("@IDORGJED", SqlDbType.Int))
        End If

        cmIRASPRANCASelect1.SetParameter(0, iDORGJED)

        Dim RecordCount As Integer

        ' Cleared before the Try so that, if FetchData throws, the Finally does not close a reader
        ' left over from an earlier count call.
        IRASPRANCASelect1 = Nothing
        Try
            IRASPRANCASelect1 = cmIRASPRANCASelect1.FetchData

            ' A NULL in the first column counts as 0 instead of being passed to GetInt32.
            If IRASPRANCASelect1.IsDBNull(0) Then
                RecordCount = 0
            Else
                RecordCount = IRASPRANCASelect1.GetInt32(0)
            End If
        Finally
            ' The reader is closed before its connection is handed back to the data store.
            If Not IRASPRANCASelect1 Is Nothing Then IRASPRANCASelect1.Close()
            dsDefault.CloseConnection(connIRASPRANCASelect1)
        End Try

        Return RecordCount
    End Function

    ''' <summary>
    ''' Same pattern as FillByIDORGJED, keyed on the string column IDKONTAPRIHODAIDKONTO: a cache
    ''' check, then a reset, the scratch-row value, an unpaged load, AcceptChanges, a cache add and
    ''' Cleanup.
    ''' </summary>
    Public Overridable Function FillByIDKONTAPRIHODAIDKONTO(ByVal dataSet As IRASPRANCADataSet, ByVal iDKONTAPRIHODAIDKONTO As String) As Integer Implements IIRASPRANCADataAdapter.FillByIDKONTAPRIHODAIDKONTO
        If EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "FillByIDKONTAPRIHODAIDKONTO", FillMethod.FillBy, New String() {"IDKONTAPRIHODAIDKONTO"}, New Object() {iDKONTAPRIHODAIDKONTO}) = False Then
            InitializeMembers()

            IRASPRANCASet = dataSet ' important! establish dataset so we can fill a possible sub-dataset

            rowIRASPRANCA = IRASPRANCASet.IRASPRANCA.NewIRASPRANCARow
            rowIRASPRANCA.IDKONTAPRIHODAIDKONTO = iDKONTAPRIHODAIDKONTO

            Try
                LoadByIDKONTAPRIHODAIDKONTO(0, -1)

                dataSet.AcceptChanges()

                EnterpriseLibrary.Instance.GetCache().Add(dataSet, "FillByIDKONTAPRIHODAIDKONTO", FillMethod.FillBy, New String() {"IDKONTAPRIHODAIDKONTO"}, New Object() {iDKONTAPRIHODAIDKONTO}, Configuration.Cache.PrettyOften)

            Finally
                Cleanup()
            End Try
        End If

        Return 0
    End Function

    ''' <summary>
    ''' Paged form. Each combination of value, startRow and maxRows gets its own cache entry, and
    ''' the caller's bounds go straight to the load step.
    ''' </summary>
    Public Overridable Function FillPageByIDKONTAPRIHODAIDKONTO(ByVal dataSet As IRASPRANCADataSet, ByVal iDKONTAPRIHODAIDKONTO As String, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IIRASPRANCADataAdapter.FillPageByIDKONTAPRIHODAIDKONTO
        If EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "FillPageByIDKONTAPRIHODAIDKONTO", FillMethod.FillPageBy, New String() {"IDKONTAPRIHODAIDKONTO"}, New Object() {iDKONTAPRIHODAIDKONTO}, startRow, maxRows) = False Then
            InitializeMembers()

            IRASPRANCASet = dataSet ' important! establish dataset so we can fill a possible sub-dataset

            rowIRASPRANCA = IRASPRANCASet.IRASPRANCA.NewIRASPRANCARow
            rowIRASPRANCA.IDKONTAPRIHODAIDKONTO = iDKONTAPRIHODAIDKONTO

            Try
                LoadByIDKONTAPRIHODAIDKONTO(startRow, maxRows)

                dataSet.AcceptChanges()

                EnterpriseLibrary.Instance.GetCache().Add(dataSet, "FillPageByIDKONTAPRIHODAIDKONTO", FillMethod.FillPageBy, New String() {"IDKONTAPRIHODAIDKONTO"}, New Object() {iDKONTAPRIHODAIDKONTO}, startRow, maxRows, Configuration.Cache.PrettyOften)

            Finally
                Cleanup()
            End Try
        End If

        Return 0
    End Function

    ''' <summary>
    ''' Uncached count for IDKONTAPRIHODAIDKONTO, wrapped in the same reset and Cleanup as the other
    ''' counts.
    ''' </summary>
    Public Overridable Function GetRecordCountByIDKONTAPRIHODAIDKONTO(ByVal iDKONTAPRIHODAIDKONTO As String) As Integer Implements IIRASPRANCADataAdapter.GetRecordCountByIDKONTAPRIHODAIDKONTO
        InitializeMembers()

        Try
            Return GetInternalRecordCountByIDKONTAPRIHODAIDKONTO(iDKONTAPRIHODAIDKONTO)
        Finally
            Cleanup()
        End Try
    End Function

    ''' <summary>
    ''' The key is sent as NVarChar with length 14, like the other string-keyed counts in this
    ''' class.
    ''' </summary>
    Private Function GetInternalRecordCountByIDKONTAPRIHODAIDKONTO(ByVal iDKONTAPRIHODAIDKONTO As String) As Integer
        connIRASPRANCASelect1 = dsDefault.GetReadOnlyConnection()
        cmIRASPRANCASelect1 = connIRASPRANCASelect1.GetCommand("SELECT COUNT(*) FROM [IRASPRANCA] (NOLOCK) WHERE [IDKONTAPRIHODAIDKONTO] = @IDKONTAPRIHODAIDKONTO ", False)

        If cmIRASPRANCASelect1.IDbCommand.Parameters.Count = 0 Then
            cmIRASPRANCASelect1.IDbCommand.Parameters.Add(New SqlParameter("@IDKONTAPRIHODAIDKONTO", SqlDbType.NVarChar, 14))
        End If

        cmIRASPRANCASelect1.SetParameter(0, iDKONTAPRIHODAIDKONTO)

        Dim RecordCount As Integer

        IRASPRANCASelect1 = Nothing
        Try
            IRASPRANCASelect1 = cmIRASPRANCASelect1.FetchData

            If IRASPRANCASelect1.IsDBNull(0) Then
                RecordCount = 0
            Else
                RecordCount = IRASPRANCASelect1.GetInt32(0)
            End If
        Finally
            If Not IRASPRANCASelect1 Is Nothing Then IRASPRANCASelect1.Close()
            dsDefault.CloseConnection(connIRASPRANCASelect1)
        End Try

        Return RecordCount
    End Function

    ''' <summary>
    ''' Loads the rows matching IDKONTAPOTRAZIVANJAIDKONTO. Like the other foreign-key fills, it
    ''' returns 0 and caches the result even when no row matched.
    ''' </summary>
    Public Overridable Function FillByIDKONTAPOTRAZIVANJAIDKONTO(ByVal dataSet As IRASPRANCADataSet, ByVal iDKONTAPOTRAZIVANJAIDKONTO As String) As Integer Implements IIRASPRANCADataAdapter.FillByIDKONTAPOTRAZIVANJAIDKONTO
        If EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "FillByIDKONTAPOTRAZIVANJAIDKONTO", FillMethod.FillBy, New String() {"IDKONTAPOTRAZIVANJAIDKONTO"}, New Object() {iDKONTAPOTRAZIVANJAIDKONTO}) = False Then
            InitializeMembers()

            IRASPRANCASet = dataSet ' important! establish dataset so we can fill a possible sub-dataset

            rowIRASPRANCA = IRASPRANCASet.IRASPRANCA.NewIRASPRANCARow
            rowIRASPRANCA.IDKONTAPOTRAZIVANJAIDKONTO = iDKONTAPOTRAZIVANJAIDKONTO

            Try
                LoadByIDKONTAPOTRAZIVANJAIDKONTO(0, -1)

                dataSet.AcceptChanges()

                EnterpriseLibrary.Instance.GetCache().Add(dataSet, "FillByIDKONTAPOTRAZIVANJAIDKONTO", FillMethod.FillBy, New String() {"IDKONTAPOTRAZIVANJAIDKONTO"}, New Object() {iDKONTAPOTRAZIVANJAIDKONTO}, Configuration.Cache.PrettyOften)

            Finally
                Cleanup()
            End Try
        End If

        Return 0
    End Function

    ''' <summary>
    ''' Paged form. startRow and maxRows join the value in the cache key, so each page is stored
    ''' separately.
    ''' </summary>
    Public Overridable Function FillPageByIDKONTAPOTRAZIVANJAIDKONTO(ByVal dataSet As IRASPRANCADataSet, ByVal iDKONTAPOTRAZIVANJAIDKONTO As String, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IIRASPRANCADataAdapter.FillPageByIDKONTAPOTRAZIVANJAIDKONTO
        If EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "FillPageByIDKONTAPOTRAZIVANJAIDKONTO", FillMethod.FillPageBy, New String() {"IDKONTAPOTRAZIVANJAIDKONTO"}, New Object() {iDKONTAPOTRAZIVANJAIDKONTO}, startRow, maxRows) = False Then
            InitializeMembers()

            IRASPRANCASet = dataSet ' important! establish dataset so we can fill a possible sub-dataset

            rowIRASPRANCA = IRASPRANCASet.IRASPRANCA.NewIRASPRANCARow
            rowIRASPRANCA.IDKONTAPOTRAZIVANJAIDKONTO = iDKONTAPOTRAZIVANJAIDKONTO

            Try
                LoadByIDKONTAPOTRAZIVANJAIDKONTO(startRow, maxRows)

                dataSet.AcceptChanges()

                EnterpriseLibrary.Instance.GetCache().Add(dataSet, "FillPageByIDKONTAPOTRAZIVANJAIDKONTO", FillMethod.FillPageBy, New String() {"IDKONTAPOTRAZIVANJAIDKONTO"}, New Object() {iDKONTAPOTRAZIVANJAIDKONTO}, startRow, maxRows, Configuration.Cache.PrettyOften)

            Finally
                Cleanup()
            End Try
        End If

        Return 0
    End Function

    ''' <summary>
    ''' Uncached count for IDKONTAPOTRAZIVANJAIDKONTO; Cleanup runs in the Finally whether or not
    ''' the query succeeds.
    ''' </summary>
    Public Overridable Function GetRecordCountByIDKONTAPOTRAZIVANJAIDKONTO(ByVal iDKONTAPOTRAZIVANJAIDKONTO As String) As Integer Implements IIRASPRANCADataAdapter.GetRecordCountByIDKONTAPOTRAZIVANJAIDKONTO
        InitializeMembers()

        Try
            Return GetInternalRecordCountByIDKONTAPOTRAZIVANJAIDKONTO(iDKONTAPOTRAZIVANJAIDKONTO)
        Finally
            Cleanup()
        End Try
    End Function

    ''' <summary>
    ''' Same COUNT query shape as the other counts with the NOLOCK hint; only the column and
    ''' parameter name differ, and it reuses the shared Select1 fields.
    ''' </summary>
    Private Function GetInternalRecordCountByIDKONTAPOTRAZIVANJAIDKONTO(ByVal iDKONTAPOTRAZIVANJAIDKONTO As String) As Integer
        connIRASPRANCASelect1 = dsDefault.GetReadOnlyConnection()
        cmIRASPRANCASelect1 = connIRASPRANCASelect1.GetCommand("SELECT COUNT(*) FROM [IRASPRANCA] (NOLOCK) WHERE [IDKONTAPOTRAZIVANJAIDKONTO] = @IDKONTAPOTRAZIVANJAIDKONTO ", False)

        If cmIRASPRANCASelect1.IDbCommand.Parameters.Count = 0 Then
            cmIRASPRANCASelect1.IDbCommand.Parameters.Add(New SqlParameter("@IDKONTAPOTRAZIVANJAIDKONTO", SqlDbType.NVarChar, 14))
        End If

        cmIRASPRANCASelect1.SetParameter(0, iDKONTAPOTRAZIVANJAIDKONTO)

        Dim RecordCount As Integer

        IRASPRANCASelect1 = Nothing
        Try
            IRASPRANCASelect1 = cmIRASPRANCASelect1.FetchData

            If IRASPRANCASelect1.IsDBNull(0) Then
                RecordCount = 0
            Else
                RecordCount = IRASPRANCASelect1.GetInt32(0)
            End If
        Finally
            If Not IRASPRANCASelect1 Is Nothing Then IRASPRANCASelect1.Close()
            dsDefault.CloseConnection(connIRASPRANCASelect1)
        End Try

        Return RecordCount
    End Function

    ''' <summary>
    ''' Loads rows by IDKONTAPDVIDKONTO. The string value is put on the scratch row, so
    ''' LoadByIDKONTAPDVIDKONTO receives only the bounds 0 and -1.
    ''' </summary>
    Public Overridable Function FillByIDKONTAPDVIDKONTO(ByVal dataSet As IRASPRANCADataSet, ByVal iDKONTAPDVIDKONTO As String) As Integer Implements IIRASPRANCADataAdapter.FillByIDKONTAPDVIDKONTO
        If EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "FillByIDKONTAPDVIDKONTO", FillMethod.FillBy, New String() {"IDKONTAPDVIDKONTO"}, New Object() {iDKONTAPDVIDKONTO}) = False Then
            InitializeMembers()

            IRASPRANCASet = dataSet ' important! establish dataset so we can fill a possible sub-dataset

            rowIRASPRANCA = IRASPRANCASet.IRASPRANCA.NewIRASPRANCARow
            rowIRASPRANCA.IDKONTAPDVIDKONTO = iDKONTAPDVIDKONTO

            Try
                LoadByIDKONTAPDVIDKONTO(0, -1)

                dataSet.AcceptChanges()

                EnterpriseLibrary.Instance.GetCache().Add(dataSet, "FillByIDKONTAPDVIDKONTO", FillMethod.FillBy, New String() {"IDKONTAPDVIDKONTO"}, New Object() {iDKONTAPDVIDKONTO}, Configuration.Cache.PrettyOften)

            Finally
                Cleanup()
            End Try
        End If

        Return 0
    End Function

    ''' <summary>
    ''' Paged form keyed on IDKONTAPDVIDKONTO. A repeat call with the same value and bounds is
    ''' answered by Retrieve without touching the database.
    ''' </summary>
    Public Overridable Function FillPageByIDKONTAPDVIDKONTO(ByVal dataSet As IRASPRANCADataSet, ByVal iDKONTAPDVIDKONTO As String, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IIRASPRANCADataAdapter.FillPageByIDKONTAPDVIDKONTO
        If EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "FillPageByIDKONTAPDVIDKONTO", FillMethod.FillPageBy, New String() {"IDKONTAPDVIDKONTO"}, New Object() {iDKONTAPDVIDKONTO}, startRow, maxRows) = False Then
            InitializeMembers()

            IRASPRANCASet = dataSet ' important! establish dataset so we can fill a possible sub-dataset

            rowIRASPRANCA = IRASPRANCASet.IRASPRANCA.NewIRASPRANCARow
            rowIRASPRANCA.IDKONTAPDVIDKONTO = iDKONTAPDVIDKONTO

            Try
                LoadByIDKONTAPDVIDKONTO(startRow, maxRows)

                dataSet.AcceptChanges()

                EnterpriseLibrary.Instance.GetCache().Add(dataSet, "FillPageByIDKONTAPDVIDKONTO", FillMethod.FillPageBy, New String() {"IDKONTAPDVIDKONTO"}, New Object() {iDKONTAPDVIDKONTO}, startRow, maxRows, Configuration.Cache.PrettyOften)

            Finally
                Cleanup()
            End Try
        End If

        Return 0
    End Function

    ''' <summary>
    ''' Uncached count for IDKONTAPDVIDKONTO, wrapped in the usual reset and Cleanup.
    ''' </summary>
    Public Overridable Function GetRecordCountByIDKONTAPDVIDKONTO(ByVal iDKONTAPDVIDKONTO As String) As Integer Implements IIRASPRANCADataAdapter.GetRecordCountByIDKONTAPDVIDKONTO
        InitializeMembers()

        Try
            Return GetInternalRecordCountByIDKONTAPDVIDKONTO(iDKONTAPDVIDKONTO)
        Finally
            Cleanup()
        End Try
    End Function

    ''' <summary>
    ''' Only the column and parameter name differ from the other counts. A NULL result still becomes
    ''' 0, and the reader and connection are released in the Finally.
    ''' </summary>
    Private Function GetInternalRecordCountByIDKONTAPDVIDKONTO(ByVal iDKONTAPDVIDKONTO As String) As Integer
        connIRASPRANCASelect1 = dsDefault.GetReadOnlyConnection()
        cmIRASPRANCASelect1 = connIRASPRANCASelect1.GetCommand("SELECT COUNT(*) FROM [IRASPRANCA] (NOLOCK) WHERE [IDKONTAPDVIDKONTO] = @IDKONTAPDVIDKONTO ", False)

        If cmIRASPRANCASelect1.IDbCommand.Parameters.Count = 0 Then
            cmIRASPRANCASelect1.IDbCommand.Parameters.Add(New SqlParameter("@IDKONTAPDVIDKONTO", SqlDbType.NVarChar, 14))
        End If

        cmIRASPRANCASelect1.SetParameter(0, iDKONTAPDVIDKONTO)

        Dim RecordCount As Integer

        IRASPRANCASelect1 = Nothing
        Try
            IRASPRANCASelect1 = cmIRASPRANCASelect1.FetchData

            If IRASPRANCASelect1.IsDBNull(0) Then
                RecordCount = 0
            Else
                RecordCount = IRASPRANCASelect1.GetInt32(0)
            End If
        Finally
            If Not IRASPRANCASelect1 Is Nothing Then IRASPRANCASelect1.Close()
            dsDefault.CloseConnection(connIRASPRANCASelect1)
        End Try

        Return RecordCount
    End Function

    ''' <summary>
    ''' Integer-keyed filter on IDMJESTOTROSKA following the FillByIDORGJED pattern: a cache check,
    ''' a reset, the scratch-row value, an unpaged load with 0 and -1, AcceptChanges, a cache add
    ''' and Cleanup. It returns 0 whether or not rows were found.
    ''' </summary>
    Public Overridable Function FillByIDMJESTOTROSKA(ByVal dataSet As IRASPRANCADataSet, ByVal iDMJESTOTROSKA As Integer) As Integer Implements IIRASPRANCADataAdapter.FillByIDMJESTOTROSKA
        If EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "FillByIDMJESTOTROSKA", FillMethod.FillBy, New String() {"IDMJESTOTROSKA"}, New Object() {iDMJESTOTROSKA}) = False Then
            InitializeMembers()

            IRASPRANCASet = dataSet ' important! establish dataset so we can fill a possible sub-dataset

            rowIRASPRANCA = IRASPRANCASet.IRASPRANCA.NewIRASPRANCARow
            rowIRASPRANCA.IDMJESTOTROSKA = iDMJESTOTROSKA

            Try
                LoadByIDMJESTOTROSKA(0, -1)

                dataSet.AcceptChanges()

                EnterpriseLibrary.Instance.GetCache().Add(dataSet, "FillByIDMJESTOTROSKA", FillMethod.FillBy, New String() {"IDMJESTOTROSKA"}, New Object() {iDMJESTOTROSKA}, Configuration.Cache.PrettyOften)

            Finally
                Cleanup()
            End Try
        End If

        Return 0
    End Function

End Class
