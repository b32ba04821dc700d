Namespace VGHelper
    ''' <summary>Miscellaneous helpers of the payroll forms.</summary>
    Public Module Razno

        ''' <summary>
        ''' The check digit of a number (ISO 7064 MOD 11,10, as in the OIB check): "1234567890" gives
        ''' its eleventh digit. Characters other than digits are skipped.
        ''' </summary>
        Public Function KontrolniBroj(ByVal broj As String) As String
            Dim ostatak As Integer = 10
            For Each c As Char In broj
                If Not Char.IsDigit(c) Then Continue For
                ostatak = (ostatak + AscW(c) - AscW("0"c)) Mod 10
                If ostatak = 0 Then ostatak = 10
                ostatak = (ostatak * 2) Mod 11
            Next
            Return ((11 - ostatak) Mod 10).ToString()
        End Function

    End Module
End Namespace
