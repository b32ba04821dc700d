' Computes an employee's annual income tax settlement inside the payroll form and writes the
' resulting correction back into the current payroll run. Editing the deduction or relief box runs
' GodisnjiObracunPoreza_Izracunaj. It recomputes the base, tax and surtax, stores them in
' GodisnjiObracunPoreza, refreshes the municipality totals, and fills the difference and
' correction boxes. The correction boxes' TextChanged handlers clamp the typed amounts and keep
' the net correction in step. The apply button pushes the corrections into the OBRACUN4 and
' OBRACUN1 dataset rows, saves them and reloads the employee. Every method reads the selected
' UltraGrid2 row and the run code in sifraobracuna, so a row must be selected.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinExplorerBar
Imports System.Math
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports Infragistics.Win
Imports VB = Microsoft.VisualBasic
Imports Infragistics.Documents.Report
Imports Infragistics.Documents.Report.Text
Imports Infragistics.Win.UltraWinToolbars

Imports Infragistics.Win.Printing


Partial Public Class frmObracun
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Difference is the annual result minus what was already withheld, so a negative value is a
    ''' refund and a positive one is extra tax owed. Example: annual tax 1000 against 1200 withheld
    ''' gives -200. A positive difference is forced to 0 unless allowAddChk is checked or
    ''' DoplataPorezaPrireza is set.
    ''' </summary>
    Private Sub GodisnjiObracunPoreza_Razlike(ByVal primjeniNaObracun As Boolean)

        Dim sifraObr As String = sifraobracuna.Text
        Dim godina As Integer = Val(godinaisplate.Text)
        Dim sifraRadnik As Integer = CInt(UltraGrid2.Selected.Rows(0).Cells("IdRadnik").Value)
        Dim cnn As New SqlClient.SqlConnection(g_sCnnString)
        Dim cmd As SqlClient.SqlCommand
        Dim sSQL As String
        Dim sifraOpcinaStanovanja As Integer
        Dim porezDiff, prirezDiff, netoDiff As Decimal

        ' Decimal.Parse throws on empty or non-numeric text; the TextChanged callers catch and
        ' discard that exception.
        porezDiff = Decimal.Parse(yearObracunPorezText.Text) - Decimal.Parse(yearPorezText.Text)
        prirezDiff = Decimal.Parse(yearObracunPrirezText.Text) - Decimal.Parse(yearPrirezText.Text)

        If porezDiff > 0 And allowAddChk.Checked = False And DoplataPorezaPrireza = False Then
            porezDiff = 0
        End If
        If prirezDiff > 0 And allowAddChk.Checked = False And DoplataPorezaPrireza = False Then
            prirezDiff = 0
        End If

        ' Net moves opposite to tax: porezDiff -200 and prirezDiff -36 give netoDiff 236.
        netoDiff = -1 * (porezDiff + prirezDiff)


        sSQL = "SELECT SifraOpcineStanovanja FROM Obracun1 oo1 WHERE oo1.IdObracun = @IdObracun AND oo1.IdRadnik = " & sifraRadnik.ToString
        cmd = New SqlClient.SqlCommand(sSQL, cnn)
        cmd.Parameters.AddWithValue("@IdObracun", sifraObr)

        If cnn.State <> ConnectionState.Open Then cnn.Open()
        sifraOpcinaStanovanja = cmd.ExecuteScalar
        cnn.Close()


        yearDiffPorezText.Text = porezDiff.ToString
        yearDiffPrirezText.Text = prirezDiff.ToString
        yearDiffNetoText.Text = netoDiff.ToString

        ' On a recalculation the corrections start at the full difference. Their TextChanged
        ' handlers then clamp them to the municipality totals.
        If primjeniNaObracun = False Then
            ispravakPorezText.Text = yearDiffPorezText.Text
            ispravakPrirezText.Text = yearDiffPrirezText.Text
        End If

        If primjeniNaObracun = True Then
            ' Passes the corrections, not the raw differences, with overflow False, so refunds
            ' cannot drive a stored amount below zero.
            GodisnjiObracunPoreza_IzmjeniObracunPlace(Decimal.Parse(ispravakPorezText.Text), Decimal.Parse(ispravakPrirezText.Text), False)
        End If
    End Sub

    Private Sub yearObracunOdbitakText_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles yearObracunOdbitakText.TextChanged
        ' Resetting Text raises this handler again, so the calculation runs in that nested call
        ' and once more here.
        If yearObracunOdbitakText.Text.Length = 0 Then
            yearObracunOdbitakText.Text = "0"
        End If
        ' Any parse or database error leaves the form as it was, and the apply button keeps its
        ' previous state.
        Try
            GodisnjiObracunPoreza_Izracunaj()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub yearObracunOlaksiceText_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles yearObracunOlaksiceText.TextChanged
        If yearObracunOlaksiceText.Text.Length = 0 Then
            yearObracunOlaksiceText.Text = "0"
        End If

        Try
            GodisnjiObracunPoreza_Izracunaj()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Order matters: RacunajObracunRadnik fills the annual tax, surtax and municipality total
    ''' boxes, which Razlike and the correction clamps then read. The apply button is enabled only
    ''' if both steps finish without throwing.
    ''' </summary>
    Private Sub GodisnjiObracunPoreza_Izracunaj()
        GodisnjiObracunPoreza_RacunajObracunRadnik()
        GodisnjiObracunPoreza_Razlike(False)
        unesiUObracunButton.Enabled = True
    End Sub

    Private Sub unesiUObracunButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles unesiUObracunButton.Click
        ' Applies the corrections, then reloads the employee, so the boxes show the amounts now
        ' stored.
        GodisnjiObracunPoreza_Razlike(True)

        Dim radnikId As Integer = CInt(UltraGrid2.Selected.Rows(0).Cells("IdRadnik").Value)
        GodisnjiObracunPoreza_LoadRadnik(radnikId)

    End Sub

    ''' <summary>
    ''' Base is bruto minus contributions, deduction and reliefs, rounded to cents and floored at 0.
    ''' Example: 120000 - 24000 - 26400 - 0 = 69600. In the open-ended branch that gives tax 3168 +
    ''' 10800 = 13968. A surtax rate of 18 gives 2514.24, and net is 120000 - 24000 - 13968 -
    ''' 2514.24 = 79517.76.
    ''' </summary>
    Private Sub GodisnjiObracunPoreza_RacunajObracunRadnik()
        Dim cnn As New SqlClient.SqlConnection(g_sCnnString)
        Dim cmd As SqlClient.SqlCommand

        Dim sifraObr As String = sifraobracuna.Text
        Dim godina As Integer = Val(godinaisplate.Text)
        Dim stopaPrireza As Decimal
        Dim porez, prirez, neto As Decimal
        Dim osnovica As Decimal
        Dim sifraRadnik As Integer = CInt(UltraGrid2.Selected.Rows(0).Cells("IdRadnik").Value)
        Dim sSQL As String
        Dim poc As Integer

        osnovica = Decimal.Parse(yearBrutoText.Text) - Decimal.Parse(yearDoprinosiText.Text) - Decimal.Parse(yearObracunOdbitakText.Text) - Decimal.Parse(yearObracunOlaksiceText.Text)

        osnovica = Math.Round(osnovica, 2)

        If osnovica < 0 Then
            osnovica = 0
        End If

        porez = GodisnjiObracunPoreza_Porez(osnovica, godina)


        ' The surtax rate comes from the selected grid row and is a percentage, hence the division
        ' by 100.
        stopaPrireza = CDec(UltraGrid2.Selected.Rows(0).Cells("OpcinaStanovanjaPrirez").Value)

        ' Surtax is taken from the unrounded tax; both values are rounded only afterwards.
        prirez = (porez * stopaPrireza) / 100.0

        porez = Math.Round(porez, 2)
        prirez = Math.Round(prirez, 2)

        ' Net subtracts only contributions, tax and surtax, because the deduction and reliefs
        ' lower the base but are not paid out of the gross.
        neto = Math.Round(Decimal.Parse(yearBrutoText.Text) - Decimal.Parse(yearDoprinosiText.Text) - porez - prirez, 2)

        yearObracunOsnovicaText.Text = Math.Round(osnovica, 2).ToString
        yearObracunPorezText.Text = porez.ToString
        yearObracunPrirezText.Text = prirez.ToString
        yearObracunNetoText.Text = neto.ToString

        ' Counts rows with the same year, run and employee, so each such key gets one stored row,
        ' updated in place or inserted once.
        sSQL = "SELECT Count(*) FROM GodisnjiObracunPoreza WHERE Godina = " & godina.ToString & " AND IdObracun = @IdObracun AND IdRadnik = " & sifraRadnik.ToString
        cmd = New SqlClient.SqlCommand(sSQL, cnn)
        cmd.Parameters.AddWithValue("@IdObracun", sifraObr)
        If cnn.State <> ConnectionState.Open Then cnn.Open()
        poc = cmd.ExecuteScalar
        cnn.Close()

        If poc > 0 Then
            ' Decimal ToString follows the current culture, which may use a comma separator;
            ' replacing it with a dot gives SQL a valid numeric literal.
            sSQL = "UPDATE GodisnjiObracunPoreza SET Odbitak = " & Decimal.Parse(yearObracunOdbitakText.Text).ToString().Replace(",", ".") & ", Olaksice = " & Decimal.Parse(yearObracunOlaksiceText.Text).ToString().Replace(",", ".") & _
            ", PoreznaOsnovica = " & osnovica.ToString().Replace(",", ".") & _
             ", Porez = " & porez.ToString().Replace(",", ".") & _
            ", Prirez = " & prirez.ToString().Replace(",", ".") & _
            ", Neto = " & neto.ToString().Replace(",", ".") & _
                  " WHERE Godina = " & godina.ToString & " AND IdObracun = @IdObracun AND IdRadnik = " & sifraRadnik.ToString
        Else
            'treba ubaciti trenutno odabrani redak OBRACUN1 u bazu
            sSQL = "INSERT INTO GodisnjiObracunPoreza (Godina, IdObracun, IdRadnik, Odbitak, Olaksice, PoreznaOsnovica, Porez, Prirez, Neto) " & _
                    "VALUES (" & godina.ToString & ", @IdObracun, " & sifraRadnik.ToString & ", " & Decimal.Parse(yearObracunOdbitakText.Text).ToString().Replace(",", ".") & ", " & Decimal.Parse(yearObracunOlaksiceText.Text).ToString().Replace(",", ".") & ", " & osnovica.ToString().Replace(",", ".") & ", " & porez.ToString().Replace(",", ".") & _
                    ", " & prirez.ToString().Replace(",", ".") & ", " & neto.ToString().Replace(",", ".") & ")"
        End If

        cmd = New SqlClient.SqlCommand(sSQL, cnn)
        cmd.Parameters.AddWithValue("@IdObracun", sifraObr)
        If cnn.State <> ConnectionState.Open Then cnn.Open()
        cmd.ExecuteNonQuery()
        cnn.Close()

        ' Refreshes the municipality totals after saving, so the correction clamps compare against
        ' current sums.
        GodisnjiObracunPoreza_OpcinaTotal()



    End Sub

    ''' <summary>
    ''' Applies progressive marginal rates: each slice of the base is taxed at its own rate, and the
    ''' slices are summed. Years below the first branch fall through and return 0. Example in the
    ''' five-rate branch with base 50000: 26400 × 0.12 + 16800 × 0.2283 + 6800 × 0.25 = 3168 +
    ''' 3835.44 + 1700 = 8703.44.
    ''' </summary>
    Private Function GodisnjiObracunPoreza_Porez(ByVal osnovica As Decimal, ByVal godina As Integer) As Decimal
        Dim stopa1, stopa2, stopa3, stopa4, stopa5 As Decimal

        Dim osnovica1, osnovica2, osnovica3, osnovica4, osnovica5 As Decimal
        Dim porez1, porez2, porez3, porez4, porez5 As Decimal

        GodisnjiObracunPoreza_Porez = 0

        If godina = 2010 Then
            stopa1 = 0.135
            stopa2 = 0.25
            stopa3 = 0.3
            stopa4 = 0.375
            stopa5 = 0.425

            osnovica1 = 0
            osnovica2 = 0
            osnovica3 = 0
            osnovica4 = 0
            osnovica5 = 0

            porez1 = 0
            porez2 = 0
            porez3 = 0
            porez4 = 0
            porez5 = 0


            ' Slice widths here are 43200, 64800, 21600 and 172800; each ElseIf limit is the
            ' running total of the slices before it.
            If osnovica <= 43200 Then
                osnovica1 = osnovica
            ElseIf osnovica <= 108000 Then
                osnovica1 = 43200
                osnovica2 = osnovica - osnovica1
            ElseIf osnovica <= 129600 Then
                osnovica1 = 43200
                osnovica2 = 64800
                osnovica3 = osnovica - osnovica1 - osnovica2
            ElseIf osnovica <= 302400 Then
                osnovica1 = 43200
                osnovica2 = 64800
                osnovica3 = 21600
                osnovica4 = osnovica - osnovica1 - osnovica2 - osnovica3
            Else
                osnovica1 = 43200
                osnovica2 = 64800
                osnovica3 = 21600
                osnovica4 = 172800
                osnovica5 = osnovica - osnovica1 - osnovica2 - osnovica3 - osnovica4
            End If

            porez1 = stopa1 * osnovica1
            porez2 = stopa2 * osnovica2
            porez3 = stopa3 * osnovica3
            porez4 = stopa4 * osnovica4
            porez5 = stopa5 * osnovica5

            GodisnjiObracunPoreza_Porez = porez1 + porez2 + porez3 + porez4 + porez5
            Exit Function
        ElseIf godina = 2011 Then
            stopa1 = 0.12
            stopa2 = 0.25
            stopa3 = 0.4

            osnovica1 = 0
            osnovica2 = 0
            osnovica3 = 0
            porez1 = 0
            porez2 = 0
            porez3 = 0

            ' Two full slices of 43200 and 86400, with everything above 129600 taxed at 0.4.
            If osnovica <= 43200.0 Then
                osnovica1 = osnovica
            ElseIf osnovica <= 129600.0 Then
                osnovica1 = 43200
                osnovica2 = osnovica - osnovica1
            Else
                osnovica1 = 43200
                osnovica2 = 86400
                osnovica3 = osnovica - osnovica2 - osnovica1
            End If
            porez1 = stopa1 * osnovica1
            porez2 = stopa2 * osnovica2
            porez3 = stopa3 * osnovica3

            GodisnjiObracunPoreza_Porez = porez1 + porez2 + porez3
            Exit Function

        ElseIf godina = 2012 Then
            stopa1 = 0.12
            stopa2 = 0.2283
            stopa3 = 0.25
            stopa4 = 0.375
            stopa5 = 0.4

            osnovica1 = 0
            osnovica2 = 0
            osnovica3 = 0
            osnovica4 = 0
            osnovica5 = 0
            porez1 = 0
            porez2 = 0
            porez3 = 0
            porez4 = 0
            porez5 = 0


            If osnovica <= 26400.0 Then
                osnovica1 = osnovica
            ElseIf osnovica <= 43200.0 Then
                osnovica1 = 26400
                osnovica2 = osnovica - osnovica1
            ElseIf osnovica <= 105600.0 Then
                osnovica1 = 26400
                osnovica2 = 16800
                osnovica3 = osnovica - osnovica1 - osnovica2
            ElseIf osnovica <= 129600.0 Then
                osnovica1 = 26400
                osnovica2 = 16800
                osnovica3 = 62400
                osnovica4 = osnovica - osnovica1 - osnovica2 - osnovica3
            Else
                osnovica1 = 26400
                osnovica2 = 16800
                osnovica3 = 62400
                osnovica4 = 24000
                osnovica5 = osnovica - osnovica1 - osnovica2 - osnovica3 - osnovica4
            End If
            porez1 = stopa1 * osnovica1
            porez2 = stopa2 * osnovica2
            porez3 = stopa3 * osnovica3
            porez4 = stopa4 * osnovica4
            porez5 = stopa5 * osnovica5

            GodisnjiObracunPoreza_Porez = porez1 + porez2 + porez3 + porez4 + porez5
            Exit Function

        ElseIf godina >= 2013 Then
            stopa1 = 0.12
            stopa2 = 0.25
            stopa3 = 0.4
            osnovica1 = 0
            osnovica2 = 0
            osnovica3 = 0
            porez1 = 0
            porez2 = 0
            porez3 = 0

            If osnovica <= 26400.0 Then
                osnovica1 = osnovica
            ElseIf osnovica <= 105600.0 Then
                osnovica1 = 26400
                osnovica2 = osnovica - osnovica1
            Else
                osnovica1 = 26400
                osnovica2 = 79200
                osnovica3 = osnovica - osnovica2 - osnovica1
            End If
            porez1 = stopa1 * osnovica1
            porez2 = stopa2 * osnovica2
            porez3 = stopa3 * osnovica3

            GodisnjiObracunPoreza_Porez = porez1 + porez2 + porez3
            Exit Function
        End If
    End Function


    ''' <summary>
    ''' Finds the municipality of the selected employee, then shows the tax and surtax totals for
    ''' the whole run in that municipality; those totals cap the corrections.
    ''' </summary>
    Private Sub GodisnjiObracunPoreza_OpcinaTotal()
        Dim sSQL As String
        Dim cnn As New SqlClient.SqlConnection(g_sCnnString)
        Dim cmd As SqlClient.SqlCommand

        Dim sifraObr As String = sifraobracuna.Text
        Dim godina As Integer = Val(godinaisplate.Text)

        Dim sifraRadnik As Integer = CInt(UltraGrid2.Selected.Rows(0).Cells("IdRadnik").Value)
        Dim sifraOpcinaStanovanja As Integer


        sifraOpcinaStanovanja = Me.OpcinuRadnika(sifraRadnik)

        Dim opcinaDecimal As Decimal = Me.VirmaniPorezZaOpcinu(sifraOpcinaStanovanja)
        opcinaTotalText.Text = opcinaDecimal.ToString


        Dim opcinaPrirezDecimal As Decimal = Me.VirmaniPrirezZaOpcinu(sifraOpcinaStanovanja)
        opcinaTotalPrirezText.Text = opcinaPrirezDecimal.ToString

    End Sub

    ''' <summary>
    ''' Also writes the code to opcinaLabel as a side effect. If no row matches, ExecuteScalar
    ''' returns Nothing, which becomes 0.
    ''' </summary>
    Public Function OpcinuRadnika(ByVal radnikId As Integer) As Integer
        Dim sifraObr As String = sifraobracuna.Text

        Dim cnn As New SqlClient.SqlConnection(g_sCnnString)
        Dim cmd As SqlClient.SqlCommand

        Dim sSQL As String
        Dim sifraOpcinaStanovanja As Integer

        sSQL = "SELECT SifraOpcineStanovanja FROM Obracun1 oo1 WHERE oo1.IdObracun = @IdObracun AND oo1.IdRadnik = " & radnikId.ToString
        cmd = New SqlClient.SqlCommand(sSQL, cnn)
        cmd.Parameters.AddWithValue("@IdObracun", sifraObr)

        If cnn.State <> ConnectionState.Open Then cnn.Open()
        sifraOpcinaStanovanja = cmd.ExecuteScalar
        cnn.Close()


        opcinaLabel.Text = sifraOpcinaStanovanja.ToString
        Return sifraOpcinaStanovanja
    End Function

    ''' <summary>
    ''' The argument is inlined as text into the WHERE clause, so the caller's integer code is
    ''' converted to a string. The LEFT JOIN keeps residents without tax rows, and IsNull returns 0
    ''' when nothing matches.
    ''' </summary>
    Public Function VirmaniPorezZaOpcinu(ByVal opcinaSqlExpression As String) As Decimal
        Dim sSQL As String
        Dim cnn As New SqlClient.SqlConnection(g_sCnnString)
        Dim cmd As SqlClient.SqlCommand
        Dim sifraObr As String = sifraobracuna.Text

        sSQL = "SELECT    IsNull(SUM(o4.ObracunatiPorez), 0) As Total " & _
            "FROM Obracun1 o1 LEFT JOIN Obracun4 o4 ON o1.IdObracun = o4.IdObracun AND o1.IdRadnik = o4.IdRadnik " & _
            "WHERE    o1.IdObracun = @IdObracun " & _
            " AND    o1.SifraOpcineStanovanja = " & opcinaSqlExpression & " "
        cmd = New SqlClient.SqlCommand(sSQL, cnn)
        cmd.Parameters.AddWithValue("@IdObracun", sifraObr)
        If cnn.State <> ConnectionState.Open Then cnn.Open()
        Dim opcinaDecimal As Decimal = cmd.ExecuteScalar()
        cnn.Close()
        Return opcinaDecimal
    End Function

    ''' <summary>
    ''' Surtax lives on OBRACUN1 itself, so no join is needed here, unlike the tax total.
    ''' </summary>
    Public Function VirmaniPrirezZaOpcinu(ByVal opcinaSqlExpression As String) As Decimal
        Dim sSQL As String
        Dim cnn As New SqlClient.SqlConnection(g_sCnnString)
        Dim cmd As SqlClient.SqlCommand
        Dim sifraObr As String = sifraobracuna.Text

        sSQL = "SELECT    IsNull(SUM(o1.ObracunatiPrirez), 0) As Total " & _
            "FROM Obracun1 o1 " & _
            "WHERE    o1.IdObracun = @IdObracun " & _
            " AND    o1.SifraOpcineStanovanja = " & opcinaSqlExpression & " "
        cmd = New SqlClient.SqlCommand(sSQL, cnn)
        cmd.Parameters.AddWithValue("@IdObracun", sifraObr)
        If cnn.State <> ConnectionState.Open Then cnn.Open()
        Dim opcinaPrirezDecimal As Decimal = cmd.ExecuteScalar()
        cnn.Close()
        Return opcinaPrirezDecimal
    End Function

    ''' <summary>
    ''' Writes the annual corrections into the employee's payroll rows. When overflow is True,
    ''' amounts may go below zero or a new tax row is created.
    ''' </summary>
    Public Sub GodisnjiObracunPoreza_IzmjeniObracunPlace(ByVal porezDiff As Decimal, ByVal prirezDiff As Decimal, ByVal overflow As Boolean)

        Dim sifraObr As String = sifraobracuna.Text

        Dim cnn As New SqlClient.SqlConnection(g_sCnnString)
        Dim cmd As SqlClient.SqlCommand

        Dim godina As Integer = Val(godinaisplate.Text)
        Dim sSQL As String
        Dim sifraRadnik As Integer = CInt(UltraGrid2.Selected.Rows(0).Cells("IdRadnik").Value)
        Dim rowObr1() As DataRow
        Dim netoDiff As Decimal

        ' Copies the current surtax into the PPP column only while it is still NULL, so repeated
        ' applications keep the first withheld amount.
        sSQL = "UPDATE OBRACUN1 SET ObracunatiPrirezPPP = ObracunatiPrirez " & _
            "WHERE IdObracun = @IdObracun " & _
            "AND IdRadnik = " & sifraRadnik.ToString & " " & _
            "AND ObracunatiPrirezPPP IS NULL"

        cmd = New SqlClient.SqlCommand(sSQL, cnn)
        cmd.Parameters.AddWithValue("@IdObracun", sifraObr)
        If cnn.State <> ConnectionState.Open Then cnn.Open()
        cmd.ExecuteNonQuery()
        cnn.Close()

        ' Same one-time snapshot for each tax row.
        sSQL = "UPDATE OBRACUN4 SET ObracunatiPorezPPP = ObracunatiPorez " & _
            "WHERE IdObracun = @IdObracun " & _
            "AND IdRadnik = " & sifraRadnik.ToString & " " & _
            "AND ObracunatiPorezPPP IS NULL"

        cmd = New SqlClient.SqlCommand(sSQL, cnn)
        cmd.Parameters.AddWithValue("@IdObracun", sifraObr)
        If cnn.State <> ConnectionState.Open Then cnn.Open()
        cmd.ExecuteNonQuery()
        cnn.Close()

        'dohvati sve porezne stope
        rowObr1 = ObracunDataSet1.OBRACUN4.Select("IdRadnik = " & sifraRadnik.ToString, "StopaPoreza ASC")


        Dim sifraOpcine As Integer

        ' Holds the amount still to place; the loop below reduces it.
        Dim porezMinusSign As Decimal = System.Math.Abs(porezDiff)

        If rowObr1.Length > 0 Then
            ' A refund is taken from the highest-rate row first. Example: rows ordered by
            ' ascending rate hold 500 and 300, and the refund is 600. The 300 row goes to 0 with
            ' 300 left, then the 500 row drops to 200.
            If porezDiff <= 0 Then
                For i As Integer = rowObr1.Length - 1 To 0 Step -1
                    If porezMinusSign <= rowObr1(i).Item("ObracunatiPorez") Then
                        rowObr1(i).Item("ObracunatiPorez") = rowObr1(i).Item("ObracunatiPorez") - porezMinusSign
                        porezMinusSign = 0
                    Else
                        porezMinusSign = porezMinusSign - rowObr1(i).Item("ObracunatiPorez")
                        rowObr1(i).Item("ObracunatiPorez") = 0
                    End If

                Next

                ' With overflow, whatever the rows could not absorb is subtracted from the
                ' lowest-rate row, which can then turn negative.
                If overflow = True And rowObr1.Length > 0 Then
                    'sada je porezMInusSign ostatak potreban da se pokrije
                    rowObr1(0).Item("ObracunatiPorez") = rowObr1(0).Item("ObracunatiPorez") - porezMinusSign
                    porezMinusSign = 0

                End If


            Else
                ' Extra tax owed is added entirely to the highest-rate row.
                rowObr1(rowObr1.Length - 1).Item("ObracunatiPorez") = rowObr1(rowObr1.Length - 1).Item("ObracunatiPorez") + porezMinusSign
            End If

        Else
            ' No tax rows exist. With overflow, a new row is built from the Porez record valid on
            ' the first day of the payment month, carrying the whole porezDiff.
            If overflow = True Then
                'u obracun je uneseno za radnika s beneficiranim stazom pa je potrebno po prvi put napraviti obracun 

                sSQL = "SELECT TOP 1 * FROM Porez WHERE @Datum BETWEEN VrijediOd AND VrijediDo"

                cmd = New SqlClient.SqlCommand(sSQL, cnn)
                cmd.Parameters.AddWithValue("@Datum", godinaisplate.Text & "-" & mjesecisplate.Text & "-01")
                If cnn.State <> ConnectionState.Open Then cnn.Open()
                Dim sdr As SqlClient.SqlDataReader = cmd.ExecuteReader()

                If sdr.Read = True Then
                    Dim newRow As DataRow
                    newRow = ObracunDataSet1.OBRACUN4.NewRow

                    newRow.Item("idobracun") = sifraObr
                    newRow.Item("idradnik") = sifraRadnik
                    newRow.Item("idporez") = 1
                    newRow.Item("obracunatiporez") = porezDiff
                    newRow.Item("osnovicaporez") = 0
                    newRow.Item("nazivporez") = sdr.Item("nazivporez")
                    newRow.Item("stopaporeza") = sdr.Item("stopaporeza")
                    newRow.Item("porezmjesecno") = sdr.Item("porezmjesecno")
                    newRow.Item("moporez") = sdr.Item("moporez")
                    newRow.Item("poporez") = sdr.Item("poporez")
                    newRow.Item("mzporez") = sdr.Item("mzporez")
                    newRow.Item("pzporez") = sdr.Item("pzporez")
                    newRow.Item("primateljporez1") = sdr.Item("primateljporez1")
                    newRow.Item("primateljporez2") = sdr.Item("primateljporez2")
                    newRow.Item("sifraopisaplacanjaporez") = sdr.Item("sifraopisaplacanjaporez")
                    newRow.Item("opisplacanjaporez") = sdr.Item("opisplacanjaporez")

                    ObracunDataSet1.OBRACUN4.Rows.Add(newRow)

                Else
                    ' No Porez record covers that date, so nothing is added and the user is told.
                    MessageBox.Show("Greška pri dodavanju povrata poreza", "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If


                cnn.Close()

            End If
        End If


        ' Surtax is corrected on the first OBRACUN1 row for the employee; at least one such row
        ' must exist, or indexing 0 throws.
        rowObr1 = ObracunDataSet1.OBRACUN1.Select("IdRadnik = " & sifraRadnik.ToString)
        Dim prirezMinusSign As Decimal = System.Math.Abs(prirezDiff)
        If prirezDiff <= 0 Then
            ' A refund larger than the stored surtax is applied in full only with overflow.
            ' Otherwise the surtax becomes 0 and the remainder stays in prirezMinusSign.
            If System.Math.Abs(prirezDiff) <= rowObr1(0).Item("ObracunatiPrirez") Or overflow = True Then
                rowObr1(0).Item("ObracunatiPrirez") = rowObr1(0).Item("ObracunatiPrirez") - System.Math.Abs(prirezDiff)
                prirezMinusSign = 0
            Else
                prirezMinusSign = prirezMinusSign - rowObr1(0).Item("ObracunatiPrirez")
                rowObr1(0).Item("ObracunatiPrirez") = 0

            End If

        Else
            rowObr1(0).Item("ObracunatiPrirez") = rowObr1(0).Item("ObracunatiPrirez") + prirezDiff
        End If

        ' Whatever could not be placed, or the whole porezMinusSign when porezDiff was positive,
        ' is added to a per-municipality running total. SifraOpcina and TotalOpcina are parallel
        ' lists sharing one index. lastRadnikId stops the same employee being counted twice in a
        ' row.
        If overflow = False And lastRadnikId <> sifraRadnik Then
            lastRadnikId = sifraRadnik
            Dim opcinaId As Integer = OpcinuRadnika(sifraRadnik)
            If SifraOpcina.Contains(opcinaId) Then
                TotalOpcina(SifraOpcina.IndexOf(opcinaId)) += (porezMinusSign + prirezMinusSign)
            Else
                SifraOpcina.Add(opcinaId)
                TotalOpcina.Add(Decimal.Parse("0,0"))
                TotalOpcina(SifraOpcina.IndexOf(opcinaId)) += (porezMinusSign + prirezMinusSign)

            End If
        End If
        ' Saves the dataset through the adapter, rebuilds the recap for the current record, then
        ' reloads the employee's annual view.
        daObracun.Update(ObracunDataSet1)
        Rekapitulacija(m_cm.Current)
        'provjerava za koje stope ima razlike i azurira obracun
        GodisnjiObracunPoreza_LoadRadnik(sifraRadnik)

    End Sub

    ''' <summary>
    ''' Clamps the tax correction while the municipality total is not negative. First, its magnitude
    ''' may not exceed the total, and the box is set to minus the total. Then it may not exceed the
    ''' annual difference. Example: total 150, difference -200, typed -200 becomes -150 and stays
    ''' there. Each Text assignment re-raises this handler, which stops once both limits hold.
    ''' </summary>
    Private Sub ispravakPorezText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ispravakPorezText.TextChanged
        If ispravakPorezText.Text.Length = 0 Then
            ispravakPorezText.Text = "0"
        End If
        If Decimal.Parse(opcinaTotalText.Text) < 0 Then
            'ne diraj nista
        Else
            If Math.Abs(Decimal.Parse(ispravakPorezText.Text)) > Decimal.Parse(opcinaTotalText.Text) Then
                ispravakPorezText.Text = (-1 * Decimal.Parse(opcinaTotalText.Text).ToString)

            End If

            'prelazi razliku 
            If Math.Abs(Decimal.Parse(ispravakPorezText.Text)) > Math.Abs(Decimal.Parse(yearDiffPorezText.Text)) Then
                'korisnik prelazi razliku izmedju prethodnog obracuna i godisnjeg obracuna
                ispravakPorezText.Text = Decimal.Parse(yearDiffPorezText.Text).ToString
            End If
        End If


        Try
            GodisnjiObracunPoreza_IspravakNeto()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same two clamps for surtax, against the municipality surtax total and the surtax difference.
    ''' </summary>
    Private Sub ispravakPrirezText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ispravakPrirezText.TextChanged
        If ispravakPrirezText.Text.Length = 0 Then
            ispravakPrirezText.Text = "0"
        End If
        If Decimal.Parse(opcinaTotalPrirezText.Text) < 0 Then
            'ne diraj nista

        Else
            If Math.Abs(Decimal.Parse(ispravakPrirezText.Text)) > Decimal.Parse(opcinaTotalPrirezText.Text) Then
                ispravakPrirezText.Text = (-1 * Decimal.Parse(opcinaTotalPrirezText.Text).ToString)
            End If

            'prelazi razliku 
            If Math.Abs(Decimal.Parse(ispravakPrirezText.Text)) > Math.Abs(Decimal.Parse(yearDiffPrirezText.Text)) Then
                'korisnik prelazi razliku izmedju prethodnog obracuna i godisnjeg obracuna
                ispravakPrirezText.Text = Decimal.Parse(yearDiffPrirezText.Text).ToString
            End If
        End If

        Try
            GodisnjiObracunPoreza_IspravakNeto()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Net correction is the negated sum: corrections of -150 and -27 give 177.
    ''' </summary>
    Private Sub GodisnjiObracunPoreza_IspravakNeto()
        ispravakNetoText.Text = -1 * (Decimal.Parse(ispravakPorezText.Text) + Decimal.Parse(ispravakPrirezText.Text))

    End Sub

End Class
