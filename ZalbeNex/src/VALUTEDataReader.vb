' Reads IDVALUTA, NAZIVVALUTA and TECAJ from the VALUTE table, ordered by IDVALUTA, either for all
' rows or for one IDVALUTA. Each open call builds a new data store and connection, keeps them in
' fields and returns the live reader. After reading, the caller calls Close or Dispose, which
' releases the reader, then the connection, then the data store.
Option Strict Off

Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.SqlDbType

Imports Vallevan.Data
Imports VGHelper

Public Class VALUTEDataReader
    Implements IDisposable
    Private m_Disposed As Boolean
Private dsDefault As DataStore
Private connDefault As ReadWriteConnection
Private cmVALUTESelect5 As ReadWriteCommand
    Private VALUTESelect5 As IDataReader

''' <summary>
''' Clears the disposed flag so that a later Dispose releases what this call opens.
''' </summary>
Private Sub init_reader()
Initialize()
dsDefault = New DataStore(New SqlServerHandler, Configuration.ConnectionString)
m_Disposed = False
End Sub

    Public Function Open() As IDataReader
        init_reader()
        connDefault = dsDefault.GetReadWriteConnection

        cmVALUTESelect5 = connDefault.GetCommand( _
            "SELECT [IDVALUTA], [NAZIVVALUTA], [TECAJ] FROM [VALUTE] ORDER BY [IDVALUTA] " _
            , False)


        VALUTESelect5 = cmVALUTESelect5.ExecuteReader( _
            CommandBehavior.CloseConnection)
        Return VALUTESelect5

    End Function


Public Function OpenByIDVALUTA(ByVal iDVALUTA As Int32) As IDataReader
  init_reader()
connDefault = dsDefault.GetReadWriteConnection

  cmVALUTESelect5 = connDefault.GetCommand( _
      "SELECT [IDVALUTA], [NAZIVVALUTA], [TECAJ] FROM [VALUTE] WHERE [IDVALUTA] = @IDVALUTA ORDER BY [IDVALUTA] " _
      , False)


' Adds the parameter only when the command has none, so it is never added twice.
If cmVALUTESelect5.IDbCommand.Parameters.Count = 0 Then
cmVALUTESelect5.IDbCommand.Parameters.Add(New SqlParameter("@IDVALUTA", SqlDbType.Int))
End If

cmVALUTESelect5.SetParameter(0, iDVALUTA)

VALUTESelect5 = cmVALUTESelect5.ExecuteReader( _
            CommandBehavior.CloseConnection)
Return VALUTESelect5

End Function


    Public Sub Dispose() Implements IDisposable.Dispose
  ' The flag makes a repeated Dispose or Close do nothing. The nested Finally blocks still close
  ' the connection and dispose the data store if an earlier step throws.
  If Not m_Disposed Then
            m_Disposed = True
Try
	VALUTESelect5.Close()
Finally

            Try
                connDefault.Close()

            Finally

                Cleanup()
                End Try
            End Try

        End If
    End Sub

    Public Sub Close()
        Dispose()
    End Sub

    Protected Sub Cleanup()
       dsDefault.Dispose()
    End Sub

    Private Sub Initialize()
        m_Disposed = False
    End Sub

End Class
