''' <summary>
''' The program's config for the tests: the catalog VGOD_SERVIS, last as in the program's config.
''' Written before anything reads the config (the runtime may keep its first reading), and again
''' by every test, as the switch of the active catalog rewrites it.
''' </summary>
Friend Module Konfiguracija

    Public ReadOnly Veza As String = "Data Source=" & TestSupport.TestDatabase.DataSource & ";User ID=sa;Password=korisnik;Initial Catalog=VGOD_SERVIS"

    ' the program's folders, beside the tests: a fixed folder of the machine was emptied by other work trees' runs meanwhile
    Public ReadOnly Mapa As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ServiceTests") & "/"

    Public Sub Zapisi()
        VGHelper.Config.Save_Config_Parameter("ConnectionString", Veza)
        VGHelper.Config.Save_Config_Parameter("zastitadir", Mapa & "zastita/")
        VGHelper.Config.Save_Config_Parameter("bazadir", Mapa & "baza/")
        VGHelper.Config.Save_Config_Parameter("osnovnidir", Mapa)
        Configuration.ConfigurationManager.RefreshSection("appSettings")
    End Sub

End Module

''' <summary>Mono keeps the config's first reading (RefreshSection reloads nothing), so it is written
''' before the collection's first test, whichever test that is.</summary>
<CollectionDefinition("UI")>
Public Class UiZbirka
    Implements ICollectionFixture(Of UiZbirka.Zapis)

    Public Class Zapis
        Public Sub New()
            Konfiguracija.Zapisi()
        End Sub
    End Class
End Class
