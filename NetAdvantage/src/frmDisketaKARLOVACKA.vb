' Exports the payment rows of one calculation, identified by gm_sIDObracun, to a fixed-width text
' file named TEKUCI.DBF in a folder the user picks, with the A: drive preselected. Generiraj is
' reached through the button or F9; it builds the file path and calls SnimiDisketuKARLOVACKA. That
' function runs the stored procedure S_OD_DISKETE_ZA_BANKE, filtered by the calculation id and
' m_sVBDIBanka, and writes one line per returned row. On success the form closes; an empty result
' or an exception returns False and leaves the form open. The caller must set gm_sIDObracun before
' generation runs.
Imports VGHelper.DBFunkcije
Imports System.Data.SqlClient.SqlCommand
Imports System.Data.SqlTypes
Imports Microsoft.ApplicationBlocks.Data
Imports System.Data.SqlClient
Imports System.Text
Imports System.IO

Public Class frmDisketaKARLOVACKA

  Public gm_sIDObracun As String = ""
  Public gm_sZiro As String = ""

  Dim m_sNazivBankeGenitiv As String = "Karlovačku banku"
  Dim m_sVBDIBanka As String = "2400008"

  ''' <summary>
  ''' F9 does the same as the generate button and Escape the same as the close button.
  ''' </summary>
  Private Sub frmDisketaKARLOVACKA_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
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
      Dim DirDlg As FolderBrowserDialog
      Dim sDatoteka As String = ""
      DirDlg = New FolderBrowserDialog()

      ' Whether or not A:\ exists, the dialog is still shown, so the user can pick any folder.
      ' Answering No only leaves the dialog's default start folder.
      If Not IO.Directory.Exists("A:\") Then
        If MessageBox.Show("Jeste li ubacili disketu u disketni pogon?", "Disketa za banku", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
          DirDlg.SelectedPath = "A:"
        End If
      Else
        DirDlg.SelectedPath = "A:"
      End If

      If DirDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
        ' Ensures exactly one separator before the file name. For example, "C:\Out" becomes
        ' "C:\Out\", while a root such as "A:\" is kept as is.
        sDatoteka = IIf((DirDlg.SelectedPath.Substring(DirDlg.SelectedPath.Length - 1, 1) = "\"), DirDlg.SelectedPath, DirDlg.SelectedPath & "\")
        sDatoteka = sDatoteka & "TEKUCI.DBF"
        If SnimiDisketuKARLOVACKA(sDatoteka) Then
          MessageBox.Show("Disketa za " & m_sNazivBankeGenitiv & " uspješno generirana!" & vbCrLf & vbCrLf & "Izlazna datoteka spremljena kao: " & sDatoteka, "Disketa za banku", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
          Me.Close()
        Else
          MessageBox.Show("Nije uspjelo generiranje datoteke za banku!", "Disketa za banku", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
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
    Close()
  End Sub

  ''' <summary>
  ''' Snima se disketa za banku u odgovarajućem formatu
  ''' </summary>
  ''' <param name="sDatoteka">Datoteka u koju pripada disketa</param>
  ''' <returns>True/False ovisno jeli bio uspjeh/neuspjeh</returns>
  Private Function SnimiDisketuKARLOVACKA(ByVal sDatoteka As String) As Boolean
    Try
      ' The connection is never opened here; SqlDataAdapter.Fill opens a closed connection itself
      ' and closes it again afterwards.
      Dim cnnDB As New SqlClient.SqlConnection(g_sCnnString)
      Dim cmComm As New SqlClient.SqlCommand
      Dim adpAdapter As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(cmComm)
      Dim dtTabela As DataTable
      Dim nExec As Object, i As Integer
      cmComm.Connection = cnnDB
      cmComm.CommandText = "S_OD_DISKETE_ZA_BANKE"
      cmComm.CommandType = CommandType.StoredProcedure
      cmComm.Parameters.Add("@IDOBRACUN", SqlDbType.VarChar).Value = Me.gm_sIDObracun
      cmComm.Parameters.Add("@VBDIBANKE", SqlDbType.VarChar).Value = m_sVBDIBanka

      adpAdapter = New SqlClient.SqlDataAdapter(cmComm)
      dtTabela = New DataTable
      nExec = adpAdapter.Fill(dtTabela)

      ' Fill returns the number of rows added. On zero the form stays open and Exit Function returns
      ' False, so the caller also shows its failure message.
      If nExec = 0 Then
        MessageBox.Show("Ne postoje isplate za " & m_sNazivBankeGenitiv & " u broju obračuna '" & Me.gm_sIDObracun & "'!", "Generiraj", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Exit Function
      End If

      ' Append is False, so an existing TEKUCI.DBF is overwritten. ASCII encoding turns any
      ' non-ASCII character into '?'. Using also closes the file if a row throws.
      Using swWriter As New StreamWriter(sDatoteka, False, Encoding.ASCII)
      For i = 0 To dtTabela.Rows.Count - 1
        ' Each line is the TEKUCI value passed through N20 and BrojVodeceNule with 10, 0, followed
        ' directly by UKUPNOZAISPLATU with 8, 2, then CRLF. There is no separator between the
        ' fields.
        swWriter.Write(BrojVodeceNule(N20(dtTabela.Rows.Item(i).Item("TEKUCI")), 10, 0, False, ""))
        swWriter.Write(BrojVodeceNule(N20(dtTabela.Rows.Item(i).Item("UKUPNOZAISPLATU")), 8, 2, False, "")) 'Neto
        swWriter.Write(vbCrLf)
      Next
      End Using

      Return True
    Catch ex As Exception
      ' After this message the caller also shows its own failure message, because False is
      ' returned.
      MsgBox("Greška: " & ex.Message & " " & ex.Source & " " & ex.StackTrace)
      Return False
    End Try
  End Function

  Private Sub frmDisketaKARLOVACKA_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Dim cnnDB As New SqlClient.SqlConnection(g_sCnnString)
    Dim cmComm As New SqlClient.SqlCommand
    Dim adpAdapter As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(cmComm)
    cmComm.Connection = cnnDB
  End Sub
End Class
