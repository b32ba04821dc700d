' Declares VRSTAOBUSTAVE data access with the usual Update, GetRecordCount, FillPage and Fill
' members.
Imports System

Public Interface IVRSTAOBUSTAVEDataAdapter

#Region "Method Declarations"
    Function Update(ByVal dataSet As DataSet) As Integer

    Function GetRecordCount() As Integer

    Function FillPage(ByVal dataSet As VRSTAOBUSTAVEDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer

    Function Fill(ByVal dataSet As DataSet) As Integer

    Function Fill(ByVal dataSet As VRSTAOBUSTAVEDataSet) As Integer

    ''' <summary>
    ''' Keyed by a Short named without the ID prefix; an Integer above 32767 overflows when
    ''' converted for this call.
    ''' </summary>
    Function Fill(ByVal dataSet As VRSTAOBUSTAVEDataSet, ByVal vRSTAOBUSTAVE As Short) As Integer

    Function FillByVRSTAOBUSTAVE(ByVal dataSet As VRSTAOBUSTAVEDataSet, ByVal vRSTAOBUSTAVE As Short) As Boolean

#End Region

End Interface
