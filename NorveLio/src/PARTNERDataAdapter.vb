' Loads partners (PARTNER) and their child rows (PARTNER1, keyed by IDPARTNER and IDADRESA) from
' SQL Server into a typed PARTNERDataSet, and saves changed rows back, behind the IDataAdapter
' contract. Each fill first asks the shared cache. On a miss, InitializeMembers builds a fresh
' DataStore, PARTNERSet is pointed at the caller's DataSet, and a scan or key lookup writes
' database values into the shared rowPARTNER buffer before the row is appended. The loaded rows
' are then accepted, cached, and the store is disposed in Cleanup. Update walks the changed
' PARTNER rows inside one transaction: it captures original values, compares them with the locked
' database row, and writes the parent and its PARTNER1 rows, raising Updating and Updated events
' around each write. Private methods share rowPARTNER, rowPARTNER1, Gx_mode and the RcdFound
' flags, so they only work between InitializeMembers and Cleanup, in the order the public methods
' call them.
Option Explicit On 
Option Strict On 

Imports System
Imports System.Data
Imports System.Globalization
Imports System.Resources
Imports System.Xml.Serialization
Imports System.Data.SqlClient
Imports Vallevan
Imports Vallevan.Data
Imports Vallevan.Data.Helpers
Imports Vallevan.Utils
Imports Vallevan.Caching
Imports Microsoft.Practices.EnterpriseLibrary.Caching

