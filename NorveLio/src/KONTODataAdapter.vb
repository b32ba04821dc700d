' Reads and writes the KONTO table through a typed KONTODataSet, exposing it as an IDataAdapter on
' top of the Vallevan data store and cache. The fill methods first ask the shared cache for a
' stored result. On a miss they open a fresh DataStore, scan rows into the shared working row
' rowKONTO, add each row to the dataset and cache the outcome, and the store is disposed in
' Finally. Update walks the changed rows inside one read-write transaction. For each row it checks
' the AKTIVNOST reference and compares the row's original values with the database, refuses
' deletes that other tables still reference, and raises KONTOUpdating before and KONTOUpdated
' after each statement. Mode, found flag, command text and open readers live in instance fields
' that all these steps share, and InitializeMembers resets them at the start of each public
' operation.
Option Strict Off
Imports System.Data.SqlClient
Imports System.Globalization
Imports Vallevan
Imports Vallevan.Data
Imports Vallevan.Data.Helpers
Imports Vallevan.Utils

Imports Vallevan.Caching


''' <summary>
''' Inheriting MarshalByRefObject lets an instance be used across application-domain boundaries
''' through a proxy instead of being copied.
''' </summary>
Public Class KONTODataAdapter
Inherits System.MarshalByRefObject
Implements System.Data.IDataAdapter
Implements NorveLio.IKONTODataAdapter
#Region " KONTODataSet"

''' <summary>
''' Target dataset of the current operation; the fill and update entry points replace it with the
''' caller's dataset right after InitializeMembers.
''' </summary>
Public KONTOSet As KONTODataSet
''' <summary>
''' Transaction handed to GetReadWriteConnection by Update; when left unset, Initialize takes it
''' from the thread's named data slot.
''' </summary>
Public daCurrentTransaction As IDbTransaction
''' <summary>
''' Working row shared by every load and save helper: scans write column values into it, AddRowKonto
''' adds it to the table, and insert, update and delete read their parameters from it.
''' </summary>
Public rowKONTO As KONTODataSet.KONTORow

#End Region

#Region " Constructor"

Public Sub New()
   MyBase.New()
End Sub

#End Region

#Region "Initialize"

''' <summary>
''' Must run before any database access, because it resets the per-call fields and creates the
''' DataStore that Cleanup later disposes; each public operation pairs it with Cleanup in a Finally
''' block.
''' </summary>
Private Sub InitializeMembers()
    ' This placeholder dataset is immediately replaced by callers that pass their own dataset.
    KONTOSet = New KONTODataSet
    Initialize()
    ' A new store is built on every call, so no connection state survives between operations.
    dsDefault = New Vallevan.Data.DataStore(New Vallevan.Data.SqlServerHandler, Configuration.ConnectionString)
End Sub

#End Region

#Region "Transaction"

Public Property Transaction() As IDbTransaction
    Set(ByVal Value As IDbTransaction)
        daCurrentTransaction = Value
    End Set

    Get
        Return daCurrentTransaction
    End Get
End Property

#End Region

#Region "IDataAdapter"

''' <summary>
''' The setter discards any value, so the getter always reports Passthrough whatever a caller
''' assigns.
''' </summary>
Public Property MissingMappingAction() As System.Data.MissingMappingAction Implements System.Data.IDataAdapter.MissingMappingAction
    Get
        Return (System.Data.MissingMappingAction.Passthrough)
    End Get
    Set(ByVal Value As System.Data.MissingMappingAction)
    End Set
End Property

''' <summary>
''' As with the mapping action, assignments are ignored and Ignore is always returned.
''' </summary>
Public Property MissingSchemaAction() As System.Data.MissingSchemaAction Implements System.Data.IDataAdapter.MissingSchemaAction
    Get
        Return (System.Data.MissingSchemaAction.Ignore)
    End Get
    Set(ByVal Value As System.Data.MissingSchemaAction)
    End Set
End Property

''' <summary>
''' A new empty collection is returned on each read, so mappings added to it are not kept.
''' </summary>
Public ReadOnly Property TableMappings() As System.Data.ITableMappingCollection Implements System.Data.IDataAdapter.TableMappings
    Get
        Return New System.Data.Common.DataTableMappingCollection
    End Get
End Property

''' <summary>
''' Returns the dataset's existing tables without changing the schema; schemaType is not consulted.
''' For a dataset with no tables the bounds give Dim dataTable(-1), a zero-length array.
''' </summary>
Public Overridable Overloads Function FillSchema(ByVal dataSet As System.Data.DataSet, ByVal schemaType As System.Data.SchemaType) As System.Data.DataTable() Implements System.Data.IDataAdapter.FillSchema
    Dim dataTable(dataSet.Tables.Count - 1) As System.Data.DataTable
    dataSet.Tables.CopyTo(dataTable, 0)
    Return (dataTable)
End Function
#End Region

#Region "Fill"
''' <summary>
''' Takes the key from the record's IDKONTO column and delegates to the string overload, so a
''' missing account raises KONTONotFoundException.
''' </summary>
Public Overridable Overloads Function [Fill](ByVal dataSet As KONTODataSet, ByVal dataRecord As System.Data.IDataRecord) As Integer
    Return (Fill(dataSet, CStr(dataRecord("IDKONTO"))))
End Function

''' <summary>
''' Same as the record overload but reads IDKONTO from a DataRow.
''' </summary>
Public Overridable Overloads Function [Fill](ByVal dataSet As KONTODataSet, ByVal dataRecord As System.Data.DataRow) As Integer
    Return (Fill(dataSet, CStr(dataRecord("IDKONTO"))))
End Function

