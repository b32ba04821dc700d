' Reads and writes rows of the TIPPROIZVODA table between a typed dataset and SQL Server through
' the Vallevan DataStore layer, checking a shared cache before each read and refreshing it after
' each write. Each public entry point first calls InitializeMembers to get a fresh DataStore and
' reset per-call state, then loads through either a primary-key lookup or a scan loop, and ends
' with Cleanup, which disposes the store. Update wraps all changed rows in one transaction:
' ReadRowTipproizvoda prepares each row, and the insert, update and delete routines each run an
' optimistic concurrency check and raise the Updating and Updated events. The current row, mode,
' found-flag, connections and readers are instance fields, so two calls running at once on one
' instance would share them.
#Region "Option Statements"
Option Strict On
Option Explicit On
#End Region

#Region "Imports statements"
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Runtime.Serialization
Imports System.Resources
Imports System.Globalization
Imports System.Threading
Imports Vallevan
Imports Vallevan.Data
Imports Vallevan.Caching
#End Region

''' <summary>
''' Inheriting MarshalByRefObject lets an instance be used across application domain boundaries by
''' reference instead of being copied.
''' </summary>
Public Class TIPPROIZVODADataAdapter
   Inherits System.MarshalByRefObject
   Implements System.Data.IDataAdapter, ITIPPROIZVODADataAdapter

