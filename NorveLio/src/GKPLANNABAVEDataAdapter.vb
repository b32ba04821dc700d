' Loads rows of the GKPLANNABAVE table into a typed GKPLANNABAVEDataSet and writes changed rows
' back to SQL Server, through the IDataAdapter contract and its own interface. Each public fill
' first asks the shared cache for a result and goes to the database only on a miss. It then runs
' InitializeMembers, runs a scan (ScanStart/ScanBy…) that opens a reader, and runs LoadData, which
' copies reader rows into rowGKPLANNABAVE and adds them to the set, before Cleanup disposes the
' DataStore. Update walks the changed rows inside one transaction and routes each row to insert,
' update or delete. Each write first runs an optimistic-concurrency check on NETO and raises the
' Updating and Updated events. All of this passes through instance fields such as rowGKPLANNABAVE,
' RcdFound4 and Gx_mode, so calls on one instance must not overlap.
Option Strict Off

Imports System.Resources
Imports Vallevan.Data
Imports System.Data.SqlClient
Imports Vallevan.Utils
Imports System.Text
Imports Vallevan.Caching

''' <summary>
''' Inheriting MarshalByRefObject lets the adapter be used by reference across application domains.
''' Every public operation starts with InitializeMembers and ends with Cleanup, so no DataStore
''' outlives a single call.
''' </summary>
Public Class GKPLANNABAVEDataAdapter
    Inherits MarshalByRefObject
    Implements IDataAdapter, IGKPLANNABAVEDataAdapter

    ''' <summary>
    ''' Shared signature of both events; the handler gets the affected row and the StatementType
    ''' being applied.
    ''' </summary>
    Public Delegate Sub GKPLANNABAVEUpdateEventHandler(ByVal sender As Object, ByVal e As GKPLANNABAVEEventArgs)

    ''' <summary>
    ''' Raised after an insert, update or delete statement has run for a row, while the surrounding
    ''' transaction is still uncommitted.
    ''' </summary>
    Public Event GKPLANNABAVEUpdated As GKPLANNABAVEUpdateEventHandler
    ''' <summary>
    ''' Raised from AfterConfirmGkplannabave, after the concurrency check passes and before the SQL
    ''' statement runs, so handlers still see the row before it is written.
    ''' </summary>
    Public Event GKPLANNABAVEUpdating As GKPLANNABAVEUpdateEventHandler

    Private Sub OnGKPLANNABAVEUpdated(ByVal e As GKPLANNABAVEEventArgs)
        RaiseEvent GKPLANNABAVEUpdated(Me, e)
    End Sub

    Private Sub OnGKPLANNABAVEUpdating(ByVal e As GKPLANNABAVEEventArgs)
        RaiseEvent GKPLANNABAVEUpdating(Me, e)
    End Sub

#Region " Declarations "


    ''' <summary>
    ''' 1 when the last key lookup or scan step produced a row, 0 otherwise. LoadData's loop and
    ''' FillByIDGKSTAVKAIDPLANNABAVE's return value both depend on it.
    ''' </summary>
    Dim RcdFound4 As Short
    Dim scmdbuf As String
    ''' <summary>
    ''' True while Update processes a row whose RowState was Deleted; it sends that row to Delete
    ''' instead of UpdateGkplannabave.
    ''' </summary>
    Private _Gxremove As Boolean

    ''' <summary>
    ''' Created afresh by every InitializeMembers and disposed by Cleanup, so any method that opens
    ''' a connection must run between those two calls.
    ''' </summary>
    Private dsDefault As DataStore
    Private resourceManager As System.Resources.ResourceManager

    ''' <summary>
    ''' Used by the record-count helpers. The scan methods call those helpers while the Select5
    ''' reader is open, so these fields must stay separate from Select5.
    ''' </summary>
    Dim connGKPLANNABAVESelect1 As ReadOnlyConnection
    Dim cmGKPLANNABAVESelect1 As ReadOnlyCommand
    Dim GKPLANNABAVESelect1 As IDataReader
    Dim connGKPLANNABAVESelect2 As ReadOnlyConnection
    Dim cmGKPLANNABAVESelect2 As ReadOnlyCommand
    Dim GKPLANNABAVESelect2 As IDataReader
    Dim connDefault As ReadWriteConnection
    ''' <summary>
    ''' Holds the connection, command and reader of the scan in progress. ScanStart/ScanBy… open
    ''' them, ScanNext and ScanLoad consume them, and ScanEnd closes them.
    ''' </summary>
    Dim connGKPLANNABAVESelect5 As ReadOnlyConnection
    Dim cmGKPLANNABAVESelect5 As ReadOnlyCommand
    Dim GKPLANNABAVESelect5 As IDataReader
    ''' <summary>
    ''' Statement kind for the current row. CheckOptimisticConcurrency skips its check when this is
    ''' Insert, and the Updating event reports it.
    ''' </summary>
    Dim Gx_mode As StatementType
#End Region

#Region " Constructors "

    ''' <summary>
    ''' Opens nothing; the DataStore and the other state are only set up by InitializeMembers at the
    ''' start of each public call.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Order matters: Initialize resets counters, loads the resource manager and picks up a thread
    ''' transaction, and only then is the DataStore built from the configured connection string. The
    ''' placeholder dataset set here is replaced by the caller's dataset right afterwards in every
    ''' fill and update.
    ''' </summary>
    Private Sub InitializeMembers()
        Me.GKPLANNABAVESet = New GKPLANNABAVEDataSet
        Me.Initialize()
        dsDefault = New DataStore(New SqlServerHandler, Configuration.ConnectionString)
    End Sub

  ''' <summary>
  ''' Scratch slot for saving Gx_mode while it is temporarily overridden and then restored.
  ''' </summary>
  Dim sMode4 As StatementType
#End Region


  ''' <summary>
  ''' NETO as it was when the row was read; ReadRowGkplannabave sets it, and
  ''' CheckOptimisticConcurrency compares it with the value now in the database.
  ''' </summary>
  Dim m__NETOOriginal As Object

#Region " Transaction "

    ''' <summary>
    ''' Passed to GetReadWriteConnection by Update. When left unset, Initialize may fill it from the
    ''' thread's named data slot.
    ''' </summary>
    Public daCurrentTransaction As IDbTransaction

    ''' <summary>
    '''   Use this property if you want to use transactions.
    ''' </summary>
    Public Property Transaction() As IDbTransaction
        Get
            Transaction = Me.daCurrentTransaction
        End Get

        Set(ByVal Value As IDbTransaction)
            Me.daCurrentTransaction = Value
        End Set
    End Property

#End Region

#Region " IDataAdapter "

    ''' <summary>
    ''' The getter always returns Passthrough and the setter discards its value, so callers cannot
    ''' change mapping behaviour.
    ''' </summary>
    Property MissingMappingAction() As MissingMappingAction Implements System.Data.IDataAdapter.MissingMappingAction
        Get
            Return System.Data.MissingMappingAction.Passthrough
        End Get
        Set(ByVal Value As MissingMappingAction)
        End Set
    End Property

    ''' <summary>
    ''' The getter always returns Ignore and the setter discards its value.
    ''' </summary>
    Property MissingSchemaAction() As MissingSchemaAction Implements System.Data.IDataAdapter.MissingSchemaAction
        Get
            Return System.Data.MissingSchemaAction.Ignore
        End Get
        Set(ByVal Value As MissingSchemaAction)
        End Set
    End Property

    ''' <summary>
    ''' A new empty collection is built on every access, so mappings added to it are not kept.
    ''' </summary>
    ReadOnly Property TableMappings() As ITableMappingCollection Implements System.Data.IDataAdapter.TableMappings
        Get
            TableMappings = New System.Data.Common.DataTableMappingCollection
        End Get
    End Property

    ''' <summary>
    ''' Returns the tables already present in dataSet, copied into an array. Nothing is read from
    ''' the database and schemaType is not consulted; an empty dataset gives an empty array.
    ''' </summary>
    Public Overridable Function FillSchema(ByVal dataSet As DataSet, ByVal schemaType As SchemaType) As DataTable() Implements System.Data.IDataAdapter.FillSchema
        Dim tables((dataSet.Tables.Count) - 1) As DataTable
        dataSet.Tables.CopyTo(tables, 0)

        Return tables
    End Function

#End Region