''' <summary>
''' Returns True on a cache hit without touching the database. On a miss it builds a detached row
''' holding only the key, and LoadTableKonto looks it up and adds the row when found. Only found
''' results are cached, so a missing key queries the database every time.
''' </summary>
Public Overridable Overloads Function FillByIDKONTO(ByVal dataSet As KONTODataSet, ByVal iDKONTO As String) As Boolean
    If (EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillByIDKONTO", Vallevan.Caching.FillMethod.FillByPrimaryKey, New String() {"IDKONTO"}, New Object() {iDKONTO})) = False Then
        InitializeMembers()
        KONTOSet = dataSet
        rowKONTO = KONTOSet.KONTO.NewKONTORow
        rowKONTO.IDKONTO = iDKONTO
        Try
            LoadTableKonto()
            dataSet.AcceptChanges()
            ' RcdFound9 was set to 1 or 0 by GetByPrimaryKey during LoadTableKonto.
            If RcdFound9 <> 0 Then
                EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillByIDKONTO", Vallevan.Caching.FillMethod.FillByPrimaryKey, New String() {"IDKONTO"}, New Object() {iDKONTO}, NorveLio.Configuration.Cache.HardlyEver)
            End If
        Finally
            Cleanup()
        End Try
        ' This test runs after Cleanup, reading the flag left by the lookup; a cache hit skips the
        ' block and falls through to True.
        If RcdFound9 = 0 Then
            Return False
        End If
    End If

    Return True
End Function
''' <summary>
''' Throwing variant of FillByIDKONTO: a missing account becomes KONTONotFoundException, with the
''' table name formatted into the "inex" resource message. The return value is always 0.
''' </summary>
Public Overridable Overloads Function [Fill](ByVal dataSet As KONTODataSet, ByVal iDKONTO As String) As Integer
    If FillByIDKONTO(dataSet, iDKONTO) = False Then
        Throw (New KONTONotFoundException(String.Format(CultureInfo.InvariantCulture, m_resourceManager.GetString("inex"), New Object() {"KONTO"})))
    End If
    Return (0)
End Function

Public Overridable Overloads Function [Fill](ByVal dataSet As KONTODataSet) As Integer
    ' After GetFillParameters has been called and the first parameter's Value is set, this
    ' overload loads only the account whose key is in it instead of the whole table.
    If (Not (fillDataParameters) Is Nothing) AndAlso (Not (fillDataParameters(0).Value) Is Nothing) Then
        Fill(dataSet, fillDataParameters(0).Value.ToString)
    Else
        ' The whole-table result is cached under the method name with empty key arrays, so any
        ' later Fill on an empty parameter set is served from the cache.
        If EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "Fill", Vallevan.Caching.FillMethod.Fill, New String() {}, New Object() {}) = False Then
            Try
                InitializeMembers()
                KONTOSet = dataSet
                ' startRow 0 with maxRows -1 selects the unpaged query and lets LoadDataKonto read
                ' every row.
                LoadChildKonto(0, -1)
                dataSet.AcceptChanges()
                EnterpriseLibrary.Instance.GetCache.Add(dataSet, "Fill", Vallevan.Caching.FillMethod.Fill, New String() {}, New Object() {}, NorveLio.Configuration.Cache.HardlyEver)
            Finally
                Cleanup()
            End Try
        End If
    End If
    Return (0)
End Function

''' <summary>
''' Loads every account whose IDAKTIVNOST matches. The value is placed in the working row because
''' ScanByIDAKTIVNOST binds its parameter from rowKONTO("IDAKTIVNOST"). An empty result is still
''' cached.
''' </summary>
Public Overridable Overloads Function FillByIDAKTIVNOST(ByVal dataSet As KONTODataSet, ByVal iDAKTIVNOST As Integer) As Integer
    If (EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillByIDAKTIVNOST", Vallevan.Caching.FillMethod.FillBy, New String() {"IDAKTIVNOST"}, New Object() {iDAKTIVNOST})) = False Then
        InitializeMembers()
        KONTOSet = dataSet
        rowKONTO = KONTOSet.KONTO.NewKONTORow
        rowKONTO.IDAKTIVNOST = iDAKTIVNOST
        Try
            LoadByIDAKTIVNOST(0, -1)
            dataSet.AcceptChanges()
            EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillByIDAKTIVNOST", Vallevan.Caching.FillMethod.FillBy, New String() {"IDAKTIVNOST"}, New Object() {iDAKTIVNOST}, NorveLio.Configuration.Cache.HardlyEver)
        Finally
            Cleanup()
        End Try
    End If
    Return 0
End Function

''' <summary>
''' Paged form of FillByIDAKTIVNOST; the cache key includes startRow and maxRows, so each page is
''' cached separately.
''' </summary>
Public Overridable Overloads Function FillPageByIDAKTIVNOST(ByVal dataSet As KONTODataSet, ByVal iDAKTIVNOST As Integer, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
    If (EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillPageByIDAKTIVNOST", Vallevan.Caching.FillMethod.FillPageBy, New String() {"IDAKTIVNOST"}, New Object() {iDAKTIVNOST}, startRow, maxRows) = False) Then
        InitializeMembers()
        KONTOSet = dataSet
        rowKONTO = KONTOSet.KONTO.NewKONTORow
        rowKONTO.IDAKTIVNOST = iDAKTIVNOST
        Try
            LoadByIDAKTIVNOST(startRow, maxRows)
            dataSet.AcceptChanges()
            EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillPageByIDAKTIVNOST", Vallevan.Caching.FillMethod.FillPageBy, New String() {"IDAKTIVNOST"}, New Object() {iDAKTIVNOST}, startRow, maxRows, Configuration.Cache.HardlyEver)
        Finally
            Cleanup()
        End Try
    End If
    Return (0)
End Function

''' <summary>
''' Counts the accounts with the given IDAKTIVNOST straight from the database, without consulting
''' the cache.
''' </summary>
Public Overridable Overloads Function GetRecordCountByIDAKTIVNOST(ByVal iDAKTIVNOST As Integer) As Integer
    InitializeMembers()
    Try
        Return (GetInternalRecordCountByIDAKTIVNOST(iDAKTIVNOST))
    Finally
        Cleanup()
    End Try
End Function

''' <summary>
''' Runs the COUNT query on a read-only connection. The parameter is added only when the command
''' comes back with none, and it is then set by position 0. A NULL aggregate is read as 0. The
''' reader and connection are released in Finally even if the fetch throws.
''' </summary>
Private Overloads Function GetInternalRecordCountByIDAKTIVNOST(ByVal iDAKTIVNOST As Integer) As Integer
    Dim count As Integer
    connKONTOSelect1 = dsDefault.GetReadOnlyConnection
    ' Cleared first so the Finally block does not close a reader left from an earlier call when
    ' FetchData fails.
    KONTOSelect1 = Nothing
    Try
        cmKONTOSelect1 = connKONTOSelect1.GetCommand("SELECT COUNT(*) FROM [KONTO] (NOLOCK) WHERE [IDAKTIVNOST] = @IDAKTIVNOST ", False)
        If cmKONTOSelect1.IDbCommand.Parameters.Count = 0 Then
            cmKONTOSelect1.IDbCommand.Parameters.Add(New SqlParameter("@IDAKTIVNOST", SqlDbType.Int))

        End If
        cmKONTOSelect1.SetParameter(0, iDAKTIVNOST)
        KONTOSelect1 = cmKONTOSelect1.FetchData
        If (KONTOSelect1.IsDBNull(0)) Then
            count = 0
        Else
            count = KONTOSelect1.GetInt32(0)
        End If
    Finally
        If Not KONTOSelect1 Is Nothing Then KONTOSelect1.Close()
        dsDefault.CloseConnection(connKONTOSelect1)
    End Try

    Return (count)
End Function

''' <summary>
''' IDataAdapter entry point. A typed KONTODataSet is filled directly; any other DataSet is filled
''' through a temporary KONTODataSet whose rows are then merged in, and 0 is returned.
''' </summary>
Public Overridable Overloads Function [Fill](ByVal dataSet As System.Data.DataSet) As Integer Implements System.Data.IDataAdapter.Fill, IKONTODataAdapter.Fill

    KONTOSet = TryCast(dataSet, NorveLio.KONTODataSet)

    If Not KONTOSet Is Nothing Then

        ' The typed overload is chosen because KONTOSet is declared as KONTODataSet, so this does
        ' not recurse into this method.
        Return (Fill(KONTOSet))

    End If

    KONTOSet = New KONTODataSet
    Fill(KONTOSet)

    dataSet.Merge(KONTOSet)

    Return 0
End Function
''' <summary>
''' Loads one page of the whole table ordered by IDKONTO. For example, startRow 20 with maxRows 10
''' returns the 21st to 30th accounts.
''' </summary>
Public Overridable Overloads Function FillPage(ByVal dataSet As KONTODataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
    If (EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillPage", Vallevan.Caching.FillMethod.FillPage, New String() {}, New Object() {}, startRow, maxRows) = False) Then
        InitializeMembers()
        KONTOSet = dataSet
        Try
            LoadChildKonto(startRow, maxRows)
            dataSet.AcceptChanges()
            EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillPage", Vallevan.Caching.FillMethod.FillPage, New String() {}, New Object() {}, startRow, maxRows, Configuration.Cache.HardlyEver)
        Finally
            Cleanup()
        End Try
    End If
    Return (0)
End Function

''' <summary>
''' Total count of KONTO rows from the database, uncached.
''' </summary>
Public Overridable Overloads Function GetRecordCount() As Integer
    InitializeMembers()
    Try
        Return (GetInternalRecordCount)
    Finally
        Cleanup()
    End Try
End Function

''' <summary>
''' Counts KONTO rows alone, without the AKTIVNOST join that the page scans use.
''' </summary>
Private Overloads Function GetInternalRecordCount() As Integer
    Dim count As Integer
    connKONTOSelect2 = dsDefault.GetReadOnlyConnection
    KONTOSelect2 = Nothing
    Try
        cmKONTOSelect2 = connKONTOSelect2.GetCommand("SELECT COUNT(*) FROM [KONTO] (NOLOCK) ", False)

        KONTOSelect2 = cmKONTOSelect2.FetchData
        If (KONTOSelect2.IsDBNull(0)) Then
            count = 0
        Else
            count = KONTOSelect2.GetInt32(0)
        End If
    Finally
        If Not KONTOSelect2 Is Nothing Then KONTOSelect2.Close()
        dsDefault.CloseConnection(connKONTOSelect2)
    End Try

    Return (count)
End Function

''' <summary>
''' Created lazily with a single NVarChar IDKONTO parameter and kept in the field, so every call
''' returns the same array. Setting element 0's Value makes the parameterless Fill load only that
''' key.
''' </summary>
Public Overridable Overloads Function GetFillParameters() As IDataParameter() Implements System.Data.IDataAdapter.GetFillParameters
    If fillDataParameters Is Nothing Then fillDataParameters = New SqlParameter() {New SqlParameter("IDKONTO", SqlDbType.NVarChar)}

    Return fillDataParameters
End Function
#End Region

#Region " Update"

''' <summary>
''' Saves the dataset's changes inside one transaction. Each changed row is dispatched to
''' InsertKonto, Delete or UpdateKonto by its state. All statements are committed together, the
''' cache is refreshed and AcceptChanges runs only after a successful commit. Any failure rolls back
''' and rethrows, leaving the row states as they were.
''' </summary>
Public Overridable Overloads Function Update(ByVal dataSet As System.Data.DataSet) As Integer Implements System.Data.IDataAdapter.Update, IKONTODataAdapter.Update

    InitializeMembers()


    ' DirectCast of Nothing gives Nothing, which leads to the ArgumentException below; a DataSet
    ' of another type fails here with InvalidCastException.
    KONTOSet = DirectCast(dataSet, NorveLio.KONTODataSet)

    If Not KONTOSet Is Nothing Then

        connDefault = dsDefault.GetReadWriteConnection(daCurrentTransaction)
        Try
            connDefault.BeginTransaction()

            For Each KONTOrow As KONTODataSet.KONTORow In KONTOSet.KONTO
                rowKONTO = KONTOrow

                ' Rows that IsRowChanged reports as unchanged are skipped, so no statement runs
                ' for them.
                If (Not IsRowChanged(rowKONTO)) Then
                    Continue For
                End If

                ' Captures the mode and original values before dispatch; for a deleted row it also
                ' swaps rowKONTO for a clone of the original values.
                ReadRowKonto()
                ' The state test uses the row that ReadRowKonto may have replaced. A deleted row
                ' therefore reaches the _Gxremove branch, and all remaining states go to
                ' UpdateKonto.
                If rowKONTO.RowState = DataRowState.Added Then
                    InsertKonto()
                ElseIf _Gxremove Then
                    Delete()
                Else
                    UpdateKonto()
                End If
            Next
            connDefault.Commit()

            ' Runs after Commit so the cache only ever sees committed data.
            EnterpriseLibrary.Instance.GetCache.Update(Me.KONTOSet, Configuration.Cache.HardlyEver)

            dataSet.AcceptChanges()
        Catch exc As Exception
            connDefault.Rollback()
            Throw exc
        Finally
            Cleanup()
        End Try
        Return (0)
    End If

    Throw (New ArgumentException(m_resourceManager.GetString("nulldset")))

End Function

#End Region

#Region "Load"

''' <summary>
''' Looks the key in rowKONTO up and adds the filled row to the table only when it was found.
''' </summary>
Private Sub LoadTableKonto()

    GetByPrimaryKey()

    If RcdFound9 = 1 Then
        AddRowKonto()
    End If

End Sub

''' <summary>
''' Adds the current working row to the table.
''' </summary>
Private Sub LoadRowKonto()

    AddRowKonto()
End Sub

#End Region

#Region "ReadRow"

''' <summary>
''' Records the row's mode and the values it had when loaded, which CheckOptimisticConcurrencyKonto
''' later compares with the database. Added rows have no Original version, so their current values
''' stand in.
''' </summary>
Private Sub ReadRowKonto()
    Gx_Mode = Utils.Mode.FromRowState(rowKONTO.RowState)
    If rowKONTO.RowState <> DataRowState.Added Then
        m__NAZIVKONTOOriginal = rowKONTO("NAZIVKONTO", DataRowVersion.Original)
        m__GODISNJIPLANOriginal = rowKONTO("GODISNJIPLAN", DataRowVersion.Original)
        m__IDAKTIVNOSTOriginal = rowKONTO("IDAKTIVNOST", DataRowVersion.Original)
    Else
        m__NAZIVKONTOOriginal = rowKONTO("NAZIVKONTO")
        m__GODISNJIPLANOriginal = rowKONTO("GODISNJIPLAN")
        m__IDAKTIVNOSTOriginal = rowKONTO("IDAKTIVNOST")
    End If

    ' A deleted DataRow's current values cannot be read, so the row is replaced by a clone built
    ' from its original version. The later SQL parameters and events can then read the key and
    ' columns.
    _Gxremove = (rowKONTO.RowState = DataRowState.Deleted)
    If _Gxremove Then
        rowKONTO = DirectCast(DataSetUtil.CloneOriginalDataRow(rowKONTO), NorveLio.KONTODataSet.KONTORow)
    End If

End Sub

#End Region

#Region "LoadDependencies"

#Region "LoadDependencies - Foreign Key"

''' <summary>
''' Fills NAZIVAKTIVNOST in the working row from the related AKTIVNOST row. When no such row exists
''' the column is left unchanged and nothing is thrown.
''' </summary>
Private Sub LoadKonto()

    Dim r As IDataReader
    Dim cmKonto As ReadOnlyCommand
    Dim conn As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
    cmKonto = conn.GetCommand("SELECT [NAZIVAKTIVNOST] FROM [AKTIVNOST] (NOLOCK) WHERE [IDAKTIVNOST] = @IDAKTIVNOST ", False)

    If cmKonto.IDbCommand.Parameters.Count = 0 Then
        cmKonto.IDbCommand.Parameters.Add(New SqlParameter("@IDAKTIVNOST", SqlDbType.Int))
    End If

    cmKonto.SetParameter(0, rowKONTO("IDAKTIVNOST"))
    r = cmKonto.FetchData()

    If cmKonto.HasMoreRows Then
        rowKONTO("NAZIVAKTIVNOST") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(r, 0))
    End If

    r.Close()
    dsDefault.CloseConnection(conn)
End Sub

''' <summary>
''' Validation run before insert and update: the row's IDAKTIVNOST must exist in AKTIVNOST,
''' otherwise AKTIVNOSTForeignKeyNotFoundException is thrown. On success it also copies the activity
''' name into the row.
''' </summary>
Private Sub CheckExtendedTableKonto()

    Dim r As IDataReader
    Dim cmKonto As ReadOnlyCommand
    Dim conn As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
    cmKonto = conn.GetCommand("SELECT [NAZIVAKTIVNOST] FROM [AKTIVNOST] (NOLOCK) WHERE [IDAKTIVNOST] = @IDAKTIVNOST ", False)

    If cmKonto.IDbCommand.Parameters.Count = 0 Then
        cmKonto.IDbCommand.Parameters.Add(New SqlParameter("@IDAKTIVNOST", SqlDbType.Int))
    End If

    cmKonto.SetParameter(0, rowKONTO("IDAKTIVNOST"))
    r = cmKonto.FetchData()

    If Not cmKonto.HasMoreRows Then
        ' Reader and connection are released before throwing, because nothing else closes them on
        ' this path.
        r.Close()
        dsDefault.CloseConnection(conn)

        Throw (New AKTIVNOSTForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, m_resourceManager.GetString("inex"), New Object() {"AKTIVNOST"})))
    End If

    rowKONTO("NAZIVAKTIVNOST") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(r, 0))

    r.Close()
    dsDefault.CloseConnection(conn)
