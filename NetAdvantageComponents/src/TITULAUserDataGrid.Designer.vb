Partial Public Class TITULAUserDataGrid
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

    Private TITULADataGrid1 As TITULADataGrid

    Private Sub InitializeComponent()
        Me.TITULADataGrid1 = New TITULADataGrid
        CType(Me.TITULADataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim Band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("TITULA", -1)
        Dim IDTITULA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDTITULA")
        Dim NAZIVTITULA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVTITULA")
        Me.SuspendLayout()
        IDTITULA.Header.Caption = "Šifra titule"
        IDTITULA.Width = 90
        IDTITULA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Dim IDTITULA_CellAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        IDTITULA_CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        IDTITULA.CellAppearance = IDTITULA_CellAppearance
        NAZIVTITULA.Header.Caption = "Naziv titule"
        NAZIVTITULA.Width = 200
        NAZIVTITULA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Band0.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
        Band0.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
        Band0.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
        Band0.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Columns.Add(IDTITULA)
        Band0.Columns.Add(NAZIVTITULA)
        Me.TITULADataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.TITULADataGrid1.Name = "TITULADataGrid1"
        Me.TITULADataGrid1.Tag = "TITULA"
        Me.TITULADataGrid1.Size = New System.Drawing.Size(512, 324)
        Me.TITULADataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TITULADataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.TITULADataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TITULADataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.TITULADataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TITULADataGrid1.FillAtStartup = False
        Me.TITULADataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TITULADataGrid1.DisplayLayout.BandsSerializer.Add(Band0)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.TITULADataGrid1})
        Me.Name = "TITULAUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.TITULAUserDataGrid_Load
        CType(Me.TITULADataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
