' Calculates one employee's other-income results inside the frmObracunDD form and stores them in
' the form's ObracunDataSet1 tables. novi_obracun works in a fixed order, and each stage's base
' feeds the next. First, percentage amounts taken off the gross go into OBRACUN8. Gross minus
' those amounts is the contribution base, and contributions go into OBRACUN3. That base minus the
' counted contributions is the tax base, and taxes go into OBRACUN4. The prirez and PDV totals are
' then written back into the employee row. Every added row is filled with descriptive columns read
' straight from the database by ID, and a missing ID raises ForeignKeyNotFoundException.
Imports NetAdvantage
Imports VGHelper.DBFunkcije
Imports System.Data.SqlClient
Imports System.Globalization
Imports Vallevan.Data

Partial Public Class frmObracunDD
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Calculates results for the employee in drv, using the form's datasets dsNACIN, dsSkupPorIdop
    ''' and ObracunDataSet1 and the calculation code in sifraobracuna.Text, which is stamped into
    ''' every new row's idobracun. drv must carry idradnik, iddrugidohodak,
    ''' RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, OPCINASTANOVANJAPRIREZ and STOPAPDVA.
    ''' </summary>
    Private Sub novi_obracun(ByVal obrac As ZalbeNex.OBRACUNDataSet, ByVal drv As DataRowView)



        ' Pushes any pending edit on the OBRACUN1 binding into the dataset before the employee's
        ' results are recalculated.
        BindingContext(ObracunDataSet1.OBRACUN1).EndCurrentEdit()

        ' Called before the iddrugidohodak null check, so whatever it does to the employee's
        ' earlier results happens even when the method then exits without adding any rows.
        PocistiObracunatoNaRadniku(sifraobracuna.Text, drv("idradnik"))
        Dim index As Integer
        Dim rw2 As ZalbeNex.OBRACUNDataSet.OBRACUN3Row
        Dim rw3 As ZalbeNex.OBRACUNDataSet.OBRACUN4Row
        Dim rw4 As ZalbeNex.OBRACUNDataSet.OBRACUN8Row
        ' Gross for this employee and the starting base for every percentage below; it is computed
        ' even when the method exits early.
        Dim UkupniBrutoRadnika As Decimal = UkupniBruto(drv("idradnik"))
        Dim UkupanPorez As Decimal
        Dim osnovicaOporezivi As Decimal
        Dim UkupniOdbitak As Decimal
        Dim UkupanPrirez As Decimal
        Dim ukupnigz As Decimal
        Dim ukupnidoprinosi As Decimal
        Dim osnovicaNakonDoprinosa As Decimal
        Dim osnovicaBezDoprinosa As Decimal
        Dim ukupanPDV As Decimal
        Dim iznosPorez As Decimal

        Dim dsOdbitak As Object
        Dim connOdbitak As ReadOnlyConnection
        Dim cmdOdbitak As ReadOnlyCommand
        Dim readerOdbitak As IDataReader

        Dim dsDoprinosIz As Object
        Dim connDoprinosIz As ReadOnlyConnection
        Dim connVrstaIz As ReadOnlyConnection
        Dim cmdDoprinosIz As ReadOnlyCommand
        Dim cmdVrstaIz As ReadOnlyCommand
        Dim readerDoprinosIz As IDataReader
        Dim readerVrstaIz As IDataReader

        Dim dsDoprinosNa As Object
        Dim connDoprinosNa As ReadOnlyConnection
        Dim connVrstaNa As ReadOnlyConnection
        Dim cmdDoprinosNa As ReadOnlyCommand
        Dim cmdVrstaNa As ReadOnlyCommand
        Dim readerDoprinosNa As IDataReader
        Dim readerVrstaNa As IDataReader

        Dim dsPorez As Object
        Dim connPorez As ReadOnlyConnection
        Dim cmdPorez As ReadOnlyCommand
        Dim readerPorez As IDataReader


        osnovicaOporezivi = UkupniBrutoRadnika
        Dim tmpDec As Decimal = 0

        ' With no iddrugidohodak there is nothing to filter the configuration by, so no OBRACUN8,
        ' OBRACUN3 or OBRACUN4 rows are added and drv's prirez and PDV fields are left untouched.
        If drv("iddrugidohodak") Is DBNull.Value Then
            Exit Sub
        End If

        ' Contributions for this iddrugidohodak are split by idvrstadoprinos: 1 feeds DVdOPNA and
        ' the second loop, 2 feeds DVdOPIZ and the first loop, and only the DVdOPIZ amounts reduce
        ' the tax base.
        DVdOPNA.Table = dsNACIN.DRUGIDOHODAK3
        DVdOPNA.RowFilter = "iddrugidohodak = " & drv("iddrugidohodak") & " AND idvrstadoprinos = 1"
        DVdOPIZ.Table = dsNACIN.DRUGIDOHODAK3
        DVdOPIZ.RowFilter = "iddrugidohodak = " & drv("iddrugidohodak") & " AND idvrstadoprinos = 2"
        dvOdbici.Table = dsNACIN.DRUGIDOHODAK1
        dvOdbici.RowFilter = "iddrugidohodak = " & drv("iddrugidohodak")

        osnovicaOporezivi = UkupniBrutoRadnika
        UkupniOdbitak = 0

        ' obracunaj odbitke po n-tom nacinu
        For index = 0 To dvOdbici.Count - 1


            ' One OBRACUN8 row per dvOdbici rate. The amount is RoundUP of gross times
            ' STOPADRUGIDOHODAKODBITAK percent, so a gross of 1000 at 30 gives 300 before
            ' rounding.
            rw4 = ObracunDataSet1.OBRACUN8.NewRow

            rw4("idobracun") = sifraobracuna.Text
            rw4("idradnik") = drv("idradnik")
            rw4("iddrugidohodakodbitak") = dvOdbici(index).Row.Item("iddrugidohodakodbitak")

            rw4("OSNOVICADRUGIDOHODAKODBITAK") = UkupniBrutoRadnika
            rw4("OBRACUNATODRUGIDOHODAKODBITAK") = VGHelper.DBFunkcije.RoundUP(UkupniBrutoRadnika * dvOdbici(index).Row.Item("STOPADRUGIDOHODAKODBITAK") / 100)

            ' Each row opens a fresh DataStore and connection, and the reader and connection are
            ' closed both on success and before the throw.
            dsOdbitak = New DataStore(New SqlServerHandler(), ZalbeNex.Configuration.ConnectionString)
            connOdbitak = dsOdbitak.GetReadOnlyConnection()
            cmdOdbitak = connOdbitak.GetCommand("SELECT [NAZIVDRUGIDOHODAKODBITAK], [STOPADRUGIDOHODAKODBITAK] FROM [DRUGIDOHODAKODBITAK] (NOLOCK) WHERE [IDDRUGIDOHODAKODBITAK] = @IDDRUGIDOHODAKODBITAK ", False)
            ' The parameter is added only when the command has none, so if GetCommand hands back a
            ' command that already holds it, it is not added twice.
            If cmdOdbitak.IDbCommand.Parameters.Count = 0 Then
                cmdOdbitak.IDbCommand.Parameters.Add(New SqlParameter("@IDDRUGIDOHODAKODBITAK", SqlDbType.Int))
            End If
            cmdOdbitak.SetParameter(0, rw4("IDDRUGIDOHODAKODBITAK"))
            readerOdbitak = cmdOdbitak.FetchData()
            ' A missing DRUGIDOHODAKODBITAK row aborts the whole calculation with
            ' ForeignKeyNotFoundException, and any rows this run has already added stay in the
            ' tables.
            If Not cmdOdbitak.HasMoreRows Then
                readerOdbitak.Close()
                dsOdbitak.CloseConnection(connOdbitak)
                Throw New Vallevan.ForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "DRUGIDOHODAKODBITAK"))
            End If

            rw4("NAZIVDRUGIDOHODAKODBITAK") = dsOdbitak.Db.GetString(readerOdbitak, 0)

            ' The stored rate comes from the DRUGIDOHODAKODBITAK table, whereas
            ' OBRACUNATODRUGIDOHODAKODBITAK was computed from the rate held in dvOdbici.
            rw4("STOPADRUGIDOHODAKODBITAK") = dsOdbitak.Db.GetDecimal(readerOdbitak, 1)

            readerOdbitak.Close()
            dsOdbitak.CloseConnection(connOdbitak)


            ObracunDataSet1.OBRACUN8.Rows.Add(rw4)
            ' Repeats the rounded formula used for the row's amount, so the total equals the sum
            ' of the OBRACUN8 amounts added in this loop.
            UkupniOdbitak += VGHelper.DBFunkcije.RoundUP(UkupniBrutoRadnika * dvOdbici(index).Row.Item("STOPADRUGIDOHODAKODBITAK") / 100)

        Next


        osnovicaBezDoprinosa = 0
        osnovicaNakonDoprinosa = 0
        ' Contribution base is gross minus the OBRACUN8 total, e.g. 1000 - 300 = 700.
        ' osnovicaNakonDoprinosa starts equal to it, so the tax base is still defined when no
        ' DVdOPIZ contribution is counted.
        osnovicaBezDoprinosa = UkupniBrutoRadnika - UkupniOdbitak
        osnovicaNakonDoprinosa = osnovicaBezDoprinosa


        BindingContext(ObracunDataSet1.OBRACUN8).EndCurrentEdit()

        'UKUPNI DOPRINOSI

        ukupnidoprinosi = 0


        dvKOJISTUP.Table = dsSkupPorIdop.SKUPPOREZAIDOPRINOSA2

        ' za sve prije

        For index = 0 To DVdOPIZ.Count - 1

            ' A DVdOPIZ contribution is applied only if SKUPPOREZAIDOPRINOSA2 has a row pairing
            ' drv's RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA with its IDDOPRINOS; the DVdOPNA
            ' loop below makes no such check.
            dvKOJISTUP.RowFilter = "IDSKUPPOREZAIDOPRINOSA = " & drv("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA") & " AND IDDOPRINOS = " & _
                            DVdOPIZ(index).Row.Item("IDDOPRINOS")

            If dvKOJISTUP.Count > 0 Then


                rw2 = ObracunDataSet1.OBRACUN3.NewRow
                rw2("idobracun") = sifraobracuna.Text


                rw2("iddoprinos") = DVdOPIZ(index).Row.Item("iddoprinos")
                ' Every contribution is a percentage of the same base rather than a cascade, so at
                ' 700 with rates 15 and 5 the amounts are 105 and 35 before rounding.
                rw2("obracunatidoprinos") = VGHelper.DBFunkcije.RoundUP(osnovicaBezDoprinosa * DVdOPIZ(index).Row.Item("stopa") / 100)
                rw2("osnovicadoprinos") = osnovicaBezDoprinosa

                rw2("idradnik") = drv("idradnik")

                dsDoprinosIz = New DataStore(New SqlServerHandler(), ZalbeNex.Configuration.ConnectionString)
                connDoprinosIz = dsDoprinosIz.GetReadOnlyConnection()
                cmdDoprinosIz = connDoprinosIz.GetCommand("SELECT [VBDIDOPRINOS], [ZRNDOPRINOS], [NAZIVDOPRINOS], [IDVRSTADOPRINOS], [STOPA], [MODOPRINOS], [PODOPRINOS], [MZDOPRINOS], [PZDOPRINOS], [PRIMATELJDOPRINOS1], [PRIMATELJDOPRINOS2], [SIFRAOPISAPLACANJADOPRINOS], [OPISPLACANJADOPRINOS], [MINDOPRINOS], [MAXDOPRINOS] FROM [DOPRINOS] (NOLOCK) WHERE [IDDOPRINOS] = @IDDOPRINOS ", False)
                If cmdDoprinosIz.IDbCommand.Parameters.Count = 0 Then
                    cmdDoprinosIz.IDbCommand.Parameters.Add(New SqlParameter("@IDDOPRINOS", SqlDbType.Int))
                End If
                cmdDoprinosIz.SetParameter(0, rw2("IDDOPRINOS"))
                readerDoprinosIz = cmdDoprinosIz.FetchData()
                ' A contribution ID missing from DOPRINOS stops the run the same way as a missing
                ' deduction ID.
                If Not cmdDoprinosIz.HasMoreRows Then
                    readerDoprinosIz.Close()
                    dsDoprinosIz.CloseConnection(connDoprinosIz)
                    Throw New Vallevan.ForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "DOPRINOS"))
                End If

                rw2("VBDIDOPRINOS") = dsDoprinosIz.Db.GetString(readerDoprinosIz, 0)
                rw2("ZRNDOPRINOS") = dsDoprinosIz.Db.GetString(readerDoprinosIz, 1)
                rw2("NAZIVDOPRINOS") = dsDoprinosIz.Db.GetString(readerDoprinosIz, 2)

                rw2("IDVRSTADOPRINOS") = dsDoprinosIz.Db.GetInt32(readerDoprinosIz, 3)

                rw2("STOPA") = dsDoprinosIz.Db.GetDecimal(readerDoprinosIz, 4)

                rw2("MODOPRINOS") = dsDoprinosIz.Db.GetString(readerDoprinosIz, 5)

                rw2("PODOPRINOS") = dsDoprinosIz.Db.GetString(readerDoprinosIz, 6)

                rw2("MZDOPRINOS") = dsDoprinosIz.Db.GetString(readerDoprinosIz, 7)

                rw2("PZDOPRINOS") = dsDoprinosIz.Db.GetString(readerDoprinosIz, 8)

                rw2("PRIMATELJDOPRINOS1") = dsDoprinosIz.Db.GetString(readerDoprinosIz, 9)

                rw2("PRIMATELJDOPRINOS2") = dsDoprinosIz.Db.GetString(readerDoprinosIz, 10)

                rw2("SIFRAOPISAPLACANJADOPRINOS") = dsDoprinosIz.Db.GetString(readerDoprinosIz, 11)

                rw2("OPISPLACANJADOPRINOS") = dsDoprinosIz.Db.GetString(readerDoprinosIz, 12)

                rw2("MINDOPRINOS") = dsDoprinosIz.Db.GetDecimal(readerDoprinosIz, 13)

                rw2("MAXDOPRINOS") = dsDoprinosIz.Db.GetDecimal(readerDoprinosIz, 14)

                readerDoprinosIz.Close()
                dsDoprinosIz.CloseConnection(connDoprinosIz)

                ' The type name is read through the same DataStore on a new connection. A null
                ' IDVRSTADOPRINOS stores an empty name without querying.
                If Not rw2.IsIDVRSTADOPRINOSNull Then
                    connVrstaIz = dsDoprinosIz.GetReadOnlyConnection()
                    cmdVrstaIz = connVrstaIz.GetCommand("SELECT [NAZIVVRSTADOPRINOS] FROM [VRSTADOPRINOS] (NOLOCK) WHERE [IDVRSTADOPRINOS] = @IDVRSTADOPRINOS ", False)
                    If cmdVrstaIz.IDbCommand.Parameters.Count = 0 Then
                        cmdVrstaIz.IDbCommand.Parameters.Add(New SqlParameter("@IDVRSTADOPRINOS", SqlDbType.Int))
                    End If
                    cmdVrstaIz.SetParameter(0, rw2("IDVRSTADOPRINOS"))
                    readerVrstaIz = cmdVrstaIz.FetchData()
                    If Not cmdVrstaIz.HasMoreRows Then
                        readerVrstaIz.Close()
                        dsDoprinosIz.CloseConnection(connVrstaIz)
                        Throw New Vallevan.ForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "VRSTADOPRINOS"))
                    End If
                    rw2("NAZIVVRSTADOPRINOS") = dsDoprinosIz.Db.GetString(readerVrstaIz, 0)
                    readerVrstaIz.Close()
                    dsDoprinosIz.CloseConnection(connVrstaIz)

                Else
                    rw2("NAZIVVRSTADOPRINOS") = ""

                End If
                ' Amounts of zero or below are neither added as rows nor counted in
                ' ukupnidoprinosi.
                If rw2("obracunatidoprinos") > 0 Then
                    ObracunDataSet1.OBRACUN3.Rows.Add(rw2)

                    ukupnidoprinosi += VGHelper.DBFunkcije.RoundUP(osnovicaBezDoprinosa * DVdOPIZ(index).Row.Item("stopa") / 100)

                End If

                ' Recomputed from the running total after each counted contribution, so after the
                ' loop it is the base minus all counted amounts, e.g. 700 - 105 - 35 = 560.
                osnovicaNakonDoprinosa = osnovicaBezDoprinosa - ukupnidoprinosi

            End If

        Next

        ' za sve poslije

        For index = 0 To DVdOPNA.Count - 1


            ' DVdOPNA contributions use the same base and are stored in OBRACUN3, but they are
            ' never added to ukupnidoprinosi, so they change neither the tax base nor ukupnigz.
            rw2 = ObracunDataSet1.OBRACUN3.NewRow
            rw2("idobracun") = sifraobracuna.Text
            rw2("iddoprinos") = DVdOPNA(index).Row.Item("iddoprinos")
            rw2("obracunatidoprinos") = VGHelper.DBFunkcije.RoundUP(osnovicaBezDoprinosa * DVdOPNA(index).Row.Item("stopa") / 100)
            rw2("osnovicadoprinos") = osnovicaBezDoprinosa
            rw2("idradnik") = drv("idradnik")

            dsDoprinosNa = New DataStore(New SqlServerHandler(), ZalbeNex.Configuration.ConnectionString)
            connDoprinosNa = dsDoprinosNa.GetReadOnlyConnection()
            cmdDoprinosNa = connDoprinosNa.GetCommand("SELECT [VBDIDOPRINOS], [ZRNDOPRINOS], [NAZIVDOPRINOS], [IDVRSTADOPRINOS], [STOPA], [MODOPRINOS], [PODOPRINOS], [MZDOPRINOS], [PZDOPRINOS], [PRIMATELJDOPRINOS1], [PRIMATELJDOPRINOS2], [SIFRAOPISAPLACANJADOPRINOS], [OPISPLACANJADOPRINOS], [MINDOPRINOS], [MAXDOPRINOS] FROM [DOPRINOS] (NOLOCK) WHERE [IDDOPRINOS] = @IDDOPRINOS ", False)
            If cmdDoprinosNa.IDbCommand.Parameters.Count = 0 Then
                cmdDoprinosNa.IDbCommand.Parameters.Add(New SqlParameter("@IDDOPRINOS", SqlDbType.Int))
            End If
            cmdDoprinosNa.SetParameter(0, rw2("IDDOPRINOS"))
            readerDoprinosNa = cmdDoprinosNa.FetchData()
            If Not cmdDoprinosNa.HasMoreRows Then
                readerDoprinosNa.Close()
                dsDoprinosNa.CloseConnection(connDoprinosNa)
                Throw New Vallevan.ForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "DOPRINOS"))
            End If

            rw2("VBDIDOPRINOS") = dsDoprinosNa.Db.GetString(readerDoprinosNa, 0)
            rw2("ZRNDOPRINOS") = dsDoprinosNa.Db.GetString(readerDoprinosNa, 1)
            rw2("NAZIVDOPRINOS") = dsDoprinosNa.Db.GetString(readerDoprinosNa, 2)

            rw2("IDVRSTADOPRINOS") = dsDoprinosNa.Db.GetInt32(readerDoprinosNa, 3)

            rw2("STOPA") = dsDoprinosNa.Db.GetDecimal(readerDoprinosNa, 4)

            rw2("MODOPRINOS") = dsDoprinosNa.Db.GetString(readerDoprinosNa, 5)

            rw2("PODOPRINOS") = dsDoprinosNa.Db.GetString(readerDoprinosNa, 6)

            rw2("MZDOPRINOS") = dsDoprinosNa.Db.GetString(readerDoprinosNa, 7)

            rw2("PZDOPRINOS") = dsDoprinosNa.Db.GetString(readerDoprinosNa, 8)

            rw2("PRIMATELJDOPRINOS1") = dsDoprinosNa.Db.GetString(readerDoprinosNa, 9)

            rw2("PRIMATELJDOPRINOS2") = dsDoprinosNa.Db.GetString(readerDoprinosNa, 10)

            rw2("SIFRAOPISAPLACANJADOPRINOS") = dsDoprinosNa.Db.GetString(readerDoprinosNa, 11)

            rw2("OPISPLACANJADOPRINOS") = dsDoprinosNa.Db.GetString(readerDoprinosNa, 12)

            rw2("MINDOPRINOS") = dsDoprinosNa.Db.GetDecimal(readerDoprinosNa, 13)

            rw2("MAXDOPRINOS") = dsDoprinosNa.Db.GetDecimal(readerDoprinosNa, 14)

            readerDoprinosNa.Close()
            dsDoprinosNa.CloseConnection(connDoprinosNa)

            If Not rw2.IsIDVRSTADOPRINOSNull Then
                connVrstaNa = dsDoprinosNa.GetReadOnlyConnection()
                cmdVrstaNa = connVrstaNa.GetCommand("SELECT [NAZIVVRSTADOPRINOS] FROM [VRSTADOPRINOS] (NOLOCK) WHERE [IDVRSTADOPRINOS] = @IDVRSTADOPRINOS ", False)
                If cmdVrstaNa.IDbCommand.Parameters.Count = 0 Then
                    cmdVrstaNa.IDbCommand.Parameters.Add(New SqlParameter("@IDVRSTADOPRINOS", SqlDbType.Int))
                End If
                cmdVrstaNa.SetParameter(0, rw2("IDVRSTADOPRINOS"))
                readerVrstaNa = cmdVrstaNa.FetchData()
                If Not cmdVrstaNa.HasMoreRows Then
                    readerVrstaNa.Close()
                    dsDoprinosNa.CloseConnection(connVrstaNa)
                    Throw New Vallevan.ForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "VRSTADOPRINOS"))
                End If
                rw2("NAZIVVRSTADOPRINOS") = dsDoprinosNa.Db.GetString(readerVrstaNa, 0)
                readerVrstaNa.Close()
                dsDoprinosNa.CloseConnection(connVrstaNa)

            Else
                rw2("NAZIVVRSTADOPRINOS") = ""

            End If

            ' Same positive-amount filter as in the first loop.
            If rw2("obracunatidoprinos") > 0 Then
                ObracunDataSet1.OBRACUN3.Rows.Add(rw2)

            End If
        Next


        BindingContext(ObracunDataSet1.OBRACUN3).EndCurrentEdit()



        'OBRACUNANI POREZ

        DVPOREZ.Table = dsNACIN.DRUGIDOHODAK2
        ' One OBRACUN4 row per DRUGIDOHODAK2 tax rate for this iddrugidohodak.
        DVPOREZ.RowFilter = "iddrugidohodak = " & drv("iddrugidohodak")

        UkupanPorez = 0


        For index = 0 To DVPOREZ.Count - 1


            rw3 = ObracunDataSet1.OBRACUN4.NewRow
            rw3("idobracun") = sifraobracuna.Text
            rw3("idporez") = DVPOREZ(index).Row.Item("idporez")

            iznosPorez = 0

            ' Tax is RoundUP of the base after contributions times stopaporeza percent, so 560 at
            ' 10 gives 56.
            iznosPorez = VGHelper.DBFunkcije.RoundUP(osnovicaNakonDoprinosa * DVPOREZ(index).Row.Item("stopaporeza") / 100)
            rw3("obracunatiporez") = iznosPorez
            rw3("osnovicaporez") = osnovicaNakonDoprinosa
            rw3("idradnik") = drv("idradnik")

            dsPorez = New DataStore(New SqlServerHandler(), ZalbeNex.Configuration.ConnectionString)
            connPorez = dsPorez.GetReadOnlyConnection()
            cmdPorez = connPorez.GetCommand("SELECT [NAZIVPOREZ], [STOPAPOREZA], [POREZMJESECNO], [MOPOREZ], [POPOREZ], [MZPOREZ], [PZPOREZ], [PRIMATELJPOREZ1], [PRIMATELJPOREZ2], [SIFRAOPISAPLACANJAPOREZ], [OPISPLACANJAPOREZ] FROM [POREZ] (NOLOCK) WHERE [IDPOREZ] = @IDPOREZ ", False)
            If cmdPorez.IDbCommand.Parameters.Count = 0 Then
                cmdPorez.IDbCommand.Parameters.Add(New SqlParameter("@IDPOREZ", SqlDbType.Int))
            End If
            cmdPorez.SetParameter(0, rw3("IDPOREZ"))
            readerPorez = cmdPorez.FetchData()
            If Not cmdPorez.HasMoreRows Then
                readerPorez.Close()
                dsPorez.CloseConnection(connPorez)
                ' A missing POREZ row stops the run after the earlier OBRACUN8 and OBRACUN3 rows
                ' were already added.
                Throw New Vallevan.ForeignKeyNotFoundException(String.Format(CultureInfo.InvariantCulture, Vallevan.Utils.ResourceManager.Instance.GetString("inex"), "POREZ"))
            End If

            rw3("NAZIVPOREZ") = dsPorez.Db.GetString(readerPorez, 0)

            rw3("STOPAPOREZA") = dsPorez.Db.GetDecimal(readerPorez, 1)

            rw3("POREZMJESECNO") = dsPorez.Db.GetDecimal(readerPorez, 2)

            rw3("MOPOREZ") = dsPorez.Db.GetString(readerPorez, 3)

            rw3("POPOREZ") = dsPorez.Db.GetString(readerPorez, 4)

            rw3("MZPOREZ") = dsPorez.Db.GetString(readerPorez, 5)

            rw3("PZPOREZ") = dsPorez.Db.GetString(readerPorez, 6)

            rw3("PRIMATELJPOREZ1") = dsPorez.Db.GetString(readerPorez, 7)

            rw3("PRIMATELJPOREZ2") = dsPorez.Db.GetString(readerPorez, 8)

            rw3("SIFRAOPISAPLACANJAPOREZ") = dsPorez.Db.GetString(readerPorez, 9)

            rw3("OPISPLACANJAPOREZ") = dsPorez.Db.GetString(readerPorez, 10)

            readerPorez.Close()
            dsPorez.CloseConnection(connPorez)

            ' A failed Rows.Add, such as a constraint violation, only shows its message; the loop
            ' goes on and iznosPorez is still added to UkupanPorez.
            Try
                ObracunDataSet1.OBRACUN4.Rows.Add(rw3)
            Catch ex As Exception
                MsgBox(ex.Message)

            End Try

            UkupanPorez += iznosPorez

        Next

        BindingContext(ObracunDataSet1.OBRACUN4).EndCurrentEdit()


        ' OBRACUNANI PRIREZ

        ukupnigz = 0

        ' Prirez is a percentage of the summed tax, not of a base, so 56 at OPCINASTANOVANJAPRIREZ
        ' 25 gives 14 before rounding. The result is written back into drv.
        UkupanPrirez = VGHelper.DBFunkcije.RoundUP(UkupanPorez * drv.Item("OPCINASTANOVANJAPRIREZ") / 100)
        drv("obracunatiprirez") = UkupanPrirez
        ' Starts from the full gross, so neither the OBRACUN8 amounts nor the DVdOPNA
        ' contributions are subtracted. In the running example this gives 1000 - 140 - 56 - 14 =
        ' 790.
        ukupnigz = UkupniBrutoRadnika - ukupnidoprinosi - UkupanPorez - UkupanPrirez

        ukupanPDV = 0
        ' PDV is a percentage of that net amount and is then added to it: 790 at STOPAPDVA 10
        ' gives 79, so ukupnigz becomes 869, leaving aside RoundUP.
        ukupanPDV = VGHelper.DBFunkcije.RoundUP(ukupnigz * drv.Item("STOPAPDVA") / 100)
        drv("OBRACUNATIPDV") = ukupanPDV

        ukupnigz += ukupanPDV

        ' ukupnigz is only displayed to the user and is not stored in any row.
        MsgBox(ukupnigz)


        ' Ends the pending edit on the OBRACUN1 binding after obracunatiprirez and OBRACUNATIPDV
        ' were written through drv.
        BindingContext(ObracunDataSet1.OBRACUN1).EndCurrentEdit()


    End Sub


End Class
