' Reads and writes rows of the POREZ table (IDPOREZ, STOPA, NAZIVPOREZ) on SQL Server for a typed
' POREZDataSet, behind the IDataAdapter and IPOREZDataAdapter contracts. The Fill methods first
' ask the shared cache for a stored result. Otherwise they call InitializeMembers to build a fresh
' DataStore, work through the private load helpers, then dispose the store in Cleanup. Loading
' uses one detached row in rowPOREZ: a query fills it and AddRowPorez appends it. Update walks the
' changed rows inside one read-write transaction, checking optimistic concurrency before each
' INSERT, UPDATE or DELETE and raising POREZUpdating and POREZUpdated around it. Per-call state
' such as RcdFound15, Gx_mode and the saved original values lives in instance fields, so two
' operations running at once on one instance would overwrite each other's state.
Imports System.Resources
Imports Vallevan.Data
Imports Vallevan.Utils
Imports Vallevan


''' <summary>
''' Loads and saves POREZ rows through a ValleVan DataStore and the shared cache. Being a
''' MarshalByRefObject, it can be used by reference from another application domain.
''' </summary>
Public Class POREZDataAdapter
    Inherits MarshalByRefObject
    Implements IDataAdapter, IPOREZDataAdapter

    ''' <summary>
    ''' Typed set the current operation reads into or writes from. Fill and Update replace it with
    ''' the caller's set, so loaded rows go straight into the caller's tables.
    ''' </summary>
    Public POREZSet As POREZDataSet
    ''' <summary>
    ''' Update passes this transaction to the read-write connection. Initialize fills it from the
    ''' thread's "_Vallevan_Transaction" slot when unset.
    ''' </summary>
    Public daCurrentTransaction As IDbTransaction
    ''' <summary>
    ''' Row being loaded or saved. During loads it is a detached row from NewPOREZRow that a query
    ''' fills before AddRowPorez attaches it. During Update it points to each changed row in turn,
    ''' or to a clone of the original values for a deleted row.
    ''' </summary>
    Public rowPOREZ As POREZDataSet.POREZRow
    ''' <summary>
    ''' Array returned by GetFillParameters. When its first parameter has a Value,
    ''' Fill(POREZDataSet) loads just that IDPOREZ instead of the whole table.
    ''' </summary>
    Public fillDataParameters As SqlClient.SqlParameter()

    ''' <summary>
    ''' Raised after an INSERT, UPDATE or DELETE for a row has run, with the row and the statement
    ''' kind.
    ''' </summary>
    Public Event POREZUpdated As POREZUpdateEventHandler
    ''' <summary>
    ''' Raised before each write statement, once the concurrency check has passed. Insert and update
    ''' read their parameters from rowPOREZ after this event, so field changes a handler makes to
    ''' that row are written.
    ''' </summary>
    Public Event POREZUpdating As POREZUpdateEventHandler


    ''' <summary>
    ''' 1 when the last primary-key read or scan step found a row, 0 otherwise; the load loop and
    ''' FillByIDPOREZ branch on it.
    ''' </summary>
    Dim RcdFound15 As Short

    Dim scmdbuf As String

    ''' <summary>
    ''' True while the row being saved was deleted in the dataset; Update then routes it to Delete.
    ''' </summary>
    Private _Gxremove As Boolean

    Dim resourceManager As System.Resources.ResourceManager

    ''' <summary>
    ''' Created anew by InitializeMembers for each operation and disposed by Cleanup. The
    ''' connections below come from it, so none of them may be used after Cleanup.
    ''' </summary>
    Private dsDefault As DataStore

    'PrimaryKey
    Dim connPOREZSelect1 As ReadOnlyConnection
    ''' <summary>
    ''' Command and reader used only by GetInternalRecordCount for the COUNT query.
    ''' </summary>
    Dim cmPOREZSelect1 As ReadOnlyCommand
    Dim POREZSelect1 As IDataReader

    ''' <summary>
    ''' Read-write connection opened by Update. The insert, update, delete and concurrency-check
    ''' commands all run on it, so they share one transaction.
    ''' </summary>
    Dim connDefault As ReadWriteConnection

    'ScanStart
    Dim connPOREZSelect4 As ReadOnlyConnection
    ''' <summary>
    ''' Scan command and reader: ScanStartPorez opens them, ScanNextPorez advances them,
    ''' ScanEndPorez closes the reader and the connection.
    ''' </summary>
    Dim cmPOREZSelect4 As ReadOnlyCommand
    Dim POREZSelect4 As IDataReader

    ''' <summary>
    ''' Statement kind for the current row. ReadRowPorez takes it from the RowState; scans set it to
    ''' Select and Delete sets it to Delete. The concurrency check is skipped when it is Insert.
    ''' </summary>
    Dim Gx_mode As StatementType
    ''' <summary>
    ''' Holds Gx_mode while it is switched temporarily, so it can be restored afterwards.
    ''' </summary>
    Dim sMode15 As StatementType
    ''' <summary>
    ''' STOPA and NAZIVPOREZ as they were when the row was loaded, compared with the database in
    ''' CheckOptimisticConcurrencyPorez. For added rows they hold the current values.
    ''' </summary>
    Dim m__STOPAOriginal As Object
    Dim m__NAZIVPOREZOriginal As Object

    ''' <summary>
    ''' Does no work: no database state exists until an operation calls InitializeMembers.
    ''' </summary>
    Public Sub New()

    End Sub
    ''' <summary>
    ''' Resets per-call state and opens a new DataStore on the configured connection string with the
    ''' SQL Server handler. Each database entry point calls it before touching dsDefault and reaches
    ''' Cleanup through a Finally block.
    ''' </summary>
    Private Sub InitializeMembers()

        POREZSet = New POREZDataSet

        Initialize()

        dsDefault = New DataStore(New Vallevan.Data.SqlServerHandler(), Configuration.ConnectionString)

    End Sub


    ''' <summary>
    ''' Setting this before Update makes the writes use the given transaction on the read-write
    ''' connection.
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
    ''' Always Passthrough; the setter discards the value.
    ''' </summary>
    Public Property MissingMappingAction() As System.Data.MissingMappingAction Implements System.Data.IDataAdapter.MissingMappingAction
        Get
            Return System.Data.MissingMappingAction.Passthrough
        End Get
        Set(ByVal Value As System.Data.MissingMappingAction)

        End Set
    End Property

    ''' <summary>
    ''' Always Ignore; assignments are discarded.
    ''' </summary>
    Public Property MissingSchemaAction() As System.Data.MissingSchemaAction Implements System.Data.IDataAdapter.MissingSchemaAction
        Get
            Return System.Data.MissingSchemaAction.Ignore
        End Get
        Set(ByVal Value As System.Data.MissingSchemaAction)

        End Set
    End Property

    ''' <summary>
    ''' Each call returns a new empty collection, so mappings added to it are not kept and no load
    ''' consults them.
    ''' </summary>
    Public ReadOnly Property TableMappings() As System.Data.ITableMappingCollection Implements System.Data.IDataAdapter.TableMappings
        Get
            Return New System.Data.Common.DataTableMappingCollection
        End Get
    End Property

    ''' <summary>
    ''' Reads no schema from the database and ignores schemaType. It only copies the tables already
    ''' in dataSet into an array whose upper bound is Count - 1, so an empty set yields an empty
    ''' array.
    ''' </summary>
    Public Overridable Function FillSchema(ByVal dataSet As DataSet, _
             ByVal schemaType As System.Data.SchemaType) As System.Data.DataTable() Implements System.Data.IDataAdapter.FillSchema
        Dim dataTables As DataTable() = New DataTable(dataSet.Tables.Count - 1) {}
        dataSet.Tables.CopyTo(dataTables, 0)
        Return dataTables
    End Function

    ''' <summary>
    ''' Both record overloads take the key from the IDPOREZ column and load through Fill(dataSet,
    ''' Integer), which throws POREZNotFoundException when no row matches.
    ''' </summary>
    Public Overridable Overloads Function Fill(ByVal dataSet As POREZDataSet, _
             ByVal dataRecord As System.Data.IDataRecord) As Integer
        Return Fill(dataSet, CInt(dataRecord("IDPOREZ")))
    End Function

    Public Overridable Overloads Function Fill(ByVal dataSet As POREZDataSet, _
             ByVal dataRecord As DataRow) As Integer
        Return Fill(dataSet, CInt(dataRecord("IDPOREZ")))
    End Function

    ''' <summary>
    ''' Loads the single row with the given IDPOREZ and reports whether it exists. A cache hit keyed
    ''' by method name and key value returns True without opening a connection. Otherwise the row is
    ''' read, added, accepted and cached, but only when found, so a missing key goes to the database
    ''' on every call.
    ''' </summary>
    Public Overridable Function FillByIDPOREZ(ByVal dataSet As POREZDataSet, _
             ByVal iDPOREZ As Integer) As Boolean Implements IPOREZDataAdapter.FillByIDPOREZ

        If EnterpriseLibrary.Instance.GetCache().Retrieve( _
                CType(dataSet, System.Data.DataSet), _
                "FillByIDPOREZ", _
                Vallevan.Caching.FillMethod.FillByPrimaryKey, _
                New String() {"IDPOREZ"}, _
                New Object() {iDPOREZ}) Then

            Return True
        End If

        InitializeMembers()

        POREZSet = dataSet
        ' The detached row carries the key into GetByPrimaryKey and receives the columns; it is
        ' attached only if the read finds a match.
        rowPOREZ = POREZSet.POREZ.NewPOREZRow()
        rowPOREZ.IDPOREZ = iDPOREZ

        Try
            LoadTablePorez()

            ' AcceptChanges applies to the whole set: the loaded row becomes Unchanged, and any
            ' pending edits the caller already had in dataSet are accepted too.
            dataSet.AcceptChanges()

            If RcdFound15 <> 0 Then

                EnterpriseLibrary.Instance.GetCache().Add( _
                      CType(dataSet, System.Data.DataSet), _
                      "FillByIDPOREZ", _
                      Vallevan.Caching.FillMethod.FillByPrimaryKey, _
                      New String() {"IDPOREZ"}, _
                      New Object() {iDPOREZ}, _
                      Configuration.Cache.PrettyOften)

            End If
        Finally
            Cleanup()
        End Try

        If RcdFound15 = 0 Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Same load as FillByIDPOREZ, but a miss becomes POREZNotFoundException built from the "inex"
    ''' resource. resourceManager is set by then, because a False result only comes after
    ''' InitializeMembers ran. On success it returns Nothing, which is 0 for Integer.
    ''' </summary>
    Public Overridable Overloads Function Fill(ByVal dataSet As POREZDataSet, _
             ByVal iDPOREZ As Integer) As Integer Implements IPOREZDataAdapter.Fill

        If Not FillByIDPOREZ(dataSet, iDPOREZ) Then
            Throw New POREZNotFoundException( _
                String.Format( _
                   System.Globalization.CultureInfo.InvariantCulture, _
                   resourceManager.GetString("inex"), New Object() {"POREZ"}))
        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' When the first fill parameter has a value, only that row is loaded; the value goes through
    ''' ToString and Integer.Parse, so it must be a whole number in text form. Otherwise every row
    ''' is loaded in IDPOREZ order and the result is cached under "Fill" with no key.
    ''' </summary>
    Public Overridable Overloads Function Fill(ByVal dataSet As POREZDataSet) As Integer Implements IPOREZDataAdapter.Fill

        If Not fillDataParameters Is Nothing AndAlso Not fillDataParameters(0).Value Is Nothing Then
            Fill(dataSet, Integer.Parse(fillDataParameters(0).Value.ToString()))
        Else

            If EnterpriseLibrary.Instance.GetCache().Retrieve( _
                      CType(dataSet, System.Data.DataSet), _
                      "Fill", _
                      Vallevan.Caching.FillMethod.Fill, _
                      New String() {}, _
                      New Object() {}) Then
                Exit Function
            End If

            Try
                InitializeMembers()

                POREZSet = dataSet
                ' startRow 0 with maxRows -1 selects the unbounded query in ScanStartPorez, and
                ' the load loop's count test never matches -1.
                LoadChildPorez(0, -1)

                dataSet.AcceptChanges()

                EnterpriseLibrary.Instance.GetCache().Add( _
                      CType(dataSet, System.Data.DataSet), _
                      "Fill", _
                      Vallevan.Caching.FillMethod.Fill, _
                      New String() {}, _
                      New Object() {}, _
                      Configuration.Cache.PrettyOften)

            Finally
                Cleanup()
            End Try
        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' A typed POREZDataSet is filled in place. Any other DataSet gets a new typed set that is
    ''' filled and then merged in, so Merge creates or extends its POREZ table.
    ''' </summary>
    Public Overridable Overloads Function Fill(ByVal dataSet As DataSet) As Integer Implements _
          System.Data.IDataAdapter.Fill, IPOREZDataAdapter.Fill

        POREZSet = TryCast(dataSet, POREZDataSet)

        If Not POREZSet Is Nothing Then
            Return Fill(POREZSet)
        Else
            POREZSet = New POREZDataSet
            Fill(POREZSet)
            dataSet.Merge(POREZSet)
            Return Nothing
        End If

    End Function


    ''' <summary>
    ''' Loads up to maxRows rows after skipping the first startRow rows in IDPOREZ order; for
    ''' example, startRow 20 and maxRows 10 yields the 21st to 30th keys. The cache entry is keyed
    ''' by both numbers, so each page is cached separately.
    ''' </summary>
    Public Overridable Function FillPage(ByVal dataSet As POREZDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IPOREZDataAdapter.FillPage

        If EnterpriseLibrary.Instance.GetCache().Retrieve( _
                 CType(dataSet, System.Data.DataSet), _
                 "FillPage", _
                 Vallevan.Caching.FillMethod.FillPage, _
                 New String() {}, _
                 New Object() {}, _
                 startRow, maxRows) Then
            Exit Function
        End If

        InitializeMembers()

        POREZSet = dataSet

        Try
            LoadChildPorez(startRow, maxRows)

            dataSet.AcceptChanges()

            EnterpriseLibrary.Instance.GetCache().Add( _
                     CType(dataSet, System.Data.DataSet), _
                     "FillPage", _
                     Vallevan.Caching.FillMethod.FillPage, _
                     New String() {}, _
                     New Object() {}, _
                     startRow, maxRows, _
                     Configuration.Cache.PrettyOften)
        Finally
            Cleanup()
        End Try

        Return Nothing
    End Function

    ''' <summary>
    ''' Counts all POREZ rows through a fresh store on each call; the cache is not consulted.
    ''' </summary>
    Public Overridable Function GetRecordCount() As Integer Implements IPOREZDataAdapter.GetRecordCount
        InitializeMembers()

        Try
            Return GetInternalRecordCount()
        Finally
            Cleanup()
        End Try
    End Function


    ''' <summary>
    ''' Relies on FetchData leaving the reader on the single COUNT row. A database NULL becomes
    ''' Nothing, which is 0 for Integer.
    ''' </summary>
    Private Function GetInternalRecordCount() As Integer

        Dim result As Integer

        connPOREZSelect1 = dsDefault.GetReadOnlyConnection
        POREZSelect1 = Nothing
        Try
            cmPOREZSelect1 = connPOREZSelect1.GetCommand("SELECT COUNT(*) FROM [POREZ] (NOLOCK) ", False)

            POREZSelect1 = cmPOREZSelect1.FetchData()


            If POREZSelect1.IsDBNull(0) Then
                result = Nothing
            Else
                result = POREZSelect1.GetInt32(0)
            End If
        Finally
            ' The reader may still be Nothing here if FetchData threw; the connection is closed
            ' either way.
            If Not POREZSelect1 Is Nothing Then POREZSelect1.Close()

            dsDefault.CloseConnection(connPOREZSelect1)
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Creates the single Int parameter IDPOREZ on the first call and returns the same array
    ''' afterwards. A caller can set its Value so that Fill(POREZDataSet) loads only that key.
    ''' </summary>
    Public Overridable Overloads Function GetFillParameters() As IDataParameter() Implements IDataAdapter.GetFillParameters
        If fillDataParameters Is Nothing Then

            Dim paramIDPOREZ As New SqlClient.SqlParameter("IDPOREZ", SqlDbType.Int)

            fillDataParameters = New SqlClient.SqlParameter() {paramIDPOREZ}
        End If

        Return fillDataParameters
    End Function


    ''' <summary>
    ''' Writes every changed POREZ row in one transaction: INSERT for added rows, DELETE for deleted
    ''' ones, UPDATE otherwise. On success it commits, refreshes the cache from the set and accepts
    ''' the changes. On any exception it rolls back and rethrows before AcceptChanges is reached. A
    ''' Nothing dataSet raises ArgumentException with the "nulldset" resource; a DataSet of another
    ''' type fails in the CType cast.
    ''' </summary>
    Public Overridable Overloads Function Update(ByVal dataSet As System.Data.DataSet) As Integer Implements _
         System.Data.IDataAdapter.Update, IPOREZDataAdapter.Update

        Dim iEnumerator As IEnumerator

        'Initialize member variables.
        '-----------------------------
        InitializeMembers()

        POREZSet = CType(dataSet, POREZDataSet)

        If Not POREZSet Is Nothing Then
            ' daCurrentTransaction may be Nothing; BeginTransaction is called on the returned
            ' connection in either case.
            connDefault = dsDefault.GetReadWriteConnection(daCurrentTransaction)
            Try
                connDefault.BeginTransaction()

                iEnumerator = POREZSet.POREZ.GetEnumerator
                Try
                    Dim currentRow As POREZDataSet.POREZRow
                    While iEnumerator.MoveNext()
                        currentRow = CType(iEnumerator.Current, POREZDataSet.POREZRow)
                        rowPOREZ = currentRow

                        If Helpers.IsRowChanged(rowPOREZ) Then

                            ' ReadRowPorez must come first, because it sets Gx_mode, the original
                            ' values and _Gxremove, which the branch below and the concurrency
                            ' check depend on.
                            ReadRowPorez()
                            If rowPOREZ.RowState = DataRowState.Added Then
                                InsertPorez()
                            ElseIf _Gxremove Then
                                Delete()
                            Else
                                UpdatePorez()
                            End If
                        End If
                    End While
                Finally
                    If TypeOf iEnumerator Is IDisposable Then
                        CType(iEnumerator, IDisposable).Dispose()
                    End If
                End Try

                ' Commit precedes the cache update and AcceptChanges, so the cache and row states
                ' change only after the writes are committed.
                connDefault.Commit()

                EnterpriseLibrary.Instance.GetCache().Update( _
                    CType(POREZSet, System.Data.DataSet), Configuration.Cache.PrettyOften)

                dataSet.AcceptChanges()
            Catch ex As Exception
                connDefault.Rollback()
                Throw ex
            Finally
                Cleanup()
            End Try
        Else
            Throw New ArgumentException(resourceManager.GetString("nulldset"))
        End If

        Return Nothing
    End Function


    ''' <summary>
    ''' Attaches rowPOREZ only when the primary-key read found a match, so a miss leaves the table
    ''' unchanged.
    ''' </summary>
    Private Sub LoadTablePorez()
        'Load PK
        GetByPrimaryKey()

        'Load row
        If RcdFound15 = 1 Then
            AddRowPorez()
        End If
    End Sub

    Private Sub LoadRowPorez()
        'Add the current position
        AddRowPorez()
    End Sub

    ''' <summary>
    ''' Deleted rows have no Current version, so their values, and the key Delete uses, must come
    ''' from the Original version; that is why a deleted row is replaced by a clone of its original
    ''' data. For modified rows, the Original values are what the database should still hold. Added
    ''' rows have no Original version, so their current values are taken.
    ''' </summary>
    Private Sub ReadRowPorez()
        Gx_mode = Vallevan.Utils.Mode.FromRowState(rowPOREZ.RowState)

        If Not (rowPOREZ.RowState = DataRowState.Added) Then
            m__STOPAOriginal = rowPOREZ("STOPA", DataRowVersion.Original)
            m__NAZIVPOREZOriginal = rowPOREZ("NAZIVPOREZ", DataRowVersion.Original)
        Else
            m__STOPAOriginal = rowPOREZ("STOPA")
            m__NAZIVPOREZOriginal = rowPOREZ("NAZIVPOREZ")
        End If

        _Gxremove = (rowPOREZ.RowState = DataRowState.Deleted)

        'Check for deleted 
        If _Gxremove Then
            'Rollback the row in the GX level
            rowPOREZ = CType(Vallevan.Utils.DataSetUtil.CloneOriginalDataRow(rowPOREZ), POREZDataSet.POREZRow)
        End If


    End Sub

    ''' <summary>
    ''' Looks up rowPOREZ's IDPOREZ without locks on its own read-only connection and copies the
    ''' three columns into rowPOREZ when found, setting RcdFound15 to 1 or 0. The parameter is added
    ''' only when the command has none, so a command handed back by GetCommand with its parameter
    ''' already present does not get a second one.
    ''' </summary>
    Private Sub GetByPrimaryKey()

        Dim cmd As ReadOnlyCommand

        Dim conn As ReadOnlyConnection = dsDefault.GetReadOnlyConnection

        cmd = conn.GetCommand("SELECT [IDPOREZ], [STOPA], [NAZIVPOREZ] FROM [POREZ] (NOLOCK) WHERE [IDPOREZ] = @IDPOREZ ", False)

        'Parameters
        If (cmd.IDbCommand.Parameters.Count = 0) Then
            cmd.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDPOREZ", SqlDbType.Int))
        End If
        cmd.SetParameter(0, rowPOREZ("IDPOREZ"))


        Dim VallevanPOREZselect As IDataReader = cmd.FetchData()

        If cmd.HasMoreRows Then
            RcdFound15 = 1
            rowPOREZ("IDPOREZ") = dsDefault.Db.GetInt32(VallevanPOREZselect, 0)
            rowPOREZ("STOPA") = dsDefault.Db.GetDecimal(VallevanPOREZselect, 1)
            rowPOREZ("NAZIVPOREZ") = dsDefault.Db.GetString(VallevanPOREZselect, 2)

            sMode15 = Gx_mode
            Gx_mode = StatementType.Select


            Gx_mode = sMode15
        Else
            RcdFound15 = 0
        End If
        VallevanPOREZselect.Close()

        dsDefault.CloseConnection(conn)
    End Sub


    ''' <summary>
    ''' Re-reads the stored row with UPDLOCK inside the write transaction, so the checked row stays
    ''' update-locked until that transaction ends. A lock reported by the command raises
    ''' POREZDataLockedException. A missing row, or a STOPA or NAZIVPOREZ differing from the values
    ''' saved in ReadRowPorez, raises POREZDataChangedException. Example: a row loaded with STOPA 20
    ''' and edited to 25 fails if the table meanwhile holds 22, because 20 is compared with 22.
    ''' </summary>
    Private Sub CheckOptimisticConcurrencyPorez()
        Dim currentDataReader As IDataReader

        If (Gx_mode <> StatementType.Insert) Then

            Dim cmd As ReadWriteCommand

            cmd = connDefault.GetCommand("SELECT [IDPOREZ], [STOPA], [NAZIVPOREZ] FROM [POREZ] (UPDLOCK) WHERE [IDPOREZ] = @IDPOREZ ", False)

            'Parameters
            If (cmd.IDbCommand.Parameters.Count = 0) Then
                cmd.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDPOREZ", SqlDbType.Int))
            End If
            cmd.SetParameter(0, rowPOREZ("IDPOREZ"))


            currentDataReader = cmd.FetchData()

            If cmd.Locked Then
                currentDataReader.Close()
                Throw New POREZDataLockedException(String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("lock"), New Object() {"POREZ"}))
            End If

            If cmd.HasMoreRows Then

                ' STOPA is compared as a boxed Decimal through Equals, which compares by value, so
                ' 20 and 20.00 match; NAZIVPOREZ goes through StringUtil.ObjectStringEquals.
                If Not (m__STOPAOriginal.Equals(dsDefault.Db.GetDecimal(currentDataReader, 1)) _
                   AndAlso StringUtil.ObjectStringEquals(m__NAZIVPOREZOriginal, dsDefault.Db.GetString(currentDataReader, 2))) Then
                    currentDataReader.Close()
                    Throw New POREZDataChangedException(String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), New Object() {"POREZ"}))
                End If

            Else
                currentDataReader.Close()
                Throw New POREZDataChangedException(String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), New Object() {"POREZ"}))
            End If
            currentDataReader.Close()
        End If
    End Sub

    ''' <summary>
    ''' The concurrency check runs only if Gx_mode is not Insert, which depends on how
    ''' Mode.FromRowState mapped the Added state. Parameters are added in the order of SetParameter
    ''' indices 0, 1 and 2, and the two must stay in step. A duplicate IDPOREZ reported through
    ''' DupKey raises POREZDuplicateKeyException; POREZUpdated is raised only when the insert went
    ''' through.
    ''' </summary>
    Private Sub InsertPorez()

        CheckOptimisticConcurrencyPorez()
        AfterConfirmPorez()
        Dim cmd As ReadWriteCommand

        cmd = connDefault.GetCommand("INSERT INTO [POREZ] ([IDPOREZ], [STOPA], [NAZIVPOREZ]) VALUES (@IDPOREZ, @STOPA, @NAZIVPOREZ)", False)

        'Parameters
        If (cmd.IDbCommand.Parameters.Count = 0) Then
            cmd.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDPOREZ", SqlDbType.Int))
            cmd.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@STOPA", SqlDbType.Decimal))
            cmd.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@NAZIVPOREZ", SqlDbType.NVarChar, 100))
        End If
        cmd.SetParameter(0, rowPOREZ("IDPOREZ"))
        cmd.SetParameter(1, rowPOREZ("STOPA"))
        cmd.SetParameter(2, rowPOREZ("NAZIVPOREZ"))

        cmd.ExecuteStmt()

        If cmd.DupKey Then
            Throw New POREZDuplicateKeyException(resourceManager.GetString("noupdate"))
        Else
            OnPOREZUpdated(New POREZEventArgs(rowPOREZ, StatementType.Insert))

        End If

        EndLevelPorez()


    End Sub

    ''' <summary>
    ''' Parameter positions follow the SQL text: STOPA 0, NAZIVPOREZ 1, and IDPOREZ 2 for the WHERE
    ''' clause. The concurrency check before it has already confirmed, under lock, that the row
    ''' exists with its original values.
    ''' </summary>
    Private Sub UpdatePorez()

        CheckOptimisticConcurrencyPorez()
        AfterConfirmPorez()
        Dim cmd As ReadWriteCommand

        cmd = connDefault.GetCommand("UPDATE [POREZ] SET [STOPA]=@STOPA, [NAZIVPOREZ]=@NAZIVPOREZ  WHERE [IDPOREZ] = @IDPOREZ", False)

        'Parameters
        If (cmd.IDbCommand.Parameters.Count = 0) Then
            cmd.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@STOPA", SqlDbType.Decimal))
            cmd.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@NAZIVPOREZ", SqlDbType.NVarChar, 100))
            cmd.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDPOREZ", SqlDbType.Int))
        End If
        cmd.SetParameter(0, rowPOREZ("STOPA"))
        cmd.SetParameter(1, rowPOREZ("NAZIVPOREZ"))
        cmd.SetParameter(2, rowPOREZ("IDPOREZ"))

        cmd.ExecuteStmt()

        OnPOREZUpdated(New POREZEventArgs(rowPOREZ, StatementType.Update))

        EndLevelPorez()


    End Sub

    ''' <summary>
    ''' Gx_mode is forced to Delete so the concurrency check always runs for removals. With
    ''' ErrorMask set to FkError, a foreign-key failure is reported through ForeignKeyError.
    ''' CheckDeleteErrorsPorez then looks for PROIZVOD rows that still reference this IDPOREZ, so
    ''' the resulting error names the blocking table.
    ''' </summary>
    Private Sub Delete()
        Gx_mode = StatementType.Delete

        CheckOptimisticConcurrencyPorez()
        AfterConfirmPorez()

        Dim cmd As ReadWriteCommand

        cmd = connDefault.GetCommand("DELETE FROM [POREZ]  WHERE [IDPOREZ] = @IDPOREZ", False)
        'Parameters
        If cmd.IDbCommand.Parameters.Count = 0 Then
            cmd.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDPOREZ", SqlDbType.Int))
        End If
        cmd.ErrorMask = ErrorMask.FkError
        cmd.SetParameter(0, rowPOREZ("IDPOREZ"))


        cmd.ExecuteStmt()

        If cmd.ForeignKeyError Then
            CheckDeleteErrorsPorez()
        End If


        OnPOREZUpdated(New POREZEventArgs(rowPOREZ, StatementType.Delete))

        rowPOREZ.Delete()


        sMode15 = Gx_mode
        Gx_mode = StatementType.Delete
        EndLevelPorez()
        Gx_mode = sMode15
    End Sub

    ''' <summary>
    ''' Runs on a separate read-only connection with NOLOCK. If any PROIZVOD row has this IDPOREZ,
    ''' it closes the reader and connection and raises PROIZVODInvalidDeleteException with the "del"
    ''' resource; otherwise it returns without effect.
    ''' </summary>
    Private Sub CheckDeleteErrorsPorez()
        Dim LocVallevanPROIZVODselect As IDataReader
        Dim LocConnPROIZVOD As ReadOnlyConnection


        LocConnPROIZVOD = dsDefault.GetReadOnlyConnection
        Dim cmd As ReadOnlyCommand

        cmd = LocConnPROIZVOD.GetCommand("SELECT [IDPROIZVOD] FROM [PROIZVOD] (NOLOCK) WHERE [IDPOREZ] = @IDPOREZ ", False)

        'Parameters
        If cmd.IDbCommand.Parameters.Count = 0 Then
            cmd.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDPOREZ", SqlDbType.Int))
        End If
        cmd.SetParameter(0, rowPOREZ("IDPOREZ"))

        LocVallevanPROIZVODselect = cmd.FetchData()

        If cmd.HasMoreRows Then
            LocVallevanPROIZVODselect.Close()

            dsDefault.CloseConnection(LocConnPROIZVOD)

            Throw New PROIZVODInvalidDeleteException(String.Format(resourceManager.GetString("del"), "PROIZVOD"))
        End If
        LocVallevanPROIZVODselect.Close()

        dsDefault.CloseConnection(LocConnPROIZVOD)
    End Sub


    Private Sub EndLevelPorez()
        If Gx_mode <> StatementType.Insert Then

        End If
    End Sub


    ''' <summary>
    ''' Builds one of three queries, all ordered by IDPOREZ. It uses TOP maxRows when starting at
    ''' row 0, a nested NOT IN form that skips the first startRow keys when paging further on, and
    ''' the whole table when maxRows is negative. With startRow 20 and maxRows 10, the innermost
    ''' query takes the first 20 keys, the middle one the next 10 of the rest, and the outer one
    ''' returns those rows in order. Both numbers are Integers turned into text, so only digits and
    ''' a sign reach the SQL.
    ''' </summary>
    Private Sub ScanStartPorez(ByVal startRow As Integer, ByVal maxRows As Integer)

        'Server
        connPOREZSelect4 = dsDefault.GetReadOnlyConnection


        If maxRows >= 0 Then
            If startRow = 0 Then
                scmdbuf = "SELECT TOP " & maxRows.ToString & "  [IDPOREZ], [STOPA], [NAZIVPOREZ] FROM [POREZ] (NOLOCK) ORDER BY [IDPOREZ]"
            Else
                scmdbuf = "SELECT [IDPOREZ], " & _
                          "[STOPA], [NAZIVPOREZ] FROM [POREZ] (NOLOCK) WHERE [IDPOREZ] IN ( SELECT TOP " & maxRows.ToString & " [IDPOREZ] " & _
                          " FROM [POREZ] (NOLOCK) WHERE [IDPOREZ] NOT IN ( " & _
                          "SELECT TOP " & startRow.ToString & " [IDPOREZ] " & _
                          " FROM [POREZ] (NOLOCK) ORDER BY [IDPOREZ]) ORDER BY [IDPOREZ]) ORDER BY [IDPOREZ]"
            End If
        Else
            scmdbuf = "SELECT [IDPOREZ], " & _
                            "[STOPA], [NAZIVPOREZ] " & _
                               "FROM [POREZ] " & _
                               "(NOLOCK) ORDER BY [IDPOREZ] "
        End If

        cmPOREZSelect4 = connPOREZSelect4.GetCommand(scmdbuf, False)

        POREZSelect4 = cmPOREZSelect4.FetchData()

        ' Reset so that ScanLoadPorez alone decides whether a first row exists.
        RcdFound15 = 0

        ScanLoadPorez()
    End Sub

    ''' <summary>
    ''' Advances the reader and stores Read's result in HasMoreRows, which ScanLoadPorez then tests.
    ''' </summary>
    Private Sub ScanNextPorez()
        cmPOREZSelect4.HasMoreRows = POREZSelect4.Read()

        RcdFound15 = 0

        ScanLoadPorez()
    End Sub


    ''' <summary>
    ''' Copies the reader's current record into rowPOREZ when HasMoreRows is set; otherwise
    ''' RcdFound15 stays 0 and the load loop stops.
    ''' </summary>
    Private Sub ScanLoadPorez()

        Gx_mode = StatementType.Select

        If cmPOREZSelect4.HasMoreRows Then
            RcdFound15 = 1
            rowPOREZ("IDPOREZ") = dsDefault.Db.GetInt32(POREZSelect4, 0)
            rowPOREZ("STOPA") = dsDefault.Db.GetDecimal(POREZSelect4, 1)
            rowPOREZ("NAZIVPOREZ") = dsDefault.Db.GetString(POREZSelect4, 2)
        End If

    End Sub

    Private Sub ScanEndPorez()
        Call POREZSelect4.Close()
        dsDefault.CloseConnection(connPOREZSelect4)
    End Sub


    ''' <summary>
    ''' Raises POREZUpdating after the concurrency check and before the statement is built.
    ''' </summary>
    Private Sub AfterConfirmPorez()

        'Call the event OnPOREZUpdating 
        OnPOREZUpdating(New POREZEventArgs(rowPOREZ, Gx_mode))
    End Sub


    Private Sub CreateNewRowPorez()
        rowPOREZ = POREZSet.POREZ.NewPOREZRow()
    End Sub

    ''' <summary>
    ''' A fresh row is needed first, because ScanStartPorez already loads the first record into
    ''' rowPOREZ.
    ''' </summary>
    Private Sub LoadChildPorez(ByVal startRow As Integer, ByVal maxRows As Integer)

        CreateNewRowPorez()

        ScanStartPorez(startRow, maxRows)

        LoadDataPorez(maxRows)

    End Sub

    ''' <summary>
    ''' BeginLoadData and EndLoadData bracket the adds so that constraint checks and index updates
    ''' are deferred until the end. Each pass attaches the filled row, creates a new detached row
    ''' and advances the reader. A new row is needed because an attached row cannot be added again,
    ''' and refilling it would overwrite stored data. The loop stops after maxRows rows; -1 never
    ''' matches, so the whole result is read, and the last fresh row is left unattached.
    ''' </summary>
    Private Sub LoadDataPorez(ByVal maxRows As Integer)

        Dim recordCount As Integer

        POREZSet.POREZ.BeginLoadData()

        recordCount = 0

        If RcdFound15 <> 0 Then


            ' Load child from GX Level.
            ScanLoadPorez()

            'Adds the first record
            Do While RcdFound15 <> 0 AndAlso recordCount <> maxRows

                recordCount += 1

                LoadRowPorez()
                CreateNewRowPorez()
                ScanNextPorez()
            Loop
        End If

        ScanEndPorez()

        POREZSet.POREZ.EndLoadData()

    End Sub

    Private Sub AddRowPorez()

        POREZSet.POREZ.AddPOREZRow(rowPOREZ)

    End Sub

    Private Sub OnPOREZUpdated(ByVal e As POREZEventArgs)
        RaiseEvent POREZUpdated(Me, e)
    End Sub

    Private Sub OnPOREZUpdating(ByVal e As POREZEventArgs)
        RaiseEvent POREZUpdating(Me, e)
    End Sub

    ''' <summary>
    ''' Carries the row and statement kind to POREZUpdating and POREZUpdated handlers. Reassigning
    ''' Row changes only these arguments; the adapter keeps writing from its own rowPOREZ.
    ''' </summary>
    Public Class POREZEventArgs
        Inherits System.EventArgs

        Public _statementType As System.Data.StatementType
        Public _dataRow As POREZDataSet.POREZRow

        Public Sub New(ByVal row As POREZDataSet.POREZRow, ByVal statementType As System.Data.StatementType)
            _dataRow = row
            _statementType = statementType
        End Sub

        Public ReadOnly Property StatementType() As System.Data.StatementType
            Get
                Return _statementType
            End Get
        End Property

        Public Property Row() As POREZDataSet.POREZRow
            Get
                Return _dataRow
            End Get
            Set(ByVal value As POREZDataSet.POREZRow)
                _dataRow = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Signature shared by the POREZUpdating and POREZUpdated events.
    ''' </summary>
    Public Delegate Sub POREZUpdateEventHandler( _
        ByVal sender As Object, ByVal e As POREZEventArgs)


    ''' <summary>
    ''' Called from a Finally block by each operation that called InitializeMembers; the next
    ''' operation creates a new store.
    ''' </summary>
    Protected Sub Cleanup()
        dsDefault.Dispose()
    End Sub

    ''' <summary>
    ''' Resets per-row state before each operation. The originals start as new Object instances,
    ''' which equal no value read from the database.
    ''' </summary>
    Private Sub Initialize()
        resourceManager = Vallevan.Utils.ResourceManager.Instance

        RcdFound15 = 0

        _Gxremove = False
        m__STOPAOriginal = New Object
        m__NAZIVPOREZOriginal = New Object
        scmdbuf = ""

        If Transaction Is Nothing Then
            Transaction = CType(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("_Vallevan_Transaction")), IDbTransaction)
        End If
    End Sub


    ''' <summary>
    ''' Thrown by Fill(dataSet, iDPOREZ) when no row has the key. Like the other exceptions below,
    ''' it is serializable and passes every constructor, including the serialization one, to its
    ''' Vallevan base, so it can cross application domains.
    ''' </summary>
    <Serializable()> Public Class POREZNotFoundException : Inherits Vallevan.DataNotFoundException
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub

        Public Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub

        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, _
                          ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    ''' <summary>
    ''' Thrown when the command reports the row as locked during the concurrency check.
    ''' </summary>
    <Serializable()> Public Class POREZDataLockedException : Inherits Vallevan.DataLockedException
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub

        Public Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub

        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, _
                          ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    ''' <summary>
    ''' Thrown when the stored row is gone or differs from the values the set was loaded with.
    ''' </summary>
    <Serializable()> Public Class POREZDataChangedException : Inherits Vallevan.DataChangedException
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub

        Public Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub

        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, _
                          ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    ''' <summary>
    ''' Thrown when an insert reports a duplicate IDPOREZ through DupKey.
    ''' </summary>
    <Serializable()> Public Class POREZDuplicateKeyException : Inherits Vallevan.DuplicateKeyException
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub

        Public Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub

        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, _
                          ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    ''' <summary>
    ''' Thrown when a deleted POREZ row is still referenced by PROIZVOD rows.
    ''' </summary>
    <Serializable()> Public Class PROIZVODInvalidDeleteException : Inherits Vallevan.InvalidDeleteException
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub

        Public Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub

        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, _
                          ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

End Class
