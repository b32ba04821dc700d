''' <summary>
''' Declares the data-access contract for BLGVRSTEDOK records: an untyped Update, a record count,
''' paged and whole-set Fill overloads, and Int32-keyed lookups.
''' </summary>
Public Interface IBLGVRSTEDOKDataAdapter
    Function Update(ByVal dataSet As DataSet) As Integer

#Region "Standard Methods"

    Function GetRecordCount() As Integer
    Function FillPage(ByVal dataSet As BLGVRSTEDOKDataSet, _
      ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
    ''' <summary>
    ''' VB chooses between this and the typed overload by the argument's declared type, so a
    ''' BLGVRSTEDOKDataSet held in a DataSet variable reaches this one.
    ''' </summary>
    Function Fill(ByVal dataSet As DataSet) As Integer
    Function Fill(ByVal dataSet As BLGVRSTEDOKDataSet) As Integer
    Function Fill(ByVal dataSet As BLGVRSTEDOKDataSet, _
    ByVal iDBLGVRSTEDOK As Int32) As Integer
    Function FillByIDBLGVRSTEDOK(ByVal dataSet As BLGVRSTEDOKDataSet, _
     ByVal iDBLGVRSTEDOK As Int32) As Boolean
#End Region

#Region "Custom Methods"

#End Region

End Interface
