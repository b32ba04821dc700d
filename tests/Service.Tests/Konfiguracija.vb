''' <summary>
''' The program's config for the tests: the catalog VGOD_SERVIS, last as in the program's config.
''' Written before anything reads the config (the runtime may keep its first reading), and again
''' by every test, as the switch of the active catalog rewrites it.
''' </summary>
Friend Module Konfiguracija

    Public ReadOnly Veza As String = "Data Source=" & TestSupport.TestDatabase.DataSource & ";User ID=sa;Password=korisnik;Initial Catalog=VGOD_SERVIS"

    Public Sub Zapisi()
        VGHelper.Config.Save_Config_Parameter("ConnectionString", Veza)
        Configuration.ConfigurationManager.RefreshSection("appSettings")
    End Sub

End Module