#Region " Generated Fill "

    ''' <summary>
    ''' Both key columns must be present in the record and convertible to Integer. Missing rows
    ''' raise GKPLANNABAVENotFoundException through the keyed Fill.
    ''' </summary>
    Public Overloads Overridable Function Fill(ByVal dataSet As GKPLANNABAVEDataSet, ByVal dataRecord As IDataRecord) As Integer

        Return Fill(dataSet, CType(dataRecord("IDGKSTAVKA"), Integer), CType(dataRecord("IDPLANNABAVE"), Integer))

    End Function

    ''' <summary>
    ''' Same as the IDataRecord overload, but it reads the key from a DataRow's current values.
    ''' </summary>
    Public Overloads Overridable Function Fill(ByVal dataSet As GKPLANNABAVEDataSet, ByVal dataRecord As DataRow) As Integer

        Return Fill(dataSet, CType(dataRecord("IDGKSTAVKA"), Integer), CType(dataRecord("IDPLANNABAVE"), Integer))

    End Function


    ''' <summary>
    ''' Returns True on a cache hit or when the row exists, and False when the database has no row
    ''' for the key. A found row is added to dataSet and cached. A miss is not cached, so the next
    ''' call for the same key queries again.
    ''' </summary>
    Public Overridable Function FillByIDGKSTAVKAIDPLANNABAVE(ByVal dataSet As GKPLANNABAVEDataSet, ByVal iDGKSTAVKA As Integer, ByVal iDPLANNABAVE As Integer) As Boolean Implements IGKPLANNABAVEDataAdapter.FillByIDGKSTAVKAIDPLANNABAVE
        If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillByIDGKSTAVKAIDPLANNABAVE", FillMethod.FillByPrimaryKey, New String() {"IDGKSTAVKA", "IDPLANNABAVE"}, New Object() {iDGKSTAVKA, iDPLANNABAVE}) Then
            InitializeMembers()
            Me.GKPLANNABAVESet = dataSet
            ' This detached row only carries the key values that GetByPrimaryKey binds as
            ' parameters; it is added to the set only if the lookup finds a match.
            rowGKPLANNABAVE = Me.GKPLANNABAVESet.GKPLANNABAVE.NewGKPLANNABAVERow
            rowGKPLANNABAVE.IDGKSTAVKA = iDGKSTAVKA
            rowGKPLANNABAVE.IDPLANNABAVE = iDPLANNABAVE
            Try
                LoadTableGkplannabave()
                ' Marks the loaded row as Unchanged, so a later Update does not treat it as a new
                ' insert.
                dataSet.AcceptChanges()
                ' Only a successful lookup is cached; caching an empty result would hide a row
                ' inserted later.
                If RcdFound4 <> 0 Then
                    EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillByIDGKSTAVKAIDPLANNABAVE", FillMethod.FillByPrimaryKey, New String() {"IDGKSTAVKA", "IDPLANNABAVE"}, New Object() {iDGKSTAVKA, iDPLANNABAVE}, Configuration.Cache.PrettyOften)
                End If
            Finally
                Cleanup()
            End Try
            ' RcdFound4 is read after Cleanup; Cleanup only disposes the DataStore and leaves this
            ' field as the lookup set it.
            If RcdFound4 = 0 Then
                Return False
            End If
        End If
        Return True
    End Function


    ''' <summary>
    ''' Strict form of the keyed fill: an absent row becomes GKPLANNABAVENotFoundException, with the
    ''' message built from the "inex" resource string and the table name.
    ''' </summary>
    Public Overloads Overridable Function Fill(ByVal dataSet As GKPLANNABAVEDataSet, ByVal iDGKSTAVKA As Integer, ByVal iDPLANNABAVE As Integer) As Integer Implements IGKPLANNABAVEDataAdapter.Fill

        If Not FillByIDGKSTAVKAIDPLANNABAVE(dataSet, iDGKSTAVKA, iDPLANNABAVE) Then
            Throw New GKPLANNABAVENotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "GKPLANNABAVE"))
      End If


        ' Nothing converts to 0 for Integer, so this overload returns 0 rather than a row count.
        Return Nothing
    End Function

    ''' <summary>
    ''' If GetFillParameters was used and its first value was set, this becomes a keyed fill. Both
    ''' parameter values must then be set, and their text must parse as integers. Otherwise every
    ''' row of the table is loaded.
    ''' </summary>
    Public Overloads Overridable Function Fill(ByVal dataSet As GKPLANNABAVEDataSet) As Integer Implements IGKPLANNABAVEDataAdapter.Fill

        If fillDataParameters IsNot Nothing AndAlso fillDataParameters(0).Value IsNot Nothing Then
            Fill(dataSet, Integer.Parse(fillDataParameters(0).Value.ToString()), Integer.Parse(fillDataParameters(1).Value.ToString()))
            Return Nothing
        End If


        ' The cache entry for a full load has no key columns or values, so every unkeyed Fill
        ' shares one entry.
        If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "Fill", FillMethod.Fill, New String() {}, New Object() {}) Then
            Try
                InitializeMembers()
                Me.GKPLANNABAVESet = dataSet
                ' startRow 0 with maxRows -1 selects the unbounded query in ScanStart and an
                ' unlimited loop in LoadData.
                LoadChildGkplannabave(0, -1)
                dataSet.AcceptChanges()
                EnterpriseLibrary.Instance.GetCache.Add(dataSet, "Fill", FillMethod.Fill, New String() {}, New Object() {}, Configuration.Cache.PrettyOften)
            Finally
                Cleanup()
            End Try
        End If

  End Function

#End Region

  ''' <summary>
  ''' Loads every row whose IDPLANNABAVE matches, in IDGKSTAVKA order. The result is cached under
  ''' the method name plus the key value, and the method always returns 0.
  ''' </summary>
  Public Overridable Function FillByIDPLANNABAVE(ByVal dataSet As GKPLANNABAVEDataSet, ByVal iDPLANNABAVE As Integer) As Integer Implements IGKPLANNABAVEDataAdapter.FillByIDPLANNABAVE

            If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillByIDPLANNABAVE", FillMethod.FillBy, New String() {"IDPLANNABAVE"}, New Object() {iDPLANNABAVE}) Then
                InitializeMembers()
                Me.GKPLANNABAVESet = dataSet
                ' Only IDPLANNABAVE is set on this row; ScanByIDPLANNABAVE reads it back as the
                ' query parameter and for the paging count.
                rowGKPLANNABAVE = Me.GKPLANNABAVESet.GKPLANNABAVE.NewGKPLANNABAVERow
                rowGKPLANNABAVE.IDPLANNABAVE = iDPLANNABAVE
                Try
                    LoadByIDPLANNABAVE(0, -1)
                    dataSet.AcceptChanges()
                    EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillByIDPLANNABAVE", FillMethod.FillBy, New String() {"IDPLANNABAVE"}, New Object() {iDPLANNABAVE}, Configuration.Cache.PrettyOften)
                Finally
                    Cleanup()
                End Try
            End If


        Return Nothing
    End Function


    ''' <summary>
    ''' Paged form of FillByIDPLANNABAVE. startRow is zero-based and maxRows is the page size; both
    ''' are part of the cache key, so each page is cached separately.
    ''' </summary>
    Public Overridable Function FillPageByIDPLANNABAVE(ByVal dataSet As GKPLANNABAVEDataSet, ByVal iDPLANNABAVE As Integer, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IGKPLANNABAVEDataAdapter.FillPageByIDPLANNABAVE

            If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillPageByIDPLANNABAVE", FillMethod.FillPageBy, New String() {"IDPLANNABAVE"}, New Object() {iDPLANNABAVE}, startRow, maxRows) Then
                InitializeMembers()
                Me.GKPLANNABAVESet = dataSet
                rowGKPLANNABAVE = Me.GKPLANNABAVESet.GKPLANNABAVE.NewGKPLANNABAVERow
                rowGKPLANNABAVE.IDPLANNABAVE = iDPLANNABAVE
                Try
                    LoadByIDPLANNABAVE(startRow, maxRows)
                    dataSet.AcceptChanges()
                    EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillPageByIDPLANNABAVE", FillMethod.FillPageBy, New String() {"IDPLANNABAVE"}, New Object() {iDPLANNABAVE}, startRow, maxRows, Configuration.Cache.PrettyOften)
                Finally
                    Cleanup()
                End Try
            End If

        Return Nothing
    End Function


    ''' <summary>
    ''' Runs its own InitializeMembers/Cleanup pair, so the count is read directly from the database
    ''' and never from the cache.
    ''' </summary>
    Public Overridable Function GetRecordCountByIDPLANNABAVE(ByVal iDPLANNABAVE As Integer) As Integer Implements IGKPLANNABAVEDataAdapter.GetRecordCountByIDPLANNABAVE

            InitializeMembers()

        Try
            Return GetInternalRecordCountByIDPLANNABAVE(iDPLANNABAVE)
        Finally
            Cleanup()
        End Try
        End Function

    ''' <summary>
    ''' Shared by the public count and by ScanByIDPLANNABAVE, which needs the total to size a page.
    ''' It does not call InitializeMembers itself and relies on dsDefault already being live.
    ''' </summary>
    Private Function GetInternalRecordCountByIDPLANNABAVE(ByVal iDPLANNABAVE As Integer) As Integer
        connGKPLANNABAVESelect1 = dsDefault.GetReadOnlyConnection()
        GKPLANNABAVESelect1 = Nothing
        Try
            cmGKPLANNABAVESelect1 = connGKPLANNABAVESelect1.GetCommand("SELECT COUNT(*) FROM [GKPLANNABAVE] (NOLOCK) WHERE [IDPLANNABAVE] = @IDPLANNABAVE " _
                , False)



            ' Parameters are added only when the returned command has none, so a command handed
            ' back with its parameters already in place does not get duplicates.
            If cmGKPLANNABAVESelect1.IDbCommand.Parameters.Count = 0 Then
                cmGKPLANNABAVESelect1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDPLANNABAVE", SqlDbType.Int))
            End If


            cmGKPLANNABAVESelect1.SetParameter(0, iDPLANNABAVE)

            GKPLANNABAVESelect1 = cmGKPLANNABAVESelect1.FetchData()


            ' The code reads column 0 without calling Read, relying on FetchData to leave the
            ' reader on the single COUNT row. A NULL there is taken as 0.
            If GKPLANNABAVESelect1.IsDBNull(0) Then
                GetInternalRecordCountByIDPLANNABAVE = 0
            Else
                GetInternalRecordCountByIDPLANNABAVE = GKPLANNABAVESelect1.GetInt32(0)
            End If
        Finally
            ' The reader is closed before the connection is given back, on both success and
            ' exception.
            If Not GKPLANNABAVESelect1 Is Nothing Then GKPLANNABAVESelect1.Close()

            dsDefault.CloseConnection(connGKPLANNABAVESelect1)
        End Try
    End Function

    ''' <summary>
    ''' Same flow as FillByIDPLANNABAVE, filtered on IDGKSTAVKA instead, with its own cache entry.
    ''' </summary>
    Public Overridable Function FillByIDGKSTAVKA(ByVal dataSet As GKPLANNABAVEDataSet, ByVal iDGKSTAVKA As Integer) As Integer Implements IGKPLANNABAVEDataAdapter.FillByIDGKSTAVKA

            If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillByIDGKSTAVKA", FillMethod.FillBy, New String() {"IDGKSTAVKA"}, New Object() {iDGKSTAVKA}) Then
                InitializeMembers()
                Me.GKPLANNABAVESet = dataSet
                rowGKPLANNABAVE = Me.GKPLANNABAVESet.GKPLANNABAVE.NewGKPLANNABAVERow
                rowGKPLANNABAVE.IDGKSTAVKA = iDGKSTAVKA
                Try
                    LoadByIDGKSTAVKA(0, -1)
                    dataSet.AcceptChanges()
                    EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillByIDGKSTAVKA", FillMethod.FillBy, New String() {"IDGKSTAVKA"}, New Object() {iDGKSTAVKA}, Configuration.Cache.PrettyOften)
                Finally
                    Cleanup()
                End Try
            End If
        Return Nothing
    End Function


    ''' <summary>
    ''' Page of rows for one IDGKSTAVKA; startRow and maxRows become part of the cache key.
    ''' </summary>
    Public Overridable Function FillPageByIDGKSTAVKA(ByVal dataSet As GKPLANNABAVEDataSet, ByVal iDGKSTAVKA As Integer, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IGKPLANNABAVEDataAdapter.FillPageByIDGKSTAVKA

            If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillPageByIDGKSTAVKA", FillMethod.FillPageBy, New String() {"IDGKSTAVKA"}, New Object() {iDGKSTAVKA}, startRow, maxRows) Then
                InitializeMembers()
                Me.GKPLANNABAVESet = dataSet
                rowGKPLANNABAVE = Me.GKPLANNABAVESet.GKPLANNABAVE.NewGKPLANNABAVERow
                rowGKPLANNABAVE.IDGKSTAVKA = iDGKSTAVKA
                Try
                    LoadByIDGKSTAVKA(startRow, maxRows)
                    dataSet.AcceptChanges()
                    EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillPageByIDGKSTAVKA", FillMethod.FillPageBy, New String() {"IDGKSTAVKA"}, New Object() {iDGKSTAVKA}, startRow, maxRows, Configuration.Cache.PrettyOften)
                Finally
                    Cleanup()
                End Try
            End If

        Return Nothing
    End Function


    ''' <summary>
    ''' Uncached count of rows with the given IDGKSTAVKA, wrapped in its own
    ''' InitializeMembers/Cleanup.
    ''' </summary>
    Public Overridable Function GetRecordCountByIDGKSTAVKA(ByVal iDGKSTAVKA As Integer) As Integer Implements IGKPLANNABAVEDataAdapter.GetRecordCountByIDGKSTAVKA

            InitializeMembers()

        Try
            Return GetInternalRecordCountByIDGKSTAVKA(iDGKSTAVKA)
        Finally
            Cleanup()
        End Try
        End Function


    ''' <summary>
    ''' Also used by ScanByIDGKSTAVKA to cap the last page, so it must not dispose dsDefault.
    ''' </summary>
    Private Function GetInternalRecordCountByIDGKSTAVKA(ByVal iDGKSTAVKA As Integer) As Integer
        connGKPLANNABAVESelect1 = dsDefault.GetReadOnlyConnection()
        GKPLANNABAVESelect1 = Nothing
        Try
            cmGKPLANNABAVESelect1 = connGKPLANNABAVESelect1.GetCommand("SELECT COUNT(*) FROM [GKPLANNABAVE] (NOLOCK) WHERE [IDGKSTAVKA] = @IDGKSTAVKA " _
                , False)



            If cmGKPLANNABAVESelect1.IDbCommand.Parameters.Count = 0 Then
                cmGKPLANNABAVESelect1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDGKSTAVKA", SqlDbType.Int))
            End If


            cmGKPLANNABAVESelect1.SetParameter(0, iDGKSTAVKA)

            GKPLANNABAVESelect1 = cmGKPLANNABAVESelect1.FetchData()


            If GKPLANNABAVESelect1.IsDBNull(0) Then
                GetInternalRecordCountByIDGKSTAVKA = 0
            Else
                GetInternalRecordCountByIDGKSTAVKA = GKPLANNABAVESelect1.GetInt32(0)
            End If
        Finally
            If Not GKPLANNABAVESelect1 Is Nothing Then GKPLANNABAVESelect1.Close()

            dsDefault.CloseConnection(connGKPLANNABAVESelect1)
        End Try
    End Function

    ''' <summary>
    ''' Accepts any DataSet. A GKPLANNABAVEDataSet is filled directly; any other set is filled
    ''' through a temporary typed set that is then merged into it.
    ''' </summary>
    Public Overloads Overridable Function Fill(ByVal dataSet As DataSet) As Integer Implements System.Data.IDataAdapter.Fill, IGKPLANNABAVEDataAdapter.Fill
        GKPLANNABAVESet = TryCast(dataSet, GKPLANNABAVEDataSet)
        If Not GKPLANNABAVESet Is Nothing Then
            Return Me.Fill(GKPLANNABAVESet)
        Else
            GKPLANNABAVESet = New GKPLANNABAVEDataSet()
            Fill(GKPLANNABAVESet)
            ' Merge adds the temporary set's tables and rows to the caller's set; with the full
            ' load this brings in the whole table.
            dataSet.Merge(GKPLANNABAVESet)
            Return Nothing
        End If
    End Function
