' Builds a fixed-width payroll payment text file for a bank and prints a companion summary report.
' Generiraj has the user pick a folder, builds the file name from the registration number and the
' payment date, and passes the path to SnimiDisketuOTP. SnimiDisketuOTP runs the stored procedure,
' then writes one header record and one record per returned row. PopratniList runs the same
' procedure with the same parameters and feeds the rows to a report. Both read the public fields
' gm_sIDObracun, gm_sZiro, m_model and M_POZIV, which must be set before the form is used, and the
' first KORISNIK row, which is loaded on Load.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc
Imports LabelWithDivider
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports ZalbeNex

Imports System.Data.SqlClient
Imports System.Text
Imports System.IO


Public Class frmDisketaOTP
    Public gm_sIDObracun As String = ""
    Public gm_sZiro As String = ""
    Dim m_sNazivBankeGenitiv As String = "OTP banku"
    Dim m_sVBDIBanka As String = "2407000"
    Public m_sMB As String = ""
    Public m_sifra As String
    Public m_model As String
    Public M_POZIV As String
    Public naziv As String
    Public adresa As String
    Public adresa2 As String
    Public racun As String

    ''' <summary>
    ''' Filled in frmDisketaOTP_Load; Generiraj and SnimiDisketuOTP read Rows(0), so an empty table
    ''' raises an exception that their Catch blocks show.
    ''' </summary>
    Public DAKORISNIK As New KORISNIKDataAdapter
    Public DSKORISNIK As New KORISNIKDataSet

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' F9 generates the file, F5 prints the report and Escape closes the form.
    ''' </summary>
    Private Sub frmDisketaOTP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Windows.Forms.Keys.F9
                Generiraj()
            Case Windows.Forms.Keys.F5
                PopratniList()
            Case Windows.Forms.Keys.Escape
                Zatvori()
        End Select
    End Sub

    Private Sub btnGeneriraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGeneriraj.Click
        Generiraj()
    End Sub

    ''' <summary>
    ''' Pads on the right with spaces or cuts to exactly potrebna characters, which keeps every
    ''' field of the record at its fixed width: DUZINA("ABC", 5) gives "ABC  " and DUZINA("ABCDEF",
    ''' 4) gives "ABCD".
    ''' </summary>
    Function DUZINA(ByVal str As String, ByVal potrebna As Integer) As String
        If Len(str) < potrebna Then DUZINA = str & Space(potrebna - Len(str))

        If Len(str) = potrebna Then DUZINA = str

        If Len(str) > potrebna Then DUZINA = Microsoft.VisualBasic.Left(str, potrebna)

    End Function

    Private Sub Generiraj()
        Dim FD As Windows.Forms.FolderBrowserDialog
        Dim sDir As String = ""
        Try

            sDir = ""

            FD = New Windows.Forms.FolderBrowserDialog

            ' If the A: drive is missing, the dialog starts at A: only when the user answers Yes.
            ' Either way the folder dialog still opens.
            If Not System.IO.Directory.Exists("A:\") Then
                If MessageBox.Show("Jeste li ubacili disketu u disketni pogon?", "Disketa za banku", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    FD.SelectedPath = "A:"
                End If
            Else
                FD.SelectedPath = "A:"
            End If

            If FD.ShowDialog() = Windows.Forms.DialogResult.OK Then

                ' Adds a trailing backslash only when missing, so "C:\Temp" becomes "C:\Temp\" and
                ' "A:\" stays as it is.
                sDir = IIf(FD.SelectedPath.Substring(FD.SelectedPath.Length - 1, 1) = "\", FD.SelectedPath, FD.SelectedPath & "\")
                ' The name is "PLAC", the registration number at width 8, the payment date as
                ' ddMMyyyy, then "01.TXT". The header record starts with the same first two parts.
                sDir = sDir & "PLAC" & VGHelper.DBFunkcije.BrojVodeceNule(DSKORISNIK.KORISNIK.Rows(0)("MBKORISNIK"), 8, 0, False, "") & CDate(udteDatumUplate.Value).ToString("ddMMyyyy") & "01.TXT"

                'prekopirava file u folder
                If SnimiDisketuOTP(sDir) Then
                    MessageBox.Show("Disketa za " & m_sNazivBankeGenitiv & " uspješno generirana!" & vbCrLf & vbCrLf & "Izlazna datoteka spremljena kao: " & sDir, "Disketa za banku", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' The form closes only on success; after a failure it stays open so the user
                    ' can try again.
                    Me.Close()
                Else
                    MessageBox.Show("Nije uspjelo generiranje datoteke za banku!", "Disketa za banku", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            End If

        Catch ex As Exception
            MsgBox("Greška: " & ex.Message)
        End Try
    End Sub

    Private Sub btnZatvori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZatvori.Click
        Zatvori()
    End Sub

    Private Sub Zatvori()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns True once the file is written. Returns False on an empty result or on any exception,
    ''' and the exception message is shown here.
    ''' </summary>
    Private Function SnimiDisketuOTP(ByVal sDatoteka As String) As Boolean
        'Formira file za disketu i upisuje podatke u datoteku
        Dim RedoviTxt As System.IO.StreamWriter = Nothing
        Try
            Dim IsplataRb As Integer = 0


            ' The connection is never opened explicitly, because SqlDataAdapter.Fill opens and
            ' closes it itself.
            Dim Cnn As New SqlClient.SqlConnection(g_sCnnString)
            Dim Cmd As New SqlClient.SqlCommand
            Dim da As New SqlClient.SqlDataAdapter(Cmd)
            Dim decIznos As Decimal

            Cmd.Connection = Cnn
            Cmd.CommandText = "S_OD_DISKETE_ZA_BANKE"
            Cmd.CommandType = CommandType.StoredProcedure

            Cmd.Parameters.Add("@IDOBRACUN", SqlDbType.VarChar).Value = gm_sIDObracun
            Cmd.Parameters.Add("@VBDIBANKE", SqlDbType.VarChar).Value = m_sVBDIBanka

            da = New SqlClient.SqlDataAdapter(Cmd)
            Dim dt As New DataTable

            Dim BrojSlogova
            ' Fill returns the number of rows loaded. The same count goes into the header as the
            ' number of payment records.
            BrojSlogova = da.Fill(dt)

            ' Exit Function returns False, the default, so the caller, with the form still open,
            ' shows its failure message.
            If BrojSlogova = 0 Then
                MessageBox.Show("Ne postoje isplate za " & m_sNazivBankeGenitiv & " u broju obračuna '" & gm_sIDObracun & "'!", "Generiraj", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Function
            End If

            ' The header total is the sum of UKUPNOZAISPLATU over all returned rows, so it matches
            ' the per-record amounts written below.
            decIznos = VGHelper.DBFunkcije.N20(dt.Compute("Sum(UKUPNOZAISPLATU)", ""))

            'Punjenje tekstualne datoteke
            RedoviTxt = New System.IO.StreamWriter(sDatoteka, False, System.Text.Encoding.GetEncoding(1250))

            'zaglavlje
            RedoviTxt.Write("PLAC")
            ' The header fields follow in fixed order: registration number, name at width 35,
            ' account, model at width 2, reference at width 22, description, date, total, count,
            ' contact person, contact phone and reserved filler.
            RedoviTxt.Write(VGHelper.DBFunkcije.BrojVodeceNule(DSKORISNIK.KORISNIK.Rows(0)("MBKORISNIK"), 8, 0, False, ""))
            RedoviTxt.Write(DUZINA(DSKORISNIK.KORISNIK.Rows(0)("KORISNIK1NAZIV"), 35))
            ' Dashes are removed but no padding is applied, so this field's width depends on
            ' gm_sZiro as it was set.
            RedoviTxt.Write(gm_sZiro.Replace("-", ""))
            RedoviTxt.Write(DUZINA(m_model, 2))
            RedoviTxt.Write(DUZINA(M_POZIV, 22))
            RedoviTxt.Write(DUZINA("Isplata plaće", 35))
            ' An empty date writes eight spaces, which keeps the following fields at their
            ' offsets.
            RedoviTxt.Write(IIf(udteDatumUplate.Text.Trim = "", "        ", CDate(udteDatumUplate.Value).ToString("ddMMyyyy")))
            ' The total is written at width 15 with 2 decimal places; each record's amount uses
            ' width 13.
            RedoviTxt.Write(VGHelper.DBFunkcije.BrojVodeceNule(decIznos, 15, 2, False, ""))
            RedoviTxt.Write(VGHelper.DBFunkcije.BrojVodeceNule(BrojSlogova, 5, 0, False, ""))
            RedoviTxt.Write(DUZINA(DSKORISNIK.KORISNIK.Rows(0)("KONTAKTOSOBA"), 35))
            RedoviTxt.Write(DUZINA(DSKORISNIK.KORISNIK.Rows(0)("KONTAKTTELEFON"), 15))
            RedoviTxt.Write(Space(6)) 'rezervirano
            RedoviTxt.Write("0") 'rezervirano
            RedoviTxt.Write(vbCrLf)

            'slogovi plaćanja
            For i As Integer = 0 To dt.Rows.Count - 1
                ' The sequence number starts at 1 for the first record, and the last one equals
                ' the count written in the header.
                IsplataRb += 1
                ' A null or short account number is padded to 12 characters and a longer one is
                ' cut.
                RedoviTxt.Write(DUZINA(VGHelper.DBFunkcije.N20(dt.Rows(i)("TEKUCI")), 12))
                RedoviTxt.Write(VGHelper.DBFunkcije.BrojVodeceNule(VGHelper.DBFunkcije.N20(dt.Rows(i)("UKUPNOZAISPLATU")), 13, 2, False, ""))
                RedoviTxt.Write(VGHelper.DBFunkcije.BrojVodeceNule(IsplataRb, 5, 0, False, ""))
                RedoviTxt.Write(Space(35))
                ' Every record carries the same company code from the form, fitted to 20
                ' characters.
                RedoviTxt.Write(DUZINA(utxtSifraPoduzeca.Text, 20))
                RedoviTxt.Write(Space(122)) 'rezervirano
                RedoviTxt.Write("3") 'vrsta glave naloga
                RedoviTxt.Write(vbCrLf)

            Next

            ' The writer is closed here to flush the buffered text; the file is complete only
            ' after this call.
            RedoviTxt.Close()

            Return True


        Catch ex As Exception
            MsgBox("Greška: " & ex.Message & " " & ex.Source & " " & ex.StackTrace)
            ' The writer is closed on failure too, so the file handle is released.
            If RedoviTxt IsNot Nothing Then RedoviTxt.Close()
            Return False
        End Try

    End Function

    Private Sub frmDisketaOTP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Defaults are today's date and company code "0"; focus starts in the date field so it can
        ' be typed over at once.
        udteDatumUplate.Value = Today

        utxtSifraPoduzeca.Value = "0"

        udteDatumUplate.Focus()
        udteDatumUplate.Select()
        udteDatumUplate.SelectAll()

        AddHandler udteDatumUplate.KeyPress, AddressOf VGHelper.InfraCustom.G_PretvoriEnterUTab_UltraKeyPress
        AddHandler utxtSifraPoduzeca.KeyPress, AddressOf VGHelper.InfraCustom.G_PretvoriEnterUTab_UltraKeyPress

        ' Loads the organisation data that the file name and header need before F9 can be used.
        DAKORISNIK.Fill(DSKORISNIK)


    End Sub

    Private Sub btnPopratniList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPopratniList.Click
        PopratniList()
    End Sub

    ''' <summary>
    ''' Builds the accompanying report from the same stored procedure and parameters as the file. It
    ''' uses local copies of the KORISNIK adapter and dataset that are filled again here.
    ''' </summary>
    Private Sub PopratniList()
        Dim Cnn As New SqlClient.SqlConnection(g_sCnnString)
        Dim Cmd As New SqlClient.SqlCommand
        Dim da As New SqlClient.SqlDataAdapter(Cmd)

        Cmd.Connection = Cnn
        Cmd.CommandText = "S_OD_DISKETE_ZA_BANKE"
        Cmd.CommandType = CommandType.StoredProcedure

        Cmd.Parameters.Add("@IDOBRACUN", SqlDbType.VarChar).Value = gm_sIDObracun
        Cmd.Parameters.Add("@VBDIBANKE", SqlDbType.VarChar).Value = m_sVBDIBanka

        da = New SqlClient.SqlDataAdapter(Cmd)

        ' Cleared first so rows from an earlier F5 are not kept alongside the new result.
        DsTotaliUstanove1.ISPLATE.Clear()
        da.Fill(DsTotaliUstanove1.ISPLATE)

        Dim rpt1 As New rptRekapIsplata

        Dim DAKORISNIK As New KORISNIKDataAdapter
        Dim DSKORISNIK As New KORISNIKDataSet
        DAKORISNIK.Fill(DSKORISNIK)

        rpt1.SetDataSource(DsTotaliUstanove1)

        rpt1.SetParameterValue("NAZIV_FIRME", DSKORISNIK.KORISNIK.Rows(0)("KORISNIK1NAZIV"))
        rpt1.SetParameterValue("ADRESA_FIRME", DSKORISNIK.KORISNIK.Rows(0)("KORISNIK1ADRESA"))
        rpt1.SetParameterValue("ADRESA_FIRME2", DSKORISNIK.KORISNIK.Rows(0)("KORISNIK1MJESTO"))
        rpt1.SetParameterValue("MB", DSKORISNIK.KORISNIK.Rows(0)("MBKORISNIK"))
        rpt1.SetParameterValue("RKP", DSKORISNIK.KORISNIK.Rows(0)("RKP"))
        rpt1.SetParameterValue("BROJRACUNA", gm_sZiro)
        rpt1.SetParameterValue("OBRACUN", gm_sIDObracun)
        rpt1.SetParameterValue("SIFRA", utxtSifraPoduzeca.Text)
        rpt1.SetParameterValue("POZIV", M_POZIV)
        rpt1.SetParameterValue("MODEL", m_model)

        Dim frmX As New frmPregledIzvjestaja
        frmX.koji_izvjestaj(rpt1)
        ' Shown modally, so this form waits until the preview is closed.
        frmX.ShowDialog()

    End Sub
End Class
