' Builds and previews two Crystal Reports printouts from the calculation data already loaded on
' the form: a severance list for exactly one marked worker, and an older group payslip printout
' for one or more marked workers. Both load the month's previous payments through a stored
' procedure into Prethodneisplate1 for the subreport. Both then bind the ObracunDataSet1 tables to
' the report and filter records to the current calculation code and the workers marked in
' UltraGrid2. Both fill company header parameters from the first row of dskorisnik.KORISNIK, so
' that table must hold at least one row. The severance list can also add crisis tax items and an
' OBRACUN2 flag column to the shared ObracunDataSet1, and those changes persist between calls.
Imports Microsoft.ApplicationBlocks.Data
Imports System.Data.SqlClient

Partial Public Class frmObracun
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    Private Sub IspisiListuOtpremnine()
        ' Any count other than one, including zero, stops here before any data is loaded.
        If Me.BrojOznacenihRadnika <> 1 Then
            MessageBox.Show("Za ovu akciju potrebno je odabrati samo jednog radnika!", "Zadaci na označenim radnicima", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        'pripremun podatke
        Dim daorgdio As New ZalbeNex.ORGDIODataAdapter
        Dim dsorgdio As New ZalbeNex.ORGDIODataSet
        daorgdio.Fill(dsorgdio)


        'PRETHODNE ISPLATE 
        Dim commandprethodneIsplate As New SqlClient.SqlConnection

        ' The connection is only configured here; opening and closing it is left to
        ' SqlHelper.FillDataset.
        commandprethodneIsplate.ConnectionString = ZalbeNex.Configuration.ConnectionString


        Dim commandprethodneIsplateParams(0) As SqlParameter
        commandprethodneIsplateParams(0) = New SqlParameter("@IDOBRACUN", SqlDbType.VarChar, 11)
        ' The calculation code is sent as VarChar(11) and identifies the calculation whose
        ' previous payments in the month are read.
        commandprethodneIsplateParams(0).Value = sifraobracuna.Value

        'KRIZNI POREZ  AKO JE CHECKED ODABRAN 


        Dim dstmpPrethodneIsplate As New System.Data.DataSet
        Try
            'prethodne isplate u mjesecu
            SqlHelper.FillDataset(commandprethodneIsplate, CommandType.StoredProcedure, _
                                  "S_OD_OBRACUN_PRETHODNE_ISPLATE_U_MJESECU", Prethodneisplate1, _
                                  New String() {"PRETHODNEISPLATE"}, commandprethodneIsplateParams)

        Catch ex As Exception
            ' A failure loading previous payments resets the cursor, is reported, and stops the
            ' report from being built.
            Me.Cursor = Cursors.Default
            ' The report is not built without previous payments, so the subreport never shows
            ' stale or empty data from this path.
            MsgBox(ex.Message, MsgBoxStyle.OkOnly)
            Exit Sub
        End Try

        If chkKrizniPorez.Checked Then
            ' The shared adapter's query text is saved so the WHERE clause and parameter added
            ' next can be undone after the fill. Without that, a second run would append a second
            ' WHERE and a duplicate @ObracunID.
            Dim commandString As String = daKrizniPorezStavke.SelectCommand.CommandText
            daKrizniPorezStavke.SelectCommand.CommandText &= " WHERE ObracunID = @ObracunID"
            ' Concatenating with "" turns a null calculation code into an empty string rather than
            ' a DBNull parameter value.
            daKrizniPorezStavke.SelectCommand.Parameters.AddWithValue("@ObracunID", "" & sifraobracuna.Value)
            Dim dsTemp = New KrizniPorezDS
            daKrizniPorezStavke.SelectCommand.Connection = commandprethodneIsplate
            daKrizniPorezStavke.Fill(dsTemp.KrizniPorezStavke)
            daKrizniPorezStavke.SelectCommand.CommandText = commandString
            daKrizniPorezStavke.SelectCommand.Parameters.RemoveAt("@ObracunID")
            ' A crisis-tax table from an earlier call is removed first, so the dataset is back to
            ' nine tables and the table for this run is added in its place.
            If ObracunDataSet1.Tables.Contains("KrizniPorezStavke") Then
                ObracunDataSet1.Tables.Remove("KrizniPorezStavke")
            End If
            ' The table is added only when the dataset holds exactly nine tables. It is added as a
            ' copy because a DataTable can belong to only one DataSet, and dsTemp already owns the
            ' original.
            If ObracunDataSet1.Tables.Count = 9 Then
                ObracunDataSet1.Tables.Add(dsTemp.KrizniPorezStavke.Copy())
            End If

        End If

        Dim report As CrystalDecisions.CrystalReports.Engine.ReportDocument = New rptOtpremnina
        Dim ReportForm As New frmPregledIzvjestaja

        'dodjela ostalih datakeza
        report.Database.Tables("OBRACUN").SetDataSource(ObracunDataSet1.OBRACUN)
        report.Database.Tables("OBRACUN1").SetDataSource(ObracunDataSet1.OBRACUN1)
        ' The Boolean column is created on the first run only and stays on the shared table for
        ' later calls.
        If Not ObracunDataSet1.OBRACUN2.Columns.Contains("ULAZIUZBROJSATI") Then
            ObracunDataSet1.OBRACUN2.Columns.Add("ULAZIUZBROJSATI", Type.GetType("System.Boolean"))
        End If
        ' Each OBRACUN2 row gets its element's ZBRAJASATEUFONDSATI value in ULAZIUZBROJSATI. This
        ' costs one query and one new connection per row, opened and closed inside the loop.
        For Each roww As DataRow In ObracunDataSet1.OBRACUN2.Rows
            Dim cmd As New SqlCommand("SELECT ZBRAJASATEUFONDSATI FROM " & _
                                        "ELEMENT WHERE IDELEMENT = @IDELEMENT")
            cmd.Parameters.AddWithValue("@IDELEMENT", roww("IDELEMENT"))
            cmd.Connection = New SqlClient.SqlConnection(g_sCnnString)
            If cmd.Connection.State = ConnectionState.Closed Then
                cmd.Connection.Open()
            End If
            roww("ULAZIUZBROJSATI") = cmd.ExecuteScalar
            cmd.Connection.Close()
        Next
        report.Database.Tables("OBRACUN2").SetDataSource(ObracunDataSet1.OBRACUN2)
        report.Database.Tables("OBRACUN3").SetDataSource(ObracunDataSet1.OBRACUN3)
        report.Database.Tables("OBRACUN4").SetDataSource(ObracunDataSet1.OBRACUN4)
        report.Database.Tables("OBRACUN5").SetDataSource(ObracunDataSet1.OBRACUN5)
        report.Database.Tables("OBRACUN6").SetDataSource(ObracunDataSet1.OBRACUN6)
        report.Database.Tables("OBRACUN7").SetDataSource(ObracunDataSet1.OBRACUN7)
        If chkKrizniPorez.Checked Then
            Dim dt8 As DataTable = Nothing
            ' The crisis tax table is looked up by name in the dataset's table collection,
            ' matching the table added above.
            For Each dtt As DataTable In ObracunDataSet1.Tables
                If dtt.TableName = "KrizniPorezStavke" Then
                    dt8 = dtt
                End If
            Next
            report.Database.Tables("KrizniPorezStavke").SetDataSource(dt8)
        End If

        ' The embedded previous-payments subreport gets its own data source, separate from the
        ' main report tables.
        Dim reportPreth As CrystalDecisions.CrystalReports.Engine.ReportDocument = report.OpenSubreport("rptOstaleIsplate.rpt")
        reportPreth.Database.Tables("PRETHODNEISPLATE").SetDataSource(Prethodneisplate1.PRETHODNEISPLATE)

        'filtriranje podataka

        report.RecordSelectionFormula = "{OBRACUN.IDOBRACUN} = '" & sifraobracuna.Text & "'"

        'ovo treba raditi po formuli "OZNACEN"
        Dim selFormula As String = ""
        Dim s As Integer = 0

        ' Only rows whose "oznacen" cell is True add a condition, and the conditions are joined
        ' with OR. For example, marked workers 5 and 12 with code X give {OBRACUN.IDOBRACUN} = 'X'
        ' AND ({OBRACUN1.IDRADNIK} = 5 OR {OBRACUN1.IDRADNIK} = 12).
        For s = 0 To Me.UltraGrid2.Rows.Count - 1
            If CType(UltraGrid2.Rows(s).Cells("oznacen").Value, Boolean) = True Then
                If selFormula <> "" Then
                    selFormula &= " OR "
                End If
                selFormula &= "{OBRACUN1.IDRADNIK} = " & UltraGrid2.Rows(s).Cells("IDRADNIK").Value.ToString
            End If
        Next
        ' With no marked rows, only the calculation code filter remains.
        If selFormula <> "" Then
            report.RecordSelectionFormula &= " AND (" & selFormula & ")"
        End If
        'period od-do
        Dim dat_od, dat_do As Date
        ' The period starts on day 1 of the calculation month and ends one month later minus one
        ' day, so month 4 ends on day 30. Empty year or month text gives 0 through Val, and Date
        ' rejects that value.
        dat_od = New Date(CInt(Val(Me.godinaobracuna.Text)), CInt(Val(Me.mjesecobracuna.Text)), 1)
        dat_do = dat_od.AddMonths(1).AddDays(-1)

        report.SetParameterValue("NAZIV_FIRME", dskorisnik.KORISNIK.Rows(0).Item("KORISNIK1NAZIV"))
        report.SetParameterValue("ADRESA_FIRME", dskorisnik.KORISNIK.Rows(0).Item("KORISNIK1ADRESA"))
        report.SetParameterValue("ADRESA_FIRME2", dskorisnik.KORISNIK.Rows(0).Item("KORISNIK1MJESTO"))
        report.SetParameterValue("MATICNI_BROJ", dskorisnik.KORISNIK.Rows(0).Item("MBKORISNIK"))
        report.SetParameterValue("TELEFON", dskorisnik.KORISNIK.Rows(0).Item("KONTAKTTELEFON"))
        report.SetParameterValue("FAX", dskorisnik.KORISNIK.Rows(0).Item("KONTAKTFAX"))
        report.SetParameterValue("OIB_FIRME", dskorisnik.KORISNIK.Rows(0).Item("OIBKORISNIK"))
        ' The account parameter joins the bank code and account number with a hyphen.
        report.SetParameterValue("ZR_FIRME", dskorisnik.KORISNIK.Rows(0).Item("KORISNIK1VBDI") & "-" & dskorisnik.KORISNIK.Rows(0).Item("KORISNIK1ZIRO"))
        ' The payment date shown is the moment of printing, not a value from the calculation.
        report.SetParameterValue("DATUM_ISPLATE", Date.Now)
        ReportForm.koji_izvjestaj(report)

        ' ShowDialog blocks until the preview closes, so the form and report are disposed only
        ' after the user is done.
        ReportForm.ShowDialog()
        ReportForm.Dispose()
        report.Close()
        report.Dispose()
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Prints payslips for every marked worker with the rptPlatnaLista report, using the same data
    ''' loading and record filtering as the severance list but without crisis tax or the OBRACUN2
    ''' flag column.
    ''' </summary>
    Private Sub OLD_GrupnoIspisiPlatneListe()
        If Me.BrojOznacenihRadnika = 0 Then
            MessageBox.Show("Nema označenih radnika za izvršavanje ove akcije!", "Zadaci na označenim radnicima", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' The wait cursor stays on until the preview is closed, or until the load failure below is
        ' reported.
        Me.Cursor = Cursors.WaitCursor
        Dim report As rptPlatnaLista = New rptPlatnaLista
        Dim ReportForm As New frmPregledIzvjestaja
        'pripremun podatke
        'PRETHODNE ISPLATE 
        Dim commandprethodneIsplate As New SqlClient.SqlConnection
        commandprethodneIsplate.ConnectionString = ZalbeNex.Configuration.ConnectionString

        Dim commandprethodneIsplateParams(0) As SqlParameter
        commandprethodneIsplateParams(0) = New SqlParameter("@IDOBRACUN", SqlDbType.VarChar, 11)
        commandprethodneIsplateParams(0).Value = sifraobracuna.Value

        Dim dstmpPrethodneIsplate As New System.Data.DataSet
        Try
            'prethodne isplate u mjesecu
            SqlHelper.FillDataset(commandprethodneIsplate, CommandType.StoredProcedure, _
                                  "S_OD_OBRACUN_PRETHODNE_ISPLATE_U_MJESECU", Prethodneisplate1, _
                                  New String() {"PRETHODNEISPLATE"}, commandprethodneIsplateParams)

        Catch ex As Exception
            ' Unlike the severance list, a failure here is only reported, and the report is still
            ' built with whatever Prethodneisplate1 already holds.
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.OkOnly)
        End Try

        report.Database.Tables("OBRACUN").SetDataSource(ObracunDataSet1.OBRACUN)
        report.Database.Tables("OBRACUN1").SetDataSource(ObracunDataSet1.OBRACUN1)
        report.Database.Tables("OBRACUN2").SetDataSource(ObracunDataSet1.OBRACUN2)
        report.Database.Tables("OBRACUN3").SetDataSource(ObracunDataSet1.OBRACUN3)
        report.Database.Tables("OBRACUN4").SetDataSource(ObracunDataSet1.OBRACUN4)
        report.Database.Tables("OBRACUN5").SetDataSource(ObracunDataSet1.OBRACUN5)
        report.Database.Tables("OBRACUN6").SetDataSource(ObracunDataSet1.OBRACUN6)
        report.Database.Tables("OBRACUN7").SetDataSource(ObracunDataSet1.OBRACUN7)

        Dim reportPreth As CrystalDecisions.CrystalReports.Engine.ReportDocument = report.OpenSubreport("rptOstaleIsplate.rpt")
        reportPreth.Database.Tables("PRETHODNEISPLATE").SetDataSource(Prethodneisplate1.PRETHODNEISPLATE)

        'filtriranje podataka

        report.RecordSelectionFormula = "{OBRACUN.IDOBRACUN} = '" & sifraobracuna.Text & "'"

        'ovo treba raditi po formuli "OZNACEN"
        Dim selFormula As String = ""
        Dim s As Integer = 0

        ' The filter is built the same way as in the severance list: marked worker IDs are joined
        ' with OR inside the calculation code condition.
        For s = 0 To Me.UltraGrid2.Rows.Count - 1
            If CType(UltraGrid2.Rows(s).Cells("oznacen").Value, Boolean) = True Then
                If selFormula <> "" Then
                    selFormula &= " OR "
                End If
                selFormula &= "{OBRACUN1.IDRADNIK} = " & UltraGrid2.Rows(s).Cells("IDRADNIK").Value.ToString
            End If
        Next
        If selFormula <> "" Then
            report.RecordSelectionFormula &= " AND (" & selFormula & ")"
        End If

        report.SetParameterValue("NAZIV_FIRME", dskorisnik.KORISNIK.Rows(0).Item("KORISNIK1NAZIV"))
        ' This report has an organisational unit parameter, which is always passed as an empty
        ' string.
        report.SetParameterValue("NAZIV_ORG_JED", "")
        report.SetParameterValue("ADRESA_FIRME", dskorisnik.KORISNIK.Rows(0).Item("KORISNIK1ADRESA"))
        report.SetParameterValue("ADRESA_FIRME2", dskorisnik.KORISNIK.Rows(0).Item("KORISNIK1MJESTO"))
        report.SetParameterValue("MATICNI_BROJ", dskorisnik.KORISNIK.Rows(0).Item("MBKORISNIK"))
        report.SetParameterValue("TELEFON", dskorisnik.KORISNIK.Rows(0).Item("KONTAKTTELEFON"))
        report.SetParameterValue("FAX", dskorisnik.KORISNIK.Rows(0).Item("KONTAKTFAX"))

        ReportForm.koji_izvjestaj(report)

        ' The cursor is restored only after the modal preview is closed.
        ReportForm.ShowDialog()
        Me.Cursor = Cursors.Default
    End Sub
End Class
