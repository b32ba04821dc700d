''' <summary>
''' Declares the data-access contract for KORISNIK records: an untyped Update, a record count, paged
''' and whole-set fills, and lookups by key.
''' </summary>
Public Interface IKORISNIKDataAdapter
    Function Update(ByVal dataSet As DataSet) As Integer

#Region "Standard Methods"

    Function GetRecordCount() As Integer
    Function FillPage(ByVal dataSet As KORISNIKDataSet, _
            ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
    Function Fill(ByVal dataSet As DataSet) As Integer
    Function Fill(ByVal dataSet As KORISNIKDataSet) As Integer
    ''' <summary>
    ''' The key is a String, so the key overload and FillByIDKORISNIK take iDKORISNIK as text.
    ''' </summary>
    Function Fill(ByVal dataSet As KORISNIKDataSet, _
    ByVal iDKORISNIK As String) As Integer
    Function FillByIDKORISNIK(ByVal dataSet As KORISNIKDataSet, _
            ByVal iDKORISNIK As String) As Boolean
#End Region

#Region "Custom Methods"

#End Region

End Interface
