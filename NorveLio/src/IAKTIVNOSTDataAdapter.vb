''' <summary>
''' Declares the data-access contract for AKTIVNOST records: an untyped Update, a record count,
''' paged and whole-set Fill overloads, and lookups by the Int32 key.
''' </summary>
Public Interface IAKTIVNOSTDataAdapter
    Function Update(ByVal dataSet As DataSet) As Integer

#Region "Standard Methods"

    Function GetRecordCount() As Integer
    Function FillPage(ByVal dataSet As AKTIVNOSTDataSet, _
      ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
    Function Fill(ByVal dataSet As DataSet) As Integer
    Function Fill(ByVal dataSet As AKTIVNOSTDataSet) As Integer
    ''' <summary>
    ''' This overload and FillByIDAKTIVNOST take the same arguments but return Integer and Boolean
    ''' respectively.
    ''' </summary>
    Function Fill(ByVal dataSet As AKTIVNOSTDataSet, _
    ByVal iDAKTIVNOST As Int32) As Integer
    Function FillByIDAKTIVNOST(ByVal dataSet As AKTIVNOSTDataSet, _
     ByVal iDAKTIVNOST As Int32) As Boolean
#End Region

#Region "Custom Methods"

#End Region

End Interface
