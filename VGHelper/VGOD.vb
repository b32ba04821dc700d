Imports System.Data.SqlClient

Namespace VGHelper

    ''' <summary>
    ''' Payroll calculations that read the payroll catalog (VGOD) directly: seniority and the
    ''' running totals of deductions.
    ''' </summary>
    Partial Public NotInheritable Class VGOD

        Private Sub New()
        End Sub

        ''' <summary>
        ''' The seniority increase of the coefficient in percent at datumObracunaStaza: half a
        ''' percent for each full year of the employee's total service.
        ''' </summary>
        Public Shared Function PovecanjeKoeficijentaZaStaz(ByVal idRadnik As Integer, ByVal datumObracunaStaza As Date, ByVal tjedniFondSati As Integer, ByVal brojPriznatihMjeseci As Integer, ByVal connStr As String) As Decimal
            Dim godine, mjeseci, dani As Integer
            Using cn As New SqlConnection(connStr)
                Dim cmd As New SqlCommand("SELECT [GODINESTAZA], [MJESECISTAZA], [DANISTAZA], [DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI], [TJEDNIFONDSATISTAZ] FROM [RADNIK] WHERE [IDRADNIK] = @IDRADNIK", cn)
                cmd.Parameters.Add("@IDRADNIK", SqlDbType.Int).Value = idRadnik
                cn.Open()
                Using rdr As SqlDataReader = cmd.ExecuteReader()
                    If Not rdr.Read() Then Return 0
                    UkupanRadniStaz(Broj(rdr(0)), Broj(rdr(1)), Broj(rdr(2)), rdr(3), datumObracunaStaza, Broj(rdr(4)), tjedniFondSati, CDec(brojPriznatihMjeseci) / 12, godine, mjeseci, dani)
                End Using
            End Using
            Return godine * 0.5D
        End Function

        ''' <summary>
        ''' The number of instalments of one deduction (employee, deduction, contract date and
        ''' kind) taken in the payroll runs before idObracun.
        ''' </summary>
        Public Shared Function BrRataDoZadObr(ByVal idObracun As String, ByVal idRadnik As Integer, ByVal idObustava As Integer, ByVal vrstaObustave As Integer, ByVal connStr As String, ByVal datumUgovora As Date) As Decimal
            Return ObustaveDoZadObr("COUNT(*)", idObracun, idRadnik, idObustava, vrstaObustave, connStr, datumUgovora)
        End Function

        ''' <summary>
        ''' The amount of one deduction (employee, deduction, contract date and kind) taken in the
        ''' payroll runs before idObracun.
        ''' </summary>
        Public Shared Function ObsDoZadObr(ByVal idObracun As String, ByVal idRadnik As Integer, ByVal idObustava As Integer, ByVal vrstaObustave As Integer, ByVal connStr As String, ByVal datumUgovora As Date) As Decimal
            Return ObustaveDoZadObr("SUM([OBRACUNATAOBUSTAVA])", idObracun, idRadnik, idObustava, vrstaObustave, connStr, datumUgovora)
        End Function

        Private Shared Function ObustaveDoZadObr(ByVal izraz As String, ByVal idObracun As String, ByVal idRadnik As Integer, ByVal idObustava As Integer, ByVal vrstaObustave As Integer, ByVal connStr As String, ByVal datumUgovora As Date) As Decimal
            Using cn As New SqlConnection(connStr)
                Dim cmd As New SqlCommand("SELECT " & izraz & " FROM [OBRACUN5] WHERE [IDRADNIK] = @IDRADNIK AND [IDOBUSTAVA] = @IDOBUSTAVA AND [DATUMUGOVORA] = @DATUMUGOVORA AND [VRSTAOBUSTAVE] = @VRSTAOBUSTAVE AND [IDOBRACUN] < @IDOBRACUN", cn)
                cmd.Parameters.Add("@IDRADNIK", SqlDbType.Int).Value = idRadnik
                cmd.Parameters.Add("@IDOBUSTAVA", SqlDbType.Int).Value = idObustava
                cmd.Parameters.Add("@DATUMUGOVORA", SqlDbType.DateTime).Value = datumUgovora
                cmd.Parameters.Add("@VRSTAOBUSTAVE", SqlDbType.SmallInt).Value = vrstaObustave
                cmd.Parameters.Add("@IDOBRACUN", SqlDbType.NVarChar, 11).Value = idObracun
                cn.Open()
                Return Broj(cmd.ExecuteScalar())
            End Using
        End Function

        Private Shared Function Broj(ByVal vrijednost As Object) As Decimal
            If vrijednost Is Nothing OrElse IsDBNull(vrijednost) Then Return 0
            Return CDec(vrijednost)
        End Function

    End Class

End Namespace
