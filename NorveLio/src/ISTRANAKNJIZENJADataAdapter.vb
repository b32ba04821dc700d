''' <summary>
''' Declares the data-access contract for STRANAKNJIZENJA records: an untyped Update, a record
''' count, paged and whole-set fills, and Int32-keyed lookups.
''' </summary>
Public Interface ISTRANAKNJIZENJADataAdapter
    Function Update(ByVal dataSet As DataSet) As Integer

#Region "Standard Methods"

    Function GetRecordCount() As Integer
    Function FillPage(ByVal dataSet As STRANAKNJIZENJADataSet, _
            ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
    Function Fill(ByVal dataSet As DataSet) As Integer
    Function Fill(ByVal dataSet As STRANAKNJIZENJADataSet) As Integer
    Function Fill(ByVal dataSet As STRANAKNJIZENJADataSet, _
    ByVal iDSTRANA As Int32) As Integer
    ''' <summary>
    ''' The key parameter here is iDSTRANA, the same id the IRASPRANCA adapter filters on by posting
    ''' side.
    ''' </summary>
    Function FillByIDSTRANA(ByVal dataSet As STRANAKNJIZENJADataSet, _
            ByVal iDSTRANA As Int32) As Boolean
#End Region

#Region "Custom Methods"

#End Region

End Interface
