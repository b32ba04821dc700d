' Writes a fixed-width ASCII payment file for one payroll calculation and one bank code. On F9 or
' the button, the user picks a destination folder with A: preselected, and the file name is built
' from the payment date. SnimiDisketuPOBA then reads the company's registration data and the
' per-employee payouts, and writes one header record followed by one record per payout. The caller
' must set gm_sIDObracun before the form generates, because it and m_sVBDIBanka are the stored
' procedure's parameters. The form closes only after the file has been written.
Imports System.Data.SqlClient
Imports Microsoft.ApplicationBlocks.Data
Imports System.IO
Imports System.Text
Imports VGHelper

Public Class frmDisketaPOBA

    Public gm_sIDObracun As String = ""
    Public gm_sZiro As String = ""

    ''' <summary>
    ''' Genitive bank name spliced into the success and no-payouts messages.
    ''' </summary>
    Private m_sNazivBankeGenitiv As String = "Podravsku banku"
    Private m_sVBDIBanka As String = "2386002"

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region " F9-generiraj/Esc-zatvori, KeyPress-Enter->Tab "
    ''' <summary>
    ''' F9 and Escape do the same as the Generiraj and Zatvori buttons.
    ''' </summary>
    Private Sub frmDisketaPOBA_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.F9 : Generiraj()
            Case Keys.Escape : Zatvori()
        End Select
    End Sub
