' Handles the form's keyboard shortcuts and its first load. ProcessCmdKey closes the form on a
' plain Escape before any other handler sees it, while the KeyDown handler dispatches the other
' keys first by key and then by the selected main tab. Several of those keys open a quick-choice
' menu and then send the work either to the single-record detail routines or to the group
' routines, depending on how many workers are marked. Load fills the lookup data sets, wires
' control events and then starts a fresh calculation. The Napuni routines reload element, relief
' and deduction lookups, and postavibinding ties the header editors to the OBRACUN table.
Imports System
Imports System.Windows.Forms
Imports System.Runtime.InteropServices
Imports ZalbeNex
#Region "frmObracunDD"
Partial Public Class frmObracunDD
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stays Nothing until Load assigns it, after ZapocniPonovo has already run.
    ''' </summary>
    Private dsradnik As RADNIKDataSet
    Private WithEvents m_cm As CurrencyManager

    ''' <summary>
    ''' Intercepts Escape at command-key level, so a plain Escape closes the form and returns True
    ''' before KeyDown is raised. Shift+Escape arrives as Keys.Escape Or Keys.Shift, which does not
    ''' equal Keys.Escape, so it goes to the base class and can reach the Shift+Escape case in
    ''' KeyDown.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If msg.Msg = Win32.WM_KEYDOWN Or msg.Msg = Win32.WM_SYSKEYDOWN Then
            Select Case keyData
                Case Keys.Escape
                    Me.Close()
                    Return True
                Case Else
                    Return MyBase.ProcessCmdKey(msg, keyData)
            End Select
        End If
    End Function
    ''' <summary>
    ''' Picks the action by key first and then by the index of the selected main tab. Most branches
    ''' require that no modifier be held, so Shift, Alt or Ctrl with the same key does nothing here.
    ''' </summary>
    Private Sub frmObracun_KeyDown(ByVal sender As System.Object, _
            ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
#Region "insert"
            Case Keys.Insert
                Select Case Me.UltraTabControl1.SelectedTab.Index
#Region "tab1"
                    Case 0
                        'od F1.keydown
                        If e.Shift = False And e.Alt = False And e.Control = False Then
                            'Unos novog radnika u skup radnika za obračun parametara
                            Parametri_DodajOznaceneRadnike()
                        End If
#End Region
#Region "tab2"
                    Case 1
                        'od F1.keydown
                        If e.Shift = False And e.Alt = False And e.Control = False Then
                            'Unesi novi zapis: bruto/neto elementa
                            Dim br As New frmBrziIzbornik
                            ' Each menu entry pairs the key string that ShowDialog returns with
                            ' its caption. Any value that is neither B nor N, such as Esc, leaves
                            ' the branch without doing anything.
                            Dim al As New ArrayList
                            al.Add(New DictionaryEntry("B", "bruto elementa"))
                            al.Add(New DictionaryEntry("N", "neto elementa"))
                            al.Add(New DictionaryEntry("Esc", "ništa - odustajem"))
                            ' The second argument preselects a menu entry that follows the detail
                            ' sub-tab. Sub-tab 0 gives entry 0 (B), sub-tab 1 gives entry 1 (N),
                            ' and any other sub-tab gives entry 2, the Esc entry.
                            Dim u As String = br.ShowDialog(al, _
                                IIf(Me.utabRadnikZaduzenja.SelectedTab.Index = 0, 0, IIf(Me.utabRadnikZaduzenja.SelectedTab.Index = 1, 1, 2)), _
                                "Unesi novi zapis:")

                            If u = "B" Then
                                'Izbor unosa bruta
                                If Me.BrojOznacenihRadnika() <= 1 Then
                                    Me.utabRadnikZaduzenja.SelectedTab = Me.utabRadnikZaduzenja.Tabs(0)
                                    Me.DetaljiUnos()
                                Else
                                    Me.GrupnoUnesiBruto()
                                End If
                            ElseIf u = "N" Then
                                'Izbor unosa neta
                                If Me.BrojOznacenihRadnika() <= 1 Then
                                    Me.utabRadnikZaduzenja.SelectedTab = Me.utabRadnikZaduzenja.Tabs(1)
                                    Me.DetaljiUnos()
                                Else
                                    Me.GrupnoUnesiNeto()
                                End If
                            End If
                        End If
#End Region
#Region "tab3"
                    Case 2
#End Region
                End Select
#End Region
            ' F9 on the first tab starts the run only while the start button is enabled. The
            ' button's click handler is called with a Nothing event argument. On other tabs F9
            ' is left to the later F9 case.
            Case IIf(Me.UltraTabControl1.SelectedTab.Index = 0, Keys.F9, Keys.None)
                If Me.UltraTabControl1.SelectedTab.Index = 0 And Me.ubtnZapocniObracun.Enabled = True Then
                    Me.ubtnZapocniObracun_Click(Me.ubtnZapocniObracun, Nothing)
                End If
#Region "Delete"
            Case Keys.Delete
                Select Case Me.UltraTabControl1.SelectedTab.Index
#Region "tab2"
                    Case 1
                        If e.Shift = False And e.Alt = False And e.Control = False Then
                            'Brisi zadani zapis: bruto/neto elementa
                            Dim br As New frmBrziIzbornik
                            Dim al As New ArrayList
                            al.Add(New DictionaryEntry("B", "bruto elementa"))
                            al.Add(New DictionaryEntry("N", "neto elementa"))
                            al.Add(New DictionaryEntry("R", "radnika"))
                            al.Add(New DictionaryEntry("Esc", "ništa - odustajem"))
                            ' This menu has four entries, so the fallback preselection is 3 rather
                            ' than 2, which keeps the Esc entry as the default. For example,
                            ' sub-tab 2 preselects Esc and sub-tab 1 preselects N.
                            Dim u As String = br.ShowDialog( _
                                al, _
                                IIf(Me.utabRadnikZaduzenja.SelectedTab.Index = 0, _
                                    0, _
                                    IIf(Me.utabRadnikZaduzenja.SelectedTab.Index = 1, 1, 3)), _
                                "Briši zadani zapis:")
                            If u = "B" Then
                                'Briši bruto
                                If Me.BrojOznacenihRadnika <= 1 Then
                                    Me.utabRadnikZaduzenja.SelectedTab = Me.utabRadnikZaduzenja.Tabs(0)
                                    Me.DetaljiBrisanje()
                                Else
                                    Me.GrupnoBrisiBruto()
                                End If
                            ElseIf u = "N" Then
                                If Me.BrojOznacenihRadnika <= 1 Then
                                    Me.utabRadnikZaduzenja.SelectedTab = Me.utabRadnikZaduzenja.Tabs(1)
                                    Me.DetaljiBrisanje()
                                Else
                                    Me.GrupnoBrisiNeto()
                                End If
                            ElseIf u = "R" Then
                                ' Removing workers is always done by the group routine, whatever
                                ' the number of marked workers.
                                Me.GrupnoBrisiRadnikeIzObracuna()
                            End If
                        End If
#End Region
                End Select
#End Region
            Case Keys.F4
                Select Case Me.UltraTabControl1.SelectedTab.Index
                    Case 1
                        If e.Shift = False And e.Alt = False And e.Control = False Then
                            'Ispis liste za zadane parametre
                            Me.GrupnoIspisiPlatneListe()
                        End If
                End Select
            Case Keys.Return
                Select Case Me.UltraTabControl1.SelectedTab.Index
                    Case 1
                        If e.Shift = False And e.Alt = False And e.Control = False Then
                            'Izmjeni zadani zapis: bruto/neto iznosa elementa
                            Dim br As New frmBrziIzbornik
                            Dim al As New ArrayList
                            al.Add(New DictionaryEntry("B", "bruto elementa"))
                            al.Add(New DictionaryEntry("N", "neto elementa"))
                            al.Add(New DictionaryEntry("Esc", "ništa - odustajem"))
                            Dim u As String = br.ShowDialog( _
                                al, _
                                IIf(Me.utabRadnikZaduzenja.SelectedTab.Index = 0, 0, _
                                 IIf(Me.utabRadnikZaduzenja.SelectedTab.Index = 1, 1, 2)), "Izmjeni zadani zapis:")
                            ' Unlike Insert and Delete, editing never checks how many workers are
                            ' marked; it always switches the sub-tab and edits the detail record.
                            If u = "B" Then
                                Me.utabRadnikZaduzenja.SelectedTab = Me.utabRadnikZaduzenja.Tabs(0)
                                Me.DetaljiIzmjena()
                            ElseIf u = "N" Then
                                Me.utabRadnikZaduzenja.SelectedTab = Me.utabRadnikZaduzenja.Tabs(1)
                                Me.DetaljiIzmjena()
                            End If
                        End If
                End Select
            Case Keys.F8
                ' F8 runs on any tab and with any modifiers, because this branch checks neither.
                Me.NetoUBruto()
            Case Keys.F9
                Select Case Me.UltraTabControl1.SelectedTab.Index
                    Case 1
                        If e.Shift = False And e.Control = False And e.Alt = False Then
                            Dim br As New frmBrziIzbornik
                            Dim al As New ArrayList
                            al.Add(New DictionaryEntry("O", "obustave"))
                            al.Add(New DictionaryEntry("S", "osiguranja-olakšice"))
                            al.Add(New DictionaryEntry("Esc", "ništa - odustajem"))
                            ' The preselected index 2 is the Esc entry, so pressing Enter straight
                            ' away cancels.
                            Dim u As String = br.ShowDialog(al, 2, "Obračunaj/briši:")
                            If u = "O" Then
                                'Obračunaj brisi obustave
                                If Me.CheckBox3.Enabled = True Then
                                    Me.uebRadniciUObracunu.Groups("obustave").Enabled = True
                                    Me.uebRadniciUObracunu.Groups("obustave").Expanded = True
                                    Me.CheckBox3.Checked = Not (Me.CheckBox3.Checked)
                                Else
                                    Me.uebRadniciUObracunu.Groups("obustave").Enabled = False
                                    Me.uebRadniciUObracunu.Groups("obustave").Expanded = False
                                End If
                            ElseIf u = "S" Then
                                'Obračunaj brisi olakšice i osiguranja
                                If Me.CheckBox2.Enabled = True Then
                                    Me.uebRadniciUObracunu.Groups("olaksice").Enabled = True
                                    Me.uebRadniciUObracunu.Groups("olaksice").Expanded = True
                                    Me.CheckBox2.Checked = Not (Me.CheckBox2.Checked)
                                Else
                                    Me.uebRadniciUObracunu.Groups("olaksice").Enabled = False
                                    Me.uebRadniciUObracunu.Groups("olaksice").Expanded = False
                                End If
                            End If
                        End If
                End Select
            Case Keys.F12
                Select Case Me.UltraTabControl1.SelectedTab.Index
                    Case 1
                        If e.Shift = False And e.Control = False And e.Alt = False Then
                            Me.SkracenaRekapitulacijaObracuna()
                        End If
                End Select
            Case Keys.Escape
                ' Only Shift+Escape reaches here. A plain Escape has already closed the form in
                ' ProcessCmdKey.
                If e.Shift = True And e.Control = False And e.Alt = False Then
                    Me.IzlazIzObracuna()
                End If
        End Select
    End Sub
    Private Sub SkracenaRekapitulacijaObracuna()
        ' The calculation is saved before the recap is built, so the recap form receives the
        ' current calculation code from sifraobracuna as a string. The modal form is disposed
        ' explicitly, because ShowDialog does not dispose it on close.
        Me.SnimiObracunNaBazu()
        Dim fr As New frmKratkaSumarnaRekap(CStr(Me.sifraobracuna.Value))
        fr.ShowDialog()
        fr.Dispose()
    End Sub
    Private Sub frmObracun_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dadruginacin As DRUGIDOHODAKDataAdapter
        Dim dasppz As New SKUPPOREZAIDOPRINOSADataAdapter
        ' Constraints are switched off before Fill so that loaded rows which break the data set's
        ' constraints do not make Fill throw.
        Me.dsSkupPorIdop.EnforceConstraints = False
        dasppz.Fill(Me.dsSkupPorIdop)
        ' Lets UltraGrid2 show row and cell error information from the data source, with the error
        ' cells of band 0 shaded silver.
        Me.UltraGrid2.DisplayLayout.Override.SupportDataErrorInfo = Infragistics.Win.UltraWinGrid.SupportDataErrorInfo.RowsAndCells
        Me.UltraGrid2.DisplayLayout.Bands(0).Override.DataErrorCellAppearance.BackColor = Color.Silver

        Me.Cursor = Cursors.WaitCursor
        'rjesenje za pozicije kolona u Ultra kontroli
        Me.WindowState = FormWindowState.Minimized
        Me.WindowState = FormWindowState.Maximized
        ' The second main tab starts disabled, and nothing in this method enables it.
        Me.UltraTabControl1.Tabs(1).Enabled = False


        dadruginacin = New DRUGIDOHODAKDataAdapter
        Me.dsNACIN.EnforceConstraints = False
        dadruginacin.Fill(Me.dsNACIN)
        Me.dakorisnik.Fill(Me.dskorisnik)
        ' Unlike the lookup data sets filled here, the calculation data set keeps its constraints
        ' switched on.
        Me.ObracunDataSet1.EnforceConstraints = True
        Me.daGrupeOlaksica.Fill(Me.dsGrupeOlaksica)
        ' Events and column positions are set up before ZapocniPonovo, so the Enter-to-Tab and
        ' select-all handlers are already active when the fresh calculation starts.
        PripremiKontrole()
        Me.ZapocniPonovo()
        dsradnik = Me.RadnikDataSet1
        ' Processes pending window messages so that the minimise/maximise and the fills are
        ' painted before the remaining setup.
        Application.DoEvents()
        AddHandler Me.ugrdBruto.DoubleClickRow, AddressOf Me.DetaljiIzmjena_DoubleClickRow
        Me.uebRadniciUObracunu.Groups("izracuni").Expanded = True
        Me.uebRadniciUObracunu.Groups("trenutniobracun").Expanded = True
        Me.SrediExplorerBar()
        Me.Cursor = Cursors.Default

        Me.PregledObracuna()
        ' Runs last, after every control above has been created and arranged.
        VGHelper.InfraCustom.PostaviSelectAllSvimEditKontrolama(Me)
    End Sub
    ''' <summary>
    ''' sifraobracuna gets Enter-as-Tab but not select-on-focus, while infrTxtOpis gets
    ''' select-on-focus but not Enter-as-Tab. The column-position lines assume the grids already
    ''' have band 0 with the named columns.
    ''' </summary>
    Private Sub PripremiKontrole()
        AddHandler Me.sifraobracuna.KeyDown, AddressOf Me.PretvoriEnterUTab
        AddHandler Me.mjesecisplate.KeyDown, AddressOf Me.PretvoriEnterUTab
        AddHandler Me.godinaisplate.KeyDown, AddressOf Me.PretvoriEnterUTab
        AddHandler Me.DATUMOBRACUNASTAZA.KeyDown, AddressOf Me.PretvoriEnterUTab
        AddHandler Me.mjesecisplate.GotFocus, AddressOf Me.Kontrola_GotFocus
        AddHandler Me.godinaisplate.GotFocus, AddressOf Me.Kontrola_GotFocus
        AddHandler Me.DATUMOBRACUNASTAZA.GotFocus, AddressOf Me.Kontrola_GotFocus
        AddHandler Me.infrTxtOpis.GotFocus, AddressOf Me.Kontrola_GotFocus
        Me.UltraGrid1.DisplayLayout.Bands(0).Columns("Oznacen").Header.VisiblePosition = 0
        Me.UltraGrid2.DisplayLayout.Bands(0).Columns("Oznacen").Header.VisiblePosition = 0
        Me.UltraGrid2.DisplayLayout.Bands(0).Columns("AUTOMATSKI").Header.VisiblePosition = 3
    End Sub
    ''' <summary>
    ''' Sends a Tab keystroke to move focus to the next control. The event is not marked handled,
    ''' and every key other than Enter is ignored.
    ''' </summary>
    Private Sub PretvoriEnterUTab(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub Kontrola_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The call is late-bound, so it works for any sender that exposes SelectAll. A sender
        ' without that method fails at run time instead of at compile time.
        sender.SelectAll()
    End Sub
    Private Sub NapuniBrutoElemente()
        Dim ea As New ELEMENTDataAdapter
        ' The data set is cleared first so that a reload replaces the previous elements instead of
        ' merging with them. This set is filled with element type 2, while the neto set below uses
        ' type 1.
        Me.BrutoElementDataSet1.Clear()
        ea.FillByIDVRSTAELEMENTA(Me.BrutoElementDataSet1, 2)
    End Sub
    Private Sub NapuniNetoElemente()
        Dim ea As New ELEMENTDataAdapter
        Me.NetoElementDataSet1.Clear()
        ea.FillByIDVRSTAELEMENTA(Me.NetoElementDataSet1, 1)
    End Sub
    Private Sub NapuniOlaksice()
        Dim ea As New OLAKSICEDataAdapter
        ' The data set is cleared before Fill, so each call leaves only the rows returned by the
        ' latest load.
        Me.OlaksiceDataSet1.Clear()
        ea.Fill(Me.OlaksiceDataSet1)
    End Sub
    Private Sub NapuniObustave()
        Dim ea As New OBUSTAVADataAdapter
        Me.ObustavaDataSet1.Clear()
        ea.Fill(Me.ObustavaDataSet1)
    End Sub
    Private Sub postavibinding()
        ' Binds each editor's Value to a column of the current OBRACUN row. WinForms rejects a
        ' second binding on the same property, so this must run only once per set of controls.
        Me.mjesecisplate.DataBindings.Add("Value", Me.dsObracun.OBRACUN, "mjesecisplate")
        Me.godinaisplate.DataBindings.Add("Value", Me.dsObracun.OBRACUN, "godinaisplate")
        Me.sifraobracuna.DataBindings.Add("Value", Me.dsObracun.OBRACUN, "idobracun")
        Me.DATUMOBRACUNASTAZA.DataBindings.Add("Value", Me.dsObracun.OBRACUN, "datumobracunastaza")
        Me.infrTxtOpis.DataBindings.Add("Value", Me.dsObracun.OBRACUN, "SVRHAOBRACUNA")
    End Sub
    ''' <summary>
    ''' Designer-style WithEvents fields. The data sets hold the lookups filled above, and the grids
    ''' and editors are the controls referenced throughout this class.
    ''' </summary>
    Friend WithEvents OlaksiceDataSet1 As OLAKSICEDataSet
    Friend WithEvents ObustavaDataSet1 As OBUSTAVADataSet
    Friend WithEvents NetoElementDataSet1 As ELEMENTDataSet
    Friend WithEvents BrutoElementDataSet1 As ELEMENTDataSet
    Friend WithEvents ugrdBruto As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents RadnikDataSet1 As RADNIKDataSet
    Friend WithEvents godinaisplate As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents mjesecisplate As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
End Class
#End Region
