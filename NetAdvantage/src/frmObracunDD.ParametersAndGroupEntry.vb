' Builds the code for a new DD calculation from the payout year and month, seeds those fields from
' the newest stored calculation, and runs group actions on the workers marked in UltraGrid2. Every
' group action checks MoguceMijenjatiObracun and BrojOznacenihRadnika before doing anything. It
' then opens an entry or delete dialog that holds a reference back to this form, and after OK it
' recalculates through Obracun_Za_Sve. Removing every worker also deletes the calculation header
' and calls ZapocniPonovo. ZapocniPonovo empties the data sets, reloads workers and calls
' zadnjiobracun again. The suspend_checkbox flags and m_bDisablePosCHange are shared state that is
' raised only around changes this code makes itself.
Imports VGHelper.DBFunkcije
Imports VGHelper.UIHelper
Imports System.Data.SqlClient
Imports Microsoft.ApplicationBlocks.Data
Imports Infragistics.Win.UltraWinGrid
Imports infragistics.Win.UltraWinEditors
Imports VGHelper.FormErrorHandler
Imports ZalbeNexBusinessFramework
Imports GarraBexComponents
Imports ZalbeNex

Partial Public Class frmObracunDD
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Raised only inside ZapocniPonovo, around the uncheck of CheckBox2 done from code, so other
    ''' code can tell that change apart from a user click.
    ''' </summary>
    Dim suspend_checkbox2 As Boolean
    Dim suspend_checkbox3 As Boolean

    ''' <summary>
    ''' Writes the next free code into sifraobracuna, with the sequence number continuing from the
    ''' highest DD code already stored for the chosen month and year; with year 2024 and month "03"
    ''' and highest stored "DD24-03-007", the result is "DD24-03-008".
    ''' </summary>
    Public Sub podesiparametreobracuna()

        Dim mySqlConnection As New SqlConnection
        Dim mySQL As New SqlCommand

        mySqlConnection.ConnectionString = ZalbeNex.Configuration.ConnectionString
        mySQL.Connection = mySqlConnection


        ' MAX compares strings, which matches numeric order only because the sequence part is
        ' always written zero-padded to three digits.
        mySQL.CommandText = "select max(idobracun) from obracun where VRSTAOBRACUNA = 'DD' AND idobracun like @uzorak"
        ' Substring(2, 2) takes the last two digits of a four-character year and throws if the
        ' year value is shorter than four characters.
        mySQL.Parameters.Add("@uzorak", SqlDbType.VarChar).Value = "DD" + CType(godinaisplate.Value, String).Substring(2, 2) + "-" + mjesecisplate.Value + "-%"

        mySqlConnection.Open()
        Try
            Dim outcome As String
            outcome = N2T(mySQL.ExecuteScalar, "").ToString.TrimEnd
            Dim sljedeci As Integer
            ' No matching code means this is the first calculation of the month, so numbering
            ' starts at 1.
            If outcome = "" Then
                sljedeci = 1
            Else
                ' Removing the first 8 characters drops the "DDyy-mm-" prefix, e.g. "DD24-03-007"
                ' leaves "007", giving 7 + 1 = 8; this relies on the month value being exactly two
                ' characters.
                sljedeci = Integer.Parse(outcome.Remove(0, 8)) + 1
            End If

            ' The {0:000} format pads the sequence back to three digits, which keeps the string
            ' MAX above correct for the next call.
            sifraobracuna.Value = "DD" + CType(godinaisplate.Value, String).Substring(2, 2) + "-" + mjesecisplate.Value + "-" + String.Format("{0:000}", sljedeci)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        mySqlConnection.Close()
    End Sub
    ''' <summary>
    ''' Sets the payout month and year from the calculation with the highest code in the whole
    ''' table, of any type. The record is loaded through OBRACUNDataAdapter. When the table is
    ''' empty, today's month and year are passed through BrojVodeceNule with widths 2 and 4. The
    ''' description is cleared in both cases.
    ''' </summary>
    Public Sub zadnjiobracun()
        Dim mySqlConnection As New SqlConnection
        Dim mySQL As New SqlCommand

        mySqlConnection.ConnectionString = ZalbeNex.Configuration.ConnectionString
        mySQL.Connection = mySqlConnection

        mySQL.CommandText = "select max(idobracun) from obracun"

        mySqlConnection.Open()
        Try
            Dim myDataReader As SqlDataReader

            myDataReader = mySQL.ExecuteReader
            myDataReader.Read()

            If myDataReader.IsDBNull(0) = False Then
                Dim OA As New OBRACUNDataAdapter
                Dim DT As New OBRACUNDataSet()
                OA.FillByIDOBRACUN(DT, myDataReader.GetString(0))
                ' Rows(0) expects FillByIDOBRACUN to return the row whose code was just read.
                mjesecisplate.Value = DT.OBRACUN.Rows(0).Item("mjesecisplate")
                godinaisplate.Value = DT.OBRACUN.Rows(0).Item("godinaisplate")
                infrTxtOpis.Value = ""
            Else
                mjesecisplate.Value = System.DateTime.Today.Month
                godinaisplate.Value = System.DateTime.Today.Year
                mjesecisplate.Value = BrojVodeceNule(mjesecisplate.Value, 2, 0, False, "")
                godinaisplate.Value = BrojVodeceNule(godinaisplate.Value, 4, 0, False, "")
                infrTxtOpis.Value = ""
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        mySqlConnection.Close()

    End Sub
    ''' <summary>
    ''' Returns the highest code among calculations that share the given one's payout month and
    ''' year, found through a self-join on those two columns; given "DD24-03-001" while
    ''' "DD24-03-002" exists in the same month, it returns "DD24-03-002".
    ''' </summary>
    Private Function zadnji_obracun(ByVal sIDObracun As String)

        Dim cmd As New SqlCommand
        Dim connection As New SqlConnection
        connection.ConnectionString = ZalbeNex.Configuration.ConnectionString
        ' MAX over no rows yields NULL, and ISNULL turns that into the passed code, so an unknown
        ' code comes back unchanged.
        cmd.CommandText = "SELECT ISNULL(MAX(OBRACUN.IDOBRACUN), @idobracun) FROM OBRACUN INNER JOIN OBRACUN OBRACUN_1 ON OBRACUN.MJESECISPLATE = OBRACUN_1.MJESECISPLATE AND OBRACUN.GODINAISPLATE = OBRACUN_1.GODINAISPLATE WHERE (OBRACUN_1.IDOBRACUN = @idobracun)"
        cmd.CommandType = CommandType.Text
        cmd.Connection = connection
        cmd.Parameters.Add("@idobracun", SqlDbType.VarChar).Value = sIDObracun
        connection.Open()
        Dim reader As SqlDataReader = cmd.ExecuteReader
        If reader.Read Then
            zadnji_obracun = reader.GetString(0)
        Else
            zadnji_obracun = ""
        End If
        reader.Close()
        connection.Close()
    End Function
    ''' <summary>
    ''' Adds a bruto element to every marked worker through frmObracunElementUnosZaSve. The
    ''' edit-permission check runs before the marked-worker check, so a locked calculation never
    ''' gets as far as the empty-selection message.
    ''' </summary>
    Private Sub GrupnoUnesiBruto()
        If MoguceMijenjatiObracun() = False Then
            Exit Sub
        End If
        If BrojOznacenihRadnika() = 0 Then
            MessageBox.Show("Nema označenih radnika za izvršavanje ove akcije!", "Zadaci na označenim radnicima", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Dim f As New frmObracunElementUnosZaSve
        f.Text = "Unesi bruto element za označene radnike (" & BrojOznacenihRadnika() & " radnika)"
        f.lblSifEle.Text = "Šifra bruto elementa:"
        f.lblNazEle.Text = "Naziv bruto elementa:"
        f._vrsta = TipElementaObracuna.Bruto
        ' Gives the dialog a reference to this form so it can work on this form's data before
        ' returning OK.
        f._CallerFormDD = Me
        If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Only the bruto variants redraw ugrdBruto before the recalculation; the neto variants
            ' go straight to Obracun_Za_Sve.
            ugrdBruto.Refresh()
            Me.Obracun_Za_Sve()
        End If
    End Sub
    ''' <summary>
    ''' Same flow as GrupnoUnesiBruto with the element type set to Neto.
    ''' </summary>
    Private Sub GrupnoUnesiNeto()
        If MoguceMijenjatiObracun() = False Then
            Exit Sub
        End If
        If BrojOznacenihRadnika() = 0 Then
            MessageBox.Show("Nema označenih radnika za izvršavanje ove akcije!", "Zadaci na označenim radnicima", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Dim f As New frmObracunElementUnosZaSve
        f.Text = "Unesi neto element za označene radnike (" & BrojOznacenihRadnika() & " radnika)"
        f.lblSifEle.Text = "Šifra neto elementa:"
        f.lblNazEle.Text = "Naziv neto elementa:"
        f._vrsta = TipElementaObracuna.Neto
        f._CallerFormDD = Me
        If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Obracun_Za_Sve()
        End If
    End Sub
    ''' <summary>
    ''' Removes a chosen bruto element from every marked worker through
    ''' frmObracunElementGrupnoBrisi, with the same guards and the same refresh and recalculation on
    ''' OK as the entry variant.
    ''' </summary>
    Private Sub GrupnoBrisiBruto()
        If MoguceMijenjatiObracun() = False Then
            Exit Sub
        End If
        If BrojOznacenihRadnika() = 0 Then
            MessageBox.Show("Nema označenih radnika za izvršavanje ove akcije!", "Zadaci na označenim radnicima", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Dim f As New frmObracunElementGrupnoBrisi
        f.Text = "Briši bruto element za označene radnike (" & BrojOznacenihRadnika() & " radnika)"
        f.lblSifEle.Text = "Šifra bruto elementa:"
        f.lblNazEle.Text = "Naziv bruto elementa:"
        f._vrsta = TipElementaObracuna.Bruto
        f._CallerFormdd = Me
        If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ugrdBruto.Refresh()
            Me.Obracun_Za_Sve()
        End If
    End Sub
    ''' <summary>
    ''' Neto counterpart of GrupnoBrisiBruto.
    ''' </summary>
    Private Sub GrupnoBrisiNeto()
        If MoguceMijenjatiObracun() = False Then
            Exit Sub
        End If
        If BrojOznacenihRadnika() = 0 Then
            MessageBox.Show("Nema označenih radnika za izvršavanje ove akcije!", "Zadaci na označenim radnicima", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Dim f As New frmObracunElementGrupnoBrisi
        f.Text = "Briši neto element za označene radnike (" & BrojOznacenihRadnika() & " radnika)"
        f.lblSifEle.Text = "Šifra neto elementa:"
        f.lblNazEle.Text = "Naziv neto elementa:"
        f._vrsta = TipElementaObracuna.Neto
        f._CallerFormdd = Me
        If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Obracun_Za_Sve()
        End If
    End Sub

    ''' <summary>
    ''' Previews the payslip report for the worker at the current OBRACUN1 position. Earlier payouts
    ''' in the month are loaded into Prethodneisplate1 for the rptOstaleIsplate subreport. The nine
    ''' OBRACUN tables are bound straight from ObracunDataSet1. Company data comes from the first
    ''' KORISNIK row.
    ''' </summary>
    Private Sub Button9_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Report As New rptPlatnaDD
        Dim frm As New frmPregledIzvjestaja
        Dim cn As New SqlConnection
        cn.ConnectionString = ZalbeNex.Configuration.ConnectionString

        Dim d(0) As SqlParameter
        ' Length 11 fits a code such as "DD24-03-008" exactly.
        d(0) = New SqlParameter("@IDOBRACUN", SqlDbType.VarChar, 11)
        d(0).Value = sifraobracuna.Value


        Dim DataSet_P_Prethodne_Isplate As New DataSet()
        Try
            ' A failed load only shows a message; the report is still built, with whatever
            ' Prethodneisplate1 already holds.
            SqlHelper.FillDataset(cn, CommandType.StoredProcedure, "S_OD_OBRACUN_PRETHODNE_ISPLATE_U_MJESECU", Prethodneisplate1, New String() {"PRETHODNEISPLATE"}, d)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' The current OBRACUN1 row is the worker selected in the grid; its IDRADNIK narrows the
        ' report below.
        Dim cm As DataRowView = CType(BindingContext.Item(ObracunDataSet1, "OBRACUN1").Current, DataRowView)
        Report.Database.Tables("OBRACUN").SetDataSource(ObracunDataSet1.OBRACUN)
        Report.Database.Tables("OBRACUN1").SetDataSource(ObracunDataSet1.OBRACUN1)
        Report.Database.Tables("OBRACUN2").SetDataSource(ObracunDataSet1.OBRACUN2)
        Report.Database.Tables("OBRACUN3").SetDataSource(ObracunDataSet1.OBRACUN3)
        Report.Database.Tables("OBRACUN4").SetDataSource(ObracunDataSet1.OBRACUN4)
        Report.Database.Tables("OBRACUN5").SetDataSource(ObracunDataSet1.OBRACUN5)
        Report.Database.Tables("OBRACUN6").SetDataSource(ObracunDataSet1.OBRACUN6)
        Report.Database.Tables("OBRACUN7").SetDataSource(ObracunDataSet1.OBRACUN7)
        Report.Database.Tables("OBRACUN8").SetDataSource(ObracunDataSet1.OBRACUN8)
        Dim cc As CrystalDecisions.CrystalReports.Engine.ReportDocument
        cc = Report.OpenSubreport("rptOstaleIsplate.rpt")
        cc.Database.Tables("PRETHODNEISPLATE").SetDataSource(Prethodneisplate1.PRETHODNEISPLATE)

        ' IDOBRACUN is compared as a quoted string and IDRADNIK as an unquoted number.
        Report.RecordSelectionFormula = "{OBRACUN.IDOBRACUN} = '" & sifraobracuna.Value & "' AND {OBRACUN1.IDRADNIK} = " & cm.Item("IDRADNIK")
        Report.SetParameterValue("NAZIV_FIRME", dskorisnik.KORISNIK.Rows(0).Item("KORISNIK1NAZIV"))
        Report.SetParameterValue("ADRESA_FIRME", dskorisnik.KORISNIK.Rows(0).Item("KORISNIK1ADRESA"))
        Report.SetParameterValue("ADRESA_FIRME2", dskorisnik.KORISNIK.Rows(0).Item("KORISNIK1MJESTO"))
        Report.SetParameterValue("MATICNI_BROJ", dskorisnik.KORISNIK.Rows(0).Item("MBKORISNIK"))
        Report.SetParameterValue("TELEFON", dskorisnik.KORISNIK.Rows(0).Item("KONTAKTTELEFON"))
        Report.SetParameterValue("FAX", dskorisnik.KORISNIK.Rows(0).Item("KONTAKTFAX"))
        frm.koji_izvjestaj(Report)
        frm.ShowDialog()
    End Sub
    ''' <summary>
    ''' Deletes the marked workers from the open calculation and saves the change through daObracun.
    ''' When every row is marked, the user is warned that the whole calculation will be cancelled.
    ''' If no OBRACUN1 rows remain, the header row is deleted and saved as well, and the form is
    ''' reset with ZapocniPonovo.
    ''' </summary>
    Private Sub GrupnoBrisiRadnikeIzObracuna()
        If MoguceMijenjatiObracun() = False Then
            Exit Sub
        End If
        If BrojOznacenihRadnika() = 0 Then
            MessageBox.Show("Nema označenih radnika za izvršavanje ove akcije!", "Zadaci na označenim radnicima", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        If BrojOznacenihRadnika() = UltraGrid2.Rows.Count Then
            If MessageBox.Show("Sigurno želite brisanje svih radnika iz obračuna i poništavanje trenutnog obračuna?", "Briši označene radnike iz obračuna", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        Else
            If MessageBox.Show("Sigurno želite brisanje označenih radnika iz obračuna?", "Briši označene radnike iz obračuna", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        End If
        Me.Cursor = Windows.Forms.Cursors.WaitCursor
        ' Raised while the loop moves the active row; position handling is then run once, by hand,
        ' through m_cm_PositionChanged at the end.
        m_bDisablePosCHange = True
        Dim i As Integer
        ' Walks backwards so deleting a row does not shift the indexes of rows not yet visited.
        For i = UltraGrid2.Rows.Count - 1 To 0 Step -1
            If UltraGrid2.Rows(i).Cells.Item("oznacen").Value Then
                ' Making the row active moves the OBRACUN1 binding position, so Current on the
                ' next line is that same row.
                UltraGrid2.ActiveRow = UltraGrid2.Rows(i)
                Dim cm As DataRowView = CType(BindingContext.Item(ObracunDataSet1, "OBRACUN1").Current, DataRowView)
                cm.Delete()
            End If
        Next
        Try
            daObracun.Update(ObracunDataSet1)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' Zero rows left means the calculation has no workers, so its header is removed too.
        If ObracunDataSet1.OBRACUN1.Rows.Count = 0 Then
            Dim cm As DataRowView = CType(BindingContext.Item(ObracunDataSet1, "OBRACUN").Current, DataRowView)
            cm.Delete()
            ' EndCurrentEdit commits the header deletion to the data set before the second Update
            ' writes it.
            Me.BindingContext.Item(ObracunDataSet1, "OBRACUN").EndCurrentEdit()
            Try
                daObracun.Update(ObracunDataSet1)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            ZapocniPonovo()
        End If
        m_bDisablePosCHange = False
        m_cm_PositionChanged(Nothing, Nothing)
        Application.DoEvents()
        Cursor = Windows.Forms.Cursors.Default

    End Sub
    ''' <summary>
    ''' Deletes all rows of one calculation code from OBRACUN5, OBRACUN4, OBRACUN6, OBRACUN3,
    ''' OBRACUN2 and OBRACUN1, in that order, reusing one command and one parameter. OBRACUN1 is
    ''' cleared last; the OBRACUN header and OBRACUN7 and OBRACUN8 are left untouched.
    ''' </summary>
    Private Sub ObrisiRadnika(ByVal sifraobr As String)
        Dim cmd As New SqlCommand
        Dim connection As New SqlConnection
        connection.ConnectionString = ZalbeNex.Configuration.ConnectionString


        cmd.Connection = connection
        cmd.CommandType = CommandType.Text
        cmd.Parameters.Add("@idobracun", SqlDbType.VarChar).Value = sifraobr
        connection.Open()
        cmd.CommandText = "DELETE FROM OBRACUN5 WHERE IDOBRACUN = @idobracun"
        cmd.ExecuteNonQuery()
        cmd.CommandText = "DELETE FROM OBRACUN4 WHERE IDOBRACUN = @idobracun"
        cmd.ExecuteNonQuery()
        cmd.CommandText = "DELETE FROM OBRACUN6 WHERE IDOBRACUN = @idobracun"
        cmd.ExecuteNonQuery()
        cmd.CommandText = "DELETE FROM OBRACUN3 WHERE IDOBRACUN = @idobracun"
        cmd.ExecuteNonQuery()
        cmd.CommandText = "DELETE FROM OBRACUN2 WHERE IDOBRACUN = @idobracun"
        cmd.ExecuteNonQuery()
        cmd.CommandText = "DELETE FROM OBRACUN1 WHERE IDOBRACUN = @idobracun"
        cmd.ExecuteNonQuery()
        connection.Close()
    End Sub
    ''' <summary>
    ''' Returns the form to the state for starting a new calculation. The header is unlocked, the
    ''' first tab is selected and the start button is relabelled with its Tag cleared. The data sets
    ''' are emptied and the worker list is reloaded.
    ''' </summary>
    Public Sub ZapocniPonovo()
        MogucaIzmjenaZaglavljaObracuna(True)
        UltraTabControl1.SelectedTab = UltraTabControl1.Tabs(0)
        ubtnZapocniObracun.Text = "F9 - Započni obračun s označenim radnicima"
        ubtnZapocniObracun.Tag = ""
        moguceispravke = False
        ' zadnjiobracun sets only month, year and description, so clearing sifraobracuna right
        ' after it leaves the code empty.
        zadnjiobracun()
        sifraobracuna.Value = ""
        RadnikDataSet1.Clear()
        DsRekapitulacija1.Clear()
        daradnik.Fill(RadnikDataSet1)
        ' Reapplies the active-only worker filter to the freshly filled RadnikDataSet1.
        Parametri_PrikaziSamoAktivne()
        ObracunDataSet1.Clear()
        ' The date is reset to 1 January 1900 rather than left empty.
        DATUMOBRACUNASTAZA.Value = DateSerial(1900, 1, 1)
        Application.DoEvents()
        ' The flags are true only while the two boxes are being unchecked and are lowered right
        ' afterwards; the reliefs and deductions are switched off with the boxes.
        obracunavaolaksice = False : obracunavaobustave = False
        suspend_checkbox2 = True
        suspend_checkbox3 = True
        CheckBox2.Checked = False
        CheckBox3.Checked = False
        suspend_checkbox2 = False
        suspend_checkbox3 = False
    End Sub
End Class
