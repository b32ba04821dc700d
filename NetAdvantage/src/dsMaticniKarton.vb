''' <summary>The employee record card (S_OD_MATICNI_KARTON); the form fills it by name.</summary>
Public Class dsMaticniKarton
    Inherits Global.System.Data.DataSet


    Public Sub New()
        MyBase.New()
        Me.DataSetName = "dsMaticniKarton"
    End Sub

End Class
