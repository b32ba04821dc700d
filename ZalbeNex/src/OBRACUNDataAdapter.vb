' Loads OBRACUN records from SQL Server into a typed OBRACUNDataSet and writes changed rows back
' inside one read-write transaction. Every public fill, count and update entry first calls
' InitializeMembers for a fresh DataStore, then runs its load or save, then always calls Cleanup.
' Update walks the OBRACUN rows and sends each changed one to insert, delete or update. At the
' OBRACUN8 level, ReadRowObracun8 must run first: it captures the row mode and original amounts.
' Those feed the foreign-key lookup, the UPDLOCK concurrency check and the INSERT or UPDATE
' statement. The current rows, Gx_mode, the captured originals and connDefault are fields shared
' by all of these steps.
#If CONFIG <> "Production" Then
Option Explicit On
#End If
Option Strict On
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Resources
Imports Vallevan.Data
Imports Vallevan.Utils

Partial Public Class OBRACUNDataAdapter
    Inherits System.MarshalByRefObject
    Implements IDataAdapter, IOBRACUNDataAdapter

#Region " Data Adapter Class Members "

    ''' <summary>
    ''' Target data set for the current call; InitializeMembers replaces it with an empty set, and
    ''' the fill and update entries then point it at the caller's set.
    ''' </summary>
    Public OBRACUNSet As OBRACUNDataSet
    ''' <summary>
    ''' Caller-supplied transaction, handed to GetReadWriteConnection when Update opens connDefault.
    ''' </summary>
    Public daCurrentTransaction As IDbTransaction
    ''' <summary>
    ''' Current row for each level, held in fields so the read, check, insert and update helpers can
    ''' work on the same row without passing it along.
    ''' </summary>
    Public rowOBRACUN8 As OBRACUNDataSet.OBRACUN8Row
    Public rowOBRACUN7 As OBRACUNDataSet.OBRACUN7Row
    Public rowOBRACUN6 As OBRACUNDataSet.OBRACUN6Row
    Public rowOBRACUN5 As OBRACUNDataSet.OBRACUN5Row
    Public rowOBRACUN4 As OBRACUNDataSet.OBRACUN4Row
    Public rowOBRACUN3 As OBRACUNDataSet.OBRACUN3Row
    Public rowOBRACUN2 As OBRACUNDataSet.OBRACUN2Row
    Public rowOBRACUN1 As OBRACUNDataSet.OBRACUN1Row
    Public rowOBRACUN As OBRACUNDataSet.OBRACUNRow

    ''' <summary>
    ''' Once set, Fill(OBRACUNDataSet) loads the single record keyed by the first parameter's value
    ''' instead of loading the whole table.
    ''' </summary>
    Public fillDataParameters() As SqlParameter

#End Region

#Region " Data Adapter Events "


#End Region

#Region " Data Adapter Private Declarations "

    ''' <summary>
    ''' FillByIDOBRACUN reads this after LoadTableObracun; zero means the requested key was not
    ''' found.
    ''' </summary>
    Private RcdFound79 As Short
    Private RcdFound87 As Short
    Private RcdFound86 As Short
    Private RcdFound85 As Short
    Private RcdFound84 As Short
    Private RcdFound83 As Short
    Private RcdFound82 As Short
    Private RcdFound81 As Short
    Private RcdFound80 As Short
    Private scmdbuf As String
    Private _Gxremove As Boolean
    Private _Gxremove273 As Boolean
    Private _Gxremove266 As Boolean
    Private _Gxremove245 As Boolean
    Private _Gxremove214 As Boolean
    Private _Condition As Boolean
    Private _Gxremove199 As Boolean
    Private _Gxremove179 As Boolean
    Private _Gxremove165 As Boolean
    ''' <summary>
    ''' Source of every connection for the current call; InitializeMembers rebuilds it from
    ''' Configuration.ConnectionString on each entry.
    ''' </summary>
    Private dsDefault As DataStore
    ''' <summary>
    ''' Supplies the message templates looked up by key ("inex", "nulldset", "lock", "waschg",
    ''' "noupdate") for the exceptions this class throws.
    ''' </summary>
    Dim resourceManager As System.Resources.ResourceManager
    'local instances of transactional DB objects
    Private connOBRACUNSelect1 As ReadOnlyConnection
    Private cmOBRACUNSelect1 As ReadOnlyCommand
    Private OBRACUNSelect1 As IDataReader
    ''' <summary>
    ''' Read-write connection opened by Update. The concurrency check, insert and update helpers all
    ''' issue their statements through it, so they run in Update's transaction.
    ''' </summary>
    Private connDefault As Vallevan.Data.ReadWriteConnection

    Private connOBRACUN8Select2 As ReadOnlyConnection
    Private cmOBRACUN8Select2 As ReadOnlyCommand
    Private OBRACUN8Select2 As IDataReader
    Private connOBRACUN7Select2 As ReadOnlyConnection
    Private cmOBRACUN7Select2 As ReadOnlyCommand
    Private OBRACUN7Select2 As IDataReader
    Private connOBRACUN6Select2 As ReadOnlyConnection
    Private cmOBRACUN6Select2 As ReadOnlyCommand
    Private OBRACUN6Select2 As IDataReader
    Private connOBRACUN5Select2 As ReadOnlyConnection
    Private cmOBRACUN5Select2 As ReadOnlyCommand
    Private OBRACUN5Select2 As IDataReader
    Private connOBRACUN4Select2 As ReadOnlyConnection
    Private cmOBRACUN4Select2 As ReadOnlyCommand
    Private OBRACUN4Select2 As IDataReader
    Private connOBRACUN3Select2 As ReadOnlyConnection
    Private cmOBRACUN3Select2 As ReadOnlyCommand
    Private OBRACUN3Select2 As IDataReader
    Private connOBRACUN2Select2 As ReadOnlyConnection
    Private cmOBRACUN2Select2 As ReadOnlyCommand
    Private OBRACUN2Select2 As IDataReader
    Private connOBRACUN1Select2 As ReadOnlyConnection
    Private cmOBRACUN1Select2 As ReadOnlyCommand
    Private OBRACUN1Select2 As IDataReader
    Private connOBRACUNSelect4 As ReadOnlyConnection
    Private cmOBRACUNSelect4 As ReadOnlyCommand
    Private OBRACUNSelect4 As IDataReader
#End Region

#Region " Data Adapter Constructor / Destructor "

    ''' <summary>
    ''' Does no setup; each public method calls InitializeMembers itself, so an instance can be
    ''' reused across calls.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' The new empty set comes first and dsDefault last. Any caller that assigns OBRACUNSet
    ''' afterwards overrides the empty set, and no database work happens until after dsDefault
    ''' exists.
    ''' </summary>
    Private Sub InitializeMembers()
        OBRACUNSet = New OBRACUNDataSet()
        Initialize()
        dsDefault = New DataStore(New SqlServerHandler(), Configuration.ConnectionString)
    End Sub

#End Region

#Region " Data Adapter Properties "

    Public Property Transaction() As IDbTransaction
        Get
            Return daCurrentTransaction
        End Get
        Set(ByVal value As IDbTransaction)
            daCurrentTransaction = value
        End Set
    End Property

    ''' <summary>
    ''' The getter always reports Passthrough, and the setter discards whatever value it is given.
    ''' </summary>
    Public Property MissingMappingAction() As MissingMappingAction Implements IDataAdapter.MissingMappingAction
        Get
            Return MissingMappingAction.Passthrough
        End Get
        Set(ByVal Value As MissingMappingAction)
        End Set
    End Property

    ''' <summary>
    ''' The getter always reports Ignore, and assigned values are dropped.
    ''' </summary>
    Public Property MissingSchemaAction() As MissingSchemaAction Implements IDataAdapter.MissingSchemaAction
        Get
            Return MissingSchemaAction.Ignore
        End Get
        Set(ByVal Value As MissingSchemaAction)
        End Set
    End Property

    ''' <summary>
    ''' A new empty collection is built on each read, so mappings added by a caller are not kept
    ''' between reads.
    ''' </summary>
    Public ReadOnly Property TableMappings() As ITableMappingCollection Implements IDataAdapter.TableMappings
        Get
            Dim mappings As New System.Data.Common.DataTableMappingCollection()
            Return mappings
        End Get
    End Property

#End Region

#Region " Data Adapter Fill Methods "

    ''' <summary>
    ''' Builds no schema from the database and ignores schemaType. It only copies the set's existing
    ''' tables into an array; with three tables the array is sized 3-1=2 as upper bound, which gives
    ''' three slots, and an empty set gives a zero-length array.
    ''' </summary>
    Public Overridable Function FillSchema(ByVal dataSet As DataSet, ByVal schemaType As SchemaType) As DataTable() Implements IDataAdapter.FillSchema
        Dim tables(dataSet.Tables.Count - 1) As DataTable
        dataSet.Tables.CopyTo(tables, 0)
        Return tables
    End Function

    ''' <summary>
    ''' Extracts the IDOBRACUN column as a string and delegates to the key-based Fill, so a missing
    ''' record raises OBRACUNNotFoundException.
    ''' </summary>
    Public Overridable Function Fill(ByVal dataSet As OBRACUNDataSet, ByVal dataRecord As IDataRecord) As Integer
        Return Fill(dataSet, CStr(dataRecord("IDOBRACUN")))
    End Function

    Public Overridable Function Fill(ByVal dataSet As OBRACUNDataSet, ByVal dataRecord As DataRow) As Integer
        Return Fill(dataSet, CStr(dataRecord("IDOBRACUN")))
    End Function

    ''' <summary>
    ''' A new row is created but not added to the table. It only carries the key that
    ''' LoadTableObracun reads. AcceptChanges marks the loaded rows unchanged, so a later Update
    ''' does not write them back.
    ''' </summary>
    Public Overridable Function FillByIDOBRACUN(ByVal dataSet As OBRACUNDataSet, ByVal iDOBRACUN As String) As Boolean Implements IOBRACUNDataAdapter.FillByIDOBRACUN
        InitializeMembers()
        OBRACUNSet = dataSet
        rowOBRACUN = OBRACUNSet.OBRACUN.NewOBRACUNRow()
        rowOBRACUN.IDOBRACUN = iDOBRACUN
        Try
            LoadTableObracun()
            dataSet.AcceptChanges()
        Finally
            Cleanup()
        End Try
        ' Returns False rather than throwing, which lets callers test for existence; the Fill
        ' overload below turns False into an exception.
        If RcdFound79 = 0 Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Always returns 0 on success. The not-found message is built with the invariant culture from
    ''' the "inex" template, with "OBRACUN" as its argument.
    ''' </summary>
    Public Overridable Function Fill(ByVal dataSet As OBRACUNDataSet, ByVal iDOBRACUN As String) As Integer Implements IOBRACUNDataAdapter.Fill
        If Not FillByIDOBRACUN(dataSet, iDOBRACUN) Then
            Throw New OBRACUNNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), New Object() {"OBRACUN"}))
        End If
        Return 0
    End Function

    Public Overridable Function Fill(ByVal dataSet As OBRACUNDataSet) As Integer Implements IOBRACUNDataAdapter.Fill
        ' After GetFillParameters has created the parameter, this branch is always taken. The
        ' caller must therefore set that parameter's Value before filling.
        If fillDataParameters IsNot Nothing Then
            Fill(dataSet, fillDataParameters(0).Value.ToString())
        Else
            Try
                InitializeMembers()
                OBRACUNSet = dataSet
                ' Full load: where FillPage passes the caller's window, this passes start row 0
                ' and -1.
                LoadChildObracun(0, -1)
                dataSet.AcceptChanges()
            Finally
                Cleanup()
            End Try
        End If
        Return 0
    End Function

    Public Overridable Function Fill(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Fill, IOBRACUNDataAdapter.Fill
        ' A typed set is filled directly. Any other DataSet gets a fresh OBRACUNDataSet, which is
        ' filled and then merged into the caller's set, so the caller's existing tables receive
        ' the loaded rows.
        OBRACUNSet = TryCast(dataSet, OBRACUNDataSet)
        If OBRACUNSet IsNot Nothing Then
            Return Fill(OBRACUNSet)
        End If
        OBRACUNSet = New OBRACUNDataSet()
        Fill(OBRACUNSet)
        dataSet.Merge(OBRACUNSet)
        Return 0
    End Function

    ''' <summary>
    ''' Same flow as a full Fill, except LoadChildObracun receives the caller's startRow and
    ''' maxRows. The return value is 0, not a row count.
    ''' </summary>
    Public Overridable Function FillPage(ByVal dataSet As OBRACUNDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IOBRACUNDataAdapter.FillPage
        InitializeMembers()
        OBRACUNSet = dataSet
        Try
            LoadChildObracun(startRow, maxRows)
            dataSet.AcceptChanges()
        Finally
            Cleanup()
        End Try
        Return 0
    End Function

    ''' <summary>
    ''' Cleanup runs in the Finally block, so it still runs after the count has been returned.
    ''' </summary>
    Public Overridable Function GetRecordCount() As Integer Implements IOBRACUNDataAdapter.GetRecordCount
        InitializeMembers()
        Try
            Return GetInternalRecordCount()
        Finally
            Cleanup()
        End Try
    End Function

    Private Function GetInternalRecordCount() As Integer
        connOBRACUNSelect1 = dsDefault.GetReadOnlyConnection()
        Dim count As Integer
        OBRACUNSelect1 = Nothing
        Try
            ' NOLOCK reads without waiting on other transactions' locks, so the count can include
            ' uncommitted rows.
            cmOBRACUNSelect1 = connOBRACUNSelect1.GetCommand("SELECT COUNT(*) FROM [OBRACUN] (NOLOCK) ", False)
            OBRACUNSelect1 = cmOBRACUNSelect1.FetchData()
            ' A NULL first column is reported as 0, not as an error.
            If OBRACUNSelect1.IsDBNull(0) Then
                count = 0
            Else
                count = OBRACUNSelect1.GetInt32(0)
            End If
        Finally
            ' The reader is closed before its connection. A Nothing check guards the case where
            ' FetchData threw before the reader was assigned.
            If OBRACUNSelect1 IsNot Nothing Then
                OBRACUNSelect1.Close()
            End If
            dsDefault.CloseConnection(connOBRACUNSelect1)
        End Try
        Return count
    End Function

    Public Overridable Function GetFillParameters() As IDataParameter() Implements IDataAdapter.GetFillParameters
        ' Created lazily with an NVarChar IDOBRACUN parameter that has no value; later calls
        ' return the same array.
        If fillDataParameters Is Nothing Then
            Dim parameter As New SqlParameter("IDOBRACUN", SqlDbType.NVarChar)
            Me.fillDataParameters = New SqlParameter() {parameter}
        End If
        Return fillDataParameters
    End Function

