' Adds the employees ticked in UltraGrid1 to a payroll run that has already been started, creating
' one OBRACUN1 row per employee. Each row is filled from the grid, then from the employee's RADNIK
' record, then from lookups into the tables its keys point to, each lookup on its own short-lived
' read-only connection. When CheckBox1 or chkNapuniNetoElemente is checked, the employee's
' assignments in dsradnik.RADNIK1 become OBRACUN2 rows for the run's month, with amounts either
' copied or derived from Satnica. novi_obracun runs for each employee added in full; after the
' loop the position-change routine runs once and the second tab is selected. m_bDisablePosCHange,
' the status window and the wait cursor cover the whole batch and are reset in a Finally.
Imports System.Text
Imports System.Data.SqlClient
Imports Vallevan.Win
Imports Vallevan.Data
Imports Vallevan

Partial Public Class frmObracun
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Three checks run in this order: the run has been started, MoguceMijenjatiObracun allows
    ''' changes, and at least one row is ticked. A failing check ends the method before any row is
    ''' touched or the status window appears.
    ''' </summary>
    Private Sub Parametri_DodajOznaceneRadnike()
        ' OBRACUN with no rows means the run has not been started, so there is nothing to add
        ' employees to; the user is warned and nothing changes.
        If ObracunDataSet1.OBRACUN.Rows.Count = 0 Then
            MessageBox.Show("Radnike možete naknadno dodavati u obračun tek kada je obračun započet!", "Dodaj označene radnike u obračun", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' On False the method returns silently; no message is shown from this side.
        If Not MoguceMijenjatiObracun() Then Exit Sub

        ' Parametri_BrojOznacenihRadnika gives the number of ticked rows; zero ends the method
        ' with a warning, so the loop below never runs with nothing to do.
        If Parametri_BrojOznacenihRadnika() = 0 Then
            MessageBox.Show("Označite radnike koje želite dodati u obračun!", "Dodaj označene radnike u obračun", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub

        End If
        ' bCorrect becomes True only after the employee's row and all its lookups succeed. It
        ' decides whether pay items and novi_obracun are applied to that employee, and it is set
        ' back to False at the start of each ticked row.
        Dim bCorrect As Boolean
        Dim c As Integer
        Dim dr As DataRowView
        ' iznosSatnice, bruto, osnovicaPIO and osnovicaZO receive Satnica's results further down;
        ' only iznosSatnice is read in this method.
        Dim iznosSatnice As Object
        Dim bruto As Object
        Dim osnovicaPIO As Object
        Dim osnovicaZO As Object

        Dim dv As DataView
        Dim status As New frmStatus()

        ' The status window stays on top and the cursor is set to wait before the Try, so the
        ' Finally can undo both however the method ends.
        status.TopMost = True
        Cursor = Cursors.WaitCursor
        status.Show("Dodavanje označenih radnika i početni obračun u tijeku...")

        Try
        ' Raised while rows are added and the binding position is moved. After the loop it is
        ' cleared just before m_cm_PositionChanged is called directly, so that routine runs once
        ' on the final state. The Finally clears it again if anything throws.
        m_bDisablePosCHange = True
        ' One view over dsradnik.RADNIK1 serves the whole loop; only its RowFilter changes per
        ' employee to pick out that employee's assignments.
        dv = New DataView()
        dv.Table = dsradnik.RADNIK1


        ' Walks every grid row by index. Only rows whose oznacen cell is True are added, and
        ' within a ticked row bCorrect is cleared first, so a failure for this employee never
        ' inherits success from the previous one.
        For c = 0 To UltraGrid1.Rows.Count - 1
            If UltraGrid1.Rows(c).Cells("oznacen").Value = True Then
                'Banke, beneficirani, organizacijski dio, titula, radno mjesto, stručna sprema, potrebna stručna sprema, struka
                bCorrect = False
                ' The new OBRACUN1 row starts with the grid's key, OIB, address and residence
                ' municipality code, plus the run id from sifraobracuna; the remaining columns
                ' come from RADNIK and the lookups below.
                Dim drObracun1 As ZalbeNex.OBRACUNDataSet.OBRACUN1Row
                drObracun1 = ObracunDataSet1.OBRACUN1.NewRow
                drObracun1("idradnik") = UltraGrid1.Rows(c).Cells("idradnik").Value

                drObracun1("oib") = UltraGrid1.Rows(c).Cells("oib").Value

                'Spajanje adrese radnika
                drObracun1("adresa") = UltraGrid1.Rows(c).Cells("ulica").Value + ", " + UltraGrid1.Rows(c).Cells("mjesto").Value


                drObracun1("idobracun") = sifraobracuna.Value
                ' These run-specific columns start at zero for an employee newly added to the run.
                drObracun1("OBRACUNATIPRIREZ") = 0
                drObracun1("FAKTOO") = 0
                drObracun1("ISKORISTENOOO") = 0
                ' The residence municipality code is copied from the grid here, while
                ' OPCINASTANOVANJAIDOPCINE further down is read from RADNIK itself.
                drObracun1("SIFRAOPCINESTANOVANJA") = UltraGrid1.Rows(c).Cells("OPCINASTANOVANJAIDOPCINE").Value
                drObracun1("obracunskikoeficijent") = 0


                'Unos pod-entiteta radnika

                Try
                    'Unos novog radnika u obracun
                    ObracunDataSet1.OBRACUN1.Rows.Add(drObracun1)

                    'Unos pod-entiteta radnika

                    Dim da As Object = New DataStore(New SqlServerHandler, ZalbeNex.Configuration.ConnectionString)

                    ' One reader variable per lookup: dr0 is used for RADNIK and the others for
                    ' the referenced tables.
                    Dim dr0 As IDataReader
                    Dim dr3 As IDataReader
                    Dim dr6 As IDataReader
                    Dim dr8 As IDataReader
                    Dim dr9 As IDataReader
                    Dim dr11 As IDataReader
                    Dim dr12 As IDataReader
                    Dim dr13 As IDataReader
                    Dim dr14 As IDataReader
                    Dim dr16 As IDataReader
                    Dim dr17 As IDataReader
                    Dim dr19 As IDataReader

                    ' da is declared as Object, so this call and every later call on it are
                    ' late-bound and resolved at run time. Each lookup takes its own connection
                    ' from GetReadOnlyConnection and closes it after reading. On the not-found
                    ' path it is closed before throwing.
                    Dim crRADNIK As ReadOnlyConnection = CType(da.GetReadOnlyConnection(), ReadOnlyConnection)
                    Dim cmRADNIK As Vallevan.Data.ReadOnlyCommand
                    ' Columns are read back by ordinal, so this select list must keep its order to
                    ' match the indexes used below. Column 5 is a constant placeholder that is
                    ' never read, which is why TEKUCI is index 6 and every later index is one past
                    ' its position among the real columns.
                    cmRADNIK = crRADNIK.GetCommand("SELECT [PREZIME], [IME], [JMBG], [DATUMRODJENJA], [SPOL], '' AS a, [TEKUCI], [SIFRAOPISAPLACANJANETO], " & _
                                                                    "[OPISPLACANJANETO], [BROJMIROVINSKOG], [BROJZDRAVSTVENOG], [MBO], [POSTOTAKOSLOBODJENJAODPOREZA], [KOEFICIJENT], [AKTIVAN], " & _
                                                                    "[DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI], [TJEDNIFONDSATI], [TJEDNIFONDSATISTAZ], [GODINESTAZA], [MJESECISTAZA], [DANISTAZA], " & _
                                                                    "[DATUMPRESTANKARADNOGODNOSA], [ZBIRNINETO], [UZIMAUOBZIROSNOVICEDOPRINOSA], [IPIDENTIFIKATOR], [IDBANKE], [IDBENEFICIRANI], " & _
                                                                    "[IDORGDIO], [IDTITULA], [IDRADNOMJESTO], [IDSTRUCNASPREMA], [POTREBNASTRUCNASPREMAIDSTRUCNASPREMA] AS POTREBNASTRUCNASPREMAIDSTRUCNASPREMA, [IDSTRUKA], " & _
                                                                    "[OPCINARADAIDOPCINE] AS OPCINARADAIDOPCINE, [OPCINASTANOVANJAIDOPCINE] AS OPCINASTANOVANJAIDOPCINE, [RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA] AS " & _
                                                                    "RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA FROM [RADNIK] (NOLOCK) WHERE [IDRADNIK] = @IDRADNIK ", False)

                    ' The parameter is added only when the command has none, so a command that
                    ' GetCommand returns with the parameter already present is not given a second
                    ' one. SetParameter then fills ordinal 0. Every lookup below uses the same
                    ' guard.
                    If cmRADNIK.IDbCommand.Parameters.Count = 0 Then
                        cmRADNIK.IDbCommand.Parameters.Add(New SqlParameter("@IDRADNIK", SqlDbType.Int))
                    End If
                    ' The key is read back from the new row, where it was set from the grid.
                    ' DataRow column names are matched without regard to case here, so IDRADNIK
                    ' and idradnik are the same column.
                    cmRADNIK.SetParameter(0, drObracun1("IDRADNIK"))
                    dr0 = cmRADNIK.FetchData()
                    ' HasMoreRows False means there is no RADNIK row with this id. The reader and
                    ' connection are closed before throwing. The message is the inex resource
                    ' formatted with the table name, and the catch below shows it after removing
                    ' the row.
                    If Not cmRADNIK.HasMoreRows Then
                        dr0.Close()
                        da.CloseConnection(crRADNIK)
                        Throw New ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "RADNIK"))
                    End If
                    ' Each value goes into the OBRACUN1 column of the same name through a typed
                    ' getter of da.Db. The getter must fit the column type in RADNIK: Int16 for
                    ' the years, months and days of service, Decimal for percentages, coefficients
                    ' and weekly hours, and Boolean for the flags.
                    drObracun1("PREZIME") = da.Db.GetString(dr0, 0)
                    drObracun1("IME") = da.Db.GetString(dr0, 1)
                    drObracun1("JMBG") = da.Db.GetString(dr0, 2)
                    drObracun1("DATUMRODJENJA") = da.Db.GetDateTime(dr0, 3)
                    drObracun1("SPOL") = da.Db.GetString(dr0, 4)
                    drObracun1("TEKUCI") = da.Db.GetString(dr0, 6)
                    drObracun1("SIFRAOPISAPLACANJANETO") = da.Db.GetString(dr0, 7)
                    drObracun1("OPISPLACANJANETO") = da.Db.GetString(dr0, 8)
                    drObracun1("BROJMIROVINSKOG") = da.Db.GetString(dr0, 9)
                    drObracun1("BROJZDRAVSTVENOG") = da.Db.GetString(dr0, 10)
                    drObracun1("MBO") = da.Db.GetString(dr0, 11)
                    drObracun1("POSTOTAKOSLOBODJENJAODPOREZA") = da.Db.GetDecimal(dr0, 12)
                    drObracun1("KOEFICIJENT") = da.Db.GetDecimal(dr0, 13)
                    drObracun1("AKTIVAN") = da.Db.GetBoolean(dr0, 14)
                    drObracun1("DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI") = da.Db.GetDateTime(dr0, 15)
                    drObracun1("TJEDNIFONDSATI") = da.Db.GetDecimal(dr0, 16)
                    drObracun1("TJEDNIFONDSATISTAZ") = da.Db.GetDecimal(dr0, 17)
                    drObracun1("GODINESTAZA") = da.Db.GetInt16(dr0, 18)
                    drObracun1("MJESECISTAZA") = da.Db.GetInt16(dr0, 19)
                    drObracun1("DANISTAZA") = da.Db.GetInt16(dr0, 20)
                    drObracun1("DATUMPRESTANKARADNOGODNOSA") = da.Db.GetDateTime(dr0, 21)
                    drObracun1("ZBIRNINETO") = da.Db.GetBoolean(dr0, 22)
                    drObracun1("UZIMAUOBZIROSNOVICEDOPRINOSA") = da.Db.GetBoolean(dr0, 23)
                    drObracun1("IPIDENTIFIKATOR") = da.Db.GetString(dr0, 24)
                    ' These key columns drive the lookups below. IDBANKE, IDORGDIO, IDTITULA,
                    ' IDRADNOMJESTO, both qualification keys, IDSTRUKA and the tax set key are
                    ' read as Int32, while IDBENEFICIRANI and both municipality keys are strings,
                    ' matching the parameter types used for them.
                    drObracun1("IDBANKE") = da.Db.GetInt32(dr0, 25)
                    drObracun1("IDBENEFICIRANI") = da.Db.GetString(dr0, 26)
                    drObracun1("IDORGDIO") = da.Db.GetInt32(dr0, 27)
                    drObracun1("IDTITULA") = da.Db.GetInt32(dr0, 28)
                    drObracun1("IDRADNOMJESTO") = da.Db.GetInt32(dr0, 29)
                    drObracun1("IDSTRUCNASPREMA") = da.Db.GetInt32(dr0, 30)
                    drObracun1("POTREBNASTRUCNASPREMAIDSTRUCNASPREMA") = da.Db.GetInt32(dr0, 31)
                    drObracun1("IDSTRUKA") = da.Db.GetInt32(dr0, 32)
                    drObracun1("OPCINARADAIDOPCINE") = da.Db.GetString(dr0, 33)
                    drObracun1("OPCINASTANOVANJAIDOPCINE") = da.Db.GetString(dr0, 34)
                    drObracun1("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA") = da.Db.GetInt32(dr0, 35)
                    ' RADNIK is fully read at this point, so its reader and connection are closed
                    ' before the next lookup opens another.
                    dr0.Close()
                    da.CloseConnection(crRADNIK)

                    ' Each lookup below runs only when its key came back non-null from RADNIK; a
                    ' null key fills the name columns with fixed values instead. A non-null key
                    ' with no matching row throws, so one dangling reference stops the whole
                    ' employee.
                    If Not drObracun1.IsIDBANKENull Then
                        ' BANKE
                        Dim crBANKE As ReadOnlyConnection = CType(da.GetReadOnlyConnection(), ReadOnlyConnection)
                        Dim cmBANKE As Vallevan.Data.ReadOnlyCommand
                        cmBANKE = crBANKE.GetCommand("SELECT [NAZIVBANKE1], [NAZIVBANKE2], [NAZIVBANKE3], [VBDIBANKE], [ZRNBANKE] FROM [BANKE] (NOLOCK) WHERE [IDBANKE] = @IDBANKE ", False)

                        If cmBANKE.IDbCommand.Parameters.Count = 0 Then
                            cmBANKE.IDbCommand.Parameters.Add(New SqlParameter("@IDBANKE", SqlDbType.Int))
                        End If
                        cmBANKE.SetParameter(0, drObracun1("IDBANKE"))
                        dr3 = cmBANKE.FetchData()
                        If Not cmBANKE.HasMoreRows Then
                            dr3.Close()
                            da.CloseConnection(crBANKE)
                            Throw New ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "BANKE"))
                        End If
                        drObracun1("NAZIVBANKE1") = da.Db.GetString(dr3, 0)
                        drObracun1("NAZIVBANKE2") = da.Db.GetString(dr3, 1)
                        drObracun1("NAZIVBANKE3") = da.Db.GetString(dr3, 2)
                        drObracun1("VBDIBANKE") = da.Db.GetString(dr3, 3)
                        drObracun1("ZRNBANKE") = da.Db.GetString(dr3, 4)
                        dr3.Close()
                        da.CloseConnection(crBANKE)
                    Else
                        ' Without a bank, the first name and both bank codes become empty strings
                        ' and the second and third names become DBNull.
                        drObracun1("NAZIVBANKE1") = ""
                        '    MUST SET THE OTHER PROPERTIES TO THEIR 'NULL VALUES' WHEN THERE IS 
                        '    NO MATCHING ROW OTPUT FROM SELECT
                        drObracun1("NAZIVBANKE2") = System.Convert.DBNull
                        drObracun1("NAZIVBANKE3") = System.Convert.DBNull
                        drObracun1("VBDIBANKE") = ""
                        drObracun1("ZRNBANKE") = ""

                    End If
                    If Not drObracun1.IsIDBENEFICIRANINull Then
                        ' BENEFICIRANI
                        Dim crBENEFICIRANI As ReadOnlyConnection = CType(da.GetReadOnlyConnection(), ReadOnlyConnection)
                        Dim cmBENEFICIRANI As Vallevan.Data.ReadOnlyCommand
                        cmBENEFICIRANI = crBENEFICIRANI.GetCommand("SELECT [NAZIVBENEFICIRANI], [BROJPRIZNATIHMJESECI] FROM [BENEFICIRANI] (NOLOCK) WHERE [IDBENEFICIRANI] = @IDBENEFICIRANI ", False)

                        ' This key is a one-character NVarChar, unlike the integer keys of the
                        ' bank and most other lookups.
                        If cmBENEFICIRANI.IDbCommand.Parameters.Count = 0 Then
                            cmBENEFICIRANI.IDbCommand.Parameters.Add(New SqlParameter("@IDBENEFICIRANI", SqlDbType.NVarChar, 1))
                        End If
                        cmBENEFICIRANI.SetParameter(0, drObracun1("IDBENEFICIRANI"))
                        dr6 = cmBENEFICIRANI.FetchData()
                        If Not cmBENEFICIRANI.HasMoreRows Then
                            dr6.Close()
                            da.CloseConnection(crBENEFICIRANI)
                            Throw New ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "BENEFICIRANI"))
                        End If
                        drObracun1("NAZIVBENEFICIRANI") = da.Db.GetString(dr6, 0)
                        drObracun1("BROJPRIZNATIHMJESECI") = da.Db.GetInt16(dr6, 1)
                        dr6.Close()
                        da.CloseConnection(crBENEFICIRANI)
                    Else
                        ' With no key, the name becomes an empty string and BROJPRIZNATIHMJESECI
                        ' becomes 0 rather than DBNull.
                        drObracun1("NAZIVBENEFICIRANI") = ""
                        '    MUST SET THE OTHER PROPERTIES TO THEIR 'NULL VALUES' WHEN THERE IS 
                        '    NO MATCHING ROW OTPUT FROM SELECT
                        drObracun1("BROJPRIZNATIHMJESECI") = 0
                    End If
                    ' ORGDIO, TITULA, RADNOMJESTO, STRUCNASPREMA and STRUKA each fill one name
                    ' column and fall back to an empty string when their key is null.
                    If Not drObracun1.IsIDORGDIONull Then
                        ' ORGDIO
                        Dim crORGDIO As ReadOnlyConnection = CType(da.GetReadOnlyConnection(), ReadOnlyConnection)
                        Dim cmORGDIO As Vallevan.Data.ReadOnlyCommand
                        cmORGDIO = crORGDIO.GetCommand("SELECT [ORGANIZACIJSKIDIO] FROM [ORGDIO] (NOLOCK) WHERE [IDORGDIO] = @IDORGDIO ", False)

                        If cmORGDIO.IDbCommand.Parameters.Count = 0 Then
                            cmORGDIO.IDbCommand.Parameters.Add(New SqlParameter("@IDORGDIO", SqlDbType.Int))
                        End If
                        cmORGDIO.SetParameter(0, drObracun1("IDORGDIO"))
                        dr8 = cmORGDIO.FetchData()
                        If Not cmORGDIO.HasMoreRows Then
                            dr8.Close()
                            da.CloseConnection(crORGDIO)
                            Throw New ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "ORGDIO"))
                        End If
                        drObracun1("ORGANIZACIJSKIDIO") = da.Db.GetString(dr8, 0)
                        dr8.Close()
                        da.CloseConnection(crORGDIO)
                    Else
                        drObracun1("ORGANIZACIJSKIDIO") = ""

                    End If
                    If Not drObracun1.IsIDTITULANull Then
                        ' TITULA
                        Dim crTITULA As ReadOnlyConnection = CType(da.GetReadOnlyConnection(), ReadOnlyConnection)
                        Dim cmTITULA As Vallevan.Data.ReadOnlyCommand
                        cmTITULA = crTITULA.GetCommand("SELECT [NAZIVTITULA] FROM [TITULA] (NOLOCK) WHERE [IDTITULA] = @IDTITULA ", False)

                        If cmTITULA.IDbCommand.Parameters.Count = 0 Then
                            cmTITULA.IDbCommand.Parameters.Add(New SqlParameter("@IDTITULA", SqlDbType.Int))
                        End If
                        cmTITULA.SetParameter(0, drObracun1("IDTITULA"))
                        dr9 = cmTITULA.FetchData()
                        If Not cmTITULA.HasMoreRows Then
                            dr9.Close()
                            da.CloseConnection(crTITULA)
                            Throw New ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "TITULA"))
                        End If
                        drObracun1("NAZIVTITULA") = da.Db.GetString(dr9, 0)
                        dr9.Close()
                        da.CloseConnection(crTITULA)
                    Else
                        drObracun1("NAZIVTITULA") = ""

                    End If
                    If Not drObracun1.IsIDRADNOMJESTONull Then
                        ' RADNOMJESTO
                        Dim crRADNOMJESTO As ReadOnlyConnection = CType(da.GetReadOnlyConnection(), ReadOnlyConnection)
                        Dim cmRADNOMJESTO As Vallevan.Data.ReadOnlyCommand
                        cmRADNOMJESTO = crRADNOMJESTO.GetCommand("SELECT [NAZIVRADNOMJESTO] FROM [RADNOMJESTO] (NOLOCK) WHERE [IDRADNOMJESTO] = @IDRADNOMJESTO ", False)

                        If cmRADNOMJESTO.IDbCommand.Parameters.Count = 0 Then
                            cmRADNOMJESTO.IDbCommand.Parameters.Add(New SqlParameter("@IDRADNOMJESTO", SqlDbType.Int))
                        End If
                        cmRADNOMJESTO.SetParameter(0, drObracun1("IDRADNOMJESTO"))
                        dr11 = cmRADNOMJESTO.FetchData()
                        If Not cmRADNOMJESTO.HasMoreRows Then
                            dr11.Close()
                            da.CloseConnection(crRADNOMJESTO)
                            Throw New ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "RADNOMJESTO"))
                        End If
                        drObracun1("NAZIVRADNOMJESTO") = da.Db.GetString(dr11, 0)
                        dr11.Close()
                        da.CloseConnection(crRADNOMJESTO)
                    Else
                        drObracun1("NAZIVRADNOMJESTO") = ""

                    End If
                    If Not drObracun1.IsIDSTRUCNASPREMANull Then
                        ' STRUCNASPREMA
                        Dim crSTRUCNASPREMA As ReadOnlyConnection = CType(da.GetReadOnlyConnection(), ReadOnlyConnection)
                        Dim cmSTRUCNASPREMA As Vallevan.Data.ReadOnlyCommand
                        cmSTRUCNASPREMA = crSTRUCNASPREMA.GetCommand("SELECT [NAZIVSTRUCNASPREMA] FROM [STRUCNASPREMA] (NOLOCK) WHERE [IDSTRUCNASPREMA] = @IDSTRUCNASPREMA ", False)

                        If cmSTRUCNASPREMA.IDbCommand.Parameters.Count = 0 Then
                            cmSTRUCNASPREMA.IDbCommand.Parameters.Add(New SqlParameter("@IDSTRUCNASPREMA", SqlDbType.Int))
                        End If
                        cmSTRUCNASPREMA.SetParameter(0, drObracun1("IDSTRUCNASPREMA"))
                        dr12 = cmSTRUCNASPREMA.FetchData()
                        If Not cmSTRUCNASPREMA.HasMoreRows Then
                            dr12.Close()
                            da.CloseConnection(crSTRUCNASPREMA)
                            Throw New ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "STRUCNASPREMA"))
                        End If
                        drObracun1("NAZIVSTRUCNASPREMA") = da.Db.GetString(dr12, 0)
                        dr12.Close()
                        da.CloseConnection(crSTRUCNASPREMA)
                    Else
                        drObracun1("NAZIVSTRUCNASPREMA") = ""

                    End If
                    ' STRUCNASPREMA is read a second time, keyed by
                    ' POTREBNASTRUCNASPREMAIDSTRUCNASPREMA, with its own column alias and
                    ' parameter name. Here a null key gives DBNull instead of an empty string. The
                    ' variable names repeat those of the block above, which VB allows because each
                    ' is scoped to its own If block.
                    If Not drObracun1.IsPOTREBNASTRUCNASPREMAIDSTRUCNASPREMANull Then
                        ' STRUCNASPREMA
                        Dim crSTRUCNASPREMA As ReadOnlyConnection = CType(da.GetReadOnlyConnection(), ReadOnlyConnection)
                        Dim cmSTRUCNASPREMA As Vallevan.Data.ReadOnlyCommand
                        cmSTRUCNASPREMA = crSTRUCNASPREMA.GetCommand("SELECT [NAZIVSTRUCNASPREMA] AS POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA FROM [STRUCNASPREMA] (NOLOCK) WHERE [IDSTRUCNASPREMA] = @POTREBNASTRUCNASPREMAIDSTRUCNASPREMA ", False)

                        If cmSTRUCNASPREMA.IDbCommand.Parameters.Count = 0 Then
                            cmSTRUCNASPREMA.IDbCommand.Parameters.Add(New SqlParameter("@POTREBNASTRUCNASPREMAIDSTRUCNASPREMA", SqlDbType.Int))
                        End If
                        cmSTRUCNASPREMA.SetParameter(0, drObracun1("POTREBNASTRUCNASPREMAIDSTRUCNASPREMA"))
                        dr13 = cmSTRUCNASPREMA.FetchData()
                        If Not cmSTRUCNASPREMA.HasMoreRows Then
                            dr13.Close()
                            da.CloseConnection(crSTRUCNASPREMA)
                            Throw New ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "STRUCNASPREMA"))
                        End If
                        drObracun1("POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA") = da.Db.GetString(dr13, 0)
                        dr13.Close()
                        da.CloseConnection(crSTRUCNASPREMA)
                    Else
                        drObracun1("POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA") = System.Convert.DBNull

                    End If
                    If Not drObracun1.IsIDSTRUKANull Then
                        ' STRUKA
                        Dim crSTRUKA As ReadOnlyConnection = CType(da.GetReadOnlyConnection(), ReadOnlyConnection)
                        Dim cmSTRUKA As Vallevan.Data.ReadOnlyCommand
                        cmSTRUKA = crSTRUKA.GetCommand("SELECT [NAZIVSTRUKA] FROM [STRUKA] (NOLOCK) WHERE [IDSTRUKA] = @IDSTRUKA ", False)

                        If cmSTRUKA.IDbCommand.Parameters.Count = 0 Then
                            cmSTRUKA.IDbCommand.Parameters.Add(New SqlParameter("@IDSTRUKA", SqlDbType.Int))
                        End If
                        cmSTRUKA.SetParameter(0, drObracun1("IDSTRUKA"))
                        dr14 = cmSTRUKA.FetchData()
                        If Not cmSTRUKA.HasMoreRows Then
                            dr14.Close()
                            da.CloseConnection(crSTRUKA)
                            Throw New ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "STRUKA"))
                        End If
                        drObracun1("NAZIVSTRUKA") = da.Db.GetString(dr14, 0)
                        dr14.Close()
                        da.CloseConnection(crSTRUKA)
                    Else
                        drObracun1("NAZIVSTRUKA") = ""

                    End If
                    ' OPCINA is read twice, once for OPCINARADAIDOPCINE and once for
                    ' OPCINASTANOVANJAIDOPCINE. Each read copies the name and PRIREZ into the
                    ' columns with the matching prefix, and a null key leaves both DBNull.
                    If Not drObracun1.IsOPCINARADAIDOPCINENull Then
                        ' OPCINA
                        Dim crOPCINA As ReadOnlyConnection = CType(da.GetReadOnlyConnection(), ReadOnlyConnection)
                        Dim cmOPCINA As Vallevan.Data.ReadOnlyCommand
                        cmOPCINA = crOPCINA.GetCommand("SELECT [NAZIVOPCINE] AS OPCINARADANAZIVOPCINE, [PRIREZ] AS OPCINARADAPRIREZ FROM [OPCINA] (NOLOCK) WHERE [IDOPCINE] = @OPCINARADAIDOPCINE ", False)

                        If cmOPCINA.IDbCommand.Parameters.Count = 0 Then
                            ' Municipality keys are passed as four-character NVarChar values.
                            cmOPCINA.IDbCommand.Parameters.Add(New SqlParameter("@OPCINARADAIDOPCINE", SqlDbType.NVarChar, 4))
                        End If
                        cmOPCINA.SetParameter(0, drObracun1("OPCINARADAIDOPCINE"))
                        dr16 = cmOPCINA.FetchData()
                        If Not cmOPCINA.HasMoreRows Then
                            dr16.Close()
                            da.CloseConnection(crOPCINA)
                            Throw New ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "OPCINA"))
                        End If
                        drObracun1("OPCINARADANAZIVOPCINE") = da.Db.GetString(dr16, 0)
                        ' PRIREZ is read as Decimal into the work-municipality column; the
                        ' residence block below fills its own pair the same way.
                        drObracun1("OPCINARADAPRIREZ") = da.Db.GetDecimal(dr16, 1)
                        dr16.Close()
                        da.CloseConnection(crOPCINA)
                    Else
                        drObracun1("OPCINARADANAZIVOPCINE") = System.Convert.DBNull
                        drObracun1("OPCINARADAPRIREZ") = System.Convert.DBNull
                    End If
                    If Not drObracun1.IsOPCINASTANOVANJAIDOPCINENull Then
                        ' OPCINA
                        Dim crOPCINA As ReadOnlyConnection = CType(da.GetReadOnlyConnection(), ReadOnlyConnection)
                        Dim cmOPCINA As Vallevan.Data.ReadOnlyCommand
                        cmOPCINA = crOPCINA.GetCommand("SELECT [NAZIVOPCINE] AS OPCINASTANOVANJANAZIVOPCINE, [PRIREZ] AS OPCINASTANOVANJAPRIREZ FROM [OPCINA] (NOLOCK) WHERE [IDOPCINE] = @OPCINASTANOVANJAIDOPCINE ", False)

                        If cmOPCINA.IDbCommand.Parameters.Count = 0 Then
                            cmOPCINA.IDbCommand.Parameters.Add(New SqlParameter("@OPCINASTANOVANJAIDOPCINE", SqlDbType.NVarChar, 4))
                        End If
                        cmOPCINA.SetParameter(0, drObracun1("OPCINASTANOVANJAIDOPCINE"))
                        dr17 = cmOPCINA.FetchData()
                        If Not cmOPCINA.HasMoreRows Then
                            dr17.Close()
                            da.CloseConnection(crOPCINA)
                            Throw New ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "OPCINA"))
                        End If
                        drObracun1("OPCINASTANOVANJANAZIVOPCINE") = da.Db.GetString(dr17, 0)
                        drObracun1("OPCINASTANOVANJAPRIREZ") = da.Db.GetDecimal(dr17, 1)
                        dr17.Close()
                        da.CloseConnection(crOPCINA)
                    Else
                        drObracun1("OPCINASTANOVANJANAZIVOPCINE") = System.Convert.DBNull
                        drObracun1("OPCINASTANOVANJAPRIREZ") = System.Convert.DBNull

                    End If
                    ' SKUPPOREZAIDOPRINOSA fills one name column, and it is DBNull when
                    ' RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA is null.
                    If Not drObracun1.IsRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSANull Then
                        ' SKUPPOREZAIDOPRINOSA
                        Dim crSKUPPOREZAIDOPRINOSA As ReadOnlyConnection = CType(da.GetReadOnlyConnection(), ReadOnlyConnection)
                        Dim cmSKUPPOREZAIDOPRINOSA As Vallevan.Data.ReadOnlyCommand
                        cmSKUPPOREZAIDOPRINOSA = crSKUPPOREZAIDOPRINOSA.GetCommand("SELECT [NAZIVSKUPPOREZAIDOPRINOSA] AS RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA FROM [SKUPPOREZAIDOPRINOSA] (NOLOCK) WHERE [IDSKUPPOREZAIDOPRINOSA] = @RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA ", False)

                        If cmSKUPPOREZAIDOPRINOSA.IDbCommand.Parameters.Count = 0 Then
                            cmSKUPPOREZAIDOPRINOSA.IDbCommand.Parameters.Add(New SqlParameter("@RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA", SqlDbType.Int))
                        End If
                        cmSKUPPOREZAIDOPRINOSA.SetParameter(0, drObracun1("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA"))
                        dr19 = cmSKUPPOREZAIDOPRINOSA.FetchData()
                        If Not cmSKUPPOREZAIDOPRINOSA.HasMoreRows Then
                            dr19.Close()
                            da.CloseConnection(crSKUPPOREZAIDOPRINOSA)
                            Throw New ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "SKUPPOREZAIDOPRINOSA"))
                        End If
                        drObracun1("RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA") = da.Db.GetString(dr19, 0)
                        dr19.Close()
                        da.CloseConnection(crSKUPPOREZAIDOPRINOSA)
                    Else
                        drObracun1("RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA") = System.Convert.DBNull
                    End If

                    ' Ends any pending edit on the OBRACUN1 binding, so the bound controls and the
                    ' table agree before the employee counts as added.
                    BindingContext.Item(ObracunDataSet1.OBRACUN1).EndCurrentEdit()

                    ' Reached only when the add and every lookup for this employee succeeded.
                    bCorrect = True
                Catch ex As System.Exception
                    ' Any failure in the block above ends here, including a referenced row that is
                    ' missing. With bCorrect False the employee gets no pay items and no
                    ' recalculation, the partly filled row is removed, a message is shown, and the
                    ' loop moves on to the next ticked row. An employee already in the run (the row
                    ' is refused by Add) is skipped without a message.
                    bCorrect = False
                    ' A row refused by Add stays Detached, so only a row that actually entered the
                    ' table is removed and reported.
                    If drObracun1.RowState <> DataRowState.Detached Then
                        ObracunDataSet1.OBRACUN1.Rows.Remove(drObracun1)
                        MessageBox.Show(ex.Message, "Dodaj označene radnike u obračun", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                End Try

                ' Pay items and novi_obracun apply only to an employee whose OBRACUN1 row was
                ' added in full.
                If bCorrect Then


                    ' The currency manager clamps a Position equal to Count to Count minus 1. This
                    ' moves to the last row of the bound list, where the row just added is
                    ' expected to be, and dr then holds that row for Satnica and novi_obracun.
                    Me.BindingContext(ObracunDataSet1, "OBRACUN1").Position = Me.BindingContext(ObracunDataSet1, "OBRACUN1").Count
                    dr = Me.BindingContext(ObracunDataSet1, "OBRACUN1").Current


                    'Ukoliko je kvačica označena, dodaj sve elemente za ovog radnika  
                    If Me.CheckBox1.Checked Or Me.chkNapuniNetoElemente.Checked Then

                        ' The filter is built by concatenating the grid's idradnik; an id of 17
                        ' gives "idradnik=17". With no matches, dv.Count is 0 and no pay items are
                        ' added for this employee.
                        dv.RowFilter = "idradnik=" & UltraGrid1.Rows(c).Cells("idradnik").Value

                        Dim i As Integer
                        Dim drElementZaduzenje As DataRow
                        For i = 0 To dv.Count - 1
                            drElementZaduzenje = dv.Item(i).Row

                            ' CheckBox1 admits assignments whose ELEMENTZADUZENJEIDVRSTAELEMENTA
                            ' is 2, and chkNapuniNetoElemente admits those whose value is 1. With
                            ' both checked, both kinds are added, and an assignment with any other
                            ' value is never added. VB's And and Or evaluate both sides, so the
                            ' column is compared even when its box is unchecked.
                            If (Me.CheckBox1.Checked And drElementZaduzenje("ELEMENTZADUZENJEIDVRSTAELEMENTA") = 2) Or (Me.chkNapuniNetoElemente.Checked And drElementZaduzenje("ELEMENTZADUZENJEIDVRSTAELEMENTA") = 1) Then
                                Dim drOBRACUN2 As ZalbeNex.OBRACUNDataSet.OBRACUN2Row
                                ' Each admitted assignment becomes one new OBRACUN2 row for this
                                ' employee.
                                drOBRACUN2 = ObracunDataSet1.OBRACUN2.NewRow

                                'Moramo različito napuniti iznose u izračunu ovisno o tome radi li se pri tome o 
                                'domluvi ili automatskom izračunu
                                drOBRACUN2("idelement") = drElementZaduzenje("elementzaduzenjeidelement")

                                ' The item covers the whole month of the run, from day 1 of
                                ' mjesecobracuna to the day before day 1 of the next month. For
                                ' month 12, DateSerial rolls month 13 into January of the next
                                ' year, so the end is the 31st; for month 2 it ends on the 28th or
                                ' 29th.
                                drOBRACUN2("elementrazdobljeod") = DateSerial(Integer.Parse(Me.godinaobracuna.Value), Integer.Parse(Me.mjesecobracuna.Value), 1)
                                drOBRACUN2("elementrazdobljedo") = DateSerial(Integer.Parse(Me.godinaobracuna.Value), Integer.Parse(Me.mjesecobracuna.Value) + 1, 1).AddDays(-1)


                                ' Percentage and hours are copied from the assignment. The hourly
                                ' rate starts at 0 and stays 0 when the amount is fixed.
                                drOBRACUN2("obrpostotak") = drElementZaduzenje("ZADPOSTOTAK")
                                drOBRACUN2("obrsati") = drElementZaduzenje("zadsati")
                                drOBRACUN2("obrsatnica") = 0


                                ' Zero hours means a fixed amount taken as-is from zadiznos. Any
                                ' other number of hours makes the amount depend on the employee's
                                ' hourly rate.
                                If drElementZaduzenje("zadsati") = 0 Then
                                    drOBRACUN2("obriznos") = drElementZaduzenje("zadiznos")
                                Else
                                    'Izračunaj satnicu
                                    Dim row As DataRow = dr.Row
                                    ' Satnica works from the employee's current OBRACUN1 row,
                                    ' already filled by the lookups above, and returns the rate
                                    ' through iznosSatnice, which is read right after the call.
                                    Satnica(row, iznosSatnice, bruto, osnovicaPIO, osnovicaZO)
                                    drOBRACUN2("obrsatnica") = iznosSatnice
                                    ' Hours times rate is rounded by RoundUP before the percentage
                                    ' is applied, so the final amount is not rounded again. With a
                                    ' rate of 10, 8 hours and 50 percent, RoundUP receives 80 and
                                    ' its result is multiplied by 0.5.
                                    drOBRACUN2("obriznos") = VGHelper.DBFunkcije.RoundUP(drOBRACUN2("obrsatnica") * drOBRACUN2("obrsati")) * (drOBRACUN2("obrpostotak") / 100)
                                End If
                                ' The item is tied to the run and to the employee before it is
                                ' added to OBRACUN2.
                                drOBRACUN2("idobracun") = sifraobracuna.Value
                                drOBRACUN2("idradnik") = UltraGrid1.Rows(c).Cells("idradnik").Value

                                ' As with OBRACUN1, the row is added before its lookups, so the
                                ' names found below are written into a row that is already in the
                                ' table.
                                ObracunDataSet1.OBRACUN2.Rows.Add(drOBRACUN2)

                                'Unos pod-entiteta elementa

                                Dim da As Object = New DataStore(New SqlServerHandler, ZalbeNex.Configuration.ConnectionString)

                                Dim dr0 As IDataReader
                                Dim dr2 As IDataReader

                                ' ELEMENT
                                Dim crElement As ReadOnlyConnection = CType(da.GetReadOnlyConnection(), ReadOnlyConnection)
                                Dim cmElement As Vallevan.Data.ReadOnlyCommand
                                ' These element lookups are outside the Try above. A missing
                                ' ELEMENT, VRSTAELEMENT or OSNOVAOSIGURANJA row throws out of this
                                ' method. The status window, wait cursor and m_bDisablePosCHange
                                ' are then reset by the Finally at the end of the method.
                                cmElement = crElement.GetCommand("SELECT [NAZIVELEMENT], [IDVRSTAELEMENTA], [IDOSNOVAOSIGURANJA] FROM [ELEMENT] (NOLOCK) WHERE [IDELEMENT] = @IDELEMENT ", False)

                                ' The same guard as in the employee lookups: the parameter is
                                ' added only when the command has none.
                                If cmElement.IDbCommand.Parameters.Count = 0 Then
                                    cmElement.IDbCommand.Parameters.Add(New SqlParameter("@IDELEMENT", SqlDbType.Int))
                                End If
                                cmElement.SetParameter(0, drOBRACUN2("IDELEMENT"))
                                dr0 = cmElement.FetchData()
                                If Not cmElement.HasMoreRows Then
                                    dr0.Close()
                                    da.CloseConnection(crElement)
                                    Throw New ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "ELEMENT"))
                                End If
                                ' IDVRSTAELEMENTA and IDOSNOVAOSIGURANJA are read here as keys for
                                ' the two lookups that follow. The item's kind comes from ELEMENT,
                                ' not from the assignment's ELEMENTZADUZENJEIDVRSTAELEMENTA.
                                drOBRACUN2("NAZIVELEMENT") = da.Db.GetString(dr0, 0)
                                drOBRACUN2("IDVRSTAELEMENTA") = da.Db.GetInt32(dr0, 1)
                                drOBRACUN2("IDOSNOVAOSIGURANJA") = da.Db.GetString(dr0, 2)
                                dr0.Close()
                                da.CloseConnection(crElement)
                                'ELEMENT ABOVE
                                If Not drOBRACUN2.IsIDVRSTAELEMENTANull Then
                                    ' VRSTAELEMENT
                                    Dim crVRSTAELEMENT As ReadOnlyConnection = CType(da.GetReadOnlyConnection(), ReadOnlyConnection)
                                    ' VRSTAELEMENT supplies the name of the element's kind, or an
                                    ' empty string when the element has no kind.
                                    Dim cmVRSTAELEMENT As Vallevan.Data.ReadOnlyCommand
                                    cmVRSTAELEMENT = crVRSTAELEMENT.GetCommand("SELECT [NAZIVVRSTAELEMENT] FROM [VRSTAELEMENT] (NOLOCK) WHERE [IDVRSTAELEMENTA] = @IDVRSTAELEMENTA ", False)

                                    If cmVRSTAELEMENT.IDbCommand.Parameters.Count = 0 Then
                                        cmVRSTAELEMENT.IDbCommand.Parameters.Add(New SqlParameter("@IDVRSTAELEMENTA", SqlDbType.Int))
                                    End If
                                    cmVRSTAELEMENT.SetParameter(0, drOBRACUN2("IDVRSTAELEMENTA"))
                                    dr2 = cmVRSTAELEMENT.FetchData()
                                    If Not cmVRSTAELEMENT.HasMoreRows Then
                                        dr2.Close()
                                        da.CloseConnection(crVRSTAELEMENT)
                                        Throw New ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "VRSTAELEMENT"))
                                    End If
                                    drOBRACUN2("NAZIVVRSTAELEMENT") = da.Db.GetString(dr2, 0)
                                    dr2.Close()
                                    da.CloseConnection(crVRSTAELEMENT)
                                Else
                                    drOBRACUN2("NAZIVVRSTAELEMENT") = ""
                                End If
                                ' OSNOVAOSIGURANJA is keyed by a two-character NVarChar, and an
                                ' element without one gets an empty name. dr2 is reused because
                                ' the VRSTAELEMENT reader has already been closed.
                                If Not drOBRACUN2.IsIDOSNOVAOSIGURANJANull Then
                                    ' OSNOVAOSIGURANJA
                                    Dim crOSNOVAOSIGURANJA As ReadOnlyConnection = CType(da.GetReadOnlyConnection(), ReadOnlyConnection)
                                    Dim cmOSNOVAOSIGURANJA As Vallevan.Data.ReadOnlyCommand
                                    cmOSNOVAOSIGURANJA = crOSNOVAOSIGURANJA.GetCommand("SELECT [NAZIVOSNOVAOSIGURANJA] FROM [OSNOVAOSIGURANJA] (NOLOCK) WHERE [IDOSNOVAOSIGURANJA] = @IDOSNOVAOSIGURANJA ", False)

                                    If cmOSNOVAOSIGURANJA.IDbCommand.Parameters.Count = 0 Then
                                        cmOSNOVAOSIGURANJA.IDbCommand.Parameters.Add(New SqlParameter("@IDOSNOVAOSIGURANJA", SqlDbType.NVarChar, 2))
                                    End If
                                    cmOSNOVAOSIGURANJA.SetParameter(0, drOBRACUN2("IDOSNOVAOSIGURANJA"))
                                    dr2 = cmOSNOVAOSIGURANJA.FetchData()
                                    If Not cmOSNOVAOSIGURANJA.HasMoreRows Then
                                        dr2.Close()
                                        da.CloseConnection(crOSNOVAOSIGURANJA)
                                        Throw New ForeignKeyNotFoundException(String.Format(System.Globalization.CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "OSNOVAOSIGURANJA"))
                                    End If
                                    drOBRACUN2("NAZIVOSNOVAOSIGURANJA") = da.Db.GetString(dr2, 0)
                                    dr2.Close()
                                    da.CloseConnection(crOSNOVAOSIGURANJA)
                                Else
                                    drOBRACUN2("NAZIVOSNOVAOSIGURANJA") = ""

                                End If

                                ' Ends the pending edit on the OBRACUN2 binding once the item is
                                ' fully filled.
                                BindingContext.Item(ObracunDataSet1.OBRACUN2).EndCurrentEdit()


                            End If
                        Next i

                    End If

                    ' Runs once for each employee added in full, after all pay items chosen by the
                    ' check boxes are in OBRACUN2, and receives the employee's row held in dr.
                    novi_obracun(ObracunDataSet1, dr)
                End If
            End If

        Next c
        ' Cleared before the direct call below. When the loop throws, this line and the two after
        ' it are skipped, and only the Finally clears the flag.
        m_bDisablePosCHange = False

        ' Called with Nothing as sender and arguments, once for the whole batch, while the flag
        ' held back the position moves made inside the loop.
        m_cm_PositionChanged(Nothing, Nothing)
        ' Switches to the second tab only after a batch that finished without an exception.
        UltraTabControl1.SelectedTab = UltraTabControl1.Tabs(1)
        Finally
        ' Repeats the reset from the normal path, so an exception out of the loop does not leave
        ' the flag raised.
        m_bDisablePosCHange = False
        ' Reached on every exit, so the status window and wait cursor are always cleared.
        status.Close()
        Cursor = Cursors.Default
        End Try
    End Sub

End Class
