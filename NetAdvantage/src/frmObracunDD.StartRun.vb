' Starts a new OBRACUN run of type "DD" for the rows marked in UltraGrid1. It refuses to start
' when no row is marked or when the payout month or year is DBNull. Otherwise it builds one
' OBRACUN header row and one OBRACUN1 row per marked row in ObracunDataSet1. Each OBRACUN1 row is
' filled from a RADNIK query and then from a chain of single-row lookups. Each lookup uses its own
' read-only connection, which is closed before the next one opens, and a non-null key with no
' matching row raises ForeignKeyNotFoundException out of the method. m_bDisablePosCHange stays
' True while rows are added and Obracun_Za_Sve runs. On success the start button switches to its
' "dodaj" state and the second tab is enabled and selected.
Imports Vallevan.Win
Imports Microsoft.ApplicationBlocks.Data
Imports System.Data.SqlClient

Partial Public Class frmObracunDD
    Inherits System.Windows.Forms.Form

    Private Sub ZapocniObracun()
        ' Counts marked rows only to decide whether to go on; the second loop re-tests the same
        ' cell, so three marked rows out of ten give 3 here and three OBRACUN1 rows later.
        Dim intOznaceniRadnici As Integer = 0
        Dim i As Integer
        For i = 0 To UltraGrid1.Rows.Count - 1
            If UltraGrid1.Rows(i).Cells("oznacen").Value = True Then
                intOznaceniRadnici += 1
            End If
        Next
        If intOznaceniRadnici = 0 Then
            MsgBox("Nema označenih radnika")
            Exit Sub
        End If

        ' Or evaluates both operands; either payout field being DBNull stops the run before the
        ' status window opens or any row is created.
        If IsDBNull(MjesecIsplate.Value) Or IsDBNull(GodinaIsplate.Value) Then
            MsgBox("Nepotpuni parametri obracuna!")
            Exit Sub
        End If
        ' The local shares its name with its type. It is closed in the Finally, so the window goes
        ' away on both success and exception.
        Dim frmStatus As New frmStatus()
        ' The wait cursor is set just before the Try so that the Finally's reset to
        ' Cursors.Default always pairs with it.
        Cursor = Cursors.WaitCursor
        Try
        frmStatus.Show("Priprema i početni obračun u tijeku...")
        ' moguceispravke is set True before any row exists, and the Finally does not reset it, so
        ' it stays True even when a later lookup throws.
        moguceispravke = True
        ' podesiparametreobracuna and NapuniBrutoElemente run before the header row is built, so
        ' they have already run whether or not the row loop later succeeds.
        podesiparametreobracuna()
        NapuniBrutoElemente()


        'Prisilimo da enter ikonu ponasa kao tab taster.
        MakeEnterActLikeTab(ugrdBruto)
        MakeEnterActLikeTab(ugrdObustave)

        ' m_cm is bound through the form's BindingContext to OBRACUN1, the same table the loop
        ' below fills; its Count decides the button state near the end.
        m_cm = Me.BindingContext(ObracunDataSet1, "OBRACUN1")
        ' The position-change handler is called directly with Nothing for both arguments, once
        ' here before any rows are added and again after Obracun_Za_Sve.
        m_cm_PositionChanged(Nothing, Nothing)

        ' Set for the whole time rows are created and for Obracun_Za_Sve. It is cleared after both,
        ' and by the Finally when a lookup below throws.
        m_bDisablePosCHange = True

        ' One header row per run. Fixed "00"/"0000" placeholder strings fill the six mjesec,
        ' godina and fond columns, numeric and flag columns start at 0 or False, and only
        ' idobracun, SVRHAOBRACUNA and the constant "DD" carry run-specific values.
        Dim dr As DataRow = ObracunDataSet1.OBRACUN.NewRow
        dr("mjesecobracuna") = "00"
        dr("godinaobracuna") = "0000"
        dr("mjesecisplate") = "00"
        dr("godinaisplate") = "0000"
        dr("tjednifondsatiobracun") = "00"
        dr("mjesecnifondsatiobracun") = "00"
        ' idobracun takes SIFRAOBRACUNA.Value, and every OBRACUN1 row below takes the same value,
        ' which ties the detail rows to this header.
        dr("idobracun") = SIFRAOBRACUNA.Value
        dr("osnovnioo") = 0
        dr("obracunskaosnovica") = 0
        ' Today() carries the date with a zero time part.
        dr("datumobracunastaza") = Today()
        dr("obrpostotnih") = False
        dr("obrfiksnih") = False
        dr("obrkreditnih") = False
        dr("zaklj") = 0
        dr("SVRHAOBRACUNA") = INFRTXTOPIS.Value
        dr("VRSTAOBRACUNA") = "DD"
        ObracunDataSet1.OBRACUN.Rows.Add(dr)
        ' Commits any pending edit on the OBRACUN currency manager once the row is in the table.
        BindingContext(ObracunDataSet1.OBRACUN).EndCurrentEdit()


        ' Second pass over the grid. Unmarked rows are skipped, so OBRACUN1 rows are added in grid
        ' order, one per marked row.
        For i = 0 To UltraGrid1.Rows.Count - 1
            If UltraGrid1.Rows(i).Cells("oznacen").Value = True Then
                ' The typed OBRACUN1Row is needed for the Is...Null helpers below, which test key
                ' columns that the RADNIK read has just filled. The row is added to the table
                ' before its lookup columns are written.
                Dim dr1 As ZalbeNex.OBRACUNDataSet.OBRACUN1Row = ObracunDataSet1.OBRACUN1.NewRow()
                dr1("idradnik") = UltraGrid1.Rows(i).Cells("idradnik").Value
                dr1("idobracun") = SIFRAOBRACUNA.Value
                dr1("OBRACUNATIPRIREZ") = 0
                dr1("FAKTOO") = 0
                dr1("ISKORISTENOOO") = 0
                ' SIFRAOPCINESTANOVANJA is copied from the grid cell, while the
                ' OPCINASTANOVANJAIDOPCINE column set further down comes from the RADNIK query, so
                ' the two are read from different sources.
                dr1("SIFRAOPCINESTANOVANJA") = UltraGrid1.Rows(i).Cells("OPCINASTANOVANJAIDOPCINE").Value
                dr1("obracunskikoeficijent") = 0
                ObracunDataSet1.OBRACUN1.Rows.Add(dr1)

                'Get data for new line.
                Dim dsRadnik1 As Object = New Vallevan.Data.DataStore(New Vallevan.Data.SqlServerHandler(), ZalbeNex.Configuration.ConnectionString)
                '#RADNIKCommand
                Dim roRadnikConnection1 As Vallevan.Data.ReadOnlyConnection = dsRadnik1.GetReadOnlyConnection()
                ' Ordinal 5 is the constant '' AS a, which no assignment reads. PREZIME to SPOL
                ' use 0 to 4 and TEKUCI jumps to 6, so each later ordinal equals the item's SELECT
                ' position; IDBANKE, the 26th item, is read at 25. Inserting a column shifts every
                ' ordinal after it.
                Dim roRadnikCommand1AsDRO As Vallevan.Data.ReadOnlyCommand = roRadnikConnection1.GetCommand("SELECT [PREZIME], [IME], [JMBG], [DATUMRODJENJA], [SPOL], '' AS a, [TEKUCI], [SIFRAOPISAPLACANJANETO], [OPISPLACANJANETO], [BROJMIROVINSKOG], [BROJZDRAVSTVENOG], [MBO], [POSTOTAKOSLOBODJENJAODPOREZA], [KOEFICIJENT], [AKTIVAN], [DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI], [TJEDNIFONDSATI], [TJEDNIFONDSATISTAZ], [GODINESTAZA], [MJESECISTAZA], [DANISTAZA], [DATUMPRESTANKARADNOGODNOSA], [ZBIRNINETO], [UZIMAUOBZIROSNOVICEDOPRINOSA], [IPIDENTIFIKATOR], [IDBANKE], [IDBENEFICIRANI], [IDORGDIO], [IDTITULA], [IDRADNOMJESTO], [IDSTRUCNASPREMA], [POTREBNASTRUCNASPREMAIDSTRUCNASPREMA] AS POTREBNASTRUCNASPREMAIDSTRUCNASPREMA, [IDSTRUKA], [OPCINARADAIDOPCINE] AS OPCINARADAIDOPCINE, [OPCINASTANOVANJAIDOPCINE] AS OPCINASTANOVANJAIDOPCINE, [RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA] AS RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA FROM [RADNIK] (NOLOCK) WHERE [IDRADNIK] = @IDRADNIK ", False)
                '#RADNIKParameters
                If roRadnikCommand1AsDRO.IDbCommand.Parameters.Count = 0 Then
                    ' The parameter is added only when the command has none, so a command that
                    ' already carries @IDRADNIK is not given a second one; SetParameter then
                    ' addresses it by index 0.
                    roRadnikCommand1AsDRO.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDRADNIK", SqlDbType.Int))
                End If
                roRadnikCommand1AsDRO.SetParameter(0, dr1("IDRADNIK"))
                Dim readerRadnik As IDataReader = roRadnikCommand1AsDRO.FetchData()
                ' No RADNIK row for the id: the reader and connection are closed first, then
                ' ForeignKeyNotFoundException is raised with the "inex" resource text formatted
                ' with the table name. The OBRACUN row and any OBRACUN1 rows added so far stay in
                ' the dataset.
                If Not roRadnikCommand1AsDRO.HasMoreRows Then
                    readerRadnik.Close()
                    dsRadnik1.CloseConnection(roRadnikConnection1)
                    Throw New Vallevan.ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "RADNIK"))
                End If
                ' Each value goes through dsRadnik1.Db's typed getter for its ordinal, and the
                ' getter has to match the column type, e.g. GetInt16 for GODINESTAZA, MJESECISTAZA
                ' and DANISTAZA at 18 to 20.
                dr1("PREZIME") = dsRadnik1.Db.GetString(readerRadnik, 0)
                dr1("IME") = dsRadnik1.Db.GetString(readerRadnik, 1)
                dr1("JMBG") = dsRadnik1.Db.GetString(readerRadnik, 2)
                dr1("DATUMRODJENJA") = dsRadnik1.Db.GetDateTime(readerRadnik, 3)
                dr1("SPOL") = dsRadnik1.Db.GetString(readerRadnik, 4)
                dr1("TEKUCI") = dsRadnik1.Db.GetString(readerRadnik, 6)
                dr1("SIFRAOPISAPLACANJANETO") = dsRadnik1.Db.GetString(readerRadnik, 7)
                dr1("OPISPLACANJANETO") = dsRadnik1.Db.GetString(readerRadnik, 8)
                dr1("BROJMIROVINSKOG") = dsRadnik1.Db.GetString(readerRadnik, 9)
                dr1("BROJZDRAVSTVENOG") = dsRadnik1.Db.GetString(readerRadnik, 10)
                dr1("MBO") = dsRadnik1.Db.GetString(readerRadnik, 11)
                dr1("POSTOTAKOSLOBODJENJAODPOREZA") = dsRadnik1.Db.GetDecimal(readerRadnik, 12)
                dr1("KOEFICIJENT") = dsRadnik1.Db.GetDecimal(readerRadnik, 13)
                dr1("AKTIVAN") = dsRadnik1.Db.GetBoolean(readerRadnik, 14)
                dr1("DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI") = dsRadnik1.Db.GetDateTime(readerRadnik, 15)
                dr1("TJEDNIFONDSATI") = dsRadnik1.Db.GetDecimal(readerRadnik, 16)
                dr1("TJEDNIFONDSATISTAZ") = dsRadnik1.Db.GetDecimal(readerRadnik, 17)
                dr1("GODINESTAZA") = dsRadnik1.Db.GetInt16(readerRadnik, 18)
                dr1("MJESECISTAZA") = dsRadnik1.Db.GetInt16(readerRadnik, 19)
                dr1("DANISTAZA") = dsRadnik1.Db.GetInt16(readerRadnik, 20)
                dr1("DATUMPRESTANKARADNOGODNOSA") = dsRadnik1.Db.GetDateTime(readerRadnik, 21)
                dr1("ZBIRNINETO") = dsRadnik1.Db.GetBoolean(readerRadnik, 22)
                dr1("UZIMAUOBZIROSNOVICEDOPRINOSA") = dsRadnik1.Db.GetBoolean(readerRadnik, 23)
                dr1("IPIDENTIFIKATOR") = dsRadnik1.Db.GetString(readerRadnik, 24)
                dr1("IDBANKE") = dsRadnik1.Db.GetInt32(readerRadnik, 25)
                dr1("IDBENEFICIRANI") = dsRadnik1.Db.GetString(readerRadnik, 26)
                dr1("IDORGDIO") = dsRadnik1.Db.GetInt32(readerRadnik, 27)
                dr1("IDTITULA") = dsRadnik1.Db.GetInt32(readerRadnik, 28)
                dr1("IDRADNOMJESTO") = dsRadnik1.Db.GetInt32(readerRadnik, 29)
                dr1("IDSTRUCNASPREMA") = dsRadnik1.Db.GetInt32(readerRadnik, 30)
                dr1("POTREBNASTRUCNASPREMAIDSTRUCNASPREMA") = dsRadnik1.Db.GetInt32(readerRadnik, 31)
                dr1("IDSTRUKA") = dsRadnik1.Db.GetInt32(readerRadnik, 32)
                dr1("OPCINARADAIDOPCINE") = dsRadnik1.Db.GetString(readerRadnik, 33)
                dr1("OPCINASTANOVANJAIDOPCINE") = dsRadnik1.Db.GetString(readerRadnik, 34)
                dr1("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA") = dsRadnik1.Db.GetInt32(readerRadnik, 35)
                ' The RADNIK reader and connection are closed before any lookup opens, so at most
                ' one connection from dsRadnik1 is open at a time.
                readerRadnik.Close()
                dsRadnik1.CloseConnection(roRadnikConnection1)

                ' Every lookup below follows one pattern: when the key read from RADNIK is null,
                ' write defaults; otherwise query one row by key and throw
                ' ForeignKeyNotFoundException if none exists.
                If Not dr1.IsIDBANKENull() Then
                    '#BANKECommand
                    Dim roBankeConnection As Vallevan.Data.ReadOnlyConnection = dsRadnik1.GetReadOnlyConnection()
                    ' Every query here uses the (NOLOCK) table hint, so SQL Server reads without
                    ' taking shared locks and can return uncommitted data.
                    Dim roBankeCommandAsDRO As Vallevan.Data.ReadOnlyCommand = roBankeConnection.GetCommand("SELECT [NAZIVBANKE1], [NAZIVBANKE2], [NAZIVBANKE3], [VBDIBANKE], [ZRNBANKE] FROM [BANKE] (NOLOCK) WHERE [IDBANKE] = @IDBANKE ", False)
                    '#BANKEParameters
                    If roBankeCommandAsDRO.IDbCommand.Parameters.Count = 0 Then
                        roBankeCommandAsDRO.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDBANKE", SqlDbType.Int))
                    End If
                    roBankeCommandAsDRO.SetParameter(0, dr1("IDBANKE"))
                    Dim readerBanke As IDataReader = roBankeCommandAsDRO.FetchData()
                    If Not roBankeCommandAsDRO.HasMoreRows Then
                        readerBanke.Close()
                        dsRadnik1.CloseConnection(roBankeConnection)
                        Throw New Vallevan.ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "BANKE"))
                    End If
                    dr1("NAZIVBANKE1") = dsRadnik1.Db.GetString(readerBanke, 0)
                    dr1("NAZIVBANKE2") = dsRadnik1.Db.GetString(readerBanke, 1)
                    dr1("NAZIVBANKE3") = dsRadnik1.Db.GetString(readerBanke, 2)
                    dr1("VBDIBANKE") = dsRadnik1.Db.GetString(readerBanke, 3)
                    dr1("ZRNBANKE") = dsRadnik1.Db.GetString(readerBanke, 4)
                    readerBanke.Close()
                    dsRadnik1.CloseConnection(roBankeConnection)
                Else
                    ' Without a bank, NAZIVBANKE1, VBDIBANKE and ZRNBANKE get empty strings while
                    ' NAZIVBANKE2 and NAZIVBANKE3 get DBNull, so readers of these columns meet
                    ' both forms.
                    dr1("NAZIVBANKE1") = ""
                    dr1("NAZIVBANKE2") = DBNull.Value
                    dr1("NAZIVBANKE3") = DBNull.Value
                    dr1("VBDIBANKE") = ""
                    dr1("ZRNBANKE") = ""
                End If
                If Not dr1.IsIDBENEFICIRANINull() Then
                    '#BENEFICIRANICommand
                    Dim roBeneficiraniConnection As Vallevan.Data.ReadOnlyConnection = dsRadnik1.GetReadOnlyConnection()
                    Dim roBeneficiraniCommandAsDRO As Vallevan.Data.ReadOnlyCommand = roBeneficiraniConnection.GetCommand("SELECT [NAZIVBENEFICIRANI], [BROJPRIZNATIHMJESECI] FROM [BENEFICIRANI] (NOLOCK) WHERE [IDBENEFICIRANI] = @IDBENEFICIRANI ", False)
                    '#BENEFICIRANIParameters
                    If roBeneficiraniCommandAsDRO.IDbCommand.Parameters.Count = 0 Then
                        ' IDBENEFICIRANI is a one-character NVarChar key, matching its GetString
                        ' read at ordinal 26, unlike the Int keys of most other lookups.
                        roBeneficiraniCommandAsDRO.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDBENEFICIRANI", SqlDbType.NVarChar, 1))
                    End If
                    roBeneficiraniCommandAsDRO.SetParameter(0, dr1("IDBENEFICIRANI"))
                    Dim readerBeneficirani As IDataReader = roBeneficiraniCommandAsDRO.FetchData()
                    If Not roBeneficiraniCommandAsDRO.HasMoreRows Then
                        readerBeneficirani.Close()
                        dsRadnik1.CloseConnection(roBeneficiraniConnection)
                        Throw New Vallevan.ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "BENEFICIRANI"))
                    End If
                    dr1("NAZIVBENEFICIRANI") = dsRadnik1.Db.GetString(readerBeneficirani, 0)
                    dr1("BROJPRIZNATIHMJESECI") = dsRadnik1.Db.GetInt16(readerBeneficirani, 1)
                    readerBeneficirani.Close()
                    dsRadnik1.CloseConnection(roBeneficiraniConnection)
                Else
                    ' With no key, BROJPRIZNATIHMJESECI defaults to 0 rather than DBNull.
                    dr1("NAZIVBENEFICIRANI") = ""
                    dr1("BROJPRIZNATIHMJESECI") = 0
                End If
                If Not dr1.IsIDORGDIONull() Then
                    '#ORGDIOCommand
                    Dim roOrgDioConnection As Vallevan.Data.ReadOnlyConnection = dsRadnik1.GetReadOnlyConnection()
                    Dim roOrgDioCommandAsDRO As Vallevan.Data.ReadOnlyCommand = roOrgDioConnection.GetCommand("SELECT [ORGANIZACIJSKIDIO] FROM [ORGDIO] (NOLOCK) WHERE [IDORGDIO] = @IDORGDIO ", False)
                    '#ORGDIOParameters
                    If roOrgDioCommandAsDRO.IDbCommand.Parameters.Count = 0 Then
                        roOrgDioCommandAsDRO.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDORGDIO", SqlDbType.Int))
                    End If
                    roOrgDioCommandAsDRO.SetParameter(0, dr1("IDORGDIO"))
                    Dim readerOrgDio As IDataReader = roOrgDioCommandAsDRO.FetchData()
                    If Not roOrgDioCommandAsDRO.HasMoreRows Then
                        readerOrgDio.Close()
                        dsRadnik1.CloseConnection(roOrgDioConnection)
                        Throw New Vallevan.ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "ORGDIO"))
                    End If
                    dr1("ORGANIZACIJSKIDIO") = dsRadnik1.Db.GetString(readerOrgDio, 0)
                    readerOrgDio.Close()
                    dsRadnik1.CloseConnection(roOrgDioConnection)
                Else
                    dr1("ORGANIZACIJSKIDIO") = ""
                End If
                If Not dr1.IsIDTITULANull() Then
                    '#TITULACommand
                    Dim roTitulaConnection As Vallevan.Data.ReadOnlyConnection = dsRadnik1.GetReadOnlyConnection()
                    Dim roTitulaCommandAsDRO As Vallevan.Data.ReadOnlyCommand = roTitulaConnection.GetCommand("SELECT [NAZIVTITULA] FROM [TITULA] (NOLOCK) WHERE [IDTITULA] = @IDTITULA ", False)
                    '#TITULAParameters
                    If roTitulaCommandAsDRO.IDbCommand.Parameters.Count = 0 Then
                        roTitulaCommandAsDRO.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDTITULA", SqlDbType.Int))
                    End If
                    roTitulaCommandAsDRO.SetParameter(0, dr1("IDTITULA"))
                    Dim readerTitula As IDataReader = roTitulaCommandAsDRO.FetchData()
                    If Not roTitulaCommandAsDRO.HasMoreRows Then
                        readerTitula.Close()
                        dsRadnik1.CloseConnection(roTitulaConnection)
                        Throw New Vallevan.ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "TITULA"))
                    End If
                    dr1("NAZIVTITULA") = dsRadnik1.Db.GetString(readerTitula, 0)
                    readerTitula.Close()
                    dsRadnik1.CloseConnection(roTitulaConnection)
                Else
                    dr1("NAZIVTITULA") = ""
                End If
                If Not dr1.IsIDRADNOMJESTONull() Then
                    '#RADNOMJESTOCommand
                    Dim roRadnoMjestoConnection As Vallevan.Data.ReadOnlyConnection = dsRadnik1.GetReadOnlyConnection()
                    Dim roRadnoMjestoCommandAsDRO As Vallevan.Data.ReadOnlyCommand = roRadnoMjestoConnection.GetCommand("SELECT [NAZIVRADNOMJESTO] FROM [RADNOMJESTO] (NOLOCK) WHERE [IDRADNOMJESTO] = @IDRADNOMJESTO ", False)
                    '#RADNOMJESTOParameters
                    If roRadnoMjestoCommandAsDRO.IDbCommand.Parameters.Count = 0 Then
                        roRadnoMjestoCommandAsDRO.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDRADNOMJESTO", SqlDbType.Int))
                    End If
                    roRadnoMjestoCommandAsDRO.SetParameter(0, dr1("IDRADNOMJESTO"))
                    Dim readerRadnoMjesto As IDataReader = roRadnoMjestoCommandAsDRO.FetchData()
                    If Not roRadnoMjestoCommandAsDRO.HasMoreRows Then
                        readerRadnoMjesto.Close()
                        dsRadnik1.CloseConnection(roRadnoMjestoConnection)
                        Throw New Vallevan.ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "RADNOMJESTO"))
                    End If
                    dr1("NAZIVRADNOMJESTO") = dsRadnik1.Db.GetString(readerRadnoMjesto, 0)
                    readerRadnoMjesto.Close()
                    dsRadnik1.CloseConnection(roRadnoMjestoConnection)
                Else
                    dr1("NAZIVRADNOMJESTO") = ""
                End If
                If Not dr1.IsIDSTRUCNASPREMANull() Then
                    '#STRUCNASPREMACommand
                    Dim roStrucnaSpremaConnection As Vallevan.Data.ReadOnlyConnection = dsRadnik1.GetReadOnlyConnection()
                    Dim roStrucnaSpremaCommandAsDRO As Vallevan.Data.ReadOnlyCommand = roStrucnaSpremaConnection.GetCommand("SELECT [NAZIVSTRUCNASPREMA] FROM [STRUCNASPREMA] (NOLOCK) WHERE [IDSTRUCNASPREMA] = @IDSTRUCNASPREMA ", False)
                    '#STRUCNASPREMAParameters
                    If roStrucnaSpremaCommandAsDRO.IDbCommand.Parameters.Count = 0 Then
                        roStrucnaSpremaCommandAsDRO.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDSTRUCNASPREMA", SqlDbType.Int))
                    End If
                    roStrucnaSpremaCommandAsDRO.SetParameter(0, dr1("IDSTRUCNASPREMA"))
                    Dim readerStrucnaSprema As IDataReader = roStrucnaSpremaCommandAsDRO.FetchData()
                    If Not roStrucnaSpremaCommandAsDRO.HasMoreRows Then
                        readerStrucnaSprema.Close()
                        dsRadnik1.CloseConnection(roStrucnaSpremaConnection)
                        Throw New Vallevan.ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "STRUCNASPREMA"))
                    End If
                    dr1("NAZIVSTRUCNASPREMA") = dsRadnik1.Db.GetString(readerStrucnaSprema, 0)
                    readerStrucnaSprema.Close()
                    dsRadnik1.CloseConnection(roStrucnaSpremaConnection)
                Else
                    dr1("NAZIVSTRUCNASPREMA") = ""
                End If
                If Not dr1.IsPOTREBNASTRUCNASPREMAIDSTRUCNASPREMANull() Then
                    '#STRUCNASPREMA1Command
                    Dim roStrucnaSprema1Connection As Vallevan.Data.ReadOnlyConnection = dsRadnik1.GetReadOnlyConnection()
                    ' STRUCNASPREMA is read a second time for the POTREBNA key, and the result
                    ' goes to POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA so it does not overwrite
                    ' NAZIVSTRUCNASPREMA from the previous lookup.
                    Dim roStrucnaSprema1CommandAsDRO As Vallevan.Data.ReadOnlyCommand = roStrucnaSprema1Connection.GetCommand("SELECT [NAZIVSTRUCNASPREMA] AS POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA FROM [STRUCNASPREMA] (NOLOCK) WHERE [IDSTRUCNASPREMA] = @POTREBNASTRUCNASPREMAIDSTRUCNASPREMA ", False)
                    '#STRUCNASPREMA1Parameters
                    If roStrucnaSprema1CommandAsDRO.IDbCommand.Parameters.Count = 0 Then
                        roStrucnaSprema1CommandAsDRO.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@POTREBNASTRUCNASPREMAIDSTRUCNASPREMA", SqlDbType.Int))
                    End If
                    roStrucnaSprema1CommandAsDRO.SetParameter(0, dr1("POTREBNASTRUCNASPREMAIDSTRUCNASPREMA"))
                    Dim readerStrucnaSprema1 As IDataReader = roStrucnaSprema1CommandAsDRO.FetchData()
                    If Not roStrucnaSprema1CommandAsDRO.HasMoreRows Then
                        readerStrucnaSprema1.Close()
                        dsRadnik1.CloseConnection(roStrucnaSprema1Connection)
                        ' The message names STRUCNASPREMA for both lookups of that table, so it
                        ' does not tell which of the two keys had no match.
                        Throw New Vallevan.ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "STRUCNASPREMA"))
                    End If
                    dr1("POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA") = dsRadnik1.Db.GetString(readerStrucnaSprema1, 0)
                    readerStrucnaSprema1.Close()
                    dsRadnik1.CloseConnection(roStrucnaSprema1Connection)
                Else
                    ' Unlike the empty-string defaults of several other lookups, this default is
                    ' DBNull.
                    dr1("POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA") = DBNull.Value
                End If
                If Not dr1.IsIDSTRUKANull() Then
                    '#STRUKACommand
                    Dim roStrukaConnection As Vallevan.Data.ReadOnlyConnection = dsRadnik1.GetReadOnlyConnection()
                    Dim roStrukaCommandAsDRO As Vallevan.Data.ReadOnlyCommand = roStrukaConnection.GetCommand("SELECT [NAZIVSTRUKA] FROM [STRUKA] (NOLOCK) WHERE [IDSTRUKA] = @IDSTRUKA ", False)
                    '#STRUKAParameters
                    If roStrukaCommandAsDRO.IDbCommand.Parameters.Count = 0 Then
                        roStrukaCommandAsDRO.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDSTRUKA", SqlDbType.Int))
                    End If
                    roStrukaCommandAsDRO.SetParameter(0, dr1("IDSTRUKA"))
                    Dim readerStruka As IDataReader = roStrukaCommandAsDRO.FetchData()
                    If Not roStrukaCommandAsDRO.HasMoreRows Then
                        readerStruka.Close()
                        dsRadnik1.CloseConnection(roStrukaConnection)
                        Throw New Vallevan.ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "STRUKA"))
                    End If
                    dr1("NAZIVSTRUKA") = dsRadnik1.Db.GetString(readerStruka, 0)
                    readerStruka.Close()
                    dsRadnik1.CloseConnection(roStrukaConnection)
                Else
                    dr1("NAZIVSTRUKA") = ""
                End If
                If Not dr1.IsOPCINARADAIDOPCINENull() Then
                    '#OPCINACommand
                    Dim roOpcinaConnection As Vallevan.Data.ReadOnlyConnection = dsRadnik1.GetReadOnlyConnection()
                    ' OPCINA is also read twice, once for OPCINARADA and once for
                    ' OPCINASTANOVANJA; both keys are four-character NVarChar, and each read fills
                    ' a name and a PRIREZ decimal.
                    Dim roOpcinaCommandAsDRO As Vallevan.Data.ReadOnlyCommand = roOpcinaConnection.GetCommand("SELECT [NAZIVOPCINE] AS OPCINARADANAZIVOPCINE, [PRIREZ] AS OPCINARADAPRIREZ FROM [OPCINA] (NOLOCK) WHERE [IDOPCINE] = @OPCINARADAIDOPCINE ", False)
                    '#OPCINAParameters
                    If roOpcinaCommandAsDRO.IDbCommand.Parameters.Count = 0 Then
                        roOpcinaCommandAsDRO.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OPCINARADAIDOPCINE", SqlDbType.NVarChar, 4))
                    End If
                    roOpcinaCommandAsDRO.SetParameter(0, dr1("OPCINARADAIDOPCINE"))
                    Dim readerOpcina As IDataReader = roOpcinaCommandAsDRO.FetchData()
                    If Not roOpcinaCommandAsDRO.HasMoreRows Then
                        readerOpcina.Close()
                        dsRadnik1.CloseConnection(roOpcinaConnection)
                        Throw New Vallevan.ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "OPCINA"))
                    End If
                    dr1("OPCINARADANAZIVOPCINE") = dsRadnik1.Db.GetString(readerOpcina, 0)
                    dr1("OPCINARADAPRIREZ") = dsRadnik1.Db.GetDecimal(readerOpcina, 1)
                    readerOpcina.Close()
                    dsRadnik1.CloseConnection(roOpcinaConnection)
                Else
                    ' With no key, both the name and PRIREZ stay DBNull, not empty or zero.
                    dr1("OPCINARADANAZIVOPCINE") = DBNull.Value
                    dr1("OPCINARADAPRIREZ") = DBNull.Value
                End If
                If Not dr1.IsOPCINASTANOVANJAIDOPCINENull() Then
                    '#OPCINACommand1
                    Dim roOpcinaConnection1 As Vallevan.Data.ReadOnlyConnection = dsRadnik1.GetReadOnlyConnection()
                    Dim roOpcinaCommand1AsDRO As Vallevan.Data.ReadOnlyCommand = roOpcinaConnection1.GetCommand("SELECT [NAZIVOPCINE] AS OPCINASTANOVANJANAZIVOPCINE, [PRIREZ] AS OPCINASTANOVANJAPRIREZ FROM [OPCINA] (NOLOCK) WHERE [IDOPCINE] = @OPCINASTANOVANJAIDOPCINE ", False)
                    '#OPCINAParameters1
                    If roOpcinaCommand1AsDRO.IDbCommand.Parameters.Count = 0 Then
                        roOpcinaCommand1AsDRO.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OPCINASTANOVANJAIDOPCINE", SqlDbType.NVarChar, 4))
                    End If
                    roOpcinaCommand1AsDRO.SetParameter(0, dr1("OPCINASTANOVANJAIDOPCINE"))
                    Dim readerOpcina1 As IDataReader = roOpcinaCommand1AsDRO.FetchData()
                    If Not roOpcinaCommand1AsDRO.HasMoreRows Then
                        readerOpcina1.Close()
                        dsRadnik1.CloseConnection(roOpcinaConnection1)
                        Throw New Vallevan.ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "OPCINA"))
                    End If
                    dr1("OPCINASTANOVANJANAZIVOPCINE") = dsRadnik1.Db.GetString(readerOpcina1, 0)
                    dr1("OPCINASTANOVANJAPRIREZ") = dsRadnik1.Db.GetDecimal(readerOpcina1, 1)
                    readerOpcina1.Close()
                    dsRadnik1.CloseConnection(roOpcinaConnection1)
                Else
                    dr1("OPCINASTANOVANJANAZIVOPCINE") = DBNull.Value
                    dr1("OPCINASTANOVANJAPRIREZ") = DBNull.Value
                End If
                ' The last lookup resolves the SKUPPOREZAIDOPRINOSA name, and its exception names
                ' that table rather than the RADNIK column the key came from.
                If Not dr1.IsRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSANull() Then
                    '#RADNIKPOREZIDOPRINOSCommand
                    Dim roRadnikPorezIDoprinosConnection As Vallevan.Data.ReadOnlyConnection = dsRadnik1.GetReadOnlyConnection()
                    Dim roRadnikPorezIDoprinosCommandAsDRO As Vallevan.Data.ReadOnlyCommand = roRadnikPorezIDoprinosConnection.GetCommand("SELECT [NAZIVSKUPPOREZAIDOPRINOSA] AS RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA FROM [SKUPPOREZAIDOPRINOSA] (NOLOCK) WHERE [IDSKUPPOREZAIDOPRINOSA] = @RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA ", False)
                    '#RADNIKPOREZIDOPRINOSParameters
                    If roRadnikPorezIDoprinosCommandAsDRO.IDbCommand.Parameters.Count = 0 Then
                        roRadnikPorezIDoprinosCommandAsDRO.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA", SqlDbType.Int))
                    End If
                    roRadnikPorezIDoprinosCommandAsDRO.SetParameter(0, dr1("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA"))
                    Dim readerRadnikPorezIDoprinos As IDataReader = roRadnikPorezIDoprinosCommandAsDRO.FetchData()
                    If Not roRadnikPorezIDoprinosCommandAsDRO.HasMoreRows Then
                        readerRadnikPorezIDoprinos.Close()
                        dsRadnik1.CloseConnection(roRadnikPorezIDoprinosConnection)
                        Throw New Vallevan.ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "SKUPPOREZAIDOPRINOSA"))
                    End If
                    dr1("RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA") = dsRadnik1.Db.GetString(readerRadnikPorezIDoprinos, 0)
                    readerRadnikPorezIDoprinos.Close()
                    dsRadnik1.CloseConnection(roRadnikPorezIDoprinosConnection)
                Else
                    dr1("RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA") = DBNull.Value
                End If
            End If
        Next
        ' Pending edits on OBRACUN1 are committed before Obracun_Za_Sve runs over the new rows.
        BindingContext(ObracunDataSet1.OBRACUN1).EndCurrentEdit()
        ' Obracun_Za_Sve runs while m_bDisablePosCHange is still True; the flag is cleared only
        ' after it returns.
        Obracun_Za_Sve()
        m_bDisablePosCHange = False


        ' m_bEnableRefreshObracuna is set only on this success path; an exception anywhere above
        ' leaves it unchanged.
        m_bEnableRefreshObracuna = True

        ' m_cm counts the OBRACUN1 rows in its bound list. Once any exist, the caption and Tag
        ' switch together to the "dodaj" state; with zero rows both keep their previous values.
        If m_cm.Count <> 0 Then
            ubtnZapocniObracun.Text = "F9 - Dodaj označene radnike u trenutni obračun"
            ubtnZapocniObracun.Tag = "dodaj"
        End If

        ' The handler runs again now that the rows exist and m_bDisablePosCHange is False.
        m_cm_PositionChanged(Nothing, Nothing)

        ' Header editing is turned off, and the tab at index 1 is enabled and selected as the last
        ' step.
        MogucaIzmjenaZaglavljaObracuna(False)
        UltraTabControl1.Tabs(1).Enabled = True
        UltraTabControl1.SelectedTab = UltraTabControl1.Tabs(1)
        Finally
            ' On success the flag is already False. This reset matters when a lookup or
            ' Obracun_Za_Sve throws, because the assignment after Obracun_Za_Sve is then skipped.
            m_bDisablePosCHange = False
            frmStatus.Close()
            Cursor = Cursors.Default
        End Try
    End Sub

End Class
