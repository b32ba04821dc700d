' Validates and checks one RADNIK2 row, held in the shared field rowRADNIK2, before it is written.
' ReadRowRadnik2 sets Gx_mode and copies the row's prior column values into the m__...Original
' fields. CheckExtendedTableRadnik2 confirms that the referenced OBUSTAVA row exists and copies
' its columns into the row. It also looks up VALUTE when IDVALUTA is set.
' CheckOptimisticConcurrencyRadnik2 re-reads the stored row and compares it with those snapshot
' fields, so it depends on ReadRowRadnik2 having run first for the same row.
Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Resources
Imports Vallevan.Data
Imports Vallevan.Utils

Partial Public Class RADNIKDataAdapter
    Inherits MarshalByRefObject
    Implements System.Data.IDataAdapter, IRADNIKDataAdapter

''' <summary>
''' Takes a snapshot of the row's values for the later concurrency comparison and records the row's
''' mode and whether it is a deletion.
''' </summary>
Private Sub ReadRowRadnik2()
' Gx_mode is later compared with StatementType.Insert to decide whether the concurrency check runs
' at all.
Gx_mode = Mode.FromRowState(rowRADNIK2.RowState)
' Rows that are not newly added have an Original version, so the snapshot holds the values as they
' were loaded rather than the user's edits.
If rowRADNIK2.RowState <> DataRowState.Added Then
    m__ZADPOSTOTAKOBUSTAVEOriginal = rowRADNIK2("ZADPOSTOTAKOBUSTAVE", DataRowVersion.Original)
    m__ZADIZNOSOBUSTAVEOriginal = rowRADNIK2("ZADIZNOSOBUSTAVE", DataRowVersion.Original)
    m__ZADUKUPNIZNOSKREDITAOriginal = rowRADNIK2("ZADUKUPNIZNOSKREDITA", DataRowVersion.Original)
    m__ZADBROJRATAOBUSTAVEOriginal = rowRADNIK2("ZADBROJRATAOBUSTAVE", DataRowVersion.Original)
    m__ZADIZNOSUVALUTIOriginal = rowRADNIK2("ZADIZNOSUVALUTI", DataRowVersion.Original)
    m__ZADVECOTPLACENOBROJRATAOriginal = rowRADNIK2("ZADVECOTPLACENOBROJRATA", DataRowVersion.Original)
    m__ZADVECOTPLACENOUKUPNIIZNOSOriginal = rowRADNIK2("ZADVECOTPLACENOUKUPNIIZNOS", DataRowVersion.Original)
    m__MOOBUSTAVAUNIQUEOriginal = rowRADNIK2("MOOBUSTAVAUNIQUE", DataRowVersion.Original)
    m__POOBUSTAVAUNIQUEOriginal = rowRADNIK2("POOBUSTAVAUNIQUE", DataRowVersion.Original)
    m__SIFRAOPISAPLACANJAUNIQUEOriginal = rowRADNIK2("SIFRAOPISAPLACANJAUNIQUE", DataRowVersion.Original)
    m__OPISPLACANJAUNIQUEOriginal = rowRADNIK2("OPISPLACANJAUNIQUE", DataRowVersion.Original)
    m__MZOBUSTAVAUNIQUEOriginal = rowRADNIK2("MZOBUSTAVAUNIQUE", DataRowVersion.Original)
    m__PZOBUSTAVAUNIQUEOriginal = rowRADNIK2("PZOBUSTAVAUNIQUE", DataRowVersion.Original)
    m__ZADISPLACENOKASAOriginal = rowRADNIK2("ZADISPLACENOKASA", DataRowVersion.Original)
    m__ZADSALDOKASAOriginal = rowRADNIK2("ZADSALDOKASA", DataRowVersion.Original)
    m__IDVALUTAOriginal = rowRADNIK2("IDVALUTA", DataRowVersion.Original)
