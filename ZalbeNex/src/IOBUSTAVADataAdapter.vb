''' <summary>
''' Reads and saves OBUSTAVA rows through an OBUSTAVADataSet: every row, a page from a start row, or
''' one integer key, together with a row count and one Update.
''' </summary>
Public Interface IOBUSTAVADataAdapter

#Region "Method Declarations"
    Function Update(ByVal dataSet As DataSet) As Integer

    Function GetRecordCount() As Integer

    Function FillPage(ByVal dataSet As OBUSTAVADataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer

    Function Fill(ByVal dataSet As DataSet) As Integer

    Function Fill(ByVal dataSet As OBUSTAVADataSet) As Integer

    Function Fill(ByVal dataSet As OBUSTAVADataSet, ByVal iDOBUSTAVA As Integer) As Integer

    Function FillByIDOBUSTAVA(ByVal dataSet As OBUSTAVADataSet, ByVal iDOBUSTAVA As Integer) As Boolean

#End Region

End Interface
