' Defines the adapter's exception types and the delegates for its update events. Each exception
' derives from a matching Vallevan base type, so callers can catch the general case without
' knowing this adapter. The constructors add no state of their own and only forward their
' arguments to the base. The SerializationInfo constructors let the exceptions be rebuilt after
' serialization, which matters because the adapter inherits MarshalByRefObject and its calls may
' cross application domains.
Imports Vallevan


Partial Public Class RADNIKDataAdapter
    Inherits MarshalByRefObject
    Implements IDataAdapter, IRADNIKDataAdapter

#Region " Exceptions "

    Partial Public Class RADNIKDataLockedException
        Inherits Vallevan.DataLockedException

#Region " Constructors "

        ''' <summary>
        ''' Rebuilds the exception from serialized data; the base type restores every stored value,
        ''' since this type keeps none of its own.
        ''' </summary>
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

    End Class

    <Serializable()> _
    Public Class RADNIKDataChangedException
        Inherits Vallevan.DataChangedException

#Region " Constructors "

        ''' <summary>
        ''' With no arguments, the message and inner exception are left to the base type's defaults.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub

        Public Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub

        ''' <summary>
        ''' Kept Protected so that only the serialization machinery and subclasses can reach it, not
        ''' ordinary callers.
        ''' </summary>
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Deriving from the Vallevan base type lets callers catch the general duplicate-key case
    ''' without knowing this adapter.
    ''' </summary>
    <Serializable()> _
    Public Class RADNIKDuplicateKeyException
        Inherits Vallevan.DuplicateKeyException

#Region " Constructors "

        Public Sub New()
        End Sub

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub

        Public Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub

        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

    End Class


    ''' <summary>
    ''' Deriving from InvalidDeleteException lets a caller handle a refused delete through the
    ''' general Vallevan type.
    ''' </summary>
    <Serializable()> _
    Public Class OBRACUN1InvalidDeleteException
        Inherits Vallevan.InvalidDeleteException

#Region " Constructors "

        Public Sub New()
        End Sub

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub

        Public Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub

        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region
    End Class

#End Region 'Exceptions

    ''' <summary>
    ''' Each delegate is tied to its own EventArgs type nested in the adapter, so a handler receives
    ''' the arguments for that one event and cannot be attached to another.
    ''' </summary>
    Public Delegate Sub RADNIK1UpdateEventHandler(ByVal sender As Object, ByVal e As RADNIKDataAdapter.RADNIK1EventArgs)
    Public Delegate Sub RADNIK2UpdateEventHandler(ByVal sender As Object, ByVal e As RADNIKDataAdapter.RADNIK2EventArgs)
    Public Delegate Sub RADNIK3UpdateEventHandler(ByVal sender As Object, ByVal e As RADNIKDataAdapter.RADNIK3EventArgs)
    Public Delegate Sub RADNIK4UpdateEventHandler(ByVal sender As Object, ByVal e As RADNIKDataAdapter.RADNIK4EventArgs)
    Public Delegate Sub RADNIKUpdateEventHandler(ByVal sender As Object, ByVal e As RADNIKDataAdapter.RADNIKEventArgs)

End Class