End Sub

#End Region

#End Region

#Region "GetByPrimaryKey"

''' <summary>
''' Reads one KONTO row by key and overwrites the working row with the trimmed database values. It
''' then sets RcdFound9 to 1 or 0, which LoadTableKonto and FillByIDKONTO test.
''' </summary>
Private Sub GetByPrimaryKey()

    Dim r As IDataReader
    Dim cmKONTO As ReadOnlyCommand
    Dim conn As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
    cmKONTO = conn.GetCommand("SELECT [IDKONTO], [NAZIVKONTO], [GODISNJIPLAN], [IDAKTIVNOST] FROM [KONTO] (NOLOCK) WHERE [IDKONTO] = @IDKONTO ", False)

    If cmKONTO.IDbCommand.Parameters.Count = 0 Then
        cmKONTO.IDbCommand.Parameters.Add(New SqlParameter("@IDKONTO", SqlDbType.NVarChar, 14))
    End If

    ' The key is right-trimmed before binding, matching how keys are bound for insert, update and
    ' delete.
    cmKONTO.SetParameter(0, StringUtil.ObjectStringRightTrim(rowKONTO("IDKONTO")))
    r = cmKONTO.FetchData()

    If cmKONTO.HasMoreRows Then
        RcdFound9 = 1

        rowKONTO("IDKONTO") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(r, 0))
        rowKONTO("NAZIVKONTO") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(r, 1))
        rowKONTO("GODISNJIPLAN") = dsDefault.Db.GetDecimal(r, 2)
        rowKONTO("IDAKTIVNOST") = dsDefault.Db.GetInt32(r, 3)

        ' The mode is saved, set to Select for the lookup of the activity name, then restored. The
        ' row therefore keeps the mode it had before.
        sMode9 = Gx_Mode

        Gx_Mode = StatementType.Select

        LoadKonto()

        Gx_Mode = sMode9
    Else
        RcdFound9 = 0
    End If

    r.Close()
    dsDefault.CloseConnection(conn)

