Imports Vallevan.Data
Imports Vallevan.Caching
Imports Vallevan.Utils

Imports System.Data
Imports System.Data.SqlTypes
Imports System.Threading
Imports Microsoft.VisualBasic
Imports Microsoft.Practices.EnterpriseLibrary.Configuration
Imports System.Resources

Public Class dpPartnerDataAdapter
    Inherits MarshalByRefObject
    Implements System.Data.IDataAdapter
    Implements IdpPartnerDataAdapter


#Region "Declare attributes and variables for fill data "
    ' variables fill data
    Private dpPartnerSet As dpPartnerDataSet
    Private daCurrentTransaction As IDbTransaction
    Private filterCondition As String
    Private filterString As String
    Private filterStringCond As String
    Private orderString As String
    Private orderArray As ArrayList
    Private fillDataParameters() As System.Data.SqlClient.SqlParameter
    Private rowPARTNER As dpPartnerDataSet.PARTNERRow
    Private m_RecordCount As Integer
    Private m_IDPARTNER As Integer
    Private scmdbuf As String
    Private m__IDPARTNERIsNull As Boolean
    Private m__NAZIVPARTNERIsNull As Boolean
    Private m_NAZIVPARTNER As String
    Private dsDefault As DataStore
    Private resourceManager As System.Resources.ResourceManager
    Private connPARTNERSelect1 As ReadOnlyConnection
    Private cmPARTNERSelect1 As ReadOnlyCommand
    Private PARTNERSelect1 As IDataReader
    Private connPARTNERSelect2 As ReadOnlyConnection
    Private cmPARTNERSelect2 As ReadOnlyCommand
    Private PARTNERSelect2 As IDataReader
#End Region

    ' Constructor 
    Public Sub New()
        dsDefault = New DataStore(New SqlServerHandler, Configuration.ConnectionString)
        Init_order_Partner()
        orderString = GetOrderString(Order)
    End Sub

    ' Set the Transaction 		
    Public Property Transaction() As IDbTransaction
        Get
            ' When this is Nothing, Initialize takes the transaction from the thread's
            ' "_Vallevan_Transaction" slot.
            Return daCurrentTransaction
        End Get
        Set(ByVal Value As IDbTransaction)
            daCurrentTransaction = Value
        End Set
    End Property

    ' Set Order property
    Public Property Order() As ArrayList
        Get
            Return orderArray
        End Get
        Set(ByVal Value As ArrayList)
            orderArray = Value
        End Set
    End Property

    ' Get the order condition 
    Public Overloads Shared Function GetOrderString(ByVal ListOrder As ArrayList) As String
        ' For IDPARTNER ascending and NAZIVPARTNER descending this gives " ORDER BY  [IDPARTNER],
        ' [NAZIVPARTNER] DESC". An empty list gives "". Every element must be an OrderAttribute.
        Dim Orderby As OrderAttribute
        Dim st As String = ""
        Dim prefix As String = ""
        If ListOrder.Count > 0 Then prefix = " ORDER BY "
        For Each Orderby In ListOrder
            If Orderby.OrderAttributeAscending Then
                st = st & prefix & " " & Orderby.OrderAttributeString
            Else
                st = st & prefix & " " & Orderby.OrderAttributeString & " DESC"
            End If
            prefix = ", "
        Next
        Return st
    End Function

    ' public function Check if for the moment of the implementation is possible use the missing mapping and missing schema
    Public Property MissingMappingAction() As System.Data.MissingMappingAction Implements System.Data.IDataAdapter.MissingMappingAction
        Get
            ' Assignments are ignored. The getter always returns Passthrough.
            Return System.Data.MissingMappingAction.Passthrough
        End Get
        Set(ByVal Value As System.Data.MissingMappingAction)
        End Set
    End Property

    Public Property MissingSchemaAction() As System.Data.MissingSchemaAction Implements System.Data.IDataAdapter.MissingSchemaAction
        Get
            ' Assignments are ignored. The getter always returns Ignore.
            Return System.Data.MissingSchemaAction.Ignore
        End Get
        Set(ByVal Value As System.Data.MissingSchemaAction)
        End Set
    End Property

    Public ReadOnly Property TableMappings() As ITableMappingCollection Implements System.Data.IDataAdapter.TableMappings
        Get
            ' A new empty collection is returned on each call, so mappings added to it are not
            ' kept.
            Return New System.Data.Common.DataTableMappingCollection
        End Get
    End Property

    Public Overridable Function FillSchema(ByVal dataSet As DataSet, ByVal schemaType As SchemaType) As DataTable() Implements System.Data.IDataAdapter.FillSchema
        Dim arr(dataSet.Tables.Count - 1) As DataTable
        dataSet.Tables.CopyTo(arr, 0)
        Return arr
    End Function

    Public Overridable Function Update(ByVal dataSet As System.Data.DataSet) As Integer Implements System.Data.IDataAdapter.Update
        ' The adapter only reads. Any attempt to write back changes throws.
        Throw New System.InvalidOperationException()
    End Function

    Public Overridable Function GetFillParameters() As System.Data.IDataParameter() Implements System.Data.IDataAdapter.GetFillParameters
        ' An empty array is returned instead of Nothing.
        If fillDataParameters Is Nothing Then
            ReDim fillDataParameters(-1)
        End If
        Return fillDataParameters
    End Function


