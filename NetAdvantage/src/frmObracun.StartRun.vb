' Starts a calculation run from the rows checked in UltraGrid1. It checks the header inputs,
' prepares the four element grids, adds one OBRACUN header row, then adds one OBRACUN1 row per
' checked row and fills it from RADNIK and its lookup tables through Vallevan DataStore read-only
' connections. When CheckBox1 or chkNapuniNetoElemente is ticked, matching entries from
' dsradnik.RADNIK1 are copied into OBRACUN2 rows, priced, and given their ELEMENT details. Header,
' detail and element rows all carry the key taken from sifraobracuna. Only after the dataset is
' built does it save, calculate under a ProgressForm and switch to tab 1, with m_cm and
' m_bDisablePosCHange keeping position-change handling off while rows are added.
Imports NetAdvantage
Imports ZalbeNex.OBRACUNDataSet
Imports ZalbeNex.OBRACUN2DataSet
Imports ZalbeNex.OBRACUN1DataSet
Imports ZalbeNex.OBRACUN1DataSetTableAdapters
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports
Imports VGHelper.DBFunkcije
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinChart
Imports Vallevan.Data

    Partial Public Class frmObracun
        Inherits System.Windows.Forms.Form

#Region "4. Upisivanje zaglavlja obracuna i detaljnog dijela obracuna-zapocinjanje obracuna"

        ''' <summary>
        ''' Works in two passes over UltraGrid1, so nothing is added to ObracunDataSet1 unless at
        ''' least one row is checked and the header fields are filled. A ForeignKeyNotFoundException
        ''' from any lookup leaves the method at once. Rows already added to OBRACUN, OBRACUN1 or
        ''' OBRACUN2 stay in the dataset, and neither the save nor the calculation runs.
        ''' </summary>
        Private Sub ZapocniObracun()

            ' brojobracuna counts checked rows. i is reused as the index of the grid loops and the
            ' RADNIK1 view loop. pomrow holds the OBRACUN2 row being built in the element pass.
            Dim brojobracuna As Integer = 0, i As Integer, pomrow As ZalbeNex.OBRACUNDataSet.OBRACUN2Row
            ' Passed to Satnica in the element pass; of the four, only obrbruto2 is read
            ' afterwards, as the rate written to obrsatnica.
            Dim obrbruto2 As Object, obripren As Object, obrkoefpov As Object, obrsta As Object

            ' The first pass only counts: the "oznacen" cell is compared with True, and the count
            ' decides whether there is anything to do at all.
            For i = 0 To Me.UltraGrid1.Rows.Count - 1

                If UltraGrid1.Rows(i).Cells("oznacen").Value = True Then
                    brojobracuna = brojobracuna + 1
                End If
            Next

            ' With no checked row the user gets a message and the method returns before the
            ' cursor, flags or dataset are touched.
            If brojobracuna = 0 Then

                MsgBox("Nema označenih radnika")
                Exit Sub

            End If

            ' Uses Or, so all eight editors are tested. A DBNull in any one of them stops the run
            ' with a message, again before anything is changed.
            If IsDBNull(Me.mjesecobracuna.Value) Or IsDBNull(Me.godinaobracuna.Value) Or IsDBNull(Me.mjesecisplate.Value) Or IsDBNull(Me.godinaisplate.Value) Or IsDBNull(Me.tjednifondsati.Value) Or IsDBNull(Me.mjesecnifondsati.Value) Or IsDBNull(Me.osnovnioo.Value) Or IsDBNull(Me.OBRACUNSKAOSNOVICA.Value) Then
                MsgBox("Nepotpuni parametri obracuna!")
                Exit Sub
            End If

            ' The wait cursor is set back to Default only at the very end of the method.
            Me.Cursor = Cursors.WaitCursor

            ' Form-level flag set to True before the setup calls below run.
            moguceispravke = True

            ' podesiparametreobracuna runs before the grids are filled and before any header value
            ' is copied into the new OBRACUN row.
            podesiparametreobracuna()

            ' Moves focus to the mjesecobracuna editor.
            Me.mjesecobracuna.Select()

            ' The bruto, neto, olaksice and obustave grids are filled in this order before any run
            ' rows exist.
            NapuniBrutoElemente()
            NapuniNetoElemente()
            NapuniOlaksice()
            NapuniObustave()

            ' Each of the four grids gets the same Enter handling, so keyboard entry moves through
            ' cells as with Tab.
            MakeEnterActLikeTab(ugrdBruto)
            MakeEnterActLikeTab(ugrdNeto)
            MakeEnterActLikeTab(ugrdOlaksice)
            MakeEnterActLikeTab(ugrdObustave)

            ' m_cm is the CurrencyManager for the OBRACUN1 member of ObracunDataSet1. The position
            ' handler is called once by hand while m_bDisablePosCHange is still False. The flag is
            ' then raised for the whole build and calculation and lowered again only after the Try
            ' block.
            m_cm = CType(Me.BindingContext.Item(ObracunDataSet1, "OBRACUN1"), CurrencyManager)
            Me.m_cm_PositionChanged(Nothing, Nothing)
            m_bDisablePosCHange = True

            Dim newrow2 As DataRow

            ' The header row is added before any detail row, so it already exists when the
            ' OBRACUN1 rows that reuse its sifraobracuna key are added.
            newrow2 = Me.ObracunDataSet1.OBRACUN.NewRow()

            ' Every run started here is stored with vrstaobracuna "PL".
            newrow2("vrstaobracuna") = "PL"
            newrow2("mjesecobracuna") = Me.mjesecobracuna.Value
            newrow2("godinaobracuna") = Me.godinaobracuna.Value
            newrow2("mjesecisplate") = Me.mjesecisplate.Value
            newrow2("godinaisplate") = Me.godinaisplate.Value
            newrow2("tjednifondsatiobracun") = Me.tjednifondsati.Value
            newrow2("mjesecnifondsatiobracun") = Me.mjesecnifondsati.Value
            ' The same sifraobracuna value is written into each OBRACUN1 row in the loop below.
            newrow2("idobracun") = Me.sifraobracuna.Value
            newrow2("osnovnioo") = Me.osnovnioo.Value
            newrow2("obracunskaosnovica") = Me.OBRACUNSKAOSNOVICA.Value
            newrow2("datumobracunastaza") = Me.DATUMOBRACUNASTAZA.Value
            ' The three option buttons are stored as booleans, one column each.
            newrow2("obrpostotnih") = Me.optPostotne.Checked
            newrow2("obrfiksnih") = Me.optFiksne.Checked
            newrow2("obrkreditnih") = Me.optKreditne.Checked
            ' zaklj starts at 0 for a new run.
            newrow2("zaklj") = 0
            newrow2("SVRHAOBRACUNA") = Me.infrTxtOpis.Value
            ' Adding the row and ending the edit on the OBRACUN binding commits the header to the
            ' table before the detail rows follow.
            Me.ObracunDataSet1.OBRACUN.Rows.Add(newrow2)
            Me.BindingContext(Me.ObracunDataSet1.OBRACUN).EndCurrentEdit()

            ' Typed row, so the Is...Null helpers can be used on the columns copied from RADNIK.
            Dim newrow1 As ZalbeNex.OBRACUNDataSet.OBRACUN1Row

            ' The second pass repeats the "oznacen" test; each checked row yields exactly one
            ' OBRACUN1 row, in grid order.
            For i = 0 To Me.UltraGrid1.Rows.Count - 1

                If UltraGrid1.Rows(i).Cells("oznacen").Value = True Then

                    ' Before the row is added, only its keys and a few starting values are set.
                    ' OBRACUNATIPRIREZ, FAKTOO, ISKORISTENOOO and obracunskikoeficijent all start
                    ' at 0.
                    newrow1 = CType(Me.ObracunDataSet1.OBRACUN1.NewRow, ZalbeNex.OBRACUNDataSet.OBRACUN1Row)
                    newrow1("idradnik") = Me.UltraGrid1.Rows(i).Cells("idradnik").Value
                    newrow1("idobracun") = Me.sifraobracuna.Value
                    newrow1("OBRACUNATIPRIREZ") = 0
                    newrow1("FAKTOO") = 0
                    newrow1("ISKORISTENOOO") = 0
                    ' SIFRAOPCINESTANOVANJA comes from the grid's OPCINASTANOVANJAIDOPCINE cell.
                    ' The OPCINASTANOVANJAIDOPCINE column itself is read from RADNIK below.
                    newrow1("SIFRAOPCINESTANOVANJA") = Me.UltraGrid1.Rows(i).Cells("OPCINASTANOVANJAIDOPCINE").Value
                    newrow1("obracunskikoeficijent") = 0

                    ' The row is attached to OBRACUN1 before its RADNIK columns are filled. If any
                    ' lookup below throws, a partly filled row stays in the table.
                    Me.ObracunDataSet1.OBRACUN1.Rows.Add(newrow1)

                    ' A new DataStore is created for every checked row, and each lookup opens and
                    ' closes its own read-only connection from it.
                    Dim dsDataStore1 As Object = New DataStore(New SqlServerHandler(), ZalbeNex.Configuration.ConnectionString)
                    Dim _conn1 As ReadOnlyConnection = dsDataStore1.GetReadOnlyConnection()
                    Dim _cmd1 As ReadOnlyCommand

                    'Radnik DataTable
                    _cmd1 = _conn1.GetCommand("SELECT [PREZIME], [IME], [JMBG], [DATUMRODJENJA], [SPOL], '' AS a, [TEKUCI], [SIFRAOPISAPLACANJANETO], [OPISPLACANJANETO], [BROJMIROVINSKOG], [BROJZDRAVSTVENOG], [MBO], [POSTOTAKOSLOBODJENJAODPOREZA], [KOEFICIJENT], [AKTIVAN], [DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI], [TJEDNIFONDSATI], [TJEDNIFONDSATISTAZ], [GODINESTAZA], [MJESECISTAZA], [DANISTAZA], [DATUMPRESTANKARADNOGODNOSA], [ZBIRNINETO], [UZIMAUOBZIROSNOVICEDOPRINOSA], [IPIDENTIFIKATOR], [IDBANKE], [IDBENEFICIRANI], [IDORGDIO], [IDTITULA], [IDRADNOMJESTO], [IDSTRUCNASPREMA], [POTREBNASTRUCNASPREMAIDSTRUCNASPREMA] AS POTREBNASTRUCNASPREMAIDSTRUCNASPREMA, [IDSTRUKA], [OPCINARADAIDOPCINE] AS OPCINARADAIDOPCINE, [OPCINASTANOVANJAIDOPCINE] AS OPCINASTANOVANJAIDOPCINE, [RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA] AS RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA FROM [RADNIK] (NOLOCK) WHERE [IDRADNIK] = @IDRADNIK ", False)
                    ' @IDRADNIK is added only when the command has no parameters yet, so a command
                    ' that already carries it does not get a second one. SetParameter then sets
                    ' ordinal 0 to the row's IDRADNIK.
                    If _cmd1.IDbCommand.Parameters.Count = 0 Then
                        _cmd1.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDRADNIK", System.Data.SqlDbType.Int))
                    End If
                    _cmd1.SetParameter(0, newrow1("IDRADNIK"))
                    ' FetchData returns the reader; HasMoreRows on the command tells whether
                    ' RADNIK had a row for this id.
                    Dim drRadnik1 As System.Data.IDataReader = _cmd1.FetchData()

                    ' When nothing matches, the reader and connection are closed first. Then a
                    ' ForeignKeyNotFoundException is thrown, its text formatted from the "inex"
                    ' resource string with "RADNIK" as the argument; this ends the whole method.
                    If Not _cmd1.HasMoreRows Then
                        drRadnik1.Close()
                        dsDataStore1.CloseConnection(_conn1)
                        Throw New Vallevan.ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "RADNIK"))
                    End If

                    ' Columns are read by ordinal, so the mapping follows the SELECT list order.
                    ' Ordinal 5 is the placeholder '' AS a and is skipped, which is why TEKUCI is
                    ' read at 6 and RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA at 35. Adding or
                    ' removing a column in the query shifts every later index.
                    newrow1("PREZIME") = dsDataStore1.Db.GetString(drRadnik1, 0)
                    newrow1("IME") = dsDataStore1.Db.GetString(drRadnik1, 1)
                    newrow1("JMBG") = dsDataStore1.Db.GetString(drRadnik1, 2)
                    ' DATUMRODJENJA, DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI and
                    ' DATUMPRESTANKARADNOGODNOSA are read with GetDateTime.
                    newrow1("DATUMRODJENJA") = dsDataStore1.Db.GetDateTime(drRadnik1, 3)
                    newrow1("SPOL") = dsDataStore1.Db.GetString(drRadnik1, 4)
                    newrow1("TEKUCI") = dsDataStore1.Db.GetString(drRadnik1, 6)
                    newrow1("SIFRAOPISAPLACANJANETO") = dsDataStore1.Db.GetString(drRadnik1, 7)
                    newrow1("OPISPLACANJANETO") = dsDataStore1.Db.GetString(drRadnik1, 8)
                    newrow1("BROJMIROVINSKOG") = dsDataStore1.Db.GetString(drRadnik1, 9)
                    newrow1("BROJZDRAVSTVENOG") = dsDataStore1.Db.GetString(drRadnik1, 10)
                    newrow1("MBO") = dsDataStore1.Db.GetString(drRadnik1, 11)
                    newrow1("POSTOTAKOSLOBODJENJAODPOREZA") = dsDataStore1.Db.GetDecimal(drRadnik1, 12)
                    newrow1("KOEFICIJENT") = dsDataStore1.Db.GetDecimal(drRadnik1, 13)
                    newrow1("AKTIVAN") = dsDataStore1.Db.GetBoolean(drRadnik1, 14)
                    newrow1("DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI") = dsDataStore1.Db.GetDateTime(drRadnik1, 15)
                    newrow1("TJEDNIFONDSATI") = dsDataStore1.Db.GetDecimal(drRadnik1, 16)
                    newrow1("TJEDNIFONDSATISTAZ") = dsDataStore1.Db.GetDecimal(drRadnik1, 17)
                    ' GODINESTAZA, MJESECISTAZA and DANISTAZA are read as Int16, unlike the Int32
                    ' id columns further down.
                    newrow1("GODINESTAZA") = dsDataStore1.Db.GetInt16(drRadnik1, 18)
                    newrow1("MJESECISTAZA") = dsDataStore1.Db.GetInt16(drRadnik1, 19)
                    newrow1("DANISTAZA") = dsDataStore1.Db.GetInt16(drRadnik1, 20)
                    newrow1("DATUMPRESTANKARADNOGODNOSA") = dsDataStore1.Db.GetDateTime(drRadnik1, 21)
                    newrow1("ZBIRNINETO") = dsDataStore1.Db.GetBoolean(drRadnik1, 22)
                    newrow1("UZIMAUOBZIROSNOVICEDOPRINOSA") = dsDataStore1.Db.GetBoolean(drRadnik1, 23)
                    newrow1("IPIDENTIFIKATOR") = dsDataStore1.Db.GetString(drRadnik1, 24)
                    ' The id columns read here decide, through the Is...Null tests below, which
                    ' lookup queries run for this row.
                    newrow1("IDBANKE") = dsDataStore1.Db.GetInt32(drRadnik1, 25)
                    newrow1("IDBENEFICIRANI") = dsDataStore1.Db.GetString(drRadnik1, 26)
                    newrow1("IDORGDIO") = dsDataStore1.Db.GetInt32(drRadnik1, 27)
                    newrow1("IDTITULA") = dsDataStore1.Db.GetInt32(drRadnik1, 28)
                    newrow1("IDRADNOMJESTO") = dsDataStore1.Db.GetInt32(drRadnik1, 29)
                    newrow1("IDSTRUCNASPREMA") = dsDataStore1.Db.GetInt32(drRadnik1, 30)
                    newrow1("POTREBNASTRUCNASPREMAIDSTRUCNASPREMA") = dsDataStore1.Db.GetInt32(drRadnik1, 31)
                    newrow1("IDSTRUKA") = dsDataStore1.Db.GetInt32(drRadnik1, 32)
                    newrow1("OPCINARADAIDOPCINE") = dsDataStore1.Db.GetString(drRadnik1, 33)
                    newrow1("OPCINASTANOVANJAIDOPCINE") = dsDataStore1.Db.GetString(drRadnik1, 34)
                    newrow1("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA") = dsDataStore1.Db.GetInt32(drRadnik1, 35)

                    ' The RADNIK reader and connection are closed before the lookups start, so one
                    ' reader is open at a time for this row.
                    drRadnik1.Close()
                    dsDataStore1.CloseConnection(_conn1)

                    ' Every lookup below has the same shape. If the id column is not null, a
                    ' read-only query fetches the names for it, and a missing match throws
                    ' ForeignKeyNotFoundException naming the table. If the id is null, fixed
                    ' defaults are stored instead.
                    If Not newrow1.IsIDBANKENull Then

                        'Banke DataTable
                        Dim _conn31 As ReadOnlyConnection = dsDataStore1.GetReadOnlyConnection()
                        Dim _cmd31 As ReadOnlyCommand
                        ' One BANKE row supplies all five bank columns.
                        _cmd31 = _conn31.GetCommand("SELECT [NAZIVBANKE1], [NAZIVBANKE2], [NAZIVBANKE3], [VBDIBANKE], [ZRNBANKE] FROM [BANKE] (NOLOCK) WHERE [IDBANKE] = @IDBANKE ", False)
                        If _cmd31.IDbCommand.Parameters.Count = 0 Then
                            _cmd31.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDBANKE", System.Data.SqlDbType.Int))
                        End If
                        _cmd31.SetParameter(0, newrow1("IDBANKE"))
                        Dim drBanke1 As System.Data.IDataReader = _cmd31.FetchData()

                        ' An IDBANKE with no BANKE row aborts the method just as a missing RADNIK
                        ' does.
                        If Not _cmd31.HasMoreRows Then
                            drBanke1.Close()
                            dsDataStore1.CloseConnection(_conn31)
                            Throw New Vallevan.ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "BANKE"))
                        End If

                        newrow1("NAZIVBANKE1") = dsDataStore1.Db.GetString(drBanke1, 0)
                        newrow1("NAZIVBANKE2") = dsDataStore1.Db.GetString(drBanke1, 1)
                        newrow1("NAZIVBANKE3") = dsDataStore1.Db.GetString(drBanke1, 2)
                        newrow1("VBDIBANKE") = dsDataStore1.Db.GetString(drBanke1, 3)
                        newrow1("ZRNBANKE") = dsDataStore1.Db.GetString(drBanke1, 4)

                        drBanke1.Close()
                        dsDataStore1.CloseConnection(_conn31)

                    Else

                        'Radnik DataTable - Banke
                        newrow1("NAZIVBANKE1") = ""
                        ' With no bank, NAZIVBANKE1, VBDIBANKE and ZRNBANKE become empty strings
                        ' while NAZIVBANKE2 and NAZIVBANKE3 become DBNull. Code reading these
                        ' columns therefore meets two different empty forms.
                        newrow1("NAZIVBANKE2") = System.Convert.DBNull
                        newrow1("NAZIVBANKE3") = System.Convert.DBNull
                        newrow1("VBDIBANKE") = ""
                        newrow1("ZRNBANKE") = ""

                    End If

                    If Not newrow1.IsIDBENEFICIRANINull Then

                        'Beneficirani DataTable
                        Dim _conn31 As ReadOnlyConnection = dsDataStore1.GetReadOnlyConnection()
                        Dim _cmd31 As ReadOnlyCommand
                        _cmd31 = _conn31.GetCommand("SELECT [NAZIVBENEFICIRANI], [BROJPRIZNATIHMJESECI] FROM [BENEFICIRANI] (NOLOCK) WHERE [IDBENEFICIRANI] = @IDBENEFICIRANI ", False)
                        If _cmd31.IDbCommand.Parameters.Count = 0 Then
                            ' IDBENEFICIRANI is a string key, so its parameter is NVarChar of
                            ' length 1 rather than Int.
                            _cmd31.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDBENEFICIRANI", System.Data.SqlDbType.NVarChar, 1))
                        End If
                        _cmd31.SetParameter(0, newrow1("IDBENEFICIRANI"))
                        Dim drBeneficiraniSifarnik1 As System.Data.IDataReader = _cmd31.FetchData()

                        If Not _cmd31.HasMoreRows Then
                            drBeneficiraniSifarnik1.Close()
                            dsDataStore1.CloseConnection(_conn31)
                            Throw New Vallevan.ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "BENEFICIRANI"))
                        End If

                        newrow1("NAZIVBENEFICIRANI") = dsDataStore1.Db.GetString(drBeneficiraniSifarnik1, 0)
                        ' BROJPRIZNATIHMJESECI is read with GetInt16.
                        newrow1("BROJPRIZNATIHMJESECI") = dsDataStore1.Db.GetInt16(drBeneficiraniSifarnik1, 1)

                        drBeneficiraniSifarnik1.Close()
                        dsDataStore1.CloseConnection(_conn31)

                    Else

                        'Radnik DataTable - Beneficirani
                        newrow1("NAZIVBENEFICIRANI") = ""
                        ' Without IDBENEFICIRANI the name is an empty string and
                        ' BROJPRIZNATIHMJESECI is 0, not DBNull.
                        newrow1("BROJPRIZNATIHMJESECI") = 0

                    End If

                    ' The ORGDIO, TITULA, RADNOMJESTO, STRUCNASPREMA and STRUKA lookups each
                    ' return one name column, and each defaults to an empty string when its id is
                    ' null.
                    If Not newrow1.IsIDORGDIONull Then

                        'Orgdio DataTable
                        Dim _conn32 As ReadOnlyConnection = dsDataStore1.GetReadOnlyConnection()
                        Dim _cmd32 As ReadOnlyCommand
                        _cmd32 = _conn32.GetCommand("SELECT [ORGANIZACIJSKIDIO] FROM [ORGDIO] (NOLOCK) WHERE [IDORGDIO] = @IDORGDIO ", False)
                        If _cmd32.IDbCommand.Parameters.Count = 0 Then
                            _cmd32.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDORGDIO", System.Data.SqlDbType.Int))
                        End If
                        _cmd32.SetParameter(0, newrow1("IDORGDIO"))
                        Dim drOrgdio1 As System.Data.IDataReader = _cmd32.FetchData()

                        If Not _cmd32.HasMoreRows Then
                            drOrgdio1.Close()
                            dsDataStore1.CloseConnection(_conn32)
                            Throw New Vallevan.ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "ORGDIO"))
                        End If

                        newrow1("ORGANIZACIJSKIDIO") = dsDataStore1.Db.GetString(drOrgdio1, 0)

                        drOrgdio1.Close()
                        dsDataStore1.CloseConnection(_conn32)

                    Else

                        'Radnik DataTable - Orgdio
                        newrow1("ORGANIZACIJSKIDIO") = ""

                    End If

                    ' IDTITULA maps to NAZIVTITULA only.
                    If Not newrow1.IsIDTITULANull Then

                        'Titula DataTable
                        Dim _conn33 As ReadOnlyConnection = dsDataStore1.GetReadOnlyConnection()
                        Dim _cmd33 As ReadOnlyCommand
                        _cmd33 = _conn33.GetCommand("SELECT [NAZIVTITULA] FROM [TITULA] (NOLOCK) WHERE [IDTITULA] = @IDTITULA ", False)
                        If _cmd33.IDbCommand.Parameters.Count = 0 Then
                            _cmd33.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDTITULA", System.Data.SqlDbType.Int))
                        End If
                        _cmd33.SetParameter(0, newrow1("IDTITULA"))
                        Dim drTitula1 As System.Data.IDataReader = _cmd33.FetchData()

                        If Not _cmd33.HasMoreRows Then
                            drTitula1.Close()
                            dsDataStore1.CloseConnection(_conn33)
                            Throw New Vallevan.ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "TITULA"))
                        End If

                        newrow1("NAZIVTITULA") = dsDataStore1.Db.GetString(drTitula1, 0)

                        drTitula1.Close()
                        dsDataStore1.CloseConnection(_conn33)

                    Else

                        'Radnik DataTable - Titula
                        newrow1("NAZIVTITULA") = ""

                    End If

                    ' IDRADNOMJESTO maps to NAZIVRADNOMJESTO only.
                    If Not newrow1.IsIDRADNOMJESTONull Then

                        'Radnomjesto DataTable
                        Dim _conn34 As ReadOnlyConnection = dsDataStore1.GetReadOnlyConnection()
                        Dim _cmd34 As ReadOnlyCommand
                        _cmd34 = _conn34.GetCommand("SELECT [NAZIVRADNOMJESTO] FROM [RADNOMJESTO] (NOLOCK) WHERE [IDRADNOMJESTO] = @IDRADNOMJESTO ", False)
                        If _cmd34.IDbCommand.Parameters.Count = 0 Then
                            _cmd34.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDRADNOMJESTO", System.Data.SqlDbType.Int))
                        End If
                        _cmd34.SetParameter(0, newrow1("IDRADNOMJESTO"))
                        Dim drRadnomSifarnik1 As System.Data.IDataReader = _cmd34.FetchData()

                        If Not _cmd34.HasMoreRows Then
                            drRadnomSifarnik1.Close()
                            dsDataStore1.CloseConnection(_conn34)
                            Throw New Vallevan.ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "RADNOMJESTO"))
                        End If

                        newrow1("NAZIVRADNOMJESTO") = dsDataStore1.Db.GetString(drRadnomSifarnik1, 0)

                        drRadnomSifarnik1.Close()
                        dsDataStore1.CloseConnection(_conn34)

                    Else

                        'Radnik DataTable - Radnomjesto
                        newrow1("NAZIVRADNOMJESTO") = ""

                    End If

                    ' IDSTRUCNASPREMA and POTREBNASTRUCNASPREMAIDSTRUCNASPREMA both look up
                    ' STRUCNASPREMA. One fills NAZIVSTRUCNASPREMA, the other
                    ' POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.
                    If Not newrow1.IsIDSTRUCNASPREMANull Then

                        'StrucnaSprema DataTable
                        Dim _conn35 As ReadOnlyConnection = dsDataStore1.GetReadOnlyConnection()
                        Dim _cmd35 As ReadOnlyCommand
                        _cmd35 = _conn35.GetCommand("SELECT [NAZIVSTRUCNASPREMA] FROM [STRUCNASPREMA] (NOLOCK) WHERE [IDSTRUCNASPREMA] = @IDSTRUCNASPREMA ", False)
                        If _cmd35.IDbCommand.Parameters.Count = 0 Then
                            _cmd35.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDSTRUCNASPREMA", System.Data.SqlDbType.Int))
                        End If
                        _cmd35.SetParameter(0, newrow1("IDSTRUCNASPREMA"))
                        Dim drStrucnaPremaSifarnik1 As System.Data.IDataReader = _cmd35.FetchData()

                        If Not _cmd35.HasMoreRows Then
                            drStrucnaPremaSifarnik1.Close()
                            dsDataStore1.CloseConnection(_conn35)
                            Throw New Vallevan.ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "STRUCNASPREMA"))
                        End If

                        newrow1("NAZIVSTRUCNASPREMA") = dsDataStore1.Db.GetString(drStrucnaPremaSifarnik1, 0)

                        drStrucnaPremaSifarnik1.Close()
                        dsDataStore1.CloseConnection(_conn35)

                    Else

                        'Radnik DataTable - StrucnaSprema
                        newrow1("NAZIVSTRUCNASPREMA") = ""

                    End If

                    ' With a null id this name becomes DBNull, whereas NAZIVSTRUCNASPREMA above
                    ' becomes an empty string.
                    If Not newrow1.IsPOTREBNASTRUCNASPREMAIDSTRUCNASPREMANull Then

                        'NazivStrucneSprema DataTable
                        Dim _conn36 As ReadOnlyConnection = dsDataStore1.GetReadOnlyConnection()
                        Dim _cmd36 As ReadOnlyCommand
                        ' The column is aliased in SQL but still read by ordinal 0, so the alias
                        ' does not affect the mapping.
                        _cmd36 = _conn36.GetCommand("SELECT [NAZIVSTRUCNASPREMA] AS POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA FROM [STRUCNASPREMA] (NOLOCK) WHERE [IDSTRUCNASPREMA] = @POTREBNASTRUCNASPREMAIDSTRUCNASPREMA ", False)
                        If _cmd36.IDbCommand.Parameters.Count = 0 Then
                            _cmd36.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@POTREBNASTRUCNASPREMAIDSTRUCNASPREMA", System.Data.SqlDbType.Int))
                        End If
                        _cmd36.SetParameter(0, newrow1("POTREBNASTRUCNASPREMAIDSTRUCNASPREMA"))
                        Dim drNazivStrucneSprema1 As System.Data.IDataReader = _cmd36.FetchData()

                        If Not _cmd36.HasMoreRows Then
                            drNazivStrucneSprema1.Close()
                            dsDataStore1.CloseConnection(_conn36)
                            ' The exception names "STRUCNASPREMA" here as in the previous lookup,
                            ' so the message alone does not tell which of the two ids had no
                            ' match.
                            Throw New Vallevan.ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "STRUCNASPREMA"))
                        End If

                        newrow1("POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA") = dsDataStore1.Db.GetString(drNazivStrucneSprema1, 0)

                        drNazivStrucneSprema1.Close()
                        dsDataStore1.CloseConnection(_conn36)

                    Else

                        'Radnik DataTable - NazivStrucneSprema
                        newrow1("POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA") = System.Convert.DBNull

                    End If

                    ' IDSTRUKA maps to NAZIVSTRUKA only.
                    If Not newrow1.IsIDSTRUKANull Then

                        'Struka DataTable
                        Dim _conn37 As ReadOnlyConnection = dsDataStore1.GetReadOnlyConnection()
                        Dim _cmd37 As ReadOnlyCommand
                        _cmd37 = _conn37.GetCommand("SELECT [NAZIVSTRUKA] FROM [STRUKA] (NOLOCK) WHERE [IDSTRUKA] = @IDSTRUKA ", False)
                        If _cmd37.IDbCommand.Parameters.Count = 0 Then
                            _cmd37.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDSTRUKA", System.Data.SqlDbType.Int))
                        End If
                        _cmd37.SetParameter(0, newrow1("IDSTRUKA"))
                        Dim drStrukaSifarnik1 As System.Data.IDataReader = _cmd37.FetchData()

                        If Not _cmd37.HasMoreRows Then
                            drStrukaSifarnik1.Close()
                            dsDataStore1.CloseConnection(_conn37)
                            Throw New Vallevan.ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "STRUKA"))
                        End If

                        newrow1("NAZIVSTRUKA") = dsDataStore1.Db.GetString(drStrukaSifarnik1, 0)

                        drStrukaSifarnik1.Close()
                        dsDataStore1.CloseConnection(_conn37)

                    Else

                        'Radnik DataTable - Struka
                        newrow1("NAZIVSTRUKA") = ""

                    End If

                    ' Both OPCINA lookups use the same table with a four-character NVarChar key
                    ' and fetch a name and a decimal PRIREZ. A null id leaves both columns DBNull
                    ' rather than empty strings.
                    If Not newrow1.IsOPCINARADAIDOPCINENull Then

                        'OpcinaRada DataTable
                        Dim _conn38 As ReadOnlyConnection = dsDataStore1.GetReadOnlyConnection()
                        Dim _cmd38 As ReadOnlyCommand
                        _cmd38 = _conn38.GetCommand("SELECT [NAZIVOPCINE] AS OPCINARADANAZIVOPCINE, [PRIREZ] AS OPCINARADAPRIREZ FROM [OPCINA] (NOLOCK) WHERE [IDOPCINE] = @OPCINARADAIDOPCINE ", False)
                        If _cmd38.IDbCommand.Parameters.Count = 0 Then
                            _cmd38.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OPCINARADAIDOPCINE", System.Data.SqlDbType.NVarChar, 4))
                        End If
                        _cmd38.SetParameter(0, newrow1("OPCINARADAIDOPCINE"))
                        Dim drOpcinaRada1 As System.Data.IDataReader = _cmd38.FetchData()

                        If Not _cmd38.HasMoreRows Then
                            drOpcinaRada1.Close()
                            dsDataStore1.CloseConnection(_conn38)
                            Throw New Vallevan.ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "OPCINA"))
                        End If

                        newrow1("OPCINARADANAZIVOPCINE") = dsDataStore1.Db.GetString(drOpcinaRada1, 0)
                        ' OPCINARADAPRIREZ is read with GetDecimal.
                        newrow1("OPCINARADAPRIREZ") = dsDataStore1.Db.GetDecimal(drOpcinaRada1, 1)

                        drOpcinaRada1.Close()
                        dsDataStore1.CloseConnection(_conn38)

                    Else

                        'Radnik DataTable - OpcinaRada
                        newrow1("OPCINARADANAZIVOPCINE") = System.Convert.DBNull
                        newrow1("OPCINARADAPRIREZ") = System.Convert.DBNull

                    End If

                    ' This lookup keys on OPCINASTANOVANJAIDOPCINE as read from RADNIK, not on the
                    ' SIFRAOPCINESTANOVANJA value copied from the grid.
                    If Not newrow1.IsOPCINASTANOVANJAIDOPCINENull Then

                        'OpcinaStanovanja DataTable
                        Dim _conn39 As ReadOnlyConnection = dsDataStore1.GetReadOnlyConnection()
                        Dim _cmd39 As ReadOnlyCommand
                        _cmd39 = _conn39.GetCommand("SELECT [NAZIVOPCINE] AS OPCINASTANOVANJANAZIVOPCINE, [PRIREZ] AS OPCINASTANOVANJAPRIREZ FROM [OPCINA] (NOLOCK) WHERE [IDOPCINE] = @OPCINASTANOVANJAIDOPCINE ", False)
                        If _cmd39.IDbCommand.Parameters.Count = 0 Then
                            _cmd39.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OPCINASTANOVANJAIDOPCINE", System.Data.SqlDbType.NVarChar, 4))
                        End If
                        _cmd39.SetParameter(0, newrow1("OPCINASTANOVANJAIDOPCINE"))
                        Dim drOpcinaStanovanja1 As System.Data.IDataReader = _cmd39.FetchData()

                        If Not _cmd39.HasMoreRows Then
                            drOpcinaStanovanja1.Close()
                            dsDataStore1.CloseConnection(_conn39)
                            ' Both OPCINA lookups throw with "OPCINA", so the message does not say
                            ' which id failed.
                            Throw New Vallevan.ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "OPCINA"))
                        End If

                        newrow1("OPCINASTANOVANJANAZIVOPCINE") = dsDataStore1.Db.GetString(drOpcinaStanovanja1, 0)
                        newrow1("OPCINASTANOVANJAPRIREZ") = dsDataStore1.Db.GetDecimal(drOpcinaStanovanja1, 1)

                        drOpcinaStanovanja1.Close()
                        dsDataStore1.CloseConnection(_conn39)

                    Else

                        'Radnik DataTable - OpcinaStanovanja
                        newrow1("OPCINASTANOVANJANAZIVOPCINE") = System.Convert.DBNull
                        newrow1("OPCINASTANOVANJAPRIREZ") = System.Convert.DBNull

                    End If

                    ' A null RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA leaves the name DBNull.
                    If Not newrow1.IsRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSANull Then

                        'RadnikPorezIDoprinos DataTable
                        Dim _conn310 As ReadOnlyConnection = dsDataStore1.GetReadOnlyConnection()
                        Dim _cmd310 As ReadOnlyCommand
                        ' The name is aliased in SQL but read by ordinal 0, like the others.
                        _cmd310 = _conn310.GetCommand("SELECT [NAZIVSKUPPOREZAIDOPRINOSA] AS RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA FROM [SKUPPOREZAIDOPRINOSA] (NOLOCK) WHERE [IDSKUPPOREZAIDOPRINOSA] = @RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA ", False)
                        If _cmd310.IDbCommand.Parameters.Count = 0 Then
                            _cmd310.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA", System.Data.SqlDbType.Int))
                        End If
                        _cmd310.SetParameter(0, newrow1("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA"))
                        Dim drRadnikPorezIDoprinos1 As System.Data.IDataReader = _cmd310.FetchData()

                        If Not _cmd310.HasMoreRows Then
                            drRadnikPorezIDoprinos1.Close()
                            dsDataStore1.CloseConnection(_conn310)
                            Throw New Vallevan.ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "SKUPPOREZAIDOPRINOSA"))
                        End If

                        newrow1("RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA") = dsDataStore1.Db.GetString(drRadnikPorezIDoprinos1, 0)

                        drRadnikPorezIDoprinos1.Close()
                        dsDataStore1.CloseConnection(_conn310)

                    Else

                        'Radnik DataTable - RadnikPorezIDoprinos
                        newrow1("RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA") = System.Convert.DBNull

                    End If

                End If

            Next

            ' Ends the edit on the OBRACUN1 binding once all detail rows are in.
            Me.BindingContext(Me.ObracunDataSet1.OBRACUN1).EndCurrentEdit()

            ' The element pass runs if either checkbox is ticked; with both unticked, OBRACUN2
            ' gets no rows here.
            If Me.CheckBox1.Checked = True Or Me.chkNapuniNetoElemente.Checked = True Then

                ' One DataView over dsradnik.RADNIK1 is reused for every detail row; only its
                ' RowFilter changes.
                Dim pomdv As New DataView
                pomdv.Table = Me.dsradnik.RADNIK1

                Dim rwOBRACUN1Row As DataRow

                ' The loop covers every row in OBRACUN1, not only the ones added in this call.
                For Each rwOBRACUN1Row In Me.ObracunDataSet1.OBRACUN1.Rows

                    ' The filter is built by concatenation: idradnik 17 gives "idradnik=17", so
                    ' the view holds only that id's RADNIK1 rows.
                    pomdv.RowFilter = "idradnik=" & rwOBRACUN1Row("idradnik")

                    For i = 0 To pomdv.Count - 1

                        ' CheckBox1 takes entries whose ELEMENTZADUZENJEIDVRSTAELEMENTA is 2, and
                        ' chkNapuniNetoElemente takes those with 1. With both ticked, both kinds
                        ' are copied; any other value is never copied.
                        If (CheckBox1.Checked = True And (pomdv.Item(i)("ELEMENTZADUZENJEIDVRSTAELEMENTA")) = 2) Or (chkNapuniNetoElemente.Checked = True And (pomdv.Item(i)("ELEMENTZADUZENJEIDVRSTAELEMENTA")) = 1) Then

                            pomrow = CType(Me.ObracunDataSet1.OBRACUN2.NewRow, ZalbeNex.OBRACUNDataSet.OBRACUN2Row)
                            pomrow("idelement") = pomdv.Item(i)("elementzaduzenjeidelement")
                            ' The element period spans the whole run month, from day 1 to the day
                            ' before the first of the next month. For mjesecobracuna 12,
                            ' DateSerial with month 13 rolls into January of the next year, so
                            ' AddDays(-1) gives the 31st of December; for month 2 it gives the
                            ' 28th or 29th.
                            pomrow("elementrazdobljeod") = DateSerial(Integer.Parse(Me.godinaobracuna.Value), Integer.Parse(Me.mjesecobracuna.Value), 1)
                            pomrow("elementrazdobljedo") = (DateSerial(Integer.Parse(Me.godinaobracuna.Value), Integer.Parse(Me.mjesecobracuna.Value) + 1, 1)).AddDays(-1)
                            ' Percentage and hours are copied first; the checks below may then
                            ' overwrite them.
                            pomrow("obrpostotak") = pomdv.Item(i)("ZADPOSTOTAK")
                            pomrow("obrsati") = pomdv.Item(i)("zadsati")

                            ' Without a stored rate, the rate comes from Satnica for this OBRACUN1
                            ' row, and the amount is rate × hours × percentage / 100, passed to
                            ' RoundUP. Example: rate 50, 8 hours and 150 percent give 50 × 8 × 1.5
                            ' = 600 before rounding. With a stored rate, the stored amount,
                            ' percentage and rate are copied unchanged.
                            If pomdv.Item(i)("zadsatnica") = 0 Then

                                Me.Satnica(rwOBRACUN1Row, obrbruto2, obripren, obrkoefpov, obrsta)
                                pomrow("obrsatnica") = obrbruto2
                                pomrow("obriznos") = RoundUP(pomrow("obrsatnica") * pomrow("obrsati") * (pomrow("obrpostotak") / 100))
                            Else
                                pomrow("obriznos") = pomdv.Item(i)("zadiznos")
                                pomrow("obrpostotak") = pomdv.Item(i)("zadpostotak")
                                pomrow("obrsatnica") = pomdv.Item(i)("zadsatnica")
                            End If

                            ' Later checks override earlier ones. A stored amount with zero hours
                            ' is treated as a fixed amount, and hours and rate are forced to 0.
                            ' Example: zadiznos 300, zadsati 0, zadsatnica 0 first computes 0
                            ' through Satnica, then this check replaces it with 300.
                            If pomdv.Item(i)("zadiznos") > 0 And pomdv.Item(i)("zadsati") = 0 Then
                                pomrow("obriznos") = pomdv.Item(i)("zadiznos")
                                pomrow("obrpostotak") = pomdv.Item(i)("zadpostotak")
                                pomrow("obrsatnica") = 0
                                pomrow("obrsati") = 0
                            End If

                            ' When stored amount, hours and rate are all positive, all four stored
                            ' values are written over whatever was set above.
                            If pomdv.Item(i)("zadiznos") > 0 And pomdv.Item(i)("zadsati") > 0 And pomdv.Item(i)("zadsatnica") > 0 Then
                                pomrow("obriznos") = pomdv.Item(i)("zadiznos")
                                pomrow("obrpostotak") = pomdv.Item(i)("zadpostotak")
                                pomrow("obrsatnica") = pomdv.Item(i)("zadsatnica")
                                pomrow("obrsati") = pomdv.Item(i)("zadsati")
                            End If

                            ' The keys come from the OBRACUN1 row, so each element shares its
                            ' detail row's run and idradnik. The row is added before its ELEMENT
                            ' columns are filled.
                            pomrow("idobracun") = rwOBRACUN1Row("idobracun")
                            pomrow("idradnik") = rwOBRACUN1Row("idradnik")
                            Me.ObracunDataSet1.OBRACUN2.Rows.Add(pomrow)

                            ' A new DataStore is created for every element row, as in the detail
                            ' pass.
                            Dim dsDataStore4 As Object = New DataStore(New SqlServerHandler(), ZalbeNex.Configuration.ConnectionString)
                            Dim _conn4 As ReadOnlyConnection = dsDataStore4.GetReadOnlyConnection()
                            Dim _cmd4 As ReadOnlyCommand

                            'Element DataTable
                            _cmd4 = _conn4.GetCommand("SELECT [NAZIVELEMENT], [IDVRSTAELEMENTA], [IDOSNOVAOSIGURANJA] FROM [ELEMENT] (NOLOCK) WHERE [IDELEMENT] = @IDELEMENT ", False)
                            If _cmd4.IDbCommand.Parameters.Count = 0 Then
                                _cmd4.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDELEMENT", System.Data.SqlDbType.Int))
                            End If
                            _cmd4.SetParameter(0, pomrow("IDELEMENT"))
                            Dim drElement As System.Data.IDataReader = _cmd4.FetchData()

                            ' An element id with no ELEMENT row aborts the method after this
                            ' OBRACUN2 row has already been added.
                            If Not _cmd4.HasMoreRows Then
                                drElement.Close()
                                dsDataStore4.CloseConnection(_conn4)
                                Throw New Vallevan.ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "ELEMENT"))
                            End If

                            pomrow("NAZIVELEMENT") = dsDataStore4.Db.GetString(drElement, 0)
                            ' IDVRSTAELEMENTA and IDOSNOVAOSIGURANJA read here decide whether the
                            ' two name lookups below run.
                            pomrow("IDVRSTAELEMENTA") = dsDataStore4.Db.GetInt32(drElement, 1)
                            pomrow("IDOSNOVAOSIGURANJA") = dsDataStore4.Db.GetString(drElement, 2)

                            drElement.Close()
                            dsDataStore4.CloseConnection(_conn4)

                            ' With a null IDVRSTAELEMENTA, NAZIVVRSTAELEMENT is an empty string.
                            If Not pomrow.IsIDVRSTAELEMENTANull Then

                                'VrstaElementa DataTable
                                Dim _conn42 As ReadOnlyConnection = dsDataStore4.GetReadOnlyConnection()
                                Dim _cmd42 As ReadOnlyCommand
                                _cmd42 = _conn42.GetCommand("SELECT [NAZIVVRSTAELEMENT] FROM [VRSTAELEMENT] (NOLOCK) WHERE [IDVRSTAELEMENTA] = @IDVRSTAELEMENTA ", False)
                                If _cmd42.IDbCommand.Parameters.Count = 0 Then
                                    _cmd42.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDVRSTAELEMENTA", System.Data.SqlDbType.Int))
                                End If
                                _cmd42.SetParameter(0, pomrow("IDVRSTAELEMENTA"))
                                Dim drVrstaElementa As System.Data.IDataReader = _cmd42.FetchData()

                                If Not _cmd42.HasMoreRows Then
                                    drVrstaElementa.Close()
                                    dsDataStore4.CloseConnection(_conn42)
                                    Throw New Vallevan.ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "VRSTAELEMENT"))
                                End If

                                pomrow("NAZIVVRSTAELEMENT") = dsDataStore4.Db.GetString(drVrstaElementa, 0)

                                drVrstaElementa.Close()
                                dsDataStore4.CloseConnection(_conn42)

                            Else

                                'Element DataTable - VrstaElementa
                                pomrow("NAZIVVRSTAELEMENT") = ""

                            End If

                            ' With a null IDOSNOVAOSIGURANJA, the name is an empty string, not
                            ' DBNull.
                            If Not pomrow.IsIDOSNOVAOSIGURANJANull Then

                                'OsnovaOsiguranja DataTable
                                Dim _conn41 As ReadOnlyConnection = dsDataStore4.GetReadOnlyConnection()
                                Dim _cmd41 As ReadOnlyCommand
                                _cmd41 = _conn41.GetCommand("SELECT [NAZIVOSNOVAOSIGURANJA] FROM [OSNOVAOSIGURANJA] (NOLOCK) WHERE [IDOSNOVAOSIGURANJA] = @IDOSNOVAOSIGURANJA ", False)
                                If _cmd41.IDbCommand.Parameters.Count = 0 Then
                                    ' IDOSNOVAOSIGURANJA is a two-character NVarChar key.
                                    _cmd41.IDbCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDOSNOVAOSIGURANJA", System.Data.SqlDbType.NVarChar, 2))
                                End If
                                _cmd41.SetParameter(0, pomrow("IDOSNOVAOSIGURANJA"))
                                Dim drOsnovaOsiguranja As System.Data.IDataReader = _cmd41.FetchData()

                                If Not _cmd41.HasMoreRows Then
                                    drOsnovaOsiguranja.Close()
                                    dsDataStore4.CloseConnection(_conn41)
                                    Throw New Vallevan.ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "OSNOVAOSIGURANJA"))
                                End If

                                pomrow("NAZIVOSNOVAOSIGURANJA") = dsDataStore4.Db.GetString(drOsnovaOsiguranja, 0)

                                drOsnovaOsiguranja.Close()
                                dsDataStore4.CloseConnection(_conn41)

                            Else

                                'Element DataTable - OsnovaOsiguranja
                                pomrow("NAZIVOSNOVAOSIGURANJA") = ""

                            End If

                        End If

                    Next

                Next

                ' This EndCurrentEdit runs only when the element pass ran.
                Me.BindingContext(Me.ObracunDataSet1.OBRACUN2).EndCurrentEdit()

            End If

            ' The ProgressForm is created before the Try, so Finally can reach it on both the
            ' normal and the failing path.
            Dim Progress As New ProgressForm()
            Try
                Progress.SetupAndShow(Me, "Započinjem obračun sa označenim radnicima!", True, False)
                ' Any exception from the calculation is shown in a message box and swallowed. The
                ' code after this block still runs, so the results tab opens even when the
                ' calculation failed. The run is saved first: the month's earlier runs (allowance,
                ' tax brackets, reliefs) are found through this run's header in the catalog; the volunteer
                ' box ticked before the start is stored for it, as a tick on a started run is.
                SnimiObracunNaBazu()
                chkVolonterskiRad_CheckedChanged(Nothing, Nothing)
                Obracun_Za_Sve(Progress)
            Catch ex As Exception
                MsgBox(ex.Message)
            Finally
                ' Finish is called whether the calculation ended normally or with an exception.
                Progress.Finish()
            End Try

            ' Position handling comes back only now, after all rows are added and the calculation
            ' has run; m_bEnableRefreshObracuna is turned on at the same time.
            m_bDisablePosCHange = False
            m_bEnableRefreshObracuna = True
            ' When OBRACUN1 has rows, the start button is relabelled for adding checked rows to
            ' the current run and its Tag is set to "dodaj". With no rows, text and Tag stay as
            ' they were.
            If m_cm.Count <> 0 Then
                Me.ubtnZapocniObracun.Text = ("F9 - " + "Dodaj označene radnike u trenutni obračun")
                Me.ubtnZapocniObracun.Tag = "dodaj"
            End If
            ' The handler is called again now that m_bDisablePosCHange is False.
            m_cm_PositionChanged(Nothing, Nothing)
            ' Header editing is turned off once the run exists.
            MogucaIzmjenaZaglavljaObracuna(False)
            ' Tab 1 is enabled before it is selected.
            Me.UltraTabControl1.Tabs(1).Enabled = True
            Me.UltraTabControl1.SelectedTab = Me.UltraTabControl1.Tabs(1)

            ' Restores the cursor set to WaitCursor at the start.
            Me.Cursor = Cursors.Default

        End Sub

#End Region

    End Class
