' Lets the user pick a month range and a set of gross pay elements for one worker, then totals and
' averages that worker's calculated amounts and hours over the range. Load shows the worker's
' name, fills the checklist with element type 2 names and presets the range. The two date pickers
' snap their values to whole months. The Calc button loads the worker's type 2 calculation rows,
' keeps those inside the range whose element is checked, and divides the totals by the inclusive
' month count.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient

Public Class frmProsjekBrutoElemenata

    Dim radnikID As Integer
    ''' <summary>
    ''' Set to True just before code assigns a picker value, so the next ValueChanged for that
    ''' picker only clears the flag instead of snapping the date again.
    ''' </summary>
    Dim dateODchanged, dateDOchanged As Boolean

    ''' <summary>
    ''' The id is stored before the controls exist; Load and the Calc button both read it.
    ''' </summary>
    Public Sub New(ByVal idradnik As Integer)
        radnikID = idradnik
        InitializeComponent()
    End Sub

    Private Sub btnZatvori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZatvori.Click
        Me.Close()
    End Sub

    Private Sub frmProsjekBrutoElemenata_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'postavi default vrijednosti razdoblja
        dateODchanged = True
        ' DateSerial rolls a month of zero or below back into the previous year, so in January
        ' this gives the first day of October of the year before.
        dteOD.Value = DateSerial(DateTime.Now.Year, DateTime.Now.Month - 3, 1)
        dateDOchanged = True
        Dim prosliMjesec As Date = DateTime.Now.AddMonths(-1)
        ' Last day of the previous month, so the default range covers the three whole months
        ' before the current one.
        dteDO.Value = DateSerial(prosliMjesec.Year, prosliMjesec.Month, DateTime.DaysInMonth(prosliMjesec.Year, prosliMjesec.Month))

        'popuni radnika
        Dim radnikAdapter As New ZalbeNex.RADNIKDataAdapter
        radnikAdapter.FillByIDRADNIK(dsRadnik, radnikID)
        ' Expects the id to match a worker row; the label shows surname, then first name.
        lblRadnik.Text = dsRadnik.RADNIK.Rows(0).Item("PREZIME") + " " + dsRadnik.RADNIK.Rows(0).Item("IME")

        'popuni edit checklistbox bruto elementima
        Dim elementAdapter As New ZalbeNex.ELEMENTDataAdapter
        ' Type 2 is the same element type the Calc query filters on. The checklist holds only
        ' names, which IsElementSelected maps back to ids.
        elementAdapter.FillByIDVRSTAELEMENTA(dsElementi, 2)
        Dim row As ZalbeNex.ELEMENTDataSet.ELEMENTRow
        For Each row In dsElementi.ELEMENT.Rows
            chlstElementi.Items.Add(row.NAZIVELEMENT)
        Next row
    End Sub

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        Dim mjeseci, razlikaMjeseci As Integer

        'dohvati potrebne podatke
        Dim SQLQuery As String = "SELECT IDOBRACUN, ELEMENTRAZDOBLJEOD, ELEMENTRAZDOBLJEDO, OBRSATNICA, " & _
                                        "OBRSATI, OBRIZNOS, IDELEMENT " & _
                                        "FROM OBRACUN2 " & _
                                        "WHERE IDVRSTAELEMENTA = 2 AND IDRADNIK = @IDRADNIK GROUP BY IDOBRACUN, ELEMENTRAZDOBLJEOD, ELEMENTRAZDOBLJEDO, " & _
                                        "OBRSATNICA, OBRSATI, OBRIZNOS, IDELEMENT"

        Dim prosjekBrutoDataAdapter As New SqlDataAdapter(SQLQuery, ZalbeNex.Configuration.ConnectionString)
        prosjekBrutoDataAdapter.SelectCommand.Parameters.AddWithValue("@IDRADNIK", radnikID)
        Dim prosjekBrutoDS As New ProsjekBrutoDS()
        ' Rows are loaded before the checks below. Grouping on every selected column returns each
        ' distinct row once.
        prosjekBrutoDataAdapter.Fill(prosjekBrutoDS.ProsjekBruto)

        'provjeri razdoblje
        If Date.Parse(dteOD.Value) >= Date.Parse(dteDO.Value) Then
            MessageBox.Show("Datum kraja razdoblja mora uvijek biti veći.", "Datum", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        'ako nije odabran elementBruto, nista nemam izracunat
        If chlstElementi.CheckedItems.Count = 0 Then
            MessageBox.Show("Odaberite bar jedan bruto element.", "Elementi", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim iznosSuma, iznosProsjek, satiSuma, satiProsjek, satnicaSuma, prosjekSatnica, satnicaProsjek, satnicaIzProsjeka As Decimal
        iznosSuma = 0
        iznosProsjek = 0
        satiSuma = 0
        satiProsjek = 0
        satnicaSuma = 0
        prosjekSatnica = 0
        satnicaProsjek = 0
        satnicaIzProsjeka = 0
        razlikaMjeseci = 0

        'broj mjeseci u razdoblju
        mjeseci = (Date.Parse(dteDO.Value).Year - Date.Parse(dteOD.Value).Year) * 12 + 1
        ' The inclusive month count is yearDiff*12 + 1 plus this month difference, which may be
        ' negative. For November to February of the next year, it is 12 + 1 + (2 - 11) = 4. Both
        ' branches compute the same difference. The start must precede the end, so the count is at
        ' least 1 and the divisions below never divide by zero.
        If Date.Parse(dteOD.Value).Month <= Date.Parse(dteDO.Value).Month Then
            razlikaMjeseci = Date.Parse(dteDO.Value).Month - Date.Parse(dteOD.Value).Month
        ElseIf Date.Parse(dteOD.Value).Month > Date.Parse(dteDO.Value).Month Then
            razlikaMjeseci = Date.Parse(dteDO.Value).Month - Date.Parse(dteOD.Value).Month
        End If

        For Each row As ProsjekBrutoDS.ProsjekBrutoRow In prosjekBrutoDS.ProsjekBruto.Rows
            'dodaj sumu iznosa bruto elementima
            If row.ELEMENTRAZDOBLJEOD >= dteOD.Value And row.ELEMENTRAZDOBLJEDO <= dteDO.Value And IsElementSelected(row.IDELEMENT) Then
                iznosSuma = iznosSuma + row.OBRIZNOS
                satiSuma = satiSuma + row.OBRSATI
                satnicaSuma = satnicaSuma + row.OBRSATNICA
            End If
        Next

        ' Averages are per month of the range, including months that have no rows.
        iznosProsjek = iznosSuma / (razlikaMjeseci + mjeseci)
        satiProsjek = satiSuma / (razlikaMjeseci + mjeseci)

        ' Hourly figures need hours; with none, they stay 0. Example: 9000 over 3 months with 480
        ' hours gives 3000 per month, 160 hours per month and 18.75 per hour. Only that last rate
        ' is shown.
        If satiSuma > 0 Then
            prosjekSatnica = satnicaSuma / (razlikaMjeseci + mjeseci)
            satnicaProsjek = iznosSuma / satiSuma
            satnicaIzProsjeka = iznosProsjek / satiProsjek
        End If

        'nanesi podatke na formu
        lblMjeseci.Text = CStr(razlikaMjeseci + mjeseci)
        lblElemenata.Text = CStr(chlstElementi.CheckedItems.Count)
        lblIznosSuma.Text = iznosSuma.ToString("0.00") & " kn"
        lblIznosProsjek.Text = iznosProsjek.ToString("0.00") & " kn"
        lblSatiSuma.Text = satiSuma.ToString("0.00")
        lblSatiProsjek.Text = satiProsjek.ToString("0.00")
        lblSatnicaProsjek.Text = satnicaProsjek.ToString("0.000000")

    End Sub

    ''' <summary>
    ''' Looks up the element name for the id in the loaded element rows, then checks whether that
    ''' name is among the checked items. The id is expected to be in those rows, and any checked
    ''' item with the same name matches.
    ''' </summary>
    Public Function IsElementSelected(ByVal id As Integer) As Boolean
        Dim nazivElementa As String = dsElementi.ELEMENT.Select("IDELEMENT = " & id.ToString)(0)("NAZIVELEMENT")
        Dim item As String
        For Each item In chlstElementi.CheckedItems
            If item = nazivElementa Then Return True
        Next
        Return False
    End Function

    Private Sub dteOD_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dteOD.ValueChanged
        ' Snaps a user change to the first day of its month. The assignment raises ValueChanged
        ' again, and the True flag turns that nested call into a no-op.
        If Not dateODchanged Then
            dateODchanged = True
            Dim datum As Date = dteOD.Value
            dteOD.Value = DateSerial(datum.Year, datum.Month, 1)
            dateODchanged = False
        Else
            dateODchanged = False
        End If
    End Sub

    Private Sub dteDO_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dteDO.ValueChanged
        ' Snaps a user change to the last day of its month. DaysInMonth gives the right length for
        ' each month, including February in leap years.
        If Not dateDOchanged Then
            dateDOchanged = True
            Dim datum As Date = dteDO.Value
            dteDO.Value = DateSerial(datum.Year, datum.Month, DateTime.DaysInMonth(datum.Year, datum.Month))
            dateDOchanged = False
        Else
            dateDOchanged = False
        End If
    End Sub
End Class
