' Builds a fixed-width ASCII payroll payment file named PLACA.TXT for one bank, chosen by the bank
' code field. Generiraj runs from F9 or the button: it asks for a folder, preferring drive A:,
' then hands the full path to SnimiDisketuHPB. SnimiDisketuHPB reads the company's account from
' KORISNIK row 1 and the payment rows from S_OD_DISKETE_ZA_BANKE. It then writes a header record,
' a batch record with the total, one record per payment and a closing record. The caller must set
' gm_sIDObracun before generating, and the date typed on the form fills every date column.
Imports VGHelper.DBFunkcije
Imports VGHelper.InfraCustom
Imports System.IO

Public Class frmDisketaHPB

    Public gm_sIDObracun As String = ""
    Public gm_sZiro As String = ""
    Private m_sNazivBankeGenitiv As String = "Hrvatsku poštansku banku"
    Private m_sVBDIBanka As String = "2390001"

    ''' <summary>
    ''' F9 does the same as the generate button and Escape the same as the close button.
    ''' </summary>
    Private Sub frmDisketaHPB_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.F9
                Generiraj()
            Case Keys.Escape
                Zatvori()
        End Select
    End Sub

    Private Sub btnGeneriraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGeneriraj.Click
        Generiraj()
    End Sub

    ''' <summary>
    ''' The folder dialog is pre-set to A: when A:\ exists, or when the user confirms a diskette is
    ''' inserted; otherwise it opens at its default. Cancelling the dialog writes nothing.
    ''' </summary>
    Private Sub Generiraj()
        ' pohrani disketu za banku
        Try
            Dim sDatoteka As String = ""
            Dim oBrowser As New FolderBrowserDialog

            'provjeri da li piše na A:, i predloži to
            If Not Directory.Exists("A:\") Then
                ' greška pri pristupu disketnom pogonu, uzmi ostale opcije
                If MessageBox.Show("Jeste li ubacili disketu u disketni pogon?", "Disketa za banku", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    oBrowser.SelectedPath = "A:"
                End If
            Else
                oBrowser.SelectedPath = "A:"
            End If

            ' A backslash is appended only when missing, so "C:\Temp" gives "C:\Temp\PLACA.TXT"
            ' and "A:\" gives "A:\PLACA.TXT".
            If oBrowser.ShowDialog() = DialogResult.OK Then
                'dobili smo put
                'provjeri da li je na putu slash na kraju (ako korisnik nije selektirao disketni pogon sa slashom)
                sDatoteka = IIf(oBrowser.SelectedPath.Substring(oBrowser.SelectedPath.Length - 1, 1) = "\", oBrowser.SelectedPath, oBrowser.SelectedPath & "\")
                'nadodaj naziv datoteke
                sDatoteka = sDatoteka & "PLACA.TXT"
                'snimi datoteku za banku
                If SnimiDisketuHPB(sDatoteka) Then
                    MessageBox.Show("Disketa za " & m_sNazivBankeGenitiv & " uspješno generirana!" & vbCrLf & vbCrLf & _
                                    "Izlazna datoteka spremljena kao: " & sDatoteka, "Disketa za banku", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' The form closes only after a successful write; on failure it stays open so
                    ' the user can retry.
                    Me.Close()
                Else
                    MessageBox.Show("Nije uspjelo generiranje datoteke za banku!", "Disketa za banku", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            MsgBox("Greška: " & ex.Message)
            Exit Try
        End Try
    End Sub

    Private Sub btnZatvori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZatvori.Click
        Zatvori()
    End Sub

    Private Sub Zatvori()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns True only after every record is written and the file closed. On an exception it
    ''' shows the error and returns False. When there are no payments it leaves the Try early, so
    ''' the Boolean stays at its default of False.
    ''' </summary>
    Private Function SnimiDisketuHPB(ByVal sDatoteka As String) As Boolean
        Try
            Dim nMBKorisnik As String
            Dim nMBKorisnikJedinica As String
            Dim sNazivPartnera As String
            ' Defaults used when KORISNIK has no row 1; an empty partner name later becomes 21
            ' spaces.
            nMBKorisnik = "0"
            nMBKorisnikJedinica = "0"
            sNazivPartnera = ""

            Dim typCnn As New SqlClient.SqlConnection(g_sCnnString)
            Dim typCmd As New SqlClient.SqlCommand
            Dim typDad As New SqlClient.SqlDataAdapter(typCmd)
            Dim nUkupnoNaIsplatu As Decimal
            Dim nRezultat As Object

            typCmd.Connection = typCnn

            'prvo nadi parametre korisnika
            typCmd.CommandText = "SELECT KORISNIK.KORISNIK1VBDI, KORISNIK.KORISNIK1ZIRO, KORISNIK.MBKORISNIK, KORISNIK.MBKORISNIKJEDINICA FROM KORISNIK WHERE IDKORISNIK = 1"
            typCmd.CommandType = CommandType.Text
            typDad = New SqlClient.SqlDataAdapter(typCmd)
            Dim dtb_Korisnik As New DataTable
            typDad.Fill(dtb_Korisnik)
            If dtb_Korisnik.Rows.Count > 0 Then
                nMBKorisnik = dtb_Korisnik.Rows(0).Item("MBKORISNIK")   'dohvati MBKorisnik
                nMBKorisnikJedinica = dtb_Korisnik.Rows(0).Item("MBKORISNIKJEDINICA")   'dohvati MBKorisnikJedinica
                ' The unit code is cut to its first three characters, e.g. "12345" becomes "123".
                If nMBKorisnikJedinica.Length > 3 Then
                    nMBKorisnikJedinica = nMBKorisnikJedinica.Substring(0, 3)
                End If
                ' The company field is bank code, dash and account. PadRight only pads to 21 and
                ' never truncates, so a longer value widens the batch record.
                sNazivPartnera = dtb_Korisnik.Rows(0).Item("KORISNIK1VBDI") & "-" & dtb_Korisnik.Rows(0).Item("KORISNIK1ZIRO")
            End If

            'dohvati obračun
            typCmd.CommandText = "S_OD_DISKETE_ZA_BANKE"
            typCmd.CommandType = CommandType.StoredProcedure
            ' These parameters are added to the same command object used for the KORISNIK query,
            ' which has already run without them.
            typCmd.Parameters.Add("@IDOBRACUN", SqlDbType.VarChar).Value = gm_sIDObracun
            typCmd.Parameters.Add("@VBDIBANKE", SqlDbType.VarChar).Value = m_sVBDIBanka
            typDad = New SqlClient.SqlDataAdapter(typCmd)

            Dim dtbIsplate As New DataTable
            ' Fill returns the number of rows added, so zero means this calculation has no
            ' payments for this bank.
            nRezultat = typDad.Fill(dtbIsplate)
            If nRezultat = 0 Then
                'ukoliko ne postoje podaci za obradu
                MessageBox.Show("Ne postoje isplate za " & m_sNazivBankeGenitiv & " u broju obračuna '" & Me.gm_sIDObracun & "'!", "Generiraj", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Try
            End If

            ' Sums the payout column over all returned rows for the batch record. The file is then
            ' created, or overwritten, in ASCII.
            nUkupnoNaIsplatu = dtbIsplate.Compute("Sum(UKUPNOZAISPLATU)", "")

            'set writter 
            Dim sw As New StreamWriter(sDatoteka, False, System.Text.Encoding.ASCII)

            ' ZAGLAVLJE DATOTEKE BANKE
            sw.Write("98")
            ' Header record: "98", 117 spaces and "0", 120 characters followed by CRLF, like every
            ' other record.
            sw.Write(Space(117)) ' (117) slobodno polje za banku
            sw.Write("0") ' (1) Tip sloga
            sw.Write(vbCrLf)  ' nova linija

            ' Batch record: 2+21+6+6+13+60+11+1 = 120 characters when the company field fits in
            ' 21.
            sw.Write("94") ' vrsta sloga
            sw.Write(sNazivPartnera.PadRight(21)) ' (21) Naziv poduzeća
            ' A blank date writes six spaces; otherwise ddMMyy gives two digits each for day,
            ' month and year.
            sw.Write(IIf((udteDatumUplate.Text.Trim = ""), "      ", CType(udteDatumUplate.Value, Date).ToString("ddMMyy"))) ' (6) Datum uplate
            sw.Write(IIf((udteDatumUplate.Text.Trim = ""), "      ", CType(udteDatumUplate.Value, Date).ToString("ddMMyy"))) ' (6) Datum valute
            ' The total uses a 13-character field with 2 decimals, wider than the 9-character
            ' per-payment amount.
            sw.Write(BrojVodeceNule(nUkupnoNaIsplatu, 13, 2, False, "")) ' (13) iznos za zaduženje
            sw.Write(StrDup(60, "0"c)) ' (60) slobodno polje za banku
            sw.Write(Space(11)) ' (11) slobodno polje za banku
            sw.Write("0") ' (1) Tip sloga
            sw.Write(vbCrLf)  ' nova linija

            ' One payment record per row, in the order the procedure returns them:
            ' 9+1+10+11+9+6+73+1 = 120 characters.
            For nIsplata As Integer = 0 To (dtbIsplate.Rows.Count - 1)
                sw.Write("070000011") ' vrsta sloga (2), sifra sloga-sadrzaja (4), sifra izvrsitelja obrade (2), oznaka jedinstvenog racuna korisnika (1)
                sw.Write("2") ' (1) tip transakcije
                sw.Write(Space(10)) ' (10) broj modela 
                ' The employee's account number fills an 11-character field.
                sw.Write(BrojVodeceNule(N20(dtbIsplate.Rows(nIsplata).Item("TEKUCI")), 11, 0, False, "")) ' (11) Preduzece koje treba platiti iznos
                sw.Write(BrojVodeceNule(N20(dtbIsplate.Rows(nIsplata).Item("UKUPNOZAISPLATU")), 9, 2, False, "")) ' (9) iznos za isplatu
                sw.Write(IIf((udteDatumUplate.Text.Trim = ""), "      ", CType(udteDatumUplate.Value, Date).ToString("ddMMyy"))) ' (6) Datum valute
                sw.Write(Space(73)) ' (73) Slobodno polje
                sw.Write("0") ' (1) Tip sloga
                sw.Write(vbCrLf)  ' nova linija
            Next

            ' KRAJNJI SLOG
            sw.Write("99") ' vrsta sloga
            ' The closing record has the same layout as the header, with "99" as the record type.
            sw.Write(Space(117)) ' (117) slobodno polje za banku
            sw.Write("0") ' (1) Tip sloga
            sw.Write(vbCrLf)  ' nova linija

            ' Closing flushes the buffered records to disk; the success value is set only after
            ' this.
            sw.Close()

            SnimiDisketuHPB = True

        Catch ex As Exception
            ' After this message Generiraj also shows its own failure message, because False is
            ' returned.
            MsgBox("Greška: " & ex.Message & " " & ex.Source & " " & ex.StackTrace)
            SnimiDisketuHPB = False
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Defaults the payment date to today and selects the field so the user can overwrite it at
    ''' once.
    ''' </summary>
    Private Sub frmDisketaHPB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        udteDatumUplate.Value = DateTime.Today
        Me.udteDatumUplate.Focus()
        Me.udteDatumUplate.Select()
        Me.udteDatumUplate.SelectAll()
        AddHandler udteDatumUplate.KeyPress, AddressOf VGHelper.InfraCustom.G_PretvoriEnterUTab_UltraKeyPress
    End Sub

End Class
