''' <summary>
''' Adapter contract: Update and Fill take any DataSet, and GetFillParameters returns the fill
''' parameters.
''' </summary>
Public Interface IBLAGAJNADataAdapter
    Function Update(ByVal dataSet As DataSet) As Integer

#Region "Standard Methods"

    Function GetFillParameters() As IDataParameter()
    ''' <summary>
    ''' Paging accepts only a BLAGAJNADataSet.
    ''' </summary>
    Function FillPage(ByVal dataSet As BLAGAJNADataSet, _
            ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
    Function Fill(ByVal dataSet As DataSet) As Integer
#End Region

End Interface
