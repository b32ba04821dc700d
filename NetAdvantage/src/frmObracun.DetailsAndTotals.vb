' Supports payroll editing for one calculation run: grid marking and filter helpers, a key remap
' for grids, adding, editing and deleting a worker's gross and net elements, the save on closing,
' and database totals from other runs in the same month. AktivniGrid turns the selected tab into a
' grid, and the three Detalji routines act only when it is the gross or net grid. Each of them
' first passes the MoguceMijenjatiObracun gate, then calls SpremiDonjeGridove and Obracun(True).
' The entry dialog edits the same DataRowView this form holds, so its changes land directly in
' dvBruto or dvNeto. Moving the m_cm worker position refilters the four detail views to that
' worker and calls Obracun(False).
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid


Partial Public Class frmObracun
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "


    ''' <summary>
    ''' Loops by index over UltraGrid1.Rows and writes True into each row's oznacen cell. With zero
    ''' rows the loop body never runs.
    ''' </summary>
    Private Sub Parametri_OznaciSve()

        For i As Integer = 0 To UltraGrid1.Rows.Count - 1
            UltraGrid1.Rows(i).Cells("oznacen").Value = True
        Next
    End Sub
    ''' <summary>
    ''' An empty RowFilter removes filtering, so DataView1 exposes all of its rows again.
    ''' </summary>
    Private Sub Parametri_PrikaziSve()
        DataView1.RowFilter = ""
    End Sub
    ''' <summary>
    ''' Keeps only the DataView1 rows whose aktivan column equals 1.
    ''' </summary>
    Private Sub Parametri_PrikaziSamoAktivne()
        DataView1.RowFilter = "aktivan = 1"
    End Sub
    ''' <summary>
    ''' Has the same effect as Parametri_PrikaziSve. It has no Handles clause, so it runs only if
    ''' attached with AddHandler.
    ''' </summary>
    Private Sub UltraButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DataView1.RowFilter = ""
    End Sub

    ''' <summary>
    ''' Counterpart of Parametri_OznaciSve: writes False into the oznacen cell of each row in
    ''' UltraGrid1.Rows.
    ''' </summary>
    Private Sub Parametri_SkiniOznakeSvima()

        For i As Integer = 0 To UltraGrid1.Rows.Count - 1
            UltraGrid1.Rows(i).Cells("oznacen").Value = False
        Next
    End Sub
    ''' <summary>
    ''' For each mapping keyed on Tab, adds a copy keyed on Enter with the same action code, state
    ''' masks and special-key masks, so Enter performs whatever Tab does in that grid state. The Tab
    ''' mappings themselves stay in place.
    ''' </summary>
    Public Shared Sub MakeEnterActLikeTab(ByVal Grid As UltraGrid)
        Dim KeyMap As Infragistics.Win.UltraWinGrid.GridKeyActionMapping

        For Each KeyMap In Grid.KeyActionMappings
            If KeyMap.KeyCode = Windows.Forms.Keys.Tab Then
                'change key code to enter
                Dim NewMap As New Infragistics.Win.UltraWinGrid.GridKeyActionMapping(Windows.Forms.Keys.Enter, KeyMap.ActionCode, KeyMap.StateDisallowed, KeyMap.StateRequired, KeyMap.SpecialKeysDisallowed, KeyMap.SpecialKeysRequired)
                Grid.KeyActionMappings.Add(NewMap)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Shared gate for DetaljiUnos, DetaljiIzmjena and DetaljiBrisanje. When moguceispravke is
    ''' False it warns the user and returns False, and the caller exits before touching any data.
    ''' </summary>
    Private Function MoguceMijenjatiObracun() As Boolean
        If Not moguceispravke Then
            MessageBox.Show("Izmjene nisu moguće na trenutnom obračunu!" & vbNewLine & vbNewLine & "Napomena: Izmjene je moguće raditi samo na zadnjem obračunu u nekom mjesecu.", "Obračun plaće", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
        End If
        Return moguceispravke
    End Function

    ''' <summary>
    ''' Adds a new gross or net element for the current worker. Only the bruto and neto tabs are
    ''' handled; the olaksice and obustave grids fall to Case Else and nothing happens.
    ''' </summary>
    Private Sub DetaljiUnos()
        If Not MoguceMijenjatiObracun() Then Exit Sub
        Dim gActive As UltraGrid = AktivniGrid()
        If gActive Is Nothing Then Exit Sub
        Select Case gActive.Name
            Case "ugrdBruto", "ugrdNeto"
                Dim frmOEU As New ZalbeNex.frmObracunElementUnos("PL")
                frmOEU._CallerForm = Me
                ' Gross elements get vrsta "2" and net elements get "1". These match the
                ' IDVRSTAELEMENTA filters set in m_cm_PositionChanged, so the new row stays
                ' visible in its grid. _dvDrugi receives the opposite view.
                If gActive.Name = "ugrdBruto" Then
                    frmOEU.Text = "Unesi bruto element na trenutnom radniku (" & AktivniRadnik() & " - " & AktivniRadnikPunoIme() & ")"
                    frmOEU.lblSifEle.Text = "Šifra bruto elementa:"
                    frmOEU.lblNazEle.Text = "Naziv bruto elementa:"
                    frmOEU._vrsta = "2"
                    frmOEU._dv = dvBruto
                    frmOEU._dvDrugi = dvNeto
                Else
                    frmOEU.Text = "Unesi neto element na trenutnom radniku (" & AktivniRadnik() & " - " & AktivniRadnikPunoIme() & ")"
                    frmOEU.lblSifEle.Text = "Šifra neto elementa:"
                    frmOEU.lblNazEle.Text = "Naziv neto elementa:"
                    frmOEU._vrsta = "1"
                    frmOEU._dv = dvNeto
                    frmOEU._dvDrugi = dvBruto
                End If

                ' AddNew on the currency manager creates a pending row and makes it Current. The
                ' assignments that follow fill that row before the dialog receives it.
                Me.BindingContext(frmOEU._dv).AddNew()

                '
                'popuni ostale vrijednosti na drv
                '
                Me.BindingContext(frmOEU._dv).Current("IDOBRACUN") = sifraobracuna.Text
                ' The worker id comes from the current m_cm row, the same worker the detail views
                ' are filtered to.
                Me.BindingContext(frmOEU._dv).Current("IDRADNIK") = m_cm.Current("IDRADNIK")
                Me.BindingContext(frmOEU._dv).Current("IDVRSTAELEMENTA") = frmOEU._vrsta
                ' The element period covers the whole calculation month. For a 30-day month it
                ' runs from day 1 to day 30, because the last day comes from Date.DaysInMonth.
                Me.BindingContext(frmOEU._dv).Current("ELEMENTRAZDOBLJEOD") = DateSerial(godinaobracuna.Value, mjesecobracuna.Value, 1)
                Me.BindingContext(frmOEU._dv).Current("ELEMENTRAZDOBLJEDO") = DateSerial(godinaobracuna.Value, mjesecobracuna.Value, Date.DaysInMonth(godinaobracuna.Value, mjesecobracuna.Value))
                Me.BindingContext(frmOEU._dv).Current("OBRSATI") = 0
                ' The hourly rate is prefilled from the text of Label11 passed through N20. Hours,
                ' percentage and amount start at zero.
                Me.BindingContext(frmOEU._dv).Current("OBRSATNICA") = VGHelper.DBFunkcije.N20(Label11.Text)
                Me.BindingContext(frmOEU._dv).Current("OBRPOSTOTAK") = 0
                Me.BindingContext(frmOEU._dv).Current("OBRIZNOS") = 0

                ' The dialog gets the very row just prepared, so its edits are written into this
                ' form's view.
                frmOEU._drv = Me.BindingContext(frmOEU._dv).Current

                ' Only on OK are the lower grids saved and the grid of the active tab refreshed.
                If frmOEU.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    SpremiDonjeGridove()
                    If gActive.Name = "ugrdBruto" Then
                        ugrdBruto.Refresh()
                    Else
                        ugrdNeto.Refresh()
                    End If

                End If
                frmOEU.Dispose()
                ' Recalculation runs whether the dialog ended with OK or not.
                Obracun(True)

            Case Else
                Exit Sub
        End Select
    End Sub
    ''' <summary>
    ''' Edits the current gross or net element of the current worker, using the same dialog and view
    ''' wiring as DetaljiUnos.
    ''' </summary>
    Private Sub DetaljiIzmjena()
        If Not MoguceMijenjatiObracun() Then Exit Sub
        Dim gActive As UltraGrid = AktivniGrid()
        If gActive Is Nothing Then Exit Sub
        Select Case gActive.Name
            Case "ugrdBruto", "ugrdNeto"


                ' A Position below zero means the chosen view is empty, so there is no row to
                ' edit.
                If gActive.Name = "ugrdBruto" Then
                    If Me.BindingContext(dvBruto).Position < 0 Then
                        Exit Sub
                    End If
                Else
                    If Me.BindingContext(dvNeto).Position < 0 Then
                        Exit Sub
                    End If

                End If

                Dim frmOEU As New ZalbeNex.frmObracunElementUnos("PL")
                frmOEU._CallerForm = Me


                If gActive.Name = "ugrdBruto" Then
                    frmOEU.Text = "Izmjeni bruto element (" & Me.BindingContext(dvBruto).Current("IDELEMENT") & ") na trenutnom radniku (" & AktivniRadnik() & " - " & AktivniRadnikPunoIme() & ")"
                    frmOEU.lblSifEle.Text = "Šifra bruto elementa:"
                    frmOEU.lblNazEle.Text = "Naziv bruto elementa:"
                Else
                    frmOEU.Text = "Izmjeni neto element (" & Me.BindingContext(dvNeto).Current("IDELEMENT") & ") na trenutnom radniku (" & AktivniRadnik() & " - " & AktivniRadnikPunoIme() & ")"
                    frmOEU.lblSifEle.Text = "Šifra neto elementa:"
                    frmOEU.lblNazEle.Text = "Naziv neto elementa:"
                End If


                ' The element code and both dates are made read-only and disabled, so only the
                ' remaining values can change.
                frmOEU.ucboSifra.ReadOnly = True
                frmOEU.udteOdDatuma.ReadOnly = True
                frmOEU.udteDoDatuma.ReadOnly = True
                If gActive.Name = "ugrdBruto" Then
                    frmOEU._vrsta = "2"
                    frmOEU._dv = dvBruto
                    frmOEU._dvDrugi = dvNeto
                    frmOEU._drv = Me.BindingContext(dvBruto).Current
                Else
                    frmOEU._vrsta = "1"
                    frmOEU._dv = dvNeto
                    frmOEU._dvDrugi = dvBruto
                    frmOEU._drv = Me.BindingContext(dvNeto).Current
                End If
                frmOEU.ucboSifra.Enabled = False
                frmOEU.udteOdDatuma.Enabled = False
                frmOEU.udteDoDatuma.Enabled = False

                ' Unlike DetaljiUnos, Obracun(True) runs here only when the dialog returns OK.
                If frmOEU.ShowDialog() = Windows.Forms.DialogResult.OK Then

                    'ne mogu se u datasetu editirali rowovi jer imaju drugačiju primary key
                    SpremiDonjeGridove()

                    If gActive.Name = "ugrdBruto" Then
                        ugrdBruto.Refresh()
                    Else
                        ugrdNeto.Refresh()
                    End If
                    Obracun(True)
                End If
                frmOEU.Dispose()
            Case Else
                Exit Sub
        End Select


    End Sub
    ''' <summary>
    ''' Deletes the active gross or net row, then activates a neighbouring row, saves the grids and
    ''' recalculates.
    ''' </summary>
    Private Sub DetaljiBrisanje()
        If Not MoguceMijenjatiObracun() Then Exit Sub
        '17.10.2007. pri brisanju drugog po redu elementa vraca se prvi, a ne drugi
        'sada se umjesto trenutno oznacenog selektira sljedeci za trenutnim
        'ukoliko trenutno oznaceni nije zadnji
        ' ako je zadnji selektira se prethodni

        Dim iRow As Integer
        Dim gActive As UltraGrid = AktivniGrid()
        If gActive Is Nothing Then Exit Sub
        gActive.Tag = ""
        ' Without an active row there is nothing to delete.
        If gActive.ActiveRow Is Nothing Then Exit Sub
        Select Case gActive.Name
            Case "ugrdBruto", "ugrdNeto"

                ' The index is saved before Delete so that the row that moves into that slot can
                ' be activated. Example: deleting index 1 of 3 rows leaves 2, and since 1 < 2 the
                ' former third row becomes active. Deleting index 2 of 3 fails that test, so the
                ' last row is taken.
                iRow = gActive.ActiveRow.Index
                gActive.ActiveRow.Delete()
                Dim BiloJeZadnji As Boolean = False
                Try
                    If iRow < gActive.Rows.Count Then
                        gActive.ActiveRow = gActive.Rows(iRow)
                    Else
                        BiloJeZadnji = True
                    End If
                Catch ex As Exception
                    ' An exception while reactivating is handled the same way as deleting the last
                    ' row: the last remaining row is chosen.
                    BiloJeZadnji = True
                End Try
                If BiloJeZadnji Then
                    gActive.ActiveRow = gActive.GetRow(ChildRow.Last)
                End If
                'ne mogu se u datasetu editirali rowovi jer imaju drugačiju primary key
                If Not gActive.ActiveRow Is Nothing Then gActive.ActiveRow.Selected = True


                ' The deletion is saved first, and the totals are then recalculated from the saved
                ' state.
                SpremiDonjeGridove()
                Obracun(True)
            Case Else
                Exit Sub
        End Select

    End Sub
    ''' <summary>
    ''' Maps the selected tab key to its grid. For any other key the result is never assigned, so
    ''' the function returns Nothing, and every caller checks for that.
    ''' </summary>
    Private Function AktivniGrid() As UltraGrid

        Select Case utabRadnikZaduzenja.SelectedTab.Key
            Case "neto"
                AktivniGrid = ugrdNeto
            Case "bruto"
                AktivniGrid = ugrdBruto
            Case "olaksice"
                AktivniGrid = ugrdOlaksice
            Case "obustave"
                AktivniGrid = ugrdObustave
            Case Else
                Exit Function
        End Select

    End Function
    ''' <summary>
    ''' Gives focus to the grid that belongs to the clicked tab, if the tab has one.
    ''' </summary>
    Private Sub UltraTabControl2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles utabRadnikZaduzenja.Click
        Dim gActive As UltraGrid = AktivniGrid()
        If Not gActive Is Nothing Then gActive.Select()

    End Sub

    Private Sub frmObracun_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' When MoguciIzlaz is False the form closes without saving.
        If Not MoguciIzlaz Then
            e.Cancel = False
        Else
            ' An exception from either save is shown, and the user may keep the form open. If the
            ' first call fails, the second is skipped.
            Try
                AzurirajObracunKriznog()
                SnimiObracunNaBazu()

            Catch ex As Exception
                If MessageBox.Show(ex.Message & vbNewLine & vbNewLine & "Zatvoriti obračun bez spremanja?", "Obračun plaće", Windows.Forms.MessageBoxButtons.YesNo, Windows.Forms.MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.No Then
                    e.Cancel = True
                    Exit Sub
                End If
            End Try

            ' These lines run only after a successful save, or after the user agrees to close
            ' without saving. They clear the main form's flag for this screen and hide the form.
            ' ParentForm must be a frmMain for the CType to succeed.
            CType(Me.ParentForm, frmMain).m_bPrikazanoOBRACUN = False
            Me.Hide()
        End If
    End Sub
    ''' <summary>
    ''' Returns the IDRADNIK of the current worker. It returns 0 when the list is empty or reading
    ''' Current throws. The value is used in dialog titles and in the row filters.
    ''' </summary>
    Private Function AktivniRadnik() As Integer
        Try
            If m_cm.Count > 0 Then Return m_cm.Current("IDRADNIK")
        Catch ex As Exception
        End Try
        Return 0
    End Function
    ''' <summary>
    ''' Builds "surname name", with each part passed through N2T with an empty default. It returns
    ''' an empty string on an empty list or an exception.
    ''' </summary>
    Private Function AktivniRadnikPunoIme() As String
        Try
            If m_cm.Count > 0 Then Return VGHelper.DBFunkcije.N2T(m_cm.Current("PREZIME"), "") & " " & VGHelper.DBFunkcije.N2T(m_cm.Current("IME"), "")
        Catch ex As Exception
        End Try
        Return ""
    End Function

    ''' <summary>
    ''' Each time the worker position changes, the four detail views are narrowed to that worker.
    ''' Gross and net are filtered by element type and worker; reliefs and deductions are filtered
    ''' by run code and worker. The totals are then recalculated with Obracun(False).
    ''' </summary>
    Private Sub m_cm_PositionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles m_cm.PositionChanged
        ' m_bDisablePosCHange lets other code move the position without refiltering or
        ' recalculating.
        If m_bDisablePosCHange Then Exit Sub

        If m_cm.Count = 0 Then Exit Sub
        Dim drv As DataRowView = m_cm.Current
        dvBruto.RowFilter = "IDVRSTAELEMENTA = 2 AND IDRADNIK = " & AktivniRadnik()
        dvNeto.RowFilter = "IDVRSTAELEMENTA = 1 AND IDRADNIK = " & AktivniRadnik()
        ' The run code is embedded as a quoted string literal in the filter expression, while the
        ' worker id is numeric.
        dvOlaksice.RowFilter = "IDOBRACUN = '" & sifraobracuna.Value & "' " & "AND IDRADNIK = " & AktivniRadnik()
        dvObustave.RowFilter = "IDOBRACUN = '" & sifraobracuna.Value & "' " & "AND IDRADNIK = " & AktivniRadnik()
        Obracun(False)
    End Sub

    ''' <summary>
    ''' Through the ByRef arguments, returns the summed tax base and calculated tax from OBRACUN4
    ''' for one worker and one tax. The sums cover every other run that shares the given run's
    ''' payout month and year. Example: if runs A, B and C share a payout month and sifraobr is B,
    ''' only the rows of A and C are added.
    ''' </summary>
    Private Sub UkupnoPorezaUMjesecu(ByVal sifraradnika As Integer, ByVal sifraobr As String, ByVal SIFRAPOREZA As Int32, ByRef decOsnovicaPoreza As Decimal, ByRef decObracunatiPorez As Decimal)
        Dim cmUkupnoObracunatihPoreza As New SqlCommand
        Dim UkupnoObracunatihPoreza As SqlDataReader
        Dim cnUkupnoObracunatihPoreza As New SqlConnection
        cnUkupnoObracunatihPoreza.ConnectionString = ZalbeNex.Configuration.ConnectionString
        cmUkupnoObracunatihPoreza.CommandText = "SELECT Sum(OBRACUN4.OSNOVICAPOREZ), Sum(OBRACUN4.OBRACUNATIPOREZ) FROM OBRACUN OBRACUN_1 INNER JOIN OBRACUN OBRACUN ON OBRACUN_1.MJESECISPLATE = OBRACUN.MJESECISPLATE AND OBRACUN_1.GODINAISPLATE = OBRACUN.GODINAISPLATE INNER JOIN OBRACUN4 ON OBRACUN.IDOBRACUN = OBRACUN4.IDOBRACUN WHERE (OBRACUN_1.IDOBRACUN = @sifraobr) AND (OBRACUN.IDOBRACUN <> @sifraobr) AND (OBRACUN4.IDRADNIK = @sifraradnika) AND (OBRACUN4.IDPOREZ = @sifraporeza)"
        ' A Nothing run code is sent as an empty string instead of a null parameter value.
        cmUkupnoObracunatihPoreza.Parameters.AddWithValue("@sifraobr", If(sifraobr, ""))
        cmUkupnoObracunatihPoreza.Parameters.AddWithValue("@sifraradnika", sifraradnika)
        cmUkupnoObracunatihPoreza.Parameters.AddWithValue("@sifraporeza", SIFRAPOREZA)
        cmUkupnoObracunatihPoreza.CommandType = CommandType.Text
        cmUkupnoObracunatihPoreza.Connection = cnUkupnoObracunatihPoreza
        Try
        cnUkupnoObracunatihPoreza.Open()
        UkupnoObracunatihPoreza = cmUkupnoObracunatihPoreza.ExecuteReader()
        ' An aggregate without GROUP BY returns one row even when nothing matches. In that case
        ' the sums are NULL and are handed to N20.
        If UkupnoObracunatihPoreza.Read() = True Then
            decOsnovicaPoreza = VGHelper.DBFunkcije.N20(UkupnoObracunatihPoreza.GetValue(0))
            decObracunatiPorez = VGHelper.DBFunkcije.N20(UkupnoObracunatihPoreza.GetValue(1))
        Else
            decOsnovicaPoreza = 0
            decObracunatiPorez = 0
        End If
        Finally
            ' The Finally block closes the connection even when Open or the query throws.
            cnUkupnoObracunatihPoreza.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Same query shape as UkupnoPorezaUMjesecu, but it sums only the contribution base from
    ''' OBRACUN3 for one contribution id, over other runs in the same payout month and year.
    ''' </summary>
    Private Sub UkupnoDoprinosaUMjesecu(ByVal sifraradnika As Integer, ByVal sifraobr As String, ByVal sifradoprinosa As Int32, ByRef decOsnovicaDoprinosa As Decimal)
        Dim cmUkupnoOsnovicaDoprinosa As New SqlCommand
        Dim UkupnoOsnovicaDoprinosa As SqlDataReader
        Dim cnUkupnoOsnovicaDoprinosa As New SqlConnection
        cnUkupnoOsnovicaDoprinosa.ConnectionString = ZalbeNex.Configuration.ConnectionString
        cmUkupnoOsnovicaDoprinosa.CommandText = "SELECT Sum(OBRACUN3.OSNOVICADOPRINOS) FROM OBRACUN OBRACUN_1 INNER JOIN OBRACUN OBRACUN ON OBRACUN_1.MJESECISPLATE = OBRACUN.MJESECISPLATE AND OBRACUN_1.GODINAISPLATE = OBRACUN.GODINAISPLATE INNER JOIN OBRACUN3 ON OBRACUN.IDOBRACUN = OBRACUN3.IDOBRACUN WHERE (OBRACUN_1.IDOBRACUN = @sifraobr) AND (OBRACUN.IDOBRACUN <> @sifraobr) AND (OBRACUN3.IDRADNIK = @sifraradnika) AND (OBRACUN3.IDDOPRINOS = @sifradoprinosa)"
        cmUkupnoOsnovicaDoprinosa.Parameters.AddWithValue("@sifraobr", If(sifraobr, ""))
        cmUkupnoOsnovicaDoprinosa.Parameters.AddWithValue("@sifraradnika", sifraradnika)
        cmUkupnoOsnovicaDoprinosa.Parameters.AddWithValue("@sifradoprinosa", sifradoprinosa)
        cmUkupnoOsnovicaDoprinosa.CommandType = CommandType.Text
        cmUkupnoOsnovicaDoprinosa.Connection = cnUkupnoOsnovicaDoprinosa
        ' There is no Try/Finally here, so the Close call below runs only if the query succeeds.
        cnUkupnoOsnovicaDoprinosa.Open()
        UkupnoOsnovicaDoprinosa = cmUkupnoOsnovicaDoprinosa.ExecuteReader()
        If UkupnoOsnovicaDoprinosa.Read() = True Then
            decOsnovicaDoprinosa = VGHelper.DBFunkcije.N20(UkupnoOsnovicaDoprinosa.GetValue(0))
        Else
            decOsnovicaDoprinosa = 0
        End If
        cnUkupnoOsnovicaDoprinosa.Close()
    End Sub


    ''' <summary>
    ''' Returns the reliefs already calculated for a worker in one relief group, summed over the
    ''' other runs of the same calculation month and year.
    ''' </summary>
    Private Function UkupnoOlaksicaUMjesecu(ByVal sifraradnik As Integer, ByVal sifraobr As String, ByVal sifragrupeolaksice As Integer) As Decimal
        Dim cmUkupnoObracunatihOlaksica As New SqlCommand
        Dim cnUkupnoObracunatihOlaksica As New SqlConnection
        Dim UkupnoObracunatihOlaksica As SqlDataReader
        Dim decOlaksica As Decimal
        cnUkupnoObracunatihOlaksica.ConnectionString = ZalbeNex.Configuration.ConnectionString
        ' Tax reliefs match other runs of the same calculation month and year, while taxes and
        ' contributions match on the payout month and year. The GROUP BY is by relief group only,
        ' so all runs in one calculation month are summed into a single row.
        cmUkupnoObracunatihOlaksica.CommandText = "SELECT " & _
                "SUM(OBRACUN6.OBRACUNATAOLAKSICA) AS UKUPNOOBRACUNATOIZNOSOLAKSICE " & _
"FROM OBRACUN INNER JOIN OBRACUN6 ON OBRACUN.IDOBRACUN = OBRACUN6.IDOBRACUN " & _
    "INNER JOIN OLAKSICE ON OBRACUN6.IDOLAKSICE = OLAKSICE.IDOLAKSICE " & _
    "INNER JOIN GRUPEOLAKSICA ON OLAKSICE.IDGRUPEOLAKSICA = GRUPEOLAKSICA.IDGRUPEOLAKSICA " & _
    "INNER JOIN OBRACUN OBRACUN_1 ON OBRACUN.MJESECOBRACUNA = OBRACUN_1.MJESECOBRACUNA " & _
        "AND OBRACUN.GODINAOBRACUNA = OBRACUN_1.GODINAOBRACUNA " & _
        "WHERE (OBRACUN.IDOBRACUN <> @sifraobr) " & _
        "AND (OBRACUN_1.IDOBRACUN = @sifraobr) " & _
        "and obracun6.idradnik = @sifraradnik " & _
        "GROUP BY GRUPEOLAKSICA.MAXIMALNIIZNOSGRUPE, " & _
        "GRUPEOLAKSICA.IDGRUPEOLAKSICA " & _
        "HAVING GRUPEOLAKSICA.IDGRUPEOLAKSICA = @sifragrupeolaksice"
        ' The same run code fills both the exclusion of the current run and the lookup of its
        ' month and year.
        cmUkupnoObracunatihOlaksica.Parameters.AddWithValue("@sifraobr", If(sifraobr, ""))
        cmUkupnoObracunatihOlaksica.Parameters.AddWithValue("@sifraradnik", sifraradnik)
        cmUkupnoObracunatihOlaksica.Parameters.AddWithValue("@sifragrupeolaksice", sifragrupeolaksice)

        cmUkupnoObracunatihOlaksica.CommandType = CommandType.Text
        cmUkupnoObracunatihOlaksica.Connection = cnUkupnoObracunatihOlaksica
        cnUkupnoObracunatihOlaksica.Open()
        UkupnoObracunatihOlaksica = cmUkupnoObracunatihOlaksica.ExecuteReader()
        ' HAVING filters the grouped rows, so when no earlier run has this relief group no row
        ' comes back, Read returns False, and the result is 0.
        If UkupnoObracunatihOlaksica.Read() = True Then
            decOlaksica = VGHelper.DBFunkcije.N20(UkupnoObracunatihOlaksica.GetDecimal(0))
        Else
            decOlaksica = 0
        End If
        ' The reader is closed before its connection, and the summed value is returned after both
        ' are closed.
        UkupnoObracunatihOlaksica.Close()
        cnUkupnoObracunatihOlaksica.Close()

        Return decOlaksica
    End Function



#End Region
End Class
