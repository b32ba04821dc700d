''' <summary>
''' Declares VALUTE data access; the data set is named VALUTEDataSet while the key and lookup use
''' VALUTA, an Integer iDVALUTA passed to either Fill or the Boolean FillByIDVALUTA.
''' </summary>
Public Interface IVALUTEDataAdapter

#Region "Method Declarations"
    Function Update(ByVal dataSet As DataSet) As Integer

    Function GetRecordCount() As Integer

    Function FillPage(ByVal dataSet As VALUTEDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer

    Function Fill(ByVal dataSet As DataSet) As Integer

    Function Fill(ByVal dataSet As VALUTEDataSet) As Integer

    Function Fill(ByVal dataSet As VALUTEDataSet, ByVal iDVALUTA As Integer) As Integer

    Function FillByIDVALUTA(ByVal dataSet As VALUTEDataSet, ByVal iDVALUTA As Integer) As Boolean

#End Region

End Interface
