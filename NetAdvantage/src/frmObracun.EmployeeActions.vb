' Handles the payroll run form's side panel actions. These include switching reliefs and
' deductions on or off for the whole run, marking workers in two grids, sending explorer-bar items
' to single-worker or group operations, and sizing the bar. Toggling either checkbox flips a
' form-level flag and then calls Obracun_Za_Sve. That method passes every OBRACUN1 row through
' novi_obracun, saves the run, and refreshes the recapitulation for the current row. The
' suspend_checkbox2 and suspend_checkbox3 flags let other code change the checkboxes without a
' recalculation. Whether the annual tax group and tab are visible depends on the run being closed,
' the payment month and any stored annual records, and is rechecked after a run is started or
' extended.
Imports NetAdvantage
Imports System.Data.SqlClient

Partial Public Class frmObracun
    Inherits System.Windows.Forms.Form


#Region " SKLAD OBRAČUNA SE OBLIKUJE OVISNO O OLAKŠICAMA I OBUSTAVAMA "

    ''' <summary>
    ''' Before reliefs are recalculated, runs paid in July 2010 or later are checked for workers
    ''' whose relief type name contains Životno or Zdravstveno. For example, payment year 2010 with
    ''' month 6 skips the check, while 2010 with month 7 or any month of 2011 runs it. A year text
    ''' that Val reads as 0 also skips it.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If Val(godinaisplate.Text) > 2010 Or (Val(godinaisplate.Text) = 2010 And Val(mjesecisplate.Text) >= 7) Then
            Dim cmd As New SqlCommand
            Dim cnn As New SqlConnection

            cnn.ConnectionString = ZalbeNex.Configuration.ConnectionString

            ' Counts distinct workers who are already in OBRACUN1 for this run and are linked to a
            ' relief whose type name matches either pattern. Because the WHERE clause tests t,
            ' only rows where both LEFT JOINs found a type are counted.
            cmd.CommandText = "SELECT Count(Distinct r4.IDRADNIK) FROM RADNIK4 r4 LEFT JOIN OLAKSICE o ON r4.ZADOLAKSICEIDOLAKSICE = o.IDOLAKSICE LEFT JOIN TIPOLAKSICE t ON o.IDTIPOLAKSICE = t.IDTIPOLAKSICE WHERE (t.NAZIVTIPOLAKSICE LIKE '%Životno%' OR t.NAZIVTIPOLAKSICE LIKE '%Zdravstveno%') AND" & vbTab & "r4.IDRADNIK IN (SELECT IDRADNIK FROM OBRACUN1 WHERE IDOBRACUN = @IdObracun)"
            cmd.Parameters.AddWithValue("@IdObracun", sifraobracuna.Text)
            cmd.CommandType = CommandType.Text
            cmd.Connection = cnn

            cnn.Open()
            Dim NadjeniRadniciSaOsiguranjem As Integer = 0
            NadjeniRadniciSaOsiguranjem = cmd.ExecuteScalar 'vraća broj radnika sa olakšicama Životnog osiguranja

            cnn.Close()

            If NadjeniRadniciSaOsiguranjem > 0 Then
                Dim Poruka As String = "Nađeno " & NadjeniRadniciSaOsiguranjem.ToString & " radnika sa olakšicama Životnog i Zdravstvenog osiguranja. Prema izmjenama Zakona o porezu na dohodak od 1.7.2010. navedene olakšice više se ne priznaju i biti će obračunate samo kao obustave. Želite li svejedno obračunati olakšice?"
                ' Any answer other than Yes undoes the user's click. The handler is detached while
                ' the checkbox is flipped back, so the revert does not re-enter this method. When
                ' suspend_checkbox2 is set, the box is left as it is. In both cases the method
                ' exits before the icon update and the recalculation.
                If MsgBox(Poruka, MsgBoxStyle.YesNo, "Nedopuštene olakšice") <> MsgBoxResult.Yes Then
                    If Not suspend_checkbox2 Then
                        RemoveHandler CheckBox2.CheckedChanged, AddressOf CheckBox2_CheckedChanged
                        CheckBox2.Checked = Not CheckBox2.Checked
                        AddHandler CheckBox2.CheckedChanged, AddressOf CheckBox2_CheckedChanged
                    End If
                    Exit Sub
                End If
            End If
        End If

        ' The icon is set from the flag before it is toggled. If a guard below exits early, the
        ' icon still shows the state the run was last calculated with.
        If obracunavaolaksice Then
            uebRadniciUObracunu.Groups("olaksice").Items("obracunajolaksice").Settings.AppearancesSmall.Appearance.Image = imlIzbornik.Images(9)
        Else
            uebRadniciUObracunu.Groups("olaksice").Items("obracunajolaksice").Settings.AppearancesSmall.Appearance.Image = imlIzbornik.Images(8)
        End If

        ' With suspend_checkbox2 set, only the icon is refreshed; the flag and the stored run stay
        ' unchanged. The run is also left alone when MoguceMijenjatiObracun returns False.
        If suspend_checkbox2 Then Exit Sub
        If Not MoguceMijenjatiObracun() Then Exit Sub
        Dim progf As New ProgressForm
        Try
            Try
                ' The flag is flipped before Obracun_Za_Sve, so the recalculation sees the new
                ' setting. CheckBox2.Checked itself is never read; each handled change toggles the
                ' flag once.
                obracunavaolaksice = Not obracunavaolaksice
                Me.Cursor = Cursors.WaitCursor
                If obracunavaolaksice Then
                    progf.SetupAndShow(Me, "Obračun olakšica u tijeku...", True, False)
                Else
                    progf.SetupAndShow(Me, "Brisanje olakšica iz obračuna u tijeku...", True, False)
                End If
                Obracun_Za_Sve(progf)
                ' After the recalculation has finished, the icon is refreshed from the new flag
                ' value.
                If obracunavaolaksice Then
                    uebRadniciUObracunu.Groups("olaksice").Items("obracunajolaksice").Settings.AppearancesSmall.Appearance.Image = imlIzbornik.Images(9)
                Else
                    uebRadniciUObracunu.Groups("olaksice").Items("obracunajolaksice").Settings.AppearancesSmall.Appearance.Image = imlIzbornik.Images(8)
                End If
            Finally
                progf.Finish()
                Me.Cursor = Cursors.Default
            End Try
        Catch ex As Exception
            progf.Finish()
            MessageBox.Show(ex.Message)
            Me.Cursor = Cursors.Default
        End Try
        ' Runs after both success and a caught error, but not on the early exits above.
        AzurirajObracunKriznog()
    End Sub
    ''' <summary>
    ''' Uses the same toggle-and-recalculate flow as the relief handler, but for obracunavaobustave
    ''' with icons 7 and 6. It has no date or insurance check and does not call
    ''' AzurirajObracunKriznog at the end.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If obracunavaobustave Then
            uebRadniciUObracunu.Groups("obustave").Items("obracunajobustave").Settings.AppearancesSmall.Appearance.Image = imlIzbornik.Images(7)
        Else
            uebRadniciUObracunu.Groups("obustave").Items("obracunajobustave").Settings.AppearancesSmall.Appearance.Image = imlIzbornik.Images(6)
        End If

        If suspend_checkbox3 Then Exit Sub
        If Not MoguceMijenjatiObracun() Then Exit Sub
        Dim progf As New ProgressForm
        Try
            Try
                obracunavaobustave = Not obracunavaobustave
                Me.Cursor = Cursors.WaitCursor
                If obracunavaobustave Then
                    progf.SetupAndShow(Me, "Obračun obustava u tijeku...", True, False)
                Else
                    progf.SetupAndShow(Me, "Brisanje obustava iz obračuna u tijeku...", True, False)
                End If
                Obracun_Za_Sve(progf)
                If obracunavaobustave Then
                    uebRadniciUObracunu.Groups("obustave").Items("obracunajobustave").Settings.AppearancesSmall.Appearance.Image = imlIzbornik.Images(7)
                Else
                    uebRadniciUObracunu.Groups("obustave").Items("obracunajobustave").Settings.AppearancesSmall.Appearance.Image = imlIzbornik.Images(6)
                End If
            Finally
                progf.Finish()
                Me.Cursor = Cursors.Default
            End Try
        Catch ex As Exception
            progf.Finish()
            MessageBox.Show(ex.Message)
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region 'SKLAD OBRAČUNA SE OBLIKUJE OVISNO O OLAKŠICAMA I OBUSTAVAMA

#Region " IZVODI OBRAČUN ZA SVE OBRAČUNA"
    ''' <summary>
    ''' pf is optional; when it is Nothing, no progress is reported. NapuniPorezneStope runs once,
    ''' before any row is recalculated.
    ''' </summary>
    Private Sub Obracun_Za_Sve(Optional ByRef pf As ProgressForm = Nothing)
        NapuniPorezneStope()

        MoguciIzlaz = False 'do prekida obracuna prekida nije moguc izlaz
        Dim selRow As System.Data.DataRowView
        'preko svih obračuna
        If moguceispravke Then
            Dim RowCount As Integer = Me.BindingContext(ObracunDataSet1.OBRACUN1).Count
            ' Setting the binding position makes each row Current in turn, so after the loop the
            ' last row is the one selected. Progress is (tmp + 1) / RowCount as a Double: with
            ' four rows it reports 0.25, 0.5, 0.75 and 1.
            For tmp As Integer = 0 To Me.BindingContext(ObracunDataSet1.OBRACUN1).Count - 1
                Me.BindingContext(ObracunDataSet1.OBRACUN1).Position = tmp
                selRow = Me.BindingContext(ObracunDataSet1.OBRACUN1).Current

                If Not (pf Is Nothing) Then pf.ShowProgress((tmp + 1) / RowCount, selRow!PREZIME & " " & selRow!IME)
                novi_obracun(ObracunDataSet1, selRow)
            Next
        End If
        SnimiObracunNaBazu()

        ' The recapitulation is built for m_cm.Current, read after the run has been saved.
        selRow = Me.m_cm.Current
        Rekapitulacija(selRow)

        MoguciIzlaz = True
    End Sub
#End Region

#Region " OBRAČUN GODIŠNJEG POREZA MOGUĆ TEK AKO JE OBRAČUN ZATVOREN - NON User Editable"

    ''' <summary>
    ''' Decides whether the annual tax group and tab are shown for the run in sifraobracuna. The
    ''' group needs a closed run (Zaklj) paid in month 12. Once GodisnjiObracunPoreza holds rows for
    ''' the run, the tab is shown and the flag is set whatever the run's state.
    ''' </summary>
    Private Sub GodisnjiObracunPoreza_FormirajSucelje()
        Dim Zaklj As Boolean
        Dim BrojGodisnjihObracuna As Integer

        Dim Cnn As New System.Data.SqlClient.SqlConnection(g_sCnnString)
        Dim Naredba As String = "SELECT Zaklj FROM Obracun WHERE IdObracun = @IdObracun"
        Dim Cmd As New SqlCommand(Naredba, Cnn)
        Cmd.Parameters.AddWithValue("@IdObracun", sifraobracuna.Text)
        If Cnn.State <> ConnectionState.Open Then Cnn.Open()
        Zaklj = Cmd.ExecuteScalar
        Cnn.Close()

        'treba li vezati grupu - onog momenta kad su Zaklj = True
        If Not Zaklj Or Not (Val(Me.mjesecisplate.Text) = 12) Then
            GodisnjiObracunPorezaValue = False
            uebRadniciUObracunu.Groups("obracunporeza").Visible = False
        Else 'Zaklj = True
            GodisnjiObracunPorezaValue = True
            uebRadniciUObracunu.Groups("obracunporeza").Visible = True
        End If

        'formiranje obračuna - napravljen je ili nije (evidencija preko tablice GodisnjiObracunPoreza)
        Naredba = "SELECT Count(*) FROM GodisnjiObracunPoreza WHERE IdObracun = @IdObracun"
        Cmd = New SqlCommand(Naredba, Cnn)
        Cmd.Parameters.AddWithValue("@IdObracun", sifraobracuna.Text)
        If Cnn.State <> ConnectionState.Open Then Cnn.Open()
        BrojGodisnjihObracuna = Cmd.ExecuteScalar
        Cnn.Close()

        'ako je obračun godišnjeg obračuna već napravljen onda se tab Obračun godišnjeg obračuna
        'vidi bez obzira da li je zatvoren obračun ili ne. U svemu ostalom bit će disabled.
        If (BrojGodisnjihObracuna = 0) Then
            If Not GodisnjiObracunPorezaValue Then
                utabRadnikZaduzenja.Tabs("obracunporeza").Visible = False
            End If
        Else
            utabRadnikZaduzenja.Tabs("obracunporeza").Visible = True
            GodisnjiObracunPorezaValue = True
        End If
    End Sub