Else
    ' An Added row has no Original version in ADO.NET, so its current values serve as the
    ' snapshot; the concurrency check skips inserts anyway.
    m__ZADPOSTOTAKOBUSTAVEOriginal = rowRADNIK2("ZADPOSTOTAKOBUSTAVE")
    m__ZADIZNOSOBUSTAVEOriginal = rowRADNIK2("ZADIZNOSOBUSTAVE")
    m__ZADUKUPNIZNOSKREDITAOriginal = rowRADNIK2("ZADUKUPNIZNOSKREDITA")
    m__ZADBROJRATAOBUSTAVEOriginal = rowRADNIK2("ZADBROJRATAOBUSTAVE")
    m__ZADIZNOSUVALUTIOriginal = rowRADNIK2("ZADIZNOSUVALUTI")
    m__ZADVECOTPLACENOBROJRATAOriginal = rowRADNIK2("ZADVECOTPLACENOBROJRATA")
    m__ZADVECOTPLACENOUKUPNIIZNOSOriginal = rowRADNIK2("ZADVECOTPLACENOUKUPNIIZNOS")
    m__MOOBUSTAVAUNIQUEOriginal = rowRADNIK2("MOOBUSTAVAUNIQUE")
    m__POOBUSTAVAUNIQUEOriginal = rowRADNIK2("POOBUSTAVAUNIQUE")
    m__SIFRAOPISAPLACANJAUNIQUEOriginal = rowRADNIK2("SIFRAOPISAPLACANJAUNIQUE")
    m__OPISPLACANJAUNIQUEOriginal = rowRADNIK2("OPISPLACANJAUNIQUE")
    m__MZOBUSTAVAUNIQUEOriginal = rowRADNIK2("MZOBUSTAVAUNIQUE")
    m__PZOBUSTAVAUNIQUEOriginal = rowRADNIK2("PZOBUSTAVAUNIQUE")
    m__ZADISPLACENOKASAOriginal = rowRADNIK2("ZADISPLACENOKASA")
    m__ZADSALDOKASAOriginal = rowRADNIK2("ZADSALDOKASA")
    m__IDVALUTAOriginal = rowRADNIK2("IDVALUTA")
End If
' Reading the default (Current) version of a Deleted DataRow throws in ADO.NET, so deleted rows
' need separate handling.
_Gxremove143 = (rowRADNIK2.RowState = DataRowState.Deleted)
If _Gxremove143 Then
' rowRADNIK2 is replaced by the row that DataSetUtil returns, so the later column reads in the
' other methods work on that row instead of the deleted one.
rowRADNIK2 = CType(DataSetUtil.CloneOriginalDataRow(rowRADNIK2), RADNIKDataSet.RADNIK2Row)
End If
End Sub

''' <summary>
''' Fails if the referenced OBUSTAVA row is missing. Otherwise fills the row's ZADOBUSTAVA...
''' columns, NAZIVVALUTA and TECAJ from the referenced rows.
''' </summary>
Private Sub CheckExtendedTableRadnik2()
Dim cmdBuffer0 As ReadOnlyCommand
Dim cmdCheckFK3 As ReadOnlyCommand
Dim conn As ReadOnlyConnection
Dim connCheckFK1 As ReadOnlyConnection
conn = dsDefault.GetReadOnlyConnection()
cmdBuffer0 = conn.GetCommand( _
"SELECT [NAZIVOBUSTAVA] AS ZADOBUSTAVANAZIVOBUSTAVA, [MZOBUSTAVA] AS ZADOBUSTAVAMZOBUSTAVA, [PZOBUSTAVA] AS ZADOBUSTAVAPZOBUSTAVA, [VBDIOBUSTAVA] AS ZADOBUSTAVAVBDIOBUSTAVA, [ZRNOBUSTAVA] AS ZADOBUSTAVAZRNOBUSTAVA, [PRIMATELJOBUSTAVA1] AS ZADOBUSTAVAPRIMATELJOBUSTAVA1, [PRIMATELJOBUSTAVA2] AS ZADOBUSTAVAPRIMATELJOBUSTAVA2, [PRIMATELJOBUSTAVA3] AS ZADOBUSTAVAPRIMATELJOBUSTAVA3, [SIFRAOPISAPLACANJAOBUSTAVA] AS ZADOBUSTAVASIFRAOPISAPLACANJAOBUSTAVA, [OPISPLACANJAOBUSTAVA] AS ZADOBUSTAVAOPISPLACANJAOBUSTAVA, [POOBUSTAVA] AS ZADOBUSTAVAPOOBUSTAVA, [MOOBUSTAVA] AS ZADOBUSTAVAMOOBUSTAVA, [VRSTAOBUSTAVE] FROM [OBUSTAVA] (NOLOCK) WHERE [IDOBUSTAVA] = @ZADOBUSTAVAIDOBUSTAVA " _
& "", False)
' Parameters are added only when the command has none, so a command that comes back with its
' parameter already attached does not get it twice.
If cmdBuffer0.IDbCommand.Parameters.Count = 0 Then
            cmdBuffer0.IDbCommand.Parameters.Add(New SqlParameter("@ZADOBUSTAVAIDOBUSTAVA", SqlDbType.Int))
