Partial Class TIPURAUserDataGrid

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
	Private TIPURADataGrid1 As TalvaVio.Components.TIPURADataGrid
	Private Sub InitializeComponent()
		Me.TIPURADataGrid1 = New TalvaVio.Components.TIPURADataGrid()
		CType(Me.TIPURADataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
		Dim UltraGridBand29 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("TIPURA", -1)
		Dim UltraGridColumn229 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDTIPURA")
		Dim Appearance132 As Infragistics.Win.Appearance
		Dim UltraGridColumn230 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVTIPURA")
		Me.SuspendLayout()
		'
		'TIPURADataGrid1
		'
		Appearance132 = New Infragistics.Win.Appearance
		UltraGridColumn229.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn229.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn229.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance132.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn229.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn229.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn229.Header.Caption = "Šifra tip ura"
		UltraGridColumn229.Width = 89
		Appearance132.TextHAlign = Infragistics.Win.HAlign.Right
		UltraGridColumn229.MaskInput = "{LOC}-nnnnnn"
		UltraGridColumn229.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		UltraGridColumn229.Format = ""
		UltraGridColumn229.CellAppearance = Appearance132
		Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn230.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn230.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn230.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance133.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn230.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn230.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn230.Header.Caption = "Naziv tip ura"
		UltraGridColumn230.Width = 421
		UltraGridColumn230.Format = ""
		UltraGridColumn230.CellAppearance = Appearance133
		UltraGridBand29.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
		UltraGridBand29.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridBand29.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridBand29.Override.RowAppearance.BorderColor = System.Drawing.Color.DarkGray
		UltraGridBand29.Header.Appearance.FontData.SizeInPoints = 9.0!
		UltraGridBand29.Header.Appearance.FontData.Name = "Tahoma"
		UltraGridBand29.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
		UltraGridBand29.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridBand29.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
		UltraGridBand29.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridBand29.Columns.Add(UltraGridColumn229)
		UltraGridBand29.Columns.Add(UltraGridColumn230)
		Me.TIPURADataGrid1.Visible = True
		Me.TIPURADataGrid1.Location = New System.Drawing.Point(0, 0)
		Me.TIPURADataGrid1.Name = "TIPURADataGrid1"
		Me.TIPURADataGrid1.Tag = "TIPURA"
		Me.TIPURADataGrid1.Size = New System.Drawing.Size(512, 324)
		Me.TIPURADataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
		Me.TIPURADataGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
		Me.TIPURADataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
		Me.TIPURADataGrid1.DisplayLayout.CaptionAppearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Me.TIPURADataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
		Me.TIPURADataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TIPURADataGrid1.FillAtStartup = False
		Me.TIPURADataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
		Me.TIPURADataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
		Me.TIPURADataGrid1.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
		Me.TIPURADataGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand29)
		'
		'TIPURAUserDataGrid
		'
		Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.TIPURADataGrid1})
		Me.Name = "TIPURAUserDataGrid"
		Me.Size = New System.Drawing.Size(512, 324)
		AddHandler Me.Load, AddressOf Me.TIPURAUserDataGrid_Load
		CType(Me.TIPURADataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

End Class
