''' <summary>
''' Declares TIPIZNOSA data access with an Integer key whose parameter is named iDTIPAIZNOSA rather
''' than after the type, and the lookup FillByIDTIPAIZNOSA follows that spelling, so searching by
''' the type name will miss it.
''' </summary>
Public Interface ITIPIZNOSADataAdapter

#Region "Method Declarations"
    Function Update(ByVal dataSet As DataSet) As Integer

    Function GetRecordCount() As Integer

    Function FillPage(ByVal dataSet As TIPIZNOSADataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer

    Function Fill(ByVal dataSet As DataSet) As Integer

    Function Fill(ByVal dataSet As TIPIZNOSADataSet) As Integer

    Function Fill(ByVal dataSet As TIPIZNOSADataSet, ByVal iDTIPAIZNOSA As Integer) As Integer

    Function FillByIDTIPAIZNOSA(ByVal dataSet As TIPIZNOSADataSet, ByVal iDTIPAIZNOSA As Integer) As Boolean

#End Region

End Interface
