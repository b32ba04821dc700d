' Copies the worker record matching the row's IDRADNIK into rowOBRACUN1, then turns each id that
' record supplies (bank, beneficirani, titula, radno mjesto, two strucna sprema ids, struka, org
' dio, two opcina ids and the porez i doprinos set) into its name columns, and finally recomputes
' POSTOTAKNASTAZ. Each query runs on its own read-only connection from dsDefault, and a Finally
' block closes that connection, so a failing lookup still releases its reader and connection
' before the exception reaches the caller. The order matters: the lookups test the id columns the
' first query has just filled, and the last step needs BROJPRIZNATIHMJESECI, which the
' beneficirani lookup sets. A null id resets its name columns, while an id that matches no row
' leaves them as they were.
#Region " Imports "

Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports Vallevan.Data
Imports VGHelper.VGOD
Imports VGHelper.VGKonfig
Imports System.Runtime.Remoting
Imports Microsoft.Practices.EnterpriseLibrary.Configuration

#End Region

Partial Public Class OBRACUNDataAdapter
    Inherits MarshalByRefObject
    Implements System.Data.IDataAdapter, IOBRACUNDataAdapter

#Region " Private Declarations "

#End Region

    ''' <summary>
    ''' Reads and writes only the rowOBRACUN1 and rowOBRACUN fields through dsDefault and returns
    ''' nothing; no block catches, so any data-layer exception reaches the caller after the open
    ''' connection is closed.
    ''' </summary>
    Private Sub OnDeleteControlsObracun1()

        ' There is one command, connection and reader variable per lookup, and no lookup shares
        ' them, so each block below can be changed or moved on its own as long as the order rules
        ' hold.
        Dim myCMD As ReadOnlyCommand
        Dim myCMDBanke As ReadOnlyCommand
        Dim myCMDBeneficirani As ReadOnlyCommand
        Dim myCMDOpcinaRadaIdOpcine As ReadOnlyCommand
        Dim myCMDOpcinaStanovanjaIdOpcine As ReadOnlyCommand
        Dim myCMDTitula As ReadOnlyCommand
        Dim myCMDRadnoMjesto As ReadOnlyCommand
        Dim myCMDStrucnaSprema As ReadOnlyCommand
        Dim myCMDPotrebnaStrucnaSpremaIdStrucnaSprema As ReadOnlyCommand
        Dim myCMDStruka As ReadOnlyCommand
        Dim myCMDOrgDio As ReadOnlyCommand
        Dim myCMDRadnikPorezIDoprinosIdSkupPorezAIDoprinosa As ReadOnlyCommand

        Dim rConnection As ReadOnlyConnection
        Dim rConnectionBanke As ReadOnlyConnection
        Dim rConnectionBeneficirani As ReadOnlyConnection
        Dim rConnectionOpcinaRadaIdOpcine As ReadOnlyConnection
        Dim rConnectionOpcinaStanovanjaIdOpcine As ReadOnlyConnection
        Dim rConnectionTitula As ReadOnlyConnection
        Dim rConnectionRadnoMjesto As ReadOnlyConnection
        Dim rConnectionStrucnaSprema As ReadOnlyConnection
        Dim rConnectionPotrebnaStrucnaSpremaIdStrucnaSprema As ReadOnlyConnection
        Dim rConnectionStruka As ReadOnlyConnection
        Dim rConnectionOrgDio As ReadOnlyConnection
        Dim rConnectionRadnikPorezIDoprinosIdSkupPorezAIDoprinosa As ReadOnlyConnection

        Dim rdrTemp As IDataReader
        Dim rdrTempBanke As IDataReader
        Dim rdrTempBeneficirani As IDataReader
        Dim rdrTempOpcinaRadaIdOpcine As IDataReader
        Dim rdrTempOpcinaStanovanjaIdOpcine As IDataReader
        Dim rdrTempTitula As IDataReader
        Dim rdrTempRadnoMjesto As IDataReader
        Dim rdrTempStrucnaSprema As IDataReader
        Dim rdrTempPotrebnaStrucnaSpremaIdStrucnaSprema As IDataReader
        Dim rdrTempStruka As IDataReader
        Dim rdrTempOrgDio As IDataReader
        Dim rdrTempRadnikPorezIDoprinosIdSkupPorezAIDoprinosa As IDataReader

        ' The connection is obtained before the Try, so the Finally can never close a connection
        ' that was never obtained.
        Dim rConnectionTemp As ReadOnlyConnection
        rConnectionTemp = dsDefault.GetReadOnlyConnection
        Try


        ' The reads below address this SELECT by ordinal 0 to 36, so the column list and the
        ' indexes must change together; the AS aliases do not affect ordinal reads. Ordinal 4 is
        ' built here: ULICA 'A', KUCNIBROJ '12', MJESTO 'B' gives 'A 12, B', and under SQL
        ' Server's default setting a NULL part makes the whole expression NULL. NOLOCK reads
        ' without shared locks, so uncommitted changes can be returned.
        myCMD = rConnectionTemp.GetCommand("SELECT [PREZIME], [IME], [JMBG], [OIB], [ULICA] + ' ' + [KUCNIBROJ] + ', ' + [MJESTO], [DATUMRODJENJA], [SPOL], [TEKUCI], [SIFRAOPISAPLACANJANETO], [OPISPLACANJANETO], [BROJMIROVINSKOG], [BROJZDRAVSTVENOG], [MBO], [POSTOTAKOSLOBODJENJAODPOREZA], [KOEFICIJENT], [AKTIVAN], [DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI], [TJEDNIFONDSATI], [TJEDNIFONDSATISTAZ], [GODINESTAZA], [MJESECISTAZA], [DANISTAZA], [DATUMPRESTANKARADNOGODNOSA], [ZBIRNINETO], [UZIMAUOBZIROSNOVICEDOPRINOSA], [IPIDENTIFIKATOR], [IDBANKE], [IDBENEFICIRANI], [IDTITULA], [IDRADNOMJESTO], [IDSTRUCNASPREMA], [POTREBNASTRUCNASPREMAIDSTRUCNASPREMA] AS POTREBNASTRUCNASPREMAIDSTRUCNASPREMA, [IDSTRUKA], [IDORGDIO], [OPCINARADAIDOPCINE] AS OPCINARADAIDOPCINE, [OPCINASTANOVANJAIDOPCINE] AS OPCINASTANOVANJAIDOPCINE, [RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA] AS RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA FROM [RADNIK] (NOLOCK) WHERE [IDRADNIK] = @IDRADNIK ", False)
        ' The parameter is added only when the command has none, so a command that already carries
        ' @IDRADNIK does not get a second one. SetParameter then fills it by position 0.
        If myCMD.IDbCommand.Parameters.Count = 0 Then
            myCMD.IDbCommand.Parameters.Add(New SqlParameter("@IDRADNIK", SqlDbType.Int))
        End If
        ' The key comes from the row being refreshed, so IDRADNIK must be set before this method
        ' runs.
        myCMD.SetParameter(0, rowOBRACUN1("IDRADNIK"))
        rdrTemp = myCMD.FetchData()
        ' If no worker matches, nothing is written and every column keeps its earlier value,
        ' including the ids that the later lookups test and bind.
        If myCMD.HasMoreRows Then

            rowOBRACUN1("PREZIME") = dsDefault.Db.GetString(rdrTemp, 0)
            rowOBRACUN1("IME") = dsDefault.Db.GetString(rdrTemp, 1)
            rowOBRACUN1("JMBG") = dsDefault.Db.GetString(rdrTemp, 2)
            rowOBRACUN1("OIB") = dsDefault.Db.GetString(rdrTemp, 3)
            ' RADNIK has no ADRESA column; this value is the concatenated street, number and place
            ' expression at ordinal 4.
            rowOBRACUN1("ADRESA") = dsDefault.Db.GetString(rdrTemp, 4)
            rowOBRACUN1("DATUMRODJENJA") = dsDefault.Db.GetDateTime(rdrTemp, 5)
            rowOBRACUN1("SPOL") = dsDefault.Db.GetString(rdrTemp, 6)
            rowOBRACUN1("TEKUCI") = dsDefault.Db.GetString(rdrTemp, 7)
            rowOBRACUN1("SIFRAOPISAPLACANJANETO") = dsDefault.Db.GetString(rdrTemp, 8)
            rowOBRACUN1("OPISPLACANJANETO") = dsDefault.Db.GetString(rdrTemp, 9)
            rowOBRACUN1("BROJMIROVINSKOG") = dsDefault.Db.GetString(rdrTemp, 10)
            rowOBRACUN1("BROJZDRAVSTVENOG") = dsDefault.Db.GetString(rdrTemp, 11)
            rowOBRACUN1("MBO") = dsDefault.Db.GetString(rdrTemp, 12)
            rowOBRACUN1("POSTOTAKOSLOBODJENJAODPOREZA") = dsDefault.Db.GetDecimal(rdrTemp, 13)
            rowOBRACUN1("KOEFICIJENT") = dsDefault.Db.GetDecimal(rdrTemp, 14)
            rowOBRACUN1("AKTIVAN") = dsDefault.Db.GetBoolean(rdrTemp, 15)
            rowOBRACUN1("DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI") = dsDefault.Db.GetDateTime(rdrTemp, 16)
            rowOBRACUN1("TJEDNIFONDSATI") = dsDefault.Db.GetDecimal(rdrTemp, 17)
            rowOBRACUN1("TJEDNIFONDSATISTAZ") = dsDefault.Db.GetDecimal(rdrTemp, 18)
            ' The years, months and days of staz are read as 16-bit integers.
            rowOBRACUN1("GODINESTAZA") = dsDefault.Db.GetInt16(rdrTemp, 19)
            rowOBRACUN1("MJESECISTAZA") = dsDefault.Db.GetInt16(rdrTemp, 20)
            rowOBRACUN1("DANISTAZA") = dsDefault.Db.GetInt16(rdrTemp, 21)
            rowOBRACUN1("DATUMPRESTANKARADNOGODNOSA") = dsDefault.Db.GetDateTime(rdrTemp, 22)
            rowOBRACUN1("ZBIRNINETO") = dsDefault.Db.GetBoolean(rdrTemp, 23)
            rowOBRACUN1("UZIMAUOBZIROSNOVICEDOPRINOSA") = dsDefault.Db.GetBoolean(rdrTemp, 24)
            rowOBRACUN1("IPIDENTIFIKATOR") = dsDefault.Db.GetString(rdrTemp, 25)
            ' The ids from here to ordinal 36 drive the lookups that follow. IDBENEFICIRANI and
            ' both opcina ids are read as strings, which matches the NVarChar parameters they are
            ' bound to below; the rest are Int32, matching Int parameters.
            rowOBRACUN1("IDBANKE") = dsDefault.Db.GetInt32(rdrTemp, 26)
            rowOBRACUN1("IDBENEFICIRANI") = dsDefault.Db.GetString(rdrTemp, 27)
            rowOBRACUN1("IDTITULA") = dsDefault.Db.GetInt32(rdrTemp, 28)
            rowOBRACUN1("IDRADNOMJESTO") = dsDefault.Db.GetInt32(rdrTemp, 29)
            rowOBRACUN1("IDSTRUCNASPREMA") = dsDefault.Db.GetInt32(rdrTemp, 30)
            rowOBRACUN1("POTREBNASTRUCNASPREMAIDSTRUCNASPREMA") = dsDefault.Db.GetInt32(rdrTemp, 31)
            rowOBRACUN1("IDSTRUKA") = dsDefault.Db.GetInt32(rdrTemp, 32)
            rowOBRACUN1("IDORGDIO") = dsDefault.Db.GetInt32(rdrTemp, 33)
            rowOBRACUN1("OPCINARADAIDOPCINE") = dsDefault.Db.GetString(rdrTemp, 34)
            rowOBRACUN1("OPCINASTANOVANJAIDOPCINE") = dsDefault.Db.GetString(rdrTemp, 35)
            rowOBRACUN1("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA") = dsDefault.Db.GetInt32(rdrTemp, 36)
        End If
        Finally
            ' rdrTemp stays Nothing if FetchData throws, hence the check; the reader is closed
            ' before its connection is handed back to dsDefault.
            If rdrTemp IsNot Nothing Then rdrTemp.Close()
            dsDefault.CloseConnection(rConnectionTemp)
        End Try

        ' Every lookup below follows one pattern: a non-null id is fetched on a fresh connection
        ' and copied only when a row comes back, and a null id resets the dependent columns
        ' without touching the database.
        If Not rowOBRACUN1.IsIDBANKENull Then
            rConnectionBanke = dsDefault.GetReadOnlyConnection
            Try
            myCMDBanke = rConnectionBanke.GetCommand("SELECT [NAZIVBANKE1], [NAZIVBANKE2], [NAZIVBANKE3], [VBDIBANKE], [ZRNBANKE] FROM [BANKE] (NOLOCK) WHERE [IDBANKE] = @IDBANKE ", False)
            If myCMDBanke.IDbCommand.Parameters.Count = 0 Then
                myCMDBanke.IDbCommand.Parameters.Add(New SqlParameter("@IDBANKE", SqlDbType.Int))
            End If
            ' The id is passed straight from the row, so the bank lookup always uses the IDBANKE
            ' just loaded from RADNIK, or the earlier value if no worker matched.
            myCMDBanke.SetParameter(0, rowOBRACUN1("IDBANKE"))
            rdrTempBanke = myCMDBanke.FetchData()
            If myCMDBanke.HasMoreRows Then

                rowOBRACUN1("NAZIVBANKE1") = dsDefault.Db.GetString(rdrTempBanke, 0)
                rowOBRACUN1("NAZIVBANKE2") = dsDefault.Db.GetString(rdrTempBanke, 1)
                rowOBRACUN1("NAZIVBANKE3") = dsDefault.Db.GetString(rdrTempBanke, 2)
                rowOBRACUN1("VBDIBANKE") = dsDefault.Db.GetString(rdrTempBanke, 3)
                rowOBRACUN1("ZRNBANKE") = dsDefault.Db.GetString(rdrTempBanke, 4)

            End If
            Finally
                If rdrTempBanke IsNot Nothing Then rdrTempBanke.Close()
                dsDefault.CloseConnection(rConnectionBanke)
            End Try
        Else
            ' A null bank id writes empty strings to the first name, VBDI and ZRN, but DBNull to
            ' the second and third names, so readers of these columns see two different kinds of
            ' cleared value.
            rowOBRACUN1("NAZIVBANKE1") = ""
            rowOBRACUN1("NAZIVBANKE2") = DBNull.Value
            rowOBRACUN1("NAZIVBANKE3") = DBNull.Value
            rowOBRACUN1("VBDIBANKE") = ""
            rowOBRACUN1("ZRNBANKE") = ""
        End If

        If Not rowOBRACUN1.IsIDBENEFICIRANINull Then
            rConnectionBeneficirani = dsDefault.GetReadOnlyConnection
            Try
            myCMDBeneficirani = rConnectionBeneficirani.GetCommand("SELECT [NAZIVBENEFICIRANI], [BROJPRIZNATIHMJESECI] FROM [BENEFICIRANI] (NOLOCK) WHERE [IDBENEFICIRANI] = @IDBENEFICIRANI ", False)
            If myCMDBeneficirani.IDbCommand.Parameters.Count = 0 Then
                ' The key is bound as a one-character NVarChar, matching the string read into
                ' IDBENEFICIRANI above.
                myCMDBeneficirani.IDbCommand.Parameters.Add(New SqlParameter("@IDBENEFICIRANI", SqlDbType.NVarChar, 1))
            End If
            myCMDBeneficirani.SetParameter(0, rowOBRACUN1("IDBENEFICIRANI"))
            rdrTempBeneficirani = myCMDBeneficirani.FetchData()
            ' BROJPRIZNATIHMJESECI set here is an input to the final POSTOTAKNASTAZ step; if no
            ' BENEFICIRANI row matches, it keeps whatever it held before.
            If myCMDBeneficirani.HasMoreRows Then

                rowOBRACUN1("NAZIVBENEFICIRANI") = dsDefault.Db.GetString(rdrTempBeneficirani, 0)
                rowOBRACUN1("BROJPRIZNATIHMJESECI") = dsDefault.Db.GetInt16(rdrTempBeneficirani, 1)

            End If
            Finally
                If rdrTempBeneficirani IsNot Nothing Then rdrTempBeneficirani.Close()
                dsDefault.CloseConnection(rConnectionBeneficirani)
            End Try
        Else
            rowOBRACUN1("NAZIVBENEFICIRANI") = ""
            ' Writing zero rather than DBNull keeps BROJPRIZNATIHMJESECI non-null, so the final
            ' recalculation still runs for a worker with no beneficirani id.
            rowOBRACUN1("BROJPRIZNATIHMJESECI") = 0
        End If

        If Not rowOBRACUN1.IsIDTITULANull Then
            rConnectionTitula = dsDefault.GetReadOnlyConnection
            Try
            ' Titula, radno mjesto, strucna sprema, struka and org dio each fetch a single name
            ' column; a null id gives an empty string in their Else branches.
            myCMDTitula = rConnectionTitula.GetCommand("SELECT [NAZIVTITULA] FROM [TITULA] (NOLOCK) WHERE [IDTITULA] = @IDTITULA ", False)
            If myCMDTitula.IDbCommand.Parameters.Count = 0 Then
                myCMDTitula.IDbCommand.Parameters.Add(New SqlParameter("@IDTITULA", SqlDbType.Int))
            End If
            myCMDTitula.SetParameter(0, rowOBRACUN1("IDTITULA"))
            rdrTempTitula = myCMDTitula.FetchData()
            If myCMDTitula.HasMoreRows Then
                rowOBRACUN1("NAZIVTITULA") = dsDefault.Db.GetString(rdrTempTitula, 0)
            End If
            Finally
                If rdrTempTitula IsNot Nothing Then rdrTempTitula.Close()
                dsDefault.CloseConnection(rConnectionTitula)
            End Try
        Else
            rowOBRACUN1("NAZIVTITULA") = ""
        End If

        If Not rowOBRACUN1.IsIDRADNOMJESTONull Then
            rConnectionRadnoMjesto = dsDefault.GetReadOnlyConnection
            Try
            myCMDRadnoMjesto = rConnectionRadnoMjesto.GetCommand("SELECT [NAZIVRADNOMJESTO] FROM [RADNOMJESTO] (NOLOCK) WHERE [IDRADNOMJESTO] = @IDRADNOMJESTO ", False)
            If myCMDRadnoMjesto.IDbCommand.Parameters.Count = 0 Then
                myCMDRadnoMjesto.IDbCommand.Parameters.Add(New SqlParameter("@IDRADNOMJESTO", SqlDbType.Int))
            End If
            myCMDRadnoMjesto.SetParameter(0, rowOBRACUN1("IDRADNOMJESTO"))
            rdrTempRadnoMjesto = myCMDRadnoMjesto.FetchData()
            If myCMDRadnoMjesto.HasMoreRows Then
                rowOBRACUN1("NAZIVRADNOMJESTO") = dsDefault.Db.GetString(rdrTempRadnoMjesto, 0)
            End If
            Finally
                If rdrTempRadnoMjesto IsNot Nothing Then rdrTempRadnoMjesto.Close()
                dsDefault.CloseConnection(rConnectionRadnoMjesto)
            End Try
        Else
            rowOBRACUN1("NAZIVRADNOMJESTO") = ""
        End If

        If Not rowOBRACUN1.IsIDSTRUCNASPREMANull Then
            rConnectionStrucnaSprema = dsDefault.GetReadOnlyConnection
            Try
            myCMDStrucnaSprema = rConnectionStrucnaSprema.GetCommand("SELECT [NAZIVSTRUCNASPREMA] FROM [STRUCNASPREMA] (NOLOCK) WHERE [IDSTRUCNASPREMA] = @IDSTRUCNASPREMA ", False)
            If myCMDStrucnaSprema.IDbCommand.Parameters.Count = 0 Then
                myCMDStrucnaSprema.IDbCommand.Parameters.Add(New SqlParameter("@IDSTRUCNASPREMA", SqlDbType.Int))
            End If
            myCMDStrucnaSprema.SetParameter(0, rowOBRACUN1("IDSTRUCNASPREMA"))
            rdrTempStrucnaSprema = myCMDStrucnaSprema.FetchData()
            If myCMDStrucnaSprema.HasMoreRows Then
                rowOBRACUN1("NAZIVSTRUCNASPREMA") = dsDefault.Db.GetString(rdrTempStrucnaSprema, 0)
            End If
            Finally
                If rdrTempStrucnaSprema IsNot Nothing Then rdrTempStrucnaSprema.Close()
                dsDefault.CloseConnection(rConnectionStrucnaSprema)
            End Try
        Else
            rowOBRACUN1("NAZIVSTRUCNASPREMA") = ""
        End If

        If Not rowOBRACUN1.IsPOTREBNASTRUCNASPREMAIDSTRUCNASPREMANull Then
            rConnectionPotrebnaStrucnaSpremaIdStrucnaSprema = dsDefault.GetReadOnlyConnection
            Try
            ' STRUCNASPREMA is read a second time, now keyed by the required-qualification id. The
            ' result goes to POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA, kept apart from
            ' NAZIVSTRUCNASPREMA filled by the block above.
            myCMDPotrebnaStrucnaSpremaIdStrucnaSprema = rConnectionPotrebnaStrucnaSpremaIdStrucnaSprema.GetCommand("SELECT [NAZIVSTRUCNASPREMA] AS POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA FROM [STRUCNASPREMA] (NOLOCK) WHERE [IDSTRUCNASPREMA] = @POTREBNASTRUCNASPREMAIDSTRUCNASPREMA ", False)
            If myCMDPotrebnaStrucnaSpremaIdStrucnaSprema.IDbCommand.Parameters.Count = 0 Then
                myCMDPotrebnaStrucnaSpremaIdStrucnaSprema.IDbCommand.Parameters.Add(New SqlParameter("@POTREBNASTRUCNASPREMAIDSTRUCNASPREMA", SqlDbType.Int))
            End If
            myCMDPotrebnaStrucnaSpremaIdStrucnaSprema.SetParameter(0, rowOBRACUN1("POTREBNASTRUCNASPREMAIDSTRUCNASPREMA"))
            rdrTempPotrebnaStrucnaSpremaIdStrucnaSprema = myCMDPotrebnaStrucnaSpremaIdStrucnaSprema.FetchData()
            If myCMDPotrebnaStrucnaSpremaIdStrucnaSprema.HasMoreRows Then
                rowOBRACUN1("POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA") = dsDefault.Db.GetString(rdrTempPotrebnaStrucnaSpremaIdStrucnaSprema, 0)
            End If
            Finally
                If rdrTempPotrebnaStrucnaSpremaIdStrucnaSprema IsNot Nothing Then rdrTempPotrebnaStrucnaSpremaIdStrucnaSprema.Close()
                dsDefault.CloseConnection(rConnectionPotrebnaStrucnaSpremaIdStrucnaSprema)
            End Try
        Else
            ' Unlike the actual-qualification block, a null id here writes DBNull, not an empty
            ' string.
            rowOBRACUN1("POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA") = DBNull.Value
        End If

        If Not rowOBRACUN1.IsIDSTRUKANull Then
            rConnectionStruka = dsDefault.GetReadOnlyConnection
            Try
            myCMDStruka = rConnectionStruka.GetCommand("SELECT [NAZIVSTRUKA] FROM [STRUKA] (NOLOCK) WHERE [IDSTRUKA] = @IDSTRUKA ", False)
            If myCMDStruka.IDbCommand.Parameters.Count = 0 Then
                myCMDStruka.IDbCommand.Parameters.Add(New SqlParameter("@IDSTRUKA", SqlDbType.Int))
            End If
            myCMDStruka.SetParameter(0, rowOBRACUN1("IDSTRUKA"))
            rdrTempStruka = myCMDStruka.FetchData()
            If myCMDStruka.HasMoreRows Then

                rowOBRACUN1("NAZIVSTRUKA") = dsDefault.Db.GetString(rdrTempStruka, 0)

            End If
            Finally
                If rdrTempStruka IsNot Nothing Then rdrTempStruka.Close()
                dsDefault.CloseConnection(rConnectionStruka)
            End Try
        Else
            rowOBRACUN1("NAZIVSTRUKA") = ""
        End If

        If Not rowOBRACUN1.IsIDORGDIONull Then
            rConnectionOrgDio = dsDefault.GetReadOnlyConnection
            Try
            myCMDOrgDio = rConnectionOrgDio.GetCommand("SELECT [ORGANIZACIJSKIDIO] FROM [ORGDIO] (NOLOCK) WHERE [IDORGDIO] = @IDORGDIO ", False)
            If myCMDOrgDio.IDbCommand.Parameters.Count = 0 Then
                myCMDOrgDio.IDbCommand.Parameters.Add(New SqlParameter("@IDORGDIO", SqlDbType.Int))
            End If
            myCMDOrgDio.SetParameter(0, rowOBRACUN1("IDORGDIO"))
            rdrTempOrgDio = myCMDOrgDio.FetchData()
            If myCMDOrgDio.HasMoreRows Then

                ' The name is stored under the same column name in the row, ORGANIZACIJSKIDIO.
                rowOBRACUN1("ORGANIZACIJSKIDIO") = dsDefault.Db.GetString(rdrTempOrgDio, 0)

            End If
            Finally
                If rdrTempOrgDio IsNot Nothing Then rdrTempOrgDio.Close()
                dsDefault.CloseConnection(rConnectionOrgDio)
            End Try
        Else
            rowOBRACUN1("ORGANIZACIJSKIDIO") = ""
        End If

        'OpcinaRadaIdOpcine
        If Not rowOBRACUN1.IsOPCINARADAIDOPCINENull Then
            rConnectionOpcinaRadaIdOpcine = dsDefault.GetReadOnlyConnection
            Try
            ' OPCINA is queried once for the work municipality and once, in the next block, for
            ' the residence municipality. Each query is bound by a four-character NVarChar id and
            ' writes NAZIVOPCINE and PRIREZ into its own prefixed pair of columns.
            myCMDOpcinaRadaIdOpcine = rConnectionOpcinaRadaIdOpcine.GetCommand("SELECT [NAZIVOPCINE] AS OPCINARADANAZIVOPCINE, [PRIREZ] AS OPCINARADAPRIREZ FROM [OPCINA] (NOLOCK) WHERE [IDOPCINE] = @OPCINARADAIDOPCINE ", False)
            If myCMDOpcinaRadaIdOpcine.IDbCommand.Parameters.Count = 0 Then
                myCMDOpcinaRadaIdOpcine.IDbCommand.Parameters.Add(New SqlParameter("@OPCINARADAIDOPCINE", SqlDbType.NVarChar, 4))
            End If
            myCMDOpcinaRadaIdOpcine.SetParameter(0, rowOBRACUN1("OPCINARADAIDOPCINE"))
            rdrTempOpcinaRadaIdOpcine = myCMDOpcinaRadaIdOpcine.FetchData()
            If myCMDOpcinaRadaIdOpcine.HasMoreRows Then

                rowOBRACUN1("OPCINARADANAZIVOPCINE") = dsDefault.Db.GetString(rdrTempOpcinaRadaIdOpcine, 0)
                ' PRIREZ is read as a decimal; the row keeps a separate PRIREZ per municipality,
                ' so work and residence can differ.
                rowOBRACUN1("OPCINARADAPRIREZ") = dsDefault.Db.GetDecimal(rdrTempOpcinaRadaIdOpcine, 1)

            End If
            Finally
                If rdrTempOpcinaRadaIdOpcine IsNot Nothing Then rdrTempOpcinaRadaIdOpcine.Close()
                dsDefault.CloseConnection(rConnectionOpcinaRadaIdOpcine)
            End Try
        Else
            ' A null work-municipality id clears both its name and its PRIREZ to DBNull.
            rowOBRACUN1("OPCINARADANAZIVOPCINE") = DBNull.Value
            rowOBRACUN1("OPCINARADAPRIREZ") = DBNull.Value
        End If

        'OpcinaStanovanjaIdOpcine
        If Not rowOBRACUN1.IsOPCINASTANOVANJAIDOPCINENull Then
            rConnectionOpcinaStanovanjaIdOpcine = dsDefault.GetReadOnlyConnection
            Try
            ' This block has the same shape as the work-municipality block, but reads
            ' OPCINASTANOVANJAIDOPCINE and fills the STANOVANJA columns.
            myCMDOpcinaStanovanjaIdOpcine = rConnectionOpcinaStanovanjaIdOpcine.GetCommand("SELECT [NAZIVOPCINE] AS OPCINASTANOVANJANAZIVOPCINE, [PRIREZ] AS OPCINASTANOVANJAPRIREZ FROM [OPCINA] (NOLOCK) WHERE [IDOPCINE] = @OPCINASTANOVANJAIDOPCINE ", False)
            If myCMDOpcinaStanovanjaIdOpcine.IDbCommand.Parameters.Count = 0 Then
                myCMDOpcinaStanovanjaIdOpcine.IDbCommand.Parameters.Add(New SqlParameter("@OPCINASTANOVANJAIDOPCINE", SqlDbType.NVarChar, 4))
            End If
            myCMDOpcinaStanovanjaIdOpcine.SetParameter(0, rowOBRACUN1("OPCINASTANOVANJAIDOPCINE"))
            rdrTempOpcinaStanovanjaIdOpcine = myCMDOpcinaStanovanjaIdOpcine.FetchData()
            If myCMDOpcinaStanovanjaIdOpcine.HasMoreRows Then

                rowOBRACUN1("OPCINASTANOVANJANAZIVOPCINE") = dsDefault.Db.GetString(rdrTempOpcinaStanovanjaIdOpcine, 0)
                rowOBRACUN1("OPCINASTANOVANJAPRIREZ") = dsDefault.Db.GetDecimal(rdrTempOpcinaStanovanjaIdOpcine, 1)

            End If
            Finally
                If rdrTempOpcinaStanovanjaIdOpcine IsNot Nothing Then rdrTempOpcinaStanovanjaIdOpcine.Close()
                dsDefault.CloseConnection(rConnectionOpcinaStanovanjaIdOpcine)
            End Try
        Else
            ' A null residence id clears both columns to DBNull, the same as for the work
            ' municipality.
            rowOBRACUN1("OPCINASTANOVANJANAZIVOPCINE") = DBNull.Value
            rowOBRACUN1("OPCINASTANOVANJAPRIREZ") = DBNull.Value
        End If


        'RadnikPorezIDoprinosIdSkupPorezAIDoprinosa

        If Not rowOBRACUN1.IsRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSANull Then
            rConnectionRadnikPorezIDoprinosIdSkupPorezAIDoprinosa = dsDefault.GetReadOnlyConnection
            Try
            ' The SKUPPOREZAIDOPRINOSA name is looked up through the id that the worker query read
            ' at ordinal 36.
            myCMDRadnikPorezIDoprinosIdSkupPorezAIDoprinosa = rConnectionRadnikPorezIDoprinosIdSkupPorezAIDoprinosa.GetCommand("SELECT [NAZIVSKUPPOREZAIDOPRINOSA] AS RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA FROM [SKUPPOREZAIDOPRINOSA] (NOLOCK) WHERE [IDSKUPPOREZAIDOPRINOSA] = @RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA ", False)
            If myCMDRadnikPorezIDoprinosIdSkupPorezAIDoprinosa.IDbCommand.Parameters.Count = 0 Then
                myCMDRadnikPorezIDoprinosIdSkupPorezAIDoprinosa.IDbCommand.Parameters.Add(New SqlParameter("@RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA", SqlDbType.Int))
            End If
            myCMDRadnikPorezIDoprinosIdSkupPorezAIDoprinosa.SetParameter(0, rowOBRACUN1("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA"))
            rdrTempRadnikPorezIDoprinosIdSkupPorezAIDoprinosa = myCMDRadnikPorezIDoprinosIdSkupPorezAIDoprinosa.FetchData()
            If myCMDRadnikPorezIDoprinosIdSkupPorezAIDoprinosa.HasMoreRows Then
                rowOBRACUN1("RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA") = dsDefault.Db.GetString(rdrTempRadnikPorezIDoprinosIdSkupPorezAIDoprinosa, 0)
            End If
            Finally
                If rdrTempRadnikPorezIDoprinosIdSkupPorezAIDoprinosa IsNot Nothing Then rdrTempRadnikPorezIDoprinosIdSkupPorezAIDoprinosa.Close()
                dsDefault.CloseConnection(rConnectionRadnikPorezIDoprinosIdSkupPorezAIDoprinosa)
            End Try
        Else
            ' A null set id clears the name to DBNull.
            rowOBRACUN1("RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA") = DBNull.Value
        End If

        ' POSTOTAKNASTAZ is recomputed only when rowOBRACUN has DATUMOBRACUNASTAZA and
        ' tjednifondsatiobracun and this row has BROJPRIZNATIHMJESECI; otherwise it keeps its
        ' earlier value. For example, a worker with no beneficirani id arrives here with
        ' BROJPRIZNATIHMJESECI = 0 and is recomputed, while one whose id matched no BENEFICIRANI
        ' row and held DBNull before is skipped.
        If Not rowOBRACUN.IsDATUMOBRACUNASTAZANull AndAlso Not rowOBRACUN.IstjednifondsatiobracunNull AndAlso Not rowOBRACUN1.IsBROJPRIZNATIHMJESECINull Then
            ' CInt converts the Int16 month count. The function gets the configured connection
            ' string rather than any connection opened above, and by this point all of those have
            ' been closed.
            rowOBRACUN1.POSTOTAKNASTAZ = PovecanjeKoeficijentaZaStaz(rowOBRACUN1.IDRADNIK, rowOBRACUN.DATUMOBRACUNASTAZA, rowOBRACUN.tjednifondsatiobracun, CInt(rowOBRACUN1.BROJPRIZNATIHMJESECI), Configuration.ConnectionString.ToString)
        End If

    End Sub
End Class
