' Manages the order rows for one selected calculation. Picking a code in sifraobracuna loads its
' VIRMANI rows, offers to regenerate them, and copies the shared payer and date fields from the
' first row into the header controls. Explorer-bar item keys dispatch to print, file and report
' routines that work on VirmaniDataSet1, mostly on the marked rows (OZNACEN = 1). Grid edits and
' double-click toggles reach the database through davirmani after the current binding edit is
' ended. The payer radio buttons set izvordokumenta and control the reference panel, whose link
' writes a composed reference into the marked rows.
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient
Imports VGHelper.InfraCustom
Imports VGHelper.DBFunkcije

Partial Public Class frmVirmaniNEWCONCEPTNEWCONCEPT
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Only the first row is read, since payer, dates and source are treated as common to all rows;
	''' with no rows the header controls keep their earlier values.
	''' </summary>
	Private Sub PrikaziZajednickePodatkeVirmana()
		If VirmaniDataSet1.VIRMANI.Rows.Count > 0 Then
			Me.lblPlatitelj.Text = VirmaniDataSet1.VIRMANI.Rows(0)("pla1") & ", " & VirmaniDataSet1.VIRMANI.Rows(0)("pla2") & ", " & VirmaniDataSet1.VIRMANI.Rows(0)("pla3")
			Me.lblZiroRacunPlatitelja.Text = VirmaniDataSet1.VIRMANI.Rows(0)("brojracunapla")

			Me.DATUMPREDAJE.Value = VirmaniDataSet1.VIRMANI.Rows(0)("datumpodnosenja")
			Me.DATUMIZVRSENJA.Value = VirmaniDataSet1.VIRMANI.Rows(0)("datumvalute")
			Me.izvordokumenta.Value = VirmaniDataSet1.VIRMANI.Rows(0)("izvordokumenta")

			' Any value other than "701" selects rbtnIsplatiteljRiznica; setting Checked fires the
			' CheckedChanged handlers below, which write izvordokumenta back.
			If Me.izvordokumenta.Value = "701" Then
				Me.rbtnIsplatiteljKorisnik.Checked = True
			Else
				Me.rbtnIsplatiteljRiznica.Checked = True
			End If
		End If
	End Sub

	''' <summary>
	''' Regenerates rows for the calculation in odabrani: brisi_virmane runs first, then the local
	''' table is emptied and the pending binding edit closed so the grid holds no stale row before
	''' Virmani_obracun runs. An error from EndCurrentEdit is only shown, and regeneration still
	''' continues.
	''' </summary>
	Private Sub StvoriPonovnoVirmane()
		brisi_virmane(Me.odabrani)
		Me.VirmaniDataSet1.VIRMANI.Clear()
		Try
			Me.BindingContext(Me.VirmaniDataSet1.VIRMANI).EndCurrentEdit()
		Catch ex As Exception
			MsgBox(ex.Message)
		End Try
		Virmani_obracun(Me.odabrani)
	End Sub

	Private Sub Hub11Laserski()
		' Compute counts rows whose OZNACEN is 1, so zero means nothing is marked and no report is
		' built.
		If VirmaniDataSet1.VIRMANI.Compute("count(oznacen)", "OZNACEN=1") = 0 Then
			MsgBox("Nema označenih virmana!")
		Else
			Dim Rpt As New rptnovivirmanilaser
			Dim m_iXpozicija As Decimal
			Dim m_iYpozicija As Decimal
			Dim crPageMargins As CrystalDecisions.Shared.PageMargins
			Dim frm As New frmPregledIzvjestaja
			Dim appSettings As System.Configuration.AppSettingsReader
			Dim appSettings2 As System.Configuration.AppSettingsReader

			crPageMargins = New CrystalDecisions.Shared.PageMargins
			appSettings = New System.Configuration.AppSettingsReader
			appSettings2 = New System.Configuration.AppSettingsReader

			' TOP and LEFT come from the application config as strings; GetValue throws if a key
			' is missing.
			Dim m_sYpozicija As String = appSettings.GetValue("TOP", GetType(System.String))
			Dim m_sXpozicija As String = appSettings.GetValue("LEFT", GetType(System.String))

			' Dots become commas before CDec, which parses with the current culture, so "1.5"
			' becomes "1,5" for a culture whose decimal separator is a comma.
			m_sYpozicija = m_sYpozicija.Replace(".", ",")
			m_sXpozicija = m_sXpozicija.Replace(".", ",")

			' Worked example: a TOP of 1,5 gives 1.5 × 566.9291338582677 ≈ 850.39, which
			' Convert.ToInt32 rounds to 850 for topMargin.
			m_iYpozicija = CDec(m_sYpozicija) * 566.9291338582677
			m_iXpozicija = CDec(m_sXpozicija) * 566.9291338582677

			crPageMargins.topMargin = Convert.ToInt32(m_iYpozicija)
			crPageMargins.leftMargin = Convert.ToInt32(m_iXpozicija)

			Rpt.PrintOptions.ApplyPageMargins(crPageMargins)

			' ovisno da li je check (obracunske table) čekiran
			If Not Me.CheckBox1.Checked Then
				' Objects 8 and 9 of Section5 are hidden by position when CheckBox1 is clear, so
				' reordering that section's objects in the report changes what gets hidden.
				Rpt.ReportDefinition.Sections("Section5").ReportObjects(8).ObjectFormat.EnableSuppress = True
				Rpt.ReportDefinition.Sections("Section5").ReportObjects(9).ObjectFormat.EnableSuppress = True
			End If

			' The whole dataset is bound, not only the marked rows.
			Rpt.SetDataSource(VirmaniDataSet1)
			frm.koji_izvjestaj(Rpt)
			frm.ShowDialog()
		End If
	End Sub

	''' <summary>
	''' Passes the calculation code and an account from ZiroRacunKorisnika, chosen by whether
	''' rbtnIsplatiteljRiznica is checked, to the dialog.
	''' </summary>
	Private Sub Disketa(Optional ByVal type As String = "default")
		Dim frm As New frmDisketaOdaberiBanku
		frm.gm_sIDObracun = sifraobracuna.Text
		frm.gm_sZiro = ZiroRacunKorisnika(rbtnIsplatiteljRiznica.Checked)
		frm.ShowDialog()
	End Sub

	''' <summary>
	''' Each item key maps to one routine, and the 2013 keys call the same routine with "2013" as
	''' its type; unmatched keys do nothing.
	''' </summary>
	Private Sub UltraExplorerBar2_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar2.ItemClick
		Select Case e.Item.Key
			Case "hub1matricni"
				HUB1Matricni()
			Case "hub11matricni"
				HUB11Matricni()
			Case "hub11laserski"
				Hub11Laserski()
			Case "hub3matricni"
				Hub3Matricni()
			Case "hub3alaserski"
				Hub3ALaserski()
			Case "ispisizbrojni"
				Zbrojni_Nalog()
			Case "ispisizbrojni2013"
				Zbrojni_Nalog("2013")
			Case "zbrojninalog"
				IzradiDatotekuZbrojnogNaloga()
			Case "zbrojninalog2013"
				IzradiDatotekuZbrojnogNaloga("2013")
			Case "disketa"
				Disketa()
			Case "disketa2013"
				Disketa("2013")
			Case "prilog1"
				Prilog1()
			Case "OTVORIOBRACUN"
				Osvjezi()
			Case "lista"
				listaIpslatazasvebanke()
			Case "lista2013"
				listaIpslatazasvebanke("2013")
			Case "HZZODISKETA"
				' This dialog is built inline and receives only the calculation code.
				Dim frm As New frmDisketaHZZO
				frm.gm_sIDObracun = sifraobracuna.Value
				frm.ShowDialog()
		End Select
	End Sub

	Private Sub UltraExplorerBar1_GroupCollapsed(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.GroupEventArgs) Handles UltraExplorerBar1.GroupCollapsed
		SrediExplorerBar()
	End Sub

	Private Sub UltraExplorerBar1_GroupExpanded(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.GroupEventArgs) Handles UltraExplorerBar1.GroupExpanded
		SrediExplorerBar()
	End Sub

	''' <summary>
	''' Sizes the "lista" group's container to the bar height minus 37, falling back to 700 when
	''' that leaves 100 or less; e.g. a 500-high bar gives 463, while a 120-high bar gives 83 and so
	''' 700.
	''' </summary>
	Private Sub SrediExplorerBar()
		If UltraExplorerBar1 IsNot Nothing Then
			Dim height As Integer = Me.UltraExplorerBar1.Height - 37
			If height <= 100 Then
				height = 700
			End If
			Me.UltraExplorerBar1.Groups("lista").Settings.ContainerHeight = height
		End If
	End Sub

	''' <summary>
	''' Flips OZNACEN on the binding's current row, ends the edit so the DataRow holds the change,
	''' then saves the whole dataset through davirmani; a save error is only shown.
	''' </summary>
	Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
		Dim cmCurMngr As CurrencyManager = Me.BindingContext(VirmaniDataSet1, "VIRMANI")

		If cmCurMngr.Count > 0 Then
			Dim drv As DataRowView = cmCurMngr.Current
			If drv("oznacen") = True Then
				drv("oznacen") = False
			Else
				drv("oznacen") = True
			End If

			Me.BindingContext(VirmaniDataSet1, "VIRMANI").EndCurrentEdit()
			Try
				davirmani.Update(VirmaniDataSet1)
			Catch ex As Exception
				MsgBox(ex.Message)
			End Try

		End If

	End Sub

	''' <summary>
	''' Committing the grid row after each cell edit pushes the value into the bound DataRow at
	''' once; the database save happens in BeforeCellDeactivate.
	''' </summary>
	Private Sub UltraGrid1_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles UltraGrid1.AfterCellUpdate
		e.Cell.Row.Update()
	End Sub

	Private Sub Column_Changed(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)

	End Sub

#Region "ZA RAČUN RASHODA"
	''' <summary>
	''' Builds the payments recap: S_OD_REKAP_ISPLATA fills ISPLATE in a fresh dsTotaliUstanove for
	''' the current code, type picks the report variant, and header parameters come from Korisnik,
	''' KORISNIK and the first VIRMANI row. A fill error is shown, and the report still opens with
	''' whatever rows loaded.
	''' </summary>
	Sub listaIpslatazasvebanke(Optional ByVal type As String = "default")
		DsTotaliUstanove1 = New dsTotaliUstanove
		Dim cnnStr As String = ZalbeNex.Configuration.ConnectionString
		Dim cnn As New SqlConnection
		cnn.ConnectionString = cnnStr
		Me.S_OD_REKAP_ISPLATA.Connection = cnn
		Me.S_OD_REKAP_ISPLATA.Parameters("@IDOBRACUN").Value = Me.sifraobracuna.Value
		Dim da As New SqlDataAdapter
		da.SelectCommand = Me.S_OD_REKAP_ISPLATA
		da.SelectCommand.Connection = cnn
		da.SelectCommand.Parameters("@IDOBRACUN").Value = Me.sifraobracuna.Value

		DsTotaliUstanove1.ISPLATE.Clear()

		Try
			da.Fill(DsTotaliUstanove1.ISPLATE)
		Catch ex As Exception
			MsgBox(ex.Message)
		End Try

		Dim Rpt As CrystalDecisions.CrystalReports.Engine.ReportClass
		If type.Equals("2013") Then
			Rpt = New rptRekapIsplata2013
		Else
			Rpt = New rptRekapIsplata
		End If

		' Only ISPLATE rows whose ZBIRNINETO is true are printed.
		Rpt.RecordSelectionFormula = "{ISPLATE.ZBIRNINETO} = True"
		Rpt.SetDataSource(DsTotaliUstanove1)
		Dim frm As New frmPregledIzvjestaja

		Dim sqlCom As New SqlClient.SqlCommand("SELECT ISNULL(RKP, '') FROM Korisnik", cnn)
		' The connection is opened only when needed and closed straight after, so it is not held
		' while the report is shown.
		If cnn.State <> ConnectionState.Open Then cnn.Open()
		Dim rkp As String = sqlCom.ExecuteScalar()
		cnn.Close()
		Rpt.SetParameterValue("RKP", rkp)
		Rpt.SetParameterValue("OBRACUN", Me.odabrani)

		Dim da1 As New ZalbeNex.KORISNIKDataAdapter
		Dim ds1 As New ZalbeNex.KORISNIKDataSet
		da1.Fill(ds1)

		' Company fields come from the first KORISNIK row.
		Rpt.SetParameterValue("NAZIV_FIRME", ds1.KORISNIK.Rows(0)("KORISNIK1NAZIV"))
		Rpt.SetParameterValue("ADRESA_FIRME", ds1.KORISNIK.Rows(0)("KORISNIK1ADRESA"))
		Rpt.SetParameterValue("ADRESA_FIRME2", ds1.KORISNIK.Rows(0)("KORISNIK1MJESTO"))
		Rpt.SetParameterValue("MB", ds1.KORISNIK.Rows(0)("MBKORISNIK"))

		' The payer account comes from the first loaded order, and stays empty with none loaded.
		Rpt.SetParameterValue("BROJRACUNA", If(VirmaniDataSet1.VIRMANI.Rows.Count > 0, VirmaniDataSet1.VIRMANI.Rows(0)("brojracunapla"), String.Empty))
		Rpt.SetParameterValue("MODEL", "")
		Rpt.SetParameterValue("POZIV", "")
		Rpt.SetParameterValue("SIFRA", "")

		frm.koji_izvjestaj(Rpt)

		frm.ShowDialog()
	End Sub
#End Region

	''' <summary>
	''' CheckedChanged also fires when this button loses its check, so this handler runs when the
	''' other button is chosen too; then Checked is False and the panel is hidden. The panel is
	''' shown only while this button is checked and the code has 11 characters.
	''' </summary>
	Private Sub rbtnIsplatiteljKorisnik_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnIsplatiteljKorisnik.CheckedChanged
		Me.pozivizaduzenja.Checked = False
		Me.izvordokumenta.Value = "701"
		If sifraobracuna.Text.Length = 11 Then
			Me.autoPozivPanel.Visible = rbtnIsplatiteljKorisnik.Checked
		End If
	End Sub

	''' <summary>
	''' The panel is left alone here; the other handler hides it when this button takes the check.
	''' </summary>
	Private Sub rbtnIsplatiteljRiznica_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnIsplatiteljRiznica.CheckedChanged
		Me.pozivizaduzenja.Checked = True
		Me.izvordokumenta.Value = "530"
	End Sub

	''' <summary>
	''' Only on OK is odabrani stored, the code shown, the bars revealed and the rows loaded;
	''' setting sifraobracuna.Value also fires ValueChanged, which fills the month text before
	''' loading.
	''' </summary>
	Private Sub sifraobracuna_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles sifraobracuna.EditorButtonClick
		Dim frm As New frmPregledObracuna("PL")
		If frm.ShowDialog() = DialogResult.OK Then

			Me.odabrani = frm.OdabraniObracun
			Me.sifraobracuna.Value = Me.odabrani
			Me.UltraExplorerBar2.Visible = True
			Me.UltraExplorerBar1.Groups(1).Visible = True
			PrikaziVirmaneOdabranogObracuna()


		End If
	End Sub

	''' <summary>
	''' Loads rows for the code in sifraobracuna, then generates them when none exist or asks
	''' whether to regenerate existing ones. Header fields, purpose code, column widths and
	''' first-row selection are redone afterwards because regeneration replaces the rows they come
	''' from.
	''' </summary>
	Private Sub PrikaziVirmaneOdabranogObracuna()
		Me.VirmaniDataSet1.Clear()
		Me.SqlDataAdapter1.SelectCommand.Parameters(0).Value = Me.sifraobracuna.Value
		Me.SqlDataAdapter1.SelectCommand.Connection = cnn
		' Fill opens and closes the form-level cnn itself when it is closed.
		Me.SqlDataAdapter1.Fill(VirmaniDataSet1)

		PrilagodiSirinuKolonaPodacima(Me.UltraGrid1)
		PrikaziZajednickePodatkeVirmana()
		If Me.UltraGrid1.Rows.Count > 0 Then
			Me.UltraGrid1.Rows(0).Selected = True
			Me.UltraGrid1.Rows(0).Activated = True
		End If

		' With no stored rows, generation runs without asking.
		If VirmaniDataSet1.VIRMANI.Rows.Count = 0 Then
			' nema virmana, napuni
			StvoriPonovnoVirmane()
		Else
			If MessageBox.Show("Virmani za ovaj obračun su već prethodno stvoreni." _
					  & vbCrLf & "Ukoliko ste mijenjali obračun ili parametre virmana u međuvremenu, potrebno je ponovno stvoriti virmane." _
					  & vbCrLf & "Želite li to odmah učiniti tako da vam se učitaju novostvoreni virmani na temelju trenutnih podataka obračuna?", "Virmani", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
				StvoriPonovnoVirmane()
			End If
		End If

		PrikaziZajednickePodatkeVirmana()	   ' ovo dolje kod dinamičkog unosa potrebno zbog datume valute i podnošenja
		PostaviSifruNamjene()
		PrilagodiSirinuKolonaPodacima(Me.UltraGrid1)
		Me.UltraGrid1.Select()
		If Me.UltraGrid1.Rows.Count > 0 Then
			Me.UltraGrid1.Rows(0).Selected = True
			Me.UltraGrid1.Rows(0).Activated = True
		End If

	End Sub

	Private Sub frmVirmaniNEWCONCEPTNEWCONCEPT_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
		SrediExplorerBar()
	End Sub

	Private Sub ubtnVirmaniResetiraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubtnVirmaniResetiraj.Click
		PrilagodiSirinuKolonaPodacima(Me.UltraGrid1)
	End Sub


	Private Sub ubtnVirmaniOznaciSve_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubtnVirmaniOznaciSve.Click
		Me.Oznaci_Sve()
	End Sub

	Private Sub ubtnVirmaniMakniOznake_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubtnVirmaniMakniOznake.Click
		Me.Skini_Oznake()
	End Sub

#Region "EKSPRESNO DODANO UZ VIRMANE - PRILOG 1"
	''' <summary>
	''' Puts the count and sum of marked rows into the jubilee or the salary fields, depending on
	''' the calculation's month, and sets the current-account fields to zero.
	''' </summary>
	Private Sub Prilog1()

		Dim F As New frmVirmaniNaloziPrilog1
		Dim brOznacenih As Integer = 0
		Dim svotaOznacenih As Decimal = 0
		brOznacenih = N20(Me.VirmaniDataSet1.VIRMANI.Compute("COUNT(IDVIRMAN)", "OZNACEN = 1"))
		svotaOznacenih = N20(Me.VirmaniDataSet1.VIRMANI.Compute("SUM(IZNOS)", "OZNACEN = 1"))
		' provjeri sad da li je jubilarna ili placa
		Dim bJubilarna As Boolean = False
		Dim cnn As SqlClient.SqlConnection = New SqlConnection(g_sCnnString)
		Dim ComSql As SqlClient.SqlCommand
		Dim sText As String = "SELECT mjesecoBRACUNArsm FROM RSMA WHERE SIFRAOBRACUNARSM = @idobracun"
		ComSql = New SqlClient.SqlCommand(sText, cnn)
		ComSql.Parameters.Add("@idobracun", SqlDbType.VarChar).Value = sifraobracuna.Value
		cnn.Open()

		' A stored month of "00" selects the jubilee fields; any other month selects the salary
		' fields.
		bJubilarna = IIf(N2T(ComSql.ExecuteScalar, "") = "00", True, False)
		cnn.Close()
		If bJubilarna = True Then
			F.unueJubilarneBroj.Value = brOznacenih
			F.unueJubilarneSvota.Value = svotaOznacenih
		Else
			F.unuePlacaBroj.Value = brOznacenih
			F.unuePlacaSvota.Value = svotaOznacenih
		End If
		F.unueTekuciBroj.Value = 0
		F.unueTekuciSvota.Value = 0

		F.ShowDialog()
	End Sub

#End Region

	''' <summary>
	''' Adds a marked row with amount 0 and an 18-space recipient account, copying payer, dates,
	''' source and purpose code from the first row. Position is set to Count, past the last index,
	''' so the manager moves to the last row and the new row becomes current.
	''' </summary>
	Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton1.Click
		Dim dr As DataRow = VirmaniDataSet1.VIRMANI.NewRow()
		dr("sifraobracunavirman") = sifraobracuna.Text
		dr("namjena") = "Dodani virman"
		dr("datumpodnosenja") = VirmaniDataSet1.VIRMANI.Rows(0)("datumpodnosenja")
		dr("datumvalute") = VirmaniDataSet1.VIRMANI.Rows(0)("datumvalute")
		dr("izvordokumenta") = VirmaniDataSet1.VIRMANI.Rows(0)("izvordokumenta")
		dr("oznacen") = True
		dr("pla1") = VirmaniDataSet1.VIRMANI.Rows(0)("pla1")
		dr("pla2") = VirmaniDataSet1.VIRMANI.Rows(0)("pla2")
		dr("pla3") = VirmaniDataSet1.VIRMANI.Rows(0)("pla3")
		dr("iznos") = 0
		dr("brojracunapla") = VirmaniDataSet1.VIRMANI.Rows(0)("brojracunapla")
		' Those 18 spaces fail the account pattern checked in BeforeCellDeactivate, so once that
		' cell is active it must be filled in before focus can leave it.
		dr("brojracunapri") = Space(18)
		dr("HUB3_SIFRANAMJENE") = VirmaniDataSet1.VIRMANI.Rows(0)("HUB3_SIFRANAMJENE")
		dr("HUB3_HITNO") = False
		VirmaniDataSet1.VIRMANI.Rows.Add(dr)
		Me.BindingContext(VirmaniDataSet1, "VIRMANI").Position = Me.BindingContext(VirmaniDataSet1, "VIRMANI").Count
	End Sub

	''' <summary>
	''' A BROJRACUNAPRI value must be 7 digits, a hyphen and 10 digits, e.g. 1234567-1234567890;
	''' otherwise focus stays and nothing is saved. Any passing edit is committed and the whole
	''' dataset saved through davirmani, so this is where grid edits and added rows reach the
	''' database.
	''' </summary>
	Private Sub UltraGrid1_BeforeCellDeactivate(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles UltraGrid1.BeforeCellDeactivate
		Dim re As Object
		re = "^\d{7}-\d{10}$"
		If UltraGrid1.ActiveCell.Column.Key = "BROJRACUNAPRI" Then
			If Not System.Text.RegularExpressions.Regex.IsMatch(UltraGrid1.ActiveCell.Value, re) Then
				MsgBox("Greška kod unosa broja računa primatelja!")
				e.Cancel = True
				Exit Sub
			End If
		End If
		Me.BindingContext(Me.VirmaniDataSet1, "VIRMANI").EndCurrentEdit()
		Try
			davirmani.Update(Me.VirmaniDataSet1)
		Catch ex As Exception
			MsgBox(ex.Message)
		End Try
	End Sub

	''' <summary>
	''' At 11 characters, the month text becomes MjesecObracuna followed by characters 3 and 4 of
	''' GodinaObracuna, e.g. 05 and abcd give 05cd.
	''' </summary>
	Private Sub sifraobracuna_ValueChanged(sender As Object, e As EventArgs) Handles sifraobracuna.ValueChanged
		If sifraobracuna.Text.Length = 11 Then

			Dim sa As New SqlClient.SqlCommand("SELECT TOP 1 MjesecObracuna + SubString(GodinaObracuna, 3, 2) FROM Obracun WHERE IdObracun = @IdObracun", cnn)
			sa.Parameters.Add("@IdObracun", SqlDbType.VarChar).Value = sifraobracuna.Text
			If cnn.State <> ConnectionState.Open Then cnn.Open()
			Me.autoPozivMjesecText.Text = sa.ExecuteScalar()
			cnn.Close()
			Me.autoPozivPanel.Visible = rbtnIsplatiteljKorisnik.Checked
		End If
	End Sub

	Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click

	End Sub

	''' <summary>
	''' With a module chosen, each marked row gets the model text and a reference made of the
	''' autoPozivOibText text, the month text and the combo's zero-based index joined by hyphens,
	''' e.g. 12345-05cd-2 for the third item. The changes stay in the dataset until a later save.
	''' </summary>
	Private Sub applyPozivLink_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles applyPozivLink.LinkClicked
		If Me.autoPozivModulCombo.SelectedIndex >= 0 Then
			Dim dRow As DataRow
			For Each dRow In Me.VirmaniDataSet1.VIRMANI.Select("OZNACEN = 1")
				dRow("ModelZaduzenja") = autoPozivModelText.Text
				dRow("PozivZaduzenja") = autoPozivOibText.Text + "-" + autoPozivMjesecText.Text + "-" + Me.autoPozivModulCombo.SelectedIndex.ToString
			Next
		End If
	End Sub

	Private Sub minimizeLabel_Click(sender As Object, e As EventArgs) Handles minimizeLabel.Click
		' Toggles the panel between 66 and 14 pixels high; any height below 66 expands it.
		If Me.autoPozivPanel.Height < 66 Then
			Me.autoPozivPanel.Height = 66
		Else
			Me.autoPozivPanel.Height = 14
		End If
	End Sub

	Private Sub UltraExplorerBarContainerControl2_Paint(sender As Object, e As PaintEventArgs) Handles UltraExplorerBarContainerControl2.Paint

	End Sub
End Class
