''' <summary>
''' Deletes the KrizniPorezStavke rows of one chosen obracun. The selection button opens
''' frmPregledObracuna modally and, once it returns a value, stores it in sifraobracuna and enables
''' the delete button. The delete handler then asks for confirmation, runs a parameterized DELETE
''' with that value and reports how many rows were removed.
''' </summary>
Public Class frmBrisanjeStavkiKriznog
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub btnIzborObracuna_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnIzborObracuna.Click

        Dim frmPregled As New frmPregledObracuna("PL")
        Call frmPregled.ShowDialog()
        ' If the dialog closes with no choice, OdabraniObracun stays Nothing, so the field and the
        ' delete button are left as they were.
        If Not (frmPregled.OdabraniObracun Is Nothing) Then
            sifraobracuna.Value = frmPregled.OdabraniObracun
            btnBrisanje.Enabled = True
        End If
    End Sub

    Private Sub btnZatvori_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnZatvori.Click
        'Zatvaranje forme
        Me.Close()
    End Sub
    Private Sub btnBrisanje_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBrisanje.Click

        If DialogResult.Yes = MessageBox.Show("Sigurno obrisati stavke kriznog poreza za obračun " & sifraobracuna.Text & "?", "BRISANJE", _
                                              MessageBoxButtons.YesNo, MessageBoxIcon.Question) Then
            Dim msvcBrisanje As String = "DELETE FROM KrizniPorezStavke WHERE ObracunID = @ObracunID"
            Using cn As SqlClient.SqlConnection = New System.Data.SqlClient.SqlConnection(g_sCnnString)
            Using cm As SqlClient.SqlCommand = New SqlClient.SqlCommand(msvcBrisanje, cn)
            ' The key comes from sifraobracuna.Text, and every matching row is removed.
            cm.Parameters.AddWithValue("@ObracunID", sifraobracuna.Text)
            Dim intBrisano As Integer

            If Not (cn.State = ConnectionState.Open) Then
                cn.Open()
            End If

            ' Gives the affected row count, which is zero when nothing matched; both Using blocks
            ' close the connection even if this throws.
            intBrisano = cm.ExecuteNonQuery

            MessageBox.Show("Obrisano " & intBrisano & " stavki.", "BRISANJE", _
                                                 MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Using
            End Using
        End If


    End Sub

End Class
