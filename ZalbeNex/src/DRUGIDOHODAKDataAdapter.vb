' Loads and saves DRUGIDOHODAK rows, and the rows of their three link tables DRUGIDOHODAK1,
' DRUGIDOHODAK2 and DRUGIDOHODAK3, between SQL Server and a typed DRUGIDOHODAKDataSet through the
' IDataAdapter contract. Each public entry point first calls InitializeMembers to build a fresh
' DataStore and reset the scan flags, then does its work, and finally calls Cleanup to dispose
' that store. The shared row, flag and mode fields therefore only hold meaning during a single
' call. Reads walk a parent cursor and, for each parent row, open one cursor per link table
' filtered by the parent key, copying joined lookup columns into each child row. Update runs in
' one transaction: each changed parent row is inserted, updated or deleted, and its matching
' changed link rows are handled after the parent statement, or before it on delete. Writes
' validate referenced lookup rows, re-read rows with UPDLOCK to check for concurrent changes, and
' raise an Updating event before and an Updated event after each step.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Globalization
Imports ValleVan.Data
Imports VgHelper

''' <summary>
''' Implements both the standard IDataAdapter and IDRUGIDOHODAKDataAdapter. Inheriting
''' MarshalByRefObject lets an instance be used by reference across application domain boundaries
''' instead of being copied.
''' </summary>
Public Class DRUGIDOHODAKDataAdapter
  Inherits MarshalByRefObject
  Implements IDataAdapter
  Implements IDRUGIDOHODAKDataAdapter

  ''' <summary>
  ''' Typed dataset the current call reads into or writes from. InitializeMembers replaces it with a
  ''' new empty set, and each public method then points it at the caller's set.
  ''' </summary>
  Public DRUGIDOHODAKSet As DRUGIDOHODAKDataSet
  ''' <summary>
  ''' Transaction handed to GetReadWriteConnection by Update. When it is left as Nothing, Initialize
  ''' fills it from a thread data slot.
  ''' </summary>
  Public daCurrentTransaction As IDbTransaction
  ''' <summary>
  ''' Current row of each link table during a load or save. The CreateNewRow methods, the ScanLoad
  ''' methods and the ProcessNestedLevel loops reassign these fields, and the ReadRow methods may
  ''' replace them with a clone of a deleted row.
  ''' </summary>
  Public rowDRUGIDOHODAK3 As DRUGIDOHODAKDataSet.DRUGIDOHODAK3Row
  Public rowDRUGIDOHODAK2 As DRUGIDOHODAKDataSet.DRUGIDOHODAK2Row
  Public rowDRUGIDOHODAK1 As DRUGIDOHODAKDataSet.DRUGIDOHODAK1Row
  ''' <summary>
  ''' Current parent row. CreateNewRowDrugidohodak1, 2 and 3 copy its IDDRUGIDOHODAK into new child
  ''' rows, so it must be set before any child load.
  ''' </summary>
  Public rowDRUGIDOHODAK As DRUGIDOHODAKDataSet.DRUGIDOHODAKRow
  ''' <summary>
  ''' Optional key parameters. When they are set, Fill(DRUGIDOHODAKDataSet) loads only the row whose
  ''' key is in the first parameter's Value, instead of the whole table.
  ''' </summary>
  Public fillDataParameters As SqlParameter()
  ''' <summary>
  ''' Found flags, 1 when the matching cursor or key lookup has a current row and 0 otherwise.
  ''' RcdFound61 belongs to the parent table, and 65, 69 and 70 belong to DRUGIDOHODAK1, 2 and 3.
  ''' The load loops run while their flag is nonzero.
  ''' </summary>
  Private RcdFound61 As Short
  Private RcdFound70 As Short
  Private RcdFound69 As Short
  Private RcdFound65 As Short
  ''' <summary>
  ''' SQL text built by ScanStartDrugidohodak, which changes with the paging arguments.
  ''' </summary>
  Private scmdbuf As String
  ''' <summary>
  ''' Set by the ReadRow methods when the current row was deleted. _Gxremove is for the parent, and
  ''' 19, 23 and 36 are for DRUGIDOHODAK1, 2 and 3. Update and the nested loops read these flags to
  ''' choose the delete path.
  ''' </summary>
  Private _Gxremove As Boolean
  Private _Gxremove36 As Boolean
  Private _Gxremove23 As Boolean
  Private _Gxremove19 As Boolean
  ''' <summary>
  ''' Data store created for each call in InitializeMembers and disposed in Cleanup. Every
  ''' connection in this class is obtained from it.
  ''' </summary>
  Private dsDefault As Vallevan.Data.DataStore
  Private resourceManager As System.Resources.ResourceManager
  ''' <summary>
  ''' Connection, command and reader fields for the cursors that stay open across several methods:
  ''' the count, the parent scan, and one scan per link table. The ScanEnd methods close them.
  ''' </summary>
  Private connDRUGIDOHODAKSelect1 As ReadOnlyConnection
  Private cmDRUGIDOHODAKSelect1 As ReadOnlyCommand
  Private DRUGIDOHODAKSelect1 As IDataReader
  ''' <summary>
  ''' Read-write connection used by every statement inside the Update transaction, including the
  ''' UPDLOCK concurrency reads.
  ''' </summary>
  Private connDefault As ReadWriteConnection
  Private connDRUGIDOHODAK3Select2 As ReadOnlyConnection
  Private cmDRUGIDOHODAK3Select2 As ReadOnlyCommand
  Private DRUGIDOHODAK3Select2 As IDataReader
  Private connDRUGIDOHODAK2Select2 As ReadOnlyConnection
  Private cmDRUGIDOHODAK2Select2 As ReadOnlyCommand
  Private DRUGIDOHODAK2Select2 As IDataReader
  Private connDRUGIDOHODAK1Select2 As ReadOnlyConnection
  Private cmDRUGIDOHODAK1Select2 As ReadOnlyCommand
  Private DRUGIDOHODAK1Select2 As IDataReader
  Private connDRUGIDOHODAKSelect4 As ReadOnlyConnection
  Private cmDRUGIDOHODAKSelect4 As ReadOnlyCommand
  Private DRUGIDOHODAKSelect4 As IDataReader
  ''' <summary>
  ''' Statement type of the row being processed. It is passed in the event arguments and tested by
  ''' the concurrency checks, which do nothing when it is Insert.
  ''' </summary>
  Private Gx_mode As StatementType
  ''' <summary>
  ''' Save slots that let a method restore Gx_mode after changing it temporarily.
  ''' </summary>
  Private sMode70 As StatementType
  Private sMode69 As StatementType
  Private sMode65 As StatementType
  Private sMode61 As StatementType
  ''' <summary>
  ''' Parent column values as last read from the database. ReadRowDrugidohodak captures them, and
  ''' CheckOptimisticConcurrencyDrugidohodak compares them against a locked re-read of the row.
  ''' </summary>
  Private m__NAZIVDRUGIDOHODAKOriginal As Object
  Private m__KOLONAIDDOBRASCAOriginal As Object
  Private m__STOPAPDVAOriginal As Object

