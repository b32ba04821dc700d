Partial Public Class OLAKSICEUserDataGrid

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    Private OLAKSICEDataGrid1 As OLAKSICEDataGrid

    Private Sub InitializeComponent()
        Me.OLAKSICEDataGrid1 = New NetAdvantage.Components.OLAKSICEDataGrid
        CType(Me.OLAKSICEDataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("OLAKSICE", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDOLAKSICE")
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVOLAKSICE")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGRUPEOLAKSICA")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVGRUPEOLAKSICA")
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MAXIMALNIIZNOSGRUPE")
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDTIPOLAKSICE")
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVTIPOLAKSICE")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IZNOSOLAKSICE")
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MOOLAKSICA")
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POOLAKSICA")
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MZOLAKSICA")
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PZOLAKSICA")
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VBDIOLAKSICA")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RZRNOLAKSICA")
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PRIMATELJOLAKSICA1")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PRIMATELJOLAKSICA2")
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PRIMATELJOLAKSICA3")
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SIFRAOPISAPLACANJAOLAKSICA")
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPISPLACANJAOLAKSICA")
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.SuspendLayout()
        '
        'OLAKSICEDataGrid1
        '
        Appearance41.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance41.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn1.CellAppearance = Appearance41
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn1.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn1.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn1.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        UltraGridColumn1.Header.Caption = "Šifra olakšice"
        UltraGridColumn1.MaskInput = "{LOC}-nnnnn"
        UltraGridColumn1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn1.Format = ""
        UltraGridColumn1.Width = 95
        Appearance42.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn2.CellAppearance = Appearance42
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn2.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn2.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn2.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        UltraGridColumn2.Header.Caption = "Naziv olakšice"
        UltraGridColumn2.Format = ""
        UltraGridColumn2.Width = 421
        Appearance14.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance14.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn3.CellAppearance = Appearance14
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn3.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn3.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn3.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        UltraGridColumn3.Header.Caption = "Šifra grupe olakšica"
        UltraGridColumn3.MaskInput = "{LOC}-nnnnn"
        UltraGridColumn3.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn3.Format = ""
        UltraGridColumn3.Width = 132
        Appearance50.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn4.CellAppearance = Appearance50
        UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn4.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn4.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn4.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn4.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        UltraGridColumn4.Header.Caption = "Naziv grupe olakšice"
        UltraGridColumn4.Format = ""
        UltraGridColumn4.Width = 421
        Appearance5.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance5.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn5.CellAppearance = Appearance5
        UltraGridColumn5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn5.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn5.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn5.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn5.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        UltraGridColumn5.Header.Caption = "Maks. iznos olakšica u grupi"
        UltraGridColumn5.MaskInput = "{LOC}-nnnnnnnnnn.nn"
        UltraGridColumn5.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn5.Format = "#,##0.00"
        UltraGridColumn5.Width = 184
        Appearance51.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance51.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn6.CellAppearance = Appearance51
        UltraGridColumn6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn6.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn6.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn6.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn6.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        UltraGridColumn6.Header.Caption = "Tip olakšice"
        UltraGridColumn6.MaskInput = "{LOC}-nnnnn"
        UltraGridColumn6.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn6.Format = ""
        UltraGridColumn6.Width = 83
        Appearance33.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn7.CellAppearance = Appearance33
        UltraGridColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn7.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn7.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn7.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn7.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        UltraGridColumn7.Header.Caption = "Naziv tipa olakšice"
        UltraGridColumn7.Format = ""
        UltraGridColumn7.Width = 421
        Appearance37.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance37.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn8.CellAppearance = Appearance37
        UltraGridColumn8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn8.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn8.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn8.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn8.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        UltraGridColumn8.Header.Caption = "Iznos olakšice"
        UltraGridColumn8.MaskInput = "{LOC}-nnnnnnnnnn.nn"
        UltraGridColumn8.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn8.Format = "#,##0.00"
        UltraGridColumn8.Width = 98
        Appearance43.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn11.CellAppearance = Appearance43
        UltraGridColumn11.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn11.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn11.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn11.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn11.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        UltraGridColumn11.Header.Caption = "Model odobrenja olakšice"
        UltraGridColumn11.Format = ""
        UltraGridColumn11.Width = 255
        Appearance40.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn19.CellAppearance = Appearance40
        UltraGridColumn19.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn19.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn19.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn19.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn19.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        UltraGridColumn19.Header.Caption = "Poziv na broj odobrenja olakšice"
        UltraGridColumn19.Format = ""
        UltraGridColumn19.Width = 338
        Appearance29.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn17.CellAppearance = Appearance29
        UltraGridColumn17.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn17.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn17.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn17.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn17.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        UltraGridColumn17.Header.Caption = "Model zaduženja"
        UltraGridColumn17.Format = ""
        UltraGridColumn17.Width = 162
        Appearance30.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn22.CellAppearance = Appearance30
        UltraGridColumn22.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn22.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn22.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn22.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn22.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        UltraGridColumn22.Header.Caption = "Poziv na broj zaduženja"
        UltraGridColumn22.Format = ""
        UltraGridColumn22.Width = 245
        Appearance15.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn14.CellAppearance = Appearance15
        UltraGridColumn14.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn14.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn14.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn14.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn14.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        UltraGridColumn14.Header.Caption = "VBDI žiro računa olakšice"
        UltraGridColumn14.Format = ""
        UltraGridColumn14.Width = 265
        Appearance19.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn13.CellAppearance = Appearance19
        UltraGridColumn13.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn13.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn13.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn13.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn13.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        UltraGridColumn13.Header.Caption = "Broj žiro računa olakšice"
        UltraGridColumn13.Format = ""
        UltraGridColumn13.Width = 265
        Appearance26.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn24.CellAppearance = Appearance26
        UltraGridColumn24.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn24.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn24.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn24.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn24.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        UltraGridColumn24.Header.Caption = "Primatelj olakšice (1)"
        UltraGridColumn24.Format = ""
        UltraGridColumn24.Width = 234
        Appearance27.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn23.CellAppearance = Appearance27
        UltraGridColumn23.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn23.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn23.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn23.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn23.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        UltraGridColumn23.Header.Caption = "Primatelj olakšice (2)"
        UltraGridColumn23.Format = ""
        UltraGridColumn23.Width = 234
        Appearance44.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn25.CellAppearance = Appearance44
        UltraGridColumn25.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn25.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn25.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn25.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn25.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        UltraGridColumn25.Header.Caption = "Primatelj olakšice (3)"
        UltraGridColumn25.Format = ""
        UltraGridColumn25.Width = 234
        Appearance45.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn20.CellAppearance = Appearance45
        UltraGridColumn20.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn20.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn20.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn20.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn20.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        UltraGridColumn20.Header.Caption = "Šifra opisa plaćanja olakšice"
        UltraGridColumn20.Format = ""
        UltraGridColumn20.Width = 307
        Appearance113.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn12.CellAppearance = Appearance113
        UltraGridColumn12.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn12.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn12.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn12.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn12.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        UltraGridColumn12.Header.Caption = "Opis plaćanja olakšice"
        UltraGridColumn12.Format = ""
        UltraGridColumn12.Width = 379
        UltraGridBand1.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
        UltraGridBand1.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridBand1.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand1.Override.RowAppearance.BorderColor = System.Drawing.Color.DarkGray
        UltraGridBand1.Header.Appearance.FontData.SizeInPoints = 9.0!
        UltraGridBand1.Header.Appearance.FontData.Name = "Tahoma"
        UltraGridBand1.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        UltraGridBand1.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand1.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
        UltraGridBand1.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn11, UltraGridColumn19, UltraGridColumn17, UltraGridColumn22, UltraGridColumn14, UltraGridColumn13, UltraGridColumn24, UltraGridColumn23, UltraGridColumn25, UltraGridColumn20, UltraGridColumn12})
        Me.OLAKSICEDataGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.OLAKSICEDataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.OLAKSICEDataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.OLAKSICEDataGrid1.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        Me.OLAKSICEDataGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.OLAKSICEDataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.OLAKSICEDataGrid1.DisplayLayout.CaptionAppearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.OLAKSICEDataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.OLAKSICEDataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OLAKSICEDataGrid1.FillAtStartup = False
        Me.OLAKSICEDataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.OLAKSICEDataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.OLAKSICEDataGrid1.Name = "OLAKSICEDataGrid1"
        Me.OLAKSICEDataGrid1.Size = New System.Drawing.Size(512, 324)
        Me.OLAKSICEDataGrid1.Tag = "OLAKSICE"
        Me.OLAKSICEDataGrid1.Visible = True
        '
        'OLAKSICEUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.OLAKSICEDataGrid1})
        Me.Name = "OLAKSICEUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        CType(Me.OLAKSICEDataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
