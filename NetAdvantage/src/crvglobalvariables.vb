' Records an application launch in a remote database. When the machine reports an internet
' connection, it gathers the public IP, the OS caption, the machine and user names and the
' caller's details, then runs a stored procedure with them. The connection check uses a Win32
' call, the IP comes from a web request parsed by string offsets, and the OS name comes from WMI.
Imports System.Net
Imports System.IO
Imports System.Data.SqlClient
Imports Microsoft.ApplicationBlocks.Data

Public Class crvglobalvariables

    'spremanje podataka o pokretanju aplikacija mipsed1 kroz internet aktivnosti
    Public Shared Sub Remember(ByVal tipAplikacije As TipAplikacije, ByVal nazivAplikacije As String, ByVal oib As String, ByVal naziv As String, ByVal adresa As String, ByVal mjesto As String, ByVal verzijaAplikacije As String, ByVal kontaktOsoba As String, ByVal kontaktTelefon As String)
        'ipIzInterneta sporo,provjeriti konekciju
        If (IsConnectedToInternet()) Then
            ' With no connection reported, nothing happens. The lookups below run outside the Try,
            ' so a WMI failure or a missing AktivnostConnectionString setting can still throw to
            ' the caller.
            Dim ipIzInterneta As String = GetComputerIP()
            Dim operativniSustav As String = GetOSFriendlyName()
            Dim appreader As New System.Configuration.AppSettingsReader
            Dim strConn As String = CStr(appreader.GetValue("AktivnostConnectionString", GetType(String)))
            Dim conn As New SqlConnection(strConn)
            Dim cmd As New SqlCommand
            cmd.Connection = conn
            cmd.CommandType = CommandType.StoredProcedure
            ' Ten seconds, so a slow database holds up the caller only briefly.
            cmd.CommandTimeout = 10
            cmd.CommandText = "AktivnostInsert"
            ' The enum is sent by name, not number: MIPSED1_OS goes as "MIPSED1_OS", not 2, so
            ' renaming a member changes what is stored.
            cmd.Parameters.AddWithValue("@tipAplikacije", tipAplikacije.ToString)
            cmd.Parameters.AddWithValue("@nazivAplikacije", nazivAplikacije)
            cmd.Parameters.AddWithValue("@oib", oib)
            cmd.Parameters.AddWithValue("@naziv", naziv)
            cmd.Parameters.AddWithValue("@adresa", adresa)
            cmd.Parameters.AddWithValue("@mjesto", mjesto)
            cmd.Parameters.AddWithValue("@verzijaAplikacije", verzijaAplikacije)
            cmd.Parameters.AddWithValue("@kontaktOsoba", kontaktOsoba)
            cmd.Parameters.AddWithValue("@kontaktTelefon", kontaktTelefon)
            cmd.Parameters.AddWithValue("@ip", ipIzInterneta)
            cmd.Parameters.AddWithValue("@computerName", System.Environment.MachineName)
            cmd.Parameters.AddWithValue("@userName", System.Environment.UserName)
            cmd.Parameters.AddWithValue("@operativniSustav", operativniSustav)
            Try
                If conn.State <> ConnectionState.Open Then
                    conn.Open()
                End If
                ' Any exception from Open or ExecuteNonQuery is caught and ignored; Finally still
                ' closes the connection.
                cmd.ExecuteNonQuery()
            Catch exc As Exception

            Finally
                conn.Close()
            End Try
        End If

    End Sub

    Public Enum TipAplikacije
        MIPSED1_OD = 0
        MIPSED1_FINPOS = 1
        MIPSED1_OS = 2
        MIPSED1_OH = 3
    End Enum

    Private Shared Function GetOSFriendlyName() As String
        Dim result As String = String.Empty
        ' Only the Caption of the first Win32_OperatingSystem instance is used; if the query
        ' yields none, the empty string is returned.
        Using searcher As New System.Management.ManagementObjectSearcher("SELECT Caption FROM Win32_OperatingSystem")
            Using results As System.Management.ManagementObjectCollection = searcher.Get()
                For Each os As System.Management.ManagementObject In results
                    result = os("Caption").ToString()
                    Exit For
                Next
            End Using
        End Using
        Return result
    End Function

    Private Shared Function IsConnectedToInternet() As Boolean
        Dim objDescription As Integer
        ' The connection flags written to objDescription are ignored; only the Boolean result
        ' decides.
        Return InternetGetConnectedState(objDescription, 0)
    End Function

    Private Shared Function GetComputerIP() As String
        Dim Value As String = String.Empty

        Try
            ' NOTE: We have to use the StreamReader Object
            Dim objWebReq As WebRequest = WebRequest.Create("http://checkip.dyndns.org/")
            objWebReq.Proxy = Nothing
            Using objResp As WebResponse = objWebReq.GetResponse()
                Using sr As New StreamReader(objResp.GetResponseStream())
                    Value = sr.ReadToEnd()
                End Using
            End Using
            ' IndexOf returns -1 when the marker is missing, giving a start of 8. With the marker
            ' at 50, start is 59, and with "</body>" at 66 the substring is 7 characters.
            Dim intIndexStart As Integer = Value.IndexOf("Address: ") + 9
            Dim intIndexEnd As Integer = Value.LastIndexOf("</body>")
            Value = Value.Substring(intIndexStart, intIndexEnd - intIndexStart)
        Catch ex As Exception
            ' Any network or parsing failure, such as a negative Substring length, yields the text
            ' NO IP, which is then stored as the ip parameter.
            Return "NO IP"
        End Try

        Return Value
    End Function

    ''' <summary>
    ''' A wininet call; True means Windows reports some internet connection.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("wininet.dll")> _
    Private Shared Function InternetGetConnectedState(ByRef Description As Integer, ByVal ReservedValue As Integer) As Boolean
    End Function

End Class
