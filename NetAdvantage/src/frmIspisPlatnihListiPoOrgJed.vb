' Builds and previews a Crystal Reports payroll-style document from the OBRACUNDataSet the caller
' supplies, optionally limited to the entries checked in lstOrgJed. Callers must set ObracunDS,
' KorisnikDS, OrgJedDS and SifraObr before the form loads, because Load and Ispis read them
' directly. Ispis first adds database-looked-up bank and element data to the shared dataset's
' rows, then chooses a report class from odabirIzvjestaja, _krizni and GodinaIsplate. It then
' binds the tables, builds the record selection formula and sets parameters before showing
' frmPregledIzvjestaja modally. F4 and btnIspis both run Ispis, and Escape closes the form.
Imports CrystalDecisions.CrystalReports.Engine
Imports ZalbeNex

Public Class frmIspisPlatnihListiPoOrgJed

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Me.Size = New Size(316, 204)
    End Sub

    ''' <summary>
    ''' An Escape key-down closes the form and returns True so the key is consumed; other key-downs
    ''' go to the base class, and non-key-down messages reach End Function and return the default
    ''' False.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If msg.Msg = Win32.WM_KEYDOWN Or msg.Msg = Win32.WM_SYSKEYDOWN Then
            ' ESC
            Select Case keyData
                Case Keys.Escape
                    Me.Close()
                    Return True
            End Select

            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
    End Function

    ''' <summary>
    ''' _krizni picks rptPlatnaLista and binds the KrizniPorezStavke table; _volonterskiRad is only
    ''' passed to the report in the non-krizni, year 2010 or later PlatnaLista case.
    ''' </summary>
    Private _krizni As Boolean = False
    Private _volonterskiRad As Boolean = False

    Public Property Krizni() As Boolean
        Get
            Return _krizni
        End Get
        Set(ByVal Value As Boolean)
            _krizni = Value
        End Set
    End Property

    Public Property VolonterskiRad() As Boolean
        Get
            Return _volonterskiRad
        End Get
        Set(ByVal Value As Boolean)
            _volonterskiRad = Value
        End Set
    End Property

    ''' <summary>
    ''' Sent as MJ_FOND_SATI for every report except rptStaraPlatnaLista and the PotpisnaLista
    ''' choice.
    ''' </summary>
    Public MjBrojSati As Double = 0

    ''' <summary>
    ''' Concatenated between single quotes into the report's record selection formula, so it must be
    ''' valid inside a Crystal string literal.
    ''' </summary>
    Private sifraobracuna As String
    Public Property SifraObr() As String
        Get
            Return sifraobracuna
        End Get
        Set(ByVal Value As String)
            sifraobracuna = Value
        End Set
    End Property

    Private dsObracun As OBRACUNDataSet
    Public Property ObracunDS() As OBRACUNDataSet
        Get
            Return dsObracun
        End Get
        Set(ByVal Value As OBRACUNDataSet)
            dsObracun = Value
        End Set
    End Property

    Private dsDodatno As New DataSet("DODATNO")

    Private dsKorisnik As KORISNIKDataSet
    Public Property KorisnikDS() As KORISNIKDataSet
        Get
            Return dsKorisnik
        End Get
        Set(ByVal Value As KORISNIKDataSet)
            dsKorisnik = Value
        End Set
    End Property

    Private dsOrgJed As ORGDIODataSet
    Public Property OrgJedDS() As ORGDIODataSet
        Get
            Return dsOrgJed
        End Get
        Set(ByVal Value As ORGDIODataSet)
            dsOrgJed = Value
        End Set
    End Property

    ''' <summary>
    ''' Wraps the Prethodneisplate1 component, whose _PRETHODNEISPLATE table feeds the
    ''' rptOstaleIsplate.rpt subreport.
    ''' </summary>
    Public Property PrethodneIsplate() As PRETHODNEISPLATE
        Get
            Return Prethodneisplate1
        End Get
        Set(ByVal Value As PRETHODNEISPLATE)
            Prethodneisplate1 = Value
        End Set
    End Property

    ''' <summary>
    ''' Raw Crystal formula text appended as " AND (...)". Nothing or an empty string compare equal
    ''' to "" in VB, so either one leaves only the IDOBRACUN filter.
    ''' </summary>
    Private sListaIDRadnik As String
    Public Property ListaRadnika() As String
        Get
            Return sListaIDRadnik
        End Get
        Set(ByVal Value As String)
            sListaIDRadnik = Value
        End Set
    End Property

    ''' <summary>
    ''' Ispis recognises only "PlatnaLista" and "PotpisnaLista" when choosing the report class.
    ''' </summary>
    Public odabirIzvjestaja As String = "PlatnaLista"

    Private Sub frmIspisPlatnihListiPoOrgJed_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.F4
                Ispis()
        End Select
    End Sub

    Private Sub btnIspis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIspis.Click
        Ispis()
    End Sub

    Private Sub btnZatvori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZatvori.Click
        Close()
    End Sub

    Private Sub Ispis()
        ' With chkSve unchecked and nothing ticked there would be nothing to print, so the method
        ' stops before changing the cursor or the data.
        If Me.chkSve.Checked = False And Me.lstOrgJed.CheckedItems.Count = 0 Then
            MessageBox.Show("Morate odabrati barem jednu organizacijsku jedinicu za ispis.", "Greska", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        Me.Cursor = Cursors.WaitCursor

        ' Each OBRACUN1 row with a non-null, positive ZasticeniIznos gets its own connection and
        ' query. ISNULL keeps both halves of the "name#account" result, so "BankA#123" splits into
        ' "BankA" and "123". On an error the cursor is reset and the exception rethrown, and
        ' Finally disposes the connection either way.
        Dim r_prv As Integer
        For r_prv = 0 To dsObracun.OBRACUN1.Rows.Count - 1
            Dim dtrRow As DataRow
            dtrRow = dsObracun.OBRACUN1.Rows(r_prv)
            If Not dtrRow("ZasticeniIznos") Is System.DBNull.Value Then
                If dtrRow("ZasticeniIznos") > 0 Then
                    Dim cnn As New SqlClient.SqlConnection(g_sCnnString)
                    Try
                        Dim cmdCount As New SqlClient.SqlCommand
                        cmdCount.CommandText = "SELECT ISNULL(NazivBanke1, '') + '#' + ISNULL(Tekuci2, '') " & _
                        "FROM Radnik LEFT JOIN Banke ON Radnik.IdBanke2 = Banke.IDBanke " & _
                        "WHERE Radnik.IdRadnik = @IdRadnik"
                        cmdCount.Parameters.AddWithValue("@IdRadnik", dtrRow("IdRadnik"))
                        cmdCount.Connection = cnn
                        If cnn.State <> ConnectionState.Open Then cnn.Open()
                        Dim sBankaiBrojRacuna As String = cmdCount.ExecuteScalar
                        cnn.Close()
                        dtrRow("NazivBanke1Zasticeni") = sBankaiBrojRacuna.Split(New Char() {"#"c})(0)
                        dtrRow("TekuciZasticeni") = sBankaiBrojRacuna.Split(New Char() {"#"c})(1)
                    Catch
                        Me.Cursor = Cursors.Default
                        Throw
                    Finally
                        cnn.Dispose()
                    End Try
                End If
            End If
        Next

        ' Clone copies only the schema, so dtTemp starts empty and is filled only when chkSve is
        ' unchecked.
        Dim dtTemp As OBRACUNDataSet.OBRACUN1DataTable = dsObracun.OBRACUN1.Clone
        If Me.chkSve.Checked = False Then
            Dim drr As OBRACUNDataSet.OBRACUN1Row
            dtTemp.Clear()
            Dim iter As Object
            Dim sTemp As String
            For Each iter In Me.lstOrgJed.CheckedItems
                sTemp = CType(iter, String)
                ' Quotes are doubled for the DataTable.Select literal, so O'Neil becomes O''Neil.
                ' Matching rows for each checked entry are appended, and the fixed NERASPOREĐENI
                ' entry matches only rows holding that exact text.
                For Each drr In dsObracun.OBRACUN1.Select("ORGANIZACIJSKIDIO = '" + sTemp.Replace("'", "''") + "'")
                    Dim drrNoviRow As OBRACUNDataSet.OBRACUN1Row = dtTemp.NewOBRACUN1Row
                    drrNoviRow.ItemArray = drr.ItemArray
                    dtTemp.AddOBRACUN1Row(drrNoviRow)
                Next
            Next
        End If

        Dim rptStavkeIzvjestaja As ReportDocument

        ' For PlatnaLista, krizni gives rptPlatnaLista; otherwise GodinaIsplate 2010 or later
        ' gives rptPlatnaListaBezKP, and for example 2009 gives rptStaraPlatnaLista.
        If odabirIzvjestaja = "PlatnaLista" Then
            If _krizni Or dsObracun.OBRACUN(0)("GodinaIsplate") >= 2010 Then
                If _krizni Then
                    rptStavkeIzvjestaja = New rptPlatnaLista
                Else
                    rptStavkeIzvjestaja = New rptPlatnaListaBezKP
                End If
            Else
                rptStavkeIzvjestaja = New rptStaraPlatnaLista
            End If
        ElseIf odabirIzvjestaja = "PotpisnaLista" Then
            rptStavkeIzvjestaja = New rptPotpisnaLista
        End If

        Dim s As New frmPregledIzvjestaja
        ' OBRACUN is always bound in full, while OBRACUN1 is bound to either the filtered copy or
        ' the whole table.
        rptStavkeIzvjestaja.Database.Tables("OBRACUN").SetDataSource(dsObracun.OBRACUN)

        If chkSve.Checked = False Then
            rptStavkeIzvjestaja.Database.Tables("OBRACUN1").SetDataSource(dtTemp)
        Else
            rptStavkeIzvjestaja.Database.Tables("OBRACUN1").SetDataSource(dsObracun.OBRACUN1)
        End If

        ' The column is added to the caller's dataset on the first print and reused on later
        ' prints. Each OBRACUN2 row then gets ZBRAJASATEUFONDSATI for its IDELEMENT through a new
        ' connection per row.
        If dsObracun.OBRACUN2.Columns.Contains("ULAZIUZBROJSATI") = False Then
            dsObracun.OBRACUN2.Columns.Add("ULAZIUZBROJSATI", Type.GetType("System.Boolean"))
        End If
        Dim dtr As DataRow
        For Each dtr In dsObracun.OBRACUN2.Rows
            Dim cmd As New SqlClient.SqlCommand("SELECT ZBRAJASATEUFONDSATI FROM ELEMENT WHERE IDELEMENT = @IDELEMENT")
            cmd.Parameters.AddWithValue("@IDELEMENT", dtr("IDELEMENT"))
            cmd.Connection = New SqlClient.SqlConnection(g_sCnnString)
            If cmd.Connection.State = ConnectionState.Closed Then
                cmd.Connection.Open()
            End If
            dtr("ULAZIUZBROJSATI") = cmd.ExecuteScalar
            cmd.Connection.Close()
        Next
        rptStavkeIzvjestaja.Database.Tables("OBRACUN2").SetDataSource(dsObracun.OBRACUN2)
        rptStavkeIzvjestaja.Database.Tables("OBRACUN3").SetDataSource(dsObracun.OBRACUN3)
        rptStavkeIzvjestaja.Database.Tables("OBRACUN4").SetDataSource(dsObracun.OBRACUN4)
        rptStavkeIzvjestaja.Database.Tables("OBRACUN5").SetDataSource(dsObracun.OBRACUN5)
        rptStavkeIzvjestaja.Database.Tables("OBRACUN6").SetDataSource(dsObracun.OBRACUN6)
        rptStavkeIzvjestaja.Database.Tables("OBRACUN7").SetDataSource(dsObracun.OBRACUN7)

        ' Looks up the table by name in dsObracun.Tables; if no table has that name, dtKrizni
        ' stays Nothing when it is bound.
        If _krizni And odabirIzvjestaja <> "PotpisnaLista" Then
            Dim dtKrizni As DataTable = Nothing
            Dim dt As DataTable
            For Each dt In dsObracun.Tables
                If dt.TableName = "KrizniPorezStavke" Then
                    dtKrizni = dt
                End If
            Next
            rptStavkeIzvjestaja.Database.Tables("KrizniPorezStavke").SetDataSource(dtKrizni)
        End If

        ' Ispis ostalih isplata
        If odabirIzvjestaja <> "PotpisnaLista" Then
            Dim oRptOstale As ReportDocument = rptStavkeIzvjestaja.OpenSubreport("rptOstaleIsplate.rpt")
            oRptOstale.Database.Tables("PRETHODNEISPLATE").SetDataSource(Prethodneisplate1._PRETHODNEISPLATE)
        End If

        rptStavkeIzvjestaja.RecordSelectionFormula = "{OBRACUN.IDOBRACUN} = '" + sifraobracuna + "'"
        If sListaIDRadnik <> "" Then
            rptStavkeIzvjestaja.RecordSelectionFormula += " AND (" + sListaIDRadnik + ")"
        End If
        ' These give the first and last day of the obracun month; for example, month 4 gives day 1
        ' and, through AddMonths(1).AddDays(-1), day 30.
        Dim datjeftin1, datjeftin2 As Date
        datjeftin1 = New Date(dsObracun.OBRACUN.Rows(0).Item("godinaobracuna"), dsObracun.OBRACUN.Rows(0).Item("mjesecobracuna"), 1)
        datjeftin2 = datjeftin1.AddMonths(1).AddDays(-1)

        If odabirIzvjestaja = "PlatnaLista" Then
            ' Together with the outer test, this sets VolonterskiRad only when rptPlatnaListaBezKP
            ' was chosen.
            If _krizni Or dsObracun.OBRACUN(0)("GodinaIsplate") >= 2010 Then
                If Not _krizni Then
                    rptStavkeIzvjestaja.SetParameterValue("VolonterskiRad", _volonterskiRad)
                End If
            End If
        End If
        ' All company parameters come from the first KORISNIK row, so that table must hold at
        ' least one row.
        rptStavkeIzvjestaja.SetParameterValue("NAZIV_FIRME", dsKorisnik.KORISNIK.Rows(0).Item("KORISNIK1NAZIV"))
        rptStavkeIzvjestaja.SetParameterValue("ADRESA_FIRME", dsKorisnik.KORISNIK.Rows(0).Item("KORISNIK1ADRESA"))
        rptStavkeIzvjestaja.SetParameterValue("ADRESA_FIRME2", dsKorisnik.KORISNIK.Rows(0).Item("KORISNIK1MJESTO"))
        rptStavkeIzvjestaja.SetParameterValue("MATICNI_BROJ", dsKorisnik.KORISNIK.Rows(0).Item("MBKORISNIK"))
        rptStavkeIzvjestaja.SetParameterValue("TELEFON", dsKorisnik.KORISNIK.Rows(0).Item("KONTAKTTELEFON"))
        rptStavkeIzvjestaja.SetParameterValue("FAX", dsKorisnik.KORISNIK.Rows(0).Item("KONTAKTFAX"))
        ' This test compares the class name (without its namespace) as a string, so renaming a
        ' report class changes which parameters are set.
        If rptStavkeIzvjestaja.GetType().Name <> "rptStaraPlatnaLista" Then
            rptStavkeIzvjestaja.SetParameterValue("OIB_FIRME", dsKorisnik.KORISNIK.Rows(0).Item("OIBKORISNIK"))
            ' The two columns are joined with a hyphen, so "1234" and "5678" give "1234-5678".
            rptStavkeIzvjestaja.SetParameterValue("ZR_FIRME", dsKorisnik.KORISNIK.Rows(0).Item("KORISNIK1VBDI") & "-" & dsKorisnik.KORISNIK.Rows(0).Item("KORISNIK1ZIRO"))
            rptStavkeIzvjestaja.SetParameterValue("DATUM_ISPLATE", datumIsplateDate.Value)
            rptStavkeIzvjestaja.SetParameterValue("SORTBYNAME", CheckBoxSortByName.Checked)
            If odabirIzvjestaja <> "PotpisnaLista" Then
                rptStavkeIzvjestaja.SetParameterValue("MJ_FOND_SATI", MjBrojSati)
            End If
            ' StazUKoef comes from the first Korisnik row returned by TOP 1 and is converted to
            ' Boolean before it is passed.
            If (rptStavkeIzvjestaja.GetType().Name = "rptPlatnaListaBezKP") Then
                Dim cmd As New SqlClient.SqlCommand("SELECT TOP 1 STAZUKOEFICIJENTU FROM Korisnik")
                cmd.Connection = New SqlClient.SqlConnection(g_sCnnString)
                If cmd.Connection.State = ConnectionState.Closed Then
                    cmd.Connection.Open()
                End If
                Dim bTmp As Boolean = CType(cmd.ExecuteScalar, Boolean)
                cmd.Connection.Close()
                rptStavkeIzvjestaja.SetParameterValue("StazUKoef", bTmp)
            End If
        End If

        s.koji_izvjestaj(rptStavkeIzvjestaja)

        ' ShowDialog blocks until the preview closes. Only then are the preview and report
        ' disposed and the wait cursor reset.
        s.ShowDialog()
        s.Dispose()
        rptStavkeIzvjestaja.Close()
        rptStavkeIzvjestaja.Dispose()

        Me.Cursor = Cursors.Default


    End Sub

    Private Sub chkSve_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSve.CheckedChanged
        ' Disabling the list leaves earlier ticks in place, but Ispis ignores them while chkSve is
        ' checked.
        lstOrgJed.Enabled = Not chkSve.Checked
    End Sub

    ''' <summary>
    ''' Requires OrgJedDS to be set before the form is shown. The payment date defaults to now, and
    ''' the fixed NERASPOREĐENI entry is listed before each ORGANIZACIJSKIDIO from ORGDIO, in row
    ''' order.
    ''' </summary>
    Private Sub frmIspisPlatnihListiPoOrgJed_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        datumIsplateDate.Value = Date.Now
        Me.lstOrgJed.Items.Add("NERASPOREĐENI")
        Dim r_prv As Integer
        For r_prv = 0 To dsOrgJed.ORGDIO.Rows.Count - 1
            Dim drr As ORGDIODataSet.ORGDIORow = dsOrgJed.ORGDIO.Rows(r_prv)
            Me.lstOrgJed.Items.Add(drr.ORGANIZACIJSKIDIO)
        Next
    End Sub
End Class
