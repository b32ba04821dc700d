''' <summary>
''' Gives STRUCNASPREMA the common adapter shape: an untyped Update, GetRecordCount, a FillPage
''' taking startRow and maxRows, three Fill overloads, and an Integer-keyed FillByIDSTRUCNASPREMA
''' that returns Boolean.
''' </summary>
Public Interface ISTRUCNASPREMADataAdapter

#Region "Method Declarations"
    Function Update(ByVal dataSet As DataSet) As Integer

    Function GetRecordCount() As Integer

    Function FillPage(ByVal dataSet As STRUCNASPREMADataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer

    Function Fill(ByVal dataSet As DataSet) As Integer

    Function Fill(ByVal dataSet As STRUCNASPREMADataSet) As Integer

    Function Fill(ByVal dataSet As STRUCNASPREMADataSet, ByVal iDSTRUCNASPREMA As Integer) As Integer

    Function FillByIDSTRUCNASPREMA(ByVal dataSet As STRUCNASPREMADataSet, ByVal iDSTRUCNASPREMA As Integer) As Boolean

#End Region

End Interface
