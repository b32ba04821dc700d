''' <summary>
''' Declares the data-access contract for TIPPROIZVODA records: an untyped Update, a record count,
''' paged and whole-set fills, and Int32-keyed lookups.
''' </summary>
Public Interface ITIPPROIZVODADataAdapter
    Function Update(ByVal dataSet As DataSet) As Integer

#Region "Standard Methods"

    Function GetRecordCount() As Integer
    Function FillPage(ByVal dataSet As TIPPROIZVODADataSet, _
            ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
    Function Fill(ByVal dataSet As DataSet) As Integer
    Function Fill(ByVal dataSet As TIPPROIZVODADataSet) As Integer
    ''' <summary>
    ''' iDTIPPROIZVODA is the same Int32 value the PROIZVOD adapter accepts in its product-type
    ''' filter.
    ''' </summary>
    Function Fill(ByVal dataSet As TIPPROIZVODADataSet, _
    ByVal iDTIPPROIZVODA As Int32) As Integer
    Function FillByIDTIPPROIZVODA(ByVal dataSet As TIPPROIZVODADataSet, _
            ByVal iDTIPPROIZVODA As Int32) As Boolean
#End Region

#Region "Custom Methods"

#End Region

End Interface
