''' <summary>
''' Declares filling and updating of RSVRSTEOBVEZNIKA data through an RSVRSTEOBVEZNIKADataSet, paged
''' by startRow and maxRows; lookups use a String iDRSVRSTEOBVEZNIKA, available as an
''' Integer-returning Fill overload or as the Boolean FillByIDRSVRSTEOBVEZNIKA.
''' </summary>
Public Interface IRSVRSTEOBVEZNIKADataAdapter

#Region "Method Declarations"
    Function Update(ByVal dataSet As DataSet) As Integer

    Function GetRecordCount() As Integer

    Function FillPage(ByVal dataSet As RSVRSTEOBVEZNIKADataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer

    Function Fill(ByVal dataSet As DataSet) As Integer

    Function Fill(ByVal dataSet As RSVRSTEOBVEZNIKADataSet) As Integer

    Function Fill(ByVal dataSet As RSVRSTEOBVEZNIKADataSet, ByVal iDRSVRSTEOBVEZNIKA As String) As Integer

    Function FillByIDRSVRSTEOBVEZNIKA(ByVal dataSet As RSVRSTEOBVEZNIKADataSet, ByVal iDRSVRSTEOBVEZNIKA As String) As Boolean

#End Region

End Interface
