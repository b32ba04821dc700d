''' <summary>
''' Declares data access for GKSTAVKA rows, each keyed by a single Int32 IDGKSTAVKA. Most of the
''' contract is filter trios: for each filter a count, a paged fill that adds startRow and maxRows
''' after the filter values, and an unpaged fill. The filters include partner, cost centre, account,
''' organisational unit, document, document number, item number and year, alone or combined. Update
''' accepts any DataSet, while the filtered fills require a GKSTAVKADataSet.
''' </summary>
Public Interface IGKSTAVKADataAdapter
	Function Update(ByVal dataSet As DataSet) As Integer

#Region "Standard Methods"

       Function GetRecordCount() As Integer
       Function FillPage(ByVal dataSet As GKSTAVKADataSet, _
	        ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
       Function Fill(ByVal dataSet As DataSet) As Integer

       ''' <summary>
       ''' Every filter trio below keeps this shape. The count takes only the filter values,
       ''' FillPage puts the dataset first and the paging pair last, and Fill drops the paging pair.
       ''' </summary>
       Function GetRecordCountByIDPARTNER(ByVal iDPARTNER As Int32) As Integer
       Function FillPageByIDPARTNER(ByVal dataSet As GKSTAVKADataSet, ByVal iDPARTNER As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
       Function FillByIDPARTNER(ByVal dataSet As GKSTAVKADataSet, ByVal iDPARTNER As Int32) As Integer

       Function GetRecordCountByIDMJESTOTROSKA(ByVal iDMJESTOTROSKA As Int32) As Integer
       Function FillPageByIDMJESTOTROSKA(ByVal dataSet As GKSTAVKADataSet, ByVal iDMJESTOTROSKA As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
       Function FillByIDMJESTOTROSKA(ByVal dataSet As GKSTAVKADataSet, ByVal iDMJESTOTROSKA As Int32) As Integer

       ''' <summary>
       ''' The account filter is a String, unlike the Int32 partner, cost-centre and unit filters
       ''' around it.
       ''' </summary>
       Function GetRecordCountByIDKONTO(ByVal iDKONTO As String) As Integer
       Function FillPageByIDKONTO(ByVal dataSet As GKSTAVKADataSet, ByVal iDKONTO As String, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
       Function FillByIDKONTO(ByVal dataSet As GKSTAVKADataSet, ByVal iDKONTO As String) As Integer

       Function GetRecordCountByIDORGJED(ByVal iDORGJED As Int32) As Integer
       Function FillPageByIDORGJED(ByVal dataSet As GKSTAVKADataSet, ByVal iDORGJED As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
       Function FillByIDORGJED(ByVal dataSet As GKSTAVKADataSet, ByVal iDORGJED As Int32) As Integer

       ''' <summary>
       ''' iDDOKUMENT and bROJDOKUMENTA are both Int32, so passing them in the wrong order compiles
       ''' but filters on different values. The same holds for the year-qualified variants below.
       ''' </summary>
       Function GetRecordCountByIDDOKUMENTBROJDOKUMENTA(ByVal iDDOKUMENT As Int32, ByVal bROJDOKUMENTA As Int32) As Integer
       Function FillPageByIDDOKUMENTBROJDOKUMENTA(ByVal dataSet As GKSTAVKADataSet, ByVal iDDOKUMENT As Int32, ByVal bROJDOKUMENTA As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
       Function FillByIDDOKUMENTBROJDOKUMENTA(ByVal dataSet As GKSTAVKADataSet, ByVal iDDOKUMENT As Int32, ByVal bROJDOKUMENTA As Int32) As Integer

       ''' <summary>
       ''' This filter uses only iDDOKUMENT, so it takes no document number, unlike the combined
       ''' filter above it.
       ''' </summary>
       Function GetRecordCountByIDDOKUMENT(ByVal iDDOKUMENT As Int32) As Integer
       Function FillPageByIDDOKUMENT(ByVal dataSet As GKSTAVKADataSet, ByVal iDDOKUMENT As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
       Function FillByIDDOKUMENT(ByVal dataSet As GKSTAVKADataSet, ByVal iDDOKUMENT As Int32) As Integer

       Function GetRecordCountByBROJSTAVKE(ByVal bROJSTAVKE As Int32) As Integer
       Function FillPageByBROJSTAVKE(ByVal dataSet As GKSTAVKADataSet, ByVal bROJSTAVKE As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
       Function FillByBROJSTAVKE(ByVal dataSet As GKSTAVKADataSet, ByVal bROJSTAVKE As Int32) As Integer

       ''' <summary>
       ''' gODINA is a String and comes first, ahead of the two Int32 document arguments.
       ''' </summary>
       Function GetRecordCountByGODINAIDDOKUMENTBROJDOKUMENTA(ByVal gODINA As String, ByVal iDDOKUMENT As Int32, ByVal bROJDOKUMENTA As Int32) As Integer
       Function FillPageByGODINAIDDOKUMENTBROJDOKUMENTA(ByVal dataSet As GKSTAVKADataSet, ByVal gODINA As String, ByVal iDDOKUMENT As Int32, ByVal bROJDOKUMENTA As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
       Function FillByGODINAIDDOKUMENTBROJDOKUMENTA(ByVal dataSet As GKSTAVKADataSet, ByVal gODINA As String, ByVal iDDOKUMENT As Int32, ByVal bROJDOKUMENTA As Int32) As Integer

       Function GetRecordCountByGODINAIDDOKUMENT(ByVal gODINA As String, ByVal iDDOKUMENT As Int32) As Integer
       Function FillPageByGODINAIDDOKUMENT(ByVal dataSet As GKSTAVKADataSet, ByVal gODINA As String, ByVal iDDOKUMENT As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
       Function FillByGODINAIDDOKUMENT(ByVal dataSet As GKSTAVKADataSet, ByVal gODINA As String, ByVal iDDOKUMENT As Int32) As Integer

       ''' <summary>
       ''' The year filter alone takes gODINA as a String, so callers pass the year as text.
       ''' </summary>
       Function GetRecordCountByGODINA(ByVal gODINA As String) As Integer
       Function FillPageByGODINA(ByVal dataSet As GKSTAVKADataSet, ByVal gODINA As String, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
       Function FillByGODINA(ByVal dataSet As GKSTAVKADataSet, ByVal gODINA As String) As Integer

       Function Fill(ByVal dataSet As GKSTAVKADataSet) As Integer
       ''' <summary>
       ''' The full-key lookup uses the one Int32 IDGKSTAVKA, not any of the filter columns above.
       ''' </summary>
       Function Fill(ByVal dataSet As GKSTAVKADataSet, _
       ByVal iDGKSTAVKA As Int32) As Integer
       ''' <summary>
       ''' FillByIDGKSTAVKA takes the same arguments as the overload above but returns Boolean, not
       ''' Integer.
       ''' </summary>
       Function FillByIDGKSTAVKA(ByVal dataSet As GKSTAVKADataSet, _
        ByVal iDGKSTAVKA As Int32) As Boolean
#End Region

#Region "Custom Methods"

#End Region

   End Interface