#Region "Fill DataSet"

    ' Fill the complete DataSet 
    Public Overridable Overloads Function Fill(ByVal dataSet As DataSet) As Integer Implements System.Data.IDataAdapter.Fill, IdpPartnerDataAdapter.Fill
        ' A dpPartnerDataSet goes straight to the typed overload. Any other DataSet is filled
        ' through a temporary typed set and then merged in.
        dpPartnerSet = TryCast(dataSet, dpPartnerDataSet)
        If Not dpPartnerSet Is Nothing Then
            Return Fill(dpPartnerSet)
        End If

        ' Create a dpPartnerSet run time  dataset and work with i
        dpPartnerSet = New dpPartnerDataSet()
        Fill(dpPartnerSet)

        ' Add the dsPartner DataSet to the detasetPartner
        dataSet.Merge(dpPartnerSet)
        'Return the default value 	
        Return 0
    End Function


    ' Fill the complete DataSet 
    Public Overridable Overloads Function Fill(ByVal dataSet As dpPartnerDataSet) As Integer Implements IdpPartnerDataAdapter.Fill

        ' Check in the cache if the dataset is in cache
        If EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "Fill", FillMethod.Fill, New String() {"Filter", "Order"}, New Object() {"" & filterCondition, GetOrderString(Order)}) Then
            ' On a cache hit no query runs. The cached entry is keyed on the method name, the
            ' filter and the order.
            Return 0	'If it's in cache return
        End If

        dpPartnerSet = dataSet
        rowPARTNER = dpPartnerSet.PARTNER.NewPARTNERRow()

        ' Initialize the Adapter 
        Initialize()

        ' The order clause is rebuilt on every fill because Order can be replaced or changed after
        ' construction.
        orderString = GetOrderString(Order)

        ' read and insert in the in memory tables
        Try
            ' A startRow of 0 with a maxRows of -1 reads every row with no TOP clause.
            executePrivate(0, -1)
            ' Puts the dataset in cache for a configured period of time
            EnterpriseLibrary.Instance.GetCache.Add(dataSet, "Fill", FillMethod.Fill, New String() {"Filter", "Order"}, New Object() {"" & filterCondition, orderString}, Configuration.Cache.PrettyOften)
        Finally
            Cleanup()
        End Try

        Return 0

    End Function

#End Region

