''' <summary>The amount list of employees of a run; the form fills it and hands it to the report.</summary>
Public Class dsListaIznosaRadnika
    Inherits Global.System.Data.DataSet


    Public Sub New()
        MyBase.New()
        Me.DataSetName = "dsListaIznosaRadnika"
    End Sub

End Class
