''' <summary>
''' Declares the data-access contract for PLANNABAVE records: an untyped Update, a record count,
''' paged and whole-set fills, and Int32-keyed lookups.
''' </summary>
Public Interface IPLANNABAVEDataAdapter
    Function Update(ByVal dataSet As DataSet) As Integer

#Region "Standard Methods"

    Function GetRecordCount() As Integer
    ''' <summary>
    ''' The paging pair follows the dataset, matching the filtered paging methods in the other
    ''' adapters.
    ''' </summary>
    Function FillPage(ByVal dataSet As PLANNABAVEDataSet, _
            ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
    Function Fill(ByVal dataSet As DataSet) As Integer
    Function Fill(ByVal dataSet As PLANNABAVEDataSet) As Integer
    Function Fill(ByVal dataSet As PLANNABAVEDataSet, _
    ByVal iDPLANNABAVE As Int32) As Integer
    Function FillByIDPLANNABAVE(ByVal dataSet As PLANNABAVEDataSet, _
            ByVal iDPLANNABAVE As Int32) As Boolean
#End Region

#Region "Custom Methods"

#End Region

End Interface
