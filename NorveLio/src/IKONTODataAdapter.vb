''' <summary>
''' Minimal adapter contract: Update and Fill, both taking an untyped DataSet.
''' </summary>
Public Interface IKONTODataAdapter
    Function Update(ByVal dataSet As DataSet) As Integer

#Region "Standard Methods"

    Function Fill(ByVal dataSet As DataSet) As Integer
#End Region

End Interface
