' Drives the per-worker detail part of the payroll calculation form: the bruto and neto element
' grids, reliefs and deductions, plus the totals built from them. When the current worker in m_cm
' changes, the detail views are refiltered to that worker and Obracun runs. Obracun clears the
' worker's rows in OBRACUN3, OBRACUN4 and OBRACUN8, rebuilds them through novi_obracun, and then
' calls Rekapitulacija. The add, edit and delete actions all check moguceispravke first and work
' on the grid chosen by the selected tab. The add and edit actions open frmObracunElementUnos over
' a row of dvBruto or dvNeto, then save through SpremiDonjeGridove and recalculate. The database
' helpers sum amounts from other calculation runs in the same month as a given run code.
Imports ZalbeNex.UI
Imports ZalbeNex.BusinessLayer
Imports ZalbeNex.Calculator
Imports ZalbeNexDevelopment
Imports Microsoft.ApplicationBlocks.Data
Imports Infragistics.Win
Imports VGHelper

Partial Public Class frmObracunDD
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Row view behind UltraGrid1; the Parametri_ routines switch its filter between all rows and
    ''' rows with aktivan = 1.
    ''' </summary>
    Friend WithEvents DataView1 As System.Data.DataView
    Friend WithEvents ugrdObustave As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents dvBruto As System.Data.DataView
    Friend WithEvents dvOlaksice As System.Data.DataView
    Friend WithEvents dvNeto As System.Data.DataView
    Friend WithEvents dvObustave As System.Data.DataView

    ''' <summary>
    ''' Edit gate: when False, MoguceMijenjatiObracun refuses every add, edit and delete, and
    ''' Obracun skips recalculation and only shows the recapitulation.
    ''' </summary>
    Dim moguceispravke As Boolean
    ''' <summary>
    ''' While True, m_cm_PositionChanged returns at once, so moving between workers neither
    ''' refilters the detail views nor recalculates.
    ''' </summary>
    Dim m_bDisablePosCHange As Boolean

    ''' <summary>
    ''' Sets the "oznacen" cell of every row currently in UltraGrid1; Parametri_SkiniOznakeSvima
    ''' below is the exact inverse.
    ''' </summary>
    Private Sub Parametri_OznaciSve()
        Dim i As Integer

        For i = 0 To UltraGrid1.Rows.Count - 1
            UltraGrid1.Rows(i).Cells("oznacen").Value = True
        Next i
    End Sub

    Private Sub Parametri_PrikaziSve()
        ' An empty filter string removes the filter, so every row in the table is shown again.
        DataView1.RowFilter = ""
    End Sub

    Private Sub Parametri_PrikaziSamoAktivne()
        DataView1.RowFilter = "aktivan = 1"
    End Sub

    Private Sub UltraButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DataView1.RowFilter = ""
    End Sub

    Private Sub Parametri_SkiniOznakeSvima()
        Dim i As Integer

        For i = 0 To UltraGrid1.Rows.Count - 1
            UltraGrid1.Rows(i).Cells("oznacen").Value = False
        Next i
    End Sub


    'Za razliku od forme koja je do sada korištena za unos stavki obracuna na
    'dinamici, ova forma ne vuče uzorke - dakle, i 'ENTER' bi trebao raditi 
    'isto što i 'TAB' (da ne trebate koristiti miš)
    Public Shared Sub MakeEnterActLikeTab(ByVal Grid As UltraWinGrid.UltraGrid)

        ' For each Tab mapping found, an Enter mapping is added with the same action, required and
        ' disallowed states and modifier keys. Enter then does whatever Tab does in each grid
        ' state that Tab covers.
        Dim g0 As UltraWinGrid.GridKeyActionMapping
        Dim g As UltraWinGrid.GridKeyActionMapping
        For Each g In Grid.KeyActionMappings  'going through the collection...
            If g.KeyCode = System.Windows.Forms.Keys.Tab Then  'if you find the TAB mapping 
                'create a new GridKeyActionMapping that looks just the same as the TAB mapping,
                'except for the KeyCode
                g0 = New UltraWinGrid.GridKeyActionMapping(Keys.Enter, _
                                   g.ActionCode, _
                                   g.StateDisallowed, _
                                   g.StateRequired, _
                                   g.SpecialKeysDisallowed, _
                                   g.SpecialKeysRequired)

                'add the new GridKeyActionMapping to the collection
                Grid.KeyActionMappings.Add(g0)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Shows the warning only when changes are blocked, and returns the flag either way; every
    ''' caller exits when it gets False.
    ''' </summary>
    Private Function MoguceMijenjatiObracun() As Boolean
        If moguceispravke = False Then
            MessageBox.Show("Izmjene nisu moguće na trenutnom obračunu!" & vbCrLf & vbCrLf & _
                           "Napomena: Izmjene je moguće raditi samo na zadnjem obračunu u nekom mjesecu.", "Obračun plaće", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
        MoguceMijenjatiObracun = moguceispravke
    End Function

    ''' <summary>
    ''' Adds a new bruto or neto element for the current worker. It appends a prefilled row to the
    ''' matching view, hands that row to the entry dialog and recalculates afterwards. Any grid
    ''' other than ugrdBruto or ugrdNeto falls through with no action.
    ''' </summary>
    Private Sub DetaljiUnos()
        If Not MoguceMijenjatiObracun() Then Exit Sub

        Dim _ActGrid As UltraWinGrid.UltraGrid = AktivniGrid()
        If _ActGrid Is Nothing Then Exit Sub

        Select Case _ActGrid.Name
            Case "ugrdBruto", "ugrdNeto"
                ' The dialog is built in "DD" mode; in that mode it also gets a reference back to
                ' this form.
                Dim _fOE As ZalbeNex.frmObracunElementUnos = New ZalbeNex.frmObracunElementUnos("DD")
                If _fOE.m_vrstaobracuna = "DD" Then _fOE._CallerFormDD = Me
                If _ActGrid.Name = "ugrdBruto" Then
                    _fOE.Text = "Unesi bruto element na trenutnom radniku (" & AktivniRadnik() & " - " & AktivniRadnikPunoIme() & ")"
                    _fOE.lblSifEle.Text = "Šifra bruto elementa:"
                    _fOE.lblNazEle.Text = "Naziv bruto elementa:"
                    ' Element kind "2" is bruto and "1" is neto, the same codes used by the
                    ' IDVRSTAELEMENTA filters in m_cm_PositionChanged, UkupniBruto and UkupniNeto.
                    _fOE._vrsta = "2"
                    ' _dv is the view being edited and _dvDrugi is the opposite kind, so the
                    ' dialog can see both lists of the worker's elements.
                    _fOE._dv = dvBruto
                    _fOE._dvDrugi = dvNeto
                Else
                    _fOE.Text = "Unesi neto element na trenutnom radniku (" & AktivniRadnik() & " - " & AktivniRadnikPunoIme() & ")"
                    _fOE.lblSifEle.Text = "Šifra neto elementa:"
                    _fOE.lblNazEle.Text = "Naziv neto elementa:"
                    _fOE._vrsta = "1"
                    _fOE._dv = dvNeto
                    _fOE._dvDrugi = dvBruto
                End If

                ' AddNew on the view's currency manager creates the pending row and makes it
                ' Current, which is why the following lines fill the new row through Current.
                BindingContext(_fOE._dv).AddNew()

                BindingContext(_fOE._dv).Current("IDOBRACUN") = sifraobracuna.Text
                BindingContext(_fOE._dv).Current("IDRADNIK") = m_cm.Current("IDRADNIK")
                BindingContext(_fOE._dv).Current("IDVRSTAELEMENTA") = _fOE._vrsta
                ' Both period dates default to DateSerial(1, 1, 1), that is 1 January of year 1;
                ' hours, percentage and amount start at zero.
                BindingContext(_fOE._dv).Current("ELEMENTRAZDOBLJEOD") = DateSerial(1, 1, 1)
                BindingContext(_fOE._dv).Current("ELEMENTRAZDOBLJEDO") = DateSerial(1, 1, 1)
                BindingContext(_fOE._dv).Current("OBRSATI") = 0
                ' The hourly rate is taken from Label11's text through DBFunkcije.N20.
                BindingContext(_fOE._dv).Current("OBRSATNICA") = DBFunkcije.N20(Label11.Text)

                BindingContext(_fOE._dv).Current("OBRPOSTOTAK") = 0
                BindingContext(_fOE._dv).Current("OBRIZNOS") = 0

                ' The dialog edits this same DataRowView, so its changes land directly in the
                ' view's new row.
                _fOE._drv = BindingContext(_fOE._dv).Current

                If _fOE.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    SpremiDonjeGridove()
                    If _ActGrid.Name = "ugrdBruto" Then
                        ugrdBruto.Refresh()
                    End If
                End If
                _fOE.Dispose()

                ' The forced recalculation runs whether the dialog returned OK or not.
                Obracun(True)
        End Select
    End Sub

    ''' <summary>
    ''' Opens the entry dialog on the selected bruto or neto row. The element code and period are
    ''' locked, and the dialog edits the existing row in place.
    ''' </summary>
    Private Sub DetaljiIzmjena()
        If MoguceMijenjatiObracun() = False Then Exit Sub 'Ne mogu stavke mijenjati na obračunu koji su zadnji u mjesecu (a trenutno su krenuti s rekalkulacijom)

        Dim _ActGrid As UltraWinGrid.UltraGrid = AktivniGrid()
        If _ActGrid Is Nothing Then Exit Sub

        Select Case _ActGrid.Name
            Case "ugrdBruto", "ugrdNeto"
                If _ActGrid.Name = "ugrdBruto" Then
                    ' A position below zero means the filtered view has no rows, so there is
                    ' nothing to edit.
                    If BindingContext(dvBruto).Position < 0 Then Exit Sub
                Else
                    If BindingContext(dvNeto).Position < 0 Then Exit Sub
                End If

                Dim _fOE As ZalbeNex.frmObracunElementUnos = New ZalbeNex.frmObracunElementUnos("DD")
                If _fOE.m_vrstaobracuna = "DD" Then _fOE._CallerFormDD = Me


                If _ActGrid.Name = "ugrdBruto" Then
                    _fOE.Text = "Izmjeni bruto element (" & BindingContext(dvBruto).Current("IDELEMENT") & ") na trenutnom radniku (" & AktivniRadnik() & " - " & AktivniRadnikPunoIme() & ")"
                    _fOE.lblSifEle.Text = "Šifra bruto elementa:"
                    _fOE.lblNazEle.Text = "Naziv bruto elementa:"
                Else
                    _fOE.Text = "Izmjeni neto element (" & BindingContext(dvNeto).Current("IDELEMENT") & ") na trenutnom radniku (" & AktivniRadnik() & " - " & AktivniRadnikPunoIme() & ")"
                    _fOE.lblSifEle.Text = "Šifra neto elementa:"
                    _fOE.lblNazEle.Text = "Naziv neto elementa:"
                End If

                ' The code and both dates are set read-only and disabled, so an edit cannot change
                ' which element or period the row describes.
                _fOE.ucboSifra.ReadOnly = True
                _fOE.udteOdDatuma.ReadOnly = True
                _fOE.udteDoDatuma.ReadOnly = True

                If _ActGrid.Name = "ugrdBruto" Then
                    _fOE._vrsta = "2"
                    _fOE._dv = dvBruto
                    _fOE._dvDrugi = dvNeto
                    _fOE._drv = BindingContext(dvBruto).Current
                Else
                    _fOE._vrsta = "1"
                    _fOE._dv = dvNeto
                    _fOE._dvDrugi = dvBruto
                    _fOE._drv = BindingContext(dvNeto).Current
                End If

                _fOE.ucboSifra.Enabled = False
                _fOE.udteOdDatuma.Enabled = False
                _fOE.udteDoDatuma.Enabled = False


                ' Unlike DetaljiUnos, saving and recalculating happen here only when the dialog
                ' returns OK.
                If _fOE.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    SpremiDonjeGridove()
                    If _ActGrid.Name = "ugrdBruto" Then
                        ugrdBruto.Refresh()
                    End If
                    Obracun(True)
                End If
                _fOE.Dispose()
        End Select
    End Sub

    ''' <summary>
    ''' Deletes the active row of the current detail grid, moves the selection to a neighbouring
    ''' row, then saves and recalculates.
    ''' </summary>
    Private Sub DetaljiBrisanje()
        If MoguceMijenjatiObracun() = False Then Exit Sub 'Ne mogu stavke mijenjati na obračunu koji su zadnji u mjesecu (a trenutno su krenuti s rekalkulacijom)

        Dim _ActGrid As UltraWinGrid.UltraGrid = AktivniGrid()
        If _ActGrid Is Nothing Then Exit Sub
        _ActGrid.Tag = ""
        If _ActGrid.ActiveRow Is Nothing Then Exit Sub

        Dim pozicija As Integer
        Dim neuspjeh As Boolean

        Select Case _ActGrid.Name
            Case "ugrdBruto", "ugrdNeto"
                ' The index is taken before Delete because, after deletion, it identifies the row
                ' that moved up into the freed slot.
                pozicija = _ActGrid.ActiveRow.Index
                _ActGrid.ActiveRow.Delete()

                neuspjeh = False
                Try
                    ' Example: deleting index 2 of 5 rows leaves 4, and 2 < 4 activates the next
                    ' row. Deleting index 4 of 5 fails the test, so the last row is activated
                    ' instead.
                    If pozicija < _ActGrid.Rows.Count Then
                        _ActGrid.ActiveRow = _ActGrid.Rows(pozicija)
                    Else
                        neuspjeh = True
                    End If
                Catch ex As Exception
                    neuspjeh = True
                End Try

                If neuspjeh = True Then _ActGrid.ActiveRow = _ActGrid.GetRow(UltraWinGrid.ChildRow.Last)
                ' The Nothing check covers a grid left with no rows after the delete.
                If Not _ActGrid.ActiveRow Is Nothing Then _ActGrid.ActiveRow.Selected = True

                SpremiDonjeGridove()
                Obracun(True)
        End Select
    End Sub

    ''' <summary>
    ''' Maps the selected tab key to its grid: "bruto" gives ugrdBruto, "obustave" gives
    ''' ugrdObustave, and any other key gives Nothing.
    ''' </summary>
    Private Function AktivniGrid() As UltraWinGrid.UltraGrid
        Select Case utabRadnikZaduzenja.SelectedTab.Key
            Case "bruto"
                Return ugrdBruto
            Case "obustave"
                Return ugrdObustave
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Clicking a tab gives keyboard focus to that tab's grid, if it has one.
    ''' </summary>
    Private Sub UltraTabControl2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles utabRadnikZaduzenja.Click
        Dim ActGrid As UltraWinGrid.UltraGrid = AktivniGrid()
        If ActGrid Is Nothing Then Exit Sub
        ActGrid.Select()
    End Sub

    ''' <summary>
    ''' Closing first writes the calculation to the database, then clears the main form's open flag
    ''' for this form and hides the form.
    ''' </summary>
    Private Sub frmObracun_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        SnimiObracunNaBazu()
        CType(Me.ParentForm, NetAdvantage.frmMain).m_bfrmObracunDD = False
        Application.DoEvents()

        Me.Hide()
    End Sub

    ''' <summary>
    ''' Returns the current worker's IDRADNIK, or 0 when m_cm has no rows or reading the value
    ''' throws.
    ''' </summary>
    Private Function AktivniRadnik() As Integer
        Try
            If Me.m_cm.Count > 0 Then
                Return m_cm.Current("IDRADNIK")
            End If
        Catch ex As Exception
        End Try
        Return 0
    End Function

    ''' <summary>
    ''' Builds "PREZIME IME", with null parts turned into empty strings by N2T; returns "" when
    ''' there is no current worker or on any exception.
    ''' </summary>
    Private Function AktivniRadnikPunoIme() As String
        Try
            If m_cm.Count > 0 Then
                Return DBFunkcije.N2T(m_cm.Current("PREZIME"), "") & " " & DBFunkcije.N2T(m_cm.Current("IME"), "")
            End If
        Catch ex As Exception
        End Try
        Return ""
    End Function


    ''' <summary>
    ''' Runs whenever the current worker changes. Example: for worker 15, dvBruto gets
    ''' "IDVRSTAELEMENTA = 2 AND IDRADNIK = 15". Reliefs and deductions are also narrowed to the
    ''' current run code.
    ''' </summary>
    Private Sub m_cm_PositionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles m_cm.PositionChanged
        If m_bDisablePosCHange = True Then Exit Sub
        If Me.m_cm.Count = 0 Then Exit Sub

        Dim rResults As System.Data.DataRowView
        rResults = m_cm.Current

        dvBruto.RowFilter = "IDVRSTAELEMENTA = 2 AND IDRADNIK = " & AktivniRadnik()
        dvNeto.RowFilter = "IDVRSTAELEMENTA = 1 AND IDRADNIK = " & AktivniRadnik()

        dvOlaksice.RowFilter = "IDOBRACUN = '" & sifraobracuna.Value & "' " & _
                               "AND IDRADNIK = " & AktivniRadnik()
        dvObustave.RowFilter = "IDOBRACUN = '" & sifraobracuna.Value & "' " & _
                               "AND IDRADNIK = " & AktivniRadnik()

        ' Called without forcing, so it recalculates only if the dataset holds unsaved changes.
        Obracun()
    End Sub

    ''' <summary>
    ''' Sums the tax base and calculated tax for one worker and tax code over all other runs with
    ''' the same payment month and year as run sifraobr. Results come back through the two ByRef
    ''' arguments.
    ''' </summary>
    Private Sub UkupnoPorezaUMjesecu(ByVal sifraradnika As Integer, _
                                     ByVal sifraobr As String, _
                                     ByVal SIFRAPOREZA As Integer, _
                                     ByRef decOsnovicaPoreza As Decimal, _
                                     ByRef decObracunatiPorez As Decimal)
        Dim myConnection As SqlClient.SqlConnection
        Dim myCommand As New SqlClient.SqlCommand
        Dim myReader As SqlClient.SqlDataReader

        myConnection = New SqlClient.SqlConnection()
        myConnection.ConnectionString = ZalbeNex.Configuration.ConnectionString

        ' OBRACUN_1 pins the month of the given run, and OBRACUN.IDOBRACUN <> @sifraobr leaves
        ' that run's own amounts out of the sums.
        myCommand.CommandText = "SELECT " & _
                  "Sum(OBRACUN4.OSNOVICAPOREZ), Sum(OBRACUN4.OBRACUNATIPOREZ) " & _
                  "FROM OBRACUN OBRACUN_1 INNER JOIN OBRACUN OBRACUN ON OBRACUN_1.MJESECISPLATE = OBRACUN.MJESECISPLATE AND OBRACUN_1.GODINAISPLATE = OBRACUN.GODINAISPLATE INNER JOIN OBRACUN4 ON OBRACUN.IDOBRACUN = OBRACUN4.IDOBRACUN " & _
                  "WHERE (OBRACUN_1.IDOBRACUN = @sifraobr) AND (OBRACUN.IDOBRACUN <> @sifraobr) AND (OBRACUN4.IDRADNIK = " & sifraradnika & ") AND (OBRACUN4.IDPOREZ = " & SIFRAPOREZA & ")"
        myCommand.Parameters.AddWithValue("@sifraobr", sifraobr)

        myCommand.CommandType = CommandType.Text
        myCommand.Connection = myConnection
        myConnection.Open()
        myReader = myCommand.ExecuteReader()

        ' An aggregate without GROUP BY returns one row even when nothing matches, with NULL sums
        ' that are passed through N20.
        If myReader.Read() Then
            decOsnovicaPoreza = DBFunkcije.N20(myReader.GetValue(0))
            decObracunatiPorez = DBFunkcije.N20(myReader.GetValue(1))
        Else
            decOsnovicaPoreza = 0
            decObracunatiPorez = 0
        End If

        myConnection.Close()
    End Sub

    Private Function UkupnoOlaksicaUMjesecu(ByVal sifraradnik As Integer, _
                                            ByVal sifraobr As String, _
                                            ByVal sifragrupeolaksice As Integer) As Decimal
        Dim myConnection As SqlClient.SqlConnection
        Dim myCommand As New SqlClient.SqlCommand
        Dim myReader As SqlClient.SqlDataReader

        myConnection = New SqlClient.SqlConnection()
        myConnection.ConnectionString = ZalbeNex.Configuration.ConnectionString

        ' Unlike the tax and OO totals, this matches on calculation month and year
        ' (MJESECOBRACUNA/GODINAOBRACUNA), not on payment month. All those runs are summed into one
        ' row per relief group. When no row matches, the result is 0.
        myCommand.CommandText = "SELECT SUM(OBRACUN6.OBRACUNATAOLAKSICA) AS UKUPNOOBRACUNATOIZNOSOLAKSICE " & _
                                "FROM OBRACUN INNER JOIN OBRACUN6 ON OBRACUN.IDOBRACUN = OBRACUN6.IDOBRACUN " & _
                                "INNER JOIN OLAKSICE ON OBRACUN6.IDOLAKSICE = OLAKSICE.IDOLAKSICE " & _
                                "INNER JOIN GRUPEOLAKSICA ON OLAKSICE.IDGRUPEOLAKSICA = GRUPEOLAKSICA.IDGRUPEOLAKSICA " & _
                                "INNER JOIN OBRACUN OBRACUN_1 ON OBRACUN.MJESECOBRACUNA = OBRACUN_1.MJESECOBRACUNA AND OBRACUN.GODINAOBRACUNA = OBRACUN_1.GODINAOBRACUNA " & _
                                "WHERE (OBRACUN.IDOBRACUN <> @sifraobr) AND (OBRACUN_1.IDOBRACUN = @sifraobr) and obracun6.idradnik = '" & sifraradnik & "' " & _
                                "GROUP BY GRUPEOLAKSICA.IDGRUPEOLAKSICA " & _
                                "HAVING GRUPEOLAKSICA.IDGRUPEOLAKSICA = " & sifragrupeolaksice
        ' The single @sifraobr parameter serves both conditions: it selects the reference run and
        ' it excludes that run.
        myCommand.Parameters.AddWithValue("@sifraobr", sifraobr)

        myCommand.CommandType = CommandType.Text
        myCommand.Connection = myConnection
        myConnection.Open()
        Dim decDa As Decimal
        Try
            myReader = myCommand.ExecuteReader()

            If myReader.Read() Then
                decDa = DBFunkcije.N20(myReader.GetDecimal(0))
            Else
                decDa = 0
            End If
        Finally
            ' myReader starts as Nothing, so if ExecuteReader throws, the Finally still closes the
            ' connection without touching a reader.
            If myReader IsNot Nothing Then myReader.Close()
            myConnection.Close()
        End Try

        Return decDa
    End Function

    ''' <summary>
    ''' Returns the worker's summed ISKORISTENOOO from OBRACUN1 over other runs in the same payment
    ''' month and year as sifraobr.
    ''' </summary>
    Private Function UkupnoOOuMjesecu(ByVal sifraradnika As Integer, _
                                      ByVal sifraobr As String) As Decimal

        Dim myConnection As SqlClient.SqlConnection
        Dim myCommand As New SqlClient.SqlCommand
        Dim myReader As SqlClient.SqlDataReader

        myConnection = New SqlClient.SqlConnection()
        myConnection.ConnectionString = ZalbeNex.Configuration.ConnectionString

        ' The grouping yields at most one row, because OBRACUN_1 fixes a single month and year and
        ' HAVING fixes one worker; column 2 holds the sum.
        myCommand.CommandText = "SELECT OBRACUN.MJESECISPLATE, OBRACUN.GODINAISPLATE, " & _
                                "SUM(OBRACUN1.ISKORISTENOOO) AS UKUPNOOBRACUNATOOO " & _
                                "FROM OBRACUN INNER JOIN OBRACUN OBRACUN_1 ON OBRACUN.MJESECISPLATE = OBRACUN_1.MJESECISPLATE AND OBRACUN.GODINAISPLATE = OBRACUN_1.GODINAISPLATE " & _
                                "INNER JOIN OBRACUN1 ON OBRACUN.IDOBRACUN = OBRACUN1.IDOBRACUN " & _
                                "WHERE (OBRACUN_1.IDOBRACUN = @sifraobr) AND (OBRACUN.IDOBRACUN <> @sifraobr) " & _
                                "GROUP BY OBRACUN.MJESECISPLATE, OBRACUN.GODINAISPLATE, OBRACUN1.IDRADNIK " & _
                                "HAVING (OBRACUN1.IDRADNIK = " & sifraradnika & ")"
        myCommand.Parameters.AddWithValue("@sifraobr", sifraobr)

        myCommand.CommandType = CommandType.Text
        myCommand.Connection = myConnection
        myConnection.Open()
        myReader = myCommand.ExecuteReader()
        Dim decDa As Decimal

        ' With GROUP BY, no match returns no rows at all, so Read is False and the result is 0.
        If myReader.Read() Then
            decDa = myReader.GetValue(2)
        Else
            decDa = 0
        End If

        myConnection.Close()

        Return decDa
    End Function
    ''' <summary>
    ''' Computes over the whole table rather than the filtered view. Example: worker 15 with kind-2
    ''' amounts 1000 and 250 gives 1250.
    ''' </summary>
    Public Function UkupniBruto(ByVal sifraradnika) As Decimal
        Return DBFunkcije.N20(dvBruto.Table.Compute("SUM(obriznos)", "IDVRSTAELEMENTA = 2 and idradnik=  " & sifraradnika))
    End Function

    ''' <summary>
    ''' Same as UkupniBruto but for element kind 1 (neto) in the neto table.
    ''' </summary>
    Public Function UkupniNeto(ByVal sifraradnika) As Decimal
        Return DBFunkcije.N20(dvNeto.Table.Compute("SUM(obriznos)", "IDVRSTAELEMENTA = 1 and idradnik= " & sifraradnika))
    End Function

    ''' <summary>
    ''' Recalculates only when edits are allowed and either the dataset has changes or
    ''' bForsirajObracun is True. The recapitulation of the current worker is shown in every case.
    ''' </summary>
    Private Sub Obracun(Optional ByVal bForsirajObracun As Boolean = False)
        If moguceispravke = True AndAlso (ObracunDataSet1.HasChanges() Or bForsirajObracun) Then 'Napravi obračun samo ako ima promjena
            Dim r As DataRowView = m_cm.Current

            With ObracunDataSet1.OBRACUN3.DefaultView
                ' The filter leaves only the current worker's rows; it stays set on the default
                ' view after the loop.
                .RowFilter = "idradnik= " & r("idradnik")

                Dim i As Integer
                ' Rows are removed from the end because each removal shrinks the filtered view.
                ' Example: with 3 rows, removing index 0 first would shift the rest down so a
                ' forward loop skips one.
                For i = .Count - 1 To 0 Step -1
                    .Table.Rows.Remove(.Item(i).Row)
                Next i
            End With

            With ObracunDataSet1.OBRACUN4.DefaultView
                .RowFilter = "idradnik= " & r("idradnik")

                Dim i As Integer
                For i = .Count - 1 To 0 Step -1
                    .Table.Rows.Remove(.Item(i).Row)
                Next i
            End With

            With ObracunDataSet1.OBRACUN8.DefaultView
                .RowFilter = "idradnik= " & r("idradnik")

                Dim i As Integer
                For i = .Count - 1 To 0 Step -1
                    .Table.Rows.Remove(.Item(i).Row)
                Next i
            End With

            ' The worker's OBRACUN3, OBRACUN4 and OBRACUN8 rows are now gone, so novi_obracun
            ' starts from an empty result set for this worker.
            novi_obracun(ObracunDataSet1, r)
        End If

        Dim rResults As DataRowView
        rResults = m_cm.Current

        ' Runs even when no recalculation happened, so the recapitulation always reflects the
        ' current worker.
        Rekapitulacija(rResults)
    End Sub

End Class