'<workwithdata>
Public Class PARTNERDataAdapter
    Inherits System.MarshalByRefObject
    Implements System.Data.IDataAdapter, IPARTNERDataAdapter

    ''' <summary>
    ''' The typed DataSet every load and save works on. InitializeMembers replaces it with a new
    ''' empty set, so public methods assign the caller's DataSet only after calling
    ''' InitializeMembers, never before.
    ''' </summary>
    Public PARTNERSet As PARTNERDataSet
    ''' <summary>
    ''' Passed to GetReadWriteConnection in Update. When it is still Nothing at initialization,
    ''' Initialize fills it from the thread's named data slot.
    ''' </summary>
    Public daCurrentTransaction As System.Data.IDbTransaction
    ''' <summary>
    ''' Cursor row for the child table. ProcessNestedLevelPartner1 points it at each changed
    ''' PARTNER1 row, and the PARTNER1 check, insert, update and delete methods take every value
    ''' from it.
    ''' </summary>
    Public rowPARTNER1 As PARTNERDataSet.PARTNER1Row
    ''' <summary>
    ''' Cursor row for PARTNER, used instead of parameters. Scans and key lookups write database
    ''' values into it before it is added to the table; Update points it at each changed row, and
    ''' the write and check methods read from it.
    ''' </summary>
    Public rowPARTNER As PARTNERDataSet.PARTNERRow
    ''' <summary>
    ''' Created by GetFillParameters with a single Int parameter named IDPARTNER. Once the caller
    ''' sets its Value, the typed Fill loads only that partner.
    ''' </summary>
    Public fillDataParameters As SqlParameter()

    ' default property definitions
    Public Property Transaction() As System.Data.IDbTransaction
        Get
            Return Me.daCurrentTransaction
        End Get
        Set(ByVal Value As System.Data.IDbTransaction)
            Me.daCurrentTransaction = Value
        End Set
    End Property
    ''' <summary>
    ''' Fixed at Passthrough. The setter discards any assignment, and none of the loads here read
    ''' this value.
    ''' </summary>
    Public Property MissingMappingAction() As System.Data.MissingMappingAction Implements System.Data.IDataAdapter.MissingMappingAction
        Get
            Return System.Data.MissingMappingAction.Passthrough
        End Get
        Set(ByVal Value As System.Data.MissingMappingAction)
        End Set
    End Property
    ''' <summary>
    ''' Fixed at Ignore. As with MissingMappingAction, assignments have no effect.
    ''' </summary>
    Public Property MissingSchemaAction() As System.Data.MissingSchemaAction Implements System.Data.IDataAdapter.MissingSchemaAction
        Get
            Return System.Data.MissingSchemaAction.Ignore
        End Get
        Set(ByVal Value As System.Data.MissingSchemaAction)
        End Set
    End Property
    Public ReadOnly Property TableMappings() As System.Data.ITableMappingCollection Implements System.Data.IDataAdapter.TableMappings
        Get
            ' Each read returns a new empty collection, so mappings added through this property
            ' are not kept. Columns are mapped by name in the scan code instead.
            Return New System.Data.Common.DataTableMappingCollection()
        End Get
    End Property


    ' interface Fill that accepts an IDataReader
    Public Overridable Function Fill(ByVal dataSet As PARTNERDataSet, ByVal dataRecord As IDataRecord) As Integer
        ' Only the IDPARTNER column is read. CInt fails on DBNull or non-numeric content before
        ' any query runs. The called overload throws PARTNERNotFoundException when no partner has
        ' that id.
        Return Me.Fill(dataSet, CInt(dataRecord("IDPARTNER")))
    End Function

    Public Overridable Function Fill(ByVal dataSet As PARTNERDataSet, ByVal dataRecord As DataRow) As Integer
        ' Same as the IDataRecord overload: the row's IDPARTNER selects the partner, and a missing
        ' partner raises PARTNERNotFoundException.
        Return Me.Fill(dataSet, CInt(dataRecord("IDPARTNER")))
    End Function

    ''' <summary>
    ''' Describes the tables already in the DataSet without querying the database; schemaType plays
    ''' no part.
    ''' </summary>
    Public Overridable Function FillSchema(ByVal dataSet As System.Data.DataSet, ByVal schemaType As System.Data.SchemaType) As System.Data.DataTable() Implements System.Data.IDataAdapter.FillSchema
        ' An upper bound of Count - 1 gives Count elements. Three tables give bounds 0 to 2, and
        ' an empty DataSet gives a bound of -1, which is a zero-length array.
        Dim dataTables As DataTable() = New DataTable(dataSet.Tables.Count - 1) {}
        ' CopyTo copies references, so the returned array holds the DataSet's live DataTable
        ' objects.
        dataSet.Tables.CopyTo(dataTables, 0)
        Return dataTables
    End Function

    ' TYPED interface Fill that accepts a typed PARTNERDataSet
    Public Overridable Function Fill(ByVal dataSet As PARTNERDataSet) As Integer
        ' After GetFillParameters has been called and its parameter's Value is set, Fill loads only
        ' the partner whose id is that Value, which must be an integer. This path uses the
        ' FillByIDPARTNER cache entry, not the "Fill" entry.
        If Not (fillDataParameters Is Nothing) AndAlso Not (fillDataParameters(0).Value Is Nothing) Then
            ' Int32.Parse works on the value's text. A Value of 42 loads partner 42, while text
            ' such as "abc" raises FormatException before any query. This path goes through
            ' FillByIDPARTNER's own cache entry.
            Me.Fill(dataSet, Int32.Parse(fillDataParameters(0).Value.ToString()))
        ElseIf EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "Fill", FillMethod.Fill, New String() {}, New Object() {}) Then
            Return 0
        Else
            Try
                ' Must come before the assignment below, because it replaces PARTNERSet with a new
                ' empty set and creates the DataStore that the scan reads through.
                Me.InitializeMembers()

                PARTNERSet = dataSet
                ' Loads every partner. A negative maxRows selects the query without TOP, and the
                ' loader's row count never equals -1, so its loop runs until the reader is
                ' exhausted.
                Me.LoadChildPartner(0, -1)
                ' Marks the loaded rows Unchanged, so a later Update on this DataSet does not send
                ' them back as inserts.
                dataSet.AcceptChanges()
                ' Reached only after the load succeeded, so a query that throws leaves no cache
                ' entry behind.
                EnterpriseLibrary.Instance.GetCache().Add(dataSet, "Fill", FillMethod.Fill, New String() {}, New Object() {}, Configuration.Cache.HardlyEver)

                Return 0
            Finally
                ' Disposes the DataStore created by InitializeMembers on success and on failure
                ' alike.
                Me.Cleanup()
            End Try
        End If
        ' The id path ends here with 0; a missing partner has already thrown inside Fill(dataSet,
        ' id).
        Return 0
    End Function

    ''' <summary>
    ''' Loads every partner whose IDTIPPARTNERA equals the argument, in IDPARTNER order. The cache
    ''' key holds the parameter name and value, so type 3 and type 4 are cached as separate entries.
    ''' </summary>
    Public Overridable Function FillByIDTIPPARTNERA(ByVal dataSet As PARTNERDataSet, ByVal iDTIPPARTNERA As Integer) As Integer
        If EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "FillByIDTIPPARTNERA", FillMethod.FillBy, New String() {"IDTIPPARTNERA"}, New Object() {iDTIPPARTNERA}) Then
            Return 0
        Else
            Me.InitializeMembers()

            PARTNERSet = dataSet
            ' This row is not yet in the table; it carries the filter. ScanByIDTIPPARTNERA reads
            ' its IDTIPPARTNERA as the query parameter, then the first result overwrites the same
            ' row, and LoadDataPartner adds it.
            rowPARTNER = PARTNERSet.PARTNER.NewPARTNERRow
            rowPARTNER.IDTIPPARTNERA = iDTIPPARTNERA
            Try
                ' startRow 0 with maxRows -1 means no paging, the same as the unfiltered Fill.
                Me.LoadByIDTIPPARTNERA(0, -1)
                dataSet.AcceptChanges()

                ' Cached only when the load and AcceptChanges both succeeded.
                EnterpriseLibrary.Instance.GetCache().Add(dataSet, "FillByIDTIPPARTNERA", FillMethod.FillBy, New String() {"IDTIPPARTNERA"}, New Object() {iDTIPPARTNERA}, Configuration.Cache.HardlyEver)

                Return 0
            Finally
                Me.Cleanup()
            End Try
        End If
    End Function

    ''' <summary>
    ''' Page variant of FillByIDTIPPARTNERA. The cache key also carries startRow and maxRows, so
    ''' each page is a separate entry. For example, startRow 20 and maxRows 10 return the 21st to
    ''' 30th partners of that type in IDPARTNER order.
    ''' </summary>
    Public Overridable Function FillPageByIDTIPPARTNERA(ByVal dataSet As PARTNERDataSet, ByVal iDTIPPARTNERA As Integer, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
        If EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "FillPageByIDTIPPARTNERA", FillMethod.FillPageBy, New String() {"IDTIPPARTNERA"}, New Object() {iDTIPPARTNERA}, startRow, maxRows) Then
            Return 0
        Else
            Me.InitializeMembers()

            PARTNERSet = dataSet
            ' As in FillByIDTIPPARTNERA, this detached row supplies the filter value and then
            ' receives the first row of the page.
            rowPARTNER = PARTNERSet.PARTNER.NewPARTNERRow
            rowPARTNER.IDTIPPARTNERA = iDTIPPARTNERA
            Try
                ' Both the query and the loader limit the row count to maxRows; see
                ' ScanByIDTIPPARTNERA for how startRow skips rows.
                Me.LoadByIDTIPPARTNERA(startRow, maxRows)
                dataSet.AcceptChanges()

                EnterpriseLibrary.Instance.GetCache().Add(dataSet, "FillPageByIDTIPPARTNERA", FillMethod.FillPageBy, New String() {"IDTIPPARTNERA"}, New Object() {iDTIPPARTNERA}, startRow, maxRows, Configuration.Cache.HardlyEver)

                Return 0
            Finally
                Me.Cleanup()
            End Try
        End If
    End Function

    ''' <summary>
    ''' Returns whether the partner exists. A cache hit counts as found without a database check.
    ''' </summary>
    Public Overridable Function FillByIDPARTNER(ByVal dataSet As PARTNERDataSet, ByVal iDPARTNER As Integer) As Boolean
        If EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "FillByIDPARTNER", FillMethod.FillByPrimaryKey, New String() {"IDPARTNER"}, New Object() {iDPARTNER}) Then
            Return True
        Else
            Me.InitializeMembers()

            PARTNERSet = dataSet
            rowPARTNER = PARTNERSet.PARTNER.NewPARTNERRow
            ' GetByPrimaryKey reads the key from this row. On a match it fills the row's other
            ' columns, and LoadTablePartner then adds the row to the table.
            rowPARTNER.IDPARTNER = iDPARTNER
            Try
                Me.LoadTablePartner()
                dataSet.AcceptChanges()
                ' Only a found partner is cached, so an id that does not exist is queried again on
                ' every call.
                If RcdFound13 <> 0 Then
                    EnterpriseLibrary.Instance.GetCache().Add(dataSet, "FillByIDPARTNER", FillMethod.FillByPrimaryKey, New String() {"IDPARTNER"}, New Object() {iDPARTNER}, Configuration.Cache.HardlyEver)
                End If
            Finally
                Me.Cleanup()
            End Try

            ' RcdFound13 is set by GetByPrimaryKey to 1 on a match and 0 otherwise.
            Return (RcdFound13 <> 0)
        End If
    End Function

    ' TYPE AndNotExists interface Fill that accepts a typed PARTNERDataSet
    Public Overridable Function Fill(ByVal dataSet As PARTNERDataSet, ByVal iDPARTNER As Integer) As Integer
        ' Turns a not-found result into an exception whose message is the "inex" resource
        ' formatted with the table name.
        If Not Me.FillByIDPARTNER(dataSet, iDPARTNER) Then
            Throw New PARTNERNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "PARTNER"))
        End If

        Return 0
    End Function

    ''' <summary>
    ''' Opens and disposes its own DataStore around the count, so it needs no earlier fill on this
    ''' instance.
    ''' </summary>
    Public Overridable Function GetRecordCountByIDTIPPARTNERA(ByVal iDTIPPARTNERA As Integer) As Integer
        Me.InitializeMembers()
        Try
            Return Me.GetInternalRecordCountByIDTIPPARTNERA(iDTIPPARTNERA)
        Finally
            Me.Cleanup()
        End Try
    End Function

    Private Function GetInternalRecordCountByIDTIPPARTNERA(ByVal iDTIPPARTNERA As Integer) As Integer
        ' Uses a read-only connection that is separate from any Update transaction. NOLOCK lets
        ' the count include uncommitted rows.
        connPARTNERSelect1 = dsDefault.GetReadOnlyConnection()
        Dim iReturnValue As Integer
        PARTNERSelect1 = Nothing
        Try
            cmPARTNERSelect1 = connPARTNERSelect1.GetCommand("SELECT COUNT(*) FROM [PARTNER] (NOLOCK) WHERE [IDTIPPARTNERA] = @IDTIPPARTNERA ", False)
            ' A parameter is added only when the command has none, so a command that already
            ' carries @IDTIPPARTNERA is reused as it is.
            If cmPARTNERSelect1.IDbCommand.Parameters.Count = 0 Then cmPARTNERSelect1.IDbCommand.Parameters.Add(New SqlParameter("@IDTIPPARTNERA", System.Data.SqlDbType.Int))
            cmPARTNERSelect1.SetParameter(0, iDTIPPARTNERA)

            PARTNERSelect1 = cmPARTNERSelect1.FetchData()
            ' Any NULL in the count column is reported as 0.
            If PARTNERSelect1.IsDBNull(0) Then
                iReturnValue = 0
            Else
                iReturnValue = PARTNERSelect1.GetInt32(0)
            End If
        Finally
            ' The reader is closed only if FetchData returned one. The connection is closed in
            ' every case, including when GetCommand or FetchData throws.
            If Not PARTNERSelect1 Is Nothing Then PARTNERSelect1.Close()
            dsDefault.CloseConnection(connPARTNERSelect1)
        End Try

        Return iReturnValue
    End Function

    ''' <summary>
    ''' Untyped IDataAdapter entry point. It also implements IPARTNERDataAdapter.Fill.
    ''' </summary>
    Public Overridable Function Fill(ByVal dataSet As System.Data.DataSet) As Integer Implements System.Data.IDataAdapter.Fill, IPARTNERDataAdapter.Fill
        ' Any other DataSet gives Nothing here and is filled through a new PARTNERDataSet below.
        PARTNERSet = TryCast(dataSet, PARTNERDataSet)

        ' Retrieve PARTNERSet
        If Not PARTNERSet Is Nothing Then
            ' Retrieve PARTNERSet with an existing PARTNERDataSet
            Return Me.Fill(PARTNERSet)
        End If

        ' Retrieve a new PARTNERSet
        PARTNERSet = New PARTNERDataSet
        ' Any other DataSet type is loaded through a fresh PARTNERDataSet, which takes the same
        ' cache and fillDataParameters path as the typed Fill.
        Me.Fill(PARTNERSet)
        ' Merge copies the PARTNER and PARTNER1 tables and rows into the caller's DataSet under
        ' the standard Merge rules; the result is 0 either way.
        dataSet.Merge(PARTNERSet)

        Return 0
    End Function

    ' TYPED interface FillPage that accepts a typed PARTNERDataSet
    Public Overridable Function FillPage(ByVal dataSet As PARTNERDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IPARTNERDataAdapter.FillPage
        ' Unfiltered page of partners cached per (startRow, maxRows). For example, startRow 0 and
        ' maxRows 25 build a SELECT TOP 25 query.
        If EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "FillPage", FillMethod.FillPage, New String() {}, New Object() {}, startRow, maxRows) Then
            Return 0
        Else
            Me.InitializeMembers()

            PARTNERSet = dataSet
            Try
                ' Creates a new buffer row, runs the paged query and loads at most maxRows rows.
                Me.LoadChildPartner(startRow, maxRows)
                dataSet.AcceptChanges()
                EnterpriseLibrary.Instance.GetCache().Add(dataSet, "FillPage", FillMethod.FillPage, New String() {}, New Object() {}, startRow, maxRows, Configuration.Cache.HardlyEver)

                Return 0
            Finally
                Me.Cleanup()
            End Try
        End If
    End Function


    ' interface GetRecordCount
    Public Overridable Function GetRecordCount() As Integer
        ' Same pattern as GetRecordCountByIDTIPPARTNERA, without the type filter.
        Me.InitializeMembers()
        Try
            Return Me.GetInternalRecordCount()
        Finally
            Me.Cleanup()
        End Try
    End Function

    ' interface GetRecordCount
    Private Function GetInternalRecordCount() As Integer
        connPARTNERSelect2 = dsDefault.GetReadOnlyConnection()
        Dim iReturnValue As Integer
        PARTNERSelect2 = Nothing
        Try
            ' No WHERE clause, so every PARTNER row is counted, with NOLOCK as above.
            cmPARTNERSelect2 = connPARTNERSelect2.GetCommand("SELECT COUNT(*) FROM [PARTNER] (NOLOCK) ", False)

            PARTNERSelect2 = cmPARTNERSelect2.FetchData()
            ' A NULL count is reported as 0, as in the filtered count.
            If PARTNERSelect2.IsDBNull(0) Then
                iReturnValue = 0
            Else
                iReturnValue = PARTNERSelect2.GetInt32(0)
            End If
        Finally
            If Not PARTNERSelect2 Is Nothing Then PARTNERSelect2.Close()
            dsDefault.CloseConnection(connPARTNERSelect2)
        End Try

        Return iReturnValue
    End Function

    Public Overridable Function GetFillParameters() As System.Data.IDataParameter() Implements System.Data.IDataAdapter.GetFillParameters
        ' Created on the first call and then returned as the same array each time, so a Value the
        ' caller sets stays in place for the next typed Fill.
        If (fillDataParameters Is Nothing) Then
            fillDataParameters = New SqlParameter() {New SqlParameter("IDPARTNER", System.Data.SqlDbType.Int)}
        End If
        Return fillDataParameters
    End Function

    ' interface Update that accepts an untyped DataSet
    Public Overridable Function Update(ByVal dataSet As System.Data.DataSet) As Integer Implements System.Data.IDataAdapter.Update, IPARTNERDataAdapter.Update
        ' Runs before the cast so that dsDefault exists for the connection below.
        Me.InitializeMembers()

        ' CType of Nothing gives Nothing and leads to the ArgumentException at the end. A DataSet
        ' of another runtime type makes the cast itself throw.
        PARTNERSet = CType(dataSet, PARTNERDataSet)

        If Not PARTNERSet Is Nothing Then
            ' The read-write connection is bound to daCurrentTransaction, which Initialize may
            ' have taken from the thread slot.
            Me.connDefault = dsDefault.GetReadWriteConnection(daCurrentTransaction)
            Try
                ' Every insert, update and delete of this call, parent and child rows alike, runs
                ' in this one transaction.
                connDefault.BeginTransaction()

                Dim rowSetPARTNER As PARTNERDataSet.PARTNERRow
                ' Only PARTNER rows drive the loop. PARTNER1 rows are written from inside the
                ' handling of their changed parent row, through ProcessLevelPartner or Delete.
                For Each rowSetPARTNER In PARTNERSet.PARTNER
                    rowPARTNER = rowSetPARTNER
                    ' Unchanged rows are skipped, so they get neither a concurrency check nor any
                    ' events.
                    If IsRowChanged(rowPARTNER) Then
                        ' Must run before the write. It sets Gx_mode from the row state, captures
                        ' the original values that the concurrency check compares, and for a
                        ' deleted row swaps rowPARTNER for a clone of its original version and
                        ' sets _Gxremove.
                        Me.ReadRowPartner()

                        ' Added rows are inserted; among the remaining changed rows, _Gxremove
                        ' separates deletes from updates.
                        If rowPARTNER.RowState = DataRowState.Added Then
                            Me.InsertPartner()
                        Else
                            If _Gxremove Then
                                Me.Delete()
                            Else
                                Me.UpdatePartner()
                            End If
                        End If
                    End If
                Next
                ' Reached only when every row succeeded. An exception from any check, statement or
                ' event handler skips the commit and reaches the Rollback instead.
                connDefault.Commit()

                ' The cache sees the saved DataSet only after the commit, so cached fills never
                ' hold changes that were rolled back.
                EnterpriseLibrary.Instance.GetCache().Update(PARTNERSet, Configuration.Cache.HardlyEver)
                ' Reached only when every row and the Commit succeeded. On failure the DataSet keeps
                ' its pending changes, so it can be submitted again after the rollback.
                dataSet.AcceptChanges()
                Return 0
            Catch e As System.Exception
                ' Undoes all statements of this call in the database. The DataSet rows keep their
                ' row states because AcceptChanges was not reached.
                connDefault.Rollback()
                Throw e
            Finally
                Me.Cleanup()
            End Try
        End If

        ' Reached only when the argument was Nothing; the message comes from the "nulldset"
        ' resource.
        Throw New System.ArgumentException(resourceManager.GetString("nulldset"))

    End Function

    Private Sub LoadRowPartner1()
        AddRowPartner1()
    End Sub

    Private Sub ReadRowPartner1()
        ' Mode.FromRowState turns the child row's state into the statement mode used by the
        ' concurrency check and the Updating event.
        Gx_mode = Vallevan.Utils.Mode.FromRowState(rowPARTNER1.RowState)

        ' Only rows loaded from the database have an Original version. For an added row, the
        ' current values stand in as the originals.
        If rowPARTNER1.RowState <> DataRowState.Added Then
            m__ADRESAULICAOriginal = rowPARTNER1("ADRESAULICA", DataRowVersion.Original)
            m__ADRESAMJESTOOriginal = rowPARTNER1("ADRESAMJESTO", DataRowVersion.Original)
            m__SALJIOriginal = rowPARTNER1("SALJI", DataRowVersion.Original)
        Else
            m__ADRESAULICAOriginal = rowPARTNER1("ADRESAULICA")
            m__ADRESAMJESTOOriginal = rowPARTNER1("ADRESAMJESTO")
            m__SALJIOriginal = rowPARTNER1("SALJI")
        End If

        ' A deleted row's current values cannot be read in ADO.NET. The code therefore continues
        ' with a clone of the original version, which still holds the IDPARTNER and IDADRESA keys
        ' the DELETE needs.
        _Gxremove43 = (rowPARTNER1.RowState = DataRowState.Deleted)
        If _Gxremove43 Then rowPARTNER1 = CType(Vallevan.Utils.DataSetUtil.CloneOriginalDataRow(rowPARTNER1), PARTNERDataSet.PARTNER1Row)
    End Sub

    Private Sub CheckOptimisticConcurrencyPartner1()
        ' optimistic concurrency control   
        If Gx_mode <> StatementType.Insert Then
            ' UPDLOCK runs inside the connDefault transaction, so the checked row stays locked
            ' until commit or rollback and cannot change between this check and the write.
            Dim cmOptimisticPARTNER1Select As Vallevan.Data.ReadWriteCommand = connDefault.GetCommand("SELECT [IDPARTNER], [IDADRESA], [ADRESAULICA], [ADRESAMJESTO], [SALJI] FROM [PARTNER1] (UPDLOCK) WHERE [IDPARTNER] = @IDPARTNER AND [IDADRESA] = @IDADRESA ", False)
            If cmOptimisticPARTNER1Select.IDbCommand.Parameters.Count = 0 Then
                cmOptimisticPARTNER1Select.IDbCommand.Parameters.Add(New SqlParameter("@IDPARTNER", System.Data.SqlDbType.Int))
                cmOptimisticPARTNER1Select.IDbCommand.Parameters.Add(New SqlParameter("@IDADRESA", System.Data.SqlDbType.Int))
            End If

            cmOptimisticPARTNER1Select.SetParameter(0, rowPARTNER1("IDPARTNER"))
            cmOptimisticPARTNER1Select.SetParameter(1, rowPARTNER1("IDADRESA"))
            Dim PARTNER1Optimistic As System.Data.IDataReader = cmOptimisticPARTNER1Select.FetchData()
            ' A row held by another session ends the save with PARTNER1DataLockedException,
            ' formatted from the "lock" resource.
            If cmOptimisticPARTNER1Select.Locked Then
                PARTNER1Optimistic.Close()
                Throw New PARTNER1DataLockedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "PARTNER1"))
            End If

            ' Fails when the row has vanished or any non-key column differs from the value
            ' captured in ReadRowPartner1. For example, if SALJI was False when loaded but True in
            ' the database now, the Boolean comparison fails and PARTNER1DataChangedException
            ' rolls back the whole Update.
            If (cmOptimisticPARTNER1Select.HasMoreRows = False) OrElse _
                (StringUtil.ObjectStringEquals(m__ADRESAULICAOriginal, dsDefault.Db.GetString(PARTNER1Optimistic, 2)) = False) OrElse _
                (StringUtil.ObjectStringEquals(m__ADRESAMJESTOOriginal, dsDefault.Db.GetString(PARTNER1Optimistic, 3)) = False) OrElse _
                (m__SALJIOriginal.Equals(dsDefault.Db.GetBoolean(PARTNER1Optimistic, 4)) = False) _
            Then
                PARTNER1Optimistic.Close()
                Throw New PARTNER1DataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "PARTNER1"))
            End If

            PARTNER1Optimistic.Close()
        End If


    End Sub

    ''' <summary>
    ''' The concurrency check returns at once here, because ProcessNestedLevelPartner1 set Gx_mode
    ''' to Insert before calling.
    ''' </summary>
    Private Sub InsertPartner1()
        Me.CheckOptimisticConcurrencyPartner1()
        ' PARTNER1Updating is raised before the statement, so a handler that throws stops the
        ' insert and rolls back the whole Update.
        Me.AfterConfirmPartner1()


        ' Insert PARTNER1
        Dim cmPARTNER1Insert As Vallevan.Data.ReadWriteCommand = connDefault.GetCommand("INSERT INTO [PARTNER1] ([IDPARTNER], [IDADRESA], [ADRESAULICA], [ADRESAMJESTO], [SALJI]) VALUES (@IDPARTNER, @IDADRESA, @ADRESAULICA, @ADRESAMJESTO, @SALJI)", False)

        ' Parameters are added in column order, and the SetParameter indexes below rely on that
        ' order. The NVarChar sizes 150 and 50 set the length each value is sent with.
        If cmPARTNER1Insert.IDbCommand.Parameters.Count = 0 Then
            cmPARTNER1Insert.IDbCommand.Parameters.Add(New SqlParameter("@IDPARTNER", System.Data.SqlDbType.Int))
            cmPARTNER1Insert.IDbCommand.Parameters.Add(New SqlParameter("@IDADRESA", System.Data.SqlDbType.Int))
            cmPARTNER1Insert.IDbCommand.Parameters.Add(New SqlParameter("@ADRESAULICA", System.Data.SqlDbType.NVarChar, 150))
            cmPARTNER1Insert.IDbCommand.Parameters.Add(New SqlParameter("@ADRESAMJESTO", System.Data.SqlDbType.NVarChar, 50))
            cmPARTNER1Insert.IDbCommand.Parameters.Add(New SqlParameter("@SALJI", System.Data.SqlDbType.Bit))
        End If

        cmPARTNER1Insert.SetParameter(0, rowPARTNER1("IDPARTNER"))
        cmPARTNER1Insert.SetParameter(1, rowPARTNER1("IDADRESA"))
        cmPARTNER1Insert.SetParameter(2, rowPARTNER1("ADRESAULICA"))
        cmPARTNER1Insert.SetParameter(3, rowPARTNER1("ADRESAMJESTO"))
        cmPARTNER1Insert.SetParameter(4, rowPARTNER1("SALJI"))
        cmPARTNER1Insert.ExecuteStmt()

        ' A duplicate (IDPARTNER, IDADRESA) pair raises PARTNER1DuplicateKeyException with the
        ' "noupdate" message.
        If cmPARTNER1Insert.DupKey Then
            Throw New PARTNER1DuplicateKeyException(resourceManager.GetString("noupdate"))
        End If

        ' After Insert
        Me.OnPARTNER1Updated(New PARTNERDataAdapter.PARTNER1EventArgs(rowPARTNER1, System.Data.StatementType.Insert))


        Me.EndLevelPartner1()


    End Sub

    ''' <summary>
    ''' Only the three non-key columns are set. IDPARTNER and IDADRESA stay in the WHERE clause, so
    ''' the row is found by its key.
    ''' </summary>
    Private Sub UpdatePartner1()
        Me.CheckOptimisticConcurrencyPartner1()
        Me.AfterConfirmPartner1()


        ' Update PARTNER1
        Dim cmPARTNER1Update As Vallevan.Data.ReadWriteCommand = connDefault.GetCommand("UPDATE [PARTNER1] SET [ADRESAULICA]=@ADRESAULICA, [ADRESAMJESTO]=@ADRESAMJESTO, [SALJI]=@SALJI  WHERE [IDPARTNER] = @IDPARTNER AND [IDADRESA] = @IDADRESA", False)

        ' Unlike the INSERT, the three values come first and the two keys last, matching the SET
        ' ... WHERE text; the SetParameter indexes below follow this order.
        If cmPARTNER1Update.IDbCommand.Parameters.Count = 0 Then
            cmPARTNER1Update.IDbCommand.Parameters.Add(New SqlParameter("@ADRESAULICA", System.Data.SqlDbType.NVarChar, 150))
            cmPARTNER1Update.IDbCommand.Parameters.Add(New SqlParameter("@ADRESAMJESTO", System.Data.SqlDbType.NVarChar, 50))
            cmPARTNER1Update.IDbCommand.Parameters.Add(New SqlParameter("@SALJI", System.Data.SqlDbType.Bit))
            cmPARTNER1Update.IDbCommand.Parameters.Add(New SqlParameter("@IDPARTNER", System.Data.SqlDbType.Int))
            cmPARTNER1Update.IDbCommand.Parameters.Add(New SqlParameter("@IDADRESA", System.Data.SqlDbType.Int))
        End If

        cmPARTNER1Update.SetParameter(0, rowPARTNER1("ADRESAULICA"))
        cmPARTNER1Update.SetParameter(1, rowPARTNER1("ADRESAMJESTO"))
        cmPARTNER1Update.SetParameter(2, rowPARTNER1("SALJI"))
        cmPARTNER1Update.SetParameter(3, rowPARTNER1("IDPARTNER"))
        cmPARTNER1Update.SetParameter(4, rowPARTNER1("IDADRESA"))
        cmPARTNER1Update.ExecuteStmt()


        ' After Update
        Me.OnPARTNER1Updated(New PARTNERDataAdapter.PARTNER1EventArgs(rowPARTNER1, System.Data.StatementType.Update))


        Me.EndLevelPartner1()
    End Sub

    Private Sub DeletePartner1()
        ' Delete mode makes the concurrency check run and the Updating and Updated events report
        ' Delete.
        Gx_mode = System.Data.StatementType.Delete

        Me.CheckOptimisticConcurrencyPartner1()
        Me.AfterConfirmPartner1()


        ' Delete PARTNER1
        Dim cmPARTNER1Delete As Vallevan.Data.ReadWriteCommand = connDefault.GetCommand("DELETE FROM [PARTNER1]  WHERE [IDPARTNER] = @IDPARTNER AND [IDADRESA] = @IDADRESA", False)
        If cmPARTNER1Delete.IDbCommand.Parameters.Count = 0 Then
            cmPARTNER1Delete.IDbCommand.Parameters.Add(New SqlParameter("@IDPARTNER", System.Data.SqlDbType.Int))
            cmPARTNER1Delete.IDbCommand.Parameters.Add(New SqlParameter("@IDADRESA", System.Data.SqlDbType.Int))
        End If

        cmPARTNER1Delete.ErrorMask = Vallevan.Data.ErrorMask.DoNotTriggerForeignKeyError

        cmPARTNER1Delete.SetParameter(0, rowPARTNER1("IDPARTNER"))
        cmPARTNER1Delete.SetParameter(1, rowPARTNER1("IDADRESA"))
        cmPARTNER1Delete.ExecuteStmt()

        ' After Delete
        Me.OnPARTNER1Updated(New PARTNERDataAdapter.PARTNER1EventArgs(rowPARTNER1, System.Data.StatementType.Delete))
        rowPARTNER1.Delete()



        sMode70 = Gx_mode
        Gx_mode = System.Data.StatementType.Delete

        Me.EndLevelPartner1()

        Gx_mode = sMode70
    End Sub

    Private Sub EndLevelPartner1()
        If Gx_mode <> StatementType.Insert Then
        End If

    End Sub

    Private Sub ScanStartPartner1()
        connPARTNER1Select2 = dsDefault.GetReadOnlyConnection()
        cmPARTNER1Select2 = connPARTNER1Select2.GetCommand("SELECT [IDPARTNER], [IDADRESA], [ADRESAULICA], [ADRESAMJESTO], [SALJI] FROM [PARTNER1] (NOLOCK) WHERE [IDPARTNER] = @IDPARTNER ORDER BY [IDPARTNER], [IDADRESA] ", False)
        If cmPARTNER1Select2.IDbCommand.Parameters.Count = 0 Then cmPARTNER1Select2.IDbCommand.Parameters.Add(New SqlParameter("@IDPARTNER", System.Data.SqlDbType.Int))
        cmPARTNER1Select2.SetParameter(0, rowPARTNER1("IDPARTNER"))
        PARTNER1Select2 = cmPARTNER1Select2.FetchData()
        RcdFound70 = 0
        Me.ScanLoadPartner1()
    End Sub

    Private Sub ScanNextPartner1()
        cmPARTNER1Select2.HasMoreRows = PARTNER1Select2.Read()
        RcdFound70 = 0
        Me.ScanLoadPartner1()
    End Sub

    Private Sub SkipNextPartner1()
        cmPARTNER1Select2.HasMoreRows = PARTNER1Select2.Read()
        RcdFound70 = 0
        If cmPARTNER1Select2.HasMoreRows Then RcdFound70 = 1
    End Sub

    Private Sub ScanLoadPartner1()
        Gx_mode = System.Data.StatementType.Select

        If cmPARTNER1Select2.HasMoreRows Then
            RcdFound70 = 1
            rowPARTNER1("IDADRESA") = dsDefault.Db.GetInt32(PARTNER1Select2, 1)
            rowPARTNER1("ADRESAULICA") = dsDefault.Db.GetString(PARTNER1Select2, 2)
            rowPARTNER1("ADRESAMJESTO") = dsDefault.Db.GetString(PARTNER1Select2, 3)
            rowPARTNER1("SALJI") = dsDefault.Db.GetBoolean(PARTNER1Select2, 4)
        End If
    End Sub

    Private Sub ScanEndPartner1()
        PARTNER1Select2.Close()
        dsDefault.CloseConnection(connPARTNER1Select2)
    End Sub

    ''' <summary>
    ''' Raises PARTNER1Updating with the current Gx_mode just before each PARTNER1 statement.
    ''' </summary>
    Private Sub AfterConfirmPartner1()
        Me.OnPARTNER1Updating(New PARTNERDataAdapter.PARTNER1EventArgs(rowPARTNER1, Gx_mode))
    End Sub

    Private Sub AddRowPartner1()
        PARTNERSet.PARTNER1.AddPARTNER1Row(rowPARTNER1)
    End Sub

    ''' <summary>
    ''' Looks up one partner by key and adds the row only when it was found. RcdFound13 then tells
    ''' FillByIDPARTNER the result.
    ''' </summary>
    Private Sub LoadTablePartner()

        Me.GetByPrimaryKey()
        If RcdFound13 = 1 Then
            Me.AddRowPartner()
            Me.LoadChildPartner1()
        End If
    End Sub

    ''' <summary>
    ''' Appends the current rowPARTNER to the table; LoadDataPartner calls it once per scanned row.
    ''' </summary>
    Private Sub LoadRowPartner()
        Me.AddRowPartner()
        Me.LoadChildPartner1()
    End Sub

    ''' <summary>
    ''' Parent counterpart of ReadRowPartner1. It captures fifteen non-key columns for
    ''' CheckOptimisticConcurrencyPartner; IDPARTNER is the lookup key and is not compared.
    ''' </summary>
    Private Sub ReadRowPartner()
        Gx_mode = Vallevan.Utils.Mode.FromRowState(rowPARTNER.RowState)

        ' Loaded rows supply their Original version. Added rows supply current values, which the
        ' check never reads because it skips Insert mode.
        If rowPARTNER.RowState <> DataRowState.Added Then
            m__NAZIVPARTNEROriginal = rowPARTNER("NAZIVPARTNER", DataRowVersion.Original)
            m__MBOriginal = rowPARTNER("MB", DataRowVersion.Original)
            m__OIBOriginal = rowPARTNER("OIB", DataRowVersion.Original)
            m__partnerfaxOriginal = rowPARTNER("partnerfax", DataRowVersion.Original)
            m__partnertelOriginal = rowPARTNER("partnertel", DataRowVersion.Original)
            m__partnermjestoOriginal = rowPARTNER("partnermjesto", DataRowVersion.Original)
            m__partnerulicaOriginal = rowPARTNER("partnerulica", DataRowVersion.Original)
            m__partnerwwwOriginal = rowPARTNER("partnerwww", DataRowVersion.Original)
            m__partnerziro1Original = rowPARTNER("partnerziro1", DataRowVersion.Original)
            m__partnerziro2Original = rowPARTNER("partnerziro2", DataRowVersion.Original)
            m__zakonskipredstavnikpartneraOriginal = rowPARTNER("zakonskipredstavnikpartnera", DataRowVersion.Original)
            m__kontaktosobapartneraOriginal = rowPARTNER("kontaktosobapartnera", DataRowVersion.Original)
            m__partnernapomenaOriginal = rowPARTNER("partnernapomena", DataRowVersion.Original)
            m__RacunPostomOriginal = rowPARTNER("RacunPostom", DataRowVersion.Original)
            m__IDTIPPARTNERAOriginal = rowPARTNER("IDTIPPARTNERA", DataRowVersion.Original)
        Else
            m__NAZIVPARTNEROriginal = rowPARTNER("NAZIVPARTNER")
            m__MBOriginal = rowPARTNER("MB")
            m__OIBOriginal = rowPARTNER("OIB")
            m__partnerfaxOriginal = rowPARTNER("partnerfax")
            m__partnertelOriginal = rowPARTNER("partnertel")
            m__partnermjestoOriginal = rowPARTNER("partnermjesto")
            m__partnerulicaOriginal = rowPARTNER("partnerulica")
            m__partnerwwwOriginal = rowPARTNER("partnerwww")
            m__partnerziro1Original = rowPARTNER("partnerziro1")
            m__partnerziro2Original = rowPARTNER("partnerziro2")
            m__zakonskipredstavnikpartneraOriginal = rowPARTNER("zakonskipredstavnikpartnera")
            m__kontaktosobapartneraOriginal = rowPARTNER("kontaktosobapartnera")
            m__partnernapomenaOriginal = rowPARTNER("partnernapomena")
            m__RacunPostomOriginal = rowPARTNER("RacunPostom")
            m__IDTIPPARTNERAOriginal = rowPARTNER("IDTIPPARTNERA")
        End If

        ' For a deleted row, later steps read a clone of its original version, because a deleted
        ' row's current values are inaccessible; _Gxremove routes Update to Delete.
        _Gxremove = (rowPARTNER.RowState = DataRowState.Deleted)
        If _Gxremove Then rowPARTNER = CType(Vallevan.Utils.DataSetUtil.CloneOriginalDataRow(rowPARTNER), PARTNERDataSet.PARTNERRow)
    End Sub

    ''' <summary>
    ''' Fills the display column NAZIVTIPPARTNERA from TIPPARTNERA. GetByPrimaryKey calls it after
    ''' loading a row.
    ''' </summary>
    Private Sub LoadPartner()
        If rowPARTNER.IsIDTIPPARTNERANull() = False Then
            Dim connPARTNERExtraSelect As Vallevan.Data.ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
            Dim cmPARTNERExtraSelect As Vallevan.Data.ReadOnlyCommand = connPARTNERExtraSelect.GetCommand("SELECT [NAZIVTIPPARTNERA] FROM [TIPPARTNERA] (NOLOCK) WHERE [IDTIPPARTNERA] = @IDTIPPARTNERA ", False)
            If cmPARTNERExtraSelect.IDbCommand.Parameters.Count = 0 Then cmPARTNERExtraSelect.IDbCommand.Parameters.Add(New SqlParameter("@IDTIPPARTNERA", System.Data.SqlDbType.Int))
            cmPARTNERExtraSelect.SetParameter(0, rowPARTNER("IDTIPPARTNERA"))
            Dim PARTNERExtraSelect As System.Data.IDataReader = cmPARTNERExtraSelect.FetchData()

            ' If no type row matches, the column keeps whatever it held. The name is not
            ' right-trimmed, unlike the PARTNER columns.
            If cmPARTNERExtraSelect.HasMoreRows Then rowPARTNER("NAZIVTIPPARTNERA") = dsDefault.Db.GetString(PARTNERExtraSelect, 0)
            PARTNERExtraSelect.Close()
            dsDefault.CloseConnection(connPARTNERExtraSelect)
        Else
            ' A null type id sets the name to an empty string without running a query.
            rowPARTNER("NAZIVTIPPARTNERA") = ""
        End If
    End Sub

    ''' <summary>
    ''' Runs before each insert or update. It checks that a non-null IDTIPPARTNERA refers to an
    ''' existing TIPPARTNERA row and refreshes NAZIVTIPPARTNERA from it.
    ''' </summary>
    Private Sub CheckExtendedTablePartner()
        ' Using cursor CT_TIPPARTNERA
        If rowPARTNER.IsIDTIPPARTNERANull() = False Then
            Dim connTIPPARTNERACT_TIPPARTNERA As Vallevan.Data.ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
            Dim cmTIPPARTNERACT_TIPPARTNERA As Vallevan.Data.ReadOnlyCommand = connTIPPARTNERACT_TIPPARTNERA.GetCommand("SELECT [NAZIVTIPPARTNERA] FROM [TIPPARTNERA] (NOLOCK) WHERE [IDTIPPARTNERA] = @IDTIPPARTNERA ", False)
            If cmTIPPARTNERACT_TIPPARTNERA.IDbCommand.Parameters.Count = 0 Then cmTIPPARTNERACT_TIPPARTNERA.IDbCommand.Parameters.Add(New SqlParameter("@IDTIPPARTNERA", System.Data.SqlDbType.Int))
            cmTIPPARTNERACT_TIPPARTNERA.SetParameter(0, rowPARTNER("IDTIPPARTNERA"))
            Dim TIPPARTNERACT_TIPPARTNERA As System.Data.IDataReader = cmTIPPARTNERACT_TIPPARTNERA.FetchData()

            If Not cmTIPPARTNERACT_TIPPARTNERA.HasMoreRows Then
                ' Type 7 with no row 7 throws; type 0 with no matching row passes and leaves the
                ' name unchanged; a null type id skips the query entirely.
                If 0 <> rowPARTNER.IDTIPPARTNERA Then
                    ' No Finally covers this reader and connection, so both are closed by hand
                    ' before the throw.
                    TIPPARTNERACT_TIPPARTNERA.Close()
                    dsDefault.CloseConnection(connTIPPARTNERACT_TIPPARTNERA)
                    Throw New TIPPARTNERAForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "TIPPARTNERA"))
                End If
            End If

            If cmTIPPARTNERACT_TIPPARTNERA.HasMoreRows Then rowPARTNER("NAZIVTIPPARTNERA") = dsDefault.Db.GetString(TIPPARTNERACT_TIPPARTNERA, 0)
            TIPPARTNERACT_TIPPARTNERA.Close()
            dsDefault.CloseConnection(connTIPPARTNERACT_TIPPARTNERA)
        Else
            rowPARTNER("NAZIVTIPPARTNERA") = ""
        End If
    End Sub

    ''' <summary>
    ''' Reads the partner whose IDPARTNER is in rowPARTNER on a read-only NOLOCK connection and sets
    ''' RcdFound13 to 1 or 0.
    ''' </summary>
    Private Sub GetByPrimaryKey()
        Dim connPARTNERSelect As Vallevan.Data.ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
        Dim cmPARTNERSelect As Vallevan.Data.ReadOnlyCommand = connPARTNERSelect.GetCommand("SELECT [IDPARTNER], [NAZIVPARTNER], [MB], [OIB], [partnerfax], [partnertel], [partnermjesto], [partnerulica], [partnerwww], [partnerziro1], [partnerziro2], [zakonskipredstavnikpartnera], [kontaktosobapartnera], [partnernapomena], [RacunPostom], [IDTIPPARTNERA] FROM [PARTNER] (NOLOCK) WHERE [IDPARTNER] = @IDPARTNER ", False)
        If cmPARTNERSelect.IDbCommand.Parameters.Count = 0 Then cmPARTNERSelect.IDbCommand.Parameters.Add(New SqlParameter("@IDPARTNER", System.Data.SqlDbType.Int))
        cmPARTNERSelect.SetParameter(0, rowPARTNER("IDPARTNER"))
        Dim PARTNERSelect As System.Data.IDataReader = cmPARTNERSelect.FetchData()

        ' Right after FetchData, HasMoreRows tells whether the first row exists; this method reads
        ' that row without calling Read.
        If cmPARTNERSelect.HasMoreRows Then
            RcdFound13 = 1
            rowPARTNER("IDPARTNER") = dsDefault.Db.GetInt32(PARTNERSelect, 0)
            ' String columns are right-trimmed on load. The concurrency check trims database
            ' values the same way, so trailing padding alone never counts as a change.
            rowPARTNER("NAZIVPARTNER") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(PARTNERSelect, 1))
            rowPARTNER("MB") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(PARTNERSelect, 2))
            rowPARTNER("OIB") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(PARTNERSelect, 3))
            rowPARTNER("partnerfax") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(PARTNERSelect, 4))
            rowPARTNER("partnertel") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(PARTNERSelect, 5))
            rowPARTNER("partnermjesto") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(PARTNERSelect, 6))
            rowPARTNER("partnerulica") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(PARTNERSelect, 7))
            rowPARTNER("partnerwww") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(PARTNERSelect, 8))
            rowPARTNER("partnerziro1") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(PARTNERSelect, 9))
            rowPARTNER("partnerziro2") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(PARTNERSelect, 10))
            rowPARTNER("zakonskipredstavnikpartnera") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(PARTNERSelect, 11))
            rowPARTNER("kontaktosobapartnera") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(PARTNERSelect, 12))
            rowPARTNER("partnernapomena") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(PARTNERSelect, 13))
            rowPARTNER("RacunPostom") = dsDefault.Db.GetBoolean(PARTNERSelect, 14)
            rowPARTNER("IDTIPPARTNERA") = dsDefault.Db.GetInt32(PARTNERSelect, 15)

            ' Gx_mode is saved in sMode13 and restored afterwards, so the lookup's Select mode
            ' does not leak to the caller.
            sMode13 = Gx_mode
            Gx_mode = System.Data.StatementType.Select
            Me.LoadPartner()
            Gx_mode = sMode13
        Else
            RcdFound13 = 0
        End If

        PARTNERSelect.Close()
        dsDefault.CloseConnection(connPARTNERSelect)
    End Sub

    ''' <summary>
    ''' Before an update or delete, rereads the partner under UPDLOCK and compares it with the
    ''' captured originals. It throws PARTNERDataLockedException when the row is locked, and
    ''' PARTNERDataChangedException when the row is gone or any compared column differs.
    ''' </summary>
    Private Sub CheckOptimisticConcurrencyPartner()
        ' optimistic concurrency control   
        If Gx_mode <> StatementType.Insert Then
            Dim cmOptimisticPARTNERSelect As Vallevan.Data.ReadWriteCommand = connDefault.GetCommand("SELECT [IDPARTNER], [NAZIVPARTNER], [MB], [OIB], [partnerfax], [partnertel], [partnermjesto], [partnerulica], [partnerwww], [partnerziro1], [partnerziro2], [zakonskipredstavnikpartnera], [kontaktosobapartnera], [partnernapomena], [RacunPostom], [IDTIPPARTNERA] FROM [PARTNER] (UPDLOCK) WHERE [IDPARTNER] = @IDPARTNER ", False)
            If cmOptimisticPARTNERSelect.IDbCommand.Parameters.Count = 0 Then cmOptimisticPARTNERSelect.IDbCommand.Parameters.Add(New SqlParameter("@IDPARTNER", System.Data.SqlDbType.Int))
            cmOptimisticPARTNERSelect.SetParameter(0, rowPARTNER("IDPARTNER"))
            Dim PARTNEROptimistic As System.Data.IDataReader = cmOptimisticPARTNERSelect.FetchData()
            If cmOptimisticPARTNERSelect.Locked Then
                PARTNEROptimistic.Close()
                Throw New PARTNERDataLockedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "PARTNER"))
            End If

            ' _Condition carries the result across three groups of comparisons. Each later group
            ' runs only while no difference has been found, so the first mismatch ends the
            ' comparing.
            _Condition = False
            ' Database strings are right-trimmed before comparing. For example, an original
            ' "Zagreb" and a stored "Zagreb   " count as equal.
            If (cmOptimisticPARTNERSelect.HasMoreRows = False) OrElse _
                (StringUtil.ObjectStringEquals(m__NAZIVPARTNEROriginal, StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(PARTNEROptimistic, 1))) = False) OrElse _
                (StringUtil.ObjectStringEquals(m__MBOriginal, StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(PARTNEROptimistic, 2))) = False) OrElse _
                (StringUtil.ObjectStringEquals(m__OIBOriginal, StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(PARTNEROptimistic, 3))) = False) OrElse _
                (StringUtil.ObjectStringEquals(m__partnerfaxOriginal, StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(PARTNEROptimistic, 4))) = False) OrElse _
                (StringUtil.ObjectStringEquals(m__partnertelOriginal, StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(PARTNEROptimistic, 5))) = False) OrElse _
                (StringUtil.ObjectStringEquals(m__partnermjestoOriginal, StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(PARTNEROptimistic, 6))) = False) _
            Then
                _Condition = True
            End If

            If Not _Condition Then
                If (StringUtil.ObjectStringEquals(m__partnerulicaOriginal, StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(PARTNEROptimistic, 7))) = False) OrElse _
                    (StringUtil.ObjectStringEquals(m__partnerwwwOriginal, StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(PARTNEROptimistic, 8))) = False) OrElse _
                    (StringUtil.ObjectStringEquals(m__partnerziro1Original, StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(PARTNEROptimistic, 9))) = False) OrElse _
                    (StringUtil.ObjectStringEquals(m__partnerziro2Original, StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(PARTNEROptimistic, 10))) = False) OrElse _
                    (StringUtil.ObjectStringEquals(m__zakonskipredstavnikpartneraOriginal, StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(PARTNEROptimistic, 11))) = False) _
                Then
                    _Condition = True
                End If
            End If

            If Not _Condition Then
                ' RacunPostom and IDTIPPARTNERA use Equals on the boxed original, so the types
                ' must match. An original Integer 3 against GetInt32 returning 3 passes, while an
                ' original DBNull never equals a number and reports a change.
                If (StringUtil.ObjectStringEquals(m__kontaktosobapartneraOriginal, StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(PARTNEROptimistic, 12))) = False) OrElse _
                    (StringUtil.ObjectStringEquals(m__partnernapomenaOriginal, StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(PARTNEROptimistic, 13))) = False) OrElse _
                    (m__RacunPostomOriginal.Equals(dsDefault.Db.GetBoolean(PARTNEROptimistic, 14)) = False) OrElse _
                    (m__IDTIPPARTNERAOriginal.Equals(dsDefault.Db.GetInt32(PARTNEROptimistic, 15)) = False) _
                Then
                    _Condition = True
                End If
            End If

            ' Closes the reader before throwing; the exception then reaches Update's Rollback.
            If _Condition Then
                PARTNEROptimistic.Close()
                Throw New PARTNERDataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "PARTNER"))
            End If

            ' On success the reader is closed, but the UPDLOCK stays held by the transaction until
            ' commit.
            PARTNEROptimistic.Close()
        End If


    End Sub

    ''' <summary>
    ''' The order is: check the type reference, run the concurrency check (which Insert mode skips),
    ''' raise Updating, run the INSERT, check for a duplicate key, raise Updated, then write the
    ''' child rows.
    ''' </summary>
    Private Sub InsertPartner()
        Me.CheckExtendedTablePartner()
        Me.CheckOptimisticConcurrencyPartner()
        Me.AfterConfirmPartner()


        ' Insert PARTNER
        Dim cmPARTNERInsert As Vallevan.Data.ReadWriteCommand = connDefault.GetCommand("INSERT INTO [PARTNER] ([IDPARTNER], [NAZIVPARTNER], [MB], [OIB], [partnerfax], [partnertel], [partnermjesto], [partnerulica], [partnerwww], [partnerziro1], [partnerziro2], [zakonskipredstavnikpartnera], [kontaktosobapartnera], [partnernapomena], [RacunPostom], [IDTIPPARTNERA]) VALUES (@IDPARTNER, @NAZIVPARTNER, @MB, @OIB, @partnerfax, @partnertel, @partnermjesto, @partnerulica, @partnerwww, @partnerziro1, @partnerziro2, @zakonskipredstavnikpartnera, @kontaktosobapartnera, @partnernapomena, @RacunPostom, @IDTIPPARTNERA)", False)

        ' Sixteen parameters in column order. The NVarChar sizes (100, 13, 11, 20, 50, 150, 18)
        ' set the length each value is sent with.
        If cmPARTNERInsert.IDbCommand.Parameters.Count <= 0 Then
            cmPARTNERInsert.IDbCommand.Parameters.Add(New SqlParameter("@IDPARTNER", System.Data.SqlDbType.Int))
            cmPARTNERInsert.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVPARTNER", System.Data.SqlDbType.NVarChar, 100))
            cmPARTNERInsert.IDbCommand.Parameters.Add(New SqlParameter("@MB", System.Data.SqlDbType.NVarChar, 13))
            cmPARTNERInsert.IDbCommand.Parameters.Add(New SqlParameter("@OIB", System.Data.SqlDbType.NVarChar, 11))
            cmPARTNERInsert.IDbCommand.Parameters.Add(New SqlParameter("@partnerfax", System.Data.SqlDbType.NVarChar, 20))
            cmPARTNERInsert.IDbCommand.Parameters.Add(New SqlParameter("@partnertel", System.Data.SqlDbType.NVarChar, 20))
            cmPARTNERInsert.IDbCommand.Parameters.Add(New SqlParameter("@partnermjesto", System.Data.SqlDbType.NVarChar, 50))
            cmPARTNERInsert.IDbCommand.Parameters.Add(New SqlParameter("@partnerulica", System.Data.SqlDbType.NVarChar, 150))
            cmPARTNERInsert.IDbCommand.Parameters.Add(New SqlParameter("@partnerwww", System.Data.SqlDbType.NVarChar, 100))
            cmPARTNERInsert.IDbCommand.Parameters.Add(New SqlParameter("@partnerziro1", System.Data.SqlDbType.NVarChar, 18))
            cmPARTNERInsert.IDbCommand.Parameters.Add(New SqlParameter("@partnerziro2", System.Data.SqlDbType.NVarChar, 18))
            cmPARTNERInsert.IDbCommand.Parameters.Add(New SqlParameter("@zakonskipredstavnikpartnera", System.Data.SqlDbType.NVarChar, 150))
            cmPARTNERInsert.IDbCommand.Parameters.Add(New SqlParameter("@kontaktosobapartnera", System.Data.SqlDbType.NVarChar, 150))
            cmPARTNERInsert.IDbCommand.Parameters.Add(New SqlParameter("@partnernapomena", System.Data.SqlDbType.NVarChar, 150))
            cmPARTNERInsert.IDbCommand.Parameters.Add(New SqlParameter("@RacunPostom", System.Data.SqlDbType.Bit))
            cmPARTNERInsert.IDbCommand.Parameters.Add(New SqlParameter("@IDTIPPARTNERA", System.Data.SqlDbType.Int))
        End If

        cmPARTNERInsert.SetParameter(0, rowPARTNER("IDPARTNER"))
        ' String values are right-trimmed before sending, matching how the loads trim them.
        cmPARTNERInsert.SetParameter(1, StringUtil.ObjectStringRightTrim(rowPARTNER("NAZIVPARTNER")))
        cmPARTNERInsert.SetParameter(2, StringUtil.ObjectStringRightTrim(rowPARTNER("MB")))
        cmPARTNERInsert.SetParameter(3, StringUtil.ObjectStringRightTrim(rowPARTNER("OIB")))
        cmPARTNERInsert.SetParameter(4, StringUtil.ObjectStringRightTrim(rowPARTNER("partnerfax")))
        cmPARTNERInsert.SetParameter(5, StringUtil.ObjectStringRightTrim(rowPARTNER("partnertel")))
        cmPARTNERInsert.SetParameter(6, StringUtil.ObjectStringRightTrim(rowPARTNER("partnermjesto")))
        cmPARTNERInsert.SetParameter(7, StringUtil.ObjectStringRightTrim(rowPARTNER("partnerulica")))
        cmPARTNERInsert.SetParameter(8, StringUtil.ObjectStringRightTrim(rowPARTNER("partnerwww")))
        cmPARTNERInsert.SetParameter(9, StringUtil.ObjectStringRightTrim(rowPARTNER("partnerziro1")))
        cmPARTNERInsert.SetParameter(10, StringUtil.ObjectStringRightTrim(rowPARTNER("partnerziro2")))
        cmPARTNERInsert.SetParameter(11, StringUtil.ObjectStringRightTrim(rowPARTNER("zakonskipredstavnikpartnera")))
        cmPARTNERInsert.SetParameter(12, StringUtil.ObjectStringRightTrim(rowPARTNER("kontaktosobapartnera")))
        cmPARTNERInsert.SetParameter(13, StringUtil.ObjectStringRightTrim(rowPARTNER("partnernapomena")))
        cmPARTNERInsert.SetParameter(14, rowPARTNER("RacunPostom"))
        cmPARTNERInsert.SetParameter(15, rowPARTNER("IDTIPPARTNERA"))
        cmPARTNERInsert.ExecuteStmt()

        ' A duplicate IDPARTNER raises PARTNERDuplicateKeyException with the "noupdate" message.
        If cmPARTNERInsert.DupKey Then
            Throw New PARTNERDuplicateKeyException(resourceManager.GetString("noupdate"))
        End If

        ' After Insert
        Me.OnPARTNERUpdated(New PARTNERDataAdapter.PARTNEREventArgs(rowPARTNER, System.Data.StatementType.Insert))


        ' Child rows are written after the parent INSERT, so a new PARTNER1 row finds its parent
        ' already in the database.
        Me.ProcessLevelPartner()


        Me.EndLevelPartner()


    End Sub

    ''' <summary>
    ''' Same sequence as InsertPartner, but here the concurrency check does run. IDPARTNER is not in
    ''' the SET list, so the row is matched by its key.
    ''' </summary>
    Private Sub UpdatePartner()
        Me.CheckExtendedTablePartner()
        Me.CheckOptimisticConcurrencyPartner()
        Me.AfterConfirmPartner()


        ' Update PARTNER
        Dim cmPARTNERUpdate As Vallevan.Data.ReadWriteCommand = connDefault.GetCommand("UPDATE [PARTNER] SET [NAZIVPARTNER]=@NAZIVPARTNER, [MB]=@MB, [OIB]=@OIB, [partnerfax]=@partnerfax, [partnertel]=@partnertel, [partnermjesto]=@partnermjesto, [partnerulica]=@partnerulica, [partnerwww]=@partnerwww, [partnerziro1]=@partnerziro1, [partnerziro2]=@partnerziro2, [zakonskipredstavnikpartnera]=@zakonskipredstavnikpartnera, [kontaktosobapartnera]=@kontaktosobapartnera, [partnernapomena]=@partnernapomena, [RacunPostom]=@RacunPostom, [IDTIPPARTNERA]=@IDTIPPARTNERA  WHERE [IDPARTNER] = @IDPARTNER", False)

        ' Fifteen SET values come first and the key last, matching the statement text and the
        ' SetParameter indexes below.
        If cmPARTNERUpdate.IDbCommand.Parameters.Count = 0 Then
            cmPARTNERUpdate.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVPARTNER", System.Data.SqlDbType.NVarChar, 100))
            cmPARTNERUpdate.IDbCommand.Parameters.Add(New SqlParameter("@MB", System.Data.SqlDbType.NVarChar, 13))
            cmPARTNERUpdate.IDbCommand.Parameters.Add(New SqlParameter("@OIB", System.Data.SqlDbType.NVarChar, 11))
            cmPARTNERUpdate.IDbCommand.Parameters.Add(New SqlParameter("@partnerfax", System.Data.SqlDbType.NVarChar, 20))
            cmPARTNERUpdate.IDbCommand.Parameters.Add(New SqlParameter("@partnertel", System.Data.SqlDbType.NVarChar, 20))
            cmPARTNERUpdate.IDbCommand.Parameters.Add(New SqlParameter("@partnermjesto", System.Data.SqlDbType.NVarChar, 50))
            cmPARTNERUpdate.IDbCommand.Parameters.Add(New SqlParameter("@partnerulica", System.Data.SqlDbType.NVarChar, 150))
            cmPARTNERUpdate.IDbCommand.Parameters.Add(New SqlParameter("@partnerwww", System.Data.SqlDbType.NVarChar, 100))
            cmPARTNERUpdate.IDbCommand.Parameters.Add(New SqlParameter("@partnerziro1", System.Data.SqlDbType.NVarChar, 18))
            cmPARTNERUpdate.IDbCommand.Parameters.Add(New SqlParameter("@partnerziro2", System.Data.SqlDbType.NVarChar, 18))
            cmPARTNERUpdate.IDbCommand.Parameters.Add(New SqlParameter("@zakonskipredstavnikpartnera", System.Data.SqlDbType.NVarChar, 150))
            cmPARTNERUpdate.IDbCommand.Parameters.Add(New SqlParameter("@kontaktosobapartnera", System.Data.SqlDbType.NVarChar, 150))
            cmPARTNERUpdate.IDbCommand.Parameters.Add(New SqlParameter("@partnernapomena", System.Data.SqlDbType.NVarChar, 150))
            cmPARTNERUpdate.IDbCommand.Parameters.Add(New SqlParameter("@RacunPostom", System.Data.SqlDbType.Bit))
            cmPARTNERUpdate.IDbCommand.Parameters.Add(New SqlParameter("@IDTIPPARTNERA", System.Data.SqlDbType.Int))
            cmPARTNERUpdate.IDbCommand.Parameters.Add(New SqlParameter("@IDPARTNER", System.Data.SqlDbType.Int))
        End If

        cmPARTNERUpdate.SetParameter(0, StringUtil.ObjectStringRightTrim(rowPARTNER("NAZIVPARTNER")))
        cmPARTNERUpdate.SetParameter(1, StringUtil.ObjectStringRightTrim(rowPARTNER("MB")))
        cmPARTNERUpdate.SetParameter(2, StringUtil.ObjectStringRightTrim(rowPARTNER("OIB")))
        cmPARTNERUpdate.SetParameter(3, StringUtil.ObjectStringRightTrim(rowPARTNER("partnerfax")))
        cmPARTNERUpdate.SetParameter(4, StringUtil.ObjectStringRightTrim(rowPARTNER("partnertel")))
        cmPARTNERUpdate.SetParameter(5, StringUtil.ObjectStringRightTrim(rowPARTNER("partnermjesto")))
        cmPARTNERUpdate.SetParameter(6, StringUtil.ObjectStringRightTrim(rowPARTNER("partnerulica")))
        cmPARTNERUpdate.SetParameter(7, StringUtil.ObjectStringRightTrim(rowPARTNER("partnerwww")))
        cmPARTNERUpdate.SetParameter(8, StringUtil.ObjectStringRightTrim(rowPARTNER("partnerziro1")))
        cmPARTNERUpdate.SetParameter(9, StringUtil.ObjectStringRightTrim(rowPARTNER("partnerziro2")))
        cmPARTNERUpdate.SetParameter(10, StringUtil.ObjectStringRightTrim(rowPARTNER("zakonskipredstavnikpartnera")))
        cmPARTNERUpdate.SetParameter(11, StringUtil.ObjectStringRightTrim(rowPARTNER("kontaktosobapartnera")))
        cmPARTNERUpdate.SetParameter(12, StringUtil.ObjectStringRightTrim(rowPARTNER("partnernapomena")))
        cmPARTNERUpdate.SetParameter(13, rowPARTNER("RacunPostom"))
        cmPARTNERUpdate.SetParameter(14, rowPARTNER("IDTIPPARTNERA"))
        cmPARTNERUpdate.SetParameter(15, rowPARTNER("IDPARTNER"))
        cmPARTNERUpdate.ExecuteStmt()


        ' After Update
        Me.OnPARTNERUpdated(New PARTNERDataAdapter.PARTNEREventArgs(rowPARTNER, System.Data.StatementType.Update))


        ' After the parent UPDATE, changed PARTNER1 rows of this partner are inserted, updated or
        ' deleted.
        Me.ProcessLevelPartner()


        Me.EndLevelPartner()
    End Sub

    ''' <summary>
    ''' Deletes one partner. The concurrency check locks the row first; then every changed PARTNER1
    ''' row of this partner, including its deletes, is processed before the parent DELETE runs.
    ''' </summary>
    Private Sub Delete()
        Gx_mode = System.Data.StatementType.Delete

        Me.CheckOptimisticConcurrencyPartner()
        ' Refreshes NAZIVTIPPARTNERA on the row before the Updating event is raised.
        Me.OnDeleteControlsPartner()
        Me.ProcessNestedLevelPartner1()
        Me.AfterConfirmPartner()


        ' Delete PARTNER
        Dim cmPARTNERDelete As Vallevan.Data.ReadWriteCommand = connDefault.GetCommand("DELETE FROM [PARTNER]  WHERE [IDPARTNER] = @IDPARTNER", False)
        If cmPARTNERDelete.IDbCommand.Parameters.Count = 0 Then cmPARTNERDelete.IDbCommand.Parameters.Add(New SqlParameter("@IDPARTNER", System.Data.SqlDbType.Int))

        ' The command is marked so that a foreign key violation is reported through
        ' ForeignKeyError, which is read right after ExecuteStmt.
        cmPARTNERDelete.ErrorMask = Vallevan.Data.ErrorMask.DoNotTriggerForeignKeyError

        cmPARTNERDelete.SetParameter(0, rowPARTNER("IDPARTNER"))
        cmPARTNERDelete.ExecuteStmt()
        ' CheckDeleteErrorsPartner turns the violation into an exception that names the
        ' referencing table.
        If cmPARTNERDelete.ForeignKeyError Then Me.CheckDeleteErrorsPartner()

        ' After Delete
        Me.OnPARTNERUpdated(New PARTNERDataAdapter.PARTNEREventArgs(rowPARTNER, System.Data.StatementType.Delete))
        rowPARTNER.Delete()


        sMode13 = Gx_mode
        Gx_mode = System.Data.StatementType.Delete

        Me.EndLevelPartner()

        Gx_mode = sMode13
    End Sub

    ''' <summary>
    ''' Same lookup as LoadPartner, run on the row about to be deleted.
    ''' </summary>
    Private Sub OnDeleteControlsPartner()

        If rowPARTNER.IsIDTIPPARTNERANull() = False Then
            Dim connPARTNERExtraSelect As Vallevan.Data.ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
            Dim cmPARTNERExtraSelect As Vallevan.Data.ReadOnlyCommand = connPARTNERExtraSelect.GetCommand("SELECT [NAZIVTIPPARTNERA] FROM [TIPPARTNERA] (NOLOCK) WHERE [IDTIPPARTNERA] = @IDTIPPARTNERA ", False)
            If cmPARTNERExtraSelect.IDbCommand.Parameters.Count = 0 Then cmPARTNERExtraSelect.IDbCommand.Parameters.Add(New SqlParameter("@IDTIPPARTNERA", System.Data.SqlDbType.Int))
            cmPARTNERExtraSelect.SetParameter(0, rowPARTNER("IDTIPPARTNERA"))
            Dim PARTNERExtraSelect As System.Data.IDataReader = cmPARTNERExtraSelect.FetchData()

            If cmPARTNERExtraSelect.HasMoreRows Then rowPARTNER("NAZIVTIPPARTNERA") = dsDefault.Db.GetString(PARTNERExtraSelect, 0)
            PARTNERExtraSelect.Close()
            dsDefault.CloseConnection(connPARTNERExtraSelect)
        Else
            rowPARTNER("NAZIVTIPPARTNERA") = ""
        End If
    End Sub

    ''' <summary>
    ''' Queries six referencing tables in a fixed order (BLAGAJNA1, RACUN, INSTALACIJA, IRA, URA,
    ''' GKSTAVKA) and throws for the first one holding a row with this partner's id. A partner
    ''' referenced from both RACUN and IRA yields RACUNInvalidDeleteException. If none match, the
    ''' method returns normally.
    ''' </summary>
    Private Sub CheckDeleteErrorsPartner()
        Dim connCheckDeleteBLAGAJNA1 As Vallevan.Data.ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
        ' BLAGAJNA1 refers to the partner through BLGPARTNERIDPARTNER.
        Dim cmCheckDeleteBLAGAJNA1Select As Vallevan.Data.ReadOnlyCommand = connCheckDeleteBLAGAJNA1.GetCommand("SELECT [BLGDOKIDDOKUMENT], [IDBLGVRSTEDOK], [BLGBROJDOKUMENTA], [BLGGODINA] FROM [BLAGAJNA1] (NOLOCK) WHERE [BLGPARTNERIDPARTNER] = @IDPARTNER ", False)
        If cmCheckDeleteBLAGAJNA1Select.IDbCommand.Parameters.Count = 0 Then cmCheckDeleteBLAGAJNA1Select.IDbCommand.Parameters.Add(New SqlParameter("@IDPARTNER", System.Data.SqlDbType.Int))
        cmCheckDeleteBLAGAJNA1Select.SetParameter(0, rowPARTNER("IDPARTNER"))
        Dim CheckDeleteBLAGAJNA1Select As System.Data.IDataReader = cmCheckDeleteBLAGAJNA1Select.FetchData()


        If cmCheckDeleteBLAGAJNA1Select.HasMoreRows Then
            ' Each reader and connection is closed before the throw or before moving on, since no
            ' Finally covers them.
            CheckDeleteBLAGAJNA1Select.Close()
            dsDefault.CloseConnection(connCheckDeleteBLAGAJNA1)
            Throw New BLAGAJNA1InvalidDeleteException(String.Format(resourceManager.GetString("del"), "BLAGAJNA1"))
        Else
            CheckDeleteBLAGAJNA1Select.Close()
            dsDefault.CloseConnection(connCheckDeleteBLAGAJNA1)
        End If

        Dim connCheckDeleteRACUN As Vallevan.Data.ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
        ' RACUN refers to the partner through PARTNERRACUNIDPARTNER.
        Dim cmCheckDeleteRACUNSelect As Vallevan.Data.ReadOnlyCommand = connCheckDeleteRACUN.GetCommand("SELECT [IDRACUN], [RACUNGODINA] FROM [RACUN] (NOLOCK) WHERE [PARTNERRACUNIDPARTNER] = @IDPARTNER ", False)
        If cmCheckDeleteRACUNSelect.IDbCommand.Parameters.Count = 0 Then cmCheckDeleteRACUNSelect.IDbCommand.Parameters.Add(New SqlParameter("@IDPARTNER", System.Data.SqlDbType.Int))
        cmCheckDeleteRACUNSelect.SetParameter(0, rowPARTNER("IDPARTNER"))
        Dim CheckDeleteRACUNSelect As System.Data.IDataReader = cmCheckDeleteRACUNSelect.FetchData()


        If cmCheckDeleteRACUNSelect.HasMoreRows Then
            CheckDeleteRACUNSelect.Close()
            dsDefault.CloseConnection(connCheckDeleteRACUN)
            Throw New RACUNInvalidDeleteException(String.Format(resourceManager.GetString("del"), "RACUN"))
        Else
            CheckDeleteRACUNSelect.Close()
            dsDefault.CloseConnection(connCheckDeleteRACUN)
        End If

        Dim connCheckDeleteINSTALACIJA As Vallevan.Data.ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
        ' INSTALACIJA refers to the partner through PARTNERZADUZENJEIDPARTNER.
        Dim cmCheckDeleteINSTALACIJASelect As Vallevan.Data.ReadOnlyCommand = connCheckDeleteINSTALACIJA.GetCommand("SELECT [TKODOBIVAPAUSALIDDJELATNIK], [PARTNERZADUZENJEIDPARTNER], [PROIZVODZADUZENJEIDPROIZVOD] FROM [INSTALACIJA] (NOLOCK) WHERE [PARTNERZADUZENJEIDPARTNER] = @IDPARTNER ", False)
        If cmCheckDeleteINSTALACIJASelect.IDbCommand.Parameters.Count = 0 Then cmCheckDeleteINSTALACIJASelect.IDbCommand.Parameters.Add(New SqlParameter("@IDPARTNER", System.Data.SqlDbType.Int))
        cmCheckDeleteINSTALACIJASelect.SetParameter(0, rowPARTNER("IDPARTNER"))
        Dim CheckDeleteINSTALACIJASelect As System.Data.IDataReader = cmCheckDeleteINSTALACIJASelect.FetchData()


        If cmCheckDeleteINSTALACIJASelect.HasMoreRows Then
            CheckDeleteINSTALACIJASelect.Close()
            dsDefault.CloseConnection(connCheckDeleteINSTALACIJA)
            Throw New INSTALACIJAInvalidDeleteException(String.Format(resourceManager.GetString("del"), "INSTALACIJA"))
        Else
            CheckDeleteINSTALACIJASelect.Close()
            dsDefault.CloseConnection(connCheckDeleteINSTALACIJA)
        End If

        Dim connCheckDeleteIRA As Vallevan.Data.ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
        ' IRA refers to the partner through its IDPARTNER column.
        Dim cmCheckDeleteIRASelect As Vallevan.Data.ReadOnlyCommand = connCheckDeleteIRA.GetCommand("SELECT [IDIRA], [IRAGODINA], [IDDOKUMENT] FROM [IRA] (NOLOCK) WHERE [IDPARTNER] = @IDPARTNER ", False)
        If cmCheckDeleteIRASelect.IDbCommand.Parameters.Count = 0 Then cmCheckDeleteIRASelect.IDbCommand.Parameters.Add(New SqlParameter("@IDPARTNER", System.Data.SqlDbType.Int))
        cmCheckDeleteIRASelect.SetParameter(0, rowPARTNER("IDPARTNER"))
        Dim CheckDeleteIRASelect As System.Data.IDataReader = cmCheckDeleteIRASelect.FetchData()


        If cmCheckDeleteIRASelect.HasMoreRows Then
            CheckDeleteIRASelect.Close()
            dsDefault.CloseConnection(connCheckDeleteIRA)
            Throw New IRAInvalidDeleteException(String.Format(resourceManager.GetString("del"), "IRA"))
        Else
            CheckDeleteIRASelect.Close()
            dsDefault.CloseConnection(connCheckDeleteIRA)
        End If

        Dim connCheckDeleteURA As Vallevan.Data.ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
        ' URA also refers to the partner through IDPARTNER.
        Dim cmCheckDeleteURASelect As Vallevan.Data.ReadOnlyCommand = connCheckDeleteURA.GetCommand("SELECT [IDURA], [URAGODINA], [IDDOKUMENT] FROM [URA] (NOLOCK) WHERE [IDPARTNER] = @IDPARTNER ", False)
        If cmCheckDeleteURASelect.IDbCommand.Parameters.Count = 0 Then cmCheckDeleteURASelect.IDbCommand.Parameters.Add(New SqlParameter("@IDPARTNER", System.Data.SqlDbType.Int))
        cmCheckDeleteURASelect.SetParameter(0, rowPARTNER("IDPARTNER"))
        Dim CheckDeleteURASelect As System.Data.IDataReader = cmCheckDeleteURASelect.FetchData()


        If cmCheckDeleteURASelect.HasMoreRows Then
            CheckDeleteURASelect.Close()
            dsDefault.CloseConnection(connCheckDeleteURA)
            Throw New URAInvalidDeleteException(String.Format(resourceManager.GetString("del"), "URA"))
        Else
            CheckDeleteURASelect.Close()
            dsDefault.CloseConnection(connCheckDeleteURA)
        End If

        Dim connCheckDeleteGKSTAVKA As Vallevan.Data.ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
        ' GKSTAVKA is the last table checked.
        Dim cmCheckDeleteGKSTAVKASelect As Vallevan.Data.ReadOnlyCommand = connCheckDeleteGKSTAVKA.GetCommand("SELECT [IDGKSTAVKA] FROM [GKSTAVKA] (NOLOCK) WHERE [IDPARTNER] = @IDPARTNER ", False)
        If cmCheckDeleteGKSTAVKASelect.IDbCommand.Parameters.Count = 0 Then cmCheckDeleteGKSTAVKASelect.IDbCommand.Parameters.Add(New SqlParameter("@IDPARTNER", System.Data.SqlDbType.Int))
        cmCheckDeleteGKSTAVKASelect.SetParameter(0, rowPARTNER("IDPARTNER"))
        Dim CheckDeleteGKSTAVKASelect As System.Data.IDataReader = cmCheckDeleteGKSTAVKASelect.FetchData()


        If cmCheckDeleteGKSTAVKASelect.HasMoreRows Then
            CheckDeleteGKSTAVKASelect.Close()
            dsDefault.CloseConnection(connCheckDeleteGKSTAVKA)
            Throw New GKSTAVKAInvalidDeleteException(String.Format(resourceManager.GetString("del"), "GKSTAVKA"))
        Else
            CheckDeleteGKSTAVKASelect.Close()
            dsDefault.CloseConnection(connCheckDeleteGKSTAVKA)
        End If

    End Sub

    ''' <summary>
    ''' Walks every PARTNER1 row of the set and writes the changed rows that belong to the current
    ''' rowPARTNER.
    ''' </summary>
    Private Sub ProcessNestedLevelPartner1()
        Dim sMode70 As System.Data.StatementType
        ' The parent's Gx_mode is saved here and restored at the end, because each child write
        ' sets its own mode.
        sMode70 = Gx_mode
        Dim bChild70 As Boolean

        Dim rowSetPARTNER1 As DataRow
        For Each rowSetPARTNER1 In PARTNERSet.PARTNER1
            rowPARTNER1 = CType(rowSetPARTNER1, PARTNERDataSet.PARTNER1Row)
            If IsRowChanged(rowPARTNER1) Then
                If rowPARTNER1.RowState <> DataRowState.Deleted Then
                    ' For example, with rowPARTNER.IDPARTNER 5, a changed child with IDPARTNER 5
                    ' is written and one with 6 is skipped.
                    bChild70 = (CType(rowPARTNER1("IDPARTNER"), System.Int32) = rowPARTNER.IDPARTNER)
                Else
                    ' A deleted row's current values cannot be read, so its parent id is taken
                    ' from the Original version.
                    bChild70 = (rowPARTNER1("IDPARTNER", DataRowVersion.Original).Equals(rowPARTNER.IDPARTNER))
                End If
                If bChild70 Then
                    ' Captures the child's originals and, for a deletion, sets _Gxremove43 and
                    ' switches to a clone, before the mode is chosen below.
                    Me.ReadRowPartner1()

                    If rowPARTNER1.RowState = DataRowState.Added Then
                        ' Gx_mode is set explicitly before each call, because the child write
                        ' methods and their concurrency check read it.
                        Gx_mode = System.Data.StatementType.Insert
                        Me.InsertPartner1()
                    Else
                        If _Gxremove43 Then
                            Gx_mode = System.Data.StatementType.Delete
                            Me.DeletePartner1()
                        Else
                            Gx_mode = System.Data.StatementType.Update
                            Me.UpdatePartner1()
                        End If
                    End If

                End If
            End If
        Next

        Gx_mode = sMode70
    End Sub

    ''' <summary>
    ''' Wraps ProcessNestedLevelPartner1 for insert and update, saving and restoring Gx_mode through
    ''' sMode13.
    ''' </summary>
    Private Sub ProcessLevelPartner()
        sMode13 = Gx_mode

        Me.ProcessNestedLevelPartner1()

        Gx_mode = sMode13

    End Sub

    Private Sub EndLevelPartner()
        If Gx_mode <> StatementType.Insert Then
        End If

    End Sub

    ''' <summary>
    ''' Builds one of three queries, filtered by type. Each joins TIPPARTNERA with a LEFT JOIN, so a
    ''' partner without a matching type still appears.
    ''' </summary>
    Private Sub ScanByIDTIPPARTNERA(ByVal startRow As Integer, ByVal maxRows As Integer)
        connPARTNERSelect5 = dsDefault.GetReadOnlyConnection()

        ' A negative maxRows selects the unlimited query, and then startRow is ignored. For
        ' example, startRow 50 with maxRows -1 returns every matching partner.
        If maxRows >= 0 Then
            If startRow = 0 Then
                ' TOP maxRows from the start. maxRows 0 returns no rows.
                scmdbuf = "SELECT TOP " + maxRows.ToString() + "  T1.[IDPARTNER], T1.[NAZIVPARTNER], T1.[MB], T1.[OIB], T1.[partnerfax], T1.[partnertel], T1.[partnermjesto], T1.[partnerulica], T1.[partnerwww], T1.[partnerziro1], T1.[partnerziro2], T1.[zakonskipredstavnikpartnera], T1.[kontaktosobapartnera], T1.[partnernapomena], T2.[NAZIVTIPPARTNERA], T1.[RacunPostom], T1.[IDTIPPARTNERA] FROM ([PARTNER] T1 (NOLOCK) LEFT JOIN [TIPPARTNERA] T2 (NOLOCK) ON T2.[IDTIPPARTNERA] = T1.[IDTIPPARTNERA]) WHERE T1.[IDTIPPARTNERA] = @IDTIPPARTNERA ORDER BY T1.[IDPARTNER]"
            Else
                ' Pages by excluding the first startRow ids. With startRow 20 and maxRows 10, the
                ' inner query takes ids 1st to 20th, and the outer TOP 10 takes the next ten ids
                ' in IDPARTNER order.
                scmdbuf = "SELECT T1.[IDPARTNER], T1.[NAZIVPARTNER], T1.[MB], T1.[OIB], T1.[partnerfax], T1.[partnertel], T1.[partnermjesto], T1.[partnerulica], T1.[partnerwww], T1.[partnerziro1], T1.[partnerziro2], T1.[zakonskipredstavnikpartnera], T1.[kontaktosobapartnera], T1.[partnernapomena], T2.[NAZIVTIPPARTNERA], T1.[RacunPostom], T1.[IDTIPPARTNERA] FROM ([PARTNER] T1 (NOLOCK) LEFT JOIN [TIPPARTNERA] T2 (NOLOCK) ON T2.[IDTIPPARTNERA] = T1.[IDTIPPARTNERA]) WHERE T1.[IDPARTNER] IN ( SELECT TOP "
                ' The row numbers are Integers concatenated as digits, while the type filter stays
                ' a bound parameter.
                scmdbuf = scmdbuf + maxRows.ToString()
                scmdbuf = scmdbuf + " T1.[IDPARTNER]  FROM ([PARTNER] T1 (NOLOCK) LEFT JOIN [TIPPARTNERA] T2 (NOLOCK) ON T2.[IDTIPPARTNERA] = T1.[IDTIPPARTNERA]) WHERE T1.[IDTIPPARTNERA] = @IDTIPPARTNERA AND T1.[IDPARTNER] NOT IN ( SELECT TOP "
                scmdbuf = scmdbuf + startRow.ToString()
                scmdbuf = scmdbuf + " T1.[IDPARTNER]  FROM ([PARTNER] T1 (NOLOCK) LEFT JOIN [TIPPARTNERA] T2 (NOLOCK) ON T2.[IDTIPPARTNERA] = T1.[IDTIPPARTNERA]) WHERE T1.[IDTIPPARTNERA] = @IDTIPPARTNERA ORDER BY T1.[IDPARTNER]) ORDER BY T1.[IDPARTNER]) ORDER BY T1.[IDPARTNER]"
            End If
        Else
            scmdbuf = "SELECT T1.[IDPARTNER], T1.[NAZIVPARTNER], T1.[MB], T1.[OIB], T1.[partnerfax], T1.[partnertel], T1.[partnermjesto], T1.[partnerulica], T1.[partnerwww], T1.[partnerziro1], T1.[partnerziro2], T1.[zakonskipredstavnikpartnera], T1.[kontaktosobapartnera], T1.[partnernapomena], T2.[NAZIVTIPPARTNERA], T1.[RacunPostom], T1.[IDTIPPARTNERA] FROM ([PARTNER] T1 (NOLOCK) LEFT JOIN [TIPPARTNERA] T2 (NOLOCK) ON T2.[IDTIPPARTNERA] = T1.[IDTIPPARTNERA]) WHERE T1.[IDTIPPARTNERA] = @IDTIPPARTNERA ORDER BY T1.[IDPARTNER] "
        End If

        cmPARTNERSelect5 = connPARTNERSelect5.GetCommand(scmdbuf, False)
        If cmPARTNERSelect5.IDbCommand.Parameters.Count = 0 Then cmPARTNERSelect5.IDbCommand.Parameters.Add(New SqlParameter("@IDTIPPARTNERA", System.Data.SqlDbType.Int))
        ' The filter comes from rowPARTNER, which the caller set before calling.
        cmPARTNERSelect5.SetParameter(0, rowPARTNER("IDTIPPARTNERA"))
        PARTNERSelect5 = cmPARTNERSelect5.FetchData()
        ' The flag is cleared first, so it is 1 afterwards only when ScanLoadPartner read a row.
        RcdFound13 = 0
        Me.ScanLoadPartner()
    End Sub

    ''' <summary>
    ''' Same three query shapes as ScanByIDTIPPARTNERA, without the type filter.
    ''' </summary>
    Private Sub ScanStartPartner(ByVal startRow As Integer, ByVal maxRows As Integer)
        connPARTNERSelect5 = dsDefault.GetReadOnlyConnection()

        If maxRows >= 0 Then
            If startRow = 0 Then
                scmdbuf = "SELECT TOP " + maxRows.ToString() + "  T1.[IDPARTNER], T1.[NAZIVPARTNER], T1.[MB], T1.[OIB], T1.[partnerfax], T1.[partnertel], T1.[partnermjesto], T1.[partnerulica], T1.[partnerwww], T1.[partnerziro1], T1.[partnerziro2], T1.[zakonskipredstavnikpartnera], T1.[kontaktosobapartnera], T1.[partnernapomena], T2.[NAZIVTIPPARTNERA], T1.[RacunPostom], T1.[IDTIPPARTNERA] FROM ([PARTNER] T1 (NOLOCK) LEFT JOIN [TIPPARTNERA] T2 (NOLOCK) ON T2.[IDTIPPARTNERA] = T1.[IDTIPPARTNERA]) ORDER BY T1.[IDPARTNER]"
            Else
                scmdbuf = "SELECT T1.[IDPARTNER], T1.[NAZIVPARTNER], T1.[MB], T1.[OIB], T1.[partnerfax], T1.[partnertel], T1.[partnermjesto], T1.[partnerulica], T1.[partnerwww], T1.[partnerziro1], T1.[partnerziro2], T1.[zakonskipredstavnikpartnera], T1.[kontaktosobapartnera], T1.[partnernapomena], T2.[NAZIVTIPPARTNERA], T1.[RacunPostom], T1.[IDTIPPARTNERA] FROM ([PARTNER] T1 (NOLOCK) LEFT JOIN [TIPPARTNERA] T2 (NOLOCK) ON T2.[IDTIPPARTNERA] = T1.[IDTIPPARTNERA]) WHERE T1.[IDPARTNER] IN ( SELECT TOP "
                scmdbuf = scmdbuf + maxRows.ToString()
                scmdbuf = scmdbuf + " T1.[IDPARTNER]  FROM ([PARTNER] T1 (NOLOCK) LEFT JOIN [TIPPARTNERA] T2 (NOLOCK) ON T2.[IDTIPPARTNERA] = T1.[IDTIPPARTNERA]) WHERE T1.[IDPARTNER] NOT IN ( SELECT TOP "
                scmdbuf = scmdbuf + startRow.ToString()
                scmdbuf = scmdbuf + " T1.[IDPARTNER]  FROM ([PARTNER] T1 (NOLOCK) LEFT JOIN [TIPPARTNERA] T2 (NOLOCK) ON T2.[IDTIPPARTNERA] = T1.[IDTIPPARTNERA]) ORDER BY T1.[IDPARTNER]) ORDER BY T1.[IDPARTNER]) ORDER BY T1.[IDPARTNER]"
            End If
        Else
            scmdbuf = "SELECT T1.[IDPARTNER], T1.[NAZIVPARTNER], T1.[MB], T1.[OIB], T1.[partnerfax], T1.[partnertel], T1.[partnermjesto], T1.[partnerulica], T1.[partnerwww], T1.[partnerziro1], T1.[partnerziro2], T1.[zakonskipredstavnikpartnera], T1.[kontaktosobapartnera], T1.[partnernapomena], T2.[NAZIVTIPPARTNERA], T1.[RacunPostom], T1.[IDTIPPARTNERA] FROM ([PARTNER] T1 (NOLOCK) LEFT JOIN [TIPPARTNERA] T2 (NOLOCK) ON T2.[IDTIPPARTNERA] = T1.[IDTIPPARTNERA]) ORDER BY T1.[IDPARTNER] "
        End If

        ' This command takes no parameters, since there is no filter.
        cmPARTNERSelect5 = connPARTNERSelect5.GetCommand(scmdbuf, False)
        PARTNERSelect5 = cmPARTNERSelect5.FetchData()
        RcdFound13 = 0
        Me.ScanLoadPartner()
    End Sub

    ''' <summary>
    ''' Advances the shared reader, stores the result of Read in HasMoreRows, and loads the new row
    ''' into rowPARTNER.
    ''' </summary>
    Private Sub ScanNextPartner()
        cmPARTNERSelect5.HasMoreRows = PARTNERSelect5.Read()
        RcdFound13 = 0
        Me.ScanLoadPartner()
    End Sub

    ''' <summary>
    ''' Copies the reader's current row into rowPARTNER and sets RcdFound13 to 1. When no row is
    ''' left, the flag stays 0 and rowPARTNER is untouched.
    ''' </summary>
    Private Sub ScanLoadPartner()
        Gx_mode = System.Data.StatementType.Select
        If cmPARTNERSelect5.HasMoreRows Then
            RcdFound13 = 1
            rowPARTNER("IDPARTNER") = dsDefault.Db.GetInt32(PARTNERSelect5, 0)
            rowPARTNER("NAZIVPARTNER") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(PARTNERSelect5, 1))
            rowPARTNER("MB") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(PARTNERSelect5, 2))
            rowPARTNER("OIB") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(PARTNERSelect5, 3))
            rowPARTNER("partnerfax") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(PARTNERSelect5, 4))
            rowPARTNER("partnertel") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(PARTNERSelect5, 5))
            rowPARTNER("partnermjesto") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(PARTNERSelect5, 6))
            rowPARTNER("partnerulica") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(PARTNERSelect5, 7))
            rowPARTNER("partnerwww") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(PARTNERSelect5, 8))
            rowPARTNER("partnerziro1") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(PARTNERSelect5, 9))
            rowPARTNER("partnerziro2") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(PARTNERSelect5, 10))
            rowPARTNER("zakonskipredstavnikpartnera") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(PARTNERSelect5, 11))
            rowPARTNER("kontaktosobapartnera") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(PARTNERSelect5, 12))
            rowPARTNER("partnernapomena") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(PARTNERSelect5, 13))
            rowPARTNER("NAZIVTIPPARTNERA") = dsDefault.Db.GetString(PARTNERSelect5, 14)
            rowPARTNER("RacunPostom") = dsDefault.Db.GetBoolean(PARTNERSelect5, 15)
            rowPARTNER("IDTIPPARTNERA") = dsDefault.Db.GetInt32(PARTNERSelect5, 16)
            rowPARTNER("NAZIVTIPPARTNERA") = dsDefault.Db.GetString(PARTNERSelect5, 14)
        End If
    End Sub

    ''' <summary>
    ''' Closes the scan reader and its connection; LoadDataPartner calls it even when nothing was
    ''' found.
    ''' </summary>
    Private Sub ScanEndPartner()
        PARTNERSelect5.Close()
        dsDefault.CloseConnection(connPARTNERSelect5)
    End Sub

    ''' <summary>
    ''' Raises PARTNERUpdating with the current Gx_mode just before each PARTNER statement.
    ''' </summary>
    Private Sub AfterConfirmPartner()
        Me.OnPARTNERUpdating(New PARTNERDataAdapter.PARTNEREventArgs(rowPARTNER, Gx_mode))
    End Sub

    ''' <summary>
    ''' Creates a new detached row. It joins the table only when AddRowPartner adds it.
    ''' </summary>
    Private Sub CreateNewRowPartner()
        rowPARTNER = CType(PARTNERSet.PARTNER.NewPARTNERRow, NorveLio.PARTNERDataSet.PARTNERRow)
    End Sub

    ''' <summary>
    ''' The order matters: a fresh buffer row is created first, then the query fills it with the
    ''' first result, then the loader adds it and continues.
    ''' </summary>
    Private Sub LoadChildPartner(ByVal startRow As Integer, ByVal maxRows As Integer)

        Me.CreateNewRowPartner()
        Me.ScanStartPartner(startRow, maxRows)
        Me.LoadDataPartner(maxRows)
    End Sub

    Private Sub LoadDataPartner(ByVal maxRows As Integer)
        ' BeginLoadData suspends notifications, index maintenance and constraint checks on both
        ' tables until EndLoadData.
        PARTNERSet.PARTNER1.BeginLoadData()
        PARTNERSet.PARTNER.BeginLoadData()
        Dim iLoadedRowCount13 As Integer = 0
        If (RcdFound13 <> 0) Then
            Me.ScanLoadPartner()

            ' Stops when the reader is exhausted or after maxRows rows. maxRows 10 stops after
            ' ten; -1 never matches, so everything is loaded.
            While RcdFound13 <> 0 AndAlso iLoadedRowCount13 <> maxRows
                iLoadedRowCount13 = iLoadedRowCount13 + 1
                Me.LoadRowPartner()

                ' A new row is needed because the previous one is now in the table, and
                ' ScanLoadPartner writes into whatever rowPARTNER holds.
                Me.CreateNewRowPartner()
                Me.ScanNextPartner()
            End While
        End If

        ' Closes the reader and connection even when no row was found.
        Me.ScanEndPartner()

        ' EndLoadData turns constraint checks back on; a violation among the loaded rows surfaces
        ' here.
        PARTNERSet.PARTNER1.EndLoadData()
        PARTNERSet.PARTNER.EndLoadData()
    End Sub

    ''' <summary>
    ''' Does not create a new buffer row. The caller's row, which carries the type id, receives the
    ''' first result.
    ''' </summary>
    Private Sub LoadByIDTIPPARTNERA(ByVal startRow As Integer, ByVal maxRows As Integer)
        Me.ScanByIDTIPPARTNERA(startRow, maxRows)
        Me.LoadDataPartner(maxRows)
    End Sub

    Private Sub CreateNewRowPartner1()
        rowPARTNER1 = CType(PARTNERSet.PARTNER1.NewPARTNER1Row, NorveLio.PARTNERDataSet.PARTNER1Row)
        rowPARTNER1.IDPARTNER = rowPARTNER.IDPARTNER


    End Sub

    Private Sub LoadChildPartner1()
    End Sub

    Private Sub LoadDataPartner1()

        While RcdFound70 <> 0
            Me.LoadRowPartner1()

            Me.CreateNewRowPartner1()
            Me.ScanNextPartner1()
        End While

        Me.ScanEndPartner1()
    End Sub

    Private Sub AddRowPartner()
        ' Adds the buffer row to the PARTNER table; from then on the row belongs to the DataSet.
        PARTNERSet.PARTNER.AddPARTNERRow(rowPARTNER)
    End Sub

    ' clean-up functions
    Protected Sub Cleanup()
        ' Each public operation creates its own DataStore in InitializeMembers and disposes it
        ' here, so the private helpers only run between those two calls.
        dsDefault.Dispose()
    End Sub

    ''' <summary>
    ''' Raised after each successful PARTNER1 statement. Handlers run inside the open transaction,
    ''' so an exception from one rolls back the whole Update.
    ''' </summary>
    Public Event PARTNER1Updated As PARTNER1UpdateEventHandler
    Private Sub OnPARTNER1Updated(ByVal e As PARTNER1EventArgs)
        RaiseEvent PARTNER1Updated(Me, e)
    End Sub

    ''' <summary>
    ''' Raised before each PARTNER1 statement with the current mode. An exception from a handler
    ''' prevents the statement and rolls back the whole Update.
    ''' </summary>
    Public Event PARTNER1Updating As PARTNER1UpdateEventHandler
    Private Sub OnPARTNER1Updating(ByVal e As PARTNER1EventArgs)
        RaiseEvent PARTNER1Updating(Me, e)
    End Sub

    ''' <summary>
    ''' Raised after each successful PARTNER insert, update or delete, still inside the transaction.
    ''' </summary>
    Public Event PARTNERUpdated As PARTNERUpdateEventHandler
    Private Sub OnPARTNERUpdated(ByVal e As PARTNEREventArgs)
        RaiseEvent PARTNERUpdated(Me, e)
    End Sub

    ''' <summary>
    ''' Raised before each PARTNER statement. For a delete, it comes after the child rows have been
    ''' written.
    ''' </summary>
    Public Event PARTNERUpdating As PARTNERUpdateEventHandler
    Private Sub OnPARTNERUpdating(ByVal e As PARTNEREventArgs)
        RaiseEvent PARTNERUpdating(Me, e)
    End Sub

#Region "Gx_Events"
    Public Delegate Sub PARTNER1UpdateEventHandler(ByVal sender As Object, ByVal e As PARTNER1EventArgs)
    ''' <summary>
    ''' Carries the affected PARTNER1 row and its statement type. For a delete, the row is the clone
    ''' of its original version.
    ''' </summary>
    Public Class PARTNER1EventArgs
        Inherits System.EventArgs

        Public _statementType As System.Data.StatementType
        Public _dataRow As PARTNERDataSet.PARTNER1Row

        Public Sub New(ByVal row As PARTNERDataSet.PARTNER1Row, ByVal statementType As System.Data.StatementType)
            _dataRow = row
            _statementType = statementType
        End Sub

        Public ReadOnly Property StatementType() As System.Data.StatementType
            Get
                Return _statementType
            End Get
        End Property

        ''' <summary>
        ''' Settable, but the adapter creates each args object inline and does not read it back
        ''' after raising the event.
        ''' </summary>
        Public Property Row() As PARTNERDataSet.PARTNER1Row
            Get
                Return _dataRow
            End Get
            Set(ByVal Value As PARTNERDataSet.PARTNER1Row)
                _dataRow = Value
            End Set
        End Property
    End Class


    Public Delegate Sub PARTNERUpdateEventHandler(ByVal sender As Object, ByVal e As PARTNEREventArgs)
    ''' <summary>
    ''' Parent counterpart of PARTNER1EventArgs, built from rowPARTNER and the statement type.
    ''' </summary>
    Public Class PARTNEREventArgs
        Inherits System.EventArgs

        Public _statementType As System.Data.StatementType
        Public _dataRow As PARTNERDataSet.PARTNERRow

        Public Sub New(ByVal row As PARTNERDataSet.PARTNERRow, ByVal statementType As System.Data.StatementType)
            _dataRow = row
            _statementType = statementType
        End Sub

        Public ReadOnly Property StatementType() As System.Data.StatementType
            Get
                Return _statementType
            End Get
        End Property

        Public Property Row() As PARTNERDataSet.PARTNERRow
            Get
                Return _dataRow
            End Get
            Set(ByVal Value As PARTNERDataSet.PARTNERRow)
                _dataRow = Value
            End Set
        End Property
    End Class

#End Region ' Gx_Events

#Region "Gx_TypedExceptions"
    ''' <summary>
    ''' Thrown by Fill(dataSet, id) and by the IDataRecord and DataRow overloads when no partner has
    ''' the requested id.
    ''' </summary>
    <Serializable()> _
    Public Class PARTNERNotFoundException
        Inherits Vallevan.DataNotFoundException

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub

        Public Sub New(ByVal message As String, ByVal inner As System.Exception)
            MyBase.New(message, inner)
        End Sub

        ''' <summary>
        ''' The runtime uses this constructor when a serialized instance is deserialized; the other
        ''' typed exceptions below define the same one.
        ''' </summary>
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class


    ''' <summary>
    ''' Thrown by CheckOptimisticConcurrencyPartner1 when the UPDLOCK select reports Locked.
    ''' </summary>
    <Serializable()> _
    Public Class PARTNER1DataLockedException
        Inherits Vallevan.DataLockedException

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub

        Public Sub New(ByVal message As String, ByVal inner As System.Exception)
            MyBase.New(message, inner)
        End Sub

        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    ''' <summary>
    ''' Thrown when a PARTNER1 row is gone or its non-key columns differ from the captured
    ''' originals.
    ''' </summary>
    <Serializable()> _
    Public Class PARTNER1DataChangedException
        Inherits Vallevan.DataChangedException

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub

        Public Sub New(ByVal message As String, ByVal inner As System.Exception)
            MyBase.New(message, inner)
        End Sub

        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    ''' <summary>
    ''' Thrown when a PARTNER1 INSERT reports DupKey.
    ''' </summary>
    <Serializable()> _
    Public Class PARTNER1DuplicateKeyException
        Inherits Vallevan.DuplicateKeyException

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub

        Public Sub New(ByVal message As String, ByVal inner As System.Exception)
            MyBase.New(message, inner)
        End Sub

        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    ''' <summary>
    ''' Thrown by CheckExtendedTablePartner when a nonzero type id has no TIPPARTNERA row.
    ''' </summary>
    <Serializable()> _
    Public Class TIPPARTNERAForeignKeyNotFoundException
        Inherits Vallevan.ForeignKeyNotFoundException

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub

        Public Sub New(ByVal message As String, ByVal inner As System.Exception)
            MyBase.New(message, inner)
        End Sub

        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    ''' <summary>
    ''' Thrown by CheckOptimisticConcurrencyPartner when the PARTNER row is locked.
    ''' </summary>
    <Serializable()> _
    Public Class PARTNERDataLockedException
        Inherits Vallevan.DataLockedException

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub

        Public Sub New(ByVal message As String, ByVal inner As System.Exception)
            MyBase.New(message, inner)
        End Sub

        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    ''' <summary>
    ''' Thrown when the PARTNER row is gone or any of the fifteen compared columns differs from its
    ''' captured original.
    ''' </summary>
    <Serializable()> _
    Public Class PARTNERDataChangedException
        Inherits Vallevan.DataChangedException

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub

        Public Sub New(ByVal message As String, ByVal inner As System.Exception)
            MyBase.New(message, inner)
        End Sub

        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    ''' <summary>
    ''' Thrown when a PARTNER INSERT reports DupKey.
    ''' </summary>
    <Serializable()> _
    Public Class PARTNERDuplicateKeyException
        Inherits Vallevan.DuplicateKeyException

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub

        Public Sub New(ByVal message As String, ByVal inner As System.Exception)
            MyBase.New(message, inner)
        End Sub

        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    ''' <summary>
    ''' Thrown by CheckDeleteErrorsPartner when a BLAGAJNA1 row still references the partner.
    ''' </summary>
    <Serializable()> _
    Public Class BLAGAJNA1InvalidDeleteException
        Inherits Vallevan.InvalidDeleteException

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub

        Public Sub New(ByVal message As String, ByVal inner As System.Exception)
            MyBase.New(message, inner)
        End Sub

        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    ''' <summary>
    ''' Thrown when a RACUN row still references the partner.
    ''' </summary>
    <Serializable()> _
    Public Class RACUNInvalidDeleteException
        Inherits Vallevan.InvalidDeleteException

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub

        Public Sub New(ByVal message As String, ByVal inner As System.Exception)
            MyBase.New(message, inner)
        End Sub

        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    ''' <summary>
    ''' Thrown when an INSTALACIJA row still references the partner.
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

        Public Sub New(ByVal message As String, ByVal inner As System.Exception)
            MyBase.New(message, inner)
        End Sub

        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    ''' <summary>
    ''' Thrown when an IRA row still references the partner.
    ''' </summary>
    <Serializable()> _
    Public Class IRAInvalidDeleteException
        Inherits Vallevan.InvalidDeleteException

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub

        Public Sub New(ByVal message As String, ByVal inner As System.Exception)
            MyBase.New(message, inner)
        End Sub

        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    ''' <summary>
    ''' Thrown when a URA row still references the partner.
    ''' </summary>
    <Serializable()> _
    Public Class URAInvalidDeleteException
        Inherits Vallevan.InvalidDeleteException

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub

        Public Sub New(ByVal message As String, ByVal inner As System.Exception)
            MyBase.New(message, inner)
        End Sub

        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    ''' <summary>
    ''' Thrown when a GKSTAVKA row still references the partner; it is the last of the six delete
    ''' checks.
    ''' </summary>
    <Serializable()> _
    Public Class GKSTAVKAInvalidDeleteException
        Inherits Vallevan.InvalidDeleteException

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub

        Public Sub New(ByVal message As String, ByVal inner As System.Exception)
            MyBase.New(message, inner)
        End Sub

        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

#End Region ' Gx_TypedExceptions

    ''' <summary>
    ''' SQL text built by the two scan methods; Initialize resets it to an empty string.
    ''' </summary>
    Private scmdbuf As String
    ''' <summary>
    ''' Set by ReadRowPartner when the current PARTNER row is deleted; Update reads it to choose
    ''' Delete over UpdatePartner.
    ''' </summary>
    Private _Gxremove As Boolean
    ''' <summary>
    ''' PARTNER1 counterpart, set by ReadRowPartner1 and read by ProcessNestedLevelPartner1.
    ''' </summary>
    Private _Gxremove43 As Boolean
    ''' <summary>
    ''' Running result of CheckOptimisticConcurrencyPartner's three comparison groups.
    ''' </summary>
    Private _Condition As Boolean
    ''' <summary>
    ''' Store that supplies every connection and typed reader here. InitializeMembers creates it and
    ''' Cleanup disposes it.
    ''' </summary>
    Private dsDefault As Vallevan.Data.DataStore
    ''' <summary>
    ''' Source of the message templates "inex", "lock", "waschg", "noupdate", "del" and "nulldset".
    ''' </summary>
    Private resourceManager As System.Resources.ResourceManager
    ''' <summary>
    ''' Holds Gx_mode while DeletePartner1 temporarily switches to Delete.
    ''' </summary>
    Private sMode70 As System.Data.StatementType
    ''' <summary>
    ''' Holds Gx_mode across GetByPrimaryKey's lookup, ProcessLevelPartner and the end of Delete.
    ''' </summary>
    Private sMode13 As System.Data.StatementType
    ''' <summary>
    ''' Original PARTNER1 values captured by ReadRowPartner1 and compared by
    ''' CheckOptimisticConcurrencyPartner1.
    ''' </summary>
    Private m__ADRESAULICAOriginal As Object
    Private m__ADRESAMJESTOOriginal As Object
    Private m__SALJIOriginal As Object
    ''' <summary>
    ''' Original PARTNER values captured by ReadRowPartner and compared by
    ''' CheckOptimisticConcurrencyPartner.
    ''' </summary>
    Private m__NAZIVPARTNEROriginal As Object
    Private m__MBOriginal As Object
    Private m__OIBOriginal As Object
    Private m__partnerfaxOriginal As Object
    Private m__partnertelOriginal As Object
    Private m__partnermjestoOriginal As Object
    Private m__partnerulicaOriginal As Object
    Private m__partnerwwwOriginal As Object
    Private m__partnerziro1Original As Object
    Private m__partnerziro2Original As Object
    Private m__zakonskipredstavnikpartneraOriginal As Object
    Private m__kontaktosobapartneraOriginal As Object
    Private m__partnernapomenaOriginal As Object
    Private m__RacunPostomOriginal As Object
    Private m__IDTIPPARTNERAOriginal As Object

#Region "Constructors"
    ''' <summary>
    ''' Does no setup. Each public operation calls InitializeMembers itself.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Order matters: PARTNERSet is reset, Initialize clears the flags and takes the thread
    ''' transaction, and a new DataStore is built from Configuration.ConnectionString.
    ''' </summary>
    Private Sub InitializeMembers()
        Me.PARTNERSet = New PARTNERDataSet()
        Me.Initialize()
        Me.dsDefault = New Vallevan.Data.DataStore(New Vallevan.Data.SqlServerHandler, Configuration.ConnectionString)
    End Sub
#End Region ' Constructors

#Region "Initialize"
    ''' <summary>
    ''' 1 when GetByPrimaryKey or ScanLoadPartner has just loaded a row into rowPARTNER, 0
    ''' otherwise; the loaders and FillByIDPARTNER test it.
    ''' </summary>
    Private RcdFound13 As Short
    Private RcdFound70 As Short
    Private Sub Initialize()
        Me.resourceManager = Vallevan.Utils.ResourceManager.Instance

        RcdFound13 = 0
        _Gxremove = False
        ' Each placeholder is a fresh Object that equals no database value, so a comparison made
        ' before ReadRowPartner or ReadRowPartner1 would report a change.
        m__ADRESAULICAOriginal = New Object
        m__ADRESAMJESTOOriginal = New Object
        m__SALJIOriginal = New Object
        _Gxremove43 = False
        RcdFound70 = 0
        m__NAZIVPARTNEROriginal = New Object
        m__MBOriginal = New Object
        m__OIBOriginal = New Object
        m__partnerfaxOriginal = New Object
        m__partnertelOriginal = New Object
        m__partnermjestoOriginal = New Object
        m__partnerulicaOriginal = New Object
        m__partnerwwwOriginal = New Object
        m__partnerziro1Original = New Object
        m__partnerziro2Original = New Object
        m__zakonskipredstavnikpartneraOriginal = New Object
        m__kontaktosobapartneraOriginal = New Object
        m__partnernapomenaOriginal = New Object
        m__RacunPostomOriginal = New Object
        m__IDTIPPARTNERAOriginal = New Object
        _Condition = False
        scmdbuf = ""

        ' An explicitly set Transaction wins. Otherwise the value in the "_Vallevan_Transaction"
        ' thread data slot is used, which may be Nothing.
        If (Me.Transaction Is Nothing) Then
            Me.Transaction = CType(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("_Vallevan_Transaction")), System.Data.IDbTransaction)
        End If
    End Sub
