' Loads rows from RACUN, joined with IRASPRANCA (left join) and PARTNER (inner join), into the
' RACUN table of a RACUNDataSet, and for each such row loads its RACUN1 items into the RACUN1
' table. Fill and FillPage first look in the cache, then reset the working fields with Initialize
' and hand control to executePrivate. executePrivate builds the SQL from the current Filter and
' Order and reads each header row into the m_ fields. It calls GetPDV to sum the item amounts and
' VAT for that row, adds the row, then reads its items and computes discount, net, amount and VAT
' per item. Filter and Order must be set before a fill, because both go into the SQL and into the
' cache key.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Collections
Imports System.ComponentModel
Imports System.Threading
Imports VGHelper

#Region " PREGLEDSVIHRACUNADataAdapter "

''' <summary>
''' Read-only adapter: Fill and FillPage work, and Update always throws. Because it inherits
''' MarshalByRefObject, an instance can be used by reference across application domain boundaries.
''' Every fill writes through the shared instance fields below, so one instance should run one fill
''' at a time.
''' </summary>
Public Class PREGLEDSVIHRACUNADataAdapter
    Inherits MarshalByRefObject
    Implements System.Data.IDataAdapter, IPREGLEDSVIHRACUNADataAdapter

    ''' <summary>
    ''' Target data set of the current fill. Fill or FillPage sets it before executePrivate runs,
    ''' and the row creation and AddRowRacun/AddRowRacun1 all write into it.
    ''' </summary>
    Dim PREGLEDSVIHRACUNASet As RACUNDataSet

    ' track the current transaction for this table
    Dim daCurrentTransaction As IDbTransaction

    ''' <summary>
    ''' Raw filter text as given to the Filter property. It is also part of the cache key, with
    ''' Nothing stored as String.Empty.
    ''' </summary>
    Dim filterCondition As String
    ''' <summary>
    ''' Filter text in SQL form, made by the query helper from filterCondition. It is appended
    ''' straight after the FROM clause of both the count query and the select queries.
    ''' </summary>
    Dim filterString As String
    Dim filterStringCond As String
    ''' <summary>
    ''' Last ORDER BY clause produced by GetOrderString. It is recomputed before each fill, so
    ''' changes to Order take effect on the next call.
    ''' </summary>
    Dim orderString As String
    Dim orderArray As ArrayList
    ''' <summary>
    ''' Created lazily as an empty array by GetFillParameters. The queries in this class get their
    ''' parameters elsewhere.
    ''' </summary>
    Dim fillDataParameters As SqlClient.SqlParameter()

    ' the "working" row
    Dim rowRACUN As RACUNDataSet.RACUNRow
    ''' <summary>
    ''' Working RACUN1 row. It is filled column by column in the item loop of executePrivate and
    ''' then added by AddRowRacun1.
    ''' </summary>
    Dim rowRACUN1 As RACUNDataSet.RACUN1Row

    ' the fields of the tables
    Private m_RecordCount As Integer ' Record count
    ''' <summary>
    ''' Values of the current database row. Each one pairs with an IsNull flag further down, and
    ''' both are written by the same Db.Get call. m_PDV and m_ukupaniznos are totals accumulated by
    ''' GetPDV, and m_pdvstavke, m_iznos, m_rabatiznos and m_netto are computed per item.
    ''' </summary>
    Private m_IDRACUN As Integer
    Private m_PARTNERRACUNIDPARTNER As Integer
    Private m_IDIRASPRANCA As Integer
    Private m_IDORGJED As Integer
    Private m_IDMJESTOTROSKA As Integer
    Private m_IDTIPIRA As Integer
    Private m_STRANAPDVIDSTRANA As Integer
    Private m_STRANAPOTRAZIVANJEIDSTRANA As Integer
    Private m_STRANAPRIHODIDSTRANA As Integer
    Private m_idstavkaracuna As Integer
    Private m_IDPROIZVOD As Integer
    Private m_TKOJEODRADIOIDDJELATNIK As Integer
    Private m_IDPOREZ As Integer
    Private m_CIJENA As Decimal
    Private m_NABAVNA As Decimal
    Private m_cijenaproizvoda As Decimal
    Private m_nabavnaproizvoda As Decimal
    Private m_KOLICINAPROIZVODA As Decimal
    Private m_rabat As Decimal
    Private m_STOPA As Decimal
    Private m_pdvstavke As Decimal
    Private m_iznos As Decimal
    Private m_rabatiznos As Decimal
    Private m_netto As Decimal
    Private m_PDV As Decimal
    Private m_ukupaniznos As Decimal

    ''' <summary>
    ''' SQL text of the main select. executePrivate builds it in one of three shapes, depending on
    ''' startRow and maxRows.
    ''' </summary>
    Private scmdbuf As String

    Private m_DATUMRACUN As DateTime
    Private m_VALUTARACUN As DateTime
    Private m_ODDATUMA As DateTime
    Private m_DODATUMA As DateTime

    ''' <summary>
    ''' Null flags for the fields above. Each is passed to the matching Db.Get call, and the
    ''' row-building code stores DBNull instead of the value when the flag is set.
    ''' </summary>
    Private m__IDRACUNIsNull As Boolean

    Private m__RACUNGODINAIsNull As Boolean

    Private m__DATUMRACUNIsNull As Boolean

    Private m__VALUTARACUNIsNull As Boolean

    Private m__PARTNERRACUNIDPARTNERIsNull As Boolean

    Private m__PARTNERRACUNNAZIVPARTNERIsNull As Boolean

    Private m__PARTNERRACUNmjestoIsNull As Boolean

    Private m__ODDATUMAIsNull As Boolean

    Private m__DODATUMAIsNull As Boolean

    Private m__NAPOMENARACUNIsNull As Boolean

    Private m__pozivIsNull As Boolean

    Private m__PARTNERRACUNulicaIsNull As Boolean

    Private m__PARTNERRACUNMBIsNull As Boolean

    Private m__MODELIsNull As Boolean

    Private m__osobamjestobrojIsNull As Boolean

    Private m__slovimaIsNull As Boolean

    Private m__IDIRASPRANCAIsNull As Boolean

    Private m__IDKONTAPDVIDKONTOIsNull As Boolean

    Private m__IDKONTAPOTRAZIVANJAIDKONTOIsNull As Boolean

    Private m__IDKONTAPRIHODAIDKONTOIsNull As Boolean

    Private m__IDORGJEDIsNull As Boolean

    Private m__IDMJESTOTROSKAIsNull As Boolean

    Private m__IDTIPIRAIsNull As Boolean

    Private m__STRANAPDVIDSTRANAIsNull As Boolean

    Private m__STRANAPOTRAZIVANJEIDSTRANAIsNull As Boolean

    Private m__STRANAPRIHODIDSTRANAIsNull As Boolean
    Private m__PARTNERRACUNwwwIsNull As Boolean

    Private m__PARTNERRACUNRacunPostomIsNull As Boolean

    Private m_PARTNERRACUNRacunPostom As Boolean

    Private m__idstavkaracunaIsNull As Boolean

    Private m__NAZIVPROIZVODIsNull As Boolean

    Private m__CIJENAIsNull As Boolean

    Private m__NABAVNAIsNull As Boolean

    Private m__IDPROIZVODIsNull As Boolean
    Private m__cijenaproizvodaIsNull As Boolean
    Private m__nabavnaproizvodaIsNull As Boolean
    Private m__KOLICINAPROIZVODAIsNull As Boolean
    Private m__rabatIsNull As Boolean
    Private m__TKOJEODRADIOIDDJELATNIKIsNull As Boolean
    Private m__STOPAIsNull As Boolean
    Private m__IDPOREZIsNull As Boolean

    Private m_RACUNGODINA As String
    Private m_PARTNERRACUNNAZIVPARTNER As String
    Private m_PARTNERRACUNmjesto As String
    Private m_NAPOMENARACUN As String
    Private m_poziv As String
    Private m_PARTNERRACUNulica As String
    Private m_PARTNERRACUNMB As String
    Private m_MODEL As String
    Private m_osobamjestobroj As String
    Private m_slovima As String
    Private m_IDKONTAPDVIDKONTO As String
    Private m_IDKONTAPOTRAZIVANJAIDKONTO As String
    Private m_IDKONTAPRIHODAIDKONTO As String
    Private m_PARTNERRACUNwww As String
    Private m_NAZIVPROIZVOD As String
    ''' <summary>
    ''' Data store created in the constructor with the configured connection string. Every
    ''' connection in this class comes from it, and Cleanup disposes it.
    ''' </summary>
    Private dsDefault As Vallevan.Data.DataStore
    Private resourceManager As System.Resources.ResourceManager

    ' Database Access Methods

    Private connRACUNSelect1 As Vallevan.Data.ReadOnlyConnection
    ''' <summary>
    ''' One connection, command and reader per query. The Select1/Select2 pairs are used by
    ''' different queries, so a detail query can run while the outer reader is still open on its own
    ''' connection.
    ''' </summary>
    Private cmRACUNSelect1 As Vallevan.Data.ReadOnlyCommand
    Private RACUNSelect1 As IDataReader
    Private connRACUNSelect2 As Vallevan.Data.ReadOnlyConnection
    Private cmRACUNSelect2 As Vallevan.Data.ReadOnlyCommand
    Private RACUNSelect2 As IDataReader
    Private connRACUN1Select1 As Vallevan.Data.ReadOnlyConnection
    Private cmRACUN1Select1 As Vallevan.Data.ReadOnlyCommand
    Private RACUN1Select1 As IDataReader
    Private connRACUN1Select2 As Vallevan.Data.ReadOnlyConnection
    Private cmRACUN1Select2 As Vallevan.Data.ReadOnlyCommand
    Private RACUN1Select2 As IDataReader
    Private connPROIZVODSelect1 As Vallevan.Data.ReadOnlyConnection
    Private cmPROIZVODSelect1 As Vallevan.Data.ReadOnlyCommand
    Private PROIZVODSelect1 As IDataReader
    Private connPOREZSelect1 As Vallevan.Data.ReadOnlyConnection
    Private cmPOREZSelect1 As Vallevan.Data.ReadOnlyCommand
    Private POREZSelect1 As IDataReader

    ' columnames of table
    Shared attributeNames() As String = {"T1.[IDRACUN]", "T1.[RACUNGODINA]", "T1.[DATUMRACUN]", "T1.[VALUTARACUN]", "T1.[PARTNERRACUNIDPARTNER]", "T3.[NAZIVPARTNER]", "T3.[partnermjesto]", "T1.[ODDATUMA]", "T1.[DODATUMA]", "T1.[NAPOMENARACUN]", "T1.[poziv]", "T3.[partnerulica]", "T3.[MB]", "T1.[MODEL]", "T1.[osobamjestobroj]", "T1.[slovima]", "T1.[IDIRASPRANCA]", "T2.[IDKONTAPDVIDKONTO]", "T2.[IDKONTAPOTRAZIVANJAIDKONTO]", "T2.[IDKONTAPRIHODAIDKONTO]", "T2.[IDORGJED]", "T2.[IDMJESTOTROSKA]", "T2.[IDTIPIRA]", "T2.[STRANAPDVIDSTRANA]", "T2.[STRANAPOTRAZIVANJEIDSTRANA]", "T2.[STRANAPRIHODIDSTRANA]", "T3.[partnerwww]", "T3.[RacunPostom]"}

    ''' <summary>
    ''' Sets up the data store and a default order of IDRACUN ascending. It also builds orderString
    ''' at once, so the count and select SQL have an order clause even before the first fill.
    ''' </summary>
    Public Sub New()
        Me.dsDefault = New Vallevan.Data.DataStore(New Vallevan.Data.SqlServerHandler(), Configuration.ConnectionString)
        Me.Init_order_Racun()
        Me.orderString = PREGLEDSVIHRACUNADataAdapter.GetOrderString(Me.Order)
    End Sub

    ' ORDER BY

    Public Class OrderAttribute
        ''' <summary>
        ''' Enum member that names the column. Its numeric value indexes attributeNames.
        ''' </summary>
        Public OrderAttributeName As Attribute
        ''' <summary>
        ''' True sorts ascending. False makes GetOrderString append DESC.
        ''' </summary>
        Public OrderAttributeAscending As Boolean
        ''' <summary>
        ''' Qualified column text that ends up in the ORDER BY clause.
        ''' </summary>
        Public OrderAttributeString As String

        Public Sub New(ByVal orderAttributeName As Attribute, ByVal orderAttributeAscending As Boolean)
            Me.OrderAttributeName = orderAttributeName
            Me.OrderAttributeAscending = orderAttributeAscending
            ' The enum value is used directly as an index into attributeNames, so both lists must
            ' keep the same order. For example, Attribute.PARTNERRACUNNAZIVPARTNER (5) gives
            ' "T3.[NAZIVPARTNER]".
            OrderAttributeString = attributeNames(Me.OrderAttributeName)
        End Sub

        Public Sub New(ByVal orderAttributeName As Attribute)
            Me.OrderAttributeName = orderAttributeName
            OrderAttributeAscending = True
            OrderAttributeString = attributeNames(OrderAttributeName)
        End Sub
    End Class

    ''' <summary>
    ''' Members run in the same order as attributeNames and as the 28 columns of the main SELECT
    ''' (reader indexes 0 to 27). Adding or moving a member without changing both breaks ordering
    ''' and column mapping.
    ''' </summary>
    Public Enum Attribute
        IDRACUN
        RACUNGODINA
        DATUMRACUN
        VALUTARACUN
        PARTNERRACUNIDPARTNER
        PARTNERRACUNNAZIVPARTNER
        PARTNERRACUNmjesto
        ODDATUMA
        DODATUMA
        NAPOMENARACUN
        poziv
        PARTNERRACUNulica
        PARTNERRACUNMB
        MODEL
        osobamjestobroj
        slovima
        IDIRASPRANCA
        IDKONTAPDVIDKONTO
        IDKONTAPOTRAZIVANJAIDKONTO
        IDKONTAPRIHODAIDKONTO
        IDORGJED
        IDMJESTOTROSKA
        IDTIPIRA
        STRANAPDVIDSTRANA
        STRANAPOTRAZIVANJEIDSTRANA
        STRANAPRIHODIDSTRANA
        PARTNERRACUNwww
        PARTNERRACUNRacunPostom
    End Enum

    ' track transaction for this table

    Public Property Transaction() As IDbTransaction
        Get
            ' When this is set, executePrivate runs the main select on this transaction's
            ' connection. When it is Nothing at fill time, Initialize takes one from the thread
            ' data slot. The count query and the item queries always open their own read-only
            ' connections.
            Return Me.daCurrentTransaction
        End Get
        Set(ByVal Value As IDbTransaction)
            Me.daCurrentTransaction = Value
        End Set
    End Property

    ' ORDER BY

    Public Property Order() As ArrayList
        Get
            ' Holds OrderAttribute items. GetOrderString converts each element to OrderAttribute,
            ' so any other element type raises an InvalidCastException during the fill.
            Return Me.orderArray
        End Get
        Set(ByVal Value As ArrayList)
            Me.orderArray = Value
        End Set
    End Property

    ''' <summary>
    ''' Joins the list into one clause. The first element gets " ORDER BY ", later ones get ", ",
    ''' and each descending one gets " DESC". For example, IDRACUN ascending then DATUMRACUN
    ''' descending gives " ORDER BY  T1.[IDRACUN],  T1.[DATUMRACUN] DESC". An empty list gives "",
    ''' and ListOrder must not be Nothing.
    ''' </summary>
    Public Shared Function GetOrderString(ByVal ListOrder As ArrayList) As String
        Dim orderElement As OrderAttribute
        Dim resultString As String = ""
        Dim helpString As String = ""
        If ListOrder.Count > 0 Then
            helpString = " ORDER BY "
        End If
        For Each orderElement In ListOrder
            If orderElement.OrderAttributeAscending = True Then
                resultString = resultString & helpString & " " & orderElement.OrderAttributeString
            Else
                resultString = resultString & helpString & " " & orderElement.OrderAttributeString & " DESC"
            End If
            helpString = ", "
        Next

        Return resultString
    End Function


    Public Property [MissingMappingAction]() As MissingMappingAction Implements IDataAdapter.MissingMappingAction
        Get
            ' The getter always returns Passthrough and the setter drops the value, so callers
            ' cannot change mapping behaviour.
            Return MissingMappingAction.Passthrough
        End Get
        Set(ByVal Value As MissingMappingAction)

        End Set
    End Property

    Public Property [MissingSchemaAction]() As MissingSchemaAction Implements IDataAdapter.MissingSchemaAction
        Get
            ' The getter is fixed at Ignore and the setter drops the value. The typed data set
            ' defines the schema.
            Return MissingSchemaAction.Ignore
        End Get
        Set(ByVal Value As MissingSchemaAction)

        End Set
    End Property

    Public ReadOnly Property [TableMappings]() As ITableMappingCollection Implements IDataAdapter.TableMappings
        Get
            ' Returns a new, empty mapping collection on every call, so mappings added by a caller
            ' are not kept.
            Return New System.Data.Common.DataTableMappingCollection()
        End Get
    End Property

    ''' <summary>
    ''' Reads no schema from the database and ignores schemaType. It returns the tables the data set
    ''' already has, copied into an array. An empty data set gives an empty array.
    ''' </summary>
    Public Overridable Function FillSchema(ByVal dataSet As DataSet, ByVal schemaType As SchemaType) As DataTable() Implements IDataAdapter.FillSchema

        Dim arr(dataSet.Tables.Count - 1) As DataTable
        dataSet.Tables.CopyTo(arr, 0)
        Return arr

    End Function

    Public Overridable Function Update(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Update
        ' Saving is not supported: every call throws InvalidOperationException.
        Throw New InvalidOperationException
    End Function

    Public Overridable Function GetFillParameters() As IDataParameter() Implements IDataAdapter.GetFillParameters

        ' Created once as a zero-length array. Later calls return the same instance.
        If fillDataParameters Is Nothing Then
            fillDataParameters = New SqlParameter(-1) {}
        End If
        Return fillDataParameters
    End Function

    ''' <summary>
    ''' A RACUNDataSet is filled directly. Any other DataSet gets a new RACUNDataSet that is filled
    ''' and then merged into it. Because the argument is typed RACUNDataSet, the call binds to the
    ''' typed overload and does not recurse. Every path returns 0, not a row count.
    ''' </summary>
    Public Overridable Function Fill(ByVal dataSet As DataSet) As Integer

        Me.PREGLEDSVIHRACUNASet = TryCast(dataSet, RACUNDataSet)

        If Not Me.PREGLEDSVIHRACUNASet Is Nothing Then
            Return Me.Fill(Me.PREGLEDSVIHRACUNASet)
        Else
            Me.PREGLEDSVIHRACUNASet = New RACUNDataSet()
            Me.Fill(Me.PREGLEDSVIHRACUNASet)
            dataSet.Merge(Me.PREGLEDSVIHRACUNASet)
            Return 0
        End If
    End Function

    Private Function IDataAdapter_Fill(ByVal dataSet As DataSet) As Integer Implements IDataAdapter.Fill
        ' Explicit IDataAdapter implementation. It forwards to the public Fill overload.
        Return Fill(dataSet)
    End Function

    Private Function IPREGLEDSVIHRACUNADataAdapter_Fill(ByVal dataSet As DataSet) As Integer Implements IPREGLEDSVIHRACUNADataAdapter.Fill
        ' Explicit implementation for the adapter's own interface. It forwards to the same Fill.
        Return Fill(dataSet)
    End Function

    Public Overridable Function FillPage(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IPREGLEDSVIHRACUNADataAdapter.FillPage
        ' CType is used here instead of TryCast, so a DataSet of another type raises an
        ' InvalidCastException rather than being filled and merged.
        Me.PREGLEDSVIHRACUNASet = CType(dataSet, RACUNDataSet)

        If Not Me.PREGLEDSVIHRACUNASet Is Nothing Then
            Return Me.FillPage(Me.PREGLEDSVIHRACUNASet, startRow, maxRows)
        Else
            Me.PREGLEDSVIHRACUNASet = New RACUNDataSet()
            Me.FillPage(Me.PREGLEDSVIHRACUNASet, startRow, maxRows)
            dataSet.Merge(Me.PREGLEDSVIHRACUNASet)
            Return 0
        End If
    End Function

    Public Overridable Function Fill(ByVal dataSet As RACUNDataSet) As Integer Implements IPREGLEDSVIHRACUNADataAdapter.Fill

        ' A hit in the cache fills the data set from the cache and skips the database
        ' entirely. The key is the method name "Fill" with the Filter and the Order.
        If EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "Fill", Vallevan.Caching.FillMethod.Fill, New String() {"Filter", "Order"}, New Object() {If(filterCondition, String.Empty), GetOrderString(Me.Order)}) Then
            ' On a cache hit the data set has been filled from the cache. No SQL runs and
            ' Initialize is not called.
            Return 0
        End If

        ' Must be set before Initialize and executePrivate, which add rows to this set.
        Me.PREGLEDSVIHRACUNASet = dataSet

        Me.rowRACUN = Me.PREGLEDSVIHRACUNASet.RACUN.NewRACUNRow()

        Me.Initialize()

        ' create SQL command

        Me.orderString = pregledsvihracunadataadapter.GetOrderString(Me.Order)
        Try
            ' execute
            Me.executePrivate(0, -1)

            ' Runs only after executePrivate returns normally. If an exception occurs, nothing is
            ' cached, but Cleanup still runs in the Finally. The key uses orderString, which was
            ' built from the same Order as the key in Retrieve, so a later identical call finds
            ' this entry.
            EnterpriseLibrary.Instance.GetCache().Add(dataSet, "Fill", Vallevan.Caching.FillMethod.Fill, New String() {"Filter", "Order"}, New Object() {If(filterCondition, String.Empty), Me.orderString}, Configuration.Cache.PrettyOften)
        Finally
            Me.Cleanup()
        End Try

        Return 0
    End Function

    Public Overridable Function FillPage(ByVal dataSet As RACUNDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IPREGLEDSVIHRACUNADataAdapter.FillPage

        ' A page is cached under "FillPage" together with the Filter, the Order, startRow and
        ' maxRows, so each page is cached on its own.
        If EnterpriseLibrary.Instance.GetCache().Retrieve(dataSet, "FillPage", Vallevan.Caching.FillMethod.FillPage, New String() {"Filter", "Order"}, New Object() {If(filterCondition, String.Empty), GetOrderString(Me.Order)}, startRow, maxRows) Then
            ' A hit for these exact startRow and maxRows values skips the database. A different
            ' page of the same query is a separate cache entry.
            Return 0
        End If

        Me.PREGLEDSVIHRACUNASet = dataSet

        Me.rowRACUN = Me.PREGLEDSVIHRACUNASet.RACUN.NewRACUNRow()

        Me.Initialize()

        ' create SQL command

        Me.orderString = pregledsvihracunadataadapter.GetOrderString(Me.Order)
        Try
            ' execute
            Me.executePrivate(startRow, maxRows)

            ' The paged result is cached with startRow and maxRows, matching the Retrieve key
            ' above.
            EnterpriseLibrary.Instance.GetCache().Add(dataSet, "FillPage", Vallevan.Caching.FillMethod.FillPage, New String() {"Filter", "Order"}, New Object() {If(filterCondition, String.Empty), Me.orderString}, startRow, maxRows, Configuration.Cache.PrettyOften)
        Finally
            Me.Cleanup()
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' Counts the RACUN rows that match the current Filter. Order and paging play no part, and the
    ''' count is taken on a new connection outside any Transaction.
    ''' </summary>
    Public Overridable Function GetRecordCount() As Integer Implements IPREGLEDSVIHRACUNADataAdapter.GetRecordCount

        Return Me.GetInternalRecordCount

    End Function

    Private Function GetInternalRecordCount() As Integer


        Me.connRACUNSelect1 = Me.dsDefault.GetReadOnlyConnection()
        Me.RACUNSelect1 = Nothing
        Try
            ' Uses the same joins as the select. The inner join on PARTNER means RACUN rows
            ' without a matching partner are not counted, just as they are not selected.
            Me.cmRACUNSelect1 = Me.connRACUNSelect1.GetCommand("SELECT COUNT(*) FROM (([RACUN] T1 LEFT JOIN [IRASPRANCA] T2 ON T2.[IDIRASPRANCA] = T1.[IDIRASPRANCA]) INNER JOIN [PARTNER] T3 ON T3.[IDPARTNER] = T1.[PARTNERRACUNIDPARTNER])" + filterString + " ", False)
            cmRACUNSelect1.ErrorMask = Vallevan.Data.ErrorMask.ReturnNull
            Me.RACUNSelect1 = Me.cmRACUNSelect1.FetchData()

            ' A null result is stored as 0, so callers always get a number.
            If RACUNSelect1.IsDBNull(0) Then
                m_RecordCount = 0
            Else
                m_RecordCount = RACUNSelect1.GetInt32(0)
            End If

        Finally
            ' The reader may still be Nothing if creating the command or fetching failed. The
            ' check avoids a NullReferenceException inside Finally, and the connection is closed
            ' in every case.
            If Not Me.RACUNSelect1 Is Nothing Then Me.RACUNSelect1.Close()
            Me.dsDefault.CloseConnection(connRACUNSelect1)
        End Try

        Return Me.m_RecordCount
    End Function

    Sub executePrivate(ByVal startRow As Integer, ByVal maxRows As Integer)

        ' create SQL command

        If (Not Me.daCurrentTransaction Is Nothing) Then
            ' With a transaction, the main select runs on that transaction's connection so it can
            ' see rows the transaction has not yet committed. Otherwise a separate read-only
            ' connection is opened.
            Me.connRACUNSelect2 = Me.dsDefault.GetReadOnlyExternalConnection(daCurrentTransaction.Connection, daCurrentTransaction)
        Else
            Me.connRACUNSelect2 = Me.dsDefault.GetReadOnlyConnection
        End If

        Dim rowsFilled As Integer

        Dim selectCount As Integer
        Dim recordCount As Integer
        ' A negative maxRows, such as the -1 that Fill passes, means no limit and uses the plain
        ' select further down.
        If maxRows >= 0 Then
            If startRow = 0 Then
                ' The first page needs no skipping: TOP maxRows alone gives rows 1 to maxRows in
                ' the current order, and no count query is run.
                Me.scmdbuf = "SELECT TOP " + maxRows.ToString + "  T1.[IDRACUN], T1.[RACUNGODINA], T1.[DATUMRACUN], T1.[VALUTARACUN], T1.[PARTNERRACUNIDPARTNER] AS PARTNERRACUNIDPARTNER, T3.[NAZIVPARTNER] AS PARTNERRACUNNAZIVPARTNER, T3.[partnermjesto] AS PARTNERRACUNmjesto, T1.[ODDATUMA], T1.[DODATUMA], T1.[NAPOMENARACUN], T1.[poziv], T3.[partnerulica] AS PARTNERRACUNulica, T3.[MB] AS PARTNERRACUNMB, T1.[MODEL], T1.[osobamjestobroj], T1.[slovima], T1.[IDIRASPRANCA], T2.[IDKONTAPDVIDKONTO], T2.[IDKONTAPOTRAZIVANJAIDKONTO], T2.[IDKONTAPRIHODAIDKONTO], T2.[IDORGJED], T2.[IDMJESTOTROSKA], T2.[IDTIPIRA], T2.[STRANAPDVIDSTRANA], T2.[STRANAPOTRAZIVANJEIDSTRANA], T2.[STRANAPRIHODIDSTRANA], T3.[partnerwww] AS PARTNERRACUNwww, T3.[RacunPostom] AS PARTNERRACUNRacunPostom FROM (([RACUN] T1 LEFT JOIN [IRASPRANCA] T2 ON T2.[IDIRASPRANCA] = T1.[IDIRASPRANCA]) INNER JOIN [PARTNER] T3 ON T3.[IDPARTNER] = T1.[PARTNERRACUNIDPARTNER])" + filterString + " " + Me.orderString + ""
            Else
                recordCount = GetInternalRecordCount()
                ' Number of rows left for this page. For example, with startRow 20 and maxRows 10:
                ' a count of 50 gives 10 (50 >= 30), a count of 25 gives 5 (25 >= 20 but < 30),
                ' and a count of 15 gives 0.
                selectCount = CInt(IIf(recordCount >= startRow + maxRows, maxRows, CInt(IIf(recordCount >= startRow, recordCount - startRow, 0))))

                If selectCount = 0 Then
                    ' When startRow is at or past the end there is nothing to read. The connection
                    ' is closed and the method returns early, and the caller's Finally still calls
                    ' Cleanup.
                    Me.dsDefault.CloseConnection(connRACUNSelect2)
                    Return
                End If

                ' slice off the top rows using inner select
                Me.scmdbuf = "SELECT * FROM (SELECT TOP " + selectCount.ToString + " * FROM ( SELECT TOP " + (startRow + maxRows).ToString + "  T1.[IDRACUN], T1.[RACUNGODINA], T1.[DATUMRACUN], T1.[VALUTARACUN], T1.[PARTNERRACUNIDPARTNER] AS PARTNERRACUNIDPARTNER, T3.[NAZIVPARTNER] AS PARTNERRACUNNAZIVPARTNER, T3.[partnermjesto] AS PARTNERRACUNmjesto, T1.[ODDATUMA], T1.[DODATUMA], T1.[NAPOMENARACUN], T1.[poziv], T3.[partnerulica] AS PARTNERRACUNulica, T3.[MB] AS PARTNERRACUNMB, T1.[MODEL], T1.[osobamjestobroj], T1.[slovima], T1.[IDIRASPRANCA], T2.[IDKONTAPDVIDKONTO], T2.[IDKONTAPOTRAZIVANJAIDKONTO], T2.[IDKONTAPRIHODAIDKONTO], T2.[IDORGJED], T2.[IDMJESTOTROSKA], T2.[IDTIPIRA], T2.[STRANAPDVIDSTRANA], T2.[STRANAPOTRAZIVANJEIDSTRANA], T2.[STRANAPRIHODIDSTRANA], T3.[partnerwww] AS PARTNERRACUNwww, T3.[RacunPostom] AS PARTNERRACUNRacunPostom FROM (([RACUN] T1 LEFT JOIN [IRASPRANCA] T2 ON T2.[IDIRASPRANCA] = T1.[IDIRASPRANCA]) INNER JOIN [PARTNER] T3 ON T3.[IDPARTNER] = T1.[PARTNERRACUNIDPARTNER])" + filterString + " " + Me.orderString + ") DK_A1  ORDER BY [IDRACUN] DESC) DK_A2" + Me.orderString.Replace("T1.", "") + ""
            End If
        Else
            ' Unpaged query: every row that matches filterString, in the order from orderString.
            Me.scmdbuf = "SELECT T1.[IDRACUN], T1.[RACUNGODINA], T1.[DATUMRACUN], T1.[VALUTARACUN], T1.[PARTNERRACUNIDPARTNER] AS PARTNERRACUNIDPARTNER, T3.[NAZIVPARTNER] AS PARTNERRACUNNAZIVPARTNER, T3.[partnermjesto] AS PARTNERRACUNmjesto, T1.[ODDATUMA], T1.[DODATUMA], T1.[NAPOMENARACUN], T1.[poziv], T3.[partnerulica] AS PARTNERRACUNulica, T3.[MB] AS PARTNERRACUNMB, T1.[MODEL], T1.[osobamjestobroj], T1.[slovima], T1.[IDIRASPRANCA], T2.[IDKONTAPDVIDKONTO], T2.[IDKONTAPOTRAZIVANJAIDKONTO], T2.[IDKONTAPRIHODAIDKONTO], T2.[IDORGJED], T2.[IDMJESTOTROSKA], T2.[IDTIPIRA], T2.[STRANAPDVIDSTRANA], T2.[STRANAPOTRAZIVANJEIDSTRANA], T2.[STRANAPRIHODIDSTRANA], T3.[partnerwww] AS PARTNERRACUNwww, T3.[RacunPostom] AS PARTNERRACUNRacunPostom FROM (([RACUN] T1 LEFT JOIN [IRASPRANCA] T2 ON T2.[IDIRASPRANCA] = T1.[IDIRASPRANCA]) INNER JOIN [PARTNER] T3 ON T3.[IDPARTNER] = T1.[PARTNERRACUNIDPARTNER])" + filterString + " " + Me.orderString + " "
        End If

        ' In the paged form, the inner query takes the first startRow+maxRows rows in the current
        ' order. The middle query keeps the selectCount of those with the highest IDRACUN, and the
        ' outer query re-applies the order with only the "T1." prefix removed.
        Me.cmRACUNSelect2 = Me.connRACUNSelect2.GetCommand(Me.scmdbuf, False)
        cmRACUNSelect2.ErrorMask = Vallevan.Data.ErrorMask.ReturnNull
        ' fill

        Me.RACUNSelect2 = Me.cmRACUNSelect2.FetchData()

        rowsFilled = 0
        ' With maxRows = -1, rowsFilled never equals it, so the loop runs until the reader is
        ' exhausted. With a limit, it stops after maxRows header rows.
        Do While cmRACUNSelect2.HasMoreRows AndAlso (rowsFilled <> maxRows)

            ' Column indexes follow the SELECT list and the Attribute enum. Each Get call also
            ' sets the matching IsNull flag, which the row-building code below reads.
            Me.m_IDRACUN = Me.dsDefault.Db.GetInt32(Me.RACUNSelect2, 0, Me.m__IDRACUNIsNull)

            Me.m_RACUNGODINA = Me.dsDefault.Db.GetString(Me.RACUNSelect2, 1, Me.m__RACUNGODINAIsNull)

            Me.m_DATUMRACUN = Me.dsDefault.Db.GetDateTime(Me.RACUNSelect2, 2, Me.m__DATUMRACUNIsNull)

            Me.m_VALUTARACUN = Me.dsDefault.Db.GetDateTime(Me.RACUNSelect2, 3, Me.m__VALUTARACUNIsNull)

            Me.m_PARTNERRACUNIDPARTNER = Me.dsDefault.Db.GetInt32(Me.RACUNSelect2, 4, Me.m__PARTNERRACUNIDPARTNERIsNull)

            ' Partner name, place, street, MB and www values have trailing spaces removed. MODEL,
            ' osobamjestobroj, slovima and the account columns are stored as read.
            Me.m_PARTNERRACUNNAZIVPARTNER = (Me.dsDefault.Db.GetString(Me.RACUNSelect2, 5, Me.m__PARTNERRACUNNAZIVPARTNERIsNull)).TrimEnd(" "c)

            Me.m_PARTNERRACUNmjesto = (Me.dsDefault.Db.GetString(Me.RACUNSelect2, 6, Me.m__PARTNERRACUNmjestoIsNull)).TrimEnd(" "c)

            Me.m_ODDATUMA = Me.dsDefault.Db.GetDateTime(Me.RACUNSelect2, 7, Me.m__ODDATUMAIsNull)

            Me.m_DODATUMA = Me.dsDefault.Db.GetDateTime(Me.RACUNSelect2, 8, Me.m__DODATUMAIsNull)

            Me.m_NAPOMENARACUN = (Me.dsDefault.Db.GetString(Me.RACUNSelect2, 9, Me.m__NAPOMENARACUNIsNull)).TrimEnd(" "c)

            Me.m_poziv = (Me.dsDefault.Db.GetString(Me.RACUNSelect2, 10, Me.m__pozivIsNull)).TrimEnd(" "c)

            Me.m_PARTNERRACUNulica = (Me.dsDefault.Db.GetString(Me.RACUNSelect2, 11, Me.m__PARTNERRACUNulicaIsNull)).TrimEnd(" "c)

            Me.m_PARTNERRACUNMB = (Me.dsDefault.Db.GetString(Me.RACUNSelect2, 12, Me.m__PARTNERRACUNMBIsNull)).TrimEnd(" "c)

            Me.m_MODEL = Me.dsDefault.Db.GetString(Me.RACUNSelect2, 13, Me.m__MODELIsNull)

            Me.m_osobamjestobroj = Me.dsDefault.Db.GetString(Me.RACUNSelect2, 14, Me.m__osobamjestobrojIsNull)

            Me.m_slovima = Me.dsDefault.Db.GetString(Me.RACUNSelect2, 15, Me.m__slovimaIsNull)

            Me.m_IDIRASPRANCA = Me.dsDefault.Db.GetInt32(Me.RACUNSelect2, 16, Me.m__IDIRASPRANCAIsNull)

            Me.m_IDKONTAPDVIDKONTO = Me.dsDefault.Db.GetString(Me.RACUNSelect2, 17, Me.m__IDKONTAPDVIDKONTOIsNull)

            Me.m_IDKONTAPOTRAZIVANJAIDKONTO = Me.dsDefault.Db.GetString(Me.RACUNSelect2, 18, Me.m__IDKONTAPOTRAZIVANJAIDKONTOIsNull)

            Me.m_IDKONTAPRIHODAIDKONTO = Me.dsDefault.Db.GetString(Me.RACUNSelect2, 19, Me.m__IDKONTAPRIHODAIDKONTOIsNull)

            Me.m_IDORGJED = Me.dsDefault.Db.GetInt32(Me.RACUNSelect2, 20, Me.m__IDORGJEDIsNull)

            Me.m_IDMJESTOTROSKA = Me.dsDefault.Db.GetInt32(Me.RACUNSelect2, 21, Me.m__IDMJESTOTROSKAIsNull)

            Me.m_IDTIPIRA = Me.dsDefault.Db.GetInt32(Me.RACUNSelect2, 22, Me.m__IDTIPIRAIsNull)

            Me.m_STRANAPDVIDSTRANA = Me.dsDefault.Db.GetInt32(Me.RACUNSelect2, 23, Me.m__STRANAPDVIDSTRANAIsNull)

            Me.m_STRANAPOTRAZIVANJEIDSTRANA = Me.dsDefault.Db.GetInt32(Me.RACUNSelect2, 24, Me.m__STRANAPOTRAZIVANJEIDSTRANAIsNull)

            Me.m_STRANAPRIHODIDSTRANA = Me.dsDefault.Db.GetInt32(Me.RACUNSelect2, 25, Me.m__STRANAPRIHODIDSTRANAIsNull)

            Me.m_PARTNERRACUNwww = (Me.dsDefault.Db.GetString(Me.RACUNSelect2, 26, Me.m__PARTNERRACUNwwwIsNull)).TrimEnd(" "c)

            ' The PARTNERRACUNRacunPostom value from PARTNER comes back as a Boolean with its own
            ' null flag.
            Me.m_PARTNERRACUNRacunPostom = Me.dsDefault.Db.GetBoolean(Me.RACUNSelect2, 27, Me.m__PARTNERRACUNRacunPostomIsNull)

            Me.m_IDKONTAPDVIDKONTO = Me.dsDefault.Db.GetString(Me.RACUNSelect2, 17, Me.m__IDKONTAPDVIDKONTOIsNull)

            Me.m_IDKONTAPOTRAZIVANJAIDKONTO = Me.dsDefault.Db.GetString(Me.RACUNSelect2, 18, Me.m__IDKONTAPOTRAZIVANJAIDKONTOIsNull)

            Me.m_IDKONTAPRIHODAIDKONTO = Me.dsDefault.Db.GetString(Me.RACUNSelect2, 19, Me.m__IDKONTAPRIHODAIDKONTOIsNull)

            Me.m_IDORGJED = Me.dsDefault.Db.GetInt32(Me.RACUNSelect2, 20, Me.m__IDORGJEDIsNull)

            Me.m_IDMJESTOTROSKA = Me.dsDefault.Db.GetInt32(Me.RACUNSelect2, 21, Me.m__IDMJESTOTROSKAIsNull)

            Me.m_IDTIPIRA = Me.dsDefault.Db.GetInt32(Me.RACUNSelect2, 22, Me.m__IDTIPIRAIsNull)

            Me.m_STRANAPDVIDSTRANA = Me.dsDefault.Db.GetInt32(Me.RACUNSelect2, 23, Me.m__STRANAPDVIDSTRANAIsNull)

            Me.m_STRANAPOTRAZIVANJEIDSTRANA = Me.dsDefault.Db.GetInt32(Me.RACUNSelect2, 24, Me.m__STRANAPOTRAZIVANJEIDSTRANAIsNull)

            Me.m_STRANAPRIHODIDSTRANA = Me.dsDefault.Db.GetInt32(Me.RACUNSelect2, 25, Me.m__STRANAPRIHODIDSTRANAIsNull)

            Me.m_PARTNERRACUNNAZIVPARTNER = (Me.dsDefault.Db.GetString(Me.RACUNSelect2, 5, Me.m__PARTNERRACUNNAZIVPARTNERIsNull)).TrimEnd(" "c)

            Me.m_PARTNERRACUNmjesto = (Me.dsDefault.Db.GetString(Me.RACUNSelect2, 6, Me.m__PARTNERRACUNmjestoIsNull)).TrimEnd(" "c)

            Me.m_PARTNERRACUNulica = (Me.dsDefault.Db.GetString(Me.RACUNSelect2, 11, Me.m__PARTNERRACUNulicaIsNull)).TrimEnd(" "c)

            Me.m_PARTNERRACUNMB = (Me.dsDefault.Db.GetString(Me.RACUNSelect2, 12, Me.m__PARTNERRACUNMBIsNull)).TrimEnd(" "c)

            Me.m_PARTNERRACUNwww = (Me.dsDefault.Db.GetString(Me.RACUNSelect2, 26, Me.m__PARTNERRACUNwwwIsNull)).TrimEnd(" "c)

            Me.m_PARTNERRACUNRacunPostom = Me.dsDefault.Db.GetBoolean(Me.RACUNSelect2, 27, Me.m__PARTNERRACUNRacunPostomIsNull)

            ' Must run before the row is built, because ukupaniznos and PDV on the row come from
            ' the m_ukupaniznos and m_PDV sums that GetPDV leaves behind for this IDRACUN and
            ' RACUNGODINA.
            GetPDV(Me.m_IDRACUN, Me.m_RACUNGODINA)


            Me.rowRACUN = Me.PREGLEDSVIHRACUNASet.RACUN.NewRACUNRow

            ' A new row is made for each database row. A set null flag stores DBNull. Otherwise
            ' the value from the reader is stored.
            Me.rowRACUN("IDRACUN") = IIf(Me.m__IDRACUNIsNull, System.Convert.DBNull, Me.m_IDRACUN)

            ' The totals are assigned through the typed properties with no null check. They are 0
            ' when the row has no items, because GetPDV resets both sums first.
            Me.rowRACUN.ukupaniznos = m_ukupaniznos

            Me.rowRACUN.PDV = m_PDV

            Me.rowRACUN("RACUNGODINA") = IIf(Me.m__RACUNGODINAIsNull, System.Convert.DBNull, Me.m_RACUNGODINA)

            Me.rowRACUN("DATUMRACUN") = IIf(Me.m__DATUMRACUNIsNull, System.Convert.DBNull, Me.m_DATUMRACUN)

            Me.rowRACUN("VALUTARACUN") = IIf(Me.m__VALUTARACUNIsNull, System.Convert.DBNull, Me.m_VALUTARACUN)

            Me.rowRACUN("PARTNERRACUNIDPARTNER") = IIf(Me.m__PARTNERRACUNIDPARTNERIsNull, System.Convert.DBNull, Me.m_PARTNERRACUNIDPARTNER)

            Me.rowRACUN("PARTNERRACUNNAZIVPARTNER") = IIf(Me.m__PARTNERRACUNNAZIVPARTNERIsNull, System.Convert.DBNull, Me.m_PARTNERRACUNNAZIVPARTNER)

            Me.rowRACUN("PARTNERRACUNmjesto") = IIf(Me.m__PARTNERRACUNmjestoIsNull, System.Convert.DBNull, Me.m_PARTNERRACUNmjesto)

            Me.rowRACUN("ODDATUMA") = IIf(Me.m__ODDATUMAIsNull, System.Convert.DBNull, Me.m_ODDATUMA)

            Me.rowRACUN("DODATUMA") = IIf(Me.m__DODATUMAIsNull, System.Convert.DBNull, Me.m_DODATUMA)

            Me.rowRACUN("NAPOMENARACUN") = IIf(Me.m__NAPOMENARACUNIsNull, System.Convert.DBNull, Me.m_NAPOMENARACUN)

            Me.rowRACUN("poziv") = IIf(Me.m__pozivIsNull, System.Convert.DBNull, Me.m_poziv)

            Me.rowRACUN("PARTNERRACUNulica") = IIf(Me.m__PARTNERRACUNulicaIsNull, System.Convert.DBNull, Me.m_PARTNERRACUNulica)

            Me.rowRACUN("PARTNERRACUNMB") = IIf(Me.m__PARTNERRACUNMBIsNull, System.Convert.DBNull, Me.m_PARTNERRACUNMB)

            Me.rowRACUN("MODEL") = IIf(Me.m__MODELIsNull, System.Convert.DBNull, Me.m_MODEL)

            Me.rowRACUN("osobamjestobroj") = IIf(Me.m__osobamjestobrojIsNull, System.Convert.DBNull, Me.m_osobamjestobroj)

            Me.rowRACUN("slovima") = IIf(Me.m__slovimaIsNull, System.Convert.DBNull, Me.m_slovima)

            Me.rowRACUN("IDIRASPRANCA") = IIf(Me.m__IDIRASPRANCAIsNull, System.Convert.DBNull, Me.m_IDIRASPRANCA)

            Me.rowRACUN("IDKONTAPDVIDKONTO") = IIf(Me.m__IDKONTAPDVIDKONTOIsNull, System.Convert.DBNull, Me.m_IDKONTAPDVIDKONTO)

            Me.rowRACUN("IDKONTAPOTRAZIVANJAIDKONTO") = IIf(Me.m__IDKONTAPOTRAZIVANJAIDKONTOIsNull, System.Convert.DBNull, Me.m_IDKONTAPOTRAZIVANJAIDKONTO)

            Me.rowRACUN("IDKONTAPRIHODAIDKONTO") = IIf(Me.m__IDKONTAPRIHODAIDKONTOIsNull, System.Convert.DBNull, Me.m_IDKONTAPRIHODAIDKONTO)

            Me.rowRACUN("IDORGJED") = IIf(Me.m__IDORGJEDIsNull, System.Convert.DBNull, Me.m_IDORGJED)

            Me.rowRACUN("IDMJESTOTROSKA") = IIf(Me.m__IDMJESTOTROSKAIsNull, System.Convert.DBNull, Me.m_IDMJESTOTROSKA)

            Me.rowRACUN("IDTIPIRA") = IIf(Me.m__IDTIPIRAIsNull, System.Convert.DBNull, Me.m_IDTIPIRA)

            Me.rowRACUN("STRANAPDVIDSTRANA") = IIf(Me.m__STRANAPDVIDSTRANAIsNull, System.Convert.DBNull, Me.m_STRANAPDVIDSTRANA)

            Me.rowRACUN("STRANAPOTRAZIVANJEIDSTRANA") = IIf(Me.m__STRANAPOTRAZIVANJEIDSTRANAIsNull, System.Convert.DBNull, Me.m_STRANAPOTRAZIVANJEIDSTRANA)

            Me.rowRACUN("STRANAPRIHODIDSTRANA") = IIf(Me.m__STRANAPRIHODIDSTRANAIsNull, System.Convert.DBNull, Me.m_STRANAPRIHODIDSTRANA)

            Me.rowRACUN("PARTNERRACUNwww") = IIf(Me.m__PARTNERRACUNwwwIsNull, System.Convert.DBNull, Me.m_PARTNERRACUNwww)

            Me.rowRACUN("PARTNERRACUNRacunPostom") = IIf(Me.m__PARTNERRACUNRacunPostomIsNull, System.Convert.DBNull, Me.m_PARTNERRACUNRacunPostom)

            ' The row is added, and its changes are accepted, before its items are loaded. That
            ' way the item rows below can take their keys from it.
            Me.AddRowRacun()

            rowsFilled = rowsFilled + 1

            ' FILL DETAIL 'RACUN1' TABLE

            Me.connRACUN1Select1 = Me.dsDefault.GetReadOnlyConnection()


            ' Loads the items of the current header row on a new connection. The inner joins to
            ' PROIZVOD and POREZ leave out items whose product or tax row is missing.
            Me.cmRACUN1Select1 = Me.connRACUN1Select1.GetCommand("SELECT T1.[IDRACUN], T1.[RACUNGODINA], T1.[idstavkaracuna], T2.[NAZIVPROIZVOD], T2.[CIJENA], T2.[NABAVNA], T1.[IDPROIZVOD], T1.[cijenaproizvoda], T1.[nabavnaproizvoda], T1.[KOLICINAPROIZVODA], T1.[rabat], T1.[TKOJEODRADIOIDDJELATNIK], T3.[STOPA], T2.[IDPOREZ] FROM (([RACUN1] T1 INNER JOIN [PROIZVOD] T2 ON T2.[IDPROIZVOD] = T1.[IDPROIZVOD]) INNER JOIN [POREZ] T3 ON T3.[IDPOREZ] = T2.[IDPOREZ]) WHERE T1.[IDRACUN] = @IDRACUN and T1.[RACUNGODINA] = @RACUNGODINA ORDER BY T1.[IDRACUN], T1.[RACUNGODINA] ", False)
            ' Parameters are added only when the command has none yet, so a command that already
            ' carries them is not given a second set.
            If Me.cmRACUN1Select1.IDbCommand.Parameters.Count = 0 Then
                Me.cmRACUN1Select1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDRACUN", System.Data.SqlDbType.Int))
                Me.cmRACUN1Select1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@RACUNGODINA", System.Data.SqlDbType.NVarChar, 4))
            End If
            Me.cmRACUN1Select1.SetParameter(0, m_IDRACUN)
            Me.cmRACUN1Select1.SetParameter(1, m_RACUNGODINA)
            cmRACUN1Select1.ErrorMask = Vallevan.Data.ErrorMask.ReturnNull
            Me.RACUN1Select1 = Me.cmRACUN1Select1.FetchData()

            ' Inner loop over the items of one header row. It ends when the item reader has no
            ' more rows.
            Do While cmRACUN1Select1.HasMoreRows

                m_idstavkaracuna = Me.dsDefault.Db.GetInt32(Me.RACUN1Select1, 2, Me.m__idstavkaracunaIsNull)

                Me.m_NAZIVPROIZVOD = (Me.dsDefault.Db.GetString(Me.RACUN1Select1, 3, Me.m__NAZIVPROIZVODIsNull)).TrimEnd(" "c)

                Me.m_CIJENA = Me.dsDefault.Db.GetDecimal(Me.RACUN1Select1, 4, Me.m__CIJENAIsNull)
                m_NABAVNA = Me.dsDefault.Db.GetDecimal(Me.RACUN1Select1, 5, Me.m__NABAVNAIsNull)
                Me.m_IDPROIZVOD = Me.dsDefault.Db.GetInt32(Me.RACUN1Select1, 6, Me.m__IDPROIZVODIsNull)
                Me.m_cijenaproizvoda = Me.dsDefault.Db.GetDecimal(Me.RACUN1Select1, 7, Me.m__cijenaproizvodaIsNull)
                m_nabavnaproizvoda = Me.dsDefault.Db.GetDecimal(Me.RACUN1Select1, 8, Me.m__nabavnaproizvodaIsNull)
                Me.m_KOLICINAPROIZVODA = Me.dsDefault.Db.GetDecimal(Me.RACUN1Select1, 9, Me.m__KOLICINAPROIZVODAIsNull)
                m_rabat = Me.dsDefault.Db.GetDecimal(Me.RACUN1Select1, 10, Me.m__rabatIsNull)
                m_TKOJEODRADIOIDDJELATNIK = Me.dsDefault.Db.GetInt32(Me.RACUN1Select1, 11, Me.m__TKOJEODRADIOIDDJELATNIKIsNull)
                Me.m_STOPA = Me.dsDefault.Db.GetDecimal(Me.RACUN1Select1, 12, Me.m__STOPAIsNull)
                Me.m_IDPOREZ = Me.dsDefault.Db.GetInt32(Me.RACUN1Select1, 13, Me.m__IDPOREZIsNull)

                Me.m_NAZIVPROIZVOD = (Me.dsDefault.Db.GetString(Me.RACUN1Select1, 3, Me.m__NAZIVPROIZVODIsNull)).TrimEnd(" "c)

                Me.m_CIJENA = Me.dsDefault.Db.GetDecimal(Me.RACUN1Select1, 4, Me.m__CIJENAIsNull)

                m_NABAVNA = Me.dsDefault.Db.GetDecimal(Me.RACUN1Select1, 5, Me.m__NABAVNAIsNull)

                Me.m_IDPOREZ = Me.dsDefault.Db.GetInt32(Me.RACUN1Select1, 13, Me.m__IDPOREZIsNull)

                Me.m_STOPA = Me.dsDefault.Db.GetDecimal(Me.RACUN1Select1, 12, Me.m__STOPAIsNull)

                ' BEGIN Obracun (PDV, Rabati...)

                If Not Me.m__STOPAIsNull Then
                    ' Runs only when STOPA is not null. Otherwise m_pdvstavke keeps whatever value
                    ' it last held. Discount per unit is RoundUP(price*rabat/100), and VAT is
                    ' RoundUP(RoundUP(RoundUP(price - discount) * qty) * STOPA / 100). With price
                    ' 100, rabat 10, qty 3 and STOPA 20: discount 10, net 90, amount 270, VAT 54.
                    Me.m_pdvstavke = DBFunkcije.RoundUP((DBFunkcije.RoundUP((DBFunkcije.RoundUP(Me.m_cijenaproizvoda - DBFunkcije.RoundUP(Me.m_cijenaproizvoda * Me.m_rabat / 100)) * Me.m_KOLICINAPROIZVODA)) * Me.m_STOPA) / 100)
                End If

                ' BEGIN Obracun Iznosa i Rabata (po stavkama iz rablica IRASPRANCA)

                Me.m_iznos = DBFunkcije.RoundUP((Me.m_cijenaproizvoda - DBFunkcije.RoundUP(Me.m_cijenaproizvoda * Me.m_rabat / 100)) * Me.m_KOLICINAPROIZVODA)

                ' Discount for the whole line: the rounded per-unit discount times the quantity,
                ' without rounding the product. In the example above this is 10 * 3 = 30. m_iznos
                ' above is the rounded net times quantity, 270 in the same example.
                Me.m_rabatiznos = DBFunkcije.RoundUP(Me.m_cijenaproizvoda * Me.m_rabat / 100) * Me.m_KOLICINAPROIZVODA

                ' Net price per unit after the rounded discount, 90 in the example above.
                Me.m_netto = Me.m_cijenaproizvoda - DBFunkcije.RoundUP(Me.m_cijenaproizvoda * Me.m_rabat / 100)


                ' END Obracun


                Me.rowRACUN1 = Me.PREGLEDSVIHRACUNASet.RACUN1.NewRACUN1Row

                Me.rowRACUN1("idstavkaracuna") = IIf(Me.m__idstavkaracunaIsNull, System.Convert.DBNull, Me.m_idstavkaracuna)

                Me.rowRACUN1("NAZIVPROIZVOD") = IIf(Me.m__NAZIVPROIZVODIsNull, System.Convert.DBNull, Me.m_NAZIVPROIZVOD)

                Me.rowRACUN1("CIJENA") = IIf(Me.m__CIJENAIsNull, System.Convert.DBNull, Me.m_CIJENA)

                Me.rowRACUN1("NABAVNA") = IIf(Me.m__NABAVNAIsNull, System.Convert.DBNull, Me.m_NABAVNA)

                Me.rowRACUN1("IDPROIZVOD") = IIf(Me.m__IDPROIZVODIsNull, System.Convert.DBNull, Me.m_IDPROIZVOD)

                Me.rowRACUN1("cijenaproizvoda") = IIf(Me.m__cijenaproizvodaIsNull, System.Convert.DBNull, Me.m_cijenaproizvoda)

                Me.rowRACUN1("nabavnaproizvoda") = IIf(Me.m__nabavnaproizvodaIsNull, System.Convert.DBNull, Me.m_nabavnaproizvoda)

                Me.rowRACUN1("KOLICINAPROIZVODA") = IIf(Me.m__KOLICINAPROIZVODAIsNull, System.Convert.DBNull, Me.m_KOLICINAPROIZVODA)

                Me.rowRACUN1("rabat") = IIf(Me.m__rabatIsNull, System.Convert.DBNull, Me.m_rabat)

                Me.rowRACUN1("TKOJEODRADIOIDDJELATNIK") = IIf(Me.m__TKOJEODRADIOIDDJELATNIKIsNull, System.Convert.DBNull, Me.m_TKOJEODRADIOIDDJELATNIK)

                ' netto, rabatiznos, pdvstavke and iznos are computed values with no null flag.
                ' They are assigned through typed properties.
                Me.rowRACUN1.netto = Me.m_netto

                Me.rowRACUN1.rabatiznos = Me.m_rabatiznos

                Me.rowRACUN1("STOPA") = IIf(Me.m__STOPAIsNull, System.Convert.DBNull, Me.m_STOPA)

                Me.rowRACUN1.pdvstavke = Me.m_pdvstavke

                Me.rowRACUN1.iznos = Me.m_iznos

                ' The item row takes its keys from the header row just added, not from the item
                ' reader.
                rowRACUN1.IDRACUN = rowRACUN.IDRACUN
                rowRACUN1.RACUNGODINA = rowRACUN.RACUNGODINA

                Me.AddRowRacun1()


                ' Moves to the next item and records whether one exists, which the loop condition
                ' tests.
                cmRACUN1Select1.HasMoreRows = RACUN1Select1.Read
            Loop

            ' The item reader and its connection are closed for each header row before the next
            ' header row is read.
            Me.RACUN1Select1.Close()

            Me.dsDefault.CloseConnection(connRACUN1Select1)

            ' READ NEXT RECORD READY

            cmRACUNSelect2.HasMoreRows = Me.RACUNSelect2.Read
        Loop

        ' Runs only when the loop ends normally. The main reader and its connection are closed
        ' here.
        Me.RACUNSelect2.Close()
        Me.dsDefault.CloseConnection(connRACUNSelect2)

        ' Disposes the data store. Fill and FillPage also call Cleanup in their Finally blocks.
        Me.Cleanup()
    End Sub

    ''' <summary>
    ''' Sums the discounted amount and the VAT over all RACUN1 items of one key into m_ukupaniznos
    ''' and m_PDV. It uses the same rounding as the item loop in executePrivate. For each item it
    ''' looks up the product's IDPOREZ and then that tax's STOPA, each on its own connection.
    ''' </summary>
    Protected Sub GetPDV(ByVal IDRACUN As Integer, ByVal RACUNGODINA As String)
        ' Both sums start from 0, so a key with no items gives totals of 0.
        m_PDV = 0
        m_ukupaniznos = 0

        Me.connRACUN1Select2 = Me.dsDefault.GetReadOnlyConnection()
        Me.cmRACUN1Select2 = Me.connRACUN1Select2.GetCommand("SELECT [IDRACUN], [RACUNGODINA], [idstavkaracuna], [IDPROIZVOD], [KOLICINAPROIZVODA], [rabat], [cijenaproizvoda] FROM [RACUN1] WHERE [IDRACUN] = @IDRACUN AND [RACUNGODINA] = @RACUNGODINA ORDER BY [IDRACUN], [RACUNGODINA] ", False)
        If Me.cmRACUN1Select2.IDbCommand.Parameters.Count = 0 Then
            Me.cmRACUN1Select2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDRACUN", System.Data.SqlDbType.Int))
            Me.cmRACUN1Select2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@RACUNGODINA", System.Data.SqlDbType.NVarChar, 4))
        End If
        Me.cmRACUN1Select2.SetParameter(0, IDRACUN)
        Me.cmRACUN1Select2.SetParameter(1, RACUNGODINA)
        cmRACUN1Select2.ErrorMask = Vallevan.Data.ErrorMask.ReturnNull
        Me.RACUN1Select2 = Me.cmRACUN1Select2.FetchData()
        ' Besides HasMoreRows, the loop stops at the first row whose IDRACUN or trimmed
        ' RACUNGODINA differs from the arguments. The text comparison is case-sensitive and uses
        ' the current culture.
        Do While cmRACUN1Select2.HasMoreRows AndAlso RACUN1Select2.GetInt32(0) = IDRACUN AndAlso String.Compare(RACUN1Select2.GetString(1).TrimEnd(" "c), RACUNGODINA.TrimEnd(" "c), False, System.Globalization.CultureInfo.CurrentCulture) = 0

            Me.connPROIZVODSelect1 = Me.dsDefault.GetReadOnlyConnection()
            Me.cmPROIZVODSelect1 = Me.connPROIZVODSelect1.GetCommand("SELECT [IDPOREZ] FROM [PROIZVOD] WHERE [IDPROIZVOD] = @IDPROIZVOD ", False)
            If Me.cmPROIZVODSelect1.IDbCommand.Parameters.Count = 0 Then
                Me.cmPROIZVODSelect1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDPROIZVOD", System.Data.SqlDbType.Int))
            End If
            ' Column 3 of the item query is IDPROIZVOD. Its product row supplies IDPOREZ for the
            ' tax lookup below.
            Me.cmPROIZVODSelect1.SetParameter(0, RACUN1Select2.GetInt32(3))
            cmPROIZVODSelect1.ErrorMask = Vallevan.Data.ErrorMask.ReturnNull
            Me.PROIZVODSelect1 = Me.cmPROIZVODSelect1.FetchData()

            Me.connPOREZSelect1 = Me.dsDefault.GetReadOnlyConnection()
            Me.cmPOREZSelect1 = Me.connPOREZSelect1.GetCommand("SELECT [STOPA] FROM [POREZ] WHERE [IDPOREZ] = @IDPOREZ ", False)
            If Me.cmPOREZSelect1.IDbCommand.Parameters.Count = 0 Then
                Me.cmPOREZSelect1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDPOREZ", System.Data.SqlDbType.Int))
            End If
            ' Column 0 of the product query is IDPOREZ. Its tax row supplies STOPA (POREZSelect1
            ' column 0) for the VAT formula below.
            Me.cmPOREZSelect1.SetParameter(0, PROIZVODSelect1.GetInt32(0))
            cmPOREZSelect1.ErrorMask = Vallevan.Data.ErrorMask.ReturnNull
            Me.POREZSelect1 = Me.cmPOREZSelect1.FetchData()

            ' BEGIN Obracun (PDV, Rabati...)
            Me.m_pdvstavke = DBFunkcije.RoundUP((DBFunkcije.RoundUP((DBFunkcije.RoundUP(RACUN1Select2.GetDecimal(6) - DBFunkcije.RoundUP(RACUN1Select2.GetDecimal(6) * RACUN1Select2.GetDecimal(5) / 100)) * RACUN1Select2.GetDecimal(4))) * POREZSelect1.GetDecimal(0)) / 100)

            ' BEGIN Obracun Iznosa i Rabata (po stavkama iz rablica IRASPRANCA)
            Me.m_iznos = DBFunkcije.RoundUP((RACUN1Select2.GetDecimal(6) - DBFunkcije.RoundUP(RACUN1Select2.GetDecimal(6) * RACUN1Select2.GetDecimal(5) / 100)) * RACUN1Select2.GetDecimal(4))

            ' Adds this item's VAT to the total. The VAT is computed from cijenaproizvoda (column
            ' 6), rabat (column 5) and KOLICINAPROIZVODA (column 4).
            m_PDV = m_PDV + m_pdvstavke

            ' Adds this item's discounted amount, the same value executePrivate stores as iznos on
            ' the item row.
            m_ukupaniznos = m_ukupaniznos + m_iznos

            ' The product and tax readers and their connections are closed for each item, before
            ' the next item is read.
            Me.PROIZVODSelect1.Close()

            Me.dsDefault.CloseConnection(connPROIZVODSelect1)

            Me.POREZSelect1.Close()

            Me.dsDefault.CloseConnection(connPOREZSelect1)

            ' Moves to the next item and records whether one exists.
            cmRACUN1Select2.HasMoreRows = RACUN1Select2.Read
        Loop

        ' Closes the item reader and its connection once all items of the key are summed.
        Me.RACUN1Select2.Close()
        Me.dsDefault.CloseConnection(connRACUN1Select2)

    End Sub

    ''' <summary>
    ''' Disposes the data store created in the constructor. Later fills on this adapter go through
    ''' the same DataStore instance.
    ''' </summary>
    Protected Sub Cleanup()
        Me.dsDefault.Dispose()

    End Sub

    Private Sub AddRowRacun()
        ' add row
        Me.PREGLEDSVIHRACUNASet.RACUN.AddRACUNRow(Me.rowRACUN)
        ' AcceptChanges marks the new row as Unchanged, so the filled data set reports no pending
        ' changes.
        Me.rowRACUN.AcceptChanges()
    End Sub
    ''' <summary>
    ''' Setting the filter also rebuilds filterString and filterStringCond through the query helper.
    ''' Both the count query and the select use the new filter text on the next call. Fill and
    ''' FillPage include filterCondition in the cache key, with Nothing treated as String.Empty.
    ''' </summary>
    Public Property Filter() As String Implements IPREGLEDSVIHRACUNADataAdapter.Filter
        Get
            Return filterCondition
        End Get
        Set(ByVal Value As String)

            filterCondition = Value

            filterString = Vallevan.Data.QueryHelper.GetFilterString(filterCondition)
            filterStringCond = Vallevan.Data.QueryHelper.AddFilterString(filterCondition)

        End Set
    End Property
    ''' <summary>
    ''' Default order: a single entry, IDRACUN ascending. The constructor turns it into " ORDER BY
    ''' T1.[IDRACUN]".
    ''' </summary>
    Private Sub Init_order_Racun()
        Order = New ArrayList
        Order.Add(New OrderAttribute(Attribute.IDRACUN, True))

    End Sub

    ''' <summary>
    ''' Returns the table-qualified column text for an enum member. For example, Attribute.IDRACUN
    ''' gives "T1.[IDRACUN]", which can be used in Filter text.
    ''' </summary>
    Public Shared Function GetAttributeName(ByVal attribute As Attribute) As String
        Return attributeNames(attribute)
    End Function

    Private Sub AddRowRacun1()
        ' add row
        Me.PREGLEDSVIHRACUNASet.RACUN1.AddRACUN1Row(Me.rowRACUN1)
        ' The item row is added with its changes accepted, like the header row in AddRowRacun.
        Me.rowRACUN1.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Resets every working field before a fill. Nothing gives 0 for Integer and Decimal fields and
    ''' False for Boolean fields, strings become "", and dates become DateTime.MinValue. All null
    ''' flags are cleared.
    ''' </summary>
    Private Sub Initialize()

        Me.resourceManager = Vallevan.Utils.ResourceManager.Instance

        ' Nothing assigned to an Integer is 0. GetInternalRecordCount overwrites it whenever
        ' paging runs.
        Me.m_RecordCount = Nothing

        Me.scmdbuf = ""

        ' IDRACUN

        Me.m__IDRACUNIsNull = False
        Me.m_IDRACUN = Nothing

        ' RACUNGODINA

        Me.m__RACUNGODINAIsNull = False
        Me.m_RACUNGODINA = ""

        ' DATUMRACUN

        Me.m__DATUMRACUNIsNull = False
        Me.m_DATUMRACUN = DateTime.MinValue

        ' VALUTARACUN

        Me.m__VALUTARACUNIsNull = False
        Me.m_VALUTARACUN = DateTime.MinValue

        ' PARTNERRACUNIDPARTNER

        Me.m__PARTNERRACUNIDPARTNERIsNull = False
        Me.m_PARTNERRACUNIDPARTNER = Nothing

        ' PARTNERRACUNNAZIVPARTNER

        Me.m__PARTNERRACUNNAZIVPARTNERIsNull = False
        Me.m_PARTNERRACUNNAZIVPARTNER = ""

        ' PARTNERRACUNmjesto

        Me.m__PARTNERRACUNmjestoIsNull = False
        Me.m_PARTNERRACUNmjesto = ""

        ' ODDATUMA

        Me.m__ODDATUMAIsNull = False
        Me.m_ODDATUMA = DateTime.MinValue

        ' DODATUMA

        Me.m__DODATUMAIsNull = False
        Me.m_DODATUMA = DateTime.MinValue

        ' NAPOMENARACUN

        Me.m__NAPOMENARACUNIsNull = False
        Me.m_NAPOMENARACUN = ""

        ' poziv

        Me.m__pozivIsNull = False
        Me.m_poziv = ""

        ' PARTNERRACUNulica

        Me.m__PARTNERRACUNulicaIsNull = False
        Me.m_PARTNERRACUNulica = ""

        ' PARTNERRACUNMB

        Me.m__PARTNERRACUNMBIsNull = False
        Me.m_PARTNERRACUNMB = ""

        ' MODEL

        Me.m__MODELIsNull = False
        Me.m_MODEL = ""

        ' osobamjestobroj

        Me.m__osobamjestobrojIsNull = False
        Me.m_osobamjestobroj = ""

        ' slovima

        Me.m__slovimaIsNull = False
        Me.m_slovima = ""

        ' IDIRASPRANCA

        Me.m__IDIRASPRANCAIsNull = False
        Me.m_IDIRASPRANCA = Nothing

        ' IDKONTAPDVIDKONTO

        Me.m__IDKONTAPDVIDKONTOIsNull = False
        Me.m_IDKONTAPDVIDKONTO = ""

        ' IDKONTAPOTRAZIVANJAIDKONTO

        Me.m__IDKONTAPOTRAZIVANJAIDKONTOIsNull = False
        Me.m_IDKONTAPOTRAZIVANJAIDKONTO = ""

        ' IDKONTAPRIHODAIDKONTO

        Me.m__IDKONTAPRIHODAIDKONTOIsNull = False
        Me.m_IDKONTAPRIHODAIDKONTO = ""

        ' IDORGJED

        Me.m__IDORGJEDIsNull = False
        Me.m_IDORGJED = Nothing

        ' IDMJESTOTROSKA

        Me.m__IDMJESTOTROSKAIsNull = False
        Me.m_IDMJESTOTROSKA = Nothing

        ' IDTIPIRA

        Me.m__IDTIPIRAIsNull = False
        Me.m_IDTIPIRA = Nothing

        ' STRANAPDVIDSTRANA

        Me.m__STRANAPDVIDSTRANAIsNull = False
        Me.m_STRANAPDVIDSTRANA = Nothing

        ' STRANAPOTRAZIVANJEIDSTRANA

        Me.m__STRANAPOTRAZIVANJEIDSTRANAIsNull = False
        Me.m_STRANAPOTRAZIVANJEIDSTRANA = Nothing

        ' STRANAPRIHODIDSTRANA

        Me.m__STRANAPRIHODIDSTRANAIsNull = False
        Me.m_STRANAPRIHODIDSTRANA = Nothing

        ' PARTNERRACUNwww

        Me.m__PARTNERRACUNwwwIsNull = False
        Me.m_PARTNERRACUNwww = ""

        ' PARTNERRACUNRacunPostom

        Me.m__PARTNERRACUNRacunPostomIsNull = False
        Me.m_PARTNERRACUNRacunPostom = Nothing

        ' idstavkaracuna

        Me.m__idstavkaracunaIsNull = False
        Me.m_idstavkaracuna = Nothing

        ' NAZIVPROIZVOD

        Me.m__NAZIVPROIZVODIsNull = False
        Me.m_NAZIVPROIZVOD = ""

        ' CIJENA

        Me.m__CIJENAIsNull = False
        Me.m_CIJENA = Nothing

        ' NABAVNA

        Me.m__NABAVNAIsNull = False
        Me.m_NABAVNA = Nothing

        ' IDPROIZVOD

        Me.m__IDPROIZVODIsNull = False
        Me.m_IDPROIZVOD = Nothing
        Me.m__cijenaproizvodaIsNull = False
        Me.m_cijenaproizvoda = Nothing
        Me.m__nabavnaproizvodaIsNull = False
        Me.m_nabavnaproizvoda = Nothing
        Me.m__KOLICINAPROIZVODAIsNull = False
        Me.m_KOLICINAPROIZVODA = Nothing
        Me.m__rabatIsNull = False
        Me.m_rabat = Nothing
        Me.m__TKOJEODRADIOIDDJELATNIKIsNull = False
        Me.m_TKOJEODRADIOIDDJELATNIK = Nothing
        Me.m__STOPAIsNull = False
        Me.m_STOPA = Nothing
        Me.m__IDPOREZIsNull = False
        Me.m_IDPOREZ = Nothing
        ' The computed item values and header totals also start at 0. GetPDV resets m_PDV and
        ' m_ukupaniznos again for each header row.
        Me.m_pdvstavke = Nothing
        Me.m_iznos = Nothing
        Me.m_rabatiznos = Nothing
        Me.m_netto = Nothing
        Me.m_PDV = Nothing
        Me.m_ukupaniznos = Nothing

        ' When no Transaction has been set, this takes the one stored in the thread's
        ' "_Vallevan_Transaction" data slot. Once picked up, it stays in Transaction for later
        ' fills on this adapter.
        If Me.Transaction Is Nothing Then
            Me.Transaction = CType(Thread.GetData(Thread.GetNamedDataSlot("_Vallevan_Transaction")), IDbTransaction)
        End If
    End Sub

End Class

#End Region
