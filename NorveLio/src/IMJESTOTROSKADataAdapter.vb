''' <summary>
''' Declares the data-access contract for MJESTOTROSKA records: an untyped Update, a record count,
''' paged and whole-set fills, and Int32-keyed lookups.
''' </summary>
Public Interface IMJESTOTROSKADataAdapter
	Function Update(ByVal dataSet As DataSet) As Integer

#Region "Standard Methods"

       Function GetRecordCount() As Integer
       Function FillPage(ByVal dataSet As MJESTOTROSKADataSet, _
	        ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
       Function Fill(ByVal dataSet As DataSet) As Integer
       Function Fill(ByVal dataSet As MJESTOTROSKADataSet) As Integer
       Function Fill(ByVal dataSet As MJESTOTROSKADataSet, _
       ByVal iDMJESTOTROSKA As Int32) As Integer
       ''' <summary>
       ''' This method takes the same arguments as the key overload above it but returns Boolean
       ''' rather than Integer.
       ''' </summary>
       Function FillByIDMJESTOTROSKA(ByVal dataSet As MJESTOTROSKADataSet, _
        ByVal iDMJESTOTROSKA As Int32) As Boolean
#End Region

#Region "Custom Methods"

#End Region

   End Interface
