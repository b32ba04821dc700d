''' <summary>
''' Declares the data-access contract for TIPPARTNERA records: an untyped Update, a record count,
''' paged and whole-set fills, and Int32-keyed lookups.
''' </summary>
Public Interface ITIPPARTNERADataAdapter
    Function Update(ByVal dataSet As DataSet) As Integer

#Region "Standard Methods"

    Function GetRecordCount() As Integer
    Function FillPage(ByVal dataSet As TIPPARTNERADataSet, _
            ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
    Function Fill(ByVal dataSet As DataSet) As Integer
    Function Fill(ByVal dataSet As TIPPARTNERADataSet) As Integer
    Function Fill(ByVal dataSet As TIPPARTNERADataSet, _
    ByVal iDTIPPARTNERA As Int32) As Integer
    ''' <summary>
    ''' This method takes the same arguments as the key overload above, yet returns Boolean instead
    ''' of Integer.
    ''' </summary>
    Function FillByIDTIPPARTNERA(ByVal dataSet As TIPPARTNERADataSet, _
            ByVal iDTIPPARTNERA As Int32) As Boolean
#End Region

#Region "Custom Methods"

#End Region

End Interface
