''' <summary>
''' Reads and saves ELEMENT rows through an ELEMENTDataSet: every row, a page from a start row, or
''' one integer key, plus a row count and one Update.
''' </summary>
Public Interface IELEMENTDataAdapter

#Region "Method Declarations"
    Function Update(ByVal dataSet As DataSet) As Integer

    Function GetRecordCount() As Integer

    Function FillPage(ByVal dataSet As ELEMENTDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer

    Function Fill(ByVal dataSet As DataSet) As Integer

    Function Fill(ByVal dataSet As ELEMENTDataSet) As Integer

    Function Fill(ByVal dataSet As ELEMENTDataSet, ByVal iDELEMENT As Integer) As Integer

    Function FillByIDELEMENT(ByVal dataSet As ELEMENTDataSet, ByVal iDELEMENT As Integer) As Boolean

#End Region

End Interface
