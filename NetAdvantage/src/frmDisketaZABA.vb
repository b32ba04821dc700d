' Builds a fixed-width ASCII payment file for a bank from one payroll calculation. Generiraj runs
' from F9 or the button. It asks for a target folder, preferring the A: drive, and builds a file
' name from the payment date. It then hands the path to SnimiDisketuZABA. That function reads the
' user's registration numbers from KORISNIK and fetches payment rows for gm_sIDObracun through a
' stored procedure. It writes one header record followed by one record per row. The caller must
' set gm_sIDObracun before generating.
Imports VGHelper.InfraCustom
Imports VGHelper.DBFunkcije
Imports ValleVan.Win.Helper.clsWinUtil
Imports Infragistics.Win.UltraWinEditors
Imports Microsoft.ApplicationBlocks.Data
Imports System.Data.SqlClient
Imports System.Data
Imports System.IO

Public Class frmDisketaZABA

    'Properties iz osnovne forme
    Public gm_sIDObracun As String = ""
    Public gm_sZiro As String = ""

    ''' <summary>
    ''' Inserted into the success and no-payments messages shown to the user.
    ''' </summary>
    Private m_sNazivBankeGenitiv As String = "Zagrebačku banku"
    Private m_sVBDIBanka As String = "2360000"

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Keyboard shortcuts mirror the generate and close buttons.
    ''' </summary>
    Private Sub frmDisketaZABA_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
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
    Private Sub Generiraj()
        Try
            Dim sDirektorij As String = ""
            Dim fbd As New FolderBrowserDialog()

            ' When A:\ is missing, the user is asked about the disk. Yes presets A:, No keeps the
            ' dialog's default folder, and the folder dialog opens either way.
            If Not System.IO.Directory.Exists("A:\") Then
                If MessageBox.Show("Jeste li ubacili disketu u disketni pogon?", "Disketa za banku", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    fbd.SelectedPath = "A:"
                End If
            Else
                fbd.SelectedPath = "A:"
            End If


            If fbd.ShowDialog() = DialogResult.OK Then
                ' Guarantees a trailing backslash: "A:" becomes "A:\" while "A:\" is kept as is.
                sDirektorij = IIf(fbd.SelectedPath.Substring(fbd.SelectedPath.Length - 1, 1) = "\", fbd.SelectedPath, fbd.SelectedPath & "\")
                ' The name is PL, the payment date as ddMMyy (today's date if the editor is
                ' blank), then .TXT, giving eight characters before the extension.
                sDirektorij += "PL" & IIf(udteDatumUplate.Text.Trim = "", Date.Now.ToString("ddMMyy"), CDate(udteDatumUplate.Value).ToString("ddMMyy")) & ".TXT"

                ' The form closes only on success. When no rows exist, SnimiDisketuZABA returns
                ' its default False after its own warning, so the failure message also appears.
                If SnimiDisketuZABA(sDirektorij) Then
                    MessageBox.Show("Disketa za " & m_sNazivBankeGenitiv & " uspješno generirana!" & vbNewLine & vbNewLine & "Izlazna datoteka spremljena kao: " & sDirektorij, "Disketa za banku", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
                Else
                    MessageBox.Show("Nije uspjelo generiranje datoteke za banku!", "Disketa za banku", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            ' Errors from the dialog or path building land here; errors while writing are reported
            ' inside SnimiDisketuZABA.
            MsgBox("Greška: " & ex.Message)
        End Try


    End Sub

    Private Sub btnZatvori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZatvori.Click
        Zatvori()
    End Sub
    Private Sub Zatvori()
        Me.Close()
    End Sub

    'Snimi disketu za Zagrebačku banku
    Private Function SnimiDisketuZABA(ByVal sDatoteka As String) As Boolean
        ' Declared outside the Try so the Catch block can close a partly written file.
        Dim MyStreamWriter As StreamWriter = Nothing
        Try
            Dim sInterniBroj As String = CStr(utxtInterniBrojPoslovnice.Value)

            ' These "0" defaults stay in place when KORISNIK has no row with IDKORISNIK 1.
            Dim sBrojStavke As String = "0"
            Dim sMBKorisnika As String = "0"
            Dim sMBKorisnikaJedinica As String = "0"

            ' The connection is never opened explicitly; SqlDataAdapter.Fill opens and closes it
            ' around each query.
            Dim conCnn As New SqlClient.SqlConnection(modGlobal.g_sCnnString)
            Dim cmd As New SqlClient.SqlCommand
            Dim daRadniDataAdapter As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(cmd)

            cmd.Connection = conCnn


            'dohvati MBKorisnika
            cmd.CommandText = "SELECT KORISNIK.MBKORISNIK, KORISNIK.MBKORISNIKJEDINICA FROM KORISNIK WHERE IDKORISNIK = 1"
            cmd.CommandType = CommandType.Text
            daRadniDataAdapter = New SqlClient.SqlDataAdapter(cmd)
            Dim daMBKorisnika As DataTable = New DataTable
            daRadniDataAdapter.Fill(daMBKorisnika)
            If daMBKorisnika.Rows.Count > 0 Then
                sMBKorisnika = daMBKorisnika.Rows(0)("MBKORISNIK")
                sMBKorisnikaJedinica = daMBKorisnika.Rows(0)("MBKORISNIKJEDINICA")
                ' Cuts the unit number to fit its three-character field, so "0123" becomes "012".
                If sMBKorisnikaJedinica.Length > 3 Then
                    sMBKorisnikaJedinica = sMBKorisnikaJedinica.Substring(0, 3)
                End If
            End If

            cmd.CommandText = "S_OD_DISKETE_ZA_BANKE"
            cmd.CommandType = CommandType.StoredProcedure
            ' The same command object is reused, so these parameters apply only to the
            ' stored-procedure call.
            cmd.Parameters.Add("@IDOBRACUN", SqlDbType.VarChar).Value = gm_sIDObracun
            cmd.Parameters.Add("@VBDIBANKE", SqlDbType.VarChar).Value = m_sVBDIBanka

            daRadniDataAdapter = New SqlClient.SqlDataAdapter(cmd)
            Dim daDataTable1 As DataTable = New DataTable
            ' Fill returns the number of rows added; that count is checked here and later written
            ' as the header's record count.
            Dim iTotRow As Object = daRadniDataAdapter.Fill(daDataTable1)
            ' With no rows, the function returns before any file is created.
            If iTotRow = 0 Then
                MessageBox.Show("Ne postoje isplate za " & m_sNazivBankeGenitiv & " u broju obračuna '" & gm_sIDObracun & "'!", "Generiraj", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Function
            End If


            ' The total of UKUPNOZAISPLATU over all rows goes into the header; each record carries
            ' its own row amount.
            Dim curUkupan As Decimal = N20(daDataTable1.Compute("Sum(UKUPNOZAISPLATU)", ""))

            ' False overwrites any existing file with the same name.
            MyStreamWriter = New StreamWriter(sDatoteka, False, System.Text.Encoding.ASCII)

            '' PREDZAGLAVLJE datoteke
            MyStreamWriter.Write("030") 'oznaka sloga
            MyStreamWriter.Write("0000000") 'vodeće nule
            MyStreamWriter.Write("3234495") 'VBDI Banke
            ' A blank date is written as six spaces so the following columns keep their fixed
            ' positions.
            MyStreamWriter.Write(IIf(udteDatumUplate.Text.Trim = "", "      ", CDate(udteDatumUplate.Value).ToString("ddMMyy"))) 'datum uplate
            MyStreamWriter.Write("0000000000000") 'vodeće nule
            MyStreamWriter.Write(BrojVodeceNule(curUkupan, 11, 2, False, "")) 'zbroj iznosa naloga
            MyStreamWriter.Write(BrojVodeceNule(iTotRow, 4, 0, False, "")) 'broj slogova u datoteci
            MyStreamWriter.Write(BrojVodeceNule(sMBKorisnika, 8, 0, False, "")) 'MB korisnika
            MyStreamWriter.Write(BrojVodeceNule(sMBKorisnikaJedinica, 3, 0, False, "")) 'MB jedinice korisnika
            MyStreamWriter.Write(New String("0", 6))
            MyStreamWriter.Write(BrojVodeceNule(sInterniBroj, 6, 0, False, "")) 'interni broj poslovnice banke
            MyStreamWriter.Write("*")
            MyStreamWriter.Write("   ")
            ' vbNewLine ends the record with CR LF.
            MyStreamWriter.Write(vbNewLine)


            ''''''STAVKE ZA UPLATU
            For i As Integer = 0 To daDataTable1.Rows.Count - 1
                ' Records are numbered from 1, so the third row gets item number 3.
                sBrojStavke = CStr(i + 1)
                MyStreamWriter.Write("031") 'oznaka sloga
                MyStreamWriter.Write("0000000") 'vodeće nule
                MyStreamWriter.Write(BrojVodeceNule(sBrojStavke, 6, 0, False, ""))
                ' Uses the same date field as the header.
                MyStreamWriter.Write(IIf(udteDatumUplate.Text.Trim = "", "      ", CDate(udteDatumUplate.Value).ToString("ddMMyy"))) 'datum uplate
                MyStreamWriter.Write("01") 'šifra uplatnice
                MyStreamWriter.Write("50") 'šifra vrste prihoda
                MyStreamWriter.Write(BrojVodeceNule(N20(daDataTable1.Rows(i)("UKUPNOZAISPLATU")), 9, 2, False, "")) 'iznos na uplatnici
                MyStreamWriter.Write(BrojVodeceNule(N20(daDataTable1.Rows(i)("TEKUCI")), 10, 0, False, ""))   'tekući račun
                MyStreamWriter.Write(New String("0", 6))
                MyStreamWriter.Write(BrojVodeceNule(sMBKorisnika, 8, 0, False, ""))  'MB korisnika
                MyStreamWriter.Write(BrojVodeceNule(sMBKorisnikaJedinica, 3, 0, False, "")) 'MB jedinice korisnika
                MyStreamWriter.Write(New String("0", 12))
                MyStreamWriter.Write("*")
                MyStreamWriter.Write("   ")

                MyStreamWriter.Write(vbNewLine)


            Next

            ' Closing flushes the writer, and success is reported only after every record has been
            ' written.
            MyStreamWriter.Close()

            SnimiDisketuZABA = True

        Catch ex As Exception
            ' The partly written file is closed but left on disk.
            If MyStreamWriter IsNot Nothing Then MyStreamWriter.Close()
            MsgBox("Greška: " & ex.Message & " " & ex.Source & " " & ex.StackTrace)
            SnimiDisketuZABA = False
        End Try


    End Function

    Private Sub frmDisketaZABA_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The payment date defaults to today and the branch number defaults to "0".
        udteDatumUplate.Value = Date.Today

        utxtInterniBrojPoslovnice.Value = "0"

        ' Puts the cursor in the date editor with its text selected, ready to overwrite.
        udteDatumUplate.Focus()
        udteDatumUplate.Select()
        udteDatumUplate.SelectAll()

        ' Attaches the shared G_PretvoriEnterUTab_UltraKeyPress handler to the KeyPress event of
        ' both editors.
        AddHandler udteDatumUplate.KeyPress, AddressOf G_PretvoriEnterUTab_UltraKeyPress
        AddHandler utxtInterniBrojPoslovnice.KeyPress, AddressOf G_PretvoriEnterUTab_UltraKeyPress

    End Sub

End Class
