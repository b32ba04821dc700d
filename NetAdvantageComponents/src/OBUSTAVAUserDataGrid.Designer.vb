Partial Public Class OBUSTAVAUserDataGrid

#Region " Windows Form Designer generated code "

    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    Private OBUSTAVADataGrid1 As OBUSTAVADataGrid

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.OBUSTAVADataGrid1 = New OBUSTAVADataGrid
        CType(Me.OBUSTAVADataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim AutoGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("OBUSTAVA", -1)
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDOBUSTAVA")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVOBUSTAVA")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MOOBUSTAVA")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POOBUSTAVA")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MZOBUSTAVA")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PZOBUSTAVA")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VBDIOBUSTAVA")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZRNOBUSTAVA")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PRIMATELJOBUSTAVA1")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PRIMATELJOBUSTAVA2")
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PRIMATELJOBUSTAVA3")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SIFRAOPISAPLACANJAOBUSTAVA")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPISPLACANJAOBUSTAVA")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VRSTAOBUSTAVE")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVVRSTAOBUSTAVE")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.SuspendLayout()
        '
        'OBUSTAVADataGrid1
        '
        Appearance10.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn8.CellAppearance = Appearance10
        UltraGridColumn8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn8.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn8.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn8.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn8.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        UltraGridColumn8.Header.Caption = "Šifra obustave"
        UltraGridColumn8.Width = 95
        Appearance10.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn8.MaskInput = "{LOC}-nnnnnnnn"
        UltraGridColumn8.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn8.Format = ""
        Appearance11.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn9.CellAppearance = Appearance11
        UltraGridColumn9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn9.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn9.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn9.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn9.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        UltraGridColumn9.Header.Caption = "Naziv obustave"
        UltraGridColumn9.Width = 421
        UltraGridColumn9.Format = ""
        Appearance14.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn10.CellAppearance = Appearance14
        UltraGridColumn10.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn10.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn10.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn10.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn10.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        UltraGridColumn10.Header.Caption = "Model odobrenja"
        UltraGridColumn10.Width = 162
        UltraGridColumn10.Format = ""
        Appearance15.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn11.CellAppearance = Appearance15
        UltraGridColumn11.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn11.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn11.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn11.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn11.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        UltraGridColumn11.Header.Caption = "Poziv na broj odobrenja obustave"
        UltraGridColumn11.Width = 338
        UltraGridColumn11.Format = ""
        Appearance16.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn12.CellAppearance = Appearance16
        UltraGridColumn12.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn12.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn12.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn12.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn12.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        UltraGridColumn12.Header.Caption = "Model zaduženja obustave"
        UltraGridColumn12.Width = 255
        UltraGridColumn12.Format = ""
        Appearance20.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn13.CellAppearance = Appearance20
        UltraGridColumn13.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn13.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn13.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn13.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn13.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        UltraGridColumn13.Header.Caption = "Poziv na broj zaduženja obustave"
        UltraGridColumn13.Width = 338
        UltraGridColumn13.Format = ""
        Appearance22.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn14.CellAppearance = Appearance22
        UltraGridColumn14.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn14.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn14.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn14.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn14.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        UltraGridColumn14.Header.Caption = "VBDI žiro računa obustave"
        UltraGridColumn14.Width = 265
        UltraGridColumn14.Format = ""
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance13.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn15.CellAppearance = Appearance13
        UltraGridColumn15.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn15.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn15.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn15.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn15.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        UltraGridColumn15.Header.Caption = "Broj žiro računa obustave"
        UltraGridColumn15.Width = 265
        UltraGridColumn15.Format = ""
        Appearance9.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn16.CellAppearance = Appearance9
        UltraGridColumn16.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn16.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn16.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn16.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn16.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        UltraGridColumn16.Header.Caption = "Primatelj (1)"
        UltraGridColumn16.Width = 213
        UltraGridColumn16.Format = ""
        Appearance7.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn17.CellAppearance = Appearance7
        UltraGridColumn17.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn17.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn17.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn17.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn17.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        UltraGridColumn17.Header.Caption = "Primatelj (2)"
        UltraGridColumn17.Width = 213
        UltraGridColumn17.Format = ""
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance8.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn18.CellAppearance = Appearance8
        UltraGridColumn18.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn18.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn18.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn18.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn18.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        UltraGridColumn18.Header.Caption = "Primatelj (3)"
        UltraGridColumn18.Width = 213
        UltraGridColumn18.Format = ""
        Appearance23.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn19.CellAppearance = Appearance23
        UltraGridColumn19.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn19.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn19.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn19.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn19.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        UltraGridColumn19.Header.Caption = "Šifra opisa plaćanja"
        UltraGridColumn19.Width = 213
        UltraGridColumn19.Format = ""
        Appearance17.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn20.CellAppearance = Appearance17
        UltraGridColumn20.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn20.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn20.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn20.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn20.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        UltraGridColumn20.Header.Caption = "Opis plaćanja"
        UltraGridColumn20.Width = 379
        UltraGridColumn20.Format = ""
        Appearance21.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn21.CellAppearance = Appearance21
        UltraGridColumn21.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn21.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn21.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn21.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn21.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        UltraGridColumn21.Header.Caption = "Vrsta obustave"
        UltraGridColumn21.Width = 95
        Appearance21.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn21.MaskInput = "{LOC}-nn"
        UltraGridColumn21.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn21.Format = ""
        Appearance18.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn22.CellAppearance = Appearance18
        UltraGridColumn22.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn22.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn22.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn22.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn22.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        UltraGridColumn22.Header.Caption = "Opis vrste obustave"
        UltraGridColumn22.Width = 421
        UltraGridColumn22.Format = ""
        AutoGridBand1.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
        AutoGridBand1.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
        AutoGridBand1.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        AutoGridBand1.Override.RowAppearance.BorderColor = System.Drawing.Color.DarkGray
        AutoGridBand1.Header.Appearance.FontData.SizeInPoints = 9.0!
        AutoGridBand1.Header.Appearance.FontData.Name = "Tahoma"
        AutoGridBand1.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        AutoGridBand1.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        AutoGridBand1.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
        AutoGridBand1.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        AutoGridBand1.Columns.Add(UltraGridColumn8)
        AutoGridBand1.Columns.Add(UltraGridColumn9)
        AutoGridBand1.Columns.Add(UltraGridColumn10)
        AutoGridBand1.Columns.Add(UltraGridColumn11)
        AutoGridBand1.Columns.Add(UltraGridColumn12)
        AutoGridBand1.Columns.Add(UltraGridColumn13)
        AutoGridBand1.Columns.Add(UltraGridColumn14)
        AutoGridBand1.Columns.Add(UltraGridColumn15)
        AutoGridBand1.Columns.Add(UltraGridColumn16)
        AutoGridBand1.Columns.Add(UltraGridColumn17)
        AutoGridBand1.Columns.Add(UltraGridColumn18)
        AutoGridBand1.Columns.Add(UltraGridColumn19)
        AutoGridBand1.Columns.Add(UltraGridColumn20)
        AutoGridBand1.Columns.Add(UltraGridColumn21)
        AutoGridBand1.Columns.Add(UltraGridColumn22)
        Me.OBUSTAVADataGrid1.Visible = True
        Me.OBUSTAVADataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.OBUSTAVADataGrid1.Name = "OBUSTAVADataGrid1"
        Me.OBUSTAVADataGrid1.Tag = "OBUSTAVA"
        Me.OBUSTAVADataGrid1.Size = New System.Drawing.Size(512, 324)
        Me.OBUSTAVADataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.OBUSTAVADataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.OBUSTAVADataGrid1.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        Me.OBUSTAVADataGrid1.DisplayLayout.BandsSerializer.Add(AutoGridBand1)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.OBUSTAVADataGrid1})
        Me.Name = "OBUSTAVAUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        OBUSTAVADataGrid1.Dock = DockStyle.Fill
        OBUSTAVADataGrid1.FillAtStartup = False
        Me.OBUSTAVADataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.OBUSTAVADataGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.OBUSTAVADataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.OBUSTAVADataGrid1.DisplayLayout.CaptionAppearance.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.OBUSTAVADataGrid1.Font = New Drawing.Font("Tahoma", 9.0!)
        AddHandler Me.Load, AddressOf Me.OBUSTAVAUserDataGrid_Load
        CType(Me.OBUSTAVADataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
