' Loads the distinct PARTNERZADUZENJEIDPARTNER values of the INSTALACIJA table into a typed
' dataset, with optional filter, ordering and paging, and counts those values. Fill and FillPage
' first ask a shared cache, keyed on the filter and the order string, for a stored result. On a
' miss, Initialize resets the per-call state and GetOrderString rebuilds the ORDER BY clause.
' executePrivate then runs a SELECT DISTINCT, skips startRow rows and appends up to maxRows rows,
' and the result is added to the cache. Filter and Order must be set before a fill, because the
' query text is built from the fields they produce. The IDataAdapter members are minimal: Update
' throws, and the mapping and schema settings are fixed.
Imports Vallevan.Utils
Imports Vallevan.Caching
Imports System.Data.SqlClient
Imports Vallevan.Data

Public Class brojzaduzenihDataAdapter
    Inherits MarshalByRefObject
    Implements IDataAdapter, IbrojzaduzenihDataAdapter

    ' ----- attributes ------ --
    Private brojzaduzenihSet As brojzaduzenihDataSet
    ''' <summary>
    ''' When not Nothing, executePrivate runs its query on this transaction's connection and inside
    ''' the transaction. Initialize fills it from a thread data slot if nothing was assigned.
    ''' </summary>
    Private daCurrentTransaction As IDbTransaction
    Private filterCondition As String
    ''' <summary>
    ''' WHERE fragment produced by the Filter setter. executePrivate appends it directly after the
    ''' table name.
    ''' </summary>
    Private filterString As String
    Private filterStringCond As String
    ''' <summary>
    ''' ORDER BY clause, rebuilt from orderArray before every fill, so changes to Order made after
    ''' construction still take effect.
    ''' </summary>
    Private orderString As String
    Private orderArray As ArrayList
    Private fillDataParameters As SqlClient.SqlParameter()
    ''' <summary>
    ''' Holds the row currently being built. executePrivate replaces it for each record it reads.
    ''' </summary>
    Private rowINSTALACIJA As brojzaduzenihDataSet.INSTALACIJARow
    Private m_RecordCount As Integer
    ''' <summary>
    ''' Value and null flag of the current record, written together by Db.GetInt32 and turned into a
    ''' row cell.
    ''' </summary>
    Private m_PARTNERZADUZENJEIDPARTNER As Integer
    Private m__PARTNERZADUZENJEIDPARTNERIsNull As Boolean
    ''' <summary>
    ''' Created once in the constructor and shared by the count query, the fill query and Cleanup.
    ''' </summary>
    Private dsDefault As DataStore
    Private resourceManagerInstance As System.Resources.ResourceManager
    Private connINSTALACIJASelect1 As ReadOnlyConnection
    Private cmINSTALACIJASelect1 As ReadOnlyCommand
    Private INSTALACIJASelect1 As IDataReader
    Private connINSTALACIJASelect2 As ReadOnlyConnection
    Private cmINSTALACIJASelect2 As ReadOnlyCommand
    Private INSTALACIJASelect2 As IDataReader
    ''' <summary>
    ''' Indexed by the Attribute enum value, giving the bracketed SQL column name used in ORDER BY.
    ''' </summary>
    Private Shared attributeNames() As String = {"[PARTNERZADUZENJEIDPARTNER]"}
    Public Enum Attribute
        PARTNERZADUZENJEIDPARTNER = 0
    End Enum
    ''' <summary>
    ''' A single ORDER BY term. Its column text is resolved from attributeNames when the term is
    ''' constructed.
    ''' </summary>
    Public Class OrderAttribute
        Public OrderAttributeName As Attribute
        Public OrderAttributeAscending As Boolean
        Public OrderAttributeString As String
        Public Sub New(ByVal attributeName As Attribute, ByVal ascending As Boolean)
            Me.OrderAttributeName = attributeName
            Me.OrderAttributeAscending = ascending
            Me.OrderAttributeString = brojzaduzenihDataAdapter.attributeNames(OrderAttributeName)
        End Sub
        Public Sub New(ByVal attributeName As Attribute)
            Me.OrderAttributeName = attributeName
            Me.OrderAttributeAscending = True
            Me.OrderAttributeString = brojzaduzenihDataAdapter.attributeNames(OrderAttributeName)
        End Sub
    End Class
    ' ------ Constructors ------ --
    Public Sub New()
        MyBase.New()
        dsDefault = New DataStore(New SqlServerHandler, Configuration.ConnectionString)
        Init_order_Instalacija()
        orderString = GetOrderString(Order)
    End Sub

    ' ----- properties ------ --

    Public Property Transaction() As IDbTransaction
        Get
            Return daCurrentTransaction
        End Get
        Set(ByVal Value As IDbTransaction)
            daCurrentTransaction = Value
        End Set
    End Property

    Public Property [Order]() As ArrayList
        Get
            Return orderArray
        End Get
        Set(ByVal Value As ArrayList)
            orderArray = Value
        End Set
    End Property

    ''' <summary>
    ''' Example: an ascending term followed by a descending one gives " ORDER BY
    ''' [PARTNERZADUZENJEIDPARTNER],  [PARTNERZADUZENJEIDPARTNER] DESC". An empty list gives an
    ''' empty string, so no ORDER BY is emitted.
    ''' </summary>
    Public Shared Function GetOrderString(ByVal ListOrder As ArrayList) As String
        Dim Str As String = ""
        Dim strComma As String = ""

        If ListOrder.Count > 0 Then
            strComma = " ORDER BY "
        End If
        Dim Att As OrderAttribute
        ' Every item must be an OrderAttribute. Any other item type fails the cast at runtime.
        For Each Att In ListOrder
            If Att.OrderAttributeAscending Then
                Str += strComma + " " + Att.OrderAttributeString
            Else
                Str += strComma + " " + Att.OrderAttributeString + " DESC"
            End If
            strComma = ", "
        Next Att
        Return Str
    End Function

    ' --------- DataAdapter Interface Methods -------------------------- --

    Public Property MissingMappingAction() As MissingMappingAction Implements IDataAdapter.MissingMappingAction
        Get
            ' Always reports Passthrough. The setter discards any value assigned to it.
            Return MissingMappingAction.Passthrough
        End Get
        Set(ByVal Value As MissingMappingAction)
        End Set
    End Property

    Public Property MissingSchemaAction() As MissingSchemaAction Implements IDataAdapter.MissingSchemaAction
        Get
            Return MissingSchemaAction.Ignore
        End Get
        Set(ByVal Value As MissingSchemaAction)
        End Set
    End Property

    Public ReadOnly Property TableMappings() As ITableMappingCollection Implements IDataAdapter.TableMappings
        Get
            ' Returns a new empty collection on every call, so mappings added to it are not kept.
            Return New System.Data.Common.DataTableMappingCollection
        End Get
    End Property

    ''' <summary>
    ''' Loads no schema and ignores schemaType. It returns the tables that dataSet already contains.
    ''' </summary>
    Public Overridable Function FillSchema(ByVal dataSet As DataSet, ByVal schemaType As SchemaType) As DataTable() Implements IDataAdapter.FillSchema
        Dim tables(dataSet.Tables.Count - 1) As DataTable
        dataSet.Tables.CopyTo(tables, 0)
        Return tables
    End Function


    Public Overridable Function Update(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Update
        Throw New InvalidOperationException()
    End Function


    Public Overridable Function GetFillParameters() As IDataParameter() Implements IDataAdapter.GetFillParameters
        If fillDataParameters Is Nothing Then
            ' Created once as a zero-length array. The same empty array is returned on every later
            ' call.
            fillDataParameters = New SqlClient.SqlParameter(-1) {}
        End If

        Return fillDataParameters
    End Function

    ''' <summary>
    ''' An untyped dataset is filled through a fresh typed set and then merged into it. Both
    ''' branches return 0, not a row count.
    ''' </summary>
    Public Overridable Function Fill(ByVal dataSet As DataSet) As Integer Implements IbrojzaduzenihDataAdapter.Fill, IDataAdapter.Fill
        brojzaduzenihSet = TryCast(dataSet, brojzaduzenihDataSet)
        If (Not brojzaduzenihSet Is Nothing) Then
            Return Fill(brojzaduzenihSet)
        Else
            brojzaduzenihSet = New brojzaduzenihDataSet()
            Fill(brojzaduzenihSet)
            dataSet.Merge(brojzaduzenihSet)
            Return 0
        End If
    End Function

    Public Overridable Function FillPage(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IbrojzaduzenihDataAdapter.FillPage
        brojzaduzenihSet = TryCast(dataSet, brojzaduzenihDataSet)
        If (Not brojzaduzenihSet Is Nothing) Then
            Return FillPage(brojzaduzenihSet, startRow, maxRows)
        Else
            brojzaduzenihSet = New brojzaduzenihDataSet()
            FillPage(brojzaduzenihSet, startRow, maxRows)
            dataSet.Merge(brojzaduzenihSet)
            Return 0
        End If
    End Function

    ' --------- Fill Methods ----------------- --------------------------- --

    Public Overridable Function Fill(ByVal dataSet As brojzaduzenihDataSet) As Integer Implements IbrojzaduzenihDataAdapter.Fill

        'If the data is in the cache, the result is returned from the cache
        If EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "Fill", FillMethod.Fill, New String() {"Filter", "Order"}, New Object() {If(filterCondition, String.Empty), GetOrderString(Order)}) = True Then
            ' A hit means Retrieve has already filled dataSet. The key is the method name, the
            ' filter (Nothing counts as empty) and the current order string, so changing either
            ' setting forces a database read.
            Return 0
        End If

        brojzaduzenihSet = dataSet

        ' ----- Prepare place to put data for each table ----- --
        rowINSTALACIJA = brojzaduzenihSet.INSTALACIJA.NewINSTALACIJARow

        ' Resets the counters and picks up the thread's transaction before the query opens a
        ' connection.
        Initialize()
        orderString = GetOrderString(Order)

        Try
            ' maxRows -1 means no limit, because myTotalRows counts up from 0 and never equals -1.
            executePrivate(0, -1)

            'Add this filled dataset into the cache
            EnterpriseLibrary.Instance.GetCache().Add(dataSet, "Fill", FillMethod.Fill, New String() {"Filter", "Order"}, New Object() {If(filterCondition, String.Empty), orderString}, Configuration.Cache.PrettyOften)
        Finally
            ' Runs even if the query throws. In that case the cache Add is skipped, so a failed
            ' read is never cached.
            Cleanup()
        End Try

        Return 0

    End Function

    ''' <summary>
    ''' Works like Fill, but startRow and maxRows are also part of the cache key, so each page is
    ''' cached separately.
    ''' </summary>
    Public Overridable Function FillPage(ByVal dataSet As brojzaduzenihDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IbrojzaduzenihDataAdapter.FillPage

        'If the data is in the cache, the result is returned from the cache
        If (EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "FillPage", FillMethod.FillPage, New String() {"Filter", "Order"}, New Object() {If(filterCondition, String.Empty), GetOrderString(Order)}, startRow, maxRows)) Then
            Return 0
        End If


        brojzaduzenihSet = dataSet

        ' ----- Prepare place to put data for each table ----- --
        rowINSTALACIJA = brojzaduzenihSet.INSTALACIJA.NewINSTALACIJARow

        Initialize()
        orderString = GetOrderString(Order)
        Try
            ' Example: startRow 10 and maxRows 5 skip the first 10 distinct values and add the
            ' next 5.
            executePrivate(startRow, maxRows)

            'Add this filled dataset into the cache
            EnterpriseLibrary.Instance.GetCache().Add(dataSet, "FillPage", FillMethod.FillPage, New String() {"Filter", "Order"}, New Object() {If(filterCondition, String.Empty), orderString}, startRow, maxRows, Configuration.Cache.PrettyOften)
        Finally
            Cleanup()
        End Try

        Return 0

    End Function

    ' --------- GetRecordCount ------------------------------------------- --

    Public Overridable Function GetRecordCount() As Integer Implements IbrojzaduzenihDataAdapter.GetRecordCount

        Return GetInternalRecordCount()

    End Function

    Private Function GetInternalRecordCount() As Integer

        connINSTALACIJASelect1 = dsDefault.GetReadOnlyConnection
        INSTALACIJASelect1 = Nothing
        Try
            ' Counts distinct values across the whole table. It ignores Filter and Transaction and
            ' always uses a fresh read-only connection.
            cmINSTALACIJASelect1 = connINSTALACIJASelect1.GetCommand("SELECT COUNT( DISTINCT [PARTNERZADUZENJEIDPARTNER]) FROM [INSTALACIJA] ", False)
            cmINSTALACIJASelect1.ErrorMask = ErrorMask.RecordNotFound
            INSTALACIJASelect1 = cmINSTALACIJASelect1.FetchData
            ' An aggregate returned as NULL is reported as 0.
            If INSTALACIJASelect1.IsDBNull(0) Then
                m_RecordCount = 0
            Else
                m_RecordCount = INSTALACIJASelect1.GetInt32(0)
            End If
        Finally
            ' The reader is closed and the connection released even if the query fails.
            If Not INSTALACIJASelect1 Is Nothing Then INSTALACIJASelect1.Close()
            dsDefault.CloseConnection(connINSTALACIJASelect1)
        End Try

        Return m_RecordCount

    End Function


    ' --------- Driver methods ------------------------------------------- --

    Public Sub executePrivate(ByVal startRow As Integer, ByVal maxRows As Integer)

        ' ----- Get data for table 'Instalacija' ----- --
        If (Not daCurrentTransaction Is Nothing) Then
            connINSTALACIJASelect2 = dsDefault.GetReadOnlyExternalConnection(daCurrentTransaction.Connection, daCurrentTransaction)
        Else
            connINSTALACIJASelect2 = dsDefault.GetReadOnlyConnection
        End If
        ' Query text is the SELECT, then the filter fragment, then the ORDER BY clause, each
        ' separated by the spaces already present in the strings.
        cmINSTALACIJASelect2 = connINSTALACIJASelect2.GetCommand("SELECT DISTINCT [PARTNERZADUZENJEIDPARTNER] FROM [INSTALACIJA]" + filterString + "  " + orderString + "  ", False)
        cmINSTALACIJASelect2.ErrorMask = ErrorMask.RecordNotFound
        INSTALACIJASelect2 = cmINSTALACIJASelect2.FetchData
        ' ----- skip rows before startRow ----- --
        Do While cmINSTALACIJASelect2.HasMoreRows AndAlso (startRow > 0)
            startRow -= 1
            cmINSTALACIJASelect2.HasMoreRows = INSTALACIJASelect2.Read
        Loop
        Dim myTotalRows As Integer = 0
        ' maxRows 0 adds no rows. A negative value adds every remaining row.
        Do While cmINSTALACIJASelect2.HasMoreRows AndAlso (myTotalRows <> maxRows)

            ' --- add row to DataTable 'Instalacija' --- --
            m_PARTNERZADUZENJEIDPARTNER = dsDefault.Db.GetInt32(INSTALACIJASelect2, 0, m__PARTNERZADUZENJEIDPARTNERIsNull)
            rowINSTALACIJA = brojzaduzenihSet.INSTALACIJA.NewINSTALACIJARow
            ' A NULL column is stored as DBNull, not as the 0 left in m_PARTNERZADUZENJEIDPARTNER.
            rowINSTALACIJA("PARTNERZADUZENJEIDPARTNER") = IIf(m__PARTNERZADUZENJEIDPARTNERIsNull, Convert.DBNull, m_PARTNERZADUZENJEIDPARTNER)
            AddRowInstalacija()
            myTotalRows += 1
            cmINSTALACIJASelect2.HasMoreRows = INSTALACIJASelect2.Read
        Loop
        INSTALACIJASelect2.Close()
        dsDefault.CloseConnection(connINSTALACIJASelect2)
        Cleanup()

    End Sub


    ' --------- Utility Methods ------------------------------------------ --

    Protected Sub Cleanup()
        ' ----- Release any resources held by DataStore ----- --
        dsDefault.Dispose()
    End Sub

    Private Sub AddRowInstalacija()
        brojzaduzenihSet.INSTALACIJA.AddINSTALACIJARow(rowINSTALACIJA)
        ' Marks the row Unchanged, so the filled dataset reports no pending inserts.
        rowINSTALACIJA.AcceptChanges()
    End Sub

    ' --------- Filter and order methods --------------------------------- --

    Public Property Filter() As String Implements IbrojzaduzenihDataAdapter.Filter
        Get
            Return filterCondition
        End Get
        Set(ByVal Value As String)
            filterCondition = Value
            ' Both fragments are derived only here, so assigning filterCondition directly would
            ' leave the query text stale.
            filterString = QueryHelper.GetFilterString(filterCondition)
            filterStringCond = QueryHelper.AddFilterString(filterCondition)
        End Set
    End Property

    Private Sub Init_order_Instalacija()
        ' Starts with an empty list, so queries are unordered until terms are added.
        [Order] = New ArrayList()
    End Sub

    Public Shared Function GetAttributeName(ByVal attributeValue As Attribute) As String
        ' A value outside the enum's range throws IndexOutOfRangeException.
        Return attributeNames(attributeValue)
    End Function

    ' --------- Initialize all attributes ------------------------------- --

    Private Sub Initialize()
        resourceManagerInstance = Vallevan.Utils.ResourceManager.Instance
        m_RecordCount = 0
        m__PARTNERZADUZENJEIDPARTNERIsNull = False
        m_PARTNERZADUZENJEIDPARTNER = 0

        ' ----- Set transaction on IDataAdapter to current Thread value ----- --
        If (Me.Transaction Is Nothing) Then
            ' An explicitly assigned Transaction takes precedence. If the thread slot is empty,
            ' queries use a new read-only connection.
            Me.Transaction = CType(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("_Vallevan_Transaction")), IDbTransaction)
        End If
    End Sub
End Class
