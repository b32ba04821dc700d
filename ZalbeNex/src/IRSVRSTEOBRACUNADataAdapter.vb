''' <summary>
''' Declares access to RSVRSTEOBRACUNA data whose key iDRSVRSTEOBRACUNA is a String; the keyed Fill
''' and FillByIDRSVRSTEOBRACUNA take the same key but return Integer and Boolean respectively,
''' beside Update, GetRecordCount and FillPage.
''' </summary>
Public Interface IRSVRSTEOBRACUNADataAdapter

#Region "Method Declarations"
    Function Update(ByVal dataSet As DataSet) As Integer

    Function GetRecordCount() As Integer

    Function FillPage(ByVal dataSet As RSVRSTEOBRACUNADataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer

    Function Fill(ByVal dataSet As DataSet) As Integer

    Function Fill(ByVal dataSet As RSVRSTEOBRACUNADataSet) As Integer

    Function Fill(ByVal dataSet As RSVRSTEOBRACUNADataSet, ByVal iDRSVRSTEOBRACUNA As String) As Integer

    Function FillByIDRSVRSTEOBRACUNA(ByVal dataSet As RSVRSTEOBRACUNADataSet, ByVal iDRSVRSTEOBRACUNA As String) As Boolean

#End Region

End Interface
