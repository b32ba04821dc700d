''' <summary>
''' States how RADNOMJESTO data is filled and updated: untyped and typed Fill overloads, a FillPage
''' with startRow and maxRows, GetRecordCount, and a lookup by the Integer iDRADNOMJESTO offered
''' both as Fill and as Boolean FillByIDRADNOMJESTO.
''' </summary>
Public Interface IRADNOMJESTODataAdapter

#Region "Method Declarations"
    Function Update(ByVal dataSet As DataSet) As Integer

    Function GetRecordCount() As Integer

    Function FillPage(ByVal dataSet As RADNOMJESTODataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer

    Function Fill(ByVal dataSet As DataSet) As Integer

    Function Fill(ByVal dataSet As RADNOMJESTODataSet) As Integer

    Function Fill(ByVal dataSet As RADNOMJESTODataSet, ByVal iDRADNOMJESTO As Integer) As Integer

    Function FillByIDRADNOMJESTO(ByVal dataSet As RADNOMJESTODataSet, ByVal iDRADNOMJESTO As Integer) As Boolean

#End Region

End Interface
