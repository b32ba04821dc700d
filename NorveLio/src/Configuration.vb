''' <summary>
''' The accounting catalog's settings, shared by the adapters, readers and the factory of this
''' library. The caller sets ConnectionString once before the first adapter call.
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
    ''' The runtime's configuration of the whole process, read and set through the factory.
    ''' </summary>
    Public Shared Property Instance() As Vallevan.Configuration.IVallevanConfiguration
        Get
            Return Vallevan.Configuration.Configuration.Instance
        End Get
        Set(ByVal Value As Vallevan.Configuration.IVallevanConfiguration)
            Vallevan.Configuration.Configuration.Instance = Value
        End Set
    End Property

    ''' <summary>
    ''' Minutes a cached query result lives, by how often the data behind it changes.
    ''' </summary>
    Public Class Cache
        Public Const PrettyOften As Integer = 1
        Public Const HardlyEver As Integer = 60
    End Class

End Class
