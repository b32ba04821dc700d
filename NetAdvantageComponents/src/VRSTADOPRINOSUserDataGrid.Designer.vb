Partial Public Class VRSTADOPRINOSUserDataGrid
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

    Private VRSTADOPRINOSDataGrid1 As VRSTADOPRINOSDataGrid

    Private Sub InitializeComponent()
        Me.VRSTADOPRINOSDataGrid1 = New VRSTADOPRINOSDataGrid
        CType(Me.VRSTADOPRINOSDataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim Band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("VRSTADOPRINOS", -1)
        Dim IDVRSTADOPRINOS As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDVRSTADOPRINOS")
        Dim NAZIVVRSTADOPRINOS As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVVRSTADOPRINOS")
        Me.SuspendLayout()
        IDVRSTADOPRINOS.Header.Caption = "Šifra vrste doprinosa"
        IDVRSTADOPRINOS.Width = 90
        IDVRSTADOPRINOS.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Dim IDVRSTADOPRINOS_CellAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        IDVRSTADOPRINOS_CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        IDVRSTADOPRINOS.CellAppearance = IDVRSTADOPRINOS_CellAppearance
        NAZIVVRSTADOPRINOS.Header.Caption = "Naziv vrste doprinosa"
        NAZIVVRSTADOPRINOS.Width = 200
        NAZIVVRSTADOPRINOS.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Band0.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
        Band0.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
        Band0.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
        Band0.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Columns.Add(IDVRSTADOPRINOS)
        Band0.Columns.Add(NAZIVVRSTADOPRINOS)
        Me.VRSTADOPRINOSDataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.VRSTADOPRINOSDataGrid1.Name = "VRSTADOPRINOSDataGrid1"
        Me.VRSTADOPRINOSDataGrid1.Tag = "VRSTADOPRINOS"
        Me.VRSTADOPRINOSDataGrid1.Size = New System.Drawing.Size(512, 324)
        Me.VRSTADOPRINOSDataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.VRSTADOPRINOSDataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.VRSTADOPRINOSDataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.VRSTADOPRINOSDataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.VRSTADOPRINOSDataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VRSTADOPRINOSDataGrid1.FillAtStartup = False
        Me.VRSTADOPRINOSDataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.VRSTADOPRINOSDataGrid1.DisplayLayout.BandsSerializer.Add(Band0)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.VRSTADOPRINOSDataGrid1})
        Me.Name = "VRSTADOPRINOSUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.VRSTADOPRINOSUserDataGrid_Load
        CType(Me.VRSTADOPRINOSDataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
