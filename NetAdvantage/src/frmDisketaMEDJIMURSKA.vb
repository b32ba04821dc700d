' Lets the user write a bank payroll payout file, PLACA.TXT, into a chosen folder that defaults to
' drive A:. F9 or the Generiraj button picks the folder and builds the path, then calls
' SnimiDisketuMEDJIMURSKA. That function checks that the application user's bank code matches
' m_sVBDIBanka and reads the bank's payment description. It then loads the payouts for
' gm_sIDObracun and writes one asterisk-separated line per payout. The caller must set
' gm_sIDObracun before the form is shown, and the two date editors on the form supply the booking
' and value dates.
Imports System.IO
Imports System.Data.SqlClient
Imports Microsoft.ApplicationBlocks.Data

Public Class frmDisketaMEDJIMURSKA

    ''' <summary>
    ''' Public so the caller can set them before showing the form; gm_sIDObracun is sent to the
    ''' stored procedure and appended to the payment description.
    ''' </summary>
    Public gm_sIDObracun As String = "", gm_sZiro As String = ""
    ''' <summary>
    ''' m_sVBDIBanka selects both the bank row and the payouts, and holds the same value as the
    ''' literal that the user's bank code is compared with.
    ''' </summary>
    Private m_sNazivBankeGenitiv As String = "Međimursku banku", m_sVBDIBanka As String = "2392007"

#Region "Ostale f-je"

    Private Sub frmDisketaMEDJIMURSKA_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.F9
                Generiraj()
            Case Keys.Escape
                Zatvori()
        End Select
    End Sub

#End Region