#End Region ' Initialize

#Region "Gx_SQLCode"
    ''' <summary>
    ''' The count methods each hold their connection, command and reader in these fields from open
    ''' to close.
    ''' </summary>
    Private connPARTNERSelect1 As Vallevan.Data.ReadOnlyConnection
    Private cmPARTNERSelect1 As Vallevan.Data.ReadOnlyCommand
    Private PARTNERSelect1 As System.Data.IDataReader
    Private connPARTNERSelect2 As Vallevan.Data.ReadOnlyConnection
    Private cmPARTNERSelect2 As Vallevan.Data.ReadOnlyCommand
    Private PARTNERSelect2 As System.Data.IDataReader
    ''' <summary>
    ''' Read-write connection of the current Update. All checks with UPDLOCK and every write go
    ''' through it, so they share its transaction.
    ''' </summary>
    Private connDefault As Vallevan.Data.ReadWriteConnection
    Private connPARTNER1Select2 As Vallevan.Data.ReadOnlyConnection
    Private cmPARTNER1Select2 As Vallevan.Data.ReadOnlyCommand
    Private PARTNER1Select2 As System.Data.IDataReader
    ''' <summary>
    ''' Shared by ScanStartPartner or ScanByIDTIPPARTNERA, ScanNextPartner and ScanEndPartner, so
    ''' one adapter holds at most one partner scan open at a time.
    ''' </summary>
    Private connPARTNERSelect5 As Vallevan.Data.ReadOnlyConnection
    Private cmPARTNERSelect5 As Vallevan.Data.ReadOnlyCommand
    Private PARTNERSelect5 As System.Data.IDataReader
    ''' <summary>
    ''' Statement mode of the current step. It is read by the concurrency checks and by the Updating
    ''' events, and saved and restored around nested steps.
    ''' </summary>
    Private Gx_mode As System.Data.StatementType
#End Region ' Gx_SQLCode

End Class
'</workwithdata>