#Region " Generated FillPage "

    ''' <summary>
    ''' Page over the whole table ordered by both key columns. For example, startRow 20 with maxRows
    ''' 10 asks for the 21st through 30th rows.
    ''' </summary>
    Public Overridable Function FillPage(ByVal dataSet As GKPLANNABAVEDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IGKPLANNABAVEDataAdapter.FillPage

        If Not EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "FillPage", FillMethod.FillPage, New String() {}, New Object() {}, startRow, maxRows) Then
            InitializeMembers()
            Me.GKPLANNABAVESet = dataSet
            Try
                LoadChildGkplannabave(startRow, maxRows)
                dataSet.AcceptChanges()
                EnterpriseLibrary.Instance.GetCache().Add(dataSet, "FillPage", FillMethod.FillPage, New String() {}, New Object() {}, startRow, maxRows, Configuration.Cache.PrettyOften)
            Finally
                Cleanup()
            End Try
        End If

        Return Nothing
    End Function

#End Region

#Region " Generated GetRecordCount "

    ''' <summary>
    ''' Uncached count of all rows in the table.
    ''' </summary>
    Public Overridable Function GetRecordCount() As Integer Implements IGKPLANNABAVEDataAdapter.GetRecordCount

        InitializeMembers()

        Try
            Return GetInternalRecordCount()
        Finally
            Cleanup()
        End Try
    End Function

    ''' <summary>
    ''' Used by ScanStartGkplannabave when startRow is not 0, to work out how many rows the last
    ''' page really holds.
    ''' </summary>
    Private Function GetInternalRecordCount() As Integer

        connGKPLANNABAVESelect2 = dsDefault.GetReadOnlyConnection()
        GKPLANNABAVESelect2 = Nothing
        Try
            cmGKPLANNABAVESelect2 = connGKPLANNABAVESelect2.GetCommand("SELECT COUNT(*) FROM [GKPLANNABAVE] (NOLOCK) ", False)

            GKPLANNABAVESelect2 = cmGKPLANNABAVESelect2.FetchData()

            If GKPLANNABAVESelect2.IsDBNull(0) Then
                GetInternalRecordCount = 0
            Else
                GetInternalRecordCount = GKPLANNABAVESelect2.GetInt32(0)
            End If
        Finally
            If Not GKPLANNABAVESelect2 Is Nothing Then GKPLANNABAVESelect2.Close()

            dsDefault.CloseConnection(connGKPLANNABAVESelect2)
        End Try
    End Function

#End Region

#Region " GetFillParameters "

    ''' <summary>
    ''' The array is created once per instance and then returned each time, so values a caller sets
    ''' on these parameters stay in place for Fill(dataSet) to read.
    ''' </summary>
    Public Overridable Function GetFillParameters() As IDataParameter() Implements System.Data.IDataAdapter.GetFillParameters
        If fillDataParameters Is Nothing Then
            Dim parameterIDGKSTAVKA = New SqlClient.SqlParameter("IDGKSTAVKA", SqlDbType.Int)
            Dim parameterIDPLANNABAVE = New SqlClient.SqlParameter("IDPLANNABAVE", SqlDbType.Int)
            fillDataParameters = New SqlClient.SqlParameter() {parameterIDGKSTAVKA, parameterIDPLANNABAVE}
        End If
        Return fillDataParameters
    End Function

#End Region

#Region " Generated Update "

    ''' <summary>
    ''' The typed dataset being filled or updated; it is reassigned at the start of every operation.
    ''' </summary>
    Public GKPLANNABAVESet As GKPLANNABAVEDataSet

    ''' <summary>
    ''' Writes every added, modified or deleted row of the table in one transaction. Either all
    ''' statements commit or the transaction is rolled back and the exception is rethrown. The
    ''' method returns 0 rather than a count of affected rows.
    ''' </summary>
    Public Overloads Overridable Function Update(ByVal dataSet As System.Data.DataSet) As Integer Implements System.Data.IDataAdapter.Update, IGKPLANNABAVEDataAdapter.Update

        InitializeMembers()

        ' With Option Strict Off this is an implicit narrowing cast; a DataSet that is not a
        ' GKPLANNABAVEDataSet raises InvalidCastException here, before any connection is opened.
        GKPLANNABAVESet = dataSet
        Dim row As GKPLANNABAVEDataSet.GKPLANNABAVERow

        If Not GKPLANNABAVESet Is Nothing Then
            ' The connection is bound to the adapter's transaction, which may be the one taken
            ' from the thread slot.
            connDefault = dsDefault.GetReadWriteConnection(daCurrentTransaction)
            Try
                connDefault.BeginTransaction()
                For Each row In GKPLANNABAVESet.GKPLANNABAVE
                    Me.rowGKPLANNABAVE = row
                    ' Unchanged rows are skipped, so only rows the caller touched reach the
                    ' database.
                    If Helpers.IsRowChanged(rowGKPLANNABAVE) Then
                        ' Must run before the routing below, because it sets _Gxremove and may
                        ' replace rowGKPLANNABAVE with a clone.
                        ReadRowGkplannabave()
                        ' Added rows are inserted, deleted rows are deleted, and any other changed
                        ' row is updated.
                        If rowGKPLANNABAVE.RowState = DataRowState.Added Then
                            InsertGkplannabave()
                        ElseIf _Gxremove Then
                            Delete()
                        Else
                            UpdateGkplannabave()
                        End If
                    End If
                Next row
                ' The cache is refreshed and the rows accepted only after a successful commit, so
                ' a rollback leaves the caller's row states intact for a retry.
                connDefault.Commit()
                EnterpriseLibrary.Instance.GetCache.Update(GKPLANNABAVESet, Configuration.Cache.PrettyOften)
                dataSet.AcceptChanges()
            Catch e As Exception
                ' Rolls back every statement already run in this call, including those for earlier
                ' rows in the loop.
                connDefault.Rollback()
                Throw e
            Finally
                Cleanup()
            End Try
        Else
            ' Raised for a null dataset; resourceManager is already loaded because
            ' InitializeMembers ran at the top of the method.
            Throw New ArgumentException(resourceManager.GetString("nulldset"))
        End If

        Return Nothing
    End Function

#End Region

#Region " Generated Insert, Update, Delete Methods "

#Region " Table Level "

#Region " LoadTable "

    ''' <summary>
    ''' Looks up one row by the key held in rowGKPLANNABAVE and adds that same row object to the set
    ''' only if it was found.
    ''' </summary>
    Private Sub LoadTableGkplannabave()
        GetByPrimaryKey()
        If RcdFound4 = 1 Then
            AddRowGkplannabave()
        End If
    End Sub

    Private Sub LoadRowGkplannabave()
        AddRowGkplannabave()
    End Sub

#End Region

#Region " ReadRow "

    ''' <summary>
    ''' Prepares the current row for writing: it records the statement kind, keeps the NETO value
    ''' needed by the concurrency check, and flags deletions.
    ''' </summary>
    Private Sub ReadRowGkplannabave()

        Gx_mode = Mode.FromRowState(rowGKPLANNABAVE.RowState)
        If rowGKPLANNABAVE.RowState <> DataRowState.Added Then
      ' The Original version is the value the row was loaded with, which the database is expected
      ' to still hold. Added rows have no Original version, so their current value is used.
      m__NETOOriginal = rowGKPLANNABAVE("NETO", DataRowVersion.Original)
        Else
      m__NETOOriginal = rowGKPLANNABAVE("NETO")
        End If


        ' The flag must be set before the row is swapped, because the clone no longer has the
        ' Deleted state.
        _Gxremove = rowGKPLANNABAVE.RowState = DataRowState.Deleted
        If _Gxremove Then
            ' A Deleted row's current values cannot be read, so a copy built from its original
            ' values is used to supply the key for the DELETE.
            rowGKPLANNABAVE = DataSetUtil.CloneOriginalDataRow(rowGKPLANNABAVE)
        End If
    End Sub

#End Region

#Region " Check referential integrity "

    ''' <summary>
    ''' Runs when a write reports a foreign-key error. It checks the parent rows in GKSTAVKA and
    ''' then in PLANNABAVE and throws the exception for the first one missing. If both parents exist
    ''' it still throws the general ForeignKeyNotFoundException, so every path through it ends in an
    ''' exception.
    ''' </summary>
    Private Sub CheckIntegrityErrorsGkplannabave()
        Dim connGKSTAVKASelect1 As ReadOnlyConnection
        Dim cmGKSTAVKASelect1 As ReadOnlyCommand
        Dim GKSTAVKASelect1 As IDataReader
        connGKSTAVKASelect1 = dsDefault.GetReadOnlyConnection()
        cmGKSTAVKASelect1 = connGKSTAVKASelect1.GetCommand("SELECT [IDGKSTAVKA] FROM [GKSTAVKA] (NOLOCK) WHERE [IDGKSTAVKA] = @IDGKSTAVKA " _
            , False)

        If cmGKSTAVKASelect1.IDbCommand.Parameters.Count = 0 Then
            cmGKSTAVKASelect1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDGKSTAVKA", SqlDbType.Int))
        End If

        cmGKSTAVKASelect1.SetParameter(0, rowGKPLANNABAVE.Item("IDGKSTAVKA"))

        GKSTAVKASelect1 = cmGKSTAVKASelect1.FetchData()


        ' No row means the GKSTAVKA parent is missing; the reader and connection are released
        ' before throwing, since no Finally block covers this method.
        If Not cmGKSTAVKASelect1.HasMoreRows Then
            GKSTAVKASelect1.Close()

            dsDefault.CloseConnection(connGKSTAVKASelect1)
            Throw New GKSTAVKAForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "GKSTAVKA"))
        End If
        GKSTAVKASelect1.Close()
        dsDefault.CloseConnection(connGKSTAVKASelect1)

        Dim connPLANNABAVESelect1 As ReadOnlyConnection
        Dim cmPLANNABAVESelect1 As ReadOnlyCommand
        Dim PLANNABAVESelect1 As IDataReader
        connPLANNABAVESelect1 = dsDefault.GetReadOnlyConnection()
        cmPLANNABAVESelect1 = connPLANNABAVESelect1.GetCommand("SELECT [IDPLANNABAVE] FROM [PLANNABAVE] (NOLOCK) WHERE [IDPLANNABAVE] = @IDPLANNABAVE " _
            , False)

        If cmPLANNABAVESelect1.IDbCommand.Parameters.Count = 0 Then
            cmPLANNABAVESelect1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDPLANNABAVE", SqlDbType.Int))
        End If

        cmPLANNABAVESelect1.SetParameter(0, rowGKPLANNABAVE.Item("IDPLANNABAVE"))

        PLANNABAVESelect1 = cmPLANNABAVESelect1.FetchData()


        ' Same test for the PLANNABAVE parent; it runs only after the GKSTAVKA parent has been
        ' found.
        If Not cmPLANNABAVESelect1.HasMoreRows Then
            PLANNABAVESelect1.Close()

            dsDefault.CloseConnection(connPLANNABAVESelect1)
            Throw New PLANNABAVEForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "PLANNABAVE"))
        End If
        PLANNABAVESelect1.Close()
        dsDefault.CloseConnection(connPLANNABAVESelect1)

        ' Reached when both parents exist, for a foreign-key failure that is not explained by
        ' either of them.
        Throw New ForeignKeyNotFoundException(resourceManager.GetString("refinterror"))
    End Sub
#End Region

#Region " GetByPrimaryKey "

    ''' <summary>
    ''' Reads NETO and the key for the key values in rowGKPLANNABAVE. On a match it overwrites that
    ''' row's columns and sets RcdFound4 to 1; otherwise it sets RcdFound4 to 0 and leaves the row
    ''' untouched.
    ''' </summary>
    Private Sub GetByPrimaryKey()
        Dim connGKPLANNABAVESelect1 As ReadOnlyConnection
        Dim cmGKPLANNABAVESelect1 As ReadOnlyCommand
        Dim GKPLANNABAVESelect1 As IDataReader
        connGKPLANNABAVESelect1 = dsDefault.GetReadOnlyConnection()
        cmGKPLANNABAVESelect1 = connGKPLANNABAVESelect1.GetCommand("SELECT [NETO], [IDGKSTAVKA], [IDPLANNABAVE] FROM [GKPLANNABAVE] (NOLOCK) WHERE [IDGKSTAVKA] = @IDGKSTAVKA AND [IDPLANNABAVE] = @IDPLANNABAVE " _
            , False)

        If cmGKPLANNABAVESelect1.IDbCommand.Parameters.Count = 0 Then
            cmGKPLANNABAVESelect1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDGKSTAVKA", SqlDbType.Int))
            cmGKPLANNABAVESelect1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDPLANNABAVE", SqlDbType.Int))
        End If

        cmGKPLANNABAVESelect1.SetParameter(0, rowGKPLANNABAVE.Item("IDGKSTAVKA"))
        cmGKPLANNABAVESelect1.SetParameter(1, rowGKPLANNABAVE.Item("IDPLANNABAVE"))

        GKPLANNABAVESelect1 = cmGKPLANNABAVESelect1.FetchData()

        ' The code treats HasMoreRows as meaning the reader already sits on the first result row,
        ' so it reads columns without calling Read.
        If cmGKPLANNABAVESelect1.HasMoreRows Then
            RcdFound4 = 1
            rowGKPLANNABAVE.Item("NETO") = dsDefault.Db.GetBoolean(GKPLANNABAVESelect1, 0)
            rowGKPLANNABAVE.Item("IDGKSTAVKA") = dsDefault.Db.GetInt32(GKPLANNABAVESelect1, 1)
            rowGKPLANNABAVE.Item("IDPLANNABAVE") = dsDefault.Db.GetInt32(GKPLANNABAVESelect1, 2)

            ' Gx_mode is saved and restored around the Select assignment, so it ends this block
            ' with the value it had before.
            sMode4 = Gx_mode
            Gx_mode = StatementType.Select
            Gx_mode = sMode4
        Else
            RcdFound4 = 0
        End If
        GKPLANNABAVESelect1.Close()
        dsDefault.CloseConnection(connGKPLANNABAVESelect1)
    End Sub

