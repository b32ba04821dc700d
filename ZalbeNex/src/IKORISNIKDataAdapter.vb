''' <summary>
''' Sets the fill and update contract for KORISNIK: Fill comes untyped, typed, or with an Integer
''' iDKORISNIK, and that keyed lookup also exists as FillByIDKORISNIK, which answers with a Boolean
''' rather than an Integer.
''' </summary>
Public Interface IKORISNIKDataAdapter

#Region "Method Declarations"
    Function Update(ByVal dataSet As DataSet) As Integer

    Function GetRecordCount() As Integer

    Function FillPage(ByVal dataSet As KORISNIKDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer

    Function Fill(ByVal dataSet As DataSet) As Integer

    Function Fill(ByVal dataSet As KORISNIKDataSet) As Integer

    Function Fill(ByVal dataSet As KORISNIKDataSet, ByVal iDKORISNIK As Integer) As Integer

    Function FillByIDKORISNIK(ByVal dataSet As KORISNIKDataSet, ByVal iDKORISNIK As Integer) As Boolean

#End Region

End Interface
