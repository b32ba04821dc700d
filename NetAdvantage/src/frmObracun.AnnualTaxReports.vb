' Handles several steps of a yearly settlement on the frmObracun form: restoring the selected
' worker's ObracunatiPorez and ObracunatiPrirez values from their PPP copies, building two Crystal
' reports from marked grid workers, storing the VolonterskiRad flag for the run and for a worker,
' and printing rptRekapDoprinosa. The run is always identified by sifraobracuna, and workers come
' from UltraGrid2 rows through their IdRadnik cell.
' GodisnjiObracunPoreza_Izvjestaj_DohvatiPodatkeDNR fills the shared povratPorezaDS field, or sets
' it to Nothing, and each report method must call it and test that field before binding. Report
' headers take company fields from the first row of dskorisnik.KORISNIK.
Imports ZalbeNex
Imports GarraBexComponents
Imports ZalbeNexBusinessFramework
Imports ValleVan.Win.Helper
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Windows.Forms
Imports CrystalDecisions.ReportSource
Imports VGHelper

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Excel

Partial Public Class frmObracun
  Inherits System.Windows.Forms.Form


#Region " Obracun "

  Private Sub GodisnjiObracunPoreza_RacunajObustave()

  End Sub

  Private Sub unesiIspravkeButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles unesiIspravkeButton.Click
    ' Usnimo promjene u bazu i ponovo uradimo obracun
    Dim ispravakPoreza As Decimal = Decimal.Parse(ispravakPorezText.Text)
    Dim ispravakPrireza As Decimal = Decimal.Parse(ispravakPrirezText.Text)
    GodisnjiObracunPoreza_IzmjeniObracunPlace(ispravakPoreza, ispravakPrireza, True)
  End Sub

  ''' <summary>
  ''' Puts the saved PPP values back into the live columns for the selected worker in the current
  ''' run, then reloads the run's data and selects the same grid position again.
  ''' </summary>
  Private Sub cancelButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cancelButtonBtn.Click
    ' Vratimo duplikat_ispravke_poreza u ispravke_poreza
    Dim obracunString As String = sifraobracuna.Text
    Dim godinaObracuna As Integer = Val(godinaisplate.Text)
    ' Needs a selected grid row, because Selected.Rows(0) throws when the selection is empty.
    Dim idRadnik As Integer = CType(Me.UltraGrid2.Selected.Rows(0).Cells("IdRadnik").Value, Integer)
    Dim sql As String
    Dim dbc As New SqlConnection(g_sCnnString)
    ' SQL Server evaluates the right-hand sides from the values the row had before the update, so
    ' ObracunatiPrirez receives the old PPP value before that column becomes NULL. Because of the
    ' IS NOT NULL filter, rows with no saved copy stay unchanged, and a second run changes
    ' nothing.
    sql = "UPDATE OBRACUN1 SET ObracunatiPrirez = ObracunatiPrirezPPP, ObracunatiPrirezPPP = NULL WHERE IdObracun = @IdObracun AND IdRadnik = " & idRadnik.ToString & " AND ObracunatiPrirezPPP IS NOT NULL"
    Dim dbcmd As New SqlCommand(sql, dbc)
    dbcmd.Parameters.AddWithValue("@IdObracun", obracunString)
    ' The same connection is opened for each command and closed after it, so the two updates run
    ' one after the other on separate open periods.
    If dbc.State <> ConnectionState.Open Then dbc.Open()
    dbcmd.ExecuteNonQuery()
    dbc.Close()
    ' Makes the same restore for the porez columns in OBRACUN4, where each row of the worker in
    ' the run is handled independently.
    sql = "UPDATE OBRACUN4 SET ObracunatiPorez = ObracunatiPorezPPP, ObracunatiPorezPPP = NULL WHERE IdObracun = @IdObracun AND IdRadnik = " & idRadnik.ToString & " AND ObracunatiPorezPPP IS NOT NULL"
    dbcmd = New SqlCommand(sql, dbc)
    dbcmd.Parameters.AddWithValue("@IdObracun", obracunString)
    If dbc.State <> ConnectionState.Open Then dbc.Open()
    dbcmd.ExecuteNonQuery()
    dbc.Close()


    ' The position is taken before the dataset is cleared, so the reselection after the refill is
    ' by row index, not by IdRadnik.
    Dim selRow As Integer = UltraGrid2.Rows.IndexOf(Me.UltraGrid2.Selected.Rows(0))

    Dim f As frmStatus = New frmStatus
    f.Show("Vraćanje poreza i prireza radnika")
    ' Clearing before FillByIDOBRACUN keeps rows from the earlier load from staying next to the
    ' reloaded ones.
    Me.ObracunDataSet1.Clear()
    daObracun.FillByIDOBRACUN(Me.ObracunDataSet1, obracunString)
    f.Close()

    Me.UltraGrid2.Rows(selRow).Selected = True

  End Sub

