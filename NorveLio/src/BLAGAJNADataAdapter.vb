' Loads and saves cash-book headers (table BLAGAJNA) and their detail lines (table BLAGAJNA1)
' between SQL Server and a typed BLAGAJNADataSet, with a cache checked before each read and
' refreshed after each save. Each public fill or count call builds a fresh DataStore through
' InitializeMembers, scans rows from a reader into the shared rowBLAGAJNA or rowBLAGAJNA1 field,
' adds them to the set, and disposes the store in Cleanup. Each header pulls its detail lines
' through a second reader. Update walks the changed header rows inside one read-write transaction,
' and each header insert, update or delete drives its matching detail rows through
' ProcessNestedLevelBlagajna1. Before a row is written, its original values are re-read under
' UPDLOCK and compared, and lookup tables are queried to fill display names or to explain a
' foreign-key failure. Nearly all working state lives in instance fields that every call
' overwrites, so calls on one instance must not overlap.
Imports Vallevan.Caching
Imports Vallevan.Data
Imports Vallevan.Utils
Imports System.Data.SqlClient
Imports System.Runtime.Serialization

''' <summary>
''' IDataAdapter is implemented by hand rather than by deriving from a framework adapter, so
''' MissingMappingAction, MissingSchemaAction, TableMappings and FillSchema return fixed results and
''' ignore anything assigned to them. As a MarshalByRefObject, an instance used from another
''' application domain is reached through a proxy rather than copied.
''' </summary>
Public Class BLAGAJNADataAdapter : Inherits MarshalByRefObject : Implements System.Data.IDataAdapter, IBLAGAJNADataAdapter

#Region " BLAGAJNADataAdapter Exceptions "

    ''' <summary>
    ''' The nested exception types below differ only in name and base class. Each one forwards the
    ''' usual four constructors, and the protected one taking SerializationInfo and StreamingContext
    ''' is what lets a serialized instance be rebuilt on the receiving side.
    ''' </summary>
    <Serializable()> Public Class BLAGAJNANotFoundException : Inherits Vallevan.DataNotFoundException
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
        Public Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()> Public Class BLGVRSTEDOKForeignKeyNotFoundException : Inherits Vallevan.ForeignKeyNotFoundException
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
        Public Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()> Public Class KONTOForeignKeyNotFoundException : Inherits Vallevan.ForeignKeyNotFoundException
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
        Public Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()> Public Class PARTNERForeignKeyNotFoundException : Inherits Vallevan.ForeignKeyNotFoundException
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
        Public Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()> Public Class ORGJEDForeignKeyNotFoundException : Inherits Vallevan.ForeignKeyNotFoundException
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
        Public Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()> Public Class MJESTOTROSKAForeignKeyNotFoundException : Inherits Vallevan.ForeignKeyNotFoundException
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
        Public Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    ''' <summary>
    ''' Inside this class the bare name binds to this nested type, so the base class must stay
    ''' qualified with Vallevan. It is thrown when a foreign-key error has no missing lookup to
    ''' blame.
    ''' </summary>
    <Serializable()> Public Class ForeignKeyNotFoundException : Inherits Vallevan.ForeignKeyNotFoundException
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
        Public Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()> Public Class BLAGAJNA1DataLockedException : Inherits Vallevan.DataLockedException
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
        Public Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()> Public Class BLAGAJNA1DataChangedException : Inherits Vallevan.DataChangedException
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
        Public Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()> Public Class BLAGAJNA1DuplicateKeyException : Inherits Vallevan.DuplicateKeyException
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
        Public Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()> Public Class DOKUMENTForeignKeyNotFoundException : Inherits Vallevan.ForeignKeyNotFoundException
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
        Public Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()> Public Class BLAGAJNADataLockedException : Inherits Vallevan.DataLockedException
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
        Public Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()> Public Class BLAGAJNADataChangedException : Inherits Vallevan.DataChangedException
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
        Public Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()> Public Class BLAGAJNADuplicateKeyException : Inherits Vallevan.DuplicateKeyException
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
        Public Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

#End Region

#Region " BLAGAJNA Events "
    ''' <summary>
    ''' Passed to BLAGAJNA1Updating before a detail statement runs and to BLAGAJNA1Updated after it.
    ''' StatementType carries the Gx_mode of that moment, and for a deleted detail the Row is the
    ''' clone that ReadRowBlagajna1 builds from the original values.
    ''' </summary>
    Public Class BLAGAJNA1EventArgs : Inherits EventArgs
        Public _statementType As StatementType
        Public _dataRow As BLAGAJNADataSet.BLAGAJNA1Row
        Public Sub New(ByVal row As BLAGAJNADataSet.BLAGAJNA1Row, ByVal statementType As StatementType)
            _dataRow = row
            _statementType = statementType
        End Sub
        Public ReadOnly Property StatementType() As StatementType
            Get
                Return _statementType
            End Get
        End Property
        Public Property Row() As BLAGAJNADataSet.BLAGAJNA1Row
            Get
                Return (_dataRow)
            End Get
            Set(ByVal Value As BLAGAJNADataSet.BLAGAJNA1Row)
                _dataRow = Value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Header counterpart of BLAGAJNA1EventArgs, passed to BLAGAJNAUpdating and BLAGAJNAUpdated.
    ''' For a deleted header, the Row is the clone made from the original values.
    ''' </summary>
    Public Class BLAGAJNAEventArgs : Inherits EventArgs
        Public _statementType As StatementType
        Public _dataRow As BLAGAJNADataSet.BLAGAJNARow
        Public Sub New(ByVal row As BLAGAJNADataSet.BLAGAJNARow, ByVal statementType As StatementType)
            _dataRow = row
            _statementType = statementType
        End Sub
        Public ReadOnly Property StatementType() As StatementType
            Get
                Return _statementType
            End Get
        End Property
        Public Property Row() As BLAGAJNADataSet.BLAGAJNARow
            Get
                Return (_dataRow)
            End Get
            Set(ByVal Value As BLAGAJNADataSet.BLAGAJNARow)
                _dataRow = Value
            End Set
        End Property
    End Class

#End Region

#Region " BLAGAJNA Event Delegates "

    Public Delegate Sub BLAGAJNA1UpdateEventHandler(ByVal sender As Object, ByVal e As BLAGAJNA1EventArgs)
    Public Delegate Sub BLAGAJNAUpdateEventHandler(ByVal sender As Object, ByVal e As BLAGAJNAEventArgs)

#End Region

#Region " BLAGAJNA vars "
    ''' <summary>
    ''' Data set that the current call reads into or writes from. InitializeMembers replaces it with
    ''' an empty set, and each public method then points it at the caller's set before any row is
    ''' created.
    ''' </summary>
    Public BLAGAJNASet As BLAGAJNADataSet
    ''' <summary>
    ''' Backing field for Transaction. Update hands it to GetReadWriteConnection, and Initialize
    ''' fills it from the thread's named data slot when it is still Nothing.
    ''' </summary>
    Public daCurrentTransaction As IDbTransaction
    ''' <summary>
    ''' Current detail row, which the scan, check and write methods all read and write instead of
    ''' taking a parameter. ProcessNestedLevelBlagajna1 reassigns it for each detail row, and
    ''' ReadRowBlagajna1 may swap it for a clone.
    ''' </summary>
    Public rowBLAGAJNA1 As BLAGAJNADataSet.BLAGAJNA1Row
    ''' <summary>
    ''' Current header row. The FillBy methods seed it with only the search key, which
    ''' GetByPrimaryKey and ScanByBLGKONTOIDKONTO then bind as their query parameter.
    ''' </summary>
    Public rowBLAGAJNA As BLAGAJNADataSet.BLAGAJNARow
    ''' <summary>
    ''' Created on first call to GetFillParameters. Once element 0 has a Value,
    ''' Fill(BLAGAJNADataSet) loads only the header with that id.
    ''' </summary>
    Public fillDataParameters() As SqlParameter
#End Region

#Region " Adapter events declarations "

    '''<summary>Occurs after a BLAGAJNA1 row is written to the database</summary>
    Public Event BLAGAJNA1Updated As BLAGAJNA1UpdateEventHandler
    '''<summary>Occurs before a BLAGAJNA1 row is written to the database</summary>
    Public Event BLAGAJNA1Updating As BLAGAJNA1UpdateEventHandler
    '''<summary>Occurs after a BLAGAJNA row is written to the database</summary>
    Public Event BLAGAJNAUpdated As BLAGAJNAUpdateEventHandler
    '''<summary>Occurs before a BLAGAJNA row is written to the database</summary>
    Public Event BLAGAJNAUpdating As BLAGAJNAUpdateEventHandler

#End Region

#Region " General vars "

    ''' <summary>
    ''' Header scan flag: 1 while the header reader is on a row, 0 when nothing matched or the
    ''' reader is exhausted. FillByBLGDOKIDDOKUMENT reads it after Cleanup to decide its result.
    ''' </summary>
    Private RcdFound55 As Short
    ''' <summary>
    ''' Detail scan flag with the same meaning for the BLAGAJNA1 reader. LoadDataBlagajna1 keeps
    ''' looping while it is nonzero.
    ''' </summary>
    Private RcdFound64 As Short
    ''' <summary>
    ''' Holds the paging SQL built by ScanStartBlagajna and ScanByBLGKONTOIDKONTO.
    ''' </summary>
    Private scmdbuf As String
    ''' <summary>
    ''' Set by ReadRowBlagajna when the current header row is deleted. Update then calls Delete
    ''' instead of UpdateBlagajna.
    ''' </summary>
    Private _Gxremove As Boolean
    ''' <summary>
    ''' Set by ReadRowBlagajna1 when the current detail row is deleted. ProcessNestedLevelBlagajna1
    ''' then calls DeleteBlagajna1.
    ''' </summary>
    Private _Gxremove17 As Boolean
    ''' <summary>
    ''' Carries the outcome of the first comparison group in CheckOptimisticConcurrencyBlagajna1 to
    ''' its second group.
    ''' </summary>
    Private _Condition As Boolean
#End Region

