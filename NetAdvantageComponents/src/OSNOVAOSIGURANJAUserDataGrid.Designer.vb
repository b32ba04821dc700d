Partial Public Class OSNOVAOSIGURANJAUserDataGrid
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not components Is Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    Private OSNOVAOSIGURANJADataGrid1 As OSNOVAOSIGURANJADataGrid

    Private Sub InitializeComponent()
        Me.OSNOVAOSIGURANJADataGrid1 = New OSNOVAOSIGURANJADataGrid
        CType(Me.OSNOVAOSIGURANJADataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim Band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("OSNOVAOSIGURANJA", -1)
        Dim IDOSNOVAOSIGURANJA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDOSNOVAOSIGURANJA")
        Dim NAZIVOSNOVAOSIGURANJA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVOSNOVAOSIGURANJA")
        Dim RAZDOBLJESESMIJEPREKLAPATI As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RAZDOBLJESESMIJEPREKLAPATI")
        Me.SuspendLayout()
        IDOSNOVAOSIGURANJA.Header.Caption = "Šifra osnove osiguranja"
        IDOSNOVAOSIGURANJA.Width = 90
        IDOSNOVAOSIGURANJA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        NAZIVOSNOVAOSIGURANJA.Header.Caption = "Naziv osnove osiguranja"
        NAZIVOSNOVAOSIGURANJA.Width = 200
        NAZIVOSNOVAOSIGURANJA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        RAZDOBLJESESMIJEPREKLAPATI.Header.Caption = "Razdoblja se smiju preklapati"
        RAZDOBLJESESMIJEPREKLAPATI.Width = 70
        RAZDOBLJESESMIJEPREKLAPATI.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Band0.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
        Band0.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
        Band0.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
        Band0.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Columns.Add(IDOSNOVAOSIGURANJA)
        Band0.Columns.Add(NAZIVOSNOVAOSIGURANJA)
        Band0.Columns.Add(RAZDOBLJESESMIJEPREKLAPATI)
        Me.OSNOVAOSIGURANJADataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.OSNOVAOSIGURANJADataGrid1.Name = "OSNOVAOSIGURANJADataGrid1"
        Me.OSNOVAOSIGURANJADataGrid1.Tag = "OSNOVAOSIGURANJA"
        Me.OSNOVAOSIGURANJADataGrid1.Size = New System.Drawing.Size(512, 324)
        Me.OSNOVAOSIGURANJADataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.OSNOVAOSIGURANJADataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.OSNOVAOSIGURANJADataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.OSNOVAOSIGURANJADataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.OSNOVAOSIGURANJADataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OSNOVAOSIGURANJADataGrid1.FillAtStartup = False
        Me.OSNOVAOSIGURANJADataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.OSNOVAOSIGURANJADataGrid1.DisplayLayout.BandsSerializer.Add(Band0)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.OSNOVAOSIGURANJADataGrid1})
        Me.Name = "OSNOVAOSIGURANJAUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.OSNOVAOSIGURANJAUserDataGrid_Load
        CType(Me.OSNOVAOSIGURANJADataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
