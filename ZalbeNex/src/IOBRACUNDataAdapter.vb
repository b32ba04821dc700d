''' <summary>
''' Declares the fill and update contract for OBRACUN, keyed by a String iDOBRACUN rather than a
''' number, so the keyed Fill and FillByIDOBRACUN receive whatever String a caller passes, Nothing
''' included.
''' </summary>
Public Interface IOBRACUNDataAdapter

#Region "Method Declarations"
    Function Update(ByVal dataSet As DataSet) As Integer

    Function GetRecordCount() As Integer

    Function FillPage(ByVal dataSet As OBRACUNDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer

    Function Fill(ByVal dataSet As DataSet) As Integer

    Function Fill(ByVal dataSet As OBRACUNDataSet) As Integer

    Function Fill(ByVal dataSet As OBRACUNDataSet, ByVal iDOBRACUN As String) As Integer

    Function FillByIDOBRACUN(ByVal dataSet As OBRACUNDataSet, ByVal iDOBRACUN As String) As Boolean

#End Region

End Interface
