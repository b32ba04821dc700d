''' <summary>The databases on the server for the maintenance screen (POSLOVNEGODINE, filled by name).</summary>
Public Class dsOdrzavanjeBazePodataka
    Inherits Global.System.Data.DataSet


    Public Sub New()
        MyBase.New()
        Me.DataSetName = "dsOdrzavanjeBazePodataka"
    End Sub

End Class
