' Opens forward-only readers over the GKPLANNABAVE table, returning the NETO, IDGKSTAVKA and
' IDPLANNABAVE columns ordered by IDGKSTAVKA then IDPLANNABAVE, either for all rows or filtered by
' one or both key columns. Every Open method first calls init_reader, which disposes the reader,
' connection and data store left by the previous call and builds a fresh data store, so one
' instance serves one open reader at a time. Each reader is executed with
' CommandBehavior.CloseConnection, so closing it also closes its connection. Dispose or Close on
' this object does the same teardown.
Option Strict Off
Option Explicit On 

Imports Vallevan.Data
Imports System.Configuration
Imports System.Data

Public Class GKPLANNABAVEDataReader
Implements IDisposable
#Region "Instance Variables"
    ''' <summary>
    ''' Set to True once teardown has started in Dispose and reset by init_reader, so a repeated
    ''' Dispose does nothing until the next Open.
    ''' </summary>
    Private m_Disposed As Boolean
#End Region
#Region "Constructor"

    ''' <summary>
    ''' Tears down the previous reader before building a new data store. On the first call every
    ''' field is still Nothing, so Dispose only sets the flag and Initialize clears it again.
    ''' </summary>
    Private Sub init_reader()
        Me.Dispose()
        Me.Initialize()
        dsDefault = New Vallevan.Data.DataStore(New Vallevan.Data.SqlServerHandler, Configuration.ConnectionString)
        m_Disposed = False
    End Sub

    Public Function Open() As System.Data.IDataReader
        init_reader()
        connDefault = dsDefault.GetReadWriteConnection()
        cmGKPLANNABAVESelect6 = connDefault.GetCommand("SELECT [NETO], [IDGKSTAVKA], [IDPLANNABAVE] FROM [GKPLANNABAVE] ORDER BY [IDGKSTAVKA], [IDPLANNABAVE] ", FALSE)
        GKPLANNABAVESelect6 = cmGKPLANNABAVESelect6.ExecuteReader(CommandBehavior.CloseConnection)
        Return GKPLANNABAVESelect6
    End Function

#End Region
#Region "Declaratit Db access"
    Dim dsDefault As Vallevan.Data.DataStore
    Dim connDefault As Vallevan.Data.ReadWriteConnection
    Dim cmGKPLANNABAVESelect6 As Vallevan.Data.ReadWriteCommand
    Dim GKPLANNABAVESelect6 As System.Data.IDataReader
#End Region
#Region "Public Methods"
    Public Function OpenByIDGKSTAVKAIDPLANNABAVE(ByVal iDGKSTAVKA As Int32, ByVal iDPLANNABAVE As Int32) As System.Data.IDataReader
        init_reader()
        connDefault = dsDefault.GetReadWriteConnection()
        cmGKPLANNABAVESelect6 = connDefault.GetCommand("SELECT [NETO], [IDGKSTAVKA], [IDPLANNABAVE] FROM [GKPLANNABAVE] WHERE [IDGKSTAVKA] = @IDGKSTAVKA and [IDPLANNABAVE] = @IDPLANNABAVE ORDER BY [IDGKSTAVKA], [IDPLANNABAVE] ", FALSE)
        ' Parameters are added only when the command has none, so a command that already carries
        ' them does not get a second set. SetParameter below fills them by position, 0 for
        ' @IDGKSTAVKA and 1 for @IDPLANNABAVE, so the Add order must match.
        If  cmGKPLANNABAVESelect6.IDbCommand.Parameters.Count = 0 Then
            cmGKPLANNABAVESelect6.IDbCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@IDGKSTAVKA", System.Data.SqlDbType.Int))
            cmGKPLANNABAVESelect6.IDbCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@IDPLANNABAVE", System.Data.SqlDbType.Int))
        End If

        cmGKPLANNABAVESelect6.SetParameter(0, iDGKSTAVKA)
        cmGKPLANNABAVESelect6.SetParameter(1, iDPLANNABAVE)
        GKPLANNABAVESelect6 = cmGKPLANNABAVESelect6.ExecuteReader(CommandBehavior.CloseConnection)
        Return GKPLANNABAVESelect6
    End Function
    Public Function OpenByIDPLANNABAVE(ByVal iDPLANNABAVE As Int32) As System.Data.IDataReader
        init_reader()
        connDefault = dsDefault.GetReadWriteConnection()
        cmGKPLANNABAVESelect6 = connDefault.GetCommand("SELECT [NETO], [IDGKSTAVKA], [IDPLANNABAVE] FROM [GKPLANNABAVE] WHERE [IDPLANNABAVE] = @IDPLANNABAVE ORDER BY [IDGKSTAVKA], [IDPLANNABAVE] ", FALSE)
        ' Same guard as above, with the single parameter at index 0.
        If  cmGKPLANNABAVESelect6.IDbCommand.Parameters.Count = 0 Then
            cmGKPLANNABAVESelect6.IDbCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@IDPLANNABAVE", System.Data.SqlDbType.Int))
        End If

        cmGKPLANNABAVESelect6.SetParameter(0, iDPLANNABAVE)
        GKPLANNABAVESelect6 = cmGKPLANNABAVESelect6.ExecuteReader(CommandBehavior.CloseConnection)
        Return GKPLANNABAVESelect6
    End Function
    Public Function OpenByIDGKSTAVKA(ByVal iDGKSTAVKA As Int32) As System.Data.IDataReader
        init_reader()
        connDefault = dsDefault.GetReadWriteConnection()
        cmGKPLANNABAVESelect6 = connDefault.GetCommand("SELECT [NETO], [IDGKSTAVKA], [IDPLANNABAVE] FROM [GKPLANNABAVE] WHERE [IDGKSTAVKA] = @IDGKSTAVKA ORDER BY [IDGKSTAVKA], [IDPLANNABAVE] ", FALSE)
        If  cmGKPLANNABAVESelect6.IDbCommand.Parameters.Count = 0 Then
            cmGKPLANNABAVESelect6.IDbCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@IDGKSTAVKA", System.Data.SqlDbType.Int))
        End If

        cmGKPLANNABAVESelect6.SetParameter(0, iDGKSTAVKA)
        GKPLANNABAVESelect6 = cmGKPLANNABAVESelect6.ExecuteReader(CommandBehavior.CloseConnection)
        Return GKPLANNABAVESelect6
    End Function
    ''' <summary>
    ''' The flag is set before anything is closed, so a nested or repeated call returns at once. The
    ''' nested Finally blocks still close the connection and dispose the data store when closing the
    ''' reader throws.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If Not m_Disposed Then
            m_Disposed = True
            Try
                If Me.GKPLANNABAVESelect6 IsNot Nothing Then Me.GKPLANNABAVESelect6.Close()
            Finally
                Try
                    If Me.connDefault IsNot Nothing Then Me.connDefault.Close()
                Finally
                    Me.Cleanup()
                End Try
            End Try
        End If
    End Sub
    Public Sub Close()
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Disposes the data store but leaves the field set; init_reader replaces it on the next Open.
    ''' </summary>
    Protected Sub Cleanup()
        If dsDefault IsNot Nothing Then dsDefault.Dispose()
    End Sub
    Private Sub Initialize()
        m_Disposed = False
    End Sub
#End Region
End Class
