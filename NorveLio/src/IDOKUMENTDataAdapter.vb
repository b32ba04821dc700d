''' <summary>
''' Adapter contract: Update takes any DataSet, and the count, page and fill calls exist both
''' unfiltered and filtered by IDTIPDOKUMENTA, plus fills by IDDOKUMENT.
''' </summary>
Public Interface IDOKUMENTDataAdapter
    Function Update(ByVal dataSet As DataSet) As Integer

#Region "Standard Methods"

    Function GetRecordCount() As Integer
    Function FillPage(ByVal dataSet As DOKUMENTDataSet, _
            ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
    Function Fill(ByVal dataSet As DataSet) As Integer

    Function GetRecordCountByIDTIPDOKUMENTA(ByVal iDTIPDOKUMENTA As Int32) As Integer
    Function FillPageByIDTIPDOKUMENTA(ByVal dataSet As DOKUMENTDataSet, ByVal iDTIPDOKUMENTA As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
    Function FillByIDTIPDOKUMENTA(ByVal dataSet As DOKUMENTDataSet, ByVal iDTIPDOKUMENTA As Int32) As Integer

    ''' <summary>
    ''' Visual Basic picks this overload over Fill(DataSet) when the argument's type is
    ''' DOKUMENTDataSet.
    ''' </summary>
    Function Fill(ByVal dataSet As DOKUMENTDataSet) As Integer
    Function Fill(ByVal dataSet As DOKUMENTDataSet, _
    ByVal iDDOKUMENT As Int32) As Integer
    ''' <summary>
    ''' Returns Boolean, whereas the Fill overload taking the same arguments returns Integer.
    ''' </summary>
    Function FillByIDDOKUMENT(ByVal dataSet As DOKUMENTDataSet, _
            ByVal iDDOKUMENT As Int32) As Boolean
#End Region

End Interface