#Region " Data stores for select methods "

    ''' <summary>
    ''' Created in InitializeMembers and disposed in Cleanup, so it lives for one public call. It
    ''' hands out a new read-only connection for every lookup and the read-write connection used by
    ''' Update.
    ''' </summary>
    Private dsDefault As DataStore
    Private resourceManager As System.Resources.ResourceManager
    Private connBLAGAJNASelect1 As ReadOnlyConnection
    Private cmBLAGAJNASelect1 As ReadOnlyCommand
    Private BLAGAJNASelect1 As IDataReader
    Private connBLAGAJNASelect2 As ReadOnlyConnection
    Private cmBLAGAJNASelect2 As ReadOnlyCommand
    Private BLAGAJNASelect2 As IDataReader

    ''' <summary>
    ''' Read-write connection that carries Update's transaction. All UPDLOCK checks and INSERT,
    ''' UPDATE and DELETE statements run on it, so they share that transaction.
    ''' </summary>
    Private connDefault As ReadWriteConnection
    Private connBLAGAJNA1Select2 As ReadOnlyConnection
    Private cmBLAGAJNA1Select2 As ReadOnlyCommand
    Private BLAGAJNA1Select2 As IDataReader
    Private connBLAGAJNASelect5 As ReadOnlyConnection
    Private cmBLAGAJNASelect5 As ReadOnlyCommand
    Private BLAGAJNASelect5 As IDataReader

#End Region

#Region " General vars with original copies "

    ''' <summary>
    ''' Statement kind of the row being processed. It is passed to the Updating events, and the
    ''' concurrency checks skip their work when it is Insert. sMode55 and sMode64 save and restore
    ''' it around nested steps that overwrite it.
    ''' </summary>
    Private Gx_mode As StatementType
    Private sMode64 As StatementType
    Private sMode55 As StatementType
    ''' <summary>
    ''' The m__...Original fields hold the values ReadRowBlagajna1 and ReadRowBlagajna capture
    ''' before a write. The concurrency checks compare them with the values re-read from the
    ''' database.
    ''' </summary>
    Private m__BLGDATUMDOKUMENTAOriginal As Object
    Private m__BLGSVRHAOriginal As Object
    Private m__BLGIZNOSOriginal As Object
    Private m__IDORGJEDOriginal As Object
    Private m__IDMJESTOTROSKAOriginal As Object
    Private m__IDKONTOOriginal As Object
    Private m__BLGPARTNERIDPARTNEROriginal As Object
    Private m__NAZIVBLAGAJNAOriginal As Object
    Private m__BLGKONTOIDKONTOOriginal As Object

#End Region

#Region " Transaction "
    ''' <summary>
    ''' Lets a caller run Update inside an existing transaction. When left as Nothing, Initialize
    ''' looks for one in the thread slot.
    ''' </summary>
    Public Property Transaction() As IDbTransaction
        Get
            Return (daCurrentTransaction)
        End Get
        Set(ByVal Value As IDbTransaction)
            daCurrentTransaction = Value

        End Set
    End Property
#End Region

#Region " IDataAdapter Interface Implementation "

    ''' <summary>
    ''' The getter always reports Passthrough, and assignments are discarded.
    ''' </summary>
    Public Property MissingMappingAction() As MissingMappingAction Implements IDataAdapter.MissingMappingAction
        Get
            MissingMappingAction = MissingMappingAction.Passthrough
        End Get
        Set(ByVal Value As MissingMappingAction)
        End Set
    End Property

    ''' <summary>
    ''' The getter always reports Ignore, and assignments are discarded.
    ''' </summary>
    Public Property MissingSchemaAction() As MissingSchemaAction Implements IDataAdapter.MissingSchemaAction
        Get
            MissingSchemaAction = MissingSchemaAction.Ignore
        End Get
        Set(ByVal Value As MissingSchemaAction)
        End Set
    End Property

    ''' <summary>
    ''' Returns a new, empty collection on every read, so mappings added to it are never kept or
    ''' used by Fill.
    ''' </summary>
    Public ReadOnly Property TableMappings() As ITableMappingCollection Implements IDataAdapter.TableMappings
        Get
            Return New System.Data.Common.DataTableMappingCollection
        End Get
    End Property

    ''' <summary>
    ''' Returns the tables already present in dataSet without querying the database, and schemaType
    ''' is not consulted. For a set with no tables, the upper bound is -1, which gives a zero-length
    ''' array.
    ''' </summary>
    Public Overridable Function FillSchema(ByVal dataSet As DataSet, ByVal schemaType As SchemaType) As DataTable() Implements IDataAdapter.FillSchema
        Dim dataTables(dataSet.Tables.Count - 1) As DataTable
        dataSet.Tables.CopyTo(dataTables, 0)
        Return dataTables
    End Function

    ''' <summary>
    ''' Reads BLGDOKIDDOKUMENT from the record, converts it to Integer and delegates to
    ''' Fill(dataSet, Integer). A header that does not exist therefore raises
    ''' BLAGAJNANotFoundException, and a record without that column fails on the lookup.
    ''' </summary>
    Public Overridable Function Fill(ByVal dataSet As BLAGAJNADataSet, ByVal dataRecord As IDataRecord) As Integer
        Return Fill(dataSet, CType(dataRecord("BLGDOKIDDOKUMENT"), Integer))
    End Function

    ''' <summary>
    ''' Same as the IDataRecord overload, but reads the id from a DataRow.
    ''' </summary>
    Public Overridable Function Fill(ByVal dataSet As BLAGAJNADataSet, ByVal dataRecord As DataRow) As Integer
        Return Fill(dataSet, CType(dataRecord("BLGDOKIDDOKUMENT"), Integer))
    End Function

    ''' <summary>
    ''' Returns True on a cache hit or when the header was found, and False when no header has that
    ''' id. When found, the header is added to dataSet together with all of its detail lines.
    ''' </summary>
    Public Overridable Function FillByBLGDOKIDDOKUMENT(ByVal dataSet As BLAGAJNADataSet, ByVal bLGDOKIDDOKUMENT As Integer) As Boolean
        ' When Retrieve returns True, no connection is opened and the method returns True
        ' directly.
        If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillByBLGDOKIDDOKUMENT", FillMethod.FillByPrimaryKey, New String() {"BLGDOKIDDOKUMENT"}, New Object() {bLGDOKIDDOKUMENT}) Then

            InitializeMembers()
            Me.BLAGAJNASet = dataSet

            ' The new row stays detached and holds only the id, so GetByPrimaryKey can bind it as
            ' its parameter. LoadTableBlagajna adds the row to the table only when the id was
            ' found.
            rowBLAGAJNA = BLAGAJNASet.BLAGAJNA.NewBLAGAJNARow
            rowBLAGAJNA.BLGDOKIDDOKUMENT = bLGDOKIDDOKUMENT

            Try
                LoadTableBlagajna()
                ' AcceptChanges marks the loaded rows Unchanged, so a later Update does not insert
                ' them again.
                dataSet.AcceptChanges()

                ' Only a found header is cached, so a missing id is queried again on the next
                ' call.
                If RcdFound55 <> 0 Then
                    EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillByBLGDOKIDDOKUMENT", FillMethod.FillByPrimaryKey, New String() {"BLGDOKIDDOKUMENT"}, New Object() {bLGDOKIDDOKUMENT}, Configuration.Cache.PrettyOften)
                End If

            Finally
                ' Cleanup runs even when the load throws. RcdFound55 is an instance field, so its
                ' value is still readable afterwards.
                Me.Cleanup()
            End Try

            If RcdFound55 = 0 Then

                Return False

            End If
        End If

        Return True

    End Function

    ''' <summary>
    ''' Turns a False result from FillByBLGDOKIDDOKUMENT into BLAGAJNANotFoundException. On success
    ''' it returns 0, not a row count.
    ''' </summary>
    Public Overridable Function Fill(ByVal dataSet As BLAGAJNADataSet, ByVal bLGDOKIDDOKUMENT As Integer) As Integer
        If Not FillByBLGDOKIDDOKUMENT(dataSet, bLGDOKIDDOKUMENT) Then

            Throw New BLAGAJNANotFoundException(String.Format(Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("inex"), New Object() {"BLAGAJNA"}))

        Else

            Return 0

        End If
    End Function

    Public Overridable Function Fill(ByVal dataSet As BLAGAJNADataSet) As Integer
        ' Once GetFillParameters has created the parameter and its value is set, this overload
        ' loads only the header whose id is that value. The value must parse as an Integer.
        If fillDataParameters IsNot Nothing AndAlso fillDataParameters(0).Value IsNot Nothing Then
            Fill(dataSet, Integer.Parse(fillDataParameters(0).Value.ToString))
        Else

            ' On a cache miss, all headers and their details are loaded, and the result is cached
            ' under an empty key list.
            If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "Fill", FillMethod.Fill, New String() {}, New Object() {}) Then
                Try
                    InitializeMembers()
                    Me.BLAGAJNASet = dataSet
                    ' A start of 0 with maxRows of -1 builds a query without TOP, and the loop in
                    ' LoadDataBlagajna never stops on its counter, because rowCount never equals
                    ' -1.
                    LoadChildBlagajna(0, -1)
                    dataSet.AcceptChanges()
                    EnterpriseLibrary.Instance.GetCache.Add(dataSet, "Fill", FillMethod.Fill, New String() {}, New Object() {}, Configuration.Cache.PrettyOften)
                Finally
                    Me.Cleanup()
                End Try
            End If
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Loads every header whose BLGKONTOIDKONTO matches, together with their detail lines, and
    ''' always returns 0. Unlike the primary-key fill, the result is cached even when no header
    ''' matched.
    ''' </summary>
    Public Overridable Function FillByBLGKONTOIDKONTO(ByVal dataSet As BLAGAJNADataSet, ByVal bLGKONTOIDKONTO As String) As Integer
        If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillByBLGKONTOIDKONTO", FillMethod.FillBy, New String() {"BLGKONTOIDKONTO"}, New Object() {bLGKONTOIDKONTO}) Then

            InitializeMembers()
            Me.BLAGAJNASet = dataSet

            rowBLAGAJNA = BLAGAJNASet.BLAGAJNA.NewBLAGAJNARow
            ' Seeds the detached row with the account id, which ScanByBLGKONTOIDKONTO right-trims
            ' and binds as @BLGKONTOIDKONTO.
            rowBLAGAJNA.BLGKONTOIDKONTO = bLGKONTOIDKONTO

            Try
                LoadByBLGKONTOIDKONTO()
                dataSet.AcceptChanges()

                EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillByBLGKONTOIDKONTO", FillMethod.FillBy, New String() {"BLGKONTOIDKONTO"}, New Object() {bLGKONTOIDKONTO}, Configuration.Cache.PrettyOften)
            Finally
                Me.Cleanup()
            End Try

        End If

        Return 0

    End Function

    ''' <summary>
    ''' startRow and maxRows are part of the cache key, so each page is cached separately. For
    ''' example, startRow 20 with maxRows 10 loads the 21st to 30th matching headers in
    ''' BLGDOKIDDOKUMENT order.
    ''' </summary>
    Public Overridable Function FillPageByBLGKONTOIDKONTO(ByVal dataSet As BLAGAJNADataSet, ByVal bLGKONTOIDKONTO As String, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
        If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillPageByBLGKONTOIDKONTO", FillMethod.FillPageBy, New String() {"BLGKONTOIDKONTO"}, New Object() {bLGKONTOIDKONTO}, startRow, maxRows) Then

            InitializeMembers()
            Me.BLAGAJNASet = dataSet

            rowBLAGAJNA = BLAGAJNASet.BLAGAJNA.NewBLAGAJNARow
            rowBLAGAJNA.BLGKONTOIDKONTO = bLGKONTOIDKONTO

            Try
                LoadByBLGKONTOIDKONTO(startRow, maxRows)
                dataSet.AcceptChanges()

                EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillPageByBLGKONTOIDKONTO", FillMethod.FillPageBy, New String() {"BLGKONTOIDKONTO"}, New Object() {bLGKONTOIDKONTO}, startRow, maxRows, Configuration.Cache.PrettyOften)
            Finally
                Me.Cleanup()
            End Try

        End If

        Return 0

    End Function

    ''' <summary>
    ''' Counts the headers with a given account without consulting the cache. It opens and disposes
    ''' its own DataStore.
    ''' </summary>
    Public Overridable Function GetRecordCountByBLGKONTOIDKONTO(ByVal bLGKONTOIDKONTO As String) As Integer
        Me.InitializeMembers()
        Try
            Return GetInternalRecordCountByBLGKONTOIDKONTO(bLGKONTOIDKONTO)
        Finally
            Me.Cleanup()
        End Try
    End Function

    ''' <summary>
    ''' The COUNT(*) query always returns exactly one row. Column 0 is read straight after
    ''' FetchData, so the code relies on FetchData leaving the reader positioned on that row.
    ''' </summary>
    Private Function GetInternalRecordCountByBLGKONTOIDKONTO(ByVal bLGKONTOIDKONTO As String) As Integer

        connBLAGAJNASelect1 = dsDefault.GetReadOnlyConnection()
        BLAGAJNASelect1 = Nothing
        Try
            ' The NOLOCK hint reads without shared locks, so the count can include rows from
            ' transactions that have not committed.
            cmBLAGAJNASelect1 = connBLAGAJNASelect1.GetCommand("SELECT COUNT(*) FROM [BLAGAJNA] (NOLOCK) WHERE [BLGKONTOIDKONTO] = @BLGKONTOIDKONTO ", False)
            ' GetCommand may return a command that already has its parameters, so the parameter is
            ' added only when the collection is empty.
            If cmBLAGAJNASelect1.IDbCommand.Parameters.Count = 0 Then
                cmBLAGAJNASelect1.IDbCommand.Parameters.Add(New SqlParameter("@BLGKONTOIDKONTO", SqlDbType.NVarChar, 14))
            End If
            ' The key is right-trimmed before binding, the same way account ids are trimmed
            ' wherever this class reads or writes them.
            cmBLAGAJNASelect1.SetParameter(0, StringUtil.ObjectStringRightTrim(bLGKONTOIDKONTO))

            BLAGAJNASelect1 = cmBLAGAJNASelect1.FetchData

            If BLAGAJNASelect1.IsDBNull(0) Then
                GetInternalRecordCountByBLGKONTOIDKONTO = 0
            Else
                GetInternalRecordCountByBLGKONTOIDKONTO = BLAGAJNASelect1.GetInt32(0)
            End If
        Finally
            If Not BLAGAJNASelect1 Is Nothing Then BLAGAJNASelect1.Close()
            dsDefault.CloseConnection(connBLAGAJNASelect1)
        End Try
    End Function

    ''' <summary>
    ''' Interface entry point. A null argument raises ArgumentNullException. A BLAGAJNADataSet is
    ''' filled directly, and any other DataSet receives the loaded tables through Merge. The return
    ''' value is always 0.
    ''' </summary>
    Public Overridable Function Fill(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Fill, IBLAGAJNADataAdapter.Fill

        If dataSet Is Nothing Then
            Throw New ArgumentNullException("dataSet")
        End If
        BLAGAJNASet = TryCast(dataSet, BLAGAJNADataSet)
        If BLAGAJNASet IsNot Nothing Then
            ' A BLAGAJNADataSet argument is filled directly; any other set receives a merged copy.
            Return Fill(BLAGAJNASet)
        End If

        ' A temporary typed set is loaded and then merged into the caller's set, so tables and
        ' columns are added to it under their typed names.
        BLAGAJNASet = New BLAGAJNADataSet
        Fill(BLAGAJNASet)
        dataSet.Merge(BLAGAJNASet)
        Return 0

    End Function

    ''' <summary>
    ''' Loads one page of headers, with startRow rows skipped and at most maxRows rows taken, plus
    ''' each header's detail lines. Each startRow and maxRows pair is cached separately.
    ''' </summary>
    Public Overridable Function FillPage(ByVal dataSet As BLAGAJNADataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IBLAGAJNADataAdapter.FillPage

        If Not EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillPage", FillMethod.FillPage, New String() {}, New Object() {}, startRow, maxRows) Then

            InitializeMembers()
            Me.BLAGAJNASet = dataSet

            Try
                LoadChildBlagajna(startRow, maxRows)
                dataSet.AcceptChanges()
                EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillPage", FillMethod.FillPage, New String() {}, New Object() {}, startRow, maxRows, Configuration.Cache.PrettyOften)
            Finally
                Me.Cleanup()
            End Try

        End If

        Return 0

    End Function

    ''' <summary>
    ''' Counts all headers without consulting the cache, using its own DataStore.
    ''' </summary>
    Public Overridable Function GetRecordCount() As Integer
        InitializeMembers()
        Try
            Return GetInternalRecordCount()
        Finally
            Me.Cleanup()
        End Try
    End Function

    ''' <summary>
    ''' Same pattern as the account count, without a filter or parameter. The NOLOCK hint means
    ''' uncommitted rows can be counted.
    ''' </summary>
    Private Function GetInternalRecordCount() As Integer

        connBLAGAJNASelect2 = dsDefault.GetReadOnlyConnection()
        BLAGAJNASelect2 = Nothing
        Try
            cmBLAGAJNASelect2 = connBLAGAJNASelect2.GetCommand("SELECT COUNT(*) FROM [BLAGAJNA] (NOLOCK) ", False)

            BLAGAJNASelect2 = cmBLAGAJNASelect2.FetchData

            If BLAGAJNASelect2.IsDBNull(0) Then
                GetInternalRecordCount = 0
            Else
                GetInternalRecordCount = BLAGAJNASelect2.GetInt32(0)
            End If
        Finally
            If Not BLAGAJNASelect2 Is Nothing Then BLAGAJNASelect2.Close()
            dsDefault.CloseConnection(connBLAGAJNASelect2)
        End Try
    End Function

    ''' <summary>
    ''' The array is built once per adapter instance, and the same array is returned on every call,
    ''' so a Value the caller sets stays in place for later Fill calls. For example, after
    ''' GetFillParameters()(0).Value = 42, Fill(set) loads header 42 or throws
    ''' BLAGAJNANotFoundException.
    ''' </summary>
    Public Overridable Function GetFillParameters() As IDataParameter() Implements IDataAdapter.GetFillParameters, IBLAGAJNADataAdapter.GetFillParameters
        If Me.fillDataParameters Is Nothing Then

            Dim Param1 As New SqlParameter("BLGDOKIDDOKUMENT", SqlDbType.Int)
            Me.fillDataParameters = New SqlParameter() {Param1}
        End If
        Return Me.fillDataParameters
    End Function

#End Region

#Region " Update "

    ''' <summary>
    ''' Writes every changed header, and the detail lines under it, in one transaction. Either all
    ''' writes commit, or the first exception rolls back everything and is rethrown. A BLAGAJNA1
    ''' change is visited only through a changed header with the same BLGDOKIDDOKUMENT, so detail
    ''' changes under an Unchanged header are not reached by this loop.
    ''' </summary>
    Public Overridable Function Update(ByVal dataSet As System.Data.DataSet) As Integer Implements System.Data.IDataAdapter.Update, IBLAGAJNADataAdapter.Update

        InitializeMembers()

        ' This narrowing assignment casts at run time. A DataSet of any other type fails the cast,
        ' and Nothing leads to the ArgumentException at the end.
        BLAGAJNASet = dataSet

        If BLAGAJNASet IsNot Nothing Then
            ' Passing Transaction means an outer transaction, set on the adapter or found in the
            ' thread slot, is used for this connection.
            connDefault = dsDefault.GetReadWriteConnection(Me.Transaction)
            Try
                connDefault.BeginTransaction()
                ' Unchanged header rows are skipped by IsRowChanged. For each changed row, the
                ' state saved by ReadRowBlagajna decides between insert, delete and update.
                For Each rowBLAGAJNA As BLAGAJNADataSet.BLAGAJNARow In BLAGAJNASet.BLAGAJNA

                    Me.rowBLAGAJNA = rowBLAGAJNA
                    If Vallevan.Data.Helpers.IsRowChanged(rowBLAGAJNA) Then
                        ' ReadRowBlagajna must run first. It sets Gx_mode, captures the original
                        ' values for the concurrency check, and for a deleted row swaps
                        ' rowBLAGAJNA for a readable clone and sets _Gxremove.
                        ReadRowBlagajna()
                        If rowBLAGAJNA.RowState = DataRowState.Added Then
                            InsertBlagajna()
                        Else
                            If _Gxremove Then
                                Delete()
                            Else
                                UpdateBlagajna()
                            End If
                        End If
                    End If
                Next
                ' Commit happens only after every row has been written, so a failure on any row
                ' leaves nothing committed.
                connDefault.Commit()

                ' The cache is refreshed with the saved set before AcceptChanges clears the row
                ' states.
                EnterpriseLibrary.Instance.GetCache.Update(BLAGAJNASet, Configuration.Cache.PrettyOften)
                ' Rows become Unchanged only after a successful commit. On failure they keep their
                ' Added, Modified or Deleted state, so the same set can be submitted again.
                dataSet.AcceptChanges()
            Catch e As Exception
                ' Rollback comes before the rethrow, and the Finally block then disposes the
                ' store.
                connDefault.Rollback()
                Throw e
            Finally
                Me.Cleanup()
            End Try

        Else
            Throw New ArgumentException(resourceManager.GetString("nulldset"))
        End If

        Return 0
    End Function

#End Region

#Region " Update BLAGAJNA1 "

    ''' <summary>
    ''' Adds the current detail row. Its values were already copied in by ScanLoadBlagajna1.
    ''' </summary>
    Private Sub LoadRowBlagajna1()

        AddRowBlagajna1()

    End Sub

    ''' <summary>
    ''' Prepares the current detail row for a write. It sets Gx_mode from the row state and
    ''' snapshots the values that CheckOptimisticConcurrencyBlagajna1 compares. For a deleted row,
    ''' it also replaces rowBLAGAJNA1 with a readable clone.
    ''' </summary>
    Private Sub ReadRowBlagajna1()
        Gx_mode = Mode.FromRowState(rowBLAGAJNA1.RowState)
        ' An Added row has no Original version, and asking for one throws, so its current values
        ' serve as the snapshot.
        If rowBLAGAJNA1.RowState <> DataRowState.Added Then
            m__BLGDATUMDOKUMENTAOriginal = rowBLAGAJNA1.Item("BLGDATUMDOKUMENTA", DataRowVersion.Original)
            m__BLGSVRHAOriginal = rowBLAGAJNA1.Item("BLGSVRHA", DataRowVersion.Original)
            m__BLGIZNOSOriginal = rowBLAGAJNA1.Item("BLGIZNOS", DataRowVersion.Original)
            m__IDORGJEDOriginal = rowBLAGAJNA1.Item("IDORGJED", DataRowVersion.Original)
            m__IDMJESTOTROSKAOriginal = rowBLAGAJNA1.Item("IDMJESTOTROSKA", DataRowVersion.Original)
            m__IDKONTOOriginal = rowBLAGAJNA1.Item("IDKONTO", DataRowVersion.Original)
            m__BLGPARTNERIDPARTNEROriginal = rowBLAGAJNA1.Item("BLGPARTNERIDPARTNER", DataRowVersion.Original)
        Else
            m__BLGDATUMDOKUMENTAOriginal = rowBLAGAJNA1.Item("BLGDATUMDOKUMENTA")
            m__BLGSVRHAOriginal = rowBLAGAJNA1.Item("BLGSVRHA")
            m__BLGIZNOSOriginal = rowBLAGAJNA1.Item("BLGIZNOS")
            m__IDORGJEDOriginal = rowBLAGAJNA1.Item("IDORGJED")
            m__IDMJESTOTROSKAOriginal = rowBLAGAJNA1.Item("IDMJESTOTROSKA")
            m__IDKONTOOriginal = rowBLAGAJNA1.Item("IDKONTO")
            m__BLGPARTNERIDPARTNEROriginal = rowBLAGAJNA1.Item("BLGPARTNERIDPARTNER")
        End If
        ' A deleted row's current values cannot be read, so later steps work on a clone holding
        ' the original values.
        _Gxremove17 = (rowBLAGAJNA1.RowState = DataRowState.Deleted)
        If _Gxremove17 Then
            rowBLAGAJNA1 = DirectCast(DataSetUtil.CloneOriginalDataRow(rowBLAGAJNA1), BLAGAJNADataSet.BLAGAJNA1Row)
        End If
    End Sub

    ''' <summary>
    ''' Before an insert or update, looks up the three referenced tables to fill the row's display
    ''' names. A missing referenced row raises the matching ForeignKeyNotFound exception. Each
    ''' lookup opens and closes its own read-only connection.
    ''' </summary>
    Private Sub CheckExtendedTableBlagajna1()

        Dim connBLGVRSTEDOK As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
        ' The document type is mandatory: no match throws BLGVRSTEDOKForeignKeyNotFoundException,
        ' whatever the id value.
        Dim cmBLGVRSTEDOK As ReadOnlyCommand = connBLGVRSTEDOK.GetCommand("SELECT [NAZIVVRSTEDOK] FROM [BLGVRSTEDOK] (NOLOCK) WHERE [IDBLGVRSTEDOK] = @IDBLGVRSTEDOK ", False)
        If cmBLGVRSTEDOK.IDbCommand.Parameters.Count = 0 Then
            cmBLGVRSTEDOK.IDbCommand.Parameters.Add(New SqlParameter("@IDBLGVRSTEDOK", SqlDbType.Int))
        End If
        cmBLGVRSTEDOK.SetParameter(0, Me.rowBLAGAJNA1("IDBLGVRSTEDOK"))

        Dim BLGVRSTEDOK As IDataReader = cmBLGVRSTEDOK.FetchData

        If Not cmBLGVRSTEDOK.HasMoreRows() Then
            BLGVRSTEDOK.Close()
            dsDefault.CloseConnection(connBLGVRSTEDOK)
            Throw New BLGVRSTEDOKForeignKeyNotFoundException(String.Format(Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("inex"), New Object() {"BLGVRSTEDOK"}))
        End If

        rowBLAGAJNA1("NAZIVVRSTEDOK") = dsDefault.Db.GetString(BLGVRSTEDOK, 0)

        BLGVRSTEDOK.Close()
        dsDefault.CloseConnection(connBLGVRSTEDOK)

        ' A null account is allowed and gives an empty NAZIVKONTO. Only a non-null account is
        ' looked up.
        If Not Me.rowBLAGAJNA1.IsIDKONTONull Then

            Dim connKONTO As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
            Dim cmKONTO As ReadOnlyCommand = connKONTO.GetCommand("SELECT [NAZIVKONTO] FROM [KONTO] (NOLOCK) WHERE [IDKONTO] = @IDKONTO ", False)
            If cmKONTO.IDbCommand.Parameters.Count = 0 Then
                cmKONTO.IDbCommand.Parameters.Add(New SqlParameter("@IDKONTO", SqlDbType.NVarChar, 14))
            End If
            cmKONTO.SetParameter(0, StringUtil.ObjectStringRightTrim(Me.rowBLAGAJNA1("IDKONTO")))

            Dim KONTO As IDataReader = cmKONTO.FetchData

            If Not cmKONTO.HasMoreRows() Then
                ' A missing account is accepted when the id trims to an empty string. For example,
                ' an id of three spaces compares equal to "" and passes, while "1200" with no
                ' KONTO row throws.
                If String.Compare("".TrimEnd(" "c), StringUtil.RTrim(Me.rowBLAGAJNA1.IDKONTO).TrimEnd(" "c), False, Globalization.CultureInfo.CurrentCulture) <> 0 Then
                    KONTO.Close()
                    dsDefault.CloseConnection(connKONTO)
                    Throw New KONTOForeignKeyNotFoundException(String.Format(Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("inex"), New Object() {"KONTO"}))
                End If
            End If

            rowBLAGAJNA1("NAZIVKONTO") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(KONTO, 0))

            KONTO.Close()
            dsDefault.CloseConnection(connKONTO)
        Else
            rowBLAGAJNA1("NAZIVKONTO") = ""
        End If

        If Not Me.rowBLAGAJNA1.IsBLGPARTNERIDPARTNERNull Then

            Dim connPARTNER As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
            Dim cmPARTNER As ReadOnlyCommand = connPARTNER.GetCommand("SELECT [NAZIVPARTNER] AS BLGPARTNERNAZIVPARTNER FROM [PARTNER] (NOLOCK) WHERE [IDPARTNER] = @BLGPARTNERIDPARTNER ", False)
            If cmPARTNER.IDbCommand.Parameters.Count = 0 Then
                cmPARTNER.IDbCommand.Parameters.Add(New SqlParameter("@BLGPARTNERIDPARTNER", SqlDbType.Int))
            End If
            cmPARTNER.SetParameter(0, Me.rowBLAGAJNA1("BLGPARTNERIDPARTNER"))

            Dim PARTNER As IDataReader = cmPARTNER.FetchData

            ' A missing partner is accepted when the id is 0. For example, partner 0 with no
            ' PARTNER row passes, while partner 15 with no row throws.
            If Not cmPARTNER.HasMoreRows() AndAlso 0 <> Me.rowBLAGAJNA1.BLGPARTNERIDPARTNER Then
                PARTNER.Close()
                dsDefault.CloseConnection(connPARTNER)
                Throw New PARTNERForeignKeyNotFoundException(String.Format(Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("inex"), New Object() {"PARTNER"}))
            End If

            ' The name is set only when a partner row came back, so partner 0 without a match
            ' leaves the previous name in place.
            If cmPARTNER.HasMoreRows() Then rowBLAGAJNA1("BLGPARTNERNAZIVPARTNER") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(PARTNER, 0))

            PARTNER.Close()
            dsDefault.CloseConnection(connPARTNER)
        Else
            ' A null partner clears the name to DBNull, while a null account gives an empty
            ' string. Code reading these names must handle both forms.
            rowBLAGAJNA1("BLGPARTNERNAZIVPARTNER") = System.Convert.DBNull
        End If

    End Sub

    ''' <summary>
    ''' Called only after a detail statement reports ForeignKeyError, to name the lookup that caused
    ''' it. If the org unit and cost center both resolve, it still throws the general
    ''' ForeignKeyNotFoundException, so the caller always gets an exception.
    ''' </summary>
    Private Sub CheckIntegrityErrorsBlagajna1()

        If Not Me.rowBLAGAJNA1.IsIDORGJEDNull Then
            Dim connORGJED As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
            Dim cmORGJED As ReadOnlyCommand = connORGJED.GetCommand("SELECT [IDORGJED] FROM [ORGJED] (NOLOCK) WHERE [IDORGJED] = @IDORGJED ", False)
            If cmORGJED.IDbCommand.Parameters.Count = 0 Then
                cmORGJED.IDbCommand.Parameters.Add(New SqlParameter("@IDORGJED", SqlDbType.Int))
            End If
            cmORGJED.SetParameter(0, Me.rowBLAGAJNA1("IDORGJED"))

            Dim ORGJED As IDataReader = cmORGJED.FetchData

            ' An id of 0 is not treated as a broken reference. For example, IDORGJED 0 with no
            ' ORGJED row falls through to the next check instead of throwing
            ' ORGJEDForeignKeyNotFoundException.
            If Not cmORGJED.HasMoreRows() AndAlso 0 <> Me.rowBLAGAJNA1.IDORGJED Then
                ORGJED.Close()
                dsDefault.CloseConnection(connORGJED)
                Throw New ORGJEDForeignKeyNotFoundException(String.Format(Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("inex"), New Object() {"ORGJED"}))
            End If

            ORGJED.Close()
            dsDefault.CloseConnection(connORGJED)

        End If

        If Not Me.rowBLAGAJNA1.IsIDMJESTOTROSKANull Then
            Dim connMJESTOTROSKA As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
            Dim cmMJESTOTROSKA As ReadOnlyCommand = connMJESTOTROSKA.GetCommand("SELECT [IDMJESTOTROSKA] FROM [MJESTOTROSKA] (NOLOCK) WHERE [IDMJESTOTROSKA] = @IDMJESTOTROSKA ", False)
            If cmMJESTOTROSKA.IDbCommand.Parameters.Count = 0 Then
                cmMJESTOTROSKA.IDbCommand.Parameters.Add(New SqlParameter("@IDMJESTOTROSKA", SqlDbType.Int))
            End If
            cmMJESTOTROSKA.SetParameter(0, Me.rowBLAGAJNA1("IDMJESTOTROSKA"))

            Dim MJESTOTROSKA As IDataReader = cmMJESTOTROSKA.FetchData

            If Not cmMJESTOTROSKA.HasMoreRows() AndAlso 0 <> Me.rowBLAGAJNA1.IDMJESTOTROSKA Then
                MJESTOTROSKA.Close()
                dsDefault.CloseConnection(connMJESTOTROSKA)
                Throw New MJESTOTROSKAForeignKeyNotFoundException(String.Format(Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("inex"), New Object() {"MJESTOTROSKA"}))
            End If

            MJESTOTROSKA.Close()
            dsDefault.CloseConnection(connMJESTOTROSKA)

        End If

        ' Reached when neither lookup found a missing row, so the error is reported without a
        ' specific table.
        Throw New ForeignKeyNotFoundException(resourceManager.GetString("refinterror"))

    End Sub

    ''' <summary>
    ''' For updates and deletes, re-reads the detail row by its four-column key and compares it with
    ''' the snapshot from ReadRowBlagajna1. A difference, or a row that no longer exists, raises
    ''' BLAGAJNA1DataChangedException. Inserts skip the check.
    ''' </summary>
    Private Sub CheckOptimisticConcurrencyBlagajna1()
        If Gx_mode <> StatementType.Insert Then

            ' The query runs on the transactional read-write connection with UPDLOCK, so the row
            ' stays update-locked until commit or rollback, and no other writer can change it
            ' between this check and the write.
            Dim cmBLAGAJNA1Check As ReadWriteCommand = connDefault.GetCommand("SELECT [BLGDOKIDDOKUMENT] AS BLGDOKIDDOKUMENT, [BLGBROJDOKUMENTA], [BLGGODINA], [BLGDATUMDOKUMENTA], [BLGSVRHA], [BLGIZNOS], [IDBLGVRSTEDOK], [IDORGJED], [IDMJESTOTROSKA], [IDKONTO], [BLGPARTNERIDPARTNER] AS BLGPARTNERIDPARTNER FROM [BLAGAJNA1] (UPDLOCK) WHERE [BLGDOKIDDOKUMENT] = @BLGDOKIDDOKUMENT AND [IDBLGVRSTEDOK] = @IDBLGVRSTEDOK AND [BLGBROJDOKUMENTA] = @BLGBROJDOKUMENTA AND [BLGGODINA] = @BLGGODINA ", False)
            If cmBLAGAJNA1Check.IDbCommand.Parameters.Count = 0 Then
                cmBLAGAJNA1Check.IDbCommand.Parameters.Add(New SqlParameter("@BLGDOKIDDOKUMENT", SqlDbType.Int))
                cmBLAGAJNA1Check.IDbCommand.Parameters.Add(New SqlParameter("@IDBLGVRSTEDOK", SqlDbType.Int))
                cmBLAGAJNA1Check.IDbCommand.Parameters.Add(New SqlParameter("@BLGBROJDOKUMENTA", SqlDbType.Int))
                cmBLAGAJNA1Check.IDbCommand.Parameters.Add(New SqlParameter("@BLGGODINA", SqlDbType.NVarChar, 4))
            End If
            cmBLAGAJNA1Check.SetParameter(0, Me.rowBLAGAJNA1("BLGDOKIDDOKUMENT"))
            cmBLAGAJNA1Check.SetParameter(1, Me.rowBLAGAJNA1("IDBLGVRSTEDOK"))
            cmBLAGAJNA1Check.SetParameter(2, Me.rowBLAGAJNA1("BLGBROJDOKUMENTA"))
            cmBLAGAJNA1Check.SetParameter(3, Me.rowBLAGAJNA1("BLGGODINA"))
            Dim BLAGAJNA1Check As IDataReader = cmBLAGAJNA1Check.FetchData

            ' When the command reports a lock, the reader is closed and
            ' BLAGAJNA1DataLockedException is raised.
            If cmBLAGAJNA1Check.Locked Then
                BLAGAJNA1Check.Close()
                Throw New BLAGAJNA1DataLockedException(String.Format(Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("lock"), New Object() {"BLAGAJNA1"}))
            End If

            ' The GoTo chain compares the columns in two groups, and any mismatch ends at
            ' isCollision. Key columns 0, 1, 2 and 6 are already matched by the WHERE clause, so
            ' they are not compared.
            _Condition = False

            If cmBLAGAJNA1Check.HasMoreRows() Then
                ' Columns 3, 4, 5, 7 and 8 hold the date, purpose, amount, org unit and cost
                ' center. For example, an original BLGIZNOS of 100.00 against a stored 120.00
                ' jumps to conditionTrue and then to the exception.
                If (Not DateTimeUtil.ObjectDateEquals(Me.m__BLGDATUMDOKUMENTAOriginal, dsDefault.Db.GetDateTime(BLAGAJNA1Check, 3))) Then GoTo conditionTrue
                If (Not StringUtil.ObjectStringEquals(Me.m__BLGSVRHAOriginal, dsDefault.Db.GetString(BLAGAJNA1Check, 4))) Then GoTo conditionTrue
                If (Not m__BLGIZNOSOriginal.Equals(dsDefault.Db.GetDecimal(BLAGAJNA1Check, 5))) Then GoTo conditionTrue
                If (Not m__IDORGJEDOriginal.Equals(dsDefault.Db.GetInt32(BLAGAJNA1Check, 7))) Then GoTo conditionTrue
                If m__IDMJESTOTROSKAOriginal.Equals(dsDefault.Db.GetInt32(BLAGAJNA1Check, 8)) Then GoTo conditionDone
            End If
' Reached on any mismatch above, and also when no row came back. A row deleted by someone else
' therefore counts as changed.
conditionTrue:
            _Condition = True
conditionDone:

            ' The second group compares the right-trimmed account (column 9) and the partner
            ' (column 10). Only a matching partner reaches noCollision, and every other path falls
            ' into isCollision.
            If Not _Condition Then
                If (Not StringUtil.ObjectStringEquals(Me.m__IDKONTOOriginal, StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(BLAGAJNA1Check, 9)))) Then GoTo isCollision
                If m__BLGPARTNERIDPARTNEROriginal.Equals(dsDefault.Db.GetInt32(BLAGAJNA1Check, 10)) Then GoTo noCollision
            End If

isCollision:
            BLAGAJNA1Check.Close()
            Throw New BLAGAJNA1DataChangedException(String.Format(Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), New Object() {"BLAGAJNA1"}))
noCollision:
            BLAGAJNA1Check.Close()
        End If
    End Sub

    ''' <summary>
    ''' Order matters. First the lookup checks fill the names and reject broken references, then the
    ''' concurrency check runs, then handlers get BLAGAJNA1Updating, and only then does the INSERT
    ''' run.
    ''' </summary>
    Private Sub InsertBlagajna1()
        CheckExtendedTableBlagajna1()
        ' Gx_mode is Insert here, so this check returns without querying.
        CheckOptimisticConcurrencyBlagajna1()
        AfterConfirmBlagajna1()

        Dim cmBLAGAJNA1Insert As ReadWriteCommand = connDefault.GetCommand("INSERT INTO [BLAGAJNA1] ([BLGDOKIDDOKUMENT], [BLGBROJDOKUMENTA], [BLGGODINA], [BLGDATUMDOKUMENTA], [BLGSVRHA], [BLGIZNOS], [IDBLGVRSTEDOK], [IDORGJED], [IDMJESTOTROSKA], [IDKONTO], [BLGPARTNERIDPARTNER]) VALUES (@BLGDOKIDDOKUMENT, @BLGBROJDOKUMENTA, @BLGGODINA, @BLGDATUMDOKUMENTA, @BLGSVRHA, @BLGIZNOS, @IDBLGVRSTEDOK, @IDORGJED, @IDMJESTOTROSKA, @IDKONTO, @BLGPARTNERIDPARTNER)", False)

        ' Parameters are added once per command, and the SetParameter indexes below follow this
        ' Add order, so both lists must change together.
        If cmBLAGAJNA1Insert.IDbCommand.Parameters.Count = 0 Then
            cmBLAGAJNA1Insert.IDbCommand.Parameters.Add(New SqlParameter("@BLGDOKIDDOKUMENT", SqlDbType.Int))
            cmBLAGAJNA1Insert.IDbCommand.Parameters.Add(New SqlParameter("@BLGBROJDOKUMENTA", SqlDbType.Int))
            cmBLAGAJNA1Insert.IDbCommand.Parameters.Add(New SqlParameter("@BLGGODINA", SqlDbType.NVarChar, 4))
            cmBLAGAJNA1Insert.IDbCommand.Parameters.Add(New SqlParameter("@BLGDATUMDOKUMENTA", SqlDbType.DateTime))
            cmBLAGAJNA1Insert.IDbCommand.Parameters.Add(New SqlParameter("@BLGSVRHA", SqlDbType.NVarChar, 50))
            cmBLAGAJNA1Insert.IDbCommand.Parameters.Add(New SqlParameter("@BLGIZNOS", SqlDbType.Decimal))
            cmBLAGAJNA1Insert.IDbCommand.Parameters.Add(New SqlParameter("@IDBLGVRSTEDOK", SqlDbType.Int))
            cmBLAGAJNA1Insert.IDbCommand.Parameters.Add(New SqlParameter("@IDORGJED", SqlDbType.Int))
            cmBLAGAJNA1Insert.IDbCommand.Parameters.Add(New SqlParameter("@IDMJESTOTROSKA", SqlDbType.Int))
            cmBLAGAJNA1Insert.IDbCommand.Parameters.Add(New SqlParameter("@IDKONTO", SqlDbType.NVarChar, 14))
            cmBLAGAJNA1Insert.IDbCommand.Parameters.Add(New SqlParameter("@BLGPARTNERIDPARTNER", SqlDbType.Int))
        End If

        ' With this mask set, a duplicate key is read back through the DupKey flag after
        ' ExecuteStmt and turned into BLAGAJNA1DuplicateKeyException.
        cmBLAGAJNA1Insert.ErrorMask = ErrorMask.DupKey

        cmBLAGAJNA1Insert.SetParameter(0, Me.rowBLAGAJNA1("BLGDOKIDDOKUMENT"))
        cmBLAGAJNA1Insert.SetParameter(1, Me.rowBLAGAJNA1("BLGBROJDOKUMENTA"))
        cmBLAGAJNA1Insert.SetParameter(2, Me.rowBLAGAJNA1("BLGGODINA"))
        cmBLAGAJNA1Insert.SetParameterDateObject(3, Me.rowBLAGAJNA1("BLGDATUMDOKUMENTA"))
        cmBLAGAJNA1Insert.SetParameter(4, Me.rowBLAGAJNA1("BLGSVRHA"))
        cmBLAGAJNA1Insert.SetParameter(5, Me.rowBLAGAJNA1("BLGIZNOS"))
        cmBLAGAJNA1Insert.SetParameter(6, Me.rowBLAGAJNA1("IDBLGVRSTEDOK"))
        cmBLAGAJNA1Insert.SetParameter(7, Me.rowBLAGAJNA1("IDORGJED"))
        cmBLAGAJNA1Insert.SetParameter(8, Me.rowBLAGAJNA1("IDMJESTOTROSKA"))
        ' The account id is right-trimmed before it is written, matching the trimmed comparison in
        ' the concurrency check.
        cmBLAGAJNA1Insert.SetParameter(9, StringUtil.ObjectStringRightTrim(Me.rowBLAGAJNA1("IDKONTO")))
        cmBLAGAJNA1Insert.SetParameter(10, Me.rowBLAGAJNA1("BLGPARTNERIDPARTNER"))
        cmBLAGAJNA1Insert.ExecuteStmt()

        If cmBLAGAJNA1Insert.DupKey Then
            Throw New BLAGAJNA1DuplicateKeyException(Me.resourceManager.GetString("noupdate"))
        End If
        ' CheckIntegrityErrorsBlagajna1 always throws, so a foreign-key failure never reaches the
        ' Updated event.
        If cmBLAGAJNA1Insert.ForeignKeyError Then
            CheckIntegrityErrorsBlagajna1()
        End If

        ' BLAGAJNA1Updated fires only after the statement has run without a duplicate key or
        ' foreign-key error.
        OnBLAGAJNA1Updated(New BLAGAJNA1EventArgs(Me.rowBLAGAJNA1, StatementType.Insert))

        EndLevelBlagajna1()

    End Sub

    ''' <summary>
    ''' Follows the same check order as InsertBlagajna1. The four key columns appear only in the
    ''' WHERE clause, bound from the row's current values, so this statement cannot change a detail
    ''' row's key.
    ''' </summary>
    Private Sub UpdateBlagajna1()
        CheckExtendedTableBlagajna1()
        CheckOptimisticConcurrencyBlagajna1()
        AfterConfirmBlagajna1()

        Dim cmBLAGAJNA1Update As ReadWriteCommand = connDefault.GetCommand("UPDATE [BLAGAJNA1] SET [BLGDATUMDOKUMENTA]=@BLGDATUMDOKUMENTA, [BLGSVRHA]=@BLGSVRHA, [BLGIZNOS]=@BLGIZNOS, [IDORGJED]=@IDORGJED, [IDMJESTOTROSKA]=@IDMJESTOTROSKA, [IDKONTO]=@IDKONTO, [BLGPARTNERIDPARTNER]=@BLGPARTNERIDPARTNER  WHERE [BLGDOKIDDOKUMENT] = @BLGDOKIDDOKUMENT AND [IDBLGVRSTEDOK] = @IDBLGVRSTEDOK AND [BLGBROJDOKUMENTA] = @BLGBROJDOKUMENTA AND [BLGGODINA] = @BLGGODINA", False)

        If cmBLAGAJNA1Update.IDbCommand.Parameters.Count = 0 Then
            cmBLAGAJNA1Update.IDbCommand.Parameters.Add(New SqlParameter("@BLGDATUMDOKUMENTA", SqlDbType.DateTime))
            cmBLAGAJNA1Update.IDbCommand.Parameters.Add(New SqlParameter("@BLGSVRHA", SqlDbType.NVarChar, 50))
            cmBLAGAJNA1Update.IDbCommand.Parameters.Add(New SqlParameter("@BLGIZNOS", SqlDbType.Decimal))
            cmBLAGAJNA1Update.IDbCommand.Parameters.Add(New SqlParameter("@IDORGJED", SqlDbType.Int))
            cmBLAGAJNA1Update.IDbCommand.Parameters.Add(New SqlParameter("@IDMJESTOTROSKA", SqlDbType.Int))
            cmBLAGAJNA1Update.IDbCommand.Parameters.Add(New SqlParameter("@IDKONTO", SqlDbType.NVarChar, 14))
            cmBLAGAJNA1Update.IDbCommand.Parameters.Add(New SqlParameter("@BLGPARTNERIDPARTNER", SqlDbType.Int))
            cmBLAGAJNA1Update.IDbCommand.Parameters.Add(New SqlParameter("@BLGDOKIDDOKUMENT", SqlDbType.Int))
            cmBLAGAJNA1Update.IDbCommand.Parameters.Add(New SqlParameter("@IDBLGVRSTEDOK", SqlDbType.Int))
            cmBLAGAJNA1Update.IDbCommand.Parameters.Add(New SqlParameter("@BLGBROJDOKUMENTA", SqlDbType.Int))
            cmBLAGAJNA1Update.IDbCommand.Parameters.Add(New SqlParameter("@BLGGODINA", SqlDbType.NVarChar, 4))
        End If

        cmBLAGAJNA1Update.ErrorMask = ErrorMask.DupKey

        cmBLAGAJNA1Update.SetParameterDateObject(0, Me.rowBLAGAJNA1("BLGDATUMDOKUMENTA"))
        cmBLAGAJNA1Update.SetParameter(1, Me.rowBLAGAJNA1("BLGSVRHA"))
        cmBLAGAJNA1Update.SetParameter(2, Me.rowBLAGAJNA1("BLGIZNOS"))
        cmBLAGAJNA1Update.SetParameter(3, Me.rowBLAGAJNA1("IDORGJED"))
        cmBLAGAJNA1Update.SetParameter(4, Me.rowBLAGAJNA1("IDMJESTOTROSKA"))
        cmBLAGAJNA1Update.SetParameter(5, StringUtil.ObjectStringRightTrim(Me.rowBLAGAJNA1("IDKONTO")))
        cmBLAGAJNA1Update.SetParameter(6, Me.rowBLAGAJNA1("BLGPARTNERIDPARTNER"))
        cmBLAGAJNA1Update.SetParameter(7, Me.rowBLAGAJNA1("BLGDOKIDDOKUMENT"))
        cmBLAGAJNA1Update.SetParameter(8, Me.rowBLAGAJNA1("IDBLGVRSTEDOK"))
        cmBLAGAJNA1Update.SetParameter(9, Me.rowBLAGAJNA1("BLGBROJDOKUMENTA"))
        cmBLAGAJNA1Update.SetParameter(10, Me.rowBLAGAJNA1("BLGGODINA"))
        cmBLAGAJNA1Update.ExecuteStmt()

        If cmBLAGAJNA1Update.ForeignKeyError Then
            CheckIntegrityErrorsBlagajna1()
        End If

        OnBLAGAJNA1Updated(New BLAGAJNA1EventArgs(Me.rowBLAGAJNA1, StatementType.Update))

        EndLevelBlagajna1()

    End Sub

    ''' <summary>
    ''' Deletes the current detail row. It runs the concurrency check, refreshes the display names
    ''' without validating them, and raises Updating before the DELETE and Updated after it.
    ''' </summary>
    Private Sub DeleteBlagajna1()
        Gx_mode = StatementType.Delete
        CheckOptimisticConcurrencyBlagajna1()
        ' Unlike CheckExtendedTableBlagajna1, this step never throws, so a detail row pointing at
        ' lookup rows that no longer exist can still be deleted.
        OnDeleteControlsBlagajna1()
        AfterConfirmBlagajna1()

        Dim cmBLAGAJNA1Delete As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [BLAGAJNA1]  WHERE [BLGDOKIDDOKUMENT] = @BLGDOKIDDOKUMENT AND [IDBLGVRSTEDOK] = @IDBLGVRSTEDOK AND [BLGBROJDOKUMENTA] = @BLGBROJDOKUMENTA AND [BLGGODINA] = @BLGGODINA", False)

        If cmBLAGAJNA1Delete.IDbCommand.Parameters.Count = 0 Then
            cmBLAGAJNA1Delete.IDbCommand.Parameters.Add(New SqlParameter("@BLGDOKIDDOKUMENT", SqlDbType.Int))
            cmBLAGAJNA1Delete.IDbCommand.Parameters.Add(New SqlParameter("@IDBLGVRSTEDOK", SqlDbType.Int))
            cmBLAGAJNA1Delete.IDbCommand.Parameters.Add(New SqlParameter("@BLGBROJDOKUMENTA", SqlDbType.Int))
            cmBLAGAJNA1Delete.IDbCommand.Parameters.Add(New SqlParameter("@BLGGODINA", SqlDbType.NVarChar, 4))
        End If

        cmBLAGAJNA1Delete.ErrorMask = ErrorMask.DupKey

        cmBLAGAJNA1Delete.SetParameter(0, Me.rowBLAGAJNA1("BLGDOKIDDOKUMENT"))
        cmBLAGAJNA1Delete.SetParameter(1, Me.rowBLAGAJNA1("IDBLGVRSTEDOK"))
        cmBLAGAJNA1Delete.SetParameter(2, Me.rowBLAGAJNA1("BLGBROJDOKUMENTA"))
        cmBLAGAJNA1Delete.SetParameter(3, Me.rowBLAGAJNA1("BLGGODINA"))
        cmBLAGAJNA1Delete.ExecuteStmt()

        OnBLAGAJNA1Updated(New BLAGAJNA1EventArgs(rowBLAGAJNA1, StatementType.Delete))

        ' Marks the row object held in rowBLAGAJNA1, which for a deleted detail is the clone from
        ' ReadRowBlagajna1.
        rowBLAGAJNA1.Delete()

        ' sMode64 keeps Gx_mode around EndLevelBlagajna1, so the caller sees the same mode
        ' afterwards.
        sMode64 = Gx_mode
        Gx_mode = StatementType.Delete
        EndLevelBlagajna1()
        Gx_mode = sMode64

    End Sub

    ''' <summary>
    ''' Fills NAZIVVRSTEDOK, NAZIVKONTO and BLGPARTNERNAZIVPARTNER from their lookup tables when a
    ''' match exists. A missing match leaves the old value, a null account gives "", and a null
    ''' partner gives DBNull.
    ''' </summary>
    Private Sub OnDeleteControlsBlagajna1()

        Dim connBLGVRSTEDOK As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
        Dim cmBLGVRSTEDOK As ReadOnlyCommand = connBLGVRSTEDOK.GetCommand("SELECT [NAZIVVRSTEDOK] FROM [BLGVRSTEDOK] (NOLOCK) WHERE [IDBLGVRSTEDOK] = @IDBLGVRSTEDOK ", False)
        If cmBLGVRSTEDOK.IDbCommand.Parameters.Count = 0 Then
            cmBLGVRSTEDOK.IDbCommand.Parameters.Add(New SqlParameter("@IDBLGVRSTEDOK", SqlDbType.Int))
        End If
        cmBLGVRSTEDOK.SetParameter(0, Me.rowBLAGAJNA1("IDBLGVRSTEDOK"))

        Dim BLGVRSTEDOK As IDataReader = cmBLGVRSTEDOK.FetchData

        If cmBLGVRSTEDOK.HasMoreRows() Then
            rowBLAGAJNA1("NAZIVVRSTEDOK") = dsDefault.Db.GetString(BLGVRSTEDOK, 0)
        End If

        BLGVRSTEDOK.Close()
        dsDefault.CloseConnection(connBLGVRSTEDOK)

        If Not Me.rowBLAGAJNA1.IsIDKONTONull Then
            Dim connKONTO As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
            Dim cmKONTO As ReadOnlyCommand = connKONTO.GetCommand("SELECT [NAZIVKONTO] FROM [KONTO] (NOLOCK) WHERE [IDKONTO] = @IDKONTO ", False)
            If cmKONTO.IDbCommand.Parameters.Count = 0 Then
                cmKONTO.IDbCommand.Parameters.Add(New SqlParameter("@IDKONTO", SqlDbType.NVarChar, 14))
            End If
            cmKONTO.SetParameter(0, StringUtil.ObjectStringRightTrim(Me.rowBLAGAJNA1("IDKONTO")))

            Dim KONTO As IDataReader = cmKONTO.FetchData

            If cmKONTO.HasMoreRows() Then
                rowBLAGAJNA1("NAZIVKONTO") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(KONTO, 0))
            End If

            KONTO.Close()
            dsDefault.CloseConnection(connKONTO)
        Else
            rowBLAGAJNA1("NAZIVKONTO") = ""
        End If

        If Not Me.rowBLAGAJNA1.IsBLGPARTNERIDPARTNERNull Then
            Dim connPARTNER As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
            Dim cmPARTNER As ReadOnlyCommand = connPARTNER.GetCommand("SELECT [NAZIVPARTNER] AS BLGPARTNERNAZIVPARTNER FROM [PARTNER] (NOLOCK) WHERE [IDPARTNER] = @BLGPARTNERIDPARTNER ", False)
            If cmPARTNER.IDbCommand.Parameters.Count = 0 Then
                cmPARTNER.IDbCommand.Parameters.Add(New SqlParameter("@BLGPARTNERIDPARTNER", SqlDbType.Int))
            End If
            cmPARTNER.SetParameter(0, Me.rowBLAGAJNA1("BLGPARTNERIDPARTNER"))

            Dim PARTNER As IDataReader = cmPARTNER.FetchData

            If cmPARTNER.HasMoreRows() Then
                rowBLAGAJNA1("BLGPARTNERNAZIVPARTNER") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(PARTNER, 0))
            End If

            PARTNER.Close()
            dsDefault.CloseConnection(connPARTNER)
        Else
            rowBLAGAJNA1("BLGPARTNERNAZIVPARTNER") = System.Convert.DBNull
        End If

    End Sub

    Private Sub EndLevelBlagajna1()

        If Gx_mode <> StatementType.Insert Then
        End If

    End Sub

    ''' <summary>
    ''' Opens the detail reader for the header id held in rowBLAGAJNA1 and loads its first row. The
    ''' reader and its connection stay open until ScanEndBlagajna1.
    ''' </summary>
    Private Sub ScanStartBlagajna1()

        connBLAGAJNA1Select2 = dsDefault.GetReadOnlyConnection()

        ' The INNER JOIN drops detail lines whose document type is missing from BLGVRSTEDOK. The
        ' LEFT JOINs keep lines without a matching account or partner, and their names come back
        ' null. Rows arrive in key order.
        cmBLAGAJNA1Select2 = connBLAGAJNA1Select2.GetCommand("SELECT T1.[BLGDOKIDDOKUMENT] AS BLGDOKIDDOKUMENT, T1.[BLGBROJDOKUMENTA], T1.[BLGGODINA], T2.[NAZIVVRSTEDOK], T3.[NAZIVKONTO], T4.[NAZIVPARTNER] AS BLGPARTNERNAZIVPARTNER, T1.[BLGDATUMDOKUMENTA], T1.[BLGSVRHA], T1.[BLGIZNOS], T1.[IDBLGVRSTEDOK], T1.[IDORGJED], T1.[IDMJESTOTROSKA], T1.[IDKONTO], T1.[BLGPARTNERIDPARTNER] AS BLGPARTNERIDPARTNER FROM ((([BLAGAJNA1] T1 (NOLOCK) INNER JOIN [BLGVRSTEDOK] T2 (NOLOCK) ON T2.[IDBLGVRSTEDOK] = T1.[IDBLGVRSTEDOK]) LEFT JOIN [KONTO] T3 (NOLOCK) ON T3.[IDKONTO] = T1.[IDKONTO]) LEFT JOIN [PARTNER] T4 (NOLOCK) ON T4.[IDPARTNER] = T1.[BLGPARTNERIDPARTNER]) WHERE T1.[BLGDOKIDDOKUMENT] = @BLGDOKIDDOKUMENT ORDER BY T1.[BLGDOKIDDOKUMENT], T1.[IDBLGVRSTEDOK], T1.[BLGBROJDOKUMENTA], T1.[BLGGODINA] ", False)
        If cmBLAGAJNA1Select2.IDbCommand.Parameters.Count = 0 Then
            cmBLAGAJNA1Select2.IDbCommand.Parameters.Add(New SqlParameter("@BLGDOKIDDOKUMENT", SqlDbType.Int))
        End If
        ' CreateNewRowBlagajna1 copied this id from the current header, which ties the query to
        ' that header.
        cmBLAGAJNA1Select2.SetParameter(0, Me.rowBLAGAJNA1("BLGDOKIDDOKUMENT"))
        BLAGAJNA1Select2 = cmBLAGAJNA1Select2.FetchData

        Me.RcdFound64 = 0
        ScanLoadBlagajna1()

    End Sub

    ''' <summary>
    ''' Advances the detail reader and loads the next row, or leaves RcdFound64 at 0 when the reader
    ''' is exhausted.
    ''' </summary>
    Private Sub ScanNextBlagajna1()

        cmBLAGAJNA1Select2.HasMoreRows = BLAGAJNA1Select2.Read
        RcdFound64 = 0
        ScanLoadBlagajna1()

    End Sub

    Private Sub SkipNextBlagajna1()
        cmBLAGAJNA1Select2.HasMoreRows = BLAGAJNA1Select2.Read
        RcdFound64 = 0
        If cmBLAGAJNA1Select2.HasMoreRows Then
            RcdFound64 = 1
        End If

    End Sub

    ''' <summary>
    ''' Copies the reader row into rowBLAGAJNA1 by column position: 1 number, 2 year, 3 to 5
    ''' looked-up names, 6 date, 7 purpose, 8 amount, and 9 to 13 the foreign ids. The positions
    ''' must match the SELECT list in ScanStartBlagajna1.
    ''' </summary>
    Private Sub ScanLoadBlagajna1()
        Gx_mode = StatementType.Select
        If cmBLAGAJNA1Select2.HasMoreRows Then

            RcdFound64 = 1

            rowBLAGAJNA1("BLGBROJDOKUMENTA") = dsDefault.Db.GetInt32(BLAGAJNA1Select2, 1)

            rowBLAGAJNA1("BLGGODINA") = dsDefault.Db.GetString(BLAGAJNA1Select2, 2)

            rowBLAGAJNA1("NAZIVVRSTEDOK") = dsDefault.Db.GetString(BLAGAJNA1Select2, 3)

            rowBLAGAJNA1("NAZIVKONTO") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(BLAGAJNA1Select2, 4))

            rowBLAGAJNA1("BLGPARTNERNAZIVPARTNER") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(BLAGAJNA1Select2, 5))

            rowBLAGAJNA1("BLGDATUMDOKUMENTA") = dsDefault.Db.GetDateTime(BLAGAJNA1Select2, 6)

            rowBLAGAJNA1("BLGSVRHA") = dsDefault.Db.GetString(BLAGAJNA1Select2, 7)

            rowBLAGAJNA1("BLGIZNOS") = dsDefault.Db.GetDecimal(BLAGAJNA1Select2, 8)

            rowBLAGAJNA1("IDBLGVRSTEDOK") = dsDefault.Db.GetInt32(BLAGAJNA1Select2, 9)

            rowBLAGAJNA1("IDORGJED") = dsDefault.Db.GetInt32(BLAGAJNA1Select2, 10)

            rowBLAGAJNA1("IDMJESTOTROSKA") = dsDefault.Db.GetInt32(BLAGAJNA1Select2, 11)

            rowBLAGAJNA1("IDKONTO") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(BLAGAJNA1Select2, 12))

            rowBLAGAJNA1("BLGPARTNERIDPARTNER") = dsDefault.Db.GetInt32(BLAGAJNA1Select2, 13)
            rowBLAGAJNA1("NAZIVVRSTEDOK") = dsDefault.Db.GetString(BLAGAJNA1Select2, 3)

            rowBLAGAJNA1("NAZIVKONTO") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(BLAGAJNA1Select2, 4))

            rowBLAGAJNA1("BLGPARTNERNAZIVPARTNER") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(BLAGAJNA1Select2, 5))

        End If
    End Sub

    ''' <summary>
    ''' Closes the detail reader and returns its connection. LoadDataBlagajna1 calls it after its
    ''' loop, however many rows were read.
    ''' </summary>
    Private Sub ScanEndBlagajna1()

        BLAGAJNA1Select2.Close()
        dsDefault.CloseConnection(connBLAGAJNA1Select2)

    End Sub

    ''' <summary>
    ''' Raises BLAGAJNA1Updating with the current Gx_mode. Handlers run before the statement, and an
    ''' exception thrown by a handler stops the write and rolls back Update.
    ''' </summary>
    Private Sub AfterConfirmBlagajna1()

        OnBLAGAJNA1Updating(New BLAGAJNA1EventArgs(Me.rowBLAGAJNA1, Me.Gx_mode))

    End Sub

    Private Sub AddRowBlagajna1()

        BLAGAJNASet.BLAGAJNA1.AddBLAGAJNA1Row(Me.rowBLAGAJNA1)
    End Sub

#End Region

#Region " Update BLAGAJNA "

    ''' <summary>
    ''' Looks up the header by id and, only when it is found, adds it to the set and loads its
    ''' detail lines.
    ''' </summary>
    Private Sub LoadTableBlagajna()

        GetByPrimaryKey()
        If RcdFound55 = 1 Then
            AddRowBlagajna()
            LoadChildBlagajna1()
        End If

    End Sub

    ''' <summary>
    ''' Used by the scan loop, where the reader row is already known to exist. It adds the header
    ''' and then loads its detail lines.
    ''' </summary>
    Private Sub LoadRowBlagajna()

        AddRowBlagajna()
        LoadChildBlagajna1()

    End Sub

    ''' <summary>
    ''' Header counterpart of ReadRowBlagajna1. It sets Gx_mode, snapshots NAZIVBLAGAJNA and
    ''' BLGKONTOIDKONTO, and for a deleted row sets _Gxremove and swaps in a readable clone.
    ''' </summary>
    Private Sub ReadRowBlagajna()
        Gx_mode = Mode.FromRowState(rowBLAGAJNA.RowState)
        If rowBLAGAJNA.RowState <> DataRowState.Added Then
            m__NAZIVBLAGAJNAOriginal = rowBLAGAJNA.Item("NAZIVBLAGAJNA", DataRowVersion.Original)
            m__BLGKONTOIDKONTOOriginal = rowBLAGAJNA.Item("BLGKONTOIDKONTO", DataRowVersion.Original)
        Else
            m__NAZIVBLAGAJNAOriginal = rowBLAGAJNA.Item("NAZIVBLAGAJNA")
            m__BLGKONTOIDKONTOOriginal = rowBLAGAJNA.Item("BLGKONTOIDKONTO")
        End If
        _Gxremove = (rowBLAGAJNA.RowState = DataRowState.Deleted)
        If _Gxremove Then
            rowBLAGAJNA = DirectCast(DataSetUtil.CloneOriginalDataRow(rowBLAGAJNA), BLAGAJNADataSet.BLAGAJNARow)
        End If
    End Sub

    ''' <summary>
    ''' Called after a header statement reports ForeignKeyError. The document and the account are
    ''' both mandatory here, with no allowance for 0 or blank ids. If both resolve, the general
    ''' ForeignKeyNotFoundException is thrown, so the caller always gets an exception.
    ''' </summary>
    Private Sub CheckIntegrityErrorsBlagajna()

        Dim connDOKUMENT As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
        Dim cmDOKUMENT As ReadOnlyCommand = connDOKUMENT.GetCommand("SELECT [IDDOKUMENT] AS BLGDOKIDDOKUMENT FROM [DOKUMENT] (NOLOCK) WHERE [IDDOKUMENT] = @BLGDOKIDDOKUMENT ", False)
        If cmDOKUMENT.IDbCommand.Parameters.Count = 0 Then
            cmDOKUMENT.IDbCommand.Parameters.Add(New SqlParameter("@BLGDOKIDDOKUMENT", SqlDbType.Int))
        End If
        cmDOKUMENT.SetParameter(0, Me.rowBLAGAJNA("BLGDOKIDDOKUMENT"))

        Dim DOKUMENT As IDataReader = cmDOKUMENT.FetchData

        If Not cmDOKUMENT.HasMoreRows() Then
            DOKUMENT.Close()
            dsDefault.CloseConnection(connDOKUMENT)
            Throw New DOKUMENTForeignKeyNotFoundException(String.Format(Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("inex"), New Object() {"DOKUMENT"}))
        End If

        DOKUMENT.Close()
        dsDefault.CloseConnection(connDOKUMENT)

        Dim connKONTO As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
        Dim cmKONTO As ReadOnlyCommand = connKONTO.GetCommand("SELECT [IDKONTO] AS BLGKONTOIDKONTO FROM [KONTO] (NOLOCK) WHERE [IDKONTO] = @BLGKONTOIDKONTO ", False)
        If cmKONTO.IDbCommand.Parameters.Count = 0 Then
            cmKONTO.IDbCommand.Parameters.Add(New SqlParameter("@BLGKONTOIDKONTO", SqlDbType.NVarChar, 14))
        End If
        cmKONTO.SetParameter(0, StringUtil.ObjectStringRightTrim(Me.rowBLAGAJNA("BLGKONTOIDKONTO")))

        Dim KONTO As IDataReader = cmKONTO.FetchData

        If Not cmKONTO.HasMoreRows() Then
            KONTO.Close()
            dsDefault.CloseConnection(connKONTO)
            Throw New KONTOForeignKeyNotFoundException(String.Format(Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("inex"), New Object() {"KONTO"}))
        End If

        KONTO.Close()
        dsDefault.CloseConnection(connKONTO)

        Throw New ForeignKeyNotFoundException(resourceManager.GetString("refinterror"))

    End Sub

    ''' <summary>
    ''' Reads the header whose id is in rowBLAGAJNA and copies its three columns in. RcdFound55 is
    ''' set to 1 when found and 0 otherwise.
    ''' </summary>
    Private Sub GetByPrimaryKey()
        Dim connBLAGAJNA As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
        Dim cmBLAGAJNA As ReadOnlyCommand = connBLAGAJNA.GetCommand("SELECT [NAZIVBLAGAJNA], [BLGDOKIDDOKUMENT] AS BLGDOKIDDOKUMENT, [BLGKONTOIDKONTO] AS BLGKONTOIDKONTO FROM [BLAGAJNA] (NOLOCK) WHERE [BLGDOKIDDOKUMENT] = @BLGDOKIDDOKUMENT ", False)
        If cmBLAGAJNA.IDbCommand.Parameters.Count = 0 Then
            cmBLAGAJNA.IDbCommand.Parameters.Add(New SqlParameter("@BLGDOKIDDOKUMENT", SqlDbType.Int))
        End If
        cmBLAGAJNA.SetParameter(0, Me.rowBLAGAJNA("BLGDOKIDDOKUMENT"))

        Dim BLAGAJNA As IDataReader = cmBLAGAJNA.FetchData

        If cmBLAGAJNA.HasMoreRows() Then
            RcdFound55 = 1
            rowBLAGAJNA("NAZIVBLAGAJNA") = dsDefault.Db.GetString(BLAGAJNA, 0)
            rowBLAGAJNA("BLGDOKIDDOKUMENT") = dsDefault.Db.GetInt32(BLAGAJNA, 1)
            rowBLAGAJNA("BLGKONTOIDKONTO") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(BLAGAJNA, 2))
            sMode55 = Gx_mode
            Gx_mode = StatementType.Select

            Gx_mode = sMode55
        Else
            RcdFound55 = 0
        End If

        BLAGAJNA.Close()
        dsDefault.CloseConnection(connBLAGAJNA)

    End Sub

    ''' <summary>
    ''' For updates and deletes, re-reads the header under UPDLOCK on the transactional connection.
    ''' It compares the name (column 0) and the trimmed account (column 2) with the snapshot from
    ''' ReadRowBlagajna. A difference, or a missing row, raises BLAGAJNADataChangedException.
    ''' </summary>
    Private Sub CheckOptimisticConcurrencyBlagajna()
        If Gx_mode <> StatementType.Insert Then

            Dim cmBLAGAJNACheck As ReadWriteCommand = connDefault.GetCommand("SELECT [NAZIVBLAGAJNA], [BLGDOKIDDOKUMENT] AS BLGDOKIDDOKUMENT, [BLGKONTOIDKONTO] AS BLGKONTOIDKONTO FROM [BLAGAJNA] (UPDLOCK) WHERE [BLGDOKIDDOKUMENT] = @BLGDOKIDDOKUMENT ", False)
            If cmBLAGAJNACheck.IDbCommand.Parameters.Count = 0 Then
                cmBLAGAJNACheck.IDbCommand.Parameters.Add(New SqlParameter("@BLGDOKIDDOKUMENT", SqlDbType.Int))
            End If
            cmBLAGAJNACheck.SetParameter(0, Me.rowBLAGAJNA("BLGDOKIDDOKUMENT"))
            Dim BLAGAJNACheck As IDataReader = cmBLAGAJNACheck.FetchData

            If cmBLAGAJNACheck.Locked Then
                BLAGAJNACheck.Close()
                Throw New BLAGAJNADataLockedException(String.Format(Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("lock"), New Object() {"BLAGAJNA"}))
            End If

            If cmBLAGAJNACheck.HasMoreRows() Then
                ' For example, if another user renamed the header, the name test jumps straight to
                ' isCollision. Only a matching account after a matching name reaches noCollision.
                If Not StringUtil.ObjectStringEquals(Me.m__NAZIVBLAGAJNAOriginal, dsDefault.Db.GetString(BLAGAJNACheck, 0)) Then GoTo isCollision
                If StringUtil.ObjectStringEquals(Me.m__BLGKONTOIDKONTOOriginal, StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(BLAGAJNACheck, 2))) Then GoTo noCollision
            End If

isCollision:
            BLAGAJNACheck.Close()
            Throw New BLAGAJNADataChangedException(String.Format(Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), New Object() {"BLAGAJNA"}))
noCollision:
            BLAGAJNACheck.Close()
        End If
    End Sub

    ''' <summary>
    ''' The header is inserted before its details, so the header row exists by the time
    ''' ProcessLevelBlagajna writes the matching BLAGAJNA1 rows. Gx_mode is Insert, so the
    ''' concurrency check does nothing.
    ''' </summary>
    Private Sub InsertBlagajna()
        CheckOptimisticConcurrencyBlagajna()
        AfterConfirmBlagajna()

        Dim cmBLAGAJNAInsert As ReadWriteCommand = connDefault.GetCommand("INSERT INTO [BLAGAJNA] ([NAZIVBLAGAJNA], [BLGDOKIDDOKUMENT], [BLGKONTOIDKONTO]) VALUES (@NAZIVBLAGAJNA, @BLGDOKIDDOKUMENT, @BLGKONTOIDKONTO)", False)

        If cmBLAGAJNAInsert.IDbCommand.Parameters.Count = 0 Then
            cmBLAGAJNAInsert.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVBLAGAJNA", SqlDbType.NVarChar, 50))
            cmBLAGAJNAInsert.IDbCommand.Parameters.Add(New SqlParameter("@BLGDOKIDDOKUMENT", SqlDbType.Int))
            cmBLAGAJNAInsert.IDbCommand.Parameters.Add(New SqlParameter("@BLGKONTOIDKONTO", SqlDbType.NVarChar, 14))
        End If

        cmBLAGAJNAInsert.ErrorMask = ErrorMask.DupKey

        cmBLAGAJNAInsert.SetParameter(0, Me.rowBLAGAJNA("NAZIVBLAGAJNA"))
        cmBLAGAJNAInsert.SetParameter(1, Me.rowBLAGAJNA("BLGDOKIDDOKUMENT"))
        cmBLAGAJNAInsert.SetParameter(2, StringUtil.ObjectStringRightTrim(Me.rowBLAGAJNA("BLGKONTOIDKONTO")))
        cmBLAGAJNAInsert.ExecuteStmt()

        If cmBLAGAJNAInsert.DupKey Then
            Throw New BLAGAJNADuplicateKeyException(Me.resourceManager.GetString("noupdate"))
        End If
        If cmBLAGAJNAInsert.ForeignKeyError Then
            CheckIntegrityErrorsBlagajna()
        End If

        OnBLAGAJNAUpdated(New BLAGAJNAEventArgs(Me.rowBLAGAJNA, StatementType.Insert))

        ' Writes the changed detail rows whose BLGDOKIDDOKUMENT equals this header's id.
        ProcessLevelBlagajna()
        EndLevelBlagajna()

    End Sub

    ''' <summary>
    ''' Only the name and the account are updated. BLGDOKIDDOKUMENT is the key, so a header's id
    ''' cannot be changed through this path.
    ''' </summary>
    Private Sub UpdateBlagajna()
        CheckOptimisticConcurrencyBlagajna()
        AfterConfirmBlagajna()

        Dim cmBLAGAJNAUpdate As ReadWriteCommand = connDefault.GetCommand("UPDATE [BLAGAJNA] SET [NAZIVBLAGAJNA]=@NAZIVBLAGAJNA, [BLGKONTOIDKONTO]=@BLGKONTOIDKONTO  WHERE [BLGDOKIDDOKUMENT] = @BLGDOKIDDOKUMENT", False)

        If cmBLAGAJNAUpdate.IDbCommand.Parameters.Count = 0 Then
            cmBLAGAJNAUpdate.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVBLAGAJNA", SqlDbType.NVarChar, 50))
            cmBLAGAJNAUpdate.IDbCommand.Parameters.Add(New SqlParameter("@BLGKONTOIDKONTO", SqlDbType.NVarChar, 14))
            cmBLAGAJNAUpdate.IDbCommand.Parameters.Add(New SqlParameter("@BLGDOKIDDOKUMENT", SqlDbType.Int))
        End If

        cmBLAGAJNAUpdate.ErrorMask = ErrorMask.DupKey

        cmBLAGAJNAUpdate.SetParameter(0, Me.rowBLAGAJNA("NAZIVBLAGAJNA"))
        cmBLAGAJNAUpdate.SetParameter(1, StringUtil.ObjectStringRightTrim(Me.rowBLAGAJNA("BLGKONTOIDKONTO")))
        cmBLAGAJNAUpdate.SetParameter(2, Me.rowBLAGAJNA("BLGDOKIDDOKUMENT"))
        cmBLAGAJNAUpdate.ExecuteStmt()

        If cmBLAGAJNAUpdate.ForeignKeyError Then
            CheckIntegrityErrorsBlagajna()
        End If

        OnBLAGAJNAUpdated(New BLAGAJNAEventArgs(Me.rowBLAGAJNA, StatementType.Update))

        ProcessLevelBlagajna()
        EndLevelBlagajna()

    End Sub

    ''' <summary>
    ''' Deletes a header. The concurrency check and the detail processing run before the header's
    ''' DELETE, so detail deletes belonging to this header are written first. Details that were not
    ''' themselves marked changed are not touched.
    ''' </summary>
    Private Sub Delete()
        Gx_mode = StatementType.Delete
        CheckOptimisticConcurrencyBlagajna()
        ProcessNestedLevelBlagajna1()
        AfterConfirmBlagajna()

        Dim cmBLAGAJNADelete As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [BLAGAJNA]  WHERE [BLGDOKIDDOKUMENT] = @BLGDOKIDDOKUMENT", False)

        If cmBLAGAJNADelete.IDbCommand.Parameters.Count = 0 Then
            cmBLAGAJNADelete.IDbCommand.Parameters.Add(New SqlParameter("@BLGDOKIDDOKUMENT", SqlDbType.Int))
        End If

        cmBLAGAJNADelete.ErrorMask = ErrorMask.DupKey

        cmBLAGAJNADelete.SetParameter(0, Me.rowBLAGAJNA("BLGDOKIDDOKUMENT"))
        cmBLAGAJNADelete.ExecuteStmt()

        ' BLAGAJNAUpdated fires after the DELETE with the cloned row from ReadRowBlagajna.
        OnBLAGAJNAUpdated(New BLAGAJNAEventArgs(rowBLAGAJNA, StatementType.Delete))

        rowBLAGAJNA.Delete()

        ' Restores Gx_mode around EndLevelBlagajna.
        sMode55 = Gx_mode
        Gx_mode = StatementType.Delete
        EndLevelBlagajna()
        Gx_mode = sMode55

    End Sub

    ''' <summary>
    ''' Scans every BLAGAJNA1 row in the set and writes only the changed rows that belong to the
    ''' current header. For each one, it calls ReadRowBlagajna1 and then the matching insert, update
    ''' or delete. rowBLAGAJNA1 and Gx_mode are left holding the last row processed.
    ''' </summary>
    Private Sub ProcessNestedLevelBlagajna1()
        Dim row As DataRow
        Dim includeRow As Boolean

        For Each row In BLAGAJNASet.BLAGAJNA1
            rowBLAGAJNA1 = DirectCast(row, BLAGAJNADataSet.BLAGAJNA1Row)
            If Vallevan.Data.Helpers.IsRowChanged(rowBLAGAJNA1) Then
                If rowBLAGAJNA1.RowState <> DataRowState.Deleted Then
                    ' The date is passed through ResetTimeObject before it is compared or written.
                    ' Deleted rows are skipped because their current values cannot be read or set.
                    rowBLAGAJNA1.BLGDATUMDOKUMENTA = DateTimeUtil.ResetTimeObject(rowBLAGAJNA1.BLGDATUMDOKUMENTA)
                End If
                If rowBLAGAJNA1.RowState <> DataRowState.Deleted Then
                    ' For example, with the current header id 7, a modified detail row with
                    ' BLGDOKIDDOKUMENT 7 is included, and one with 8 is left for header 8's own
                    ' pass.
                    includeRow = (rowBLAGAJNA1.BLGDOKIDDOKUMENT = rowBLAGAJNA.BLGDOKIDDOKUMENT)
                Else
                    ' A deleted row exposes only its Original version, so ownership is judged by
                    ' the id it had before deletion.
                    includeRow = rowBLAGAJNA1("BLGDOKIDDOKUMENT", DataRowVersion.Original).Equals(rowBLAGAJNA.BLGDOKIDDOKUMENT)
                End If
                If includeRow Then
                    ReadRowBlagajna1()
                    If rowBLAGAJNA1.RowState = DataRowState.Added Then
                        Gx_mode = StatementType.Insert
                        InsertBlagajna1()

                    Else
                        If _Gxremove17 Then
                            Gx_mode = StatementType.Delete
                            DeleteBlagajna1()

                        Else
                            Gx_mode = StatementType.Update
                            UpdateBlagajna1()

                        End If
                    End If
                End If
            End If
        Next row
    End Sub

    ''' <summary>
    ''' Saves Gx_mode in sMode55 because the nested detail processing sets Gx_mode per detail row.
    ''' The header's mode is restored afterwards.
    ''' </summary>
    Private Sub ProcessLevelBlagajna()

        sMode55 = Gx_mode
        ProcessNestedLevelBlagajna1()
        Gx_mode = sMode55

    End Sub

    Private Sub EndLevelBlagajna()

        If Gx_mode <> StatementType.Insert Then
        End If

    End Sub

    ''' <summary>
    ''' Builds one of three SQL forms for headers with the account in rowBLAGAJNA. With maxRows
    ''' below 0, it returns all matches. With startRow 0, it takes TOP maxRows. Otherwise it takes
    ''' TOP maxRows of the rows whose id is not among the first startRow ids, all in
    ''' BLGDOKIDDOKUMENT order.
    ''' </summary>
    Private Sub ScanByBLGKONTOIDKONTO(ByVal startRow As Integer, ByVal maxRows As Integer)
        connBLAGAJNASelect5 = dsDefault.GetReadOnlyConnection()
        If maxRows >= 0 Then
            If startRow = 0 Then
                scmdbuf = "SELECT TOP " & maxRows.ToString & "  [NAZIVBLAGAJNA], [BLGDOKIDDOKUMENT] AS BLGDOKIDDOKUMENT, [BLGKONTOIDKONTO] AS BLGKONTOIDKONTO FROM [BLAGAJNA] (NOLOCK) WHERE [BLGKONTOIDKONTO] = @BLGKONTOIDKONTO ORDER BY [BLGDOKIDDOKUMENT]"
            Else
                ' Worked example: startRow 20 with maxRows 10 excludes the 20 lowest matching ids
                ' and then takes the next 10, which gives rows 21 to 30. The paging relies on ids
                ' being unique and ordered.
                scmdbuf = "SELECT [NAZIVBLAGAJNA], [BLGDOKIDDOKUMENT] AS BLGDOKIDDOKUMENT, [BLGKONTOIDKONTO] AS BLGKONTOIDKONTO FROM [BLAGAJNA] (NOLOCK) WHERE [BLGDOKIDDOKUMENT] IN ( SELECT TOP " & maxRows.ToString & " [BLGDOKIDDOKUMENT] AS BLGDOKIDDOKUMENT  FROM [BLAGAJNA] (NOLOCK) WHERE [BLGKONTOIDKONTO] = @BLGKONTOIDKONTO AND [BLGDOKIDDOKUMENT] NOT IN ( SELECT TOP " & startRow.ToString & " [BLGDOKIDDOKUMENT] AS BLGDOKIDDOKUMENT  FROM [BLAGAJNA] (NOLOCK) WHERE [BLGKONTOIDKONTO] = @BLGKONTOIDKONTO ORDER BY [BLGDOKIDDOKUMENT]) ORDER BY [BLGDOKIDDOKUMENT]) ORDER BY [BLGDOKIDDOKUMENT]"
            End If
        Else
            scmdbuf = "SELECT [NAZIVBLAGAJNA], [BLGDOKIDDOKUMENT] AS BLGDOKIDDOKUMENT, [BLGKONTOIDKONTO] AS BLGKONTOIDKONTO FROM [BLAGAJNA] (NOLOCK) WHERE [BLGKONTOIDKONTO] = @BLGKONTOIDKONTO ORDER BY [BLGDOKIDDOKUMENT] "
        End If

        cmBLAGAJNASelect5 = connBLAGAJNASelect5.GetCommand(scmdbuf, False)
        If cmBLAGAJNASelect5.IDbCommand.Parameters.Count = 0 Then
            cmBLAGAJNASelect5.IDbCommand.Parameters.Add(New SqlParameter("@BLGKONTOIDKONTO", SqlDbType.NVarChar, 14))
        End If
        ' The account bound here comes from the row seeded by FillByBLGKONTOIDKONTO or
        ' FillPageByBLGKONTOIDKONTO.
        cmBLAGAJNASelect5.SetParameter(0, StringUtil.ObjectStringRightTrim(rowBLAGAJNA("BLGKONTOIDKONTO")))

        BLAGAJNASelect5 = cmBLAGAJNASelect5.FetchData

        RcdFound55 = 0
        ScanLoadBlagajna()
    End Sub

    ''' <summary>
    ''' Same three SQL forms as ScanByBLGKONTOIDKONTO, without the account filter, so there is no
    ''' parameter to bind. The first row is loaded through ScanLoadBlagajna.
    ''' </summary>
    Private Sub ScanStartBlagajna(ByVal startRow As Integer, ByVal maxRows As Integer)
        connBLAGAJNASelect5 = dsDefault.GetReadOnlyConnection()
        If maxRows >= 0 Then
            If startRow = 0 Then
                scmdbuf = "SELECT TOP " & maxRows.ToString & "  [NAZIVBLAGAJNA], [BLGDOKIDDOKUMENT] AS BLGDOKIDDOKUMENT, [BLGKONTOIDKONTO] AS BLGKONTOIDKONTO FROM [BLAGAJNA] (NOLOCK) ORDER BY [BLGDOKIDDOKUMENT]"
            Else
                scmdbuf = "SELECT [NAZIVBLAGAJNA], [BLGDOKIDDOKUMENT] AS BLGDOKIDDOKUMENT, [BLGKONTOIDKONTO] AS BLGKONTOIDKONTO FROM [BLAGAJNA] (NOLOCK) WHERE [BLGDOKIDDOKUMENT] IN ( SELECT TOP " & maxRows.ToString & " [BLGDOKIDDOKUMENT] AS BLGDOKIDDOKUMENT  FROM [BLAGAJNA] (NOLOCK) WHERE [BLGDOKIDDOKUMENT] NOT IN ( SELECT TOP " & startRow.ToString & " [BLGDOKIDDOKUMENT] AS BLGDOKIDDOKUMENT  FROM [BLAGAJNA] (NOLOCK) ORDER BY [BLGDOKIDDOKUMENT]) ORDER BY [BLGDOKIDDOKUMENT]) ORDER BY [BLGDOKIDDOKUMENT]"
            End If
        Else
            scmdbuf = "SELECT [NAZIVBLAGAJNA], [BLGDOKIDDOKUMENT] AS BLGDOKIDDOKUMENT, [BLGKONTOIDKONTO] AS BLGKONTOIDKONTO FROM [BLAGAJNA] (NOLOCK) ORDER BY [BLGDOKIDDOKUMENT] "
        End If

        cmBLAGAJNASelect5 = connBLAGAJNASelect5.GetCommand(scmdbuf, False)

        BLAGAJNASelect5 = cmBLAGAJNASelect5.FetchData

        RcdFound55 = 0
        ScanLoadBlagajna()
    End Sub

    ''' <summary>
    ''' Reads the next header and loads it into rowBLAGAJNA, or leaves RcdFound55 at 0 when the
    ''' reader is exhausted.
    ''' </summary>
    Private Sub ScanNextBlagajna()

        cmBLAGAJNASelect5.HasMoreRows = BLAGAJNASelect5.Read
        RcdFound55 = 0
        ScanLoadBlagajna()

    End Sub

    ''' <summary>
    ''' Copies the header columns by position (0 name, 1 id, 2 account, right-trimmed) into
    ''' rowBLAGAJNA, and sets RcdFound55 to 1 when a row is present.
    ''' </summary>
    Private Sub ScanLoadBlagajna()
        Gx_mode = StatementType.Select
        If cmBLAGAJNASelect5.HasMoreRows Then

            RcdFound55 = 1

            rowBLAGAJNA("NAZIVBLAGAJNA") = dsDefault.Db.GetString(BLAGAJNASelect5, 0)

            rowBLAGAJNA("BLGDOKIDDOKUMENT") = dsDefault.Db.GetInt32(BLAGAJNASelect5, 1)

            rowBLAGAJNA("BLGKONTOIDKONTO") = StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(BLAGAJNASelect5, 2))

        End If
    End Sub

    ''' <summary>
    ''' Closes the header reader and returns its connection, whether or not any row was read.
    ''' </summary>
    Private Sub ScanEndBlagajna()

        BLAGAJNASelect5.Close()
        dsDefault.CloseConnection(connBLAGAJNASelect5)

    End Sub

    ''' <summary>
    ''' Raises BLAGAJNAUpdating with the current Gx_mode. An exception from a handler aborts the
    ''' write, and Update rolls everything back.
    ''' </summary>
    Private Sub AfterConfirmBlagajna()

        OnBLAGAJNAUpdating(New BLAGAJNAEventArgs(Me.rowBLAGAJNA, Me.Gx_mode))

    End Sub

#End Region

#Region " Row Fill BLAGAJNA "

    ''' <summary>
    ''' The new row is detached until AddRowBlagajna adds it to the table.
    ''' </summary>
    Private Sub CreateNewRowBlagajna()

        Me.rowBLAGAJNA = BLAGAJNASet.BLAGAJNA.NewBLAGAJNARow

    End Sub

    ''' <summary>
    ''' Starts the header scan for a page and loads the headers, each with its detail lines, into
    ''' BLAGAJNASet.
    ''' </summary>
    Private Sub LoadChildBlagajna(ByVal startRow As Integer, ByVal maxRows As Integer)

        Me.CreateNewRowBlagajna()
        ScanStartBlagajna(startRow, maxRows)
        LoadDataBlagajna(maxRows)

    End Sub

    ''' <summary>
    ''' Adds up to maxRows headers from the open header reader, together with each header's detail
    ''' lines, and then closes the reader. A negative maxRows means no limit, because rowCount
    ''' starts at 0 and only grows, so it never equals a negative number.
    ''' </summary>
    Private Sub LoadDataBlagajna(ByVal maxRows As Integer)

        Dim rowCount As Integer

        ' BeginLoadData turns off notifications, index maintenance and constraint checks on both
        ' tables while rows are added. EndLoadData turns them back on, and it can throw if the
        ' loaded rows break a constraint.
        Me.BLAGAJNASet.BLAGAJNA1.BeginLoadData()
        Me.BLAGAJNASet.BLAGAJNA.BeginLoadData()

        rowCount = 0
        If RcdFound55 <> 0 Then
            ScanLoadBlagajna()
            ' Worked example: with maxRows 2 and three matching rows, the loop adds two headers
            ' and stops when rowCount reaches 2, although a third row is still available.
            While RcdFound55 <> 0 AndAlso rowCount <> maxRows
                rowCount = rowCount + 1
                LoadRowBlagajna()
                ' The row just added now belongs to the table, so the next reader row needs a
                ' fresh detached row.
                CreateNewRowBlagajna()
                ScanNextBlagajna()
            End While
        End If
        ScanEndBlagajna()

        Me.BLAGAJNASet.BLAGAJNA1.EndLoadData()
        Me.BLAGAJNASet.BLAGAJNA.EndLoadData()

    End Sub

    ''' <summary>
    ''' The defaults of start 0 and maxRows -1 load every matching header, which is how
    ''' FillByBLGKONTOIDKONTO calls it.
    ''' </summary>
    Private Sub LoadByBLGKONTOIDKONTO(Optional ByVal startRow As Integer = 0, Optional ByVal maxRows As Integer = -1)

        ScanByBLGKONTOIDKONTO(startRow, maxRows)
        LoadDataBlagajna(maxRows)

    End Sub

#End Region

#Region " Row Fill BLAGAJNA1 "

    ''' <summary>
    ''' Copies the current header's id into the new detail row. ScanStartBlagajna1 binds it as its
    ''' parameter, and every loaded detail keeps it as its link to the header.
    ''' </summary>
    Private Sub CreateNewRowBlagajna1()

        Me.rowBLAGAJNA1 = BLAGAJNASet.BLAGAJNA1.NewBLAGAJNA1Row

        Me.rowBLAGAJNA1.BLGDOKIDDOKUMENT = Me.rowBLAGAJNA.BLGDOKIDDOKUMENT

    End Sub

    ''' <summary>
    ''' Must run after the header row has been filled, because the detail query takes its id from
    ''' rowBLAGAJNA.
    ''' </summary>
    Private Sub LoadChildBlagajna1()

        Me.CreateNewRowBlagajna1()
        ScanStartBlagajna1()
        LoadDataBlagajna1()

    End Sub

    ''' <summary>
    ''' Adds each detail row the reader produced, then closes the reader. The last fresh row created
    ''' by CreateNewRowBlagajna1 is never added.
    ''' </summary>
    Private Sub LoadDataBlagajna1()
        While RcdFound64 <> 0
            LoadRowBlagajna1()
            CreateNewRowBlagajna1()
            ScanNextBlagajna1()
        End While
        ScanEndBlagajna1()
    End Sub

#End Region

#Region " Add Row "

    ''' <summary>
    ''' Adds the current header row to the BLAGAJNA table of BLAGAJNASet.
    ''' </summary>
    Private Sub AddRowBlagajna()

        BLAGAJNASet.BLAGAJNA.AddBLAGAJNARow(Me.rowBLAGAJNA)

    End Sub

