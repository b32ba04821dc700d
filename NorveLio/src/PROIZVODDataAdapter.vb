' Loads rows of the PROIZVOD table into a typed PROIZVODDataSet and writes their changes back to
' SQL Server, using the POREZ and TIPPROIZVODA tables for lookup columns and foreign-key checks.
' Each public fill, count or update call creates a fresh DataStore through InitializeMembers and
' disposes it in Cleanup. In between, it works through private helpers that all share the working
' row rowPROIZVOD and the class-level connection, command and reader fields. Reads go through a
' cache keyed by method name, key columns and paging arguments, and a cache hit skips the database
' entirely. Updates run in one transaction that checks foreign keys, optimistic concurrency and
' referencing rows, raising PROIZVODUpdating before and PROIZVODUpdated after each statement.
Option Strict Off
Option Explicit On

''' <summary>
''' Inherits MarshalByRefObject, so remote callers reach an instance by reference. Per-call state
''' lives in instance fields that the private helpers share, so the helpers rely on running inside a
''' single public call.
''' </summary>
Public Class PROIZVODDataAdapter
	Inherits MarshalByRefObject
	Implements IDataAdapter
    Implements IPROIZVODDataAdapter

    ''' <summary>
    ''' Working dataset for the current call. InitializeMembers replaces it with an empty
    ''' PROIZVODDataSet, and each fill or update method then points it at the caller's dataset so
    ''' that the helpers add rows there.
    ''' </summary>
    Public PROIZVODSet As PROIZVODDataSet
    ''' <summary>
    ''' Transaction that Update hands to GetReadWriteConnection. If it is still Nothing when
    ''' Initialize runs, it is taken from the thread's named data slot.
    ''' </summary>
    Public daCurrentTransaction As IDbTransaction
    ''' <summary>
    ''' The single row that every helper reads and writes. Fill methods first use it as a detached
    ''' carrier of the filter key and then as the row being loaded; Update's loop assigns each
    ''' changed row to it in turn.
    ''' </summary>
    Public rowPROIZVOD As PROIZVODDataSet.PROIZVODRow
    ''' <summary>
    ''' Created on the first GetFillParameters call. A Value set on its only element switches
    ''' Fill(PROIZVODDataSet) from loading the whole table to loading one key.
    ''' </summary>
    Public fillDataParameters() As System.Data.SqlClient.SqlParameter

    ''' <summary>
    ''' Must run before any helper that touches dsDefault. It resets the per-call fields and opens a
    ''' new DataStore for Configuration.ConnectionString, which Cleanup later disposes; Initialize
    ''' runs before the store is created, so the transaction slot is read first.
    ''' </summary>
    Private Sub InitializeMembers()
        PROIZVODSet = New PROIZVODDataSet
        Initialize()
        dsDefault = New Vallevan.Data.DataStore(New Vallevan.Data.SqlServerHandler, Configuration.ConnectionString)
    End Sub

    ''' <summary>
    ''' Not part of IDataAdapter; it reads and writes daCurrentTransaction directly, and Update
    ''' passes that value to the read-write connection.
    ''' </summary>
    Property Transaction() As IDbTransaction
        Get
            Transaction = daCurrentTransaction
        End Get
        Set(ByVal Value As IDbTransaction)
            daCurrentTransaction = Value
        End Set
    End Property

    ''' <summary>
    ''' Fixed at Passthrough; the setter discards its value, so assigning another action has no
    ''' effect on any fill.
    ''' </summary>
    Public Property MissingMappingAction() As System.Data.MissingMappingAction Implements IDataAdapter.MissingMappingAction
        Get
            Return System.Data.MissingMappingAction.Passthrough
        End Get
        Set(ByVal Value As System.Data.MissingMappingAction)
        End Set
    End Property

    ''' <summary>
    ''' Fixed at Ignore; the setter discards its value.
    ''' </summary>
    Public Property MissingSchemaAction() As System.Data.MissingSchemaAction Implements IDataAdapter.MissingSchemaAction
        Get
            Return System.Data.MissingSchemaAction.Ignore
        End Get
        Set(ByVal Value As System.Data.MissingSchemaAction)
        End Set
    End Property

    ' Summary:
    '     Does not support table mapping.
    Public ReadOnly Property TableMappings() As ITableMappingCollection Implements IDataAdapter.TableMappings
        Get
            ' A new empty collection is built on every read, so mappings added to the returned
            ' collection are not kept and no fill method consults them.
            Return New System.Data.Common.DataTableMappingCollection
        End Get
    End Property

    ' Summary:
    '     Does not provide fill schema capability.
    Public Overridable Function FillSchema(ByVal dataSet As DataSet, ByVal schemaType As SchemaType) As DataTable() Implements IDataAdapter.FillSchema
        ' Returns the tables already in the dataset without querying the database, and schemaType
        ' is not used. With zero tables the upper bound is -1, which VB turns into an empty array;
        ' with two tables the bound is 1 and the array holds both.
        Dim tables(dataSet.Tables.Count - 1) As DataTable
        dataSet.Tables.CopyTo(tables, 0)
        Return tables
    End Function

    Public Overridable Function GetFillParameters() As IDataParameter() Implements IDataAdapter.GetFillParameters
        ' The parameter array is built once and then reused. Its IDPROIZVOD parameter starts with
        ' no Value, which keeps Fill(PROIZVODDataSet) on the whole-table path until a caller sets
        ' one.
        If (fillDataParameters Is Nothing) Then
            Dim krIDPROIZVOD As System.Data.SqlClient.SqlParameter
            krIDPROIZVOD = New System.Data.SqlClient.SqlParameter("IDPROIZVOD", SqlDbType.Int)
            Me.fillDataParameters = New System.Data.SqlClient.SqlParameter() {krIDPROIZVOD}
        End If
        GetFillParameters = fillDataParameters
    End Function

#Region "Tablix filling"

    ''' <summary>
    ''' Takes the key from the record's IDPROIZVOD column and loads that one product. CInt throws if
    ''' the column holds DBNull, and a key with no matching row raises PROIZVODNotFoundException.
    ''' </summary>
    Public Overridable Function Fill(ByVal dataSet As PROIZVODDataSet, ByVal dataRecord As IDataRecord) As Integer
        Fill = Fill(dataSet, CInt(dataRecord.Item("IDPROIZVOD")))
    End Function

    ''' <summary>
    ''' Same as the IDataRecord overload, reading the key from the DataRow's IDPROIZVOD column.
    ''' </summary>
    Public Overridable Function Fill(ByVal dataSet As PROIZVODDataSet, ByVal dataRecord As DataRow) As Integer
        Fill = Fill(dataSet, CInt(dataRecord.Item("IDPROIZVOD")))
    End Function

    ''' <summary>
    ''' A DataSet that is not a PROIZVODDataSet is filled through a new PROIZVODDataSet and merged.
    ''' </summary>
    Public Overridable Function Fill(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Fill, IPROIZVODDataAdapter.Fill
        ' TryCast yields Nothing instead of throwing for other DataSet types, which selects the
        ' merge path below. PROIZVODSet is left pointing at whichever typed set was filled.
        PROIZVODSet = TryCast(dataSet, PROIZVODDataSet)
        If Not (PROIZVODSet Is Nothing) Then
            Fill = Fill(PROIZVODSet)
        Else
            PROIZVODSet = New PROIZVODDataSet
            Fill(PROIZVODSet)
            ' Merge copies the loaded PROIZVOD table into the caller's dataset. On this path the
            ' function's result stays at the Integer default, zero.
            dataSet.Merge(PROIZVODSet)
        End If
    End Function

    Public Overridable Function Fill(ByVal dataSet As PROIZVODDataSet) As Integer Implements IPROIZVODDataAdapter.Fill
        If Not (fillDataParameters Is Nothing) AndAlso Not (fillDataParameters(0).Value Is Nothing) Then
            ' When fill parameters exist and the Value is set, this overload loads a single product
            ' by key instead of the whole table. The Value must be a number, because it is parsed
            ' from its string form.
            Fill = Fill(dataSet, Integer.Parse(fillDataParameters(0).Value.ToString()))
        ElseIf Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "Fill", Vallevan.Caching.FillMethod.Fill, New String() {}, New Object() {}) Then
            ' Reached only on a cache miss for the whole-table key. Passing -1 as maxRows loads
            ' every row, because the row counter in LoadDataProizvod starts at 0 and never reaches
            ' -1.
            Try
                InitializeMembers()
                ' InitializeMembers has just replaced PROIZVODSet with a new empty set, so this
                ' reassignment must come after it; otherwise the rows would go into a set the
                ' caller never sees.
                PROIZVODSet = dataSet
                LoadChildProizvod(0, -1)
                ' AcceptChanges marks the loaded rows Unchanged, so a later Update does not treat
                ' them as inserts. The set is cached only after that, in its accepted state.
                dataSet.AcceptChanges()
                EnterpriseLibrary.Instance.GetCache.Add(dataSet, "Fill", Vallevan.Caching.FillMethod.Fill, New String() {}, New Object() {}, Configuration.Cache.PrettyOften)
            Finally
                ' Cleanup disposes the DataStore even when loading throws, and because the cache
                ' Add sits after the load inside the Try, a failed load is never cached.
                Cleanup()
            End Try
        End If
    End Function

    ''' <summary>
    ''' Loads one page of all products ordered by IDPROIZVOD, skipping startRow rows and keeping at
    ''' most maxRows. Both numbers are part of the cache key, so each page is cached separately.
    ''' </summary>
    Public Overridable Function FillPage(ByVal dataSet As PROIZVODDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IPROIZVODDataAdapter.FillPage
        If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillPage", Vallevan.Caching.FillMethod.FillPage, New String() {}, New Object() {}, startRow, maxRows) Then
            InitializeMembers()
            PROIZVODSet = dataSet
            Try
                LoadChildProizvod(startRow, maxRows)
                dataSet.AcceptChanges()
                EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillPage", Vallevan.Caching.FillMethod.FillPage, New String() {}, New Object() {}, startRow, maxRows, Configuration.Cache.PrettyOften)
            Finally
                Cleanup()
            End Try
        End If
    End Function

    ''' <summary>
    ''' Counts through a fresh DataStore, which is disposed in the Finally even when the query
    ''' fails.
    ''' </summary>
    Public Overridable Function GetRecordCount() As Integer Implements IPROIZVODDataAdapter.GetRecordCount
        InitializeMembers()
        Try
            Return GetInternalRecordCount()
        Finally
            Cleanup()
        End Try
    End Function

    ''' <summary>
    ''' Counts PROIZVOD rows alone, without the joins to POREZ and TIPPROIZVODA that the scans use.
    ''' A product whose lookup rows are missing is therefore counted here but is not loaded by Fill
    ''' or FillPage.
    ''' </summary>
    Private Function GetInternalRecordCount() As Integer
        Dim result As Integer
        connPROIZVODSelect2 = dsDefault.GetReadOnlyConnection
        PROIZVODSelect2 = Nothing
        Try
            cmPROIZVODSelect2 = connPROIZVODSelect2.GetCommand("SELECT COUNT(*) FROM [PROIZVOD] (NOLOCK) ", False)
            PROIZVODSelect2 = cmPROIZVODSelect2.FetchData
            ' Reads the single COUNT value from the first column; a DBNull there is reported as 0.
            If PROIZVODSelect2.IsDBNull(0) Then
                result = 0
            Else
                result = PROIZVODSelect2.GetInt32(0)
            End If
        Finally
            ' The reader is still Nothing if GetCommand or FetchData threw, hence the check before
            ' Close. CloseConnection runs in every case.
            If Not PROIZVODSelect2 Is Nothing Then PROIZVODSelect2.Close()
            dsDefault.CloseConnection(connPROIZVODSelect2)
        End Try
        GetInternalRecordCount = result
    End Function


    ''' <summary>
    ''' Returns True when the product was served from the cache or found in the database, and False
    ''' when the key has no row. Only a found row is cached, so a missing key is looked up again on
    ''' the next call.
    ''' </summary>
    Public Overridable Function FillByIDPROIZVOD(ByVal dataSet As PROIZVODDataSet, ByVal iDPROIZVOD As Integer) As Boolean Implements IPROIZVODDataAdapter.FillByIDPROIZVOD
        If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillByIDPROIZVOD", Vallevan.Caching.FillMethod.FillByPrimaryKey, New String() {"IDPROIZVOD"}, New Object() {iDPROIZVOD}) Then
            'delegate data load to PROIZVODSet with given parameters
            InitializeMembers()
            PROIZVODSet = dataSet
            ' This new row is detached from the table and only carries the key into
            ' GetByPrimaryKey. GetByPrimaryKey overwrites its fields on a hit, and
            ' LoadTableProizvod then adds it to the table.
            rowPROIZVOD = PROIZVODSet.PROIZVOD.NewPROIZVODRow
            rowPROIZVOD.IDPROIZVOD = iDPROIZVOD
            Try
                LoadTableProizvod()
                dataSet.AcceptChanges()
                ' GetByPrimaryKey set RcdFound16 to 1 for a hit and 0 for a miss.
                If (RcdFound16 <> 0) Then
                    EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillByIDPROIZVOD", Vallevan.Caching.FillMethod.FillByPrimaryKey, New String() {"IDPROIZVOD"}, New Object() {iDPROIZVOD}, Configuration.Cache.PrettyOften)
                End If
            Finally
                Cleanup()
            End Try
            If RcdFound16 = 0 Then
                Return False
            End If
        End If
        Return True
    End Function
    ''' <summary>
    ''' Wraps FillByIDPROIZVOD and turns a miss into PROIZVODNotFoundException, with the message
    ''' formatted from the "inex" resource and the table name. On success the result is the Integer
    ''' default, zero.
    ''' </summary>
    Public Overridable Function Fill(ByVal dataSet As PROIZVODDataSet, ByVal iDPROIZVOD As Integer) As Integer Implements IPROIZVODDataAdapter.Fill
        If Not FillByIDPROIZVOD(dataSet, iDPROIZVOD) Then
            Throw New PROIZVODNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "PROIZVOD"))
        End If
    End Function
    ''' <summary>
    ''' Loads every product whose IDPOREZ matches, ordered by IDPROIZVOD. The filter value reaches
    ''' ScanByIDPOREZ through the detached rowPROIZVOD, which then becomes the first loaded row.
    ''' Returns 0 whether or not rows were found, and an empty result is cached like any other.
    ''' </summary>
    Public Overridable Function FillByIDPOREZ(ByVal dataSet As PROIZVODDataSet, ByVal iDPOREZ As Integer) As Integer Implements IPROIZVODDataAdapter.FillByIDPOREZ
       If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillByIDPOREZ", Vallevan.Caching.FillMethod.FillBy, New String() {"IDPOREZ"}, New Object() {iDPOREZ}) Then
            'delegate data load to PROIZVODSet with given parameters
            InitializeMembers()
            PROIZVODSet = dataSet
            rowPROIZVOD = PROIZVODSet.PROIZVOD.NewPROIZVODRow
            ' Must be set before LoadByIDPOREZ, because ScanByIDPOREZ reads its parameter value
            ' from this row rather than from an argument.
            rowPROIZVOD.IDPOREZ = iDPOREZ
            Try
                LoadByIDPOREZ(0, -1)
                dataSet.AcceptChanges()
                EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillByIDPOREZ", Vallevan.Caching.FillMethod.FillBy, New String() {"IDPOREZ"}, New Object() {iDPOREZ}, Configuration.Cache.PrettyOften)
            Finally
                Cleanup()
            End Try
        End If
       Return 0
    End Function
   ''' <summary>
   ''' Paged form of FillByIDPOREZ; startRow and maxRows go both into the SQL built by ScanByIDPOREZ
   ''' and into the cache key. For startRow 20 and maxRows 10, the matching products ranked 21 to 30
   ''' by IDPROIZVOD are loaded.
   ''' </summary>
   Public Overridable Function FillPageByIDPOREZ(ByVal dataSet As PROIZVODDataSet, ByVal iDPOREZ As Integer, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IPROIZVODDataAdapter.FillPageByIDPOREZ
        If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillPageByIDPOREZ", Vallevan.Caching.FillMethod.FillPageBy, New String() {"IDPOREZ"}, New Object() {iDPOREZ}, startRow, maxRows) Then
            'delegate data load to PROIZVODSet with given parameters
            InitializeMembers()
            PROIZVODSet = dataSet
            rowPROIZVOD = PROIZVODSet.PROIZVOD.NewPROIZVODRow
            rowPROIZVOD.IDPOREZ = iDPOREZ
            Try
                LoadByIDPOREZ(startRow, maxRows)
                dataSet.AcceptChanges()
                EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillPageByIDPOREZ", Vallevan.Caching.FillMethod.FillPageBy, New String() {"IDPOREZ"}, New Object() {iDPOREZ}, startRow, maxRows, Configuration.Cache.PrettyOften)
            Finally
                Cleanup()
            End Try
        End If
        Return 0
    End Function
    ''' <summary>
    ''' Counts by IDPOREZ through a fresh DataStore, which is disposed afterwards.
    ''' </summary>
    Public Overridable Function GetRecordCountByIDPOREZ(ByVal iDPOREZ As Integer) As Integer Implements IPROIZVODDataAdapter.GetRecordCountByIDPOREZ
        InitializeMembers()
        Try
            Return GetInternalRecordCountByIDPOREZ(iDPOREZ)
        Finally
            Cleanup()
        End Try
    End Function

    ''' <summary>
    ''' Shares the Select1 connection, command and reader fields with the IDTIPPROIZVODA count. Like
    ''' the plain count, it does not join the lookup tables.
    ''' </summary>
    Private Function GetInternalRecordCountByIDPOREZ(ByVal iDPOREZ As Integer) As Integer
        Dim result As Integer
        connPROIZVODSelect1 = dsDefault.GetReadOnlyConnection
        PROIZVODSelect1 = Nothing
        Try
            cmPROIZVODSelect1 = connPROIZVODSelect1.GetCommand("SELECT COUNT(*) FROM [PROIZVOD] (NOLOCK) WHERE [IDPOREZ] = @IDPOREZ ", False)
            ' The parameter is added only when the command has none, so a command returned with
            ' its parameter already present does not get a second one. SetParameter then fills it
            ' by position 0.
            If cmPROIZVODSelect1.IDbCommand.Parameters.Count = 0 Then
                cmPROIZVODSelect1.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDPOREZ", SqlDbType.Int))
            End If
            cmPROIZVODSelect1.SetParameter(0, iDPOREZ)
            PROIZVODSelect1 = cmPROIZVODSelect1.FetchData
            If PROIZVODSelect1.IsDBNull(0) Then
                result = 0
            Else
                result = PROIZVODSelect1.GetInt32(0)
            End If
        Finally
            If Not PROIZVODSelect1 Is Nothing Then PROIZVODSelect1.Close()
            dsDefault.CloseConnection(connPROIZVODSelect1)
        End Try
        GetInternalRecordCountByIDPOREZ = result
    End Function

    ''' <summary>
    ''' Same as FillByIDPOREZ but filtered on IDTIPPROIZVODA through ScanByIDTIPPROIZVODA, and it
    ''' returns 0 in every case.
    ''' </summary>
    Public Overridable Function FillByIDTIPPROIZVODA(ByVal dataSet As PROIZVODDataSet, ByVal iDTIPPROIZVODA As Integer) As Integer Implements IPROIZVODDataAdapter.FillByIDTIPPROIZVODA
        If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillByIDTIPPROIZVODA", Vallevan.Caching.FillMethod.FillBy, New String() {"IDTIPPROIZVODA"}, New Object() {iDTIPPROIZVODA}) Then
            'delegate data load to PROIZVODSet with given parameters
            InitializeMembers()
            PROIZVODSet = dataSet
            rowPROIZVOD = PROIZVODSet.PROIZVOD.NewPROIZVODRow
            rowPROIZVOD.IDTIPPROIZVODA = iDTIPPROIZVODA
            Try
                LoadByIDTIPPROIZVODA(0, -1)
                dataSet.AcceptChanges()
                EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillByIDTIPPROIZVODA", Vallevan.Caching.FillMethod.FillBy, New String() {"IDTIPPROIZVODA"}, New Object() {iDTIPPROIZVODA}, Configuration.Cache.PrettyOften)
            Finally
                Cleanup()
            End Try
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Paged form of FillByIDTIPPROIZVODA. A maxRows below zero means no page limit, as in the
    ''' other paged fills, since the scan drops TOP and the load counter never reaches a negative
    ''' value.
    ''' </summary>
    Public Overridable Function FillPageByIDTIPPROIZVODA(ByVal dataSet As PROIZVODDataSet, ByVal iDTIPPROIZVODA As Integer, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IPROIZVODDataAdapter.FillPageByIDTIPPROIZVODA
        If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillPageByIDTIPPROIZVODA", Vallevan.Caching.FillMethod.FillPageBy, New String() {"IDTIPPROIZVODA"}, New Object() {iDTIPPROIZVODA}, startRow, maxRows) Then
            'delegate data load to PROIZVODSet with given parameters
            InitializeMembers()
            PROIZVODSet = dataSet
            rowPROIZVOD = PROIZVODSet.PROIZVOD.NewPROIZVODRow
            rowPROIZVOD.IDTIPPROIZVODA = iDTIPPROIZVODA
            Try
                LoadByIDTIPPROIZVODA(startRow, maxRows)
                dataSet.AcceptChanges()
                EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillPageByIDTIPPROIZVODA", Vallevan.Caching.FillMethod.FillPageBy, New String() {"IDTIPPROIZVODA"}, New Object() {iDTIPPROIZVODA}, startRow, maxRows, Configuration.Cache.PrettyOften)
            Finally
                Cleanup()
            End Try
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Counts by IDTIPPROIZVODA through a fresh DataStore.
    ''' </summary>
    Public Overridable Function GetRecordCountByIDTIPPROIZVODA(ByVal iDTIPPROIZVODA As Integer) As Integer Implements IPROIZVODDataAdapter.GetRecordCountByIDTIPPROIZVODA
        InitializeMembers()
        Try
            Return GetInternalRecordCountByIDTIPPROIZVODA(iDTIPPROIZVODA)
        Finally
            Cleanup()
        End Try
    End Function

    ''' <summary>
    ''' Same shape as the IDPOREZ count, with the IDTIPPROIZVODA filter bound at position 0.
    ''' </summary>
    Private Function GetInternalRecordCountByIDTIPPROIZVODA(ByVal iDTIPPROIZVODA As Integer) As Integer
        Dim result As Integer
        connPROIZVODSelect1 = dsDefault.GetReadOnlyConnection
        PROIZVODSelect1 = Nothing
        Try
            cmPROIZVODSelect1 = connPROIZVODSelect1.GetCommand("SELECT COUNT(*) FROM [PROIZVOD] (NOLOCK) WHERE [IDTIPPROIZVODA] = @IDTIPPROIZVODA ", False)
            If cmPROIZVODSelect1.IDbCommand.Parameters.Count = 0 Then
                cmPROIZVODSelect1.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDTIPPROIZVODA", SqlDbType.Int))
            End If
            cmPROIZVODSelect1.SetParameter(0, iDTIPPROIZVODA)
            PROIZVODSelect1 = cmPROIZVODSelect1.FetchData
            If PROIZVODSelect1.IsDBNull(0) Then
                result = 0
            Else
                result = PROIZVODSelect1.GetInt32(0)
            End If
        Finally
            If Not PROIZVODSelect1 Is Nothing Then PROIZVODSelect1.Close()
            dsDefault.CloseConnection(connPROIZVODSelect1)
        End Try
        GetInternalRecordCountByIDTIPPROIZVODA = result
    End Function

#End Region

#Region "Tablix updating"

    ''' <summary>
    ''' Saves every changed PROIZVOD row in one read-write transaction: Added rows are inserted,
    ''' Deleted rows are deleted and the others are updated. Any exception rolls back all statements
    ''' and is rethrown, leaving the dataset's row states unaccepted. On success the cache is
    ''' refreshed and AcceptChanges runs.
    ''' </summary>
    Public Overridable Function Update(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Update, IPROIZVODDataAdapter.Update
        InitializeMembers()
        ' CType throws InvalidCastException for a DataSet of another type, so only a Nothing
        ' argument reaches the ArgumentException branch.
        PROIZVODSet = CType(dataSet, PROIZVODDataSet)
        If Not (PROIZVODSet Is Nothing) Then
            ' The current transaction, taken from the property or from the thread slot, is handed
            ' to the connection before BeginTransaction.
            connDefault = dsDefault.GetReadWriteConnection(Me.daCurrentTransaction)
            Try
                connDefault.BeginTransaction()
                ' The loop variable is the rowPROIZVOD field itself, so each helper below sees the
                ' row being saved. Rows that IsRowChanged rejects are skipped.
                For Each rowPROIZVOD In PROIZVODSet.PROIZVOD
                    If Vallevan.Data.Helpers.IsRowChanged(rowPROIZVOD) Then
                        ' Must run first, because it sets Gx_mode, the original values used by the
                        ' concurrency check, and _Gxremove, which selects the Delete branch.
                        ReadRowProizvod()
                        'handles any changes in the data to be saved in PROIZVOD
                        If (rowPROIZVOD.RowState = DataRowState.Added) Then
                            InsertProizvod()
                        ElseIf _Gxremove Then
                            Delete()
                        Else
                            UpdateProizvod()
                        End If
                    End If
                Next
                ' Commit comes before the cache update and AcceptChanges, so a commit failure goes
                ' to the rollback and leaves both the cache and the row states untouched.
                connDefault.Commit()
                EnterpriseLibrary.Instance.GetCache.Update(PROIZVODSet, Configuration.Cache.PrettyOften)
                dataSet.AcceptChanges()
            Catch e As Exception
                connDefault.Rollback()
                Throw e
            Finally
                Cleanup()
            End Try
        Else
            ' The "nulldset" resource supplies the message.
            Throw New System.ArgumentException(resourceManager.GetString("nulldset"))
        End If
    End Function
#End Region

#Region "Internal row management"

    ''' <summary>
    ''' Adds the key-carrying row to the table only when GetByPrimaryKey found it; on a miss the row
    ''' stays detached and the table is unchanged.
    ''' </summary>
    Private Sub LoadTableProizvod()
        GetByPrimaryKey()
        If (RcdFound16 = 1) Then
            AddRowProizvod()
        End If
    End Sub
    Private Sub LoadRowProizvod()
        AddRowProizvod()
    End Sub

    ''' <summary>
    ''' Captures, for the row about to be saved, the mode derived from its RowState and the original
    ''' values of the five stored columns. Added rows have no original version, so their current
    ''' values are taken instead. CheckOptimisticConcurrencyProizvod later compares these values
    ''' with the database row.
    ''' </summary>
    Private Sub ReadRowProizvod()
        Gx_mode = Vallevan.Utils.Mode.FromRowState(rowPROIZVOD.RowState)
        If (rowPROIZVOD.RowState <> DataRowState.Added) Then
            m__NAZIVPROIZVODOriginal = rowPROIZVOD.Item("NAZIVPROIZVOD", DataRowVersion.Original)
            m__CIJENAOriginal = rowPROIZVOD.Item("CIJENA", DataRowVersion.Original)
            m__NABAVNAOriginal = rowPROIZVOD.Item("NABAVNA", DataRowVersion.Original)
            m__IDPOREZOriginal = rowPROIZVOD.Item("IDPOREZ", DataRowVersion.Original)
            m__IDTIPPROIZVODAOriginal = rowPROIZVOD.Item("IDTIPPROIZVODA", DataRowVersion.Original)
        Else
            m__NAZIVPROIZVODOriginal = rowPROIZVOD.Item("NAZIVPROIZVOD")
            m__CIJENAOriginal = rowPROIZVOD.Item("CIJENA")
            m__NABAVNAOriginal = rowPROIZVOD.Item("NABAVNA")
            m__IDPOREZOriginal = rowPROIZVOD.Item("IDPOREZ")
            m__IDTIPPROIZVODAOriginal = rowPROIZVOD.Item("IDTIPPROIZVODA")
        End If
        ' ADO.NET does not allow reading the current values of a Deleted row. For deletes,
        ' rowPROIZVOD is therefore replaced with the row returned by CloneOriginalDataRow, and the
        ' delete steps read IDPROIZVOD and the lookup keys from it.
        _Gxremove = (rowPROIZVOD.RowState = DataRowState.Deleted)
        If _Gxremove Then
            rowPROIZVOD = CType(Vallevan.Utils.DataSetUtil.CloneOriginalDataRow(rowPROIZVOD), PROIZVODDataSet.PROIZVODRow)
        End If
    End Sub
    ''' <summary>
    ''' Fills the display columns NAZIVPOREZ, STOPA and TIPPROIZVODANAZIV from the lookup tables for
    ''' the loaded row. A missing lookup row just leaves those columns as they were, unlike
    ''' CheckExtendedTableProizvod, which throws. Each lookup uses its own read-only connection,
    ''' closed before the next one opens.
    ''' </summary>
    Private Sub LoadProizvod()
        Dim connPorez As Vallevan.Data.ReadOnlyConnection
        Dim cmPorez As Vallevan.Data.ReadOnlyCommand
        Dim PorezReader, TipProizvodaReader As IDataReader
        Dim connTipProizvoda As Vallevan.Data.ReadOnlyConnection
        Dim cmTipProizvoda As Vallevan.Data.ReadOnlyCommand
        connPorez = dsDefault.GetReadOnlyConnection()
        cmPorez = connPorez.GetCommand("SELECT [NAZIVPOREZ], [STOPA] FROM [POREZ] (NOLOCK) WHERE [IDPOREZ] = @IDPOREZ ", False)
        If (cmPorez.IDbCommand.Parameters.Count = 0) Then
            cmPorez.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDPOREZ", SqlDbType.Int))
        End If
        cmPorez.SetParameter(0, rowPROIZVOD.Item("IDPOREZ"))
        PorezReader = cmPorez.FetchData()
        If cmPorez.HasMoreRows Then
            rowPROIZVOD.Item("NAZIVPOREZ") = dsDefault.Db.GetString(PorezReader, 0)
            rowPROIZVOD.Item("STOPA") = dsDefault.Db.GetDecimal(PorezReader, 1)
        End If
        PorezReader.Close()
        dsDefault.CloseConnection(connPorez)

        connTipProizvoda = dsDefault.GetReadOnlyConnection()
        cmTipProizvoda = connTipProizvoda.GetCommand("SELECT [TIPPROIZVODANAZIV] FROM [TIPPROIZVODA] (NOLOCK) WHERE [IDTIPPROIZVODA] = @IDTIPPROIZVODA ", False)
        If (cmTipProizvoda.IDbCommand.Parameters.Count = 0) Then
            cmTipProizvoda.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDTIPPROIZVODA", SqlDbType.Int))
        End If
        cmTipProizvoda.SetParameter(0, rowPROIZVOD.Item("IDTIPPROIZVODA"))
        TipProizvodaReader = cmTipProizvoda.FetchData()
        If cmTipProizvoda.HasMoreRows Then
            rowPROIZVOD.Item("TIPPROIZVODANAZIV") = dsDefault.Db.GetString(TipProizvodaReader, 0)
        End If
        TipProizvodaReader.Close()
        dsDefault.CloseConnection(connTipProizvoda)

    End Sub
    ''' <summary>
    ''' Validates both foreign keys of the row being saved and, as a side effect, fills its lookup
    ''' columns. A missing POREZ row throws POREZForeignKeyNotFoundException and a missing
    ''' TIPPROIZVODA row throws TIPPROIZVODAForeignKeyNotFoundException, each after closing its
    ''' reader and connection. POREZ is checked first, so a row missing both reports POREZ.
    ''' </summary>
    Private Sub CheckExtendedTableProizvod()
        Dim connPorez As Vallevan.Data.ReadOnlyConnection
        Dim cmPorez As Vallevan.Data.ReadOnlyCommand
        Dim PorezReader, TipProizvodaReader As IDataReader
        Dim connTipProizvoda As Vallevan.Data.ReadOnlyConnection
        Dim cmTipProizvoda As Vallevan.Data.ReadOnlyCommand
        ' These lookups use read-only connections of their own rather than connDefault.
        connPorez = dsDefault.GetReadOnlyConnection()
        cmPorez = connPorez.GetCommand("SELECT [NAZIVPOREZ], [STOPA] FROM [POREZ] (NOLOCK) WHERE [IDPOREZ] = @IDPOREZ ", False)
        If (cmPorez.IDbCommand.Parameters.Count = 0) Then
            cmPorez.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDPOREZ", SqlDbType.Int))
        End If
        cmPorez.SetParameter(0, rowPROIZVOD.Item("IDPOREZ"))
        PorezReader = cmPorez.FetchData()
        If Not cmPorez.HasMoreRows Then
            PorezReader.Close()
            dsDefault.CloseConnection(connPorez)
            Throw New POREZForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "POREZ"))
        End If
        rowPROIZVOD.Item("NAZIVPOREZ") = dsDefault.Db.GetString(PorezReader, 0)
        rowPROIZVOD.Item("STOPA") = dsDefault.Db.GetDecimal(PorezReader, 1)
        PorezReader.Close()
        dsDefault.CloseConnection(connPorez)

        connTipProizvoda = dsDefault.GetReadOnlyConnection()
        cmTipProizvoda = connTipProizvoda.GetCommand("SELECT [TIPPROIZVODANAZIV] FROM [TIPPROIZVODA] (NOLOCK) WHERE [IDTIPPROIZVODA] = @IDTIPPROIZVODA ", False)
        If (cmTipProizvoda.IDbCommand.Parameters.Count = 0) Then
            cmTipProizvoda.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDTIPPROIZVODA", SqlDbType.Int))
        End If
        cmTipProizvoda.SetParameter(0, rowPROIZVOD.Item("IDTIPPROIZVODA"))
        TipProizvodaReader = cmTipProizvoda.FetchData()
        If Not cmTipProizvoda.HasMoreRows Then
            TipProizvodaReader.Close()
            dsDefault.CloseConnection(connTipProizvoda)
            Throw New TIPPROIZVODAForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "TIPPROIZVODA"))
        End If
        rowPROIZVOD.Item("TIPPROIZVODANAZIV") = dsDefault.Db.GetString(TipProizvodaReader, 0)
        TipProizvodaReader.Close()
        dsDefault.CloseConnection(connTipProizvoda)
    End Sub
    ''' <summary>
    ''' Reads one product by the IDPROIZVOD held in rowPROIZVOD and overwrites that row's fields
    ''' with the database values. It sets RcdFound16 to 1 on a hit and 0 on a miss, and right-trims
    ''' NAZIVPROIZVOD as it reads it.
    ''' </summary>
    Private Sub GetByPrimaryKey()
        Dim connPROIZVODSelect4 As Vallevan.Data.ReadOnlyConnection
        Dim cmPROIZVODSelect4 As Vallevan.Data.ReadOnlyCommand
        Dim PROIZVODSelect4 As IDataReader
        connPROIZVODSelect4 = dsDefault.GetReadOnlyConnection
        cmPROIZVODSelect4 = connPROIZVODSelect4.GetCommand("SELECT [IDPROIZVOD], [NAZIVPROIZVOD], [CIJENA], [NABAVNA], [IDPOREZ], [IDTIPPROIZVODA] FROM [PROIZVOD] (NOLOCK) WHERE [IDPROIZVOD] = @IDPROIZVOD ", False)
        If cmPROIZVODSelect4.IDbCommand.Parameters.Count = 0 Then
            cmPROIZVODSelect4.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDPROIZVOD", SqlDbType.Int))
        End If
        cmPROIZVODSelect4.SetParameter(0, rowPROIZVOD.Item("IDPROIZVOD"))
        PROIZVODSelect4 = cmPROIZVODSelect4.FetchData
        If (cmPROIZVODSelect4.HasMoreRows) Then
            RcdFound16 = 1
            rowPROIZVOD.Item("IDPROIZVOD") = dsDefault.Db.GetInt32(PROIZVODSelect4, 0)
            rowPROIZVOD.Item("NAZIVPROIZVOD") = Vallevan.Utils.StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(PROIZVODSelect4, 1))
            rowPROIZVOD.Item("CIJENA") = dsDefault.Db.GetDecimal(PROIZVODSelect4, 2)
            rowPROIZVOD.Item("NABAVNA") = dsDefault.Db.GetDecimal(PROIZVODSelect4, 3)
            rowPROIZVOD.Item("IDPOREZ") = dsDefault.Db.GetInt32(PROIZVODSelect4, 4)
            rowPROIZVOD.Item("IDTIPPROIZVODA") = dsDefault.Db.GetInt32(PROIZVODSelect4, 5)
            ' Gx_mode is saved, forced to Select around LoadProizvod, then restored, so the
            ' caller's mode survives the lookup.
            sMode16 = Gx_mode
            Gx_mode = StatementType.Select
            LoadProizvod()
            Gx_mode = sMode16
        Else
            RcdFound16 = 0
        End If
        PROIZVODSelect4.Close()
        dsDefault.CloseConnection(connPROIZVODSelect4)
    End Sub
    ''' <summary>
    ''' Guards updates and deletes by rereading the stored row with UPDLOCK on the transaction's
    ''' connection, so SQL Server holds an update lock on it until the transaction ends. It then
    ''' compares that row with the originals captured by ReadRowProizvod. When Gx_mode is Insert the
    ''' check is skipped.
    ''' </summary>
    Private Sub CheckOptimisticConcurrencyProizvod()
        Dim conn As Vallevan.Data.ReadWriteCommand
        Dim currReader As IDataReader
        If Gx_mode <> StatementType.Insert Then
            conn = connDefault.GetCommand("SELECT [IDPROIZVOD], [NAZIVPROIZVOD], [CIJENA], [NABAVNA], [IDPOREZ], [IDTIPPROIZVODA] FROM [PROIZVOD] (UPDLOCK) WHERE [IDPROIZVOD] = @IDPROIZVOD ", False)
            If conn.IDbCommand.Parameters.Count = 0 Then
                conn.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDPROIZVOD", SqlDbType.Int))
            End If
            conn.SetParameter(0, rowPROIZVOD.Item("IDPROIZVOD"))
            currReader = conn.FetchData()
            ' A lock reported by the command becomes PROIZVODDataLockedException, with the message
            ' from the "lock" resource.
            If (conn.Locked) Then
                currReader.Close()
                Throw New PROIZVODDataLockedException(String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "PROIZVOD"))
            End If
            ' A vanished row or any differing column raises PROIZVODDataChangedException. For
            ' example, if the row was loaded with CIJENA 10 and another session saved 12,
            ' m__CIJENAOriginal.Equals(12) is False and the save stops. The name is compared after
            ' right-trimming the stored value.
            If Not conn.HasMoreRows OrElse Not (Vallevan.Utils.StringUtil.ObjectStringEquals(m__NAZIVPROIZVODOriginal, Vallevan.Utils.StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(currReader, 1))) AndAlso m__CIJENAOriginal.Equals(dsDefault.Db.GetDecimal(currReader, 2)) AndAlso m__NABAVNAOriginal.Equals(dsDefault.Db.GetDecimal(currReader, 3)) AndAlso m__IDPOREZOriginal.Equals(dsDefault.Db.GetInt32(currReader, 4)) AndAlso m__IDTIPPROIZVODAOriginal.Equals(dsDefault.Db.GetInt32(currReader, 5))) Then
                currReader.Close()
                Throw New PROIZVODDataChangedException(String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "PROIZVOD"))
            End If
            currReader.Close()
        End If
        Return
    End Sub
    ''' <summary>
    ''' The order matters. Foreign keys are checked and lookup columns filled, the concurrency check
    ''' runs (skipped in Insert mode), and PROIZVODUpdating is raised so handlers see the row before
    ''' it is written; only then is the INSERT executed. The key comes from the row, not from the
    ''' database.
    ''' </summary>
    Private Sub InsertProizvod()
        Dim cmPROIZVODInsert2 As Vallevan.Data.ReadWriteCommand
        CheckExtendedTableProizvod()
        CheckOptimisticConcurrencyProizvod()
        AfterConfirmProizvod()
        cmPROIZVODInsert2 = connDefault.GetCommand("INSERT INTO [PROIZVOD] ([IDPROIZVOD], [NAZIVPROIZVOD], [CIJENA], [NABAVNA], [IDPOREZ], [IDTIPPROIZVODA]) VALUES (@IDPROIZVOD, @NAZIVPROIZVOD, @CIJENA, @NABAVNA, @IDPOREZ, @IDTIPPROIZVODA)", False)
        ' Parameters are added in the order that SetParameter indexes them below, so adding or
        ' reordering columns means changing both lists together.
        If (cmPROIZVODInsert2.IDbCommand.Parameters.Count = 0) Then
            cmPROIZVODInsert2.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDPROIZVOD", SqlDbType.Int))
            cmPROIZVODInsert2.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@NAZIVPROIZVOD", SqlDbType.NVarChar, 150))
            cmPROIZVODInsert2.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@CIJENA", SqlDbType.Decimal))
            cmPROIZVODInsert2.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@NABAVNA", SqlDbType.Decimal))
            cmPROIZVODInsert2.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDPOREZ", SqlDbType.Int))
            cmPROIZVODInsert2.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDTIPPROIZVODA", SqlDbType.Int))
        End If
        cmPROIZVODInsert2.SetParameter(0, rowPROIZVOD.Item("IDPROIZVOD"))
        cmPROIZVODInsert2.SetParameter(1, Vallevan.Utils.StringUtil.ObjectStringRightTrim(rowPROIZVOD.Item("NAZIVPROIZVOD")))
        cmPROIZVODInsert2.SetParameter(2, rowPROIZVOD.Item("CIJENA"))
        cmPROIZVODInsert2.SetParameter(3, rowPROIZVOD.Item("NABAVNA"))
        cmPROIZVODInsert2.SetParameter(4, rowPROIZVOD.Item("IDPOREZ"))
        cmPROIZVODInsert2.SetParameter(5, rowPROIZVOD.Item("IDTIPPROIZVODA"))
        cmPROIZVODInsert2.ExecuteStmt()
        ' A duplicate IDPROIZVOD is reported through DupKey and turned into
        ' PROIZVODDuplicateKeyException, which rolls back the whole Update. PROIZVODUpdated is
        ' raised only for a successful insert.
        If cmPROIZVODInsert2.DupKey Then
            Throw New PROIZVODDuplicateKeyException(resourceManager.GetString("noupdate"))
        Else
            OnPROIZVODUpdated(New PROIZVODEventArgs(rowPROIZVOD, StatementType.Insert))
        End If
        EndLevelProizvod()
        Return
    End Sub

    ''' <summary>
    ''' Runs the same checks in the same event order as InsertProizvod, then an UPDATE of the five
    ''' non-key columns matched on IDPROIZVOD.
    ''' </summary>
    Private Sub UpdateProizvod()
        Dim cmPROIZVODUpdate2 As Vallevan.Data.ReadWriteCommand
        CheckExtendedTableProizvod()
        CheckOptimisticConcurrencyProizvod()
        AfterConfirmProizvod()
        cmPROIZVODUpdate2 = connDefault.GetCommand("UPDATE [PROIZVOD] SET [NAZIVPROIZVOD]=@NAZIVPROIZVOD, [CIJENA]=@CIJENA, [NABAVNA]=@NABAVNA, [IDPOREZ]=@IDPOREZ, [IDTIPPROIZVODA]=@IDTIPPROIZVODA  WHERE [IDPROIZVOD] = @IDPROIZVOD", False)
        ' SetParameter works by position, so index 5 here is @IDPROIZVOD; keep the Add order and
        ' the index order in step.
        If (cmPROIZVODUpdate2.IDbCommand.Parameters.Count = 0) Then
            cmPROIZVODUpdate2.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@NAZIVPROIZVOD", SqlDbType.NVarChar, 150))
            cmPROIZVODUpdate2.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@CIJENA", SqlDbType.Decimal))
            cmPROIZVODUpdate2.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@NABAVNA", SqlDbType.Decimal))
            cmPROIZVODUpdate2.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDPOREZ", SqlDbType.Int))
            cmPROIZVODUpdate2.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDTIPPROIZVODA", SqlDbType.Int))
            cmPROIZVODUpdate2.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDPROIZVOD", SqlDbType.Int))
        End If
        cmPROIZVODUpdate2.SetParameter(0, Vallevan.Utils.StringUtil.ObjectStringRightTrim(rowPROIZVOD.Item("NAZIVPROIZVOD")))
        cmPROIZVODUpdate2.SetParameter(1, rowPROIZVOD.Item("CIJENA"))
        cmPROIZVODUpdate2.SetParameter(2, rowPROIZVOD.Item("NABAVNA"))
        cmPROIZVODUpdate2.SetParameter(3, rowPROIZVOD.Item("IDPOREZ"))
        cmPROIZVODUpdate2.SetParameter(4, rowPROIZVOD.Item("IDTIPPROIZVODA"))
        cmPROIZVODUpdate2.SetParameter(5, rowPROIZVOD.Item("IDPROIZVOD"))
        cmPROIZVODUpdate2.ExecuteStmt()
        OnPROIZVODUpdated(New PROIZVODEventArgs(rowPROIZVOD, StatementType.Update))
        EndLevelProizvod()
        Return
    End Sub

    ''' <summary>
    ''' Gx_mode is forced to Delete before the concurrency check so that the check runs.
    ''' OnDeleteControlsProizvod then fills the lookup columns, and PROIZVODUpdating is raised
    ''' before the DELETE.
    ''' </summary>
    Private Sub Delete()
        Dim cmPROIZVODDelete2 As Vallevan.Data.ReadWriteCommand
        Gx_mode = StatementType.Delete
        CheckOptimisticConcurrencyProizvod()
        OnDeleteControlsProizvod()
        AfterConfirmProizvod()
        cmPROIZVODDelete2 = connDefault.GetCommand("DELETE FROM [PROIZVOD]  WHERE [IDPROIZVOD] = @IDPROIZVOD", False)
        If cmPROIZVODDelete2.IDbCommand.Parameters.Count = 0 Then
            cmPROIZVODDelete2.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDPROIZVOD", SqlDbType.Int))
        End If
        ' After the DELETE, a reported foreign-key error sends control to
        ' CheckDeleteErrorsProizvod, which names the referencing table through its exception.
        cmPROIZVODDelete2.ErrorMask = Vallevan.Data.ErrorMask.FKError
        cmPROIZVODDelete2.SetParameter(0, rowPROIZVOD.Item("IDPROIZVOD"))
        cmPROIZVODDelete2.ExecuteStmt()
        If (cmPROIZVODDelete2.ForeignKeyError) Then
            CheckDeleteErrorsProizvod()
        End If
        OnPROIZVODUpdated(New PROIZVODEventArgs(rowPROIZVOD, StatementType.Delete))
        ' Delete is called on rowPROIZVOD; for rows coming from Update, that is the row returned
        ' by CloneOriginalDataRow in ReadRowProizvod.
        rowPROIZVOD.Delete()
        sMode16 = Gx_mode
        Gx_mode = StatementType.Delete
        EndLevelProizvod()
        Gx_mode = sMode16
        Return
    End Sub

    ''' <summary>
    ''' Refreshes NAZIVPOREZ, STOPA and TIPPROIZVODANAZIV on the row being deleted so that
    ''' PROIZVODUpdating handlers see them. A missing lookup row leaves its columns unchanged and
    ''' raises nothing.
    ''' </summary>
    Private Sub OnDeleteControlsProizvod()
        Dim connPorez As Vallevan.Data.ReadOnlyConnection
        Dim cmPorez As Vallevan.Data.ReadOnlyCommand
        Dim PorezReader, TipProizvodaReader As IDataReader
        Dim connTipProizvoda As Vallevan.Data.ReadOnlyConnection
        Dim cmTipProizvoda As Vallevan.Data.ReadOnlyCommand
        connPorez = dsDefault.GetReadOnlyConnection()
        cmPorez = connPorez.GetCommand("SELECT [NAZIVPOREZ], [STOPA] FROM [POREZ] (NOLOCK) WHERE [IDPOREZ] = @IDPOREZ ", False)
        If (cmPorez.IDbCommand.Parameters.Count = 0) Then
            cmPorez.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDPOREZ", SqlDbType.Int))
        End If
        cmPorez.SetParameter(0, rowPROIZVOD.Item("IDPOREZ"))
        PorezReader = cmPorez.FetchData()
        If (cmPorez.HasMoreRows) Then
            rowPROIZVOD.Item("NAZIVPOREZ") = dsDefault.Db.GetString(PorezReader, 0)
            rowPROIZVOD.Item("STOPA") = dsDefault.Db.GetDecimal(PorezReader, 1)
        End If
        PorezReader.Close()
        dsDefault.CloseConnection(connPorez)

        connTipProizvoda = dsDefault.GetReadOnlyConnection()
        cmTipProizvoda = connTipProizvoda.GetCommand("SELECT [TIPPROIZVODANAZIV] FROM [TIPPROIZVODA] (NOLOCK) WHERE [IDTIPPROIZVODA] = @IDTIPPROIZVODA ", False)
        If (cmTipProizvoda.IDbCommand.Parameters.Count = 0) Then
            cmTipProizvoda.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDTIPPROIZVODA", SqlDbType.Int))
        End If
        cmTipProizvoda.SetParameter(0, rowPROIZVOD.Item("IDTIPPROIZVODA"))
        TipProizvodaReader = cmTipProizvoda.FetchData()
        If (cmTipProizvoda.HasMoreRows) Then
            rowPROIZVOD.Item("TIPPROIZVODANAZIV") = dsDefault.Db.GetString(TipProizvodaReader, 0)
        End If
        TipProizvodaReader.Close()
        dsDefault.CloseConnection(connTipProizvoda)

    End Sub

    ''' <summary>
    ''' Checks the referencing tables in a fixed order, RACUN1 then INSTALACIJA, and throws the
    ''' table-specific exception for the first one that has a row pointing at this product. If
    ''' neither does, it returns and Delete goes on to raise PROIZVODUpdated. Unlike the other
    ''' messages, this String.Format uses the current culture.
    ''' </summary>
    Private Sub CheckDeleteErrorsProizvod()
        Dim connRACUN15, connINSTALACIJA53 As Vallevan.Data.ReadOnlyConnection
        Dim cmRACUN15, cmINSTALACIJA53 As Vallevan.Data.ReadOnlyCommand
        Dim RACUN15, INSTALACIJA53 As IDataReader
        connRACUN15 = dsDefault.GetReadOnlyConnection()
        cmRACUN15 = connRACUN15.GetCommand("SELECT [IDRACUN], [RACUNGODINA], [idstavkaracuna] FROM [RACUN1] (NOLOCK) WHERE [IDPROIZVOD] = @IDPROIZVOD ", False)
        If (cmRACUN15.IDbCommand.Parameters.Count = 0) Then
            cmRACUN15.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDPROIZVOD", SqlDbType.Int))
        End If
        cmRACUN15.SetParameter(0, rowPROIZVOD.Item("IDPROIZVOD"))
        RACUN15 = cmRACUN15.FetchData()
        If (cmRACUN15.HasMoreRows) Then
            RACUN15.Close()
            dsDefault.CloseConnection(connRACUN15)
            Throw New RACUN1InvalidDeleteException(String.Format(resourceManager.GetString("del"), "RACUN1"))
        End If
        RACUN15.Close()
        dsDefault.CloseConnection(connRACUN15)
        connINSTALACIJA53 = dsDefault.GetReadOnlyConnection()
        cmINSTALACIJA53 = connINSTALACIJA53.GetCommand("SELECT [TKODOBIVAPAUSALIDDJELATNIK], [PARTNERZADUZENJEIDPARTNER], [PROIZVODZADUZENJEIDPROIZVOD] FROM [INSTALACIJA] (NOLOCK) WHERE [PROIZVODZADUZENJEIDPROIZVOD] = @IDPROIZVOD ", False)
        If (cmINSTALACIJA53.IDbCommand.Parameters.Count = 0) Then
            cmINSTALACIJA53.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDPROIZVOD", SqlDbType.Int))
        End If
        cmINSTALACIJA53.SetParameter(0, rowPROIZVOD.Item("IDPROIZVOD"))
        INSTALACIJA53 = cmINSTALACIJA53.FetchData()
        If (cmINSTALACIJA53.HasMoreRows) Then
            INSTALACIJA53.Close()
            dsDefault.CloseConnection(connINSTALACIJA53)
            Throw New INSTALACIJAInvalidDeleteException(String.Format(resourceManager.GetString("del"), "INSTALACIJA"))
        End If
        INSTALACIJA53.Close()
        dsDefault.CloseConnection(connINSTALACIJA53)
    End Sub

    Private Sub EndLevelProizvod()
        If (Gx_mode <> StatementType.Insert) Then
        End If
    End Sub

    Private Sub ScanByIDPOREZ(ByVal startRow As Integer, ByVal maxRows As Integer)
        connPROIZVODSelect5 = dsDefault.GetReadOnlyConnection
        If (maxRows >= 0) Then
            If (startRow = 0) Then
                scmdbuf = "SELECT TOP " & maxRows.ToString() & "  T1.[IDPROIZVOD], T1.[NAZIVPROIZVOD], T2.[NAZIVPOREZ], T3.[TIPPROIZVODANAZIV], T1.[CIJENA], T1.[NABAVNA], T2.[STOPA], T1.[IDPOREZ], T1.[IDTIPPROIZVODA] FROM (([PROIZVOD] T1 (NOLOCK) INNER JOIN [POREZ] T2 (NOLOCK) ON T2.[IDPOREZ] = T1.[IDPOREZ]) INNER JOIN [TIPPROIZVODA] T3 (NOLOCK) ON T3.[IDTIPPROIZVODA] = T1.[IDTIPPROIZVODA]) WHERE T1.[IDPOREZ] = @IDPOREZ ORDER BY T1.[IDPROIZVOD]"
            Else
                scmdbuf = "SELECT T1.[IDPROIZVOD], T1.[NAZIVPROIZVOD], T2.[NAZIVPOREZ], T3.[TIPPROIZVODANAZIV], T1.[CIJENA], T1.[NABAVNA], T2.[STOPA], T1.[IDPOREZ], T1.[IDTIPPROIZVODA] FROM (([PROIZVOD] T1 (NOLOCK) INNER JOIN [POREZ] T2 (NOLOCK) ON T2.[IDPOREZ] = T1.[IDPOREZ]) INNER JOIN [TIPPROIZVODA] T3 (NOLOCK) ON T3.[IDTIPPROIZVODA] = T1.[IDTIPPROIZVODA]) WHERE T1.[IDPROIZVOD] IN ( SELECT TOP " & maxRows.ToString() & " T1.[IDPROIZVOD]  FROM (([PROIZVOD] T1 (NOLOCK) INNER JOIN [POREZ] T2 (NOLOCK) ON T2.[IDPOREZ] = T1.[IDPOREZ]) INNER JOIN [TIPPROIZVODA] T3 (NOLOCK) ON T3.[IDTIPPROIZVODA] = T1.[IDTIPPROIZVODA]) WHERE T1.[IDPOREZ] = @IDPOREZ AND T1.[IDPROIZVOD] NOT IN ( SELECT TOP " & startRow.ToString() & " T1.[IDPROIZVOD]  FROM (([PROIZVOD] T1 (NOLOCK) INNER JOIN [POREZ] T2 (NOLOCK) ON T2.[IDPOREZ] = T1.[IDPOREZ]) INNER JOIN [TIPPROIZVODA] T3 (NOLOCK) ON T3.[IDTIPPROIZVODA] = T1.[IDTIPPROIZVODA]) WHERE T1.[IDPOREZ] = @IDPOREZ ORDER BY T1.[IDPROIZVOD]) ORDER BY T1.[IDPROIZVOD]) ORDER BY T1.[IDPROIZVOD]"
            End If
        Else
            scmdbuf = "SELECT T1.[IDPROIZVOD], T1.[NAZIVPROIZVOD], T2.[NAZIVPOREZ], T3.[TIPPROIZVODANAZIV], T1.[CIJENA], T1.[NABAVNA], T2.[STOPA], T1.[IDPOREZ], T1.[IDTIPPROIZVODA] FROM (([PROIZVOD] T1 (NOLOCK) INNER JOIN [POREZ] T2 (NOLOCK) ON T2.[IDPOREZ] = T1.[IDPOREZ]) INNER JOIN [TIPPROIZVODA] T3 (NOLOCK) ON T3.[IDTIPPROIZVODA] = T1.[IDTIPPROIZVODA]) WHERE T1.[IDPOREZ] = @IDPOREZ ORDER BY T1.[IDPROIZVOD] "
        End If
        cmPROIZVODSelect5 = connPROIZVODSelect5.GetCommand(scmdbuf, False)
        If cmPROIZVODSelect5.IDbCommand.Parameters.Count = 0 Then
            cmPROIZVODSelect5.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDPOREZ", SqlDbType.Int))
        End If
        cmPROIZVODSelect5.SetParameter(0, rowPROIZVOD.Item("IDPOREZ"))
        ' The reader stays open in PROIZVODSelect5 for ScanNextProizvod and is closed by
        ' ScanEndProizvod. RcdFound16 is cleared so that ScanLoadProizvod alone decides whether a
        ' first row exists.
        PROIZVODSelect5 = cmPROIZVODSelect5.FetchData
        RcdFound16 = 0
        ScanLoadProizvod()
    End Sub

    ''' <summary>
    ''' Same three query shapes as ScanByIDPOREZ, filtered on IDTIPPROIZVODA.
    ''' </summary>
    Private Sub ScanByIDTIPPROIZVODA(ByVal startRow As Integer, ByVal maxRows As Integer)
        connPROIZVODSelect5 = dsDefault.GetReadOnlyConnection
        If (maxRows >= 0) Then
            If (startRow = 0) Then
                scmdbuf = "SELECT TOP " & maxRows.ToString() & "  T1.[IDPROIZVOD], T1.[NAZIVPROIZVOD], T2.[NAZIVPOREZ], T3.[TIPPROIZVODANAZIV], T1.[CIJENA], T1.[NABAVNA], T2.[STOPA], T1.[IDPOREZ], T1.[IDTIPPROIZVODA] FROM (([PROIZVOD] T1 (NOLOCK) INNER JOIN [POREZ] T2 (NOLOCK) ON T2.[IDPOREZ] = T1.[IDPOREZ]) INNER JOIN [TIPPROIZVODA] T3 (NOLOCK) ON T3.[IDTIPPROIZVODA] = T1.[IDTIPPROIZVODA]) WHERE T1.[IDTIPPROIZVODA] = @IDTIPPROIZVODA ORDER BY T1.[IDPROIZVOD]"
            Else
                scmdbuf = "SELECT T1.[IDPROIZVOD], T1.[NAZIVPROIZVOD], T2.[NAZIVPOREZ], T3.[TIPPROIZVODANAZIV], T1.[CIJENA], T1.[NABAVNA], T2.[STOPA], T1.[IDPOREZ], T1.[IDTIPPROIZVODA] FROM (([PROIZVOD] T1 (NOLOCK) INNER JOIN [POREZ] T2 (NOLOCK) ON T2.[IDPOREZ] = T1.[IDPOREZ]) INNER JOIN [TIPPROIZVODA] T3 (NOLOCK) ON T3.[IDTIPPROIZVODA] = T1.[IDTIPPROIZVODA]) WHERE T1.[IDPROIZVOD] IN ( SELECT TOP " & maxRows.ToString() & " T1.[IDPROIZVOD]  FROM (([PROIZVOD] T1 (NOLOCK) INNER JOIN [POREZ] T2 (NOLOCK) ON T2.[IDPOREZ] = T1.[IDPOREZ]) INNER JOIN [TIPPROIZVODA] T3 (NOLOCK) ON T3.[IDTIPPROIZVODA] = T1.[IDTIPPROIZVODA]) WHERE T1.[IDTIPPROIZVODA] = @IDTIPPROIZVODA AND T1.[IDPROIZVOD] NOT IN ( SELECT TOP " & startRow.ToString() & " T1.[IDPROIZVOD]  FROM (([PROIZVOD] T1 (NOLOCK) INNER JOIN [POREZ] T2 (NOLOCK) ON T2.[IDPOREZ] = T1.[IDPOREZ]) INNER JOIN [TIPPROIZVODA] T3 (NOLOCK) ON T3.[IDTIPPROIZVODA] = T1.[IDTIPPROIZVODA]) WHERE T1.[IDTIPPROIZVODA] = @IDTIPPROIZVODA ORDER BY T1.[IDPROIZVOD]) ORDER BY T1.[IDPROIZVOD]) ORDER BY T1.[IDPROIZVOD]"
            End If
        Else
            scmdbuf = "SELECT T1.[IDPROIZVOD], T1.[NAZIVPROIZVOD], T2.[NAZIVPOREZ], T3.[TIPPROIZVODANAZIV], T1.[CIJENA], T1.[NABAVNA], T2.[STOPA], T1.[IDPOREZ], T1.[IDTIPPROIZVODA] FROM (([PROIZVOD] T1 (NOLOCK) INNER JOIN [POREZ] T2 (NOLOCK) ON T2.[IDPOREZ] = T1.[IDPOREZ]) INNER JOIN [TIPPROIZVODA] T3 (NOLOCK) ON T3.[IDTIPPROIZVODA] = T1.[IDTIPPROIZVODA]) WHERE T1.[IDTIPPROIZVODA] = @IDTIPPROIZVODA ORDER BY T1.[IDPROIZVOD] "
        End If
        cmPROIZVODSelect5 = connPROIZVODSelect5.GetCommand(scmdbuf, False)
        If cmPROIZVODSelect5.IDbCommand.Parameters.Count = 0 Then
            cmPROIZVODSelect5.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDTIPPROIZVODA", SqlDbType.Int))
        End If
        cmPROIZVODSelect5.SetParameter(0, rowPROIZVOD.Item("IDTIPPROIZVODA"))
        PROIZVODSelect5 = cmPROIZVODSelect5.FetchData
        RcdFound16 = 0
        ScanLoadProizvod()
    End Sub

    ''' <summary>
    ''' Unfiltered variant of the scans, so no parameter is bound; Fill and FillPage reach it
    ''' through LoadChildProizvod.
    ''' </summary>
    Private Sub ScanStartProizvod(ByVal startRow As Integer, ByVal maxRows As Integer)
        connPROIZVODSelect5 = dsDefault.GetReadOnlyConnection
        If (maxRows >= 0) Then
            If (startRow = 0) Then
                scmdbuf = "SELECT TOP " & maxRows.ToString() & "  T1.[IDPROIZVOD], T1.[NAZIVPROIZVOD], T2.[NAZIVPOREZ], T3.[TIPPROIZVODANAZIV], T1.[CIJENA], T1.[NABAVNA], T2.[STOPA], T1.[IDPOREZ], T1.[IDTIPPROIZVODA] FROM (([PROIZVOD] T1 (NOLOCK) INNER JOIN [POREZ] T2 (NOLOCK) ON T2.[IDPOREZ] = T1.[IDPOREZ]) INNER JOIN [TIPPROIZVODA] T3 (NOLOCK) ON T3.[IDTIPPROIZVODA] = T1.[IDTIPPROIZVODA]) ORDER BY T1.[IDPROIZVOD]"
            Else
                scmdbuf = "SELECT T1.[IDPROIZVOD], T1.[NAZIVPROIZVOD], T2.[NAZIVPOREZ], T3.[TIPPROIZVODANAZIV], T1.[CIJENA], T1.[NABAVNA], T2.[STOPA], T1.[IDPOREZ], T1.[IDTIPPROIZVODA] FROM (([PROIZVOD] T1 (NOLOCK) INNER JOIN [POREZ] T2 (NOLOCK) ON T2.[IDPOREZ] = T1.[IDPOREZ]) INNER JOIN [TIPPROIZVODA] T3 (NOLOCK) ON T3.[IDTIPPROIZVODA] = T1.[IDTIPPROIZVODA]) WHERE T1.[IDPROIZVOD] IN ( SELECT TOP " & maxRows.ToString() & " T1.[IDPROIZVOD]  FROM (([PROIZVOD] T1 (NOLOCK) INNER JOIN [POREZ] T2 (NOLOCK) ON T2.[IDPOREZ] = T1.[IDPOREZ]) INNER JOIN [TIPPROIZVODA] T3 (NOLOCK) ON T3.[IDTIPPROIZVODA] = T1.[IDTIPPROIZVODA]) WHERE T1.[IDPROIZVOD] NOT IN ( SELECT TOP " & startRow.ToString() & " T1.[IDPROIZVOD]  FROM (([PROIZVOD] T1 (NOLOCK) INNER JOIN [POREZ] T2 (NOLOCK) ON T2.[IDPOREZ] = T1.[IDPOREZ]) INNER JOIN [TIPPROIZVODA] T3 (NOLOCK) ON T3.[IDTIPPROIZVODA] = T1.[IDTIPPROIZVODA]) ORDER BY T1.[IDPROIZVOD]) ORDER BY T1.[IDPROIZVOD]) ORDER BY T1.[IDPROIZVOD]"
            End If
        Else
            scmdbuf = "SELECT T1.[IDPROIZVOD], T1.[NAZIVPROIZVOD], T2.[NAZIVPOREZ], T3.[TIPPROIZVODANAZIV], T1.[CIJENA], T1.[NABAVNA], T2.[STOPA], T1.[IDPOREZ], T1.[IDTIPPROIZVODA] FROM (([PROIZVOD] T1 (NOLOCK) INNER JOIN [POREZ] T2 (NOLOCK) ON T2.[IDPOREZ] = T1.[IDPOREZ]) INNER JOIN [TIPPROIZVODA] T3 (NOLOCK) ON T3.[IDTIPPROIZVODA] = T1.[IDTIPPROIZVODA]) ORDER BY T1.[IDPROIZVOD] "
        End If
        cmPROIZVODSelect5 = connPROIZVODSelect5.GetCommand(scmdbuf, False)
        PROIZVODSelect5 = cmPROIZVODSelect5.FetchData
        RcdFound16 = 0
        ScanLoadProizvod()
    End Sub

    ''' <summary>
    ''' Advances the shared reader, records in HasMoreRows whether a row is now current, then loads
    ''' that row.
    ''' </summary>
    Private Sub ScanNextProizvod()
        cmPROIZVODSelect5.HasMoreRows = PROIZVODSelect5.Read()
        RcdFound16 = 0
        ScanLoadProizvod()
    End Sub

    ''' <summary>
    ''' Copies the current reader row into rowPROIZVOD by column position, matching the select list
    ''' of the scan queries: 0 IDPROIZVOD, 1 NAZIVPROIZVOD, 2 NAZIVPOREZ, 3 TIPPROIZVODANAZIV, 4
    ''' CIJENA, 5 NABAVNA, 6 STOPA, 7 IDPOREZ, 8 IDTIPPROIZVODA. Changing a query's column order
    ''' means changing these indexes. RcdFound16 becomes 1 only when a row is current.
    ''' </summary>
    Private Sub ScanLoadProizvod()
        Gx_mode = StatementType.Select
        If (cmPROIZVODSelect5.HasMoreRows) Then
            RcdFound16 = 1
            rowPROIZVOD.Item("IDPROIZVOD") = dsDefault.Db.GetInt32(PROIZVODSelect5, 0)
            rowPROIZVOD.Item("NAZIVPROIZVOD") = Vallevan.Utils.StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(PROIZVODSelect5, 1))
            rowPROIZVOD.Item("NAZIVPOREZ") = dsDefault.Db.GetString(PROIZVODSelect5, 2)
            rowPROIZVOD.Item("TIPPROIZVODANAZIV") = dsDefault.Db.GetString(PROIZVODSelect5, 3)
            rowPROIZVOD.Item("CIJENA") = dsDefault.Db.GetDecimal(PROIZVODSelect5, 4)
            rowPROIZVOD.Item("NABAVNA") = dsDefault.Db.GetDecimal(PROIZVODSelect5, 5)
            rowPROIZVOD.Item("STOPA") = dsDefault.Db.GetDecimal(PROIZVODSelect5, 6)
            rowPROIZVOD.Item("IDPOREZ") = dsDefault.Db.GetInt32(PROIZVODSelect5, 7)
            rowPROIZVOD.Item("IDTIPPROIZVODA") = dsDefault.Db.GetInt32(PROIZVODSelect5, 8)
            rowPROIZVOD.Item("NAZIVPOREZ") = dsDefault.Db.GetString(PROIZVODSelect5, 2)
            rowPROIZVOD.Item("STOPA") = dsDefault.Db.GetDecimal(PROIZVODSelect5, 6)
            rowPROIZVOD.Item("TIPPROIZVODANAZIV") = dsDefault.Db.GetString(PROIZVODSelect5, 3)
        End If
    End Sub

    ''' <summary>
    ''' Closes the scan reader and its connection once LoadDataProizvod has finished.
    ''' </summary>
    Private Sub ScanEndProizvod()
        PROIZVODSelect5.Close()
        dsDefault.CloseConnection(connPROIZVODSelect5)
    End Sub
    ''' <summary>
    ''' Raises PROIZVODUpdating with the row and the current Gx_mode just before each INSERT, UPDATE
    ''' or DELETE.
    ''' </summary>
    Private Sub AfterConfirmProizvod()
        OnPROIZVODUpdating(New PROIZVODEventArgs(rowPROIZVOD, Gx_mode))
    End Sub

#End Region

#Region "Internal load management"

    ''' <summary>
    ''' Each loaded row needs a new row object, because the previous one has just been added to the
    ''' table.
    ''' </summary>
    Private Sub CreateNewRowProizvod()
        rowPROIZVOD = PROIZVODSet.PROIZVOD.NewPROIZVODRow
    End Sub


    ''' <summary>
    ''' Whole-table or paged load: a fresh row, then the unfiltered scan, then the shared load loop.
    ''' </summary>
    Private Sub LoadChildProizvod(ByVal startRow As Integer, ByVal maxRows As Integer)
        CreateNewRowProizvod()
        ScanStartProizvod(startRow, maxRows)
        LoadDataProizvod(maxRows)
    End Sub

    ''' <summary>
    ''' When this loop starts, the scan has already loaded the first row if there is one. Each pass
    ''' counts, adds rowPROIZVOD, creates the next row and advances, stopping at the end of the
    ''' reader or after maxRows rows. With maxRows 10 and 25 matches, 10 rows are added; with
    ''' maxRows -1 the counter never equals it and all rows are added. BeginLoadData and EndLoadData
    ''' bracket the adds, suspending notifications, index upkeep and constraints while loading.
    ''' </summary>
    Private Sub LoadDataProizvod(ByVal maxRows As Integer)
		PROIZVODSet.PROIZVOD.BeginLoadData()
        Dim rows As Integer
        rows = 0
        If (RcdFound16 <> 0) Then
            ScanLoadProizvod()
            While (RcdFound16 <> 0 AndAlso rows <> maxRows)
                rows = rows + 1
                LoadRowProizvod()
                CreateNewRowProizvod()
                ScanNextProizvod()
            End While
        End If
        ' Runs after the loop on every path that does not throw, including when no row matched.
        ScanEndProizvod()
		PROIZVODSet.PROIZVOD.EndLoadData()
    End Sub

    ''' <summary>
    ''' Filtered load by IDTIPPROIZVODA; the caller has already placed the filter value in
    ''' rowPROIZVOD.
    ''' </summary>
    Private Sub LoadByIDTIPPROIZVODA(ByVal startRow As Integer, ByVal maxRows As Integer)
        ScanByIDTIPPROIZVODA(startRow, maxRows)
        LoadDataProizvod(maxRows)
    End Sub

    ''' <summary>
    ''' Filtered load by IDPOREZ; the caller has already placed the filter value in rowPROIZVOD.
    ''' </summary>
    Private Sub LoadByIDPOREZ(ByVal startRow As Integer, ByVal maxRows As Integer)
        ScanByIDPOREZ(startRow, maxRows)
        LoadDataProizvod(maxRows)
    End Sub

    ''' <summary>
    ''' AddPROIZVODRow attaches rowPROIZVOD to the table, so the same object must not be reused for
    ''' the next row.
    ''' </summary>
    Private Sub AddRowProizvod()
        PROIZVODSet.PROIZVOD.AddPROIZVODRow(rowPROIZVOD)
    End Sub

