''' <summary>
''' Offers only untyped Fill and Update of a DataSet.
''' </summary>
Public Interface IDRUGIDOHODAKODBITAKDataAdapter

#Region "Method Declarations"
    Function Fill(ByVal dataSet As DataSet) As Integer

    Function Update(ByVal dataSet As DataSet) As Integer

#End Region

End Interface
