Partial Public Class BANKEUserDataGrid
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

    Private BANKEDataGrid1 As BANKEDataGrid

    Private Sub InitializeComponent()
        Me.BANKEDataGrid1 = New BANKEDataGrid
        CType(Me.BANKEDataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim Band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("BANKE", -1)
        Dim IDBANKE As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDBANKE")
        Dim NAZIVBANKE1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVBANKE1")
        Dim NAZIVBANKE2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVBANKE2")
        Dim NAZIVBANKE3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVBANKE3")
        Dim VBDIBANKE As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VBDIBANKE")
        Dim ZRNBANKE As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZRNBANKE")
        Dim MOBANKA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MOBANKA")
        Dim POBANKA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POBANKA")
        Dim SIFRAOPISPLACANJABANKE As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SIFRAOPISPLACANJABANKE")
        Dim OPISPLACANJABANKE As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPISPLACANJABANKE")
        Me.SuspendLayout()
        IDBANKE.Header.Caption = "Šifra banke"
        IDBANKE.Width = 90
        IDBANKE.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Dim IDBANKE_CellAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        IDBANKE_CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        IDBANKE.CellAppearance = IDBANKE_CellAppearance
        NAZIVBANKE1.Header.Caption = "Naziv banke"
        NAZIVBANKE1.Width = 200
        NAZIVBANKE1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        NAZIVBANKE2.Header.Caption = "Naziv banke (2)"
        NAZIVBANKE2.Width = 200
        NAZIVBANKE2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        NAZIVBANKE3.Header.Caption = "Naziv banke (3)"
        NAZIVBANKE3.Width = 200
        NAZIVBANKE3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        VBDIBANKE.Header.Caption = "VBDI"
        VBDIBANKE.Width = 90
        VBDIBANKE.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        ZRNBANKE.Header.Caption = "Žiro račun"
        ZRNBANKE.Width = 200
        ZRNBANKE.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        MOBANKA.Header.Caption = "Model odobrenja"
        MOBANKA.Width = 90
        MOBANKA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        POBANKA.Header.Caption = "Poziv na broj odobrenja"
        POBANKA.Width = 200
        POBANKA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        SIFRAOPISPLACANJABANKE.Header.Caption = "Šifra opisa plaćanja"
        SIFRAOPISPLACANJABANKE.Width = 90
        SIFRAOPISPLACANJABANKE.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        OPISPLACANJABANKE.Header.Caption = "Opis plaćanja"
        OPISPLACANJABANKE.Width = 200
        OPISPLACANJABANKE.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Band0.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
        Band0.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
        Band0.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
        Band0.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Columns.Add(IDBANKE)
        Band0.Columns.Add(NAZIVBANKE1)
        Band0.Columns.Add(NAZIVBANKE2)
        Band0.Columns.Add(NAZIVBANKE3)
        Band0.Columns.Add(VBDIBANKE)
        Band0.Columns.Add(ZRNBANKE)
        Band0.Columns.Add(MOBANKA)
        Band0.Columns.Add(POBANKA)
        Band0.Columns.Add(SIFRAOPISPLACANJABANKE)
        Band0.Columns.Add(OPISPLACANJABANKE)
        Me.BANKEDataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.BANKEDataGrid1.Name = "BANKEDataGrid1"
        Me.BANKEDataGrid1.Tag = "BANKE"
        Me.BANKEDataGrid1.Size = New System.Drawing.Size(512, 324)
        Me.BANKEDataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BANKEDataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.BANKEDataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BANKEDataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.BANKEDataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BANKEDataGrid1.FillAtStartup = False
        Me.BANKEDataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.BANKEDataGrid1.DisplayLayout.BandsSerializer.Add(Band0)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.BANKEDataGrid1})
        Me.Name = "BANKEUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.BANKEUserDataGrid_Load
        CType(Me.BANKEDataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
