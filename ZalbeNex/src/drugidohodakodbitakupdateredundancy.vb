' Copies one DRUGIDOHODAKODBITAK record's name and rate into OBRACUN8. execute stores the key and
' resets the working fields through Initialize, then runs executePrivate. executePrivate reads the
' row on a read-only connection and updates the OBRACUN8 rows with the same key on the read-write
' connection taken once in the constructor. The reader and the read-only connection are released
' in a Finally block, so they close even when the update throws.
Option Strict Off
Option Explicit On

Imports Vallevan.Data
Imports Vallevan.Reorganization

Public Class drugidohodakodbitakupdateredundancy

    Public Event messageHandler As ReorganizationMessageEventHandler
    Private resourceManager As System.Resources.ResourceManager
    Private Gx_err As Short
    Dim connDRUGIDOHOD2 As Vallevan.Data.ReadOnlyConnection
    Dim cmDRUGIDOHOD2 As Vallevan.Data.ReadOnlyCommand
    Dim DRUGIDOHOD2 As System.Data.IDataReader
    ''' <summary>
    ''' Key of the source row, set by execute. Initialize does not reset it, so executePrivate uses
    ''' it both to filter the SELECT and as the WHERE value of the UPDATE.
    ''' </summary>
    Dim m_IDDRUGIDOHODAKODBITAK As Integer
    Dim m_STOPADRUGIDOHODAKODBITAK As Decimal
    Dim newSTOPADRUGIDOHODAKODBITAK As Decimal
    Dim m__NAZIVDRUGIDOHODAKODBITAKIsNull As Boolean
    Dim m__STOPADRUGIDOHODAKODBITAKIsNull As Boolean
    Dim m_NAZIVDRUGIDOHODAKODBITAK As String
    Dim newNAZIVDRUGIDOHODAKODBITAK As String

    Dim cmDRUGIDOHOD3 As Vallevan.Data.ReadWriteCommand
    Private dsDefault As DataStore
    Dim connDefault As Vallevan.Data.ReadWriteConnection

    Public Sub New(ByRef ds As Vallevan.Data.DataStore)
        dsDefault = ds
        connDefault = dsDefault.GetReadWriteConnection
        Initialize()
    End Sub

    Public Sub AddMsg(ByVal message As String)
        RaiseEvent messageHandler(Me, New ReorganizationMessageEventArgs(message))
    End Sub

    Public Overloads Sub execute(ByVal aP0_IDDRUGIDOHODAKODBITAK As Integer)
        m_IDDRUGIDOHODAKODBITAK = aP0_IDDRUGIDOHODAKODBITAK
        Initialize()
        executePrivate()
    End Sub

    Sub executePrivate()
        connDRUGIDOHOD2 = dsDefault.GetReadOnlyConnection
        cmDRUGIDOHOD2 = connDRUGIDOHOD2.GetCommand("SELECT [IDDRUGIDOHODAKODBITAK], [NAZIVDRUGIDOHODAKODBITAK], [STOPADRUGIDOHODAKODBITAK] FROM [DRUGIDOHODAKODBITAK] (NOLOCK) WHERE [IDDRUGIDOHODAKODBITAK] = @IDDRUGIDOHODAKODBITAK ORDER BY [IDDRUGIDOHODAKODBITAK] ", False)
        ' Parameters are added only when the command has none, so a command that comes back with
        ' its parameter already in place does not get a duplicate.
        If cmDRUGIDOHOD2.IDbCommand.Parameters.Count = 0 Then
            cmDRUGIDOHOD2.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDDRUGIDOHODAKODBITAK", System.Data.SqlDbType.Int))
        End If
        cmDRUGIDOHOD2.SetParameter(0, m_IDDRUGIDOHODAKODBITAK)
        cmDRUGIDOHOD2.ErrorMask = Vallevan.Data.ErrorMask.MASK_NOTFOUND
        DRUGIDOHOD2 = cmDRUGIDOHOD2.FetchData()
        Try
        ' Exit Do ends the loop after the first row, so at most one UPDATE runs. If the key is
        ' absent, HasMoreRows is false and OBRACUN8 is left unchanged.
        Do While cmDRUGIDOHOD2.HasMoreRows
            ' Ordinals follow the SELECT list, where 1 is the name and 2 the rate. Ordinal 0, the
            ' key, is not read back because it already equals m_IDDRUGIDOHODAKODBITAK.
            m_NAZIVDRUGIDOHODAKODBITAK = dsDefault.Db.GetString(DRUGIDOHOD2, 1, m__NAZIVDRUGIDOHODAKODBITAKIsNull)
            m_STOPADRUGIDOHODAKODBITAK = dsDefault.Db.GetDecimal(DRUGIDOHOD2, 2, m__STOPADRUGIDOHODAKODBITAKIsNull)
            newNAZIVDRUGIDOHODAKODBITAK = m_NAZIVDRUGIDOHODAKODBITAK
            newSTOPADRUGIDOHODAKODBITAK = m_STOPADRUGIDOHODAKODBITAK
            'UpdateDRUGIDOHODAKODBITAK
            cmDRUGIDOHOD3 = connDefault.GetCommand("UPDATE [OBRACUN8] SET [NAZIVDRUGIDOHODAKODBITAK]=@NAZIVDRUGIDOHODAKODBITAK, [STOPADRUGIDOHODAKODBITAK]=@STOPADRUGIDOHODAKODBITAK  WHERE [IDDRUGIDOHODAKODBITAK] = @IDDRUGIDOHODAKODBITAK", False)
            If cmDRUGIDOHOD3.IDbCommand.Parameters.Count = 0 Then
                cmDRUGIDOHOD3.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@NAZIVDRUGIDOHODAKODBITAK", System.Data.SqlDbType.NVarChar, 50))
                cmDRUGIDOHOD3.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@STOPADRUGIDOHODAKODBITAK", System.Data.SqlDbType.Decimal))
                cmDRUGIDOHOD3.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDDRUGIDOHODAKODBITAK", System.Data.SqlDbType.Int))
            End If
            ' Indices follow the order of the Add calls above (0 name, 1 rate, 2 key), so
            ' reordering either list binds values to the wrong columns.
            cmDRUGIDOHOD3.SetParameter(0, newNAZIVDRUGIDOHODAKODBITAK)
            cmDRUGIDOHOD3.SetParameter(1, newSTOPADRUGIDOHODAKODBITAK)
            cmDRUGIDOHOD3.SetParameter(2, m_IDDRUGIDOHODAKODBITAK)
            cmDRUGIDOHOD3.ExecuteStmt()
            Exit Do
        Loop
        Finally
        DRUGIDOHOD2.Close()
        dsDefault.CloseConnection(connDRUGIDOHOD2)
        End Try
        Cleanup()
    End Sub

    Protected Sub Cleanup()
    End Sub

    ''' <summary>
    ''' Clears the read and write fields on every execute so that no values carry over from an
    ''' earlier run.
    ''' </summary>
    Public Sub Initialize()
        resourceManager = Vallevan.Utils.ResourceManager.Instance
        m__NAZIVDRUGIDOHODAKODBITAKIsNull = False
        m_NAZIVDRUGIDOHODAKODBITAK = ""
        m__STOPADRUGIDOHODAKODBITAKIsNull = False
        m_STOPADRUGIDOHODAKODBITAK = 0
        newNAZIVDRUGIDOHODAKODBITAK = ""
        newSTOPADRUGIDOHODAKODBITAK = 0
        Gx_err = 0
    End Sub

End Class
