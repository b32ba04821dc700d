' Computes one employee's payroll for the run whose code is in sifraobracuna, writing results into
' ObracunDataSet1 and the employee's bound row. The gross from UkupniBruto passes in order through
' contributions (OBRACUN3), capped reliefs (OBRACUN6), the personal allowance, banded taxes
' (OBRACUN4), the surtax, the IzracunajKrizni amount and deductions (OBRACUN5), and each stage
' reads the running amounts the earlier stages left. Month-to-date helpers make the allowance, tax
' bands, relief caps and repeat reliefs and deductions count against what earlier runs of the
' month used. Each result row's details are read from the database by id, and a missing referenced
' row raises ForeignKeyNotFoundException, except a currency id of 0.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Globalization
Imports Microsoft.ApplicationBlocks.Data
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports VGHelper
Imports ZalbeNex


Partial Public Class frmObracun
    Inherits System.Windows.Forms.Form

#Region "Novi obracun"
    ''' <summary>
    ''' Expects drv to be the employee's row in ObracunDataSet1.OBRACUN1 and sifraobracuna.Text to
    ''' hold the run code. PocistiObracunatoNaRadniku is called for this run and employee before any
    ''' new row is built. Besides the rows added to OBRACUN3 to OBRACUN6, the outcome is written to
    ''' drv: obracunskikoeficijent, ISKORISTENOOO, FAKTOO, obracunatiprirez, and column errors on
    ''' PREZIME and IDRADNIK. An exception from a lookup stops the calculation with the rows added
    ''' so far left in the tables.
    ''' </summary>
    Private Sub novi_obracun(ByVal obrac As OBRACUNDataSet, ByVal drv As DataRowView)

        ' Errors from an earlier calculation of this employee are cleared. Later steps set them
        ' again only when a deduction is refused or the deductions reach the net.
        drv.Row.SetColumnError("PREZIME", Nothing)
        drv.Row.SetColumnError("IDRADNIK", Nothing)
        Dim i As Integer
        Dim pomIznos As Object
        ' preostalobruto is the gross minus kind 2 contributions. preostalonetobezOO ends as the
        ' tax base. neto is rebuilt from these parts after the taxes.
        Dim preostalonetobezOO, brutodoprinosi, brutoporezi, netobezOO, brutoprirez, preostalobruto, neto, bruto, uneto As Decimal
        ' Stays 0 when reliefs are switched off, so reliefs then add nothing to the net sum after
        ' the taxes.
        Dim iznosOlaksica As Decimal = 0

        ' These fields are zeroed first, so an exception further on leaves zeros rather than the
        ' previous figures on the row.
        drv("ISKORISTENOOO") = 0
        drv("FAKTOO") = 0
        drv("obracunatiprirez") = 0

        Dim netoUkupno As Decimal
        Dim RowObracun4 As OBRACUNDataSet.OBRACUN4Row
        Dim dvradnik3, dvObustave, DVOLAKSICE As DataView
        Dim stazRadnika As Object
        ' OlaksiceIznos has no initialiser and starts at the Decimal default of 0. It collects the
        ' uncapped total of this run's reliefs.
        Dim OlaksiceIznos, KrizniIznos, pom1 As Decimal
        Dim pomSati As Object
        Dim iznosobustavenov_pos, neoporezivo, iznosobustavenov As Decimal
        Dim pomSatnica As Object
        Dim ukupnifaktorooo, brutoOO, netoNakonKriznog As Decimal
        Dim MjesecniPoreziOOIznos, MjesecniPoreziIznos, MjesecniPorezi, porezi As Decimal
        Dim ukupnoObustava As Decimal
        Dim RowObracun5 As OBRACUNDataSet.OBRACUN5Row
        Dim iznosobustave As Decimal
        Dim netoPrijeObustava As Decimal
        Dim ValutaTecaj, otplacenoDoSada As Double

        ' Satnica gets the row and four variables. Of these, only stazRadnika is read afterwards,
        ' in the coefficient below.
        Satnica(drv.Row, pomSatnica, stazRadnika, pomSati, pomIznos)

        'staz u koeficijentu
        If dskorisnik.KORISNIK.Rows(0).Item("STAZUKOEFICIJENTU") = False Then
            ' When STAZUKOEFICIJENTU is False, the coefficient grows by half of stazRadnika taken
            ' as a percent. Coefficient 2.0 with stazRadnika 10 gives 2.0 + 2.0 * 5 / 100 = 2.1.
            drv("obracunskikoeficijent") = drv("koeficijent") + drv("koeficijent") * (stazRadnika / 2) / 100
        Else
            ' When the flag is True, the coefficient is copied unchanged.
            drv("obracunskikoeficijent") = drv("koeficijent")
        End If

        ' Commits the pending edits on drv to its table before the previous results are cleared
        ' and the totals are read.
        Me.BindingContext(ObracunDataSet1.OBRACUN1).EndCurrentEdit()

        'brisanje prethodnog obracuna na radniku
        PocistiObracunatoNaRadniku(sifraobracuna.Text, drv("idradnik"))

        ' bruto is the gross that every later stage starts from.
        bruto = UkupniBruto(drv("idradnik"))
        uneto = UkupniNeto(drv("idradnik"))

        'doprinosi
        preostalobruto = bruto
        ' Two views over the same contribution-set table split the employee's set by kind. Kind 1
        ' (DVdOPNA) only produces rows. Kind 2 (DVdOPIZ) also lowers preostalobruto, which the
        ' relief test and the tax base start from.
        DVdOPNA.Table = dsSkupPorIdop.SKUPPOREZAIDOPRINOSA2
        DVdOPNA.RowFilter = "IDSKUPPOREZAIDOPRINOSA = " & drv("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA") & " AND idvrstadoprinos = 1"
        DVdOPIZ.Table = dsSkupPorIdop.SKUPPOREZAIDOPRINOSA2
        DVdOPIZ.RowFilter = "IDSKUPPOREZAIDOPRINOSA = " & drv("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA") & " AND idvrstadoprinos = 2"
        preostalobruto = bruto

        ' The kind 2 loop runs first because its results set preostalobruto.
        For i = 0 To DVdOPIZ.Count - 1

            ' Limits apply only when the employee's uzimauobzirosnovicedoprinosa flag is set and
            ' the gross is positive. A limit of 0 means no limit on that side. Example with
            ' MINDOPRINOS 3000 and MAXDOPRINOS 40000: gross 2500 gives base 3000, gross 50000
            ' gives 40000, and gross 10000 stays 10000.
            If drv("uzimauobzirosnovicedoprinosa") And bruto > 0 Then
                If DVdOPIZ.Item(i)("MINDOPRINOS") > 0 And DVdOPIZ.Item(i)("MAXDOPRINOS") > 0 Then

                    'ako je bruto iznos manji od najnize osnovice
                    If bruto < DVdOPIZ.Item(i)("MINDOPRINOS") Then
                        brutodoprinosi = DVdOPIZ.Item(i)("MINDOPRINOS")
                        'ako je bruto iznos vecei od najvise priznate osnovice
                    ElseIf bruto > DVdOPIZ.Item(i)("MAXDOPRINOS") Then
                        brutodoprinosi = DVdOPIZ.Item(i)("MAXDOPRINOS")
                        'ostale situacije
                    Else
                        brutodoprinosi = bruto
                    End If

                ElseIf DVdOPIZ.Item(i)("MINDOPRINOS") > 0 And DVdOPIZ.Item(i)("MAXDOPRINOS") = 0 Then
                    If bruto < DVdOPIZ.Item(i)("MINDOPRINOS") Then
                        brutodoprinosi = DVdOPIZ.Item(i)("MINDOPRINOS")
                    Else
                        brutodoprinosi = bruto
                    End If
                ElseIf DVdOPIZ.Item(i)("MINDOPRINOS") = 0 And DVdOPIZ.Item(i)("MAXDOPRINOS") > 0 Then
                    If bruto > DVdOPIZ.Item(i)("MAXDOPRINOS") Then
                        brutodoprinosi = DVdOPIZ.Item(i)("MAXDOPRINOS")
                    Else
                        brutodoprinosi = bruto
                    End If
                Else
                    ' Both limits are 0, so the gross itself is the base.
                    brutodoprinosi = bruto
                End If

            Else
                'osnovica doprinosa bez progleda
                brutodoprinosi = bruto
            End If

            Dim RowObracunOBR3 As OBRACUNDataSet.OBRACUN3Row
            ' A row is built for every contribution in the view but is added to the table only
            ' when its amount is above zero.
            RowObracunOBR3 = ObracunDataSet1.OBRACUN3.NewRow

            RowObracunOBR3("idobracun") = sifraobracuna.Text
            RowObracunOBR3("iddoprinos") = DVdOPIZ(i).Row("iddoprinos")
            ' The amount is the base times the view's stopa over 100, passed through
            ' DBFunkcije.RoundUP. Base 3000 at stopa 20 gives 600 before that call. The same
            ' expression is computed again below when it is taken off preostalobruto.
            RowObracunOBR3("obracunatidoprinos") = DBFunkcije.RoundUP((brutodoprinosi * DVdOPIZ(i).Row("stopa")) / 100)
            RowObracunOBR3("osnovicadoprinos") = brutodoprinosi
            RowObracunOBR3("idradnik") = drv("idradnik")

            Dim dstore As Object
            ' A new DataStore and read-only connection are created for each contribution. Every
            ' query closes its reader and connection before moving on or throwing.
            dstore = New Vallevan.Data.DataStore(New Vallevan.Data.SqlServerHandler(), ZalbeNex.Configuration.ConnectionString)
            Dim dbConnection As Vallevan.Data.ReadOnlyConnection
            dbConnection = dstore.GetReadOnlyConnection()
            Dim CommandParent As Vallevan.Data.ReadOnlyCommand

            ' Copies the contribution's descriptive and payment fields from DOPRINOS. The order of
            ' columns in the SELECT list must match the indexes passed to the Get calls below.
            CommandParent = dbConnection.GetCommand("SELECT [VBDIDOPRINOS], [ZRNDOPRINOS], [NAZIVDOPRINOS], [IDVRSTADOPRINOS], [STOPA], [MODOPRINOS], [PODOPRINOS], [MZDOPRINOS], [PZDOPRINOS], [PRIMATELJDOPRINOS1], [PRIMATELJDOPRINOS2], [SIFRAOPISAPLACANJADOPRINOS], [OPISPLACANJADOPRINOS], [MINDOPRINOS], [MAXDOPRINOS] FROM [DOPRINOS] (NOLOCK) WHERE [IDDOPRINOS] = @IDDOPRINOS ", False)

            ' The parameter is added only when the command from GetCommand has none yet, so a
            ' command that already carries one is not given a second.
            If CommandParent.IDbCommand.Parameters.Count = 0 Then
                CommandParent.IDbCommand.Parameters.Add(New SqlParameter("@IDDOPRINOS", SqlDbType.Int))
            End If
            ' The id comes from the row just filled from the view, so the lookup is for the same
            ' contribution whose amount was computed.
            CommandParent.SetParameter(0, RowObracunOBR3("IDDOPRINOS"))
            Dim DR As IDataReader = CommandParent.FetchData()
            ' With no DOPRINOS row for the id, the reader and connection are closed and
            ' ForeignKeyNotFoundException ends the whole calculation. Rows already added to the
            ' result tables stay there.
            If Not CommandParent.HasMoreRows Then
                DR.Close()
                dstore.CloseConnection(dbConnection)
                Throw New Vallevan.ForeignKeyNotFoundException( _
                    String.Format(CultureInfo.InvariantCulture, _
                        Vallevan.Utils.ResourceManager.Instance.GetString("inex"), _
                        "DOPRINOS"))
            End If

            RowObracunOBR3("VBDIDOPRINOS") = dstore.Db.GetString(DR, 0)

            RowObracunOBR3("ZRNDOPRINOS") = dstore.Db.GetString(DR, 1)

            RowObracunOBR3("NAZIVDOPRINOS") = dstore.Db.GetString(DR, 2)

            RowObracunOBR3("IDVRSTADOPRINOS") = dstore.Db.GetInt32(DR, 3)

            ' The STOPA stored on the row is read from the database, while the amount above used
            ' the rate from the contribution-set view.
            RowObracunOBR3("STOPA") = dstore.Db.GetDecimal(DR, 4)

            RowObracunOBR3("MODOPRINOS") = dstore.Db.GetString(DR, 5)

            RowObracunOBR3("PODOPRINOS") = dstore.Db.GetString(DR, 6)

            RowObracunOBR3("MZDOPRINOS") = dstore.Db.GetString(DR, 7)

            RowObracunOBR3("PZDOPRINOS") = dstore.Db.GetString(DR, 8)

            RowObracunOBR3("PRIMATELJDOPRINOS1") = dstore.Db.GetString(DR, 9)

            RowObracunOBR3("PRIMATELJDOPRINOS2") = dstore.Db.GetString(DR, 10)

            RowObracunOBR3("SIFRAOPISAPLACANJADOPRINOS") = dstore.Db.GetString(DR, 11)

            RowObracunOBR3("OPISPLACANJADOPRINOS") = dstore.Db.GetString(DR, 12)

            RowObracunOBR3("MINDOPRINOS") = dstore.Db.GetDecimal(DR, 13)

            RowObracunOBR3("MAXDOPRINOS") = dstore.Db.GetDecimal(DR, 14)

            DR.Close()

            dstore.CloseConnection(dbConnection)

            ' The kind name is looked up only when IDVRSTADOPRINOS is not null, through a second
            ' connection from the same dstore. Otherwise an empty name is stored.
            If Not RowObracunOBR3.IsIDVRSTADOPRINOSNull Then
                Dim dbConnection1 As Vallevan.Data.ReadOnlyConnection
                dbConnection1 = dstore.GetReadOnlyConnection()
                Dim CommandParent1 As Vallevan.Data.ReadOnlyCommand

                CommandParent1 = dbConnection1.GetCommand("SELECT [NAZIVVRSTADOPRINOS] FROM [VRSTADOPRINOS] (NOLOCK) WHERE [IDVRSTADOPRINOS] = @IDVRSTADOPRINOS ", False)

                If CommandParent1.IDbCommand.Parameters.Count = 0 Then
                    CommandParent1.IDbCommand.Parameters.Add(New SqlParameter("@IDVRSTADOPRINOS", SqlDbType.Int))
                End If
                CommandParent1.SetParameter(0, RowObracunOBR3("IDVRSTADOPRINOS"))
                Dim DR1 As IDataReader = CommandParent1.FetchData()
                If Not CommandParent1.HasMoreRows Then
                    DR1.Close()
                    dstore.CloseConnection(dbConnection1)
                    Throw New Vallevan.ForeignKeyNotFoundException( _
                        String.Format(CultureInfo.InvariantCulture, _
                            Vallevan.Utils.ResourceManager.Instance.GetString("inex"), _
                            "VRSTADOPRINOS"))
                End If

                RowObracunOBR3("NAZIVVRSTADOPRINOS") = dstore.Db.GetString(DR1, 0)

                DR1.Close()
                dstore.CloseConnection(dbConnection1)
            Else
                RowObracunOBR3("NAZIVVRSTADOPRINOS") = ""
            End If

            ' A zero or negative amount, for example from a zero gross or a zero rate, adds no row
            ' and does not lower preostalobruto.
            If RowObracunOBR3("obracunatidoprinos") > 0 Then
                ObracunDataSet1.OBRACUN3.Rows.Add(RowObracunOBR3)
                ' Example: preostalobruto 10000 and a contribution of 2000 leave 8000. The next
                ' contribution's base is still taken from the full gross, not from this remainder.
                preostalobruto = preostalobruto - DBFunkcije.RoundUP((brutodoprinosi * DVdOPIZ(i).Row("stopa")) / 100)
            End If

        Next

        neto = preostalobruto

        ' Uses the same base limits, row build and lookups as the kind 2 loop. Here the amounts
        ' are only recorded, and preostalobruto is not lowered.
        For i = 0 To DVdOPNA.Count - 1

            If drv("uzimauobzirosnovicedoprinosa") And bruto > 0 Then
                If DVdOPNA.Item(i)("MINDOPRINOS") > 0 And DVdOPNA.Item(i)("MAXDOPRINOS") > 0 Then

                    'ako je bruto iznos manji od najnize osnovice
                    If bruto < DVdOPNA.Item(i)("MINDOPRINOS") Then
                        brutodoprinosi = DVdOPNA.Item(i)("MINDOPRINOS")
                        'ako je bruto iznos vecei od najvise priznate osnovice
                    ElseIf bruto > DVdOPNA.Item(i)("MAXDOPRINOS") Then
                        brutodoprinosi = DVdOPNA.Item(i)("MAXDOPRINOS")
                        'ostale situacije
                    Else
                        brutodoprinosi = bruto
                    End If

                ElseIf DVdOPNA.Item(i)("MINDOPRINOS") > 0 And DVdOPNA.Item(i)("MAXDOPRINOS") = 0 Then
                    If bruto < DVdOPNA.Item(i)("MINDOPRINOS") Then
                        brutodoprinosi = DVdOPNA.Item(i)("MINDOPRINOS")
                    Else
                        brutodoprinosi = bruto
                    End If
                ElseIf DVdOPNA.Item(i)("MINDOPRINOS") = 0 And DVdOPNA.Item(i)("MAXDOPRINOS") > 0 Then
                    If bruto > DVdOPNA.Item(i)("MAXDOPRINOS") Then
                        brutodoprinosi = DVdOPNA.Item(i)("MAXDOPRINOS")
                    Else
                        brutodoprinosi = bruto
                    End If
                Else
                    brutodoprinosi = bruto
                End If

            Else
                'osnovica doprinosa bez progleda
                brutodoprinosi = bruto

            End If

            Dim RowObracunOBR3 As OBRACUNDataSet.OBRACUN3Row
            RowObracunOBR3 = ObracunDataSet1.OBRACUN3.NewRow

            RowObracunOBR3("idobracun") = sifraobracuna.Text
            RowObracunOBR3("iddoprinos") = DVdOPNA(i).Row("iddoprinos")
            RowObracunOBR3("obracunatidoprinos") = DBFunkcije.RoundUP((brutodoprinosi * DVdOPNA(i).Row("stopa")) / 100)
            RowObracunOBR3("osnovicadoprinos") = brutodoprinosi
            RowObracunOBR3("idradnik") = drv("idradnik")

            Dim dstore As Object
            dstore = New Vallevan.Data.DataStore(New Vallevan.Data.SqlServerHandler(), ZalbeNex.Configuration.ConnectionString)
            Dim dbConnection As Vallevan.Data.ReadOnlyConnection
            dbConnection = dstore.GetReadOnlyConnection()
            Dim CommandParent As Vallevan.Data.ReadOnlyCommand

            ' Same DOPRINOS lookup as above, with the same exception when the id has no row.
            CommandParent = dbConnection.GetCommand("SELECT [VBDIDOPRINOS], [ZRNDOPRINOS], [NAZIVDOPRINOS], [IDVRSTADOPRINOS], [STOPA], [MODOPRINOS], [PODOPRINOS], [MZDOPRINOS], [PZDOPRINOS], [PRIMATELJDOPRINOS1], [PRIMATELJDOPRINOS2], [SIFRAOPISAPLACANJADOPRINOS], [OPISPLACANJADOPRINOS], [MINDOPRINOS], [MAXDOPRINOS] FROM [DOPRINOS] (NOLOCK) WHERE [IDDOPRINOS] = @IDDOPRINOS ", False)

            If CommandParent.IDbCommand.Parameters.Count = 0 Then
                CommandParent.IDbCommand.Parameters.Add(New SqlParameter("@IDDOPRINOS", SqlDbType.Int))
            End If
            CommandParent.SetParameter(0, RowObracunOBR3("IDDOPRINOS"))
            Dim DR As IDataReader = CommandParent.FetchData()
            If Not CommandParent.HasMoreRows Then
                DR.Close()
                dstore.CloseConnection(dbConnection)
                Throw New Vallevan.ForeignKeyNotFoundException( _
                    String.Format(CultureInfo.InvariantCulture, _
                        Vallevan.Utils.ResourceManager.Instance.GetString("inex"), _
                        "DOPRINOS"))
            End If

            RowObracunOBR3("VBDIDOPRINOS") = dstore.Db.GetString(DR, 0)

            RowObracunOBR3("ZRNDOPRINOS") = dstore.Db.GetString(DR, 1)

            RowObracunOBR3("NAZIVDOPRINOS") = dstore.Db.GetString(DR, 2)

            RowObracunOBR3("IDVRSTADOPRINOS") = dstore.Db.GetInt32(DR, 3)

            RowObracunOBR3("STOPA") = dstore.Db.GetDecimal(DR, 4)

            RowObracunOBR3("MODOPRINOS") = dstore.Db.GetString(DR, 5)

            RowObracunOBR3("PODOPRINOS") = dstore.Db.GetString(DR, 6)

            RowObracunOBR3("MZDOPRINOS") = dstore.Db.GetString(DR, 7)

            RowObracunOBR3("PZDOPRINOS") = dstore.Db.GetString(DR, 8)

            RowObracunOBR3("PRIMATELJDOPRINOS1") = dstore.Db.GetString(DR, 9)

            RowObracunOBR3("PRIMATELJDOPRINOS2") = dstore.Db.GetString(DR, 10)

            RowObracunOBR3("SIFRAOPISAPLACANJADOPRINOS") = dstore.Db.GetString(DR, 11)

            RowObracunOBR3("OPISPLACANJADOPRINOS") = dstore.Db.GetString(DR, 12)

            RowObracunOBR3("MINDOPRINOS") = dstore.Db.GetDecimal(DR, 13)

            RowObracunOBR3("MAXDOPRINOS") = dstore.Db.GetDecimal(DR, 14)

            DR.Close()

            dstore.CloseConnection(dbConnection)

            If Not RowObracunOBR3.IsIDVRSTADOPRINOSNull Then
                Dim dbConnection1 As Vallevan.Data.ReadOnlyConnection
                dbConnection1 = dstore.GetReadOnlyConnection()
                Dim CommandParent1 As Vallevan.Data.ReadOnlyCommand

                CommandParent1 = dbConnection1.GetCommand("SELECT [NAZIVVRSTADOPRINOS] FROM [VRSTADOPRINOS] (NOLOCK) WHERE [IDVRSTADOPRINOS] = @IDVRSTADOPRINOS ", False)

                If CommandParent1.IDbCommand.Parameters.Count = 0 Then
                    CommandParent1.IDbCommand.Parameters.Add(New SqlParameter("@IDVRSTADOPRINOS", SqlDbType.Int))
                End If
                CommandParent1.SetParameter(0, RowObracunOBR3("IDVRSTADOPRINOS"))
                Dim DR1 As IDataReader = CommandParent1.FetchData()
                If Not CommandParent1.HasMoreRows Then
                    DR1.Close()
                    dstore.CloseConnection(dbConnection1)
                    Throw New Vallevan.ForeignKeyNotFoundException( _
                        String.Format(CultureInfo.InvariantCulture, _
                            Vallevan.Utils.ResourceManager.Instance.GetString("inex"), _
                            "VRSTADOPRINOS"))
                End If

                RowObracunOBR3("NAZIVVRSTADOPRINOS") = dstore.Db.GetString(DR1, 0)

                DR1.Close()
                dstore.CloseConnection(dbConnection1)
            Else
                RowObracunOBR3("NAZIVVRSTADOPRINOS") = ""
            End If

            ' Kind 1 rows are added under the same positive-amount test but change no running
            ' total.
            If RowObracunOBR3("obracunatidoprinos") > 0 Then
                ObracunDataSet1.OBRACUN3.Rows.Add(RowObracunOBR3)
            End If

        Next

        ' Commits pending binding edits on OBRACUN3 once both contribution loops are done.
        Me.BindingContext(ObracunDataSet1.OBRACUN3).EndCurrentEdit()

        'olaksice
        DVOLAKSICE = New DataView
        ' Filtered views of this employee's reliefs in RADNIK4 and deductions in RADNIK2.
        DVOLAKSICE.Table = dsradnik.RADNIK4
        DVOLAKSICE.RowFilter = "idradnik= " & drv("idradnik")

        dvObustave = New DataView
        dvObustave.Table = dsradnik.RADNIK2
        dvObustave.RowFilter = "idradnik= " & drv("idradnik")

        preostalonetobezOO = 0

        ' obracunavaolaksice switches the whole relief step on or off. When it is off,
        ' preostalobruto passes unchanged to the personal allowance.
        If obracunavaolaksice Then
            For i = 0 To DVOLAKSICE.Count - 1

                ' A relief is taken only when ObracunataOlaksicaUMjesecu returns False for it and
                ' its own amount is not above preostalobruto. The test is made per relief against
                ' the same preostalobruto, so several reliefs together can exceed it. VB And
                ' evaluates both sides.
                If Not ObracunataOlaksicaUMjesecu(sifraobracuna.Text, drv("idradnik"), DVOLAKSICE.Item(i)("ZADOLAKSICEIDOLAKSICE")) And DVOLAKSICE.Item(i)("ZADOLAKSICEIZNOSOLAKSICE") <= preostalobruto Then

                    Dim RowObracunOBR6 As OBRACUNDataSet.OBRACUN6Row
                    RowObracunOBR6 = ObracunDataSet1.OBRACUN6.NewOBRACUN6Row

                    RowObracunOBR6("idobracun") = sifraobracuna.Text
                    RowObracunOBR6("idradnik") = DVOLAKSICE.Item(i)("idradnik")
                    RowObracunOBR6("idolaksice") = DVOLAKSICE.Item(i)("ZADOLAKSICEIDOLAKSICE")
                    RowObracunOBR6("obracunataolaksica") = DVOLAKSICE.Item(i)("ZADOLAKSICEIZNOSOLAKSICE")

                    ' OlaksiceIznos is the uncapped total. The group caps below produce
                    ' iznosOlaksica for the tax base, while the deduction step holds OlaksiceIznos
                    ' back from neto.
                    OlaksiceIznos = OlaksiceIznos + RowObracunOBR6("obracunataolaksica")

                    Dim dstore2 As Object
                    dstore2 = New Vallevan.Data.DataStore(New Vallevan.Data.SqlServerHandler(), ZalbeNex.Configuration.ConnectionString)
                    Dim dbConnection As Vallevan.Data.ReadOnlyConnection
                    dbConnection = dstore2.GetReadOnlyConnection()
                    Dim CommandParent As Vallevan.Data.ReadOnlyCommand

                    ' Reads the relief's details from OLAKSICE, including the group and type ids
                    ' that the next two lookups use.
                    CommandParent = dbConnection.GetCommand("SELECT [NAZIVOLAKSICE], [IDGRUPEOLAKSICA], [IZNOSOLAKSICE], [MOOLAKSICA], [POOLAKSICA], [MZOLAKSICA], [PZOLAKSICA], [VBDIOLAKSICA], [RZRNOLAKSICA], [PRIMATELJOLAKSICA1], [PRIMATELJOLAKSICA2], [PRIMATELJOLAKSICA3], [SIFRAOPISAPLACANJAOLAKSICA], [OPISPLACANJAOLAKSICA], [IDTIPOLAKSICE] FROM [OLAKSICE] (NOLOCK) WHERE [IDOLAKSICE] = @IDOLAKSICE ", False)

                    If CommandParent.IDbCommand.Parameters.Count = 0 Then
                        CommandParent.IDbCommand.Parameters.Add(New SqlParameter("@IDOLAKSICE", SqlDbType.Int))
                    End If
                    CommandParent.SetParameter(0, RowObracunOBR6("IDOLAKSICE"))
                    Dim DR As IDataReader = CommandParent.FetchData()
                    If Not CommandParent.HasMoreRows Then
                        DR.Close()
                        dstore2.CloseConnection(dbConnection)
                        Throw New Vallevan.ForeignKeyNotFoundException( _
                            String.Format(CultureInfo.InvariantCulture, _
                                Vallevan.Utils.ResourceManager.Instance.GetString("inex"), _
                                "OLAKSICE"))
                    End If

                    RowObracunOBR6("NAZIVOLAKSICE") = dstore2.Db.GetString(DR, 0)

                    RowObracunOBR6("IDGRUPEOLAKSICA") = dstore2.Db.GetInt32(DR, 1)

                    RowObracunOBR6("IZNOSOLAKSICE") = dstore2.Db.GetDecimal(DR, 2)

                    RowObracunOBR6("MOOLAKSICA") = dstore2.Db.GetString(DR, 3)

                    RowObracunOBR6("POOLAKSICA") = dstore2.Db.GetString(DR, 4)

                    RowObracunOBR6("MZOLAKSICA") = dstore2.Db.GetString(DR, 5)

                    RowObracunOBR6("PZOLAKSICA") = dstore2.Db.GetString(DR, 6)

                    RowObracunOBR6("VBDIOLAKSICA") = dstore2.Db.GetString(DR, 7)

                    RowObracunOBR6("RZRNOLAKSICA") = dstore2.Db.GetString(DR, 8)

                    RowObracunOBR6("PRIMATELJOLAKSICA1") = dstore2.Db.GetString(DR, 9)

                    RowObracunOBR6("PRIMATELJOLAKSICA2") = dstore2.Db.GetString(DR, 10)

                    RowObracunOBR6("PRIMATELJOLAKSICA3") = dstore2.Db.GetString(DR, 11)

                    RowObracunOBR6("SIFRAOPISAPLACANJAOLAKSICA") = dstore2.Db.GetString(DR, 12)

                    RowObracunOBR6("OPISPLACANJAOLAKSICA") = dstore2.Db.GetString(DR, 13)

                    RowObracunOBR6("IDTIPOLAKSICE") = dstore2.Db.GetInt32(DR, 14)

                    DR.Close()

                    dstore2.CloseConnection(dbConnection)

                    ' The group lookup supplies MAXIMALNIIZNOSGRUPE, the cap applied after the
                    ' loop. A relief with a null group gets cap 0 and matches no group below, so
                    ' it adds nothing to iznosOlaksica but still counts in OlaksiceIznos.
                    If Not RowObracunOBR6.IsIDGRUPEOLAKSICANull Then
                        Dim dbConnection1 As Vallevan.Data.ReadOnlyConnection
                        dbConnection1 = dstore2.GetReadOnlyConnection()
                        Dim CommandParent1 As Vallevan.Data.ReadOnlyCommand

                        CommandParent1 = dbConnection1.GetCommand("SELECT [NAZIVGRUPEOLAKSICA], [MAXIMALNIIZNOSGRUPE] FROM [GRUPEOLAKSICA] (NOLOCK) WHERE [IDGRUPEOLAKSICA] = @IDGRUPEOLAKSICA ", False)

                        If CommandParent1.IDbCommand.Parameters.Count = 0 Then
                            CommandParent1.IDbCommand.Parameters.Add(New SqlParameter("@IDGRUPEOLAKSICA", SqlDbType.Int))
                        End If
                        CommandParent1.SetParameter(0, RowObracunOBR6("IDGRUPEOLAKSICA"))
                        Dim DR1 As IDataReader = CommandParent1.FetchData()
                        If Not CommandParent1.HasMoreRows Then
                            DR1.Close()
                            dstore2.CloseConnection(dbConnection1)
                            Throw New Vallevan.ForeignKeyNotFoundException( _
                                String.Format(CultureInfo.InvariantCulture, _
                                    Vallevan.Utils.ResourceManager.Instance.GetString("inex"), _
                                    "GRUPEOLAKSICA"))
                        End If

                        RowObracunOBR6("NAZIVGRUPEOLAKSICA") = dstore2.Db.GetString(DR1, 0)

                        RowObracunOBR6("MAXIMALNIIZNOSGRUPE") = dstore2.Db.GetDecimal(DR1, 1)

                        DR1.Close()

                        dstore2.CloseConnection(dbConnection1)

                    Else
                        RowObracunOBR6("NAZIVGRUPEOLAKSICA") = ""
                        RowObracunOBR6("MAXIMALNIIZNOSGRUPE") = 0
                    End If


                    ' The type name is looked up only when IDTIPOLAKSICE is not null. Otherwise an
                    ' empty name is stored.
                    If Not RowObracunOBR6.IsIDTIPOLAKSICENull Then
                        Dim dbConnection1 As Vallevan.Data.ReadOnlyConnection
                        dbConnection1 = dstore2.GetReadOnlyConnection()
                        Dim CommandParent1 As Vallevan.Data.ReadOnlyCommand

                        CommandParent1 = dbConnection1.GetCommand("SELECT [NAZIVTIPOLAKSICE] FROM [TIPOLAKSICE] (NOLOCK) WHERE [IDTIPOLAKSICE] = @IDTIPOLAKSICE ", False)

                        If CommandParent1.IDbCommand.Parameters.Count = 0 Then
                            CommandParent1.IDbCommand.Parameters.Add(New SqlParameter("@IDTIPOLAKSICE", SqlDbType.Int))
                        End If
                        CommandParent1.SetParameter(0, RowObracunOBR6("IDTIPOLAKSICE"))
                        Dim DR1 As IDataReader = CommandParent1.FetchData()
                        If Not CommandParent1.HasMoreRows Then
                            DR1.Close()
                            dstore2.CloseConnection(dbConnection1)
                            Throw New Vallevan.ForeignKeyNotFoundException( _
                                String.Format(CultureInfo.InvariantCulture, _
                                    Vallevan.Utils.ResourceManager.Instance.GetString("inex"), _
                                    "TIPOLAKSICE"))
                        End If

                        RowObracunOBR6("NAZIVTIPOLAKSICE") = dstore2.Db.GetString(DR1, 0)

                        DR1.Close()

                        dstore2.CloseConnection(dbConnection1)

                    Else
                        RowObracunOBR6("NAZIVTIPOLAKSICE") = ""
                    End If

                    ' The row is added before capping, so obracunataolaksica keeps the full relief
                    ' amount. The cap only affects iznosOlaksica.
                    ObracunDataSet1.OBRACUN6.Rows.Add(RowObracunOBR6)

                End If

            Next

            ' Commits pending binding edits on OBRACUN6 once all reliefs are added.
            Me.BindingContext(ObracunDataSet1.OBRACUN6).EndCurrentEdit()

            Dim maxiznos, olaksicauostalo, obracunataolaksica, iskoriscenaolaksica, ostalo As Decimal
            Dim dvObracunatolaksica As DataView

            maxiznos = 0
            obracunataolaksica = 0
            iskoriscenaolaksica = 0
            olaksicauostalo = 0
            ostalo = 0

            Dim lkrizrow As DataRow
            dvObracunatolaksica = New DataView
            dvObracunatolaksica.Table = ObracunDataSet1.OBRACUN6

            iznosOlaksica = 0
            ' Walks every row of GRUPEOLAKSICA, not only this employee's groups. Compute runs on
            ' the table behind dvObracunatolaksica with its own filter on employee and group.
            For Each lkrizrow In dsGrupeOlaksica.GRUPEOLAKSICA.Rows

                ' MAXIMALNIIZNOSGRUPE is copied onto every relief of a group, so Max picks up that
                ' group's cap.
                maxiznos = DBFunkcije.N20(dvObracunatolaksica.Table.Compute("Max(MAXIMALNIIZNOSGRUPE)", "idradnik=  " & drv("idradnik") & " and IDGRUPEOLAKSICA= " & lkrizrow("idgrupeolaksica")))
                obracunataolaksica = DBFunkcije.N20(dvObracunatolaksica.Table.Compute("SUM(obracunataolaksica)", "idradnik=  " & drv("idradnik") & " and IDGRUPEOLAKSICA= " & lkrizrow("idgrupeolaksica")))

                ' Relief already used by this employee in the month for this group, deducted
                ' from the group cap.
                iskoriscenaolaksica = UkupnoOlaksicaUMjesecu(drv("idradnik"), sifraobracuna.Text, lkrizrow("idgrupeolaksica"))

                ' Per group: if the group cap minus what the month has already used is 0 or
                ' less, nothing counts. If this run's reliefs are below what the cap has left,
                ' they count. Otherwise what the cap has left counts. Example: sum 500, used 100,
                ' cap 300 gives 200; sum 200, used 0, cap 300 gives 200.
                ostalo = maxiznos - iskoriscenaolaksica
                If ostalo <= 0 Then
                    olaksicauostalo = 0
                Else
                    olaksicauostalo = ostalo

                    If olaksicauostalo > obracunataolaksica Then
                        olaksicauostalo = obracunataolaksica
                    Else
                        olaksicauostalo = ostalo
                    End If

                End If
                ' iznosOlaksica adds up the allowed amount of every group and is what comes off
                ' the tax base.
                iznosOlaksica = iznosOlaksica + olaksicauostalo

            Next

            ' preostalonetobezOO is still 0 at this point, so neto restarts from 0 and is rebuilt
            ' after the taxes.
            neto = preostalonetobezOO
            ' Tax base before the personal allowance. preostalobruto 8000 with 500 of allowed
            ' reliefs gives 7500.
            preostalonetobezOO = preostalobruto - iznosOlaksica
        Else
            ' Without reliefs, neto also restarts from 0 and all of preostalobruto goes on to the
            ' personal allowance.
            neto = preostalonetobezOO
            preostalonetobezOO = preostalobruto
        End If

        'osobni odbitak
        ukupnifaktorooo = 0
        pom1 = 0
        brutoOO = 0
        netobezOO = 0

        dvradnik3 = New DataView
        dvradnik3.Table = dsradnik.RADNIK3

        ' Sums faktorosobnogodbitka over this employee's RADNIK3 rows, so several rows add up to
        ' one factor.
        ukupnifaktorooo = DBFunkcije.N20(dvradnik3.Table.Compute("Sum(faktorosobnogodbitka)", "idradnik=  " & drv("idradnik")))

        ' The monthly allowance is the factor times the value of the osnovnioo control. Factor 1.5
        ' on 2000 gives 3000.
        pom1 = ukupnifaktorooo * osnovnioo.Value

        ' The amount UkupnoOOuMjesecu returns for this employee and run is subtracted, so earlier
        ' runs in the month use up part of the allowance.
        brutoOO = DBFunkcije.RoundUP(UkupnoOOuMjesecu(drv("idradnik"), sifraobracuna.Text))

        netobezOO = pom1 - brutoOO

        ' Example: 3000 allowed minus 1000 used gives 2000. A negative result becomes 0.
        If netobezOO < 0 Then netobezOO = 0

        ' The allowance is capped at the tax base. A base of 1500 uses only 1500 of the 2000, so
        ' after the subtraction below the base is never negative.
        If netobezOO >= preostalonetobezOO Then netobezOO = preostalonetobezOO
        ' The stored allowance goes through RoundUP, while the unrounded netobezOO drives the sums
        ' below.
        drv("iskoristenooo") = DBFunkcije.RoundUP(netobezOO)

        drv("faktoo") = ukupnifaktorooo

        Me.BindingContext(ObracunDataSet1.OBRACUN1).EndCurrentEdit()

        ' preostalonetobezOO is now the tax base.
        preostalonetobezOO = preostalonetobezOO - netobezOO

        'porezi
        DVPOREZ.Table = dsSkupPorIdop.SKUPPOREZAIDOPRINOSA1

        ' Taxes come from the employee's set in SKUPPOREZAIDOPRINOSA1 and are processed in view
        ' order. The order matters because each tax uses up part of the base.
        DVPOREZ.RowFilter = "IDSKUPPOREZAIDOPRINOSA = " & drv("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA")

        brutoporezi = 0

        ' iznosobustavenov holds the part of the tax base not yet taxed. It shrinks as each band
        ' is filled.
        iznosobustavenov = preostalonetobezOO

        For i = 0 To DVPOREZ.Count - 1

            ' UkupnoPorezaUMjesecu receives this tax's id and the two month variables. The band
            ' width below subtracts MjesecniPorezi as that call leaves it.
            UkupnoPorezaUMjesecu(drv("idradnik"), sifraobracuna.Text, DVPOREZ(i).Row("idporez"), MjesecniPorezi, MjesecniPoreziIznos)
            RowObracun4 = ObracunDataSet1.OBRACUN4.NewRow

            RowObracun4("idobracun") = sifraobracuna.Text
            RowObracun4("idporez") = DVPOREZ(i).Row("idporez")

            ' This is the band still open this month: POREZMJESECNO minus what earlier runs used.
            ' Width 3000 with 1000 used leaves 2000. A zero or negative value adds no row for this
            ' tax.
            iznosobustavenov_pos = DVPOREZ(i).Row("POREZMJESECNO") - MjesecniPorezi

            ' The loop stops once the whole base has been taxed, so later taxes in the view get no
            ' rows.
            If iznosobustavenov = Decimal.Zero Then
                Exit For

            ElseIf iznosobustavenov_pos = Decimal.Zero Then
                porezi = Decimal.Zero

                porezi = DBFunkcije.RoundUP((iznosobustavenov * DVPOREZ(i).Row("stopaporeza")) / 100)

                RowObracun4("osnovicaporez") = Math.Abs(iznosobustavenov_pos)

                RowObracun4("idradnik") = drv("idradnik")
                RowObracun4("obracunatiporez") = porezi
            End If
            ' Reset for each tax, so a tax with no open band adds 0 to brutoporezi.
            MjesecniPoreziOOIznos = Decimal.Zero

            If iznosobustavenov_pos > Decimal.Zero Then

                ' The remaining base is smaller than the band, so the whole remainder is taxed
                ' here and the base is used up. Remainder 1500, band 2000 and rate 20 give 300
                ' before RoundUP.
                If iznosobustavenov - iznosobustavenov_pos < Decimal.Zero Then

                    MjesecniPoreziOOIznos = DBFunkcije.RoundUP((Math.Abs(iznosobustavenov) * DVPOREZ(i).Row("stopaporeza")) / 100)

                    ' POSTOTAKOSLOBODJENJAODPOREZA percent of the tax is waived. 300 with 10 gives
                    ' 300 - 30 = 270, each part through RoundUP.
                    MjesecniPoreziOOIznos = MjesecniPoreziOOIznos - DBFunkcije.RoundUP((MjesecniPoreziOOIznos * drv("POSTOTAKOSLOBODJENJAODPOREZA")) / 100)

                    RowObracun4("obracunatiporez") = MjesecniPoreziOOIznos

                    RowObracun4("osnovicaporez") = Math.Abs(iznosobustavenov)

                    iznosobustavenov = Decimal.Zero

                    RowObracun4("idradnik") = drv("idradnik")

                Else

                    ' Otherwise the full band is taxed and the remainder drops by the band width.
                    ' Remainder 5000 and band 2000 at rate 15 give 300 and leave 3000 for the next
                    ' tax. The remainder is not negative in this branch, so Math.Abs does not
                    ' change it.
                    MjesecniPoreziOOIznos = DBFunkcije.RoundUP((iznosobustavenov_pos * DVPOREZ(i).Row("stopaporeza")) / 100)

                    MjesecniPoreziOOIznos = MjesecniPoreziOOIznos - DBFunkcije.RoundUP((MjesecniPoreziOOIznos * drv("POSTOTAKOSLOBODJENJAODPOREZA")) / 100)

                    RowObracun4("obracunatiporez") = MjesecniPoreziOOIznos

                    RowObracun4("osnovicaporez") = iznosobustavenov_pos

                    iznosobustavenov = Math.Abs(iznosobustavenov - iznosobustavenov_pos)

                    RowObracun4("idradnik") = drv("idradnik")

                End If

                Dim dstore2 As Object
                dstore2 = New Vallevan.Data.DataStore(New Vallevan.Data.SqlServerHandler(), ZalbeNex.Configuration.ConnectionString)
                Dim dbConnection2 As Vallevan.Data.ReadOnlyConnection
                dbConnection2 = dstore2.GetReadOnlyConnection()
                Dim CommandParent2 As Vallevan.Data.ReadOnlyCommand

                ' Copies the tax's name, rate, band and payment fields from POREZ. A missing id
                ' raises as in the other lookups.
                CommandParent2 = dbConnection2.GetCommand("SELECT [NAZIVPOREZ], [STOPAPOREZA], [POREZMJESECNO], [MOPOREZ], [POPOREZ], [MZPOREZ], [PZPOREZ], [PRIMATELJPOREZ1], [PRIMATELJPOREZ2], [SIFRAOPISAPLACANJAPOREZ], [OPISPLACANJAPOREZ] FROM [POREZ] (NOLOCK) WHERE [IDPOREZ] = @IDPOREZ ", False)

                If CommandParent2.IDbCommand.Parameters.Count = 0 Then
                    CommandParent2.IDbCommand.Parameters.Add(New SqlParameter("@IDPOREZ", SqlDbType.Int))
                End If
                CommandParent2.SetParameter(0, RowObracun4("IDPOREZ"))
                Dim DR2 As IDataReader = CommandParent2.FetchData()
                If Not CommandParent2.HasMoreRows Then
                    DR2.Close()
                    dstore2.CloseConnection(dbConnection2)
                    Throw New Vallevan.ForeignKeyNotFoundException( _
                        String.Format(CultureInfo.InvariantCulture, _
                            Vallevan.Utils.ResourceManager.Instance.GetString("inex"), _
                            "POREZ"))
                End If

                RowObracun4("NAZIVPOREZ") = dstore2.Db.GetString(DR2, 0)

                RowObracun4("STOPAPOREZA") = dstore2.Db.GetDecimal(DR2, 1)

                RowObracun4("POREZMJESECNO") = dstore2.Db.GetDecimal(DR2, 2)

                RowObracun4("MOPOREZ") = dstore2.Db.GetString(DR2, 3)

                RowObracun4("POPOREZ") = dstore2.Db.GetString(DR2, 4)

                RowObracun4("MZPOREZ") = dstore2.Db.GetString(DR2, 5)

                RowObracun4("PZPOREZ") = dstore2.Db.GetString(DR2, 6)

                RowObracun4("PRIMATELJPOREZ1") = dstore2.Db.GetString(DR2, 7)

                RowObracun4("PRIMATELJPOREZ2") = dstore2.Db.GetString(DR2, 8)

                RowObracun4("SIFRAOPISAPLACANJAPOREZ") = dstore2.Db.GetString(DR2, 9)

                RowObracun4("OPISPLACANJAPOREZ") = dstore2.Db.GetString(DR2, 10)

                DR2.Close()

                dstore2.CloseConnection(dbConnection2)

                ' This is the only place a tax row is added, inside the positive-band branch.
                ObracunDataSet1.OBRACUN4.Rows.Add(RowObracun4)

            End If

            ' brutoporezi is the tax after the waived percent, summed over all taxes.
            brutoporezi = brutoporezi + MjesecniPoreziOOIznos

        Next

        Me.BindingContext(ObracunDataSet1.OBRACUN4).EndCurrentEdit()

        ' With neto at 0 from the relief step, netobezOO and iznosOlaksica cancel against
        ' preostalonetobezOO in both relief branches. The sum reduces to preostalobruto minus
        ' brutoporezi, for example 8000 - 270 = 7730.
        neto = neto - brutoporezi + netobezOO + iznosOlaksica + preostalonetobezOO

        'prirez
        brutoprirez = DBFunkcije.RoundUP((brutoporezi * drv("OPCINASTANOVANJAPRIREZ")) / 100)

        drv("obracunatiprirez") = brutoprirez

        Me.BindingContext(ObracunDataSet1.OBRACUN1).EndCurrentEdit()

        ' neto after the surtax is the amount the crisis step and the deductions work from.
        neto = neto - brutoprirez
        ' neoporezivo leaves out the capped reliefs. IzracunajKrizni receives it together with the
        ' employee id and the row's idobracun.
        neoporezivo = neto - iznosOlaksica

        KrizniIznos = IzracunajKrizni(neoporezivo, drv("idradnik"), drv("idobracun"))

        ' netoNakonKriznog, taken before the net items are added, is the base for percent
        ' deductions below.
        netoNakonKriznog = neto - KrizniIznos

        ' The UkupniNeto items are added after the crisis amount. They raise what deductions can
        ' take but do not change the percent base.
        neto = neto - KrizniIznos + UkupniNeto(drv("idradnik"))
        netoUkupno = neto
        ' Keeps the net before deductions for the check at the end.
        netoPrijeObustava = neto

        'obustave
        If obracunavaobustave Then
            For i = 0 To dvObustave.Count - 1

                ' Each deduction's setup fields are copied from the employee's RADNIK2 row before
                ' the code decides whether any amount is taken.
                RowObracun5 = ObracunDataSet1.OBRACUN5.NewRow

                RowObracun5("IDOBUSTAVA") = dvObustave.Item(i)("ZADOBUSTAVAIDOBUSTAVA")
                RowObracun5("DATUMUGOVORA") = dvObustave.Item(i)("DATUMUGOVORA")
                RowObracun5("IDradnik") = drv("idradnik")
                RowObracun5("IDOBRACUN") = sifraobracuna.Text
                RowObracun5("IDVALUTA") = dvObustave.Item(i)("IDVALUTA")
                RowObracun5("postotakobustave") = dvObustave.Item(i)("zadpostotakobustave")
                RowObracun5("iznosobustave") = dvObustave.Item(i)("zadiznosobustave")
                RowObracun5("brojrataobustave") = dvObustave.Item(i)("zadbrojrataobustave")
                RowObracun5("iznosuvaluti") = dvObustave.Item(i)("zadiznosuvaluti")
                RowObracun5("vecotplacenobrojrata") = dvObustave.Item(i)("zadvecotplacenobrojrata")
                RowObracun5("vecotplacenoukupniiznos") = dvObustave.Item(i)("zadvecotplacenoukupniiznos")
                RowObracun5("ukupniznoskredita") = dvObustave.Item(i)("zadukupniznoskredita")
                RowObracun5("isplacenokasa") = dvObustave.Item(i)("zadisplacenokasa")
                RowObracun5("SALDOKASA") = dvObustave.Item(i)("zadsaldokasa")
                RowObracun5("MOOBUSTAVAUNIQUEOBR") = dvObustave.Item(i)("MOOBUSTAVAUNIQUE")
                RowObracun5("POOBUSTAVAUNIQUEOBR") = dvObustave.Item(i)("POOBUSTAVAUNIQUE")
                RowObracun5("MZOBUSTAVAUNIQUEOBR") = dvObustave.Item(i)("MZOBUSTAVAUNIQUE")
                RowObracun5("PZOBUSTAVAUNIQUEOBR") = dvObustave.Item(i)("PZOBUSTAVAUNIQUE")
                RowObracun5("SIFRAOPISAPLACANJAUNIQUEOBR") = dvObustave.Item(i)("SIFRAOPISAPLACANJAUNIQUE")
                RowObracun5("OPISPLACANJAUNIQUEOBR") = dvObustave.Item(i)("OPISPLACANJAUNIQUE")

                Dim dstore As Object
                dstore = New Vallevan.Data.DataStore(New Vallevan.Data.SqlServerHandler(), ZalbeNex.Configuration.ConnectionString)
                Dim dbConnection As Vallevan.Data.ReadOnlyConnection
                dbConnection = dstore.GetReadOnlyConnection()
                Dim CommandParent As Vallevan.Data.ReadOnlyCommand

                ' Only some OBUSTAVA columns are copied. VRSTAOBUSTAVE from the database is stored
                ' on the row, but the branch below tests the view's VRSTAOBUSTAVE.
                CommandParent = dbConnection.GetCommand("SELECT [NAZIVOBUSTAVA], [MOOBUSTAVA], [POOBUSTAVA], [MZOBUSTAVA], [PZOBUSTAVA], [VBDIOBUSTAVA], [ZRNOBUSTAVA], [PRIMATELJOBUSTAVA1], [PRIMATELJOBUSTAVA2], [PRIMATELJOBUSTAVA3], [SIFRAOPISAPLACANJAOBUSTAVA], [OPISPLACANJAOBUSTAVA], [VRSTAOBUSTAVE] FROM [OBUSTAVA] (NOLOCK) WHERE [IDOBUSTAVA] = @IDOBUSTAVA ", False)

                If CommandParent.IDbCommand.Parameters.Count = 0 Then
                    CommandParent.IDbCommand.Parameters.Add(New SqlParameter("@IDOBUSTAVA", SqlDbType.Int))
                End If
                CommandParent.SetParameter(0, RowObracun5("IDOBUSTAVA"))
                Dim DR As IDataReader = CommandParent.FetchData()
                If Not CommandParent.HasMoreRows Then
                    DR.Close()
                    dstore.CloseConnection(dbConnection)
                    Throw New Vallevan.ForeignKeyNotFoundException( _
                        String.Format(CultureInfo.InvariantCulture, _
                            Vallevan.Utils.ResourceManager.Instance.GetString("inex"), _
                            "OBUSTAVA"))
                End If

                RowObracun5("NAZIVOBUSTAVA") = dstore.Db.GetString(DR, 0)

                RowObracun5("VBDIOBUSTAVA") = dstore.Db.GetString(DR, 5)

                RowObracun5("ZRNOBUSTAVA") = dstore.Db.GetString(DR, 6)

                RowObracun5("PRIMATELJOBUSTAVA1") = dstore.Db.GetString(DR, 7)

                RowObracun5("PRIMATELJOBUSTAVA2") = dstore.Db.GetString(DR, 8)

                RowObracun5("PRIMATELJOBUSTAVA3") = dstore.Db.GetString(DR, 9)

                RowObracun5("VRSTAOBUSTAVE") = dstore.Db.GetInt16(DR, 12)

                DR.Close()

                dstore.CloseConnection(dbConnection)

                ' The currency name and rate are looked up only when IDVALUTA is not null.
                ' Otherwise an empty name and rate 0 are stored.
                If Not RowObracun5.IsIDVALUTANull Then
                    Dim dbConnection1 As Vallevan.Data.ReadOnlyConnection
                    dbConnection1 = dstore.GetReadOnlyConnection()
                    Dim CommandParent1 As Vallevan.Data.ReadOnlyCommand

                    CommandParent1 = dbConnection1.GetCommand("SELECT [NAZIVVALUTA], [TECAJ] FROM [VALUTE] (NOLOCK) WHERE [IDVALUTA] = @IDVALUTA ", False)

                    If CommandParent1.IDbCommand.Parameters.Count = 0 Then
                        CommandParent1.IDbCommand.Parameters.Add(New SqlParameter("@IDVALUTA", SqlDbType.Int))
                    End If
                    CommandParent1.SetParameter(0, RowObracun5("IDVALUTA"))
                    Dim DR1 As IDataReader = CommandParent1.FetchData()
                    ' A missing currency raises only when IDVALUTA is not 0. Id 0 with no currency
                    ' row gets an empty name and TECAJ 0.
                    If Not CommandParent1.HasMoreRows AndAlso 0 <> RowObracun5.IDVALUTA Then
                        DR1.Close()
                        dstore.CloseConnection(dbConnection1)
                        Throw New Vallevan.ForeignKeyNotFoundException( _
                            String.Format(CultureInfo.InvariantCulture, _
                                Vallevan.Utils.ResourceManager.Instance.GetString("inex"), _
                                "VALUTE"))
                    End If

                    If CommandParent1.HasMoreRows Then
                        RowObracun5("NAZIVVALUTA") = dstore.Db.GetString(DR1, 0)

                        RowObracun5("TECAJ") = dstore.Db.GetDecimal(DR1, 1)
                    Else
                        RowObracun5("NAZIVVALUTA") = ""
                        RowObracun5("TECAJ") = 0
                    End If

                    DR1.Close()

                    dstore.CloseConnection(dbConnection1)
                Else
                    RowObracun5("NAZIVVALUTA") = ""
                    RowObracun5("TECAJ") = 0
                End If

                ' Kinds 1 and 2 are skipped entirely when ObracunataObustavaUMjesecu returns True
                ' for this deduction and contract date. Every other kind is handled as a percent
                ' deduction, without that check.
                If dvObustave.Item(i)("VRSTAOBUSTAVE") = 1 Or dvObustave.Item(i)("VRSTAOBUSTAVE") = 2 Then
                    If Not ObracunataObustavaUMjesecu(sifraobracuna.Text, drv("idradnik"), dvObustave.Item(i)("ZADOBUSTAVAIDOBUSTAVA"), dvObustave.Item(i)("DATUMUGOVORA")) Then

                        'fiksne obustave
                        If dvObustave.Item(i)("VRSTAOBUSTAVE") = 1 And optFiksne.Checked Then
                            iznosobustave = dvObustave.Item(i)("ZADIZNOSOBUSTAVE")
                            If iznosobustave <= neto - OlaksiceIznos Then
                                RowObracun5("obracunataobustava") = iznosobustave
                                ' neto falls with each deduction taken, so earlier deductions in
                                ' view order can leave later ones too little room.
                                neto = neto - iznosobustave
                                ObracunDataSet1.OBRACUN5.Rows.Add(RowObracun5)
                                ' Clearing here removes an error set by an earlier refused
                                ' deduction. The PREZIME error therefore reflects only the last
                                ' fixed or credit deduction decided.
                                drv.Row.SetColumnError("PREZIME", Nothing)
                                ukupnoObustava = ukupnoObustava + iznosobustave
                            Else
                                drv.Row.SetColumnError("PREZIME", "Obustava nije obračunata!")
                            End If
                        End If

                        'kreditne obustave
                        If dvObustave.Item(i)("VRSTAOBUSTAVE") = 2 And optKreditne.Checked Then
                            ' The rate comes from the view's TECAJ, or 1 when that is null, not
                            ' from the currency looked up above. The instalment is ZADIZNOSUVALUTI
                            ' times that rate.
                            ValutaTecaj = IIf(IsDBNull(dvObustave.Item(i)("TECAJ")), 1, dvObustave.Item(i)("TECAJ"))
                            iznosobustave = dvObustave.Item(i)("ZADIZNOSUVALUTI") * ValutaTecaj
                            iznosobustave = DBFunkcije.RoundUP(iznosobustave)
                            If iznosobustave <= neto - OlaksiceIznos Then
                                If drv("IDRADNIK") = 1 And dvObustave.Item(i)("ZADOBUSTAVAIDOBUSTAVA") = 2 Then
                                    Console.WriteLine()
                                End If
                                ' otplacenoDoSada is the value VGOD.ObsDoZadObr returns for this
                                ' run, employee, deduction, kind 2 and contract date, converted to
                                ' Double.
                                otplacenoDoSada = Convert.ToDouble(VGOD.ObsDoZadObr(sifraobracuna.Text, drv("IDRADNIK"), dvObustave.Item(i)("ZADOBUSTAVAIDOBUSTAVA"), 2, ZalbeNex.Configuration.ConnectionString, dvObustave.Item(i)("DATUMUGOVORA")))
                                ' Outstanding is ukupniznoskredita times the rate, minus
                                ' otplacenoDoSada, minus VECOTPLACENOUKUPNIIZNOS. A positive
                                ' outstanding caps the instalment: credit 10000, 9500 paid and 0
                                ' earlier give 500, so an 800 instalment becomes 500. Zero or less
                                ' sets the PREZIME error instead.
                                If RowObracun5("ukupniznoskredita") * ValutaTecaj - otplacenoDoSada - RowObracun5("VECOTPLACENOUKUPNIIZNOS") > 0 Then
                                    If RowObracun5("ukupniznoskredita") * ValutaTecaj - otplacenoDoSada - RowObracun5("VECOTPLACENOUKUPNIIZNOS") <= iznosobustave Then
                                        iznosobustave = RowObracun5("ukupniznoskredita") * ValutaTecaj - otplacenoDoSada - RowObracun5("VECOTPLACENOUKUPNIIZNOS")
                                    End If
                                    RowObracun5("obracunataobustava") = iznosobustave
                                    neto = neto - iznosobustave
                                    ObracunDataSet1.OBRACUN5.Rows.Add(RowObracun5)
                                    drv.Row.SetColumnError("PREZIME", Nothing)
                                    ukupnoObustava = ukupnoObustava + iznosobustave
                                Else
                                    drv.Row.SetColumnError("PREZIME", "Obustava nije obračunata!")
                                End If
                            End If
                        End If
                    End If
                Else
                    'postotne obustave
                    iznosobustave = dvObustave.Item(i)("ZADpostotakobustavE") * netoNakonKriznog / 100
                    ' Percent deductions take ZADpostotakobustavE percent of netoNakonKriznog, not
                    ' of the running neto. 10 percent of 6000 gives 600, however much the fixed
                    ' deductions already took.
                    iznosobustave = DBFunkcije.RoundUP(iznosobustave)
                    ' The deduction is taken only with optPostotne checked and an amount above 0
                    ' and strictly below neto minus OlaksiceIznos. The other kinds allow an equal
                    ' amount. A refused percent deduction sets no error.
                    If optPostotne.Checked And iznosobustave < neto - OlaksiceIznos And iznosobustave > 0 Then
                        RowObracun5("obracunataobustava") = iznosobustave
                        neto = neto - iznosobustave
                        ObracunDataSet1.OBRACUN5.Rows.Add(RowObracun5)
                        ukupnoObustava = ukupnoObustava + iznosobustave
                    End If
                End If
            Next

            ' Flags the employee on IDRADNIK when the deductions taken reach or pass the net
            ' before deductions. Otherwise the flag is cleared.
            If ukupnoObustava >= netoPrijeObustava And ukupnoObustava > 0 Then
                drv.Row.SetColumnError("IDRADNIK", "Obustave skinute od neto naknada!")
            Else
                drv.Row.SetColumnError("IDRADNIK", Nothing)
            End If
        End If

        ' Commits pending binding edits on OBRACUN5, also when the deduction step is switched off.
        Me.BindingContext(ObracunDataSet1.OBRACUN5).EndCurrentEdit()

    End Sub
#End Region

End Class
