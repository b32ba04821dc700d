' Deletes OBRACUN3 rows, scans the OBRACUN3 rows of one IDOBRACUN/IDRADNIK pair, and prepares
' OBRACUN2 rows by reading their original values, resolving their lookup tables and checking them
' for concurrent changes. All of these methods work on shared fields rather than on parameters:
' rowOBRACUN3 and rowOBRACUN2 hold the current row, Gx_mode holds the statement type, and
' RcdFound82 says whether a scan is positioned on a record. ScanStartObracun3 opens a reader that
' ScanNextObracun3 and SkipNextObracun3 advance and ScanEndObracun3 closes, so those calls must
' come in that order. ReadRowObracun2 must run before CheckOptimisticConcurrencyObracun2, because
' it stores the m__...Original values that the check compares.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports System.Globalization
Imports System.Resources
Imports Vallevan.Data
Imports Vallevan.Utils

Partial Public Class OBRACUNDataAdapter
    Inherits MarshalByRefObject
    Implements IDataAdapter
    Implements IOBRACUNDataAdapter


#Region "DeleteOBRACUN3"

    ''' <summary>
    ''' Runs a delete in a fixed order: the concurrency check, a refresh of the lookup columns, the
    ''' Updating event, the SQL DELETE, the Updated event, and finally marking the DataRow deleted.
    ''' Any exception thrown before the ExecuteStmt call stops the method before the database is
    ''' touched.
    ''' </summary>
    Private Sub DeleteObracun3()

        Gx_mode = StatementType.Delete
        ' Gx_mode is set to Delete before the check and the events, so both see the delete mode.
        CheckOptimisticConcurrencyObracun3()

        ' Refreshes the DOPRINOS and VRSTADOPRINOS values on the row first, so that the event
        ' handlers raised next receive a fully filled row.
        OnDeleteControlsObracun3()

        AfterConfirmObracun3()

        ' The key has three parts, so all three values must be set. Parameters are added only when
        ' the command has none yet, so a command that is handed back again keeps its parameter
        ' list and only the values change.
        Dim cmDeleteOBRACUN3 As ReadWriteCommand = connDefault.GetCommand("DELETE FROM [OBRACUN3]  WHERE [IDOBRACUN] = @IDOBRACUN AND [IDRADNIK] = @IDRADNIK AND [IDDOPRINOS] = @IDDOPRINOS", False)
        If cmDeleteOBRACUN3.IDbCommand.Parameters.Count = 0 Then
            cmDeleteOBRACUN3.IDbCommand.Parameters.Add(New SqlParameter("@IDOBRACUN", SqlDbType.NVarChar, 11))
            cmDeleteOBRACUN3.IDbCommand.Parameters.Add(New SqlParameter("@IDRADNIK", SqlDbType.Int))
            cmDeleteOBRACUN3.IDbCommand.Parameters.Add(New SqlParameter("@IDDOPRINOS", SqlDbType.Int))

        End If
        cmDeleteOBRACUN3.ErrorMask = ErrorMask.ForeignKeyError
        ' The SetParameter indexes follow the order in which the parameters were added: 0 is
        ' IDOBRACUN, 1 is IDRADNIK and 2 is IDDOPRINOS.
        cmDeleteOBRACUN3.SetParameter(0, rowOBRACUN3("IDOBRACUN"))

        cmDeleteOBRACUN3.SetParameter(1, rowOBRACUN3("IDRADNIK"))

        cmDeleteOBRACUN3.SetParameter(2, rowOBRACUN3("IDDOPRINOS"))

        cmDeleteOBRACUN3.ExecuteStmt()

        ' The Updated event is raised before rowOBRACUN3.Delete(). After Delete, a DataRow no
        ' longer exposes current values (an Added row is even detached), so handlers could not
        ' read the row once it is deleted.
        OnOBRACUN3Updated(New OBRACUN3EventArgs(rowOBRACUN3, StatementType.Delete))
        rowOBRACUN3.Delete()

        ' Gx_mode is saved in sMode82 and restored after EndLevelObracun3, so the mode the caller
        ' sees afterwards is the one that was in effect before that call.
        sMode82 = Gx_mode
        Gx_mode = StatementType.Delete
        EndLevelObracun3()
        Gx_mode = sMode82
    End Sub

    ''' <summary>
    ''' Copies the contribution details from DOPRINOS, and then the name from VRSTADOPRINOS, into
    ''' rowOBRACUN3. Unlike CheckExtendedTableObracun2, a missing lookup row raises no error: the
    ''' columns simply keep their previous values.
    ''' </summary>
    Private Sub OnDeleteControlsObracun3()

        Dim dataConnection As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
        Dim cmObracun3Delete0 As ReadOnlyCommand = dataConnection.GetCommand("SELECT [VBDIDOPRINOS], [ZRNDOPRINOS], [NAZIVDOPRINOS], [IDVRSTADOPRINOS], [STOPA], [MODOPRINOS], [PODOPRINOS], [MZDOPRINOS], [PZDOPRINOS], [PRIMATELJDOPRINOS1], [PRIMATELJDOPRINOS2], [SIFRAOPISAPLACANJADOPRINOS], [OPISPLACANJADOPRINOS], [MINDOPRINOS], [MAXDOPRINOS] FROM [DOPRINOS] (NOLOCK) WHERE [IDDOPRINOS] = @IDDOPRINOS ", False)

        If cmObracun3Delete0.IDbCommand.Parameters.Count = 0 Then
            cmObracun3Delete0.IDbCommand.Parameters.Add(New SqlParameter("@IDDOPRINOS", SqlDbType.Int))

        End If
        ' The only filter is IDDOPRINOS, which is the third part of the OBRACUN3 key.
        cmObracun3Delete0.SetParameter(0, rowOBRACUN3("IDDOPRINOS"))

        Dim dc As ReadOnlyConnection
        Dim Obracun3Delete0 As IDataReader = cmObracun3Delete0.FetchData()
        ' HasMoreRows is false when no DOPRINOS row matches, and then none of the fifteen columns
        ' are overwritten.
        If cmObracun3Delete0.HasMoreRows Then
            rowOBRACUN3("VBDIDOPRINOS") = dsDefault.Db.GetString(Obracun3Delete0, 0)
            rowOBRACUN3("ZRNDOPRINOS") = dsDefault.Db.GetString(Obracun3Delete0, 1)
            rowOBRACUN3("NAZIVDOPRINOS") = dsDefault.Db.GetString(Obracun3Delete0, 2)
            rowOBRACUN3("IDVRSTADOPRINOS") = dsDefault.Db.GetInt32(Obracun3Delete0, 3)
            rowOBRACUN3("STOPA") = dsDefault.Db.GetDecimal(Obracun3Delete0, 4)
            rowOBRACUN3("MODOPRINOS") = dsDefault.Db.GetString(Obracun3Delete0, 5)
            rowOBRACUN3("PODOPRINOS") = dsDefault.Db.GetString(Obracun3Delete0, 6)
            rowOBRACUN3("MZDOPRINOS") = dsDefault.Db.GetString(Obracun3Delete0, 7)
            rowOBRACUN3("PZDOPRINOS") = dsDefault.Db.GetString(Obracun3Delete0, 8)
            rowOBRACUN3("PRIMATELJDOPRINOS1") = dsDefault.Db.GetString(Obracun3Delete0, 9)
            rowOBRACUN3("PRIMATELJDOPRINOS2") = dsDefault.Db.GetString(Obracun3Delete0, 10)
            rowOBRACUN3("SIFRAOPISAPLACANJADOPRINOS") = dsDefault.Db.GetString(Obracun3Delete0, 11)
            rowOBRACUN3("OPISPLACANJADOPRINOS") = dsDefault.Db.GetString(Obracun3Delete0, 12)
            rowOBRACUN3("MINDOPRINOS") = dsDefault.Db.GetDecimal(Obracun3Delete0, 13)
            rowOBRACUN3("MAXDOPRINOS") = dsDefault.Db.GetDecimal(Obracun3Delete0, 14)
        End If
        Obracun3Delete0.Close()

        ' The first connection is closed before the second lookup opens its own connection.
        ' IDVRSTADOPRINOS, tested next, is the value just copied from DOPRINOS, or the old value
        ' if no row was found.
        dsDefault.CloseConnection(dataConnection)
        If Not rowOBRACUN3.IsIDVRSTADOPRINOSNull() Then

            dc = dsDefault.GetReadOnlyConnection()
            Dim cmObracun3Delete0_0 As ReadOnlyCommand = dc.GetCommand("SELECT [NAZIVVRSTADOPRINOS] FROM [VRSTADOPRINOS] (NOLOCK) WHERE [IDVRSTADOPRINOS] = @IDVRSTADOPRINOS ", False)

            If cmObracun3Delete0_0.IDbCommand.Parameters.Count = 0 Then
                cmObracun3Delete0_0.IDbCommand.Parameters.Add(New SqlParameter("@IDVRSTADOPRINOS", SqlDbType.Int))

            End If
            cmObracun3Delete0_0.SetParameter(0, rowOBRACUN3("IDVRSTADOPRINOS"))

            Dim Obracun3Delete0_0 As IDataReader = cmObracun3Delete0_0.FetchData()
            If cmObracun3Delete0_0.HasMoreRows Then
                rowOBRACUN3("NAZIVVRSTADOPRINOS") = dsDefault.Db.GetString(Obracun3Delete0_0, 0)
            End If
            Obracun3Delete0_0.Close()

            dsDefault.CloseConnection(dc)
        Else
            ' Without a contribution type, the name is set to an empty string, not to DBNull.
            rowOBRACUN3("NAZIVVRSTADOPRINOS") = ""
        End If
    End Sub

    Private Sub EndLevelObracun3()
        If Gx_mode <> StatementType.Insert Then
        End If
    End Sub

    ' Scans the first page of records which match base fixed filters

    Private Sub ScanStartObracun3()
        ' The connection and reader are kept in fields because the scan continues across calls,
        ' and they stay open until ScanEndObracun3. The INNER JOIN means that OBRACUN3 rows whose
        ' IDDOPRINOS has no DOPRINOS row are never returned.
        connOBRACUN3Select2 = dsDefault.GetReadOnlyConnection()
        cmOBRACUN3Select2 = connOBRACUN3Select2.GetCommand("SELECT T1.[IDOBRACUN], T1.[IDRADNIK], T1.[VBDIDOPRINOS], T1.[ZRNDOPRINOS], T1.[NAZIVDOPRINOS], T1.[IDVRSTADOPRINOS], T1.[NAZIVVRSTADOPRINOS], T1.[STOPA], T1.[MODOPRINOS], T1.[PODOPRINOS], T1.[MZDOPRINOS], T1.[PZDOPRINOS], T1.[PRIMATELJDOPRINOS1], T1.[PRIMATELJDOPRINOS2], T1.[SIFRAOPISAPLACANJADOPRINOS], T1.[OPISPLACANJADOPRINOS], T1.[OBRACUNATIDOPRINOS], T1.[OSNOVICADOPRINOS], T2.[MINDOPRINOS], T2.[MAXDOPRINOS], T1.[IDDOPRINOS] FROM ([OBRACUN3] T1 (NOLOCK) INNER JOIN [DOPRINOS] T2 (NOLOCK) ON T2.[IDDOPRINOS] = T1.[IDDOPRINOS]) WHERE T1.[IDOBRACUN] = @IDOBRACUN and T1.[IDRADNIK] = @IDRADNIK ORDER BY T1.[IDOBRACUN], T1.[IDRADNIK], T1.[IDDOPRINOS] ", False)


        If cmOBRACUN3Select2.IDbCommand.Parameters.Count = 0 Then
            cmOBRACUN3Select2.IDbCommand.Parameters.Add(New SqlParameter("@IDOBRACUN", SqlDbType.NVarChar, 11))
            cmOBRACUN3Select2.IDbCommand.Parameters.Add(New SqlParameter("@IDRADNIK", SqlDbType.Int))

        End If
        ' The filter values come from rowOBRACUN3, so that row must already hold IDOBRACUN and
        ' IDRADNIK before the scan starts. Because of the ORDER BY, the rows of the pair then
        ' arrive in ascending IDDOPRINOS order.
        cmOBRACUN3Select2.SetParameter(0, rowOBRACUN3("IDOBRACUN"))

        cmOBRACUN3Select2.SetParameter(1, rowOBRACUN3("IDRADNIK"))

        OBRACUN3Select2 = cmOBRACUN3Select2.FetchData()
        ' RcdFound82 is reset here, and ScanLoadObracun3 sets it to 1 only if FetchData left the
        ' reader on a row.
        RcdFound82 = 0
        ScanLoadObracun3()
    End Sub

    ' Scans next page of records which match base fixed filters

    Private Sub ScanNextObracun3()
        ' The result of Read is stored in HasMoreRows, because ScanLoadObracun3 decides from that
        ' flag, not from the reader, whether a record is current.
        cmOBRACUN3Select2.HasMoreRows = OBRACUN3Select2.Read()
        RcdFound82 = 0
        ScanLoadObracun3()
    End Sub

    ' Skips next record which matches base fixed filters

    Private Sub SkipNextObracun3()
        ' Advances exactly like ScanNextObracun3 but copies no columns, so rowOBRACUN3 keeps the
        ' previous record's values while RcdFound82 reports the position.
        cmOBRACUN3Select2.HasMoreRows = OBRACUN3Select2.Read()
        RcdFound82 = 0
        If cmOBRACUN3Select2.HasMoreRows Then
            RcdFound82 = 1
        End If
    End Sub

    ' Performs the control break for the new current row

    Private Sub ScanLoadObracun3()
        ' Gx_mode becomes Select even when the scan has run out of rows.
        Gx_mode = StatementType.Select
        If cmOBRACUN3Select2.HasMoreRows Then
            RcdFound82 = 1
            ' The ordinals follow the SELECT list. Ordinals 0 and 1 (IDOBRACUN and IDRADNIK) are
            ' skipped because the row already holds them as the filter values; 18 and 19 come from
            ' the joined DOPRINOS table (T2), not from OBRACUN3.
            rowOBRACUN3("VBDIDOPRINOS") = dsDefault.Db.GetString(OBRACUN3Select2, 2)
            rowOBRACUN3("ZRNDOPRINOS") = dsDefault.Db.GetString(OBRACUN3Select2, 3)
            rowOBRACUN3("NAZIVDOPRINOS") = dsDefault.Db.GetString(OBRACUN3Select2, 4)
            rowOBRACUN3("IDVRSTADOPRINOS") = dsDefault.Db.GetInt32(OBRACUN3Select2, 5)
            ' The scan takes NAZIVVRSTADOPRINOS from OBRACUN3's own column, whereas the delete
            ' path reads it from VRSTADOPRINOS.
            rowOBRACUN3("NAZIVVRSTADOPRINOS") = dsDefault.Db.GetString(OBRACUN3Select2, 6)
            rowOBRACUN3("STOPA") = dsDefault.Db.GetDecimal(OBRACUN3Select2, 7)
            rowOBRACUN3("MODOPRINOS") = dsDefault.Db.GetString(OBRACUN3Select2, 8)
            rowOBRACUN3("PODOPRINOS") = dsDefault.Db.GetString(OBRACUN3Select2, 9)
            rowOBRACUN3("MZDOPRINOS") = dsDefault.Db.GetString(OBRACUN3Select2, 10)
            rowOBRACUN3("PZDOPRINOS") = dsDefault.Db.GetString(OBRACUN3Select2, 11)
            rowOBRACUN3("PRIMATELJDOPRINOS1") = dsDefault.Db.GetString(OBRACUN3Select2, 12)
            rowOBRACUN3("PRIMATELJDOPRINOS2") = dsDefault.Db.GetString(OBRACUN3Select2, 13)
            rowOBRACUN3("SIFRAOPISAPLACANJADOPRINOS") = dsDefault.Db.GetString(OBRACUN3Select2, 14)
            rowOBRACUN3("OPISPLACANJADOPRINOS") = dsDefault.Db.GetString(OBRACUN3Select2, 15)
            rowOBRACUN3("OBRACUNATIDOPRINOS") = dsDefault.Db.GetDecimal(OBRACUN3Select2, 16)
            rowOBRACUN3("OSNOVICADOPRINOS") = dsDefault.Db.GetDecimal(OBRACUN3Select2, 17)
            rowOBRACUN3("MINDOPRINOS") = dsDefault.Db.GetDecimal(OBRACUN3Select2, 18)
            rowOBRACUN3("MAXDOPRINOS") = dsDefault.Db.GetDecimal(OBRACUN3Select2, 19)
            rowOBRACUN3("IDDOPRINOS") = dsDefault.Db.GetInt32(OBRACUN3Select2, 20)
            rowOBRACUN3("MINDOPRINOS") = dsDefault.Db.GetDecimal(OBRACUN3Select2, 18)
            rowOBRACUN3("MAXDOPRINOS") = dsDefault.Db.GetDecimal(OBRACUN3Select2, 19)
        End If
    End Sub

    ''' <summary>
    ''' Closes the reader before its connection. This pairs with ScanStartObracun3 and must be
    ''' called to release the connection held in connOBRACUN3Select2.
    ''' </summary>
    Private Sub ScanEndObracun3()
        OBRACUN3Select2.Close()

        dsDefault.CloseConnection(connOBRACUN3Select2)
    End Sub

    Private Sub AfterConfirmObracun3()
        ' The event carries the current Gx_mode, which is Delete when the call comes from
        ' DeleteObracun3.
        OnOBRACUN3Updating(New OBRACUN3EventArgs(rowOBRACUN3, Gx_mode))
    End Sub

    Private Sub AddRowObracun3()
        ' Attaches rowOBRACUN3 to the OBRACUN3 table of OBRACUNSet.
        OBRACUNSet.OBRACUN3.AddOBRACUN3Row(rowOBRACUN3)
    End Sub

#End Region

#Region "LoadOBRACUN2"

    Private Sub LoadRowObracun2()

        AddRowObracun2()
    End Sub

#End Region

#Region "ReadOBRACUN2"

    Private Sub ReadRowObracun2()
        ' The statement type is derived from the row's RowState, so an Added row leads to an
        ' insert and a Deleted row leads to a delete.
        Gx_mode = Mode.FromRowState(rowOBRACUN2.RowState)
        ' An Added DataRow has no Original version, and reading one throws, so for new rows the
        ' current values act as the baseline. These four values are what
        ' CheckOptimisticConcurrencyObracun2 later compares against the database.
        If rowOBRACUN2.RowState <> DataRowState.Added Then
            m__OBRSATIOriginal = rowOBRACUN2("OBRSATI", DataRowVersion.Original)
            m__OBRSATNICAOriginal = rowOBRACUN2("OBRSATNICA", DataRowVersion.Original)
            m__OBRIZNOSOriginal = rowOBRACUN2("OBRIZNOS", DataRowVersion.Original)
            m__OBRPOSTOTAKOriginal = rowOBRACUN2("OBRPOSTOTAK", DataRowVersion.Original)
        Else
            m__OBRSATIOriginal = rowOBRACUN2("OBRSATI")
            m__OBRSATNICAOriginal = rowOBRACUN2("OBRSATNICA")
            m__OBRIZNOSOriginal = rowOBRACUN2("OBRIZNOS")
            m__OBRPOSTOTAKOriginal = rowOBRACUN2("OBRPOSTOTAK")
        End If

        ' Current values of a Deleted DataRow cannot be read. For deletes, rowOBRACUN2 is
        ' therefore replaced by the row returned from DataSetUtil.CloneOriginalDataRow, so that
        ' later code can still read the key columns. _Gxremove165 records that the row was
        ' deleted.
        _Gxremove165 = rowOBRACUN2.RowState = DataRowState.Deleted
        If _Gxremove165 Then
            rowOBRACUN2 = DirectCast(DataSetUtil.CloneOriginalDataRow(rowOBRACUN2), OBRACUNDataSet.OBRACUN2Row)
        End If
    End Sub

#End Region

#Region "CheckExtendedTableCskOBRACUN2"

    ''' <summary>
    ''' Requires an ELEMENT row for IDELEMENT and copies its name, type and insurance basis onto
    ''' rowOBRACUN2. It then resolves the names from VRSTAELEMENT and OSNOVAOSIGURANJA. A missing
    ''' row in any table that is looked up throws that table's ForeignKeyNotFoundException, while a
    ''' null type or basis yields "" and False instead.
    ''' </summary>
    Private Sub CheckExtendedTableObracun2()

        Dim dataConnection As ReadOnlyConnection = dsDefault.GetReadOnlyConnection()
        Dim cmObracun2CheckExt As ReadOnlyCommand = dataConnection.GetCommand("SELECT [NAZIVELEMENT], [IDVRSTAELEMENTA], [IDOSNOVAOSIGURANJA] FROM [ELEMENT] (NOLOCK) WHERE [IDELEMENT] = @IDELEMENT ", False)


        If cmObracun2CheckExt.IDbCommand.Parameters.Count = 0 Then
            cmObracun2CheckExt.IDbCommand.Parameters.Add(New SqlParameter("@IDELEMENT", SqlDbType.Int))

        End If
        cmObracun2CheckExt.SetParameter(0, rowOBRACUN2("IDELEMENT"))

        Dim dataConnection_0 As ReadOnlyConnection
        Dim dc As ReadOnlyConnection
        Dim Obracun2CheckExt As IDataReader = cmObracun2CheckExt.FetchData()
        ' The reader and the connection are closed before throwing, so a failed lookup does not
        ' leave the connection open.
        If cmObracun2CheckExt.HasMoreRows = False Then
            Obracun2CheckExt.Close()

            dsDefault.CloseConnection(dataConnection)
            ' The message is the "inex" resource text, formatted with the table name under the
            ' invariant culture; the other two lookups use the same pattern.
            Throw New ELEMENTForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "ELEMENT"))
        End If
        rowOBRACUN2("NAZIVELEMENT") = dsDefault.Db.GetString(Obracun2CheckExt, 0)
        rowOBRACUN2("IDVRSTAELEMENTA") = dsDefault.Db.GetInt32(Obracun2CheckExt, 1)
        rowOBRACUN2("IDOSNOVAOSIGURANJA") = dsDefault.Db.GetString(Obracun2CheckExt, 2)
        Obracun2CheckExt.Close()

        dsDefault.CloseConnection(dataConnection)
        ' This tests the IDVRSTAELEMENTA value just copied from ELEMENT, so the second lookup
        ' depends on the first.
        If Not rowOBRACUN2.IsIDVRSTAELEMENTANull() Then

            dc = dsDefault.GetReadOnlyConnection()
            Dim cmObracun2CheckExt1 As ReadOnlyCommand = dc.GetCommand("SELECT [NAZIVVRSTAELEMENT] FROM [VRSTAELEMENT] (NOLOCK) WHERE [IDVRSTAELEMENTA] = @IDVRSTAELEMENTA ", False)


            If cmObracun2CheckExt1.IDbCommand.Parameters.Count = 0 Then
                cmObracun2CheckExt1.IDbCommand.Parameters.Add(New SqlParameter("@IDVRSTAELEMENTA", SqlDbType.Int))

            End If
            cmObracun2CheckExt1.SetParameter(0, rowOBRACUN2("IDVRSTAELEMENTA"))

            Dim Obracun2CheckExt1 As IDataReader = cmObracun2CheckExt1.FetchData()
            If cmObracun2CheckExt1.HasMoreRows = False Then
                Obracun2CheckExt1.Close()

                dsDefault.CloseConnection(dc)
                Throw New VRSTAELEMENTForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "VRSTAELEMENT"))
            End If
            rowOBRACUN2("NAZIVVRSTAELEMENT") = dsDefault.Db.GetString(Obracun2CheckExt1, 0)
            Obracun2CheckExt1.Close()

            dsDefault.CloseConnection(dc)
        Else
            rowOBRACUN2("NAZIVVRSTAELEMENT") = ""
        End If
        If Not rowOBRACUN2.IsIDOSNOVAOSIGURANJANull() Then

            dataConnection_0 = dsDefault.GetReadOnlyConnection()
            Dim cmObracun2CheckExt_0 As ReadOnlyCommand = dataConnection_0.GetCommand("SELECT [NAZIVOSNOVAOSIGURANJA], [RAZDOBLJESESMIJEPREKLAPATI] FROM [OSNOVAOSIGURANJA] (NOLOCK) WHERE [IDOSNOVAOSIGURANJA] = @IDOSNOVAOSIGURANJA ", False)


            If cmObracun2CheckExt_0.IDbCommand.Parameters.Count = 0 Then
                ' IDOSNOVAOSIGURANJA is a two-character NVarChar key, unlike the integer keys of
                ' the other lookups.
                cmObracun2CheckExt_0.IDbCommand.Parameters.Add(New SqlParameter("@IDOSNOVAOSIGURANJA", SqlDbType.NVarChar, 2))

            End If
            cmObracun2CheckExt_0.SetParameter(0, rowOBRACUN2("IDOSNOVAOSIGURANJA"))

            Dim Obracun2CheckExt_0 As IDataReader = cmObracun2CheckExt_0.FetchData()
            If cmObracun2CheckExt_0.HasMoreRows = False Then
                Obracun2CheckExt_0.Close()

                dsDefault.CloseConnection(dataConnection_0)
                Throw New OSNOVAOSIGURANJAForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "OSNOVAOSIGURANJA"))
            End If
            rowOBRACUN2("NAZIVOSNOVAOSIGURANJA") = dsDefault.Db.GetString(Obracun2CheckExt_0, 0)
            rowOBRACUN2("RAZDOBLJESESMIJEPREKLAPATI") = dsDefault.Db.GetBoolean(Obracun2CheckExt_0, 1)
            Obracun2CheckExt_0.Close()

            dsDefault.CloseConnection(dataConnection_0)
        Else
            rowOBRACUN2("NAZIVOSNOVAOSIGURANJA") = ""
            ' Without an insurance basis, overlapping periods are treated as not allowed (False).
            rowOBRACUN2("RAZDOBLJESESMIJEPREKLAPATI") = False
        End If
    End Sub

#End Region

#Region "CheckConcurrencyOBRACUN2"

    ''' <summary>
    ''' Inserts have no stored row to compare, so they skip the check. For updates and deletes, the
    ''' row is read with UPDLOCK by its five-part key. A lock reported by the command throws
    ''' OBRACUN2DataLockedException, and a missing row or any changed amount throws
    ''' OBRACUN2DataChangedException. For example, if ReadRowObracun2 recorded an OBRSATI of 8 and
    ''' the database now holds 7.5, Equals fails and the change is reported.
    ''' </summary>
    Private Sub CheckOptimisticConcurrencyObracun2()
        If Gx_mode = StatementType.Insert Then
            Return
        End If

        ' UPDLOCK takes an update lock on the row that is read. Inside a surrounding transaction,
        ' this keeps other writers from changing the row between this check and the write that
        ' follows.
        Dim cmObracun2OptmstkLock As ReadWriteCommand = connDefault.GetCommand("SELECT [IDOBRACUN], [IDRADNIK], [ELEMENTRAZDOBLJEOD], [ELEMENTRAZDOBLJEDO], [OBRSATI], [OBRSATNICA], [OBRIZNOS], [OBRPOSTOTAK], [IDELEMENT] FROM [OBRACUN2] (UPDLOCK) WHERE [IDOBRACUN] = @IDOBRACUN AND [IDRADNIK] = @IDRADNIK AND [IDELEMENT] = @IDELEMENT AND [ELEMENTRAZDOBLJEOD] = @ELEMENTRAZDOBLJEOD AND [ELEMENTRAZDOBLJEDO] = @ELEMENTRAZDOBLJEDO ", False)


        If cmObracun2OptmstkLock.IDbCommand.Parameters.Count = 0 Then
            cmObracun2OptmstkLock.IDbCommand.Parameters.Add(New SqlParameter("@IDOBRACUN", SqlDbType.NVarChar, 11))
            cmObracun2OptmstkLock.IDbCommand.Parameters.Add(New SqlParameter("@IDRADNIK", SqlDbType.Int))
            cmObracun2OptmstkLock.IDbCommand.Parameters.Add(New SqlParameter("@IDELEMENT", SqlDbType.Int))
            cmObracun2OptmstkLock.IDbCommand.Parameters.Add(New SqlParameter("@ELEMENTRAZDOBLJEOD", SqlDbType.DateTime))
            cmObracun2OptmstkLock.IDbCommand.Parameters.Add(New SqlParameter("@ELEMENTRAZDOBLJEDO", SqlDbType.DateTime))

        End If
        cmObracun2OptmstkLock.SetParameter(0, rowOBRACUN2("IDOBRACUN"))

        cmObracun2OptmstkLock.SetParameter(1, rowOBRACUN2("IDRADNIK"))

        cmObracun2OptmstkLock.SetParameter(2, rowOBRACUN2("IDELEMENT"))

        ' The two period dates are part of the key, so they go through SetParameterDateObject, not
        ' SetParameter.
        cmObracun2OptmstkLock.SetParameterDateObject(3, rowOBRACUN2("ELEMENTRAZDOBLJEOD"))

        cmObracun2OptmstkLock.SetParameterDateObject(4, rowOBRACUN2("ELEMENTRAZDOBLJEDO"))

        Dim Obracun2OptmstkLock As IDataReader = cmObracun2OptmstkLock.FetchData()
        If cmObracun2OptmstkLock.Locked Then
            Obracun2OptmstkLock.Close()
            Throw New OBRACUN2DataLockedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "OBRACUN2"))
        End If
        ' OrElse stops at a missing row before any column is read. Only ordinals 4 to 7 (the four
        ' amounts) are compared, because the other columns are the key and already matched the
        ' WHERE clause.
        If Not cmObracun2OptmstkLock.HasMoreRows OrElse Not m__OBRSATIOriginal.Equals(dsDefault.Db.GetDecimal(Obracun2OptmstkLock, 4)) OrElse Not m__OBRSATNICAOriginal.Equals(dsDefault.Db.GetDecimal(Obracun2OptmstkLock, 5)) OrElse Not m__OBRIZNOSOriginal.Equals(dsDefault.Db.GetDecimal(Obracun2OptmstkLock, 6)) OrElse Not m__OBRPOSTOTAKOriginal.Equals(dsDefault.Db.GetDecimal(Obracun2OptmstkLock, 7)) Then
            Obracun2OptmstkLock.Close()
            Throw New OBRACUN2DataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "OBRACUN2"))
        End If
        ' On success the reader is closed and nothing is returned: passing the check means simply
        ' that no exception was thrown.
        Obracun2OptmstkLock.Close()

    End Sub

#End Region

End Class
