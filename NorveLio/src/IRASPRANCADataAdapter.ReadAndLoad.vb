' Prepares one IRASPRANCA row for processing and fills its description columns from lookup tables.
' ReadRowIraspranca derives the edit mode from the row state and saves the ten key and description
' values into the m__…Original fields. For a deleted row it also repoints rowIRASPRANCA at a copy
' built from the original version. LoadIraspranca then runs nine single-value SELECTs keyed by the
' row's current foreign-key columns and writes each name found into the matching display column.
' Reading a deleted row's current values throws in ADO.NET, so LoadIraspranca depends on that copy
' having been made first for such rows.
Partial Public Class IRASPRANCADataAdapter
    Inherits MarshalByRefObject
    Implements System.Data.IDataAdapter, IIRASPRANCADataAdapter

#Region "Load tree levels and subtree"

    ''' <summary>
    ''' Captures the row's baseline values and deletion flag in instance fields that other code in
    ''' this class reads.
    ''' </summary>
    Private Sub ReadRowIraspranca()
        ' The mapping from DataRowState to the mode value is done inside
        ' Vallevan.Utils.Mode.FromRowState.
        Gx_mode = Vallevan.Utils.Mode.FromRowState(rowIRASPRANCA.RowState)

        ' Unchanged, Modified and Deleted rows all have an Original version, so the baseline is
        ' taken from it; for a Modified row this is the value before the user's edit.
        If rowIRASPRANCA.RowState <> DataRowState.Added Then
            ' Each of these ten fields pairs with one column, and the same ten columns appear in
            ' the Else branch, so a new tracked column must be added to both branches.
            Me.m__OPISIRASPRANCAOriginal = rowIRASPRANCA.Item("OPISIRASPRANCA", DataRowVersion.Original)
            Me.m__IDORGJEDOriginal = rowIRASPRANCA.Item("IDORGJED", DataRowVersion.Original)
            Me.m__IDMJESTOTROSKAOriginal = rowIRASPRANCA.Item("IDMJESTOTROSKA", DataRowVersion.Original)
            Me.m__IDTIPIRAOriginal = rowIRASPRANCA.Item("IDTIPIRA", DataRowVersion.Original)
            Me.m__IDKONTAPDVIDKONTOOriginal = rowIRASPRANCA.Item("IDKONTAPDVIDKONTO", DataRowVersion.Original)
            Me.m__IDKONTAPOTRAZIVANJAIDKONTOOriginal = rowIRASPRANCA.Item("IDKONTAPOTRAZIVANJAIDKONTO", DataRowVersion.Original)
            Me.m__IDKONTAPRIHODAIDKONTOOriginal = rowIRASPRANCA.Item("IDKONTAPRIHODAIDKONTO", DataRowVersion.Original)
            Me.m__STRANAPDVIDSTRANAOriginal = rowIRASPRANCA.Item("STRANAPDVIDSTRANA", DataRowVersion.Original)
            Me.m__STRANAPOTRAZIVANJEIDSTRANAOriginal = rowIRASPRANCA.Item("STRANAPOTRAZIVANJEIDSTRANA", DataRowVersion.Original)
            Me.m__STRANAPRIHODIDSTRANAOriginal = rowIRASPRANCA.Item("STRANAPRIHODIDSTRANA", DataRowVersion.Original)
        Else
            ' An Added row has no Original version and asking for one throws, so its current
            ' values serve as the baseline instead.
            Me.m__OPISIRASPRANCAOriginal = rowIRASPRANCA.Item("OPISIRASPRANCA")
            Me.m__IDORGJEDOriginal = rowIRASPRANCA.Item("IDORGJED")
            Me.m__IDMJESTOTROSKAOriginal = rowIRASPRANCA.Item("IDMJESTOTROSKA")
            Me.m__IDTIPIRAOriginal = rowIRASPRANCA.Item("IDTIPIRA")
            Me.m__IDKONTAPDVIDKONTOOriginal = rowIRASPRANCA.Item("IDKONTAPDVIDKONTO")
            Me.m__IDKONTAPOTRAZIVANJAIDKONTOOriginal = rowIRASPRANCA.Item("IDKONTAPOTRAZIVANJAIDKONTO")
            Me.m__IDKONTAPRIHODAIDKONTOOriginal = rowIRASPRANCA.Item("IDKONTAPRIHODAIDKONTO")
            Me.m__STRANAPDVIDSTRANAOriginal = rowIRASPRANCA.Item("STRANAPDVIDSTRANA")
            Me.m__STRANAPOTRAZIVANJEIDSTRANAOriginal = rowIRASPRANCA.Item("STRANAPOTRAZIVANJEIDSTRANA")
            Me.m__STRANAPRIHODIDSTRANAOriginal = rowIRASPRANCA.Item("STRANAPRIHODIDSTRANA")
        End If

        ' The flag is set only for Deleted rows; Added, Modified and Unchanged rows leave it
        ' False.
        _Gxremove = rowIRASPRANCA.RowState = DataRowState.Deleted
        If _Gxremove Then
            ' A deleted row allows only Original-version reads, so rowIRASPRANCA is replaced by
            ' the row that CloneOriginalDataRow returns, and later code reads its values through
            ' the plain indexer.
            rowIRASPRANCA = DirectCast(Vallevan.Utils.DataSetUtil.CloneOriginalDataRow(rowIRASPRANCA), IRASPRANCADataSet.IRASPRANCARow)
        End If
    End Sub

    ''' <summary>
    ''' Each of the nine lookups follows the same steps: open a read-only connection, get the
    ''' command, add its one parameter if missing, bind the key, fetch, copy column 0 if a row came
    ''' back, then close the reader and the connection. When no row matches, the display column is
    ''' left unchanged rather than cleared.
    ''' </summary>
    Private Sub LoadIraspranca()
        ' Read Iraspranca
        Dim cmdBuffer0 As Vallevan.Data.ReadOnlyCommand
        Dim cmdBuffer1 As Vallevan.Data.ReadOnlyCommand
        Dim cmdBuffer2 As Vallevan.Data.ReadOnlyCommand
        Dim cmdBuffer3 As Vallevan.Data.ReadOnlyCommand
        Dim cmdBuffer4 As Vallevan.Data.ReadOnlyCommand
        Dim cmdBuffer5 As Vallevan.Data.ReadOnlyCommand
        Dim cmdBuffer6 As Vallevan.Data.ReadOnlyCommand
        Dim cmdBuffer7 As Vallevan.Data.ReadOnlyCommand
        Dim cmdBuffer8 As Vallevan.Data.ReadOnlyCommand
        Dim conReadOnly0 As Vallevan.Data.ReadOnlyConnection
        Dim conReadOnly1 As Vallevan.Data.ReadOnlyConnection
        Dim conReadOnly2 As Vallevan.Data.ReadOnlyConnection
        Dim conReadOnly3 As Vallevan.Data.ReadOnlyConnection
        Dim conReadOnly4 As Vallevan.Data.ReadOnlyConnection
        Dim conReadOnly5 As Vallevan.Data.ReadOnlyConnection
        Dim conReadOnly6 As Vallevan.Data.ReadOnlyConnection
        Dim conReadOnly7 As Vallevan.Data.ReadOnlyConnection
        Dim conReadOnly8 As Vallevan.Data.ReadOnlyConnection

        conReadOnly0 = Me.dsDefault.GetReadOnlyConnection()
        ' NOLOCK reads without shared locks, so the name may come from data that is not yet
        ' committed.
        cmdBuffer0 = conReadOnly0.GetCommand("SELECT [NAZIVKONTO] AS IDKONTAPDVNAZIVKONTO FROM [KONTO] (NOLOCK) WHERE [IDKONTO] = @IDKONTAPDVIDKONTO ", False)
        ' The parameter is added only when the command has none, so a command object that already
        ' carries it is not given a second one; SetParameter(0, …) relies on it sitting at index
        ' 0.
        If cmdBuffer0.IDbCommand.Parameters.Count = 0 Then
            cmdBuffer0.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@" & "IDKONTAPDVIDKONTO", System.Data.SqlDbType.NVarChar, 14))
        End If
        ' The key comes from the row's current value, which for a deleted row is the cloned
        ' original value.
        cmdBuffer0.SetParameter(0, rowIRASPRANCA.Item("IDKONTAPDVIDKONTO"))
        Dim DR0 As System.Data.IDataReader = cmdBuffer0.FetchData()
        ' Only the first returned row is read, and any further rows for the same key are ignored.
        If cmdBuffer0.HasMoreRows Then
            rowIRASPRANCA.Item("IDKONTAPDVNAZIVKONTO") = dsDefault.Db.GetString(DR0, 0)
        End If
        ' The reader is closed before its connection is handed back.
        DR0.Close()
        dsDefault.CloseConnection(conReadOnly0)

        conReadOnly6 = Me.dsDefault.GetReadOnlyConnection()
        ' Booking-side lookups use an Int key, while account lookups use NVarChar(14).
        cmdBuffer6 = conReadOnly6.GetCommand("SELECT [NAZIVSTRANE] AS STRANAPDVNAZIVSTRANE FROM [STRANAKNJIZENJA] (NOLOCK) WHERE [IDSTRANA] = @STRANAPDVIDSTRANA ", False)
        If cmdBuffer6.IDbCommand.Parameters.Count = 0 Then
            cmdBuffer6.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@" & "STRANAPDVIDSTRANA", System.Data.SqlDbType.Int))
        End If
        cmdBuffer6.SetParameter(0, rowIRASPRANCA.Item("STRANAPDVIDSTRANA"))
        Dim DR6 As System.Data.IDataReader = cmdBuffer6.FetchData()
        If cmdBuffer6.HasMoreRows Then
            rowIRASPRANCA.Item("STRANAPDVNAZIVSTRANE") = dsDefault.Db.GetString(DR6, 0)
        End If
        DR6.Close()
        dsDefault.CloseConnection(conReadOnly6)

        conReadOnly1 = Me.dsDefault.GetReadOnlyConnection()
        ' Same KONTO lookup as the VAT account above, here for the receivables account column.
        cmdBuffer1 = conReadOnly1.GetCommand("SELECT [NAZIVKONTO] AS IDKONTAPOTRAZIVANJANAZIVKONTO FROM [KONTO] (NOLOCK) WHERE [IDKONTO] = @IDKONTAPOTRAZIVANJAIDKONTO ", False)
        If cmdBuffer1.IDbCommand.Parameters.Count = 0 Then
            cmdBuffer1.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@" & "IDKONTAPOTRAZIVANJAIDKONTO", System.Data.SqlDbType.NVarChar, 14))
        End If
        cmdBuffer1.SetParameter(0, rowIRASPRANCA.Item("IDKONTAPOTRAZIVANJAIDKONTO"))
        Dim DR1 As System.Data.IDataReader = cmdBuffer1.FetchData()
        If cmdBuffer1.HasMoreRows Then
            rowIRASPRANCA.Item("IDKONTAPOTRAZIVANJANAZIVKONTO") = dsDefault.Db.GetString(DR1, 0)
        End If
        DR1.Close()
        dsDefault.CloseConnection(conReadOnly1)

        conReadOnly7 = Me.dsDefault.GetReadOnlyConnection()
        ' Same STRANAKNJIZENJA lookup, here for the receivables side.
        cmdBuffer7 = conReadOnly7.GetCommand("SELECT [NAZIVSTRANE] AS STRANAPOTRAZIVANJENAZIVSTRANE FROM [STRANAKNJIZENJA] (NOLOCK) WHERE [IDSTRANA] = @STRANAPOTRAZIVANJEIDSTRANA ", False)
        If cmdBuffer7.IDbCommand.Parameters.Count = 0 Then
            cmdBuffer7.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@" & "STRANAPOTRAZIVANJEIDSTRANA", System.Data.SqlDbType.Int))
        End If
        cmdBuffer7.SetParameter(0, rowIRASPRANCA.Item("STRANAPOTRAZIVANJEIDSTRANA"))
        Dim DR7 As System.Data.IDataReader = cmdBuffer7.FetchData()
        If cmdBuffer7.HasMoreRows Then
            rowIRASPRANCA.Item("STRANAPOTRAZIVANJENAZIVSTRANE") = dsDefault.Db.GetString(DR7, 0)
        End If
        DR7.Close()
        dsDefault.CloseConnection(conReadOnly7)

        conReadOnly2 = Me.dsDefault.GetReadOnlyConnection()
        ' Same KONTO lookup, here for the revenue account column.
        cmdBuffer2 = conReadOnly2.GetCommand("SELECT [NAZIVKONTO] AS IDKONTAPRIHODANAZIVKONTO FROM [KONTO] (NOLOCK) WHERE [IDKONTO] = @IDKONTAPRIHODAIDKONTO ", False)
        If cmdBuffer2.IDbCommand.Parameters.Count = 0 Then
            cmdBuffer2.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@" & "IDKONTAPRIHODAIDKONTO", System.Data.SqlDbType.NVarChar, 14))
        End If
        cmdBuffer2.SetParameter(0, rowIRASPRANCA.Item("IDKONTAPRIHODAIDKONTO"))
        Dim DR2 As System.Data.IDataReader = cmdBuffer2.FetchData()
        If cmdBuffer2.HasMoreRows Then
            rowIRASPRANCA.Item("IDKONTAPRIHODANAZIVKONTO") = dsDefault.Db.GetString(DR2, 0)
        End If
        DR2.Close()
        dsDefault.CloseConnection(conReadOnly2)

        conReadOnly8 = Me.dsDefault.GetReadOnlyConnection()
        ' Same STRANAKNJIZENJA lookup, here for the revenue side.
        cmdBuffer8 = conReadOnly8.GetCommand("SELECT [NAZIVSTRANE] AS STRANAPRIHODNAZIVSTRANE FROM [STRANAKNJIZENJA] (NOLOCK) WHERE [IDSTRANA] = @STRANAPRIHODIDSTRANA ", False)
        If cmdBuffer8.IDbCommand.Parameters.Count = 0 Then
            cmdBuffer8.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@" & "STRANAPRIHODIDSTRANA", System.Data.SqlDbType.Int))
        End If
        cmdBuffer8.SetParameter(0, rowIRASPRANCA.Item("STRANAPRIHODIDSTRANA"))
        Dim DR8 As System.Data.IDataReader = cmdBuffer8.FetchData()
        If cmdBuffer8.HasMoreRows Then
            rowIRASPRANCA.Item("STRANAPRIHODNAZIVSTRANE") = dsDefault.Db.GetString(DR8, 0)
        End If
        DR8.Close()
        dsDefault.CloseConnection(conReadOnly8)

        conReadOnly3 = Me.dsDefault.GetReadOnlyConnection()
        ' Unlike the six lookups above, this query selects the column under its own name, with no
        ' alias.
        cmdBuffer3 = conReadOnly3.GetCommand("SELECT [NAZIVORGJED] FROM [ORGJED] (NOLOCK) WHERE [IDORGJED] = @IDORGJED ", False)
        If cmdBuffer3.IDbCommand.Parameters.Count = 0 Then
            cmdBuffer3.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@" & "IDORGJED", System.Data.SqlDbType.Int))
        End If
        cmdBuffer3.SetParameter(0, rowIRASPRANCA.Item("IDORGJED"))
        Dim DR3 As System.Data.IDataReader = cmdBuffer3.FetchData()
        If cmdBuffer3.HasMoreRows Then
            ' Only NAZIVORGJED and NAZIVMJESTOTROSKA are right-trimmed; the other seven names are
            ' stored exactly as returned.
            rowIRASPRANCA.Item("NAZIVORGJED") = Vallevan.Utils.StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(DR3, 0))
        End If
        DR3.Close()
        dsDefault.CloseConnection(conReadOnly3)

        conReadOnly4 = Me.dsDefault.GetReadOnlyConnection()
        cmdBuffer4 = conReadOnly4.GetCommand("SELECT [NAZIVMJESTOTROSKA] FROM [MJESTOTROSKA] (NOLOCK) WHERE [IDMJESTOTROSKA] = @IDMJESTOTROSKA ", False)
        If cmdBuffer4.IDbCommand.Parameters.Count = 0 Then
            cmdBuffer4.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@" & "IDMJESTOTROSKA", System.Data.SqlDbType.Int))
        End If
        cmdBuffer4.SetParameter(0, rowIRASPRANCA.Item("IDMJESTOTROSKA"))
        Dim DR4 As System.Data.IDataReader = cmdBuffer4.FetchData()
        If cmdBuffer4.HasMoreRows Then
            ' Right-trimmed like NAZIVORGJED, so trailing padding from the database column does
            ' not reach the display column.
            rowIRASPRANCA.Item("NAZIVMJESTOTROSKA") = Vallevan.Utils.StringUtil.ObjectStringRightTrim(dsDefault.Db.GetString(DR4, 0))
        End If
        DR4.Close()
        dsDefault.CloseConnection(conReadOnly4)

        conReadOnly5 = Me.dsDefault.GetReadOnlyConnection()
        ' The last lookup fills NAZIVTIPIRA from IDTIPIRA and runs in the same way as the others.
        cmdBuffer5 = conReadOnly5.GetCommand("SELECT [NAZIVTIPIRA] FROM [TIPIRA] (NOLOCK) WHERE [IDTIPIRA] = @IDTIPIRA ", False)
        If cmdBuffer5.IDbCommand.Parameters.Count = 0 Then
            cmdBuffer5.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@" & "IDTIPIRA", System.Data.SqlDbType.Int))
        End If
        cmdBuffer5.SetParameter(0, rowIRASPRANCA.Item("IDTIPIRA"))
        Dim DR5 As System.Data.IDataReader = cmdBuffer5.FetchData()
        If cmdBuffer5.HasMoreRows Then
            ' This value is not trimmed, so trailing spaces stored in NAZIVTIPIRA are kept.
            rowIRASPRANCA.Item("NAZIVTIPIRA") = dsDefault.Db.GetString(DR5, 0)
        End If
        DR5.Close()
        dsDefault.CloseConnection(conReadOnly5)
    End Sub

#End Region

End Class   'Of IRASPRANCADataAdapter
