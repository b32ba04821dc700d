' Handles keyboard shortcuts and start-up for the frmObracun form, and keeps the crisis-tax
' ("krizni porez") state in step with the database. KeyDown routes each key by the selected tab of
' UltraTabControl1. On tab 1 most keys open a frmBrziIzbornik menu and act on the letter it
' returns, using either a single-record Detalji* method or a group Grupno* method. Load runs a
' fixed sequence: it configures the grids, fills the datasets, runs ZapocniPonovo, wires handlers
' and finally walks every m_cm row through AzurirajObracunKriznog. DodajKP and UkloniKP write the
' crisis-tax status with direct SQL, then recalculate through Obracun.
Option Explicit On
Imports ZalbeNex
Imports ZalbeNex.DBHelper
Imports System.Data.SqlClient
Imports VGHelper.Messaging

Partial Public Class frmObracun
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so its PositionChanged handler, m_cm_PositionChanged, runs on row moves;
    ''' AzurirajObracunKriznog also calls that handler directly and checks this field for Nothing
    ''' first.
    ''' </summary>
    Private WithEvents m_cm As CurrencyManager

    ''' <summary>
    ''' Only a bare Escape matches because keyData carries modifier flags. Shift+Escape arrives as
    ''' Keys.Escape Or Keys.Shift, goes to the base class, and can then reach the Shift+Escape
    ''' branch of KeyDown. Returning True marks the key as handled after closing.
    ''' </summary>
    Protected Overloads Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If msg.Msg = Win32.WM_KEYDOWN Or msg.Msg = Win32.WM_SYSKEYDOWN Then
            Select Case keyData
                Case Keys.Escape : Me.Close() : Return True
                Case Else : Return MyBase.ProcessCmdKey(msg, keyData)
            End Select
        End If
    End Function

    ''' <summary>
    ''' The Ctrl, Alt and A flags are only set to True here, never cleared. Explorer-bar group 9 is
    ''' shown only while all three flags hold and is hidden on every other key press.
    ''' </summary>
    Private Sub frmObracun_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'ALT + CTRL + A izgleda ovako:
        If e.Control Then KeyDownCtrl = True
        If e.Alt Then KeyDownAlt = True
        If e.KeyCode = Keys.A Then KeyDownA = True
        If KeyDownCtrl = True And KeyDownAlt = True And KeyDownA = True Then
            uebRadniciUObracunu.Groups.Item(9).Visible = True
        Else
            uebRadniciUObracunu.Groups.Item(9).Visible = False
        End If

        ' Every branch first checks the key, then the selected tab index. Most tab-1 branches exit
        ' when Shift, Alt or Ctrl is held, so only the plain key acts.
        Select Case e.KeyCode


            ' Insert on tab 0 adds the marked workers. On tab 1 it offers bruto or neto entry.
            Case Keys.Insert
                Select Case Me.UltraTabControl1.SelectedTab.Index
                    Case 0
                        If e.Shift Or e.Alt Or e.Control Then Exit Sub
                        Parametri_DodajOznaceneRadnike()
                    Case 1
                        If e.Shift Or e.Alt Or e.Control Then Exit Sub
                        Dim d As New frmBrziIzbornik 'PONUDA-ZA-UNOS
                        Dim dte As DictionaryEntry
                        Dim da As New ArrayList
                        dte = New DictionaryEntry("B", "bruto elementa") : da.Add(dte)
                        dte = New DictionaryEntry("N", "neto elementa") : da.Add(dte)
                        dte = New DictionaryEntry("Esc", "ništa - odustajem") : da.Add(dte)
                        ' The second argument preselects a menu entry from the current detail
                        ' sub-tab: sub-tab 0 gives 0 ("B"), sub-tab 1 gives 1 ("N"), and any other
                        ' gives 2 ("Esc").
                        Dim s As String = d.ShowDialog(da, IIf(Me.utabRadnikZaduzenja.SelectedTab.Index = 0, 0, IIf(Me.utabRadnikZaduzenja.SelectedTab.Index = 1, 1, 2)), "Unesi novi zapis:")
                        If s = "B" Then
                            ' With zero or one marked worker, the matching detail sub-tab is
                            ' selected before DetaljiUnos, so the entry targets that grid. With
                            ' two or more marked workers, group entry is used instead.
                            If BrojOznacenihRadnika() <= 1 Then
                                Me.utabRadnikZaduzenja.SelectedTab = utabRadnikZaduzenja.Tabs(0)
                                DetaljiUnos()
                            Else
                                GrupnoUnesiBruto()
                            End If
                        ElseIf s = "N" Then
                            If BrojOznacenihRadnika() <= 1 Then
                                Me.utabRadnikZaduzenja.SelectedTab = utabRadnikZaduzenja.Tabs(1)
                                DetaljiUnos()
                            Else
                                GrupnoUnesiNeto()
                            End If
                        End If
                End Select


            ' F9 on tab 0 acts only when the start button is enabled, and passes Nothing as the
            ' event args.
            Case Keys.F9
                'kad zelimo ispocetka obracunati RESTARTATI
                Select Case Me.UltraTabControl1.SelectedTab.Index
                    Case 0
                        If ubtnZapocniObracun.Enabled Then ubtnZapocniObracun_Click(Me.ubtnZapocniObracun, Nothing)
                    Case 1
                        If e.Shift Or e.Control Or e.Alt Then Exit Sub
                        Dim d As New frmBrziIzbornik 'PONUDA-ZA-UNOS
                        Dim dte As DictionaryEntry
                        Dim da As New ArrayList
                        dte = New DictionaryEntry("O", "obustave") : da.Add(dte)
                        dte = New DictionaryEntry("S", "osiguranja-olakšice") : da.Add(dte)
                        dte = New DictionaryEntry("Esc", "ništa - odustajem") : da.Add(dte)
                        ' Index 2 preselects "Esc", so confirming without a choice does nothing.
                        Dim s As String = d.ShowDialog(da, 2, "Obračunaj/briši:")

                        If s = "O" Then
                            ' When the checkbox is enabled, the "obustave" group is enabled and
                            ' expanded and the checkbox is inverted, so repeated F9+O toggles it.
                            ' When the checkbox is disabled, the group is disabled and collapsed.
                            If CheckBox3.Enabled Then
                                uebRadniciUObracunu.Groups.Item("obustave").Enabled = True
                                uebRadniciUObracunu.Groups.Item("obustave").Expanded = True
                                CheckBox3.Checked = Not (CheckBox3.Checked)
                            Else
                                uebRadniciUObracunu.Groups.Item("obustave").Enabled = False
                                uebRadniciUObracunu.Groups.Item("obustave").Expanded = False
                            End If
                        ElseIf s = "S" Then
                            If CheckBox2.Enabled Then
                                uebRadniciUObracunu.Groups.Item("olaksice").Enabled = True
                                uebRadniciUObracunu.Groups.Item("olaksice").Expanded = True
                                CheckBox2.Checked = Not (CheckBox2.Checked)
                            Else
                                uebRadniciUObracunu.Groups.Item("olaksice").Enabled = False
                                uebRadniciUObracunu.Groups.Item("olaksice").Expanded = False
                            End If
                        End If
                End Select

            ' Delete does nothing on tab 0.
            Case Keys.Delete
                Select Case Me.UltraTabControl1.SelectedTab.Index
                    Case 0 'NISTA
                    Case 1
                        If e.Shift Or e.Alt Or e.Control Then Exit Sub
                        Dim d As New frmBrziIzbornik 'PONUDA-ZA-UNOS
                        Dim dte As DictionaryEntry
                        Dim da As New ArrayList
                        dte = New DictionaryEntry("B", "bruto elementa") : da.Add(dte)
                        dte = New DictionaryEntry("N", "neto elementa") : da.Add(dte)
                        dte = New DictionaryEntry("R", "radnika") : da.Add(dte)
                        dte = New DictionaryEntry("Esc", "ništa - odustajem") : da.Add(dte)
                        ' "R" sits at index 2 in this menu, so the fallback preselection is 3,
                        ' which is "Esc".
                        Dim s As String = d.ShowDialog(da, IIf(Me.utabRadnikZaduzenja.SelectedTab.Index = 0, 0, IIf(Me.utabRadnikZaduzenja.SelectedTab.Index = 1, 1, 3)), "Briši zadani zapis:")
                        If s = "B" Then
                            If BrojOznacenihRadnika() <= 1 Then
                                Me.utabRadnikZaduzenja.SelectedTab = utabRadnikZaduzenja.Tabs(0)
                                DetaljiBrisanje()
                            Else
                                GrupnoBrisiBruto()
                            End If
                        ElseIf s = "N" Then
                            If BrojOznacenihRadnika() <= 1 Then
                                Me.utabRadnikZaduzenja.SelectedTab = utabRadnikZaduzenja.Tabs(1)
                                DetaljiBrisanje()
                            Else
                                GrupnoBrisiNeto()
                            End If
                        ElseIf s = "R" Then
                            ' Worker removal is always a group operation and does not look at the
                            ' marked count.
                            GrupnoBrisiRadnikeIzObracuna()
                        End If


                End Select
            ' F4 and F5 act only on tab 1 without modifiers; the empty Case 0 branches ignore the
            ' key.
            Case Keys.F4
                Select Case Me.UltraTabControl1.SelectedTab.Index
                    Case 0 'NISTA
                    Case 1
                        If e.Shift Or e.Alt Or e.Control Then Exit Sub

                        GrupnoIspisiPlatneListe()

                End Select
            Case Keys.F5
                Select Case Me.UltraTabControl1.SelectedTab.Index
                    Case 0
                    Case 1
                        If e.Shift Or e.Alt Or e.Control Then Exit Sub

                        IspisiPotpisnuListu()

                End Select
            ' Unlike Insert and Delete, Enter ignores the marked-worker count and always edits a
            ' single record on the chosen sub-tab.
            Case Keys.Enter
                Select Case Me.UltraTabControl1.SelectedTab.Index
                    Case 0 'NISTA
                    Case 1
                        If e.Shift Or e.Alt Or e.Control Then Exit Sub
                        Dim d As New frmBrziIzbornik 'PONUDA-ZA-IZMJENU
                        Dim dte As DictionaryEntry
                        Dim da As New ArrayList
                        dte = New DictionaryEntry("B", "bruto elementa") : da.Add(dte)
                        dte = New DictionaryEntry("N", "neto elementa") : da.Add(dte)
                        dte = New DictionaryEntry("Esc", "ništa - odustajem") : da.Add(dte)
                        Dim s As String = d.ShowDialog(da, IIf(Me.utabRadnikZaduzenja.SelectedTab.Index = 0, 0, IIf(Me.utabRadnikZaduzenja.SelectedTab.Index = 1, 1, 2)), "Izmjeni zadani zapis:")
                        If s = "B" Then
                            Me.utabRadnikZaduzenja.SelectedTab = utabRadnikZaduzenja.Tabs(0)
                            DetaljiIzmjena()
                        ElseIf s = "N" Then
                            Me.utabRadnikZaduzenja.SelectedTab = utabRadnikZaduzenja.Tabs(1)
                            DetaljiIzmjena()
                        End If
                End Select
            ' F8 and F11 run on any tab, whatever modifiers are held.
            Case Keys.F8
                NetoUBruto()
            Case Keys.F11
                ProsjekBruto()

            Case Keys.F12
                If Me.UltraTabControl1.SelectedTab.Index <> 1 Then Exit Sub
                If e.Shift Or e.Control Or e.Alt Then Exit Sub
                SkracenaRekapitulacijaObracuna()
            ' Only Shift alone counts. Ctrl+Shift+Escape or Alt+Shift+Escape do nothing here.
            Case Keys.Escape
                'primjerjuje shift-escape , ali moguce i za prosirenje na druge ctrl-escape, A-escape, ili bilo sta drugo....
                If e.Shift And Not (e.Control) And Not (e.Alt) Then
                    IzlazIzObracuna()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' The calculation is saved first because the summary form receives only the calculation code
    ''' and reads its own data from it.
    ''' </summary>
    Private Sub SkracenaRekapitulacijaObracuna()
        SnimiObracunNaBazu()
        Dim d As New frmKratkaSumarnaRekap(CStr(sifraobracuna.Value))
        d.ShowDialog()
    End Sub

    ''' <summary>
    ''' The steps run in order. Tab 1 stays disabled until the datasets are filled, ZapocniPonovo
    ''' has run and the handlers are wired.
    ''' </summary>
    Private Sub frmObracun_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Rows and cells with data errors are marked, and error cells in band 0 get a silver
        ' background.
        UltraGrid2.DisplayLayout.Override.SupportDataErrorInfo = Infragistics.Win.UltraWinGrid.SupportDataErrorInfo.RowsAndCells
        UltraGrid2.DisplayLayout.Bands(0).Override.DataErrorCellAppearance.BackColor = System.Drawing.Color.Silver

        Me.Cursor = Cursors.WaitCursor

        ' Setting Minimized and then Maximized leaves the form maximized whatever state it started
        ' in.
        WindowState = FormWindowState.Minimized : WindowState = FormWindowState.Maximized

        Me.UltraTabControl1.Tabs.Item(1).Enabled = False

        Me.dakorisnik.Fill(Me.dskorisnik)
        ' Constraints on ObracunDataSet1 are enforced from here on.
        ObracunDataSet1.EnforceConstraints = True

        Me.daGrupeOlaksica.Fill(Me.dsGrupeOlaksica)
        PripremiKontrole()

        ' dsradnik is set to RadnikDataSet1 only after ZapocniPonovo has run.
        ZapocniPonovo()

        dsradnik = Me.RadnikDataSet1

        'DELEGATE-i za ostale kontrole
        AddHandler Me.mjesecobracuna.ValueChanged, AddressOf AzurirajDatumObracunaStaza
        AddHandler Me.godinaobracuna.ValueChanged, AddressOf AzurirajDatumObracunaStaza

        Me.UltraTabControl1.Tabs.Item(1).Enabled = True

        ' Both detail grids share one double-click handler for editing a row.
        AddHandler Me.ugrdBruto.DoubleClickRow, AddressOf DetaljiIzmjena_DoubleClickRow
        AddHandler Me.ugrdNeto.DoubleClickRow, AddressOf DetaljiIzmjena_DoubleClickRow
        Me.uebRadniciUObracunu.Groups.Item("izracuni").Expanded = False
        Me.uebRadniciUObracunu.Groups.Item("trenutniobracun").Expanded = False

        SrediExplorerBar()

        Me.Cursor = Cursors.Default


        PostaviBindingZaVrsteObustava()

        ' AzurirajObracunKriznog runs after PregledObracuna and after the date handlers are wired.
        PregledObracuna()

        AzurirajObracunKriznog()

        ' Every edit control gets select-all behaviour.
        VGHelper.InfraCustom.PostaviSelectAllSvimEditKontrolama(Me)

        Me.mjesecobracuna.Focus()

    End Sub

    ''' <summary>
    ''' Skipped while moguceispravke is True. Otherwise it moves m_cm to each row and calls the
    ''' position handler directly, so per-row logic runs for every row. It then restores the
    ''' starting position and calls the handler once more. Example: with 3 rows at position 1 it
    ''' visits 0, 1 and 2, then returns to 1.
    ''' </summary>
    Private Sub AzurirajObracunKriznog()
        If moguceispravke Then Exit Sub

        If Not m_cm Is Nothing Then
            If m_cm.Count > 0 Then
                Dim pos As Integer = m_cm.Position
                For i As Integer = 0 To m_cm.Count - 1
                    m_cm.Position = i
                    Me.m_cm_PositionChanged(Nothing, Nothing)
                Next
                m_cm.Position = pos
                Me.m_cm_PositionChanged(Nothing, Nothing)
            End If
        End If

    End Sub

    ''' <summary>
    ''' chkkriznichanging is True only while the checkbox is being set from code, so code watching
    ''' the checkbox can tell that apart from a user click.
    ''' </summary>
    Private Sub DodajKP()
        chkkriznichanging = True
        chkKrizniPorez.Checked = True
        chkkriznichanging = False

        Dim cn As SqlConnection = New SqlConnection(g_sCnnString)
        Dim s As String = "UPDATE krizniporezstatus SET KrizniPorezAktivan = 'True' WHERE obracunid = @obracunid"
        Dim cmd As New SqlCommand
        ' Concatenating with "" turns a null code value into a string instead of a failed
        ' conversion.
        cmd.Parameters.AddWithValue("@obracunid", CStr("" & Me.sifraobracuna.Value))
        Try
            cn.Open()
            cmd.Connection = cn
            cmd.CommandText = s
            cmd.ExecuteNonQuery()
            cn.Close()
        Catch ex As Exception
            MsgBox("Greška pri izvršavanju")
        Finally
            cn.Dispose()
        End Try

        ' Recalculates with the crisis tax on, then walks all rows again through
        ' AzurirajObracunKriznog.
        Obracun(True)

        AzurirajObracunKriznog()

    End Sub

    ''' <summary>
    ''' Does two separate database steps, each on its own connection: it sets the status to False,
    ''' then deletes the crisis-tax item rows for this calculation.
    ''' </summary>
    Private Sub UkloniKP()
        chkkriznichanging = True
        chkKrizniPorez.Checked = False
        chkkriznichanging = False

        'UPDATE STANJE KRIZNI POREZ NA FALSE
        Dim cn As SqlConnection = New SqlConnection(g_sCnnString)
        ' Holds the number of deleted rows for the final message. It stays 0 if the delete fails.
        Dim n As Integer
        Dim s As String = "UPDATE krizniporezstatus SET KrizniPorezAktivan = 'False' WHERE obracunid = @obracunid"
        Dim cmd As New SqlCommand
        cmd.Parameters.AddWithValue("@obracunid", CStr("" & Me.sifraobracuna.Value))
        Try
            cn.Open()
            cmd.Connection = cn
            cmd.CommandText = s
            cmd.ExecuteNonQuery()
            cn.Close()
        Catch ex As Exception
            MsgBox("Greška pri izvršavanju")
        Finally
            cn.Dispose()
        End Try
        cn = New SqlConnection(g_sCnnString)
        s = "DELETE FROM krizniporezstavke WHERE obracunid = @obracunid"
        cmd = New SqlCommand
        cmd.Parameters.AddWithValue("@obracunid", CStr("" & Me.sifraobracuna.Value))
        Try
            cn.Open()
            cmd.Connection = cn
            cmd.CommandText = s
            n = cmd.ExecuteNonQuery()
            cn.Close()
        Catch ex As Exception
            MsgBox("Greška pri izvršavanju")
        Finally
            cn.Dispose()
        End Try

        ' Recalculates with the crisis tax off. Unlike DodajKP, it does not then walk the rows
        ' through AzurirajObracunKriznog.
        Obracun(False)

        MsgBox("Obrisano " & n & " zapisa Kriznog poreza.")

    End Sub



    ''' <summary>
    ''' Sets DATUMOBRACUNASTAZA to the last day of the selected month in three cases: it is empty,
    ''' it equals the DateSerial(1900, 1, 1) placeholder, or it lies outside that month.
    ''' </summary>
    Private Sub AzurirajDatumObracunaStaza(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim goPostaviNaPoslijedniDanMjeseca As Boolean = False
        If DATUMOBRACUNASTAZA.Value Is DBNull.Value OrElse DATUMOBRACUNASTAZA.Value = DateSerial(1900, 1, 1) Then
            goPostaviNaPoslijedniDanMjeseca = True
        End If
        ' The range check runs only when N20 gives both year and month above zero. The text is
        ' read as day.month.year, split on dots at indexes 0, 1 and 2.
        If VGHelper.DBFunkcije.N20(godinaobracuna.Value) > 0 And VGHelper.DBFunkcije.N20(mjesecobracuna.Value) > 0 Then
            ' Example: for month 4, any date before day 1 or after day 30 of that month counts as
            ' out of range.
            If DateSerial(CInt(DATUMOBRACUNASTAZA.Text.Split(CChar("."))(2)), CInt(DATUMOBRACUNASTAZA.Text.Split(CChar("."))(1)), CInt(DATUMOBRACUNASTAZA.Text.Split(CChar("."))(0))) < DateSerial(CInt(godinaobracuna.Value), CInt(mjesecobracuna.Value), 1) _
            Or _
            DateSerial(CInt(DATUMOBRACUNASTAZA.Text.Split(CChar("."))(2)), CInt(DATUMOBRACUNASTAZA.Text.Split(CChar("."))(1)), CInt(DATUMOBRACUNASTAZA.Text.Split(CChar("."))(0))) > DateSerial(CInt(godinaobracuna.Value), CInt(mjesecobracuna.Value), Date.DaysInMonth(CInt(godinaobracuna.Value), CInt(mjesecobracuna.Value))) _
            Then
                goPostaviNaPoslijedniDanMjeseca = True
            End If
        End If

        If goPostaviNaPoslijedniDanMjeseca Then
            ' First it takes day 1 of the next month, then steps back one day. For month 12, month
            ' 13 rolls into January of the next year, so the result is day 31 of December. Any
            ' exception, such as a non-numeric year, leaves the value as it was.
            Try
                DATUMOBRACUNASTAZA.Value = DateSerial(CInt(godinaobracuna.Value), CInt(mjesecobracuna.Value) + 1, 1)
                DATUMOBRACUNASTAZA.Value = DateAdd(DateInterval.Day, -1, CDate(DATUMOBRACUNASTAZA.Value))
            Catch ex As Exception
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Adds Enter-as-Tab and select-on-focus to the header fields and fixes column order.
    ''' infrTxtOpis gets only select-on-focus, and sifraobracuna gets only Enter-as-Tab.
    ''' </summary>
    Private Sub PripremiKontrole()
        AddHandler Me.sifraobracuna.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.mjesecobracuna.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.godinaobracuna.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.mjesecisplate.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.godinaisplate.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.tjednifondsati.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.mjesecnifondsati.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.osnovnioo.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.OBRACUNSKAOSNOVICA.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.DATUMOBRACUNASTAZA.KeyDown, AddressOf PretvoriEnterUTab

        AddHandler Me.mjesecobracuna.GotFocus, AddressOf Kontrola_GotFocus
        AddHandler Me.godinaobracuna.GotFocus, AddressOf Kontrola_GotFocus
        AddHandler Me.mjesecisplate.GotFocus, AddressOf Kontrola_GotFocus
        AddHandler Me.godinaisplate.GotFocus, AddressOf Kontrola_GotFocus
        AddHandler Me.tjednifondsati.GotFocus, AddressOf Kontrola_GotFocus
        AddHandler Me.mjesecnifondsati.GotFocus, AddressOf Kontrola_GotFocus
        AddHandler Me.osnovnioo.GotFocus, AddressOf Kontrola_GotFocus
        AddHandler Me.OBRACUNSKAOSNOVICA.GotFocus, AddressOf Kontrola_GotFocus
        AddHandler Me.DATUMOBRACUNASTAZA.GotFocus, AddressOf Kontrola_GotFocus
        AddHandler Me.infrTxtOpis.GotFocus, AddressOf Kontrola_GotFocus

        ' The "Oznacen" column is placed first in both grids, and "AUTOMATSKI" is placed at
        ' position 3 in UltraGrid2.
        Me.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Oznacen").Header.VisiblePosition = 0
        Me.UltraGrid2.DisplayLayout.Bands(0).Columns.Item("Oznacen").Header.VisiblePosition = 0
        Me.UltraGrid2.DisplayLayout.Bands(0).Columns.Item("AUTOMATSKI").Header.VisiblePosition = 3


    End Sub

    Private Sub PretvoriEnterUTab(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            ' SendKeys moves focus to the next control in tab order, as if Tab were pressed.
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub Kontrola_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Late-bound call, so the sender must have a SelectAll method. Otherwise it fails at run
        ' time.
        sender.SelectAll()
    End Sub

    Private Sub NapuniBrutoElemente()
        Dim BrutoElementAdapter As New ELEMENTDataAdapter
        ' Clearing first means each refill replaces the rows instead of adding to them. The bruto
        ' set loads element type 2 and the neto set below loads type 1.
        BrutoElementDataSet1.Clear()
        BrutoElementAdapter.FillByIDVRSTAELEMENTA(BrutoElementDataSet1, 2)
    End Sub

    Private Sub NapuniNetoElemente()
        Dim NetoElementAdapter As New ELEMENTDataAdapter
        NetoElementDataSet1.Clear()
        NetoElementAdapter.FillByIDVRSTAELEMENTA(NetoElementDataSet1, 1)
    End Sub

    Private Sub NapuniOlaksice()
        Dim OlaksiceAdapter As New OLAKSICEDataAdapter
        OlaksiceDataSet1.Clear()
        OlaksiceAdapter.Fill(OlaksiceDataSet1)
    End Sub

    Private Sub NapuniObustave()
        Dim ObustaveAdapter As New OBUSTAVADataAdapter
        ObustavaDataSet1.Clear()
        ObustaveAdapter.Fill(ObustavaDataSet1)
    End Sub


End Class
