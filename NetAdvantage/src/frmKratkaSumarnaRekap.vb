' Shows a summary recapitulation for one payroll calculation and prints it through Crystal
' Reports. The constructor stores the calculation ID. The Load handler fills the totals dataset
' for that ID and copies chosen totals into a label/amount table, one row per line item. It also
' adds a separately summed crisis-tax amount and fills an hours table. ProcessCmdKey reads these
' two in-memory tables on F4, binds them to two subreports and opens a preview dialog, so printing
' relies on Load having already filled both tables; Escape closes the form.
Imports System.Data.SqlClient
Imports System.Configuration
Imports VGHelper
Imports CrystalDecisions.CrystalReports.Engine

Public Class frmKratkaSumarnaRekap

    ''' <summary>
    ''' Calculation ID given to the constructor. It is the value of every query parameter here, part
    ''' of the window title and the report's "obracun" parameter.
    ''' </summary>
    Private m_IDObracun As String

    ''' <summary>
    ''' The ID is stored before InitializeComponent, and Load runs only later when the form is
    ''' shown, so every query sees it.
    ''' </summary>
    Public Sub New(ByVal idobracun As String)
        MyBase.New()

        'prosljeduje se id obracuna
        m_IDObracun = idobracun

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Two connections are used. selectConn is handed to the designer adapters, whose Fill opens
    ''' and closes it as needed. The crisis-tax sum uses its own connection, which is opened and
    ''' disposed here.
    ''' </summary>
    Private Sub frmKratkaSumarnaRekap_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim selectConn As New SqlConnection

        selectConn.ConnectionString = ZalbeNex.Configuration.ConnectionString

        Me.Text = "Rekapitulacija plaće za obračun :" & m_IDObracun & " <ESC za izlaz> <F4 za ispis> "

        daTotaliUstanove.SelectCommand.Connection = selectConn
        ' The parameter is set by index, so this depends on the designer command having the ID as
        ' its first parameter.
        daTotaliUstanove.SelectCommand.Parameters(0).Value = m_IDObracun
        daTotaliUstanove.Fill(DsTotaliUstanove1)

        'rekapitulacija
        Dim row As DataRow
        ' Every line item below reads Rows(0) of the totals view, so the fill must have returned
        ' at least one row for this ID. The order rows are added here is the order they appear in
        ' the totals subreport.
        row = DsRekapitulacija1.Tables(0).NewRow
        row("OPIS") = "Ukupni bruto"
        ' The 0.00 format always gives two decimals with the current culture's separator, e.g.
        ' 1234.5 becomes 1234.50. The formatted string, not the number, is what gets assigned.
        row("IZNOS") = String.Format("{0:0.00}", DsTotaliUstanove1.V_OD_OBRACUN_RADNIK_TOTALI.Rows(0).Item("uKUPNOBRUTO"))
        DsRekapitulacija1.Tables(0).Rows.Add(row)

        row = DsRekapitulacija1.Tables(0).NewRow
        row("OPIS") = "Osnovica za obračun doprinosa"
        row("IZNOS") = String.Format("{0:0.00}", DsTotaliUstanove1.V_OD_OBRACUN_RADNIK_TOTALI.Rows(0).Item("ukupnoosnovicazadoprinos"))
        DsRekapitulacija1.Tables(0).Rows.Add(row)

        row = DsRekapitulacija1.Tables(0).NewRow
        row("OPIS") = "Ukupno doprinosi iz plaće"
        row("IZNOS") = String.Format("{0:0.00}", DsTotaliUstanove1.V_OD_OBRACUN_RADNIK_TOTALI.Rows(0).Item("ukupnodoprinosi"))
        DsRekapitulacija1.Tables(0).Rows.Add(row)

        row = DsRekapitulacija1.Tables(0).NewRow
        row("OPIS") = "Osobni odbitak"
        row("IZNOS") = String.Format("{0:0.00}", DsTotaliUstanove1.V_OD_OBRACUN_RADNIK_TOTALI.Rows(0).Item("ukupnooo"))
        DsRekapitulacija1.Tables(0).Rows.Add(row)

        row = DsRekapitulacija1.Tables(0).NewRow
        row("OPIS") = "Olakšice"
        row("IZNOS") = String.Format("{0:0.00}", DsTotaliUstanove1.V_OD_OBRACUN_RADNIK_TOTALI.Rows(0).Item("ukupnoolaksice"))
        DsRekapitulacija1.Tables(0).Rows.Add(row)

        row = DsRekapitulacija1.Tables(0).NewRow
        row("OPIS") = "Porezno priznate olakšice"
        row("IZNOS") = String.Format("{0:0.00}", DsTotaliUstanove1.V_OD_OBRACUN_RADNIK_TOTALI.Rows(0).Item("UKUPNOPOREZNOPRIZNATEOLAKSICE"))
        DsRekapitulacija1.Tables(0).Rows.Add(row)

        row = DsRekapitulacija1.Tables(0).NewRow
        row("OPIS") = "Porezna osnovica"
        row("IZNOS") = String.Format("{0:0.00}", DsTotaliUstanove1.V_OD_OBRACUN_RADNIK_TOTALI.Rows(0).Item("poreznaosnovica"))
        DsRekapitulacija1.Tables(0).Rows.Add(row)

        row = DsRekapitulacija1.Tables(0).NewRow
        row("OPIS") = "Porez"
        row("IZNOS") = String.Format("{0:0.00}", DsTotaliUstanove1.V_OD_OBRACUN_RADNIK_TOTALI.Rows(0).Item("ukupnoporez"))
        DsRekapitulacija1.Tables(0).Rows.Add(row)

        row = DsRekapitulacija1.Tables(0).NewRow
        row("OPIS") = "Prirez"
        row("IZNOS") = String.Format("{0:0.00}", DsTotaliUstanove1.V_OD_OBRACUN_RADNIK_TOTALI.Rows(0).Item("ukupnoprirez"))
        DsRekapitulacija1.Tables(0).Rows.Add(row)

        row = DsRekapitulacija1.Tables(0).NewRow
        row("OPIS") = "Porez i prirez"
        row("IZNOS") = String.Format("{0:0.00}", DsTotaliUstanove1.V_OD_OBRACUN_RADNIK_TOTALI.Rows(0).Item("ukupnoporeziprirez"))
        DsRekapitulacija1.Tables(0).Rows.Add(row)

        Dim oValUkupnoKPP As Object

        Dim kppDataConnection As New SqlClient.SqlConnection
        kppDataConnection.ConnectionString = ZalbeNex.Configuration.ConnectionString

        Dim kppSelectCommand As New SqlClient.SqlCommand("SELECT SUM(KrizniPorezStavkaIznos) AS Iznos FROM KrizniPorezStavke WHERE ObracunID = @ObracunID", kppDataConnection)
        ' A Nothing ID is replaced with an empty string so the parameter always carries a value.
        kppSelectCommand.Parameters.AddWithValue("@ObracunID", If(m_IDObracun, String.Empty))

        Dim dUkupnoKPP As Decimal

        ' ExecuteScalar needs an open connection, and the Finally disposes it even when the query
        ' throws.
        kppDataConnection.Open()
        Try
            oValUkupnoKPP = kppSelectCommand.ExecuteScalar
        Finally
            kppDataConnection.Dispose()
        End Try

        ' SUM over no matching rows returns NULL, which arrives as DBNull and is treated as a zero
        ' amount. Otherwise the Object is converted implicitly to Decimal.
        If oValUkupnoKPP IsNot DBNull.Value Then
            dUkupnoKPP = oValUkupnoKPP
        Else
            dUkupnoKPP = 0
        End If


        row = DsRekapitulacija1.Tables(0).NewRow
        row("OPIS") = "Neto plaća" 'ovaj se iznos PRIJE računa... u odnosu na obrazac MO potrebno je oduzeti i KPP
        ' The crisis tax is added back to the stored net pay. For example, netoplaca 5000.00 with
        ' 100.00 of crisis tax is shown as 5100.00, and the tax itself follows as its own row.
        row("IZNOS") = String.Format("{0:0.00}", DsTotaliUstanove1.V_OD_OBRACUN_RADNIK_TOTALI.Rows(0).Item("netoplaca") + dUkupnoKPP)
        DsRekapitulacija1.Tables(0).Rows.Add(row)

        row = DsRekapitulacija1.Tables(0).NewRow
        row("OPIS") = "Posebni (krizni) porez"
        row("IZNOS") = String.Format("{0:0.00}", dUkupnoKPP)
        DsRekapitulacija1.Tables(0).Rows.Add(row)

        row = DsRekapitulacija1.Tables(0).NewRow
        row("OPIS") = "Neto naknade"
        row("IZNOS") = String.Format("{0:0.00}", DsTotaliUstanove1.V_OD_OBRACUN_RADNIK_TOTALI.Rows(0).Item("UKUPNONETONAKNADE"))
        DsRekapitulacija1.Tables(0).Rows.Add(row)

        row = DsRekapitulacija1.Tables(0).NewRow
        row("OPIS") = "Neto primanja"
        row("IZNOS") = String.Format("{0:0.00}", DsTotaliUstanove1.V_OD_OBRACUN_RADNIK_TOTALI.Rows(0).Item("netoprimanja"))
        DsRekapitulacija1.Tables(0).Rows.Add(row)

        row = DsRekapitulacija1.Tables(0).NewRow
        row("OPIS") = "Obustave"
        row("IZNOS") = String.Format("{0:0.00}", DsTotaliUstanove1.V_OD_OBRACUN_RADNIK_TOTALI.Rows(0).Item("ukupnoobustave"))
        DsRekapitulacija1.Tables(0).Rows.Add(row)

        row = DsRekapitulacija1.Tables(0).NewRow
        row("OPIS") = "Ukupno za isplatu"
        row("IZNOS") = String.Format("{0:0.00}", DsTotaliUstanove1.V_OD_OBRACUN_RADNIK_TOTALI.Rows(0).Item("ukupnozaisplatu"))
        DsRekapitulacija1.Tables(0).Rows.Add(row)

        row = DsRekapitulacija1.Tables(0).NewRow
        row("OPIS") = "Ukupno doprinosi na plaću"
        row("IZNOS") = String.Format("{0:0.00}", DsTotaliUstanove1.V_OD_OBRACUN_RADNIK_TOTALI.Rows(0).Item("ukupnodoprinosina"))
        DsRekapitulacija1.Tables(0).Rows.Add(row)


        '*********************TOTALSATI*********************
        SqlCommand1.Connection = selectConn

        ' A fresh adapter wraps the designer command SqlCommand1 on the same connection. Its rows
        ' go into the TOTALSATI table inside the totals dataset, which is the table the hours
        ' subreport is bound to.
        Dim daSelectCommand As SqlClient.SqlDataAdapter
        daSelectCommand = New SqlClient.SqlDataAdapter
        daSelectCommand.SelectCommand = SqlCommand1
        daSelectCommand.SelectCommand.Connection = selectConn

        ' The parameter is set by name, so SqlCommand1 must define @IDOBRACUN.
        daSelectCommand.SelectCommand.Parameters("@IDOBRACUN").Value = m_IDObracun

        Try
            'tablica 0
            daSelectCommand.Fill(DsTotaliUstanove1, "TOTALSATI")
        Catch ex As System.Exception
            ' A failure here is only shown in a message box. The form still opens, and the hours
            ' table may then hold no rows when printing.
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Intercepts keys before the focused control sees them; returning True marks the key as
    ''' handled.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean

        If msg.Msg = Win32.WM_KEYDOWN Or msg.Msg = Win32.WM_SYSKEYDOWN Then

            ' thier should be only one WM_KEYDOWN in msg.msg [if user hold down the key, it still counts as one.]
            Select Case keyData

                Case Keys.Escape
                    Me.Close()
                    Return True

                ' F4 builds the report from the tables filled in Load and shows it modally. Each
                ' press creates a new report object.
                Case Keys.F4

                    Dim crRekapitulacijaObracun As New rptRekapitulacijaObracun

                    Dim appSettings As New AppSettingsReader()
                    Dim s_Regos As String

                    Try

                        ' Regos is read from the application's appSettings. If reading fails, the
                        ' helper is called to save "0" under that name.
                        s_Regos = appSettings.GetValue("Regos", GetType(System.String))

                    Catch ex As Exception

                        VGHelper.Config.Save_Config_Parameter("Regos", "0")

                    End Try

                    ' Only the value "1" shows the six header objects (a picture, three texts and
                    ' two lines); any other value suppresses them.
                    If s_Regos = "1" Then

                        crRekapitulacijaObracun.ReportDefinition.ReportObjects.Item("Picture1").ObjectFormat.EnableSuppress = False
                        crRekapitulacijaObracun.ReportDefinition.ReportObjects.Item("Text1").ObjectFormat.EnableSuppress = False
                        crRekapitulacijaObracun.ReportDefinition.ReportObjects.Item("Text2").ObjectFormat.EnableSuppress = False
                        crRekapitulacijaObracun.ReportDefinition.ReportObjects.Item("Line1").ObjectFormat.EnableSuppress = False
                        crRekapitulacijaObracun.ReportDefinition.ReportObjects.Item("Text3").ObjectFormat.EnableSuppress = False
                        crRekapitulacijaObracun.ReportDefinition.ReportObjects.Item("Line2").ObjectFormat.EnableSuppress = False

                    Else

                        crRekapitulacijaObracun.ReportDefinition.ReportObjects.Item("Picture1").ObjectFormat.EnableSuppress = True
                        crRekapitulacijaObracun.ReportDefinition.ReportObjects.Item("Text1").ObjectFormat.EnableSuppress = True
                        crRekapitulacijaObracun.ReportDefinition.ReportObjects.Item("Text2").ObjectFormat.EnableSuppress = True
                        crRekapitulacijaObracun.ReportDefinition.ReportObjects.Item("Line1").ObjectFormat.EnableSuppress = True
                        crRekapitulacijaObracun.ReportDefinition.ReportObjects.Item("Text3").ObjectFormat.EnableSuppress = True
                        crRekapitulacijaObracun.ReportDefinition.ReportObjects.Item("Line2").ObjectFormat.EnableSuppress = True

                    End If

                    ' Subreports are looked up by file name and their tables by name as defined in
                    ' the report. Renaming either in the report would break these lookups.
                    Dim rdsSati As ReportDocument = crRekapitulacijaObracun.OpenSubreport("rptSati.rpt")

                    rdsSati.Database.Tables.Item("totalsati").SetDataSource(DsTotaliUstanove1.TOTALSATI)

                    Dim rdsTotali As ReportDocument = crRekapitulacijaObracun.OpenSubreport("rptTotali.rpt")

                    rdsTotali.Database.Tables.Item("dsrekapitulacija").SetDataSource(DsRekapitulacija1.dsRekapitulacija)

                    ' The calculation ID goes to the report parameter "obracun".
                    crRekapitulacijaObracun.SetParameterValue("obracun", m_IDObracun)

                    Dim pregled As New frmPregledIzvjestaja

                    ' The report is passed to the preview form before ShowDialog, which blocks
                    ' until the preview closes.
                    pregled.koji_izvjestaj(crRekapitulacijaObracun)

                    pregled.ShowDialog()

                    Return True

            End Select

            ' Keys other than Escape and F4 fall through to the default handling.
            Return MyBase.ProcessCmdKey(msg, keyData)

        End If

    End Function


End Class
