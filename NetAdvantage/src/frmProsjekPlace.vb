''' <summary>
''' A form that prints an average-salary report for a range of workers. On load it fills the worker
''' lookup from RADNIK, presets both range boxes to the worker id given to the constructor, and
''' copies company details from the first KORISNIK row into private fields. Ispis runs when F4 is
''' pressed or the "Ispisi" tool is clicked. It turns the current date and the month count into a
''' date window, runs S_OD_PROSJEK_PLACE into DsProsjekPlace1, passes the company fields as report
''' parameters and opens the report in a modal preview. Escape or "Zatvori" closes the form.
''' </summary>
Public Class frmProsjekPlace
    Private m_odradnika As Integer
    Private m_doradnika As Integer
    Dim cnn As New SqlClient.SqlConnection

    Sub New()
        ' Ovaj poziv je potreban dizajneru.
        InitializeComponent()
        ' Dodajte bilo koju inicijalizaciju nakon poziva InitializeComponent().

    End Sub

    ''' <summary>
    ''' Load later copies m_odradnika into both range boxes, so the form opens showing a single
    ''' worker. The parameterless constructor leaves that id at 0.
    ''' </summary>
    Sub New(ByVal odradnika As Integer)
        m_odradnika = odradnika
        m_doradnika = odradnika
        ' Ovaj poziv je potreban dizajneru.
        InitializeComponent()
        ' Dodajte bilo koju inicijalizaciju nakon poziva InitializeComponent().

    End Sub
    ''' <summary>
    ''' Runs before the focused control sees the key. Returning True marks the key as handled, so F4
    ''' and Escape never reach the combos or editors.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If msg.Msg = Win32.WM_KEYDOWN Or msg.Msg = Win32.WM_SYSKEYDOWN Then
            Select Case keyData
                Case Keys.F4
                    Ispis()
                    Return True
                Case Keys.Escape
                    Me.Close()
                    Return True
                Case Else
                    Return MyBase.ProcessCmdKey(msg, keyData)
            End Select
        End If
    End Function

    Private Sub ultraToolbarsManager2_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager2.ToolClick
        Select Case e.Tool.Key
            Case "Ispisi" : Ispis()
            Case "Zatvori" : Me.Close()
        End Select
    End Sub
    Private Sub NapuniRadnik()
        Dim sUpit As String = "SELECT IDRADNIK, PREZIME, IME, JMBG FROM RADNIK ORDER BY IDRADNIK"
        Dim da As New SqlClient.SqlDataAdapter(sUpit, cnn)
        da.Fill(DsRadnikOsnovniPodaci1, "RADNIK")
    End Sub

    ''' <summary>
    ''' The connection string has to be set before NapuniRadnik uses cnn.
    ''' </summary>
    Private Sub frmKarticeObustava_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cnn.ConnectionString = g_sCnnString
        tekucidatum.Value = Today
        prosjekza.Value = 3

        ' Enter in either range box moves focus to the next control.
        AddHandler ucboOdRadnika.KeyPress, AddressOf PretvoriEnterUTab
        AddHandler ucboDoRadnika.KeyPress, AddressOf PretvoriEnterUTab

        NapuniRadnik()
        ucboOdRadnika.Value = m_odradnika
        ucboDoRadnika.Value = m_odradnika

        ' Rows(0) requires KORISNIK to hold at least one row, otherwise Load throws. The company
        ' fields are read once here and reused on every print.
        Dim k As New ZalbeNex.KORISNIKDataSet()
        Dim ka As New ZalbeNex.KORISNIKDataAdapter()
        ka.Fill(k)
        NAZIV_FIRME = k.KORISNIK.Rows(0).Item("korisnik1naziv")
        MATICNIBROJ = k.KORISNIK.Rows(0).Item("MBKORISNIK")
        ADRESA_FIRME = k.KORISNIK.Rows(0).Item("korisnik1adresa")
        ADRESA_FIRME2 = k.KORISNIK.Rows(0).Item("korisnik1mjesto")
        TELEFON = k.KORISNIK.Rows(0).Item("KONTAKTTELEFON")
        FAX = k.KORISNIK.Rows(0).Item("KONTAKTFAX")
        ' The account number is built as the vbdi value, a hyphen, then the ziro value.
        BROJRACUNA = k.KORISNIK.Rows(0).Item("korisnik1vbdi") & "-" & k.KORISNIK.Rows(0).Item("korisnik1ziro")
        odgovorna_osoba = k.KORISNIK.Rows(0).Item("KONTAKTOSOBA")
    End Sub
    Private Sub PretvoriEnterUTab(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If e.KeyChar = ChrW(Keys.Enter) Then
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub Kontrola_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        ' A late-bound call, so it works for any sender that exposes SelectAll.
        sender.SelectAll()
    End Sub
    Private m_bAkcijaUTijeku As Boolean
    Private NAZIV_FIRME As String
    Private ADRESA_FIRME As String
    Private ADRESA_FIRME2 As String
    Private TELEFON As String
    Private FAX As String
    Private MATICNIBROJ As String
    Private BROJRACUNA As String
    Private odgovorna_osoba As String
    Public Sub Ispis()
        ' The busy flag stops a second F4 or toolbar click from starting a report while one is
        ' already being built.
        If (m_bAkcijaUTijeku = True) Then
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Dim frmSt As New frmStatus
        Try
            m_bAkcijaUTijeku = True

            frmSt.lblStatus.Text = "Priprema izvještaja u tijeku..."
            frmSt.Show()
            ' Lets the status form paint before the query blocks the UI thread.
            Application.DoEvents()

            S_OD_PROSJEK_PLACE.Connection = cnn
            ' The window covers the full months before the current one. For example, with 15 March
            ' and a count of 3, Pocetni goes to 15 December and then 1 December, and Zavrsni goes
            ' to 15 February and then 1 February. Resetting to the 1st means the day of the month
            ' does not matter.
            Dim Pocetni As Date = tekucidatum.Value
            Dim Zavrsni As Date = tekucidatum.Value
            Pocetni = Pocetni.AddMonths(-prosjekza.Value)
            Pocetni = DateSerial(Year(Pocetni), Month(Pocetni), 1)
            Zavrsni = Zavrsni.AddMonths(-1)
            Zavrsni = DateSerial(Year(Zavrsni), Month(Zavrsni), 1)
            S_OD_PROSJEK_PLACE.Parameters("@POCETNI").Value = Pocetni

            S_OD_PROSJEK_PLACE.Parameters("@ZAVRSNI").Value = Zavrsni
            S_OD_PROSJEK_PLACE.Parameters("@ODRADNIKA").Value = ucboOdRadnika.Value

            S_OD_PROSJEK_PLACE.Parameters("@DORADNIKA").Value = ucboDoRadnika.Value

            Dim da As New SqlClient.SqlDataAdapter
            da.SelectCommand = S_OD_PROSJEK_PLACE

            Dim izvjestaj As New rptProsjekPlace
            ' Clearing first keeps rows from earlier prints from piling up in the shared dataset.
            DsProsjekPlace1.PROSJEKPLACE.Clear()
            da.Fill(DsProsjekPlace1, "PROSJEKPLACE")

            izvjestaj.SetDataSource(DsProsjekPlace1)
            izvjestaj.SetParameterValue("NAZIV_FIRME", NAZIV_FIRME)
            izvjestaj.SetParameterValue("MATICNIBROJ", MATICNIBROJ)
            izvjestaj.SetParameterValue("ADRESA_FIRME", ADRESA_FIRME)
            izvjestaj.SetParameterValue("ADRESA_FIRME2", ADRESA_FIRME2)
            izvjestaj.SetParameterValue("TELEFON", TELEFON)
            izvjestaj.SetParameterValue("FAX", FAX)

            Using frm As New frmPregledIzvjestaja
                frm.koji_izvjestaj(izvjestaj)
                frm.ShowDialog()
            End Using
            ' The report is disposed only after the modal preview has closed.
            izvjestaj.Dispose()

        Catch ex As Exception
            MsgBox(ex.Source)
            MsgBox(ex.StackTrace)
            MessageBox.Show("Neočekivana greška: " & ex.Message, "Greška", MessageBoxButtons.OK)
        Finally
            ' Runs on success and on error, so the status form, the toolbar tool, the busy flag
            ' and the cursor are always reset.
            If (Not frmSt Is Nothing) Then
                frmSt.Close()
            End If
            Me.UltraToolbarsManager2.Toolbars(0).Tools(0).IsActiveTool = False
            m_bAkcijaUTijeku = False
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' After tabbing away, this turns the first toolbar into the main menu bar and sends F10, which
    ''' activates that menu bar by keyboard.
    ''' </summary>
    Private Sub ucboDoRadnika_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If e.KeyChar = ChrW(Keys.Enter) Then
            SendKeys.Send("{TAB}")
            Application.DoEvents()

            Me.UltraToolbarsManager2.Toolbars(0).IsMainMenuBar = True
            Application.DoEvents()
            SendKeys.Send("{F10}")
        End If
    End Sub
End Class