#End Region


  Private Sub GodisnjiObracunPoreza_Izvjestaj_SpecPovrataPoreza()

  End Sub
  ''' <summary>
  ''' Builds rptGodisnjiObracunPoreza_Dnr from the rows fetched for the marked, eligible workers of
  ''' the year in godinaisplate and shows it modally. Parameters are set on the same report object
  ''' given to the viewer, before ShowDialog displays it.
  ''' </summary>
  Private Sub GodisnjiObracunPoreza_Izvjestaj_DNR()
    Dim godina As Integer = Val(Me.godinaisplate.Text)
    GodisnjiObracunPoreza_Izvjestaj_DohvatiPodatkeDNR(godina)

    ' Nothing here means no marked row passed GodisnjiObracunPoreza_ProvjeriRadnika, so no report
    ' is created.
    If Me.povratPorezaDS Is Nothing Then
      MessageBox.Show("Niste odabrali niti jednog radnika.", "Pogrešan odabir", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      Exit Sub
    End If

    Dim rptGodisnjiDS As New rptGodisnjiObracunPoreza_Dnr
    rptGodisnjiDS.SetDataSource(Me.povratPorezaDS)
    Dim f As New frmPregledIzvjestaja
    f.koji_izvjestaj(rptGodisnjiDS)

    ' Joins address and place with a bare comma, so "A" and "B" give "A,B".
    Dim adresa As String = dskorisnik.KORISNIK.Rows(0)("KORISNIK1ADRESA") + "," + dskorisnik.KORISNIK.Rows(0)("KORISNIK1MJESTO")

    rptGodisnjiDS.SetParameterValue("Godina", godina.ToString)
    rptGodisnjiDS.SetParameterValue("Naziv", dskorisnik.KORISNIK.Rows(0)("KORISNIK1NAZIV"))
    rptGodisnjiDS.SetParameterValue("OIB", dskorisnik.KORISNIK.Rows(0)("OIBKORISNIK"))
    rptGodisnjiDS.SetParameterValue("Adresa", adresa)

    f.ShowDialog()

  End Sub

  ''' <summary>
  ''' Follows the same steps as the DNR report and uses the same data fetch, but binds
  ''' rptGodisnjiObracunPoreza_Analitika.
  ''' </summary>
  Private Sub GodisnjiObracunPoreza_Izvjestaj_Analitika()
    Dim godina As Integer = Val(Me.godinaisplate.Text)
    GodisnjiObracunPoreza_Izvjestaj_DohvatiPodatkeDNR(godina)

    If Me.povratPorezaDS Is Nothing Then
      MessageBox.Show("Niste odabrali niti jednog radnika.", "Pogrešan odabir", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      Exit Sub
    End If

    Dim rptGodisnjiDS As New rptGodisnjiObracunPoreza_Analitika
    rptGodisnjiDS.SetDataSource(Me.povratPorezaDS)
    Dim f As New frmPregledIzvjestaja
    f.koji_izvjestaj(rptGodisnjiDS)

    Dim adresa As String = dskorisnik.KORISNIK.Rows(0)("KORISNIK1ADRESA") + "," + dskorisnik.KORISNIK.Rows(0)("KORISNIK1MJESTO")

    rptGodisnjiDS.SetParameterValue("Godina", godina.ToString)
    rptGodisnjiDS.SetParameterValue("Naziv", dskorisnik.KORISNIK.Rows(0)("KORISNIK1NAZIV"))
    rptGodisnjiDS.SetParameterValue("OIB", dskorisnik.KORISNIK.Rows(0)("OIBKORISNIK"))
    rptGodisnjiDS.SetParameterValue("Adresa", adresa)


    f.ShowDialog()
  End Sub

  ''' <summary>
  ''' Collects the IdRadnik of each row that is marked in Oznacen and accepted by
  ''' GodisnjiObracunPoreza_ProvjeriRadnika into a comma list, then loads one row per year,
  ''' municipality, worker, month and run into a new povratPorezaDS. With no qualifying row it sets
  ''' povratPorezaDS to Nothing and returns, so the query never gets an empty IN list.
  ''' </summary>
  Private Sub GodisnjiObracunPoreza_Izvjestaj_DohvatiPodatkeDNR(ByVal godina As Integer)
    Dim pogodni As Boolean = False

    Dim radnici As String = ""
    For iRed As Integer = 0 To Me.UltraGrid2.Rows.Count - 1
      Dim sifraRadnika As Integer = CType(Me.UltraGrid2.Rows(iRed).Cells("IdRadnik").Value, Integer)
      ' VB And evaluates both operands, so GodisnjiObracunPoreza_ProvjeriRadnika is called for
      ' every grid row, marked or not.
      If CType(Me.UltraGrid2.Rows(iRed).Cells("Oznacen").Value, Boolean) And GodisnjiObracunPoreza_ProvjeriRadnika(sifraRadnika) Then
        pogodni = True
        ' A comma goes before each id except the first, so workers 12 and 47 give "12,47".
        If radnici.Length > 0 Then radnici &= ","
        radnici &= sifraRadnika.ToString()
      End If
    Next

    If Not pogodni Then
      Me.povratPorezaDS = Nothing
      Exit Sub
    End If

    Me.povratPorezaDS = New DataSet

    Dim obracunString As String = sifraobracuna.Text

    Dim dbc As New SqlConnection(g_sCnnString)
    ' Scalar subqueries add up the run's amounts for each worker from OBRACUN2, OBRACUN3, OBRACUN4
    ' and OBRACUN6, and IsNull turns a missing sum into 0. The Corr columns come from
    ' GodisnjiObracunPoreza for the same year and worker through MAX, because of the GROUP BY.
    ' PorezOrg and PrirezOrg add up the PPP columns that cancelButton_Click restores from. The
    ' WHERE test on r.IdRadnik drops rows with no matching RADNIK, so that LEFT JOIN acts as an
    ' inner join.
    Dim sql As String = "SELECT " & _
       "   o.GodinaIsplate, " & _
       "   o1.IdRadnik        As IdRadnik, " & _
       "   o1.SifraOpcineStanovanja        As SifraOpcine, " & _
       "    MAX(op.NazivOpcine)        As Opcina, " & _
       "   o.MjesecIsplate, " & _
       "   CAST(o.GodinaIsplate + '-' + o.MjesecIsplate + '-01' as DATETIME)        As DatumIsplate, " & _
       "   o.IdObracun        As IdObracun, " & _
       "   MAX(r.Ime)        As ImeRadnik, " & _
       "   MAX(r.Prezime)        As PrezimeRadnik, " & _
       "   MAX(r.OIB)        As OIBRadnik, " & _
       "   MAX(r.Ulica + ' ' + r.KucniBroj + ', ' + r.Mjesto)        As AdresaRadnik, " & _
       "   IsNull((SELECT Sum(o2.ObrIznos) FROM OBRACUN2 o2 WHERE o.IdObracun = o2.IdObracun AND o1.IdRadnik = o2.IdRadnik AND o2.IdVrstaElementa = 2) , 0)        As Bruto, " & _
       "   IsNull((SELECT Sum(o3.ObracunatiDoprinos) FROM OBRACUN3 o3 WHERE o.IdObracun = o3.IdObracun AND o1.IdRadnik = o3.IdRadnik AND o3.IdDoprinos IN (1, 3)) , 0)        As DoprinosiMIO1, " & _
       "   IsNull((SELECT Sum(o3.ObracunatiDoprinos) FROM OBRACUN3 o3 WHERE o.IdObracun = o3.IdObracun AND o1.IdRadnik = o3.IdRadnik AND o3.IdDoprinos =2) , 0)        As DoprinosiMIO2, " & _
       "   IsNull((SELECT Sum(o3.ObracunatiDoprinos) FROM OBRACUN3 o3 WHERE o.IdObracun = o3.IdObracun AND o1.IdRadnik = o3.IdRadnik AND NOT o3.IdDoprinos IN (1, 2, 3)) , 0)        As DoprinosiOstalo, " & _
       "   IsNull(Sum(o1.IskoristenoOO), 0)        As Odbitak, " & _
       "   IsNull((SELECT Sum(o6.IznosOlaksice) FROM OBRACUN6 o6 WHERE o.IdObracun = o6.IdObracun AND o1.IdRadnik = o6.IdRadnik) , 0)        As Olaksice, " & _
       "   IsNull((SELECT Sum(o4.OsnovicaPorez) FROM OBRACUN4 o4 WHERE o.IdObracun = o4.IdObracun AND o1.IdRadnik = o4.IdRadnik) , 0)        As Osnovica, " & _
       "   IsNull((SELECT Sum(o4.ObracunatiPorez) FROM OBRACUN4 o4 WHERE o.IdObracun = o4.IdObracun AND o1.IdRadnik = o4.IdRadnik) , 0)        As Porez, " & _
       "   IsNull(Sum(o1.ObracunatiPrirez), 0)        As Prirez, " & _
       "   IsNull(MAX(gop.Odbitak), 0)        As OdbitakCorr, " & _
       "   IsNull(MAX(gop.Olaksice), 0)        As OlaksiceCorr, " & _
       "   IsNull(MAX(gop.PoreznaOsnovica), 0)        As PoreznaOsnovicaCorr, " & _
       "   IsNull((SELECT Sum(o4.ObracunatiPorezPPP) FROM OBRACUN4 o4 WHERE o.IdObracun = o4.IdObracun AND o1.IdRadnik = o4.IdRadnik) , 0)        As PorezOrg, " & _
       "   IsNull(Sum(o1.ObracunatiPrirezPPP), 0)        As PrirezOrg " & _
       "FROM OBRACUN o " & _
       "LEFT JOIN OBRACUN1 o1 ON o.IdObracun = o1.IdObracun " & _
       " LEFT JOIN GodisnjiObracunPoreza gop ON o.GodinaIsplate = gop.Godina AND o1.IdRadnik = gop.IdRadnik" & _
       " LEFT JOIN RADNIK r ON r.IdRadnik = o1.IdRadnik" & _
       " LEFT JOIN OPCINA op ON op.IdOpcine = o1.SifraOpcineStanovanja" & _
       " WHERE " & _
       "   o.GodinaIsplate = " & godina.ToString & " AND " & _
       "   r.IdRadnik IN (" & radnici & ")" & _
       " GROUP BY " & _
       "    o.GodinaIsplate, o1.SifraOpcineStanovanja, o1.IdRadnik, o.MjesecIsplate, o.IdObracun" & _
       " ORDER BY " & _
       "    o.GodinaIsplate, o1.SifraOpcineStanovanja, o1.IdRadnik, o.MjesecIsplate, o.IdObracun "
    Dim da As New SqlDataAdapter(sql, dbc)

    Me.povratPorezaDS.Clear()
    ' SqlDataAdapter.Fill opens the closed connection itself, closes it again, and puts the result
    ' into a new table in the dataset.
    da.Fill(Me.povratPorezaDS)
  End Sub

#Region " Obracun "

  ''' <summary>
  ''' Only a Yes answer enables the three action buttons and hides the warning panel; No leaves the
  ''' form as it was.
  ''' </summary>
  Private Sub forceButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles forceButton.Click
    If MessageBox.Show("Želite li svejedno obračunati povrat poreza radniku?", "Forsiraj obračun", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
      Me.unesiUObracunButton.Enabled = True
      Me.unesiIspravkeButton.Enabled = True
      Me.cancelButtonBtn.Enabled = True
      Me.obracunPorezaWarningPanel.Visible = False
    End If
  End Sub

#End Region

#Region " Volonterski Rad "
  ''' <summary>
  ''' Writes 1 or 0 to OBRACUN.VolonterskiRad for the current run on every change. WinForms also
  ''' raises CheckedChanged when code sets Checked, so loading the box from the database writes the
  ''' value back.
  ''' </summary>
  Private Sub chkVolonterskiRad_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkVolonterskiRad.CheckedChanged
    Dim obracunString As String = sifraobracuna.Text
    Dim dbc As New SqlConnection(g_sCnnString)
    Dim sql As String
    If chkVolonterskiRad.Checked Then
      sql = "UPDATE OBRACUN SET VolonterskiRad = 1 WHERE IdObracun = @IdObracun"
    Else
      sql = "UPDATE OBRACUN SET VolonterskiRad = 0 WHERE IdObracun = @IdObracun"
    End If
    Dim dbcmd As New SqlCommand(sql, dbc)
    dbcmd.Parameters.AddWithValue("@IdObracun", obracunString.ToString)
    If dbc.State <> ConnectionState.Open Then dbc.Open()
    dbcmd.ExecuteNonQuery()
    dbc.Close()
  End Sub

  ''' <summary>
  ''' Stores the box state in the OBRACUN1 row of the selected worker in the current run, and needs
  ''' a selected grid row.
  ''' </summary>
  Private Sub chkVolonterskiRadRadnik_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkVolonterskiRadRadnik.CheckedChanged
    Dim obracunString As String = sifraobracuna.Text
    Dim idRadnik As Integer = CType(Me.UltraGrid2.Selected.Rows(0).Cells("IdRadnik").Value, Integer)
    Dim dbc As New SqlConnection(g_sCnnString)
    Dim sql As String
    If chkVolonterskiRadRadnik.Checked Then
      sql = "UPDATE OBRACUN1 SET VolonterskiRad = 1 WHERE IdObracun = @IdObracun AND IdRadnik = " & idRadnik.ToString
    Else
      sql = "UPDATE OBRACUN1 SET VolonterskiRad = 0 WHERE IdObracun = @IdObracun AND IdRadnik = " & idRadnik.ToString
    End If
    Dim dbcmd As New SqlCommand(sql, dbc)
    dbcmd.Parameters.AddWithValue("@IdObracun", obracunString.ToString)
    If dbc.State <> ConnectionState.Open Then dbc.Open()
    dbcmd.ExecuteNonQuery()
    dbc.Close()
  End Sub

  ''' <summary>
  ''' The CASE returns 1 only when the stored value is 1, so NULL or any other value reads as 0. If
  ''' no OBRACUN row matches, ExecuteScalar returns Nothing, which converts to 0.
  ''' </summary>
  Private Function getVolonterskiRad() As Integer
    Dim obracunString As String = sifraobracuna.Text
    Dim dbc As New SqlConnection(g_sCnnString)
    Dim sql As String
    sql = "SELECT CASE WHEN VolonterskiRad = 1 THEN 1 ELSE 0 END FROM OBRACUN WHERE IdObracun = @IdObracun"
    Dim dbcmd As New SqlCommand(sql, dbc)
    dbcmd.Parameters.AddWithValue("@IdObracun", obracunString.ToString)
    If dbc.State <> ConnectionState.Open Then dbc.Open()
    Dim volontersiRadChecked As Integer = dbcmd.ExecuteScalar()
    dbc.Close()
    Return volontersiRadChecked
  End Function

  ''' <summary>
  ''' Reads the flag the same way for the selected worker's OBRACUN1 row, and needs a selected grid
  ''' row.
  ''' </summary>
  Private Function getSelectedVolonterskiRad() As Integer
    Dim obracunString As String = sifraobracuna.Text
    Dim idRadnik As Integer = CType(Me.UltraGrid2.Selected.Rows(0).Cells("IdRadnik").Value, Integer)
    Dim dbc As New SqlConnection(g_sCnnString)
    Dim sql As String
    sql = "SELECT CASE WHEN VolonterskiRad = 1 THEN 1 ELSE 0 END FROM OBRACUN1 WHERE IdObracun = @IdObracun AND IdRadnik = " & idRadnik.ToString
    Dim dbcmd As New SqlCommand(sql, dbc)
    dbcmd.Parameters.AddWithValue("@IdObracun", obracunString.ToString)
    If dbc.State <> ConnectionState.Open Then dbc.Open()
    Dim volontersiRadChecked As Integer = dbcmd.ExecuteScalar()
    dbc.Close()
    Return volontersiRadChecked
  End Function