End Sub


#End Region

#Region "CheckOptimisticConcurrency"

''' <summary>
''' Skipped for inserts. It otherwise rereads the row with UPDLOCK on the transaction's connection,
''' so the row stays locked until commit. It throws KONTODataLockedException if the row is locked
''' elsewhere, and KONTODataChangedException if the row is gone or any stored column differs from
''' the values captured by ReadRowKonto.
''' </summary>
Private Sub CheckOptimisticConcurrencyKonto()

    If Gx_Mode <> StatementType.Insert Then

        Dim r As IDataReader
        Dim cmKONTO As ReadWriteCommand
        cmKONTO = connDefault.GetCommand("SELECT [IDKONTO], [NAZIVKONTO], [GODISNJIPLAN], [IDAKTIVNOST] FROM [KONTO] (UPDLOCK) WHERE [IDKONTO] = @IDKONTO ", False)

        If cmKONTO.IDbCommand.Parameters.Count = 0 Then
            cmKONTO.IDbCommand.Parameters.Add(New SqlParameter("@IDKONTO", SqlDbType.NVarChar, 14))
        End If

        cmKONTO.SetParameter(0, StringUtil.ObjectStringRightTrim(rowKONTO("IDKONTO")))
        r = cmKONTO.FetchData()

        If cmKONTO.Locked Then

            r.Close()
            Throw (New KONTODataLockedException(String.Format(CultureInfo.InvariantCulture, m_resourceManager.GetString("lock"), New Object() {"KONTO"})))
        End If

        ' The name is compared as right-trimmed strings. The plan amount and activity id are
        ' compared with Equals on the boxed values, so a change from 100.00 to 100.50 counts as a
        ' change.
        If Not cmKONTO.HasMoreRows OrElse _
           Not StringUtil.ObjectStringEquals(Me.m__NAZIVKONTOOriginal, StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(r, 1))) OrElse _
           Not Me.m__GODISNJIPLANOriginal.Equals(dsDefault.Db.GetDecimal(r, 2)) OrElse _
           Not Me.m__IDAKTIVNOSTOriginal.Equals(dsDefault.Db.GetInt32(r, 3)) Then

            r.Close()
            Throw (New KONTODataChangedException(String.Format(CultureInfo.InvariantCulture, m_resourceManager.GetString("waschg"), New Object() {"KONTO"})))
        End If

        r.Close()
    End If

End Sub

#End Region

#Region "Insert"

