''' <summary>
''' Reads and saves BRACNOSTANJE rows through a BRACNOSTANJEDataSet: all rows, a page from a start
''' row, or one integer key, alongside a row count and a single Update.
''' </summary>
Public Interface IBRACNOSTANJEDataAdapter

#Region "Method Declarations"
    Function Update(ByVal dataSet As DataSet) As Integer

    Function GetRecordCount() As Integer

    Function FillPage(ByVal dataSet As BRACNOSTANJEDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer

    Function Fill(ByVal dataSet As DataSet) As Integer

    Function Fill(ByVal dataSet As BRACNOSTANJEDataSet) As Integer

    Function Fill(ByVal dataSet As BRACNOSTANJEDataSet, ByVal iDBRACNOSTANJE As Integer) As Integer

    Function FillByIDBRACNOSTANJE(ByVal dataSet As BRACNOSTANJEDataSet, ByVal iDBRACNOSTANJE As Integer) As Boolean

#End Region

End Interface