#End Region

    ''' <summary>
    ''' Raised inside Update after each successful INSERT, UPDATE or DELETE but before Commit, so a
    ''' handler may see rows whose transaction later rolls back.
    ''' </summary>
    Public Event PROIZVODUpdated As PROIZVODUpdateEventHandler
    Private Sub OnPROIZVODUpdated(ByVal e As PROIZVODEventArgs)
        RaiseEvent PROIZVODUpdated(Me, e)
    End Sub

    ''' <summary>
    ''' Raised before each write statement, after the foreign-key and concurrency checks. An
    ''' exception from a handler aborts the Update and rolls it back.
    ''' </summary>
    Public Event PROIZVODUpdating As PROIZVODUpdateEventHandler
    Private Sub OnPROIZVODUpdating(ByVal e As PROIZVODEventArgs)
        RaiseEvent PROIZVODUpdating(Me, e)
    End Sub


    ''' <summary>
    ''' Disposes the DataStore created by InitializeMembers; each public method that calls
    ''' InitializeMembers calls this afterwards in a Finally.
    ''' </summary>
    Protected Sub Cleanup()
        dsDefault.Dispose()
    End Sub

    ''' <summary>
    ''' Resets the per-call state. The m__ originals start as fresh Objects and are overwritten by
    ''' ReadRowProizvod before any comparison.
    ''' </summary>
    Private Sub Initialize()
        ' initialize the ResourceManager object
        resourceManager = Vallevan.Utils.ResourceManager.Instance
        RcdFound16 = 0
        _Gxremove = False
        m__NAZIVPROIZVODOriginal = New Object
        m__CIJENAOriginal = New Object
        m__NABAVNAOriginal = New Object
        m__IDPOREZOriginal = New Object
        m__IDTIPPROIZVODAOriginal = New Object
        scmdbuf = ""
        ' A transaction already assigned through the property takes precedence. Otherwise the one
        ' stored in the thread's named data slot is used, so code on the same thread can enlist
        ' this adapter in its transaction.
        If (Transaction Is Nothing) Then
            Transaction = System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("_Vallevan_Transaction"))
        End If
    End Sub

    ''' <summary>
    ''' SQL text of the most recent scan query.
    ''' </summary>
    Private scmdbuf As String
    ''' <summary>
    ''' 1 when the last key read or scan step found a row, 0 otherwise; the fill methods and
    ''' LoadDataProizvod branch on it.
    ''' </summary>
    Private RcdFound16 As Short
    ''' <summary>
    ''' True while the row being saved is a deleted one.
    ''' </summary>
    Private _Gxremove As Boolean
    ''' <summary>
    ''' Event data for PROIZVODUpdating and PROIZVODUpdated: the row involved and the statement
    ''' about to run or just run.
    ''' </summary>
    Public Class PROIZVODEventArgs
        Inherits EventArgs

        Public _statementType As StatementType
        Public _dataRow As PROIZVODDataSet.PROIZVODRow

        Public Sub New(ByVal row As PROIZVODDataSet.PROIZVODRow, ByVal statementType As StatementType)
            _dataRow = row
            _statementType = statementType
        End Sub

        Public ReadOnly Property StatementType() As StatementType
            Get
                StatementType = _statementType
            End Get
        End Property

        ''' <summary>
        ''' Settable, so a handler can replace the row object in the event data; the adapter itself
        ''' never reads it back and keeps using rowPROIZVOD.
        ''' </summary>
        Public Property Row() As PROIZVODDataSet.PROIZVODRow
            Get
                Row = _dataRow
            End Get
            Set(ByVal Value As PROIZVODDataSet.PROIZVODRow)
                _dataRow = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Thrown by Fill(dataSet, iDPROIZVOD) when no product has the key. The serialization
    ''' constructor lets it be serialized across process boundaries, matching the adapter's
    ''' MarshalByRefObject use.
    ''' </summary>
    <Serializable()> _
    Public Class PROIZVODNotFoundException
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
    ''' Thrown by CheckExtendedTableProizvod when the row's IDPOREZ has no POREZ row.
    ''' </summary>
    <Serializable()> _
    Public Class POREZForeignKeyNotFoundException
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
    ''' Thrown by CheckExtendedTableProizvod when the row's IDTIPPROIZVODA has no TIPPROIZVODA row.
    ''' </summary>
    <Serializable()> _
    Public Class TIPPROIZVODAForeignKeyNotFoundException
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
    ''' Thrown by the concurrency check when the command reports the row as locked.
    ''' </summary>
    <Serializable()> _
    Public Class PROIZVODDataLockedException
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
    ''' Thrown by the concurrency check when the stored row is gone or differs from the captured
    ''' originals.
    ''' </summary>
    <Serializable()> _
    Public Class PROIZVODDataChangedException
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
    ''' Thrown by InsertProizvod when the INSERT reports a duplicate key.
    ''' </summary>
    <Serializable()> _
    Public Class PROIZVODDuplicateKeyException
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

    ''' <summary>
    ''' Thrown when a DELETE fails on a foreign key and RACUN1 has rows referencing the product.
    ''' </summary>
    <Serializable()> _
    Public Class RACUN1InvalidDeleteException
        Inherits Vallevan.InvalidDeleteException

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
    ''' Thrown when a DELETE fails on a foreign key and INSTALACIJA references the product through
    ''' PROIZVODZADUZENJEIDPROIZVOD.
    ''' </summary>
    <Serializable()> _
    Public Class INSTALACIJAInvalidDeleteException
        Inherits Vallevan.InvalidDeleteException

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
    ''' Signature shared by both adapter events.
    ''' </summary>
    Public Delegate Sub PROIZVODUpdateEventHandler(ByVal sender As Object, ByVal e As PROIZVODEventArgs)

    ''' <summary>
    ''' Created per call by InitializeMembers and disposed by Cleanup; it is Nothing before the
    ''' first call.
    ''' </summary>
    Private dsDefault As Vallevan.Data.DataStore
    Private resourceManager As System.Resources.ResourceManager
    ''' <summary>
    ''' Connection, command and reader shared by the two filtered counts.
    ''' </summary>
    Private connPROIZVODSelect1 As Vallevan.Data.ReadOnlyConnection
    Private cmPROIZVODSelect1 As Vallevan.Data.ReadOnlyCommand
    Private PROIZVODSelect1 As IDataReader
    ''' <summary>
    ''' Connection, command and reader for the unfiltered count.
    ''' </summary>
    Private connPROIZVODSelect2 As Vallevan.Data.ReadOnlyConnection
    Private cmPROIZVODSelect2 As Vallevan.Data.ReadOnlyCommand
    Private PROIZVODSelect2 As IDataReader
    ''' <summary>
    ''' Read-write connection that holds the Update transaction; the concurrency check, INSERT,
    ''' UPDATE and DELETE all run on it.
    ''' </summary>
    Private connDefault As Vallevan.Data.ReadWriteConnection
    ''' <summary>
    ''' Scan cursor shared by ScanStartProizvod, the ScanBy methods, ScanNextProizvod,
    ''' ScanLoadProizvod and ScanEndProizvod across the load loop.
    ''' </summary>
    Private connPROIZVODSelect5 As Vallevan.Data.ReadOnlyConnection
    Private cmPROIZVODSelect5 As Vallevan.Data.ReadOnlyCommand
    Private PROIZVODSelect5 As IDataReader
    ''' <summary>
    ''' Gx_mode is the statement type of the current operation; sMode16 saves it while a nested step
    ''' forces another mode.
    ''' </summary>
    Private Gx_mode, sMode16 As StatementType
    ''' <summary>
    ''' Original column values of the row being saved, which CheckOptimisticConcurrencyProizvod
    ''' compares with the stored row.
    ''' </summary>
    Private m__NAZIVPROIZVODOriginal, m__CIJENAOriginal, m__NABAVNAOriginal, m__IDPOREZOriginal, m__IDTIPPROIZVODAOriginal As Object
End Class