#End Region

#Region " Data Adapter Update Method "

    Public Overridable Function Update(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Update, IOBRACUNDataAdapter.Update
        InitializeMembers()
        ' The connection is obtained before the data-set check, which is why the Else branch must
        ' also call Cleanup.
        connDefault = dsDefault.GetReadWriteConnection(daCurrentTransaction)
        OBRACUNSet = CType(dataSet, OBRACUNDataSet)
        If OBRACUNSet IsNot Nothing Then
            Try
                connDefault.BeginTransaction()
                ' Only OBRACUN rows are walked here. Rows that Helpers.IsRowChanged reports as
                ' unchanged are skipped, so an untouched set issues no statements.
                For Each row As OBRACUNDataSet.OBRACUNRow In OBRACUNSet.OBRACUN
                    rowOBRACUN = row
                    If Helpers.IsRowChanged(rowOBRACUN) Then
                        ' ReadRowObracun runs before the branch; the branch then reads the
                        ' _Gxremove flag to pick Delete for rows that are neither added nor kept.
                        ReadRowObracun()
                        If rowOBRACUN.RowState = DataRowState.Added Then
                            InsertObracun()
                        ElseIf _Gxremove Then
                            Delete()
                        Else
                            UpdateObracun()
                        End If
                    End If
                Next
                ' Commit happens only after every row has succeeded. AcceptChanges follows it, so
                ' the rows stay marked as changed if the commit throws.
                connDefault.Commit()
                dataSet.AcceptChanges()
            Catch ex As Exception
                Console.WriteLine("Update exception: " & ex.Message & ",  " & ex.StackTrace)
                Try
                    connDefault.Rollback()
                Catch rollbackEx As Exception
                    Console.WriteLine("Rollover exception: " & rollbackEx.Message & ",  " & rollbackEx.StackTrace)
                End Try
                Throw ex
            Finally
                ' Cleanup runs on success and on failure, after the commit or rollback has
                ' finished.
                Cleanup()
            End Try
        Else
            Cleanup()
            Throw New ArgumentException(resourceManager.GetString("nulldset"))
        End If
        Return 0
    End Function

#End Region

#Region " OBRACUN8 Level "

    ''' <summary>
    ''' Loading a row at this level is just adding it; no extra checks run.
    ''' </summary>
    Private Sub LoadRowObracun8()
        AddRowObracun8()
    End Sub

    Private Sub ReadRowObracun8()
        ' Gx_mode is taken from the row state. CheckOptimisticConcurrencyObracun8 later reads it
        ' to skip the check for inserts.
        Gx_mode = Mode.FromRowState(rowOBRACUN8.RowState)
        ' Added rows have no Original version, so their current values stand in as the originals.
        ' Every other row state uses the values as first loaded.
        If rowOBRACUN8.RowState <> DataRowState.Added Then
            m__OSNOVICADRUGIDOHODAKODBITAKOriginal = rowOBRACUN8("OSNOVICADRUGIDOHODAKODBITAK", DataRowVersion.Original)
            m__OBRACUNATODRUGIDOHODAKODBITAKOriginal = rowOBRACUN8("OBRACUNATODRUGIDOHODAKODBITAK", DataRowVersion.Original)
        Else
            m__OSNOVICADRUGIDOHODAKODBITAKOriginal = rowOBRACUN8("OSNOVICADRUGIDOHODAKODBITAK")
            m__OBRACUNATODRUGIDOHODAKODBITAKOriginal = rowOBRACUN8("OBRACUNATODRUGIDOHODAKODBITAK")
        End If
        ' A deleted row's current values can no longer be read. It is swapped for a clone of its
        ' original data, so the later steps can still read its key columns.
        _Gxremove273 = (rowOBRACUN8.RowState = DataRowState.Deleted)
        If _Gxremove273 Then
            rowOBRACUN8 = CType(DataSetUtil.CloneOriginalDataRow(rowOBRACUN8), OBRACUNDataSet.OBRACUN8Row)
        End If
    End Sub

    ''' <summary>
    ''' Checks that IDDRUGIDOHODAKODBITAK exists in DRUGIDOHODAKODBITAK and copies that row's name
    ''' and rate into the current row. It opens its own read-only connection, outside the update
    ''' transaction.
    ''' </summary>
    Private Sub CheckExtendedTableObracun8()
        Dim command As ReadOnlyCommand
        Dim connection As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
        command = connection.GetCommand("SELECT [NAZIVDRUGIDOHODAKODBITAK], [STOPADRUGIDOHODAKODBITAK] FROM [DRUGIDOHODAKODBITAK] (NOLOCK) WHERE [IDDRUGIDOHODAKODBITAK] = @IDDRUGIDOHODAKODBITAK ", False)
        ' The Count = 0 guard keeps the parameter from being added twice when GetCommand hands
        ' back a command that already has it; only the value is set on each call.
        If command.IDbCommand.Parameters.Count = 0 Then
            command.IDbCommand.Parameters.Add(New SqlParameter("@IDDRUGIDOHODAKODBITAK", SqlDbType.Int))
        End If
        command.SetParameter(0, rowOBRACUN8("IDDRUGIDOHODAKODBITAK"))
        Dim reader As IDataReader = command.FetchData()
        ' If no matching row is found, the reader and connection are closed before the foreign-key
        ' exception is thrown.
        If Not command.HasMoreRows Then
            reader.Close()
            dsDefault.CloseConnection(connection)
            Throw New DRUGIDOHODAKODBITAKForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), New Object() {"DRUGIDOHODAKODBITAK"}))
        End If
        ' Column 0 fills the name and column 1 fills the rate, matching the order in the SELECT
        ' list.
        rowOBRACUN8("NAZIVDRUGIDOHODAKODBITAK") = dsDefault.Db.GetString(reader, 0)
        rowOBRACUN8("STOPADRUGIDOHODAKODBITAK") = dsDefault.Db.GetDecimal(reader, 1)
        reader.Close()
        dsDefault.CloseConnection(connection)
    End Sub

    ''' <summary>
    ''' Skipped for inserts. For other modes it re-reads the stored row under UPDLOCK through
    ''' connDefault, which holds the row's lock for the rest of the transaction.
    ''' </summary>
    Private Sub CheckOptimisticConcurrencyObracun8()
        If Gx_mode <> StatementType.Insert Then
            Dim command As ReadWriteCommand = connDefault.GetCommand("SELECT [IDOBRACUN], [IDRADNIK], [OSNOVICADRUGIDOHODAKODBITAK], [OBRACUNATODRUGIDOHODAKODBITAK], [IDDRUGIDOHODAKODBITAK] FROM [OBRACUN8] (UPDLOCK) WHERE [IDOBRACUN] = @IDOBRACUN AND [IDRADNIK] = @IDRADNIK AND [IDDRUGIDOHODAKODBITAK] = @IDDRUGIDOHODAKODBITAK ", False)
            If command.IDbCommand.Parameters.Count = 0 Then
                command.IDbCommand.Parameters.Add(New SqlParameter("@IDOBRACUN", SqlDbType.NVarChar, 11))
                command.IDbCommand.Parameters.Add(New SqlParameter("@IDRADNIK", SqlDbType.Int))
                command.IDbCommand.Parameters.Add(New SqlParameter("@IDDRUGIDOHODAKODBITAK", SqlDbType.Int))
            End If
            command.SetParameter(0, rowOBRACUN8("IDOBRACUN"))
            command.SetParameter(1, rowOBRACUN8("IDRADNIK"))
            command.SetParameter(2, rowOBRACUN8("IDDRUGIDOHODAKODBITAK"))
            Dim reader As IDataReader = command.FetchData()
            ' A locked row raises the lock exception before any column values are compared.
            If command.Locked Then
                reader.Close()
                Throw New OBRACUN8DataLockedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("lock"), New Object() {"OBRACUN8"}))
            End If
            ' A missing row, or a stored amount that differs from the captured original, counts as
            ' a concurrent change. For example, original 1000.00 against a stored 1200.00 fails
            ' Equals, so OBRACUN8DataChangedException is thrown.
            If Not command.HasMoreRows OrElse Not m__OSNOVICADRUGIDOHODAKODBITAKOriginal.Equals(dsDefault.Db.GetDecimal(reader, 2)) OrElse Not m__OBRACUNATODRUGIDOHODAKODBITAKOriginal.Equals(dsDefault.Db.GetDecimal(reader, 3)) Then
                reader.Close()
                Throw New OBRACUN8DataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), New Object() {"OBRACUN8"}))
            End If
            reader.Close()
        End If
    End Sub

    ''' <summary>
    ''' Order matters: the foreign-key lookup fills derived columns first, the concurrency check is
    ''' a no-op in insert mode, and AfterConfirmObracun8 runs before the INSERT is built.
    ''' </summary>
    Private Sub InsertObracun8()
        CheckExtendedTableObracun8()
        CheckOptimisticConcurrencyObracun8()
        AfterConfirmObracun8()
        Dim command As ReadWriteCommand = connDefault.GetCommand("INSERT INTO [OBRACUN8] ([IDOBRACUN], [IDRADNIK], [OSNOVICADRUGIDOHODAKODBITAK], [OBRACUNATODRUGIDOHODAKODBITAK], [IDDRUGIDOHODAKODBITAK]) VALUES (@IDOBRACUN, @IDRADNIK, @OSNOVICADRUGIDOHODAKODBITAK, @OBRACUNATODRUGIDOHODAKODBITAK, @IDDRUGIDOHODAKODBITAK)", False)
        If command.IDbCommand.Parameters.Count = 0 Then
            command.IDbCommand.Parameters.Add(New SqlParameter("@IDOBRACUN", SqlDbType.NVarChar, 11))
            command.IDbCommand.Parameters.Add(New SqlParameter("@IDRADNIK", SqlDbType.Int))
            command.IDbCommand.Parameters.Add(New SqlParameter("@OSNOVICADRUGIDOHODAKODBITAK", SqlDbType.Decimal))
            command.IDbCommand.Parameters.Add(New SqlParameter("@OBRACUNATODRUGIDOHODAKODBITAK", SqlDbType.Decimal))
            command.IDbCommand.Parameters.Add(New SqlParameter("@IDDRUGIDOHODAKODBITAK", SqlDbType.Int))
        End If
        command.SetParameter(0, rowOBRACUN8("IDOBRACUN"))
        command.SetParameter(1, rowOBRACUN8("IDRADNIK"))
        command.SetParameter(2, rowOBRACUN8("OSNOVICADRUGIDOHODAKODBITAK"))
        command.SetParameter(3, rowOBRACUN8("OBRACUNATODRUGIDOHODAKODBITAK"))
        command.SetParameter(4, rowOBRACUN8("IDDRUGIDOHODAKODBITAK"))
        command.ExecuteStmt()
        ' DupKey is checked after ExecuteStmt, so a key clash surfaces as
        ' OBRACUN8DuplicateKeyException.
        If command.DupKey Then
            Throw New OBRACUN8DuplicateKeyException(resourceManager.GetString("noupdate"))
        End If
        ' Listeners are notified only after the statement has run, and EndLevelObracun8 closes
        ' this level's processing.
        OnOBRACUN8Updated(New OBRACUN8EventArgs(rowOBRACUN8, StatementType.Insert))
        EndLevelObracun8()
    End Sub

    ''' <summary>
    ''' Follows the same check sequence as the insert path, but here the concurrency check actually
    ''' runs, because Gx_mode is not Insert.
    ''' </summary>
    Private Sub UpdateObracun8()
        CheckExtendedTableObracun8()
        CheckOptimisticConcurrencyObracun8()
        AfterConfirmObracun8()
        ' Only the two amount columns are written. The three key columns appear only in the WHERE
        ' clause, so this statement never changes a row's key.
        Dim command As ReadWriteCommand = connDefault.GetCommand("UPDATE [OBRACUN8] SET [OSNOVICADRUGIDOHODAKODBITAK]=@OSNOVICADRUGIDOHODAKODBITAK, [OBRACUNATODRUGIDOHODAKODBITAK]=@OBRACUNATODRUGIDOHODAKODBITAK  WHERE [IDOBRACUN] = @IDOBRACUN AND [IDRADNIK] = @IDRADNIK AND [IDDRUGIDOHODAKODBITAK] = @IDDRUGIDOHODAKODBITAK", False)
        If command.IDbCommand.Parameters.Count = 0 Then
            command.IDbCommand.Parameters.Add(New SqlParameter("@OSNOVICADRUGIDOHODAKODBITAK", SqlDbType.Decimal))
            command.IDbCommand.Parameters.Add(New SqlParameter("@OBRACUNATODRUGIDOHODAKODBITAK", SqlDbType.Decimal))
            command.IDbCommand.Parameters.Add(New SqlParameter("@IDOBRACUN", SqlDbType.NVarChar, 11))
            command.IDbCommand.Parameters.Add(New SqlParameter("@IDRADNIK", SqlDbType.Int))
            command.IDbCommand.Parameters.Add(New SqlParameter("@IDDRUGIDOHODAKODBITAK", SqlDbType.Int))
        End If
        ' Parameter positions follow the statement text: the two SET amounts come first, then the
        ' three WHERE keys.
        command.SetParameter(0, rowOBRACUN8("OSNOVICADRUGIDOHODAKODBITAK"))
        command.SetParameter(1, rowOBRACUN8("OBRACUNATODRUGIDOHODAKODBITAK"))
        command.SetParameter(2, rowOBRACUN8("IDOBRACUN"))
        command.SetParameter(3, rowOBRACUN8("IDRADNIK"))
        command.SetParameter(4, rowOBRACUN8("IDDRUGIDOHODAKODBITAK"))
        command.ExecuteStmt()
        OnOBRACUN8Updated(New OBRACUN8EventArgs(rowOBRACUN8, StatementType.Update))
        EndLevelObracun8()
    End Sub

