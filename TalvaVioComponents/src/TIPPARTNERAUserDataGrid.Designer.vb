Partial Class TIPPARTNERAUserDataGrid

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
	Private TIPPARTNERADataGrid1 As TalvaVio.Components.TIPPARTNERADataGrid
	Private Sub InitializeComponent()
		Me.TIPPARTNERADataGrid1 = New TalvaVio.Components.TIPPARTNERADataGrid()
		CType(Me.TIPPARTNERADataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
		Dim UltraGridBand28 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("TIPPARTNERA", -1)
		Dim UltraGridColumn227 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDTIPPARTNERA")
		Dim Appearance130 As Infragistics.Win.Appearance
		Dim UltraGridColumn228 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVTIPPARTNERA")
		Me.SuspendLayout()
		'
		'TIPPARTNERADataGrid1
		'
		Appearance130 = New Infragistics.Win.Appearance
		UltraGridColumn227.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn227.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn227.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance130.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn227.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn227.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn227.Header.Caption = "Tip partnera"
		UltraGridColumn227.Width = 83
		Appearance130.TextHAlign = Infragistics.Win.HAlign.Right
		UltraGridColumn227.MaskInput = "{LOC}-nnnnnn"
		UltraGridColumn227.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		UltraGridColumn227.Format = ""
		UltraGridColumn227.CellAppearance = Appearance130
		Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn228.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn228.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn228.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance131.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn228.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn228.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn228.Header.Caption = "Naziv tipa partnera"
		UltraGridColumn228.Width = 421
		UltraGridColumn228.Format = ""
		UltraGridColumn228.CellAppearance = Appearance131
		UltraGridBand28.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
		UltraGridBand28.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridBand28.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridBand28.Override.RowAppearance.BorderColor = System.Drawing.Color.DarkGray
		UltraGridBand28.Header.Appearance.FontData.SizeInPoints = 9.0!
		UltraGridBand28.Header.Appearance.FontData.Name = "Tahoma"
		UltraGridBand28.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
		UltraGridBand28.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridBand28.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
		UltraGridBand28.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridBand28.Columns.Add(UltraGridColumn227)
		UltraGridBand28.Columns.Add(UltraGridColumn228)
		Me.TIPPARTNERADataGrid1.Visible = True
		Me.TIPPARTNERADataGrid1.Location = New System.Drawing.Point(0, 0)
		Me.TIPPARTNERADataGrid1.Name = "TIPPARTNERADataGrid1"
		Me.TIPPARTNERADataGrid1.Tag = "TIPPARTNERA"
		Me.TIPPARTNERADataGrid1.Size = New System.Drawing.Size(512, 324)
		Me.TIPPARTNERADataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
		Me.TIPPARTNERADataGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
		Me.TIPPARTNERADataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
		Me.TIPPARTNERADataGrid1.DisplayLayout.CaptionAppearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Me.TIPPARTNERADataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
		Me.TIPPARTNERADataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TIPPARTNERADataGrid1.FillAtStartup = False
		Me.TIPPARTNERADataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
		Me.TIPPARTNERADataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
		Me.TIPPARTNERADataGrid1.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
		Me.TIPPARTNERADataGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand28)
		'
		'TIPPARTNERAUserDataGrid
		'
		Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.TIPPARTNERADataGrid1})
		Me.Name = "TIPPARTNERAUserDataGrid"
		Me.Size = New System.Drawing.Size(512, 324)
		AddHandler Me.Load, AddressOf Me.TIPPARTNERAUserDataGrid_Load
		CType(Me.TIPPARTNERADataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

End Class
