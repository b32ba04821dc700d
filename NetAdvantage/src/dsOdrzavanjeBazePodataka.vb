''' <summary>The databases on the server for the maintenance screen (POSLOVNEGODINE, filled by name).</summary>
Public Class dsOdrzavanjeBazePodataka
    Inherits Global.System.Data.DataSet


    Public Sub New()
        MyBase.New()
        Me.DataSetName = "dsOdrzavanjeBazePodataka"
        With Me.Tables.Add("POSLOVNEGODINE").Columns
            .Add("NAME", GetType(String))
            .Add("CRDATE", GetType(Date))
            .Add("FILENAME", GetType(String))
        End With
    End Sub

End Class
