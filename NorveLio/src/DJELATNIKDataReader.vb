Imports Vallevan.Data

''' <summary>
''' Provides facilities to read persistent data about object of type Djelatnik.
''' </summary>
''' <remarks>
''' DO NOT CHANGE this code (i.e. Manual changes to this code will be overwritten)
''' </remarks>
Public Class DJELATNIKDataReader
    Implements IDisposable
   Private m_Disposed As Boolean

   Private dsDefault As DataStore
    Private connDefault As ReadWriteConnection
    Private cmDJELATNIKSelect5 As ReadWriteCommand
    Private DJELATNIKSelect5 As IDataReader
   Private Sub init_reader()
      Dispose()
      Initialize()
      dsDefault = New DataStore( _
         new SqlServerHandler(), _
         Configuration.ConnectionString)
      m_Disposed = False
   End Sub


    ''' <summary>
    ''' Reads all persistent data about Djelatnik ordered ascending by primary key.
    ''' </summary>
    ''' <returns>
    ''' IDataReader
    ''' </returns>
    Public Function Open() As IDatareader
        init_reader()
        connDefault = dsDefault.GetReadWriteConnection()
        cmDJELATNIKSelect5 = connDefault.GetCommand( _
            "SELECT [IDDJELATNIK], [IME], [JMBG], [OIB], [TITULA], [ZANIMANJE], [ADRESA], [TELEFON], [MOBITEL], [KUCNI], [TELEFAX], [EMAIL] FROM [DJELATNIK] ORDER BY [IDDJELATNIK] ", _
            False)

        ' CloseConnection ties the connection's life to the returned reader, so the caller must
        ' close it, or call Close or Dispose here.
        DJELATNIKSelect5 = cmDJELATNIKSelect5.ExecuteReader(CommandBehavior.CloseConnection)
        Return DJELATNIKSelect5
    End Function

   ''' <summary>
   ''' Reads all persistent data about a single Djelatnik ordered by primary key.
   ''' </summary>
   ''' <param name="iDDJELATNIK">
   ''' An integer representing IDDJELATNIK attribute
   ''' </param>
   Public Function OpenByIDDJELATNIK(ByVal iDDJELATNIK As Integer) As IDataReader
    init_reader()
      connDefault = dsDefault.GetReadWriteConnection()
        cmDJELATNIKSelect5 = connDefault.GetCommand( _
            "SELECT [IDDJELATNIK], [IME], [JMBG], [OIB], [TITULA], [ZANIMANJE], [ADRESA], [TELEFON], [MOBITEL], [KUCNI], [TELEFAX], [EMAIL] FROM [DJELATNIK] WHERE [IDDJELATNIK] = @IDDJELATNIK " & _
            "ORDER BY [IDDJELATNIK] ", _
            False)

        ' The parameter is added only when the command has none, so SetParameter index 0 always
        ' refers to @IDDJELATNIK.
        if cmDJELATNIKSelect5.IDbCommand.Parameters.Count = 0 then
            cmDJELATNIKSelect5.IDbCommand.Parameters.Add(new SqlClient.SqlParameter( _
               "@IDDJELATNIK", _
            SqlDbType.Int))
        end if
        cmDJELATNIKSelect5.SetParameter(0, iDDJELATNIK)
      
      DJELATNIKSelect5 = cmDJELATNIKSelect5.ExecuteReader(CommandBehavior.CloseConnection)
      Return DJELATNIKSelect5
   End Function


   Public Sub Dispose() Implements IDisposable.Dispose
      If Not m_Disposed Then
         ' The flag is set before closing, so a second call does nothing even if the first one
         ' threw.
         m_Disposed = True
         Try
            If DJELATNIKSelect5 IsNot Nothing Then DJELATNIKSelect5.Close()
         Finally
            ' Nested Finally blocks make sure the connection close and the data store disposal
            ' still run when an earlier close throws.
            Try
                If connDefault IsNot Nothing Then connDefault.Close()
            finally
                Cleanup()
            end try
         end try
      end if
   End Sub

   Public Sub Close()
    Dispose()
   End Sub


   Protected Sub Cleanup()
    If dsDefault IsNot Nothing Then dsDefault.Dispose()
   End Sub

   Private Sub Initialize()
      m_Disposed = False
   End Sub
End Class