#End Region
    Private Sub btnGeneriraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGeneriraj.Click
        Generiraj()
    End Sub

    Private Sub Generiraj()
        Try
            Dim slDestDrive As String = ""
            Dim fdOBrowser As New FolderBrowserDialog
            ' If A:\ is missing the user is asked; answering No leaves the folder dialog without a
            ' preselected path.
            If Not System.IO.Directory.Exists("A:\") Then
                If MessageBox.Show("Jeste li ubacili disketu u disketni pogon?", _
                                   "Disketa za banku", _
                                  MessageBoxButtons.YesNo, _
                                  MessageBoxIcon.Question) = DialogResult.Yes Then
                    fdOBrowser.SelectedPath = "A:"
                End If
            Else
                fdOBrowser.SelectedPath = "A:"
            End If
            If fdOBrowser.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Ensures exactly one trailing backslash, so "C:\Out" becomes "C:\Out\" while
                ' "A:\" stays as is.
                slDestDrive = IIf(fdOBrowser.SelectedPath.Substring(fdOBrowser.SelectedPath.Length - 1, 1) = "\", fdOBrowser.SelectedPath, fdOBrowser.SelectedPath & "\")
                ' The name is PL plus the ddMMyy form of the entered payment date, or of today
                ' when the field is blank, plus .TXT.
                slDestDrive += "PL" & IIf(udteDatumUplate.Text.Trim = "", Date.Now.ToString("ddMMyy"), CDate(udteDatumUplate.Value).ToString("ddMMyy")) & ".TXT"

                ' When this returns False, SnimiDisketuPOBA may already have shown its own
                ' message, so two boxes can appear.
                If SnimiDisketuPOBA(slDestDrive) = True Then
                    MessageBox.Show("Disketa za " & m_sNazivBankeGenitiv & " uspješno generirana!" & ControlChars.NewLine & ControlChars.NewLine & "Izlazna datoteka spremljena kao: " & slDestDrive, "Disketa za banku", MessageBoxButtons.OK, MessageBoxIcon.Information)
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

    Private Function SnimiDisketuPOBA(ByVal sDatoteka As String) As Boolean
        Try
            Dim InterniBrojPoslovnice As String = CStr(Me.utxtInterniBrojPoslovnice.Value)
            ' These "0" defaults are written when KORISNIK has no row with IDKORISNIK 1.
            Dim BrojStavka As String = "0"
            Dim MBKorisnika As String = "0"
            Dim JedinicaKorisnika As String = "0"
            Dim cnn As New SqlClient.SqlConnection(g_sCnnString)
            Dim cmd As New SqlClient.SqlCommand
            Dim da As New SqlDataAdapter(cmd)
            cmd.Connection = cnn
            cmd.CommandText = "SELECT KORISNIK.MBKORISNIK, KORISNIK.MBKORISNIKJEDINICA " & _
                                     "FROM KORISNIK " & _
                                     "WHERE IDKORISNIK = 1"
            cmd.CommandType = CommandType.Text
            da = New SqlClient.SqlDataAdapter(cmd)
            Dim x_dt As New DataTable()
            da.Fill(x_dt)
            If x_dt.Rows.Count > 0 Then
                MBKorisnika = CStr(x_dt.Rows(0)("MBKORISNIK"))
                JedinicaKorisnika = CStr(x_dt.Rows(0)("MBKORISNIKJEDINICA"))
                ' Keeps the first three characters, so "12345" becomes "123".
                If JedinicaKorisnika.Length > 3 Then
                    JedinicaKorisnika = JedinicaKorisnika.Substring(0, 3)
                End If
            End If

            ' The same command object is reused, with its text, type and parameters replaced for
            ' the stored procedure.
            cmd.CommandText = "S_OD_DISKETE_ZA_BANKE"
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Parameters.Add("@IDOBRACUN", SqlDbType.VarChar).Value = Me.gm_sIDObracun
            cmd.Parameters.Add("@VBDIBANKE", SqlDbType.VarChar).Value = Me.m_sVBDIBanka
            da = New SqlClient.SqlDataAdapter(cmd)
            Dim dt As New DataTable
            ' Fill returns the number of rows added, and the header later writes this count.
            Dim c As Object = da.Fill(dt)

            If c = 0 Then
                MessageBox.Show("Ne postoje isplate za " & Me.m_sNazivBankeGenitiv & " u broju obračuna '" & gm_sIDObracun & "'!", "Generiraj", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ' Leaving without Return yields False, so Generiraj also reports a failure after
                ' this message.
                Exit Function
            End If

            ' The total over all rows is computed first because the header record precedes the
            ' items.
            Dim ukupnoZaIsplatu As Decimal = DBFunkcije.N20(dt.Compute("Sum(UKUPNOZAISPLATU)", ""))

            ' Append is False, so an existing file of the same name is overwritten; ASCII encoding
            ' writes '?' for characters outside ASCII.
            Using MyFile As New StreamWriter(sDatoteka, False, Encoding.ASCII)
            ' Header record: fields are written back to back with no separators, and the line ends
            ' with "*", three spaces and CRLF.
            MyFile.Write("030")
            MyFile.Write("0000000")
            MyFile.Write("3234495")
            ' A blank date field writes six spaces in place of ddMMyy.
            MyFile.Write(IIf(udteDatumUplate.Text.Trim = "", "      ", CDate(udteDatumUplate.Value).ToString("ddMMyy")))
            MyFile.Write("0000000000000")
            MyFile.Write(DBFunkcije.BrojVodeceNule(ukupnoZaIsplatu, 11, 2, False, ""))
            MyFile.Write(DBFunkcije.BrojVodeceNule(c, 4, 0, False, ""))
            MyFile.Write(DBFunkcije.BrojVodeceNule(MBKorisnika, 8, 0, False, ""))
            MyFile.Write(DBFunkcije.BrojVodeceNule(JedinicaKorisnika, 3, 0, False, ""))
            MyFile.Write(New String("0"c, 6))
            MyFile.Write(DBFunkcije.BrojVodeceNule(InterniBrojPoslovnice, 6, 0, False, ""))
            MyFile.Write("*")
            MyFile.Write("   ")
            MyFile.Write(ControlChars.CrLf)

            ' One item record is written per row, in the order the stored procedure returns them.
            For iRow As Integer = 0 To dt.Rows.Count - 1
                ' Item numbers run from 1, so the third row gets "3".
                BrojStavka = CStr(iRow + 1)
                MyFile.Write("031")
                MyFile.Write("0000000")
                MyFile.Write(DBFunkcije.BrojVodeceNule(BrojStavka, 6, 0, False, ""))
                MyFile.Write(IIf(udteDatumUplate.Text.Trim = "", "      ", CDate(udteDatumUplate.Value).ToString("ddMMyy")))
                MyFile.Write("01")
                MyFile.Write("50")
                ' Each row's amount is formatted with width 9 here, against 11 for the total in
                ' the header.
                MyFile.Write(DBFunkcije.BrojVodeceNule(DBFunkcije.N20(dt.Rows(iRow)("UKUPNOZAISPLATU")), 9, 2, False, ""))
                MyFile.Write(DBFunkcije.BrojVodeceNule(DBFunkcije.N20(dt.Rows(iRow)("TEKUCI")), 10, 0, False, ""))
                MyFile.Write(New String("0"c, 6))
                MyFile.Write(DBFunkcije.BrojVodeceNule(MBKorisnika, 8, 0, False, ""))
                MyFile.Write(DBFunkcije.BrojVodeceNule(JedinicaKorisnika, 3, 0, False, ""))
                MyFile.Write(New String("0"c, 12))
                MyFile.Write("*")
                MyFile.Write("   ")
                MyFile.Write(ControlChars.CrLf)
            Next iRow

            End Using
            ' Reached only after Using has closed the file.
            Return True
        Catch ex As Exception
            ' Shows the message, source and stack trace, and the False result makes Generiraj
            ' report failure.
            MsgBox("Greška: " & ex.Message & " " & ex.Source & " " & ex.StackTrace)
            Return False
        End Try
    End Function


    Private Sub frmDisketaPOBA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Defaults the payment date to today and the branch number to "0".
        udteDatumUplate.Value = Date.Today
        utxtInterniBrojPoslovnice.Value = "0"
        udteDatumUplate.Focus()
        udteDatumUplate.Select()
        udteDatumUplate.SelectAll()
        ' Handlers are attached on each Load, so Enter in either field moves on like Tab.
        AddHandler Me.udteDatumUplate.KeyPress, AddressOf VGHelper.InfraCustom.G_PretvoriEnterUTab_UltraKeyPress
        AddHandler Me.utxtInterniBrojPoslovnice.KeyPress, AddressOf VGHelper.InfraCustom.G_PretvoriEnterUTab_UltraKeyPress
    End Sub
End Class
