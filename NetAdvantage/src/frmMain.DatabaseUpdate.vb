Imports System.Data.SqlClient
Imports System.IO

Partial Public Class frmMain

    ''' <summary>
    ''' The version of the payroll catalog: the program brings the catalog up to its own version, so
    ''' it is the program's version. It names the daily backup (VGOD3.9.3.4.bak).
    ''' </summary>
    Public Function VerzijaBaze() As String
        Return g_sVerzija
    End Function

    ''' <summary>
    ''' Brings the active catalog up to the program's version by running the program's database
    ''' script procedures.sql (batches split on GO lines), found in the program folder or its database
    ''' subfolder: each stored procedure there is dropped and created again. With bPoruka the result
    ''' is shown.
    ''' </summary>
    Public Sub UpdateBaze(ByVal bPoruka As Boolean)
        Dim skripta As String = Path.Combine(g_sAppPath, "procedures.sql")
        If Not File.Exists(skripta) Then skripta = Path.Combine(Path.Combine(g_sAppPath, "database"), "procedures.sql")
        If Not File.Exists(skripta) Then
            If bPoruka Then MessageBox.Show("Nije pronađena skripta za ažuriranje baze (procedures.sql)!", "Ažuriranje baze", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Dim appreader As New System.Configuration.AppSettingsReader
        Try
            Using cnn As New SqlConnection(CStr(appreader.GetValue("ConnectionString", GetType(String))))
                cnn.Open()
                Dim linije As New System.Collections.Generic.List(Of String)(File.ReadAllLines(skripta))
                linije.Add("GO")
                Dim naredba As New System.Text.StringBuilder
                For Each linija As String In linije
                    If linija.Trim().ToUpper() = "GO" Then
                        Dim tekst As String = naredba.ToString().Trim()
                        If tekst <> "" Then
                            Dim m As System.Text.RegularExpressions.Match = System.Text.RegularExpressions.Regex.Match(tekst, "^\s*CREATE\s+PROC(EDURE)?\s+([\w\[\]\.]+)", System.Text.RegularExpressions.RegexOptions.IgnoreCase Or System.Text.RegularExpressions.RegexOptions.Multiline)
                            If m.Success Then
                                Try
                                    Dim drop As New SqlCommand("DROP PROCEDURE " & m.Groups(2).Value, cnn)
                                    drop.ExecuteNonQuery()
                                Catch ex As SqlException
                                    ' A procedure the catalog does not have yet is only created.
                                End Try
                            End If
                            Dim cmd As New SqlCommand(tekst, cnn)
                            cmd.ExecuteNonQuery()
                        End If
                        naredba.Length = 0
                    Else
                        naredba.AppendLine(linija)
                    End If
                Next
            End Using
            If bPoruka Then MessageBox.Show("Baza je ažurirana na verziju " & VerzijaBaze() & ".", "Ažuriranje baze", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As SqlException
            MessageBox.Show("Ažuriranje baze nije uspjelo!" & vbCrLf & ex.Errors(0).Message, "Ažuriranje baze", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
