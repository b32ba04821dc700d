' Reads rows of the GRUPEOLAKSICA table, either all of them or the one matching an id, sorted by
' IDGRUPEOLAKSICA, and returns an open IDataReader to the caller. Each open call builds a fresh
' data store from the configured connection string, takes a read-write connection and runs the
' query. The reader, connection and data store are kept in fields so that Dispose or Close can
' release them in turn.
Option Explicit On 

Imports ZalbeNex.PeldaRoDataStore
Imports ZalbeNex.LanbetoFramework
Imports System.Data

Public Class GRUPEOLAKSICADataReader
        Implements IDisposable

        Private m_Disposed As Boolean

        Private dsDefault As Vallevan.Data.DataStore
        Private connDefault As Vallevan.Data.ReadWriteConnection

        Private cmGRUPEOLAKSICASelect5 As Vallevan.Data.ReadWriteCommand
        Private GRUPEOLAKSICASelect5 As IDataReader

        Public Sub New()

        End Sub

        ''' <summary>
        ''' Runs before every query, so each open call gets a new SQL Server data store and a
        ''' cleared disposed flag, which lets Dispose run again afterwards.
        ''' </summary>
        Private Sub init_reader()
            Initialize()

            dsDefault = New Vallevan.Data.DataStore(New Vallevan.Data.SqlServerHandler(), Configuration.ConnectionString)
            m_Disposed = False
        End Sub

        Public Function Open() As IDataReader
            init_reader()
            connDefault = dsDefault.GetReadWriteConnection()

            cmGRUPEOLAKSICASelect5 = connDefault.GetCommand("SELECT [IDGRUPEOLAKSICA], [NAZIVGRUPEOLAKSICA], [MAXIMALNIIZNOSGRUPE] FROM [GRUPEOLAKSICA] ORDER BY [IDGRUPEOLAKSICA] ", False)
            ' With CloseConnection, closing the returned reader also closes its connection.
            GRUPEOLAKSICASelect5 = cmGRUPEOLAKSICASelect5.ExecuteReader(CommandBehavior.CloseConnection)

            Return GRUPEOLAKSICASelect5
        End Function

        Public Function OpenByIDGRUPEOLAKSICA(ByVal iDGRUPEOLAKSICA As Integer) As IDataReader
            init_reader()
            connDefault = dsDefault.GetReadWriteConnection()

            cmGRUPEOLAKSICASelect5 = connDefault.GetCommand("SELECT [IDGRUPEOLAKSICA], [NAZIVGRUPEOLAKSICA], [MAXIMALNIIZNOSGRUPE] FROM [GRUPEOLAKSICA] WHERE [IDGRUPEOLAKSICA] = @IDGRUPEOLAKSICA ORDER BY [IDGRUPEOLAKSICA] ", False)
            ' The id parameter is added only when the command has none, so it is never added
            ' twice; SetParameter then fills slot 0.
            If (cmGRUPEOLAKSICASelect5.IDbCommand.Parameters.Count = 0) Then
                cmGRUPEOLAKSICASelect5.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDGRUPEOLAKSICA", SqlDbType.Int))
            End If
            cmGRUPEOLAKSICASelect5.SetParameter(0, iDGRUPEOLAKSICA)
            GRUPEOLAKSICASelect5 = cmGRUPEOLAKSICASelect5.ExecuteReader(CommandBehavior.CloseConnection)

            Return GRUPEOLAKSICASelect5
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            If Not Me.m_Disposed Then
                ' Set before anything is released, so a second Dispose or Close does nothing.
                Me.m_Disposed = True

                ' The nested Finally blocks close the connection and dispose the data store even
                ' if an earlier step throws.
                Try
                    GRUPEOLAKSICASelect5.Close()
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

#Region " Designer "

        Private Sub Initialize()
            m_Disposed = False
        End Sub

#End Region


End Class