End If
cmdBuffer0.SetParameter(0, rowRADNIK2("ZADOBUSTAVAIDOBUSTAVA"))
Dim cmdDeclareCursor2 As IDataReader
cmdDeclareCursor2 = cmdBuffer0.FetchData()
' No OBUSTAVA row means the foreign key is broken; the reader and connection are closed before
' throwing so they are not left open.
If Not cmdBuffer0.HasMoreRows Then
      cmdDeclareCursor2.Close()
      dsDefault.CloseConnection(conn)
        Throw New OBUSTAVAForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "OBUSTAVA"))
End If
' Reader ordinals follow the SELECT list in order. For example, ordinal 0 is NAZIVOBUSTAVA and
' ordinal 12 is VRSTAOBUSTAVE, which is read as Int16.
rowRADNIK2("ZADOBUSTAVANAZIVOBUSTAVA") = dsDefault.Db.GetString(cmdDeclareCursor2, 0)
rowRADNIK2("ZADOBUSTAVAMZOBUSTAVA") = dsDefault.Db.GetString(cmdDeclareCursor2, 1)
rowRADNIK2("ZADOBUSTAVAPZOBUSTAVA") = dsDefault.Db.GetString(cmdDeclareCursor2, 2)
rowRADNIK2("ZADOBUSTAVAVBDIOBUSTAVA") = dsDefault.Db.GetString(cmdDeclareCursor2, 3)
rowRADNIK2("ZADOBUSTAVAZRNOBUSTAVA") = dsDefault.Db.GetString(cmdDeclareCursor2, 4)
rowRADNIK2("ZADOBUSTAVAPRIMATELJOBUSTAVA1") = dsDefault.Db.GetString(cmdDeclareCursor2, 5)
rowRADNIK2("ZADOBUSTAVAPRIMATELJOBUSTAVA2") = dsDefault.Db.GetString(cmdDeclareCursor2, 6)
rowRADNIK2("ZADOBUSTAVAPRIMATELJOBUSTAVA3") = dsDefault.Db.GetString(cmdDeclareCursor2, 7)
rowRADNIK2("ZADOBUSTAVASIFRAOPISAPLACANJAOBUSTAVA") = dsDefault.Db.GetString(cmdDeclareCursor2, 8)
rowRADNIK2("ZADOBUSTAVAOPISPLACANJAOBUSTAVA") = dsDefault.Db.GetString(cmdDeclareCursor2, 9)
rowRADNIK2("ZADOBUSTAVAPOOBUSTAVA") = dsDefault.Db.GetString(cmdDeclareCursor2, 10)
rowRADNIK2("ZADOBUSTAVAMOOBUSTAVA") = dsDefault.Db.GetString(cmdDeclareCursor2, 11)
rowRADNIK2("VRSTAOBUSTAVE") = dsDefault.Db.GetInt16(cmdDeclareCursor2, 12)
cmdDeclareCursor2.Close()
dsDefault.CloseConnection(conn)
' A null IDVALUTA skips the lookup entirely and falls to the defaults in the Else branch.
If Not rowRADNIK2.IsIDVALUTANull() Then
    connCheckFK1 = dsDefault.GetReadOnlyConnection()
    cmdCheckFK3 = connCheckFK1.GetCommand( _
    "SELECT [NAZIVVALUTA], [TECAJ] FROM [VALUTE] (NOLOCK) WHERE [IDVALUTA] = @IDVALUTA " _
    & "", False)
    If cmdCheckFK3.IDbCommand.Parameters.Count = 0 Then
        cmdCheckFK3.IDbCommand.Parameters.Add(New SqlParameter("@IDVALUTA", SqlDbType.Int))
    End If
    cmdCheckFK3.SetParameter(0, rowRADNIK2("IDVALUTA"))
    Dim cCheckFK31 As IDataReader
    cCheckFK31 = cmdCheckFK3.FetchData()
    ' A missing VALUTE row is an error only when IDVALUTA is non-zero. With IDVALUTA = 0 and no
    ' row, no exception is thrown and NAZIVVALUTA and TECAJ get the empty defaults below.
    If Not cmdCheckFK3.HasMoreRows AndAlso 0 <> rowRADNIK2.IDVALUTA Then
        cCheckFK31.Close()
        dsDefault.CloseConnection(connCheckFK1)
        Throw New VALUTEForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "VALUTE"))
    End If
    If cmdCheckFK3.HasMoreRows Then
        rowRADNIK2("NAZIVVALUTA") = dsDefault.Db.GetString(cCheckFK31, 0)
        rowRADNIK2("TECAJ") = dsDefault.Db.GetDecimal(cCheckFK31, 1)
    Else
        rowRADNIK2("NAZIVVALUTA") = ""
        rowRADNIK2("TECAJ") = 0
    End If
    cCheckFK31.Close()
    dsDefault.CloseConnection(connCheckFK1)
