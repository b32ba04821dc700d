''' <summary>
''' Reads and saves BANKE rows through a BANKEDataSet: all rows, a page from a start row, or one
''' integer key, plus a row count and one Update for changed rows.
''' </summary>
Public Interface IBANKEDataAdapter

#Region "Method Declarations"
    Function Update(ByVal dataSet As DataSet) As Integer

    Function GetRecordCount() As Integer

    Function FillPage(ByVal dataSet As BANKEDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer

    Function Fill(ByVal dataSet As DataSet) As Integer

    Function Fill(ByVal dataSet As BANKEDataSet) As Integer

    Function Fill(ByVal dataSet As BANKEDataSet, ByVal iDBANKE As Integer) As Integer

    Function FillByIDBANKE(ByVal dataSet As BANKEDataSet, ByVal iDBANKE As Integer) As Boolean

#End Region

End Interface