#Region "Public/Protected Members"

  ''' <summary>
  ''' Does no setup. Every public method calls InitializeMembers itself, so one instance can serve
  ''' several calls one after another.
  ''' </summary>
  Public Sub New()
    MyBase.New()
  End Sub

  ''' <summary>
  ''' Builds the state for one call: an empty typed set, reset flags and originals, and a new
  ''' DataStore on the configured connection string. A new store is needed each time because Cleanup
  ''' disposes the previous one.
  ''' </summary>
  Private Sub InitializeMembers()
    DRUGIDOHODAKSet = New DRUGIDOHODAKDataSet
    Initialize()
    dsDefault = New ValleVan.Data.DataStore(New SqlServerHandler, Configuration.ConnectionString)
  End Sub

  ''' <summary>
  ''' Explicit transaction for Update. Setting it before a call overrides the thread-slot fallback
  ''' in Initialize, because that fallback applies only while the property is Nothing.
  ''' </summary>
  Public Property Transaction() As IDbTransaction Implements IDRUGIDOHODAKDataAdapter.Transaction
    Get
      Return daCurrentTransaction
    End Get
    Set(ByVal Value As IDbTransaction)
      daCurrentTransaction = Value
    End Set
  End Property

  ''' <summary>
  ''' Always returns Passthrough, and the setter discards its value.
  ''' </summary>
  Public Property MissingMappingAction() As MissingMappingAction Implements System.Data.IDataAdapter.MissingMappingAction, IDRUGIDOHODAKDataAdapter.MissingMappingAction
    Get
      Return System.Data.MissingMappingAction.Passthrough
    End Get
    Set(ByVal Value As MissingMappingAction)
    End Set
  End Property

  ''' <summary>
  ''' Always returns Ignore, and the setter discards its value. No fill path in this class reads
  ''' either this setting or MissingMappingAction.
  ''' </summary>
  Public Property MissingSchemaAction() As MissingSchemaAction Implements System.Data.IDataAdapter.MissingSchemaAction, IDRUGIDOHODAKDataAdapter.MissingSchemaAction
    Get
      Return System.Data.MissingSchemaAction.Ignore
    End Get
    Set(ByVal Value As MissingSchemaAction)
    End Set
  End Property

  ''' <summary>
  ''' A new empty collection is created on each get, so entries added through it are not kept
  ''' between calls.
  ''' </summary>
  Public ReadOnly Property TableMappings() As ITableMappingCollection Implements System.Data.IDataAdapter.TableMappings, IDRUGIDOHODAKDataAdapter.TableMappings
    Get
      Dim tbMappings As New Common.DataTableMappingCollection
      Return tbMappings
    End Get
  End Property

  'ADONET 1.1
  Overridable Function FillSchema(ByVal dataSet As DataSet, ByVal schemaType As SchemaType) As DataTable() Implements System.Data.IDataAdapter.FillSchema
    ' Returns the tables already present in dataSet without reading any schema from the database,
    ' and schemaType is not used. An empty dataset gives a zero-length array, because the upper
    ' bound is Count - 1, which is -1.
    Dim schemaTables(dataSet.Tables.Count - 1) As DataTable
    dataSet.Tables.CopyTo(schemaTables, 0)
    Return schemaTables
  End Function

  'ADONET 1.1
  Overloads Overridable Function Fill(ByVal dataSet As DRUGIDOHODAKDataSet, ByVal dataRecord As IDataRecord) As Integer
    ' Reads the key from the record's IDDRUGIDOHODAK column and passes it to the key overload,
    ' which throws when no row has that key. CInt throws if the column holds DBNull.
    Return Fill(dataSet, CInt(dataRecord("IDDRUGIDOHODAK")))
  End Function

  'ADONET 1.1
  Overloads Overridable Function Fill(ByVal dataSet As DRUGIDOHODAKDataSet, ByVal dataRecord As DataRow) As Integer
    ' Same as the IDataRecord overload, but takes its key from a DataRow.
    Return Fill(dataSet, CInt(dataRecord("IDDRUGIDOHODAK")))
  End Function

  ''' <summary>
  ''' Loads one parent row by key, plus all of its link rows, into dataSet and returns whether the
  ''' parent was found. A key that matches nothing adds no row and returns False. RcdFound61 is read
  ''' after Cleanup, which only disposes the store and leaves the flag intact.
  ''' </summary>
  Overloads Overridable Function FillByIDDRUGIDOHODAK(ByVal dataSet As DRUGIDOHODAKDataSet, ByVal iDDRUGIDOHODAK As Integer) As Boolean
    InitializeMembers()
    DRUGIDOHODAKSet = dataSet
    ' The new row carries only the key, so GetByPrimaryKey can use it as its parameter. It is
    ' added to the table only when the lookup succeeds.
    rowDRUGIDOHODAK = DRUGIDOHODAKSet.DRUGIDOHODAK.NewDRUGIDOHODAKRow
    rowDRUGIDOHODAK.IDDRUGIDOHODAK = iDDRUGIDOHODAK
    Try
      LoadTableDrugidohodak()
      ' Marks the loaded rows Unchanged, so a later Update does not treat them as inserts.
      dataSet.AcceptChanges()
    Finally
      Cleanup()
    End Try
    If RcdFound61 = 0 Then
      Return False
    End If
    Return True
  End Function

  ''' <summary>
  ''' When the key has no row, throws DRUGIDOHODAKNotFoundException with the "inex" resource text
  ''' formatted with the table name. Otherwise returns 0, not a row count.
  ''' </summary>
  Overloads Overridable Function Fill(ByVal dataSet As DRUGIDOHODAKDataSet, ByVal iDDRUGIDOHODAK As Integer) As Integer
    If Not FillByIDDRUGIDOHODAK(dataSet, iDDRUGIDOHODAK) Then
      Throw New DRUGIDOHODAKNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "DRUGIDOHODAK"))
    Else
      Return 0
    End If
  End Function

  Overloads Overridable Function Fill(ByVal dataSet As DRUGIDOHODAKDataSet) As Integer
    ' fillDataParameters(0).Value must hold a value whose text parses as an Integer, normally set
    ' through the array from GetFillParameters. For example, Value 42 loads key 42, or throws
    ' DRUGIDOHODAKNotFoundException if no such row exists.
    If Not (fillDataParameters Is Nothing) Then
      Fill(dataSet, Integer.Parse(fillDataParameters(0).Value.ToString))
    Else
      Try
        InitializeMembers()
        DRUGIDOHODAKSet = dataSet
        ' startRow 0 with maxRows -1 selects the whole table with no paging clause. The -1 also
        ' means the count check in the load loop never stops it.
        LoadChildDrugidohodak(0, -1)
        dataSet.AcceptChanges()
      Finally
        Cleanup()
      End Try
    End If
    Return 0
  End Function

  ''' <summary>
  ''' Standard IDataAdapter entry point. A typed set is filled directly. Any other DataSet gets a
  ''' fresh typed set, which is filled and then merged into it, so the caller's tables receive the
  ''' schema and rows through Merge. A Nothing argument takes the second branch and fails at Merge
  ''' after the full load.
  ''' </summary>
  Overloads Overridable Function Fill(ByVal dataSet As DataSet) As Integer Implements System.Data.IDataAdapter.Fill, IDRUGIDOHODAKDataAdapter.Fill
    DRUGIDOHODAKSet = TryCast(dataSet, DRUGIDOHODAKDataSet)
    If (Not (DRUGIDOHODAKSet) Is Nothing) Then
      Return Fill(DRUGIDOHODAKSet)
    Else
      DRUGIDOHODAKSet = New DRUGIDOHODAKDataSet
      Fill(DRUGIDOHODAKSet)
      dataSet.Merge(DRUGIDOHODAKSet)
      Return 0
    End If
  End Function

  ''' <summary>
  ''' Loads at most maxRows parent rows, starting after the first startRow rows in key order, each
  ''' with its link rows. For example, startRow 20 and maxRows 10 load the 21st to 30th keys. A
  ''' negative maxRows ignores startRow and loads every row. Always returns 0.
  ''' </summary>
  Overloads Overridable Function FillPage(ByVal dataSet As DRUGIDOHODAKDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
    InitializeMembers()
    DRUGIDOHODAKSet = dataSet
    Try
      LoadChildDrugidohodak(startRow, maxRows)
      dataSet.AcceptChanges()
    Finally
      Cleanup()
    End Try
    Return 0
  End Function


  ''' <summary>
  ''' Returns the total number of DRUGIDOHODAK rows. The count is read under NOLOCK, so it can
  ''' include uncommitted rows of other transactions.
  ''' </summary>
  Overridable Function GetRecordCount() As Integer
    InitializeMembers()
    Try
      Return GetInternalRecordCount()
    Finally
      ' Closes the count connection again, in case GetInternalRecordCount threw before reaching
      ' its own close.
      dsDefault.CloseConnection(connDRUGIDOHODAKSelect1)
      Cleanup()
    End Try
  End Function

  Private Function GetInternalRecordCount() As Integer
    connDRUGIDOHODAKSelect1 = dsDefault.GetReadOnlyConnection()
    ' COUNT(*) returns a single row, which is read at column 0 immediately after FetchData. A
    ' DBNull there is turned into 0.
    cmDRUGIDOHODAKSelect1 = connDRUGIDOHODAKSelect1.GetCommand("SELECT COUNT(*) FROM [DRUGIDOHODAK] (NOLOCK) ", False)
    DRUGIDOHODAKSelect1 = cmDRUGIDOHODAKSelect1.FetchData()
    Dim recordCount As Integer
    If DRUGIDOHODAKSelect1.IsDBNull(0) Then
      recordCount = 0
    Else
      recordCount = DRUGIDOHODAKSelect1.GetInt32(0)
    End If
    DRUGIDOHODAKSelect1.Close()
    dsDefault.CloseConnection(connDRUGIDOHODAKSelect1)
    Return recordCount
  End Function

  ''' <summary>
  ''' Creates the single Int parameter on the first call and returns the same array on later calls.
  ''' Assigning its Value turns later Fill(DRUGIDOHODAKDataSet) calls into single-key loads.
  ''' </summary>
  Overridable Function GetFillParameters() As IDataParameter() Implements System.Data.IDataAdapter.GetFillParameters
    If fillDataParameters Is Nothing Then
      fillDataParameters = New SqlParameter(0) {New SqlParameter("IDDRUGIDOHODAK", SqlDbType.Int)}
    End If
    Return fillDataParameters
  End Function

  ''' <summary>
  ''' Saves every changed parent row, and the link rows reached through it, in one transaction, and
  ''' returns 0. On any exception the transaction is rolled back, the exception is rethrown, and the
  ''' dataset's row states stay as they were. On success, AcceptChanges clears them.
  ''' </summary>
  Overloads Overridable Function Update(ByVal dataSet As DataSet) As Integer Implements System.Data.IDataAdapter.Update, IDRUGIDOHODAKDataAdapter.Update
    InitializeMembers()
    ' The connection is obtained with the transaction from the Transaction property or the thread
    ' slot, and BeginTransaction is called on it below.
    connDefault = dsDefault.GetReadWriteConnection(daCurrentTransaction)
    ' CType returns Nothing only for a Nothing argument. A DataSet of another type makes CType
    ' throw InvalidCastException before the check below runs.
    DRUGIDOHODAKSet = CType(dataSet, DRUGIDOHODAKDataSet)
    If DRUGIDOHODAKSet Is Nothing Then
      Cleanup()
      Throw New ArgumentException(resourceManager.GetString("nulldset"))
    Else
      Try
        connDefault.BeginTransaction()
        ' The loop variable is the shared field rowDRUGIDOHODAK, so every helper called inside
        ' works on the current parent row. Link-row changes are written only through a parent row
        ' that has itself changed.
        For Each rowDRUGIDOHODAK In DRUGIDOHODAKSet.DRUGIDOHODAK
          If Vallevan.Data.Helpers.IsRowChanged(rowDRUGIDOHODAK) Then
            ' Must run before the path is chosen: it records the original values for the
            ' concurrency check and swaps a deleted row for a readable clone.
            ReadRowDrugidohodak()
            ' RowState is tested on the row that ReadRowDrugidohodak may have replaced. A deleted
            ' row reaches Delete through the _Gxremove flag.
            If rowDRUGIDOHODAK.RowState = DataRowState.Added Then
              InsertDrugidohodak()
            ElseIf _Gxremove Then
              Delete()
            Else
              UpdateDrugidohodak()
            End If
          End If
        Next

        connDefault.Commit()
        ' Runs only after Commit succeeded, so row states are reset only when the database changes
        ' were committed. Rows marked deleted are then removed from their tables.
        dataSet.AcceptChanges()
      Catch e As Exception
        ' Undoes every statement of this save, including link-row writes made for earlier parent
        ' rows in the loop.
        connDefault.Rollback()
        Throw e
      Finally
        Cleanup()
      End Try
    End If
    Return 0
  End Function

#End Region


#Region "DRUGIDOHODAK3"

  ''' <summary>
  ''' Adds the current DRUGIDOHODAK3 row, already filled by ScanLoadDrugidohodak3, to its table.
  ''' </summary>
  Private Sub LoadRowDrugidohodak3()
    AddRowDrugidohodak3()
  End Sub

  ''' <summary>
  ''' Sets Gx_mode from the row state. For a deleted row, it replaces rowDRUGIDOHODAK3 with a clone
  ''' of the original values, because the current values of a deleted DataRow cannot be read.
  ''' </summary>
  Private Sub ReadRowDrugidohodak3()
    Gx_mode = Vallevan.Utils.Mode.FromRowState(rowDRUGIDOHODAK3.RowState)

    If rowDRUGIDOHODAK3.RowState = DataRowState.Added Then
    End If

    _Gxremove36 = (rowDRUGIDOHODAK3.RowState = DataRowState.Deleted)

    If _Gxremove36 Then
      rowDRUGIDOHODAK3 = Vallevan.Utils.DataSetUtil.CloneOriginalDataRow(rowDRUGIDOHODAK3)
    End If
  End Sub

  ''' <summary>
  ''' Checks that IDDOPRINOS names an existing DOPRINOS row, throwing
  ''' DOPRINOSForeignKeyNotFoundException if it does not, and copies that row's columns into the
  ''' link row. When IDVRSTADOPRINOS is then set, it checks VRSTADOPRINOS the same way. Otherwise it
  ''' sets NAZIVVRSTADOPRINOS to an empty string. Each lookup opens and closes its own read-only
  ''' connection.
  ''' </summary>
  Private Sub CheckExtendedTableDrugidohodak3()
    Dim connDRUGIDOHODAK3 As ReadOnlyConnection = dsDefault.GetReadOnlyConnection
    Dim cmDRUGIDOHODAK3 As ReadOnlyCommand = connDRUGIDOHODAK3.GetCommand("SELECT [NAZIVDOPRINOS], [MODOPRINOS], [PODOPRINOS], [MZDOPRINOS], [PZDOPRINOS], [PRIMATELJDOPRINOS1], [PRIMATELJDOPRINOS2], [SIFRAOPISAPLACANJADOPRINOS], [OPISPLACANJADOPRINOS], [VBDIDOPRINOS], [ZRNDOPRINOS], [MINDOPRINOS], [MAXDOPRINOS], [STOPA], [IDVRSTADOPRINOS] FROM [DOPRINOS] (NOLOCK) WHERE [IDDOPRINOS] = @IDDOPRINOS ", False)
    If cmDRUGIDOHODAK3.IDbCommand.Parameters.Count = 0 Then
      cmDRUGIDOHODAK3.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDDOPRINOS", SqlDbType.Int))
    End If
    cmDRUGIDOHODAK3.SetParameter(0, rowDRUGIDOHODAK3("IDDOPRINOS"))
    Dim DRUGIDOHODAK3 As IDataReader = cmDRUGIDOHODAK3.FetchData()
    ' The reader and connection are closed before throwing, so a failed check does not leave them
    ' open.
    If Not cmDRUGIDOHODAK3.HasMoreRows Then
      DRUGIDOHODAK3.Close()
      dsDefault.CloseConnection(connDRUGIDOHODAK3)
      Throw New DOPRINOSForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "DOPRINOS"))
    End If
    ' Column indexes follow the SELECT list: 0 to 10 are strings, 11 to 13 are decimals, and 14 is
    ' the VRSTADOPRINOS key used by the second lookup.
    rowDRUGIDOHODAK3("NAZIVDOPRINOS") = dsDefault.Db.GetString(DRUGIDOHODAK3, 0)
    rowDRUGIDOHODAK3("MODOPRINOS") = dsDefault.Db.GetString(DRUGIDOHODAK3, 1)
    rowDRUGIDOHODAK3("PODOPRINOS") = dsDefault.Db.GetString(DRUGIDOHODAK3, 2)
    rowDRUGIDOHODAK3("MZDOPRINOS") = dsDefault.Db.GetString(DRUGIDOHODAK3, 3)
    rowDRUGIDOHODAK3("PZDOPRINOS") = dsDefault.Db.GetString(DRUGIDOHODAK3, 4)
    rowDRUGIDOHODAK3("PRIMATELJDOPRINOS1") = dsDefault.Db.GetString(DRUGIDOHODAK3, 5)
    rowDRUGIDOHODAK3("PRIMATELJDOPRINOS2") = dsDefault.Db.GetString(DRUGIDOHODAK3, 6)
    rowDRUGIDOHODAK3("SIFRAOPISAPLACANJADOPRINOS") = dsDefault.Db.GetString(DRUGIDOHODAK3, 7)
    rowDRUGIDOHODAK3("OPISPLACANJADOPRINOS") = dsDefault.Db.GetString(DRUGIDOHODAK3, 8)
    rowDRUGIDOHODAK3("VBDIDOPRINOS") = dsDefault.Db.GetString(DRUGIDOHODAK3, 9)
    rowDRUGIDOHODAK3("ZRNDOPRINOS") = dsDefault.Db.GetString(DRUGIDOHODAK3, 10)
    rowDRUGIDOHODAK3("MINDOPRINOS") = dsDefault.Db.GetDecimal(DRUGIDOHODAK3, 11)
    rowDRUGIDOHODAK3("MAXDOPRINOS") = dsDefault.Db.GetDecimal(DRUGIDOHODAK3, 12)
    rowDRUGIDOHODAK3("STOPA") = dsDefault.Db.GetDecimal(DRUGIDOHODAK3, 13)
    rowDRUGIDOHODAK3("IDVRSTADOPRINOS") = dsDefault.Db.GetInt32(DRUGIDOHODAK3, 14)
    DRUGIDOHODAK3.Close()
    dsDefault.CloseConnection(connDRUGIDOHODAK3)

    ' Tests IDVRSTADOPRINOS as it was just copied from DOPRINOS, so the second lookup depends on
    ' the result of the first.
    If Not rowDRUGIDOHODAK3.IsIDVRSTADOPRINOSNull Then
      Dim connVRSTADOPRINOS As ReadOnlyConnection = dsDefault.GetReadOnlyConnection
      Dim cmVRSTADOPRINOS As ReadOnlyCommand = connVRSTADOPRINOS.GetCommand("SELECT [NAZIVVRSTADOPRINOS] FROM [VRSTADOPRINOS] (NOLOCK) WHERE [IDVRSTADOPRINOS] = @IDVRSTADOPRINOS ", False)
      If cmVRSTADOPRINOS.IDbCommand.Parameters.Count = 0 Then
        cmVRSTADOPRINOS.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDVRSTADOPRINOS", SqlDbType.Int))
      End If
      cmVRSTADOPRINOS.SetParameter(0, rowDRUGIDOHODAK3("IDVRSTADOPRINOS"))
      Dim VRSTADOPRINOS As IDataReader = cmVRSTADOPRINOS.FetchData()
      If Not cmVRSTADOPRINOS.HasMoreRows Then
        VRSTADOPRINOS.Close()
        dsDefault.CloseConnection(connVRSTADOPRINOS)
        Throw New VRSTADOPRINOSForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "VRSTADOPRINOS"))
      End If
      rowDRUGIDOHODAK3("NAZIVVRSTADOPRINOS") = dsDefault.Db.GetString(VRSTADOPRINOS, 0)
      VRSTADOPRINOS.Close()
      dsDefault.CloseConnection(connVRSTADOPRINOS)
    Else
      rowDRUGIDOHODAK3("NAZIVVRSTADOPRINOS") = ""
    End If
  End Sub

  ''' <summary>
  ''' Skipped for Insert. Otherwise it re-reads the link row with UPDLOCK on the Update connection,
  ''' so the row stays locked until commit or rollback. If the command reports Locked, it throws
  ''' DRUGIDOHODAK3DataLockedException. If no row comes back, it throws
  ''' DRUGIDOHODAK3DataChangedException. Only the two key columns are selected, so checking that the
  ''' row exists is the whole test.
  ''' </summary>
  Private Sub CheckOptimisticConcurrencyDrugidohodak3()
    If Not (Gx_mode = StatementType.Insert) Then
      Dim cmDRUGIDOHODAK3 As ReadWriteCommand = connDefault.GetCommand("SELECT [IDDRUGIDOHODAK], [IDDOPRINOS] FROM [DRUGIDOHODAK3] (UPDLOCK) WHERE [IDDRUGIDOHODAK] = @IDDRUGIDOHODAK AND [IDDOPRINOS] = @IDDOPRINOS ", False)
      If cmDRUGIDOHODAK3.IDbCommand.Parameters.Count = 0 Then
        cmDRUGIDOHODAK3.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDDRUGIDOHODAK", SqlDbType.Int))
        cmDRUGIDOHODAK3.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDDOPRINOS", SqlDbType.Int))
      End If
      cmDRUGIDOHODAK3.SetParameter(0, rowDRUGIDOHODAK3("IDDRUGIDOHODAK"))
      cmDRUGIDOHODAK3.SetParameter(1, rowDRUGIDOHODAK3("IDDOPRINOS"))
      Dim DRUGIDOHODAK3 As IDataReader = cmDRUGIDOHODAK3.FetchData()
      If cmDRUGIDOHODAK3.Locked Then
        DRUGIDOHODAK3.Close()
        Throw New DRUGIDOHODAK3DataLockedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "DRUGIDOHODAK3"))
      Else
        If Not cmDRUGIDOHODAK3.HasMoreRows Then
          DRUGIDOHODAK3.Close()
          Throw New DRUGIDOHODAK3DataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "DRUGIDOHODAK3"))
        End If
      End If
      DRUGIDOHODAK3.Close()
    End If
  End Sub

  ''' <summary>
  ''' Steps run in this order: lookup validation, concurrency check (a no-op for Insert), Updating
  ''' event, INSERT, Updated event. If the command reports a duplicate key, it throws
  ''' DRUGIDOHODAK3DuplicateKeyException with the "noupdate" resource text.
  ''' </summary>
  Private Sub InsertDrugidohodak3()
    CheckExtendedTableDrugidohodak3()
    CheckOptimisticConcurrencyDrugidohodak3()
    AfterConfirmDrugidohodak3()

    Dim cmDefault As ReadWriteCommand = connDefault.GetCommand("INSERT INTO [DRUGIDOHODAK3] ([IDDRUGIDOHODAK], [IDDOPRINOS]) VALUES (@IDDRUGIDOHODAK, @IDDOPRINOS)", False)
    If cmDefault.IDbCommand.Parameters.Count = 0 Then
      cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDDRUGIDOHODAK", SqlDbType.Int))
      cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDDOPRINOS", SqlDbType.Int))
    End If
    cmDefault.SetParameter(0, rowDRUGIDOHODAK3("IDDRUGIDOHODAK"))
    cmDefault.SetParameter(1, rowDRUGIDOHODAK3("IDDOPRINOS"))
    cmDefault.ExecuteStmt()
    If cmDefault.DupKey Then
      Throw New DRUGIDOHODAK3DuplicateKeyException(resourceManager.GetString("noupdate"))
    End If
    OnDRUGIDOHODAK3Updated(New DRUGIDOHODAK3EventArgs(rowDRUGIDOHODAK3, StatementType.Insert))
    EndLevelDrugidohodak3()
  End Sub

  ''' <summary>
  ''' Runs the same checks and events as an insert but executes no statement, because this class
  ''' writes only the two key columns of DRUGIDOHODAK3.
  ''' </summary>
  Private Sub UpdateDrugidohodak3()
    CheckExtendedTableDrugidohodak3()

    CheckOptimisticConcurrencyDrugidohodak3()

    AfterConfirmDrugidohodak3()

    OnDRUGIDOHODAK3Updated(New DRUGIDOHODAK3EventArgs(rowDRUGIDOHODAK3, StatementType.Update))
    EndLevelDrugidohodak3()
  End Sub

  ''' <summary>
  ''' Steps run in this order: lock check, lookup refresh that tolerates missing rows, Updating
  ''' event, DELETE, Updated event, and finally marking the row deleted in the dataset. The refresh
  ''' means the row passed to the events carries current lookup columns.
  ''' </summary>
  Private Sub DeleteDrugidohodak3()
    Gx_mode = StatementType.Delete
    CheckOptimisticConcurrencyDrugidohodak3()
    OnDeleteControlsDrugidohodak3()
    AfterConfirmDrugidohodak3()

    Dim cmDefault As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [DRUGIDOHODAK3]  WHERE [IDDRUGIDOHODAK] = @IDDRUGIDOHODAK AND [IDDOPRINOS] = @IDDOPRINOS", False)
    If cmDefault.IDbCommand.Parameters.Count = 0 Then
      cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDDRUGIDOHODAK", SqlDbType.Int))
      cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDDOPRINOS", SqlDbType.Int))
    End If
    cmDefault.ErrorMask = Vallevan.Data.ErrorMask.DupKey
    cmDefault.SetParameter(0, rowDRUGIDOHODAK3("IDDRUGIDOHODAK"))
    cmDefault.SetParameter(1, rowDRUGIDOHODAK3("IDDOPRINOS"))
    cmDefault.ExecuteStmt()
    OnDRUGIDOHODAK3Updated(New DRUGIDOHODAK3EventArgs(rowDRUGIDOHODAK3, StatementType.Delete))
    ' Deletes the row that the field now holds, which for a removed row is the object returned by
    ' CloneOriginalDataRow in ReadRowDrugidohodak3.
    rowDRUGIDOHODAK3.Delete()
    ' Gx_mode is saved and restored around EndLevelDrugidohodak3, so the caller's mode survives.
    sMode70 = Gx_mode
    Gx_mode = StatementType.Delete
    EndLevelDrugidohodak3()
    Gx_mode = sMode70
  End Sub

  ''' <summary>
  ''' Works like CheckExtendedTableDrugidohodak3, except that a missing DOPRINOS or VRSTADOPRINOS
  ''' row is ignored and the old values stay. A delete therefore still proceeds when a lookup row is
  ''' gone.
  ''' </summary>
  Private Sub OnDeleteControlsDrugidohodak3()
    ' Load foreign key rows.
    Dim connDRUGIDOHODAK3 As ReadOnlyConnection = dsDefault.GetReadOnlyConnection
    Dim cmDRUGIDOHODAK3 As ReadOnlyCommand = connDRUGIDOHODAK3.GetCommand("SELECT [NAZIVDOPRINOS], [MODOPRINOS], [PODOPRINOS], [MZDOPRINOS], [PZDOPRINOS], [PRIMATELJDOPRINOS1], [PRIMATELJDOPRINOS2], [SIFRAOPISAPLACANJADOPRINOS], [OPISPLACANJADOPRINOS], [VBDIDOPRINOS], [ZRNDOPRINOS], [MINDOPRINOS], [MAXDOPRINOS], [STOPA], [IDVRSTADOPRINOS] FROM [DOPRINOS] (NOLOCK) WHERE [IDDOPRINOS] = @IDDOPRINOS ", False)
    If cmDRUGIDOHODAK3.IDbCommand.Parameters.Count = 0 Then
      cmDRUGIDOHODAK3.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDDOPRINOS", SqlDbType.Int))
    End If
    cmDRUGIDOHODAK3.SetParameter(0, rowDRUGIDOHODAK3("IDDOPRINOS"))
    Dim DRUGIDOHODAK3 As IDataReader = cmDRUGIDOHODAK3.FetchData()
    If cmDRUGIDOHODAK3.HasMoreRows Then
      rowDRUGIDOHODAK3("NAZIVDOPRINOS") = dsDefault.Db.GetString(DRUGIDOHODAK3, 0)
      rowDRUGIDOHODAK3("MODOPRINOS") = dsDefault.Db.GetString(DRUGIDOHODAK3, 1)
      rowDRUGIDOHODAK3("PODOPRINOS") = dsDefault.Db.GetString(DRUGIDOHODAK3, 2)
      rowDRUGIDOHODAK3("MZDOPRINOS") = dsDefault.Db.GetString(DRUGIDOHODAK3, 3)
      rowDRUGIDOHODAK3("PZDOPRINOS") = dsDefault.Db.GetString(DRUGIDOHODAK3, 4)
      rowDRUGIDOHODAK3("PRIMATELJDOPRINOS1") = dsDefault.Db.GetString(DRUGIDOHODAK3, 5)
      rowDRUGIDOHODAK3("PRIMATELJDOPRINOS2") = dsDefault.Db.GetString(DRUGIDOHODAK3, 6)
      rowDRUGIDOHODAK3("SIFRAOPISAPLACANJADOPRINOS") = dsDefault.Db.GetString(DRUGIDOHODAK3, 7)
      rowDRUGIDOHODAK3("OPISPLACANJADOPRINOS") = dsDefault.Db.GetString(DRUGIDOHODAK3, 8)
      rowDRUGIDOHODAK3("VBDIDOPRINOS") = dsDefault.Db.GetString(DRUGIDOHODAK3, 9)
      rowDRUGIDOHODAK3("ZRNDOPRINOS") = dsDefault.Db.GetString(DRUGIDOHODAK3, 10)
      rowDRUGIDOHODAK3("MINDOPRINOS") = dsDefault.Db.GetDecimal(DRUGIDOHODAK3, 11)
      rowDRUGIDOHODAK3("MAXDOPRINOS") = dsDefault.Db.GetDecimal(DRUGIDOHODAK3, 12)
      rowDRUGIDOHODAK3("STOPA") = dsDefault.Db.GetDecimal(DRUGIDOHODAK3, 13)
      rowDRUGIDOHODAK3("IDVRSTADOPRINOS") = dsDefault.Db.GetInt32(DRUGIDOHODAK3, 14)
    End If
    DRUGIDOHODAK3.Close()
    dsDefault.CloseConnection(connDRUGIDOHODAK3)

    If Not rowDRUGIDOHODAK3.IsIDVRSTADOPRINOSNull Then
      Dim connVRSTADOPRINOS As ReadOnlyConnection = dsDefault.GetReadOnlyConnection
      Dim cmVRSTADOPRINOS As ReadOnlyCommand = connVRSTADOPRINOS.GetCommand("SELECT [NAZIVVRSTADOPRINOS] FROM [VRSTADOPRINOS] (NOLOCK) WHERE [IDVRSTADOPRINOS] = @IDVRSTADOPRINOS ", False)
      If cmVRSTADOPRINOS.IDbCommand.Parameters.Count = 0 Then
        cmVRSTADOPRINOS.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDVRSTADOPRINOS", SqlDbType.Int))
      End If
      cmVRSTADOPRINOS.SetParameter(0, rowDRUGIDOHODAK3("IDVRSTADOPRINOS"))
      Dim VRSTADOPRINOS As IDataReader = cmVRSTADOPRINOS.FetchData()
      If cmVRSTADOPRINOS.HasMoreRows Then
        rowDRUGIDOHODAK3("NAZIVVRSTADOPRINOS") = dsDefault.Db.GetString(VRSTADOPRINOS, 0)
      End If
      VRSTADOPRINOS.Close()
      dsDefault.CloseConnection(connVRSTADOPRINOS)
    Else
      rowDRUGIDOHODAK3("NAZIVVRSTADOPRINOS") = ""
    End If
  End Sub

  ''' <summary>
  ''' Has no effect for any Gx_mode. Every write path still calls it as its last step.
  ''' </summary>
  Private Sub EndLevelDrugidohodak3()
    If Not (Gx_mode = StatementType.Insert) Then
    End If
  End Sub

  ''' <summary>
  ''' Opens the DRUGIDOHODAK3 cursor for the current parent key and loads the first row, if there is
  ''' one, into rowDRUGIDOHODAK3. RcdFound70 tells LoadDataDrugidohodak3 whether to start looping.
  ''' </summary>
  Private Sub ScanStartDrugidohodak3()
    connDRUGIDOHODAK3Select2 = dsDefault.GetReadOnlyConnection()
    ' The DOPRINOS join is INNER, so a link row whose DOPRINOS row is missing is not loaded. The
    ' VRSTADOPRINOS join is LEFT, so a DOPRINOS with a null IDVRSTADOPRINOS still loads.
    ' NOLOCK lets this read see uncommitted changes of other transactions.
    cmDRUGIDOHODAK3Select2 = connDRUGIDOHODAK3Select2.GetCommand("SELECT T1.[IDDRUGIDOHODAK], T2.[NAZIVDOPRINOS], T3.[NAZIVVRSTADOPRINOS], T2.[MODOPRINOS], T2.[PODOPRINOS], T2.[MZDOPRINOS], T2.[PZDOPRINOS], T2.[PRIMATELJDOPRINOS1], T2.[PRIMATELJDOPRINOS2], T2.[SIFRAOPISAPLACANJADOPRINOS], T2.[OPISPLACANJADOPRINOS], T2.[VBDIDOPRINOS], T2.[ZRNDOPRINOS], T2.[MINDOPRINOS], T2.[MAXDOPRINOS], T2.[STOPA], T1.[IDDOPRINOS], T2.[IDVRSTADOPRINOS] FROM (([DRUGIDOHODAK3] T1 (NOLOCK) INNER JOIN [DOPRINOS] T2 (NOLOCK) ON T2.[IDDOPRINOS] = T1.[IDDOPRINOS]) LEFT JOIN [VRSTADOPRINOS] T3 (NOLOCK) ON T3.[IDVRSTADOPRINOS] = T2.[IDVRSTADOPRINOS]) WHERE T1.[IDDRUGIDOHODAK] = @IDDRUGIDOHODAK ORDER BY T1.[IDDRUGIDOHODAK], T1.[IDDOPRINOS] ", False)
    If cmDRUGIDOHODAK3Select2.IDbCommand.Parameters.Count = 0 Then
      cmDRUGIDOHODAK3Select2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDDRUGIDOHODAK", SqlDbType.Int))
    End If
    ' The key comes from rowDRUGIDOHODAK3, which CreateNewRowDrugidohodak3 filled from the parent
    ' row.
    cmDRUGIDOHODAK3Select2.SetParameter(0, rowDRUGIDOHODAK3("IDDRUGIDOHODAK"))
    DRUGIDOHODAK3Select2 = cmDRUGIDOHODAK3Select2.FetchData()
    RcdFound70 = 0
    ScanLoadDrugidohodak3()
  End Sub

  ''' <summary>
  ''' Advances the reader and reloads the row. At the end of the data, HasMoreRows is False and
  ''' RcdFound70 stays 0, which ends the load loop.
  ''' </summary>
  Private Sub ScanNextDrugidohodak3()
    cmDRUGIDOHODAK3Select2.HasMoreRows = DRUGIDOHODAK3Select2.Read()
    RcdFound70 = 0
    ScanLoadDrugidohodak3()
  End Sub

  ''' <summary>
  ''' Advances the cursor and sets RcdFound70, without copying any columns into the row.
  ''' </summary>
  Private Sub SkipNextDrugidohodak3()
    cmDRUGIDOHODAK3Select2.HasMoreRows = DRUGIDOHODAK3Select2.Read()
    RcdFound70 = 0
    If (cmDRUGIDOHODAK3Select2.HasMoreRows) Then
      RcdFound70 = 1
    End If
  End Sub

  ''' <summary>
  ''' Column indexes follow the SELECT list in ScanStartDrugidohodak3. Index 0, the parent key, is
  ''' skipped because the row already holds it. When HasMoreRows is False, the row is left untouched
  ''' and RcdFound70 keeps the 0 set by the caller.
  ''' </summary>
  Private Sub ScanLoadDrugidohodak3()
    Gx_mode = StatementType.Select
    If cmDRUGIDOHODAK3Select2.HasMoreRows Then
      RcdFound70 = 1
      rowDRUGIDOHODAK3("NAZIVDOPRINOS") = dsDefault.Db.GetString(DRUGIDOHODAK3Select2, 1)
      ' Index 2 comes from the LEFT-joined VRSTADOPRINOS table, so the source column has no
      ' matching row when the DOPRINOS row has no VRSTADOPRINOS.
      rowDRUGIDOHODAK3("NAZIVVRSTADOPRINOS") = dsDefault.Db.GetString(DRUGIDOHODAK3Select2, 2)
      rowDRUGIDOHODAK3("MODOPRINOS") = dsDefault.Db.GetString(DRUGIDOHODAK3Select2, 3)
      rowDRUGIDOHODAK3("PODOPRINOS") = dsDefault.Db.GetString(DRUGIDOHODAK3Select2, 4)
      rowDRUGIDOHODAK3("MZDOPRINOS") = dsDefault.Db.GetString(DRUGIDOHODAK3Select2, 5)
      rowDRUGIDOHODAK3("PZDOPRINOS") = dsDefault.Db.GetString(DRUGIDOHODAK3Select2, 6)
      rowDRUGIDOHODAK3("PRIMATELJDOPRINOS1") = dsDefault.Db.GetString(DRUGIDOHODAK3Select2, 7)
      rowDRUGIDOHODAK3("PRIMATELJDOPRINOS2") = dsDefault.Db.GetString(DRUGIDOHODAK3Select2, 8)
      rowDRUGIDOHODAK3("SIFRAOPISAPLACANJADOPRINOS") = dsDefault.Db.GetString(DRUGIDOHODAK3Select2, 9)
      rowDRUGIDOHODAK3("OPISPLACANJADOPRINOS") = dsDefault.Db.GetString(DRUGIDOHODAK3Select2, 10)
      rowDRUGIDOHODAK3("VBDIDOPRINOS") = dsDefault.Db.GetString(DRUGIDOHODAK3Select2, 11)
      rowDRUGIDOHODAK3("ZRNDOPRINOS") = dsDefault.Db.GetString(DRUGIDOHODAK3Select2, 12)
      rowDRUGIDOHODAK3("MINDOPRINOS") = dsDefault.Db.GetDecimal(DRUGIDOHODAK3Select2, 13)
      rowDRUGIDOHODAK3("MAXDOPRINOS") = dsDefault.Db.GetDecimal(DRUGIDOHODAK3Select2, 14)
      rowDRUGIDOHODAK3("STOPA") = dsDefault.Db.GetDecimal(DRUGIDOHODAK3Select2, 15)
      rowDRUGIDOHODAK3("IDDOPRINOS") = dsDefault.Db.GetInt32(DRUGIDOHODAK3Select2, 16)
      rowDRUGIDOHODAK3("IDVRSTADOPRINOS") = dsDefault.Db.GetInt32(DRUGIDOHODAK3Select2, 17)
      rowDRUGIDOHODAK3("NAZIVDOPRINOS") = dsDefault.Db.GetString(DRUGIDOHODAK3Select2, 1)
      rowDRUGIDOHODAK3("MODOPRINOS") = dsDefault.Db.GetString(DRUGIDOHODAK3Select2, 3)
      rowDRUGIDOHODAK3("PODOPRINOS") = dsDefault.Db.GetString(DRUGIDOHODAK3Select2, 4)
      rowDRUGIDOHODAK3("MZDOPRINOS") = dsDefault.Db.GetString(DRUGIDOHODAK3Select2, 5)
      rowDRUGIDOHODAK3("PZDOPRINOS") = dsDefault.Db.GetString(DRUGIDOHODAK3Select2, 6)
      rowDRUGIDOHODAK3("PRIMATELJDOPRINOS1") = dsDefault.Db.GetString(DRUGIDOHODAK3Select2, 7)
      rowDRUGIDOHODAK3("PRIMATELJDOPRINOS2") = dsDefault.Db.GetString(DRUGIDOHODAK3Select2, 8)
      rowDRUGIDOHODAK3("SIFRAOPISAPLACANJADOPRINOS") = dsDefault.Db.GetString(DRUGIDOHODAK3Select2, 9)
      rowDRUGIDOHODAK3("OPISPLACANJADOPRINOS") = dsDefault.Db.GetString(DRUGIDOHODAK3Select2, 10)
      rowDRUGIDOHODAK3("VBDIDOPRINOS") = dsDefault.Db.GetString(DRUGIDOHODAK3Select2, 11)
      rowDRUGIDOHODAK3("ZRNDOPRINOS") = dsDefault.Db.GetString(DRUGIDOHODAK3Select2, 12)
      rowDRUGIDOHODAK3("MINDOPRINOS") = dsDefault.Db.GetDecimal(DRUGIDOHODAK3Select2, 13)
      rowDRUGIDOHODAK3("MAXDOPRINOS") = dsDefault.Db.GetDecimal(DRUGIDOHODAK3Select2, 14)
      rowDRUGIDOHODAK3("STOPA") = dsDefault.Db.GetDecimal(DRUGIDOHODAK3Select2, 15)
      rowDRUGIDOHODAK3("IDVRSTADOPRINOS") = dsDefault.Db.GetInt32(DRUGIDOHODAK3Select2, 17)
      rowDRUGIDOHODAK3("NAZIVVRSTADOPRINOS") = dsDefault.Db.GetString(DRUGIDOHODAK3Select2, 2)
    End If
  End Sub

  ''' <summary>
  ''' Closes the cursor and its connection. LoadDataDrugidohodak3 calls it once its loop ends.
  ''' </summary>
  Private Sub ScanEndDrugidohodak3()
    DRUGIDOHODAK3Select2.Close()
    dsDefault.CloseConnection(connDRUGIDOHODAK3Select2)
  End Sub

  ''' <summary>
  ''' Raises DRUGIDOHODAK3Updating with the current row and Gx_mode before the statement runs. A
  ''' handler that throws aborts the save, and Update rolls everything back.
  ''' </summary>
  Private Sub AfterConfirmDrugidohodak3()
    OnDRUGIDOHODAK3Updating(New DRUGIDOHODAK3EventArgs(rowDRUGIDOHODAK3, Gx_mode))
  End Sub

  ''' <summary>
  ''' Adds the row through the typed table, so the table's constraints apply to it unless
  ''' BeginLoadData has suspended them.
  ''' </summary>
  Private Sub AddRowDrugidohodak3()
    DRUGIDOHODAKSet.DRUGIDOHODAK3.AddDRUGIDOHODAK3Row(rowDRUGIDOHODAK3)
  End Sub

#End Region

#Region "DRUGIDOHODAK2"
  ''' <summary>
  ''' Adds the DRUGIDOHODAK2 row filled by ScanLoadDrugidohodak2 to its table.
  ''' </summary>
  Private Sub LoadRowDrugidohodak2()
    AddRowDrugidohodak2()
  End Sub

  ''' <summary>
  ''' Same role as ReadRowDrugidohodak3: it flags a removed row in _Gxremove23 and swaps in a clone
  ''' of its original values.
  ''' </summary>
  Private Sub ReadRowDrugidohodak2()
    Gx_mode = Vallevan.Utils.Mode.FromRowState(rowDRUGIDOHODAK2.RowState)

    If rowDRUGIDOHODAK2.RowState = DataRowState.Added Then
    End If

    _Gxremove23 = (rowDRUGIDOHODAK2.RowState = DataRowState.Deleted)

    If _Gxremove23 Then
      rowDRUGIDOHODAK2 = Vallevan.Utils.DataSetUtil.CloneOriginalDataRow(rowDRUGIDOHODAK2)
    End If
  End Sub

  ''' <summary>
  ''' Checks that IDPOREZ names an existing POREZ row, throwing POREZForeignKeyNotFoundException if
  ''' it does not, and copies its eleven columns into the link row. Unlike DRUGIDOHODAK3, there is
  ''' no second-level lookup.
  ''' </summary>
  Private Sub CheckExtendedTableDrugidohodak2()
    Dim connPOREZ As ReadOnlyConnection = dsDefault.GetReadOnlyConnection
    Dim cmPOREZ As ReadOnlyCommand = connPOREZ.GetCommand("SELECT [NAZIVPOREZ], [POREZMJESECNO], [STOPAPOREZA], [MOPOREZ], [POPOREZ], [MZPOREZ], [PZPOREZ], [PRIMATELJPOREZ1], [PRIMATELJPOREZ2], [SIFRAOPISAPLACANJAPOREZ], [OPISPLACANJAPOREZ] FROM [POREZ] (NOLOCK) WHERE [IDPOREZ] = @IDPOREZ ", False)
    If cmPOREZ.IDbCommand.Parameters.Count = 0 Then
      cmPOREZ.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDPOREZ", SqlDbType.Int))
    End If
    cmPOREZ.SetParameter(0, rowDRUGIDOHODAK2("IDPOREZ"))
    Dim POREZ As IDataReader = cmPOREZ.FetchData()
    If Not cmPOREZ.HasMoreRows Then
      POREZ.Close()
      dsDefault.CloseConnection(connPOREZ)
      Throw New POREZForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "POREZ"))
    End If
    ' Indexes 1 and 2 are read as decimals and the others as strings, matching the SELECT order.
    rowDRUGIDOHODAK2("NAZIVPOREZ") = dsDefault.Db.GetString(POREZ, 0)
    rowDRUGIDOHODAK2("POREZMJESECNO") = dsDefault.Db.GetDecimal(POREZ, 1)
    rowDRUGIDOHODAK2("STOPAPOREZA") = dsDefault.Db.GetDecimal(POREZ, 2)
    rowDRUGIDOHODAK2("MOPOREZ") = dsDefault.Db.GetString(POREZ, 3)
    rowDRUGIDOHODAK2("POPOREZ") = dsDefault.Db.GetString(POREZ, 4)
    rowDRUGIDOHODAK2("MZPOREZ") = dsDefault.Db.GetString(POREZ, 5)
    rowDRUGIDOHODAK2("PZPOREZ") = dsDefault.Db.GetString(POREZ, 6)
    rowDRUGIDOHODAK2("PRIMATELJPOREZ1") = dsDefault.Db.GetString(POREZ, 7)
    rowDRUGIDOHODAK2("PRIMATELJPOREZ2") = dsDefault.Db.GetString(POREZ, 8)
    rowDRUGIDOHODAK2("SIFRAOPISAPLACANJAPOREZ") = dsDefault.Db.GetString(POREZ, 9)
    rowDRUGIDOHODAK2("OPISPLACANJAPOREZ") = dsDefault.Db.GetString(POREZ, 10)
    POREZ.Close()
    dsDefault.CloseConnection(connPOREZ)
  End Sub

  ''' <summary>
  ''' For any mode other than Insert, locks the (IDDRUGIDOHODAK, IDPOREZ) row with UPDLOCK. A
  ''' reported lock throws DRUGIDOHODAK2DataLockedException, and a row that is gone throws
  ''' DRUGIDOHODAK2DataChangedException.
  ''' </summary>
  Private Sub CheckOptimisticConcurrencyDrugidohodak2()
    If Not (Gx_mode = StatementType.Insert) Then
      Dim cmDRUGIDOHODAK2 As ReadWriteCommand = connDefault.GetCommand("SELECT [IDDRUGIDOHODAK], [IDPOREZ] FROM [DRUGIDOHODAK2] (UPDLOCK) WHERE [IDDRUGIDOHODAK] = @IDDRUGIDOHODAK AND [IDPOREZ] = @IDPOREZ ", False)
      If cmDRUGIDOHODAK2.IDbCommand.Parameters.Count = 0 Then
        cmDRUGIDOHODAK2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDDRUGIDOHODAK", SqlDbType.Int))
        cmDRUGIDOHODAK2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDPOREZ", SqlDbType.Int))
      End If
      cmDRUGIDOHODAK2.SetParameter(0, rowDRUGIDOHODAK2("IDDRUGIDOHODAK"))
      cmDRUGIDOHODAK2.SetParameter(1, rowDRUGIDOHODAK2("IDPOREZ"))
      Dim DRUGIDOHODAK2 As IDataReader = cmDRUGIDOHODAK2.FetchData()
      If cmDRUGIDOHODAK2.Locked Then
        DRUGIDOHODAK2.Close()
        Throw New DRUGIDOHODAK2DataLockedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "DRUGIDOHODAK2"))
      Else
        If Not cmDRUGIDOHODAK2.HasMoreRows Then
          DRUGIDOHODAK2.Close()
          Throw New DRUGIDOHODAK2DataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "DRUGIDOHODAK2"))
        End If
      End If
      DRUGIDOHODAK2.Close()
    End If
  End Sub

  ''' <summary>
  ''' Validates POREZ, raises Updating, inserts the key pair, and throws
  ''' DRUGIDOHODAK2DuplicateKeyException if that pair already exists. Then raises Updated.
  ''' </summary>
  Private Sub InsertDrugidohodak2()
    CheckExtendedTableDrugidohodak2()
    CheckOptimisticConcurrencyDrugidohodak2()
    AfterConfirmDrugidohodak2()

    Dim cmDefault As ReadWriteCommand = connDefault.GetCommand("INSERT INTO [DRUGIDOHODAK2] ([IDDRUGIDOHODAK], [IDPOREZ]) VALUES (@IDDRUGIDOHODAK, @IDPOREZ)", False)
    If cmDefault.IDbCommand.Parameters.Count = 0 Then
      cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDDRUGIDOHODAK", SqlDbType.Int))
      cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDPOREZ", SqlDbType.Int))
    End If
    cmDefault.SetParameter(0, rowDRUGIDOHODAK2("IDDRUGIDOHODAK"))
    cmDefault.SetParameter(1, rowDRUGIDOHODAK2("IDPOREZ"))
    cmDefault.ExecuteStmt()
    If cmDefault.DupKey Then
      Throw New DRUGIDOHODAK2DuplicateKeyException(resourceManager.GetString("noupdate"))
    End If
    OnDRUGIDOHODAK2Updated(New DRUGIDOHODAK2EventArgs(rowDRUGIDOHODAK2, StatementType.Insert))
    EndLevelDrugidohodak2()
  End Sub

  ''' <summary>
  ''' Runs the checks and events only. No statement is executed, because this class writes only the
  ''' key pair of DRUGIDOHODAK2.
  ''' </summary>
  Private Sub UpdateDrugidohodak2()
    CheckExtendedTableDrugidohodak2()

    CheckOptimisticConcurrencyDrugidohodak2()

    AfterConfirmDrugidohodak2()

    OnDRUGIDOHODAK2Updated(New DRUGIDOHODAK2EventArgs(rowDRUGIDOHODAK2, StatementType.Update))
    EndLevelDrugidohodak2()
  End Sub

  ''' <summary>
  ''' Locks and checks the row, refreshes the POREZ columns without failing on a missing row,
  ''' deletes the key pair, raises the events and marks the row deleted, then restores Gx_mode.
  ''' </summary>
  Private Sub DeleteDrugidohodak2()
    Gx_mode = StatementType.Delete
    CheckOptimisticConcurrencyDrugidohodak2()
    OnDeleteControlsDrugidohodak2()
    AfterConfirmDrugidohodak2()

    Dim cmDefault As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [DRUGIDOHODAK2]  WHERE [IDDRUGIDOHODAK] = @IDDRUGIDOHODAK AND [IDPOREZ] = @IDPOREZ", False)
    If cmDefault.IDbCommand.Parameters.Count = 0 Then
      cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDDRUGIDOHODAK", SqlDbType.Int))
      cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDPOREZ", SqlDbType.Int))
    End If
    cmDefault.ErrorMask = Vallevan.Data.ErrorMask.DupKey
    cmDefault.SetParameter(0, rowDRUGIDOHODAK2("IDDRUGIDOHODAK"))
    cmDefault.SetParameter(1, rowDRUGIDOHODAK2("IDPOREZ"))
    cmDefault.ExecuteStmt()
    OnDRUGIDOHODAK2Updated(New DRUGIDOHODAK2EventArgs(rowDRUGIDOHODAK2, StatementType.Delete))
    rowDRUGIDOHODAK2.Delete()
    sMode69 = Gx_mode
    Gx_mode = StatementType.Delete
    EndLevelDrugidohodak2()
    Gx_mode = sMode69
  End Sub

  ''' <summary>
  ''' Lookup used for deletes: when the POREZ row is gone, the columns keep their old values and no
  ''' exception is thrown.
  ''' </summary>
  Private Sub OnDeleteControlsDrugidohodak2()
    ' Load foreign key rows.
    Dim connPOREZ As ReadOnlyConnection = dsDefault.GetReadOnlyConnection
    Dim cmPOREZ As ReadOnlyCommand = connPOREZ.GetCommand("SELECT [NAZIVPOREZ], [POREZMJESECNO], [STOPAPOREZA], [MOPOREZ], [POPOREZ], [MZPOREZ], [PZPOREZ], [PRIMATELJPOREZ1], [PRIMATELJPOREZ2], [SIFRAOPISAPLACANJAPOREZ], [OPISPLACANJAPOREZ] FROM [POREZ] (NOLOCK) WHERE [IDPOREZ] = @IDPOREZ ", False)
    If cmPOREZ.IDbCommand.Parameters.Count = 0 Then
      cmPOREZ.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDPOREZ", SqlDbType.Int))
    End If
    cmPOREZ.SetParameter(0, rowDRUGIDOHODAK2("IDPOREZ"))
    Dim POREZ As IDataReader = cmPOREZ.FetchData()
    If cmPOREZ.HasMoreRows Then
      rowDRUGIDOHODAK2("NAZIVPOREZ") = dsDefault.Db.GetString(POREZ, 0)
      rowDRUGIDOHODAK2("POREZMJESECNO") = dsDefault.Db.GetDecimal(POREZ, 1)
      rowDRUGIDOHODAK2("STOPAPOREZA") = dsDefault.Db.GetDecimal(POREZ, 2)
      rowDRUGIDOHODAK2("MOPOREZ") = dsDefault.Db.GetString(POREZ, 3)
      rowDRUGIDOHODAK2("POPOREZ") = dsDefault.Db.GetString(POREZ, 4)
      rowDRUGIDOHODAK2("MZPOREZ") = dsDefault.Db.GetString(POREZ, 5)
      rowDRUGIDOHODAK2("PZPOREZ") = dsDefault.Db.GetString(POREZ, 6)
      rowDRUGIDOHODAK2("PRIMATELJPOREZ1") = dsDefault.Db.GetString(POREZ, 7)
      rowDRUGIDOHODAK2("PRIMATELJPOREZ2") = dsDefault.Db.GetString(POREZ, 8)
      rowDRUGIDOHODAK2("SIFRAOPISAPLACANJAPOREZ") = dsDefault.Db.GetString(POREZ, 9)
      rowDRUGIDOHODAK2("OPISPLACANJAPOREZ") = dsDefault.Db.GetString(POREZ, 10)
    End If
    POREZ.Close()
    dsDefault.CloseConnection(connPOREZ)
  End Sub

  ''' <summary>
  ''' Has no effect for any Gx_mode.
  ''' </summary>
  Private Sub EndLevelDrugidohodak2()
    If Not (Gx_mode = StatementType.Insert) Then
    End If
  End Sub

  ''' <summary>
  ''' Because of the INNER JOIN, a DRUGIDOHODAK2 row whose POREZ row is missing is not loaded. Rows
  ''' come in IDPOREZ order within the parent.
  ''' </summary>
  Private Sub ScanStartDrugidohodak2()
    connDRUGIDOHODAK2Select2 = dsDefault.GetReadOnlyConnection()
    cmDRUGIDOHODAK2Select2 = connDRUGIDOHODAK2Select2.GetCommand("SELECT T1.[IDDRUGIDOHODAK], T2.[NAZIVPOREZ], T2.[POREZMJESECNO], T2.[STOPAPOREZA], T2.[MOPOREZ], T2.[POPOREZ], T2.[MZPOREZ], T2.[PZPOREZ], T2.[PRIMATELJPOREZ1], T2.[PRIMATELJPOREZ2], T2.[SIFRAOPISAPLACANJAPOREZ], T2.[OPISPLACANJAPOREZ], T1.[IDPOREZ] FROM ([DRUGIDOHODAK2] T1 (NOLOCK) INNER JOIN [POREZ] T2 (NOLOCK) ON T2.[IDPOREZ] = T1.[IDPOREZ]) WHERE T1.[IDDRUGIDOHODAK] = @IDDRUGIDOHODAK ORDER BY T1.[IDDRUGIDOHODAK], T1.[IDPOREZ] ", False)
    If cmDRUGIDOHODAK2Select2.IDbCommand.Parameters.Count = 0 Then
      cmDRUGIDOHODAK2Select2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDDRUGIDOHODAK", SqlDbType.Int))
    End If
    cmDRUGIDOHODAK2Select2.SetParameter(0, rowDRUGIDOHODAK2("IDDRUGIDOHODAK"))
    DRUGIDOHODAK2Select2 = cmDRUGIDOHODAK2Select2.FetchData()
    RcdFound69 = 0
    ScanLoadDrugidohodak2()
  End Sub

  ''' <summary>
  ''' Moves to the next joined row and loads it. At the end of the data, RcdFound69 is left at 0.
  ''' </summary>
  Private Sub ScanNextDrugidohodak2()
    cmDRUGIDOHODAK2Select2.HasMoreRows = DRUGIDOHODAK2Select2.Read()
    RcdFound69 = 0
    ScanLoadDrugidohodak2()
  End Sub

  ''' <summary>
  ''' Moves the cursor and sets RcdFound69 without touching rowDRUGIDOHODAK2.
  ''' </summary>
  Private Sub SkipNextDrugidohodak2()
    cmDRUGIDOHODAK2Select2.HasMoreRows = DRUGIDOHODAK2Select2.Read()
    RcdFound69 = 0
    If (cmDRUGIDOHODAK2Select2.HasMoreRows) Then
      RcdFound69 = 1
    End If
  End Sub

  ''' <summary>
  ''' Index 12 is IDPOREZ, and indexes 1 to 11 are the POREZ columns. Index 0 is skipped because the
  ''' row already has the parent key.
  ''' </summary>
  Private Sub ScanLoadDrugidohodak2()
    Gx_mode = StatementType.Select
    If cmDRUGIDOHODAK2Select2.HasMoreRows Then
      RcdFound69 = 1
      rowDRUGIDOHODAK2("NAZIVPOREZ") = dsDefault.Db.GetString(DRUGIDOHODAK2Select2, 1)
      rowDRUGIDOHODAK2("POREZMJESECNO") = dsDefault.Db.GetDecimal(DRUGIDOHODAK2Select2, 2)
      rowDRUGIDOHODAK2("STOPAPOREZA") = dsDefault.Db.GetDecimal(DRUGIDOHODAK2Select2, 3)
      rowDRUGIDOHODAK2("MOPOREZ") = dsDefault.Db.GetString(DRUGIDOHODAK2Select2, 4)
      rowDRUGIDOHODAK2("POPOREZ") = dsDefault.Db.GetString(DRUGIDOHODAK2Select2, 5)
      rowDRUGIDOHODAK2("MZPOREZ") = dsDefault.Db.GetString(DRUGIDOHODAK2Select2, 6)
      rowDRUGIDOHODAK2("PZPOREZ") = dsDefault.Db.GetString(DRUGIDOHODAK2Select2, 7)
      rowDRUGIDOHODAK2("PRIMATELJPOREZ1") = dsDefault.Db.GetString(DRUGIDOHODAK2Select2, 8)
      rowDRUGIDOHODAK2("PRIMATELJPOREZ2") = dsDefault.Db.GetString(DRUGIDOHODAK2Select2, 9)
      rowDRUGIDOHODAK2("SIFRAOPISAPLACANJAPOREZ") = dsDefault.Db.GetString(DRUGIDOHODAK2Select2, 10)
      rowDRUGIDOHODAK2("OPISPLACANJAPOREZ") = dsDefault.Db.GetString(DRUGIDOHODAK2Select2, 11)
      rowDRUGIDOHODAK2("IDPOREZ") = dsDefault.Db.GetInt32(DRUGIDOHODAK2Select2, 12)
      rowDRUGIDOHODAK2("NAZIVPOREZ") = dsDefault.Db.GetString(DRUGIDOHODAK2Select2, 1)
      rowDRUGIDOHODAK2("POREZMJESECNO") = dsDefault.Db.GetDecimal(DRUGIDOHODAK2Select2, 2)
      rowDRUGIDOHODAK2("STOPAPOREZA") = dsDefault.Db.GetDecimal(DRUGIDOHODAK2Select2, 3)
      rowDRUGIDOHODAK2("MOPOREZ") = dsDefault.Db.GetString(DRUGIDOHODAK2Select2, 4)
      rowDRUGIDOHODAK2("POPOREZ") = dsDefault.Db.GetString(DRUGIDOHODAK2Select2, 5)
      rowDRUGIDOHODAK2("MZPOREZ") = dsDefault.Db.GetString(DRUGIDOHODAK2Select2, 6)
      rowDRUGIDOHODAK2("PZPOREZ") = dsDefault.Db.GetString(DRUGIDOHODAK2Select2, 7)
      rowDRUGIDOHODAK2("PRIMATELJPOREZ1") = dsDefault.Db.GetString(DRUGIDOHODAK2Select2, 8)
      rowDRUGIDOHODAK2("PRIMATELJPOREZ2") = dsDefault.Db.GetString(DRUGIDOHODAK2Select2, 9)
      rowDRUGIDOHODAK2("SIFRAOPISAPLACANJAPOREZ") = dsDefault.Db.GetString(DRUGIDOHODAK2Select2, 10)
      rowDRUGIDOHODAK2("OPISPLACANJAPOREZ") = dsDefault.Db.GetString(DRUGIDOHODAK2Select2, 11)
    End If
  End Sub

  ''' <summary>
  ''' Releases the DRUGIDOHODAK2 reader and its connection.
  ''' </summary>
  Private Sub ScanEndDrugidohodak2()
    DRUGIDOHODAK2Select2.Close()
    dsDefault.CloseConnection(connDRUGIDOHODAK2Select2)
  End Sub

  ''' <summary>
  ''' Raises DRUGIDOHODAK2Updating with Gx_mode, before the write statement on insert and delete and
  ''' before the Updated event on update.
  ''' </summary>
  Private Sub AfterConfirmDrugidohodak2()
    OnDRUGIDOHODAK2Updating(New DRUGIDOHODAK2EventArgs(rowDRUGIDOHODAK2, Gx_mode))
  End Sub

  ''' <summary>
  ''' Appends the current DRUGIDOHODAK2 row to the typed table.
  ''' </summary>
  Private Sub AddRowDrugidohodak2()
    DRUGIDOHODAKSet.DRUGIDOHODAK2.AddDRUGIDOHODAK2Row(rowDRUGIDOHODAK2)
  End Sub

#End Region

#Region "DRUGIDOHODAK1"
  ''' <summary>
  ''' Adds the DRUGIDOHODAK1 row filled by ScanLoadDrugidohodak1 to its table.
  ''' </summary>
  Private Sub LoadRowDrugidohodak1()
    AddRowDrugidohodak1()
  End Sub

  ''' <summary>
  ''' Sets Gx_mode from the row state. A deleted row is flagged in _Gxremove19 and replaced by a
  ''' readable clone of its original values.
  ''' </summary>
  Private Sub ReadRowDrugidohodak1()
    Gx_mode = Vallevan.Utils.Mode.FromRowState(rowDRUGIDOHODAK1.RowState)

    If rowDRUGIDOHODAK1.RowState = DataRowState.Added Then
    End If

    _Gxremove19 = (rowDRUGIDOHODAK1.RowState = DataRowState.Deleted)

    If _Gxremove19 Then
      rowDRUGIDOHODAK1 = Vallevan.Utils.DataSetUtil.CloneOriginalDataRow(rowDRUGIDOHODAK1)
    End If
  End Sub

  ''' <summary>
  ''' Checks that IDDRUGIDOHODAKODBITAK names an existing DRUGIDOHODAKODBITAK row, throwing
  ''' DRUGIDOHODAKODBITAKForeignKeyNotFoundException if it does not, and copies its name and rate
  ''' into the link row.
  ''' </summary>
  Private Sub CheckExtendedTableDrugidohodak1()
    Dim connDRUGIDOHODAKODBITAK As ReadOnlyConnection = dsDefault.GetReadOnlyConnection
    Dim cmDRUGIDOHODAKODBITAK As ReadOnlyCommand = connDRUGIDOHODAKODBITAK.GetCommand("SELECT [NAZIVDRUGIDOHODAKODBITAK], [STOPADRUGIDOHODAKODBITAK] FROM [DRUGIDOHODAKODBITAK] (NOLOCK) WHERE [IDDRUGIDOHODAKODBITAK] = @IDDRUGIDOHODAKODBITAK ", False)
    If cmDRUGIDOHODAKODBITAK.IDbCommand.Parameters.Count = 0 Then
      cmDRUGIDOHODAKODBITAK.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDDRUGIDOHODAKODBITAK", SqlDbType.Int))
    End If
    cmDRUGIDOHODAKODBITAK.SetParameter(0, rowDRUGIDOHODAK1("IDDRUGIDOHODAKODBITAK"))
    Dim DRUGIDOHODAKODBITAK As IDataReader = cmDRUGIDOHODAKODBITAK.FetchData()
    If Not cmDRUGIDOHODAKODBITAK.HasMoreRows Then
      DRUGIDOHODAKODBITAK.Close()
      dsDefault.CloseConnection(connDRUGIDOHODAKODBITAK)
      Throw New DRUGIDOHODAKODBITAKForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "DRUGIDOHODAKODBITAK"))
    End If
    ' Index 0 is read as a string and index 1 as a decimal, in SELECT order.
    rowDRUGIDOHODAK1("NAZIVDRUGIDOHODAKODBITAK") = dsDefault.Db.GetString(DRUGIDOHODAKODBITAK, 0)
    rowDRUGIDOHODAK1("STOPADRUGIDOHODAKODBITAK") = dsDefault.Db.GetDecimal(DRUGIDOHODAKODBITAK, 1)
    DRUGIDOHODAKODBITAK.Close()
    dsDefault.CloseConnection(connDRUGIDOHODAKODBITAK)
  End Sub

  ''' <summary>
  ''' For any mode other than Insert, locks the (IDDRUGIDOHODAK, IDDRUGIDOHODAKODBITAK) row with
  ''' UPDLOCK. A reported lock or a missing row throws the matching DRUGIDOHODAK1 exception.
  ''' </summary>
  Private Sub CheckOptimisticConcurrencyDrugidohodak1()
    If Not (Gx_mode = StatementType.Insert) Then
      Dim cmDRUGIDOHODAK1 As ReadWriteCommand = connDefault.GetCommand("SELECT [IDDRUGIDOHODAK], [IDDRUGIDOHODAKODBITAK] FROM [DRUGIDOHODAK1] (UPDLOCK) WHERE [IDDRUGIDOHODAK] = @IDDRUGIDOHODAK AND [IDDRUGIDOHODAKODBITAK] = @IDDRUGIDOHODAKODBITAK ", False)
      If cmDRUGIDOHODAK1.IDbCommand.Parameters.Count = 0 Then
        cmDRUGIDOHODAK1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDDRUGIDOHODAK", SqlDbType.Int))
        cmDRUGIDOHODAK1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDDRUGIDOHODAKODBITAK", SqlDbType.Int))
      End If
      cmDRUGIDOHODAK1.SetParameter(0, rowDRUGIDOHODAK1("IDDRUGIDOHODAK"))
      cmDRUGIDOHODAK1.SetParameter(1, rowDRUGIDOHODAK1("IDDRUGIDOHODAKODBITAK"))
      Dim DRUGIDOHODAK1 As IDataReader = cmDRUGIDOHODAK1.FetchData()
      If cmDRUGIDOHODAK1.Locked Then
        DRUGIDOHODAK1.Close()
        Throw New DRUGIDOHODAK1DataLockedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "DRUGIDOHODAK1"))
      Else
        If Not cmDRUGIDOHODAK1.HasMoreRows Then
          DRUGIDOHODAK1.Close()
          Throw New DRUGIDOHODAK1DataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "DRUGIDOHODAK1"))
        End If
      End If
      DRUGIDOHODAK1.Close()
    End If
  End Sub

  ''' <summary>
  ''' Validates the referenced row, raises Updating, inserts the key pair, and throws
  ''' DRUGIDOHODAK1DuplicateKeyException on a duplicate, then raises Updated.
  ''' </summary>
  Private Sub InsertDrugidohodak1()
    CheckExtendedTableDrugidohodak1()
    CheckOptimisticConcurrencyDrugidohodak1()
    AfterConfirmDrugidohodak1()

    Dim cmDefault As ReadWriteCommand = connDefault.GetCommand("INSERT INTO [DRUGIDOHODAK1] ([IDDRUGIDOHODAK], [IDDRUGIDOHODAKODBITAK]) VALUES (@IDDRUGIDOHODAK, @IDDRUGIDOHODAKODBITAK)", False)
    If cmDefault.IDbCommand.Parameters.Count = 0 Then
      cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDDRUGIDOHODAK", SqlDbType.Int))
      cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDDRUGIDOHODAKODBITAK", SqlDbType.Int))
    End If
    cmDefault.SetParameter(0, rowDRUGIDOHODAK1("IDDRUGIDOHODAK"))
    cmDefault.SetParameter(1, rowDRUGIDOHODAK1("IDDRUGIDOHODAKODBITAK"))
    cmDefault.ExecuteStmt()
    If cmDefault.DupKey Then
      Throw New DRUGIDOHODAK1DuplicateKeyException(resourceManager.GetString("noupdate"))
    End If
    OnDRUGIDOHODAK1Updated(New DRUGIDOHODAK1EventArgs(rowDRUGIDOHODAK1, StatementType.Insert))
    EndLevelDrugidohodak1()
  End Sub

  ''' <summary>
  ''' Runs only the checks and events, because this class writes only the key pair of DRUGIDOHODAK1.
  ''' </summary>
  Private Sub UpdateDrugidohodak1()
    CheckExtendedTableDrugidohodak1()

    CheckOptimisticConcurrencyDrugidohodak1()

    AfterConfirmDrugidohodak1()

    OnDRUGIDOHODAK1Updated(New DRUGIDOHODAK1EventArgs(rowDRUGIDOHODAK1, StatementType.Update))
    EndLevelDrugidohodak1()
  End Sub

  ''' <summary>
  ''' Locks and checks the row, refreshes the lookup columns, deletes the key pair, raises the
  ''' events, marks the row deleted and restores Gx_mode.
  ''' </summary>
  Private Sub DeleteDrugidohodak1()
    Gx_mode = StatementType.Delete
    CheckOptimisticConcurrencyDrugidohodak1()
    OnDeleteControlsDrugidohodak1()
    AfterConfirmDrugidohodak1()

    Dim cmDefault As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [DRUGIDOHODAK1]  WHERE [IDDRUGIDOHODAK] = @IDDRUGIDOHODAK AND [IDDRUGIDOHODAKODBITAK] = @IDDRUGIDOHODAKODBITAK", False)
    If cmDefault.IDbCommand.Parameters.Count = 0 Then
      cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDDRUGIDOHODAK", SqlDbType.Int))
      cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDDRUGIDOHODAKODBITAK", SqlDbType.Int))
    End If
    cmDefault.ErrorMask = Vallevan.Data.ErrorMask.DupKey
    cmDefault.SetParameter(0, rowDRUGIDOHODAK1("IDDRUGIDOHODAK"))
    cmDefault.SetParameter(1, rowDRUGIDOHODAK1("IDDRUGIDOHODAKODBITAK"))
    cmDefault.ExecuteStmt()
    OnDRUGIDOHODAK1Updated(New DRUGIDOHODAK1EventArgs(rowDRUGIDOHODAK1, StatementType.Delete))
    rowDRUGIDOHODAK1.Delete()
    sMode65 = Gx_mode
    Gx_mode = StatementType.Delete
    EndLevelDrugidohodak1()
    Gx_mode = sMode65
  End Sub

  ''' <summary>
  ''' Fills the name and rate only when the DRUGIDOHODAKODBITAK row still exists. Otherwise the old
  ''' values stay and the delete goes on.
  ''' </summary>
  Private Sub OnDeleteControlsDrugidohodak1()
    ' Load foreign key rows.
    Dim connDRUGIDOHODAKODBITAK As ReadOnlyConnection = dsDefault.GetReadOnlyConnection
    Dim cmDRUGIDOHODAKODBITAK As ReadOnlyCommand = connDRUGIDOHODAKODBITAK.GetCommand("SELECT [NAZIVDRUGIDOHODAKODBITAK], [STOPADRUGIDOHODAKODBITAK] FROM [DRUGIDOHODAKODBITAK] (NOLOCK) WHERE [IDDRUGIDOHODAKODBITAK] = @IDDRUGIDOHODAKODBITAK ", False)
    If cmDRUGIDOHODAKODBITAK.IDbCommand.Parameters.Count = 0 Then
      cmDRUGIDOHODAKODBITAK.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDDRUGIDOHODAKODBITAK", SqlDbType.Int))
    End If
    cmDRUGIDOHODAKODBITAK.SetParameter(0, rowDRUGIDOHODAK1("IDDRUGIDOHODAKODBITAK"))
    Dim DRUGIDOHODAKODBITAK As IDataReader = cmDRUGIDOHODAKODBITAK.FetchData()
    If cmDRUGIDOHODAKODBITAK.HasMoreRows Then
      rowDRUGIDOHODAK1("NAZIVDRUGIDOHODAKODBITAK") = dsDefault.Db.GetString(DRUGIDOHODAKODBITAK, 0)
      rowDRUGIDOHODAK1("STOPADRUGIDOHODAKODBITAK") = dsDefault.Db.GetDecimal(DRUGIDOHODAKODBITAK, 1)
    End If
    DRUGIDOHODAKODBITAK.Close()
    dsDefault.CloseConnection(connDRUGIDOHODAKODBITAK)
  End Sub

  ''' <summary>
  ''' Has no effect for any Gx_mode.
  ''' </summary>
  Private Sub EndLevelDrugidohodak1()
    If Not (Gx_mode = StatementType.Insert) Then
    End If
  End Sub

  ''' <summary>
  ''' Opens the DRUGIDOHODAK1 cursor joined to DRUGIDOHODAKODBITAK for the current parent key and
  ''' loads the first row. Link rows whose lookup row is missing are dropped by the INNER JOIN.
  ''' </summary>
  Private Sub ScanStartDrugidohodak1()
    connDRUGIDOHODAK1Select2 = dsDefault.GetReadOnlyConnection()
    cmDRUGIDOHODAK1Select2 = connDRUGIDOHODAK1Select2.GetCommand("SELECT T1.[IDDRUGIDOHODAK], T2.[NAZIVDRUGIDOHODAKODBITAK], T2.[STOPADRUGIDOHODAKODBITAK], T1.[IDDRUGIDOHODAKODBITAK] FROM ([DRUGIDOHODAK1] T1 (NOLOCK) INNER JOIN [DRUGIDOHODAKODBITAK] T2 (NOLOCK) ON T2.[IDDRUGIDOHODAKODBITAK] = T1.[IDDRUGIDOHODAKODBITAK]) WHERE T1.[IDDRUGIDOHODAK] = @IDDRUGIDOHODAK ORDER BY T1.[IDDRUGIDOHODAK], T1.[IDDRUGIDOHODAKODBITAK] ", False)
    If cmDRUGIDOHODAK1Select2.IDbCommand.Parameters.Count = 0 Then
      cmDRUGIDOHODAK1Select2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDDRUGIDOHODAK", SqlDbType.Int))
    End If
    cmDRUGIDOHODAK1Select2.SetParameter(0, rowDRUGIDOHODAK1("IDDRUGIDOHODAK"))
    DRUGIDOHODAK1Select2 = cmDRUGIDOHODAK1Select2.FetchData()
    RcdFound65 = 0
    ScanLoadDrugidohodak1()
  End Sub

  ''' <summary>
  ''' Advances the reader and reloads the row. RcdFound65 stays 0 at the end of the data.
  ''' </summary>
  Private Sub ScanNextDrugidohodak1()
    cmDRUGIDOHODAK1Select2.HasMoreRows = DRUGIDOHODAK1Select2.Read()
    RcdFound65 = 0
    ScanLoadDrugidohodak1()
  End Sub

  ''' <summary>
  ''' Advances the cursor and sets RcdFound65 without filling the row.
  ''' </summary>
  Private Sub SkipNextDrugidohodak1()
    cmDRUGIDOHODAK1Select2.HasMoreRows = DRUGIDOHODAK1Select2.Read()
    RcdFound65 = 0
    If (cmDRUGIDOHODAK1Select2.HasMoreRows) Then
      RcdFound65 = 1
    End If
  End Sub

  ''' <summary>
  ''' Index 3 is IDDRUGIDOHODAKODBITAK, and indexes 1 and 2 are the lookup columns. Index 0 is the
  ''' parent key the row already holds.
  ''' </summary>
  Private Sub ScanLoadDrugidohodak1()
    Gx_mode = StatementType.Select
    If cmDRUGIDOHODAK1Select2.HasMoreRows Then
      RcdFound65 = 1
      rowDRUGIDOHODAK1("NAZIVDRUGIDOHODAKODBITAK") = dsDefault.Db.GetString(DRUGIDOHODAK1Select2, 1)
      rowDRUGIDOHODAK1("STOPADRUGIDOHODAKODBITAK") = dsDefault.Db.GetDecimal(DRUGIDOHODAK1Select2, 2)
      rowDRUGIDOHODAK1("IDDRUGIDOHODAKODBITAK") = dsDefault.Db.GetInt32(DRUGIDOHODAK1Select2, 3)
      rowDRUGIDOHODAK1("NAZIVDRUGIDOHODAKODBITAK") = dsDefault.Db.GetString(DRUGIDOHODAK1Select2, 1)
      rowDRUGIDOHODAK1("STOPADRUGIDOHODAKODBITAK") = dsDefault.Db.GetDecimal(DRUGIDOHODAK1Select2, 2)
    End If
  End Sub

  ''' <summary>
  ''' Closes the DRUGIDOHODAK1 reader and its connection.
  ''' </summary>
  Private Sub ScanEndDrugidohodak1()
    DRUGIDOHODAK1Select2.Close()
    dsDefault.CloseConnection(connDRUGIDOHODAK1Select2)
  End Sub

  ''' <summary>
  ''' Raises DRUGIDOHODAK1Updating with the current row and Gx_mode.
  ''' </summary>
  Private Sub AfterConfirmDrugidohodak1()
    OnDRUGIDOHODAK1Updating(New DRUGIDOHODAK1EventArgs(rowDRUGIDOHODAK1, Gx_mode))
  End Sub

  ''' <summary>
  ''' Appends the current DRUGIDOHODAK1 row to the typed table.
  ''' </summary>
  Private Sub AddRowDrugidohodak1()
    DRUGIDOHODAKSet.DRUGIDOHODAK1.AddDRUGIDOHODAK1Row(rowDRUGIDOHODAK1)
  End Sub

