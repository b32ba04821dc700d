''' <summary>
''' Declares the data-access contract for AKTIVNEGODINE records: an untyped Update, a record count,
''' paged and whole-set Fill overloads, and lookups by a single key.
''' </summary>
Public Interface IAKTIVNEGODINEDataAdapter
    Function Update(ByVal dataSet As DataSet) As Integer

#Region "Standard Methods"

    Function GetRecordCount() As Integer
    Function FillPage(ByVal dataSet As AKTIVNEGODINEDataSet, _
      ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
    Function Fill(ByVal dataSet As DataSet) As Integer
    Function Fill(ByVal dataSet As AKTIVNEGODINEDataSet) As Integer
    ''' <summary>
    ''' The key here is a String rather than Int32, so callers pass aKTIVNAGODINA as text to this
    ''' overload and to FillByAKTIVNAGODINA.
    ''' </summary>
    Function Fill(ByVal dataSet As AKTIVNEGODINEDataSet, _
    ByVal aKTIVNAGODINA As String) As Integer
    Function FillByAKTIVNAGODINA(ByVal dataSet As AKTIVNEGODINEDataSet, _
     ByVal aKTIVNAGODINA As String) As Boolean
#End Region

#Region "Custom Methods"

#End Region

End Interface
