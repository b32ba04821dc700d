' Opens forward-only readers over the BLAGAJNA table: every row, rows for one document id, or rows
' for one account code, each sorted by document id. Each Open method first releases the previous
' reader, connection and data store through Dispose, then builds a fresh DataStore from the
' configured connection string, so an instance holds one live reader at a time. Dispose or Close
' releases the reader, connection and store in that order.
Imports Vallevan.Data
Imports Vallevan.Utils

Public Class BLAGAJNADataReader
    Implements IDisposable
#Region "DataSource"
    Private m_Disposed As Boolean
    Private dsDefault As DataStore
    Private connDefault As ReadWriteConnection
    Private cmBLAGAJNASelect6 As ReadWriteCommand
    Private BLAGAJNASelect6 As IDataReader


    ''' <summary>
    ''' Dispose runs first while m_Disposed is still False, so any earlier reader, connection and
    ''' store are released before the flag is reset for the new ones.
    ''' </summary>
    Private Sub init_reader()
        Dispose()
        Initialize()
        dsDefault = New DataStore(New SqlServerHandler, Configuration.ConnectionString)
        m_Disposed = False
    End Sub

    Function Open() As IDataReader
        init_reader()
        connDefault = dsDefault.GetReadWriteConnection()
        cmBLAGAJNASelect6 = connDefault.GetCommand("SELECT [NAZIVBLAGAJNA], [BLGDOKIDDOKUMENT] AS BLGDOKIDDOKUMENT, [BLGKONTOIDKONTO] AS BLGKONTOIDKONTO FROM [BLAGAJNA] ORDER BY [BLGDOKIDDOKUMENT] ", False)
        ' CommandBehavior.CloseConnection ties the connection's lifetime to the returned reader.
        BLAGAJNASelect6 = cmBLAGAJNASelect6.ExecuteReader(CommandBehavior.CloseConnection)
        Return BLAGAJNASelect6
    End Function

    Function OpenByBLGDOKIDDOKUMENT(ByVal bLGDOKIDDOKUMENT As Int32) As IDataReader
        init_reader()
        connDefault = dsDefault.GetReadWriteConnection()
        cmBLAGAJNASelect6 = connDefault.GetCommand("SELECT [NAZIVBLAGAJNA], [BLGDOKIDDOKUMENT] AS BLGDOKIDDOKUMENT, [BLGKONTOIDKONTO] AS BLGKONTOIDKONTO FROM [BLAGAJNA] WHERE [BLGDOKIDDOKUMENT] = @BLGDOKIDDOKUMENT ORDER BY [BLGDOKIDDOKUMENT] ", False)
        ' The parameter is added only when the command has none, so index 0 in SetParameter refers
        ' to it.
        If (cmBLAGAJNASelect6.IDbCommand.Parameters.Count = 0) Then
            cmBLAGAJNASelect6.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@BLGDOKIDDOKUMENT", SqlDbType.Int))
        End If
        cmBLAGAJNASelect6.SetParameter(0, bLGDOKIDDOKUMENT)
        BLAGAJNASelect6 = cmBLAGAJNASelect6.ExecuteReader(CommandBehavior.CloseConnection)
        Return BLAGAJNASelect6
    End Function

    Function OpenByBLGKONTOIDKONTO(ByVal bLGKONTOIDKONTO As String) As IDataReader
        init_reader()
        connDefault = dsDefault.GetReadWriteConnection()
        cmBLAGAJNASelect6 = connDefault.GetCommand("SELECT [NAZIVBLAGAJNA], [BLGDOKIDDOKUMENT] AS BLGDOKIDDOKUMENT, [BLGKONTOIDKONTO] AS BLGKONTOIDKONTO FROM [BLAGAJNA] WHERE [BLGKONTOIDKONTO] = @BLGKONTOIDKONTO ORDER BY [BLGDOKIDDOKUMENT] ", False)
        If (cmBLAGAJNASelect6.IDbCommand.Parameters.Count = 0) Then
            cmBLAGAJNASelect6.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@BLGKONTOIDKONTO", SqlDbType.NVarChar, 14))
        End If
        ' The account code passes through StringUtil.ObjectStringRightTrim before binding to the
        ' 14-character NVarChar parameter.
        cmBLAGAJNASelect6.SetParameter(0, StringUtil.ObjectStringRightTrim(bLGKONTOIDKONTO))
        BLAGAJNASelect6 = cmBLAGAJNASelect6.ExecuteReader(CommandBehavior.CloseConnection)
        Return BLAGAJNASelect6
    End Function


#End Region

#Region "IDisposable Members"

    Public Sub Dispose() Implements System.IDisposable.Dispose
        ' The flag makes repeat calls do nothing until init_reader clears it; the nested Finally
        ' blocks still close the connection and run Cleanup if closing the reader throws.
        If (Not m_Disposed) Then
            m_Disposed = True
            Try
                If BLAGAJNASelect6 IsNot Nothing Then BLAGAJNASelect6.Close()
            Finally
                Try
                    If connDefault IsNot Nothing Then connDefault.Close()
                Finally
                    Cleanup()
                End Try
            End Try
        End If
    End Sub

    Sub Close()
        Dispose()
    End Sub

    Protected Sub Cleanup()
        If dsDefault IsNot Nothing Then dsDefault.Dispose()
    End Sub

    Private Sub Initialize()
        m_Disposed = False
    End Sub

#End Region

End Class