#End Region

#Region "DRUGIDOHODAK"

  ''' <summary>
  ''' Single-key load: looks up rowDRUGIDOHODAK by its key and, only when it is found, adds it and
  ''' loads all three link tables. Unlike LoadDataDrugidohodak, this path calls no BeginLoadData, so
  ''' constraints are checked as each row is added.
  ''' </summary>
  Private Sub LoadTableDrugidohodak()
    GetByPrimaryKey()
    If (RcdFound61 = 1) Then
      AddRowDrugidohodak()
      LoadChildDrugidohodak1()
      LoadChildDrugidohodak2()
      LoadChildDrugidohodak3()
    End If
  End Sub

  ''' <summary>
  ''' Adds the current scanned parent row, then loads its DRUGIDOHODAK1, 2 and 3 rows. Each child
  ''' load opens and closes its own cursor while the parent cursor stays open.
  ''' </summary>
  Private Sub LoadRowDrugidohodak()
    AddRowDrugidohodak()
    LoadChildDrugidohodak1()
    LoadChildDrugidohodak2()
    LoadChildDrugidohodak3()
  End Sub

  ''' <summary>
  ''' Captures the originals for the concurrency check: the Original version for rows read from the
  ''' database, and the current values for added rows. It must run while the field still holds the
  ''' dataset row, before a deleted row is swapped for its clone.
  ''' </summary>
  Private Sub ReadRowDrugidohodak()
    Gx_mode = Vallevan.Utils.Mode.FromRowState(rowDRUGIDOHODAK.RowState)

    If rowDRUGIDOHODAK.RowState <> DataRowState.Added Then
      m__NAZIVDRUGIDOHODAKOriginal = rowDRUGIDOHODAK("NAZIVDRUGIDOHODAK", DataRowVersion.Original)
      m__KOLONAIDDOBRASCAOriginal = rowDRUGIDOHODAK("KOLONAIDDOBRASCA", DataRowVersion.Original)
      m__STOPAPDVAOriginal = rowDRUGIDOHODAK("STOPAPDVA", DataRowVersion.Original)
    Else
      m__NAZIVDRUGIDOHODAKOriginal = rowDRUGIDOHODAK("NAZIVDRUGIDOHODAK")
      m__KOLONAIDDOBRASCAOriginal = rowDRUGIDOHODAK("KOLONAIDDOBRASCA")
      m__STOPAPDVAOriginal = rowDRUGIDOHODAK("STOPAPDVA")
    End If

    _Gxremove = (rowDRUGIDOHODAK.RowState = DataRowState.Deleted)
    If _Gxremove Then
      ' A deleted row exposes only its Original version. The clone lets Delete and the nested
      ' loops read IDDRUGIDOHODAK through the typed property.
      rowDRUGIDOHODAK = Vallevan.Utils.DataSetUtil.CloneOriginalDataRow(rowDRUGIDOHODAK)
    End If
  End Sub

  ''' <summary>
  ''' Reads the parent row by key under NOLOCK into rowDRUGIDOHODAK and sets RcdFound61 to 1, or to
  ''' 0 when no row matches. On a miss, the row's other columns are left as they were.
  ''' </summary>
  Private Sub GetByPrimaryKey()
    Dim connDRUGIDOHODAK As ReadOnlyConnection = dsDefault.GetReadOnlyConnection
    Dim cmDRUGIDOHODAK As ReadOnlyCommand = connDRUGIDOHODAK.GetCommand("SELECT [IDDRUGIDOHODAK], [NAZIVDRUGIDOHODAK], [KOLONAIDDOBRASCA], [STOPAPDVA] FROM [DRUGIDOHODAK] (NOLOCK) WHERE [IDDRUGIDOHODAK] = @IDDRUGIDOHODAK ", False)
    If cmDRUGIDOHODAK.IDbCommand.Parameters.Count = 0 Then
      cmDRUGIDOHODAK.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDDRUGIDOHODAK", SqlDbType.Int))
    End If
    cmDRUGIDOHODAK.SetParameter(0, rowDRUGIDOHODAK("IDDRUGIDOHODAK"))
    Dim DRUGIDOHODAK As IDataReader = cmDRUGIDOHODAK.FetchData()
    If cmDRUGIDOHODAK.HasMoreRows Then
      RcdFound61 = 1
      rowDRUGIDOHODAK("IDDRUGIDOHODAK") = dsDefault.Db.GetInt32(DRUGIDOHODAK, 0)
      rowDRUGIDOHODAK("NAZIVDRUGIDOHODAK") = dsDefault.Db.GetString(DRUGIDOHODAK, 1)
      ' KOLONAIDDOBRASCA is read with GetInt16 and STOPAPDVA with GetInt32, matching the SmallInt
      ' and Int parameters used when writing.
      rowDRUGIDOHODAK("KOLONAIDDOBRASCA") = dsDefault.Db.GetInt16(DRUGIDOHODAK, 2)
      rowDRUGIDOHODAK("STOPAPDVA") = dsDefault.Db.GetInt32(DRUGIDOHODAK, 3)
      ' Gx_mode is saved, set to Select and restored at once, so it ends unchanged.
      sMode61 = Gx_mode
      Gx_mode = StatementType.Select
      Gx_mode = sMode61
    Else
      RcdFound61 = 0
    End If
    DRUGIDOHODAK.Close()
    dsDefault.CloseConnection(connDRUGIDOHODAK)
  End Sub

  ''' <summary>
  ''' For update and delete, re-reads the parent row with UPDLOCK inside the Update transaction and
  ''' compares each column to the originals saved by ReadRowDrugidohodak. For example, if the row
  ''' was loaded with STOPAPDVA 25 and another user has since saved 13, then 25 does not equal 13,
  ''' DRUGIDOHODAKDataChangedException is thrown, and Update rolls back. A missing row throws the
  ''' same exception, and a reported lock throws DRUGIDOHODAKDataLockedException.
  ''' </summary>
  Private Sub CheckOptimisticConcurrencyDrugidohodak()
    If Not (Gx_mode = StatementType.Insert) Then
      Dim cmDRUGIDOHODAK As ReadWriteCommand = connDefault.GetCommand("SELECT [IDDRUGIDOHODAK], [NAZIVDRUGIDOHODAK], [KOLONAIDDOBRASCA], [STOPAPDVA] FROM [DRUGIDOHODAK] (UPDLOCK) WHERE [IDDRUGIDOHODAK] = @IDDRUGIDOHODAK ", False)
      If cmDRUGIDOHODAK.IDbCommand.Parameters.Count = 0 Then
        cmDRUGIDOHODAK.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDDRUGIDOHODAK", SqlDbType.Int))
      End If
      cmDRUGIDOHODAK.SetParameter(0, rowDRUGIDOHODAK("IDDRUGIDOHODAK"))
      Dim DRUGIDOHODAK As IDataReader = cmDRUGIDOHODAK.FetchData()
      If cmDRUGIDOHODAK.Locked Then
        DRUGIDOHODAK.Close()
        Throw New DRUGIDOHODAKDataLockedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "DRUGIDOHODAK"))
      Else
        If cmDRUGIDOHODAK.HasMoreRows Then
          ' Object.Equals on boxed values compares the type as well as the value, so each original
          ' must be boxed as the same type that the reader call returns. A DBNull original does
          ' not equal a numeric value.
          If ((Not Vallevan.Utils.StringUtil.ObjectStringEquals(m__NAZIVDRUGIDOHODAKOriginal, dsDefault.Db.GetString(DRUGIDOHODAK, 1))) OrElse (Not m__KOLONAIDDOBRASCAOriginal.Equals(dsDefault.Db.GetInt16(DRUGIDOHODAK, 2))) OrElse (Not m__STOPAPDVAOriginal.Equals(dsDefault.Db.GetInt32(DRUGIDOHODAK, 3)))) Then
            DRUGIDOHODAK.Close()
            Throw New DRUGIDOHODAKDataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "DRUGIDOHODAK"))
          End If
        Else
          DRUGIDOHODAK.Close()
          Throw New DRUGIDOHODAKDataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "DRUGIDOHODAK"))
        End If
      End If
      DRUGIDOHODAK.Close()
    End If
  End Sub

  ''' <summary>
  ''' Inserts the parent row with all four columns, then writes its link rows through
  ''' ProcessLevelDrugidohodak, so the parent exists before any link row that names it. The
  ''' concurrency check is a no-op when Gx_mode is Insert.
  ''' </summary>
  Private Sub InsertDrugidohodak()
    CheckOptimisticConcurrencyDrugidohodak()
    AfterConfirmDrugidohodak()

    Dim cmDefault As ReadWriteCommand = connDefault.GetCommand("INSERT INTO [DRUGIDOHODAK] ([IDDRUGIDOHODAK], [NAZIVDRUGIDOHODAK], [KOLONAIDDOBRASCA], [STOPAPDVA]) VALUES (@IDDRUGIDOHODAK, @NAZIVDRUGIDOHODAK, @KOLONAIDDOBRASCA, @STOPAPDVA)", False)
    If cmDefault.IDbCommand.Parameters.Count = 0 Then
      cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDDRUGIDOHODAK", SqlDbType.Int))
      cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@NAZIVDRUGIDOHODAK", SqlDbType.NVarChar, 50))
      cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@KOLONAIDDOBRASCA", SqlDbType.SmallInt))
      cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@STOPAPDVA", SqlDbType.Int))
    End If
    cmDefault.SetParameter(0, rowDRUGIDOHODAK("IDDRUGIDOHODAK"))
    cmDefault.SetParameter(1, rowDRUGIDOHODAK("NAZIVDRUGIDOHODAK"))
    cmDefault.SetParameter(2, rowDRUGIDOHODAK("KOLONAIDDOBRASCA"))
    cmDefault.SetParameter(3, rowDRUGIDOHODAK("STOPAPDVA"))
    cmDefault.ExecuteStmt()
    ' When the command reports DupKey, the key already exists. The exception reaches Update, which
    ' rolls back the whole save.
    If cmDefault.DupKey Then
      Throw New DRUGIDOHODAKDuplicateKeyException(resourceManager.GetString("noupdate"))
    End If
    OnDRUGIDOHODAKUpdated(New DRUGIDOHODAKEventArgs(rowDRUGIDOHODAK, StatementType.Insert))
    ProcessLevelDrugidohodak()
    EndLevelDrugidohodak()
  End Sub

  ''' <summary>
  ''' Checks for concurrent changes, raises Updating, updates the three non-key columns by key,
  ''' raises Updated, and then processes this parent's link rows. The key itself is never changed by
  ''' this statement.
  ''' </summary>
  Private Sub UpdateDrugidohodak()
    CheckOptimisticConcurrencyDrugidohodak()
    AfterConfirmDrugidohodak()

    ' SetParameter indexes follow the order in which the parameters are added: the three values
    ' first, and the key last for the WHERE clause.
    Dim cmDefault As ReadWriteCommand = connDefault.GetCommand("UPDATE [DRUGIDOHODAK] SET [NAZIVDRUGIDOHODAK]=@NAZIVDRUGIDOHODAK, [KOLONAIDDOBRASCA]=@KOLONAIDDOBRASCA, [STOPAPDVA]=@STOPAPDVA  WHERE [IDDRUGIDOHODAK] = @IDDRUGIDOHODAK", False)
    If cmDefault.IDbCommand.Parameters.Count = 0 Then
      cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@NAZIVDRUGIDOHODAK", SqlDbType.NVarChar, 50))
      cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@KOLONAIDDOBRASCA", SqlDbType.SmallInt))
      cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@STOPAPDVA", SqlDbType.Int))
      cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDDRUGIDOHODAK", SqlDbType.Int))
    End If
    cmDefault.SetParameter(0, rowDRUGIDOHODAK("NAZIVDRUGIDOHODAK"))
    cmDefault.SetParameter(1, rowDRUGIDOHODAK("KOLONAIDDOBRASCA"))
    cmDefault.SetParameter(2, rowDRUGIDOHODAK("STOPAPDVA"))
    cmDefault.SetParameter(3, rowDRUGIDOHODAK("IDDRUGIDOHODAK"))
    cmDefault.ExecuteStmt()
    OnDRUGIDOHODAKUpdated(New DRUGIDOHODAKEventArgs(rowDRUGIDOHODAK, StatementType.Update))
    ProcessLevelDrugidohodak()
    EndLevelDrugidohodak()
  End Sub

  ''' <summary>
  ''' Locks and checks the parent, then processes the changed link rows for this key in the order
  ''' DRUGIDOHODAK3, 2, 1, and only then deletes the parent. Link rows deleted in this save
  ''' therefore leave the database before the row they point to. No DELETE is issued here for link
  ''' rows that are unchanged in the dataset.
  ''' </summary>
  Private Sub Delete()
    Gx_mode = StatementType.Delete
    CheckOptimisticConcurrencyDrugidohodak()
    ' The nested loops also insert or update any other changed link rows for this key, with the
    ' parent's Gx_mode overwritten by each one.
    ProcessNestedLevelDrugidohodak3()
    ProcessNestedLevelDrugidohodak2()
    ProcessNestedLevelDrugidohodak1()
    AfterConfirmDrugidohodak()

    Dim cmDefault As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [DRUGIDOHODAK]  WHERE [IDDRUGIDOHODAK] = @IDDRUGIDOHODAK", False)
    If cmDefault.IDbCommand.Parameters.Count = 0 Then
      cmDefault.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDDRUGIDOHODAK", SqlDbType.Int))
    End If
    cmDefault.ErrorMask = Vallevan.Data.ErrorMask.DupKey
    cmDefault.SetParameter(0, rowDRUGIDOHODAK("IDDRUGIDOHODAK"))
    cmDefault.ExecuteStmt()
    OnDRUGIDOHODAKUpdated(New DRUGIDOHODAKEventArgs(rowDRUGIDOHODAK, StatementType.Delete))
    rowDRUGIDOHODAK.Delete()
    sMode61 = Gx_mode
    Gx_mode = StatementType.Delete
    EndLevelDrugidohodak()
    Gx_mode = sMode61
  End Sub

  ''' <summary>
  ''' Walks the whole DRUGIDOHODAK1 table for changed rows belonging to the current parent, and
  ''' sends each one to insert, delete or update. Each parent scans every link row, so the work
  ''' grows with parents times link rows.
  ''' </summary>
  Private Sub ProcessNestedLevelDrugidohodak1()
    Dim bMcnt As Boolean
    For Each BcRowDrugidohodak1 As DataRow In DRUGIDOHODAKSet.DRUGIDOHODAK1
      rowDRUGIDOHODAK1 = BcRowDrugidohodak1
      If Vallevan.Data.Helpers.IsRowChanged(rowDRUGIDOHODAK1) Then
        If rowDRUGIDOHODAK1.RowState <> DataRowState.Deleted Then
          ' A deleted row can only be read through its Original version, which is why there are
          ' two branches. For example, a link row with IDDRUGIDOHODAK 7 that was deleted from the
          ' dataset matches parent 7 through its original value.
          bMcnt = rowDRUGIDOHODAK1.IDDRUGIDOHODAK = rowDRUGIDOHODAK.IDDRUGIDOHODAK
        Else
          bMcnt = rowDRUGIDOHODAK1("IDDRUGIDOHODAK", DataRowVersion.Original).Equals(rowDRUGIDOHODAK.IDDRUGIDOHODAK)
        End If
        If bMcnt Then
          ReadRowDrugidohodak1()
          If rowDRUGIDOHODAK1.RowState = DataRowState.Added Then
            ' Gx_mode is set explicitly, replacing the value ReadRowDrugidohodak1 derived, so the
            ' concurrency check skips Insert and runs for the other two modes.
            Gx_mode = StatementType.Insert
            InsertDrugidohodak1()
          ElseIf _Gxremove19 Then
            Gx_mode = StatementType.Delete
            DeleteDrugidohodak1()
          Else
            Gx_mode = StatementType.Update
            UpdateDrugidohodak1()
          End If
        End If
      End If
    Next
  End Sub

  ''' <summary>
  ''' Same dispatch as ProcessNestedLevelDrugidohodak1, applied to the DRUGIDOHODAK2 rows of the
  ''' current parent.
  ''' </summary>
  Private Sub ProcessNestedLevelDrugidohodak2()
    Dim bMcnt As Boolean
    For Each BcRowDrugidohodak2 As DataRow In DRUGIDOHODAKSet.DRUGIDOHODAK2
      rowDRUGIDOHODAK2 = BcRowDrugidohodak2
      If Vallevan.Data.Helpers.IsRowChanged(rowDRUGIDOHODAK2) Then
        If rowDRUGIDOHODAK2.RowState <> DataRowState.Deleted Then
          bMcnt = rowDRUGIDOHODAK2.IDDRUGIDOHODAK = rowDRUGIDOHODAK.IDDRUGIDOHODAK
        Else
          bMcnt = rowDRUGIDOHODAK2("IDDRUGIDOHODAK", DataRowVersion.Original).Equals(rowDRUGIDOHODAK.IDDRUGIDOHODAK)
        End If
        If bMcnt Then
          ReadRowDrugidohodak2()
          If rowDRUGIDOHODAK2.RowState = DataRowState.Added Then
            Gx_mode = StatementType.Insert
            InsertDrugidohodak2()
          ElseIf _Gxremove23 Then
            Gx_mode = StatementType.Delete
            DeleteDrugidohodak2()
          Else
            Gx_mode = StatementType.Update
            UpdateDrugidohodak2()
          End If
        End If
      End If
    Next
  End Sub

  ''' <summary>
  ''' Same dispatch for DRUGIDOHODAK3 rows. Delete calls this loop first, before the DRUGIDOHODAK2
  ''' and DRUGIDOHODAK1 loops.
  ''' </summary>
  Private Sub ProcessNestedLevelDrugidohodak3()
    Dim bMcnt As Boolean
    For Each BcRowDrugidohodak3 As DataRow In DRUGIDOHODAKSet.DRUGIDOHODAK3
      rowDRUGIDOHODAK3 = BcRowDrugidohodak3
      If Vallevan.Data.Helpers.IsRowChanged(rowDRUGIDOHODAK3) Then
        If rowDRUGIDOHODAK3.RowState <> DataRowState.Deleted Then
          bMcnt = rowDRUGIDOHODAK3.IDDRUGIDOHODAK = rowDRUGIDOHODAK.IDDRUGIDOHODAK
        Else
          bMcnt = rowDRUGIDOHODAK3("IDDRUGIDOHODAK", DataRowVersion.Original).Equals(rowDRUGIDOHODAK.IDDRUGIDOHODAK)
        End If
        If bMcnt Then
          ReadRowDrugidohodak3()
          If rowDRUGIDOHODAK3.RowState = DataRowState.Added Then
            Gx_mode = StatementType.Insert
            InsertDrugidohodak3()
          ElseIf _Gxremove36 Then
            Gx_mode = StatementType.Delete
            DeleteDrugidohodak3()
          Else
            Gx_mode = StatementType.Update
            UpdateDrugidohodak3()
          End If
        End If
      End If
    Next
  End Sub

  ''' <summary>
  ''' Used after a parent insert or update. Children are processed in the order 1, 2, 3, the reverse
  ''' of Delete, and the parent's Gx_mode is restored afterwards because each loop overwrites it.
  ''' </summary>
  Private Sub ProcessLevelDrugidohodak()
    sMode61 = Gx_mode
    ProcessNestedLevelDrugidohodak1()
    ProcessNestedLevelDrugidohodak2()
    ProcessNestedLevelDrugidohodak3()
    Gx_mode = sMode61
  End Sub

  ''' <summary>
  ''' Has no effect for any Gx_mode.
  ''' </summary>
  Private Sub EndLevelDrugidohodak()
    If Not (Gx_mode = StatementType.Insert) Then
    End If
  End Sub

  ''' <summary>
  ''' Builds the parent query for three cases. With maxRows below 0, it selects every row in key
  ''' order. With startRow 0, it uses TOP maxRows. Otherwise it skips the first startRow keys and
  ''' takes up to maxRows of the rest. For example, startRow 20 and maxRows 10 exclude the 20 lowest
  ''' keys and take the next 10.
  ''' </summary>
  Private Sub ScanStartDrugidohodak(ByVal startRow As Integer, ByVal maxRows As Integer)
    connDRUGIDOHODAKSelect4 = dsDefault.GetReadOnlyConnection()
    If maxRows >= 0 Then
      If startRow = 0 Then
        scmdbuf = "SELECT TOP " & maxRows.ToString() & "  [IDDRUGIDOHODAK], [NAZIVDRUGIDOHODAK], [KOLONAIDDOBRASCA], [STOPAPDVA] FROM [DRUGIDOHODAK] (NOLOCK) ORDER BY [IDDRUGIDOHODAK]"
      Else
        ' The innermost TOP picks the keys to skip, the middle TOP limits what remains, and the
        ' outer query returns the full columns in key order.
        scmdbuf = "SELECT [IDDRUGIDOHODAK], [NAZIVDRUGIDOHODAK], [KOLONAIDDOBRASCA], [STOPAPDVA] FROM [DRUGIDOHODAK] (NOLOCK) " & _
                "WHERE [IDDRUGIDOHODAK] IN ( SELECT TOP " & maxRows.ToString() & " [IDDRUGIDOHODAK]  FROM [DRUGIDOHODAK] (NOLOCK) WHERE [IDDRUGIDOHODAK] NOT IN ( SELECT TOP " & startRow.ToString() & " [IDDRUGIDOHODAK]  FROM [DRUGIDOHODAK] (NOLOCK) ORDER BY [IDDRUGIDOHODAK]) ORDER BY [IDDRUGIDOHODAK]) ORDER BY [IDDRUGIDOHODAK]"
      End If
    Else
      scmdbuf = "SELECT [IDDRUGIDOHODAK], [NAZIVDRUGIDOHODAK], [KOLONAIDDOBRASCA], [STOPAPDVA] FROM [DRUGIDOHODAK] (NOLOCK) ORDER BY [IDDRUGIDOHODAK] "
    End If
    ' No parameters are needed, because the paging numbers are part of the SQL text.
    cmDRUGIDOHODAKSelect4 = connDRUGIDOHODAKSelect4.GetCommand(scmdbuf, False)
    DRUGIDOHODAKSelect4 = cmDRUGIDOHODAKSelect4.FetchData()
    ' RcdFound61 is reset, so ScanLoadDrugidohodak alone decides whether a first row exists.
    RcdFound61 = 0
    ScanLoadDrugidohodak()
  End Sub

  ''' <summary>
  ''' Advances the parent cursor. RcdFound61 ends at 1 only if a new row was read.
  ''' </summary>
  Private Sub ScanNextDrugidohodak()
    cmDRUGIDOHODAKSelect4.HasMoreRows = DRUGIDOHODAKSelect4.Read()
    RcdFound61 = 0
    ScanLoadDrugidohodak()
  End Sub

  ''' <summary>
  ''' Copies the four parent columns from the current reader row into rowDRUGIDOHODAK, which should
  ''' be a fresh row from CreateNewRowDrugidohodak.
  ''' </summary>
  Private Sub ScanLoadDrugidohodak()
    Gx_mode = StatementType.Select
    If cmDRUGIDOHODAKSelect4.HasMoreRows Then
      RcdFound61 = 1
      rowDRUGIDOHODAK("IDDRUGIDOHODAK") = dsDefault.Db.GetInt32(DRUGIDOHODAKSelect4, 0)
      rowDRUGIDOHODAK("NAZIVDRUGIDOHODAK") = dsDefault.Db.GetString(DRUGIDOHODAKSelect4, 1)
      rowDRUGIDOHODAK("KOLONAIDDOBRASCA") = dsDefault.Db.GetInt16(DRUGIDOHODAKSelect4, 2)
      rowDRUGIDOHODAK("STOPAPDVA") = dsDefault.Db.GetInt32(DRUGIDOHODAKSelect4, 3)
    End If
  End Sub

  ''' <summary>
  ''' Closes the parent cursor after all rows and their children have been loaded.
  ''' </summary>
  Private Sub ScanEndDrugidohodak()
    DRUGIDOHODAKSelect4.Close()
    dsDefault.CloseConnection(connDRUGIDOHODAKSelect4)
  End Sub

  ''' <summary>
  ''' Raises DRUGIDOHODAKUpdating with Gx_mode before each parent statement. A handler that throws
  ''' aborts the save, which is then rolled back.
  ''' </summary>
  Private Sub AfterConfirmDrugidohodak()
    OnDRUGIDOHODAKUpdating(New DRUGIDOHODAKEventArgs(rowDRUGIDOHODAK, Gx_mode))
  End Sub

  ''' <summary>
  ''' Creates a new detached parent row. The load loop creates one after each added row, so the next
  ''' ScanLoad does not overwrite a row already in the table.
  ''' </summary>
  Private Sub CreateNewRowDrugidohodak()
    rowDRUGIDOHODAK = DRUGIDOHODAKSet.DRUGIDOHODAK.NewDRUGIDOHODAKRow
  End Sub

  ''' <summary>
  ''' Full or paged load: create a fresh row, open the cursor, then run the load loop.
  ''' </summary>
  Private Sub LoadChildDrugidohodak(ByVal startRow As Integer, ByVal maxRows As Integer)
    CreateNewRowDrugidohodak()
    ScanStartDrugidohodak(startRow, maxRows)
    LoadDataDrugidohodak(maxRows)
  End Sub

  ''' <summary>
  ''' Suspends notifications, index upkeep and constraints on all four tables while rows are added.
  ''' EndLoadData turns them back on and can throw ConstraintException if the loaded rows break a
  ''' constraint. The loop stops when the cursor ends or when recordCount reaches maxRows. With
  ''' maxRows -1, only the end of the cursor stops it.
  ''' </summary>
  Private Sub LoadDataDrugidohodak(ByVal maxRows As Integer)
    DRUGIDOHODAKSet.DRUGIDOHODAK3.BeginLoadData()
    DRUGIDOHODAKSet.DRUGIDOHODAK2.BeginLoadData()
    DRUGIDOHODAKSet.DRUGIDOHODAK1.BeginLoadData()
    DRUGIDOHODAKSet.DRUGIDOHODAK.BeginLoadData()
    Dim recordCount As Integer = 0
    If Not (RcdFound61 = 0) Then
      ' Reads the current cursor row into rowDRUGIDOHODAK again, although it already holds that
      ' row from ScanStartDrugidohodak.
      ScanLoadDrugidohodak()


      ' For example, with maxRows 2 over three rows, two rows are loaded. After the second,
      ' recordCount is 2 and the loop stops with the cursor on the third row, which
      ' ScanEndDrugidohodak then closes without loading.
      While (Not (RcdFound61 = 0)) AndAlso (Not (recordCount = maxRows))
        recordCount += 1
        ' Adds the parent and loads its link rows before CreateNewRowDrugidohodak replaces the
        ' field.
        LoadRowDrugidohodak()
        CreateNewRowDrugidohodak()
        ScanNextDrugidohodak()
      End While

    End If
    ScanEndDrugidohodak()
    DRUGIDOHODAKSet.DRUGIDOHODAK3.EndLoadData()
    DRUGIDOHODAKSet.DRUGIDOHODAK2.EndLoadData()
    DRUGIDOHODAKSet.DRUGIDOHODAK1.EndLoadData()
    DRUGIDOHODAKSet.DRUGIDOHODAK.EndLoadData()
  End Sub

  ''' <summary>
  ''' Creates a new detached link row carrying the current parent key, which ScanStartDrugidohodak1
  ''' uses as its filter.
  ''' </summary>
  Private Sub CreateNewRowDrugidohodak1()
    rowDRUGIDOHODAK1 = DRUGIDOHODAKSet.DRUGIDOHODAK1.NewDRUGIDOHODAK1Row
    rowDRUGIDOHODAK1.IDDRUGIDOHODAK = rowDRUGIDOHODAK.IDDRUGIDOHODAK
  End Sub

  ''' <summary>
  ''' Loads every DRUGIDOHODAK1 row of the current parent, with no row limit.
  ''' </summary>
  Private Sub LoadChildDrugidohodak1()
    CreateNewRowDrugidohodak1()
    ScanStartDrugidohodak1()
    LoadDataDrugidohodak1()
  End Sub

  ''' <summary>
  ''' After the last row, the loop leaves one freshly created row that is never added to the table.
  ''' </summary>
  Private Sub LoadDataDrugidohodak1()
    While (Not (RcdFound65 = 0))

      LoadRowDrugidohodak1()
      CreateNewRowDrugidohodak1()
      ScanNextDrugidohodak1()
    End While
    ScanEndDrugidohodak1()
  End Sub

  ''' <summary>
  ''' Creates a new detached DRUGIDOHODAK2 row keyed to the current parent, for use as the scan
  ''' filter and the next target row.
  ''' </summary>
  Private Sub CreateNewRowDrugidohodak2()
    rowDRUGIDOHODAK2 = DRUGIDOHODAKSet.DRUGIDOHODAK2.NewDRUGIDOHODAK2Row
    rowDRUGIDOHODAK2.IDDRUGIDOHODAK = rowDRUGIDOHODAK.IDDRUGIDOHODAK
  End Sub

  ''' <summary>
  ''' Loads every DRUGIDOHODAK2 row of the current parent.
  ''' </summary>
  Private Sub LoadChildDrugidohodak2()
    CreateNewRowDrugidohodak2()
    ScanStartDrugidohodak2()
    LoadDataDrugidohodak2()
  End Sub

  ''' <summary>
  ''' Adds rows while RcdFound69 is nonzero, then closes the cursor. The last row it creates is
  ''' never added.
  ''' </summary>
  Private Sub LoadDataDrugidohodak2()
    While (Not (RcdFound69 = 0))

      LoadRowDrugidohodak2()
      CreateNewRowDrugidohodak2()
      ScanNextDrugidohodak2()
    End While
    ScanEndDrugidohodak2()
  End Sub

  ''' <summary>
  ''' Creates a new detached DRUGIDOHODAK3 row keyed to the current parent.
  ''' </summary>
  Private Sub CreateNewRowDrugidohodak3()
    rowDRUGIDOHODAK3 = DRUGIDOHODAKSet.DRUGIDOHODAK3.NewDRUGIDOHODAK3Row
    rowDRUGIDOHODAK3.IDDRUGIDOHODAK = rowDRUGIDOHODAK.IDDRUGIDOHODAK
  End Sub

  ''' <summary>
  ''' Loads every DRUGIDOHODAK3 row of the current parent, with lookup columns from DOPRINOS and
  ''' VRSTADOPRINOS.
  ''' </summary>
  Private Sub LoadChildDrugidohodak3()
    CreateNewRowDrugidohodak3()
    ScanStartDrugidohodak3()
    LoadDataDrugidohodak3()
  End Sub

  ''' <summary>
  ''' Adds rows while RcdFound70 is nonzero, then closes the cursor.
  ''' </summary>
  Private Sub LoadDataDrugidohodak3()
    While (Not (RcdFound70 = 0))

      LoadRowDrugidohodak3()
      CreateNewRowDrugidohodak3()
      ScanNextDrugidohodak3()
    End While
    ScanEndDrugidohodak3()
  End Sub

  ''' <summary>
  ''' Adds the current parent row to the typed table. While BeginLoadData is active, constraint
  ''' checks wait until EndLoadData.
  ''' </summary>
  Private Sub AddRowDrugidohodak()
    DRUGIDOHODAKSet.DRUGIDOHODAK.AddDRUGIDOHODAKRow(rowDRUGIDOHODAK)
  End Sub

  ''' <summary>
  ''' Raised after each DRUGIDOHODAK3 statement, or after the checks of a DRUGIDOHODAK3 update, with
  ''' the row and its statement type.
  ''' </summary>
  Public Event DRUGIDOHODAK3Updated As DRUGIDOHODAK3UpdateEventHandler

  Private Sub OnDRUGIDOHODAK3Updated(ByVal e As DRUGIDOHODAK3EventArgs)
    ' DRUGIDOHODAK3UpdatedEvent is the backing delegate field that Visual Basic generates for the
    ' event. It is Nothing while no handler is attached.
    If Not (DRUGIDOHODAK3UpdatedEvent Is Nothing) Then
      RaiseEvent DRUGIDOHODAK3Updated(Me, e)
    End If
  End Sub

  ''' <summary>
  ''' Raised before each DRUGIDOHODAK3 write, carrying Gx_mode as the statement type.
  ''' </summary>
  Public Event DRUGIDOHODAK3Updating As DRUGIDOHODAK3UpdateEventHandler

  Private Sub OnDRUGIDOHODAK3Updating(ByVal e As DRUGIDOHODAK3EventArgs)
    If Not (DRUGIDOHODAK3UpdatingEvent Is Nothing) Then
      RaiseEvent DRUGIDOHODAK3Updating(Me, e)
    End If
  End Sub

  ''' <summary>
  ''' Raised after each DRUGIDOHODAK2 step, with Insert, Update or Delete as the statement type.
  ''' </summary>
  Public Event DRUGIDOHODAK2Updated As DRUGIDOHODAK2UpdateEventHandler

  Private Sub OnDRUGIDOHODAK2Updated(ByVal e As DRUGIDOHODAK2EventArgs)
    If Not (DRUGIDOHODAK2UpdatedEvent Is Nothing) Then
      RaiseEvent DRUGIDOHODAK2Updated(Me, e)
    End If
  End Sub

  ''' <summary>
  ''' Raised before each DRUGIDOHODAK2 write.
  ''' </summary>
  Public Event DRUGIDOHODAK2Updating As DRUGIDOHODAK2UpdateEventHandler

  Private Sub OnDRUGIDOHODAK2Updating(ByVal e As DRUGIDOHODAK2EventArgs)
    If Not (DRUGIDOHODAK2UpdatingEvent Is Nothing) Then
      RaiseEvent DRUGIDOHODAK2Updating(Me, e)
    End If
  End Sub

  ''' <summary>
  ''' Raised after each DRUGIDOHODAK1 step.
  ''' </summary>
  Public Event DRUGIDOHODAK1Updated As DRUGIDOHODAK1UpdateEventHandler

  Private Sub OnDRUGIDOHODAK1Updated(ByVal e As DRUGIDOHODAK1EventArgs)
    If Not (DRUGIDOHODAK1UpdatedEvent Is Nothing) Then
      RaiseEvent DRUGIDOHODAK1Updated(Me, e)
    End If
  End Sub

  ''' <summary>
  ''' Raised before each DRUGIDOHODAK1 write.
  ''' </summary>
  Public Event DRUGIDOHODAK1Updating As DRUGIDOHODAK1UpdateEventHandler

  Private Sub OnDRUGIDOHODAK1Updating(ByVal e As DRUGIDOHODAK1EventArgs)
    If Not (DRUGIDOHODAK1UpdatingEvent Is Nothing) Then
      RaiseEvent DRUGIDOHODAK1Updating(Me, e)
    End If
  End Sub

  ''' <summary>
  ''' Raised after the parent statement, before the link rows of an insert or update are processed.
  ''' </summary>
  Public Event DRUGIDOHODAKUpdated As DRUGIDOHODAKUpdateEventHandler

  Private Sub OnDRUGIDOHODAKUpdated(ByVal e As DRUGIDOHODAKEventArgs)
    If Not (DRUGIDOHODAKUpdatedEvent Is Nothing) Then
      RaiseEvent DRUGIDOHODAKUpdated(Me, e)
    End If
  End Sub

  ''' <summary>
  ''' Raised before each parent statement. On delete it comes after the link rows have been
  ''' processed.
  ''' </summary>
  Public Event DRUGIDOHODAKUpdating As DRUGIDOHODAKUpdateEventHandler

  Private Sub OnDRUGIDOHODAKUpdating(ByVal e As DRUGIDOHODAKEventArgs)
    If Not (DRUGIDOHODAKUpdatingEvent Is Nothing) Then
      RaiseEvent DRUGIDOHODAKUpdating(Me, e)
    End If
  End Sub


  ''' <summary>
  ''' Disposes the DataStore for the current call. Every public method reaches this in a Finally
  ''' block, so InitializeMembers must run again before the next database access.
  ''' </summary>
  Protected Sub Cleanup()
    dsDefault.Dispose()
  End Sub

#End Region

#Region "Private Members - Code Behind"

  ''' <summary>
  ''' Resets the flags and saved originals for a new call.
  ''' </summary>
  Private Sub Initialize()
    resourceManager = Vallevan.Utils.ResourceManager.Instance
    RcdFound61 = 0
    _Gxremove = False
    _Gxremove36 = False
    RcdFound70 = 0
    _Gxremove23 = False
    RcdFound69 = 0
    _Gxremove19 = False
    RcdFound65 = 0
    ' The originals start as distinct new Objects, which equal nothing else, until
    ' ReadRowDrugidohodak sets them.
    m__NAZIVDRUGIDOHODAKOriginal = New Object
    m__KOLONAIDDOBRASCAOriginal = New Object
    m__STOPAPDVAOriginal = New Object
    scmdbuf = ""
    If Transaction Is Nothing Then
      ' Falls back to a transaction stored in the thread's named data slot
      ' "_Vallevan_Transaction", so code on the same thread can share one transaction without
      ' setting the property. Option Strict Off permits the implicit conversion from Object.
      Transaction = System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("_Vallevan_Transaction"))
    End If
  End Sub

