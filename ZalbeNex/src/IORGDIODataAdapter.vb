''' <summary>
''' Specifies ORGDIO data access: Update takes a plain DataSet while FillPage and most Fill
''' overloads need an ORGDIODataSet, and a lookup by the Integer iDORGDIO comes with either an
''' Integer or a Boolean result.
''' </summary>
Public Interface IORGDIODataAdapter

#Region "Method Declarations"
    Function Update(ByVal dataSet As DataSet) As Integer

    Function GetRecordCount() As Integer

    Function FillPage(ByVal dataSet As ORGDIODataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer

    Function Fill(ByVal dataSet As DataSet) As Integer

    Function Fill(ByVal dataSet As ORGDIODataSet) As Integer

    Function Fill(ByVal dataSet As ORGDIODataSet, ByVal iDORGDIO As Integer) As Integer

    Function FillByIDORGDIO(ByVal dataSet As ORGDIODataSet, ByVal iDORGDIO As Integer) As Boolean

#End Region

End Interface
