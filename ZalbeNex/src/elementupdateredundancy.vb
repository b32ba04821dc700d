' Copies an element's name and type from the ELEMENT table onto the OBRACUN2 rows that carry the
' same IDELEMENT. A caller builds the class with a DataStore, which supplies the read-write
' connection for the update, and then calls execute with the element id. execute resets the cached
' values, reads the ELEMENT row on a separate read-only connection and issues one UPDATE built
' from that row. messageHandler lets the class report messages to the caller.
Option Strict Off
Option Explicit On
Imports System
Imports System.Data
Imports System.Data.SqlTypes
Imports System.Data.SqlClient
Imports System.Resources
Imports Vallevan
Imports Vallevan.VG
Imports Vallevan.Data
Imports Vallevan.Utils
Imports Vallevan.Reorganization

Public Class elementupdateredundancy

#Region " Vars "

    Private dsDefault As DataStore
    Private resourceManager As System.Resources.ResourceManager
    Private connDefault As ReadWriteConnection


    Private Gx_err As Short

    Private m_IDELEMENT As Integer
    Private m_IDVRSTAELEMENTA As Integer

    Private newIDVRSTAELEMENTA As Integer

    Private m__NAZIVELEMENTIsNull As Boolean
    Private m__IDVRSTAELEMENTAIsNull As Boolean
    Private m_NAZIVELEMENT As String

    Private newNAZIVELEMENT As String

    Private connELEMENTUpd2 As ReadOnlyConnection
    Private cmELEMENTUpd2 As ReadOnlyCommand
    Private ELEMENTUpd2 As IDataReader
    Private cmELEMENTUpd3 As ReadWriteCommand


#End Region

    ''' <summary>
    ''' The read-write connection taken here is kept for the object's lifetime. executePrivate
    ''' closes only its own read-only connection, so one instance can run execute repeatedly.
    ''' </summary>
    Public Sub New(ByRef ds As DataStore)

        dsDefault = ds
        connDefault = dsDefault.GetReadWriteConnection()

        Call Initialize()
    End Sub

#Region " Reorganization "
    Public Event messageHandler As ReorganizationMessageEventHandler

    Public Sub AddMsg(ByVal message As String)
        RaiseEvent messageHandler(Me, New ReorganizationMessageEventArgs(message))
    End Sub


#End Region

    Public Sub execute(ByVal aP0_IDELEMENT As Integer)

        Me.m_IDELEMENT = aP0_IDELEMENT
        ' Clears the name and type left by a previous call before the new row is read.
        Call Me.Initialize()
        Call Me.executePrivate()
    End Sub

    Public Sub executePrivate()

        connELEMENTUpd2 = dsDefault.GetReadOnlyConnection

        cmELEMENTUpd2 = connELEMENTUpd2.GetCommand("SELECT [IDELEMENT], [NAZIVELEMENT], [IDVRSTAELEMENTA] " & _
            "FROM [ELEMENT] (NOLOCK) WHERE [IDELEMENT] = @IDELEMENT " & _
            "ORDER BY [IDELEMENT] ", False)

        ' Parameters are added only when the command has none. A command that already carries them
        ' is reused, with values set by position.
        If (cmELEMENTUpd2.IDbCommand.Parameters.Count = 0) Then
            cmELEMENTUpd2.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDELEMENT", SqlDbType.Int))
        End If
        cmELEMENTUpd2.SetParameter(0, m_IDELEMENT)

        cmELEMENTUpd2.ErrorMask = ErrorMask.ErrMaskNoRecord

        ELEMENTUpd2 = cmELEMENTUpd2.FetchData()
        Try

        ' If no ELEMENT row matches, the body never runs and OBRACUN2 is left unchanged.
        Do While cmELEMENTUpd2.HasMoreRows
            m_NAZIVELEMENT = dsDefault.Db.GetString(ELEMENTUpd2, 1, m__NAZIVELEMENTIsNull)
            m_IDVRSTAELEMENTA = dsDefault.Db.GetInt32(ELEMENTUpd2, 2, m__IDVRSTAELEMENTAIsNull)

            newNAZIVELEMENT = m_NAZIVELEMENT
            newIDVRSTAELEMENTA = m_IDVRSTAELEMENTA

            cmELEMENTUpd3 = connDefault.GetCommand("UPDATE [OBRACUN2] " & _
                                      "SET [NAZIVELEMENT]=@NAZIVELEMENT, " & _
                                      "[IDVRSTAELEMENTA]=@IDVRSTAELEMENTA " & _
                                       " WHERE [IDELEMENT] = @IDELEMENT", False)

            If (cmELEMENTUpd3.IDbCommand.Parameters.Count = 0) Then
                cmELEMENTUpd3.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@NAZIVELEMENT", SqlDbType.NVarChar, 50))
                cmELEMENTUpd3.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDVRSTAELEMENTA", SqlDbType.Int))
                cmELEMENTUpd3.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDELEMENT", SqlDbType.Int))
            End If
            ' Positions 0, 1 and 2 follow the order of the Add calls above: name, type, then id.
            cmELEMENTUpd3.SetParameter(0, newNAZIVELEMENT)
            cmELEMENTUpd3.SetParameter(1, newIDVRSTAELEMENTA)
            cmELEMENTUpd3.SetParameter(2, m_IDELEMENT)
            cmELEMENTUpd3.ExecuteStmt()

            ' Only the first fetched row is applied, so at most one UPDATE runs per call.
            Exit Do
        Loop
        Finally
        ' Runs even if the UPDATE throws, so the reader and read-only connection are released.
        ' Cleanup below is reached only on success.
        ELEMENTUpd2.Close()
        dsDefault.CloseConnection(connELEMENTUpd2)
        End Try

        Call Me.Cleanup()
    End Sub

    Protected Sub Cleanup()

    End Sub

    Public Sub Initialize()

        resourceManager = Vallevan.Utils.ResourceManager.Instance
        m__NAZIVELEMENTIsNull = False
        m_NAZIVELEMENT = ""
        m__IDVRSTAELEMENTAIsNull = False
        m_IDVRSTAELEMENTA = 0
        newNAZIVELEMENT = ""
        newIDVRSTAELEMENTA = 0

        Gx_err = 0
    End Sub


End Class
