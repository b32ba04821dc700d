''' <summary>
''' Defines paging, counting, filling and updating for OPCINA data; its key iDOPCINE is a String,
''' and the keyed Fill returns an Integer where FillByIDOPCINE returns only a Boolean for the same
''' key.
''' </summary>
Public Interface IOPCINADataAdapter

#Region "Method Declarations"
    Function Update(ByVal dataSet As DataSet) As Integer

    Function GetRecordCount() As Integer

    Function FillPage(ByVal dataSet As OPCINADataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer

    Function Fill(ByVal dataSet As DataSet) As Integer

    Function Fill(ByVal dataSet As OPCINADataSet) As Integer

    Function Fill(ByVal dataSet As OPCINADataSet, ByVal iDOPCINE As String) As Integer

    Function FillByIDOPCINE(ByVal dataSet As OPCINADataSet, ByVal iDOPCINE As String) As Boolean

#End Region

End Interface
