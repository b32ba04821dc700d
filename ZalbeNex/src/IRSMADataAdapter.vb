''' <summary>
''' Declares what an adapter for RSMADataSet must offer: whole, paged or keyed fills by the String
''' IDENTIFIKATOROBRASCA, a Boolean lookup by that key, a record count, and Update to write changes
''' back.
''' </summary>
Public Interface IRSMADataAdapter

#Region "Method Declarations"
    Function Update(ByVal dataSet As DataSet) As Integer

    Function GetRecordCount() As Integer

    Function FillPage(ByVal dataSet As RSMADataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer

    Function Fill(ByVal dataSet As DataSet) As Integer

    Function Fill(ByVal dataSet As RSMADataSet) As Integer

    Function Fill(ByVal dataSet As RSMADataSet, ByVal iDENTIFIKATOROBRASCA As String) As Integer

    Function FillByIDENTIFIKATOROBRASCA(ByVal dataSet As RSMADataSet, ByVal iDENTIFIKATOROBRASCA As String) As Boolean

#End Region

End Interface
