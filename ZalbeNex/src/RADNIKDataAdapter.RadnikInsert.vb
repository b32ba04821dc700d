' Inserts one worker record from the class's current row, rowRADNIK, into the RADNIK table through
' a parameterized SQL INSERT, as one part of the partial RADNIKDataAdapter class. InsertRadnik
' runs three checks first, then gets the command from connDefault and binds 45 values from
' rowRADNIK by position. It then executes the statement and turns a duplicate-key result into an
' exception. Only after that does it raise the updated event and run the level-processing steps.
' rowRADNIK must already hold the row to insert before the call, because every value comes from
' it.
Imports System.Data.SqlClient
Imports VGHelper
Imports Vallevan.Data

Partial Public Class RADNIKDataAdapter
    Inherits MarshalByRefObject
    Implements System.Data.IDataAdapter, IRADNIKDataAdapter

#Region "VIEWSTATE DODAJ / ISPRAVI"
    ''' <summary>
    ''' Runs in a fixed order: checks, build and bind, execute, duplicate test, event, then level
    ''' processing. An exception at any step stops all later steps, so the event only fires for a
    ''' row the statement did not reject as a duplicate.
    ''' </summary>
    Private Sub InsertRadnik()
        ' These three calls come before the command is built. If one of them throws, nothing is
        ' sent to the database for this row.
        CheckExtendedTableRadnik()
        CheckOptimisticConcurrencyRadnik()
        AfterConfirmRadnik()

        ' The column list and the VALUES list name the same 45 columns in the same order. The
        ' parameters added below and the SetParameter indexes rely on that order, so a column must
        ' be added, removed or moved in all four places together.
        Dim cmdInsertRADNIK As ReadWriteCommand = connDefault.GetCommand("INSERT INTO [RADNIK] ([IDRADNIK], [AKTIVAN], [PREZIME], [IME], [JMBG], [OIB], [DATUMRODJENJA], [SPOL], [ulica], [mjesto], [kucnibroj], [TEKUCI], [TEKUCI2], [ZBIRNINETO], [SIFRAOPISAPLACANJANETO], [OPISPLACANJANETO], [TJEDNIFONDSATI], [KOEFICIJENT], [POSTOTAKOSLOBODJENJAODPOREZA], [IPIDENTIFIKATOR], [UZIMAUOBZIROSNOVICEDOPRINOSA], [TJEDNIFONDSATISTAZ], [DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI], [GODINESTAZA], [MJESECISTAZA], [DANISTAZA], [DATUMPRESTANKARADNOGODNOSA], [BROJMIROVINSKOG], [BROJZDRAVSTVENOG], [MBO], [BANKADDIDBANKE], [ZIRO], [IDBANKE], [IDBANKE2], [IDBENEFICIRANI], [IDTITULA], [IDRADNOMJESTO], [IDSTRUCNASPREMA], [POTREBNASTRUCNASPREMAIDSTRUCNASPREMA], [IDSTRUKA], [IDBRACNOSTANJE], [IDORGDIO], [OPCINARADAIDOPCINE], [OPCINASTANOVANJAIDOPCINE], [RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA]) VALUES (@IDRADNIK, @AKTIVAN, @PREZIME, @IME, @JMBG, @OIB, @DATUMRODJENJA, @SPOL, @ulica, @mjesto, @kucnibroj, @TEKUCI, @TEKUCI2, @ZBIRNINETO, @SIFRAOPISAPLACANJANETO, @OPISPLACANJANETO, @TJEDNIFONDSATI, @KOEFICIJENT, @POSTOTAKOSLOBODJENJAODPOREZA, @IPIDENTIFIKATOR, @UZIMAUOBZIROSNOVICEDOPRINOSA, @TJEDNIFONDSATISTAZ, @DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, @GODINESTAZA, @MJESECISTAZA, @DANISTAZA, @DATUMPRESTANKARADNOGODNOSA, @BROJMIROVINSKOG, @BROJZDRAVSTVENOG, @MBO, @BANKADDIDBANKE, @ZIRO, @IDBANKE, @IDBANKE2, @IDBENEFICIRANI, @IDTITULA, @IDRADNOMJESTO, @IDSTRUCNASPREMA, @POTREBNASTRUCNASPREMAIDSTRUCNASPREMA, @IDSTRUKA, @IDBRACNOSTANJE, @IDORGDIO, @OPCINARADAIDOPCINE, @OPCINASTANOVANJAIDOPCINE, @RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA)", False)

        ' Parameters are added only when the command has none yet. If GetCommand returns a command
        ' that was already set up, this check stops the 45 parameters from being added a second
        ' time and keeps the positional indexes valid.
        If cmdInsertRADNIK.IDbCommand.Parameters.Count = 0 Then
            ' Each Add must match its column's position in the VALUES list. For example, this is
            ' ordinal 0, @DATUMRODJENJA below is ordinal 6, and the last one is ordinal 44.
            cmdInsertRADNIK.IDbCommand.Parameters.Add(New SqlParameter("@IDRADNIK", SqlDbType.Int))
            cmdInsertRADNIK.IDbCommand.Parameters.Add(New SqlParameter("@AKTIVAN", SqlDbType.Bit))
            cmdInsertRADNIK.IDbCommand.Parameters.Add(New SqlParameter("@PREZIME", SqlDbType.NVarChar, 50))
            cmdInsertRADNIK.IDbCommand.Parameters.Add(New SqlParameter("@IME", SqlDbType.NVarChar, 50))
            ' String parameters carry the column's declared length. Here JMBG is 13 characters,
            ' OIB is 11 and SPOL is 1, so a column resized in the database should be resized here
            ' too.
            cmdInsertRADNIK.IDbCommand.Parameters.Add(New SqlParameter("@JMBG", SqlDbType.NVarChar, 13))
            cmdInsertRADNIK.IDbCommand.Parameters.Add(New SqlParameter("@OIB", SqlDbType.NVarChar, 11))
            cmdInsertRADNIK.IDbCommand.Parameters.Add(New SqlParameter("@DATUMRODJENJA", SqlDbType.DateTime))
            cmdInsertRADNIK.IDbCommand.Parameters.Add(New SqlParameter("@SPOL", SqlDbType.NVarChar, 1))
            cmdInsertRADNIK.IDbCommand.Parameters.Add(New SqlParameter("@ulica", SqlDbType.NVarChar, 50))
            cmdInsertRADNIK.IDbCommand.Parameters.Add(New SqlParameter("@mjesto", SqlDbType.NVarChar, 50))
            cmdInsertRADNIK.IDbCommand.Parameters.Add(New SqlParameter("@kucnibroj", SqlDbType.NVarChar, 10))
            cmdInsertRADNIK.IDbCommand.Parameters.Add(New SqlParameter("@TEKUCI", SqlDbType.NVarChar, 10))
            cmdInsertRADNIK.IDbCommand.Parameters.Add(New SqlParameter("@TEKUCI2", SqlDbType.NVarChar, 10))
            cmdInsertRADNIK.IDbCommand.Parameters.Add(New SqlParameter("@ZBIRNINETO", SqlDbType.Bit))
            cmdInsertRADNIK.IDbCommand.Parameters.Add(New SqlParameter("@SIFRAOPISAPLACANJANETO", SqlDbType.NVarChar, 2))
            cmdInsertRADNIK.IDbCommand.Parameters.Add(New SqlParameter("@OPISPLACANJANETO", SqlDbType.NVarChar, 36))
            ' The Decimal parameters are declared without precision or scale. They take whatever
            ' decimal the row supplies.
            cmdInsertRADNIK.IDbCommand.Parameters.Add(New SqlParameter("@TJEDNIFONDSATI", SqlDbType.Decimal))
            cmdInsertRADNIK.IDbCommand.Parameters.Add(New SqlParameter("@KOEFICIJENT", SqlDbType.Decimal))
            cmdInsertRADNIK.IDbCommand.Parameters.Add(New SqlParameter("@POSTOTAKOSLOBODJENJAODPOREZA", SqlDbType.Decimal))
            cmdInsertRADNIK.IDbCommand.Parameters.Add(New SqlParameter("@IPIDENTIFIKATOR", SqlDbType.NVarChar, 2))
            cmdInsertRADNIK.IDbCommand.Parameters.Add(New SqlParameter("@UZIMAUOBZIROSNOVICEDOPRINOSA", SqlDbType.Bit))
            cmdInsertRADNIK.IDbCommand.Parameters.Add(New SqlParameter("@TJEDNIFONDSATISTAZ", SqlDbType.Decimal))
            cmdInsertRADNIK.IDbCommand.Parameters.Add(New SqlParameter("@DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI", SqlDbType.DateTime))
            cmdInsertRADNIK.IDbCommand.Parameters.Add(New SqlParameter("@GODINESTAZA", SqlDbType.SmallInt))
            cmdInsertRADNIK.IDbCommand.Parameters.Add(New SqlParameter("@MJESECISTAZA", SqlDbType.SmallInt))
            cmdInsertRADNIK.IDbCommand.Parameters.Add(New SqlParameter("@DANISTAZA", SqlDbType.SmallInt))
            cmdInsertRADNIK.IDbCommand.Parameters.Add(New SqlParameter("@DATUMPRESTANKARADNOGODNOSA", SqlDbType.DateTime))
            cmdInsertRADNIK.IDbCommand.Parameters.Add(New SqlParameter("@BROJMIROVINSKOG", SqlDbType.NVarChar, 50))
            cmdInsertRADNIK.IDbCommand.Parameters.Add(New SqlParameter("@BROJZDRAVSTVENOG", SqlDbType.NVarChar, 50))
            cmdInsertRADNIK.IDbCommand.Parameters.Add(New SqlParameter("@MBO", SqlDbType.NVarChar, 50))
            cmdInsertRADNIK.IDbCommand.Parameters.Add(New SqlParameter("@BANKADDIDBANKE", SqlDbType.Int))
            cmdInsertRADNIK.IDbCommand.Parameters.Add(New SqlParameter("@ZIRO", SqlDbType.NVarChar, 10))
            cmdInsertRADNIK.IDbCommand.Parameters.Add(New SqlParameter("@IDBANKE", SqlDbType.Int))
            cmdInsertRADNIK.IDbCommand.Parameters.Add(New SqlParameter("@IDBANKE2", SqlDbType.Int))
            ' IDBENEFICIRANI is an NVarChar(1) code even though most other ID columns are Int. The
            ' row value must fit one character.
            cmdInsertRADNIK.IDbCommand.Parameters.Add(New SqlParameter("@IDBENEFICIRANI", SqlDbType.NVarChar, 1))
            cmdInsertRADNIK.IDbCommand.Parameters.Add(New SqlParameter("@IDTITULA", SqlDbType.Int))
            cmdInsertRADNIK.IDbCommand.Parameters.Add(New SqlParameter("@IDRADNOMJESTO", SqlDbType.Int))
            cmdInsertRADNIK.IDbCommand.Parameters.Add(New SqlParameter("@IDSTRUCNASPREMA", SqlDbType.Int))
            cmdInsertRADNIK.IDbCommand.Parameters.Add(New SqlParameter("@POTREBNASTRUCNASPREMAIDSTRUCNASPREMA", SqlDbType.Int))
            cmdInsertRADNIK.IDbCommand.Parameters.Add(New SqlParameter("@IDSTRUKA", SqlDbType.Int))
            cmdInsertRADNIK.IDbCommand.Parameters.Add(New SqlParameter("@IDBRACNOSTANJE", SqlDbType.Int))
            cmdInsertRADNIK.IDbCommand.Parameters.Add(New SqlParameter("@IDORGDIO", SqlDbType.Int))
            ' Both municipality references are 4-character strings, not integer keys.
            cmdInsertRADNIK.IDbCommand.Parameters.Add(New SqlParameter("@OPCINARADAIDOPCINE", SqlDbType.NVarChar, 4))
            cmdInsertRADNIK.IDbCommand.Parameters.Add(New SqlParameter("@OPCINASTANOVANJAIDOPCINE", SqlDbType.NVarChar, 4))
            cmdInsertRADNIK.IDbCommand.Parameters.Add(New SqlParameter("@RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA", SqlDbType.Int))

        End If

        ' Values are bound by ordinal index, not by name, so index n here must be the nth
        ' parameter added above. For example, index 5 is @OIB and index 44 is
        ' @RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.
        cmdInsertRADNIK.SetParameter(0, rowRADNIK("IDRADNIK"))
        cmdInsertRADNIK.SetParameter(1, rowRADNIK("AKTIVAN"))
        cmdInsertRADNIK.SetParameter(2, rowRADNIK("PREZIME"))
        cmdInsertRADNIK.SetParameter(3, rowRADNIK("IME"))
        cmdInsertRADNIK.SetParameter(4, rowRADNIK("JMBG"))
        cmdInsertRADNIK.SetParameter(5, rowRADNIK("OIB"))
        ' The three DateTime columns, at ordinals 6, 22 and 26, are bound through
        ' SetParameterDateObject instead of SetParameter. Any new date column should follow the
        ' same pattern.
        cmdInsertRADNIK.SetParameterDateObject(6, rowRADNIK("DATUMRODJENJA"))
        cmdInsertRADNIK.SetParameter(7, rowRADNIK("SPOL"))
        cmdInsertRADNIK.SetParameter(8, rowRADNIK("ulica"))
        cmdInsertRADNIK.SetParameter(9, rowRADNIK("mjesto"))
        cmdInsertRADNIK.SetParameter(10, rowRADNIK("kucnibroj"))
        cmdInsertRADNIK.SetParameter(11, rowRADNIK("TEKUCI"))
        cmdInsertRADNIK.SetParameter(12, rowRADNIK("TEKUCI2"))
        cmdInsertRADNIK.SetParameter(13, rowRADNIK("ZBIRNINETO"))
        cmdInsertRADNIK.SetParameter(14, rowRADNIK("SIFRAOPISAPLACANJANETO"))
        cmdInsertRADNIK.SetParameter(15, rowRADNIK("OPISPLACANJANETO"))
        cmdInsertRADNIK.SetParameter(16, rowRADNIK("TJEDNIFONDSATI"))
        cmdInsertRADNIK.SetParameter(17, rowRADNIK("KOEFICIJENT"))
        cmdInsertRADNIK.SetParameter(18, rowRADNIK("POSTOTAKOSLOBODJENJAODPOREZA"))
        cmdInsertRADNIK.SetParameter(19, rowRADNIK("IPIDENTIFIKATOR"))
        cmdInsertRADNIK.SetParameter(20, rowRADNIK("UZIMAUOBZIROSNOVICEDOPRINOSA"))
        cmdInsertRADNIK.SetParameter(21, rowRADNIK("TJEDNIFONDSATISTAZ"))
        cmdInsertRADNIK.SetParameterDateObject(22, rowRADNIK("DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI"))
        cmdInsertRADNIK.SetParameter(23, rowRADNIK("GODINESTAZA"))
        cmdInsertRADNIK.SetParameter(24, rowRADNIK("MJESECISTAZA"))
        cmdInsertRADNIK.SetParameter(25, rowRADNIK("DANISTAZA"))
        cmdInsertRADNIK.SetParameterDateObject(26, rowRADNIK("DATUMPRESTANKARADNOGODNOSA"))
        cmdInsertRADNIK.SetParameter(27, rowRADNIK("BROJMIROVINSKOG"))
        cmdInsertRADNIK.SetParameter(28, rowRADNIK("BROJZDRAVSTVENOG"))
        cmdInsertRADNIK.SetParameter(29, rowRADNIK("MBO"))
        cmdInsertRADNIK.SetParameter(30, rowRADNIK("BANKADDIDBANKE"))
        cmdInsertRADNIK.SetParameter(31, rowRADNIK("ZIRO"))
        cmdInsertRADNIK.SetParameter(32, rowRADNIK("IDBANKE"))
        cmdInsertRADNIK.SetParameter(33, rowRADNIK("IDBANKE2"))
        cmdInsertRADNIK.SetParameter(34, rowRADNIK("IDBENEFICIRANI"))
        cmdInsertRADNIK.SetParameter(35, rowRADNIK("IDTITULA"))
        cmdInsertRADNIK.SetParameter(36, rowRADNIK("IDRADNOMJESTO"))
        cmdInsertRADNIK.SetParameter(37, rowRADNIK("IDSTRUCNASPREMA"))
        cmdInsertRADNIK.SetParameter(38, rowRADNIK("POTREBNASTRUCNASPREMAIDSTRUCNASPREMA"))
        cmdInsertRADNIK.SetParameter(39, rowRADNIK("IDSTRUKA"))
        cmdInsertRADNIK.SetParameter(40, rowRADNIK("IDBRACNOSTANJE"))
        cmdInsertRADNIK.SetParameter(41, rowRADNIK("IDORGDIO"))
        cmdInsertRADNIK.SetParameter(42, rowRADNIK("OPCINARADAIDOPCINE"))
        cmdInsertRADNIK.SetParameter(43, rowRADNIK("OPCINASTANOVANJAIDOPCINE"))
        cmdInsertRADNIK.SetParameter(44, rowRADNIK("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA"))
        ' A duplicate key is not reported by an exception from this call. The command's DupKey
        ' flag records it instead, and it is tested on the next line.
        cmdInsertRADNIK.ExecuteStmt()

        ' On a duplicate key the method throws RADNIKDuplicateKeyException, with the message text
        ' taken from the resource key "noupdate". The event and the level-processing calls after
        ' it are then skipped for this row.
        If cmdInsertRADNIK.DupKey Then
            Throw New RADNIKDuplicateKeyException(resourceManager.GetString("noupdate"))
        End If

        ' Handlers receive the same rowRADNIK that supplied the parameters, together with
        ' StatementType.Insert, so they can tell an insert from other statement kinds.
        OnRADNIKUpdated(New RADNIKEventArgs(rowRADNIK, System.Data.StatementType.Insert))
        ' ProcessLevelRadnik and then EndLevelRadnik run last, after the insert succeeded and the
        ' event was raised. Moving them earlier would run them for rows that the duplicate-key
        ' check can still reject.
        ProcessLevelRadnik()
        EndLevelRadnik()
    End Sub 'InsertRadnik
#End Region

End Class
