''' <summary>
''' Declares the data-access contract for POREZ records: an untyped Update, a record count, paged
''' and whole-set fills, and Int32-keyed lookups.
''' </summary>
Public Interface IPOREZDataAdapter
    Function Update(ByVal dataSet As DataSet) As Integer

#Region "Standard Methods"

    Function GetRecordCount() As Integer
    Function FillPage(ByVal dataSet As POREZDataSet, _
            ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
    Function Fill(ByVal dataSet As DataSet) As Integer
    Function Fill(ByVal dataSet As POREZDataSet) As Integer
    Function Fill(ByVal dataSet As POREZDataSet, _
    ByVal iDPOREZ As Int32) As Integer
    ''' <summary>
    ''' The arguments match the Fill key overload above, but this method returns Boolean.
    ''' </summary>
    Function FillByIDPOREZ(ByVal dataSet As POREZDataSet, _
            ByVal iDPOREZ As Int32) As Boolean
#End Region

#Region "Custom Methods"

#End Region

End Interface
