''' <summary>
''' Reads and saves BENEFICIRANI rows through a BENEFICIRANIDataSet, with its key IDBENEFICIRANI
''' taken as a string. It offers whole, paged and by-key reads, a row count and Update.
''' </summary>
Public Interface IBENEFICIRANIDataAdapter

#Region "Method Declarations"
    Function Update(ByVal dataSet As DataSet) As Integer

    Function GetRecordCount() As Integer

    Function FillPage(ByVal dataSet As BENEFICIRANIDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer

    Function Fill(ByVal dataSet As DataSet) As Integer

    Function Fill(ByVal dataSet As BENEFICIRANIDataSet) As Integer

    Function Fill(ByVal dataSet As BENEFICIRANIDataSet, ByVal iDBENEFICIRANI As String) As Integer

    Function FillByIDBENEFICIRANI(ByVal dataSet As BENEFICIRANIDataSet, ByVal iDBENEFICIRANI As String) As Boolean

#End Region

End Interface
