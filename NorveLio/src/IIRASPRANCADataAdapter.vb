''' <summary>
''' Declares data access for IRASPRANCA rows, keyed by a single Int32 IDIRASPRANCA. Most members are
''' filter trios (count, paged fill, full fill) over the columns that refer to other tables: three
''' posting sides, IRA type, cost centre, three accounts and organisational unit. Update accepts any
''' DataSet, while every filtered fill needs an IRASPRANCADataSet.
''' </summary>
Public Interface IIRASPRANCADataAdapter
	Function Update(ByVal dataSet As DataSet) As Integer

#Region "Standard Methods"

       Function GetRecordCount() As Integer
       Function FillPage(ByVal dataSet As IRASPRANCADataSet, _
	        ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
       Function Fill(ByVal dataSet As DataSet) As Integer

       ''' <summary>
       ''' This filter and the two that follow each take an Int32 posting-side id, one for each of
       ''' the three STRANA columns. Pick the method whose name matches the column to filter on.
       ''' </summary>
       Function GetRecordCountBySTRANAPDVIDSTRANA(ByVal sTRANAPDVIDSTRANA As Int32) As Integer
       Function FillPageBySTRANAPDVIDSTRANA(ByVal dataSet As IRASPRANCADataSet, ByVal sTRANAPDVIDSTRANA As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
       Function FillBySTRANAPDVIDSTRANA(ByVal dataSet As IRASPRANCADataSet, ByVal sTRANAPDVIDSTRANA As Int32) As Integer

       Function GetRecordCountBySTRANAPOTRAZIVANJEIDSTRANA(ByVal sTRANAPOTRAZIVANJEIDSTRANA As Int32) As Integer
       Function FillPageBySTRANAPOTRAZIVANJEIDSTRANA(ByVal dataSet As IRASPRANCADataSet, ByVal sTRANAPOTRAZIVANJEIDSTRANA As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
       Function FillBySTRANAPOTRAZIVANJEIDSTRANA(ByVal dataSet As IRASPRANCADataSet, ByVal sTRANAPOTRAZIVANJEIDSTRANA As Int32) As Integer

       Function GetRecordCountBySTRANAPRIHODIDSTRANA(ByVal sTRANAPRIHODIDSTRANA As Int32) As Integer
       Function FillPageBySTRANAPRIHODIDSTRANA(ByVal dataSet As IRASPRANCADataSet, ByVal sTRANAPRIHODIDSTRANA As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
       Function FillBySTRANAPRIHODIDSTRANA(ByVal dataSet As IRASPRANCADataSet, ByVal sTRANAPRIHODIDSTRANA As Int32) As Integer

       ''' <summary>
       ''' The type, cost-centre and organisational-unit filters take Int32 values, as the
       ''' posting-side filters do.
       ''' </summary>
       Function GetRecordCountByIDTIPIRA(ByVal iDTIPIRA As Int32) As Integer
       Function FillPageByIDTIPIRA(ByVal dataSet As IRASPRANCADataSet, ByVal iDTIPIRA As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
       Function FillByIDTIPIRA(ByVal dataSet As IRASPRANCADataSet, ByVal iDTIPIRA As Int32) As Integer

       Function GetRecordCountByIDMJESTOTROSKA(ByVal iDMJESTOTROSKA As Int32) As Integer
       Function FillPageByIDMJESTOTROSKA(ByVal dataSet As IRASPRANCADataSet, ByVal iDMJESTOTROSKA As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
       Function FillByIDMJESTOTROSKA(ByVal dataSet As IRASPRANCADataSet, ByVal iDMJESTOTROSKA As Int32) As Integer

       ''' <summary>
       ''' The three account filters, this one and the two that follow, take String values, unlike
       ''' the Int32 filters above. Callers must pass the account as text, matching the String
       ''' account filter in the GKSTAVKA adapter.
       ''' </summary>
       Function GetRecordCountByIDKONTAPDVIDKONTO(ByVal iDKONTAPDVIDKONTO As String) As Integer
       Function FillPageByIDKONTAPDVIDKONTO(ByVal dataSet As IRASPRANCADataSet, ByVal iDKONTAPDVIDKONTO As String, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
       Function FillByIDKONTAPDVIDKONTO(ByVal dataSet As IRASPRANCADataSet, ByVal iDKONTAPDVIDKONTO As String) As Integer

       Function GetRecordCountByIDKONTAPOTRAZIVANJAIDKONTO(ByVal iDKONTAPOTRAZIVANJAIDKONTO As String) As Integer
       Function FillPageByIDKONTAPOTRAZIVANJAIDKONTO(ByVal dataSet As IRASPRANCADataSet, ByVal iDKONTAPOTRAZIVANJAIDKONTO As String, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
       Function FillByIDKONTAPOTRAZIVANJAIDKONTO(ByVal dataSet As IRASPRANCADataSet, ByVal iDKONTAPOTRAZIVANJAIDKONTO As String) As Integer

       Function GetRecordCountByIDKONTAPRIHODAIDKONTO(ByVal iDKONTAPRIHODAIDKONTO As String) As Integer
       Function FillPageByIDKONTAPRIHODAIDKONTO(ByVal dataSet As IRASPRANCADataSet, ByVal iDKONTAPRIHODAIDKONTO As String, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
       Function FillByIDKONTAPRIHODAIDKONTO(ByVal dataSet As IRASPRANCADataSet, ByVal iDKONTAPRIHODAIDKONTO As String) As Integer

       ''' <summary>
       ''' Each trio's count takes the same filter value as its paged fill, so one value gives both
       ''' the total and the pages.
       ''' </summary>
       Function GetRecordCountByIDORGJED(ByVal iDORGJED As Int32) As Integer
       Function FillPageByIDORGJED(ByVal dataSet As IRASPRANCADataSet, ByVal iDORGJED As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
       Function FillByIDORGJED(ByVal dataSet As IRASPRANCADataSet, ByVal iDORGJED As Int32) As Integer

       Function Fill(ByVal dataSet As IRASPRANCADataSet) As Integer
       ''' <summary>
       ''' The full-key lookup uses only iDIRASPRANCA, so any of the filters above can also be
       ''' combined with a later single-row load.
       ''' </summary>
       Function Fill(ByVal dataSet As IRASPRANCADataSet, _
       ByVal iDIRASPRANCA As Int32) As Integer
       ''' <summary>
       ''' This method takes the same Int32 key as the Fill overload above but returns Boolean
       ''' rather than Integer.
       ''' </summary>
       Function FillByIDIRASPRANCA(ByVal dataSet As IRASPRANCADataSet, _
        ByVal iDIRASPRANCA As Int32) As Boolean
#End Region

#Region "Custom Methods"

#End Region

   End Interface
