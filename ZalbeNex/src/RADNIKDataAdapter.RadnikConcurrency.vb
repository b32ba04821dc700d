' Loads one RADNIK row by its IDRADNIK key into rowRADNIK, and checks whether the stored row still
' matches the values captured earlier. GetByPrimaryKey reads without locks on a local read-only
' connection. It copies every selected column into rowRADNIK, records in RcdFound23 whether the
' key matched, and runs LoadRadnik in Select mode. CheckOptimisticConcurrencyRadnik rereads the
' row under an update lock on the class-level connDefault and compares it with the m__…Original
' fields. It throws a locked or changed exception when they conflict. Both read the key from
' rowRADNIK("IDRADNIK"), so that value must be set before either is called.
Imports System.Data.SqlClient
Imports System.Resources
Imports System.Globalization
Imports Vallevan.Data
Imports Vallevan.Utils

Partial Public Class RADNIKDataAdapter
    Inherits MarshalByRefObject
    Implements IDataAdapter, IRADNIKDataAdapter

    ''' <summary>
    ''' Callers learn the outcome from RcdFound23: 1 when the key matched and 0 otherwise. On a
    ''' miss, only the key was read from rowRADNIK and no column of it is overwritten.
    ''' </summary>
    Private Sub GetByPrimaryKey()
        Dim connDefault As ReadOnlyConnection
        Dim cmd As ReadOnlyCommand
        Dim dr As IDataReader
        ' This connDefault is a local ReadOnlyConnection that shadows the class-level connDefault
        ' used by CheckOptimisticConcurrencyRadnik, so it must be closed here through
        ' dsDefault.CloseConnection.
        connDefault = dsDefault.GetReadOnlyConnection()

        ' NOLOCK reads without taking shared locks, so the row can reflect uncommitted changes of
        ' other transactions. The order of the select list fixes the ordinals used below: adding
        ' or removing a column shifts every later index.
        cmd = connDefault.GetCommand("SELECT [IDRADNIK], [AKTIVAN], [PREZIME], [IME], [JMBG], [OIB], [DATUMRODJENJA], [SPOL], [ulica], [mjesto], [kucnibroj], [TEKUCI], [TEKUCI2], [ZBIRNINETO], [SIFRAOPISAPLACANJANETO], [OPISPLACANJANETO], [TJEDNIFONDSATI], [KOEFICIJENT], [POSTOTAKOSLOBODJENJAODPOREZA], [IPIDENTIFIKATOR], [UZIMAUOBZIROSNOVICEDOPRINOSA], [TJEDNIFONDSATISTAZ], [DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI], [GODINESTAZA], [MJESECISTAZA], [DANISTAZA], [DATUMPRESTANKARADNOGODNOSA], [BROJMIROVINSKOG], [BROJZDRAVSTVENOG], [MBO], [BANKADDIDBANKE], [ZIRO], [IDBANKE], [IDBANKE2], [IDBENEFICIRANI], [IDTITULA], [IDRADNOMJESTO], [IDSTRUCNASPREMA], [POTREBNASTRUCNASPREMAIDSTRUCNASPREMA] AS POTREBNASTRUCNASPREMAIDSTRUCNASPREMA, [IDSTRUKA], [IDBRACNOSTANJE], [IDORGDIO], [OPCINARADAIDOPCINE] AS OPCINARADAIDOPCINE, [OPCINASTANOVANJAIDOPCINE] AS OPCINASTANOVANJAIDOPCINE, [RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA] AS RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA FROM [RADNIK] (NOLOCK) WHERE [IDRADNIK] = @IDRADNIK ", False)

        ' The parameter is added only when the command has none, so a command that already carries
        ' @IDRADNIK does not get a second one. SetParameter(0, …) then fills that first slot with
        ' the key.
        If cmd.IDbCommand.Parameters.Count = 0 Then
            cmd.IDbCommand.Parameters.Add(New SqlParameter("@IDRADNIK", SqlDbType.Int))
        End If
        cmd.SetParameter(0, rowRADNIK.Item("IDRADNIK"))

        dr = cmd.FetchData

        ' HasMoreRows tells whether the key matched. Only the first returned row is copied.
        If cmd.HasMoreRows Then
            RcdFound23 = CShort(1)
            ' Ordinals follow the select list exactly. For example, TEKUCI2 is 12 and ZBIRNINETO
            ' is 13 here, while the concurrency query below omits TEKUCI2, so ZBIRNINETO is 12
            ' there.
            rowRADNIK.Item("IDRADNIK") = dsDefault.Db.GetInt32(dr, 0)
            rowRADNIK.Item("AKTIVAN") = dsDefault.Db.GetBoolean(dr, 1)
            rowRADNIK.Item("PREZIME") = dsDefault.Db.GetString(dr, 2)
            rowRADNIK.Item("IME") = dsDefault.Db.GetString(dr, 3)
            rowRADNIK.Item("JMBG") = dsDefault.Db.GetString(dr, 4)
            rowRADNIK.Item("OIB") = dsDefault.Db.GetString(dr, 5)
            rowRADNIK.Item("DATUMRODJENJA") = dsDefault.Db.GetDateTime(dr, 6)
            rowRADNIK.Item("SPOL") = dsDefault.Db.GetString(dr, 7)
            rowRADNIK.Item("ulica") = dsDefault.Db.GetString(dr, 8)
            rowRADNIK.Item("mjesto") = dsDefault.Db.GetString(dr, 9)
            rowRADNIK.Item("kucnibroj") = dsDefault.Db.GetString(dr, 10)
            rowRADNIK.Item("TEKUCI") = dsDefault.Db.GetString(dr, 11)
            rowRADNIK.Item("TEKUCI2") = dsDefault.Db.GetString(dr, 12)
            rowRADNIK.Item("ZBIRNINETO") = dsDefault.Db.GetBoolean(dr, 13)
            rowRADNIK.Item("SIFRAOPISAPLACANJANETO") = dsDefault.Db.GetString(dr, 14)
            rowRADNIK.Item("OPISPLACANJANETO") = dsDefault.Db.GetString(dr, 15)
            rowRADNIK.Item("TJEDNIFONDSATI") = dsDefault.Db.GetDecimal(dr, 16)
            rowRADNIK.Item("KOEFICIJENT") = dsDefault.Db.GetDecimal(dr, 17)
            rowRADNIK.Item("POSTOTAKOSLOBODJENJAODPOREZA") = dsDefault.Db.GetDecimal(dr, 18)
            rowRADNIK.Item("IPIDENTIFIKATOR") = dsDefault.Db.GetString(dr, 19)
            rowRADNIK.Item("UZIMAUOBZIROSNOVICEDOPRINOSA") = dsDefault.Db.GetBoolean(dr, 20)
            rowRADNIK.Item("TJEDNIFONDSATISTAZ") = dsDefault.Db.GetDecimal(dr, 21)
            rowRADNIK.Item("DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI") = dsDefault.Db.GetDateTime(dr, 22)
            rowRADNIK.Item("GODINESTAZA") = dsDefault.Db.GetInt16(dr, 23)
            rowRADNIK.Item("MJESECISTAZA") = dsDefault.Db.GetInt16(dr, 24)
            rowRADNIK.Item("DANISTAZA") = dsDefault.Db.GetInt16(dr, 25)
            rowRADNIK.Item("DATUMPRESTANKARADNOGODNOSA") = dsDefault.Db.GetDateTime(dr, 26)
            rowRADNIK.Item("BROJMIROVINSKOG") = dsDefault.Db.GetString(dr, 27)
            rowRADNIK.Item("BROJZDRAVSTVENOG") = dsDefault.Db.GetString(dr, 28)
            rowRADNIK.Item("MBO") = dsDefault.Db.GetString(dr, 29)
            rowRADNIK.Item("BANKADDIDBANKE") = dsDefault.Db.GetInt32(dr, 30)
            rowRADNIK.Item("ZIRO") = dsDefault.Db.GetString(dr, 31)
            rowRADNIK.Item("IDBANKE") = dsDefault.Db.GetInt32(dr, 32)
            rowRADNIK.Item("IDBANKE2") = dsDefault.Db.GetInt32(dr, 33)
            rowRADNIK.Item("IDBENEFICIRANI") = dsDefault.Db.GetString(dr, 34)
            rowRADNIK.Item("IDTITULA") = dsDefault.Db.GetInt32(dr, 35)
            rowRADNIK.Item("IDRADNOMJESTO") = dsDefault.Db.GetInt32(dr, 36)
            rowRADNIK.Item("IDSTRUCNASPREMA") = dsDefault.Db.GetInt32(dr, 37)
            rowRADNIK.Item("POTREBNASTRUCNASPREMAIDSTRUCNASPREMA") = dsDefault.Db.GetInt32(dr, 38)
            rowRADNIK.Item("IDSTRUKA") = dsDefault.Db.GetInt32(dr, 39)
            rowRADNIK.Item("IDBRACNOSTANJE") = dsDefault.Db.GetInt32(dr, 40)
            rowRADNIK.Item("IDORGDIO") = dsDefault.Db.GetInt32(dr, 41)
            rowRADNIK.Item("OPCINARADAIDOPCINE") = dsDefault.Db.GetString(dr, 42)
            rowRADNIK.Item("OPCINASTANOVANJAIDOPCINE") = dsDefault.Db.GetString(dr, 43)
            rowRADNIK.Item("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA") = dsDefault.Db.GetInt32(dr, 44)

            ' The current Gx_mode is saved in sMode23 and switched to Select only around
            ' LoadRadnik. This lets LoadRadnik run in Select mode while the caller's mode, such as
            ' Update, is put back afterwards.
            sMode23 = Gx_mode
            Me.Gx_mode = StatementType.Select
            LoadRadnik()
            Me.Gx_mode = sMode23
        Else
            RcdFound23 = CShort(0)
        End If
        ' The reader is closed before the connection is handed back to dsDefault.
        dr.Close()
        dsDefault.CloseConnection(connDefault)
    End Sub

    ''' <summary>
    ''' This check does nothing in Insert mode. In any other mode it either returns normally with
    ''' the row locked on connDefault's transaction, or throws RADNIKDataLockedException or
    ''' RADNIKDataChangedException.
    ''' </summary>
    Private Sub CheckOptimisticConcurrencyRadnik()
        Dim cmd As ReadWriteCommand
        Dim dr As IDataReader
        ' An insert has no stored version of the row to compare against, so the check is skipped.
        If Me.Gx_mode <> StatementType.Insert Then
            ' UPDLOCK takes an update lock on the row, so other update locks on it wait until this
            ' transaction ends. TEKUCI2 and IDBANKE2 are not in this select list. Their ordinals
            ' therefore differ from GetByPrimaryKey, and differences in those two columns alone
            ' never raise a conflict.
            cmd = connDefault.GetCommand("SELECT [IDRADNIK], [AKTIVAN], [PREZIME], [IME], [JMBG], [OIB], [DATUMRODJENJA], [SPOL], [ulica], [mjesto], [kucnibroj], [TEKUCI], [ZBIRNINETO], [SIFRAOPISAPLACANJANETO], [OPISPLACANJANETO], [TJEDNIFONDSATI], [KOEFICIJENT], [POSTOTAKOSLOBODJENJAODPOREZA], [IPIDENTIFIKATOR], [UZIMAUOBZIROSNOVICEDOPRINOSA], [TJEDNIFONDSATISTAZ], [DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI], [GODINESTAZA], [MJESECISTAZA], [DANISTAZA], [DATUMPRESTANKARADNOGODNOSA], [BROJMIROVINSKOG], [BROJZDRAVSTVENOG], [MBO], [BANKADDIDBANKE], [ZIRO], [IDBANKE], [IDBENEFICIRANI], [IDTITULA], [IDRADNOMJESTO], [IDSTRUCNASPREMA], [POTREBNASTRUCNASPREMAIDSTRUCNASPREMA] AS POTREBNASTRUCNASPREMAIDSTRUCNASPREMA, [IDSTRUKA], [IDBRACNOSTANJE], [IDORGDIO], [OPCINARADAIDOPCINE] AS OPCINARADAIDOPCINE, [OPCINASTANOVANJAIDOPCINE] AS OPCINASTANOVANJAIDOPCINE, [RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA] AS RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA FROM [RADNIK] (UPDLOCK) WHERE [IDRADNIK] = @IDRADNIK ", False)
            If cmd.IDbCommand.Parameters.Count = 0 Then
                cmd.IDbCommand.Parameters.Add(New SqlParameter("@IDRADNIK", SqlDbType.Int))
            End If
            cmd.SetParameter(0, rowRADNIK.Item("IDRADNIK"))

            dr = cmd.FetchData

            ' When the command reports the row as locked, the reader is closed first and the
            ' exception message is built from the "lock" resource with "RADNIK" as its argument.
            If cmd.Locked Then
                dr.Close()
                Throw (New RADNIKDataLockedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("lock"), New Object() {"RADNIK"})))
            End If
            ' _Condition carries the result across the chained If blocks. Once any block finds a
            ' difference, every later block short-circuits on _Condition and reads no more
            ' columns.
            _Condition = False
            ' Not HasMoreRows is tested first. If the row no longer exists, OrElse stops before
            ' any column is read from an empty reader, and the missing row counts as a conflict.
            If (Not cmd.HasMoreRows) OrElse
                (Not m__AKTIVANOriginal.Equals(dsDefault.Db.GetBoolean(dr, 1))) OrElse
                (Not StringUtil.ObjectStringEquals(m__PREZIMEOriginal, dsDefault.Db.GetString(dr, 2))) OrElse
                (Not StringUtil.ObjectStringEquals(m__IMEOriginal, dsDefault.Db.GetString(dr, 3))) OrElse
                (Not StringUtil.ObjectStringEquals(m__JMBGOriginal, dsDefault.Db.GetString(dr, 4))) OrElse
                (Not StringUtil.ObjectStringEquals(m__OIBOriginal, dsDefault.Db.GetString(dr, 5))) OrElse
                (Not DateTimeUtil.ObjectDateEquals(m__DATUMRODJENJAOriginal, dsDefault.Db.GetDateTime(dr, 6))) Then
                _Condition = True
            End If
            ' Strings are compared through StringUtil.ObjectStringEquals and dates through
            ' DateTimeUtil.ObjectDateEquals. Booleans and numbers are compared with Equals on the
            ' stored originals.
            If _Condition OrElse
                (Not StringUtil.ObjectStringEquals(m__SPOLOriginal, dsDefault.Db.GetString(dr, 7))) OrElse
                (Not StringUtil.ObjectStringEquals(m__ulicaOriginal, dsDefault.Db.GetString(dr, 8))) OrElse
                (Not StringUtil.ObjectStringEquals(m__mjestoOriginal, dsDefault.Db.GetString(dr, 9))) OrElse
                (Not StringUtil.ObjectStringEquals(m__kucnibrojOriginal, dsDefault.Db.GetString(dr, 10))) OrElse
                (Not StringUtil.ObjectStringEquals(m__TEKUCIOriginal, dsDefault.Db.GetString(dr, 11))) Then
                _Condition = True
            End If
            ' Example: if m__KOEFICIJENTOriginal holds 1.20 but the database now has 1.25 at
            ' ordinal 16, Equals is False and _Condition becomes True. Each later block then skips
            ' its reads, and the last block throws.
            If _Condition OrElse
                (Not m__ZBIRNINETOOriginal.Equals(dsDefault.Db.GetBoolean(dr, 12))) OrElse
                (Not StringUtil.ObjectStringEquals(m__SIFRAOPISAPLACANJANETOOriginal, dsDefault.Db.GetString(dr, 13))) OrElse
                (Not StringUtil.ObjectStringEquals(m__OPISPLACANJANETOOriginal, dsDefault.Db.GetString(dr, 14))) OrElse
                (Not m__TJEDNIFONDSATIOriginal.Equals(dsDefault.Db.GetDecimal(dr, 15))) OrElse
                (Not m__KOEFICIJENTOriginal.Equals(dsDefault.Db.GetDecimal(dr, 16))) Then
                _Condition = True
            End If
            If _Condition OrElse
                (Not m__POSTOTAKOSLOBODJENJAODPOREZAOriginal.Equals(dsDefault.Db.GetDecimal(dr, 17))) OrElse
                (Not StringUtil.ObjectStringEquals(m__IPIDENTIFIKATOROriginal, dsDefault.Db.GetString(dr, 18))) OrElse
                (Not m__UZIMAUOBZIROSNOVICEDOPRINOSAOriginal.Equals(dsDefault.Db.GetBoolean(dr, 19))) OrElse
                (Not m__TJEDNIFONDSATISTAZOriginal.Equals(dsDefault.Db.GetDecimal(dr, 20))) OrElse
                (Not DateTimeUtil.ObjectDateEquals(m__DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATIOriginal, dsDefault.Db.GetDateTime(dr, 21))) Then
                _Condition = True
            End If
            If _Condition OrElse
                (Not m__GODINESTAZAOriginal.Equals(dsDefault.Db.GetInt16(dr, 22))) OrElse
                (Not m__MJESECISTAZAOriginal.Equals(dsDefault.Db.GetInt16(dr, 23))) OrElse
                (Not m__DANISTAZAOriginal.Equals(dsDefault.Db.GetInt16(dr, 24))) OrElse
                (Not DateTimeUtil.ObjectDateEquals(m__DATUMPRESTANKARADNOGODNOSAOriginal, dsDefault.Db.GetDateTime(dr, 25))) OrElse
                (Not StringUtil.ObjectStringEquals(m__BROJMIROVINSKOGOriginal, dsDefault.Db.GetString(dr, 26))) Then
                _Condition = True
            End If
            ' BANKADDIDBANKE and IDBANKE are read as Int32 at ordinals 29 and 31, matching their
            ' positions in this select list, not in the one in GetByPrimaryKey.
            If _Condition OrElse
                (Not StringUtil.ObjectStringEquals(m__BROJZDRAVSTVENOGOriginal, dsDefault.Db.GetString(dr, 27))) OrElse
                (Not StringUtil.ObjectStringEquals(m__MBOOriginal, dsDefault.Db.GetString(dr, 28))) OrElse
                (Not m__BANKADDIDBANKEOriginal.Equals(dsDefault.Db.GetInt32(dr, 29))) OrElse
                (Not StringUtil.ObjectStringEquals(m__ZIROOriginal, dsDefault.Db.GetString(dr, 30))) OrElse
                (Not m__IDBANKEOriginal.Equals(dsDefault.Db.GetInt32(dr, 31))) Then
                _Condition = True
            End If
            If _Condition OrElse
                (Not StringUtil.ObjectStringEquals(m__IDBENEFICIRANIOriginal, dsDefault.Db.GetString(dr, 32))) OrElse
                (Not m__IDTITULAOriginal.Equals(dsDefault.Db.GetInt32(dr, 33))) OrElse
                (Not m__IDRADNOMJESTOOriginal.Equals(dsDefault.Db.GetInt32(dr, 34))) OrElse
                (Not m__IDSTRUCNASPREMAOriginal.Equals(dsDefault.Db.GetInt32(dr, 35))) OrElse
                (Not m__POTREBNASTRUCNASPREMAIDSTRUCNASPREMAOriginal.Equals(dsDefault.Db.GetInt32(dr, 36))) Then
                _Condition = True
            End If
            If _Condition OrElse
                (Not m__IDSTRUKAOriginal.Equals(dsDefault.Db.GetInt32(dr, 37))) OrElse
                (Not m__IDBRACNOSTANJEOriginal.Equals(dsDefault.Db.GetInt32(dr, 38))) OrElse
                (Not m__IDORGDIOOriginal.Equals(dsDefault.Db.GetInt32(dr, 39))) OrElse
                (Not StringUtil.ObjectStringEquals(m__OPCINARADAIDOPCINEOriginal, dsDefault.Db.GetString(dr, 40))) OrElse
                (Not StringUtil.ObjectStringEquals(m__OPCINASTANOVANJAIDOPCINEOriginal, dsDefault.Db.GetString(dr, 41))) Then
                _Condition = True
            End If
            ' The last block both finishes the comparison and throws. The reader is closed before
            ' RADNIKDataChangedException is raised, with its message taken from the "waschg"
            ' resource.
            If _Condition OrElse
                (Not m__RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSAOriginal.Equals(dsDefault.Db.GetInt32(dr, 42))) Then
                dr.Close()
                Throw (New RADNIKDataChangedException(String.Format(CultureInfo.InvariantCulture, resourceManager.GetString("waschg"), New Object() {"RADNIK"})))
            End If
            ' When every compared column matches, the reader is closed and the method returns
            ' without error. The update lock stays with connDefault's transaction.
            dr.Close()
        End If
    End Sub

End Class