#Region "Button: Generiraj"

    Private Sub btnGeneriraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGeneriraj.Click
        Generiraj()
    End Sub

    ''' <summary>
    ''' Shows the folder dialog, builds the output path and reports the outcome; the form closes
    ''' only when the file was written, so on failure the user can retry.
    ''' </summary>
    Private Sub Generiraj()
        Dim sDatoteka As String = ""

        Try
            Dim objFolderDlg As New FolderBrowserDialog

            ' If A:\ is missing the dialog is preset to A: only when the user answers Yes; the
            ' dialog is shown in every case.
            If Not Directory.Exists("A:\") Then
                If MessageBox.Show("Jeste li ubacili disketu u disketni pogon?", "Disketa za banku", _
                               MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    objFolderDlg.SelectedPath = "A:"
                End If
            Else
                objFolderDlg.SelectedPath = "A:"
            End If

            If objFolderDlg.ShowDialog() = DialogResult.OK Then
                ' A backslash is added only when missing, so "A:" gives "A:\PLACA.TXT" and
                ' "C:\Out\" gives "C:\Out\PLACA.TXT".
                sDatoteka = IIf(objFolderDlg.SelectedPath.Substring(objFolderDlg.SelectedPath.Length - 1, 1) = "\", _
                                objFolderDlg.SelectedPath, objFolderDlg.SelectedPath & "\") & "PLACA.TXT"

                If SnimiDisketuMEDJIMURSKA(sDatoteka) Then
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
            Exit Sub
        End Try
    End Sub

#End Region

#Region "Button: Zatvori"

    Private Sub btnZatvori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZatvori.Click
        Zatvori()
    End Sub

    Private Sub Zatvori()
        Me.Close()
    End Sub

#End Region

#Region "Snimanje podataka"

    ''' <summary>
    ''' Returns True only after every payout line has been written; on each False path it has
    ''' already shown its own message, and Generiraj then shows the general failure message as well.
    ''' </summary>
    Private Function SnimiDisketuMEDJIMURSKA(ByVal sDatoteka As String) As Boolean
        Try

            Dim sTekuciJPJ As String, sMBOJPJ As String, sOpisPlacanjaBanke As String
            sTekuciJPJ = ""
            sMBOJPJ = ""
            sOpisPlacanjaBanke = ""

            ' Informacije o obveznicima uplate
            Dim oConnection As New SqlClient.SqlConnection(g_sCnnString)
            Dim oCommand As New SqlClient.SqlCommand
            Dim oDataAdapter As New SqlClient.SqlDataAdapter(oCommand)

            oCommand.Connection = oConnection
            ' Reads the application user row with IDKORISNIK = 1; if there is no such row, both
            ' values stay empty and the bank-code check below rejects it.
            oCommand.CommandText = "SELECT KORISNIK.KORISNIK1VBDI, KORISNIK.KORISNIK1ZIRO " & _
                                   "FROM KORISNIK WHERE IDKORISNIK = 1"
            oCommand.CommandType = CommandType.Text

            oDataAdapter = New SqlClient.SqlDataAdapter(oCommand)

            Dim oDataTable As DataTable = New DataTable
            oDataAdapter.Fill(oDataTable)
            If oDataTable.Rows.Count > 0 Then
                sTekuciJPJ = oDataTable.Rows(0).Item("KORISNIK1VBDI")
                sMBOJPJ = oDataTable.Rows(0).Item("KORISNIK1ZIRO")
            End If

            ' Before returning False this also closes the form, so the user cannot go on with
            ' another bank's account.
            If sTekuciJPJ <> "2392007" Then
                MessageBox.Show("Nemate žiro račun u Međimurskoj banci definiran u 'Korisnik aplikacije' - nije moguće koristiti mogućnost kreiranja datoteke za plaću!", "Generiraj", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Me.Close()
                Return False
            End If

            oCommand.CommandText = "SELECT OPISPLACANJABANKE FROM BANKE WHERE VBDIBANKE = @VBDI"
            ' This parameter stays on the shared command until the Clear call further down.
            oCommand.Parameters.Add("@VBDI", SqlDbType.VarChar).Value = m_sVBDIBanka
            oCommand.CommandType = CommandType.Text

            oDataAdapter = New SqlClient.SqlDataAdapter(oCommand)

            oDataTable = New DataTable
            oDataAdapter.Fill(oDataTable)
            If oDataTable.Rows.Count > 0 Then
                ' The stored text is right-trimmed and joined to the payroll number with one
                ' space, e.g. "PLACA   " and "15" give "PLACA 15"; with no bank row the
                ' description field is written empty.
                sOpisPlacanjaBanke = CStr(oDataTable.Rows(0).Item("OPISPLACANJABANKE")).TrimEnd & " " & gm_sIDObracun
            End If

            If sTekuciJPJ <> "2392007" Then
                MessageBox.Show("Nemate žiro račun u Međimurskoj banci definiran u 'Korisnik aplikacije' - nije moguće koristiti mogućnost kreiranja datoteke za plaću!", "Generiraj", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Me.Close()
                Return False
            End If

            ' Without Clear, the leftover @VBDI parameter would also be sent to the stored
            ' procedure.
            oCommand.Parameters.Clear()
            oCommand.CommandText = "S_OD_DISKETE_ZA_BANKE"
            oCommand.CommandType = CommandType.StoredProcedure
            oCommand.Parameters.Add("@IDOBRACUN", SqlDbType.VarChar).Value = gm_sIDObracun
            oCommand.Parameters.Add("@VBDIBANKE", SqlDbType.VarChar).Value = m_sVBDIBanka

            oDataAdapter = New SqlClient.SqlDataAdapter(oCommand)

            Dim oDataTable1 As New DataTable
            ' Fill returns the number of rows added. Zero means the payroll run has no payouts at
            ' this bank, and no file is created.
            Dim g As Object = oDataAdapter.Fill(oDataTable1)

            ' g holds the row count boxed as Object, and the comparison with 0 is made through
            ' late binding.
            If g = 0 Then
                MessageBox.Show("Ne postoje isplate za " & m_sNazivBankeGenitiv & " u broju obračuna '" & gm_sIDObracun & "'!", "Generiraj", _
                        MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            ' False overwrites any existing file; with ASCII encoding, characters outside ASCII
            ' such as š are written as '?'.
            Using objKartice As New StreamWriter(sDatoteka, False, System.Text.Encoding.ASCII)

            ' Each payout row becomes 13 fields, each ended by '*', and then CRLF; the twelfth
            ' field is always empty.
            For i As Integer = 0 To oDataTable1.Rows.Count - 1
                objKartice.Write("330*")
                objKartice.Write("11*")
                ' Payee account from the TEKUCI column, passed through the helper formatting with
                ' arguments 10 and 0.
                objKartice.Write(VGHelper.DBFunkcije.BrojVodeceNule(VGHelper.DBFunkcije.N20(oDataTable1.Rows(i).Item("TEKUCI")), 10, 0, False, "") & "*")
                ' A date editor whose text is blank gives an empty field; otherwise the date is
                ' written day.month.year with a trailing dot.
                objKartice.Write(IIf(udteDatumKnjizenja.Text.Trim = "", "", CDate(udteDatumKnjizenja.Value).ToString("dd.MM.yyyy.")) & "*")
                objKartice.Write(IIf(udteDatumValute.Text.Trim = "", "", CDate(udteDatumValute.Value).ToString("dd.MM.yyyy.")) & "*")
                ' Payout amount from UKUPNOZAISPLATU, formatted by the same helper with arguments
                ' 0, 2, True and ".".
                objKartice.Write(VGHelper.DBFunkcije.BrojVodeceNule(VGHelper.DBFunkcije.N20(oDataTable1.Rows(i).Item("UKUPNOZAISPLATU")), 0, 2, True, ".") & "*")
                objKartice.Write("SPISAK*")
                objKartice.Write("8071*")
                objKartice.Write("170*")
                objKartice.Write("000*")
                ' The user's own account from KORISNIK1ZIRO, identical on every line.
                objKartice.Write(VGHelper.DBFunkcije.BrojVodeceNule(sMBOJPJ, 10, 0, False, "") & "*")
                objKartice.Write("*")
                objKartice.Write(sOpisPlacanjaBanke & "*")
                objKartice.Write(vbCrLf)
            Next

            End Using

            ' The Using block has already closed the file at this point, so the data is on disk
            ' when True is returned.
            Return True
        Catch ex As Exception
            ' Shows the message, source and stack trace of any error, including file-write errors,
            ' and returns False.
            MsgBox("Greška: " + ex.Message + " " + ex.Source + " " + ex.StackTrace)
            Return False
        End Try
    End Function

#End Region

#Region "Load"

    Private Sub frmDisketaMEDJIMURSKA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both dates start as today, so the file gets dates unless the user clears an editor.
        udteDatumKnjizenja.Value = Date.Today
        udteDatumValute.Value = Date.Today

        Me.udteDatumKnjizenja.Focus()
        Me.udteDatumKnjizenja.Select()
        Me.udteDatumKnjizenja.SelectAll()

        ' Both date editors get the shared KeyPress handler from VGHelper.InfraCustom.
        AddHandler udteDatumKnjizenja.KeyPress, AddressOf VGHelper.InfraCustom.G_PretvoriEnterUTab_UltraKeyPress
        AddHandler udteDatumValute.KeyPress, AddressOf VGHelper.InfraCustom.G_PretvoriEnterUTab_UltraKeyPress
    End Sub

#End Region
End Class