#Region "Sub-classes"

   ''' <summary>
   ''' Carries the affected row and statement kind to TIPPROIZVODAUpdating and TIPPROIZVODAUpdated
   ''' handlers. The adapter builds a new instance for each event and never reads it back, so a
   ''' handler that sets Row does not change the row the adapter writes.
   ''' </summary>
   Public Class TIPPROIZVODAEventArgs
      Inherits System.EventArgs

      Public _statementType As System.Data.StatementType
      Public _dataRow As TIPPROIZVODADataSet.TIPPROIZVODARow

      Public Sub New(ByVal row As TIPPROIZVODADataSet.TIPPROIZVODARow, ByVal statementType As System.Data.StatementType)
         _dataRow = row
         _statementType = statementType
      End Sub

      Public ReadOnly Property StatementType() As System.Data.StatementType
         Get
            Return _statementType
         End Get
      End Property

      Public Property Row() As TIPPROIZVODADataSet.TIPPROIZVODARow
         Get
            Return _dataRow
         End Get
         Set(ByVal Value As TIPPROIZVODADataSet.TIPPROIZVODARow)
            _dataRow = Value
         End Set
      End Property
   End Class

   Public Delegate Sub TIPPROIZVODAUpdateEventHandler(ByVal sender As Object, ByVal e As TIPPROIZVODAEventArgs)

#End Region

#Region "Constructor - InitializeMembers()"

   ''' <summary>
   ''' Replaces TIPPROIZVODASet with an empty dataset, which callers then overwrite with their own,
   ''' and resets per-call fields through Initialize. It then creates a new DataStore from the
   ''' configured connection string; Cleanup disposes that store at the end of each public call,
   ''' which is why every entry point runs this first.
   ''' </summary>
   Private Sub InitializeMembers()
      TIPPROIZVODASet = New TIPPROIZVODADataSet()
      Initialize()
      dsDefault = New DataStore(New SqlServerHandler, Configuration.ConnectionString)
   End Sub

   Public TIPPROIZVODASet As TIPPROIZVODADataSet
   ''' <summary>
   ''' Passed to GetReadWriteConnection in Update; when it is Nothing, Initialize fills it from the
   ''' thread's named data slot.
   ''' </summary>
   Public daCurrentTransaction As System.Data.IDbTransaction
   Public rowTIPPROIZVODA As TIPPROIZVODADataSet.TIPPROIZVODARow

#End Region

#Region "Interface Methods"

   Public Property Transaction() As System.Data.IDbTransaction
      Get
         Return daCurrentTransaction
      End Get
      Set(ByVal Value As System.Data.IDbTransaction)
         daCurrentTransaction = Value
      End Set
   End Property

   ''' <summary>
   ''' The getter always returns Passthrough and the setter discards its value, so setting this
   ''' property has no effect.
   ''' </summary>
   Public Property MissingMappingAction() As System.Data.MissingMappingAction Implements System.Data.IDataAdapter.MissingMappingAction
      Get
         Return System.Data.MissingMappingAction.Passthrough
      End Get
      Set(ByVal Value As System.Data.MissingMappingAction)
      End Set
   End Property

   ''' <summary>
   ''' The getter always returns Ignore and the setter discards its value.
   ''' </summary>
   Public Property MissingSchemaAction() As System.Data.MissingSchemaAction Implements System.Data.IDataAdapter.MissingSchemaAction
      Get
         Return System.Data.MissingSchemaAction.Ignore
      End Get
      Set(ByVal Value As System.Data.MissingSchemaAction)
      End Set
   End Property

   ''' <summary>
   ''' Runs no query and ignores schemaType; it returns the tables already in the dataset. For a
   ''' dataset with no tables the array is declared with upper bound -1, so an empty array is
   ''' returned.
   ''' </summary>
   Public Overridable Function FillSchema(ByVal dataSet As DataSet, ByVal schemaType As SchemaType) As DataTable() Implements System.Data.IDataAdapter.FillSchema
      Dim dataTables(dataSet.Tables.Count - 1) As DataTable
      dataSet.Tables.CopyTo(dataTables, 0)
      Return dataTables
   End Function

   ''' <summary>
   ''' Each get returns a new empty collection, so mappings added through it are not kept.
   ''' </summary>
   Public ReadOnly Property TableMappings() As System.Data.ITableMappingCollection Implements System.Data.IDataAdapter.TableMappings
      Get
         Return New System.Data.Common.DataTableMappingCollection()
      End Get
   End Property

   ''' <summary>
   ''' Cleanup runs in Finally, so the DataStore is disposed even when the count query throws.
   ''' </summary>
   Public Overridable Function GetRecordCount() As Int32 Implements ITIPPROIZVODADataAdapter.GetRecordCount
      InitializeMembers()
      Try
         Return GetInternalRecordCount()
      Finally
         Cleanup()
      End Try
   End Function

   ''' <summary>
   ''' Runs COUNT(*) on a read-only connection and reads column 0 of the returned reader; a DBNull
   ''' result gives 0. The reader field is cleared before the Try so the Finally block closes it
   ''' only when FetchData produced one.
   ''' </summary>
   Private Function GetInternalRecordCount() As Int32
      Dim recordCount As Int32
      connTIPPROIZVODASelect1 = dsDefault.GetReadOnlyConnection()
      TIPPROIZVODASelect1 = Nothing
      Try
         ' NOLOCK reads without shared locks, so the count can include rows from uncommitted
         ' transactions.
         cmTIPPROIZVODASelect1 = connTIPPROIZVODASelect1.GetCommand("SELECT COUNT(*) FROM [TIPPROIZVODA] (NOLOCK) ", False)
         TIPPROIZVODASelect1 = cmTIPPROIZVODASelect1.FetchData()
         If TIPPROIZVODASelect1.IsDBNull(0) Then
            recordCount = 0
         Else
            recordCount = TIPPROIZVODASelect1.GetInt32(0)
         End If
      Finally
         If Not TIPPROIZVODASelect1 Is Nothing Then TIPPROIZVODASelect1.Close()
         dsDefault.CloseConnection(connTIPPROIZVODASelect1)
      End Try
      Return recordCount
   End Function

   ''' <summary>
   ''' Creates the single IDTIPPROIZVODA Int parameter on first call and returns the same array
   ''' afterwards. Once a caller sets its Value, Fill(dataSet) loads only that record.
   ''' </summary>
   Public Overridable Function GetFillParameters() As System.Data.IDataParameter() Implements System.Data.IDataAdapter.GetFillParameters
      If (fillDataParameters Is Nothing) Then
         Dim param0 As New SqlClient.SqlParameter("IDTIPPROIZVODA", SqlDbType.Int)
         fillDataParameters = New System.Data.SqlClient.SqlParameter() {param0}
      End If
      Return fillDataParameters
   End Function

   ''' <summary>
   ''' A DBNull key in the record makes CInt throw InvalidCastException before any lookup happens.
   ''' </summary>
   Public Overridable Function Fill(ByVal dataSet As TIPPROIZVODADataSet, ByVal dataRecord As IDataRecord) As Int32
      Return Fill(dataSet, CInt(dataRecord("IDTIPPROIZVODA")))
   End Function

   Public Overridable Function Fill(ByVal dataSet As TIPPROIZVODADataSet, ByVal dataRecord As DataRow) As Int32
      Return Fill(dataSet, CType(dataRecord("IDTIPPROIZVODA"), Int32))
   End Function

   ''' <summary>
   ''' Returns True straight away when the cache already holds this key's result. Otherwise it
   ''' builds a detached row holding only the key and lets LoadTableTipproizvoda look it up and
   ''' attach it if found. Only hits are added to the cache, so a missing key is queried again on
   ''' every call. RcdFound22 is still read after Cleanup because Cleanup disposes only the
   ''' DataStore.
   ''' </summary>
   Public Overridable Function FillByIDTIPPROIZVODA(ByVal dataSet As TIPPROIZVODADataSet, ByVal iDTIPPROIZVODA As Int32) As Boolean Implements ITIPPROIZVODADataAdapter.FillByIDTIPPROIZVODA
      If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataset, "FillByIDTIPPROIZVODA", FillMethod.FillByPrimaryKey, New String() {"IDTIPPROIZVODA"}, New Object() {iDTIPPROIZVODA}) Then
         InitializeMembers()
         TIPPROIZVODASet = dataSet
         ' The new row stays detached until AddRowTipproizvoda attaches it, so a key that is not
         ' found leaves the table unchanged.
         rowTIPPROIZVODA = TIPPROIZVODASet.TIPPROIZVODA.NewTIPPROIZVODARow()
         rowTIPPROIZVODA.IDTIPPROIZVODA = iDTIPPROIZVODA
         Try
            LoadTableTipproizvoda()
            ' AcceptChanges marks the loaded row Unchanged, so a later Update skips it until it is
            ' edited.
            dataSet.AcceptChanges()
            If RcdFound22 <> 0 Then
               EnterpriseLibrary.Instance.GetCache.Add(dataset, "FillByIDTIPPROIZVODA", FillMethod.FillByPrimaryKey, New String() {"IDTIPPROIZVODA"}, New Object() {iDTIPPROIZVODA}, NorveLio.Configuration.Cache.PrettyOften)
            End If
         Finally
            Cleanup()
         End Try
         If RcdFound22 = 0 Then
            Return False
         End If
      End If
      Return True
   End Function

   ''' <summary>
   ''' Turns a False from FillByIDTIPPROIZVODA into TIPPROIZVODANotFoundException; on success it
   ''' returns 0 rather than a row count.
   ''' </summary>
   Public Overridable Function Fill(ByVal dataSet As TIPPROIZVODADataSet, ByVal iDTIPPROIZVODA As Int32) As Int32 Implements ITIPPROIZVODADataAdapter.Fill
      If Not FillByIDTIPPROIZVODA(dataSet, iDTIPPROIZVODA) Then
         Throw New TIPPROIZVODANotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "TIPPROIZVODA"))
      End If
      Return 0
   End Function

   Public Overridable Function Fill(ByVal dataSet As TIPPROIZVODADataSet) As Int32 Implements ITIPPROIZVODADataAdapter.Fill
      ' Once GetFillParameters has created the parameter array and its first value is set, this
      ' overload loads the single record keyed by that value instead of all rows.
      If Not fillDataParameters Is Nothing AndAlso Not fillDataParameters(0).Value Is Nothing Then
         ' Integer.Parse on the value's text throws FormatException when the parameter holds
         ' something that is not an integer.
         Fill(dataSet, Integer.Parse(fillDataParameters(0).Value.ToString()))
      Else
         ' The cache entry for this overload has no key values, so it stands for the whole table.
         If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "Fill", FillMethod.Fill, New String() {}, New Object() {}) Then
            Try
               InitializeMembers()
               TIPPROIZVODASet = dataSet
               ' maxRows -1 selects the unlimited query in ScanStartTipproizvoda. The loop counter
               ' in LoadDataTipproizvoda starts at 0 and only grows, so it never equals -1 and
               ' every row is loaded.
               LoadChildTipproizvoda(0, -1)
               dataSet.AcceptChanges()
               EnterpriseLibrary.Instance.GetCache.Add(dataSet, "Fill", FillMethod.Fill, New String() {}, New Object() {}, NorveLio.Configuration.Cache.PrettyOften)
            Finally
               Cleanup()
            End Try
         End If
      End If
      Return 0
   End Function

   ''' <summary>
   ''' A typed dataset is filled directly. Any other dataset gets a new typed dataset filled and
   ''' merged into it, and the call returns 0.
   ''' </summary>
   Public Overridable Function Fill(ByVal dataSet As DataSet) As Int32 Implements System.Data.IDataAdapter.Fill, ITIPPROIZVODADataAdapter.Fill
      TIPPROIZVODASet = TryCast(dataSet, TIPPROIZVODADataSet)
      If Not TIPPROIZVODASet Is Nothing Then
         Return Fill(TIPPROIZVODASet)
      Else
         TIPPROIZVODASet = New TIPPROIZVODADataSet()
         Fill(TIPPROIZVODASet)
         dataSet.Merge(TIPPROIZVODASet)
         Return 0
      End If
   End Function

   ''' <summary>
   ''' The cache entry is keyed by startRow and maxRows, so each page is cached on its own.
   ''' </summary>
   Public Overridable Function FillPage(ByVal dataSet As TIPPROIZVODADataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements ITIPPROIZVODADataAdapter.FillPage
      If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillPage", FillMethod.FillPage, New String() {}, New Object() {}, startRow, maxRows) Then
         InitializeMembers()
         TIPPROIZVODASet = dataSet
         Try
            LoadChildTipproizvoda(startRow, maxRows)
            dataSet.AcceptChanges()
            EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillPage", FillMethod.FillPage, New String() {}, New Object() {}, startRow, maxRows, NorveLio.Configuration.Cache.PrettyOften)
         Finally
            Cleanup()
         End Try
      End If
      Return 0
   End Function

   Public Overridable Function Update(ByVal dataSet As System.Data.DataSet) As Int32 Implements System.Data.IDataAdapter.Update, ITIPPROIZVODADataAdapter.Update
      Dim row As TIPPROIZVODADataSet.TIPPROIZVODARow
      InitializeMembers()

      ' CType throws InvalidCastException for a dataset of another type, so the ArgumentException
      ' branch below is reached only when dataSet is Nothing.
      TIPPROIZVODASet = CType(dataSet, TIPPROIZVODADataSet)
      If Not TIPPROIZVODASet Is Nothing Then
         ' Every row below runs on this one connection and transaction, so all rows are committed
         ' together or rolled back together.
         connDefault = dsDefault.GetReadWriteConnection(daCurrentTransaction)
         Try
            connDefault.BeginTransaction()
            For Each row In TIPPROIZVODASet.TIPPROIZVODA
               rowTIPPROIZVODA = row

               ' Unchanged rows are skipped. ReadRowTipproizvoda must run first because it sets
               ' Gx_mode, the original name and _Gxremove, and for a deleted row it replaces
               ' rowTIPPROIZVODA with a clone holding the original values. Current values of a
               ' deleted DataRow cannot be read.
               If Helpers.IsRowChanged(rowTIPPROIZVODA) Then
                  ReadRowTipproizvoda()

                  If rowTIPPROIZVODA.RowState = DataRowState.Added Then
                     InsertTipproizvoda()
                  Else
                     If _Gxremove Then
                        Delete()
                     Else
                        UpdateTipproizvoda()
                     End If
                  End If
               End If
            Next
            connDefault.Commit()
            ' The cache is refreshed only after a successful Commit, so rolled-back changes never
            ' reach it.
            EnterpriseLibrary.Instance.GetCache.Update(TIPPROIZVODASet, NorveLio.Configuration.Cache.PrettyOften)
            ' Reached only when every row and the Commit succeeded. On an earlier failure the
            ' dataset keeps its pending changes.
            dataSet.AcceptChanges()
         Catch ex As System.Exception
            ' Any exception from any row, including the concurrency, lock, duplicate-key and
            ' invalid-delete exceptions, rolls back every row in the call before being rethrown.
            connDefault.Rollback()
            Throw ex
         Finally
            Cleanup()
         End Try
      Else
         Throw New ArgumentException(resourceManager.GetString("nulldset"))
      End If

      Return 0
   End Function

   ''' <summary>
   ''' Raised once for each inserted, updated or deleted row right after its statement runs, which
   ''' is before Commit, so a later row's failure can still roll that change back.
   ''' </summary>
   Public Event TIPPROIZVODAUpdated As TIPPROIZVODAUpdateEventHandler

   Private Sub OnTIPPROIZVODAUpdated(ByVal e As TIPPROIZVODADataAdapter.TIPPROIZVODAEventArgs)

      If Not (TIPPROIZVODAUpdatedEvent Is Nothing) Then
         RaiseEvent TIPPROIZVODAUpdated(Me, e)
      End If

   End Sub

   ''' <summary>
   ''' Raised through AfterConfirmTipproizvoda after the concurrency check passes and before the
   ''' row's SQL statement runs.
   ''' </summary>
   Public Event TIPPROIZVODAUpdating As TIPPROIZVODAUpdateEventHandler

   Private Sub OnTIPPROIZVODAUpdating(ByVal e As TIPPROIZVODADataAdapter.TIPPROIZVODAEventArgs)

      If Not (TIPPROIZVODAUpdatingEvent Is Nothing) Then
         RaiseEvent TIPPROIZVODAUpdating(Me, e)
      End If

   End Sub

#End Region

#Region "Load methods - LoadTableVVVMMMM(), GetByPrimaryKey() and LoadDataVVVMMMM()"

   ''' <summary>
   ''' GetByPrimaryKey fills the detached row and sets RcdFound22; the row joins the table only when
   ''' the key was found.
   ''' </summary>
   Private Sub LoadTableTipproizvoda()
      GetByPrimaryKey()
      If RcdFound22 = 1 Then
         AddRowTipproizvoda()
      End If
   End Sub

   Private Sub LoadRowTipproizvoda()
      AddRowTipproizvoda()
   End Sub

   ''' <summary>
   ''' Gx_mode comes from the row state. For rows that are not Added, the original name version is
   ''' kept for the later concurrency check. For Added rows the current value is stored, and the
   ''' check does not run for inserts.
   ''' </summary>
   Private Sub ReadRowTipproizvoda()
      Gx_mode = Utils.Mode.FromRowState(rowTIPPROIZVODA.RowState)
      If rowTIPPROIZVODA.RowState <> DataRowState.Added Then
         m__TIPPROIZVODANAZIVOriginal = rowTIPPROIZVODA("TIPPROIZVODANAZIV", DataRowVersion.Original)
      Else
         m__TIPPROIZVODANAZIVOriginal = rowTIPPROIZVODA("TIPPROIZVODANAZIV")
      End If
      _Gxremove = (rowTIPPROIZVODA.RowState = DataRowState.Deleted)
      If _Gxremove Then
         rowTIPPROIZVODA = CType(Utils.DataSetUtil.CloneOriginalDataRow(rowTIPPROIZVODA), TIPPROIZVODADataSet.TIPPROIZVODARow)
      End If
   End Sub

   ''' <summary>
   ''' Looks up rowTIPPROIZVODA's key on a separate read-only connection and copies both columns
   ''' into the row when found, setting RcdFound22 to 1, or to 0 when not found. The parameter is
   ''' added only when the command has none, so a command that already carries its parameter is not
   ''' given a duplicate.
   ''' </summary>
   Private Sub GetByPrimaryKey()

      Dim dataReader As IDataReader
      Dim cmGxTIPPROIZVODASelect1 As ReadOnlyCommand

      Dim connGxTIPPROIZVODASelect1 As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
      cmGxTIPPROIZVODASelect1 = connGxTIPPROIZVODASelect1.GetCommand("SELECT [IDTIPPROIZVODA], [TIPPROIZVODANAZIV] FROM [TIPPROIZVODA] (NOLOCK) WHERE [IDTIPPROIZVODA] = @IDTIPPROIZVODA ", False)
      If cmGxTIPPROIZVODASelect1.IDbCommand.Parameters.Count = 0 Then
         cmGxTIPPROIZVODASelect1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDTIPPROIZVODA", SqlDbType.Int))
      End If
      cmGxTIPPROIZVODASelect1.SetParameter(0, rowTIPPROIZVODA("IDTIPPROIZVODA"))

      dataReader = cmGxTIPPROIZVODASelect1.FetchData()

      If cmGxTIPPROIZVODASelect1.HasMoreRows Then
         RcdFound22 = 1
         rowTIPPROIZVODA("IDTIPPROIZVODA") = dsDefault.Db.GetInt32(dataReader, 0)
         rowTIPPROIZVODA("TIPPROIZVODANAZIV") = dsDefault.Db.GetString(dataReader, 1)
         sMode22 = Gx_mode
         Gx_mode = StatementType.Select
         Gx_mode = sMode22
      Else
         RcdFound22 = 0
      End If
      dataReader.Close()
      dsDefault.CloseConnection(connGxTIPPROIZVODASelect1)
   End Sub

   ''' <summary>
   ''' Does nothing when Gx_mode is Insert. Otherwise it re-reads the row on the transaction's
   ''' connection with UPDLOCK, so the row stays locked until Commit or Rollback. A lock it cannot
   ''' take raises TIPPROIZVODADataLockedException. A missing row, or a name differing from the
   ''' original, raises TIPPROIZVODADataChangedException. Example: the row was loaded as "A" and
   ''' someone since saved "B", so "A" against "B" throws and Update rolls everything back.
   ''' </summary>
   Private Sub CheckOptimisticConcurrencyTipproizvoda()
      If Gx_mode <> StatementType.Insert Then
         Dim dataReader As IDataReader
         Dim cmGxTIPPROIZVODASelect2 As ReadWriteCommand
         cmGxTIPPROIZVODASelect2 = connDefault.GetCommand("SELECT [IDTIPPROIZVODA], [TIPPROIZVODANAZIV] FROM [TIPPROIZVODA] (UPDLOCK) WHERE [IDTIPPROIZVODA] = @IDTIPPROIZVODA ", False)
         If cmGxTIPPROIZVODASelect2.IDbCommand.Parameters.Count = 0 Then
            cmGxTIPPROIZVODASelect2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDTIPPROIZVODA", SqlDbType.Int))
         End If
         cmGxTIPPROIZVODASelect2.SetParameter(0, rowTIPPROIZVODA("IDTIPPROIZVODA"))
         dataReader = cmGxTIPPROIZVODASelect2.FetchData()
         If cmGxTIPPROIZVODASelect2.Locked Then
            dataReader.Close()
            Throw New TIPPROIZVODADataLockedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "TIPPROIZVODA"))
         End If
         If Not cmGxTIPPROIZVODASelect2.HasMoreRows OrElse Not Utils.StringUtil.ObjectStringEquals(m__TIPPROIZVODANAZIVOriginal, dsDefault.Db.GetString(dataReader, 1)) Then
            dataReader.Close()
            Throw New TIPPROIZVODADataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "TIPPROIZVODA"))
         End If
         dataReader.Close()
      End If
   End Sub

#End Region

#Region "EndLevel methods sub-routines"

   ''' <summary>
   ''' Order matters: the check, then the Updating event, then the INSERT, and the Updated event
   ''' only when no duplicate key was reported. The name parameter is NVarChar of length 100.
   ''' </summary>
   Private Sub InsertTipproizvoda()
      Dim cmTIPPROIZVODAInsert As ReadWriteCommand
      CheckOptimisticConcurrencyTipproizvoda()
      AfterConfirmTipproizvoda()
      cmTIPPROIZVODAInsert = connDefault.GetCommand("INSERT INTO [TIPPROIZVODA] ([IDTIPPROIZVODA], [TIPPROIZVODANAZIV]) VALUES (@IDTIPPROIZVODA, @TIPPROIZVODANAZIV)", False)
      If cmTIPPROIZVODAInsert.IDbCommand.Parameters.Count = 0 Then
         cmTIPPROIZVODAInsert.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDTIPPROIZVODA", SqlDbType.Int))
         cmTIPPROIZVODAInsert.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@TIPPROIZVODANAZIV", SqlDbType.NVarChar, 100))
      End If
      cmTIPPROIZVODAInsert.SetParameter(0, rowTIPPROIZVODA("IDTIPPROIZVODA"))
      cmTIPPROIZVODAInsert.SetParameter(1, rowTIPPROIZVODA("TIPPROIZVODANAZIV"))
      cmTIPPROIZVODAInsert.ExecuteStmt()
      If cmTIPPROIZVODAInsert.DupKey Then
         Throw New TIPPROIZVODADuplicateKeyException(resourceManager.GetString("noupdate"))
      End If

      OnTIPPROIZVODAUpdated(New TIPPROIZVODAEventArgs(rowTIPPROIZVODA, StatementType.Insert))

      EndLevelTipproizvoda()
   End Sub

   ''' <summary>
   ''' Changes only TIPPROIZVODANAZIV for the row's key; the key column itself is never updated.
   ''' </summary>
   Private Sub UpdateTipproizvoda()
      Dim cmTIPPROIZVODAUpdate As ReadWriteCommand

      CheckOptimisticConcurrencyTipproizvoda()
      AfterConfirmTipproizvoda()

      cmTIPPROIZVODAUpdate = connDefault.GetCommand("UPDATE [TIPPROIZVODA] SET [TIPPROIZVODANAZIV]=@TIPPROIZVODANAZIV  WHERE [IDTIPPROIZVODA] = @IDTIPPROIZVODA", False)
      If cmTIPPROIZVODAUpdate.IDbCommand.Parameters.Count = 0 Then
         cmTIPPROIZVODAUpdate.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@TIPPROIZVODANAZIV", SqlDbType.NVarChar, 100))
         cmTIPPROIZVODAUpdate.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDTIPPROIZVODA", SqlDbType.Int))
      End If
      cmTIPPROIZVODAUpdate.SetParameter(0, rowTIPPROIZVODA("TIPPROIZVODANAZIV"))
      cmTIPPROIZVODAUpdate.SetParameter(1, rowTIPPROIZVODA("IDTIPPROIZVODA"))
      cmTIPPROIZVODAUpdate.ExecuteStmt()

      OnTIPPROIZVODAUpdated(New TIPPROIZVODAEventArgs(rowTIPPROIZVODA, StatementType.Update))

      EndLevelTipproizvoda()
   End Sub

   ''' <summary>
   ''' Gx_mode is forced to Delete before the check, so the concurrency check runs and the Updating
   ''' event reports Delete whatever mode ReadRowTipproizvoda mapped.
   ''' </summary>
   Private Sub Delete()

      Dim cmTIPPROIZVODADelete As ReadWriteCommand
      Gx_mode = StatementType.Delete
      CheckOptimisticConcurrencyTipproizvoda()
      AfterConfirmTipproizvoda()
      cmTIPPROIZVODADelete = connDefault.GetCommand("DELETE FROM [TIPPROIZVODA]  WHERE [IDTIPPROIZVODA] = @IDTIPPROIZVODA", False)
      If cmTIPPROIZVODADelete.IDbCommand.Parameters.Count = 0 Then
         cmTIPPROIZVODADelete.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDTIPPROIZVODA", SqlDbType.Int))
      End If
      ' With ForeignKey in ErrorMask, a foreign-key failure is checked through ForeignKeyError,
      ' and CheckDeleteErrorsTipproizvoda then looks for referencing PROIZVOD rows.
      cmTIPPROIZVODADelete.ErrorMask = ErrorMask.ForeignKey
      cmTIPPROIZVODADelete.SetParameter(0, rowTIPPROIZVODA("IDTIPPROIZVODA"))
      cmTIPPROIZVODADelete.ExecuteStmt()
      If cmTIPPROIZVODADelete.ForeignKeyError Then
         CheckDeleteErrorsTipproizvoda()
      End If

      OnTIPPROIZVODAUpdated(New TIPPROIZVODAEventArgs(rowTIPPROIZVODA, StatementType.Delete))

      rowTIPPROIZVODA.Delete()

      sMode22 = Gx_mode
      Gx_mode = StatementType.Delete
      EndLevelTipproizvoda()
      Gx_mode = sMode22

   End Sub

   ''' <summary>
   ''' Queries PROIZVOD for rows whose IDTIPPROIZVODA matches the row being deleted, on its own
   ''' read-only connection outside the transaction. Any match throws PROIZVODInvalidDeleteException
   ''' after both the reader and the connection are closed. When nothing matches it returns and
   ''' Delete carries on.
   ''' </summary>
   Private Sub CheckDeleteErrorsTipproizvoda()

      Dim dataReader As IDataReader
      Dim cmGxTIPPROIZVODACheck8 As ReadOnlyCommand
      Dim connGxTIPPROIZVODACheck8 As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
      cmGxTIPPROIZVODACheck8 = connGxTIPPROIZVODACheck8.GetCommand("SELECT [IDPROIZVOD] FROM [PROIZVOD] (NOLOCK) WHERE [IDTIPPROIZVODA] = @IDTIPPROIZVODA ", False)
      If cmGxTIPPROIZVODACheck8.IDbCommand.Parameters.Count = 0 Then
         cmGxTIPPROIZVODACheck8.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDTIPPROIZVODA", SqlDbType.Int))
      End If
      cmGxTIPPROIZVODACheck8.SetParameter(0, rowTIPPROIZVODA("IDTIPPROIZVODA"))
      dataReader = cmGxTIPPROIZVODACheck8.FetchData()

      If cmGxTIPPROIZVODACheck8.HasMoreRows Then
         dataReader.Close()
         dsDefault.CloseConnection(connGxTIPPROIZVODACheck8)
         Throw New PROIZVODInvalidDeleteException(String.Format(resourceManager.GetString("del"), "PROIZVOD"))
      End If
      dataReader.Close()
      dsDefault.CloseConnection(connGxTIPPROIZVODACheck8)
   End Sub

   Private Sub EndLevelTipproizvoda()
      If Gx_mode <> StatementType.Insert Then
      End If
   End Sub

