''' <summary>The earlier payouts in a runs month (S_OD_OBRACUN_PRETHODNE_ISPLATE_U_MJESECU), filled by name for the pay-slip reports.</summary>
Public Class PRETHODNEISPLATE
    Inherits Global.System.Data.DataSet

    Private tablePRETHODNEISPLATE As Global.System.Data.DataTable

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "PRETHODNEISPLATE"
        Me.tablePRETHODNEISPLATE = Me.Tables.Add("PRETHODNEISPLATE")
    End Sub

    Public ReadOnly Property PRETHODNEISPLATE() As Global.System.Data.DataTable
        Get
            Return Me.tablePRETHODNEISPLATE
        End Get
    End Property

    Public ReadOnly Property _PRETHODNEISPLATE() As Global.System.Data.DataTable
        Get
            Return Me.tablePRETHODNEISPLATE
        End Get
    End Property

End Class
