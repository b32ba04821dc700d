''' <summary>
''' Declares TITULA data access: Update on any DataSet, GetRecordCount, FillPage with startRow and
''' maxRows, and Fill overloads, with the Integer iDTITULA lookup also offered as Boolean
''' FillByIDTITULA.
''' </summary>
Public Interface ITITULADataAdapter

#Region "Method Declarations"
    Function Update(ByVal dataSet As DataSet) As Integer

    Function GetRecordCount() As Integer

    Function FillPage(ByVal dataSet As TITULADataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer

    Function Fill(ByVal dataSet As DataSet) As Integer

    Function Fill(ByVal dataSet As TITULADataSet) As Integer

    Function Fill(ByVal dataSet As TITULADataSet, ByVal iDTITULA As Integer) As Integer

    Function FillByIDTITULA(ByVal dataSet As TITULADataSet, ByVal iDTITULA As Integer) As Boolean

#End Region

End Interface
