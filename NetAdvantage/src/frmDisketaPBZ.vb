' Builds a fixed-width ASCII payment file for a bank from payroll data and saves it to a folder
' the user picks, with the A: drive offered first. Generiraj picks the folder and builds the file
' name from the payment date, then passes the path to SnimiDisketuPBZ. That function reads one
' KORISNIK row and runs a stored procedure filtered by gm_sIDObracun and m_sVBDIBanka. It then
' writes a type 0 header record, a type 9 summary record and one type 1 record per returned row.
' The public fields are read only at write time, so they must be set before generation, and they
' start empty.
Imports VB = Microsoft.VisualBasic
Imports VGHelper.DBFunkcije
Imports VGHelper.InfraCustom
Imports Infragistics.Win

Public Class frmDisketaPBZ
    Public gm_sIDObracun As String = ""
    Public gm_sZiro As String = ""
    Private m_sNazivBankeGenitiv As String = "Privrednu banku"
    Private m_sVBDIBanka As String = "2340009"

    ''' <summary>
    ''' F9 does the same as the generate button and Escape the same as the close button.
    ''' </summary>
    Private Sub frmDisketaPBZ_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F9
                Call Generiraj()
            Case Keys.Escape
                Call Zatvori()
        End Select
    End Sub

    Private Sub btnGeneriraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGeneriraj.Click
        Call Generiraj()
    End Sub

    Private Sub Generiraj()
        Try
            Dim sDir As String = ""
            Dim fbdBrowse As New FolderBrowserDialog
            ' When A:\ is missing and the user answers No, SelectedPath stays unset and the dialog
            ' opens at its default location.
            If Not IO.Directory.Exists("A:\") Then
                If MessageBox.Show("Jeste li ubacili disketu u disketni pogon?", "Disketa za banku", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    fbdBrowse.SelectedPath = "A:"
                End If
            Else
                fbdBrowse.SelectedPath = "A:"
            End If
            If fbdBrowse.ShowDialog = DialogResult.OK Then
                ' Adds a trailing backslash only when one is missing, so "A:" becomes "A:\" and a
                ' path that already ends in "\" is left as it is.
                sDir = IIf(fbdBrowse.SelectedPath.Substring(fbdBrowse.SelectedPath.Length - 1, 1) = "\", fbdBrowse.SelectedPath, fbdBrowse.SelectedPath & "\")
                ' The name is "PL" plus the payment date as ddMMyy plus "01.TXT", 14 characters in
                ' all; an empty date field uses today's date.
                sDir += "PL" & IIf(udteDatumUplate.Text.Trim = "", Date.Now.ToString("ddMMyy"), CDate(udteDatumUplate.Value).ToString("ddMMyy")) & "01" & ".TXT"
                ' A False result also comes back when no payments exist, so in that case the user
                ' sees the warning and then this failure message.
                If SnimiDisketuPBZ(sDir) Then
                    MessageBox.Show("Disketa za " & m_sNazivBankeGenitiv & " uspješno generirana!" & vbCrLf & vbCrLf & _
                        "Izlazna datoteka spremljena kao: " & sDir, "Disketa za banku", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' The form closes only after a successful write; on failure it stays open so
                    ' the inputs can be changed.
                    Me.Close()
                Else
                    MessageBox.Show("Nije uspjelo generiranje datoteke za banku!", "Disketa za banku", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            VB.MsgBox("Greška: " & ex.Message)
        End Try
    End Sub
    
    Private Sub btnZatvori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZatvori.Click
        Call Zatvori()
    End Sub

    Private Sub Zatvori()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns True only after the whole file is written. It returns False on an exception, and
    ''' also when no rows are found, because that path reaches the end without a Return.
    ''' </summary>
    Private Function SnimiDisketuPBZ(ByVal sDatoteka As String) As Boolean
        Try
            Dim nIsplata As Integer = 0
            Dim nIsplataIznos As Decimal
            Dim sIDKorisnik As String = "0"
            Dim sIDKorisnikJedinica As String = "0"

            '########################## Otvaranje databaze
            Dim DBcnn As New SqlClient.SqlConnection(g_sCnnString)
            '************************************************
            '   Select ID korisnika koji će biti pošiljaoc 
            '   i ID jedinice koja će biti u nalogu za zaduženje
            '************************************************
            Dim oCom As New SqlClient.SqlCommand
            Dim oDa As New SqlClient.SqlDataAdapter(oCom)

            With oCom
                .Connection = DBcnn
                ' Only the row with IDKORISNIK = 1 is read; with no row, both values keep "0".
                .CommandText = "SELECT KORISNIK.MBKORISNIK, KORISNIK.MBKORISNIKJEDINICA FROM KORISNIK WHERE IDKORISNIK = 1"
                .CommandType = CommandType.Text
            End With

            oDa = New SqlClient.SqlDataAdapter(oCom)
            Dim dtPodaciKorMBJ As New DataTable
            oDa.Fill(dtPodaciKorMBJ)

            If dtPodaciKorMBJ.Rows.Count > 0 Then
                sIDKorisnik = dtPodaciKorMBJ.Rows(0)("MBKORISNIK")
                sIDKorisnikJedinica = dtPodaciKorMBJ.Rows(0)("MBKORISNIKJEDINICA")
                ' Keeps at most the first three characters of the unit value.
                If sIDKorisnikJedinica.Length > 3 Then sIDKorisnikJedinica = sIDKorisnikJedinica.Substring(0, 3)
            End If
            '############# Dohvat podataka #################
            With oCom
                ' Reuses the same command object, now as a stored procedure; its Parameters
                ' collection was empty before these two Adds.
                .CommandText = "S_OD_DISKETE_ZA_BANKE"
                .CommandType = CommandType.StoredProcedure
                .Parameters.Add("@IDOBRACUN", SqlDbType.VarChar).Value = gm_sIDObracun
                .Parameters.Add("@VBDIBANKE", SqlDbType.VarChar).Value = m_sVBDIBanka
            End With
            oDa = New SqlClient.SqlDataAdapter(oCom)
            Dim dtDataReport As New DataTable
            ' Fill returns the number of rows loaded, and that count is later written as the
            ' number of payments in the type 9 record.
            Dim vSum As Object = oDa.Fill(dtDataReport)
            ' With zero rows no file is created and no existing file is touched.
            If vSum = 0 Then
                MessageBox.Show("Ne postoje isplate za " & m_sNazivBankeGenitiv & " u broju obračuna '" & gm_sIDObracun & "'!", "Generiraj", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                ' This total of UKUPNOZAISPLATU is the amount written to the type 9 record.
                Dim iDum As Decimal = N20(dtDataReport.Compute("Sum(UKUPNOZAISPLATU)", ""))

                For Each dbRowObrRP As DataRow In dtDataReport.Rows
                    nIsplataIznos = nIsplataIznos + N20(dbRowObrRP("UKUPNOZAISPLATU"))
                Next
                '############# Dohvat podataka #################

                '########################## Stvaranje datoteke
                Using sw As New IO.StreamWriter(sDatoteka, False, System.Text.Encoding.ASCII)
                'HEADER

                sw.Write("0") 'Slog TIP-a 0
                ' Header field widths are 1+17+2+22+3, giving 45 characters. PadRight only pads,
                ' so a longer value pushes every later field to the right.
                sw.Write(IzvuciSamoBrojke(gm_sZiro, True).PadRight(17)) ' 2. ZIRO RACUN PLATITELJA
                sw.Write(IzvuciSamoBrojke(utxtModelZaPNBZaduzenja.Text, True).PadRight(2)) ' 3. MODEL ZA PNB ZADUZENJA
                ' Unlike the account and model fields, this text is written as typed, without
                ' being reduced to digits.
                sw.Write(utxtPozivNaBrojZaduzenja.Text.PadRight(22)) ' 4. POZIV NA BROJ ZADUZENJE
                sw.Write(New String(" "c, 3)) ' PRAZNO
                sw.Write(vbCrLf)

                sw.Write("9") 'Slog TIP-a 9
                sw.Write("1") ' 2. VRSTA PLACANJA ZA ISPLATE PO OBRACUNU PLACE
                sw.Write(BrojVodeceNule(vSum, 5)) ' 3. BROJ ISPLATA (SLOGOVA TIPA 1 -VRSTA PLACANJA 1)
                sw.Write(BrojVodeceNule(iDum, 13, 2)) ' 4. UKUPAN IZNOS PLACENO (ZBROJ IZNOSA SVIH VRSTA PLACANJA 1)
                ' An empty date writes eight spaces, the same width as ddMMyyyy, so the fields
                ' after it keep their positions.
                sw.Write(IIf(udteDatumUplate.Text.Trim = "", "        ", CDate(udteDatumUplate.Value).ToString("ddMMyyyy"))) ' 14. DATUM UPLATE
                sw.Write(BrojVodeceNule(utxtOznakaPodruznice.Text, 8)) ' 15. MATIČN BROJ PLACATELJA (opcionalno i nepotrebno)
                sw.Write(New String(" "c, 7)) ' 16. UPRAZNO
                sw.Write(vbCrLf)

                'DETALJI
                For iRow As Integer = 0 To dtDataReport.Rows.Count - 1
                    ' The counter starts at 0, so the records are numbered 1 up to the row count
                    ' written in the type 9 record.
                    nIsplata += 1
                    sw.Write("1") 'Slog TIP-a 1
                    sw.Write(BrojVodeceNule(nIsplata, 5)) ' 2. REDNI BROJ TRANSAKCIJE
                    sw.Write(BrojVodeceNule(N20(dtDataReport.Rows(iRow)("TEKUCI")), 10)) '3. TEKUCI RACUN KORISNIKA
                    sw.Write(Space(1)) ' 4. PRAZNO
                    sw.Write(BrojVodeceNule(N20(dtDataReport.Rows(iRow)("UKUPNOZAISPLATU")), 13, 2)) ' 5. UKUPAN IZNOS KOJI TERETI RACUN KORISNIKA
                    sw.Write(New String(" "c, 13)) ' 16. OSTALO - razrada po potrebi
                    sw.Write(vbCrLf)
                Next

                sw.Close()
                End Using
                Return True
                'DATOTEKA JE NAPRAVLJENA.
                '########################## Stvaranje datoteke
            End If

        Catch ex As Exception
            ' The message shows the source and stack trace; the False result then makes Generiraj
            ' show its failure message as well.
            VB.MsgBox("Greška: " & ex.Message & " " & ex.Source & " " & ex.StackTrace)
            Return False
        End Try
    End Function

    Private Sub frmDisketaPBZ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '####### formating
        udteDatumUplate.Value = Now.Date
        '####### formating
        udteDatumUplate.Focus()
        ' Selecting all the text lets the first keystroke replace the prefilled date.
        udteDatumUplate.Select()
        udteDatumUplate.SelectAll()
        With Me
            ' The same shared KeyPress handler is attached to all four input fields.
            AddHandler udteDatumUplate.KeyPress, AddressOf G_PretvoriEnterUTab_UltraKeyPress
            AddHandler utxtModelZaPNBZaduzenja.KeyPress, AddressOf G_PretvoriEnterUTab_UltraKeyPress
            AddHandler utxtPozivNaBrojZaduzenja.KeyPress, AddressOf G_PretvoriEnterUTab_UltraKeyPress
            AddHandler utxtOznakaPodruznice.KeyPress, AddressOf G_PretvoriEnterUTab_UltraKeyPress
        End With
    End Sub
End Class
