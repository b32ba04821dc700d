''' <summary>
''' Declares data access for RACUN records, whose full key pairs an Int32 IDRACUN with a String
''' RACUNGODINA. Filter trios (count, paged fill, full fill) cover IDRACUN alone, IRASPRANCA and the
''' partner column. The adapters named PREGLEDRACUNA and PREGLEDSVIHRACUNA fill the same
''' RACUNDataSet but declare no Update.
''' </summary>
Public Interface IRACUNDataAdapter
    Function Update(ByVal dataSet As DataSet) As Integer

#Region "Standard Methods"

    Function GetRecordCount() As Integer
    Function FillPage(ByVal dataSet As RACUNDataSet, _
            ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
    Function Fill(ByVal dataSet As DataSet) As Integer

    ''' <summary>
    ''' This filter omits the year, so unlike the full-key overloads it is not restricted to one
    ''' RACUNGODINA.
    ''' </summary>
    Function GetRecordCountByIDRACUN(ByVal iDRACUN As Int32) As Integer
    Function FillPageByIDRACUN(ByVal dataSet As RACUNDataSet, ByVal iDRACUN As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
    Function FillByIDRACUN(ByVal dataSet As RACUNDataSet, ByVal iDRACUN As Int32) As Integer

    Function GetRecordCountByIDIRASPRANCA(ByVal iDIRASPRANCA As Int32) As Integer
    Function FillPageByIDIRASPRANCA(ByVal dataSet As RACUNDataSet, ByVal iDIRASPRANCA As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
    Function FillByIDIRASPRANCA(ByVal dataSet As RACUNDataSet, ByVal iDIRASPRANCA As Int32) As Integer

    ''' <summary>
    ''' The partner filter takes an Int32 id, as the IRASPRANCA filter above does.
    ''' </summary>
    Function GetRecordCountByPARTNERRACUNIDPARTNER(ByVal pARTNERRACUNIDPARTNER As Int32) As Integer
    Function FillPageByPARTNERRACUNIDPARTNER(ByVal dataSet As RACUNDataSet, ByVal pARTNERRACUNIDPARTNER As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
    Function FillByPARTNERRACUNIDPARTNER(ByVal dataSet As RACUNDataSet, ByVal pARTNERRACUNIDPARTNER As Int32) As Integer

    Function Fill(ByVal dataSet As RACUNDataSet) As Integer
    ''' <summary>
    ''' The year is a String placed after iDRACUN, so the full-key overloads need both values, for
    ''' example an Int32 number followed by the year as text.
    ''' </summary>
    Function Fill(ByVal dataSet As RACUNDataSet, _
    ByVal iDRACUN As Int32, _
                    ByVal rACUNGODINA As String) As Integer
    Function FillByIDRACUNRACUNGODINA(ByVal dataSet As RACUNDataSet, _
            ByVal iDRACUN As Int32, _
                    ByVal rACUNGODINA As String) As Boolean
#End Region

#Region "Custom Methods"

#End Region

End Interface
