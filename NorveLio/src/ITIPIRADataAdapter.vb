''' <summary>
''' Declares the data-access contract for TIPIRA records: an untyped Update, a record count, paged
''' and whole-set fills, and Int32-keyed lookups.
''' </summary>
Public Interface ITIPIRADataAdapter
    Function Update(ByVal dataSet As DataSet) As Integer

#Region "Standard Methods"

    Function GetRecordCount() As Integer
    Function FillPage(ByVal dataSet As TIPIRADataSet, _
            ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
    Function Fill(ByVal dataSet As DataSet) As Integer
    Function Fill(ByVal dataSet As TIPIRADataSet) As Integer
    ''' <summary>
    ''' The key iDTIPIRA is the value that the IRA and IRASPRANCA adapters also filter on.
    ''' </summary>
    Function Fill(ByVal dataSet As TIPIRADataSet, _
    ByVal iDTIPIRA As Int32) As Integer
    Function FillByIDTIPIRA(ByVal dataSet As TIPIRADataSet, _
            ByVal iDTIPIRA As Int32) As Boolean
#End Region

#Region "Custom Methods"

#End Region

End Interface
