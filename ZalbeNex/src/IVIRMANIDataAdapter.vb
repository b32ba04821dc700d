''' <summary>
''' Declares VIRMANI data access: the typed VIRMANIDataSet goes to FillPage and Fill, Update takes
''' any DataSet, and the singular Integer key iDVIRMAN is taken by the keyed Fill and the Boolean
''' FillByIDVIRMAN.
''' </summary>
Public Interface IVIRMANIDataAdapter

#Region "Method Declarations"
    Function Update(ByVal dataSet As DataSet) As Integer

    Function GetRecordCount() As Integer

    Function FillPage(ByVal dataSet As VIRMANIDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer

    Function Fill(ByVal dataSet As DataSet) As Integer

    Function Fill(ByVal dataSet As VIRMANIDataSet) As Integer

    Function Fill(ByVal dataSet As VIRMANIDataSet, ByVal iDVIRMAN As Integer) As Integer

    Function FillByIDVIRMAN(ByVal dataSet As VIRMANIDataSet, ByVal iDVIRMAN As Integer) As Boolean

#End Region

End Interface