''' <summary>
''' Insert order: check the activity reference, run the concurrency check (it does nothing when
''' Gx_Mode is Insert), raise KONTOUpdating, execute the INSERT, then raise KONTOUpdated. An
''' exception at any step stops before the statement or event that follows it.
''' </summary>
Private Sub InsertKonto()

    CheckExtendedTableKonto()

    CheckOptimisticConcurrencyKonto()


    AfterConfirmKonto()

    Dim cmdInsert As ReadWriteCommand
    cmdInsert = connDefault.GetCommand("INSERT INTO [KONTO] ([IDKONTO], [NAZIVKONTO], [GODISNJIPLAN], [IDAKTIVNOST]) VALUES (@IDKONTO, @NAZIVKONTO, @GODISNJIPLAN, @IDAKTIVNOST)", False)

    If cmdInsert.IDbCommand.Parameters.Count = 0 Then
        cmdInsert.IDbCommand.Parameters.Add(New SqlParameter("@IDKONTO", SqlDbType.NVarChar, 14))
        cmdInsert.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVKONTO", SqlDbType.NVarChar, 150))
        cmdInsert.IDbCommand.Parameters.Add(New SqlParameter("@GODISNJIPLAN", SqlDbType.Decimal))
        cmdInsert.IDbCommand.Parameters.Add(New SqlParameter("@IDAKTIVNOST", SqlDbType.Int))

    End If

    cmdInsert.SetParameter(0, StringUtil.ObjectStringRightTrim(rowKONTO("IDKONTO")))
    cmdInsert.SetParameter(1, StringUtil.ObjectStringRightTrim(rowKONTO("NAZIVKONTO")))
    cmdInsert.SetParameter(2, rowKONTO("GODISNJIPLAN"))
    cmdInsert.SetParameter(3, rowKONTO("IDAKTIVNOST"))
    cmdInsert.ExecuteStmt()

    ' A duplicate IDKONTO is reported through the command's DupKey flag rather than an exception,
    ' and is turned into KONTODuplicateKeyException here, which makes Update roll back.
    If cmdInsert.DupKey Then 'Duplicated

        Throw (New KONTODuplicateKeyException(m_resourceManager.GetString("noupdate")))
    End If

    OnKONTOUpdated(New KONTOEventArgs(rowKONTO, StatementType.Insert))

    EndLevelKonto()
End Sub

#End Region

#Region "Update"

''' <summary>
''' Same sequence as InsertKonto, but the concurrency check compares against the original values and
''' the key is only used in the WHERE clause.
''' </summary>
Private Sub UpdateKonto()

    CheckExtendedTableKonto()

    CheckOptimisticConcurrencyKonto()


    AfterConfirmKonto()

    Dim cmdUpdate As ReadWriteCommand
    cmdUpdate = connDefault.GetCommand("UPDATE [KONTO] SET [NAZIVKONTO]=@NAZIVKONTO, [GODISNJIPLAN]=@GODISNJIPLAN, [IDAKTIVNOST]=@IDAKTIVNOST  WHERE [IDKONTO] = @IDKONTO", False)

    ' Parameters are added in the order NAZIVKONTO, GODISNJIPLAN, IDAKTIVNOST, IDKONTO to match
    ' the positional SetParameter calls below.
    If cmdUpdate.IDbCommand.Parameters.Count = 0 Then
        cmdUpdate.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVKONTO", SqlDbType.NVarChar, 150))
        cmdUpdate.IDbCommand.Parameters.Add(New SqlParameter("@GODISNJIPLAN", SqlDbType.Decimal))
        cmdUpdate.IDbCommand.Parameters.Add(New SqlParameter("@IDAKTIVNOST", SqlDbType.Int))
        cmdUpdate.IDbCommand.Parameters.Add(New SqlParameter("@IDKONTO", SqlDbType.NVarChar, 14))
    End If

    cmdUpdate.SetParameter(0, StringUtil.ObjectStringRightTrim(rowKONTO("NAZIVKONTO")))
    cmdUpdate.SetParameter(1, rowKONTO("GODISNJIPLAN"))
    cmdUpdate.SetParameter(2, rowKONTO("IDAKTIVNOST"))
    cmdUpdate.SetParameter(3, StringUtil.ObjectStringRightTrim(rowKONTO("IDKONTO")))
    cmdUpdate.ExecuteStmt()


    OnKONTOUpdated(New KONTOEventArgs(rowKONTO, StatementType.Update))

    EndLevelKonto()

End Sub

#End Region

#Region "Delete"

''' <summary>
''' Delete sequence: lock and compare the stored row, load the activity name for event handlers,
''' raise KONTOUpdating, execute the DELETE, and translate foreign-key failures into table-specific
''' exceptions. KONTOUpdated is raised last.
''' </summary>
Private Sub Delete()

    ' Set explicitly so the concurrency check does not skip the row and KONTOUpdating reports a
    ' delete.
    Gx_Mode = StatementType.Delete

    CheckOptimisticConcurrencyKonto()

    OnDeleteControlsKonto()

    AfterConfirmKonto()

    Dim cmdDelete As ReadWriteCommand
    cmdDelete = connDefault.GetCommand("DELETE FROM [KONTO]  WHERE [IDKONTO] = @IDKONTO", False)

    If cmdDelete.IDbCommand.Parameters.Count = 0 Then
        cmdDelete.IDbCommand.Parameters.Add(New SqlParameter("@IDKONTO", SqlDbType.NVarChar, 14))
    End If

    ' With the foreign-key mask the command reports a reference violation through ForeignKeyError,
    ' which is inspected below.
    cmdDelete.ErrorMask = Vallevan.Data.ErrorMask.ForeignKey
    cmdDelete.SetParameter(0, StringUtil.ObjectStringRightTrim(rowKONTO("IDKONTO")))
    cmdDelete.ExecuteStmt()

    If cmdDelete.ForeignKeyError Then
        ' Searches the referencing tables to name the one that blocks the delete.
        CheckDeleteErrorsKonto()
    End If

    OnKONTOUpdated(New KONTOEventArgs(rowKONTO, StatementType.Delete))
    rowKONTO.Delete()

    sMode9 = Gx_Mode
    Gx_Mode = StatementType.Delete
    EndLevelKonto()
    Gx_Mode = sMode9

End Sub

''' <summary>
''' Only fills NAZIVAKTIVNOST for the row passed to delete events; a missing activity is tolerated
''' here, unlike in CheckExtendedTableKonto.
''' </summary>
Private Sub OnDeleteControlsKonto()


    Dim r As IDataReader
    Dim cmKonto As ReadOnlyCommand
    Dim conn As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
    cmKonto = conn.GetCommand("SELECT [NAZIVAKTIVNOST] FROM [AKTIVNOST] (NOLOCK) WHERE [IDAKTIVNOST] = @IDAKTIVNOST ", False)

    If cmKonto.IDbCommand.Parameters.Count = 0 Then
        cmKonto.IDbCommand.Parameters.Add(New SqlParameter("@IDAKTIVNOST", SqlDbType.Int))
    End If

    cmKonto.SetParameter(0, rowKONTO("IDAKTIVNOST"))
    r = cmKonto.FetchData()

    If cmKonto.HasMoreRows Then
        rowKONTO("NAZIVAKTIVNOST") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(r, 0))
    End If

    r.Close()
    dsDefault.CloseConnection(conn)

End Sub

