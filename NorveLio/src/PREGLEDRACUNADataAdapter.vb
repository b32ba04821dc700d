Option Strict Off
Imports System
Imports System.Collections
Imports System.ComponentModel
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports Microsoft.VisualBasic
Imports Microsoft.Practices.EnterpriseLibrary.Caching
Imports Microsoft.Practices.EnterpriseLibrary.Configuration
Imports Microsoft.Practices.EnterpriseLibrary.Security.Cryptography
Imports Vallevan.Data
Imports Vallevan.Caching
Imports Vallevan.Utils
Imports VGHelper


'PREGLEDRACUNADATAADAPTER

Public Class PREGLEDRACUNADataAdapter
    Inherits System.MarshalByRefObject
    Implements System.Data.IDataAdapter
    Implements IPREGLEDRACUNADataAdapter

#Region " Collection clause "

    ''' <summary>
    ''' The typed data set being filled. Each Fill and FillPage overload stores its target here, and
    ''' executePrivate, AddRowRacun and AddRowRacun1 add their rows to its RACUN and RACUN1 tables.
    ''' </summary>
    Private PREGLEDRACUNASet As RACUNDataSet
    ''' <summary>
    ''' Holds either the transaction the caller set or, when none was set, the one Initialize takes
    ''' from the thread's named data slot. When present, executePrivate runs the main invoice query
    ''' on this transaction's connection.
    ''' </summary>
    Private daCurrentTransaction As IDbTransaction


#End Region

#Region " Filtering "

    ''' <summary>
    ''' Raw filter text as given to Filter. It goes into every cache key, with Nothing replaced by
    ''' an empty string.
    ''' </summary>
    Private filterCondition As String
    ''' <summary>
    ''' Filter text as returned by QueryHelper.AddFilterString. It is inserted verbatim into the
    ''' WHERE clause, just before the fixed range and year conditions, in both the count query and
    ''' the data queries.
    ''' </summary>
    Private filterString As String
    Private filterStringCond As String

#End Region

