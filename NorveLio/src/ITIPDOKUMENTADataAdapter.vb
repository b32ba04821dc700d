''' <summary>
''' Declares the data-access contract for TIPDOKUMENTA records: an untyped Update, a record count,
''' paged and whole-set fills, and Int32-keyed lookups.
''' </summary>
Public Interface ITIPDOKUMENTADataAdapter
    Function Update(ByVal dataSet As DataSet) As Integer

#Region "Standard Methods"

    Function GetRecordCount() As Integer
    Function FillPage(ByVal dataSet As TIPDOKUMENTADataSet, _
            ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
    Function Fill(ByVal dataSet As DataSet) As Integer
    Function Fill(ByVal dataSet As TIPDOKUMENTADataSet) As Integer
    Function Fill(ByVal dataSet As TIPDOKUMENTADataSet, _
    ByVal iDTIPDOKUMENTA As Int32) As Integer
    ''' <summary>
    ''' This method takes the same Int32 key as the Fill overload above but returns Boolean rather
    ''' than Integer.
    ''' </summary>
    Function FillByIDTIPDOKUMENTA(ByVal dataSet As TIPDOKUMENTADataSet, _
            ByVal iDTIPDOKUMENTA As Int32) As Boolean
#End Region

#Region "Custom Methods"

#End Region

End Interface
