''' <summary>
''' Declares VRSTAELEMENT data access; its key is iDVRSTAELEMENTA, an Integer, accepted by the keyed
''' Fill overload and by FillByIDVRSTAELEMENTA, which returns Boolean rather than Integer, alongside
''' Update, GetRecordCount and FillPage.
''' </summary>
Public Interface IVRSTAELEMENTDataAdapter

#Region "Method Declarations"
    Function Update(ByVal dataSet As DataSet) As Integer

    Function GetRecordCount() As Integer

    Function FillPage(ByVal dataSet As VRSTAELEMENTDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer

    Function Fill(ByVal dataSet As DataSet) As Integer

    Function Fill(ByVal dataSet As VRSTAELEMENTDataSet) As Integer

    Function Fill(ByVal dataSet As VRSTAELEMENTDataSet, ByVal iDVRSTAELEMENTA As Integer) As Integer

    Function FillByIDVRSTAELEMENTA(ByVal dataSet As VRSTAELEMENTDataSet, ByVal iDVRSTAELEMENTA As Integer) As Boolean

#End Region

End Interface