#End Region

#Region " CheckOptimisticConcurrencyGkplannabave "
    ''' <summary>
    ''' Skipped for inserts. For updates and deletes it rereads the row inside the write transaction
    ''' and throws if the row is locked, gone, or its NETO no longer matches the value originally
    ''' loaded.
    ''' </summary>
    Private Sub CheckOptimisticConcurrencyGkplannabave()
        If Gx_mode <> StatementType.Insert Then
            Dim cmGKPLANNABAVESelect4 As ReadWriteCommand
            Dim GKPLANNABAVESelect4 As IDataReader
            ' UPDLOCK on the transaction's connection keeps the row locked until commit, so nobody
            ' else can change it between this check and the write.
            cmGKPLANNABAVESelect4 = connDefault.GetCommand("SELECT [NETO], [IDGKSTAVKA], [IDPLANNABAVE] FROM [GKPLANNABAVE] (UPDLOCK) WHERE [IDGKSTAVKA] = @IDGKSTAVKA AND [IDPLANNABAVE] = @IDPLANNABAVE " _
                , False)

            If cmGKPLANNABAVESelect4.IDbCommand.Parameters.Count = 0 Then
                cmGKPLANNABAVESelect4.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDGKSTAVKA", SqlDbType.Int))
                cmGKPLANNABAVESelect4.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDPLANNABAVE", SqlDbType.Int))
            End If

            cmGKPLANNABAVESelect4.SetParameter(0, rowGKPLANNABAVE.Item("IDGKSTAVKA"))
            cmGKPLANNABAVESelect4.SetParameter(1, rowGKPLANNABAVE.Item("IDPLANNABAVE"))

            GKPLANNABAVESelect4 = cmGKPLANNABAVESelect4.FetchData()

            ' Reported as GKPLANNABAVEDataLockedException; no statement for the row has run yet at
            ' this point.
            If cmGKPLANNABAVESelect4.Locked Then
                GKPLANNABAVESelect4.Close()
                Throw New GKPLANNABAVEDataLockedException(String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "GKPLANNABAVE"))
            End If

            ' For example, a row loaded with NETO True that another user has since set to False
            ' fails here with GKPLANNABAVEDataChangedException. A row deleted by someone else
            ' fails the HasMoreRows test instead.
            If Not cmGKPLANNABAVESelect4.HasMoreRows OrElse Not m__NETOOriginal.Equals(dsDefault.Db.GetBoolean(GKPLANNABAVESelect4, 0)) Then
                GKPLANNABAVESelect4.Close()
                Throw New GKPLANNABAVEDataChangedException(String.Format(System.Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "GKPLANNABAVE"))
            End If
            GKPLANNABAVESelect4.Close()
        End If
    End Sub
#End Region

#Region " Insert "

    ''' <summary>
    ''' Check, notify, insert, then handle errors and notify again. The Updated event fires only
    ''' when neither a duplicate key nor a foreign-key error occurred, because both paths throw
    ''' before reaching it.
    ''' </summary>
    Private Sub InsertGkplannabave()
        CheckOptimisticConcurrencyGkplannabave()
        AfterConfirmGkplannabave()
        Dim cmGKPLANNABAVEInsert1 As ReadWriteCommand
        cmGKPLANNABAVEInsert1 = connDefault.GetCommand(
        "INSERT INTO [GKPLANNABAVE] ([NETO], [IDGKSTAVKA], [IDPLANNABAVE]) VALUES (@NETO, @IDGKSTAVKA, @IDPLANNABAVE)" _
 , False)

        If cmGKPLANNABAVEInsert1.IDbCommand.Parameters.Count = 0 Then
            cmGKPLANNABAVEInsert1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@NETO", SqlDbType.Bit))
            cmGKPLANNABAVEInsert1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDGKSTAVKA", SqlDbType.Int))
            cmGKPLANNABAVEInsert1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDPLANNABAVE", SqlDbType.Int))
        End If

        ' With this mask a foreign-key failure is reported through the command's ForeignKeyError
        ' flag, which is tested after execution.
        cmGKPLANNABAVEInsert1.ErrorMask = ErrorMask.ForeignKeyError


        cmGKPLANNABAVEInsert1.SetParameter(0, rowGKPLANNABAVE.Item("NETO"))
        cmGKPLANNABAVEInsert1.SetParameter(1, rowGKPLANNABAVE.Item("IDGKSTAVKA"))
        cmGKPLANNABAVEInsert1.SetParameter(2, rowGKPLANNABAVE.Item("IDPLANNABAVE"))
        cmGKPLANNABAVEInsert1.ExecuteStmt()

        ' An existing row with the same IDGKSTAVKA and IDPLANNABAVE gives
        ' GKPLANNABAVEDuplicateKeyException, and Update then rolls back the whole batch.
        If cmGKPLANNABAVEInsert1.DupKey Then
            Throw New GKPLANNABAVEDuplicateKeyException(resourceManager.GetString("noupdate"))
        ElseIf cmGKPLANNABAVEInsert1.ForeignKeyError Then
            ' Always ends in an exception that names the missing parent table where it can.
            CheckIntegrityErrorsGkplannabave()
        End If

        ' The event carries Insert explicitly, whatever Gx_mode holds.
        OnGKPLANNABAVEUpdated(New GKPLANNABAVEEventArgs(rowGKPLANNABAVE, StatementType.Insert))
        EndLevelGkplannabave()
    End Sub

