''' <summary>
''' Covers POREZ data access with the usual Update, GetRecordCount, FillPage and Integer-keyed
''' fills, adding a read-write DatumObracuna DateTime property, the only value this interface lets a
''' caller set on the adapter itself.
''' </summary>
Public Interface IPOREZDataAdapter

#Region "Method Declarations"
    Function Update(ByVal dataSet As DataSet) As Integer

    Function GetRecordCount() As Integer

    Function FillPage(ByVal dataSet As POREZDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer

    Function Fill(ByVal dataSet As DataSet) As Integer

    Function Fill(ByVal dataSet As POREZDataSet) As Integer

    Function Fill(ByVal dataSet As POREZDataSet, ByVal iDPOREZ As Integer) As Integer

    Function FillByIDPOREZ(ByVal dataSet As POREZDataSet, ByVal iDPOREZ As Integer) As Boolean

    Property DatumObracuna() As DateTime

#End Region

End Interface