#Region "Fill Page DataSet"

    ' Fill a page of the DataSet 
    Public Overridable Overloads Function FillPage(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IdpPartnerDataAdapter.FillPage
        dpPartnerSet = TryCast(dataSet, dpPartnerDataSet)
        If Not dpPartnerSet Is Nothing Then
            Return FillPage(dpPartnerSet, startRow, maxRows)
        End If

        ' Create a dpPartnerSet run time  dataset and work with i
        dpPartnerSet = New dpPartnerDataSet()
        FillPage(dpPartnerSet, startRow, maxRows)

        ' Add the dsPartner DataSet to the detasetPartner
        dataSet.Merge(dpPartnerSet)
        'Return the default value 	
        Return 0
    End Function


    ' Fill a page of the DataSet 
    Public Overridable Overloads Function FillPage(ByVal dataSet As dpPartnerDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IdpPartnerDataAdapter.FillPage

        ' Check in the cache if the dataset is in cache
        If EnterpriseLibrary.Instance.GetCache.Retrieve(dataSet, "FillPage", FillMethod.FillPage, New String() {"Filter", "Order"}, New Object() {"" & filterCondition, GetOrderString(Order)}, startRow, maxRows) Then
            ' startRow and maxRows are part of the cache key, so each page is cached separately.
            Return 0	'If it's in cache return
        End If

        dpPartnerSet = dataSet
        rowPARTNER = dpPartnerSet.PARTNER.NewPARTNERRow()

        ' Initialize the Adapter 
        Initialize()

        orderString = GetOrderString(Order)

        ' read and insert in the in memory tables
        Try
            executePrivate(startRow, maxRows)
            ' Puts the dataset in cache for a configured period of time
            EnterpriseLibrary.Instance.GetCache.Add(dataSet, "FillPage", FillMethod.FillPage, New String() {"Filter", "Order"}, New Object() {"" & filterCondition, orderString}, startRow, maxRows, Configuration.Cache.PrettyOften)
        Finally
            Cleanup()
        End Try

        Return 0

    End Function

    Public Overridable Function GetRecordCount() As Integer Implements IdpPartnerDataAdapter.GetRecordCount
        ' This counts every row of [PARTNER]. The Filter and Order set on the adapter play no part
        ' in the count.
        GetInternalRecordCount()
        Return m_RecordCount
    End Function


    ' get the pages counts 
    Private Function GetInternalRecordCount() As Integer

        connPARTNERSelect1 = dsDefault.GetReadOnlyConnection
        PARTNERSelect1 = Nothing
        Try
            cmPARTNERSelect1 = connPARTNERSelect1.GetCommand("SELECT COUNT(*) FROM [PARTNER] ", False)
            cmPARTNERSelect1.ErrorMask = ErrorMask.Command
            PARTNERSelect1 = cmPARTNERSelect1.FetchData

            ' A NULL count is read as 0.
            If PARTNERSelect1.IsDBNull(0) Then
                m_RecordCount = 0
            Else
                m_RecordCount = CType(PARTNERSelect1.GetInt32(0), Integer)
            End If

        Finally
            If Not PARTNERSelect1 Is Nothing Then PARTNERSelect1.Close()
            dsDefault.CloseConnection(connPARTNERSelect1)
        End Try

        Return m_RecordCount

    End Function

#End Region

#Region "Execute command"

    ' Execute command for internal call
    Public Sub executePrivate(ByVal startRow As Integer, ByVal maxRows As Integer)

        'Execute the command 
        If Not daCurrentTransaction Is Nothing Then
            ' With a transaction the read uses that transaction's own connection, so it runs
            ' inside the transaction.
            connPARTNERSelect2 = dsDefault.GetReadOnlyExternalConnection(daCurrentTransaction.Connection, daCurrentTransaction)
        Else
            connPARTNERSelect2 = dsDefault.GetReadOnlyConnection
        End If

        Dim i As Integer

        ' Check if the get all records 
        If maxRows >= 0 Then
            ' The first page needs no skipping, so a plain TOP is enough.
            If startRow = 0 Then
                scmdbuf = "SELECT TOP " & maxRows.ToString & " " & " [IDPARTNER], [NAZIVPARTNER] FROM [PARTNER]" & "" & filterString & " " & orderString & ""
            Else
                ' For startRow 20 and maxRows 10, the innermost query takes the first 20 IDs in
                ' the current order. The middle query takes the next 10 IDs not among them, and
                ' the outer query returns those rows in the same order. Paging relies on the same
                ' orderString being used at all three levels. SQL Server accepts ORDER BY inside
                ' these subqueries only because each one has a TOP. filterStringCond sits directly
                ' before the NOT IN test.
                scmdbuf = "SELECT [IDPARTNER], [NAZIVPARTNER] FROM [PARTNER] WHERE [IDPARTNER] IN ( SELECT TOP " & maxRows.ToString & " [IDPARTNER]  FROM [PARTNER] " & "WHERE " & filterStringCond & " [IDPARTNER] NOT IN ( SELECT TOP " & startRow.ToString & " [IDPARTNER]  FROM [PARTNER]" & filterString & " " & orderString & "" & ")" & orderString & ")" & orderString & "" & ""
            End If
        Else
            scmdbuf = "SELECT [IDPARTNER], [NAZIVPARTNER] FROM [PARTNER]" & "" & filterString & " " & orderString & " " & ""
        End If

        cmPARTNERSelect2 = connPARTNERSelect2.GetCommand(scmdbuf, False)
        cmPARTNERSelect2.ErrorMask = ErrorMask.Command
        PARTNERSelect2 = cmPARTNERSelect2.FetchData
        i = 0
        ' i counts from 0, so it never equals a maxRows of -1. In that case the loop stops only
        ' when rows run out.
        Do While cmPARTNERSelect2.HasMoreRows AndAlso (i <> maxRows)
            m_IDPARTNER = dsDefault.Db.GetInt32(PARTNERSelect2, 0, m__IDPARTNERIsNull)
            ' Trailing blanks are trimmed so names stored in fixed-width columns come back without
            ' padding.
            m_NAZIVPARTNER = dsDefault.Db.GetString(PARTNERSelect2, 1, m__NAZIVPARTNERIsNull).TrimEnd(New Char() {Microsoft.VisualBasic.ChrW(32)})
            ' Create one Partner row and insert it in the table
            rowPARTNER = dpPartnerSet.PARTNER.NewPARTNERRow()
            ' A NULL column becomes DBNull in the row rather than the 0 or "" left in the field by
            ' Initialize.
            rowPARTNER.Item("IDPARTNER") = IIf(m__IDPARTNERIsNull, System.Convert.DBNull, m_IDPARTNER)
            rowPARTNER.Item("NAZIVPARTNER") = IIf(m__NAZIVPARTNERIsNull, System.Convert.DBNull, m_NAZIVPARTNER)
            AddRowPartner()
            i += 1
            cmPARTNERSelect2.HasMoreRows = PARTNERSelect2.Read()
        Loop

        PARTNERSelect2.Close()
        dsDefault.CloseConnection(connPARTNERSelect2)
        Cleanup()
    End Sub

#End Region

    ' Dispose the data store
    Protected Sub Cleanup()
        ' This disposes the DataStore that is created once in the constructor.
        dsDefault.Dispose()
    End Sub


    ' Add table row
    Private Sub AddRowPartner()
        'Add a row to the table
        dpPartnerSet.PARTNER.AddPARTNERRow(rowPARTNER)
        'Accept the changes
        rowPARTNER.AcceptChanges()
    End Sub


#Region "Set Objects properties"
    ' Set or get the filter for the object 
    Public Property Filter() As String Implements IdpPartnerDataAdapter.Filter
        Get
            Return filterCondition
        End Get
        Set(ByVal Value As String)
            filterCondition = Value
            ' The filter text is turned into a WHERE clause for whole-table queries and into a
            ' condition fragment for the paging subquery.
            filterString = QueryHelper.GetFilterString(filterCondition)
            filterStringCond = QueryHelper.AddFilterString(filterCondition)
        End Set
    End Property

#Region "Set Order propierty for the Class Partner"

    ' Set the Order
    Private Sub Init_order_Partner()
        Order = New ArrayList
    End Sub

#End Region
#End Region

#Region "Attributes names"

    Public Enum Attribute
        IDPARTNER = 0
        NAZIVPARTNER = 1
    End Enum

    Public Shared Function GetAttributeName(ByVal attribute As Attribute) As String
        ' The Attribute value is used as an index, so the enum values must match the positions in
        ' attributeNames.
        Return attributeNames(attribute)
    End Function

    Public Class OrderAttribute
        Public OrderAttributeName As Attribute
        Public OrderAttributeAscending As Boolean
        Public OrderAttributeString As String
        Public Sub New(ByVal orderAttributeName As Attribute, ByVal orderAttributeAscending As Boolean)
            Me.OrderAttributeName = orderAttributeName
            Me.OrderAttributeAscending = orderAttributeAscending
            OrderAttributeString = attributeNames(Me.OrderAttributeName)
        End Sub

        Public Sub New(ByVal orderAttributeName As Attribute)
            Me.OrderAttributeName = orderAttributeName
            Me.OrderAttributeAscending = True
            OrderAttributeString = attributeNames(Me.OrderAttributeName)
        End Sub

    End Class

#End Region

#Region "Attributes and variables"
    ''' <summary>
    ''' The entries are bracketed column names in the order of the Attribute enum.
    ''' </summary>
    Private Shared attributeNames() As String = {"[IDPARTNER]", "[NAZIVPARTNER]"}
    Private Sub Initialize()
        resourceManager = Vallevan.Utils.ResourceManager.Instance
        m_RecordCount = 0
        scmdbuf = ""

        m__IDPARTNERIsNull = False
        m_IDPARTNER = 0

        m__NAZIVPARTNERIsNull = False
        m_NAZIVPARTNER = ""

        'Check if a transaction is active in this thread
        If Transaction Is Nothing OrElse Transaction.Connection Is Nothing Then
            ' A transaction set explicitly takes precedence. Once copied from the thread slot, it
            ' stays for later fills until it has finished.
            Transaction = CType(Thread.GetData(Thread.GetNamedDataSlot("_Vallevan_Transaction")), IDbTransaction)
        End If
    End Sub

#End Region

End Class
