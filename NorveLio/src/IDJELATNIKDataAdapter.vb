''' <summary>
''' Declares the data-access contract for DJELATNIK records: an untyped Update, a record count,
''' paged and whole-set Fill overloads, and Int32-keyed lookups.
''' </summary>
Public Interface IDJELATNIKDataAdapter
	Function Update(ByVal dataSet As DataSet) As Integer

#Region "Standard Methods"

       Function GetRecordCount() As Integer
       ''' <summary>
       ''' The page is given by startRow and maxRows, and GetRecordCount likewise takes no filter.
       ''' </summary>
       Function FillPage(ByVal dataSet As DJELATNIKDataSet, _
	        ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
       Function Fill(ByVal dataSet As DataSet) As Integer
       Function Fill(ByVal dataSet As DJELATNIKDataSet) As Integer
       Function Fill(ByVal dataSet As DJELATNIKDataSet, _
       ByVal iDDJELATNIK As Int32) As Integer
       Function FillByIDDJELATNIK(ByVal dataSet As DJELATNIKDataSet, _
        ByVal iDDJELATNIK As Int32) As Boolean
#End Region

#Region "Custom Methods"

#End Region

   End Interface
