''' <summary>
''' Declares data access for PROIZVOD records, keyed by an Int32 IDPROIZVOD, with filter trios by
''' product type and by tax. Each trio is a count, a paged fill and a full fill sharing one filter
''' value.
''' </summary>
Public Interface IPROIZVODDataAdapter
    Function Update(ByVal dataSet As DataSet) As Integer

#Region "Standard Methods"

    Function GetRecordCount() As Integer
    Function FillPage(ByVal dataSet As PROIZVODDataSet, _
            ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
    Function Fill(ByVal dataSet As DataSet) As Integer

    ''' <summary>
    ''' The type and tax filters both take Int32, so calling the wrong one compiles and filters on
    ''' the other column.
    ''' </summary>
    Function GetRecordCountByIDTIPPROIZVODA(ByVal iDTIPPROIZVODA As Int32) As Integer
    Function FillPageByIDTIPPROIZVODA(ByVal dataSet As PROIZVODDataSet, ByVal iDTIPPROIZVODA As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
    Function FillByIDTIPPROIZVODA(ByVal dataSet As PROIZVODDataSet, ByVal iDTIPPROIZVODA As Int32) As Integer

    Function GetRecordCountByIDPOREZ(ByVal iDPOREZ As Int32) As Integer
    Function FillPageByIDPOREZ(ByVal dataSet As PROIZVODDataSet, ByVal iDPOREZ As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
    Function FillByIDPOREZ(ByVal dataSet As PROIZVODDataSet, ByVal iDPOREZ As Int32) As Integer

    Function Fill(ByVal dataSet As PROIZVODDataSet) As Integer
    ''' <summary>
    ''' The key overload returns Integer while FillByIDPROIZVOD with identical arguments returns
    ''' Boolean.
    ''' </summary>
    Function Fill(ByVal dataSet As PROIZVODDataSet, _
    ByVal iDPROIZVOD As Int32) As Integer
    Function FillByIDPROIZVOD(ByVal dataSet As PROIZVODDataSet, _
            ByVal iDPROIZVOD As Int32) As Boolean

#End Region

#Region "Custom Methods"

#End Region


End Interface
