''' <summary>
''' Lays out OSOBNIODBITAK data access through an OSOBNIODBITAKDataSet, with paging by startRow and
''' maxRows, an Integer from GetRecordCount, and two Integer-keyed lookups that differ only in
''' returning Integer or Boolean.
''' </summary>
Public Interface IOSOBNIODBITAKDataAdapter

#Region "Method Declarations"
    Function Update(ByVal dataSet As DataSet) As Integer

    Function GetRecordCount() As Integer

    Function FillPage(ByVal dataSet As OSOBNIODBITAKDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer

    Function Fill(ByVal dataSet As DataSet) As Integer

    Function Fill(ByVal dataSet As OSOBNIODBITAKDataSet) As Integer

    Function Fill(ByVal dataSet As OSOBNIODBITAKDataSet, ByVal iDOSOBNIODBITAK As Integer) As Integer

    Function FillByIDOSOBNIODBITAK(ByVal dataSet As OSOBNIODBITAKDataSet, ByVal iDOSOBNIODBITAK As Integer) As Boolean

#End Region

End Interface
