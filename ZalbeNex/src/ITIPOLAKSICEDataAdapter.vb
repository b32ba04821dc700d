''' <summary>
''' Specifies TIPOLAKSICE data access through a TIPOLAKSICEDataSet: paging via startRow and maxRows,
''' an Integer record count, and an Integer iDTIPOLAKSICE lookup exposed both as a Fill overload and
''' as Boolean FillByIDTIPOLAKSICE.
''' </summary>
Public Interface ITIPOLAKSICEDataAdapter

#Region "Method Declarations"
    Function Update(ByVal dataSet As DataSet) As Integer

    Function GetRecordCount() As Integer

    Function FillPage(ByVal dataSet As TIPOLAKSICEDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer

    Function Fill(ByVal dataSet As DataSet) As Integer

    Function Fill(ByVal dataSet As TIPOLAKSICEDataSet) As Integer

    Function Fill(ByVal dataSet As TIPOLAKSICEDataSet, ByVal iDTIPOLAKSICE As Integer) As Integer

    Function FillByIDTIPOLAKSICE(ByVal dataSet As TIPOLAKSICEDataSet, ByVal iDTIPOLAKSICE As Integer) As Boolean

#End Region

End Interface