#End Region

#Region " Update "

    ''' <summary>
    ''' Writes only NETO. The key columns select the row by their current values, so this path never
    ''' changes a key.
    ''' </summary>
    Private Sub UpdateGkplannabave()
        CheckOptimisticConcurrencyGkplannabave()
        AfterConfirmGkplannabave()

        Dim cmGKPLANNABAVEUpdate1 As ReadWriteCommand
        cmGKPLANNABAVEUpdate1 = connDefault.GetCommand(
            "UPDATE [GKPLANNABAVE] SET [NETO]=@NETO " &
            " WHERE [IDGKSTAVKA] = @IDGKSTAVKA AND [IDPLANNABAVE] = @IDPLANNABAVE" _
            , False)

        If cmGKPLANNABAVEUpdate1.IDbCommand.Parameters.Count = 0 Then
            cmGKPLANNABAVEUpdate1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@NETO", SqlDbType.Bit))
            cmGKPLANNABAVEUpdate1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDGKSTAVKA", SqlDbType.Int))
            cmGKPLANNABAVEUpdate1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDPLANNABAVE", SqlDbType.Int))
        End If

        cmGKPLANNABAVEUpdate1.ErrorMask = ErrorMask.ForeignKeyError


        cmGKPLANNABAVEUpdate1.SetParameter(0, rowGKPLANNABAVE.Item("NETO"))
        cmGKPLANNABAVEUpdate1.SetParameter(1, rowGKPLANNABAVE.Item("IDGKSTAVKA"))
        cmGKPLANNABAVEUpdate1.SetParameter(2, rowGKPLANNABAVE.Item("IDPLANNABAVE"))
        cmGKPLANNABAVEUpdate1.ExecuteStmt()


        ' A foreign-key failure is routed to the same parent checks as in insert, and always ends
        ' in an exception.
        If cmGKPLANNABAVEUpdate1.ForeignKeyError Then
            CheckIntegrityErrorsGkplannabave()
        End If
        OnGKPLANNABAVEUpdated(New GKPLANNABAVEEventArgs(rowGKPLANNABAVE, StatementType.Update))
        EndLevelGkplannabave()

    End Sub

