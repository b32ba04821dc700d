' Clears stored payroll-run data and prints pay slips for the payroll form. Each delete routine
' opens its own connection from ZalbeNex.Configuration.ConnectionString and reuses one command
' whose parameters are set once while CommandText changes per table. Each routine closes the
' connection in Finally. Two query functions count matching rows in other runs of the same month
' and year, to tell whether a worker's deduction or relief was already calculated there. The group
' print routine loads previous payments from a stored procedure and binds the form's in-memory
' OBRACUN tables to a Crystal Reports document. It then limits the report to the current run and
' the workers marked in UltraGrid2 and shows it in a modal preview.
Option Strict Off
Option Explicit On
Imports NetAdvantage
Imports GarraBexComponents
Imports System.Drawing.Color
Imports System.Drawing

Imports Infragistics.Win.UltraWinTabControl
Imports GarraBexComponents.DecisionDialog
Imports Infragistics.Shared
Imports Infragistics.Win
Imports System.Data.SqlClient
Imports ZalbeNexBusinessFramework
Imports ZalbeNex.ObracunData
Imports ZalbeNex.frmObracunDD.enumRadnikTabovi
Imports ZalbeNex.frmObracunDD.enumZaposleniteUobracunu
Imports VGHelper
Imports Microsoft.ApplicationBlocks.Data


Partial Public Class frmObracunDD
    Inherits System.Windows.Forms.Form


