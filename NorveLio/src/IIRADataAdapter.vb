''' <summary>
''' Declares data access for IRA rows, whose full key combines an Int32 IDIRA, a String IRAGODINA
''' and an Int32 IDDOKUMENT. There are filter trios (count, paged fill, full fill) on parts of that
''' key and on partner and type. Every paged variant places startRow and maxRows after the filter
''' values.
''' </summary>
Public Interface IIRADataAdapter
	Function Update(ByVal dataSet As DataSet) As Integer

#Region "Standard Methods"

       Function GetRecordCount() As Integer
       Function FillPage(ByVal dataSet As IRADataSet, _
	        ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
       Function Fill(ByVal dataSet As DataSet) As Integer

       ''' <summary>
       ''' iDIRA comes first as Int32 and iRAGODINA second as a String, so the two cannot be swapped
       ''' without a compile error.
       ''' </summary>
       Function GetRecordCountByIDIRAIRAGODINA(ByVal iDIRA As Int32, ByVal iRAGODINA As String) As Integer
       Function FillPageByIDIRAIRAGODINA(ByVal dataSet As IRADataSet, ByVal iDIRA As Int32, ByVal iRAGODINA As String, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
       Function FillByIDIRAIRAGODINA(ByVal dataSet As IRADataSet, ByVal iDIRA As Int32, ByVal iRAGODINA As String) As Integer

       ''' <summary>
       ''' Filtering by iDIRA alone, without the year, may return rows from more than one year when
       ''' IDIRA repeats across years.
       ''' </summary>
       Function GetRecordCountByIDIRA(ByVal iDIRA As Int32) As Integer
       Function FillPageByIDIRA(ByVal dataSet As IRADataSet, ByVal iDIRA As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
       Function FillByIDIRA(ByVal dataSet As IRADataSet, ByVal iDIRA As Int32) As Integer

       Function GetRecordCountByIDPARTNER(ByVal iDPARTNER As Int32) As Integer
       Function FillPageByIDPARTNER(ByVal dataSet As IRADataSet, ByVal iDPARTNER As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
       Function FillByIDPARTNER(ByVal dataSet As IRADataSet, ByVal iDPARTNER As Int32) As Integer

       Function GetRecordCountByIDTIPIRA(ByVal iDTIPIRA As Int32) As Integer
       Function FillPageByIDTIPIRA(ByVal dataSet As IRADataSet, ByVal iDTIPIRA As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
       Function FillByIDTIPIRA(ByVal dataSet As IRADataSet, ByVal iDTIPIRA As Int32) As Integer

       ''' <summary>
       ''' The year is passed as a String, so the caller has to supply it as text.
       ''' </summary>
       Function GetRecordCountByIRAGODINA(ByVal iRAGODINA As String) As Integer
       Function FillPageByIRAGODINA(ByVal dataSet As IRADataSet, ByVal iRAGODINA As String, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
       Function FillByIRAGODINA(ByVal dataSet As IRADataSet, ByVal iRAGODINA As String) As Integer

       Function GetRecordCountByIDDOKUMENT(ByVal iDDOKUMENT As Int32) As Integer
       Function FillPageByIDDOKUMENT(ByVal dataSet As IRADataSet, ByVal iDDOKUMENT As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
       Function FillByIDDOKUMENT(ByVal dataSet As IRADataSet, ByVal iDDOKUMENT As Int32) As Integer

       Function Fill(ByVal dataSet As IRADataSet) As Integer
       ''' <summary>
       ''' iDIRA and iDDOKUMENT are both Int32 with the String year between them, so swapping the
       ''' two integers compiles silently. Keep the order the parameter names give.
       ''' </summary>
       Function Fill(ByVal dataSet As IRADataSet, _
       ByVal iDIRA As Int32, _
                       ByVal iRAGODINA As String, _
                       ByVal iDDOKUMENT As Int32) As Integer
       Function FillByIDIRAIRAGODINAIDDOKUMENT(ByVal dataSet As IRADataSet, _
               ByVal iDIRA As Int32, _
                       ByVal iRAGODINA As String, _
                       ByVal iDDOKUMENT As Int32) As Boolean
#End Region

#Region "Custom Methods"

#End Region

   End Interface