''' <summary>
''' Checks the tables that reference this account by key, in this order: BLAGAJNA, three IRASPRANCA
''' key columns, BLAGAJNA1, GKSTAVKA. The first table with a matching row determines the exception,
''' and a fresh read-only connection is opened and closed for each query.
''' </summary>
Private Sub CheckDeleteErrorsKonto()


    Dim cmBLAGAJNA As ReadOnlyCommand
    Dim conn As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
    Dim rBLAGAJNA As IDataReader
    cmBLAGAJNA = conn.GetCommand("SELECT [BLGDOKIDDOKUMENT] FROM [BLAGAJNA] (NOLOCK) WHERE [BLGKONTOIDKONTO] = @IDKONTO ", False)

    If cmBLAGAJNA.IDbCommand.Parameters.Count = 0 Then
        cmBLAGAJNA.IDbCommand.Parameters.Add(New SqlParameter("@IDKONTO", SqlDbType.NVarChar, 14))
    End If

    cmBLAGAJNA.SetParameter(0, StringUtil.ObjectStringRightTrim(rowKONTO("IDKONTO")))
    rBLAGAJNA = cmBLAGAJNA.FetchData()

    If cmBLAGAJNA.HasMoreRows Then

        rBLAGAJNA.Close()
        dsDefault.CloseConnection(conn)

        Throw (New BLAGAJNAInvalidDeleteException(String.Format(m_resourceManager.GetString("del"), New Object() {"BLAGAJNA"})))
    End If

    rBLAGAJNA.Close()
    dsDefault.CloseConnection(conn)

    Dim cmIRASPRANCA As ReadOnlyCommand
    conn = dsDefault.GetReadOnlyConnection()
    Dim rIRASPRANCA As IDataReader
    cmIRASPRANCA = conn.GetCommand("SELECT [IDIRASPRANCA] FROM [IRASPRANCA] (NOLOCK) WHERE [IDKONTAPRIHODAIDKONTO] = @IDKONTO ", False)

    If cmIRASPRANCA.IDbCommand.Parameters.Count = 0 Then
        cmIRASPRANCA.IDbCommand.Parameters.Add(New SqlParameter("@IDKONTO", SqlDbType.NVarChar, 14))
    End If

    cmIRASPRANCA.SetParameter(0, StringUtil.ObjectStringRightTrim(rowKONTO("IDKONTO")))
    rIRASPRANCA = cmIRASPRANCA.FetchData()

    If cmIRASPRANCA.HasMoreRows Then

        rIRASPRANCA.Close()
        dsDefault.CloseConnection(conn)

        ' The three IRASPRANCA checks all raise the same exception type, so callers cannot tell
        ' which of the three columns matched.
        Throw (New IRASPRANCAInvalidDeleteException(String.Format(m_resourceManager.GetString("del"), New Object() {"IRASPRANCA"})))
    End If

    rIRASPRANCA.Close()
    dsDefault.CloseConnection(conn)

    Dim cmIRASPRANCA_ As ReadOnlyCommand
    conn = dsDefault.GetReadOnlyConnection()
    Dim rIRASPRANCA_ As IDataReader
    cmIRASPRANCA_ = conn.GetCommand("SELECT [IDIRASPRANCA] FROM [IRASPRANCA] (NOLOCK) WHERE [IDKONTAPOTRAZIVANJAIDKONTO] = @IDKONTO ", False)

    If cmIRASPRANCA_.IDbCommand.Parameters.Count = 0 Then
        cmIRASPRANCA_.IDbCommand.Parameters.Add(New SqlParameter("@IDKONTO", SqlDbType.NVarChar, 14))
    End If

    cmIRASPRANCA_.SetParameter(0, StringUtil.ObjectStringRightTrim(rowKONTO("IDKONTO")))
    rIRASPRANCA_ = cmIRASPRANCA_.FetchData()

    If cmIRASPRANCA_.HasMoreRows Then

        rIRASPRANCA_.Close()
        dsDefault.CloseConnection(conn)

        Throw (New IRASPRANCAInvalidDeleteException(String.Format(m_resourceManager.GetString("del"), New Object() {"IRASPRANCA"})))
    End If

    rIRASPRANCA_.Close()
    dsDefault.CloseConnection(conn)

    Dim cmIRASPRANCA_PDV As ReadOnlyCommand
    conn = dsDefault.GetReadOnlyConnection()
    Dim rIRASPRANCA_PDV As IDataReader
    cmIRASPRANCA_PDV = conn.GetCommand("SELECT [IDIRASPRANCA] FROM [IRASPRANCA] (NOLOCK) WHERE [IDKONTAPDVIDKONTO] = @IDKONTO ", False)

    If cmIRASPRANCA_PDV.IDbCommand.Parameters.Count = 0 Then
        cmIRASPRANCA_PDV.IDbCommand.Parameters.Add(New SqlParameter("@IDKONTO", SqlDbType.NVarChar, 14))
    End If

    cmIRASPRANCA_PDV.SetParameter(0, StringUtil.ObjectStringRightTrim(rowKONTO("IDKONTO")))
    rIRASPRANCA_PDV = cmIRASPRANCA_PDV.FetchData()

    If cmIRASPRANCA_PDV.HasMoreRows Then

        rIRASPRANCA_PDV.Close()
        dsDefault.CloseConnection(conn)

        Throw (New IRASPRANCAInvalidDeleteException(String.Format(m_resourceManager.GetString("del"), New Object() {"IRASPRANCA"})))
    End If

    rIRASPRANCA_PDV.Close()
    dsDefault.CloseConnection(conn)

    Dim cmBLAGAJNA1 As ReadOnlyCommand
    conn = dsDefault.GetReadOnlyConnection()
    Dim rBLAGAJNA1 As IDataReader
    cmBLAGAJNA1 = conn.GetCommand("SELECT [BLGDOKIDDOKUMENT], [IDBLGVRSTEDOK], [BLGBROJDOKUMENTA], [BLGGODINA] FROM [BLAGAJNA1] (NOLOCK) WHERE [IDKONTO] = @IDKONTO ", False)

    If cmBLAGAJNA1.IDbCommand.Parameters.Count = 0 Then
        cmBLAGAJNA1.IDbCommand.Parameters.Add(New SqlParameter("@IDKONTO", SqlDbType.NVarChar, 14))
    End If

    cmBLAGAJNA1.SetParameter(0, StringUtil.ObjectStringRightTrim(rowKONTO("IDKONTO")))
    rBLAGAJNA1 = cmBLAGAJNA1.FetchData()

    If cmBLAGAJNA1.HasMoreRows Then

        rBLAGAJNA1.Close()
        dsDefault.CloseConnection(conn)

        Throw (New BLAGAJNA1InvalidDeleteException(String.Format(m_resourceManager.GetString("del"), New Object() {"BLAGAJNA1"})))
    End If

    rBLAGAJNA1.Close()
    dsDefault.CloseConnection(conn)

    Dim cmGKSTAVKA As ReadOnlyCommand
    conn = dsDefault.GetReadOnlyConnection()
    Dim rGKSTAVKA As IDataReader
    cmGKSTAVKA = conn.GetCommand("SELECT [IDGKSTAVKA] FROM [GKSTAVKA] (NOLOCK) WHERE [IDKONTO] = @IDKONTO ", False)

    If cmGKSTAVKA.IDbCommand.Parameters.Count = 0 Then
        cmGKSTAVKA.IDbCommand.Parameters.Add(New SqlParameter("@IDKONTO", SqlDbType.NVarChar, 14))
    End If

    cmGKSTAVKA.SetParameter(0, StringUtil.ObjectStringRightTrim(rowKONTO("IDKONTO")))
    rGKSTAVKA = cmGKSTAVKA.FetchData()

    If cmGKSTAVKA.HasMoreRows Then

        rGKSTAVKA.Close()
        dsDefault.CloseConnection(conn)

        Throw (New GKSTAVKAInvalidDeleteException(String.Format(m_resourceManager.GetString("del"), New Object() {"GKSTAVKA"})))
    End If

    rGKSTAVKA.Close()
    dsDefault.CloseConnection(conn)

End Sub

#End Region

#Region "After (Confirm) Trigger"

Private Sub EndLevelKonto()

    If Gx_Mode <> StatementType.Insert Then

    End If

End Sub

#End Region

#Region "FillByIDAKTIVNOST Scan"

#Region "Primary Key Scan"

''' <summary>
''' Builds the scan for one activity, sorted by IDKONTO. With maxRows below 0 the query is unpaged
''' and startRow is ignored. With startRow 0 it uses TOP maxRows. Otherwise it excludes the first
''' startRow keys and takes the next maxRows: for startRow 5 and maxRows 5 that gives the 6th to
''' 10th matching accounts. Only rows with a matching AKTIVNOST are returned, because of the inner
''' join.
''' </summary>
Private Sub ScanByIDAKTIVNOST(ByVal startRow As Integer, ByVal maxRows As Integer)

    connKONTOSelect5 = dsDefault.GetReadOnlyConnection

    ' The numbers are concatenated into the SQL as integers; only the activity id is passed as a
    ' parameter.
    If (maxRows >= 0) Then
        If startRow = 0 Then
            scmdbuf = "SELECT TOP " + maxRows.ToString + "  T1.[IDKONTO], T1.[NAZIVKONTO], T2.[NAZIVAKTIVNOST], T1.[GODISNJIPLAN], T1.[IDAKTIVNOST] FROM ([KONTO] T1 (NOLOCK) INNER JOIN [AKTIVNOST] T2 (NOLOCK) ON T2.[IDAKTIVNOST] = T1.[IDAKTIVNOST]) WHERE T1.[IDAKTIVNOST] = @IDAKTIVNOST ORDER BY T1.[IDKONTO]"
        Else
            scmdbuf = "SELECT T1.[IDKONTO], T1.[NAZIVKONTO], T2.[NAZIVAKTIVNOST], T1.[GODISNJIPLAN], T1.[IDAKTIVNOST] FROM ([KONTO] T1 (NOLOCK) INNER JOIN [AKTIVNOST] T2 (NOLOCK) ON T2.[IDAKTIVNOST] = T1.[IDAKTIVNOST]) WHERE T1.[IDKONTO] IN ( SELECT TOP " + maxRows.ToString + " T1.[IDKONTO]  FROM ([KONTO] T1 (NOLOCK) INNER JOIN [AKTIVNOST] T2 (NOLOCK) ON T2.[IDAKTIVNOST] = T1.[IDAKTIVNOST]) WHERE T1.[IDAKTIVNOST] = @IDAKTIVNOST AND T1.[IDKONTO] NOT IN ( SELECT TOP " + startRow.ToString + " T1.[IDKONTO]  FROM ([KONTO] T1 (NOLOCK) INNER JOIN [AKTIVNOST] T2 (NOLOCK) ON T2.[IDAKTIVNOST] = T1.[IDAKTIVNOST]) WHERE T1.[IDAKTIVNOST] = @IDAKTIVNOST ORDER BY T1.[IDKONTO]) ORDER BY T1.[IDKONTO]) ORDER BY T1.[IDKONTO]"
        End If
    Else
        scmdbuf = "SELECT T1.[IDKONTO], T1.[NAZIVKONTO], T2.[NAZIVAKTIVNOST], T1.[GODISNJIPLAN], T1.[IDAKTIVNOST] FROM ([KONTO] T1 (NOLOCK) INNER JOIN [AKTIVNOST] T2 (NOLOCK) ON T2.[IDAKTIVNOST] = T1.[IDAKTIVNOST]) WHERE T1.[IDAKTIVNOST] = @IDAKTIVNOST ORDER BY T1.[IDKONTO] "
    End If


    cmKONTOSelect5 = connKONTOSelect5.GetCommand(scmdbuf, False)

    If cmKONTOSelect5.IDbCommand.Parameters.Count = 0 Then
        cmKONTOSelect5.IDbCommand.Parameters.Add(New SqlParameter("@IDAKTIVNOST", SqlDbType.Int))
    End If

    ' The same @IDAKTIVNOST appears twice in the paged query but is bound once by name.
    cmKONTOSelect5.SetParameter(0, rowKONTO("IDAKTIVNOST"))
    KONTOSelect5 = cmKONTOSelect5.FetchData()

    ' Cleared so that an empty result leaves RcdFound9 at 0 for LoadDataKonto.
    RcdFound9 = 0
    ScanLoadKonto()

