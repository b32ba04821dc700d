' Builds a payroll recapitulation for one chosen calculation and prints its sections as reports.
' On load, the form reads company details from the first row of the KORISNIK table into form-level
' values that later feed report parameters. Choosing "otvoriobracun" opens a picker that stores
' the calculation id in odabrani. It then clears DsTotaliUstanove1 and fills one table per section
' (gross, contributions, taxes, deductions, reliefs, payouts, net) through the form's prepared SQL
' commands. Choosing "ispis" builds the report that matches the selected tab over that same
' dataset, so printing shows whatever the last fill loaded.
Imports ZalbeNex
Imports ZalbeNex.Configuration
Imports ZalbeNex.constants
Imports System.ComponentModel


Partial Public Class frmRekapitulacije
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Handles Escape on key-down or system-key-down by closing the form and returning True, so the
	''' key goes no further. Every other key on those messages is passed on to the base form.
	''' </summary>
	Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
		If msg.Msg = Win32.WM_KEYDOWN Or msg.Msg = Win32.WM_SYSKEYDOWN Then
			Select Case keyData
				Case Keys.Escape
					Me.Close()
					Return True

			End Select
			Return MyBase.ProcessCmdKey(msg, keyData)
		End If
	End Function


	''' <summary>
	''' Sets the caption, restores the window maximized, and caches the company's details for report
	''' headers. Row 0 of KORISNIK must exist, or indexing it throws.
	''' </summary>
	Private Sub frmRekapitulacije_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Me.Text = "Rekapitulacija obračuna "
		Me.WindowState = FormWindowState.Minimized
		' The window is set to minimized and then straight to maximized, and the second assignment
		' is the state it keeps.
		WindowState = FormWindowState.Maximized

		Dim DS As New ZalbeNex.KORISNIKDataSet
		Dim DA As New ZalbeNex.KORISNIKDataAdapter
		DA.Fill(DS)
		NAZIV_FIRME = DS.KORISNIK.Rows(0)("korisnik1naziv")
		MATICNIBROJ = DS.KORISNIK.Rows(0)("MBKORISNIK")
		ADRESA_FIRME = DS.KORISNIK.Rows(0)("korisnik1adresa")
		ADRESA_FIRME2 = DS.KORISNIK.Rows(0)("korisnik1mjesto")
		TELEFON = DS.KORISNIK.Rows(0)("KONTAKTTELEFON")
		FAX = DS.KORISNIK.Rows(0)("KONTAKTFAX")
		' The account number is the "korisnik1vbdi" and "korisnik1ziro" columns joined by a
		' hyphen; for example "1234" and "5678" give "1234-5678".
		BROJRACUNA = DS.KORISNIK.Rows(0)("korisnik1vbdi") & "-" & DS.KORISNIK.Rows(0)("korisnik1ziro")
	End Sub
	''' <summary>
	''' Shows the calculation picker modally, filtered with "PL", and returns True only when
	''' something was picked. An empty OdabraniObracun means nothing was chosen: odabrani keeps its
	''' previous value and the caption is left alone.
	''' </summary>
	Public Function Osvjezi() As Boolean
		Dim oPregled As New frmPregledObracuna("PL")
		oPregled.ShowDialog()

		If oPregled.OdabraniObracun <> "" Then
			odabrani = oPregled.OdabraniObracun
		Else
			Return False
		End If
		Me.Text = "Rekapitulacija obračuna " & odabrani

		Return True
	End Function

	''' <summary>
	''' Runs only after the user picks a calculation, so a cancelled picker leaves the dataset and
	''' grids as they were. Clearing the whole dataset first stops rows from an earlier calculation
	''' mixing with the new one. The fills are independent, and one that fails shows its message
	''' while the rest still run.
	''' </summary>
	Private Sub Generiraj()
		If Osvjezi() = False Then Exit Sub

		DsTotaliUstanove1.Clear()
		Bruto()
		Doprinosi()
		Porezi()
		FIKSNE()
		KREDITNE()
		PoSTOTNE()
		OLAKSICE()
		ISPLATE()
		Neto()
	End Sub

	''' <summary>
	''' Loads the gross totals for odabrani into the BRUTO table. Each loader below follows the same
	''' pattern: attach a new connection built from Configuration.ConnectionString to a form-level
	''' command, set its id parameter, and let a data adapter fill one table. Fill opens the closed
	''' connection itself and closes it afterwards.
	''' </summary>
	Sub Bruto()

		Dim connection As New System.Data.SqlClient.SqlConnection
		connection.ConnectionString = Configuration.ConnectionString

		S_OD_REKAP_BRUTO.Connection = connection
		S_OD_REKAP_BRUTO.Parameters(0).Value = odabrani
		Dim dataAdapter As New System.Data.SqlClient.SqlDataAdapter
		dataAdapter.SelectCommand = S_OD_REKAP_BRUTO
		dataAdapter.SelectCommand.Connection = connection
		' The id is written by position and again by the "@IDOBRACUN" name, so the command must
		' have a parameter with that name or this line throws outside the Try.
		dataAdapter.SelectCommand.Parameters("@IDOBRACUN").Value = odabrani
		DsTotaliUstanove1.TOTALSATI.Clear()
		Try
			' Errors from the query are shown in a message box and swallowed, which leaves BRUTO
			' empty while Generiraj continues with the next section.
			dataAdapter.Fill(DsTotaliUstanove1.BRUTO)
		Catch ex As Exception
			MsgBox(ex.Message())
		End Try
	End Sub

	''' <summary>
	''' Loads the net totals for odabrani into the NETO table. Generiraj calls it last, after every
	''' other section.
	''' </summary>
	Sub Neto()

		Dim connection As New System.Data.SqlClient.SqlConnection
		connection.ConnectionString = Configuration.ConnectionString

		S_OD_REKAP_NETO.Connection = connection
		S_OD_REKAP_NETO.Parameters(0).Value = odabrani
		Dim dataAdapter As New System.Data.SqlClient.SqlDataAdapter
		dataAdapter.SelectCommand = S_OD_REKAP_NETO
		dataAdapter.SelectCommand.Connection = connection
		dataAdapter.SelectCommand.Parameters("@IDOBRACUN").Value = odabrani
		DsTotaliUstanove1.TOTALSATI.Clear()
		Try
			dataAdapter.Fill(DsTotaliUstanove1.NETO)
		Catch ex As Exception
			MsgBox(ex.Message())
		End Try
	End Sub


	Private Sub UltraTabPageControl1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles UltraTabPageControl1.Paint

	End Sub

	Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

	End Sub

	''' <summary>
	''' Loads the contribution totals into DOPRINOS through sRekapDoprinosa, clearing that table
	''' first so a repeat call does not append rows.
	''' </summary>
	Sub Doprinosi()

		Dim connection As New System.Data.SqlClient.SqlConnection
		connection.ConnectionString = Configuration.ConnectionString

		sRekapDoprinosa.Connection = connection
		sRekapDoprinosa.Parameters(0).Value = odabrani
		Dim dataAdapter As New System.Data.SqlClient.SqlDataAdapter
		dataAdapter.SelectCommand = sRekapDoprinosa
		dataAdapter.SelectCommand.Connection = connection
		dataAdapter.SelectCommand.Parameters("@IDOBRACUN").Value = odabrani
		DsTotaliUstanove1.DOPRINOS.Clear()
		Try
			dataAdapter.Fill(DsTotaliUstanove1.DOPRINOS)
		Catch ex As Exception
			MsgBox(ex.Message())
		End Try
	End Sub
	''' <summary>
	''' Loads the tax totals into POREZ for the selected calculation, clearing the table before
	''' filling it.
	''' </summary>
	Sub Porezi()

		Dim connection As New System.Data.SqlClient.SqlConnection
		connection.ConnectionString = Configuration.ConnectionString

		S_OD_REKAP_POREZ.Connection = connection
		S_OD_REKAP_POREZ.Parameters(0).Value = odabrani
		Dim dataAdapter As New System.Data.SqlClient.SqlDataAdapter
		dataAdapter.SelectCommand = S_OD_REKAP_POREZ
		dataAdapter.SelectCommand.Connection = connection
		dataAdapter.SelectCommand.Parameters("@IDOBRACUN").Value = odabrani
		DsTotaliUstanove1.POREZ.Clear()
		Try
			dataAdapter.Fill(DsTotaliUstanove1.POREZ)
		Catch ex As Exception
			MsgBox(ex.Message())
		End Try
	End Sub
	''' <summary>
	''' Loads the percentage-based deductions into POSTOTNE for the selected calculation.
	''' </summary>
	Sub PoSTOTNE()

		Dim connection As New System.Data.SqlClient.SqlConnection
		connection.ConnectionString = Configuration.ConnectionString

		S_OD_REKAP_POSTOTNE.Connection = connection
		S_OD_REKAP_POSTOTNE.Parameters(0).Value = odabrani
		Dim dataAdapter As New System.Data.SqlClient.SqlDataAdapter
		dataAdapter.SelectCommand = S_OD_REKAP_POSTOTNE
		dataAdapter.SelectCommand.Connection = connection
		dataAdapter.SelectCommand.Parameters("@IDOBRACUN").Value = odabrani
		DsTotaliUstanove1.POSTOTNE.Clear()
		Try
			dataAdapter.Fill(DsTotaliUstanove1.POSTOTNE)
		Catch ex As Exception
			MsgBox(ex.Message())
		End Try
	End Sub


	''' <summary>
	''' Loads the credit deductions into KREDITNE for the selected calculation.
	''' </summary>
	Sub KREDITNE()

		Dim connection As New System.Data.SqlClient.SqlConnection
		connection.ConnectionString = Configuration.ConnectionString

		S_OD_REKAP_KREDITNE.Connection = connection
		S_OD_REKAP_KREDITNE.Parameters(0).Value = odabrani
		Dim dataAdapter As New System.Data.SqlClient.SqlDataAdapter
		dataAdapter.SelectCommand = S_OD_REKAP_KREDITNE
		dataAdapter.SelectCommand.Connection = connection
		dataAdapter.SelectCommand.Parameters("@IDOBRACUN").Value = odabrani
		DsTotaliUstanove1.KREDITNE.Clear()
		Try
			dataAdapter.Fill(DsTotaliUstanove1.KREDITNE)
		Catch ex As Exception
			MsgBox(ex.Message())
		End Try
	End Sub

	''' <summary>
	''' Loads the fixed deductions into FIKSNE for the selected calculation.
	''' </summary>
	Sub FIKSNE()

		Dim connection As New System.Data.SqlClient.SqlConnection
		connection.ConnectionString = Configuration.ConnectionString

		S_OD_REKAP_FIKSNE.Connection = connection
		S_OD_REKAP_FIKSNE.Parameters(0).Value = odabrani
		Dim dataAdapter As New System.Data.SqlClient.SqlDataAdapter
		dataAdapter.SelectCommand = S_OD_REKAP_FIKSNE
		dataAdapter.SelectCommand.Connection = connection
		dataAdapter.SelectCommand.Parameters("@IDOBRACUN").Value = odabrani
		DsTotaliUstanove1.FIKSNE.Clear()
		Try
			dataAdapter.Fill(DsTotaliUstanove1.FIKSNE)
		Catch ex As Exception
			MsgBox(ex.Message())
		End Try
	End Sub
	''' <summary>
	''' Loads the reliefs into OLAKSICE for the selected calculation.
	''' </summary>
	Sub OLAKSICE()

		Dim connection As New System.Data.SqlClient.SqlConnection
		connection.ConnectionString = Configuration.ConnectionString

		S_OD_REKAP_OLAKSICE.Connection = connection
		S_OD_REKAP_OLAKSICE.Parameters(0).Value = odabrani
		Dim dataAdapter As New System.Data.SqlClient.SqlDataAdapter
		dataAdapter.SelectCommand = S_OD_REKAP_OLAKSICE
		dataAdapter.SelectCommand.Connection = connection
		dataAdapter.SelectCommand.Parameters("@IDOBRACUN").Value = odabrani
		DsTotaliUstanove1.OLAKSICE.Clear()
		Try
			dataAdapter.Fill(DsTotaliUstanove1.OLAKSICE)
		Catch ex As Exception
			MsgBox(ex.Message())
		End Try
	End Sub


	''' <summary>
	''' Loads the payout rows into ISPLATE for the selected calculation.
	''' </summary>
	Sub ISPLATE()

		Dim connection As New System.Data.SqlClient.SqlConnection
		connection.ConnectionString = Configuration.ConnectionString

		S_OD_REKAP_ISPLATA.Connection = connection
		S_OD_REKAP_ISPLATA.Parameters(0).Value = odabrani
		Dim dataAdapter As New System.Data.SqlClient.SqlDataAdapter
		dataAdapter.SelectCommand = S_OD_REKAP_ISPLATA
		dataAdapter.SelectCommand.Connection = connection
		dataAdapter.SelectCommand.Parameters("@IDOBRACUN").Value = odabrani
		DsTotaliUstanove1.ISPLATE.Clear()
		Try
			dataAdapter.Fill(DsTotaliUstanove1.ISPLATE)
		Catch ex As Exception
			MsgBox(ex.Message())
		End Try
	End Sub

	''' <summary>
	''' Dispatches explorer-bar items by key: "otvoriobracun" reloads the data, "ispis" prints the
	''' current tab, and "izlaz" closes the form. Any other key does nothing.
	''' </summary>
	Private Sub UltraExplorerBar2_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar2.ItemClick
		Select Case e.Item.Key
			Case "otvoriobracun"
				Generiraj()
			Case "ispis"
				' The report is chosen by the selected tab's visible caption, so the caption must
				' match one of these strings exactly, including "Olakšice". A tab whose text
				' matches none prints nothing.
				Select Case UltraTabControl2.SelectedTab.Text
					Case "Bruto"
						Dim oReportDoc As New rptRekapBruto
						' Each report is bound to the whole dataset and reads only its own table.
						' Each parameter name set here must be one the report defines.
						oReportDoc.SetDataSource(DsTotaliUstanove1)
						oReportDoc.SetParameterValue("OBRACUN", odabrani)
						oReportDoc.SetParameterValue("NAZIV_FIRME", NAZIV_FIRME)
						oReportDoc.SetParameterValue("MATICNIBROJ", MATICNIBROJ)
						oReportDoc.SetParameterValue("ADRESA_FIRME", ADRESA_FIRME)
						oReportDoc.SetParameterValue("ADRESA_FIRME2", ADRESA_FIRME2)
						oReportDoc.SetParameterValue("TELEFON", TELEFON)
						oReportDoc.SetParameterValue("FAX", FAX)

						Dim frmPregled As New frmPregledIzvjestaja
						' The viewer is handed the prepared report and then shown modally, so
						' control returns here only after the preview closes.
						frmPregled.koji_izvjestaj(oReportDoc)
						frmPregled.ShowDialog()
					Case "Doprinosi"
						Dim oReportDoc As New rptRekapDoprinos
						oReportDoc.SetDataSource(DsTotaliUstanove1)
						oReportDoc.SetParameterValue("OBRACUN", odabrani)
						oReportDoc.SetParameterValue("NAZIV_FIRME", NAZIV_FIRME)
						oReportDoc.SetParameterValue("ADRESA_FIRME", ADRESA_FIRME)
						oReportDoc.SetParameterValue("ADRESA_FIRME2", ADRESA_FIRME2)
						oReportDoc.SetParameterValue("BROJRACUNA", BROJRACUNA)


						Dim frmPregled As New frmPregledIzvjestaja
						frmPregled.koji_izvjestaj(oReportDoc)
						frmPregled.ShowDialog()
					Case "Porezi"
						Dim oReportDoc As New rptRekapPorez
						oReportDoc.SetDataSource(DsTotaliUstanove1)
						oReportDoc.SetParameterValue("OBRACUN", odabrani)
						oReportDoc.SetParameterValue("NAZIV_FIRME", NAZIV_FIRME)
						oReportDoc.SetParameterValue("ADRESA_FIRME", ADRESA_FIRME)
						oReportDoc.SetParameterValue("ADRESA_FIRME2", ADRESA_FIRME2)
						oReportDoc.SetParameterValue("BROJRACUNA", BROJRACUNA)


						Dim frmPregled As New frmPregledIzvjestaja
						frmPregled.koji_izvjestaj(oReportDoc)
						frmPregled.ShowDialog()
					' The reliefs report also takes the registration number, phone and fax, like
					' the gross report. The contribution, tax and deduction reports take the
					' account number instead.
					Case "Olakšice"
						Dim oReportDoc As New rptRekapOlaksice
						oReportDoc.SetDataSource(DsTotaliUstanove1)
						oReportDoc.SetParameterValue("OBRACUN", odabrani)
						oReportDoc.SetParameterValue("ADRESA_FIRME2", ADRESA_FIRME2)
						oReportDoc.SetParameterValue("ADRESA_FIRME", ADRESA_FIRME)
						oReportDoc.SetParameterValue("NAZIV_FIRME", NAZIV_FIRME)
						oReportDoc.SetParameterValue("MATICNIBROJ", MATICNIBROJ)
						oReportDoc.SetParameterValue("TELEFON", TELEFON)
						oReportDoc.SetParameterValue("FAX", FAX)

						Dim frmPregled As New frmPregledIzvjestaja
						frmPregled.koji_izvjestaj(oReportDoc)
						frmPregled.ShowDialog()
					Case "Fiksne obustave"
						Dim oReportDoc As New rptRekapFiksne
						oReportDoc.SetDataSource(DsTotaliUstanove1)
						oReportDoc.SetParameterValue("OBRACUN", odabrani)
						oReportDoc.SetParameterValue("NAZIV_FIRME", NAZIV_FIRME)
						oReportDoc.SetParameterValue("ADRESA_FIRME", ADRESA_FIRME)
						oReportDoc.SetParameterValue("ADRESA_FIRME2", ADRESA_FIRME2)
						oReportDoc.SetParameterValue("BROJRACUNA", BROJRACUNA)


						Dim frmPregled As New frmPregledIzvjestaja
						frmPregled.koji_izvjestaj(oReportDoc)
						frmPregled.ShowDialog()
					Case "Postotne obustave"
						Dim oReportDoc As New rptRekapPostotne
						oReportDoc.SetDataSource(DsTotaliUstanove1)
						oReportDoc.SetParameterValue("OBRACUN", odabrani)
						oReportDoc.SetParameterValue("NAZIV_FIRME", NAZIV_FIRME)
						oReportDoc.SetParameterValue("ADRESA_FIRME", ADRESA_FIRME)
						oReportDoc.SetParameterValue("ADRESA_FIRME2", ADRESA_FIRME2)
						oReportDoc.SetParameterValue("BROJRACUNA", BROJRACUNA)


						Dim frmPregled As New frmPregledIzvjestaja
						frmPregled.koji_izvjestaj(oReportDoc)
						frmPregled.ShowDialog()
					Case "Kreditne obustave"
						Dim oReportDoc As New rptRekapKreditne
						oReportDoc.SetDataSource(DsTotaliUstanove1)
						oReportDoc.SetParameterValue("OBRACUN", odabrani)
						oReportDoc.SetParameterValue("NAZIV_FIRME", NAZIV_FIRME)
						oReportDoc.SetParameterValue("ADRESA_FIRME", ADRESA_FIRME)
						oReportDoc.SetParameterValue("ADRESA_FIRME2", ADRESA_FIRME2)
						oReportDoc.SetParameterValue("BROJRACUNA", BROJRACUNA)


						Dim frmPregled As New frmPregledIzvjestaja
						frmPregled.koji_izvjestaj(oReportDoc)
						frmPregled.ShowDialog()
					Case "Neto"
						Dim oReportDoc As New rptRekapNeto
						oReportDoc.SetDataSource(DsTotaliUstanove1)
						oReportDoc.SetParameterValue("OBRACUN", odabrani)
						oReportDoc.SetParameterValue("NAZIV_FIRME", NAZIV_FIRME)
						oReportDoc.SetParameterValue("ADRESA_FIRME", ADRESA_FIRME)
						oReportDoc.SetParameterValue("ADRESA_FIRME2", ADRESA_FIRME2)
						oReportDoc.SetParameterValue("BROJRACUNA", BROJRACUNA)


						Dim frmPregled As New frmPregledIzvjestaja
						frmPregled.koji_izvjestaj(oReportDoc)
						frmPregled.ShowDialog()
					' The payout report takes the common header values plus the MB, MODEL, POZIV
					' and SIFRA parameters, each given a fixed value here.
					Case "Isplata"
						Dim oReportDoc As New rptRekapIsplata
						oReportDoc.SetDataSource(DsTotaliUstanove1)
						Dim frmPregled As New frmPregledIzvjestaja
						oReportDoc.SetParameterValue("OBRACUN", odabrani)
						oReportDoc.SetParameterValue("NAZIV_FIRME", NAZIV_FIRME)
						oReportDoc.SetParameterValue("ADRESA_FIRME", ADRESA_FIRME)
						oReportDoc.SetParameterValue("ADRESA_FIRME2", ADRESA_FIRME2)
						oReportDoc.SetParameterValue("BROJRACUNA", BROJRACUNA)
						oReportDoc.SetParameterValue("MB", "")
						oReportDoc.SetParameterValue("MODEL", "")
						oReportDoc.SetParameterValue("POZIV", "")
						oReportDoc.SetParameterValue("SIFRA", "")


						frmPregled.koji_izvjestaj(oReportDoc)
						frmPregled.ShowDialog()

				End Select
			Case "izlaz"
				Me.Close()

		End Select
	End Sub

	''' <summary>
	''' Runs when the form is closing. When the form is not shown modally, it casts MdiParent to
	''' frmMain and sets that form's m_bRekapitulacije flag to False. A modal instance leaves the
	''' flag unchanged.
	''' </summary>
	Private Sub frmRekapitulacije_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
		If Not Me.Modal Then
			CType(Me.MdiParent, NetAdvantage.frmMain).m_bRekapitulacije = False
		End If
	End Sub


	''' <summary>
	''' Refills only ISPLATE for odabrani and previews the payout report. Only OBRACUN is set here;
	''' the sub-reports are handled by otvori_subreporte before the report goes to the viewer.
	''' </summary>
	Sub test()

		Dim connection As New System.Data.SqlClient.SqlConnection
		connection.ConnectionString = Configuration.ConnectionString

		S_OD_REKAP_ISPLATA.Connection = connection
		S_OD_REKAP_ISPLATA.Parameters(0).Value = odabrani
		Dim dataAdapter As New System.Data.SqlClient.SqlDataAdapter
		dataAdapter.SelectCommand = S_OD_REKAP_ISPLATA
		dataAdapter.SelectCommand.Connection = connection
		dataAdapter.SelectCommand.Parameters("@IDOBRACUN").Value = odabrani
		DsTotaliUstanove1.ISPLATE.Clear()
		Try
			dataAdapter.Fill(DsTotaliUstanove1.ISPLATE)
		Catch ex As Exception
			MsgBox(ex.Message())
		End Try


		Dim oReportDoc As New rptRekapIsplata
		oReportDoc.SetDataSource(DsTotaliUstanove1)
		Dim frmPregled As New frmPregledIzvjestaja
		oReportDoc.SetParameterValue("OBRACUN", odabrani)
		' Applies otvori_subreporte to the report before the viewer receives it.
		otvori_subreporte(oReportDoc)
		frmPregled.koji_izvjestaj(oReportDoc)
		frmPregled.ShowDialog()

	End Sub

	Private Sub UltraTabControl1_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles UltraTabControl1.SelectedTabChanged

	End Sub
End Class