#End Region

#Region "Other Isplate"

  ''' <summary>
  ''' Prints rptRekapDoprinosa for the marked workers of the current run, using the tables already
  ''' loaded in ObracunDataSet1 instead of a new query.
  ''' </summary>
  Private Sub UltraButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton1.Click

    If Me.BrojOznacenihRadnika = 0 Then
      MessageBox.Show("Nema označenih radnika za izvršavanje ove akcije!", "Zadaci na označenim radnicima", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      Exit Sub
    End If

    Me.Cursor = Cursors.WaitCursor

    Dim selFormula As String = ""
    For i As Integer = 0 To Me.UltraGrid2.Rows.Count - 1
      If CBool(Me.UltraGrid2.Rows(i).Cells("oznacen").Value) Then
        If selFormula <> "" Then selFormula &= " OR "
        ' Marked workers 12 and 47 give "{OBRACUN1.IDRADNIK} = 12 OR {OBRACUN1.IDRADNIK} = 47".
        selFormula &= "{OBRACUN1.IDRADNIK} = " & Me.UltraGrid2.Rows(i).Cells("IDRADNIK").Value.ToString
      End If
    Next

    Dim rpt As New rptRekapDoprinosa
    rpt.Database.Tables("OBRACUN").SetDataSource(Me.ObracunDataSet1.OBRACUN)
    rpt.Database.Tables("OBRACUN1").SetDataSource(Me.ObracunDataSet1.OBRACUN1)
    rpt.Database.Tables("OBRACUN2").SetDataSource(Me.ObracunDataSet1.OBRACUN2)
    rpt.Database.Tables("OBRACUN3").SetDataSource(Me.ObracunDataSet1.OBRACUN3)
    rpt.Database.Tables("OBRACUN4").SetDataSource(Me.ObracunDataSet1.OBRACUN4)
    rpt.Database.Tables("OBRACUN5").SetDataSource(Me.ObracunDataSet1.OBRACUN5)
    rpt.Database.Tables("OBRACUN6").SetDataSource(Me.ObracunDataSet1.OBRACUN6)
    rpt.Database.Tables("OBRACUN7").SetDataSource(Me.ObracunDataSet1.OBRACUN7)
    rpt.RecordSelectionFormula = "{OBRACUN.IDOBRACUN} = '" & sifraobracuna.Value & "'"
    If selFormula <> "" Then
      ' The parentheses make the whole OR list apply under the run filter; without them AND would
      ' bind only to the first worker term.
      rpt.RecordSelectionFormula &= " AND (" & selFormula & ")"
    End If
    rpt.SetParameterValue("NAZIV_FIRME", Me.dskorisnik.KORISNIK.Rows(0)("KORISNIK1NAZIV"))
    rpt.SetParameterValue("ADRESA_FIRME", Me.dskorisnik.KORISNIK.Rows(0)("KORISNIK1ADRESA"))
    rpt.SetParameterValue("ADRESA_FIRME2", Me.dskorisnik.KORISNIK.Rows(0)("KORISNIK1MJESTO"))
    rpt.SetParameterValue("MATICNI_BROJ", Me.dskorisnik.KORISNIK.Rows(0)("MBKORISNIK"))
    rpt.SetParameterValue("TELEFON", Me.dskorisnik.KORISNIK.Rows(0)("KONTAKTTELEFON"))
    rpt.SetParameterValue("FAX", Me.dskorisnik.KORISNIK.Rows(0)("KONTAKTFAX"))
    rpt.SetParameterValue("OIB_FIRME", Me.dskorisnik.KORISNIK.Rows(0)("OIBKORISNIK"))
    rpt.SetParameterValue("ZR_FIRME", Me.dskorisnik.KORISNIK.Rows(0)("KORISNIK1VBDI") & "-" & Me.dskorisnik.KORISNIK.Rows(0)("KORISNIK1ZIRO"))
    ' Val returns 0 for text that does not start with a number.
    rpt.SetParameterValue("MJ_FOND_SATI", Val(Me.mjesecnifondsati.Text))
    rpt.SetParameterValue("SortByName", False)
    rpt.SetParameterValue("StazUKoef", False)

    Dim f As New frmPregledIzvjestaja()
    f.koji_izvjestaj(rpt)
    f.ShowDialog()

    ' The wait cursor stays on until the modal preview closes.
    Me.Cursor = Cursors.Default

  End Sub

#End Region


  ''' <summary>
  ''' Pairs a SifraOpcine with a decimal Total, both 0 until Postavi sets them together.
  ''' </summary>
  Public Class OpcinaSaldo
    Public SifraOpcine As Integer = 0
    Public Total As Decimal = 0
    Public Sub Postavi(ByVal sifOpcine As Integer, ByVal iznosTotal As Decimal)
      Me.SifraOpcine = sifOpcine
      Me.Total = iznosTotal
    End Sub
    Sub New()
    End Sub
  End Class

End Class
