Partial Public Class frmMain

    ''' <summary>
    ''' Start of work: the catalog named by the config's ConnectionString becomes the connection of
    ''' the data adapters and of the program's own queries, the toolbar shows that catalog, the
    ''' news window opens, and the daily backup is offered.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim appreader As New System.Configuration.AppSettingsReader
        g_sCnnString = CStr(appreader.GetValue("ConnectionString", GetType(String)))
        ZalbeNex.Configuration.ConnectionString = g_sCnnString
        ZalbeNex.DataAdapterFactory.Provider = New ZalbeNex.SimpleDataAdapterFactory

        Dim ci As New System.Data.SqlClient.ConnectionInfo
        ci.Parse(g_sCnnString)
        ultraToolbarsManager1.Tools("Verzija").SharedProps.Caption = "Baza: " & ci.InitialCatalog

        Dim fNovosti As New SplashForm
        fNovosti.AsyncShow()

        Zastita()
    End Sub

End Class
