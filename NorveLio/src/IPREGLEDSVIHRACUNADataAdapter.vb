''' <summary>
''' Declares read-only access to RACUN data, with an unfiltered count, paged and whole fills for
''' typed or plain datasets, and a settable Filter string.
''' </summary>
Public Interface IPREGLEDSVIHRACUNADataAdapter
       Function GetRecordCount() As Integer

       Function FillPage(ByVal dataSet As RACUNDataSet, _
               ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
       Function Fill(ByVal dataSet As RACUNDataSet) As Integer

       Function FillPage(ByVal dataSet As DataSet, _
               ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
       Function Fill(ByVal dataSet As DataSet) As Integer

       Property Filter() As String
   End Interface
