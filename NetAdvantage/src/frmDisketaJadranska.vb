' Writes a salary payment file for one bank to a folder the user picks, preselecting the A: drive.
' Generiraj, run by F9 or the button, builds the path and calls SnimiDisketuJadranska. That
' function reads the payments of calculation gm_sIDObracun for bank code m_sVBDIBanka through a
' stored procedure. It then writes an ASCII header with the company ID and the grand total,
' followed by one line per payment. It reports failure by returning False after showing its own
' message, and on a write error it deletes the partial file.
Imports System.IO
Imports System.Text
Imports System.Data.SqlClient
Imports VGHelper.DBFunkcije

Public Class frmDisketaJadranska

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Public gm_sIDObracun As String = ""
    Public gm_sZiro As String = ""
    Private sZRNBANKE As String = "0"
    Private m_sNazivBankeGenitiv As String = "Jadranska banka d.d."
    ''' <summary>
    ''' The bank code filters both the BANKE lookup and the stored procedure, so the file holds only
    ''' this bank's payments.
    ''' </summary>
    Private m_sVBDIBanka As String = "2411006"

    Private Sub frmDisketaJadranska_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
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
            Dim sDatoteka As String = ""

            Dim dlg As New FolderBrowserDialog
            ' The folder dialog opens in either case; only the preselected A: path depends on the
            ' drive check and the user's answer.
            If Not IO.Directory.Exists("A:\") Then   'Provjera da li se radi o disketnom pogonu 
                If MessageBox.Show("Jeste li ubacili disketu u disketni pogon?", "Disketa za banku", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    dlg.SelectedPath = "A:"
                End If
            Else
                dlg.SelectedPath = "A:"
            End If

            If dlg.ShowDialog = DialogResult.OK Then
                'Da li u nazivu direktorija postoji "\" na kraju
                sDatoteka = IIf(dlg.SelectedPath.Substring(dlg.SelectedPath.Length - 1, 1) = "\", dlg.SelectedPath, dlg.SelectedPath & "\")
                ' The output name is appended after ensuring a trailing backslash, so "A:\" gives
                ' "A:\PLACA.TXT" and "C:\Out" gives "C:\Out\PLACA.TXT".
                sDatoteka &= "PLACA.TXT"

                ' On success the form closes. On False the form stays open and a generic message
                ' follows any specific one already shown.
                If SnimiDisketuJadranska(sDatoteka) Then
                    MessageBox.Show("Disketa za " & m_sNazivBankeGenitiv & " uspješno generirana!" & vbCrLf & vbCrLf & _
                                    "Izlazna datoteka spremljena kao: " & sDatoteka, "Disketa za banku", _
                                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
                Else
                    MessageBox.Show("Nije uspjelo generiranje datoteke za banku!", "Disketa za banku", _
                                    MessageBoxButtons.OK, MessageBoxIcon.Information)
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

    Private Function SnimiDisketuJadranska(ByVal sDatoteka As String) As Boolean
        Try
            ' The connection is never opened explicitly; SqlDataAdapter.Fill opens a closed
            ' connection and closes it again afterwards.
            Dim DBConnection As New SqlConnection(g_sCnnString)
            Dim DBCommand As New SqlCommand
            Dim dbDataAdapter As New SqlDataAdapter(DBCommand)

            DBCommand.Connection = DBConnection
            DBCommand.CommandText = "SELECT ZRNBANKE FROM BANKE WHERE VBDIBANKE = @VBDIBANKE"
            DBCommand.CommandType = CommandType.Text
            DBCommand.Parameters.Add("@VBDIBANKE", SqlDbType.VarChar).Value = m_sVBDIBanka
            dbDataAdapter = New SqlDataAdapter(DBCommand)
            Dim dtBanke As New DataTable
            dbDataAdapter.Fill(dtBanke)
            If dtBanke.Rows.Count > 0 Then
                ' If no row matches, sZRNBANKE keeps its previous value, which starts as "0".
                sZRNBANKE = dtBanke.Rows(0)("zrnbanke")
            End If

            ' The command is reused, so the earlier @VBDIBANKE parameter must be cleared before
            ' the procedure's parameters are added.
            DBCommand.Parameters.Clear()
            DBCommand.CommandText = "S_OD_DISKETE_ZA_BANKE"
            DBCommand.CommandType = CommandType.StoredProcedure
            DBCommand.Parameters.Add("@IDOBRACUN", SqlDbType.VarChar).Value = gm_sIDObracun
            DBCommand.Parameters.Add("@VBDIBANKE", SqlDbType.VarChar).Value = m_sVBDIBanka

            dbDataAdapter = New SqlDataAdapter(DBCommand)
            Dim dt As New DataTable
            Dim iRetCode = dbDataAdapter.Fill(dt)

            ' Fill returns the number of rows loaded. With no payments the form stays open and the
            ' function returns False, so the caller also shows its failure message.
            If iRetCode = 0 Then
                MessageBox.Show("Ne postoje isplate za " & m_sNazivBankeGenitiv & " u broju obračuna '" & gm_sIDObracun & "'!", "Generiraj", _
                                Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                ' Exit Function returns the Boolean default, False.
                Exit Function
            End If

            ' An empty filter makes Compute sum UKUPNOZAISPLATU over every loaded row; that sum is
            ' the header total.
            Dim dBlagajna As Decimal = N20(dt.Compute("Sum(UKUPNOZAISPLATU)", ""))

            ' The ID is checked before the StreamWriter is created, so a bad ID leaves no file
            ' behind.
            If utxtSifraPoduzeca.Text.Length <> 7 Then
                MessageBox.Show("Šifra poduzeća mora imati 7 znakova!", "Generiraj", _
                                Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                Return False
            End If

            Dim sw As StreamWriter
            ' Append is False, so an existing PLACA.TXT is overwritten. With ASCII encoding, any
            ' non-ASCII character is written as '?'.
            sw = New StreamWriter(sDatoteka, False, Encoding.ASCII)
            Try

            'Header
            sw.Write("00   ")    'Vrsta naloga
            ' The company ID is written exactly as typed and is not padded. MaxLength 7 caps its
            ' length but does not fill it, so any other length is refused before the file is opened.
            sw.Write(utxtSifraPoduzeca.Text)    'MB
            ' The total is written with width 13 and 2 decimals.
            sw.Write(BrojVodeceNule(N20(dBlagajna), 13, 2, False, ""))
            sw.Write(Space(10))
            sw.Write(vbCrLf)

            'Detalji
            For iz As Integer = 0 To dt.Rows.Count - 1
                ' Each detail line is "11", then TEKUCI with width 10 and no decimals, then the
                ' amount with width 13 and 2 decimals, then 10 spaces.
                sw.Write("11")    'Vrsta naloga  -> Prema broju računa se vrši isplata                                           
                sw.Write(BrojVodeceNule(N20(dt.Rows(iz)("TEKUCI")), 10, 0, False, ""))
                sw.Write(BrojVodeceNule(N20(dt.Rows(iz)("UKUPNOZAISPLATU")), 13, 2, False, ""))
                sw.Write(Space(10))
                sw.Write(vbCrLf)
            Next iz

            sw.Close()
            Catch
                ' Closing is wrapped in its own Try so that a failure there cannot replace the
                ' original exception.
                Try
                    sw.Close()
                Catch
                End Try
                ' The partially written file is deleted so that no incomplete file is left for the
                ' bank.
                File.Delete(sDatoteka)
                ' Rethrowing sends the original error to the outer Catch, which shows it and
                ' returns False.
                Throw
            End Try

            Return True
        Catch ex As Exception
            MsgBox("Greška: " & ex.Message & " " & ex.Source & " " & ex.StackTrace)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' The same BANKE lookup runs when the form opens, so sZRNBANKE is filled even before
    ''' generating.
    ''' </summary>
    Private Sub frmDisketaJadranska_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim DBConnection As New SqlConnection(g_sCnnString)
        Dim DBCommand As New SqlCommand
        Dim dbDataAdapter As New SqlDataAdapter(DBCommand)

        DBCommand.Connection = DBConnection
        DBCommand.CommandText = "SELECT ZRNBANKE FROM BANKE WHERE VBDIBANKE = @VBDIBANKE"
        DBCommand.CommandType = CommandType.Text
        DBCommand.Parameters.Add("@VBDIBANKE", SqlDbType.VarChar).Value = m_sVBDIBanka
        dbDataAdapter = New SqlDataAdapter(DBCommand)
        Dim dtBanke As New DataTable
        dbDataAdapter.Fill(dtBanke)

        If dtBanke.Rows.Count > 0 Then
            sZRNBANKE = dtBanke.Rows(0)("zrnbanke")
        End If

    End Sub
End Class
