''' <summary>
''' Adapter contract: Update and Fill take any DataSet, while FillPage needs a PARTNERDataSet plus
''' startRow and maxRows.
''' </summary>
Public Interface IPARTNERDataAdapter
    Function Update(ByVal dataSet As DataSet) As Integer

#Region "Standard Methods"

    Function FillPage(ByVal dataSet As PARTNERDataSet, _
            ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
    Function Fill(ByVal dataSet As DataSet) As Integer
#End Region

End Interface