#End Region

#Region "Scan Next/Start/End methods"

   ''' <summary>
   ''' Builds one of three queries, all ordered by IDTIPPROIZVODA. Example: startRow 0 and maxRows
   ''' 10 gives TOP 10. startRow 20 and maxRows 10 excludes the first 20 ids through NOT IN and
   ''' takes the next 10, which are rows 21 to 30. A negative maxRows gives the whole table. The
   ''' first record is loaded into rowTIPPROIZVODA before returning.
   ''' </summary>
   Private Sub ScanStartTipproizvoda(ByVal startRow As Integer, ByVal maxRows As Integer)
      connTIPPROIZVODASelect4 = dsDefault.GetReadOnlyConnection()

      If maxRows >= 0 Then
         If startRow = 0 Then
            scmdbuf = "SELECT TOP " + maxRows.ToString() + "  [IDTIPPROIZVODA], [TIPPROIZVODANAZIV] FROM [TIPPROIZVODA] (NOLOCK) ORDER BY [IDTIPPROIZVODA]"
         Else
            scmdbuf = "SELECT [IDTIPPROIZVODA], [TIPPROIZVODANAZIV] FROM [TIPPROIZVODA] (NOLOCK) WHERE [IDTIPPROIZVODA] IN ( SELECT TOP " + maxRows.ToString() + " [IDTIPPROIZVODA]  FROM [TIPPROIZVODA] (NOLOCK) WHERE [IDTIPPROIZVODA] NOT IN ( SELECT TOP " + startRow.ToString() + " [IDTIPPROIZVODA]  FROM [TIPPROIZVODA] (NOLOCK) ORDER BY [IDTIPPROIZVODA]) ORDER BY [IDTIPPROIZVODA]) ORDER BY [IDTIPPROIZVODA]"
         End If
      Else
         scmdbuf = "SELECT [IDTIPPROIZVODA], [TIPPROIZVODANAZIV] FROM [TIPPROIZVODA] (NOLOCK) ORDER BY [IDTIPPROIZVODA] "
      End If
      cmTIPPROIZVODASelect4 = connTIPPROIZVODASelect4.GetCommand(scmdbuf, False)
      TIPPROIZVODASelect4 = cmTIPPROIZVODASelect4.FetchData()
      RcdFound22 = 0
      ScanLoadTipproizvoda()
   End Sub

   ''' <summary>
   ''' Advances the reader and stores whether a row was read in HasMoreRows, which
   ''' ScanLoadTipproizvoda then reads.
   ''' </summary>
   Private Sub ScanNextTipproizvoda()
      cmTIPPROIZVODASelect4.HasMoreRows = TIPPROIZVODASelect4.Read()
      RcdFound22 = 0
      ScanLoadTipproizvoda()
   End Sub

   ''' <summary>
   ''' Copies the reader's current record into rowTIPPROIZVODA and sets RcdFound22 to 1, or leaves
   ''' it at the 0 its callers set when the reader is exhausted.
   ''' </summary>
   Private Sub ScanLoadTipproizvoda()
      Gx_mode = StatementType.Select
      If cmTIPPROIZVODASelect4.HasMoreRows Then
         RcdFound22 = 1
         rowTIPPROIZVODA("IDTIPPROIZVODA") = dsDefault.Db.GetInt32(TIPPROIZVODASelect4, 0)
         rowTIPPROIZVODA("TIPPROIZVODANAZIV") = dsDefault.Db.GetString(TIPPROIZVODASelect4, 1)
      End If
   End Sub

   Private Sub ScanEndTipproizvoda()
      TIPPROIZVODASelect4.Close()
      dsDefault.CloseConnection(connTIPPROIZVODASelect4)
   End Sub