Else
      ' Same defaults as the not-found case, so NAZIVVALUTA and TECAJ are always assigned
      ' whichever branch runs.
      rowRADNIK2("NAZIVVALUTA") = ""
      rowRADNIK2("TECAJ") = 0
End If
End Sub

''' <summary>
''' Re-reads the stored row by its three key columns and throws RADNIK2DataChangedException if any
''' compared column differs from the snapshot taken in ReadRowRadnik2, or if the row is gone.
''' </summary>
Private Sub CheckOptimisticConcurrencyRadnik2()
Dim cmdOptimisticCC1 As ReadWriteCommand
' Inserts have no stored row to compare against.
If Not (Gx_mode = StatementType.Insert) Then
    ' Runs on the read-write connection connDefault with UPDLOCK, unlike the NOLOCK reads above.
    ' The key is IDRADNIK plus ZADOBUSTAVAIDOBUSTAVA plus DATUMUGOVORA.
    cmdOptimisticCC1 = connDefault.GetCommand( _
    "SELECT [IDRADNIK], [DATUMUGOVORA], [ZADPOSTOTAKOBUSTAVE], [ZADIZNOSOBUSTAVE], [ZADUKUPNIZNOSKREDITA], [ZADBROJRATAOBUSTAVE], [ZADIZNOSUVALUTI], [ZADVECOTPLACENOBROJRATA], [ZADVECOTPLACENOUKUPNIIZNOS], [MOOBUSTAVAUNIQUE], [POOBUSTAVAUNIQUE], [SIFRAOPISAPLACANJAUNIQUE], [OPISPLACANJAUNIQUE], [MZOBUSTAVAUNIQUE], [PZOBUSTAVAUNIQUE], [ZADISPLACENOKASA], [ZADSALDOKASA], [IDVALUTA], [ZADOBUSTAVAIDOBUSTAVA] AS ZADOBUSTAVAIDOBUSTAVA FROM [RADNIK2] (UPDLOCK) WHERE [IDRADNIK] = @IDRADNIK AND [ZADOBUSTAVAIDOBUSTAVA] = @ZADOBUSTAVAIDOBUSTAVA AND [DATUMUGOVORA] = @DATUMUGOVORA " _
    & "", False)
    If cmdOptimisticCC1.IDbCommand.Parameters.Count = 0 Then
        cmdOptimisticCC1.IDbCommand.Parameters.Add(New SqlParameter("@IDRADNIK", SqlDbType.Int))
        cmdOptimisticCC1.IDbCommand.Parameters.Add(New SqlParameter("@ZADOBUSTAVAIDOBUSTAVA", SqlDbType.Int))
        cmdOptimisticCC1.IDbCommand.Parameters.Add(New SqlParameter("@DATUMUGOVORA", SqlDbType.DateTime))
    End If
    cmdOptimisticCC1.SetParameter(0, rowRADNIK2("IDRADNIK"))
    cmdOptimisticCC1.SetParameter(1, rowRADNIK2("ZADOBUSTAVAIDOBUSTAVA"))
    cmdOptimisticCC1.SetParameterDateObject(2, rowRADNIK2("DATUMUGOVORA"))
    Dim cOptimisticCC1 As IDataReader
    cOptimisticCC1 = cmdOptimisticCC1.FetchData()
    ' When the command reports the row as locked, a lock error is thrown before any comparison is
    ' made.
    If cmdOptimisticCC1.Locked Then
        cOptimisticCC1.Close()
        Throw New RADNIK2DataLockedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "RADNIK2"))
    End If
    ' _Condition becomes True on the first mismatch. The comparisons are split into three nested
    ' blocks, and each later block runs only while _Condition is still False.
    _Condition = False
    ' For example, if the snapshot of ZADIZNOSOBUSTAVE is 100 and the database now holds 120, the
    ' test at the next level fails and _Condition is set True. The later blocks are then skipped
    ' and the exception is thrown.
    If cmdOptimisticCC1.HasMoreRows Then
        If m__ZADPOSTOTAKOBUSTAVEOriginal.Equals(dsDefault.Db.GetDecimal(cOptimisticCC1, 2)) Then
            If m__ZADIZNOSOBUSTAVEOriginal.Equals(dsDefault.Db.GetDecimal(cOptimisticCC1, 3)) Then
                If m__ZADUKUPNIZNOSKREDITAOriginal.Equals(dsDefault.Db.GetDecimal(cOptimisticCC1, 4)) Then
                    If m__ZADBROJRATAOBUSTAVEOriginal.Equals(dsDefault.Db.GetDecimal(cOptimisticCC1, 5)) Then
                        If Not m__ZADIZNOSUVALUTIOriginal.Equals(dsDefault.Db.GetDecimal(cOptimisticCC1, 6)) Then
                            _Condition = True
                        End If
                    Else
                        _Condition = True
                    End If
                Else
                    _Condition = True
                End If
            Else
                _Condition = True
            End If
        Else
            _Condition = True
        End If
    Else
        ' No row for the key means another change removed or rekeyed it, which counts as a change.
        ' Because the later blocks and the OrElse short-circuit are skipped, the empty reader is
        ' never read.
        _Condition = True
    End If
    If Not _Condition Then
        ' Ordinals 7 and 8 are decimals and ordinals 9 to 11 are strings, in the same order as the
        ' SELECT list.
        If m__ZADVECOTPLACENOBROJRATAOriginal.Equals(dsDefault.Db.GetDecimal(cOptimisticCC1, 7)) Then
            If m__ZADVECOTPLACENOUKUPNIIZNOSOriginal.Equals(dsDefault.Db.GetDecimal(cOptimisticCC1, 8)) Then
                ' String columns are compared through StringUtil.ObjectStringEquals rather than
                ' Equals, because the snapshots are column values of unstated type.
                If StringUtil.ObjectStringEquals(m__MOOBUSTAVAUNIQUEOriginal, dsDefault.Db.GetString(cOptimisticCC1, 9)) Then
                    If StringUtil.ObjectStringEquals(m__POOBUSTAVAUNIQUEOriginal, dsDefault.Db.GetString(cOptimisticCC1, 10)) Then
                        If Not StringUtil.ObjectStringEquals(m__SIFRAOPISAPLACANJAUNIQUEOriginal, dsDefault.Db.GetString(cOptimisticCC1, 11)) Then
                            _Condition = True
                        End If
                    Else
                        _Condition = True
                    End If
                Else
                    _Condition = True
                End If
            Else
                _Condition = True
            End If
        Else
            _Condition = True
        End If
    End If
    If Not _Condition Then
        ' The third block covers ordinals 12 to 16: three strings, then ZADISPLACENOKASA and
        ' ZADSALDOKASA as decimals.
        If StringUtil.ObjectStringEquals(m__OPISPLACANJAUNIQUEOriginal, dsDefault.Db.GetString(cOptimisticCC1, 12)) Then
            If StringUtil.ObjectStringEquals(m__MZOBUSTAVAUNIQUEOriginal, dsDefault.Db.GetString(cOptimisticCC1, 13)) Then
                If StringUtil.ObjectStringEquals(m__PZOBUSTAVAUNIQUEOriginal, dsDefault.Db.GetString(cOptimisticCC1, 14)) Then
                    If m__ZADISPLACENOKASAOriginal.Equals(dsDefault.Db.GetDecimal(cOptimisticCC1, 15)) Then
                        If Not m__ZADSALDOKASAOriginal.Equals(dsDefault.Db.GetDecimal(cOptimisticCC1, 16)) Then
                            _Condition = True
                        End If
                    Else
                        _Condition = True
                    End If
                Else
                    _Condition = True
                End If
            Else
                _Condition = True
            End If
        Else
            _Condition = True
        End If
    End If
    ' IDVALUTA (ordinal 17) is checked last. OrElse means it is read only when no earlier mismatch
    ' was found.
    If _Condition OrElse Not m__IDVALUTAOriginal.Equals(dsDefault.Db.GetInt32(cOptimisticCC1, 17)) Then
        cOptimisticCC1.Close()
        ' The message comes from the "waschg" resource formatted with the table name. The reader
        ' is closed first, as on the lock path.
        Throw New RADNIK2DataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "RADNIK2"))
    End If
    cOptimisticCC1.Close()
End If
End Sub

End Class