#End Region

#Region " Delete "

    ''' <summary>
    ''' Gx_mode is forced to Delete, so the concurrency check runs and the Updating event reports a
    ''' deletion.
    ''' </summary>
    Private Sub Delete()

        Gx_mode = StatementType.Delete

        CheckOptimisticConcurrencyGkplannabave()
        AfterConfirmGkplannabave()

        Dim cmGKPLANNABAVEDelete1 As ReadWriteCommand
        cmGKPLANNABAVEDelete1 = connDefault.GetCommand(
            "DELETE FROM [GKPLANNABAVE] " &
            " WHERE [IDGKSTAVKA] = @IDGKSTAVKA AND [IDPLANNABAVE] = @IDPLANNABAVE" _
, False)

        If cmGKPLANNABAVEDelete1.IDbCommand.Parameters.Count = 0 Then
            cmGKPLANNABAVEDelete1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDGKSTAVKA", SqlDbType.Int))
            cmGKPLANNABAVEDelete1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDPLANNABAVE", SqlDbType.Int))
        End If

        cmGKPLANNABAVEDelete1.ErrorMask = ErrorMask.ForeignKeyError

        cmGKPLANNABAVEDelete1.SetParameter(0, rowGKPLANNABAVE.Item("IDGKSTAVKA"))
        cmGKPLANNABAVEDelete1.SetParameter(1, rowGKPLANNABAVE.Item("IDPLANNABAVE"))
        ' The command is executed; its DupKey and ForeignKeyError flags are not inspected on this
        ' path.
        cmGKPLANNABAVEDelete1.ExecuteStmt()


        OnGKPLANNABAVEUpdated(New GKPLANNABAVEEventArgs(rowGKPLANNABAVE, StatementType.Delete))
        ' This acts on the row held in rowGKPLANNABAVE, which for a deleted source row is the
        ' clone made in ReadRowGkplannabave.
        Me.rowGKPLANNABAVE.Delete()


        sMode4 = Gx_mode
        Gx_mode = StatementType.Delete
        EndLevelGkplannabave()
        Gx_mode = sMode4
    End Sub
#End Region

#Region " EndLevel "

    Private Sub EndLevelGkplannabave()

        If Gx_mode <> StatementType.Insert Then
        End If

  End Sub

#End Region

#End Region

#Region " Scan Load "

