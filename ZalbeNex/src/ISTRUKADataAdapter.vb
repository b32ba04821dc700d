''' <summary>
''' Declares STRUKA data access with Update, GetRecordCount, FillPage and Fill overloads, where the
''' Integer iDSTRUKA is passed either to Fill, returning Integer, or to FillByIDSTRUKA, returning
''' Boolean.
''' </summary>
Public Interface ISTRUKADataAdapter

#Region "Method Declarations"
    Function Update(ByVal dataSet As DataSet) As Integer

    Function GetRecordCount() As Integer

    Function FillPage(ByVal dataSet As STRUKADataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer

    Function Fill(ByVal dataSet As DataSet) As Integer

    Function Fill(ByVal dataSet As STRUKADataSet) As Integer

    Function Fill(ByVal dataSet As STRUKADataSet, ByVal iDSTRUKA As Integer) As Integer

    Function FillByIDSTRUKA(ByVal dataSet As STRUKADataSet, ByVal iDSTRUKA As Integer) As Boolean

#End Region

End Interface
