' Handles the monthly payroll run on the calculation form: totals, checks against other runs,
' cleanup, deletion and printing. Obracun reloads the tax and contribution rates, recalculates
' through novi_obracun when edits are allowed and the dataset changed or a recalculation is
' forced, then always runs Rekapitulacija. The query helpers each open their own connection from
' ZalbeNex.Configuration.ConnectionString and compare the current run, read from sifraobracuna,
' with other runs in the same month. The two print routines share one path: check for marked
' employees, load org units and earlier payments, optionally load crisis-tax items, build a
' selection formula from the marked grid rows and show the print dialog.
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinTabControl
Imports Microsoft.ApplicationBlocks.Data
Imports ZalbeNex
Imports VGHelper

Partial Public Class frmObracun
    Inherits System.Windows.Forms.Form

#Region "/*MJESECNI OBRACUN*/"

    ''' <summary>
    ''' Sums ISKORISTENOOO in OBRACUN1 for one employee over every other run with the same payment
    ''' month and year as run sifraobr. The self-join on OBRACUN pins the month and year to that
    ''' run, and the &lt;&gt; condition leaves the run itself out. Column index 2 is the sum. With
    ''' no matching row the result is 0, and a Nothing run id is sent as an empty string.
    ''' </summary>
    Private Function UkupnoOOuMjesecu(ByVal sifraradnika As Integer, ByVal sifraobr As String) As Decimal
        'racuna ukupno obracunato po osnovu oslobađanja od plaćanja doprinosa u određenom obračunskom mjesecu i godini
        Dim cmd As New SqlCommand
        Dim conn As New SqlConnection
        Dim reader As SqlDataReader
        Dim dec As Decimal
        conn.ConnectionString = ZalbeNex.Configuration.ConnectionString
        cmd.CommandText = "SELECT OBRACUN.MJESECISPLATE, OBRACUN.GODINAISPLATE, SUM(OBRACUN1.ISKORISTENOOO) AS UKUPNOOBRACUNATOOO " & _
            "FROM OBRACUN INNER JOIN " & _
                    "OBRACUN OBRACUN_1 ON OBRACUN.MJESECISPLATE = OBRACUN_1.MJESECISPLATE AND OBRACUN.GODINAISPLATE = OBRACUN_1.GODINAISPLATE INNER JOIN " & _
                    "OBRACUN1 ON OBRACUN.IDOBRACUN = OBRACUN1.IDOBRACUN " & _
           "WHERE (OBRACUN_1.IDOBRACUN = @IDOBRACUN) AND (OBRACUN.IDOBRACUN <> @IDOBRACUN) " & _
           "GROUP BY OBRACUN.MJESECISPLATE, OBRACUN.GODINAISPLATE, OBRACUN1.IDRADNIK " & _
                "HAVING (OBRACUN1.IDRADNIK = @IDRADNIK)"
        cmd.Parameters.AddWithValue("@IDOBRACUN", If(sifraobr, ""))
        cmd.Parameters.AddWithValue("@IDRADNIK", sifraradnika)
        cmd.CommandType = CommandType.Text
        cmd.Connection = conn
        conn.Open()
        Try
            reader = cmd.ExecuteReader
            If reader.Read Then
                ' Index 2 skips the month and year columns that come first in the SELECT list.
                dec = reader.GetValue(2)
            Else
                dec = 0
            End If
            reader.Close()
        Finally
            conn.Close()
        End Try
        Return dec
    End Function

    ''' <summary>
    ''' The parameter has no declared type, so it is concatenated into the filter as whatever text
    ''' it converts to.
    ''' </summary>
    Public Function UkupniBruto(ByVal sifraradnika) As Decimal
        'vraca ukupan iznos bruto za radnika
        Dim wherefilter As String
        Dim value As Object


        'moguce su izmjene u novcanom iznosu ili poresku stopu pa to ide na taj nacin u datasetu
        wherefilter = "IDVRSTAELEMENTA = 2 and idradnik=  " & sifraradnika
        ' Compute runs on the underlying table, so any RowFilter on dvBruto is ignored. It returns
        ' DBNull when no row matches, and that value goes to DBFunkcije.N20 before it is returned.
        value = dvBruto.Table.Compute("SUM(obriznos)", wherefilter)
        Return DBFunkcije.N20(value)

    End Function

    ''' <summary>
    ''' Mirrors UkupniBruto with element type 1. For employee 15 the filter is "IDVRSTAELEMENTA = 1
    ''' and idradnik= 15".
    ''' </summary>
    Public Function UkupniNeto(ByVal sifraradnika) As Decimal
        'vraca ukupan iznos neto za radnika
        Dim wherefilter As String
        Dim value As Object

        'moguce su izmjene u novcanom iznosu ili poresku stopu pa to ide na taj nacin u datasetu
        wherefilter = "IDVRSTAELEMENTA = 1 and idradnik= " & sifraradnika
        value = dvNeto.Table.Compute("SUM(obriznos)", wherefilter)
        Return DBFunkcije.N20(value)

    End Function

    ''' <summary>
    ''' The rates are reloaded first so that a recalculation uses those for the current payment and
    ''' calculation dates. Rekapitulacija runs even when nothing was recalculated.
    ''' </summary>
    Private Sub Obracun(Optional ByVal bForsirajObracun As Boolean = False)
        'poziva se pri izmjeni u datasetu, takodjer poziva rekapitulaciju
        Dim rv As DataRowView
        NapuniPorezneStope()
        If moguceispravke AndAlso (ObracunDataSet1.HasChanges Or bForsirajObracun) Then
            rv = m_cm.Current
            novi_obracun(ObracunDataSet1, rv)
        End If
        ' The current row is read again because the first read happens only inside the
        ' recalculation branch.
        rv = m_cm.Current
        Rekapitulacija(rv)

        'krizni porez primijenjen je tek od 01.08.2009., sve prije toga, ne primjenjuje se
        Dim godObr As Integer = Me.sifraobracuna.Text.Substring(0, 4)
        Dim mjObr As Integer = Me.sifraobracuna.Text.Substring(5, 2)
        ' And binds tighter than Or, so this reads: before 2009, or 2009 up to July, or a locked
        ' run.
        If godObr < 2009 Or (godObr = 2009 And mjObr <= 7 Or otvoreniObracunZakljucan) Then
            Me.uebRadniciUObracunu.Groups("krizniporez").Enabled = False 'onemoguci na prikaz kriznog poreza
        Else
            Me.uebRadniciUObracunu.Groups("krizniporez").Enabled = True 'ukljuci krizni porez
        End If
    End Sub

    ''' <summary>
    ''' Constraints are switched off before the clear and fill. Without that, the loaded rows would
    ''' be checked against the dataset's constraints as they arrive.
    ''' </summary>
    Private Sub NapuniPorezneStope()
        Dim da As New SKUPPOREZAIDOPRINOSADataAdapter
        dsSkupPorIdop.EnforceConstraints = False
        ' A date that cannot be built, for example when Val of an empty box gives year 0, is
        ' silently skipped. The adapter then keeps whatever DatumIsplate it already had.
        Try
            da.DatumIsplate = New Date(Val(godinaisplate.Text), Val(mjesecisplate.Text), 1)
        Catch ex As Exception

        End Try
        Try
            da.DatumObracuna = New Date(Val(godinaobracuna.Text), Val(mjesecobracuna.Text), 1)
        Catch ex As Exception

        End Try
        ' Clearing first keeps rates from an earlier date out of the new set.
        dsSkupPorIdop.Clear()
        da.Fill(dsSkupPorIdop)

    End Sub

    ''' <summary>
    ''' Two layers are cleaned. Rows for the employee are removed from the in-memory OBRACUN5, 6, 3
    ''' and 4, and the stored procedure S_OD_POCISTIRADNIKA clears the database side. The run id
    ''' sent to the procedure comes from the sifraobracuna control.
    ''' </summary>
    Private Sub PocistiObracunatoNaRadniku(ByVal sifraobr As String, ByVal sifraradnika As Integer)
        'poziva se pri brisanju radnika iz obracuna
        'brisu se svi prethodno obracunati slogovi koje je obracunalo stored procedure s_od_obracunaj

        Dim cmd As New SqlCommand
        Dim spParam() As SqlParameter
        Dim productConn As New SqlConnection
        Dim tempds As DataSet
        Dim dv As DataView

        productConn.ConnectionString = ZalbeNex.Configuration.ConnectionString
        cmd.Connection = productConn
        cmd.CommandType = CommandType.Text

        dv = ObracunDataSet1.OBRACUN5.DefaultView
        ' The filter stays on each table's DefaultView after this method returns, so other code
        ' reading these DefaultViews sees only this employee.
        dv.RowFilter = "idradnik= " & sifraradnika
        ' The loop runs backwards because each removal shrinks the filtered view. Rows.Remove
        ' detaches the rows instead of marking them deleted, so a later adapter update would not
        ' delete them in the database. The stored procedure below does that.
        For i As Integer = dv.Count - 1 To 0 Step -1
            dv.Table.Rows.Remove(dv.Item(i).Row)
        Next

        dv = ObracunDataSet1.OBRACUN6.DefaultView
        dv.RowFilter = "idradnik= " & sifraradnika
        For i As Integer = dv.Count - 1 To 0 Step -1
            dv.Table.Rows.Remove(dv.Item(i).Row)
        Next

        dv = ObracunDataSet1.OBRACUN3.DefaultView
        dv.RowFilter = "idradnik= " & sifraradnika
        For i As Integer = dv.Count - 1 To 0 Step -1
            dv.Table.Rows.Remove(dv.Item(i).Row)
        Next

        dv = ObracunDataSet1.OBRACUN4.DefaultView
        dv.RowFilter = "idradnik= " & sifraradnika
        For i As Integer = dv.Count - 1 To 0 Step -1
            dv.Table.Rows.Remove(dv.Item(i).Row)
        Next

        ReDim spParam(1)
        spParam(0) = New SqlParameter("@IDOBRACUN", SqlDbType.VarChar, 11)
        spParam(0).Value = sifraobracuna.Value
        spParam(1) = New SqlParameter("@IDradnik", SqlDbType.Int)
        spParam(1).Value = sifraradnika
        tempds = New DataSet

        ' A database error is shown in a message box and the method carries on. The in-memory rows
        ' are already gone by then.
        Try
            SqlHelper.ExecuteNonQuery(productConn, CommandType.StoredProcedure, "S_OD_POCISTIRADNIKA", spParam)
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBox(ex.Message)
        End Try
        Cursor = Cursors.Default


        productConn.Close()
    End Sub

    ''' <summary>
    ''' Counts OBRACUN5 rows from other runs with the same calculation month and year as IDOBRACUN.
    ''' The counted rows must match the deduction, the employee and the contract date exactly. Any
    ''' count above zero returns True.
    ''' </summary>
    Private Function ObracunataObustavaUMjesecu(ByVal IDOBRACUN As String, ByVal IDRADNIK As Integer, ByVal IDOBUSTAVA As Integer, ByVal DATUMUGOVORA As Date) As Boolean
        'vraca false ako takva obustava nije bila obracunata u prethodnim obracunima u tekucem mjesecu
        Dim cmd As New SqlCommand
        Dim conn As New SqlConnection
        Dim reader As SqlDataReader
        Dim obracunato As Integer
        conn.ConnectionString = ZalbeNex.Configuration.ConnectionString
        cmd.CommandText = "SELECT Count(*) AS obracunato " & _
                          "FROM    OBRACUN INNER JOIN OBRACUN5 ON OBRACUN.IDOBRACUN = OBRACUN5.IDOBRACUN " & _
                             "INNER JOIN OBRACUN OBRACUN_1 ON OBRACUN.MJESECOBRACUNA = OBRACUN_1.MJESECOBRACUNA " & _
                                "AND OBRACUN.GODINAOBRACUNA = OBRACUN_1.GODINAOBRACUNA " & _
                          "WHERE (OBRACUN_1.IDOBRACUN = @IDOBRACUN) " & _
                             "AND (OBRACUN.IDOBRACUN <> @IDOBRACUN) " & _
                             "AND (OBRACUN5.IDOBUSTAVA = @IDOBUSTAVA) " & _
                             "AND (OBRACUN5.IDRADNIK = @IDRADNIK) " & _
                             "AND OBRACUN5.DATUMUGOVORA =  @DATUMUGOVORA"
        cmd.Parameters.AddWithValue("@IDOBRACUN", If(IDOBRACUN, ""))
        cmd.Parameters.AddWithValue("@IDOBUSTAVA", IDOBUSTAVA)
        cmd.Parameters.AddWithValue("@IDRADNIK", IDRADNIK)
        cmd.Parameters.Add("@DATUMUGOVORA", DATUMUGOVORA)
        cmd.Connection = conn
        conn.Open()
        reader = cmd.ExecuteReader
        If reader.Read Then
            obracunato = Convert.ToInt32(DBFunkcije.N20(reader.GetInt32(0)))
        Else
            obracunato = 0
        End If
        reader.Close()
        conn.Close()
        If obracunato > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Same check as ObracunataObustavaUMjesecu, but against reliefs in OBRACUN6 and with no
    ''' contract-date condition.
    ''' </summary>
    Private Function ObracunataOlaksicaUMjesecu(ByVal IDOBRACUN As String, ByVal IDRADNIK As Integer, ByVal IDOLAKSICE As Integer) As Boolean
        'vraca false ako takva olaksica nije bila obracunata u prethodnim obracunima u tekucem mjesecu
        Dim cmd As New SqlCommand
        Dim conn As New SqlConnection
        Dim reader As SqlDataReader
        Dim obracunato As Integer
        conn.ConnectionString = ZalbeNex.Configuration.ConnectionString
        cmd.CommandText = "SELECT Count(*) AS obracunato " & _
                          "FROM    OBRACUN INNER JOIN OBRACUN6 ON OBRACUN.IDOBRACUN = OBRACUN6.IDOBRACUN " & _
                             "INNER JOIN OBRACUN OBRACUN_1 ON OBRACUN.MJESECOBRACUNA = OBRACUN_1.MJESECOBRACUNA " & _
                                "AND OBRACUN.GODINAOBRACUNA = OBRACUN_1.GODINAOBRACUNA " & _
                          "WHERE (OBRACUN_1.IDOBRACUN = @IDOBRACUN) " & _
                             "AND (OBRACUN.IDOBRACUN <> @IDOBRACUN) " & _
                             "AND (OBRACUN6.IDOLAKSICE = @IDOLAKSICE) " & _
                             "AND (OBRACUN6.IDRADNIK = @IDRADNIK)"
        cmd.Parameters.AddWithValue("@IDOBRACUN", If(IDOBRACUN, ""))
        cmd.Parameters.AddWithValue("@IDOLAKSICE", IDOLAKSICE)
        cmd.Parameters.AddWithValue("@IDRADNIK", IDRADNIK)
        cmd.CommandType = CommandType.Text
        cmd.Connection = conn
        conn.Open()
        reader = cmd.ExecuteReader
        If reader.Read Then
            obracunato = Convert.ToInt32(DBFunkcije.N20(reader.GetInt32(0)))
        Else
            obracunato = 0
        End If
        reader.Close()
        conn.Close()
        If obracunato > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Looks up the relief's type name through a LEFT JOIN. When there is no relief row
    ''' ExecuteScalar returns Nothing, and when the type is missing it returns DBNull.
    ''' Convert.ToString turns both into an empty string. For payment 2010/06 the result is always
    ''' True. For 2010/07 with a type name containing "Zdravstveno", it is False.
    ''' </summary>
    Private Function ObracunavaSeOlaksice(ByVal IDOLAKSICE As Integer) As Boolean
        'vraca false ako se ne zeli obracunati
        Dim cmd As New SqlCommand
        Dim conn As New SqlConnection
        Dim naziv As String
        conn.ConnectionString = ZalbeNex.Configuration.ConnectionString
        cmd.CommandText = "SELECT t.NAZIVTIPOLAKSICE " & _
                              "FROM OLAKSICE o LEFT JOIN TIPOLAKSICE t " & _
                                  "ON o.IDTIPOLAKSICE = t.IDTIPOLAKSICE " & _
                              "WHERE o.IDOLAKSICE = @IDOLAKSICE"
        cmd.Parameters.AddWithValue("@IDOLAKSICE", IDOLAKSICE)
        cmd.CommandType = CommandType.Text
        cmd.Connection = conn
        conn.Open()
        naziv = Convert.ToString(cmd.ExecuteScalar)
        conn.Close()

        ' From payment month July 2010 on, reliefs whose type name contains "Životno" or
        ' "Zdravstveno" are not applied. The match is case-sensitive. And does not short-circuit,
        ' so naziv must not be Nothing for any date. A missing relief or type gives an empty name.
        If (Val(godinaisplate.Text) > 2010 Or (Val(godinaisplate.Text) = 2010 And Val(mjesecisplate.Text) >= 7)) And (naziv.IndexOf("Životno") >= 0 Or naziv.IndexOf("Zdravstveno") >= 0) Then
            Return False

        End If
        Return True

    End Function