#Region " Order "

    ''' <summary>
    ''' ORDER BY clause built from Order by GetOrderString, and empty when Order is empty. It is
    ''' recomputed at the start of every fill that misses the cache, so a change to Order takes
    ''' effect from the next fill.
    ''' </summary>
    Private orderString As String
    ''' <summary>
    ''' List of OrderAttribute items, which the constructor sets to IDRACUN ascending. It must not
    ''' be Nothing, because GetOrderString reads its Count.
    ''' </summary>
    Private orderArray As ArrayList

    ''' <summary>
    ''' This property only stores the value. Initialize fills it from the thread data slot when it
    ''' is Nothing. executePrivate uses it for the main invoice query only, while the count, line
    ''' and tax lookups each open their own read-only connection.
    ''' </summary>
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
    ''' Builds the clause from each item's column text in list order, putting " ORDER BY " before
    ''' the first item and a comma before each later one. Example: IDRACUN ascending then DATUMRACUN
    ''' descending gives " ORDER BY  T1.[IDRACUN],  T1.[DATUMRACUN] DESC", and an empty list gives
    ''' an empty string. The result is also the order value in every cache key.
    ''' </summary>
    Public Shared Function GetOrderString(ByVal ListOrder As ArrayList) As String
        Dim att As OrderAttribute
        Dim orderString As String = ""
        Dim separator As String = ""

        If (ListOrder.Count > 0) Then
            separator = " ORDER BY "
        End If

        Dim en As IEnumerator = ListOrder.GetEnumerator
        While (en.MoveNext())
            att = CType(en.Current, OrderAttribute)
            ' Ascending items get no keyword and rely on SQL's default ascending sort.
            If (att.OrderAttributeAscending) Then
                orderString += separator + " " & att.OrderAttributeString
            Else
                orderString += separator + " " & att.OrderAttributeString + " DESC"
            End If

            ' After the first item the separator becomes a comma, so " ORDER BY " appears at most
            ' once.
            separator = ", "
        End While

        Return orderString

    End Function

#End Region

    'The next two empty procedures are needed becuase there's perhaps
    'a bug in the .Net framework (should investigate more).
    'If these are not present in the DataAdapter, a call to DataAdapter.Update()
    'will throw a stack overflow (infinite recursion). The same will happen if these
    'are present but contain code.
    Public Property MissingMappingAction() As System.Data.MissingMappingAction Implements System.Data.IDataAdapter.MissingMappingAction
        Get
            Return System.Data.MissingMappingAction.Passthrough
        End Get
        Set(ByVal Value As System.Data.MissingMappingAction)
        End Set
    End Property

    Public Property MissingSchemaAction() As System.Data.MissingSchemaAction Implements System.Data.IDataAdapter.MissingSchemaAction
        Get
            Return System.Data.MissingSchemaAction.Ignore
        End Get
        Set(ByVal Value As System.Data.MissingSchemaAction)
        End Set
    End Property

    Public ReadOnly Property TableMappings() As ITableMappingCollection Implements System.Data.IDataAdapter.TableMappings
        Get
            ' A new, empty collection is created on every call, so mappings added to the returned
            ' object are not kept.
            Return New System.Data.Common.DataTableMappingCollection
        End Get
    End Property

    ' NOTE: For the time being, we do not handle table mapping.
    Public Overridable Function FillSchema(ByVal dataSet As System.Data.DataSet, ByVal schemaType As System.Data.SchemaType) As DataTable() Implements System.Data.IDataAdapter.FillSchema
        ' Returns the data set's current tables in an array sized from Tables.Count. The data set
        ' is not changed and schemaType is not read, and a data set with no tables gives an empty
        ' array.
        Dim tables(dataSet.Tables.Count - 1) As DataTable
        dataSet.Tables.CopyTo(tables, 0)

        Return tables
    End Function


#Region " Update "

    Public Overridable Function Update(ByVal dataSet As System.Data.DataSet) As Integer Implements System.Data.IDataAdapter.Update
        ' Every call throws InvalidOperationException; this adapter only reads.
        Throw New InvalidOperationException
    End Function

#End Region

    ''' <summary>
    ''' Created once by GetFillParameters and shared with the caller, who sets the values before
    ''' calling the Fill or FillPage overloads that take no range arguments. Index 0 is the start
    ''' number, 1 the end number and 2 the year.
    ''' </summary>
    Private fillDataParameters() As SqlClient.SqlParameter
    ' NOTE: For the time being, Parameters are fully supported.
    Public Overridable Function GetFillParameters() As IDataParameter() Implements System.Data.IDataAdapter.GetFillParameters
        ' The array is built only on the first call, so later calls return the same objects and
        ' keep any values already set on them.
        If (fillDataParameters Is Nothing) Then

            Dim parameterODBROJA As New SqlClient.SqlParameter("ODBROJA", SqlDbType.Int)
            Dim parameterDOBROJA As New SqlClient.SqlParameter("DOBROJA", SqlDbType.Int)
            Dim parameterzakojugodinu As New SqlClient.SqlParameter("zakojugodinu", SqlDbType.NVarChar)

            fillDataParameters = New SqlClient.SqlParameter() {parameterODBROJA, parameterDOBROJA, parameterzakojugodinu}
        End If

        Return fillDataParameters
    End Function


    ''' <summary>
    ''' Looks in the cache first and queries the database only on a miss, loading every invoice in
    ''' the range and year and then caching the filled data set. The key combines the method name
    ''' with the range, year, filter and order string, so a different Filter or Order gives a
    ''' different entry. Returns 0 in every case.
    ''' </summary>
    Public Overridable Function Fill(ByVal dataSet As RACUNDataSet, ByVal oDBROJA As Integer, ByVal dOBROJA As Integer, ByVal zakojugodinu As String) As Integer Implements IPREGLEDRACUNADataAdapter.Fill
        Dim dataCache As Vallevan.Caching.Cache = EnterpriseLibrary.Instance.GetCache()
        ' When Retrieve returns True the database is not queried and none of the fields below are
        ' reset.
        If Not dataCache.Retrieve(dataSet, "Fill", FillMethod.Fill, New String() {"ODBROJA", "DOBROJA", "zakojugodinu", "Filter", "Order"}, New Object() {oDBROJA, dOBROJA, zakojugodinu, If(filterCondition, String.Empty), GetOrderString(Me.Order)}) Then

            ' Kept in a field because executePrivate and the AddRow helpers take the target data
            ' set from here, not from parameters.
            PREGLEDRACUNASet = dataSet

            ' Initialize resets the range fields along with everything else, so the range must be
            ' assigned after it.
            Initialize()
            AV8ODBROJA = oDBROJA
            AV9DOBROJA = dOBROJA
            AV10zakoju = zakojugodinu
            orderString = GetOrderString(Me.Order)

            Try
                ' If executePrivate fires an exception, we're safe because 
                ' Cleanup will be called.	
                executePrivate(0, -1)
                ' Reached only when executePrivate returns without throwing, so a failed load is
                ' never cached. The entry uses the order string just computed, which matches the
                ' key Retrieve used above.
                EnterpriseLibrary.Instance.GetCache().Add(dataSet, "Fill", FillMethod.Fill, New String() {"ODBROJA", "DOBROJA", "zakojugodinu", "Filter", "Order"}, New Object() {oDBROJA, dOBROJA, zakojugodinu, If(filterCondition, String.Empty), orderString}, Configuration.Cache.PrettyOften)
            Finally
                Cleanup()
            End Try
        End If
        ' No row count is reported; callers get 0 whether the data came from the cache or the
        ' database.
        Return 0
    End Function


    ''' <summary>
    ''' Follows the same steps as Fill, but startRow and maxRows are part of both the cache lookup
    ''' and the cache entry, so each page is cached separately.
    ''' </summary>
    Public Overridable Function FillPage(ByVal dataSet As RACUNDataSet, ByVal oDBROJA As Integer, ByVal dOBROJA As Integer, ByVal zakojugodinu As String, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IPREGLEDRACUNADataAdapter.FillPage
        Dim dataCache As Vallevan.Caching.Cache = EnterpriseLibrary.Instance.GetCache()
        If Not dataCache.Retrieve(dataSet, "FillPage", FillMethod.FillPage, New String() {"ODBROJA", "DOBROJA", "zakojugodinu", "Filter", "Order"}, New Object() {oDBROJA, dOBROJA, zakojugodinu, If(filterCondition, String.Empty), GetOrderString(Me.Order)}, startRow, maxRows) Then

            PREGLEDRACUNASet = dataSet

            Initialize()
            AV8ODBROJA = oDBROJA
            AV9DOBROJA = dOBROJA
            AV10zakoju = zakojugodinu
            orderString = GetOrderString(Me.Order)

            Try
                ' If executePrivate fires an exception, we're safe because 
                ' Cleanup will be called.	
                executePrivate(startRow, maxRows)
                ' As in Fill, only a page that loaded without an exception is added to the cache.
                EnterpriseLibrary.Instance.GetCache().Add(dataSet, "FillPage", FillMethod.FillPage, New String() {"ODBROJA", "DOBROJA", "zakojugodinu", "Filter", "Order"}, New Object() {oDBROJA, dOBROJA, zakojugodinu, If(filterCondition, String.Empty), orderString}, startRow, maxRows, Configuration.Cache.PrettyOften)
            Finally
                Cleanup()
            End Try
        End If
        Return 0
    End Function

    'Added to support DataGrid paging support
    Public Overridable Function GetRecordCount(ByVal oDBROJA As Integer, ByVal dOBROJA As Integer, ByVal zakojugodinu As String) As Integer Implements IPREGLEDRACUNADataAdapter.GetRecordCount
        ' Uses the current Filter, so the count matches what Fill and FillPage would load for the
        ' same range and year.
        Return GetInternalRecordCount(oDBROJA, dOBROJA, zakojugodinu)
    End Function


    ''' <summary>
    ''' Counts the invoices in the range and year that match the filter, using the same joins and
    ''' WHERE clause as the data query. Stores the result in m_RecordCount and returns it.
    ''' </summary>
    Private Function GetInternalRecordCount(ByVal oDBROJA As Integer, ByVal dOBROJA As Integer, ByVal zakojugodinu As String) As Integer

        ' A separate connection from dsDefault, closed in the Finally block whether or not the
        ' query succeeds.
        connRACUNSelect1 = dsDefault.GetReadOnlyConnection()
        ' Cleared first so that, if FetchData throws, the Finally block does not close a reader
        ' left from an earlier call.
        RACUNSelect1 = Nothing
        Try
            ' The INNER JOIN on PARTNER leaves out invoices without a matching partner row, and
            ' the LEFT JOIN keeps invoices without an IRASPRANCA row. The loaded rows follow the
            ' same rule, so the count agrees with them.
            cmRACUNSelect1 = connRACUNSelect1.GetCommand("SELECT COUNT(*) FROM (([RACUN] T1 LEFT JOIN [IRASPRANCA] T2 ON T2.[IDIRASPRANCA] = T1.[IDIRASPRANCA]) INNER JOIN [PARTNER] T3 ON T3.[IDPARTNER] = T1.[PARTNERRACUNIDPARTNER]) WHERE " & filterString & " (T1.[IDRACUN] >= @ODBROJA and T1.[RACUNGODINA] = @zakojugodinu) AND (T1.[IDRACUN] <= @DOBROJA) ", False)
            ' Parameters are added only when the command has none. The SetParameter indexes below
            ' follow this add order, which is start number, year, end number, not the method's
            ' argument order.
            If cmRACUNSelect1.IDbCommand.Parameters.Count = 0 Then
                cmRACUNSelect1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@ODBROJA", SqlDbType.Int))
                cmRACUNSelect1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@zakojugodinu", SqlDbType.NVarChar, 4))
                cmRACUNSelect1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@DOBROJA", SqlDbType.Int))
            End If
            cmRACUNSelect1.SetParameter(0, oDBROJA)
            cmRACUNSelect1.SetParameter(1, zakojugodinu)
            cmRACUNSelect1.SetParameter(2, dOBROJA)
            cmRACUNSelect1.ErrorMask = ErrorMask.UseDefault Or ErrorMask.UseException
            RACUNSelect1 = cmRACUNSelect1.FetchData()



            ' A DBNull in the first column counts as zero.
            If RACUNSelect1.IsDBNull(0) Then
                m_RecordCount = 0
            Else
                m_RecordCount = RACUNSelect1.GetInt32(0)
            End If

        Finally
            ' RACUNSelect1 stays Nothing when FetchData fails, so only a reader that was actually
            ' obtained is closed.
            If Not RACUNSelect1 Is Nothing Then RACUNSelect1.Close()
            dsDefault.CloseConnection(connRACUNSelect1)
        End Try

        Return m_RecordCount
    End Function

    ''' <summary>
    ''' Fills a RACUNDataSet directly from fillDataParameters. Any other data set gets a new
    ''' RACUNDataSet, filled the same way and then merged into it, and the call returns 0.
    ''' </summary>
    Public Overridable Function Fill(ByVal dataSet As System.Data.DataSet) As Integer Implements System.Data.IDataAdapter.Fill, IPREGLEDRACUNADataAdapter.Fill
        Me.PREGLEDRACUNASet = TryCast(dataSet, RACUNDataSet)
        If Not PREGLEDRACUNASet Is Nothing Then
            Return Fill(PREGLEDRACUNASet)
        Else
            PREGLEDRACUNASet = New RACUNDataSet
            Fill(PREGLEDRACUNASet)
            ' Merge copies the RACUN and RACUN1 tables and rows into the caller's data set and
            ' adds any tables it lacks.
            dataSet.Merge(PREGLEDRACUNASet)
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Paged counterpart of the overload above, with the same conversion and merge for data sets of
    ''' other types.
    ''' </summary>
    Public Overridable Function FillPage(ByVal dataSet As System.Data.DataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IPREGLEDRACUNADataAdapter.FillPage
        Me.PREGLEDRACUNASet = TryCast(dataSet, RACUNDataSet)
        If Not PREGLEDRACUNASet Is Nothing Then
            Return FillPage(PREGLEDRACUNASet, startRow, maxRows)
        Else
            PREGLEDRACUNASet = New RACUNDataSet
            FillPage(PREGLEDRACUNASet, startRow, maxRows)
            dataSet.Merge(PREGLEDRACUNASet)
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Takes the range and year from fillDataParameters, so GetFillParameters must have been called
    ''' and at least the first value set; otherwise ArgumentException is thrown. The numbers are
    ''' parsed from their string form, so text that is not an integer makes Int32.Parse throw
    ''' FormatException.
    ''' </summary>
    Public Overridable Function Fill(ByVal dataSet As RACUNDataSet) As Integer Implements IPREGLEDRACUNADataAdapter.Fill
        If (Not (fillDataParameters) Is Nothing) AndAlso (Not (fillDataParameters(0).Value) Is Nothing) Then
            ' Parameter 2 supplies the year as the string passed to the four-argument Fill.
            Fill(dataSet, System.Int32.Parse(fillDataParameters(0).Value.ToString), System.Int32.Parse(fillDataParameters(1).Value.ToString), fillDataParameters(2).Value.ToString)
        Else
            Throw New ArgumentException
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Paged counterpart with the same preconditions on fillDataParameters; startRow and maxRows
    ''' are passed through.
    ''' </summary>
    Public Overridable Function FillPage(ByVal dataSet As RACUNDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer Implements IPREGLEDRACUNADataAdapter.FillPage
        If (Not (fillDataParameters) Is Nothing) AndAlso (Not (fillDataParameters(0).Value) Is Nothing) Then
            FillPage(dataSet, System.Int32.Parse(fillDataParameters(0).Value.ToString), System.Int32.Parse(fillDataParameters(1).Value.ToString), fillDataParameters(2).Value.ToString, startRow, maxRows)
        Else
            Throw New ArgumentException
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Runs the invoice query. For each invoice row it builds a RACUN row carrying totals from
    ''' GetPDV, then loads that invoice's RACUN1 lines with per-line amounts. A maxRows of -1 loads
    ''' every matching row; otherwise the page starts at startRow and holds at most maxRows rows.
    ''' </summary>
    Public Sub executePrivate(ByVal startRow As Integer, ByVal maxRows As Integer)

        ' With a transaction, the main query runs on the transaction's own connection; without
        ' one, dsDefault supplies a read-only connection.
        If daCurrentTransaction IsNot Nothing Then
            connRACUNSelect2 = dsDefault.GetReadOnlyExternalConnection(daCurrentTransaction.Connection, daCurrentTransaction)
        Else
            connRACUNSelect2 = dsDefault.GetReadOnlyConnection
        End If

        ' Picks one of three query shapes: all rows when maxRows is negative, a plain TOP when the
        ' page starts at row 0, and a nested TOP query for later pages.
        If maxRows >= 0 Then
            If startRow = 0 Then
                scmdbuf = "SELECT TOP " & maxRows.ToString & "  T1.[IDRACUN], T1.[RACUNGODINA], T1.[DATUMRACUN], T1.[VALUTARACUN], T1.[PARTNERRACUNIDPARTNER] AS PARTNERRACUNIDPARTNER, T3.[NAZIVPARTNER] AS PARTNERRACUNNAZIVPARTNER, T3.[partnermjesto] AS PARTNERRACUNmjesto, T1.[ODDATUMA], T1.[DODATUMA], T1.[NAPOMENARACUN], T1.[poziv], T3.[partnerulica] AS PARTNERRACUNulica, T3.[MB] AS PARTNERRACUNMB, T1.[MODEL], T1.[osobamjestobroj], T1.[slovima], T1.[IDIRASPRANCA], T2.[IDKONTAPDVIDKONTO], T2.[IDKONTAPOTRAZIVANJAIDKONTO], T2.[IDKONTAPRIHODAIDKONTO], T2.[IDORGJED], T2.[IDMJESTOTROSKA], T2.[IDTIPIRA], T2.[STRANAPDVIDSTRANA], T2.[STRANAPOTRAZIVANJEIDSTRANA], T2.[STRANAPRIHODIDSTRANA], T3.[partnerwww] AS PARTNERRACUNwww, T3.[RacunPostom] AS PARTNERRACUNRacunPostom, T3.[OIB] AS PARTNERRACUNOIB FROM (([RACUN] T1 LEFT JOIN [IRASPRANCA] T2 ON T2.[IDIRASPRANCA] = T1.[IDIRASPRANCA]) INNER JOIN [PARTNER] T3 ON T3.[IDPARTNER] = T1.[PARTNERRACUNIDPARTNER]) WHERE " & filterString & " (T1.[IDRACUN] >= @ODBROJA and T1.[RACUNGODINA] = @zakojugodinu) AND (T1.[IDRACUN] <= @DOBROJA)" & orderString & ""
            Else
                ' A later page needs the total count first to know how many rows it really has.
                ' This call opens its own connection.
                Dim recordCount As Integer = GetInternalRecordCount(AV8ODBROJA, AV9DOBROJA, AV10zakoju)
                ' Gives the number of rows on this page: maxRows if the page is full, the
                ' remainder if it is partly filled, and 0 otherwise. Example: 25 matching rows
                ' with startRow 20 and maxRows 10 gives 25 < 30 and 25 >= 20, so 25 - 20 = 5 rows.
                ' With startRow 30 it gives 0.
                Dim newRowNum As Integer = CInt(IIf((recordCount >= (startRow + maxRows)), maxRows, CInt(IIf(recordCount >= (startRow), (recordCount - startRow), 0))))
                ' A page past the end returns without querying, and the caller's Finally block
                ' still calls Cleanup.
                If newRowNum = 0 Then
                    dsDefault.CloseConnection(connRACUNSelect2)
                    Return
                End If
                ' The inner query takes the first startRow + maxRows rows in the requested order.
                ' The middle query keeps the newRowNum of them with the highest IDRACUN. The outer
                ' query sorts them again by the same order with the T1. prefixes removed, because
                ' DK_A2's columns have no table alias. With the default order and the numbers
                ' above, this returns rows 21 to 25. The Replace removes only "T1." prefixes.
                scmdbuf = "SELECT * FROM (SELECT TOP " + newRowNum.ToString & " * FROM ( SELECT TOP " + (startRow + maxRows).ToString & "  T1.[IDRACUN], T1.[RACUNGODINA], T1.[DATUMRACUN], T1.[VALUTARACUN], T1.[PARTNERRACUNIDPARTNER] AS PARTNERRACUNIDPARTNER, T3.[NAZIVPARTNER] AS PARTNERRACUNNAZIVPARTNER, T3.[partnermjesto] AS PARTNERRACUNmjesto, T1.[ODDATUMA], T1.[DODATUMA], T1.[NAPOMENARACUN], T1.[poziv], T3.[partnerulica] AS PARTNERRACUNulica, T3.[MB] AS PARTNERRACUNMB, T1.[MODEL], T1.[osobamjestobroj], T1.[slovima], T1.[IDIRASPRANCA], T2.[IDKONTAPDVIDKONTO], T2.[IDKONTAPOTRAZIVANJAIDKONTO], T2.[IDKONTAPRIHODAIDKONTO], T2.[IDORGJED], T2.[IDMJESTOTROSKA], T2.[IDTIPIRA], T2.[STRANAPDVIDSTRANA], T2.[STRANAPOTRAZIVANJEIDSTRANA], T2.[STRANAPRIHODIDSTRANA], T3.[partnerwww] AS PARTNERRACUNwww, T3.[RacunPostom] AS PARTNERRACUNRacunPostom, T3.[OIB] AS PARTNERRACUNOIB FROM (([RACUN] T1 LEFT JOIN [IRASPRANCA] T2 ON T2.[IDIRASPRANCA] = T1.[IDIRASPRANCA]) INNER JOIN [PARTNER] T3 ON T3.[IDPARTNER] = T1.[PARTNERRACUNIDPARTNER]) WHERE " & filterString & " (T1.[IDRACUN] >= @ODBROJA and T1.[RACUNGODINA] = @zakojugodinu) AND (T1.[IDRACUN] <= @DOBROJA)" & orderString & ") DK_A1  ORDER BY [IDRACUN] DESC) DK_A2" & orderString.Replace("T1.", "") & ""
            End If
        Else
            ' With no row limit the query has no TOP, and the loop below reads to the end of the
            ' reader.
            scmdbuf = "SELECT T1.[IDRACUN], T1.[RACUNGODINA], T1.[DATUMRACUN], T1.[VALUTARACUN], T1.[PARTNERRACUNIDPARTNER] AS PARTNERRACUNIDPARTNER, T3.[NAZIVPARTNER] AS PARTNERRACUNNAZIVPARTNER, T3.[partnermjesto] AS PARTNERRACUNmjesto, T1.[ODDATUMA], T1.[DODATUMA], T1.[NAPOMENARACUN], T1.[poziv], T3.[partnerulica] AS PARTNERRACUNulica, T3.[MB] AS PARTNERRACUNMB, T1.[MODEL], T1.[osobamjestobroj], T1.[slovima], T1.[IDIRASPRANCA], T2.[IDKONTAPDVIDKONTO], T2.[IDKONTAPOTRAZIVANJAIDKONTO], T2.[IDKONTAPRIHODAIDKONTO], T2.[IDORGJED], T2.[IDMJESTOTROSKA], T2.[IDTIPIRA], T2.[STRANAPDVIDSTRANA], T2.[STRANAPOTRAZIVANJEIDSTRANA], T2.[STRANAPRIHODIDSTRANA], T3.[partnerwww] AS PARTNERRACUNwww, T3.[RacunPostom] AS PARTNERRACUNRacunPostom, T3.[OIB] AS PARTNERRACUNOIB FROM (([RACUN] T1 LEFT JOIN [IRASPRANCA] T2 ON T2.[IDIRASPRANCA] = T1.[IDIRASPRANCA]) INNER JOIN [PARTNER] T3 ON T3.[IDPARTNER] = T1.[PARTNERRACUNIDPARTNER]) WHERE " + filterString & " (T1.[IDRACUN] >= @ODBROJA and T1.[RACUNGODINA] = @zakojugodinu) AND (T1.[IDRACUN] <= @DOBROJA)" & orderString & " "
        End If

        ' The command text depends on the filter, the order and the paging, so it is rebuilt on
        ' every call.
        cmRACUNSelect2 = connRACUNSelect2.GetCommand(scmdbuf, False)
        If cmRACUNSelect2.IDbCommand.Parameters.Count = 0 Then
            cmRACUNSelect2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@ODBROJA", SqlDbType.Int))
            cmRACUNSelect2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@zakojugodinu", SqlDbType.NVarChar, 4))
            cmRACUNSelect2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@DOBROJA", SqlDbType.Int))
        End If
        ' The values come from the fields Fill or FillPage set, not from parameters, so those
        ' fields must be assigned before this method runs.
        cmRACUNSelect2.SetParameter(0, AV8ODBROJA)
        cmRACUNSelect2.SetParameter(1, AV10zakoju)
        cmRACUNSelect2.SetParameter(2, AV9DOBROJA)
        cmRACUNSelect2.ErrorMask = ErrorMask.UseDefault Or ErrorMask.UseException
        ' The column positions read below follow the SELECT list: 0 is IDRACUN, 5 the partner
        ' name, 16 IDIRASPRANCA, 17 to 25 the IRASPRANCA columns and 28 the partner OIB.
        RACUNSelect2 = cmRACUNSelect2.FetchData()

        ' Load records									

        Dim rowsGeneratedCount As Integer = 0
        ' Columns are read before any Read call in this loop, so FetchData must leave the reader
        ' on the first row and set HasMoreRows. A maxRows of -1 never equals the counter, so Fill
        ' reads every row, while a page stops after maxRows rows.
        While (cmRACUNSelect2.HasMoreRows AndAlso rowsGeneratedCount <> maxRows)

            ' Each Db.Get call comes with its IsNull flag, which decides below between writing the
            ' value and writing DBNull.
            m_IDRACUN = dsDefault.Db.GetInt32(RACUNSelect2, 0, m__IDRACUNIsNull)
            m_RACUNGODINA = dsDefault.Db.GetString(RACUNSelect2, 1, m__RACUNGODINAIsNull)
            m_DATUMRACUN = dsDefault.Db.GetDateTime(RACUNSelect2, 2, m__DATUMRACUNIsNull)
            m_VALUTARACUN = dsDefault.Db.GetDateTime(RACUNSelect2, 3, m__VALUTARACUNIsNull)
            m_PARTNERRACUNIDPARTNER = dsDefault.Db.GetInt32(RACUNSelect2, 4, m__PARTNERRACUNIDPARTNERIsNull)
            ' Trailing spaces are trimmed from the partner strings. MODEL, osobamjestobroj,
            ' slovima and the account codes are kept as read.
            m_PARTNERRACUNNAZIVPARTNER = dsDefault.Db.GetString(RACUNSelect2, 5, m__PARTNERRACUNNAZIVPARTNERIsNull).TrimEnd(" "c)
            m_PARTNERRACUNmjesto = dsDefault.Db.GetString(RACUNSelect2, 6, m__PARTNERRACUNmjestoIsNull).TrimEnd(" "c)
            m_ODDATUMA = dsDefault.Db.GetDateTime(RACUNSelect2, 7, m__ODDATUMAIsNull)
            m_DODATUMA = dsDefault.Db.GetDateTime(RACUNSelect2, 8, m__DODATUMAIsNull)
            m_NAPOMENARACUN = dsDefault.Db.GetString(RACUNSelect2, 9, m__NAPOMENARACUNIsNull).TrimEnd(" "c)
            m_poziv = dsDefault.Db.GetString(RACUNSelect2, 10, m__pozivIsNull).TrimEnd(" "c)
            m_PARTNERRACUNulica = dsDefault.Db.GetString(RACUNSelect2, 11, m__PARTNERRACUNulicaIsNull).TrimEnd(" "c)
            m_PARTNERRACUNMB = dsDefault.Db.GetString(RACUNSelect2, 12, m__PARTNERRACUNMBIsNull).TrimEnd(" "c)
            m_MODEL = dsDefault.Db.GetString(RACUNSelect2, 13, m__MODELIsNull)
            m_osobamjestobroj = dsDefault.Db.GetString(RACUNSelect2, 14, m__osobamjestobrojIsNull)
            m_slovima = dsDefault.Db.GetString(RACUNSelect2, 15, m__slovimaIsNull)
            m_IDIRASPRANCA = dsDefault.Db.GetInt32(RACUNSelect2, 16, m__IDIRASPRANCAIsNull)
            m_IDKONTAPDVIDKONTO = dsDefault.Db.GetString(RACUNSelect2, 17, m__IDKONTAPDVIDKONTOIsNull)
            m_IDKONTAPOTRAZIVANJAIDKONTO = dsDefault.Db.GetString(RACUNSelect2, 18, m__IDKONTAPOTRAZIVANJAIDKONTOIsNull)
            m_IDKONTAPRIHODAIDKONTO = dsDefault.Db.GetString(RACUNSelect2, 19, m__IDKONTAPRIHODAIDKONTOIsNull)
            m_IDORGJED = dsDefault.Db.GetInt32(RACUNSelect2, 20, m__IDORGJEDIsNull)
            m_IDMJESTOTROSKA = dsDefault.Db.GetInt32(RACUNSelect2, 21, m__IDMJESTOTROSKAIsNull)
            m_IDTIPIRA = dsDefault.Db.GetInt32(RACUNSelect2, 22, m__IDTIPIRAIsNull)
            m_STRANAPDVIDSTRANA = dsDefault.Db.GetInt32(RACUNSelect2, 23, m__STRANAPDVIDSTRANAIsNull)
            m_STRANAPOTRAZIVANJEIDSTRANA = dsDefault.Db.GetInt32(RACUNSelect2, 24, m__STRANAPOTRAZIVANJEIDSTRANAIsNull)
            m_STRANAPRIHODIDSTRANA = dsDefault.Db.GetInt32(RACUNSelect2, 25, m__STRANAPRIHODIDSTRANAIsNull)
            m_PARTNERRACUNwww = dsDefault.Db.GetString(RACUNSelect2, 26, m__PARTNERRACUNwwwIsNull).TrimEnd(" "c)
            m_PARTNERRACUNRacunPostom = dsDefault.Db.GetBoolean(RACUNSelect2, 27, m__PARTNERRACUNRacunPostomIsNull)

            m_IDKONTAPDVIDKONTO = dsDefault.Db.GetString(RACUNSelect2, 17, m__IDKONTAPDVIDKONTOIsNull)

            m_IDKONTAPOTRAZIVANJAIDKONTO = dsDefault.Db.GetString(RACUNSelect2, 18, m__IDKONTAPOTRAZIVANJAIDKONTOIsNull)

            m_IDKONTAPRIHODAIDKONTO = dsDefault.Db.GetString(RACUNSelect2, 19, m__IDKONTAPRIHODAIDKONTOIsNull)

            m_IDORGJED = dsDefault.Db.GetInt32(RACUNSelect2, 20, m__IDORGJEDIsNull)

            m_IDMJESTOTROSKA = dsDefault.Db.GetInt32(RACUNSelect2, 21, m__IDMJESTOTROSKAIsNull)

            m_IDTIPIRA = dsDefault.Db.GetInt32(RACUNSelect2, 22, m__IDTIPIRAIsNull)

            m_STRANAPDVIDSTRANA = dsDefault.Db.GetInt32(RACUNSelect2, 23, m__STRANAPDVIDSTRANAIsNull)

            m_STRANAPOTRAZIVANJEIDSTRANA = dsDefault.Db.GetInt32(RACUNSelect2, 24, m__STRANAPOTRAZIVANJEIDSTRANAIsNull)

            m_STRANAPRIHODIDSTRANA = dsDefault.Db.GetInt32(RACUNSelect2, 25, m__STRANAPRIHODIDSTRANAIsNull)

            m_PARTNERRACUNNAZIVPARTNER = dsDefault.Db.GetString(RACUNSelect2, 5, m__PARTNERRACUNNAZIVPARTNERIsNull).TrimEnd(" "c)

            m_PARTNERRACUNmjesto = dsDefault.Db.GetString(RACUNSelect2, 6, m__PARTNERRACUNmjestoIsNull).TrimEnd(" "c)

            m_PARTNERRACUNulica = dsDefault.Db.GetString(RACUNSelect2, 11, m__PARTNERRACUNulicaIsNull).TrimEnd(" "c)

            m_PARTNERRACUNMB = dsDefault.Db.GetString(RACUNSelect2, 12, m__PARTNERRACUNMBIsNull).TrimEnd(" "c)

            m_PARTNERRACUNwww = dsDefault.Db.GetString(RACUNSelect2, 26, m__PARTNERRACUNwwwIsNull).TrimEnd(" "c)

            m_PARTNERRACUNRacunPostom = dsDefault.Db.GetBoolean(RACUNSelect2, 27, m__PARTNERRACUNRacunPostomIsNull)

            ' The partner OIB, column 28, is read only in this second group of reads.
            m_PARTNERRACUNOIB = dsDefault.Db.GetString(RACUNSelect2, 28, m__PARTNERRACUNOIBIsNull).TrimEnd(" "c)

            ' Computes m_PDV and m_ukupaniznos for this invoice from its lines in the database,
            ' before the row is built. It opens its own connections.
            GetPDV(m_IDRACUN, m_RACUNGODINA)

            ' A new row from the target table. It is not in the table until AddRowRacun runs.
            rowRACUN = PREGLEDRACUNASet.RACUN.NewRACUNRow

            ' Each nullable column gets DBNull when its read flag is set. IIf evaluates both
            ' branches, which does no harm here because both are plain values.
            rowRACUN.Item("IDRACUN") = IIf(m__IDRACUNIsNull, Convert.DBNull, m_IDRACUN)
            ' The totals are always written as numbers. An invoice with no lines gets 0 for both,
            ' since GetPDV starts from zero.
            rowRACUN.ukupaniznos = m_ukupaniznos
            rowRACUN.PDV = m_PDV
            rowRACUN.Item("RACUNGODINA") = IIf(m__RACUNGODINAIsNull, Convert.DBNull, m_RACUNGODINA)
            rowRACUN.Item("DATUMRACUN") = IIf(m__DATUMRACUNIsNull, Convert.DBNull, m_DATUMRACUN)
            rowRACUN.Item("VALUTARACUN") = IIf(m__VALUTARACUNIsNull, Convert.DBNull, m_VALUTARACUN)
            rowRACUN.Item("PARTNERRACUNIDPARTNER") = IIf(m__PARTNERRACUNIDPARTNERIsNull, Convert.DBNull, m_PARTNERRACUNIDPARTNER)
            rowRACUN.Item("PARTNERRACUNNAZIVPARTNER") = IIf(m__PARTNERRACUNNAZIVPARTNERIsNull, Convert.DBNull, m_PARTNERRACUNNAZIVPARTNER)
            rowRACUN.Item("PARTNERRACUNmjesto") = IIf(m__PARTNERRACUNmjestoIsNull, Convert.DBNull, m_PARTNERRACUNmjesto)
            rowRACUN.Item("ODDATUMA") = IIf(m__ODDATUMAIsNull, Convert.DBNull, m_ODDATUMA)
            rowRACUN.Item("DODATUMA") = IIf(m__DODATUMAIsNull, Convert.DBNull, m_DODATUMA)
            rowRACUN.Item("NAPOMENARACUN") = IIf(m__NAPOMENARACUNIsNull, Convert.DBNull, m_NAPOMENARACUN)
            rowRACUN.Item("poziv") = IIf(m__pozivIsNull, Convert.DBNull, m_poziv)
            rowRACUN.Item("PARTNERRACUNulica") = IIf(m__PARTNERRACUNulicaIsNull, Convert.DBNull, m_PARTNERRACUNulica)
            rowRACUN.Item("PARTNERRACUNMB") = IIf(m__PARTNERRACUNMBIsNull, Convert.DBNull, m_PARTNERRACUNMB)
            rowRACUN.Item("MODEL") = IIf(m__MODELIsNull, Convert.DBNull, m_MODEL)
            rowRACUN.Item("osobamjestobroj") = IIf(m__osobamjestobrojIsNull, Convert.DBNull, m_osobamjestobroj)
            rowRACUN.Item("slovima") = IIf(m__slovimaIsNull, Convert.DBNull, m_slovima)
            rowRACUN.Item("IDIRASPRANCA") = IIf(m__IDIRASPRANCAIsNull, Convert.DBNull, m_IDIRASPRANCA)
            rowRACUN.Item("IDKONTAPDVIDKONTO") = IIf(m__IDKONTAPDVIDKONTOIsNull, Convert.DBNull, m_IDKONTAPDVIDKONTO)
            rowRACUN.Item("IDKONTAPOTRAZIVANJAIDKONTO") = IIf(m__IDKONTAPOTRAZIVANJAIDKONTOIsNull, Convert.DBNull, m_IDKONTAPOTRAZIVANJAIDKONTO)
            rowRACUN.Item("IDKONTAPRIHODAIDKONTO") = IIf(m__IDKONTAPRIHODAIDKONTOIsNull, Convert.DBNull, m_IDKONTAPRIHODAIDKONTO)
            rowRACUN.Item("IDORGJED") = IIf(m__IDORGJEDIsNull, Convert.DBNull, m_IDORGJED)
            rowRACUN.Item("IDMJESTOTROSKA") = IIf(m__IDMJESTOTROSKAIsNull, Convert.DBNull, m_IDMJESTOTROSKA)
            rowRACUN.Item("IDTIPIRA") = IIf(m__IDTIPIRAIsNull, Convert.DBNull, m_IDTIPIRA)
            rowRACUN.Item("STRANAPDVIDSTRANA") = IIf(m__STRANAPDVIDSTRANAIsNull, Convert.DBNull, m_STRANAPDVIDSTRANA)
            rowRACUN.Item("STRANAPOTRAZIVANJEIDSTRANA") = IIf(m__STRANAPOTRAZIVANJEIDSTRANAIsNull, Convert.DBNull, m_STRANAPOTRAZIVANJEIDSTRANA)
            rowRACUN.Item("STRANAPRIHODIDSTRANA") = IIf(m__STRANAPRIHODIDSTRANAIsNull, Convert.DBNull, m_STRANAPRIHODIDSTRANA)
            rowRACUN.Item("PARTNERRACUNwww") = IIf(m__PARTNERRACUNwwwIsNull, Convert.DBNull, m_PARTNERRACUNwww)
            rowRACUN.Item("PARTNERRACUNRacunPostom") = IIf(m__PARTNERRACUNRacunPostomIsNull, Convert.DBNull, m_PARTNERRACUNRacunPostom)
            rowRACUN.Item("PARTNERRACUNOIB") = IIf(m__PARTNERRACUNOIBIsNull, Convert.DBNull, m_PARTNERRACUNOIB)

            ' The invoice row is added and accepted before its lines are loaded, so the lines can
            ' copy its key.
            AddRowRacun()
            rowsGeneratedCount += 1

            ' The lines are read on another connection, opened for each invoice while the invoice
            ' reader stays open and closed after the line loop.
            connRACUN1Select1 = dsDefault.GetReadOnlyConnection()
            ' Lines are joined to PROIZVOD and POREZ with INNER JOINs, so a line whose product or
            ' tax row is missing is not loaded. All rows of one invoice share both ORDER BY keys,
            ' so this query does not fix the order of lines within an invoice.
            cmRACUN1Select1 = connRACUN1Select1.GetCommand("SELECT T1.[IDRACUN], T1.[RACUNGODINA], T1.[idstavkaracuna], T2.[NAZIVPROIZVOD], T2.[CIJENA], T2.[NABAVNA], T1.[IDPROIZVOD], T1.[cijenaproizvoda], T1.[nabavnaproizvoda], T1.[KOLICINAPROIZVODA], T1.[rabat], T1.[TKOJEODRADIOIDDJELATNIK], T3.[STOPA], T2.[IDPOREZ] FROM (([RACUN1] T1 INNER JOIN [PROIZVOD] T2 ON T2.[IDPROIZVOD] = T1.[IDPROIZVOD]) INNER JOIN [POREZ] T3 ON T3.[IDPOREZ] = T2.[IDPOREZ]) WHERE T1.[IDRACUN] = @IDRACUN and T1.[RACUNGODINA] = @RACUNGODINA ORDER BY T1.[IDRACUN], T1.[RACUNGODINA] ", False)
            If cmRACUN1Select1.IDbCommand.Parameters.Count = 0 Then
                cmRACUN1Select1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDRACUN", SqlDbType.Int))
                cmRACUN1Select1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@RACUNGODINA", SqlDbType.NVarChar, 4))
            End If
            ' The parameters are the current invoice's number and year.
            cmRACUN1Select1.SetParameter(0, m_IDRACUN)
            cmRACUN1Select1.SetParameter(1, m_RACUNGODINA)
            cmRACUN1Select1.ErrorMask = ErrorMask.UseDefault Or ErrorMask.UseException
            RACUN1Select1 = cmRACUN1Select1.FetchData()
            While cmRACUN1Select1.HasMoreRows

                m_idstavkaracuna = dsDefault.Db.GetInt32(RACUN1Select1, 2, m__idstavkaracunaIsNull)

                m_NAZIVPROIZVOD = dsDefault.Db.GetString(RACUN1Select1, 3, m__NAZIVPROIZVODIsNull).TrimEnd(" "c)

                m_CIJENA = dsDefault.Db.GetDecimal(RACUN1Select1, 4, m__CIJENAIsNull)

                m_NABAVNA = dsDefault.Db.GetDecimal(RACUN1Select1, 5, m__NABAVNAIsNull)

                m_IDPROIZVOD = dsDefault.Db.GetInt32(RACUN1Select1, 6, m__IDPROIZVODIsNull)

                m_cijenaproizvoda = dsDefault.Db.GetDecimal(RACUN1Select1, 7, m__cijenaproizvodaIsNull)

                m_nabavnaproizvoda = dsDefault.Db.GetDecimal(RACUN1Select1, 8, m__nabavnaproizvodaIsNull)

                m_KOLICINAPROIZVODA = dsDefault.Db.GetDecimal(RACUN1Select1, 9, m__KOLICINAPROIZVODAIsNull)

                m_rabat = dsDefault.Db.GetDecimal(RACUN1Select1, 10, m__rabatIsNull)

                m_TKOJEODRADIOIDDJELATNIK = dsDefault.Db.GetInt32(RACUN1Select1, 11, m__TKOJEODRADIOIDDJELATNIKIsNull)

                m_STOPA = dsDefault.Db.GetDecimal(RACUN1Select1, 12, m__STOPAIsNull)

                m_IDPOREZ = dsDefault.Db.GetInt32(RACUN1Select1, 13, m__IDPOREZIsNull)

                m_NAZIVPROIZVOD = dsDefault.Db.GetString(RACUN1Select1, 3, m__NAZIVPROIZVODIsNull).TrimEnd(" "c)

                m_CIJENA = dsDefault.Db.GetDecimal(RACUN1Select1, 4, m__CIJENAIsNull)

                m_NABAVNA = dsDefault.Db.GetDecimal(RACUN1Select1, 5, m__NABAVNAIsNull)

                m_IDPOREZ = dsDefault.Db.GetInt32(RACUN1Select1, 13, m__IDPOREZIsNull)

                m_STOPA = dsDefault.Db.GetDecimal(RACUN1Select1, 12, m__STOPAIsNull)

                ' When STOPA is null, m_pdvstavke is not recomputed and keeps its previous value.
                If Not m__STOPAIsNull Then
                    ' Computes the line tax. The per-unit discount, price times rabat over 100, is
                    ' rounded and subtracted from the price. The resulting net unit price is
                    ' rounded, multiplied by quantity and rounded again, then multiplied by the
                    ' rate over 100 and rounded a final time. Before rounding, price 100, rabat
                    ' 10, quantity 3 and STOPA 25 give 10, 90, 270 and 67.5.
                    m_pdvstavke = DBFunkcije.RoundUP(((DBFunkcije.RoundUP(DBFunkcije.RoundUP((m_cijenaproizvoda - DBFunkcije.RoundUP(((m_cijenaproizvoda * m_rabat) / 100)))) * m_KOLICINAPROIZVODA) * m_STOPA) / 100))
                End If

                ' Discount amount is the rounded per-unit discount times quantity, with no
                ' rounding after the multiplication. The example above gives 10 × 3 = 30.
                m_rabatiznos = DBFunkcije.RoundUP((((m_cijenaproizvoda * m_rabat) / 100))) * m_KOLICINAPROIZVODA

                ' Net unit price is the price minus the rounded per-unit discount, not multiplied
                ' by quantity; 90 in the example.
                m_netto = m_cijenaproizvoda - DBFunkcije.RoundUP((((m_cijenaproizvoda * m_rabat) / 100)))

                ' Line amount is the net unit price times quantity, rounded; 270 in the example.
                ' GetPDV sums the same formula into the invoice total.
                m_iznos = DBFunkcije.RoundUP((((m_cijenaproizvoda - DBFunkcije.RoundUP((((m_cijenaproizvoda * m_rabat) / 100)))) * m_KOLICINAPROIZVODA)))

                rowRACUN1 = PREGLEDRACUNASet.RACUN1.NewRACUN1Row

                rowRACUN1.Item("idstavkaracuna") = IIf(m__idstavkaracunaIsNull, Convert.DBNull, m_idstavkaracuna)
                rowRACUN1.iznos = m_iznos
                rowRACUN1.Item("NAZIVPROIZVOD") = IIf(m__NAZIVPROIZVODIsNull, Convert.DBNull, m_NAZIVPROIZVOD)
                rowRACUN1.Item("CIJENA") = IIf(m__CIJENAIsNull, Convert.DBNull, m_CIJENA)
                rowRACUN1.Item("NABAVNA") = IIf(m__NABAVNAIsNull, Convert.DBNull, m_NABAVNA)
                rowRACUN1.Item("IDPROIZVOD") = IIf(m__IDPROIZVODIsNull, Convert.DBNull, m_IDPROIZVOD)
                rowRACUN1.Item("cijenaproizvoda") = IIf(m__cijenaproizvodaIsNull, Convert.DBNull, m_cijenaproizvoda)
                rowRACUN1.Item("nabavnaproizvoda") = IIf(m__nabavnaproizvodaIsNull, Convert.DBNull, m_nabavnaproizvoda)
                rowRACUN1.Item("KOLICINAPROIZVODA") = IIf(m__KOLICINAPROIZVODAIsNull, Convert.DBNull, m_KOLICINAPROIZVODA)
                rowRACUN1.Item("rabat") = IIf(m__rabatIsNull, Convert.DBNull, m_rabat)
                rowRACUN1.Item("TKOJEODRADIOIDDJELATNIK") = IIf(m__TKOJEODRADIOIDDJELATNIKIsNull, Convert.DBNull, m_TKOJEODRADIOIDDJELATNIK)
                rowRACUN1.netto = m_netto
                rowRACUN1.rabatiznos = m_rabatiznos
                rowRACUN1.Item("STOPA") = IIf(m__STOPAIsNull, Convert.DBNull, m_STOPA)
                rowRACUN1.pdvstavke = m_pdvstavke

                ' The lines take their key from the invoice row just added, which links each line
                ' to its invoice.
                rowRACUN1.IDRACUN = rowRACUN.IDRACUN
                rowRACUN1.RACUNGODINA = rowRACUN.RACUNGODINA
                AddRowRacun1()

                ' Advances the line reader; a False result ends the inner loop.
                cmRACUN1Select1.HasMoreRows = RACUN1Select1.Read
            End While

            ' The line reader and its connection are closed for each invoice before the next
            ' invoice row is read.
            RACUN1Select1.Close()
            dsDefault.CloseConnection(connRACUN1Select1)


            ' Advancing only after the lines are loaded keeps the current invoice's values valid
            ' throughout the inner loop.
            cmRACUNSelect2.HasMoreRows = RACUNSelect2.Read()
        End While

        RACUNSelect2.Close()
        dsDefault.CloseConnection(connRACUNSelect2)

        ' Disposes dsDefault at the end of a normal run; the caller's Finally block calls Cleanup
        ' again.
        Cleanup()

    End Sub

    ''' <summary>
    ''' Sums the tax and the net amount over all lines of one invoice into m_PDV and m_ukupaniznos.
    ''' It uses the same formulas as the line loop in executePrivate, but looks up each line's rate
    ''' through PROIZVOD and POREZ, one line at a time.
    ''' </summary>
    Protected Sub GetPDV(ByVal IDRACUN As Integer, ByVal RACUNGODINA As String)

        ' Assigning Nothing to a Decimal sets it to 0, so each invoice's totals start from zero.
        m_PDV = Nothing
        m_ukupaniznos = Nothing

        connRACUN1Select2 = dsDefault.GetReadOnlyConnection()
        cmRACUN1Select2 = connRACUN1Select2.GetCommand("SELECT [IDRACUN], [RACUNGODINA], [idstavkaracuna], [IDPROIZVOD], [KOLICINAPROIZVODA], [rabat], [cijenaproizvoda] FROM [RACUN1] WHERE [IDRACUN] = @IDRACUN AND [RACUNGODINA] = @RACUNGODINA ORDER BY [IDRACUN], [RACUNGODINA] ", False)
        If cmRACUN1Select2.IDbCommand.Parameters.Count = 0 Then
            cmRACUN1Select2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDRACUN", SqlDbType.Int))
            cmRACUN1Select2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@RACUNGODINA", SqlDbType.NVarChar, 4))

        End If
        cmRACUN1Select2.SetParameter(0, IDRACUN)
        cmRACUN1Select2.SetParameter(1, RACUNGODINA)
        cmRACUN1Select2.ErrorMask = ErrorMask.UseDefault Or ErrorMask.UseException
        RACUN1Select2 = cmRACUN1Select2.FetchData()

        ' Stops at the end of the reader or at the first row whose number or year differs from the
        ' arguments. The year comparison ignores trailing spaces and is case-sensitive under the
        ' current culture.
        While cmRACUN1Select2.HasMoreRows AndAlso RACUN1Select2.GetInt32(0) = IDRACUN AndAlso String.Compare(RACUN1Select2.GetString(1).TrimEnd(" "c), RACUNGODINA.TrimEnd(" "c), False, System.Globalization.CultureInfo.CurrentCulture) = 0

            ' Each line opens two more connections, one for the product's IDPOREZ and one for that
            ' tax's STOPA, and closes both before the next line.
            connPROIZVODSelect1 = dsDefault.GetReadOnlyConnection()
            cmPROIZVODSelect1 = connPROIZVODSelect1.GetCommand("SELECT [IDPOREZ] FROM [PROIZVOD] WHERE [IDPROIZVOD] = @IDPROIZVOD ", False)
            If cmPROIZVODSelect1.IDbCommand.Parameters.Count = 0 Then
                cmPROIZVODSelect1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDPROIZVOD", SqlDbType.Int))
            End If

            cmPROIZVODSelect1.SetParameter(0, RACUN1Select2.GetInt32(3))
            cmPROIZVODSelect1.ErrorMask = ErrorMask.UseDefault Or ErrorMask.UseException
            PROIZVODSelect1 = cmPROIZVODSelect1.FetchData()

            connPOREZSelect1 = dsDefault.GetReadOnlyConnection()
            cmPOREZSelect1 = connPOREZSelect1.GetCommand("SELECT [STOPA] FROM [POREZ] WHERE [IDPOREZ] = @IDPOREZ ", False)
            If cmPOREZSelect1.IDbCommand.Parameters.Count = 0 Then
                cmPOREZSelect1.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDPOREZ", SqlDbType.Int))
            End If

            ' The rate comes from the product's IDPOREZ as currently stored in PROIZVOD, not from
            ' a value stored with the line.
            cmPOREZSelect1.SetParameter(0, PROIZVODSelect1.GetInt32(0))
            cmPOREZSelect1.ErrorMask = ErrorMask.UseDefault Or ErrorMask.UseException
            POREZSelect1 = cmPOREZSelect1.FetchData()

            ' Column 6 is cijenaproizvoda, 5 is rabat and 4 is KOLICINAPROIZVODA. The formula
            ' matches the line tax in executePrivate, so with the example numbers this line adds
            ' 67.5 before the last rounding.
            m_pdvstavke = DBFunkcije.RoundUP(((DBFunkcije.RoundUP(DBFunkcije.RoundUP((RACUN1Select2.GetDecimal(6) - DBFunkcije.RoundUP(((RACUN1Select2.GetDecimal(6) * RACUN1Select2.GetDecimal(5)) / 100)))) * RACUN1Select2.GetDecimal(4)) * POREZSelect1.GetDecimal(0)) / 100))
            m_iznos = DBFunkcije.RoundUP((((RACUN1Select2.GetDecimal(6) - DBFunkcije.RoundUP((((RACUN1Select2.GetDecimal(6) * RACUN1Select2.GetDecimal(5)) / 100)))) * RACUN1Select2.GetDecimal(4))))
            ' The totals add each line's rounded values, so they equal the sum of the rounded line
            ' amounts.
            m_PDV += m_pdvstavke
            m_ukupaniznos += m_iznos
            PROIZVODSelect1.Close()
            dsDefault.CloseConnection(connPROIZVODSelect1)
            POREZSelect1.Close()
            dsDefault.CloseConnection(connPOREZSelect1)

            ' Read moves to the next line; a False result ends the loop.
            cmRACUN1Select2.HasMoreRows = RACUN1Select2.Read()
        End While

        RACUN1Select2.Close()
        dsDefault.CloseConnection(connRACUN1Select2)

    End Sub

    ''' <summary>
    ''' Disposes the data store that every query in this adapter shares. executePrivate calls it at
    ''' its end, and the fill methods call it again in their Finally blocks.
    ''' </summary>
    Protected Sub Cleanup()
        dsDefault.Dispose()
    End Sub

    ''' <summary>
    ''' AcceptChanges right after the add marks the row Unchanged, so loaded rows do not show up as
    ''' pending inserts.
    ''' </summary>
    Private Sub AddRowRacun()
        PREGLEDRACUNASet.RACUN.AddRACUNRow(rowRACUN)
        rowRACUN.AcceptChanges()
    End Sub

#Region " Methods used for filtering "

    ''' <summary>
    ''' Setting Filter stores the raw condition and rebuilds filterString at once. Both the count
    ''' query and the data queries use filterString, and the raw value goes into the cache key.
    ''' </summary>
    Public Property Filter() As String Implements IPREGLEDRACUNADataAdapter.Filter
        Get
            Return filterCondition
        End Get
        Set(ByVal Value As String)
            filterCondition = Value
            filterString = QueryHelper.AddFilterString(filterCondition)
        End Set
    End Property

#End Region

    ' Default order is set when the select is done.
    Private Sub Init_order_Racun()
        ' Replaces any existing order with IDRACUN ascending, which GetOrderString turns into "
        ' ORDER BY  T1.[IDRACUN]".
        Me.Order = New ArrayList
        Me.Order.Add(New OrderAttribute(Attribute.IDRACUN, True))
    End Sub

#Region " Attributes enumeration "

    ''' <summary>
    ''' The values index attributeNames, not reader columns. The enum order differs from the SELECT
    ''' list, where OIB is column 28 rather than 13.
    ''' </summary>
    Public Enum Attribute As Integer
        IDRACUN = 0
        RACUNGODINA = 1
        DATUMRACUN = 2
        VALUTARACUN = 3
        PARTNERRACUNIDPARTNER = 4
        PARTNERRACUNNAZIVPARTNER = 5
        PARTNERRACUNmjesto = 6
        ODDATUMA = 7
        DODATUMA = 8
        NAPOMENARACUN = 9
        poziv = 10
        PARTNERRACUNulica = 11
        PARTNERRACUNMB = 12
        PARTNERRACUNOIB = 13
        MODEL = 14
        osobamjestobroj = 15
        slovima = 16
        IDIRASPRANCA = 17
        IDKONTAPDVIDKONTO = 18
        IDKONTAPOTRAZIVANJAIDKONTO = 19
        IDKONTAPRIHODAIDKONTO = 20
        IDORGJED = 21
        IDMJESTOTROSKA = 22
        IDTIPIRA = 23
        STRANAPDVIDSTRANA = 24
        STRANAPOTRAZIVANJEIDSTRANA = 25
        STRANAPRIHODIDSTRANA = 26
        PARTNERRACUNwww = 27
        PARTNERRACUNRacunPostom = 28
    End Enum

#Region " Order mapping "

    ''' <summary>
    ''' One sort item: an attribute, a direction, and the column text taken from attributeNames at
    ''' construction.
    ''' </summary>
    Public Class OrderAttribute
        Public OrderAttributeName As Attribute
        Public OrderAttributeAscending As Boolean
        Public OrderAttributeString As String

        Public Sub New(ByVal attrName As Attribute, ByVal attrAscending As Boolean)
            Me.OrderAttributeName = attrName
            Me.OrderAttributeAscending = attrAscending
            ' The column text is set here once, so later changes to OrderAttributeName do not
            ' update it.
            Me.OrderAttributeString = attributeNames(CInt(OrderAttributeName))
        End Sub
        ''' <summary>
        ''' This overload always sorts ascending.
        ''' </summary>
        Public Sub New(ByVal attrName As Attribute)
            Me.OrderAttributeName = attrName
            Me.OrderAttributeAscending = True
            Me.OrderAttributeString = attributeNames(CInt(OrderAttributeName))
        End Sub
    End Class

    ''' <summary>
    ''' Column text in Attribute order, using the same T1, T2 and T3 aliases as the queries. Each
    ''' entry must stay at its enum position, because lookups index by the enum value.
    ''' </summary>
    Private Shared attributeNames() As String = New String() {
    "T1.[IDRACUN]",
    "T1.[RACUNGODINA]",
    "T1.[DATUMRACUN]",
    "T1.[VALUTARACUN]",
    "T1.[PARTNERRACUNIDPARTNER]",
    "T3.[NAZIVPARTNER]",
    "T3.[partnermjesto]",
    "T1.[ODDATUMA]",
    "T1.[DODATUMA]",
    "T1.[NAPOMENARACUN]",
    "T1.[poziv]",
    "T3.[partnerulica]",
    "T3.[MB]",
    "T3.[OIB]",
    "T1.[MODEL]",
    "T1.[osobamjestobroj]",
    "T1.[slovima]",
    "T1.[IDIRASPRANCA]",
    "T2.[IDKONTAPDVIDKONTO]",
    "T2.[IDKONTAPOTRAZIVANJAIDKONTO]",
    "T2.[IDKONTAPRIHODAIDKONTO]",
    "T2.[IDORGJED]",
    "T2.[IDMJESTOTROSKA]",
    "T2.[IDTIPIRA]",
    "T2.[STRANAPDVIDSTRANA]",
    "T2.[STRANAPOTRAZIVANJEIDSTRANA]",
    "T2.[STRANAPRIHODIDSTRANA]",
    "T3.[partnerwww]",
    "T3.[RacunPostom]"
}

    ''' <summary>
    ''' Returns the column text for an attribute. An integer outside 0 to 28 cast to Attribute
    ''' throws IndexOutOfRangeException.
    ''' </summary>
    Public Shared Function GetAttributeName(ByVal attr As Attribute) As String
        Return attributeNames(CInt(attr))
    End Function


#End Region

#End Region

    ''' <summary>
    ''' Does for line rows what AddRowRacun does for invoice rows: adds the row, then accepts it so
    ''' it is Unchanged.
    ''' </summary>
    Private Sub AddRowRacun1()
        PREGLEDRACUNASet.RACUN1.AddRACUN1Row(rowRACUN1)
        rowRACUN1.AcceptChanges()
    End Sub

#Region " Initialize "

    ''' <summary>
    ''' Before each fill from the database, resets the range, the count, the command text, every
    ''' value and IsNull flag, and the computed amounts. Fields the query does not reach keep these
    ''' defaults.
    ''' </summary>
    Private Sub Initialize()

        m_resourceManager = Vallevan.Utils.ResourceManager.Instance

        AV8ODBROJA = 0

        AV9DOBROJA = 0

        AV10zakoju = ""

        m_RecordCount = 0

        scmdbuf = ""

        m__IDRACUNIsNull = False

            m_IDRACUN = 0
            
        m__RACUNGODINAIsNull = False

            m_RACUNGODINA = ""
            
        m__DATUMRACUNIsNull = False

            m_DATUMRACUN = DateTime.MinValue
            
        m__VALUTARACUNIsNull = False

            m_VALUTARACUN = DateTime.MinValue
            
        m__PARTNERRACUNIDPARTNERIsNull = False

            m_PARTNERRACUNIDPARTNER = 0
            
        m__PARTNERRACUNNAZIVPARTNERIsNull = False

            m_PARTNERRACUNNAZIVPARTNER = ""
            
        m__PARTNERRACUNmjestoIsNull = False

            m_PARTNERRACUNmjesto = ""
            
        m__ODDATUMAIsNull = False

            m_ODDATUMA = DateTime.MinValue
            
        m__DODATUMAIsNull = False

            m_DODATUMA = DateTime.MinValue
            
        m__NAPOMENARACUNIsNull = False

            m_NAPOMENARACUN = ""
            
        m__pozivIsNull = False

            m_poziv = ""
            
        m__PARTNERRACUNulicaIsNull = False

            m_PARTNERRACUNulica = ""
            
        m__PARTNERRACUNMBIsNull = False

            m_PARTNERRACUNMB = ""
            
        m__PARTNERRACUNOIBIsNull = False

            m_PARTNERRACUNOIB = ""
            
        m__MODELIsNull = False

            m_MODEL = ""
            
        m__osobamjestobrojIsNull = False

            m_osobamjestobroj = ""
            
        m__slovimaIsNull = False

            m_slovima = ""
            
        m__IDIRASPRANCAIsNull = False

            m_IDIRASPRANCA = 0
            
        m__IDKONTAPDVIDKONTOIsNull = False

            m_IDKONTAPDVIDKONTO = ""
            
        m__IDKONTAPOTRAZIVANJAIDKONTOIsNull = False

            m_IDKONTAPOTRAZIVANJAIDKONTO = ""
            
        m__IDKONTAPRIHODAIDKONTOIsNull = False

            m_IDKONTAPRIHODAIDKONTO = ""
            
        m__IDORGJEDIsNull = False

            m_IDORGJED = 0
            
        m__IDMJESTOTROSKAIsNull = False

            m_IDMJESTOTROSKA = 0
            
        m__IDTIPIRAIsNull = False

            m_IDTIPIRA = 0
            
        m__STRANAPDVIDSTRANAIsNull = False

            m_STRANAPDVIDSTRANA = 0
            
        m__STRANAPOTRAZIVANJEIDSTRANAIsNull = False

            m_STRANAPOTRAZIVANJEIDSTRANA = 0
            
        m__STRANAPRIHODIDSTRANAIsNull = False

            m_STRANAPRIHODIDSTRANA = 0
            
        m__PARTNERRACUNwwwIsNull = False

            m_PARTNERRACUNwww = ""
            
        m__PARTNERRACUNRacunPostomIsNull = False

            m_PARTNERRACUNRacunPostom = False
            
        m__idstavkaracunaIsNull = False

            m_idstavkaracuna = 0
            
        m__NAZIVPROIZVODIsNull = False

            m_NAZIVPROIZVOD = ""
            
        m__CIJENAIsNull = False

            m_CIJENA = Nothing
            
        m__NABAVNAIsNull = False

            m_NABAVNA = Nothing
            
        m__IDPROIZVODIsNull = False

            m_IDPROIZVOD = 0
            
        m__cijenaproizvodaIsNull = False

            m_cijenaproizvoda = Nothing
            
        m__nabavnaproizvodaIsNull = False

            m_nabavnaproizvoda = Nothing
            
        m__KOLICINAPROIZVODAIsNull = False

            m_KOLICINAPROIZVODA = Nothing
            
        m__rabatIsNull = False

            m_rabat = Nothing
            
        m__TKOJEODRADIOIDDJELATNIKIsNull = False

            m_TKOJEODRADIOIDDJELATNIK = 0
            
        m__STOPAIsNull = False

            m_STOPA = Nothing
            
        m__IDPOREZIsNull = False

            m_IDPOREZ = 0
            

        m_pdvstavke = Nothing

        m_rabatiznos = Nothing

        m_netto = Nothing

        m_iznos = Nothing

        m_PDV = Nothing

        m_ukupaniznos = Nothing

        ' Takes the transaction from the thread's "_Vallevan_Transaction" data slot only when none
        ' was set, so a value set through Transaction takes precedence. Because Option Strict is
        ' off, the Object from the slot is converted to IDbTransaction at run time.
        If Me.Transaction Is Nothing
            Me.Transaction = System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("_Vallevan_Transaction"))
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Range and year copied from the fill arguments. executePrivate reads them for the query
    ''' parameters and for the record count of later pages.
    ''' </summary>
    Private AV8ODBROJA As Int32
    Private AV9DOBROJA As Int32
    Private AV10zakoju As String

    ''' <summary>
    ''' The last count computed by GetInternalRecordCount, which also returns it.
    ''' </summary>
    Private m_RecordCount As Integer
    ''' <summary>
    ''' Text of the main query as built by executePrivate.
    ''' </summary>
    Private scmdbuf As String

    ''' <summary>
    ''' Each value field pairs with an IsNull flag. The flag is filled by the matching Db.Get call
    ''' and, when set, makes the row get DBNull.
    ''' </summary>
    Private m__IDRACUNIsNull As Boolean
    Private m_IDRACUN As Int32
    Private m__RACUNGODINAIsNull As Boolean
    Private m_RACUNGODINA As String
    Private m__DATUMRACUNIsNull As Boolean
    Private m_DATUMRACUN As DateTime
    Private m__VALUTARACUNIsNull As Boolean
    Private m_VALUTARACUN As DateTime
    Private m__PARTNERRACUNIDPARTNERIsNull As Boolean
    Private m_PARTNERRACUNIDPARTNER As Int32
    Private m__PARTNERRACUNNAZIVPARTNERIsNull As Boolean
    Private m_PARTNERRACUNNAZIVPARTNER As String
    Private m__PARTNERRACUNmjestoIsNull As Boolean
    Private m_PARTNERRACUNmjesto As String
    Private m__ODDATUMAIsNull As Boolean
    Private m_ODDATUMA As DateTime
    Private m__DODATUMAIsNull As Boolean
    Private m_DODATUMA As DateTime
    Private m__NAPOMENARACUNIsNull As Boolean
    Private m_NAPOMENARACUN As String
    Private m__pozivIsNull As Boolean
    Private m_poziv As String
    Private m__PARTNERRACUNulicaIsNull As Boolean
    Private m_PARTNERRACUNulica As String
    Private m__PARTNERRACUNMBIsNull As Boolean
    Private m_PARTNERRACUNMB As String
    Private m__PARTNERRACUNOIBIsNull As Boolean
    Private m_PARTNERRACUNOIB As String
    Private m__MODELIsNull As Boolean
    Private m_MODEL As String
    Private m__osobamjestobrojIsNull As Boolean
    Private m_osobamjestobroj As String
    Private m__slovimaIsNull As Boolean
    Private m_slovima As String
    Private m__IDIRASPRANCAIsNull As Boolean
    Private m_IDIRASPRANCA As Int32
    Private m__IDKONTAPDVIDKONTOIsNull As Boolean
    Private m_IDKONTAPDVIDKONTO As String
    Private m__IDKONTAPOTRAZIVANJAIDKONTOIsNull As Boolean
    Private m_IDKONTAPOTRAZIVANJAIDKONTO As String
    Private m__IDKONTAPRIHODAIDKONTOIsNull As Boolean
    Private m_IDKONTAPRIHODAIDKONTO As String
    Private m__IDORGJEDIsNull As Boolean
    Private m_IDORGJED As Int32
    Private m__IDMJESTOTROSKAIsNull As Boolean
    Private m_IDMJESTOTROSKA As Int32
    Private m__IDTIPIRAIsNull As Boolean
    Private m_IDTIPIRA As Int32
    Private m__STRANAPDVIDSTRANAIsNull As Boolean
    Private m_STRANAPDVIDSTRANA As Int32
    Private m__STRANAPOTRAZIVANJEIDSTRANAIsNull As Boolean
    Private m_STRANAPOTRAZIVANJEIDSTRANA As Int32
    Private m__STRANAPRIHODIDSTRANAIsNull As Boolean
    Private m_STRANAPRIHODIDSTRANA As Int32
    Private m__PARTNERRACUNwwwIsNull As Boolean
    Private m_PARTNERRACUNwww As String
    Private m__PARTNERRACUNRacunPostomIsNull As Boolean
    Private m_PARTNERRACUNRacunPostom As Boolean
    Private m__idstavkaracunaIsNull As Boolean
    Private m_idstavkaracuna As Int32
    Private m__NAZIVPROIZVODIsNull As Boolean
    Private m_NAZIVPROIZVOD As String
    Private m__CIJENAIsNull As Boolean
    Private m_CIJENA As Decimal
    Private m__NABAVNAIsNull As Boolean
    Private m_NABAVNA As Decimal
    Private m__IDPROIZVODIsNull As Boolean
    Private m_IDPROIZVOD As Int32
    Private m__cijenaproizvodaIsNull As Boolean
    Private m_cijenaproizvoda As Decimal
    Private m__nabavnaproizvodaIsNull As Boolean
    Private m_nabavnaproizvoda As Decimal
    Private m__KOLICINAPROIZVODAIsNull As Boolean
    Private m_KOLICINAPROIZVODA As Decimal
    Private m__rabatIsNull As Boolean
    Private m_rabat As Decimal
    Private m__TKOJEODRADIOIDDJELATNIKIsNull As Boolean
    Private m_TKOJEODRADIOIDDJELATNIK As Int32
    Private m__STOPAIsNull As Boolean
    Private m_STOPA As Decimal
    Private m__IDPOREZIsNull As Boolean
    Private m_IDPOREZ As Int32

    ''' <summary>
    ''' Work values for the current line: tax, discount amount, net unit price and line amount, as
    ''' computed in executePrivate and GetPDV.
    ''' </summary>
    Private m_pdvstavke As Decimal
    Private m_rabatiznos As Decimal
    Private m_netto As Decimal
    Private m_iznos As Decimal
    ''' <summary>
    ''' Invoice totals from GetPDV, written to the RACUN row's PDV and ukupaniznos.
    ''' </summary>
    Private m_PDV As Decimal
    Private m_ukupaniznos As Decimal

    ''' <summary>
    ''' Created once with the adapter and shared by every query. Cleanup disposes it after each fill
    ''' from the database.
    ''' </summary>
    Private dsDefault As New DataStore(New SqlServerHandler, Configuration.ConnectionString)
    ''' <summary>
    ''' The rows being built; AddRowRacun and AddRowRacun1 read these fields.
    ''' </summary>
    Private rowRACUN As RACUNDataSet.RACUNRow
    Private rowRACUN1 As RACUNDataSet.RACUN1Row


    Private m_resourceManager As System.Resources.ResourceManager

    ''' <summary>
    ''' Each query has its own connection, command and reader fields. RACUNSelect1 serves the count,
    ''' RACUNSelect2 the invoices and RACUN1Select1 the lines, while the remaining ones serve
    ''' GetPDV.
    ''' </summary>
    Private connRACUNSelect1 As ReadOnlyConnection
    Private cmRACUNSelect1 As ReadOnlyCommand
    Private RACUNSelect1 As IDataReader
    Private connRACUNSelect2 As ReadOnlyConnection
    Private cmRACUNSelect2 As ReadOnlyCommand
    Private RACUNSelect2 As IDataReader
    Private connRACUN1Select1 As ReadOnlyConnection
    Private cmRACUN1Select1 As ReadOnlyCommand
    Private RACUN1Select1 As IDataReader
    Private connRACUN1Select2 As ReadOnlyConnection
    Private cmRACUN1Select2 As ReadOnlyCommand
    Private RACUN1Select2 As IDataReader
    Private connPROIZVODSelect1 As ReadOnlyConnection
    Private cmPROIZVODSelect1 As ReadOnlyCommand
    Private PROIZVODSelect1 As IDataReader
    Private connPOREZSelect1 As ReadOnlyConnection
    Private cmPOREZSelect1 As ReadOnlyCommand
    Private POREZSelect1 As IDataReader


    ''' <summary>
    ''' Each new adapter starts with the order IDRACUN ascending.
    ''' </summary>
    Public Sub New()

        Init_order_Racun()

        ' Computed here so orderString is set before the first fill; each fill computes it again
        ' from Order.
        orderString = GetOrderString(Me.Order)

    End Sub

End Class
