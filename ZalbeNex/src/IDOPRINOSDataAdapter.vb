Public Interface IDOPRINOSDataAdapter

#Region "Method Declarations"
    Function Update(ByVal dataSet As DataSet) As Integer

    Function GetRecordCount() As Integer

    Function FillPage(ByVal dataSet As DOPRINOSDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer

    Function Fill(ByVal dataSet As DataSet) As Integer

    Function Fill(ByVal dataSet As DOPRINOSDataSet) As Integer

    Function Fill(ByVal dataSet As DOPRINOSDataSet, ByVal iDDOPRINOS As Integer) As Integer

    Function FillByIDDOPRINOS(ByVal dataSet As DOPRINOSDataSet, ByVal iDDOPRINOS As Integer) As Boolean

    ''' <summary>
    ''' The date the listed rows must be valid on (VRIJEDIOD to VRIJEDIDO); lists are not filtered
    ''' while it is not set.
    ''' </summary>
    Property DatumObracuna() As DateTime

#End Region

End Interface