#End Region

#Region "Events"

  ''' <summary>
  ''' Signature for DRUGIDOHODAK3 Updating and Updated handlers.
  ''' </summary>
  Public Delegate Sub DRUGIDOHODAK3UpdateEventHandler(ByVal sender As Object, ByVal e As DRUGIDOHODAK3EventArgs)

  ''' <summary>
  ''' Carries the affected DRUGIDOHODAK3 row and the statement type to handlers. The row is the same
  ''' object the adapter writes from, so values a handler changes during Updating reach the INSERT.
  ''' Replacing Row through the setter does not change the adapter's field.
  ''' </summary>
  Public Class DRUGIDOHODAK3EventArgs
    Inherits System.EventArgs

    Public Sub New(ByVal row As DRUGIDOHODAKDataSet.DRUGIDOHODAK3Row, ByVal statementType As System.Data.StatementType)
      _dataRow = row
      _statementType = statementType
    End Sub

    Public ReadOnly Property [StatementType]() As System.Data.StatementType
      Get
        Return _statementType
      End Get
    End Property

    ''' <summary>
    ''' Public field behind StatementType. Code holding the arguments can change it directly, even
    ''' though the property is read-only.
    ''' </summary>
    Public _statementType As System.Data.StatementType

    Public Property Row() As DRUGIDOHODAKDataSet.DRUGIDOHODAK3Row
      Get
        Return _dataRow
      End Get
      Set(ByVal Value As DRUGIDOHODAKDataSet.DRUGIDOHODAK3Row)
        _dataRow = Value
      End Set
    End Property

    ''' <summary>
    ''' Public field behind Row.
    ''' </summary>
    Public _dataRow As DRUGIDOHODAKDataSet.DRUGIDOHODAK3Row
  End Class

  ''' <summary>
  ''' Signature for DRUGIDOHODAK2 Updating and Updated handlers.
  ''' </summary>
  Public Delegate Sub DRUGIDOHODAK2UpdateEventHandler(ByVal sender As Object, ByVal e As DRUGIDOHODAK2EventArgs)

  ''' <summary>
  ''' Carries the DRUGIDOHODAK2 row and statement type. Handlers share the row object with the
  ''' adapter.
  ''' </summary>
  Public Class DRUGIDOHODAK2EventArgs
    Inherits System.EventArgs

    Public Sub New(ByVal row As DRUGIDOHODAKDataSet.DRUGIDOHODAK2Row, ByVal statementType As System.Data.StatementType)
      _dataRow = row
      _statementType = statementType
    End Sub

    Public ReadOnly Property [StatementType]() As System.Data.StatementType
      Get
        Return _statementType
      End Get
    End Property

    Public _statementType As System.Data.StatementType

    Public Property Row() As DRUGIDOHODAKDataSet.DRUGIDOHODAK2Row
      Get
        Return _dataRow
      End Get
      Set(ByVal Value As DRUGIDOHODAKDataSet.DRUGIDOHODAK2Row)
        _dataRow = Value
      End Set
    End Property

    Public _dataRow As DRUGIDOHODAKDataSet.DRUGIDOHODAK2Row
  End Class

  ''' <summary>
  ''' Signature for DRUGIDOHODAK1 Updating and Updated handlers.
  ''' </summary>
  Public Delegate Sub DRUGIDOHODAK1UpdateEventHandler(ByVal sender As Object, ByVal e As DRUGIDOHODAK1EventArgs)

  ''' <summary>
  ''' Carries the DRUGIDOHODAK1 row and statement type. Handlers share the row object with the
  ''' adapter.
  ''' </summary>
  Public Class DRUGIDOHODAK1EventArgs
    Inherits System.EventArgs

    Public Sub New(ByVal row As DRUGIDOHODAKDataSet.DRUGIDOHODAK1Row, ByVal statementType As System.Data.StatementType)
      _dataRow = row
      _statementType = statementType
    End Sub

    Public ReadOnly Property [StatementType]() As System.Data.StatementType
      Get
        Return _statementType
      End Get
    End Property

    Public _statementType As System.Data.StatementType

    Public Property Row() As DRUGIDOHODAKDataSet.DRUGIDOHODAK1Row
      Get
        Return _dataRow
      End Get
      Set(ByVal Value As DRUGIDOHODAKDataSet.DRUGIDOHODAK1Row)
        _dataRow = Value
      End Set
    End Property

    Public _dataRow As DRUGIDOHODAKDataSet.DRUGIDOHODAK1Row
  End Class

  ''' <summary>
  ''' Signature for the parent Updating and Updated handlers.
  ''' </summary>
  Public Delegate Sub DRUGIDOHODAKUpdateEventHandler(ByVal sender As Object, ByVal e As DRUGIDOHODAKEventArgs)

  ''' <summary>
  ''' Carries the parent row and statement type. Values a handler changes during Updating are used
  ''' by the INSERT or UPDATE that follows.
  ''' </summary>
  Public Class DRUGIDOHODAKEventArgs
    Inherits System.EventArgs

    Public Sub New(ByVal row As DRUGIDOHODAKDataSet.DRUGIDOHODAKRow, ByVal statementType As System.Data.StatementType)
      _dataRow = row
      _statementType = statementType
    End Sub

    Public ReadOnly Property [StatementType]() As System.Data.StatementType
      Get
        Return _statementType
      End Get
    End Property

    Public _statementType As System.Data.StatementType

    Public Property Row() As DRUGIDOHODAKDataSet.DRUGIDOHODAKRow
      Get
        Return _dataRow
      End Get
      Set(ByVal Value As DRUGIDOHODAKDataSet.DRUGIDOHODAKRow)
        _dataRow = Value
      End Set
    End Property

    Public _dataRow As DRUGIDOHODAKDataSet.DRUGIDOHODAKRow
  End Class

