Partial Public Class KORISNIKUserDataGrid
	
	Private components As System.ComponentModel.IContainer = Nothing
	Private KORISNIKDataGrid1 As KORISNIKDataGrid
	
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing AndAlso Not (components Is Nothing) Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub
	Private Sub InitializeComponent()
		KORISNIKDataGrid1 = New KORISNIKDataGrid
		CType(Me.KORISNIKDataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
		Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("KORISNIK", -1)
		Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDKORISNIK")
		Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KORISNIKNAZIV")
		Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MJESTO")
		Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POSTA")
		Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ULICA")
		Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TEL")
		Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FAX")
		Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WWW")
		Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZIRO1")
		Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZIRO2")
		Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MATICNIBROJ")
		Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SIFRADJELATNOSTI")
		Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("zakonskipredstavnik")
		Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("kontaktosoba")
		Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("obveznikpdva")
		Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Me.SuspendLayout()
		'
		'UltraGridColumn1
		'
		Appearance40.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn1.CellAppearance = Appearance40
		UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		Appearance55.BackColor = System.Drawing.Color.MidnightBlue
		Appearance55.ForeColor = System.Drawing.Color.WhiteSmoke
		Appearance55.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
		UltraGridColumn1.Header.Appearance = Appearance55
		UltraGridColumn1.Header.Caption = "Šif. korisnika"
		UltraGridColumn1.Width = 151
		UltraGridColumn1.Format = ""
		'
		'UltraGridColumn2
		'
		Appearance12.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn2.CellAppearance = Appearance12
		UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		Appearance38.BackColor = System.Drawing.Color.MidnightBlue
		Appearance38.ForeColor = System.Drawing.Color.WhiteSmoke
		Appearance38.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
		UltraGridColumn2.Header.Appearance = Appearance38
		UltraGridColumn2.Header.Caption = "Naziv korisnika"
		UltraGridColumn2.Width = 421
		UltraGridColumn2.Format = ""
		'
		'UltraGridColumn3
		'
		Appearance41.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn3.CellAppearance = Appearance41
		UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		Appearance43.BackColor = System.Drawing.Color.MidnightBlue
		Appearance43.ForeColor = System.Drawing.Color.WhiteSmoke
		Appearance43.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
		UltraGridColumn3.Header.Appearance = Appearance43
		UltraGridColumn3.Header.Caption = "Mjesto"
		UltraGridColumn3.Width = 421
		UltraGridColumn3.Format = ""
		'
		'UltraGridColumn4
		'
		Appearance47.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn4.CellAppearance = Appearance47
		UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn4.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		Appearance49.BackColor = System.Drawing.Color.MidnightBlue
		Appearance49.ForeColor = System.Drawing.Color.WhiteSmoke
		Appearance49.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
		UltraGridColumn4.Header.Appearance = Appearance49
		UltraGridColumn4.Header.Caption = "Pošta"
		UltraGridColumn4.Width = 58
		UltraGridColumn4.Format = ""
		'
		'UltraGridColumn5
		'
		Appearance11.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn5.CellAppearance = Appearance11
		UltraGridColumn5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn5.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		Appearance20.BackColor = System.Drawing.Color.MidnightBlue
		Appearance20.ForeColor = System.Drawing.Color.WhiteSmoke
		Appearance20.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
		UltraGridColumn5.Header.Appearance = Appearance20
		UltraGridColumn5.Header.Caption = "Ulica"
		UltraGridColumn5.Width = 421
		UltraGridColumn5.Format = ""
		'
		'UltraGridColumn6
		'
		Appearance29.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn6.CellAppearance = Appearance29
		UltraGridColumn6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn6.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		Appearance30.BackColor = System.Drawing.Color.MidnightBlue
		Appearance30.ForeColor = System.Drawing.Color.WhiteSmoke
		Appearance30.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
		UltraGridColumn6.Header.Appearance = Appearance30
		UltraGridColumn6.Header.Caption = "Telefon"
		UltraGridColumn6.Width = 421
		UltraGridColumn6.Format = ""
		'
		'UltraGridColumn7
		'
		Appearance31.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn7.CellAppearance = Appearance31
		UltraGridColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn7.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		Appearance32.BackColor = System.Drawing.Color.MidnightBlue
		Appearance32.ForeColor = System.Drawing.Color.WhiteSmoke
		Appearance32.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
		UltraGridColumn7.Header.Appearance = Appearance32
		UltraGridColumn7.Header.Caption = "Fax"
		UltraGridColumn7.Width = 421
		UltraGridColumn7.Format = ""
		'
		'UltraGridColumn8
		'
		Appearance3.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn8.CellAppearance = Appearance3
		UltraGridColumn8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn8.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		Appearance33.BackColor = System.Drawing.Color.MidnightBlue
		Appearance33.ForeColor = System.Drawing.Color.WhiteSmoke
		Appearance33.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
		UltraGridColumn8.Header.Appearance = Appearance33
		UltraGridColumn8.Header.Caption = "Web"
		UltraGridColumn8.Width = 421
		UltraGridColumn8.Format = ""
		'
		'UltraGridColumn9
		'
		Appearance34.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn9.CellAppearance = Appearance34
		UltraGridColumn9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn9.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		Appearance35.BackColor = System.Drawing.Color.MidnightBlue
		Appearance35.ForeColor = System.Drawing.Color.WhiteSmoke
		Appearance35.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
		UltraGridColumn9.Header.Appearance = Appearance35
		UltraGridColumn9.Header.Caption = "Žiro 1"
		UltraGridColumn9.Width = 193
		UltraGridColumn9.Format = ""
		'
		'UltraGridColumn10
		'
		Appearance36.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn10.CellAppearance = Appearance36
		UltraGridColumn10.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn10.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		Appearance37.BackColor = System.Drawing.Color.MidnightBlue
		Appearance37.ForeColor = System.Drawing.Color.WhiteSmoke
		Appearance37.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
		UltraGridColumn10.Header.Appearance = Appearance37
		UltraGridColumn10.Header.Caption = "Žiro 2"
		UltraGridColumn10.Width = 193
		UltraGridColumn10.Format = ""
		'
		'UltraGridColumn11
		'
		Appearance4.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn11.CellAppearance = Appearance4
		UltraGridColumn11.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn11.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		Appearance39.BackColor = System.Drawing.Color.MidnightBlue
		Appearance39.ForeColor = System.Drawing.Color.WhiteSmoke
		Appearance39.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
		UltraGridColumn11.Header.Appearance = Appearance39
		UltraGridColumn11.Header.Caption = "Matični broj"
		UltraGridColumn11.Width = 141
		UltraGridColumn11.Format = ""
		'
		'UltraGridColumn12
		'
		Appearance42.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn12.CellAppearance = Appearance42
		UltraGridColumn12.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn12.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		Appearance44.BackColor = System.Drawing.Color.MidnightBlue
		Appearance44.ForeColor = System.Drawing.Color.WhiteSmoke
		Appearance44.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
		UltraGridColumn12.Header.Appearance = Appearance44
		UltraGridColumn12.Header.Caption = "Šif.djelatnosti"
		UltraGridColumn12.Width = 162
		UltraGridColumn12.Format = ""
		'
		'UltraGridColumn13
		'
		Appearance45.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn13.CellAppearance = Appearance45
		UltraGridColumn13.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn13.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		Appearance46.BackColor = System.Drawing.Color.MidnightBlue
		Appearance46.ForeColor = System.Drawing.Color.WhiteSmoke
		Appearance46.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
		UltraGridColumn13.Header.Appearance = Appearance46
		UltraGridColumn13.Header.Caption = "Zakonski predstavnik"
		UltraGridColumn13.Width = 421
		UltraGridColumn13.Format = ""
		'
		'UltraGridColumn14
		'
		Appearance48.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn14.CellAppearance = Appearance48
		UltraGridColumn14.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn14.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		Appearance50.BackColor = System.Drawing.Color.MidnightBlue
		Appearance50.ForeColor = System.Drawing.Color.WhiteSmoke
		Appearance50.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
		UltraGridColumn14.Header.Appearance = Appearance50
		UltraGridColumn14.Header.Caption = "Kontakt osoba"
		UltraGridColumn14.Width = 421
		UltraGridColumn14.Format = ""
		'
		'UltraGridColumn15
		'
		Appearance51.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn15.CellAppearance = Appearance51
		UltraGridColumn15.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn15.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		Appearance52.BackColor = System.Drawing.Color.MidnightBlue
		Appearance52.ForeColor = System.Drawing.Color.WhiteSmoke
		Appearance52.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
		UltraGridColumn15.Header.Appearance = Appearance52
		UltraGridColumn15.Header.Caption = "Obveznik PDV-a"
		UltraGridColumn15.Width = 151
		UltraGridColumn15.Format = ""
		UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn14, UltraGridColumn15})
		Appearance25.BackColor = System.Drawing.Color.Lavender
		UltraGridBand2.Override.RowAlternateAppearance = Appearance25
		Appearance18.BackColor = System.Drawing.Color.MidnightBlue
		Appearance18.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridBand2.Override.HeaderAppearance = Appearance18
		Appearance10.BorderColor = System.Drawing.Color.DarkGray
		UltraGridBand2.Override.RowAppearance = Appearance10
		Appearance19.FontData.SizeInPoints = 9!
		Appearance19.FontData.Name = "Tahoma"
		Appearance19.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
		Appearance19.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridBand2.Header.Appearance = Appearance19
		Appearance53.BackColor = System.Drawing.Color.CadetBlue
		Appearance53.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridBand2.Override.SelectedRowAppearance = Appearance53
		'
		'KORISNIKDataGrid1
		'
		Me.KORISNIKDataGrid1.Visible = True
		Me.KORISNIKDataGrid1.Location = New System.Drawing.Point(0, 0)
		Me.KORISNIKDataGrid1.Name = "KORISNIKDataGrid1"
		Me.KORISNIKDataGrid1.Tag = "KORISNIK"
		Me.KORISNIKDataGrid1.Size = New System.Drawing.Size(512, 324)
		Appearance26.BackColor = System.Drawing.Color.WhiteSmoke
		Me.KORISNIKDataGrid1.DisplayLayout.Appearance = Appearance26
		Me.KORISNIKDataGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
		Appearance13.BackColor = System.Drawing.Color.LightSteelBlue
		Appearance13.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
		Appearance13.ForeColor = System.Drawing.Color.MidnightBlue
		Me.KORISNIKDataGrid1.DisplayLayout.CaptionAppearance = Appearance13
		Me.KORISNIKDataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.KORISNIKDataGrid1.FillAtStartup = False
		Me.KORISNIKDataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
		Appearance26.ForeColor = System.Drawing.Color.MidnightBlue
		Appearance26.TextHAlign = Infragistics.Win.HAlign.Left
		Me.KORISNIKDataGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
		Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.KORISNIKDataGrid1})
		Me.Name = "KORISNIKUserDataGrid"
		Me.Size = New System.Drawing.Size(512, 324)
		AddHandler Me.Load, AddressOf Me.KORISNIKUserDataGrid_Load
		CType(Me.KORISNIKDataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		
	End Sub
End Class
