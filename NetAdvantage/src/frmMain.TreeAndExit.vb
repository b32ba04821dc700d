' Handles the main window's navigation and shutdown. Clicks on tree nodes and explorer-bar groups
' are matched by node key to open a child window or a modal dialog. Exit goes through a Yes/No
' confirmation before the form closes. Closing the form first closes every MDI child and then ends
' the application, unhooking its own handler so that it runs once. A separate helper turns a local
' folder path into one reachable from this machine when the configured SQL Server runs on another
' computer.
Imports Infragistics.Win.UltraWinTabbedMdi
Imports Infragistics.Win.UltraWinExplorerBar
Imports ZalbeNexBusinessFramework
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTree

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Returns the folder path as given when the server named by the ConnectionString setting is
    ''' this computer or a local alias; otherwise it rewrites the path as a UNC path on that server.
    ''' Both names are lowercased before they are compared, so differences in case don't matter.
    ''' </summary>
    Public Function Vrati_Dirzastite(ByVal dirzastite As String) As String
        Dim naziv_racunala As String
        naziv_racunala = System.Windows.Forms.SystemInformation.ComputerName.ToLower

        Dim reader As New System.Configuration.AppSettingsReader
        Dim cn As New SqlClient.SqlConnection
        cn.ConnectionString = reader.GetValue("ConnectionString", GetType(System.String))
        Dim d As New SqlClient.ConnectionInfo
        d.Parse(cn.ConnectionString)
        Dim naziv_sqlservera = d.DataSource.ToLower

        ' Drops a named-instance suffix so only the host is compared: a data source of
        ' SRV01\SQLEXPRESS becomes srv01.
        Dim mjesto As Integer = InStr(naziv_sqlservera, "\")
        If (mjesto > 0) Then
            naziv_sqlservera = naziv_sqlservera.Substring(0, mjesto - 1)
        End If

        Dim naziv_domene As String

        If naziv_sqlservera = naziv_racunala Then
            naziv_domene = "(local)"
        Else
            naziv_domene = naziv_sqlservera
        End If

        ' A data source written as (local), localhost, . or local also counts as this computer,
        ' since these lowercased values match directly.
        Select Case naziv_domene
            Case "(local)", "localhost", ".", "local"
                Vrati_Dirzastite = dirzastite
            Case Else

                Dim naziv_share As String
                ' A missing ShareName setting makes GetValue throw; catching it and using an empty
                ' string selects the administrative-share form below.
                Try
                    naziv_share = reader.GetValue("ShareName", GetType(System.String))
                Catch ex As Exception
                    naziv_share = ""
                End Try
                ' Without a share name every colon becomes a dollar sign, so C:\Backup on server
                ' srv01 becomes \\srv01\C$\Backup. With share Data, the first three characters
                ' (drive, colon and backslash) are dropped instead, giving \\srv01\Data\Backup;
                ' that branch needs a path of at least three characters or Substring throws.
                If naziv_share = "" Then
                    dirzastite = dirzastite.Replace(":", "$")
                    dirzastite = "\\" + naziv_domene + "\" + dirzastite
                Else
                    dirzastite = dirzastite.Substring(3)
                    dirzastite = "\\" + naziv_domene + "\" + naziv_share + "\" + dirzastite
                End If

                Vrati_Dirzastite = dirzastite
        End Select


    End Function

    ''' <summary>
    ''' Asks for confirmation and does nothing on No. Close raises this form's Closing event, so
    ''' frmMain_Closing runs before Application.Exit is reached.
    ''' </summary>
    Private Sub KrajRada()
        Dim result As DialogResult
        result = MessageBox.Show("Stvarno želite kraj rada s aplikacijom?", "Kraj rada", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If result = DialogResult.No Then Exit Sub

        Close()
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Closes every MDI child before the application exits; e.Cancel is never set here, so this
    ''' handler never stops the close.
    ''' </summary>
    Private Sub frmMain_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Dim mdiChildForm As System.Windows.Forms.Form
        For Each mdiChildForm In MdiChildren
            mdiChildForm.Close()
        Next
        ' Lets the close messages from the child forms be processed while the message loop is
        ' still running.
        Application.DoEvents()
        ' Mono's Application.Exit raises Closing again on this form; unhooked, it runs once. No
        ' DoEvents after it: that would take the quit message that Exit posts to the message loop.
        RemoveHandler Me.Closing, AddressOf frmMain_Closing
        Application.Exit()
    End Sub

    Private Sub UltraTree2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles UltraTree2.MouseDown

    End Sub

    ''' <summary>
    ''' Only the group keyed KRAJRADA does anything; every other group click is ignored.
    ''' </summary>
    Private Sub UltraExplorerBar1_GroupClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.GroupEventArgs) Handles UltraExplorerBar1.GroupClick
        Dim nodeKey As String
        nodeKey = e.Group.Key

        If nodeKey = "KRAJRADA" Then KrajRada()

    End Sub

    ''' <summary>
    ''' The Click event carries no coordinates, so the node is found under the current cursor
    ''' position converted to tree coordinates. Clicking empty space gives Nothing and is ignored.
    ''' Because selection isn't used, clicking an already selected node opens its window again.
    ''' </summary>
    Private Sub UltraTree2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraTree2.Click


        Dim node As UltraTreeNode
        node = UltraTree2.GetNodeFromPoint(UltraTree2.PointToClient(System.Windows.Forms.Control.MousePosition))

        If node Is Nothing Then Exit Sub

        Dim nodeKey As String
        nodeKey = node.Key


        ' Each branch passes a flag, a form field and a freshly constructed form to
        ' PrikaziChildFormu; the new instance is created on every click before the call. Keys
        ' prefixed Gumb reach the same branch as their tree counterparts.
        If nodeKey = "Prosjek_elemenata" Then
            PrikaziChildFormu(m_bfrmProsjek, m_frmProsjek, New frmProsjek)
        ElseIf nodeKey = "Obracundrugogdohotka" Then
            MsgBox("Opcija u izradi!")
        ElseIf nodeKey = "Djelatnici" OrElse nodeKey = "GumbDjelatnici" Then
            PrikaziChildFormu(m_bPrikazanoRADNIK, m_frmRADNIK, New cfrmRADNIKWorkWith)
        ElseIf nodeKey = "DjelatniciGen" Then
            PrikaziChildFormu(m_bPrikazanoRADNIK, m_frmRADNIK2, New cfrmRADNIKWorkWith)
        ElseIf nodeKey = "Doprinosi" Then
            PrikaziChildFormu(m_bPrikazanoDOPRINOS, m_frmDOPRINOS, New DOPRINOSWorkWith)
        ElseIf nodeKey = "VrsteDoprinosa" Then
            PrikaziChildFormu(m_bPrikazanoVRSTADOPRINOS, m_frmVRSTADOPRINOS, New VRSTADOPRINOSWorkWith)
        ElseIf nodeKey = "Porezi" Then
            PrikaziChildFormu(m_bPrikazanoPOREZ, m_frmPOREZ, New POREZWorkWith)
        ElseIf nodeKey = "SkupinePorezaIDoprinosa" Then
            PrikaziChildFormu(m_bPrikazanoSKUPPOREZAIDOPRINOSA, m_frmSKUPPOREZAIDOPRINOSA, New SKUPPOREZAIDOPRINOSAWorkWith)
        ElseIf nodeKey = "Obustave" OrElse nodeKey = "GumbObustave" Then
            PrikaziChildFormu(m_bPrikazanoOBUSTAVA, m_frmOBUSTAVA, New OBUSTAVAWorkWith)
        ElseIf nodeKey = "Olaksice" Then
            PrikaziChildFormu(m_bPrikazanoOLAKSICE, m_frmOLAKSICE, New OLAKSICEWorkWith)
        ElseIf nodeKey = "GrupeOlaksica" Then
            PrikaziChildFormu(m_bPrikazanoGRUPEOLAKSICA, m_frmGRUPEOLAKSICA, New GRUPEOLAKSICAWorkWith)
        ElseIf nodeKey = "Elementi" Then
            PrikaziChildFormu(m_bPrikazanoELEMENT, m_frmELEMENT, New ELEMENTWorkWith)
        ElseIf nodeKey = "OrganizacijskeJedinice" Then
            PrikaziChildFormu(m_bPrikazanoORGDIO, m_frmORGDIO, New ORGDIOWorkWith)
        ElseIf nodeKey = "Banke" Then
            PrikaziChildFormu(m_bPrikazanoBANKE, m_frmBANKE, New BANKEWorkWith)
        ElseIf nodeKey = "Valute" Then
            PrikaziChildFormu(m_bPrikazanoVALUTE, m_frmVALUTE, New VALUTEWorkWith)
        ElseIf nodeKey = "TipoviBeneficiranogStaza" Then
            PrikaziChildFormu(m_bPrikazanoBENEFICIRANI, m_frmBENEFICIRANI, New BENEFICIRANIWorkWith)
        ElseIf nodeKey = "BracnoStanje" Then
            PrikaziChildFormu(m_bPrikazanoBRACNOSTANJE, m_frmBRACNOSTANJE, New BRACNOSTANJEWorkWith)
        ElseIf nodeKey = "FaktoriOsobnogOdbitka" Then
            PrikaziChildFormu(m_bPrikazanoOSOBNIODBITAK, m_frmOSOBNIODBITAK, New OSOBNIODBITAKWorkWith)
        ElseIf nodeKey = "Opcine" Then
            PrikaziChildFormu(m_bPrikazanoOPCINA, m_frmOPCINA, New OPCINAWorkWith)
        ElseIf nodeKey = "Titule" Then
            PrikaziChildFormu(m_bPrikazanoTITULA, m_frmTITULA, New TITULAWorkWith)
        ElseIf nodeKey = "RadnaMjesta" Then
            PrikaziChildFormu(m_bPrikazanoRADNOMJESTO, m_frmRADNOMJESTO, New RADNOMJESTOWorkWith)
        ElseIf nodeKey = "StrucneSpreme" Then
            PrikaziChildFormu(m_bPrikazanoSTRUCNASPREMA, m_frmSTRUCNASPREMA, New STRUCNASPREMAWorkWith)
        ElseIf nodeKey = "Struke" Then
            PrikaziChildFormu(m_bPrikazanoSTRUKA, m_frmSTRUKA, New STRUKAWorkWith)
        ElseIf nodeKey = "OsnoveOsiguranja" Then
            PrikaziChildFormu(m_bPrikazanoOSNOVAOSIGURANJA, m_frmOSNOVAOSIGURANJA, New OSNOVAOSIGURANJAWorkWith)
        ElseIf nodeKey = "RSVrsteObracuna" Then
            PrikaziChildFormu(m_bPrikazanoRSVRSTEOBRACUNA, m_frmRSVRSTEOBRACUNA, New RSVRSTEOBRACUNAWorkWith)
        ElseIf nodeKey = "RSVrsteObveznika" Then
            PrikaziChildFormu(m_bPrikazanoRSVRSTEOBVEZNIKA, m_frmRSVRSTEOBVEZNIKA, New RSVRSTEOBVEZNIKAWorkWith)
        ElseIf nodeKey = "ObracunPlace" OrElse nodeKey = "GumbObracunPlace" Then
            PrikaziChildFormu(m_bPrikazanoOBRACUN, m_frmObracun, New frmObracun)
        ElseIf nodeKey = "RSm Obrazac" Then
            PrikaziChildFormu(m_bPrikazanoRSMObrazac, m_frmRSMObrazac, New frmRSMObrazac)
        ElseIf nodeKey = "Virmani" Then
            ' Shares its field and its flag, m_bPrikazanoVirmani, with "VirmaniNEW".
            PrikaziChildFormu(m_bPrikazanoVirmani, m_frmVirmaniNEWCONCEPT, New frmVirmaniNEWCONCEPTNEWCONCEPT)
        ElseIf nodeKey = "DosImport" Then
            PrikaziChildFormu(m_bPrikazanoDosImport, m_frmDOSImport, New frmImportDos)

        ElseIf nodeKey = "ZbirnaListaIznosa" Then
            Dim frmLista As New frmListaIznosaRadnika
            frmLista.ShowDialog()

        ElseIf nodeKey = "IzvjestajiZbirnaListaIznosa" Then
            Dim frmZbirnaLista As New frmZbirnaListaIznosaObracunaZAP1
            frmZbirnaLista.ShowDialog()

        ElseIf nodeKey = "IDObrazac" Then
            PrikaziChildFormu(m_bPrikazanoObrazacID, m_frmObrazacID, New frmObrazacID)
        ElseIf nodeKey = "PoreznaKarticaObrazacIP" Then
            PrikaziChildFormu(m_bPrikazanoObrazacIP, m_frmObrazacIP, New frmObrazacIP)
        ElseIf nodeKey = "Rekapitulacija" Then
            PrikaziChildFormu(m_bRekapitulacije, m_frmRekapitulacije, New frmRekapitulacije)
        ElseIf nodeKey = "IzvjestajiMaticniKarton" Then
            Dim frmLista As New frmMaticniKarton
            frmLista.ShowDialog()
        ElseIf nodeKey = "KorisnikAplikacije" Then
            ' Loads the KORISNIK table and opens the form in Update mode on the first row of the
            ' grid's view; with no rows, DataView(0) throws.
            Dim KORISNIKUserDataGrid As New NetAdvantage.Components.KORISNIKUserDataGrid
            Dim KORISNIKDataAdapter As New ZalbeNex.KORISNIKDataAdapter
            KORISNIKDataAdapter.Fill(KORISNIKUserDataGrid.DataGrid.DataSet)
            Dim KORISNIKRow As System.Data.DataRow = KORISNIKUserDataGrid.DataView(0).Row
            Dim KORISNIKForm As New KORISNIKForm
            KORISNIKForm.KORISNIKController = New KORISNIKController
            KORISNIKForm.KORISNIKController.Mode = VallevanMode.Update
            KORISNIKForm.KORISNIKController.KeysRow = KORISNIKRow
            KORISNIKForm.ShowDialog()
        ElseIf nodeKey = "OdrzavanjeBaze" Then
            Dim frm As New frmOdrzavanjeBazePodataka
            ' An Abort result from the maintenance dialog ends the whole application.
            If frm.ShowDialog() = DialogResult.Abort Then Application.Exit()
        ElseIf nodeKey = "PregledUplatnihRacunaDoprinosa" Then
            PrikaziChildFormu(m_bPrikazanoTIPIZNOSA, m_frmTIPIZNOSA, New TIPIZNOSAWorkWith)
        ElseIf nodeKey = "KrajRada" OrElse nodeKey = "GumbKrajRada" Then
            KrajRada()

        ElseIf nodeKey = "VirmaniNEW" Then
            PrikaziChildFormu(m_bPrikazanoVirmani, m_frmVirmaniNEWCONCEPT, New frmVirmaniNEWCONCEPTNEWCONCEPT)
        ElseIf nodeKey = "ObracunNEW" Then
            PrikaziChildFormu(m_bPrikazanoObracunNEWCONCEPT, m_frmObracunNEWCONCEPT, New frmObracunNEW)
        ElseIf nodeKey = "KorekcijaIznosa" Then
            Dim frmKorekcija As New frmKorekcijaIznosa
            frmKorekcija.ShowDialog()
        ElseIf nodeKey = "Novosti" Then

            ' Unlike the other dialogs, this one is shown through AsyncShow rather than
            ' ShowDialog, and no reference to it is kept after the call.
            Dim fNewInfoForm As SplashForm = New SplashForm()
            fNewInfoForm.AsyncShow()

        End If
    End Sub

    Private Sub UltraTree2_AfterSelect(ByVal sender As Object, ByVal e As SelectEventArgs) Handles UltraTree2.AfterSelect

    End Sub

End Class
