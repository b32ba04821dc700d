' Loads a chosen year's IP tax card headers (ZAGLAVLJE) and monthly details (DETALJI) into
' DsObrazacIP1, shows them in two grids and prints them through Crystal Reports. From the marked
' headers, Disketa_IP builds an IpObrazac.Ip object, serializes it, rewrites the namespace prefix
' as text and saves the XML in a folder the user picks. The form can also validate an XML file
' against the version 4.0 IP schema, collecting errors into IpGreske1 for a report. It can import
' IP forms from another payroll XML file and merge them into the loaded data. Prikazi must run
' first, because export, import and archiving all work on what it loaded.
Imports ValleVan.Win.Helper
Imports <xmlns:ip="http://e-porezna.porezna-uprava.hr/obrasci/ip/v4-0">
Imports System.Xml
Imports System.Xml.Schema
Imports System.Text.RegularExpressions
Imports VGHelper

Partial Public Class frmObrazacIP
    ''' <summary>
    ''' Filled once in frmObrazacIP_Load. Disketa_IP reads row 0 of this KORISNIK table for the
    ''' employer OIB, email and contact phones.
    ''' </summary>
    Dim ds As New ZalbeNex.KORISNIKDataSet
    Dim da As New ZalbeNex.KORISNIKDataAdapter
    ''' <summary>
    ''' Shared with ValidationEvent. validacija sets success to True before reading, any schema
    ''' error sets it False, and PORUKA holds the text of the latest error.
    ''' </summary>
    Dim success As Boolean = True
    Dim PORUKA As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Receives the KeysRow chosen in the worker selection dialog opened by SelectRADNIKIDRADNIK.
    ''' </summary>
    Dim m_FormState As New NetAdvantage.FormState
#Region " Rad s drugim formama "
    ''' <summary>
    ''' F5 prints, F9 reloads with error prompts and Escape closes; other keys go to the base class.
    ''' Messages that are not key-down events reach End Function without a Return, so the function
    ''' yields False.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If msg.Msg = WM_KEYDOWN Or msg.Msg = WM_SYSKEYDOWN Then
            Select Case keyData
                Case Keys.F5
                    Call Ispis()
                    Return True    ' signal that we've processed this key
                Case Keys.F9
                    Call Prikazi()
                    Return True    ' signal that we've processed this key
                Case Keys.Escape
                    Me.Close()
                    Return True    ' signal that we've processed this key
                Case Else
                    Return MyBase.ProcessCmdKey(msg, keyData)
            End Select
        End If
    End Function

    ''' <summary>
    ''' Opens the worker work-with form modally in row-select mode and copies the selected row's
    ''' keys into m_FormState once it closes.
    ''' </summary>
    Public Sub SelectRADNIKIDRADNIK(ByVal fillMethod As String, ByVal fillByRow As DataRow)
        Dim frmWorkWith As New NetAdvantage.cfrmRADNIKWorkWith
        frmWorkWith.WorkWithController = New NetAdvantage.WorkWithController
        frmWorkWith.WorkWithController.SelectRow = True
        frmWorkWith.WorkWithController.AddTasks = True
        frmWorkWith.WorkWithController.FillByRow = fillByRow
        frmWorkWith.WorkWithController.FillByMethod = fillMethod
        frmWorkWith.ShowDialog()
        m_FormState.KeysRow = frmWorkWith.WorkWithController.KeysRow
    End Sub


#End Region

    ''' <summary>
    ''' Grid2 (details) shows row and cell data errors on a silver background.
    ''' </summary>
    Private Sub frmObrazacIP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.UltraGrid2.DisplayLayout.Override.SupportDataErrorInfo = Infragistics.Win.UltraWinGrid.SupportDataErrorInfo.RowsAndCells
        Me.UltraGrid2.DisplayLayout.Bands(0).Override.DataErrorCellAppearance.BackColor = Color.Silver

        ' Makes the three detail amount columns writable so that they can be edited in the grid
        ' and set by dos_import.
        Me.DsObrazacIP1.DETALJI.Columns("DOHODAK").ReadOnly = False
        Me.DsObrazacIP1.DETALJI.Columns("POREZNAOSNOVICA").ReadOnly = False
        Me.DsObrazacIP1.DETALJI.Columns("NETOISPLATA").ReadOnly = False

        ' Appends a 600-second connection timeout only when the checkbox is ticked and the text
        ' "CONNECTION TIMEOUT" (matched case-insensitively) is not found past position 0. For
        ' example, "Data Source=x;Initial Catalog=y" gives IndexOf -1, so ";Connection
        ' Timeout=600" is appended.
        cn.ConnectionString = ZalbeNex.Configuration.ConnectionString + IIf(adjustTimeoutCheck.Checked And ZalbeNex.Configuration.ConnectionString.ToUpper.IndexOf("Connection Timeout".ToUpper) <= 0, ";Connection Timeout=600", "")

        ' The form-level KORISNIK data used by Disketa_IP is read here, and the year list for
        ' ucboGodina is filled.
        da.Fill(ds)
        daGodineIsplate.Fill(Me.DsGodineIsplate1, "GODINAISPLATE")
    End Sub

    ''' <summary>
    ''' Allows one silent retry in Prikazi. It is set to False on the first failure and is not set
    ''' back to True, so only the first failure in the form's lifetime gets a retry.
    ''' </summary>
    Private tryRestart As Boolean = True

    ''' <summary>
    ''' Clears DsObrazacIP1 and refills headers and details for the year in ucboGodina.
    ''' bGreskaDojava controls whether a missing year is reported with a message and focus.
    ''' </summary>
    Sub Prikazi(Optional ByVal bGreskaDojava As Boolean = True)
        Me.DsObrazacIP1.Clear()
        Dim ctrl As Control
        Try
            Dim strGreska As String
            strGreska = ""
            ' The year is the only required input, so ctrl is assigned exactly when strGreska
            ' becomes non-empty.
            If Me.ucboGodina.Value Is Nothing Then
                strGreska += vbCrLf & "- odabrati godinu"
                ctrl = Me.ucboGodina
            End If
            If strGreska <> "" Then
                If bGreskaDojava Then
                    MessageBox.Show("Za prikaz porezne kartice (obrazac IP) potrebno je:" & strGreska)
                    ctrl.Focus()
                End If
                Exit Sub
            End If
            Me.Cursor = Cursors.WaitCursor
            ' The year is passed as the combo text, and @IDRADNIK gets DBNull instead of a
            ' specific worker. The optional 600-second command timeout mirrors the
            ' connection-string setting made at Load.
            Me.daObrazacZaglavlje.SelectCommand.Parameters("@GODINA").Value = Me.ucboGodina.Text
            Me.daObrazacZaglavlje.SelectCommand.Parameters("@IDRADNIK").Value = DBNull.Value
            If Me.adjustTimeoutCheck.Checked Then Me.daObrazacZaglavlje.SelectCommand.CommandTimeout = 600
            ' Headers are filled before details so that detail rows find their parent headers
            ' through the ZAGLAVLJEDETALJI relation, which Disketa_IP uses.
            Me.daObrazacZaglavlje.Fill(Me.DsObrazacIP1.ZAGLAVLJE)
            Me.daObrazacDetalji.SelectCommand.Parameters("@GODINA").Value = Me.ucboGodina.Text
            Me.daObrazacDetalji.SelectCommand.Parameters("@IDRADNIK").Value = DBNull.Value
            If Me.adjustTimeoutCheck.Checked Then Me.daObrazacDetalji.SelectCommand.CommandTimeout = 600
            Me.daObrazacDetalji.Fill(Me.DsObrazacIP1.DETALJI)
        Catch eX As Exception
            ' The first exception triggers one retry with prompts off. Any later exception is
            ' presented as a server timeout, with optional message, source and stack trace boxes.
            If tryRestart Then
                tryRestart = False
                Prikazi(False)
            Else
                If MessageBox.Show("SQL server nije izvršio upit u dozvoljenom roku. Želite li više informacija o grešci?", "SQL server timeout", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                    MsgBox("Greška!" & vbCrLf & eX.Message)
                    MsgBox("Greška!" & vbCrLf & eX.Source)
                    MsgBox("Greška!" & vbCrLf & eX.StackTrace)
                End If
            End If
        Finally
            ' Restores the cursor on every path, including the early exit when no year is chosen.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnPrikaziPoreznuKarticu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call Prikazi()
    End Sub

    Private Sub ucboDjelatnik_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Call Prikazi(False)
    End Sub

    Private Sub ucboGodina_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Call Prikazi(False)
    End Sub

    Private Sub btnIspis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call Ispis()
    End Sub

    ''' <summary>
    ''' Prints the loaded IP data with the employer's name, address and ID number as report
    ''' parameters.
    ''' </summary>
    Private Sub Ispis()

        ' Lets pending UI messages run before the report work starts.
        Application.DoEvents()

        ' Reloads KORISNIK into a local data set, separate from the form-level ds.
        Dim ds_ As New ZalbeNex.KORISNIKDataSet
        Dim da_ As New ZalbeNex.KORISNIKDataAdapter
        da_.Fill(ds_)
        Dim FIRMANAZIV As String
        Dim FIRMAADRESA As String
        Dim FIRMAMB As String
        If ds_.KORISNIK.Rows.Count > 0 Then
            FIRMANAZIV = ds_.KORISNIK.Rows(0)("KORISNIK1NAZIV")
            FIRMAADRESA = ds_.KORISNIK.Rows(0)("KORISNIK1ADRESA") & ", " & ds_.KORISNIK.Rows(0)("KORISNIK1MJESTO")
            ' Picks the employer ID in order: JMBGKORISNIK if MBKORISNIK is blank; MBKORISNIK
            ' alone if the unit code is blank or N20 of it is 0; otherwise MBKORISNIK followed by
            ' the unit code, so "1234567" and "2" give "12345672". Any non-null OIBKORISNIK then
            ' replaces the result.
            If ds_.KORISNIK.Rows(0)("MBKORISNIK").ToString.Trim = "" Then
                FIRMAMB = ds_.KORISNIK.Rows(0)("JMBGKORISNIK")
            ElseIf ds_.KORISNIK.Rows(0)("MBKORISNIKJEDINICA").ToString.Trim = "" Or VGHelper.DBFunkcije.N20(ds_.KORISNIK.Rows(0)("MBKORISNIKJEDINICA").ToString) = 0 Then
                FIRMAMB = ds_.KORISNIK.Rows(0)("MBKORISNIK").ToString.Trim
            Else
                FIRMAMB = ds_.KORISNIK.Rows(0)("MBKORISNIK").ToString.Trim + ds_.KORISNIK.Rows(0)("MBKORISNIKJEDINICA").ToString.Trim
            End If
            If Not ds_.KORISNIK.Rows(0)("OIBKORISNIK") Is DBNull.Value Then
                FIRMAMB = ds_.KORISNIK.Rows(0)("OIBKORISNIK").ToString.Trim
            End If
        End If

        Dim rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument = New CrystalDecisions.CrystalReports.Engine.ReportDocument
        ' Picks the report layout by year: 2010 uses rptObrazacIP, while 2011 and later use
        ' rptObrazacIP2011.
        If CInt(Me.ucboGodina.Value) < 2011 Then
            rpt = New rptObrazacIP
        Else
            rpt = New rptObrazacIP2011
        End If
        ' The report binds to the whole DsObrazacIP1 as loaded by Prikazi, including both headers
        ' and details.
        rpt.SetDataSource(Me.DsObrazacIP1)
        rpt.SetParameterValue("godina", Me.ucboGodina.Value)
        rpt.SetParameterValue("firmanaziv", FIRMANAZIV)
        rpt.SetParameterValue("firmaadresa", FIRMAADRESA)
        rpt.SetParameterValue("firmamb", FIRMAMB)
        rpt.SetParameterValue("datum", Date.Today)

        ' Shows the report in the shared preview form, modally.
        Dim frmPregled As New frmPregledIzvjestaja
        frmPregled.koji_izvjestaj(rpt)
        frmPregled.ShowDialog()

    End Sub

#Region " Izrada IP obrasca na disketi"

    ' Prije poziva metode potrebno je prikazati IP obrasce za određenu godinu

    Private Sub Disketa_IP()

        ' Does nothing unless Prikazi has loaded at least one header row.
        If Me.DsObrazacIP1.ZAGLAVLJE.Rows.Count = 0 Then Exit Sub

        Dim zaglavlje As DataRow
        Dim detalj As DataRow
        Dim detalji() As DataRow

        Dim DbIP As New IpObrazac.Ip
        ' The year of payment for the whole file is taken from the first header row only.
        DbIP.IsplataUGodini = DsObrazacIP1.ZAGLAVLJE.Rows(0)("isplataugodini")
        DbIP.storno = False

        Dim oib As String
        ' The employer OIB is OIBKORISNIK when present. Otherwise it is the OIB column, with the
        ' unit code appended under the same blank-or-zero rule Ispis uses.
        If Me.ds.KORISNIK.Rows(0)("OIBKORISNIK") IsNot DBNull.Value Then
            oib = Me.ds.KORISNIK.Rows(0)("OIBKORISNIK")
        ElseIf Me.ds.KORISNIK.Rows(0)("MBKORISNIKJEDINICA").ToString.Trim = "" Or VGHelper.DBFunkcije.N20(Me.ds.KORISNIK.Rows(0)("MBKORISNIKJEDINICA").ToString) = 0 Then
            oib = Me.ds.KORISNIK.Rows(0)("OIB").ToString.Trim
        Else
            oib = Me.ds.KORISNIK.Rows(0)("OIB").ToString.Trim + Me.ds.KORISNIK.Rows(0)("MBKORISNIKJEDINICA").ToString.Trim
        End If

        ' For example, oib "12345" gives the file name "IP_12345_01.xml".
        Dim nazivdat As String = "IP_" + oib + "_01.xml"

        DbIP.Poslodavac.oib = oib

        ' The phone pattern needs "+", a country code, an area code in brackets and a 6 or 7 digit
        ' number starting with 1-9. For example, "+385(1)1234567" matches. IsMatch is not
        ' anchored, so a match anywhere in the value passes.
        Dim re As String = "\+((0?0?)[1-9]|(0?[1-9]\d)|[1-9]\d{2})\([1-9]\d?\)[1-9]\d{5,6}"
        Dim reEmail As String = "[a-zA-Z0-9]([a-zA-Z0-9_\-\.]*)[a-zA-Z0-9]@[a-zA-Z0-9]([a-zA-Z0-9_\-\.]*)(\.[a-zA-Z]{2,4})"

        ' Contact person details come straight from KORISNIK row 0.
        DbIP.Poslodavac.KontaktOsoba.Email = Me.ds.KORISNIK.Rows(0)("EMAIL")
        DbIP.Poslodavac.KontaktOsoba.Ime = Me.ds.KORISNIK.Rows(0)("KONTAKTOSOBA")
        DbIP.Poslodavac.KontaktOsoba.Prezime = Me.ds.KORISNIK.Rows(0)("KONTAKTOSOBA")

        ' The phone goes in first and the fax second, so the order in the XML follows these two
        ' calls.
        DbIP.Poslodavac.KontaktOsoba.Telefoni.TelefonCollection.Add(Me.ds.KORISNIK.Rows(0)("KONTAKTTELEFON"))
        DbIP.Poslodavac.KontaktOsoba.Telefoni.TelefonCollection.Add(Me.ds.KORISNIK.Rows(0)("KONTAKTfax"))

        ' These checks only warn; the export continues with the values as they are.
        If Not System.Text.RegularExpressions.Regex.IsMatch(Me.ds.KORISNIK.Rows(0)("EMAIL"), reEmail) Then
            MsgBox("Email u korisniku aplikacije nije upisan po pravilima za predaju IP obrazaca u XML formatu!")
        End If

        If Not System.Text.RegularExpressions.Regex.IsMatch(Me.ds.KORISNIK.Rows(0)("KONTAKTTELEFON"), re) Then
            MsgBox("Telefon u korisniku aplikacije nije upisan po pravilima za predaju IP obrazaca u XML formatu!")
        End If

        If Not System.Text.RegularExpressions.Regex.IsMatch(Me.ds.KORISNIK.Rows(0)("KONTAKTfax"), re) Then
            MsgBox("Telefax u korisniku aplikacije nije upisan po pravilima za predaju IP obrazaca u XML formatu!")
        End If

        ' p is the index of the form being built in IpObrazacCollection. After the loop it equals
        ' the number of forms written, which the cover sheet receives.
        Dim p As Integer = 0

        ' Running totals for one form. They are summed per month and zeroed after each form's
        ' Ukupno is written.
        Dim C_uk_bruto As Decimal
        Dim C_dohodak As Decimal
        Dim C_dopr As Decimal
        Dim kPa As Decimal
        Dim C_neto_isplata As Decimal
        Dim C_osn_odb As Decimal
        Dim C_por_prir_ukup As Decimal
        Dim C_por_osn As Decimal
        Dim C_por_olakse As Decimal
        Dim prazniMjesec As Object

        ' Only marked headers (the oznacen column, toggled in UltraGrid1 or the explorer bar) that
        ' have at least one detail row produce a form.
        For Each zaglavlje In DsObrazacIP1.ZAGLAVLJE.Rows
            If zaglavlje("oznacen") = True Then
                detalji = zaglavlje.GetChildRows("ZAGLAVLJEDETALJI")

                If detalji.Length > 0 Then

                    ' Add() appends an empty form, and index p then addresses that new entry.
                    DbIP.IpObrasci.IpObrazacCollection.Add()

                    ' Header identifiers "1", "2" and "3" map to the enum values. Any other value
                    ' leaves the identifikator at its default.
                    If zaglavlje("ipidentifikator") = "1" Then
                        DbIP.IpObrasci.IpObrazacCollection(p).identifikator = IpObrazac.IdentifikatorIpObrascaTip._1  'Prvi IP obrazac (plaća)
                    ElseIf zaglavlje("ipidentifikator") = "2" Then
                        DbIP.IpObrasci.IpObrazacCollection(p).identifikator = IpObrazac.IdentifikatorIpObrascaTip._2  'Drugi IP obrazac (otpremnina, naknada plaće, regres, pomoć i sl.)
                    ElseIf zaglavlje("ipidentifikator") = "3" Then
                        DbIP.IpObrasci.IpObrazacCollection(p).identifikator = IpObrazac.IdentifikatorIpObrascaTip._3  'Treći IP obrazac (dohodak po posebnim propisima)
                    End If

                    DbIP.IpObrasci.IpObrazacCollection(p).isplataZaGodinu = zaglavlje("ISPLATAZAGODINU")

                    If Not zaglavlje("oib") Is DBNull.Value Then
                        DbIP.IpObrasci.IpObrazacCollection(p).Obveznik.Radnik.oib = zaglavlje("oib")
                    Else
                        DbIP.IpObrasci.IpObrazacCollection(p).Obveznik.Radnik.oib = "00000000000"
                    End If

                    ' Every form is written with the income type PL.
                    DbIP.IpObrasci.IpObrazacCollection(p).Obveznik.Radnik.VrPrimanja = IpObrazac.VrPrimanjaRadnikTip.PL

                    ' q indexes the month entries of the current form and advances once per detail
                    ' row.
                    Dim q As Integer = 0

                    For Each detalj In detalji

                        ' A detail row whose rounded bruto, net, tax base and tax are all zero
                        ' goes through Mjeseci.Add instead of creating a MjesecCollection entry
                        ' with month and municipality.
                        If (VGHelper.DBFunkcije.RoundUP(detalj("ukupnobruto")) = 0 And VGHelper.DBFunkcije.RoundUP(detalj("netoisplata")) = 0 And VGHelper.DBFunkcije.RoundUP(detalj("poreznaosnovica")) = 0 And VGHelper.DBFunkcije.RoundUP(detalj("ukupnoporeziprirez")) = 0) Then
                            DbIP.IpObrasci.IpObrazacCollection(p).Mjeseci.Add(prazniMjesec)
                        Else
                            DbIP.IpObrasci.IpObrazacCollection(p).Mjeseci.MjesecCollection.Add()
                            DbIP.IpObrasci.IpObrazacCollection(p).Mjeseci.MjesecCollection(q).mjIspl = detalj("mjesecisplate")
                            DbIP.IpObrasci.IpObrazacCollection(p).Mjeseci.MjesecCollection(q).sifGrOp = detalj("idopcinestanovanja")
                        End If

                        ' Each amount is rounded with RoundUP and written only when the result is
                        ' non-zero, so zero amounts are omitted from that month.
                        If VGHelper.DBFunkcije.RoundUP(detalj("ukupnobruto")) <> 0 Then
                            DbIP.IpObrasci.IpObrazacCollection(p).Mjeseci.MjesecCollection(q).IsplPlMir = VGHelper.DBFunkcije.RoundUP(detalj("ukupnobruto"))
                        End If

                        If VGHelper.DBFunkcije.RoundUP(detalj("ukupnodoprinosi")) <> 0 Then
                            DbIP.IpObrasci.IpObrazacCollection(p).Mjeseci.MjesecCollection(q).UplDopr = VGHelper.DBFunkcije.RoundUP(detalj("ukupnodoprinosi"))
                        End If

                        If VGHelper.DBFunkcije.RoundUP(detalj("ukupnoporeznopriznateolaksice")) <> 0 Then
                            DbIP.IpObrasci.IpObrazacCollection(p).Mjeseci.MjesecCollection(q).UplPremOsig = VGHelper.DBFunkcije.RoundUP(detalj("ukupnoporeznopriznateolaksice"))
                        End If

                        If VGHelper.DBFunkcije.RoundUP(detalj("ukupnooo")) <> 0 Then
                            DbIP.IpObrasci.IpObrazacCollection(p).Mjeseci.MjesecCollection(q).OsobOdb = VGHelper.DBFunkcije.RoundUP(detalj("ukupnooo"))
                        End If

                        If VGHelper.DBFunkcije.RoundUP(detalj("UKUPNOPOREZNOPRIZNATEOLAKSICE")) <> 0 Then
                            DbIP.IpObrasci.IpObrazacCollection(p).Mjeseci.MjesecCollection(q).UplPremOsig = VGHelper.DBFunkcije.RoundUP(detalj("UKUPNOPOREZNOPRIZNATEOLAKSICE"))
                        End If

                        If VGHelper.DBFunkcije.RoundUP(detalj("dohodak")) <> 0 Then
                            DbIP.IpObrasci.IpObrazacCollection(p).Mjeseci.MjesecCollection(q).Dohodak = VGHelper.DBFunkcije.RoundUP(detalj("dohodak"))
                        End If

                        If VGHelper.DBFunkcije.RoundUP(detalj("poreznaosnovica")) <> 0 Then
                            DbIP.IpObrasci.IpObrazacCollection(p).Mjeseci.MjesecCollection(q).PorOsn = VGHelper.DBFunkcije.RoundUP(detalj("poreznaosnovica"))
                        End If

                        If VGHelper.DBFunkcije.RoundUP(detalj("ukupnoporeziprirez")) <> 0 Then
                            DbIP.IpObrasci.IpObrazacCollection(p).Mjeseci.MjesecCollection(q).UplPorPrir = VGHelper.DBFunkcije.RoundUP(detalj("ukupnoporeziprirez"))
                        End If

                        ' The PosPorez amount is taken only when it is non-null and positive. A
                        ' failure to set it is only logged, but the amount still counts toward
                        ' kPa.
                        If Not detalj("KRIZNIPOREZ") Is DBNull.Value AndAlso VGHelper.DBFunkcije.RoundUP(detalj("KRIZNIPOREZ")) > 0 Then
                            Try
                                DbIP.IpObrasci.IpObrazacCollection(p).Mjeseci.MjesecCollection(q).PosPorez = VGHelper.DBFunkcije.RoundUP(detalj("KRIZNIPOREZ"))
                            Catch ex As Exception
                                Console.WriteLine("Greška pri upisu KPa ...")
                            End Try
                            kPa = kPa + VGHelper.DBFunkcije.RoundUP(detalj("KRIZNIPOREZ"))
                        End If

                        ' A failure to set NetoIspl is logged to the console with the worker OIB
                        ' and amounts, and the loop goes on.
                        Try
                            If VGHelper.DBFunkcije.RoundUP(detalj("netoisplata")) <> 0 Then
                                DbIP.IpObrasci.IpObrazacCollection(p).Mjeseci.MjesecCollection(q).NetoIspl = VGHelper.DBFunkcije.RoundUP(detalj("netoisplata"))
                            End If
                        Catch ex As Exception : Console.WriteLine(zaglavlje("oib") + ": " + detalj("ukupnobruto") + ", " + detalj("netoisplata")) : End Try

                        ' Totals add the same RoundUP values that are written per month, zeros
                        ' included. Ukupno therefore equals the sum of the written month figures.
                        C_uk_bruto = C_uk_bruto + VGHelper.DBFunkcije.RoundUP(detalj("ukupnobruto"))
                        C_dopr = C_dopr + VGHelper.DBFunkcije.RoundUP(detalj("ukupnodoprinosi"))
                        C_por_olakse = C_por_olakse + VGHelper.DBFunkcije.RoundUP(detalj("ukupnoporeznopriznateolaksice"))
                        C_osn_odb = C_osn_odb + VGHelper.DBFunkcije.RoundUP(detalj("ukupnooo"))
                        C_dohodak = C_dohodak + VGHelper.DBFunkcije.RoundUP(detalj("dohodak"))
                        C_por_osn = C_por_osn + VGHelper.DBFunkcije.RoundUP(detalj("poreznaosnovica"))
                        C_por_prir_ukup = C_por_prir_ukup + VGHelper.DBFunkcije.RoundUP(detalj("ukupnoporeziprirez"))
                        C_neto_isplata = C_neto_isplata + VGHelper.DBFunkcije.RoundUP(detalj("netoisplata"))

                        q = q + 1

                    Next

                    ' The form totals are written once all of its months are processed.
                    DbIP.IpObrasci.IpObrazacCollection(p).Ukupno.IsplPlMir = C_uk_bruto
                    DbIP.IpObrasci.IpObrazacCollection(p).Ukupno.UplDopr = C_dopr
                    DbIP.IpObrasci.IpObrazacCollection(p).Ukupno.UplPremOsig = C_por_olakse
                    DbIP.IpObrasci.IpObrazacCollection(p).Ukupno.OsobOdb = C_osn_odb
                    DbIP.IpObrasci.IpObrazacCollection(p).Ukupno.Dohodak = C_dohodak
                    DbIP.IpObrasci.IpObrazacCollection(p).Ukupno.PorOsn = C_por_osn
                    DbIP.IpObrasci.IpObrazacCollection(p).Ukupno.UplPorPrir = C_por_prir_ukup
                    DbIP.IpObrasci.IpObrazacCollection(p).Ukupno.NetoIspl = C_neto_isplata
                    DbIP.IpObrasci.IpObrazacCollection(p).Ukupno.PosPorez = kPa

                    ' The totals are reset here so that the next marked worker starts from zero.
                    C_uk_bruto = 0
                    C_dopr = 0
                    C_por_olakse = 0
                    C_osn_odb = 0
                    C_dohodak = 0
                    C_por_osn = 0
                    C_por_prir_ukup = 0
                    C_neto_isplata = 0
                    kPa = 0

                    p = p + 1

                End If

            End If

        Next

        ' Any failure while choosing the folder, writing, rewriting or printing the cover sheet
        ' ends in a single error message.
        Try

            Dim fDlg As New FolderBrowserDialog

            ' If drive A: is missing, the user is asked about a floppy, and the dialog is preset
            ' to A: only on Yes. The folder dialog is shown in every case.
            If Not System.IO.Directory.Exists("A:\") Then
                If MessageBox.Show("Jeste li ubacili disketu u disketni pogon?", "Disketa za banku", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    fDlg.SelectedPath = "A:"
                End If
            Else
                fDlg.SelectedPath = "A:"
            End If

            If fDlg.ShowDialog = Windows.Forms.DialogResult.OK Then

                'Pišem Output Stream za XML
                Dim StreamWriter1 As New System.IO.StreamWriter(fDlg.SelectedPath & "\" & nazivdat & ".tmp")

                ' The serializer writes to a ".tmp" file first, so the text can be rewritten
                ' before the final file is created.
                Dim XmlSerializer As New System.Xml.Serialization.XmlSerializer(GetType(IpObrazac.Ip), "dd")
                Try
                    XmlSerializer.Serialize(StreamWriter1, DbIP)
                Finally
                    StreamWriter1.Close()
                End Try
                StreamWriter1 = Nothing
                Dim StreamReader1 As New System.IO.StreamReader(fDlg.SelectedPath & "\" & nazivdat & ".tmp")
                Dim sbBuffer As String = StreamReader1.ReadToEnd
                ' Every element name starting with "Ip" gets the "ip:" prefix, in both start and
                ' end tags. For example, "<IpObrazac" becomes "<ip:IpObrazac" and "</Ip>" becomes
                ' "</ip:Ip>".
                sbBuffer = sbBuffer.Replace("<Ip", "<ip:Ip")
                ' XmlSerializer writes a colon in a name as "_x003A_", and this line turns it back
                ' into ":".
                sbBuffer = sbBuffer.Replace("_x003A_", ":")
                sbBuffer = sbBuffer.Replace("</Ip", "</ip:Ip")
                ' Turns the default namespace declaration into a declaration of the "ip" prefix
                ' that the renamed elements now use.
                sbBuffer = sbBuffer.Replace("xmlns=", "xmlns:ip=")
                ' Both older version markers are rewritten to the v4-0 namespace used by the
                ' validator and the importer.
                sbBuffer = sbBuffer.Replace("v2-0", "v4-0")
                sbBuffer = sbBuffer.Replace("v3-0", "v4-0")
                ' Changes the case of the encoding name in the XML declaration only; the bytes
                ' written are unchanged.
                sbBuffer = sbBuffer.Replace("utf-8", "UTF-8")

                StreamReader1.Close()
                StreamReader1 = Nothing
                Dim StreamWriter2 As New System.IO.StreamWriter(fDlg.SelectedPath & "\" & nazivdat)
                Try
                    StreamWriter2.Write(sbBuffer)
                Finally
                    StreamWriter2.Close()
                End Try

                ' The temporary file is removed only after the final file has been written and
                ' closed.
                System.IO.File.Delete(fDlg.SelectedPath & "\" & nazivdat & ".tmp")

                MsgBox("Datoteka uspješno spremljena u: " & fDlg.SelectedPath & "\" & nazivdat)

                ' The cover sheet receives one file, the count p of forms written and the selected
                ' year, with KORISNIK freshly loaded as its data source.
                If MsgBox("Želite li ispisati popratni list? ", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                    Dim rpt As New rptIPPopratni
                    Dim ds_ As New ZalbeNex.KORISNIKDataSet
                    Dim da_ As New ZalbeNex.KORISNIKDataAdapter
                    ds_.KORISNIK.Clear()
                    da_.Fill(ds_)

                    rpt.SetDataSource(ds_)
                    rpt.SetParameterValue("brojdatoteka", 1)
                    rpt.SetParameterValue("brojipobrazaca", p)
                    rpt.SetParameterValue("godina", Me.ucboGodina.Value)

                    Dim frmPopratni As New frmPregledIzvjestaja
                    frmPopratni.koji_izvjestaj(rpt)
                    frmPopratni.ShowDialog()

                End If

            End If

        Catch ex As Exception
            MsgBox("Greška: " & ex.Message)
        End Try

    End Sub

#End Region

#Region " XML datoteka - XSD validacija"

    ''' <summary>
    ''' Lets the user pick an XML file, starting in c:\, and validates it against the IP schema.
    ''' </summary>
    Private Sub Provjeri_XML()

        Dim openFileDialog As New OpenFileDialog()
        openFileDialog.RestoreDirectory = True
        openFileDialog.InitialDirectory = "c:\"
        openFileDialog.Filter = "XML datoteke (*.XML)|*.xml|Sve datoteke (*.*)|*.*"
        openFileDialog.FilterIndex = 1

        If openFileDialog.ShowDialog() = DialogResult.OK Then
            validacija(openFileDialog.FileName)
        End If

    End Sub

    ''' <summary>
    ''' Validates the file against the version 4.0 IP schema. Each error becomes a row in
    ''' IpGreske1.ipgreske, and the user is offered an error report when any error occurs.
    ''' </summary>
    Private Sub validacija(ByVal nazivdat As String)

        Dim schemas As New XmlSchemaCollection

        Try
            ' The schema file name is relative, so it is looked up from the current working
            ' directory. A load failure is only shown, and reading still goes ahead.
            schemas.Add("http://e-porezna.porezna-uprava.hr/obrasci/ip/v4-0", "ip-obrazac_4_0.xsd")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' Make sure the UTF-8 characters are preserved.
        Dim readD As New XmlTextReader(nazivdat)
        readD.Normalization = True

        Dim reader As New XmlValidatingReader(readD)

        reader.Schemas.Add(schemas)
        reader.ValidationType = ValidationType.Schema

        ' The flag and the error table are reset before reading, so results from a previous file
        ' do not carry over.
        success = True
        IpGreske1.ipgreske.Clear()

        Try
            Dim eventHandler As ValidationEventHandler = New ValidationEventHandler(AddressOf ValidationEvent)
            AddHandler reader.ValidationEventHandler, eventHandler

            ' The empty loop only drives the reader through the whole document. Each schema error
            ' calls ValidationEvent along the way.
            Do
            Loop While reader.Read()

            reader.Close()

            Dim VALIDACIJA As String

            If success Then
                VALIDACIJA = "uspješna"
            Else
                VALIDACIJA = "neuspješna"
            End If

            If VALIDACIJA = "neuspješna" Then

                If MsgBox("Validacija dokumenta: " + VALIDACIJA + " - Želite li ispisati specifikaciju grešaka?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                    Dim rpt As New rptIPGreske
                    rpt.SetDataSource(Me.IpGreske1)
                    Dim frmPregled As New frmPregledIzvjestaja
                    frmPregled.koji_izvjestaj(rpt)
                    frmPregled.ShowDialog()

                End If

            End If

            MsgBox("Validacija dokumenta: " + VALIDACIJA)

        Catch ex As XmlException
            ' Malformed XML stops the reader and ends up here, and no success message is shown in
            ' that case.
            MsgBox("XmlException: {0} " + ex.ToString)

        Catch ex As Exception
            System.Console.WriteLine("Exception: {0} " + ex.ToString)
        End Try
    End Sub

    ' Stroga pretpostavka na kojoj počiva XSD validacija jest činjenica 
    ' da se elementi u InstanceDocumentu moraju pojavljivati navedenim redoslijedom ...

    Public Sub ValidationEvent(ByVal errorid As Object, ByVal args As ValidationEventArgs)
        ' Builds a short error line from the text between the first and the last apostrophe of the
        ' message, plus line and column. It then adds that line to IpGreske1 for the error report.
        Dim ColOffset As Integer
        success = False
        Dim ColOffset2 As Integer

        ' For example, "The 'X' element is invalid" gives offsets 4 and 6, so Substring(5, 1)
        ' yields "X".
        ColOffset = args.Exception.Message.IndexOf("'")
        ColOffset2 = args.Exception.Message.LastIndexOf("'")

        PORUKA = "Greška na elementu: "

        PORUKA = PORUKA + args.Exception.Message.Substring((ColOffset + 1), (ColOffset2 - ColOffset - 1))
        ' Removes the namespace text followed by a colon, leaving just the local element name.
        PORUKA = PORUKA.Replace("http://e-porezna.porezna-uprava.hr/obrasci/ip/v4-0:", "")

        ' For example, the result is "Greška na elementu: X Linija: 12 Kolona: 5".
        PORUKA = PORUKA & " Linija: " & args.Exception.LineNumber & " Kolona: " & args.Exception.LinePosition & vbNewLine

        Dim newRowIp As DataRow

        newRowIp = IpGreske1.ipgreske.NewRow

        newRowIp("nazivgreske") = PORUKA

        IpGreske1.ipgreske.Rows.Add(newRowIp)
    End Sub

#End Region

#Region "XML validacija"

    ''' <summary>
    ''' Reads the whole file through a validating reader that has no schema added, so it uses the
    ''' reader's default validation type. Errors set m_Success False and are added to IpGreske1
    ''' through ValidationCallBack.
    ''' </summary>
    Private Function validatexml(ByVal infile As String) As Boolean
        ' Create a validating reader
        Dim xmltr As New XmlTextReader(infile)
        Dim xmlvr As New XmlValidatingReader(xmltr)


        AddHandler xmlvr.ValidationEventHandler, AddressOf ValidationCallBack

        ' Read the input file

        m_Success = True

        Do
            ' do nothing
        Loop While xmlvr.Read

        xmlvr.Close()

        Return m_Success

    End Function

    ''' <summary>
    ''' This result flag is separate from success, so validatexml and validacija do not affect each
    ''' other.
    ''' </summary>
    Dim m_Success As Boolean = True

    ' The event handler when a validity error is found
    Private Sub ValidationCallBack(ByVal sender As Object, ByVal args As ValidationEventArgs)
        ' Set success to false for error message and update the dataset
        m_Success = False

        Dim newRowIp As DataRow

        newRowIp = IpGreske1.ipgreske.NewRow

        newRowIp("nazivgreske") = args.Message

        IpGreske1.ipgreske.Rows.Add(newRowIp)

    End Sub


#End Region

    ''' <summary>
    ''' Changing the year reloads the data without prompts.
    ''' </summary>
    Private Sub ucboGodina_ValueChanged1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucboGodina.ValueChanged
        Call Prikazi(False)
    End Sub

    ''' <summary>
    ''' Dispatches explorer bar items by key. The archive items use "IP.xml" in the current
    ''' directory, and the import item requires data loaded first.
    ''' </summary>
    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Select Case e.Item.Key
            Case "ispisi" : Call Me.Ispis()
            Case "oznaci"
                Dim newRowzag As DataRow
                ' Marks every header, so Disketa_IP exports every worker with details.
                For Each newRowzag In DsObrazacIP1.ZAGLAVLJE.Rows
                    newRowzag.Item("oznacen") = True
                Next
            Case "skini"
                Dim newRowzag As DataRow
                For Each newRowzag In DsObrazacIP1.ZAGLAVLJE.Rows
                    newRowzag.Item("oznacen") = False
                Next
            ' Archives only when there is loaded data, so an empty set never overwrites the file.
            Case "ARHIVA"
                If DsObrazacIP1.ZAGLAVLJE.Rows.Count > 0 Then
                    DsObrazacIP1.WriteXml("IP.xml")
                End If
            Case "IMPORTDOS"
                If DsObrazacIP1.ZAGLAVLJE.Rows.Count = 0 Then
                    MsgBox("Potrebno je prvo učitati podatke za godinu, te nakon toga izvršiti import podataka iz XML datoteke (DOS plaća)")
                    Exit Sub
                End If
                dos_import()
            Case "disketa"
                Call Disketa_IP()
            Case "provjeri"
                Call Provjeri_XML()
            ' Reads the archive only into an empty data set; with rows already loaded, the item
            ' does nothing.
            Case "OTVORIARHIVU"
                If DsObrazacIP1.ZAGLAVLJE.Rows.Count = 0 Then
                    DsObrazacIP1.ReadXml("IP.xml")
                    Exit Sub
                End If
        End Select
    End Sub

    Private Sub frmObrazacIP_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Clears the main form's flag that this form is shown. ParentForm must be a frmMain for
        ' this cast to work.
        CType(Me.ParentForm, NetAdvantage.frmMain).m_bPrikazanoObrazacIP = False
    End Sub

    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow

        ' Double-clicking a header row flips its oznacen mark, which decides whether Disketa_IP
        ' exports it.
        If CBool(UltraGrid1.Rows.Item(e.Row.Index).Cells.Item("oznacen").Value) = True Then
            UltraGrid1.Rows.Item(e.Row.Index).Cells.Item("oznacen").Value = False
        Else
            UltraGrid1.Rows.Item(e.Row.Index).Cells.Item("oznacen").Value = True
        End If

    End Sub

    Private Sub UltraGrid2_DoubleClickRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid2.DoubleClickRow

        ' Val keeps the leading number of the input, so "12a" gives 12. Cancel returns an empty
        ' string, which gives 0.
        Dim SIF_OPCINE As Integer = Val(InputBox("Izmjena šifre općine: ", "Izmjena šifre općine", e.Row.Cells("IDOPCINESTANOVANJA").Text))

        ' The new code is written to the underlying DataRow, so it reaches Disketa_IP's sifGrOp.
        CType(e.Row.ListObject, DataRowView).Row.Item("IDOPCINESTANOVANJA") = SIF_OPCINE
        Me.UltraGrid2.Show()

    End Sub

    ''' <summary>
    ''' Commits pending grid edits, then writes the data set to a file named "GODINA" and reads it
    ''' back.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.UltraGrid1.UpdateData()
        Me.DsObrazacIP1.WriteXml("GODINA")
        Me.DsObrazacIP1.Clear()
        Me.DsObrazacIP1.ReadXml("GODINA")

    End Sub

    ' Import IP obrazaca iz XML datoteke (DOS plaće)

    Sub dos_import()

        ' Imports IP forms from a chosen XML file into a staging data set ds_. Rows are built only
        ' for workers already loaded or found in RADNIK, and ds_ is merged into DsObrazacIP1 at
        ' the end.
        Dim fd As OpenFileDialog = New OpenFileDialog
        fd.RestoreDirectory = True
        Dim dos_plaća As New Xml.XmlDocument
        ' With no resolver, loading resolves no external resources referenced by the file.
        dos_plaća.XmlResolver = Nothing
        Dim OIB_string As String
        Dim ds_ As New dsObrazacIP
        Dim newRowdet As DataRow = Nothing

        If fd.ShowDialog() = DialogResult.OK Then

            Try
                dos_plaća.Load(fd.FileName)
            Catch ex As Exception
                MsgBox("Greška kod učitavanja XML datoteke!")
                Exit Sub
            End Try

            Dim nsmgr As New Xml.XmlNamespaceManager(dos_plaća.NameTable)
            nsmgr.AddNamespace("ip", "http://e-porezna.porezna-uprava.hr/obrasci/ip/v4-0")

            Dim KeyElement As System.Xml.XmlElement
            Dim KeyElement1 As System.Xml.XmlElement
            Dim NodeName As String

            ' The "ip:" prefix is used when prefixed Ip elements exist; otherwise names are
            ' unprefixed. If NodeName stays Nothing, Nothing + "IpObrazac" is just "IpObrazac".
            If dos_plaća.GetElementsByTagName("ip:Ip") IsNot Nothing Or dos_plaća.GetElementsByTagName("Ip") IsNot Nothing Then
                If dos_plaća.GetElementsByTagName("ip:Ip").Count > 0 Then
                    NodeName = "ip:"
                ElseIf dos_plaća.GetElementsByTagName("Ip").Count > 0 Then
                    NodeName = ""
                End If

                For Each KeyElement In dos_plaća.GetElementsByTagName(NodeName + "IpObrazac")

                    Dim radnikON As Short = 0

                    ' Counts loaded headers with this worker's OIB. An exception during the lookup
                    ' is ignored and leaves the count at 0.
                    Try
                        radnikON = DsObrazacIP1.ZAGLAVLJE.Select("OIB = " + KeyElement.GetElementsByTagName(NodeName + "Radnik")(0).Attributes.GetNamedItem("oib").Value).Length
                    Catch ex As Exception
                    End Try

                    Dim dodajemonoganenaen As Boolean
                    dodajemonoganenaen = False

                    ' For a worker missing from the loaded data, the worker is looked up by OIB in
                    ' RADNIK. If found, a header row is added directly to DsObrazacIP1 and the
                    ' worker is flagged as newly added.
                    If radnikON <= 0 Then
                        MsgBox("Radnik (OIB: " + KeyElement.GetElementsByTagName(NodeName + "Radnik")(0).Attributes.GetNamedItem("oib").Value + ") ne postoji u IP obrascu ...")

                        Dim OIB_zaglavlje As String = KeyElement.GetElementsByTagName(NodeName + "Radnik")(0).Attributes.GetNamedItem("oib").Value
                        Dim OIB_oduzmi As New System.Data.SqlClient.SqlCommand
                        OIB_oduzmi.CommandText = "SELECT JMBG, IME, PREZIME, ULICA, KUCNIBROJ, MJESTO FROM RADNIK WHERE OIB = @OIB"
                        OIB_oduzmi.Parameters.AddWithValue("@OIB", OIB_zaglavlje)

                        OIB_oduzmi.Connection = cn
                        ' The connection is opened only when needed and is not closed here; only
                        ' the reader is closed on both branches.
                        If cn.State <> ConnectionState.Open Then cn.Open()
                        Dim dr1 As SqlClient.SqlDataReader = OIB_oduzmi.ExecuteReader

                        If dr1.HasRows Then
                            dr1.Read()
                            Dim JMBGzaglavlje As String = dr1("JMBG")
                            Dim IMEzaglavlje As String = dr1("IME")
                            Dim PREZIMEzaglavlje As String = dr1("PREZIME")
                            Dim ADRESAzaglavlje As String = dr1("ULICA") & " " & dr1("KUCNIBROJ") & ", " & dr1("MJESTO")
                            dr1.Close()
                            MsgBox("Radnik nađen, JMBG: " + JMBGzaglavlje)
                            OIB_string = JMBGzaglavlje
                            dodajemonoganenaen = True

                            Dim newRowzag As DataRow

                            newRowzag = DsObrazacIP1.ZAGLAVLJE.NewRow

                            newRowzag("JMBG") = OIB_string
                            newRowzag("OIB") = OIB_zaglavlje
                            newRowzag("IPIDENTIFIKATOR") = KeyElement.GetAttribute("identifikator")
                            newRowzag("IME") = IMEzaglavlje
                            newRowzag("PREZIME") = PREZIMEzaglavlje
                            newRowzag("ADRESA") = ADRESAzaglavlje
                            newRowzag("ISPLATAZAGODINU") = KeyElement.GetAttribute("isplataZaGodinu")
                            newRowzag("ISPLATAUGODINI") = dos_plaća.GetElementsByTagName(NodeName + "IsplataUGodini")(0).InnerText

                            DsObrazacIP1.ZAGLAVLJE.AddZAGLAVLJERow(newRowzag)
                        Else
                            dr1.Close()
                            MsgBox("Radnik nije nađen.")
                        End If
                    End If

                    If radnikON > 0 Or dodajemonoganenaen Then
                        Dim newRowzag As DataRow

                        ' The staging header in ds_ repeats the OIB, identifier and years from the
                        ' XML so that Merge can combine it with the loaded data.
                        newRowzag = ds_.ZAGLAVLJE.NewRow

                        newRowzag("OIB") = KeyElement.GetElementsByTagName(NodeName + "Radnik")(0).Attributes.GetNamedItem("oib").Value
                        ' For a worker who was already loaded, the JMBG comes from the first
                        ' matching loaded header and is reused by the month rows below.
                        If dodajemonoganenaen = False Then
                            newRowzag("JMBG") = DsObrazacIP1.ZAGLAVLJE.Select("OIB = " + KeyElement.GetElementsByTagName(NodeName + "Radnik")(0).Attributes.GetNamedItem("oib").Value)(0).Item("JMBG")
                            OIB_string = newRowzag("JMBG")
                        Else
                            newRowzag("JMBG") = OIB_string
                        End If
                        newRowzag("IPIDENTIFIKATOR") = KeyElement.GetAttribute("identifikator")
                        newRowzag("ISPLATAZAGODINU") = KeyElement.GetAttribute("isplataZaGodinu")
                        newRowzag("ISPLATAUGODINI") = dos_plaća.GetElementsByTagName(NodeName + "IsplataUGodini")(0).InnerText
                        Try
                            ds_.ZAGLAVLJE.Rows.Add(newRowzag)
                        Catch ex As Exception
                            MsgBox(ex.Message)
                        End Try

                        If dodajemonoganenaen = True Then MsgBox("Dodajem radnika ...")

                        ' Each Mjesec element of this form becomes one staged detail row when the
                        ' condition below holds.
                        For Each KeyElement1 In KeyElement.GetElementsByTagName(NodeName + "Mjesec")

                            Dim AKO As Boolean = False

                            ' A month is staged when details for this OIB are already loaded or
                            ' when the worker was just added from RADNIK.
                            If KeyElement.GetElementsByTagName(NodeName + "Radnik")(0).Attributes.GetNamedItem("oib").Value IsNot IO.Stream.Null AndAlso (DsObrazacIP1.DETALJI.Select("OIB = " + KeyElement.GetElementsByTagName(NodeName + "Radnik")(0).Attributes.GetNamedItem("oib").Value).Length > 0 Or dodajemonoganenaen) Then

                                AKO = True

                                newRowdet = ds_.DETALJI.NewRow

                                ' The month attribute goes through BrojVodeceNule with the
                                ' arguments 2, 0, False and an empty string before it is stored.
                                newRowdet("MJESECISPLATE") = VGHelper.DBFunkcije.BrojVodeceNule(KeyElement1.GetAttribute("mjIspl"), 2, 0, False, "")
                                newRowdet("OIB") = KeyElement.GetElementsByTagName(NodeName + "Radnik")(0).Attributes.GetNamedItem("oib").Value
                                newRowdet("JMBG") = OIB_string
                                If KeyElement1.GetElementsByTagName(NodeName + "PosPorez").Count > 0 Then
                                    newRowdet("KRIZNIPOREZ") = Val(KeyElement1.GetElementsByTagName(NodeName + "PosPorez")(0).InnerText)
                                End If
                                newRowdet("IPIDENTIFIKATOR") = KeyElement.GetAttribute("identifikator")
                                ' Each amount element must be present. Empty text stores 0;
                                ' otherwise the decimal point becomes a comma, so "1234.56" is
                                ' stored as "1234,56" and converts under a comma-decimal culture.
                                newRowdet("UKUPNOBRUTO") = IIf(KeyElement1.GetElementsByTagName(NodeName + "IsplPlMir")(0).InnerText = "", 0, KeyElement1.GetElementsByTagName(NodeName + "IsplPlMir")(0).InnerText.Replace(".", ","))
                                newRowdet("UKUPNODOPRINOSI") = IIf(KeyElement1.GetElementsByTagName(NodeName + "UplDopr")(0).InnerText = "", 0, KeyElement1.GetElementsByTagName(NodeName + "UplDopr")(0).InnerText.Replace(".", ","))
                                newRowdet("UKUPNOPOREZNOPRIZNATEOLAKSICE") = IIf(KeyElement1.GetElementsByTagName(NodeName + "UplPremOsig")(0).InnerText = "", 0, KeyElement1.GetElementsByTagName(NodeName + "UplPremOsig")(0).InnerText.Replace(".", ","))
                                newRowdet("DOHODAK") = IIf(KeyElement1.GetElementsByTagName(NodeName + "Dohodak")(0).InnerText = "", 0, KeyElement1.GetElementsByTagName(NodeName + "Dohodak")(0).InnerText.Replace(".", ","))
                                newRowdet("UKUPNOOO") = IIf(KeyElement1.GetElementsByTagName(NodeName + "OsobOdb")(0).InnerText = "", 0, KeyElement1.GetElementsByTagName(NodeName + "OsobOdb")(0).InnerText.Replace(".", ","))
                                newRowdet("POREZNAOSNOVICA") = IIf(KeyElement1.GetElementsByTagName(NodeName + "PorOsn")(0).InnerText = "", 0, KeyElement1.GetElementsByTagName(NodeName + "PorOsn")(0).InnerText.Replace(".", ","))
                                newRowdet("UKUPNOPOREZIPRIREZ") = IIf(KeyElement1.GetElementsByTagName(NodeName + "UplPorPrir")(0).InnerText = "", 0, KeyElement1.GetElementsByTagName(NodeName + "UplPorPrir")(0).InnerText.Replace(".", ","))
                                newRowdet("NETOISPLATA") = IIf(KeyElement1.GetElementsByTagName(NodeName + "NetoIspl")(0).InnerText = "", 0, KeyElement1.GetElementsByTagName(NodeName + "NetoIspl")(0).InnerText.Replace(".", ","))
                                newRowdet("IDOPCINESTANOVANJA") = KeyElement1.GetAttribute("sifGrOp")

                                Console.WriteLine(newRowdet("MJESECISPLATE") & ", " & newRowdet("JMBG") & ", " & newRowdet("IPIDENTIFIKATOR"))

                            End If

                            ' A failed Add, such as a constraint violation, is shown and skipped,
                            ' and the other months still import.
                            Try
                                If AKO = True Then ds_.DETALJI.Rows.Add(newRowdet)
                            Catch ex As Exception
                                MsgBox(ex.Message)
                            End Try

                        Next

                    End If

                Next

            Else
                MsgBox("Obrazac ne zadovoljava propisanu formu!")
            End If

        End If
        ' The merge runs even when the dialog is cancelled, and an empty ds_ then adds nothing.
        ' With preserveChanges True, the current values of matching rows in DsObrazacIP1 are kept.
        DsObrazacIP1.Merge(ds_, True)

    End Sub
End Class
