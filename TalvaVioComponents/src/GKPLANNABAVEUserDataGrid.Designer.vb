Partial Class GKPLANNABAVEUserDataGrid
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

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
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private GKPLANNABAVEDataGrid1 As GKPLANNABAVEDataGrid
    Private Sub InitializeComponent()
		Me.GKPLANNABAVEDataGrid1 = New GKPLANNABAVEDataGrid
        CType(Me.GKPLANNABAVEDataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
		Dim GKPLANNABAVE_Band As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("GKPLANNABAVE", -1)
		Dim IDGKSTAVKA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGKSTAVKA")
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance1 As Infragistics.Win.Appearance
		UltraGridColumn1 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDPLANNABAVE")
        Dim Appearance2 As Infragistics.Win.Appearance
		Dim NETO As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NETO")
        Me.SuspendLayout()
        Appearance1 = New Infragistics.Win.Appearance()
        IDGKSTAVKA.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        IDGKSTAVKA.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        IDGKSTAVKA.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance1.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        IDGKSTAVKA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        IDGKSTAVKA.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        IDGKSTAVKA.Header.Caption = "IDGKSTAVKA"
        IDGKSTAVKA.Width = 71
        Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
        IDGKSTAVKA.MaskInput = "{LOC}-nnnnn"
        IDGKSTAVKA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        IDGKSTAVKA.Format = ""
        IDGKSTAVKA.CellAppearance = Appearance1
        Appearance2 = New Infragistics.Win.Appearance()
        UltraGridColumn1.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn1.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn1.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance2.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn1.Header.Caption = "Redni broj"
        UltraGridColumn1.Width = 71
        Appearance2.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn1.MaskInput = "{LOC}-nnnnnn"
        UltraGridColumn1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn1.Format = ""
        UltraGridColumn1.CellAppearance = Appearance2
        Dim Appearance3 As New Infragistics.Win.Appearance
        NETO.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        NETO.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        NETO.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance3.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        NETO.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        NETO.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        NETO.Header.Caption = "NETO"
        NETO.Width = 48
        NETO.Format = ""
        NETO.CellAppearance = Appearance3
        GKPLANNABAVE_Band.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
        GKPLANNABAVE_Band.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
        GKPLANNABAVE_Band.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        GKPLANNABAVE_Band.Override.RowAppearance.BorderColor = System.Drawing.Color.DarkGray
        GKPLANNABAVE_Band.Header.Appearance.FontData.SizeInPoints = 9.0!
        GKPLANNABAVE_Band.Header.Appearance.FontData.Name = "Tahoma"
        GKPLANNABAVE_Band.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        GKPLANNABAVE_Band.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        GKPLANNABAVE_Band.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
        GKPLANNABAVE_Band.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        GKPLANNABAVE_Band.Columns.Add(IDGKSTAVKA)
        GKPLANNABAVE_Band.Columns.Add(UltraGridColumn1)
        GKPLANNABAVE_Band.Columns.Add(NETO)
        '
        'GKPLANNABAVEDataGrid1
        '
        Me.GKPLANNABAVEDataGrid1.Visible = True
        Me.GKPLANNABAVEDataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.GKPLANNABAVEDataGrid1.Name = "GKPLANNABAVEDataGrid1"
        Me.GKPLANNABAVEDataGrid1.Tag = "GKPLANNABAVE"
        Me.GKPLANNABAVEDataGrid1.Size = New System.Drawing.Size(512, 324)
        Me.GKPLANNABAVEDataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GKPLANNABAVEDataGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.GKPLANNABAVEDataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GKPLANNABAVEDataGrid1.DisplayLayout.CaptionAppearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GKPLANNABAVEDataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GKPLANNABAVEDataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GKPLANNABAVEDataGrid1.FillAtStartup = False
        Me.GKPLANNABAVEDataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.GKPLANNABAVEDataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GKPLANNABAVEDataGrid1.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        Me.GKPLANNABAVEDataGrid1.DisplayLayout.BandsSerializer.Add(GKPLANNABAVE_Band)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GKPLANNABAVEDataGrid1})
        Me.Name = "GKPLANNABAVEUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Load, AddressOf GKPLANNABAVEUserDataGrid_Load
        CType(Me.GKPLANNABAVEDataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

#End Region
End Class
