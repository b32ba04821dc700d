' Copies one bank's NAZIVBANKE2 value from BANKE into the NAZIVBANKE2 column of OBRACUN1, for rows
' whose IDRADNIK belongs to a RADNIK of that bank. The constructor keeps the DataStore's
' read-write connection for the update. execute stores the bank ID, resets the working fields
' through Initialize, then runs executePrivate. executePrivate reads the bank over a separate
' read-only connection and issues the update.
Imports System
Imports System.Data.SqlDbType
Imports Vallevan
Imports Vallevan.Data
Imports Vallevan.Reorganization
Imports System.Data.SqlClient

Public Class bankeupdateredundancy

    Private m_IDBANKE As Int32
    Private m__NAZIVBANKE2IsNull As Boolean
    Private m_NAZIVBANKE2 As String
    Private savedIDBANKE As Int32
    Private newNAZIVBANKE2 As String
    Private Gx_err As Int16
    Private dsDefault As Vallevan.Data.DataStore
    Private resourceManager As System.Resources.ResourceManager
    Private connDefault As Vallevan.Data.ReadWriteConnection
    Private connBANKEUpdat2 As Vallevan.Data.ReadOnlyConnection
    Private cmBANKEUpdat2 As Vallevan.Data.ReadOnlyCommand
    Private BANKEUpdat2 As IDataReader
    Private cmBANKEUpdat3 As Vallevan.Data.ReadWriteCommand
    Public Event messageHandler As ReorganizationMessageEventHandler
    Sub New(ByRef ds As Vallevan.Data.DataStore)
        dsDefault = ds
        connDefault = dsDefault.GetReadWriteConnection
        Initialize()
    End Sub
    Public Sub AddMsg(ByVal message As String)
        RaiseEvent messageHandler(Me, New ReorganizationMessageEventArgs(message))
    End Sub
    Public Sub execute(ByVal aP0_IDBANKE As Int32)
        m_IDBANKE = aP0_IDBANKE
        Initialize()
        executePrivate()
    End Sub

    Public Sub executePrivate()
        connBANKEUpdat2 = dsDefault.GetReadOnlyConnection
        cmBANKEUpdat2 = connBANKEUpdat2.GetCommand("SELECT [IDBANKE], [NAZIVBANKE2] FROM [BANKE] (NOLOCK) WHERE [IDBANKE] = @IDBANKE ORDER BY [IDBANKE] ", False)
        ' Parameters are added only when the command has none, so a command that already carries
        ' them gets no duplicates.
        If cmBANKEUpdat2.IDbCommand.Parameters.Count = 0 Then
            cmBANKEUpdat2.IDbCommand.Parameters.Add(New SqlParameter("@IDBANKE", SqlDbType.Int))
        End If
        cmBANKEUpdat2.SetParameter(0, m_IDBANKE)
        cmBANKEUpdat2.ErrorMask = ErrorMask.WARNING_ON_NO_DATA
        BANKEUpdat2 = cmBANKEUpdat2.FetchData
        Try
        ' If no BANKE row matches, HasMoreRows is false and no update runs.
        Do While cmBANKEUpdat2.HasMoreRows
            m_NAZIVBANKE2 = dsDefault.Db.GetString(BANKEUpdat2, 1, m__NAZIVBANKE2IsNull)
            savedIDBANKE = m_IDBANKE
            ' A NULL name leaves newNAZIVBANKE2 at the value Initialize set.
            If Not m__NAZIVBANKE2IsNull Then
                newNAZIVBANKE2 = m_NAZIVBANKE2
            End If
            cmBANKEUpdat3 = connDefault.GetCommand("UPDATE [OBRACUN1] SET [NAZIVBANKE2]=@NAZIVBANKE2  WHERE [IDRADNIK] IN (SELECT [IDRADNIK] FROM [RADNIK] WHERE [IDBANKE] = @IDBANKE)", False)
            If cmBANKEUpdat3.IDbCommand.Parameters.Count = 0 Then
                ' SetParameter works by position, so this order matters: index 0 is the name and
                ' index 1 is the bank ID.
                cmBANKEUpdat3.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVBANKE2", SqlDbType.NVarChar, 20))
                cmBANKEUpdat3.IDbCommand.Parameters.Add(New SqlParameter("@IDBANKE", SqlDbType.Int))
            End If
            cmBANKEUpdat3.SetParameter(0, newNAZIVBANKE2)
            cmBANKEUpdat3.SetParameter(1, m_IDBANKE)
            cmBANKEUpdat3.ExecuteStmt()
            m_IDBANKE = savedIDBANKE
            ' Only the first fetched row is used.
            Exit Do
        Loop
        Finally
        ' The reader and the read-only connection close even if the update throws; connDefault is
        ' not closed here.
        BANKEUpdat2.Close()
        dsDefault.CloseConnection(connBANKEUpdat2)
        End Try
        Cleanup()
    End Sub

    Protected Sub Cleanup()
    End Sub
    Public Sub Initialize()
        resourceManager = Vallevan.Utils.ResourceManager.Instance
        m__NAZIVBANKE2IsNull = False
        m_NAZIVBANKE2 = ""
        savedIDBANKE = 0
        newNAZIVBANKE2 = ""
        Gx_err = 0
    End Sub

End Class
