Partial Public Class STRUKAUserDataGrid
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

    Private STRUKADataGrid1 As STRUKADataGrid

    Private Sub InitializeComponent()
        Me.STRUKADataGrid1 = New STRUKADataGrid
        CType(Me.STRUKADataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim Band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("STRUKA", -1)
        Dim IDSTRUKA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDSTRUKA")
        Dim NAZIVSTRUKA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVSTRUKA")
        Me.SuspendLayout()
        IDSTRUKA.Header.Caption = "Šifra struke"
        IDSTRUKA.Width = 90
        IDSTRUKA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Dim IDSTRUKA_CellAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        IDSTRUKA_CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        IDSTRUKA.CellAppearance = IDSTRUKA_CellAppearance
        NAZIVSTRUKA.Header.Caption = "Naziv struke"
        NAZIVSTRUKA.Width = 200
        NAZIVSTRUKA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Band0.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
        Band0.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
        Band0.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
        Band0.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Columns.Add(IDSTRUKA)
        Band0.Columns.Add(NAZIVSTRUKA)
        Me.STRUKADataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.STRUKADataGrid1.Name = "STRUKADataGrid1"
        Me.STRUKADataGrid1.Tag = "STRUKA"
        Me.STRUKADataGrid1.Size = New System.Drawing.Size(512, 324)
        Me.STRUKADataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.STRUKADataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.STRUKADataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.STRUKADataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.STRUKADataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.STRUKADataGrid1.FillAtStartup = False
        Me.STRUKADataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.STRUKADataGrid1.DisplayLayout.BandsSerializer.Add(Band0)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.STRUKADataGrid1})
        Me.Name = "STRUKAUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.STRUKAUserDataGrid_Load
        CType(Me.STRUKADataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
