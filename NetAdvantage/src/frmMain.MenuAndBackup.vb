' Routes toolbar clicks on the main MDI form to screens and handles two database maintenance jobs.
' Most menu keys go through PrikaziChildFormu, which uses a per-screen Boolean flag and form
' field, passed ByRef, so that each screen opens once as a maximized MDI child. Other keys open
' modal dialogs, end the session or clear tax-item rows. PocistiNepostojeceStavkeKP runs a series
' of DELETE statements on one connection and counts the rows removed. Zastita reads settings from
' appSettings and checks the age of an existing .bak file before it offers a BACKUP DATABASE.
Imports Microsoft.VisualBasic
Imports System
Imports Microsoft.Win32
Imports System.Windows.Forms
Imports Microsoft.ApplicationBlocks.Data
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinToolbars
Imports ValleVan.Win.Core
Imports System.IO
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports ValleVan.Win.Helper

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Dispatches on the tool's Key string, so a key must match the toolbar definition exactly,
    ''' spaces included, as in "RSm Obrazac". A key that matches no Case does nothing.
    ''' </summary>
    Private Sub ultraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) _
        Handles ultraToolbarsManager1.ToolClick


        ' Each child-screen case builds a new form instance before the call. PrikaziChildFormu
        ' then either keeps that instance or disposes it.
        Select Case e.Tool.Key
            Case "Prosjek_elemenata"
                PrikaziChildFormu(m_bfrmProsjek, m_frmProsjek, New frmProsjek)
            Case "Obracundrugogdohotka"
                MsgBox("Opcija u izradi!")
            Case "Djelatnici", "GumbDjelatnici"
                PrikaziChildFormu(m_bPrikazanoRADNIK, m_frmRADNIK, New cfrmRADNIKWorkWith)
            ' Uses the same flag as "Djelatnici" but a different form field. While that flag is
            ' set, this branch only activates m_frmRADNIK2 if it already exists.
            Case "DjelatniciGen"
                PrikaziChildFormu(m_bPrikazanoRADNIK, m_frmRADNIK2, New cfrmRADNIKWorkWith)
            Case "Doprinosi"
                PrikaziChildFormu(m_bPrikazanoDOPRINOS, m_frmDOPRINOS, New DOPRINOSWorkWith)
            Case "VrsteDoprinosa"
                PrikaziChildFormu(m_bPrikazanoVRSTADOPRINOS, m_frmVRSTADOPRINOS, New VRSTADOPRINOSWorkWith)
            Case "Porezi"
                PrikaziChildFormu(m_bPrikazanoPOREZ, m_frmPOREZ, New POREZWorkWith)
            Case "SkupinePorezaIDoprinosa"
                PrikaziChildFormu(m_bPrikazanoSKUPPOREZAIDOPRINOSA, m_frmSKUPPOREZAIDOPRINOSA, New SKUPPOREZAIDOPRINOSAWorkWith)
            Case "Obustave", "GumbObustave"
                PrikaziChildFormu(m_bPrikazanoOBUSTAVA, m_frmOBUSTAVA, New OBUSTAVAWorkWith)
            Case "Olaksice"
                PrikaziChildFormu(m_bPrikazanoOLAKSICE, m_frmOLAKSICE, New OLAKSICEWorkWith)
            Case "GrupeOlaksica"
                PrikaziChildFormu(m_bPrikazanoGRUPEOLAKSICA, m_frmGRUPEOLAKSICA, New GRUPEOLAKSICAWorkWith)
            Case "Elementi"
                PrikaziChildFormu(m_bPrikazanoELEMENT, m_frmELEMENT, New ELEMENTWorkWith)
            Case "OrganizacijskeJedinice"
                PrikaziChildFormu(m_bPrikazanoORGDIO, m_frmORGDIO, New ORGDIOWorkWith)
            Case "Banke"
                PrikaziChildFormu(m_bPrikazanoBANKE, m_frmBANKE, New BANKEWorkWith)
            Case "Valute"
                PrikaziChildFormu(m_bPrikazanoVALUTE, m_frmVALUTE, New VALUTEWorkWith)
            Case "TipoviBeneficiranogStaza"
                PrikaziChildFormu(m_bPrikazanoBENEFICIRANI, m_frmBENEFICIRANI, New BENEFICIRANIWorkWith)
            Case "BracnoStanje"
                PrikaziChildFormu(m_bPrikazanoBRACNOSTANJE, m_frmBRACNOSTANJE, New BRACNOSTANJEWorkWith)
            Case "FaktoriOsobnogOdbitka"
                PrikaziChildFormu(m_bPrikazanoOSOBNIODBITAK, m_frmOSOBNIODBITAK, New OSOBNIODBITAKWorkWith)
            Case "Opcine"
                PrikaziChildFormu(m_bPrikazanoOPCINA, m_frmOPCINA, New OPCINAWorkWith)
            Case "Titule"
                PrikaziChildFormu(m_bPrikazanoTITULA, m_frmTITULA, New TITULAWorkWith)
            Case "RadnaMjesta"
                PrikaziChildFormu(m_bPrikazanoRADNOMJESTO, m_frmRADNOMJESTO, New RADNOMJESTOWorkWith)
            Case "StrucneSpreme"
                PrikaziChildFormu(m_bPrikazanoSTRUCNASPREMA, m_frmSTRUCNASPREMA, New STRUCNASPREMAWorkWith)
            Case "Struke"
                PrikaziChildFormu(m_bPrikazanoSTRUKA, m_frmSTRUKA, New STRUKAWorkWith)
            Case "OsnoveOsiguranja"
                PrikaziChildFormu(m_bPrikazanoOSNOVAOSIGURANJA, m_frmOSNOVAOSIGURANJA, New OSNOVAOSIGURANJAWorkWith)
            Case "RSVrsteObracuna"
                PrikaziChildFormu(m_bPrikazanoRSVRSTEOBRACUNA, m_frmRSVRSTEOBRACUNA, New RSVRSTEOBRACUNAWorkWith)
            Case "RSVrsteObveznika"
                PrikaziChildFormu(m_bPrikazanoRSVRSTEOBVEZNIKA, m_frmRSVRSTEOBVEZNIKA, New RSVRSTEOBVEZNIKAWorkWith)
            Case "ObracunPlace", "GumbObracunPlace"
                PrikaziChildFormu(m_bPrikazanoOBRACUN, m_frmObracun, New frmObracun)
            Case "RSm Obrazac"
                PrikaziChildFormu(m_bPrikazanoRSMObrazac, m_frmRSMObrazac, New frmRSMObrazac)
            ' "Virmani" and "VirmaniNEW" share both the flag and the form field, so they open the
            ' same single screen.
            Case "Virmani"
                PrikaziChildFormu(m_bPrikazanoVirmani, m_frmVirmaniNEWCONCEPT, New frmVirmaniNEWCONCEPTNEWCONCEPT)
            Case "DosImport"
                PrikaziChildFormu(m_bPrikazanoDosImport, m_frmDOSImport, New frmImportDos)
            Case "ZbirnaListaIznosa"
                Dim f As New frmListaIznosaRadnika
                f.ShowDialog()
            Case "IzvjestajiZbirnaListaIznosa"
                Dim f As New frmZbirnaListaIznosaObracunaZAP1
                f.ShowDialog()
            Case "IDObrazac"
                PrikaziChildFormu(m_bPrikazanoObrazacID, m_frmObrazacID, New frmObrazacID)
            Case "PoreznaKarticaObrazacIP"
                PrikaziChildFormu(m_bPrikazanoObrazacIP, m_frmObrazacIP, New frmObrazacIP)
            Case "Rekapitulacija"
                PrikaziChildFormu(m_bRekapitulacije, m_frmRekapitulacije, New frmRekapitulacije)
            Case "IzvjestajiMaticniKarton"
                Dim formaMatKart As New frmMaticniKarton
                formaMatKart.ShowDialog()
            ' Opens the user record in Update mode. The first row of the filled view is used as
            ' the key row, so the adapter must return at least one row.
            Case "KorisnikAplikacije"
                Dim uds As New NetAdvantage.Components.KORISNIKUserDataGrid
                Dim da As New ZalbeNex.KORISNIKDataAdapter
                Dim drn As DataRow
                da.Fill(uds.DataGrid.DataSet)
                drn = uds.DataView(0).Row
                Dim frm As New KORISNIKForm
                frm.KORISNIKController = New KORISNIKController
                frm.KORISNIKController.Mode = VallevanMode.Update
                frm.KORISNIKController.KeysRow = drn
                frm.ShowDialog()
            Case "OdrzavanjeBaze"
                Dim f As New frmOdrzavanjeBazePodataka
                ' A dialog result of Abort from the maintenance screen ends the whole application.
                If f.ShowDialog() = DialogResult.Abort Then Application.Exit()
            Case "PregledUplatnihRacunaDoprinosa"
                PrikaziChildFormu(m_bPrikazanoTIPIZNOSA, m_frmTIPIZNOSA, New TIPIZNOSAWorkWith)
            Case "KrajRada", "GumbKrajRada"
                KrajRada()
            Case "VirmaniNEW"
                PrikaziChildFormu(m_bPrikazanoVirmani, m_frmVirmaniNEWCONCEPT, New frmVirmaniNEWCONCEPTNEWCONCEPT)
            Case "ObracunNEW"
                PrikaziChildFormu(m_bPrikazanoObracunNEWCONCEPT, m_frmObracunNEWCONCEPT, New frmObracunNEW)
            Case "KorekcijaIznosa"
                Dim f As New frmKorekcijaIznosa
                f.ShowDialog()
            Case "Novosti"
                Dim f As New SplashForm
                f.AsyncShow()
            Case "KrizniPorez"
                Dim krizn As New frmKrizniPorez
                krizn.ShowDialog()
            Case "ObrazacIPP"
                Dim frm As New frmIPP
                frm.ShowDialog()
            Case "PocistiStavkeKriznogPoreza"
                Dim frm As New frmBrisanjeStavkiKriznog
                frm.ShowDialog()
            ' Passes True so that the deleted-row counts are shown to the user.
            Case "PocistiKPnepostojeceStavke"
                PocistiNepostojeceStavkeKP(True)
        End Select

    End Sub

    ''' <summary>
    ''' Runs three DELETE statements, each in its own Try. A failed statement shows an error and
    ''' does not stop the ones after it. The same connection and command object are reopened and
    ''' retargeted for each step.
    ''' </summary>
    Sub PocistiNepostojeceStavkeKP(ByVal displayResult As Boolean)
        Dim cnn As New SqlConnection(g_sCnnString)
        Dim Dbn As Integer
        Dim DbnS As Integer
        Dim sSQL As String = "DELETE FROM krizniporezstavke WHERE obracunid NOT IN (SELECT DISTINCT idobracun FROM obracun)"
        Dim cmd As New SqlCommand
        Try
            cnn.Open()
            cmd.Connection = cnn
            cmd.CommandText = sSQL
            ' The affected-row count goes into Dbn, which stays 0 if this statement fails.
            Dbn = cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("Greška pri izvršavanju")
        Finally
            cnn.Close()
        End Try
        ' Removes status rows whose obracunid has no matching obracun row, the same rule as for
        ' the item rows above.
        sSQL = "DELETE FROM krizniporezstatus WHERE obracunid NOT IN (SELECT DISTINCT idobracun FROM obracun)"
        Try
            cnn.Open()
            cmd.Connection = cnn
            cmd.CommandText = sSQL
            DbnS = cmd.ExecuteNonQuery()
        Catch ex1 As Exception
            MsgBox("Greška pri izvršavanju")
        Finally
            cnn.Close()
        End Try
        ' Reports both counts as "items/status". For example, 3 orphaned items and 1 orphaned
        ' status row give "Obrisano 3/1 suvišnih zapisa."
        If displayResult Then
            MsgBox("Obrisano " & Dbn & "/" & DbnS & " suvišnih zapisa.")
        End If
        ' Deletes items whose payout year is below the cutoff year, or equal to it with a payout
        ' month below the cutoff month. A row with the cutoff year and a month equal to the cutoff
        ' month is kept.
        sSQL = "DELETE FROM krizniporezstavke WHERE obracunId IN (SELECT IDObracun FROM Obracun WHERE (GODINAISPLATE < 2009) OR ((GODINAISPLATE = 2009) AND (MJESECISPLATE < 8)))"
        Try
            cnn.Open()
            cmd.Connection = cnn
            cmd.CommandText = sSQL
            ' DbnS is reused here, so the second message reports only this delete.
            DbnS = cmd.ExecuteNonQuery()
            cnn.Close()
        Catch ex2 As Exception
            MsgBox("Greška pri izvršavanju")
        End Try
        If displayResult Then
            MsgBox("Obrisano " & DbnS & " zapisa sa isplatom prije 8/2009.")
        End If
    End Sub
    ''' <summary>
    ''' All three parameters are ByRef, so the caller's flag and form field are updated in place and
    ''' each screen keeps a single instance across clicks.
    ''' </summary>
    Overloads Sub PrikaziChildFormu(ByRef m_bfrmXPrikazana As Boolean, ByRef m_frmX As System.Windows.Forms.Form, ByRef m_frmNew As System.Windows.Forms.Form)
        ' The flag is already set, so the existing form is only brought forward and the newly
        ' built instance is left unused.
        If m_bfrmXPrikazana Then
            If Not (m_frmX Is Nothing) Then
                ' Activate brings the open screen to the front; under Mono Focus leaves it behind.
                m_frmX.Activate()
            End If
            Return
        End If
        ' The flag is set before the form is shown. Later clicks then take the early-return path
        ' above.
        m_bfrmXPrikazana = True
        If m_frmX Is Nothing Then
            m_frmX = m_frmNew
        Else
            ' A hidden old instance is disposed and replaced with the fresh one. A still-visible
            ' one is kept, and the fresh one is disposed instead.
            If Not m_frmX.Visible Then
                m_frmX.Dispose()
                m_frmX = m_frmNew
            Else
                m_frmNew.Dispose()
            End If
        End If
        ' Makes the form an MDI child of this main form before it is shown.
        m_frmX.MdiParent = Me

        ' Only a newly shown form is maximized. An already visible one keeps its current window
        ' state.
        If Not m_frmX.Visible Then
            m_frmX.WindowState = FormWindowState.Maximized
            m_frmX.Show()
        Else
            m_frmX.Focus()
        End If
        ' Returns focus to the main form after the child has been shown or focused.
        Focus()
        Return
    End Sub

    ''' <summary>
    ''' Offers a full database backup when no backup file exists or when the existing one is
    ''' considered stale. Every run asks the user first.
    ''' </summary>
    Private Sub Zastita()
        Dim appreader As New System.Configuration.AppSettingsReader
        Dim cnn As New SqlConnection
        ' The connection string comes from the "ConnectionString" app setting. Only the
        ' "zastitadir" directory setting is used in the file path.
        cnn.ConnectionString = appreader.GetValue("ConnectionString", GetType(String))
        Dim cmd As New SqlCommand
        cmd.CommandType = CommandType.Text
        cmd.Connection = cnn

        Dim tm As New System.Configuration.AppSettingsReader()
        Dim zastitadir As String = appreader.GetValue("zastitadir", GetType(String))
        Dim backupdir As String = appreader.GetValue("bazadir", GetType(String))
        Dim osnzastitadir As String = appreader.GetValue("osnovnidir", GetType(String))

        Dim ci As New System.Data.SqlClient.ConnectionInfo
        Dim sSQL As Object
        ' Parses the connection string so that InitialCatalog can give the database name for both
        ' the file name and the BACKUP statement.
        ci.Parse(cnn.ConnectionString)
        'Check time stamp of backupfile if exist
        Dim fname20 As String = Vrati_Dirzastite(zastitadir) & ci.InitialCatalog & VerzijaBaze() & ".bak"
        Dim fi As System.IO.FileInfo = New System.IO.FileInfo(fname20)

        If fi.Exists Then

            ' Today is midnight of the current day, so this counts hour boundaries from the last
            ' write to that midnight. A file written two days ago at 10:00 gives 38 and triggers
            ' the prompt. One written yesterday at 10:00 gives 14 and does not.
            If DateDiff(DateInterval.Hour, fi.LastWriteTime, Today) > 24 Then
                'Zastita se provodi svakodnevno (ne najkasne nakon 24 sata)
                If MsgBox("Zadnja zaštita podataka izvršena " & fi.LastWriteTime & " Želite li izvršiti zaštitu?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    ' The database name and target path are passed as parameters. WITH INIT
                    ' overwrites any backup sets already in the file rather than appending to it.
                    sSQL = "BACKUP DATABASE @db TO DISK = @disk WITH INIT"
                    Dim cmd2 As New SqlCommand()
                    cmd2.CommandType = CommandType.Text
                    cmd2.CommandText = sSQL
                    cmd2.Parameters.AddWithValue("@db", ci.InitialCatalog)
                    cmd2.Parameters.AddWithValue("@disk", Vrati_Dirzastite(zastitadir) & ci.InitialCatalog & VerzijaBaze() & ".bak")
                    cmd2.Connection = cnn

                    ' The status form stays visible while the backup runs and is hidden on both
                    ' success and failure before the result message is shown.
                    Dim frmSt As New frmStatus
                    frmSt.Show("Izrada zaštitne kopije za " & ci.InitialCatalog & " u toku!")
                    Try
                        cnn.Open()
                        cmd2.ExecuteNonQuery()
                        frmSt.Hide()
                        MsgBox("Zaštita uspješno izvršena!")

                    Catch ex As Exception
                        frmSt.Hide()
                        MsgBox("Greška prilikom zaštite podataka " & ex.Message)

                    Finally
                        cnn.Close()
                    End Try
                End If
            End If
        Else
            ' No backup file exists at the computed path, so the user is asked whether to create
            ' the first one.
            If MsgBox("Ne postoji sigurnosna kopija za: " & ci.InitialCatalog & " Želite li izvršiti zaštitu?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                sSQL = "BACKUP DATABASE @db TO DISK = @disk WITH INIT"
                Dim cmd2 As New SqlCommand()
                cmd2.CommandType = CommandType.Text
                cmd2.CommandText = sSQL
                cmd2.Parameters.AddWithValue("@db", ci.InitialCatalog)
                cmd2.Parameters.AddWithValue("@disk", Vrati_Dirzastite(zastitadir) & ci.InitialCatalog & VerzijaBaze() & ".bak")
                cmd2.Connection = cnn

                Dim frmSt As New frmStatus
                frmSt.Show("Izrada zaštitne kopije za " & ci.InitialCatalog & " u toku!")
                Try
                    cnn.Open()
                    cmd2.ExecuteNonQuery()
                    frmSt.Hide()
                    MsgBox("Zaštita uspješno izvršena!")

                Catch ex As Exception
                    frmSt.Hide()
                    MsgBox("Greška prilikom zaštite podataka " & ex.Message)

                End Try
            End If
            ' Closes the connection whether or not the user agreed to the backup.
            cnn.Close()
        End If
    End Sub


End Class
