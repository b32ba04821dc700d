''' <summary>
''' The payroll catalog's connection settings, shared by the adapters, readers and transactions of
''' this library. The program sets ConnectionString once at start.
''' </summary>
Public Class Configuration

    Private Shared m_ConnectionString As String

    Public Shared Property ConnectionString() As String
        Get
            Return m_ConnectionString
        End Get
        Set(ByVal Value As String)
            m_ConnectionString = Value
        End Set
    End Property

    ''' <summary>
    ''' A new, unopened connection to the payroll catalog.
    ''' </summary>
    Public Shared Function GetConnection() As IDbConnection
        Return New System.Data.SqlClient.SqlConnection(ConnectionString)
    End Function

End Class
