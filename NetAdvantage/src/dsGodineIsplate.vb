''' <summary>The years with payouts, for the IP forms year list; the form fills GODINAISPLATE.</summary>
Public Class dsGodineIsplate
    Inherits Global.System.Data.DataSet

    Private tableGODINAISPLATE As Global.System.Data.DataTable

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "dsGodineIsplate"
        Me.tableGODINAISPLATE = Me.Tables.Add("GODINAISPLATE")
    End Sub

    Public ReadOnly Property GODINAISPLATE() As Global.System.Data.DataTable
        Get
            Return Me.tableGODINAISPLATE
        End Get
    End Property

End Class
