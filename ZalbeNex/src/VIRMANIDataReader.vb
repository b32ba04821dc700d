' Opens forward-only readers over the VIRMANI table, returning either all rows or the rows
' matching one IDVIRMAN, ordered by IDVIRMAN. Each Open call builds a new DataStore from the
' configured connection string, takes a connection from it and runs the query with
' CloseConnection, so closing the returned reader also closes that connection. Dispose then
' releases the reader, the connection and the DataStore, in that order.
Imports System.Data.SqlClient
Imports Vallevan.Data


Public Class VIRMANIDataReader
  Implements IDisposable
  '!!! This class should never be shared across multiple threads.
  Private m_Disposed As Boolean
  Private dsDefault As DataStore
  Private connDefault As ReadWriteConnection
  Private cmVIRMANISelect5 As ReadWriteCommand
  Private VIRMANISelect5 As IDataReader

  ''' <summary>
  ''' Resets the disposed flag so that Dispose does its work again after the reader is reopened.
  ''' </summary>
  Private Sub init_reader()
    Initialize()

    dsDefault = New DataStore(New SqlServerHandler(), Configuration.ConnectionString)
    m_Disposed = False
  End Sub

  Public Function Open() As IDataReader
    init_reader()

    connDefault = dsDefault.GetReadWriteConnection()


    cmVIRMANISelect5 = CType(connDefault.GetCommand("SELECT [IDVIRMAN], [SIFRAOBRACUNAVIRMAN], [PLA1], [PLA2], [PLA3], [BROJRACUNAPLA], [MODELZADUZENJA], [POZIVZADUZENJA], [PRI1], [PRI2], [PRI3], [BROJRACUNAPRI], [MODELODOBRENJA], [POZIVODOBRENJA], [SIFRAOPISAPLACANJAVIRMAN], [OPISPLACANJAVIRMAN], [DATUMVALUTE], [DATUMPODNOSENJA], [IZVORDOKUMENTA], [OZNACEN], [IZNOS], [NAMJENA], [HUB3_SIFRANAMJENE], [HUB3_HITNO], [SifraVrsteOsobnogPrimanja] FROM [VIRMANI] ORDER BY [IDVIRMAN] ", False), ReadWriteCommand)


    VIRMANISelect5 = cmVIRMANISelect5.ExecuteReader(CommandBehavior.CloseConnection)


    Return VIRMANISelect5
  End Function

  Public Function OpenByIDVIRMAN(ByVal iDVIRMAN As Integer) As IDataReader
    init_reader()

    connDefault = dsDefault.GetReadWriteConnection()

    cmVIRMANISelect5 = connDefault.GetCommand("SELECT [IDVIRMAN], [SIFRAOBRACUNAVIRMAN], [PLA1], [PLA2], [PLA3], [BROJRACUNAPLA], [MODELZADUZENJA], [POZIVZADUZENJA], [PRI1], [PRI2], [PRI3], [BROJRACUNAPRI], [MODELODOBRENJA], [POZIVODOBRENJA], [SIFRAOPISAPLACANJAVIRMAN], [OPISPLACANJAVIRMAN], [DATUMVALUTE], [DATUMPODNOSENJA], [IZVORDOKUMENTA], [OZNACEN], [IZNOS], [NAMJENA], [HUB3_SIFRANAMJENE], [HUB3_HITNO], [SifraVrsteOsobnogPrimanja] FROM [VIRMANI] WHERE [IDVIRMAN] = @IDVIRMAN ORDER BY [IDVIRMAN] ", False)

    ' Adds @IDVIRMAN only when the command has no parameters, so it is never added twice;
    ' SetParameter then fills position 0 with the id.
    If cmVIRMANISelect5.IDbCommand.Parameters.Count = 0 Then
      cmVIRMANISelect5.IDbCommand.Parameters.Add(New SqlParameter("@IDVIRMAN", SqlDbType.Int))
    End If


    cmVIRMANISelect5.SetParameter(0, iDVIRMAN)


    VIRMANISelect5 = cmVIRMANISelect5.ExecuteReader(CommandBehavior.CloseConnection)


    Return VIRMANISelect5
  End Function

  Public Sub Dispose() Implements IDisposable.Dispose
    ' The flag turns a second Dispose or Close into a no-op. The nested Finally blocks still close
    ' the connection and the DataStore when an earlier close throws.
    If Not m_Disposed Then
      m_Disposed = True
      Try
        VIRMANISelect5.Close()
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
