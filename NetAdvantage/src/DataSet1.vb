''' <summary>The tables read from the old DOS programs files by the import screen, each filled by name.</summary>
Public Class DataSet1
    Inherits Global.System.Data.DataSet


    Public Sub New()
        MyBase.New()
        Me.DataSetName = "DataSet1"
    End Sub

End Class
