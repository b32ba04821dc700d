Imports VGHelper.DBFunkcije
Imports System.Data.SqlClient
Imports System.Text
Imports System.IO

''' <summary>
''' Bank file of a payroll run's payouts for the bank chosen in frmDisketaOdaberiBanku, in the shape
''' of frmDisketaKARLOVACKA: the payouts of S_OD_DISKETE_ZA_BANKE for the bank's VBDI, one record per
''' employee (current account in 10 places, amount in 13 places with two implied decimals), written
''' to PLACA.TXT in a chosen folder. frmDisketaERSTE, frmDisketaRAIF and frmDisketaSPLITSKA only set
''' the bank.
''' </summary>
Public Class frmDisketaTekuciRacuni
    Inherits System.Windows.Forms.Form

    Public gm_sIDObracun As String = ""
    Public gm_sZiro As String = ""

    Protected m_sNazivBankeGenitiv As String = ""
    Protected m_sVBDIBanka As String = ""

    Friend WithEvents btnGeneriraj As System.Windows.Forms.Button
    Friend WithEvents btnZatvori As System.Windows.Forms.Button

    Public Sub New()
        MyBase.New()
        Me.btnGeneriraj = New System.Windows.Forms.Button
        Me.btnZatvori = New System.Windows.Forms.Button
        Me.btnGeneriraj.Text = "F9 - &Generiraj"
        Me.btnGeneriraj.SetBounds(12, 12, 120, 28)
        Me.btnZatvori.Text = "Esc - &Zatvori"
        Me.btnZatvori.SetBounds(244, 12, 120, 28)
        Me.Controls.Add(Me.btnGeneriraj)
        Me.Controls.Add(Me.btnZatvori)
        Me.ClientSize = New System.Drawing.Size(376, 52)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        ' With KeyPreview on, F9 and Esc reach the form's KeyDown handler even while a button has
        ' focus.
        Me.KeyPreview = True
        Me.StartPosition = FormStartPosition.CenterScreen
    End Sub

    ''' <summary>
    ''' F9 and the Generiraj button take the same path, and Esc and the Zatvori button both just
    ''' close the form.
    ''' </summary>
    Private Sub frmDisketa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F9
                Generiraj()
            Case Keys.Escape
                Close()
        End Select
    End Sub

    Private Sub btnGeneriraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGeneriraj.Click
        Generiraj()
    End Sub

    Private Sub btnZatvori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZatvori.Click
        Close()
    End Sub

    Private Sub Generiraj()
        Try
            Dim DirDlg As New FolderBrowserDialog()
            If DirDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Path.Combine adds a separator only when one is missing, so "C:\Out" gives
                ' "C:\Out\PLACA.TXT" and "A:\" gives "A:\PLACA.TXT". Cancelling the dialog skips
                ' everything and leaves the form open.
                Dim sDatoteka As String = Path.Combine(DirDlg.SelectedPath, "PLACA.TXT")
                If SnimiDisketu(sDatoteka) Then
                    MessageBox.Show("Disketa za " & m_sNazivBankeGenitiv & " uspješno generirana!" & vbCrLf & vbCrLf & "Izlazna datoteka spremljena kao: " & sDatoteka, "Disketa za banku", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
                Else
                    ' Also reached after SnimiDisketu has warned that there are no payouts, so the
                    ' user then sees two messages and the form stays open.
                    MessageBox.Show("Nije uspjelo generiranje datoteke za banku!", "Disketa za banku", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            MsgBox("Greška: " & ex.Message)
        End Try
    End Sub

    Private Function SnimiDisketu(ByVal sDatoteka As String) As Boolean
        Dim cmComm As New SqlClient.SqlCommand("S_OD_DISKETE_ZA_BANKE", New SqlClient.SqlConnection(g_sCnnString))
        cmComm.CommandType = CommandType.StoredProcedure
        cmComm.Parameters.Add("@IDOBRACUN", SqlDbType.VarChar).Value = Me.gm_sIDObracun
        cmComm.Parameters.Add("@VBDIBANKE", SqlDbType.VarChar).Value = m_sVBDIBanka
        Dim dtTabela As New DataTable
        ' Fill opens and closes the connection itself and returns the number of rows added. Zero
        ' returns before the StreamWriter is created, so an existing PLACA.TXT is left as it was.
        If New SqlClient.SqlDataAdapter(cmComm).Fill(dtTabela) = 0 Then
            MessageBox.Show("Ne postoje isplate za " & m_sNazivBankeGenitiv & " u broju obračuna '" & Me.gm_sIDObracun & "'!", "Generiraj", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        ' False overwrites any earlier file instead of appending to it. ASCII encoding turns any
        ' non-ASCII character into '?'.
        Using swWriter As New StreamWriter(sDatoteka, False, Encoding.ASCII)
            For Each red As DataRow In dtTabela.Rows
                ' The fields have no separator between them, so each line is the account field,
                ' then the amount field, then CRLF, and the file is read by position.
                swWriter.Write(BrojVodeceNule(N20(red("TEKUCI")), 10, 0, False, ""))
                swWriter.Write(BrojVodeceNule(N20(red("UKUPNOZAISPLATU")), 13, 2, False, ""))
                swWriter.Write(vbCrLf)
            Next
        End Using
        Return True
    End Function

End Class

''' <summary>
''' Each bank subclass differs from the others only in its genitive name, its bank code and its
''' window title.
''' </summary>
Public Class frmDisketaERSTE
    Inherits frmDisketaTekuciRacuni

    Public Sub New()
        MyBase.New()
        m_sNazivBankeGenitiv = "Erste banku"
        m_sVBDIBanka = "2402006"
        Me.Text = "Disketa za banku - Erste banka"
    End Sub
End Class

Public Class frmDisketaRAIF
    Inherits frmDisketaTekuciRacuni

    Public Sub New()
        MyBase.New()
        m_sNazivBankeGenitiv = "Raiffeisen banku"
        m_sVBDIBanka = "2484008"
        Me.Text = "Disketa za banku - Raiffeisen banka"
    End Sub
End Class

Public Class frmDisketaSPLITSKA
    Inherits frmDisketaTekuciRacuni

    Public Sub New()
        MyBase.New()
        m_sNazivBankeGenitiv = "Splitsku banku"
        m_sVBDIBanka = "2330003"
        Me.Text = "Disketa za banku - Splitska banka"
    End Sub
End Class
