''' <summary>
''' Builds a yearly report from a chosen payment year, an optional employee range, at least one
''' content group, an aggregate flag and a page orientation, then shows it in a preview dialog. Load
''' sets the connection, fills the local employee table and wires a shared KeyPress handler to each
''' input. The employee combos check their value on Leave against that local table, and row
''' selection and the picker button lead into the same check. Ispis passes the options as adapter
''' parameters, fills the report dataset, chooses a report layout and sets the header parameters
''' from company data, guarded by m_bAkcijaUTijeku; Escape closes the form and F4 prints.
''' </summary>
Public Class frmMaticniKarton
    ''' <summary>
    ''' Set to True while a report is being prepared and shown, and cleared in Finally. Ispis exits
    ''' at once while it is set, so a button click or F4 processed during DoEvents or the preview
    ''' cannot start a second run.
    ''' </summary>
    Dim m_bAkcijaUTijeku As Boolean

    Private Sub Ispis()
        If m_bAkcijaUTijeku Then Exit Sub

        ' The year must fall within 1900..2999 inclusive, so 1899 or 3000 is rejected with a
        ' warning and focus returns to the year field.
        If Not (VGHelper.DBFunkcije.N20(Me.godinaisplate.Value) >= 1900 And VGHelper.DBFunkcije.N20(Me.godinaisplate.Value) <= 2999) Then
            MessageBox.Show("Odaberite ispravnu godinu isplate za koju želite izvještaj!", "Ispis", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            godinaisplate.Select()
            Exit Sub

        ElseIf Not (chkBruto.Checked Or _
           chkDoprinosiIz.Checked Or _
           chkDoprinosiNa.Checked Or _
           chkPorezi.Checked Or _
           chkOO.Checked Or _
           chkOlaksice.Checked Or _
           chkObustave.Checked Or _
           chkNetoPlaca.Checked Or _
           chkNetoNaknade.Checked Or _
           chkZaIsplatu.Checked) Then

            ' Reached only when all ten content checkboxes are cleared; focus moves to the first
            ' group.
            MessageBox.Show("Odaberite barem jednu skupinu sadržaja za koju želite izvještaj!", "Ispis", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            chkBruto.Select()
            Exit Sub
        End If

        ' The wait cursor is set before Try, and Finally restores it on both success and failure.
        Me.Cursor = Cursors.WaitCursor

        Dim oFstatus As New frmStatus
        Try

            ' Set inside Try so that the Finally block clears it even when the fill or report
            ' setup throws.
            m_bAkcijaUTijeku = True

            oFstatus.lblStatus.Text = "Priprema izvještaja u tijeku..."
            oFstatus.Show()
            ' Lets the status form paint before the blocking fill starts. Queued input is also
            ' handled here, which is why the re-entry flag is set first.
            Application.DoEvents()

            ' Clearing first keeps rows from a previous run from mixing with this run's results.
            DsMaticniKarton1.Clear()
            ' The year goes to the query as the control's text, not its numeric value.
            da.SelectCommand.Parameters("@GODINA").Value = Me.godinaisplate.Text
            ' A blank or whitespace-only bound is sent as DBNull rather than as text. A non-blank
            ' value is sent untrimmed.
            If Me.ucboOdRadnika.Text.Trim <> "" Then
                da.SelectCommand.Parameters("@IDRADNIK_OD").Value = Me.ucboOdRadnika.Text
            Else
                da.SelectCommand.Parameters("@IDRADNIK_OD").Value = DBNull.Value
            End If
            If Me.ucboDoRadnika.Text.Trim <> "" Then
                da.SelectCommand.Parameters("@IDRADNIK_DO").Value = Me.ucboDoRadnika.Text
            Else
                da.SelectCommand.Parameters("@IDRADNIK_DO").Value = DBNull.Value
            End If
            ' Each checkbox becomes an integer flag: 1 when checked, 0 otherwise.
            da.SelectCommand.Parameters("@ZBIRNI").Value = IIf(Me.chkZbirniZaCijeluUstanovu.Checked, 1, 0)
            da.SelectCommand.Parameters("@UKLJUCENOBRUTO").Value = IIf(Me.chkBruto.Checked, 1, 0)
            da.SelectCommand.Parameters("@UKLJUCENODOPRINOSIIZ").Value = IIf(Me.chkDoprinosiIz.Checked, 1, 0)
            da.SelectCommand.Parameters("@UKLJUCENODOPRINOSINA").Value = IIf(Me.chkDoprinosiNa.Checked, 1, 0)
            da.SelectCommand.Parameters("@UKLJUCENOPOREZI").Value = IIf(Me.chkPorezi.Checked, 1, 0)
            da.SelectCommand.Parameters("@UKLJUCENOOO").Value = IIf(Me.chkOO.Checked, 1, 0)
            da.SelectCommand.Parameters("@UKLJUCENOOBUSTAVE").Value = IIf(Me.chkObustave.Checked, 1, 0)
            da.SelectCommand.Parameters("@UKLJUCENOOLAKSICE").Value = IIf(Me.chkOlaksice.Checked, 1, 0)
            da.SelectCommand.Parameters("@UKLJUCENONETOPLACA").Value = IIf(Me.chkNetoPlaca.Checked, 1, 0)
            da.SelectCommand.Parameters("@UKLJUCENONETONAKNADE").Value = IIf(Me.chkNetoNaknade.Checked, 1, 0)
            da.SelectCommand.Parameters("@UKLJUCENOISPLATA").Value = IIf(Me.chkZaIsplatu.Checked, 1, 0)

            da.Fill(DsMaticniKarton1, "MATICNIKARTON")

            Dim oRep As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            ' The portrait layout is used only when portrait is chosen and aggregate is off.
            ' Aggregate always uses rptMaticniKarton, so the document created on the previous line
            ' is replaced in both branches.
            If Me.rbtnPapirUspravno.Checked And Not chkZbirniZaCijeluUstanovu.Checked Then
                oRep = New rptMaticniKartonPortrait
            Else
                oRep = New rptMaticniKarton
            End If
            oRep.SetDataSource(DsMaticniKarton1)

            ' The aggregate run overwrites the title and employee text objects by name. Only
            ' rptMaticniKarton reaches this branch, so that layout must contain txtNaslov and
            ' txtRadnik.
            If chkZbirniZaCijeluUstanovu.Checked Then
                CType(oRep.ReportDefinition.ReportObjects("txtNaslov"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = "ZBIRNI MATIČNI KARTON ZA GODINU"
                CType(oRep.ReportDefinition.ReportObjects("txtRadnik"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = "Svi radnici ustanove"
            End If

            'Poslovni subjektii
            Dim oKORDA As New ZalbeNex.KORISNIKDataAdapter
            ' Company header data is read fresh on every run.
            Dim oKORDS As New ZalbeNex.KORISNIKDataSet
            oKORDA.Fill(oKORDS)

            ' Only the first KORISNIK row is used. If the table is empty, Rows(0) throws and the
            ' Catch below shows the message instead of a report.
            oRep.SetParameterValue("NAZIV_FIRME", oKORDS.KORISNIK.Rows(0).Item("KORISNIK1NAZIV"))
            oRep.SetParameterValue("ADRESA_FIRME", oKORDS.KORISNIK.Rows(0).Item("KORISNIK1ADRESA"))
            oRep.SetParameterValue("ADRESA_FIRME2", oKORDS.KORISNIK.Rows(0).Item("KORISNIK1MJESTO"))
            oRep.SetParameterValue("MATICNI_BROJ", oKORDS.KORISNIK.Rows(0).Item("MBKORISNIK"))
            oRep.SetParameterValue("TELEFON", oKORDS.KORISNIK.Rows(0).Item("KONTAKTTELEFON"))
            oRep.SetParameterValue("FAX", oKORDS.KORISNIK.Rows(0).Item("KONTAKTFAX"))

            ' The year parameter uses the same text that was sent to the query, so the header
            ' matches the filtered data.
            oRep.SetParameterValue("GODINA", Me.godinaisplate.Text)

            Dim oFpregled As New frmPregledIzvjestaja
            oFpregled.koji_izvjestaj(oRep)

            ' The status form is closed before the modal preview so it does not remain on screen
            ' while the report is viewed.
            oFstatus.Close()
            ' ShowDialog blocks until the preview closes, so the re-entry flag stays set for the
            ' whole viewing.
            oFpregled.ShowDialog()

        Catch ex As Exception
            ' Any failure in the fill or the report setup ends here as a single message, and
            ' Finally still resets the state.
            MessageBox.Show("Neočekivana greška: " & ex.Message, "Greška", MessageBoxButtons.OK)
        Finally
            If Not oFstatus Is Nothing Then oFstatus.Close()
            m_bAkcijaUTijeku = False
            Me.Cursor = Cursors.Default
        End Try


    End Sub

    Private Sub frmMaticniKarton_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The connection string must be set before NapuniRadnik runs its adapter on cn.
        cn.ConnectionString = g_sCnnString

        NapuniRadnik()
        ' Defaults to the current calendar year, which lies within the 1900..2999 range that Ispis
        ' checks.
        godinaisplate.Value = Date.Today.Year


        ' The same shared handler is attached to every input control, including the two
        ' orientation radio buttons below.
        AddHandler Me.godinaisplate.KeyPress, AddressOf VGHelper.InfraCustom.G_PretvoriEnterUTab_UltraKeyPress
        AddHandler Me.ucboOdRadnika.KeyPress, AddressOf VGHelper.InfraCustom.G_PretvoriEnterUTab_UltraKeyPress
        AddHandler Me.ucboDoRadnika.KeyPress, AddressOf VGHelper.InfraCustom.G_PretvoriEnterUTab_UltraKeyPress
        AddHandler Me.chkBruto.KeyPress, AddressOf VGHelper.InfraCustom.G_PretvoriEnterUTab_UltraKeyPress
        AddHandler Me.chkDoprinosiIz.KeyPress, AddressOf VGHelper.InfraCustom.G_PretvoriEnterUTab_UltraKeyPress
        AddHandler Me.chkDoprinosiNa.KeyPress, AddressOf VGHelper.InfraCustom.G_PretvoriEnterUTab_UltraKeyPress
        AddHandler Me.chkPorezi.KeyPress, AddressOf VGHelper.InfraCustom.G_PretvoriEnterUTab_UltraKeyPress
        AddHandler Me.chkOO.KeyPress, AddressOf VGHelper.InfraCustom.G_PretvoriEnterUTab_UltraKeyPress
        AddHandler Me.chkOlaksice.KeyPress, AddressOf VGHelper.InfraCustom.G_PretvoriEnterUTab_UltraKeyPress
        AddHandler Me.chkObustave.KeyPress, AddressOf VGHelper.InfraCustom.G_PretvoriEnterUTab_UltraKeyPress
        AddHandler Me.chkNetoPlaca.KeyPress, AddressOf VGHelper.InfraCustom.G_PretvoriEnterUTab_UltraKeyPress
        AddHandler Me.chkNetoNaknade.KeyPress, AddressOf VGHelper.InfraCustom.G_PretvoriEnterUTab_UltraKeyPress
        AddHandler Me.chkZaIsplatu.KeyPress, AddressOf VGHelper.InfraCustom.G_PretvoriEnterUTab_UltraKeyPress

        AddHandler Me.rbtnPapirUspravno.KeyPress, AddressOf VGHelper.InfraCustom.G_PretvoriEnterUTab_UltraKeyPress
        AddHandler Me.rbtnPapirPolozeno.KeyPress, AddressOf VGHelper.InfraCustom.G_PretvoriEnterUTab_UltraKeyPress
    End Sub

    Private Sub NapuniRadnik()
        Dim sCmdTekst As String
        ' Active employees come first (AKTIVAN DESC), then surname, first name and id, which sets
        ' the list order in both combos.
        sCmdTekst = "SELECT IDRADNIK, PREZIME, IME, JMBG FROM RADNIK ORDER BY AKTIVAN DESC, PREZIME, IME, IDRADNIK"

        Dim cmd As System.Data.SqlClient.SqlDataAdapter
        cmd = New System.Data.SqlClient.SqlDataAdapter(sCmdTekst, cn)
        cmd.Fill(DsRadnikOsnovniPodaci1, "RADNIK")
    End Sub

    Private Sub btnIspis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIspis.Click
        Ispis()
    End Sub

    ''' <summary>
    ''' Validates the typed or selected employee against DsRadnikOsnovniPodaci1 and shows the name
    ''' in the label. A blank field just clears the label.
    ''' </summary>
    Private Sub ucboOdRadnika_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucboOdRadnika.Leave
        If ucboOdRadnika.Text.Trim <> "" Then
            Dim rowRADNIK() As DataRow
            ' The combo value, after N20 and IzvuciSamoBrojke, is joined into an IDRADNIK filter
            ' on the locally loaded table, so no database query runs here.
            rowRADNIK = DsRadnikOsnovniPodaci1.RADNIK.Select("IDRADNIK = " & VGHelper.DBFunkcije.IzvuciSamoBrojke(CStr(VGHelper.DBFunkcije.N20(Me.ucboOdRadnika.Value)), True))
            If rowRADNIK.GetLength(0) > 0 Then
                Me.lblOdRadnika.Text = rowRADNIK(0).Item("PREZIME") & " " & rowRADNIK(0).Item("IME")
            Else
                Me.lblOdRadnika.Text = ""
                ' An unknown id clears the label, shows a warning and puts focus back on the
                ' combo, so the user cannot leave it silently.
                MessageBox.Show("Nepostojeći radnik!", "Od radnika", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ucboOdRadnika.Select()
            End If
        Else
            Me.lblOdRadnika.Text = ""
        End If
    End Sub

    Private Sub ucboDoRadnika_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucboDoRadnika.Leave
        If ucboDoRadnika.Text.Trim <> "" Then
            Dim rowRADNIK() As DataRow
            rowRADNIK = DsRadnikOsnovniPodaci1.RADNIK.Select("IDRADNIK = " & VGHelper.DBFunkcije.IzvuciSamoBrojke(CStr(VGHelper.DBFunkcije.N20(Me.ucboDoRadnika.Value)), True))
            If rowRADNIK.GetLength(0) > 0 Then
                Me.lblDoRadnika.Text = rowRADNIK(0).Item("PREZIME") & " " & rowRADNIK(0).Item("IME")
            Else
                Me.lblDoRadnika.Text = ""
                MessageBox.Show("Nepostojeći radnik!", "Do radnika", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ucboDoRadnika.Select()
            End If
        Else
            Me.lblDoRadnika.Text = ""
        End If

    End Sub

    Private Sub ucboOdRadnika_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles ucboOdRadnika.RowSelected
        ' Picking a row reuses the Leave check so the name label updates at once. The Leave
        ' handler does not read e, so passing Nothing is enough.
        ucboOdRadnika_Leave(sender, Nothing)
    End Sub

    Private Sub ucboDoRadnika_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles ucboDoRadnika.RowSelected
        ucboDoRadnika_Leave(sender, Nothing)
    End Sub

    Private Sub ucboOdRadnika_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles ucboOdRadnika.EditorButtonClick
        SelectRADNIK(ucboOdRadnika)
    End Sub

    Private Sub ucboDoRadnika_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles ucboDoRadnika.EditorButtonClick
        SelectRADNIK(ucboDoRadnika)
    End Sub

    ''' <summary>
    ''' Opens the employee picker with row selection and adding enabled. The list is refilled after
    ''' it closes so an employee added there can be found by the Leave check.
    ''' </summary>
    Private Sub SelectRADNIK(ByRef ucboX As Infragistics.Win.UltraWinGrid.UltraCombo)
        Dim oCF As New NetAdvantage.cfrmRADNIKWorkWith
        oCF.WorkWithController = New NetAdvantage.WorkWithController
        oCF.WorkWithController.SelectRow = True
        oCF.WorkWithController.AddTasks = True
        oCF.ShowDialog()
        NapuniRadnik()

        ' KeysRow stays Nothing when the picker closes without a choice, and the combo keeps its
        ' previous value.
        If Not oCF.WorkWithController.KeysRow Is Nothing Then
            ucboX.Value = oCF.WorkWithController.KeysRow.Item("IDRADNIK")
        End If


    End Sub

    Private Sub btnZatvori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZatvori.Click
        Zatvori()
    End Sub

    Private Sub Zatvori()
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Escape on key-down closes the form and is reported as handled. Other keys go to the base
        ' class, and other message types reach the end and return the default False.
        If msg.Msg = Win32.WM_KEYDOWN Or msg.Msg = Win32.WM_SYSKEYDOWN Then
            Select Case keyData
                Case Keys.Escape
                    Zatvori()
                    Return True
                Case Else
                    Return MyBase.ProcessCmdKey(msg, keyData)
            End Select
        End If
    End Function

    Private Sub frmMaticniKarton_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            ' F4 takes the same guarded path as the print button, including all the validation in
            ' Ispis.
            Case Keys.F4
                Ispis()
        End Select
    End Sub
End Class
