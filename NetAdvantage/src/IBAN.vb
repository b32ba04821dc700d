''' <summary>Croatian IBAN of a domestic account number "VBDI-account" (7 + 10 digits).</summary>
Public Class IBAN

    ''' <summary>
    ''' "2360000-1101234567" gives "HR1210010051863000160" style IBANs: the check digits are
    ''' 98 - (bank and account digits, "HR" as 1727, "00") mod 97. With bOznakaDrzave the result starts
    ''' with "HR", with bRazmaci it is written in groups of four. A number already given as an IBAN
    ''' is only rewritten in that form; an empty number gives an empty text.
    ''' </summary>
    Public Function GenerirajIBANIzBrojaRacuna(ByVal brojRacuna As String, ByVal bOznakaDrzave As Boolean, ByVal bRazmaci As Boolean) As String
        Dim s As String = (If(brojRacuna, "")).Replace(" ", "").ToUpper()
        If s = "" Then Return ""
        Dim iban As String
        If s.StartsWith("HR") Then
            iban = s.Substring(2)
        Else
            Dim dijelovi() As String = s.Split("-"c)
            Dim vbdi As String = VGHelper.DBFunkcije.IzvuciSamoBrojke(dijelovi(0), False).PadLeft(7, "0"c)
            Dim racun As String = ""
            If dijelovi.Length > 1 Then racun = VGHelper.DBFunkcije.IzvuciSamoBrojke(dijelovi(1), False)
            Dim bban As String = vbdi & racun.PadLeft(10, "0"c)
            Dim ostatak As Integer = 0
            For Each c As Char In bban & "172700"
                ostatak = (ostatak * 10 + AscW(c) - AscW("0"c)) Mod 97
            Next
            iban = (98 - ostatak).ToString("00") & bban
        End If
        If bOznakaDrzave Then iban = "HR" & iban
        If bRazmaci Then
            Dim sb As New System.Text.StringBuilder
            For i As Integer = 0 To iban.Length - 1 Step 4
                If sb.Length > 0 Then sb.Append(" ")
                sb.Append(iban.Substring(i, Math.Min(4, iban.Length - i)))
            Next
            iban = sb.ToString()
        End If
        Return iban
    End Function

End Class
