' Reads the RADNIK2 rows of one IDRADNIK through a forward-only reader and copies each joined
' OBUSTAVA and VALUTE row into rowRADNIK2, and writes RADNIK1 rows after checking their lookup
' keys and concurrency. A RADNIK2 scan is driven in a fixed order: ScanStartRadnik2 opens the
' reader and loads the first row, ScanNextRadnik2 or SkipNextRadnik2 advance it, and
' ScanEndRadnik2 releases the reader and its connection. RcdFound53 is the shared flag telling
' callers whether the current position holds a row. For RADNIK1, ReadRowRadnik1 snapshots the
' original values that CheckOptimisticConcurrencyRadnik1 later compares against the database, and
' InsertRadnik1 chains the lookup, concurrency and event steps before executing the INSERT.
Imports System.Data.SqlClient
Imports System.Resources

Partial Public Class RADNIKDataAdapter
    Inherits MarshalByRefObject
    Implements IDataAdapter
    Implements IRADNIKDataAdapter


#Region "RADNIK2"

    ''' <summary>
    ''' Opens a read-only connection that stays open until ScanEndRadnik2, so every ScanStartRadnik2
    ''' must be paired with ScanEndRadnik2 or the connection and reader stay open.
    ''' </summary>
    Private Sub ScanStartRadnik2()
        connRADNIK2Select2 = dsDefault.GetReadOnlyConnection()
        ' The INNER JOIN drops RADNIK2 rows whose ZADOBUSTAVAIDOBUSTAVA has no OBUSTAVA row, while
        ' the LEFT JOIN keeps rows without a currency, leaving NAZIVVALUTA and TECAJ null; the
        ' ordinals read in ScanLoadRadnik2 follow this select list exactly, so reordering columns
        ' here breaks that mapping.
        cmRADNIK2Select2 = connRADNIK2Select2.GetCommand("SELECT T1.[IDRADNIK], T1.[DATUMUGOVORA], T2.[NAZIVOBUSTAVA] AS ZADOBUSTAVANAZIVOBUSTAVA, T2.[MZOBUSTAVA] AS ZADOBUSTAVAMZOBUSTAVA, T2.[PZOBUSTAVA] AS ZADOBUSTAVAPZOBUSTAVA, T2.[VBDIOBUSTAVA] AS ZADOBUSTAVAVBDIOBUSTAVA, T2.[ZRNOBUSTAVA] AS ZADOBUSTAVAZRNOBUSTAVA, T2.[PRIMATELJOBUSTAVA1] AS ZADOBUSTAVAPRIMATELJOBUSTAVA1, T2.[PRIMATELJOBUSTAVA2] AS ZADOBUSTAVAPRIMATELJOBUSTAVA2, T2.[PRIMATELJOBUSTAVA3] AS ZADOBUSTAVAPRIMATELJOBUSTAVA3, T2.[SIFRAOPISAPLACANJAOBUSTAVA] AS ZADOBUSTAVASIFRAOPISAPLACANJAOBUSTAVA, T2.[OPISPLACANJAOBUSTAVA] AS ZADOBUSTAVAOPISPLACANJAOBUSTAVA, T3.[NAZIVVALUTA], T3.[TECAJ], T1.[ZADPOSTOTAKOBUSTAVE], T1.[ZADIZNOSOBUSTAVE], T1.[ZADUKUPNIZNOSKREDITA], T1.[ZADBROJRATAOBUSTAVE], T1.[ZADIZNOSUVALUTI], T1.[ZADVECOTPLACENOBROJRATA], T1.[ZADVECOTPLACENOUKUPNIIZNOS], T1.[MOOBUSTAVAUNIQUE], T1.[POOBUSTAVAUNIQUE], T1.[SIFRAOPISAPLACANJAUNIQUE], T1.[OPISPLACANJAUNIQUE], T1.[MZOBUSTAVAUNIQUE], T1.[PZOBUSTAVAUNIQUE], T2.[POOBUSTAVA] AS ZADOBUSTAVAPOOBUSTAVA, T2.[MOOBUSTAVA] AS ZADOBUSTAVAMOOBUSTAVA, T1.[ZADISPLACENOKASA], T1.[ZADSALDOKASA], T1.[IDVALUTA], T1.[ZADOBUSTAVAIDOBUSTAVA] AS ZADOBUSTAVAIDOBUSTAVA, T2.[VRSTAOBUSTAVE] FROM (([RADNIK2] T1 (NOLOCK) INNER JOIN [OBUSTAVA] T2 (NOLOCK) ON T2.[IDOBUSTAVA] = T1.[ZADOBUSTAVAIDOBUSTAVA]) LEFT JOIN [VALUTE] T3 (NOLOCK) ON T3.[IDVALUTA] = T1.[IDVALUTA]) WHERE T1.[IDRADNIK] = @IDRADNIK ORDER BY T1.[IDRADNIK], T1.[ZADOBUSTAVAIDOBUSTAVA], T1.[DATUMUGOVORA] ", False)
        ' The parameter is added only when the command has none, so a command that already carries
        ' @IDRADNIK is not given a second one.
        If cmRADNIK2Select2.IDbCommand.Parameters.Count = 0 Then
            cmRADNIK2Select2.IDbCommand.Parameters.Add(New SqlParameter("@IDRADNIK", SqlDbType.Int))
        End If
        ' The filter key is taken from the current rowRADNIK2, so that row must already hold
        ' IDRADNIK before the scan starts.
        cmRADNIK2Select2.SetParameter(0, rowRADNIK2("IDRADNIK"))
        RADNIK2Select2 = cmRADNIK2Select2.FetchData()
        ' Cleared first so that RcdFound53 becomes 1 only if ScanLoadRadnik2 finds a row; an
        ' employee with no RADNIK2 rows leaves it at 0.
        RcdFound53 = CShort(0)
        ScanLoadRadnik2()
    End Sub

    Private Sub ScanNextRadnik2()
        ' Past the last row Read returns False, so ScanLoadRadnik2 copies nothing and RcdFound53
        ' stays 0, which is the signal that the scan is exhausted.
        cmRADNIK2Select2.HasMoreRows = RADNIK2Select2.Read()
        RcdFound53 = CShort(0)
        ScanLoadRadnik2()
    End Sub

    ''' <summary>
    ''' Advances like ScanNextRadnik2 but copies no columns, so rowRADNIK2 keeps the previous row's
    ''' values and only RcdFound53 reports whether a row exists.
    ''' </summary>
    Private Sub SkipNextRadnik2()
        cmRADNIK2Select2.HasMoreRows = RADNIK2Select2.Read()
        RcdFound53 = CShort(0)
        If (cmRADNIK2Select2.HasMoreRows = True) Then
            RcdFound53 = CShort(1)
        End If
    End Sub

    ''' <summary>
    ''' Mode is set to Select even when no row is available, so a later event raised through
    ''' AfterConfirmRadnik2 reports Select until something else changes Gx_mode.
    ''' </summary>
    Private Sub ScanLoadRadnik2()
        Gx_mode = StatementType.Select
        If (cmRADNIK2Select2.HasMoreRows = True) Then
            RcdFound53 = CShort(1)
            ' Ordinal 0 is IDRADNIK and is not copied, since it already matches the filter;
            ' reading starts at ordinal 1, DATUMUGOVORA, and runs to ordinal 33, VRSTAOBUSTAVE.
            rowRADNIK2("DATUMUGOVORA") = dsDefault.Db.GetDateTime(RADNIK2Select2, 1)
            rowRADNIK2("ZADOBUSTAVANAZIVOBUSTAVA") = dsDefault.Db.GetString(RADNIK2Select2, 2)
            rowRADNIK2("ZADOBUSTAVAMZOBUSTAVA") = dsDefault.Db.GetString(RADNIK2Select2, 3)
            rowRADNIK2("ZADOBUSTAVAPZOBUSTAVA") = dsDefault.Db.GetString(RADNIK2Select2, 4)
            rowRADNIK2("ZADOBUSTAVAVBDIOBUSTAVA") = dsDefault.Db.GetString(RADNIK2Select2, 5)
            rowRADNIK2("ZADOBUSTAVAZRNOBUSTAVA") = dsDefault.Db.GetString(RADNIK2Select2, 6)
            rowRADNIK2("ZADOBUSTAVAPRIMATELJOBUSTAVA1") = dsDefault.Db.GetString(RADNIK2Select2, 7)
            rowRADNIK2("ZADOBUSTAVAPRIMATELJOBUSTAVA2") = dsDefault.Db.GetString(RADNIK2Select2, 8)
            rowRADNIK2("ZADOBUSTAVAPRIMATELJOBUSTAVA3") = dsDefault.Db.GetString(RADNIK2Select2, 9)
            rowRADNIK2("ZADOBUSTAVASIFRAOPISAPLACANJAOBUSTAVA") = dsDefault.Db.GetString(RADNIK2Select2, 10)
            rowRADNIK2("ZADOBUSTAVAOPISPLACANJAOBUSTAVA") = dsDefault.Db.GetString(RADNIK2Select2, 11)
            rowRADNIK2("NAZIVVALUTA") = dsDefault.Db.GetString(RADNIK2Select2, 12)
            ' TECAJ comes from the LEFT JOIN, so it can be null when the row has no matching
            ' VALUTE entry.
            rowRADNIK2("TECAJ") = dsDefault.Db.GetDecimal(RADNIK2Select2, 13)
            rowRADNIK2("ZADPOSTOTAKOBUSTAVE") = dsDefault.Db.GetDecimal(RADNIK2Select2, 14)
            rowRADNIK2("ZADIZNOSOBUSTAVE") = dsDefault.Db.GetDecimal(RADNIK2Select2, 15)
            rowRADNIK2("ZADUKUPNIZNOSKREDITA") = dsDefault.Db.GetDecimal(RADNIK2Select2, 16)
            rowRADNIK2("ZADBROJRATAOBUSTAVE") = dsDefault.Db.GetDecimal(RADNIK2Select2, 17)
            rowRADNIK2("ZADIZNOSUVALUTI") = dsDefault.Db.GetDecimal(RADNIK2Select2, 18)
            rowRADNIK2("ZADVECOTPLACENOBROJRATA") = dsDefault.Db.GetDecimal(RADNIK2Select2, 19)
            rowRADNIK2("ZADVECOTPLACENOUKUPNIIZNOS") = dsDefault.Db.GetDecimal(RADNIK2Select2, 20)
            rowRADNIK2("MOOBUSTAVAUNIQUE") = dsDefault.Db.GetString(RADNIK2Select2, 21)
            rowRADNIK2("POOBUSTAVAUNIQUE") = dsDefault.Db.GetString(RADNIK2Select2, 22)
            rowRADNIK2("SIFRAOPISAPLACANJAUNIQUE") = dsDefault.Db.GetString(RADNIK2Select2, 23)
            rowRADNIK2("OPISPLACANJAUNIQUE") = dsDefault.Db.GetString(RADNIK2Select2, 24)
            rowRADNIK2("MZOBUSTAVAUNIQUE") = dsDefault.Db.GetString(RADNIK2Select2, 25)
            rowRADNIK2("PZOBUSTAVAUNIQUE") = dsDefault.Db.GetString(RADNIK2Select2, 26)
            rowRADNIK2("ZADOBUSTAVAPOOBUSTAVA") = dsDefault.Db.GetString(RADNIK2Select2, 27)
            rowRADNIK2("ZADOBUSTAVAMOOBUSTAVA") = dsDefault.Db.GetString(RADNIK2Select2, 28)
            rowRADNIK2("ZADISPLACENOKASA") = dsDefault.Db.GetDecimal(RADNIK2Select2, 29)
            rowRADNIK2("ZADSALDOKASA") = dsDefault.Db.GetDecimal(RADNIK2Select2, 30)
            ' IDVALUTA is read from RADNIK2 itself, not from VALUTE, so it holds the stored value
            ' even when the currency lookup found nothing.
            rowRADNIK2("IDVALUTA") = dsDefault.Db.GetInt32(RADNIK2Select2, 31)
            rowRADNIK2("ZADOBUSTAVAIDOBUSTAVA") = dsDefault.Db.GetInt32(RADNIK2Select2, 32)
            rowRADNIK2("VRSTAOBUSTAVE") = dsDefault.Db.GetInt16(RADNIK2Select2, 33)
            rowRADNIK2("ZADOBUSTAVANAZIVOBUSTAVA") = dsDefault.Db.GetString(RADNIK2Select2, 2)
            rowRADNIK2("ZADOBUSTAVAMZOBUSTAVA") = dsDefault.Db.GetString(RADNIK2Select2, 3)
            rowRADNIK2("ZADOBUSTAVAPZOBUSTAVA") = dsDefault.Db.GetString(RADNIK2Select2, 4)
            rowRADNIK2("ZADOBUSTAVAVBDIOBUSTAVA") = dsDefault.Db.GetString(RADNIK2Select2, 5)
            rowRADNIK2("ZADOBUSTAVAZRNOBUSTAVA") = dsDefault.Db.GetString(RADNIK2Select2, 6)
            rowRADNIK2("ZADOBUSTAVAPRIMATELJOBUSTAVA1") = dsDefault.Db.GetString(RADNIK2Select2, 7)
            rowRADNIK2("ZADOBUSTAVAPRIMATELJOBUSTAVA2") = dsDefault.Db.GetString(RADNIK2Select2, 8)
            rowRADNIK2("ZADOBUSTAVAPRIMATELJOBUSTAVA3") = dsDefault.Db.GetString(RADNIK2Select2, 9)
            rowRADNIK2("ZADOBUSTAVASIFRAOPISAPLACANJAOBUSTAVA") = dsDefault.Db.GetString(RADNIK2Select2, 10)
            rowRADNIK2("ZADOBUSTAVAOPISPLACANJAOBUSTAVA") = dsDefault.Db.GetString(RADNIK2Select2, 11)
            rowRADNIK2("ZADOBUSTAVAPOOBUSTAVA") = dsDefault.Db.GetString(RADNIK2Select2, 27)
            rowRADNIK2("ZADOBUSTAVAMOOBUSTAVA") = dsDefault.Db.GetString(RADNIK2Select2, 28)
            rowRADNIK2("VRSTAOBUSTAVE") = dsDefault.Db.GetInt16(RADNIK2Select2, 33)
            rowRADNIK2("NAZIVVALUTA") = dsDefault.Db.GetString(RADNIK2Select2, 12)
            rowRADNIK2("TECAJ") = dsDefault.Db.GetDecimal(RADNIK2Select2, 13)
        End If
    End Sub

    Private Sub ScanEndRadnik2()
        ' The reader is closed before its connection is handed back.
        RADNIK2Select2.Close()
        dsDefault.CloseConnection(connRADNIK2Select2)
    End Sub

    Private Sub AfterConfirmRadnik2()
        ' Raises the updating event with the current row and Gx_mode, letting handlers see or
        ' change rowRADNIK2 before it is used further.
        OnRADNIK2Updating(New RADNIK2EventArgs(rowRADNIK2, Gx_mode))
    End Sub

    Private Sub AddRowRadnik2()
        ' Appends the loaded row to the RADNIK2 table of RADNIKSet.
        RADNIKSet.RADNIK2.AddRADNIK2Row(rowRADNIK2)
    End Sub

