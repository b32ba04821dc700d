' Adds the employees ticked in UltraGrid1 to a payroll run that has already been started, creating
' one OBRACUN1 row per ticked grid row and filling it from the database. After three guard checks
' (run header loaded, run still editable, at least one employee ticked), the loop adds each new
' row to ObracunDataSet1.OBRACUN1 first. It then copies the employee's RADNIK record into that row
' and runs one lookup for each non-null foreign key: bank, benefit category, organisational unit,
' title, workplace, two qualification keys, profession, both municipalities and tax set. Each
' query opens its own read-only connection through a late-bound DataStore and closes it before the
' next one starts. A failure for one employee takes that employee's row back out, and the loop
' carries on. Position-change handling is held off with m_bDisablePosCHange while the rows are
' added, then run once at the end, before the tab switch and the closing of the status window.
Imports ZalbeNex
Imports ValleVan.Data

Partial Public Class frmObracunDD
    Inherits System.Windows.Forms.Form

#Region " Parametri toolbar "

    ''' <summary>
    ''' Entry point for the toolbar action. Each guard shows a message or returns before the wait
    ''' cursor and status window appear, so an early exit leaves nothing to undo.
    ''' </summary>
    Private Sub Parametri_DodajOznaceneRadnike()
        ' An empty OBRACUN table means no run header is loaded, so there is no run to attach
        ' employees to.
        If Me.ObracunDataSet1.OBRACUN.Rows.Count = 0 Then
            MessageBox.Show("Radnike možete naknadno dodavati u obračun tek kada je obračun započet!", "Dodaj označene radnike u obračun", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' MoguceMijenjatiObracun decides whether the current run may still be changed; on False
        ' the method stops here without a message of its own.
        If Not MoguceMijenjatiObracun() Then Exit Sub

        ' The number of ticked employees comes from Parametri_BrojOznacenihRadnika; zero means
        ' there is nothing to add.
        If Parametri_BrojOznacenihRadnika() = 0 Then
            MessageBox.Show("Označite radnike koje želite dodati u obračun!", "Dodaj označene radnike u obračun", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' bOk is set only inside the ticked-row branch. After the Try it decides whether the
        ' binding is moved to the newly added row.
        Dim bOk As Boolean
        Dim iRow As Integer
        Dim nrObracun1 As OBRACUNDataSet.OBRACUN1Row
        Dim drvObracun1 As DataRowView
        Dim dv As DataView

        ' From here on the status window and wait cursor stay up until the end of the method,
        ' including while per-employee errors are shown as message boxes.
        Dim frmStatus As New frmStatus
        Cursor = Cursors.WaitCursor
        frmStatus.Show("Dodavanje označenih radnika i početni obračun u tijeku...")

        ' Raised before any row is added or positioned, and cleared only after the loop. After
        ' that, m_cm_PositionChanged is called once by hand instead of once per added row.
        Me.m_bDisablePosCHange = True

        dv = New DataView
        dv.Table = Me.dsradnik.RADNIK1

        ' Walks every grid row by index. Only rows whose oznacen cell equals True are processed;
        ' the rest pass straight to the bOk check at the bottom.
        For iRow = 0 To UltraGrid1.Rows.Count - 1

            If UltraGrid1.Rows(iRow).Cells("oznacen").Value = True Then

                bOk = False

                ' NewRow gives a detached row with the OBRACUN1 schema. The key (idradnik,
                ' idobracun), the municipality of residence from the grid and several zeroed
                ' fields are set before Add, so the row already has them when it joins the table.
                nrObracun1 = CType(Me.ObracunDataSet1.OBRACUN1.NewRow, OBRACUNDataSet.OBRACUN1Row)
                With nrObracun1
                    !idradnik = UltraGrid1.Rows(iRow).Cells("idradnik").Value
                    !idobracun = sifraobracuna.Value
                    !OBRACUNATIPRIREZ = 0
                    !FAKTOO = 0
                    !ISKORISTENOOO = 0
                    !SIFRAOPCINESTANOVANJA = UltraGrid1.Rows(iRow).Cells("OPCINASTANOVANJAIDOPCINE").Value
                    !obracunskikoeficijent = 0
                End With

                Try
                    ' The row is added before any lookup runs and is then filled in place. This is
                    ' why the Catch has to remove it again when a later step throws.
                    Me.ObracunDataSet1.OBRACUN1.Rows.Add(nrObracun1)

                    'NADJI RADNIKA
                    Dim db As Object = New ValleVan.Data.DataStore(New ValleVan.Data.SqlServerHandler, ZalbeNex.Configuration.ConnectionString)
                    ' db is declared as Object, so GetReadOnlyConnection, CloseConnection and
                    ' db.Db are resolved by late binding at run time.
                    Dim rocRadnik As Vallevan.Data.ReadOnlyConnection = db.GetReadOnlyConnection
                    Dim rocRadnikPoseban As Vallevan.Data.ReadOnlyConnection

                    Dim rdrRADNIK, rdrRADNIKPose, rdrCurrentCardPose As IDataReader
                    Dim cmdRADNIK, cmdRADNIKPoseban, cmdCPR As ReadOnlyCommand

                    ' The ordinals read below follow this column list. '' AS a sits at ordinal 5
                    ' and is never read, so TEKUCI is read at 6 and the last column,
                    ' RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, at 35. Adding or removing a
                    ' column before the end shifts every later ordinal.
                    cmdRADNIK = rocRadnik.GetCommand("SELECT [PREZIME], [IME], [JMBG], [DATUMRODJENJA], [SPOL], '' AS a, [TEKUCI], [SIFRAOPISAPLACANJANETO], [OPISPLACANJANETO], [BROJMIROVINSKOG], [BROJZDRAVSTVENOG], [MBO], [POSTOTAKOSLOBODJENJAODPOREZA], [KOEFICIJENT], [AKTIVAN], [DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI], [TJEDNIFONDSATI], [TJEDNIFONDSATISTAZ], [GODINESTAZA], [MJESECISTAZA], [DANISTAZA], [DATUMPRESTANKARADNOGODNOSA], [ZBIRNINETO], [UZIMAUOBZIROSNOVICEDOPRINOSA], [IPIDENTIFIKATOR], [IDBANKE], [IDBENEFICIRANI], [IDORGDIO], [IDTITULA], [IDRADNOMJESTO], [IDSTRUCNASPREMA], [POTREBNASTRUCNASPREMAIDSTRUCNASPREMA] AS POTREBNASTRUCNASPREMAIDSTRUCNASPREMA, [IDSTRUKA], [OPCINARADAIDOPCINE] AS OPCINARADAIDOPCINE, [OPCINASTANOVANJAIDOPCINE] AS OPCINASTANOVANJAIDOPCINE, [RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA] AS RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA FROM [RADNIK] (NOLOCK) WHERE [IDRADNIK] = @IDRADNIK ", False)
                    ' The parameter is added only when the command has none yet, so a command that
                    ' already carries @IDRADNIK does not get a second one. SetParameter(0, …) then
                    ' fills it by position. Every lookup below repeats this pattern.
                    If cmdRADNIK.IDbCommand.Parameters.Count = 0 Then
                        cmdRADNIK.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDRADNIK", SqlDbType.Int))
                    End If
                    ' The key comes from the row's IDRADNIK, which was copied from the grid's
                    ' idradnik cell a few lines above.
                    cmdRADNIK.SetParameter(0, nrObracun1!IDRADNIK)
                    rdrRADNIK = cmdRADNIK.FetchData

                    ' No RADNIK row for the key. The reader and connection are closed by hand
                    ' because the throw skips the closes further down. The exception text is the
                    ' "inex" resource formatted with the table name, and the Catch turns it into
                    ' the per-employee message.
                    If Not cmdRADNIK.HasMoreRows Then
                        rdrRADNIK.Close()
                        db.CloseConnection(rocRadnik)
                        Throw New Vallevan.ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "RADNIK"))
                    End If
                    ' Each value is read by ordinal through db.Db and written to the column of the
                    ' same name. The readers' types (String, DateTime, Decimal, Boolean, Int16,
                    ' Int32) must match the OBRACUN1 column types.
                    nrObracun1!PREZIME = db.Db.GetString(rdrRADNIK, 0)
                    nrObracun1!IME = db.Db.GetString(rdrRADNIK, 1)
                    nrObracun1!JMBG = db.Db.GetString(rdrRADNIK, 2)
                    nrObracun1!DATUMRODJENJA = db.Db.GetDateTime(rdrRADNIK, 3)
                    nrObracun1!SPOL = db.Db.GetString(rdrRADNIK, 4)
                    nrObracun1!TEKUCI = db.Db.GetString(rdrRADNIK, 6)
                    nrObracun1!SIFRAOPISAPLACANJANETO = db.Db.GetString(rdrRADNIK, 7)
                    nrObracun1!OPISPLACANJANETO = db.Db.GetString(rdrRADNIK, 8)
                    nrObracun1!BROJMIROVINSKOG = db.Db.GetString(rdrRADNIK, 9)
                    nrObracun1!BROJZDRAVSTVENOG = db.Db.GetString(rdrRADNIK, 10)
                    nrObracun1!MBO = db.Db.GetString(rdrRADNIK, 11)
                    nrObracun1!POSTOTAKOSLOBODJENJAODPOREZA = db.Db.GetDecimal(rdrRADNIK, 12)
                    nrObracun1!KOEFICIJENT = db.Db.GetDecimal(rdrRADNIK, 13)
                    nrObracun1!AKTIVAN = db.Db.GetBoolean(rdrRADNIK, 14)
                    nrObracun1!DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI = db.Db.GetDateTime(rdrRADNIK, 15)
                    nrObracun1!TJEDNIFONDSATI = db.Db.GetDecimal(rdrRADNIK, 16)
                    nrObracun1!TJEDNIFONDSATISTAZ = db.Db.GetDecimal(rdrRADNIK, 17)
                    nrObracun1!GODINESTAZA = db.Db.GetInt16(rdrRADNIK, 18)
                    nrObracun1!MJESECISTAZA = db.Db.GetInt16(rdrRADNIK, 19)
                    nrObracun1!DANISTAZA = db.Db.GetInt16(rdrRADNIK, 20)
                    nrObracun1!DATUMPRESTANKARADNOGODNOSA = db.Db.GetDateTime(rdrRADNIK, 21)
                    nrObracun1!ZBIRNINETO = db.Db.GetBoolean(rdrRADNIK, 22)
                    nrObracun1!UZIMAUOBZIROSNOVICEDOPRINOSA = db.Db.GetBoolean(rdrRADNIK, 23)
                    nrObracun1!IPIDENTIFIKATOR = db.Db.GetString(rdrRADNIK, 24)
                    nrObracun1!IDBANKE = db.Db.GetInt32(rdrRADNIK, 25)
                    nrObracun1!IDBENEFICIRANI = db.Db.GetString(rdrRADNIK, 26)
                    nrObracun1!IDORGDIO = db.Db.GetInt32(rdrRADNIK, 27)
                    nrObracun1!IDTITULA = db.Db.GetInt32(rdrRADNIK, 28)
                    nrObracun1!IDRADNOMJESTO = db.Db.GetInt32(rdrRADNIK, 29)
                    nrObracun1!IDSTRUCNASPREMA = db.Db.GetInt32(rdrRADNIK, 30)
                    nrObracun1!POTREBNASTRUCNASPREMAIDSTRUCNASPREMA = db.Db.GetInt32(rdrRADNIK, 31)
                    nrObracun1!IDSTRUKA = db.Db.GetInt32(rdrRADNIK, 32)
                    nrObracun1!OPCINARADAIDOPCINE = db.Db.GetString(rdrRADNIK, 33)
                    nrObracun1!OPCINASTANOVANJAIDOPCINE = db.Db.GetString(rdrRADNIK, 34)
                    nrObracun1!RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA = db.Db.GetInt32(rdrRADNIK, 35)
                    ' The employee reader and its connection are released before the lookups, each
                    ' of which opens its own connection.
                    rdrRADNIK.Close()
                    db.CloseConnection(rocRadnik)

                    ' Each lookup runs only when the key just read into the row is not null. When
                    ' it is null, the dependent name columns get fixed defaults instead.
                    If Not nrObracun1.IsIDBANKENull Then
                        'NADJI BANKE
                        rocRadnikPoseban = db.GetReadOnlyConnection

                        ' One BANKE row supplies all five bank columns: three name parts,
                        ' VBDIBANKE and ZRNBANKE.
                        cmdRADNIKPoseban = rocRadnikPoseban.GetCommand("SELECT [NAZIVBANKE1], [NAZIVBANKE2], [NAZIVBANKE3], [VBDIBANKE], [ZRNBANKE] FROM [BANKE] (NOLOCK) WHERE [IDBANKE] = @IDBANKE ", False)
                        If cmdRADNIKPoseban.IDbCommand.Parameters.Count = 0 Then
                            cmdRADNIKPoseban.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDBANKE", SqlDbType.Int))
                        End If
                        cmdRADNIKPoseban.SetParameter(0, nrObracun1!IDBANKE)
                        rdrRADNIKPose = cmdRADNIKPoseban.FetchData

                        If Not cmdRADNIKPoseban.HasMoreRows Then
                            rdrRADNIKPose.Close()
                            db.CloseConnection(rocRadnikPoseban)
                            Throw New Vallevan.ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "BANKE"))
                        End If
                        nrObracun1!NAZIVBANKE1 = db.Db.GetString(rdrRADNIKPose, 0)
                        nrObracun1!NAZIVBANKE2 = db.Db.GetString(rdrRADNIKPose, 1)
                        nrObracun1!NAZIVBANKE3 = db.Db.GetString(rdrRADNIKPose, 2)
                        nrObracun1!VBDIBANKE = db.Db.GetString(rdrRADNIKPose, 3)
                        nrObracun1!ZRNBANKE = db.Db.GetString(rdrRADNIKPose, 4)
                        rdrRADNIKPose.Close()
                        db.CloseConnection(rocRadnikPoseban)
                    Else
                        ' Without a bank, name parts 2 and 3 are set to DBNull while the other
                        ' three become empty strings. Across the lookups, some defaults are "" and
                        ' some are DBNull, so code reading these columns must handle both.
                        nrObracun1!NAZIVBANKE1 = ""
                        nrObracun1!NAZIVBANKE2 = System.DBNull.Value
                        nrObracun1!NAZIVBANKE3 = System.DBNull.Value
                        nrObracun1!VBDIBANKE = ""
                        nrObracun1!ZRNBANKE = ""
                    End If

                    If Not nrObracun1.IsIDBENEFICIRANINull Then
                        'NADJI BENEFICIRANI
                        rocRadnikPoseban = db.GetReadOnlyConnection

                        ' The benefit key is a one-character NVarChar, matching the string read
                        ' from ordinal 26 of the RADNIK query.
                        cmdRADNIKPoseban = rocRadnikPoseban.GetCommand("SELECT [NAZIVBENEFICIRANI], [BROJPRIZNATIHMJESECI] FROM [BENEFICIRANI] (NOLOCK) WHERE [IDBENEFICIRANI] = @IDBENEFICIRANI ", False)
                        If cmdRADNIKPoseban.IDbCommand.Parameters.Count = 0 Then
                            cmdRADNIKPoseban.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDBENEFICIRANI", SqlDbType.NVarChar, 1))
                        End If
                        cmdRADNIKPoseban.SetParameter(0, nrObracun1!IDBENEFICIRANI)
                        rdrRADNIKPose = cmdRADNIKPoseban.FetchData

                        If Not cmdRADNIKPoseban.HasMoreRows Then
                            rdrRADNIKPose.Close()
                            db.CloseConnection(rocRadnikPoseban)
                            Throw New Vallevan.ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "BENEFICIRANI"))
                        End If
                        nrObracun1!NAZIVBENEFICIRANI = db.Db.GetString(rdrRADNIKPose, 0)
                        nrObracun1!BROJPRIZNATIHMJESECI = db.Db.GetInt16(rdrRADNIKPose, 1)
                        rdrRADNIKPose.Close()
                        db.CloseConnection(rocRadnikPoseban)
                    Else
                        nrObracun1!NAZIVBENEFICIRANI = ""
                        ' Without a benefit category the recognised-months count defaults to 0 and
                        ' the name to an empty string.
                        nrObracun1!BROJPRIZNATIHMJESECI = 0
                    End If

                    If Not nrObracun1.IsIDORGDIONull Then
                        'NADJI ORGDIO
                        rocRadnikPoseban = db.GetReadOnlyConnection

                        ' Organisational unit name; a null IDORGDIO leaves ORGANIZACIJSKIDIO as an
                        ' empty string.
                        cmdRADNIKPoseban = rocRadnikPoseban.GetCommand("SELECT [ORGANIZACIJSKIDIO] FROM [ORGDIO] (NOLOCK) WHERE [IDORGDIO] = @IDORGDIO ", False)
                        If cmdRADNIKPoseban.IDbCommand.Parameters.Count = 0 Then
                            cmdRADNIKPoseban.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDORGDIO", SqlDbType.Int))
                        End If
                        cmdRADNIKPoseban.SetParameter(0, nrObracun1!IDORGDIO)
                        rdrRADNIKPose = cmdRADNIKPoseban.FetchData

                        If Not cmdRADNIKPoseban.HasMoreRows Then
                            rdrRADNIKPose.Close()
                            db.CloseConnection(rocRadnikPoseban)
                            Throw New Vallevan.ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "ORGDIO"))
                        End If
                        nrObracun1!ORGANIZACIJSKIDIO = db.Db.GetString(rdrRADNIKPose, 0)
                        rdrRADNIKPose.Close()
                        db.CloseConnection(rocRadnikPoseban)
                    Else
                        nrObracun1!ORGANIZACIJSKIDIO = ""
                    End If

                    If Not nrObracun1.IsIDTITULANull Then
                        'NADJI TITULE
                        rocRadnikPoseban = db.GetReadOnlyConnection

                        ' Title name; like the workplace, qualification and profession lookups
                        ' below, it returns a single column at ordinal 0.
                        cmdRADNIKPoseban = rocRadnikPoseban.GetCommand("SELECT [NAZIVTITULA] FROM [TITULA] (NOLOCK) WHERE [IDTITULA] = @IDTITULA ", False)
                        If cmdRADNIKPoseban.IDbCommand.Parameters.Count = 0 Then
                            cmdRADNIKPoseban.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDTITULA", SqlDbType.Int))
                        End If
                        cmdRADNIKPoseban.SetParameter(0, nrObracun1!IDTITULA)
                        rdrRADNIKPose = cmdRADNIKPoseban.FetchData

                        If Not cmdRADNIKPoseban.HasMoreRows Then
                            rdrRADNIKPose.Close()
                            db.CloseConnection(rocRadnikPoseban)
                            Throw New Vallevan.ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "TITULA"))
                        End If
                        nrObracun1!NAZIVTITULA = db.Db.GetString(rdrRADNIKPose, 0)
                        rdrRADNIKPose.Close()
                        db.CloseConnection(rocRadnikPoseban)
                    Else
                        nrObracun1!NAZIVTITULA = ""
                    End If

                    If Not nrObracun1.IsIDRADNOMJESTONull Then
                        'NADJI RADNO MJESTO
                        rocRadnikPoseban = db.GetReadOnlyConnection

                        ' Workplace name, keyed by IDRADNOMJESTO from ordinal 29.
                        cmdRADNIKPoseban = rocRadnikPoseban.GetCommand("SELECT [NAZIVRADNOMJESTO] FROM [RADNOMJESTO] (NOLOCK) WHERE [IDRADNOMJESTO] = @IDRADNOMJESTO ", False)
                        If cmdRADNIKPoseban.IDbCommand.Parameters.Count = 0 Then
                            cmdRADNIKPoseban.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDRADNOMJESTO", SqlDbType.Int))
                        End If
                        cmdRADNIKPoseban.SetParameter(0, nrObracun1!IDRADNOMJESTO)
                        rdrRADNIKPose = cmdRADNIKPoseban.FetchData

                        If Not cmdRADNIKPoseban.HasMoreRows Then
                            rdrRADNIKPose.Close()
                            db.CloseConnection(rocRadnikPoseban)
                            Throw New Vallevan.ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "RADNOMJESTO"))
                        End If
                        nrObracun1!NAZIVRADNOMJESTO = db.Db.GetString(rdrRADNIKPose, 0)
                        rdrRADNIKPose.Close()
                        db.CloseConnection(rocRadnikPoseban)
                    Else
                        nrObracun1!NAZIVRADNOMJESTO = ""
                    End If

                    If Not nrObracun1.IsIDSTRUCNASPREMANull Then
                        'NADJI STRUCNU SPREMU
                        rocRadnikPoseban = db.GetReadOnlyConnection

                        ' Name of the employee's own qualification, taken from STRUCNASPREMA.
                        cmdRADNIKPoseban = rocRadnikPoseban.GetCommand("SELECT [NAZIVSTRUCNASPREMA] FROM [STRUCNASPREMA] (NOLOCK) WHERE [IDSTRUCNASPREMA] = @IDSTRUCNASPREMA ", False)
                        If cmdRADNIKPoseban.IDbCommand.Parameters.Count = 0 Then
                            cmdRADNIKPoseban.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDSTRUCNASPREMA", SqlDbType.Int))
                        End If
                        cmdRADNIKPoseban.SetParameter(0, nrObracun1!IDSTRUCNASPREMA)
                        rdrRADNIKPose = cmdRADNIKPoseban.FetchData

                        If Not cmdRADNIKPoseban.HasMoreRows Then
                            rdrRADNIKPose.Close()
                            db.CloseConnection(rocRadnikPoseban)
                            Throw New Vallevan.ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "STRUCNASPREMA"))
                        End If
                        nrObracun1!NAZIVSTRUCNASPREMA = db.Db.GetString(rdrRADNIKPose, 0)
                        rdrRADNIKPose.Close()
                        db.CloseConnection(rocRadnikPoseban)
                    Else
                        nrObracun1!NAZIVSTRUCNASPREMA = ""
                    End If

                    If Not nrObracun1.IsPOTREBNASTRUCNASPREMAIDSTRUCNASPREMANull Then
                        'NADJI PREPORUCENA STRUCNU SPREMU
                        rocRadnikPoseban = db.GetReadOnlyConnection

                        ' The same STRUCNASPREMA table is queried again for the required
                        ' qualification and aliased to a separate column. A missing row reports
                        ' "STRUCNASPREMA" here too, so the message text matches the one for the
                        ' employee's own qualification key.
                        cmdRADNIKPoseban = rocRadnikPoseban.GetCommand("SELECT [NAZIVSTRUCNASPREMA] AS POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA FROM [STRUCNASPREMA] (NOLOCK) WHERE [IDSTRUCNASPREMA] = @POTREBNASTRUCNASPREMAIDSTRUCNASPREMA ", False)
                        If cmdRADNIKPoseban.IDbCommand.Parameters.Count = 0 Then
                            cmdRADNIKPoseban.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@POTREBNASTRUCNASPREMAIDSTRUCNASPREMA", SqlDbType.Int))
                        End If
                        cmdRADNIKPoseban.SetParameter(0, nrObracun1!POTREBNASTRUCNASPREMAIDSTRUCNASPREMA)
                        rdrRADNIKPose = cmdRADNIKPoseban.FetchData

                        If Not cmdRADNIKPoseban.HasMoreRows Then
                            rdrRADNIKPose.Close()
                            db.CloseConnection(rocRadnikPoseban)
                            Throw New Vallevan.ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "STRUCNASPREMA"))
                        End If
                        nrObracun1!POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA = db.Db.GetString(rdrRADNIKPose, 0)
                        rdrRADNIKPose.Close()
                        db.CloseConnection(rocRadnikPoseban)
                    Else
                        ' Unlike the employee's own qualification, a missing required
                        ' qualification leaves its name as DBNull instead of an empty string.
                        nrObracun1!POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA = System.DBNull.Value
                    End If

                    If Not nrObracun1.IsIDSTRUKANull Then
                        'NADJI STRUKA
                        rocRadnikPoseban = db.GetReadOnlyConnection

                        ' Profession name; a null IDSTRUKA gives an empty string.
                        cmdRADNIKPoseban = rocRadnikPoseban.GetCommand("SELECT [NAZIVSTRUKA] FROM [STRUKA] (NOLOCK) WHERE [IDSTRUKA] = @IDSTRUKA ", False)
                        If cmdRADNIKPoseban.IDbCommand.Parameters.Count = 0 Then
                            cmdRADNIKPoseban.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@IDSTRUKA", SqlDbType.Int))
                        End If
                        cmdRADNIKPoseban.SetParameter(0, nrObracun1!IDSTRUKA)
                        rdrRADNIKPose = cmdRADNIKPoseban.FetchData

                        If Not cmdRADNIKPoseban.HasMoreRows Then
                            rdrRADNIKPose.Close()
                            db.CloseConnection(rocRadnikPoseban)
                            Throw New Vallevan.ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "STRUKA"))
                        End If
                        nrObracun1!NAZIVSTRUKA = db.Db.GetString(rdrRADNIKPose, 0)
                        rdrRADNIKPose.Close()
                        db.CloseConnection(rocRadnikPoseban)
                    Else
                        nrObracun1!NAZIVSTRUKA = ""
                    End If

                    If Not nrObracun1.IsOPCINARADAIDOPCINENull Then
                        'NADJI OPCINU POSLA
                        rocRadnikPoseban = db.GetReadOnlyConnection

                        ' The municipality lookups use cmdCPR and rdrCurrentCardPose. The key is
                        ' an NVarChar of up to four characters, and each query returns the
                        ' municipality name and its PRIREZ value as a Decimal.
                        cmdCPR = rocRadnikPoseban.GetCommand("SELECT [NAZIVOPCINE] AS OPCINARADANAZIVOPCINE, [PRIREZ] AS OPCINARADAPRIREZ FROM [OPCINA] (NOLOCK) WHERE [IDOPCINE] = @OPCINARADAIDOPCINE ", False)
                        If cmdCPR.IDbCommand.Parameters.Count = 0 Then
                            cmdCPR.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@OPCINARADAIDOPCINE", SqlDbType.NVarChar, 4))
                        End If
                        cmdCPR.SetParameter(0, nrObracun1!OPCINARADAIDOPCINE)
                        rdrCurrentCardPose = cmdCPR.FetchData

                        If Not cmdCPR.HasMoreRows Then
                            rdrCurrentCardPose.Close()
                            db.CloseConnection(rocRadnikPoseban)
                            Throw New Vallevan.ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "OPCINA"))
                        End If
                        nrObracun1!OPCINARADANAZIVOPCINE = db.Db.GetString(rdrCurrentCardPose, 0)
                        nrObracun1!OPCINARADAPRIREZ = db.Db.GetDecimal(rdrCurrentCardPose, 1)
                        rdrCurrentCardPose.Close()
                        db.CloseConnection(rocRadnikPoseban)
                    Else
                        ' With no work municipality, both its name and PRIREZ stay DBNull, not ""
                        ' and 0.
                        nrObracun1!OPCINARADANAZIVOPCINE = System.DBNull.Value
                        nrObracun1!OPCINARADAPRIREZ = System.DBNull.Value
                    End If

                    If Not nrObracun1.IsOPCINASTANOVANJAIDOPCINENull Then
                        'NADJI OPCINU STANOVANJA
                        rocRadnikPoseban = db.GetReadOnlyConnection

                        ' Same OPCINA query as for the work municipality, keyed by the residence
                        ' municipality and aliased to the OPCINASTANOVANJA columns. This key came
                        ' from the RADNIK record and replaced the grid value set before Add.
                        cmdCPR = rocRadnikPoseban.GetCommand("SELECT [NAZIVOPCINE] AS OPCINASTANOVANJANAZIVOPCINE, [PRIREZ] AS OPCINASTANOVANJAPRIREZ FROM [OPCINA] (NOLOCK) WHERE [IDOPCINE] = @OPCINASTANOVANJAIDOPCINE ", False)
                        If cmdCPR.IDbCommand.Parameters.Count = 0 Then
                            cmdCPR.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@OPCINASTANOVANJAIDOPCINE", SqlDbType.NVarChar, 4))
                        End If
                        cmdCPR.SetParameter(0, nrObracun1!OPCINASTANOVANJAIDOPCINE)
                        rdrCurrentCardPose = cmdCPR.FetchData

                        If Not cmdCPR.HasMoreRows Then
                            rdrCurrentCardPose.Close()
                            db.CloseConnection(rocRadnikPoseban)
                            Throw New Vallevan.ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "OPCINA"))
                        End If
                        nrObracun1!OPCINASTANOVANJANAZIVOPCINE = db.Db.GetString(rdrCurrentCardPose, 0)
                        nrObracun1!OPCINASTANOVANJAPRIREZ = db.Db.GetDecimal(rdrCurrentCardPose, 1)
                        rdrCurrentCardPose.Close()
                        db.CloseConnection(rocRadnikPoseban)
                    Else
                        nrObracun1!OPCINASTANOVANJANAZIVOPCINE = System.DBNull.Value
                        nrObracun1!OPCINASTANOVANJAPRIREZ = System.DBNull.Value
                    End If

                    ' Looks up the name of the employee's tax and contribution set. A null key
                    ' leaves the name as DBNull.
                    If Not nrObracun1.IsRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSANull Then
                        'NADJI NAZIV SKUPA POREZA I DOPRINOSA
                        rocRadnikPoseban = db.GetReadOnlyConnection

                        cmdRADNIKPoseban = rocRadnikPoseban.GetCommand("SELECT [NAZIVSKUPPOREZAIDOPRINOSA] AS RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA FROM [SKUPPOREZAIDOPRINOSA] (NOLOCK) WHERE [IDSKUPPOREZAIDOPRINOSA] = @RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA ", False)
                        If cmdRADNIKPoseban.IDbCommand.Parameters.Count = 0 Then
                            cmdRADNIKPoseban.IDbCommand.Parameters.Add(New SqlClient.SqlParameter("@RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA", SqlDbType.Int))
                        End If
                        cmdRADNIKPoseban.SetParameter(0, nrObracun1!RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA)
                        rdrRADNIKPose = cmdRADNIKPoseban.FetchData

                        If Not cmdRADNIKPoseban.HasMoreRows Then
                            rdrRADNIKPose.Close()
                            db.CloseConnection(rocRadnikPoseban)
                            Throw New Vallevan.ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "SKUPPOREZAIDOPRINOSA"))
                        End If
                        nrObracun1!RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA = db.Db.GetString(rdrRADNIKPose, 0)
                        rdrRADNIKPose.Close()
                        db.CloseConnection(rocRadnikPoseban)
                    Else
                        nrObracun1!RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA = System.DBNull.Value
                    End If

                    ' Commits any pending edit on the OBRACUN1 binding once the row is fully
                    ' filled.
                    Me.BindingContext(Me.ObracunDataSet1.OBRACUN1).EndCurrentEdit()

                    ' Reached only when the Add and every lookup for this employee have succeeded.
                    bOk = True

                Catch ex As Exception
                    ' Any failure while filling this employee, including a missing lookup row,
                    ' removes the partly filled row and is reported; bOk stays False, so the loop
                    ' skips the positioning and moves on to the next grid row. An employee already
                    ' in the run (his key is taken, so Add fails) is skipped without a message.
                    bOk = False
                    ' A row that was never added is still Detached, so nothing is removed and no
                    ' message is shown for it. A row that was added is removed, which takes out
                    ' the partly filled data together with the key.
                    If nrObracun1.RowState <> DataRowState.Detached Then
                        Me.ObracunDataSet1.OBRACUN1.Rows.Remove(nrObracun1)
                        ' The message names the employee by the grid's idradnik value and adds the
                        ' exception text, for example the "inex" text with the missing table's
                        ' name.
                        MessageBox.Show("Radnik " & Convert.ToString(UltraGrid1.Rows(iRow).Cells("idradnik").Value) & " nije dodan u obračun: " & ex.Message, "Dodaj označene radnike u obračun", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                End Try

            End If

            ' Setting Position to Count, one past the last index, is clamped by the
            ' CurrencyManager to the last row. That is where the binding ends up after a row has
            ' just been added.
            If bOk Then 'ako je sve ok doda, positionraj se na nj
                Me.BindingContext(Me.ObracunDataSet1, "OBRACUN1").Position = Me.BindingContext(Me.ObracunDataSet1, "OBRACUN1").Count
                drvObracun1 = CType(Me.BindingContext(Me.ObracunDataSet1, "OBRACUN1").Current, DataRowView)
            End If

        Next

        ' Position changes are handled again from here on.
        m_bDisablePosCHange = False

        ' Called directly with Nothing for both arguments to run the position-change logic once
        ' for the row the binding ended on.
        m_cm_PositionChanged(Nothing, Nothing)

        'postavi se na sa bruto i neto listu da se bindaju svi stupci
        Me.UltraTabControl1.SelectedTab = Me.UltraTabControl1.Tabs(1)
        ' Handles the window messages queued by the tab switch while the status window is still
        ' showing.
        Application.DoEvents()

        ' The status window is closed and the cursor reset only on this normal path after the
        ' loop.
        frmStatus.Close()

        Cursor = Cursors.Default

    End Sub

#End Region

End Class