#End Region

#Region "Events + OnEvents"
    ''' <summary>
    ''' Events are raised synchronously on the calling thread. With no handlers attached, RaiseEvent
    ''' does nothing, and an exception thrown by a handler propagates into Update and triggers its
    ''' rollback.
    ''' </summary>
    Private Sub OnBLAGAJNA1Updated(ByVal e As BLAGAJNA1EventArgs)
        RaiseEvent BLAGAJNA1Updated(Me, e)
    End Sub
    Private Sub OnBLAGAJNA1Updating(ByVal e As BLAGAJNA1EventArgs)
        RaiseEvent BLAGAJNA1Updating(Me, e)
    End Sub
    Private Sub OnBLAGAJNAUpdated(ByVal e As BLAGAJNAEventArgs)
        RaiseEvent BLAGAJNAUpdated(Me, e)
    End Sub
    Private Sub OnBLAGAJNAUpdating(ByVal e As BLAGAJNAEventArgs)
        RaiseEvent BLAGAJNAUpdating(Me, e)
    End Sub
#End Region

    ''' <summary>
    ''' Disposes the DataStore made by InitializeMembers. Every public entry point calls it in a
    ''' Finally block, so each store lives for exactly one call.
    ''' </summary>
    Protected Sub Cleanup()
        Me.dsDefault.Dispose()
    End Sub

    ''' <summary>
    ''' Resets the scan flags, the removal flags and the snapshots before each call. Each original
    ''' value starts as a fresh Object until ReadRowBlagajna or ReadRowBlagajna1 fills it.
    ''' </summary>
    Private Sub Initialize()
        resourceManager = Vallevan.Utils.ResourceManager.Instance

        RcdFound55 = 0
        _Gxremove = False
        m__BLGDATUMDOKUMENTAOriginal = New Object
        m__BLGSVRHAOriginal = New Object
        m__BLGIZNOSOriginal = New Object
        m__IDORGJEDOriginal = New Object
        m__IDMJESTOTROSKAOriginal = New Object
        m__IDKONTOOriginal = New Object
        m__BLGPARTNERIDPARTNEROriginal = New Object
        _Gxremove17 = False
        _Condition = False
        RcdFound64 = 0

        m__NAZIVBLAGAJNAOriginal = New Object
        m__BLGKONTOIDKONTOOriginal = New Object
        scmdbuf = ""
        ' Only an unset Transaction is taken from the "_Vallevan_Transaction" thread slot, so code
        ' on the same thread can share one transaction without passing it in. A transaction set
        ' explicitly on the adapter takes precedence.
        If Me.Transaction Is Nothing Then
            Me.Transaction = CType(Threading.Thread.GetData(Threading.Thread.GetNamedDataSlot("_Vallevan_Transaction")), System.Data.IDbTransaction)
        End If

    End Sub

    ''' <summary>
    ''' Called at the start of every public entry point, before any field is used. Callers then
    ''' replace the new empty BLAGAJNASet with their own set, and the new DataStore is disposed by
    ''' Cleanup.
    ''' </summary>
    Private Sub InitializeMembers()
        BLAGAJNASet = New BLAGAJNADataSet
        Initialize()
        dsDefault = New DataStore(New SqlServerHandler, Configuration.ConnectionString)
    End Sub

End Class
