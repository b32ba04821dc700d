''' <summary>
''' Declares data access for INSTALACIJA rows, whose full key has three Int32 parts:
''' TKODOBIVAPAUSALIDDJELATNIK, PARTNERZADUZENJEIDPARTNER and PROIZVODZADUZENJEIDPROIZVOD. There are
''' filter trios (count, paged fill, full fill) for the first two parts together and for each part
''' alone. The full-key Fill overload and its Boolean-returning counterpart take all three parts.
''' </summary>
Public Interface IINSTALACIJADataAdapter
	Function Update(ByVal dataSet As DataSet) As Integer

#Region "Standard Methods"

       Function GetRecordCount() As Integer
       Function FillPage(ByVal dataSet As INSTALACIJADataSet, _
	        ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
       Function Fill(ByVal dataSet As DataSet) As Integer

       ''' <summary>
       ''' Both filter values are Int32, so the employee and partner arguments can be swapped
       ''' without a compile error. The order is the one spelled in the method name.
       ''' </summary>
       Function GetRecordCountByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNER(ByVal tKODOBIVAPAUSALIDDJELATNIK As Int32, ByVal pARTNERZADUZENJEIDPARTNER As Int32) As Integer
       Function FillPageByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNER(ByVal dataSet As INSTALACIJADataSet, ByVal tKODOBIVAPAUSALIDDJELATNIK As Int32, ByVal pARTNERZADUZENJEIDPARTNER As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
       Function FillByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNER(ByVal dataSet As INSTALACIJADataSet, ByVal tKODOBIVAPAUSALIDDJELATNIK As Int32, ByVal pARTNERZADUZENJEIDPARTNER As Int32) As Integer

       Function GetRecordCountByTKODOBIVAPAUSALIDDJELATNIK(ByVal tKODOBIVAPAUSALIDDJELATNIK As Int32) As Integer
       Function FillPageByTKODOBIVAPAUSALIDDJELATNIK(ByVal dataSet As INSTALACIJADataSet, ByVal tKODOBIVAPAUSALIDDJELATNIK As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
       Function FillByTKODOBIVAPAUSALIDDJELATNIK(ByVal dataSet As INSTALACIJADataSet, ByVal tKODOBIVAPAUSALIDDJELATNIK As Int32) As Integer

       ''' <summary>
       ''' Like the two filters either side of it, this filter on one key column lets a caller load
       ''' every row for one product without knowing the other key parts.
       ''' </summary>
       Function GetRecordCountByPROIZVODZADUZENJEIDPROIZVOD(ByVal pROIZVODZADUZENJEIDPROIZVOD As Int32) As Integer
       Function FillPageByPROIZVODZADUZENJEIDPROIZVOD(ByVal dataSet As INSTALACIJADataSet, ByVal pROIZVODZADUZENJEIDPROIZVOD As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
       Function FillByPROIZVODZADUZENJEIDPROIZVOD(ByVal dataSet As INSTALACIJADataSet, ByVal pROIZVODZADUZENJEIDPROIZVOD As Int32) As Integer

       Function GetRecordCountByPARTNERZADUZENJEIDPARTNER(ByVal pARTNERZADUZENJEIDPARTNER As Int32) As Integer
       Function FillPageByPARTNERZADUZENJEIDPARTNER(ByVal dataSet As INSTALACIJADataSet, ByVal pARTNERZADUZENJEIDPARTNER As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
       Function FillByPARTNERZADUZENJEIDPARTNER(ByVal dataSet As INSTALACIJADataSet, ByVal pARTNERZADUZENJEIDPARTNER As Int32) As Integer

       Function Fill(ByVal dataSet As INSTALACIJADataSet) As Integer
       ''' <summary>
       ''' All three key parts are Int32 and the compiler does not catch reordering. Pass them in
       ''' the order the method name lists: employee, partner, then product.
       ''' </summary>
       Function Fill(ByVal dataSet As INSTALACIJADataSet, _
       ByVal tKODOBIVAPAUSALIDDJELATNIK As Int32, _
                       ByVal pARTNERZADUZENJEIDPARTNER As Int32, _
                       ByVal pROIZVODZADUZENJEIDPROIZVOD As Int32) As Integer
       ''' <summary>
       ''' This method has the same three Int32 parameters in the same order as the Fill overload
       ''' above, but returns Boolean.
       ''' </summary>
       Function FillByTKODOBIVAPAUSALIDDJELATNIKPARTNERZADUZENJEIDPARTNERPROIZVODZADUZENJEIDPROIZVOD(ByVal dataSet As INSTALACIJADataSet, _
               ByVal tKODOBIVAPAUSALIDDJELATNIK As Int32, _
                       ByVal pARTNERZADUZENJEIDPARTNER As Int32, _
                       ByVal pROIZVODZADUZENJEIDPROIZVOD As Int32) As Boolean
#End Region

#Region "Custom Methods"

#End Region

   End Interface
