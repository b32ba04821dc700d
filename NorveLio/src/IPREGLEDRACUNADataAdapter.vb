''' <summary>
''' Declares read access to RACUN data with no Update, so rows filled through it are saved through
''' another adapter. Fills target a RACUNDataSet or a plain DataSet, and a settable Filter string is
''' exposed alongside them.
''' </summary>
Public Interface IPREGLEDRACUNADataAdapter

    Function FillPage(ByVal dataSet As RACUNDataSet, _
            ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
    Function Fill(ByVal dataSet As RACUNDataSet) As Integer

    Function FillPage(ByVal dataSet As DataSet, _
            ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
    Function Fill(ByVal dataSet As DataSet) As Integer

    ''' <summary>
    ''' The only count here takes a number range and a year, oDBROJA and dOBROJA as Integer and
    ''' zakojugodinu as a String. The range-filtered FillPage and Fill take the same three values.
    ''' </summary>
    Function GetRecordCount(ByVal oDBROJA As Integer, _
            ByVal dOBROJA As Integer, ByVal zakojugodinu As String) As Integer

    ''' <summary>
    ''' The range and year come before the paging pair, so passing a bare startRow and maxRows
    ''' resolves to the unfiltered overload instead.
    ''' </summary>
    Function FillPage(ByVal dataSet As RACUNDataSet, _
            ByVal oDBROJA As Integer, ByVal dOBROJA As Integer, _
            ByVal zakojugodinu As String, _
            ByVal startRow As Integer, ByVal maxRows As Integer) As Integer

    Function Fill(ByVal dataSet As RACUNDataSet, _
            ByVal oDBROJA As Integer, ByVal dOBROJA As Integer, _
            ByVal zakojugodinu As String) As Integer

    Property Filter() As String

End Interface
