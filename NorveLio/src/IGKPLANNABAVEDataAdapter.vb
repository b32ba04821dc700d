''' <summary>
''' Declares data access for GKPLANNABAVE rows, which are keyed by the pair IDGKSTAVKA and
''' IDPLANNABAVE. Each key column also has its own count, paged fill and full fill trio, so callers
''' can load every row for one side of the pair.
''' </summary>
Public Interface IGKPLANNABAVEDataAdapter
	Function Update(ByVal dataSet As DataSet) As Integer

#Region "Standard Methods"

       Function GetRecordCount() As Integer
       Function FillPage(ByVal dataSet As GKPLANNABAVEDataSet, _
	        ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
       Function Fill(ByVal dataSet As DataSet) As Integer

       ''' <summary>
       ''' The count method takes the same filter as its FillPage and Fill companions, so a caller
       ''' can count first and then page with the same value.
       ''' </summary>
       Function GetRecordCountByIDGKSTAVKA(ByVal iDGKSTAVKA As Int32) As Integer
       Function FillPageByIDGKSTAVKA(ByVal dataSet As GKPLANNABAVEDataSet, ByVal iDGKSTAVKA As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
       Function FillByIDGKSTAVKA(ByVal dataSet As GKPLANNABAVEDataSet, ByVal iDGKSTAVKA As Int32) As Integer

       Function GetRecordCountByIDPLANNABAVE(ByVal iDPLANNABAVE As Int32) As Integer
       Function FillPageByIDPLANNABAVE(ByVal dataSet As GKPLANNABAVEDataSet, ByVal iDPLANNABAVE As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
       Function FillByIDPLANNABAVE(ByVal dataSet As GKPLANNABAVEDataSet, ByVal iDPLANNABAVE As Int32) As Integer

       Function Fill(ByVal dataSet As GKPLANNABAVEDataSet) As Integer
       ''' <summary>
       ''' Both key arguments are Int32, so swapping iDGKSTAVKA and iDPLANNABAVE still compiles.
       ''' Keep the order shown here and in FillByIDGKSTAVKAIDPLANNABAVE.
       ''' </summary>
       Function Fill(ByVal dataSet As GKPLANNABAVEDataSet, _
       ByVal iDGKSTAVKA As Int32, _
                       ByVal iDPLANNABAVE As Int32) As Integer
       Function FillByIDGKSTAVKAIDPLANNABAVE(ByVal dataSet As GKPLANNABAVEDataSet, _
               ByVal iDGKSTAVKA As Int32, _
                       ByVal iDPLANNABAVE As Int32) As Boolean
#End Region

#Region "Custom Methods"

#End Region

   End Interface
