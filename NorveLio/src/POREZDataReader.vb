Imports System.Data
Imports Vallevan.Data

''' <summary>
''' Opens a forward-only reader over POREZ. Each Open must be followed by Dispose or Close, and each
''' Open first releases the reader left by the previous one.
''' </summary>
Public Class POREZDataReader
    Implements IDisposable
    Private m_Disposed As Boolean
#Region "Declarations"
  Dim dsDefault As DataStore
  Private connDefault As ReadWriteConnection 
Private cmPOREZSelect5 As ReadWriteCommand
Private POREZSelect5 As IDataReader
#End Region
#Region "Constructors"
    Public Sub New()
        MyBase.New()
    End Sub
#End Region
#Region "Methods"

    ''' <summary>
    ''' Initialize the environment.
    ''' </summary>
    Private Sub Init_reader() 
        Dispose()
        Initialize()
        ' A new data store is created on every open. Cleanup disposes it.
        dsDefault = New DataStore(New SqlServerHandler, Configuration.ConnectionString)
        m_Disposed = False
    End Sub


    ''' <summary>
    ''' Returns all records .
    ''' </summary>
    Public Function Open() As IDataReader 
            Init_reader()


            connDefault = dsDefault.GetReadWriteConnection()

            cmPOREZSelect5 = connDefault.GetCommand( _
            "SELECT [IDPOREZ], [STOPA], [NAZIVPOREZ] FROM [POREZ] ORDER BY [IDPOREZ] ", _
            False)

            ' With CloseConnection, closing the reader also closes the connection.
            POREZSelect5 = _
              cmPOREZSelect5.ExecuteReader(System.Data.CommandBehavior.CloseConnection)

            Return POREZSelect5

    End Function


    ''' <summary>
    ''' Returns a record by <see cref="iDPOREZ"/> .
    ''' </summary>
    Public Function OpenByIDPOREZ(ByVal iDPOREZ As Integer) As IDataReader 
            Init_reader()


            connDefault = dsDefault.GetReadWriteConnection()

            cmPOREZSelect5 = connDefault.GetCommand( _
            "SELECT [IDPOREZ], [STOPA], [NAZIVPOREZ] FROM [POREZ] WHERE [IDPOREZ] = @IDPOREZ ORDER BY [IDPOREZ] ", _
            False)

            ' The parameter is added only when the command has none, so it is never added twice.
            ' SetParameter(0, ...) relies on it being the first parameter.
            If cmPOREZSelect5.IDbCommand.Parameters.Count = 0 Then
                cmPOREZSelect5.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDPOREZ", SqlDbType.Int))
            End If

            cmPOREZSelect5.SetParameter(0, iDPOREZ)
            POREZSelect5 = cmPOREZSelect5.ExecuteReader(System.Data.CommandBehavior.CloseConnection)
            Return POREZSelect5

    End Function


    ''' <summary>
    ''' Dispose the reader.
    ''' </summary>
    ''' <remarks>
    ''' Dispose the reader and all other related objects.
    ''' </remarks>
    Public Sub Dispose() Implements IDisposable.Dispose

        ' The flag makes repeated Dispose or Close calls do nothing. Init_reader clears it again
        ' on the next Open.
        If Not m_Disposed Then
            m_Disposed = True

            ' The nested Finally blocks still close the connection and dispose the store when an
            ' earlier close throws.
            Try
                If POREZSelect5 IsNot Nothing Then
                    POREZSelect5.Close()
                End If
            Finally
                Try
                    If connDefault IsNot Nothing Then connDefault.Close()
                Finally
                    Cleanup()
                End Try
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Closes the reader.  This calls dispose.
    ''' </summary>
    ''' <remarks>
    ''' Closes the reader.  This calls dispose.
    ''' </remarks>
    Public Sub Close()
        Dispose()
    End Sub

    ''' <summary>
    ''' Cleans-up the object.
    ''' </summary>
    ''' <remarks>
    ''' Cleans-up the object.  
    ''' </remarks>
    Protected Sub Cleanup()
        If dsDefault IsNot Nothing Then dsDefault.Dispose()
    End Sub

    ''' <summary>
    ''' An initialization method
    ''' </summary>
    ''' <remarks>
    ''' An initialization method used from within Init_reader.  It handles the setting
    ''' of the initial values
    ''' </remarks>
    Private Sub Initialize()
        m_Disposed = False

        ' note that you should set the connection string in the calling method
    End Sub
#End Region
End Class