End Sub

#End Region

#Region "Scan Load"

''' <summary>
''' Copies the scan reader's current record into rowKONTO and sets RcdFound9 to 1. It leaves
''' RcdFound9 untouched when the command reports no more rows, which is why every caller clears the
''' flag first.
''' </summary>
Private Sub ScanLoadKonto()

    Gx_Mode = StatementType.Select

    If cmKONTOSelect5.HasMoreRows Then

        RcdFound9 = 1

        rowKONTO("IDKONTO") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(KONTOSelect5, 0))
        rowKONTO("NAZIVKONTO") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(KONTOSelect5, 1))
        rowKONTO("NAZIVAKTIVNOST") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(KONTOSelect5, 2))
        rowKONTO("GODISNJIPLAN") = dsDefault.Db.GetDecimal(KONTOSelect5, 3)
        rowKONTO("IDAKTIVNOST") = dsDefault.Db.GetInt32(KONTOSelect5, 4)
        rowKONTO("NAZIVAKTIVNOST") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(KONTOSelect5, 2))
    End If
End Sub

#End Region

#End Region

#Region "FillPage Scan"

#Region "Primary Key Scan"

''' <summary>
''' Whole-table form of ScanByIDAKTIVNOST with the same paging rules; for example startRow 20 and
''' maxRows 10 skips the first 20 keys and keeps the next 10.
''' </summary>
Private Sub ScanStartKonto(ByVal startRow As Integer, ByVal maxRows As Integer)

    connKONTOSelect5 = dsDefault.GetReadOnlyConnection

    If (maxRows >= 0) Then
        If startRow = 0 Then
            scmdbuf = "SELECT TOP " + maxRows.ToString + "  T1.[IDKONTO], T1.[NAZIVKONTO], T2.[NAZIVAKTIVNOST], T1.[GODISNJIPLAN], T1.[IDAKTIVNOST] FROM ([KONTO] T1 (NOLOCK) INNER JOIN [AKTIVNOST] T2 (NOLOCK) ON T2.[IDAKTIVNOST] = T1.[IDAKTIVNOST]) ORDER BY T1.[IDKONTO]"
        Else
            scmdbuf = "SELECT T1.[IDKONTO], T1.[NAZIVKONTO], T2.[NAZIVAKTIVNOST], T1.[GODISNJIPLAN], T1.[IDAKTIVNOST] FROM ([KONTO] T1 (NOLOCK) INNER JOIN [AKTIVNOST] T2 (NOLOCK) ON T2.[IDAKTIVNOST] = T1.[IDAKTIVNOST]) WHERE T1.[IDKONTO] IN ( SELECT TOP " + maxRows.ToString + " T1.[IDKONTO]  FROM ([KONTO] T1 (NOLOCK) INNER JOIN [AKTIVNOST] T2 (NOLOCK) ON T2.[IDAKTIVNOST] = T1.[IDAKTIVNOST]) WHERE T1.[IDKONTO] NOT IN ( SELECT TOP " + startRow.ToString + " T1.[IDKONTO]  FROM ([KONTO] T1 (NOLOCK) INNER JOIN [AKTIVNOST] T2 (NOLOCK) ON T2.[IDAKTIVNOST] = T1.[IDAKTIVNOST]) ORDER BY T1.[IDKONTO]) ORDER BY T1.[IDKONTO]) ORDER BY T1.[IDKONTO]"
        End If
    Else
        scmdbuf = "SELECT T1.[IDKONTO], T1.[NAZIVKONTO], T2.[NAZIVAKTIVNOST], T1.[GODISNJIPLAN], T1.[IDAKTIVNOST] FROM ([KONTO] T1 (NOLOCK) INNER JOIN [AKTIVNOST] T2 (NOLOCK) ON T2.[IDAKTIVNOST] = T1.[IDAKTIVNOST]) ORDER BY T1.[IDKONTO] "
    End If


    cmKONTOSelect5 = connKONTOSelect5.GetCommand(scmdbuf, False)

    KONTOSelect5 = cmKONTOSelect5.FetchData()

    RcdFound9 = 0
    ScanLoadKonto()

End Sub

''' <summary>
''' Advances the reader and copies the result of Read into HasMoreRows, which ScanLoadKonto tests
''' before loading the next record.
''' </summary>
Private Sub ScanNextKonto()

    cmKONTOSelect5.HasMoreRows = KONTOSelect5.Read

    RcdFound9 = 0
    ScanLoadKonto()
End Sub

#End Region

#End Region

#Region "Scan End"

''' <summary>
''' Closes the scan reader and its connection. LoadDataKonto calls it whether or not any row was
''' found.
''' </summary>
Private Sub ScanEndKonto()

    KONTOSelect5.Close()
    dsDefault.CloseConnection(connKONTOSelect5)

End Sub

#End Region

#Region "After Confirm"

''' <summary>
''' Raises KONTOUpdating with the current row and mode just before the SQL statement. Handlers run
''' synchronously, so an exception from a handler aborts the save and Update rolls back.
''' </summary>
Private Sub AfterConfirmKonto()
    OnKONTOUpdating(New KONTOEventArgs(rowKONTO, Gx_Mode))
End Sub

#End Region

#Region "Create New Data Row"

''' <summary>
''' Each loaded record needs its own detached row, since AddRowKonto attaches the current one to the
''' table.
''' </summary>
Private Sub CreateNewRowKonto()

    rowKONTO = KONTOSet.KONTO.NewKONTORow

End Sub

#End Region

#Region "LoadChild"

''' <summary>
''' Order matters: the fresh row must exist before ScanStartKonto loads the first record into it,
''' and LoadDataKonto then adds rows until the scan ends or the limit is reached.
''' </summary>
Private Sub LoadChildKonto(ByVal startRow As Integer, ByVal maxRows As Integer)

    CreateNewRowKonto()
    ScanStartKonto(startRow, maxRows)
    LoadDataKonto(maxRows)

End Sub

#End Region

#Region "LoadData"

''' <summary>
''' Adds scanned rows between BeginLoadData and EndLoadData, which suspend the table's notifications
''' and constraints during the load. Each pass adds the working row, creates a new one and advances
''' the reader. With maxRows 2 and five matches, iRowIndex reaches 2 after two rows and the loop
''' stops. With maxRows -1 the index never equals it, so every row is read.
''' </summary>
Private Sub LoadDataKonto(ByVal maxRows As Integer)

    KONTOSet.KONTO.BeginLoadData()

    Dim iRowIndex As Integer = 0
    If RcdFound9 <> 0 Then

        ' The reader has not advanced since the scan started, so this reloads the same first
        ' record into the working row.
        ScanLoadKonto()

        While (RcdFound9 <> 0 AndAlso iRowIndex <> maxRows)
            iRowIndex += 1
            LoadRowKonto()
            CreateNewRowKonto()
            ScanNextKonto()
        End While

    End If

    ScanEndKonto()
    KONTOSet.KONTO.EndLoadData()

End Sub

#End Region

#Region "LoadByIDAKTIVNOST"

''' <summary>
''' Same loading path as LoadChildKonto, except that the working row, already holding IDAKTIVNOST,
''' is supplied by the caller.
''' </summary>
Private Sub LoadByIDAKTIVNOST(ByVal startRow As Integer, ByVal maxRows As Integer)
    ScanByIDAKTIVNOST(startRow, maxRows)
    LoadDataKonto(maxRows)

End Sub

#End Region

#Region "AddRow"

''' <summary>
''' Attaches the working row to the KONTO table; the row must be detached, which is why a new row is
''' created before each scan step.
''' </summary>
Private Sub AddRowKonto()

    KONTOSet.KONTO.AddKONTORow(rowKONTO)

End Sub

#End Region

#Region "RowUpdated"

''' <summary>
''' Event data for KONTOUpdating and KONTOUpdated, carrying the affected row and the kind of
''' statement. For deletes the row is the clone made from the original values.
''' </summary>
Public Class KONTOEventArgs
    Inherits EventArgs

    Public Sub New(ByVal row As KONTODataSet.KONTORow, ByVal statementType As StatementType)
        _dataRow = row
        _statementType = statementType
    End Sub

    Public ReadOnly Property StatementType() As StatementType
        Get
            Return (_statementType)
        End Get
    End Property

    Public _statementType As StatementType

    Public _dataRow As KONTODataSet.KONTORow

    Public Property Row() As KONTODataSet.KONTORow
        Get
            Return (_dataRow)
        End Get
        Set(ByVal Value As KONTODataSet.KONTORow)
            _dataRow = Value
        End Set
    End Property

End Class


''' <summary>
''' Raised after each successful insert, update or delete, while the transaction is still open.
''' </summary>
Public Event KONTOUpdated As KONTOUpdateEventHandler


