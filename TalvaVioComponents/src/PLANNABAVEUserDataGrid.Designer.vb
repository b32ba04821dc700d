Partial Class PLANNABAVEUserDataGrid
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not components Is Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    Private PLANNABAVEDataGrid1 As TalvaVio.Components.PLANNABAVEDataGrid

    Private Sub InitializeComponent()
        Me.PLANNABAVEDataGrid1 = New TalvaVio.Components.PLANNABAVEDataGrid
        CType(Me.PLANNABAVEDataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("PLANNABAVE", -1)
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDPLANNABAVE")
        Dim Appearance3 As Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVPLANNABAVE")
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        UltraGridColumn19 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IZNOSPLANNABAVE")
        Dim Appearance6 As Infragistics.Win.Appearance
        Me.SuspendLayout()
        '
        'Appearance3
        '
        Appearance3 = New Infragistics.Win.Appearance
        UltraGridColumn13.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn13.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn13.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Appearance3.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn13.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn13.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn13.Header.Caption = "Redni broj"
        UltraGridColumn13.Width = 71
        Appearance3.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn13.MaskInput = "{LOC}-nnnnnn"
        UltraGridColumn13.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn13.Format = ""
        UltraGridColumn13.CellAppearance = Appearance3
        Appearance1 = New Infragistics.Win.Appearance
        UltraGridColumn14.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn14.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn14.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Appearance1.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn14.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn14.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn14.Header.Caption = "Opis"
        UltraGridColumn14.Width = 421
        UltraGridColumn14.Format = ""
        UltraGridColumn14.CellAppearance = Appearance1
        Appearance6 = New Infragistics.Win.Appearance
        UltraGridColumn19.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn19.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn19.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Appearance6.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn19.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn19.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn19.Header.Caption = "Neto iznos"
        UltraGridColumn19.Width = 117
        Appearance6.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn19.MaskInput = "{LOC}-nnnnnnnnnnnnnnn.nn"
        UltraGridColumn19.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn19.Format = "#,##0.00"
        UltraGridColumn19.CellAppearance = Appearance6
        UltraGridBand5.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
        UltraGridBand5.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridBand5.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand5.Override.RowAppearance.BorderColor = System.Drawing.Color.DarkGray
        UltraGridBand5.Header.Appearance.FontData.SizeInPoints = 9.0!
        UltraGridBand5.Header.Appearance.FontData.Name = "Tahoma"
        UltraGridBand5.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridBand5.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand5.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
        UltraGridBand5.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand5.Columns.Add(UltraGridColumn13)
        UltraGridBand5.Columns.Add(UltraGridColumn14)
        UltraGridBand5.Columns.Add(UltraGridColumn19)
        '
        'PLANNABAVEDataGrid1
        '
        Me.PLANNABAVEDataGrid1.Visible = True
        Me.PLANNABAVEDataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.PLANNABAVEDataGrid1.Name = "PLANNABAVEDataGrid1"
        Me.PLANNABAVEDataGrid1.Tag = "PLANNABAVE"
        Me.PLANNABAVEDataGrid1.Size = New System.Drawing.Size(512, 324)
        Me.PLANNABAVEDataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PLANNABAVEDataGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.PLANNABAVEDataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.PLANNABAVEDataGrid1.DisplayLayout.CaptionAppearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.PLANNABAVEDataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.PLANNABAVEDataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PLANNABAVEDataGrid1.FillAtStartup = False
        Me.PLANNABAVEDataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.PLANNABAVEDataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.PLANNABAVEDataGrid1.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        Me.PLANNABAVEDataGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        '
        'PLANNABAVEUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.PLANNABAVEDataGrid1})
        Me.Name = "PLANNABAVEUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.PLANNABAVEUserDataGrid_Load
        CType(Me.PLANNABAVEDataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