#End Region 'OBRAČUN GODIŠNJEG POREZA MOGUĆ TEK AKO JE OBRAČUN ZATVOREN - NON User Editable

#Region " AKCIJE NAD RADNICIMA KOJI SUDJELUJU U TEKUĆEM OBRAČUNU "
    ''' <summary>
    ''' Counts the UltraGrid1 rows whose oznacen cell converts to True through CBool.
    ''' </summary>
    Private Function Parametri_BrojOznacenihRadnika() As Integer
        Dim iCount As Integer = 0
        For tmp As Integer = 0 To Me.UltraGrid1.Rows.Count - 1
            If CBool(UltraGrid1.Rows(tmp).Cells("oznacen").Value) Then iCount += 1
        Next
        Return iCount
    End Function
    ''' <summary>
    ''' Counts marked rows in UltraGrid2. The item-click handler uses this count to choose between
    ''' single-worker and group operations.
    ''' </summary>
    Private Function BrojOznacenihRadnika() As Integer
        Dim iCount As Integer = 0
        For tmp As Integer = 0 To Me.UltraGrid2.Rows.Count - 1
            If CBool(UltraGrid2.Rows(tmp).Cells("oznacen").Value) Then iCount += 1
        Next
        Return iCount
    End Function

    ''' <summary>
    ''' Marks every UltraGrid2 row, then commits the current edit on the OBRACUN1 binding. Any
    ''' exception from the commit is swallowed.
    ''' </summary>
    Private Sub RadniciUObracunu_OznaciSve()
        For tmp As Integer = 0 To Me.UltraGrid2.Rows.Count - 1
            UltraGrid2.Rows(tmp).Cells("oznacen").Value = True
        Next
        Try
            Me.BindingContext(ObracunDataSet1.OBRACUN1).EndCurrentEdit()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Clears every mark, then commits on the OBRACUN1 binding the same way as marking all does.
    ''' </summary>
    Private Sub RadniciUObracunu_SkiniOznakeSvima()
        For tmp As Integer = 0 To Me.UltraGrid2.Rows.Count - 1
            UltraGrid2.Rows(tmp).Cells("oznacen").Value = False
        Next
        Try
            Me.BindingContext(ObracunDataSet1.OBRACUN1).EndCurrentEdit()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A double-click toggles the row's mark. Unlike the UltraGrid2 handler, this one commits
    ''' nothing to a binding afterwards.
    ''' </summary>
    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        If UltraGrid1.Rows(e.Row.Index).Cells("oznacen").Value = True Then
            UltraGrid1.Rows(e.Row.Index).Cells("oznacen").Value = False
        Else
            UltraGrid1.Rows(e.Row.Index).Cells("oznacen").Value = True
        End If
    End Sub

    Private Sub UltraGrid2_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid2.DoubleClickRow
        If UltraGrid2.Rows(e.Row.Index).Cells("oznacen").Value = True Then
            UltraGrid2.Rows(e.Row.Index).Cells("oznacen").Value = False
        Else
            UltraGrid2.Rows(e.Row.Index).Cells("oznacen").Value = True
        End If
        Try
            Me.BindingContext(ObracunDataSet1.OBRACUN1).EndCurrentEdit()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Resize can fire while the form is still being built, before the explorer bar exists;
    ''' SrediExplorerBar checks for that.
    ''' </summary>
    Private Sub frmObracun_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        SrediExplorerBar()
    End Sub
    ''' <summary>
    ''' Dispatches on the clicked item's Key. Keys not listed here are ignored.
    ''' </summary>
    Private Sub uebRadniciUObracunu_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles uebRadniciUObracunu.ItemClick
        Select Case e.Item.Key
            Case "unesibruto"
                ' With zero or one marked worker, the single-worker path runs on tab 0 for bruto
                ' items or tab 1 for neto items. With two or more marked workers, the group
                ' operation runs instead.
                If BrojOznacenihRadnika() <= 1 Then
                    Me.utabRadnikZaduzenja.SelectedTab = Me.utabRadnikZaduzenja.Tabs(0)
                    DetaljiUnos()
                Else
                    GrupnoUnesiBruto()
                End If
            Case "izmjenibruto"
                ' Edits always go through the single-worker path, however many workers are marked.
                Me.utabRadnikZaduzenja.SelectedTab = Me.utabRadnikZaduzenja.Tabs(0)
                DetaljiIzmjena()
            Case "brisibruto"
                If BrojOznacenihRadnika() <= 1 Then
                    Me.utabRadnikZaduzenja.SelectedTab = Me.utabRadnikZaduzenja.Tabs(0)
                    DetaljiBrisanje()
                Else
                    GrupnoBrisiBruto()
                End If
            Case "unesineto"
                If BrojOznacenihRadnika() <= 1 Then
                    Me.utabRadnikZaduzenja.SelectedTab = Me.utabRadnikZaduzenja.Tabs(1)
                    DetaljiUnos()
                Else
                    GrupnoUnesiNeto()
                End If
            Case "izmjenineto"
                Me.utabRadnikZaduzenja.SelectedTab = Me.utabRadnikZaduzenja.Tabs(1)
                DetaljiIzmjena()
            Case "brisineto"
                If BrojOznacenihRadnika() <= 1 Then
                    Me.utabRadnikZaduzenja.SelectedTab = Me.utabRadnikZaduzenja.Tabs(1)
                    DetaljiBrisanje()
                Else
                    GrupnoBrisiNeto()
                End If
            Case "obracunajobustave"
                ' Flipping CheckBox3 raises its CheckedChanged handler, so this click recalculates
                ' the whole run. If the checkbox is disabled, the group is disabled and collapsed
                ' instead.
                If CheckBox3.Enabled Then
                    uebRadniciUObracunu.Groups("obustave").Enabled = True
                    uebRadniciUObracunu.Groups("obustave").Expanded = True
                    CheckBox3.Checked = Not CheckBox3.Checked
                Else
                    uebRadniciUObracunu.Groups("obustave").Enabled = False
                    uebRadniciUObracunu.Groups("obustave").Expanded = False
                End If
            Case "obracunajolaksice"
                ' Same pattern as for deductions: flipping CheckBox2 runs the relief check and
                ' recalculation in its handler.
                If CheckBox2.Enabled Then
                    uebRadniciUObracunu.Groups("olaksice").Enabled = True
                    uebRadniciUObracunu.Groups("olaksice").Expanded = True
                    CheckBox2.Checked = Not CheckBox2.Checked
                Else
                    uebRadniciUObracunu.Groups("olaksice").Enabled = False
                    uebRadniciUObracunu.Groups("olaksice").Expanded = False
                End If
            Case "ispisiplatne"
                GrupnoIspisiPlatneListe()
            Case "potpisnaLista"
                IspisiPotpisnuListu()
            Case "otpremnina"
                IspisiListuOtpremnine()
            Case "brisiradnike"
                GrupnoBrisiRadnikeIzObracuna()
            Case "godisnjiobracunporeza"
                GodisnjiObracunPoreza4All()
            Case "specpovrataporeza"
                GodisnjiObracunPoreza_Izvjestaj_SpecPovrataPoreza()
            Case "dnr"
                GodisnjiObracunPoreza_Izvjestaj_DNR()
            Case "specpreplateporeza"
                GodisnjiObracunPoreza_Izvjestaj_Analitika()
            Case "netoubruto"
                NetoUBruto()
            Case "prosjekbruto"
                ProsjekBruto()
            Case "rekapitulacija"
                SkracenaRekapitulacijaObracuna()
            Case "izlazizobracuna"
                IzlazIzObracuna()
            Case "dodajKP"
                DodajKP()
            Case "ukloniKP"
                UkloniKP()
        End Select
    End Sub
    Private Sub NetoUBruto()
        ' The guard is needed because m_cm.Current cannot be read when there are no rows. The form
        ' opens modally, so this method returns only after it is closed.
        If m_cm.Count = 0 Then Exit Sub
        ' The form reads the month's amounts from the catalog, so the recalculated run is saved first.
        SnimiObracunNaBazu()
        Dim selRow As DataRowView = m_cm.Current
        Dim frm As New frmNetoUBruto(Me.godinaisplate.Value, Me.mjesecisplate.Value, selRow!idradnik, Me.osnovnioo.Value)
        frm.ShowDialog()
    End Sub
    Private Sub ProsjekBruto()
        ' Uses the same guard and save as NetoUBruto. This form opens modeless, so the run form
        ' stays usable while it is open.
        If Me.m_cm.Count = 0 Then Exit Sub
        ' The form reads the elements from the catalog, so the run's changes are saved first.
        SnimiObracunNaBazu()
        Dim selRow As DataRowView = m_cm.Current
        Dim frm As New frmProsjekBrutoElemenata(selRow!idradnik)
        frm.Show()
    End Sub

    Private Sub uebRadniciUObracunu_GroupCollapsed(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.GroupEventArgs) Handles uebRadniciUObracunu.GroupCollapsed
        SrediExplorerBar()
    End Sub
    Private Sub uebRadniciUObracunu_GroupExpanded(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.GroupEventArgs) Handles uebRadniciUObracunu.GroupExpanded
        SrediExplorerBar()
    End Sub
    ''' <summary>
    ''' Gives the pregledobracuna group whatever height is left after the other groups: 17 per
    ''' collapsed group, a set size per expanded one, and 62 more. The height is never below 100,
    ''' and at exactly 100 the group is collapsed.
    ''' </summary>
    Private Sub SrediExplorerBar()
        If uebRadniciUObracunu Is Nothing Then Exit Sub
        ' Example: a form height of 700 with every group expanded subtracts
        ' 78+78+40+40+63+40+63+62 = 464, leaving 236. With every group collapsed, it subtracts
        ' 7×17+62 = 181, leaving 519.
        Dim h As Integer = Me.Height _
                - IIf(uebRadniciUObracunu.Groups("brutoelementi").Expanded, 78, 17) _
                - IIf(uebRadniciUObracunu.Groups("netoelementi").Expanded, 78, 17) _
                - IIf(uebRadniciUObracunu.Groups("obustave").Expanded, 40, 17) _
                - IIf(uebRadniciUObracunu.Groups("olaksice").Expanded, 40, 17) _
                - IIf(uebRadniciUObracunu.Groups("radnici").Expanded, 63, 17) _
                - IIf(uebRadniciUObracunu.Groups("izracuni").Expanded, 40, 17) _
                - IIf(uebRadniciUObracunu.Groups("trenutniobracun").Expanded, 63, 17) _
                - 62
        ' A form height of 500 with every group expanded gives 36, which is raised to 100 and then
        ' collapses the group below.
        If h <= 100 Then h = 100
        uebRadniciUObracunu.Groups("pregledobracuna").Settings.ContainerHeight = h
        If h = 100 Then uebRadniciUObracunu.Groups("pregledobracuna").Expanded = False

        If UltraGrid3.DisplayLayout.Bands(0).Columns.Count > 0 Then
            ' Column 0 takes the grid width minus column 1's width and 18 more, so the two columns
            ' fill the grid.
            UltraGrid3.DisplayLayout.Bands(0).Columns(0).Width = UltraGrid3.Width - UltraGrid3.DisplayLayout.Bands(0).Columns(1).Width - 18
        End If
    End Sub
    Private Sub UltraTabControl1_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles UltraTabControl1.SelectedTabChanged
        ' Only switching to the tab at index 1 triggers a relayout.
        If e.Tab.Index = 1 Then SrediExplorerBar()
    End Sub

    Private Sub ugrdBruto_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles ugrdBruto.BeforeRowsDeleted
        ' Shows a custom confirmation. Setting DisplayPromptMsg to False stops the grid from
        ' asking a second time, whatever the answer.
        If MessageBox.Show("Želite li brisanje trenutke stavke?", "Brisanje", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            e.Cancel = True
        End If
        e.DisplayPromptMsg = False
    End Sub

    Private Sub ugrdNeto_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles ugrdNeto.BeforeRowsDeleted
        If MessageBox.Show("Želite li brisanje trenutke stavke?", "Brisanje", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            e.Cancel = True
        End If
        e.DisplayPromptMsg = False
    End Sub

    Private Sub sifraobracuna_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles sifraobracuna.EditorButtonClick
        PregledObracuna()
    End Sub
    ''' <summary>
    ''' Makes the run header fields editable when Moguce is True and read-only when it is False.
    ''' </summary>
    Private Sub MogucaIzmjenaZaglavljaObracuna(ByVal Moguce As Boolean)
        mjesecobracuna.ReadOnly = Not Moguce
        godinaobracuna.ReadOnly = Not Moguce
        mjesecisplate.ReadOnly = Not Moguce
        godinaisplate.ReadOnly = Not Moguce
        mjesecnifondsati.ReadOnly = Not Moguce
        tjednifondsati.ReadOnly = Not Moguce
        osnovnioo.ReadOnly = Not Moguce
        OBRACUNSKAOSNOVICA.ReadOnly = Not Moguce
        DATUMOBRACUNASTAZA.ReadOnly = Not Moguce
    End Sub

    Private Sub CheckBox3_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox3.EnabledChanged
        ' The group mirrors the checkbox: it is enabled and expanded exactly when CheckBox3 is
        ' enabled. The value is read late-bound from sender.
        Me.uebRadniciUObracunu.Groups("obustave").Enabled = sender.Enabled
        Me.uebRadniciUObracunu.Groups("obustave").Expanded = sender.Enabled
    End Sub

    Private Sub CheckBox2_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.EnabledChanged
        ' The relief group mirrors CheckBox2 in the same way.
        Me.uebRadniciUObracunu.Groups("olaksice").Enabled = sender.Enabled
        Me.uebRadniciUObracunu.Groups("olaksice").Expanded = sender.Enabled
    End Sub

    Private Sub ubtnRadniciUObracunuOznaciSve_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubtnRadniciUObracunuOznaciSve.Click
        RadniciUObracunu_OznaciSve()
    End Sub

    Private Sub ubtnRadniciUObracunuMakniOznake_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubtnRadniciUObracunuMakniOznake.Click
        RadniciUObracunu_SkiniOznakeSvima()
    End Sub

    Private Sub ubtnRadniciZaObracunOznaciSve_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubtnRadniciZaObracunOznaciSve.Click
        Parametri_OznaciSve()
    End Sub

    Private Sub ubtnRadniciZaObracunMakniOznake_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubtnRadniciZaObracunMakniOznake.Click
        Parametri_SkiniOznakeSvima()
    End Sub

    Private Sub rbtnParametriSamoAktivniRadnici_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnParametriSamoAktivniRadnici.CheckedChanged
        Parametri_PrikaziSamoAktivne()
    End Sub

    Private Sub rbtnParametriSviRadnici_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnParametriSviRadnici.CheckedChanged
        Parametri_PrikaziSve()
    End Sub

#End Region

    Private Sub ubtnZapocniObracun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubtnZapocniObracun.Click
        'dodaj tekući obračun
        If ubtnZapocniObracun.Tag = "" Then
            ZapocniObracun()
        Else
            Parametri_DodajOznaceneRadnike()
        End If
        ' Called after either branch, so visibility of the annual tax group and tab reflects the
        ' run as it now stands.
        GodisnjiObracunPoreza_FormirajSucelje()
    End Sub

End Class