#Region " ScanByIDPLANNABAVE "

    ''' <summary>
    ''' Builds the scan query for one IDPLANNABAVE, opens the reader, and loads the first row into
    ''' rowGKPLANNABAVE. maxRows below 0 means no limit; otherwise startRow and maxRows choose one
    ''' page of rows ordered by both keys.
    ''' </summary>
    Private Sub ScanByIDPLANNABAVE(ByVal startRow As Integer, ByVal maxRows As Integer)


        connGKPLANNABAVESelect5 = dsDefault.GetReadOnlyConnection()

        If maxRows >= 0 Then
            ' The first page needs only TOP maxRows; maxRows 0 gives an empty result.
            If 0 = startRow Then
                scmdbuf = "SELECT TOP " & maxRows.ToString & " " &
          " [NETO], [IDGKSTAVKA], [IDPLANNABAVE] FROM [GKPLANNABAVE] (NOLOCK) WHERE [IDPLANNABAVE] = @IDPLANNABAVE ORDER BY [IDGKSTAVKA], [IDPLANNABAVE]"
            Else
                ' The total matching count caps the last page, so a page reaching past the end
                ' returns only the rows that exist.
                Dim scrollRows As Integer = GetInternalRecordCountByIDPLANNABAVE(rowGKPLANNABAVE.IDPLANNABAVE)
                ' For a page starting at startRow 10 with maxRows 5, 30 matching rows give 5 and
                ' 12 give 2 (12 - 10). With 8 rows, startRow 10 is past the end and the result is
                ' 0.
                Dim limitedMaxRows As Integer = CInt(IIf(scrollRows >= (startRow + maxRows), maxRows, CInt(IIf(scrollRows >= startRow, scrollRows - startRow, 0))))

                ' The early return leaves RcdFound4 at the 0 that Initialize set, so LoadData adds
                ' nothing and ScanEnd still closes the connection opened above.
                If limitedMaxRows = 0 Then
                    Return
                Else
                    ' The innermost query takes the first startRow+maxRows rows, the middle one
                    ' keeps the last limitedMaxRows of those by sorting descending, and the outer
                    ' one restores ascending order. With 30 rows, startRow 10 and maxRows 5, this
                    ' is rows 1-15, then 15 down to 11, then 11-15.
                    scmdbuf = "SELECT * FROM " &
                    "(SELECT TOP " & limitedMaxRows.ToString & " * FROM " &
                    "( SELECT TOP " & CStr(startRow + maxRows).ToString & " " &
          " [NETO], [IDGKSTAVKA], [IDPLANNABAVE] FROM [GKPLANNABAVE] (NOLOCK) WHERE [IDPLANNABAVE] = @IDPLANNABAVE ORDER BY [IDGKSTAVKA], [IDPLANNABAVE])" &
                    " DK_A1 " &
                    " ORDER BY [IDGKSTAVKA] DESC, [IDPLANNABAVE] DESC)" &
                    " DK_A2 ORDER BY [IDGKSTAVKA], [IDPLANNABAVE]"
                End If
            End If
        Else
            ' Unlimited scan, used when maxRows is negative, as in the non-paged fills that pass
            ' -1.
            scmdbuf = "SELECT [NETO], [IDGKSTAVKA], [IDPLANNABAVE] FROM [GKPLANNABAVE] (NOLOCK) WHERE [IDPLANNABAVE] = @IDPLANNABAVE ORDER BY [IDGKSTAVKA], [IDPLANNABAVE] "
        End If



        cmGKPLANNABAVESelect5 = connGKPLANNABAVESelect5.GetCommand(scmdbuf _
, False)


        If cmGKPLANNABAVESelect5.IDbCommand.Parameters.Count = 0 Then
            cmGKPLANNABAVESelect5.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDPLANNABAVE", SqlDbType.Int))
        End If


        cmGKPLANNABAVESelect5.SetParameter(0, rowGKPLANNABAVE.Item("IDPLANNABAVE"))

        ' The reader stays open in the Select5 fields for ScanNext and ScanEnd.
        GKPLANNABAVESelect5 = cmGKPLANNABAVESelect5.FetchData()

        ' Reset before loading, so RcdFound4 reflects only whether this fetch produced a row.
        RcdFound4 = 0
        ScanLoadGkplannabave()
    End Sub

#End Region

#Region " ScanByIDGKSTAVKA "

    ''' <summary>
    ''' Same paging scheme as ScanByIDPLANNABAVE, filtered on IDGKSTAVKA, with the page sized from
    ''' GetInternalRecordCountByIDGKSTAVKA.
    ''' </summary>
    Private Sub ScanByIDGKSTAVKA(ByVal startRow As Integer, ByVal maxRows As Integer)


        connGKPLANNABAVESelect5 = dsDefault.GetReadOnlyConnection()

        If maxRows >= 0 Then
            If 0 = startRow Then
                scmdbuf = "SELECT TOP " & maxRows.ToString & " " &
          " [NETO], [IDGKSTAVKA], [IDPLANNABAVE] FROM [GKPLANNABAVE] (NOLOCK) WHERE [IDGKSTAVKA] = @IDGKSTAVKA ORDER BY [IDGKSTAVKA], [IDPLANNABAVE]"
            Else
                Dim scrollRows As Integer = GetInternalRecordCountByIDGKSTAVKA(rowGKPLANNABAVE.IDGKSTAVKA)
                Dim limitedMaxRows As Integer = CInt(IIf(scrollRows >= (startRow + maxRows), maxRows, CInt(IIf(scrollRows >= startRow, scrollRows - startRow, 0))))

                If limitedMaxRows = 0 Then
                    Return
                Else
                    scmdbuf = "SELECT * FROM " &
                    "(SELECT TOP " & limitedMaxRows.ToString & " * FROM " &
                    "( SELECT TOP " & CStr(startRow + maxRows).ToString & " " &
          " [NETO], [IDGKSTAVKA], [IDPLANNABAVE] FROM [GKPLANNABAVE] (NOLOCK) WHERE [IDGKSTAVKA] = @IDGKSTAVKA ORDER BY [IDGKSTAVKA], [IDPLANNABAVE])" &
                    " DK_A1 " &
                    " ORDER BY [IDGKSTAVKA] DESC, [IDPLANNABAVE] DESC)" &
                    " DK_A2 ORDER BY [IDGKSTAVKA], [IDPLANNABAVE]"
                End If
            End If
        Else
            scmdbuf = "SELECT [NETO], [IDGKSTAVKA], [IDPLANNABAVE] FROM [GKPLANNABAVE] (NOLOCK) WHERE [IDGKSTAVKA] = @IDGKSTAVKA ORDER BY [IDGKSTAVKA], [IDPLANNABAVE] "
        End If



        cmGKPLANNABAVESelect5 = connGKPLANNABAVESelect5.GetCommand(scmdbuf _
, False)


        If cmGKPLANNABAVESelect5.IDbCommand.Parameters.Count = 0 Then
            cmGKPLANNABAVESelect5.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDGKSTAVKA", SqlDbType.Int))
        End If


        cmGKPLANNABAVESelect5.SetParameter(0, rowGKPLANNABAVE.Item("IDGKSTAVKA"))

        GKPLANNABAVESelect5 = cmGKPLANNABAVESelect5.FetchData()

        RcdFound4 = 0
        ScanLoadGkplannabave()
    End Sub

#End Region

#Region " ScanStart "

    ''' <summary>
    ''' Whole-table version of the paged scan. The query has no parameters, so none are added to the
    ''' command.
    ''' </summary>
    Private Sub ScanStartGkplannabave(ByVal startRow As Integer, ByVal maxRows As Integer)


        connGKPLANNABAVESelect5 = dsDefault.GetReadOnlyConnection()

        If maxRows >= 0 Then
            If 0 = startRow Then
                scmdbuf = "SELECT TOP " & maxRows.ToString & " " &
          " [NETO], [IDGKSTAVKA], [IDPLANNABAVE] FROM [GKPLANNABAVE] (NOLOCK) ORDER BY [IDGKSTAVKA], [IDPLANNABAVE]"
            Else
                ' Total table count, used as in the keyed scans to cut the last page short.
                Dim scrollRows As Integer = GetInternalRecordCount()
                Dim limitedMaxRows As Integer = CInt(IIf(scrollRows >= (startRow + maxRows), maxRows, CInt(IIf(scrollRows >= startRow, scrollRows - startRow, 0))))

                If limitedMaxRows = 0 Then
                    Return
                Else
                    scmdbuf = "SELECT * FROM " &
                    "(SELECT TOP " & limitedMaxRows.ToString & " * FROM " &
                    "( SELECT TOP " & CStr(startRow + maxRows).ToString & " " &
          " [NETO], [IDGKSTAVKA], [IDPLANNABAVE] FROM [GKPLANNABAVE] (NOLOCK) ORDER BY [IDGKSTAVKA], [IDPLANNABAVE])" &
                    " DK_A1 " &
                    " ORDER BY [IDGKSTAVKA] DESC, [IDPLANNABAVE] DESC)" &
                    " DK_A2 ORDER BY [IDGKSTAVKA], [IDPLANNABAVE]"
                End If
            End If
        Else
            scmdbuf = "SELECT [NETO], [IDGKSTAVKA], [IDPLANNABAVE] FROM [GKPLANNABAVE] (NOLOCK) ORDER BY [IDGKSTAVKA], [IDPLANNABAVE] "
        End If

        cmGKPLANNABAVESelect5 = connGKPLANNABAVESelect5.GetCommand(scmdbuf _
, False)

        GKPLANNABAVESelect5 = cmGKPLANNABAVESelect5.FetchData()


        RcdFound4 = 0

        ScanLoadGkplannabave()
    End Sub

#End Region

#Region " ScanNext "

    ''' <summary>
    ''' Advances the reader and records whether a row was found, then loads it; at the end of the
    ''' data RcdFound4 stays 0, which ends LoadData's loop.
    ''' </summary>
    Private Sub ScanNextGkplannabave()

        cmGKPLANNABAVESelect5.HasMoreRows = GKPLANNABAVESelect5.Read()

        RcdFound4 = 0

        ScanLoadGkplannabave()
    End Sub

#End Region

#Region " ScanLoad "

    ''' <summary>
    ''' Copies the reader's current row into rowGKPLANNABAVE and sets RcdFound4 to 1 when a row is
    ''' available; otherwise the row and RcdFound4 are left as they are.
    ''' </summary>
    Private Sub ScanLoadGkplannabave()
        Gx_mode = StatementType.Select
        If cmGKPLANNABAVESelect5.HasMoreRows Then
            RcdFound4 = 1
            rowGKPLANNABAVE.Item("NETO") = dsDefault.Db.GetBoolean(GKPLANNABAVESelect5, 0)
            rowGKPLANNABAVE.Item("IDGKSTAVKA") = dsDefault.Db.GetInt32(GKPLANNABAVESelect5, 1)
            rowGKPLANNABAVE.Item("IDPLANNABAVE") = dsDefault.Db.GetInt32(GKPLANNABAVESelect5, 2)

        End If
    End Sub


#End Region

#Region " ScanEnd "

    ''' <summary>
    ''' Releases the scan's reader and connection; LoadData calls it whether or not any row was
    ''' read.
    ''' </summary>
    Private Sub ScanEndGkplannabave()

        If GKPLANNABAVESelect5 IsNot Nothing Then
            GKPLANNABAVESelect5.Close()
        End If

        dsDefault.CloseConnection(connGKPLANNABAVESelect5)
    End Sub

#End Region

#End Region

#Region " AfterConfirm "

    ''' <summary>
    ''' Raised after the concurrency check and before the statement, with the mode the row is being
    ''' written under.
    ''' </summary>
    Private Sub AfterConfirmGkplannabave()
        OnGKPLANNABAVEUpdating(New GKPLANNABAVEEventArgs(rowGKPLANNABAVE, Gx_mode))
    End Sub

#End Region

#End Region

#Region " Table Level "

#Region " CreateNewRow "

    ''' <summary>
    ''' Every loaded row needs its own DataRow object, because the scan methods write into
    ''' rowGKPLANNABAVE and AddRow inserts that exact object.
    ''' </summary>
    Private Sub CreateNewRowGkplannabave()
        rowGKPLANNABAVE = GKPLANNABAVESet.GKPLANNABAVE.NewGKPLANNABAVERow
    End Sub

#End Region

#Region " LoadChild "

    ''' <summary>
    ''' Full-table load: a fresh target row, the scan, then copying rows into the set.
    ''' </summary>
    Private Sub LoadChildGkplannabave(ByVal startRow As Integer, ByVal maxRows As Integer)
        CreateNewRowGkplannabave()
        ScanStartGkplannabave(startRow, maxRows)
        LoadDataGkplannabave(maxRows)
    End Sub
