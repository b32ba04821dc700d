Partial Public Class RADNOMJESTOUserDataGrid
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

    Private RADNOMJESTODataGrid1 As RADNOMJESTODataGrid

    Private Sub InitializeComponent()
        Me.RADNOMJESTODataGrid1 = New RADNOMJESTODataGrid
        CType(Me.RADNOMJESTODataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim Band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("RADNOMJESTO", -1)
        Dim IDRADNOMJESTO As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRADNOMJESTO")
        Dim NAZIVRADNOMJESTO As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVRADNOMJESTO")
        Me.SuspendLayout()
        IDRADNOMJESTO.Header.Caption = "Šifra radnog mjesta"
        IDRADNOMJESTO.Width = 90
        IDRADNOMJESTO.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Dim IDRADNOMJESTO_CellAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        IDRADNOMJESTO_CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        IDRADNOMJESTO.CellAppearance = IDRADNOMJESTO_CellAppearance
        NAZIVRADNOMJESTO.Header.Caption = "Naziv radnog mjesta"
        NAZIVRADNOMJESTO.Width = 200
        NAZIVRADNOMJESTO.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Band0.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
        Band0.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
        Band0.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
        Band0.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Columns.Add(IDRADNOMJESTO)
        Band0.Columns.Add(NAZIVRADNOMJESTO)
        Me.RADNOMJESTODataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.RADNOMJESTODataGrid1.Name = "RADNOMJESTODataGrid1"
        Me.RADNOMJESTODataGrid1.Tag = "RADNOMJESTO"
        Me.RADNOMJESTODataGrid1.Size = New System.Drawing.Size(512, 324)
        Me.RADNOMJESTODataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RADNOMJESTODataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.RADNOMJESTODataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.RADNOMJESTODataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.RADNOMJESTODataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RADNOMJESTODataGrid1.FillAtStartup = False
        Me.RADNOMJESTODataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.RADNOMJESTODataGrid1.DisplayLayout.BandsSerializer.Add(Band0)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.RADNOMJESTODataGrid1})
        Me.Name = "RADNOMJESTOUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.RADNOMJESTOUserDataGrid_Load
        CType(Me.RADNOMJESTODataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
