' Reads the KORISNIK table for reporting. ZiroRacunKorisnika joins one VBDI and ZIRO column pair
' into a single string. otvori_subreporte fills a KORISNIK dataset and binds it to the
' Zaglavlje.rpt subreport. Both rely on g_sCnnString from modGlobal.
Option Strict Off
Option Explicit On
Imports System.data
Imports System.data.sqlclient

Module modFunkcije

    Function ZiroRacunKorisnika(Optional ByVal bDrugi As Boolean = False) As String

        Dim sSQL As String, sKolona As String
        Dim sZiro As String = ""

        Dim cnn As SqlConnection
        Dim cmd As SqlCommand

        ' When bDrugi is True the KORISNIK2 columns are read, otherwise the KORISNIK1 columns.
        sKolona = IIf(bDrugi, "2", "1")

        sSQL = "SELECT IsNull(KORISNIK" & sKolona & "VBDI, '') + '-' + IsNull(KORISNIK" & sKolona & "ZIRO, '') AS PUNIZIRO FROM KORISNIK"

        cnn = New SqlConnection(g_sCnnString)
        cmd = New SqlCommand(sSQL, cnn)

        Try

            cnn.Open()

            ' Only the first row's value is used, and IsNull turns missing parts into empty text,
            ' so two nulls give "-".
            sZiro = cmd.ExecuteScalar

        Catch ex As Exception

            sZiro = ""

        Finally

            If cnn.State <> ConnectionState.Closed Then cnn.Close()

        End Try

        Return sZiro

    End Function

    Sub otvori_subreporte(ByRef d As Object)

        Dim KORISNIKA As New ZalbeNex.KORISNIKDataAdapter
        Dim KORISNIK As New ZalbeNex.KORISNIKDataSet

        KORISNIKA.Fill(KORISNIK)

        ' The call is late-bound, so d must expose OpenSubreport.
        d.OpenSubreport("Zaglavlje.rpt").SetDataSource(KORISNIK)


    End Sub

End Module