#End Region

#Region " LoadData "

    ''' <summary>
    ''' Adds scanned rows to the table until the reader runs out or maxRows rows have been added. A
    ''' fresh row is created after each add so the next read does not overwrite a row already in the
    ''' table.
    ''' </summary>
    Private Sub LoadDataGkplannabave(ByVal maxRows As Integer)
        ' BeginLoadData suspends notifications, index maintenance and constraint checks while rows
        ' are added. EndLoadData turns them back on and checks the constraints then.
        GKPLANNABAVESet.GKPLANNABAVE.BeginLoadData()
        Dim current As Integer = 0

        If RcdFound4 <> 0 Then
            ' Loads the current reader row into rowGKPLANNABAVE again before the loop adds it.
            ScanLoadGkplannabave()
            ' With maxRows 3 and 5 rows available, three rows are added and the loop stops when
            ' current reaches 3. With maxRows -1, current never equals -1, so the loop runs until
            ' the reader is empty.
            While Not RcdFound4 = 0 AndAlso Not current = maxRows
                current = current + 1

                LoadRowGkplannabave()
                CreateNewRowGkplannabave()
                ScanNextGkplannabave()
            End While
        End If
        ' Runs even when nothing was found, so the scan's reader and connection are always
        ' released.
        ScanEndGkplannabave()

        GKPLANNABAVESet.GKPLANNABAVE.EndLoadData()
    End Sub

#End Region

#End Region

#Region " Load By Indexes "

#Region "LoadByIDGKSTAVKA"
    ''' <summary>
    ''' The caller must already have set IDGKSTAVKA on rowGKPLANNABAVE, because the scan reads its
    ''' parameter and paging count from that row.
    ''' </summary>
    Private Sub LoadByIDGKSTAVKA(ByVal startRow As Integer, ByVal maxRows As Integer)
        ScanByIDGKSTAVKA(startRow, maxRows)
        LoadDataGkplannabave(maxRows)
    End Sub

#End Region

#Region "LoadByIDPLANNABAVE"
    ''' <summary>
    ''' The caller must already have set IDPLANNABAVE on rowGKPLANNABAVE, which the scan binds as
    ''' its parameter.
    ''' </summary>
    Private Sub LoadByIDPLANNABAVE(ByVal startRow As Integer, ByVal maxRows As Integer)
        ScanByIDPLANNABAVE(startRow, maxRows)
        LoadDataGkplannabave(maxRows)
    End Sub

#End Region

#Region " Add Row To DataSet "
    ''' <summary>
    ''' Adds the current row object itself, so it must not be reused for another record afterwards.
    ''' </summary>
    Private Sub AddRowGkplannabave()
        GKPLANNABAVESet.GKPLANNABAVE.AddGKPLANNABAVERow(rowGKPLANNABAVE)
    End Sub
#End Region


#End Region


#Region " EventArgs Class "

    ''' <summary>
    ''' Event data for Updating and Updated: the row being written and the kind of statement.
    ''' </summary>
    Public Class GKPLANNABAVEEventArgs
        Inherits EventArgs

        Public _statementType As StatementType
        Public _dataRow As GKPLANNABAVEDataSet.GKPLANNABAVERow

        Public Sub New(ByVal row As GKPLANNABAVEDataSet.GKPLANNABAVERow, ByVal statementType As StatementType)
            Me._dataRow = row
            Me._statementType = statementType
        End Sub

        Public ReadOnly Property StatementType() As StatementType
            Get
                StatementType = _statementType
            End Get
        End Property

        ''' <summary>
        ''' Settable, so a handler can replace the row object the event carries; the adapter does
        ''' not read it back after raising the event.
        ''' </summary>
        Public Property Row() As GKPLANNABAVEDataSet.GKPLANNABAVERow
            Get
                Row = _dataRow
            End Get
            Set(ByVal Value As GKPLANNABAVEDataSet.GKPLANNABAVERow)
                Me._dataRow = Value
            End Set
        End Property


    End Class
#End Region

#Region " Exceptions "

    ''' <summary>
    ''' Thrown by the strict keyed Fill when no row has the requested key.
    ''' </summary>
    <Serializable()> Public Class GKPLANNABAVENotFoundException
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
    ''' Thrown when a write fails on a foreign key and no GKSTAVKA row has the row's IDGKSTAVKA.
    ''' </summary>
    <Serializable()> Public Class GKSTAVKAForeignKeyNotFoundException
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
    ''' Thrown when the GKSTAVKA parent exists but no PLANNABAVE row has the row's IDPLANNABAVE.
    ''' </summary>
    <Serializable()> Public Class PLANNABAVEForeignKeyNotFoundException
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
    ''' Thrown from CheckIntegrityErrorsGkplannabave when both parent rows exist.
    ''' </summary>
    <Serializable()> Public Class ForeignKeyNotFoundException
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
    ''' Thrown when the concurrency check finds the row locked by someone else.
    ''' </summary>
    <Serializable()> Public Class GKPLANNABAVEDataLockedException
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
    ''' Thrown when the row is gone or its NETO differs from the value originally loaded.
    ''' </summary>
    <Serializable()> Public Class GKPLANNABAVEDataChangedException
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
    ''' Thrown when an insert hits an existing key.
    ''' </summary>
    <Serializable()> Public Class GKPLANNABAVEDuplicateKeyException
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
#End Region

#Region " IDisposable Pattern "

    ''' <summary>
    ''' Disposes the DataStore built by InitializeMembers; every public operation calls it in a
    ''' Finally block, so the next call needs InitializeMembers again.
    ''' </summary>
    Protected Sub Cleanup()
        dsDefault.Dispose()
    End Sub

#End Region

#Region " Instance Variables "
    ''' <summary>
    ''' The row currently being read or written. Scans, key lookups and writes all read and write
    ''' this one field, which is why work on one instance must not run in parallel.
    ''' </summary>
    Public rowGKPLANNABAVE As GKPLANNABAVEDataSet.GKPLANNABAVERow
    ''' <summary>
    ''' Stays Nothing until GetFillParameters is called; Fill(dataSet) checks it to choose between a
    ''' keyed load and a full load.
    ''' </summary>
    Public fillDataParameters() As System.Data.SqlClient.SqlParameter
#End Region

#Region " Instance Initialization "

    ''' <summary>
    ''' Resets per-call state so values from a previous operation on this instance do not leak into
    ''' the next one.
    ''' </summary>
    Private Sub Initialize()
        Me.resourceManager = Vallevan.Utils.ResourceManager.Instance

        ' Starts at 0, so a paged scan that returns early leaves LoadData with nothing to add.
        Me.RcdFound4 = 0

        Me._Gxremove = False


        ' Replaced by ReadRowGkplannabave before any concurrency check uses it.
        Me.m__NETOOriginal = New Object
        Me.scmdbuf = ""


    ' When no transaction was set on this adapter, the one stored in the thread's
    ' "_Vallevan_Transaction" data slot is used. Code on the same thread can share a transaction
    ' without passing it in.
    If Me.Transaction Is Nothing Then
      Me.Transaction = Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("_Vallevan_Transaction"))
    End If
    End Sub
#End Region

End Class
