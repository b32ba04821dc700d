Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinExplorerBar
Imports NetAdvantage

''' <summary>
''' The main window: its explorer bar in the left docking area with the MDI area beside it, and the
''' daily backup it offers at the start, made where it looks for it.
''' </summary>
<Collection("UI")>
Public Class GlavniProzorTests

    ''' <summary>
    ''' Shared start of each test here: writes the config, rebuilds VGOD_SERVIS from payroll.sql
    ''' alone, and deletes the whole program folder, so no backup file or backup folder from an
    ''' earlier test survives.
    ''' </summary>
    Private Shared Sub Baza()
        Konfiguracija.Zapisi()
        TestSupport.TestDatabase.Create("VGOD_SERVIS", "payroll.sql")
        If IO.Directory.Exists(Konfiguracija.Mapa) Then IO.Directory.Delete(Konfiguracija.Mapa, True)
    End Sub

    <Fact>
    Public Sub TheExplorerBarFillsTheLeftDockingAreaAndTheMdiAreaStartsBesideIt()
        Baza()
        ' Odgovor = No is the answer Ekran gives to the question asked at the start, so the
        ' start's backup offer is declined and only the layout is checked.
        Using ekran As New Ekran With {.Odgovor = DialogResult.No}, main As New frmMain
            main.Show()
            Dim bar = Ekran.Svi(main).OfType(Of UltraExplorerBar)().Single()
            ' The bar's docking area is picked as the one that contains the bar, since the window
            ' may hold more than one docking area.
            Dim area = Ekran.Svi(main).OfType(Of WindowDockingArea)().Single(Function(a) a.Contains(bar))
            Dim mdi = main.Controls.OfType(Of MdiClient)().Single()
            Assert.Equal(DockStyle.Left, area.Dock)
            ' The gap between the area's right edge and the MDI area may be 0 to 2 pixels:
            ' area.Right 200 with mdi.Left 202 passes, while 203 or an overlap at 198 fails.
            Assert.InRange(mdi.Left - area.Right, 0, 2)
            ' The bar must take the area's full client width, not just sit inside it.
            Assert.Equal(area.ClientSize.Width, bar.Width)
        End Using
    End Sub

    <Fact>
    Public Sub TheDailyBackupIsMadeWhereTheNextStartFindsIt()
        Baza()
        ' the backup folder, as the installation makes it
        IO.Directory.CreateDirectory(Konfiguracija.Mapa & "zastita")
        ' With no Odgovor set, the start's backup offer is taken; two messages are expected, the
        ' second ending with the success text.
        Using ekran As New Ekran, main As New frmMain
            main.Show()
            Assert.Equal(2, ekran.Poruke.Count)
            Assert.EndsWith("Zaštita uspješno izvršena!", ekran.Poruke(1))
        End Using
        ' The file name is the catalog name followed by the database version that a separate
        ' frmMain reports, inside the zastita subfolder.
        Assert.True(IO.File.Exists(Konfiguracija.Mapa & "zastita/VGOD_SERVIS" & frmMainVerzija() & ".bak"))
        ' A second start finds the file just made and shows no messages at all, so the offer is
        ' not repeated.
        Using ekran As New Ekran, main As New frmMain
            main.Show()
            Assert.Empty(ekran.Poruke)
        End Using
    End Sub

    <Fact>
    Public Sub ChoosingAnOpenScreenAgainBringsItToTheFront()
        Baza()
        Using ekran As New Ekran With {.Odgovor = DialogResult.No}, main As New frmMain
            main.Show()
            ' Every item of every ToolStrip on the main window is gathered, so buttons can be
            ' found by their text.
            Dim gumbi = Ekran.Svi(main).OfType(Of ToolStrip)().SelectMany(Function(s) s.Items.OfType(Of ToolStripItem)()).ToList()
            ' Radnici is opened, Obustave opens over it, then Radnici is chosen again; DoEvents
            ' after each click lets the MDI activation finish before the next one.
            For Each gumb In {"Radnici", "Obustave", "Radnici"}
                gumbi.First(Function(i) i.Text = gumb).PerformClick()
                Application.DoEvents()
            Next
            ' The reopened screen must be the very instance held in m_frmRADNIK, now active, not a
            ' second copy.
            Assert.Same(main.m_frmRADNIK, main.ActiveMdiChild)
        End Using
    End Sub

    <Fact>
    Public Sub TheTreesServisItemOpensTheAmountCorrection()
        Baza()
        Using ekran As New Ekran With {.Odgovor = DialogResult.No}, main As New frmMain
            main.Show()
            Dim stablo = Ekran.Svi(main).OfType(Of Infragistics.Win.UltraWinTree.UltraTree)().Single()
            Dim servis = stablo.Nodes.Cast(Of Infragistics.Win.UltraWinTree.UltraTreeNode)().Single(Function(n) n.Text = "Servis")
            servis.Expand()
            Application.DoEvents()
            ' the tree opens the item under the pointer
            Dim cvor = servis.Nodes("KorekcijaIznosa").Bounds
            ' The pointer goes 5 pixels into the node and to its vertical middle: bounds Y 40 and
            ' height 18 give Y 49.
            Cursor.Position = stablo.PointToScreen(New Drawing.Point(cvor.X + 5, cvor.Y + cvor.Height \ 2))
            ' The protected Control.OnClick is invoked by reflection, raising the tree's Click as
            ' if the user clicked at the pointer.
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(stablo, {EventArgs.Empty})
            ' The list must hold this exact text as one whole message.
            Assert.Contains("Ručna korekcija iznosa: ", ekran.Poruke)
        End Using
    End Sub

    <Fact>
    Public Sub TheNewsAtTheStartOpenOnTheProgramsWindowThread()
        Baza()
        ' The news file is written in the parent folder of the current directory.
        Dim novosti = IO.Path.Combine(IO.Path.GetDirectoryName(Environment.CurrentDirectory.TrimEnd(IO.Path.DirectorySeparatorChar)), "novosti.txt")
        IO.File.WriteAllText(novosti, "Nova verzija.")
        Try
            Using ekran As New Ekran With {.Odgovor = DialogResult.No}, main As New frmMain
                main.Show()
                ' About half a second of pumping (50 × 10 ms) lets the news window opened at start
                ' appear.
                For k = 1 To 50 : Application.DoEvents() : Threading.Thread.Sleep(10) : Next
                Dim f = Application.OpenForms.OfType(Of SplashForm)().Single(Function(x) x.Visible)
                ' Mono's windows and drawing are not safe for a second window thread: the program died at random later.
                Dim drugaNit = f.InvokeRequired
                ' The window is closed before the assert, so a failing assert does not leave it
                ' open.
                f.AsyncClose()
                Assert.False(drugaNit)
            End Using
        Finally
            ' Deleted in Finally, so later starts of the main window find no news file.
            IO.File.Delete(novosti)
        End Try
    End Sub

    ''' <summary>
    ''' A throwaway frmMain is built only to read VerzijaBaze and is disposed right away.
    ''' </summary>
    Private Shared Function frmMainVerzija() As String
        Using main As New frmMain
            Return main.VerzijaBaze()
        End Using
    End Function

End Class
