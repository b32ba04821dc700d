''' <summary>
''' Declares the data-access contract for ORGJED records: an untyped Update, a record count, paged
''' and whole-set fills, and Int32-keyed lookups.
''' </summary>
Public Interface IORGJEDDataAdapter
    Function Update(ByVal dataSet As DataSet) As Integer

#Region "Standard Methods"

    Function GetRecordCount() As Integer
    Function FillPage(ByVal dataSet As ORGJEDDataSet, _
            ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
    ''' <summary>
    ''' A DataSet-typed argument selects this overload, while an ORGJEDDataSet-typed argument
    ''' selects the typed one below.
    ''' </summary>
    Function Fill(ByVal dataSet As DataSet) As Integer
    Function Fill(ByVal dataSet As ORGJEDDataSet) As Integer
    Function Fill(ByVal dataSet As ORGJEDDataSet, _
    ByVal iDORGJED As Int32) As Integer
    Function FillByIDORGJED(ByVal dataSet As ORGJEDDataSet, _
            ByVal iDORGJED As Int32) As Boolean
#End Region

#Region "Custom Methods"

#End Region

End Interface
