' Copies one set of deduction values from a RADNIK2 row onto the OBRACUN5 rows that share its
' IDRADNIK and IDOBUSTAVA. The class is built on a DataStore and takes that store's read-write
' connection once, in the constructor. execute stores the two keys, resets every value field
' through Initialize and then runs executePrivate. executePrivate reads the row over a separate
' read-only connection, copies each non-null column into a new-prefixed field and issues one
' UPDATE from those fields. Both SQL statements read the key fields, so the keys must be set
' before executePrivate runs.
Option Strict Off

Imports Vallevan.Data
Imports System.Data
Imports Vallevan.Utils
Imports System.Resources
Imports Vallevan
Imports Vallevan.Reorganization

Public Class radnik2updateredundancy
#Region " Generated Code "

    ''' <summary>
    ''' Handlers receive the text passed to AddMsg, with this instance as the sender.
    ''' </summary>
    Public Event messageHandler As Vallevan.Reorganization.ReorganizationMessageEventHandler

    ' Instance fields declarations
    Private m_VRSTAOBUSTAVE As Int16
    ''' <summary>
    ''' The new-prefixed fields hold the values actually sent in the UPDATE. Each one is overwritten
    ''' only from a column that is not null, so a null column leaves the value set by Initialize,
    ''' which is 0.
    ''' </summary>
    Private newVRSTAOBUSTAVE As Int16
    Private Gx_err As Int16
    ''' <summary>
    ''' This key pair is set by execute and selects the source row. It also forms the WHERE clause
    ''' of the update, so every matching OBRACUN5 row gets the same values.
    ''' </summary>
    Private m_IDRADNIK As Int32
    Private m_IDOBUSTAVA As Int32
    Private m_POSTOTAKOBUSTAVE As Decimal
    Private m_IZNOSOBUSTAVE As Decimal
    Private m_BROJRATAOBUSTAVE As Decimal
    Private m_IZNOSUVALUTI As Decimal
    Private m_UKUPNIZNOSKREDITA As Decimal
    Private m_VECOTPLACENOBROJRATA As Decimal
    Private m_VECOTPLACENOUKUPNIIZNOS As Decimal
    Private newPOSTOTAKOBUSTAVE As Decimal
    Private newIZNOSOBUSTAVE As Decimal
    Private newBROJRATAOBUSTAVE As Decimal
    Private newIZNOSUVALUTI As Decimal
    Private newUKUPNIZNOSKREDITA As Decimal
    Private newVECOTPLACENOBROJRATA As Decimal
    Private newVECOTPLACENOUKUPNIIZNOS As Decimal
    ''' <summary>
    ''' These null flags go along with each column read and are checked right after the reads to
    ''' decide whether the new-prefixed copy is replaced.
    ''' </summary>
    Private m__POSTOTAKOBUSTAVEIsNull As Boolean
    Private m__IZNOSOBUSTAVEIsNull As Boolean
    Private m__BROJRATAOBUSTAVEIsNull As Boolean
    Private m__IZNOSUVALUTIIsNull As Boolean
    Private m__VRSTAOBUSTAVEIsNull As Boolean
    Private m__UKUPNIZNOSKREDITAIsNull As Boolean
    Private m__VECOTPLACENOBROJRATAIsNull As Boolean
    Private m__VECOTPLACENOUKUPNIIZNOSIsNull As Boolean
    Private dsDefault As DataStore

    Private resourceManager As System.Resources.ResourceManager

    ' Datastores Declarations
    ' DataStore list connections
    Private connDefault As ReadWriteConnection

    'Connection Declarations
    Private connRADNIK2Upd2 As ReadOnlyConnection

    ' Command Declarations
    Private cmRADNIK2Upd2 As ReadOnlyCommand
    Private RADNIK2Upd2 As System.Data.IDataReader
    Private cmRADNIK2Upd3 As ReadWriteCommand


    ''' <summary>
    ''' The read-write connection is taken here and used by the update without being closed in this
    ''' class, while the read-only connection is opened and closed on each executePrivate call.
    ''' </summary>
    Public Sub New(ByRef ds As DataStore)
        MyBase.New()

        dsDefault = ds

        connDefault = dsDefault.GetReadWriteConnection()

        Initialize()

    End Sub

    Public Sub AddMsg(ByVal message As String)
        RaiseEvent messageHandler(Me, New Vallevan.Reorganization.ReorganizationMessageEventArgs(message))

    End Sub

    ''' <summary>
    ''' The order matters. The keys are stored first because Initialize does not touch them.
    ''' Initialize then runs before executePrivate, so values left from an earlier call cannot reach
    ''' this update.
    ''' </summary>
    Public Sub execute(ByVal aP0_IDRADNIK As Int32, ByVal aP1_IDOBUSTAVA As Int32)
        m_IDRADNIK = aP0_IDRADNIK
        m_IDOBUSTAVA = aP1_IDOBUSTAVA

        Initialize()
        executePrivate()
    End Sub


    ''' <summary>
    ''' When called directly rather than through execute, this method uses whatever keys and values
    ''' the fields already hold.
    ''' </summary>
    Public Sub executePrivate()
        connRADNIK2Upd2 = dsDefault.GetReadOnlyConnection()
        ' The reader is cleared before the Try, so the Finally block closes only a reader opened
        ' by this call.
        RADNIK2Upd2 = Nothing
        Try

        ' Using cursor CRADNIK2Upd2

        cmRADNIK2Upd2 = connRADNIK2Upd2.GetCommand("SELECT [IDRADNIK], [IDOBUSTAVA], [POSTOTAKOBUSTAVE], [IZNOSOBUSTAVE], [BROJRATAOBUSTAVE], [IZNOSUVALUTI], [VRSTAOBUSTAVE], [UKUPNIZNOSKREDITA], [VECOTPLACENOBROJRATA], [VECOTPLACENOUKUPNIIZNOS] FROM [RADNIK2] (NOLOCK) WHERE [IDRADNIK] = @IDRADNIK and [IDOBUSTAVA] = @IDOBUSTAVA ORDER BY [IDRADNIK], [IDOBUSTAVA] ", False)
        ' Parameter definitions are added only when the command has none yet, so a command that
        ' already carries them does not get duplicates.
        If cmRADNIK2Upd2.IDbCommand.Parameters.Count = 0 Then
            cmRADNIK2Upd2.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDRADNIK", System.Data.SqlDbType.Int))
            cmRADNIK2Upd2.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDOBUSTAVA", System.Data.SqlDbType.Int))
        End If
        ' Indexes 0 and 1 follow the Add order above: @IDRADNIK, then @IDOBUSTAVA.
        cmRADNIK2Upd2.SetParameter(0, m_IDRADNIK)
        cmRADNIK2Upd2.SetParameter(1, m_IDOBUSTAVA)
        cmRADNIK2Upd2.ErrorMask = ErrorMask.SKIP_ERR_EOF
        RADNIK2Upd2 = cmRADNIK2Upd2.FetchData()

        ' Exit While makes this loop run at most once, so only the first returned row is copied.
        ' With no matching row, no update is issued. For example, keys 7 and 3 with no RADNIK2 row
        ' leave OBRACUN5 unchanged.
        While cmRADNIK2Upd2.HasMoreRows

            'Retrieving values from the record
            m_POSTOTAKOBUSTAVE = dsDefault.Db.GetDecimal(RADNIK2Upd2, 2, m__POSTOTAKOBUSTAVEIsNull)
            m_IZNOSOBUSTAVE = dsDefault.Db.GetDecimal(RADNIK2Upd2, 3, m__IZNOSOBUSTAVEIsNull)
            m_BROJRATAOBUSTAVE = dsDefault.Db.GetDecimal(RADNIK2Upd2, 4, m__BROJRATAOBUSTAVEIsNull)
            m_IZNOSUVALUTI = dsDefault.Db.GetDecimal(RADNIK2Upd2, 5, m__IZNOSUVALUTIIsNull)
            ' Ordinals 2 to 9 follow the SELECT list after the two key columns. VRSTAOBUSTAVE at
            ' ordinal 6 is the only Int16 column, which matches its SmallInt parameter in the
            ' update.
            m_VRSTAOBUSTAVE = dsDefault.Db.GetInt16(RADNIK2Upd2, 6, m__VRSTAOBUSTAVEIsNull)
            m_UKUPNIZNOSKREDITA = dsDefault.Db.GetDecimal(RADNIK2Upd2, 7, m__UKUPNIZNOSKREDITAIsNull)
            m_VECOTPLACENOBROJRATA = dsDefault.Db.GetDecimal(RADNIK2Upd2, 8, m__VECOTPLACENOBROJRATAIsNull)
            m_VECOTPLACENOUKUPNIIZNOS = dsDefault.Db.GetDecimal(RADNIK2Upd2, 9, m__VECOTPLACENOUKUPNIIZNOSIsNull)

            ' If a column such as IZNOSUVALUTI is null, its new-prefixed value stays 0 from
            ' Initialize, so the update writes 0 rather than NULL.
            If Not m__POSTOTAKOBUSTAVEIsNull Then
                newPOSTOTAKOBUSTAVE = m_POSTOTAKOBUSTAVE
            End If
            If Not m__IZNOSOBUSTAVEIsNull Then
                newIZNOSOBUSTAVE = m_IZNOSOBUSTAVE
            End If
            If Not m__BROJRATAOBUSTAVEIsNull Then
                newBROJRATAOBUSTAVE = m_BROJRATAOBUSTAVE
            End If
            If Not m__IZNOSUVALUTIIsNull Then
                newIZNOSUVALUTI = m_IZNOSUVALUTI
            End If
            If Not m__VRSTAOBUSTAVEIsNull Then
                newVRSTAOBUSTAVE = m_VRSTAOBUSTAVE
            End If
            If Not m__UKUPNIZNOSKREDITAIsNull Then
                newUKUPNIZNOSKREDITA = m_UKUPNIZNOSKREDITA
            End If
            If Not m__VECOTPLACENOBROJRATAIsNull Then
                newVECOTPLACENOBROJRATA = m_VECOTPLACENOBROJRATA
            End If
            If Not m__VECOTPLACENOUKUPNIIZNOSIsNull Then
                newVECOTPLACENOUKUPNIIZNOS = m_VECOTPLACENOUKUPNIIZNOS
            End If
            ' The update command is fetched inside the loop but runs only once, because the loop
            ' exits after the first row.
            cmRADNIK2Upd3 = connDefault.GetCommand("UPDATE [OBRACUN5] SET [POSTOTAKOBUSTAVE]=@POSTOTAKOBUSTAVE, [IZNOSOBUSTAVE]=@IZNOSOBUSTAVE, [BROJRATAOBUSTAVE]=@BROJRATAOBUSTAVE, [IZNOSUVALUTI]=@IZNOSUVALUTI, [VRSTAOBUSTAVE]=@VRSTAOBUSTAVE, [UKUPNIZNOSKREDITA]=@UKUPNIZNOSKREDITA, [VECOTPLACENOBROJRATA]=@VECOTPLACENOBROJRATA, [VECOTPLACENOUKUPNIIZNOS]=@VECOTPLACENOUKUPNIIZNOS  WHERE [IDRADNIK] = @IDRADNIK and [IDOBUSTAVA] = @IDOBUSTAVA", False)
            If cmRADNIK2Upd3.IDbCommand.Parameters.Count = 0 Then
                cmRADNIK2Upd3.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@POSTOTAKOBUSTAVE", System.Data.SqlDbType.Decimal))
                cmRADNIK2Upd3.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IZNOSOBUSTAVE", System.Data.SqlDbType.Decimal))
                cmRADNIK2Upd3.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@BROJRATAOBUSTAVE", System.Data.SqlDbType.Decimal))
                cmRADNIK2Upd3.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IZNOSUVALUTI", System.Data.SqlDbType.Decimal))
                cmRADNIK2Upd3.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@VRSTAOBUSTAVE", System.Data.SqlDbType.SmallInt))
                cmRADNIK2Upd3.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@UKUPNIZNOSKREDITA", System.Data.SqlDbType.Decimal))
                cmRADNIK2Upd3.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@VECOTPLACENOBROJRATA", System.Data.SqlDbType.Decimal))
                cmRADNIK2Upd3.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@VECOTPLACENOUKUPNIIZNOS", System.Data.SqlDbType.Decimal))
                cmRADNIK2Upd3.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDRADNIK", System.Data.SqlDbType.Int))
                cmRADNIK2Upd3.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDOBUSTAVA", System.Data.SqlDbType.Int))
            End If
            ' Indexes 0 to 9 match the Add order above: the eight values first, then the two keys
            ' used in the WHERE clause.
            cmRADNIK2Upd3.SetParameter(0, newPOSTOTAKOBUSTAVE)
            cmRADNIK2Upd3.SetParameter(1, newIZNOSOBUSTAVE)
            cmRADNIK2Upd3.SetParameter(2, newBROJRATAOBUSTAVE)
            cmRADNIK2Upd3.SetParameter(3, newIZNOSUVALUTI)
            cmRADNIK2Upd3.SetParameter(4, newVRSTAOBUSTAVE)
            cmRADNIK2Upd3.SetParameter(5, newUKUPNIZNOSKREDITA)
            cmRADNIK2Upd3.SetParameter(6, newVECOTPLACENOBROJRATA)
            cmRADNIK2Upd3.SetParameter(7, newVECOTPLACENOUKUPNIIZNOS)
            cmRADNIK2Upd3.SetParameter(8, m_IDRADNIK)
            cmRADNIK2Upd3.SetParameter(9, m_IDOBUSTAVA)
            cmRADNIK2Upd3.ExecuteStmt()
            Exit While
        End While

        Finally
            ' The reader and the read-only connection are closed here even if the fetch or the
            ' update throws. Cleanup below runs only when no exception escapes.
            If RADNIK2Upd2 IsNot Nothing Then RADNIK2Upd2.Close()
            dsDefault.CloseConnection(connRADNIK2Upd2)
        End Try
        Cleanup()
    End Sub

    Protected Sub Cleanup()
    End Sub

    ''' <summary>
    ''' Every read value, null flag and new-prefixed value is reset to 0 or False, but the key
    ''' fields are left alone. The constructor also calls this method.
    ''' </summary>
    Public Sub Initialize()

        resourceManager = Vallevan.Utils.ResourceManager.Instance
        m__POSTOTAKOBUSTAVEIsNull = False
        m_POSTOTAKOBUSTAVE = 0
        m__IZNOSOBUSTAVEIsNull = False
        m_IZNOSOBUSTAVE = 0
        m__BROJRATAOBUSTAVEIsNull = False
        m_BROJRATAOBUSTAVE = 0
        m__IZNOSUVALUTIIsNull = False
        m_IZNOSUVALUTI = 0
        m__VRSTAOBUSTAVEIsNull = False
        m_VRSTAOBUSTAVE = 0
        m__UKUPNIZNOSKREDITAIsNull = False
        m_UKUPNIZNOSKREDITA = 0
        m__VECOTPLACENOBROJRATAIsNull = False
        m_VECOTPLACENOBROJRATA = 0
        m__VECOTPLACENOUKUPNIIZNOSIsNull = False
        m_VECOTPLACENOUKUPNIIZNOS = 0
        newPOSTOTAKOBUSTAVE = 0
        newIZNOSOBUSTAVE = 0
        newBROJRATAOBUSTAVE = 0
        newIZNOSUVALUTI = 0
        newVRSTAOBUSTAVE = 0
        newUKUPNIZNOSKREDITA = 0
        newVECOTPLACENOBROJRATA = 0
        newVECOTPLACENOUKUPNIIZNOS = 0
        Gx_err = 0
    End Sub

#End Region
End Class
