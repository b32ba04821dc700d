' Lets the user enter a count and an amount for each of three rows, keeps a total row in step with
' them, and prints the six values with the company name and place through a Crystal report shown
' in a preview dialog. The Load handler wires every editor, so totals, select-on-focus and
' Enter-as-Tab only work once the form has loaded. Printing starts from the print button or F4,
' while the close button or Escape closes the form. Printing also closes the form, so each opening
' prints at most once.
Imports ZalbeNex

Public Class frmVirmaniNaloziPrilog1

	Private Sub btnZatvori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZatvori.Click
		Zatvori()
	End Sub

	Private Sub Zatvori()
		Me.Close()
	End Sub

	Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
		' Only key-down and system-key-down messages are examined here. Escape is consumed by
		' returning True, so no control on the form receives it, and every other key goes to the
		' base handler.
		If msg.Msg = Win32.WM_KEYDOWN Or msg.Msg = Win32.WM_SYSKEYDOWN Then

			Select Case keyData
				Case Keys.Escape
					Zatvori()
					Return True
				Case Else
					Return MyBase.ProcessCmdKey(msg, keyData)
			End Select

		End If
	End Function

	Private Sub frmVirmaniNaloziPrilog1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
		Select Case e.KeyCode
			' F4 runs the same print path as the print button.
			Case Keys.F4
				Ispis()
			Case Else
		End Select
	End Sub

	Private Sub Ispis()
		Me.Cursor = Cursors.WaitCursor
		Dim rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument = New CrystalDecisions.CrystalReports.Engine.ReportDocument

		rpt.Dispose()
		rpt = New rptVirmaniNaloziPrilog1Novi
		Dim da As New KORISNIKDataAdapter
		Dim ds As New KORISNIKDataSet
		' The company row is read from row 0, so the KORISNIK table must hold at least one row, or
		' Rows(0) throws before the preview opens.
		da.Fill(ds)

		rpt.SetParameterValue("NAZIV_FIRME", ds.KORISNIK.Rows(0)("KORISNIK1NAZIV"))
		rpt.SetParameterValue("ADRESA_FIRME2", ds.KORISNIK.Rows(0)("KORISNIK1MJESTO"))

		rpt.SetParameterValue("RKDP", "")
		' Each editor value goes through the same N20 conversion used for the totals, so the
		' report and the total row see the same numbers.
		rpt.SetParameterValue("PLACABROJ", VGHelper.DBFunkcije.N20(unuePlacaBroj.Value))
		rpt.SetParameterValue("PLACASVOTA", VGHelper.DBFunkcije.N20(unuePlacaSvota.Value))
		rpt.SetParameterValue("JUBILARNEBROJ", VGHelper.DBFunkcije.N20(unueJubilarneBroj.Value))
		rpt.SetParameterValue("JUBILARNESVOTA", VGHelper.DBFunkcije.N20(unueJubilarneSvota.Value))
		rpt.SetParameterValue("TEKUCIBROJ", VGHelper.DBFunkcije.N20(unueTekuciBroj.Value))
		rpt.SetParameterValue("TEKUCISVOTA", VGHelper.DBFunkcije.N20(unueTekuciSvota.Value))

		Dim frm As New frmPregledIzvjestaja
		frm.koji_izvjestaj(rpt)
		' The wait cursor is reset before the modal preview opens. The report is closed and
		' disposed only after the preview returns, because the preview uses it until then.
		Me.Cursor = Cursors.Default
		frm.ShowDialog()
		frm.Dispose()
		rpt.Close()
		rpt.Dispose()
		' Closing after printing ends the dialog, so entered values are not kept for a second
		' print.
		Me.Close()
	End Sub

	Private Sub btnIspis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIspis.Click
		Ispis()
	End Sub

	Private Sub AzurirajSveukupnoRedak(ByVal sender As Object, ByVal e As System.EventArgs)
		' The counts and the amounts are summed column by column. For example, counts 3, 1 and 2
		' give a total count of 6, and the amounts are added the same way.
		unueSveukupnoBroj.Value = VGHelper.DBFunkcije.N20(unuePlacaBroj.Value) + VGHelper.DBFunkcije.N20(unueJubilarneBroj.Value) + VGHelper.DBFunkcije.N20(unueTekuciBroj.Value)
		unueSveukupnoSvota.Value = VGHelper.DBFunkcije.N20(unuePlacaSvota.Value) + VGHelper.DBFunkcije.N20(unueJubilarneSvota.Value) + VGHelper.DBFunkcije.N20(unueTekuciSvota.Value)
	End Sub

	Private Sub frmVirmaniNaloziPrilog1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' One handler serves all six inputs, so a change in any count or amount recomputes both
		' totals.
		AddHandler unuePlacaBroj.ValueChanged, AddressOf AzurirajSveukupnoRedak
		AddHandler unueJubilarneBroj.ValueChanged, AddressOf AzurirajSveukupnoRedak
		AddHandler unueTekuciBroj.ValueChanged, AddressOf AzurirajSveukupnoRedak

		AddHandler unuePlacaSvota.ValueChanged, AddressOf AzurirajSveukupnoRedak
		AddHandler unueJubilarneSvota.ValueChanged, AddressOf AzurirajSveukupnoRedak
		AddHandler unueTekuciSvota.ValueChanged, AddressOf AzurirajSveukupnoRedak
		' The counts and sums the caller set before showing the form are totalled at once.
		AzurirajSveukupnoRedak(Me, EventArgs.Empty)

		' Selecting the whole value on focus means typing replaces the number instead of appending
		' to it.
		AddHandler unuePlacaBroj.GotFocus, AddressOf BrojcanoPolje_GotFocus
		AddHandler unueJubilarneBroj.GotFocus, AddressOf BrojcanoPolje_GotFocus
		AddHandler unueTekuciBroj.GotFocus, AddressOf BrojcanoPolje_GotFocus

		AddHandler unuePlacaSvota.GotFocus, AddressOf BrojcanoPolje_GotFocus
		AddHandler unueJubilarneSvota.GotFocus, AddressOf BrojcanoPolje_GotFocus
		AddHandler unueTekuciSvota.GotFocus, AddressOf BrojcanoPolje_GotFocus

		' The Enter-to-Tab helper is attached to all eight editors, including the two total
		' fields.
		AddHandler unuePlacaBroj.KeyPress, AddressOf VGHelper.InfraCustom.G_PretvoriEnterUTab_UltraKeyPress
		AddHandler unueJubilarneBroj.KeyPress, AddressOf VGHelper.InfraCustom.G_PretvoriEnterUTab_UltraKeyPress
		AddHandler unueTekuciBroj.KeyPress, AddressOf VGHelper.InfraCustom.G_PretvoriEnterUTab_UltraKeyPress

		AddHandler unuePlacaSvota.KeyPress, AddressOf VGHelper.InfraCustom.G_PretvoriEnterUTab_UltraKeyPress
		AddHandler unueJubilarneSvota.KeyPress, AddressOf VGHelper.InfraCustom.G_PretvoriEnterUTab_UltraKeyPress
		AddHandler unueTekuciSvota.KeyPress, AddressOf VGHelper.InfraCustom.G_PretvoriEnterUTab_UltraKeyPress

		AddHandler unueSveukupnoBroj.KeyPress, AddressOf VGHelper.InfraCustom.G_PretvoriEnterUTab_UltraKeyPress
		AddHandler unueSveukupnoSvota.KeyPress, AddressOf VGHelper.InfraCustom.G_PretvoriEnterUTab_UltraKeyPress
	End Sub

	Private Sub BrojcanoPolje_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
		' sender is late-bound, so SelectAll is resolved at run time. Any control attached to this
		' handler must expose a SelectAll method.
		sender.SelectAll()
	End Sub

End Class
