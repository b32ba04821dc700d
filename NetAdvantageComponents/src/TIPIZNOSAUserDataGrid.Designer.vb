Partial Public Class TIPIZNOSAUserDataGrid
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

    Private TIPIZNOSADataGrid1 As TIPIZNOSADataGrid

    Private Sub InitializeComponent()
        Me.TIPIZNOSADataGrid1 = New TIPIZNOSADataGrid
        CType(Me.TIPIZNOSADataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim Band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("TIPIZNOSA", -1)
        Dim IDTIPAIZNOSA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDTIPAIZNOSA")
        Dim NAZIVTIPAIZNOSA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVTIPAIZNOSA")
        Me.SuspendLayout()
        IDTIPAIZNOSA.Header.Caption = "Šifra tipa iznosa"
        IDTIPAIZNOSA.Width = 90
        IDTIPAIZNOSA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Dim IDTIPAIZNOSA_CellAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        IDTIPAIZNOSA_CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        IDTIPAIZNOSA.CellAppearance = IDTIPAIZNOSA_CellAppearance
        NAZIVTIPAIZNOSA.Header.Caption = "Naziv tipa iznosa"
        NAZIVTIPAIZNOSA.Width = 200
        NAZIVTIPAIZNOSA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Band0.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
        Band0.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
        Band0.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
        Band0.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Columns.Add(IDTIPAIZNOSA)
        Band0.Columns.Add(NAZIVTIPAIZNOSA)
        Me.TIPIZNOSADataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.TIPIZNOSADataGrid1.Name = "TIPIZNOSADataGrid1"
        Me.TIPIZNOSADataGrid1.Tag = "TIPIZNOSA"
        Me.TIPIZNOSADataGrid1.Size = New System.Drawing.Size(512, 324)
        Me.TIPIZNOSADataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TIPIZNOSADataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.TIPIZNOSADataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TIPIZNOSADataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.TIPIZNOSADataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TIPIZNOSADataGrid1.FillAtStartup = False
        Me.TIPIZNOSADataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TIPIZNOSADataGrid1.DisplayLayout.BandsSerializer.Add(Band0)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.TIPIZNOSADataGrid1})
        Me.Name = "TIPIZNOSAUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.TIPIZNOSAUserDataGrid_Load
        CType(Me.TIPIZNOSADataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