#Region "Procedire za ponistavanje obracuna, obustava, boniteta itd.."

    ''' <summary>
    ''' Removes one worker's rows for a run from OBRACUN3, OBRACUN4 and OBRACUN8. One command and
    ''' its parameters serve all three deletes. A failure part way undoes the earlier deletes.
    ''' </summary>
    Private Sub PocistiObracunatoNaRadniku(ByVal sifraobr As String, ByVal sifraradnika As Integer)

        Dim UID As String
        Dim PWD As String
        Dim konekcija As SqlConnection

        Dim selectcmd As New SqlCommand

        konekcija = New SqlConnection

        konekcija.ConnectionString = ZalbeNex.Configuration.ConnectionString

        selectcmd.Connection = konekcija
        selectcmd.CommandType = CommandType.Text
        ' If(sifraobr, "") turns a Nothing run code into an empty string, so the parameter always
        ' has a value; both parameters stay on the command for all three DELETE statements below.
        selectcmd.Parameters.AddWithValue("@IDOBRACUN", If(sifraobr, ""))
        selectcmd.Parameters.AddWithValue("@IDRADNIK", sifraradnika)

        konekcija.Open()
        Try
        ' The transaction is begun after Open and attached to the command, so each later
        ' ExecuteNonQuery runs inside it.
        selectcmd.Transaction = konekcija.BeginTransaction()
        '
        'Brisanje pojedinaca na obracunu
        selectcmd.CommandText = "DELETE FROM OBRACUN3 WHERE IDOBRACUN = @IDOBRACUN AND IDRADNIK = @IDRADNIK"
        selectcmd.ExecuteNonQuery()
        'Brisanje bonitetskih elemenata
        selectcmd.CommandText = "DELETE FROM OBRACUN4 WHERE IDOBRACUN = @IDOBRACUN AND IDRADNIK = @IDRADNIK"
        selectcmd.ExecuteNonQuery()
        'Brisanje djelomicnog ili prestanka radnog odnosa
        selectcmd.CommandText = "DELETE FROM OBRACUN8 WHERE IDOBRACUN = @IDOBRACUN AND IDRADNIK = @IDRADNIK"
        selectcmd.ExecuteNonQuery()
        ' Reached only when all three deletes succeed; an exception skips Commit and goes straight
        ' to Finally.
        selectcmd.Transaction.Commit()
        Finally
        konekcija.Close()
        End Try
    End Sub
    Private Function ObracunataObustavaUMjesecu(ByVal IDOBRACUN As String, ByVal IDRADNIK As Integer, _
                                            ByVal IDOBUSTAVA As Integer, ByVal DATUMUGOVORA As Date) As Boolean
        Dim UID As String
        Dim PWD As String
        Dim konekcija As SqlConnection
        Dim selectcmd As New SqlCommand
        Dim reader As SqlDataReader
        Dim brojistih As Integer
        konekcija = New SqlConnection
        konekcija.ConnectionString = ZalbeNex.Configuration.ConnectionString

        selectcmd.CommandText = "SELECT Count(*) AS obracunato FROM OBRACUN INNER JOIN OBRACUN5 ON OBRACUN.IDOBRACUN = OBRACUN5.IDOBRACUN" & _
        " INNER JOIN OBRACUN OBRACUN_1 ON OBRACUN.MJESECOBRACUNA = OBRACUN_1.MJESECOBRACUNA AND OBRACUN.GODINAOBRACUNA = OBRACUN_1.GODINAOBRACUNA" & _
        " WHERE (OBRACUN_1.IDOBRACUN = @IDOBRACUN) AND (OBRACUN.IDOBRACUN <> @IDOBRACUN" & _
        ") AND (OBRACUN5.IDOBUSTAVA = @IDOBUSTAVA) AND (OBRACUN5.IDRADNIK = @IDRADNIK) AND OBRACUN5.DATUMUGOVORA =  @DATUMUGOVORA"
        selectcmd.CommandType = CommandType.Text
        ' The Date value binds as a date parameter, and the WHERE clause tests exact equality with
        ' DATUMUGOVORA, so a differing time part does not match.
        selectcmd.Parameters.Add("@DATUMUGOVORA", DATUMUGOVORA)
        selectcmd.Parameters.AddWithValue("@IDOBRACUN", If(IDOBRACUN, ""))
        selectcmd.Parameters.AddWithValue("@IDOBUSTAVA", IDOBUSTAVA)
        selectcmd.Parameters.AddWithValue("@IDRADNIK", IDRADNIK)
        selectcmd.Connection = konekcija

        konekcija.Open()
        Try

        reader = selectcmd.ExecuteReader()
        ' Count(*) without GROUP BY returns one row; if none is read, Nothing assigned to an
        ' Integer is 0, which leads to False.
        If reader.Read Then
            brojistih = Convert.ToInt32(DBFunkcije.N20(reader.GetInt32(0))) 'ovo je jebena litnica
        Else
            brojistih = Nothing
        End If
        Finally
        ' reader stays Nothing when ExecuteReader throws, hence the check before Close.
        If reader IsNot Nothing Then reader.Close()
        konekcija.Close()
        End Try
        If brojistih > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Same month-and-year check as ObracunataObustavaUMjesecu, but on OBRACUN6 relief rows,
    ''' matched by IDOLAKSICE and worker only, with no contract date.
    ''' </summary>
    Private Function ObracunataOlaksicaUMjesecu(ByVal IDOBRACUN As String, ByVal IDRADNIK As Integer, _
                                            ByVal IDOLAKSICE As Integer) As Boolean
        Dim UID As String
        Dim PWD As String
        Dim konekcija As SqlConnection
        Dim selectcmd As New SqlCommand
        Dim reader As SqlDataReader
        Dim brojistih As Integer
        konekcija = New SqlConnection
        konekcija.ConnectionString = ZalbeNex.Configuration.ConnectionString

        selectcmd.CommandText = "SELECT Count(*) AS obracunato FROM OBRACUN INNER JOIN OBRACUN6 ON OBRACUN.IDOBRACUN = OBRACUN6.IDOBRACUN" & _
        " INNER JOIN OBRACUN OBRACUN_1 ON OBRACUN.MJESECOBRACUNA = OBRACUN_1.MJESECOBRACUNA AND OBRACUN.GODINAOBRACUNA = OBRACUN_1.GODINAOBRACUNA" & _
        " WHERE (OBRACUN_1.IDOBRACUN = @IDOBRACUN) AND (OBRACUN.IDOBRACUN <> @IDOBRACUN" & _
        ") AND (OBRACUN6.IDOLAKSICE = @IDOLAKSICE) AND (OBRACUN6.IDRADNIK = @IDRADNIK)"

        selectcmd.CommandType = CommandType.Text
        selectcmd.Parameters.AddWithValue("@IDOBRACUN", If(IDOBRACUN, ""))
        selectcmd.Parameters.AddWithValue("@IDOLAKSICE", IDOLAKSICE)
        selectcmd.Parameters.AddWithValue("@IDRADNIK", IDRADNIK)
        selectcmd.Connection = konekcija

        konekcija.Open()
        Try

        reader = selectcmd.ExecuteReader()
        If reader.Read Then
            brojistih = Convert.ToInt32(DBFunkcije.N20(reader.GetInt32(0))) 'ovo je jebena litnica
        Else
            brojistih = Nothing
        End If
        Finally
        If reader IsNot Nothing Then reader.Close()
        konekcija.Close()
        End Try
        ' Any count above zero, whether one row or many, reports the relief as already calculated
        ' in another run of that month.
        If brojistih > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Deletes only the worker's OBRACUN3 rows for the run; being a single statement it runs
    ''' without an explicit transaction, and the connection is closed in Finally even when the
    ''' delete fails.
    ''' </summary>
    Private Sub PocistiObustaveNaRadniku(ByVal sifraobr As String, ByVal sifraradnika As Integer)

        Dim UID As String
        Dim PWD As String
        Dim konekcija As SqlConnection

        Dim selectcmd As New SqlCommand

        konekcija = New SqlConnection

        konekcija.ConnectionString = ZalbeNex.Configuration.ConnectionString

        selectcmd.Connection = konekcija
        selectcmd.CommandType = CommandType.Text
        selectcmd.Parameters.AddWithValue("@IDOBRACUN", If(sifraobr, ""))
        selectcmd.Parameters.AddWithValue("@IDRADNIK", sifraradnika)

        konekcija.Open()
        Try
        '
        'Brisanje pojedinaca na obracunu
        selectcmd.CommandText = "DELETE FROM OBRACUN3 WHERE IDOBRACUN = @IDOBRACUN AND IDRADNIK = @IDRADNIK"
        selectcmd.ExecuteNonQuery()
        Finally
        konekcija.Close()
        End Try
    End Sub

#End Region
#Region "Pravila u dataviews"


#End Region

#Region "Procedure za obradu regrsa"


#End Region

#Region "Procedure na unutrasnje tabove"

    Private Sub utabRadnikZaduzenja_SelectedTabChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles utabRadnikZaduzenja.SelectedTabChanged


    End Sub



#End Region

#Region "Pomocne procedure"
    ''' <summary>
    ''' Returns True when the body completes; the Catch branch would reject pending edits in the
    ''' tables behind dvBruto, dvNeto, dvOlaksice and dvObustave and return False.
    ''' </summary>
    Public Function SpremiDonjeGridove() As Boolean
        Try
            Return True
        Catch ex As Exception
            dvBruto.Table.RejectChanges()
            dvNeto.Table.RejectChanges()
            dvOlaksice.Table.RejectChanges()
            dvObustave.Table.RejectChanges()
            Return False
        Finally

        End Try

    End Function
    ''' <summary>
    ''' Only a Yes answer calls ZapocniPonovo and then disables the tab at index 1, the second tab
    ''' of UltraTabControl1.
    ''' </summary>
    Private Sub IzlazIzObracuna()
        If MsgBox("Izlaz iz obračuna?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Me.ZapocniPonovo()
            Me.UltraTabControl1.Tabs.Item(1).Enabled = False

        End If
    End Sub
    ''' <summary>
    ''' Deletes every row of run sifraobr from OBRACUN5, OBRACUN4, OBRACUN6, OBRACUN3, OBRACUN2 and
    ''' OBRACUN1, and only then the OBRACUN header row that shares the same IDOBRACUN.
    ''' </summary>
    Private Sub ObrisiObracun(ByVal sifraobr As String)
        Dim UID As String
        Dim PWD As String
        Dim konekcija As SqlConnection

        Dim selectcmd As New SqlCommand

        konekcija = New SqlConnection


        konekcija.ConnectionString = ZalbeNex.Configuration.ConnectionString

        selectcmd.Connection = konekcija
        selectcmd.CommandType = CommandType.Text
        selectcmd.Parameters.AddWithValue("@IDOBRACUN", If(sifraobr, ""))

        konekcija.Open()
        ' Each DELETE takes effect on its own; if one throws, the later ones do not run while the
        ' earlier ones stay done.
        Try
        '
        'OBRACUN5
        selectcmd.CommandText = "DELETE FROM OBRACUN5 WHERE IDOBRACUN = @IDOBRACUN"
        selectcmd.ExecuteNonQuery()

        'OBRACUN4
        selectcmd.CommandText = "DELETE FROM OBRACUN4 WHERE IDOBRACUN = @IDOBRACUN"
        selectcmd.ExecuteNonQuery()

        'OBRACUN6
        selectcmd.CommandText = "DELETE FROM OBRACUN6 WHERE IDOBRACUN = @IDOBRACUN"
        selectcmd.ExecuteNonQuery()

        'OBRACUN3
        selectcmd.CommandText = "DELETE FROM OBRACUN3 WHERE IDOBRACUN = @IDOBRACUN"
        selectcmd.ExecuteNonQuery()

        'OBRACUN2
        selectcmd.CommandText = "DELETE FROM OBRACUN2 WHERE IDOBRACUN = @IDOBRACUN"
        selectcmd.ExecuteNonQuery()

        'OBRACUN1
        selectcmd.CommandText = "DELETE FROM OBRACUN1 WHERE IDOBRACUN = @IDOBRACUN"
        selectcmd.ExecuteNonQuery()

        'OBRACUN
        selectcmd.CommandText = "DELETE FROM OBRACUN WHERE IDOBRACUN = @IDOBRACUN"
        selectcmd.ExecuteNonQuery()

        Finally
        konekcija.Close()
        End Try

    End Sub

#End Region
#Region "Procedure za tabele"


    Private Sub GrupnoIspisiPlatneListe()

        ' The marked-count check comes before the wait cursor is set, so this early exit needs no
        ' cursor reset.
        If Me.BrojOznacenihRadnika = 0 Then
            MessageBox.Show("Nema označenih radnika za izvršavanje ove akcije!", "Zadaci na označenim radnicima", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        Dim izvjestaj As New rptPlatnaDD
        Dim section1 As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim pregled As New frmPregledIzvjestaja


        Dim konekcija As New SqlConnection
        konekcija.ConnectionString = ZalbeNex.Configuration.ConnectionString
        ' The run code goes to the stored procedure as VarChar of length 11, taken from
        ' sifraobracuna.Value.
        Dim iparam(0) As SqlParameter
        iparam(0) = New SqlParameter("@IDOBRACUN", SqlDbType.VarChar, 11)
        iparam(0).Value = sifraobracuna.Value

        Dim ds As New DataSet
        Try
            ' On failure the cursor is reset, the error shown and printing stopped.
            SqlHelper.FillDataset(konekcija, CommandType.StoredProcedure, "S_OD_OBRACUN_PRETHODNE_ISPLATE_U_MJESECU", Prethodneisplate1, New String() {"PRETHODNEISPLATE"}, iparam)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message)
            Exit Sub
        End Try

        ' The report reads the form's in-memory ObracunDataSet1 tables rather than querying the
        ' database, so it prints what the form currently holds.
        izvjestaj.Database.Tables("OBRACUN").SetDataSource(ObracunDataSet1.OBRACUN)
        izvjestaj.Database.Tables("OBRACUN1").SetDataSource(ObracunDataSet1.OBRACUN1)
        izvjestaj.Database.Tables("OBRACUN2").SetDataSource(ObracunDataSet1.OBRACUN2)
        izvjestaj.Database.Tables("OBRACUN3").SetDataSource(ObracunDataSet1.OBRACUN3)
        izvjestaj.Database.Tables("OBRACUN4").SetDataSource(ObracunDataSet1.OBRACUN4)
        izvjestaj.Database.Tables("OBRACUN5").SetDataSource(ObracunDataSet1.OBRACUN5)
        izvjestaj.Database.Tables("OBRACUN6").SetDataSource(ObracunDataSet1.OBRACUN6)
        izvjestaj.Database.Tables("OBRACUN7").SetDataSource(ObracunDataSet1.OBRACUN7)
        izvjestaj.Database.Tables("OBRACUN8").SetDataSource(ObracunDataSet1.OBRACUN8)
        ' The subreport gets its own data source, the PRETHODNEISPLATE table just filled by the
        ' stored procedure.
        section1 = izvjestaj.OpenSubreport("rptOstaleIsplate.rpt")
        section1.Database.Tables("PRETHODNEISPLATE").SetDataSource(Prethodneisplate1.PRETHODNEISPLATE)

        ' The run filter uses sifraobracuna.Text, quoted as a string literal in the Crystal
        ' formula.
        izvjestaj.RecordSelectionFormula = "{OBRACUN.IDOBRACUN} = '" & Me.sifraobracuna.Text & "'"
        Dim grupnoformula As String
        grupnoformula = ""
        ' Builds an OR list of marked workers; with workers 12 and 15 marked, the final formula
        ' reads {OBRACUN.IDOBRACUN} = 'code' AND ({OBRACUN1.IDRADNIK} = 12 OR {OBRACUN1.IDRADNIK}
        ' = 15).
        For i As Integer = 0 To Me.UltraGrid2.Rows.Count - 1
            If Me.UltraGrid2.Rows(i).Cells("oznacen").Value Then
                If grupnoformula <> "" Then grupnoformula = grupnoformula & " OR "
                grupnoformula = grupnoformula & "{OBRACUN1.IDRADNIK} = " & _
                                Me.UltraGrid2.Rows(i).Cells("IDRADNIK").Value.ToString

            End If

        Next

        ' When the loop finds no marked row, only the run filter applies and every worker of the
        ' run is printed.
        If grupnoformula <> "" Then izvjestaj.RecordSelectionFormula = _
                                izvjestaj.RecordSelectionFormula & " AND (" & grupnoformula & ")"



        ' All company header fields come from the first row of dskorisnik.KORISNIK, so that table
        ' must hold at least one row here.
        izvjestaj.SetParameterValue("NAZIV_FIRME", dskorisnik.KORISNIK.Rows(0)("KORISNIK1NAZIV"))
        izvjestaj.SetParameterValue("ADRESA_FIRME", dskorisnik.KORISNIK.Rows(0)("KORISNIK1ADRESA"))
        izvjestaj.SetParameterValue("ADRESA_FIRME2", dskorisnik.KORISNIK.Rows(0)("KORISNIK1MJESTO"))
        izvjestaj.SetParameterValue("MATICNI_BROJ", dskorisnik.KORISNIK.Rows(0)("MBKORISNIK"))
        izvjestaj.SetParameterValue("TELEFON", dskorisnik.KORISNIK.Rows(0)("KONTAKTTELEFON"))
        izvjestaj.SetParameterValue("FAX", dskorisnik.KORISNIK.Rows(0)("KONTAKTFAX"))
        pregled.koji_izvjestaj(izvjestaj)
        ' ShowDialog is modal, so the default cursor comes back only after the preview window
        ' closes.
        pregled.ShowDialog()

        Me.Cursor = Cursors.Default

    End Sub

#End Region

End Class
