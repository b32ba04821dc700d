''' <summary>
''' Declares what an adapter for OSNOVAOSIGURANJADataSet must offer: filling it whole, one page at a
''' time or by a String key, counting its records, and writing a data set's changes back through
''' Update. Only FillByIDOSNOVAOSIGURANJA answers with a Boolean.
''' </summary>
Public Interface IOSNOVAOSIGURANJADataAdapter

#Region "Method Declarations"
    Function Update(ByVal dataSet As DataSet) As Integer

    Function GetRecordCount() As Integer

    Function FillPage(ByVal dataSet As OSNOVAOSIGURANJADataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer

    Function Fill(ByVal dataSet As DataSet) As Integer

    Function Fill(ByVal dataSet As OSNOVAOSIGURANJADataSet) As Integer

    Function Fill(ByVal dataSet As OSNOVAOSIGURANJADataSet, ByVal iDOSNOVAOSIGURANJA As String) As Integer

    Function FillByIDOSNOVAOSIGURANJA(ByVal dataSet As OSNOVAOSIGURANJADataSet, ByVal iDOSNOVAOSIGURANJA As String) As Boolean

#End Region

End Interface
