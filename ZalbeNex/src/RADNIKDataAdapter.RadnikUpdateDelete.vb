' Writes one in-memory RADNIK row (rowRADNIK) back to the database, either as an UPDATE of every
' column or as a DELETE, both keyed by IDRADNIK. Both paths use the same connDefault, rowRADNIK
' and Gx_mode as the rest of the partial class. Each follows a fixed order: a concurrency check,
' confirmation hooks, the SQL statement, the RADNIKUpdated event, and finally EndLevelRadnik. The
' update also runs radnikupdateredundancy over dsDefault after its statement. The delete first
' processes four nested levels, then checks the command's foreign-key flag and reports the failure
' through CheckDeleteErrorsRadnik.
Imports ZalbeNex.Defaults
Imports ZalbeNex.CalculationsHours
Imports Vallevan.Logic
Imports System.Data
Imports System.Data.SqlClient
Imports Vallevan.Data


Partial Public Class RADNIKDataAdapter
    Inherits MarshalByRefObject
    Implements System.Data.IDataAdapter, IRADNIKDataAdapter

#Region "radnik"

    ''' <summary>
    ''' Persists every column of rowRADNIK in one statement. The checks run before any SQL, so a
    ''' failure there stops the method before the database is touched.
    ''' </summary>
    Private Sub UpdateRadnik()
        Dim cmdLocal As Vallevan.Data.ReadWriteCommand
        CheckExtendedTableRadnik()
        ' Runs after the extended-table check and before AfterConfirmRadnik, so a stale row is
        ' rejected before the confirmation step and the write.
        CheckOptimisticConcurrencyRadnik()
        AfterConfirmRadnik()

        ' The column order in this text, then in the Parameters.Add calls, then in the
        ' SetParameter indices must stay identical. When a column is added or removed, all three
        ' places must change together.
        cmdLocal = connDefault.GetCommand("UPDATE [RADNIK] SET [AKTIVAN]=@AKTIVAN, [PREZIME]=@PREZIME, " &
            "[IME]=@IME, [JMBG]=@JMBG, [OIB]=@OIB, [DATUMRODJENJA]=@DATUMRODJENJA, [SPOL]=@SPOL, " &
            "[ulica]=@ulica, [mjesto]=@mjesto, [kucnibroj]=@kucnibroj, [TEKUCI]=@TEKUCI, " &
            "[TEKUCI2]=@TEKUCI2, [ZBIRNINETO]=@ZBIRNINETO, [SIFRAOPISAPLACANJANETO]=@SIFRAOPISAPLACANJANETO, " &
            "[OPISPLACANJANETO]=@OPISPLACANJANETO, [TJEDNIFONDSATI]=@TJEDNIFONDSATI, " &
            "[KOEFICIJENT]=@KOEFICIJENT, [POSTOTAKOSLOBODJENJAODPOREZA]=@POSTOTAKOSLOBODJENJAODPOREZA, " &
            "[IPIDENTIFIKATOR]=@IPIDENTIFIKATOR, [UZIMAUOBZIROSNOVICEDOPRINOSA]=@UZIMAUOBZIROSNOVICEDOPRINOSA, " &
            "[TJEDNIFONDSATISTAZ]=@TJEDNIFONDSATISTAZ, [DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI]=@DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, " &
            "[GODINESTAZA]=@GODINESTAZA, [MJESECISTAZA]=@MJESECISTAZA, " &
            "[DANISTAZA]=@DANISTAZA, [DATUMPRESTANKARADNOGODNOSA]=@DATUMPRESTANKARADNOGODNOSA, " &
            "[BROJMIROVINSKOG]=@BROJMIROVINSKOG, [BROJZDRAVSTVENOG]=@BROJZDRAVSTVENOG, " &
            "[MBO]=@MBO, [BANKADDIDBANKE]=@BANKADDIDBANKE, " &
            "[ZIRO]=@ZIRO, [IDBANKE]=@IDBANKE, " &
            "[IDBANKE2]=@IDBANKE2, [IDBENEFICIRANI]=@IDBENEFICIRANI, [IDTITULA]=@IDTITULA, " &
            "[IDRADNOMJESTO]=@IDRADNOMJESTO, [IDSTRUCNASPREMA]=@IDSTRUCNASPREMA, " &
            "[POTREBNASTRUCNASPREMAIDSTRUCNASPREMA]=@POTREBNASTRUCNASPREMAIDSTRUCNASPREMA, [IDSTRUKA]=@IDSTRUKA, " &
            "[IDBRACNOSTANJE]=@IDBRACNOSTANJE, [IDORGDIO]=@IDORGDIO, " &
            "[OPCINARADAIDOPCINE]=@OPCINARADAIDOPCINE, [OPCINASTANOVANJAIDOPCINE]=@OPCINASTANOVANJAIDOPCINE, " &
            "[RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA]=@RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA " &
            " WHERE [IDRADNIK] = @IDRADNIK",
            False)
        ' Parameters are added only when the command has none. This way a command that already
        ' carries its 45 parameters is not given duplicates, and the values below are simply
        ' overwritten by index.
        If cmdLocal.IDbCommand.Parameters.Count = 0 Then
            cmdLocal.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@AKTIVAN", SqlDbType.Bit))
            cmdLocal.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@PREZIME", SqlDbType.NVarChar, 50))
            cmdLocal.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IME", SqlDbType.NVarChar, 50))
            cmdLocal.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@JMBG", SqlDbType.NVarChar, 13))
            cmdLocal.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OIB", SqlDbType.NVarChar, 11))
            cmdLocal.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@DATUMRODJENJA", SqlDbType.DateTime))
            cmdLocal.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@SPOL", SqlDbType.NVarChar, 1))
            cmdLocal.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@ulica", SqlDbType.NVarChar, 50))
            cmdLocal.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@mjesto", SqlDbType.NVarChar, 50))
            cmdLocal.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@kucnibroj", SqlDbType.NVarChar, 10))
            cmdLocal.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@TEKUCI", SqlDbType.NVarChar, 10))
            cmdLocal.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@TEKUCI2", SqlDbType.NVarChar, 10))
            cmdLocal.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@ZBIRNINETO", SqlDbType.Bit))
            cmdLocal.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@SIFRAOPISAPLACANJANETO", SqlDbType.NVarChar, 2))
            cmdLocal.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OPISPLACANJANETO", SqlDbType.NVarChar, 36))
            ' The Decimal parameters are declared without precision or scale, so the values
            ' assigned below decide how the numbers are sent.
            cmdLocal.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@TJEDNIFONDSATI", SqlDbType.Decimal))
            cmdLocal.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KOEFICIJENT", SqlDbType.Decimal))
            cmdLocal.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@POSTOTAKOSLOBODJENJAODPOREZA", SqlDbType.Decimal))
            cmdLocal.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IPIDENTIFIKATOR", SqlDbType.NVarChar, 2))
            cmdLocal.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@UZIMAUOBZIROSNOVICEDOPRINOSA", SqlDbType.Bit))
            cmdLocal.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@TJEDNIFONDSATISTAZ", SqlDbType.Decimal))
            cmdLocal.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI", SqlDbType.DateTime))
            cmdLocal.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@GODINESTAZA", SqlDbType.SmallInt))
            cmdLocal.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@MJESECISTAZA", SqlDbType.SmallInt))
            cmdLocal.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@DANISTAZA", SqlDbType.SmallInt))
            cmdLocal.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@DATUMPRESTANKARADNOGODNOSA", SqlDbType.DateTime))
            cmdLocal.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@BROJMIROVINSKOG", SqlDbType.NVarChar, 50))
            cmdLocal.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@BROJZDRAVSTVENOG", SqlDbType.NVarChar, 50))
            cmdLocal.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@MBO", SqlDbType.NVarChar, 50))
            cmdLocal.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@BANKADDIDBANKE", SqlDbType.Int))
            cmdLocal.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@ZIRO", SqlDbType.NVarChar, 10))
            cmdLocal.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDBANKE", SqlDbType.Int))
            cmdLocal.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDBANKE2", SqlDbType.Int))
            cmdLocal.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDBENEFICIRANI", SqlDbType.NVarChar, 1))
            cmdLocal.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDTITULA", SqlDbType.Int))
            cmdLocal.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDRADNOMJESTO", SqlDbType.Int))
            cmdLocal.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDSTRUCNASPREMA", SqlDbType.Int))
            cmdLocal.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@POTREBNASTRUCNASPREMAIDSTRUCNASPREMA", SqlDbType.Int))
            cmdLocal.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDSTRUKA", SqlDbType.Int))
            cmdLocal.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDBRACNOSTANJE", SqlDbType.Int))
            cmdLocal.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDORGDIO", SqlDbType.Int))
            cmdLocal.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OPCINARADAIDOPCINE", SqlDbType.NVarChar, 4))
            cmdLocal.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OPCINASTANOVANJAIDOPCINE", SqlDbType.NVarChar, 4))
            cmdLocal.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA", SqlDbType.Int))
            ' The key is the last parameter (index 44) because it belongs to the WHERE clause that
            ' follows all 44 SET assignments.
            cmdLocal.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDRADNIK", SqlDbType.Int))
        End If

        ' Values are bound by position, not by name. Index 0 is @AKTIVAN and index 5 is
        ' @DATUMRODJENJA, so shifting one Add call silently puts every later value into the wrong
        ' column.
        cmdLocal.SetParameter(0, rowRADNIK("AKTIVAN"))
        cmdLocal.SetParameter(1, rowRADNIK("PREZIME"))
        cmdLocal.SetParameter(2, rowRADNIK("IME"))
        cmdLocal.SetParameter(3, rowRADNIK("JMBG"))
        cmdLocal.SetParameter(4, rowRADNIK("OIB"))
        ' The three date columns (indices 5, 21 and 25) go through SetParameterDateObject instead
        ' of SetParameter. The same must be done for any new date column.
        cmdLocal.SetParameterDateObject(5, rowRADNIK("DATUMRODJENJA"))
        cmdLocal.SetParameter(6, rowRADNIK("SPOL"))
        cmdLocal.SetParameter(7, rowRADNIK("ulica"))
        cmdLocal.SetParameter(8, rowRADNIK("mjesto"))
        cmdLocal.SetParameter(9, rowRADNIK("kucnibroj"))
        cmdLocal.SetParameter(10, rowRADNIK("TEKUCI"))
        cmdLocal.SetParameter(11, rowRADNIK("TEKUCI2"))
        cmdLocal.SetParameter(12, rowRADNIK("ZBIRNINETO"))
        cmdLocal.SetParameter(13, rowRADNIK("SIFRAOPISAPLACANJANETO"))
        cmdLocal.SetParameter(14, rowRADNIK("OPISPLACANJANETO"))
        cmdLocal.SetParameter(15, rowRADNIK("TJEDNIFONDSATI"))
        cmdLocal.SetParameter(16, rowRADNIK("KOEFICIJENT"))
        cmdLocal.SetParameter(17, rowRADNIK("POSTOTAKOSLOBODJENJAODPOREZA"))
        cmdLocal.SetParameter(18, rowRADNIK("IPIDENTIFIKATOR"))
        cmdLocal.SetParameter(19, rowRADNIK("UZIMAUOBZIROSNOVICEDOPRINOSA"))
        cmdLocal.SetParameter(20, rowRADNIK("TJEDNIFONDSATISTAZ"))
        cmdLocal.SetParameterDateObject(21, rowRADNIK("DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI"))
        cmdLocal.SetParameter(22, rowRADNIK("GODINESTAZA"))
        cmdLocal.SetParameter(23, rowRADNIK("MJESECISTAZA"))
        cmdLocal.SetParameter(24, rowRADNIK("DANISTAZA"))
        cmdLocal.SetParameterDateObject(25, rowRADNIK("DATUMPRESTANKARADNOGODNOSA"))
        cmdLocal.SetParameter(26, rowRADNIK("BROJMIROVINSKOG"))
        cmdLocal.SetParameter(27, rowRADNIK("BROJZDRAVSTVENOG"))
        cmdLocal.SetParameter(28, rowRADNIK("MBO"))
        cmdLocal.SetParameter(29, rowRADNIK("BANKADDIDBANKE"))
        cmdLocal.SetParameter(30, rowRADNIK("ZIRO"))
        cmdLocal.SetParameter(31, rowRADNIK("IDBANKE"))
        cmdLocal.SetParameter(32, rowRADNIK("IDBANKE2"))
        cmdLocal.SetParameter(33, rowRADNIK("IDBENEFICIRANI"))
        cmdLocal.SetParameter(34, rowRADNIK("IDTITULA"))
        cmdLocal.SetParameter(35, rowRADNIK("IDRADNOMJESTO"))
        cmdLocal.SetParameter(36, rowRADNIK("IDSTRUCNASPREMA"))
        cmdLocal.SetParameter(37, rowRADNIK("POTREBNASTRUCNASPREMAIDSTRUCNASPREMA"))
        cmdLocal.SetParameter(38, rowRADNIK("IDSTRUKA"))
        cmdLocal.SetParameter(39, rowRADNIK("IDBRACNOSTANJE"))
        cmdLocal.SetParameter(40, rowRADNIK("IDORGDIO"))
        cmdLocal.SetParameter(41, rowRADNIK("OPCINARADAIDOPCINE"))
        cmdLocal.SetParameter(42, rowRADNIK("OPCINASTANOVANJAIDOPCINE"))
        cmdLocal.SetParameter(43, rowRADNIK("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA"))
        cmdLocal.SetParameter(44, rowRADNIK("IDRADNIK"))
        ' The statement has no row-count check here, so an IDRADNIK that matches no row does not
        ' raise an error at this point.
        cmdLocal.ExecuteStmt()
        Dim radnikupdateredundancyobj As radnikupdateredundancy
        ' Runs only after the UPDATE has executed, using the saved IDRADNIK and the shared
        ' dsDefault, so it works from the values just written.
        radnikupdateredundancyobj = New radnikupdateredundancy(dsDefault)
        radnikupdateredundancyobj.execute(rowRADNIK.IDRADNIK)
        ' Listeners are notified only after both the database write and the redundancy step have
        ' finished.
        OnRADNIKUpdated(New RADNIKEventArgs(rowRADNIK, StatementType.Update))
        ' Child levels are processed before EndLevelRadnik closes the RADNIK level.
        ProcessLevelRadnik()

        EndLevelRadnik()
    End Sub

    ''' <summary>
    ''' Removes the current RADNIK row. Work on dependent data happens first, the parent DELETE
    ''' comes after it, and the local DataRow is marked deleted only at the end.
    ''' </summary>
    Private Sub Delete()
        ' The mode is set first so the checks and nested-level calls below see a delete in
        ' progress.
        Gx_mode = StatementType.Delete
        CheckOptimisticConcurrencyRadnik()
        OnDeleteControlsRadnik()
        ' The four nested levels run in the order 2, 4, 3, 1, all before the RADNIK DELETE is
        ' issued. Keep this order when adding or moving a level.
        ProcessNestedLevelRadnik2()
        ProcessNestedLevelRadnik4()
        ProcessNestedLevelRadnik3()
        ProcessNestedLevelRadnik1()
        AfterConfirmRadnik()
        Dim cmdLocal As Vallevan.Data.ReadWriteCommand
        ' There is only one parameter here, so index 0 below is the key.
        cmdLocal = connDefault.GetCommand("DELETE FROM [RADNIK]  WHERE [IDRADNIK] = @IDRADNIK",
            False)
        If cmdLocal.IDbCommand.Parameters.Count = 0 Then
            cmdLocal.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDRADNIK", SqlDbType.Int))
        End If
        ' The mask is set before execution so that a foreign-key violation is reported through
        ' ForeignKeyError, which is checked right after the statement.
        cmdLocal.ErrorMask = ErrorMask.ForeignKey
        cmdLocal.SetParameter(0, rowRADNIK("IDRADNIK"))
        cmdLocal.ExecuteStmt()
        ' Only a foreign-key failure is routed to CheckDeleteErrorsRadnik, for example when other
        ' rows still reference this IDRADNIK.
        If cmdLocal.ForeignKeyError Then
            CheckDeleteErrorsRadnik()
        End If
        ' The event is raised before rowRADNIK.Delete() so handlers can still read the row's
        ' current values. Once a DataRow is deleted, reading those values fails.
        OnRADNIKUpdated(New RADNIKEventArgs(rowRADNIK, StatementType.Delete))
        ' Marks the in-memory row as deleted after the database statement, which keeps the DataSet
        ' in step with the table.
        rowRADNIK.Delete()
        ' Whatever mode the calls above left in Gx_mode is saved. Delete is then forced only for
        ' the duration of EndLevelRadnik.
        sMode23 = Gx_mode
        Gx_mode = StatementType.Delete
        EndLevelRadnik()
        ' The saved mode is restored, so code that runs after Delete sees the value Gx_mode had
        ' just before EndLevelRadnik.
        Gx_mode = sMode23
    End Sub

#End Region


End Class
