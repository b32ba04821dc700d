Partial Public Class ORGDIOUserDataGrid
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

    Private ORGDIODataGrid1 As ORGDIODataGrid

    Private Sub InitializeComponent()
        Me.ORGDIODataGrid1 = New ORGDIODataGrid
        CType(Me.ORGDIODataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim Band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("ORGDIO", -1)
        Dim IDORGDIO As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDORGDIO")
        Dim ORGANIZACIJSKIDIO As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ORGANIZACIJSKIDIO")
        Me.SuspendLayout()
        IDORGDIO.Header.Caption = "Šifra organizacijske jedinice"
        IDORGDIO.Width = 90
        IDORGDIO.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Dim IDORGDIO_CellAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        IDORGDIO_CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        IDORGDIO.CellAppearance = IDORGDIO_CellAppearance
        ORGANIZACIJSKIDIO.Header.Caption = "Organizacijska jedinica"
        ORGANIZACIJSKIDIO.Width = 200
        ORGANIZACIJSKIDIO.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Band0.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
        Band0.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
        Band0.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
        Band0.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Columns.Add(IDORGDIO)
        Band0.Columns.Add(ORGANIZACIJSKIDIO)
        Me.ORGDIODataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.ORGDIODataGrid1.Name = "ORGDIODataGrid1"
        Me.ORGDIODataGrid1.Tag = "ORGDIO"
        Me.ORGDIODataGrid1.Size = New System.Drawing.Size(512, 324)
        Me.ORGDIODataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ORGDIODataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.ORGDIODataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ORGDIODataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.ORGDIODataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ORGDIODataGrid1.FillAtStartup = False
        Me.ORGDIODataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.ORGDIODataGrid1.DisplayLayout.BandsSerializer.Add(Band0)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.ORGDIODataGrid1})
        Me.Name = "ORGDIOUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.ORGDIOUserDataGrid_Load
        CType(Me.ORGDIODataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
