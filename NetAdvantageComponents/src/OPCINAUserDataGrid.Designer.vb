Partial Public Class OPCINAUserDataGrid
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

    Private OPCINADataGrid1 As OPCINADataGrid

    Private Sub InitializeComponent()
        Me.OPCINADataGrid1 = New OPCINADataGrid
        CType(Me.OPCINADataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim Band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("OPCINA", -1)
        Dim IDOPCINE As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDOPCINE")
        Dim NAZIVOPCINE As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVOPCINE")
        Dim PRIREZ As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PRIREZ")
        Dim VBDIOPCINA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VBDIOPCINA")
        Dim ZRNOPCINA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZRNOPCINA")
        Me.SuspendLayout()
        IDOPCINE.Header.Caption = "Šifra općine"
        IDOPCINE.Width = 90
        IDOPCINE.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        NAZIVOPCINE.Header.Caption = "Naziv općine"
        NAZIVOPCINE.Width = 200
        NAZIVOPCINE.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        PRIREZ.Header.Caption = "Prirez"
        PRIREZ.Width = 100
        PRIREZ.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Dim PRIREZ_CellAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        PRIREZ_CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        PRIREZ.CellAppearance = PRIREZ_CellAppearance
        PRIREZ.Format = "#,##0.00"
        VBDIOPCINA.Header.Caption = "VBDI"
        VBDIOPCINA.Width = 90
        VBDIOPCINA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        ZRNOPCINA.Header.Caption = "Žiro račun"
        ZRNOPCINA.Width = 200
        ZRNOPCINA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Band0.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
        Band0.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
        Band0.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
        Band0.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Columns.Add(IDOPCINE)
        Band0.Columns.Add(NAZIVOPCINE)
        Band0.Columns.Add(PRIREZ)
        Band0.Columns.Add(VBDIOPCINA)
        Band0.Columns.Add(ZRNOPCINA)
        Me.OPCINADataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.OPCINADataGrid1.Name = "OPCINADataGrid1"
        Me.OPCINADataGrid1.Tag = "OPCINA"
        Me.OPCINADataGrid1.Size = New System.Drawing.Size(512, 324)
        Me.OPCINADataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.OPCINADataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.OPCINADataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.OPCINADataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.OPCINADataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OPCINADataGrid1.FillAtStartup = False
        Me.OPCINADataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.OPCINADataGrid1.DisplayLayout.BandsSerializer.Add(Band0)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.OPCINADataGrid1})
        Me.Name = "OPCINAUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.OPCINAUserDataGrid_Load
        CType(Me.OPCINADataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
