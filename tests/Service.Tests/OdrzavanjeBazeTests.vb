Imports Infragistics.Win.UltraWinGrid
Imports NetAdvantage

''' <summary>
''' Servis / Održavanje baze podataka: the payroll catalogs on the server, their backups into the
''' configured folder, a new catalog from a backup, the switch of the active catalog and the
''' functions behind Ctrl+Alt+A.
''' </summary>
<Collection("UI")>
Public Class OdrzavanjeBazeTests

    ''' <summary>
    ''' Ends with a slash, so file names can be added straight onto it.
    ''' </summary>
    Private Shared ReadOnly Zastita As String = Konfiguracija.Mapa & "zastita/"

    ''' <summary>Catalogs VGOD_SERVIS (payroll) and VGOD_SERVIS2 (empty); the config names VGOD_SERVIS, last as in the program's config.</summary>
    Public Shared Sub Baze()
        ' The config is written first, so the form sees VGOD_SERVIS as the active catalog.
        Konfiguracija.Zapisi()
        TestSupport.TestDatabase.Create("VGOD_SERVIS", "payroll.sql")
        Using cn As New SqlConnection(TestSupport.TestDatabase.ConnectionString("master"))
            cn.Open()
            ' Both extra catalogs are dropped if present, so every test starts with neither;
            ' VGOD_SERVIS_NOVA is made by the open-from-backup test.
            For Each ime In {"VGOD_SERVIS2", "VGOD_SERVIS_NOVA"}
                If CInt(New SqlCommand("SELECT COUNT(*) FROM sysdatabases WHERE name = '" & ime & "'", cn).ExecuteScalar()) > 0 Then
                    Call New SqlCommand("DROP DATABASE " & ime, cn).ExecuteNonQuery()
                End If
            Next
            ' VGOD_SERVIS2 comes back empty, giving the list a second catalog to choose.
            Call New SqlCommand("CREATE DATABASE VGOD_SERVIS2", cn).ExecuteNonQuery()
        End Using
        ' Pooled connections may still point at the dropped catalogs, so every pool is cleared.
        SqlConnection.ClearAllPools()
        ' Removes the program folder, including any backup files of earlier tests.
        If IO.Directory.Exists(Konfiguracija.Mapa) Then IO.Directory.Delete(Konfiguracija.Mapa, True)
    End Sub

    ''' <summary>
    ''' Each call opens its own connection and closes it before returning, so no connection stays
    ''' open on a catalog that a later step restores or drops.
    ''' </summary>
    Private Shared Function Skalar(catalog As String, sql As String) As Object
        Using cn As New SqlConnection(TestSupport.TestDatabase.ConnectionString(catalog))
            cn.Open()
            Return New SqlCommand(sql, cn).ExecuteScalar()
        End Using
    End Function

    ''' <summary>
    ''' Reads the NAME cell of each row in row order, so a name's index here is its row index in
    ''' grid.Rows.
    ''' </summary>
    Private Shared Function Imena(grid As UltraGrid) As List(Of String)
        Return Enumerable.Range(0, grid.Rows.Count).Select(Function(i) CStr(grid.Rows(i).Cells("NAME").Value)).ToList()
    End Function

    Private Shared Sub Oznaci(grid As UltraGrid, ime As String)
        ' The row with that name becomes the active row, the one the form's buttons act on; an
        ' absent name gives index -1 and Rows(-1) fails.
        grid.ActiveRow = grid.Rows(Imena(grid).IndexOf(ime))
    End Sub

    ''' <summary>Holds Ctrl+Alt+A, which shows and enables the hidden buttons.</summary>
    Private Shared Sub CtrlAltA(f As Form)
        ' The protected Control.OnKeyDown is invoked on the form, so its key handling receives
        ' Ctrl+Alt+A with no real keyboard.
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(f, {New KeyEventArgs(Keys.A Or Keys.Control Or Keys.Alt)})
    End Sub

    <Fact>
    Public Sub ListsThePayrollCatalogsAndBacksUpTheChosenOneIntoTheBackupFolder()
        Baze()
        Using f As New frmOdrzavanjeBazePodataka, ekran As New Ekran
            f.Show()
            Dim grid = Ekran.Svi(f).OfType(Of UltraGrid)().Single()
            Assert.Contains("VGOD_SERVIS", Imena(grid))
            Assert.Contains("VGOD_SERVIS2", Imena(grid))
            ' master is a server catalog, so the list must leave it out.
            Assert.DoesNotContain("master", Imena(grid))
            Oznaci(grid, "VGOD_SERVIS2")
            Ekran.Klikni(f, "Sigurnosna kopija baze")
            ' The messages are joined into the failure text, to show what the form reported when
            ' no file appears.
            Assert.True(IO.File.Exists(Zastita & "VGOD_SERVIS2.bak"), String.Join(" | ", ekran.Poruke))
            ' Only the selected catalog is backed up, not the active one.
            Assert.False(IO.File.Exists(Zastita & "VGOD_SERVIS.bak"))
        End Using
    End Sub

    <Fact>
    Public Sub ListsACatalogWithTheDateItWasMadeNotItsLastChange()
        Baze()
        ' Taken before the catalog changes; the 1.5 s pause puts any later change clearly after
        ' this time.
        Dim napravljena = Now
        Threading.Thread.Sleep(1500)
        ' The new table changes the catalog after napravljena, yet CRDATE must still be no later
        ' than napravljena.
        Skalar("VGOD_SERVIS2", "CREATE TABLE T (A int)")
        Using f As New frmOdrzavanjeBazePodataka, ekran As New Ekran
            f.Show()
            Dim grid = Ekran.Svi(f).OfType(Of UltraGrid)().Single()
            Assert.True(CDate(grid.Rows(Imena(grid).IndexOf("VGOD_SERVIS2")).Cells("CRDATE").Value) <= napravljena)
        End Using
    End Sub

    <Fact>
    Public Sub OpensANewCatalogFromABackupFile()
        Baze()
        ' Datoteka is the file Ekran hands over when the form asks for one, and Pojam the typed
        ' name; the form prefixes it, so SERVIS_NOVA gives VGOD_SERVIS_NOVA.
        Using f As New frmOdrzavanjeBazePodataka, ekran As New Ekran With {.Datoteka = Zastita & "VGOD_SERVIS.bak", .Pojam = "SERVIS_NOVA"}
            f.Show()
            ' The backup file the form will open is made after Show, by the server, into Zastita.
            Skalar("VGOD_SERVIS", "BACKUP DATABASE VGOD_SERVIS TO DISK = '" & Zastita & "VGOD_SERVIS.bak'")
            Ekran.Klikni(f, "Otvaranje nove baze")
            Assert.Contains("VGOD_SERVIS_NOVA", Imena(Ekran.Svi(f).OfType(Of UltraGrid)().Single()))
            ' The new catalog holds the same 2 VRSTAELEMENT rows as VGOD_SERVIS, so it really came
            ' from that backup.
            Assert.Equal(2, CInt(Skalar("VGOD_SERVIS_NOVA", "SELECT COUNT(*) FROM VRSTAELEMENT")))
        End Using
    End Sub

    <Fact>
    Public Sub ANewCatalogFromAnotherCatalogsBackupLeavesTheCatalogOfThatNameAlone()
        Baze()
        ' Pojam SERVIS gives the name VGOD_SERVIS, a catalog that already exists, while the file
        ' is VGOD_SERVIS2's backup.
        Using f As New frmOdrzavanjeBazePodataka, ekran As New Ekran With {.Datoteka = Zastita & "VGOD_SERVIS2.bak", .Pojam = "SERVIS"}
            f.Show()
            Skalar("VGOD_SERVIS2", "BACKUP DATABASE VGOD_SERVIS2 TO DISK = '" & Zastita & "VGOD_SERVIS2.bak'")
            Ekran.Klikni(f, "Otvaranje nove baze")
            ' SQL Server refuses a backup of another database over an existing one (error 3154)
            Assert.Equal(2, CInt(Skalar("VGOD_SERVIS", "SELECT COUNT(*) FROM VRSTAELEMENT")))
        End Using
    End Sub

    <Fact>
    Public Sub RestoresTheChosenCatalogFromItsBackup()
        Baze()
        ' One row is backed up and then deleted, so its return shows the restore took place.
        Skalar("VGOD_SERVIS2", "CREATE TABLE T (A int); INSERT INTO T VALUES (1)")
        Skalar("VGOD_SERVIS2", "BACKUP DATABASE VGOD_SERVIS2 TO DISK = '" & Zastita & "VGOD_SERVIS2.bak'")
        Skalar("VGOD_SERVIS2", "DELETE FROM T")
        Using f As New frmOdrzavanjeBazePodataka, ekran As New Ekran With {.Datoteka = Zastita & "VGOD_SERVIS2.bak"}
            f.Show()
            ' The restore button stays hidden until Ctrl+Alt+A.
            CtrlAltA(f)
            Ekran.Klikni(f, "Spašavanje baze iz kopije")
            ' T has its row again, as it was in the backup.
            Assert.Equal(1, CInt(Skalar("VGOD_SERVIS2", "SELECT COUNT(*) FROM T")))
        End Using
    End Sub

    <Fact>
    Public Sub DropsTheChosenCatalogFromTheServer()
        Baze()
        Using f As New frmOdrzavanjeBazePodataka, ekran As New Ekran
            f.Show()
            Dim grid = Ekran.Svi(f).OfType(Of UltraGrid)().Single()
            ' The drop button is only usable after Ctrl+Alt+A.
            CtrlAltA(f)
            Oznaci(grid, "VGOD_SERVIS2")
            Ekran.Klikni(f, "Brisanje baze sa servera")
            ' The same grid object is refreshed after the drop: VGOD_SERVIS2 is gone and
            ' VGOD_SERVIS remains.
            Assert.DoesNotContain("VGOD_SERVIS2", Imena(grid))
            Assert.Contains("VGOD_SERVIS", Imena(grid))
        End Using
    End Sub

    <Fact>
    Public Sub ResetsTheLogOfTheChosenCatalog()
        Baze()
        Using f As New frmOdrzavanjeBazePodataka, ekran As New Ekran
            f.Show()
            CtrlAltA(f)
            Ekran.Klikni(f, "Reset log datoteke")
            ' Exactly one message, ending with the success text.
            Assert.Equal(1, ekran.Poruke.Count)
            Assert.EndsWith("Log datoteka uspješno smanjena", ekran.Poruke(0))
        End Using
    End Sub

    <Fact>
    Public Sub ForcedUpdateRecreatesTheStoredProceduresOfTheActiveCatalog()
        Baze()
        ' Sets g_sAppPath, a shared field of the program's modGlobal, to the test's base folder by
        ' reflection before the update runs.
        GetType(frmMain).Assembly.GetType("NetAdvantage.modGlobal").GetField("g_sAppPath").SetValue(Nothing, AppDomain.CurrentDomain.BaseDirectory)
        Using f As New frmOdrzavanjeBazePodataka, ekran As New Ekran
            f.Show()
            CtrlAltA(f)
            Ekran.Klikni(f, "Forsiraj update")
            ' Any message containing this text counts, whatever version it names.
            Assert.Contains(ekran.Poruke, Function(p) p.Contains("Baza je ažurirana na verziju"))
            ' the catalog was made without procedures: now it has the program's
            Skalar("VGOD_SERVIS", "EXEC S_OD_POCISTIRADNIKA @IDOBRACUN = '2026-01-001', @IDradnik = 1")
        End Using
    End Sub

    <Fact>
    Public Sub SwitchingTheActiveCatalogWritesItIntoTheConfigAndEndsTheProgram()
        Baze()
        ' a window that refuses the program's exit, so the test process goes on; it notes whether the
        ' maintenance window still ran its modal loop (under Mono an exit from inside that loop leaves
        ' the main window's loop running), and closes it then
        Dim izlaz, modalni As Boolean
        Dim f As frmOdrzavanjeBazePodataka = Nothing
        ' straza catches the exit, Ostavi names the maintenance form's type for Ekran, and the
        ' timer drives that form once it is open.
        Using straza As New Form, main As New frmMain, ekran As New Ekran With {.Ostavi = GetType(frmOdrzavanjeBazePodataka)}, klik As New Timer With {.Interval = 100}
            ' Records whether the close came from Application.Exit and whether the maintenance
            ' form was then still modal; only that exit is cancelled.
            AddHandler straza.FormClosing, Sub(s, e)
                                               izlaz = e.CloseReason = CloseReason.ApplicationExitCall
                                               modalni = f.Modal
                                               e.Cancel = izlaz
                                               If modalni Then f.Close()
                                           End Sub
            straza.Show()
            ' The tick runs inside whatever message loop the menu click starts, so the form is
            ' found and driven while OnToolClick has not yet returned.
            AddHandler klik.Tick, Sub()
                                      ' Stopped first, so the tick runs only once.
                                      klik.Stop()
                                      f = Application.OpenForms.OfType(Of frmOdrzavanjeBazePodataka)().Single()
                                      Oznaci(Ekran.Svi(f).OfType(Of UltraGrid)().Single(), "VGOD_SERVIS2")
                                      Ekran.Klikni(f, "Promjena aktivne baze")
                                  End Sub
            klik.Start()
            ' Servis / Održavanje baze podataka, as the main window's menu opens it
            Dim menu = CType(GetType(frmMain).GetProperty("ultraToolbarsManager1", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).GetValue(main),
                             Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
            ' The protected OnToolClick is invoked with the OdrzavanjeBaze tool, as if the menu
            ' item had been clicked.
            menu.GetType().GetMethod("OnToolClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).
                Invoke(menu, {New Infragistics.Win.UltraWinToolbars.ToolClickEventArgs(menu.Tools("OdrzavanjeBaze"))})
        End Using
        ' The program asked to exit, and straza saw it.
        Assert.True(izlaz)
        ' The maintenance form's modal loop had already ended when the exit arrived.
        Assert.False(modalni)
        Dim config As New Xml.XmlDocument
        ' Read from disk, since the process's own config reading may be stale.
        config.Load(AppDomain.CurrentDomain.SetupInformation.ConfigurationFile)
        ' The program writes the key in lower case, so the value must end in initial
        ' catalog=VGOD_SERVIS2;.
        Assert.EndsWith("initial catalog=VGOD_SERVIS2;", config.SelectSingleNode("//add[@key='ConnectionString']/@value").Value)
    End Sub

End Class
