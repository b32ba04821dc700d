' Copies the descriptive columns of one OLAKSICE row into every OBRACUN6 row that carries the same
' IDOLAKSICE. A caller builds the class with a DataStore and then calls execute with a key.
' execute resets all field state and reads the source row over a separate read-only connection. It
' copies each non-null column into a matching "new" field and sends those fields through one
' parameterised UPDATE on the read-write connection taken in the constructor. The reader and the
' read-only connection are closed in a Finally block. Source columns that are NULL reach the
' UPDATE as the empty string or zero that Initialize put in place.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports Vallevan.Data
Imports Vallevan.Reorganization
Imports Vallevan.Utils
Imports System.Text

Public Class olaksiceupdateredundancy
    Public Event messageHandler As Vallevan.Reorganization.ReorganizationMessageEventHandler
    ''' <summary>
    ''' Error code that Initialize sets back to zero.
    ''' </summary>
    Private Gx_err As Short
    ''' <summary>
    ''' Key of the source row. It is used both in the SELECT filter and in the UPDATE's WHERE
    ''' clause, and Initialize never resets it.
    ''' </summary>
    Private m_IDOLAKSICE As Int32
    Private m_IDGRUPEOLAKSICA As Int32
    Private m_IDTIPOLAKSICE As Int32
    ''' <summary>
    ''' The new* fields hold exactly what is sent to the UPDATE. A field keeps its Initialize
    ''' default unless the matching source column is non-null.
    ''' </summary>
    Private newIDGRUPEOLAKSICA As Int32
    Private newIDTIPOLAKSICE As Int32
    Private m_IZNOSOLAKSICE As Decimal
    Private newIZNOSOLAKSICE As Decimal
    ''' <summary>
    ''' Null flags are passed to the Db getters with each read and checked afterwards to decide
    ''' whether the value read is copied.
    ''' </summary>
    Private m__NAZIVOLAKSICEIsNull As Boolean
    Private m__IDGRUPEOLAKSICAIsNull As Boolean
    Private m__IDTIPOLAKSICEIsNull As Boolean
    Private m__IZNOSOLAKSICEIsNull As Boolean
    Private m__MOOLAKSICAIsNull As Boolean
    Private m__POOLAKSICAIsNull As Boolean
    Private m__MZOLAKSICAIsNull As Boolean
    Private m__PZOLAKSICAIsNull As Boolean
    Private m__VBDIOLAKSICAIsNull As Boolean
    Private m__RZRNOLAKSICAIsNull As Boolean
    Private m__PRIMATELJOLAKSICA1IsNull As Boolean
    Private m__PRIMATELJOLAKSICA2IsNull As Boolean
    Private m__PRIMATELJOLAKSICA3IsNull As Boolean
    Private m__SIFRAOPISAPLACANJAOLAKSICAIsNull As Boolean
    Private m__OPISPLACANJAOLAKSICAIsNull As Boolean
    Private m_NAZIVOLAKSICE As String
    Private m_MOOLAKSICA As String
    Private m_POOLAKSICA As String
    Private m_MZOLAKSICA As String
    Private m_PZOLAKSICA As String
    Private m_VBDIOLAKSICA As String
    Private m_RZRNOLAKSICA As String
    Private m_PRIMATELJOLAKSICA1 As String
    Private m_PRIMATELJOLAKSICA2 As String
    Private m_PRIMATELJOLAKSICA3 As String
    Private m_SIFRAOPISAPLACANJAOLAKSICA As String
    Private m_OPISPLACANJAOLAKSICA As String
    Private newNAZIVOLAKSICE As String
    Private newMOOLAKSICA As String
    Private newPOOLAKSICA As String
    Private newMZOLAKSICA As String
    Private newPZOLAKSICA As String
    Private newVBDIOLAKSICA As String
    Private newRZRNOLAKSICA As String
    Private newPRIMATELJOLAKSICA1 As String
    Private newPRIMATELJOLAKSICA2 As String
    Private newPRIMATELJOLAKSICA3 As String
    Private newSIFRAOPISAPLACANJAOLAKSICA As String
    Private newOPISPLACANJAOLAKSICA As String
    Private dsDefault As DataStore
    Private resourceManager As System.Resources.ResourceManager
    ''' <summary>
    ''' Taken once in the constructor and reused for every UPDATE this instance runs.
    ''' </summary>
    Private connDefault As ReadWriteConnection
    ''' <summary>
    ''' Opened fresh on each run and closed in the Finally block. The UPDATE goes through
    ''' connDefault instead, so the reader stays open on its own connection while the statement
    ''' runs.
    ''' </summary>
    Private connOLAKSICEUp2 As ReadOnlyConnection
    Private cmOLAKSICEUp2 As ReadOnlyCommand
    Private OLAKSICEUp2 As IDataReader
    Private cmOLAKSICEUp3 As ReadWriteCommand
    ''' <summary>
    ''' ds is only read and stored here. Initialize is called so every field has a defined value
    ''' even before execute.
    ''' </summary>
    Public Sub New(ByRef ds As DataStore)
        dsDefault = ds
        connDefault = dsDefault.GetReadWriteConnection()
        Initialize()
    End Sub
    ''' <summary>
    ''' Forwards a text message to any subscribers of messageHandler, with this instance as sender.
    ''' </summary>
    Public Sub AddMsg(ByVal message As String)
        RaiseEvent messageHandler(Me, New Vallevan.Reorganization.ReorganizationMessageEventArgs(message))
    End Sub

    ''' <summary>
    ''' Initialize must run before executePrivate so values from an earlier call cannot leak
    ''' through. For example, key 5 reads NAZIVOLAKSICE "A", and then key 7 has NULL there; without
    ''' the reset, key 7's OBRACUN6 rows would receive "A".
    ''' </summary>
    Public Sub execute(ByVal aP0_IDOLAKSICE As Int32)
        m_IDOLAKSICE = aP0_IDOLAKSICE
        Initialize()
        executePrivate()
    End Sub

    ''' <summary>
    ''' Being public, this can be called without execute. In that case the key and the new* values
    ''' are whatever the last run or Initialize left behind.
    ''' </summary>
    Public Sub executePrivate()

        connOLAKSICEUp2 = dsDefault.GetReadOnlyConnection()
        ' The final False argument and the NOLOCK hint apply to this read only. The column order
        ' here fixes the reader indexes used below.
        cmOLAKSICEUp2 = connOLAKSICEUp2.GetCommand("SELECT [IDOLAKSICE], [NAZIVOLAKSICE], [IDGRUPEOLAKSICA], [IDTIPOLAKSICE], [IZNOSOLAKSICE], [MOOLAKSICA], [POOLAKSICA]," & _
            " [MZOLAKSICA], [PZOLAKSICA], [VBDIOLAKSICA], [RZRNOLAKSICA], [PRIMATELJOLAKSICA1], [PRIMATELJOLAKSICA2], [PRIMATELJOLAKSICA3], [SIFRAOPISAPLACANJAOLAKSICA], [OPIS" & _
            "PLACANJAOLAKSICA] FROM [OLAKSICE] (NOLOCK) WHERE [IDOLAKSICE] = @IDOLAKSICE ORDER BY [IDOLAKSICE] " _
            , False)
        ' The parameter is added only when the command has none, so the list is not duplicated if
        ' the same command object is handed back again.
        If cmOLAKSICEUp2.IDbCommand.Parameters.Count = 0 Then
            cmOLAKSICEUp2.IDbCommand.Parameters.Add(New SqlParameter("@IDOLAKSICE", SqlDbType.Int))
        End If
        cmOLAKSICEUp2.SetParameter(0, m_IDOLAKSICE)
        cmOLAKSICEUp2.ErrorMask = ErrorMask.ON_GXDBERR_CONTINUE
        ' The reader returned here is the OLAKSICEUp2 field that the Finally block closes.
        OLAKSICEUp2 = cmOLAKSICEUp2.FetchData
        Try
        ' The loop body runs at most once because of Exit While. If no row matches, no UPDATE is
        ' issued and OBRACUN6 is left unchanged.
        While (cmOLAKSICEUp2.HasMoreRows)
            ' Reader index 0 is IDOLAKSICE itself, which is already known, so reading starts at
            ' index 1 (NAZIVOLAKSICE) and goes to 15 (OPISPLACANJAOLAKSICA).
            m_NAZIVOLAKSICE = dsDefault.Db.GetString(OLAKSICEUp2, 1, m__NAZIVOLAKSICEIsNull)
            m_IDGRUPEOLAKSICA = dsDefault.Db.GetInt32(OLAKSICEUp2, 2, m__IDGRUPEOLAKSICAIsNull)
            m_IDTIPOLAKSICE = dsDefault.Db.GetInt32(OLAKSICEUp2, 3, m__IDTIPOLAKSICEIsNull)
            m_IZNOSOLAKSICE = dsDefault.Db.GetDecimal(OLAKSICEUp2, 4, m__IZNOSOLAKSICEIsNull)
            m_MOOLAKSICA = dsDefault.Db.GetString(OLAKSICEUp2, 5, m__MOOLAKSICAIsNull)
            m_POOLAKSICA = dsDefault.Db.GetString(OLAKSICEUp2, 6, m__POOLAKSICAIsNull)
            m_MZOLAKSICA = dsDefault.Db.GetString(OLAKSICEUp2, 7, m__MZOLAKSICAIsNull)
            m_PZOLAKSICA = dsDefault.Db.GetString(OLAKSICEUp2, 8, m__PZOLAKSICAIsNull)
            m_VBDIOLAKSICA = dsDefault.Db.GetString(OLAKSICEUp2, 9, m__VBDIOLAKSICAIsNull)
            m_RZRNOLAKSICA = dsDefault.Db.GetString(OLAKSICEUp2, 10, m__RZRNOLAKSICAIsNull)
            m_PRIMATELJOLAKSICA1 = dsDefault.Db.GetString(OLAKSICEUp2, 11, m__PRIMATELJOLAKSICA1IsNull)
            m_PRIMATELJOLAKSICA2 = dsDefault.Db.GetString(OLAKSICEUp2, 12, m__PRIMATELJOLAKSICA2IsNull)
            m_PRIMATELJOLAKSICA3 = dsDefault.Db.GetString(OLAKSICEUp2, 13, m__PRIMATELJOLAKSICA3IsNull)
            m_SIFRAOPISAPLACANJAOLAKSICA = dsDefault.Db.GetString(OLAKSICEUp2, 14, m__SIFRAOPISAPLACANJAOLAKSICAIsNull)
            m_OPISPLACANJAOLAKSICA = dsDefault.Db.GetString(OLAKSICEUp2, 15, m__OPISPLACANJAOLAKSICAIsNull)

            ' Only non-null values replace the defaults. A NULL NAZIVOLAKSICE therefore reaches
            ' OBRACUN6 as "", and a NULL IZNOSOLAKSICE as 0.
            If (Not (m__NAZIVOLAKSICEIsNull)) Then
                newNAZIVOLAKSICE = m_NAZIVOLAKSICE
            End If
            If (Not (m__IDGRUPEOLAKSICAIsNull)) Then
                newIDGRUPEOLAKSICA = m_IDGRUPEOLAKSICA
            End If
            If (Not (m__IDTIPOLAKSICEIsNull)) Then
                newIDTIPOLAKSICE = m_IDTIPOLAKSICE
            End If
            If (Not (m__IZNOSOLAKSICEIsNull)) Then
                newIZNOSOLAKSICE = m_IZNOSOLAKSICE
            End If
            If (Not (m__MOOLAKSICAIsNull)) Then
                newMOOLAKSICA = m_MOOLAKSICA
            End If
            If (Not (m__POOLAKSICAIsNull)) Then
                newPOOLAKSICA = m_POOLAKSICA
            End If
            If (Not (m__MZOLAKSICAIsNull)) Then
                newMZOLAKSICA = m_MZOLAKSICA
            End If
            If (Not (m__PZOLAKSICAIsNull)) Then
                newPZOLAKSICA = m_PZOLAKSICA
            End If
            If (Not (m__VBDIOLAKSICAIsNull)) Then
                newVBDIOLAKSICA = m_VBDIOLAKSICA
            End If
            If (Not (m__RZRNOLAKSICAIsNull)) Then
                newRZRNOLAKSICA = m_RZRNOLAKSICA
            End If
            If (Not (m__PRIMATELJOLAKSICA1IsNull)) Then
                newPRIMATELJOLAKSICA1 = m_PRIMATELJOLAKSICA1
            End If
            If (Not (m__PRIMATELJOLAKSICA2IsNull)) Then
                newPRIMATELJOLAKSICA2 = m_PRIMATELJOLAKSICA2
            End If
            If (Not (m__PRIMATELJOLAKSICA3IsNull)) Then
                newPRIMATELJOLAKSICA3 = m_PRIMATELJOLAKSICA3
            End If
            If (Not (m__SIFRAOPISAPLACANJAOLAKSICAIsNull)) Then
                newSIFRAOPISAPLACANJAOLAKSICA = m_SIFRAOPISAPLACANJAOLAKSICA
            End If
            If (Not (m__OPISPLACANJAOLAKSICAIsNull)) Then
                newOPISPLACANJAOLAKSICA = m_OPISPLACANJAOLAKSICA
            End If
            ' The WHERE clause matches on IDOLAKSICE alone, so it updates every OBRACUN6 row with
            ' that key, whether there are none, one or many.
            cmOLAKSICEUp3 = connDefault.GetCommand("UPDATE [OBRACUN6] SET [NAZIVOLAKSICE]=@NAZIVOLAKSICE, [IDGRUPEOLAKSICA]=@IDGRUPEOLAKSICA, [IDTIPOLAKSICE]=" & _
                "@IDTIPOLAKSICE, [IZNOSOLAKSICE]=@IZNOSOLAKSICE, [MOOLAKSICA]=@MOOLAKSICA, [POOLAKSICA]=@POOLAKSICA, [MZOLAKSICA]=@MZOLAKSICA, [PZOLAKSICA]=@PZOLAKSICA, [VBD" & _
                "IOLAKSICA]=@VBDIOLAKSICA, [RZRNOLAKSICA]=@RZRNOLAKSICA, [PRIMATELJOLAKSICA1]=@PRIMATELJOLAKSICA1, [PRIMATELJOLAKSICA2]=@PRIMATELJOLAKSICA2, [PRIMATELJOLAKSICA" & _
                "3]=@PRIMATELJOLAKSICA3, [SIFRAOPISAPLACANJAOLAKSICA]=@SIFRAOPISAPLACANJAOLAKSICA, [OPISPLACANJAOLAKSICA]=@OPISPLACANJAOLAKSICA " & _
                " WHERE [IDOLAKSICE] = @IDOLAKSICE" _
                , False)
            ' Parameters must be added in the same order as the SetParameter indexes below,
            ' because values are bound by position, not by name.
            If cmOLAKSICEUp3.IDbCommand.Parameters.Count = 0 Then
                ' The declared sizes give each string parameter's length, for example 2 for
                ' MOOLAKSICA and 36 for OPISPLACANJAOLAKSICA.
                cmOLAKSICEUp3.IDbCommand.Parameters.Add(New SqlParameter("@NAZIVOLAKSICE", SqlDbType.NVarChar, 100))
                cmOLAKSICEUp3.IDbCommand.Parameters.Add(New SqlParameter("@IDGRUPEOLAKSICA", SqlDbType.Int))
                cmOLAKSICEUp3.IDbCommand.Parameters.Add(New SqlParameter("@IDTIPOLAKSICE", SqlDbType.Int))
                ' No precision or scale is given here, so the Decimal parameter takes its settings
                ' from the library defaults and the value assigned.
                cmOLAKSICEUp3.IDbCommand.Parameters.Add(New SqlParameter("@IZNOSOLAKSICE", SqlDbType.Decimal))
                cmOLAKSICEUp3.IDbCommand.Parameters.Add(New SqlParameter("@MOOLAKSICA", SqlDbType.NVarChar, 2))
                cmOLAKSICEUp3.IDbCommand.Parameters.Add(New SqlParameter("@POOLAKSICA", SqlDbType.NVarChar, 22))
                cmOLAKSICEUp3.IDbCommand.Parameters.Add(New SqlParameter("@MZOLAKSICA", SqlDbType.NVarChar, 2))
                cmOLAKSICEUp3.IDbCommand.Parameters.Add(New SqlParameter("@PZOLAKSICA", SqlDbType.NVarChar, 22))
                cmOLAKSICEUp3.IDbCommand.Parameters.Add(New SqlParameter("@VBDIOLAKSICA", SqlDbType.NVarChar, 7))
                cmOLAKSICEUp3.IDbCommand.Parameters.Add(New SqlParameter("@RZRNOLAKSICA", SqlDbType.NVarChar, 10))
                cmOLAKSICEUp3.IDbCommand.Parameters.Add(New SqlParameter("@PRIMATELJOLAKSICA1", SqlDbType.NVarChar, 20))
                cmOLAKSICEUp3.IDbCommand.Parameters.Add(New SqlParameter("@PRIMATELJOLAKSICA2", SqlDbType.NVarChar, 20))
                cmOLAKSICEUp3.IDbCommand.Parameters.Add(New SqlParameter("@PRIMATELJOLAKSICA3", SqlDbType.NVarChar, 20))
                cmOLAKSICEUp3.IDbCommand.Parameters.Add(New SqlParameter("@SIFRAOPISAPLACANJAOLAKSICA", SqlDbType.NVarChar, 2))
                cmOLAKSICEUp3.IDbCommand.Parameters.Add(New SqlParameter("@OPISPLACANJAOLAKSICA", SqlDbType.NVarChar, 36))
                cmOLAKSICEUp3.IDbCommand.Parameters.Add(New SqlParameter("@IDOLAKSICE", SqlDbType.Int))
            End If
            ' Indexes 0 to 14 follow the SET list in order. Index 15 is the key for the WHERE
            ' clause, and it takes m_IDOLAKSICE directly because that value is never copied into a
            ' new* field.
            cmOLAKSICEUp3.SetParameter(0, newNAZIVOLAKSICE)
            cmOLAKSICEUp3.SetParameter(1, newIDGRUPEOLAKSICA)
            cmOLAKSICEUp3.SetParameter(2, newIDTIPOLAKSICE)
            cmOLAKSICEUp3.SetParameter(3, newIZNOSOLAKSICE)
            cmOLAKSICEUp3.SetParameter(4, newMOOLAKSICA)
            cmOLAKSICEUp3.SetParameter(5, newPOOLAKSICA)
            cmOLAKSICEUp3.SetParameter(6, newMZOLAKSICA)
            cmOLAKSICEUp3.SetParameter(7, newPZOLAKSICA)
            cmOLAKSICEUp3.SetParameter(8, newVBDIOLAKSICA)
            cmOLAKSICEUp3.SetParameter(9, newRZRNOLAKSICA)
            cmOLAKSICEUp3.SetParameter(10, newPRIMATELJOLAKSICA1)
            cmOLAKSICEUp3.SetParameter(11, newPRIMATELJOLAKSICA2)
            cmOLAKSICEUp3.SetParameter(12, newPRIMATELJOLAKSICA3)
            cmOLAKSICEUp3.SetParameter(13, newSIFRAOPISAPLACANJAOLAKSICA)
            cmOLAKSICEUp3.SetParameter(14, newOPISPLACANJAOLAKSICA)
            cmOLAKSICEUp3.SetParameter(15, m_IDOLAKSICE)
            ' The statement runs while the reader is still open. This works because the reader
            ' lives on the separate read-only connection.
            cmOLAKSICEUp3.ExecuteStmt()
            ' Leaves after the first row even though the query could in principle return more.
            Exit While
        End While
        Finally
        ' Runs whether or not the UPDATE succeeds, so the read-only connection taken at the start
        ' of this method is always handed back to the DataStore.
        OLAKSICEUp2.Close()
        dsDefault.CloseConnection(connOLAKSICEUp2)
        End Try
        ' Reached only when the Try block finishes without an exception.
        Cleanup()
    End Sub

    Protected Sub Cleanup()

    End Sub

    ''' <summary>
    ''' Gives every m_ value, new* value and null flag a known default: "" for strings, 0 for
    ''' numbers, False for flags. The key and the connections are left untouched.
    ''' </summary>
    Public Sub Initialize()
        ' The shared resource manager instance is fetched again on every reset rather than once
        ' per object.
        resourceManager = Vallevan.Utils.ResourceManager.Instance

        m__NAZIVOLAKSICEIsNull = False
        m_NAZIVOLAKSICE = ""
        m__IDGRUPEOLAKSICAIsNull = False
        m_IDGRUPEOLAKSICA = 0
        m__IDTIPOLAKSICEIsNull = False
        m_IDTIPOLAKSICE = 0
        m__IZNOSOLAKSICEIsNull = False
        m_IZNOSOLAKSICE = 0
        m__MOOLAKSICAIsNull = False
        m_MOOLAKSICA = ""
        m__POOLAKSICAIsNull = False
        m_POOLAKSICA = ""
        m__MZOLAKSICAIsNull = False
        m_MZOLAKSICA = ""
        m__PZOLAKSICAIsNull = False
        m_PZOLAKSICA = ""
        m__VBDIOLAKSICAIsNull = False
        m_VBDIOLAKSICA = ""
        m__RZRNOLAKSICAIsNull = False
        m_RZRNOLAKSICA = ""
        m__PRIMATELJOLAKSICA1IsNull = False
        m_PRIMATELJOLAKSICA1 = ""
        m__PRIMATELJOLAKSICA2IsNull = False
        m_PRIMATELJOLAKSICA2 = ""
        m__PRIMATELJOLAKSICA3IsNull = False
        m_PRIMATELJOLAKSICA3 = ""
        m__SIFRAOPISAPLACANJAOLAKSICAIsNull = False
        m_SIFRAOPISAPLACANJAOLAKSICA = ""
        m__OPISPLACANJAOLAKSICAIsNull = False
        m_OPISPLACANJAOLAKSICA = ""
        ' Resetting the new* fields is what makes NULL source columns come out as "" or 0 in the
        ' UPDATE.
        newNAZIVOLAKSICE = ""
        newIDGRUPEOLAKSICA = 0
        newIDTIPOLAKSICE = 0
        newIZNOSOLAKSICE = 0
        newMOOLAKSICA = ""
        newPOOLAKSICA = ""
        newMZOLAKSICA = ""
        newPZOLAKSICA = ""
        newVBDIOLAKSICA = ""
        newRZRNOLAKSICA = ""
        newPRIMATELJOLAKSICA1 = ""
        newPRIMATELJOLAKSICA2 = ""
        newPRIMATELJOLAKSICA3 = ""
        newSIFRAOPISAPLACANJAOLAKSICA = ""
        newOPISPLACANJAOLAKSICA = ""

        ' Cleared last, after all column state has been reset.
        Gx_err = 0
    End Sub

End Class
