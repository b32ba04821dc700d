' Part of the payroll calculation form that reacts to user actions on the list of employees in a
' calculation. The two checkbox handlers flip the obracunavaolaksice and obracunavaobustave flags
' and then call Obracun_Za_Sve, which runs novi_obracun on each OBRACUN1 row and writes
' ObracunDataSet1 back through daObracun. bObracunUTijeku and the suspend_checkbox flags block
' re-entry while that loop runs and when a checkbox is set back in code. The explorer bar's
' ItemClick sends each item key to a single-employee or group action, based on how many rows are
' marked in UltraGrid2. Form deactivation also saves the data set.
Option Explicit On

Imports GarraBexComponents
Imports Microsoft.ApplicationBlocks.Data
Imports System.Data.SqlClient
Imports CrystalDecisions.Shared
Imports ZalbeNexBusinessFramework.moduliNaplate.business_logic
Imports ZalbeNexBusinessFramework.moduliNaplate
Imports ZalbeNexBusinessFramework

Partial Public Class frmObracunDD
    Inherits System.Windows.Forms.Form

#Region "Kod koji je Windows Form Designer automatski generirao "
    ''' <summary>
    ''' Used by SrediExplorerBar, which stretches its first column to fill the grid width left over
    ''' after the second column.
    ''' </summary>
    Friend WithEvents UltraGrid3 As Infragistics.Win.UltraWinGrid.UltraGrid