#End Region

#Region "RADNIK1"
    Private Sub LoadRowRadnik1()
        AddRowRadnik1()
    End Sub

    Private Sub ReadRowRadnik1()
        ' The statement mode follows the row's state, so an Added row leads to an insert path and
        ' a Deleted row to a delete path.
        Gx_mode = Vallevan.Utils.Mode.FromRowState(rowRADNIK1.RowState)
        ' Added rows have no original version, so their current values serve as the snapshot; for
        ' other rows the Original version is what CheckOptimisticConcurrencyRadnik1 compares with
        ' the database.
        If Not (rowRADNIK1.RowState = DataRowState.Added) Then
            m__ZADSATIOriginal = rowRADNIK1("ZADSATI", DataRowVersion.Original)
            m__ZADSATNICAOriginal = rowRADNIK1("ZADSATNICA", DataRowVersion.Original)
            m__ZADPOSTOTAKOriginal = rowRADNIK1("ZADPOSTOTAK", DataRowVersion.Original)
            m__ZADIZNOSOriginal = rowRADNIK1("ZADIZNOS", DataRowVersion.Original)
        Else
            m__ZADSATIOriginal = rowRADNIK1("ZADSATI")
            m__ZADSATNICAOriginal = rowRADNIK1("ZADSATNICA")
            m__ZADPOSTOTAKOriginal = rowRADNIK1("ZADPOSTOTAK")
            m__ZADIZNOSOriginal = rowRADNIK1("ZADIZNOS")
        End If
        ' Current values of a deleted DataRow cannot be read, so the row is swapped for a clone of
        ' its original values to let later steps read its columns.
        _Gxremove133 = (rowRADNIK1.RowState = DataRowState.Deleted)
        If (_Gxremove133 = True) Then
            rowRADNIK1 = CType(Vallevan.Utils.DataSetUtil.CloneOriginalDataRow(rowRADNIK1), RADNIKDataSet.RADNIK1Row)
        End If
    End Sub

    ''' <summary>
    ''' Validates ELEMENTZADUZENJEIDELEMENT against ELEMENT and copies the element's name, kind and
    ''' insurance basis into the row, then resolves the insurance basis name from OSNOVAOSIGURANJA
    ''' when that basis is set.
    ''' </summary>
    Private Sub CheckExtendedTableRadnik1()
        Dim connElement2 As Vallevan.Data.ReadOnlyConnection
        Dim cmElement2 As Vallevan.Data.ReadOnlyCommand
        Dim Element2 As IDataReader
        connElement2 = dsDefault.GetReadOnlyConnection()
        cmElement2 = connElement2.GetCommand("SELECT [NAZIVELEMENT] AS ELEMENTZADUZENJENAZIVELEMENT, [IDVRSTAELEMENTA] AS ELEMENTZADUZENJEIDVRSTAELEMENTA, [IDOSNOVAOSIGURANJA] AS ELEMENTZADUZENJEIDOSNOVAOSIGURANJA FROM [ELEMENT] (NOLOCK) WHERE [IDELEMENT] = @ELEMENTZADUZENJEIDELEMENT ", False)
        If cmElement2.IDbCommand.Parameters.Count = 0 Then
            cmElement2.IDbCommand.Parameters.Add(New SqlParameter("@ELEMENTZADUZENJEIDELEMENT", SqlDbType.Int))
        End If
        cmElement2.SetParameter(0, rowRADNIK1("ELEMENTZADUZENJEIDELEMENT"))
        Element2 = cmElement2.FetchData()
        ' With no matching ELEMENT row, the reader and connection are released before throwing so
        ' the failed lookup does not keep a connection open.
        If (cmElement2.HasMoreRows = False) Then
            'No matching record in ELEMENT
            Element2.Close()
            dsDefault.CloseConnection(connElement2)
            ' The message comes from the "inex" resource with the table name inserted as its first
            ' argument.
            Throw New ELEMENTForeignKeyNotFoundException(String.Format(Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "ELEMENT"))
        End If
        Me.rowRADNIK1("ELEMENTZADUZENJENAZIVELEMENT") = dsDefault.Db.GetString(Element2, 0)
        Me.rowRADNIK1("ELEMENTZADUZENJEIDVRSTAELEMENTA") = dsDefault.Db.GetInt32(Element2, 1)
        Me.rowRADNIK1("ELEMENTZADUZENJEIDOSNOVAOSIGURANJA") = dsDefault.Db.GetString(Element2, 2)
        Element2.Close()
        dsDefault.CloseConnection(connElement2)
        ' The second lookup runs only when the element has an insurance basis; otherwise the name
        ' column is set to DBNull so no stale name from an earlier element remains.
        If Not Me.rowRADNIK1.IsELEMENTZADUZENJEIDOSNOVAOSIGURANJANull() Then
            Dim connOsnovaOsiguranja1 As Vallevan.Data.ReadOnlyConnection
            Dim cmOsnovaOsiguranja1 As Vallevan.Data.ReadOnlyCommand
            Dim OsnovaOsiguranja1 As IDataReader
            connOsnovaOsiguranja1 = dsDefault.GetReadOnlyConnection()
            cmOsnovaOsiguranja1 = connOsnovaOsiguranja1.GetCommand("SELECT [NAZIVOSNOVAOSIGURANJA] AS ELEMENTZADUZENJENAZIVOSNOVAOSIGURANJA FROM [OSNOVAOSIGURANJA] (NOLOCK) WHERE [IDOSNOVAOSIGURANJA] = @ELEMENTZADUZENJEIDOSNOVAOSIGURANJA ", False)
            If cmOsnovaOsiguranja1.IDbCommand.Parameters.Count = 0 Then
                ' The key is sent as NVarChar of length 2, matching the string read into
                ' ELEMENTZADUZENJEIDOSNOVAOSIGURANJA.
                cmOsnovaOsiguranja1.IDbCommand.Parameters.Add(New SqlParameter("@ELEMENTZADUZENJEIDOSNOVAOSIGURANJA", SqlDbType.NVarChar, 2))
            End If
            cmOsnovaOsiguranja1.SetParameter(0, rowRADNIK1("ELEMENTZADUZENJEIDOSNOVAOSIGURANJA"))
            OsnovaOsiguranja1 = cmOsnovaOsiguranja1.FetchData()
            If (cmOsnovaOsiguranja1.HasMoreRows = False) Then
                'No matching record in OSNOVAOSIGURANJA
                OsnovaOsiguranja1.Close()
                dsDefault.CloseConnection(connOsnovaOsiguranja1)
                Throw New OSNOVAOSIGURANJAForeignKeyNotFoundException(String.Format(Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("inex"), "OSNOVAOSIGURANJA"))
            End If
            Me.rowRADNIK1("ELEMENTZADUZENJENAZIVOSNOVAOSIGURANJA") = dsDefault.Db.GetString(OsnovaOsiguranja1, 0)
            OsnovaOsiguranja1.Close()
            dsDefault.CloseConnection(connOsnovaOsiguranja1)
        Else
            Me.rowRADNIK1("ELEMENTZADUZENJENAZIVOSNOVAOSIGURANJA") = Convert.DBNull
        End If
    End Sub

    Private Sub CheckOptimisticConcurrencyRadnik1()
        ' Inserts have no earlier database state to compare, so the whole check applies only to
        ' update and delete modes.
        If Gx_mode <> StatementType.Insert Then
            Dim cmOC As Vallevan.Data.ReadWriteCommand
            ' Runs on the read-write connection with UPDLOCK, so in SQL Server the row stays
            ' locked against other writers for the current transaction while the write proceeds.
            cmOC = connDefault.GetCommand("SELECT [IDRADNIK], [ZADSATI], [ZADSATNICA], [ZADPOSTOTAK], [ZADIZNOS], [ELEMENTZADUZENJEIDELEMENT] AS ELEMENTZADUZENJEIDELEMENT FROM [RADNIK1] (UPDLOCK) WHERE [IDRADNIK] = @IDRADNIK AND [ELEMENTZADUZENJEIDELEMENT] = @ELEMENTZADUZENJEIDELEMENT ", False)
            If cmOC.IDbCommand.Parameters.Count = 0 Then
                cmOC.IDbCommand.Parameters.Add(New SqlParameter("@IDRADNIK", SqlDbType.Int))
                cmOC.IDbCommand.Parameters.Add(New SqlParameter("@ELEMENTZADUZENJEIDELEMENT", SqlDbType.Int))
            End If
            cmOC.SetParameter(0, rowRADNIK1("IDRADNIK"))
            cmOC.SetParameter(1, rowRADNIK1("ELEMENTZADUZENJEIDELEMENT"))
            Dim RADNIK1OC As IDataReader
            RADNIK1OC = cmOC.FetchData()
            ' A lock held by another session is reported as RADNIK1DataLockedException rather than
            ' as a data change.
            If cmOC.Locked Then
                RADNIK1OC.Close()
                Throw New RADNIK1DataLockedException(String.Format(Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("lock"), "RADNIK1"))
            End If
            ' OrElse stops at the first true test, so the decimals are read only when a row was
            ' found; a missing row or any changed value throws, e.g. a snapshot ZADSATI of 8
            ' against a stored 7.5 fails the first Equals.
            If (Not cmOC.HasMoreRows) OrElse _
               (Not m__ZADSATIOriginal.Equals(dsDefault.Db.GetDecimal(RADNIK1OC, 1))) OrElse _
               (Not m__ZADSATNICAOriginal.Equals(dsDefault.Db.GetDecimal(RADNIK1OC, 2))) OrElse _
               (Not m__ZADPOSTOTAKOriginal.Equals(dsDefault.Db.GetDecimal(RADNIK1OC, 3))) OrElse _
               (Not m__ZADIZNOSOriginal.Equals(dsDefault.Db.GetDecimal(RADNIK1OC, 4))) Then
                RADNIK1OC.Close()
                Throw New RADNIK1DataChangedException(String.Format(Globalization.CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), "RADNIK1"))
            End If
            RADNIK1OC.Close()
        End If
    End Sub

    Private Sub InsertRadnik1()
        ' The lookup runs first so the row gains its element and insurance names and an unknown
        ' element aborts before any write; the concurrency check does nothing when Gx_mode is
        ' Insert.
        CheckExtendedTableRadnik1()
        CheckOptimisticConcurrencyRadnik1()
        ' The updating event fires before the INSERT, so values changed by handlers are the ones
        ' written.
        AfterConfirmRadnik1()
        Dim cmAdd As Vallevan.Data.ReadWriteCommand
        cmAdd = connDefault.GetCommand("INSERT INTO [RADNIK1] ([IDRADNIK], [ZADSATI], [ZADSATNICA], [ZADPOSTOTAK], [ZADIZNOS], [ELEMENTZADUZENJEIDELEMENT]) VALUES (@IDRADNIK, @ZADSATI, @ZADSATNICA, @ZADPOSTOTAK, @ZADIZNOS, @ELEMENTZADUZENJEIDELEMENT)", False)
        If cmAdd.IDbCommand.Parameters.Count = 0 Then
            cmAdd.IDbCommand.Parameters.Add(New SqlParameter("@IDRADNIK", SqlDbType.Int))
            cmAdd.IDbCommand.Parameters.Add(New SqlParameter("@ZADSATI", SqlDbType.Decimal))
            cmAdd.IDbCommand.Parameters.Add(New SqlParameter("@ZADSATNICA", SqlDbType.Decimal))
            cmAdd.IDbCommand.Parameters.Add(New SqlParameter("@ZADPOSTOTAK", SqlDbType.Decimal))
            cmAdd.IDbCommand.Parameters.Add(New SqlParameter("@ZADIZNOS", SqlDbType.Decimal))
            cmAdd.IDbCommand.Parameters.Add(New SqlParameter("@ELEMENTZADUZENJEIDELEMENT", SqlDbType.Int))
        End If
        cmAdd.SetParameter(0, rowRADNIK1("IDRADNIK"))
        cmAdd.SetParameter(1, rowRADNIK1("ZADSATI"))
        cmAdd.SetParameter(2, rowRADNIK1("ZADSATNICA"))
        cmAdd.SetParameter(3, rowRADNIK1("ZADPOSTOTAK"))
        cmAdd.SetParameter(4, rowRADNIK1("ZADIZNOS"))
        cmAdd.SetParameter(5, rowRADNIK1("ELEMENTZADUZENJEIDELEMENT"))
        cmAdd.ExecuteStmt()
        ' A key clash is reported through DupKey on the command, turned into
        ' RADNIK1DuplicateKeyException with the "noupdate" message.
        If cmAdd.DupKey Then
            Throw New RADNIK1DuplicateKeyException(resourceManager.GetString("noupdate"))
        End If
        ' The updated event fires only after a successful insert, followed by EndLevelRadnik1.
        OnRADNIK1Updated(New RADNIK1EventArgs(rowRADNIK1, StatementType.Insert))
        EndLevelRadnik1()
    End Sub


#End Region

End Class
