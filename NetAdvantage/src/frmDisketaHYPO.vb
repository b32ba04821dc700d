' Writes a fixed-width payment file for the bank to a folder the user picks. Escape closes the
' form, and F9 or the button generates the file. Generiraj asks for the folder, with drive A:
' suggested, then passes it by reference to SnimiDisketuHYPO. That function reads the name and
' MBKORISNIK of KORISNIK row 1, gets the payment rows for gm_sIDObracun and m_sVBDIBanka from a
' stored procedure, and writes one header line plus one line per row. The payment date control
' sets both the file name and the header title.
Imports Microsoft.VisualBasic
Imports System.Windows.Forms
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.IO
Imports System.Data
Imports System.Data.SqlClient
Imports Microsoft.ApplicationBlocks.Data
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports VGHelper

Public Class frmDisketaHYPO

    Public gm_sIDObracun As String = ""
    Public gm_sZiro As String = ""
    Private m_sNazivBankeGenitiv As String = "HYPO-Alpe-Adria-Bank"
    Private m_sVBDIBanka As String = "2500009"

    Private Sub frmDisketaHYPO_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Zatvori()
            Case Keys.F9
                Generiraj()
        End Select
    End Sub

#Region "Generiraj"

    Private Sub btnGeneriraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGeneriraj.Click
        Generiraj()
    End Sub

    Private Sub Generiraj()

        Try
            Dim sDatoteka As String = ""
            Dim oFolderBrowser As New FolderBrowserDialog

            'Kontrola dostupnosti A: diska:
            If (Not System.IO.Directory.Exists("A:\")) Then
                ' If the user answers No, SelectedPath stays unset and the dialog opens at its
                ' default location.
                If MessageBox.Show("Jeste li ubacili disketu u disketni pogon?", "Disketa za banku", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    oFolderBrowser.SelectedPath = "A:"
                End If
            Else
                oFolderBrowser.SelectedPath = "A:"
            End If

            If oFolderBrowser.ShowDialog() = DialogResult.OK Then
                ' Adds a trailing backslash only when missing, e.g. "A:" becomes "A:\" and "A:\"
                ' is kept, so the file name can be appended directly.
                sDatoteka = IIf(oFolderBrowser.SelectedPath.Substring(oFolderBrowser.SelectedPath.Length - 1, 1) = "\", oFolderBrowser.SelectedPath, oFolderBrowser.SelectedPath & "\")
            Else
                Exit Sub
            End If

            ' The folder is passed ByRef with bSamoDirektorij True, so on return sDatoteka holds
            ' the full file path shown in the success message.
            If SnimiDisketuHYPO(sDatoteka, True) Then
                MessageBox.Show("Disketa za " + m_sNazivBankeGenitiv + " uspješno generirana!" & vbCrLf & vbCrLf & "Izlazna datoteka spremljena kao: " & sDatoteka, "Disketa za banku", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            Else
                MessageBox.Show("Nije uspjelo generiranje datoteke za banku!", "Disketa za banku", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            MsgBox("Greška: " & ex.Message)
        End Try

    End Sub

#End Region

#Region "Zatvori"

    Private Sub btnZatvori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZatvori.Click
        Zatvori()
    End Sub

    Private Sub Zatvori()
        Me.Close()
    End Sub

#End Region

    Private Function SnimiDisketuHYPO(ByRef sDatoteka As String, Optional ByVal bSamoDirektorij As Boolean = False) As Boolean

        Try
            Dim s_sNazivKlijenta As String = ""
            Dim s_sMbrkorisn As String = ""
            Dim cmn1 As New SqlClient.SqlCommand
            Dim cnn1 As New SqlClient.SqlConnection(g_sCnnString)
            Dim dad1 As New SqlClient.SqlDataAdapter(cmn1)
            cmn1.Connection = cnn1
            'nadji naziv i MB korisnika
            cmn1.CommandText = "SELECT KORISNIK.KORISNIK1NAZIV, KORISNIK.MBKORISNIK FROM KORISNIK WHERE IDKORISNIK = 1"
            cmn1.CommandType = CommandType.Text
            dad1 = New SqlDataAdapter(cmn1)
            Dim rstData1 As New DataTable
            dad1.Fill(rstData1)
            If rstData1.Rows.Count > 0 Then
                s_sNazivKlijenta = rstData1.Rows(0).Item("KORISNIK1NAZIV")
                s_sMbrkorisn = rstData1.Rows(0).Item("MBKORISNIK")
            End If

            ' Reuses the same command and connection; the first query added no parameters, so only
            ' these two are sent to the procedure.
            cmn1.CommandText = "S_OD_DISKETE_ZA_BANKE"
            cmn1.CommandType = CommandType.StoredProcedure
            cmn1.Parameters.Add("@IDOBRACUN", SqlDbType.VarChar).Value = gm_sIDObracun
            cmn1.Parameters.Add("@VBDIBANKE", SqlDbType.VarChar).Value = m_sVBDIBanka

            dad1 = New SqlClient.SqlDataAdapter(cmn1)
            Dim rstIsplateZaBanku As New DataTable
            Dim iRezultat = dad1.Fill(rstIsplateZaBanku)

            ' Fill returns the number of rows loaded; on zero, Exit Function leaves the default
            ' False, so Generiraj also shows its failure message after this one.
            If iRezultat = 0 Then
                MessageBox.Show("Ne postoje isplate za " + m_sNazivBankeGenitiv + " u broju obračuna '" + gm_sIDObracun + "'!", "Generiraj", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Function
            End If

            Dim n20 As Decimal
            n20 = DBFunkcije.N20(rstIsplateZaBanku.Compute("Sum(UKUPNOZAISPLATU)", ""))

            ' Izgradnja naziva izlazne datoteke na temelju ulaznog parametra
            If bSamoDirektorij Then
                ' Dodaje se ime izlazne datoteke na temelju ulaznog parametra = Direktorija
                sDatoteka = sDatoteka & "P"

                sDatoteka = sDatoteka & DBFunkcije.BrojVodeceNule(s_sMbrkorisn, 8, 0, False, "")
                ' File name is the folder, "P", the 8-character MBKORISNIK and the date with
                ' ".dat". An entered date is written as yyMMdd, an empty one as today in yyMMdd.
                sDatoteka = sDatoteka + (IIf(udteDatumUplate.Text.Trim = "", DateTime.Now.ToString("yyMMdd"), CDate(udteDatumUplate.Value).ToString("yyMMdd")) & ".dat")
            End If


            'Titl1: naziv firme
            If udteDatumUplate.Text.Trim <> "" Then
                ' Cutting the name to 31 characters leaves room for the 9-character " (yyMMdd)"
                ' suffix, so 31 + 9 = 40 fits the header field.
                If s_sNazivKlijenta.Length > 31 Then
                    s_sNazivKlijenta = s_sNazivKlijenta.Substring(0, 31)
                End If
                ' Inside this branch the date text is not empty, so the entered date as yyMMdd is
                ' what gets appended.
                s_sNazivKlijenta = s_sNazivKlijenta & IIf(udteDatumUplate.Text.Trim = "", " (" & DateTime.Now.ToString("ddMMyy") & ")", " (" & CDate(udteDatumUplate.Value).ToString("yyMMdd") & ")")
            End If

            ' Append is False, so an existing file with the same name is overwritten; text is
            ' written in code page 852.
            Using h As IO.StreamWriter = New IO.StreamWriter(sDatoteka, False, System.Text.Encoding.GetEncoding(852))

            '10                        naslov            naziv firme  (40)
            h.Write("10")
            ' PadRight only pads, so with an empty date the name is not shortened and a name over
            ' 40 characters makes the header line longer.
            h.Write(s_sNazivKlijenta.PadRight(40))
            h.Write(vbCrLf)

            ' One "20" line is written per procedure row, in the order the rows came back.
            For i As Integer = 0 To rstIsplateZaBanku.Rows.Count - 1

                h.Write("20") 'naziv zapisa   
                h.Write("15")
                h.Write(DBFunkcije.BrojVodeceNule(DBFunkcije.N20(rstIsplateZaBanku.Rows(i).Item("TEKUCI")), 10, 0, False, ""))
                ' The widths passed to the helpers on this line, together with the other fields,
                ' add up to 2+2+10+11+3+6 = 34 characters before the CRLF.
                h.Write(DBFunkcije.BrojVodecePraznine(DBFunkcije.N20(rstIsplateZaBanku.Rows(i).Item("UKUPNOZAISPLATU")), 11, 2, True, "."))
                h.Write(New String(" "c, 3))
                h.Write(New String(" "c, 6))
                h.Write(vbCrLf)
            Next

            h.Close()
            End Using

            Return True

        Catch ex As Exception
            ' Any failure, including one while writing the file, returns False so the caller
            ' reports that generation failed.
            MsgBox("Greška: " & ex.Message & " " & ex.Source & " " & ex.StackTrace)
            Return False
        End Try

    End Function

    Private Sub frmDisketaHYPO_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Defaulting to today means the file name and header use today's date unless the user
        ' changes or clears it.
        udteDatumUplate.Value = DateTime.Today
        udteDatumUplate.Focus()
        udteDatumUplate.Select()
        udteDatumUplate.SelectAll()

        'popravak za spustanje nakon textboxa i comboboxa
        'defaultna eventhandling rutina za win formu
        AddHandler udteDatumUplate.KeyPress, AddressOf VGHelper.InfraCustom.G_PretvoriEnterUTab_UltraKeyPress

    End Sub

End Class
