Imports System.Data.SqlClient

Namespace VGHelper
    ''' <summary>
    ''' Conversions of database values and fixed-width number formats used by the payroll forms and
    ''' the bank, payment-order and R-Sm files.
    ''' </summary>
    Public Module DBFunkcije

        ''' <summary>Null to text: Nothing or DBNull give sDefault, anything else its text.</summary>
        Public Function N2T(ByVal vrijednost As Object, Optional ByVal sDefault As String = "") As String
            If vrijednost Is Nothing OrElse IsDBNull(vrijednost) Then Return sDefault
            Return CStr(vrijednost)
        End Function

        ''' <summary>Null to zero: Nothing, DBNull or text that is no number give 0.</summary>
        Public Function N20(ByVal vrijednost As Object) As Decimal
            If vrijednost Is Nothing OrElse IsDBNull(vrijednost) Then Return 0D
            If TypeOf vrijednost Is String Then
                If Not IsNumeric(vrijednost) Then Return 0D
            End If
            Return CDec(vrijednost)
        End Function

        ''' <summary>Null to Boolean: Nothing or DBNull give False.</summary>
        Public Function N2B(ByVal vrijednost As Object) As Boolean
            If vrijednost Is Nothing OrElse IsDBNull(vrijednost) Then Return False
            Return CBool(vrijednost)
        End Function

        ''' <summary>Rounds to two decimals, halves away from zero (2.345 gives 2.35).</summary>
        Public Function RoundUP(ByVal iznos As Object) As Decimal
            Return Math.Round(N20(iznos), 2, MidpointRounding.AwayFromZero)
        End Function

        ''' <summary>
        ''' Writes a number into a field of the given width with leading zeros. With bZarez False the
        ''' decimals are implied (123.45 with 2 decimals in 8 places gives "00012345"); with True
        ''' sZarez stands between the whole part and the decimals ("00123.45"). Width 0 gives the
        ''' number as long as it needs to be ("123.45"), for a field that a delimiter ends.
        ''' </summary>
        Public Function BrojVodeceNule(ByVal broj As Object, ByVal iDuzina As Integer, Optional ByVal iDecimala As Integer = 0, Optional ByVal bZarez As Boolean = False, Optional ByVal sZarez As String = "") As String
            Return FormatirajBroj(broj, iDuzina, iDecimala, bZarez, sZarez, "0"c)
        End Function

        ''' <summary>The same as BrojVodeceNule, with leading spaces instead of zeros.</summary>
        Public Function BrojVodecePraznine(ByVal broj As Object, ByVal iDuzina As Integer, Optional ByVal iDecimala As Integer = 0, Optional ByVal bZarez As Boolean = False, Optional ByVal sZarez As String = "") As String
            Return FormatirajBroj(broj, iDuzina, iDecimala, bZarez, sZarez, " "c)
        End Function

        Private Function FormatirajBroj(ByVal broj As Object, ByVal iDuzina As Integer, ByVal iDecimala As Integer, ByVal bZarez As Boolean, ByVal sZarez As String, ByVal cPuni As Char) As String
            Dim iznos As Decimal = Math.Abs(Math.Round(N20(broj), iDecimala, MidpointRounding.AwayFromZero))
            Dim cijeli As String = Decimal.Truncate(iznos).ToString(Globalization.CultureInfo.InvariantCulture)
            Dim decimale As String = ""
            If iDecimala > 0 Then
                decimale = ((iznos - Decimal.Truncate(iznos)) * CDec(10 ^ iDecimala)).ToString("0", Globalization.CultureInfo.InvariantCulture).PadLeft(iDecimala, "0"c)
            End If
            Dim s As String
            If iDecimala > 0 AndAlso bZarez Then
                s = cijeli.PadLeft(Math.Max(iDuzina - iDecimala - sZarez.Length, 0), cPuni) & sZarez & decimale
            Else
                s = (cijeli & decimale).PadLeft(iDuzina, cPuni)
            End If
            If iDuzina > 0 AndAlso s.Length > iDuzina Then s = s.Substring(s.Length - iDuzina)
            Return s
        End Function

        ''' <summary>An amount of a summary payment-order record: 15 places, two implied decimals.</summary>
        Public Function DoubleToString(ByVal iznos As Object) As String
            Return BrojVodeceNule(iznos, 15, 2, False, "")
        End Function

        ''' <summary>An amount of a single payment-order record: 13 places, two implied decimals.</summary>
        Public Function DoubleToStringKRACI(ByVal iznos As Object) As String
            Return BrojVodeceNule(iznos, 13, 2, False, "")
        End Function

        Private ReadOnly Slova852 As String = "ŠšČčĆćŽžĐđ"
        Private ReadOnly Slova437 As String = "[{^~]}@`\|"

        ''' <summary>Croatian letters to the 7-bit letters of DOS text and matrix printers (Š gives [).</summary>
        Public Function Ko852to437(ByVal tekst As String) As String
            Return Zamijeni(tekst, Slova852, Slova437)
        End Function

        ''' <summary>The 7-bit letters of DOS data files back to Croatian letters ([ gives Š).</summary>
        Public Function Ko437to852(ByVal tekst As String) As String
            Return Zamijeni(tekst, Slova437, Slova852)
        End Function

        Private Function Zamijeni(ByVal tekst As String, ByVal iz As String, ByVal u As String) As String
            If tekst Is Nothing Then Return tekst
            Dim sb As New System.Text.StringBuilder(tekst)
            For i As Integer = 0 To sb.Length - 1
                Dim p As Integer = iz.IndexOf(sb(i))
                If p >= 0 Then sb(i) = u(p)
            Next
            Return sb.ToString()
        End Function

        ''' <summary>
        ''' The digits of a text. With bSveBrojke every digit ("2392007-1100012348" gives
        ''' "23920071100012348"), otherwise only the first run of digits ("12 - Plaća 2010" gives "12").
        ''' </summary>
        Public Function IzvuciSamoBrojke(ByVal tekst As Object, ByVal bSveBrojke As Boolean) As String
            Dim s As String = N2T(tekst, "")
            Dim sb As New System.Text.StringBuilder
            For Each c As Char In s
                If Char.IsDigit(c) Then
                    sb.Append(c)
                ElseIf Not bSveBrojke AndAlso sb.Length > 0 Then
                    Exit For
                End If
            Next
            Return sb.ToString()
        End Function

        Public Function IsInteger(ByVal tekst As Object) As Boolean
            Dim i As Integer
            Return Integer.TryParse(N2T(tekst, ""), i)
        End Function

        Private ReadOnly MjeseciDativ() As String = {"siječnju", "veljači", "ožujku", "travnju", "svibnju", "lipnju", "srpnju", "kolovozu", "rujnu", "listopadu", "studenom", "prosincu"}

        ''' <summary>The month's name in the dative ("za isplatu u ožujku"); 3 gives "ožujku".</summary>
        Public Function MjesecNazivDativ(ByVal mjesec As Integer) As String
            Return MjeseciDativ(mjesec - 1)
        End Function

        ''' <summary>
        ''' The largest value of a column in a table of the payroll catalog named by the ConnectionString
        ''' setting, with an optional WHERE condition; 0 when the table is empty.
        ''' </summary>
        Public Function MaxID(ByVal kolona As String, ByVal tablica As String, ByVal uvjet As String) As Decimal
            Dim cnnString As String = CStr(New System.Configuration.AppSettingsReader().GetValue("ConnectionString", GetType(String)))
            Using cnn As New SqlConnection(cnnString)
                Dim sql As String = "SELECT MAX(" & kolona & ") FROM " & tablica
                If uvjet <> "" Then sql &= " WHERE " & uvjet
                Dim cmd As New SqlCommand(sql, cnn)
                cnn.Open()
                Return N20(cmd.ExecuteScalar())
            End Using
        End Function

    End Module
End Namespace