#End Region




    Private Sub utabRadnikZaduzenja_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles utabRadnikZaduzenja.SelectedTabChanged

    End Sub

    ''' <summary>
    ''' Callers always receive True. The RejectChanges calls on the four views' tables would run
    ''' only if the Try body raised an exception.
    ''' </summary>
    Public Function SpremiDonjeGridove() As Boolean
        Try
            Return True
        Catch ex As Exception
            Me.dvBruto.Table.RejectChanges()
            Me.dvNeto.Table.RejectChanges()
            Me.dvOlaksice.Table.RejectChanges()
            Me.dvObustave.Table.RejectChanges()
            Return False
        Finally


        End Try
    End Function


    ''' <summary>
    ''' Answering No does nothing. On Yes, the run is saved, ZapocniPonovo runs, and the calculation
    ''' tab at index 1 is disabled.
    ''' </summary>
    Private Sub IzlazIzObracuna()
        If MsgBox("Izlaz iz obračuna?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            SnimiObracunNaBazu()
            ZapocniPonovo()
            Me.UltraTabControl1.Tabs(1).Enabled = False 'onemoguci prelazak na obracun

        End If
    End Sub

#Region "/*IZVJESTAJI*/"

    ''' <summary>
    ''' Deletes every row for the run, including its GodisnjiObracunPoreza rows. The detail tables
    ''' are cleared before the OBRACUN header. One command and parameter are reused, with only
    ''' CommandText changing. The deletes run without a transaction, so a failure partway leaves the
    ''' earlier deletes in place.
    ''' </summary>
    Private Sub ObrisiObracun(ByVal sifraobr As String)
        Dim cmd As New SqlCommand
        Dim conn As New SqlConnection

        conn.ConnectionString = ZalbeNex.Configuration.ConnectionString
        cmd.Connection = conn
        cmd.CommandType = CommandType.Text
        cmd.Parameters.AddWithValue("@IDOBRACUN", If(sifraobr, ""))

        conn.Open()

        cmd.CommandText = "DELETE FROM OBRACUN5 WHERE IDOBRACUN = @IDOBRACUN"
        cmd.ExecuteNonQuery()
        cmd.CommandText = "DELETE FROM OBRACUN4 WHERE IDOBRACUN = @IDOBRACUN"
        cmd.ExecuteNonQuery()
        cmd.CommandText = "DELETE FROM OBRACUN6 WHERE IDOBRACUN = @IDOBRACUN"
        cmd.ExecuteNonQuery()
        cmd.CommandText = "DELETE FROM OBRACUN3 WHERE IDOBRACUN = @IDOBRACUN"
        cmd.ExecuteNonQuery()
        cmd.CommandText = "DELETE FROM OBRACUN2 WHERE IDOBRACUN = @IDOBRACUN"
        cmd.ExecuteNonQuery()
        cmd.CommandText = "DELETE FROM OBRACUN1 WHERE IDOBRACUN = @IDOBRACUN"
        cmd.ExecuteNonQuery()
        cmd.CommandText = "DELETE FROM OBRACUN WHERE IDOBRACUN = @IDOBRACUN"
        cmd.ExecuteNonQuery()
        cmd.CommandText = "DELETE FROM GodisnjiObracunPoreza WHERE IDOBRACUN = @IDOBRACUN"
        cmd.ExecuteNonQuery()
        conn.Close()
    End Sub

    ''' <summary>
    ''' Prints pay slips for the marked employees through frmIspisPlatnihListiPoOrgJed. It passes
    ''' the run id, the org units, earlier payments in the month, the volunteer-work flag, the
    ''' optional crisis-tax items, the monthly hours fund, the run dataset, the selection formula
    ''' and the user dataset.
    ''' </summary>
    Private Sub GrupnoIspisiPlatneListe()

        If BrojOznacenihRadnika() = 0 Then
            MessageBox.Show("Nema označenih radnika za izvršavanje ove akcije!", "Zadaci na označenim radnicima", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Cursor = Cursors.WaitCursor

        Dim spParam() As SqlParameter
        Dim productConn As SqlConnection
        Dim orgjeddataadapter As ORGDIODataAdapter
        Dim tempds As DataSet
        Dim orgjeddataset As New ORGDIODataSet
        Dim sp As String
        Dim dskriznipoddupliciran As KrizniPorezDS
        Dim pObracunID As SqlParameter

        orgjeddataadapter = New ORGDIODataAdapter
        orgjeddataadapter.Fill(orgjeddataset)
        Dim iplispogrj As New frmIspisPlatnihListiPoOrgJed
        ' The run id also goes to the earlier-payments procedure below as VarChar(11).
        iplispogrj.SifraObr = sifraobracuna.Value
        iplispogrj.OrgJedDS = orgjeddataset
        iplispogrj.VolonterskiRad = Me.chkVolonterskiRad.Checked

        productConn = New SqlConnection
        productConn.ConnectionString = ZalbeNex.Configuration.ConnectionString
        ReDim spParam(0)
        spParam(0) = New SqlParameter("@IDOBRACUN", SqlDbType.VarChar, 11)
        spParam(0).Value = sifraobracuna.Value
        tempds = New DataSet

        Dim selFormula As String
        Try
            ' If loading earlier payments fails, the cursor is reset, the error is shown and
            ' nothing is printed.
            SqlHelper.FillDataset(productConn, CommandType.StoredProcedure, "S_OD_OBRACUN_PRETHODNE_ISPLATE_U_MJESECU", Prethodneisplate1, New String() {"PRETHODNEISPLATE"}, spParam)
            iplispogrj.PrethodneIsplate = Prethodneisplate1
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBox(ex.Message)
            Exit Sub
        End Try

        ' The shared adapter's SELECT gets a temporary WHERE on the run id and an extra parameter.
        ' Both are restored right after the fill, so other users of daKrizniPorezStavke see the
        ' original command.
        If chkKrizniPorez.Checked Then
            iplispogrj.Krizni = True
            sp = daKrizniPorezStavke.SelectCommand.CommandText
            daKrizniPorezStavke.SelectCommand.CommandText = sp & " WHERE ObracunID = @ObracunID"
            pObracunID = daKrizniPorezStavke.SelectCommand.Parameters.AddWithValue("@ObracunID", Convert.ToString(sifraobracuna.Value))
            dskriznipoddupliciran = New KrizniPorezDS
            daKrizniPorezStavke.SelectCommand.Connection = productConn
            daKrizniPorezStavke.Fill(dskriznipoddupliciran.KrizniPorezStavke)
            daKrizniPorezStavke.SelectCommand.CommandText = sp
            daKrizniPorezStavke.SelectCommand.Parameters.Remove(pObracunID)
            ' The loaded table is copied in only when ObracunDataSet1 has no KrizniPorezStavke
            ' table or has one with no rows. An existing table with rows is kept, and the new load
            ' is discarded. Copy is used because the loaded table already belongs to
            ' dskriznipoddupliciran.
            If ObracunDataSet1.Tables("KrizniPorezStavke") Is Nothing Then
                ObracunDataSet1.Tables.Add(dskriznipoddupliciran.KrizniPorezStavke.Copy)
            ElseIf ObracunDataSet1.Tables("KrizniPorezStavke").Rows.Count = 0 Then
                ObracunDataSet1.Tables.Remove("KrizniPorezStavke")
                ObracunDataSet1.Tables.Add(dskriznipoddupliciran.KrizniPorezStavke.Copy)
            End If
        End If

        iplispogrj.MjBrojSati = Val(mjesecnifondsati.Text)
        iplispogrj.ObracunDS = ObracunDataSet1
        selFormula = ""
        ' Builds an OR chain from the marked rows. Marked employees 3 and 7 give
        ' "{OBRACUN1.IDRADNIK} = 3 OR {OBRACUN1.IDRADNIK} = 7".
        For i As Integer = 0 To Me.UltraGrid2.Rows.Count - 1
            If CBool(UltraGrid2.Rows.Item(i).Cells.Item("oznacen").Value) Then
                If Not selFormula = "" Then
                    selFormula = selFormula + " OR "
                End If
                selFormula = selFormula & "{OBRACUN1.IDRADNIK} = " & UltraGrid2.Rows.Item(i).Cells.Item("IDRADNIK").Value.ToString
            End If
        Next
        iplispogrj.ListaRadnika = selFormula
        iplispogrj.KorisnikDS = Me.dskorisnik

        ' ShowDialog is modal, so the wait cursor is reset only after the print dialog closes.
        iplispogrj.ShowDialog()
        Cursor = Cursors.Default


    End Sub

    ''' <summary>
    ''' Follows the same path as GrupnoIspisiPlatneListe, but sets odabirIzvjestaja to
    ''' "PotpisnaLista" and does not pass the volunteer-work flag.
    ''' </summary>
    Private Sub IspisiPotpisnuListu()

        If BrojOznacenihRadnika() = 0 Then
            MessageBox.Show("Nema označenih radnika za izvršavanje ove akcije!", "Zadaci na označenim radnicima", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Cursor = Cursors.WaitCursor

        Dim spParam() As SqlParameter
        Dim productConn As SqlConnection
        Dim orgjeddataadapter As ORGDIODataAdapter
        Dim tempds As DataSet
        Dim orgjeddataset As New ORGDIODataSet
        Dim sp As String
        Dim dskriznipoddupliciran As KrizniPorezDS
        Dim pObracunID As SqlParameter

        orgjeddataadapter = New ORGDIODataAdapter
        orgjeddataadapter.Fill(orgjeddataset)
        Dim iplispogrj As New frmIspisPlatnihListiPoOrgJed
        iplispogrj.SifraObr = sifraobracuna.Value
        iplispogrj.OrgJedDS = orgjeddataset

        productConn = New SqlConnection
        productConn.ConnectionString = ZalbeNex.Configuration.ConnectionString
        ReDim spParam(0)
        spParam(0) = New SqlParameter("@IDOBRACUN", SqlDbType.VarChar, 11)
        spParam(0).Value = sifraobracuna.Value
        tempds = New DataSet

        Dim selFormula As String
        Try
            SqlHelper.FillDataset(productConn, CommandType.StoredProcedure, "S_OD_OBRACUN_PRETHODNE_ISPLATE_U_MJESECU", Prethodneisplate1, New String() {"PRETHODNEISPLATE"}, spParam)
            iplispogrj.PrethodneIsplate = Prethodneisplate1
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBox(ex.Message)
            Exit Sub
        End Try

        If chkKrizniPorez.Checked Then
            iplispogrj.Krizni = True
            sp = daKrizniPorezStavke.SelectCommand.CommandText
            daKrizniPorezStavke.SelectCommand.CommandText = sp & " WHERE ObracunID = @ObracunID"
            pObracunID = daKrizniPorezStavke.SelectCommand.Parameters.AddWithValue("@ObracunID", Convert.ToString(sifraobracuna.Value))
            dskriznipoddupliciran = New KrizniPorezDS
            daKrizniPorezStavke.SelectCommand.Connection = productConn
            daKrizniPorezStavke.Fill(dskriznipoddupliciran.KrizniPorezStavke)
            daKrizniPorezStavke.SelectCommand.CommandText = sp
            daKrizniPorezStavke.SelectCommand.Parameters.Remove(pObracunID)
            ' Here the crisis-tax table is added only when ObracunDataSet1 holds exactly 9 tables.
            ' Otherwise, unlike the pay-slip routine, the dataset is left as it is.
            If ObracunDataSet1.Tables.Count = 9 Then
                ObracunDataSet1.Tables.Add(dskriznipoddupliciran.KrizniPorezStavke.Copy)
            End If
        End If

        iplispogrj.MjBrojSati = Val(mjesecnifondsati.Text)
        iplispogrj.ObracunDS = ObracunDataSet1
        selFormula = ""
        For i As Integer = 0 To Me.UltraGrid2.Rows.Count - 1
            If CBool(UltraGrid2.Rows.Item(i).Cells.Item("oznacen").Value) Then
                If Not selFormula = "" Then
                    selFormula = selFormula + " OR "
                End If
                selFormula = selFormula & "{OBRACUN1.IDRADNIK} = " & UltraGrid2.Rows.Item(i).Cells.Item("IDRADNIK").Value.ToString
            End If
        Next
        iplispogrj.ListaRadnika = selFormula
        iplispogrj.KorisnikDS = Me.dskorisnik
        iplispogrj.odabirIzvjestaja = "PotpisnaLista"

        iplispogrj.ShowDialog()
        Cursor = Cursors.Default


    End Sub

#End Region


End Class
