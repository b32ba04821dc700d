' Opens forward-only readers over the PLANNABAVE table through a Vallevan.Data DataStore with a
' SQL Server handler, returning either every row or the rows for one ID, ordered by IDPLANNABAVE.
' Each Open call first releases whatever the previous call left open. It then builds a fresh
' store, connection and command. The reader handed back is also held here, so Close or Dispose on
' this class ends it too.
Option Strict On
Option Explicit On 

Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports Microsoft.VisualBasic
Imports Vallevan.Data


Public Class PLANNABAVEDataReader
    Implements IDisposable

    ''' <summary>
    ''' Guards Dispose so that repeated calls do nothing. init_reader sets it back to False after
    ''' each fresh setup, so the next Dispose releases the new resources.
    ''' </summary>
    Private m_Disposed As Boolean


    Private dsDefault As DataStore
    Private connDefault As ReadWriteConnection

    ' Command for select PLANNABAVESelect5
    Private cmPLANNABAVESelect5 As ReadWriteCommand
    ' DataReader for select PLANNABAVESelect5
    Private PLANNABAVESelect5 As IDataReader

    Private Sub init_reader()
        ' Closes any reader and connection from an earlier Open and disposes the old store, so
        ' calling Open again does not leave them open.
        Dispose()
        Initialize()
        dsDefault = New DataStore(New SqlServerHandler(), Configuration.ConnectionString)
        m_Disposed = False
    End Sub

    Public Function Open() As IDataReader
       Init_Reader()
        connDefault = dsDefault.GetReadWriteConnection()

        cmPLANNABAVESelect5 = connDefault.GetCommand("SELECT [IDPLANNABAVE], [NAZIVPLANNABAVE], [IZNOSPLANNABAVE] FROM [PLANNABAVE] ORDER BY [IDPLANNABAVE] ", False)

        ' CloseConnection means closing the returned reader also closes its connection.
        PLANNABAVESelect5 = cmPLANNABAVESelect5.ExecuteReader(CommandBehavior.CloseConnection)

        Return PLANNABAVESelect5
    End Function

    Public Function OpenByIDPLANNABAVE(iDPLANNABAVE As Integer) As IDataReader
       Init_Reader()
        connDefault = dsDefault.GetReadWriteConnection()

        cmPLANNABAVESelect5 = connDefault.GetCommand("SELECT [IDPLANNABAVE], [NAZIVPLANNABAVE], [IZNOSPLANNABAVE] FROM [PLANNABAVE] WHERE [IDPLANNABAVE] = @IDPLANNABAVE ORDER BY [IDPLANNABAVE] ", False)
        ' Adds the parameter only when the command has none, so index 0 exists for SetParameter
        ' below.
        If 0 = cmPLANNABAVESelect5.IDbCommand.Parameters.Count Then
            cmPLANNABAVESelect5.IDbCommand.Parameters.Add(New SqlParameter("@IDPLANNABAVE", SqlDbType.Int))
        End If
        cmPLANNABAVESelect5.SetParameter(0, iDPLANNABAVE)
        PLANNABAVESelect5 = cmPLANNABAVESelect5.ExecuteReader(CommandBehavior.CloseConnection)

        Return PLANNABAVESelect5
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose

        If Not m_Disposed Then
            m_Disposed = True
            ' The nested Try/Finally blocks make the connection close and the store disposal still
            ' run if closing the reader throws.
            Try
                If PLANNABAVESelect5 IsNot Nothing Then PLANNABAVESelect5.Close()
            Finally
                Try
                    If connDefault IsNot Nothing Then connDefault.Close()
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
        If dsDefault IsNot Nothing Then dsDefault.Dispose()
    End Sub

    Private Sub Initialize()
        m_Disposed = False
    End Sub

End Class
