Partial Public Class DJELATNIKUserDataGrid

    Private DJELATNIKDataGrid1 As DJELATNIKDataGrid

	'UserControl overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer = Nothing

    'Required by the Windows Form Designer
    Private Sub InitializeComponent()
        Me.DJELATNIKDataGrid1 = New TalvaVio.Components.DJELATNIKDataGrid()
        CType(Me.DJELATNIKDataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("DJELATNIK", -1)
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDDJELATNIK")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IME")
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JMBG")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TITULA")
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZANIMANJE")
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ADRESA")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TELEFON")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MOBITEL")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KUCNI")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TELEFAX")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EMAIL")
        Me.SuspendLayout()
        '
        'Appearance23
        '
        Appearance23.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        '
        'UltraGridColumn2
        '
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn2.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn2.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn2.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn2.Header.Caption = "Šif.djelatnika"
        UltraGridColumn2.Width = 95
        Appearance23.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn2.MaskInput = "{LOC}-nnnnnn"
        UltraGridColumn2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn2.Format = ""
        UltraGridColumn2.CellAppearance = Appearance23
        '
        'Appearance27
        '
        Appearance27.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        '
        'UltraGridColumn4
        '
        UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn4.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn4.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn4.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn4.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn4.Header.Caption = "Prezime i ime"
        UltraGridColumn4.Width = 421
        UltraGridColumn4.Format = ""
        UltraGridColumn4.CellAppearance = Appearance27
        '
        'Appearance14
        '
        Appearance14.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        '
        'UltraGridColumn5
        '
        UltraGridColumn5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn5.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn5.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn5.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn5.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn5.Header.Caption = "JMBG"
        UltraGridColumn5.Width = 141
        UltraGridColumn5.Format = ""
        UltraGridColumn5.CellAppearance = Appearance14
        '
        'Appearance30
        '
        Appearance30.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        '
        'UltraGridColumn9
        '
        UltraGridColumn9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn9.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn9.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn9.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn9.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn9.Header.Caption = "Titula"
        UltraGridColumn9.Width = 141
        UltraGridColumn9.Format = ""
        UltraGridColumn9.CellAppearance = Appearance30
        '
        'Appearance3
        '
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance3.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        '
        'UltraGridColumn17
        '
        UltraGridColumn17.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn17.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn17.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn17.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn17.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn17.Header.Caption = "Zanimanje"
        UltraGridColumn17.Width = 421
        UltraGridColumn17.Format = ""
        UltraGridColumn17.CellAppearance = Appearance3
        '
        'Appearance1
        '
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance1.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        '
        'UltraGridColumn1
        '
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn1.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn1.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn1.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn1.Header.Caption = "Adresa"
        UltraGridColumn1.Width = 421
        UltraGridColumn1.Format = ""
        UltraGridColumn1.CellAppearance = Appearance1
        '
        'Appearance31
        '
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance31.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        '
        'UltraGridColumn12
        '
        UltraGridColumn12.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn12.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn12.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn12.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn12.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn12.Header.Caption = "Telefon"
        UltraGridColumn12.Width = 421
        UltraGridColumn12.Format = ""
        UltraGridColumn12.CellAppearance = Appearance31
        '
        'Appearance29
        '
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance29.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        '
        'UltraGridColumn6
        '
        UltraGridColumn6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn6.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn6.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn6.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn6.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn6.Header.Caption = "Mobitel"
        UltraGridColumn6.Width = 421
        UltraGridColumn6.Format = ""
        UltraGridColumn6.CellAppearance = Appearance29
        '
        'Appearance25
        '
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance25.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        '
        'UltraGridColumn3
        '
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn3.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn3.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn3.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn3.Header.Caption = "Kućni telefon"
        UltraGridColumn3.Width = 421
        UltraGridColumn3.Format = ""
        UltraGridColumn3.CellAppearance = Appearance25
        '
        'Appearance28
        '
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance28.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        '
        'UltraGridColumn8
        '
        UltraGridColumn8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn8.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn8.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn8.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn8.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn8.Header.Caption = "Fax"
        UltraGridColumn8.Width = 421
        UltraGridColumn8.Format = ""
        UltraGridColumn8.CellAppearance = Appearance28
        '
        'Appearance11
        '
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance11.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        '
        'UltraGridColumn10
        '
        UltraGridColumn10.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn10.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn10.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn10.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn10.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn10.Header.Caption = "E-mail"
        UltraGridColumn10.Width = 421
        UltraGridColumn10.Format = ""
        UltraGridColumn10.CellAppearance = Appearance11
        '
        'DJELATNIKDataGrid1
        '
        UltraGridBand1.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
        UltraGridBand1.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridBand1.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand1.Override.RowAppearance.BorderColor = System.Drawing.Color.DarkGray
        UltraGridBand1.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridBand1.Header.Appearance.FontData.Name = "Tahoma"
        UltraGridBand1.Header.Appearance.FontData.SizeInPoints = 9.0!
        UltraGridBand1.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand1.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
        UltraGridBand1.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand1.Columns.Add(UltraGridColumn2)
        UltraGridBand1.Columns.Add(UltraGridColumn4)
        UltraGridBand1.Columns.Add(UltraGridColumn5)
        UltraGridBand1.Columns.Add(UltraGridColumn9)
        UltraGridBand1.Columns.Add(UltraGridColumn17)
        UltraGridBand1.Columns.Add(UltraGridColumn1)
        UltraGridBand1.Columns.Add(UltraGridColumn12)
        UltraGridBand1.Columns.Add(UltraGridColumn6)
        UltraGridBand1.Columns.Add(UltraGridColumn3)
        UltraGridBand1.Columns.Add(UltraGridColumn8)
        UltraGridBand1.Columns.Add(UltraGridColumn10)
        Me.DJELATNIKDataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.DJELATNIKDataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.DJELATNIKDataGrid1.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        Me.DJELATNIKDataGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.DJELATNIKDataGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.DJELATNIKDataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.DJELATNIKDataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.DJELATNIKDataGrid1.DisplayLayout.CaptionAppearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.DJELATNIKDataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DJELATNIKDataGrid1.FillAtStartup = False
        Me.DJELATNIKDataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.DJELATNIKDataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.DJELATNIKDataGrid1.Name = "DJELATNIKDataGrid1"
        Me.DJELATNIKDataGrid1.Size = New System.Drawing.Size(512, 324)
        Me.DJELATNIKDataGrid1.Tag = "DJELATNIK"
        Me.DJELATNIKDataGrid1.Visible = True
        '
        'DJELATNIKUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.DJELATNIKDataGrid1})
        Me.Name = "DJELATNIKUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf DJELATNIKUserDataGrid_Load
        CType(Me.DJELATNIKDataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