Public Delegate Sub KONTOUpdateEventHandler(ByVal sender As Object, ByVal e As KONTOEventArgs)

Private Sub OnKONTOUpdated(ByVal e As KONTOEventArgs)
    RaiseEvent KONTOUpdated(Me, e)
End Sub

''' <summary>
''' Raised before each insert, update or delete statement runs.
''' </summary>
Public Event KONTOUpdating As KONTOUpdateEventHandler

Private Sub OnKONTOUpdating(ByVal e As KONTOEventArgs)
    RaiseEvent KONTOUpdating(Me, e)
End Sub

#End Region

#Region "Cleanup"

''' <summary>
''' Disposes the DataStore created by InitializeMembers; every public operation calls it in Finally.
''' </summary>
Protected Sub Cleanup()
    dsDefault.Dispose()
End Sub

#End Region

#Region "Initialize"

''' <summary>
''' Resets the per-operation fields so nothing from an earlier call, such as the found flag or the
''' delete marker, leaks into the next one.
''' </summary>
Private Sub Initialize()
    m_resourceManager = Utils.ResourceManager.Instance
    RcdFound9 = 0
    _Gxremove = False
    ' Placeholder objects that match no database value until ReadRowKonto captures the real
    ' originals.
    m__NAZIVKONTOOriginal = New Object()
    m__GODISNJIPLANOriginal = New Object()
    m__IDAKTIVNOSTOriginal = New Object()
    scmdbuf = ""

    ' When no transaction was assigned, any transaction stored in the thread's
    ' "_Vallevan_Transaction" data slot is used. Update passes it to GetReadWriteConnection.
    If (Me.Transaction Is Nothing) Then
        Me.Transaction = DirectCast(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("_Vallevan_Transaction")), System.Data.IDbTransaction)
    End If
End Sub

#End Region

''' <summary>
''' Lazily created by GetFillParameters; a non-null Value in element 0 switches the parameterless
''' Fill to a single-key lookup.
''' </summary>
Public fillDataParameters As SqlParameter()
Private m_resourceManager As System.Resources.ResourceManager

#Region "Exceptions"

''' <summary>
''' Thrown by the string overload of Fill when no account has the requested key.
''' </summary>
<Serializable()> Public Class KONTONotFoundException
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
''' Thrown by CheckExtendedTableKonto when the row's IDAKTIVNOST has no AKTIVNOST row.
''' </summary>
<Serializable()> Public Class AKTIVNOSTForeignKeyNotFoundException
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
''' Thrown when the UPDLOCK read in the concurrency check finds the row locked.
''' </summary>
<Serializable()> Public Class KONTODataLockedException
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
''' Thrown when the stored row is missing or differs from the values captured when the row was
''' loaded.
''' </summary>
<Serializable()> Public Class KONTODataChangedException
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
''' Thrown when an insert reports a duplicate IDKONTO.
''' </summary>
<Serializable()> Public Class KONTODuplicateKeyException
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
''' The following InvalidDeleteException types name the table whose rows still reference the account
''' being deleted.
''' </summary>
<Serializable()> Public Class BLAGAJNAInvalidDeleteException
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

<Serializable()> Public Class IRASPRANCAInvalidDeleteException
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

<Serializable()> Public Class BLAGAJNA1InvalidDeleteException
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

<Serializable()> Public Class GKSTAVKAInvalidDeleteException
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

#End Region

#Region "Internals"

''' <summary>
''' Created per operation by InitializeMembers and disposed by Cleanup.
''' </summary>
Private dsDefault As Vallevan.Data.DataStore

Private connKONTOSelect1 As ReadOnlyConnection
Private cmKONTOSelect1 As ReadOnlyCommand
Private KONTOSelect1 As IDataReader
Private connKONTOSelect2 As ReadOnlyConnection
Private cmKONTOSelect2 As ReadOnlyCommand
Private KONTOSelect2 As IDataReader
''' <summary>
''' Transactional connection used by Update and by the insert, update, delete and concurrency
''' helpers it calls.
''' </summary>
Private connDefault As ReadWriteConnection
''' <summary>
''' Connection, command and reader of the current row scan; they stay open across ScanStartKonto or
''' ScanByIDAKTIVNOST, ScanNextKonto and ScanLoadKonto until ScanEndKonto closes them.
''' </summary>
Private connKONTOSelect5 As ReadOnlyConnection
Private cmKONTOSelect5 As ReadOnlyCommand
Private KONTOSelect5 As IDataReader
''' <summary>
''' Kind of statement being processed, which decides whether the concurrency check runs and is
''' reported to KONTOUpdating.
''' </summary>
Private Gx_Mode As StatementType
''' <summary>
''' 1 when the last lookup or scan step produced a row, otherwise 0; it controls row adding, caching
''' and the load loop.
''' </summary>
Private RcdFound9 As Short
''' <summary>
''' Holds Gx_Mode while a helper temporarily switches it, so it can be restored afterwards.
''' </summary>
Private sMode9 As StatementType
Private scmdbuf As String
''' <summary>
''' True while the row being saved was deleted in the dataset, which routes Update to Delete.
''' </summary>
Private _Gxremove As Boolean

''' <summary>
''' Database values the row had when loaded, captured by ReadRowKonto and compared in
''' CheckOptimisticConcurrencyKonto.
''' </summary>
Private m__NAZIVKONTOOriginal As Object
Private m__GODISNJIPLANOriginal As Object
Private m__IDAKTIVNOSTOriginal As Object

#End Region

End Class 'KONTODataAdapter
