' Clears a calculation's stored rows and resets this form so a new calculation can start.
' ObrisiRadnika deletes every row with the given IDOBRACUN from seven tables inside one
' transaction, rolling back and rethrowing if any step fails. ZapocniPonovo returns the screen to
' its starting state: it unlocks the header, selects the first tab, clears the code, datasets and
' stored flags, and reloads the worker list. Its checkbox steps depend on the suspend flags that
' the checkbox handlers read.
Partial Public Class frmObracun
    Inherits System.Windows.Forms.Form



    Private Sub ObrisiRadnika(ByVal sifraobr As String)
        Dim cmd As New SqlClient.SqlCommand
        Dim cn As New SqlClient.SqlConnection
        cn.ConnectionString = ZalbeNex.Configuration.ConnectionString
        cmd.Connection = cn
        cmd.CommandType = CommandType.Text
        ' A Nothing code is sent as an empty string, so the parameter always carries a value.
        cmd.Parameters.AddWithValue("@IDOBRACUN", If(sifraobr, ""))
        Dim tx As SqlClient.SqlTransaction = Nothing
        Try
            cn.Open()
            tx = cn.BeginTransaction()
            cmd.Transaction = tx
        ' All seven deletes reuse this one parameter and transaction, so either every table loses
        ' the rows or none does.
        cmd.CommandText = "DELETE FROM OBRACUN5 WHERE IDOBRACUN = @IDOBRACUN"
        cmd.ExecuteNonQuery()
        cmd.CommandText = "DELETE FROM OBRACUN4 WHERE IDOBRACUN = @IDOBRACUN"
        cmd.ExecuteNonQuery()
        cmd.CommandText = "DELETE FROM OBRACUN6 WHERE IDOBRACUN = @IDOBRACUN"
        cmd.ExecuteNonQuery()
        cmd.CommandText = "DELETE FROM OBRACUN3 WHERE IDOBRACUN = @IDOBRACUN"
        cmd.ExecuteNonQuery()
        cmd.CommandText = "DELETE FROM OBRACUN2 WHERE IDOBRACUN = @IDOBRACUN"
        cmd.ExecuteNonQuery()
        cmd.CommandText = "DELETE FROM OBRACUN1 WHERE IDOBRACUN = @IDOBRACUN"
        cmd.ExecuteNonQuery()
        cmd.CommandText = "DELETE FROM GodisnjiObracunPoreza WHERE IDOBRACUN = @IDOBRACUN"
        cmd.ExecuteNonQuery()
            tx.Commit()
        Catch
            ' tx is still Nothing if Open or BeginTransaction failed, and then there is nothing to
            ' roll back.
            If tx IsNot Nothing Then tx.Rollback()
            Throw
        Finally
            ' Runs after both commit and failure, so the connection never stays open.
            cn.Close()
        End Try
    End Sub

#Region "Ispravak obracuna"

    Public Sub ZapocniPonovo()
        MogucaIzmjenaZaglavljaObracuna(True)
        Me.UltraTabControl1.SelectedTab = Me.UltraTabControl1.Tabs(0)
        ubtnZapocniObracun.Text = "F9 - Započni obračun s označenim radnicima"
        ubtnZapocniObracun.Tag = ""
        moguceispravke = False
        zadnjiobracun()
        sifraobracuna.Value = ""
        Me.RadnikDataSet1.Clear()

        ' DsRekapitulacija1 may be Nothing here, so it is created before Clear is called on it.
        If Me.DsRekapitulacija1 Is Nothing Then
            Me.DsRekapitulacija1 = New dsRekapitulacija
        End If

        Me.DsRekapitulacija1.Clear()
        ' The workers are reloaded in full first, and only then narrowed by the active-only
        ' filter.
        Me.daradnik.Fill(Me.RadnikDataSet1)
        Parametri_PrikaziSamoAktivne()
        Me.ObracunDataSet1.Clear()
        DATUMOBRACUNASTAZA.Value = DateSerial(1900, 1, 1)
        ' The refresh handler is called directly, with Nothing as sender and arguments, so it acts
        ' on the 1900-01-01 date just set.
        AzurirajDatumObracunaStaza(Nothing, Nothing)
        ' The flags are raised only while CheckBox2 and CheckBox3 are reset; CheckBox1 is set
        ' without one. Their handlers skip the toggle then, so the reliefs and deductions are
        ' switched off here, as the screen starts.
        obracunavaolaksice = False
        obracunavaobustave = False
        suspend_checkbox2 = True
        suspend_checkbox3 = True
        CheckBox1.Checked = True
        CheckBox2.Checked = False
        CheckBox3.Checked = False
        ' Both flags are lowered once the reset is done, so later clicks by the user toggle as
        ' usual.
        suspend_checkbox2 = False
        suspend_checkbox3 = False
        ' A run opened with the picker may have shut these (PregledObracuna); a new run has them
        ' open, as the screen starts.
        otvoreniObracunZakljucan = False
        chkKrizniPorez.Enabled = True
        CheckBox2.Enabled = True
        CheckBox3.Enabled = True
        mjesecobracuna.Focus()
        mjesecobracuna.SelectAll()
    End Sub
#End Region


End Class
