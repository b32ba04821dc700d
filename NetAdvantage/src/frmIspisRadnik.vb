' Prints an employee report. On load, the form fills the RADNIK list over one shared
' SqlConnection. Ispis runs from F4 or from the toolbar's Ispisi tool. It copies the range,
' activity and sort choices into the parameters of two data adapters, fills DsIspisRadnik1 from
' one of them and computes total service for each row. It then passes the data to rptIspisRadnik,
' with a text summary of the criteria and company header values, and shows it in
' frmPregledIzvjestaja. The Load handler must run before Ispis, because it gives both adapters
' their connection.
Imports System.Data.SqlClient

Public Class frmIspisRadnik
    Dim max As Decimal
    ''' <summary>
    ''' One connection shared by NapuniRadnik and by the da and daPrezime adapters; its connection
    ''' string is only set in the Load handler.
    ''' </summary>
    Dim cnn As New System.Data.SqlClient.SqlConnection
    ''' <summary>
    ''' Busy flag: set at the start of Ispis and cleared in its Finally block, so a second F4 or
    ''' toolbar click during a running print returns at once.
    ''' </summary>
    Dim m_bAkcijaUTijeku As Boolean

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' F4 starts the print and Escape closes the form; returning True marks those keys as handled,
    ''' and other key-down keys go on to the base class.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Const WM_KEYDOWN As Integer = &H100
        Const WM_SYSKEYDOWN As Integer = &H104

        If ((msg.Msg = WM_KEYDOWN) Or (msg.Msg = WM_SYSKEYDOWN)) Then
            Select Case (keyData)
                'ispis
                Case Keys.F4
                    Ispis()
                    Return (True)
                    'zatvaranje
                Case Keys.Escape
                    Me.Close()
                    Return (True)
            End Select

            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
    End Function

    Private Sub ultraToolbarsManager2_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager2.ToolClick
        Select Case e.Tool.Key
            Case "Ispisi"
                Ispis()
            Case "Zatvori"
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Loads IDRADNIK, PREZIME, IME and JMBG of every employee, ordered by IDRADNIK, into the
    ''' RADNIK table of DsRadnikOsnovniPodaci1 through the shared connection.
    ''' </summary>
    Private Sub NapuniRadnik()
        Dim sql As String
        sql = "SELECT IDRADNIK, PREZIME, IME, JMBG FROM RADNIK ORDER BY IDRADNIK"
        Dim adpt As New SqlDataAdapter(sql, cnn)
        adpt.Fill(DsRadnikOsnovniPodaci1, "RADNIK")
    End Sub

    Private Sub frmIspisRadnik_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Enter in these controls is turned into Tab, so the user can move through the fields with
        ' Enter.
        AddHandler Me.ucboOdRadnika.KeyPress, AddressOf PretvoriEnterUTab
        AddHandler Me.ucboDoRadnika.KeyPress, AddressOf PretvoriEnterUTab
        AddHandler Me.DATUMOBRACUNASTAZA.KeyPress, AddressOf PretvoriEnterUTab

        AddHandler Me.chkAktivni.KeyPress, AddressOf PretvoriEnterUTab

        ' The connection string must be set before NapuniRadnik below, which fills through this
        ' connection.
        cnn.ConnectionString = g_sCnnString

        Dim cnf As New ZalbeNex.Configuration

        ' Both report adapters are pointed at the shared connection here; Ispis relies on this and
        ' does not set it itself.
        da.SelectCommand.Connection = cnn
        daPrezime.SelectCommand.Connection = cnn

        NapuniRadnik()

        DATUMOBRACUNASTAZA.Value = Today

    End Sub

    Public Sub Ispis()

        ' A call made while another print is running is ignored.
        If m_bAkcijaUTijeku Then Exit Sub

        'stavljaj "cekace"
        Me.Cursor = Cursors.WaitCursor

        'pokazati statusnu formu dok se pripremaju podaci
        Dim frmStatus As New frmStatus
        Try
            m_bAkcijaUTijeku = True


            frmStatus.lblStatus.Text = "Priprema izvještaja u tijeku..."
            frmStatus.Show()
            ' DoEvents lets the status form paint before the blocking fills below.
            System.Windows.Forms.Application.DoEvents()

            ' Clearing first keeps rows from an earlier print out of this one.
            DsIspisRadnik1.Clear()

            Dim uvjet As String = ""

            'u sqlcommand-ove za select naredbu podesavamo koja je vrijednost
            'dataadaptera, ako su ovi za od i do radnika prazni, tu vrijednost
            'podesavamo na DBNull.Value (sto isto definira SQL Server NULL vrijednost
            'u tablici)

            If ucboOdRadnika.Text.Trim <> "" Then
                ' A range bound left blank is sent as DBNull; the same values go to both adapters,
                ' so either one can be used for the fill.
                da.SelectCommand.Parameters("@odradnika").Value = ucboOdRadnika.Text
                daPrezime.SelectCommand.Parameters("@odradnika").Value = ucboOdRadnika.Text
            Else
                da.SelectCommand.Parameters("@odradnika").Value = DBNull.Value
                daPrezime.SelectCommand.Parameters("@odradnika").Value = DBNull.Value
            End If

            If ucboDoRadnika.Text.Trim <> "" Then
                da.SelectCommand.Parameters("@doradnika").Value = ucboDoRadnika.Text
                daPrezime.SelectCommand.Parameters("@doradnika").Value = ucboDoRadnika.Text
            Else
                da.SelectCommand.Parameters("@doradnika").Value = DBNull.Value
                daPrezime.SelectCommand.Parameters("@doradnika").Value = DBNull.Value
            End If

            'podesavamo vermena sql query reda toliko puta kolko ima razlicitih
            'kriteria, i onda svaki plus prvi treba sa OR povezati s prethodnim

            If chkAktivni.Checked And (Not chkNeaktivni.Checked) Then
                da.SelectCommand.Parameters("@aktivan").Value = 1
                daPrezime.SelectCommand.Parameters("@aktivan").Value = 1
            ElseIf (Not chkAktivni.Checked) And chkNeaktivni.Checked Then
                da.SelectCommand.Parameters("@aktivan").Value = 0
                daPrezime.SelectCommand.Parameters("@aktivan").Value = 0
            ElseIf chkAktivni.Checked And chkNeaktivni.Checked Then
                da.SelectCommand.Parameters("@aktivan").Value = DBNull.Value
                daPrezime.SelectCommand.Parameters("@aktivan").Value = DBNull.Value
            Else
                MessageBox.Show("Potrebno je odabrati željenu aktivnost radnika (ili jednu od dvije ili obje)!", "Ispiši", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                chkAktivni.Focus()
                Exit Sub
            End If

            'ovisno o sortiranju puni se preko odgovarajuceg data adaptera
            If chkPrezime.Checked = True Then
                daPrezime.Fill(DsIspisRadnik1)
            Else
                da.Fill(DsIspisRadnik1)
            End If


            ' No matching rows stops here without building a report; Finally still closes the
            ' status form.
            If DsIspisRadnik1.V_OD_MATICNI_PODACI_RADNIKA.Rows.Count = 0 Then
                MessageBox.Show("Zadani uvjeti za ispis radnika ne slažu se s podacima niti jednog radnika!", "Ispiši", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            Dim row As DataRow
            Dim i, j, z As Integer

            For Each row In DsIspisRadnik1.V_OD_MATICNI_PODACI_RADNIKA.Rows

                i = 0
                j = 0
                ' The three counters are reset for each row. Whatever they hold after the call is
                ' written to the GODINESTAZAUKUPNO, MJESECISTAZAUKUPNO and DANISTAZAUKUPNO
                ' columns. The recognised-month count is passed as years, so 18 months passes 1.5.
                z = 0

                VGHelper.VGOD.UkupanRadniStaz(row("GODINESTAZA"), row("MJESECISTAZA"), row("DANISTAZA"), row("datumzadnjegzaposlenjapromjenefondasati"), DATUMOBRACUNASTAZA.Value, row("tjednifondsatistaz"), row("tjednifondsatistaz"), row("BROJPRIZNATIHMJESECI") / 12, i, j, z)
                row("GODINESTAZAUKUPNO") = i
                row("MJESECISTAZAUKUPNO") = j
                row("DANISTAZAUKUPNO") = z

                ' Commits the pending edit on the table's binding manager so the new totals are in
                ' place before the report reads the data set.
                Me.BindingContext(DsIspisRadnik1.V_OD_MATICNI_PODACI_RADNIKA).EndCurrentEdit()
            Next

            ' The summary is built from the parameter values, not the combo text, so blank bounds
            ' show as open. For example, from 5 with an empty upper bound gives "Od radnika 5
            ' nadalje, ". The activity and date parts are then appended.
            If da.SelectCommand.Parameters("@odradnika").Value Is DBNull.Value And da.SelectCommand.Parameters("@doradnika").Value Is DBNull.Value Then
                uvjet = "Svi radnici, "
            ElseIf (Not da.SelectCommand.Parameters("@odradnika").Value Is DBNull.Value) And (da.SelectCommand.Parameters("@doradnika").Value Is DBNull.Value) Then
                uvjet = "Od radnika " & da.SelectCommand.Parameters("@odradnika").Value & " nadalje, "
            ElseIf ((da.SelectCommand.Parameters("@odradnika").Value Is DBNull.Value) And (Not da.SelectCommand.Parameters("@doradnika").Value Is DBNull.Value)) Then
                uvjet = "Svi do radnika " & da.SelectCommand.Parameters("@doradnika").Value & ", "
            Else
                uvjet = "Od radnika " & da.SelectCommand.Parameters("@odradnika").Value & " do radnika " & da.SelectCommand.Parameters("@doradnika").Value & ", "
            End If

            If chkAktivni.Checked And (Not chkNeaktivni.Checked) Then
                uvjet = uvjet & "samo aktivni, "
            ElseIf (Not chkAktivni.Checked) And chkNeaktivni.Checked Then
                uvjet = uvjet & "samo neaktivni, "
            ElseIf chkAktivni.Checked And chkNeaktivni.Checked Then
                uvjet = uvjet & "aktivni i neaktivni zajedno, "
            End If

            uvjet = uvjet & "datum obračuna staža: " & DATUMOBRACUNASTAZA.Text & "."


            'deklariranje izvjestaja i forme za pregled
            Dim frmPregled As New frmPregledIzvjestaja
            Dim rpt As New rptIspisRadnik

            rpt.SetDataSource(DsIspisRadnik1)

            'ukoliko je checkbox "potpisna lista" cekiran onda se u sekciji Section3
            'prikazuje samo Text17, ostali objekti se sakrivaju, a u izvjestaju
            'se ispisuje tekst "POTPISNA LISTA"
            If chkPotpisna.Checked = True Then
                ' For the signature list, the loop visits Section3 objects at indexes 0 to 16 and
                ' suppresses all of them except Text17. Text30 is filled with a line, Section2 is
                ' hidden and Section1 is shown, and Text31 receives the heading text.
                Dim na_sekciji_Section3_ima_nasih_16_brojeva As Integer
                For na_sekciji_Section3_ima_nasih_16_brojeva = 0 To 16
                    If rpt.ReportDefinition.Sections("Section3").ReportObjects.Item(na_sekciji_Section3_ima_nasih_16_brojeva).Name = "Text17" Then
                        rpt.ReportDefinition.Sections("Section3").ReportObjects.Item(na_sekciji_Section3_ima_nasih_16_brojeva).ObjectFormat.EnableSuppress = False
                    Else
                        rpt.ReportDefinition.Sections("Section3").ReportObjects.Item(na_sekciji_Section3_ima_nasih_16_brojeva).ObjectFormat.EnableSuppress = True
                    End If
                Next

                CType(rpt.ReportDefinition.ReportObjects("Text30"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = "__________________________________________________________"
                rpt.ReportDefinition.Sections("Section3").ReportObjects("text30").ObjectFormat.EnableSuppress = False

                rpt.ReportDefinition.Sections("Section2").SectionFormat.EnableSuppress = True
                rpt.ReportDefinition.Sections("Section1").SectionFormat.EnableSuppress = False
                rpt.ReportDefinition.Sections("Section3").ReportObjects("text30").ObjectFormat.EnableSuppress = False

                CType(rpt.ReportDefinition.ReportObjects("Text31"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = "POTPISNA LISTA"
            End If


            'podatke za potrebe zaglavlja izvjestaja trazi iz baze
            Dim daKorisnik As New ZalbeNex.KORISNIKDataAdapter
            Dim dsKorisnik As New ZalbeNex.KORISNIKDataSet
            ' The header parameters come from the first KORISNIK row; if the table is empty,
            ' Rows(0) throws and the Catch block shows the message.
            daKorisnik.Fill(dsKorisnik)

            rpt.SetParameterValue("NAZIV_FIRME", dsKorisnik.KORISNIK.Rows(0).Item("KORISNIK1NAZIV"))
            rpt.SetParameterValue("ADRESA_FIRME", dsKorisnik.KORISNIK.Rows(0).Item("KORISNIK1ADRESA"))
            rpt.SetParameterValue("ADRESA_FIRME2", dsKorisnik.KORISNIK.Rows(0).Item("KORISNIK1MJESTO"))

            rpt.SetParameterValue("MATICNI_BROJ", dsKorisnik.KORISNIK.Rows(0).Item("MBKORISNIK"))
            rpt.SetParameterValue("TELEFON", dsKorisnik.KORISNIK.Rows(0).Item("KONTAKTTELEFON"))
            rpt.SetParameterValue("FAX", dsKorisnik.KORISNIK.Rows(0).Item("KONTAKTFAX"))


            rpt.SetParameterValue("uvjet", uvjet)

            ' ShowDialog blocks until the preview closes, and only then are the preview and the
            ' report disposed.
            frmPregled.koji_izvjestaj(rpt)
            frmPregled.ShowDialog()
            frmPregled.Dispose()
            rpt.Close()
            rpt.Dispose()
        Catch ex As Exception
            MessageBox.Show("Neočekivana greška: " & ex.Message, "Greška", MessageBoxButtons.OK)
            Exit Sub
        Finally
            ' Runs on every exit path, including the early Exit Sub cases, so the status form,
            ' toolbar state, busy flag and cursor are always restored.
            If Not frmStatus Is Nothing Then
                frmStatus.Close()
            End If
            ' Clears the active state of the first tool on the first toolbar.
            UltraToolbarsManager2.Toolbars(0).Tools(0).IsActiveTool = False
            m_bAkcijaUTijeku = False
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub chkNeaktivni_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles chkNeaktivni.KeyPress
        ' Enter on the last check box sends Tab, then makes the first toolbar the main menu bar
        ' and sends F10, so keyboard focus moves to the toolbar. DoEvents between the steps lets
        ' each queued key be processed in order.
        If e.KeyChar = ChrW(Keys.Return) Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
            System.Windows.Forms.Application.DoEvents()
            UltraToolbarsManager2.Toolbars(0).IsMainMenuBar = True
            System.Windows.Forms.Application.DoEvents()
            System.Windows.Forms.SendKeys.Send("{F10}")
        End If
    End Sub

    ''' <summary>
    ''' Shared KeyPress handler attached in Load; only Enter is changed, and other keys pass through
    ''' as typed.
    ''' </summary>
    Private Sub PretvoriEnterUTab(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If e.KeyChar = ChrW(Keys.Return) Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub Kontrola_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        ' SelectAll is called through late binding, so the sender must expose a SelectAll method
        ' at run time.
        sender.SelectAll()
    End Sub

    Private Sub GroupBox3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupBox3.Enter

    End Sub

End Class
