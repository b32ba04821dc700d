Namespace VGHelper
    ''' <summary>Working-service and period arithmetic used by the employee screens and the payroll run.</summary>
    Partial Public Class VGOD

        ''' <summary>
        ''' Total working service: the service brought in (years, months, days) plus the time from
        ''' datumOd to datumDo, counted in proportion to the weekly hours (fondSatiStaz of fondSati) and
        ''' multiplied by the benefit factor (1.25 when 12 months count as 15). Months count 30 days
        ''' and years 12 months.
        ''' </summary>
        Public Shared Sub UkupanRadniStaz(ByVal godine As Object, ByVal mjeseci As Object, ByVal dani As Object, _
                ByVal datumOd As Object, ByVal datumDo As Object, ByVal fondSatiStaz As Object, ByVal fondSati As Object, _
                ByVal faktor As Object, ByRef godineUkupno As Integer, ByRef mjeseciUkupno As Integer, ByRef daniUkupno As Integer)
            Dim ukupnoDana As Decimal = DBFunkcije.N20(godine) * 360 + DBFunkcije.N20(mjeseci) * 30 + DBFunkcije.N20(dani)
            If IsDate(datumOd) AndAlso IsDate(datumDo) AndAlso CDate(datumDo) >= CDate(datumOd) Then
                Dim od As Date = CDate(datumOd).Date
                Dim [do] As Date = CDate(datumDo).Date.AddDays(1)
                Dim cijeliMjeseci As Integer = ([do].Year - od.Year) * 12 + [do].Month - od.Month
                If od.AddMonths(cijeliMjeseci) > [do] Then cijeliMjeseci -= 1
                Dim razdobljeDana As Decimal = cijeliMjeseci * 30 + ([do] - od.AddMonths(cijeliMjeseci)).Days
                Dim omjer As Decimal = 1D
                If DBFunkcije.N20(fondSati) <> 0 AndAlso DBFunkcije.N20(fondSatiStaz) <> 0 Then omjer = DBFunkcije.N20(fondSatiStaz) / DBFunkcije.N20(fondSati)
                Dim faktorStaza As Decimal = DBFunkcije.N20(faktor)
                If faktorStaza = 0 Then faktorStaza = 1D
                ukupnoDana += razdobljeDana * omjer * faktorStaza
            End If
            Dim cijeliDani As Integer = CInt(Math.Floor(ukupnoDana))
            godineUkupno = cijeliDani \ 360
            mjeseciUkupno = (cijeliDani Mod 360) \ 30
            daniUkupno = cijeliDani Mod 30
        End Sub

        ''' <summary>True when the periods od1-do1 and od2-do2 share at least one day.</summary>
        Public Shared Function PreklapanjeDatumskihRazdoblja(ByVal od1 As Date, ByVal do1 As Date, ByVal od2 As Date, ByVal do2 As Date) As Boolean
            Return od1 <= do2 AndAlso od2 <= do1
        End Function

    End Class
End Namespace
