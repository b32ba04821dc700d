''' <summary>
''' Declares what an adapter for RADNIKDataSet must offer. Update writes an untyped DataSet back,
''' and the Fill overloads load the whole set, the untyped form, or one row by an Int32 key. Eight
''' further columns can each filter a read, and each comes as a triple: FillBy… loads the matching
''' rows, FillPageBy… takes the same value plus startRow and maxRows for one page, and
''' GetRecordCountBy… returns how many rows match without filling anything. A caller paging through
''' one filter would ask the matching GetRecordCountBy… member for the total and then call the
''' FillPageBy… member with growing startRow values. The filter values are all Int32 except
''' IDBENEFICIRANI, which is a String in all three of its members. Unlike the OSNOVAOSIGURANJA and
''' RSMA adapters declared beside it, this contract has no unfiltered FillPage or GetRecordCount and
''' no Boolean lookup by the key, so paging is offered only through a filter.
''' </summary>
Public Interface IRADNIKDataAdapter

#Region "Method Declarations"
    Function Update(ByVal dataSet As DataSet) As Integer

    Function Fill(ByVal dataSet As DataSet) As Integer

    Function Fill(ByVal dataSet As RADNIKDataSet) As Integer

    Function Fill(ByVal dataSet As RADNIKDataSet, ByVal iDRADNIK As Int32) As Integer

    Function FillByIDBANKE(ByVal dataSet As RADNIKDataSet, ByVal iDBANKE As Int32) As Integer

    Function FillByIDBENEFICIRANI(ByVal dataSet As RADNIKDataSet, ByVal iDBENEFICIRANI As String) As Integer

    Function FillByIDORGDIO(ByVal dataSet As RADNIKDataSet, ByVal iDORGDIO As Int32) As Integer

    Function FillByIDRADNOMJESTO(ByVal dataSet As RADNIKDataSet, ByVal iDRADNOMJESTO As Int32) As Integer

    Function FillByIDSTRUCNASPREMA(ByVal dataSet As RADNIKDataSet, ByVal iDSTRUCNASPREMA As Int32) As Integer

    Function FillByIDSTRUKA(ByVal dataSet As RADNIKDataSet, ByVal iDSTRUKA As Int32) As Integer

    Function FillByIDTITULA(ByVal dataSet As RADNIKDataSet, ByVal iDTITULA As Int32) As Integer

    Function FillByPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA(ByVal dataSet As RADNIKDataSet, ByVal pOTREBNASTRUCNASPREMAIDSTRUCNASPREMA As Int32) As Integer

    Function FillPageByIDBANKE(ByVal dataSet As RADNIKDataSet, ByVal iDBANKE As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer

    Function FillPageByIDBENEFICIRANI(ByVal dataSet As RADNIKDataSet, ByVal iDBENEFICIRANI As String, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer

    Function FillPageByIDORGDIO(ByVal dataSet As RADNIKDataSet, ByVal iDORGDIO As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer

    Function FillPageByIDRADNOMJESTO(ByVal dataSet As RADNIKDataSet, ByVal iDRADNOMJESTO As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer

    Function FillPageByIDSTRUCNASPREMA(ByVal dataSet As RADNIKDataSet, ByVal iDSTRUCNASPREMA As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer

    Function FillPageByIDSTRUKA(ByVal dataSet As RADNIKDataSet, ByVal iDSTRUKA As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer

    Function FillPageByIDTITULA(ByVal dataSet As RADNIKDataSet, ByVal iDTITULA As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer

    Function FillPageByPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA(ByVal dataSet As RADNIKDataSet, ByVal pOTREBNASTRUCNASPREMAIDSTRUCNASPREMA As Int32, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer

    Function GetRecordCountByIDBANKE(ByVal iDBANKE As Int32) As Integer

    Function GetRecordCountByIDBENEFICIRANI(ByVal iDBENEFICIRANI As String) As Integer

    Function GetRecordCountByIDORGDIO(ByVal iDORGDIO As Int32) As Integer

    Function GetRecordCountByIDRADNOMJESTO(ByVal iDRADNOMJESTO As Int32) As Integer

    Function GetRecordCountByIDSTRUCNASPREMA(ByVal iDSTRUCNASPREMA As Int32) As Integer

    Function GetRecordCountByIDSTRUKA(ByVal iDSTRUKA As Int32) As Integer

    Function GetRecordCountByIDTITULA(ByVal iDTITULA As Int32) As Integer

    Function GetRecordCountByPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA(ByVal pOTREBNASTRUCNASPREMAIDSTRUCNASPREMA As Int32) As Integer

#End Region

End Interface
