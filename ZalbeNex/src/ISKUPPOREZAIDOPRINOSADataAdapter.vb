''' <summary>
''' Declares data access for SKUPPOREZAIDOPRINOSA, keyed by an Integer iDSKUPPOREZAIDOPRINOSA:
''' Update accepts any DataSet, whereas FillPage and the keyed calls require a
''' SKUPPOREZAIDOPRINOSADataSet, and FillByIDSKUPPOREZAIDOPRINOSA answers Boolean where the keyed
''' Fill answers Integer.
''' </summary>
Public Interface ISKUPPOREZAIDOPRINOSADataAdapter

#Region "Method Declarations"
    Function Update(ByVal dataSet As DataSet) As Integer

    Function GetRecordCount() As Integer

    Function FillPage(ByVal dataSet As SKUPPOREZAIDOPRINOSADataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer

    Function Fill(ByVal dataSet As DataSet) As Integer

    Function Fill(ByVal dataSet As SKUPPOREZAIDOPRINOSADataSet) As Integer

    Function Fill(ByVal dataSet As SKUPPOREZAIDOPRINOSADataSet, ByVal iDSKUPPOREZAIDOPRINOSA As Integer) As Integer

    Function FillByIDSKUPPOREZAIDOPRINOSA(ByVal dataSet As SKUPPOREZAIDOPRINOSADataSet, ByVal iDSKUPPOREZAIDOPRINOSA As Integer) As Boolean

#End Region

End Interface
