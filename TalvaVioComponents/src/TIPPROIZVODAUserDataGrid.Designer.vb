Partial Class TIPPROIZVODAUserDataGrid

	'UserControl overrides dispose to clean up the component list.
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Component Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Component Designer
	'It can be modified using the Component Designer.
	'Do not modify it using the code editor.
	Private TIPPROIZVODADataGrid1 As TalvaVio.Components.TIPPROIZVODADataGrid
	Private Sub InitializeComponent()
		Me.TIPPROIZVODADataGrid1 = New TalvaVio.Components.TIPPROIZVODADataGrid()
		CType(Me.TIPPROIZVODADataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
		Dim UltraGridBand10 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("TIPPROIZVODA", -1)
		Dim UltraGridColumn41 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDTIPPROIZVODA")
		Dim Appearance17 As Infragistics.Win.Appearance
		Dim UltraGridColumn42 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TIPPROIZVODANAZIV")
		Me.SuspendLayout()
		'
		'TIPPROIZVODADataGrid1
		'
		Appearance17 = New Infragistics.Win.Appearance
		UltraGridColumn41.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn41.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn41.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance17.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn41.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn41.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn41.Header.Caption = "Šifra tip proizvoda"
		UltraGridColumn41.Width = 126
		Appearance17.TextHAlign = Infragistics.Win.HAlign.Right
		UltraGridColumn41.MaskInput = "{LOC}-nnnnnn"
		UltraGridColumn41.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		UltraGridColumn41.Format = ""
		UltraGridColumn41.CellAppearance = Appearance17
		Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn42.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn42.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn42.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance18.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn42.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn42.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn42.Header.Caption = "Naziv tip proizvoda"
		UltraGridColumn42.Width = 421
		UltraGridColumn42.Format = ""
		UltraGridColumn42.CellAppearance = Appearance18
		UltraGridBand10.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
		UltraGridBand10.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridBand10.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridBand10.Override.RowAppearance.BorderColor = System.Drawing.Color.DarkGray
		UltraGridBand10.Header.Appearance.FontData.SizeInPoints = 9.0!
		UltraGridBand10.Header.Appearance.FontData.Name = "Tahoma"
		UltraGridBand10.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
		UltraGridBand10.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridBand10.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
		UltraGridBand10.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridBand10.Columns.Add(UltraGridColumn41)
		UltraGridBand10.Columns.Add(UltraGridColumn42)
		Me.TIPPROIZVODADataGrid1.Visible = True
		Me.TIPPROIZVODADataGrid1.Location = New System.Drawing.Point(0, 0)
		Me.TIPPROIZVODADataGrid1.Name = "TIPPROIZVODADataGrid1"
		Me.TIPPROIZVODADataGrid1.Tag = "TIPPROIZVODA"
		Me.TIPPROIZVODADataGrid1.Size = New System.Drawing.Size(512, 324)
		Me.TIPPROIZVODADataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
		Me.TIPPROIZVODADataGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
		Me.TIPPROIZVODADataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
		Me.TIPPROIZVODADataGrid1.DisplayLayout.CaptionAppearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Me.TIPPROIZVODADataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
		Me.TIPPROIZVODADataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TIPPROIZVODADataGrid1.FillAtStartup = False
		Me.TIPPROIZVODADataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
		Me.TIPPROIZVODADataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
		Me.TIPPROIZVODADataGrid1.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
		Me.TIPPROIZVODADataGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand10)
		'
		'TIPPROIZVODAUserDataGrid
		'
		Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.TIPPROIZVODADataGrid1})
		Me.Name = "TIPPROIZVODAUserDataGrid"
		Me.Size = New System.Drawing.Size(512, 324)
		AddHandler Me.Load, AddressOf Me.TIPPROIZVODAUserDataGrid_Load
		CType(Me.TIPPROIZVODADataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

End Class
