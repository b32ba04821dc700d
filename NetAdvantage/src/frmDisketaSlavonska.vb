' Builds a fixed-width ASCII payment file for one bank from a stored-procedure result. F9 or the
' generate button opens a folder picker that may be preset to the A: drive, and the file name is
' built from the branch number. Generiraj then calls SnimiDisketuSlavonska, which queries the
' payments for gm_sIDObracun and the fixed bank code and writes one line per returned row. The
' caller must set gm_sIDObracun before generating, and the form closes itself only after a
' successful write.
Imports VGHelper.DBFunkcije

Imports Microsoft.ApplicationBlocks.Data
Imports System.Data.SqlClient

Imports System.IO
Imports VGHelper.InfraCustom

Public Class frmDisketaSlavonska

    Public gm_sIDObracun As String = ""
    Public gm_sZiro As String = ""

    ''' <summary>
    ''' Bank name inserted into the success and no-payments messages.
    ''' </summary>
    Private m_sNazivBankeGenitiv As String = "Slavonsku banku"

    Private m_sVBDIBanka As String = "2393000"

    Private Sub frmDisketaSlavonska_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F9
                Generiraj()
            Case Keys.Escape : Zatvori()
        End Select
    End Sub

    Private Sub btnGeneriraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGeneriraj.Click
        Generiraj()
    End Sub

    Private Sub Generiraj()
        Try
            Dim sDatoteka As String = ""
            Dim oFolderDijalog As New FolderBrowserDialog

            ' When A:\ does not exist, the picker is preset to A: only if the user answers Yes;
            ' otherwise it opens at its default location.
            If Directory.Exists("A:\") = False Then
                If MessageBox.Show("Jeste li ubacili disketu u disketni pogon?", "Disketa za banku", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    oFolderDijalog.SelectedPath = "A:"
                End If
            Else
                oFolderDijalog.SelectedPath = "A:"
            End If

            If oFolderDijalog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Adds a trailing backslash only when missing, so "C:\Out" becomes "C:\Out\" while
                ' "A:\" is kept as is.
                sDatoteka = IIf(oFolderDijalog.SelectedPath.Substring(oFolderDijalog.SelectedPath.Length - 1, 1) = "\", oFolderDijalog.SelectedPath, oFolderDijalog.SelectedPath & "\")
                ' The file name is the branch field passed through BrojVodeceNule with width 8,
                ' plus ".TXT".
                sDatoteka = sDatoteka & BrojVodeceNule(utxtInterniBrojPoslovnice.Text, 8, 0, False, "") & ".TXT"

                ' On False the form stays open so the user can change inputs and try again.
                If SnimiDisketuSlavonska(sDatoteka) = True Then
                    MessageBox.Show("Disketa za " & m_sNazivBankeGenitiv & " uspješno generirana!" & ControlChars.NewLine & ControlChars.NewLine & "Izlazna datoteka spremljena kao: " & sDatoteka, "Disketa za banku", MessageBoxButtons.OK, MessageBoxIcon.Information)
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
    ''' Returns True only after every row is written. With no rows it warns and returns the default
    ''' False without creating a file, and any exception is shown and also yields False.
    ''' </summary>
    Private Function SnimiDisketuSlavonska(ByVal sDatoteka As String) As Boolean
        Try
            Dim sObvW4, sIDBanka, sVBDIBanka As String

            Dim sRacunIsplati As String

            sVBDIBanka = utxtInterniBrojPoslovnice.Value

            sObvW4 = "0"
            sIDBanka = "0"
            sRacunIsplati = "0"

            Dim cnnAdoKonekcija As New SqlConnection(g_sCnnString)
            Dim cmdCommand As New SqlCommand
            Dim daAdapter As New SqlDataAdapter(cmdCommand)
            cmdCommand.Connection = cnnAdoKonekcija
            cmdCommand.CommandText = "S_OD_DISKETE_ZA_BANKE"
            cmdCommand.CommandType = CommandType.StoredProcedure
            cmdCommand.Parameters.Add("@IDOBRACUN", SqlDbType.VarChar).Value = gm_sIDObracun
            cmdCommand.Parameters.Add("@VBDIBANKE", SqlDbType.VarChar).Value = m_sVBDIBanka

            daAdapter = New SqlDataAdapter(cmdCommand)
            Dim dtResults As New DataTable
            Dim nRows As Object
            ' Fill opens and closes the connection itself and returns the number of rows loaded.
            nRows = daAdapter.Fill(dtResults)

            If nRows = 0 Then
                MessageBox.Show("Ne postoje isplate za " & m_sNazivBankeGenitiv & " u broju obračuna '" & gm_sIDObracun & "'!", "Generiraj", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else

                ' Overwrites any existing file; ASCII encoding turns characters outside ASCII,
                ' such as accented letters in names, into "?".
                Using oStreamWriter As StreamWriter = New StreamWriter(sDatoteka, False, System.Text.Encoding.ASCII)

                Dim sImePrezime As String

                Dim nRedniBroj As Integer

                For nRedniBroj = 0 To dtResults.Rows.Count - 1

                    ' Record layout: account (width 10), space, name (25), space, amount (width 9,
                    ' 2 decimals), 12 spaces, personal id (13), 3 spaces, branch (8), 12 spaces,
                    ' then the date field.
                    oStreamWriter.Write(BrojVodeceNule(N20(dtResults.Rows(nRedniBroj)("TEKUCI")), 10, 0, False, ""))
                    oStreamWriter.Write(" ")

                    sImePrezime = dtResults.Rows(nRedniBroj)("PREZIME") & " " & dtResults.Rows(nRedniBroj)("IME")
                    ' Forces the name to exactly 25 characters: an 11-character name gets 14
                    ' trailing spaces, and a 30-character one loses its last 5.
                    If sImePrezime.Length >= 25 Then
                        sImePrezime = sImePrezime.Substring(0, 25)
                    Else
                        sImePrezime = sImePrezime.PadRight(25)
                    End If

                    oStreamWriter.Write(sImePrezime)
                    oStreamWriter.Write(" ")
                    oStreamWriter.Write(BrojVodeceNule(N20(dtResults.Rows(nRedniBroj)("UKUPNOZAISPLATU")), 9, 2, False, ""))

                    oStreamWriter.Write(Space(12))
                    oStreamWriter.Write(BrojVodeceNule(N20(dtResults.Rows(nRedniBroj)("JMBG")), 13, 0, False, ""))
                    oStreamWriter.Write(Space(3))

                    oStreamWriter.Write(BrojVodeceNule(utxtInterniBrojPoslovnice.Text, 8, 0, False, ""))
                    oStreamWriter.Write(Space(12))
                    ' An empty date writes six spaces; otherwise it writes four digits, the month
                    ' followed by the two-digit year.
                    oStreamWriter.Write(IIf(udteDatumUplate.Text.Trim() = "", "      ", CDate(udteDatumUplate.Value).ToString("MMyy")))

                    ' Each record ends with CR LF.
                    oStreamWriter.Write(ControlChars.NewLine)
                Next
                End Using

                SnimiDisketuSlavonska = True
            End If

        Catch ex As Exception
            MsgBox("Greška: " & ex.Message & " " & ex.Source & " " & ex.StackTrace)
            SnimiDisketuSlavonska = False
        End Try

    End Function

    ''' <summary>
    ''' Sets defaults of today's date and branch "0" and places the cursor in the date field. The
    ''' shared key-press handler is attached here, once per load.
    ''' </summary>
    Private Sub frmDisketaSlavonska_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        udteDatumUplate.Value = Date.Today
        utxtInterniBrojPoslovnice.Value = "0"
        udteDatumUplate.Focus()
        udteDatumUplate.Select()
        udteDatumUplate.SelectAll()

        AddHandler udteDatumUplate.KeyPress, AddressOf G_PretvoriEnterUTab_UltraKeyPress
        AddHandler utxtInterniBrojPoslovnice.KeyPress, AddressOf G_PretvoriEnterUTab_UltraKeyPress
    End Sub

End Class
