''' <summary>
''' Lays out VRSTADOPRINOS data access with Update, GetRecordCount and FillPage plus three Fill
''' overloads; the Integer iDVRSTADOPRINOS goes to either the keyed Fill, which returns Integer, or
''' FillByIDVRSTADOPRINOS, which returns Boolean.
''' </summary>
Public Interface IVRSTADOPRINOSDataAdapter

#Region "Method Declarations"
    Function Update(ByVal dataSet As DataSet) As Integer

    Function GetRecordCount() As Integer

    Function FillPage(ByVal dataSet As VRSTADOPRINOSDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer

    Function Fill(ByVal dataSet As DataSet) As Integer

    Function Fill(ByVal dataSet As VRSTADOPRINOSDataSet) As Integer

    Function Fill(ByVal dataSet As VRSTADOPRINOSDataSet, ByVal iDVRSTADOPRINOS As Integer) As Integer

    Function FillByIDVRSTADOPRINOS(ByVal dataSet As VRSTADOPRINOSDataSet, ByVal iDVRSTADOPRINOS As Integer) As Boolean

#End Region

End Interface
