Imports Vallevan.Caching
Imports Microsoft.Practices.EnterpriseLibrary.Caching

''' <summary>
''' The caching library as this library's adapters reach it: one cache of query results for the
''' whole process, shared by every adapter and thread.
''' </summary>
Public Class EnterpriseLibrary

    Private Shared ReadOnly s_Instance As New EnterpriseLibrary
    Private ReadOnly m_Cache As New Cache(New CacheManager)

    Public Shared ReadOnly Property Instance() As EnterpriseLibrary
        Get
            Return s_Instance
        End Get
    End Property

    Public Function GetCache() As Cache
        Return m_Cache
    End Function

    ''' <summary>
    ''' The runtime's configuration context, the same one the other libraries of the process see.
    ''' </summary>
    Public Property ConfigurationContext() As Object
        Get
            Return Vallevan.Configuration.EnterpriseLibrary.Instance.ConfigurationContext
        End Get
        Set(ByVal Value As Object)
            Vallevan.Configuration.EnterpriseLibrary.Instance.ConfigurationContext = Value
        End Set
    End Property

End Class
