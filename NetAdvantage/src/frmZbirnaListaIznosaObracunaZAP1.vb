' Lets the user pick a payroll calculation and print a summary report of its amounts. The picker
' dialog stores the chosen id in sifraobracuna, and Ispis reads it from there. Ispis looks up the
' calculation's month and year for the report title, fills the dataset through the adapter for
' that id, and adds company details before showing a preview. The Load handler must set the
' connection string on cn before any report can be printed.
Imports ZalbeNex

Public Class frmZbirnaListaIznosaObracunaZAP1

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

    Private Sub btnIzborObracuna_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIzborObracuna.Click
        IzborObracuna()
    End Sub

    ''' <summary>
    ''' The dialog is opened with "PL", and the stored selection is replaced only when it returns a
    ''' value, so cancelling keeps the previous choice.
    ''' </summary>
    Private Sub IzborObracuna()
        Dim IzborObr As New frmPregledObracuna("PL")
        IzborObr.ShowDialog()
        If Not IzborObr.OdabraniObracun Is Nothing Then
            sifraobracuna.Value = IzborObr.OdabraniObracun
        End If
    End Sub

    Private Sub frmZbirnaListaIznosa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cn.ConnectionString = g_sCnnString
    End Sub

    Private Sub btnZatvori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZatvori.Click
        Zatvori()
    End Sub

    Private Sub Zatvori()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only key-down messages are checked, and Escape closes the form from any focused control.
    ''' Every other key goes to the base handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If msg.Msg = Win32.WM_KEYDOWN Or msg.Msg = Win32.WM_SYSKEYDOWN Then
            Select Case keyData
                Case Keys.Escape
                    Zatvori()
                    Return True
                Case Else
                    Return MyBase.ProcessCmdKey(msg, keyData)
            End Select
        End If
    End Function

    Private Sub frmListaIznosaRadnika_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.F4
                Ispis()
        End Select
    End Sub

    Private Sub Ispis()
        ' The dataset is cleared first so rows from an earlier report do not build up when Fill
        ' runs again.
        DsZbirnaListaIznosaObracunaZAP11.Clear()
        'Provjeri da li je odabran obračun
        If sifraobracuna.Value = "" Then
            MessageBox.Show("Odaberite broj obračuna za koji želite izvještaj!", "Ispis", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            btnIzborObracuna.Focus()
            Exit Sub
        End If

        Dim sMjesecDokumenta As String
        Dim sGodinaDokumenta As String

        'DOHVATI PODATKE O OBRAčUNU (MJSEEC, GODINA)
        Dim sSqlObracun As String = "SELECT mjesecobracuna, godinaobracuna FROM OBRACUN WHERE idobracun = @idobracun"

        Dim cmdObr As New SqlClient.SqlCommand(sSqlObracun, cn)
        cmdObr.Parameters.Add("@idobracun", SqlDbType.VarChar).Value = sifraobracuna.Value
        Try
            cn.Open()
            Dim drObracun As SqlClient.SqlDataReader = cmdObr.ExecuteReader()
            ' Values are zero-padded for the title, so a month of 3 becomes "03". If no row
            ' matches, the title shows "00 / 0000" rather than raising an error.
            If drObracun.Read() Then
                sMjesecDokumenta = VGHelper.DBFunkcije.N20(drObracun.GetValue(0)).ToString("00")
                sGodinaDokumenta = VGHelper.DBFunkcije.N20(drObracun.GetValue(1)).ToString("0000")
            Else
                sMjesecDokumenta = "00"
                sGodinaDokumenta = "0000"
            End If
            drObracun.Close()
        Catch ex As Exception
            MessageBox.Show("Greška u pripremi izvješća!" & ControlChars.CrLf & ControlChars.CrLf & "Opis greške: " & ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            ' On a lookup error the report is abandoned, and the Finally block still closes the
            ' connection.
            Exit Sub
        Finally
            cn.Close()
        End Try
        'FIN. DOHVATI PODATKE O OBRAčUNU

        Me.Cursor = Cursors.WaitCursor
        Dim rptGen As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        ' The report instance replaces the plain ReportDocument created on the line above.
        rptGen = New rptZbirnaListaIznosaObracunaZAP1
        ' The adapter parameter must be set before Fill so it loads rows only for the selected
        ' calculation.
        da.SelectCommand.Parameters("@idobracun").Value = sifraobracuna.Value

        CType(rptGen.ReportDefinition.ReportObjects.Item("txtNaslov"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = "OBRAČUN DOHOTKA - PLAĆE ZA: " + sMjesecDokumenta + " / " + sGodinaDokumenta

        da.Fill(DsZbirnaListaIznosaObracunaZAP11)
        rptGen.SetDataSource(DsZbirnaListaIznosaObracunaZAP11)

        Dim KorisnikDA As New KORISNIKDataAdapter
        Dim KorisnikDS As New KORISNIKDataSet

        KorisnikDA.Fill(KorisnikDS)

        'Parametri za printanje naziva korisnika i kontakt/pravne osobe
        rptGen.SetParameterValue("NAZIV_FIRME", KorisnikDS.KORISNIK.Rows(0)("KORISNIK1NAZIV"))
        ' Both parameters read the first KORISNIK row, so an empty table throws here. The bank
        ' code and account are joined with a hyphen.
        rptGen.SetParameterValue("ZIRO", KorisnikDS.KORISNIK.Rows(0)("KORISNIK1VBDI") & "-" & KorisnikDS.KORISNIK.Rows(0)("KORISNIK1ZIRO"))

        Dim FReport As New frmPregledIzvjestaja
        FReport.koji_izvjestaj(rptGen)
        ' The cursor is restored before the modal preview opens, so the wait cursor is not shown
        ' while the user reads the report.
        Me.Cursor = Cursors.Default
        FReport.ShowDialog()
    End Sub


    Private Sub btnIspis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIspis.Click
        Ispis()
    End Sub
End Class
