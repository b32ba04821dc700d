Partial Public Class VRSTAOBUSTAVEUserDataGrid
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

    Private VRSTAOBUSTAVEDataGrid1 As VRSTAOBUSTAVEDataGrid

    Private Sub InitializeComponent()
        Me.VRSTAOBUSTAVEDataGrid1 = New VRSTAOBUSTAVEDataGrid
        CType(Me.VRSTAOBUSTAVEDataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim Band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("VRSTEOBUSTAVA", -1)
        Dim VRSTAOBUSTAVE As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VRSTAOBUSTAVE")
        Dim NAZIVVRSTAOBUSTAVE As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVVRSTAOBUSTAVE")
        Me.SuspendLayout()
        VRSTAOBUSTAVE.Header.Caption = "Šifra vrste obustave"
        VRSTAOBUSTAVE.Width = 90
        VRSTAOBUSTAVE.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Dim VRSTAOBUSTAVE_CellAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        VRSTAOBUSTAVE_CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        VRSTAOBUSTAVE.CellAppearance = VRSTAOBUSTAVE_CellAppearance
        NAZIVVRSTAOBUSTAVE.Header.Caption = "Naziv vrste obustave"
        NAZIVVRSTAOBUSTAVE.Width = 200
        NAZIVVRSTAOBUSTAVE.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Band0.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
        Band0.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
        Band0.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
        Band0.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Columns.Add(VRSTAOBUSTAVE)
        Band0.Columns.Add(NAZIVVRSTAOBUSTAVE)
        Me.VRSTAOBUSTAVEDataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.VRSTAOBUSTAVEDataGrid1.Name = "VRSTAOBUSTAVEDataGrid1"
        Me.VRSTAOBUSTAVEDataGrid1.Tag = "VRSTAOBUSTAVE"
        Me.VRSTAOBUSTAVEDataGrid1.Size = New System.Drawing.Size(512, 324)
        Me.VRSTAOBUSTAVEDataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.VRSTAOBUSTAVEDataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.VRSTAOBUSTAVEDataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.VRSTAOBUSTAVEDataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.VRSTAOBUSTAVEDataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VRSTAOBUSTAVEDataGrid1.FillAtStartup = False
        Me.VRSTAOBUSTAVEDataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.VRSTAOBUSTAVEDataGrid1.DisplayLayout.BandsSerializer.Add(Band0)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.VRSTAOBUSTAVEDataGrid1})
        Me.Name = "VRSTAOBUSTAVEUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.VRSTAOBUSTAVEUserDataGrid_Load
        CType(Me.VRSTAOBUSTAVEDataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
