' A form that produces a colon-separated ASCII text file and a preview report for one deduction
' id, which the user types into utxtModelZaPNBZaduzenja. The Load handler fills the FIKSNE table
' for gm_sIDObracun, points DV at that table, and copies the first KORISNIK row into the report
' fields. Generiraj checks that rows exist for the id, reads the KORISNIK row with id 1, builds
' the file name and calls SnimiDisketuHZZO. SnimiDisketuHZZO writes one header line with totals,
' then one line per matching row. Load must run first, since both the file and the report depend
' on what it loaded.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc
Imports VGHelper.Razno
Imports VGHelper.DBFunkcije
Imports ValleVan.Win.Helper

Public Class frmDisketaHZZO
    Public gm_sIDObracun As String = ""
    Public gm_sNaziv As String = ""
    Private m_sNazivBankeGenitiv As String = "Privrednu banku"
    Private m_sVBDIBanka As String = "2340009"
    ''' <summary>
    ''' Load sets its Table. Generiraj uses its RowFilter only to count matches, while
    ''' SnimiDisketuHZZO filters the underlying table itself.
    ''' </summary>
    Private DV As New DataView
    ''' <summary>
    ''' Stays "0" unless the KORISNIK row with id 1 is found in Generiraj.
    ''' </summary>
    Private sMB As String = "0"
    Private sMBPodbroj As String = "0"
    ''' <summary>
    ''' Written into the header line after the contract number.
    ''' </summary>
    Private korisniknaziv As String = ""

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' KeyPreview is on, so F9, F5 and Escape reach the form even while an editor has focus.
    ''' </summary>
    Private Sub frmDisketaHZZO_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.F9
                Call Generiraj()
            Case Keys.F5
                UltraButton1.PerformClick()
            Case Keys.Escape
                Call Zatvori()
        End Select
    End Sub
    Private Sub btnGeneriraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGeneriraj.Click
        Generiraj()
    End Sub
    ''' <summary>
    ''' An empty id field makes F9 and the button do nothing.
    ''' </summary>
    Private Sub Generiraj()
        If utxtModelZaPNBZaduzenja.Text <> "" Then
            Try
                ' The typed value is spliced into the filter expression. Input the DataView cannot
                ' parse throws, and the catch below shows it and stops.
                DV.RowFilter = "IDOBUSTAVA=" & utxtModelZaPNBZaduzenja.Value
                If DV.Count = 0 Then
                    MsgBox("Nema obustava!")
                    Exit Sub

                End If
            Catch ex As System.Exception
                MsgBox("Greška: " + ex.Message)
                Exit Sub
            End Try
            ' The adapter's Fill opens and closes this connection itself, so no explicit Open is
            ' needed.
            Dim MyCnn As New SqlClient.SqlConnection(g_sCnnString)
            Dim MyCmd As New SqlClient.SqlCommand
            Dim MyDA As New SqlClient.SqlDataAdapter(MyCmd)
            MyCmd.Connection = MyCnn
            MyCmd.CommandText = "SELECT KORISNIK.MBKORISNIK, KORISNIK.MBKORISNIKJEDINICA," & _
            "korisnik.KORISNIK1NAZIV FROM KORISNIK WHERE IDKORISNIK = 1"
            MyCmd.CommandType = CommandType.Text
            MyDA = New SqlClient.SqlDataAdapter(MyCmd)
            Dim MyDT As New DataTable
            MyDA.Fill(MyDT)
            ' With no row, the previous values, initially "0" and empty, are kept.
            If MyDT.Rows.Count > 0 Then
                Me.sMB = CType(MyDT.Rows(0)("MBKORISNIK"), String)
                Me.sMBPodbroj = CType(MyDT.Rows(0)("MBKORISNIKJEDINICA"), String)
                Me.korisniknaziv = CType(MyDT.Rows(0)("KORISNIK1NAZIV"), String)
                ' Keeps at most three characters, e.g. "12345" becomes "123".
                If Me.sMBPodbroj.Length > 3 Then Me.sMBPodbroj = Me.sMBPodbroj.Substring(0, 3)
            End If

            Try
                Dim sDatoteka As String = ""

                Dim FBD As New FolderBrowserDialog

                ' When A:\ is missing, answering Yes still preselects A:. Either way the folder
                ' dialog opens, and the user can pick another folder.
                If System.IO.Directory.Exists("A:\") = False Then
                    Dim sTekst As String = "Jeste li ubacili disketu u disketni pogon?"
                    If MessageBox.Show(sTekst, "Disketa za banku", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        FBD.SelectedPath = "A:"
                    End If
                Else
                    FBD.SelectedPath = "A:"
                End If

                If FBD.ShowDialog() = DialogResult.OK Then
                    ' Appends a backslash only when missing, so "A:" becomes "A:\" while "C:\Out\"
                    ' is unchanged.
                    sDatoteka = CType(IIf(FBD.SelectedPath.Substring(FBD.SelectedPath.Length - 1, 1) = "\", FBD.SelectedPath, FBD.SelectedPath & "\"), String)
                    ' The contract number gets "90" appended, then the digit returned by
                    ' KontrolniBroj. SnimiDisketuHZZO repeats this so the header matches the file
                    ' name.
                    Dim strUKIJ As String = ugovaratelj.Text + "90"
                    strUKIJ += KontrolniBroj(strUKIJ)
                    ' Uses rkdp.Text as typed. With rkdp "123" and ugovaratelj "4567", the name is
                    ' "up5924-123-456790" plus the check digit.
                    sDatoteka += "up5924-" + rkdp.Text + "-" + strUKIJ

                    ' On failure, SnimiDisketuHZZO has already shown its own error, so the user
                    ' sees two messages.
                    If SnimiDisketuHZZO(sDatoteka) Then
                        Dim sTekst As String = "Disketa za HZZO uspješno generirana!" + vbCrLf + vbCrLf
                        sTekst += "Izlazna datoteka spremljena kao: " + sDatoteka
                        MessageBox.Show(sTekst, "Disketa za banku", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show("Nije uspjelo generiranje diskete za HZZO!", "Disketa za banku", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                End If

            Catch ex As System.Exception
                MsgBox("Greška: " + ex.Message)
            End Try
        End If
    End Sub
    Private Sub btnZatvori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZatvori.Click
        Zatvori()
    End Sub
    Private Sub Zatvori()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Returns True once the file is fully written. Any exception closes the writer, shows the
    ''' message with source and stack, and returns False.
    ''' </summary>
    Private Function SnimiDisketuHZZO(ByVal sDatoteka As String) As Boolean
        Dim sw As IO.StreamWriter = Nothing
        Try

            Dim RB As Integer = 0
            ' Both totals come from the whole table with the same filter Generiraj used. They are
            ' computed before the file is created, so a failure here leaves no file.
            Dim dukupnouplaceno As Decimal = N20(DV.Table.Compute("Sum(IZNOSOBUSTAVE)", "IDOBUSTAVA=" & utxtModelZaPNBZaduzenja.Value))
            Dim ukupanbrojradnika As Decimal = N20(DV.Table.Compute("count(idradnik)", "IDOBUSTAVA=" & utxtModelZaPNBZaduzenja.Value))
            ' Overwrites any existing file. Encoding.ASCII writes each non-ASCII character, such
            ' as accented letters in names, as '?'.
            sw = New IO.StreamWriter(sDatoteka, False, System.Text.Encoding.ASCII)
            ' Header layout: 0:5924-, rkdp through BrojVodeceNule with 5, -, contract number, :,
            ' company name, two spaces, :, payment date, colon and two spaces, total, :, row
            ' count, and a closing colon.
            sw.Write("0:5924-")
            sw.Write(BrojVodeceNule(rkdp.Text, 5, 0, False, ""))
            Dim strUKIJ As String = ugovaratelj.Text + "90"
            strUKIJ += KontrolniBroj(strUKIJ)
            sw.Write("-")
            sw.Write(strUKIJ)
            sw.Write(":")
            sw.Write(Me.korisniknaziv)
            sw.Write("  :")
            sw.Write(CType(udteDatumUplate.Value, Date).ToString("dd.MM.yyyy"))
            sw.Write(":  ")
            ' The current culture may give a decimal comma, so 1234.5 formatted as "1234,50" is
            ' written as "1234.50".
            sw.Write(dukupnouplaceno.ToString("0.00").Replace(",", "."))
            sw.Write(":" + ukupanbrojradnika.ToString)
            sw.WriteLine(":")

            ' Scans every row and compares each id with the typed value. RB therefore numbers only
            ' the matching rows, from 1 upward.
            For Each dr As DataRow In DV.Table.Rows
                If dr("idobustava") = utxtModelZaPNBZaduzenja.Value Then
                    RB += 1
                    ' This lookup takes its connection string from the application settings,
                    ' unlike Generiraj (g_sCnnString) and Load (ZalbeNex.Configuration). It opens
                    ' a new connection for each row.
                    Dim p As New Configuration.AppSettingsReader
                    Dim connectionString As String = CType(p.GetValue("ConnectionString", GetType(System.String)), String)
                    Dim myConnection As SqlClient.SqlConnection = New SqlClient.SqlConnection(connectionString)

                    Dim cmdRadnik As New SqlClient.SqlCommand("SELECT ISNULL(POZIVNABROJZADISKETU, '') FROM RADNIK2 WHERE ZADOBUSTAVAIDOBUSTAVA = @IDOBUSTAVA" _
                                                              + " AND IDRADNIK = @IDRADNIK",
                                                              myConnection)
                    ' Binds the trimmed text here, while the comparison above uses the control's
                    ' Value.
                    cmdRadnik.Parameters.AddWithValue("@IDOBUSTAVA", utxtModelZaPNBZaduzenja.Text.Trim())
                    cmdRadnik.Parameters.AddWithValue("@IDRADNIK", dr("IDRADNIK"))
                    Dim str As String

                    Try
                        If myConnection.State <> ConnectionState.Open Then myConnection.Open()
                        ' ISNULL turns a null column into an empty string. When no RADNIK2 row
                        ' matches, ExecuteScalar returns Nothing, and the line gets no reference
                        ' number.
                        str = cmdRadnik.ExecuteScalar()
                    Finally
                        ' Closed after each row, so no connection stays open across the loop.
                        myConnection.Close()
                    End Try

                    ' Detail layout: 1:5924-, raw rkdp text, -, reference number, :, surname and
                    ' first name, :, date, colon and two spaces, amount, :, running number, and a
                    ' closing colon.
                    sw.Write("1:5924-")
                    sw.Write(rkdp.Text + "-")
                    sw.Write(str)

                    sw.Write(":")
                    sw.Write(dr("prezime"))
                    sw.Write(" " & dr("ime"))
                    sw.Write(":")
                    sw.Write(CType(udteDatumUplate.Value, Date).ToString("dd.MM.yyyy"))
                    sw.Write(":  ")
                    Dim dIznos As Decimal = CType(dr("iznosobustave"), Decimal)
                    sw.Write(dIznos.ToString("0.00").Replace(",", "."))
                    sw.Write(":")
                    sw.Write(RB)
                    sw.WriteLine(":")
                End If
            Next
            sw.Close()
            Return True
        Catch ex As System.Exception
            If sw IsNot Nothing Then sw.Close()
            MsgBox("Greška: " + ex.Message + " " + ex.Source + " " + ex.StackTrace)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Defaults the payment date to today and selects it for immediate typing. Both editors get the
    ''' shared VGHelper.InfraCustom KeyPress handler.
    ''' </summary>
    Private Sub frmDisketaHZZO_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        udteDatumUplate.Value = Today
        udteDatumUplate.Focus()
        udteDatumUplate.Select()
        udteDatumUplate.SelectAll()
        AddHandler udteDatumUplate.KeyPress, AddressOf VGHelper.InfraCustom.G_PretvoriEnterUTab_UltraKeyPress
        AddHandler utxtModelZaPNBZaduzenja.KeyPress, AddressOf VGHelper.InfraCustom.G_PretvoriEnterUTab_UltraKeyPress

        ' If the fill fails, the error is shown and DV still gets the table, which may then be
        ' empty, so Generiraj reports that nothing was found.
        Dim cnn As New SqlClient.SqlConnection
        cnn.ConnectionString = ZalbeNex.Configuration.ConnectionString
        S_OD_REKAP_FIKSNE.Connection = cnn
        S_OD_REKAP_FIKSNE.Parameters("@IDOBRACUN").Value = gm_sIDObracun
        Dim daFiksne As New SqlClient.SqlDataAdapter
        daFiksne.SelectCommand = S_OD_REKAP_FIKSNE
        daFiksne.SelectCommand.Connection = cnn
        daFiksne.SelectCommand.Parameters("@IDOBRACUN").Value = gm_sIDObracun
        DsTotaliUstanove1.FIKSNE.Clear()
        Try
            daFiksne.Fill(DsTotaliUstanove1.FIKSNE)

        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
        DV.Table = DsTotaliUstanove1.FIKSNE


        ' Create a new data set object.
        Dim KorisnikDs As New ZalbeNex.KORISNIKDataSet
        ' Create a new data adapter object.
        Dim KorisnikDa As New ZalbeNex.KORISNIKDataAdapter
        ' Call the Fill method on the data adapter object.
        KorisnikDa.Fill(KorisnikDs)
        ' Only the first KORISNIK row feeds the report fields below.
        NAZIV_FIRME = KorisnikDs.KORISNIK.Rows(0)("korisnik1naziv")
        MATICNIBROJ = KorisnikDs.KORISNIK.Rows(0)("MBKORISNIK")
        ADRESA_FIRME = KorisnikDs.KORISNIK.Rows(0)("korisnik1adresa")
        ADRESA_FIRME2 = KorisnikDs.KORISNIK.Rows(0)("korisnik1mjesto")
        TELEFON = KorisnikDs.KORISNIK.Rows(0)("KONTAKTTELEFON")
        FAX = KorisnikDs.KORISNIK.Rows(0)("KONTAKTFAX")
        BROJRACUNA = KorisnikDs.KORISNIK.Rows(0)("korisnik1vbdi") & "-" & KorisnikDs.KORISNIK.Rows(0)("korisnik1ziro")

    End Sub

    ''' <summary>
    ''' F5 lands here too. The report gets the whole dataset, keeps only records whose
    ''' OLAKSICE.IDOLAKSICE equals the typed value, and opens in a modal preview.
    ''' </summary>
    Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton1.Click
        Dim izvjestaj As New rptHZZO

        izvjestaj.SetDataSource(DsTotaliUstanove1)

        izvjestaj.RecordSelectionFormula = "{OLAKSICE.IDOLAKSICE}=" & utxtModelZaPNBZaduzenja.Value
        izvjestaj.SetParameterValue("ADRESA_FIRME2", ADRESA_FIRME2)
        izvjestaj.SetParameterValue("ADRESA_FIRME", ADRESA_FIRME)
        izvjestaj.SetParameterValue("NAZIV_FIRME", NAZIV_FIRME)
        izvjestaj.SetParameterValue("MATICNIBROJ", MATICNIBROJ)
        izvjestaj.SetParameterValue("TELEFON", TELEFON)
        izvjestaj.SetParameterValue("FAX", FAX)

        Dim frm As New frmPregledIzvjestaja
        frm.koji_izvjestaj(izvjestaj)
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Filled once in Load and passed as report parameters on each preview.
    ''' </summary>
    Dim NAZIV_FIRME As String
    Dim ADRESA_FIRME As String
    Dim ADRESA_FIRME2 As String
    Dim TELEFON As String
    Dim FAX As String
    Dim MATICNIBROJ As String
    Dim BROJRACUNA As String
End Class
