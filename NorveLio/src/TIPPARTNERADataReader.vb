' Opens forward-only readers over the TIPPARTNERA table, returning either every row or the rows
' with one IDTIPPARTNERA, ordered by that id. Each open first releases any earlier reader,
' connection and data store, then builds a new store from the configured connection string.
' Readers run with CommandBehavior.CloseConnection, which asks that closing the reader also close
' its connection.
Imports Vallevan.Data

Public Class TIPPARTNERADataReader
  Implements IDisposable

  ''' <summary>
  ''' Makes Dispose release things once per open; init_reader sets it back to False so each new
  ''' reader can be released.
  ''' </summary>
  Private m_Disposed As Boolean

  Private dsDefault As Vallevan.Data.DataStore
  Private connDefault As Vallevan.Data.ReadWriteConnection
#Region "TIPPARTNERASelect5"
  Private cmTIPPARTNERASelect5 As Vallevan.Data.ReadWriteCommand
  Private TIPPARTNERASelect5 As IDataReader
#End Region

  Public Sub New()

  End Sub

  Private Sub init_reader()
    ' Releases the previous reader and store so calling Open twice doesn't leave them open;
    ' Initialize then clears the flag that Dispose just set.
    Dispose()
    Initialize()

    dsDefault = New Vallevan.Data.DataStore(New Vallevan.Data.SqlServerHandler(), Configuration.ConnectionString)
    m_Disposed = False

  End Sub

  Public Function Open() As IDataReader
    init_reader()

#Region "TIPPARTNERASelect5"

    connDefault = dsDefault.GetReadWriteConnection()
    cmTIPPARTNERASelect5 = connDefault.GetCommand("SELECT [IDTIPPARTNERA], [NAZIVTIPPARTNERA] FROM [TIPPARTNERA] ORDER BY [IDTIPPARTNERA] ", False)

    TIPPARTNERASelect5 = cmTIPPARTNERASelect5.ExecuteReader(CommandBehavior.CloseConnection)

#End Region


    Return TIPPARTNERASelect5
  End Function

  Public Function OpenByIDTIPPARTNERA(ByVal iDTIPPARTNERA As Int32) As IDataReader
    init_reader()

#Region "TIPPARTNERASelect5"

    connDefault = dsDefault.GetReadWriteConnection()
    cmTIPPARTNERASelect5 = connDefault.GetCommand("SELECT [IDTIPPARTNERA], [NAZIVTIPPARTNERA] FROM [TIPPARTNERA] WHERE [IDTIPPARTNERA] = @IDTIPPARTNERA ORDER BY [IDTIPPARTNERA] ", False)
    ' The parameter is added only when the command has none, so it is never added twice;
    ' SetParameter(0, ...) relies on it sitting at index 0.
    If cmTIPPARTNERASelect5.IDbCommand.Parameters.Count = 0 Then
      cmTIPPARTNERASelect5.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDTIPPARTNERA", SqlDbType.Int))
    End If
    cmTIPPARTNERASelect5.SetParameter(0, iDTIPPARTNERA)
    TIPPARTNERASelect5 = cmTIPPARTNERASelect5.ExecuteReader(CommandBehavior.CloseConnection)

#End Region


    Return TIPPARTNERASelect5
  End Function

#Region "IDisposable Members"

  Public Sub Dispose() Implements IDisposable.Dispose
    If Not Me.m_Disposed Then

      ' The flag is set before closing, so if a close throws, a later Dispose doesn't retry it;
      ' the nested Finally blocks still close the connection and dispose the store.
      Me.m_Disposed = True
      Try
        If TIPPARTNERASelect5 IsNot Nothing Then TIPPARTNERASelect5.Close()
      Finally
        Try
          If connDefault IsNot Nothing Then connDefault.Close()
        Finally
          Me.Cleanup()
        End Try
      End Try
    End If
  End Sub
#End Region

  Public Sub Close()
    Dispose()
  End Sub

  Protected Sub Cleanup()
    If dsDefault IsNot Nothing Then dsDefault.Dispose()
  End Sub

  Private Sub Initialize()
    Me.m_Disposed = False
  End Sub

End Class
