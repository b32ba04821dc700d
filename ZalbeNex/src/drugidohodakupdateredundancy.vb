' Copies one DRUGIDOHODAK record's form-column id and VAT rate into OBRACUN1. execute stores the
' key, resets fields through Initialize and calls executePrivate. executePrivate reads the row by
' key on a read-only connection and writes both values over the OBRACUN1 rows sharing that key,
' using the read-write connection obtained in the constructor. A Finally block closes the reader
' and the read-only connection whether or not the update succeeds.
Option Strict Off
Option Explicit On

Imports Vallevan.Data
Imports Vallevan.Reorganization

Public Class drugidohodakupdateredundancy

    Public Event messageHandler As ReorganizationMessageEventHandler
    Private resourceManager As System.Resources.ResourceManager
    Private Gx_err As Short
    Dim connDRUGIDOHOD2 As Vallevan.Data.ReadOnlyConnection
    Dim cmDRUGIDOHOD2 As Vallevan.Data.ReadOnlyCommand
    Dim DRUGIDOHOD2 As System.Data.IDataReader
    Dim m_KOLONAIDDOBRASCA As Short
    ''' <summary>
    ''' Key of the source row, set by execute before Initialize runs and left untouched by it. It is
    ''' bound both to the SELECT filter and to the UPDATE's WHERE clause.
    ''' </summary>
    Dim m_IDDRUGIDOHODAK As Integer
    Dim newKOLONAIDDOBRASCA As Short
    Dim m_STOPAPDVA As Integer
    Dim newSTOPAPDVA As Integer
    Dim m__KOLONAIDDOBRASCAIsNull As Boolean
    Dim m__STOPAPDVAIsNull As Boolean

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

    Public Overloads Sub execute(ByVal aP0_IDDRUGIDOHODAK As Integer)
        m_IDDRUGIDOHODAK = aP0_IDDRUGIDOHODAK
        Initialize()
        executePrivate()
    End Sub

    Sub executePrivate()
        connDRUGIDOHOD2 = dsDefault.GetReadOnlyConnection
        cmDRUGIDOHOD2 = connDRUGIDOHOD2.GetCommand("SELECT [IDDRUGIDOHODAK], [KOLONAIDDOBRASCA], [STOPAPDVA] FROM [DRUGIDOHODAK] (NOLOCK) WHERE [IDDRUGIDOHODAK] = @IDDRUGIDOHODAK ORDER BY [IDDRUGIDOHODAK] ", False)
        If cmDRUGIDOHOD2.IDbCommand.Parameters.Count = 0 Then
            cmDRUGIDOHOD2.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDDRUGIDOHODAK", System.Data.SqlDbType.Int))
        End If
        cmDRUGIDOHOD2.SetParameter(0, m_IDDRUGIDOHODAK)
        cmDRUGIDOHOD2.ErrorMask = Vallevan.Data.ErrorMask.MASK_NOTFOUND
        DRUGIDOHOD2 = cmDRUGIDOHOD2.FetchData()
        Try
        ' Only the first row is processed because Exit Do follows the update. When no row matches,
        ' the body never runs and OBRACUN1 is not touched.
        Do While cmDRUGIDOHOD2.HasMoreRows
            ' Ordinal 1 is read as a 16-bit value to match the Short field and the SmallInt
            ' parameter, while ordinal 2 is read as a 32-bit value for the Int parameter.
            m_KOLONAIDDOBRASCA = dsDefault.Db.GetInt16(DRUGIDOHOD2, 1, m__KOLONAIDDOBRASCAIsNull)
            m_STOPAPDVA = dsDefault.Db.GetInt32(DRUGIDOHOD2, 2, m__STOPAPDVAIsNull)
            newKOLONAIDDOBRASCA = m_KOLONAIDDOBRASCA
            newSTOPAPDVA = m_STOPAPDVA
            'UpdateDRUGIDOHODAK
            cmDRUGIDOHOD3 = connDefault.GetCommand("UPDATE [OBRACUN1] SET [KOLONAIDDOBRASCA]=@KOLONAIDDOBRASCA, [STOPAPDVA]=@STOPAPDVA  WHERE [IDDRUGIDOHODAK] = @IDDRUGIDOHODAK", False)
            If cmDRUGIDOHOD3.IDbCommand.Parameters.Count = 0 Then
                cmDRUGIDOHOD3.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KOLONAIDDOBRASCA", System.Data.SqlDbType.SmallInt))
                cmDRUGIDOHOD3.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@STOPAPDVA", System.Data.SqlDbType.Int))
                cmDRUGIDOHOD3.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDDRUGIDOHODAK", System.Data.SqlDbType.Int))
            End If
            ' The indices follow the order of the Add calls (0 form column, 1 rate, 2 key), so the
            ' two lists must stay aligned.
            cmDRUGIDOHOD3.SetParameter(0, newKOLONAIDDOBRASCA)
            cmDRUGIDOHOD3.SetParameter(1, newSTOPAPDVA)
            cmDRUGIDOHOD3.SetParameter(2, m_IDDRUGIDOHODAK)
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
    ''' Called from both the constructor and execute, it zeroes the values and their null flags so
    ''' that each run starts clean.
    ''' </summary>
    Public Sub Initialize()
        resourceManager = Vallevan.Utils.ResourceManager.Instance
        m__KOLONAIDDOBRASCAIsNull = False
        m_KOLONAIDDOBRASCA = 0
        m__STOPAPDVAIsNull = False
        m_STOPAPDVA = 0
        newKOLONAIDDOBRASCA = 0
        newSTOPAPDVA = 0
        Gx_err = 0
    End Sub

End Class
