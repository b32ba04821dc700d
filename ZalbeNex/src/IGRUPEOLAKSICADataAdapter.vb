''' <summary>
''' Declares how GRUPEOLAKSICA data is filled and updated: Update on any DataSet, GetRecordCount,
''' FillPage taking startRow and maxRows, three Fill overloads, and an Integer-keyed
''' FillByIDGRUPEOLAKSICA returning Boolean instead of Integer.
''' </summary>
Public Interface IGRUPEOLAKSICADataAdapter

#Region "Method Declarations"
    Function Update(ByVal dataSet As DataSet) As Integer

    Function GetRecordCount() As Integer

    Function FillPage(ByVal dataSet As GRUPEOLAKSICADataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer

    Function Fill(ByVal dataSet As DataSet) As Integer

    Function Fill(ByVal dataSet As GRUPEOLAKSICADataSet) As Integer

    Function Fill(ByVal dataSet As GRUPEOLAKSICADataSet, ByVal iDGRUPEOLAKSICA As Integer) As Integer

    Function FillByIDGRUPEOLAKSICA(ByVal dataSet As GRUPEOLAKSICADataSet, ByVal iDGRUPEOLAKSICA As Integer) As Boolean

#End Region

End Interface