#End Region

#Region "Exceptions"

  ''' <summary>
  ''' Thrown by Fill(DRUGIDOHODAKDataSet, Integer) when no parent row has the key. Like every
  ''' exception class below, it is serializable and passes its four constructors through to the base
  ''' type.
  ''' </summary>
  <Serializable()> _
  Public Class DRUGIDOHODAKNotFoundException
    Inherits Vallevan.DataNotFoundException
    Public Sub New()
      MyBase.new()
    End Sub
    Public Sub New(ByVal message As String)
      MyBase.new(message)
    End Sub
    Public Sub New(ByVal message As String, ByVal inner As System.Exception)
      MyBase.new(message, inner)
    End Sub
    ''' <summary>
    ''' Deserialization constructor, needed for a serializable exception to be rebuilt, for example
    ''' when it crosses an application domain boundary from this MarshalByRefObject adapter.
    ''' </summary>
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

  ''' <summary>
  ''' Thrown by CheckExtendedTableDrugidohodak3 when IDDOPRINOS names no DOPRINOS row.
  ''' </summary>
  <Serializable()> _
  Public Class DOPRINOSForeignKeyNotFoundException
    Inherits Vallevan.ForeignKeyNotFoundException
    Public Sub New()
      MyBase.new()
    End Sub
    Public Sub New(ByVal message As String)
      MyBase.new(message)
    End Sub
    Public Sub New(ByVal message As String, ByVal inner As System.Exception)
      MyBase.new(message, inner)
    End Sub
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

  ''' <summary>
  ''' Thrown by CheckExtendedTableDrugidohodak3 when a set IDVRSTADOPRINOS names no VRSTADOPRINOS
  ''' row.
  ''' </summary>
  <Serializable()> _
  Public Class VRSTADOPRINOSForeignKeyNotFoundException
    Inherits Vallevan.ForeignKeyNotFoundException
    Public Sub New()
      MyBase.new()
    End Sub
    Public Sub New(ByVal message As String)
      MyBase.new(message)
    End Sub
    Public Sub New(ByVal message As String, ByVal inner As System.Exception)
      MyBase.new(message, inner)
    End Sub
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

  ''' <summary>
  ''' Thrown when the command reports the DRUGIDOHODAK3 row locked during the UPDLOCK re-read.
  ''' </summary>
  <Serializable()> _
  Public Class DRUGIDOHODAK3DataLockedException
    Inherits Vallevan.DataLockedException
    Public Sub New()
      MyBase.new()
    End Sub
    Public Sub New(ByVal message As String)
      MyBase.new(message)
    End Sub
    Public Sub New(ByVal message As String, ByVal inner As System.Exception)
      MyBase.new(message, inner)
    End Sub
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

  ''' <summary>
  ''' Thrown when the DRUGIDOHODAK3 key pair being updated or deleted is no longer in the database.
  ''' </summary>
  <Serializable()> _
  Public Class DRUGIDOHODAK3DataChangedException
    Inherits Vallevan.DataChangedException
    Public Sub New()
      MyBase.new()
    End Sub
    Public Sub New(ByVal message As String)
      MyBase.new(message)
    End Sub
    Public Sub New(ByVal message As String, ByVal inner As System.Exception)
      MyBase.new(message, inner)
    End Sub
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

  ''' <summary>
  ''' Thrown when an inserted DRUGIDOHODAK3 key pair already exists.
  ''' </summary>
  <Serializable()> _
  Public Class DRUGIDOHODAK3DuplicateKeyException
    Inherits Vallevan.DuplicateKeyException
    Public Sub New()
      MyBase.new()
    End Sub
    Public Sub New(ByVal message As String)
      MyBase.new(message)
    End Sub
    Public Sub New(ByVal message As String, ByVal inner As System.Exception)
      MyBase.new(message, inner)
    End Sub
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

  ''' <summary>
  ''' Thrown by CheckExtendedTableDrugidohodak2 when IDPOREZ names no POREZ row.
  ''' </summary>
  <Serializable()> _
  Public Class POREZForeignKeyNotFoundException
    Inherits Vallevan.ForeignKeyNotFoundException
    Public Sub New()
      MyBase.new()
    End Sub
    Public Sub New(ByVal message As String)
      MyBase.new(message)
    End Sub
    Public Sub New(ByVal message As String, ByVal inner As System.Exception)
      MyBase.new(message, inner)
    End Sub
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

  ''' <summary>
  ''' Thrown when the command reports the DRUGIDOHODAK2 row locked during the UPDLOCK re-read.
  ''' </summary>
  <Serializable()> _
  Public Class DRUGIDOHODAK2DataLockedException
    Inherits Vallevan.DataLockedException
    Public Sub New()
      MyBase.new()
    End Sub
    Public Sub New(ByVal message As String)
      MyBase.new(message)
    End Sub
    Public Sub New(ByVal message As String, ByVal inner As System.Exception)
      MyBase.new(message, inner)
    End Sub
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

  ''' <summary>
  ''' Thrown when the DRUGIDOHODAK2 key pair being updated or deleted is gone from the database.
  ''' </summary>
  <Serializable()> _
  Public Class DRUGIDOHODAK2DataChangedException
    Inherits Vallevan.DataChangedException
    Public Sub New()
      MyBase.new()
    End Sub
    Public Sub New(ByVal message As String)
      MyBase.new(message)
    End Sub
    Public Sub New(ByVal message As String, ByVal inner As System.Exception)
      MyBase.new(message, inner)
    End Sub
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

  ''' <summary>
  ''' Thrown when an inserted DRUGIDOHODAK2 key pair already exists.
  ''' </summary>
  <Serializable()> _
  Public Class DRUGIDOHODAK2DuplicateKeyException
    Inherits Vallevan.DuplicateKeyException
    Public Sub New()
      MyBase.new()
    End Sub
    Public Sub New(ByVal message As String)
      MyBase.new(message)
    End Sub
    Public Sub New(ByVal message As String, ByVal inner As System.Exception)
      MyBase.new(message, inner)
    End Sub
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

  ''' <summary>
  ''' Thrown by CheckExtendedTableDrugidohodak1 when IDDRUGIDOHODAKODBITAK names no
  ''' DRUGIDOHODAKODBITAK row.
  ''' </summary>
  <Serializable()> _
  Public Class DRUGIDOHODAKODBITAKForeignKeyNotFoundException
    Inherits Vallevan.ForeignKeyNotFoundException
    Public Sub New()
      MyBase.new()
    End Sub
    Public Sub New(ByVal message As String)
      MyBase.new(message)
    End Sub
    Public Sub New(ByVal message As String, ByVal inner As System.Exception)
      MyBase.new(message, inner)
    End Sub
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

  ''' <summary>
  ''' Thrown when the command reports the DRUGIDOHODAK1 row locked during the UPDLOCK re-read.
  ''' </summary>
  <Serializable()> _
  Public Class DRUGIDOHODAK1DataLockedException
    Inherits Vallevan.DataLockedException
    Public Sub New()
      MyBase.new()
    End Sub
    Public Sub New(ByVal message As String)
      MyBase.new(message)
    End Sub
    Public Sub New(ByVal message As String, ByVal inner As System.Exception)
      MyBase.new(message, inner)
    End Sub
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

  ''' <summary>
  ''' Thrown when the DRUGIDOHODAK1 key pair being updated or deleted is gone from the database.
  ''' </summary>
  <Serializable()> _
  Public Class DRUGIDOHODAK1DataChangedException
    Inherits Vallevan.DataChangedException
    Public Sub New()
      MyBase.new()
    End Sub
    Public Sub New(ByVal message As String)
      MyBase.new(message)
    End Sub
    Public Sub New(ByVal message As String, ByVal inner As System.Exception)
      MyBase.new(message, inner)
    End Sub
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

  ''' <summary>
  ''' Thrown when an inserted DRUGIDOHODAK1 key pair already exists.
  ''' </summary>
  <Serializable()> _
  Public Class DRUGIDOHODAK1DuplicateKeyException
    Inherits Vallevan.DuplicateKeyException
    Public Sub New()
      MyBase.new()
    End Sub
    Public Sub New(ByVal message As String)
      MyBase.new(message)
    End Sub
    Public Sub New(ByVal message As String, ByVal inner As System.Exception)
      MyBase.new(message, inner)
    End Sub
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

  ''' <summary>
  ''' Thrown when the command reports the parent row locked during the UPDLOCK re-read.
  ''' </summary>
  <Serializable()> _
  Public Class DRUGIDOHODAKDataLockedException
    Inherits Vallevan.DataLockedException
    Public Sub New()
      MyBase.new()
    End Sub
    Public Sub New(ByVal message As String)
      MyBase.new(message)
    End Sub
    Public Sub New(ByVal message As String, ByVal inner As System.Exception)
      MyBase.new(message, inner)
    End Sub
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

  ''' <summary>
  ''' Thrown when the parent row has been removed from the database, or when any of its columns
  ''' differs from the originals saved by ReadRowDrugidohodak.
  ''' </summary>
  <Serializable()> _
  Public Class DRUGIDOHODAKDataChangedException
    Inherits Vallevan.DataChangedException
    Public Sub New()
      MyBase.new()
    End Sub
    Public Sub New(ByVal message As String)
      MyBase.new(message)
    End Sub
    Public Sub New(ByVal message As String, ByVal inner As System.Exception)
      MyBase.new(message, inner)
    End Sub
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

  ''' <summary>
  ''' Thrown when the command reports a duplicate key while inserting a parent row.
  ''' </summary>
  <Serializable()> _
  Public Class DRUGIDOHODAKDuplicateKeyException
    Inherits Vallevan.DuplicateKeyException
    Public Sub New()
      MyBase.new()
    End Sub
    Public Sub New(ByVal message As String)
      MyBase.new(message)
    End Sub
    Public Sub New(ByVal message As String, ByVal inner As System.Exception)
      MyBase.new(message, inner)
    End Sub
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class

#End Region

End Class