#End Region

#Region " Member Declarations"

    ''' <summary>
    ''' Mode of the row currently being processed, derived from its DataRowState by ReadRowObracun8.
    ''' </summary>
    Private Gx_mode As StatementType

    Private sMode87 As StatementType
    Private sMode86 As StatementType
    Private sMode85 As StatementType
    Private sMode84 As StatementType
    Private sMode83 As StatementType
    Private sMode82 As StatementType
    Private sMode81 As StatementType
    Private sMode80 As StatementType
    Private sMode79 As StatementType
    ''' <summary>
    ''' Amounts captured by ReadRowObracun8 and compared against the database in
    ''' CheckOptimisticConcurrencyObracun8. Boxed as Object, they hold whatever the row column
    ''' contained.
    ''' </summary>
    Private m__OSNOVICADRUGIDOHODAKODBITAKOriginal As Object
    Private m__OBRACUNATODRUGIDOHODAKODBITAKOriginal As Object
    Private m__PRETHODNEBRUTOOriginal As Object
    Private m__PRETHODNEDOPRINOSIIZOriginal As Object
    Private m__PRETHODNEPOREZIOriginal As Object
    Private m__PRETHODNEPRIREZIOriginal As Object
    Private m__PRETHODNEOOOriginal As Object
    Private m__OBRACUNATAOLAKSICAOriginal As Object
    Private m__OBRACUNATAOBUSTAVAOriginal As Object
    Private m__POSTOTAKOBUSTAVEOriginal As Object
    Private m__IZNOSOBUSTAVEOriginal As Object
    Private m__BROJRATAOBUSTAVEOriginal As Object
    Private m__IZNOSUVALUTIOriginal As Object
    Private m__VECOTPLACENOBROJRATAOriginal As Object
    Private m__VECOTPLACENOUKUPNIIZNOSOriginal As Object
    Private m__UKUPNIZNOSKREDITAOriginal As Object
    Private m__MOOBUSTAVAUNIQUEOBROriginal As Object
    Private m__POOBUSTAVAUNIQUEOBROriginal As Object
    Private m__MZOBUSTAVAUNIQUEOBROriginal As Object
    Private m__PZOBUSTAVAUNIQUEOBROriginal As Object
    Private m__SIFRAOPISAPLACANJAUNIQUEOBROriginal As Object
    Private m__OPISPLACANJAUNIQUEOBROriginal As Object
    Private m__ISPLACENOKASAOriginal As Object
    Private m__SALDOKASAOriginal As Object
    Private m__IDVALUTAOriginal As Object
    Private m__OBRACUNATIPOREZOriginal As Object
    Private m__OSNOVICAPOREZOriginal As Object
    Private m__OBRACUNATIDOPRINOSOriginal As Object
    Private m__OSNOVICADOPRINOSOriginal As Object
    Private m__OBRSATIOriginal As Object
    Private m__OBRSATNICAOriginal As Object
    Private m__OBRIZNOSOriginal As Object
    Private m__OBRPOSTOTAKOriginal As Object
    Private m__SIFRAOPCINESTANOVANJAOriginal As Object
    Private m__OBRACUNSKIKOEFICIJENTOriginal As Object
    Private m__PocetakPeriodaOriginal As Object
    Private m__ZavrsetakPeriodaOriginal As Object
    Private m__ZasticeniIznosOriginal As Object
    Private m__ISKORISTENOOOOriginal As Object
    Private m__OBRACUNATIPRIREZOriginal As Object
    Private m__faktooOriginal As Object
    Private m__VRSTAOBRACUNAOriginal As Object
    Private m__MJESECOBRACUNAOriginal As Object
    Private m__GODINAOBRACUNAOriginal As Object
    Private m__MJESECISPLATEOriginal As Object
    Private m__GODINAISPLATEOriginal As Object
    Private m__DATUMISPLATEOriginal As Object
    Private m__tjednifondsatiobracunOriginal As Object
    Private m__MJESECNIFONDSATIOBRACUNOriginal As Object
    Private m__OSNOVNIOOOriginal As Object
    Private m__OBRACUNSKAOSNOVICAOriginal As Object
    Private m__DATUMOBRACUNASTAZAOriginal As Object
    Private m__OBRPOSTOTNIHOriginal As Object
    Private m__OBRFIKSNIHOriginal As Object
    Private m__OBRKREDITNIHOriginal As Object
    Private m__ZAKLJOriginal As Object
    Private m__SVRHAOBRACUNAOriginal As Object
#End Region


End Class