#End Region

    ''' <summary>
    ''' The checkbox handlers toggle these two flags, and the flags pick the explorer-bar icons.
    ''' They are flipped rather than copied from the checkbox state, so code that changes a checkbox
    ''' must keep the two in step.
    ''' </summary>
    Dim obracunavaolaksice As Boolean
    Dim obracunavaobustave As Boolean
    ''' <summary>
    ''' True only while Obracun_Za_Sve is looping over OBRACUN1. The loop calls
    ''' Application.DoEvents, so checkbox clicks can be processed mid-loop. This flag makes both
    ''' handlers refuse them.
    ''' </summary>
    Dim bObracunUTijeku As Boolean

    ' ====================================================== '
    ' 2008-05-13 - virtual varijable za primanje u obračun (osiguranje, olakšice)
    ' ====================================================== '


    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged

        ' The icon is set from the flag before the suspend check, so it is refreshed even when the
        ' checkbox was changed by code.
        If obracunavaolaksice = True Then
            uebRadniciUObracunu.Groups("olaksice").Items("obracunajolaksice").Settings.AppearancesSmall.Appearance.Image = imlIzbornik.Images(9)
        Else
            uebRadniciUObracunu.Groups("olaksice").Items("obracunajolaksice").Settings.AppearancesSmall.Appearance.Image = imlIzbornik.Images(8)
        End If

        ' ====================================================== '
        ' 2008-05-13 BEGIN - dodano

        ' primi samo promjenu kojom se ručno stisne CheckBox
        ' obradrivanje CheckBox-a kroz programsko rješenje ipak separatno rješavamo: npr. promijeni se šifra obračuna: kod tog događaja se varijabla 'suspend_checkbox2'  postavi na TRUE
        If suspend_checkbox2 = True Then Exit Sub

        ' ====================================================== '
        ' 2008-05-13 - dodately čitanju iz "Vidi dokumentaciju" objašnjenje!
        ' neće se dozvoliti promjene olakšica ako postoje aktivni nalozi na plaći
        If bObracunUTijeku OrElse Not MoguceMijenjatiObracun() Then
            ' Setting the checkbox back raises CheckedChanged again. The suspend flag makes that
            ' nested call exit right after its icon refresh, so it neither toggles the flag nor
            ' recalculates.
            suspend_checkbox2 = True
            CheckBox2.Checked = Not CheckBox2.Checked
            suspend_checkbox2 = False
            Exit Sub
        End If

        ' Created before the Try so the Finally block can always close it, whether or not the
        ' recalculation throws.
        Dim frmStar As New frmStatus
        Try

            ' The flag is toggled rather than copied from CheckBox2.Checked, and only after both
            ' guards pass. When a guard exits early, the box is set back so it matches the flag.
            obracunavaolaksice = Not obracunavaolaksice

            Me.Cursor = Cursors.WaitCursor
            If obracunavaolaksice = True Then
                frmStar.Show("Obračun osiguranja-olakšica u tijeku...")
            Else
                frmStar.Show("Brisanje osiguranja-olakšica iz obračuna u tijeku...")
            End If

            ' Recalculates every employee in the calculation with the new flag value, then
            ' refreshes the icon to match.
            Obracun_Za_Sve()
            If obracunavaolaksice = True Then
                uebRadniciUObracunu.Groups("olaksice").Items("obracunajolaksice").Settings.AppearancesSmall.Appearance.Image = imlIzbornik.Images(9)
            Else
                uebRadniciUObracunu.Groups("olaksice").Items("obracunajolaksice").Settings.AppearancesSmall.Appearance.Image = imlIzbornik.Images(8)
            End If

        Catch ex As Exception

            ' Errors are shown, not rethrown. The Finally block still closes the status window and
            ' restores the cursor.
            MsgBox("abc: " & ex.Message)

        Finally

            frmStar.Close()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as CheckBox2_CheckedChanged, but it uses obracunavaobustave, suspend_checkbox3
    ''' and icons 7 and 6 on the obustave group.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If obracunavaobustave = True Then
            uebRadniciUObracunu.Groups("obustave").Items("obracunajobustave").Settings.AppearancesSmall.Appearance.Image = imlIzbornik.Images(7)
        Else
            uebRadniciUObracunu.Groups("obustave").Items("obracunajobustave").Settings.AppearancesSmall.Appearance.Image = imlIzbornik.Images(6)
        End If


        ' ====================================================== '
        ' 2008-05-13 BEGIN - dodano
        ' primi samo promjenu kojom se ručno stisne CheckBox
        ' obradrivanje CheckBox-a kroz programsko rješenje ipak separatno rješavamo: npr. promijeni se šifra obračuna: kod tog događaja se varijabla 'suspend_checkbox2'  postavi na TRUE
        If suspend_checkbox3 = True Then Exit Sub

        ' ====================================================== '
        ' 2008-05-13 - dodano zbog čitanja iz "Vidi dokumentaciju" objašnjenje!
        ' neće se dozvoliti promjene olakšica ako postoje aktivni nalozi na plaći
        If bObracunUTijeku OrElse Not MoguceMijenjatiObracun() Then
            ' Puts the checkbox back to match obracunavaobustave. With suspend_checkbox3 set, the
            ' nested CheckedChanged call does nothing after its icon refresh.
            suspend_checkbox3 = True
            CheckBox3.Checked = Not CheckBox3.Checked
            suspend_checkbox3 = False
            Exit Sub
        End If


        Dim frmStar As New frmStatus
        Try
            obracunavaobustave = Not obracunavaobustave

            Me.Cursor = Cursors.WaitCursor

            If obracunavaobustave = True Then
                frmStar.Show("Obračun obustava u tijeku...")
            Else
                frmStar.Show("Brisanje obustava iz obračuna u tijeku...")
            End If
            Obracun_Za_Sve()
            If obracunavaobustave = True Then
                uebRadniciUObracunu.Groups("obustave").Items("obracunajobustave").Settings.AppearancesSmall.Appearance.Image = imlIzbornik.Images(7)

            Else

                uebRadniciUObracunu.Groups("obustave").Items("obracunajobustave").Settings.AppearancesSmall.Appearance.Image = imlIzbornik.Images(6)

            End If
        Catch ex As Exception

            MsgBox(ex.Message)
        Finally
            frmStar.Close()
            Me.Cursor = Cursors.Default

        End Try
    End Sub
    ''' <summary>
    ''' Recalculates and saves only when moguceispravke is True. The Rekapitulacija refresh at the
    ''' end runs in either case.
    ''' </summary>
    Private Sub Obracun_Za_Sve()
        If moguceispravke = True Then
            Dim myRow As DataRowView
            'Sifra obračuna će biti u editu.
            ObracunDataSet1.OBRACUN3.Clear()
            ObracunDataSet1.OBRACUN4.Clear()
            ObracunDataSet1.OBRACUN8.Clear()


            ' Moving Position makes each OBRACUN1 row current in turn for every control bound to
            ' it, and the row current before the loop is made current again afterwards. The upper
            ' bound is read once, at the start.
            Dim nPozicija As Integer = Me.BindingContext(ObracunDataSet1.OBRACUN1).Position
            ' Set before the loop and reset in Finally, so an exception from novi_obracun cannot
            ' leave the checkbox handlers locked.
            bObracunUTijeku = True
            Try
                For nCount As Integer = 0 To Me.BindingContext(ObracunDataSet1.OBRACUN1).Count - 1
                    Me.BindingContext(ObracunDataSet1.OBRACUN1).Position = nCount
                    myRow = CType(Me.BindingContext(ObracunDataSet1.OBRACUN1).Current, DataRowView)
                    novi_obracun(ObracunDataSet1, myRow)
                    ' Keeps the form responsive during long runs. Any input this lets through is
                    ' filtered by bObracunUTijeku.
                    Application.DoEvents()
                Next
            Finally
                Me.BindingContext(ObracunDataSet1.OBRACUN1).Position = nPozicija
                bObracunUTijeku = False
            End Try

            Try
                ' Saves all changes in the data set in one Update after the loop. A failure is
                ' reported with its stack trace and is not rethrown.
                daObracun.Update(ObracunDataSet1)
            Catch ex As Exception
                MsgBox(ex.Message & vbCrLf & ex.StackTrace)
            End Try

        End If

        ' Refreshed only when m_cm has a current row; on an empty list Current throws.
        If m_cm.Count > 0 Then
            Dim myRow1 As DataRowView = CType(m_cm.Current, DataRowView)
            Rekapitulacija(myRow1)
        End If


    End Sub
    ''' <summary>
    ''' Counts UltraGrid1 rows whose oznacen cell is true. For example, rows marked true, false,
    ''' true give 2.
    ''' </summary>
    Private Function Parametri_BrojOznacenihRadnika() As Integer
        Dim Broj As Integer = 0

        For nCount As Integer = 0 To UltraGrid1.Rows.Count - 1
            If CBool(UltraGrid1.Rows(nCount).Cells("oznacen").Value) Then
                Broj += 1
            End If
        Next
        Return Broj
    End Function
    ''' <summary>
    ''' Same count for UltraGrid2. ItemClick uses it to choose between a single-employee action (0
    ''' or 1 marked) and a group action (2 or more).
    ''' </summary>
    Private Function BrojOznacenihRadnika() As Integer
        Dim Broj As Integer = 0

        For nCount As Integer = 0 To UltraGrid2.Rows.Count - 1
            If CBool(UltraGrid2.Rows(nCount).Cells("oznacen").Value) Then
                Broj += 1
            End If
        Next
        Return Broj
    End Function
    ''' <summary>
    ''' Marks every row, then commits the pending edit on the current OBRACUN1 row so the last
    ''' change reaches the data set. Errors from the commit are ignored.
    ''' </summary>
    Private Sub RadniciUObracunu_OznaciSve()
        For nCount As Integer = 0 To UltraGrid2.Rows.Count - 1
            UltraGrid2.Rows(nCount).Cells("oznacen").Value = True
        Next
        Try
            Me.BindingContext(ObracunDataSet1.OBRACUN1).EndCurrentEdit()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Mirror of RadniciUObracunu_OznaciSve: it clears every mark and commits the current edit the
    ''' same way.
    ''' </summary>
    Private Sub RadniciUObracunu_SkiniOznakeSvima()
        For nCount As Integer = 0 To UltraGrid2.Rows.Count - 1
            UltraGrid2.Rows(nCount).Cells("oznacen").Value = False
        Next
        Try
            Me.BindingContext(ObracunDataSet1.OBRACUN1).EndCurrentEdit()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        ' Double-clicking a row flips its mark. Nothing is committed here, unlike the UltraGrid2
        ' handler.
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
        ' Commits the toggled mark to the current OBRACUN1 row. Failures are ignored.
        Try
            Me.BindingContext(ObracunDataSet1.OBRACUN1).EndCurrentEdit()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub frmObracun_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        SrediExplorerBar()
    End Sub

    Private Sub uebRadniciUObracunu_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles uebRadniciUObracunu.ItemClick

        ' Bruto items use tab 0 and neto items use tab 1. For example, with 3 marked employees
        ' "unesibruto" calls GrupnoUnesiBruto, while with 1 marked it opens tab 0 and calls
        ' DetaljiUnos. The izmjeni items always work on a single employee.
        Select Case e.Item.Key

            Case "unesibruto"
                If BrojOznacenihRadnika() <= 1 Then
                    utabRadnikZaduzenja.SelectedTab = utabRadnikZaduzenja.Tabs(0)
                    DetaljiUnos()
                Else
                    GrupnoUnesiBruto()
                End If
            Case "izmjenibruto"
                utabRadnikZaduzenja.SelectedTab = utabRadnikZaduzenja.Tabs(0)
                DetaljiIzmjena()
            Case "brisibruto"
                If BrojOznacenihRadnika() <= 1 Then
                    utabRadnikZaduzenja.SelectedTab = utabRadnikZaduzenja.Tabs(0)
                    DetaljiBrisanje()
                Else
                    GrupnoBrisiBruto()
                End If

            Case "unesineto"
                If BrojOznacenihRadnika() <= 1 Then
                    utabRadnikZaduzenja.SelectedTab = utabRadnikZaduzenja.Tabs(1)
                    DetaljiUnos()
                Else
                    GrupnoUnesiNeto()
                End If
            Case "izmjenineto"
                utabRadnikZaduzenja.SelectedTab = utabRadnikZaduzenja.Tabs(1)
                DetaljiIzmjena()
            Case "brisineto"
                If BrojOznacenihRadnika() <= 1 Then
                    utabRadnikZaduzenja.SelectedTab = utabRadnikZaduzenja.Tabs(1)
                    DetaljiBrisanje()
                Else
                    GrupnoBrisiNeto()
                End If

            Case "obracunajobustave"
                If CheckBox3.Enabled = True Then
                    uebRadniciUObracunu.Groups("obustave").Enabled = True
                    uebRadniciUObracunu.Groups("obustave").Expanded = True
                    ' Flipping the checkbox raises CheckedChanged, so clicking this item goes
                    ' through the same guards and recalculation as clicking CheckBox3 itself.
                    CheckBox3.Checked = Not CheckBox3.Checked
                Else
                    ' A disabled checkbox turns the click into disabling and collapsing the group
                    ' instead.
                    uebRadniciUObracunu.Groups("obustave").Enabled = False
                    uebRadniciUObracunu.Groups("obustave").Expanded = False
                End If
            Case "obracunajolaksice"
                If CheckBox2.Enabled = True Then
                    uebRadniciUObracunu.Groups("olaksice").Enabled = True
                    uebRadniciUObracunu.Groups("olaksice").Expanded = True
                    CheckBox2.Checked = Not CheckBox2.Checked
                Else
                    uebRadniciUObracunu.Groups("olaksice").Enabled = False
                    uebRadniciUObracunu.Groups("olaksice").Expanded = False
                End If


            Case "ispisiplatne"
                GrupnoIspisiPlatneListe()
            Case "brisiradnike"
                GrupnoBrisiRadnikeIzObracuna()
            Case "netoubruto"
                NetoUBruto()
            Case "rekapitulacija"
                SkracenaRekapitulacijaObracuna()
            Case "izlazizobracuna"
                IzlazIzObracuna()

        End Select
    End Sub
    Private Sub NetoUBruto()
        ' Needs a current row in m_cm. The year, month and that row's idradnik are passed to
        ' frmNetoUBruto, together with the fixed value 1600.
        If m_cm.Count = 0 Then Exit Sub
        Dim myRow As DataRowView = CType(m_cm.Current, DataRowView)
        Dim MyFrmNetoUBruto As New frmNetoUBruto(CStr(godinaisplate.Value), CStr(mjesecisplate.Value), CInt(myRow("idradnik")), 1600)
        MyFrmNetoUBruto.ShowDialog()

    End Sub

    Private Sub uebRadniciUObracunu_GroupCollapsed(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.GroupEventArgs) Handles uebRadniciUObracunu.GroupCollapsed
        SrediExplorerBar()
    End Sub

    Private Sub uebRadniciUObracunu_GroupExpanded(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.GroupEventArgs) Handles uebRadniciUObracunu.GroupExpanded
        SrediExplorerBar()
    End Sub
    Private Sub SrediExplorerBar()
        If uebRadniciUObracunu Is Nothing Then Exit Sub
        ' Gives the overview group whatever height the other groups leave, each taking its
        ' expanded height or 17. For example, with Height 600 and all five groups expanded,
        ' 600-78-40-63-40-63-62 = 254. With all five collapsed, 600-85-62 = 453.
        Dim nVisina As Integer = Me.Height - IIf(uebRadniciUObracunu.Groups("brutoelementi").Expanded, 78, 17) - IIf(uebRadniciUObracunu.Groups("obustave").Expanded, 40, 17) - IIf(uebRadniciUObracunu.Groups("radnici").Expanded, 63, 17) - IIf(uebRadniciUObracunu.Groups("izracuni").Expanded, 40, 17) - IIf(uebRadniciUObracunu.Groups("trenutniobracun").Expanded, 63, 17) - 62

        ' Any result of 100 or less becomes 100, and the test below then collapses the overview
        ' group.
        If nVisina <= 100 Then nVisina = 100
        uebRadniciUObracunu.Groups("pregledobracuna").Settings.ContainerHeight = nVisina
        If nVisina = 100 Then
            uebRadniciUObracunu.Groups("pregledobracuna").Expanded = False
        End If
        ' Run only when the band has columns. Column 0 gets the grid width minus column 1's width
        ' minus 18.
        If UltraGrid3.DisplayLayout.Bands(0).Columns.Count > 0 Then

            UltraGrid3.DisplayLayout.Bands(0).Columns(0).Width = UltraGrid3.Width - UltraGrid3.DisplayLayout.Bands(0).Columns(1).Width - 18
        End If
    End Sub
    Private Sub UltraTabControl1_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles UltraTabControl1.SelectedTabChanged

        If e.Tab.Index = 1 Then

            ' Processes pending window messages before the explorer bar is resized for the newly
            ' selected tab.
            Application.DoEvents()

            SrediExplorerBar()
        End If

    End Sub


    Private Sub ugrdBruto_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles ugrdBruto.BeforeRowsDeleted
        Dim Check As DialogResult
        ' A No answer cancels the delete. DisplayPromptMsg is turned off so the grid does not ask
        ' a second time.
        Check = MessageBox.Show("Želite li brisanje trenutke stavke?", "Brisanje", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If Check = Windows.Forms.DialogResult.No Then
            e.Cancel = True
        End If
        e.DisplayPromptMsg = False
    End Sub
    ''' <summary>
    ''' Same confirmation as ugrdBruto_BeforeRowsDeleted, for neto rows.
    ''' </summary>
    Private Sub ugrdNeto_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs)
        Dim Check As DialogResult
        Check = MessageBox.Show("Želite li brisanje trenutke stavke?", "Brisanje", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If Check = Windows.Forms.DialogResult.No Then
            e.Cancel = True
        End If
        e.DisplayPromptMsg = False
    End Sub

    Private Sub sifraobracuna_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles sifraobracuna.EditorButtonClick

        PregledObracuna()

    End Sub
    ''' <summary>
    ''' Locks or unlocks the month, year and service-date fields of the calculation header together.
    ''' </summary>
    Private Sub MogucaIzmjenaZaglavljaObracuna(ByVal Moguce As Boolean)
        mjesecisplate.ReadOnly = Not Moguce
        godinaisplate.ReadOnly = Not Moguce
        DATUMOBRACUNASTAZA.ReadOnly = Not Moguce
    End Sub
    Private Sub ObracunajRadnika(ByVal sifraradnika As Integer)

    End Sub

    ''' <summary>
    ''' The obustave group follows the checkbox's Enabled state: enabling also expands the group,
    ''' and disabling also collapses it.
    ''' </summary>
    Private Sub CheckBox3_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox3.EnabledChanged
        uebRadniciUObracunu.Groups("obustave").Enabled = sender.Enabled
        uebRadniciUObracunu.Groups("obustave").Expanded = sender.Enabled
    End Sub

    Private Sub CheckBox2_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.EnabledChanged
    End Sub

    Private Sub ubtnRadniciUObracunuOznaciSve_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ubtnRadniciUObracunuOznaciSve.Click
        RadniciUObracunu_OznaciSve()
    End Sub

    Private Sub ubtnRadniciUObracunuMakniOznake_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ubtnRadniciUObracunuMakniOznake.Click
        RadniciUObracunu_SkiniOznakeSvima()
    End Sub

    Private Sub ubtnRadniciZaObracunOznaciSve_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ubtnRadniciZaObracunOznaciSve.Click
        Parametri_OznaciSve()
    End Sub

    Private Sub ubtnRadniciZaObracunMakniOznake_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ubtnRadniciZaObracunMakniOznake.Click
        Parametri_SkiniOznakeSvima()
    End Sub

    Private Sub rbtnParametriSamoAktivniRadnici_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnParametriSamoAktivniRadnici.CheckedChanged
        Parametri_PrikaziSamoAktivne()
    End Sub

    Private Sub rbtnParametriSviRadnici_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnParametriSviRadnici.CheckedChanged
        Parametri_PrikaziSve()
    End Sub
    Private Sub ubtnZapocniObracun_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ubtnZapocniObracun.Click
        ' When Tag holds no text, a new calculation is started. Any other Tag value makes the same
        ' button add the marked employees instead.
        If ubtnZapocniObracun.Tag = "" Then
            ZapocniObracun()
        Else
            Parametri_DodajOznaceneRadnike()
        End If
    End Sub

    Private Sub UltraGrid2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid2.KeyDown
        Dim pomgrid As Infragistics.Win.UltraWinGrid.UltraGrid
        ' Ctrl+Up and Ctrl+Down move one row in ugrdBruto (tab 0) or ugrdObustave (tab 2), and do
        ' nothing on other tabs. Ctrl+Left and Ctrl+Right step through tabs 0 to 3 without
        ' wrapping.
        If e.Modifiers = Keys.Control Then
            Select Case e.KeyCode
                Case Keys.Up
                    Select Case utabRadnikZaduzenja.SelectedTab.Index
                        Case 0
                            pomgrid = ugrdBruto
                        Case 2
                            pomgrid = ugrdObustave
                    End Select
                    If Not pomgrid Is Nothing Then
                        Dim Index As Integer
                        ' With no active row the index is 0. Ctrl+Down then goes to row 1, and
                        ' Ctrl+Up does nothing.
                        If pomgrid.ActiveRow Is Nothing Then
                            Index = 0
                        Else
                            Index = pomgrid.ActiveRow.Index
                        End If
                        ' For example, with active row 3 in a 5-row grid, Ctrl+Up makes row 2
                        ' active and leaves it as the only selected row.
                        If pomgrid.Rows.Count > 0 And Index > 0 Then
                            pomgrid.ActiveRow = pomgrid.Rows(Index - 1)
                            UltraGridDeselektirajSve(pomgrid)
                            pomgrid.Rows(Index - 1).Selected = True
                        End If
                    End If
                    ' Marked handled even when nothing moved, so the grid does not also act on the
                    ' Ctrl+arrow key.
                    e.Handled = True
                Case Keys.Down
                    Select Case utabRadnikZaduzenja.SelectedTab.Index
                        Case 0
                            pomgrid = ugrdBruto
                        Case 2
                            pomgrid = ugrdObustave
                    End Select
                    If Not pomgrid Is Nothing Then
                        Dim Index As Integer
                        If pomgrid.ActiveRow Is Nothing Then
                            Index = 0
                        Else
                            Index = pomgrid.ActiveRow.Index
                        End If
                        ' The upper bound stops at the last row. For example, in a 5-row grid with
                        ' active row 4, Ctrl+Down does nothing.
                        If pomgrid.Rows.Count > 0 And Index < pomgrid.Rows.Count - 1 Then
                            pomgrid.ActiveRow = pomgrid.Rows(Index + 1)
                            UltraGridDeselektirajSve(pomgrid)
                            pomgrid.Rows(Index + 1).Selected = True
                        End If
                    End If
                    e.Handled = True
                Case Keys.Left
                    Select Case utabRadnikZaduzenja.SelectedTab.Index
                        Case 1, 2, 3
                            utabRadnikZaduzenja.SelectedTab = utabRadnikZaduzenja.Tabs(utabRadnikZaduzenja.SelectedTab.Index - 1)
                    End Select
                    e.Handled = True
                Case Keys.Right
                    Select Case utabRadnikZaduzenja.SelectedTab.Index
                        Case 0, 1, 2
                            utabRadnikZaduzenja.SelectedTab = utabRadnikZaduzenja.Tabs(utabRadnikZaduzenja.SelectedTab.Index + 1)
                    End Select
                    e.Handled = True
            End Select

        End If
    End Sub
    ''' <summary>
    ''' Clears the selection on every row so the caller can then select exactly one.
    ''' </summary>
    Private Sub UltraGridDeselektirajSve(ByRef ugrdX As Infragistics.Win.UltraWinGrid.UltraGrid)
        For nCount As Integer = 0 To ugrdX.Rows.Count - 1
            ugrdX.Rows(nCount).Selected = False
        Next
    End Sub

    ''' <summary>
    ''' Counts this employee's OBRACUN5 rows for this deduction in calculations other than
    ''' sSifraObracuna. The result is True when that count reaches nBrojRata. For example, 12
    ''' installments with 12 found gives True, and with 11 found gives False.
    ''' </summary>
    Private Function OtplacenKredit(ByVal sSifraObracuna As String, ByVal sIDRadnik As String, ByVal sIDObustave As String, ByVal nBrojRata As Integer) As Boolean
        ' Zero installments returns False at once, without querying the database.
        If nBrojRata = 0 Then Return False
        Dim sqlCommand1 As New SqlCommand
        Dim sqlCon As New SqlConnection
        sqlCon.ConnectionString = ZalbeNex.Configuration.ConnectionString
        sqlCommand1.CommandText() = "SELECT Count(*) AS obracunato FROM OBRACUN INNER JOIN OBRACUN5 ON OBRACUN.IDOBRACUN = OBRACUN5.IDOBRACUN" _
                & " WHERE (OBRACUN.IDOBRACUN <> @IDOBRACUN)" _
                & " AND (OBRACUN5.IDRADNIK = @IDRADNIK) AND (OBRACUN5.IDOBUSTAVA = @IDOBUSTAVA)"
        ' Nothing arguments are sent as empty strings, so the parameters always have a value.
        sqlCommand1.Parameters.AddWithValue("@IDOBRACUN", If(sSifraObracuna, ""))
        sqlCommand1.Parameters.AddWithValue("@IDRADNIK", If(sIDRadnik, ""))
        sqlCommand1.Parameters.AddWithValue("@IDOBUSTAVA", If(sIDObustave, ""))
        sqlCommand1.CommandType = CommandType.Text
        sqlCommand1.Connection = sqlCon
        Dim nBrojObracunanihRata As Integer
        Dim SqlReader As SqlClient.SqlDataReader
        Try
            sqlCon.Open()
            SqlReader = sqlCommand1.ExecuteReader

            If SqlReader.Read() = True Then
                nBrojObracunanihRata = Convert.ToInt32(VGHelper.DBFunkcije.N20(SqlReader.GetInt32(0)))
            Else
                nBrojObracunanihRata = 0
            End If
            SqlReader.Close()
        Finally
            sqlCon.Close()
            sqlCon.Dispose()
        End Try
        If nBrojObracunanihRata >= nBrojRata Then
            Return True
        Else
            Return False
        End If

    End Function

    Private Sub ubtnRadniciZaObracunResetiraj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ubtnRadniciZaObracunResetiraj.Click

        ' Fits UltraGrid1's column widths to its data. The three handlers below do the same for
        ' their own grids.
        VGHelper.InfraCustom.PrilagodiSirinuKolonaPodacima(UltraGrid1)

    End Sub

    Private Sub ubtnRadniciUObracunuResetiraj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ubtnRadniciUObracunuResetiraj.Click

        VGHelper.InfraCustom.PrilagodiSirinuKolonaPodacima(UltraGrid2)

    End Sub

    Private Sub ubtnBrutoElementiResetiraj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ubtnBrutoElementiResetiraj.Click

        VGHelper.InfraCustom.PrilagodiSirinuKolonaPodacima(ugrdBruto)

    End Sub

    Private Sub ubtnObustaveResetiraj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ubtnObustaveResetiraj.Click

        VGHelper.InfraCustom.PrilagodiSirinuKolonaPodacima(ugrdObustave)

    End Sub

    Private Sub DetaljiIzmjena_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        DetaljiIzmjena()
    End Sub


    ''' <summary>
    ''' Every time the form loses activation, pending data-set changes are written to the database.
    ''' </summary>
    Private Sub frmObracun_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        SnimiObracunNaBazu()
    End Sub

    Private Sub SnimiObracunNaBazu()
        Try
            ' Save errors are only shown in a message box. Unsaved changes stay in
            ' ObracunDataSet1.
            daObracun.Update(ObracunDataSet1)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
