' Holds application-wide settings, and g_sCnnString starts empty, so it must be set before
' modFunkcije opens any connection.
Option Strict Off
Option Explicit On

Module modGlobal

    Public g_sVerzija As String = "3.9.3.4"
    Public g_sAppPath As String = Application.StartupPath
    Public g_sCnnString As String = ""



    Public g_sDBUsername As String = ""
    Public g_sDBPassword As String = ""
    Public g_sDBServer As String = ""
    Public g_sDBName As String = ""

End Module