#End Region

#Region "AfterConfirm methods - Used as AfterTrn() event of the trn object"

   ''' <summary>
   ''' Raises Updating with the mode already set in Gx_mode, so callers must set Gx_mode before
   ''' calling this.
   ''' </summary>
   Private Sub AfterConfirmTipproizvoda()
      OnTIPPROIZVODAUpdating(New TIPPROIZVODAEventArgs(rowTIPPROIZVODA, Gx_mode))
   End Sub

#End Region

#Region "Load child sub-routines"

   Private Sub CreateNewRowTipproizvoda()
      rowTIPPROIZVODA = TIPPROIZVODASet.TIPPROIZVODA.NewTIPPROIZVODARow()
   End Sub

   ''' <summary>
   ''' A detached row must exist before ScanStartTipproizvoda, because the scan writes the first
   ''' record straight into rowTIPPROIZVODA.
   ''' </summary>
   Private Sub LoadChildTipproizvoda(ByVal startRow As Integer, ByVal maxRows As Integer)
      CreateNewRowTipproizvoda()
      ScanStartTipproizvoda(startRow, maxRows)
      LoadDataTipproizvoda(maxRows)
   End Sub

#End Region

#Region "LoadData sub-routines"

   ''' <summary>
   ''' BeginLoadData suspends notifications and constraint checks during the load, and EndLoadData
   ''' turns them back on. Each pass attaches the current row, makes a new detached row, and
   ''' advances the reader. lastRow counts attached rows, and the loop stops when it reaches
   ''' Lmaxrows. Example: with Lmaxrows 2, two rows are attached and the third pass exits. Lmaxrows
   ''' 0 exits before attaching anything. The last new row is never attached.
   ''' </summary>
   Private Sub LoadDataTipproizvoda(ByVal Lmaxrows As Integer)
      TIPPROIZVODASet.TIPPROIZVODA.BeginLoadData()
      Dim lastRow As Integer = 0
      If RcdFound22 <> 0 Then
         ' This reloads the record already read by ScanStartTipproizvoda into the same row, so the
         ' first record is not skipped.
         ScanLoadTipproizvoda()
         Do While RcdFound22 <> 0
            If lastRow = Lmaxrows Then
               Exit Do
            End If
            lastRow += 1
            LoadRowTipproizvoda()
            CreateNewRowTipproizvoda()
            ScanNextTipproizvoda()
         Loop
      End If
      ScanEndTipproizvoda()
      TIPPROIZVODASet.TIPPROIZVODA.EndLoadData()
   End Sub

   Private Sub AddRowTipproizvoda()
      TIPPROIZVODASet.TIPPROIZVODA.AddTIPPROIZVODARow(rowTIPPROIZVODA)
   End Sub

#End Region

#Region "Cleanup method"

   ''' <summary>
   ''' Disposes the DataStore; each public entry point creates a new one with InitializeMembers
   ''' before using it again.
   ''' </summary>
   Protected Sub Cleanup()
      dsDefault.Dispose()
   End Sub

#End Region

#Region "Initialize method - for initializations and variable declarations"

   ''' <summary>
   ''' Resets the found-flag, the delete flag, the stored original name and the command text, so
   ''' values from a previous call on this instance do not carry over.
   ''' </summary>
   Private Sub Initialize()
      resourceManager = Utils.ResourceManager.Instance
      RcdFound22 = 0
      _Gxremove = False
      m__TIPPROIZVODANAZIVOriginal = New Object()
      scmdbuf = ""
      ' With no transaction set, the adapter joins one stored in the thread's
      ' "_Vallevan_Transaction" slot, if any.
      If Transaction Is Nothing Then
         Transaction = CType(Thread.GetData(Thread.GetNamedDataSlot("_Vallevan_Transaction")), System.Data.IDbTransaction)
      End If
   End Sub

#End Region

#Region "DataStore instances and corresponding Connection & Command declarations & definitions"

   ''' <summary>
   ''' Recreated by InitializeMembers and disposed by Cleanup on every public call.
   ''' </summary>
   Private dsDefault As DataStore
   Private resourceManager As System.Resources.ResourceManager

   Private connTIPPROIZVODASelect1 As ReadOnlyConnection
   Private cmTIPPROIZVODASelect1 As ReadOnlyCommand
   Private TIPPROIZVODASelect1 As System.Data.IDataReader
   ''' <summary>
   ''' The transactional connection used by Update and by every insert, update, delete and
   ''' concurrency read during it.
   ''' </summary>
   Private connDefault As ReadWriteConnection
   Private connTIPPROIZVODASelect4 As ReadOnlyConnection
   Private cmTIPPROIZVODASelect4 As ReadOnlyCommand
   Private TIPPROIZVODASelect4 As System.Data.IDataReader
   ''' <summary>
   ''' Set by ReadRowTipproizvoda, Delete and ScanLoadTipproizvoda. It is read by the concurrency
   ''' check and by the Updating event arguments.
   ''' </summary>
   Private Gx_mode As System.Data.StatementType
   ''' <summary>
   ''' Holds Gx_mode while Delete temporarily sets it for EndLevelTipproizvoda, so it can be
   ''' restored afterwards.
   ''' </summary>
   Private sMode22 As System.Data.StatementType

