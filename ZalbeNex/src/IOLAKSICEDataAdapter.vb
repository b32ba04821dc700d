''' <summary>
''' Reads and saves OLAKSICE rows through an OLAKSICEDataSet: every row, a page from a start row, or
''' one integer key, together with a row count and one Update.
''' </summary>
Public Interface IOLAKSICEDataAdapter

#Region "Method Declarations"
    Function Update(ByVal dataSet As DataSet) As Integer

    Function GetRecordCount() As Integer

    Function FillPage(ByVal dataSet As OLAKSICEDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer

    Function Fill(ByVal dataSet As DataSet) As Integer

    Function Fill(ByVal dataSet As OLAKSICEDataSet) As Integer

    Function Fill(ByVal dataSet As OLAKSICEDataSet, ByVal iDOLAKSICE As Integer) As Integer

    Function FillByIDOLAKSICE(ByVal dataSet As OLAKSICEDataSet, ByVal iDOLAKSICE As Integer) As Boolean

#End Region

End Interface
