' Reads and writes rows of the DJELATNIK table for a typed DJELATNIKDataSet, through a Vallevan
' DataStore that InitializeMembers opens at the start of a call and Cleanup disposes at its end.
' Fill, FillByIDDJELATNIK and FillPage first ask the shared cache and only on a miss run a SELECT,
' either by primary key or as a scan paged in IDDJELATNIK order; they then call AcceptChanges and
' store the result in the cache. Update walks the changed rows inside one transaction. For each
' row it captures the original values, compares them with the database under an update lock, and
' runs an INSERT, UPDATE or DELETE, raising DJELATNIKUpdating before and DJELATNIKUpdated after
' each statement. The helpers pass their state through instance fields, chiefly rowDJELATNIK,
' Gx_mode, RcdFound2 and the captured originals, so calls on one instance must not overlap.
Imports System.Data.SqlTypes

Imports Vallevan.Data

Imports System.Globalization
Imports System.Resources
Imports System.Runtime.CompilerServices
Imports System.Runtime.Serialization
Imports System.Threading

Imports System.Data.Common
Imports System.Data.SqlClient

''' <summary>
''' Serves the table through both IDataAdapter and IDJELATNIKDataAdapter. As a MarshalByRefObject,
''' callers in another application domain reach this instance through a proxy.
''' </summary>
Public Class DJELATNIKDataAdapter
	Inherits MarshalByRefObject
	Implements IDataAdapter
	Implements IDJELATNIKDataAdapter

	''' <summary>
	''' Typed dataset the current call reads into or writes from; each Fill and Update replaces it
	''' with the caller's set.
	''' </summary>
	Public DJELATNIKSet As DJELATNIKDataSet
	''' <summary>
	''' Handed to GetReadWriteConnection in Update; set through Transaction or taken from the thread
	''' slot in Initialize.
	''' </summary>
	Public daCurrentTransaction As IDbTransaction
	''' <summary>
	''' Row that every helper reads and writes: the enumerated row during Update, the row being
	''' filled during loads. ReadRowDjelatnik replaces it for deleted rows.
	''' </summary>
	Public rowDJELATNIK As DJELATNIKDataSet.DJELATNIKRow
	''' <summary>
	''' Created lazily by GetFillParameters; once its single Value is set, Fill(dataSet) loads only
	''' that key.
	''' </summary>
	Public fillDataParameters() As SqlParameter
	''' <summary>
	''' Leaves all state empty; the dataset and DataStore are created per call by InitializeMembers.
	''' </summary>
	Public Sub New()
		MyBase.New()
	End Sub

	''' <summary>
	''' Must run at the start of each operation that touches the database: it creates a placeholder
	''' dataset that callers then replace, resets per-call fields and opens the DataStore that
	''' Cleanup disposes.
	''' </summary>
	Private Sub InitializeMembers()
		DJELATNIKSet = New DJELATNIKDataSet()
		Initialize()
		' Create DataStores
		dsDefault = New Vallevan.Data.DataStore(New Vallevan.Data.SqlServerHandler(), Configuration.ConnectionString)
	End Sub
	#Region "Event Delegates"
	''' <summary>
	''' Shared signature of DJELATNIKUpdating and DJELATNIKUpdated.
	''' </summary>
	Public Delegate Sub DJELATNIKUpdateEventHandler(ByVal sender As Object, ByVal e As DJELATNIKEventArgs)

#Region "Custom DJELATNIK events args"
	''' <summary>
	''' Carries the row and statement kind to handlers. Setting Row changes only this object,
	''' because the adapter keeps writing from its own rowDJELATNIK field. Column changes made to
	''' the row inside a DJELATNIKUpdating handler do reach the statement, since its parameters are
	''' read after that event.
	''' </summary>
	Public Class DJELATNIKEventArgs
		Inherits EventArgs
	
		Public _statementType As StatementType
		Public _dataRow As DJELATNIKDataSet.DJELATNIKRow
		
		Public Sub New(ByVal row As DJELATNIKDataSet.DJELATNIKRow, ByVal statementType As StatementType)
			_dataRow = row
			_statementType = statementType
		End Sub
		
		Public ReadOnly Property StatementType() As StatementType
			Get
				Return _statementType
			End Get
		End Property
		
		Public Property Row() As DJELATNIKDataSet.DJELATNIKRow
			Get
				Return _dataRow
			End Get
			Set
				_dataRow = Value
			End Set
		End Property
				
	End Class

	''' <summary>
	''' Thrown by Fill(dataSet, id) when no row has the requested key.
	''' </summary>
	<Serializable()> Public Class DJELATNIKNotFoundException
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


		''' <summary>
		''' These serialization constructors let the exception be rebuilt after it crosses a
		''' serialization or remoting boundary, which the Serializable attribute needs for a custom
		''' exception.
		''' </summary>
		Protected Sub New(ByVal info As SerializationInfo,ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

	End Class ' DJELATNIKNotFoundException

	''' <summary>
	''' Thrown when the UPDLOCK read in CheckOptimisticConcurrencyDjelatnik reports the row as
	''' locked.
	''' </summary>
	<Serializable()> Public Class DJELATNIKDataLockedException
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


		Protected Sub New(ByVal info As SerializationInfo,ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

	End Class ' DJELATNIKDataLockedException

	''' <summary>
	''' Thrown when the stored row no longer matches the values captured before the change, or no
	''' longer exists.
	''' </summary>
	<Serializable()> Public Class DJELATNIKDataChangedException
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


		Protected Sub New(ByVal info As SerializationInfo,ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

	End Class  ' DJELATNIKDataChangedException

	''' <summary>
	''' Thrown when an INSERT reports a duplicate key.
	''' </summary>
	<Serializable()> Public Class DJELATNIKDuplicateKeyException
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


		Protected Sub New(ByVal info As SerializationInfo,ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

	End Class  ' DJELATNIKDuplicateKeyException

	''' <summary>
	''' Thrown by CheckDeleteErrorsDjelatnik when RACUN1 rows still refer to the key being deleted.
	''' </summary>
	<Serializable()> Public Class RACUN1InvalidDeleteException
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


		Protected Sub New(ByVal info As SerializationInfo,ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

	End Class ' RACUN1InvalidDeleteException

	''' <summary>
	''' Thrown the same way for INSTALACIJA rows; they are checked only after RACUN1 had none.
	''' </summary>
	<Serializable()> Public Class INSTALACIJAInvalidDeleteException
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


		Protected Sub New(ByVal info As SerializationInfo,ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

	End Class ' INSTALACIJAInvalidDeleteException

#End Region  ' Custom Exceptions
	#End Region  ' Event Delegates

	#Region "Transaction Property"
	''' <summary>
	''' Set this before Update to run inside an outer transaction; Initialize fills it only while it
	''' is still Nothing.
	''' </summary>
	Public Property Transaction() As IDbTransaction
	  Get
	    Return daCurrentTransaction
	  End Get
	  Set
	    daCurrentTransaction = Value
	  End Set
	End Property
	#End Region
	#Region "IDataAdapter Properties"
	''' <summary>
	''' The setter ignores its value and the getter always returns Passthrough; MissingSchemaAction
	''' below likewise always returns Ignore.
	''' </summary>
	Public Property MissingMappingAction() As MissingMappingAction Implements IDataAdapter.MissingMappingAction
		Get
			Return System.Data.MissingMappingAction.Passthrough
		End Get
		Set(ByVal Value As MissingMappingAction)
		End Set
	End Property

	Public Property MissingSchemaAction() As MissingSchemaAction Implements IDataAdapter.MissingSchemaAction
		Get
			Return System.Data.MissingSchemaAction.Ignore
		End Get
		Set(ByVal Value As MissingSchemaAction)
		End Set
	End Property

	''' <summary>
	''' Returns a new empty collection on each call, so mappings added to it are neither kept nor
	''' used.
	''' </summary>
	Public ReadOnly Property TableMappings() As ITableMappingCollection Implements IDataAdapter.TableMappings
		Get
			Return New DataTableMappingCollection()
		End Get
	End Property
	#End Region
    #Region "Members"

	''' <summary>
	''' True when the row being written was Deleted; it makes Update call Delete instead of
	''' UpdateDjelatnik.
	''' </summary>
	Private _Gxremove As Boolean
	''' <summary>
	''' Set by the concurrency check when one of the first six columns differs or the row is
	''' missing.
	''' </summary>
	Private _Condition As Boolean
    Private dsDefault As Vallevan.Data.DataStore
	Private resourceManager As ResourceManager
	''' <summary>
	''' Connection, command and reader for the count query.
	''' </summary>
	Private connDJELATNIKSelect1 As ReadOnlyConnection
	Private cmDJELATNIKSelect1 As ReadOnlyCommand
	Private DJELATNIKSelect1 As IDataReader
	Private connDefault As ReadWriteConnection
    ''' <summary>
    ''' Connection, command and reader of the running scan; they stay open from ScanStartDjelatnik
    ''' until ScanEndDjelatnik.
    ''' </summary>
    Private connDJELATNIKSelect4 As ReadOnlyConnection
    Private cmDJELATNIKSelect4 As ReadOnlyCommand
    Private DJELATNIKSelect4 As IDataReader
	''' <summary>
	''' Statement kind of the current row. ReadRowDjelatnik sets it from RowState, Delete forces
	''' Delete, and scans set Select. CheckOptimisticConcurrencyDjelatnik skips its check when it is
	''' Insert.
	''' </summary>
	Private Gx_mode As StatementType
	Private sMode2 As StatementType
    Private scmdbuf As String

        ''' <summary>
        ''' 1 after a read found a row, 0 otherwise; it drives the load loop and the found result of
        ''' FillByIDDJELATNIK.
        ''' </summary>
        Private RcdFound2 As Short

		''' <summary>
		''' Column values as they were when the row was read, compared with the database before each
		''' write. They hold placeholders from Initialize until ReadRowDjelatnik fills them.
		''' </summary>
		Private m__IMEOriginal As Object
		Private m__JMBGOriginal As Object
		Private m__OIBOriginal As Object
		Private m__TITULAOriginal As Object
		Private m__ZANIMANJEOriginal As Object
		Private m__ADRESAOriginal As Object
		Private m__TELEFONOriginal As Object
		Private m__MOBITELOriginal As Object
		Private m__KUCNIOriginal As Object
		Private m__TELEFAXOriginal As Object
		Private m__EMAILOriginal As Object

    #End Region
    #Region "Fill methods"
	''' <summary>
	''' Ignores schemaType and queries nothing. It returns a copy of the array of tables the dataset
	''' already holds.
	''' </summary>
	Public Overridable Function FillSchema(ByVal dataSet As DataSet, ByVal schemaType As SchemaType) As DataTable() Implements IDataAdapter.FillSchema
                'The Schema is already in the form of a DataSet.
		Dim result(dataSet.Tables.Count - 1) As DataTable
		dataSet.Tables.CopyTo(result, 0)
		Return result
	End Function

	''' <summary>
	''' Loads the single row whose key is in the record's IDDJELATNIK column; a DBNull there makes
	''' CInt throw InvalidCastException.
	''' </summary>
	Public Overridable Function [Fill](ByVal dataSet As DJELATNIKDataSet, ByVal dataRecord As IDataRecord) As Integer
		Return [Fill](dataSet, CInt(dataRecord("IDDJELATNIK")))
	End Function

	Public Overridable Function [Fill](ByVal dataSet As DJELATNIKDataSet, ByVal dataRecord As DataRow) As Integer
		Return [Fill](dataSet, CInt(dataRecord("IDDJELATNIK")))
	End Function

	''' <summary>
	''' Returns True on a cache hit or when the database had the row, and False when no row has the
	''' key. The search row is built with the key and filled in place by GetByPrimaryKey, so it is
	''' added to the table only when found.
	''' </summary>
	Public Overridable Function [FillByIDDJELATNIK](ByVal dataSet As DJELATNIKDataSet, ByVal iDDJELATNIK As Integer) As Boolean Implements IDJELATNIKDataAdapter.FillByIDDJELATNIK
        If Not EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "FillByIDDJELATNIK", Vallevan.Caching.FillMethod.FillByPrimaryKey, New String() {"IDDJELATNIK"}, New Object() {iDDJELATNIK}) Then
            Me.InitializeMembers()
            DJELATNIKSet = dataSet
            rowDJELATNIK = DJELATNIKSet.DJELATNIK.NewDJELATNIKRow()
            rowDJELATNIK.IDDJELATNIK = iDDJELATNIK

            Try
                LoadTableDjelatnik()
                ' Marks the loaded row Unchanged so that a later Update does not write it back.
                dataSet.AcceptChanges()

                ' Add Select results to the cache
                If RcdFound2 <> 0 Then
                    ' Only found rows are cached, so a missing key is looked up in the database
                    ' again on the next call.
                    EnterpriseLibrary.Instance.GetCache().Add(dataSet, "FillByIDDJELATNIK", Vallevan.Caching.FillMethod.FillByPrimaryKey, New String() {"IDDJELATNIK"}, New Object() {iDDJELATNIK}, Configuration.Cache.PrettyOften)
                End If
            Finally
                ' Disposes the DataStore even when the load threw; RcdFound2 can still be read
                ' afterwards.
                Me.Cleanup()
            End Try

            If RcdFound2 = 0 Then
                Return False
            End If
        End If
        Return True
	End Function

	''' <summary>
	''' Returns 0 whether the row came from the cache or the database. A missing key throws
	''' DJELATNIKNotFoundException with the "inex" resource text.
	''' </summary>
	Public Overridable Function [Fill](ByVal dataSet As DJELATNIKDataSet, ByVal iDDJELATNIK As Integer) As Integer Implements IDJELATNIKDataAdapter.Fill
		If Not Me.FillByIDDJELATNIK(dataSet, iDDJELATNIK) Then
            Throw New DJELATNIKNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "DJELATNIK"))
		End If
		Return 0
    End Function

    Public Overridable Function [Fill](ByVal dataSet As DJELATNIKDataSet) As Integer Implements IDJELATNIKDataAdapter.Fill
        ' Once GetFillParameters has been called and the parameter's Value is set, this branch
        ' wins and only one key is loaded. The Value must parse as Int32, or Int32.Parse throws.
        If Not fillDataParameters Is Nothing AndAlso Not fillDataParameters(0).Value Is Nothing Then
            ' For example, a Value of 42 loads only row 42 and throws DJELATNIKNotFoundException
            ' if it is absent.
            [Fill](dataSet, Int32.Parse(fillDataParameters(0).Value.ToString))
        ElseIf Not EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "Fill", Vallevan.Caching.FillMethod.Fill, New String() {}, New Object() {}) Then
            Try
                InitializeMembers()
                DJELATNIKSet = dataSet

                ' Start 0 with maxRows -1 selects the unbounded ORDER BY query, so every row is
                ' loaded.
                LoadChildDjelatnik(0, -1)
                dataSet.AcceptChanges()

                ' Cached under an empty key list, so later full Fills are served from this entry
                ' while the cache holds it.
                EnterpriseLibrary.Instance.GetCache().Add(dataSet, "Fill", Vallevan.Caching.FillMethod.Fill, New String() {}, New Object() {}, Configuration.Cache.PrettyOften)
            Finally
                Me.Cleanup()
            End Try
        End If

        Return 0
    End Function

    ''' <summary>
    ''' A non-typed dataset is filled through a temporary DJELATNIKDataSet and then merged in. The
    ''' caller's set gains the DJELATNIK table and its rows without needing a cast.
    ''' </summary>
    Public Overridable Function [Fill](ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Fill, IDJELATNIKDataAdapter.Fill
		DJELATNIKSet = TryCast(dataSet, DJELATNIKDataSet)
        If Not DJELATNIKSet Is Nothing Then
            Return [Fill](DJELATNIKSet)
        Else
            DJELATNIKSet = New DJELATNIKDataSet()
            [Fill](DJELATNIKSet)
            dataSet.Merge(DJELATNIKSet)
            Return 0
        End If
    End Function


	''' <summary>
	''' startRow counts the rows to skip in IDDJELATNIK order and maxRows caps the page. Both values
	''' are part of the cache key, so each page is cached separately.
	''' </summary>
	Public Overridable Function [FillPage](ByVal dataSet As DJELATNIKDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IDJELATNIKDataAdapter.FillPage
		
		If Not EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "FillPage", Vallevan.Caching.FillMethod.FillPage, New String() {}, New Object() {}, startRow, maxRows) Then
			Me.InitializeMembers()
			DJELATNIKSet = dataSet

			Try
                LoadChildDjelatnik(startRow, maxRows)
                dataSet.AcceptChanges()

                EnterpriseLibrary.Instance.GetCache().Add(dataSet, "FillPage", Vallevan.Caching.FillMethod.FillPage, New String() {}, New Object() {}, startRow, maxRows, Configuration.Cache.PrettyOften)
			Finally
				Me.Cleanup()
			End Try
			
		End If

		Return 0		
	End Function
    #End Region
	#Region "Get Record Count methods"
	''' <summary>
	''' Counts all rows in the table, opening and disposing its own DataStore.
	''' </summary>
	Public Overridable Function GetRecordCount() As Integer Implements IDJELATNIKDataAdapter.GetRecordCount
        Me.InitializeMembers()
		Try
			Return Me.GetInternalRecordCount()
		Finally
			Me.Cleanup()
		End Try
	End Function
	Private Function GetInternalRecordCount() As Integer
		connDJELATNIKSelect1 = dsDefault.GetReadOnlyConnection()
        Dim result As Integer
		DJELATNIKSelect1 = Nothing
		Try
			' NOLOCK reads without shared locks, so the count can include uncommitted changes of
			' other transactions.
			cmDJELATNIKSelect1 = connDJELATNIKSelect1.GetCommand("SELECT COUNT(*) FROM [DJELATNIK] (NOLOCK) ", False)
			DJELATNIKSelect1 = cmDJELATNIKSelect1.FetchData()
			' A NULL result counts as 0. The value is read right after FetchData, with no separate
			' Read call, as in the other readers here.
			If DJELATNIKSelect1.IsDBNull(0) Then
				result = 0
			Else
				result = DJELATNIKSelect1.GetInt32(0)
			End If
		Finally
			' The reader stays Nothing if GetCommand or FetchData threw, so it is closed only when
			' it was created.
			If Not DJELATNIKSelect1 Is Nothing Then DJELATNIKSelect1.Close()
			dsDefault.CloseConnection(connDJELATNIKSelect1)
		End Try
        Return result
	End Function
	#End Region
    #Region "Get Fill Parameters"
    ''' <summary>
    ''' Returns the same one-element array on every call. Setting fillDataParameters(0).Value makes
    ''' Fill(dataSet) load that key. This parameter is named without "@".
    ''' </summary>
    Public Overridable Function GetFillParameters() As IDataParameter() Implements IDataAdapter.GetFillParameters
        If fillDataParameters Is Nothing Then
            Dim iDDJELATNIKParam As New SqlParameter("IDDJELATNIK", SqlDbType.Int)
            ReDim fillDataParameters(0)
            fillDataParameters(0) = iDDJELATNIKParam
        End If

        Return fillDataParameters
    End Function
    #End Region
	#Region "Update methods"
	''' <summary>
	''' Writes every changed row in table order on one read-write connection and transaction, and
	''' returns 0. A non-typed DataSet makes CType throw InvalidCastException, so only Nothing
	''' reaches the ArgumentException branch.
	''' </summary>
	Public Overridable Function [Update](ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Update, IDJELATNIKDataAdapter.Update
		InitializeMembers()
        DJELATNIKSet = CType(dataSet, DJELATNIKDataSet)
        If Not DJELATNIKSet Is Nothing Then
            connDefault = dsDefault.GetReadWriteConnection(daCurrentTransaction)
            Try
                ' All statements of the batch share this transaction, so one failing row also
                ' undoes the rows written before it.
                connDefault.BeginTransaction()

                ' The loop variable is the rowDJELATNIK field itself, which is how the helpers
                ' below see the current row.
                For Each rowDJELATNIK In DJELATNIKSet.DJELATNIK
                    ' Rows that IsRowChanged does not report as changed are skipped entirely.
                    If Vallevan.Data.Helpers.IsRowChanged(rowDJELATNIK) Then
                        ' Must come first: it sets Gx_mode, the captured originals and _Gxremove,
                        ' which the write helpers depend on.
                        ReadRowDjelatnik()
                        ' Added rows are inserted; other changed rows are deleted when they were
                        ' Deleted and updated otherwise.
                        If rowDJELATNIK.RowState = DataRowState.Added Then
                            InsertDjelatnik()
                        Else
                            If _Gxremove Then
                                Delete()
                            Else
                                UpdateDjelatnik()
                            End If
                        End If
                    End If
                Next
                connDefault.Commit()
                ' The cache refresh and AcceptChanges run only after the Commit succeeded.
                EnterpriseLibrary.Instance.GetCache().Update(DJELATNIKSet, Configuration.Cache.PrettyOften)
                ' Reached only when every row and the Commit succeeded. On failure the rows keep
                ' their Added, Modified or Deleted state and can be submitted again.
                dataSet.AcceptChanges()
            Catch ex As Exception
                ' Undoes every statement of this call before the error is passed on to the caller.
                connDefault.Rollback()
                Throw ex
            Finally
                ' Disposes the DataStore on both success and failure.
                Cleanup()
            End Try
        Else
            ' This branch disposes the DataStore itself because the Try above is never entered.
            Cleanup()
            Throw New ArgumentException(resourceManager.GetString("nulldset"))
        End If
        Return 0
	End Function

	''' <summary>
	''' Reads the row by key into rowDJELATNIK and adds it to the table only if it was found.
	''' </summary>
	Private Sub LoadTableDjelatnik()
		Me.GetByPrimaryKey()
		If RcdFound2 = 1 Then
			AddRowDjelatnik()
		End If
	End Sub

	Private Sub LoadRowDjelatnik()
		AddRowDjelatnik()
	End Sub

	''' <summary>
	''' An Added row has no Original version, and reading one throws VersionNotFoundException, so
	''' its current values are captured instead. The concurrency check skips the row anyway when
	''' Gx_mode is Insert.
	''' </summary>
	Private Sub ReadRowDjelatnik()
		Gx_mode = Vallevan.Utils.Mode.FromRowState(rowDJELATNIK.RowState)
		If Not (rowDJELATNIK.RowState = DataRowState.Added) Then
			m__IMEOriginal = rowDJELATNIK("IME", DataRowVersion.Original)
			m__JMBGOriginal = rowDJELATNIK("JMBG", DataRowVersion.Original)
			m__OIBOriginal = rowDJELATNIK("OIB", DataRowVersion.Original)
			m__TITULAOriginal = rowDJELATNIK("TITULA", DataRowVersion.Original)
			m__ZANIMANJEOriginal = rowDJELATNIK("ZANIMANJE", DataRowVersion.Original)
			m__ADRESAOriginal = rowDJELATNIK("ADRESA", DataRowVersion.Original)
			m__TELEFONOriginal = rowDJELATNIK("TELEFON", DataRowVersion.Original)
			m__MOBITELOriginal = rowDJELATNIK("MOBITEL", DataRowVersion.Original)
			m__KUCNIOriginal = rowDJELATNIK("KUCNI", DataRowVersion.Original)
			m__TELEFAXOriginal = rowDJELATNIK("TELEFAX", DataRowVersion.Original)
			m__EMAILOriginal = rowDJELATNIK("EMAIL", DataRowVersion.Original)
		Else
			m__IMEOriginal = rowDJELATNIK("IME")
			m__JMBGOriginal = rowDJELATNIK("JMBG")
			m__OIBOriginal = rowDJELATNIK("OIB")
			m__TITULAOriginal = rowDJELATNIK("TITULA")
			m__ZANIMANJEOriginal = rowDJELATNIK("ZANIMANJE")
			m__ADRESAOriginal = rowDJELATNIK("ADRESA")
			m__TELEFONOriginal = rowDJELATNIK("TELEFON")
			m__MOBITELOriginal = rowDJELATNIK("MOBITEL")
			m__KUCNIOriginal = rowDJELATNIK("KUCNI")
			m__TELEFAXOriginal = rowDJELATNIK("TELEFAX")
			m__EMAILOriginal = rowDJELATNIK("EMAIL")
		End If
		' A Deleted row has no current version, so a later read of rowDJELATNIK("IDDJELATNIK")
		' would throw DeletedRowInaccessibleException.
		_Gxremove = (rowDJELATNIK.RowState = DataRowState.Deleted)
		If _Gxremove Then
			' The delete helpers then read and delete the row returned by CloneOriginalDataRow.
			rowDJELATNIK = CType(Vallevan.Utils.DataSetUtil.CloneOriginalDataRow(rowDJELATNIK), DJELATNIKDataSet.DJELATNIKRow)
		End If
	End Sub

	''' <summary>
	''' Uses its own read-only connection, not the Update transaction, and looks up the key held in
	''' rowDJELATNIK.
	''' </summary>
	Private Sub GetByPrimaryKey()
		Dim cmDJELATNIKSelect As ReadOnlyCommand
		Dim connDJELATNIKSelect As ReadOnlyConnection
		connDJELATNIKSelect = dsDefault.GetReadOnlyConnection()
		cmDJELATNIKSelect = connDJELATNIKSelect.GetCommand("SELECT [IDDJELATNIK], [IME], [JMBG], [OIB], [TITULA], [ZANIMANJE], [ADRESA], [TELEFON], [MOBITEL], [KUCNI], [TELEFAX], [EMAIL] FROM [DJELATNIK] (NOLOCK) WHERE [IDDJELATNIK] = @IDDJELATNIK ", False)
				
		' Parameters are added only when the command has none, keeping the ordinal positions that
		' the SetParameter indexes rely on.
		If cmDJELATNIKSelect.IDbCommand.Parameters.Count = 0 Then
			cmDJELATNIKSelect.IDbCommand.Parameters.Add(New SqlParameter("@IDDJELATNIK", SqlDbType.Int))
		End If
		cmDJELATNIKSelect.SetParameter(0, rowDJELATNIK("IDDJELATNIK"))
		Dim DJELATNIKSelect As IDataReader
		DJELATNIKSelect = cmDJELATNIKSelect.FetchData()
		' The first row is read straight after FetchData, and HasMoreRows tells whether there was
		' one.
		If cmDJELATNIKSelect.HasMoreRows Then
			RcdFound2 = 1
			rowDJELATNIK("IDDJELATNIK") = dsDefault.Db.GetInt32(DJELATNIKSelect, 0)
			' IME is right-trimmed wherever it is read, compared or written, so stored padding
			' does not reach the row.
			rowDJELATNIK("IME") = Vallevan.Utils.StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(DJELATNIKSelect, 1))
			rowDJELATNIK("JMBG") = dsDefault.Db.GetString(DJELATNIKSelect, 2)
			rowDJELATNIK("OIB") = dsDefault.Db.GetString(DJELATNIKSelect, 3)
			rowDJELATNIK("TITULA") = dsDefault.Db.GetString(DJELATNIKSelect, 4)
			rowDJELATNIK("ZANIMANJE") = dsDefault.Db.GetString(DJELATNIKSelect, 5)
			rowDJELATNIK("ADRESA") = dsDefault.Db.GetString(DJELATNIKSelect, 6)
			rowDJELATNIK("TELEFON") = dsDefault.Db.GetString(DJELATNIKSelect, 7)
			rowDJELATNIK("MOBITEL") = dsDefault.Db.GetString(DJELATNIKSelect, 8)
			rowDJELATNIK("KUCNI") = dsDefault.Db.GetString(DJELATNIKSelect, 9)
			rowDJELATNIK("TELEFAX") = dsDefault.Db.GetString(DJELATNIKSelect, 10)
			rowDJELATNIK("EMAIL") = dsDefault.Db.GetString(DJELATNIKSelect, 11)
			sMode2 = Gx_mode
			Gx_mode = StatementType.Select
			Gx_mode = sMode2
		Else
			RcdFound2 = 0
		End If
		DJELATNIKSelect.Close()
		dsDefault.CloseConnection(connDJELATNIKSelect)
	End Sub

	''' <summary>
	''' Runs on the Update transaction's connection with UPDLOCK. The row read here stays locked
	''' against other writers until commit or rollback, so no other writer can change it between
	''' this check and the write that follows.
	''' </summary>
	Private Sub CheckOptimisticConcurrencyDjelatnik()
		If Not Gx_mode = StatementType.Insert Then
			Dim cmDJELATNIKSelect As ReadWriteCommand
			cmDJELATNIKSelect = connDefault.GetCommand("SELECT [IDDJELATNIK], [IME], [JMBG], [OIB], [TITULA], [ZANIMANJE], [ADRESA], [TELEFON], [MOBITEL], [KUCNI], [TELEFAX], [EMAIL] FROM [DJELATNIK] (UPDLOCK) WHERE [IDDJELATNIK] = @IDDJELATNIK ", False)
				
			If cmDJELATNIKSelect.IDbCommand.Parameters.Count = 0 Then
				cmDJELATNIKSelect.IDbCommand.Parameters.Add(New SqlParameter("@IDDJELATNIK", SqlDbType.Int))
			End If
			cmDJELATNIKSelect.SetParameter(0, rowDJELATNIK("IDDJELATNIK"))
			Dim DJELATNIKSelect As IDataReader 
			DJELATNIKSelect = cmDJELATNIKSelect.FetchData()
			' A lock reported by the command becomes DJELATNIKDataLockedException, which rolls
			' back the whole Update.
			If cmDJELATNIKSelect.Locked Then
				DJELATNIKSelect.Close()
				Throw New DJELATNIKDataLockedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "DJELATNIK"))
			End If
			_Condition = False
			If cmDJELATNIKSelect.HasMoreRows Then
				If Not Vallevan.Utils.StringUtil.ObjectStringEquals(m__IMEOriginal, Vallevan.Utils.StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(DJELATNIKSelect, 1))) OrElse _
				   Not Vallevan.Utils.StringUtil.ObjectStringEquals(m__JMBGOriginal, dsDefault.Db.GetString(DJELATNIKSelect, 2)) OrElse _
				   Not Vallevan.Utils.StringUtil.ObjectStringEquals(m__OIBOriginal, dsDefault.Db.GetString(DJELATNIKSelect, 3)) OrElse _
				   Not Vallevan.Utils.StringUtil.ObjectStringEquals(m__TITULAOriginal, dsDefault.Db.GetString(DJELATNIKSelect, 4)) OrElse _
				   Not Vallevan.Utils.StringUtil.ObjectStringEquals(m__ZANIMANJEOriginal, dsDefault.Db.GetString(DJELATNIKSelect, 5)) OrElse _
				   Not Vallevan.Utils.StringUtil.ObjectStringEquals(m__ADRESAOriginal, dsDefault.Db.GetString(DJELATNIKSelect, 6)) Then
					_Condition = True
				End If
			Else
				' A missing key counts as changed, for example when someone else deleted the row
				' after it was loaded.
				_Condition = True
			End If
			' OrElse stops at _Condition, so columns 7 to 11 are not read when no row came back.
			' Example: a row loaded with TELEFON "123" that another user changed to "456" fails
			' here and throws DJELATNIKDataChangedException.
			If _Condition OrElse _
			   Not Vallevan.Utils.StringUtil.ObjectStringEquals(m__TELEFONOriginal, dsDefault.Db.GetString(DJELATNIKSelect, 7)) OrElse _
			   Not Vallevan.Utils.StringUtil.ObjectStringEquals(m__MOBITELOriginal, dsDefault.Db.GetString(DJELATNIKSelect, 8)) OrElse _
			   Not Vallevan.Utils.StringUtil.ObjectStringEquals(m__KUCNIOriginal, dsDefault.Db.GetString(DJELATNIKSelect, 9)) OrElse _
			   Not Vallevan.Utils.StringUtil.ObjectStringEquals(m__TELEFAXOriginal, dsDefault.Db.GetString(DJELATNIKSelect, 10)) OrElse _
			   Not Vallevan.Utils.StringUtil.ObjectStringEquals(m__EMAILOriginal, dsDefault.Db.GetString(DJELATNIKSelect, 11)) Then
				DJELATNIKSelect.Close()
				Throw New DJELATNIKDataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "DJELATNIK"))
			End If
			DJELATNIKSelect.Close()
		End If
	End Sub

	''' <summary>
	''' Writes the caller's IDDJELATNIK, so no key is generated here. The steps run in this order:
	''' the check (skipped for Insert), the Updating event, the INSERT, then the Updated event.
	''' </summary>
	Private Sub InsertDjelatnik()
		CheckOptimisticConcurrencyDjelatnik()
		AfterConfirmDjelatnik()
		Dim cmDJELATNIKInsert As ReadWriteCommand
		cmDJELATNIKInsert = connDefault.GetCommand("INSERT INTO [DJELATNIK] ([IDDJELATNIK], [IME], [JMBG], [OIB], [TITULA], [ZANIMANJE], [ADRESA], [TELEFON], [MOBITEL], [KUCNI], [TELEFAX], [EMAIL]) VALUES (@IDDJELATNIK, @IME, @JMBG, @OIB, @TITULA, @ZANIMANJE, @ADRESA, @TELEFON, @MOBITEL, @KUCNI, @TELEFAX, @EMAIL)", False)
			
		If cmDJELATNIKInsert.IDbCommand.Parameters.Count = 0 Then
			cmDJELATNIKInsert.IDbCommand.Parameters.Add(New SqlParameter("@IDDJELATNIK", SqlDbType.Int))
			cmDJELATNIKInsert.IDbCommand.Parameters.Add(New SqlParameter("@IME", SqlDbType.NVarChar, 100))
			cmDJELATNIKInsert.IDbCommand.Parameters.Add(New SqlParameter("@JMBG", SqlDbType.NVarChar, 13))
			cmDJELATNIKInsert.IDbCommand.Parameters.Add(New SqlParameter("@OIB", SqlDbType.NVarChar, 11))
			cmDJELATNIKInsert.IDbCommand.Parameters.Add(New SqlParameter("@TITULA", SqlDbType.NVarChar, 13))
			cmDJELATNIKInsert.IDbCommand.Parameters.Add(New SqlParameter("@ZANIMANJE", SqlDbType.NVarChar, 50))
			cmDJELATNIKInsert.IDbCommand.Parameters.Add(New SqlParameter("@ADRESA", SqlDbType.NVarChar, 150))
			cmDJELATNIKInsert.IDbCommand.Parameters.Add(New SqlParameter("@TELEFON", SqlDbType.NVarChar, 50))
			cmDJELATNIKInsert.IDbCommand.Parameters.Add(New SqlParameter("@MOBITEL", SqlDbType.NVarChar, 50))
			cmDJELATNIKInsert.IDbCommand.Parameters.Add(New SqlParameter("@KUCNI", SqlDbType.NVarChar, 50))
			cmDJELATNIKInsert.IDbCommand.Parameters.Add(New SqlParameter("@TELEFAX", SqlDbType.NVarChar, 50))
			cmDJELATNIKInsert.IDbCommand.Parameters.Add(New SqlParameter("@EMAIL", SqlDbType.NVarChar, 100))
		End If
		' Ordinals 0 to 11 follow the order in which the parameters were added above.
		cmDJELATNIKInsert.SetParameter(0, rowDJELATNIK("IDDJELATNIK"))
		cmDJELATNIKInsert.SetParameter(1, Vallevan.Utils.StringUtil.ObjectStringRightTrim(rowDJELATNIK("IME")))
		cmDJELATNIKInsert.SetParameter(2, rowDJELATNIK("JMBG"))
		cmDJELATNIKInsert.SetParameter(3, rowDJELATNIK("OIB"))
		cmDJELATNIKInsert.SetParameter(4, rowDJELATNIK("TITULA"))
		cmDJELATNIKInsert.SetParameter(5, rowDJELATNIK("ZANIMANJE"))
		cmDJELATNIKInsert.SetParameter(6, rowDJELATNIK("ADRESA"))
		cmDJELATNIKInsert.SetParameter(7, rowDJELATNIK("TELEFON"))
		cmDJELATNIKInsert.SetParameter(8, rowDJELATNIK("MOBITEL"))
		cmDJELATNIKInsert.SetParameter(9, rowDJELATNIK("KUCNI"))
		cmDJELATNIKInsert.SetParameter(10, rowDJELATNIK("TELEFAX"))
		cmDJELATNIKInsert.SetParameter(11, rowDJELATNIK("EMAIL"))
		cmDJELATNIKInsert.ExecuteStmt()
		' A duplicate key surfaces as DupKey rather than as an exception from ExecuteStmt, and
		' becomes DJELATNIKDuplicateKeyException.
		If cmDJELATNIKInsert.DupKey Then
			Throw New DJELATNIKDuplicateKeyException(resourceManager.GetString("noupdate"))
		End If
		OnDJELATNIKUpdated(New DJELATNIKEventArgs(rowDJELATNIK, StatementType.Insert))
		EndLevelDjelatnik()
	End Sub

	''' <summary>
	''' Writes all eleven non-key columns from the current row, matched by IDDJELATNIK. The
	''' concurrency check has already locked the row.
	''' </summary>
	Private Sub UpdateDjelatnik()
		CheckOptimisticConcurrencyDjelatnik()
		AfterConfirmDjelatnik()
		Dim cmDJELATNIKUpdate As ReadWriteCommand
		cmDJELATNIKUpdate = connDefault.GetCommand("UPDATE [DJELATNIK] SET [IME]=@IME, [JMBG]=@JMBG, [OIB]=@OIB, [TITULA]=@TITULA, [ZANIMANJE]=@ZANIMANJE, [ADRESA]=@ADRESA, [TELEFON]=@TELEFON, [MOBITEL]=@MOBITEL, [KUCNI]=@KUCNI, [TELEFAX]=@TELEFAX, [EMAIL]=@EMAIL " + " WHERE [IDDJELATNIK] = @IDDJELATNIK", False)
			
		If cmDJELATNIKUpdate.IDbCommand.Parameters.Count = 0 Then
			cmDJELATNIKUpdate.IDbCommand.Parameters.Add(New SqlParameter("@IME", SqlDbType.NVarChar, 100))
			cmDJELATNIKUpdate.IDbCommand.Parameters.Add(New SqlParameter("@JMBG", SqlDbType.NVarChar, 13))
			cmDJELATNIKUpdate.IDbCommand.Parameters.Add(New SqlParameter("@OIB", SqlDbType.NVarChar, 11))
			cmDJELATNIKUpdate.IDbCommand.Parameters.Add(New SqlParameter("@TITULA", SqlDbType.NVarChar, 13))
			cmDJELATNIKUpdate.IDbCommand.Parameters.Add(New SqlParameter("@ZANIMANJE", SqlDbType.NVarChar, 50))
			cmDJELATNIKUpdate.IDbCommand.Parameters.Add(New SqlParameter("@ADRESA", SqlDbType.NVarChar, 150))
			cmDJELATNIKUpdate.IDbCommand.Parameters.Add(New SqlParameter("@TELEFON", SqlDbType.NVarChar, 50))
			cmDJELATNIKUpdate.IDbCommand.Parameters.Add(New SqlParameter("@MOBITEL", SqlDbType.NVarChar, 50))
			cmDJELATNIKUpdate.IDbCommand.Parameters.Add(New SqlParameter("@KUCNI", SqlDbType.NVarChar, 50))
			cmDJELATNIKUpdate.IDbCommand.Parameters.Add(New SqlParameter("@TELEFAX", SqlDbType.NVarChar, 50))
			cmDJELATNIKUpdate.IDbCommand.Parameters.Add(New SqlParameter("@EMAIL", SqlDbType.NVarChar, 100))
			' The key parameter is added last, which matches SetParameter(11) and the WHERE
			' clause.
			cmDJELATNIKUpdate.IDbCommand.Parameters.Add(New SqlParameter("@IDDJELATNIK", SqlDbType.Int))
		End If
		cmDJELATNIKUpdate.SetParameter(0, Vallevan.Utils.StringUtil.ObjectStringRightTrim(rowDJELATNIK("IME")))
		cmDJELATNIKUpdate.SetParameter(1, rowDJELATNIK("JMBG"))
		cmDJELATNIKUpdate.SetParameter(2, rowDJELATNIK("OIB"))
		cmDJELATNIKUpdate.SetParameter(3, rowDJELATNIK("TITULA"))
		cmDJELATNIKUpdate.SetParameter(4, rowDJELATNIK("ZANIMANJE"))
		cmDJELATNIKUpdate.SetParameter(5, rowDJELATNIK("ADRESA"))
		cmDJELATNIKUpdate.SetParameter(6, rowDJELATNIK("TELEFON"))
		cmDJELATNIKUpdate.SetParameter(7, rowDJELATNIK("MOBITEL"))
		cmDJELATNIKUpdate.SetParameter(8, rowDJELATNIK("KUCNI"))
		cmDJELATNIKUpdate.SetParameter(9, rowDJELATNIK("TELEFAX"))
		cmDJELATNIKUpdate.SetParameter(10, rowDJELATNIK("EMAIL"))
		cmDJELATNIKUpdate.SetParameter(11, rowDJELATNIK("IDDJELATNIK"))
		cmDJELATNIKUpdate.ExecuteStmt()
		OnDJELATNIKUpdated(New DJELATNIKEventArgs(rowDJELATNIK, StatementType.Update))
		EndLevelDjelatnik()

	End Sub

	''' <summary>
	''' Reads the key from the row that ReadRowDjelatnik built from the original values.
	''' </summary>
	Private Sub Delete()
		' Set before the check so the row is not skipped as an insert and so handlers receive
		' Delete.
		Gx_mode = StatementType.Delete
		CheckOptimisticConcurrencyDjelatnik()
		AfterConfirmDjelatnik()
		Dim cmDJELATNIKDelete As ReadWriteCommand
		cmDJELATNIKDelete = connDefault.GetCommand("DELETE FROM [DJELATNIK] " + " WHERE [IDDJELATNIK] = @IDDJELATNIK", False)
			
		If cmDJELATNIKDelete.IDbCommand.Parameters.Count = 0 Then
			cmDJELATNIKDelete.IDbCommand.Parameters.Add(New SqlParameter("@IDDJELATNIK", SqlDbType.Int))
		End If
		' With ForeignKey in the mask, a reference violation is read afterwards from
		' ForeignKeyError.
		cmDJELATNIKDelete.ErrorMask = Vallevan.Data.ErrorMask.ForeignKey
		cmDJELATNIKDelete.SetParameter(0, rowDJELATNIK("IDDJELATNIK"))
		cmDJELATNIKDelete.ExecuteStmt()
		' CheckDeleteErrorsDjelatnik throws when RACUN1 or INSTALACIJA rows refer to the key. If
		' neither has such a row, execution continues to the Updated event.
		If cmDJELATNIKDelete.ForeignKeyError Then
			CheckDeleteErrorsDjelatnik()
		End If
		OnDJELATNIKUpdated(New DJELATNIKEventArgs(rowDJELATNIK, StatementType.Delete))
		rowDJELATNIK.Delete()
		sMode2 = Gx_mode
		Gx_mode = StatementType.Delete
		EndLevelDjelatnik()
		Gx_mode = sMode2

	End Sub

	''' <summary>
	''' Uses separate read-only connections outside the Update transaction and closes each one
	''' before throwing. RACUN1 is checked first, so a key referenced by both tables reports RACUN1.
	''' </summary>
	Private Sub CheckDeleteErrorsDjelatnik()
		Dim connDJELATNIKSelect2 As ReadOnlyConnection
		Dim cmDJELATNIKSelect2 As ReadOnlyCommand
		connDJELATNIKSelect2 = dsDefault.GetReadOnlyConnection()
		cmDJELATNIKSelect2 = connDJELATNIKSelect2.GetCommand("SELECT [IDRACUN], [RACUNGODINA], [idstavkaracuna] FROM [RACUN1] (NOLOCK) WHERE [TKOJEODRADIOIDDJELATNIK] = @IDDJELATNIK ", False)
			
		If cmDJELATNIKSelect2.IDbCommand.Parameters.Count = 0 Then
			cmDJELATNIKSelect2.IDbCommand.Parameters.Add(New SqlParameter("@IDDJELATNIK", SqlDbType.Int))
		End If
		cmDJELATNIKSelect2.SetParameter(0, rowDJELATNIK("IDDJELATNIK"))
		Dim DJELATNIKSelect2 As IDataReader
		DJELATNIKSelect2 = cmDJELATNIKSelect2.FetchData()
		If cmDJELATNIKSelect2.HasMoreRows Then
			DJELATNIKSelect2.Close()
			dsDefault.CloseConnection(connDJELATNIKSelect2)
			' The "del" text is formatted with the current culture, while the other messages use
			' InvariantCulture.
			Throw New RACUN1InvalidDeleteException(String.Format(resourceManager.GetString("del"), "RACUN1"))
		End If
		DJELATNIKSelect2.Close()
		dsDefault.CloseConnection(connDJELATNIKSelect2)

		Dim connDJELATNIKSelect3 As ReadOnlyConnection
		Dim cmDJELATNIKSelect3 As ReadOnlyCommand
		connDJELATNIKSelect3 = dsDefault.GetReadOnlyConnection()
		cmDJELATNIKSelect3 = connDJELATNIKSelect3.GetCommand("SELECT [TKODOBIVAPAUSALIDDJELATNIK], [PARTNERZADUZENJEIDPARTNER], [PROIZVODZADUZENJEIDPROIZVOD] FROM [INSTALACIJA] (NOLOCK) WHERE [TKODOBIVAPAUSALIDDJELATNIK] = @IDDJELATNIK ", False)

			If cmDJELATNIKSelect3.IDbCommand.Parameters.Count = 0 Then
				cmDJELATNIKSelect3.IDbCommand.Parameters.Add(New SqlParameter("@IDDJELATNIK", SqlDbType.Int))
			End If
			cmDJELATNIKSelect3.SetParameter(0, rowDJELATNIK("IDDJELATNIK"))
			Dim DJELATNIKSelect3 As IDataReader
			DJELATNIKSelect3 = cmDJELATNIKSelect3.FetchData()
			If cmDJELATNIKSelect3.HasMoreRows Then
				DJELATNIKSelect3.Close()
				dsDefault.CloseConnection(connDJELATNIKSelect3)
				Throw New INSTALACIJAInvalidDeleteException(String.Format(resourceManager.GetString("del"), "INSTALACIJA"))
			End If
			DJELATNIKSelect3.Close()
			dsDefault.CloseConnection(connDJELATNIKSelect3)

	End Sub

	Private Sub EndLevelDjelatnik()
		If Not Gx_mode = StatementType.Insert Then
		End If
	End Sub

	''' <summary>
	''' Builds one of three queries, all ordered by IDDJELATNIK. Example: startRow 20 with maxRows
	''' 10 keeps the keys outside the first 20 and takes the next 10, which are rows 21 to 30.
	''' startRow 0 uses a plain TOP, maxRows 0 gives TOP 0 and no rows, and a negative maxRows loads
	''' everything.
	''' </summary>
	Private Sub ScanStartDjelatnik(ByVal startRow As Integer, ByVal maxRows As Integer)
		connDJELATNIKSelect4 = dsDefault.GetReadOnlyConnection()
		If maxRows >= 0 Then
			If startRow = 0 Then
				scmdbuf = "SELECT TOP " + maxRows.ToString() + "  [IDDJELATNIK], [IME], [JMBG], [OIB], [TITULA], [ZANIMANJE], [ADRESA], [TELEFON], [MOBITEL], [KUCNI], [TELEFAX], [EMAIL] FROM [DJELATNIK] (NOLOCK) ORDER BY [IDDJELATNIK]"
			Else
				scmdbuf = "SELECT [IDDJELATNIK], [IME], [JMBG], [OIB], [TITULA], [ZANIMANJE], [ADRESA], [TELEFON], [MOBITEL], [KUCNI], [TELEFAX], [EMAIL] FROM [DJELATNIK] (NOLOCK) "
				scmdbuf = scmdbuf & "WHERE [IDDJELATNIK] IN ( SELECT TOP " + maxRows.ToString() + " [IDDJELATNIK]  FROM [DJELATNIK] (NOLOCK) "
				scmdbuf = scmdbuf & "WHERE [IDDJELATNIK] NOT IN ( SELECT TOP " + startRow.ToString() + " [IDDJELATNIK]  FROM [DJELATNIK] (NOLOCK) ORDER BY [IDDJELATNIK]) ORDER BY [IDDJELATNIK]) ORDER BY [IDDJELATNIK]"
			End If
		Else
			scmdbuf = "SELECT [IDDJELATNIK], [IME], [JMBG], [OIB], [TITULA], [ZANIMANJE], [ADRESA], [TELEFON], [MOBITEL], [KUCNI], [TELEFAX], [EMAIL] FROM [DJELATNIK] (NOLOCK) ORDER BY [IDDJELATNIK] "
		End If
		cmDJELATNIKSelect4 = connDJELATNIKSelect4.GetCommand(scmdbuf, False)
		DJELATNIKSelect4 = cmDJELATNIKSelect4.FetchData()
		' Reset here so that ScanLoadDjelatnik can set it to 1 when the reader has a row.
		RcdFound2 = 0
		ScanLoadDjelatnik()
	End Sub

	''' <summary>
	''' Advances the reader and stores the result of Read in HasMoreRows, which ScanLoadDjelatnik
	''' tests.
	''' </summary>
	Private Sub ScanNextDjelatnik()
		cmDJELATNIKSelect4.HasMoreRows = DJELATNIKSelect4.Read()
		RcdFound2 = 0
		ScanLoadDjelatnik()
	End Sub

	''' <summary>
	''' Copies the reader's current row into rowDJELATNIK; at the end of the results it leaves
	''' RcdFound2 at 0.
	''' </summary>
	Private Sub ScanLoadDjelatnik()
		Gx_mode = StatementType.Select
		If cmDJELATNIKSelect4.HasMoreRows Then
			RcdFound2 = 1
			rowDJELATNIK("IDDJELATNIK") = dsDefault.Db.GetInt32(DJELATNIKSelect4, 0)
			rowDJELATNIK("IME") = Vallevan.Utils.StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(DJELATNIKSelect4, 1))
			rowDJELATNIK("JMBG") = dsDefault.Db.GetString(DJELATNIKSelect4, 2)
			rowDJELATNIK("OIB") = dsDefault.Db.GetString(DJELATNIKSelect4, 3)
			rowDJELATNIK("TITULA") = dsDefault.Db.GetString(DJELATNIKSelect4, 4)
			rowDJELATNIK("ZANIMANJE") = dsDefault.Db.GetString(DJELATNIKSelect4, 5)
			rowDJELATNIK("ADRESA") = dsDefault.Db.GetString(DJELATNIKSelect4, 6)
			rowDJELATNIK("TELEFON") = dsDefault.Db.GetString(DJELATNIKSelect4, 7)
			rowDJELATNIK("MOBITEL") = dsDefault.Db.GetString(DJELATNIKSelect4, 8)
			rowDJELATNIK("KUCNI") = dsDefault.Db.GetString(DJELATNIKSelect4, 9)
			rowDJELATNIK("TELEFAX") = dsDefault.Db.GetString(DJELATNIKSelect4, 10)
			rowDJELATNIK("EMAIL") = dsDefault.Db.GetString(DJELATNIKSelect4, 11)
		End If
	End Sub

	''' <summary>
	''' Closes the scan reader and its connection, once per load after the loop.
	''' </summary>
	Private Sub ScanEndDjelatnik()
		DJELATNIKSelect4.Close()
		dsDefault.CloseConnection(connDJELATNIKSelect4)
	End Sub

	''' <summary>
	''' Raises DJELATNIKUpdating after the concurrency check and before the statement, passing
	''' Gx_mode as the statement kind.
	''' </summary>
	Private Sub AfterConfirmDjelatnik()
		OnDJELATNIKUpdating(New DJELATNIKEventArgs(rowDJELATNIK, Gx_mode))
	End Sub

	''' <summary>
	''' Creates a detached row that joins the table only through AddRowDjelatnik.
	''' </summary>
	Private Sub CreateNewRowDjelatnik()

		rowDJELATNIK = DJELATNIKSet.DJELATNIK.NewDJELATNIKRow()

	End Sub

	''' <summary>
	''' Order matters: the row must exist before ScanStartDjelatnik fills it from the first reader
	''' row.
	''' </summary>
	Private Sub LoadChildDjelatnik(ByVal startRow As Integer, ByVal maxRows As Integer)
		CreateNewRowDjelatnik()
		ScanStartDjelatnik(startRow, maxRows)
		LoadDataDjelatnik(maxRows)
	End Sub

	''' <summary>
	''' maxRows caps the rows added, and -1 never equals recordCount. Example with -1 and 3 rows:
	''' rows 1, 2 and 3 are added, then ScanNextDjelatnik finds none, RcdFound2 becomes 0 and the
	''' loop ends.
	''' </summary>
	Private Sub LoadDataDjelatnik(ByVal maxRows As Integer)
		Dim recordCount As Integer = 0
		' BeginLoadData suspends notifications, index upkeep and constraints during the load.
		' EndLoadData turns them back on and throws if a loaded row breaks a constraint.
		DJELATNIKSet.DJELATNIK.BeginLoadData()

		If RcdFound2 <> 0 Then
			' Fills the current row again from the reader position that ScanStartDjelatnik already
			' loaded.
			ScanLoadDjelatnik()
			Do While (RcdFound2 <> 0 AndAlso recordCount <> maxRows)
				recordCount += 1
				LoadRowDjelatnik()
				' A new detached row is made for the next reader row; the one made after the final
				' row is never added.
				CreateNewRowDjelatnik()
				ScanNextDjelatnik()
			Loop
		End If
		ScanEndDjelatnik()
        DJELATNIKSet.DJELATNIK.EndLoadData()
	End Sub

	Private Sub AddRowDjelatnik()
		DJELATNIKSet.DJELATNIK.AddDJELATNIKRow(rowDJELATNIK)
	End Sub
	#End Region
	#Region "Event Methods"
	''' <summary>
	''' Raised after each INSERT, UPDATE or DELETE succeeds but while the transaction is still open,
	''' so a later failure can still roll that write back.
	''' </summary>
	Public Event DJELATNIKUpdated As DJELATNIKUpdateEventHandler

	Private Sub OnDJELATNIKUpdated(ByVal e As DJELATNIKEventArgs)
		' DJELATNIKUpdatedEvent is the backing field Visual Basic declares for the event; it is
		' Nothing while no handler is subscribed.
		If Not DJELATNIKUpdatedEvent Is Nothing Then
			RaiseEvent DJELATNIKUpdated(Me, e)
		End If
	End Sub

	''' <summary>
	''' Raised before each write; a handler that throws aborts the batch through the rollback in
	''' Update.
	''' </summary>
	Public Event DJELATNIKUpdating As DJELATNIKUpdateEventHandler

	Private Sub OnDJELATNIKUpdating(ByVal e As DJELATNIKEventArgs)
		If Not DJELATNIKUpdatingEvent Is Nothing Then
			RaiseEvent DJELATNIKUpdating(Me, e)
		End If
	End Sub

    #End Region

    ''' <summary>
    ''' Disposes the DataStore opened by InitializeMembers; the Fill, FillPage, count and Update
    ''' paths call it from Finally blocks.
    ''' </summary>
    Protected Sub Cleanup()
        dsDefault.Dispose()
    End Sub


	''' <summary>
	''' Resets the per-call fields. The originals get fresh placeholder objects, which
	''' ReadRowDjelatnik replaces before any comparison.
	''' </summary>
	Private Sub Initialize()
		resourceManager = Vallevan.Utils.ResourceManager.Instance
		RcdFound2 = 0
		_Gxremove = False
		m__IMEOriginal = New [Object]
		m__JMBGOriginal = New [Object]
		m__OIBOriginal = New [Object]
		m__TITULAOriginal = New [Object]
		m__ZANIMANJEOriginal = New [Object]
		m__ADRESAOriginal = New [Object]
		m__TELEFONOriginal = New [Object]
		m__MOBITELOriginal = New [Object]
		m__KUCNIOriginal = New [Object]
		m__TELEFAXOriginal = New [Object]
		m__EMAILOriginal = New [Object]
		_Condition = False
		scmdbuf = ""
		' A transaction set through the Transaction property is kept. Only when none is set is one
		' taken from the calling thread's "_Vallevan_Transaction" slot. Once filled, it stays for
		' the life of the adapter.
		If Me.Transaction Is Nothing Then
			' A slot holding something other than an IDbTransaction makes CType throw
			' InvalidCastException.
			Me.Transaction = CType(Thread.GetData(Thread.GetNamedDataSlot("_Vallevan_Transaction")), IDbTransaction)
		End If

	End Sub

End Class