#End Region

#Region "Protected and Private Variables"

   ''' <summary>
   ''' The name as it was when the row was loaded, compared against the locked database value in
   ''' CheckOptimisticConcurrencyTipproizvoda.
   ''' </summary>
   Private m__TIPPROIZVODANAZIVOriginal As Object
   ''' <summary>
   ''' 1 when the latest key lookup or scan step produced a record, 0 otherwise; fills and the scan
   ''' loop branch on it.
   ''' </summary>
   Private RcdFound22 As Int16
   ''' <summary>
   ''' Public and filled lazily by GetFillParameters; a non-Nothing first Value redirects
   ''' Fill(dataSet) to a single-key load.
   ''' </summary>
   Public fillDataParameters As System.Data.SqlClient.SqlParameter()
   Private scmdbuf As String
   ''' <summary>
   ''' True when the row being saved was Deleted, which sends Update to Delete instead of
   ''' UpdateTipproizvoda.
   ''' </summary>
   Private _Gxremove As Boolean
#End Region

#Region "Exception Classes"

   ''' <summary>
   ''' Thrown by Fill with a key when no record has that IDTIPPROIZVODA. The protected serialization
   ''' constructor lets it be rebuilt when it crosses a remoting or serialization boundary.
   ''' </summary>
   <Serializable()> _
   Public Class TIPPROIZVODANotFoundException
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

      Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
         MyBase.New(info, context)
      End Sub
   End Class

   ''' <summary>
   ''' Thrown when the UPDLOCK read in the concurrency check reports the row as locked.
   ''' </summary>
   <Serializable()> _
   Public Class TIPPROIZVODADataLockedException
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

      Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
         MyBase.New(info, context)
      End Sub
   End Class

   ''' <summary>
   ''' Thrown when the row has disappeared or its name no longer matches the value originally
   ''' loaded.
   ''' </summary>
   <Serializable()> _
   Public Class TIPPROIZVODADataChangedException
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

      Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
         MyBase.New(info, context)
      End Sub
   End Class

   ''' <summary>
   ''' Thrown when the INSERT reports a duplicate IDTIPPROIZVODA.
   ''' </summary>
   <Serializable()> _
   Public Class TIPPROIZVODADuplicateKeyException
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

      Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
         MyBase.New(info, context)
      End Sub
   End Class

   ''' <summary>
   ''' Thrown when a delete is refused because PROIZVOD rows still reference the TIPPROIZVODA key.
   ''' </summary>
   <Serializable()> _
   Public Class PROIZVODInvalidDeleteException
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

      Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
         MyBase.New(info, context)
      End Sub
   End Class

#End Region

End Class
