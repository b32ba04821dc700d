' Works through the OBRACUN6 insert path of the partial OBRACUNDataAdapter class, along with small
' helpers that close the OBRACUN7 scan, raise its updating event and add its row to the data set.
' ReadRowObracun6 sets the shared state from rowOBRACUN6: the mode (Gx_mode), the original
' OBRACUNATAOLAKSICA value and a deleted flag. InsertObracun6 then runs the lookup, concurrency
' and confirmation steps in that order. The lookups in CheckExtendedTableObracun6 copy OLAKSICE,
' GRUPEOLAKSICA and TIPOLAKSICE data into the row, and the INSERT is built from those copied
' columns. The concurrency check relies on the original value captured by ReadRowObracun6, so
' ReadRowObracun6 must run first.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Resources
Imports System.Globalization
Imports VB = Microsoft.VisualBasic

Imports Vallevan.Data
Imports Vallevan.Utils

Partial Public Class OBRACUNDataAdapter
    Inherits System.MarshalByRefObject
    Implements IDataAdapter, IOBRACUNDataAdapter



    ''' <summary>
    ''' Closes the OBRACUN7Select2 reader before handing its connection back to dsDefault, so that
    ''' neither the reader nor the connection stays open after the OBRACUN7 scan.
    ''' </summary>
    Private Sub ScanEndObracun7()
        OBRACUN7Select2.Close()
        dsDefault.CloseConnection(connOBRACUN7Select2)
    End Sub
    ''' <summary>
    ''' Raises the OBRACUN7 updating event with the current row and mode, so handlers see the row
    ''' before it is written.
    ''' </summary>
    Private Sub AfterConfirmObracun7()
        OnOBRACUN7Updating(New OBRACUN7EventArgs(rowOBRACUN7, Gx_mode))
    End Sub
    ''' <summary>
    ''' Attaches rowOBRACUN7 to the OBRACUN7 table of OBRACUNSet.
    ''' </summary>
    Private Sub AddRowObracun7()
        OBRACUNSet.OBRACUN7.AddOBRACUN7Row(rowOBRACUN7)
    End Sub
    ''' <summary>
    ''' Loading an OBRACUN6 row consists only of adding it through AddRowObracun6.
    ''' </summary>
    Private Sub LoadRowObracun6()
        AddRowObracun6()
    End Sub
    ''' <summary>
    ''' Prepares rowOBRACUN6 for writing by setting the mode from its RowState and capturing the
    ''' value that the concurrency check compares against.
    ''' </summary>
    Private Sub ReadRowObracun6()
        Gx_mode = Mode.FromRowState(rowOBRACUN6.RowState)
        ' An Added row has no Original version, and ADO.NET throws VersionNotFoundException if one
        ' is requested, so such a row falls back to its current value. Any other row keeps the
        ' value it had when loaded.
        If rowOBRACUN6.RowState <> DataRowState.Added Then
            Me.m__OBRACUNATAOLAKSICAOriginal = rowOBRACUN6.Item("OBRACUNATAOLAKSICA", DataRowVersion.Original)
        Else
            Me.m__OBRACUNATAOLAKSICAOriginal = rowOBRACUN6.Item("OBRACUNATAOLAKSICA")
        End If
        ' ADO.NET does not allow current values to be read from a Deleted DataRow. For that reason
        ' the row is swapped for a clone built from its original data, so later steps can still
        ' read its fields.
        Me._Gxremove245 = (rowOBRACUN6.RowState = DataRowState.Deleted)
        If Me._Gxremove245 Then
            rowOBRACUN6 = CType(DataSetUtil.CloneOriginalDataRow(rowOBRACUN6), OBRACUNDataSet.OBRACUN6Row)
        End If
    End Sub
    ''' <summary>
    ''' Fills the descriptive columns of rowOBRACUN6 from the OLAKSICE record named by IDOLAKSICE,
    ''' then from its group and its type. If any referenced record is absent, a foreign-key
    ''' exception is thrown.
    ''' </summary>
    Private Sub CheckExtendedTableObracun6()
        Dim connOLAKSICE As ReadOnlyConnection
        Dim cmdOLAKSICE As ReadOnlyCommand
        Dim readerOLAKSICE As IDataReader
        Dim connGRUPEOLAKSICA As ReadOnlyConnection
        Dim cmdGRUPEOLAKSICA As ReadOnlyCommand
        Dim readerGRUPEOLAKSICA As IDataReader
        Dim connTIPOLAKSICE As ReadOnlyConnection
        Dim cmdTIPOLAKSICE As ReadOnlyCommand
        Dim readerTIPOLAKSICE As IDataReader
        connOLAKSICE = dsDefault.GetReadOnlyConnection
        cmdOLAKSICE = connOLAKSICE.GetCommand("SELECT [NAZIVOLAKSICE], [IDGRUPEOLAKSICA], [IZNOSOLAKSICE], [MOOLAKSICA], [POOLAKSICA], [MZOLAKSICA], [VBDIOLAKSICA], [RZRNOLAKSICA], [PRIMATELJOLAKSICA1], [PRIMATELJOLAKSICA2], [PRIMATELJOLAKSICA3], [SIFRAOPISAPLACANJAOLAKSICA], [OPISPLACANJAOLAKSICA], [PZOLAKSICA], [IDTIPOLAKSICE] FROM [OLAKSICE] (NOLOCK) WHERE [IDOLAKSICE] = @IDOLAKSICE ", False)
        ' The parameter is added only when the command has none, so a command that already carries
        ' its parameter does not get a second one.
        If cmdOLAKSICE.IDbCommand.Parameters.Count = 0 Then
            cmdOLAKSICE.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDOLAKSICE", SqlDbType.Int))
        End If
        cmdOLAKSICE.SetParameter(0, rowOBRACUN6("IDOLAKSICE"))
        readerOLAKSICE = cmdOLAKSICE.FetchData
        ' An empty result means IDOLAKSICE refers to no OLAKSICE record. The reader and connection
        ' are closed before the exception, so neither is left open.
        If Not cmdOLAKSICE.HasMoreRows Then
            readerOLAKSICE.Close()
            dsDefault.CloseConnection(connOLAKSICE)
            Throw New OLAKSICEForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, Me.resourceManager.GetString("inex"), New Object() {"OLAKSICE"}))
        End If
        ' Reader ordinals follow the SELECT column list. For example, ordinal 2 is IZNOSOLAKSICE
        ' and ordinal 14 is IDTIPOLAKSICE. Reordering the SELECT requires changing these indexes
        ' too.
        rowOBRACUN6("NAZIVOLAKSICE") = dsDefault.Db.GetString(readerOLAKSICE, 0)
        rowOBRACUN6("IDGRUPEOLAKSICA") = dsDefault.Db.GetInt32(readerOLAKSICE, 1)
        rowOBRACUN6("IZNOSOLAKSICE") = dsDefault.Db.GetDecimal(readerOLAKSICE, 2)
        rowOBRACUN6("MOOLAKSICA") = dsDefault.Db.GetString(readerOLAKSICE, 3)
        rowOBRACUN6("POOLAKSICA") = dsDefault.Db.GetString(readerOLAKSICE, 4)
        rowOBRACUN6("MZOLAKSICA") = dsDefault.Db.GetString(readerOLAKSICE, 5)
        rowOBRACUN6("VBDIOLAKSICA") = dsDefault.Db.GetString(readerOLAKSICE, 6)
        rowOBRACUN6("RZRNOLAKSICA") = dsDefault.Db.GetString(readerOLAKSICE, 7)
        rowOBRACUN6("PRIMATELJOLAKSICA1") = dsDefault.Db.GetString(readerOLAKSICE, 8)
        rowOBRACUN6("PRIMATELJOLAKSICA2") = dsDefault.Db.GetString(readerOLAKSICE, 9)
        rowOBRACUN6("PRIMATELJOLAKSICA3") = dsDefault.Db.GetString(readerOLAKSICE, 10)
        rowOBRACUN6("SIFRAOPISAPLACANJAOLAKSICA") = dsDefault.Db.GetString(readerOLAKSICE, 11)
        rowOBRACUN6("OPISPLACANJAOLAKSICA") = dsDefault.Db.GetString(readerOLAKSICE, 12)
        rowOBRACUN6("PZOLAKSICA") = dsDefault.Db.GetString(readerOLAKSICE, 13)
        rowOBRACUN6("IDTIPOLAKSICE") = dsDefault.Db.GetInt32(readerOLAKSICE, 14)
        readerOLAKSICE.Close()
        dsDefault.CloseConnection(connOLAKSICE)
        ' The group lookup depends on the IDGRUPEOLAKSICA just copied from OLAKSICE. When that
        ' value is null, the group name becomes an empty string and the maximum group amount
        ' becomes 0 instead of being queried.
        If Not rowOBRACUN6.IsIDGRUPEOLAKSICANull Then
            connGRUPEOLAKSICA = dsDefault.GetReadOnlyConnection
            cmdGRUPEOLAKSICA = connGRUPEOLAKSICA.GetCommand("SELECT [NAZIVGRUPEOLAKSICA], [MAXIMALNIIZNOSGRUPE] FROM [GRUPEOLAKSICA] (NOLOCK) WHERE [IDGRUPEOLAKSICA] = @IDGRUPEOLAKSICA ", False)
            If cmdGRUPEOLAKSICA.IDbCommand.Parameters.Count = 0 Then
                cmdGRUPEOLAKSICA.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDGRUPEOLAKSICA", SqlDbType.Int))
            End If
            cmdGRUPEOLAKSICA.SetParameter(0, rowOBRACUN6("IDGRUPEOLAKSICA"))
            readerGRUPEOLAKSICA = cmdGRUPEOLAKSICA.FetchData
            If Not cmdGRUPEOLAKSICA.HasMoreRows Then
                readerGRUPEOLAKSICA.Close()
                dsDefault.CloseConnection(connGRUPEOLAKSICA)
                Throw New GRUPEOLAKSICAForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, Me.resourceManager.GetString("inex"), New Object() {"GRUPEOLAKSICA"}))
            End If
            rowOBRACUN6("NAZIVGRUPEOLAKSICA") = dsDefault.Db.GetString(readerGRUPEOLAKSICA, 0)
            rowOBRACUN6("MAXIMALNIIZNOSGRUPE") = dsDefault.Db.GetDecimal(readerGRUPEOLAKSICA, 1)
            readerGRUPEOLAKSICA.Close()
            dsDefault.CloseConnection(connGRUPEOLAKSICA)
        Else
            rowOBRACUN6("NAZIVGRUPEOLAKSICA") = ""
            rowOBRACUN6("MAXIMALNIIZNOSGRUPE") = 0
        End If
        ' TIPOLAKSICE is handled the same way. A null IDTIPOLAKSICE gives an empty type name,
        ' while a missing type record throws TIPOLAKSICEForeignKeyNotFoundException.
        If Not rowOBRACUN6.IsIDTIPOLAKSICENull Then
            connTIPOLAKSICE = dsDefault.GetReadOnlyConnection
            cmdTIPOLAKSICE = connTIPOLAKSICE.GetCommand("SELECT [NAZIVTIPOLAKSICE] FROM [TIPOLAKSICE] (NOLOCK) WHERE [IDTIPOLAKSICE] = @IDTIPOLAKSICE ", False)
            If cmdTIPOLAKSICE.IDbCommand.Parameters.Count = 0 Then
                cmdTIPOLAKSICE.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDTIPOLAKSICE", SqlDbType.Int))
            End If
            cmdTIPOLAKSICE.SetParameter(0, rowOBRACUN6("IDTIPOLAKSICE"))
            readerTIPOLAKSICE = cmdTIPOLAKSICE.FetchData
            If Not cmdTIPOLAKSICE.HasMoreRows Then
                readerTIPOLAKSICE.Close()
                dsDefault.CloseConnection(connTIPOLAKSICE)
                Throw New TIPOLAKSICEForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, Me.resourceManager.GetString("inex"), New Object() {"TIPOLAKSICE"}))
            End If
            rowOBRACUN6("NAZIVTIPOLAKSICE") = dsDefault.Db.GetString(readerTIPOLAKSICE, 0)
            readerTIPOLAKSICE.Close()
            dsDefault.CloseConnection(connTIPOLAKSICE)
        Else
            rowOBRACUN6("NAZIVTIPOLAKSICE") = ""
        End If
    End Sub
    ''' <summary>
    ''' Confirms that the stored OBRACUN6 row is unchanged since it was read, taking an update lock
    ''' on it. In Insert mode no stored row exists yet, so the whole check is skipped.
    ''' </summary>
    Private Sub CheckOptimisticConcurrencyObracun6()
        Dim readerLock As IDataReader
        Dim cmdLock As ReadWriteCommand

        If Gx_mode <> StatementType.Insert Then
            ' The row is located by its three key columns: IDOBRACUN, IDRADNIK and IDOLAKSICE.
            ' UPDLOCK holds the row against other writers for the rest of the transaction on
            ' connDefault.
            cmdLock = connDefault.GetCommand("SELECT [IDOBRACUN], [IDRADNIK], [OBRACUNATAOLAKSICA], [IDOLAKSICE] FROM [OBRACUN6] (UPDLOCK) WHERE [IDOBRACUN] = @IDOBRACUN AND [IDRADNIK] = @IDRADNIK AND [IDOLAKSICE] = @IDOLAKSICE ", False)
            If cmdLock.IDbCommand.Parameters.Count = 0 Then
                cmdLock.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDOBRACUN", SqlDbType.NVarChar, 11))
                cmdLock.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDRADNIK", SqlDbType.Int))
                cmdLock.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDOLAKSICE", SqlDbType.Int))
            End If
            cmdLock.SetParameter(0, rowOBRACUN6("IDOBRACUN"))
            cmdLock.SetParameter(1, rowOBRACUN6("IDRADNIK"))
            cmdLock.SetParameter(2, rowOBRACUN6("IDOLAKSICE"))
            readerLock = cmdLock.FetchData
            ' If the row is locked by another session, OBRACUN6DataLockedException is thrown and
            ' nothing is compared.
            If cmdLock.Locked Then
                readerLock.Close()
                Throw New OBRACUN6DataLockedException(String.Format(CultureInfo.InvariantCulture, Me.resourceManager.GetString("lock"), New Object() {"OBRACUN6"}))
            End If
            ' The check fails if the row has disappeared or if its OBRACUNATAOLAKSICA differs from
            ' the value ReadRowObracun6 captured. For example, if the row was read with 150.00 and
            ' the database now holds 200.00, Equals is false and OBRACUN6DataChangedException is
            ' thrown.
            If (Not cmdLock.HasMoreRows OrElse Not Me.m__OBRACUNATAOLAKSICAOriginal.Equals(dsDefault.Db.GetDecimal(readerLock, 2))) Then
                readerLock.Close()
                Throw New OBRACUN6DataChangedException(String.Format(CultureInfo.InvariantCulture, Me.resourceManager.GetString("waschg"), New Object() {"OBRACUN6"}))
            End If
            readerLock.Close()
        End If
    End Sub
    ''' <summary>
    ''' Writes rowOBRACUN6 as a new OBRACUN6 record. The steps run in this order: lookups,
    ''' concurrency check, confirmation, INSERT, then the updated event.
    ''' </summary>
    Private Sub InsertObracun6()
        Dim cmdOBRACUN6 As ReadWriteCommand

        ' The lookups must come before the INSERT, because the INSERT stores the names and amounts
        ' they copy into the row. If they were skipped, those columns would carry whatever the row
        ' held before.
        CheckExtendedTableObracun6()
        CheckOptimisticConcurrencyObracun6()
        AfterConfirmObracun6()
        cmdOBRACUN6 = connDefault.GetCommand("INSERT INTO [OBRACUN6] ([NAZIVOLAKSICE], [IDGRUPEOLAKSICA], [NAZIVGRUPEOLAKSICA], [MAXIMALNIIZNOSGRUPE], [IZNOSOLAKSICE], [MOOLAKSICA], [POOLAKSICA], [MZOLAKSICA], [VBDIOLAKSICA], [RZRNOLAKSICA], [PRIMATELJOLAKSICA1], [PRIMATELJOLAKSICA2], [PRIMATELJOLAKSICA3], [SIFRAOPISAPLACANJAOLAKSICA], [OPISPLACANJAOLAKSICA], [PZOLAKSICA], [IDTIPOLAKSICE], [NAZIVTIPOLAKSICE], [IDOBRACUN], [IDRADNIK], [OBRACUNATAOLAKSICA], [IDOLAKSICE]) VALUES (@NAZIVOLAKSICE, @IDGRUPEOLAKSICA, @NAZIVGRUPEOLAKSICA, @MAXIMALNIIZNOSGRUPE, @IZNOSOLAKSICE, @MOOLAKSICA, @POOLAKSICA, @MZOLAKSICA, @VBDIOLAKSICA, @RZRNOLAKSICA, @PRIMATELJOLAKSICA1, @PRIMATELJOLAKSICA2, @PRIMATELJOLAKSICA3, @SIFRAOPISAPLACANJAOLAKSICA, @OPISPLACANJAOLAKSICA, @PZOLAKSICA, @IDTIPOLAKSICE, @NAZIVTIPOLAKSICE, @IDOBRACUN, @IDRADNIK, @OBRACUNATAOLAKSICA, @IDOLAKSICE)", False)
        ' Parameters are created once, in the same order as the VALUES list. The SetParameter
        ' indexes below depend on that order, and the declared NVarChar sizes match those used in
        ' this adapter's SQL.
        If cmdOBRACUN6.IDbCommand.Parameters.Count = 0 Then
            cmdOBRACUN6.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@NAZIVOLAKSICE", SqlDbType.NVarChar, 100))
            cmdOBRACUN6.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDGRUPEOLAKSICA", SqlDbType.Int))
            cmdOBRACUN6.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@NAZIVGRUPEOLAKSICA", SqlDbType.NVarChar, 100))
            cmdOBRACUN6.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@MAXIMALNIIZNOSGRUPE", SqlDbType.Decimal))
            cmdOBRACUN6.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IZNOSOLAKSICE", SqlDbType.Decimal))
            cmdOBRACUN6.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@MOOLAKSICA", SqlDbType.NVarChar, 2))
            cmdOBRACUN6.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@POOLAKSICA", SqlDbType.NVarChar, 22))
            cmdOBRACUN6.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@MZOLAKSICA", SqlDbType.NVarChar, 2))
            cmdOBRACUN6.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@VBDIOLAKSICA", SqlDbType.NVarChar, 7))
            cmdOBRACUN6.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@RZRNOLAKSICA", SqlDbType.NVarChar, 10))
            cmdOBRACUN6.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@PRIMATELJOLAKSICA1", SqlDbType.NVarChar, 20))
            cmdOBRACUN6.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@PRIMATELJOLAKSICA2", SqlDbType.NVarChar, 20))
            cmdOBRACUN6.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@PRIMATELJOLAKSICA3", SqlDbType.NVarChar, 20))
            cmdOBRACUN6.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@SIFRAOPISAPLACANJAOLAKSICA", SqlDbType.NVarChar, 2))
            cmdOBRACUN6.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OPISPLACANJAOLAKSICA", SqlDbType.NVarChar, 36))
            cmdOBRACUN6.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@PZOLAKSICA", SqlDbType.NVarChar, 22))
            cmdOBRACUN6.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDTIPOLAKSICE", SqlDbType.Int))
            cmdOBRACUN6.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@NAZIVTIPOLAKSICE", SqlDbType.NVarChar, 50))
            cmdOBRACUN6.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDOBRACUN", SqlDbType.NVarChar, 11))
            cmdOBRACUN6.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDRADNIK", SqlDbType.Int))
            cmdOBRACUN6.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OBRACUNATAOLAKSICA", SqlDbType.Decimal))
            cmdOBRACUN6.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDOLAKSICE", SqlDbType.Int))
        End If
        ' Each index matches the parameter list above. For example, index 18 is @IDOBRACUN and
        ' index 21 is @IDOLAKSICE. Inserting a column in the middle shifts every later index.
        cmdOBRACUN6.SetParameter(0, rowOBRACUN6("NAZIVOLAKSICE"))
        cmdOBRACUN6.SetParameter(1, rowOBRACUN6("IDGRUPEOLAKSICA"))
        cmdOBRACUN6.SetParameter(2, rowOBRACUN6("NAZIVGRUPEOLAKSICA"))
        cmdOBRACUN6.SetParameter(3, rowOBRACUN6("MAXIMALNIIZNOSGRUPE"))
        cmdOBRACUN6.SetParameter(4, rowOBRACUN6("IZNOSOLAKSICE"))
        cmdOBRACUN6.SetParameter(5, rowOBRACUN6("MOOLAKSICA"))
        cmdOBRACUN6.SetParameter(6, rowOBRACUN6("POOLAKSICA"))
        cmdOBRACUN6.SetParameter(7, rowOBRACUN6("MZOLAKSICA"))
        cmdOBRACUN6.SetParameter(8, rowOBRACUN6("VBDIOLAKSICA"))
        cmdOBRACUN6.SetParameter(9, rowOBRACUN6("RZRNOLAKSICA"))
        cmdOBRACUN6.SetParameter(10, rowOBRACUN6("PRIMATELJOLAKSICA1"))
        cmdOBRACUN6.SetParameter(11, rowOBRACUN6("PRIMATELJOLAKSICA2"))
        cmdOBRACUN6.SetParameter(12, rowOBRACUN6("PRIMATELJOLAKSICA3"))
        cmdOBRACUN6.SetParameter(13, rowOBRACUN6("SIFRAOPISAPLACANJAOLAKSICA"))
        cmdOBRACUN6.SetParameter(14, rowOBRACUN6("OPISPLACANJAOLAKSICA"))
        cmdOBRACUN6.SetParameter(15, rowOBRACUN6("PZOLAKSICA"))
        cmdOBRACUN6.SetParameter(16, rowOBRACUN6("IDTIPOLAKSICE"))
        cmdOBRACUN6.SetParameter(17, rowOBRACUN6("NAZIVTIPOLAKSICE"))
        cmdOBRACUN6.SetParameter(18, rowOBRACUN6("IDOBRACUN"))
        cmdOBRACUN6.SetParameter(19, rowOBRACUN6("IDRADNIK"))
        cmdOBRACUN6.SetParameter(20, rowOBRACUN6("OBRACUNATAOLAKSICA"))
        cmdOBRACUN6.SetParameter(21, rowOBRACUN6("IDOLAKSICE"))
        cmdOBRACUN6.ExecuteStmt()
        ' A duplicate key leaves no new record and raises OBRACUN6DuplicateKeyException. In that
        ' case the updated event and EndLevelObracun6 are not reached.
        If cmdOBRACUN6.DupKey Then
            Throw New OBRACUN6DuplicateKeyException(resourceManager.GetString("noupdate"))
        End If
        ' Only after a successful insert is the updated event raised with StatementType.Insert,
        ' and EndLevelObracun6 is then called last.
        OnOBRACUN6Updated(New OBRACUN6EventArgs(rowOBRACUN6, StatementType.Insert))
        EndLevelObracun6()
    End Sub

End Class
