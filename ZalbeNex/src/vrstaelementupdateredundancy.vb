' Copies the name of one element kind from VRSTAELEMENT into the OBRACUN2 rows that carry the same
' IDVRSTAELEMENTA. The constructor stores the data store and its read-write connection. execute
' stores the key, resets the working fields through Initialize, and runs executePrivate, which
' reads through a separate read-only connection and writes through the read-write one. AddMsg lets
' callers report progress through the messageHandler event.
Imports System
Imports Vallevan.Data
Imports Vallevan.Utils

Public Class vrstaelementupdateredundancy

    Public Event messageHandler As Vallevan.Reorganization.ReorganizationMessageEventHandler

    Private Gx_err As Short

    Private m_IDVRSTAELEMENTA As Integer
    Private m__NAZIVVRSTAELEMENTIsNull As Boolean
    Private m_NAZIVVRSTAELEMENT As String
    Private newNAZIVVRSTAELEMENT As String

    Private dsDefault As Vallevan.Data.DataStore
    Private resourceManager As System.Resources.ResourceManager
    Private connDefault As Vallevan.Data.ReadWriteConnection
    Private connVRSTAELEME2 As Vallevan.Data.ReadOnlyConnection
    Private cmVRSTAELEME2 As Vallevan.Data.ReadOnlyCommand
    Private VRSTAELEME2 As System.Data.IDataReader
    Private cmVRSTAELEME3 As Vallevan.Data.ReadWriteCommand


    Public Sub New(ByRef ds As Vallevan.Data.DataStore)

        Me.dsDefault = ds
        Me.connDefault = dsDefault.GetReadWriteConnection

        Me.Initialize()

    End Sub

    Public Sub AddMsg(ByVal message As String)
        RaiseEvent messageHandler(Me, New Vallevan.Reorganization.ReorganizationMessageEventArgs(message))
    End Sub

    ''' <summary>
    ''' Each call resets state first, so a name read on an earlier run is not carried over.
    ''' </summary>
    Public Sub execute(ByVal aP0_IDVRSTAELEMENTA As Integer)
        Me.m_IDVRSTAELEMENTA = aP0_IDVRSTAELEMENTA
        Me.Initialize()
        Me.executePrivate()
    End Sub

    Public Sub executePrivate()
        Me.connVRSTAELEME2 = Me.dsDefault.GetReadOnlyConnection
        Me.cmVRSTAELEME2 = Me.connVRSTAELEME2.GetCommand( _
                     "SELECT [IDVRSTAELEMENTA], [NAZIVVRSTAELEMENT] FROM [VRSTAELEMENT] (NOLOCK) WHERE [IDVRSTAELEMENTA] = @IDVRSTAELEMENTA ORDER BY [IDVRSTAELEMENTA] ", False)
        ' Parameters are added only when the command has none, so a command that already has them
        ' does not get a second set.
        If Me.cmVRSTAELEME2.IDbCommand.Parameters.Count = 0 Then
            Me.cmVRSTAELEME2.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDVRSTAELEMENTA", System.Data.SqlDbType.Int))
        End If
        Me.cmVRSTAELEME2.SetParameter(0, Me.m_IDVRSTAELEMENTA)
        Me.cmVRSTAELEME2.ErrorMask = Vallevan.Data.ErrorMask.Ignore
        VRSTAELEME2 = Me.cmVRSTAELEME2.FetchData()
        Try
        ' The Exit While below stops after the first row, so at most one update runs; when no row
        ' matches the key, nothing is written.
        While Me.cmVRSTAELEME2.HasMoreRows
            ' Column ordinal 1 is the name from the SELECT list; the read also sets the null flag.
            Me.m_NAZIVVRSTAELEMENT = Me.dsDefault.Db.GetString(Me.VRSTAELEME2, 1, Me.m__NAZIVVRSTAELEMENTIsNull)
            Me.newNAZIVVRSTAELEMENT = Me.m_NAZIVVRSTAELEMENT
            Me.cmVRSTAELEME3 = Me.connDefault.GetCommand( _
                     "UPDATE [OBRACUN2] SET [NAZIVVRSTAELEMENT]=@NAZIVVRSTAELEMENT  WHERE [IDVRSTAELEMENTA] = @IDVRSTAELEMENTA", False)
            If Me.cmVRSTAELEME3.IDbCommand.Parameters.Count = 0 Then
                Me.cmVRSTAELEME3.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@NAZIVVRSTAELEMENT", System.Data.SqlDbType.NVarChar, 50))
                Me.cmVRSTAELEME3.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDVRSTAELEMENTA", System.Data.SqlDbType.Int))
            End If
            Me.cmVRSTAELEME3.SetParameter(0, Me.newNAZIVVRSTAELEMENT)
            Me.cmVRSTAELEME3.SetParameter(1, Me.m_IDVRSTAELEMENTA)
            Me.cmVRSTAELEME3.ExecuteStmt()
            Exit While
        End While
        Finally
        ' Runs even when the update throws, so the reader and the read-only connection are
        ' released in that case too.
        Me.VRSTAELEME2.Close()
        Me.dsDefault.CloseConnection(Me.connVRSTAELEME2)
        End Try
        Me.Cleanup()
    End Sub

    Protected Sub Cleanup()

    End Sub

    Public Sub Initialize()
        Me.resourceManager = Vallevan.Utils.ResourceManager.Instance

        Me.m__NAZIVVRSTAELEMENTIsNull = False
        Me.m_NAZIVVRSTAELEMENT = ""
        Me.newNAZIVVRSTAELEMENT = ""
        Me.Gx_err = 0
    End Sub
End Class
